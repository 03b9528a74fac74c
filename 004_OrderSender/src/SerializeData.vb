Imports System.Xml.Serialization
Imports System.IO

''' <summary>
''' Saves whatever derived type calls it, since the serializer uses Me.GetType().
''' </summary>
Public Class SerializeData

    ' <SaveXmlFile>
    ' Function to save the class to a local file.
    ' </SaveXmlFile>
    ' <Input>
    ' filename: the file to save to.
    ' </Input>
    Public Function SaveXmlFile(ByVal filename As String)
        ' Use a temporary file to store the original. If an error occurs the original will remain.
        Dim TmpFilename As String = filename & ".tmp"
        Dim TmpFile As New System.IO.FileInfo(TmpFilename)

        If TmpFile.Exists Then
            ' Delete any existing temp file.
            TmpFile.Delete()
        End If

        Dim stream As New FileStream(TmpFilename, FileMode.Create)
        ' If this throws, the copy below never runs and the target keeps its old content.
        SaveXmlFile(stream)
        ' Close before copying so the data is flushed and the file unlocked.
        stream.Close()

        TmpFile.CopyTo(filename, True)
        TmpFile.Delete()
    End Function

    ' <SaveXmlFile>
    ' Function to save the class to a stream that must be opened first.
    ' </SaveXmlFile>
    ' <Input>
    ' stream: to save to.
    ' </Input>
    Public Function SaveXmlFile(ByVal stream As Stream)
        ' Create a format for the XmlSerializer.
        Dim Formatter As New XmlSerializer(Me.GetType())

        ' Serialize this order instance to the storage file.
        Formatter.Serialize(stream, Me)

    End Function

End Class
