<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button
        Me.BtnSrial = New System.Windows.Forms.Button
        Me.LblProduct = New System.Windows.Forms.Label
        Me.LblVersion = New System.Windows.Forms.Label
        Me.LblCopyright = New System.Windows.Forms.Label
        Me.GrpLicense = New System.Windows.Forms.GroupBox
        Me.LblUser = New System.Windows.Forms.Label
        Me.LblMode = New System.Windows.Forms.Label
        Me.LblSrial = New System.Windows.Forms.Label
        Me.GrpLicense.SuspendLayout()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(281, 199)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'BtnSrial
        '
        Me.BtnSrial.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnSrial.Location = New System.Drawing.Point(12, 199)
        Me.BtnSrial.Name = "BtnSrial"
        Me.BtnSrial.Size = New System.Drawing.Size(110, 21)
        Me.BtnSrial.TabIndex = 1
        Me.BtnSrial.Text = "ライセンス認証..."
        '
        'LblProduct
        '
        Me.LblProduct.AutoSize = True
        Me.LblProduct.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblProduct.Location = New System.Drawing.Point(14, 16)
        Me.LblProduct.Name = "LblProduct"
        Me.LblProduct.Size = New System.Drawing.Size(88, 16)
        Me.LblProduct.TabIndex = 2
        Me.LblProduct.Text = "LblProduct"
        '
        'LblVersion
        '
        Me.LblVersion.AutoSize = True
        Me.LblVersion.Location = New System.Drawing.Point(16, 44)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(59, 12)
        Me.LblVersion.TabIndex = 3
        Me.LblVersion.Text = "LblVersion"
        '
        'LblCopyright
        '
        Me.LblCopyright.AutoSize = True
        Me.LblCopyright.Location = New System.Drawing.Point(16, 64)
        Me.LblCopyright.Name = "LblCopyright"
        Me.LblCopyright.Size = New System.Drawing.Size(69, 12)
        Me.LblCopyright.TabIndex = 4
        Me.LblCopyright.Text = "LblCopyright"
        '
        'GrpLicense
        '
        Me.GrpLicense.Controls.Add(Me.LblUser)
        Me.GrpLicense.Controls.Add(Me.LblMode)
        Me.GrpLicense.Controls.Add(Me.LblSrial)
        Me.GrpLicense.Location = New System.Drawing.Point(12, 88)
        Me.GrpLicense.Name = "GrpLicense"
        Me.GrpLicense.Size = New System.Drawing.Size(336, 96)
        Me.GrpLicense.TabIndex = 5
        Me.GrpLicense.TabStop = False
        Me.GrpLicense.Text = "ライセンス"
        '
        'LblUser
        '
        Me.LblUser.AutoSize = True
        Me.LblUser.Location = New System.Drawing.Point(12, 68)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(45, 12)
        Me.LblUser.TabIndex = 2
        Me.LblUser.Text = "LblUser"
        '
        'LblMode
        '
        Me.LblMode.AutoSize = True
        Me.LblMode.Location = New System.Drawing.Point(12, 44)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(47, 12)
        Me.LblMode.TabIndex = 1
        Me.LblMode.Text = "LblMode"
        '
        'LblSrial
        '
        Me.LblSrial.AutoSize = True
        Me.LblSrial.Location = New System.Drawing.Point(12, 20)
        Me.LblSrial.Name = "LblSrial"
        Me.LblSrial.Size = New System.Drawing.Size(45, 12)
        Me.LblSrial.TabIndex = 0
        Me.LblSrial.Text = "LblSrial"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(360, 232)
        Me.Controls.Add(Me.GrpLicense)
        Me.Controls.Add(Me.LblCopyright)
        Me.Controls.Add(Me.LblVersion)
        Me.Controls.Add(Me.LblProduct)
        Me.Controls.Add(Me.BtnSrial)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        Me.GrpLicense.ResumeLayout(False)
        Me.GrpLicense.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents BtnSrial As System.Windows.Forms.Button
    Friend WithEvents LblProduct As System.Windows.Forms.Label
    Friend WithEvents LblVersion As System.Windows.Forms.Label
    Friend WithEvents LblCopyright As System.Windows.Forms.Label
    Friend WithEvents GrpLicense As System.Windows.Forms.GroupBox
    Friend WithEvents LblUser As System.Windows.Forms.Label
    Friend WithEvents LblMode As System.Windows.Forms.Label
    Friend WithEvents LblSrial As System.Windows.Forms.Label

End Class
