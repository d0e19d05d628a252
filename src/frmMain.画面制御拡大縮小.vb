' Draws the soil-layer labels and boundary lines for a pile row, converts between picture-box
' pixels and model coordinates, and handles zoom, whole-view redraws, status-bar prompts,
' edit-mode reset and window resizing for the main form. All of it works on one shared view state:
' the model range x_min, x_max, y_min, y_max, the pixel extents zx_min, zx_max, zy_min, zy_max,
' and the scale z_scl in pixels per model unit. Button6 and Button7 clear any edit mode and then
' set mb_MouseEditMode and Mouse_sw for zoom in or zoom out. Kakudai_disp and Shukusho_disp map
' two pixel points into model space, rewrite the range and call Mk_Dan_scl. Set_Dan_scl and
' Set_Dan_scl2 change z_scl by a fixed factor about one point.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "参照"
    '============================================================================
    '   マウスのメッセージの表示   
    '============================================================================

    '画面制御

    '変数定義

    '画面編集用"マウスの座標値"計算用パラメータ

#End Region

    ''' <summary>
    ''' For each soil layer of pile row r under the current case, draws the layer's top elevation,
    ''' its strength label and a horizontal line at that elevation. The line's horizontal extent
    ''' depends on how many pile rows there are and which row r is. The vertical position uses the
    ''' Ymax and Xmin arguments with the form's z_scl field.
    ''' </summary>
    Public Sub Draw_土層条件1(ByRef graph As System.Drawing.Graphics,
                              ByVal r As Integer, ByVal Xmin As Double, ByVal Xmax As Double,
                              ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double)

        '設計土質変数
        Dim x1 As Integer
        Dim y1 As Integer
        Dim x2 As Integer
        Dim y2 As Integer
        Dim xx1 As Integer
        Dim yy1 As Integer
        Dim xx2 As Integer
        Dim yy2 As Integer
        Dim sz1 As SizeF
        Dim sz2 As SizeF

        ' The font and both brushes are created once for the whole loop and disposed after it.
        Dim f_font As Font = New System.Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim fbrush1 As New SolidBrush(Color.Orange)
        Dim fbrush2 As New SolidBrush(Color.Chocolate)
        Dim s_buf1 As String = ""
        Dim s_buf2 As String = ""


        Dim i, t As Integer
        ' t is the Jou value of the current case, and it selects the column of Dositu_Input.
        t = Hensu.Kento(Hensu.CaseNoG).Jou
        ' Runs once per layer, so ns = 0 draws nothing. The first label is the elevation hh(i)
        ' with a forced sign and three decimals, padded to 7 characters; -3.5 gives " -3.500".
        For i = 0 To Hensu.Dositu_Input(r, t).ns - 1

            '表示文字作成
            s_buf1 = Format(Hensu.Dositu_Input(r, t).hh(i), "+0.000;-0.000").PadLeft(7)
            ' The strength label is chosen by which values are near zero, using a 0.0001
            ' tolerance. If C0 is about 0, the N value is shown. If only Ckoubai is about 0, a
            ' constant C is shown. Otherwise it is shown as a depth-linear C; C0 = 10 and Ckoubai
            ' = 2 give "C=10.000+2.000Z".
            If Math.Abs(Hensu.Dositu_Input(r, t).C0(i)) < 0.0001 Then
                s_buf2 = "N=" & Format(Hensu.Dositu_Input(r, t).nn(i), "0.0")
            ElseIf Math.Abs(Hensu.Dositu_Input(r, t).Ckoubai(i)) < 0.0001 Then
                s_buf2 = "C=" & Format(Hensu.Dositu_Input(r, t).C0(i), "0.000")
            Else
                s_buf2 = "C=" & Format(Hensu.Dositu_Input(r, t).C0(i), "0.000") & "+" & Format(Hensu.Dositu_Input(r, t).Ckoubai(i), "0.000") & "Z"
            End If
            'サイズの計算
            sz1 = graph.MeasureString(s_buf1, f_font)
            ' Both sizes are measured before placement so that the elevation text can sit one text
            ' height above the line, and so that right-aligned texts can end exactly at the line's
            ' right end.
            sz2 = graph.MeasureString(s_buf2, f_font)

            ' Branch order matters. With three rows, the last row is tested by its own branch
            ' before the general last-row branch. With two rows, r = 1 is taken by the last-row
            ' branch and never reaches the r = 1 branch. One row spans the full picture width.
            If Hensu.Kui.RetuN = 1 Then
                '杭が１列の場合
                x1 = 0                                                              '引き出し線始点(x)
                ' Pixel y grows downward from Ymax. A layer 2.0 below Ymax at z_scl 50 lands at y
                ' = 100.
                y1 = Fix((Ymax - Hensu.Dositu_Input(r, t).hh(i)) * z_scl)           '引き出し線始点(y)
                x2 = PicMain.Width - 1                                              '引き出し線終点(x)
                y2 = y1                                                             '引き出し線終点(y)
                xx1 = x1                                                            '文字列１開始点(x)
                yy1 = y1 - sz1.Height                                               '文字列１開始点(y)
                xx2 = x1                                                            '文字列２開始点(x)
                yy2 = y1                                                            '文字列２開始点(y)
            ElseIf r = 0 And Hensu.Kui.RetuN = 2 Then
                '杭が２列の場合の最初の杭（概ね陸部）
                x1 = 0                                                                        '引き出し線始点(x)
                y1 = Fix((Ymax - Hensu.Dositu_Input(r, t).hh(i)) * z_scl)                         '引き出し線始点(y)
                ' The line ends midway between the first two piles. With GX values 0 and 10, Xmin
                ' -5 and z_scl 20, x2 = (5 - (-5)) × 20 = 200.
                x2 = Fix(((Hensu.KuiDisp(r).GX + Hensu.KuiDisp(r + 1).GX) / 2 - Xmin) * z_scl)    '引き出し線終点(x)
                y2 = y1                                                                       '引き出し線終点(y)
                xx1 = x1                                                                      '文字列１開始点(x)
                yy1 = y1 - sz1.Height                                                         '文字列１開始点(y)
                xx2 = x1                                                                      '文字列２開始点(x)
                yy2 = y1                                                                      '文字列２開始点(y)
            ElseIf r = 0 And Hensu.Kui.RetuN = 3 Then
                '杭が３列の場合の最初の杭（概ね陸部）
                x1 = 0                                              '引き出し線始点(x)
                y1 = Fix((Ymax - Hensu.Dositu_Input(r, t).hh(i)) * z_scl) '引き出し線始点(y)
                ' With three rows, the first row uses the left third of the picture. A width of
                ' 901 gives x2 = 300.
                x2 = Fix((PicMain.Width - 1) / 3)                                 '引き出し線終点(x)
                y2 = y1                                             '引き出し線終点(y)
                xx1 = x1                                            '文字列１開始点(x)
                yy1 = y1 - sz1.Height                               '文字列１開始点(y)
                xx2 = x1                                            '文字列２開始点(x)
                yy2 = y1                                            '文字列２開始点(y)
            ElseIf r = Hensu.Kui.RetuN - 1 And Hensu.Kui.RetuN = 3 Then
                '杭が３列の場合の最後の杭（概ね海部）
                x1 = Fix((PicMain.Width - 1) * (2 / 3))                                 '引き出し線始点(x)
                y1 = Fix((Ymax - Hensu.Dositu_Input(r, t).hh(i)) * z_scl) '引き出し線始点(y)
                x2 = PicMain.Width - 1                                                   '引き出し線終点(x)
                y2 = y1                                             '引き出し線終点(y)
                ' Each text starts at its own width left of the line end, so both texts finish at
                ' the right edge of the picture.
                xx1 = x2 - sz1.Width                                '文字列１開始点(x)
                yy1 = y1 - sz1.Height                               '文字列１開始点(y)
                xx2 = x2 - sz2.Width                                '文字列２開始点(x)
                yy2 = y2                                            '文字列２開始点(y)
            ElseIf r = Hensu.Kui.RetuN - 1 Then
                '杭が２列以上の場合の最後の杭（概ね海部）
                x1 = Fix(((Hensu.KuiDisp(r - 1).GX + Hensu.KuiDisp(r).GX) / 2 - Xmin) * z_scl)    '引き出し線始点(x)
                y1 = Fix((Ymax - Hensu.Dositu_Input(r, t).hh(i)) * z_scl) '引き出し線始点(y)
                x2 = PicMain.Width - 1                                                               '引き出し線終点(x)
                y2 = y1                                             '引き出し線終点(y)
                xx1 = x2 - sz1.Width                                '文字列１開始点(x)
                yy1 = y1 - sz1.Height                               '文字列１開始点(y)
                xx2 = x2 - sz2.Width                                '文字列２開始点(x)
                yy2 = y2                                            '文字列２開始点(y)
            ElseIf r = 1 Then
                '杭が２列以上の場合の２番目の杭（概ね杭芯）
                x1 = Fix((PicMain.Width - 1) / 3)                                '引き出し線始点(x)
                y1 = Fix((Ymax - Hensu.Dositu_Input(r, t).hh(i)) * z_scl)   '引き出し線始点(y)
                x2 = Fix((PicMain.Width - 1) * (2 / 3))                                '引き出し線終点(x)
                y2 = y1                                             '引き出し線終点(y)
                xx1 = x1                                            '文字列１開始点(x)
                yy1 = y1 - sz1.Height                               '文字列１開始点(y)
                xx2 = x1                                            '文字列２開始点(x)
                yy2 = y1                                            '文字列２開始点(y)
            End If

            ' The elevation text is drawn above the line (yy1 = y1 - height), and the strength
            ' text is drawn just below it (yy2 = y1).
            graph.DrawString(s_buf1, f_font, fbrush1, xx1, yy1)
            graph.DrawString(s_buf2, f_font, fbrush2, xx2, yy2)

            ' The first layer's line is gold, and every deeper layer's line is chocolate.
            If i = 0 Then
                graph.DrawLine(Pens.Gold, x1, y1, x2, y2)
            Else
                graph.DrawLine(Pens.Chocolate, x1, y1, x2, y2)
            End If

        Next

        f_font.Dispose()
        fbrush1.Dispose()
        fbrush2.Dispose()

    End Sub
    ''' <summary>
    ''' Inverts the pixel mapping. x is offset by zx_min and divided by z_scl. y is flipped around
    ''' y_max because pixel y grows downward. With zx_min 10, z_scl 20 and x_min 0, Gx 110 gives kx
    ''' 5, and Gy = zy_min gives ky = y_max.
    ''' </summary>
    Public Sub GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
        'グラフィック座標から基準座標に変換

        kx = (Gx - zx_min) / z_scl + x_min
        ky = -(Gy - zy_min) / z_scl + y_max

    End Sub
    ''' <summary>
    ''' Maps an edit-mode number to the status-bar prompt. Any number without a case, including 0
    ''' and 24, shows the default "select a command" prompt.
    ''' </summary>
    Public Sub Disp_Message(ByVal MsgNo As Short)

        Select Case MsgNo
            Case 1
                ToolStripStatusLabel1.Text = "結線開始点の選択. (マウス右：選択終了)"
            Case 2
                ToolStripStatusLabel1.Text = "結線終了点の選択. (マウス右：結線開始点選択へ)"
            Case 3
                ToolStripStatusLabel1.Text = "削除線分の選択. マウス左：線分選択(同一線指定で解除) (マウス右：選択時→線削除、未選択時→線削除終了)"
            Case 4
                ToolStripStatusLabel1.Text = "[拡大] 左クリック１点拡大、左ドラッグ領域指定 (マウス右：拡大終了)"
            Case 5
                ToolStripStatusLabel1.Text = "[拡大] 領域2点目指定"
            Case 6
                ToolStripStatusLabel1.Text = "[縮小] 左クリック１点縮小、左ドラッグ領域指定 (マウス右：縮小終了)"
            Case 7
                ToolStripStatusLabel1.Text = "[縮小] 領域2点目指定"
            Case 8
                ToolStripStatusLabel1.Text = "削除点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→点削除、未選択時→点削除終了)"
            Case 9
                ToolStripStatusLabel1.Text = "移動点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→移動量指定、未選択時→点移動終了)"
            Case 10
                ToolStripStatusLabel1.Text = "移動点の選択. 領域2点目指定"
            Case 11
                ToolStripStatusLabel1.Text = "削除点の選択. 領域2点目指定"
            Case 12
                ToolStripStatusLabel1.Text = "[ブロック編集] 左クリック：編集ブロックを選択、右クリック：編集終了)"
            Case 13
                ToolStripStatusLabel1.Text = "[ブロック編集] 左クリック：ブロック編集、マウス右：ブロック選択へ戻る"
            Case 14
                ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動ブロックの選択、右クリック：移動終了)"
            Case 15
                ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動基準点を選択、右クリック：ブロック選択へ戻る"
            Case 16
                ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 17
                ToolStripStatusLabel1.Text = "[ブロック複写] 左クリックorドラッグ：複写するブロックの選択. (右クリック：選択時→複写基準点指定、未選択時→複写終了)"
            Case 18
                ToolStripStatusLabel1.Text = "[ブロック複写] 左クリック：複写基準点を選択、右クリック：ブロック選択へ戻る"
            Case 19
                ToolStripStatusLabel1.Text = "[ブロック複写] 左クリック：複写先を選択(Ctrlキーを押しながらクリックでグリッドに複写)、右クリック：ブロック選択へ戻る"
            Case 20
                ToolStripStatusLabel1.Text = "[ブロック削除] 左クリック：削除ブロックの選択、右クリック：削除終了"
            Case 21
                ToolStripStatusLabel1.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の位置を変更するブロックを選択. (右クリック：No位置変更終了)"
            Case 22
                ToolStripStatusLabel1.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の変更位置を選択. (右クリック：ブロック選択へ戻る)"
            Case 23
                ToolStripStatusLabel1.Text = "[任意形状ブロック登録] 登録する構成点を選択. (マウス右：選択時→登録画面へ、未選択時→終了)"
            Case 25
                ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 26
                ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 27
                ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 28
                ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリックorドラッグ：移動構成点の選択.  (右クリック：選択時→移動量指定、未選択時→変形終了)"
            Case 29
                ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 30
                ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 31
                ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 32
                ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 33
                ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"

            Case 200
                ToolStripStatusLabel1.Text = "[検討点追加] 左クリック：検討位置を上から順に選択.  右クリック：終了"
            Case 210
                ToolStripStatusLabel1.Text = "[検討点挿入] 左クリック：挿入する検討位置を選択. 現在表示中の検討点の前に挿入します.  右クリック：終了"
            Case 220
                ToolStripStatusLabel1.Text = "[検討点移動] 左クリック：現在表示中の検討点の移動先を選択.   右クリック：終了"
            Case 240
                ToolStripStatusLabel1.Text = "[検討点：関連ブロック] 左クリックorドラッグ：現在表示中の検討点で重量を考慮するブロックを選択.   右クリック：終了"
            Case 250
                ToolStripStatusLabel1.Text = "[検討点：土圧作用点設定] 左クリック：土圧が作用する背面の構成点を上から順に選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：確定"
            Case 260
                ToolStripStatusLabel1.Text = "[検討点：揚圧力作用点設定] 左クリック：前趾点を選択（揚圧力が作用する範囲の港外側）  右クリック：終了"
            Case 261
                ToolStripStatusLabel1.Text = "[検討点：揚圧力作用点設定] 左クリック：後趾点を選択（揚圧力が作用する範囲の港内側）  右クリック：前趾点選択へ戻る"

            Case 300
                ToolStripStatusLabel1.Text = "[寸法構成点：上部設定] ブロック分割図の上部に表示する寸法線の変化点を登録してください"
            Case 310
                ToolStripStatusLabel1.Text = "[寸法構成点：下部設定] ブロック分割図の下部に表示する寸法線の変化点を登録してください"
            Case 320
                ToolStripStatusLabel1.Text = "[寸法構成点：海側設定] ブロック分割図の右側内に表示する寸法線の変化点を登録してください"
            Case 330
                ToolStripStatusLabel1.Text = "[寸法構成点：陸側設定] ブロック分割図の右側外に表示する寸法線の変化点を登録してください"
            Case 340
                ToolStripStatusLabel1.Text = "[寸法構成点：標高設定] ブロック分割図に表示する標高位置を登録してください"

            Case 620
                ToolStripStatusLabel1.Text = "[土圧作用点：海側設定] 土圧作用点を登録してください"
            Case 630
                ToolStripStatusLabel1.Text = "[土圧作用点：陸側設定] 土圧作用点を登録してください"
            Case 640
                ToolStripStatusLabel1.Text = "[土圧作用点：海側編集] 編集する土圧作用点を選択してください"
            Case 650
                ToolStripStatusLabel1.Text = "[土圧作用点：陸側編集] 編集する土圧作用点を選択してください"

            Case Else
                ToolStripStatusLabel1.Text = "コマンドを選択してください"
        End Select
    End Sub

    ''' <summary>
    ''' Returns the form to having no edit mode. It unchecks the edit radio buttons, sets
    ''' mb_MouseEditMode and Mouse_sw to -1, turns Raber_DispSW off, clears the block selection,
    ''' restores the default prompt and repaints. Callers that start a new mode must call this
    ''' first, because it overwrites the mode fields.
    ''' </summary>
    Private Sub EditMode_Clear()

        With Me

            If RadioButton6.Checked = True Then RadioButton6.Checked = False
            If RadioButton7.Checked = True Then RadioButton7.Checked = False
            If RadioButton8.Checked = True Then RadioButton8.Checked = False
            If RadioButton1.Checked = True Then RadioButton1.Checked = False
            If RadioButton30.Checked = True Then RadioButton30.Checked = False
            If RadioButton31.Checked = True Then RadioButton31.Checked = False
            If RadioButton32.Checked = True Then RadioButton32.Checked = False
            If RadioButton33.Checked = True Then RadioButton33.Checked = False
            If RadioButton62.Checked = True Then RadioButton62.Checked = False
            If RadioButton63.Checked = True Then RadioButton63.Checked = False
            If RadioButton64.Checked = True Then RadioButton64.Checked = False
            If RadioButton65.Checked = True Then RadioButton65.Checked = False

            mb_MouseEditMode = -1
            Mouse_sw = -1
            Raber_DispSW = False
            Blk操作.SelectedClear()
            Disp_Message(0)

            PicMain.Refresh()

        End With

    End Sub

    ''' <summary>
    ''' One handler serves three buttons, and they are told apart by control name through late
    ''' binding. Only Btn再計算, and only while KPSw = 1, leaves the manual check-point edit state and
    ''' sets DataFlg = 1 before the full redraw.
    ''' </summary>
    Private Sub Btn全表示_再計算_Click(sender As Object, e As EventArgs) Handles Btn全表示.Click, Btn再計算.Click, Btn堤体全表示.Click

        'KPSw:検討点手動追加後の再計算判定用
        If sender.name = Btn再計算.Name Then
            If KPSw = 1 Then
                KPSw = 0
                Chk検討点手動編集.Checked = False
                Btn検討点編集海.Enabled = False
                Btn検討点編集陸.Enabled = False
                DataFlg = 1
            End If
        End If

        ' Btn堤体全表示 passes 1 to ViewALL, and the other two buttons pass 0.
        If sender.Name = Btn堤体全表示.Name Then
            ViewALL(1)
        Else
            ViewALL(0)
        End If


    End Sub

    ''' <summary>
    ''' The extents must be computed before Mk_Dan_scl, which derives the scale from them, and both
    ''' must finish before the repaint.
    ''' </summary>
    Private Sub ViewALL(ByVal TSw As Integer)
        '全表示

        Mk_Dan_xyminmax(TSw)
        Mk_Dan_scl()
        PicMain.Refresh()

    End Sub

    ''' <summary>
    ''' Enters zoom-in mode (mode 0, with prompt 4). Mouse_sw 0 means waiting for the first point.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Call EditMode_Clear()
        mb_MouseEditMode = 0
        Mouse_sw = 0
        Call Disp_Message(4)
        PicMain.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Enters zoom-out mode (mode 1, with prompt 6). Unlike Button6, this leaves the cursor
    ''' unchanged.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        Call EditMode_Clear()
        mb_MouseEditMode = 1
        Mouse_sw = 0
        Call Disp_Message(6)

    End Sub

    ''' <summary>
    ''' Multiplies z_scl by 1.25 when SclSw = 0 and by 0.8 for any other value. It then centres a
    ''' range of the same pixel size on (kx, ky). The range and scale are rewritten, but nothing is
    ''' repainted here.
    ''' </summary>
    Public Sub Set_Dan_scl(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
        '作図範囲及びスケールの再設定（一点中心）
        '  入カ : SclSw 0:縮小  = 1:拡大
        '         kx,ky  '拡大中心
        '  出力 : x_min,x_max,y_min,y_max,z_scl

        Dim dbb As Double
        Dim wwd As Integer
        Dim hhg As Integer

        ' wwd and hhg are the drawing area's pixel width and height. They stay fixed, so the model
        ' span shown is their size divided by z_scl.
        wwd = zx_max - zx_min
        hhg = zy_max - zy_min
        If SclSw = 0 Then
            dbb = 1.25
        Else
            dbb = 0.8
        End If
        ' If the new scale would fall outside 2.5 to 100000, the method exits, leaving the scale
        ' and range unchanged.
        If z_scl * dbb > 100000 Then Exit Sub
        If z_scl * dbb < 2.5 Then Exit Sub

        z_scl *= dbb
        ' Each half-span is the pixel extent divided by the new scale. With wwd 800 and z_scl
        ' going from 40 to 50, the half-width is 8, so x runs from kx - 8 to kx + 8.
        x_min = kx - wwd / z_scl / 2
        y_min = ky - hhg / z_scl / 2
        x_max = kx + wwd / z_scl / 2
        y_max = ky + hhg / z_scl / 2

        x_mid = kx
        y_mid = ky

    End Sub

    ''' <summary>
    ''' Zooms to the rectangle dragged between two pixel points. Both corners are mapped to model
    ''' coordinates, then ordered into min and max, then padded, and then Mk_Dan_scl recomputes the
    ''' scale. The z_scl check guards the divisions.
    ''' </summary>
    Public Sub Kakudai_disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)

        Dim kxa As Double
        Dim kya As Double
        Dim kxb As Double   '仮変数
        Dim kyb As Double   '仮変数

        Dim kxmax As Double
        Dim kxmin As Double
        Dim kymax As Double
        Dim kymin As Double

        If z_scl <= 0 Then Exit Sub

        kxa = (gxa - zx_min) / z_scl + x_min
        kya = -(gya - zy_min) / z_scl + y_max
        kxb = (gxb - zx_min) / z_scl + x_min
        kyb = -(gyb - zy_min) / z_scl + y_max

        ' If either side of the box is under 0.3 model units, the view is only repainted and the
        ' range is left unchanged.
        If Math.Abs(kxa - kxb) < 0.3 Or Math.Abs(kya - kyb) < 0.3 Then
            PicMain.Refresh()
            Exit Sub
        End If

        If kxa < kxb Then
            x_max = kxb
            x_min = kxa
        Else
            x_max = kxa
            x_min = kxb
        End If

        If kya < kyb Then
            y_max = kyb
            y_min = kya
        Else
            y_max = kya
            y_min = kyb
        End If

        ' The padding keeps the box edges off the picture border. A span under 10 gets 0.1 on each
        ' side, and a larger span gets 1% on each side, so 0 to 20 becomes -0.2 to 20.2.
        If x_max - x_min < 10 Then
            kxmax = x_max + 0.1
            kxmin = x_min - 0.1
        Else
            kxmax = x_max + (x_max - x_min) * 0.01
            kxmin = x_min - (x_max - x_min) * 0.01
        End If

        If y_max - y_min < 10 Then
            kymax = y_max + 0.1
            kymin = y_min - 0.1
        Else
            kymax = y_max + (y_max - y_min) * 0.01
            kymin = y_min - (y_max - y_min) * 0.01
        End If

        x_min = kxmin
        y_min = kymin
        x_max = kxmax
        y_max = kymax
        Call Mk_Dan_scl()

    End Sub
    ''' <summary>
    ''' Zooms out by the ratio of the dragged box to the current view. The smaller of the x and y
    ''' ratios is taken as the factor no. The distances from the box centre to each current edge are
    ''' divided by no and laid out around the old view centre. Mk_Dan_scl then recomputes the scale.
    ''' </summary>
    Public Sub Shukusho_disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)

        Dim kxa As Double
        Dim kya As Double
        Dim sx As Double        '画面中心線の移動量
        Dim sy As Double
        Dim bx1 As Double '変更後の画面における左端と
        Dim bx2 As Double '        右端からの距離
        Dim by1 As Double '変更後の画面における下端と
        Dim by2 As Double '        上端からの距離
        Dim xc As Double
        Dim yc As Double
        Dim no As Double
        Dim mo As Double        'x,y小さい方のスケール
        Dim kxb As Double
        Dim kyb As Double

        If z_scl <= 0 Then Exit Sub

        ' The corners are mapped to model space with the same formula as GzToKz.
        kxa = (gxa - zx_min) / z_scl + x_min
        kya = -(gya - zy_min) / z_scl + y_max
        kxb = (gxb - zx_min) / z_scl + x_min
        kyb = -(gyb - zy_min) / z_scl + y_max

        'サイズゼロの場合は動作無効
        If (Math.Abs(kxa - kxb) < 0.01 Or Math.Abs(kya - kyb) < 0.01) Then Exit Sub

        '指定点の中央に画面の中心線を移動
        sx = (kxa + kxb) / 2
        sy = (kya + kyb) / 2

        '元の中間点
        xc = (x_min + x_max) / 2
        yc = (y_min + y_max) / 2

        '変更後の画面における左端と右端からの距離(x)
        bx1 = x_max - sx
        bx2 = sx - x_min

        '変更後の画面における下端と上端からの距離(y)
        by1 = y_max - sy
        by2 = sy - y_min

        'x,yの比較
        no = Math.Abs(kxa - kxb) / (x_max - x_min)
        ' no and mo are the box-to-view ratios. With a view of 0 to 100 and a box of 40 to 60, no
        ' = 0.2, and the new range becomes 50 ± 50 / 0.2, which is -200 to 300.
        mo = Math.Abs(kya - kyb) / (y_max - y_min)

        '小さい方のスケールに一致
        If no < mo Then
            no = no
        Else
            no = mo
        End If

        ' The scale check uses the current z_scl times no. If the result falls outside 2.5 to
        ' 100000, the method exits before any range field is changed.
        If z_scl * no > 100000 Then Exit Sub
        If z_scl * no < 2.5 Then Exit Sub

        'スケール及び画面上の上下左右の端を設定
        If kxa < kxb Then
            x_max = xc + bx1 / no
            x_min = xc - bx2 / no
        Else
            x_max = xc + bx1 / no
            x_min = xc - bx2 / no
        End If

        If kya < kyb Then
            y_max = yc + by1 / no
            y_min = yc - by2 / no
        Else
            y_max = yc + by1 / no
            y_min = yc - by2 / no
        End If

        Call Mk_Dan_scl()

    End Sub

    ''' <summary>
    ''' Uses the same factor and limits as Set_Dan_scl, but keeps (kx, ky) at the same relative spot
    ''' on screen by dividing its distance to each edge by the factor. With x from 0 to 100, kx 20
    ''' and factor 1.25, the range becomes 4 to 84. The mid values are the new range centre, not kx.
    ''' </summary>
    Public Sub Set_Dan_scl2(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
        '作図範囲及びスケールの再設定（一点中心）
        '  入カ : SclSw 0:縮小  = 1:拡大
        '         kx,ky  '拡大中心
        '  出力 : x_min,x_max,y_min,y_max,z_scl

        Dim dbb As Double
        Dim wwd As Integer
        Dim hhg As Integer
        Dim xwa As Double
        Dim ywa As Double

        wwd = zx_max - zx_min
        hhg = zy_max - zy_min
        If SclSw = 0 Then
            dbb = 1.25
        Else
            dbb = 0.8
        End If
        If z_scl * dbb > 100000 Then Exit Sub
        If z_scl * dbb < 2.5 Then Exit Sub

        z_scl *= dbb
        xwa = kx - x_min
        ywa = ky - y_min
        xwa /= dbb
        ywa /= dbb
        x_min = kx - xwa
        y_min = ky - ywa
        xwa = x_max - kx
        ywa = y_max - ky
        xwa /= dbb
        ywa /= dbb
        x_max = kx + xwa
        y_max = ky + ywa
        x_mid = (x_max + x_min) / 2
        y_mid = (y_max + y_min) / 2

    End Sub
    ''' <summary>
    ''' Steps to the neighbouring check point whose Sw is non-zero. Sw = 1 searches upward to index
    ''' 9, and any other value searches downward to index 0. NowNum is returned at either end or
    ''' when no such point exists. From 3, with Kento(4).Sw = 0 and Kento(5).Sw = 1, the result is
    ''' 5.
    ''' </summary>
    Public Function NextKentoNo(ByVal Sw As Integer, ByVal NowNum As Integer) As Integer
        '検討点のNext変更

        If Sw = 1 Then
            If NowNum = 9 Then
                NextKentoNo = NowNum
                Exit Function
            End If
            For i As Integer = NowNum + 1 To 9
                If Kento(i).Sw <> 0 Then
                    NextKentoNo = i
                    Exit Function
                End If
            Next
        Else
            If NowNum = 0 Then
                NextKentoNo = 0
                Exit Function
            End If
            For i As Integer = NowNum - 1 To 0 Step -1
                If Kento(i).Sw <> 0 Then
                    NextKentoNo = i
                    Exit Function
                End If
            Next
        End If
        NextKentoNo = NowNum

    End Function

    ''' <summary>
    ''' Re-lays out the form for its new size. It is skipped when the form is minimized or while
    ''' LoadSw = -1, and it enforces a minimum size of 600 × 450. Only the first visible tab
    ''' control, in the order tested, is sized to the client area less the menu, two tool strips and
    ''' the status strip.
    ''' </summary>
    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        '最小化(ウインドウの取りうる状態)処理
        If WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        If LoadSw = -1 Then Exit Sub
        If Me.Height < 450 Then Me.Height = 450
        If Me.Width < 600 Then Me.Width = 600

        Dim wd As Double = Me.ClientSize.Width
        Dim hg As Double = Me.ClientSize.Height - MenuStrip1.Height - ToolStrip1.Height - ToolStrip2.Height - StatusStrip1.Height

        If Me.TabControl設計.Visible Then
            TabControl設計.Width = wd
            TabControl設計.Height = hg
        ElseIf Me.TabControl検討ケース.Visible Then
            TabControl検討ケース.Width = wd
            TabControl検討ケース.Height = hg
        ElseIf Me.TabControl壁体.Visible Then
            TabControl壁体.Width = wd
            TabControl壁体.Height = hg
        ElseIf Me.TabControl水位.Visible Then
            TabControl水位.Width = wd
            TabControl水位.Height = hg
        ElseIf Me.TabControl外力.Visible Then
            TabControl外力.Width = wd
            TabControl外力.Height = hg
        ElseIf Me.TabControl支持.Visible Then
            TabControl支持.Width = wd
            TabControl支持.Height = hg
        ElseIf Me.TabControl杭条件.Visible Then
            TabControl杭条件.Width = wd
            TabControl杭条件.Height = hg
        End If
        ' Each side panel is kept flush against the right edge of the client area.
        Me.Panel壁体形状.Left = wd - Me.Panel壁体形状.Width
        Me.Panel寸法線.Left = wd - Me.Panel寸法線.Width
        Me.Panel土圧.Left = wd - Me.Panel土圧.Width
        Me.Panel揚圧力.Left = wd - Me.Panel揚圧力.Width

        Dim bWide As Double = wd - Me.Panel壁体形状.Width
        ' The header height of TabControl壁体 is subtracted whichever tab control is visible.
        ' PicMain is made to fill Panel10, and Panel12 is kept at its bottom.
        Dim bHeight As Double = hg - TabControl壁体.ItemSize.Height - 8
        Me.Panel10.Left = 0
        Me.Panel10.Top = 0
        Me.Panel10.Width = bWide
        Me.Panel10.Height = bHeight
        Me.PicMain.Width = Me.Panel10.Width
        Me.PicMain.Height = Me.Panel10.Height
        Me.Panel12.Top = bHeight - Me.Panel12.Height

    End Sub


End Class
