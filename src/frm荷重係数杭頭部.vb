''' <summary>
''' Lets the user edit the working copy of Hensu.BubunKTMain and Hensu.DataFlg that Load takes,
''' shown in an 11-row grid at two decimals. On OK the grid is read back twice: first to detect any
''' change, then to store every cell. The copy and flag go back to Hensu only when the flag is 1.
''' Cancel closes without writing, discarding the copy. Each pair of grid columns maps to one middle
''' index of the array, with one column for each of its two last-index slots.
''' </summary>
Public Class frm荷重係数杭頭部
    Dim BubunKTMainBack(10, 2, 1) As Double             'バックアップデータの部分，ケース，時～風
    Dim DataFlgBack As Integer                          'データ修正フラグ退避用

    Private Sub frm荷重係数杭頭部_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clone gives the form its own Double array, so grid edits stay out of Hensu.BubunKTMain
        ' until OK copies them back.
        BubunKTMainBack = Hensu.BubunKTMain.Clone           'バックアップコピー
        DataFlgBack = Hensu.DataFlg

        Make_Grid_荷重係数杭頭部(AeC_GRID荷重係数杭頭部)
        Set_Grid_荷重係数杭頭部(AeC_GRID荷重係数杭頭部)
    End Sub

    Public Sub Make_Grid_荷重係数杭頭部(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(6)         '行数
        Grid.RowCount = 11                                   '行数
        '2006/1/17  行ヘッダー，列ヘッダー表示しないように変更
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False
        '配置
        For ic = 0 To Grid.ColumnCount - 1
            Grid.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        Dim i, j, Hsum, Wsum As Integer
        Hsum = 0 : Wsum = 0

        '幅
        For k1 = 0 To Grid.Columns.Count - 1
            Grid.Columns(k1).Width = 49
            Wsum += Grid.Columns(k1).Width
        Next
        For k1 = 0 To Grid.Rows.Count - 1
            Grid.Rows(k1).Height = 21
            Hsum = Hsum + Grid.Rows(k1).Height
        Next
        '最後に
        Grid.Width = Wsum + 3
        ' With 11 rows of height 21, Hsum is 231, so the grid is set to 234 high; the width is
        ' summed the same way from 49 per column.
        Grid.Height = Hsum + 3

        '変更不可セル
        '2006/1/17 杭頭部
        For K1 = 0 To Grid.Columns.Count - 1
            ' In rows 2 and 10, only columns 2 and 3 stay editable.
            If K1 <= 1 Or K1 >= 4 Then
                Grid.Rows(2).Cells(K1).ReadOnly = True
                Grid.Rows(10).Cells(K1).ReadOnly = True
            End If
        Next
        'セルの色を戻す
        Grid.AEC_Cell_EditFlg = False       'セル編集可能フラグをFalseに設定 
        Grid.Set_GridofCellEditData()               '編集データのセルを色づけする
        Grid.StandardTab = True             'タブオーダーの設定
        Grid.CurrentCell = Grid.Item(0, 0)      'カレントセルの設定
        Grid.CurrentCell.Selected = False       'セルの選択をはずす
        Grid.CurrentRow.Selected = False        '行の選択をはずす 
        For i = 0 To Grid.Columns.Count - 1
            Grid.Set_KetaMoji(i, "#0.00", True)  'セルの表示形式－－－計算に使用するときFalse
        Next
    End Sub
    
    Private Function Get_Grid_荷重係数杭頭部(ByVal Grid As AEC_GRID, ByVal CKSw As Integer) As Integer        'チェックスイッチ(0:していない、1:する)   戻り値1反映不可、0反映可
        Grid.EndEdit()
        Dim EditPossible As Integer = 0, R, K, k1 As Integer
        Dim WDbl As Double
        '値を代入
        For R = 0 To Grid.Rows.Count - 1       '行
            For K = 0 To Grid.Columns.Count - 1    '列
                '荷重係数杭頭部
                If K Mod 2 = 0 Then
                    k1 = Fix(K / 2)
                    WDbl = Val(Grid.Rows(R).Cells(K).EditedFormattedValue)            'データが無い場合ReadOnlyなので必ず数値が入る
                    ' With CKSw 1, a cell differing by 0.01 or more is not stored and marks a
                    ' change. For example, backup 1.00 and cell 1.25 return 1. With CKSw 0, every
                    ' cell is stored after Marume.funMarume with step 0.01.
                    If Math.Abs(WDbl - BubunKTMainBack(R, k1, 0)) < 0.01 Or CKSw = 0 Then BubunKTMainBack(R, k1, 0) = Marume.funMarume(WDbl, 0.01, 0) Else EditPossible = 1
                    WDbl = Val(Grid.Rows(R).Cells(K + 1).EditedFormattedValue)            'データが無い場合ReadOnlyなので必ず数値が入る
                    If Math.Abs(WDbl - BubunKTMainBack(R, k1, 1)) < 0.01 Or CKSw = 0 Then BubunKTMainBack(R, k1, 1) = Marume.funMarume(WDbl, 0.01, 0) Else EditPossible = 1
                End If
            Next
        Next
        Return EditPossible
    End Function

    Public Sub Set_Grid_荷重係数杭頭部(ByVal Grid As AEC_GRID)
        Dim R, K, k1 As Integer
        For R = 0 To Grid.Rows.Count - 1       '行
            For K = 0 To Grid.Columns.Count - 1    '列
                '荷重係数杭頭部K軸
                If K Mod 2 = 0 Then k1 = Fix(K / 2) : Grid.Rows(R).Cells(K).Value = Format(BubunKTMainBack(R, k1, 0), "0.00") : Grid.Rows(R).Cells(K + 1).Value = Format(BubunKTMainBack(R, k1, 1), "0.00")
            Next
        Next
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim EditFlg As Integer = Get_Grid_荷重係数杭頭部(AeC_GRID荷重係数杭頭部, 1)
        If EditFlg = 1 Then            '修正可能な場合は反映 
            ' This second pass stores the values that the checking pass above left unwritten.
            Get_Grid_荷重係数杭頭部(AeC_GRID荷重係数杭頭部, 0)
            DataFlgBack = EditFlg
        End If

        ' DataFlgBack starts from Hensu.DataFlg, so a flag already set before the form opened
        ' still causes the copy to be written back.
        If DataFlgBack = 1 Then        'データ修正されている
            Hensu.BubunKTMain = BubunKTMainBack.Clone     'コピー
            Hensu.DataFlg = DataFlgBack
        End If
        Me.Close()
    End Sub
End Class
