Public NotInheritable Class StaticOnlyClass

    Private Sub New()
    End Sub

End Class
