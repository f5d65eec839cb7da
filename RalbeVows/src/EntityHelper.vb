Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' Deep copies of the service's data objects, taken before a step edits the live object so the
''' two can be compared afterwards. The copy is an XML round trip, so nested lists are copied too.
''' </summary>
Public NotInheritable Class EntityHelper
    Public Shared Function Clone(Of T)(ByVal source As T) As T
        Dim serializer As New XmlSerializer(GetType(T))
        Using buffer As New MemoryStream()
            serializer.Serialize(buffer, source)
            buffer.Position = 0
            Return CType(serializer.Deserialize(buffer), T)
        End Using
    End Function
End Class
