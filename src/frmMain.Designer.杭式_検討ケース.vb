Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Groupビショップ用出力.Location = New System.Drawing.Point(556, 196)
        Groupビショップ用出力.Name = "Groupビショップ用出力"
        Groupビショップ用出力.Size = New System.Drawing.Size(170, 67)
        Groupビショップ用出力.TabIndex = 5
        Groupビショップ用出力.TabStop = False
        Groupビショップ用出力.Text = "ビショップ用荷重出力"
        ToolTip1.SetToolTip(Me.Groupビショップ用出力, "ビショップ法で用いる水平力H、上載荷重q、載荷幅2b'を結果表示画面、帳票に出力することができます")
        '
        'RadioBishopOutSw1
        '
        RadioBishopOutSw1.AutoSize = True
        RadioBishopOutSw1.Location = New System.Drawing.Point(8, 39)
        RadioBishopOutSw1.Name = "RadioBishopOutSw1"
        RadioBishopOutSw1.Size = New System.Drawing.Size(42, 16)
        RadioBishopOutSw1.TabIndex = 1
        RadioBishopOutSw1.TabStop = True
        RadioBishopOutSw1.Text = "する"
        RadioBishopOutSw1.UseVisualStyleBackColor = True
        '
        'RadioBishopOutSw0
        '
        RadioBishopOutSw0.AutoSize = True
        RadioBishopOutSw0.Location = New System.Drawing.Point(8, 17)
        RadioBishopOutSw0.Name = "RadioBishopOutSw0"
        RadioBishopOutSw0.Size = New System.Drawing.Size(52, 16)
        RadioBishopOutSw0.TabIndex = 0
        RadioBishopOutSw0.TabStop = True
        RadioBishopOutSw0.Text = "しない"
        RadioBishopOutSw0.UseVisualStyleBackColor = True
        '
        'BtnH1
        '
        BtnH1.Image = CType(resources.GetObject("BtnH1.Image"), System.Drawing.Image)
        BtnH1.Location = New System.Drawing.Point(753, 1)
        BtnH1.Name = "BtnH1"
        BtnH1.Size = New System.Drawing.Size(24, 24)
        BtnH1.TabIndex = 255
        BtnH1.TabStop = False
        BtnH1.Tag = "18"
        BtnH1.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        GroupBox31.Controls.Add(TxtTansi2)
        GroupBox31.Controls.Add(Label5)
        GroupBox31.Controls.Add(TxtTansi1)
        GroupBox31.Controls.Add(TxtTansi0)
        GroupBox31.Controls.Add(Label4)
        GroupBox31.Controls.Add(Label7)
        GroupBox31.Location = New System.Drawing.Point(6, 317)
        GroupBox31.Name = "GroupBox31"
        GroupBox31.Size = New System.Drawing.Size(170, 69)
        GroupBox31.TabIndex = 6
        GroupBox31.TabStop = False
        GroupBox31.Text = "基礎材の許容支持力(kN/m2)"
        '
        'TxtTansi2
        '
        TxtTansi2.Location = New System.Drawing.Point(113, 39)
        TxtTansi2.Name = "TxtTansi2"
        TxtTansi2.Size = New System.Drawing.Size(46, 19)
        TxtTansi2.TabIndex = 5
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(113, 22)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(41, 12)
        Label5.TabIndex = 2
        Label5.Text = "異常時"
        '
        'TxtTansi1
        '
        TxtTansi1.Location = New System.Drawing.Point(61, 39)
        TxtTansi1.Name = "TxtTansi1"
        TxtTansi1.Size = New System.Drawing.Size(46, 19)
        TxtTansi1.TabIndex = 4
        '
        'TxtTansi0
        '
        TxtTansi0.Location = New System.Drawing.Point(11, 39)
        TxtTansi0.Name = "TxtTansi0"
        TxtTansi0.Size = New System.Drawing.Size(46, 19)
        TxtTansi0.TabIndex = 3
        TxtTansi0.Text = "999.999"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(66, 22)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(41, 12)
        Label4.TabIndex = 1
        Label4.Text = "地震時"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(21, 22)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(29, 12)
        Label7.TabIndex = 0
        Label7.Text = "常時"
        '
        'GroupBox26
        '
        GroupBox26.Controls.Add(GroupBox4)
        GroupBox26.Controls.Add(GroupBox38)
        GroupBox26.Location = New System.Drawing.Point(371, 196)
        GroupBox26.Name = "GroupBox26"
        GroupBox26.Size = New System.Drawing.Size(179, 183)
        GroupBox26.TabIndex = 4
        GroupBox26.TabStop = False
        GroupBox26.Text = "支持力"
        '
        'GroupBox4
        '
        GroupBox4.Controls.Add(RadioNenseiDo)
        GroupBox4.Controls.Add(RadioSasituDo)
        GroupBox4.Location = New System.Drawing.Point(11, 110)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(151, 62)
        GroupBox4.TabIndex = 10
        GroupBox4.TabStop = False
        GroupBox4.Text = "支持層の土層"
        '
        'RadioNenseiDo
        '
        RadioNenseiDo.AutoSize = True
        RadioNenseiDo.Location = New System.Drawing.Point(8, 39)
        RadioNenseiDo.Name = "RadioNenseiDo"
        RadioNenseiDo.Size = New System.Drawing.Size(59, 16)
        RadioNenseiDo.TabIndex = 1
        RadioNenseiDo.TabStop = True
        RadioNenseiDo.Tag = "1"
        RadioNenseiDo.Text = "粘性土"
        RadioNenseiDo.UseVisualStyleBackColor = True
        '
        'RadioSasituDo
        '
        RadioSasituDo.AutoSize = True
        RadioSasituDo.Location = New System.Drawing.Point(8, 17)
        RadioSasituDo.Name = "RadioSasituDo"
        RadioSasituDo.Size = New System.Drawing.Size(59, 16)
        RadioSasituDo.TabIndex = 0
        RadioSasituDo.TabStop = True
        RadioSasituDo.Tag = "0"
        RadioSasituDo.Text = "砂質土"
        RadioSasituDo.UseVisualStyleBackColor = True
        '
        'GroupBox38
        '
        GroupBox38.Controls.Add(RadioButton2)
        GroupBox38.Controls.Add(RadioButton9)
        GroupBox38.Location = New System.Drawing.Point(11, 20)
        GroupBox38.Name = "GroupBox38"
        GroupBox38.Size = New System.Drawing.Size(151, 62)
        GroupBox38.TabIndex = 9
        GroupBox38.TabStop = False
        GroupBox38.Text = "受働土圧(水平力)の考慮"
        '
        'RadioButton2
        '
        RadioButton2.AutoSize = True
        RadioButton2.Location = New System.Drawing.Point(8, 39)
        RadioButton2.Name = "RadioButton2"
        RadioButton2.Size = New System.Drawing.Size(107, 16)
        RadioButton2.TabIndex = 1
        RadioButton2.TabStop = True
        RadioButton2.Text = "作用力から減じる"
        RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        RadioButton9.AutoSize = True
        RadioButton9.Location = New System.Drawing.Point(8, 17)
        RadioButton9.Name = "RadioButton9"
        RadioButton9.Size = New System.Drawing.Size(76, 16)
        RadioButton9.TabIndex = 0
        RadioButton9.TabStop = True
        RadioButton9.Text = "考慮しない"
        RadioButton9.UseVisualStyleBackColor = True
        '
        'TabPage杭式
        '
        TabPage杭式.BackColor = System.Drawing.SystemColors.Control
        TabPage杭式.Controls.Add(GroupBox43)
        TabPage杭式.Controls.Add(Button5)
        TabPage杭式.Controls.Add(GroupBox34)
        TabPage杭式.Controls.Add(GroupBox杭式安全率)
        TabPage杭式.Controls.Add(GroupBox55)
        TabPage杭式.Controls.Add(GroupBox54)
        TabPage杭式.Controls.Add(GroupBox53)
        TabPage杭式.Controls.Add(GroupBox52)
        TabPage杭式.Controls.Add(GroupBox47)
        TabPage杭式.Controls.Add(GroupBox杭式部分係数)
        TabPage杭式.Location = New System.Drawing.Point(4, 22)
        TabPage杭式.Name = "TabPage杭式"
        TabPage杭式.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        TabPage杭式.Size = New System.Drawing.Size(969, 587)
        TabPage杭式.TabIndex = 2
        TabPage杭式.Text = "杭式"
        '
        'GroupBox43
        '
        GroupBox43.Controls.Add(Label485)
        GroupBox43.Controls.Add(txtBanatuForFrameValue)
        GroupBox43.Controls.Add(RadioBanatuForFrameSw1)
        GroupBox43.Controls.Add(RadioBanatuForFrameSw0)
        GroupBox43.Location = New System.Drawing.Point(387, 314)
        GroupBox43.Name = "GroupBox43"
        GroupBox43.Size = New System.Drawing.Size(260, 91)
        GroupBox43.TabIndex = 8
        GroupBox43.TabStop = False
        GroupBox43.Text = "フレーム解析に使用する版厚(m)"
        '
        'Label485
        '
        Label485.AutoSize = True
        Label485.ForeColor = System.Drawing.Color.Blue
        Label485.Location = New System.Drawing.Point(18, 69)
        Label485.Name = "Label485"
        Label485.Size = New System.Drawing.Size(75, 12)
        Label485.TabIndex = 14
        Label485.Text = "※フレームのみ"
        '
        'txtBanatuForFrameValue
        '
        txtBanatuForFrameValue.Location = New System.Drawing.Point(182, 43)
        txtBanatuForFrameValue.Name = "txtBanatuForFrameValue"
        txtBanatuForFrameValue.Size = New System.Drawing.Size(46, 19)
        txtBanatuForFrameValue.TabIndex = 2
        txtBanatuForFrameValue.Text = "999.999"
        '
        'RadioBanatuForFrameSw1
        '
        RadioBanatuForFrameSw1.AutoSize = True
        RadioBanatuForFrameSw1.Location = New System.Drawing.Point(20, 46)
        RadioBanatuForFrameSw1.Name = "RadioBanatuForFrameSw1"
        RadioBanatuForFrameSw1.Size = New System.Drawing.Size(59, 16)
        RadioBanatuForFrameSw1.TabIndex = 1
        RadioBanatuForFrameSw1.TabStop = True
        RadioBanatuForFrameSw1.Text = "入力値"
        RadioBanatuForFrameSw1.UseVisualStyleBackColor = True
        '
        'RadioBanatuForFrameSw0
        '
        RadioBanatuForFrameSw0.AutoSize = True
        RadioBanatuForFrameSw0.Location = New System.Drawing.Point(20, 22)
        RadioBanatuForFrameSw0.Name = "RadioBanatuForFrameSw0"
        RadioBanatuForFrameSw0.Size = New System.Drawing.Size(183, 16)
        RadioBanatuForFrameSw0.TabIndex = 0
        RadioBanatuForFrameSw0.TabStop = True
        RadioBanatuForFrameSw0.Text = "自動(天端高－海側検討点高さ)"
        RadioBanatuForFrameSw0.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Button5.Location = New System.Drawing.Point(593, 439)
        Button5.Name = "Button5"
        Button5.Size = New System.Drawing.Size(114, 24)
        Button5.TabIndex = 9
        Button5.Text = "オプション－杭式"
        Button5.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        GroupBox34.Controls.Add(GroupBoxコンクリート)
        GroupBox34.Controls.Add(chk杭頭部RootSw)
        GroupBox34.Controls.Add(GroupBox鉄筋)
        GroupBox34.Location = New System.Drawing.Point(387, 12)
        GroupBox34.Name = "GroupBox34"
        GroupBox34.Size = New System.Drawing.Size(260, 287)
        GroupBox34.TabIndex = 7
        GroupBox34.TabStop = False
        GroupBox34.Text = "杭頭部の検討"
        '
        'GroupBoxコンクリート
        '
        GroupBoxコンクリート.Controls.Add(GroupBox62)
        GroupBoxコンクリート.Controls.Add(Label480)
        GroupBoxコンクリート.Controls.Add(Txtfck)
        GroupBoxコンクリート.Location = New System.Drawing.Point(10, 151)
        GroupBoxコンクリート.Name = "GroupBoxコンクリート"
        GroupBoxコンクリート.Size = New System.Drawing.Size(236, 125)
        GroupBoxコンクリート.TabIndex = 2
        GroupBoxコンクリート.TabStop = False
        GroupBoxコンクリート.Text = "コンクリート(N/mm2)"
        '
        'GroupBox62
        '
        GroupBox62.Controls.Add(RadioZcaLimitSw0)
        GroupBox62.Controls.Add(TxtZcaLimit)
        GroupBox62.Controls.Add(Label449)
        GroupBox62.Controls.Add(RadioZcaLimitSw1)
        GroupBox62.Location = New System.Drawing.Point(11, 47)
        GroupBox62.Name = "GroupBox62"
        GroupBox62.Size = New System.Drawing.Size(215, 69)
        GroupBox62.TabIndex = 1
        GroupBox62.TabStop = False
        GroupBox62.Text = "許容支圧強度σca=0.3f'ckの上限値"
        '
        'RadioZcaLimitSw0
        '
        RadioZcaLimitSw0.AutoSize = True
        RadioZcaLimitSw0.Location = New System.Drawing.Point(15, 23)
        RadioZcaLimitSw0.Name = "RadioZcaLimitSw0"
        RadioZcaLimitSw0.Size = New System.Drawing.Size(66, 16)
        RadioZcaLimitSw0.TabIndex = 0
        RadioZcaLimitSw0.TabStop = True
        RadioZcaLimitSw0.Tag = "0"
        RadioZcaLimitSw0.Text = "上限なし"
        ToolTip1.SetToolTip(Me.RadioZcaLimitSw0, "鉄筋コンクリート")
        RadioZcaLimitSw0.UseVisualStyleBackColor = True
        '
        'TxtZcaLimit
        '
        TxtZcaLimit.Location = New System.Drawing.Point(161, 42)
        TxtZcaLimit.Name = "TxtZcaLimit"
        TxtZcaLimit.Size = New System.Drawing.Size(46, 19)
        TxtZcaLimit.TabIndex = 3
        TxtZcaLimit.Text = "999.999"
        '
        'Label449
        '
        Label449.AutoSize = True
        Label449.Location = New System.Drawing.Point(114, 45)
        Label449.Name = "Label449"
        Label449.Size = New System.Drawing.Size(41, 12)
        Label449.TabIndex = 2
        Label449.Text = "上限値"
        '
        'RadioZcaLimitSw1
        '
        RadioZcaLimitSw1.AutoSize = True
        RadioZcaLimitSw1.Location = New System.Drawing.Point(15, 43)
        RadioZcaLimitSw1.Name = "RadioZcaLimitSw1"
        RadioZcaLimitSw1.Size = New System.Drawing.Size(65, 16)
        RadioZcaLimitSw1.TabIndex = 1
        RadioZcaLimitSw1.TabStop = True
        RadioZcaLimitSw1.Tag = "0"
        RadioZcaLimitSw1.Text = "上限あり"
        RadioZcaLimitSw1.UseVisualStyleBackColor = True
        '
        'Label480
        '
        Label480.AutoSize = True
        Label480.Location = New System.Drawing.Point(9, 23)
        Label480.Name = "Label480"
        Label480.Size = New System.Drawing.Size(95, 12)
        Label480.TabIndex = 19
        Label480.Text = "設計基準強度f'ck"
        '
        'Txtfck
        '
        Txtfck.Location = New System.Drawing.Point(172, 20)
        Txtfck.Name = "Txtfck"
        Txtfck.Size = New System.Drawing.Size(46, 19)
        Txtfck.TabIndex = 0
        Txtfck.Text = "999.999"
        '
        'chk杭頭部RootSw
        '
        chk杭頭部RootSw.AutoSize = True
        chk杭頭部RootSw.Location = New System.Drawing.Point(10, 22)
        chk杭頭部RootSw.Name = "chk杭頭部RootSw"
        chk杭頭部RootSw.Size = New System.Drawing.Size(94, 16)
        chk杭頭部RootSw.TabIndex = 0
        chk杭頭部RootSw.Text = "杭頭部の検討"
        chk杭頭部RootSw.UseVisualStyleBackColor = True
        '
        'GroupBox鉄筋
        '
        GroupBox鉄筋.Controls.Add(Label33)
        GroupBox鉄筋.Controls.Add(TxtZsa)
        GroupBox鉄筋.Controls.Add(Label31)
        GroupBox鉄筋.Controls.Add(Txtfuk)
        GroupBox鉄筋.Controls.Add(Label32)
        GroupBox鉄筋.Controls.Add(Txtfyk)
        GroupBox鉄筋.Location = New System.Drawing.Point(10, 48)
        GroupBox鉄筋.Name = "GroupBox鉄筋"
        GroupBox鉄筋.Size = New System.Drawing.Size(236, 89)
        GroupBox鉄筋.TabIndex = 1
        GroupBox鉄筋.TabStop = False
        GroupBox鉄筋.Text = "鉄筋(N/mm2)"
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Location = New System.Drawing.Point(9, 66)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(93, 12)
        Label33.TabIndex = 14
        Label33.Text = "許容応力度 σsa"
        '
        'TxtZsa
        '
        TxtZsa.Location = New System.Drawing.Point(172, 65)
        TxtZsa.Name = "TxtZsa"
        TxtZsa.Size = New System.Drawing.Size(46, 19)
        TxtZsa.TabIndex = 2
        TxtZsa.Text = "999.999"
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.Location = New System.Drawing.Point(9, 46)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(73, 12)
        Label31.TabIndex = 12
        Label31.Text = "引張強度 fuk"
        '
        'Txtfuk
        '
        Txtfuk.Location = New System.Drawing.Point(172, 45)
        Txtfuk.Name = "Txtfuk"
        Txtfuk.Size = New System.Drawing.Size(46, 19)
        Txtfuk.TabIndex = 1
        Txtfuk.Text = "999.999"
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Location = New System.Drawing.Point(9, 27)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(99, 12)
        Label32.TabIndex = 10
        Label32.Text = "引張降伏強度 f'yk"
        '
        'Txtfyk
        '
        Txtfyk.Location = New System.Drawing.Point(172, 24)
        Txtfyk.Name = "Txtfyk"
        Txtfyk.Size = New System.Drawing.Size(46, 19)
        Txtfyk.TabIndex = 0
        Txtfyk.Text = "999.999"
        '
        'GroupBox杭式安全率
        '
        GroupBox杭式安全率.Controls.Add(txtAnHiki2)
        GroupBox杭式安全率.Controls.Add(txtAnOshi2)
        GroupBox杭式安全率.Controls.Add(Label434)
        GroupBox杭式安全率.Controls.Add(txtAnHiki1)
        GroupBox杭式安全率.Controls.Add(txtAnOshi1)
        GroupBox杭式安全率.Controls.Add(Label435)
        GroupBox杭式安全率.Controls.Add(Label436)
        GroupBox杭式安全率.Controls.Add(txtAnHiki0)
        GroupBox杭式安全率.Controls.Add(txtAnOshi0)
        GroupBox杭式安全率.Controls.Add(Label438)
        GroupBox杭式安全率.Controls.Add(Label439)
        GroupBox杭式安全率.Location = New System.Drawing.Point(170, 96)
        GroupBox杭式安全率.Name = "GroupBox杭式安全率"
        GroupBox杭式安全率.Size = New System.Drawing.Size(199, 88)
        GroupBox杭式安全率.TabIndex = 4
        GroupBox杭式安全率.TabStop = False
        GroupBox杭式安全率.Text = "安全率(支持力)"
        '
        'txtAnHiki2
        '
        txtAnHiki2.Location = New System.Drawing.Point(143, 56)
        txtAnHiki2.Name = "txtAnHiki2"
        txtAnHiki2.Size = New System.Drawing.Size(43, 19)
        txtAnHiki2.TabIndex = 5
        txtAnHiki2.Text = "2.50"
        '
        'txtAnOshi2
        '
        txtAnOshi2.Location = New System.Drawing.Point(143, 34)
        txtAnOshi2.Name = "txtAnOshi2"
        txtAnOshi2.Size = New System.Drawing.Size(43, 19)
        txtAnOshi2.TabIndex = 2
        txtAnOshi2.Text = "1.50"
        '
        'Label434
        '
        Label434.AutoSize = True
        Label434.Location = New System.Drawing.Point(145, 19)
        Label434.Name = "Label434"
        Label434.Size = New System.Drawing.Size(41, 12)
        Label434.TabIndex = 2
        Label434.Text = "異常時"
        '
        'txtAnHiki1
        '
        txtAnHiki1.Location = New System.Drawing.Point(97, 56)
        txtAnHiki1.Name = "txtAnHiki1"
        txtAnHiki1.Size = New System.Drawing.Size(43, 19)
        txtAnHiki1.TabIndex = 4
        txtAnHiki1.Text = "2.50"
        '
        'txtAnOshi1
        '
        txtAnOshi1.Location = New System.Drawing.Point(97, 34)
        txtAnOshi1.Name = "txtAnOshi1"
        txtAnOshi1.Size = New System.Drawing.Size(43, 19)
        txtAnOshi1.TabIndex = 1
        txtAnOshi1.Text = "1.50"
        '
        'Label435
        '
        Label435.AutoSize = True
        Label435.Location = New System.Drawing.Point(95, 19)
        Label435.Name = "Label435"
        Label435.Size = New System.Drawing.Size(41, 12)
        Label435.TabIndex = 1
        Label435.Text = "地震時"
        '
        'Label436
        '
        Label436.AutoSize = True
        Label436.Location = New System.Drawing.Point(56, 19)
        Label436.Name = "Label436"
        Label436.Size = New System.Drawing.Size(29, 12)
        Label436.TabIndex = 0
        Label436.Text = "常時"
        '
        'txtAnHiki0
        '
        txtAnHiki0.Location = New System.Drawing.Point(50, 56)
        txtAnHiki0.Name = "txtAnHiki0"
        txtAnHiki0.Size = New System.Drawing.Size(43, 19)
        txtAnHiki0.TabIndex = 3
        txtAnHiki0.Text = "3.00"
        '
        'txtAnOshi0
        '
        txtAnOshi0.Location = New System.Drawing.Point(50, 34)
        txtAnOshi0.Name = "txtAnOshi0"
        txtAnOshi0.Size = New System.Drawing.Size(43, 19)
        txtAnOshi0.TabIndex = 0
        txtAnOshi0.Text = "2.50"
        '
        'Label438
        '
        Label438.AutoSize = True
        Label438.Location = New System.Drawing.Point(7, 59)
        Label438.Name = "Label438"
        Label438.Size = New System.Drawing.Size(29, 12)
        Label438.TabIndex = 2
        Label438.Text = "引抜"
        '
        'Label439
        '
        Label439.AutoSize = True
        Label439.Location = New System.Drawing.Point(7, 37)
        Label439.Name = "Label439"
        Label439.Size = New System.Drawing.Size(29, 12)
        Label439.TabIndex = 1
        Label439.Text = "押込"
        '
        'GroupBox55
        '
        GroupBox55.Controls.Add(Label180)
        GroupBox55.Controls.Add(Label3)
        GroupBox55.Controls.Add(TxtEc)
        GroupBox55.Controls.Add(Label2)
        GroupBox55.Controls.Add(txtEs)
        GroupBox55.Location = New System.Drawing.Point(170, 270)
        GroupBox55.Name = "GroupBox55"
        GroupBox55.Size = New System.Drawing.Size(199, 90)
        GroupBox55.TabIndex = 6
        GroupBox55.TabStop = False
        GroupBox55.Text = "ヤング係数(kN/mm2)"
        '
        'Label180
        '
        Label180.AutoSize = True
        Label180.ForeColor = System.Drawing.Color.Blue
        Label180.Location = New System.Drawing.Point(8, 69)
        Label180.Name = "Label180"
        Label180.Size = New System.Drawing.Size(98, 12)
        Label180.TabIndex = 13
        Label180.Text = "※Ecはフレームのみ"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(9, 48)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(74, 12)
        Label3.TabIndex = 12
        Label3.Text = "Ec：コンクリート"
        '
        'TxtEc
        '
        TxtEc.Location = New System.Drawing.Point(140, 45)
        TxtEc.Name = "TxtEc"
        TxtEc.Size = New System.Drawing.Size(46, 19)
        TxtEc.TabIndex = 1
        TxtEc.Text = "999.999"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(9, 27)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(36, 12)
        Label2.TabIndex = 10
        Label2.Text = "Es：杭"
        '
        'txtEs
        '
        txtEs.Location = New System.Drawing.Point(140, 24)
        txtEs.Name = "txtEs"
        txtEs.Size = New System.Drawing.Size(46, 19)
        txtEs.TabIndex = 0
        txtEs.Text = "999.999"
        '
        'GroupBox54
        '
        GroupBox54.Controls.Add(txt変位2)
        GroupBox54.Controls.Add(Label112)
        GroupBox54.Controls.Add(txt変位1)
        GroupBox54.Controls.Add(txt変位0)
        GroupBox54.Controls.Add(Label228)
        GroupBox54.Controls.Add(Label312)
        GroupBox54.Location = New System.Drawing.Point(170, 12)
        GroupBox54.Name = "GroupBox54"
        GroupBox54.Size = New System.Drawing.Size(199, 69)
        GroupBox54.TabIndex = 3
        GroupBox54.TabStop = False
        GroupBox54.Text = "許容変位量(cm)"
        '
        'txt変位2
        '
        txt変位2.Location = New System.Drawing.Point(113, 39)
        txt変位2.Name = "txt変位2"
        txt変位2.Size = New System.Drawing.Size(46, 19)
        txt変位2.TabIndex = 5
        '
        'Label112
        '
        Label112.AutoSize = True
        Label112.Location = New System.Drawing.Point(113, 22)
        Label112.Name = "Label112"
        Label112.Size = New System.Drawing.Size(41, 12)
        Label112.TabIndex = 2
        Label112.Text = "異常時"
        '
        'txt変位1
        '
        txt変位1.Location = New System.Drawing.Point(61, 39)
        txt変位1.Name = "txt変位1"
        txt変位1.Size = New System.Drawing.Size(46, 19)
        txt変位1.TabIndex = 4
        '
        'txt変位0
        '
        txt変位0.Location = New System.Drawing.Point(11, 39)
        txt変位0.Name = "txt変位0"
        txt変位0.Size = New System.Drawing.Size(46, 19)
        txt変位0.TabIndex = 3
        txt変位0.Text = "999.999"
        '
        'Label228
        '
        Label228.AutoSize = True
        Label228.Location = New System.Drawing.Point(66, 22)
        Label228.Name = "Label228"
        Label228.Size = New System.Drawing.Size(41, 12)
        Label228.TabIndex = 1
        Label228.Text = "地震時"
        '
        'Label312
        '
        Label312.AutoSize = True
        Label312.Location = New System.Drawing.Point(21, 22)
        Label312.Name = "Label312"
        Label312.Size = New System.Drawing.Size(29, 12)
        Label312.TabIndex = 0
        Label312.Text = "常時"
        '
        'GroupBox53
        '
        GroupBox53.Controls.Add(Radio3列)
        GroupBox53.Controls.Add(Radio2列)
        GroupBox53.Controls.Add(Radio1列)
        GroupBox53.Location = New System.Drawing.Point(18, 220)
        GroupBox53.Name = "GroupBox53"
        GroupBox53.Size = New System.Drawing.Size(134, 81)
        GroupBox53.TabIndex = 2
        GroupBox53.TabStop = False
        GroupBox53.Text = "杭列数"
        '
        'Radio3列
        '
        Radio3列.AutoSize = True
        Radio3列.Location = New System.Drawing.Point(9, 57)
        Radio3列.Name = "Radio3列"
        Radio3列.Size = New System.Drawing.Size(43, 16)
        Radio3列.TabIndex = 2
        Radio3列.TabStop = True
        Radio3列.Tag = "0"
        Radio3列.Text = "３列"
        Radio3列.UseVisualStyleBackColor = True
        '
        'Radio2列
        '
        Radio2列.AutoSize = True
        Radio2列.Location = New System.Drawing.Point(9, 38)
        Radio2列.Name = "Radio2列"
        Radio2列.Size = New System.Drawing.Size(43, 16)
        Radio2列.TabIndex = 1
        Radio2列.TabStop = True
        Radio2列.Tag = "1"
        Radio2列.Text = "２列"
        Radio2列.UseVisualStyleBackColor = True
        '
        'Radio1列
        '
        Radio1列.AutoSize = True
        Radio1列.Location = New System.Drawing.Point(9, 19)
        Radio1列.Name = "Radio1列"
        Radio1列.Size = New System.Drawing.Size(43, 16)
        Radio1列.TabIndex = 0
        Radio1列.TabStop = True
        Radio1列.Tag = "0"
        Radio1列.Text = "１列"
        Radio1列.UseVisualStyleBackColor = True
        '
        'GroupBox52
        '
        GroupBox52.Controls.Add(RadioS型地盤)
        GroupBox52.Controls.Add(RadioC型地盤)
        GroupBox52.Controls.Add(Radioチャンの方法)
        GroupBox52.Controls.Add(Radioフレーム計算)
        GroupBox52.Controls.Add(Radio変位法)
        GroupBox52.Location = New System.Drawing.Point(17, 12)
        GroupBox52.Name = "GroupBox52"
        GroupBox52.Size = New System.Drawing.Size(135, 126)
        GroupBox52.TabIndex = 0
        GroupBox52.TabStop = False
        GroupBox52.Text = "計算方法"
        '
        'RadioS型地盤
        '
        RadioS型地盤.AutoSize = True
        RadioS型地盤.Location = New System.Drawing.Point(9, 96)
        RadioS型地盤.Name = "RadioS型地盤"
        RadioS型地盤.Size = New System.Drawing.Size(66, 16)
        RadioS型地盤.TabIndex = 4
        RadioS型地盤.TabStop = True
        RadioS型地盤.Tag = "1"
        RadioS型地盤.Text = "S型地盤"
        RadioS型地盤.UseVisualStyleBackColor = True
        '
        'RadioC型地盤
        '
        RadioC型地盤.AutoSize = True
        RadioC型地盤.Location = New System.Drawing.Point(9, 76)
        RadioC型地盤.Name = "RadioC型地盤"
        RadioC型地盤.Size = New System.Drawing.Size(67, 16)
        RadioC型地盤.TabIndex = 3
        RadioC型地盤.TabStop = True
        RadioC型地盤.Tag = "1"
        RadioC型地盤.Text = "C型地盤"
        RadioC型地盤.UseVisualStyleBackColor = True
        '
        'Radioチャンの方法
        '
        Radioチャンの方法.AutoSize = True
        Radioチャンの方法.Location = New System.Drawing.Point(9, 57)
        Radioチャンの方法.Name = "Radioチャンの方法"
        Radioチャンの方法.Size = New System.Drawing.Size(83, 16)
        Radioチャンの方法.TabIndex = 2
        Radioチャンの方法.TabStop = True
        Radioチャンの方法.Tag = "0"
        Radioチャンの方法.Text = "チャンの方法"
        Radioチャンの方法.UseVisualStyleBackColor = True
        '
        'Radioフレーム計算
        '
        Radioフレーム計算.AutoSize = True
        Radioフレーム計算.Location = New System.Drawing.Point(9, 38)
        Radioフレーム計算.Name = "Radioフレーム計算"
        Radioフレーム計算.Size = New System.Drawing.Size(84, 16)
        Radioフレーム計算.TabIndex = 1
        Radioフレーム計算.TabStop = True
        Radioフレーム計算.Tag = "1"
        Radioフレーム計算.Text = "フレーム計算"
        Radioフレーム計算.UseVisualStyleBackColor = True
        '
        'Radio変位法
        '
        Radio変位法.AutoSize = True
        Radio変位法.Location = New System.Drawing.Point(9, 19)
        Radio変位法.Name = "Radio変位法"
        Radio変位法.Size = New System.Drawing.Size(59, 16)
        Radio変位法.TabIndex = 0
        Radio変位法.TabStop = True
        Radio変位法.Tag = "0"
        Radio変位法.Text = "変位法"
        Radio変位法.UseVisualStyleBackColor = True
        '
        'GroupBox47
        '
        GroupBox47.Controls.Add(RadioH形鋼杭)
        GroupBox47.Controls.Add(Radio鋼管杭)
        GroupBox47.Location = New System.Drawing.Point(17, 148)
        GroupBox47.Name = "GroupBox47"
        GroupBox47.Size = New System.Drawing.Size(135, 62)
        GroupBox47.TabIndex = 1
        GroupBox47.TabStop = False
        GroupBox47.Text = "杭種別"
        '
        'RadioH形鋼杭
        '
        RadioH形鋼杭.AutoSize = True
        RadioH形鋼杭.Location = New System.Drawing.Point(9, 38)
        RadioH形鋼杭.Name = "RadioH形鋼杭"
        RadioH形鋼杭.Size = New System.Drawing.Size(67, 16)
        RadioH形鋼杭.TabIndex = 1
        RadioH形鋼杭.TabStop = True
        RadioH形鋼杭.Tag = "1"
        RadioH形鋼杭.Text = "H形鋼杭"
        RadioH形鋼杭.UseVisualStyleBackColor = True
        '
        'Radio鋼管杭
        '
        Radio鋼管杭.AutoSize = True
        Radio鋼管杭.Location = New System.Drawing.Point(9, 19)
        Radio鋼管杭.Name = "Radio鋼管杭"
        Radio鋼管杭.Size = New System.Drawing.Size(59, 16)
        Radio鋼管杭.TabIndex = 0
        Radio鋼管杭.TabStop = True
        Radio鋼管杭.Tag = "0"
        Radio鋼管杭.Text = "鋼管杭"
        Radio鋼管杭.UseVisualStyleBackColor = True
        '
        'GroupBox杭式部分係数
        '
        GroupBox杭式部分係数.Controls.Add(Btn部分係数詳細杭式)
        GroupBox杭式部分係数.Location = New System.Drawing.Point(170, 196)
        GroupBox杭式部分係数.Name = "GroupBox杭式部分係数"
        GroupBox杭式部分係数.Size = New System.Drawing.Size(199, 54)
        GroupBox杭式部分係数.TabIndex = 5
        GroupBox杭式部分係数.TabStop = False
        GroupBox杭式部分係数.Text = "部分係数"
        '
        'Btn部分係数詳細杭式
        '
        Btn部分係数詳細杭式.Location = New System.Drawing.Point(68, 19)
        Btn部分係数詳細杭式.Name = "Btn部分係数詳細杭式"
        Btn部分係数詳細杭式.Size = New System.Drawing.Size(114, 23)
        Btn部分係数詳細杭式.TabIndex = 0
        Btn部分係数詳細杭式.Text = "部分係数詳細"
        Btn部分係数詳細杭式.UseVisualStyleBackColor = True
        '
        'Label226
        '
        Label226.AutoSize = True
        Label226.ForeColor = System.Drawing.Color.Blue
        Label226.Location = New System.Drawing.Point(27, 315)
        Label226.Name = "Label226"
        Label226.Size = New System.Drawing.Size(158, 12)
        Label226.TabIndex = 262
        Label226.Text = "※検討列が○の行を検討します"
        '
        'Label225
        '
        Label225.AutoSize = True
        Label225.ForeColor = System.Drawing.Color.Blue
        Label225.Location = New System.Drawing.Point(28, 337)
        Label225.Name = "Label225"
        Label225.Size = New System.Drawing.Size(262, 12)
        Label225.TabIndex = 261
        Label225.Text = "※[○]⇔[－]、[海→]⇔[←陸]をクリックで切り替えます"
        '
        'Panel90
        '
        Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel90.Controls.Add(Label215)
        Panel90.Location = New System.Drawing.Point(615, 80)
        Panel90.Name = "Panel90"
        Panel90.Size = New System.Drawing.Size(26, 25)
        Panel90.TabIndex = 260
        '
        'Label215
        '
        Label215.Location = New System.Drawing.Point(3, 5)
        Label215.Name = "Label215"
        Label215.Size = New System.Drawing.Size(20, 54)
        Label215.TabIndex = 11
        Label215.Text = "③"
        '
        'Panel75
        '
        Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel75.Controls.Add(Label214)
        Panel75.Location = New System.Drawing.Point(590, 80)
        Panel75.Name = "Panel75"
        Panel75.Size = New System.Drawing.Size(26, 25)
        Panel75.TabIndex = 259
        '
        'Label214
        '
        Label214.Location = New System.Drawing.Point(5, 5)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(20, 53)
        Label214.TabIndex = 11
        Label214.Text = "②"
        '
        'Label213
        '
        Label213.AutoSize = True
        Label213.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label213.Location = New System.Drawing.Point(5, 14)
        Label213.Name = "Label213"
        Label213.Size = New System.Drawing.Size(124, 16)
        Label213.TabIndex = 258
        Label213.Text = "検討ケース組合せ"
        '
        'Panel1
        '
        Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel1.Controls.Add(Label55)
        Panel1.Location = New System.Drawing.Point(5, 275)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(20, 21)
        Panel1.TabIndex = 207
        '
        'Label55
        '
        Label55.AutoSize = True
        Label55.Location = New System.Drawing.Point(2, 3)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(17, 12)
        Label55.TabIndex = 26
        Label55.Text = "10"
        '
        'Panel88
        '
        Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel88.Controls.Add(Label114)
        Panel88.Location = New System.Drawing.Point(265, 43)
        Panel88.Name = "Panel88"
        Panel88.Size = New System.Drawing.Size(26, 62)
        Panel88.TabIndex = 257
        '
        'Label114
        '
        Label114.Location = New System.Drawing.Point(3, 4)
        Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(18, 43)
        Label114.TabIndex = 7
        Label114.Text = "異常時"
        '
        'Pnl_Dmy0800
        '
        Pnl_Dmy0800.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl_Dmy0800.Controls.Add(Lbl_Dmy0800)
        Pnl_Dmy0800.Location = New System.Drawing.Point(24, 43)
        Pnl_Dmy0800.Name = "Pnl_Dmy0800"
        Pnl_Dmy0800.Size = New System.Drawing.Size(26, 62)
        Pnl_Dmy0800.TabIndex = 182
        '
        'Lbl_Dmy0800
        '
        Lbl_Dmy0800.Location = New System.Drawing.Point(3, 8)
        Lbl_Dmy0800.Name = "Lbl_Dmy0800"
        Lbl_Dmy0800.Size = New System.Drawing.Size(20, 28)
        Lbl_Dmy0800.TabIndex = 3
        Lbl_Dmy0800.Text = "検討"
        '
        'Panel87
        '
        Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel87.Controls.Add(Label19)
        Panel87.Location = New System.Drawing.Point(240, 43)
        Panel87.Name = "Panel87"
        Panel87.Size = New System.Drawing.Size(26, 62)
        Panel87.TabIndex = 256
        '
        'Label19
        '
        Label19.Location = New System.Drawing.Point(3, 4)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(18, 43)
        Label19.TabIndex = 7
        Label19.Text = "地震時"
        '
        'Panel2
        '
        Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel2.Controls.Add(Label56)
        Panel2.Location = New System.Drawing.Point(5, 237)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(20, 20)
        Panel2.TabIndex = 206
        '
        'Label56
        '
        Label56.AutoSize = True
        Label56.Location = New System.Drawing.Point(8, 3)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(11, 12)
        Label56.TabIndex = 24
        Label56.Text = "8"
        '
        'Panel35
        '
        Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel35.Controls.Add(Label115)
        Panel35.Location = New System.Drawing.Point(565, 80)
        Panel35.Name = "Panel35"
        Panel35.Size = New System.Drawing.Size(26, 25)
        Panel35.TabIndex = 217
        '
        'Label115
        '
        Label115.Location = New System.Drawing.Point(4, 5)
        Label115.Name = "Label115"
        Label115.Size = New System.Drawing.Size(20, 40)
        Label115.TabIndex = 11
        Label115.Text = "①"
        '
        'Panel11
        '
        Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel11.Controls.Add(Label10)
        Panel11.Location = New System.Drawing.Point(390, 62)
        Panel11.Name = "Panel11"
        Panel11.Size = New System.Drawing.Size(26, 43)
        Panel11.TabIndex = 255
        '
        'Label10
        '
        Label10.Location = New System.Drawing.Point(3, 3)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(17, 38)
        Label10.TabIndex = 182
        Label10.Text = "V考慮"
        ToolTip1.SetToolTip(Me.Label10, "土圧の鉛直成分を考慮")
        '
        'Pnl_Dmy0805
        '
        Pnl_Dmy0805.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl_Dmy0805.Controls.Add(Label65)
        Pnl_Dmy0805.Controls.Add(Lbl_Dmy0805)
        Pnl_Dmy0805.Location = New System.Drawing.Point(315, 43)
        Pnl_Dmy0805.Name = "Pnl_Dmy0805"
        Pnl_Dmy0805.Size = New System.Drawing.Size(26, 62)
        Pnl_Dmy0805.TabIndex = 186
        '
        'Label65
        '
        Label65.AutoSize = True
        Label65.Location = New System.Drawing.Point(3, 46)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(20, 12)
        Label65.TabIndex = 10
        Label65.Text = "W’"
        '
        'Lbl_Dmy0805
        '
        Lbl_Dmy0805.Location = New System.Drawing.Point(3, 4)
        Lbl_Dmy0805.Name = "Lbl_Dmy0805"
        Lbl_Dmy0805.Size = New System.Drawing.Size(20, 25)
        Lbl_Dmy0805.TabIndex = 8
        Lbl_Dmy0805.Text = "浮力"
        '
        'Panel4
        '
        Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel4.Controls.Add(Label63)
        Panel4.Controls.Add(Label61)
        Panel4.Location = New System.Drawing.Point(290, 43)
        Panel4.Name = "Panel4"
        Panel4.Size = New System.Drawing.Size(26, 62)
        Panel4.TabIndex = 210
        '
        'Label63
        '
        Label63.AutoSize = True
        Label63.Location = New System.Drawing.Point(3, 44)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(14, 12)
        Label63.TabIndex = 9
        Label63.Text = "W"
        '
        'Label61
        '
        Label61.Location = New System.Drawing.Point(2, 4)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(23, 30)
        Label61.TabIndex = 8
        Label61.Text = "自重"
        '
        'Pnl_Dmy0811
        '
        Pnl_Dmy0811.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl_Dmy0811.Controls.Add(Lbl_Dmy0811)
        Pnl_Dmy0811.Location = New System.Drawing.Point(365, 62)
        Pnl_Dmy0811.Name = "Pnl_Dmy0811"
        Pnl_Dmy0811.Size = New System.Drawing.Size(26, 43)
        Pnl_Dmy0811.TabIndex = 188
        '
        'Lbl_Dmy0811
        '
        Lbl_Dmy0811.Location = New System.Drawing.Point(2, 3)
        Lbl_Dmy0811.Name = "Lbl_Dmy0811"
        Lbl_Dmy0811.Size = New System.Drawing.Size(18, 38)
        Lbl_Dmy0811.TabIndex = 13
        Lbl_Dmy0811.Text = "主働Pa"
        '
        'Panel3
        '
        Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel3.Controls.Add(Label57)
        Panel3.Location = New System.Drawing.Point(5, 256)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(20, 20)
        Panel3.TabIndex = 205
        '
        'Label57
        '
        Label57.AutoSize = True
        Label57.Location = New System.Drawing.Point(8, 4)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(11, 12)
        Label57.TabIndex = 25
        Label57.Text = "9"
        '
        'Pnl_DmyL0802
        '
        Pnl_DmyL0802.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl_DmyL0802.Controls.Add(Lbl_DmyL0802)
        Pnl_DmyL0802.Location = New System.Drawing.Point(5, 142)
        Pnl_DmyL0802.Name = "Pnl_DmyL0802"
        Pnl_DmyL0802.Size = New System.Drawing.Size(20, 20)
        Pnl_DmyL0802.TabIndex = 200
        '
        'Lbl_DmyL0802
        '
        Lbl_DmyL0802.AutoSize = True
        Lbl_DmyL0802.Location = New System.Drawing.Point(8, 3)
        Lbl_DmyL0802.Name = "Lbl_DmyL0802"
        Lbl_DmyL0802.Size = New System.Drawing.Size(11, 12)
        Lbl_DmyL0802.TabIndex = 22
        Lbl_DmyL0802.Text = "3"
        '
        'Pnl名称
        '
        Pnl名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl名称.Controls.Add(Label68)
        Pnl名称.Location = New System.Drawing.Point(49, 43)
        Pnl名称.Name = "Pnl名称"
        Pnl名称.Size = New System.Drawing.Size(133, 62)
        Pnl名称.TabIndex = 228
        '
        'Label68
        '
        Label68.AutoSize = True
        Label68.Location = New System.Drawing.Point(49, 24)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(29, 12)
        Label68.TabIndex = 3
        Label68.Text = "名称"
        '
        'Pnl常時
        '
        Pnl常時.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl常時.Controls.Add(Lbl_Dmy0804)
        Pnl常時.Location = New System.Drawing.Point(215, 43)
        Pnl常時.Name = "Pnl常時"
        Pnl常時.Size = New System.Drawing.Size(26, 62)
        Pnl常時.TabIndex = 185
        '
        'Lbl_Dmy0804
        '
        Lbl_Dmy0804.Location = New System.Drawing.Point(3, 4)
        Lbl_Dmy0804.Name = "Lbl_Dmy0804"
        Lbl_Dmy0804.Size = New System.Drawing.Size(18, 27)
        Lbl_Dmy0804.TabIndex = 7
        Lbl_Dmy0804.Text = "常時"
        '
        'Pnl検討方向
        '
        Pnl検討方向.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl検討方向.Controls.Add(Label59)
        Pnl検討方向.Location = New System.Drawing.Point(181, 43)
        Pnl検討方向.Name = "Pnl検討方向"
        Pnl検討方向.Size = New System.Drawing.Size(35, 62)
        Pnl検討方向.TabIndex = 183
        '
        'Label59
        '
        Label59.Location = New System.Drawing.Point(8, 4)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(23, 50)
        Label59.TabIndex = 8
        Label59.Text = "検討方向"
        '
        'Pnl_DmyL0806
        '
        Pnl_DmyL0806.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Pnl_DmyL0806.Controls.Add(Lbl_DmyL0806)

    End Sub

End Class
