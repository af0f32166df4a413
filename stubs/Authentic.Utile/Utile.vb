' Stand-in for the outside library Authentic.Utile (string and file helpers), which can't be
' had. Only the members that ServiceReal calls, written from their callers:
' StringEx.Split (ModMain), FileEx.TryDelete and FileHelper.SetFic (ComptaManager).
Imports System.IO

Namespace Global.Authentic.Utile

    Public NotInheritable Class StringEx

        ''' <summary>Splits on a whole separator string, as String.Split does with a String array.</summary>
        Public Shared Function Split(ByVal value As String, ByVal separator As String, ByVal options As StringSplitOptions) As String()
            Return value.Split(New String() {separator}, options)
        End Function

    End Class

    Public NotInheritable Class FileEx

        ''' <summary>Deletes the file when it exists; a failure is ignored and gives False.</summary>
        Public Shared Function TryDelete(ByVal file As FileInfo) As Boolean
            Try
                file.Refresh()
                If file.Exists Then file.Delete()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

    Public NotInheritable Class FileHelper

        ''' <summary>Writes the whole text to the file (UTF-8), replacing any earlier content.</summary>
        Public Shared Sub SetFic(ByVal file As FileInfo, ByVal content As String)
            System.IO.File.WriteAllText(file.FullName, If(content, ""))
        End Sub

    End Class

End Namespace
