' Stand-in for the outside library Asp.ModTools (the office's local proxy settings), which can't
' be had. Only the two members that the web service clients call. The settings come from the
' program's appSettings: UtiliseProxyLocal (True/False) and ProxyLocal (proxy address).
Imports System.Configuration
Imports System.Net

Namespace Global.Asp

    Public Module ModTools

        ''' <summary>True when the setting UtiliseProxyLocal is True.</summary>
        Public Function UtiliseProxyLocal() As Boolean
            Dim valeur As Boolean
            Return Boolean.TryParse(ConfigurationManager.AppSettings("UtiliseProxyLocal"), valeur) AndAlso valeur
        End Function

        ''' <summary>The proxy named by the setting ProxyLocal, local addresses bypassed, with the user's credentials.</summary>
        Public Function GetProxyLocal() As IWebProxy
            Dim proxy As New WebProxy(ConfigurationManager.AppSettings("ProxyLocal"), True)
            proxy.UseDefaultCredentials = True
            Return proxy
        End Function

    End Module

End Namespace
