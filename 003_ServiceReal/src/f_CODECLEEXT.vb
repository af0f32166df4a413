''' <summary>
''' Holds one external key as a name and value pair, copied in from tCODECLEEXT by the constructor
''' and back out by TotCODECLEEXT, which returns it typed as Object and skips fields that are
''' Nothing.
''' </summary>
Public Class f_CODECLEEXT
    Public f_NOMCLEEXT As String 
    Public f_VCLEEXT As String 
    Public Sub New()
    End Sub
    Public Sub New(ByVal atCODECLEEXT As tCODECLEEXT)
        FromtREFCLOTCODECLEEXT(atCODECLEEXT)
    End Sub
    Public Sub FromtREFCLOTCODECLEEXT(ByVal atCODECLEEXT As tCODECLEEXT)
        f_NOMCLEEXT = atCODECLEEXT.NOMCLEEXT
        f_VCLEEXT = atCODECLEEXT.VCLEEXT
    End Sub
    Public Function TotCODECLEEXT()
        Dim ltCODECLEEXT As New tCODECLEEXT
        If Not f_NOMCLEEXT Is Nothing Then
            ltCODECLEEXT.NOMCLEEXT = f_NOMCLEEXT
        End If
        If Not f_VCLEEXT Is Nothing Then
            ltCODECLEEXT.VCLEEXT = f_VCLEEXT
        End If
        Return ltCODECLEEXT
    End Function
End Class
