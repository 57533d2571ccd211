' Persists a ValueCollection as XML in a file and reads it back. Both methods build an
' XmlSerializer for that same type, so whatever SaveToFile writes, OpenFile can restore.
Imports System.IO
Imports System.Xml.Serialization

Friend MustInherit Class Utillity

    Friend Shared Sub SaveToFile(ByVal Values As ValueCollection, ByVal FileName As String)
        Dim xs As XmlSerializer
        Dim objTextWriter As StreamWriter

        xs = New XmlSerializer(GetType(ValueCollection))

        ' StreamWriter creates the file or overwrites an existing one.
        objTextWriter = New StreamWriter(FileName)

        xs.Serialize(objTextWriter, Values)

        objTextWriter.Close()

    End Sub

    Friend Shared Function OpenFile(ByVal FileName As String) As ValueCollection

        Dim xs As XmlSerializer
        Dim objTextReader As TextReader
       
        xs = New XmlSerializer(GetType(ValueCollection))

        ' If the file cannot be opened, this throws before the Try, so there is no reader to
        ' close.
        objTextReader = New StreamReader(FileName)

        Try
            Return CType(xs.Deserialize(objTextReader), ValueCollection)
        Finally
            ' Closed also when Deserialize throws, so the file is not left locked.
            objTextReader.Close()
        End Try

    End Function

End Class
