Imports System.Runtime.InteropServices

Public NotInheritable Class ConnectivityChecker

    <DllImport("wininet.dll", EntryPoint:="InternetGetConnectedState")> _
    Private Shared Function InternetGetConnectedState(ByRef flags As Integer, ByVal reserved As Integer) As Boolean
    End Function

End Class
