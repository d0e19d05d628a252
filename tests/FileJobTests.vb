Imports System.IO
Imports WindowsApplication1

''' <summary>
''' The file jobs of the main window as a user runs them: the start, 新規作成, 開く, 上書き保存 and
''' 名前を付けて保存, the save check and the exit. The window is the program's own main form (the
''' default instance that My.Application shows and that the IO module drives); its menu items are
''' clicked, and every message box and file dialog is answered with Modal.
''' </summary>
Public Class FileJobTests
    Implements IDisposable

    Private ReadOnly OldDir As String = Environment.CurrentDirectory
    Private ReadOnly OldRecent(,) As String = GetAllSettings(IO.ThisApp, IO.ThisKey)
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "filejob_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly F As frmMain

    ' Starts the main window from the folder of the data files, as the start command does.
    Public Sub New()
        Directory.CreateDirectory(Dir)
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        WindowsApplication1.My.MyProject.Forms.frmMain = Nothing
        F = WindowsApplication1.My.MyProject.Forms.frmMain
        F.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not F.IsDisposed Then
            Using m As New Modal
                m.Close(DialogResult.No)
                F.Close()
            End Using
            F.Dispose()
        End If
        For i As Integer = 1 To 4 : DeleteSetting(IO.ThisApp, IO.ThisKey, "RecentFile" & i) : Next
        If OldRecent IsNot Nothing Then
            For i As Integer = 0 To OldRecent.GetUpperBound(0) : SaveSetting(IO.ThisApp, IO.ThisKey, OldRecent(i, 0), OldRecent(i, 1)) : Next
        End If
        Environment.CurrentDirectory = OldDir
        Directory.Delete(Dir, True)
    End Sub

    ' A design file written by the program: the window's design with the given project name and
    ' seismic coefficient 0.15. The window's own inputs are put back afterwards.
    Private Function DesignFile(ByVal Name As String) As String
        Dim FileName As String = Path.Combine(Dir, Name & ".kyo")
        Dim OldName As String = F.TxtGName.Text, OldKh As String = F.Txt震度土圧.Text
        F.TxtGName.Text = Name : F.Txt震度土圧.Text = "0.15"
        F.GetValue(0)
        IO.Write_DFile(FileName)
        F.TxtGName.Text = OldName : F.Txt震度土圧.Text = OldKh
        F.GetValue(0)
        Return FileName
    End Function

    ' Opens a file from the File menu.
    Private Sub OpenFile(ByVal FileName As String)
        Using m As New Modal
            m.PickFile(FileName)
            F.開くOToolStripMenuItem.PerformClick()
        End Using
    End Sub

    Private Shared Function HasLine(ByVal FileName As String, ByVal Line As String) As Boolean
        Return File.ReadAllLines(FileName).Contains(Line)
    End Function

    ' ---- start ----

    ' The window starts untitled and unlicensed (the stand-ins refuse: gravity only, the pile tab
    ' is off), on the design-conditions tab; the tool strip switches the tabs.
    <Fact>
    Public Sub Start_UntitledUnlicensed_ToolStripSwitchesTabs()
        Assert.Equal("胸壁設計 - 無題", F.Text)
        Assert.True(License.SP_MODE < 0)
        Assert.Equal(0, Hensu.ProSw)
        Assert.False(F.ToolStripButton杭条件.Enabled)
        Assert.True(F.TabControl設計.Visible)
        F.ToolStripButton検討ケース.PerformClick()
        Assert.True(F.TabControl検討ケース.Visible)
        Assert.False(F.TabControl設計.Visible)
        Assert.True(F.ToolStripButton検討ケース.Checked)
        Assert.False(F.ToolStripButton設計.Checked)
    End Sub

    ' The expiry notice shows the days left when the licence ends within 30 days, until its
    ' "don't show again" box is ticked for that date. A date further off shows nothing.
    <Fact>
    Public Sub ExpiryNotice_NearTheDate_UntilTurnedOff()
        Dim OldDate As String = License.LMDate
        Dim OldOff As String = GetSetting(IO.ThisApp, "Settings", "ExpiryMsgOff", "")
        DeleteSetting(IO.ThisApp, "Settings", "ExpiryMsgOff")
        Try
            License.TDDate = Format(Today, "yyyy/MM/dd")
            License.LMDate = Format(Today.AddDays(40), "yyyy/MM/dd")
            Using m As New Modal
                m.Close(DialogResult.OK)
                License.Expiry_Msg(F)
                Assert.Empty(m.Texts)
            End Using
            License.LMDate = Format(Today.AddDays(10), "yyyy/MM/dd")
            Using m As New Modal
                m.Answer(Sub(d)
                             CType(d, FrmExpiry).ChkView.Checked = True
                             d.DialogResult = DialogResult.OK
                         End Sub)
                License.Expiry_Msg(F)
                Assert.Contains("|10日|", m.Texts.Single())
            End Using
            Using m As New Modal
                m.Close(DialogResult.OK)
                License.Expiry_Msg(F)
                Assert.Empty(m.Texts)
            End Using
        Finally
            License.LMDate = OldDate
            License.TDDate = ""
            DeleteSetting(IO.ThisApp, "Settings", "ExpiryMsgOff")
            If OldOff <> "" Then SaveSetting(IO.ThisApp, "Settings", "ExpiryMsgOff", OldOff)
        End Try
    End Sub

    ' ---- new ----

    ' 新規作成 clears the open design and takes the check cases of 組合せ.ini.
    <Fact>
    Public Sub New_ClearsTheDesign_TakesTheDefaultCases()
        OpenFile(DesignFile("新規試験"))
        Assert.Equal("新規試験", F.TxtGName.Text)
        Using m As New Modal
            m.Close(DialogResult.Cancel)
            F.新規作成NToolStripMenuItem.PerformClick()
            Assert.Empty(m.Texts)
        End Using
        Assert.Equal("胸壁設計 - 無題", F.Text)
        Assert.Equal("", F.TxtGName.Text)
        Assert.Equal("", Hensu.Jo.GName)
        Assert.Equal({1, 1, 1, 1, 0, 0, 0, 0, 0, 0}, Hensu.Kento.Select(Function(k) k.Sw).ToArray())
        Assert.Equal("地震時　←陸", Hensu.Kento(3).Name)
        Assert.Equal("常時　海→", CStr(F.AeC_GRD検討ケース組合せ.Rows(0).Cells(1).Value))
        Assert.True(F.TabControl設計.Visible)
    End Sub

    ' Without 組合せ.ini 新規作成 tells so, and every case is left in use.
    <Fact>
    Public Sub New_WithoutCaseFile_SaysSo()
        Hensu.Kyo_PATH = Dir
        Using m As New Modal
            m.Close(DialogResult.OK)
            F.新規作成NToolStripMenuItem.PerformClick()
            Assert.Contains("組合せ.iniを開けません", m.Texts.Single())
        End Using
        Assert.All(Hensu.Kento, Sub(k) Assert.Equal(1, k.Sw))
    End Sub

    ' After a design with two pile rows, 新規作成 shows and holds one row, so 開く right after
    ' asks nothing about saving: the dialog is the first window.
    <Fact>
    Public Sub New_AfterTwoPileRows_HoldsOneRow_OpenAsksNothing()
        F.Radio2列.Checked = True
        OpenFile(DesignFile("二列"))
        Assert.Equal(2, Hensu.Kui.RetuN)
        F.新規作成NToolStripMenuItem.PerformClick()
        Assert.True(F.Radio1列.Checked)
        Using m As New Modal
            m.Close(DialogResult.Cancel)
            F.開くOToolStripMenuItem.PerformClick()
            Assert.DoesNotContain("保存しますか", m.Texts.Single())
        End Using
    End Sub

    ' ---- open ----

    ' 開く reads the chosen file into the window: title, inputs, cases, and the file goes to the
    ' top of the recent-file list. Nothing counts as changed, and the file's folder becomes the
    ' data folder.
    <Fact>
    Public Sub Open_ReadsTheFile_IntoTheWindowAndRecentList()
        Dim FileName As String = DesignFile("開く試験")
        OpenFile(FileName)
        Assert.Equal("胸壁設計 - 開く試験", F.Text)
        Assert.Equal("開く試験", F.TxtGName.Text)
        Assert.Equal(0.15, Hensu.Jo.Sindo(0))
        Assert.Equal("0.15", F.Txt震度土圧.Text)
        Assert.Equal(FileName, F.MenuItem_RecentFile02.Text)
        Assert.True(F.MenuItem_RecentFile02.Available)
        Assert.True(F.TabControl壁体.Visible)
        Assert.Equal(0, F.GetValue(1))
        ' A new design is then saved in that folder to begin with.
        Using m As New Modal
            m.Close(DialogResult.Cancel)
            F.新規作成NToolStripMenuItem.PerformClick()
            F.名前を付けて保存AToolStripMenuItem.PerformClick()
            Assert.Contains("|無題.kyo|" & Path.GetFileName(Dir) & "|Save in:", m.Texts.Single())
        End Using
    End Sub

    ' A file of a newer version is refused with the program's message: the open design, its
    ' title and its file stay, so 上書き保存 writes that file and not the refused one. Cancelling
    ' the dialog changes nothing either.
    <Fact>
    Public Sub Open_RefusedFileOrCancel_KeepsTheOpenDesign()
        Dim First As String = DesignFile("元")
        Dim Newer As String = DesignFile("新版")
        Dim Lines() As String = File.ReadAllLines(Newer)
        Lines(0) = "999"
        File.WriteAllLines(Newer, Lines)
        OpenFile(First)
        Using m As New Modal
            m.PickFile(Newer)
            m.Close(DialogResult.OK)
            F.開くOToolStripMenuItem.PerformClick()
            Assert.Contains("新しいバージョン", m.Texts(1))
        End Using
        Assert.Equal("胸壁設計 - 元", F.Text)
        Assert.Equal("元", Hensu.Jo.GName)
        Assert.Equal(0.15, Hensu.Jo.Sindo(0))
        F.TxtGName.Text = "元改"
        Using m As New Modal
            m.Close(DialogResult.Cancel)
            F.上書き保存SToolStripMenuItem.PerformClick()
            Assert.Empty(m.Texts)
        End Using
        Assert.True(HasLine(First, "元改"))
        Assert.Equal("999", File.ReadAllLines(Newer)(0))
        Using m As New Modal
            m.Close(DialogResult.Cancel)
            F.ToolStripButton2.PerformClick()
            Assert.Single(m.Texts)
        End Using
        Assert.Equal("胸壁設計 - 元", F.Text)
    End Sub

    ' ---- save / save as ----

    ' 上書き保存 of an untitled design asks for a name (名前を付けて保存); once named, it writes the
    ' same file again without asking.
    <Fact>
    Public Sub Save_UntitledAsksForAName_ThenWritesInPlace()
        Dim FileName As String = Path.Combine(Dir, "保存試験.kyo")
        F.TxtGName.Text = "保存試験"
        Using m As New Modal
            m.PickFile(FileName)
            F.上書き保存SToolStripMenuItem.PerformClick()
            Assert.StartsWith("名前を付けて保存:", m.Texts.Single())
        End Using
        Assert.True(HasLine(FileName, "保存試験"))
        Assert.Equal("胸壁設計 - 保存試験", F.Text)
        Assert.Equal(FileName, F.MenuItem_RecentFile02.Text)

        F.TxtGName.Text = "保存試験２"
        Using m As New Modal
            m.Close(DialogResult.Cancel)
            F.ToolStripButton3.PerformClick()
            Assert.Empty(m.Texts)
        End Using
        Assert.True(HasLine(FileName, "保存試験２"))
        Assert.Equal(0, Hensu.DataFlg)
    End Sub

    ' 名前を付けて保存 onto an existing file asks before overwriting: Cancel writes nothing, Yes
    ' overwrites.
    <Fact>
    Public Sub SaveAs_ExistingFile_AsksBeforeOverwriting()
        Dim FileName As String = DesignFile("既存")
        F.TxtGName.Text = "別名"
        Using m As New Modal
            m.PickFile(FileName)
            m.Close(DialogResult.Cancel)
            F.名前を付けて保存AToolStripMenuItem.PerformClick()
            Assert.Contains("に上書きしますか", m.Texts(1))
        End Using
        Assert.True(HasLine(FileName, "既存"))
        Assert.Equal("胸壁設計 - 無題", F.Text)
        Using m As New Modal
            m.PickFile(FileName)
            m.Close(DialogResult.Yes)
            F.名前を付けて保存AToolStripMenuItem.PerformClick()
        End Using
        Assert.True(HasLine(FileName, "別名"))
        Assert.Equal("胸壁設計 - 既存", F.Text)
    End Sub

    ' ---- save check ----

    ' With the data changed, 新規作成 asks 保存しますか: Cancel keeps the design, Yes writes it to its
    ' file before the new design starts; unchanged data is not asked about.
    <Fact>
    Public Sub SaveCheck_OnNew_CancelKeeps_YesWrites()
        Dim FileName As String = DesignFile("確認試験")
        OpenFile(FileName)
        F.TxtGName.Text = "確認試験改"
        Using m As New Modal
            m.Close(DialogResult.Cancel)
            F.新規作成NToolStripMenuItem.PerformClick()
            Assert.Contains("保存しますか", m.Texts.Single())
        End Using
        Assert.Equal("胸壁設計 - 確認試験", F.Text)
        Assert.Equal("確認試験改", F.TxtGName.Text)
        Using m As New Modal
            m.Close(DialogResult.Yes)
            F.ToolStripButton1.PerformClick()
            Assert.Contains("保存しますか", m.Texts.Single())
        End Using
        Assert.True(HasLine(FileName, "確認試験改"))
        Assert.Equal("胸壁設計 - 無題", F.Text)
    End Sub

    ' The same question comes before 開く: No opens the other file without saving.
    <Fact>
    Public Sub SaveCheck_OnOpen_NoDropsTheChange()
        Dim First As String = DesignFile("一つ目")
        Dim Second As String = DesignFile("二つ目")
        OpenFile(First)
        F.Txt震度土圧.Text = "0.25"
        Using m As New Modal
            m.Close(DialogResult.No)
            m.PickFile(Second)
            F.開くOToolStripMenuItem.PerformClick()
            Assert.Contains("保存しますか", m.Texts(0))
        End Using
        Assert.Equal("胸壁設計 - 二つ目", F.Text)
        OpenFile(First)
        Assert.Equal(0.15, Hensu.Jo.Sindo(0))
    End Sub

    ' Edits on the pile tabs count as changes too: a direct outer diameter changed by 10 mm, and
    ' another calculation method.
    <Fact>
    Public Sub SaveCheck_NoticesPileEdits()
        OpenFile(DesignFile("杭変更"))
        F.Txt外径直接1.Text = CStr(Val(F.Txt外径直接1.Text) + 10)
        Assert.Equal(1, F.GetValue(1))
        F.GetValue(0)
        F.Radioフレーム計算.Checked = True
        Assert.Equal(1, F.GetValue(1))
    End Sub

    ' ---- exit ----

    ' システムの終了 asks about changed data: Cancel keeps the window open and the licence held;
    ' No closes the window and gives the network licence back.
    <Fact>
    Public Sub Exit_AsksToSave_ThenLogsOut()
        Dim OldNetMode As Integer = License.NetMode
        Try
            License.NetMode = 2 : License.SP_MODE = 2   ' as with a network licence held
            F.TxtGName.Text = "終了試験"
            Using m As New Modal
                m.Close(DialogResult.Cancel)
                F.システムの終了XToolStripMenuItem.PerformClick()
                Assert.Contains("保存しますか", m.Texts.Single())
            End Using
            Assert.False(F.IsDisposed)
            Assert.Equal(2, License.SP_MODE)
            Using m As New Modal
                m.Close(DialogResult.No)
                F.システムの終了XToolStripMenuItem.PerformClick()
                Assert.Single(m.Texts)
            End Using
            Assert.True(F.IsDisposed)
            Assert.Equal(-1, License.SP_MODE)
        Finally
            License.NetMode = OldNetMode
            License.SP_MODE = -1
        End Try
    End Sub

End Class
