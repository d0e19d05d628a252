Imports System.IO
Imports System.Text.RegularExpressions
Imports WindowsApplication1

''' <summary>
''' The pile conditions and the calculation with its reports, run through the main window as the
''' program's default instance, the one its modules address. The design is written with the
''' program's own Write_DFile and opened through the recent-file menu, unlicensed as the program
''' runs here; the calculations run the stand-ins kyohcal.exe and Pil_Create.exe beside the tests.
''' </summary>
Public Class PileJobTests

    ' A pile design as a user enters it: a T-shaped wall with a water-level difference, one pile row
    ' of a catalogue pipe on two soil layers in every state, three cases.
    Private Shared Sub EnterPileDesign()
        Hensu.Syokika()
        For i As Integer = 0 To 9
            Hensu.Kento(i).Sw = 0
        Next
        Dim names() As String = {"常時 海→", "地震時 ←陸", "常時 ←陸"}
        For i As Integer = 0 To 2
            Hensu.Kento(i).Sw = 1
            Hensu.Kento(i).Name = names(i)
            Hensu.Kento(i).Jou = If(i = 1, 1, 0)
            Hensu.Kento(i).Hou = If(i = 0, 0, 1)
            Hensu.Kento(i).P(0) = 1
            Hensu.Kento(i).P(1) = 1
            Hensu.Kento(i).P(9) = 1
            Hensu.Kento(i).DL(0) = 3.5
            Hensu.Kento(i).DL(1) = 2.5
        Next
        Hensu.Kento(1).P(2) = 1
        Hensu.Jo.GName = "杭式試験"
        Hensu.Jo.Sindo(0) = 0.15
        Hensu.Jo.Sindo(1) = 0.2
        Hensu.BlkNum = 2
        Hensu.Blk(0).UseFlg = 1 : Hensu.Blk(0).Name = "底版"
        Hensu.Blk(0).NP = 4
        Hensu.Blk(0).SetP(0, 0.0, 1.0) : Hensu.Blk(0).SetP(1, 3.5, 1.0)
        Hensu.Blk(0).SetP(2, 3.5, 2.0) : Hensu.Blk(0).SetP(3, 0.0, 2.0)
        Hensu.Blk(0).Bno = 1
        Hensu.Blk(1).UseFlg = 1 : Hensu.Blk(1).Name = "壁" : Hensu.Blk(1).Bno = 2
        Hensu.Blk(1).NP = 4
        Hensu.Blk(1).SetP(0, 0.5, 2.0) : Hensu.Blk(1).SetP(1, 2.0, 2.0)
        Hensu.Blk(1).SetP(2, 2.0, 5.0) : Hensu.Blk(1).SetP(3, 0.5, 5.0)
        For b As Integer = 0 To 1
            Hensu.Blk(b).TJ(0) = Hensu.TJ.TCH : Hensu.Blk(b).TJ(1) = Hensu.TJ.TCS : Hensu.Blk(b).TJ(2) = Hensu.TJ.TCW
        Next
        Hensu.Jo.KisoPtn = 1
        Hensu.Kui.RetuN = 1
        Hensu.Kui.JyudanKankaku = 2.0
        Hensu.Kui.KuiKankaku(0) = 1.0
        Hensu.Kui.KuiChou(0) = 15.0
        Hensu.Kui.KuiPtn2(0) = 3
        Hensu.Kui.K_CatalogIndex(0) = 2     ' 600.0
        Hensu.Kui.Es = 200.0
        Hensu.Kui.Ec = 25.0
        For j As Integer = 0 To 2
            Hensu.Kui.Henni(j) = 1.5
            Hensu.Kui.Ansiji(0, j) = 2.5 : Hensu.Kui.Ansiji(1, j) = 3.0
            Hensu.Dositu_Input(0, j).ns = 2
            Hensu.Dositu_Input(0, j).hh(0) = 0.5 : Hensu.Dositu_Input(0, j).hh(1) = -10.0
            For k As Integer = 0 To 1
                Hensu.Dositu_Input(0, j).fsw(k) = 1
                Hensu.Dositu_Input(0, j).Ksw(k) = 1
                Hensu.Dositu_Input(0, j).nn(k) = 10.0
                Hensu.Dositu_Input(0, j).Kh(k) = 20000.0
                Hensu.Dositu_Input(0, j).ee(k) = 2800.0
            Next
        Next
        Hensu.Kui.TaiyoNen = 50
        Hensu.Kui.DenboNen = 30
        Hensu.Kui.DenboRitu = 0.9
        Hensu.Fusyoku_Input(0).np = 2
        Hensu.Fusyoku_Input(0).StLv(0) = 3.0 : Hensu.Fusyoku_Input(0).Dval(0) = 0.0002 : Hensu.Fusyoku_Input(0).Bsyk(0) = 1
        Hensu.Fusyoku_Input(0).StLv(1) = -10.0 : Hensu.Fusyoku_Input(0).Dval(1) = 0.0001
        Hensu.Kui.KcInput(0) = 500.0
        Hensu.Kui.KsInput(0) = 300.0
    End Sub

    ' Starts the main window in the folder of the data files and the stand-ins and opens the design
    ' by its recent-file item: the save question is answered No, the program's messages OK. Returns
    ' the texts of the windows answered.
    Private Shared Function StartWithDesign(ByRef m As frmMain, Optional ByVal change As Action = Nothing) As List(Of String)
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        WindowsApplication1.My.MyProject.Forms.frmMain = Nothing
        m = WindowsApplication1.My.MyProject.Forms.frmMain
        m.Show()
        Application.DoEvents()
        EnterPileDesign()
        If change IsNot Nothing Then change()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "piletest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, "pile.kyo")
        WindowsApplication1.IO.Write_DFile(file)
        For i As Integer = 1 To 4 : DeleteSetting(WindowsApplication1.IO.ThisApp, WindowsApplication1.IO.ThisKey, "RecentFile" & i) : Next
        WindowsApplication1.IO.UpdateFileMenu(file)
        Hensu.DataFlg = 1
        Using md As New Modal
            md.Close(DialogResult.No)
            md.Close(DialogResult.OK)
            m.MenuItem_RecentFile02.PerformClick()
            Return md.Texts.ToList()
        End Using
    End Function

    Private Shared Sub Finish(ByVal m As frmMain, ByVal oldDir As String)
        m.Hide()
        m.Dispose()
        For i As Integer = 1 To 4 : DeleteSetting(WindowsApplication1.IO.ThisApp, WindowsApplication1.IO.ThisKey, "RecentFile" & i) : Next
        Environment.CurrentDirectory = oldDir
    End Sub

    ' Types into a grid cell as a user does: the cell becomes current, the edit begins, the text is
    ' typed and the edit ends.
    Private Shared Sub TypeInto(ByVal g As DataGridView, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        g.Focus()
        g.CurrentCell = g(col, row)
        g.BeginEdit(True)
        g.EditingControl.Text = text
        g.EndEdit()
    End Sub

    ' Runs 計算・帳票作成 and closes the window that opens at its end; returns the texts of the
    ' windows answered.
    Private Shared Function Calculate(ByVal m As frmMain, Optional ByVal onResult As Action(Of Form) = Nothing) As List(Of String)
        Using md As New Modal
            md.Answer(Sub(f)
                          If onResult IsNot Nothing Then onResult(f)
                          f.DialogResult = DialogResult.OK
                      End Sub)
            m.計算帳票作成ToolStripMenuItem.PerformClick()
            Return md.Texts.ToList()
        End Using
    End Function

    ' The pile conditions entered on the 杭条件 tabs, as a user does after choosing 杭式,
    ' are what the program takes into the design (GetValue, as at a save or a calculation).
    <Fact>
    Public Sub PileConditions_EnteredOnTheTabs_AreTakenIntoTheDesign()
        Dim oldDir As String = Environment.CurrentDirectory
        Dim m As frmMain = Nothing
        StartWithDesign(m)
        Try
            m.Radio杭式.PerformClick()
            m.ToolStripButton杭条件.PerformClick()
            ' 杭寸法: a catalogue diameter offers its own thicknesses
            m.Cmb外径1.SelectedIndex = 3
            Assert.Equal({"12.0", "14.0", "16.0"}, m.Cmb杭厚本1.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
            m.Cmb杭厚本1.SelectedIndex = 1
            m.Txt杭長1.Text = "20"
            ' 腐食
            m.TabControl杭条件.SelectedTab = m.TabPage腐食
            m.txtTaiyoNen.Text = "40"
            TypeInto(m.AeC_GRID腐食1, 1, 1, "0.3")
            ' 土質条件: N of the second layer, 1列目 常時
            m.TabControl杭条件.SelectedTab = m.TabPage土質条件
            TypeInto(m.AeC_GRID土層, 1, 5, "15")
            ' 計算条件: a section-force position
            m.TabControl杭条件.SelectedTab = m.TabPage計算条件
            TypeInto(m.AeC_GRID断面力算出位置1, 0, 0, "-2")
            ' 杭頭部: the embedment of 1列目
            m.TabControl杭条件.SelectedIndex = m.TabControl杭条件.TabCount - 1
            TypeInto(m.AeC_GRID杭頭部, 0, 0, "1000")

            m.GetValue(0)
            Assert.Equal(1, Hensu.Jo.KisoPtn)
            Assert.Equal(3, Hensu.Kui.K_CatalogIndex(0))
            Assert.Equal(0.8, Hensu.Kui.K_GaikeiValue(0), 6)
            Assert.Equal(0.014, Hensu.Kui.K_Atusa1Value(0), 6)
            Assert.Equal(20.0, Hensu.Kui.KuiChou(0), 6)
            Assert.Equal(40, CInt(Hensu.Kui.TaiyoNen))
            Assert.Equal(2, Hensu.Fusyoku_Input(0).np)
            Assert.Equal(0.3, Hensu.Fusyoku_Input(0).Dval(1), 6)
            Assert.Equal(15.0, Hensu.Dositu_Input(0, 0).nn(1), 6)
            Assert.Equal(10.0, Hensu.Dositu_Input(0, 0).nn(0), 6)
            Assert.Equal(1, Hensu.Kui.DanmenInputN(0))
            Assert.Equal(-2.0, Hensu.Kui.DanmenInput(0, 0), 6)
            Assert.Equal(1000.0, Hensu.Kui.KT_Umekomi_L(0), 6)
        Finally
            Finish(m, oldDir)
        End Try
    End Sub

    ' The pile weight (frm杭重量入力) and buoyancy water level (frm杭浮力用水位) dialogs, opened by
    ' their buttons on 支持力 - 杭式: what is typed into their grids is kept with OK and dropped with
    ' キャンセル.
    <Fact>
    Public Sub PileWeightAndBuoyancyDialogs_OKKeepsTypedValues_CancelDropsThem()
        Dim oldDir As String = Environment.CurrentDirectory
        Dim m As frmMain = Nothing
        StartWithDesign(m)
        Try
            m.Radio杭式.PerformClick()
            m.ChkSijiSw1.Checked = True
            m.ToolStripButton支持.PerformClick()
            m.TabControl支持.SelectedTab = m.TabPage支持力杭式
            Hensu.DataFlg = 0

            ' 入力値: the pile weight of each case and row
            m.RadioSiji_KuiWInputSw1.PerformClick()
            ' The dialog is the program's default instance, shown again the second time: each
            ' showing gets its own answerer.
            Using md As New Modal
                md.Answer(Sub(f)
                              Dim d As frm杭重量入力 = CType(f, frm杭重量入力)
                              TypeInto(d.AeC_GRID杭重量, 1, 3, "60.1234")
                              d.ButtonCancel.PerformClick()
                          End Sub)
                m.Button1.PerformClick()
                Assert.Single(md.Texts)
            End Using
            Assert.Equal(0.0, Hensu.Kui.Siji_KuiWInputValue(1, 0))
            Assert.Equal(0, Hensu.DataFlg)
            Using md As New Modal
                md.Answer(Sub(f)
                              Dim d As frm杭重量入力 = CType(f, frm杭重量入力)
                              TypeInto(d.AeC_GRID杭重量, 1, 3, "60.1234")
                              d.ButtonOK.PerformClick()
                          End Sub)
                m.Button1.PerformClick()
                Assert.Single(md.Texts)
            End Using
            Assert.Equal(60.123, Hensu.Kui.Siji_KuiWInputValue(1, 0), 6)
            Assert.Equal(1, Hensu.DataFlg)

            ' 腐食前(浮力考慮): 1列目 of case 1 uses an entered buoyancy level
            m.RadioSiji_KuiWInputSw0.PerformClick()
            m.RadioSiji_KuiWAutoSW2.PerformClick()
            Using md As New Modal
                md.Answer(Sub(f)
                              Dim d As frm杭浮力用水位 = CType(f, frm杭浮力用水位)
                              d.AeC_GRID浮力水位.Rows(0).Cells(5).Value = "入力値を使用→"
                              TypeInto(d.AeC_GRID浮力水位, 0, 6, "1.2")
                              d.ButtonOK.PerformClick()
                          End Sub)
                m.Button11.PerformClick()
                Assert.Single(md.Texts)
            End Using
            Assert.Equal(3, Hensu.Kento(0).DLPtn7)
            Assert.Equal(1.2, KyoComFunc.GetFDL(0, 7), 6)
            ' the other cases keep the land-side buoyancy level
            Assert.Equal(1, Hensu.Kento(1).DLPtn7)
        Finally
            Finish(m, oldDir)
        End Try
    End Sub

    ' 計算・帳票作成 for the gravity design (the pile file opened unlicensed is read as
    ' gravity, with the program's message) and, with 杭式 chosen, for each method the program
    ' offers: the result window opens on the first case and the reports are written.
    <Fact>
    Public Sub Calculate_GravityAndEachPileMethod_ShowResultAndWriteReports()
        Dim oldDir As String = Environment.CurrentDirectory
        Dim m As frmMain = Nothing
        Dim texts As List(Of String) = StartWithDesign(m)
        Try
            Assert.Contains("重力式モードで杭式データが開かれました", texts(1))
            Assert.Equal(0, Hensu.Jo.KisoPtn)
            Dim win As String = ""
            Calculate(m, Sub(f) win = f.GetType().Name)
            Assert.Equal("frm結果表示重力式", win)
            Assert.Contains("常時 海→", File.ReadAllText("CheckSheet.pdt"))

            m.Radio杭式.PerformClick()
            Dim methods() As RadioButton = {m.Radio変位法, m.Radioフレーム計算, m.Radioチャンの方法, m.RadioC型地盤, m.RadioS型地盤}
            Dim reports() As String = {"ECaseCN", "ECaseCN", "ECaseCN", "ECaseCS", "ECaseCS"}
            For k As Integer = 0 To 4
                methods(k).PerformClick()
                Dim first As String = ""
                win = ""
                texts = Calculate(m, Sub(f)
                                         win = f.GetType().Name
                                         first = CStr(CType(f, frm結果表示杭式).AeC_GRID結果一覧杭基礎.Rows(0).Cells(0).Value)
                                     End Sub)
                Assert.Equal(k, Hensu.Kui.KentoPtn)
                Assert.Equal("frm結果表示杭式", win)
                Assert.Equal("常時 海→", first)
                For c As Integer = 0 To 2
                    Assert.Contains(Hensu.Kento(c).Name, File.ReadAllText(reports(k) & c & ".pdt"))
                Next
                Assert.True(File.Exists("ZKekka.pdt"))
                Assert.True(File.Exists("CheckSheet.pdt"))
                Assert.True(File.Exists("A_PilResult0.csv"))
            Next
        Finally
            Finish(m, oldDir)
        End Try
    End Sub

    ' A pile row with a joint (継手位置 5 m): with 継手位置計算 X = 0, which the tab labels "not
    ' checked", the embedment has no joint row in ZKekka.pdt or the result window and no joint OUT
    ' reaches the check sheet; with X > 0 the joint row is judged.
    <Fact>
    Public Sub Calculate_JointEmbedment_JudgedOnlyWhenItsXIsGiven()
        Dim oldDir As String = Environment.CurrentDirectory
        Dim m As frmMain = Nothing
        StartWithDesign(m, Sub()
                               Hensu.Kui.KuiPtn2(0) = Hensu.Kui.KuiPtn1(0)
                               Hensu.Kui.Tugiteiti(0) = 5.0
                               Hensu.Kui.TugiteTeigen(0) = 100.0
                           End Sub)
        Try
            m.Radio杭式.PerformClick()
            m.Radio変位法.PerformClick()
            For Each x As String In {"0", "1"}
                m.TxtNeireX_Tugite.Text = x
                Dim rows As Integer = -1
                Calculate(m, Sub(f) rows = CType(f, frm結果表示杭式).AeC_GRID根入れ結果.RowCount)
                Dim joint As Boolean = Regex.IsMatch(File.ReadAllText("ZKekka.pdt"), "◇根入れ[^◇]*10  継手")
                Assert.Equal(x <> "0", joint)
                Assert.Equal(If(joint, 2, 1), rows)
                If Not joint Then Assert.DoesNotContain("根入れ  OUT", File.ReadAllText("CheckSheet.pdt"))
            Next
        Finally
            Finish(m, oldDir)
        End Try
    End Sub

    ' Two pile rows judged by L ≧ X/β, the first one too short for its embedment: the case's
    ' embedment verdict is OUT although the second row passes.
    <Fact>
    Public Sub Calculate_TwoRows_EmbedmentVerdictKeepsAFailedRow()
        Dim oldDir As String = Environment.CurrentDirectory
        Dim m As frmMain = Nothing
        StartWithDesign(m, Sub()
                               Hensu.Kui.RetuN = 2
                               Hensu.Kui.KuiChou(0) = 8.0
                               Hensu.Kui.KuiKankaku(1) = 1.5
                               Hensu.Kui.KuiChou(1) = 15.0
                               Hensu.Kui.JyudanKuiHon(1) = Hensu.Kui.JyudanKuiHon(0)
                               Hensu.Kui.KuiPtn2(1) = 3
                               Hensu.Kui.K_CatalogIndex(1) = 2
                               Hensu.Fusyoku_Input(1) = Hensu.Fusyoku_Input(0)
                               For j As Integer = 0 To 2
                                   Hensu.Dositu_Input(1, j) = Hensu.Dositu_Input(0, j)
                               Next
                           End Sub)
        Try
            m.Radio杭式.PerformClick()
            m.Radio2列.PerformClick()
            m.Radio変位法.PerformClick()
            m.RadioNeirePtn1.Checked = True
            m.TxtNeireX_Neire.Text = "3"
            Dim verdict As String = ""
            Calculate(m, Sub(f) verdict = CStr(CType(f, frm結果表示杭式).AeC_GRID結果一覧杭基礎.Rows(0).Cells(3).Value))
            Assert.Equal(0, Hensu.Kui結果一覧(0).Ne1(0, 0).Hnt)
            Assert.Equal(1, Hensu.Kui結果一覧(0).Ne1(1, 0).Hnt)
            Assert.Equal("OUT", verdict)
        Finally
            Finish(m, oldDir)
        End Try
    End Sub

    ' The data check reads the soil layers of every state in use, also the state of the first
    ' case: layer tops that do not fall stop the run with the program's message.
    <Fact>
    Public Sub Calculate_SoilLayersOfTheFirstCase_AreChecked()
        Dim oldDir As String = Environment.CurrentDirectory
        Dim m As frmMain = Nothing
        StartWithDesign(m, Sub() Hensu.Dositu_Input(0, 0).hh(1) = 1.0)
        Try
            m.Radio杭式.PerformClick()
            Assert.Contains("層上限の標高は降順で入力してください", Calculate(m).Single())
        Finally
            Finish(m, oldDir)
        End Try
    End Sub

    ' The calculation's error and cancel paths: a C-type run without Kc stops at the data check
    ' with the program's message and shows no result; a run cancelled in the progress window
    ' (frmCalNow, 中断) deletes the result file, so 結果表示 has nothing to show.
    <Fact>
    Public Sub Calculate_WithoutKc_Stops_AndCancelDeletesTheResult()
        Dim oldDir As String = Environment.CurrentDirectory
        Dim m As frmMain = Nothing
        StartWithDesign(m)
        Dim path0 As String = Hensu.Kyo_PATH
        Dim dir As String = Path.Combine(Path.GetTempPath(), "pilecalc_" & Guid.NewGuid().ToString("N"))
        Try
            m.Radio杭式.PerformClick()
            m.RadioC型地盤.PerformClick()
            m.txtKcInput0.Text = "0"
            Dim win As String = ""
            Dim texts As List(Of String) = Calculate(m, Sub(f) win = f.GetType().Name)
            Assert.Contains("C型地盤(Kc)が0です", texts.Single())
            Assert.NotEqual("frm結果表示杭式", win)

            ' An engine that is still running when 中断 is pressed.
            Directory.CreateDirectory(dir)
            Dim engine As String = Path.Combine(dir, "kyohcal.exe")
            File.WriteAllText(engine, "#!/bin/sh" & vbLf & "exec sleep 30" & vbLf)
            Microsoft.VisualBasic.Shell("chmod +x " & engine, AppWinStyle.Hide, True)
            File.WriteAllText(Path.Combine(dir, "A_KEKKA.CAL"), "")
            Hensu.Kyo_PATH = dir
            m.Radio変位法.PerformClick()
            Using md As New Modal
                md.Answer(Sub(f)
                              ' the window shows itself after a while; the user presses 中断
                              f.Opacity = 1
                              f.Visible = True
                              CType(f, frmCalNow).Button2.PerformClick()
                          End Sub)
                m.計算帳票作成ToolStripMenuItem.PerformClick()
                ' only the progress window was answered: no result window followed
                Assert.Contains("計算を中断しますか", md.Texts.Single())
            End Using
            Assert.False(File.Exists(Path.Combine(dir, "A_KEKKA.CAL")))
            Using md As New Modal
                md.Close(DialogResult.OK)
                m.結果表示ToolStripMenuItem.PerformClick()
                Assert.Contains("表示する計算結果がありません", md.Texts.Single())
            End Using
        Finally
            Hensu.Kyo_PATH = path0
            Finish(m, oldDir)
        End Try
    End Sub

    ' The moment and displacement diagram of the pile report, written again for a row whose result
    ' keeps three points, as a short pile gives: the curve leaves the head moment and is drawn on
    ' through the last interval.
    <Fact>
    Public Sub Report_MomentDiagramOfThreePoints_IsDrawnThroughTheLastInterval()
        Dim oldDir As String = Environment.CurrentDirectory
        Dim m As frmMain = Nothing
        StartWithDesign(m)
        Try
            m.Radio杭式.PerformClick()
            m.Radio変位法.PerformClick()
            Calculate(m)
            With Hensu.KuiDanmenCal(0, 0, 1).MoSn_1m
                .N = 3
                .KL(0) = 0.0 : .KL(1) = 1.0 : .KL(2) = 2.0
                .Mo(0) = -20.0 : .Mo(1) = 5.0 : .Mo(2) = 1.0
                .HenniH(0) = 1.0 : .HenniH(1) = 0.5 : .HenniH(2) = 0.1
            End With
            Prn変位フレーム.Prn検討ケース毎の算定変位フレーム()
            ' Curve segments "L x1 y1 x2 y2 0 6", y = 1250 + depth * 470 (y_max 10 m): the first
            ' ends left of the axis (x 2050) near the head moment -20, and some end below 1 m.
            Dim segs = (From l In File.ReadAllLines(Path.Combine(Hensu.Kyo_PATH, "PM図00.pzk"))
                        Where l.StartsWith("L") AndAlso l.EndsWith(" 0 6")
                        Select f = l.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                        Where CInt(f(2)) >= 1250).ToList()
            Assert.True(CInt(segs(0)(3)) < 2050)
            Assert.Contains(segs, Function(f) CInt(f(4)) > 1250 + 470)
        Finally
            Finish(m, oldDir)
        End Try
    End Sub

End Class
