' Runs one IBAN check through the notarial EDI web service, using files in C:\tmp to exchange
' data. ControleIban reads the request from WebAller.txt into f_VERIFIBAN, whose To_tDem turns the
' f_CPTE account fields into a tDEM request. It sends the request with the version given to the
' constructor and writes the service's reply to WebRetour.txt as a small MSG block. Every failure
' is instead reported through ComptaManager.WriteRetourReal as a numeric code, and the function
' then returns False.
Imports System.IO

Public Class wsEdiNotarial

    Dim log As Common.Logging.ILog = Common.Logging.LogManager.GetLogger(GetType(wsEdiNotarial))
    Private Property IdVersionEDI As String
    Private ComptaManager As ComptaManager

    Public Sub New(pIdVersionEDI As String)
        IdVersionEDI = pIdVersionEDI
        ComptaManager = New ComptaManager()
    End Sub

    ''' <summary>
    ''' Returns True only when the reply file was written; every caught failure returns False after
    ''' WriteRetourReal has been called.
    ''' </summary>
    Public Function ControleIban() As Boolean
        Dim l_Return_VerifIban_Code As Integer

        log.Info("ControleIban")
        Try
            Dim LW_EDI_Notarial As New EDI_Notarial_2017.bVerifIbanBind

            ' Deleting first means that, if any later step throws, no reply from an earlier run is
            ' left in WebRetour.txt.
            If File.Exists("C:\tmp\WebRetour.txt") Then File.Delete("C:\tmp\WebRetour.txt")

            Dim LS_EDIAller As f_VERIFIBAN
            Dim l_DEM As EDI_Notarial_2017.tDEM
            Dim l_MSG As EDI_Notarial_2017.tMSG
            LS_EDIAller = ModUtile.DeSerializeObject("C:\tmp\WebAller.txt", GetType(f_VERIFIBAN))
            LW_EDI_Notarial.ENTETE = New EDI_Notarial_2017.tENTETE()
            ' The version string comes from the constructor and is sent in the request header.
            LW_EDI_Notarial.ENTETE.IdVersionClient = IdVersionEDI

            l_DEM = LS_EDIAller.To_tDem
            l_MSG = LW_EDI_Notarial.oVerifIban(l_DEM)

            Dim Fichier_Retour As New FileStream("C:\tmp\WebRetour.txt", FileMode.Create, FileAccess.Write)
            Using Writer_Retour As New StreamWriter(Fichier_Retour, System.Text.Encoding.GetEncoding(28591))

            Writer_Retour.WriteLine("<" + "MSG" + ">")
            Writer_Retour.WriteLine("   <" + "INFOMSG" + ">")
            Writer_Retour.WriteLine("       <" + "TYPEMSG" + ">RET</" + "TYPEMSG" + ">")
            ' Only the first INFOMSG entry of the reply is written, and its values are inserted as
            ' they are.
            Writer_Retour.WriteLine("       <" + "IDMSG" + ">" + l_MSG.INFOMSG(0).IDMSG + "</" + "IDMSG" + ">")
            Writer_Retour.WriteLine("       <" + "LIBMSG" + ">" + l_MSG.INFOMSG(0).LIBMSG + "</" + "LIBMSG" + ">")
            Writer_Retour.WriteLine("   </" + "INFOMSG" + ">")
            Writer_Retour.WriteLine("</" + "MSG" + ">")
            Writer_Retour.Flush()
            Writer_Retour.Close()
            End Using
            log.Info("return True")
            Return True

        Catch ex As System.Web.Services.Protocols.SoapException
            log.Error("SoapException VerifIban", ex)
            log.Error(If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message))
            Dim RetourMSGDETAIL As String = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            ' If the detail has no ERR marker, the code keeps its default of 0.
            If RetourMSGDETAIL.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                ' Voir si Erreur AR présente
                Dim Indice_Debut_IDMSG As Integer = RetourMSGDETAIL.IndexOf("<IDMSG>")
                Dim Indice_Fin_IDMSG As Integer = RetourMSGDETAIL.IndexOf("</IDMSG>")
                If Indice_Debut_IDMSG >= 0 And Indice_Fin_IDMSG > Indice_Debut_IDMSG Then
                    Dim MessageErreur_D As String
                    ' The offset 7 is the length of "<IDMSG>". For example, in "<IDMSG>42</IDMSG>"
                    ' with the start at 0, the end tag is at 9, so Substring(7, 2) gives "42".
                    MessageErreur_D = RetourMSGDETAIL.Substring(Indice_Debut_IDMSG + 7, Indice_Fin_IDMSG - Indice_Debut_IDMSG - 7)
                    l_Return_VerifIban_Code = CInt(MessageErreur_D)
                Else
                    l_Return_VerifIban_Code = 268435460
                End If
            End If
            ComptaManager.WriteRetourReal(l_Return_VerifIban_Code, "")
        Catch ex As Exception
            log.Error("Exception VerifIban", ex)
            Dim msg_err As String
            Dim l_Code_error As Integer
            ' By default the code is -1; it becomes -2 when the exception source is System.Xml and
            ' -3 when it is System.Web.Services.
            l_Code_error = -1
            msg_err = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            msg_err += "Détails techniques : "
            If ex.Source = "System.Xml" Then
                l_Code_error = -2
                msg_err = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                msg_err += "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                l_Code_error = -3
                msg_err = "Erreur retounée par le WebService."
                msg_err += "Détails techniques : "
            End If
            ComptaManager.WriteRetourReal(l_Code_error, msg_err & ex.Message)
        End Try
        ' This line is reached only after one of the catch blocks has run.
        log.Info("return False")
        Return False
    End Function

    Public Class f_VERIFIBAN
        Public f_CPTE As f_CPTE

        ''' <summary>
        ''' Builds a VERIFIBAN request with a single key, CPTE of type Compte, that holds one tCPT
        ''' account.
        ''' </summary>
        Public Function To_tDem() As EDI_Notarial_2017.tDEM
            Dim L_DEM As New EDI_Notarial_2017.tDEM

            L_DEM.INFODEM = New EDI_Notarial_2017.tDEMINFODEM
            L_DEM.INFODEM.IDDEM = EDI_Notarial_2017.tIDDEM.Item80
            L_DEM.INFODEM.TYPEDEM = EDI_Notarial_2017.tTYPEDEM.VERIFIBAN

            ReDim L_DEM.REFDEM(0)
            L_DEM.REFDEM(0) = New EDI_Notarial_2017.tDEMCLEDEM
            L_DEM.REFDEM(0).NOMCLEDEM = "CPTE"
            L_DEM.REFDEM(0).TYPECLEDEM = EDI_Notarial_2017.tTYPECLEDEM.Compte
            L_DEM.REFDEM(0).VCLEDEM = New EDI_Notarial_2017.tDEMCLEDEMVCLEDEM
            Dim LW_CPT As New EDI_Notarial_2017.tCPT
            L_DEM.REFDEM(0).VCLEDEM.CPTE = LW_CPT

            ' Fields that are Nothing are left unset on tCPT. If f_CPTE itself is Nothing, this
            ' line throws, and the general catch in ControleIban reports it.
            If Me.f_CPTE.f_CPT_BBAN IsNot Nothing Then LW_CPT.BBAN = Me.f_CPTE.f_CPT_BBAN
            If Me.f_CPTE.f_CPT_CodeBic IsNot Nothing Then LW_CPT.CodeBic = Me.f_CPTE.f_CPT_CodeBic
            If Me.f_CPTE.f_CPT_Titulaire IsNot Nothing Then LW_CPT.Titulaire = Me.f_CPTE.f_CPT_Titulaire

            Return L_DEM
        End Function

    End Class

    Public Class f_CPTE
        Public f_CPT_BBAN As String
        Public f_CPT_CodeBic As String
        Public f_CPT_Titulaire As String
    End Class

End Class
