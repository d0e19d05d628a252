Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Btn検討点編集陸.Location = New System.Drawing.Point(138, 39)
        Me.Btn検討点編集陸.Name = "Btn検討点編集陸"
        Me.Btn検討点編集陸.Size = New System.Drawing.Size(37, 20)
        Me.Btn検討点編集陸.TabIndex = 231
        Me.Btn検討点編集陸.Text = "編集"
        Me.ToolTip1.SetToolTip(Me.Btn検討点編集陸, "検討点表示位置の再計算")
        Me.Btn検討点編集陸.UseVisualStyleBackColor = True
        '
        'Btn検討点編集海
        '
        Me.Btn検討点編集海.Location = New System.Drawing.Point(138, 20)
        Me.Btn検討点編集海.Name = "Btn検討点編集海"
        Me.Btn検討点編集海.Size = New System.Drawing.Size(37, 19)
        Me.Btn検討点編集海.TabIndex = 230
        Me.Btn検討点編集海.Text = "編集"
        Me.ToolTip1.SetToolTip(Me.Btn検討点編集海, "検討点表示位置の再計算")
        Me.Btn検討点編集海.UseVisualStyleBackColor = True
        '
        'Btn再計算
        '
        Me.Btn再計算.Location = New System.Drawing.Point(55, 63)
        Me.Btn再計算.Name = "Btn再計算"
        Me.Btn再計算.Size = New System.Drawing.Size(60, 24)
        Me.Btn再計算.TabIndex = 228
        Me.Btn再計算.Text = "再計算"
        Me.ToolTip1.SetToolTip(Me.Btn再計算, "検討点表示位置の再計算")
        Me.Btn再計算.UseVisualStyleBackColor = True
        '
        'LblKentoRiku
        '
        Me.LblKentoRiku.AutoSize = True
        Me.LblKentoRiku.Location = New System.Drawing.Point(25, 43)
        Me.LblKentoRiku.Name = "LblKentoRiku"
        Me.LblKentoRiku.Size = New System.Drawing.Size(29, 12)
        Me.LblKentoRiku.TabIndex = 227
        Me.LblKentoRiku.Text = "陸側"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label11.Location = New System.Drawing.Point(6, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 226
        Me.Label11.Text = "■"
        '
        'LblKentoUmi
        '
        Me.LblKentoUmi.AutoSize = True
        Me.LblKentoUmi.Location = New System.Drawing.Point(25, 24)
        Me.LblKentoUmi.Name = "LblKentoUmi"
        Me.LblKentoUmi.Size = New System.Drawing.Size(113, 12)
        Me.LblKentoUmi.TabIndex = 225
        Me.LblKentoUmi.Text = "海側(XX.XXX,YY.YYY)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.Label9.Location = New System.Drawing.Point(6, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 224
        Me.Label9.Text = "■"
        '
        'RadioButton6
        '
        Me.RadioButton6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton6.Location = New System.Drawing.Point(15, 69)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(53, 39)
        Me.RadioButton6.TabIndex = 60
        Me.RadioButton6.Text = "編集"
        Me.RadioButton6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton6, "壁体ブロックの編集")
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton1.Location = New System.Drawing.Point(15, 212)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(53, 39)
        Me.RadioButton1.TabIndex = 65
        Me.RadioButton1.Text = "No位置"
        Me.RadioButton1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "壁体ブロックNo位置の移動")
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton7.Location = New System.Drawing.Point(15, 116)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(53, 39)
        Me.RadioButton7.TabIndex = 61
        Me.RadioButton7.Text = "移動"
        Me.RadioButton7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton7, "壁体ブロックの移動")
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton8.Location = New System.Drawing.Point(15, 163)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(53, 39)
        Me.RadioButton8.TabIndex = 62
        Me.RadioButton8.Text = "削除"
        Me.RadioButton8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton8, "壁体ブロックの削除")
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Controls.Add(Me.Btn業務名称)
        Me.Panel10.Controls.Add(Me.Label37)
        Me.Panel10.Controls.Add(Me.Label25)
        Me.Panel10.Controls.Add(Me.PicMain)
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(580, 422)
        Me.Panel10.TabIndex = 9
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Black
        Me.Panel12.Controls.Add(Me.Btn堤体全表示)
        Me.Panel12.Controls.Add(Me.CheckBox5)
        Me.Panel12.Controls.Add(Me.Button3)
        Me.Panel12.Controls.Add(Me.CheckBox4)
        Me.Panel12.Controls.Add(Me.CheckBox1)
        Me.Panel12.Controls.Add(Me.Btn全表示)
        Me.Panel12.Controls.Add(Me.Button2)
        Me.Panel12.Controls.Add(Me.Button7)
        Me.Panel12.Controls.Add(Me.Label149)
        Me.Panel12.Controls.Add(Me.Button6)
        Me.Panel12.Location = New System.Drawing.Point(15, 397)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(258, 24)
        Me.Panel12.TabIndex = 85
        '
        'Btn堤体全表示
        '
        Me.Btn堤体全表示.Image = CType(resources.GetObject("Btn堤体全表示.Image"), System.Drawing.Image)
        Me.Btn堤体全表示.Location = New System.Drawing.Point(228, 0)
        Me.Btn堤体全表示.Name = "Btn堤体全表示"
        Me.Btn堤体全表示.Size = New System.Drawing.Size(24, 24)
        Me.Btn堤体全表示.TabIndex = 90
        Me.Btn堤体全表示.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Btn堤体全表示, "堤体を全表示")
        Me.Btn堤体全表示.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Image = CType(resources.GetObject("CheckBox5.Image"), System.Drawing.Image)
        Me.CheckBox5.Location = New System.Drawing.Point(203, 0)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(24, 24)
        Me.CheckBox5.TabIndex = 89
        Me.CheckBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "天端高・設置高の表示／非表示")
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(48, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(16, 22)
        Me.Button3.TabIndex = 81
        Me.Button3.TabStop = False
        Me.Button3.Text = ">"
        Me.ToolTip1.SetToolTip(Me.Button3, "検討Noのインクリメント")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Image = CType(resources.GetObject("CheckBox4.Image"), System.Drawing.Image)
        Me.CheckBox4.Location = New System.Drawing.Point(178, 0)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(24, 24)
        Me.CheckBox4.TabIndex = 88
        Me.CheckBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "水位の表示／非表示")
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Image = CType(resources.GetObject("CheckBox1.Image"), System.Drawing.Image)
        Me.CheckBox1.Location = New System.Drawing.Point(153, 0)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(24, 24)
        Me.CheckBox1.TabIndex = 87
        Me.CheckBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "グリッドの表示／非表示")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Btn全表示
        '
        Me.Btn全表示.Image = CType(resources.GetObject("Btn全表示.Image"), System.Drawing.Image)
        Me.Btn全表示.Location = New System.Drawing.Point(123, 0)
        Me.Btn全表示.Name = "Btn全表示"
        Me.Btn全表示.Size = New System.Drawing.Size(24, 24)
        Me.Btn全表示.TabIndex = 75
        Me.Btn全表示.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Btn全表示, "全表示")
        Me.Btn全表示.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(16, 22)
        Me.Button2.TabIndex = 80
        Me.Button2.TabStop = False
        Me.Button2.Text = "<"
        Me.ToolTip1.SetToolTip(Me.Button2, "検討Noのデクリメント")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Black
        Me.Button7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(98, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 24)
        Me.Button7.TabIndex = 74
        Me.Button7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button7, "縮小／範囲縮小")
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.Color.Black
        Me.Label149.ForeColor = System.Drawing.Color.Lime
        Me.Label149.Location = New System.Drawing.Point(18, 7)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(31, 12)
        Me.Label149.TabIndex = 82
        Me.Label149.Text = "No-1"
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(73, 0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 24)
        Me.Button6.TabIndex = 73
        Me.Button6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button6, "拡大／範囲拡大")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Btn業務名称
        '
        Me.Btn業務名称.Location = New System.Drawing.Point(6, 8)
        Me.Btn業務名称.Name = "Btn業務名称"
        Me.Btn業務名称.Size = New System.Drawing.Size(64, 22)
        Me.Btn業務名称.TabIndex = 66
        Me.Btn業務名称.TabStop = False
        Me.Btn業務名称.Text = "業務名称"
        Me.Btn業務名称.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Black
        Me.Label37.ForeColor = System.Drawing.Color.Gold
        Me.Label37.Location = New System.Drawing.Point(79, 13)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(77, 12)
        Me.Label37.TabIndex = 83
        Me.Label37.Text = "業務名称本体"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Black
        Me.Label25.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label25.Location = New System.Drawing.Point(8, 13)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 12)
        Me.Label25.TabIndex = 84
        Me.Label25.Text = "業務名称－"
        '
        'PicMain
        '
        Me.PicMain.BackColor = System.Drawing.Color.Black
        Me.PicMain.Location = New System.Drawing.Point(0, 0)
        Me.PicMain.Name = "PicMain"
        Me.PicMain.Size = New System.Drawing.Size(321, 208)
        Me.PicMain.TabIndex = 71
        Me.PicMain.TabStop = False
        '
        'TabPage寸法線
        '
        Me.TabPage寸法線.Controls.Add(Me.Panel寸法線)
        Me.TabPage寸法線.Location = New System.Drawing.Point(4, 22)
        Me.TabPage寸法線.Name = "TabPage寸法線"
        Me.TabPage寸法線.Size = New System.Drawing.Size(192, 38)
        Me.TabPage寸法線.TabIndex = 3
        Me.TabPage寸法線.Text = "寸法線"
        '
        'Panel寸法線
        '
        Me.Panel寸法線.Controls.Add(Me.BtnH3)
        Me.Panel寸法線.Controls.Add(Me.Label29)
        Me.Panel寸法線.Controls.Add(Me.RadioButton30)
        Me.Panel寸法線.Controls.Add(Me.Label28)
        Me.Panel寸法線.Controls.Add(Me.Label13)
        Me.Panel寸法線.Controls.Add(Me.Label27)
        Me.Panel寸法線.Controls.Add(Me.RadioButton31)
        Me.Panel寸法線.Controls.Add(Me.Label26)
        Me.Panel寸法線.Controls.Add(Me.Label14)
        Me.Panel寸法線.Controls.Add(Me.Label17)
        Me.Panel寸法線.Controls.Add(Me.RadioButton32)
        Me.Panel寸法線.Controls.Add(Me.RadioButton33)
        Me.Panel寸法線.Controls.Add(Me.Label15)
        Me.Panel寸法線.Location = New System.Drawing.Point(581, 0)
        Me.Panel寸法線.Name = "Panel寸法線"
        Me.Panel寸法線.Size = New System.Drawing.Size(205, 403)
        Me.Panel寸法線.TabIndex = 12
        '
        'BtnH3
        '
        Me.BtnH3.Image = CType(resources.GetObject("BtnH3.Image"), System.Drawing.Image)
        Me.BtnH3.Location = New System.Drawing.Point(172, 1)
        Me.BtnH3.Name = "BtnH3"
        Me.BtnH3.Size = New System.Drawing.Size(24, 24)
        Me.BtnH3.TabIndex = 256
        Me.BtnH3.TabStop = False
        Me.BtnH3.Tag = "26"
        Me.BtnH3.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Yellow
        Me.Label29.Location = New System.Drawing.Point(15, 208)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 25
        Me.Label29.Text = "■"
        '
        'RadioButton30
        '
        Me.RadioButton30.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton30.Location = New System.Drawing.Point(18, 38)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(69, 39)
        Me.RadioButton30.TabIndex = 0
        Me.RadioButton30.Tag = "30"
        Me.RadioButton30.Text = "登録・解除"
        Me.RadioButton30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton30, "検討点の登録･解除")
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Magenta
        Me.Label28.Location = New System.Drawing.Point(15, 146)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 24
        Me.Label28.Text = "■"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(32, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "上部"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Lime
        Me.Label27.Location = New System.Drawing.Point(15, 83)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 12)
        Me.Label27.TabIndex = 23
        Me.Label27.Text = "■"
        '
        'RadioButton31
        '
        Me.RadioButton31.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton31.Location = New System.Drawing.Point(18, 100)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(69, 39)
        Me.RadioButton31.TabIndex = 13
        Me.RadioButton31.Tag = "31"
        Me.RadioButton31.Text = "登録・解除"
        Me.RadioButton31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton31, "検討点の登録･解除")
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Cyan
        Me.Label26.Location = New System.Drawing.Point(15, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 12)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "■"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(32, 83)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "下部"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(32, 208)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "陸側"
        '
        'RadioButton32
        '
        Me.RadioButton32.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton32.Location = New System.Drawing.Point(17, 163)
        Me.RadioButton32.Name = "RadioButton32"
        Me.RadioButton32.Size = New System.Drawing.Size(69, 39)
        Me.RadioButton32.TabIndex = 16
        Me.RadioButton32.Tag = "32"
        Me.RadioButton32.Text = "登録・解除"
        Me.RadioButton32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton32, "検討点の登録･解除")
        Me.RadioButton32.UseVisualStyleBackColor = True
        '
        'RadioButton33
        '
        Me.RadioButton33.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton33.Location = New System.Drawing.Point(18, 227)
        Me.RadioButton33.Name = "RadioButton33"
        Me.RadioButton33.Size = New System.Drawing.Size(69, 39)
        Me.RadioButton33.TabIndex = 19
        Me.RadioButton33.Tag = "33"
        Me.RadioButton33.Text = "登録・解除"
        Me.RadioButton33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton33, "検討点の登録･解除")
        Me.RadioButton33.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(32, 146)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "海側"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator4, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator6, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1573, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "新規"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "開く"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "上書き保存"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "計算・帳票作成"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "ToolStripButton6"
        Me.ToolStripButton5.ToolTipText = "帳票印刷"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "ToolStripButton7"
        Me.ToolStripButton6.ToolTipText = "ヘルプ"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 906)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1573, 28)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(1358, 23)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(200, 23)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button24
        '
        Me.Button24.Image = CType(resources.GetObject("Button24.Image"), System.Drawing.Image)
        Me.Button24.Location = New System.Drawing.Point(726, 13)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(23, 23)
        Me.Button24.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Button24, "現在の検討ケースを既定値にする")
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Image = CType(resources.GetObject("Button23.Image"), System.Drawing.Image)
        Me.Button23.Location = New System.Drawing.Point(697, 13)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(23, 23)
        Me.Button23.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button23, "検討ケースのエクスポート")
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Image = CType(resources.GetObject("Button22.Image"), System.Drawing.Image)
        Me.Button22.Location = New System.Drawing.Point(667, 13)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(23, 23)
        Me.Button22.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button22, "検討ケースのインポート")
        Me.Button22.UseVisualStyleBackColor = True
        '
        'ToolStripButton壁体
        '
        Me.ToolStripButton壁体.AutoSize = False
        Me.ToolStripButton壁体.CheckOnClick = True
        Me.ToolStripButton壁体.Image = CType(resources.GetObject("ToolStripButton壁体.Image"), System.Drawing.Image)
        Me.ToolStripButton壁体.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton壁体.Name = "ToolStripButton壁体"
        Me.ToolStripButton壁体.Size = New System.Drawing.Size(60, 38)
        Me.ToolStripButton壁体.Text = "壁体構成"
        Me.ToolStripButton壁体.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton外力
        '
        Me.ToolStripButton外力.AutoSize = False
        Me.ToolStripButton外力.CheckOnClick = True
        Me.ToolStripButton外力.Image = CType(resources.GetObject("ToolStripButton外力.Image"), System.Drawing.Image)
        Me.ToolStripButton外力.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton外力.Name = "ToolStripButton外力"
        Me.ToolStripButton外力.Size = New System.Drawing.Size(60, 38)
        Me.ToolStripButton外力.Text = "外力諸元"
        Me.ToolStripButton外力.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton設計
        '
        Me.ToolStripButton設計.AutoSize = False
        Me.ToolStripButton設計.CheckOnClick = True
        Me.ToolStripButton設計.Image = CType(resources.GetObject("ToolStripButton設計.Image"), System.Drawing.Image)
        Me.ToolStripButton設計.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton設計.Name = "ToolStripButton設計"
        Me.ToolStripButton設計.Size = New System.Drawing.Size(60, 38)
        Me.ToolStripButton設計.Text = "設計条件"
        Me.ToolStripButton設計.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton設計, Me.ToolStripButton検討ケース, Me.ToolStripButton壁体, Me.ToolStripButton水位, Me.ToolStripButton外力, Me.ToolStripButton杭条件, Me.ToolStripButton支持})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 51)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1573, 41)
        Me.ToolStrip2.TabIndex = 5
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton検討ケース
        '
        Me.ToolStripButton検討ケース.AutoSize = False
        Me.ToolStripButton検討ケース.CheckOnClick = True
        Me.ToolStripButton検討ケース.Image = CType(resources.GetObject("ToolStripButton検討ケース.Image"), System.Drawing.Image)
        Me.ToolStripButton検討ケース.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton検討ケース.Name = "ToolStripButton検討ケース"
        Me.ToolStripButton検討ケース.Size = New System.Drawing.Size(60, 38)
        Me.ToolStripButton検討ケース.Text = "検討ｹｰｽ"
        Me.ToolStripButton検討ケース.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton水位
        '
        Me.ToolStripButton水位.AutoSize = False
        Me.ToolStripButton水位.CheckOnClick = True
        Me.ToolStripButton水位.Image = CType(resources.GetObject("ToolStripButton水位.Image"), System.Drawing.Image)
        Me.ToolStripButton水位.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton水位.Name = "ToolStripButton水位"
        Me.ToolStripButton水位.Size = New System.Drawing.Size(60, 38)
        Me.ToolStripButton水位.Text = "水位"
        Me.ToolStripButton水位.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton杭条件
        '
        Me.ToolStripButton杭条件.AutoSize = False
        Me.ToolStripButton杭条件.CheckOnClick = True
        Me.ToolStripButton杭条件.Image = CType(resources.GetObject("ToolStripButton杭条件.Image"), System.Drawing.Image)
        Me.ToolStripButton杭条件.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton杭条件.Name = "ToolStripButton杭条件"
        Me.ToolStripButton杭条件.Size = New System.Drawing.Size(60, 38)
        Me.ToolStripButton杭条件.Text = "杭条件"
        Me.ToolStripButton杭条件.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton支持
        '
        Me.ToolStripButton支持.AutoSize = False
        Me.ToolStripButton支持.CheckOnClick = True
        Me.ToolStripButton支持.Image = CType(resources.GetObject("ToolStripButton支持.Image"), System.Drawing.Image)
        Me.ToolStripButton支持.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton支持.Name = "ToolStripButton支持"
        Me.ToolStripButton支持.Size = New System.Drawing.Size(60, 38)
        Me.ToolStripButton支持.Text = "支持力"
        Me.ToolStripButton支持.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton支持.ToolTipText = "支持力"
        '
        'TabControl設計
        '
        Me.TabControl設計.Controls.Add(Me.TabPage共通)
        Me.TabControl設計.Controls.Add(Me.TabPage重力式)
        Me.TabControl設計.Controls.Add(Me.TabPage杭式)
        Me.TabControl設計.Location = New System.Drawing.Point(21, 109)
        Me.TabControl設計.Name = "TabControl設計"
        Me.TabControl設計.SelectedIndex = 0
        Me.TabControl設計.Size = New System.Drawing.Size(977, 613)
        Me.TabControl設計.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl設計.TabIndex = 0
        '
        'TabPage共通
        '
        Me.TabPage共通.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage共通.Controls.Add(Me.BtnOption共通)
        Me.TabPage共通.Controls.Add(Me.Pic基礎形状)
        Me.TabPage共通.Controls.Add(Me.GroupBox46)
        Me.TabPage共通.Controls.Add(Me.GroupBox1)
        Me.TabPage共通.Controls.Add(Me.TxtGName)
        Me.TabPage共通.Controls.Add(Me.Label18)
        Me.TabPage共通.Controls.Add(Me.GroupBox14)
        Me.TabPage共通.Controls.Add(Me.GroupBox42)
        Me.TabPage共通.Controls.Add(Me.GroupBox7)
        Me.TabPage共通.Controls.Add(Me.GroupBox32)
        Me.TabPage共通.Location = New System.Drawing.Point(4, 22)
        Me.TabPage共通.Name = "TabPage共通"
        Me.TabPage共通.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage共通.Size = New System.Drawing.Size(969, 587)
        Me.TabPage共通.TabIndex = 1
        Me.TabPage共通.Text = "共通"
        '
        'BtnOption共通
        '
        Me.BtnOption共通.Location = New System.Drawing.Point(593, 439)
        Me.BtnOption共通.Name = "BtnOption共通"
        Me.BtnOption共通.Size = New System.Drawing.Size(98, 29)
        Me.BtnOption共通.TabIndex = 7
        Me.BtnOption共通.Text = "オプション－共通"
        Me.BtnOption共通.UseVisualStyleBackColor = True
        '
        'Pic基礎形状
        '
        Me.Pic基礎形状.BackColor = System.Drawing.Color.Black
        Me.Pic基礎形状.Location = New System.Drawing.Point(333, 53)
        Me.Pic基礎形状.Name = "Pic基礎形状"
        Me.Pic基礎形状.Size = New System.Drawing.Size(358, 210)
        Me.Pic基礎形状.TabIndex = 253
        Me.Pic基礎形状.TabStop = False
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.ChkSijiSw1)
        Me.GroupBox46.Controls.Add(Me.ChkSijiSw0)
        Me.GroupBox46.Controls.Add(Me.Radio杭式)
        Me.GroupBox46.Controls.Add(Me.Radio重力式)
        Me.GroupBox46.Location = New System.Drawing.Point(13, 53)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(222, 69)
        Me.GroupBox46.TabIndex = 1
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "堤体の支持形式"
        '
        'ChkSijiSw1
        '
        Me.ChkSijiSw1.AutoSize = True
        Me.ChkSijiSw1.Location = New System.Drawing.Point(69, 42)
        Me.ChkSijiSw1.Name = "ChkSijiSw1"
        Me.ChkSijiSw1.Size = New System.Drawing.Size(126, 16)
        Me.ChkSijiSw1.TabIndex = 3
        Me.ChkSijiSw1.Text = "支持力の検討(杭式)"
        Me.ChkSijiSw1.UseVisualStyleBackColor = True
        '
        'ChkSijiSw0
        '
        Me.ChkSijiSw0.AutoSize = True
        Me.ChkSijiSw0.Location = New System.Drawing.Point(69, 20)
        Me.ChkSijiSw0.Name = "ChkSijiSw0"
        Me.ChkSijiSw0.Size = New System.Drawing.Size(138, 16)
        Me.ChkSijiSw0.TabIndex = 1
        Me.ChkSijiSw0.Text = "支持力の検討(重力式)"
        Me.ChkSijiSw0.UseVisualStyleBackColor = True
        '
        'Radio杭式
        '
        Me.Radio杭式.AutoSize = True
        Me.Radio杭式.Location = New System.Drawing.Point(9, 41)
        Me.Radio杭式.Name = "Radio杭式"
        Me.Radio杭式.Size = New System.Drawing.Size(47, 16)
        Me.Radio杭式.TabIndex = 2
        Me.Radio杭式.TabStop = True
        Me.Radio杭式.Tag = "1"
        Me.Radio杭式.Text = "杭式"
        Me.Radio杭式.UseVisualStyleBackColor = True
        '
        'Radio重力式
        '
        Me.Radio重力式.AutoSize = True
        Me.Radio重力式.Location = New System.Drawing.Point(9, 19)
        Me.Radio重力式.Name = "Radio重力式"
        Me.Radio重力式.Size = New System.Drawing.Size(59, 16)
        Me.Radio重力式.TabIndex = 0
        Me.Radio重力式.TabStop = True
        Me.Radio重力式.Tag = "0"
        Me.Radio重力式.Text = "重力式"
        Me.Radio重力式.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioBubun)
        Me.GroupBox1.Controls.Add(Me.RadioAnzen)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 147)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(222, 67)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "検討方法"
        '
        'RadioBubun
        '
        Me.RadioBubun.AutoSize = True
        Me.RadioBubun.Location = New System.Drawing.Point(9, 41)
        Me.RadioBubun.Name = "RadioBubun"
        Me.RadioBubun.Size = New System.Drawing.Size(83, 16)
        Me.RadioBubun.TabIndex = 2
        Me.RadioBubun.TabStop = True
        Me.RadioBubun.Tag = "1"
        Me.RadioBubun.Text = "部分係数法"
        Me.RadioBubun.UseVisualStyleBackColor = True
        '
        'RadioAnzen
        '
        Me.RadioAnzen.AutoSize = True
        Me.RadioAnzen.Location = New System.Drawing.Point(9, 19)
        Me.RadioAnzen.Name = "RadioAnzen"
        Me.RadioAnzen.Size = New System.Drawing.Size(71, 16)
        Me.RadioAnzen.TabIndex = 1
        Me.RadioAnzen.TabStop = True
        Me.RadioAnzen.Tag = "0"
        Me.RadioAnzen.Text = "安全率法"
        Me.RadioAnzen.UseVisualStyleBackColor = True
        '
        'TxtGName
        '
        Me.TxtGName.Location = New System.Drawing.Point(84, 13)
        Me.TxtGName.Name = "TxtGName"
        Me.TxtGName.Size = New System.Drawing.Size(350, 19)
        Me.TxtGName.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "業務名称"
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.RadioBlockEnchoSw1)
        Me.GroupBox42.Controls.Add(Me.RadioBlockEnchoSw0)
        Me.GroupBox42.Location = New System.Drawing.Point(13, 327)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(222, 66)
        Me.GroupBox42.TabIndex = 4
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "ブロック詳細での延長の考慮"
        Me.ToolTip1.SetToolTip(Me.GroupBox42, "陸閘等で延長方向を考慮する場合に有効にします")
        '
        'RadioBlockEnchoSw1
        '
        Me.RadioBlockEnchoSw1.AutoSize = True
        Me.RadioBlockEnchoSw1.Location = New System.Drawing.Point(9, 39)
        Me.RadioBlockEnchoSw1.Name = "RadioBlockEnchoSw1"
        Me.RadioBlockEnchoSw1.Size = New System.Drawing.Size(42, 16)
        Me.RadioBlockEnchoSw1.TabIndex = 1
        Me.RadioBlockEnchoSw1.TabStop = True
        Me.RadioBlockEnchoSw1.Text = "する"
        Me.RadioBlockEnchoSw1.UseVisualStyleBackColor = True
        '
        'RadioBlockEnchoSw0
        '
        Me.RadioBlockEnchoSw0.AutoSize = True
        Me.RadioBlockEnchoSw0.Location = New System.Drawing.Point(9, 17)
        Me.RadioBlockEnchoSw0.Name = "RadioBlockEnchoSw0"
        Me.RadioBlockEnchoSw0.Size = New System.Drawing.Size(52, 16)
        Me.RadioBlockEnchoSw0.TabIndex = 0
        Me.RadioBlockEnchoSw0.TabStop = True
        Me.RadioBlockEnchoSw0.Text = "しない"
        Me.RadioBlockEnchoSw0.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Txt震度慣性力)
        Me.GroupBox7.Controls.Add(Me.Label237)
        Me.GroupBox7.Controls.Add(Me.Txt震度土圧)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Location = New System.Drawing.Point(13, 237)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(222, 74)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "設計震度kh"
        '
        'Txt震度慣性力
        '
        Me.Txt震度慣性力.Location = New System.Drawing.Point(110, 41)
        Me.Txt震度慣性力.Name = "Txt震度慣性力"
        Me.Txt震度慣性力.Size = New System.Drawing.Size(45, 19)
        Me.Txt震度慣性力.TabIndex = 4
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(8, 44)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(53, 12)
        Me.Label237.TabIndex = 3
        Me.Label237.Text = "慣性力用"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(89, 12)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "土圧／動水圧用"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Button4)
        Me.GroupBox32.Location = New System.Drawing.Point(271, 327)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(184, 66)
        Me.GroupBox32.TabIndex = 5
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "単位体積重量(kN/m3)"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(21, 30)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(63, 23)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "詳細"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TabPage重力式
        '
        Me.TabPage重力式.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage重力式.Controls.Add(Me.Groupe0Sw)
        Me.TabPage重力式.Controls.Add(Me.Group部分係数)
        Me.TabPage重力式.Controls.Add(Me.Groupビショップ用出力)
        Me.TabPage重力式.Controls.Add(Me.BtnH1)
        Me.TabPage重力式.Controls.Add(Me.GroupBox31)
        Me.TabPage重力式.Controls.Add(Me.GroupBox17)
        Me.TabPage重力式.Controls.Add(Me.Group安全率)
        Me.TabPage重力式.Controls.Add(Me.GroupBox26)
        Me.TabPage重力式.Controls.Add(Me.GroupBox15)
        Me.TabPage重力式.Location = New System.Drawing.Point(4, 22)
        Me.TabPage重力式.Name = "TabPage重力式"
        Me.TabPage重力式.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage重力式.Size = New System.Drawing.Size(969, 587)
        Me.TabPage重力式.TabIndex = 0
        Me.TabPage重力式.Text = "重力式"
        '
        'Groupe0Sw
        '
        Me.Groupe0Sw.Controls.Add(Me.Label48)
        Me.Groupe0Sw.Controls.Add(Me.Chke0Sw)
        Me.Groupe0Sw.Location = New System.Drawing.Point(190, 321)
        Me.Groupe0Sw.Name = "Groupe0Sw"
        Me.Groupe0Sw.Size = New System.Drawing.Size(168, 65)
        Me.Groupe0Sw.TabIndex = 7
        Me.Groupe0Sw.TabStop = False
        Me.Groupe0Sw.Text = "底面反力"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(7, 20)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(135, 12)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "偏心量 e<0 の場合の反力"
        '
        'Chke0Sw
        '
        Me.Chke0Sw.AutoSize = True
        Me.Chke0Sw.Location = New System.Drawing.Point(17, 39)
        Me.Chke0Sw.Name = "Chke0Sw"
        Me.Chke0Sw.Size = New System.Drawing.Size(87, 16)
        Me.Chke0Sw.TabIndex = 1
        Me.Chke0Sw.Text = "等分布とする"
        Me.Chke0Sw.UseVisualStyleBackColor = True
        '
        'Group部分係数
        '
        Me.Group部分係数.Controls.Add(Me.GroupBox45)
        Me.Group部分係数.Controls.Add(Me.Btn部分係数詳細重力式)
        Me.Group部分係数.Location = New System.Drawing.Point(261, 15)
        Me.Group部分係数.Name = "Group部分係数"
        Me.Group部分係数.Size = New System.Drawing.Size(180, 143)
        Me.Group部分係数.TabIndex = 1
        Me.Group部分係数.TabStop = False
        Me.Group部分係数.Text = "部分係数"
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR5)
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR4)
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR3)
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR2)
        Me.GroupBox45.Controls.Add(Me.Label41)
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR1)
        Me.GroupBox45.Controls.Add(Me.Label138)
        Me.GroupBox45.Controls.Add(Me.TxtGanmaR0)
        Me.GroupBox45.Controls.Add(Me.Label130)
        Me.GroupBox45.Controls.Add(Me.Label131)
        Me.GroupBox45.Controls.Add(Me.Label137)
        Me.GroupBox45.Location = New System.Drawing.Point(13, 46)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(156, 84)
        Me.GroupBox45.TabIndex = 258
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "支持力γR"
        '
        'TxtGanmaR5
        '
        Me.TxtGanmaR5.Location = New System.Drawing.Point(118, 57)
        Me.TxtGanmaR5.Name = "TxtGanmaR5"
        Me.TxtGanmaR5.Size = New System.Drawing.Size(30, 19)
        Me.TxtGanmaR5.TabIndex = 5
        '
        'TxtGanmaR4
        '
        Me.TxtGanmaR4.Location = New System.Drawing.Point(82, 57)
        Me.TxtGanmaR4.Name = "TxtGanmaR4"
        Me.TxtGanmaR4.Size = New System.Drawing.Size(30, 19)
        Me.TxtGanmaR4.TabIndex = 4
        '
        'TxtGanmaR3
        '
        Me.TxtGanmaR3.Location = New System.Drawing.Point(46, 57)
        Me.TxtGanmaR3.Name = "TxtGanmaR3"
        Me.TxtGanmaR3.Size = New System.Drawing.Size(30, 19)
        Me.TxtGanmaR3.TabIndex = 3
        '
        'TxtGanmaR2
        '
        Me.TxtGanmaR2.Location = New System.Drawing.Point(118, 35)
        Me.TxtGanmaR2.Name = "TxtGanmaR2"
        Me.TxtGanmaR2.Size = New System.Drawing.Size(30, 19)
        Me.TxtGanmaR2.TabIndex = 2
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(45, 20)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 12)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "永続"
        '
        'TxtGanmaR1
        '
        Me.TxtGanmaR1.Location = New System.Drawing.Point(82, 35)
        Me.TxtGanmaR1.Name = "TxtGanmaR1"
        Me.TxtGanmaR1.Size = New System.Drawing.Size(30, 19)
        Me.TxtGanmaR1.TabIndex = 1
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(82, 20)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(29, 12)
        Me.Label138.TabIndex = 14
        Me.Label138.Text = "地震"
        '
        'TxtGanmaR0
        '
        Me.TxtGanmaR0.Location = New System.Drawing.Point(46, 35)
        Me.TxtGanmaR0.Name = "TxtGanmaR0"
        Me.TxtGanmaR0.Size = New System.Drawing.Size(30, 19)
        Me.TxtGanmaR0.TabIndex = 0
        Me.TxtGanmaR0.Text = "1.00"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(118, 20)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(29, 12)
        Me.Label130.TabIndex = 16
        Me.Label130.Text = "異常"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(5, 38)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(41, 12)
        Me.Label131.TabIndex = 0
        Me.Label131.Text = "砂質土"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(5, 60)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(41, 12)
        Me.Label137.TabIndex = 3
        Me.Label137.Text = "粘性土"
        '
        'Btn部分係数詳細重力式
        '
        Me.Btn部分係数詳細重力式.Location = New System.Drawing.Point(50, 16)
        Me.Btn部分係数詳細重力式.Name = "Btn部分係数詳細重力式"
        Me.Btn部分係数詳細重力式.Size = New System.Drawing.Size(114, 23)
        Me.Btn部分係数詳細重力式.TabIndex = 0
        Me.Btn部分係数詳細重力式.Text = "部分係数詳細"
        Me.Btn部分係数詳細重力式.UseVisualStyleBackColor = True
        '
        'Groupビショップ用出力
        '
        Me.Groupビショップ用出力.Controls.Add(Me.RadioBishopOutSw1)
        Me.Groupビショップ用出力.Controls.Add(Me.RadioBishopOutSw0)
    End Sub
End Class
