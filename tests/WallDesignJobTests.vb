Imports System.Reflection
Imports WindowsApplication1

''' <summary>
''' The wall-body (壁体) and design-condition (設計) jobs of the main window, run as the program runs
''' them: the main window is its default instance (the dialogs reach it by that name), the pages
''' are opened with the toolbar, the buttons are pressed with PerformClick and the dialogs the
''' program opens are answered with Modal. The forms are shown, so a display is needed (Xvfb).
''' </summary>
Public Class WallDesignJobTests

    ' The default instance reads its data files from its working folder, where the build puts
    ' them. Every test starts from Syokika's empty design shown on the form.
    Private Shared Function Main() As frmMain
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Environment.CurrentDirectory = dir
        Hensu.Kyo_PATH = dir
        ' A fresh main window, as at a start: its Load hands its items to the modules.
        WindowsApplication1.My.MyProject.Forms.frmMain = Nothing
        Dim f As frmMain = WindowsApplication1.My.MyProject.Forms.frmMain
        f.Show()
        Hensu.Syokika()
        Return f
    End Function

    ' Shows the data set by the test on the form, as a file read does, and opens a page.
    Private Shared Sub Open(ByVal f As frmMain, ByVal page As ToolStripButton)
        f.SetValue()
        Hensu.DataFlg = 0
        page.PerformClick()
        Application.DoEvents()
    End Sub

    ' Runs a step inside the dialog's own message loop, so a message box it opens can be answered.
    Private Shared Sub Later(ByVal d As Form, ByVal a As MethodInvoker)
        d.BeginInvoke(a)
    End Sub

    ' A mouse event on the drawing, as the picture box gets it.
    Private Shared Sub Mouse(ByVal c As Control, ByVal name As String, ByVal b As MouseButtons, ByVal x As Integer, ByVal y As Integer)
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {New MouseEventArgs(b, 1, x, y, 0)})
    End Sub

    Private Shared Sub Fill(ByVal g As AEC_GRID, ByVal xy() As Double)
        For i As Integer = 0 To xy.Length \ 2 - 1
            g.Rows(i).Cells(0).Value = Format(xy(2 * i), "0.000")
            g.Rows(i).Cells(1).Value = Format(xy(2 * i + 1), "0.000")
        Next
    End Sub

    ' The view of the drawing: the model point at a pixel, and pixels per metre.
    Private Shared Function At(ByVal f As frmMain, ByVal x As Integer, ByVal y As Integer) As PointF
        Dim kx, ky As Double
        f.GzToKz(x, y, kx, ky)
        Return New PointF(CSng(kx), CSng(ky))
    End Function
    Private Shared Function Scale(ByVal f As frmMain) As Double
        Return 100.0 / (At(f, 100, 0).X - At(f, 0, 0).X)
    End Function

    ' 壁体: 登録 opens the block editor on the first free slot. A counter-clockwise outline is
    ' stored clockwise, the unit weights come from the preset button, and the drawing's levels
    ' follow the new block.
    <Fact>
    Public Sub WallBody_RegisterBlock_StoredClockwise_DrawingFollows()
        Dim f As frmMain = Main()
        Open(f, f.ToolStripButton壁体)
        Using m As New Modal
            m.Answer(Sub(d)
                         Dim b As frmBlock任意形状 = CType(d, frmBlock任意形状)
                         b.TextBox1.Text = "本体"
                         b.Button5.PerformClick()       ' 鉄筋コンクリート
                         Fill(b.AeC_GRID1, {0, 0, 3, 0, 3, 4})
                         b.Button3.PerformClick()       ' OK
                     End Sub)
            f.Button20.PerformClick()
        End Using

        Assert.Equal(1, Hensu.Blk(0).UseFlg)
        Assert.Equal(1, Hensu.BlkNum)
        Assert.Equal("本体", Hensu.Blk(0).Name)
        Assert.Equal(Hensu.TJ.TCH, Hensu.Blk(0).TJ(0))
        Assert.Equal(Hensu.TJ.TCW, Hensu.Blk(0).TJ(2))
        Assert.Equal(3, Hensu.Blk(0).NP)
        Assert.Equal(New PointF(0, 0), Hensu.Blk(0).P(0))
        Assert.Equal(New PointF(3, 4), Hensu.Blk(0).P(1))
        Assert.Equal(New PointF(3, 0), Hensu.Blk(0).P(2))
        ' The letter sits at the mean of the vertices.
        Assert.Equal(2.0, Hensu.Blk(0).BX, 6)
        Assert.Equal(4.0 / 3.0, Hensu.Blk(0).BY, 6)
        Assert.Equal(4.0, Hensu.TenbaLv)
        Assert.Equal(0.0, Hensu.TeimenLv)
        Assert.Equal(3.0, Hensu.TeimenB)
        Assert.Equal(1, Hensu.DataFlg)
    End Sub

    ' OK is refused with a message while the outline has no point, fewer than three, or fewer
    ' than three distinct ones; cancelling then leaves the slot free.
    <Fact>
    Public Sub BlockEditor_RefusesShortOutlines_CancelLeavesSlotFree()
        Dim f As frmMain = Main()
        Open(f, f.ToolStripButton壁体)
        Using m As New Modal
            m.Answer(Sub(d)
                         Dim b As frmBlock任意形状 = CType(d, frmBlock任意形状)
                         Later(d, Sub()
                                      b.Button3.PerformClick()
                                      Fill(b.AeC_GRID1, {0, 0, 2, 0})
                                      b.Button3.PerformClick()
                                      Fill(b.AeC_GRID1, {0, 0, 2, 0, 0, 0})
                                      b.Button3.PerformClick()
                                      b.Button4.PerformClick()   ' キャンセル
                                  End Sub)
                     End Sub)
            m.Close(DialogResult.OK)
            m.Close(DialogResult.OK)
            m.Close(DialogResult.OK)
            f.Button20.PerformClick()
            Assert.Equal(4, m.Texts.Count)
            Assert.Contains("構成点座標が入力されていません。", m.Texts(1))
            Assert.Contains("ブロック構成点は最低３点以上必要です。", m.Texts(2))
            Assert.Contains("重複していない構成点が３点以上必要です。", m.Texts(3))
        End Using
        Assert.Equal(0, Hensu.Blk(0).UseFlg)
        Assert.Equal(0, Hensu.BlkNum)
    End Sub

    ' 編集 mode: the first click on the drawing picks the nearest block, the second opens it in
    ' the editor as it stands. キャンセル keeps it; OK stores the moved point.
    <Fact>
    Public Sub BlockEditor_EditFromDrawing_CancelKeeps_OKStores()
        Dim f As frmMain = Main()
        Hensu.BlkNum = 1
        Hensu.Blk(0).UseFlg = 1
        Hensu.Blk(0).Name = "基礎"
        Hensu.Blk(0).Bno = 0
        Hensu.Blk(0).NP = 4
        Hensu.Blk(0).SetP(0, 0.0, 0.0)
        Hensu.Blk(0).SetP(1, 0.0, 1.0)
        Hensu.Blk(0).SetP(2, 4.0, 1.0)
        Hensu.Blk(0).SetP(3, 4.0, 0.0)
        Open(f, f.ToolStripButton壁体)
        f.RadioButton6.PerformClick()                  ' 編集

        For Each ok As Boolean In {False, True}
            Using m As New Modal
                m.Answer(Sub(d)
                             Dim b As frmBlock任意形状 = CType(d, frmBlock任意形状)
                             Assert.Equal("基礎", b.TextBox1.Text)
                             Assert.Equal("4.000", CStr(b.AeC_GRID1.Rows(2).Cells(0).Value))
                             b.AeC_GRID1.Rows(2).Cells(1).Value = "2.000"
                             If ok Then b.Button3.PerformClick() Else b.Button4.PerformClick()
                         End Sub)
                Mouse(f.PicMain, "OnMouseDown", MouseButtons.Left, 10, 10)
                Mouse(f.PicMain, "OnMouseDown", MouseButtons.Left, 10, 10)
                Assert.Equal(1, m.Texts.Count)
            End Using
            Assert.Equal(If(ok, 2.0F, 1.0F), Hensu.Blk(0).P(2).Y)
            Assert.Equal(If(ok, 1, 0), Hensu.DataFlg)
            Assert.Equal(0, Hensu.Blk(0).Selected)
        Next
        Assert.Equal(2.0, Hensu.TenbaLv)
        Assert.Equal(1, Hensu.BlkNum)
    End Sub

    ' The drawing: a click in zoom-in mode scales by 1.25 about the clicked point, a click in
    ' zoom-out mode by 0.8, a dragged box fills the view, the wheel zooms about the cursor, and
    ' 全表示 brings the whole wall back.
    <Fact>
    Public Sub Drawing_ZoomClickBoxAndFullView()
        Dim f As frmMain = Main()
        Hensu.BlkNum = 1
        Hensu.Blk(0).UseFlg = 1
        Hensu.Blk(0).NP = 4
        Hensu.Blk(0).SetP(0, 0.0, 0.0)
        Hensu.Blk(0).SetP(1, 0.0, 5.0)
        Hensu.Blk(0).SetP(2, 2.0, 5.0)
        Hensu.Blk(0).SetP(3, 2.0, 0.0)
        Open(f, f.ToolStripButton壁体)
        Dim pic As PictureBox = f.PicMain
        Dim cx As Integer = pic.ClientSize.Width \ 2
        Dim cy As Integer = pic.ClientSize.Height \ 2

        f.Btn全表示.PerformClick()
        Dim s0 As Double = Scale(f)
        Dim o0 As PointF = At(f, 0, 0)
        ' The whole wall is in view.
        Assert.True(o0.X < 0 And At(f, pic.ClientSize.Width, 0).X > 2)
        Assert.True(o0.Y > 5 And At(f, 0, pic.ClientSize.Height).Y < 0)

        f.Button6.PerformClick()                       ' 拡大
        Dim k As PointF = At(f, cx + 40, cy - 30)
        Mouse(pic, "OnMouseDown", MouseButtons.Left, cx + 40, cy - 30)
        Mouse(pic, "OnMouseUp", MouseButtons.Left, cx + 40, cy - 30)
        Assert.Equal(s0 * 1.25, Scale(f), 3)
        Assert.Equal(k.X, At(f, cx, cy).X, 2)
        Assert.Equal(k.Y, At(f, cx, cy).Y, 2)

        f.Button7.PerformClick()                       ' 縮小
        Mouse(pic, "OnMouseDown", MouseButtons.Left, cx, cy)
        Mouse(pic, "OnMouseUp", MouseButtons.Left, cx, cy)
        Assert.Equal(s0, Scale(f), 3)

        ' A box from the wall's foot to its crest fills the view with it.
        f.Button6.PerformClick()
        Dim a As PointF = At(f, cx - 20, cy + 60)
        Dim b As PointF = At(f, cx + 20, cy - 60)
        Mouse(pic, "OnMouseDown", MouseButtons.Left, cx - 20, cy + 60)
        Mouse(pic, "OnMouseUp", MouseButtons.Left, cx + 20, cy - 60)
        Assert.True(Scale(f) > s0 * 2)
        Assert.True(At(f, 0, 0).Y >= b.Y - 0.01 And At(f, 0, pic.ClientSize.Height).Y <= a.Y + 0.01)
        Assert.Equal((a.X + b.X) / 2, At(f, cx, cy).X, 1)

        ' The wheel zooms in about the point under the cursor, which stays where it is.
        Dim w As PointF = At(f, cx - 50, cy + 20)
        Dim s1 As Double = Scale(f)
        GetType(Control).GetMethod("OnMouseWheel", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(pic, New Object() {New MouseEventArgs(MouseButtons.None, 0, cx - 50, cy + 20, 120)})
        Assert.Equal(s1 * 1.25, Scale(f), 3)
        Assert.Equal(w.X, At(f, cx - 50, cy + 20).X, 2)
        Assert.Equal(w.Y, At(f, cx - 50, cy + 20).Y, 2)

        f.Btn全表示.PerformClick()
        Assert.Equal(s0, Scale(f), 3)
        Assert.Equal(o0.X, At(f, 0, 0).X, 3)
        Assert.Equal(o0.Y, At(f, 0, 0).Y, 3)
    End Sub

    ' 設計 and 外力: the project name goes to the title, its box and the data; 土圧詳細 edits the
    ' earth pressure, ω per case and the directly entered passive pressure, and the page's labels
    ' show the new values.
    <Fact>
    Public Sub DesignConditions_ProjectName_EarthPressureDetails()
        Dim f As frmMain = Main()
        Hensu.Jo.GName = "旧名称"
        Hensu.Kento(0).Sw = 1
        Hensu.Kento(0).Name = "常時"
        Hensu.CaseNoG = 0
        Open(f, f.ToolStripButton壁体)

        Using m As New Modal
            m.Answer(Sub(d)
                         Dim g As frm業務名称 = CType(d, frm業務名称)
                         Assert.Equal("旧名称", g.TextBox34.Text)
                         g.TextBox34.Text = "試験胸壁"
                         g.ButtonOK.PerformClick()
                     End Sub)
            f.Btn業務名称.PerformClick()
        End Using
        Assert.Equal("試験胸壁", Hensu.Jo.GName)
        Assert.Equal("試験胸壁", f.Label37.Text)
        Assert.Equal("試験胸壁", f.TxtGName.Text)
        Assert.Equal(1, Hensu.DataFlg)

        Hensu.DataFlg = 0
        f.ToolStripButton外力.PerformClick()
        f.TabControl外力.SelectedTab = f.TabPage土圧
        Using m As New Modal
            m.Answer(Sub(d)
                         Dim g As frm土圧詳細 = CType(d, frm土圧詳細)
                         g.Txtβ0.Text = "5"
                         g.TxtΦ1.Text = "35.04"
                         g.AeC_GRIDω.Rows(0).Cells(3).Value = "0.25"
                         g.ChkDISw.Checked = True
                         Fill(g.AeC_GRID受働, {-1.0, 10.0, -3.0, 25.0})
                         g.ButtonOK.PerformClick()
                     End Sub)
            f.Button19.PerformClick()
        End Using
        Assert.Equal(5.0, Hensu.Doa.β(0))
        Assert.Equal(35.0, Hensu.Doa.Φ(1))
        Assert.Equal(0.25, Hensu.Doa.ωKnt(0, 0))
        Assert.Equal(1, Hensu.Doa.DISw)
        Assert.Equal(2, Hensu.Doa.NP(0))
        Assert.Equal(-3.0, Hensu.Doa.Y(0, 1))
        Assert.Equal(25.0, Hensu.Doa.P(0, 1))
        Assert.Equal(1, Hensu.DataFlg)
        Assert.Equal("5.0", f.Label125.Text)
        Assert.Equal("35.0", f.Label144.Text)
        Assert.Equal("0.250", f.Label139.Text)
    End Sub

    ' キャンセル and an unchanged OK leave the data and DataFlg alone; the passive-pressure grid
    ' keeps the points of each case when the case is switched; a second layer shows Φ上/Φ下.
    <Fact>
    Public Sub EarthPressureDetails_CancelKeeps_CasesKeepTheirPoints()
        Dim f As frmMain = Main()
        Hensu.Doa.β(0) = 2.0
        Open(f, f.ToolStripButton外力)
        f.TabControl外力.SelectedTab = f.TabPage土圧
        ' The dialog is one default instance, and Modal answers a form once, so each opening
        ' has its own Modal.
        Using m As New Modal
            m.Answer(Sub(d)
                         Dim g As frm土圧詳細 = CType(d, frm土圧詳細)
                         g.Txtβ0.Text = "7"
                         g.ButtonCancel.PerformClick()
                     End Sub)
            f.Button19.PerformClick()
        End Using
        Assert.Equal(2.0, Hensu.Doa.β(0))
        Using m As New Modal
            m.Answer(Sub(d) CType(d, frm土圧詳細).ButtonOK.PerformClick())
            f.Button19.PerformClick()
        End Using
        Assert.Equal(2.0, Hensu.Doa.β(0))
        Assert.Equal(0, Hensu.DataFlg)

        Using m As New Modal
            m.Answer(Sub(d)
                         Dim g As frm土圧詳細 = CType(d, frm土圧詳細)
                         ' The boxes of the switches follow them.
                         Assert.False(g.AeC_GRID受働.Enabled)
                         Assert.False(g.TxtΦ20.Enabled)
                         g.ChkDISw.Checked = True
                         g.Chk2層0.Checked = True
                         Assert.True(g.AeC_GRID受働.Enabled)
                         Assert.True(g.TxtΦ20.Enabled)
                         g.TxtΦ20.Text = "28"
                         Fill(g.AeC_GRID受働, {1.0, 5.0, 0.0, 8.0})
                         g.CmbCase.SelectedIndex = 2
                         Assert.Equal("", CStr(g.AeC_GRID受働.Rows(0).Cells(0).Value))
                         Fill(g.AeC_GRID受働, {2.0, 1.0, 1.0, 2.0, 0.0, 3.0})
                         g.CmbCase.SelectedIndex = 0
                         Assert.Equal("8.000", CStr(g.AeC_GRID受働.Rows(1).Cells(1).Value))
                         g.ButtonOK.PerformClick()
                     End Sub)
            f.Button19.PerformClick()
        End Using
        Assert.Equal(2, Hensu.Doa.NP(0))
        Assert.Equal(3, Hensu.Doa.NP(2))
        Assert.Equal(3.0, Hensu.Doa.P(2, 2))
        Assert.Equal(0, Hensu.Doa.NP(1))
        Assert.Equal(1, Hensu.Doa.SouN(0))
        Assert.Equal(28.0, Hensu.Doa.Φ2(0))
        Assert.Equal("Φ上", f.Label119.Text)
        Assert.Equal("28.0", f.Label211.Text)
        Assert.Equal(1, Hensu.DataFlg)
    End Sub

    ' The project name: キャンセル returns Endtype 0 and keeps the name; OK unchanged returns 1
    ' and leaves the data unmarked.
    <Fact>
    Public Sub ProjectName_CancelAndUnchangedOK_KeepData()
        Dim f As frmMain = Main()
        Hensu.Jo.GName = "胸壁"
        Open(f, f.ToolStripButton壁体)
        Using m As New Modal
            m.Answer(Sub(d)
                         CType(d, frm業務名称).TextBox34.Text = "別名"
                         CType(d, frm業務名称).ButtonCancel.PerformClick()
                     End Sub)
            f.Btn業務名称.PerformClick()
        End Using
        Assert.Equal(0, WindowsApplication1.My.MyProject.Forms.frm業務名称.Endtype)
        Using m As New Modal
            m.Answer(Sub(d) CType(d, frm業務名称).ButtonOK.PerformClick())
            f.Btn業務名称.PerformClick()
        End Using
        Assert.Equal(1, WindowsApplication1.My.MyProject.Forms.frm業務名称.Endtype)
        Assert.Equal("胸壁", Hensu.Jo.GName)
        Assert.Equal("胸壁", f.Label37.Text)
        Assert.Equal(0, Hensu.DataFlg)
    End Sub

    ' The option dialogs: オプション－共通 stores the X,Y switch; オプション－杭式 refuses X = 0
    ' with a message and stays open, then stores its values rounded to 0.1 (X to a whole number)
    ' and switches the main window's pile-head method.
    <Fact>
    Public Sub OptionDialogs_StoreTheirSwitches_PileOptionRefusesX0()
        Dim f As frmMain = Main()
        Hensu.Jo.KisoPtn = 1
        Open(f, f.ToolStripButton設計)
        f.TabControl設計.SelectedTab = f.TabPage共通
        Using m As New Modal
            m.Answer(Sub(d)
                         Dim o As frmOption共通 = CType(d, frmOption共通)
                         Assert.True(o.RadioWXYSw0.Checked)
                         o.RadioWXYSw1.Checked = True
                         o.ButtonOK.PerformClick()
                     End Sub)
            f.BtnOption共通.PerformClick()
        End Using
        Assert.Equal(1, Hensu.Jo.WXYSw)
        Assert.Equal(1, Hensu.DataFlg)

        Hensu.DataFlg = 0
        f.TabControl設計.SelectedTab = f.TabPage杭式
        Using m As New Modal
            m.Answer(Sub(d)
                         Dim o As frm杭条件オプション = CType(d, frm杭条件オプション)
                         Later(d, Sub()
                                      o.TxtX.Text = "0.4"
                                      o.ButtonOK.PerformClick()
                                      Assert.True(o.Visible)
                                      o.TxtX.Text = "12.4"
                                      o.txtAlfa41.Text = "1.26"
                                      o.Radio杭頭部方法B.Checked = True
                                      o.ButtonOK.PerformClick()
                                  End Sub)
                     End Sub)
            m.Close(DialogResult.OK)
            f.Button5.PerformClick()
            Assert.Equal(2, m.Texts.Count)
            Assert.Contains("Xに無効な値(0)が入力されています。", m.Texts(1))
        End Using
        Assert.Equal(12.0, Hensu.Kui.XofKh6)
        Assert.Equal(1.3, Hensu.Kui.AlfaofKh4(1))
        Assert.Equal(1, Hensu.Kui.KT_AB)
        Assert.True(f.Radio杭頭部方法B.Checked)
        Assert.Equal(1, Hensu.DataFlg)
    End Sub
End Class
