Imports System.IO
Imports WindowsApplication1

''' <summary>
''' The jobs that rest on the run-time stand-ins (VB実行時代替.vb): the start clears the old
''' reports, and the recent-file list keeps its order and drops a file that is gone.
''' </summary>
Public Class RuntimeTests

    ' Syokika changes to Kyo_PATH (ChDrive, ChDir) and deletes the .pdt reports there, whatever
    ' the case of their extension, and nothing else.
    <Fact>
    Public Sub Syokika_DeletesTheOldReports()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "rttest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "ECaseCN0.pdt"), "x")
        File.WriteAllText(Path.Combine(dir, "ZKEKKA.PDT"), "x")
        File.WriteAllText(Path.Combine(dir, "A_DATA.CAL"), "x")
        Dim oldDir As String = Environment.CurrentDirectory
        Try
            Hensu.Kyo_PATH = dir
            Hensu.Syokika()
            Assert.Equal({"A_DATA.CAL"}, Directory.GetFiles(dir).Select(Function(f) Path.GetFileName(f)).ToArray())
        Finally
            Environment.CurrentDirectory = oldDir
        End Try
    End Sub

    ' The newest file comes first and a file opened again moves to the top; a file that is gone
    ' is taken out of the list when its item is clicked.
    <Fact>
    Public Sub RecentFiles_KeepTheirOrder_AndDropAFileThatIsGone()
        Dim oldDir As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim dir As String = Path.Combine(Path.GetTempPath(), "rttest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' the user's own list comes back afterwards
        Dim Kept() As String = Enumerable.Range(1, 4).Select(Function(i) GetSetting(IO.ThisApp, IO.ThisKey, "RecentFile" & i, "")).ToArray()
        Try
            Dim f As New frmMain
            f.Show()
            Try
                For i As Integer = 1 To 4 : DeleteSetting(IO.ThisApp, IO.ThisKey, "RecentFile" & i) : Next
                Dim names() As String = {"a", "b", "c", "d", "e"}.Select(Function(n) Path.Combine(dir, n & ".kyo")).ToArray()
                For Each n As String In names
                    File.WriteAllText(n, "")
                    IO.UpdateFileMenu(n)
                Next
                IO.UpdateFileMenu(names(2))
                Assert.Equal({names(2), names(4), names(3), names(1)}, _
                    {f.MenuItem_RecentFile02, f.MenuItem_RecentFile03, f.MenuItem_RecentFile04, f.MenuItem_RecentFile05}.Select(Function(m) m.Text).ToArray())
                ' the top file is gone: its item shows the program's message and leaves the list
                File.Delete(names(2))
                Using m As New Modal
                    m.Close(DialogResult.OK)
                    f.MenuItem_RecentFile02.PerformClick()
                    Assert.Contains("移動または削除されている", m.Texts.Single())
                End Using
                Assert.Equal({names(4), names(3), names(1)}, _
                    {f.MenuItem_RecentFile02, f.MenuItem_RecentFile03, f.MenuItem_RecentFile04}.Select(Function(m) m.Text).ToArray())
            Finally
                f.Dispose()
            End Try
        Finally
            Environment.CurrentDirectory = oldDir
            For i As Integer = 1 To 4
                DeleteSetting(IO.ThisApp, IO.ThisKey, "RecentFile" & i)
                If Kept(i - 1) <> "" Then SaveSetting(IO.ThisApp, IO.ThisKey, "RecentFile" & i, Kept(i - 1))
            Next
        End Try
    End Sub

End Class
