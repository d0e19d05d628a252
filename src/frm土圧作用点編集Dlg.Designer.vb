<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm土圧作用点編集Dlg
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelX = New System.Windows.Forms.Label()
        Me.TextX = New System.Windows.Forms.TextBox()
        Me.LabelY = New System.Windows.Forms.Label()
        Me.TextY = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelX)
        Me.Panel1.Controls.Add(Me.TextX)
        Me.Panel1.Controls.Add(Me.LabelY)
        Me.Panel1.Controls.Add(Me.TextY)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel1.Location = New System.Drawing.Point(-1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(234, 74)
        Me.Panel1.TabIndex = 0
        '
        'LabelX
        '
        Me.LabelX.AutoSize = True
        Me.LabelX.Location = New System.Drawing.Point(13, 17)
        Me.LabelX.Name = "LabelX"
        Me.LabelX.Size = New System.Drawing.Size(30, 12)
        Me.LabelX.TabIndex = 1
        Me.LabelX.Text = "X (m)"
        '
        'TextX
        '
        Me.TextX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextX.Location = New System.Drawing.Point(112, 14)
        Me.TextX.Name = "TextX"
        Me.TextX.Size = New System.Drawing.Size(100, 19)
        Me.TextX.TabIndex = 2
        '
        'LabelY
        '
        Me.LabelY.AutoSize = True
        Me.LabelY.Location = New System.Drawing.Point(13, 45)
        Me.LabelY.Name = "LabelY"
        Me.LabelY.Size = New System.Drawing.Size(66, 12)
        Me.LabelY.TabIndex = 3
        Me.LabelY.Text = "Y(標高) (m)"
        '
        'TextY
        '
        Me.TextY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextY.Location = New System.Drawing.Point(112, 42)
        Me.TextY.Name = "TextY"
        Me.TextY.Size = New System.Drawing.Size(100, 19)
        Me.TextY.TabIndex = 4
        '
        'ButtonOK
        '
        Me.ButtonOK.UseVisualStyleBackColor = True
        Me.ButtonOK.Location = New System.Drawing.Point(58, 88)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(77, 30)
        Me.ButtonOK.TabIndex = 5
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.UseVisualStyleBackColor = True
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(143, 88)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(77, 30)
        Me.ButtonCancel.TabIndex = 6
        Me.ButtonCancel.Text = "キャンセル"
        '
        'frm土圧作用点編集Dlg
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(232, 130)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm土圧作用点編集Dlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "土圧作用点編集"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelX As System.Windows.Forms.Label
    Friend WithEvents TextX As System.Windows.Forms.TextBox
    Friend WithEvents LabelY As System.Windows.Forms.Label
    Friend WithEvents TextY As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
