''' <summary>
''' Pairs a code with a description and shows only the description wherever ToString is used.
''' </summary>
Public NotInheritable Class LabelItem
    Public Code As String
    Public Description As String

    Public Overrides Function ToString() As String
        Return Description
    End Function
End Class
