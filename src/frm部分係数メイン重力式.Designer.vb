<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm部分係数メイン重力式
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm部分係数メイン重力式))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Radio陸から = New System.Windows.Forms.RadioButton()
        Me.Radio海から = New System.Windows.Forms.RadioButton()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.AeC_GRID部分係数Main重力式 = New WindowsApplication1.AEC_GRID()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.AeC_GRID部分係数Main重力式, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Location = New System.Drawing.Point(659, 202)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(259, 94)
        Me.GroupBox1.TabIndex = 380
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "浮力、静水圧の部分係数のかけ方"
        Me.GroupBox1.Visible = False
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(17, 67)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(147, 16)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "検討ケースの潮位にかける"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(17, 45)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(232, 16)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "水位差に係数をかける(下位海水位は固定)"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(17, 23)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(176, 16)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "前後の潮位に部分係数をかける"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Image = CType(resources.GetObject("Button22.Image"), System.Drawing.Image)
        Me.Button22.Location = New System.Drawing.Point(424, 484)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(23, 23)
        Me.Button22.TabIndex = 369
        Me.ToolTip1.SetToolTip(Me.Button22, "部分係数のインポート")
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Image = CType(resources.GetObject("Button23.Image"), System.Drawing.Image)
        Me.Button23.Location = New System.Drawing.Point(452, 484)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(23, 23)
        Me.Button23.TabIndex = 370
        Me.ToolTip1.SetToolTip(Me.Button23, "部分係数のエクスポート")
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label2)
        Me.Panel18.Controls.Add(Me.Label17)
        Me.Panel18.Location = New System.Drawing.Point(214, 49)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(42, 44)
        Me.Panel18.TabIndex = 366
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 43)
        Me.Label2.TabIndex = 429
        Me.Label2.Text = "の偏り"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(20, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 38)
        Me.Label17.TabIndex = 405
        Me.Label17.Text = "平均値"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label18)
        Me.Panel19.Location = New System.Drawing.Point(132, 11)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(165, 20)
        Me.Panel19.TabIndex = 367
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(56, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "永続状態"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label19)
        Me.Panel20.Location = New System.Drawing.Point(173, 30)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(42, 63)
        Me.Panel20.TabIndex = 368
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(12, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 38)
        Me.Label19.TabIndex = 182
        Me.Label19.Text = "転倒"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label20)
        Me.Panel21.Location = New System.Drawing.Point(132, 30)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(42, 63)
        Me.Panel21.TabIndex = 365
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(12, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 38)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "滑動"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(560, 484)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(66, 24)
        Me.Button4.TabIndex = 356
        Me.Button4.Text = "キャンセル"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(489, 484)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(66, 24)
        Me.Button3.TabIndex = 355
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 353
        Me.Label1.Text = "検討方向"
        '
        'Radio陸から
        '
        Me.Radio陸から.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio陸から.AutoSize = True
        Me.Radio陸から.ForeColor = System.Drawing.Color.DarkOrange
        Me.Radio陸から.Location = New System.Drawing.Point(62, 55)
        Me.Radio陸から.Name = "Radio陸から"
        Me.Radio陸から.Size = New System.Drawing.Size(39, 22)
        Me.Radio陸から.TabIndex = 352
        Me.Radio陸から.TabStop = True
        Me.Radio陸から.Tag = "1"
        Me.Radio陸から.Text = "←陸"
        Me.Radio陸から.UseVisualStyleBackColor = True
        '
        'Radio海から
        '
        Me.Radio海から.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio海から.AutoSize = True
        Me.Radio海から.ForeColor = System.Drawing.Color.Blue
        Me.Radio海から.Location = New System.Drawing.Point(16, 55)
        Me.Radio海から.Name = "Radio海から"
        Me.Radio海から.Size = New System.Drawing.Size(39, 22)
        Me.Radio海から.TabIndex = 351
        Me.Radio海から.TabStop = True
        Me.Radio海から.Tag = "0"
        Me.Radio海から.Text = "海→"
        Me.Radio海から.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label24)
        Me.Panel24.Location = New System.Drawing.Point(37, 134)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(96, 22)
        Me.Panel24.TabIndex = 385
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(2, 4)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 12)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "Sand"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label25)
        Me.Panel25.Location = New System.Drawing.Point(37, 113)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(96, 22)
        Me.Panel25.TabIndex = 383
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(2, 4)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 12)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "NC"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label27)
        Me.Panel27.Location = New System.Drawing.Point(37, 92)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(96, 22)
        Me.Panel27.TabIndex = 382
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(2, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(21, 12)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "RC"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label28)
        Me.Panel28.Location = New System.Drawing.Point(12, 92)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(26, 64)
        Me.Panel28.TabIndex = 381
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(3, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(18, 27)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "自重"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label26)
        Me.Panel26.Location = New System.Drawing.Point(12, 155)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(62, 43)
        Me.Panel26.TabIndex = 386
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(2, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 12)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "浮力W'"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label31)
        Me.Panel31.Location = New System.Drawing.Point(62, 218)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(71, 22)
        Me.Panel31.TabIndex = 392
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(2, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 12)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "PaV"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label32)
        Me.Panel32.Location = New System.Drawing.Point(62, 197)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(71, 22)
        Me.Panel32.TabIndex = 391
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(2, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 12)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "PaH"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label34)
        Me.Panel34.Location = New System.Drawing.Point(12, 197)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(26, 85)
        Me.Panel34.TabIndex = 389
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(3, 29)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(18, 27)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "土圧"
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Label36)
        Me.Panel37.Location = New System.Drawing.Point(12, 323)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(62, 43)
        Me.Panel37.TabIndex = 394
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(1, 15)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 12)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "静水圧Pw"
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label43)
        Me.Panel44.Location = New System.Drawing.Point(37, 197)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(26, 43)
        Me.Panel44.TabIndex = 398
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(3, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(18, 27)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "主働"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label44)
        Me.Panel45.Location = New System.Drawing.Point(37, 239)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(26, 43)
        Me.Panel45.TabIndex = 399
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(3, 8)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(18, 27)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "受働"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label35)
        Me.Panel36.Location = New System.Drawing.Point(62, 260)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(71, 22)
        Me.Panel36.TabIndex = 401
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(2, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 12)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "PpV"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label45)
        Me.Panel46.Location = New System.Drawing.Point(62, 239)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(71, 22)
        Me.Panel46.TabIndex = 400
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(2, 4)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(26, 12)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "PpH"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label46)
        Me.Panel47.Location = New System.Drawing.Point(12, 365)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(121, 22)
        Me.Panel47.TabIndex = 402
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(2, 4)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(57, 12)
        Me.Label46.TabIndex = 8
        Me.Label46.Text = "摩擦係数f"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label47)
        Me.Panel48.Location = New System.Drawing.Point(12, 407)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(121, 22)
        Me.Panel48.TabIndex = 403
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(2, 4)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(77, 12)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "構造解析係数"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label48)
        Me.Panel49.Location = New System.Drawing.Point(12, 428)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(121, 23)
        Me.Panel49.TabIndex = 404
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(2, 4)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(59, 12)
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "上載荷重q"
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label50)
        Me.Panel50.Location = New System.Drawing.Point(255, 49)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(42, 44)
        Me.Panel50.TabIndex = 405
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(12, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(17, 38)
        Me.Label50.TabIndex = 182
        Me.Label50.Text = "支持力"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label16)
        Me.Panel11.Location = New System.Drawing.Point(296, 11)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(165, 20)
        Me.Panel11.TabIndex = 408
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(34, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 12)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "変動状態(地震時)"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label33)
        Me.Panel16.Location = New System.Drawing.Point(337, 30)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(42, 63)
        Me.Panel16.TabIndex = 409
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(12, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 38)
        Me.Label33.TabIndex = 182
        Me.Label33.Text = "転倒"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label51)
        Me.Panel17.Location = New System.Drawing.Point(296, 30)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(42, 63)
        Me.Panel17.TabIndex = 406
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(12, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(18, 38)
        Me.Label51.TabIndex = 13
        Me.Label51.Text = "滑動"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label55)
        Me.Panel51.Location = New System.Drawing.Point(460, 11)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(166, 20)
        Me.Panel51.TabIndex = 413
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(55, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 12)
        Me.Label55.TabIndex = 12
        Me.Label55.Text = "異常状態"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label56)
        Me.Panel52.Location = New System.Drawing.Point(501, 30)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(42, 63)
        Me.Panel52.TabIndex = 414
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(12, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(17, 38)
        Me.Label56.TabIndex = 182
        Me.Label56.Text = "転倒"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label57)
        Me.Panel53.Location = New System.Drawing.Point(460, 30)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(42, 63)
        Me.Panel53.TabIndex = 411
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(12, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(18, 38)
        Me.Label57.TabIndex = 13
        Me.Label57.Text = "滑動"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(73, 155)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(60, 22)
        Me.Panel2.TabIndex = 416
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "海側潮位"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Location = New System.Drawing.Point(73, 176)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(60, 22)
        Me.Panel3.TabIndex = 418
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "陸側潮位"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(73, 344)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(60, 22)
        Me.Panel1.TabIndex = 421
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "陸側潮位"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Location = New System.Drawing.Point(73, 323)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(60, 22)
        Me.Panel4.TabIndex = 420
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "海側潮位"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Location = New System.Drawing.Point(12, 281)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(121, 22)
        Me.Panel7.TabIndex = 419
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "波力H"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(659, 309)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(258, 21)
        Me.Button2.TabIndex = 354
        Me.Button2.Text = "現在の部分係数を他の検討方向にも適用する"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Location = New System.Drawing.Point(12, 386)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(121, 22)
        Me.Panel8.TabIndex = 427
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "照査用震度"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(37, 479)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(250, 34)
        Me.Button1.TabIndex = 426
        Me.Button1.Text = "他外力の部分係数"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Location = New System.Drawing.Point(12, 302)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(121, 22)
        Me.Panel9.TabIndex = 428
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 12)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "揚圧力Pu"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(17, 458)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(523, 12)
        Me.Label12.TabIndex = 429
        Me.Label12.Text = "※平均値の偏り、支持力の部分係数は安定計算では使用していません。ビショップ用荷重出力に使用されます"
        '
        'AeC_GRID部分係数Main重力式
        '
        Me.AeC_GRID部分係数Main重力式.AEC_Cell_EditFlg = True
        Me.AeC_GRID部分係数Main重力式.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_GRID部分係数Main重力式.AEC_Cell_MIN_Value = 0.0R
        Me.AeC_GRID部分係数Main重力式.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID部分係数Main重力式.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID部分係数Main重力式.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID部分係数Main重力式.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID部分係数Main重力式.AEC_EnterFlg = False
        Me.AeC_GRID部分係数Main重力式.AEC_GridName = ""
        Me.AeC_GRID部分係数Main重力式.AEC_Gyo_CFlg = False
        Me.AeC_GRID部分係数Main重力式.AEC_Gyo_Nmax = 0
        Me.AeC_GRID部分係数Main重力式.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID部分係数Main重力式.AEC_HelpMsgFlag = False
        Me.AeC_GRID部分係数Main重力式.AEC_Img_Enb_Change = 0
        Me.AeC_GRID部分係数Main重力式.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID部分係数Main重力式.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID部分係数Main重力式.AEC_LineMenuFlag = False
        Me.AeC_GRID部分係数Main重力式.AEC_LineNoFlag = False
        Me.AeC_GRID部分係数Main重力式.AEC_ReadOnly_Flg = False
        Me.AeC_GRID部分係数Main重力式.AEC_RowCount = 0
        Me.AeC_GRID部分係数Main重力式.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID部分係数Main重力式.AllowUserToAddRows = False
        Me.AeC_GRID部分係数Main重力式.AllowUserToDeleteRows = False
        Me.AeC_GRID部分係数Main重力式.AllowUserToResizeColumns = False
        Me.AeC_GRID部分係数Main重力式.AllowUserToResizeRows = False
        Me.AeC_GRID部分係数Main重力式.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID部分係数Main重力式.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID部分係数Main重力式.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID部分係数Main重力式.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID部分係数Main重力式.Location = New System.Drawing.Point(131, 91)
        Me.AeC_GRID部分係数Main重力式.Name = "AeC_GRID部分係数Main重力式"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID部分係数Main重力式.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID部分係数Main重力式.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID部分係数Main重力式.RowTemplate.Height = 18
        Me.AeC_GRID部分係数Main重力式.ShowCellToolTips = False
        Me.AeC_GRID部分係数Main重力式.Size = New System.Drawing.Size(166, 107)
        Me.AeC_GRID部分係数Main重力式.TabIndex = 425
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label13)
        Me.Panel10.Location = New System.Drawing.Point(214, 30)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(83, 20)
        Me.Panel10.TabIndex = 430
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 12)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "ビショップ"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Location = New System.Drawing.Point(378, 30)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(83, 20)
        Me.Panel5.TabIndex = 433
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(19, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 12)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "ビショップ"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Location = New System.Drawing.Point(419, 49)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(42, 44)
        Me.Panel6.TabIndex = 432
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 38)
        Me.Label11.TabIndex = 182
        Me.Label11.Text = "支持力"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label14)
        Me.Panel12.Controls.Add(Me.Label15)
        Me.Panel12.Location = New System.Drawing.Point(378, 49)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(42, 44)
        Me.Panel12.TabIndex = 431
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(3, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 43)
        Me.Label14.TabIndex = 429
        Me.Label14.Text = "の偏り"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(20, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 38)
        Me.Label15.TabIndex = 405
        Me.Label15.Text = "平均値"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label21)
        Me.Panel13.Location = New System.Drawing.Point(542, 30)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(84, 20)
        Me.Panel13.TabIndex = 436
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(19, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 12)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "ビショップ"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label22)
        Me.Panel14.Location = New System.Drawing.Point(583, 49)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(43, 44)
        Me.Panel14.TabIndex = 435
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(12, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(17, 38)
        Me.Label22.TabIndex = 182
        Me.Label22.Text = "支持力"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label23)
        Me.Panel15.Controls.Add(Me.Label29)
        Me.Panel15.Location = New System.Drawing.Point(542, 49)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(42, 44)
        Me.Panel15.TabIndex = 434
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(3, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 43)
        Me.Label23.TabIndex = 429
        Me.Label23.Text = "の偏り"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(20, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 38)
        Me.Label29.TabIndex = 405
        Me.Label29.Text = "平均値"
        '
        'frm部分係数メイン重力式
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 521)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel51)
        Me.Controls.Add(Me.Panel52)
        Me.Controls.Add(Me.Panel53)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel50)
        Me.Controls.Add(Me.Panel49)
        Me.Controls.Add(Me.Panel48)
        Me.Controls.Add(Me.Panel47)
        Me.Controls.Add(Me.Panel36)
        Me.Controls.Add(Me.Panel46)
        Me.Controls.Add(Me.Panel45)
        Me.Controls.Add(Me.Panel44)
        Me.Controls.Add(Me.Panel37)
        Me.Controls.Add(Me.Panel31)
        Me.Controls.Add(Me.Panel32)
        Me.Controls.Add(Me.Panel34)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Radio陸から)
        Me.Controls.Add(Me.Radio海から)
        Me.Controls.Add(Me.AeC_GRID部分係数Main重力式)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm部分係数メイン重力式"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "部分係数詳細"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.AeC_GRID部分係数Main重力式, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Radio陸から As System.Windows.Forms.RadioButton
    Friend WithEvents Radio海から As System.Windows.Forms.RadioButton
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents AeC_GRID部分係数Main重力式 As WindowsApplication1.AEC_GRID
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
End Class
