<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm単位体積重量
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
        Me.GroupBox海水 = New System.Windows.Forms.GroupBox()
        Me.LabelW = New System.Windows.Forms.Label()
        Me.TxtW = New System.Windows.Forms.TextBox()
        Me.GroupBox土圧 = New System.Windows.Forms.GroupBox()
        Me.Label飽和 = New System.Windows.Forms.Label()
        Me.Label湿潤 = New System.Windows.Forms.Label()
        Me.Label水中 = New System.Windows.Forms.Label()
        Me.LabelDosou0 = New System.Windows.Forms.Label()
        Me.TxtDosouH0 = New System.Windows.Forms.TextBox()
        Me.TxtDosouS0 = New System.Windows.Forms.TextBox()
        Me.TxtDosouW0 = New System.Windows.Forms.TextBox()
        Me.LabelDosou1 = New System.Windows.Forms.Label()
        Me.TxtDosouH1 = New System.Windows.Forms.TextBox()
        Me.TxtDosouS1 = New System.Windows.Forms.TextBox()
        Me.TxtDosouW1 = New System.Windows.Forms.TextBox()
        Me.LabelDosou2 = New System.Windows.Forms.Label()
        Me.TxtDosouH2_0 = New System.Windows.Forms.TextBox()
        Me.TxtDosouS2_0 = New System.Windows.Forms.TextBox()
        Me.TxtDosouW2_0 = New System.Windows.Forms.TextBox()
        Me.LabelDosou3 = New System.Windows.Forms.Label()
        Me.TxtDosouH2_1 = New System.Windows.Forms.TextBox()
        Me.TxtDosouS2_1 = New System.Windows.Forms.TextBox()
        Me.TxtDosouW2_1 = New System.Windows.Forms.TextBox()
        Me.GroupBox支持力 = New System.Windows.Forms.GroupBox()
        Me.LabelSiji湿潤 = New System.Windows.Forms.Label()
        Me.LabelSiji水中 = New System.Windows.Forms.Label()
        Me.LabelSiji0 = New System.Windows.Forms.Label()
        Me.TxtSijiS0 = New System.Windows.Forms.TextBox()
        Me.TxtSijiW0 = New System.Windows.Forms.TextBox()
        Me.LabelSiji1 = New System.Windows.Forms.Label()
        Me.TxtSijiS1 = New System.Windows.Forms.TextBox()
        Me.TxtSijiW1 = New System.Windows.Forms.TextBox()
        Me.LabelSiji2 = New System.Windows.Forms.Label()
        Me.TxtSijiS2 = New System.Windows.Forms.TextBox()
        Me.TxtSijiW2 = New System.Windows.Forms.TextBox()
        Me.LabelSiji3 = New System.Windows.Forms.Label()
        Me.TxtSijiS3 = New System.Windows.Forms.TextBox()
        Me.TxtSijiW3 = New System.Windows.Forms.TextBox()
        Me.LabelSiji4 = New System.Windows.Forms.Label()
        Me.TxtSijiS4 = New System.Windows.Forms.TextBox()
        Me.TxtSijiW4 = New System.Windows.Forms.TextBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.GroupBox海水.SuspendLayout()
        Me.GroupBox土圧.SuspendLayout()
        Me.GroupBox支持力.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox海水
        '
        Me.GroupBox海水.Controls.Add(Me.LabelW)
        Me.GroupBox海水.Controls.Add(Me.TxtW)
        Me.GroupBox海水.TabStop = False
        Me.GroupBox海水.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox海水.Name = "GroupBox海水"
        Me.GroupBox海水.Size = New System.Drawing.Size(332, 50)
        Me.GroupBox海水.TabIndex = 0
        Me.GroupBox海水.Text = "海水"
        '
        'LabelW
        '
        Me.LabelW.AutoSize = True
        Me.LabelW.Location = New System.Drawing.Point(12, 23)
        Me.LabelW.Name = "LabelW"
        Me.LabelW.Size = New System.Drawing.Size(18, 12)
        Me.LabelW.TabIndex = 1
        Me.LabelW.Text = "γw"
        '
        'TxtW
        '
        Me.TxtW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtW.Location = New System.Drawing.Point(90, 20)
        Me.TxtW.Name = "TxtW"
        Me.TxtW.Size = New System.Drawing.Size(70, 19)
        Me.TxtW.TabIndex = 2
        '
        'GroupBox土圧
        '
        Me.GroupBox土圧.Controls.Add(Me.Label飽和)
        Me.GroupBox土圧.Controls.Add(Me.Label湿潤)
        Me.GroupBox土圧.Controls.Add(Me.Label水中)
        Me.GroupBox土圧.Controls.Add(Me.LabelDosou0)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouH0)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouS0)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouW0)
        Me.GroupBox土圧.Controls.Add(Me.LabelDosou1)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouH1)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouS1)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouW1)
        Me.GroupBox土圧.Controls.Add(Me.LabelDosou2)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouH2_0)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouS2_0)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouW2_0)
        Me.GroupBox土圧.Controls.Add(Me.LabelDosou3)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouH2_1)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouS2_1)
        Me.GroupBox土圧.Controls.Add(Me.TxtDosouW2_1)
        Me.GroupBox土圧.TabStop = False
        Me.GroupBox土圧.Location = New System.Drawing.Point(12, 64)
        Me.GroupBox土圧.Name = "GroupBox土圧"
        Me.GroupBox土圧.Size = New System.Drawing.Size(332, 144)
        Me.GroupBox土圧.TabIndex = 3
        Me.GroupBox土圧.Text = "土圧用"
        '
        'Label飽和
        '
        Me.Label飽和.AutoSize = True
        Me.Label飽和.Location = New System.Drawing.Point(112, 18)
        Me.Label飽和.Name = "Label飽和"
        Me.Label飽和.Size = New System.Drawing.Size(24, 12)
        Me.Label飽和.TabIndex = 4
        Me.Label飽和.Text = "飽和"
        '
        'Label湿潤
        '
        Me.Label湿潤.AutoSize = True
        Me.Label湿潤.Location = New System.Drawing.Point(192, 18)
        Me.Label湿潤.Name = "Label湿潤"
        Me.Label湿潤.Size = New System.Drawing.Size(24, 12)
        Me.Label湿潤.TabIndex = 5
        Me.Label湿潤.Text = "湿潤"
        '
        'Label水中
        '
        Me.Label水中.AutoSize = True
        Me.Label水中.Location = New System.Drawing.Point(272, 18)
        Me.Label水中.Name = "Label水中"
        Me.Label水中.Size = New System.Drawing.Size(24, 12)
        Me.Label水中.TabIndex = 6
        Me.Label水中.Text = "水中"
        '
        'LabelDosou0
        '
        Me.LabelDosou0.AutoSize = True
        Me.LabelDosou0.Location = New System.Drawing.Point(12, 41)
        Me.LabelDosou0.Name = "LabelDosou0"
        Me.LabelDosou0.Size = New System.Drawing.Size(54, 12)
        Me.LabelDosou0.TabIndex = 7
        Me.LabelDosou0.Text = "海側 上層"
        '
        'TxtDosouH0
        '
        Me.TxtDosouH0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouH0.Location = New System.Drawing.Point(90, 38)
        Me.TxtDosouH0.Name = "TxtDosouH0"
        Me.TxtDosouH0.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouH0.TabIndex = 8
        '
        'TxtDosouS0
        '
        Me.TxtDosouS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouS0.Location = New System.Drawing.Point(170, 38)
        Me.TxtDosouS0.Name = "TxtDosouS0"
        Me.TxtDosouS0.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouS0.TabIndex = 9
        '
        'TxtDosouW0
        '
        Me.TxtDosouW0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouW0.Location = New System.Drawing.Point(250, 38)
        Me.TxtDosouW0.Name = "TxtDosouW0"
        Me.TxtDosouW0.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouW0.TabIndex = 10
        '
        'LabelDosou1
        '
        Me.LabelDosou1.AutoSize = True
        Me.LabelDosou1.Location = New System.Drawing.Point(12, 66)
        Me.LabelDosou1.Name = "LabelDosou1"
        Me.LabelDosou1.Size = New System.Drawing.Size(54, 12)
        Me.LabelDosou1.TabIndex = 11
        Me.LabelDosou1.Text = "陸側 上層"
        '
        'TxtDosouH1
        '
        Me.TxtDosouH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouH1.Location = New System.Drawing.Point(90, 63)
        Me.TxtDosouH1.Name = "TxtDosouH1"
        Me.TxtDosouH1.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouH1.TabIndex = 12
        '
        'TxtDosouS1
        '
        Me.TxtDosouS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouS1.Location = New System.Drawing.Point(170, 63)
        Me.TxtDosouS1.Name = "TxtDosouS1"
        Me.TxtDosouS1.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouS1.TabIndex = 13
        '
        'TxtDosouW1
        '
        Me.TxtDosouW1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouW1.Location = New System.Drawing.Point(250, 63)
        Me.TxtDosouW1.Name = "TxtDosouW1"
        Me.TxtDosouW1.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouW1.TabIndex = 14
        '
        'LabelDosou2
        '
        Me.LabelDosou2.AutoSize = True
        Me.LabelDosou2.Location = New System.Drawing.Point(12, 91)
        Me.LabelDosou2.Name = "LabelDosou2"
        Me.LabelDosou2.Size = New System.Drawing.Size(54, 12)
        Me.LabelDosou2.TabIndex = 15
        Me.LabelDosou2.Text = "海側 下層"
        '
        'TxtDosouH2_0
        '
        Me.TxtDosouH2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouH2_0.Location = New System.Drawing.Point(90, 88)
        Me.TxtDosouH2_0.Name = "TxtDosouH2_0"
        Me.TxtDosouH2_0.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouH2_0.TabIndex = 16
        '
        'TxtDosouS2_0
        '
        Me.TxtDosouS2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouS2_0.Location = New System.Drawing.Point(170, 88)
        Me.TxtDosouS2_0.Name = "TxtDosouS2_0"
        Me.TxtDosouS2_0.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouS2_0.TabIndex = 17
        '
        'TxtDosouW2_0
        '
        Me.TxtDosouW2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouW2_0.Location = New System.Drawing.Point(250, 88)
        Me.TxtDosouW2_0.Name = "TxtDosouW2_0"
        Me.TxtDosouW2_0.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouW2_0.TabIndex = 18
        '
        'LabelDosou3
        '
        Me.LabelDosou3.AutoSize = True
        Me.LabelDosou3.Location = New System.Drawing.Point(12, 116)
        Me.LabelDosou3.Name = "LabelDosou3"
        Me.LabelDosou3.Size = New System.Drawing.Size(54, 12)
        Me.LabelDosou3.TabIndex = 19
        Me.LabelDosou3.Text = "陸側 下層"
        '
        'TxtDosouH2_1
        '
        Me.TxtDosouH2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouH2_1.Location = New System.Drawing.Point(90, 113)
        Me.TxtDosouH2_1.Name = "TxtDosouH2_1"
        Me.TxtDosouH2_1.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouH2_1.TabIndex = 20
        '
        'TxtDosouS2_1
        '
        Me.TxtDosouS2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouS2_1.Location = New System.Drawing.Point(170, 113)
        Me.TxtDosouS2_1.Name = "TxtDosouS2_1"
        Me.TxtDosouS2_1.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouS2_1.TabIndex = 21
        '
        'TxtDosouW2_1
        '
        Me.TxtDosouW2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDosouW2_1.Location = New System.Drawing.Point(250, 113)
        Me.TxtDosouW2_1.Name = "TxtDosouW2_1"
        Me.TxtDosouW2_1.Size = New System.Drawing.Size(70, 19)
        Me.TxtDosouW2_1.TabIndex = 22
        '
        'GroupBox支持力
        '
        Me.GroupBox支持力.Controls.Add(Me.LabelSiji湿潤)
        Me.GroupBox支持力.Controls.Add(Me.LabelSiji水中)
        Me.GroupBox支持力.Controls.Add(Me.LabelSiji0)
        Me.GroupBox支持力.Controls.Add(Me.TxtSijiS0)
        Me.GroupBox支持力.Controls.Add(Me.TxtSijiW0)
        Me.GroupBox支持力.Controls.Add(Me.LabelSiji1)
        Me.GroupBox支持力.Controls.Add(Me.TxtSijiS1)
        Me.GroupBox支持力.Controls.Add(Me.TxtSijiW1)
        Me.GroupBox支持力.Controls.Add(Me.LabelSiji2)
        Me.GroupBox支持力.Controls.Add(Me.TxtSijiS2)
        Me.GroupBox支持力.Controls.Add(Me.TxtSijiW2)
        Me.GroupBox支持力.Controls.Add(Me.LabelSiji3)
        Me.GroupBox支持力.Controls.Add(Me.TxtSijiS3)
        Me.GroupBox支持力.Controls.Add(Me.TxtSijiW3)
        Me.GroupBox支持力.Controls.Add(Me.LabelSiji4)
        Me.GroupBox支持力.Controls.Add(Me.TxtSijiS4)
        Me.GroupBox支持力.Controls.Add(Me.TxtSijiW4)
        Me.GroupBox支持力.TabStop = False
        Me.GroupBox支持力.Location = New System.Drawing.Point(12, 214)
        Me.GroupBox支持力.Name = "GroupBox支持力"
        Me.GroupBox支持力.Size = New System.Drawing.Size(332, 170)
        Me.GroupBox支持力.TabIndex = 23
        Me.GroupBox支持力.Text = "支持力用"
        '
        'LabelSiji湿潤
        '
        Me.LabelSiji湿潤.AutoSize = True
        Me.LabelSiji湿潤.Location = New System.Drawing.Point(112, 18)
        Me.LabelSiji湿潤.Name = "LabelSiji湿潤"
        Me.LabelSiji湿潤.Size = New System.Drawing.Size(24, 12)
        Me.LabelSiji湿潤.TabIndex = 24
        Me.LabelSiji湿潤.Text = "湿潤"
        '
        'LabelSiji水中
        '
        Me.LabelSiji水中.AutoSize = True
        Me.LabelSiji水中.Location = New System.Drawing.Point(192, 18)
        Me.LabelSiji水中.Name = "LabelSiji水中"
        Me.LabelSiji水中.Size = New System.Drawing.Size(24, 12)
        Me.LabelSiji水中.TabIndex = 25
        Me.LabelSiji水中.Text = "水中"
        '
        'LabelSiji0
        '
        Me.LabelSiji0.AutoSize = True
        Me.LabelSiji0.Location = New System.Drawing.Point(12, 41)
        Me.LabelSiji0.Name = "LabelSiji0"
        Me.LabelSiji0.Size = New System.Drawing.Size(18, 12)
        Me.LabelSiji0.TabIndex = 26
        Me.LabelSiji0.Text = "γ1"
        '
        'TxtSijiS0
        '
        Me.TxtSijiS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSijiS0.Location = New System.Drawing.Point(90, 38)
        Me.TxtSijiS0.Name = "TxtSijiS0"
        Me.TxtSijiS0.Size = New System.Drawing.Size(70, 19)
        Me.TxtSijiS0.TabIndex = 27
        '
        'TxtSijiW0
        '
        Me.TxtSijiW0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSijiW0.Location = New System.Drawing.Point(170, 38)
        Me.TxtSijiW0.Name = "TxtSijiW0"
        Me.TxtSijiW0.Size = New System.Drawing.Size(70, 19)
        Me.TxtSijiW0.TabIndex = 28
        '
        'LabelSiji1
        '
        Me.LabelSiji1.AutoSize = True
        Me.LabelSiji1.Location = New System.Drawing.Point(12, 66)
        Me.LabelSiji1.Name = "LabelSiji1"
        Me.LabelSiji1.Size = New System.Drawing.Size(48, 12)
        Me.LabelSiji1.TabIndex = 29
        Me.LabelSiji1.Text = "γ2 (内)"
        '
        'TxtSijiS1
        '
        Me.TxtSijiS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSijiS1.Location = New System.Drawing.Point(90, 63)
        Me.TxtSijiS1.Name = "TxtSijiS1"
        Me.TxtSijiS1.Size = New System.Drawing.Size(70, 19)
        Me.TxtSijiS1.TabIndex = 30
        '
        'TxtSijiW1
        '
        Me.TxtSijiW1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSijiW1.Location = New System.Drawing.Point(170, 63)
        Me.TxtSijiW1.Name = "TxtSijiW1"
        Me.TxtSijiW1.Size = New System.Drawing.Size(70, 19)
        Me.TxtSijiW1.TabIndex = 31
        '
        'LabelSiji2
        '
        Me.LabelSiji2.AutoSize = True
        Me.LabelSiji2.Location = New System.Drawing.Point(12, 91)
        Me.LabelSiji2.Name = "LabelSiji2"
        Me.LabelSiji2.Size = New System.Drawing.Size(48, 12)
        Me.LabelSiji2.TabIndex = 32
        Me.LabelSiji2.Text = "γ3 (内)"
        '
        'TxtSijiS2
        '
        Me.TxtSijiS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSijiS2.Location = New System.Drawing.Point(90, 88)
        Me.TxtSijiS2.Name = "TxtSijiS2"
        Me.TxtSijiS2.Size = New System.Drawing.Size(70, 19)
        Me.TxtSijiS2.TabIndex = 33
        '
        'TxtSijiW2
        '
        Me.TxtSijiW2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSijiW2.Location = New System.Drawing.Point(170, 88)
        Me.TxtSijiW2.Name = "TxtSijiW2"
        Me.TxtSijiW2.Size = New System.Drawing.Size(70, 19)
        Me.TxtSijiW2.TabIndex = 34
        '
        'LabelSiji3
        '
        Me.LabelSiji3.AutoSize = True
        Me.LabelSiji3.Location = New System.Drawing.Point(12, 116)
        Me.LabelSiji3.Name = "LabelSiji3"
        Me.LabelSiji3.Size = New System.Drawing.Size(48, 12)
        Me.LabelSiji3.TabIndex = 35
        Me.LabelSiji3.Text = "γ2 (外)"
        '
        'TxtSijiS3
        '
        Me.TxtSijiS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSijiS3.Location = New System.Drawing.Point(90, 113)
        Me.TxtSijiS3.Name = "TxtSijiS3"
        Me.TxtSijiS3.Size = New System.Drawing.Size(70, 19)
        Me.TxtSijiS3.TabIndex = 36
        '
        'TxtSijiW3
        '
        Me.TxtSijiW3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSijiW3.Location = New System.Drawing.Point(170, 113)
        Me.TxtSijiW3.Name = "TxtSijiW3"
        Me.TxtSijiW3.Size = New System.Drawing.Size(70, 19)
        Me.TxtSijiW3.TabIndex = 37
        '
        'LabelSiji4
        '
        Me.LabelSiji4.AutoSize = True
        Me.LabelSiji4.Location = New System.Drawing.Point(12, 141)
        Me.LabelSiji4.Name = "LabelSiji4"
        Me.LabelSiji4.Size = New System.Drawing.Size(48, 12)
        Me.LabelSiji4.TabIndex = 38
        Me.LabelSiji4.Text = "γ3 (外)"
        '
        'TxtSijiS4
        '
        Me.TxtSijiS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSijiS4.Location = New System.Drawing.Point(90, 138)
        Me.TxtSijiS4.Name = "TxtSijiS4"
        Me.TxtSijiS4.Size = New System.Drawing.Size(70, 19)
        Me.TxtSijiS4.TabIndex = 39
        '
        'TxtSijiW4
        '
        Me.TxtSijiW4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSijiW4.Location = New System.Drawing.Point(170, 138)
        Me.TxtSijiW4.Name = "TxtSijiW4"
        Me.TxtSijiW4.Size = New System.Drawing.Size(70, 19)
        Me.TxtSijiW4.TabIndex = 40
        '
        'ButtonOK
        '
        Me.ButtonOK.UseVisualStyleBackColor = True
        Me.ButtonOK.Location = New System.Drawing.Point(188, 398)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.ButtonOK.TabIndex = 41
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.UseVisualStyleBackColor = True
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(269, 398)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 24)
        Me.ButtonCancel.TabIndex = 42
        Me.ButtonCancel.Text = "キャンセル"
        '
        'frm単位体積重量
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(356, 434)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox支持力)
        Me.Controls.Add(Me.GroupBox土圧)
        Me.Controls.Add(Me.GroupBox海水)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm単位体積重量"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "単位体積重量(kN/m3)"
        Me.GroupBox支持力.ResumeLayout(False)
        Me.GroupBox支持力.PerformLayout()
        Me.GroupBox土圧.ResumeLayout(False)
        Me.GroupBox土圧.PerformLayout()
        Me.GroupBox海水.ResumeLayout(False)
        Me.GroupBox海水.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox海水 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelW As System.Windows.Forms.Label
    Friend WithEvents TxtW As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox土圧 As System.Windows.Forms.GroupBox
    Friend WithEvents Label飽和 As System.Windows.Forms.Label
    Friend WithEvents Label湿潤 As System.Windows.Forms.Label
    Friend WithEvents Label水中 As System.Windows.Forms.Label
    Friend WithEvents LabelDosou0 As System.Windows.Forms.Label
    Friend WithEvents TxtDosouH0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDosouS0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDosouW0 As System.Windows.Forms.TextBox
    Friend WithEvents LabelDosou1 As System.Windows.Forms.Label
    Friend WithEvents TxtDosouH1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDosouS1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDosouW1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelDosou2 As System.Windows.Forms.Label
    Friend WithEvents TxtDosouH2_0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDosouS2_0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDosouW2_0 As System.Windows.Forms.TextBox
    Friend WithEvents LabelDosou3 As System.Windows.Forms.Label
    Friend WithEvents TxtDosouH2_1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDosouS2_1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDosouW2_1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox支持力 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSiji湿潤 As System.Windows.Forms.Label
    Friend WithEvents LabelSiji水中 As System.Windows.Forms.Label
    Friend WithEvents LabelSiji0 As System.Windows.Forms.Label
    Friend WithEvents TxtSijiS0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSijiW0 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSiji1 As System.Windows.Forms.Label
    Friend WithEvents TxtSijiS1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSijiW1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSiji2 As System.Windows.Forms.Label
    Friend WithEvents TxtSijiS2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSijiW2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSiji3 As System.Windows.Forms.Label
    Friend WithEvents TxtSijiS3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSijiW3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSiji4 As System.Windows.Forms.Label
    Friend WithEvents TxtSijiS4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSijiW4 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
