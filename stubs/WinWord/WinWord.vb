' Stand-in for the word processor (Word), which is not rebuilt. ServiceReal's GENOPENFACT starts
' "winword.exe" with the path of the invoice RTF, as Process.Start finds the word processor on the
' office machines; under Mono it is found as winword.exe in the working folder. Like the word
' processor it opens the document named on its command line, and this plain viewer then prints
' the document's full path and size instead of showing it. A document it can't open is reported,
' with exit code 1.
Imports System.IO

Module WinWord

    Function Main(ByVal args() As String) As Integer
        Dim document As String = String.Join(" ", args)
        Try
            Dim contenu As Byte() = File.ReadAllBytes(document)
            Console.WriteLine("winword : " & Path.GetFullPath(document) & " ouvert (" & contenu.Length & " octets).")
            Return 0
        Catch ex As Exception
            Console.Error.WriteLine("winword : impossible d'ouvrir '" & document & "' - " & ex.Message)
            Return 1
        End Try
    End Function

End Module
