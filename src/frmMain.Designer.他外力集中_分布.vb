Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Label265
        '
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(49, 12)
        Me.Label265.TabIndex = 20
        Me.Label265.Text = "鉛直力V"
        '
        'Panel117
        '
        Me.Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel117.Controls.Add(Me.Label256)
        Me.Panel117.Location = New System.Drawing.Point(616, 18)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(120, 20)
        Me.Panel117.TabIndex = 293
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(25, 3)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(70, 12)
        Me.Label256.TabIndex = 12
        Me.Label256.Text = "作用位置(m)"
        '
        'Panel118
        '
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.Label257)
        Me.Panel118.Location = New System.Drawing.Point(278, 56)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(26, 37)
        Me.Panel118.TabIndex = 294
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label257.Location = New System.Drawing.Point(3, 12)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(20, 13)
        Me.Label257.TabIndex = 3
        Me.Label257.Text = "①"
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.Label258)
        Me.Panel119.Location = New System.Drawing.Point(616, 37)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(60, 20)
        Me.Panel119.TabIndex = 291
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(22, 4)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(12, 12)
        Me.Label258.TabIndex = 13
        Me.Label258.Text = "X"
        '
        'Panel120
        '
        Me.Panel120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel120.Controls.Add(Me.Label259)
        Me.Panel120.Location = New System.Drawing.Point(675, 37)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(61, 20)
        Me.Panel120.TabIndex = 292
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(9, 3)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(44, 12)
        Me.Label259.TabIndex = 14
        Me.Label259.Text = "Y(標高)"
        '
        'Panel121
        '
        Me.Panel121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel121.Controls.Add(Me.Label260)
        Me.Panel121.Controls.Add(Me.Label261)
        Me.Panel121.Location = New System.Drawing.Point(557, 18)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(60, 39)
        Me.Panel121.TabIndex = 290
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(8, 22)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(42, 12)
        Me.Label260.TabIndex = 239
        Me.Label260.Text = "(kN/m)"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(8, 3)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(41, 12)
        Me.Label261.TabIndex = 8
        Me.Label261.Text = "作用力"
        '
        'Panel122
        '
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.Label262)
        Me.Panel122.Location = New System.Drawing.Point(388, 18)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(170, 39)
        Me.Panel122.TabIndex = 289
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(55, 13)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(65, 12)
        Me.Label262.TabIndex = 3
        Me.Label262.Text = "他外力名称"
        '
        'BtnH8
        '
        Me.BtnH8.Image = CType(resources.GetObject("BtnH8.Image"), System.Drawing.Image)
        Me.BtnH8.Location = New System.Drawing.Point(753, 1)
        Me.BtnH8.Name = "BtnH8"
        Me.BtnH8.Size = New System.Drawing.Size(24, 24)
        Me.BtnH8.TabIndex = 285
        Me.BtnH8.TabStop = False
        Me.BtnH8.Tag = "34"
        Me.BtnH8.UseVisualStyleBackColor = True
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ForeColor = System.Drawing.Color.Blue
        Me.Label104.Location = New System.Drawing.Point(283, 307)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(369, 12)
        Me.Label104.TabIndex = 268
        Me.Label104.Text = "※作用力の符号(水平力H)：検討方向(主働側)が＋、逆方向(受働側)が－"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.ForeColor = System.Drawing.Color.Blue
        Me.Label116.Location = New System.Drawing.Point(283, 288)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(263, 12)
        Me.Label116.TabIndex = 10
        Me.Label116.Text = "※作用力の符号(鉛直力V)：下向きが＋、上向きが－"
        '
        'Panel他外力集中分布共通部
        '
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布1)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布2)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布3)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布4)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布5)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布6)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布7)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布8)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布9)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Radio他外力集中分布10)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel128)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel130)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel129)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel127)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel160)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel159)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel158)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel157)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel151)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel156)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel152)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel155)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel153)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.Panel154)
        Me.Panel他外力集中分布共通部.Controls.Add(Me.AeC_GRID他外力集中分布検討ケース)
        Me.Panel他外力集中分布共通部.Location = New System.Drawing.Point(7, 18)
        Me.Panel他外力集中分布共通部.Name = "Panel他外力集中分布共通部"
        Me.Panel他外力集中分布共通部.Size = New System.Drawing.Size(270, 235)
        Me.Panel他外力集中分布共通部.TabIndex = 0
        '
        'Radio他外力集中分布1
        '
        Me.Radio他外力集中分布1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布1.Location = New System.Drawing.Point(215, 41)
        Me.Radio他外力集中分布1.Name = "Radio他外力集中分布1"
        Me.Radio他外力集中分布1.Size = New System.Drawing.Size(52, 19)
        Me.Radio他外力集中分布1.TabIndex = 0
        Me.Radio他外力集中分布1.Tag = "0"
        Me.Radio他外力集中分布1.Text = "→"
        Me.Radio他外力集中分布1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力集中分布1, "検討No1の他外力編集")
        Me.Radio他外力集中分布1.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布2
        '
        Me.Radio他外力集中分布2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布2.Location = New System.Drawing.Point(215, 60)
        Me.Radio他外力集中分布2.Name = "Radio他外力集中分布2"
        Me.Radio他外力集中分布2.Size = New System.Drawing.Size(52, 19)
        Me.Radio他外力集中分布2.TabIndex = 1
        Me.Radio他外力集中分布2.Tag = "1"
        Me.Radio他外力集中分布2.Text = "→"
        Me.Radio他外力集中分布2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力集中分布2, "検討No2の他外力編集")
        Me.Radio他外力集中分布2.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布3
        '
        Me.Radio他外力集中分布3.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布3.Location = New System.Drawing.Point(215, 79)
        Me.Radio他外力集中分布3.Name = "Radio他外力集中分布3"
        Me.Radio他外力集中分布3.Size = New System.Drawing.Size(52, 19)
        Me.Radio他外力集中分布3.TabIndex = 2
        Me.Radio他外力集中分布3.Tag = "2"
        Me.Radio他外力集中分布3.Text = "→"
        Me.Radio他外力集中分布3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力集中分布3, "検討No3の他外力編集")
        Me.Radio他外力集中分布3.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布4
        '
        Me.Radio他外力集中分布4.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布4.Location = New System.Drawing.Point(215, 98)
        Me.Radio他外力集中分布4.Name = "Radio他外力集中分布4"
        Me.Radio他外力集中分布4.Size = New System.Drawing.Size(52, 19)
        Me.Radio他外力集中分布4.TabIndex = 3
        Me.Radio他外力集中分布4.Tag = "3"
        Me.Radio他外力集中分布4.Text = "→"
        Me.Radio他外力集中分布4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力集中分布4, "検討No4の他外力編集")
        Me.Radio他外力集中分布4.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布5
        '
        Me.Radio他外力集中分布5.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布5.Location = New System.Drawing.Point(215, 117)
        Me.Radio他外力集中分布5.Name = "Radio他外力集中分布5"
        Me.Radio他外力集中分布5.Size = New System.Drawing.Size(52, 19)
        Me.Radio他外力集中分布5.TabIndex = 4
        Me.Radio他外力集中分布5.Tag = "4"
        Me.Radio他外力集中分布5.Text = "→"
        Me.Radio他外力集中分布5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力集中分布5, "検討No5の他外力編集")
        Me.Radio他外力集中分布5.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布6
        '
        Me.Radio他外力集中分布6.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布6.Location = New System.Drawing.Point(215, 136)
        Me.Radio他外力集中分布6.Name = "Radio他外力集中分布6"
        Me.Radio他外力集中分布6.Size = New System.Drawing.Size(52, 19)
        Me.Radio他外力集中分布6.TabIndex = 5
        Me.Radio他外力集中分布6.Tag = "5"
        Me.Radio他外力集中分布6.Text = "→"
        Me.Radio他外力集中分布6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力集中分布6, "検討No6の他外力編集")
        Me.Radio他外力集中分布6.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布7
        '
        Me.Radio他外力集中分布7.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布7.Location = New System.Drawing.Point(215, 156)
        Me.Radio他外力集中分布7.Name = "Radio他外力集中分布7"
        Me.Radio他外力集中分布7.Size = New System.Drawing.Size(52, 19)
        Me.Radio他外力集中分布7.TabIndex = 6
        Me.Radio他外力集中分布7.Tag = "6"
        Me.Radio他外力集中分布7.Text = "→"
        Me.Radio他外力集中分布7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力集中分布7, "検討No7の他外力編集")
        Me.Radio他外力集中分布7.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布8
        '
        Me.Radio他外力集中分布8.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布8.Location = New System.Drawing.Point(215, 175)
        Me.Radio他外力集中分布8.Name = "Radio他外力集中分布8"
        Me.Radio他外力集中分布8.Size = New System.Drawing.Size(52, 19)
        Me.Radio他外力集中分布8.TabIndex = 7
        Me.Radio他外力集中分布8.Tag = "7"
        Me.Radio他外力集中分布8.Text = "→"
        Me.Radio他外力集中分布8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力集中分布8, "検討No8の他外力編集")
        Me.Radio他外力集中分布8.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布9
        '
        Me.Radio他外力集中分布9.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布9.Location = New System.Drawing.Point(215, 194)
        Me.Radio他外力集中分布9.Name = "Radio他外力集中分布9"
        Me.Radio他外力集中分布9.Size = New System.Drawing.Size(52, 19)
        Me.Radio他外力集中分布9.TabIndex = 8
        Me.Radio他外力集中分布9.Tag = "8"
        Me.Radio他外力集中分布9.Text = "→"
        Me.Radio他外力集中分布9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力集中分布9, "検討No9の他外力編集")
        Me.Radio他外力集中分布9.UseVisualStyleBackColor = True
        '
        'Radio他外力集中分布10
        '
        Me.Radio他外力集中分布10.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力集中分布10.Location = New System.Drawing.Point(215, 212)
        Me.Radio他外力集中分布10.Name = "Radio他外力集中分布10"
        Me.Radio他外力集中分布10.Size = New System.Drawing.Size(52, 19)
        Me.Radio他外力集中分布10.TabIndex = 9
        Me.Radio他外力集中分布10.Tag = "9"
        Me.Radio他外力集中分布10.Text = "→"
        Me.Radio他外力集中分布10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力集中分布10, "検討No10の他外力編集")
        Me.Radio他外力集中分布10.UseVisualStyleBackColor = True
        '
        'Panel128
        '
        Me.Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel128.Controls.Add(Me.Label268)
        Me.Panel128.Location = New System.Drawing.Point(1, 1)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(20, 39)
        Me.Panel128.TabIndex = 315
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(0, 11)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(19, 12)
        Me.Label268.TabIndex = 3
        Me.Label268.Text = "No"
        '
        'Panel130
        '
        Me.Panel130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel130.Controls.Add(Me.Label270)
        Me.Panel130.Location = New System.Drawing.Point(45, 1)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(133, 39)
        Me.Panel130.TabIndex = 314
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(48, 13)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(29, 12)
        Me.Label270.TabIndex = 3
        Me.Label270.Text = "名称"
        '
        'Panel129
        '
        Me.Panel129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel129.Controls.Add(Me.Label269)
        Me.Panel129.Location = New System.Drawing.Point(177, 1)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(35, 39)
        Me.Panel129.TabIndex = 313
        '
        'Label269
        '
        Me.Label269.Location = New System.Drawing.Point(3, 6)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(36, 30)
        Me.Label269.TabIndex = 8
        Me.Label269.Text = "検討方向"
        '
        'Panel127
        '
        Me.Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel127.Controls.Add(Me.Label267)
        Me.Panel127.Location = New System.Drawing.Point(20, 1)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(26, 39)
        Me.Panel127.TabIndex = 312
        '
        'Label267
        '
        Me.Label267.Location = New System.Drawing.Point(3, 6)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(20, 28)
        Me.Label267.TabIndex = 3
        Me.Label267.Text = "検討"
        '
        'Panel160
        '
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.Label300)
        Me.Panel160.Location = New System.Drawing.Point(1, 191)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(20, 20)
        Me.Panel160.TabIndex = 348
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(8, 4)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(11, 12)
        Me.Label300.TabIndex = 25
        Me.Label300.Text = "9"
        '
        'Panel159
        '
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.Label299)
        Me.Panel159.Location = New System.Drawing.Point(1, 77)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(20, 20)
        Me.Panel159.TabIndex = 344
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(8, 3)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(11, 12)
        Me.Label299.TabIndex = 22
        Me.Label299.Text = "3"
        '
        'Panel158
        '
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel158.Controls.Add(Me.Label298)
        Me.Panel158.Location = New System.Drawing.Point(1, 153)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(20, 20)
        Me.Panel158.TabIndex = 347
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(8, 3)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(11, 12)
        Me.Label298.TabIndex = 26
        Me.Label298.Text = "7"
        '
        'Panel157
        '
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.Label297)
        Me.Panel157.Location = New System.Drawing.Point(1, 134)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(20, 20)
        Me.Panel157.TabIndex = 342
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(8, 3)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(11, 12)
        Me.Label297.TabIndex = 25
        Me.Label297.Text = "6"
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.Label291)
        Me.Panel151.Location = New System.Drawing.Point(1, 96)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(20, 20)
        Me.Panel151.TabIndex = 345
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(8, 3)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(11, 12)
        Me.Label291.TabIndex = 23
        Me.Label291.Text = "4"
        '
        'Panel156
        '
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel156.Controls.Add(Me.Label296)
        Me.Panel156.Location = New System.Drawing.Point(1, 172)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(20, 20)
        Me.Panel156.TabIndex = 349
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(8, 3)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(11, 12)
        Me.Label296.TabIndex = 24
        Me.Label296.Text = "8"
        '
        'Panel152
        '
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.Label292)
        Me.Panel152.Location = New System.Drawing.Point(1, 39)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(20, 20)
        Me.Panel152.TabIndex = 341
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(8, 4)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(11, 12)
        Me.Label292.TabIndex = 20
        Me.Label292.Text = "1"
        '
        'Panel155
        '
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel155.Controls.Add(Me.Label295)
        Me.Panel155.Location = New System.Drawing.Point(1, 115)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(20, 20)
        Me.Panel155.TabIndex = 346
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(8, 3)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(11, 12)
        Me.Label295.TabIndex = 24
        Me.Label295.Text = "5"
        '
        'Panel153
        '
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.Label293)
        Me.Panel153.Location = New System.Drawing.Point(1, 210)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(20, 20)
        Me.Panel153.TabIndex = 350
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(2, 3)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(17, 12)
        Me.Label293.TabIndex = 26
        Me.Label293.Text = "10"
        '
        'Panel154
        '
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.Label294)
        Me.Panel154.Location = New System.Drawing.Point(1, 58)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(20, 20)
        Me.Panel154.TabIndex = 343
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(8, 3)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(11, 12)
        Me.Label294.TabIndex = 21
        Me.Label294.Text = "2"
        '
        'AeC_GRID他外力集中分布検討ケース
        '
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Cell_Col_Flg = True
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Cell_EditFlg = True
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID他外力集中分布検討ケース.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID他外力集中分布検討ケース.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID他外力集中分布検討ケース.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID他外力集中分布検討ケース.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_EnterFlg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_GridName = ""
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Gyo_CFlg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Gyo_Nmax = 0
        Me.AeC_GRID他外力集中分布検討ケース.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID他外力集中分布検討ケース.AEC_HelpMsgFlag = False
        Me.AeC_GRID他外力集中分布検討ケース.Aec_Img_Click_Flg = True
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Img_Enb_Change = 0
        Me.AeC_GRID他外力集中分布検討ケース.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID他外力集中分布検討ケース.AEC_LineMenuFlag = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_LineNoFlag = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_ReadOnly_Flg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_RowCount = 0
        Me.AeC_GRID他外力集中分布検討ケース.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID他外力集中分布検討ケース.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToAddRows = False
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力集中分布検討ケース.AllowUserToResizeRows = False
        Me.AeC_GRID他外力集中分布検討ケース.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle90.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle90.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle90.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle90.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle90.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle90.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力集中分布検討ケース.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle90
        Me.AeC_GRID他外力集中分布検討ケース.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle91.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle91.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle91.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle91.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle91.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle91.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID他外力集中分布検討ケース.DefaultCellStyle = DataGridViewCellStyle91
        Me.AeC_GRID他外力集中分布検討ケース.Enabled = False
        Me.AeC_GRID他外力集中分布検討ケース.Location = New System.Drawing.Point(19, 38)
        Me.AeC_GRID他外力集中分布検討ケース.Name = "AeC_GRID他外力集中分布検討ケース"
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle92.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle92.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle92.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力集中分布検討ケース.RowHeadersDefaultCellStyle = DataGridViewCellStyle92
        Me.AeC_GRID他外力集中分布検討ケース.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力集中分布検討ケース.RowTemplate.Height = 18
        Me.AeC_GRID他外力集中分布検討ケース.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID他外力集中分布検討ケース.ShowCellToolTips = False
        Me.AeC_GRID他外力集中分布検討ケース.Size = New System.Drawing.Size(96, 91)
        Me.AeC_GRID他外力集中分布検討ケース.TabIndex = 11
        '
        'AeC_GRID他外力集中
        '
        Me.AeC_GRID他外力集中.AEC_Cell_Col_Flg = True
        Me.AeC_GRID他外力集中.AEC_Cell_EditFlg = True
        Me.AeC_GRID他外力集中.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID他外力集中.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID他外力集中.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID他外力集中.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID他外力集中.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID他外力集中.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID他外力集中.AEC_EnterFlg = False
        Me.AeC_GRID他外力集中.AEC_GridName = ""
        Me.AeC_GRID他外力集中.AEC_Gyo_CFlg = False
        Me.AeC_GRID他外力集中.AEC_Gyo_Nmax = 0
        Me.AeC_GRID他外力集中.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID他外力集中.AEC_HelpMsgFlag = False
        Me.AeC_GRID他外力集中.Aec_Img_Click_Flg = True
        Me.AeC_GRID他外力集中.AEC_Img_Enb_Change = 0
        Me.AeC_GRID他外力集中.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID他外力集中.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID他外力集中.AEC_LineMenuFlag = False
        Me.AeC_GRID他外力集中.AEC_LineNoFlag = False
        Me.AeC_GRID他外力集中.AEC_ReadOnly_Flg = False
        Me.AeC_GRID他外力集中.AEC_RowCount = 0
        Me.AeC_GRID他外力集中.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID他外力集中.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID他外力集中.AllowUserToAddRows = False
        Me.AeC_GRID他外力集中.AllowUserToDeleteRows = False
        Me.AeC_GRID他外力集中.AllowUserToResizeColumns = False
        Me.AeC_GRID他外力集中.AllowUserToResizeRows = False
        Me.AeC_GRID他外力集中.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle93.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle93.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle93.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle93.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle93.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle93.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力集中.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle93
        Me.AeC_GRID他外力集中.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle94.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle94.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle94.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle94.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle94.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle94.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID他外力集中.DefaultCellStyle = DataGridViewCellStyle94
        Me.AeC_GRID他外力集中.Location = New System.Drawing.Point(387, 55)
        Me.AeC_GRID他外力集中.Name = "AeC_GRID他外力集中"
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle95.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle95.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle95.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle95.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle95.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle95.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID他外力集中.RowHeadersDefaultCellStyle = DataGridViewCellStyle95
        Me.AeC_GRID他外力集中.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID他外力集中.RowTemplate.Height = 18
        Me.AeC_GRID他外力集中.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID他外力集中.ShowCellToolTips = False
        Me.AeC_GRID他外力集中.Size = New System.Drawing.Size(96, 91)
        Me.AeC_GRID他外力集中.TabIndex = 12
        '
        'TabPage他外力分布
        '
        Me.TabPage他外力分布.Controls.Add(Me.Label47)
        Me.TabPage他外力分布.Controls.Add(Me.GroupBox50)
        Me.TabPage他外力分布.Controls.Add(Me.GroupBox51)
        Me.TabPage他外力分布.Controls.Add(Me.Panel107)
        Me.TabPage他外力分布.Controls.Add(Me.Panel108)
        Me.TabPage他外力分布.Controls.Add(Me.Panel109)
        Me.TabPage他外力分布.Controls.Add(Me.Panel102)
        Me.TabPage他外力分布.Controls.Add(Me.Panel103)
        Me.TabPage他外力分布.Controls.Add(Me.Panel104)
        Me.TabPage他外力分布.Controls.Add(Me.Panel133)
        Me.TabPage他外力分布.Controls.Add(Me.Panel105)
        Me.TabPage他外力分布.Controls.Add(Me.Panel106)
        Me.TabPage他外力分布.Controls.Add(Me.Panel100)
        Me.TabPage他外力分布.Controls.Add(Me.Panel101)
        Me.TabPage他外力分布.Controls.Add(Me.Txt他外力分布名称3)
        Me.TabPage他外力分布.Controls.Add(Me.Txt他外力分布名称2)
        Me.TabPage他外力分布.Controls.Add(Me.Txt他外力分布名称1)
        Me.TabPage他外力分布.Controls.Add(Me.Panel99)
        Me.TabPage他外力分布.Controls.Add(Me.Panel51)
        Me.TabPage他外力分布.Controls.Add(Me.Panel180)
        Me.TabPage他外力分布.Controls.Add(Me.Panel181)
        Me.TabPage他外力分布.Controls.Add(Me.Panel182)
        Me.TabPage他外力分布.Controls.Add(Me.Btn他外力部分係数分布)
        Me.TabPage他外力分布.Controls.Add(Me.Button27)
        Me.TabPage他外力分布.Controls.Add(Me.BtnH11)
        Me.TabPage他外力分布.Controls.Add(Me.Label363)
        Me.TabPage他外力分布.Controls.Add(Me.AeC_GRID他外力分布3)
        Me.TabPage他外力分布.Controls.Add(Me.AeC_GRID他外力分布2)
        Me.TabPage他外力分布.Controls.Add(Me.AeC_GRID他外力分布1)
        Me.TabPage他外力分布.Location = New System.Drawing.Point(4, 22)
        Me.TabPage他外力分布.Name = "TabPage他外力分布"
        Me.TabPage他外力分布.Size = New System.Drawing.Size(316, 117)
        Me.TabPage他外力分布.TabIndex = 7
        Me.TabPage他外力分布.Text = "他外力分布H"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.Location = New System.Drawing.Point(281, 371)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(223, 12)
        Me.Label47.TabIndex = 475
        Me.Label47.Text = "※作用位置Y(標高)は降順で入力してください"
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.Lbl他分布設置)
        Me.GroupBox50.Controls.Add(Me.RadioHanniEtcB_KagenSw1)
        Me.GroupBox50.Controls.Add(Me.RadioHanniEtcB_KagenSw0)
        Me.GroupBox50.Controls.Add(Me.TxtHanniEtcB_KagenHM)
        Me.GroupBox50.Location = New System.Drawing.Point(10, 356)
        Me.GroupBox50.Name = "GroupBox50"
        Me.GroupBox50.Size = New System.Drawing.Size(169, 66)
        Me.GroupBox50.TabIndex = 1
        Me.GroupBox50.TabStop = False
        Me.GroupBox50.Text = "作用範囲－下限高(m)"
        '
        'Lbl他分布設置
        '
        Me.Lbl他分布設置.AutoSize = True
        Me.Lbl他分布設置.Location = New System.Drawing.Point(108, 20)
        Me.Lbl他分布設置.Name = "Lbl他分布設置"
        Me.Lbl他分布設置.Size = New System.Drawing.Size(46, 12)
        Me.Lbl他分布設置.TabIndex = 0
        Me.Lbl他分布設置.Text = "99.999m"
        '
        'RadioHanniEtcB_KagenSw1
        '
        Me.RadioHanniEtcB_KagenSw1.AutoSize = True
        Me.RadioHanniEtcB_KagenSw1.Location = New System.Drawing.Point(10, 40)
        Me.RadioHanniEtcB_KagenSw1.Name = "RadioHanniEtcB_KagenSw1"
        Me.RadioHanniEtcB_KagenSw1.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniEtcB_KagenSw1.TabIndex = 1
        Me.RadioHanniEtcB_KagenSw1.TabStop = True
        Me.RadioHanniEtcB_KagenSw1.Text = "入力値(標高)"
        Me.RadioHanniEtcB_KagenSw1.UseVisualStyleBackColor = True
        '
        'RadioHanniEtcB_KagenSw0
        '
        Me.RadioHanniEtcB_KagenSw0.AutoSize = True
        Me.RadioHanniEtcB_KagenSw0.Location = New System.Drawing.Point(10, 18)
        Me.RadioHanniEtcB_KagenSw0.Name = "RadioHanniEtcB_KagenSw0"
        Me.RadioHanniEtcB_KagenSw0.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniEtcB_KagenSw0.TabIndex = 0
        Me.RadioHanniEtcB_KagenSw0.TabStop = True
        Me.RadioHanniEtcB_KagenSw0.Text = "自動(設置高)"
        Me.RadioHanniEtcB_KagenSw0.UseVisualStyleBackColor = True
        '
        'TxtHanniEtcB_KagenHM
        '
        Me.TxtHanniEtcB_KagenHM.Location = New System.Drawing.Point(101, 39)
        Me.TxtHanniEtcB_KagenHM.Name = "TxtHanniEtcB_KagenHM"
        Me.TxtHanniEtcB_KagenHM.Size = New System.Drawing.Size(61, 19)
        Me.TxtHanniEtcB_KagenHM.TabIndex = 1
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.Lbl他分布天端)
        Me.GroupBox51.Controls.Add(Me.RadioHanniEtcB_JogenSw1)
        Me.GroupBox51.Controls.Add(Me.RadioHanniEtcB_JogenSw0)
        Me.GroupBox51.Controls.Add(Me.TxtHanniEtcB_JogenHM)
        Me.GroupBox51.Location = New System.Drawing.Point(10, 287)
        Me.GroupBox51.Name = "GroupBox51"
        Me.GroupBox51.Size = New System.Drawing.Size(169, 66)
        Me.GroupBox51.TabIndex = 0
        Me.GroupBox51.TabStop = False
        Me.GroupBox51.Text = "作用範囲－上限高(m)"
        '
        'Lbl他分布天端
        '
        Me.Lbl他分布天端.AutoSize = True
        Me.Lbl他分布天端.Location = New System.Drawing.Point(109, 20)
        Me.Lbl他分布天端.Name = "Lbl他分布天端"
        Me.Lbl他分布天端.Size = New System.Drawing.Size(46, 12)
        Me.Lbl他分布天端.TabIndex = 0
        Me.Lbl他分布天端.Text = "99.999m"
        '
        'RadioHanniEtcB_JogenSw1
        '
        Me.RadioHanniEtcB_JogenSw1.AutoSize = True
        Me.RadioHanniEtcB_JogenSw1.Location = New System.Drawing.Point(10, 40)
        Me.RadioHanniEtcB_JogenSw1.Name = "RadioHanniEtcB_JogenSw1"
        Me.RadioHanniEtcB_JogenSw1.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniEtcB_JogenSw1.TabIndex = 1
        Me.RadioHanniEtcB_JogenSw1.TabStop = True
        Me.RadioHanniEtcB_JogenSw1.Text = "入力値(標高)"
        Me.RadioHanniEtcB_JogenSw1.UseVisualStyleBackColor = True
        '
        'RadioHanniEtcB_JogenSw0
        '
        Me.RadioHanniEtcB_JogenSw0.AutoSize = True
        Me.RadioHanniEtcB_JogenSw0.Location = New System.Drawing.Point(10, 18)
        Me.RadioHanniEtcB_JogenSw0.Name = "RadioHanniEtcB_JogenSw0"
        Me.RadioHanniEtcB_JogenSw0.Size = New System.Drawing.Size(91, 16)
        Me.RadioHanniEtcB_JogenSw0.TabIndex = 0
        Me.RadioHanniEtcB_JogenSw0.TabStop = True
        Me.RadioHanniEtcB_JogenSw0.Text = "自動(天端高)"
        Me.RadioHanniEtcB_JogenSw0.UseVisualStyleBackColor = True
        '
        'TxtHanniEtcB_JogenHM
        '
        Me.TxtHanniEtcB_JogenHM.Location = New System.Drawing.Point(101, 39)
        Me.TxtHanniEtcB_JogenHM.Name = "TxtHanniEtcB_JogenHM"
        Me.TxtHanniEtcB_JogenHM.Size = New System.Drawing.Size(61, 19)
        Me.TxtHanniEtcB_JogenHM.TabIndex = 1
        '
        'Panel107
        '
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel107.Controls.Add(Me.Label284)
        Me.Panel107.Controls.Add(Me.Label285)
        Me.Panel107.Location = New System.Drawing.Point(663, 112)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(54, 42)
        Me.Panel107.TabIndex = 474
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(1, 22)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(48, 12)
        Me.Label284.TabIndex = 182
        Me.Label284.Text = "(kN/m2)"
        Me.ToolTip1.SetToolTip(Me.Label284, "土圧の鉛直成分を考慮")
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(4, 3)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(41, 12)
        Me.Label285.TabIndex = 12
        Me.Label285.Text = "作用力"
        '
        'Panel108
        '
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.Label286)
        Me.Panel108.Location = New System.Drawing.Point(570, 112)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(42, 42)
        Me.Panel108.TabIndex = 473
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(2, 3)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(19, 12)
        Me.Label286.TabIndex = 12
        Me.Label286.Text = "No"
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.Label287)
        Me.Panel109.Controls.Add(Me.Label289)
        Me.Panel109.Location = New System.Drawing.Point(611, 112)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(53, 42)
        Me.Panel109.TabIndex = 472
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(14, 22)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(22, 12)
        Me.Label287.TabIndex = 13
        Me.Label287.Text = "(m)"
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(3, 3)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(44, 12)
        Me.Label289.TabIndex = 12
        Me.Label289.Text = "Y(標高)"
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.Label279)
        Me.Panel102.Controls.Add(Me.Label280)
        Me.Panel102.Location = New System.Drawing.Point(517, 112)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(54, 42)
        Me.Panel102.TabIndex = 471
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(1, 22)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(48, 12)
        Me.Label279.TabIndex = 182
        Me.Label279.Text = "(kN/m2)"
        Me.ToolTip1.SetToolTip(Me.Label279, "土圧の鉛直成分を考慮")
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(4, 3)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(41, 12)
        Me.Label280.TabIndex = 12
        Me.Label280.Text = "作用力"
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.Label281)
        Me.Panel103.Location = New System.Drawing.Point(424, 112)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(42, 42)
        Me.Panel103.TabIndex = 470
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(2, 3)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(19, 12)
        Me.Label281.TabIndex = 12
        Me.Label281.Text = "No"
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.Label282)
        Me.Panel104.Controls.Add(Me.Label283)
        Me.Panel104.Location = New System.Drawing.Point(465, 112)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(53, 42)
        Me.Panel104.TabIndex = 469
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(14, 22)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(22, 12)
        Me.Label282.TabIndex = 13
        Me.Label282.Text = "(m)"
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(3, 3)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(44, 12)
        Me.Label283.TabIndex = 12
        Me.Label283.Text = "Y(標高)"
        '
        'Panel133
        '
        Me.Panel133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel133.Controls.Add(Me.Lbl他外力分布タブ検討ケースNo)
        Me.Panel133.Location = New System.Drawing.Point(278, 18)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(439, 39)
        Me.Panel133.TabIndex = 468
        '
        'Lbl他外力分布タブ検討ケースNo
        '
        Me.Lbl他外力分布タブ検討ケースNo.AutoSize = True
        Me.Lbl他外力分布タブ検討ケースNo.Location = New System.Drawing.Point(43, 13)
        Me.Lbl他外力分布タブ検討ケースNo.Name = "Lbl他外力分布タブ検討ケースNo"
        Me.Lbl他外力分布タブ検討ケースNo.Size = New System.Drawing.Size(29, 12)
        Me.Lbl他外力分布タブ検討ケースNo.TabIndex = 3
        Me.Lbl他外力分布タブ検討ケースNo.Text = "名称"
        '
        'Panel105
        '
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.Label336)
        Me.Panel105.Location = New System.Drawing.Point(570, 56)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(147, 20)
        Me.Panel105.TabIndex = 4
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(34, 3)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(61, 12)
        Me.Label336.TabIndex = 12
        Me.Label336.Text = "③水平力H"
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Label337)
        Me.Panel106.Location = New System.Drawing.Point(570, 75)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(147, 20)
        Me.Panel106.TabIndex = 466
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(49, 2)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(29, 12)
        Me.Label337.TabIndex = 12
        Me.Label337.Text = "名称"
        '
        'Panel100
        '
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.Label329)
        Me.Panel100.Location = New System.Drawing.Point(424, 56)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(147, 20)
        Me.Panel100.TabIndex = 3
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(34, 3)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(61, 12)
        Me.Label329.TabIndex = 12
        Me.Label329.Text = "②水平力H"
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.Label330)
        Me.Panel101.Location = New System.Drawing.Point(424, 75)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(147, 20)
        Me.Panel101.TabIndex = 464
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(49, 2)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(29, 12)
        Me.Label330.TabIndex = 12
        Me.Label330.Text = "名称"
        '
        'Txt他外力分布名称3
        '
        Me.Txt他外力分布名称3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt他外力分布名称3.Location = New System.Drawing.Point(570, 94)
    End Sub

End Class
