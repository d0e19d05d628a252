Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'Group津波式AB
        '
        Me.Group津波式AB.Text = "津波式詳細"
        '
        'TxtIitaB
        '
        Me.TxtIitaB.Location = New System.Drawing.Point(272, 41)
        Me.TxtIitaB.Name = "TxtIitaB"
        Me.TxtIitaB.Size = New System.Drawing.Size(61, 19)
        Me.TxtIitaB.TabIndex = 174
        '
        'Label441
        '
        Me.Label441.AutoSize = True
        Me.Label441.Location = New System.Drawing.Point(228, 45)
        Me.Label441.Name = "Label441"
        Me.Label441.Size = New System.Drawing.Size(42, 12)
        Me.Label441.TabIndex = 173
        Me.Label441.Text = "ηB(m)"
        '
        'Label440
        '
        Me.Label440.AutoSize = True
        Me.Label440.Location = New System.Drawing.Point(8, 45)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(137, 12)
        Me.Label440.TabIndex = 172
        Me.Label440.Text = "陸側の基準面からの下げ幅"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label481)
        Me.Panel13.Controls.Add(Me.Label482)
        Me.Panel13.Controls.Add(Me.Label242)
        Me.Panel13.Controls.Add(Me.Label239)
        Me.Panel13.Controls.Add(Me.Label443)
        Me.Panel13.Controls.Add(Me.Label442)
        Me.Panel13.Controls.Add(Me.Label426)
        Me.Panel13.Controls.Add(Me.Label234)
        Me.Panel13.Controls.Add(Me.Label414)
        Me.Panel13.Controls.Add(Me.Label235)
        Me.Panel13.Controls.Add(Me.LblP1)
        Me.Panel13.Controls.Add(Me.Label236)
        Me.Panel13.Controls.Add(Me.Label238)
        Me.Panel13.Controls.Add(Me.Label240)
        Me.Panel13.Controls.Add(Me.Label244)
        Me.Panel13.Location = New System.Drawing.Point(10, 69)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(323, 277)
        Me.Panel13.TabIndex = 171
        '
        'Label481
        '
        Me.Label481.AutoSize = True
        Me.Label481.ForeColor = System.Drawing.Color.Blue
        Me.Label481.Location = New System.Drawing.Point(25, 258)
        Me.Label481.Name = "Label481"
        Me.Label481.Size = New System.Drawing.Size(155, 12)
        Me.Label481.TabIndex = 189
        Me.Label481.Text = "浮力水位海側／陸側：静水面"
        '
        'Label482
        '
        Me.Label482.AutoSize = True
        Me.Label482.ForeColor = System.Drawing.Color.Blue
        Me.Label482.Location = New System.Drawing.Point(9, 242)
        Me.Label482.Name = "Label482"
        Me.Label482.Size = New System.Drawing.Size(128, 12)
        Me.Label482.TabIndex = 188
        Me.Label482.Text = "※【水位】タブの設定方法"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(31, 150)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(224, 12)
        Me.Label242.TabIndex = 101
        Me.Label242.Text = "pL：直立壁背面下端における揚圧力(kN/m2)"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(31, 118)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(188, 12)
        Me.Label239.TabIndex = 100
        Me.Label239.Text = "p2：直立壁背面における負圧(kN/m2)"
        '
        'Label443
        '
        Me.Label443.AutoSize = True
        Me.Label443.Location = New System.Drawing.Point(9, 70)
        Me.Label443.Name = "Label443"
        Me.Label443.Size = New System.Drawing.Size(35, 12)
        Me.Label443.TabIndex = 99
        Me.Label443.Text = "pL=p2"
        '
        'Label442
        '
        Me.Label442.AutoSize = True
        Me.Label442.Location = New System.Drawing.Point(9, 38)
        Me.Label442.Name = "Label442"
        Me.Label442.Size = New System.Drawing.Size(67, 12)
        Me.Label442.TabIndex = 98
        Me.Label442.Text = "p2=ρ0gηB"
        '
        'Label426
        '
        Me.Label426.Location = New System.Drawing.Point(189, 217)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(107, 12)
        Me.Label426.TabIndex = 97
        Me.Label426.Text = "国土交通省 港湾局"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(9, 201)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(195, 12)
        Me.Label234.TabIndex = 37
        Me.Label234.Text = "参照：防波堤の耐津波設計ガイドライン"
        '
        'Label414
        '
        Me.Label414.Location = New System.Drawing.Point(9, 173)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(296, 34)
        Me.Label414.TabIndex = 36
        Me.Label414.Text = "参照：平成23年東日本大震災を踏まえた漁港施設の地震・津波対策の基本的な考え方   " & _
        "                        水産庁"
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(9, 54)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(35, 12)
        Me.Label235.TabIndex = 32
        Me.Label235.Text = "pu=p1"
        '
        'LblP1
        '
        Me.LblP1.AutoSize = True
        Me.LblP1.Location = New System.Drawing.Point(9, 22)
        Me.LblP1.Name = "LblP1"
        Me.LblP1.Size = New System.Drawing.Size(70, 12)
        Me.LblP1.TabIndex = 31
        Me.LblP1.Text = "p1=2.2ρ0gai"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(9, 6)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(52, 12)
        Me.Label236.TabIndex = 9
        Me.Label236.Text = "η*=3.0ai"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(31, 134)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(224, 12)
        Me.Label238.TabIndex = 20
        Me.Label238.Text = "pu：直立壁前面下端における揚圧力(kN/m2)"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(31, 102)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(188, 12)
        Me.Label240.TabIndex = 19
        Me.Label240.Text = "p1：静水面における波圧強度(kN/m2)"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(25, 86)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(172, 12)
        Me.Label244.TabIndex = 17
        Me.Label244.Text = "η*：静水面上の波圧作用高さ(m)"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(228, 21)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(31, 12)
        Me.Label231.TabIndex = 170
        Me.Label231.Text = "ai(m)"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(8, 21)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(173, 12)
        Me.Label232.TabIndex = 163
        Me.Label232.Text = "入射津波の静水面上の高さ(振幅)"
        '
        'Txtai
        '
        Me.Txtai.Location = New System.Drawing.Point(272, 18)
        Me.Txtai.Name = "Txtai"
        Me.Txtai.Size = New System.Drawing.Size(61, 19)
        Me.Txtai.TabIndex = 160
        '
        'BtnH5
        '
        Me.BtnH5.Image = CType(resources.GetObject("BtnH5.Image"), System.Drawing.Image)
        Me.BtnH5.Location = New System.Drawing.Point(753, 1)
        Me.BtnH5.Name = "BtnH5"
        Me.BtnH5.Size = New System.Drawing.Size(24, 24)
        Me.BtnH5.TabIndex = 282
        Me.BtnH5.TabStop = False
        Me.BtnH5.Tag = "28"
        Me.BtnH5.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.GroupBox29)
        Me.GroupBox21.Controls.Add(Me.GroupBox28)
        Me.GroupBox21.Location = New System.Drawing.Point(227, 10)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(180, 178)
        Me.GroupBox21.TabIndex = 2
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "作用範囲"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label12)
        Me.GroupBox29.Controls.Add(Me.RadioHanniDo_KagenSw1)
        Me.GroupBox29.Controls.Add(Me.RadioHanniDo_KagenSw0)
        Me.GroupBox29.Controls.Add(Me.TextBox4)
        Me.GroupBox29.Location = New System.Drawing.Point(5, 97)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(169, 69)
        Me.GroupBox29.TabIndex = 1
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "下限高(m)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(108, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "99.999m"
        '
        'RadioHanniDo_KagenSw1
        '
        Me.RadioHanniDo_KagenSw1.AutoSize = True
        Me.RadioHanniDo_KagenSw1.Location = New System.Drawing.Point(10, 40)
        Me.RadioHanniDo_KagenSw1.Name = "RadioHanniDo_KagenSw1"
        Me.RadioHanniDo_KagenSw1.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniDo_KagenSw1.TabIndex = 1
        Me.RadioHanniDo_KagenSw1.TabStop = True
        Me.RadioHanniDo_KagenSw1.Text = "入力値(標高)"
        Me.RadioHanniDo_KagenSw1.UseVisualStyleBackColor = True
        '
        'RadioHanniDo_KagenSw0
        '
        Me.RadioHanniDo_KagenSw0.AutoSize = True
        Me.RadioHanniDo_KagenSw0.Location = New System.Drawing.Point(10, 18)
        Me.RadioHanniDo_KagenSw0.Name = "RadioHanniDo_KagenSw0"
        Me.RadioHanniDo_KagenSw0.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniDo_KagenSw0.TabIndex = 0
        Me.RadioHanniDo_KagenSw0.TabStop = True
        Me.RadioHanniDo_KagenSw0.Text = "自動(設置高)"
        Me.RadioHanniDo_KagenSw0.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(101, 39)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(61, 19)
        Me.TextBox4.TabIndex = 1
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Label1)
        Me.GroupBox28.Controls.Add(Me.RadioHanniHa_JogenSw1)
        Me.GroupBox28.Controls.Add(Me.RadioHanniHa_JogenSw0)
        Me.GroupBox28.Controls.Add(Me.TextBox89)
        Me.GroupBox28.Location = New System.Drawing.Point(5, 19)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(169, 69)
        Me.GroupBox28.TabIndex = 0
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "上限高(m)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(109, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "99.999m"
        '
        'RadioHanniHa_JogenSw1
        '
        Me.RadioHanniHa_JogenSw1.AutoSize = True
        Me.RadioHanniHa_JogenSw1.Location = New System.Drawing.Point(10, 40)
        Me.RadioHanniHa_JogenSw1.Name = "RadioHanniHa_JogenSw1"
        Me.RadioHanniHa_JogenSw1.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniHa_JogenSw1.TabIndex = 1
        Me.RadioHanniHa_JogenSw1.TabStop = True
        Me.RadioHanniHa_JogenSw1.Text = "入力値(標高)"
        Me.RadioHanniHa_JogenSw1.UseVisualStyleBackColor = True
        '
        'RadioHanniHa_JogenSw0
        '
        Me.RadioHanniHa_JogenSw0.AutoSize = True
        Me.RadioHanniHa_JogenSw0.Location = New System.Drawing.Point(10, 18)
        Me.RadioHanniHa_JogenSw0.Name = "RadioHanniHa_JogenSw0"
        Me.RadioHanniHa_JogenSw0.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniHa_JogenSw0.TabIndex = 0
        Me.RadioHanniHa_JogenSw0.TabStop = True
        Me.RadioHanniHa_JogenSw0.Text = "自動(天端高)"
        Me.RadioHanniHa_JogenSw0.UseVisualStyleBackColor = True
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(101, 39)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(61, 19)
        Me.TextBox89.TabIndex = 1
        '
        'GroupBox20
        '
        Me.GroupBox20.Location = New System.Drawing.Point(413, 10)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(88, 21)
        Me.GroupBox20.TabIndex = 100
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "GroupBox20"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Radio津波式D)
        Me.GroupBox3.Controls.Add(Me.Radio津波式C)
        Me.GroupBox3.Controls.Add(Me.Radio津波式B)
        Me.GroupBox3.Controls.Add(Me.Radio津波式A)
        Me.GroupBox3.Controls.Add(Me.Group波高)
        Me.GroupBox3.Controls.Add(Me.Radio合田式)
        Me.GroupBox3.Controls.Add(Me.Radio砕波)
        Me.GroupBox3.Controls.Add(Me.Radio重複波)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(213, 178)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "波圧式"
        '
        'Radio津波式D
        '
        Me.Radio津波式D.AutoSize = True
        Me.Radio津波式D.Location = New System.Drawing.Point(10, 150)
        Me.Radio津波式D.Name = "Radio津波式D"
        Me.Radio津波式D.Size = New System.Drawing.Size(143, 16)
        Me.Radio津波式D.TabIndex = 7
        Me.Radio津波式D.TabStop = True
        Me.Radio津波式D.Text = "津波式－水工研提案式"
        Me.Radio津波式D.UseVisualStyleBackColor = True
        '
        'Radio津波式C
        '
        Me.Radio津波式C.AutoSize = True
        Me.Radio津波式C.Location = New System.Drawing.Point(10, 128)
        Me.Radio津波式C.Name = "Radio津波式C"
        Me.Radio津波式C.Size = New System.Drawing.Size(182, 16)
        Me.Radio津波式C.TabIndex = 6
        Me.Radio津波式C.TabStop = True
        Me.Radio津波式C.Text = "津波式－静水圧差による算定式"
        Me.Radio津波式C.UseVisualStyleBackColor = True
        '
        'Radio津波式B
        '
        Me.Radio津波式B.AutoSize = True
        Me.Radio津波式B.Location = New System.Drawing.Point(10, 106)
        Me.Radio津波式B.Name = "Radio津波式B"
        Me.Radio津波式B.Size = New System.Drawing.Size(131, 16)
        Me.Radio津波式B.TabIndex = 4
        Me.Radio津波式B.TabStop = True
        Me.Radio津波式B.Text = "津波式－修正谷本式"
        Me.Radio津波式B.UseVisualStyleBackColor = True
        '
        'Radio津波式A
        '
        Me.Radio津波式A.AutoSize = True
        Me.Radio津波式A.Location = New System.Drawing.Point(10, 84)
        Me.Radio津波式A.Name = "Radio津波式A"
        Me.Radio津波式A.Size = New System.Drawing.Size(107, 16)
        Me.Radio津波式A.TabIndex = 3
        Me.Radio津波式A.TabStop = True
        Me.Radio津波式A.Text = "津波式－谷本式"
        Me.Radio津波式A.UseVisualStyleBackColor = True
        '
        'Group波高
        '
        Me.Group波高.Controls.Add(Me.Label223)
        Me.Group波高.Controls.Add(Me.TextBox36)
        Me.Group波高.Location = New System.Drawing.Point(117, 18)
        Me.Group波高.Name = "Group波高"
        Me.Group波高.Size = New System.Drawing.Size(92, 63)
        Me.Group波高.TabIndex = 1
        Me.Group波高.TabStop = False
        Me.Group波高.Text = "設計波高HD"
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(69, 24)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(22, 12)
        Me.Label223.TabIndex = 171
        Me.Label223.Text = "(m)"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(5, 21)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(61, 19)
        Me.TextBox36.TabIndex = 152
        '
        'Radio合田式
        '
        Me.Radio合田式.AutoSize = True
        Me.Radio合田式.Location = New System.Drawing.Point(10, 62)
        Me.Radio合田式.Name = "Radio合田式"
        Me.Radio合田式.Size = New System.Drawing.Size(107, 16)
        Me.Radio合田式.TabIndex = 2
        Me.Radio合田式.TabStop = True
        Me.Radio合田式.Text = "波圧式－合田式"
        Me.Radio合田式.UseVisualStyleBackColor = True
        '
        'Radio砕波
        '
        Me.Radio砕波.AutoSize = True
        Me.Radio砕波.Location = New System.Drawing.Point(10, 40)
        Me.Radio砕波.Name = "Radio砕波"
        Me.Radio砕波.Size = New System.Drawing.Size(95, 16)
        Me.Radio砕波.TabIndex = 1
        Me.Radio砕波.TabStop = True
        Me.Radio砕波.Text = "波圧式－砕波"
        Me.Radio砕波.UseVisualStyleBackColor = True
        '
        'Radio重複波
        '
        Me.Radio重複波.AutoSize = True
        Me.Radio重複波.Location = New System.Drawing.Point(10, 18)
        Me.Radio重複波.Name = "Radio重複波"
        Me.Radio重複波.Size = New System.Drawing.Size(107, 16)
        Me.Radio重複波.TabIndex = 0
        Me.Radio重複波.TabStop = True
        Me.Radio重複波.Text = "波圧式－重複波"
        Me.Radio重複波.UseVisualStyleBackColor = True
        '
        'Pic波圧形状
        '
        Me.Pic波圧形状.BackColor = System.Drawing.Color.Black
        Me.Pic波圧形状.Location = New System.Drawing.Point(8, 200)
        Me.Pic波圧形状.Name = "Pic波圧形状"
        Me.Pic波圧形状.Size = New System.Drawing.Size(358, 210)
        Me.Pic波圧形状.TabIndex = 93
        Me.Pic波圧形状.TabStop = False
        '
        'Group波圧式
        '
        Me.Group波圧式.Controls.Add(Me.Label201)
        Me.Group波圧式.Controls.Add(Me.TextBox69)
        Me.Group波圧式.Controls.Add(Me.Label172)
        Me.Group波圧式.Controls.Add(Me.Panel合田式)
        Me.Group波圧式.Controls.Add(Me.Panel波長)
        Me.Group波圧式.Controls.Add(Me.Panel入射角)
        Me.Group波圧式.Location = New System.Drawing.Point(413, 36)
        Me.Group波圧式.Name = "Group波圧式"
        Me.Group波圧式.Size = New System.Drawing.Size(360, 387)
        Me.Group波圧式.TabIndex = 3
        Me.Group波圧式.TabStop = False
        Me.Group波圧式.Text = "合田式詳細 ※裏に津波式GroupBoxが1枚ある！"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(232, 21)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(28, 12)
        Me.Label201.TabIndex = 150
        Me.Label201.Text = "h(m)"
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(272, 18)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(61, 19)
        Me.TextBox69.TabIndex = 0
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(8, 21)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(127, 12)
        Me.Label172.TabIndex = 63
        Me.Label172.Text = "直立壁前面における水深"
        '
        'Panel合田式
        '
        Me.Panel合田式.Controls.Add(Me.Label50)
        Me.Panel合田式.Controls.Add(Me.Label51)
        Me.Panel合田式.Controls.Add(Me.TextBox15)
        Me.Panel合田式.Controls.Add(Me.Label190)
        Me.Panel合田式.Controls.Add(Me.TextBox84)
        Me.Panel合田式.Controls.Add(Me.Label182)
        Me.Panel合田式.Controls.Add(Me.TextBox83)
        Me.Panel合田式.Controls.Add(Me.Label219)
        Me.Panel合田式.Controls.Add(Me.Label191)
        Me.Panel合田式.Controls.Add(Me.GroupBox22)
        Me.Panel合田式.Controls.Add(Me.TextBox86)
        Me.Panel合田式.Controls.Add(Me.Label220)
        Me.Panel合田式.Controls.Add(Me.Label193)
        Me.Panel合田式.Controls.Add(Me.Label174)
        Me.Panel合田式.Controls.Add(Me.CheckBox2)
        Me.Panel合田式.Controls.Add(Me.TextBox78)
        Me.Panel合田式.Controls.Add(Me.Label195)
        Me.Panel合田式.Controls.Add(Me.Label175)
        Me.Panel合田式.Controls.Add(Me.Label196)
        Me.Panel合田式.Controls.Add(Me.Label177)
        Me.Panel合田式.Controls.Add(Me.TextBox94)
        Me.Panel合田式.Controls.Add(Me.Label217)
        Me.Panel合田式.Location = New System.Drawing.Point(6, 66)
        Me.Panel合田式.Name = "Panel合田式"
        Me.Panel合田式.Size = New System.Drawing.Size(344, 311)
        Me.Panel合田式.TabIndex = 3
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(227, 7)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(30, 12)
        Me.Label50.TabIndex = 159
        Me.Label50.Text = "h'(m)"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(2, 7)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(99, 12)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "直立壁底面の水深"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(266, 4)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(61, 19)
        Me.TextBox15.TabIndex = 0
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(2, 34)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(179, 12)
        Me.Label190.TabIndex = 74
        Me.Label190.Text = "根固め工又はマウンド被覆工天端の"
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(266, 31)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(61, 19)
        Me.TextBox84.TabIndex = 1
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(2, 69)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(212, 12)
        Me.Label182.TabIndex = 76
        Me.Label182.Text = "直立壁前面から沖側へ有義波高の5倍だけ"
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(266, 66)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(61, 19)
        Me.TextBox83.TabIndex = 2
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(226, 104)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(37, 12)
        Me.Label219.TabIndex = 153
        Me.Label219.Text = "β(度)"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(3, 132)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(87, 12)
        Me.Label191.TabIndex = 80
        Me.Label191.Text = "波圧の補正係数"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Button12)
        Me.GroupBox22.Controls.Add(Me.Label222)
        Me.GroupBox22.Controls.Add(Me.Label221)
        Me.GroupBox22.Controls.Add(Me.Label181)
        Me.GroupBox22.Controls.Add(Me.TextBox85)
        Me.GroupBox22.Controls.Add(Me.TextBox87)
        Me.GroupBox22.Controls.Add(Me.Label194)
        Me.GroupBox22.Controls.Add(Me.Label192)
        Me.GroupBox22.Controls.Add(Me.Label199)
        Me.GroupBox22.Controls.Add(Me.TextBox90)
        Me.GroupBox22.Location = New System.Drawing.Point(18, 201)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(321, 98)
        Me.GroupBox22.TabIndex = 7
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "衝撃砕波詳細"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(138, 66)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(64, 21)
        Me.Button12.TabIndex = 3
        Me.Button12.Text = "波長計算"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(208, 70)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(28, 12)
        Me.Label222.TabIndex = 151
        Me.Label222.Text = "L(m)"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(208, 47)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(28, 12)
        Me.Label221.TabIndex = 150
        Me.Label221.Text = "h(m)"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(208, 22)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(39, 12)
        Me.Label181.TabIndex = 149
        Me.Label181.Text = "BM(m)"
        '
        'TextBox85
        '
        Me.TextBox85.Location = New System.Drawing.Point(248, 44)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(61, 19)
        Me.TextBox85.TabIndex = 1
        '
        'TextBox87
        '
        Me.TextBox87.Location = New System.Drawing.Point(248, 19)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(61, 19)
        Me.TextBox87.TabIndex = 0
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(9, 22)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(65, 12)
        Me.Label194.TabIndex = 86
        Me.Label194.Text = "マウンド肩幅"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(9, 47)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(89, 12)
        Me.Label192.TabIndex = 145
        Me.Label192.Text = "水深－衝撃砕波"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(9, 70)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(89, 12)
        Me.Label199.TabIndex = 147
        Me.Label199.Text = "波長－衝撃砕波"
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(248, 67)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(61, 19)
        Me.TextBox90.TabIndex = 2
        '
        'TextBox86
        '
        Me.TextBox86.Location = New System.Drawing.Point(266, 128)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(61, 19)
        Me.TextBox86.TabIndex = 4
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(226, 67)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(34, 12)
        Me.Label220.TabIndex = 155
        Me.Label220.Text = "hb(m)"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(226, 131)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(23, 12)
        Me.Label193.TabIndex = 84
        Me.Label193.Text = "λ1"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(3, 104)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(183, 12)
        Me.Label174.TabIndex = 71
        Me.Label174.Text = "直立壁法線の垂線と波の主方向から"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(4, 181)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(124, 16)
        Me.CheckBox2.TabIndex = 6
        Me.CheckBox2.Text = "衝撃砕波を考慮する"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBox78
        '
        Me.TextBox78.Location = New System.Drawing.Point(266, 101)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(61, 19)
        Me.TextBox78.TabIndex = 3
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(2, 47)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(122, 12)
        Me.Label195.TabIndex = 88
        Me.Label195.Text = "いずれか小さい方の水深"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(226, 34)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(28, 12)
        Me.Label175.TabIndex = 154
        Me.Label175.Text = "d(m)"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(2, 81)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(105, 12)
        Me.Label196.TabIndex = 89
        Me.Label196.Text = "離れた地点での水深"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(3, 116)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(216, 12)
        Me.Label177.TabIndex = 73
        Me.Label177.Text = "±15度の範囲で最も危険な方向となす角度"
        '
        'TextBox94
        '
        Me.TextBox94.Location = New System.Drawing.Point(266, 151)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(61, 19)
        Me.TextBox94.TabIndex = 5
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(226, 154)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(23, 12)
        Me.Label217.TabIndex = 144
        Me.Label217.Text = "λ2"
        '
        'Panel波長
        '
        Me.Panel波長.Controls.Add(Me.Button9)
        Me.Panel波長.Controls.Add(Me.Label173)
        Me.Panel波長.Controls.Add(Me.Label216)
        Me.Panel波長.Controls.Add(Me.TextBox77)
        Me.Panel波長.Location = New System.Drawing.Point(6, 36)
        Me.Panel波長.Name = "Panel波長"
        Me.Panel波長.Size = New System.Drawing.Size(344, 31)
        Me.Panel波長.TabIndex = 1
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(152, 6)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(64, 21)
        Me.Button9.TabIndex = 2
        Me.Button9.Text = "波長計算"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(3, 11)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(97, 12)
        Me.Label173.TabIndex = 65
        Me.Label173.Text = "水深hにおける波長"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(226, 11)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(28, 12)
        Me.Label216.TabIndex = 151
        Me.Label216.Text = "L(m)"
        '
        'TextBox77
        '
        Me.TextBox77.Location = New System.Drawing.Point(266, 8)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(61, 19)
        Me.TextBox77.TabIndex = 1
        '
        'Panel入射角
        '
        Me.Panel入射角.Controls.Add(Me.Label8)
        Me.Panel入射角.Controls.Add(Me.Label227)
        Me.Panel入射角.Controls.Add(Me.TextBox5)
        Me.Panel入射角.Controls.Add(Me.Label6)
        Me.Panel入射角.Location = New System.Drawing.Point(6, 36)
        Me.Panel入射角.Name = "Panel入射角"
        Me.Panel入射角.Size = New System.Drawing.Size(339, 31)
        Me.Panel入射角.TabIndex = 152
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(73, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(143, 12)
        Me.Label8.TabIndex = 153
        Me.Label8.Text = "※裏に波長のパネルがある！"
        Me.Label8.Visible = False
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(226, 10)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(37, 12)
        Me.Label227.TabIndex = 152
        Me.Label227.Text = "β(度)"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(266, 7)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(61, 19)
        Me.TextBox5.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 101
        Me.Label6.Text = "入射角"
        '
        'TabPage揚圧力
        '
        Me.TabPage揚圧力.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage揚圧力.Controls.Add(Me.Panel揚圧力)
        Me.TabPage揚圧力.Location = New System.Drawing.Point(4, 22)
        Me.TabPage揚圧力.Name = "TabPage揚圧力"
        Me.TabPage揚圧力.Size = New System.Drawing.Size(316, 117)
        Me.TabPage揚圧力.TabIndex = 5
        Me.TabPage揚圧力.Text = "揚圧力"
        '
        'Panel揚圧力
        '
        Me.Panel揚圧力.Controls.Add(Me.GroupBox44)
        Me.Panel揚圧力.Controls.Add(Me.GroupBox6)
        Me.Panel揚圧力.Controls.Add(Me.Label113)
        Me.Panel揚圧力.Controls.Add(Me.Txtλ3)
        Me.Panel揚圧力.Controls.Add(Me.Label81)
        Me.Panel揚圧力.Controls.Add(Me.GroupBox9)
        Me.Panel揚圧力.Controls.Add(Me.BtnH10)
        Me.Panel揚圧力.Location = New System.Drawing.Point(581, 0)
        Me.Panel揚圧力.Name = "Panel揚圧力"
        Me.Panel揚圧力.Size = New System.Drawing.Size(205, 422)
        Me.Panel揚圧力.TabIndex = 13
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.TxtYoTeigenN)
        Me.GroupBox44.Controls.Add(Me.Label247)
        Me.GroupBox44.Controls.Add(Me.RadioYoTeigenOn)
        Me.GroupBox44.Controls.Add(Me.RadioYoTeigenOff)
        Me.GroupBox44.Location = New System.Drawing.Point(5, 143)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(188, 70)
        Me.GroupBox44.TabIndex = 1
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "揚圧力の低減"
        '
        'TxtYoTeigenN
        '
        Me.TxtYoTeigenN.Location = New System.Drawing.Point(151, 40)
        Me.TxtYoTeigenN.Name = "TxtYoTeigenN"
        Me.TxtYoTeigenN.Size = New System.Drawing.Size(34, 19)
        Me.TxtYoTeigenN.TabIndex = 4
        Me.TxtYoTeigenN.Text = "1.555"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(125, 43)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(11, 12)
        Me.Label247.TabIndex = 3
        Me.Label247.Text = "n"
        '
        'RadioYoTeigenOn
        '
        Me.RadioYoTeigenOn.AutoSize = True
        Me.RadioYoTeigenOn.Location = New System.Drawing.Point(11, 41)
        Me.RadioYoTeigenOn.Name = "RadioYoTeigenOn"
        Me.RadioYoTeigenOn.Size = New System.Drawing.Size(98, 16)
        Me.RadioYoTeigenOn.TabIndex = 2
        Me.RadioYoTeigenOn.TabStop = True
        Me.RadioYoTeigenOn.Text = "低減する x 1/n"
        Me.RadioYoTeigenOn.UseVisualStyleBackColor = True
        '
        'RadioYoTeigenOff
        '
        Me.RadioYoTeigenOff.AutoSize = True
        Me.RadioYoTeigenOff.Location = New System.Drawing.Point(11, 20)
        Me.RadioYoTeigenOff.Name = "RadioYoTeigenOff"
        Me.RadioYoTeigenOff.Size = New System.Drawing.Size(76, 16)
        Me.RadioYoTeigenOff.TabIndex = 0
        Me.RadioYoTeigenOff.TabStop = True
        Me.RadioYoTeigenOff.Text = "低減しない"
        Me.RadioYoTeigenOff.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label246)
        Me.GroupBox6.Controls.Add(Me.TxtYoDPRiku)
        Me.GroupBox6.Controls.Add(Me.Label107)
        Me.GroupBox6.Controls.Add(Me.Label105)
        Me.GroupBox6.Controls.Add(Me.RadioYoSiki2)
        Me.GroupBox6.Controls.Add(Me.TxtYoDPUmi)
        Me.GroupBox6.Controls.Add(Me.RadioYoSiki1)
        Me.GroupBox6.Controls.Add(Me.RadioYoSiki0)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 10)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(188, 124)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "算定方法"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.ForeColor = System.Drawing.Color.Blue
        Me.Label246.Location = New System.Drawing.Point(9, 102)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(171, 12)
        Me.Label246.TabIndex = 291
        Me.Label246.Text = "※強度の符号：上向き＋下向き－"
        '
        'TxtYoDPRiku
        '
        Me.TxtYoDPRiku.Location = New System.Drawing.Point(131, 78)
        Me.TxtYoDPRiku.Name = "TxtYoDPRiku"
        Me.TxtYoDPRiku.Size = New System.Drawing.Size(54, 19)
        Me.TxtYoDPRiku.TabIndex = 4
        Me.TxtYoDPRiku.Text = "-999.999"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(100, 81)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(29, 12)
        Me.Label107.TabIndex = 290
        Me.Label107.Text = "陸側"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(12, 81)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(29, 12)
        Me.Label105.TabIndex = 289
        Me.Label105.Text = "海側"
        '
        'RadioYoSiki2
        '
        Me.RadioYoSiki2.AutoSize = True
        Me.RadioYoSiki2.Location = New System.Drawing.Point(11, 41)
        Me.RadioYoSiki2.Name = "RadioYoSiki2"
        Me.RadioYoSiki2.Size = New System.Drawing.Size(172, 16)
        Me.RadioYoSiki2.TabIndex = 1
        Me.RadioYoSiki2.TabStop = True
        Me.RadioYoSiki2.Text = "波圧強度(下限高位置)を使用"
        Me.RadioYoSiki2.UseVisualStyleBackColor = True
        '
        'TxtYoDPUmi
        '
        Me.TxtYoDPUmi.Location = New System.Drawing.Point(43, 78)
        Me.TxtYoDPUmi.Name = "TxtYoDPUmi"
        Me.TxtYoDPUmi.Size = New System.Drawing.Size(54, 19)
        Me.TxtYoDPUmi.TabIndex = 3
        Me.TxtYoDPUmi.Text = "-999.999"
        '
        'RadioYoSiki1
        '
        Me.RadioYoSiki1.AutoSize = True
        Me.RadioYoSiki1.Location = New System.Drawing.Point(11, 62)
        Me.RadioYoSiki1.Name = "RadioYoSiki1"
        Me.RadioYoSiki1.Size = New System.Drawing.Size(114, 16)
        Me.RadioYoSiki1.TabIndex = 2
        Me.RadioYoSiki1.TabStop = True
        Me.RadioYoSiki1.Text = "強度入力(kN/m2)"
        Me.RadioYoSiki1.UseVisualStyleBackColor = True
        '
        'RadioYoSiki0
        '
        Me.RadioYoSiki0.AutoSize = True
        Me.RadioYoSiki0.Location = New System.Drawing.Point(11, 20)
        Me.RadioYoSiki0.Name = "RadioYoSiki0"
        Me.RadioYoSiki0.Size = New System.Drawing.Size(146, 16)
        Me.RadioYoSiki0.TabIndex = 0
        Me.RadioYoSiki0.TabStop = True
        Me.RadioYoSiki0.Text = "Puを計算(波圧式に準拠)"
        Me.RadioYoSiki0.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.ForeColor = System.Drawing.Color.Blue
        Me.Label113.Location = New System.Drawing.Point(26, 397)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(144, 12)
        Me.Label113.TabIndex = 287
        Me.Label113.Text = "※波圧式が合田式のみ有効"
        '
        'Txtλ3
        '
        Me.Txtλ3.Location = New System.Drawing.Point(66, 368)
        Me.Txtλ3.Name = "Txtλ3"
        Me.Txtλ3.Size = New System.Drawing.Size(61, 19)
        Me.Txtλ3.TabIndex = 3
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(26, 371)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(23, 12)
        Me.Label81.TabIndex = 286
        Me.Label81.Text = "λ3"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Radio連動1)
        Me.GroupBox9.Controls.Add(Me.Radio連動0)
        Me.GroupBox9.Controls.Add(Me.Label230)
        Me.GroupBox9.Controls.Add(Me.Btn後趾点編集)
        Me.GroupBox9.Controls.Add(Me.Btn前趾点編集)
        Me.GroupBox9.Controls.Add(Me.Lbl後趾点)
        Me.GroupBox9.Controls.Add(Me.Label82)
        Me.GroupBox9.Controls.Add(Me.Lbl前趾点)
        Me.GroupBox9.Controls.Add(Me.Label204)
        Me.GroupBox9.Location = New System.Drawing.Point(5, 223)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(188, 132)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "前趾点/後趾点"
        '
        'Radio連動1
        '
        Me.Radio連動1.AutoSize = True
        Me.Radio連動1.Location = New System.Drawing.Point(11, 41)
        Me.Radio連動1.Name = "Radio連動1"
        Me.Radio連動1.Size = New System.Drawing.Size(59, 16)
        Me.Radio連動1.TabIndex = 1
        Me.Radio連動1.TabStop = True
        Me.Radio連動1.Text = "入力値"
        Me.Radio連動1.UseVisualStyleBackColor = True
        '
        'Radio連動0
        '
        Me.Radio連動0.AutoSize = True
        Me.Radio連動0.Location = New System.Drawing.Point(11, 20)
        Me.Radio連動0.Name = "Radio連動0"
        Me.Radio連動0.Size = New System.Drawing.Size(91, 16)
        Me.Radio連動0.TabIndex = 0
        Me.Radio連動0.TabStop = True
        Me.Radio連動0.Text = "検討点と連動"
        Me.Radio連動0.UseVisualStyleBackColor = True
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.ForeColor = System.Drawing.Color.Blue
        Me.Label230.Location = New System.Drawing.Point(13, 111)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(153, 12)
        Me.Label230.TabIndex = 288
        Me.Label230.Text = "※Y座標は計算に使用しません"
        '
        'Btn後趾点編集
        '
        Me.Btn後趾点編集.Location = New System.Drawing.Point(148, 83)
        Me.Btn後趾点編集.Name = "Btn後趾点編集"
        Me.Btn後趾点編集.Size = New System.Drawing.Size(37, 20)
        Me.Btn後趾点編集.TabIndex = 3
        Me.Btn後趾点編集.Text = "編集"
        Me.ToolTip1.SetToolTip(Me.Btn後趾点編集, "検討点表示位置の再計算")
        Me.Btn後趾点編集.UseVisualStyleBackColor = True
        '
        'Btn前趾点編集
        '
        Me.Btn前趾点編集.Location = New System.Drawing.Point(148, 64)
        Me.Btn前趾点編集.Name = "Btn前趾点編集"
        Me.Btn前趾点編集.Size = New System.Drawing.Size(37, 19)
        Me.Btn前趾点編集.TabIndex = 2
        Me.Btn前趾点編集.Text = "編集"
        Me.ToolTip1.SetToolTip(Me.Btn前趾点編集, "検討点表示位置の再計算")
        Me.Btn前趾点編集.UseVisualStyleBackColor = True
        '
        'Lbl後趾点
        '
        Me.Lbl後趾点.AutoSize = True
        Me.Lbl後趾点.Location = New System.Drawing.Point(21, 87)
        Me.Lbl後趾点.Name = "Lbl後趾点"
        Me.Lbl後趾点.Size = New System.Drawing.Size(41, 12)
        Me.Lbl後趾点.TabIndex = 227
        Me.Lbl後趾点.Text = "後趾点"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.Violet
        Me.Label82.Location = New System.Drawing.Point(3, 87)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(17, 12)
        Me.Label82.TabIndex = 226
        Me.Label82.Text = "■"
        '
        'Lbl前趾点
        '
        Me.Lbl前趾点.AutoSize = True
        Me.Lbl前趾点.Location = New System.Drawing.Point(21, 68)
        Me.Lbl前趾点.Name = "Lbl前趾点"
        Me.Lbl前趾点.Size = New System.Drawing.Size(125, 12)
        Me.Lbl前趾点.TabIndex = 225
        Me.Lbl前趾点.Text = "前趾点(XX.XXX,YY.YYY)"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.ForeColor = System.Drawing.Color.SpringGreen
        Me.Label204.Location = New System.Drawing.Point(3, 68)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(17, 12)
        Me.Label204.TabIndex = 224
        Me.Label204.Text = "■"
        '
    End Sub

End Class
