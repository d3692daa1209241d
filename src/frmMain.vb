''' <summary>
''' Main window that gates startup on registration: on load it has the registration form check its
''' key file and copies that form's status into registered. If the status begins with
''' "UNREGISTERED", it shows the registration dialog modally and then ends the application. The menu
''' items reopen registration, compare a web service's version string with the running assembly's
''' version, and open the About form.
''' </summary>
Public Class frmMain
    Public registered As String

#Region "Form Events"
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmRegister.CheckKeyFile()
        registered = frmRegister.registered

        If (registered.StartsWith("UNREGISTERED")) Then
            frmRegister.ShowDialog()
            End
        End If
    End Sub
#End Region

#Region "Menu Events"
    Private Sub mnuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister.Click
        frmRegister.ShowDialog()
    End Sub

    Private Sub mnuUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdates.Click
        Try
            Dim ws As New quickrdcUpdates.Service1()

            ' A plain string inequality, so any difference from the server's string reports a new
            ' version, even if the server's version is older.
            If (ws.CheckUpdates() <> My.Application.Info.Version.ToString()) Then
                MsgBox("A new version of QuickRDC is available.", MsgBoxStyle.Information)
            Else
                MsgBox("QuickRDC is up to date.", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        frmAbout.Show()
    End Sub
#End Region

End Class
