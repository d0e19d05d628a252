''' <summary>
''' Edits a 10-by-3 table of pile partial coefficients through a private copy, so nothing reaches
''' the shared data until OK. Load clones BubunKui and DataFlg into BubunKuiBack and DataFlgBack,
''' builds the grid, then fills it from the copy. OK and export read the grid back in two passes of
''' Get_Grid_部分係数Main杭式: one to check, one to store. OK copies the backup into BubunKui and DataFlg
''' only when DataFlgBack is 1. Cancel just closes, and import loads a file straight into the copy.
''' </summary>
Public Class frm部分係数メイン杭式
    ''' <summary>
    ''' Indexed (row 0..9, state 0..2), as BubunKui. Grid row r and column c hold (r, c).
    ''' </summary>
    Dim BubunKuiBack(9, 2) As Double
    ''' <summary>
    ''' Starts as DataFlg and is only ever set to 1 afterwards, by a grid change, an import or an
    ''' export pass that found a change.
    ''' </summary>
    Dim DataFlgBack As Integer

    '=========================================================================================
    ' 　機能：フォーム　ロード
    ' 　引数：
    ' 　戻値：
    '=========================================================================================
    Private Sub frm部分係数メイン杭式_Load(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles Me.Load
        '部分係数、ワーク変数へコピー
        BubunKuiBack = BubunKui.Clone
        ' Clone gives a separate array, so grid edits stay out of BubunKui until OK copies them
        ' back.
        DataFlgBack = DataFlg

        ' Make must run before Set, because Set loops over the row and column counts that Make
        ' establishes.
        Call Make_Grid_部分係数Main杭式(AeC_GRID部分係数杭式)
        Call Set_Grid_部分係数Main杭式(AeC_GRID部分係数杭式)

    End Sub
    '=========================================================================================
    ' 　機能：部分係数（杭式）のグリッド作成
    ' 　引数：  Grid   ：グリッド変数
    ' 　戻値：  なし
    '=========================================================================================
    Sub Make_Grid_部分係数Main杭式(ByVal Grid As WindowsApplication1.AEC_GRID)

        Grid.Set_GridofRowCount_TxtAll(3)
        ' The 10 rows match the first array dimension, the 3 columns the states.
        Grid.RowCount = 10

        ' Row labels follow the use of each row in the pile calculation (C型S型計算 module).
        Dim RowName() As String = {"作用力の係数(1)", "作用力の係数(2)", "許容応力度 k_gs", _
                                   "地盤反力係数", "k_ka", "支持力 F (引抜き)", "支持力 F (押込み)", _
                                   "断面力 γ (SKK400)", "断面力 γ (SKK490)", "断面力 γ (HT570PC)"}
        Dim ColName() As String = {"永続状態", "変動状態(地震時)", "異常状態"}

        Grid.RowHeadersVisible = True
        Grid.ColumnHeadersVisible = True
        Grid.RowHeadersWidth = 180
        Grid.ColumnHeadersHeight = 22

        Dim Grid_HSum As Integer = Grid.ColumnHeadersHeight
        Dim Grid_WSum As Integer = Grid.RowHeadersWidth

        For j As Integer = 0 To Grid.Columns.Count - 1
            Grid.Columns(j).HeaderText = ColName(j)
            Grid.Columns(j).Width = 90
            Grid.Columns(j).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Grid_WSum = Grid_WSum + Grid.Columns(j).Width
        Next j
        For k As Integer = 0 To Grid.Rows.Count - 1
            Grid.Rows(k).HeaderCell.Value = RowName(k)
            Grid.Rows(k).Height = 21
            Grid_HSum = Grid_HSum + Grid.Rows(k).Height
        Next k

        ' The total is the header size plus every column or row, with a 3-pixel margin: width 180
        ' + 3×90 + 3 = 453 and height 22 + 10×21 + 3 = 235.
        Grid.Width = Grid_WSum + 3
        Grid.Height = Grid_HSum + 3

        Grid.AEC_Cell_EditFlg = False
        Grid.Set_GridofCellEditData()

        Grid.StandardTab = True                'スタンダードタブオーダー

        ' Setting CurrentCell selects that cell, and the next two lines clear the selection so
        ' nothing starts highlighted.
        Grid.CurrentCell = Grid(0, 0)
        ' 選択を解除します
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

        For m As Integer = 0 To Grid.Columns.Count - 1
            ' Display precision must match the tolerance used in Get_Grid_部分係数Main杭式.
            Grid.Set_KetaMoji(m, "#0.00", True)
        Next m

    End Sub
    Sub Set_Grid_部分係数Main杭式(ByVal Grid As WindowsApplication1.AEC_GRID)

        For a As Integer = 0 To Grid.Rows.Count - 1
            For b As Integer = 0 To Grid.Columns.Count - 1
                ' Row a and column b show BubunKuiBack(a, b) to two decimals, the same precision
                ' the read-back tolerance assumes.
                Grid.Rows(a).Cells(b).Value = Format(BubunKuiBack(a, b), "0.00")
            Next b
        Next a
    End Sub
    '=========================================================================================
    ' 　機能：部分係数杭式のグリッド読み込み
    ' 　引数：
    ' 　戻値：
    '=========================================================================================
    Private Function Get_Grid_部分係数Main杭式(ByVal Grid As WindowsApplication1.AEC_GRID,
                                           ByVal CKSw As Integer) As Integer
        Dim Ck_Data_Henkou As Integer = 0

        '編集中データを退避
        Grid.EndEdit()

        Dim e As Double
        For a As Integer = 0 To Grid.Rows.Count - 1
            For b As Integer = 0 To Grid.Columns.Count - 1
                ' Val reads only the leading number of the cell text, so text that is not a number
                ' becomes 0. EndEdit above makes a cell still being typed count.
                e = Val(Grid.Rows(a).Cells(b).EditedFormattedValue)
                ' With CKSw = 1 this only checks; with CKSw = 0 every cell is stored rounded.
                If Math.Abs(e - BubunKuiBack(a, b)) < 0.01 Or CKSw = 0 Then
                    ' Cells within tolerance are rewritten even in check mode. For a stored 1.25,
                    ' a cell of 1.254 differs by 0.004 and is stored, while 1.30 differs by 0.05
                    ' and sets the flag.
                    BubunKuiBack(a, b) = funMarume(e, 0.01, 0)
                Else
                    ' In check mode a differing cell is left unwritten, and once the flag is 1 it
                    ' stays 1 for the whole scan.
                    Ck_Data_Henkou = 1
                End If
            Next b
        Next a

        Return Ck_Data_Henkou

    End Function

    '=========================================================================================
    ' 　機能：保存
    ' 　引数：
    ' 　戻値：
    '=========================================================================================
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Dim Save_Flg As Integer
        Save_Flg = Get_Grid_部分係数Main杭式(Me.AeC_GRID部分係数杭式, 1)
        If Save_Flg = 1 Then
            ' A second pass with CKSw 0 stores every cell, so a single differing cell brings the
            ' whole grid into the backup.
            Call Get_Grid_部分係数Main杭式(Me.AeC_GRID部分係数杭式, 0)
            DataFlgBack = Save_Flg
        End If
        ' Committed only if something changed: an edit, an import or an export pass.
        If DataFlgBack = 1 Then
            BubunKui = BubunKuiBack.Clone
            DataFlg = DataFlgBack
        End If
        Me.Close()
    End Sub
    '=========================================================================================
    ' 　機能：キャンセル
    ' 　引数：
    ' 　戻値：
    '=========================================================================================
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles ButtonCancel.Click

        ' Nothing is copied back, so the backup and its flag are dropped with the form.
        Me.Close()

    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles Button22.Click
        '部分係数のインポート
        If Open_部分係数杭式("", BubunKuiBack) <> 0 Then Exit Sub

        ' After a successful import the data counts as changed even if the file matched. The
        ' refill below overwrites any grid edits that were not yet read.
        DataFlgBack = 1
        Call Set_Grid_部分係数Main杭式(AeC_GRID部分係数杭式)

    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles Button23.Click
        '部分係数のエクスポート

        Dim Save_Flg As Integer
        ' Read the grid first so the exported file matches what is shown.
        Save_Flg = Get_Grid_部分係数Main杭式(Me.AeC_GRID部分係数杭式, 1)
        If Save_Flg = 1 Then
            Call Get_Grid_部分係数Main杭式(Me.AeC_GRID部分係数杭式, 0)
            DataFlgBack = Save_Flg
        End If

        ' The export runs whether or not anything changed; the flag is set only when the check
        ' pass found a difference.
        Call SaveAs_部分係数杭式(BubunKuiBack)

    End Sub
End Class
