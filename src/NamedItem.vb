''' <summary>
''' Pairs a display label with a separate value, fixed when constructed, so anything that shows the
''' object through ToString shows only the label while Value stays hidden.
''' </summary>
Friend NotInheritable Class NamedItem

    Public ReadOnly Label As String
    Public ReadOnly Value As String

    Public Sub New(itemLabel As String, itemValue As String)
        Label = itemLabel
        Value = itemValue
    End Sub

    Public Overrides Function ToString() As String
        Return Label
    End Function

End Class
