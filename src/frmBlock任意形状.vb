' Dialog for entering or editing a block whose outline is a polygon of X,Y points, held in
' Blk(WrkBno). Load copies the block into the text boxes, the grid and a preview point list, then
' sets the drawing bounds and scale. Each grid edit rebuilds the preview list, recomputes bounds
' and scale, and repaints. OK validates the input and writes changed values back into Blk, rounded
' to 0.001, raising DataFlg on any change; it then turns the points clockwise and drops
' duplicates, and restores the block if fewer than three distinct points remain. EndType tells the
' caller whether OK (0) ended the dialog, and Mk_Dan_xyminmax must run before Mk_Dan_scl, which
' overwrites the bounds it computes.
Imports System.Drawing.Drawing2D

Public Class frmBlock任意形状
    ''' <summary>
    ''' Points drawn in the preview; only the first cntDispPnt entries are valid, and the array
    ''' carries a spare slot past them.
    ''' </summary>
    Dim DispPnt() As PointF
    Dim cntDispPnt As Integer

    ''' <summary>
    ''' 0 when Load started a new block (frmMain.BlkPushNo = 0), 1 when it opened an existing one.
    ''' </summary>
    Public blk_sw As Integer
    ''' <summary>
    ''' Load sets this to 1 and only BtnOK_Click sets 0, so closing the dialog any other way leaves
    ''' 1 for the caller.
    ''' </summary>
    Public EndType As Integer
    ''' <summary>
    ''' While true, AeC_GRID1_CellValueChanged ignores edits, so filling the grid does not rebuild
    ''' the preview cell by cell.
    ''' </summary>
    Dim mb_GridSetSw As Boolean = False    'ｸﾞﾘｯﾄﾞｾｯﾄ中はtrue
    ''' <summary>
    ''' World bounds of the preview after padding by Mk_Dan_xyminmax and aspect stretching by
    ''' Mk_Dan_scl; x grows right, y grows up.
    ''' </summary>
    Private x_min As Double, x_max As Double, y_min As Double, y_max As Double
    ' 中心座標
    Private x_mid As Double, y_mid As Double, z_scl As Double
    '表示間隔
    Private zx_min As Integer, zx_max As Integer, zy_min As Integer, zy_max As Integer
    ''' <summary>
    ''' Index into Blk of the block being edited, taken from SelBlkNo in both branches of Load.
    ''' </summary>
    Private WrkBno As Integer
    Private Sub frmBlock任意形状_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' New block: ini resets the entry before SearchBNo assigns its number; an existing block
        ' keeps its data as stored.
        If frmMain.BlkPushNo = 0 Then
            blk_sw = 0
            WrkBno = SelBlkNo
            Blk(WrkBno).ini()
            Blk(WrkBno).Bno = SearchBNo()       ' 順当なBNo検索再取得
        Else
            blk_sw = 1
            WrkBno = SelBlkNo
        End If
        If Jo.BlockEnchoSw = 0 Then
            GroupEncho.Enabled = False
        Else
            GroupEncho.Enabled = True
        End If


        TextBox1.Text = Blk(WrkBno).Name
        ' Types 0 and 1 map to the first two radios; any other stored value shows the third, and
        ' OK then saves it as 3.
        If Blk(WrkBno).Type = 0 Then
            RadioButton1.Checked = True
        ElseIf Blk(WrkBno).Type = 1 Then
            RadioButton2.Checked = True
        Else
            RadioButton3.Checked = True
        End If

        TextBox2.Text = Format(Blk(WrkBno).TJ(0), "0.000")
        TextBox3.Text = Format(Blk(WrkBno).TJ(1), "0.000")
        TextBox4.Text = Format(Blk(WrkBno).TJ(2), "0.000")
        TextBox5.Text = Format(Blk(WrkBno).GX, "0.000")
        TextBox6.Text = Format(Blk(WrkBno).GY, "0.000")
        TxtEncho重量.Text = Format(Blk(WrkBno).Encho重量, "0.000")
        TxtEnchoM換算.Text = Format(Blk(WrkBno).EnchoM換算, "0.000")

        Call Set_Grid_任意XY(AeC_GRID1, WrkBno)
        ' The combo's index is the block number itself, and OK copies it back the same way.
        ComboBno.SelectedIndex = Blk(WrkBno).Bno

        ' Sized NP + 1, so one slot is spare beyond the NP copied points.
        ReDim DispPnt(Blk(WrkBno).NP)
        Dim i As Integer
        For i = 0 To Blk(WrkBno).NP - 1
            DispPnt(i) = New PointF
            DispPnt(i).X = Blk(WrkBno).P(i).X
            DispPnt(i).Y = Blk(WrkBno).P(i).Y
        Next
        cntDispPnt = Blk(WrkBno).NP
        ' Pixel extent of the drawing area; the client rectangle starts at 0,0, so the extents
        ' equal Width and Height.
        zx_min = PictureBox1.ClientRectangle.Left
        zx_max = PictureBox1.ClientRectangle.Width
        zy_min = PictureBox1.ClientRectangle.Top
        zy_max = PictureBox1.ClientRectangle.Height

        Call Mk_Dan_xyminmax()
        Call Mk_Dan_scl()

        ' Cancel is the default outcome until OK succeeds.
        EndType = 1

    End Sub

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        Dim RotType As Integer
        Dim NewSu As Integer, NewPnt2() As PointF

        ' The counts come from the preview list, which stops at the first row with an empty cell,
        ' not from the grid's numbered rows.
        If cntDispPnt = 0 Then
            MsgBox("構成点座標が入力されていません。", 48, "エラー")
            Exit Sub
        ElseIf cntDispPnt < 3 Then
            MsgBox("ブロック構成点は最低３点以上必要です。", 48, "エラー")
            Exit Sub
        End If


        ' The block as it stands, with its own copies of the arrays that the edits below change.
        Dim svBlk As Block_Para = Blk(WrkBno), svFlg As Integer = DataFlg
        svBlk.TJ = svBlk.TJ.Clone() : svBlk.P = svBlk.P.Clone()

        If TextBox1.Text <> Blk(WrkBno).Name Then
            Blk(WrkBno).Name = TextBox1.Text
            DataFlg = 1
        End If
        If RadioButton1.Checked Then
            If Blk(WrkBno).Type <> 0 Then
                Blk(WrkBno).Type = 0
                DataFlg = 1
            End If
        ElseIf RadioButton2.Checked Then
            If Blk(WrkBno).Type <> 1 Then
                Blk(WrkBno).Type = 1
                DataFlg = 1
            End If
        Else
            If Blk(WrkBno).Type <> 3 Then
                Blk(WrkBno).Type = 3
                DataFlg = 1
            End If
        End If
        ' Each field is written back only if it differs by more than 0.00001, so text that merely
        ' reformats the same value leaves DataFlg alone; new values pass through funMarume with a
        ' 0.001 step.
        If Math.Abs(Val(TextBox2.Text) - Blk(WrkBno).TJ(0)) > 0.00001 Then
            Blk(WrkBno).TJ(0) = funMarume(Val(TextBox2.Text), 0.001, 0)
            DataFlg = 1
        End If
        If Math.Abs(Val(TextBox3.Text) - Blk(WrkBno).TJ(1)) > 0.00001 Then
            Blk(WrkBno).TJ(1) = funMarume(Val(TextBox3.Text), 0.001, 0)
            DataFlg = 1
        End If
        If Math.Abs(Val(TextBox4.Text) - Blk(WrkBno).TJ(2)) > 0.00001 Then
            Blk(WrkBno).TJ(2) = funMarume(Val(TextBox4.Text), 0.001, 0)
            DataFlg = 1
        End If
        If Math.Abs(Val(TextBox5.Text) - Blk(WrkBno).GX) > 0.00001 Then
            Blk(WrkBno).GX = funMarume(Val(TextBox5.Text), 0.001, 0)
            DataFlg = 1
        End If
        If Math.Abs(Val(TextBox6.Text) - Blk(WrkBno).GY) > 0.00001 Then
            Blk(WrkBno).GY = funMarume(Val(TextBox6.Text), 0.001, 0)
            DataFlg = 1
        End If
        If Math.Abs(Val(TxtEncho重量.Text) - Blk(WrkBno).Encho重量) > 0.00001 Then
            Blk(WrkBno).Encho重量 = funMarume(Val(TxtEncho重量.Text), 0.001, 0)
            DataFlg = 1
        End If
        If Math.Abs(Val(TxtEnchoM換算.Text) - Blk(WrkBno).EnchoM換算) > 0.00001 Then
            Blk(WrkBno).EnchoM換算 = funMarume(Val(TxtEnchoM換算.Text), 0.001, 0)
            DataFlg = 1
        End If
        ' Returns 1 only when a coordinate changed; it also resets NP to the last numbered grid
        ' row.
        If Get_Grid_任意XY(AeC_GRID1, WrkBno) = 1 Then
            DataFlg = 1
        End If
        If ComboBno.SelectedIndex <> Blk(WrkBno).Bno Then
            Blk(WrkBno).Bno = ComboBno.SelectedIndex
            DataFlg = 1
        End If

        RotType = CalTool.RotationCheck(Blk(WrkBno).NP, Blk(WrkBno).P)

        If RotType = 1 Then             ' 構成点が反時計回りなら時計回りに逆転する。
            ' Reversing from index 1 keeps point 1 as the start and flips the rest, e.g. 1,2,3,4
            ' becomes 1,4,3,2.
            Array.Reverse(Blk(WrkBno).P, 1, Blk(WrkBno).NP - 1)
        End If

        ' Duplicates are removed after the turn is fixed. Leaving here keeps the dialog open and
        ' puts back the values Blk and DataFlg held before OK was pressed.
        If SakujyoDaburiPF(Blk(WrkBno).P, Blk(WrkBno).NP, NewPnt2, NewSu) = 1 Then
            If NewSu < 3 Then
                MsgBox("ブロックには重複していない構成点が３点以上必要です。", 48, "エラー")
                Blk(WrkBno) = svBlk
                DataFlg = svFlg
                Exit Sub
            End If
            ' Compacted points overwrite the front of P; entries past NewSu remain but fall
            ' outside NP.
            Blk(WrkBno).NP = NewSu
            Dim i As Integer
            For i = 0 To NewSu - 1
                Blk(WrkBno).P(i) = NewPnt2(i)
            Next
        End If

        ' Only this path reports success to the caller.
        EndType = 0
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' EndType stays 1 from Load, which marks the dialog as cancelled.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the grid with the NP points of Blk(N); the 50 rows cap how many points can be entered.
    ''' </summary>
    Private Sub Set_Grid_任意XY(Grid As AEC_GRID, N As Integer)
        Dim i As Integer
        Dim c As Integer
        Dim Wid As Single, Hei As Single
        mb_GridSetSw = True    'ｸﾞﾘｯﾄﾞｾｯﾄ中はtrue
        ' The flag is raised before any cell changes so the change handler skips the whole fill.
        Call Grid.Set_GridofRowCount_TxtAll(2)
        Grid.ColumnCount = 2
        Grid.RowCount = 50
        Grid.RowHeadersWidth = 48

        Wid = Grid.RowHeadersWidth
        Hei = Grid.ColumnHeadersHeight

        ' ●ﾍｯﾀﾞを設定する
        Grid.Columns(0).HeaderText = "X"
        Grid.Columns(1).HeaderText = "Y"

        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 17
        Next i
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 48
        Next
        ' Width example: row header 48 + 48 × 2.5 = 168, plus 3 gives 171 pixels, half a column to
        ' spare; the height shows ten 17-pixel rows under the header.
        Wid = Wid + (Grid.Columns(0).Width * (Grid.ColumnCount + 0.5))
        Hei = Hei + (Grid.Rows(0).Height * 10)

        Grid.Width = Wid + 3
        Grid.Height = Hei + 5


        Grid.TopLeftHeaderCell.Value = "No."
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.AEC_LineNoFlag = True
        Grid.AEC_LineMenuFlag = True
        Grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(255, 208, 255, 255)
        For c = 0 To Grid.ColumnCount - 1
            Call Grid.Set_KetaMoji(c, "#0.000", True)
        Next c
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        ' Only the first NP rows get row numbers, and Get_Grid_任意XY reads a row only when its
        ' header number is above 0.
        For i = 0 To Blk(N).NP - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Blk(N).P(i).X, "0.000")
            Grid.Rows(i).Cells(1).Value = Format(Blk(N).P(i).Y, "0.000")
        Next

        Grid.AEC_RowCount = Blk(N).NP
        Grid.StandardTab = True
        ' Puts the current cell at the top-left but clears the highlight so nothing looks selected
        ' on open.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

        ' Cleared only after every cell is set, so from here on user edits refresh the preview.
        mb_GridSetSw = False
    End Sub
    ''' <summary>
    ''' Copies numbered grid rows into Blk(N).P, changing a coordinate only when it differs by over
    ''' 0.0001. NP becomes the index + 1 of the last numbered row, e.g. 5 for rows 0 to 4, even when
    ''' no value changed. Returns 1 if any coordinate changed, else 0.
    ''' </summary>
    Private Function Get_Grid_任意XY(Grid As AEC_GRID, N As Integer) As Integer
        Dim i As Integer
        Dim wk_SetFlg As Integer = 0
        For i = 0 To Grid.Rows.Count - 1
            If CInt(Val(Grid.Rows(i).HeaderCell.Value)) > 0 Then
                If Math.Abs(Blk(N).P(i).X - Val(Grid.Rows(i).Cells(0).Value)) > 0.0001 Then
                    Blk(N).P(i).X = Marume.funMarume(Val(Grid.Rows(i).Cells(0).Value), 0.001, 0)
                    wk_SetFlg = 1
                End If
                If Math.Abs(Blk(N).P(i).Y - Val(Grid.Rows(i).Cells(1).Value)) > 0.0001 Then
                    Blk(N).P(i).Y = Marume.funMarume(Val(Grid.Rows(i).Cells(1).Value), 0.001, 0)
                    wk_SetFlg = 1
                End If
                Blk(N).NP = i + 1
            End If
        Next i
        Return (wk_SetFlg)
    End Function
      
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click, Button2.Click, Button1.Click
        ' Buttons are told apart by caption, so the three captions must differ; Button5 fills the
        ' TC values, Button1 the MC values, and anything else the Do values.
        If sender.text = Button5.Text Then
            TextBox2.Text = Format(TJ.TCH, "0.000")
            TextBox3.Text = Format(TJ.TCS, "0.000")
            TextBox4.Text = Format(TJ.TCW, "0.000")
        ElseIf sender.text = Button1.Text Then
            TextBox2.Text = Format(TJ.MCH, "0.000")
            TextBox3.Text = Format(TJ.MCS, "0.000")
            TextBox4.Text = Format(TJ.MCW, "0.000")
        Else
            TextBox2.Text = Format(TJ.DoH, "0.000")
            TextBox3.Text = Format(TJ.DoS, "0.000")
            TextBox4.Text = Format(TJ.DoW, "0.000")
        End If

    End Sub

    Private Sub AeC_GRID1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles AeC_GRID1.CellValueChanged
        Dim tx As Double, ty As Double
        Dim dg As AEC_GRID = CType(sender, AEC_GRID)
        ' Header cells report a negative index and are ignored.
        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then
            Exit Sub
        End If

        If mb_GridSetSw = True Then Exit Sub


        ' The preview list is rebuilt from scratch on every edit.
        cntDispPnt = 0

        Dim i As Integer
        For i = 0 To dg.RowCount - 1
            If Len(dg.Rows(i).Cells(0).Value) > 0 Then
                tx = Val(dg.Rows(i).Cells(0).Value)
            Else
                ' -999 marks an empty cell for the test below.
                tx = -999
            End If
            If Len(dg.Rows(i).Cells(1).Value) > 0 Then
                ty = Val(dg.Rows(i).Cells(1).Value)
            Else
                ty = -999
            End If


            ' True for any value below -998.999, so an empty cell or a typed -999 ends the list,
            ' and rows after the first gap are not previewed.
            If (tx + 999 < 0.001) Or (ty + 999 < 0.001) Then
                Exit For
            End If

            ' Grows the array while keeping one spare slot past the new point.
            ReDim Preserve DispPnt(cntDispPnt + 1)
            DispPnt(cntDispPnt).X = tx
            DispPnt(cntDispPnt).Y = ty
            cntDispPnt += 1

        Next i

        ' Bounds first, then scale, because Mk_Dan_scl widens the bounds it is given.
        Call Mk_Dan_xyminmax()
        Call Mk_Dan_scl()
        Me.PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox1.Paint

        Dim StX As Integer, StY As Integer
        Dim PreX As Integer, PreY As Integer
        Dim X As Integer, Y As Integer, i As Integer

        ' Nothing is drawn while no point is valid.
        If cntDispPnt <= 0 Then
            Exit Sub
        End If

        ' 罫線を描画
        Dim mypen As New Pen(Color.DarkSlateGray)

        Dim BackZahyou As Integer

        mypen.DashStyle = DashStyle.Dash

        ' A dashed line at every whole unit between the bounds. World X maps to (X - x_min) ×
        ' z_scl and world Y to (y_max - Y) × z_scl, so y grows up on screen; vertical lines run
        ' from the bottom of the range up to pixel 0.
        For BackZahyou = Int(x_min) To Int(x_max)
            Dim dx As Integer, dy1 As Integer, dy2 As Integer
            dx = Fix((BackZahyou - x_min) * z_scl)
            dy1 = Fix((y_max - y_min) * z_scl)
            dy2 = Fix((y_max - y_max) * z_scl)

            e.Graphics.DrawLine(mypen, dx, dy1, dx, dy2)
        Next
        ' Horizontal lines run from the left edge to the right end of the x range.
        For BackZahyou = Int(y_min) To Int(y_max)
            Dim dx1 As Integer, dx2 As Integer, dy As Integer
            dx1 = Fix((x_min - x_min) * z_scl)
            dy = Fix((y_max - BackZahyou) * z_scl)
            dx2 = Fix((x_max - x_min) * z_scl)

            e.Graphics.DrawLine(mypen, dx1, dy, dx2, dy)
        Next

        mypen.Dispose()


        ' 最初の点のＸ、Ｙを求めます
        StX = Fix((DispPnt(0).X - x_min) * z_scl)
        StY = Fix((y_max - DispPnt(0).Y) * z_scl)
        PreX = StX
        PreY = StY

        ' 前の点から次の点に直線を描きます
        For i = 1 To cntDispPnt - 1
            X = Fix((DispPnt(i).X - x_min) * z_scl)
            Y = Fix((y_max - DispPnt(i).Y) * z_scl)

            e.Graphics.DrawLine(Pens.White, PreX, PreY, X, Y)
            PreX = X : PreY = Y
        Next i

        ' 最後の点から最初の点に線を描きます
        e.Graphics.DrawLine(Pens.White, PreX, PreY, StX, StY)

        Dim fnt As Font = New Font("ＭＳ Ｐゴシック", 9, FontStyle.Regular)
        Dim brs As SolidBrush = New SolidBrush(Color.White)

        ' Each point gets a 3-pixel magenta cross and a 1-based number offset by one pixel,
        ' matching the grid's row numbers.
        For i = 0 To cntDispPnt - 1
            X = Fix((DispPnt(i).X - x_min) * z_scl)
            Y = Fix((y_max - DispPnt(i).Y) * z_scl)
            e.Graphics.DrawLine(Pens.Magenta, X - 1, Y, X + 1, Y)
            e.Graphics.DrawLine(Pens.Magenta, X, Y - 1, X, Y + 1)
            e.Graphics.DrawString(Format(i + 1, "0"), fnt, brs, X + 1, Y + 1)
        Next i
        fnt.Dispose()
        brs.Dispose()

        Exit Sub
    End Sub

    ''' <summary>
    ''' Takes the smaller pixel-per-unit ratio of the two axes so both ranges fit, then widens the
    ''' other axis around its centre to fill the box. Example: box 200 × 100, x 0..20, y 0..20 gives
    ''' sx = 10, sy = 5, z_scl = 5; x becomes -10..30 and y stays 0..20. Padding from
    ''' Mk_Dan_xyminmax keeps both ranges at least 2 wide, so the divisions are never by zero.
    ''' </summary>
    Private Sub Mk_Dan_scl()
        Dim x_wid As Double, y_wid As Double
        Dim z_wid As Integer, z_hei As Integer    ' 図面大きさ
        Dim dx As Double, dy As Double

        z_wid = zx_max - zx_min     ' 図面大きさ
        z_hei = zy_max - zy_min

        x_wid = CDbl(x_max - x_min)     ' 資料大きさ
        y_wid = CDbl(y_max - y_min)

        Dim sx As Double, sy As Double

        sx = CDbl(z_wid) / CDbl(x_wid)
        sy = CDbl(z_hei) / CDbl(y_wid)

        If sx < sy Then
            z_scl = sx
        Else
            z_scl = sy
        End If
        dx = CDbl(x_min + x_max) / 2.0#
        dy = CDbl(y_min + y_max) / 2.0

        x_min = CDbl(dx - z_wid / z_scl / 2.0)
        y_min = CDbl(dy - z_hei / z_scl / 2.0)
        x_max = CDbl(dx + z_wid / z_scl / 2.0)
        y_max = CDbl(dy + z_hei / z_scl / 2.0)

        x_mid = CDbl(dx)
        y_mid = CDbl(dy)

    End Sub

    ''' <summary>
    ''' Bounding box of the valid preview points; an axis left at its start value, as when
    ''' cntDispPnt is 0, falls back to 0..10.
    ''' </summary>
    Public Sub Mk_Dan_xyminmax()
        Dim i As Short
        Dim dx As Double, dy As Double   ' 図面大きさ
        Dim ddx As Double, dys As Double   ' 図面大きさ

        x_min = 999.9
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9

        For i = 0 To cntDispPnt - 1
            If DispPnt(i).X < x_min Then x_min = DispPnt(i).X
            If DispPnt(i).X > x_max Then x_max = DispPnt(i).X
            If DispPnt(i).Y < y_min Then y_min = DispPnt(i).Y
            If DispPnt(i).Y > y_max Then y_max = DispPnt(i).Y
        Next i
        If x_min = 999.9 Then x_min = 0
        If x_max = -999.9 Then x_max = 10
        If y_min = 999.9 Then y_min = 0
        If y_max = -999.9 Then y_max = 10

        ' 上下左右に若干空白を配置
        If (x_max - x_min) < 10 Then    ' 幅が１０ｍ未満
            ' Example: x 0..4 is under 10 wide and becomes -1..5, while x 0..50 is padded by 10%
            ' to -5..55; even points sharing one coordinate get a range 2 wide.
            dx = x_max + 1.0#
            ddx = x_min - 1.0#
        Else
            dx = x_max + (x_max - x_min) * 0.1
            ddx = x_min - (x_max - x_min) * 0.1
        End If
        If y_max - y_min < 10 Then
            dy = y_max + 1.0#
            dys = y_min - 1.0#
        Else
            dy = y_max + (y_max - y_min) * 0.1
            dys = y_min - (y_max - y_min) * 0.1

        End If

        x_min = ddx : y_min = dys : x_max = dx : y_max = dy

    End Sub

    Private Sub Text_Leave(sender As Object, e As EventArgs) Handles TextBox6.Leave, TextBox5.Leave, TextBox4.Leave, TextBox3.Leave, TextBox2.Leave, TxtEncho重量.Leave, TxtEnchoM換算.Leave
        ' Val reads the leading number, so text without one becomes "0.000".
        sender.Text = Format(Val(sender.Text), "0.000")
 
    End Sub

    Private Sub Text_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox6.MouseDown, TextBox5.MouseDown, TextBox4.MouseDown, TextBox3.MouseDown, TextBox2.MouseDown, TxtEncho重量.MouseDown, TxtEnchoM換算.MouseDown
        ' Selecting all on click lets a typed value replace the old one.
        sender.SelectAll()
    End Sub

    Private Sub TextBox4_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox4.TextChanged

    End Sub
End Class
