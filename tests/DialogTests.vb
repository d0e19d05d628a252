Imports WindowsApplication1

''' <summary>
''' The dialogs written for the callers of the main window: the wave length of frmCalL, and the
''' write-back of frm単位体積重量 and frm土圧作用点編集Dlg. The forms are shown, so the tests need a
''' display (Xvfb under Mono).
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub CalWaveL_MatchesHandComputedLength()
        ' T = 10 s, h = 10 m: L0 = 9.81 × 10² / 2π = 156.131 m. At L = 92.374 m, 2πh/L = 0.68019,
        ' tanh(0.68019) = 0.59164 and L0 × 0.59164 = 92.374 m, so L = 92.374 solves
        ' L = gT²/2π · tanh(2πh/L).
        Assert.Equal(92.374, frmCalL.CalWaveL(10.0, 10.0), 3)
        ' Deep water (h = 100 m, T = 5 s): tanh(2πh/L) = 1, so L = L0 = 9.81 × 25 / 2π = 39.033 m.
        Assert.Equal(39.033, frmCalL.CalWaveL(5.0, 100.0), 3)
        ' Nothing can be computed without a period or a depth.
        Assert.Equal(0.0, frmCalL.CalWaveL(0.0, 10.0))
        Assert.Equal(0.0, frmCalL.CalWaveL(10.0, 0.0))
    End Sub

    <Fact>
    Public Sub 単位体積重量_OKWritesBack_CancelKeepsData()
        Hensu.TJ.ini()
        Hensu.TJ.W = 10.1
        Hensu.TJ.DosouS2(1) = 18.0
        Hensu.TJ.SijiW(4) = 9.0
        Hensu.DataFlg = 0

        ' キャンセル: the edits are dropped.
        Using f As New frm単位体積重量
            f.Show()
            Assert.Equal("10.100", f.TxtW.Text)
            Assert.Equal("18.000", f.TxtDosouS2_1.Text)
            f.TxtW.Text = "10.3"
            f.ButtonCancel.PerformClick()
        End Using
        Assert.Equal(10.1, Hensu.TJ.W)
        Assert.Equal(0, Hensu.DataFlg)

        ' OK without an edit changes nothing.
        Using f As New frm単位体積重量
            f.Show()
            f.ButtonOK.PerformClick()
        End Using
        Assert.Equal(0, Hensu.DataFlg)

        ' OK: the edits are stored, rounded to 0.001, and the data is marked as changed.
        Using f As New frm単位体積重量
            f.Show()
            f.TxtW.Text = "10.3"
            f.TxtDosouS2_1.Text = "17.5"
            f.TxtSijiW4.Text = "9.1234"
            f.ButtonOK.PerformClick()
        End Using
        Assert.Equal(10.3, Hensu.TJ.W)
        Assert.Equal(17.5, Hensu.TJ.DosouS2(1))
        Assert.Equal(9.123, Hensu.TJ.SijiW(4), 6)
        ' A box left alone keeps its value.
        Assert.Equal(0.0, Hensu.TJ.DosouS(1))
        Assert.Equal(1, Hensu.DataFlg)
    End Sub

    <Fact>
    Public Sub 土圧作用点編集Dlg_EndTypeAndPoint()
        Hensu.DataFlg = 0
        Using f As New frm土圧作用点編集Dlg
            f.Title = "検討点編集 海側"
            f.X = 1.5F
            f.Y = -2.25F
            f.Show()
            Assert.Equal("検討点編集 海側", f.Text)
            Assert.Equal("-2.250", f.TextY.Text)
            f.TextY.Text = "-3.1236"
            f.ButtonCancel.PerformClick()
            ' Cancel: EndType 1, the point stays.
            Assert.Equal(1, f.EndType)
            Assert.Equal(-2.25, f.Y)
        End Using
        Assert.Equal(0, Hensu.DataFlg)

        Using f As New frm土圧作用点編集Dlg
            f.X = 1.5F
            f.Y = -2.25F
            f.Show()
            f.TextY.Text = "-3.1236"
            f.ButtonOK.PerformClick()
            Assert.Equal(0, f.EndType)
            Assert.Equal(1.5, f.X)
            Assert.Equal(-3.124, f.Y, 6)
        End Using
        Assert.Equal(1, Hensu.DataFlg)
    End Sub
End Class
