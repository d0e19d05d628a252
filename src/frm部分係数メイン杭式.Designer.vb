<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm部分係数メイン杭式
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
        Me.AeC_GRID部分係数杭式 = New WindowsApplication1.AEC_GRID()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        CType(Me.AeC_GRID部分係数杭式, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AeC_GRID部分係数杭式
        '
        Me.AeC_GRID部分係数杭式.AllowUserToAddRows = False
        Me.AeC_GRID部分係数杭式.AllowUserToDeleteRows = False
        Me.AeC_GRID部分係数杭式.AllowUserToResizeColumns = False
        Me.AeC_GRID部分係数杭式.AllowUserToResizeRows = False
        Me.AeC_GRID部分係数杭式.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.AeC_GRID部分係数杭式.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.AeC_GRID部分係数杭式.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID部分係数杭式.RowTemplate.Height = 18
        Me.AeC_GRID部分係数杭式.Location = New System.Drawing.Point(12, 12)
        Me.AeC_GRID部分係数杭式.Name = "AeC_GRID部分係数杭式"
        Me.AeC_GRID部分係数杭式.Size = New System.Drawing.Size(453, 240)
        Me.AeC_GRID部分係数杭式.TabIndex = 0
        '
        'Button22
        '
        Me.Button22.UseVisualStyleBackColor = True
        Me.Button22.Location = New System.Drawing.Point(12, 264)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(85, 24)
        Me.Button22.TabIndex = 1
        Me.Button22.Text = "インポート"
        '
        'Button23
        '
        Me.Button23.UseVisualStyleBackColor = True
        Me.Button23.Location = New System.Drawing.Point(103, 264)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(85, 24)
        Me.Button23.TabIndex = 2
        Me.Button23.Text = "エクスポート"
        '
        'ButtonOK
        '
        Me.ButtonOK.UseVisualStyleBackColor = True
        Me.ButtonOK.Location = New System.Drawing.Point(309, 264)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.UseVisualStyleBackColor = True
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(390, 264)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 24)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "キャンセル"
        '
        'frm部分係数メイン杭式
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(477, 300)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.AeC_GRID部分係数杭式)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm部分係数メイン杭式"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "部分係数詳細－杭式"
        CType(Me.AeC_GRID部分係数杭式, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AeC_GRID部分係数杭式 As WindowsApplication1.AEC_GRID
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
