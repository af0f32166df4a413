' Stand-in for the outside library Authentic.Real.Services, the client of the tele-acte platform,
' which can't be had. Only the members that ComptaManager uses. Instead of the platform, each
' message is delivered to a local outbox folder, the appSettings key TeleacteBoiteEnvoi: one
' numbered folder per message (the number is the message number returned), holding message.xml
' (conversation, type, id, form, manufacturer, parts) and a copy of each part. A message that
' can't be delivered raises RestException, as the platform's client does.
Imports System.Configuration
Imports System.IO
Imports System.Xml.Linq
Imports Authentic.Real.Services.Datas

Namespace Global.Authentic.Real.Services

    Public Interface ITeleacteService
        Function GetNewConversationId() As String
        Function SendMessage(ByVal conversationId As String, ByVal messageType As String, ByVal messageId As String, ByVal form As String, ByVal manufacturerId As String, ByVal parts As List(Of SendPart)) As String
    End Interface

    ''' <summary>One part of a message: its name on the platform and the file that holds it.</summary>
    Public Class SendPart
        Public ReadOnly Property PartName As String
        Public ReadOnly Property File As FileInfo

        Public Sub New(ByVal partName As String, ByVal file As FileInfo)
            Me.PartName = partName
            Me.File = file
        End Sub
    End Class

    ''' <summary>A refused delivery: HTTP status, its label, the error body and, when the body is an error, its code and message.</summary>
    Public Class RestException
        Inherits Exception

        Public ReadOnly Property StatusCode As Integer
        Public ReadOnly Property StatusLib As String
        Public ReadOnly Property RestErrorContent As String
        Public ReadOnly Property RestError As RestError

        Public Sub New(ByVal statusCode As Integer, ByVal statusLib As String, ByVal restErrorContent As String, ByVal restError As RestError)
            MyBase.New(statusCode & " " & statusLib)
            Me.StatusCode = statusCode
            Me.StatusLib = statusLib
            Me.RestErrorContent = restErrorContent
            Me.RestError = restError
        End Sub
    End Class

    Public Class TeleacteService
        Implements ITeleacteService

        Public Function GetNewConversationId() As String Implements ITeleacteService.GetNewConversationId
            Return Guid.NewGuid().ToString("N")
        End Function

        Public Function SendMessage(ByVal conversationId As String, ByVal messageType As String, ByVal messageId As String, ByVal form As String, ByVal manufacturerId As String, ByVal parts As List(Of SendPart)) As String Implements ITeleacteService.SendMessage
            Dim boite As String = ConfigurationManager.AppSettings("TeleacteBoiteEnvoi")
            If String.IsNullOrEmpty(boite) Then
                Throw New RestException(503, "Service Unavailable", "", Nothing)
            End If
            For Each part As SendPart In parts
                part.File.Refresh()
                If Not part.File.Exists Then
                    Dim erreur As New RestError With {.code = "400", .message = "Pièce absente : " & part.PartName}
                    Dim corps As New XElement("error", New XElement("code", erreur.code), New XElement("message", erreur.message))
                    Throw New RestException(400, "Bad Request", corps.ToString(), erreur)
                End If
            Next
            Try
                Directory.CreateDirectory(boite)
                ' Next free number after the highest one already in the outbox.
                Dim numero As Integer = 0
                For Each dossier As String In Directory.GetDirectories(boite)
                    Dim n As Integer
                    If Integer.TryParse(Path.GetFileName(dossier), n) AndAlso n > numero Then numero = n
                Next
                Dim dossierMessage As String
                Do
                    numero += 1
                    dossierMessage = Path.Combine(boite, numero.ToString("000000"))
                Loop While Directory.Exists(dossierMessage)
                Directory.CreateDirectory(dossierMessage)
                Dim message As New XElement("message",
                    New XElement("conversationId", conversationId),
                    New XElement("messageType", messageType),
                    New XElement("messageId", messageId),
                    New XElement("form", form),
                    New XElement("manufacturerId", manufacturerId))
                For Each part As SendPart In parts
                    part.File.CopyTo(Path.Combine(dossierMessage, part.PartName & part.File.Extension))
                    message.Add(New XElement("part", New XAttribute("name", part.PartName), part.PartName & part.File.Extension))
                Next
                message.Save(Path.Combine(dossierMessage, "message.xml"))
                Return numero.ToString("000000")
            Catch ex As IOException
                Throw New RestException(500, "Internal Server Error", ex.Message, Nothing)
            Catch ex As UnauthorizedAccessException
                Throw New RestException(500, "Internal Server Error", ex.Message, Nothing)
            End Try
        End Function

    End Class

End Namespace

Namespace Global.Authentic.Real.Services.Datas

    ''' <summary>The error body of a refused message.</summary>
    Public Class RestError
        Public Property code As String
        Public Property message As String
    End Class

End Namespace
