' Lays out and fills the fixed-size result grids of this form. Each Make_Grid_ routine sets one
' AEC_GRID's column widths and row heights, then resizes the control to the summed cell sizes. The
' matching Set_Grid_ routine writes values from the shared Kento, Syousa and PP arrays into it.
' The layout call must run first, because the setters write to fixed row and column positions that
' only the layout creates. The overall grids show one row per enabled Kento entry; the per-case
' grids repeat one slice of the same Syousa data for a single case number CNo, or show PP values
' for it.
Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

#Region "メンバー変数宣言"
#End Region

#Region "サポートルーチン"

#Region "それぞれの領域幅で表示できるようにグリッドを作る　初期化"
    ''' <summary>
    ''' Builds a 10-row layout for the first overall table. Later code indexes columns 0 to 11, so
    ''' the grid must have at least 12 columns after Set_GridofRowCount_TxtAll(12). Row and column
    ''' headers are hidden, so the size computed below covers cells only.
    ''' </summary>
    Public Sub Make_Grid_全体1(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(12)
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 10
        '最終作成版
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Columns 0, 1, 4, 7 and 11 are centred. These hold the name, the direction and the three
        ' judgement cells that Set_Grid_全体1 writes.
        Grid.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim h As Integer = 0      '高さ
        Dim w As Integer = 0    '幅
        ' The fixed widths add up to 132+44+60+44+33+60+44+33+60+60+73+35 = 678.
        Grid.Columns(0).Width = 132
        Grid.Columns(1).Width = 44
        Grid.Columns(2).Width = 60
        Grid.Columns(3).Width = 44
        Grid.Columns(4).Width = 33
        Grid.Columns(5).Width = 60
        Grid.Columns(6).Width = 44
        Grid.Columns(7).Width = 33
        Grid.Columns(8).Width = 60
        Grid.Columns(9).Width = 60
        Grid.Columns(10).Width = 73
        Grid.Columns(11).Width = 35

        ' The sum runs over every column. With exactly 12 columns w is 678; any extra column would
        ' add its own width as well.
        For i As Integer = 0 To Grid.ColumnCount - 1
            w += Grid.Columns(i).Width
        Next

        ' Every row is 19 high except the last, which is 21. For 10 rows that gives 9×19+21 = 192.
        For i As Integer = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 19
            Else
                Grid.Rows(i).Height = 21
            End If
            h += Grid.Rows(i).Height
        Next


        ' The control is set to exactly the summed cell area, since the headers add nothing while
        ' hidden.
        Grid.Width = w
        Grid.Height = h
        ' With StandardTab on, Tab moves focus to the next control instead of the next cell.
        Grid.StandardTab = True
        ' This makes the top-left cell current and then clears the cell and row selection, so the
        ' grid has a current cell but nothing highlighted. CurrentRow depends on CurrentCell, so
        ' this order is required.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub


    ''' <summary>
    ''' Layout for the second overall table: 10 rows and the five columns 0 to 4 that Set_Grid_全体2
    ''' fills.
    ''' </summary>
    Public Sub Make_Grid_全体2(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(5)
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 10

        '最終作成版
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Columns 0 and 4 hold the name and the judgement text.
        Grid.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' The totals start at 1, so each result is one pixel larger than the cells. With five
        ' columns, w = 1+131+60+60+60+34 = 346 and h = 1+9×19+20 = 192. The Single totals are
        ' converted to Integer when they are assigned to Width and Height.
        Dim h As Single = 1      '高さ
        Dim w As Single = 1    '幅
        Grid.Columns(0).Width = 131
        Grid.Columns(1).Width = 60
        Grid.Columns(2).Width = 60
        Grid.Columns(3).Width = 60
        Grid.Columns(4).Width = 34

        For i As Integer = 0 To Grid.ColumnCount - 1
            w += Grid.Columns(i).Width
        Next

        For i As Integer = 0 To Grid.Rows.Count - 1
            ' Here the last row is 20 high, one less than in the other ten-row layouts.
            If i = Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 20
            Else
                Grid.Rows(i).Height = 19
            End If
            h += Grid.Rows(i).Height
        Next

        Grid.Width = w
        Grid.Height = h
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub
    ''' <summary>
    ''' Layout for the Bishop table: 10 rows and four value columns. Only column 0, which holds the
    ''' name, is centred.
    ''' </summary>
    Public Sub Make_Grid_Bishop(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 10

        '最終作成版
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Dim h As Single = 0      '高さ
        Dim w As Single = 0    '幅
        ' Rows are dH−1 = 19 high, and the last row is dH+1 = 21, for a total of 192.
        Dim dH As Integer = 20
        Grid.Columns(0).Width = 132
        Grid.Columns(1).Width = 60
        Grid.Columns(2).Width = 60
        Grid.Columns(3).Width = 62

        ' Unlike the other layouts, this width sum is fixed to columns 0 to 3 (132+60+60+62 =
        ' 314), so any further columns are not counted in the control width.
        For i As Integer = 0 To 3
            w += Grid.Columns(i).Width
        Next

        For i As Integer = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = dH - 1
            Else
                Grid.Rows(i).Height = dH + 1
            End If
            h += Grid.Rows(i).Height
        Next

        Grid.Width = w
        Grid.Height = h
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''' <summary>
    ''' Layout for the per-case PP table: 18 rows, with widths set over however many columns the
    ''' grid has. Its header height of 14 differs from the others but has no effect while the
    ''' headers are hidden.
    ''' </summary>
    Public Sub Make_Grid_個別ケースVH(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 14
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 18

        Dim h As Single = 0      '高さ
        Dim w As Single = 0    '幅

        ' Every column is 60 wide except the last, which is 62. With four columns the width is
        ' 3×60+62 = 242.
        For i As Integer = 0 To Grid.Columns.Count - 1
            If i < Grid.Columns.Count - 1 Then
                Grid.Columns(i).Width = 60
            Else
                Grid.Columns(i).Width = 62
            End If
            w += Grid.Columns(i).Width
        Next
        ' The height is 17×19+21 = 344.
        For i As Integer = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = 19
            Else
                Grid.Rows(i).Height = 21
            End If
            h += Grid.Rows(i).Height
        Next
        
        Grid.Width = w
        Grid.Height = h
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub
    ''' <summary>
    ''' A one-row layout for a single case, using columns 0 to 5. Columns 2 and 5 are centred
    ''' because Set_Grid_個別ケースKT writes the judgement text into 2+3k.
    ''' </summary>
    Public Sub Make_Grid_個別ケースKT(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(6)
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 1
        Grid.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        '最終作成版
        Dim h As Single = 1      '高さ
        ' The widths add up to 59+44+33+60+44+34 = 274. Because both totals start at 1, the grid
        ' becomes 275 wide and 18+1 = 19 high.
        Dim w As Single = 1    '幅

        Grid.Columns(0).Width = 59
        Grid.Columns(1).Width = 44
        Grid.Columns(2).Width = 33
        Grid.Columns(3).Width = 60
        Grid.Columns(4).Width = 44
        Grid.Columns(5).Width = 34

        For i As Integer = 0 To Grid.ColumnCount - 1
            w += Grid.Columns(i).Width
        Next
        Grid.Rows(0).Height = 18
        h += Grid.Rows(0).Height

        Grid.Width = w
        Grid.Height = h
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub
    ''' <summary>
    ''' A one-row layout with four columns. Column 3 holds the judgement. The width is 1+59+60+73+34
    ''' = 227 and the height is 19.
    ''' </summary>
    Public Sub Make_Grid_個別ケースTH(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 1

        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        '最終作成版
        Dim h As Single = 1      '高さ
        Dim w As Single = 1    '幅

        Grid.Columns(0).Width = 59
        Grid.Columns(1).Width = 60
        Grid.Columns(2).Width = 73
        Grid.Columns(3).Width = 34

        For i As Integer = 0 To Grid.ColumnCount - 1
            w += Grid.Columns(i).Width
        Next
        Grid.Rows(0).Height = 18
        h += Grid.Rows(0).Height

        Grid.Width = w
        Grid.Height = h
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub
    ''' <summary>
    ''' A one-row layout with four columns and the judgement in column 3. The width is 1+59+60+60+34
    ''' = 214 and the height is 19.
    ''' </summary>
    Public Sub Make_Grid_個別ケースSJ(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 1

        Grid.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        '最終作成版
        Dim h As Single = 1      '高さ
        Dim w As Single = 1    '幅

        Grid.Columns(0).Width = 59
        Grid.Columns(1).Width = 60
        Grid.Columns(2).Width = 60
        Grid.Columns(3).Width = 34

        For i As Integer = 0 To Grid.ColumnCount - 1
            w += Grid.Columns(i).Width
        Next
        Grid.Rows(0).Height = 18
        h += Grid.Rows(0).Height

        Grid.Width = w
        Grid.Height = h
        Grid.StandardTab = True
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub


#End Region

#Region "グリッドの値をセット"

    ''' <summary>
    ''' Fills rows 0 to 9 of the first overall table, so the grid needs the 10 rows set up by
    ''' Make_Grid_全体1. Entries with Sw = 0 are skipped, and their rows keep whatever they already
    ''' held.
    ''' </summary>
    Public Sub Set_Grid_全体1(ByVal Grid As AEC_GRID)
        ' Hou is used directly as an index: 0 shows the first label in blue and 1 shows the second
        ' in chocolate.
        Dim Hou_Str() As String = {"海→", "←陸"}
        ' HNT is used as an index into this array: 0 → OUT in red, 1 → OK in blue, 2 → -- in
        ' black.
        Dim Hanttei_Str() As String = {"OUT", "OK", "--"}

        For i As Integer = 0 To 9 '杭種類数
            If Kento(i).Sw = 0 Then Continue For
            Grid.Rows(i).Cells.Item(0).Value = Kento(i).Name
            Grid.Rows(i).Cells.Item(1).Value = Hou_Str(Kento(i).Hou)
            If Kento(i).Hou = 0 Then
                Grid.Rows(i).Cells.Item(1).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(i).Cells.Item(1).Style.ForeColor = Color.Chocolate
            End If

            ' Syousa indexes 0 and 1 each fill a block of three cells starting at 2+3k. For k=0
            ' that is columns 2, 3 and 4; for k=1 it is columns 5, 6 and 7.
            For k As Integer = 0 To 1
                ' K1 is treated as absent when |K1| ≤ 0.0001, and the dash text is shown instead
                ' of digits. AN is always shown with three decimals.
                If Math.Abs(Syousa(i, k).K1) > 0.0001 Then
                    Grid.Rows(i).Cells.Item(2 + 3 * k).Value = Format(Syousa(i, k).K1, "0.000")
                Else
                    Grid.Rows(i).Cells.Item(2 + 3 * k).Value = Format(Syousa(i, k).K1, " --- ")
                End If


                Grid.Rows(i).Cells.Item(3 + 3 * k).Value = Format(Syousa(i, k).AN, "0.000")
                Grid.Rows(i).Cells.Item(4 + 3 * k).Value = Hanttei_Str(Syousa(i, k).HNT)
                If Syousa(i, k).HNT = 0 Then
                    Grid.Rows(i).Cells.Item(4 + 3 * k).Style.ForeColor = Color.Red
                ElseIf Syousa(i, k).HNT = 1 Then
                    Grid.Rows(i).Cells.Item(4 + 3 * k).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(i).Cells.Item(4 + 3 * k).Style.ForeColor = Color.Black
                End If

            Next
            ' For index 2 the dash text is used only when both K1 and K2 are below 0.001. For
            ' example, K1 = 0 with K2 = 1.25 shows 0.000 and 1.250. Note that this threshold is
            ' ten times the one used for K1 above.
            If Math.Abs(Syousa(i, 2).K1) < 0.001 And Math.Abs(Syousa(i, 2).K2) < 0.001 Then
                Grid.Rows(i).Cells.Item(8).Value = Format(Syousa(i, 2).K1, " --- ")
                Grid.Rows(i).Cells.Item(9).Value = Format(Syousa(i, 2).K2, " --- ")
            Else
                Grid.Rows(i).Cells.Item(8).Value = Format(Syousa(i, 2).K1, "0.000")
                Grid.Rows(i).Cells.Item(9).Value = Format(Syousa(i, 2).K2, "0.000")
            End If

            Grid.Rows(i).Cells.Item(10).Value = Format(Syousa(i, 2).AN, "0.000")
            Grid.Rows(i).Cells.Item(11).Value = Hanttei_Str(Syousa(i, 2).HNT)
            If Syousa(i, 2).HNT = 0 Then
                Grid.Rows(i).Cells.Item(11).Style.ForeColor = Color.Red
            ElseIf Syousa(i, 2).HNT = 1 Then
                Grid.Rows(i).Cells.Item(11).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(i).Cells.Item(11).Style.ForeColor = Color.Black
            End If

        Next

    End Sub

    ''' <summary>
    ''' Fills the second overall table from Syousa index 3, with the same Sw skip as above. Column 1
    ''' is AN, columns 2 and 3 are K1 and K2, and column 4 is the judgement.
    ''' </summary>
    Public Sub Set_Grid_全体2(ByVal Grid As AEC_GRID)
        Dim Hanttei_Str() As String = {"OUT", "OK", "--"}
        For i As Integer = 0 To 9 '杭種類数
            If Kento(i).Sw = 0 Then Continue For
            Grid.Rows(i).Cells.Item(0).Value = Kento(i).Name
            Grid.Rows(i).Cells.Item(1).Value = Format(Syousa(i, 3).AN, "0.000")
            If Math.Abs(Syousa(i, 3).K1) < 0.001 And Math.Abs(Syousa(i, 3).K2) < 0.001 Then
                Grid.Rows(i).Cells.Item(2).Value = Format(Syousa(i, 3).K1, " --- ")
                Grid.Rows(i).Cells.Item(3).Value = Format(Syousa(i, 3).K2, " --- ")
            Else
                Grid.Rows(i).Cells.Item(2).Value = Format(Syousa(i, 3).K1, "0.000")
                Grid.Rows(i).Cells.Item(3).Value = Format(Syousa(i, 3).K2, "0.000")
            End If
           
            Grid.Rows(i).Cells.Item(4).Value = Hanttei_Str(Syousa(i, 3).HNT)
            If Syousa(i, 3).HNT = 0 Then
                Grid.Rows(i).Cells.Item(4).Style.ForeColor = Color.Red
            ElseIf Syousa(i, 3).HNT = 1 Then
                Grid.Rows(i).Cells.Item(4).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(i).Cells.Item(4).Style.ForeColor = Color.Black
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fills the Bishop table from Syousa index 4. K1, K2 and BB are always printed with three
    ''' decimals; there is no dash placeholder and no judgement column.
    ''' </summary>
    Public Sub Set_Grid_Bishop(ByVal Grid As AEC_GRID)
        For i As Integer = 0 To 9 '杭種類数
            If Kento(i).Sw = 0 Then Continue For
            Grid.Rows(i).Cells.Item(0).Value = Kento(i).Name

            Grid.Rows(i).Cells.Item(1).Value = Format(Syousa(i, 4).K1, "0.000")
            Grid.Rows(i).Cells.Item(2).Value = Format(Syousa(i, 4).K2, "0.000")
            Grid.Rows(i).Cells.Item(3).Value = Format(Syousa(i, 4).BB, "0.000")
        Next
    End Sub

    ''' <summary>
    ''' Fills the per-case PP table for case CNo. Each grid row reads PP(CNo, H_No), where H_No is
    ''' chosen from the row position below.
    ''' </summary>
    Public Sub Set_Grid_個別ケースVH(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        Dim H_No As Integer
        ' With the 18 rows from Make_Grid_個別ケースVH, rows 0 to 3 read H_No 0 to 3, rows 4 to 15 read
        ' 7 to 18, row 16 reads 20 and row 17 reads 5. H_No 4, 6 and 19 are never shown.
        For i As Integer = 0 To Grid.Rows.Count - 1
            H_No = i
            ' The test for the last row comes first, and the fixed tests for rows 4 to 15 come
            ' before the test for the second-last row. With 17 rows, for example, row 15 would
            ' read 18 and H_No 20 would never be shown.
            If i = Grid.Rows.Count - 1 Then
                H_No = 5
            ElseIf i = 4 Then
                H_No = 7
            ElseIf i = 5 Then
                H_No = 8
            ElseIf i = 6 Then
                H_No = 9
            ElseIf i = 7 Then
                H_No = 10
            ElseIf i = 8 Then
                H_No = 11
            ElseIf i = 9 Then
                H_No = 12
            ElseIf i = 10 Then
                H_No = 13
            ElseIf i = 11 Then
                H_No = 14
            ElseIf i = 12 Then
                H_No = 15
            ElseIf i = 13 Then
                H_No = 16
            ElseIf i = 14 Then
                H_No = 17
            ElseIf i = 15 Then
                H_No = 18
            ElseIf i = Grid.Rows.Count - 2 Then
                H_No = 20
            End If

            ' One cell per grid column. Column k reads element k of the PP array, so that array
            ' needs at least as many elements as the grid has columns.
            For k As Integer = 0 To Grid.Columns.Count - 1
                ' Values of 999999.99 or more are shown as the dash text. Anything smaller,
                ' including negative values, is printed with three decimals.
                If PP(CNo, H_No).PP(k) < 999999.99 Then
                    Grid.Rows(i).Cells.Item(k).Value = Format(PP(CNo, H_No).PP(k), "0.000")
                Else
                    Grid.Rows(i).Cells.Item(k).Value = Format(PP(CNo, H_No).PP(k), " --- ")
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Writes into row 0 the same six cells that Set_Grid_全体1 puts in columns 2 to 7, for case CNo,
    ''' shifted to columns 0 to 5. The K1 placeholder rule and the judgement colours are the same.
    ''' </summary>
    Public Sub Set_Grid_個別ケースKT(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        Dim Hanttei_Str() As String = {"OUT", "OK", "--"}

        For k As Integer = 0 To 1
            If Math.Abs(Syousa(CNo, k).K1) > 0.0001 Then
                Grid.Rows(0).Cells.Item(0 + 3 * k).Value = Format(Syousa(CNo, k).K1, "0.000")
            Else
                Grid.Rows(0).Cells.Item(0 + 3 * k).Value = Format(Syousa(CNo, k).K1, " --- ")
            End If
            Grid.Rows(0).Cells.Item(1 + 3 * k).Value = Format(Syousa(CNo, k).AN, "0.000")
            Grid.Rows(0).Cells.Item(2 + 3 * k).Value = Hanttei_Str(Syousa(CNo, k).HNT)
            If Syousa(CNo, k).HNT = 0 Then
                Grid.Rows(0).Cells.Item(2 + 3 * k).Style.ForeColor = Color.Red
            ElseIf Syousa(CNo, k).HNT = 1 Then
                Grid.Rows(0).Cells.Item(2 + 3 * k).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(0).Cells.Item(2 + 3 * k).Style.ForeColor = Color.Black
            End If
        Next

    End Sub

    ''' <summary>
    ''' Syousa index 2 for case CNo. These four cells repeat columns 8 to 11 of the first overall
    ''' table: K1 and K2 (dashes only when both are below 0.001), then AN, then the judgement.
    ''' </summary>
    Public Sub Set_Grid_個別ケースTH(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        Const k As Integer = 2
        Dim Hanttei_Str() As String = {"OUT", "OK", "--"}
        If Math.Abs(Syousa(CNo, k).K1) < 0.001 And Math.Abs(Syousa(CNo, k).K2) < 0.001 Then
            Grid.Rows(0).Cells.Item(0).Value = Format(Syousa(CNo, k).K1, " --- ")
            Grid.Rows(0).Cells.Item(1).Value = Format(Syousa(CNo, k).K2, " --- ")
        Else
            Grid.Rows(0).Cells.Item(0).Value = Format(Syousa(CNo, k).K1, "0.000")
            Grid.Rows(0).Cells.Item(1).Value = Format(Syousa(CNo, k).K2, "0.000")
        End If
        Grid.Rows(0).Cells.Item(2).Value = Format(Syousa(CNo, k).AN, "0.000")
        Grid.Rows(0).Cells.Item(3).Value = Hanttei_Str(Syousa(CNo, k).HNT)
        If Syousa(CNo, k).HNT = 0 Then
            Grid.Rows(0).Cells.Item(3).Style.ForeColor = Color.Red
        ElseIf Syousa(CNo, k).HNT = 1 Then
            Grid.Rows(0).Cells.Item(3).Style.ForeColor = Color.Blue
        Else
            Grid.Rows(0).Cells.Item(3).Style.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Syousa index 3 for case CNo, in the same order as columns 1 to 4 of the second overall
    ''' table. Unlike that table, AN here becomes the dash text when |AN| ≤ 0.0001.
    ''' </summary>
    Public Sub Set_Grid_個別ケースSJ(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        Const k As Integer = 3
        Dim Hanttei_Str() As String = {"OUT", "OK", "--"}
        If Math.Abs(Syousa(CNo, k).AN) > 0.0001 Then
            Grid.Rows(0).Cells.Item(0).Value = Format(Syousa(CNo, k).AN, "0.000")
        Else
            Grid.Rows(0).Cells.Item(0).Value = Format(Syousa(CNo, k).AN, " --- ")
        End If

        ' K1 and K2 share one test, so either both cells show dashes or both show numbers.
        If Math.Abs(Syousa(CNo, k).K1) < 0.001 And Math.Abs(Syousa(CNo, k).K2) < 0.001 Then
            Grid.Rows(0).Cells.Item(1).Value = Format(Syousa(CNo, k).K1, " --- ")
            Grid.Rows(0).Cells.Item(2).Value = Format(Syousa(CNo, k).K2, " --- ")
        Else
            Grid.Rows(0).Cells.Item(1).Value = Format(Syousa(CNo, k).K1, "0.000")
            Grid.Rows(0).Cells.Item(2).Value = Format(Syousa(CNo, k).K2, "0.000")
        End If
        Grid.Rows(0).Cells.Item(3).Value = Hanttei_Str(Syousa(CNo, k).HNT)
        If Syousa(CNo, k).HNT = 0 Then
            Grid.Rows(0).Cells.Item(3).Style.ForeColor = Color.Red
        ElseIf Syousa(CNo, k).HNT = 1 Then
            Grid.Rows(0).Cells.Item(3).Style.ForeColor = Color.Blue
        Else
            Grid.Rows(0).Cells.Item(3).Style.ForeColor = Color.Black
        End If

    End Sub

#Region "計算書"


#End Region
#End Region

#End Region

End Class
