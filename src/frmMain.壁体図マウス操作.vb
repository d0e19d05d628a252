' Handles mouse input on the PicMain drawing surface of the main form. The edit mode in
' mb_MouseEditMode picks what a click does: zoom, edit a block's shape, move a block, delete a
' block, move a block number, or add and edit points. The step counter Mouse_sw carries
' multi-click operations across separate MouseDown events. Clicks are turned from screen pixels
' into model coordinates by GzToKz before blocks or points are searched, and edits set DataFlg,
' then recompute extents and scale before repainting. Zoom starts a rubber band on MouseDown that
' MouseMove tracks and MouseUp finishes, and other handlers keep focus, client bounds and tab
' switching in step.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatches a press by edit mode, then by button; Mouse_sw records how far a multi-click
    ''' operation has gone (0 = nothing picked yet).
    ''' </summary>
    Private Sub PicMain_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicMain.MouseDown
        Dim xk, yk As Double
        ' A negative Mouse_sw is reset to 0 only when an edit mode is active; with a negative mode
        ' the press is ignored.
        If Mouse_sw < 0 Then
            If mb_MouseEditMode < 0 Then Exit Sub
            Mouse_sw = 0
        End If
        If mb_MouseEditMode = 0 Then             '拡大
            If e.Button = Windows.Forms.MouseButtons.Left Then  'マウス左ボタンの確認
                Disp_Message(5)
                ' Keeps the press point in model units (Mouse_kxa/kya) and in pixels
                ' (Mouse_xa/ya), and turns on the rubber band that MouseMove and MouseUp read.
                GzToKz(CShort(e.X), CShort(e.Y), Mouse_kxa, Mouse_kya)
                Mouse_xa = e.X
                Mouse_ya = e.Y
                Raber_DispSW = True
                Raber_TypeSW = 0
                Mouse_sw = 1
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 'マウス右ボタンの確認
                ' Right click leaves the current edit mode.
                Call EditMode_Clear()
            End If

        ElseIf mb_MouseEditMode = 1 Then         '縮小
            If e.Button = Windows.Forms.MouseButtons.Left Then  'マウス左ボタンの確認
                ' Same as zoom-in apart from the message; MouseUp tells the two apart by mode.
                Disp_Message(7)
                GzToKz(CShort(e.X), CShort(e.Y), Mouse_kxa, Mouse_kya)
                Mouse_xa = e.X
                Mouse_ya = e.Y
                Raber_DispSW = True
                Raber_TypeSW = 0
                Mouse_sw = 1
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 'マウス右ボタンの確認
                Call EditMode_Clear()
            End If

        ElseIf mb_MouseEditMode = 2 Then        'ブロック形状
            If e.Button = Windows.Forms.MouseButtons.Left Then  'マウス左ボタンの確認
                ' First left click picks a block, second left click (anywhere) opens the shape
                ' dialog for it.
                If Mouse_sw = 0 Then
                    GzToKz(CShort(e.X), CShort(e.Y), xk, yk)
                    ' A negative result means no block was found, so Mouse_sw stays 0 and the next
                    ' click tries again.
                    SearchBlkNo = SearchBlock(xk, yk, 9999.9)
                    If 0 <= SearchBlkNo Then
                        Disp_Message(13)
                        Blk(SearchBlkNo).Selected = 1
                        Call PicMain.Refresh()
                        Mouse_sw = 1
                    Else

                    End If
                Else
                    ' These are set before the dialog opens so it edits the block picked on the
                    ' first click.
                    BlkPushNo = 1
                    SelBlkNo = SearchBlkNo
                    frmBlock任意形状.ShowDialog()           '編集ダイアログの表示
                    ' Geometry, extents and scale are rebuilt only when the dialog ends with
                    ' EndType 0.
                    If frmBlock任意形状.EndType = 0 Then    'ＯＫボタン押下
                        MakeDXY(SearchBlkNo)
                        Mk_Dan_xyminmax(0)
                        Mk_Dan_scl()
                    End If
                    ' Whether confirmed or cancelled, the selection is cleared and the mode
                    ' returns to its first step.
                    Disp_Message(12)
                    SelectedClear()
                    Mouse_sw = 0

                    Call PicMain.Refresh()
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 'マウス右ボタンの確認
                ' Right click with nothing selected leaves the mode; with a block selected it only
                ' cancels the selection.
                If Mouse_sw = 0 Then
                    Call EditMode_Clear()
                Else
                    SelectedClear()
                    Disp_Message(12)
                    Mouse_sw = 0
                    Call PicMain.Refresh()
                End If
            End If

        ElseIf mb_MouseEditMode = 3 Then        'ブロック移動
            If e.Button = Windows.Forms.MouseButtons.Left Then  'マウス左ボタンの確認
                ' Three steps: pick a block (0), pick a vertex as the move origin (1), then pick
                ' destinations (2).
                If Mouse_sw = 0 Then
                    GzToKz(CShort(e.X), CShort(e.Y), xk, yk)
                    SearchBlkNo = SearchBlock(xk, yk, 9999.9)
                    If 0 <= SearchBlkNo Then
                        Blk(SearchBlkNo).Selected = 1
                        Call PicMain.Refresh()
                        Disp_Message(15)
                        Mouse_sw = 1
                    Else

                    End If


                ElseIf Mouse_sw = 1 Then           '１つめの頂点選択
                    GzToKz(CShort(e.X), CShort(e.Y), xk, yk)
                    Dim intWorkX As Integer
                    Dim intWorkY As Integer
                    ' A return of 1 means a vertex was found and written into SearchPnt.
                    Dim rtn As Integer = SearchBlockDxy(-1, xk, yk, 9999.9, -1, SearchPnt.X, SearchPnt.Y, intWorkX, intWorkY)
                    Select Case rtn
                        Case 1              '頂点を選択したら選択色を解除し、ラバー表示でもとめる
                            SearchPntOrg.X = SearchPnt.X
                            SearchPntOrg.Y = SearchPnt.Y
                            SearchPnt_DispSw = 1
                            Call PicMain.Refresh()
                            Disp_Message(16)
                            Mouse_sw = 2
                        ' Any other result leaves Mouse_sw at 1, so the next left click retries
                        ' the vertex pick.
                        Case Else
                            '頂点を選択されなかったら再度ブロックを選択してもらう

                    End Select
                ElseIf Mouse_sw = 2 Then           '２つめの頂点選択
                    GzToKz(CShort(e.X), CShort(e.Y), xk, yk)

                    Dim SearchScl As Double
                    ' Snap tolerance shrinks as z_scl grows, e.g. z_scl 4 gives 8 / 4 = 2 model
                    ' units.
                    SearchScl = 8 / z_scl
                    Dim kentou As Integer
                    Dim work1 As Integer
                    Dim work2 As Integer

                    kentou = SearchBlockDxy(-1, xk, yk, SearchScl, -1, SearchPnt.X, SearchPnt.Y, work1, work2)
                    ' With no vertex within tolerance the raw click point is used, passed through
                    ' funMarume first when Ctrl is held.
                    If kentou <> 1 Then
                        If My.Computer.Keyboard.CtrlKeyDown = True Then
                            SearchPnt.X = funMarume(xk, 1.0, 0)
                            SearchPnt.Y = funMarume(yk, 1.0, 0)
                        Else
                            SearchPnt.X = xk
                            SearchPnt.Y = yk
                        End If
                    End If

                    Dim dx As Double
                    Dim dy As Double

                    ' Offset from the origin vertex, e.g. origin (10, 5) and destination (12, 3)
                    ' give dx = 2, dy = -2.
                    dx = SearchPnt.X - SearchPntOrg.X
                    dy = SearchPnt.Y - SearchPntOrg.Y

                    Call MoveBlk(dx, dy)

                    DataFlg = 1

                    Call Mk_Dan_xyminmax(0)
                    Call Mk_Dan_scl()

                    Call PicMain.Refresh()

                    ' The destination becomes the new origin and Mouse_sw stays 2, so each further
                    ' click moves the block again relative to where it now is.
                    SearchPntOrg.X = SearchPnt.X
                    SearchPntOrg.Y = SearchPnt.Y


                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 'マウス右ボタンの確認
                If Mouse_sw = 0 Then
                    Call EditMode_Clear()
                Else
                    ' Cancelling also hides the origin-point marker turned on when the vertex was
                    ' picked.
                    SelectedClear()
                    SearchPnt_DispSw = 0
                    Disp_Message(14)
                    Mouse_sw = 0
                    Call PicMain.Refresh()
                End If

            End If

        ElseIf mb_MouseEditMode = 4 Then         'ブロック追加


        ElseIf mb_MouseEditMode = 5 Then        'ブロック削除

            ' A single left click picks the block and asks for confirmation.
            If e.Button = Windows.Forms.MouseButtons.Left Then  'マウス左ボタンの確認
                GzToKz(CShort(e.X), CShort(e.Y), xk, yk)
                SearchBlkNo = SearchBlock(xk, yk, 9999.9)
                If 0 <= SearchBlkNo Then
                    Blk(SearchBlkNo).Selected = 1
                    Call PicMain.Refresh()
                    frmMyMsgBox.Title = "削除確認"
                    frmMyMsgBox.Msg = "選択中のブロックを削除しますか？"
                    ' Dialog is placed at the panel's left edge and centred vertically on the
                    ' form.
                    frmMyMsgBox.XPos = Me.Left + Panel壁体形状.Left
                    frmMyMsgBox.YPos = CInt(Me.Top + Me.Height / 2 - frmMyMsgBox.Height / 2)

                    frmMyMsgBox.ShowDialog()
                    ' Here EndType 1 confirms, unlike the shape dialog where 0 means OK.
                    If frmMyMsgBox.EndType = 1 Then
                        Call BlkDelete()
                        DataFlg = 1
                        ' With no blocks left the delete mode is ended.
                        If BlkNum = 0 Then
                            Call EditMode_Clear()
                        End If

                    End If
                    ' Selection is cleared and extents recomputed whether or not the block was
                    ' deleted.
                    Call SelectedClear()

                    Call Mk_Dan_xyminmax(0)
                    Call Mk_Dan_scl()

                    Call PicMain.Refresh()
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 'マウス右ボタンの確認
                Call EditMode_Clear()
            End If

        ElseIf mb_MouseEditMode = 6 Then         'ブロック番号移動
            If e.Button = Windows.Forms.MouseButtons.Left Then  'マウス左ボタンの確認
                If Mouse_sw = 0 Then
                    GzToKz(CShort(e.X), CShort(e.Y), xk, yk)
                    SearchBlkNo = SearchBlock(xk, yk, 9999.9)
                    If 0 <= SearchBlkNo Then
                        Disp_Message(22)
                        Blk(SearchBlkNo).Selected = 1
                        Call PicMain.Refresh()
                        Mouse_sw = 1
                    Else

                    End If
                Else
                    ' Each later left click moves the selected block's number to the clicked
                    ' point; Mouse_sw stays 1 so it can be placed repeatedly.
                    GzToKz(CShort(e.X), CShort(e.Y), xk, yk)
                    MoveBlkNo(xk, yk)
                    DataFlg = 1
                    Call PicMain.Refresh()
                    Mouse_sw = 1
                End If

            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                If Mouse_sw = 0 Then
                    Call EditMode_Clear()
                Else
                    ' Only the searched block's flag is reset here, rather than calling
                    ' SelectedClear.
                    Blk(SearchBlkNo).Selected = 0
                    Disp_Message(21)
                    Mouse_sw = 0
                    Call PicMain.Refresh()
                End If
            End If

        ElseIf (30 <= mb_MouseEditMode And mb_MouseEditMode <= 34) Then 'ブロック点追加 ord1 30+
            ' Mode 30 to 34 maps to ord1 0 to 4, e.g. mode 32 gives 2, used both in the search and
            ' in SnpPAdd.
            Dim ord1 As Integer = mb_MouseEditMode - 30
            If e.Button = Windows.Forms.MouseButtons.Left Then  'マウス左ボタンの確認
                GzToKz(e.X, e.Y, xk, yk)
                Dim kentoRtn As Integer
                Dim workX As Integer
                Dim workY As Integer
                kentoRtn = SearchBlockDxy(ord1, xk, yk, 9999.9, -1, SearchPnt.X, SearchPnt.Y, workX, workY)

                ' Any positive search result adds a point, not only 1 as in the move mode.
                If kentoRtn > 0 Then
                    Call SnpPAdd(ord1, SearchPnt.X, SearchPnt.Y)
                    DataFlg = 1
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 'マウス右ボタンの確認
                Call EditMode_Clear()
            End If
            ' Repaints after every press in this range, whichever button was used.
            Call PicMain.Refresh()

        ElseIf (62 <= mb_MouseEditMode And mb_MouseEditMode <= 63) Then
            ' Mode 62 or 63 gives ord1 0 or 1.
            Dim ord1 As Integer = mb_MouseEditMode - 62
            If e.Button = Windows.Forms.MouseButtons.Left Then  'マウス左ボタンの確認
                GzToKz(e.X, e.Y, xk, yk)
                Dim kentoRtn As Integer
                Dim workX As Integer
                Dim workY As Integer
                kentoRtn = SearchBlockDxyDoatuP(ord1, xk, yk, 9999.9, -1, SearchPnt.X, SearchPnt.Y, workX, workY)

                If kentoRtn > 0 Then
                    Call DsPAdd(ord1, SearchPnt.X, SearchPnt.Y)
                    DataFlg = 1
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 'マウス右ボタンの確認
                Call EditMode_Clear()
            End If
            Call PicMain.Refresh()

        ElseIf (64 <= mb_MouseEditMode And mb_MouseEditMode <= 65) Then
            Dim ord1 As Integer = mb_MouseEditMode - 64
            If e.Button = Windows.Forms.MouseButtons.Left Then  'マウス左ボタンの確認
                GzToKz(e.X, e.Y, xk, yk)
                Dim kentoRtn As Integer
                Dim workX As Integer
                Dim workY As Integer
                ' Same call as the add mode above but with -2 as the fifth argument.
                kentoRtn = SearchBlockDxyDoatuP(ord1, xk, yk, 9999.9, -2, SearchPnt.X, SearchPnt.Y, workX, workY)
                If kentoRtn > 0 Then
                    ' The selected-point flags hold only around the repaint and the DsPEdt call
                    ' and are turned off right after it; DataFlg is set whenever a point was hit.
                    SelectedDoatuPFlg = True
                    SelectedDpIndex = ord1
                    SelectedDoatuP = SearchPnt

                    Call PicMain.Refresh()

                    Call DsPEdt(ord1, SearchPnt.X, SearchPnt.Y, e.X, e.Y)


                    SelectedDoatuPFlg = False

                    DataFlg = 1
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 'マウス右ボタンの確認
                Call EditMode_Clear()
            End If
            Call PicMain.Refresh()

        End If
    End Sub

    Private Sub PicMain_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicMain.MouseUp
        ' Only these modes are handled on release; in this file only modes 0 and 1 turn on the
        ' rubber band checked next.
        If mb_MouseEditMode <> 0 And mb_MouseEditMode <> 1 And mb_MouseEditMode <> 3 And mb_MouseEditMode <> 4 And mb_MouseEditMode <> 5 And mb_MouseEditMode <> 9 And mb_MouseEditMode <> 24 Then Exit Sub

        If Raber_DispSW = False Then Exit Sub
        Mouse_xb = e.X
        Mouse_yb = e.Y

        ' A release within 2 pixels of the press counts as a click, e.g. (100,100) to (101,101) is
        ' about 1.41 pixels; a longer drag zooms to the dragged rectangle.
        If Math.Sqrt(((Mouse_xa - Mouse_xb) ^ 2.0#) + ((Mouse_ya - Mouse_yb) ^ 2.0#)) < 2 Then
            If mb_MouseEditMode = 0 Or mb_MouseEditMode = 1 Then
                ' The model point is recomputed from the release position and passed with the mode
                ' (0 or 1) to Set_Dan_scl.
                GzToKz(e.X, e.Y, Mouse_kxa, Mouse_kya)
                Call Set_Dan_scl(mb_MouseEditMode, Mouse_kxa, Mouse_kya)
            End If
        Else
            If mb_MouseEditMode = 0 Then               '拡大処理本体処理（第1回目)
                Call Kakudai_disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)
            ElseIf mb_MouseEditMode = 1 Then           '縮小処理本体処理（第1回目)
                Call Shukusho_disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)
            End If
        End If

        ' Ends the drag and hides the rubber band before repainting.
        Mouse_sw = 0
        Raber_DispSW = False
        Call PicMain.Refresh()
        ' Shows message 4 or 6 depending on the zoom mode once the drag ends.
        If mb_MouseEditMode = 0 Then
            Disp_Message(4)
        ElseIf mb_MouseEditMode = 1 Then
            Disp_Message(6)
        End If
    End Sub

    Private Sub PicMain_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicMain.MouseMove
        ' Taking focus on every move lets the picture box receive wheel events, which WinForms
        ' sends to the focused control.
        PicMain.Select()
        Dim mkx As Double
        Dim Mky As Double
        GzToKz(e.X, e.Y, mkx, Mky)
        If DebugSw = 1 Then 'デバッグ用
            ToolStripStatusLabel2.Text = "(X= " & Format(mkx, "0.00") & " ,Y= " & Format(Mky, "0.00") & " )  DispKntNo=" & mb_DispKentoP & "  MouseMode=" & mb_MouseEditMode
        Else
            ToolStripStatusLabel2.Text = "(X= " & Format(mkx, "0.00") & " ,Y= " & Format(Mky, "0.00") & " )"
            ' The final text uses three decimals padded to width 7, e.g. 12.5 shows as " 12.500".
            ToolStripStatusLabel2.Text = "X= " & Format(mkx, "0.000").PadLeft(7) & " ,Y= " & Format(Mky, "0.000").PadLeft(7)
        End If

        If Raber_DispSW = False Then Exit Sub
        ' Skips the repaint when the pointer has not left the last pixel.
        If Mouse_xb = e.X And Mouse_yb = e.Y Then Exit Sub
        Mouse_xb = e.X
        Mouse_yb = e.Y
        Call PicMain.Refresh()
    End Sub

    Private Sub PicMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicMain.MouseEnter
        If Me.ActiveControl.Name <> PicMain.Name Then
        End If
        ' Gives the picture box focus as soon as the pointer enters it.
        Call PicMain.Select()
    End Sub
    Private Sub PicMain_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicMain.MouseWheel
        Call GzToKz(e.X, e.Y, Mouse_kxa, Mouse_kya)
        ' Wheel forward (positive Delta) zooms with code 0, otherwise code 1, about the model
        ' point under the cursor; a zero Delta takes the code-1 path.
        If e.Delta > 0 Then
            Call Set_Dan_scl2(0, Mouse_kxa, Mouse_kya)
        Else
            Call Set_Dan_scl2(1, Mouse_kxa, Mouse_kya)
        End If
        ' Invalidate queues a repaint instead of painting at once like Refresh.
        Call PicMain.Invalidate()
    End Sub
    Private Sub PicMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicMain.MouseLeave
        ' Focus goes back to OldFocus on leaving, when one was stored.
        If OldFocus Is Nothing Then Exit Sub
        OldFocus.Select()

    End Sub
    Private Sub PicMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicMain.Resize
        ' ClientRectangle's Left and Top are always 0, so the mins are 0 and the maxes are the
        ' client size, e.g. a 640x480 client gives 0..640 and 0..480.
        zx_min = PicMain.ClientRectangle.Left
        zx_max = PicMain.ClientRectangle.Width
        zy_min = PicMain.ClientRectangle.Top
        zy_max = PicMain.ClientRectangle.Height
    End Sub

    Private Sub TabControl_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles _
            TabControl壁体.Selecting, TabControl設計.Selecting, TabControl支持.Selecting, TabControl検討ケース.Selecting,
            TabControl外力.Selecting, TabControl杭条件.Selecting, TabControl水位.Selecting
        ' The seven tab controls share this handler and pass the control being switched to
        ' Tab切替Action.
        Dim tab = DirectCast(sender, TabControl)
        Tab切替Action(tab)
    End Sub

End Class
