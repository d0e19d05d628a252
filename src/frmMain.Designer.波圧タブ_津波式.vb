Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.TabControl杭条件 = New System.Windows.Forms.TabControl
        Me.TabPage杭寸法 = New System.Windows.Forms.TabPage
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.Group杭縦断方向における杭本数 = New System.Windows.Forms.GroupBox
        Me.Label179 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.LblJyudanKuiHon3 = New System.Windows.Forms.Label
        Me.TxtJyudanKuiHon3 = New System.Windows.Forms.TextBox
        Me.LblJyudanKuiHon2 = New System.Windows.Forms.Label
        Me.TxtJyudanKuiHon2 = New System.Windows.Forms.TextBox
        Me.Label382 = New System.Windows.Forms.Label
        Me.TxtJyudanKankaku = New System.Windows.Forms.TextBox
        Me.Gpb_gm0400 = New System.Windows.Forms.GroupBox
        Me.Pnl杭寸法1 = New System.Windows.Forms.Panel
        Me.Pnl継手A1 = New System.Windows.Forms.Panel
        Me.Txt杭厚直接継1 = New System.Windows.Forms.TextBox
        Me.Cmb杭厚継1 = New System.Windows.Forms.ComboBox
        Me.PnlカタログH鋼1 = New System.Windows.Forms.Panel
        Me.Label304 = New System.Windows.Forms.Label
        Me.Cmb系列1 = New System.Windows.Forms.ComboBox
        Me.Pnl継手B1 = New System.Windows.Forms.Panel
        Me.Txt継手位置応力低減率1 = New System.Windows.Forms.TextBox
        Me.Txt継手位置1 = New System.Windows.Forms.TextBox
        Me.Pnl杭共通1 = New System.Windows.Forms.Panel
        Me.Txt傾斜角1 = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Cmb杭種継1 = New System.Windows.Forms.ComboBox
        Me.Txt埋め込み長1 = New System.Windows.Forms.TextBox
        Me.Cmb杭種本1 = New System.Windows.Forms.ComboBox
        Me.Txt杭長1 = New System.Windows.Forms.TextBox
        Me.Txt杭間隔1 = New System.Windows.Forms.TextBox
        Me.Pnlカタログ鋼管1 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.Cmb外径1 = New System.Windows.Forms.ComboBox
        Me.PnlH鋼1 = New System.Windows.Forms.Panel
        Me.Label360 = New System.Windows.Forms.Label
        Me.CmbH鋼設置方向1 = New System.Windows.Forms.ComboBox
        Me.TxtH鋼フランジ1 = New System.Windows.Forms.TextBox
        Me.TxtH鋼ウェブ1 = New System.Windows.Forms.TextBox
        Me.TxtH鋼幅1 = New System.Windows.Forms.TextBox
        Me.TxtH鋼高さ1 = New System.Windows.Forms.TextBox
        Me.Pnl鋼管1 = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label357 = New System.Windows.Forms.Label
        Me.Txt外径直接1 = New System.Windows.Forms.TextBox
        Me.Txt杭厚直接本1 = New System.Windows.Forms.TextBox
        Me.Cmb杭厚本1 = New System.Windows.Forms.ComboBox
        Me.Pnl杭寸法3 = New System.Windows.Forms.Panel
        Me.Pnl継手A3 = New System.Windows.Forms.Panel
        Me.Cmb杭厚継3 = New System.Windows.Forms.ComboBox
        Me.Txt杭厚直接継3 = New System.Windows.Forms.TextBox
        Me.PnlカタログH鋼3 = New System.Windows.Forms.Panel
        Me.Label376 = New System.Windows.Forms.Label
        Me.Cmb系列3 = New System.Windows.Forms.ComboBox
        Me.Pnl継手B3 = New System.Windows.Forms.Panel
        Me.Txt継手位置応力低減率3 = New System.Windows.Forms.TextBox
        Me.Txt継手位置3 = New System.Windows.Forms.TextBox
        Me.Pnlカタログ鋼管3 = New System.Windows.Forms.Panel
        Me.Label377 = New System.Windows.Forms.Label
        Me.Cmb外径3 = New System.Windows.Forms.ComboBox
        Me.Pnl鋼管3 = New System.Windows.Forms.Panel
        Me.Label379 = New System.Windows.Forms.Label
        Me.Label380 = New System.Windows.Forms.Label
        Me.Txt外径直接3 = New System.Windows.Forms.TextBox
        Me.Cmb杭厚本3 = New System.Windows.Forms.ComboBox
        Me.Txt杭厚直接本3 = New System.Windows.Forms.TextBox
        Me.PnlH鋼3 = New System.Windows.Forms.Panel
        Me.Label381 = New System.Windows.Forms.Label
        Me.CmbH鋼設置方向3 = New System.Windows.Forms.ComboBox
        Me.TxtH鋼フランジ3 = New System.Windows.Forms.TextBox
        Me.TxtH鋼ウェブ3 = New System.Windows.Forms.TextBox
        Me.TxtH鋼幅3 = New System.Windows.Forms.TextBox
        Me.TxtH鋼高さ3 = New System.Windows.Forms.TextBox
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Txt傾斜角3 = New System.Windows.Forms.TextBox
        Me.Label378 = New System.Windows.Forms.Label
        Me.Cmb杭種継3 = New System.Windows.Forms.ComboBox
        Me.Txt埋め込み長3 = New System.Windows.Forms.TextBox
        Me.Cmb杭種本3 = New System.Windows.Forms.ComboBox
        Me.Txt杭長3 = New System.Windows.Forms.TextBox
        Me.Txt杭間隔3 = New System.Windows.Forms.TextBox
        Me.Pnl杭寸法2 = New System.Windows.Forms.Panel
        Me.Pnl継手A2 = New System.Windows.Forms.Panel
        Me.Cmb杭厚継2 = New System.Windows.Forms.ComboBox
        Me.Txt杭厚直接継2 = New System.Windows.Forms.TextBox
        Me.PnlカタログH鋼2 = New System.Windows.Forms.Panel
        Me.Label355 = New System.Windows.Forms.Label
        Me.Cmb系列2 = New System.Windows.Forms.ComboBox
        Me.Pnl継手B2 = New System.Windows.Forms.Panel
        Me.Txt継手位置応力低減率2 = New System.Windows.Forms.TextBox
        Me.Txt継手位置2 = New System.Windows.Forms.TextBox
        Me.Pnlカタログ鋼管2 = New System.Windows.Forms.Panel
        Me.Label361 = New System.Windows.Forms.Label
        Me.Cmb外径2 = New System.Windows.Forms.ComboBox
        Me.Pnl鋼管2 = New System.Windows.Forms.Panel
        Me.Label364 = New System.Windows.Forms.Label
        Me.Label374 = New System.Windows.Forms.Label
        Me.Txt外径直接2 = New System.Windows.Forms.TextBox
        Me.Cmb杭厚本2 = New System.Windows.Forms.ComboBox
        Me.Txt杭厚直接本2 = New System.Windows.Forms.TextBox
        Me.PnlH鋼2 = New System.Windows.Forms.Panel
        Me.Label375 = New System.Windows.Forms.Label
        Me.CmbH鋼設置方向2 = New System.Windows.Forms.ComboBox
        Me.TxtH鋼フランジ2 = New System.Windows.Forms.TextBox
        Me.TxtH鋼ウェブ2 = New System.Windows.Forms.TextBox
        Me.TxtH鋼幅2 = New System.Windows.Forms.TextBox
        Me.TxtH鋼高さ2 = New System.Windows.Forms.TextBox
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Txt傾斜角2 = New System.Windows.Forms.TextBox
        Me.Label362 = New System.Windows.Forms.Label
        Me.Cmb杭種継2 = New System.Windows.Forms.ComboBox
        Me.Txt埋め込み長2 = New System.Windows.Forms.TextBox
        Me.Cmb杭種本2 = New System.Windows.Forms.ComboBox
        Me.Txt杭長2 = New System.Windows.Forms.TextBox
        Me.Txt杭間隔2 = New System.Windows.Forms.TextBox
        Me.Lblカタログ値 = New System.Windows.Forms.Label
        Me.Pnl_gm0400 = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label356 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label253 = New System.Windows.Forms.Label
        Me.Label303 = New System.Windows.Forms.Label
        Me.Pnl_gm0403 = New System.Windows.Forms.Panel
        Me.Label352 = New System.Windows.Forms.Label
        Me.Label365 = New System.Windows.Forms.Label
        Me.Label371 = New System.Windows.Forms.Label
        Me.Lbl継手杭厚さ = New System.Windows.Forms.Label
        Me.Label372 = New System.Windows.Forms.Label
        Me.Label373 = New System.Windows.Forms.Label
        Me.Pnl鋼管杭寸法T = New System.Windows.Forms.Panel
        Me.Label339 = New System.Windows.Forms.Label
        Me.Label353 = New System.Windows.Forms.Label
        Me.Label354 = New System.Windows.Forms.Label
        Me.Label358 = New System.Windows.Forms.Label
        Me.Label359 = New System.Windows.Forms.Label
        Me.PnlH鋼寸法T = New System.Windows.Forms.Panel
        Me.Label351 = New System.Windows.Forms.Label
        Me.Label305 = New System.Windows.Forms.Label
        Me.Label340 = New System.Windows.Forms.Label
        Me.Label341 = New System.Windows.Forms.Label
        Me.Label342 = New System.Windows.Forms.Label
        Me.Label343 = New System.Windows.Forms.Label
        Me.Label344 = New System.Windows.Forms.Label
        Me.Label345 = New System.Windows.Forms.Label
        Me.Label349 = New System.Windows.Forms.Label
        Me.Label350 = New System.Windows.Forms.Label
        Me.Pic杭寸法 = New System.Windows.Forms.PictureBox
        Me.TabPage腐食 = New System.Windows.Forms.TabPage
        Me.Gpb_gm0404 = New System.Windows.Forms.GroupBox
        Me.Pnl腐食3 = New System.Windows.Forms.Panel
        Me.AeC_GRID腐食3 = New AEC_GRID
        Me.Label316 = New System.Windows.Forms.Label
        Me.Pnl腐食2 = New System.Windows.Forms.Panel
        Me.AeC_GRID腐食2 = New AEC_GRID
        Me.Label323 = New System.Windows.Forms.Label
        Me.Pnl腐食1 = New System.Windows.Forms.Panel
        Me.AeC_GRID腐食1 = New AEC_GRID
        Me.Label325 = New System.Windows.Forms.Label
        Me.Pnl_gm0404 = New System.Windows.Forms.Panel
        Me.Label430 = New System.Windows.Forms.Label
        Me.Label607 = New System.Windows.Forms.Label
        Me.txtTaiyoNen = New System.Windows.Forms.TextBox
        Me.Label609 = New System.Windows.Forms.Label
        Me.txtDenboRitu = New System.Windows.Forms.TextBox
        Me.Label608 = New System.Windows.Forms.Label
        Me.txtDenboNen = New System.Windows.Forms.TextBox
        Me.TabPage土質条件 = New System.Windows.Forms.TabPage
        Me.GroupS型Ks = New System.Windows.Forms.GroupBox
        Me.Label332 = New System.Windows.Forms.Label
        Me.txtKsInput1 = New System.Windows.Forms.TextBox
        Me.RadioKsPtn1 = New System.Windows.Forms.RadioButton
        Me.txtKsInput0 = New System.Windows.Forms.TextBox
        Me.RadioKsPtn0 = New System.Windows.Forms.RadioButton
        Me.Label338 = New System.Windows.Forms.Label
        Me.GroupBox58 = New System.Windows.Forms.GroupBox
        Me.Lbl選択状態 = New System.Windows.Forms.Label
        Me.Btn土質状態Copy = New System.Windows.Forms.Button
        Me.Gpb_gm0603 = New System.Windows.Forms.GroupBox
        Me.Label444 = New System.Windows.Forms.Label
        Me.Label334 = New System.Windows.Forms.Label
        Me.Label335 = New System.Windows.Forms.Label
        Me.TxtCo基準高 = New System.Windows.Forms.TextBox
        Me.Btn土質AllCopy = New System.Windows.Forms.Button
        Me.Label314 = New System.Windows.Forms.Label
        Me.AeC_GRID土層 = New AEC_GRID
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.GroupC型Kc = New System.Windows.Forms.GroupBox
        Me.Label327 = New System.Windows.Forms.Label
        Me.txtKcInput1 = New System.Windows.Forms.TextBox
        Me.txtKcInput0 = New System.Windows.Forms.TextBox
        Me.RadioKcPtn0 = New System.Windows.Forms.RadioButton
        Me.TabPage計算条件 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.TxtNeireX_Neire = New System.Windows.Forms.TextBox
        Me.TxtNeireX_Tugite = New System.Windows.Forms.TextBox
        Me.Label384 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label385 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label165 = New System.Windows.Forms.Label
        Me.TxtQPitch = New System.Windows.Forms.TextBox
        Me.GroupBox68 = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Pnl断面力算出位置3 = New System.Windows.Forms.Panel
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Label394 = New System.Windows.Forms.Label
        Me.AeC_GRID断面力算出位置3 = New AEC_GRID
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.Label395 = New System.Windows.Forms.Label
        Me.Label396 = New System.Windows.Forms.Label
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.Label397 = New System.Windows.Forms.Label
        Me.Pnl断面力算出位置2 = New System.Windows.Forms.Panel
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Label386 = New System.Windows.Forms.Label
        Me.AeC_GRID断面力算出位置2 = New AEC_GRID
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Label391 = New System.Windows.Forms.Label
        Me.Label392 = New System.Windows.Forms.Label
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Label393 = New System.Windows.Forms.Label
        Me.Pnl断面力算出位置1 = New System.Windows.Forms.Panel
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label390 = New System.Windows.Forms.Label
        Me.AeC_GRID断面力算出位置1 = New AEC_GRID
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label388 = New System.Windows.Forms.Label
        Me.Label389 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label387 = New System.Windows.Forms.Label
        Me.GroupBox67 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.RadioNeirePtn1 = New System.Windows.Forms.RadioButton
        Me.RadioNeirePtn0 = New System.Windows.Forms.RadioButton
        Me.GroupBox66 = New System.Windows.Forms.GroupBox
        Me.RadioOuryokuPtn1 = New System.Windows.Forms.RadioButton
        Me.RadioOuryokuPtn0 = New System.Windows.Forms.RadioButton
        Me.GroupBox64 = New System.Windows.Forms.GroupBox
        Me.RadioZakutuPtn1 = New System.Windows.Forms.RadioButton
        Me.RadioZakutuPtn0 = New System.Windows.Forms.RadioButton
        Me.GroupBox56 = New System.Windows.Forms.GroupBox
        Me.Label183 = New System.Windows.Forms.Label
        Me.RadioAType1 = New System.Windows.Forms.RadioButton
        Me.RadioAType0 = New System.Windows.Forms.RadioButton
        Me.TabPage杭頭部 = New System.Windows.Forms.TabPage
        Me.GroupBox杭頭部検討内容安全 = New System.Windows.Forms.GroupBox
        Me.GroupBox方法AB = New System.Windows.Forms.GroupBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Radio杭頭部方法B = New System.Windows.Forms.RadioButton
        Me.Radio杭頭部方法A = New System.Windows.Forms.RadioButton
        Me.Label459 = New System.Windows.Forms.Label
        Me.Label471 = New System.Windows.Forms.Label
        Me.Label470 = New System.Windows.Forms.Label
        Me.Chk杭頭部検討内容安全1 = New System.Windows.Forms.CheckBox
        Me.Chk杭頭部検討内容安全2 = New System.Windows.Forms.CheckBox
        Me.Chk杭頭部検討内容安全3 = New System.Windows.Forms.CheckBox
        Me.Chk杭頭部検討内容安全0 = New System.Windows.Forms.CheckBox
        Me.Panel74 = New System.Windows.Forms.Panel
        Me.Label472 = New System.Windows.Forms.Label
        Me.Lbl杭頭部安全注 = New System.Windows.Forms.Label
        Me.GroupBox杭頭部検討内容部分 = New System.Windows.Forms.GroupBox
        Me.GroupBox61 = New System.Windows.Forms.GroupBox
        Me.Txt杭頭部構造物係数2 = New System.Windows.Forms.TextBox
        Me.Txt杭頭部構造物係数1 = New System.Windows.Forms.TextBox
        Me.Label478 = New System.Windows.Forms.Label
        Me.Label477 = New System.Windows.Forms.Label
        Me.Label476 = New System.Windows.Forms.Label
        Me.Txt杭頭部構造物係数0 = New System.Windows.Forms.TextBox
        Me.GroupBox57 = New System.Windows.Forms.GroupBox
        Me.Txt杭頭部材料系数コンクリート = New System.Windows.Forms.TextBox
        Me.Label475 = New System.Windows.Forms.Label
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Btn荷重係数杭頭部他外力 = New System.Windows.Forms.Button
        Me.Btn荷重係数杭頭部メイン = New System.Windows.Forms.Button
        Me.Label473 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Chk杭頭部検討内容部分1 = New System.Windows.Forms.CheckBox
        Me.Txt杭頭部部材係数3 = New System.Windows.Forms.TextBox
        Me.Chk杭頭部検討内容部分2 = New System.Windows.Forms.CheckBox
        Me.Txt杭頭部部材係数1 = New System.Windows.Forms.TextBox
        Me.Txt杭頭部部材係数2 = New System.Windows.Forms.TextBox
        Me.Chk杭頭部検討内容部分3 = New System.Windows.Forms.CheckBox
        Me.Chk杭頭部検討内容部分0 = New System.Windows.Forms.CheckBox
        Me.Txt杭頭部部材係数0 = New System.Windows.Forms.TextBox
        Me.Panel68 = New System.Windows.Forms.Panel
        Me.Label469 = New System.Windows.Forms.Label
        Me.Panel67 = New System.Windows.Forms.Panel
        Me.Label468 = New System.Windows.Forms.Label
        Me.Panel66 = New System.Windows.Forms.Panel
        Me.Label467 = New System.Windows.Forms.Label
        Me.Panel65 = New System.Windows.Forms.Panel
        Me.Label466 = New System.Windows.Forms.Label
        Me.Panel55 = New System.Windows.Forms.Panel
        Me.Label457 = New System.Windows.Forms.Label
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.Label454 = New System.Windows.Forms.Label
        Me.Panel63 = New System.Windows.Forms.Panel
        Me.Label464 = New System.Windows.Forms.Label
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.Label455 = New System.Windows.Forms.Label
        Me.Panel64 = New System.Windows.Forms.Panel
        Me.Label465 = New System.Windows.Forms.Label
        Me.Panel52 = New System.Windows.Forms.Panel
        Me.Label456 = New System.Windows.Forms.Label
        Me.Panel53 = New System.Windows.Forms.Panel
        Me.Panel56 = New System.Windows.Forms.Panel
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.Label453 = New System.Windows.Forms.Label
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.Label452 = New System.Windows.Forms.Label
        Me.Label451 = New System.Windows.Forms.Label
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.Label437 = New System.Windows.Forms.Label
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.Label450 = New System.Windows.Forms.Label
        Me.Panel58 = New System.Windows.Forms.Panel
        Me.LblKtGT2 = New System.Windows.Forms.Label
        Me.Panel59 = New System.Windows.Forms.Panel
        Me.LblKtGT1 = New System.Windows.Forms.Label
        Me.Panel60 = New System.Windows.Forms.Panel
        Me.Label461 = New System.Windows.Forms.Label
        Me.Panel62 = New System.Windows.Forms.Panel
        Me.Label462 = New System.Windows.Forms.Label
        Me.Pic杭頭部 = New System.Windows.Forms.PictureBox
        Me.AeC_GRID杭頭部 = New AEC_GRID
        Me.TabControl外力.SuspendLayout()
        Me.TabPage波圧.SuspendLayout()
        Me.Group津波式D.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Group津波式C.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Group津波式AB.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Group波高.SuspendLayout()
        CType(Me.Pic波圧形状, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group波圧式.SuspendLayout()
        Me.Panel合田式.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.Panel波長.SuspendLayout()
        Me.Panel入射角.SuspendLayout()
        Me.TabPage揚圧力.SuspendLayout()
        Me.Panel揚圧力.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage土圧.SuspendLayout()
        Me.Panel土圧.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.TabPage静水圧.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.Pic静水圧形状1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage動水圧.SuspendLayout()
        CType(Me.Pic動水圧, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.TabPage他外力集中.SuspendLayout()
        Me.Panel132.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel114.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Panel125.SuspendLayout()
        Me.Panel126.SuspendLayout()
        Me.Panel131.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.Panel147.SuspendLayout()
        Me.Panel150.SuspendLayout()
        Me.Panel135.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Panel117.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Panel120.SuspendLayout()
        Me.Panel121.SuspendLayout()
        Me.Panel122.SuspendLayout()
        Me.Panel他外力集中分布共通部.SuspendLayout()
        Me.Panel128.SuspendLayout()
        Me.Panel130.SuspendLayout()
        Me.Panel129.SuspendLayout()
        Me.Panel127.SuspendLayout()
        Me.Panel160.SuspendLayout()
        Me.Panel159.SuspendLayout()
        Me.Panel158.SuspendLayout()
        Me.Panel157.SuspendLayout()
        Me.Panel151.SuspendLayout()
        Me.Panel156.SuspendLayout()
        Me.Panel152.SuspendLayout()
        Me.Panel155.SuspendLayout()
        Me.Panel153.SuspendLayout()
        Me.Panel154.SuspendLayout()
        CType(Me.AeC_GRID他外力集中分布検討ケース, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID他外力集中, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage他外力分布.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.Panel107.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel133.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel180.SuspendLayout()
        Me.Panel181.SuspendLayout()
        Me.Panel182.SuspendLayout()
        CType(Me.AeC_GRID他外力分布3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID他外力分布2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID他外力分布1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        Me.Group安全率.SuspendLayout()
        Me.PanelTenCmb.SuspendLayout()
        Me.PanelTenTxt.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl壁体.SuspendLayout()
        Me.TabPage壁体形状.SuspendLayout()
        Me.Panel壁体形状.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.PicMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage寸法線.SuspendLayout()
        Me.Panel寸法線.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.TabControl設計.SuspendLayout()
        Me.TabPage共通.SuspendLayout()
        CType(Me.Pic基礎形状, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.TabPage重力式.SuspendLayout()
        Me.Groupe0Sw.SuspendLayout()
        Me.Group部分係数.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.Groupビショップ用出力.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.TabPage杭式.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBoxコンクリート.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox鉄筋.SuspendLayout()
        Me.GroupBox杭式安全率.SuspendLayout()
        Me.GroupBox55.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox杭式部分係数.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Pnl_Dmy0800.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Pnl_Dmy0805.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Pnl_Dmy0811.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Pnl_DmyL0802.SuspendLayout()
        Me.Pnl名称.SuspendLayout()
        Me.Pnl常時.SuspendLayout()
        Me.Pnl検討方向.SuspendLayout()
        Me.Pnl_DmyL0806.SuspendLayout()
        Me.Pnl_DmyL0805.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Pnl_Dmy0809.SuspendLayout()
        Me.Pnl_Dmy0810.SuspendLayout()
        Me.Pnl_DmyL0804.SuspendLayout()
        Me.Pnl_DmyL0801.SuspendLayout()
        Me.Pnl_Dmy0812.SuspendLayout()
        Me.Pnl_Dmy0813.SuspendLayout()
        Me.Pnl_Dmy0806.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PnlNo1.SuspendLayout()
        Me.Pnl_DmyL0803.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.TabControl支持.SuspendLayout()
        Me.TabPage支持力重力式.SuspendLayout()
        Me.GroupNenseiDo.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupSasituDo.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.Pic重力式支持力, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage支持力杭式.SuspendLayout()
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.SuspendLayout()
        Me.GroupBox打込工法.SuspendLayout()
        Me.Pnl打設工法N.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBoxN1N2Ptn.SuspendLayout()
        Me.Pnl打設工法N2.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.Panel杭重量1.SuspendLayout()
        Me.Panel杭重量0.SuspendLayout()
        Me.GroupBox中堀工法.SuspendLayout()
        Me.GroupBox71.SuspendLayout()
        Me.Pnl中堀工法qu.SuspendLayout()
        Me.Pnl中堀工法a.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.TabControl水位.SuspendLayout()
        Me.TabPage水位.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel31.SuspendLayout()
        CType(Me.AeC_GRID水位, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl検討ケース.SuspendLayout()
        Me.TabPage検討ケース.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel116.SuspendLayout()
        Me.Panel115.SuspendLayout()
        CType(Me.AeC_GRD検討ケース組合せ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl杭条件.SuspendLayout()
        Me.TabPage杭寸法.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.Group杭縦断方向における杭本数.SuspendLayout()
        Me.Gpb_gm0400.SuspendLayout()
        Me.Pnl杭寸法1.SuspendLayout()
        Me.Pnl継手A1.SuspendLayout()
        Me.PnlカタログH鋼1.SuspendLayout()
        Me.Pnl継手B1.SuspendLayout()
        Me.Pnl杭共通1.SuspendLayout()
        Me.Pnlカタログ鋼管1.SuspendLayout()
        Me.PnlH鋼1.SuspendLayout()
        Me.Pnl鋼管1.SuspendLayout()
        Me.Pnl杭寸法3.SuspendLayout()
        Me.Pnl継手A3.SuspendLayout()
        Me.PnlカタログH鋼3.SuspendLayout()
        Me.Pnl継手B3.SuspendLayout()
        Me.Pnlカタログ鋼管3.SuspendLayout()
        Me.Pnl鋼管3.SuspendLayout()
        Me.PnlH鋼3.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Pnl杭寸法2.SuspendLayout()
        Me.Pnl継手A2.SuspendLayout()
        Me.PnlカタログH鋼2.SuspendLayout()
        Me.Pnl継手B2.SuspendLayout()
        Me.Pnlカタログ鋼管2.SuspendLayout()
        Me.Pnl鋼管2.SuspendLayout()
        Me.PnlH鋼2.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Pnl_gm0400.SuspendLayout()
        Me.Pnl_gm0403.SuspendLayout()
        Me.Pnl鋼管杭寸法T.SuspendLayout()
        Me.PnlH鋼寸法T.SuspendLayout()
        CType(Me.Pic杭寸法, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage腐食.SuspendLayout()
        Me.Gpb_gm0404.SuspendLayout()
        Me.Pnl腐食3.SuspendLayout()
        CType(Me.AeC_GRID腐食3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl腐食2.SuspendLayout()
        CType(Me.AeC_GRID腐食2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl腐食1.SuspendLayout()
        CType(Me.AeC_GRID腐食1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm0404.SuspendLayout()
        Me.TabPage土質条件.SuspendLayout()
        Me.GroupS型Ks.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.Gpb_gm0603.SuspendLayout()
        CType(Me.AeC_GRID土層, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        Me.GroupC型Kc.SuspendLayout()
        Me.TabPage計算条件.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox68.SuspendLayout()
        Me.Pnl断面力算出位置3.SuspendLayout()
        Me.Panel29.SuspendLayout()
        CType(Me.AeC_GRID断面力算出位置3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Pnl断面力算出位置2.SuspendLayout()
        Me.Panel24.SuspendLayout()
        CType(Me.AeC_GRID断面力算出位置2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Pnl断面力算出位置1.SuspendLayout()
        Me.Panel20.SuspendLayout()
        CType(Me.AeC_GRID断面力算出位置1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.GroupBox67.SuspendLayout()
        Me.GroupBox66.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.TabPage杭頭部.SuspendLayout()
        Me.GroupBox杭頭部検討内容安全.SuspendLayout()
        Me.GroupBox方法AB.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.GroupBox杭頭部検討内容部分.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel62.SuspendLayout()
        CType(Me.Pic杭頭部, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID杭頭部, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl外力
        '
        Me.TabControl外力.Controls.Add(Me.TabPage波圧)
        Me.TabControl外力.Controls.Add(Me.TabPage揚圧力)
        Me.TabControl外力.Controls.Add(Me.TabPage土圧)
        Me.TabControl外力.Controls.Add(Me.TabPage静水圧)
        Me.TabControl外力.Controls.Add(Me.TabPage動水圧)
        Me.TabControl外力.Controls.Add(Me.TabPage他外力集中)
        Me.TabControl外力.Controls.Add(Me.TabPage他外力分布)
        Me.TabControl外力.Location = New System.Drawing.Point(1094, 505)
        Me.TabControl外力.Name = "TabControl外力"
        Me.TabControl外力.SelectedIndex = 0
        Me.TabControl外力.Size = New System.Drawing.Size(324, 143)
        Me.TabControl外力.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl外力.TabIndex = 0
        '
        'TabPage波圧
        '
        Me.TabPage波圧.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage波圧.Controls.Add(Me.Group津波式D)
        Me.TabPage波圧.Controls.Add(Me.Group津波式C)
        Me.TabPage波圧.Controls.Add(Me.Group津波式AB)
        Me.TabPage波圧.Controls.Add(Me.BtnH5)
        Me.TabPage波圧.Controls.Add(Me.GroupBox21)
        Me.TabPage波圧.Controls.Add(Me.GroupBox20)
        Me.TabPage波圧.Controls.Add(Me.GroupBox3)
        Me.TabPage波圧.Controls.Add(Me.Pic波圧形状)
        Me.TabPage波圧.Controls.Add(Me.Group波圧式)
        Me.TabPage波圧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage波圧.Name = "TabPage波圧"
        Me.TabPage波圧.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage波圧.Size = New System.Drawing.Size(316, 117)
        Me.TabPage波圧.TabIndex = 1
        Me.TabPage波圧.Text = "波圧"
        '
        'Group津波式D
        '
        Me.Group津波式D.Controls.Add(Me.Label432)
        Me.Group津波式D.Controls.Add(Me.Label429)
        Me.Group津波式D.Controls.Add(Me.TxtAlfaIB)
        Me.Group津波式D.Controls.Add(Me.TxtAlfaI)
        Me.Group津波式D.Controls.Add(Me.Label186)
        Me.Group津波式D.Controls.Add(Me.Label187)
        Me.Group津波式D.Controls.Add(Me.Panel14)
        Me.Group津波式D.Controls.Add(Me.Label400)
        Me.Group津波式D.Controls.Add(Me.Label401)
        Me.Group津波式D.Location = New System.Drawing.Point(740, 433)
        Me.Group津波式D.Name = "Group津波式D"
        Me.Group津波式D.Size = New System.Drawing.Size(360, 392)
        Me.Group津波式D.TabIndex = 287
        Me.Group津波式D.TabStop = False
        Me.Group津波式D.Text = "津波式－水工研提案式詳細"
        '
        'Label432
        '
        Me.Label432.AutoSize = True
        Me.Label432.ForeColor = System.Drawing.Color.Blue
        Me.Label432.Location = New System.Drawing.Point(22, 85)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(294, 12)
        Me.Label432.TabIndex = 183
        Me.Label432.Text = "※検討方向が[←陸]なら前面が陸側、背面が海側となります"
        '
        'Label429
        '
        Me.Label429.AutoSize = True
        Me.Label429.ForeColor = System.Drawing.Color.Blue
        Me.Label429.Location = New System.Drawing.Point(22, 67)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(294, 12)
        Me.Label429.TabIndex = 182
        Me.Label429.Text = "※検討方向が[海→]なら前面が海側、背面が陸側となります"
        '
        'TxtAlfaIB
        '
        Me.TxtAlfaIB.Location = New System.Drawing.Point(272, 41)
        Me.TxtAlfaIB.Name = "TxtAlfaIB"
        Me.TxtAlfaIB.Size = New System.Drawing.Size(61, 19)
        Me.TxtAlfaIB.TabIndex = 180
        '
        'TxtAlfaI
        '
        Me.TxtAlfaI.Location = New System.Drawing.Point(272, 18)
        Me.TxtAlfaI.Name = "TxtAlfaI"
        Me.TxtAlfaI.Size = New System.Drawing.Size(61, 19)
        Me.TxtAlfaI.TabIndex = 179
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(228, 44)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(28, 12)
        Me.Label186.TabIndex = 178
        Me.Label186.Text = "αIB"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(228, 21)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(20, 12)
        Me.Label187.TabIndex = 177
        Me.Label187.Text = "αI"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label431)
        Me.Panel14.Controls.Add(Me.Label188)
        Me.Panel14.Controls.Add(Me.Label346)
        Me.Panel14.Controls.Add(Me.Label398)
        Me.Panel14.Controls.Add(Me.Label410)
        Me.Panel14.Controls.Add(Me.Label233)
        Me.Panel14.Controls.Add(Me.Label241)
        Me.Panel14.Controls.Add(Me.Label243)
        Me.Panel14.Controls.Add(Me.Label189)
        Me.Panel14.Controls.Add(Me.Label245)
        Me.Panel14.Controls.Add(Me.Label254)
        Me.Panel14.Controls.Add(Me.Label313)
        Me.Panel14.Controls.Add(Me.Label347)
        Me.Panel14.Controls.Add(Me.Label348)
        Me.Panel14.Controls.Add(Me.Label399)
        Me.Panel14.Location = New System.Drawing.Point(10, 104)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(323, 282)
        Me.Panel14.TabIndex = 171
        '
        'Label431
        '
        Me.Label431.AutoSize = True
        Me.Label431.Location = New System.Drawing.Point(25, 157)
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(121, 12)
        Me.Label431.TabIndex = 197
        Me.Label431.Text = "Pu：揚圧力合力(kN/m)"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(25, 140)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(172, 12)
        Me.Label188.TabIndex = 196
        Me.Label188.Text = "p4：陸側天端の波圧強度(kN/m2)"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(25, 124)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(172, 12)
        Me.Label346.TabIndex = 195
        Me.Label346.Text = "p3：陸側底面の波圧強度(kN/m2)"
        '
        'Label398
        '
        Me.Label398.AutoSize = True
        Me.Label398.Location = New System.Drawing.Point(9, 59)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(237, 12)
        Me.Label398.TabIndex = 194
        Me.Label398.Text = "p4=(ηB-hCB)/(h'+ηB)p3、hCB=min(ηB,hC)"
        '
        'Label410
        '
        Me.Label410.AutoSize = True
        Me.Label410.Location = New System.Drawing.Point(9, 41)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(112, 12)
        Me.Label410.TabIndex = 193
        Me.Label410.Text = "p3=ρ0g(h'+ηB)αIB"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.ForeColor = System.Drawing.Color.Blue
        Me.Label233.Location = New System.Drawing.Point(25, 261)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(147, 12)
        Me.Label233.TabIndex = 192
        Me.Label233.Text = "陸側：津波来襲時水位 陸側"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.ForeColor = System.Drawing.Color.Blue
        Me.Label241.Location = New System.Drawing.Point(25, 245)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(147, 12)
        Me.Label241.TabIndex = 191
        Me.Label241.Text = "海側：津波来襲時水位 海側"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.ForeColor = System.Drawing.Color.Blue
        Me.Label243.Location = New System.Drawing.Point(9, 226)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(128, 12)
        Me.Label243.TabIndex = 190
        Me.Label243.Text = "※【水位】タブの設定方法"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(9, 176)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(218, 12)
        Me.Label189.TabIndex = 188
        Me.Label189.Text = "※浮力は揚圧力に含まれるため作用しません"
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(25, 109)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(172, 12)
        Me.Label245.TabIndex = 184
        Me.Label245.Text = "p2：海側天端の波圧強度(kN/m2)"
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(25, 93)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(172, 12)
        Me.Label254.TabIndex = 183
        Me.Label254.Text = "p1：海側底面の波圧強度(kN/m2)"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(9, 77)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(162, 12)
        Me.Label313.TabIndex = 174
        Me.Label313.Text = "Pu=1/2(p1+p3)B-1/2((p2+p4)B"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(9, 24)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(195, 12)
        Me.Label347.TabIndex = 173
        Me.Label347.Text = "p2=(η-hC)/(h'+η)p1、hC=min(η,hc)"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(9, 6)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(96, 12)
        Me.Label348.TabIndex = 172
        Me.Label348.Text = "p1=ρ0g(h'+η)αI"
        '
        'Label399
        '
        Me.Label399.Location = New System.Drawing.Point(9, 196)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(296, 34)
        Me.Label399.TabIndex = 35
        Me.Label399.Text = "参照：平成23年東日本大震災を踏まえた漁港施設の地震・津波対策の基本的な考え方                           水産庁"
        '
        'Label400
        '
        Me.Label400.AutoSize = True
        Me.Label400.Location = New System.Drawing.Point(22, 21)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(63, 12)
        Me.Label400.TabIndex = 175
        Me.Label400.Text = "前面の係数"
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(22, 44)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(63, 12)
        Me.Label401.TabIndex = 176
        Me.Label401.Text = "背面の係数"
        '
        'Group津波式C
        '
        Me.Group津波式C.Controls.Add(Me.Label428)
        Me.Group津波式C.Controls.Add(Me.Label433)
        Me.Group津波式C.Controls.Add(Me.TxtAlfaR)
        Me.Group津波式C.Controls.Add(Me.TxtAlfaF)
        Me.Group津波式C.Controls.Add(Me.Label424)
        Me.Group津波式C.Controls.Add(Me.Label423)
        Me.Group津波式C.Controls.Add(Me.Panel8)
        Me.Group津波式C.Controls.Add(Me.Label422)
        Me.Group津波式C.Controls.Add(Me.Label420)
        Me.Group津波式C.Location = New System.Drawing.Point(374, 433)
        Me.Group津波式C.Name = "Group津波式C"
        Me.Group津波式C.Size = New System.Drawing.Size(360, 362)
        Me.Group津波式C.TabIndex = 286
        Me.Group津波式C.TabStop = False
        Me.Group津波式C.Text = "津波式－静水圧差による算定式詳細"
        '
        'Label428
        '
        Me.Label428.AutoSize = True
        Me.Label428.ForeColor = System.Drawing.Color.Blue
        Me.Label428.Location = New System.Drawing.Point(22, 85)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(294, 12)
        Me.Label428.TabIndex = 185
        Me.Label428.Text = "※検討方向が[←陸]なら前面が陸側、背面が海側となります"
        '
        'Label433
        '
        Me.Label433.AutoSize = True
        Me.Label433.ForeColor = System.Drawing.Color.Blue
        Me.Label433.Location = New System.Drawing.Point(22, 67)
        Me.Label433.Name = "Label433"
        Me.Label433.Size = New System.Drawing.Size(294, 12)
        Me.Label433.TabIndex = 184
        Me.Label433.Text = "※検討方向が[海→]なら前面が海側、背面が陸側となります"
        '
        'TxtAlfaR
        '
        Me.TxtAlfaR.Location = New System.Drawing.Point(272, 41)
        Me.TxtAlfaR.Name = "TxtAlfaR"
        Me.TxtAlfaR.Size = New System.Drawing.Size(61, 19)
        Me.TxtAlfaR.TabIndex = 180
        '
        'TxtAlfaF
        '
        Me.TxtAlfaF.Location = New System.Drawing.Point(272, 18)
        Me.TxtAlfaF.Name = "TxtAlfaF"
        Me.TxtAlfaF.Size = New System.Drawing.Size(61, 19)
        Me.TxtAlfaF.TabIndex = 179
        '
        'Label424
        '
        Me.Label424.AutoSize = True
        Me.Label424.Location = New System.Drawing.Point(228, 44)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(21, 12)
        Me.Label424.TabIndex = 178
        Me.Label424.Text = "αr"
        '
        'Label423
        '
        Me.Label423.AutoSize = True
        Me.Label423.Location = New System.Drawing.Point(228, 21)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(21, 12)
        Me.Label423.TabIndex = 177
        Me.Label423.Text = "αf"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label164)
        Me.Panel8.Controls.Add(Me.Label427)
        Me.Panel8.Controls.Add(Me.Label425)
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Controls.Add(Me.Label133)
        Me.Panel8.Controls.Add(Me.Label159)
        Me.Panel8.Controls.Add(Me.Label415)
        Me.Panel8.Controls.Add(Me.Label416)
        Me.Panel8.Controls.Add(Me.Label413)
        Me.Panel8.Controls.Add(Me.Label402)
        Me.Panel8.Controls.Add(Me.Label412)
        Me.Panel8.Controls.Add(Me.Label411)
        Me.Panel8.Controls.Add(Me.Label162)
        Me.Panel8.Location = New System.Drawing.Point(10, 104)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(323, 247)
        Me.Panel8.TabIndex = 171
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(9, 140)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(195, 12)
        Me.Label164.TabIndex = 190
        Me.Label164.Text = "参照：防波堤の耐津波設計ガイドライン"
        '
        'Label427
        '
        Me.Label427.AutoSize = True
        Me.Label427.Location = New System.Drawing.Point(20, 118)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(213, 12)
        Me.Label427.TabIndex = 189
        Me.Label427.Text = "(前面水位を背面まで考慮した場合の容積)"
        '
        'Label425
        '
        Me.Label425.AutoSize = True
        Me.Label425.Location = New System.Drawing.Point(9, 99)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(205, 12)
        Me.Label425.TabIndex = 188
        Me.Label425.Text = "※浮力については、水没している堤体全体"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(25, 227)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(155, 12)
        Me.Label30.TabIndex = 187
        Me.Label30.Text = "浮力水位海側／陸側：天端高"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.ForeColor = System.Drawing.Color.Blue
        Me.Label133.Location = New System.Drawing.Point(25, 212)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(147, 12)
        Me.Label133.TabIndex = 186
        Me.Label133.Text = "陸側：津波来襲時水位 陸側"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.ForeColor = System.Drawing.Color.Blue
        Me.Label159.Location = New System.Drawing.Point(25, 196)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(147, 12)
        Me.Label159.TabIndex = 185
        Me.Label159.Text = "海側：津波来襲時水位 海側"
        '
        'Label415
        '
        Me.Label415.AutoSize = True
        Me.Label415.Location = New System.Drawing.Point(25, 79)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(172, 12)
        Me.Label415.TabIndex = 184
        Me.Label415.Text = "p3：背面底面の波圧強度(kN/m2)"
        '
        'Label416
        '
        Me.Label416.AutoSize = True
        Me.Label416.Location = New System.Drawing.Point(25, 63)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(172, 12)
        Me.Label416.TabIndex = 183
        Me.Label416.Text = "p1：前面底面の波圧強度(kN/m2)"
        '
        'Label413
        '
        Me.Label413.AutoSize = True
        Me.Label413.Location = New System.Drawing.Point(9, 42)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(141, 12)
        Me.Label413.TabIndex = 174
        Me.Label413.Text = "Pu=0 (揚圧力は考慮しない)"
        '
        'Label402
        '
        Me.Label402.Location = New System.Drawing.Point(188, 159)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(140, 12)
        Me.Label402.TabIndex = 96
        Me.Label402.Text = "国土交通省 港湾局"
        '
        'Label412
        '
        Me.Label412.AutoSize = True
        Me.Label412.Location = New System.Drawing.Point(9, 24)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(101, 12)
        Me.Label412.TabIndex = 173
        Me.Label412.Text = "p3=αrρ0g(ηr+h')"
        '
        'Label411
        '
        Me.Label411.AutoSize = True
        Me.Label411.Location = New System.Drawing.Point(9, 6)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(101, 12)
        Me.Label411.TabIndex = 172
        Me.Label411.Text = "p1=αfρ0g(ηf+h')"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.ForeColor = System.Drawing.Color.Blue
        Me.Label162.Location = New System.Drawing.Point(9, 177)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(128, 12)
        Me.Label162.TabIndex = 36
        Me.Label162.Text = "※【水位】タブの設定方法"
        '
        'Label422
        '
        Me.Label422.AutoSize = True
        Me.Label422.Location = New System.Drawing.Point(22, 21)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(123, 12)
        Me.Label422.TabIndex = 175
        Me.Label422.Text = "前面の静水圧補正係数"
        '
        'Label420
        '
        Me.Label420.AutoSize = True
        Me.Label420.Location = New System.Drawing.Point(22, 44)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(123, 12)
        Me.Label420.TabIndex = 176
        Me.Label420.Text = "背面の静水圧補正係数"
        '
        'Group津波式AB
        '
        Me.Group津波式AB.Controls.Add(Me.TxtIitaB)
        Me.Group津波式AB.Controls.Add(Me.Label441)
        Me.Group津波式AB.Controls.Add(Me.Label440)
        Me.Group津波式AB.Controls.Add(Me.Panel13)
        Me.Group津波式AB.Controls.Add(Me.Label231)
        Me.Group津波式AB.Controls.Add(Me.Label232)
        Me.Group津波式AB.Controls.Add(Me.Txtai)
        Me.Group津波式AB.Location = New System.Drawing.Point(8, 422)
        Me.Group津波式AB.Name = "Group津波式AB"
        Me.Group津波式AB.Size = New System.Drawing.Size(360, 355)
        Me.Group津波式AB.TabIndex = 283
        Me.Group津波式AB.TabStop = False
    End Sub

End Class
