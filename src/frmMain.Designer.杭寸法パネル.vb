Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Me.Cmb杭厚継1.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚継1.Location = New System.Drawing.Point(1, 1)
        Me.Cmb杭厚継1.Name = "Cmb杭厚継1"
        Me.Cmb杭厚継1.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭厚継1.TabIndex = 15
        Me.PnlカタログH鋼1.Controls.Add(Me.Label304)
        Me.PnlカタログH鋼1.Controls.Add(Me.Cmb系列1)
        Me.PnlカタログH鋼1.Location = New System.Drawing.Point(93, 144)
        Me.PnlカタログH鋼1.Name = "PnlカタログH鋼1"
        Me.PnlカタログH鋼1.Size = New System.Drawing.Size(79, 37)
        Me.PnlカタログH鋼1.TabIndex = 2
        Me.Label304.AutoSize = True
        Me.Label304.Location = New System.Drawing.Point(3, 24)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(74, 12)
        Me.Label304.TabIndex = 11
        Me.Label304.Text = "※裏に鋼管用"
        Me.Label304.Visible = False
        Me.Cmb系列1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb系列1.FormattingEnabled = True
        Me.Cmb系列1.Items.AddRange(New Object() {"入力値"})
        Me.Cmb系列1.Location = New System.Drawing.Point(0, 12)
        Me.Cmb系列1.Name = "Cmb系列1"
        Me.Cmb系列1.Size = New System.Drawing.Size(77, 20)
        Me.Cmb系列1.TabIndex = 1
        Me.Cmb系列1.Tag = "0"
        Me.Pnl継手B1.Controls.Add(Me.Txt継手位置応力低減率1)
        Me.Pnl継手B1.Controls.Add(Me.Txt継手位置1)
        Me.Pnl継手B1.Location = New System.Drawing.Point(4, 324)
        Me.Pnl継手B1.Name = "Pnl継手B1"
        Me.Pnl継手B1.Size = New System.Drawing.Size(82, 44)
        Me.Pnl継手B1.TabIndex = 6
        Me.Pnl継手B1.Tag = ""
        Me.Txt継手位置応力低減率1.Location = New System.Drawing.Point(2, 20)
        Me.Txt継手位置応力低減率1.Name = "Txt継手位置応力低減率1"
        Me.Txt継手位置応力低減率1.Size = New System.Drawing.Size(77, 19)
        Me.Txt継手位置応力低減率1.TabIndex = 2
        Me.Txt継手位置1.Location = New System.Drawing.Point(2, 1)
        Me.Txt継手位置1.Name = "Txt継手位置1"
        Me.Txt継手位置1.Size = New System.Drawing.Size(77, 19)
        Me.Txt継手位置1.TabIndex = 1
        Me.Pnl杭共通1.Controls.Add(Me.Txt傾斜角1)
        Me.Pnl杭共通1.Controls.Add(Me.Label90)
        Me.Pnl杭共通1.Controls.Add(Me.Cmb杭種継1)
        Me.Pnl杭共通1.Controls.Add(Me.Txt埋め込み長1)
        Me.Pnl杭共通1.Controls.Add(Me.Cmb杭種本1)
        Me.Pnl杭共通1.Controls.Add(Me.Txt杭長1)
        Me.Pnl杭共通1.Controls.Add(Me.Txt杭間隔1)
        Me.Pnl杭共通1.Location = New System.Drawing.Point(4, 4)
        Me.Pnl杭共通1.Name = "Pnl杭共通1"
        Me.Pnl杭共通1.Size = New System.Drawing.Size(82, 139)
        Me.Pnl杭共通1.TabIndex = 0
        Me.Txt傾斜角1.Location = New System.Drawing.Point(2, 118)
        Me.Txt傾斜角1.Name = "Txt傾斜角1"
        Me.Txt傾斜角1.Size = New System.Drawing.Size(77, 19)
        Me.Txt傾斜角1.TabIndex = 4
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(22, 5)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(39, 12)
        Me.Label90.TabIndex = 24
        Me.Label90.Text = "1 列目"
        Me.Cmb杭種継1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種継1.FormattingEnabled = True
        Me.Cmb杭種継1.Items.AddRange(New Object() {"SKK400", "SKK490", "HT570PC", "なし"})
        Me.Cmb杭種継1.Location = New System.Drawing.Point(2, 41)
        Me.Cmb杭種継1.Name = "Cmb杭種継1"
        Me.Cmb杭種継1.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭種継1.TabIndex = 1
        Me.Cmb杭種継1.Tag = "0"
        Me.Txt埋め込み長1.Location = New System.Drawing.Point(2, 99)
        Me.Txt埋め込み長1.Name = "Txt埋め込み長1"
        Me.Txt埋め込み長1.Size = New System.Drawing.Size(77, 19)
        Me.Txt埋め込み長1.TabIndex = 3
        Me.Txt埋め込み長1.Visible = False
        Me.Cmb杭種本1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種本1.FormattingEnabled = True
        Me.Cmb杭種本1.Items.AddRange(New Object() {"SKK400", "SKK490", "HT570PC"})
        Me.Cmb杭種本1.Location = New System.Drawing.Point(2, 21)
        Me.Cmb杭種本1.Name = "Cmb杭種本1"
        Me.Cmb杭種本1.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭種本1.TabIndex = 0
        Me.Txt杭長1.Location = New System.Drawing.Point(2, 80)
        Me.Txt杭長1.Name = "Txt杭長1"
        Me.Txt杭長1.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭長1.TabIndex = 2
        Me.Txt杭間隔1.Location = New System.Drawing.Point(2, 61)
        Me.Txt杭間隔1.Name = "Txt杭間隔1"
        Me.Txt杭間隔1.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭間隔1.TabIndex = 1
        Me.Pnlカタログ鋼管1.Controls.Add(Me.Label35)
        Me.Pnlカタログ鋼管1.Controls.Add(Me.Cmb外径1)
        Me.Pnlカタログ鋼管1.Location = New System.Drawing.Point(4, 144)
        Me.Pnlカタログ鋼管1.Name = "Pnlカタログ鋼管1"
        Me.Pnlカタログ鋼管1.Size = New System.Drawing.Size(82, 45)
        Me.Pnlカタログ鋼管1.TabIndex = 1
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(3, 25)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 12)
        Me.Label35.TabIndex = 10
        Me.Label35.Text = "※裏にH鋼用"
        Me.Label35.Visible = False
        Me.Cmb外径1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb外径1.FormattingEnabled = True
        Me.Cmb外径1.Items.AddRange(New Object() {"入力値"})
        Me.Cmb外径1.Location = New System.Drawing.Point(0, 12)
        Me.Cmb外径1.Name = "Cmb外径1"
        Me.Cmb外径1.Size = New System.Drawing.Size(77, 20)
        Me.Cmb外径1.TabIndex = 1
        Me.Cmb外径1.Tag = "0"
        Me.PnlH鋼1.Controls.Add(Me.Label360)
        Me.PnlH鋼1.Controls.Add(Me.CmbH鋼設置方向1)
        Me.PnlH鋼1.Controls.Add(Me.TxtH鋼フランジ1)
        Me.PnlH鋼1.Controls.Add(Me.TxtH鋼ウェブ1)
        Me.PnlH鋼1.Controls.Add(Me.TxtH鋼幅1)
        Me.PnlH鋼1.Controls.Add(Me.TxtH鋼高さ1)
        Me.PnlH鋼1.Location = New System.Drawing.Point(93, 192)
        Me.PnlH鋼1.Name = "PnlH鋼1"
        Me.PnlH鋼1.Size = New System.Drawing.Size(83, 105)
        Me.PnlH鋼1.TabIndex = 4
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(85, 49)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(92, 12)
        Me.Label360.TabIndex = 29
        Me.Label360.Text = "※裏に鋼管杭あり"
        Me.Label360.Visible = False
        Me.CmbH鋼設置方向1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbH鋼設置方向1.FormattingEnabled = True
        Me.CmbH鋼設置方向1.Items.AddRange(New Object() {"強軸", "弱軸"})
        Me.CmbH鋼設置方向1.Location = New System.Drawing.Point(2, 78)
        Me.CmbH鋼設置方向1.Name = "CmbH鋼設置方向1"
        Me.CmbH鋼設置方向1.Size = New System.Drawing.Size(77, 20)
        Me.CmbH鋼設置方向1.TabIndex = 18
        Me.TxtH鋼フランジ1.Location = New System.Drawing.Point(2, 58)
        Me.TxtH鋼フランジ1.Name = "TxtH鋼フランジ1"
        Me.TxtH鋼フランジ1.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼フランジ1.TabIndex = 17
        Me.TxtH鋼ウェブ1.Location = New System.Drawing.Point(2, 39)
        Me.TxtH鋼ウェブ1.Name = "TxtH鋼ウェブ1"
        Me.TxtH鋼ウェブ1.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼ウェブ1.TabIndex = 3
        Me.TxtH鋼幅1.Location = New System.Drawing.Point(2, 20)
        Me.TxtH鋼幅1.Name = "TxtH鋼幅1"
        Me.TxtH鋼幅1.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼幅1.TabIndex = 2
        Me.TxtH鋼高さ1.Location = New System.Drawing.Point(2, 1)
        Me.TxtH鋼高さ1.Name = "TxtH鋼高さ1"
        Me.TxtH鋼高さ1.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼高さ1.TabIndex = 1
        Me.Pnl鋼管1.Controls.Add(Me.Label34)
        Me.Pnl鋼管1.Controls.Add(Me.Label357)
        Me.Pnl鋼管1.Controls.Add(Me.Txt外径直接1)
        Me.Pnl鋼管1.Controls.Add(Me.Txt杭厚直接本1)
        Me.Pnl鋼管1.Controls.Add(Me.Cmb杭厚本1)
        Me.Pnl鋼管1.Location = New System.Drawing.Point(4, 192)
        Me.Pnl鋼管1.Name = "Pnl鋼管1"
        Me.Pnl鋼管1.Size = New System.Drawing.Size(82, 101)
        Me.Pnl鋼管1.TabIndex = 3
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 62)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(83, 12)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "※↑Cmb,Txt重"
        Me.Label34.Visible = False
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(3, 79)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(70, 12)
        Me.Label357.TabIndex = 17
        Me.Label357.Text = "※裏にH鋼用"
        Me.Label357.Visible = False
        Me.Txt外径直接1.Location = New System.Drawing.Point(1, 1)
        Me.Txt外径直接1.Name = "Txt外径直接1"
        Me.Txt外径直接1.Size = New System.Drawing.Size(77, 19)
        Me.Txt外径直接1.TabIndex = 1
        Me.Txt杭厚直接本1.Location = New System.Drawing.Point(2, 20)
        Me.Txt杭厚直接本1.Name = "Txt杭厚直接本1"
        Me.Txt杭厚直接本1.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭厚直接本1.TabIndex = 2
        Me.Cmb杭厚本1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚本1.FormattingEnabled = True
        Me.Cmb杭厚本1.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚本1.Location = New System.Drawing.Point(1, 20)
        Me.Cmb杭厚本1.Name = "Cmb杭厚本1"
        Me.Cmb杭厚本1.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭厚本1.TabIndex = 3
        Me.Pnl杭寸法3.Controls.Add(Me.Pnl継手A3)
        Me.Pnl杭寸法3.Controls.Add(Me.PnlカタログH鋼3)
        Me.Pnl杭寸法3.Controls.Add(Me.Pnl継手B3)
        Me.Pnl杭寸法3.Controls.Add(Me.Pnlカタログ鋼管3)
        Me.Pnl杭寸法3.Controls.Add(Me.Pnl鋼管3)
        Me.Pnl杭寸法3.Controls.Add(Me.PnlH鋼3)
        Me.Pnl杭寸法3.Controls.Add(Me.Panel28)
        Me.Pnl杭寸法3.Location = New System.Drawing.Point(560, 17)
        Me.Pnl杭寸法3.Name = "Pnl杭寸法3"
        Me.Pnl杭寸法3.Size = New System.Drawing.Size(188, 383)
        Me.Pnl杭寸法3.TabIndex = 4
        Me.Pnl継手A3.Controls.Add(Me.Cmb杭厚継3)
        Me.Pnl継手A3.Controls.Add(Me.Txt杭厚直接継3)
        Me.Pnl継手A3.Location = New System.Drawing.Point(4, 299)
        Me.Pnl継手A3.Name = "Pnl継手A3"
        Me.Pnl継手A3.Size = New System.Drawing.Size(82, 24)
        Me.Pnl継手A3.TabIndex = 5
        Me.Cmb杭厚継3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚継3.FormattingEnabled = True
        Me.Cmb杭厚継3.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚継3.Location = New System.Drawing.Point(1, 1)
        Me.Cmb杭厚継3.Name = "Cmb杭厚継3"
        Me.Cmb杭厚継3.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭厚継3.TabIndex = 15
        Me.Txt杭厚直接継3.Location = New System.Drawing.Point(2, 1)
        Me.Txt杭厚直接継3.Name = "Txt杭厚直接継3"
        Me.Txt杭厚直接継3.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭厚直接継3.TabIndex = 14
        Me.PnlカタログH鋼3.Controls.Add(Me.Label376)
        Me.PnlカタログH鋼3.Controls.Add(Me.Cmb系列3)
        Me.PnlカタログH鋼3.Location = New System.Drawing.Point(93, 146)
        Me.PnlカタログH鋼3.Name = "PnlカタログH鋼3"
        Me.PnlカタログH鋼3.Size = New System.Drawing.Size(79, 37)
        Me.PnlカタログH鋼3.TabIndex = 2
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(3, 24)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(74, 12)
        Me.Label376.TabIndex = 11
        Me.Label376.Text = "※裏に鋼管用"
        Me.Label376.Visible = False
        Me.Cmb系列3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb系列3.FormattingEnabled = True
        Me.Cmb系列3.Items.AddRange(New Object() {"入力値"})
        Me.Cmb系列3.Location = New System.Drawing.Point(0, 12)
        Me.Cmb系列3.Name = "Cmb系列3"
        Me.Cmb系列3.Size = New System.Drawing.Size(77, 20)
        Me.Cmb系列3.TabIndex = 1
        Me.Cmb系列3.Tag = "2"
        Me.Pnl継手B3.Controls.Add(Me.Txt継手位置応力低減率3)
        Me.Pnl継手B3.Controls.Add(Me.Txt継手位置3)
        Me.Pnl継手B3.Location = New System.Drawing.Point(4, 324)
        Me.Pnl継手B3.Name = "Pnl継手B3"
        Me.Pnl継手B3.Size = New System.Drawing.Size(82, 44)
        Me.Pnl継手B3.TabIndex = 6
        Me.Txt継手位置応力低減率3.Location = New System.Drawing.Point(2, 20)
        Me.Txt継手位置応力低減率3.Name = "Txt継手位置応力低減率3"
        Me.Txt継手位置応力低減率3.Size = New System.Drawing.Size(77, 19)
        Me.Txt継手位置応力低減率3.TabIndex = 2
        Me.Txt継手位置3.Location = New System.Drawing.Point(2, 1)
        Me.Txt継手位置3.Name = "Txt継手位置3"
        Me.Txt継手位置3.Size = New System.Drawing.Size(77, 19)
        Me.Txt継手位置3.TabIndex = 1
        Me.Pnlカタログ鋼管3.Controls.Add(Me.Label377)
        Me.Pnlカタログ鋼管3.Controls.Add(Me.Cmb外径3)
        Me.Pnlカタログ鋼管3.Location = New System.Drawing.Point(4, 144)
        Me.Pnlカタログ鋼管3.Name = "Pnlカタログ鋼管3"
        Me.Pnlカタログ鋼管3.Size = New System.Drawing.Size(82, 45)
        Me.Pnlカタログ鋼管3.TabIndex = 1
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(3, 25)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(70, 12)
        Me.Label377.TabIndex = 10
        Me.Label377.Text = "※裏にH鋼用"
        Me.Label377.Visible = False
        Me.Cmb外径3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb外径3.FormattingEnabled = True
        Me.Cmb外径3.Items.AddRange(New Object() {"入力値"})
        Me.Cmb外径3.Location = New System.Drawing.Point(0, 12)
        Me.Cmb外径3.Name = "Cmb外径3"
        Me.Cmb外径3.Size = New System.Drawing.Size(77, 20)
        Me.Cmb外径3.TabIndex = 1
        Me.Cmb外径3.Tag = "2"
        Me.Pnl鋼管3.Controls.Add(Me.Label379)
        Me.Pnl鋼管3.Controls.Add(Me.Label380)
        Me.Pnl鋼管3.Controls.Add(Me.Txt外径直接3)
        Me.Pnl鋼管3.Controls.Add(Me.Cmb杭厚本3)
        Me.Pnl鋼管3.Controls.Add(Me.Txt杭厚直接本3)
        Me.Pnl鋼管3.Location = New System.Drawing.Point(4, 192)
        Me.Pnl鋼管3.Name = "Pnl鋼管3"
        Me.Pnl鋼管3.Size = New System.Drawing.Size(82, 87)
        Me.Pnl鋼管3.TabIndex = 3
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(3, 47)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(83, 12)
        Me.Label379.TabIndex = 18
        Me.Label379.Text = "※↑Cmb,Txt重"
        Me.Label379.Visible = False
        Me.Label380.AutoSize = True
        Me.Label380.Location = New System.Drawing.Point(3, 64)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(70, 12)
        Me.Label380.TabIndex = 17
        Me.Label380.Text = "※裏にH鋼用"
        Me.Label380.Visible = False
        Me.Txt外径直接3.Location = New System.Drawing.Point(2, 1)
        Me.Txt外径直接3.Name = "Txt外径直接3"
        Me.Txt外径直接3.Size = New System.Drawing.Size(77, 19)
        Me.Txt外径直接3.TabIndex = 1
        Me.Cmb杭厚本3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚本3.FormattingEnabled = True
        Me.Cmb杭厚本3.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚本3.Location = New System.Drawing.Point(1, 20)
        Me.Cmb杭厚本3.Name = "Cmb杭厚本3"
        Me.Cmb杭厚本3.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭厚本3.TabIndex = 3
        Me.Txt杭厚直接本3.Location = New System.Drawing.Point(2, 20)
        Me.Txt杭厚直接本3.Name = "Txt杭厚直接本3"
        Me.Txt杭厚直接本3.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭厚直接本3.TabIndex = 2
        Me.PnlH鋼3.Controls.Add(Me.Label381)
        Me.PnlH鋼3.Controls.Add(Me.CmbH鋼設置方向3)
        Me.PnlH鋼3.Controls.Add(Me.TxtH鋼フランジ3)
        Me.PnlH鋼3.Controls.Add(Me.TxtH鋼ウェブ3)
        Me.PnlH鋼3.Controls.Add(Me.TxtH鋼幅3)
        Me.PnlH鋼3.Controls.Add(Me.TxtH鋼高さ3)
        Me.PnlH鋼3.Location = New System.Drawing.Point(93, 192)
        Me.PnlH鋼3.Name = "PnlH鋼3"
        Me.PnlH鋼3.Size = New System.Drawing.Size(83, 105)
        Me.PnlH鋼3.TabIndex = 21
        Me.Label381.AutoSize = True
        Me.Label381.Location = New System.Drawing.Point(85, 49)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(92, 12)
        Me.Label381.TabIndex = 29
        Me.Label381.Text = "※裏に鋼管杭あり"
        Me.Label381.Visible = False
        Me.CmbH鋼設置方向3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbH鋼設置方向3.FormattingEnabled = True
        Me.CmbH鋼設置方向3.Items.AddRange(New Object() {"強軸", "弱軸"})
        Me.CmbH鋼設置方向3.Location = New System.Drawing.Point(2, 78)
        Me.CmbH鋼設置方向3.Name = "CmbH鋼設置方向3"
        Me.CmbH鋼設置方向3.Size = New System.Drawing.Size(77, 20)
        Me.CmbH鋼設置方向3.TabIndex = 18
        Me.TxtH鋼フランジ3.Location = New System.Drawing.Point(2, 58)
        Me.TxtH鋼フランジ3.Name = "TxtH鋼フランジ3"
        Me.TxtH鋼フランジ3.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼フランジ3.TabIndex = 17
        Me.TxtH鋼ウェブ3.Location = New System.Drawing.Point(2, 39)
        Me.TxtH鋼ウェブ3.Name = "TxtH鋼ウェブ3"
        Me.TxtH鋼ウェブ3.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼ウェブ3.TabIndex = 3
        Me.TxtH鋼幅3.Location = New System.Drawing.Point(2, 20)
        Me.TxtH鋼幅3.Name = "TxtH鋼幅3"
        Me.TxtH鋼幅3.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼幅3.TabIndex = 2
        Me.TxtH鋼高さ3.Location = New System.Drawing.Point(2, 1)
        Me.TxtH鋼高さ3.Name = "TxtH鋼高さ3"
        Me.TxtH鋼高さ3.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼高さ3.TabIndex = 1
        Me.Panel28.Controls.Add(Me.Txt傾斜角3)
        Me.Panel28.Controls.Add(Me.Label378)
        Me.Panel28.Controls.Add(Me.Cmb杭種継3)
        Me.Panel28.Controls.Add(Me.Txt埋め込み長3)
        Me.Panel28.Controls.Add(Me.Cmb杭種本3)
        Me.Panel28.Controls.Add(Me.Txt杭長3)
        Me.Panel28.Controls.Add(Me.Txt杭間隔3)
        Me.Panel28.Location = New System.Drawing.Point(4, 4)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(82, 141)
        Me.Panel28.TabIndex = 0
        Me.Txt傾斜角3.Location = New System.Drawing.Point(2, 118)
        Me.Txt傾斜角3.Name = "Txt傾斜角3"
        Me.Txt傾斜角3.Size = New System.Drawing.Size(77, 19)
        Me.Txt傾斜角3.TabIndex = 4
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(22, 5)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(37, 12)
        Me.Label378.TabIndex = 24
        Me.Label378.Text = "３列目"
        Me.Cmb杭種継3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種継3.FormattingEnabled = True
        Me.Cmb杭種継3.Items.AddRange(New Object() {"SKK400", "SKK490", "HT570PC", "なし"})
        Me.Cmb杭種継3.Location = New System.Drawing.Point(2, 41)
        Me.Cmb杭種継3.Name = "Cmb杭種継3"
        Me.Cmb杭種継3.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭種継3.TabIndex = 1
        Me.Cmb杭種継3.Tag = "2"
        Me.Txt埋め込み長3.Location = New System.Drawing.Point(2, 99)
        Me.Txt埋め込み長3.Name = "Txt埋め込み長3"
        Me.Txt埋め込み長3.Size = New System.Drawing.Size(77, 19)
        Me.Txt埋め込み長3.TabIndex = 3
        Me.Txt埋め込み長3.Visible = False
        Me.Cmb杭種本3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種本3.FormattingEnabled = True
        Me.Cmb杭種本3.Items.AddRange(New Object() {"SKK400", "SKK490", "HT570PC"})
        Me.Cmb杭種本3.Location = New System.Drawing.Point(2, 21)
        Me.Cmb杭種本3.Name = "Cmb杭種本3"
        Me.Cmb杭種本3.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭種本3.TabIndex = 0
        Me.Txt杭長3.Location = New System.Drawing.Point(2, 80)
        Me.Txt杭長3.Name = "Txt杭長3"
        Me.Txt杭長3.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭長3.TabIndex = 2
        Me.Txt杭間隔3.Location = New System.Drawing.Point(2, 61)
        Me.Txt杭間隔3.Name = "Txt杭間隔3"
        Me.Txt杭間隔3.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭間隔3.TabIndex = 1
        Me.Pnl杭寸法2.Controls.Add(Me.Pnl継手A2)
        Me.Pnl杭寸法2.Controls.Add(Me.PnlカタログH鋼2)
        Me.Pnl杭寸法2.Controls.Add(Me.Pnl継手B2)
        Me.Pnl杭寸法2.Controls.Add(Me.Pnlカタログ鋼管2)
        Me.Pnl杭寸法2.Controls.Add(Me.Pnl鋼管2)
        Me.Pnl杭寸法2.Controls.Add(Me.PnlH鋼2)
        Me.Pnl杭寸法2.Controls.Add(Me.Panel21)
        Me.Pnl杭寸法2.Location = New System.Drawing.Point(371, 17)
        Me.Pnl杭寸法2.Name = "Pnl杭寸法2"
        Me.Pnl杭寸法2.Size = New System.Drawing.Size(183, 383)
        Me.Pnl杭寸法2.TabIndex = 1
        Me.Pnl継手A2.Controls.Add(Me.Cmb杭厚継2)
        Me.Pnl継手A2.Controls.Add(Me.Txt杭厚直接継2)
        Me.Pnl継手A2.Location = New System.Drawing.Point(4, 299)
        Me.Pnl継手A2.Name = "Pnl継手A2"
        Me.Pnl継手A2.Size = New System.Drawing.Size(82, 24)
        Me.Pnl継手A2.TabIndex = 5
        Me.Cmb杭厚継2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚継2.FormattingEnabled = True
        Me.Cmb杭厚継2.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚継2.Location = New System.Drawing.Point(2, 1)
        Me.Cmb杭厚継2.Name = "Cmb杭厚継2"
        Me.Cmb杭厚継2.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭厚継2.TabIndex = 15
        Me.Txt杭厚直接継2.Location = New System.Drawing.Point(2, 1)
        Me.Txt杭厚直接継2.Name = "Txt杭厚直接継2"
        Me.Txt杭厚直接継2.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭厚直接継2.TabIndex = 14
        Me.PnlカタログH鋼2.Controls.Add(Me.Label355)
        Me.PnlカタログH鋼2.Controls.Add(Me.Cmb系列2)
        Me.PnlカタログH鋼2.Location = New System.Drawing.Point(93, 144)
        Me.PnlカタログH鋼2.Name = "PnlカタログH鋼2"
        Me.PnlカタログH鋼2.Size = New System.Drawing.Size(79, 37)
        Me.PnlカタログH鋼2.TabIndex = 2
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(3, 24)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(74, 12)
        Me.Label355.TabIndex = 11
        Me.Label355.Text = "※裏に鋼管用"
        Me.Label355.Visible = False
        Me.Cmb系列2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb系列2.FormattingEnabled = True
        Me.Cmb系列2.Items.AddRange(New Object() {"入力値"})
        Me.Cmb系列2.Location = New System.Drawing.Point(0, 12)
        Me.Cmb系列2.Name = "Cmb系列2"
        Me.Cmb系列2.Size = New System.Drawing.Size(77, 20)
        Me.Cmb系列2.TabIndex = 1
        Me.Cmb系列2.Tag = "1"
        Me.Pnl継手B2.Controls.Add(Me.Txt継手位置応力低減率2)
        Me.Pnl継手B2.Controls.Add(Me.Txt継手位置2)
        Me.Pnl継手B2.Location = New System.Drawing.Point(4, 324)
        Me.Pnl継手B2.Name = "Pnl継手B2"
        Me.Pnl継手B2.Size = New System.Drawing.Size(82, 44)
        Me.Pnl継手B2.TabIndex = 6
        Me.Txt継手位置応力低減率2.Location = New System.Drawing.Point(2, 20)
        Me.Txt継手位置応力低減率2.Name = "Txt継手位置応力低減率2"
        Me.Txt継手位置応力低減率2.Size = New System.Drawing.Size(77, 19)
        Me.Txt継手位置応力低減率2.TabIndex = 2
        Me.Txt継手位置2.Location = New System.Drawing.Point(2, 1)
        Me.Txt継手位置2.Name = "Txt継手位置2"
        Me.Txt継手位置2.Size = New System.Drawing.Size(77, 19)
        Me.Txt継手位置2.TabIndex = 1
        Me.Pnlカタログ鋼管2.Controls.Add(Me.Label361)
        Me.Pnlカタログ鋼管2.Controls.Add(Me.Cmb外径2)
        Me.Pnlカタログ鋼管2.Location = New System.Drawing.Point(4, 144)
        Me.Pnlカタログ鋼管2.Name = "Pnlカタログ鋼管2"
        Me.Pnlカタログ鋼管2.Size = New System.Drawing.Size(82, 45)
        Me.Pnlカタログ鋼管2.TabIndex = 1
        Me.Label361.AutoSize = True
        Me.Label361.Location = New System.Drawing.Point(3, 25)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(70, 12)
        Me.Label361.TabIndex = 10
        Me.Label361.Text = "※裏にH鋼用"
        Me.Label361.Visible = False
        Me.Cmb外径2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb外径2.FormattingEnabled = True
        Me.Cmb外径2.Items.AddRange(New Object() {"入力値"})
        Me.Cmb外径2.Location = New System.Drawing.Point(0, 12)
        Me.Cmb外径2.Name = "Cmb外径2"
        Me.Cmb外径2.Size = New System.Drawing.Size(77, 20)
        Me.Cmb外径2.TabIndex = 1
        Me.Cmb外径2.Tag = "1"
        Me.Pnl鋼管2.Controls.Add(Me.Label364)
        Me.Pnl鋼管2.Controls.Add(Me.Label374)
        Me.Pnl鋼管2.Controls.Add(Me.Txt外径直接2)
        Me.Pnl鋼管2.Controls.Add(Me.Cmb杭厚本2)
        Me.Pnl鋼管2.Controls.Add(Me.Txt杭厚直接本2)
        Me.Pnl鋼管2.Location = New System.Drawing.Point(4, 192)
        Me.Pnl鋼管2.Name = "Pnl鋼管2"
        Me.Pnl鋼管2.Size = New System.Drawing.Size(82, 87)
        Me.Pnl鋼管2.TabIndex = 3
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(3, 47)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(83, 12)
        Me.Label364.TabIndex = 18
        Me.Label364.Text = "※↑Cmb,Txt重"
        Me.Label364.Visible = False
        Me.Label374.AutoSize = True
        Me.Label374.Location = New System.Drawing.Point(3, 64)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(70, 12)
        Me.Label374.TabIndex = 17
        Me.Label374.Text = "※裏にH鋼用"
        Me.Label374.Visible = False
        Me.Txt外径直接2.Location = New System.Drawing.Point(2, 1)
        Me.Txt外径直接2.Name = "Txt外径直接2"
        Me.Txt外径直接2.Size = New System.Drawing.Size(77, 19)
        Me.Txt外径直接2.TabIndex = 1
        Me.Cmb杭厚本2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭厚本2.FormattingEnabled = True
        Me.Cmb杭厚本2.Items.AddRange(New Object() {"Dmy"})
        Me.Cmb杭厚本2.Location = New System.Drawing.Point(2, 20)
        Me.Cmb杭厚本2.Name = "Cmb杭厚本2"
        Me.Cmb杭厚本2.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭厚本2.TabIndex = 3
        Me.Txt杭厚直接本2.Location = New System.Drawing.Point(2, 20)
        Me.Txt杭厚直接本2.Name = "Txt杭厚直接本2"
        Me.Txt杭厚直接本2.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭厚直接本2.TabIndex = 2
        Me.PnlH鋼2.Controls.Add(Me.Label375)
        Me.PnlH鋼2.Controls.Add(Me.CmbH鋼設置方向2)
        Me.PnlH鋼2.Controls.Add(Me.TxtH鋼フランジ2)
        Me.PnlH鋼2.Controls.Add(Me.TxtH鋼ウェブ2)
        Me.PnlH鋼2.Controls.Add(Me.TxtH鋼幅2)
        Me.PnlH鋼2.Controls.Add(Me.TxtH鋼高さ2)
        Me.PnlH鋼2.Location = New System.Drawing.Point(93, 192)
        Me.PnlH鋼2.Name = "PnlH鋼2"
        Me.PnlH鋼2.Size = New System.Drawing.Size(83, 105)
        Me.PnlH鋼2.TabIndex = 4
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(85, 49)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(92, 12)
        Me.Label375.TabIndex = 29
        Me.Label375.Text = "※裏に鋼管杭あり"
        Me.Label375.Visible = False
        Me.CmbH鋼設置方向2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbH鋼設置方向2.FormattingEnabled = True
        Me.CmbH鋼設置方向2.Items.AddRange(New Object() {"強軸", "弱軸"})
        Me.CmbH鋼設置方向2.Location = New System.Drawing.Point(2, 78)
        Me.CmbH鋼設置方向2.Name = "CmbH鋼設置方向2"
        Me.CmbH鋼設置方向2.Size = New System.Drawing.Size(77, 20)
        Me.CmbH鋼設置方向2.TabIndex = 18
        Me.TxtH鋼フランジ2.Location = New System.Drawing.Point(2, 58)
        Me.TxtH鋼フランジ2.Name = "TxtH鋼フランジ2"
        Me.TxtH鋼フランジ2.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼フランジ2.TabIndex = 17
        Me.TxtH鋼ウェブ2.Location = New System.Drawing.Point(2, 39)
        Me.TxtH鋼ウェブ2.Name = "TxtH鋼ウェブ2"
        Me.TxtH鋼ウェブ2.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼ウェブ2.TabIndex = 3
        Me.TxtH鋼幅2.Location = New System.Drawing.Point(2, 20)
        Me.TxtH鋼幅2.Name = "TxtH鋼幅2"
        Me.TxtH鋼幅2.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼幅2.TabIndex = 2
        Me.TxtH鋼高さ2.Location = New System.Drawing.Point(2, 1)
        Me.TxtH鋼高さ2.Name = "TxtH鋼高さ2"
        Me.TxtH鋼高さ2.Size = New System.Drawing.Size(77, 19)
        Me.TxtH鋼高さ2.TabIndex = 1
        Me.Panel21.Controls.Add(Me.Txt傾斜角2)
        Me.Panel21.Controls.Add(Me.Label362)
        Me.Panel21.Controls.Add(Me.Cmb杭種継2)
        Me.Panel21.Controls.Add(Me.Txt埋め込み長2)
        Me.Panel21.Controls.Add(Me.Cmb杭種本2)
        Me.Panel21.Controls.Add(Me.Txt杭長2)
        Me.Panel21.Controls.Add(Me.Txt杭間隔2)
        Me.Panel21.Location = New System.Drawing.Point(4, 4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(82, 139)
        Me.Panel21.TabIndex = 0
        Me.Txt傾斜角2.Location = New System.Drawing.Point(2, 118)
        Me.Txt傾斜角2.Name = "Txt傾斜角2"
        Me.Txt傾斜角2.Size = New System.Drawing.Size(77, 19)
        Me.Txt傾斜角2.TabIndex = 4
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(22, 5)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(37, 12)
        Me.Label362.TabIndex = 24
        Me.Label362.Text = "２列目"
        Me.Cmb杭種継2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種継2.FormattingEnabled = True
        Me.Cmb杭種継2.Items.AddRange(New Object() {"SKK400", "SKK490", "HT570PC", "なし"})
        Me.Cmb杭種継2.Location = New System.Drawing.Point(2, 41)
        Me.Cmb杭種継2.Name = "Cmb杭種継2"
        Me.Cmb杭種継2.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭種継2.TabIndex = 1
        Me.Cmb杭種継2.Tag = "1"
        Me.Txt埋め込み長2.Location = New System.Drawing.Point(2, 99)
        Me.Txt埋め込み長2.Name = "Txt埋め込み長2"
        Me.Txt埋め込み長2.Size = New System.Drawing.Size(77, 19)
        Me.Txt埋め込み長2.TabIndex = 3
        Me.Txt埋め込み長2.Visible = False
        Me.Cmb杭種本2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb杭種本2.FormattingEnabled = True
        Me.Cmb杭種本2.Items.AddRange(New Object() {"SKK400", "SKK490", "HT570PC"})
        Me.Cmb杭種本2.Location = New System.Drawing.Point(2, 21)
        Me.Cmb杭種本2.Name = "Cmb杭種本2"
        Me.Cmb杭種本2.Size = New System.Drawing.Size(77, 20)
        Me.Cmb杭種本2.TabIndex = 0
        Me.Txt杭長2.Location = New System.Drawing.Point(2, 80)
        Me.Txt杭長2.Name = "Txt杭長2"
        Me.Txt杭長2.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭長2.TabIndex = 2
        Me.Txt杭間隔2.Location = New System.Drawing.Point(2, 61)
        Me.Txt杭間隔2.Name = "Txt杭間隔2"
        Me.Txt杭間隔2.Size = New System.Drawing.Size(77, 19)
        Me.Txt杭間隔2.TabIndex = 1
        Me.Lblカタログ値.AutoSize = True
        Me.Lblカタログ値.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblカタログ値.Location = New System.Drawing.Point(8, 176)
        Me.Lblカタログ値.Name = "Lblカタログ値"
        Me.Lblカタログ値.Size = New System.Drawing.Size(131, 12)
        Me.Lblカタログ値.TabIndex = 9
        Me.Lblカタログ値.Text = "カタログ値(外径or系列)"
        Me.Pnl_gm0400.Controls.Add(Me.Label38)
        Me.Pnl_gm0400.Controls.Add(Me.Label83)
        Me.Pnl_gm0400.Controls.Add(Me.Label84)
        Me.Pnl_gm0400.Controls.Add(Me.Label356)
        Me.Pnl_gm0400.Controls.Add(Me.Label85)
        Me.Pnl_gm0400.Controls.Add(Me.Label89)
        Me.Pnl_gm0400.Controls.Add(Me.Label91)
        Me.Pnl_gm0400.Controls.Add(Me.Label93)
        Me.Pnl_gm0400.Controls.Add(Me.Label92)
        Me.Pnl_gm0400.Controls.Add(Me.Label98)
        Me.Pnl_gm0400.Controls.Add(Me.Label99)
        Me.Pnl_gm0400.Controls.Add(Me.Label100)
        Me.Pnl_gm0400.Controls.Add(Me.Label253)
        Me.Pnl_gm0400.Controls.Add(Me.Label303)
        Me.Pnl_gm0400.Location = New System.Drawing.Point(6, 15)
        Me.Pnl_gm0400.Name = "Pnl_gm0400"
        Me.Pnl_gm0400.Size = New System.Drawing.Size(162, 145)
        Me.Pnl_gm0400.TabIndex = 0
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(110, 89)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(11, 12)
        Me.Label38.TabIndex = 15
        Me.Label38.Text = "b"
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(110, 129)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(11, 12)
        Me.Label83.TabIndex = 14
        Me.Label83.Text = "d"
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(110, 109)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(11, 12)
        Me.Label84.TabIndex = 13
        Me.Label84.Text = "c"
        Me.Label84.Visible = False
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(3, 50)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(79, 12)
        Me.Label356.TabIndex = 8
        Me.Label356.Text = "継手杭の種類 "
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(110, 70)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(11, 12)
        Me.Label85.TabIndex = 12
        Me.Label85.Text = "a"
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(131, 109)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(22, 12)
        Me.Label89.TabIndex = 11
        Me.Label89.Text = "(m)"
        Me.Label89.Visible = False
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(2, 109)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(62, 12)
        Me.Label91.TabIndex = 10
        Me.Label91.Text = "埋め込み長"
        Me.Label91.Visible = False
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(131, 129)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(25, 12)
        Me.Label93.TabIndex = 7
        Me.Label93.Text = "(度)"
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(131, 89)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(22, 12)
        Me.Label92.TabIndex = 6
        Me.Label92.Text = "(m)"
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(131, 70)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(22, 12)
        Me.Label98.TabIndex = 5
        Me.Label98.Text = "(m)"
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(3, 129)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(41, 12)
        Me.Label99.TabIndex = 4
        Me.Label99.Text = "傾斜角"
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(3, 90)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(29, 12)
        Me.Label100.TabIndex = 3
        Me.Label100.Text = "杭長"
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(3, 70)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(41, 12)
        Me.Label253.TabIndex = 2
        Me.Label253.Text = "杭間隔"
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(3, 30)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(51, 12)
        Me.Label303.TabIndex = 1
        Me.Label303.Text = "杭の種類"
        Me.Pnl_gm0403.Controls.Add(Me.Label352)
        Me.Pnl_gm0403.Controls.Add(Me.Label365)
        Me.Pnl_gm0403.Controls.Add(Me.Label371)
        Me.Pnl_gm0403.Controls.Add(Me.Lbl継手杭厚さ)
        Me.Pnl_gm0403.Controls.Add(Me.Label372)
        Me.Pnl_gm0403.Controls.Add(Me.Label373)
        Me.Pnl_gm0403.Location = New System.Drawing.Point(6, 316)
        Me.Pnl_gm0403.Name = "Pnl_gm0403"
        Me.Pnl_gm0403.Size = New System.Drawing.Size(163, 79)
        Me.Pnl_gm0403.TabIndex = 3
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(68, 7)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(93, 12)
        Me.Label352.TabIndex = 27
        Me.Label352.Text = "※H鋼では非表示"
        Me.Label352.Visible = False
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(132, 51)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(19, 12)
        Me.Label365.TabIndex = 20
        Me.Label365.Text = "(%)"
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(3, 32)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(81, 12)
        Me.Label371.TabIndex = 7
        Me.Label371.Text = "継手位置(長さ)"
        Me.Lbl継手杭厚さ.AutoSize = True
        Me.Lbl継手杭厚さ.Location = New System.Drawing.Point(2, 7)
        Me.Lbl継手杭厚さ.Name = "Lbl継手杭厚さ"
        Me.Lbl継手杭厚さ.Size = New System.Drawing.Size(61, 12)
        Me.Lbl継手杭厚さ.TabIndex = 9
        Me.Lbl継手杭厚さ.Text = "継手杭厚さ"
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(132, 32)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(22, 12)
        Me.Label372.TabIndex = 13
        Me.Label372.Text = "(m)"
        Me.Label373.AutoSize = True
        Me.Label373.Location = New System.Drawing.Point(2, 52)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(125, 12)
        Me.Label373.TabIndex = 10
        Me.Label373.Text = "継手位置応力度低減率"
        Me.Pnl鋼管杭寸法T.Controls.Add(Me.Label339)
        Me.Pnl鋼管杭寸法T.Controls.Add(Me.Label353)
        Me.Pnl鋼管杭寸法T.Controls.Add(Me.Label354)
        Me.Pnl鋼管杭寸法T.Controls.Add(Me.Label358)
        Me.Pnl鋼管杭寸法T.Controls.Add(Me.Label359)
        Me.Pnl鋼管杭寸法T.Location = New System.Drawing.Point(6, 209)
        Me.Pnl鋼管杭寸法T.Name = "Pnl鋼管杭寸法T"
        Me.Pnl鋼管杭寸法T.Size = New System.Drawing.Size(162, 103)
        Me.Pnl鋼管杭寸法T.TabIndex = 1
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(33, 75)
    End Sub
End Class
