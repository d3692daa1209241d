' Stand-in for the program's hidden strings: the real values are not here, so each is empty.
Friend NotInheritable Class oReference

    Public Const _0 As String = ""
    Public Const _7 As String = ""
    Public Const _9 As String = ""
    Public Const _11 As String = ""
    Public Const _12 As String = ""

End Class
