' Interactive zooming and view fitting for a gravity-structure result drawing shown in PicKekka.
' Mk_Dan_xyminmax gathers the world-coordinate extent of the blocks, load figures and base points,
' and Mk_Dan_scl turns that extent and the picture's pixel size (kept up to date by
' PicKekka_Resize) into the shared scale z_scl and view window x_min..y_max. The mouse-up, wheel
' and button handlers change that window through Set_Dan_scl, Set_Dan_scl2, Kakudai_disp and
' Shukusho_disp, and GzToKz maps pixels back to world coordinates with the same fields. Every path
' ends by repainting PicKekka, so drawing code must read these shared fields only after they are
' recomputed.
Imports AEC.Math
Imports System.Math

Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

    '天端レベル

    '底版天端標高

    '検討点データ

    'ブロックデータ

    'パターンデータ

    'データ処理フラグ   0=開始       -1=未処理     1=処理中      2=終了＆フォーカス処理用

    '処理モード   -1=待機中      0=拡大モード       1=縮小モード

    'マウス　左クリック位置指定フラグ
    '未指定:-1, クリック１箇所目:0, クリック２箇所目:1

    '左クリック１箇所目（座標系）

    '左クリック2箇所目（座標系）

    '左クリック１箇所目（計算系）

    'レバーを表示中ならTrue

    '変数初期化
    Private Sub Mk_Dan_xyminmax()

        ' Computes the drawing's bounding box, pads it into the initial view window, fills in the
        ' two base points when they are not user-set, and stores the top and bottom block levels
        ' and the base width.
        Dim i As Integer
        Dim j As Kyo構造体.enm外力
        Dim k As Integer
        Dim m As Integer
        Dim n As Integer

        Dim wxmax As Double
        Dim wxmin As Double
        Dim wymax As Double
        Dim wymin As Double

        Dim TmpYR As Double
        Dim TmpYL As Double
        Dim TmpXT As Double
        Dim TmpXB As Double
        Dim TmpXall As Double

        Dim UP1 As Double
        Dim UP2 As Double
        Dim UP3 As Integer
        Dim UP4 As Double
        Dim UP5 As Double

        '全体軸指定用変数定義
        AllXmin = 999.9
        ' The 999.9 and -999.9 values mean "nothing found yet"; later code compares against these
        ' exact values to detect an empty drawing.
        AllXmax = -999.9
        AllYmin = 999.9
        AllYmax = -999.9

        'BOX軸指定用変数定義
        x_min = 999.9
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9

        'ブロックの最大・最小を求める
        BlkXmin = 999.9
        BlkXmax = -999.9
        BlkYmin = 999.9
        BlkYmax = -999.9
        ' Only the five block slots with a nonzero UseFlg count, and each vertex's absolute
        ' position is its local P offset plus the block origin GX/GY.
        For i = 0 To 4
            If Blk(i).UseFlg <> 0 Then
                For k = 0 To Blk(i).NP - 1
                    If Blk(i).P(k).X + Blk(i).GX < BlkXmin Then BlkXmin = Blk(i).P(k).X + Blk(i).GX
                    If Blk(i).P(k).X + Blk(i).GX > BlkXmax Then BlkXmax = Blk(i).P(k).X + Blk(i).GX
                    If Blk(i).P(k).Y + Blk(i).GY < BlkYmin Then BlkYmin = Blk(i).P(k).Y + Blk(i).GY
                    If Blk(i).P(k).Y + Blk(i).GY > BlkYmax Then BlkYmax = Blk(i).P(k).Y + Blk(i).GY
                Next
            End If
        Next

        '図面全体の最大・最小を求める
        If BlkXmin < AllXmin Then AllXmin = BlkXmin
        If BlkXmax > AllXmax Then AllXmax = BlkXmax
        If BlkYmin < AllYmin Then AllYmin = BlkYmin
        If BlkYmax > AllYmax Then AllYmax = BlkYmax

        '土圧配置最大最小座標
        PlkXmin = 999.9
        PlkXmax = -999.9
        PlkYmin = 999.9
        PlkYmax = -999.9
        ' Walks the ten check cases that are switched on and each load kind from Elt主働 up to 19,
        ' skipping loads whose value is zero; the tsunami load is tested through P(7) instead of
        ' its own index.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                For j = Kyo構造体.enm外力.Elt主働 To 19
                    If j = Kyo構造体.enm外力.Elt津波 Then
                        If Kento(i).P(7) = 0 Then Continue For
                    Else
                        If Kento(i).P(j) = 0 Then Continue For
                    End If

                    ' Cases 4 and 6 add nothing to the extent.
                    If i = 4 Or i = 6 Then
                        '摩擦増大摩擦なら
                    ElseIf i >= 11 And i <= 15 Then
                        Continue For
                    Else
                        ' Most load kinds scan every piece up to PZY(i, j).KN whose UseFlg is 1,
                        ' while the hydrodynamic load uses only piece 0. Only X extents are
                        ' gathered, so PlkYmin and PlkYmax keep their sentinels and leave the
                        ' vertical range as the blocks set it.
                        If j <> Kyo構造体.enm外力.Elt動水 Then
                            For k = 0 To PZY(i, j).KN - 1
                                If Plk(i, j, k).UseFlg = 1 Then
                                    For m = 0 To Plk(i, j, k).NP - 1
                                        If Plk(i, j, k).P(m).X + Plk(i, j, k).GX < PlkXmin Then PlkXmin = Plk(i, j, k).P(m).X + Plk(i, j, k).GX
                                        If Plk(i, j, k).P(m).X + Plk(i, j, k).GX > PlkXmax Then PlkXmax = Plk(i, j, k).P(m).X + Plk(i, j, k).GX
                                    Next
                                End If
                            Next
                        Else
                            If Plk(i, j, 0).UseFlg = 1 Then
                                For n = 0 To Plk(i, j, 0).NP - 1
                                    If Plk(i, j, 0).P(n).X + Plk(i, j, 0).GX < PlkXmin Then PlkXmin = Plk(i, j, 0).P(n).X + Plk(i, j, 0).GX
                                    If Plk(i, j, 0).P(n).X + Plk(i, j, 0).GX > PlkXmax Then PlkXmax = Plk(i, j, 0).P(n).X + Plk(i, j, 0).GX
                                Next

                            End If
                        End If
                    End If
                Next
            End If
        Next

        If PlkXmin < AllXmin Then AllXmin = PlkXmin
        If PlkXmax > AllXmax Then AllXmax = PlkXmax
        If PlkYmin < AllYmin Then AllYmin = PlkYmin
        If PlkYmax > AllYmax Then AllYmax = PlkYmax


        ' With KPSw = 1 the two base points are taken as given and widen the extent; with any
        ' other value they are rebuilt from the block bottom further down.
        If Hensu.KPSw = 1 Then
            UP1 = 999.9
            UP2 = -999.9
            UP4 = 999.9
            UP5 = -999.9
            For UP3 = 0 To 1
                If Hensu.KP(UP3).PA(0).X < UP1 Then UP1 = Hensu.KP(UP3).PA(0).X
                If Hensu.KP(UP3).PA(0).X > UP2 Then UP2 = Hensu.KP(UP3).PA(0).X
                If Hensu.KP(UP3).PA(0).Y < UP4 Then UP4 = Hensu.KP(UP3).PA(0).Y
                If Hensu.KP(UP3).PA(0).Y > UP5 Then UP5 = Hensu.KP(UP3).PA(0).Y
            Next
            If UP1 < AllXmin Then AllXmin = UP1
            If UP2 > AllXmax Then AllXmax = UP2
            If UP4 < AllYmin Then AllYmin = UP4
            If UP5 > AllYmax Then AllYmax = UP5
        End If

        ' Bl2 keeps the unpadded extent before the view margins are added.
        Bl2Xmin = AllXmin
        Bl2Xmax = AllXmax
        Bl2Ymin = AllYmin
        Bl2Ymax = AllYmax

        y_min = AllYmin
        y_max = AllYmax
        x_min = AllXmin
        x_max = AllXmax

        ' An empty drawing falls back to a 0..10 window on each axis.
        If x_min = 999.9 Then x_min = 0.0
        If x_max = -999.9 Then x_max = 10.0
        If y_min = 999.9 Then y_min = 0.0
        If y_max = -999.9 Then y_max = 10.0

        ' Pads 1 unit on each side, then adds 20 % of the padded span on each side; for blocks
        ' spanning x 0..8 the padded range is -1..9, span 10, margin 2, giving -3..11.
        x_min = x_min - 1.0
        x_max = x_max + 1.0
        y_min = y_min - 1.0
        y_max = y_max + 1.0
        TmpXall = 0.0

        ' A span under 2 is replaced by a 2-unit window centred on the midpoint.
        If x_max - x_min < 2 Then
            TmpXT = (x_max + x_min) * 0.5 + 1
            TmpXB = (x_max + x_min) * 0.5 - 1
        Else
            TmpXT = x_max + (x_max - x_min) * 0.2
            TmpXB = x_min - (x_max - x_min) * 0.2
        End If
        If y_max - y_min < 2 Then
            TmpYR = (y_max + y_min) * 0.5 + 1
            TmpYL = (y_max + y_min) * 0.5 - 1
        Else
            TmpYR = y_max + (y_max - y_min) * 0.2
            TmpYL = y_min - (y_max - y_min) * 0.2
        End If
        x_min = TmpXB
        y_min = TmpYL
        x_max = TmpXT
        y_max = TmpYR

        ' When KPSw is 0, KP(0) becomes the leftmost and KP(1) the rightmost block vertex lying on
        ' the bottom level BlkYmin within 0.0001; pass 0 searches for a minimum from 999.9, pass 1
        ' for a maximum from -999.9. Results are stored as Single.
        If Hensu.KPSw = 0 Then
            For i = 0 To 1
                If i = 0 Then wxmin = 999.9 Else wxmin = -999.9
                For m = 0 To 4
                    If Blk(m).UseFlg <> 0 Then
                        For k = 0 To Blk(m).NP - 1
                            If Abs(Blk(m).P(k).Y + Blk(m).GY - BlkYmin) > 0.0001 Then Continue For
                            If i = 0 Then
                                If Blk(m).P(k).X + Blk(m).GX < wxmin Then wxmin = Blk(m).P(k).X + Blk(m).GX
                            Else
                                If Blk(m).P(k).X + Blk(m).GX > wxmin Then wxmin = Blk(m).P(k).X + Blk(m).GX
                            End If
                        Next
                    End If
                Next
                Hensu.KP(i).PA(0).X = CSng(wxmin)
                Hensu.KP(i).PA(0).Y = CSng(BlkYmin)
            Next
        End If

        ' TenbaLv is the highest block vertex and TeimenLv the lowest.
        TenbaLv = BlkYmax

        TeimenLv = BlkYmin

        ' The base width is the horizontal distance between the two base points, passed through
        ' Marume.funMarume with 1/1000 and 0 as its other arguments.
        Hensu.TeimenB = Marume.funMarume(Abs(Hensu.KP(1).PA(0).X - Hensu.KP(0).PA(0).X), 1.0 / 1000.0, 0)


    End Sub

    '縮尺率設定処理（範囲指定）
    Private Sub Mk_Pir_Scl()
        ' Fits the world window into the picture: takes the smaller of the two pixels-per-unit
        ' ratios so the whole window fits, then widens the other axis about the window centre to
        ' match the picture's aspect.
        Dim zx As Integer
        Dim zy As Integer
        Dim wx As Double
        Dim wy As Double
        Dim wscl As Double
        Dim wsclx As Double
        Dim wscly As Double
        Dim xmid As Double
        Dim ymid As Double
        zx = zx_max - zx_min
        zy = zy_max - zy_min
        wx = x_max - x_min
        wy = y_max - y_min

        ' Example: an 800 x 400 pixel picture and a 20 x 20 window give 40 and 20, so z_scl is 20;
        ' the result spans 800/20 = 40 units across and 400/20 = 20 units high.
        wsclx = zx / wx
        wscly = zy / wy
        If wsclx < wscly Then wscl = wsclx Else wscl = wscly
        z_scl = wscl
        xmid = (x_min + x_max) / 2.0
        ymid = (y_min + y_max) / 2.0

        x_min = xmid - zx / z_scl / 2.0
        y_min = ymid - zy / z_scl / 2.0
        x_max = xmid + zx / z_scl / 2.0
        y_max = ymid + zy / z_scl / 2.0


    End Sub

    '縮尺率設定処理（横幅Ｗ指定）
    Private Sub Mk_Dan_scl()
        ' Same fitting as Mk_Pir_Scl, but it also records the window centre in x_mid/y_mid. It
        ' needs the pixel extents from PicKekka_Resize and a window already in x_min..y_max.
        Dim zx As Integer
        Dim zy As Integer
        Dim wx As Double
        Dim wy As Double
        Dim wscl As Double
        Dim wsclx As Double
        Dim wscly As Double
        Dim xmid As Double
        Dim ymid As Double
        zx = zx_max - zx_min
        zy = zy_max - zy_min
        wx = x_max - x_min
        wy = y_max - y_min

        wsclx = zx / wx
        wscly = zy / wy
        If wsclx < wscly Then wscl = wsclx Else wscl = wscly
        z_scl = wscl
        xmid = (x_min + x_max) / 2.0
        ymid = (y_min + y_max) / 2.0

        x_min = xmid - zx / z_scl / 2.0
        y_min = ymid - zy / z_scl / 2.0
        x_max = xmid + zx / z_scl / 2.0
        y_max = ymid + zy / z_scl / 2.0
        x_mid = xmid
        y_mid = ymid


    End Sub

    'Gx=>Kx
    Public Sub GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
        ' Pixel to world: X grows rightward from x_min, while pixel Y grows downward so it is
        ' subtracted from y_max. With z_scl 20, zx_min 0 and x_min -10, pixel x 200 maps to 200/20
        ' - 10 = 0.
        kx = (Gx - zx_min) / z_scl + x_min
        ky = -(Gy - zy_min) / z_scl + y_max
    End Sub

    '図面のサイズを変更する場合
    Private Sub frm結果表示_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim fH As Double
        Dim fW As Double
        Dim TW As Double
        Dim TH As Double

        ' Skips work while minimised or when LoadSw is -1, and keeps the form at least 800 x 600.
        If WindowState = FormWindowState.Minimized Then Exit Sub
        If LoadSw = -1 Then Exit Sub
        If Me.Height < 600 Then Me.Height = 600
        If Me.Width < 800 Then Me.Width = 800

        'TabControlの表示位置調整
        TW = Me.ClientSize.Width - 5
        TH = Me.ClientSize.Height - 5
        TabControl1.Width = CInt(TW)
        TabControl1.Height = CInt(TH)
        fW = TW - 8
        fH = TH - TabControl1.ItemSize.Height - Panel31.Height - 8


        PicKekka.Left = 0
        PicKekka.Top = 0
        PicKekka.Width = CInt(fW)
        PicKekka.Height = CInt(fH)

        ' Panel31 sits directly under the picture, and Panel33 sits 10 pixels lower, right-aligned
        ' with the picture.
        Panel31.Top = PicKekka.Top + PicKekka.Height
        Panel33.Top = Panel31.Top + 10
        Panel33.Left = PicKekka.Left + PicKekka.Width - Panel33.Width

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ViewALL()
    End Sub

    Private Sub ViewALL()

        ' Extents must be rebuilt before fitting because Mk_Dan_scl reads and replaces the window
        ' that Mk_Dan_xyminmax leaves.
        Mk_Dan_xyminmax()
        Mk_Dan_scl()
        PicKekka.Refresh()

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' Enters zoom-in mode 0 and arms the first-click state so the mouse handlers take clicks
        ' and drags as zoom input.
        EditMode_Clear()

        mb_MouseEditMode = 0    '拡大モードのためのマウスデータ処理フラグ
        'マウス　左クリック位置指定フラグ
        '未指定:-1, クリック１箇所目:0, クリック２箇所目:1
        Mouse_sw = 0
        Disp_Message(4)
        PicKekka.Cursor = Cursors.Arrow

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' Enters zoom-out mode 1 with the same first-click state as zoom-in.
        EditMode_Clear()

        mb_MouseEditMode = 1    '縮小モードのためのマウスデータ処理フラグ
        Mouse_sw = 0
        Disp_Message(6)    '[縮小]左クリック１点縮小、左ドラッグ領域指定(マウス右:縮小終了)

    End Sub

    Private Sub EditMode_Clear()
        ' Returns to idle: no edit mode, no pending click, rubber band hidden, block selection
        ' cleared and the default prompt shown.
        mb_MouseEditMode = -1   'マウスデータ処理フラグ
        Mouse_sw = -1           'マウス　左クリック位置指定フラグ

        Raber_DispSW = False

        Call Blk操作.SelectedClear()

        Disp_Message(0)

        PicKekka.Refresh()

    End Sub


    'メッセージ表示
    Public Sub Disp_Message(ByVal MsgNo As Short)
        ' Shows the operation prompt in the form title; any number not listed, including 0, shows
        ' the general "choose a command" prompt.
        Select Case MsgNo
            Case 1
                Me.Text = "結線開始点の選択. (マウス右：選択終了)"
            Case 2
                Me.Text = "結線終了点の選択. (マウス右：結線開始点選択へ)"
            Case 3
                Me.Text = "削除線分の選択. マウス左：線分選択(同一線指定で解除) (マウス右：選択時→線削除、未選択時→線削除終了)"
            Case 4
                Me.Text = "[拡大] 左クリック１点拡大、左ドラッグ領域指定 (マウス右：拡大終了)"
            Case 5
                Me.Text = "[拡大] 領域2点目指定"
            Case 6
                Me.Text = "[縮小] 左クリック１点縮小、左ドラッグ領域指定 (マウス右：縮小終了)"
            Case 7
                Me.Text = "[縮小] 領域2点目指定"
            Case 8
                Me.Text = "削除点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→点削除、未選択時→点削除終了)"
            Case 9
                Me.Text = "移動点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→移動量指定、未選択時→点移動終了)"
            Case 10
                Me.Text = "移動点の選択. 領域2点目指定"
            Case 11
                Me.Text = "削除点の選択. 領域2点目指定"
            Case 12
                Me.Text = "[ブロック編集] 編集するブロックを選択. (マウス右：編集終了)"
            Case 13
                Me.Text = "[ブロック編集] 左クリック：ブロック編集、マウス右：ブロック選択へ戻る"
            Case 14
                Me.Text = "[ブロック移動] 左クリック：移動ブロックの選択、右クリック：移動終了)"
            Case 15
                Me.Text = "[ブロック移動] 左クリック：移動基準点を選択、右クリック：ブロック選択へ戻る"
            Case 16
                Me.Text = "[ブロック移動] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 17
                Me.Text = "[ブロック複写] 左クリックorドラッグ：複写するブロックの選択. (右クリック：選択時→複写基準点指定、未選択時→複写終了)"
            Case 18
                Me.Text = "[ブロック複写] 左クリック：複写基準点を選択、右クリック：ブロック選択へ戻る"
            Case 19
                Me.Text = "[ブロック複写] 左クリック：複写先を選択(Ctrlキーを押しながらクリックでグリッドに複写)、右クリック：ブロック選択へ戻る"
            Case 20
                Me.Text = "[ブロック削除] 左クリック：削除するブロックの選択. (右クリック：選択時→削除確認、未選択時→削除終了)"
            Case 21
                Me.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の位置を変更するブロックを選択. (右クリック：No位置変更終了)"
            Case 22
                Me.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の変更位置を選択. (右クリック：ブロック選択へ戻る)"
            Case 23
                Me.Text = "[任意形状ブロック登録] 登録する構成点を選択. (マウス右：選択時→登録画面へ、未選択時→終了)"
            Case 24
                Me.Text = "No24 ?????????????????????????????????????"
            Case 25
                Me.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 26
                Me.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 27
                Me.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 28
                Me.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリックorドラッグ：移動構成点の選択.   (右クリック：選択時→移動量指定、未選択時→変形終了)"
            Case 29
                Me.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 30
                Me.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 31
                Me.Text = "[ブロック変形] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 32
                Me.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 33
                Me.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 200
                Me.Text = "[検討点追加] 左クリック：検討位置を上から順に選択.  右クリック：終了"
            Case 210
                Me.Text = "[検討点挿入] 左クリック：挿入する検討位置を選択. 現在表示中の検討点の前に挿入します.  右クリック：終了"
            Case 220
                Me.Text = "[検討点移動] 左クリック：現在表示中の検討点の移動先を選択.   右クリック：終了"
            Case 240
                Me.Text = "[検討点：関連ブロック] 左クリックorドラッグ：現在表示中の検討点で重量を考慮するブロックを選択.   右クリック：終了"
            Case 250
                Me.Text = "[検討点：土圧作用点設定] 左クリック：土圧が作用する背面の構成点を上から順に選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：確定"
            Case 260
                Me.Text = "[検討点：揚圧力作用点設定] 左クリック：前趾点を選択（揚圧力が作用する範囲の港外側）  右クリック：終了"
            Case 261
                Me.Text = "[検討点：揚圧力作用点設定] 左クリック：後趾点を選択（揚圧力が作用する範囲の港内側）  右クリック：前趾点選択へ戻る"
            Case 300
                Me.Text = "[寸法構成点：上部設定] ブロック分割図の上部に表示する寸法線の変化点を登録してください"
            Case 310
                Me.Text = "[寸法構成点：下部設定] ブロック分割図の下部に表示する寸法線の変化点を登録してください"
            Case 320
                Me.Text = "[寸法構成点：海側設定] ブロック分割図の右側内に表示する寸法線の変化点を登録してください"
            Case 330
                Me.Text = "[寸法構成点：陸側設定] ブロック分割図の右側外に表示する寸法線の変化点を登録してください"
            Case 340
                Me.Text = "[寸法構成点：標高設定] ブロック分割図に表示する標高位置を登録してください"
            Case Else
                Me.Text = "コマンドを選択して下さい."
        End Select

    End Sub

    Private Sub PicKekka_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicKekka.MouseUp
        ' Finishes a press-and-release in PicKekka: only modes 0, 1, 3, 4, 5, 9 and 24 pass, and
        ' only while the rubber band is shown. Only zoom modes 0 and 1 change the view.
        Dim i As Double

        '対象外のモードでは何もしない
        If mb_MouseEditMode <> 0 And _
           mb_MouseEditMode <> 1 And _
            mb_MouseEditMode <> 3 And _
           mb_MouseEditMode <> 4 And _
           mb_MouseEditMode <> 5 And _
           mb_MouseEditMode <> 9 And _
            mb_MouseEditMode <> 24 Then Exit Sub

        If Raber_DispSW = False Then
            Exit Sub
        End If

        Mouse_xb = e.X
        Mouse_yb = e.Y

        ' Pixel distance between the press point held in Mouse_xa/Mouse_ya and the release point.
        i = Sqrt((Mouse_xa - Mouse_xb) ^ 2.0 + (Mouse_ya - Mouse_yb) ^ 2.0)

        ' Under 2 pixels counts as a single click and zooms one step about the clicked world
        ' point; a longer move is treated as a dragged rectangle.
        If i < 2.0 Then
            If mb_MouseEditMode = 0 Or mb_MouseEditMode = 1 Then
                Call GzToKz(e.X, e.Y, Mouse_kxa, Mouse_kya)
                Call Set_Dan_scl(mb_MouseEditMode, Mouse_kxa, Mouse_kya)

            End If

        Else


            '拡大処理モードなら
            If mb_MouseEditMode = 0 Then
                Call Kakudai_disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)

                '縮小処理モードなら
            ElseIf mb_MouseEditMode = 1 Then
                Call Shukusho_disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)

            End If
        End If

        ' Resets to waiting for a first click and hides the rubber band before repainting, so the
        ' rectangle does not stay on screen.
        Mouse_sw = 0                'マウス　左クリック位置指定フラグ

        Raber_DispSW = False

        PicKekka.Refresh()

        If (mb_MouseEditMode = 0) Then
            Disp_Message(4)    '左クリック１点拡大、左ドラッグ領域指定(マウス右:拡大終了)
        ElseIf (mb_MouseEditMode = 1) Then
            Disp_Message(6)    '左クリック１点縮小、左ドラッグ領域指定(マウス右:縮小終了)
        End If

    End Sub

    Public Sub Set_Dan_scl(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)    '縮尺率設定処理 拡大縮小の倍率を定め、kxとkyを中心座標として表示範囲を設定する

        Dim zx As Integer
        Dim zy As Integer
        Dim wscl As Double
        Dim xmid As Double
        Dim ymid As Double
        zx = zx_max - zx_min
        zy = zy_max - zy_min
        ' One step scales by 1.25 to zoom in or by 0.8 to zoom out.
        If SclSw = 0 Then
            wscl = 1.25
        Else
            wscl = 1.0 / 1.25
        End If
        ' The step is refused when the new scale would pass 100000 or drop below 2.5 pixels per
        ' unit, leaving the view unchanged.
        If z_scl * wscl > 100000.0 Then Exit Sub
        If z_scl * wscl < 2.5 Then Exit Sub
        z_scl = z_scl * wscl

        ' Recentres the window on kx, ky; with an 800-pixel-wide picture and z_scl going from 20
        ' to 25 the new window is kx ± 16.
        x_min = kx - zx / z_scl / 2.0
        y_min = ky - zy / z_scl / 2.0
        x_max = kx + zx / z_scl / 2.0
        y_max = ky + zy / z_scl / 2.0
        x_mid = kx
        y_mid = ky

    End Sub

    Public Sub Kakudai_disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)

        Dim kxa As Double
        Dim kya As Double
        Dim kxb As Double
        Dim kyb As Double
        Dim wx As Double
        Dim wy As Double
        Dim zx As Double
        Dim zy As Double
        Dim wscl As Double
        Dim xmid As Double
        Dim ymid As Double

        ' A zero or negative scale cannot be inverted, so nothing happens.
        If z_scl <= 0.0 Then Exit Sub
        kxa = (gxa - zx_min) / z_scl + x_min        '画像上の座標値を計算上の座標値に変換
        kya = -(gya - zy_min) / z_scl + y_max
        kxb = (gxb - zx_min) / z_scl + x_min
        kyb = -(gyb - zy_min) / z_scl + y_max
        ' Drags spanning less than 0.3 world units on either axis are ignored apart from a
        ' repaint.
        If Abs(kxa - kxb) < 0.3 Or Abs(kya - kyb) < 0.3 Then    'クリック時のマウスの移動量が少なすぎるとき
            PicKekka.Refresh()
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

        '範囲が大きいか小さいかで余白を設定する
        '小さいとき
        If x_max - x_min < 10.0 Then
            zx = x_max + 0.1
            zy = x_min - 0.1
        Else
            zx = x_max + (x_max - x_min) * 0.01
            zy = x_min - (x_max - x_min) * 0.01
        End If

        If y_max - y_min < 10.0 Then
            wx = y_max + 0.1
            wy = y_min - 0.1
        Else
            wx = y_max + (y_max - y_min) * 0.01
            wy = y_min - (y_max - y_min) * 0.01
        End If

        ' zx/zy hold the padded X bounds and wx/wy the padded Y bounds: spans under 10 get 0.1 on
        ' each side, larger ones 1 % of the span; an X span of 4 becomes 4.2. Mk_Dan_scl then fits
        ' this rectangle to the picture.
        x_min = zy
        y_min = wy
        x_max = zx
        y_max = wx

        Call Mk_Dan_scl()

    End Sub

    Public Sub Shukusho_disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
        Dim kxa As Double
        Dim kya As Double
        Dim kxb As Double
        Dim kyb As Double
        Dim wx As Double
        Dim wy As Double
        Dim wx2 As Double       '中心座標
        Dim wy2 As Double
        Dim zx As Double        '表示領域の最大値から中心までの距離
        Dim zy As Double        '中心から表示領域の最小値までの距離
        Dim wx3 As Double
        Dim wy3 As Double
        Dim zx2 As Double
        Dim zy2 As Double
        Dim wavex As Double
        Dim wavey As Double
        Dim wscl As Double
        Dim wscl2 As Double

        ' Same conversion and guard as Kakudai_disp, with a smaller 0.01 rejection threshold and
        ' no repaint.
        If z_scl <= 0.0 Then Exit Sub
        kxa = (gxa - zx_min) / z_scl + x_min
        kya = -(gya - zy_min) / z_scl + y_max
        kxb = (gxb - zx_min) / z_scl + x_min
        kyb = -(gyb - zy_min) / z_scl + y_max

        If Abs(kxa - kxb) < 0.01 Or Abs(kya - kyb) < 0.01 Then    'クリック時のマウスの移動量が少なすぎるとき
            Exit Sub
        End If


        ' wx2/wy2 is the dragged rectangle's centre and wx/wy the current view centre; zx, zy, zx2
        ' and zy2 are distances from the rectangle centre to the current view edges.
        wx2 = (kxa + kxb) / 2.0                 '初期値の中心座標
        wy2 = (kya + kyb) / 2.0
        wx = (x_min + x_max) / 2.0              '初期値の画面の中心
        wy = (y_min + y_max) / 2.0
        zx = x_max - wx2                        '画面の表示領域の最大値から中心座標までの距離
        zy = wx2 - x_min
        zx2 = y_max - wy2
        zy2 = wy2 - y_min
        ' Zoom-out factor: the smaller of the dragged span to view span ratios on the two axes, so
        ' a drag covering half the view on each axis gives 0.5.
        wx3 = Abs(kxa - kxb) / (x_max - x_min)  'クリック開始点と終了点とのX距離の表示領域の最大値・最小値とのX距離に対する比率はいくつか
        wy3 = Abs(kya - kyb) / (y_max - y_min)
        If wx3 < wy3 Then wscl = wx3 Else wscl = wy3
        If z_scl * wscl > 100000.0 Then Exit Sub
        If z_scl * wscl < 2.5 Then Exit Sub

        ' Dividing the edge distances by the ratio enlarges the view about the current centre;
        ' with view x -10..10, a drag from -5 to 5 and ratio 0.5 the new range is -20..20. Both
        ' drag directions use the same formula.
        If kxa < kxb Then
            '画面の中心 + 表示領域の最大値から中心座標までの距離 / 表示領域の最大値・最小値とのX距離に対するクリック開始点と終了点とのX距離の比率
            x_max = wx + zx / wscl
            x_min = wx - zy / wscl
        Else
            x_max = wx + zx / wscl
            x_min = wx - zy / wscl

        End If

        If kya < kyb Then
            y_max = wy + zx2 / wscl
            y_min = wy - zy2 / wscl
        Else
            y_max = wy + zx2 / wscl
            y_min = wy - zy2 / wscl

        End If

        ' Mk_Dan_scl recomputes z_scl from the enlarged window and matches the picture's aspect.
        Call Mk_Dan_scl()

    End Sub

    Public Sub Set_Dan_scl2(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)    '縮尺率設定処理

        Dim zx As Integer
        Dim zy As Integer
        Dim wscl As Double
        Dim xmid As Double
        Dim ymid As Double
        zx = zx_max - zx_min
        zy = zy_max - zy_min
        If SclSw = 0 Then
            wscl = 1.25
        Else
            wscl = 1.0 / 1.25
        End If
        ' Same step factor and scale limits as Set_Dan_scl.
        If z_scl * wscl > 100000.0 Then Exit Sub
        If z_scl * wscl < 2.5 Then Exit Sub
        z_scl = z_scl * wscl

        ' Shrinks or grows each edge's distance from kx, ky by the factor, so the point under the
        ' cursor stays at the same pixel; zooming in on view 0..20 at kx 5 gives 1..17, with 5
        ' still a quarter of the way across.
        x_min = kx - (kx - x_min) / wscl
        y_min = ky - (ky - y_min) / wscl
        x_max = kx + (x_max - kx) / wscl
        y_max = ky + (y_max - ky) / wscl
        ' The centre is the window midpoint, not the cursor point.
        x_mid = (x_max + x_min) / 2.0
        y_mid = (y_max + y_min) / 2.0

    End Sub

    Private Sub PicKekka_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicKekka.MouseWheel

        ' Converts the cursor to world coordinates before the scale changes, since the conversion
        ' uses the current window.
        GzToKz(e.X, e.Y, Mouse_kxa, Mouse_kya)

        '正負に応じて拡大か縮小かを決め、図面を更新する
        'マウス位置を動かさないでZoomする数値を渡している
        If e.Delta > 0 Then
            '拡大
            Call Set_Dan_scl2(0, Mouse_kxa, Mouse_kya)
        Else
            '縮小
            Call Set_Dan_scl2(1, Mouse_kxa, Mouse_kya)
        End If

        ' Invalidate queues a repaint rather than painting at once, unlike Refresh used elsewhere.
        PicKekka.Invalidate()

    End Sub

    Private Sub PicKekka_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicKekka.Resize
        ' Keeps the pixel extents used by every scale and conversion routine in step with the
        ' picture's client area.
        zx_min = PicKekka.ClientRectangle.Left
        zx_max = PicKekka.ClientRectangle.Width
        zy_min = PicKekka.ClientRectangle.Top
        zy_max = PicKekka.ClientRectangle.Height
    End Sub

End Class
