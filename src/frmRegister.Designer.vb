<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegister))
        Me.grpRegStatus = New System.Windows.Forms.GroupBox()
        Me.lblRegStatus = New System.Windows.Forms.Label()
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.grpRegister = New System.Windows.Forms.GroupBox()
        Me.llQuickRDC = New System.Windows.Forms.LinkLabel()
        Me.lblInfo2 = New System.Windows.Forms.Label()
        Me.lblKey = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grpRegStatus.SuspendLayout()
        Me.grpRegister.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpRegStatus
        '
        Me.grpRegStatus.Controls.Add(Me.lblRegStatus)
        Me.grpRegStatus.Location = New System.Drawing.Point(12, 12)
        Me.grpRegStatus.Name = "grpRegStatus"
        Me.grpRegStatus.Size = New System.Drawing.Size(587, 69)
        Me.grpRegStatus.TabIndex = 0
        Me.grpRegStatus.TabStop = False
        Me.grpRegStatus.Text = "Registration Status"
        '
        'lblRegStatus
        '
        Me.lblRegStatus.AutoSize = True
        Me.lblRegStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegStatus.Location = New System.Drawing.Point(6, 26)
        Me.lblRegStatus.Name = "lblRegStatus"
        Me.lblRegStatus.Size = New System.Drawing.Size(103, 25)
        Me.lblRegStatus.TabIndex = 0
        Me.lblRegStatus.Text = "Unknown"
        '
        'txtKey
        '
        Me.txtKey.Location = New System.Drawing.Point(6, 110)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(369, 20)
        Me.txtKey.TabIndex = 1
        '
        'grpRegister
        '
        Me.grpRegister.Controls.Add(Me.llQuickRDC)
        Me.grpRegister.Controls.Add(Me.lblInfo2)
        Me.grpRegister.Controls.Add(Me.lblKey)
        Me.grpRegister.Controls.Add(Me.lblInfo)
        Me.grpRegister.Controls.Add(Me.btnRegister)
        Me.grpRegister.Controls.Add(Me.txtKey)
        Me.grpRegister.Location = New System.Drawing.Point(12, 101)
        Me.grpRegister.Name = "grpRegister"
        Me.grpRegister.Size = New System.Drawing.Size(587, 136)
        Me.grpRegister.TabIndex = 1
        Me.grpRegister.TabStop = False
        Me.grpRegister.Text = "Registration"
        '
        'llQuickRDC
        '
        Me.llQuickRDC.AutoSize = True
        Me.llQuickRDC.Location = New System.Drawing.Point(8, 25)
        Me.llQuickRDC.Name = "llQuickRDC"
        Me.llQuickRDC.Size = New System.Drawing.Size(351, 13)
        Me.llQuickRDC.TabIndex = 7
        Me.llQuickRDC.TabStop = True
        Me.llQuickRDC.Text = "Buy a QuickRDC product key on: http://www.vendor-site.example/prices/"
        '
        'lblInfo2
        '
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo2.ForeColor = System.Drawing.Color.Red
        Me.lblInfo2.Location = New System.Drawing.Point(8, 72)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(500, 13)
        Me.lblInfo2.TabIndex = 5
        Me.lblInfo2.Text = "If you have a product key send it now, if not QuickRDC will resume working on the" & _
            " computer designated on your product key."
        '
        'lblKey
        '
        Me.lblKey.AutoSize = True
        Me.lblKey.Location = New System.Drawing.Point(6, 91)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = New System.Drawing.Size(28, 13)
        Me.lblKey.TabIndex = 4
        Me.lblKey.Text = "Key:"
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(8, 59)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(346, 13)
        Me.lblInfo.TabIndex = 3
        Me.lblInfo.Text = "Your Quickrdc 30 day trial has ended, please register your copy to keep it workin" & _
            "g:"
        '
        'btnRegister
        '
        Me.btnRegister.Location = New System.Drawing.Point(381, 107)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(75, 23)
        Me.btnRegister.TabIndex = 2
        Me.btnRegister.Text = "Register"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(428, 261)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(524, 261)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 296)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpRegister)
        Me.Controls.Add(Me.grpRegStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegister"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "QuickRDC Registration"
        Me.grpRegStatus.ResumeLayout(False)
        Me.grpRegStatus.PerformLayout()
        Me.grpRegister.ResumeLayout(False)
        Me.grpRegister.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpRegStatus As System.Windows.Forms.GroupBox
    Friend WithEvents lblRegStatus As System.Windows.Forms.Label
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents grpRegister As System.Windows.Forms.GroupBox
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents llQuickRDC As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
