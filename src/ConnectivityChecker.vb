Imports System.Runtime.InteropServices

Public NotInheritable Class ConnectivityChecker

    ''' <summary>
    ''' Declares the Win32 wininet function, which returns True when the system reports an internet
    ''' connection and writes connection-type bits into flags.
    ''' </summary>
    <DllImport("wininet.dll", EntryPoint:="InternetGetConnectedState")> _
    Private Shared Function InternetGetConnectedState(ByRef flags As Integer, ByVal reserved As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Passes on only the Boolean result; the flags written into the local are dropped, and zero is
    ''' passed for the reserved argument.
    ''' </summary>
    Public Shared Function checkConnection() As Boolean
        Dim flags As Integer
        Return InternetGetConnectedState(flags, 0)
    End Function

End Class
