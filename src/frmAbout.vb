#Region "Imports"


#End Region

Public NotInheritable Class frmAbout

#Region "Frm Closing Event"

    ''' <summary>
    ''' Re-enables frmMain on every close, including the window's close box, which neither button
    ''' handler covers.
    ''' </summary>
    Private Sub frmAbout_FormClosed(sender As Object, _
                                    e As System.Windows.Forms.FormClosedEventArgs) _
                                    Handles Me.FormClosed

        frmMain.Enabled = True

    End Sub

#End Region

#Region "Frm Load Event"

    ''' <summary>
    ''' Disabling frmMain here makes this form behave modally; each exit path below, and FormClosed,
    ''' turns it back on.
    ''' </summary>
    Private Sub frmAbout_Load(sender As Object, e As System.EventArgs) _
                              Handles MyBase.Load

        frmMain.Enabled = False 'Disable Main Form.

        Dim productName As String

#Region "Set Text If Title Empty"

        ' Falls back to the assembly name without any extension when no title is set, so the
        ' caption is still filled in.
        If My.Application.Info.Title = String.Empty Then
            productName = IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        Else
            productName = My.Application.Info.Title
        End If

#End Region

        'Build Form.
        Me.Text = String.Format(oReference._12, productName)
        Me.LabelProductName.Text = My.Application.Info.ProductName
        ' Joins the assembly version, oReference._9 and frmMain.registered into one string, which
        ' fills the oReference._11 format.
        Me.LabelVersion.Text = String.Format(oReference._11, My.Application.Info.Version.ToString & oReference._9 & frmMain.registered) 'Version
        Me.LabelCopyright.Text = My.Application.Info.Copyright

    End Sub

#End Region

#Region "Go To Site Click Event"

    Private Sub HomePageLink_LinkClicked(sender As System.Object, _
                                         e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                         Handles HomePageLink.LinkClicked

        ' Re-enabled before Process.Start, so frmMain stays usable even if starting the site
        ' throws and the close below never runs.
        frmMain.Enabled = True  'Enable Main Form.

        Process.Start(oReference._7) 'Go To Site

        Me.Close() 'Close Form.

    End Sub

#End Region

#Region "OkButton"

    Private Sub OkButton_Click(sender As Object, e As System.EventArgs) _
                               Handles OkButton.Click

        frmMain.Enabled = True  'Enable Main Form.

        Me.Close() 'Close Form.

    End Sub

#End Region

#Region "LogoButton Click Event"

    Private Sub LogoButton_Click(sender As Object, e As System.EventArgs) _
                                 Handles LogoButton.Click

        ' Unlike the link, opening the site from the logo leaves this form open and frmMain still
        ' disabled.
        Process.Start(oReference._7) 'Go To Site

    End Sub

#End Region

End Class
