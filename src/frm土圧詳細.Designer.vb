<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm土圧詳細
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage土圧条件 = New System.Windows.Forms.TabPage()
        Me.GroupBox土圧公式 = New System.Windows.Forms.GroupBox()
        Me.Radio土圧公式0 = New System.Windows.Forms.RadioButton()
        Me.Radio土圧公式1 = New System.Windows.Forms.RadioButton()
        Me.Label海側 = New System.Windows.Forms.Label()
        Me.Label陸側 = New System.Windows.Forms.Label()
        Me.LabelRowα = New System.Windows.Forms.Label()
        Me.Lblα0 = New System.Windows.Forms.Label()
        Me.Lblα1 = New System.Windows.Forms.Label()
        Me.LabelRowβ = New System.Windows.Forms.Label()
        Me.Txtβ0 = New System.Windows.Forms.TextBox()
        Me.Txtβ1 = New System.Windows.Forms.TextBox()
        Me.LabelRowΦ = New System.Windows.Forms.Label()
        Me.TxtΦ0 = New System.Windows.Forms.TextBox()
        Me.TxtΦ1 = New System.Windows.Forms.TextBox()
        Me.LabelRowδ = New System.Windows.Forms.Label()
        Me.Txtδ0 = New System.Windows.Forms.TextBox()
        Me.Txtδ1 = New System.Windows.Forms.TextBox()
        Me.LabelRowδe = New System.Windows.Forms.Label()
        Me.Txtδe0 = New System.Windows.Forms.TextBox()
        Me.Txtδe1 = New System.Windows.Forms.TextBox()
        Me.LabelRowδi = New System.Windows.Forms.Label()
        Me.Txtδi0 = New System.Windows.Forms.TextBox()
        Me.Txtδi1 = New System.Windows.Forms.TextBox()
        Me.LabelRowSouN = New System.Windows.Forms.Label()
        Me.Chk2層0 = New System.Windows.Forms.CheckBox()
        Me.Chk2層1 = New System.Windows.Forms.CheckBox()
        Me.LabelRowΦ2 = New System.Windows.Forms.Label()
        Me.TxtΦ20 = New System.Windows.Forms.TextBox()
        Me.TxtΦ21 = New System.Windows.Forms.TextBox()
        Me.LabelRowDKyoukai = New System.Windows.Forms.Label()
        Me.TxtDKyoukai0 = New System.Windows.Forms.TextBox()
        Me.TxtDKyoukai1 = New System.Windows.Forms.TextBox()
        Me.ChkMSindoSw = New System.Windows.Forms.CheckBox()
        Me.LabelMSindo0 = New System.Windows.Forms.Label()
        Me.TxtMSindo0 = New System.Windows.Forms.TextBox()
        Me.LabelMSindo1 = New System.Windows.Forms.Label()
        Me.TxtMSindo1 = New System.Windows.Forms.TextBox()
        Me.LabelTeigen = New System.Windows.Forms.Label()
        Me.CmbTeigenSw = New System.Windows.Forms.ComboBox()
        Me.LabelTeigenRitu = New System.Windows.Forms.Label()
        Me.TxtTeigenRitu = New System.Windows.Forms.TextBox()
        Me.Chkθ補正Sw = New System.Windows.Forms.CheckBox()
        Me.TabPageω = New System.Windows.Forms.TabPage()
        Me.AeC_GRIDω = New WindowsApplication1.AEC_GRID()
        Me.TabPage受働土圧 = New System.Windows.Forms.TabPage()
        Me.ChkDISw = New System.Windows.Forms.CheckBox()
        Me.GroupBox作用範囲 = New System.Windows.Forms.GroupBox()
        Me.Panel上限 = New System.Windows.Forms.Panel()
        Me.Label上限 = New System.Windows.Forms.Label()
        Me.RadioJogen0 = New System.Windows.Forms.RadioButton()
        Me.RadioJogen1 = New System.Windows.Forms.RadioButton()
        Me.TxtJogenHM = New System.Windows.Forms.TextBox()
        Me.Panel下限 = New System.Windows.Forms.Panel()
        Me.Label下限 = New System.Windows.Forms.Label()
        Me.RadioKagen0 = New System.Windows.Forms.RadioButton()
        Me.RadioKagen1 = New System.Windows.Forms.RadioButton()
        Me.TxtKagenHM = New System.Windows.Forms.TextBox()
        Me.LabelCase = New System.Windows.Forms.Label()
        Me.CmbCase = New System.Windows.Forms.ComboBox()
        Me.AeC_GRID受働 = New WindowsApplication1.AEC_GRID()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage土圧条件.SuspendLayout()
        Me.GroupBox土圧公式.SuspendLayout()
        Me.TabPageω.SuspendLayout()
        CType(Me.AeC_GRIDω, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage受働土圧.SuspendLayout()
        Me.GroupBox作用範囲.SuspendLayout()
        Me.Panel上限.SuspendLayout()
        Me.Panel下限.SuspendLayout()
        CType(Me.AeC_GRID受働, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage土圧条件)
        Me.TabControl1.Controls.Add(Me.TabPageω)
        Me.TabControl1.Controls.Add(Me.TabPage受働土圧)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(524, 380)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage土圧条件
        '
        Me.TabPage土圧条件.Controls.Add(Me.GroupBox土圧公式)
        Me.TabPage土圧条件.Controls.Add(Me.Label海側)
        Me.TabPage土圧条件.Controls.Add(Me.Label陸側)
        Me.TabPage土圧条件.Controls.Add(Me.LabelRowα)
        Me.TabPage土圧条件.Controls.Add(Me.Lblα0)
        Me.TabPage土圧条件.Controls.Add(Me.Lblα1)
        Me.TabPage土圧条件.Controls.Add(Me.LabelRowβ)
        Me.TabPage土圧条件.Controls.Add(Me.Txtβ0)
        Me.TabPage土圧条件.Controls.Add(Me.Txtβ1)
        Me.TabPage土圧条件.Controls.Add(Me.LabelRowΦ)
        Me.TabPage土圧条件.Controls.Add(Me.TxtΦ0)
        Me.TabPage土圧条件.Controls.Add(Me.TxtΦ1)
        Me.TabPage土圧条件.Controls.Add(Me.LabelRowδ)
        Me.TabPage土圧条件.Controls.Add(Me.Txtδ0)
        Me.TabPage土圧条件.Controls.Add(Me.Txtδ1)
        Me.TabPage土圧条件.Controls.Add(Me.LabelRowδe)
        Me.TabPage土圧条件.Controls.Add(Me.Txtδe0)
        Me.TabPage土圧条件.Controls.Add(Me.Txtδe1)
        Me.TabPage土圧条件.Controls.Add(Me.LabelRowδi)
        Me.TabPage土圧条件.Controls.Add(Me.Txtδi0)
        Me.TabPage土圧条件.Controls.Add(Me.Txtδi1)
        Me.TabPage土圧条件.Controls.Add(Me.LabelRowSouN)
        Me.TabPage土圧条件.Controls.Add(Me.Chk2層0)
        Me.TabPage土圧条件.Controls.Add(Me.Chk2層1)
        Me.TabPage土圧条件.Controls.Add(Me.LabelRowΦ2)
        Me.TabPage土圧条件.Controls.Add(Me.TxtΦ20)
        Me.TabPage土圧条件.Controls.Add(Me.TxtΦ21)
        Me.TabPage土圧条件.Controls.Add(Me.LabelRowDKyoukai)
        Me.TabPage土圧条件.Controls.Add(Me.TxtDKyoukai0)
        Me.TabPage土圧条件.Controls.Add(Me.TxtDKyoukai1)
        Me.TabPage土圧条件.Controls.Add(Me.ChkMSindoSw)
        Me.TabPage土圧条件.Controls.Add(Me.LabelMSindo0)
        Me.TabPage土圧条件.Controls.Add(Me.TxtMSindo0)
        Me.TabPage土圧条件.Controls.Add(Me.LabelMSindo1)
        Me.TabPage土圧条件.Controls.Add(Me.TxtMSindo1)
        Me.TabPage土圧条件.Controls.Add(Me.LabelTeigen)
        Me.TabPage土圧条件.Controls.Add(Me.CmbTeigenSw)
        Me.TabPage土圧条件.Controls.Add(Me.LabelTeigenRitu)
        Me.TabPage土圧条件.Controls.Add(Me.TxtTeigenRitu)
        Me.TabPage土圧条件.Controls.Add(Me.Chkθ補正Sw)
        Me.TabPage土圧条件.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage土圧条件.UseVisualStyleBackColor = True
        Me.TabPage土圧条件.Location = New System.Drawing.Point(4, 22)
        Me.TabPage土圧条件.Name = "TabPage土圧条件"
        Me.TabPage土圧条件.Size = New System.Drawing.Size(516, 354)
        Me.TabPage土圧条件.TabIndex = 1
        Me.TabPage土圧条件.Text = "土圧条件"
        '
        'GroupBox土圧公式
        '
        Me.GroupBox土圧公式.Controls.Add(Me.Radio土圧公式0)
        Me.GroupBox土圧公式.Controls.Add(Me.Radio土圧公式1)
        Me.GroupBox土圧公式.TabStop = False
        Me.GroupBox土圧公式.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox土圧公式.Name = "GroupBox土圧公式"
        Me.GroupBox土圧公式.Size = New System.Drawing.Size(500, 44)
        Me.GroupBox土圧公式.TabIndex = 2
        Me.GroupBox土圧公式.Text = "土圧公式"
        '
        'Radio土圧公式0
        '
        Me.Radio土圧公式0.AutoSize = True
        Me.Radio土圧公式0.UseVisualStyleBackColor = True
        Me.Radio土圧公式0.Location = New System.Drawing.Point(14, 18)
        Me.Radio土圧公式0.Name = "Radio土圧公式0"
        Me.Radio土圧公式0.Size = New System.Drawing.Size(68, 16)
        Me.Radio土圧公式0.TabIndex = 3
        Me.Radio土圧公式0.Text = "標準形式"
        '
        'Radio土圧公式1
        '
        Me.Radio土圧公式1.AutoSize = True
        Me.Radio土圧公式1.UseVisualStyleBackColor = True
        Me.Radio土圧公式1.Location = New System.Drawing.Point(120, 18)
        Me.Radio土圧公式1.Name = "Radio土圧公式1"
        Me.Radio土圧公式1.Size = New System.Drawing.Size(170, 16)
        Me.Radio土圧公式1.TabIndex = 4
        Me.Radio土圧公式1.Text = "作用点は両端の2点のみ使用"
        '
        'Label海側
        '
        Me.Label海側.AutoSize = True
        Me.Label海側.Location = New System.Drawing.Point(222, 58)
        Me.Label海側.Name = "Label海側"
        Me.Label海側.Size = New System.Drawing.Size(24, 12)
        Me.Label海側.TabIndex = 5
        Me.Label海側.Text = "海側"
        '
        'Label陸側
        '
        Me.Label陸側.AutoSize = True
        Me.Label陸側.Location = New System.Drawing.Point(312, 58)
        Me.Label陸側.Name = "Label陸側"
        Me.Label陸側.Size = New System.Drawing.Size(24, 12)
        Me.Label陸側.TabIndex = 6
        Me.Label陸側.Text = "陸側"
        '
        'LabelRowα
        '
        Me.LabelRowα.AutoSize = True
        Me.LabelRowα.Location = New System.Drawing.Point(12, 79)
        Me.LabelRowα.Name = "LabelRowα"
        Me.LabelRowα.Size = New System.Drawing.Size(102, 12)
        Me.LabelRowα.TabIndex = 7
        Me.LabelRowα.Text = "α 壁面の傾斜(°)"
        '
        'Lblα0
        '
        Me.Lblα0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lblα0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lblα0.Location = New System.Drawing.Point(200, 76)
        Me.Lblα0.Name = "Lblα0"
        Me.Lblα0.Size = New System.Drawing.Size(70, 19)
        Me.Lblα0.TabIndex = 8
        Me.Lblα0.Text = ""
        '
        'Lblα1
        '
        Me.Lblα1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lblα1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lblα1.Location = New System.Drawing.Point(290, 76)
        Me.Lblα1.Name = "Lblα1"
        Me.Lblα1.Size = New System.Drawing.Size(70, 19)
        Me.Lblα1.TabIndex = 9
        Me.Lblα1.Text = ""
        '
        'LabelRowβ
        '
        Me.LabelRowβ.AutoSize = True
        Me.LabelRowβ.Location = New System.Drawing.Point(12, 103)
        Me.LabelRowβ.Name = "LabelRowβ"
        Me.LabelRowβ.Size = New System.Drawing.Size(114, 12)
        Me.LabelRowβ.TabIndex = 10
        Me.LabelRowβ.Text = "β 地表面の傾斜(°)"
        '
        'Txtβ0
        '
        Me.Txtβ0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtβ0.Location = New System.Drawing.Point(200, 100)
        Me.Txtβ0.Name = "Txtβ0"
        Me.Txtβ0.Size = New System.Drawing.Size(70, 19)
        Me.Txtβ0.TabIndex = 11
        '
        'Txtβ1
        '
        Me.Txtβ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtβ1.Location = New System.Drawing.Point(290, 100)
        Me.Txtβ1.Name = "Txtβ1"
        Me.Txtβ1.Size = New System.Drawing.Size(70, 19)
        Me.Txtβ1.TabIndex = 12
        '
        'LabelRowΦ
        '
        Me.LabelRowΦ.AutoSize = True
        Me.LabelRowΦ.Location = New System.Drawing.Point(12, 127)
        Me.LabelRowΦ.Name = "LabelRowΦ"
        Me.LabelRowΦ.Size = New System.Drawing.Size(102, 12)
        Me.LabelRowΦ.TabIndex = 13
        Me.LabelRowΦ.Text = "Φ 内部摩擦角(°)"
        '
        'TxtΦ0
        '
        Me.TxtΦ0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtΦ0.Location = New System.Drawing.Point(200, 124)
        Me.TxtΦ0.Name = "TxtΦ0"
        Me.TxtΦ0.Size = New System.Drawing.Size(70, 19)
        Me.TxtΦ0.TabIndex = 14
        '
        'TxtΦ1
        '
        Me.TxtΦ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtΦ1.Location = New System.Drawing.Point(290, 124)
        Me.TxtΦ1.Name = "TxtΦ1"
        Me.TxtΦ1.Size = New System.Drawing.Size(70, 19)
        Me.TxtΦ1.TabIndex = 15
        '
        'LabelRowδ
        '
        Me.LabelRowδ.AutoSize = True
        Me.LabelRowδ.Location = New System.Drawing.Point(12, 151)
        Me.LabelRowδ.Name = "LabelRowδ"
        Me.LabelRowδ.Size = New System.Drawing.Size(102, 12)
        Me.LabelRowδ.TabIndex = 16
        Me.LabelRowδ.Text = "δ 壁面摩擦角(°)"
        '
        'Txtδ0
        '
        Me.Txtδ0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtδ0.Location = New System.Drawing.Point(200, 148)
        Me.Txtδ0.Name = "Txtδ0"
        Me.Txtδ0.Size = New System.Drawing.Size(70, 19)
        Me.Txtδ0.TabIndex = 17
        '
        'Txtδ1
        '
        Me.Txtδ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtδ1.Location = New System.Drawing.Point(290, 148)
        Me.Txtδ1.Name = "Txtδ1"
        Me.Txtδ1.Size = New System.Drawing.Size(70, 19)
        Me.Txtδ1.TabIndex = 18
        '
        'LabelRowδe
        '
        Me.LabelRowδe.AutoSize = True
        Me.LabelRowδe.Location = New System.Drawing.Point(12, 175)
        Me.LabelRowδe.Name = "LabelRowδe"
        Me.LabelRowδe.Size = New System.Drawing.Size(48, 12)
        Me.LabelRowδe.TabIndex = 19
        Me.LabelRowδe.Text = "δe (°)"
        '
        'Txtδe0
        '
        Me.Txtδe0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtδe0.Location = New System.Drawing.Point(200, 172)
        Me.Txtδe0.Name = "Txtδe0"
        Me.Txtδe0.Size = New System.Drawing.Size(70, 19)
        Me.Txtδe0.TabIndex = 20
        '
        'Txtδe1
        '
        Me.Txtδe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtδe1.Location = New System.Drawing.Point(290, 172)
        Me.Txtδe1.Name = "Txtδe1"
        Me.Txtδe1.Size = New System.Drawing.Size(70, 19)
        Me.Txtδe1.TabIndex = 21
        '
        'LabelRowδi
        '
        Me.LabelRowδi.AutoSize = True
        Me.LabelRowδi.Location = New System.Drawing.Point(12, 199)
        Me.LabelRowδi.Name = "LabelRowδi"
        Me.LabelRowδi.Size = New System.Drawing.Size(48, 12)
        Me.LabelRowδi.TabIndex = 22
        Me.LabelRowδi.Text = "δi (°)"
        '
        'Txtδi0
        '
        Me.Txtδi0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtδi0.Location = New System.Drawing.Point(200, 196)
        Me.Txtδi0.Name = "Txtδi0"
        Me.Txtδi0.Size = New System.Drawing.Size(70, 19)
        Me.Txtδi0.TabIndex = 23
        '
        'Txtδi1
        '
        Me.Txtδi1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txtδi1.Location = New System.Drawing.Point(290, 196)
        Me.Txtδi1.Name = "Txtδi1"
        Me.Txtδi1.Size = New System.Drawing.Size(70, 19)
        Me.Txtδi1.TabIndex = 24
        '
        'LabelRowSouN
        '
        Me.LabelRowSouN.AutoSize = True
        Me.LabelRowSouN.Location = New System.Drawing.Point(12, 223)
        Me.LabelRowSouN.Name = "LabelRowSouN"
        Me.LabelRowSouN.Size = New System.Drawing.Size(24, 12)
        Me.LabelRowSouN.TabIndex = 25
        Me.LabelRowSouN.Text = "土層"
        '
        'Chk2層0
        '
        Me.Chk2層0.AutoSize = True
        Me.Chk2層0.UseVisualStyleBackColor = True
        Me.Chk2層0.Location = New System.Drawing.Point(200, 222)
        Me.Chk2層0.Name = "Chk2層0"
        Me.Chk2層0.Size = New System.Drawing.Size(38, 16)
        Me.Chk2層0.TabIndex = 26
        Me.Chk2層0.Text = "2層"
        '
        'Chk2層1
        '
        Me.Chk2層1.AutoSize = True
        Me.Chk2層1.UseVisualStyleBackColor = True
        Me.Chk2層1.Location = New System.Drawing.Point(290, 222)
        Me.Chk2層1.Name = "Chk2層1"
        Me.Chk2層1.Size = New System.Drawing.Size(38, 16)
        Me.Chk2層1.TabIndex = 27
        Me.Chk2層1.Text = "2層"
        '
        'LabelRowΦ2
        '
        Me.LabelRowΦ2.AutoSize = True
        Me.LabelRowΦ2.Location = New System.Drawing.Point(12, 247)
        Me.LabelRowΦ2.Name = "LabelRowΦ2"
        Me.LabelRowΦ2.Size = New System.Drawing.Size(150, 12)
        Me.LabelRowΦ2.TabIndex = 28
        Me.LabelRowΦ2.Text = "Φ下 下層の内部摩擦角(°)"
        '
        'TxtΦ20
        '
        Me.TxtΦ20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtΦ20.Location = New System.Drawing.Point(200, 244)
        Me.TxtΦ20.Name = "TxtΦ20"
        Me.TxtΦ20.Size = New System.Drawing.Size(70, 19)
        Me.TxtΦ20.TabIndex = 29
        '
        'TxtΦ21
        '
        Me.TxtΦ21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtΦ21.Location = New System.Drawing.Point(290, 244)
        Me.TxtΦ21.Name = "TxtΦ21"
        Me.TxtΦ21.Size = New System.Drawing.Size(70, 19)
        Me.TxtΦ21.TabIndex = 30
        '
        'LabelRowDKyoukai
        '
        Me.LabelRowDKyoukai.AutoSize = True
        Me.LabelRowDKyoukai.Location = New System.Drawing.Point(12, 271)
        Me.LabelRowDKyoukai.Name = "LabelRowDKyoukai"
        Me.LabelRowDKyoukai.Size = New System.Drawing.Size(90, 12)
        Me.LabelRowDKyoukai.TabIndex = 31
        Me.LabelRowDKyoukai.Text = "土層境界標高(m)"
        '
        'TxtDKyoukai0
        '
        Me.TxtDKyoukai0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDKyoukai0.Location = New System.Drawing.Point(200, 268)
        Me.TxtDKyoukai0.Name = "TxtDKyoukai0"
        Me.TxtDKyoukai0.Size = New System.Drawing.Size(70, 19)
        Me.TxtDKyoukai0.TabIndex = 32
        '
        'TxtDKyoukai1
        '
        Me.TxtDKyoukai1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDKyoukai1.Location = New System.Drawing.Point(290, 268)
        Me.TxtDKyoukai1.Name = "TxtDKyoukai1"
        Me.TxtDKyoukai1.Size = New System.Drawing.Size(70, 19)
        Me.TxtDKyoukai1.TabIndex = 33
        '
        'ChkMSindoSw
        '
        Me.ChkMSindoSw.AutoSize = True
        Me.ChkMSindoSw.UseVisualStyleBackColor = True
        Me.ChkMSindoSw.Location = New System.Drawing.Point(12, 296)
        Me.ChkMSindoSw.Name = "ChkMSindoSw"
        Me.ChkMSindoSw.Size = New System.Drawing.Size(140, 16)
        Me.ChkMSindoSw.TabIndex = 34
        Me.ChkMSindoSw.Text = "主働土圧用震度を使用"
        '
        'LabelMSindo0
        '
        Me.LabelMSindo0.AutoSize = True
        Me.LabelMSindo0.Location = New System.Drawing.Point(200, 297)
        Me.LabelMSindo0.Name = "LabelMSindo0"
        Me.LabelMSindo0.Size = New System.Drawing.Size(12, 12)
        Me.LabelMSindo0.TabIndex = 35
        Me.LabelMSindo0.Text = "上"
        '
        'TxtMSindo0
        '
        Me.TxtMSindo0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMSindo0.Location = New System.Drawing.Point(220, 294)
        Me.TxtMSindo0.Name = "TxtMSindo0"
        Me.TxtMSindo0.Size = New System.Drawing.Size(50, 19)
        Me.TxtMSindo0.TabIndex = 36
        '
        'LabelMSindo1
        '
        Me.LabelMSindo1.AutoSize = True
        Me.LabelMSindo1.Location = New System.Drawing.Point(290, 297)
        Me.LabelMSindo1.Name = "LabelMSindo1"
        Me.LabelMSindo1.Size = New System.Drawing.Size(12, 12)
        Me.LabelMSindo1.TabIndex = 37
        Me.LabelMSindo1.Text = "下"
        '
        'TxtMSindo1
        '
        Me.TxtMSindo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMSindo1.Location = New System.Drawing.Point(310, 294)
        Me.TxtMSindo1.Name = "TxtMSindo1"
        Me.TxtMSindo1.Size = New System.Drawing.Size(50, 19)
        Me.TxtMSindo1.TabIndex = 38
        '
        'LabelTeigen
        '
        Me.LabelTeigen.AutoSize = True
        Me.LabelTeigen.Location = New System.Drawing.Point(12, 325)
        Me.LabelTeigen.Name = "LabelTeigen"
        Me.LabelTeigen.Size = New System.Drawing.Size(24, 12)
        Me.LabelTeigen.TabIndex = 39
        Me.LabelTeigen.Text = "低減"
        '
        'CmbTeigenSw
        '
        Me.CmbTeigenSw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTeigenSw.FormattingEnabled = True
        Me.CmbTeigenSw.Items.AddRange(New Object() {"しない", "する", "受働土圧のHを低減"})
        Me.CmbTeigenSw.Location = New System.Drawing.Point(60, 322)
        Me.CmbTeigenSw.Name = "CmbTeigenSw"
        Me.CmbTeigenSw.Size = New System.Drawing.Size(130, 20)
        Me.CmbTeigenSw.TabIndex = 40
        '
        'LabelTeigenRitu
        '
        Me.LabelTeigenRitu.AutoSize = True
        Me.LabelTeigenRitu.Location = New System.Drawing.Point(200, 325)
        Me.LabelTeigenRitu.Name = "LabelTeigenRitu"
        Me.LabelTeigenRitu.Size = New System.Drawing.Size(54, 12)
        Me.LabelTeigenRitu.TabIndex = 41
        Me.LabelTeigenRitu.Text = "低減率(%)"
        '
        'TxtTeigenRitu
        '
        Me.TxtTeigenRitu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTeigenRitu.Location = New System.Drawing.Point(270, 322)
        Me.TxtTeigenRitu.Name = "TxtTeigenRitu"
        Me.TxtTeigenRitu.Size = New System.Drawing.Size(50, 19)
        Me.TxtTeigenRitu.TabIndex = 42
        '
        'Chkθ補正Sw
        '
        Me.Chkθ補正Sw.AutoSize = True
        Me.Chkθ補正Sw.UseVisualStyleBackColor = True
        Me.Chkθ補正Sw.Location = New System.Drawing.Point(340, 324)
        Me.Chkθ補正Sw.Name = "Chkθ補正Sw"
        Me.Chkθ補正Sw.Size = New System.Drawing.Size(56, 16)
        Me.Chkθ補正Sw.TabIndex = 43
        Me.Chkθ補正Sw.Text = "θ補正"
        '
        'TabPageω
        '
        Me.TabPageω.Controls.Add(Me.AeC_GRIDω)
        Me.TabPageω.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageω.UseVisualStyleBackColor = True
        Me.TabPageω.Location = New System.Drawing.Point(4, 22)
        Me.TabPageω.Name = "TabPageω"
        Me.TabPageω.Size = New System.Drawing.Size(516, 354)
        Me.TabPageω.TabIndex = 44
        Me.TabPageω.Text = "ω"
        '
        'AeC_GRIDω
        '
        Me.AeC_GRIDω.AllowUserToAddRows = False
        Me.AeC_GRIDω.AllowUserToDeleteRows = False
        Me.AeC_GRIDω.AllowUserToResizeColumns = False
        Me.AeC_GRIDω.AllowUserToResizeRows = False
        Me.AeC_GRIDω.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.AeC_GRIDω.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.AeC_GRIDω.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRIDω.RowTemplate.Height = 18
        Me.AeC_GRIDω.Location = New System.Drawing.Point(8, 8)
        Me.AeC_GRIDω.Name = "AeC_GRIDω"
        Me.AeC_GRIDω.Size = New System.Drawing.Size(423, 215)
        Me.AeC_GRIDω.TabIndex = 45
        '
        'TabPage受働土圧
        '
        Me.TabPage受働土圧.Controls.Add(Me.ChkDISw)
        Me.TabPage受働土圧.Controls.Add(Me.GroupBox作用範囲)
        Me.TabPage受働土圧.Controls.Add(Me.LabelCase)
        Me.TabPage受働土圧.Controls.Add(Me.CmbCase)
        Me.TabPage受働土圧.Controls.Add(Me.AeC_GRID受働)
        Me.TabPage受働土圧.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage受働土圧.UseVisualStyleBackColor = True
        Me.TabPage受働土圧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage受働土圧.Name = "TabPage受働土圧"
        Me.TabPage受働土圧.Size = New System.Drawing.Size(516, 354)
        Me.TabPage受働土圧.TabIndex = 46
        Me.TabPage受働土圧.Text = "受働土圧の直接入力"
        '
        'ChkDISw
        '
        Me.ChkDISw.AutoSize = True
        Me.ChkDISw.UseVisualStyleBackColor = True
        Me.ChkDISw.Location = New System.Drawing.Point(8, 8)
        Me.ChkDISw.Name = "ChkDISw"
        Me.ChkDISw.Size = New System.Drawing.Size(152, 16)
        Me.ChkDISw.TabIndex = 47
        Me.ChkDISw.Text = "受働土圧を直接入力する"
        '
        'GroupBox作用範囲
        '
        Me.GroupBox作用範囲.Controls.Add(Me.Panel上限)
        Me.GroupBox作用範囲.Controls.Add(Me.Panel下限)
        Me.GroupBox作用範囲.TabStop = False
        Me.GroupBox作用範囲.Location = New System.Drawing.Point(8, 30)
        Me.GroupBox作用範囲.Name = "GroupBox作用範囲"
        Me.GroupBox作用範囲.Size = New System.Drawing.Size(330, 78)
        Me.GroupBox作用範囲.TabIndex = 48
        Me.GroupBox作用範囲.Text = "受働土圧入力値の作用範囲"
        '
        'Panel上限
        '
        Me.Panel上限.Controls.Add(Me.Label上限)
        Me.Panel上限.Controls.Add(Me.RadioJogen0)
        Me.Panel上限.Controls.Add(Me.RadioJogen1)
        Me.Panel上限.Controls.Add(Me.TxtJogenHM)
        Me.Panel上限.Location = New System.Drawing.Point(6, 16)
        Me.Panel上限.Name = "Panel上限"
        Me.Panel上限.Size = New System.Drawing.Size(318, 26)
        Me.Panel上限.TabIndex = 49
        '
        'Label上限
        '
        Me.Label上限.AutoSize = True
        Me.Label上限.Location = New System.Drawing.Point(4, 6)
        Me.Label上限.Name = "Label上限"
        Me.Label上限.Size = New System.Drawing.Size(24, 12)
        Me.Label上限.TabIndex = 50
        Me.Label上限.Text = "上限"
        '
        'RadioJogen0
        '
        Me.RadioJogen0.AutoSize = True
        Me.RadioJogen0.UseVisualStyleBackColor = True
        Me.RadioJogen0.Location = New System.Drawing.Point(44, 4)
        Me.RadioJogen0.Name = "RadioJogen0"
        Me.RadioJogen0.Size = New System.Drawing.Size(56, 16)
        Me.RadioJogen0.TabIndex = 51
        Me.RadioJogen0.Text = "天端高"
        '
        'RadioJogen1
        '
        Me.RadioJogen1.AutoSize = True
        Me.RadioJogen1.UseVisualStyleBackColor = True
        Me.RadioJogen1.Location = New System.Drawing.Point(124, 4)
        Me.RadioJogen1.Name = "RadioJogen1"
        Me.RadioJogen1.Size = New System.Drawing.Size(74, 16)
        Me.RadioJogen1.TabIndex = 52
        Me.RadioJogen1.Text = "入力値(m)"
        '
        'TxtJogenHM
        '
        Me.TxtJogenHM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtJogenHM.Location = New System.Drawing.Point(220, 2)
        Me.TxtJogenHM.Name = "TxtJogenHM"
        Me.TxtJogenHM.Size = New System.Drawing.Size(80, 19)
        Me.TxtJogenHM.TabIndex = 53
        '
        'Panel下限
        '
        Me.Panel下限.Controls.Add(Me.Label下限)
        Me.Panel下限.Controls.Add(Me.RadioKagen0)
        Me.Panel下限.Controls.Add(Me.RadioKagen1)
        Me.Panel下限.Controls.Add(Me.TxtKagenHM)
        Me.Panel下限.Location = New System.Drawing.Point(6, 44)
        Me.Panel下限.Name = "Panel下限"
        Me.Panel下限.Size = New System.Drawing.Size(318, 26)
        Me.Panel下限.TabIndex = 54
        '
        'Label下限
        '
        Me.Label下限.AutoSize = True
        Me.Label下限.Location = New System.Drawing.Point(4, 6)
        Me.Label下限.Name = "Label下限"
        Me.Label下限.Size = New System.Drawing.Size(24, 12)
        Me.Label下限.TabIndex = 55
        Me.Label下限.Text = "下限"
        '
        'RadioKagen0
        '
        Me.RadioKagen0.AutoSize = True
        Me.RadioKagen0.UseVisualStyleBackColor = True
        Me.RadioKagen0.Location = New System.Drawing.Point(44, 4)
        Me.RadioKagen0.Name = "RadioKagen0"
        Me.RadioKagen0.Size = New System.Drawing.Size(56, 16)
        Me.RadioKagen0.TabIndex = 56
        Me.RadioKagen0.Text = "底面高"
        '
        'RadioKagen1
        '
        Me.RadioKagen1.AutoSize = True
        Me.RadioKagen1.UseVisualStyleBackColor = True
        Me.RadioKagen1.Location = New System.Drawing.Point(124, 4)
        Me.RadioKagen1.Name = "RadioKagen1"
        Me.RadioKagen1.Size = New System.Drawing.Size(74, 16)
        Me.RadioKagen1.TabIndex = 57
        Me.RadioKagen1.Text = "入力値(m)"
        '
        'TxtKagenHM
        '
        Me.TxtKagenHM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtKagenHM.Location = New System.Drawing.Point(220, 2)
        Me.TxtKagenHM.Name = "TxtKagenHM"
        Me.TxtKagenHM.Size = New System.Drawing.Size(80, 19)
        Me.TxtKagenHM.TabIndex = 58
        '
        'LabelCase
        '
        Me.LabelCase.AutoSize = True
        Me.LabelCase.Location = New System.Drawing.Point(8, 119)
        Me.LabelCase.Name = "LabelCase"
        Me.LabelCase.Size = New System.Drawing.Size(60, 12)
        Me.LabelCase.TabIndex = 59
        Me.LabelCase.Text = "検討ケース"
        '
        'CmbCase
        '
        Me.CmbCase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCase.FormattingEnabled = True
        Me.CmbCase.Location = New System.Drawing.Point(80, 116)
        Me.CmbCase.Name = "CmbCase"
        Me.CmbCase.Size = New System.Drawing.Size(200, 20)
        Me.CmbCase.TabIndex = 60
        '
        'AeC_GRID受働
        '
        Me.AeC_GRID受働.AllowUserToAddRows = False
        Me.AeC_GRID受働.AllowUserToDeleteRows = False
        Me.AeC_GRID受働.AllowUserToResizeColumns = False
        Me.AeC_GRID受働.AllowUserToResizeRows = False
        Me.AeC_GRID受働.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.AeC_GRID受働.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.AeC_GRID受働.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID受働.RowTemplate.Height = 18
        Me.AeC_GRID受働.Location = New System.Drawing.Point(8, 142)
        Me.AeC_GRID受働.Name = "AeC_GRID受働"
        Me.AeC_GRID受働.Size = New System.Drawing.Size(224, 205)
        Me.AeC_GRID受働.TabIndex = 61
        '
        'ButtonOK
        '
        Me.ButtonOK.UseVisualStyleBackColor = True
        Me.ButtonOK.Location = New System.Drawing.Point(376, 396)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.ButtonOK.TabIndex = 62
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.UseVisualStyleBackColor = True
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(457, 396)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 24)
        Me.ButtonCancel.TabIndex = 63
        Me.ButtonCancel.Text = "キャンセル"
        '
        'frm土圧詳細
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(540, 430)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm土圧詳細"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "土圧詳細"
        CType(Me.AeC_GRID受働, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel下限.ResumeLayout(False)
        Me.Panel下限.PerformLayout()
        Me.Panel上限.ResumeLayout(False)
        Me.Panel上限.PerformLayout()
        Me.GroupBox作用範囲.ResumeLayout(False)
        Me.GroupBox作用範囲.PerformLayout()
        Me.TabPage受働土圧.ResumeLayout(False)
        Me.TabPage受働土圧.PerformLayout()
        CType(Me.AeC_GRIDω, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageω.ResumeLayout(False)
        Me.TabPageω.PerformLayout()
        Me.GroupBox土圧公式.ResumeLayout(False)
        Me.GroupBox土圧公式.PerformLayout()
        Me.TabPage土圧条件.ResumeLayout(False)
        Me.TabPage土圧条件.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage土圧条件 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox土圧公式 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio土圧公式0 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio土圧公式1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label海側 As System.Windows.Forms.Label
    Friend WithEvents Label陸側 As System.Windows.Forms.Label
    Friend WithEvents LabelRowα As System.Windows.Forms.Label
    Friend WithEvents Lblα0 As System.Windows.Forms.Label
    Friend WithEvents Lblα1 As System.Windows.Forms.Label
    Friend WithEvents LabelRowβ As System.Windows.Forms.Label
    Friend WithEvents Txtβ0 As System.Windows.Forms.TextBox
    Friend WithEvents Txtβ1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelRowΦ As System.Windows.Forms.Label
    Friend WithEvents TxtΦ0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtΦ1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelRowδ As System.Windows.Forms.Label
    Friend WithEvents Txtδ0 As System.Windows.Forms.TextBox
    Friend WithEvents Txtδ1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelRowδe As System.Windows.Forms.Label
    Friend WithEvents Txtδe0 As System.Windows.Forms.TextBox
    Friend WithEvents Txtδe1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelRowδi As System.Windows.Forms.Label
    Friend WithEvents Txtδi0 As System.Windows.Forms.TextBox
    Friend WithEvents Txtδi1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelRowSouN As System.Windows.Forms.Label
    Friend WithEvents Chk2層0 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk2層1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelRowΦ2 As System.Windows.Forms.Label
    Friend WithEvents TxtΦ20 As System.Windows.Forms.TextBox
    Friend WithEvents TxtΦ21 As System.Windows.Forms.TextBox
    Friend WithEvents LabelRowDKyoukai As System.Windows.Forms.Label
    Friend WithEvents TxtDKyoukai0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtDKyoukai1 As System.Windows.Forms.TextBox
    Friend WithEvents ChkMSindoSw As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMSindo0 As System.Windows.Forms.Label
    Friend WithEvents TxtMSindo0 As System.Windows.Forms.TextBox
    Friend WithEvents LabelMSindo1 As System.Windows.Forms.Label
    Friend WithEvents TxtMSindo1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelTeigen As System.Windows.Forms.Label
    Friend WithEvents CmbTeigenSw As System.Windows.Forms.ComboBox
    Friend WithEvents LabelTeigenRitu As System.Windows.Forms.Label
    Friend WithEvents TxtTeigenRitu As System.Windows.Forms.TextBox
    Friend WithEvents Chkθ補正Sw As System.Windows.Forms.CheckBox
    Friend WithEvents TabPageω As System.Windows.Forms.TabPage
    Friend WithEvents AeC_GRIDω As WindowsApplication1.AEC_GRID
    Friend WithEvents TabPage受働土圧 As System.Windows.Forms.TabPage
    Friend WithEvents ChkDISw As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox作用範囲 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel上限 As System.Windows.Forms.Panel
    Friend WithEvents Label上限 As System.Windows.Forms.Label
    Friend WithEvents RadioJogen0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioJogen1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtJogenHM As System.Windows.Forms.TextBox
    Friend WithEvents Panel下限 As System.Windows.Forms.Panel
    Friend WithEvents Label下限 As System.Windows.Forms.Label
    Friend WithEvents RadioKagen0 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioKagen1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtKagenHM As System.Windows.Forms.TextBox
    Friend WithEvents LabelCase As System.Windows.Forms.Label
    Friend WithEvents CmbCase As System.Windows.Forms.ComboBox
    Friend WithEvents AeC_GRID受働 As WindowsApplication1.AEC_GRID
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
