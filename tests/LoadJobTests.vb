Imports System.IO
Imports WindowsApplication1

''' <summary>
''' The jobs of the case, external-force, bearing and water-level tabs, run in the program's own
''' main window (the default instance its code refers to) and in the dialogs these tabs open.
''' </summary>
Public Class LoadJobTests

    Private Shared WorkDir As String

    ' The main window, shown in a working folder of its own that holds the data files.
    Private Shared Function StartMain() As frmMain
        WorkDir = Path.Combine(Path.GetTempPath(), "loadtest_" & Guid.NewGuid().ToString("N"))
        Dim src As String = AppDomain.CurrentDomain.BaseDirectory
        Directory.CreateDirectory(Path.Combine(WorkDir, "DATA"))
        Directory.CreateDirectory(Path.Combine(WorkDir, "Material"))
        For Each f As String In {"SYSVER.DAT", "SJ_KEISU.CSV", "組合せ.ini", "A_Catalog_K.kui", "A_Catalog_H.kui", "CGATA.MST", "SGATA.MST"}
            File.Copy(Path.Combine(src, f), Path.Combine(WorkDir, f))
        Next
        For Each f As String In Directory.GetFiles(Path.Combine(src, "Material"))
            File.Copy(f, Path.Combine(WorkDir, "Material", Path.GetFileName(f)))
        Next
        Environment.CurrentDirectory = WorkDir
        Global.WindowsApplication1.My.MyProject.Forms.frmMain = Nothing
        Dim m As frmMain = Global.WindowsApplication1.My.MyProject.Forms.frmMain
        m.Show()
        Application.DoEvents()
        Return m
    End Function

    Private Shared Sub StopMain()
        Hensu.DataFlg = 0
        Global.WindowsApplication1.My.MyProject.Forms.frmMain = Nothing
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
    End Sub

    '---------------------------------------------------------------------------------------
    ' 7. 検討ケース
    '---------------------------------------------------------------------------------------

    ' Export, import, make default and 新規作成, through the tab's three buttons.
    <Fact>
    Public Sub Cases_ExportImport_AndDefaultForNew()
        Dim f As frmMain = StartMain()
        Try
            f.ToolStripButton検討ケース.PerformClick()
            Dim g As AEC_GRID = f.AeC_GRD検討ケース組合せ
            Dim knt As String = Path.Combine(WorkDir, "DATA", "cases.Knt")
            Dim ini As String = Path.Combine(WorkDir, "組合せ.ini")
            Assert.False(g.ImgValue(4, 0))
            GridTests.Click(g, 4, 0)            'case 5 on
            Using m As New Modal
                m.PickFile(knt)
                f.Button23.PerformClick()       'export
            End Using
            Assert.True(File.Exists(knt))

            GridTests.Click(g, 4, 0)            'case 5 off again
            GridTests.Run(f, "Get_Grid_検討ケース", g, 0)
            Assert.Equal(0, Hensu.Kento(4).Sw)
            Using m As New Modal
                m.PickFile(knt)
                f.Button22.PerformClick()       'import
            End Using
            Assert.Equal(1, Hensu.Kento(4).Sw)
            Assert.True(g.ImgValue(4, 0))
            Assert.Equal(1, Hensu.DataFlg)

            Using m As New Modal
                m.Close(DialogResult.Yes)
                f.Button24.PerformClick()       'make default
                Assert.Contains("既定値", m.Texts.Single())
            End Using
            Assert.Equal(File.ReadAllText(knt), File.ReadAllText(ini))

            ' 新規作成 asks to save the changed data (no), then starts from the new default.
            Using m As New Modal
                m.Close(DialogResult.No)
                f.新規作成NToolStripMenuItem.PerformClick()
                Assert.Contains("保存しますか", m.Texts.Single())
            End Using
            Assert.Equal(1, Hensu.Kento(4).Sw)
            Assert.True(g.ImgValue(4, 0))
        Finally
            StopMain()
        End Try
    End Sub

    ' Case files that cannot be read are refused and leave the cases alone; the default is
    ' written only on Yes.
    <Fact>
    Public Sub CaseFile_RefusesMissingAndNewerFiles_DefaultOnlyOnYes()
        Dim f As frmMain = StartMain()
        Try
            f.ToolStripButton検討ケース.PerformClick()
            Dim ini As String = Path.Combine(WorkDir, "組合せ.ini")
            Dim before As String = File.ReadAllText(ini)
            Using m As New Modal
                m.Close(DialogResult.No)
                f.Button24.PerformClick()
            End Using
            Assert.Equal(before, File.ReadAllText(ini))

            Using m As New Modal
                m.Close(DialogResult.OK)
                Assert.Equal(-1, IO.Open_検討ケースFile(0, Path.Combine(WorkDir, "none.Knt")))
                Assert.Contains("開けません", m.Texts.Single())
            End Using
            ' The engine version (second value) decides: newer is refused with a message, -3 and
            ' below without one.
            Dim newer As String = Path.Combine(WorkDir, "newer.Knt")
            File.WriteAllText(newer, "112" & vbCrLf & (Hensu.KFileVer + 1) & vbCrLf & "x" & vbCrLf)
            Using m As New Modal
                m.Close(DialogResult.OK)
                Assert.Equal(-1, IO.Open_検討ケースFile(0, newer))
                Assert.Contains("新しいバージョン", m.Texts.Single())
            End Using
            File.WriteAllText(newer, "112" & vbCrLf & "-3" & vbCrLf & "x" & vbCrLf)
            Assert.Equal(-1, IO.Open_検討ケースFile(0, newer))
            Assert.Equal(1, Hensu.Kento(0).Sw)
        Finally
            StopMain()
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' 8. 外力
    '---------------------------------------------------------------------------------------

    ' Concentrated loads are kept per case when the case is switched, and their partial
    ' factors are set per case in frm部分係数他外力.
    <Fact>
    Public Sub OtherLoads_PerCase_AndTheirPartialFactors()
        Dim f As frmMain = StartMain()
        Try
            f.ToolStripButton外力.PerformClick()
            f.TabControl外力.SelectedTab = f.TabPage他外力集中
            Application.DoEvents()
            ' The case shown is the current one (case 1), not another case in use.
            Assert.Equal("検討No1", f.Lbl他外力集中タブ検討ケースNo.Text)
            Dim g As AEC_GRID = f.AeC_GRID他外力集中
            g.Rows(0).Cells(0).Value = "crane"
            g.Rows(0).Cells(1).Value = "50"
            g.Rows(0).Cells(2).Value = "1.5"
            g.Rows(0).Cells(3).Value = "5"
            f.Radio他外力集中分布2.PerformClick()
            Assert.Equal("検討No2", f.Lbl他外力集中タブ検討ケースNo.Text)
            Assert.Equal("crane", Hensu.PEtc集中(0, 0).Name(0))
            Assert.Equal(50.0, Hensu.PEtc集中(0, 0).P(0))
            Assert.Equal(5.0, Hensu.PEtc集中(0, 0).Y(0))
            Assert.Equal("", CStr(g.Rows(0).Cells(0).Value))
            Assert.Equal(1, Hensu.DataFlg)

            ' The dialog opens on case 2; switching to case 1 shows its load, and OK stores the
            ' factor of case 1 only.
            Using m As New Modal
                m.Answer(Sub(d)
                             Dim p As frm部分係数他外力 = CType(d, frm部分係数他外力)
                             Assert.Equal("検討No2", p.Label301.Text)
                             p.Radio他外力1.PerformClick()
                             Assert.Equal("crane", CStr(p.AeC_部分係数他外力.Rows(0).Cells(0).Value))
                             p.AeC_部分係数他外力.Rows(0).Cells(1).Value = "1.2"
                             p.Button3.PerformClick()
                         End Sub)
                f.Btn他外力部分係数集中.PerformClick()
            End Using
            Assert.Equal(1.2, Hensu.BubunEtc(0, 0, 0, 0))
            Assert.Equal(1.0, Hensu.BubunEtc(1, 0, 0, 0))
        Finally
            StopMain()
        End Try
    End Sub

    ' Each wave formula shows its own detail group and is stored as Ha.Siki 0 to 6.
    <Fact>
    Public Sub WaveFormula_ShowsItsDetails_AndIsStored()
        Dim f As frmMain = StartMain()
        Try
            f.ToolStripButton外力.PerformClick()
            f.Radio合田式.PerformClick()
            Assert.Equal("波圧式－合田式詳細", f.Group波圧式.Text)
            Assert.True(f.Panel合田式.Visible)
            Assert.False(f.Group津波式AB.Visible)
            ' The check before the calculation wants Goda's wave length for a seaward case with
            ' wave pressure (case 1 of 組合せ.ini), and refuses wave pressure landward.
            ' Uplift without wave pressure is refused only in a case that is examined.
            f.GetValue(0)
            Hensu.Kento(1).P(7) = 1
            Hensu.Kento(9).Sw = 0 : Hensu.Kento(9).Hou = 0 : Hensu.Kento(9).P(7) = 0 : Hensu.Kento(9).P(8) = 1
            Using m As New Modal
                m.Close(DialogResult.OK)
                Assert.Equal(-1, CInt(GridTests.Run(f, "ChkErrorData")))
                Assert.Contains("波長L>0としてください", m.Texts.Single())
                Assert.Contains("【検討ケース2】", m.Texts.Single())
                Assert.DoesNotContain("【検討ケース10】", m.Texts.Single())
            End Using
            f.Radio津波式B.PerformClick()
            Assert.Equal("津波式－修正谷本式詳細", f.Group津波式AB.Text)
            Assert.Equal("P1=3.0ρ0gai", f.LblP1.Text)
            Assert.False(f.Group波圧式.Visible)
            f.GetValue(0)
            Assert.Equal(4, Hensu.Ha.Siki)
            f.Radio津波式D.PerformClick()
            Assert.True(f.Group津波式D.Visible)
            f.TxtAlfaI.Text = "1.1"
            Assert.Equal(1, f.GetValue(1))
            f.GetValue(0)
            Assert.Equal(6, Hensu.Ha.Siki)
            Assert.Equal(1.1, Hensu.Ha.AlfaI)
        Finally
            StopMain()
        End Try
    End Sub

    ' frm部分係数メイン重力式 keeps the edits of each direction, Cancel drops them, and its
    ' export and import carry one direction through a .Bbn file.
    <Fact>
    Public Sub GravityPartialFactors_PerDirection_CancelDrops_ExportImport()
        Dim f As frmMain = StartMain()
        Try
            Using d As New frm部分係数メイン重力式
                d.Show()
                Dim g As AEC_GRID = d.AeC_GRID部分係数Main重力式
                g.Rows(0).Cells(0).Value = "1.1"
                d.Radio陸から.PerformClick()
                Assert.Equal("【←陸】の部分係数", d.Label1.Text)
                Assert.Equal("1.00", CStr(g.Rows(0).Cells(0).Value))
                Assert.True(g.Rows(9).ReadOnly)
                g.Rows(0).Cells(0).Value = "1.3"
                d.Button3.PerformClick()        'OK
            End Using
            Assert.Equal(1.1, Hensu.BubunMain(0, 0, 0, 0))
            Assert.Equal(1.3, Hensu.BubunMain(1, 0, 0, 0))
            Assert.Equal(1, Hensu.DataFlg)

            Hensu.DataFlg = 0
            Dim bbn As String = Path.Combine(WorkDir, "sea.Bbn")
            Using d As New frm部分係数メイン重力式
                d.Show()
                Dim g As AEC_GRID = d.AeC_GRID部分係数Main重力式
                g.Rows(1).Cells(0).Value = "0.9"
                Using m As New Modal
                    m.PickFile(bbn)
                    d.Button23.PerformClick()   'export
                End Using
                d.Button4.PerformClick()        'Cancel
            End Using
            Assert.Equal(1.0, Hensu.BubunMain(0, 1, 0, 0))
            Assert.Equal(0, Hensu.DataFlg)
            Assert.True(File.Exists(bbn))

            Using d As New frm部分係数メイン重力式
                d.Show()
                d.Radio陸から.PerformClick()
                Using m As New Modal
                    m.PickFile(bbn)
                    d.Button22.PerformClick()   'import into the land side
                End Using
                Assert.Equal("0.90", CStr(d.AeC_GRID部分係数Main重力式.Rows(1).Cells(0).Value))
                d.Button3.PerformClick()
            End Using
            Assert.Equal(1.1, Hensu.BubunMain(1, 0, 0, 0))
            Assert.Equal(0.9, Hensu.BubunMain(1, 1, 0, 0))
            Assert.Equal(1.0, Hensu.BubunMain(0, 1, 0, 0))
        Finally
            StopMain()
        End Try
    End Sub

    ' The pile dialogs: load factors of the pile head (main and per case for other loads) and
    ' the partial factors of the pile type; OK stores, Cancel drops.
    <Fact>
    Public Sub PileFactorDialogs_OKStores_CancelDrops()
        Dim f As frmMain = StartMain()
        Try
            Using d As New frm荷重係数杭頭部
                d.Show()
                Dim g As AEC_GRID = d.AeC_GRID荷重係数杭頭部
                Assert.True(g.Rows(2).Cells(0).ReadOnly)
                Assert.False(g.Rows(2).Cells(2).ReadOnly)
                g.Rows(0).Cells(1).Value = "0.8"
                d.BtnOK.PerformClick()
            End Using
            Assert.Equal(0.8, Hensu.BubunKTMain(0, 0, 1))
            Assert.Equal(1, Hensu.DataFlg)

            Hensu.DataFlg = 0
            ' Opened on the case of the other-load tab (case 2), it switches to case 1.
            Hensu.PEtc集中(0, 0).Name(0) = "crane"
            f.OldRadio他外力集中分布No = 1
            Using d As New frm荷重係数杭頭部他外力
                d.Show()
                Assert.Equal("検討No2", d.Label301.Text)
                Dim g As AEC_GRID = d.AeC_GRID荷重係数杭頭部他外力
                g.Rows(0).Cells(1).Value = "1.5"
                d.Radio他外力1.PerformClick()
                Assert.Equal("検討No1", d.Label301.Text)
                Assert.Equal("crane", CStr(g.Rows(0).Cells(0).Value))
                d.BtnCancel.PerformClick()
            End Using
            Assert.Equal(1.0, Hensu.BubunKTEtc(1, 0, 0, 0))
            Assert.Equal(0, Hensu.DataFlg)

            Dim bbk As String = Path.Combine(WorkDir, "pile.Bbk")
            Using d As New frm部分係数メイン杭式
                d.Show()
                Dim g As AEC_GRID = d.AeC_GRID部分係数杭式
                Assert.Equal("0.33", CStr(g.Rows(5).Cells(0).Value))
                g.Rows(2).Cells(1).Value = "1.25"
                Using m As New Modal
                    m.PickFile(bbk)
                    d.Button23.PerformClick()   'export
                End Using
                d.ButtonOK.PerformClick()
            End Using
            Assert.Equal(1.25, Hensu.BubunKui(2, 1))
            Assert.Contains("1.25", File.ReadAllText(bbk))
        Finally
            StopMain()
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' 9. 支持
    '---------------------------------------------------------------------------------------

    ' Bearing: φ gives Nγ and Nq, and with 手動設定 the water level of each case is picked in
    ' frm支持力計算用水位 and used by the calculation's level lookup.
    <Fact>
    Public Sub Bearing_FactorsAndManualWaterLevel()
        Dim f As frmMain = StartMain()
        Try
            f.ToolStripButton支持.PerformClick()
            f.RadioButton27.PerformClick()      '漁港基準 (graph)
            f.TextBox7.Text = "30"
            Assert.Equal("15.668", f.Label132.Text)
            Assert.Equal("18.401", f.Label128.Text)
            f.Button10.PerformClick()
            Assert.Equal("15.668", f.TextBox9.Text)

            Assert.False(f.Button13.Enabled)
            f.RadioButton61.PerformClick()      '手動設定
            Assert.True(f.Button13.Enabled)
            Hensu.DataFlg = 0
            Using m As New Modal
                m.Answer(Sub(d)
                             Dim w As frm支持力計算用水位 = CType(d, frm支持力計算用水位)
                             Dim g As AEC_GRID = w.AeC_GRID2
                             Assert.Equal(CStr(Hensu.Kento(0).Name), CStr(g.Rows(0).Cells(1).Value))
                             g.Rows(0).Cells(5).Value = "入力値を使用→"
                             g.Rows(0).Cells(6).Value = "1.8"
                             g.Rows(1).Cells(5).Value = "海側を使用"
                             w.ButtonOK.PerformClick()
                         End Sub)
                f.Button13.PerformClick()
            End Using
            Assert.Equal(3, Hensu.Kento(0).DLPtn5)
            Assert.Equal(1.8, Hensu.Kento(0).DL(5))
            Assert.Equal(1, Hensu.DataFlg)
            f.GetValue(0)
            Assert.Equal(1, Hensu.Siji.LebelSw)
            Assert.Equal(1.8, KyoComFunc.GetFDL(0, 5))
            Hensu.Kento(1).DL(0) = 2.5
            Assert.Equal(2.5, KyoComFunc.GetFDL(1, 5))
        Finally
            StopMain()
        End Try
    End Sub

    ' The factors outside the graph's range, the formula of the port standard, and the automatic
    ' level (the land-side one whatever the pattern).
    <Fact>
    Public Sub Bearing_FactorRanges_AndAutomaticLevel()
        Dim f As frmMain = StartMain()
        Try
            f.ToolStripButton支持.PerformClick()
            f.RadioButton27.PerformClick()
            f.TextBox7.Text = "10"              'below the graph: its 15° values
            Assert.Equal("1.129", f.Label132.Text)
            Assert.Equal("3.941", f.Label128.Text)
            f.RadioButton28.PerformClick()      '港湾基準 (formula)
            f.TextBox7.Text = "30"
            Assert.Equal("15.668", f.Label132.Text)
            Assert.Equal("18.401", f.Label128.Text)
            f.TextBox7.Text = "0"               'floors of 1
            Assert.Equal("1.000", f.Label132.Text)
            Assert.Equal("1.000", f.Label128.Text)

            Hensu.Siji.LebelSw = 0
            Hensu.Kento(0).DLPtn5 = 3
            Hensu.Kento(0).DL(1) = 2.0
            Hensu.Kento(0).DL(5) = 1.8
            Assert.Equal(2.0, KyoComFunc.GetFDL(0, 5))
        Finally
            StopMain()
        End Try
    End Sub

    ' 方法B詳細: the pile head's reinforcement per pile row.
    <Fact>
    Public Sub MethodB_ShowsSection_StoresBars()
        Dim f As frmMain = StartMain()
        Try
            Hensu.Kui.K_GaikeiValue(0) = 0.8
            Hensu.DataFlg = 0
            Using d As New frm方法B詳細
                d.Show()
                Assert.Equal("800.0", d.LblD1.Text)
                Assert.Equal("500.0", d.Lblr1.Text)
                d.Cmb鉄筋径1.SelectedIndex = 6  'D25
                d.Txt本数1.Text = "10"
                d.Txtc1.Text = "150"
                d.Button1.PerformClick()
                Assert.Equal("5067", d.Lbl鉄筋量1.Text)
                d.Button3.PerformClick()        'OK
            End Using
            Assert.Equal(6, Hensu.Kui.KT_Idx(0))
            Assert.Equal(10, Hensu.Kui.KT_Hon(0))
            Assert.Equal(150.0, Hensu.Kui.KT_c(0))
            Assert.Equal(1, Hensu.DataFlg)
        Finally
            StopMain()
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' 10. 水位
    '---------------------------------------------------------------------------------------

    ' A buoyancy level entered on the 水位 tab is stored and used for its case.
    <Fact>
    Public Sub WaterLevels_EnteredLevelIsStoredAndUsed()
        Dim f As frmMain = StartMain()
        Try
            f.ToolStripButton水位.PerformClick()
            Dim g As AEC_GRID = f.AeC_GRID水位
            Assert.True(g.Rows(0).Cells(6).ReadOnly)
            g.Rows(0).Cells(3).Value = "3.5"
            g.Rows(0).Cells(5).Value = "入力値を使用→"
            Assert.False(g.Rows(0).Cells(6).ReadOnly)
            g.Rows(0).Cells(6).Value = "4.2"
            Assert.Equal(1, f.GetValue(1))
            ' What saving does: read the window, then write the data file.
            Dim kyo As String = Path.Combine(WorkDir, "DATA", "w.kyo")
            f.GetValue(0)
            IO.Write_DFile(kyo, 0)
            Assert.Equal(3.5, Hensu.Kento(0).DL(0))
            Assert.Equal(3, Hensu.Kento(0).DLPtn2)
            Assert.Equal(4.2, Hensu.Kento(0).DL(2))
            Assert.Equal(4.2, KyoComFunc.GetFDL(0, 2))
            Dim lines() As String = File.ReadAllLines(kyo)
            Dim w As Integer = Array.IndexOf(lines, """◆水位""")
            Assert.Equal("3.5,0,4.2,0,0,0,0,0,0,0", lines(w + 1))
            Assert.StartsWith("3,", lines(w + 11))
            Assert.Equal(0, f.GetValue(1))
        Finally
            StopMain()
        End Try
    End Sub

    ' The level patterns: sea, land, sea + H/2, entered, crest and base; the pile buoyancy
    ' levels follow the sea-side or land-side buoyancy level.
    <Fact>
    Public Sub WaterLevelPatterns_PickTheLevel()
        Hensu.Syokika()
        Hensu.Kento(0).DL(0) = 1.0
        Hensu.Kento(0).DL(1) = 2.0
        Hensu.Kento(0).DL(2) = 3.0
        Hensu.Kento(0).DL(3) = 4.0
        Hensu.Ha.H = 1.5
        Hensu.TenbaLv = 5.0
        Hensu.TeimenLv = -1.0
        Dim want() As Double = {1.0, 2.0, 1.75, 3.0, 5.0, -1.0}
        For p As Integer = 0 To 5
            Hensu.Kento(0).DLPtn2 = p
            Assert.Equal(want(p), KyoComFunc.GetFDL(0, 2))
        Next
        Hensu.Kento(0).DLPtn2 = 3
        Hensu.Kento(0).DLPtn3 = 3
        Hensu.Kento(0).DLPtn7 = 0
        Assert.Equal(3.0, KyoComFunc.GetFDL(0, 7))
        Hensu.Kento(0).DLPtn7 = 1
        Assert.Equal(4.0, KyoComFunc.GetFDL(0, 7))
    End Sub

End Class
