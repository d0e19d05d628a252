Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.BtnH10.Image = CType(resources.GetObject("BtnH10.Image"), System.Drawing.Image)
        Me.BtnH10.Location = New System.Drawing.Point(172, 1)
        Me.BtnH10.Name = "BtnH10"
        Me.BtnH10.Size = New System.Drawing.Size(24, 24)
        Me.BtnH10.TabIndex = 283
        Me.BtnH10.TabStop = False
        Me.BtnH10.Tag = "30"
        Me.BtnH10.UseVisualStyleBackColor = True
        '
        'TabPage土圧
        '
        Me.TabPage土圧.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage土圧.Controls.Add(Me.Panel土圧)
        Me.TabPage土圧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage土圧.Name = "TabPage土圧"
        Me.TabPage土圧.Size = New System.Drawing.Size(316, 117)
        Me.TabPage土圧.TabIndex = 2
        Me.TabPage土圧.Text = "土圧"
        '
        'Panel土圧
        '
        Me.Panel土圧.Controls.Add(Me.BtnH6)
        Me.Panel土圧.Controls.Add(Me.GroupBox37)
        Me.Panel土圧.Controls.Add(Me.GroupBox35)
        Me.Panel土圧.Location = New System.Drawing.Point(581, 0)
        Me.Panel土圧.Name = "Panel土圧"
        Me.Panel土圧.Size = New System.Drawing.Size(205, 422)
        Me.Panel土圧.TabIndex = 12
        '
        'BtnH6
        '
        Me.BtnH6.Image = CType(resources.GetObject("BtnH6.Image"), System.Drawing.Image)
        Me.BtnH6.Location = New System.Drawing.Point(172, 1)
        Me.BtnH6.Name = "BtnH6"
        Me.BtnH6.Size = New System.Drawing.Size(24, 24)
        Me.BtnH6.TabIndex = 283
        Me.BtnH6.TabStop = False
        Me.BtnH6.Tag = "30"
        Me.BtnH6.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label119)
        Me.GroupBox37.Controls.Add(Me.Label209)
        Me.GroupBox37.Controls.Add(Me.Label210)
        Me.GroupBox37.Controls.Add(Me.Label212)
        Me.GroupBox37.Controls.Add(Me.Label142)
        Me.GroupBox37.Controls.Add(Me.Label144)
        Me.GroupBox37.Controls.Add(Me.Label145)
        Me.GroupBox37.Controls.Add(Me.Label143)
        Me.GroupBox37.Controls.Add(Me.Label147)
        Me.GroupBox37.Controls.Add(Me.Label148)
        Me.GroupBox37.Controls.Add(Me.Label151)
        Me.GroupBox37.Controls.Add(Me.Label134)
        Me.GroupBox37.Controls.Add(Me.Label146)
        Me.GroupBox37.Controls.Add(Me.Label125)
        Me.GroupBox37.Controls.Add(Me.Label120)
        Me.GroupBox37.Controls.Add(Me.Label117)
        Me.GroupBox37.Controls.Add(Me.Label150)
        Me.GroupBox37.Controls.Add(Me.Button19)
        Me.GroupBox37.Controls.Add(Me.Label124)
        Me.GroupBox37.Controls.Add(Me.Label118)
        Me.GroupBox37.Controls.Add(Me.Label211)
        Me.GroupBox37.Controls.Add(Me.Label139)
        Me.GroupBox37.Controls.Add(Me.Label136)
        Me.GroupBox37.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox37.Location = New System.Drawing.Point(9, 251)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(175, 165)
        Me.GroupBox37.TabIndex = 257
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "土圧詳細"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label119.Location = New System.Drawing.Point(16, 83)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(17, 12)
        Me.Label119.TabIndex = 4
        Me.Label119.Text = "Φ"
        Me.ToolTip1.SetToolTip(Me.Label119, "内部摩擦角(度)")
        '
        'Label209
        '
        Me.Label209.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label209.Location = New System.Drawing.Point(120, 97)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(46, 12)
        Me.Label209.TabIndex = 23
        Me.Label209.Text = "99.9"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label210.Location = New System.Drawing.Point(94, 97)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(29, 12)
        Me.Label210.TabIndex = 22
        Me.Label210.Text = "Φ下"
        Me.ToolTip1.SetToolTip(Me.Label210, "内部摩擦角(度)")
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label212.Location = New System.Drawing.Point(16, 97)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(29, 12)
        Me.Label212.TabIndex = 20
        Me.Label212.Text = "Φ下"
        Me.ToolTip1.SetToolTip(Me.Label212, "内部摩擦角(度)")
        '
        'Label142
        '
        Me.Label142.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label142.Location = New System.Drawing.Point(120, 68)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(46, 12)
        Me.Label142.TabIndex = 19
        Me.Label142.Text = "99.9"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label144
        '
        Me.Label144.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label144.Location = New System.Drawing.Point(120, 83)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(46, 12)
        Me.Label144.TabIndex = 17
        Me.Label144.Text = "99.9"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label145
        '
        Me.Label145.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label145.Location = New System.Drawing.Point(120, 40)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(46, 12)
        Me.Label145.TabIndex = 16
        Me.Label145.Text = "99.9"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label143
        '
        Me.Label143.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label143.Location = New System.Drawing.Point(120, 54)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(46, 12)
        Me.Label143.TabIndex = 18
        Me.Label143.Text = "99.9"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label147.Location = New System.Drawing.Point(94, 40)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(17, 12)
        Me.Label147.TabIndex = 14
        Me.Label147.Text = "β"
        Me.ToolTip1.SetToolTip(Me.Label147, "地表面傾斜角(仰角＋)(度)")
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label148.Location = New System.Drawing.Point(94, 83)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(17, 12)
        Me.Label148.TabIndex = 13
        Me.Label148.Text = "Φ"
        Me.ToolTip1.SetToolTip(Me.Label148, "内部摩擦角(度)")
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label151.Location = New System.Drawing.Point(89, 21)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(29, 12)
        Me.Label151.TabIndex = 11
        Me.Label151.Text = "陸側"
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label134.Location = New System.Drawing.Point(36, 82)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(46, 12)
        Me.Label134.TabIndex = 8
        Me.Label134.Text = "99.9"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label146.Location = New System.Drawing.Point(94, 54)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(17, 12)
        Me.Label146.TabIndex = 15
        Me.Label146.Text = "δ"
        Me.ToolTip1.SetToolTip(Me.Label146, "壁面摩擦角(度)")
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label125.Location = New System.Drawing.Point(36, 41)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(46, 12)
        Me.Label125.TabIndex = 7
        Me.Label125.Text = "99.9"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label120.Location = New System.Drawing.Point(16, 40)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(17, 12)
        Me.Label120.TabIndex = 5
        Me.Label120.Text = "β"
        Me.ToolTip1.SetToolTip(Me.Label120, "地表面傾斜角(仰角＋)(度)")
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label117.Location = New System.Drawing.Point(11, 21)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(29, 12)
        Me.Label117.TabIndex = 2
        Me.Label117.Text = "海側"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label150.Location = New System.Drawing.Point(94, 68)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(17, 12)
        Me.Label150.TabIndex = 12
        Me.Label150.Text = "ω"
        Me.ToolTip1.SetToolTip(Me.Label150, "上載荷重(kN/m2)")
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(83, 120)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(69, 39)
        Me.Button19.TabIndex = 1
        Me.Button19.Text = "詳細"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label124.Location = New System.Drawing.Point(16, 54)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(17, 12)
        Me.Label124.TabIndex = 6
        Me.Label124.Text = "δ"
        Me.ToolTip1.SetToolTip(Me.Label124, "壁面摩擦角(度)")
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label118.Location = New System.Drawing.Point(16, 68)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(17, 12)
        Me.Label118.TabIndex = 3
        Me.Label118.Text = "ω"
        Me.ToolTip1.SetToolTip(Me.Label118, "上載荷重(kN/m2)")
        '
        'Label211
        '
        Me.Label211.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label211.Location = New System.Drawing.Point(36, 96)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(46, 12)
        Me.Label211.TabIndex = 21
        Me.Label211.Text = "99.9"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label139
        '
        Me.Label139.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label139.Location = New System.Drawing.Point(36, 68)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(46, 12)
        Me.Label139.TabIndex = 10
        Me.Label139.Text = "999.999"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label136.Location = New System.Drawing.Point(36, 53)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(46, 12)
        Me.Label136.TabIndex = 9
        Me.Label136.Text = "99.9  "
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.GroupBox36)
        Me.GroupBox35.Controls.Add(Me.Label111)
        Me.GroupBox35.Controls.Add(Me.Label110)
        Me.GroupBox35.Controls.Add(Me.RadioButton65)
        Me.GroupBox35.Controls.Add(Me.RadioButton64)
        Me.GroupBox35.Controls.Add(Me.RadioButton62)
        Me.GroupBox35.Controls.Add(Me.Label109)
        Me.GroupBox35.Controls.Add(Me.Label106)
        Me.GroupBox35.Controls.Add(Me.Label108)
        Me.GroupBox35.Controls.Add(Me.RadioButton63)
        Me.GroupBox35.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(162, 240)
        Me.GroupBox35.TabIndex = 0
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "土圧作用点"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Button17)
        Me.GroupBox36.Controls.Add(Me.TextBox24)
        Me.GroupBox36.Location = New System.Drawing.Point(8, 175)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(144, 55)
        Me.GroupBox36.TabIndex = 13
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "ガイド高(標高) (m)"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(78, 19)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(51, 22)
        Me.Button17.TabIndex = 268
        Me.Button17.Text = "反映"
        Me.ToolTip1.SetToolTip(Me.Button17, "土圧作用点ガイド高を表示")
        Me.Button17.UseVisualStyleBackColor = True
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(10, 21)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(59, 19)
        Me.TextBox24.TabIndex = 266
        Me.ToolTip1.SetToolTip(Me.TextBox24, "ブロック構成点以外の土圧作用点の高さを指定します")
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label111.Location = New System.Drawing.Point(7, 88)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(17, 12)
        Me.Label111.TabIndex = 263
        Me.Label111.Text = "■"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label110.Location = New System.Drawing.Point(7, 19)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(17, 12)
        Me.Label110.TabIndex = 262
        Me.Label110.Text = "■"
        '
        'RadioButton65
        '
        Me.RadioButton65.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton65.Location = New System.Drawing.Point(84, 105)
        Me.RadioButton65.Name = "RadioButton65"
        Me.RadioButton65.Size = New System.Drawing.Size(69, 39)
        Me.RadioButton65.TabIndex = 261
        Me.RadioButton65.Tag = "65"
        Me.RadioButton65.Text = "編集"
        Me.RadioButton65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton65, "土圧作用点の編集")
        Me.RadioButton65.UseVisualStyleBackColor = True
        '
        'RadioButton64
        '
        Me.RadioButton64.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton64.Location = New System.Drawing.Point(84, 40)
        Me.RadioButton64.Name = "RadioButton64"
        Me.RadioButton64.Size = New System.Drawing.Size(69, 39)
        Me.RadioButton64.TabIndex = 260
        Me.RadioButton64.Tag = "64"
        Me.RadioButton64.Text = "編集"
        Me.RadioButton64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton64, "土圧作用点の編集")
        Me.RadioButton64.UseVisualStyleBackColor = True
        '
        'RadioButton62
        '
        Me.RadioButton62.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton62.Location = New System.Drawing.Point(9, 40)
        Me.RadioButton62.Name = "RadioButton62"
        Me.RadioButton62.Size = New System.Drawing.Size(69, 39)
        Me.RadioButton62.TabIndex = 14
        Me.RadioButton62.Tag = "62"
        Me.RadioButton62.Text = "登録・解除"
        Me.RadioButton62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton62, "土圧作用点の登録･解除")
        Me.RadioButton62.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.ForeColor = System.Drawing.Color.Blue
        Me.Label109.Location = New System.Drawing.Point(4, 153)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(118, 12)
        Me.Label109.TabIndex = 259
        Me.Label109.Text = "※標高の高い順に設定"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(30, 19)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(29, 12)
        Me.Label106.TabIndex = 257
        Me.Label106.Text = "海側"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(30, 88)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(29, 12)
        Me.Label108.TabIndex = 258
        Me.Label108.Text = "陸側"
        '
        'RadioButton63
        '
        Me.RadioButton63.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton63.Location = New System.Drawing.Point(9, 105)
        Me.RadioButton63.Name = "RadioButton63"
        Me.RadioButton63.Size = New System.Drawing.Size(69, 39)
        Me.RadioButton63.TabIndex = 15
        Me.RadioButton63.Tag = "63"
        Me.RadioButton63.Text = "登録・解除"
        Me.RadioButton63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioButton63, "土圧作用点の登録･解除")
        Me.RadioButton63.UseVisualStyleBackColor = True
        '
        'TabPage静水圧
        '
        Me.TabPage静水圧.Controls.Add(Me.Label483)
        Me.TabPage静水圧.Controls.Add(Me.GroupBox11)
        Me.TabPage静水圧.Controls.Add(Me.Pic静水圧形状1)
        Me.TabPage静水圧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage静水圧.Name = "TabPage静水圧"
        Me.TabPage静水圧.Size = New System.Drawing.Size(316, 117)
        Me.TabPage静水圧.TabIndex = 6
        Me.TabPage静水圧.Text = "静水圧"
        '
        'Label483
        '
        Me.Label483.AutoSize = True
        Me.Label483.ForeColor = System.Drawing.Color.Blue
        Me.Label483.Location = New System.Drawing.Point(372, 393)
        Me.Label483.Name = "Label483"
        Me.Label483.Size = New System.Drawing.Size(242, 12)
        Me.Label483.TabIndex = 185
        Me.Label483.Text = "※海側水位、陸側水位は、水位タブで設定します"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.GroupBox13)
        Me.GroupBox11.Controls.Add(Me.GroupBox23)
        Me.GroupBox11.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(188, 178)
        Me.GroupBox11.TabIndex = 96
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "作用範囲"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label255)
        Me.GroupBox13.Controls.Add(Me.RadioHanniSes_KagenSw1)
        Me.GroupBox13.Controls.Add(Me.RadioHanniSes_KagenSw0)
        Me.GroupBox13.Controls.Add(Me.TxtHanniSes_KagenHM)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 99)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(169, 69)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "下限高(m)"
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(108, 20)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(46, 12)
        Me.Label255.TabIndex = 0
        Me.Label255.Text = "99.999m"
        '
        'RadioHanniSes_KagenSw1
        '
        Me.RadioHanniSes_KagenSw1.AutoSize = True
        Me.RadioHanniSes_KagenSw1.Location = New System.Drawing.Point(10, 40)
        Me.RadioHanniSes_KagenSw1.Name = "RadioHanniSes_KagenSw1"
        Me.RadioHanniSes_KagenSw1.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniSes_KagenSw1.TabIndex = 1
        Me.RadioHanniSes_KagenSw1.TabStop = True
        Me.RadioHanniSes_KagenSw1.Text = "入力値(標高)"
        Me.RadioHanniSes_KagenSw1.UseVisualStyleBackColor = True
        '
        'RadioHanniSes_KagenSw0
        '
        Me.RadioHanniSes_KagenSw0.AutoSize = True
        Me.RadioHanniSes_KagenSw0.Location = New System.Drawing.Point(10, 18)
        Me.RadioHanniSes_KagenSw0.Name = "RadioHanniSes_KagenSw0"
        Me.RadioHanniSes_KagenSw0.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniSes_KagenSw0.TabIndex = 0
        Me.RadioHanniSes_KagenSw0.TabStop = True
        Me.RadioHanniSes_KagenSw0.Text = "自動(設置高)"
        Me.RadioHanniSes_KagenSw0.UseVisualStyleBackColor = True
        '
        'TxtHanniSes_KagenHM
        '
        Me.TxtHanniSes_KagenHM.Location = New System.Drawing.Point(101, 39)
        Me.TxtHanniSes_KagenHM.Name = "TxtHanniSes_KagenHM"
        Me.TxtHanniSes_KagenHM.Size = New System.Drawing.Size(61, 19)
        Me.TxtHanniSes_KagenHM.TabIndex = 1
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label302)
        Me.GroupBox23.Controls.Add(Me.RadioHanniSes_JogenSw1)
        Me.GroupBox23.Controls.Add(Me.RadioHanniSes_JogenSw0)
        Me.GroupBox23.Controls.Add(Me.TxtHanniSes_JogenHM)
        Me.GroupBox23.Location = New System.Drawing.Point(8, 19)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(169, 69)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "上限高(m)"
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(109, 20)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(46, 12)
        Me.Label302.TabIndex = 0
        Me.Label302.Text = "99.999m"
        '
        'RadioHanniSes_JogenSw1
        '
        Me.RadioHanniSes_JogenSw1.AutoSize = True
        Me.RadioHanniSes_JogenSw1.Location = New System.Drawing.Point(10, 40)
        Me.RadioHanniSes_JogenSw1.Name = "RadioHanniSes_JogenSw1"
        Me.RadioHanniSes_JogenSw1.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniSes_JogenSw1.TabIndex = 1
        Me.RadioHanniSes_JogenSw1.TabStop = True
        Me.RadioHanniSes_JogenSw1.Text = "入力値(標高)"
        Me.RadioHanniSes_JogenSw1.UseVisualStyleBackColor = True
        '
        'RadioHanniSes_JogenSw0
        '
        Me.RadioHanniSes_JogenSw0.AutoSize = True
        Me.RadioHanniSes_JogenSw0.Location = New System.Drawing.Point(10, 18)
        Me.RadioHanniSes_JogenSw0.Name = "RadioHanniSes_JogenSw0"
        Me.RadioHanniSes_JogenSw0.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniSes_JogenSw0.TabIndex = 0
        Me.RadioHanniSes_JogenSw0.TabStop = True
        Me.RadioHanniSes_JogenSw0.Text = "自動(天端高)"
        Me.RadioHanniSes_JogenSw0.UseVisualStyleBackColor = True
        '
        'TxtHanniSes_JogenHM
        '
        Me.TxtHanniSes_JogenHM.Location = New System.Drawing.Point(101, 39)
        Me.TxtHanniSes_JogenHM.Name = "TxtHanniSes_JogenHM"
        Me.TxtHanniSes_JogenHM.Size = New System.Drawing.Size(61, 19)
        Me.TxtHanniSes_JogenHM.TabIndex = 1
        '
        'Pic静水圧形状1
        '
        Me.Pic静水圧形状1.BackColor = System.Drawing.Color.Black
        Me.Pic静水圧形状1.Location = New System.Drawing.Point(8, 200)
        Me.Pic静水圧形状1.Name = "Pic静水圧形状1"
        Me.Pic静水圧形状1.Size = New System.Drawing.Size(358, 210)
        Me.Pic静水圧形状1.TabIndex = 94
        Me.Pic静水圧形状1.TabStop = False
        '
        'TabPage動水圧
        '
        Me.TabPage動水圧.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage動水圧.Controls.Add(Me.Label484)
        Me.TabPage動水圧.Controls.Add(Me.BtnH7)
        Me.TabPage動水圧.Controls.Add(Me.Label135)
        Me.TabPage動水圧.Controls.Add(Me.Pic動水圧)
        Me.TabPage動水圧.Controls.Add(Me.TextBox51)
        Me.TabPage動水圧.Controls.Add(Me.GroupBox12)
        Me.TabPage動水圧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage動水圧.Name = "TabPage動水圧"
        Me.TabPage動水圧.Size = New System.Drawing.Size(316, 117)
        Me.TabPage動水圧.TabIndex = 3
        Me.TabPage動水圧.Text = "動水圧"
        '
        'Label484
        '
        Me.Label484.AutoSize = True
        Me.Label484.ForeColor = System.Drawing.Color.Blue
        Me.Label484.Location = New System.Drawing.Point(372, 393)
        Me.Label484.Name = "Label484"
        Me.Label484.Size = New System.Drawing.Size(230, 12)
        Me.Label484.TabIndex = 285
        Me.Label484.Text = "※動水圧水位(海側)は、水位タブで設定します"
        '
        'BtnH7
        '
        Me.BtnH7.Image = CType(resources.GetObject("BtnH7.Image"), System.Drawing.Image)
        Me.BtnH7.Location = New System.Drawing.Point(753, 1)
        Me.BtnH7.Name = "BtnH7"
        Me.BtnH7.Size = New System.Drawing.Size(24, 24)
        Me.BtnH7.TabIndex = 284
        Me.BtnH7.TabStop = False
        Me.BtnH7.Tag = "33"
        Me.BtnH7.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(224, 28)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(100, 12)
        Me.Label135.TabIndex = 8
        Me.Label135.Text = "水深Hの地盤高(m)"
        '
        'Pic動水圧
        '
        Me.Pic動水圧.BackColor = System.Drawing.Color.Black
        Me.Pic動水圧.Image = CType(resources.GetObject("Pic動水圧.Image"), System.Drawing.Image)
        Me.Pic動水圧.Location = New System.Drawing.Point(8, 200)
        Me.Pic動水圧.Name = "Pic動水圧"
        Me.Pic動水圧.Size = New System.Drawing.Size(358, 210)
        Me.Pic動水圧.TabIndex = 94
        Me.Pic動水圧.TabStop = False
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(330, 25)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(61, 19)
        Me.TextBox51.TabIndex = 1
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GroupBox49)
        Me.GroupBox12.Controls.Add(Me.GroupBox30)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(201, 178)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "作用範囲"
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.Lbl動水圧上限高自動)
        Me.GroupBox49.Controls.Add(Me.RadioHanniDos_JogenSw1)
        Me.GroupBox49.Controls.Add(Me.RadioHanniDos_JogenSw0)
        Me.GroupBox49.Controls.Add(Me.TxtHanniDos_JogenHM)
        Me.GroupBox49.Location = New System.Drawing.Point(11, 19)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Size = New System.Drawing.Size(184, 69)
        Me.GroupBox49.TabIndex = 0
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "上限高(m)"
        '
        'Lbl動水圧上限高自動
        '
        Me.Lbl動水圧上限高自動.AutoSize = True
        Me.Lbl動水圧上限高自動.Location = New System.Drawing.Point(128, 20)
        Me.Lbl動水圧上限高自動.Name = "Lbl動水圧上限高自動"
        Me.Lbl動水圧上限高自動.Size = New System.Drawing.Size(46, 12)
        Me.Lbl動水圧上限高自動.TabIndex = 138
        Me.Lbl動水圧上限高自動.Text = "99.999m"
        '
        'RadioHanniDos_JogenSw1
        '
        Me.RadioHanniDos_JogenSw1.AutoSize = True
        Me.RadioHanniDos_JogenSw1.Location = New System.Drawing.Point(10, 40)
        Me.RadioHanniDos_JogenSw1.Name = "RadioHanniDos_JogenSw1"
        Me.RadioHanniDos_JogenSw1.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniDos_JogenSw1.TabIndex = 1
        Me.RadioHanniDos_JogenSw1.TabStop = True
        Me.RadioHanniDos_JogenSw1.Text = "入力値(標高)"
        Me.RadioHanniDos_JogenSw1.UseVisualStyleBackColor = True
        '
        'RadioHanniDos_JogenSw0
        '
        Me.RadioHanniDos_JogenSw0.AutoSize = True
        Me.RadioHanniDos_JogenSw0.Location = New System.Drawing.Point(10, 18)
        Me.RadioHanniDos_JogenSw0.Name = "RadioHanniDos_JogenSw0"
        Me.RadioHanniDos_JogenSw0.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniDos_JogenSw0.TabIndex = 0
        Me.RadioHanniDos_JogenSw0.TabStop = True
        Me.RadioHanniDos_JogenSw0.Text = "自動(天端高)"
        Me.RadioHanniDos_JogenSw0.UseVisualStyleBackColor = True
        '
        'TxtHanniDos_JogenHM
        '
        Me.TxtHanniDos_JogenHM.Location = New System.Drawing.Point(112, 39)
        Me.TxtHanniDos_JogenHM.Name = "TxtHanniDos_JogenHM"
        Me.TxtHanniDos_JogenHM.Size = New System.Drawing.Size(61, 19)
        Me.TxtHanniDos_JogenHM.TabIndex = 136
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Lbl動水圧下限高自動)
        Me.GroupBox30.Controls.Add(Me.RadioHanniDos_KagenSw1)
        Me.GroupBox30.Controls.Add(Me.RadioHanniDos_KagenSw0)
        Me.GroupBox30.Controls.Add(Me.TxtHanniDos_KagenHM)
        Me.GroupBox30.Location = New System.Drawing.Point(11, 99)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(184, 69)
        Me.GroupBox30.TabIndex = 1
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "下限高Y(m)"
        '
        'Lbl動水圧下限高自動
        '
        Me.Lbl動水圧下限高自動.AutoSize = True
        Me.Lbl動水圧下限高自動.Location = New System.Drawing.Point(128, 20)
        Me.Lbl動水圧下限高自動.Name = "Lbl動水圧下限高自動"
        Me.Lbl動水圧下限高自動.Size = New System.Drawing.Size(46, 12)
        Me.Lbl動水圧下限高自動.TabIndex = 138
        Me.Lbl動水圧下限高自動.Text = "99.999m"
        '
        'RadioHanniDos_KagenSw1
        '
        Me.RadioHanniDos_KagenSw1.AutoSize = True
        Me.RadioHanniDos_KagenSw1.Location = New System.Drawing.Point(10, 40)
        Me.RadioHanniDos_KagenSw1.Name = "RadioHanniDos_KagenSw1"
        Me.RadioHanniDos_KagenSw1.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniDos_KagenSw1.TabIndex = 1
        Me.RadioHanniDos_KagenSw1.TabStop = True
        Me.RadioHanniDos_KagenSw1.Text = "入力値(標高)"
        Me.RadioHanniDos_KagenSw1.UseVisualStyleBackColor = True
        '
        'RadioHanniDos_KagenSw0
        '
        Me.RadioHanniDos_KagenSw0.AutoSize = True
        Me.RadioHanniDos_KagenSw0.Location = New System.Drawing.Point(10, 18)
        Me.RadioHanniDos_KagenSw0.Name = "RadioHanniDos_KagenSw0"
        Me.RadioHanniDos_KagenSw0.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniDos_KagenSw0.TabIndex = 0
        Me.RadioHanniDos_KagenSw0.TabStop = True
        Me.RadioHanniDos_KagenSw0.Text = "自動(設置高)"
        Me.RadioHanniDos_KagenSw0.UseVisualStyleBackColor = True
        '
        'TxtHanniDos_KagenHM
        '
        Me.TxtHanniDos_KagenHM.Location = New System.Drawing.Point(112, 39)
        Me.TxtHanniDos_KagenHM.Name = "TxtHanniDos_KagenHM"
        Me.TxtHanniDos_KagenHM.Size = New System.Drawing.Size(61, 19)
        Me.TxtHanniDos_KagenHM.TabIndex = 136
        '
        'TabPage他外力集中
        '
        Me.TabPage他外力集中.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage他外力集中.Controls.Add(Me.Panel132)
        Me.TabPage他外力集中.Controls.Add(Me.Panel113)
        Me.TabPage他外力集中.Controls.Add(Me.Panel114)
        Me.TabPage他外力集中.Controls.Add(Me.Panel123)
        Me.TabPage他外力集中.Controls.Add(Me.Panel125)
        Me.TabPage他外力集中.Controls.Add(Me.Panel126)
        Me.TabPage他外力集中.Controls.Add(Me.Panel131)
        Me.TabPage他外力集中.Controls.Add(Me.Panel111)
        Me.TabPage他外力集中.Controls.Add(Me.Panel112)
        Me.TabPage他外力集中.Controls.Add(Me.Panel110)
        Me.TabPage他外力集中.Controls.Add(Me.Btn他外力部分係数集中)
        Me.TabPage他外力集中.Controls.Add(Me.Panel161)
        Me.TabPage他外力集中.Controls.Add(Me.Button34)
        Me.TabPage他外力集中.Controls.Add(Me.Panel147)
        Me.TabPage他外力集中.Controls.Add(Me.Panel150)
        Me.TabPage他外力集中.Controls.Add(Me.Panel135)
        Me.TabPage他外力集中.Controls.Add(Me.Panel124)
        Me.TabPage他外力集中.Controls.Add(Me.Panel117)
        Me.TabPage他外力集中.Controls.Add(Me.Panel118)
        Me.TabPage他外力集中.Controls.Add(Me.Panel119)
        Me.TabPage他外力集中.Controls.Add(Me.Panel120)
        Me.TabPage他外力集中.Controls.Add(Me.Panel121)
        Me.TabPage他外力集中.Controls.Add(Me.Panel122)
        Me.TabPage他外力集中.Controls.Add(Me.BtnH8)
        Me.TabPage他外力集中.Controls.Add(Me.Label104)
        Me.TabPage他外力集中.Controls.Add(Me.Label116)
        Me.TabPage他外力集中.Controls.Add(Me.Panel他外力集中分布共通部)
        Me.TabPage他外力集中.Controls.Add(Me.AeC_GRID他外力集中)
        Me.TabPage他外力集中.Location = New System.Drawing.Point(4, 22)
        Me.TabPage他外力集中.Name = "TabPage他外力集中"
        Me.TabPage他外力集中.Size = New System.Drawing.Size(316, 117)
        Me.TabPage他外力集中.TabIndex = 4
        Me.TabPage他外力集中.Text = "他外力集中VH"
        '
        'Panel132
        '
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel132.Controls.Add(Me.Label278)
        Me.Panel132.Location = New System.Drawing.Point(303, 218)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(86, 20)
        Me.Panel132.TabIndex = 379
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(2, 3)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(49, 12)
        Me.Label278.TabIndex = 20
        Me.Label278.Text = "水平力H"
        '
        'Panel113
        '
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.Label271)
        Me.Panel113.Location = New System.Drawing.Point(303, 182)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(86, 19)
        Me.Panel113.TabIndex = 378
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(2, 3)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(49, 12)
        Me.Label271.TabIndex = 20
        Me.Label271.Text = "水平力H"
        '
        'Panel114
        '
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.Label272)
        Me.Panel114.Location = New System.Drawing.Point(303, 164)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(86, 19)
        Me.Panel114.TabIndex = 377
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(2, 3)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(49, 12)
        Me.Label272.TabIndex = 20
        Me.Label272.Text = "鉛直力V"
        '
        'Panel123
        '
        Me.Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel123.Controls.Add(Me.Label273)
        Me.Panel123.Location = New System.Drawing.Point(303, 146)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(86, 19)
        Me.Panel123.TabIndex = 376
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(2, 3)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(49, 12)
        Me.Label273.TabIndex = 20
        Me.Label273.Text = "水平力H"
        '
        'Panel125
        '
        Me.Panel125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel125.Controls.Add(Me.Label274)
        Me.Panel125.Location = New System.Drawing.Point(278, 164)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(26, 37)
        Me.Panel125.TabIndex = 375
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label274.Location = New System.Drawing.Point(3, 11)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(20, 13)
        Me.Label274.TabIndex = 3
        Me.Label274.Text = "④"
        '
        'Panel126
        '
        Me.Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel126.Controls.Add(Me.Label276)
        Me.Panel126.Location = New System.Drawing.Point(303, 128)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(86, 19)
        Me.Panel126.TabIndex = 374
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(2, 3)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(49, 12)
        Me.Label276.TabIndex = 20
        Me.Label276.Text = "鉛直力V"
        '
        'Panel131
        '
        Me.Panel131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel131.Controls.Add(Me.Label277)
        Me.Panel131.Location = New System.Drawing.Point(278, 128)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(26, 37)
        Me.Panel131.TabIndex = 373
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label277.Location = New System.Drawing.Point(3, 12)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(20, 13)
        Me.Label277.TabIndex = 3
        Me.Label277.Text = "③"
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.Label264)
        Me.Panel111.Location = New System.Drawing.Point(303, 110)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(86, 19)
        Me.Panel111.TabIndex = 372
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(2, 3)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(49, 12)
        Me.Label264.TabIndex = 20
        Me.Label264.Text = "水平力H"
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.Label266)
        Me.Panel112.Location = New System.Drawing.Point(303, 92)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(86, 19)
        Me.Panel112.TabIndex = 371
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Location = New System.Drawing.Point(2, 3)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(49, 12)
        Me.Label266.TabIndex = 20
        Me.Label266.Text = "鉛直力V"
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.Label263)
        Me.Panel110.Location = New System.Drawing.Point(303, 74)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(86, 19)
        Me.Panel110.TabIndex = 370
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(2, 3)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(49, 12)
        Me.Label263.TabIndex = 20
        Me.Label263.Text = "水平力H"
        '
        'Btn他外力部分係数集中
        '
        Me.Btn他外力部分係数集中.Location = New System.Drawing.Point(145, 285)
        Me.Btn他外力部分係数集中.Name = "Btn他外力部分係数集中"
        Me.Btn他外力部分係数集中.Size = New System.Drawing.Size(129, 34)
        Me.Btn他外力部分係数集中.TabIndex = 11
        Me.Btn他外力部分係数集中.Text = "他外力の部分係数"
        Me.Btn他外力部分係数集中.UseVisualStyleBackColor = True
        '
        'Panel161
        '
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.Lbl他外力集中タブ検討ケースNo)
        Me.Panel161.Location = New System.Drawing.Point(278, 18)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(111, 39)
        Me.Panel161.TabIndex = 362
        '
        'Lbl他外力集中タブ検討ケースNo
        '
        Me.Lbl他外力集中タブ検討ケースNo.AutoSize = True
        Me.Lbl他外力集中タブ検討ケースNo.Location = New System.Drawing.Point(27, 13)
        Me.Lbl他外力集中タブ検討ケースNo.Name = "Lbl他外力集中タブ検討ケースNo"
        Me.Lbl他外力集中タブ検討ケースNo.Size = New System.Drawing.Size(41, 12)
        Me.Lbl他外力集中タブ検討ケースNo.TabIndex = 3
        Me.Lbl他外力集中タブ検討ケースNo.Text = "他外力"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(10, 285)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(130, 35)
        Me.Button34.TabIndex = 10
        Me.Button34.Text = "すべてコピー"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Panel147
        '
        Me.Panel147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel147.Controls.Add(Me.Label288)
        Me.Panel147.Location = New System.Drawing.Point(303, 200)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(86, 19)
        Me.Panel147.TabIndex = 337
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(2, 3)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(49, 12)
        Me.Label288.TabIndex = 20
        Me.Label288.Text = "鉛直力V"
        '
        'Panel150
        '
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.Label290)
        Me.Panel150.Location = New System.Drawing.Point(278, 200)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(26, 38)
        Me.Panel150.TabIndex = 334
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label290.Location = New System.Drawing.Point(3, 11)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(20, 13)
        Me.Label290.TabIndex = 3
        Me.Label290.Text = "⑤"
        '
        'Panel135
        '
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel135.Controls.Add(Me.Label275)
        Me.Panel135.Location = New System.Drawing.Point(278, 92)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(26, 37)
        Me.Panel135.TabIndex = 316
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label275.Location = New System.Drawing.Point(3, 11)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(20, 13)
        Me.Label275.TabIndex = 3
        Me.Label275.Text = "②"
        '
        'Panel124
        '
        Me.Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel124.Controls.Add(Me.Label265)
        Me.Panel124.Location = New System.Drawing.Point(303, 56)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(86, 19)
        Me.Panel124.TabIndex = 309
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(2, 3)

    End Sub

End Class
