' Reads and writes objects as XML through XmlSerializer, to and from files or a string, and reads
' one application setting. SerializeObject, DeSerializeObject and DeSerializeWebAller use code
' page 28591, while the Utf8 variants use UTF-8, so a file should be read back by the method
' matching the encoding that wrote it. Each call builds its own serializer and shares no state.
Imports System.IO
Imports System.Xml.Serialization
Imports System.Text
Imports System.Net.Mime.MediaTypeNames
Imports System.Configuration


Module ModUtile
    Private log As Common.Logging.ILog = Common.Logging.LogManager.GetLogger(GetType(ModUtile))
    

    Public Sub SerializeObject(ByVal filename As String, ByVal aObject As Object)
        Dim serializer As XmlSerializer
        serializer = New XmlSerializer(aObject.GetType())

        ' False overwrites any existing file instead of appending to it.
        Using writer As New StreamWriter(filename, False, System.Text.Encoding.GetEncoding(28591))
            serializer.Serialize(writer, aObject)
            writer.Close()
        End Using
    End Sub

    Public Sub SerializeObjectUtf8(ByVal filename As String, ByVal aObject As Object)
        Dim serializer As XmlSerializer
        serializer = New XmlSerializer(aObject.GetType())

        ' False suppresses the byte-order mark, so the file begins directly with the XML
        ' declaration.
        Dim encoding = New UTF8Encoding(False)

        Try
            ' FileMode.Create truncates an existing file, and FileShare.ReadWrite lets other
            ' handles keep the file open while it is written.
            Using filestream As System.IO.FileStream = New System.IO.FileStream(filename, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite)
                Using writer As New StreamWriter(filestream, encoding)
                    serializer.Serialize(writer, aObject)
                    writer.Close()
                End Using
            End Using

        Catch ex As Exception
            ' Failures are only shown in a message box and not rethrown, so callers cannot tell
            ' that the write failed.
            If ex.InnerException IsNot Nothing Then
                MsgBox(ex.Message + vbCrLf + ex.InnerException.Message)
            Else
                MsgBox(ex.Message + vbCrLf)
            End If
        End Try

    End Sub
    Public Function DeSerializeStrUtf8(ByVal aStr As String, aType As Type) As Object
        Dim serializer As XmlSerializer
        serializer = New XmlSerializer(aType)

        Dim reader As New StringReader(aStr)
        DeSerializeStrUtf8 = serializer.Deserialize(reader)

    End Function
    Public Function DeSerializeObjectUtf8(ByVal filename As String, ByVal aType As Type) As Object
        Dim serializer As XmlSerializer
        serializer = New XmlSerializer(aType)

        ' Declare an object variable.

        Using filestream As System.IO.FileStream = New System.IO.FileStream(filename, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)

            ' StreamReader still detects a byte-order mark if present, so files written with or
            ' without one both read correctly.
            Using reader As New StreamReader(filestream, System.Text.Encoding.UTF8)


                DeSerializeObjectUtf8 = serializer.Deserialize(reader)

                reader.Close()
            End Using
            filestream.Close()
        End Using
    End Function
    Public Function DeSerializeObject(ByVal filename As String, ByVal aType As Type) As Object
        Dim serializer As XmlSerializer

        serializer = New XmlSerializer(aType)
        ' Declare an object variable.
        Using reader As New StreamReader(filename, System.Text.Encoding.GetEncoding(28591))

            DeSerializeObject = serializer.Deserialize(reader)
            reader.Close()
        End Using
    End Function

    Public Function DeSerializeWebAller(ByVal filename As String) As f_VIREMENT
        Dim serializer As XmlSerializer
        serializer = New XmlSerializer(GetType(f_VIREMENT))

        Dim monVirement As f_VIREMENT
        Using reader As New StreamReader(filename, System.Text.Encoding.GetEncoding(28591))
            monVirement = serializer.Deserialize(reader)

            reader.Close()
        End Using
        Return monVirement
    End Function

    Public Function GetConfig(ByVal aKeyName As String) As String

        ' Only the first value for the key is returned; a missing key makes GetValues return
        ' Nothing, so the call throws.
        Return Global.System.Configuration.ConfigurationSettings.AppSettings.GetValues(aKeyName).GetValue(0).ToString()
    End Function
End Module
