' Saves a string array to an XML file through XmlSerializer and loads a typed array back; Save
' replaces any existing file.
Imports System.IO
Imports System.Xml.Serialization

Public Class OneDArrayString_ReadWrite_Xml

    Public Shared Sub Save(ByVal path As String, ByVal ParamArray StringArrayData As String())
        Dim serializer As New XmlSerializer(StringArrayData.GetType)
        Using stream As New FileStream(path, FileMode.Create)
            serializer.Serialize(stream, StringArrayData)
        End Using
    End Sub

    Public Shared Function Load(Of T)(ByVal path As String) As T()
        ' Use T = String to read what Save writes, since the expected root element depends on T;
        ' FileMode.Open below throws if the file is missing.
        Dim serializer As New XmlSerializer(GetType(T()))
        Using stream As New FileStream(path, FileMode.Open)
            Return CType(serializer.Deserialize(stream), T())
        End Using
    End Function
End Class
