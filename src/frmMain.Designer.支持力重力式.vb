Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'Pnl_DmyL0806
        '
        Me.Pnl_DmyL0806.Location = New System.Drawing.Point(5, 218)
        Me.Pnl_DmyL0806.Name = "Pnl_DmyL0806"
        Me.Pnl_DmyL0806.Size = New System.Drawing.Size(20, 20)
        Me.Pnl_DmyL0806.TabIndex = 203
        '
        'Lbl_DmyL0806
        '
        Me.Lbl_DmyL0806.AutoSize = True
        Me.Lbl_DmyL0806.Location = New System.Drawing.Point(8, 3)
        Me.Lbl_DmyL0806.Name = "Lbl_DmyL0806"
        Me.Lbl_DmyL0806.Size = New System.Drawing.Size(11, 12)
        Me.Lbl_DmyL0806.TabIndex = 26
        Me.Lbl_DmyL0806.Text = "7"
        '
        'Pnl_DmyL0805
        '
        Me.Pnl_DmyL0805.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_DmyL0805.Controls.Add(Me.Lbl_DmyL0805)
        Me.Pnl_DmyL0805.Location = New System.Drawing.Point(5, 199)
        Me.Pnl_DmyL0805.Name = "Pnl_DmyL0805"
        Me.Pnl_DmyL0805.Size = New System.Drawing.Size(20, 20)
        Me.Pnl_DmyL0805.TabIndex = 198
        '
        'Lbl_DmyL0805
        '
        Me.Lbl_DmyL0805.AutoSize = True
        Me.Lbl_DmyL0805.Location = New System.Drawing.Point(8, 3)
        Me.Lbl_DmyL0805.Name = "Lbl_DmyL0805"
        Me.Lbl_DmyL0805.Size = New System.Drawing.Size(11, 12)
        Me.Lbl_DmyL0805.TabIndex = 25
        Me.Lbl_DmyL0805.Text = "6"
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label45)
        Me.Panel40.Location = New System.Drawing.Point(5, 43)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(20, 62)
        Me.Panel40.TabIndex = 254
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(0, 13)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(19, 12)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "No"
        '
        'Pnl_Dmy0809
        '
        Me.Pnl_Dmy0809.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0809.Controls.Add(Me.Label74)
        Me.Pnl_Dmy0809.Controls.Add(Me.Lbl_Dmy0809)
        Me.Pnl_Dmy0809.Location = New System.Drawing.Point(465, 43)
        Me.Pnl_Dmy0809.Name = "Pnl_Dmy0809"
        Me.Pnl_Dmy0809.Size = New System.Drawing.Size(26, 62)
        Me.Pnl_Dmy0809.TabIndex = 184
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 46)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(13, 12)
        Me.Label74.TabIndex = 183
        Me.Label74.Text = "H"
        '
        'Lbl_Dmy0809
        '
        Me.Lbl_Dmy0809.Location = New System.Drawing.Point(3, 4)
        Me.Lbl_Dmy0809.Name = "Lbl_Dmy0809"
        Me.Lbl_Dmy0809.Size = New System.Drawing.Size(17, 30)
        Me.Lbl_Dmy0809.TabIndex = 11
        Me.Lbl_Dmy0809.Text = "波力"
        '
        'Pnl_Dmy0810
        '
        Me.Pnl_Dmy0810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0810.Controls.Add(Me.Lbl_Dmy0810)
        Me.Pnl_Dmy0810.Location = New System.Drawing.Point(365, 43)
        Me.Pnl_Dmy0810.Name = "Pnl_Dmy0810"
        Me.Pnl_Dmy0810.Size = New System.Drawing.Size(101, 20)
        Me.Pnl_Dmy0810.TabIndex = 190
        '
        'Lbl_Dmy0810
        '
        Me.Lbl_Dmy0810.AutoSize = True
        Me.Lbl_Dmy0810.Location = New System.Drawing.Point(35, 3)
        Me.Lbl_Dmy0810.Name = "Lbl_Dmy0810"
        Me.Lbl_Dmy0810.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Dmy0810.TabIndex = 12
        Me.Lbl_Dmy0810.Text = "土圧"
        '
        'Pnl_DmyL0804
        '
        Me.Pnl_DmyL0804.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_DmyL0804.Controls.Add(Me.Lbl_DmyL0804)
        Me.Pnl_DmyL0804.Location = New System.Drawing.Point(5, 180)
        Me.Pnl_DmyL0804.Name = "Pnl_DmyL0804"
        Me.Pnl_DmyL0804.Size = New System.Drawing.Size(20, 20)
        Me.Pnl_DmyL0804.TabIndex = 202
        '
        'Lbl_DmyL0804
        '
        Me.Lbl_DmyL0804.AutoSize = True
        Me.Lbl_DmyL0804.Location = New System.Drawing.Point(8, 3)
        Me.Lbl_DmyL0804.Name = "Lbl_DmyL0804"
        Me.Lbl_DmyL0804.Size = New System.Drawing.Size(11, 12)
        Me.Lbl_DmyL0804.TabIndex = 24
        Me.Lbl_DmyL0804.Text = "5"
        '
        'Pnl_DmyL0801
        '
        Me.Pnl_DmyL0801.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_DmyL0801.Controls.Add(Me.Lbl_DmyL0801)
        Me.Pnl_DmyL0801.Location = New System.Drawing.Point(5, 123)
        Me.Pnl_DmyL0801.Name = "Pnl_DmyL0801"
        Me.Pnl_DmyL0801.Size = New System.Drawing.Size(20, 20)
        Me.Pnl_DmyL0801.TabIndex = 199
        '
        'Lbl_DmyL0801
        '
        Me.Lbl_DmyL0801.AutoSize = True
        Me.Lbl_DmyL0801.Location = New System.Drawing.Point(8, 3)
        Me.Lbl_DmyL0801.Name = "Lbl_DmyL0801"
        Me.Lbl_DmyL0801.Size = New System.Drawing.Size(11, 12)
        Me.Lbl_DmyL0801.TabIndex = 21
        Me.Lbl_DmyL0801.Text = "2"
        '
        'Pnl_Dmy0812
        '
        Me.Pnl_Dmy0812.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0812.Controls.Add(Me.Lbl_Dmy0812)
        Me.Pnl_Dmy0812.Location = New System.Drawing.Point(415, 62)
        Me.Pnl_Dmy0812.Name = "Pnl_Dmy0812"
        Me.Pnl_Dmy0812.Size = New System.Drawing.Size(26, 43)
        Me.Pnl_Dmy0812.TabIndex = 189
        '
        'Lbl_Dmy0812
        '
        Me.Lbl_Dmy0812.Location = New System.Drawing.Point(2, 2)
        Me.Lbl_Dmy0812.Name = "Lbl_Dmy0812"
        Me.Lbl_Dmy0812.Size = New System.Drawing.Size(19, 39)
        Me.Lbl_Dmy0812.TabIndex = 14
        Me.Lbl_Dmy0812.Text = "受働Pp"
        '
        'Pnl_Dmy0813
        '
        Me.Pnl_Dmy0813.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0813.Controls.Add(Me.Label75)
        Me.Pnl_Dmy0813.Controls.Add(Me.Lbl_Dmy0813)
        Me.Pnl_Dmy0813.Location = New System.Drawing.Point(515, 43)
        Me.Pnl_Dmy0813.Name = "Pnl_Dmy0813"
        Me.Pnl_Dmy0813.Size = New System.Drawing.Size(26, 62)
        Me.Pnl_Dmy0813.TabIndex = 204
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(3, 44)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(20, 12)
        Me.Label75.TabIndex = 184
        Me.Label75.Text = "Pw"
        '
        'Lbl_Dmy0813
        '
        Me.Lbl_Dmy0813.Location = New System.Drawing.Point(3, 4)
        Me.Lbl_Dmy0813.Name = "Lbl_Dmy0813"
        Me.Lbl_Dmy0813.Size = New System.Drawing.Size(23, 39)
        Me.Lbl_Dmy0813.TabIndex = 11
        Me.Lbl_Dmy0813.Text = "静水圧"
        '
        'Pnl_Dmy0806
        '
        Me.Pnl_Dmy0806.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0806.Controls.Add(Me.Label73)
        Me.Pnl_Dmy0806.Controls.Add(Me.Lbl_Dmy0806)
        Me.Pnl_Dmy0806.Location = New System.Drawing.Point(340, 43)
        Me.Pnl_Dmy0806.Name = "Pnl_Dmy0806"
        Me.Pnl_Dmy0806.Size = New System.Drawing.Size(26, 62)
        Me.Pnl_Dmy0806.TabIndex = 187
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(2, 44)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(19, 12)
        Me.Label73.TabIndex = 182
        Me.Label73.Text = "Hk"
        '
        'Lbl_Dmy0806
        '
        Me.Lbl_Dmy0806.Location = New System.Drawing.Point(3, 4)
        Me.Lbl_Dmy0806.Name = "Lbl_Dmy0806"
        Me.Lbl_Dmy0806.Size = New System.Drawing.Size(24, 40)
        Me.Lbl_Dmy0806.TabIndex = 9
        Me.Lbl_Dmy0806.Text = "慣性力"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label76)
        Me.Panel5.Controls.Add(Me.Label66)
        Me.Panel5.Location = New System.Drawing.Point(540, 43)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(26, 62)
        Me.Panel5.TabIndex = 213
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(-1, 45)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(26, 12)
        Me.Label76.TabIndex = 182
        Me.Label76.Text = "Pdw"
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(3, 3)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(16, 41)
        Me.Label66.TabIndex = 11
        Me.Label66.Text = "動水圧"
        '
        'PnlNo1
        '
        Me.PnlNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlNo1.Controls.Add(Me.Lbl_DmyL0800)
        Me.PnlNo1.Location = New System.Drawing.Point(5, 104)
        Me.PnlNo1.Name = "PnlNo1"
        Me.PnlNo1.Size = New System.Drawing.Size(20, 20)
        Me.PnlNo1.TabIndex = 197
        '
        'Lbl_DmyL0800
        '
        Me.Lbl_DmyL0800.AutoSize = True
        Me.Lbl_DmyL0800.Location = New System.Drawing.Point(8, 4)
        Me.Lbl_DmyL0800.Name = "Lbl_DmyL0800"
        Me.Lbl_DmyL0800.Size = New System.Drawing.Size(11, 12)
        Me.Lbl_DmyL0800.TabIndex = 20
        Me.Lbl_DmyL0800.Text = "1"
        '
        'Pnl_DmyL0803
        '
        Me.Pnl_DmyL0803.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_DmyL0803.Controls.Add(Me.Lbl_DmyL0803)
        Me.Pnl_DmyL0803.Location = New System.Drawing.Point(5, 161)
        Me.Pnl_DmyL0803.Name = "Pnl_DmyL0803"
        Me.Pnl_DmyL0803.Size = New System.Drawing.Size(20, 20)
        Me.Pnl_DmyL0803.TabIndex = 201
        '
        'Lbl_DmyL0803
        '
        Me.Lbl_DmyL0803.AutoSize = True
        Me.Lbl_DmyL0803.Location = New System.Drawing.Point(8, 3)
        Me.Lbl_DmyL0803.Name = "Lbl_DmyL0803"
        Me.Lbl_DmyL0803.Size = New System.Drawing.Size(11, 12)
        Me.Lbl_DmyL0803.TabIndex = 23
        Me.Lbl_DmyL0803.Text = "4"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Button13)
        Me.GroupBox33.Controls.Add(Me.RadioButton61)
        Me.GroupBox33.Controls.Add(Me.RadioButton29)
        Me.GroupBox33.Location = New System.Drawing.Point(8, 340)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(181, 72)
        Me.GroupBox33.TabIndex = 4
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "水位"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(86, 41)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(72, 22)
        Me.Button13.TabIndex = 2
        Me.Button13.Text = "詳細"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'RadioButton61
        '
        Me.RadioButton61.AutoSize = True
        Me.RadioButton61.Location = New System.Drawing.Point(10, 44)
        Me.RadioButton61.Name = "RadioButton61"
        Me.RadioButton61.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton61.TabIndex = 1
        Me.RadioButton61.TabStop = True
        Me.RadioButton61.Text = "手動設定"
        Me.RadioButton61.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(10, 22)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(160, 16)
        Me.RadioButton29.TabIndex = 0
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Text = "自動計算(陸側水位を採用)"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'TabControl支持
        '
        Me.TabControl支持.Controls.Add(Me.TabPage支持力重力式)
        Me.TabControl支持.Controls.Add(Me.TabPage支持力杭式)
        Me.TabControl支持.Location = New System.Drawing.Point(1001, 749)
        Me.TabControl支持.Name = "TabControl支持"
        Me.TabControl支持.SelectedIndex = 0
        Me.TabControl支持.Size = New System.Drawing.Size(343, 64)
        Me.TabControl支持.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl支持.TabIndex = 0
        '
        'TabPage支持力重力式
        '
        Me.TabPage支持力重力式.Controls.Add(Me.GroupNenseiDo)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupBox41)
        Me.TabPage支持力重力式.Controls.Add(Me.BtnH9)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupBox39)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupBox27)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupSasituDo)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupBox10)
        Me.TabPage支持力重力式.Controls.Add(Me.Pic重力式支持力)
        Me.TabPage支持力重力式.Controls.Add(Me.GroupBox33)
        Me.TabPage支持力重力式.Location = New System.Drawing.Point(4, 22)
        Me.TabPage支持力重力式.Name = "TabPage支持力重力式"
        Me.TabPage支持力重力式.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage支持力重力式.Size = New System.Drawing.Size(335, 38)
        Me.TabPage支持力重力式.TabIndex = 0
        Me.TabPage支持力重力式.Text = "重力式"
        '
        'GroupNenseiDo
        '
        Me.GroupNenseiDo.Controls.Add(Me.TxtNendoDL)
        Me.GroupNenseiDo.Controls.Add(Me.TxtNendoc)
        Me.GroupNenseiDo.Controls.Add(Me.txtNendok)
        Me.GroupNenseiDo.Controls.Add(Me.Label252)
        Me.GroupNenseiDo.Controls.Add(Me.Label251)
        Me.GroupNenseiDo.Controls.Add(Me.Label250)
        Me.GroupNenseiDo.Controls.Add(Me.Label249)
        Me.GroupNenseiDo.Controls.Add(Me.Label248)
        Me.GroupNenseiDo.Location = New System.Drawing.Point(379, 222)
        Me.GroupNenseiDo.Name = "GroupNenseiDo"
        Me.GroupNenseiDo.Size = New System.Drawing.Size(335, 96)
        Me.GroupNenseiDo.TabIndex = 3
        Me.GroupNenseiDo.TabStop = False
        Me.GroupNenseiDo.Text = "地盤－粘性土"
        '
        'TxtNendoDL
        '
        Me.TxtNendoDL.Location = New System.Drawing.Point(268, 65)
        Me.TxtNendoDL.Name = "TxtNendoDL"
        Me.TxtNendoDL.Size = New System.Drawing.Size(50, 19)
        Me.TxtNendoDL.TabIndex = 8
        '
        'TxtNendoc
        '
        Me.TxtNendoc.Location = New System.Drawing.Point(268, 42)
        Me.TxtNendoc.Name = "TxtNendoc"
        Me.TxtNendoc.Size = New System.Drawing.Size(50, 19)
        Me.TxtNendoc.TabIndex = 7
        '
        'txtNendok
        '
        Me.txtNendok.Location = New System.Drawing.Point(268, 20)
        Me.txtNendok.Name = "txtNendok"
        Me.txtNendok.Size = New System.Drawing.Size(50, 19)
        Me.txtNendok.TabIndex = 6
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(6, 68)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(126, 12)
        Me.Label252.TabIndex = 5
        Me.Label252.Text = "粘着力基準高(標高)(m)"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(101, 45)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(11, 12)
        Me.Label251.TabIndex = 4
        Me.Label251.Text = "c"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(101, 23)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(11, 12)
        Me.Label250.TabIndex = 3
        Me.Label250.Text = "k"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(6, 45)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(63, 12)
        Me.Label249.TabIndex = 1
        Me.Label249.Text = "土の粘着力"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(6, 23)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(89, 12)
        Me.Label248.TabIndex = 0
        Me.Label248.Text = "粘着力増加係数"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.TextBox8)
        Me.GroupBox41.Controls.Add(Me.TextBox14)
        Me.GroupBox41.Controls.Add(Me.Label205)
        Me.GroupBox41.Controls.Add(Me.Label206)
        Me.GroupBox41.Controls.Add(Me.Label207)
        Me.GroupBox41.Controls.Add(Me.Label208)
        Me.GroupBox41.Controls.Add(Me.CheckBox6)
        Me.GroupBox41.Location = New System.Drawing.Point(10, 434)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(333, 90)
        Me.GroupBox41.TabIndex = 6
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "γ3×D2値を直接入力"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(252, 65)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(46, 19)
        Me.TextBox8.TabIndex = 15
        Me.TextBox8.TabStop = False
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(252, 42)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(46, 19)
        Me.TextBox14.TabIndex = 14
        Me.TextBox14.TabStop = False
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label205.Location = New System.Drawing.Point(5, 68)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(35, 12)
        Me.Label205.TabIndex = 11
        Me.Label205.Text = "()外の"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label206.Location = New System.Drawing.Point(5, 45)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(35, 12)
        Me.Label206.TabIndex = 10
        Me.Label206.Text = "()内の"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label207.ForeColor = System.Drawing.Color.Magenta
        Me.Label207.Location = New System.Drawing.Point(36, 67)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(54, 12)
        Me.Label207.TabIndex = 13
        Me.Label207.Text = "γ3×D2"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label208.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label208.Location = New System.Drawing.Point(36, 45)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(54, 12)
        Me.Label208.TabIndex = 12
        Me.Label208.Text = "γ3×D2"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(8, 21)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(133, 16)
        Me.CheckBox6.TabIndex = 0
        Me.CheckBox6.TabStop = False
        Me.CheckBox6.Text = "直接入力を有効にする"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'BtnH9
        '
        Me.BtnH9.Image = CType(resources.GetObject("BtnH9.Image"), System.Drawing.Image)
        Me.BtnH9.Location = New System.Drawing.Point(753, 1)
        Me.BtnH9.Name = "BtnH9"
        Me.BtnH9.Size = New System.Drawing.Size(24, 24)
        Me.BtnH9.TabIndex = 286
        Me.BtnH9.TabStop = False
        Me.BtnH9.Tag = "35"
        Me.BtnH9.UseVisualStyleBackColor = True
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.Label163)
        Me.GroupBox39.Controls.Add(Me.Label22)
        Me.GroupBox39.Controls.Add(Me.Label21)
        Me.GroupBox39.Controls.Add(Me.txtD2Gai)
        Me.GroupBox39.Controls.Add(Me.Label160)
        Me.GroupBox39.Controls.Add(Me.Label157)
        Me.GroupBox39.Controls.Add(Me.Label203)
        Me.GroupBox39.Controls.Add(Me.Lblγ3Gai)
        Me.GroupBox39.Controls.Add(Me.Label197)
        Me.GroupBox39.Controls.Add(Me.Lblγ2Gai)
        Me.GroupBox39.Controls.Add(Me.Label202)
        Me.GroupBox39.Controls.Add(Me.txtD1Gai)
        Me.GroupBox39.Controls.Add(Me.Lblγ3Nai)
        Me.GroupBox39.Controls.Add(Me.Label158)
        Me.GroupBox39.Controls.Add(Me.Lblγ2Nai)
        Me.GroupBox39.Controls.Add(Me.Label153)
        Me.GroupBox39.Controls.Add(Me.Label156)
        Me.GroupBox39.Controls.Add(Me.Label155)
        Me.GroupBox39.Controls.Add(Me.Label140)
        Me.GroupBox39.Controls.Add(Me.txtD2Nai)
        Me.GroupBox39.Controls.Add(Me.txtD1Nai)
        Me.GroupBox39.Controls.Add(Me.Label141)
        Me.GroupBox39.Controls.Add(Me.Label154)
        Me.GroupBox39.Controls.Add(Me.Label200)
        Me.GroupBox39.Controls.Add(Me.Label161)
        Me.GroupBox39.Controls.Add(Me.Label176)
        Me.GroupBox39.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(335, 89)
        Me.GroupBox39.TabIndex = 0
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "許容支持力式中のγ2D"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(233, 70)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(82, 12)
        Me.Label163.TabIndex = 16
        Me.Label163.Text = "D2:土被り厚(m)"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(233, 46)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 12)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "D2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(120, 46)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 12)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "D1"
        '
        'txtD2Gai
        '
        Me.txtD2Gai.Location = New System.Drawing.Point(254, 43)
        Me.txtD2Gai.Name = "txtD2Gai"
        Me.txtD2Gai.Size = New System.Drawing.Size(46, 19)
        Me.txtD2Gai.TabIndex = 3
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label160.Location = New System.Drawing.Point(7, 46)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(35, 12)
        Me.Label160.TabIndex = 7
        Me.Label160.Text = "()外の"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label157.Location = New System.Drawing.Point(7, 23)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(35, 12)
        Me.Label157.TabIndex = 0
        Me.Label157.Text = "()内の"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(121, 70)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(94, 12)
        Me.Label203.TabIndex = 15
        Me.Label203.Text = "D1:基礎材厚さ(m)"
        '
        'Lblγ3Gai
        '
        Me.Lblγ3Gai.AutoSize = True
        Me.Lblγ3Gai.Location = New System.Drawing.Point(200, 45)
        Me.Lblγ3Gai.Name = "Lblγ3Gai"
        Me.Lblγ3Gai.Size = New System.Drawing.Size(23, 12)
        Me.Lblγ3Gai.TabIndex = 12
        Me.Lblγ3Gai.Text = "γ3"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(186, 46)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(17, 12)
        Me.Label197.TabIndex = 2
        Me.Label197.Text = "＋"
        '
        'Lblγ2Gai
        '
        Me.Lblγ2Gai.AutoSize = True
        Me.Lblγ2Gai.Location = New System.Drawing.Point(84, 46)
        Me.Lblγ2Gai.Name = "Lblγ2Gai"
        Me.Lblγ2Gai.Size = New System.Drawing.Size(23, 12)
        Me.Lblγ2Gai.TabIndex = 9
        Me.Lblγ2Gai.Text = "γ2"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(70, 46)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(11, 12)
        Me.Label202.TabIndex = 8
        Me.Label202.Text = "="
        '
        'txtD1Gai
        '
        Me.txtD1Gai.Location = New System.Drawing.Point(139, 43)
        Me.txtD1Gai.Name = "txtD1Gai"
        Me.txtD1Gai.Size = New System.Drawing.Size(46, 19)
        Me.txtD1Gai.TabIndex = 2
        Me.txtD1Gai.Text = "999.999"
        '
        'Lblγ3Nai
        '
        Me.Lblγ3Nai.AutoSize = True
        Me.Lblγ3Nai.Location = New System.Drawing.Point(200, 23)
        Me.Lblγ3Nai.Name = "Lblγ3Nai"
        Me.Lblγ3Nai.Size = New System.Drawing.Size(23, 12)
        Me.Lblγ3Nai.TabIndex = 5
        Me.Lblγ3Nai.Text = "γ3"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(186, 23)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(17, 12)
        Me.Label158.TabIndex = 4
        Me.Label158.Text = "＋"
        '
        'Lblγ2Nai
        '
        Me.Lblγ2Nai.AutoSize = True
        Me.Lblγ2Nai.Location = New System.Drawing.Point(84, 23)
        Me.Lblγ2Nai.Name = "Lblγ2Nai"
        Me.Lblγ2Nai.Size = New System.Drawing.Size(23, 12)
        Me.Lblγ2Nai.TabIndex = 2
        Me.Lblγ2Nai.Text = "γ2"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(70, 23)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(11, 12)
        Me.Label153.TabIndex = 1
        Me.Label153.Text = "="
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.Magenta
        Me.Label156.Location = New System.Drawing.Point(38, 45)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(34, 12)
        Me.Label156.TabIndex = 9
        Me.Label156.Text = "γ2D"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label155.Location = New System.Drawing.Point(38, 23)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(34, 12)
        Me.Label155.TabIndex = 8
        Me.Label155.Text = "γ2D"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(120, 23)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(19, 12)
        Me.Label140.TabIndex = 3
        Me.Label140.Text = "D1"
        '
        'txtD2Nai
        '
        Me.txtD2Nai.Location = New System.Drawing.Point(254, 20)
        Me.txtD2Nai.Name = "txtD2Nai"
        Me.txtD2Nai.Size = New System.Drawing.Size(46, 19)
        Me.txtD2Nai.TabIndex = 1
        '
        'txtD1Nai
        '
        Me.txtD1Nai.Location = New System.Drawing.Point(139, 20)
        Me.txtD1Nai.Name = "txtD1Nai"
        Me.txtD1Nai.Size = New System.Drawing.Size(46, 19)
        Me.txtD1Nai.TabIndex = 0
        Me.txtD1Nai.Text = "999.999"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(233, 23)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(19, 12)
        Me.Label141.TabIndex = 3
        Me.Label141.Text = "D2"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(105, 23)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(17, 12)
        Me.Label154.TabIndex = 1
        Me.Label154.Text = "×"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(105, 46)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(17, 12)
        Me.Label200.TabIndex = 7
        Me.Label200.Text = "×"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(219, 23)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(17, 12)
        Me.Label161.TabIndex = 4
        Me.Label161.Text = "×"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(219, 46)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(17, 12)
        Me.Label176.TabIndex = 10
        Me.Label176.Text = "×"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.RadioSijiSiki2)
        Me.GroupBox27.Controls.Add(Me.RadioSijiSiki1)
        Me.GroupBox27.Controls.Add(Me.RadioSijiSiki0)
        Me.GroupBox27.Location = New System.Drawing.Point(8, 103)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(335, 47)
        Me.GroupBox27.TabIndex = 1
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "許容支持力の計算式に使う基準"
        '
        'RadioSijiSiki2
        '
        Me.RadioSijiSiki2.AutoSize = True
        Me.RadioSijiSiki2.Location = New System.Drawing.Point(186, 21)
        Me.RadioSijiSiki2.Name = "RadioSijiSiki2"
        Me.RadioSijiSiki2.Size = New System.Drawing.Size(135, 16)
        Me.RadioSijiSiki2.TabIndex = 2
        Me.RadioSijiSiki2.TabStop = True
        Me.RadioSijiSiki2.Text = "港湾H19(部分係数法)"
        Me.ToolTip1.SetToolTip(Me.RadioSijiSiki2, "港湾基準H19(部分係数法)")
        Me.RadioSijiSiki2.UseVisualStyleBackColor = True
        '
        'RadioSijiSiki1
        '
        Me.RadioSijiSiki1.AutoSize = True
        Me.RadioSijiSiki1.Location = New System.Drawing.Point(105, 21)
        Me.RadioSijiSiki1.Name = "RadioSijiSiki1"
        Me.RadioSijiSiki1.Size = New System.Drawing.Size(67, 16)
        Me.RadioSijiSiki1.TabIndex = 1
        Me.RadioSijiSiki1.TabStop = True
        Me.RadioSijiSiki1.Text = "港湾H19"
        Me.ToolTip1.SetToolTip(Me.RadioSijiSiki1, "港湾基準H19(安全率法)")
        Me.RadioSijiSiki1.UseVisualStyleBackColor = True
        '
        'RadioSijiSiki0
        '
        Me.RadioSijiSiki0.AutoSize = True
        Me.RadioSijiSiki0.Location = New System.Drawing.Point(10, 21)
        Me.RadioSijiSiki0.Name = "RadioSijiSiki0"
        Me.RadioSijiSiki0.Size = New System.Drawing.Size(95, 16)
        Me.RadioSijiSiki0.TabIndex = 0
        Me.RadioSijiSiki0.TabStop = True
        Me.RadioSijiSiki0.Text = "漁港／旧港湾"
        Me.ToolTip1.SetToolTip(Me.RadioSijiSiki0, "漁港基準／旧港湾基準(安全率法)")
        Me.RadioSijiSiki0.UseVisualStyleBackColor = True
        '
        'GroupSasituDo
        '
        Me.GroupSasituDo.Controls.Add(Me.Panel16)
        Me.GroupSasituDo.Controls.Add(Me.GroupBox40)
        Me.GroupSasituDo.Location = New System.Drawing.Point(8, 156)
        Me.GroupSasituDo.Name = "GroupSasituDo"
        Me.GroupSasituDo.Size = New System.Drawing.Size(335, 177)
        Me.GroupSasituDo.TabIndex = 2
        Me.GroupSasituDo.TabStop = False
        Me.GroupSasituDo.Text = "地盤－砂質土"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.GroupBox2)
        Me.Panel16.Controls.Add(Me.Label16)
        Me.Panel16.Controls.Add(Me.TextBox7)
        Me.Panel16.Location = New System.Drawing.Point(5, 66)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(324, 107)
        Me.Panel16.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label128)
        Me.GroupBox2.Controls.Add(Me.Label132)
        Me.GroupBox2.Controls.Add(Me.LblNq)
        Me.GroupBox2.Controls.Add(Me.LblNγ)
        Me.GroupBox2.Controls.Add(Me.Button10)
        Me.GroupBox2.Controls.Add(Me.RadioButton28)
        Me.GroupBox2.Controls.Add(Me.RadioButton27)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(315, 75)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "支持力係数Nγ,Nq"
        '
        'Label128
        '
        Me.Label128.Location = New System.Drawing.Point(179, 49)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(43, 12)
        Me.Label128.TabIndex = 5
        Me.Label128.Text = "333.333"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label132
        '
        Me.Label132.Location = New System.Drawing.Point(179, 24)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(43, 12)
        Me.Label132.TabIndex = 4
        Me.Label132.Text = "888.888"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblNq
        '
        Me.LblNq.AutoSize = True
        Me.LblNq.Location = New System.Drawing.Point(152, 49)
        Me.LblNq.Name = "LblNq"
        Me.LblNq.Size = New System.Drawing.Size(19, 12)
        Me.LblNq.TabIndex = 3
        Me.LblNq.Text = "Nq"
        '
        'LblNγ
        '
        Me.LblNγ.AutoSize = True
        Me.LblNγ.Location = New System.Drawing.Point(151, 24)
        Me.LblNγ.Name = "LblNγ"
        Me.LblNγ.Size = New System.Drawing.Size(25, 12)
        Me.LblNγ.TabIndex = 2
        Me.LblNγ.Text = "Nγ"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(224, 17)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(29, 52)
        Me.Button10.TabIndex = 6
        Me.Button10.Text = "→" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "→" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.Button10, "Nγ、Nqのラベル値(左)を入力値(右)に反映")
        Me.Button10.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(5, 47)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(133, 16)
        Me.RadioButton28.TabIndex = 1
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Text = "港湾基準(計算式から)"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(5, 23)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(150, 16)
        Me.RadioButton27.TabIndex = 0
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Text = "漁港基準(グラフ読み込み)"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(260, 46)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(50, 19)
        Me.TextBox10.TabIndex = 8
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(260, 21)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(50, 19)
        Me.TextBox9.TabIndex = 7
        Me.TextBox9.Text = "999.9999"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(143, 12)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "支持層の内部摩擦角φ(度)"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(263, 6)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(50, 19)
        Me.TextBox7.TabIndex = 1
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Label169)
        Me.GroupBox40.Controls.Add(Me.Label168)
        Me.GroupBox40.Controls.Add(Me.RadioButton11)
        Me.GroupBox40.Controls.Add(Me.RadioButton10)
        Me.GroupBox40.Location = New System.Drawing.Point(8, 19)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(315, 42)
        Me.GroupBox40.TabIndex = 0
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "支持層の天端高及び反力計算に使用するD1"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.Magenta
        Me.Label169.Location = New System.Drawing.Point(206, 20)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(21, 12)
        Me.Label169.TabIndex = 3
        Me.Label169.Text = "D1"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label168.Location = New System.Drawing.Point(53, 20)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(21, 12)
        Me.Label168.TabIndex = 1
        Me.Label168.Text = "D1"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(157, 18)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(53, 16)
        Me.RadioButton11.TabIndex = 2
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "()外の"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(5, 18)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(53, 16)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "()内の"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button14)
        Me.GroupBox10.Location = New System.Drawing.Point(203, 340)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(138, 72)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "単位体積重量(kN/m3)"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(34, 29)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(72, 23)
        Me.Button14.TabIndex = 0
        Me.Button14.Text = "詳細"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Pic重力式支持力
        '
        Me.Pic重力式支持力.BackColor = System.Drawing.Color.Black
        Me.Pic重力式支持力.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pic重力式支持力.Location = New System.Drawing.Point(347, 8)
        Me.Pic重力式支持力.Name = "Pic重力式支持力"
        Me.Pic重力式支持力.Size = New System.Drawing.Size(405, 405)
        Me.Pic重力式支持力.TabIndex = 99
        Me.Pic重力式支持力.TabStop = False
        '
        'TabPage支持力杭式
        '
        Me.TabPage支持力杭式.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage支持力杭式.Controls.Add(Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法)
        Me.TabPage支持力杭式.Controls.Add(Me.Label185)
        Me.TabPage支持力杭式.Controls.Add(Me.LblDisp打設工法)
        Me.TabPage支持力杭式.Controls.Add(Me.GroupBox打込工法)
        Me.TabPage支持力杭式.Controls.Add(Me.GroupBox60)
        Me.TabPage支持力杭式.Controls.Add(Me.GroupBox中堀工法)
        Me.TabPage支持力杭式.Location = New System.Drawing.Point(4, 22)
        Me.TabPage支持力杭式.Name = "TabPage支持力杭式"
        Me.TabPage支持力杭式.Size = New System.Drawing.Size(335, 38)
        Me.TabPage支持力杭式.TabIndex = 1
        Me.TabPage支持力杭式.Text = "杭式"
        '
        'GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法
        '
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Controls.Add(Me.Label474)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Controls.Add(Me.GroupN1_3)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Location = New System.Drawing.Point(503, 306)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Name = "GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法"
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Size = New System.Drawing.Size(477, 216)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.TabIndex = 15
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.TabStop = False
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Text = "ジャイロプレス(回転切削圧入)工法"
        '
        'Label474
        '
        Me.Label474.AutoSize = True
        Me.Label474.Location = New System.Drawing.Point(8, 28)
        Me.Label474.Name = "Label474"
        Me.Label474.Size = New System.Drawing.Size(238, 12)
        Me.Label474.TabIndex = 8
        Me.Label474.Text = "ジャイロプレス(回転切削圧入)工法     [qd=60N]"
        '
        'GroupN1_3
        '
        Me.GroupN1_3.Location = New System.Drawing.Point(18, 58)
        Me.GroupN1_3.Name = "GroupN1_3"
        Me.GroupN1_3.Size = New System.Drawing.Size(99, 29)
        Me.GroupN1_3.TabIndex = 7
        Me.GroupN1_3.TabStop = False
        Me.GroupN1_3.Text = "中堀工法N1用"
        Me.GroupN1_3.Visible = False
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.ForeColor = System.Drawing.Color.Blue
        Me.Label185.Location = New System.Drawing.Point(15, 31)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(284, 12)
        Me.Label185.TabIndex = 14
        Me.Label185.Text = "※打設工法の切替は杭条件－計算条件タブで設定します"
        '
        'LblDisp打設工法
        '
        Me.LblDisp打設工法.AutoSize = True
        Me.LblDisp打設工法.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDisp打設工法.Location = New System.Drawing.Point(15, 12)
        Me.LblDisp打設工法.Name = "LblDisp打設工法"
        Me.LblDisp打設工法.Size = New System.Drawing.Size(117, 12)
        Me.LblDisp打設工法.TabIndex = 13
        Me.LblDisp打設工法.Text = "選択中の打設工法[]"
        '
        'GroupBox打込工法
        '
        Me.GroupBox打込工法.Controls.Add(Me.Pnl打設工法N)
        Me.GroupBox打込工法.Controls.Add(Me.Panel9)
        Me.GroupBox打込工法.Controls.Add(Me.GroupN1_1)
        Me.GroupBox打込工法.Controls.Add(Me.GroupBoxN1N2Ptn)
        Me.GroupBox打込工法.Controls.Add(Me.Pnl打設工法N2)
        Me.GroupBox打込工法.Location = New System.Drawing.Point(9, 51)
        Me.GroupBox打込工法.Name = "GroupBox打込工法"
        Me.GroupBox打込工法.Size = New System.Drawing.Size(477, 216)
        Me.GroupBox打込工法.TabIndex = 0
        Me.GroupBox打込工法.TabStop = False
        Me.GroupBox打込工法.Text = "打込工法"
        '
        'Pnl打設工法N
        '
        Me.Pnl打設工法N.Controls.Add(Me.TxtN1_2)
        Me.Pnl打設工法N.Controls.Add(Me.TxtN1_1)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl列3)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl列2)
        Me.Pnl打設工法N.Controls.Add(Me.TxtN1_0)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl列1)
        Me.Pnl打設工法N.Controls.Add(Me.Lbl打設工法N_1)
        Me.Pnl打設工法N.Location = New System.Drawing.Point(32, 18)
        Me.Pnl打設工法N.Name = "Pnl打設工法N"
        Me.Pnl打設工法N.Size = New System.Drawing.Size(446, 50)
        Me.Pnl打設工法N.TabIndex = 0
        '
        'TxtN1_2
        '
        Me.TxtN1_2.Location = New System.Drawing.Point(335, 26)
        Me.TxtN1_2.Name = "TxtN1_2"
        Me.TxtN1_2.Size = New System.Drawing.Size(50, 19)
        Me.TxtN1_2.TabIndex = 5
        Me.TxtN1_2.Text = "999.999"
        '
        'TxtN1_1
        '
        Me.TxtN1_1.Location = New System.Drawing.Point(283, 26)
        Me.TxtN1_1.Name = "TxtN1_1"
        Me.TxtN1_1.Size = New System.Drawing.Size(50, 19)
        Me.TxtN1_1.TabIndex = 4
        Me.TxtN1_1.Text = "999.999"
        '
        'Lbl列3
        '
        Me.Lbl列3.AutoSize = True
        Me.Lbl列3.Location = New System.Drawing.Point(337, 6)
    End Sub

End Class
