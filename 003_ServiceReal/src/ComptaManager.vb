' Carries requests between a client application and several remote services through files in one
' working directory. Most operations read a request object from WebAller.txt and call a REST or
' SOAP service. They then write the outcome to WebRetour.txt, and many also keep the raw request
' or response as UTF-8 XML trace files beside it. The constructor fixes that directory and the
' file paths, so it must run before any operation; operations then share and overwrite the same
' files. Errors become a numeric code plus text through WriteRetourReal. A separate group of
' functions builds an RTF invoice from an XML invoice and a template by replacing bracketed
' markers.
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Web.Services.Protocols
Imports Authentic.Utile
Imports Authentic.Real.Services
Imports Authentic.Real.Services.Datas
Imports Common.Logging
Imports ServiceReal.WSIban
Imports System.Text
Imports System.Xml
Imports ServiceReal.WSRib

''' <summary>
''' Each public Sub is one complete operation chosen by the caller. The only state shared between
''' operations is the working directory and the file paths. The client sees the result of most
''' operations only through the content of WebRetour.txt.
''' </summary>
Public Class ComptaManager

    ''' <summary>
    ''' Caught exceptions are logged here before the return file is written, so the log keeps the
    ''' stack trace that the return file does not carry.
    ''' </summary>
    Private log As ILog = LogManager.GetLogger(GetType(ComptaManager))

    ''' <summary>
    ''' REST message client created in the constructor; only the three Envoi methods use it, and
    ''' they skip it entirely when the manufacturer is DEMO.
    ''' </summary>
    Private teleacteService As ITeleacteService

    ''' <summary>
    ''' Request file written by the client before an operation; each operation deserializes its own
    ''' request type from it, so its content must match the operation that is called.
    ''' </summary>
    Dim fichierWebAller As IO.FileInfo
    ''' <summary>
    ''' Answer file read by the client; most operations delete it first so a leftover answer from an
    ''' earlier run cannot pass for the new one.
    ''' </summary>
    Dim fichierWebRetour As IO.FileInfo
    ''' <summary>
    ''' Receives the raw REST error body after a failed send; most operations delete it at the start
    ''' so it reflects only the latest run.
    ''' </summary>
    Dim fichierErreur As IO.FileInfo
    ''' <summary>
    ''' Working directory with a trailing backslash; every path in this class is built by plain
    ''' concatenation onto it, which is why the separator must be present.
    ''' </summary>
    Dim RepertoireGeneration As String = ""

    ''' <summary>
    ''' Fixes the working directory once per instance, then derives the three shared file paths from
    ''' it.
    ''' </summary>
    Public Sub New()
        teleacteService = New TeleacteService()
        ' A missing or failing GetConfig is only logged; the directory then falls back to the
        ' default below. Environment variables are expanded, so a setting such as %TEMP%\out
        ' becomes an absolute path.
        Try
            RepertoireGeneration = Environment.ExpandEnvironmentVariables(GetConfig("RepertoireGeneration"))
        Catch ex As Exception
            log.Info("Paramétrage du répertoire de génération non trouvé.")
        End Try
        ' An empty value covers both a missing setting and one that expanded to nothing.
        If RepertoireGeneration = "" Then
            RepertoireGeneration = "C:\tmp\"
        End If
        ' Example: "D:\gen" becomes "D:\gen\", while "C:\tmp\" is left unchanged.
        If Not RepertoireGeneration.EndsWith("\") Then
            RepertoireGeneration &= "\"
        End If

        log.Info("Répertoire de génération : " & RepertoireGeneration)

        ' Created up front so that later writes with FileMode.Create do not fail on a missing
        ' folder.
        If Not IO.Directory.Exists(RepertoireGeneration) Then
            IO.Directory.CreateDirectory(RepertoireGeneration)
        End If
        ' Only paths are stored; no file is opened here, so the files may appear or vanish between
        ' construction and use.
        fichierWebAller = New IO.FileInfo(RepertoireGeneration & "WebAller.txt")
        fichierWebRetour = New IO.FileInfo(RepertoireGeneration & "WebRetour.txt")
        fichierErreur = New IO.FileInfo(RepertoireGeneration & "Erreur.xml")
    End Sub

#Region "Envoi"

    ''' <summary>
    ''' Sends WebAller.txt as the "tableau-bord" part of a new message and writes the box number
    ''' returned by the service to WebRetour.txt. A manufacturerId of DEMO skips both service calls
    ''' and answers with an invented number, so the client flow can be exercised without the
    ''' service.
    ''' </summary>
    Public Sub EnvoiTableauDeBord(ByVal manufacturerId As String)
        log.Info("EnvoiTableauDeBord")
        ' retour is never assigned on the success path, so it stays 0 and WriteRetourReal writes
        ' the box number with no error prefix.
        Dim retour As Integer
        Try
            ' Removing both files first means that a WebRetour.txt found after the call was
            ' produced by this call.
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierWebRetour)
            Dim conversationId As String = ""
            ' A new conversation is opened for each send. The DEMO id below is never transmitted,
            ' because SendMessage is skipped as well.
            If manufacturerId <> "DEMO" Then
                conversationId = teleacteService.GetNewConversationId()
            Else
                conversationId = "fffffffffffffffff"
            End If

            ' Message type, form name and part name together tell the service what the attached
            ' file holds; the three Envoi methods differ only in these values and in small
            ' details.
            Dim messageType As String = "FICEN_TB_V2_REQ"
            ' Shape: with gCmdArgs(2) = "A", the id reads not_A_YYYY_MM_DD_hh_mm_ss, with the year
            ' padded to 4 digits and the other fields to 2. Two sends within the same second
            ' therefore carry the same id, and the command line must supply at least three
            ' arguments.
            Dim messageId As String = "not_" & gCmdArgs(2) & "_" & Format(Now.Year, "0000") & "_" & Format(Now.Month, "00") & "_" & Format(Now.Day, "00") & "_" & Format(Now.Hour, "00") & "_" & Format(Now.Minute, "00") & "_" & Format(Now.Second, "00")
            Dim form As String = "ficen"

            'envoyer les pieces
            Dim sendparts As New List(Of SendPart)
            ' The part sends the client's request file as it is, without reading or checking it
            ' here.
            Dim p1 As New SendPart("tableau-bord", fichierWebAller)
            sendparts.Add(p1)
            Dim NumCasier As String
            If manufacturerId <> "DEMO" Then
                ' The returned identifier is what the client receives. Any failure of the REST
                ' calls lands in one of the two Catch blocks below.
                NumCasier = teleacteService.SendMessage(conversationId, messageType, messageId, form, manufacturerId, sendparts)
            Else
                ' The DEMO answer reuses the message id, so it still changes from one second to
                ' the next.
                NumCasier = "DEMO_" & messageId
            End If

            ' Ecrire le retour pour l'application du client
            WriteRetourReal(retour, NumCasier)

        Catch ex As RestException
            ' REST errors are handled before the generic Catch, so they keep the service's own
            ' code instead of -1, -2 or -3.
            log.Error("Erreur REST EnvoiTableauDeBord : ", ex)
            ' The raw error body goes to Erreur.xml for the client even when it could not be
            ' parsed into RestError.
            FileHelper.SetFic(fichierErreur, ex.RestErrorContent)
            ' A parsed error object gives the service's code and message; otherwise the HTTP
            ' status code and its label are used, for example 404 with its reason text.
            If Not ex.RestError Is Nothing Then
                ' CInt requires the code to be numeric text; an exception raised inside a Catch
                ' block is not handled by the sibling Catch below.
                WriteRetourReal(CInt(ex.RestError.code), ex.RestError.message)
            Else
                WriteRetourReal(ex.StatusCode, ex.StatusLib)
            End If
        Catch ex As Exception
            Dim temp As String
            log.Error("Erreur EnvoiTableauDeBord : ", ex)
            ' Default class -1. Exception.Source holds the name of the assembly that raised the
            ' error, so XML problems become -2 and web service stack problems become -3; the later
            ' test wins.
            retour = -1

            temp = "Erreur interne. Vérifier la présence des fichiers (aller et retour)."
            temp &= "Détails techniques : "
            ' Example: an XmlException raised while reading a malformed file has Source
            ' "System.Xml", which gives code -2 with the consistency message.
            If ex.Source = "System.Xml" Then
                retour = -2
                temp = "Erreur interne. Vérifier la cohérence des fichiers (aller et retour)."
                temp &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                retour = -3
                temp = "Erreur retournée par le WebService."
                temp &= "Détails techniques : "
            End If
            ' The chosen French prefix and the technical message are joined, so the client
            ' receives both in one text.
            WriteRetourReal(retour, temp & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as EnvoiTableauDeBord with message type FICEN_ESTA_REQ and part "etat-stat". A
    ''' change to the send, the DEMO path or the error handling must be repeated in all three Envoi
    ''' methods to keep them aligned.
    ''' </summary>
    Public Sub EnvoiEtatStat(ByVal manufacturerId As String)
        log.Info("EnvoiEtatStat")
        Dim retour As Integer

        Try
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierWebRetour)
            Dim conversationId As String = ""
            ' DEMO again avoids any network call; the conversation id is never used on that path.
            If manufacturerId <> "DEMO" Then
                conversationId = teleacteService.GetNewConversationId()
            Else
                conversationId = "fffffffffffffffff"
            End If

            Dim messageType As String = "FICEN_ESTA_REQ"
            ' Same id shape as the other sends: prefix "not_", the third command-line argument,
            ' then the local time down to the second.
            Dim messageId As String = "not_" & gCmdArgs(2) & "_" & Format(Now.Year, "0000") & "_" & Format(Now.Month, "00") & "_" & Format(Now.Day, "00") & "_" & Format(Now.Hour, "00") & "_" & Format(Now.Minute, "00") & "_" & Format(Now.Second, "00")
            Dim form As String = "ficen"

            'envoyer les pieces
            Dim sendparts As New List(Of SendPart)
            Dim p1 As New SendPart("etat-stat", fichierWebAller)
            sendparts.Add(p1)
            Dim NumCasier As String
            If manufacturerId <> "DEMO" Then
                ' The returned box number becomes the whole content of WebRetour.txt on success.
                NumCasier = teleacteService.SendMessage(conversationId, messageType, messageId, form, manufacturerId, sendparts)
            Else
                NumCasier = "DEMO_" & messageId
            End If

            ' Ecrire le retour pour l'application du client
            WriteRetourReal(retour, NumCasier)

        Catch ex As RestException
            log.Error("Erreur REST EnvoiEtatStat : ", ex)
            ' The raw REST error body is kept in Erreur.xml whether or not it could be parsed.
            FileHelper.SetFic(fichierErreur, ex.RestErrorContent)
            If Not ex.RestError Is Nothing Then
                WriteRetourReal(CInt(ex.RestError.code), ex.RestError.message)
            Else
                WriteRetourReal(ex.StatusCode, ex.StatusLib)
            End If
        Catch ex As Exception
            Dim temp As String
            log.Error("Erreur EnvoiEtatStat : ", ex)
            ' Same -1 / -2 / -3 classification as the other operations, based on the exception's
            ' Source.
            retour = -1

            temp = "Erreur interne. Vérifier la présence des fichiers (aller et retour)."
            temp &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                retour = -2
                temp = "Erreur interne. Vérifier la cohérence des fichiers (aller et retour)."
                temp &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                retour = -3
                temp = "Erreur retournée par le WebService."
                temp &= "Détails techniques : "
            End If
            WriteRetourReal(retour, temp & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the DAP request file with message type FICEN_DAP_V2_REQ and form "dap". Unlike the
    ''' other two sends, it leaves an empty Erreur.xml after success.
    ''' </summary>
    Public Sub EnvoiDap(ByVal manufacturerId As String)
        log.Info("EnvoiDap")
        Dim retour As Integer

        Try
            ' Deletion order differs from the other sends but has no effect, since both deletions
            ' run before any write.
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            Dim conversationId As String = ""
            If manufacturerId <> "DEMO" Then
                conversationId = teleacteService.GetNewConversationId()
            Else
                conversationId = "fffffffffffffffff"
            End If

            Dim messageType As String = "FICEN_DAP_V2_REQ"
            Dim messageId As String = "not_" & gCmdArgs(2) & "_" & Format(Now.Year, "0000") & "_" & Format(Now.Month, "00") & "_" & Format(Now.Day, "00") & "_" & Format(Now.Hour, "00") & "_" & Format(Now.Minute, "00") & "_" & Format(Now.Second, "00")
            Dim form As String = "dap"

            'envoyer les pieces
            Dim sendparts As New List(Of SendPart)
            ' The part name "dap" matches the form name here, while the other sends use form
            ' "ficen".
            Dim p1 As New SendPart("dap", fichierWebAller)
            sendparts.Add(p1)
            Dim NumCasier As String
            If manufacturerId <> "DEMO" Then
                NumCasier = teleacteService.SendMessage(conversationId, messageType, messageId, form, manufacturerId, sendparts)
            Else
                NumCasier = "DEMO_" & messageId
            End If

            ' Ecrire le retour pour l'application du client
            WriteRetourReal(retour, NumCasier)
            ' Success leaves an empty Erreur.xml rather than no file, so a client testing for the
            ' file must also check its content.
            FileHelper.SetFic(fichierErreur, "")

        Catch ex As RestException
            log.Error("Erreur REST EnvoiDap : ", ex)
            ' On a REST error Erreur.xml holds the body instead of the empty content written on
            ' success.
            FileHelper.SetFic(fichierErreur, ex.RestErrorContent)
            If Not ex.RestError Is Nothing Then
                WriteRetourReal(CInt(ex.RestError.code), ex.RestError.message)
            Else
                WriteRetourReal(ex.StatusCode, ex.StatusLib)
            End If
        Catch ex As Exception
            Dim temp As String
            log.Error("Erreur EnvoiDap : ", ex)
            ' Generic failures are classified with the same Source rules as the other sends.
            retour = -1

            temp = "Erreur interne. Vérifier la présence des fichiers (aller et retour)."
            temp &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                retour = -2
                temp = "Erreur interne. Vérifier la cohérence des fichiers (aller et retour)."
                temp &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                retour = -3
                temp = "Erreur retournée par le WebService."
                temp &= "Détails techniques : "
            End If
            WriteRetourReal(retour, temp & ex.Message)
        End Try

    End Sub

#End Region

#Region "Appel del'annuaire des RIBs"

    ''' <summary>
    ''' Looks up bank offices for criteria read from WebAller.txt as an f_GETRIB and writes them to
    ''' WebRetour.txt as an array of f_OFFICE. The request and the raw response are traced as UTF-8
    ''' XML. SOAP faults are decoded from their detail XML into a code and a label.
    ''' </summary>
    Public Sub GetIban()
        ' The SOAP proxy is named retour here; it is disposed after the Try, once a Catch has
        ' written its answer.
        Dim retour As New WSIban.IbanRmnService
        Dim ibanCTY As WSIban.IbanCriteriaType
        Dim ibanRTY As WSIban.getIbanResponse
        Dim temp As String
        Dim n As Integer, i As Integer
        Dim fics() As f_OFFICE

        ' Trace files belonging to this lookup only; they are deleted below so that stale traces
        ' cannot be mistaken for the new ones.
        Dim fichierWebIban As New IO.FileInfo(RepertoireGeneration & "WebIban.xml")
        Dim fichierWebRetourIban As New IO.FileInfo(RepertoireGeneration & "WebRetourIban.xml")

        Try
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierWebIban)
            FileEx.TryDelete(fichierWebRetourIban)

            Dim objWebAller As f_GETRIB
            ' The request file must hold a serialized f_GETRIB; any other content fails here and
            ' is reported through the generic Catch.
            objWebAller = CType(DeSerializeObject(fichierWebAller.FullName, GetType(f_GETRIB)), f_GETRIB)

            ' The client's criteria are converted into the service's own criteria type before the
            ' call.
            ibanCTY = CType(objWebAller.ToIbanCriteriaType, WSIban.IbanCriteriaType)

            ' The request is traced before the call, so it survives even when the call fails.
            SerializeObjectUtf8(fichierWebIban.FullName, ibanCTY)

            ' A SOAP fault thrown by the service lands in the SoapException Catch; transport or
            ' other errors land in the generic one.
            ibanRTY = retour.getIban(ibanCTY)
            ' With zero offices this is ReDim fics(-1), an empty array, and an empty list is
            ' written. An offices array of Nothing throws and is reported as -1.
            ReDim fics(ibanRTY.offices.Length - 1)
            For i = 0 To ibanRTY.offices.Length - 1
                ' Each service office is wrapped in the client's f_OFFICE type, in the same order.
                fics(i) = New f_OFFICE(ibanRTY.offices(i))
            Next
            ' The client file is written before the full response trace. If the trace fails
            ' afterwards, the generic Catch replaces the client file with an error.
            SerializeObject(fichierWebRetour.FullName, fics)
            SerializeObjectUtf8(fichierWebRetourIban.FullName, ibanRTY)
        Catch ex As SoapException
            ' The log keeps the detail text when there is one, and the exception message
            ' otherwise.
            log.Error("Erreur GetIban : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRet As String
            Dim strMsgErr As String = ""
            ' Without a detail element the text is empty, no marker matches, and the result is
            ' code -1 with an empty message.
            StrRet = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            ' Three fault layouts are recognised by plain text search rather than XML parsing: an
            ' unprefixed TYPEMSG of ERR, the same with the edi-types prefix, and an errorMessage
            ' element with a namespaced code and label.
            If StrRet.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRet.IndexOf("<IDMSG>")
                pos2 = StrRet.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    ' Worked example: for "<IDMSG>42</IDMSG>", pos1 points at the first "<", +7
                    ' skips the seven characters of "<IDMSG>", and the length pos2 - pos1 - 7 is
                    ' 2, which gives "42".
                    strMsgErr = StrRet.Substring(pos1 + 7, pos2 - pos1 - 7)
                    n = CInt(strMsgErr)
                Else
                    ' Fallback code used whenever the type marker is found but the id tag is not;
                    ' the client cannot tell it apart from a real id with the same value.
                    n = 268435460 'code inconnu
                End If
                ' Reset so that the id text is not reported as the label when LIBMSG is absent.
                strMsgErr = ""
                pos1 = StrRet.IndexOf("<LIBMSG>")
                pos2 = StrRet.IndexOf("</LIBMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    ' 8 is the length of "<LIBMSG>".
                    strMsgErr = StrRet.Substring(pos1 + 8, pos2 - pos1 - 8)
                End If
            Else
                ' In this layout only the code is extracted; the message stays empty.
                If StrRet.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRet.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRet.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        ' 17 is the length of "<edi-types:IDMSG>".
                        strMsgErr = StrRet.Substring(pos1 + 17, pos2 - pos1 - 17)
                        n = CInt(strMsgErr)
                    Else
                        n = 268435460 'systemmessage
                    End If
                    strMsgErr = ""
                Else
                    ' The tag strings must match the detail text exactly, including the namespace
                    ' declaration and its quoting; a different prefix or attribute order makes the
                    ' search miss, and the code then falls back.
                    If StrRet.IndexOf("<ns1:errorMessage ") >= 0 Then
                        Dim pos1, pos2 As Integer
                        Dim pos1Ref As String = "<ns2:code xmlns:ns2=""http://www.adsn.fr/notariat/v1.0"">"
                        Dim pos2Ref As String = "</ns2:code>"
                        pos1 = StrRet.IndexOf(pos1Ref)
                        pos2 = StrRet.IndexOf(pos2Ref)
                        If pos1 >= 0 And pos2 > pos1 Then
                            ' The offset uses pos1Ref.Length instead of a literal, so the same
                            ' expression serves both the code tag and the label tag.
                            strMsgErr = StrRet.Substring(pos1 + pos1Ref.Length, pos2 - pos1 - pos1Ref.Length)
                            n = CInt(strMsgErr)
                        Else
                            n = 268435460 'errorMessage inconnu
                        End If
                        strMsgErr = ""
                        pos1Ref = "<ns3:label xmlns:ns3=""http://www.adsn.fr/notariat/v1.0"">"
                        pos2Ref = "</ns3:label>"
                        pos1 = StrRet.IndexOf(pos1Ref)
                        pos2 = StrRet.IndexOf(pos2Ref)
                        If pos1 >= 0 And pos2 > pos1 Then
                            strMsgErr = StrRet.Substring(pos1 + pos1Ref.Length, pos2 - pos1 - pos1Ref.Length)
                        End If
                    Else
                        ' Unrecognised detail: code -1, and the whole detail XML is passed back as
                        ' the message.
                        n = -1 'erreur systeme
                        strMsgErr = StrRet
                    End If
                End If
            End If
            ' One write serves all the SOAP layouts decoded above.
            WriteRetourReal(n, strMsgErr)
        Catch ex As Exception
            log.Error("Erreur GetIban : ", ex)
            ' Same -1 / -2 / -3 classification by exception Source as the Envoi methods, with
            ' slightly different message texts.
            n = -1

            temp = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            temp &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                n = -2
                temp = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                temp &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                n = -3
                temp = "Erreur retounée par le WebService."
                temp &= "Détails techniques : "
            End If
            WriteRetourReal(n, temp & ex.Message)
        End Try
        ' Runs after success and after either Catch, since both Catches handle the exception
        ' without rethrowing.
        retour.Dispose()
    End Sub

#End Region

#Region "Appel +de l'annuaire des RIBs"

    ''' <summary>
    ''' Same flow as GetIban against the RIB service. Only the response is traced here, to
    ''' WebRib.xml; the request is not traced.
    ''' </summary>
    Public Sub GetRib()
        Dim retour As New WSRib.RibRmnService
        Dim ribCTY As WSRib.RibCriteriaType
        Dim ribRTY As WSRib.getRIBResponse
        Dim temp As String
        Dim n As Integer, i As Integer
        Dim fics() As f_OFFICE

        ' The only trace file of this lookup; it is deleted before the call so an old response
        ' cannot remain after a failure.
        Dim fichierWebRib As New IO.FileInfo(RepertoireGeneration & "WebRib.xml")

        Try
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierWebRib)

            Dim objWebAller As f_GETRIB
            ' The request file holds the same f_GETRIB type as for GetIban; only the conversion
            ' target differs.
            objWebAller = CType(DeSerializeObject(fichierWebAller.FullName, GetType(f_GETRIB)), f_GETRIB)

            ribCTY = CType(objWebAller.ToRibCriteriaType, WSRib.RibCriteriaType)

            ribRTY = retour.getRIB(ribCTY)
            ' Same empty-array rule as GetIban: zero offices gives an empty f_OFFICE array in
            ' WebRetour.txt.
            ReDim fics(ribRTY.offices.Length - 1)
            For i = 0 To ribRTY.offices.Length - 1
                fics(i) = New f_OFFICE(ribRTY.offices(i))
            Next
            SerializeObject(fichierWebRetour.FullName, fics)
            ' The UTF-8 trace keeps the full response, while the client file holds only the office
            ' list.
            SerializeObjectUtf8(fichierWebRib.FullName, ribRTY)
        Catch ex As SoapException
            log.Error("Erreur GetRib : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRet As String
            Dim strMsgErr As String = ""
            StrRet = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            ' Fault decoding is identical to GetIban, so the two must be changed together.
            If StrRet.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRet.IndexOf("<IDMSG>")
                pos2 = StrRet.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRet.Substring(pos1 + 7, pos2 - pos1 - 7)
                    n = CInt(strMsgErr)
                Else
                    n = 268435460 'code inconnu
                End If
                strMsgErr = ""
                pos1 = StrRet.IndexOf("<LIBMSG>")
                pos2 = StrRet.IndexOf("</LIBMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRet.Substring(pos1 + 8, pos2 - pos1 - 8)
                End If
            Else
                If StrRet.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRet.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRet.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        strMsgErr = StrRet.Substring(pos1 + 17, pos2 - pos1 - 17)
                        n = CInt(strMsgErr)
                    Else
                        n = 268435460 'systemmessage
                    End If
                    strMsgErr = ""
                Else
                    If StrRet.IndexOf("<ns1:errorMessage ") >= 0 Then
                        Dim pos1, pos2 As Integer
                        Dim pos1Ref As String = "<ns2:code xmlns:ns2=""http://www.adsn.fr/notariat/v1.0"">"
                        Dim pos2Ref As String = "</ns2:code>"
                        pos1 = StrRet.IndexOf(pos1Ref)
                        pos2 = StrRet.IndexOf(pos2Ref)
                        If pos1 >= 0 And pos2 > pos1 Then
                            strMsgErr = StrRet.Substring(pos1 + pos1Ref.Length, pos2 - pos1 - pos1Ref.Length)
                            n = CInt(strMsgErr)
                        Else
                            n = 268435460 'errorMessage inconnu
                        End If
                        strMsgErr = ""
                        pos1Ref = "<ns3:label xmlns:ns3=""http://www.adsn.fr/notariat/v1.0"">"
                        pos2Ref = "</ns3:label>"
                        pos1 = StrRet.IndexOf(pos1Ref)
                        pos2 = StrRet.IndexOf(pos2Ref)
                        If pos1 >= 0 And pos2 > pos1 Then
                            strMsgErr = StrRet.Substring(pos1 + pos1Ref.Length, pos2 - pos1 - pos1Ref.Length)
                        End If
                    Else
                        n = -1 'erreur systeme
                        strMsgErr = StrRet
                    End If
                End If
            End If
            ' The decoded code and label, or -1 with the raw detail, reach the client here.
            WriteRetourReal(n, strMsgErr)
        Catch ex As Exception
            log.Error("Erreur GetRib : ", ex)
            n = -1
            temp = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            temp &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                n = -2
                temp = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                temp &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                n = -3
                temp = "Erreur retounée par le WebService."
                temp &= "Détails techniques : "
            End If
            WriteRetourReal(n, temp & ex.Message)
        End Try
        ' Disposed after the Try, like the IBAN proxy.
        retour.Dispose()
    End Sub

#End Region

#Region "Accesibilité"

    ''' <summary>
    ''' Asks the rights service for the current rights and writes them to WebRetour.txt as a
    ''' hand-built f_HABILITATION XML document, with one element per returned key. The caller is
    ''' identified only through the client version placed in the request header.
    ''' </summary>
    Public Sub Habilitation(ByVal UserDN As String)
        Dim i As Integer
        Dim strMsg As New WSHabilitation.tDEM
        Dim oRequest As New WSHabilitation.bHabilitationBind
        Dim oWebMsg As WSHabilitation.tMSG
        Dim nNumEr As Integer
        Dim strMsgRet As String = ""

        strMsgRet = ""
        nNumEr = 0
        ' Trace of the raw service answer; it is deleted with the return files before the call.
        Dim fichierWebHabilitation As New IO.FileInfo(RepertoireGeneration & "fluxhabilitation.xml")

        Try
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierWebHabilitation)

            ' Request type HAB with id Item10. REFDEM is an array of length one, because VB sizes
            ' arrays by upper bound, and its single slot is left Nothing.
            strMsg.INFODEM = New WSHabilitation.tDEMINFODEM
            strMsg.INFODEM.TYPEDEM = WSHabilitation.tDEMINFODEMTYPEDEM.HAB
            strMsg.INFODEM.IDDEM = WSHabilitation.tDEMINFODEMIDDEM.Item10
            strMsg.REFDEM = New WSHabilitation.tDEMCLEDEM(0) {}
            oRequest.ENTETE = New WSHabilitation.tENTETE
            oRequest.ENTETE.DN = Nothing

            ' gCmdArgs(1) carries the client version in the SOAP headers of this class, so the
            ' command line must supply at least two arguments.
            oRequest.ENTETE.IdVersionClient = gCmdArgs(1)

            ' The inner Try handles every exception from the call, SOAP faults included. A
            ' non-empty message is reported as -3, "no answer", and ends the method; an empty
            ' message is rethrown to the outer Catches.
            Try
                oWebMsg = oRequest.oHabilitation(strMsg)
            Catch ex As Exception
                log.Error("Erreur Habilitation : ", ex)
                If ex.Message = "" Then
                    Throw ex
                Else
                    WriteRetourReal(-3, "Pas de réponse du serveur de la CDC.")
                    ' MsgBox blocks until someone closes it, so this path needs an interactive
                    ' session.
                    MsgBox("Pas de réponse du serveur de la CDC.")
                    ' Leaving here skips the final WriteRetourReal below, so the -3 answer written
                    ' just above is what the client reads.
                    Exit Sub
                End If
            End Try
            ' The raw answer is traced before the hand-built XML is assembled.
            SerializeObjectUtf8(fichierWebHabilitation.FullName, oWebMsg)

            strMsgRet = ""
            ' The text is written later by WriteRetourReal; the declared encoding must agree with
            ' the encoding that method uses, since the client parses this text as XML.
            strMsgRet = "<?xml version=""1.0"" encoding=""iso-8859-1""?>" & vbCrLf
            strMsgRet &= "<f_HABILITATION xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"">" & vbCrLf
            ' Example: a key with NOMCLEMSG "ROLE" of type Alphanumerique and Chaine "X" yields a
            ' tab, "<ROLE>X</ROLE>" and CRLF. A key of any other type yields an empty element, and
            ' an empty REFMSG yields an empty root element.
            For i = 0 To oWebMsg.REFMSG.Length - 1
                Dim str1 As String = oWebMsg.REFMSG(i).NOMCLEMSG.ToString
                Dim str3 As String = ""
                If oWebMsg.REFMSG(i).TYPECLEMSG = WSHabilitation.tMSGCLEMSGTYPECLEMSG.Alphanumerique Then str3 = oWebMsg.REFMSG(i).VCLEMSG.Chaine
                ' For Integer keys the Entier value is turned into text by the assignment.
                If oWebMsg.REFMSG(i).TYPECLEMSG = WSHabilitation.tMSGCLEMSGTYPECLEMSG.[Integer] Then str3 = oWebMsg.REFMSG(i).VCLEMSG.Entier
                strMsgRet &= vbTab & "<" & str1 & ">" & str3 & "</" & str1 & ">" & vbCrLf
            Next
            strMsgRet &= "</f_HABILITATION>"
        Catch ex As SoapException
            log.Error("Erreur Habilitation : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRet As String
            StrRet = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            ' Only a SOAP fault with an empty message reaches this Catch, because the inner Try
            ' handles all others. It is decoded with the same markers as the other operations.
            If StrRet.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRet.IndexOf("<IDMSG>")
                pos2 = StrRet.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    Dim strTemp As String = StrRet.Substring(pos1 + 7, pos2 - pos1 - 7)
                    nNumEr = CInt(strTemp)
                Else
                    nNumEr = 268435460 'code inconnu
                End If
                pos1 = StrRet.IndexOf("<LIBMSG>")
                pos2 = StrRet.IndexOf("</LIBMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    ' The label becomes the message of the final write below.
                    strMsgRet = StrRet.Substring(pos1 + 8, pos2 - pos1 - 8)
                Else
                    strMsgRet = ""
                End If
            Else
                If StrRet.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRet.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRet.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        Dim strTemp As String = StrRet.Substring(pos1 + 17, pos2 - pos1 - 17)
                        nNumEr = CInt(strTemp)
                    Else
                        nNumEr = 268435460 'systemmessage
                    End If
                Else
                    ' Unrecognised layout: code -1, with strMsgRet still empty because it is set
                    ' only after a successful call.
                    nNumEr = -1 'erreur systeme
                End If
            End If
        Catch ex As Exception
            log.Error("Erreur Habilitation : ", ex)
            ' Same -1 / -2 / -3 classification by exception Source as elsewhere.
            nNumEr = -1
            Dim strMsgErr As String
            strMsgErr = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            strMsgErr &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                nNumEr = -2 'Erreur lecture fichier transfert application client
                strMsgErr = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                strMsgErr &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                nNumEr = -3 'Erreur retournée par le WS
                strMsgErr = "Erreur retounée par le WebService."
                strMsgErr &= "Détails techniques : "
            End If
            WriteRetourReal(nNumEr, strMsgErr & ex.Message)
        End Try

        oRequest.Dispose()
        ' On success nNumEr is still 0, so the XML document is written without a prefix. After a
        ' decoded SOAP fault, the decoded code and the LIBMSG text are written.
        WriteRetourReal(nNumEr, strMsgRet)
    End Sub

#End Region

#Region "Paiements"

    ''' <summary>
    ''' Validates one transfer. The f_VIREMENT in WebAller.txt supplies the tVIREMENT request, and
    ''' the service answers with a tAVOPERE. That answer is written to WebRetour.txt as f_AVOPERE.
    ''' The request is traced in fluxvirement.xml and the answer in WebAvopere.xml.
    ''' </summary>
    Public Sub Virement()
        Dim strMsg As WSValiditationVirement.tVIREMENT
        Dim oRequest As New WSValiditationVirement.bValidationVirementBind
        Dim oWebMsg As WSValiditationVirement.tAVOPERE
        Dim objWebAller As f_VIREMENT
        Dim n As Integer
        Dim strMsgErr As String

        Dim fichierWebAvopere As New IO.FileInfo(RepertoireGeneration & "WebAvopere.xml")
        Dim fichierWebVirement As New IO.FileInfo(RepertoireGeneration & "fluxvirement.xml")

        Try
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierWebAvopere)
            FileEx.TryDelete(fichierWebVirement)

            ' DeSerializeWebAller is used here instead of DeSerializeObject with an explicit type.
            objWebAller = DeSerializeWebAller(fichierWebAller.FullName)
            strMsg = objWebAller.TotVIREMENT

            ' The request is traced before the header is built and the call is made, so it
            ' survives a failed call.
            SerializeObjectUtf8(fichierWebVirement.FullName, strMsg)

            'Flux specifique pour annuler l'ex XP SOAP
            oRequest.ENTETE = New WSValiditationVirement.tENTETE
            oRequest.ENTETE.IdVersionClient = gCmdArgs(1)
            ' Creates or truncates WebAvopere.xml before the call. After a failed call the trace
            ' is therefore present but empty rather than missing. Closing the writer also closes
            ' the stream s.
            Dim s As IO.Stream = IO.File.Open(fichierWebAvopere.FullName, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            Dim sr As New IO.StreamWriter(s)
            sr.Close()
            ' SOAP faults from this call land in the SoapException Catch below.
            oWebMsg = oRequest.oValidationVirement(strMsg)
            Dim f As New f_AVOPERE(oWebMsg)
            ' The client file is written before the trace. If tracing fails afterwards, the
            ' generic Catch replaces the client file with an error answer.
            SerializeObject(fichierWebRetour.FullName, f)

            SerializeObjectUtf8(fichierWebAvopere.FullName, oWebMsg)

        Catch ex As SoapException
            log.Error("Erreur Virement : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRt As String
            strMsgErr = ""
            StrRt = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            ' Same marker search as in GetIban, with the complementary CPLMSG text added below.
            If StrRt.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRt.IndexOf("<IDMSG>")
                pos2 = StrRt.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRt.Substring(pos1 + 7, pos2 - pos1 - 7)
                    n = CInt(strMsgErr)
                Else
                    n = 268435460 'code inconnu
                End If
                strMsgErr = ""
                pos1 = StrRt.IndexOf("<LIBMSG>")
                pos2 = StrRt.IndexOf("</LIBMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRt.Substring(pos1 + 8, pos2 - pos1 - 8)
                End If
                ' Unlike most decoders here, this one appends CPLMSG: LIBMSG "Refus" with CPLMSG
                ' "solde" gives "Refus-solde", and CPLMSG alone gives "-solde".
                pos1 = StrRt.IndexOf("<CPLMSG>")
                pos2 = StrRt.IndexOf("</CPLMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr &= "-" & StrRt.Substring(pos1 + 8, pos2 - pos1 - 8)
                End If
            Else
                If StrRt.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRt.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRt.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        strMsgErr = StrRt.Substring(pos1 + 17, pos2 - pos1 - 17)
                        n = CInt(strMsgErr)
                    Else
                        n = 268435460 'systemmessage
                    End If
                    strMsgErr = ""
                    ' 18 is the length of both "<edi-types:LIBMSG>" and "<edi-types:CPLMSG>".
                    pos1 = StrRt.IndexOf("<edi-types:LIBMSG>")
                    pos2 = StrRt.IndexOf("</edi-types:LIBMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        strMsgErr = StrRt.Substring(pos1 + 18, pos2 - pos1 - 18)
                    End If
                    pos1 = StrRt.IndexOf("<edi-types:CPLMSG>")
                    pos2 = StrRt.IndexOf("</edi-types:CPLMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        strMsgErr &= "-" & StrRt.Substring(pos1 + 18, pos2 - pos1 - 18)
                    End If
                Else
                    ' Unrecognised detail: code -1 with the empty message set above.
                    n = -1
                End If
            End If
            WriteRetourReal(n, strMsgErr)
        Catch ex As Exception
            log.Error("Erreur Virement : ", ex)
            n = -1
            strMsgErr = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            strMsgErr &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                n = -2
                strMsgErr = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                strMsgErr &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                n = -3
                strMsgErr = "Erreur retounée par le WebService."
                strMsgErr &= "Détails techniques : "
            End If
            WriteRetourReal(n, strMsgErr & ex.Message)
        End Try
        ' Disposed after the Try whichever branch ran.
        oRequest.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as Virement against the multi-transfer service, without the early truncation of
    ''' WebAvopere.xml. Both methods use the same trace file names, so running one replaces the
    ''' other's traces.
    ''' </summary>
    Public Sub VirementMulti()
        Dim strMsg As WSValiditationVirementMulti.tVIREMENT
        Dim oRequest As New WSValiditationVirementMulti.bValidationVirementMultiBind
        Dim oWebMsg As WSValiditationVirementMulti.tAVOPERE
        Dim objWebAller As f_VIREMENT
        Dim nNumEr As Integer
        Dim strMsgErr As String = ""

        Dim fichierWebAvopere As New IO.FileInfo(RepertoireGeneration & "WebAvopere.xml")
        Dim fichierWebVirement As New IO.FileInfo(RepertoireGeneration & "fluxvirement.xml")

        Try
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierWebAvopere)
            FileEx.TryDelete(fichierWebVirement)

            ' The request file holds the same f_VIREMENT type as for a single transfer.
            objWebAller = DeSerializeWebAller(fichierWebAller.FullName)
            strMsg = objWebAller.TotVIREMENT


            SerializeObjectUtf8(fichierWebVirement.FullName, strMsg)

            'Flux specifique pour annuler l'ex XP SOAP
            oRequest.ENTETE = New WSValiditationVirementMulti.tENTETE
            oRequest.ENTETE.IdVersionClient = gCmdArgs(1)
            ' The answer is converted to the same f_AVOPERE client type as in Virement.
            oWebMsg = oRequest.oValidationVirementMulti(strMsg)
            Dim f As New f_AVOPERE(oWebMsg)
            SerializeObject(fichierWebRetour.FullName, f)

            SerializeObjectUtf8(fichierWebAvopere.FullName, oWebMsg)

        Catch ex As SoapException

            log.Error("Erreur VirementMulti : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRet As String
            StrRet = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            ' This decoder keeps LIBMSG only, with no CPLMSG, and in the edi-types layout it
            ' returns no message at all.
            If StrRet.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRet.IndexOf("<IDMSG>")
                pos2 = StrRet.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    Dim strTemp As String = StrRet.Substring(pos1 + 7, pos2 - pos1 - 7)
                    nNumEr = CInt(strTemp)
                Else
                    nNumEr = 268435460 'code inconnu
                End If
                pos1 = StrRet.IndexOf("<LIBMSG>")
                pos2 = StrRet.IndexOf("</LIBMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRet.Substring(pos1 + 8, pos2 - pos1 - 8)
                Else
                    strMsgErr = ""
                End If
            Else
                If StrRet.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRet.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRet.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        Dim strTemp As String = StrRet.Substring(pos1 + 17, pos2 - pos1 - 17)
                        nNumEr = CInt(strTemp)
                    Else
                        nNumEr = 268435460 'systemmessage
                    End If
                Else
                    ' Unrecognised detail: code -1 with strMsgErr still empty from its
                    ' declaration.
                    nNumEr = -1 'erreur systeme
                End If
            End If
            WriteRetourReal(nNumEr, strMsgErr)
        Catch ex As Exception
            log.Error("Erreur VirementMulti : ", ex)
            ' Same -1 / -2 / -3 classification by exception Source.
            nNumEr = -1
            strMsgErr = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            strMsgErr &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                nNumEr = -2
                strMsgErr = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                strMsgErr &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                nNumEr = -3
                strMsgErr = "Erreur retounée par le WebService."
                strMsgErr &= "Détails techniques : "
            End If
            WriteRetourReal(nNumEr, strMsgErr & ex.Message)
        End Try
        oRequest.Dispose()
    End Sub

#End Region

#Region "AviOperer"

    ''' <summary>
    ''' Requests transfer notices with request type AO and id Item30; the keys come from the
    ''' f_DEMAVOPERE in WebAller.txt. The answer is written as f_AVOPERE, and the raw response is
    ''' traced in WebAvopere.xml; the request itself is not traced.
    ''' </summary>
    Public Sub Avisoperer()
        Dim strMsg As New WSAviOpere.tDEM
        Dim oRequest As New WSAviOpere.bAvisOpereBind
        Dim oWebMsg As WSAviOpere.tAVOPERE
        Dim nNumEr As Integer
        Dim strMsgErr As String = ""
        Dim objWebDem As f_DEMAVOPERE
        Dim f As f_AVOPERE

        Dim fichierWebAvopere As New IO.FileInfo(RepertoireGeneration & "WebAvopere.xml")

        Try
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierWebAvopere)

            ' The request file must hold an f_DEMAVOPERE, the same type that EtatClotureAff reads.
            objWebDem = CType(DeSerializeObject(fichierWebAller.FullName, GetType(f_DEMAVOPERE)), f_DEMAVOPERE)
            strMsg.INFODEM = New WSAviOpere.tDEMINFODEM
            strMsg.INFODEM.TYPEDEM = WSAviOpere.tDEMINFODEMTYPEDEM.AO
            strMsg.INFODEM.IDDEM = WSAviOpere.tDEMINFODEMIDDEM.Item30
            ' ToTabtDEMCLEDEM turns the client's request into the key array of the service
            ' request.
            strMsg.REFDEM = objWebDem.ToTabtDEMCLEDEM


            oRequest.ENTETE = New WSAviOpere.tENTETE
            oRequest.ENTETE.IdVersionClient = gCmdArgs(1)
            oWebMsg = oRequest.oAvisOpere(strMsg)
            f = New f_AVOPERE(oWebMsg)
            ' The client file is written first, then the trace; a failing trace turns the answer
            ' into an error, as in Virement.
            SerializeObject(fichierWebRetour.FullName, f)

            'Flux specifique pour annuler l'ex XP SOAP
            SerializeObjectUtf8(fichierWebAvopere.FullName, oWebMsg)

        Catch ex As SoapException
            log.Error("Erreur Avisoperer : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRt As String
            StrRt = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            If StrRt.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRt.IndexOf("<IDMSG>")
                pos2 = StrRt.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    ' strMsgErr holds the id text for a moment; it is then replaced by LIBMSG or
                    ' emptied just below.
                    strMsgErr = StrRt.Substring(pos1 + 7, pos2 - pos1 - 7)
                    nNumEr = CInt(strMsgErr)
                Else
                    nNumEr = 268435460 'code inconnu
                End If
                pos1 = StrRt.IndexOf("<LIBMSG>")
                pos2 = StrRt.IndexOf("</LIBMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRt.Substring(pos1 + 8, pos2 - pos1 - 8)
                Else
                    strMsgErr = ""
                End If
            Else
                If StrRt.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRt.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRt.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        ' No LIBMSG lookup follows in this layout, so the id text itself reaches
                        ' the client as the message: code 42 comes with message "42".
                        strMsgErr = StrRt.Substring(pos1 + 17, pos2 - pos1 - 17)
                        nNumEr = CInt(strMsgErr)
                    Else
                        nNumEr = 268435460 'systemmessage
                    End If
                Else
                    ' Unrecognised detail: code -1 with an empty message.
                    nNumEr = -1
                End If
            End If
            WriteRetourReal(nNumEr, strMsgErr)
        Catch ex As Exception
            log.Error("Erreur Avisoperer : ", ex)
            nNumEr = -1
            strMsgErr = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            strMsgErr &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                nNumEr = -2
                strMsgErr = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                strMsgErr &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                nNumEr = -3
                strMsgErr = "Erreur retounée par le WebService."
                strMsgErr &= "Détails techniques : "
            End If
            WriteRetourReal(nNumEr, strMsgErr & ex.Message)
        End Try
        oRequest.Dispose()
    End Sub


    ''' <summary>
    ''' Acknowledges a notice. It builds a tMSG of type ARV with two keys: "reponse", holding the
    ''' client's f_OKKO value, and a complex key whose name and content depend on aClot. The message
    ''' is traced and sent, and success writes an empty answer with code 0.
    ''' </summary>
    Public Sub ARavisoperer(ByVal aClot As Integer)
        Dim oWebMsg As New WSAviOpere.tMSG
        Dim oRequest As New WSAviOpere.bAvisReceptionBind
        Dim nNumEr As Integer
        Dim strMsgErr As String = ""
        Dim objWebAller As f_ARAVOPERE

        Dim fichierARAvopere As New IO.FileInfo(RepertoireGeneration & "fluxaravoperer.xml")

        Try
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierARAvopere)

            ' The request file must hold an f_ARAVOPERE carrying f_OKKO and the reference block.
            objWebAller = CType(DeSerializeObject(fichierWebAller.FullName, GetType(f_ARAVOPERE)), f_ARAVOPERE)
            oRequest.ENTETE = New WSAviOpere.tENTETE
            oRequest.ENTETE.IdVersionClient = gCmdArgs(1)

            oWebMsg = New WSAviOpere.tMSG
            ' Arrays are sized by upper bound: (0) gives one element here, and (1) below gives
            ' two.
            oWebMsg.INFOMSG = New WSAviOpere.tMSGINFOMSG(0) {}
            oWebMsg.INFOMSG(0) = New WSAviOpere.tMSGINFOMSG()
            oWebMsg.INFOMSG(0).TYPEMSG = WSAviOpere.tMSGINFOMSGTYPEMSG.ARV
            ' Fixed message id sent with every acknowledgement, with an empty label.
            oWebMsg.INFOMSG(0).IDMSG = "800"
            oWebMsg.INFOMSG(0).LIBMSG = ""
            oWebMsg.REFMSG = New WSAviOpere.tMSGCLEMSG(1) {}
            oWebMsg.REFMSG(0) = New WSAviOpere.tMSGCLEMSG()
            oWebMsg.REFMSG(0).NOMCLEMSG = "reponse"
            oWebMsg.REFMSG(0).TYPECLEMSG = WSAviOpere.tMSGCLEMSGTYPECLEMSG.Alphanumerique
            oWebMsg.REFMSG(0).VCLEMSG = New WSAviOpere.tMSGCLEMSGVCLEMSG
            oWebMsg.REFMSG(0).VCLEMSG.Chaine = objWebAller.f_OKKO
            oWebMsg.REFMSG(1) = New WSAviOpere.tMSGCLEMSG
            ' aClot 0 selects a transfer reference (RefVirt); any other value, not only 1, selects
            ' a closure reference (RefClot). The key name set here and the field filled below must
            ' agree.
            If aClot = 0 Then oWebMsg.REFMSG(1).NOMCLEMSG = "RefVirt" Else oWebMsg.REFMSG(1).NOMCLEMSG = "RefClot"
            oWebMsg.REFMSG(1).TYPECLEMSG = WSAviOpere.tMSGCLEMSGTYPECLEMSG.Complexe
            oWebMsg.REFMSG(1).VCLEMSG = New WSAviOpere.tMSGCLEMSGVCLEMSG
            ' Only one of REFVIRT and REFCLOT is set, and both are read from f_ARAVOPERE_REFVIRT
            ' of the request.
            If aClot = 0 Then oWebMsg.REFMSG(1).VCLEMSG.REFVIRT = objWebAller.f_ARAVOPERE_REFVIRT.TotREFVIRT
            If aClot <> 0 Then oWebMsg.REFMSG(1).VCLEMSG.REFCLOT = objWebAller.f_ARAVOPERE_REFVIRT.TotREFCLOT

            ' Traced before the send, so the exact message survives a failed call.
            SerializeObjectUtf8(fichierARAvopere.FullName, oWebMsg)

            ' The service answer is not read; reaching the next line counts as success.
            oRequest.oAvisReception(oWebMsg)
            ' Code 0 with an empty text, so the client receives an empty WebRetour.txt.
            WriteRetourReal(0, "")
        Catch ex As SoapException
            log.Error("Erreur ARavisoperer : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRt As String
            StrRt = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            If StrRt.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRt.IndexOf("<IDMSG>")
                pos2 = StrRt.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRt.Substring(pos1 + 7, pos2 - pos1 - 7)
                    ' As in Avisoperer, the id text is overwritten by LIBMSG or emptied just
                    ' below.
                    nNumEr = CInt(strMsgErr)
                Else
                    nNumEr = 268435460 'code inconnu
                End If
                pos1 = StrRt.IndexOf("<LIBMSG>")
                pos2 = StrRt.IndexOf("</LIBMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRt.Substring(pos1 + 8, pos2 - pos1 - 8)
                Else
                    strMsgErr = ""
                End If
            Else
                If StrRt.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRt.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRt.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        ' In this layout the id text is also the message returned to the client.
                        strMsgErr = StrRt.Substring(pos1 + 17, pos2 - pos1 - 17)
                        nNumEr = CInt(strMsgErr)
                    Else
                        nNumEr = 268435460 'systemmessage
                    End If
                Else
                    nNumEr = -1
                End If
            End If
            WriteRetourReal(nNumEr, strMsgErr)
        Catch ex As Exception
            log.Error("Erreur ARavisoperer : ", ex)
            nNumEr = -1
            strMsgErr = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            strMsgErr &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                nNumEr = -2
                strMsgErr = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                strMsgErr &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                nNumEr = -3
                strMsgErr = "Erreur retounée par le WebService."
                strMsgErr &= "Détails techniques : "
            End If
            WriteRetourReal(nNumEr, strMsgErr & ex.Message)
        End Try
        oRequest.Dispose()
    End Sub

    ''' <summary>
    ''' Fetches an account statement with request type ECP and id Item50; the keys come from the
    ''' f_DEMEXTRAIT in WebAller.txt. The request and the response are traced in DemandeExtrait.xml
    ''' and Extrait.xml, and the client receives an f_EXTRAIT.
    ''' </summary>
    Public Sub Extrait()
        Dim strMsg As New WSExtrait.tDEM
        Dim oRequest As New WSExtrait.bExtraitCompteBind
        Dim oWebMsg As WSExtrait.tEXTRAIT
        Dim nNumEr As Integer
        Dim objWebAller As f_DEMEXTRAIT
        Dim f As f_EXTRAIT

        Dim fichierDemandeExtrait As New IO.FileInfo(RepertoireGeneration & "DemandeExtrait.xml")
        Dim fichierExtrait As New IO.FileInfo(RepertoireGeneration & "Extrait.xml")

        Try
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierDemandeExtrait)
            FileEx.TryDelete(fichierExtrait)

            objWebAller = CType(DeSerializeObject(fichierWebAller.FullName, GetType(f_DEMEXTRAIT)), f_DEMEXTRAIT)

            strMsg.INFODEM = New WSExtrait.tDEMINFODEM
            strMsg.INFODEM.TYPEDEM = WSExtrait.tDEMINFODEMTYPEDEM.ECP
            strMsg.INFODEM.IDDEM = WSExtrait.tDEMINFODEMIDDEM.Item50
            strMsg.REFDEM = objWebAller.ToTabtDEMCLEDEM

            oRequest.ENTETE = New WSExtrait.tENTETE
            oRequest.ENTETE.IdVersionClient = gCmdArgs(1)

            ' The request is traced before the call so that it survives a failed call.
            SerializeObjectUtf8(fichierDemandeExtrait.FullName, strMsg)
            oWebMsg = oRequest.oExtraitCompte(strMsg)
            ' The raw response is traced before the conversion, so it is available even if
            ' building f_EXTRAIT fails.
            SerializeObjectUtf8(fichierExtrait.FullName, oWebMsg)
            f = New f_EXTRAIT(oWebMsg)
            SerializeObject(fichierWebRetour.FullName, f)
        Catch ex As SoapException
            log.Error("Erreur Extrait : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRt As String
            StrRt = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            ' Only the code is decoded here; LIBMSG is ignored.
            If StrRt.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRt.IndexOf("<IDMSG>")
                pos2 = StrRt.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    Dim strTemp As String = StrRt.Substring(pos1 + 7, pos2 - pos1 - 7)
                    nNumEr = CInt(strTemp)
                Else
                    nNumEr = 268435460 'code inconnu
                End If
            Else
                If StrRt.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRt.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRt.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        Dim strTemp As String = StrRt.Substring(pos1 + 17, pos2 - pos1 - 17)
                        nNumEr = CInt(strTemp)
                    Else
                        nNumEr = 268435460 'systemmessage
                    End If
                Else
                    nNumEr = -1 'erreur systeme
                End If
            End If
            ' SOAP faults reach the client as a bare code with no text.
            WriteRetourReal(nNumEr, "")
        Catch ex As Exception
            log.Error("Erreur Extrait : ", ex)
            nNumEr = -1
            Dim strMsgErr As String
            strMsgErr = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            strMsgErr &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                nNumEr = -2
                strMsgErr = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                strMsgErr &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                nNumEr = -3
                strMsgErr = "Erreur retounée par le WebService."
                strMsgErr &= "Détails techniques : "
            End If
            WriteRetourReal(nNumEr, strMsgErr & ex.Message)
        End Try
        oRequest.Dispose()
    End Sub


#End Region

#Region "Cloture affaire"

    ''' <summary>
    ''' Closes a case. The f_CLOTURE in WebAller.txt is converted to a tCLOTURE, traced and sent.
    ''' The tAVOPERE answer is traced in AVOPERE.xml and passed to the client as f_AVOPERE.
    ''' </summary>
    Public Sub ClotureAff()
        Dim objCloture As New WSClotureAffaire.tCLOTURE
        Dim oRequest As New WSClotureAffaire.bClotureAffaireBind
        Dim oWebMsg As WSClotureAffaire.tAVOPERE
        Dim nNumEr As Integer
        Dim objWebAller As f_CLOTURE
        Dim f As f_AVOPERE

        Dim fichierDemandeClotureAffaire As New IO.FileInfo(RepertoireGeneration & "ClotureAffaire.xml")
        Dim fichierAvopere As New IO.FileInfo(RepertoireGeneration & "AVOPERE.xml")

        Try
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierDemandeClotureAffaire)
            FileEx.TryDelete(fichierAvopere)

            objWebAller = CType(DeSerializeObject(fichierWebAller.FullName, GetType(f_CLOTURE)), f_CLOTURE)
            ' The new tCLOTURE created at the declaration is replaced by the converted request.
            objCloture = CType(objWebAller.TotCLOTURE, WSClotureAffaire.tCLOTURE)
            oRequest.ENTETE = New WSClotureAffaire.tENTETE
            oRequest.ENTETE.IdVersionClient = gCmdArgs(1)

            ' Traced in ClotureAffaire.xml before the call.
            SerializeObjectUtf8(fichierDemandeClotureAffaire.FullName, objCloture)

            ' The answer is traced before it is converted for the client, as in Extrait.
            oWebMsg = oRequest.oClotureAffaire(objCloture)

            SerializeObjectUtf8(fichierAvopere.FullName, oWebMsg)
            f = New f_AVOPERE(oWebMsg)
            SerializeObject(fichierWebRetour.FullName, f)
        Catch ex As SoapException
            log.Error("Erreur ClotureAff : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRt As String
            Dim strMsgErr As String
            StrRt = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            If StrRt.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRt.IndexOf("<IDMSG>")
                pos2 = StrRt.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRt.Substring(pos1 + 7, pos2 - pos1 - 7)
                    nNumEr = CInt(strMsgErr)
                Else
                    nNumEr = 268435460 'code inconnu
                End If
                strMsgErr = ""
                pos1 = StrRt.IndexOf("<LIBMSG>")
                pos2 = StrRt.IndexOf("</LIBMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRt.Substring(pos1 + 8, pos2 - pos1 - 8)
                End If
            Else
                If StrRt.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRt.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRt.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        strMsgErr = StrRt.Substring(pos1 + 17, pos2 - pos1 - 17)
                        nNumEr = CInt(strMsgErr)
                    Else
                        nNumEr = 268435460 'systemmessage
                    End If
                    strMsgErr = ""
                    pos1 = StrRt.IndexOf("<LIBMSG>")
                    pos2 = StrRt.IndexOf("</LIBMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        strMsgErr = StrRt.Substring(pos1 + 8, pos2 - pos1 - 8)
                    End If
                Else
                    ' Unrecognised detail: code -1 with an empty message.
                    nNumEr = -1 'erreur systeme
                    strMsgErr = ""
                End If
            End If
            WriteRetourReal(nNumEr, strMsgErr)
        Catch ex As Exception
            log.Error("Erreur ClotureAff : ", ex)
            ' Same -1 / -2 / -3 classification by exception Source.
            nNumEr = -1
            Dim strMsgErr As String
            strMsgErr = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            strMsgErr &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                nNumEr = -2
                strMsgErr = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                strMsgErr &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                nNumEr = -3
                strMsgErr = "Erreur retounée par le WebService."
                strMsgErr &= "Détails techniques : "
            End If
            WriteRetourReal(nNumEr, strMsgErr & ex.Message)
        End Try
        oRequest.Dispose()
    End Sub


    ''' <summary>
    ''' Asks for the closure state with request type EC and id Item60; the keys come from an
    ''' f_DEMAVOPERE, as in Avisoperer. It shares AVOPERE.xml with ClotureAff, so each call replaces
    ''' the other's response trace.
    ''' </summary>
    Public Sub EtatClotureAff()
        Dim strMsg As New WSEtatClotAffaire.tDEM
        Dim oRequest As New WSEtatClotAffaire.bEtatClotAffaireBind
        Dim oWebMsg As WSEtatClotAffaire.tAVOPERE
        Dim nNumEr As Integer
        Dim objWebDem As f_DEMAVOPERE
        Dim f As f_AVOPERE


        Dim fichierDemandeEtatClotureAffaire As New IO.FileInfo(RepertoireGeneration & "EtatClotureAffaire.xml")
        Dim fichierAvopere As New IO.FileInfo(RepertoireGeneration & "AVOPERE.xml")

        Try
            FileEx.TryDelete(fichierWebRetour)
            FileEx.TryDelete(fichierErreur)
            FileEx.TryDelete(fichierDemandeEtatClotureAffaire)
            FileEx.TryDelete(fichierAvopere)


            objWebDem = CType(DeSerializeObject(fichierWebAller.FullName, GetType(f_DEMAVOPERE)), f_DEMAVOPERE)
            strMsg.INFODEM = New WSEtatClotAffaire.tDEMINFODEM
            strMsg.INFODEM.TYPEDEM = WSEtatClotAffaire.tDEMINFODEMTYPEDEM.EC
            strMsg.INFODEM.IDDEM = WSEtatClotAffaire.tDEMINFODEMIDDEM.Item60
            strMsg.REFDEM = objWebDem.ToTabtDEMCLEDEM

            oRequest.ENTETE = New WSEtatClotAffaire.tENTETE
            oRequest.ENTETE.IdVersionClient = gCmdArgs(1)

            ' Request traced in EtatClotureAffaire.xml before the call.
            SerializeObjectUtf8(fichierDemandeEtatClotureAffaire.FullName, strMsg)
            oWebMsg = oRequest.oEtatClotAffaire(strMsg)
            SerializeObjectUtf8(fichierAvopere.FullName, oWebMsg)
            f = New f_AVOPERE(oWebMsg)
            ' The client receives the same f_AVOPERE type as for ClotureAff.
            SerializeObject(fichierWebRetour.FullName, f)

        Catch ex As SoapException

            log.Error("Erreur EtatClotureAff : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRt As String
            Dim strMsgErr As String
            StrRt = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            If StrRt.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRt.IndexOf("<IDMSG>")
                pos2 = StrRt.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRt.Substring(pos1 + 7, pos2 - pos1 - 7)
                    nNumEr = CInt(strMsgErr)
                Else
                    nNumEr = 268435460 'code inconnu
                End If
                strMsgErr = ""
                pos1 = StrRt.IndexOf("<LIBMSG>")
                pos2 = StrRt.IndexOf("</LIBMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    strMsgErr = StrRt.Substring(pos1 + 8, pos2 - pos1 - 8)
                End If
            Else
                If StrRt.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRt.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRt.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        strMsgErr = StrRt.Substring(pos1 + 17, pos2 - pos1 - 17)
                        nNumEr = CInt(strMsgErr)
                    Else
                        nNumEr = 268435460 'systemmessage
                    End If
                    strMsgErr = ""
                    pos1 = StrRt.IndexOf("<LIBMSG>")
                    pos2 = StrRt.IndexOf("</LIBMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        strMsgErr = StrRt.Substring(pos1 + 8, pos2 - pos1 - 8)
                    End If
                Else
                    nNumEr = -1 'erreur systeme
                    strMsgErr = ""
                End If
            End If
            ' The decoded code and label, or -1 with an empty label, reach the client here.
            WriteRetourReal(nNumEr, strMsgErr)
        Catch ex As Exception
            log.Error("Erreur EtatClotureAff : ", ex)
            nNumEr = -1
            Dim strMsgErr As String
            strMsgErr = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            strMsgErr &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                nNumEr = -2
                strMsgErr = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                strMsgErr &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                nNumEr = -3
                strMsgErr = "Erreur retounée par le WebService."
                strMsgErr &= "Détails techniques : "
            End If
            WriteRetourReal(nNumEr, strMsgErr & ex.Message)
        End Try
        oRequest.Dispose()
    End Sub

#End Region

#Region "Génération des factures"

    ''' <summary>
    ''' Builds the RTF invoice next to the XML file and opens it in the external program set in
    ''' StartInfo. An empty result means an error message was already shown, and nothing is opened.
    ''' </summary>
    Public Sub GenererEtOuvrirRtfFact(ByVal pFicXml As String)
        Dim FicRtf As String = GenererRtfFact(pFicXml)

        If FicRtf <> "" Then
            ' application de visionnage du fichier RTF
            Dim Proc_winword As New Process()
            Proc_winword.StartInfo.FileName = "winword.exe"
            ' The quotes keep a path containing spaces as one argument.
            Proc_winword.StartInfo.Arguments = """" & FicRtf & """"
            ' Start returns without waiting for the program to exit.
            Proc_winword.Start()
        End If
    End Sub

    ''' <summary>
    ''' Turns an XML invoice into RTF. It reads the XML as UTF-8, strips the flux wrapper and
    ''' deserializes the invoice, then reads the template and fills it through
    ''' MettreEnFormeRtfFacture. The result is written beside the XML with an .rtf extension.
    ''' Returns that path, or an empty string after a message box on any failure.
    ''' </summary>
    Public Function GenererRtfFact(ByVal pFicXml As String) As String
        ' Fixed template location; the template is read and the result written with code page
        ' 28591.
        Dim ModeleRtf As String = "C:\Pelvimex\Compta\exe\Facture2009.rtf"

        Dim fs As IO.Stream
        Dim sr As IO.StreamReader = Nothing
        Dim facturexml As String = ""
        Try
            ' File.Open with only a mode asks for read-write access with no sharing, so a
            ' read-only file or one held open elsewhere cannot be read here.
            fs = IO.File.Open(pFicXml, IO.FileMode.Open)

            sr = New IO.StreamReader(fs, System.Text.Encoding.UTF8)
            facturexml = sr.ReadToEnd()
        Catch ex As Exception
            ' On failure facturexml stays empty, and the function returns an empty string without
            ' going further.
            MsgBox("Erreur de Lecture du fichier XML de facture")
        Finally
            If Not sr Is Nothing Then
                sr.Close()
            End If
        End Try
        If facturexml <> "" Then
            Try
                Dim FactureP As Facture_Dematerialisee_2009Type

                Try
                    ' Removes everything from "<v20:flux" through the end of "</v201:label>" (13
                    ' characters), then the closing "</v20:flux>" (11 characters), so that the
                    ' invoice element becomes the root.
                    facturexml = facturexml.Remove(facturexml.IndexOf("<v20:flux"), facturexml.IndexOf("</v201:label>") - facturexml.IndexOf("<v20:flux") + 13)
                    facturexml = facturexml.Remove(facturexml.IndexOf("</v20:flux>"), 11)
                Catch
                    facturexml = facturexml.Remove(facturexml.IndexOf("<flux"), facturexml.IndexOf("</label>") - facturexml.IndexOf("<flux") + 8)
                    facturexml = facturexml.Remove(facturexml.IndexOf("</flux>"), 7)
                End Try
                ' The stripped text must deserialize as a Facture_Dematerialisee_2009Type;
                ' otherwise the outer Catch shows its message.
                FactureP = CType(DeSerializeStrUtf8(facturexml, GetType(Facture_Dematerialisee_2009Type)), Facture_Dematerialisee_2009Type)

                Dim modele As String = ""
                Try
                    ' Opened for shared reading, so a template that is open elsewhere can still be
                    ' read.
                    fs = IO.File.Open(ModeleRtf, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                    With New IO.StreamReader(fs, System.Text.Encoding.GetEncoding(28591))
                        modele = .ReadToEnd()
                        .Close()
                    End With
                Catch ex As Exception
                    ' modele stays empty, so nothing is written and an empty path is returned
                    ' after this single message.
                    MsgBox("Modele de facture Facture2009.rtf non trouvé")
                End Try

                If modele <> "" Then
                    modele = MettreEnFormeRtfFacture(modele, FactureP)
                    ' Only the extension changes, whatever its case: "C:\a.xml.d\F.XML" becomes
                    ' "C:\a.xml.d\F.rtf", and a path without extension gets ".rtf" added.
                    fs = IO.File.Open(IO.Path.ChangeExtension(pFicXml, ".rtf"), IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.ReadWrite)
                    ' Written in the same code page the template was read with, so the template's
                    ' bytes come back unchanged outside the filled markers.
                    With New IO.StreamWriter(fs, System.Text.Encoding.GetEncoding(28591))
                        .Write(modele)
                        .Close()
                    End With
                    ' The path is computed again rather than stored; both calls give the same
                    ' result.
                    Return IO.Path.ChangeExtension(pFicXml, ".rtf")
                End If
            Catch ex As Exception
                ' Covers missing wrapper tags in both variants, deserialization errors and missing
                ' table markers raised by MettreEnFormeRtfFacture.
                MsgBox("Erreur de Traitement du fichier XML de facture")
            End Try

        End If
        Return ""

    End Function

    ''' <summary>
    ''' Fills an RTF template by text replacement of bracketed markers. Header markers are replaced
    ''' once, and two table rows delimited by [DEB_TAB_LIGNEn] and [FIN_TAB_LIGNEn] are repeated
    ''' once per data row. Replace changes every occurrence, so each copy of a row must have all its
    ''' markers replaced before the next copy is inserted.
    ''' </summary>
    Public Function MettreEnFormeRtfFacture(ByVal rtfModele As String, ByVal retany As Facture_Dematerialisee_2009Type) As String

        Dim i As Integer, j As Integer
        ' Removing CRLF also lets a marker that the template file breaks across lines be matched.
        Dim RetC As String = rtfModele.Replace(vbCrLf, "")

        ' String.Replace with a Nothing value removes the marker, so an empty optional string
        ' field leaves a blank.
        RetC = RetC.Replace("[DATE_FACT]", retany.datefacture)
        RetC = RetC.Replace("[CONSERVATION]", retany.libellech)
        RetC = RetC.Replace("[ADRCON_RESBAT]", retany.adressech.residencebatiment)
        RetC = RetC.Replace("[ADRCON_NUMLIB]", retany.adressech.numerolibelle)
        RetC = RetC.Replace("[ADRCON_LIEUDIT]", retany.adressech.lieudit)
        RetC = RetC.Replace("[ADRCON_CP]", retany.adressech.codepostal)
        RetC = RetC.Replace("[ADRCON_COMMUNE]", retany.adressech.commune)
        RetC = RetC.Replace("[ADRCON_TEL]", retany.adressech.telephone)
        RetC = RetC.Replace("[ADRCON_FAX]", retany.adressech.fax)
        RetC = RetC.Replace("[ADRCON_MEL]", retany.adressech.mel)
        RetC = RetC.Replace("[CON_COMPTE]", retany.coordonneesbancairesch.iban.zonebban)

        ' The text form of typeusager and the name are joined by one space.
        RetC = RetC.Replace("[ADRUSA_NOM]", retany.coordonneesusager.typeusager.ToString & " " & retany.coordonneesusager.nom)
        RetC = RetC.Replace("[ADRUSA_RESBAT]", retany.coordonneesusager.adresseusager.residencebatiment)
        RetC = RetC.Replace("[ADRUSA_NUMLIB]", retany.coordonneesusager.adresseusager.numerolibelle)
        RetC = RetC.Replace("[ADRUSA_LIEUDIT]", retany.coordonneesusager.adresseusager.lieudit)
        RetC = RetC.Replace("[ADRUSA_CP]", retany.coordonneesusager.adresseusager.codepostal)
        RetC = RetC.Replace("[ADRUSA_COMMUNE]", retany.coordonneesusager.adresseusager.commune)
        RetC = RetC.Replace("[ADRUSA_TEL]", retany.coordonneesusager.adresseusager.telephone)
        RetC = RetC.Replace("[ADRUSA_FAX]", retany.coordonneesusager.adresseusager.fax)
        RetC = RetC.Replace("[NUM_DOS_FIDJI]", retany.DOSSIER.numerodossier)
        RetC = RetC.Replace("[INT_DOS_FIDJI]", retany.DOSSIER.intituledossier)
        RetC = RetC.Replace("[REF_DOS_FIDJI]", retany.DOSSIER.referencedossier)

        Dim DebutDefTableau As Integer
        Dim FinDefTableau As Integer
        Dim DefTableau As String
        Dim NumeroLigne As Integer

        '****************************************DEBUT 1er tableau ********************************************

        'cherche la definition du tableau ligne 1 dans le document modele (avec entourage par { et })
        DebutDefTableau = RetC.IndexOf("[DEB_TAB_LIGNE1]")
        ' The row definition runs from the last "{" before the start marker to the first "}" after
        ' the end marker, both braces included, so it is a whole RTF group that can be inserted
        ' again as it is. A template without [DEB_TAB_LIGNE1] passes -1 to LastIndexOf, which
        ' throws.
        DebutDefTableau = RetC.LastIndexOf("{", DebutDefTableau)
        FinDefTableau = RetC.IndexOf("[FIN_TAB_LIGNE1]")
        FinDefTableau = RetC.IndexOf("}", FinDefTableau) + 1

        ' DefTableau keeps the unfilled row with its markers; once the first row is filled,
        ' markers appear only in freshly inserted copies.
        DefTableau = RetC.Substring(DebutDefTableau, (FinDefTableau - DebutDefTableau))
        ' NumeroLigne counts rows across both loops, so extensions and formalities share one
        ' table: 2 prorogation entries and 1 formalite give rows 1, 2 and 3 and two inserted
        ' copies.
        NumeroLigne = 0
        If retany.DOSSIER.prorogation IsNot Nothing Then
            For i = 0 To retany.DOSSIER.prorogation.Length - 1

                ' The first row reuses the row already in the template; each later row inserts a
                ' fresh copy right after the last one.
                If NumeroLigne > 0 Then
                    'recopie la definition de la ligne
                    ' The end is found again from the last [FIN_TAB_LIGNE1], as filling the
                    ' previous row changed the text length.
                    FinDefTableau = RetC.LastIndexOf("[FIN_TAB_LIGNE1]")
                    ' Each copy carries its own end marker, so the next LastIndexOf finds the
                    ' newest row.
                    FinDefTableau = RetC.IndexOf("}", FinDefTableau) + 1
                    RetC = RetC.Insert(FinDefTableau, DefTableau)
                    FinDefTableau += DefTableau.Length
                End If
                NumeroLigne += 1

                Dim LibellePiece As String
                LibellePiece = ""
                ' Several labels share one cell, separated by RTF paragraph breaks: labels A and B
                ' give "A\par B".
                For j = 0 To retany.DOSSIER.prorogation(i).libellepiece.Length - 1
                    If j > 0 Then
                        LibellePiece &= "\par "
                    End If
                    LibellePiece &= (retany.DOSSIER.prorogation(i).libellepiece(j))
                Next
                RetC = RetC.Replace("[LIBELLE_PIECE]", LibellePiece)
                ' Removing "du [DATE_PIECE]" clears this row's date only if the template writes
                ' the marker right after "du "; otherwise the marker stays and is filled by the
                ' next formality row.
                RetC = RetC.Replace("du [DATE_PIECE]", "")
                'on supprime la date du document

                RetC = RetC.Replace("[REF_PIECE]", retany.DOSSIER.prorogation(i).refdepot.annee & retany.DOSSIER.prorogation(i).refdepot.code.ToString & retany.DOSSIER.prorogation(i).refdepot.sequence)

                ' Supprimer la gestion d'ARC pour les prorogations.
                LibellePiece = ""
                ' Emptied rather than left in place, so no later row's value lands in this row.
                RetC = RetC.Replace("[ARC_PIECE]", LibellePiece)

                LibellePiece = ""
                ' Without liquidation details the cell is emptied.
                If retany.DOSSIER.prorogation(i).detailliquidation IsNot Nothing Then
                    For j = 0 To retany.DOSSIER.prorogation(i).detailliquidation.Length - 1
                        If j > 0 Then
                            LibellePiece &= "\par "
                        End If
                        ' Each liquidation line gives the date, " Salaires " and the amount. The
                        ' optional amounts follow as separate paragraphs only when they are
                        ' flagged Specified and are nonzero.
                        LibellePiece &= retany.DOSSIER.prorogation(i).detailliquidation(j).dateliquidation & " Salaires " & retany.DOSSIER.prorogation(i).detailliquidation(j).montantsalaires
                        If retany.DOSSIER.prorogation(i).detailliquidation(j).majorationsalairesSpecified Then
                            ' Zero amounts are left out even when present.
                            If Convert.ToDouble(retany.DOSSIER.prorogation(i).detailliquidation(j).majorationsalaires) <> 0.0 Then
                                LibellePiece &= "\par " & "Majoration salaires " & retany.DOSSIER.prorogation(i).detailliquidation(j).majorationsalaires
                            End If
                        End If
                        If retany.DOSSIER.prorogation(i).detailliquidation(j).montantfraisprorogationSpecified Then
                            If Convert.ToDouble(retany.DOSSIER.prorogation(i).detailliquidation(j).montantfraisprorogation) <> 0.0 Then
                                LibellePiece &= "\par " & "Montant frais prorogation " & retany.DOSSIER.prorogation(i).detailliquidation(j).montantfraisprorogation
                            End If
                        End If
                    Next
                End If
                ' Filling the last marker of the row completes it before the next copy is
                ' inserted.
                RetC = RetC.Replace("[DETAIL_PIECE]", LibellePiece)
            Next
        End If

        'affecte la pièce courante
        For i = 0 To retany.DOSSIER.formalite.Length - 1
            Dim LibellePiece As String

            ' formalite is read without a Nothing check, unlike prorogation, so the invoice must
            ' contain it. Row numbering continues from the extension rows.
            If NumeroLigne > 0 Then
                'recopie la definition de la ligne
                FinDefTableau = RetC.LastIndexOf("[FIN_TAB_LIGNE1]")
                FinDefTableau = RetC.IndexOf("}", FinDefTableau) + 1

                RetC = RetC.Insert(FinDefTableau, DefTableau)
                FinDefTableau += DefTableau.Length
            End If
            NumeroLigne += 1

            LibellePiece = ""
            For j = 0 To retany.DOSSIER.formalite(i).libellepiece.Length - 1
                If j > 0 Then
                    LibellePiece &= "\par "
                End If
                LibellePiece &= (retany.DOSSIER.formalite(i).libellepiece(j))
            Next
            RetC = RetC.Replace("[LIBELLE_PIECE]", LibellePiece)
            ' The drafting date is shown only when the schema flags it as Specified.
            If retany.DOSSIER.formalite(i).dateredactionacteSpecified Then
                RetC = RetC.Replace("[DATE_PIECE]", retany.DOSSIER.formalite(i).dateredactionacte)
            Else
                RetC = RetC.Replace("[DATE_PIECE]", "")
            End If
            ' The reference is codesages, year, code and sequence joined with no separator;
            ' extension rows omit codesages.
            RetC = RetC.Replace("[REF_PIECE]", retany.DOSSIER.formalite(i).refdepot.codesages & retany.DOSSIER.formalite(i).refdepot.annee & retany.DOSSIER.formalite(i).refdepot.code.ToString & retany.DOSSIER.formalite(i).refdepot.sequence)
            LibellePiece = ""
            If retany.DOSSIER.formalite(i).refenliassement IsNot Nothing Then
                For j = 0 To retany.DOSSIER.formalite(i).refenliassement.Length - 1
                    If j > 0 Then
                        LibellePiece &= "\par "
                    End If
                    ' Each entry joins codesages, year, letter and number, and entries are
                    ' separated by paragraph breaks.
                    LibellePiece &= retany.DOSSIER.formalite(i).refenliassement(j).codesages & retany.DOSSIER.formalite(i).refenliassement(j).annee & retany.DOSSIER.formalite(i).refenliassement(j).lettreenliassement.ToString() & retany.DOSSIER.formalite(i).refenliassement(j).numeroenliassement
                Next
            End If
            RetC = RetC.Replace("[ARC_PIECE]", LibellePiece)

            LibellePiece = ""
            If retany.DOSSIER.formalite(i).detailliquidation IsNot Nothing Then
                For j = 0 To retany.DOSSIER.formalite(i).detailliquidation.Length - 1
                    If j > 0 Then
                        LibellePiece &= "\par "
                    End If
                    LibellePiece &= retany.DOSSIER.formalite(i).detailliquidation(j).dateliquidation & " Salaires " & retany.DOSSIER.formalite(i).detailliquidation(j).montantsalaires
                    ' Each optional amount follows as its own paragraph when it is flagged
                    ' Specified and is nonzero.
                    If retany.DOSSIER.formalite(i).detailliquidation(j).montanthorsplusvalueetTFCTCSpecified Then
                        If Convert.ToDouble(retany.DOSSIER.formalite(i).detailliquidation(j).montanthorsplusvalueetTFCTC) <> 0.0 Then
                            LibellePiece &= "\par " & "Montant hors plus value et TFCTC " & retany.DOSSIER.formalite(i).detailliquidation(j).montanthorsplusvalueetTFCTC
                        End If
                    End If
                    If retany.DOSSIER.formalite(i).detailliquidation(j).montantplusvalueSpecified Then
                        If Convert.ToDouble(retany.DOSSIER.formalite(i).detailliquidation(j).montantplusvalue) <> 0.0 Then
                            LibellePiece &= "\par " & "Montant plus value " & retany.DOSSIER.formalite(i).detailliquidation(j).montantplusvalue
                        End If
                    End If
                    If retany.DOSSIER.formalite(i).detailliquidation(j).montantTFCTCSpecified Then
                        If Convert.ToDouble(retany.DOSSIER.formalite(i).detailliquidation(j).montantTFCTC) <> 0.0 Then
                            LibellePiece &= "\par " & "Montant TFCTC " & retany.DOSSIER.formalite(i).detailliquidation(j).montantTFCTC
                        End If
                    End If
                    If retany.DOSSIER.formalite(i).detailliquidation(j).montantpenalitestaxesSpecified Then
                        If Convert.ToDouble(retany.DOSSIER.formalite(i).detailliquidation(j).montantpenalitestaxes) <> 0.0 Then
                            LibellePiece &= "\par " & "Montant penalites taxes " & retany.DOSSIER.formalite(i).detailliquidation(j).montantpenalitestaxes
                        End If
                    End If
                    If retany.DOSSIER.formalite(i).detailliquidation(j).montantpenalitesplusvalueSpecified Then
                        If Convert.ToDouble(retany.DOSSIER.formalite(i).detailliquidation(j).montantpenalitesplusvalue) <> 0.0 Then
                            LibellePiece &= "\par " & "Montant penalites plus value " & retany.DOSSIER.formalite(i).detailliquidation(j).montantpenalitesplusvalue
                        End If
                    End If
                    If retany.DOSSIER.formalite(i).detailliquidation(j).montantpenalitesTFCTCSpecified Then
                        If Convert.ToDouble(retany.DOSSIER.formalite(i).detailliquidation(j).montantpenalitesTFCTC) <> 0.0 Then
                            LibellePiece &= "\par " & "Montant penalites TFCTC " & retany.DOSSIER.formalite(i).detailliquidation(j).montantpenalitesTFCTC
                        End If
                    End If
                    If retany.DOSSIER.formalite(i).detailliquidation(j).montantfraisformaliteSpecified Then
                        If Convert.ToDouble(retany.DOSSIER.formalite(i).detailliquidation(j).montantfraisformalite) <> 0.0 Then
                            LibellePiece &= "\par " & "Montant frais formalite " & retany.DOSSIER.formalite(i).detailliquidation(j).montantfraisformalite
                        End If
                    End If
                Next
            End If
            RetC = RetC.Replace("[DETAIL_PIECE]", LibellePiece)
        Next
        ' Totals are filled after all rows, and every occurrence of these markers is replaced.
        RetC = RetC.Replace("[TOT_LIQUIDATION]", retany.montanttotalliquidation)
        RetC = RetC.Replace("[TOT_PROVISIONS]", retany.montanttotalprovisions)
        RetC = RetC.Replace("[SOLDE]", retany.solde)
        '****************************************FIN 1er tableau ********************************************

        '****************************************DBUT 2eme tableau ********************************************

        'cherche la definition du tableau ligne 2 dans le document modele (avec entourage par { et })
        DebutDefTableau = RetC.IndexOf("[DEB_TAB_LIGNE2]")
        ' Same row extraction as for the first table, using the second pair of markers.
        DebutDefTableau = RetC.LastIndexOf("{", DebutDefTableau)
        FinDefTableau = RetC.IndexOf("[FIN_TAB_LIGNE2]")
        FinDefTableau = RetC.IndexOf("}", FinDefTableau) + 1

        DefTableau = RetC.Substring(DebutDefTableau, (FinDefTableau - DebutDefTableau))

        ' Row counting restarts for the second table.
        NumeroLigne = 0

        If retany.Items IsNot Nothing Then
            For i = 0 To retany.Items.Length - 1
                If NumeroLigne > 0 Then
                    'recopie la definition de la ligne
                    FinDefTableau = RetC.LastIndexOf("[FIN_TAB_LIGNE2]")
                    FinDefTableau = RetC.IndexOf("}", FinDefTableau) + 1

                    RetC = RetC.Insert(FinDefTableau, DefTableau)
                    FinDefTableau += DefTableau.Length
                End If
                NumeroLigne += 1

                ' Items holds three kinds of transfer, told apart by exact runtime type. An item
                ' of any other type, subtypes included, matches none of the branches and leaves
                ' its row's markers for the next item to fill.
                If retany.Items(i).GetType() Is GetType(Virement_En_Provision_Type) Then
                    Dim V As Virement_En_Provision_Type
                    V = retany.Items(i)
                    RetC = RetC.Replace("[NUM_VIR]", V.numero)
                    RetC = RetC.Replace("[REF_VIR]", V.referenceexterne)
                    RetC = RetC.Replace("[LIB_VIR]", V.libelle)
                    RetC = RetC.Replace("[DATE_VIR]", V.date)
                    RetC = RetC.Replace("[MONTANT_VIR]", V.montantvirement)
                End If
                If retany.Items(i).GetType() Is GetType(Virement_Associe_Type) Then
                    Dim V As Virement_Associe_Type
                    V = retany.Items(i)
                    RetC = RetC.Replace("[NUM_VIR]", V.numero)
                    RetC = RetC.Replace("[REF_VIR]", V.referenceexterne)
                    RetC = RetC.Replace("[LIB_VIR]", V.libelle)
                    RetC = RetC.Replace("[DATE_VIR]", V.date)
                    RetC = RetC.Replace("[MONTANT_VIR]", V.montantvirement)
                End If
                ' Announced transfers show only the amount; the other cells are emptied.
                If retany.Items(i).GetType() Is GetType(Virement_Annonce_Type) Then
                    Dim V As Virement_Annonce_Type
                    V = retany.Items(i)
                    RetC = RetC.Replace("[NUM_VIR]", "")
                    RetC = RetC.Replace("[REF_VIR]", "")
                    RetC = RetC.Replace("[LIB_VIR]", "")
                    RetC = RetC.Replace("[DATE_VIR]", "")
                    RetC = RetC.Replace("[MONTANT_VIR]", V.montantvirement)
                End If

            Next
        Else
            ' With Items of Nothing the single template row is emptied. An empty array that is not
            ' Nothing skips both the loop and this branch, and the markers then stay in the
            ' output.
            RetC = RetC.Replace("[NUM_VIR]", "")
            RetC = RetC.Replace("[REF_VIR]", "")
            RetC = RetC.Replace("[LIB_VIR]", "")
            RetC = RetC.Replace("[DATE_VIR]", "")
            RetC = RetC.Replace("[MONTANT_VIR]", "")
        End If

        Return RetC

    End Function

#End Region

#Region "Recuperation du code LORROZA pour les offices notariaux"

    ''' <summary>
    ''' Reads the office code request from WebAller.txt. The request is traced in GetCodeLORROZA.xml
    ''' and the answer in CodesOffice.xml, and an f_CodesOffice is returned.
    ''' </summary>
    Public Sub GetCodeLORROZA()
        Dim demand As New WebOffice.CodesOfficeRequest
        Dim itf As New WebOffice.officeService
        Dim RetCP As WebOffice.CodesOffice
        Dim nNumEr As Integer

        Try
            ' The path is built by hand but names the same file as fichierWebAller. Unlike most
            ' operations, the return and error files are not deleted first; each Catch overwrites
            ' WebRetour.txt through WriteRetourReal.
            Dim fCodeLORROZA As f_DemOfficeCode = CType(DeSerializeObject(RepertoireGeneration & "WebAller.txt", GetType(f_DemOfficeCode)), f_DemOfficeCode)

            ' The three request fields are copied one by one into the service request.
            demand.codeCrpcen = fCodeLORROZA.f_codeCrpcen
            demand.dateDebut = fCodeLORROZA.f_dateDebut
            demand.dateFin = fCodeLORROZA.f_dateFin

            'Flux specifique pour annuler l'ex XP SOAP
            SerializeObjectUtf8(RepertoireGeneration & "GetCodeLORROZA.xml", demand)
            ' The request is traced just before the call, and the response just after.
            RetCP = itf.getOfficeCodesLORROZA(demand)
            SerializeObjectUtf8(RepertoireGeneration & "CodesOffice.xml", RetCP)

            Dim fCodeLORROZARet As New f_CodesOffice(RetCP)
            SerializeObject(fichierWebRetour.FullName, fCodeLORROZARet)

        Catch ex As SoapException
            log.Error("Erreur GetCodeLORROZA : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRt As String
            StrRt = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            If StrRt.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRt.IndexOf("<IDMSG>")
                pos2 = StrRt.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    Dim strTemp As String = StrRt.Substring(pos1 + 7, pos2 - pos1 - 7)
                    nNumEr = CInt(strTemp)
                Else
                    nNumEr = 268435460 'code inconnu
                End If
            Else
                If StrRt.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRt.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRt.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        Dim strTemp As String = StrRt.Substring(pos1 + 17, pos2 - pos1 - 17)
                        nNumEr = CInt(strTemp)
                    Else
                        nNumEr = 268435460 'systemmessage
                    End If
                Else
                    nNumEr = -1 'erreur systeme
                End If
            End If
            ' SOAP faults give only a code, as in Extrait.
            WriteRetourReal(nNumEr, "")
        Catch ex As Exception
            log.Error("Erreur GetCodeLORROZA : ", ex)
            nNumEr = -1
            Dim strMsgErr As String
            strMsgErr = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            strMsgErr &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                nNumEr = -2
                strMsgErr = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                strMsgErr &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                nNumEr = -3
                strMsgErr = "Erreur retounée par le WebService."
                strMsgErr &= "Détails techniques : "
            End If
            WriteRetourReal(nNumEr, strMsgErr & ex.Message)
        End Try
        itf.Dispose()
    End Sub

#End Region

#Region "Recuperation des infos d'un office à partir du code LORROZA"

    ''' <summary>
    ''' Looks up one office from the code held in the f_DemOfficeInfo request. The code string
    ''' itself is traced to GetOfficeInfo.xml and the answer to OfficeInfo.xml, and the client
    ''' receives an f_OfficeInfo. As in GetCodeLORROZA, old return files are not deleted first.
    ''' </summary>
    Public Sub GetOfficeInfo()
        Dim itf As New WebOffice.officeService
        Dim RetCP As WebOffice.OfficeInfo
        Dim nNumEr As Integer

        Try
            Dim fOfficeInfo As f_DemOfficeInfo = CType(DeSerializeObject(fichierWebAller.FullName, GetType(f_DemOfficeInfo)), f_DemOfficeInfo)

            Dim f_codeOffice As String = fOfficeInfo.f_Office

            'Flux specifique pour annuler l'ex XP SOAP
            SerializeObjectUtf8(RepertoireGeneration & "GetOfficeInfo.xml", f_codeOffice)
            ' A SOAP fault here is decoded below into a bare code with no text.
            RetCP = itf.getOfficeInfo(f_codeOffice)
            SerializeObjectUtf8(RepertoireGeneration & "OfficeInfo.xml", RetCP)

            Dim fOfficeNotInfo As New f_OfficeInfo(RetCP)
            SerializeObject(fichierWebRetour.FullName, fOfficeNotInfo)

        Catch ex As SoapException
            log.Error("Erreur GetOfficeInfo : " & If(ex.Detail IsNot Nothing, ex.Detail.InnerText, ex.Message), ex)
            Dim StrRt As String
            StrRt = If(ex.Detail IsNot Nothing, ex.Detail.OuterXml, "")
            If StrRt.IndexOf("<TYPEMSG>ERR</TYPEMSG>") >= 0 Then
                Dim pos1, pos2 As Integer
                pos1 = StrRt.IndexOf("<IDMSG>")
                pos2 = StrRt.IndexOf("</IDMSG>")
                If pos1 >= 0 And pos2 > pos1 Then
                    Dim strTemp As String = StrRt.Substring(pos1 + 7, pos2 - pos1 - 7)
                    nNumEr = CInt(strTemp)
                Else
                    nNumEr = 268435460 'code inconnu
                End If
            Else
                If StrRt.IndexOf("<edi-types:TYPEMSG>ERR</edi-types:TYPEMSG>") >= 0 Then
                    Dim pos1, pos2 As Integer
                    pos1 = StrRt.IndexOf("<edi-types:IDMSG>")
                    pos2 = StrRt.IndexOf("</edi-types:IDMSG>")
                    If pos1 >= 0 And pos2 > pos1 Then
                        Dim strTemp As String = StrRt.Substring(pos1 + 17, pos2 - pos1 - 17)
                        nNumEr = CInt(strTemp)
                    Else
                        nNumEr = 268435460 'systemmessage
                    End If
                Else
                    nNumEr = -1 'erreur systeme
                End If
            End If
            WriteRetourReal(nNumEr, "")
        Catch ex As Exception
            log.Error("Erreur GetOfficeInfo : ", ex)
            nNumEr = -1
            Dim strMsgErr As String
            strMsgErr = "Erreur interne. Vérifier la présence des fichiers (aller et reour)."
            strMsgErr &= "Détails techniques : "
            If ex.Source = "System.Xml" Then
                nNumEr = -2
                strMsgErr = "Erreur interne. Vérifier la cohérence des fichiers (aller et reour)."
                strMsgErr &= "Détails techniques : "
            End If
            If ex.Source = "System.Web.Services" Then
                nNumEr = -3
                strMsgErr = "Erreur retounée par le WebService."
                strMsgErr &= "Détails techniques : "
            End If
            WriteRetourReal(nNumEr, strMsgErr & ex.Message)
        End Try
        ' Disposed after the Try once an answer has been written.
        itf.Dispose()
    End Sub

#End Region

#Region "Authentification"

    ''' <summary>
    ''' Returns the distinguished name obtained from GetDNUser, wrapped in &lt;DN&gt; tags. A
    ''' nonzero code from GetDNUser adds the error prefix: code 3 gives "ERREUR=3", CRLF, then the
    ''' tagged name.
    ''' </summary>
    Public Sub Authentification()
        Dim retour As Integer
        Dim DN As String = ""
        retour = GetDNUser(DN)
        WriteRetourReal(retour, "<DN>" & DN & "</DN>")
    End Sub

#End Region

#Region "Réponse"

    ''' <summary>
    ''' Writes a status answer to WebRetour.txt: code 0 writes the text alone, and any other code
    ''' writes "ERREUR=" and the code, CRLF, then the text. Example: (-2, "abc") gives "ERREUR=-2",
    ''' a line break and "abc". A decoded fault id of 0 therefore reads like a success.
    ''' </summary>
    Public Sub WriteRetourReal(ByVal aRet As Integer, ByVal aRetStr As String)
        ' Recreated in case the folder was removed after the constructor ran.
        If Not IO.Directory.Exists(RepertoireGeneration) Then
            IO.Directory.CreateDirectory(RepertoireGeneration)
        End If
        ' FileMode.Create truncates any earlier answer, so when an operation writes twice the last
        ' call wins.
        Dim f As New IO.FileStream(fichierWebRetour.FullName, IO.FileMode.Create, IO.FileAccess.Write)
        ' Code page 28591, while the trace files are UTF-8; the client must read this file with
        ' the same code page.
        Dim s As New IO.StreamWriter(f, System.Text.Encoding.GetEncoding(28591))
        If aRet = 0 Then
            s.Write(aRetStr)
        Else
            s.Write("ERREUR=" & aRet & vbCrLf & aRetStr)
        End If
        s.Flush()
        ' Closing the writer also closes the FileStream f.
        s.Close()
    End Sub

#End Region

End Class
