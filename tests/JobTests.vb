Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports QuickRDC.My
Imports Xunit

Public Class JobTests

    <Fact>
    Public Sub EndedTrialIsRefusedAndShownExpired()
        Dim keyFile As String = Path.GetTempFileName()
        ' The key file's fields are a prefix and two past dates, so CheckKeyFile is expected to
        ' treat the trial as over.
        File.WriteAllText(keyFile, "QRDC|01/01/2020|01/15/2020")
        Dim register As New QuickRDC.frmRegister()
        register.keyFile = keyFile

        register.CheckKeyFile()
        Assert.Equal("UNREGISTERED", register.registered)

        ' The label is only checked after Show, so the test relies on it being set when the form
        ' loads rather than by CheckKeyFile.
        register.Show()
        Assert.Equal("30 day trial expired", register.lblRegStatus.Text)
        Assert.Equal(Color.Red, register.lblRegStatus.ForeColor)
        register.Dispose()
        File.Delete(keyFile)
    End Sub

    <Fact>
    Public Sub AboutFromMainMenuDisablesMainUntilOk()
        ' This uses the My.Forms default instances, so the About form read below is the one that
        ' the menu click opened.
        Dim main As QuickRDC.frmMain = MyProject.Forms.frmMain
        main.mnuAbout.PerformClick()
        Dim about As QuickRDC.frmAbout = MyProject.Forms.frmAbout

        Assert.True(about.Visible)
        ' mnuAbout_Click calls the non-modal Show, so the main window being disabled must come
        ' from frmAbout itself.
        Assert.False(main.Enabled)
        Dim product = GetType(QuickRDC.frmAbout).Assembly.GetCustomAttribute(Of AssemblyProductAttribute)()
        Assert.Equal(product.Product, about.LabelProductName.Text)

        about.OkButton.PerformClick()
        Assert.True(about.IsDisposed)
        Assert.True(main.Enabled)
    End Sub

End Class
