<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.LabelProductName = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.LabelCopyright = New System.Windows.Forms.Label
        Me.HomePageLink = New System.Windows.Forms.LinkLabel
        Me.OkButton = New System.Windows.Forms.Button
        Me.LogoButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelProductName
        '
        Me.LabelProductName.AutoSize = True
        Me.LabelProductName.Location = New System.Drawing.Point(139, 16)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(39, 13)
        Me.LabelProductName.TabIndex = 1
        Me.LabelProductName.Text = "Label3"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Location = New System.Drawing.Point(139, 49)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(39, 13)
        Me.LabelVersion.TabIndex = 2
        Me.LabelVersion.Text = "Label3"
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.Location = New System.Drawing.Point(139, 82)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(39, 13)
        Me.LabelCopyright.TabIndex = 3
        Me.LabelCopyright.Text = "Label3"
        '
        'HomePageLink
        '
        Me.HomePageLink.AutoSize = True
        Me.HomePageLink.Location = New System.Drawing.Point(139, 106)
        Me.HomePageLink.Name = "hlHomePage"
        Me.HomePageLink.Size = New System.Drawing.Size(139, 13)
        Me.HomePageLink.TabIndex = 4
        Me.HomePageLink.TabStop = True
        Me.HomePageLink.Text = "QuickRDC Site (Please Support)"
        Me.HomePageLink.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(379, 114)
        Me.OkButton.Name = "btnOK"
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        Me.OkButton.TabIndex = 1
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'LogoButton
        '
        Me.LogoButton.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.LogoButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Blue
        Me.LogoButton.Image = CType(resources.GetObject("btnLogo.Image"), System.Drawing.Image)
        Me.LogoButton.Location = New System.Drawing.Point(12, 16)
        Me.LogoButton.Name = "btnLogo"
        Me.LogoButton.Size = New System.Drawing.Size(92, 79)
        Me.LogoButton.TabIndex = 12
        Me.LogoButton.UseVisualStyleBackColor = True
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 149)
        Me.Controls.Add(Me.LogoButton)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.HomePageLink)
        Me.Controls.Add(Me.LabelCopyright)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelProductName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents HomePageLink As System.Windows.Forms.LinkLabel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents LogoButton As System.Windows.Forms.Button
End Class
