<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalL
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
        Me.LabelT = New System.Windows.Forms.Label()
        Me.TextT = New System.Windows.Forms.TextBox()
        Me.LabelH = New System.Windows.Forms.Label()
        Me.TextH = New System.Windows.Forms.TextBox()
        Me.LabelL0 = New System.Windows.Forms.Label()
        Me.LabelL = New System.Windows.Forms.Label()
        Me.ButtonCal = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelT)
        Me.Panel1.Controls.Add(Me.TextT)
        Me.Panel1.Controls.Add(Me.LabelH)
        Me.Panel1.Controls.Add(Me.TextH)
        Me.Panel1.Controls.Add(Me.LabelL0)
        Me.Panel1.Controls.Add(Me.LabelL)
        Me.Panel1.Controls.Add(Me.ButtonCal)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel1.Location = New System.Drawing.Point(-1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(294, 116)
        Me.Panel1.TabIndex = 0
        '
        'LabelT
        '
        Me.LabelT.AutoSize = True
        Me.LabelT.Location = New System.Drawing.Point(13, 17)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(60, 12)
        Me.LabelT.TabIndex = 1
        Me.LabelT.Text = "周期 T (s)"
        '
        'TextT
        '
        Me.TextT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextT.Location = New System.Drawing.Point(130, 14)
        Me.TextT.Name = "TextT"
        Me.TextT.Size = New System.Drawing.Size(100, 19)
        Me.TextT.TabIndex = 2
        '
        'LabelH
        '
        Me.LabelH.AutoSize = True
        Me.LabelH.Location = New System.Drawing.Point(13, 45)
        Me.LabelH.Name = "LabelH"
        Me.LabelH.Size = New System.Drawing.Size(60, 12)
        Me.LabelH.TabIndex = 3
        Me.LabelH.Text = "水深 h (m)"
        '
        'TextH
        '
        Me.TextH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextH.Location = New System.Drawing.Point(130, 42)
        Me.TextH.Name = "TextH"
        Me.TextH.Size = New System.Drawing.Size(100, 19)
        Me.TextH.TabIndex = 4
        '
        'LabelL0
        '
        Me.LabelL0.AutoSize = True
        Me.LabelL0.Location = New System.Drawing.Point(13, 78)
        Me.LabelL0.Name = "LabelL0"
        Me.LabelL0.Size = New System.Drawing.Size(60, 12)
        Me.LabelL0.TabIndex = 5
        Me.LabelL0.Text = "波長 L (m)"
        '
        'LabelL
        '
        Me.LabelL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelL.Location = New System.Drawing.Point(130, 74)
        Me.LabelL.Name = "LabelL"
        Me.LabelL.Size = New System.Drawing.Size(100, 19)
        Me.LabelL.TabIndex = 6
        Me.LabelL.Text = ""
        '
        'ButtonCal
        '
        Me.ButtonCal.UseVisualStyleBackColor = True
        Me.ButtonCal.Location = New System.Drawing.Point(238, 73)
        Me.ButtonCal.Name = "ButtonCal"
        Me.ButtonCal.Size = New System.Drawing.Size(44, 21)
        Me.ButtonCal.TabIndex = 7
        Me.ButtonCal.Text = "計算"
        '
        'ButtonOK
        '
        Me.ButtonOK.UseVisualStyleBackColor = True
        Me.ButtonOK.Location = New System.Drawing.Point(118, 128)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(77, 30)
        Me.ButtonOK.TabIndex = 8
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.UseVisualStyleBackColor = True
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(203, 128)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(77, 30)
        Me.ButtonCancel.TabIndex = 9
        Me.ButtonCancel.Text = "キャンセル"
        '
        'frmCalL
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(292, 166)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalL"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "波長計算"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents TextT As System.Windows.Forms.TextBox
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents TextH As System.Windows.Forms.TextBox
    Friend WithEvents LabelL0 As System.Windows.Forms.Label
    Friend WithEvents LabelL As System.Windows.Forms.Label
    Friend WithEvents ButtonCal As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
