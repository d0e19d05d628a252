Imports System.IO
Imports System.Text
Imports WindowsApplication1

''' <summary>
''' Result display (gravity with its load diagram, and pile), report printing and the help menu,
''' run from the main window's menus as a user runs them. The main window is the program's
''' default instance, which the result window and the save check reach. The forms need a display
''' (Xvfb under Mono).
''' </summary>
Public Class ResultHelpJobTests
    Implements IDisposable

    Private ReadOnly Dir As String
    Private ReadOnly OldDir As String
    Private ReadOnly Main As frmMain

    Public Sub New()
        OldDir = Environment.CurrentDirectory
        ' The start reads the data files of its working folder, copied beside the test assembly.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Global.WindowsApplication1.My.MyProject.Forms.frmMain = Nothing
        Main = Global.WindowsApplication1.My.MyProject.Forms.frmMain
        Main.Show()
        Application.DoEvents()
        Dir = Path.Combine(Path.GetTempPath(), "rhjob_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        Hensu.Kyo_PATH = Dir
        For i As Integer = 0 To 9
            Hensu.Kento(i).Sw = 0
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        Environment.CurrentDirectory = OldDir
        NetMode = -1 : SP_MODE = -1 : Srial_No = "" : g_UserName = "" : g_UserID = ""
        Hensu.Jo.KisoPtn = 0
        Hensu.Blk(0).ini()
        Directory.Delete(Dir, True)
    End Sub

    Private Sub Write(ByVal Name As String, ByVal Text As String)
        File.WriteAllText(Path.Combine(Dir, Name), Text.Replace("|", vbLf), New UTF8Encoding(False))
    End Sub

    ' A shell script in Dir that writes its arguments and the reports of its working folder to
    ' Log, so a test sees what the program started, with what and where.
    Private Sub Recorder(ByVal Name As String, ByVal Log As String)
        Write(Name, "#!/bin/sh|echo ""$*"" > """ & Path.Combine(Dir, Log) & """|ls *.pdt >> """ & Path.Combine(Dir, Log) & """ 2>/dev/null|")
        Process.Start("chmod", "+x """ & Path.Combine(Dir, Name) & """").WaitForExit()
    End Sub

    Private Function Recorded(ByVal Log As String) As String()
        Return File.ReadAllLines(Path.Combine(Dir, Log))
    End Function

    ' One gravity case (No-1, 海→) with wave pressure on a 3.5 × 4 m block, as kyohcal writes it.
    Private Sub GravityCase()
        Hensu.Jo.KisoPtn = 0
        Hensu.Kento(0).Sw = 1 : Hensu.Kento(0).Name = "常時" : Hensu.Kento(0).Hou = 0
        Hensu.Kento(0).P(7) = 1
        Hensu.Blk(0).ini()
        Hensu.Blk(0).P(0) = New PointF(0, 1) : Hensu.Blk(0).P(1) = New PointF(3.5, 1)
        Hensu.Blk(0).P(2) = New PointF(3.5, 5) : Hensu.Blk(0).P(3) = New PointF(0, 5)
        Hensu.Blk(0).NP = 4 : Hensu.Blk(0).UseFlg = 1
        Write("A_KEKKA.CAL", "##バージョン##|-3|##Case番号##|1|##波圧##|1|5.000,18.180,1.000,18.180,1|" & _
              "##合力波圧##|0.000,72.720,0.000,145.440|##滑動##|0.643,1.200,0|##転倒##|1.135,1.200,0|")
    End Sub

    ' Pixels of the given colour in the load diagram as the window paints it.
    Private Shared Function Pixels(ByVal f As frm結果表示重力式, ByVal c As Color) As Integer
        Using b As New Bitmap(f.PicKekka.Width, f.PicKekka.Height)
            f.PicKekka.DrawToBitmap(b, New Rectangle(0, 0, b.Width, b.Height))
            Dim n As Integer = 0
            For x As Integer = 0 To b.Width - 1
                For y As Integer = 0 To b.Height - 1
                    If b.GetPixel(x, y).ToArgb() = c.ToArgb() Then n += 1
                Next
            Next
            Return n
        End Using
    End Function

    ' 結果表示 after a gravity calculation: the window lists the case, shows its loads in 詳細
    ' and draws the wave pressure beside the wall in the wave's colour, with its values.
    <Fact>
    Public Sub GravityResult_Menu_ShowsTheCaseAndItsLoadDiagram()
        GravityCase()
        Dim Sliding As String = "", Wave As String = "", WaveInk As Integer
        Using m As New Modal
            m.Answer(Sub(f)
                         Dim r As frm結果表示重力式 = CType(f, frm結果表示重力式)
                         Sliding = CStr(r.AeC_GRID10.Rows(0).Cells(2).Value)
                         r.TabControl1.SelectedIndex = 1
                         Application.DoEvents()
                         Wave = CStr(r.AeC_GRID各CaseKM.Rows(4).Cells(1).Value)
                         WaveInk = Pixels(r, Color.DeepSkyBlue)
                         f.DialogResult = DialogResult.OK
                     End Sub)
            Main.結果表示ToolStripMenuItem.PerformClick()
            Assert.StartsWith("計算結果:", m.Texts.Single())
        End Using
        Assert.Equal("0.643", Sliding)
        Assert.Equal("72.720", Wave)
        Assert.True(WaveInk > 0)
    End Sub

    ' The check boxes 荷重値 and 標高 put the values and the levels beside the load shapes;
    ' with both off only the outline is left.
    <Fact>
    Public Sub GravityDiagram_CheckBoxes_ShowValuesAndLevels()
        GravityCase()
        Using f As New frm結果表示重力式
            f.Show()
            f.TabControl1.SelectedIndex = 1
            Application.DoEvents()
            Dim Both As Integer = Pixels(f, Color.DeepSkyBlue)
            f.CheckBox1.Checked = False
            Dim Levels As Integer = Pixels(f, Color.DeepSkyBlue)
            f.CheckBox2.Checked = False
            Dim Outline As Integer = Pixels(f, Color.DeepSkyBlue)
            Assert.True(Both > Levels AndAlso Levels > Outline AndAlso Outline > 0)
            f.Hide()
        End Using
    End Sub

    ' 結果表示 after a pile calculation: the list shows each case's verdicts and forces, and 詳細
    ' pages to the next case in use with its stresses.
    <Fact>
    Public Sub PileResult_Menu_ShowsTheListAndPagesTheCases()
        Hensu.Jo.KisoPtn = 1
        Hensu.Jo.SijiSw(1) = 0
        Hensu.Kui.RetuN = 1 : Hensu.Kui.KuiPtn2(0) = 3 : Hensu.Kui.KT_RootSw = 0
        For Each i As Integer In {0, 2}
            Hensu.Kento(i).Sw = 1 : Hensu.Kento(i).Name = "Case" & i
            Hensu.Kui結果一覧(i).ini()
            Hensu.Kui結果一覧(i).Ou1Num(0) = 1
        Next
        Hensu.Kui結果一覧(0).OuAll.Hnt = 0
        Hensu.Kui結果一覧(0).HeAll.VCal = 5.049
        Hensu.Kento(0).KuiV(0) = 218.541
        Hensu.Kui結果一覧(2).Ou1(0, 0).VCal = 0.542
        Hensu.Kui結果一覧(2).Ou1(0, 0).Hnt = 1
        Write("A_KEKKA.CAL", "##バージョン##|-3|")
        Dim List() As String = Nothing, Page As String = "", Stress As String = ""
        Using m As New Modal
            m.Answer(Sub(f)
                         Dim r As frm結果表示杭式 = CType(f, frm結果表示杭式)
                         List = {0, 4, 9}.Select(Function(c) CStr(r.AeC_GRID結果一覧杭基礎.Rows(0).Cells(c).Value)).ToArray()
                         r.TabControl1.SelectedIndex = 1
                         Application.DoEvents()
                         r.Button4.PerformClick()
                         Page = r.Label149.Text
                         Stress = CStr(r.AeC_GRID応力度結果.Rows(0).Cells(3).Value) & " " & CStr(r.AeC_GRID応力度結果.Rows(0).Cells(6).Value)
                         f.DialogResult = DialogResult.OK
                     End Sub)
            Main.結果表示ToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal({"Case0", "5.049", "218.541"}, List)
        Assert.Equal("No-3", Page)
        Assert.Equal("0.542 OK", Stress)
    End Sub

    ' Without A_KEKKA.CAL the menu says there is nothing to show. A result file of a newer
    ' version is refused, and a non-numeric value names its section while the rest is read.
    <Fact>
    Public Sub ResultDisplay_MissingNewerOrBadResults_AreReported()
        GravityCase()
        File.Delete(Path.Combine(Dir, "A_KEKKA.CAL"))
        Using m As New Modal
            m.Close(DialogResult.OK)
            Main.結果表示ToolStripMenuItem.PerformClick()
            Assert.Contains("表示する計算結果がありません", m.Texts.Single())
        End Using

        Write("A_KEKKA.CAL", "##バージョン##|-2|##Case番号##|1|##滑動##|0.643,1.200,0|")
        Using m As New Modal
            m.Close(DialogResult.OK)
            Using f As New frm結果表示重力式
                f.Show()
                Assert.Contains("新しいバージョン", m.Texts.Single())
                Assert.Equal(0, f.AeC_GRID10.Rows.Count)
                f.Hide()
            End Using
        End Using

        Write("A_KEKKA.CAL", "##バージョン##|-3|##Case番号##|1|##滑動##|x,1.200,0|##転倒##|1.135,1.200,0|")
        Using m As New Modal
            m.Close(DialogResult.OK)
            Using f As New frm結果表示重力式
                f.Show()
                Assert.Contains("##滑動##", m.Texts.Single())
                Assert.Equal("1.135", CStr(f.AeC_GRID10.Rows(0).Cells(5).Value))
                f.Hide()
            End Using
        End Using
    End Sub

    ' 帳票印刷 starts the report viewer in the data folder with /NotEdit /PDTOPEN, and the main
    ' window waits until it is closed.
    <Fact>
    Public Sub PrintReports_Menu_RunsTheViewerOnTheReports()
        Write("ECaseCN0.pdt", "杭の算定|")
        Write("ZKekka.pdt", "計算結果一覧|")
        Recorder("VIEWAEC2.EXE", "viewer.log")
        Using m As New Modal
            Main.帳票印刷PToolStripMenuItem.PerformClick()
            Assert.Empty(m.Texts)
        End Using
        Assert.Equal({"/NotEdit /PDTOPEN", "ECaseCN0.pdt", "ZKekka.pdt"}, Recorded("viewer.log"))
    End Sub

    ' Without reports (nothing calculated yet) the program says so and starts no viewer.
    <Fact>
    Public Sub PrintReports_WithoutReports_SaysSo()
        Recorder("VIEWAEC2.EXE", "viewer.log")
        Using m As New Modal
            m.Close(DialogResult.OK)
            Main.帳票印刷PToolStripMenuItem.PerformClick()
            Assert.Contains("表示する帳票がありません", m.Texts.Single())
        End Using
        Assert.False(File.Exists(Path.Combine(Dir, "viewer.log")))
    End Sub

    ' The check sheet written after a calculation, one of the reports printed: the cases in use,
    ' and for the pile type each check's verdict, bearing only when its check is on.
    <Fact>
    Public Sub CheckSheet_ListsTheCases_AndThePileVerdicts()
        Hensu.Kento(1).Sw = 1 : Hensu.Kento(1).Name = "地震時" : Hensu.Kento(1).Jou = 1 : Hensu.Kento(1).Hou = 1
        Hensu.Jo.KisoPtn = 0
        PrnCheckSheet.WriteCheckSheet()
        Dim Lines() As String = File.ReadAllLines(Path.Combine(Dir, "CheckSheet.pdt"))
        Assert.Equal("00  [地震時]  地震時  ←陸", Lines.Last())

        Hensu.Jo.KisoPtn = 1
        Hensu.Jo.SijiSw(1) = 0
        Hensu.Kui結果一覧(1).ini()
        Hensu.Kui結果一覧(1).OuAll.Hnt = 0
        Hensu.Kui結果一覧(1).NeAll.Hnt = 1
        Hensu.Kui結果一覧(1).SiAll.Hnt = 1
        PrnCheckSheet.WriteCheckSheet()
        Lines = File.ReadAllLines(Path.Combine(Dir, "CheckSheet.pdt"))
        Assert.Equal({"00      応力度  OUT", "00      根入れ  OK", "00      変位  --", "00      支持力  --", "00      杭頭部  --"}, _
                     Lines.Where(Function(s) s.StartsWith("00      ")).ToArray())
    End Sub

    ' バージョン情報 shows the version and the licence; ライセンス認証 takes a serial, the licence
    ' server refuses it, the serial dialog stays open, and after it the window shows the new
    ' serial, still unlicensed.
    <Fact>
    Public Sub Help_VersionInformation_AndARefusedSerialEntry()
        Dim Version As String = "", StillOpen As Boolean, Serial As String = "", Mode As String = ""
        Using m As New Modal
            m.Answer(Sub(f)
                         Dim a As frmAbout = CType(f, frmAbout)
                         Version = a.LblVersion.Text
                         ' The serial dialog opens from this one, so a second Modal answers it
                         ' (it meets this window first and leaves it open).
                         Using m2 As New Modal
                             m2.Answer(Sub(g) Return)
                             m2.Answer(Sub(g)
                                           Dim s As FrmSrial = CType(g, FrmSrial)
                                           s.TxtSrial.Text = "abcd12345678"
                                           s.RdoMode4.Checked = True
                                           s.txtName.Text = "利用者" : s.txtID.Text = "user1" : s.txtPass.Text = "pass"
                                           s.OK_Button.PerformClick()
                                           StillOpen = s.Visible And s.DialogResult = DialogResult.None
                                           s.Cancel_Button.PerformClick()
                                       End Sub)
                             a.BtnSrial.PerformClick()
                         End Using
                         Serial = a.LblSrial.Text
                         Mode = a.LblMode.Text
                         f.DialogResult = DialogResult.OK
                     End Sub)
            Main.ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal("Version T4.5.0", Version)
        Assert.True(StillOpen)
        Assert.Equal("シリアルNo：ABCD12345678", Serial)
        Assert.Equal("認証方法：なし（未認証）", Mode)
        Assert.Equal(0, Hensu.ProSw)
    End Sub

    ' The manuals go to the desktop's viewer: 商品概説 hands over the PDF of the data folder, and
    ' where it cannot be opened the program's own message says so. 更新履歴 opens the URL on line
    ' 7 of AutoVerUp.inf, and 最新バージョンの確認 runs AutoVerUp.exe /update there.
    <Fact>
    Public Sub Help_ManualsHistoryAndUpdate_AreHandedOver()
        Recorder("胸壁商品概説.pdf", "pdf.log")
        Recorder("history.sh", "history.log")
        Recorder("AutoVerUp.exe", "update.log")
        Write("AutoVerUp.inf", "[AutoVerUp]|Title=AutoVerUp|Version=4.50|HelpFile=x|HelpTopicID=100|[History]|" & Path.Combine(Dir, "history.sh") & "|")
        Using m As New Modal
            m.Close(DialogResult.OK)
            Main.商品概説GToolStripMenuItem.PerformClick()
            Main.更新履歴の確認ToolStripMenuItem.PerformClick()
            Main.最新バージョンの確認ToolStripMenuItem.PerformClick()
            ' 操作説明: its PDF is not in this folder. Without a desktop opener (xdg-open) to take
            ' it, the program's own message says so.
            Main.操作説明HToolStripMenuItem.PerformClick()
            Dim Opener As Boolean = Environment.GetEnvironmentVariable("PATH").Split(":"c).Any( _
                Function(d) {"xdg-open", "gnome-open", "kfmclient"}.Any(Function(x) File.Exists(Path.Combine(d, x))))
            Assert.Equal(If(Opener, 0, 1), m.Texts.Count)
        End Using
        For i As Integer = 1 To 50
            If File.Exists(Path.Combine(Dir, "pdf.log")) And File.Exists(Path.Combine(Dir, "history.log")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("", Recorded("pdf.log").First())
        Assert.Equal("", Recorded("history.log").First())
        Assert.Equal("/update", Recorded("update.log").First())
        Assert.Equal(Dir, Environment.CurrentDirectory)
    End Sub

    ' 起動時に最新バージョンをチェック toggles, is saved when the program closes, and is checked
    ' again at the next start.
    <Fact>
    Public Sub Help_StartupCheck_IsSavedForTheNextStart()
        Dim Old As String = GetSetting("WKYOX1", "Settings", "VerCheckFlag", "False")
        Try
            Dim Item As ToolStripMenuItem = Main.起動時に最新バージョンをチェックToolStripMenuItem
            Dim Was As Boolean = Item.Checked
            Item.PerformClick()
            Assert.Equal(Not Was, Item.Checked)
            Item.PerformClick()
            Assert.Equal(Was, g_VerCheckFlag)
            If Not Was Then Item.PerformClick()
            Using m As New Modal
                m.Close(DialogResult.No)
                Main.Close()
            End Using
            Assert.Equal("True", GetSetting("WKYOX1", "Settings", "VerCheckFlag", "False"))

            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
            Using f As frmMain = Global.WindowsApplication1.My.MyProject.Forms.frmMain
                f.Show()
                Assert.True(f.起動時に最新バージョンをチェックToolStripMenuItem.Checked)
                f.Hide()
            End Using
        Finally
            SaveSetting("WKYOX1", "Settings", "VerCheckFlag", Old)
        End Try
    End Sub

End Class
