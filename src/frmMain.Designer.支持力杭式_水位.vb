Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        '
        'Lbl列3
        '
        Me.Lbl列3.Name = "Lbl列3"
        Me.Lbl列3.Size = New System.Drawing.Size(35, 12)
        Me.Lbl列3.TabIndex = 2
        Me.Lbl列3.Text = "3列目"
        '
        'Lbl列2
        '
        Me.Lbl列2.AutoSize = True
        Me.Lbl列2.Location = New System.Drawing.Point(283, 6)
        Me.Lbl列2.Name = "Lbl列2"
        Me.Lbl列2.Size = New System.Drawing.Size(35, 12)
        Me.Lbl列2.TabIndex = 1
        Me.Lbl列2.Text = "2列目"
        '
        'TxtN1_0
        '
        Me.TxtN1_0.Location = New System.Drawing.Point(231, 26)
        Me.TxtN1_0.Name = "TxtN1_0"
        Me.TxtN1_0.Size = New System.Drawing.Size(50, 19)
        Me.TxtN1_0.TabIndex = 3
        Me.TxtN1_0.Text = "999.999"
        '
        'Lbl列1
        '
        Me.Lbl列1.AutoSize = True
        Me.Lbl列1.Location = New System.Drawing.Point(231, 6)
        Me.Lbl列1.Name = "Lbl列1"
        Me.Lbl列1.Size = New System.Drawing.Size(35, 12)
        Me.Lbl列1.TabIndex = 0
        Me.Lbl列1.Text = "1列目"
        '
        'Lbl打設工法N_1
        '
        Me.Lbl打設工法N_1.AutoSize = True
        Me.Lbl打設工法N_1.Location = New System.Drawing.Point(3, 29)
        Me.Lbl打設工法N_1.Name = "Lbl打設工法N_1"
        Me.Lbl打設工法N_1.Size = New System.Drawing.Size(105, 12)
        Me.Lbl打設工法N_1.TabIndex = 0
        Me.Lbl打設工法N_1.Text = "杭先端位置でのN値"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.TxtHei_0)
        Me.Panel9.Controls.Add(Me.Lbl閉塞率2)
        Me.Panel9.Controls.Add(Me.Lbl閉塞率1)
        Me.Panel9.Controls.Add(Me.TxtHei_2)
        Me.Panel9.Controls.Add(Me.TxtHei_1)
        Me.Panel9.Location = New System.Drawing.Point(18, 103)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(446, 26)
        Me.Panel9.TabIndex = 4
        '
        'TxtHei_0
        '
        Me.TxtHei_0.Location = New System.Drawing.Point(231, 3)
        Me.TxtHei_0.Name = "TxtHei_0"
        Me.TxtHei_0.Size = New System.Drawing.Size(50, 19)
        Me.TxtHei_0.TabIndex = 0
        Me.TxtHei_0.Text = "999.999"
        '
        'Lbl閉塞率2
        '
        Me.Lbl閉塞率2.AutoSize = True
        Me.Lbl閉塞率2.Location = New System.Drawing.Point(208, 5)
        Me.Lbl閉塞率2.Name = "Lbl閉塞率2"
        Me.Lbl閉塞率2.Size = New System.Drawing.Size(17, 12)
        Me.Lbl閉塞率2.TabIndex = 8
        Me.Lbl閉塞率2.Text = "α"
        '
        'Lbl閉塞率1
        '
        Me.Lbl閉塞率1.AutoSize = True
        Me.Lbl閉塞率1.Location = New System.Drawing.Point(3, 5)
        Me.Lbl閉塞率1.Name = "Lbl閉塞率1"
        Me.Lbl閉塞率1.Size = New System.Drawing.Size(141, 12)
        Me.Lbl閉塞率1.TabIndex = 7
        Me.Lbl閉塞率1.Text = "杭の閉塞率(閉端杭では1.0)"
        '
        'TxtHei_2
        '
        Me.TxtHei_2.Location = New System.Drawing.Point(335, 3)
        Me.TxtHei_2.Name = "TxtHei_2"
        Me.TxtHei_2.Size = New System.Drawing.Size(50, 19)
        Me.TxtHei_2.TabIndex = 2
        Me.TxtHei_2.Text = "999.999"
        '
        'TxtHei_1
        '
        Me.TxtHei_1.Location = New System.Drawing.Point(283, 3)
        Me.TxtHei_1.Name = "TxtHei_1"
        Me.TxtHei_1.Size = New System.Drawing.Size(50, 19)
        Me.TxtHei_1.TabIndex = 1
        Me.TxtHei_1.Text = "999.999"
        '
        'GroupN1_1
        '
        Me.GroupN1_1.Location = New System.Drawing.Point(18, 20)
        Me.GroupN1_1.Name = "GroupN1_1"
        Me.GroupN1_1.Size = New System.Drawing.Size(99, 29)
        Me.GroupN1_1.TabIndex = 6
        Me.GroupN1_1.TabStop = False
        Me.GroupN1_1.Text = "中堀工法N1用"
        Me.GroupN1_1.Visible = False
        '
        'GroupBoxN1N2Ptn
        '
        Me.GroupBoxN1N2Ptn.Controls.Add(Me.RadioN1N2Ptn1)
        Me.GroupBoxN1N2Ptn.Controls.Add(Me.RadioN1N2Ptn0)
        Me.GroupBoxN1N2Ptn.Location = New System.Drawing.Point(18, 130)
        Me.GroupBoxN1N2Ptn.Name = "GroupBoxN1N2Ptn"
        Me.GroupBoxN1N2Ptn.Size = New System.Drawing.Size(446, 76)
        Me.GroupBoxN1N2Ptn.TabIndex = 11
        Me.GroupBoxN1N2Ptn.TabStop = False
        Me.GroupBoxN1N2Ptn.Text = "N1,N2の設定方法"
        '
        'RadioN1N2Ptn1
        '
        Me.RadioN1N2Ptn1.AutoSize = True
        Me.RadioN1N2Ptn1.Location = New System.Drawing.Point(14, 46)
        Me.RadioN1N2Ptn1.Name = "RadioN1N2Ptn1"
        Me.RadioN1N2Ptn1.Size = New System.Drawing.Size(113, 16)
        Me.RadioN1N2Ptn1.TabIndex = 1
        Me.RadioN1N2Ptn1.TabStop = True
        Me.RadioN1N2Ptn1.Text = "土質条件から計算"
        Me.RadioN1N2Ptn1.UseVisualStyleBackColor = True
        '
        'RadioN1N2Ptn0
        '
        Me.RadioN1N2Ptn0.AutoSize = True
        Me.RadioN1N2Ptn0.Location = New System.Drawing.Point(14, 24)
        Me.RadioN1N2Ptn0.Name = "RadioN1N2Ptn0"
        Me.RadioN1N2Ptn0.Size = New System.Drawing.Size(99, 16)
        Me.RadioN1N2Ptn0.TabIndex = 0
        Me.RadioN1N2Ptn0.TabStop = True
        Me.RadioN1N2Ptn0.Text = "入力値を用いる"
        Me.RadioN1N2Ptn0.UseVisualStyleBackColor = True
        '
        'Pnl打設工法N2
        '
        Me.Pnl打設工法N2.Controls.Add(Me.TxtN2_2)
        Me.Pnl打設工法N2.Controls.Add(Me.TxtN2_1)
        Me.Pnl打設工法N2.Controls.Add(Me.TxtN2_0)
        Me.Pnl打設工法N2.Controls.Add(Me.Label409)
        Me.Pnl打設工法N2.Controls.Add(Me.Label383)
        Me.Pnl打設工法N2.Location = New System.Drawing.Point(18, 73)
        Me.Pnl打設工法N2.Name = "Pnl打設工法N2"
        Me.Pnl打設工法N2.Size = New System.Drawing.Size(446, 28)
        Me.Pnl打設工法N2.TabIndex = 1
        '
        'TxtN2_2
        '
        Me.TxtN2_2.Location = New System.Drawing.Point(335, 4)
        Me.TxtN2_2.Name = "TxtN2_2"
        Me.TxtN2_2.Size = New System.Drawing.Size(50, 19)
        Me.TxtN2_2.TabIndex = 2
        Me.TxtN2_2.Text = "999.999"
        '
        'TxtN2_1
        '
        Me.TxtN2_1.Location = New System.Drawing.Point(283, 4)
        Me.TxtN2_1.Name = "TxtN2_1"
        Me.TxtN2_1.Size = New System.Drawing.Size(50, 19)
        Me.TxtN2_1.TabIndex = 1
        Me.TxtN2_1.Text = "999.999"
        '
        'TxtN2_0
        '
        Me.TxtN2_0.Location = New System.Drawing.Point(231, 4)
        Me.TxtN2_0.Name = "TxtN2_0"
        Me.TxtN2_0.Size = New System.Drawing.Size(50, 19)
        Me.TxtN2_0.TabIndex = 0
        Me.TxtN2_0.Text = "999.999"
        '
        'Label409
        '
        Me.Label409.AutoSize = True
        Me.Label409.Location = New System.Drawing.Point(3, 7)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(195, 12)
        Me.Label409.TabIndex = 0
        Me.Label409.Text = "杭先端から4x杭径の範囲内の平均N値"
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.Location = New System.Drawing.Point(208, 8)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(19, 12)
        Me.Label383.TabIndex = 6
        Me.Label383.Text = "N2"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.Panel杭重量1)
        Me.GroupBox60.Controls.Add(Me.Panel杭重量0)
        Me.GroupBox60.Controls.Add(Me.RadioSiji_KuiWInputSw0)
        Me.GroupBox60.Controls.Add(Me.RadioSiji_KuiWInputSw1)
        Me.GroupBox60.Location = New System.Drawing.Point(503, 51)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(233, 178)
        Me.GroupBox60.TabIndex = 2
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "支持力計算で使用する杭重量(kN)"
        '
        'Panel杭重量1
        '
        Me.Panel杭重量1.Controls.Add(Me.Button1)
        Me.Panel杭重量1.Location = New System.Drawing.Point(115, 134)
        Me.Panel杭重量1.Name = "Panel杭重量1"
        Me.Panel杭重量1.Size = New System.Drawing.Size(75, 30)
        Me.Panel杭重量1.TabIndex = 15
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(63, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "詳細"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel杭重量0
        '
        Me.Panel杭重量0.Controls.Add(Me.Button11)
        Me.Panel杭重量0.Controls.Add(Me.RadioSiji_KuiWAutoSW3)
        Me.Panel杭重量0.Controls.Add(Me.RadioSiji_KuiWAutoSW2)
        Me.Panel杭重量0.Controls.Add(Me.RadioSiji_KuiWAutoSW1)
        Me.Panel杭重量0.Controls.Add(Me.RadioSiji_KuiWAutoSW0)
        Me.Panel杭重量0.Location = New System.Drawing.Point(31, 39)
        Me.Panel杭重量0.Name = "Panel杭重量0"
        Me.Panel杭重量0.Size = New System.Drawing.Size(196, 90)
        Me.Panel杭重量0.TabIndex = 14
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(124, 46)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(65, 36)
        Me.Button11.TabIndex = 17
        Me.Button11.Text = "水位詳細"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWAutoSW3
        '
        Me.RadioSiji_KuiWAutoSW3.AutoSize = True
        Me.RadioSiji_KuiWAutoSW3.Location = New System.Drawing.Point(8, 66)
        Me.RadioSiji_KuiWAutoSW3.Name = "RadioSiji_KuiWAutoSW3"
        Me.RadioSiji_KuiWAutoSW3.Size = New System.Drawing.Size(115, 16)
        Me.RadioSiji_KuiWAutoSW3.TabIndex = 3
        Me.RadioSiji_KuiWAutoSW3.TabStop = True
        Me.RadioSiji_KuiWAutoSW3.Text = "腐食後(浮力考慮)"
        Me.RadioSiji_KuiWAutoSW3.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWAutoSW2
        '
        Me.RadioSiji_KuiWAutoSW2.AutoSize = True
        Me.RadioSiji_KuiWAutoSW2.Location = New System.Drawing.Point(8, 46)
        Me.RadioSiji_KuiWAutoSW2.Name = "RadioSiji_KuiWAutoSW2"
        Me.RadioSiji_KuiWAutoSW2.Size = New System.Drawing.Size(115, 16)
        Me.RadioSiji_KuiWAutoSW2.TabIndex = 2
        Me.RadioSiji_KuiWAutoSW2.TabStop = True
        Me.RadioSiji_KuiWAutoSW2.Text = "腐食前(浮力考慮)"
        Me.RadioSiji_KuiWAutoSW2.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWAutoSW1
        '
        Me.RadioSiji_KuiWAutoSW1.AutoSize = True
        Me.RadioSiji_KuiWAutoSW1.Location = New System.Drawing.Point(8, 26)
        Me.RadioSiji_KuiWAutoSW1.Name = "RadioSiji_KuiWAutoSW1"
        Me.RadioSiji_KuiWAutoSW1.Size = New System.Drawing.Size(59, 16)
        Me.RadioSiji_KuiWAutoSW1.TabIndex = 1
        Me.RadioSiji_KuiWAutoSW1.TabStop = True
        Me.RadioSiji_KuiWAutoSW1.Text = "腐食後"
        Me.RadioSiji_KuiWAutoSW1.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWAutoSW0
        '
        Me.RadioSiji_KuiWAutoSW0.AutoSize = True
        Me.RadioSiji_KuiWAutoSW0.Location = New System.Drawing.Point(8, 6)
        Me.RadioSiji_KuiWAutoSW0.Name = "RadioSiji_KuiWAutoSW0"
        Me.RadioSiji_KuiWAutoSW0.Size = New System.Drawing.Size(59, 16)
        Me.RadioSiji_KuiWAutoSW0.TabIndex = 0
        Me.RadioSiji_KuiWAutoSW0.TabStop = True
        Me.RadioSiji_KuiWAutoSW0.Text = "腐食前"
        Me.RadioSiji_KuiWAutoSW0.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWInputSw0
        '
        Me.RadioSiji_KuiWInputSw0.AutoSize = True
        Me.RadioSiji_KuiWInputSw0.Location = New System.Drawing.Point(10, 21)
        Me.RadioSiji_KuiWInputSw0.Name = "RadioSiji_KuiWInputSw0"
        Me.RadioSiji_KuiWInputSw0.Size = New System.Drawing.Size(101, 16)
        Me.RadioSiji_KuiWInputSw0.TabIndex = 6
        Me.RadioSiji_KuiWInputSw0.TabStop = True
        Me.RadioSiji_KuiWInputSw0.Text = "杭諸元から計算"
        Me.RadioSiji_KuiWInputSw0.UseVisualStyleBackColor = True
        '
        'RadioSiji_KuiWInputSw1
        '
        Me.RadioSiji_KuiWInputSw1.AutoSize = True
        Me.RadioSiji_KuiWInputSw1.Location = New System.Drawing.Point(10, 143)
        Me.RadioSiji_KuiWInputSw1.Name = "RadioSiji_KuiWInputSw1"
        Me.RadioSiji_KuiWInputSw1.Size = New System.Drawing.Size(59, 16)
        Me.RadioSiji_KuiWInputSw1.TabIndex = 7
        Me.RadioSiji_KuiWInputSw1.TabStop = True
        Me.RadioSiji_KuiWInputSw1.Text = "入力値"
        Me.RadioSiji_KuiWInputSw1.UseVisualStyleBackColor = True
        '
        'GroupBox中堀工法
        '
        Me.GroupBox中堀工法.Controls.Add(Me.GroupN1_2)
        Me.GroupBox中堀工法.Controls.Add(Me.GroupBox71)
        Me.GroupBox中堀工法.Controls.Add(Me.Pnl中堀工法qu)
        Me.GroupBox中堀工法.Controls.Add(Me.Pnl中堀工法a)
        Me.GroupBox中堀工法.Controls.Add(Me.Label408)
        Me.GroupBox中堀工法.Controls.Add(Me.Label407)
        Me.GroupBox中堀工法.Controls.Add(Me.Label406)
        Me.GroupBox中堀工法.Controls.Add(Me.Label405)
        Me.GroupBox中堀工法.Controls.Add(Me.Label404)
        Me.GroupBox中堀工法.Controls.Add(Me.Radio中堀工法5)
        Me.GroupBox中堀工法.Controls.Add(Me.Radio中堀工法4)
        Me.GroupBox中堀工法.Controls.Add(Me.Label403)
        Me.GroupBox中堀工法.Controls.Add(Me.Radio中堀工法3)
        Me.GroupBox中堀工法.Controls.Add(Me.Radio中堀工法2)
        Me.GroupBox中堀工法.Controls.Add(Me.Radio中堀工法1)
        Me.GroupBox中堀工法.Controls.Add(Me.Radio中堀工法0)
        Me.GroupBox中堀工法.Location = New System.Drawing.Point(9, 282)
        Me.GroupBox中堀工法.Name = "GroupBox中堀工法"
        Me.GroupBox中堀工法.Size = New System.Drawing.Size(477, 406)
        Me.GroupBox中堀工法.TabIndex = 1
        Me.GroupBox中堀工法.TabStop = False
        Me.GroupBox中堀工法.Text = "杭先端の極限支持力度qd（ｋN/m2)の推定式"
        '
        'GroupN1_2
        '
        Me.GroupN1_2.Location = New System.Drawing.Point(18, 184)
        Me.GroupN1_2.Name = "GroupN1_2"
        Me.GroupN1_2.Size = New System.Drawing.Size(99, 29)
        Me.GroupN1_2.TabIndex = 6
        Me.GroupN1_2.TabStop = False
        Me.GroupN1_2.Text = "中堀工法N1用"
        Me.GroupN1_2.Visible = False
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.Label178)
        Me.GroupBox71.Controls.Add(Me.RadioSiji_SyumenPtn1)
        Me.GroupBox71.Controls.Add(Me.RadioSiji_SyumenPtn0)
        Me.GroupBox71.Location = New System.Drawing.Point(18, 314)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Size = New System.Drawing.Size(418, 70)
        Me.GroupBox71.TabIndex = 9
        Me.GroupBox71.TabStop = False
        Me.GroupBox71.Text = "杭周面に働く最大周面摩擦力度の推定"
        Me.GroupBox71.Visible = False
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.ForeColor = System.Drawing.Color.Red
        Me.Label178.Location = New System.Drawing.Point(212, 11)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(206, 12)
        Me.Label178.TabIndex = 7
        Me.Label178.Text = "※上は旧基準なので1択になるため非表示"
        '
        'RadioSiji_SyumenPtn1
        '
        Me.RadioSiji_SyumenPtn1.AutoSize = True
        Me.RadioSiji_SyumenPtn1.Location = New System.Drawing.Point(14, 46)
        Me.RadioSiji_SyumenPtn1.Name = "RadioSiji_SyumenPtn1"
        Me.RadioSiji_SyumenPtn1.Size = New System.Drawing.Size(221, 16)
        Me.RadioSiji_SyumenPtn1.TabIndex = 1
        Me.RadioSiji_SyumenPtn1.TabStop = True
        Me.RadioSiji_SyumenPtn1.Text = "砂質土 2N(≦100)、粘性土 0.8c(≦100)"
        Me.RadioSiji_SyumenPtn1.UseVisualStyleBackColor = True
        '
        'RadioSiji_SyumenPtn0
        '
        Me.RadioSiji_SyumenPtn0.AutoSize = True
        Me.RadioSiji_SyumenPtn0.Location = New System.Drawing.Point(14, 24)
        Me.RadioSiji_SyumenPtn0.Name = "RadioSiji_SyumenPtn0"
        Me.RadioSiji_SyumenPtn0.Size = New System.Drawing.Size(201, 16)
        Me.RadioSiji_SyumenPtn0.TabIndex = 0
        Me.RadioSiji_SyumenPtn0.TabStop = True
        Me.RadioSiji_SyumenPtn0.Text = "砂質土 N≦50、粘性土 0.5c(≦100)"
        Me.RadioSiji_SyumenPtn0.UseVisualStyleBackColor = True
        '
        'Pnl中堀工法qu
        '
        Me.Pnl中堀工法qu.Controls.Add(Me.Label418)
        Me.Pnl中堀工法qu.Controls.Add(Me.Txtqu_2)
        Me.Pnl中堀工法qu.Controls.Add(Me.Txtqu_1)
        Me.Pnl中堀工法qu.Controls.Add(Me.Txtqu_0)
        Me.Pnl中堀工法qu.Controls.Add(Me.Label419)
        Me.Pnl中堀工法qu.Location = New System.Drawing.Point(18, 270)
        Me.Pnl中堀工法qu.Name = "Pnl中堀工法qu"
        Me.Pnl中堀工法qu.Size = New System.Drawing.Size(446, 28)
        Me.Pnl中堀工法qu.TabIndex = 8
        '
        'Label418
        '
        Me.Label418.AutoSize = True
        Me.Label418.Location = New System.Drawing.Point(208, 8)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(17, 12)
        Me.Label418.TabIndex = 6
        Me.Label418.Text = "qu"
        '
        'Txtqu_2
        '
        Me.Txtqu_2.Location = New System.Drawing.Point(335, 4)
        Me.Txtqu_2.Name = "Txtqu_2"
        Me.Txtqu_2.Size = New System.Drawing.Size(50, 19)
        Me.Txtqu_2.TabIndex = 2
        Me.Txtqu_2.Text = "999.999"
        '
        'Txtqu_1
        '
        Me.Txtqu_1.Location = New System.Drawing.Point(283, 4)
        Me.Txtqu_1.Name = "Txtqu_1"
        Me.Txtqu_1.Size = New System.Drawing.Size(50, 19)
        Me.Txtqu_1.TabIndex = 1
        Me.Txtqu_1.Text = "999.999"
        '
        'Txtqu_0
        '
        Me.Txtqu_0.Location = New System.Drawing.Point(231, 4)
        Me.Txtqu_0.Name = "Txtqu_0"
        Me.Txtqu_0.Size = New System.Drawing.Size(50, 19)
        Me.Txtqu_0.TabIndex = 0
        Me.Txtqu_0.Text = "999.999"
        '
        'Label419
        '
        Me.Label419.AutoSize = True
        Me.Label419.Location = New System.Drawing.Point(3, 7)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(120, 12)
        Me.Label419.TabIndex = 0
        Me.Label419.Text = "一軸圧縮強度(kN/m2)"
        '
        'Pnl中堀工法a
        '
        Me.Pnl中堀工法a.Controls.Add(Me.Label417)
        Me.Pnl中堀工法a.Controls.Add(Me.Txta_2)
        Me.Pnl中堀工法a.Controls.Add(Me.Txta_1)
        Me.Pnl中堀工法a.Controls.Add(Me.Txta_0)
        Me.Pnl中堀工法a.Controls.Add(Me.Label421)
        Me.Pnl中堀工法a.Location = New System.Drawing.Point(18, 234)
        Me.Pnl中堀工法a.Name = "Pnl中堀工法a"
        Me.Pnl中堀工法a.Size = New System.Drawing.Size(446, 28)
        Me.Pnl中堀工法a.TabIndex = 7
        '
        'Label417
        '
        Me.Label417.AutoSize = True
        Me.Label417.Location = New System.Drawing.Point(189, 8)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(37, 12)
        Me.Label417.TabIndex = 6
        Me.Label417.Text = "a(≦5)"
        '
        'Txta_2
        '
        Me.Txta_2.Location = New System.Drawing.Point(335, 4)
        Me.Txta_2.Name = "Txta_2"
        Me.Txta_2.Size = New System.Drawing.Size(50, 19)
        Me.Txta_2.TabIndex = 2
        Me.Txta_2.Text = "999.999"
        '
        'Txta_1
        '
        Me.Txta_1.Location = New System.Drawing.Point(283, 4)
        Me.Txta_1.Name = "Txta_1"
        Me.Txta_1.Size = New System.Drawing.Size(50, 19)
        Me.Txta_1.TabIndex = 1
        Me.Txta_1.Text = "999.999"
        '
        'Txta_0
        '
        Me.Txta_0.Location = New System.Drawing.Point(231, 4)
        Me.Txta_0.Name = "Txta_0"
        Me.Txta_0.Size = New System.Drawing.Size(50, 19)
        Me.Txta_0.TabIndex = 0
        Me.Txta_0.Text = "999.999"
        '
        'Label421
        '
        Me.Label421.AutoSize = True
        Me.Label421.Location = New System.Drawing.Point(3, 7)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(156, 12)
        Me.Label421.TabIndex = 0
        Me.Label421.Text = "支持層への換算根入れ／杭径"
        '
        'Label408
        '
        Me.Label408.AutoSize = True
        Me.Label408.Location = New System.Drawing.Point(247, 142)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(49, 12)
        Me.Label408.TabIndex = 4
        Me.Label408.Text = "[qd=3qu]"
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Location = New System.Drawing.Point(247, 120)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(55, 12)
        Me.Label407.TabIndex = 3
        Me.Label407.Text = "[qd=5000]"
        '
        'Label406
        '
        Me.Label406.AutoSize = True
        Me.Label406.Location = New System.Drawing.Point(247, 97)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(55, 12)
        Me.Label406.TabIndex = 2
        Me.Label406.Text = "[qd=3000]"
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.Location = New System.Drawing.Point(247, 75)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(57, 12)
        Me.Label405.TabIndex = 1
        Me.Label405.Text = "[qd=200N]"
        '
        'Label404
        '
        Me.Label404.AutoSize = True
        Me.Label404.Location = New System.Drawing.Point(247, 54)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(57, 12)
        Me.Label404.TabIndex = 0
        Me.Label404.Text = "[qd=150N]"
        '
        'Radio中堀工法5
        '
        Me.Radio中堀工法5.AutoSize = True
        Me.Radio中堀工法5.Location = New System.Drawing.Point(18, 140)
        Me.Radio中堀工法5.Name = "Radio中堀工法5"
        Me.Radio中堀工法5.Size = New System.Drawing.Size(201, 16)
        Me.Radio中堀工法5.TabIndex = 5
        Me.Radio中堀工法5.TabStop = True
        Me.Radio中堀工法5.Text = "コンクリート打設方式(硬質粘性土層)"
        Me.Radio中堀工法5.UseVisualStyleBackColor = True
        '
        'Radio中堀工法4
        '
        Me.Radio中堀工法4.AutoSize = True
        Me.Radio中堀工法4.Location = New System.Drawing.Point(18, 118)
        Me.Radio中堀工法4.Name = "Radio中堀工法4"
        Me.Radio中堀工法4.Size = New System.Drawing.Size(199, 16)
        Me.Radio中堀工法4.TabIndex = 4
        Me.Radio中堀工法4.TabStop = True
        Me.Radio中堀工法4.Text = "コンクリート打設方式(良質な砂礫層)"
        Me.Radio中堀工法4.UseVisualStyleBackColor = True
        '
        'Label403
        '
        Me.Label403.AutoSize = True
        Me.Label403.Location = New System.Drawing.Point(247, 34)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(80, 12)
        Me.Label403.TabIndex = 0
        Me.Label403.Text = "[qd=300/5N･a]"
        '
        'Radio中堀工法3
        '
        Me.Radio中堀工法3.AutoSize = True
        Me.Radio中堀工法3.Location = New System.Drawing.Point(18, 95)
        Me.Radio中堀工法3.Name = "Radio中堀工法3"
        Me.Radio中堀工法3.Size = New System.Drawing.Size(211, 16)
        Me.Radio中堀工法3.TabIndex = 3
        Me.Radio中堀工法3.TabStop = True
        Me.Radio中堀工法3.Text = "コンクリート打設方式(砂礫層及び砂層)"
        Me.Radio中堀工法3.UseVisualStyleBackColor = True
        '
        'Radio中堀工法2
        '
        Me.Radio中堀工法2.AutoSize = True
        Me.Radio中堀工法2.Location = New System.Drawing.Point(18, 73)
        Me.Radio中堀工法2.Name = "Radio中堀工法2"
        Me.Radio中堀工法2.Size = New System.Drawing.Size(223, 16)
        Me.Radio中堀工法2.TabIndex = 2
        Me.Radio中堀工法2.TabStop = True
        Me.Radio中堀工法2.Text = "セメントミルク噴出撹拌方式(先端砂礫層)"
        Me.Radio中堀工法2.UseVisualStyleBackColor = True
        '
        'Radio中堀工法1
        '
        Me.Radio中堀工法1.AutoSize = True
        Me.Radio中堀工法1.Location = New System.Drawing.Point(18, 52)
        Me.Radio中堀工法1.Name = "Radio中堀工法1"
        Me.Radio中堀工法1.Size = New System.Drawing.Size(211, 16)
        Me.Radio中堀工法1.TabIndex = 1
        Me.Radio中堀工法1.TabStop = True
        Me.Radio中堀工法1.Text = "セメントミルク噴出撹拌方式(先端砂層)"
        Me.Radio中堀工法1.UseVisualStyleBackColor = True
        '
        'Radio中堀工法0
        '
        Me.Radio中堀工法0.AutoSize = True
        Me.Radio中堀工法0.Location = New System.Drawing.Point(18, 32)
        Me.Radio中堀工法0.Name = "Radio中堀工法0"
        Me.Radio中堀工法0.Size = New System.Drawing.Size(95, 16)
        Me.Radio中堀工法0.TabIndex = 0
        Me.Radio中堀工法0.TabStop = True
        Me.Radio中堀工法0.Text = "最終打撃方式"
        Me.Radio中堀工法0.UseVisualStyleBackColor = True
        '
        'Radioｼﾞｬｲﾛﾌﾟﾚｽ工法
        '
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.AutoSize = True
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.Location = New System.Drawing.Point(10, 111)
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.Name = "Radioｼﾞｬｲﾛﾌﾟﾚｽ工法"
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.Size = New System.Drawing.Size(190, 16)
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.TabIndex = 10
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.TabStop = True
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.Text = "ジャイロプレス(回転切削圧入)工法"
        Me.ToolTip1.SetToolTip(Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法, "ジャイロプレス(回転切削圧入)工法による鋼管土留め擁壁設計・施工指針")
        Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.UseVisualStyleBackColor = True
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.Radio打設工法埋込杭)
        Me.GroupBox59.Controls.Add(Me.Radio打設工法中堀工法)
        Me.GroupBox59.Controls.Add(Me.Radioｼﾞｬｲﾛﾌﾟﾚｽ工法)
        Me.GroupBox59.Controls.Add(Me.Radio打設工法バイブロハンマ)
        Me.GroupBox59.Controls.Add(Me.Radio打設工法打込打撃)
        Me.GroupBox59.Location = New System.Drawing.Point(10, 9)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(211, 136)
        Me.GroupBox59.TabIndex = 0
        Me.GroupBox59.TabStop = False
        Me.GroupBox59.Text = "打設工法"
        '
        'Radio打設工法埋込杭
        '
        Me.Radio打設工法埋込杭.AutoSize = True
        Me.Radio打設工法埋込杭.Location = New System.Drawing.Point(10, 90)
        Me.Radio打設工法埋込杭.Name = "Radio打設工法埋込杭"
        Me.Radio打設工法埋込杭.Size = New System.Drawing.Size(189, 16)
        Me.Radio打設工法埋込杭.TabIndex = 3
        Me.Radio打設工法埋込杭.TabStop = True
        Me.Radio打設工法埋込杭.Text = "埋込杭(漁港構造物の設計ガイド)"
        Me.Radio打設工法埋込杭.UseVisualStyleBackColor = True
        '
        'Radio打設工法中堀工法
        '
        Me.Radio打設工法中堀工法.AutoSize = True
        Me.Radio打設工法中堀工法.Location = New System.Drawing.Point(10, 68)
        Me.Radio打設工法中堀工法.Name = "Radio打設工法中堀工法"
        Me.Radio打設工法中堀工法.Size = New System.Drawing.Size(151, 16)
        Me.Radio打設工法中堀工法.TabIndex = 2
        Me.Radio打設工法中堀工法.TabStop = True
        Me.Radio打設工法中堀工法.Text = "中堀工法(道路橋示方書)"
        Me.Radio打設工法中堀工法.UseVisualStyleBackColor = True
        '
        'Radio打設工法バイブロハンマ
        '
        Me.Radio打設工法バイブロハンマ.AutoSize = True
        Me.Radio打設工法バイブロハンマ.Location = New System.Drawing.Point(10, 46)
        Me.Radio打設工法バイブロハンマ.Name = "Radio打設工法バイブロハンマ"
        Me.Radio打設工法バイブロハンマ.Size = New System.Drawing.Size(144, 16)
        Me.Radio打設工法バイブロハンマ.TabIndex = 1
        Me.Radio打設工法バイブロハンマ.TabStop = True
        Me.Radio打設工法バイブロハンマ.Text = "打込工法(バイブロハンマ)"
        Me.Radio打設工法バイブロハンマ.UseVisualStyleBackColor = True
        '
        'Radio打設工法打込打撃
        '
        Me.Radio打設工法打込打撃.AutoSize = True
        Me.Radio打設工法打込打撃.Location = New System.Drawing.Point(10, 24)
        Me.Radio打設工法打込打撃.Name = "Radio打設工法打込打撃"
        Me.Radio打設工法打込打撃.Size = New System.Drawing.Size(127, 16)
        Me.Radio打設工法打込打撃.TabIndex = 0
        Me.Radio打設工法打込打撃.TabStop = True
        Me.Radio打設工法打込打撃.Text = "打込工法(打撃工法)"
        Me.Radio打設工法打込打撃.UseVisualStyleBackColor = True
        '
        'RadioButton38
        '
        Me.RadioButton38.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(9, 224)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton38.TabIndex = 7
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Text = "下部削除"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'RadioButton39
        '
        Me.RadioButton39.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(9, 202)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton39.TabIndex = 6
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Text = "下部登録"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(9, 174)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton40.TabIndex = 5
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Text = "下部削除"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'RadioButton41
        '
        Me.RadioButton41.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton41.AutoSize = True
        Me.RadioButton41.Location = New System.Drawing.Point(9, 152)
        Me.RadioButton41.Name = "RadioButton41"
        Me.RadioButton41.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton41.TabIndex = 4
        Me.RadioButton41.TabStop = True
        Me.RadioButton41.Text = "下部登録"
        Me.RadioButton41.UseVisualStyleBackColor = True
        '
        'RadioButton42
        '
        Me.RadioButton42.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton42.AutoSize = True
        Me.RadioButton42.Location = New System.Drawing.Point(9, 112)
        Me.RadioButton42.Name = "RadioButton42"
        Me.RadioButton42.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton42.TabIndex = 3
        Me.RadioButton42.TabStop = True
        Me.RadioButton42.Text = "下部削除"
        Me.RadioButton42.UseVisualStyleBackColor = True
        '
        'RadioButton43
        '
        Me.RadioButton43.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton43.AutoSize = True
        Me.RadioButton43.Location = New System.Drawing.Point(9, 90)
        Me.RadioButton43.Name = "RadioButton43"
        Me.RadioButton43.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton43.TabIndex = 2
        Me.RadioButton43.TabStop = True
        Me.RadioButton43.Text = "下部登録"
        Me.RadioButton43.UseVisualStyleBackColor = True
        '
        'RadioButton44
        '
        Me.RadioButton44.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton44.AutoSize = True
        Me.RadioButton44.Location = New System.Drawing.Point(9, 47)
        Me.RadioButton44.Name = "RadioButton44"
        Me.RadioButton44.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton44.TabIndex = 1
        Me.RadioButton44.TabStop = True
        Me.RadioButton44.Text = "上部解除"
        Me.RadioButton44.UseVisualStyleBackColor = True
        '
        'RadioButton45
        '
        Me.RadioButton45.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton45.AutoSize = True
        Me.RadioButton45.Location = New System.Drawing.Point(9, 25)
        Me.RadioButton45.Name = "RadioButton45"
        Me.RadioButton45.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton45.TabIndex = 0
        Me.RadioButton45.TabStop = True
        Me.RadioButton45.Text = "上部登録"
        Me.RadioButton45.UseVisualStyleBackColor = True
        '
        'RadioButton46
        '
        Me.RadioButton46.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton46.AutoSize = True
        Me.RadioButton46.Location = New System.Drawing.Point(9, 224)
        Me.RadioButton46.Name = "RadioButton46"
        Me.RadioButton46.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton46.TabIndex = 7
        Me.RadioButton46.TabStop = True
        Me.RadioButton46.Text = "下部削除"
        Me.RadioButton46.UseVisualStyleBackColor = True
        '
        'RadioButton47
        '
        Me.RadioButton47.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton47.AutoSize = True
        Me.RadioButton47.Location = New System.Drawing.Point(9, 202)
        Me.RadioButton47.Name = "RadioButton47"
        Me.RadioButton47.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton47.TabIndex = 6
        Me.RadioButton47.TabStop = True
        Me.RadioButton47.Text = "下部登録"
        Me.RadioButton47.UseVisualStyleBackColor = True
        '
        'RadioButton48
        '
        Me.RadioButton48.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton48.AutoSize = True
        Me.RadioButton48.Location = New System.Drawing.Point(9, 174)
        Me.RadioButton48.Name = "RadioButton48"
        Me.RadioButton48.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton48.TabIndex = 5
        Me.RadioButton48.TabStop = True
        Me.RadioButton48.Text = "下部削除"
        Me.RadioButton48.UseVisualStyleBackColor = True
        '
        'RadioButton49
        '
        Me.RadioButton49.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(9, 152)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton49.TabIndex = 4
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Text = "下部登録"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'RadioButton50
        '
        Me.RadioButton50.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(9, 112)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton50.TabIndex = 3
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Text = "下部削除"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'RadioButton51
        '
        Me.RadioButton51.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(9, 90)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton51.TabIndex = 2
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Text = "下部登録"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(9, 47)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton52.TabIndex = 1
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Text = "上部解除"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'RadioButton53
        '
        Me.RadioButton53.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton53.AutoSize = True
        Me.RadioButton53.Location = New System.Drawing.Point(9, 25)
        Me.RadioButton53.Name = "RadioButton53"
        Me.RadioButton53.Size = New System.Drawing.Size(63, 22)
        Me.RadioButton53.TabIndex = 0
        Me.RadioButton53.TabStop = True
        Me.RadioButton53.Text = "上部登録"
        Me.RadioButton53.UseVisualStyleBackColor = True
        '
        'Label218
        '
        Me.Label218.Location = New System.Drawing.Point(3, 3)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(17, 38)
        Me.Label218.TabIndex = 182
        Me.Label218.Text = "V考慮"
        Me.ToolTip1.SetToolTip(Me.Label218, "土圧の鉛直成分を考慮")
        '
        'RadioDositu1
        '
        Me.RadioDositu1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDositu1.Checked = True
        Me.RadioDositu1.Location = New System.Drawing.Point(6, 39)
        Me.RadioDositu1.Name = "RadioDositu1"
        Me.RadioDositu1.Size = New System.Drawing.Size(93, 24)
        Me.RadioDositu1.TabIndex = 68
        Me.RadioDositu1.TabStop = True
        Me.RadioDositu1.Tag = "0"
        Me.RadioDositu1.Text = "1列目"
        Me.RadioDositu1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDositu1, "1列目の土質条件を表示")
        Me.RadioDositu1.UseVisualStyleBackColor = True
        '
        'RadioDositu2
        '
        Me.RadioDositu2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDositu2.Location = New System.Drawing.Point(6, 68)
        Me.RadioDositu2.Name = "RadioDositu2"
        Me.RadioDositu2.Size = New System.Drawing.Size(93, 24)
        Me.RadioDositu2.TabIndex = 69
        Me.RadioDositu2.Tag = "1"
        Me.RadioDositu2.Text = "2列目"
        Me.RadioDositu2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDositu2, "2列目の土質条件を表示")
        Me.RadioDositu2.UseVisualStyleBackColor = True
        '
        'RadioDositu3
        '
        Me.RadioDositu3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDositu3.Location = New System.Drawing.Point(6, 98)
        Me.RadioDositu3.Name = "RadioDositu3"
        Me.RadioDositu3.Size = New System.Drawing.Size(93, 24)
        Me.RadioDositu3.TabIndex = 70
        Me.RadioDositu3.Tag = "2"
        Me.RadioDositu3.Text = "3列目"
        Me.RadioDositu3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDositu3, "3列目の土質条件を表示")
        Me.RadioDositu3.UseVisualStyleBackColor = True
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(15, 98)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(90, 12)
        Me.Label315.TabIndex = 11
        Me.Label315.Text = "6：粘性土qu→Kh"
        Me.ToolTip1.SetToolTip(Me.Label315, "粘性土qu→N値→Kh")
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(15, 113)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(53, 12)
        Me.Label324.TabIndex = 8
        Me.Label324.Text = "7：相関式"
        Me.ToolTip1.SetToolTip(Me.Label324, "Kh=3910N^0.733")
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(15, 83)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(91, 12)
        Me.Label326.TabIndex = 6
        Me.Label326.Text = "5：道示E0値→Kh"
        Me.ToolTip1.SetToolTip(Me.Label326, "道路橋示方書E0値→Kh")
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(15, 67)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(86, 12)
        Me.Label331.TabIndex = 4
        Me.Label331.Text = "4：道示N値→Kh"
        Me.ToolTip1.SetToolTip(Me.Label331, "道路橋示方書N値→Kh値")
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Location = New System.Drawing.Point(15, 50)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(63, 12)
        Me.Label333.TabIndex = 2
        Me.Label333.Text = "3：横山の図"
        Me.ToolTip1.SetToolTip(Me.Label333, "N値→Kh値(横山の図)")
        '
        'RadioKcPtn1
        '
        Me.RadioKcPtn1.AutoSize = True
        Me.RadioKcPtn1.Location = New System.Drawing.Point(13, 37)
        Me.RadioKcPtn1.Name = "RadioKcPtn1"
        Me.RadioKcPtn1.Size = New System.Drawing.Size(99, 16)
        Me.RadioKcPtn1.TabIndex = 57
        Me.RadioKcPtn1.TabStop = True
        Me.RadioKcPtn1.Text = "Kc=540N^0.648"
        Me.ToolTip1.SetToolTip(Me.RadioKcPtn1, "N値の増加率による相関式より計算")
        Me.RadioKcPtn1.UseVisualStyleBackColor = True
        '
        'RadioDosituJo2
        '
        Me.RadioDosituJo2.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDosituJo2.Location = New System.Drawing.Point(3, 62)
        Me.RadioDosituJo2.Name = "RadioDosituJo2"
        Me.RadioDosituJo2.Size = New System.Drawing.Size(99, 24)
        Me.RadioDosituJo2.TabIndex = 158
        Me.RadioDosituJo2.Tag = "2"
        Me.RadioDosituJo2.Text = "異常時"
        Me.RadioDosituJo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDosituJo2, "1列目の土質条件を表示")
        Me.RadioDosituJo2.UseVisualStyleBackColor = True
        '
        'RadioDosituJo1
        '
        Me.RadioDosituJo1.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDosituJo1.Location = New System.Drawing.Point(3, 32)
        Me.RadioDosituJo1.Name = "RadioDosituJo1"
        Me.RadioDosituJo1.Size = New System.Drawing.Size(99, 24)
        Me.RadioDosituJo1.TabIndex = 157
        Me.RadioDosituJo1.Tag = "1"
        Me.RadioDosituJo1.Text = "地震時"
        Me.RadioDosituJo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDosituJo1, "1列目の土質条件を表示")
        Me.RadioDosituJo1.UseVisualStyleBackColor = True
        '
        'RadioDosituJo0
        '
        Me.RadioDosituJo0.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioDosituJo0.Checked = True
        Me.RadioDosituJo0.Location = New System.Drawing.Point(3, 3)
        Me.RadioDosituJo0.Name = "RadioDosituJo0"
        Me.RadioDosituJo0.Size = New System.Drawing.Size(99, 24)
        Me.RadioDosituJo0.TabIndex = 156
        Me.RadioDosituJo0.TabStop = True
        Me.RadioDosituJo0.Tag = "0"
        Me.RadioDosituJo0.Text = "常時"
        Me.RadioDosituJo0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.RadioDosituJo0, "1列目の土質条件を表示")
        Me.RadioDosituJo0.UseVisualStyleBackColor = True
        '
        'Label458
        '
        Me.Label458.AutoSize = True
        Me.Label458.Location = New System.Drawing.Point(2, 4)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(89, 12)
        Me.Label458.TabIndex = 8
        Me.Label458.Text = "引抜平均鉄筋比"
        Me.ToolTip1.SetToolTip(Me.Label458, "二方向の鉄筋に対する引抜平均鉄筋比")
        '
        'Label463
        '
        Me.Label463.AutoSize = True
        Me.Label463.Location = New System.Drawing.Point(2, 4)
        Me.Label463.Name = "Label463"
        Me.Label463.Size = New System.Drawing.Size(89, 12)
        Me.Label463.TabIndex = 8
        Me.Label463.Text = "押込平均鉄筋比"
        Me.ToolTip1.SetToolTip(Me.Label463, "二方向の鉄筋に対する押込平均鉄筋比")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabControl水位
        '
        Me.TabControl水位.Controls.Add(Me.TabPage水位)
        Me.TabControl水位.Location = New System.Drawing.Point(1223, 347)
        Me.TabControl水位.Name = "TabControl水位"
        Me.TabControl水位.SelectedIndex = 0
        Me.TabControl水位.Size = New System.Drawing.Size(184, 50)
        Me.TabControl水位.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl水位.TabIndex = 12
        '
        'TabPage水位
        '
        Me.TabPage水位.Controls.Add(Me.Label460)
        Me.TabPage水位.Controls.Add(Me.Label448)
        Me.TabPage水位.Controls.Add(Me.Panel17)
        Me.TabPage水位.Controls.Add(Me.Panel33)
        Me.TabPage水位.Controls.Add(Me.Panel27)
        Me.TabPage水位.Controls.Add(Me.Panel23)
        Me.TabPage水位.Controls.Add(Me.BtnH4)
        Me.TabPage水位.Controls.Add(Me.Label152)
        Me.TabPage水位.Controls.Add(Me.Panel43)
        Me.TabPage水位.Controls.Add(Me.Panel44)
        Me.TabPage水位.Controls.Add(Me.Panel47)
        Me.TabPage水位.Controls.Add(Me.Panel54)
        Me.TabPage水位.Controls.Add(Me.Panel57)
        Me.TabPage水位.Controls.Add(Me.Panel61)
        Me.TabPage水位.Controls.Add(Me.Panel69)
        Me.TabPage水位.Controls.Add(Me.Panel70)
        Me.TabPage水位.Controls.Add(Me.Panel71)
        Me.TabPage水位.Controls.Add(Me.Panel72)
        Me.TabPage水位.Controls.Add(Me.Panel73)
        Me.TabPage水位.Controls.Add(Me.Panel76)
        Me.TabPage水位.Controls.Add(Me.Panel77)
        Me.TabPage水位.Controls.Add(Me.Panel78)
        Me.TabPage水位.Controls.Add(Me.Panel79)
        Me.TabPage水位.Controls.Add(Me.Panel80)
        Me.TabPage水位.Controls.Add(Me.Panel81)
        Me.TabPage水位.Controls.Add(Me.Panel82)
        Me.TabPage水位.Controls.Add(Me.Panel83)
        Me.TabPage水位.Controls.Add(Me.Panel84)
        Me.TabPage水位.Controls.Add(Me.Panel85)
        Me.TabPage水位.Controls.Add(Me.Panel31)
        Me.TabPage水位.Controls.Add(Me.AeC_GRID水位)
        Me.TabPage水位.Location = New System.Drawing.Point(4, 22)
        Me.TabPage水位.Name = "TabPage水位"
        Me.TabPage水位.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage水位.Size = New System.Drawing.Size(176, 24)
        Me.TabPage水位.TabIndex = 0
        Me.TabPage水位.Text = "水位"
        '
        'Label460
        '
        Me.Label460.AutoSize = True
        Me.Label460.ForeColor = System.Drawing.Color.Blue
        Me.Label460.Location = New System.Drawing.Point(135, 358)
        Me.Label460.Name = "Label460"
        Me.Label460.Size = New System.Drawing.Size(532, 12)
        Me.Label460.TabIndex = 286
        Me.Label460.Text = "※浮力水位／動水圧水位の入力値(*海側／*陸側)は水位パターンが「入力値を使用→」の場合に使用します"
        '
        'Label448
        '
        Me.Label448.AutoSize = True
        Me.Label448.ForeColor = System.Drawing.Color.Red
        Me.Label448.Location = New System.Drawing.Point(5, 324)
        Me.Label448.Name = "Label448"
        Me.Label448.Size = New System.Drawing.Size(259, 12)
        Me.Label448.TabIndex = 285
        Me.Label448.Text = "※↑検討○－を隠すためのパネルがグリッドの左にある"
        Me.Label448.Visible = False
        '
        'Panel17
        '
        Me.Panel17.Location = New System.Drawing.Point(-20, 129)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(36, 191)
        Me.Panel17.TabIndex = 279
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label447)
        Me.Panel33.Location = New System.Drawing.Point(721, 110)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(45, 20)
        Me.Panel33.TabIndex = 284
        '
        'Label447
        '
        Me.Label447.AutoSize = True
        Me.Label447.Location = New System.Drawing.Point(3, 3)
        Me.Label447.Name = "Label447"
        Me.Label447.Size = New System.Drawing.Size(35, 12)
        Me.Label447.TabIndex = 13
        Me.Label447.Text = "*海側"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label446)
        Me.Panel27.Location = New System.Drawing.Point(607, 110)
        Me.Panel27.Name = "Panel27"
    End Sub

End Class
