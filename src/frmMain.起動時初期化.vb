' Prepares the main form when the program starts. The constructor fixes the window and panel
' sizes, puts several group boxes at one shared location, sets Kyo_PATH and calls Syokika. The
' Load handler then changes to Kyo_PATH and reads the system version. It runs the licence login
' chosen by NetMode, loads the coefficient CSV, the images and the pile catalogs, and builds the
' input grids. It also fills the combo boxes, aligns the panels, restores recent files and the
' combination ini, and sets the drawing bounds. Last, it shows the design tab through
' ToolStrip2ClickAction. Every file path in Load is built from Kyo_PATH, so it must be set before
' the form loads.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Width = 800 : Me.Height = 600 '203
        Panel10.Left = 0 : Panel10.Top = 0
        Panel10.Width = 580 : Panel10.Height = 422
        ' PicMain takes the panel's 580 x 422 size, so the drawing surface fills the panel
        ' exactly.
        PicMain.Size = Panel10.Size '2006.11.07
        GroupBox20.Visible = False '2006.12.26
        ' The wave-pressure and tsunami group boxes all take the hidden GroupBox20's location, so
        ' they overlap in one spot.
        Group波圧式.Location = GroupBox20.Location
        Group津波式AB.Location = GroupBox20.Location
        Group津波式C.Location = GroupBox20.Location
        Group津波式D.Location = GroupBox20.Location
        '2008.02.14 作業年度対応
        GroupNenseiDo.Location = GroupSasituDo.Location

        Kyo_PATH = My.Application.Info.DirectoryPath
        ' This second assignment replaces the first, so Kyo_PATH ends up as the process's current
        ' directory, not the executable's folder.
        Kyo_PATH = System.IO.Directory.GetCurrentDirectory() '2006.10.31
        Syokika() '初期化

    End Sub
    ''' <summary>
    ''' Holds -1 until frmMain_Load sets it to 1 at the start of loading.
    ''' </summary>
    Dim LoadSw As Integer = -1
    Friend OldRadio他外力集中分布No As Integer = 0
    ''' <summary>
    ''' These start at 0 and are passed to Disp列状態 near the end of Load to show the initial soil row
    ''' and state selection.
    ''' </summary>
    Dim OldRadio土質杭列数No As Integer = 0
    Dim OldRadio土質状態No As Integer = 0
    Dim mb_MouseEditMode As Integer = -1
    Dim Mouse_sw As Integer = -1
    Dim Raber_DispSW As Boolean = False
    Dim mb_DispKentoP As Boolean = False
    Dim mb_DispSunpouP As Boolean = False
    Dim mb_DispDoatuP As Boolean = False
    Dim mb_DispZensiKousiP As Boolean = False
    Dim mb_GridSetSw As Boolean = False
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Ci As Integer, Cj As Integer, Ret As Boolean
        LoadSw = 1

        Me.Text = My.Application.Info.Title + " - 無題"

        'GRID作成
        ChDrive(Kyo_PATH)
        ' Changing the directory makes the relative name "SYSVER.DAT" in FileOpen resolve inside
        ' Kyo_PATH.
        ChDir(Kyo_PATH)
        Dim F1 As Integer : F1 = FreeFile()
        FileOpen(F1, "SYSVER.DAT", OpenMode.Input)
        ' Only the first value in SYSVER.DAT is read, into SystemVer.
        Input(F1, SystemVer)
        FileClose(F1)

        g_WebLicense = New AECLicense.Class1()
        oSuperPro = New Superpro
        GetNetMode()

        g_UserName = GetRegValue("Software\AEC Applications\AECLicense", "NAME")
        g_UserID = GetRegValue("Software\AEC Applications\AECLicense", "UID")
        g_PDC = GetRegWORD("Software\AEC Applications\AECLicense", "PDC")
        g_UserPass = GetRegValue("Software\AEC Applications\AECLicense", "PKEY")

        ' NetMode, set by GetNetMode, picks the licence path. 0 calls Sp_Pro_Env, 1 and 2 use
        ' funLogin, 3 and 4 use the web licence with different product arguments, and any other
        ' value makes SP_MODE -1. After a positive web login, ymd fills LMDate, TDDate and
        ' g_ModeFlag.
        Select Case NetMode
            Case 0
                Call Sp_Pro_Env()
            Case 1
                SP_MODE = funLogin()
            Case 2
                SP_MODE = funLogin()
            Case 3
                SP_MODE = g_WebLicense.login(91, "WKYJ1", Srial_No, g_UserID, g_UserPass, g_UserName, 1)
                If SP_MODE > 0 Then
                    '=== 20100208 ===================================================>>>>
                    Ret = g_WebLicense.ymd(91, "WKYJ1", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)
                    '=== 20100208 ===================================================>>>>
                End If
            Case 4
                SP_MODE = g_WebLicense.login(89, "WKYK1", Srial_No, g_UserID, g_UserPass, g_UserName, 1)
                If SP_MODE > 0 Then
                    '=== 20100208 ===================================================>>>>
                    Ret = g_WebLicense.ymd(89, "WKYK1", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)
                    '=== 20100208 ===================================================>>>>
                End If
            Case Else
                SP_MODE = -1
        End Select

        ' Runs after every branch above, so it sees whichever SP_MODE was just set.
        Call Expiry_Msg(Me)
        '======================================================================
        'バージョン情報表記2009.11.09
        Call Sp_Pro_Menu_Check()
        Call SetProSw() '2009.11.20
        ' The stored setting defaults to the string "False", which CBool turns into False. When it
        ' is True, the menu handler is called directly, as if the item had been clicked.
        g_VerCheckFlag = CBool(GetSetting("WKYOX1", "Settings", "VerCheckFlag", "False"))
        起動時に最新バージョンをチェックToolStripMenuItem.Checked = g_VerCheckFlag
        If g_VerCheckFlag Then Call 最新バージョンの確認ToolStripMenuItem_Click(Me, EventArgs.Empty)
        ''======================================================================
        GraphCsvRead(Kyo_PATH & "\SJ_KEISU.CSV")
        ' ReDim (2, 2) gives a 3 x 3 array indexed 0 to 2. Each row holds three bitmaps, and G_BAR
        ' fills slot 0 of row 0 and slot 2 of rows 1 and 2.
        ReDim GcImg(2, 2)
        GcImg(0, 0) = New Bitmap(Kyo_PATH & "/Material/G_BAR.GIF")
        GcImg(0, 1) = New Bitmap(Kyo_PATH & "/Material/G_ON.GIF")
        GcImg(0, 2) = New Bitmap(Kyo_PATH & "/Material/G_OFF.GIF")

        GcImg(1, 0) = New Bitmap(Kyo_PATH & "/Material/G_UMI.GIF")
        GcImg(1, 1) = New Bitmap(Kyo_PATH & "/Material/G_RIKU.GIF")
        GcImg(1, 2) = New Bitmap(Kyo_PATH & "/Material/G_BAR.GIF")

        GcImg(2, 0) = New Bitmap(Kyo_PATH & "/Material/G_常時.GIF")
        GcImg(2, 1) = New Bitmap(Kyo_PATH & "/Material/G_地震時.GIF")
        GcImg(2, 2) = New Bitmap(Kyo_PATH & "/Material/G_BAR.GIF")

        Make_Grid_検討ケース(AeC_GRD検討ケース組合せ)
        ' The grid's left edge moves 44 pixels left and its width grows by 44, so its right edge
        ' stays put before Make_Grid_水位 builds it.
        AeC_GRID水位.Left -= 44 : AeC_GRID水位.Width += 44
        Make_Grid_水位(AeC_GRID水位, 0, 0)

        Make_Grid_他外力検討ケース(AeC_GRID他外力集中分布検討ケース)
        Make_Grid_他外力集中(AeC_GRID他外力集中) '2006.10.27
        Make_Grid_他外力分布(AeC_GRID他外力分布1)
        Make_Grid_他外力分布(AeC_GRID他外力分布2)
        Make_Grid_他外力分布(AeC_GRID他外力分布3)

        Make_Grid_土質(AeC_GRID土層)
        Make_Grid_腐食(AeC_GRID腐食1)
        Make_Grid_腐食(AeC_GRID腐食2)
        Make_Grid_腐食(AeC_GRID腐食3)

        Make_Grid_断面力算出位置(AeC_GRID断面力算出位置1)
        Make_Grid_断面力算出位置(AeC_GRID断面力算出位置2)
        Make_Grid_断面力算出位置(AeC_GRID断面力算出位置3)

        Make_Grid_杭頭部(AeC_GRID杭頭部) '2006.10.26
        '2001/03/15 追加
        '鋼管杭,H鋼のある場所を読み込む
        Call Read_Taisu()

        '2005/04/29 H17年度対応
        Call Tek.ini()

        ' These catalogs must load before the combo loops below, which use Kui.Ko_Num and
        ' Kui.Hk_Num.
        Read_KKui_Data(Kyo_PATH & "\A_Catalog_K.kui")
        Read_H_ko_Data(Kyo_PATH & "\A_Catalog_H.kui")
        '外径、系列コンボボックス設定
        '2011.10.24 add for global
        Dim wCmbC() As ComboBox
        ReDim wCmbC(2)
        wCmbC(0) = Cmb外径1 : wCmbC(1) = Cmb外径2 : wCmbC(2) = Cmb外径3
        ' Each combo gets "入力値" at index 0 and then the catalog entries, so index n stands for
        ' catalog entry n - 1. With Ko_Num = 0 only "入力値" is listed. The "##0.0" format turns
        ' 318.5 into "318.5" and 60 into "60.0".
        For Ci = 0 To 2
            wCmbC(Ci).Items.Clear()
            wCmbC(Ci).Items.Add("入力値")
            For Cj = 0 To Kui.Ko_Num - 1
                wCmbC(Ci).Items.Add(Format(Kui.Ko_Kui(Cj).Kuikei, "##0.0"))
            Next Cj

            wCmbC(Ci).SelectedIndex = 0
        Next Ci

        ' The same array is reused for the series combos, which list each H-steel catalog entry's
        ' Sers after "入力値".
        wCmbC(0) = Cmb系列1 : wCmbC(1) = Cmb系列2 : wCmbC(2) = Cmb系列3
        For Ci = 0 To 2
            wCmbC(Ci).Items.Clear()
            wCmbC(Ci).Items.Add("入力値")
            For Cj = 0 To Kui.Hk_Num - 1
                wCmbC(Ci).Items.Add(Kui.Hk_Kui(Cj).Sers)
            Next Cj
            wCmbC(Ci).SelectedIndex = 0
        Next Ci

        '杭寸法画面
        Dim wPnl杭N(2) As PANEL
        Dim wPnl杭H(2) As PANEL
        wPnl杭N(0) = Pnl杭寸法1 : wPnl杭N(1) = Pnl杭寸法2 : wPnl杭N(2) = Pnl杭寸法3
        ' Each dimension panel gets the width of Pnl杭共通1 plus one and is placed right after the
        ' previous one at the same Y. For example, with width 200 and panel 1 at X = 10, panel 2
        ' lands at 211 and panel 3 at 412.
        For Ci = 0 To 2
            wPnl杭N(Ci).Width = Pnl杭共通1.Width + 1
            If Ci >= 1 Then
                wPnl杭N(Ci).Location = New System.Drawing.Point(wPnl杭N(Ci - 1).Location.X + wPnl杭N(Ci - 1).Width, wPnl杭N(Ci - 1).Location.Y)
            End If
        Next Ci

        'カタログ鋼管
        wPnl杭N(0) = Pnlカタログ鋼管1 : wPnl杭N(1) = Pnlカタログ鋼管2 : wPnl杭N(2) = Pnlカタログ鋼管3
        wPnl杭H(0) = PnlカタログH鋼1 : wPnl杭H(1) = PnlカタログH鋼2 : wPnl杭H(2) = PnlカタログH鋼3
        ' Each H-steel panel is moved onto its steel-pipe partner's location, so each pair
        ' overlaps.
        For Ci = 0 To 2
            wPnl杭H(Ci).Location = wPnl杭N(Ci).Location
        Next Ci

        '地盤ばねタブ
        wPnl杭N(0) = Pnl鋼管1 : wPnl杭N(1) = Pnl鋼管2 : wPnl杭N(2) = Pnl鋼管3
        wPnl杭H(0) = PnlH鋼1 : wPnl杭H(1) = PnlH鋼2 : wPnl杭H(2) = PnlH鋼3
        For Ci = 0 To 2
            wPnl杭H(Ci).Location = wPnl杭N(Ci).Location
        Next Ci
        Call Disp列状態(OldRadio土質杭列数No, OldRadio土質状態No, Lbl選択状態)

        ' ReDim (4) gives five slots, one for each recent-file menu item, all hidden until
        ' GetRecentFile fills them.
        ReDim RecentFile(4)
        RecentFile(0) = MenuItem_RecentFile01
        RecentFile(1) = MenuItem_RecentFile02
        RecentFile(2) = MenuItem_RecentFile03
        RecentFile(3) = MenuItem_RecentFile04
        RecentFile(4) = MenuItem_RecentFile05
        For Ci = 0 To 4 : RecentFile(Ci).Visible = False : Next Ci

        Call GetRecentFile()
        ' After GetRecentFile runs, only the second item's text (index 1) is checked. If that file
        ' exists, its folder becomes the data path; otherwise the DATA subfolder of Kyo_PATH is
        ' used.
        If System.IO.File.Exists(RecentFile(1).Text) Then
            Kyo_DATA_PATH = System.IO.Path.GetDirectoryName(RecentFile(1).Text)
        Else
            Kyo_DATA_PATH = Kyo_PATH & "\DATA"
        End If

        '2008.02.14 作業年度対応
        If System.IO.File.Exists(Kyo_PATH & "\組合せ.ini") = True Then
            ' When the file is missing, only a critical message is shown and loading carries on.
            Open_検討ケースFile(0, Kyo_PATH & "\組合せ.ini")
        Else
            MsgBox("組合せ.iniを開けませんでした。", MsgBoxStyle.Critical, "読み込みエラー")
        End If


        'DRAW()初期値
        zx_min = PicMain.ClientRectangle.Left : zx_max = PicMain.ClientRectangle.Width
        zy_min = PicMain.ClientRectangle.Top : zy_max = PicMain.ClientRectangle.Height

        Call Mk_Dan_xyminmax(0)
        Call Mk_Dan_scl() '壁体図スケール計算

        Call SetValue()

        Call ToolStrip2ClickAction(TabControl設計)
        GroupBox22.Enabled = False 'とりあえず

        ToolTip1.SetToolTip(Button6, "１点拡大／範囲拡大")
        ToolTip1.SetToolTip(Button7, "１点縮小／範囲縮小")
        ToolTip1.SetToolTip(Btn全表示, "全表示")

        ' Deletes A_KEKKA.CAL in Kyo_PATH if it exists.
        If System.IO.File.Exists(Kyo_PATH & "\A_KEKKA.CAL") Then Kill(Kyo_PATH & "\A_KEKKA.CAL")
        Dim ImgTmp As System.Drawing.Image
        ImgTmp = System.Drawing.Image.FromFile(Kyo_PATH & "/Material/mng支持力砂質土.png")
        Pic重力式支持力.BackgroundImage = ImgTmp
        Pic重力式支持力.BackgroundImageLayout = ImageLayout.Center
        ImgTmp = System.Drawing.Image.FromFile(Kyo_PATH & "/Material/mng静水圧通常.png")
        Pic静水圧形状1.BackgroundImage = ImgTmp
        Pic静水圧形状1.BackgroundImageLayout = ImageLayout.Center

        ImgTmp = System.Drawing.Image.FromFile(Kyo_PATH & "/Material/mng杭頭部共通.png")
        Pic杭頭部.BackgroundImage = ImgTmp
        Pic杭頭部.BackgroundImageLayout = ImageLayout.Center

        '==1228DEBUG============================================================================
        '動的解析タブは非表示に
        '■29.04.11
        GroupBox杭頭部検討内容部分.Location = GroupBox杭頭部検討内容安全.Location
        ' Hides all eleven BtnH buttons.
        BtnH1.Visible = False : BtnH2.Visible = False
        BtnH3.Visible = False : BtnH4.Visible = False
        BtnH5.Visible = False : BtnH6.Visible = False
        BtnH7.Visible = False : BtnH8.Visible = False
        BtnH9.Visible = False : BtnH10.Visible = False : BtnH11.Visible = False

        '=======================================================================================

    End Sub

    ''' <summary>
    ''' Unchecks all seven toolbar buttons and hides all seven tab controls, then checks the button
    ''' whose tab name matches WTab. A tab that is not listed is still shown, but no button is
    ''' checked. WTab is then sized, made visible and passed to Tab切替Action.
    ''' </summary>
    Public Sub ToolStrip2ClickAction(ByVal WTab As TabControl)

        ToolStripButton壁体.Checked = False : ToolStripButton設計.Checked = False
        ToolStripButton検討ケース.Checked = False : ToolStripButton支持.Checked = False
        ToolStripButton外力.Checked = False : ToolStripButton水位.Checked = False
        ToolStripButton杭条件.Checked = False
        TabControl壁体.Visible = False : TabControl設計.Visible = False
        TabControl検討ケース.Visible = False : TabControl外力.Visible = False
        TabControl支持.Visible = False : TabControl水位.Visible = False
        TabControl杭条件.Visible = False
        Select Case WTab.Name
            Case TabControl外力.Name '"4"
                ToolStripButton外力.Checked = True
            Case TabControl設計.Name '"1"
                ToolStripButton設計.Checked = True
            Case TabControl検討ケース.Name '"6"
                ToolStripButton検討ケース.Checked = True
            Case TabControl壁体.Name '"0"
                ToolStripButton壁体.Checked = True
            Case TabControl支持.Name '"3"
                ToolStripButton支持.Checked = True
            Case TabControl水位.Name '"7"
                ToolStripButton水位.Checked = True
            Case TabControl杭条件.Name
                ToolStripButton杭条件.Checked = True
        End Select
        WTab.Top = ToolStrip2.Bottom : WTab.Left = 0
        ' The tab fills the gap between the toolbar and the status bar. For example,
        ' ToolStrip2.Bottom = 49 and StatusStrip1.Top = 540 give a height of 491.
        WTab.Height = StatusStrip1.Top - ToolStrip2.Bottom
        WTab.Width = Me.Width - 15 : WTab.Visible = True
        Call Tab切替Action(WTab)
    End Sub

End Class
