<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption共通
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOption共通))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioWXYSw1 = New System.Windows.Forms.RadioButton
        Me.RadioWXYSw0 = New System.Windows.Forms.RadioButton
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioWXYSw1)
        Me.GroupBox1.Controls.Add(Me.RadioWXYSw0)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 79)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "重心／浮力の帳票のX,Y"
        '
        'RadioWXYSw1
        '
        Me.RadioWXYSw1.AutoSize = True
        Me.RadioWXYSw1.Location = New System.Drawing.Point(17, 52)
        Me.RadioWXYSw1.Name = "RadioWXYSw1"
        Me.RadioWXYSw1.Size = New System.Drawing.Size(135, 16)
        Me.RadioWXYSw1.TabIndex = 1
        Me.RadioWXYSw1.TabStop = True
        Me.RadioWXYSw1.Text = "検討点からの作用位置"
        Me.RadioWXYSw1.UseVisualStyleBackColor = True
        '
        'RadioWXYSw0
        '
        Me.RadioWXYSw0.AutoSize = True
        Me.RadioWXYSw0.Location = New System.Drawing.Point(17, 30)
        Me.RadioWXYSw0.Name = "RadioWXYSw0"
        Me.RadioWXYSw0.Size = New System.Drawing.Size(103, 16)
        Me.RadioWXYSw0.TabIndex = 0
        Me.RadioWXYSw0.TabStop = True
        Me.RadioWXYSw0.Text = "重心座標(従来)"
        Me.RadioWXYSw0.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.CausesValidation = False
        Me.ButtonCancel.Location = New System.Drawing.Point(194, 111)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(78, 24)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(110, 111)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(78, 24)
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'frmOption共通
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 148)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOption共通"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "共通オプション"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioWXYSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioWXYSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
