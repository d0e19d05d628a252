Imports System.IO
Imports System.Text
Imports WindowsApplication1

''' <summary>
''' The program's start-up reads and the gravity result window, run through the forms as the
''' program opens them.
''' </summary>
Public Class ProgramTests

    ' The start reads the data files of its working folder, which the build copies beside the
    ' test assembly as beside the exe.
    <Fact>
    Public Sub Start_ReadsTheDataFiles()
        Dim oldDir As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Try
            Dim f As New frmMain
            f.Show()
            Application.DoEvents()
            Try
                Assert.Equal("T4.5.0", Hensu.SystemVer)
                Assert.Equal(50, Hensu.Taisu(0).N)
                Assert.Contains("500.0", f.Cmb外径1.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                Assert.True(f.Cmb系列1.Items.Count > 1)
                ' the cases of 組合せ.ini
                Assert.Equal("常時　海→", CStr(f.AeC_GRD検討ケース組合せ.Rows(0).Cells(1).Value))
                Assert.Equal(1, Hensu.Kento(0).Sw)
            Finally
                f.Hide()
                f.Dispose()
            End Try
        Finally
            Environment.CurrentDirectory = oldDir
        End Try
    End Sub

    ' The window reads A_KEKKA.CAL in its Load, shows the first case in use and pages through
    ' the cases in use with its buttons.
    <Fact>
    Public Sub GravityResult_ReadsResults_AndPagesThroughCases()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "progtest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Hensu.Kyo_PATH = dir
        Hensu.Syokika()
        For i As Integer = 0 To 9
            Hensu.Kento(i).Sw = 0
        Next
        Hensu.Kento(0).Sw = 1 : Hensu.Kento(0).Name = "常時"
        Hensu.Kento(2).Sw = 1 : Hensu.Kento(2).Name = "地震時" : Hensu.Kento(2).Hou = 1
        File.WriteAllText(Path.Combine(dir, "A_KEKKA.CAL"), _
            "##バージョン##" & vbLf & "-3" & vbLf & _
            "##Case番号##" & vbLf & "1" & vbLf & _
            "##滑動##" & vbLf & "1.350,1.200,1" & vbLf & _
            "##転倒##" & vbLf & "2.100,1.200,1" & vbLf & _
            "##Case番号##" & vbLf & "3" & vbLf & _
            "##滑動##" & vbLf & "0.877,1.000,0" & vbLf & _
            "##転倒##" & vbLf & "1.638,1.100,1" & vbLf, New UTF8Encoding(False))

        Using f As New frm結果表示重力式
            f.Show()
            Application.DoEvents()
            Assert.Equal("No-1", f.Label149.Text)
            Assert.Equal("1.350", CStr(f.AeC_GRID1.Rows(0).Cells(0).Value))
            Assert.Equal("OK", CStr(f.AeC_GRID1.Rows(0).Cells(2).Value))

            f.TabControl1.SelectedIndex = 1  ' 詳細, which holds the buttons
            Application.DoEvents()
            f.Button4.PerformClick()        ' ">": case 2 is not in use
            Assert.Equal("No-3", f.Label149.Text)
            Assert.Equal("←陸", f.Label15.Text)
            Assert.Equal("0.877", CStr(f.AeC_GRID1.Rows(0).Cells(0).Value))
            Assert.Equal("OUT", CStr(f.AeC_GRID1.Rows(0).Cells(2).Value))

            f.Button4.PerformClick()        ' no case after it
            Assert.Equal("No-3", f.Label149.Text)
            f.Button5.PerformClick()
            Assert.Equal("No-1", f.Label149.Text)
            f.Hide()
        End Using
    End Sub

End Class
