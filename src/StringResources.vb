' Stand-in for the program's hidden string table: the real strings are not here, so every id
' gives Nothing.
Public NotInheritable Class StringResources

    Private Sub New()
    End Sub

    Public Shared Function GetString(ByVal id As Integer) As String
        Return Nothing
    End Function

End Class
