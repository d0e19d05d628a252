' Partial class of the main form that routes menu and toolbar clicks to the matching settings tab
' and adds a free-form block in one of five slots before rebuilding the drawing data. It also
' picks the mouse edit mode for the drawing canvas and swaps diagrams and input groups when the
' foundation type, design method or wave-pressure formula changes. State is shared through the
' Hensu module, mb_MouseEditMode, Mouse_sw and the mb_Disp flags. Each edit-mode handler calls
' EditMode_Clear before setting its new mode. Each CheckedChanged handler acts only for the radio
' button that became checked.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The sender is compared by Name against each menu item and its toolbar twin, and both of a
    ''' pair open the same TabControl through ToolStrip2ClickAction. A sender that matches no pair
    ''' does nothing. The 杭条件 pair is disabled in gravity mode by 基礎RadioButtonChangedAction, so
    ''' disabled controls raise no Click and that branch runs only in pile mode.
    ''' </summary>
    Private Sub 壁体構成ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 壁体構成ToolStripMenuItem.Click, ToolStripButton壁体.Click, ToolStripButton外力.Click, ToolStripButton設計.Click, 外力諸元ToolStripMenuItem.Click, 設計条件ToolStripMenuItem.Click, ToolStripButton支持.Click, 支持層ToolStripMenuItem.Click, ToolStripButton水位.Click, 水位ToolStripMenuItem.Click, ToolStripButton検討ケース.Click, 検討ケースToolStripMenuItem.Click, ToolStripButton杭条件.Click, 杭条件ToolStripMenuItem.Click

        If sender.name = 壁体構成ToolStripMenuItem.Name Or sender.name = ToolStripButton壁体.Name Then
            ToolStrip2ClickAction(TabControl壁体)
        ElseIf sender.name = 設計条件ToolStripMenuItem.Name Or sender.name = ToolStripButton設計.Name Then
            ToolStrip2ClickAction(TabControl設計)
        ElseIf sender.name = 検討ケースToolStripMenuItem.Name Or sender.name = ToolStripButton検討ケース.Name Then
            ToolStrip2ClickAction(TabControl検討ケース)
        ElseIf sender.name = 支持層ToolStripMenuItem.Name Or sender.name = ToolStripButton支持.Name Then
            ToolStrip2ClickAction(TabControl支持)
        ElseIf sender.name = 外力諸元ToolStripMenuItem.Name Or sender.name = ToolStripButton外力.Name Then
            ToolStrip2ClickAction(TabControl外力)
        ElseIf sender.name = 水位ToolStripMenuItem.Name Or sender.name = ToolStripButton水位.Name Then
            ToolStrip2ClickAction(TabControl水位)
        ElseIf sender.name = 杭条件ToolStripMenuItem.Name Or sender.name = ToolStripButton杭条件.Name Then
            ToolStrip2ClickAction(TabControl杭条件)
        End If

    End Sub
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        '任意形状のブロックを追加する
        dim i  as integer
        EditMode_Clear()
        ' -1 means no free slot until the loop finds one.
        Hensu.SelBlkNo = -1
        ' Slots 0 to 4 are scanned and the first with UseFlg 0 wins. For example, if slots 0 and 1
        ' are in use, slot 2 is chosen. If all five are in use, the message is shown and nothing
        ' else changes.
        For i = 0 To 4
            If Hensu.Blk(i).UseFlg = 0 Then
                Hensu.SelBlkNo = i
                Exit For
            End If
        Next
        If Hensu.SelBlkNo < 0 Then
            MsgBox("ブロック数が最大数に達しています。" & vbCrLf & "登録できません。", MsgBoxStyle.Information, "エラー")
            Exit Sub
        End If

        BlkPushNo = 0

        ' ShowDialog blocks until the dialog closes, and Hensu.SelBlkNo still holds the free slot
        ' found above.
        frmBlock任意形状.ShowDialog()

        ' Any EndType other than 0 leaves the slot unused and BlkNum unchanged, so a cancelled
        ' dialog uses up no slot.
        If frmBlock任意形状.EndType = 0 Then '保存で閉じる時
            Hensu.Blk(Hensu.SelBlkNo).UseFlg = 1
            Hensu.BlkNum = Hensu.BlkNum + 1

            ' The slot's derived data is built only after it is flagged used and counted, and then
            ' Mk_Dan_xyminmax(0) and Mk_Dan_scl run in that order.
            MakeDXY(Hensu.SelBlkNo)
            Mk_Dan_xyminmax(0)
            Mk_Dan_scl()
        End If

        ' The canvas repaints whether the dialog was saved or cancelled.
        PicMain.Refresh()
    End Sub

    Private Sub RadioButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.Click
        ' The previous edit mode is cleared before the new one is set, so two modes are never
        ' active at once.
        EditMode_Clear()
        ' Checked is flipped by hand, so clicking the same button acts as a toggle. Mode and
        ' message are set only when it ends up checked.
        If sender.Checked = False Then
            sender.Checked = True
        Else
            sender.Checked = False
        End If
        If sender.Checked = True Then
            ' Mode 2 shows message index 2*6 = 12.
            mb_MouseEditMode = 2
            Mouse_sw = 0
            Call Disp_Message(2 * 6)
        End If
    End Sub
    Private Sub RadioButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton8.Click
        EditMode_Clear()
        If sender.Checked = False Then
            sender.Checked = True
        Else
            sender.Checked = False
        End If
        If sender.Checked = True Then
            ' Mode 5 shows message index 2*10 = 20.
            mb_MouseEditMode = 5
            Mouse_sw = 0
            Call Disp_Message(2 * 10)
        End If
    End Sub
    Private Sub RadioButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton7.Click
        EditMode_Clear()
        If sender.Checked = False Then
            sender.Checked = True
        Else
            sender.Checked = False
        End If
        If sender.Checked = True Then
            ' Mode 3 shows message index 7*2 = 14, and unlike the other modes it also clears the
            ' current selection.
            mb_MouseEditMode = 3
            Mouse_sw = 0
            Call Disp_Message(7 * 2)
            Call SelectedClear()
        End If
    End Sub
    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        EditMode_Clear()
        If sender.Checked = False Then
            sender.Checked = True
        Else
            sender.Checked = False
        End If
        If sender.Checked = True Then
            ' Mode 6 shows message index 2*10+1 = 21.
            mb_MouseEditMode = 6
            Mouse_sw = 0
            Call Disp_Message(2 * 10 + 1)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves four buttons, and each button's mode comes from its Tag instead of a
    ''' literal.
    ''' </summary>
    Private Sub RadioButton30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton30.Click, _
                                                                                                         RadioButton33.Click, _
                                                                                                         RadioButton32.Click, _
                                                                                                         RadioButton31.Click
        Dim MouseEditMode As Integer

        EditMode_Clear()

        If sender.Checked = False Then
            sender.Checked = True
        Else
            sender.Checked = False
        End If
        If sender.Checked = True Then
            ' Val reads the leading number of the Tag. A Tag of "3" gives mode 3 and message 30,
            ' and an empty or non-numeric Tag gives 0.
            MouseEditMode = Val(sender.tag)
            mb_MouseEditMode = MouseEditMode
            Call Disp_Message(MouseEditMode * 10)

            ' The dimension display flag is set only when a button is switched on and is not reset
            ' here when it is switched off.
            mb_DispSunpouP = True
        End If

    End Sub

    Private Sub RadioButton62_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton63.Click, RadioButton62.Click

        Dim MouseEditMode As Integer

        EditMode_Clear()

        If sender.checked = False Then
            sender.checked = True
        Else
            sender.checked = False
        End If
        If sender.checked = True Then
            ' This works like the RadioButton30 group but sets mb_DispDoatuP.
            MouseEditMode = Val(sender.tag)
            mb_MouseEditMode = MouseEditMode
            Call Disp_Message(MouseEditMode * 10)
            mb_DispDoatuP = True
        End If
    End Sub

    Private Sub RadioButton64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton65.Click, RadioButton64.Click

        Dim MouseEditMode As Integer

        EditMode_Clear()

        If sender.checked = False Then
            sender.checked = True
        Else
            sender.checked = False
        End If
        If sender.checked = True Then
            ' The body matches the RadioButton62/63 handler and sets the same mb_DispDoatuP flag.
            MouseEditMode = Val(sender.tag)
            mb_MouseEditMode = MouseEditMode
            Call Disp_Message(MouseEditMode * 10)
            mb_DispDoatuP = True
        End If
    End Sub

    Private Sub Button17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button17.Click
        DGuideLineSw = 1
        ' Val of blank or non-numeric text gives 0, and that value is passed to funMarume with
        ' 0.001 and 0.
        Doa.DPitch = funMarume(Val(TextBox24.Text), 0.001, 0)
        ' Invalidate queues a repaint instead of painting at once as Refresh does.
        PicMain.Invalidate()
    End Sub

    Private Sub Radio基礎形状_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio重力式.CheckedChanged, Radio杭式.CheckedChanged
        基礎RadioButtonChangedAction(sender)
    End Sub
    ''' <summary>
    ''' Shows Img in Pic and disposes the picture it replaces, so a diagram swapped on every click
    ''' or focus change holds no image files or GDI handles.
    ''' </summary>
    Private Sub SetBackgroundImage(ByVal Pic As PictureBox, ByVal Img As Image)
        ' The old image is read before the new one is assigned and disposed only after, so the box
        ' never shows a disposed image.
        Dim OldImg As Image = Pic.BackgroundImage
        Pic.BackgroundImage = Img
        If OldImg IsNot Nothing Then OldImg.Dispose()
    End Sub

    Private Sub 基礎RadioButtonChangedAction(ByVal WRadio As RadioButton)

        ' CheckedChanged fires for both the button being unchecked and the one being checked, so
        ' this exit makes the body run once per switch.
        If WRadio.Checked = False Then
            Exit Sub
        End If

        If WRadio.Name = Radio重力式.Name Then
            ' Image.FromFile throws if the file is missing and keeps the file open while the image
            ' lives, which is why the replaced picture is disposed.
            Dim a As System.Drawing.Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH & "/Material/mng基礎重力式.png")
            SetBackgroundImage(Pic基礎形状, a)
            Pic基礎形状.BackgroundImageLayout = ImageLayout.Center

            ' Exactly one of the two foundation tabs is enabled at a time.
            TabPage重力式.Enabled = True
            TabPage杭式.Enabled = False
            Btn他外力部分係数集中.Visible = True
            Btn他外力部分係数分布.Visible = True


            ' Disabling both pile-condition controls keeps the tab switcher from opening the pile
            ' tab in gravity mode.
            ToolStripButton杭条件.Enabled = False
            杭条件ToolStripMenuItem.Enabled = False

        Else
            Dim a As System.Drawing.Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH & "/Material/mng基礎杭式.png")
            SetBackgroundImage(Pic基礎形状, a)
            Pic基礎形状.BackgroundImageLayout = ImageLayout.Center

            TabPage重力式.Enabled = False
            TabPage杭式.Enabled = True
            Btn他外力部分係数集中.Visible = False
            Btn他外力部分係数分布.Visible = False

            ToolStripButton杭条件.Enabled = True
            杭条件ToolStripMenuItem.Enabled = True

        End If
    End Sub
    Private Sub Radio検討方法_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioAnzen.CheckedChanged, RadioBubun.CheckedChanged
        検討方法RadioButtonChangedAction(sender)
    End Sub
    ''' <summary>
    ''' 安全率法 (RadioAnzen, Jo.Kento方法 0) offers the safety-factor inputs, 部分係数法 (RadioBubun,
    ''' 1) the partial-factor ones. The two pile-head groups share one place (frmMain_Load), so
    ''' only one of them is shown.
    ''' </summary>
    Private Sub 検討方法RadioButtonChangedAction(ByVal WRadio As RadioButton)

        ' As for the foundation buttons, only the newly checked button drives the UI.
        If WRadio.Checked = False Then
            Exit Sub
        End If

        ' Only RadioAnzen gives True, so RadioBubun or any other sender counts as partial-factor
        ' mode.
        Dim AnzenSw As Boolean = (WRadio.Name = RadioAnzen.Name)

        Group安全率.Enabled = AnzenSw
        Group部分係数.Enabled = Not AnzenSw
        GroupBox杭式安全率.Enabled = AnzenSw
        GroupBox杭式部分係数.Enabled = Not AnzenSw
        ' These two groups are toggled with Visible rather than Enabled because they sit in the
        ' same place.
        GroupBox杭頭部検討内容安全.Visible = AnzenSw
        GroupBox杭頭部検討内容部分.Visible = Not AnzenSw
    End Sub
    Private Sub 波圧式RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Radio合田式.CheckedChanged, Radio砕波.CheckedChanged, Radio重複波.CheckedChanged, Radio津波式B.CheckedChanged, Radio津波式A.CheckedChanged, Radio津波式C.CheckedChanged, Radio津波式D.CheckedChanged
        波圧式RadioButtonChangedAction(sender)
    End Sub

    Public Sub 波圧式RadioButtonChangedAction(ByVal WRadio As RadioButton)

        If WRadio.Checked = False Then
            Exit Sub
        End If

        ' 重複波 reuses the 砕波 diagram, and the two differ in which panel shows: the wavelength panel
        ' here and the incidence-angle panel for 砕波.
        If WRadio.Name = Radio重複波.Name Then
            Dim a As System.Drawing.Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH & "/Material/mng波圧砕波.png")
            SetBackgroundImage(Pic波圧形状, a)
            Pic波圧形状.BackgroundImageLayout = ImageLayout.Center
            Group波高.Visible = True
            Group波圧式.Visible = True
            Group津波式AB.Visible = False
            Group津波式C.Visible = False
            Group津波式D.Visible = False

            Group波高.Text = "設計波高H"
            Group波圧式.Text = "波圧式－重複波詳細"
            ' The group is 80 high for 重複波 and 砕波 and 400 for 合田式, which must also fit Panel合田式.
            Group波圧式.Height = 80

            Panel合田式.Visible = False
            Panel入射角.Visible = False
            Panel波長.Visible = True

        ElseIf WRadio.Name = Radio砕波.Name Then
            Dim a As System.Drawing.Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH & "/Material/mng波圧砕波.png")
            SetBackgroundImage(Pic波圧形状, a)
            Pic波圧形状.BackgroundImageLayout = ImageLayout.Center

            Group波高.Visible = True
            Group波圧式.Visible = True
            Group津波式AB.Visible = False
            Group津波式C.Visible = False
            Group津波式D.Visible = False


            Group波高.Text = "設計波高H"
            Group波圧式.Text = "波圧式－砕波詳細"
            Group波圧式.Height = 80

            Panel合田式.Visible = False
            Panel入射角.Visible = True
            Panel波長.Visible = False
        ElseIf WRadio.Name = Radio合田式.Name Then
            Dim a As System.Drawing.Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH & "/Material/mng波圧合田式.png")
            SetBackgroundImage(Pic波圧形状, a)
            Pic波圧形状.BackgroundImageLayout = ImageLayout.Center
            Group波高.Visible = True
            Group波圧式.Visible = True
            Group津波式AB.Visible = False
            Group津波式C.Visible = False
            Group津波式D.Visible = False

            Group波高.Text = "設計波高HD"
            Group波圧式.Text = "波圧式－合田式詳細"
            Group波圧式.Height = 400

            Panel合田式.Visible = True
            Panel入射角.Visible = False
            Panel波長.Visible = True

        ElseIf WRadio.Name = Radio津波式A.Name Then
            Dim a As System.Drawing.Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH & "/Material/mng津波式AB.png")
            SetBackgroundImage(Pic波圧形状, a)
            Pic波圧形状.BackgroundImageLayout = ImageLayout.Center
            ' The tsunami branches hide Group波圧式 and leave its panels and height as the last wave
            ' formula set them. Those values show again only after a wave formula is picked.
            Group波高.Visible = False
            Group波圧式.Visible = False
            Group津波式AB.Visible = True
            Group津波式C.Visible = False
            Group津波式D.Visible = False
            Group津波式AB.Text = "津波式－谷本式詳細"
            ' 津波式A and B share one group and diagram, and only the group title and the LblP1
            ' coefficient differ (2.2 versus 3.0).
            LblP1.Text = "P1=2.2ρ0gai"

        ElseIf WRadio.Name = Radio津波式B.Name Then
            Dim a As System.Drawing.Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH & "/Material/mng津波式AB.png")
            SetBackgroundImage(Pic波圧形状, a)
            Pic波圧形状.BackgroundImageLayout = ImageLayout.Center
            Group波高.Visible = False
            Group波圧式.Visible = False
            Group津波式AB.Visible = True
            Group津波式C.Visible = False
            Group津波式D.Visible = False
            Group津波式AB.Text = "津波式－修正谷本式詳細"
            LblP1.Text = "P1=3.0ρ0gai"


        ElseIf WRadio.Name = Radio津波式C.Name Then
            If WRadio.Checked = True Then
                ' 津波式C and D share the CD diagram, but each has its own input group.
                Dim a As System.Drawing.Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH & "/Material/mng津波式CD.png")
                SetBackgroundImage(Pic波圧形状, a)
                Pic波圧形状.BackgroundImageLayout = ImageLayout.Center
                Group波高.Visible = False
                Group波圧式.Visible = False
                Group津波式AB.Visible = False
                Group津波式C.Visible = True
                Group津波式D.Visible = False
            End If
        ElseIf WRadio.Name = Radio津波式D.Name Then
            If WRadio.Checked = True Then
                Dim a As System.Drawing.Image = System.Drawing.Image.FromFile(Hensu.Kyo_PATH & "/Material/mng津波式CD.png")
                SetBackgroundImage(Pic波圧形状, a)
                Pic波圧形状.BackgroundImageLayout = ImageLayout.Center
                Group波高.Visible = False
                Group波圧式.Visible = False
                Group津波式AB.Visible = False
                Group津波式C.Visible = False
                Group津波式D.Visible = True
            End If
        End If
    End Sub


    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        ' GroupBox22 follows the box's state after the click. Only Click is handled, so setting
        ' Checked from code does not update GroupBox22.
        If sender.checked = True Then
            GroupBox22.Enabled = True
        Else
            GroupBox22.Enabled = False

        End If
    End Sub
End Class
