''' <summary>
''' Edits the gravity-type partial coefficients on a working copy. Load clones the shared BubunMain
''' array and DataFlg into BubunMainBack and DataFlgBack, lays out the grid and fills it for the
''' direction in OldBubun方向Sw. Each grid cell maps to one array element: row a, column b goes to
''' group b\4 and slot b Mod 4. Before the grid is reloaded or its values leave the form (direction
''' switch, OK, export), Get_Grid_部分係数Main runs with check mode 1 to detect edits, then with 0 to
''' store every cell, and DataFlgBack becomes 1. Only OK copies the working copy back, and only when
''' DataFlgBack is 1; Cancel just closes.
''' </summary>
Public Class frm部分係数メイン重力式
    ''' <summary>
    ''' Indexed by direction (0 or 1), grid row (0–16), column group (0–2) and slot (0–3), so each
    ''' direction holds 17 rows of 12 values.
    ''' </summary>
    Dim BubunMainBack(1, 16, 2, 3) As Double
    ''' <summary>
    ''' 1 means the working copy must be written back to BubunMain on OK.
    ''' </summary>
    Dim DataFlgBack As Integer

    ''' <summary>
    ''' Direction the grid currently shows (0 sea side, 1 land side); Load reads it, so it must be
    ''' set before the form loads.
    ''' </summary>
    Public OldBubun方向Sw As Integer = 0
    '=========================================================================================
    ' 　機能：フォーム　ロード
    ' 　引数：
    ' 　戻値：
    '=========================================================================================
    Private Sub frm部分係数メイン_Load(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles Me.Load
        '部分係数、ワーク変数へコピー    
        BubunMainBack = BubunMain.Clone
        ' Copying the flag keeps a change already recorded in DataFlg, so OK still writes back
        ' when nothing new is edited.
        DataFlgBack = DataFlg

        If OldBubun方向Sw = 0 Then
            Label1.Text = "【海→】の部分係数"
        Else
            Label1.Text = "【←陸】の部分係数"
        End If

        ' The layout must come first because Make_Grid sets the 17 rows that Set_Grid walks over.
        Call Make_Grid_部分係数Main重力式(AeC_GRID部分係数Main重力式, OldBubun方向Sw)
        Call Set_Grid_部分係数Main(AeC_GRID部分係数Main重力式, OldBubun方向Sw)

    End Sub
    '=========================================================================================
    ' 　機能：部分係数（メインГ）のグリッド作成
    ' 　引数：  Grid   ：グリッド変数
    ' 　戻値：  なし
    '=========================================================================================
    Sub Make_Grid_部分係数Main重力式(ByVal Grid As WindowsApplication1.AEC_GRID,
                           ByVal CNo As Integer)

        Grid.Set_GridofRowCount_TxtAll(12)
        Grid.RowCount = 17
        'ヘッダーを表示しない
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False

        '---------------------------------------------------------------------
        'データグリッドビュー操作
        '---------------------------------------------------------------------

        ' すべての列　横位置 中央
        For i As Integer = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next i

        Dim Grid_HSum As Integer = 0
        Dim Grid_WSum As Integer = 0

        For j As Integer = 0 To Grid.Columns.Count - 1
            Grid.Columns(j).Width = 41
            Grid_WSum = Grid_WSum + Grid.Columns(j).Width
        Next j
        For k As Integer = 0 To Grid.Rows.Count - 1
            Grid.Rows(k).Height = 21
            Grid_HSum = Grid_HSum + Grid.Rows(k).Height
        Next k

        ' The control is sized to fit all cells plus 3 pixels; for 12 columns that is 12 × 41 + 3
        ' = 495 wide and 17 × 21 + 3 = 360 high.
        Grid.Width = Grid_WSum + 3
        Grid.Height = Grid_HSum + 3

        ' Rows 9 and 10 are open only for direction 0; the radio handler applies the same rule on
        ' a switch.
        If CNo = 1 Then
            Grid.Rows(9).ReadOnly = True
            Grid.Rows(10).ReadOnly = True
        Else
            Grid.Rows(9).ReadOnly = False
            Grid.Rows(10).ReadOnly = False
        End If

        '行列を入力不可に
        Dim a As Integer
        Dim b As Integer
        ' Slot 3 of every group is locked in rows 0–4.
        For a = 0 To 2
            For b = 0 To Grid.Columns.Count - 1
                If b Mod 4 = 3 Then Grid.Rows(a).Cells(b).ReadOnly = True
            Next b
        Next a
        Dim c As Integer
        Dim d As Integer
        For c = 3 To 4
            For d = 0 To Grid.Columns.Count - 1
                If d Mod 4 = 3 Then Grid.Rows(c).Cells(d).ReadOnly = True
            Next d
        Next c
        Dim e As Integer
        Dim F As Integer
        ' Step 2 visits rows 6 and 8 only; row 8 also locks slot 1.
        For e = 6 To 8 Step 2
            For F = 0 To Grid.Columns.Count - 1
                If F Mod 4 = 3 Then Grid.Rows(e).Cells(F).ReadOnly = True
                If e = 8 And F Mod 4 = 1 Then Grid.Rows(e).Cells(F).ReadOnly = True
            Next F
        Next e
        ' Row 10 slot 3 stays locked in either direction, while row 9 slot 3 is editable only for
        ' direction 0.
        For h As Integer = 0 To Grid.Columns.Count - 1
            If h Mod 4 = 3 Then
                If CNo = 0 Then
                    Grid.Rows(10).Cells(h).ReadOnly = True
                    Grid.Rows(9).Cells(h).ReadOnly = False
                Else
                    Grid.Rows(10).Cells(h).ReadOnly = True
                    Grid.Rows(9).Cells(h).ReadOnly = True
                End If
            End If
        Next h

        '半固定
        For i As Integer = 0 To Grid.Columns.Count - 1
            ' Semi-fixed rows: row 13 keeps only slot 0 of each group open, row 14 only columns 4,
            ' 5 and 7, row 15 slots 0 and 1, and row 16 only slot 3.
            If i Mod 4 > 0 Then Grid.Rows(13).Cells(i).ReadOnly = True
        Next i
        For j As Integer = 0 To Grid.Columns.Count - 1
            If j = 4 Or j = 5 Or j = 7 Then
            Else
                Grid.Rows(14).Cells(j).ReadOnly = True
            End If
        Next j
        For k As Integer = 0 To Grid.Columns.Count - 1
            If k Mod 4 = 2 Or k Mod 4 = 3 Then Grid.Rows(15).Cells(k).ReadOnly = True
        Next k
        For l As Integer = 0 To Grid.Columns.Count - 1
            If l Mod 4 <> 3 Then Grid.Rows(16).Cells(l).ReadOnly = True
        Next l

        '支持力の部分係数入力禁止 20140611
        Grid.Columns(6).ReadOnly = True

        Grid.AEC_Cell_EditFlg = False
        ' Runs after every ReadOnly flag is settled; the radio handler calls it again after
        ' changing them.
        Grid.Set_GridofCellEditData()

        Grid.StandardTab = True                'スタンダードタブオーダー

        ' Setting the current cell and then clearing its selection leaves nothing highlighted when
        ' the form opens.
        Grid.CurrentCell = Grid(0, 0)
        ' 選択を解除します
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

        ' Slot 2 shows three decimals and the others two, the same split that Set_Grid and
        ' Get_Grid use for formatting and rounding.
        For m As Integer = 0 To Grid.Columns.Count - 1
            If m Mod 4 <> 2 Then
                Grid.Set_KetaMoji(m, "#0.00", True)
            Else
                Grid.Set_KetaMoji(m, "#0.000", True)
            End If

        Next m

    End Sub
    ''' <summary>
    ''' Overwrites every cell from BubunMainBack for direction CNo, so callers that need the grid's
    ''' edits must read them with Get_Grid first.
    ''' </summary>
    Sub Set_Grid_部分係数Main(ByVal Grid As WindowsApplication1.AEC_GRID,
                           ByVal CNo As Integer)

        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim d As Integer
        For a = 0 To Grid.Rows.Count - 1
            For b = 0 To Grid.Columns.Count - 1
                ' Fix(b / 4) acts as integer division; column 6 gives c = 1 and d = 2, so it is
                ' shown with three decimals.
                c = CInt(Fix(b / 4))
                d = b Mod 4
                If b Mod 4 <> 2 Then
                    Grid.Rows(a).Cells(b).Value = Format(BubunMainBack(CNo, a, c, d), "0.00")
                Else
                    Grid.Rows(a).Cells(b).Value = Format(BubunMainBack(CNo, a, c, d), "0.000")
                End If

            Next b
        Next a
    End Sub
    '=========================================================================================
    ' 　機能：部分係数重力式のグリッド読み込み
    ' 　引数：
    ' 　戻値：
    '=========================================================================================
    Private Function Get_Grid_部分係数Main(ByVal Grid As WindowsApplication1.AEC_GRID,
                                           ByVal CNo As Integer,
                                           ByVal CKSw As Integer) As Integer
        ' Becomes 1 if any cell differs from the stored value by at least 0.01 (0.001 for slot 2).
        ' With CKSw = 1, cells within tolerance are still stored through funMarume but differing
        ' cells are left unchanged, so callers follow a 1 with a CKSw = 0 pass that stores every
        ' cell.
        Dim Ck_Data_Henkou As Integer = 0

        '編集中データを退避
        Grid.EndEdit()

        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim d As Integer
        Dim e As Double
        For a = 0 To Grid.Rows.Count - 1
            For b = 0 To Grid.Columns.Count - 1
                c = CInt(Fix(b / 4))
                d = b Mod 4
                ' Val reads the leading numeric part of the text and gives 0 for an empty or
                ' non-numeric cell; EndEdit above makes the cell being typed into count.
                e = Val(Grid.Rows(a).Cells(b).EditedFormattedValue)
                If d <> 2 Then

                    ' Example: stored 1.20 and cell 1.25 differ by 0.05, which is at least 0.01,
                    ' so with CKSw = 1 the flag is set and 1.20 is kept.
                    If Math.Abs(e - BubunMainBack(CNo, a, c, d)) < 0.01 Or CKSw = 0 Then
                        BubunMainBack(CNo, a, c, d) = funMarume(e, 0.01, 0)
                    Else
                        Ck_Data_Henkou = 1
                    End If

                Else
                    If Math.Abs(e - BubunMainBack(CNo, a, c, d)) < 0.001 Or CKSw = 0 Then
                        BubunMainBack(CNo, a, c, d) = funMarume(e, 0.001, 0)
                    Else
                        Ck_Data_Henkou = 1
                    End If
                End If
            Next b
        Next a

        Return Ck_Data_Henkou

    End Function

    '=========================================================================================
    ' 　機能：海←→陸チェックON
    ' 　引数：
    ' 　戻値：
    '=========================================================================================
    Private Sub RadioButton海陸_CheckedChanged(ByVal sender As Object, _
                                        ByVal e As EventArgs) Handles Radio海から.CheckedChanged, Radio陸から.CheckedChanged
        ' On a switch both radios raise CheckedChanged, but only the newly checked one passes this
        ' test, so the work runs once; the late-bound checked and tag need Option Strict Off.
        If sender.checked = True Then

            If sender.tag = 0 Then
                Label1.Text = "【海→】の部分係数"
                AeC_GRID部分係数Main重力式.Rows(9).ReadOnly = False
                AeC_GRID部分係数Main重力式.Rows(10).ReadOnly = False
            Else
                Label1.Text = "【←陸】の部分係数"
                AeC_GRID部分係数Main重力式.Rows(9).ReadOnly = True
                AeC_GRID部分係数Main重力式.Rows(10).ReadOnly = True
            End If

            For a As Integer = 0 To AeC_GRID部分係数Main重力式.Columns.Count - 1
                If a Mod 4 = 3 Then
                    AeC_GRID部分係数Main重力式.Rows(10).Cells(a).ReadOnly = True
                End If
            Next a

            AeC_GRID部分係数Main重力式.Set_GridofCellEditData()

            '前のタグの値を更新する
            Dim b As Integer
            ' The grid still shows the previous direction and OldBubun方向Sw still names it, so this
            ' read must come before Set_Grid reloads the grid and before the switch is recorded;
            ' otherwise edits would be lost or saved into the wrong direction.
            b = Get_Grid_部分係数Main(AeC_GRID部分係数Main重力式, OldBubun方向Sw, 1)
            If b = 1 Then
                Call Get_Grid_部分係数Main(AeC_GRID部分係数Main重力式, OldBubun方向Sw, 0)
                ' The flag is only ever raised here, so a switch without edits keeps an earlier 1.
                DataFlgBack = b
            End If

            Call Set_Grid_部分係数Main(AeC_GRID部分係数Main重力式, CInt(sender.tag))
            OldBubun方向Sw = CInt(sender.tag)
        End If

    End Sub
    '=========================================================================================
    ' 　機能：保存
    ' 　引数：
    ' 　戻値：
    '=========================================================================================
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Save_Flg As Integer
        ' The grid is flushed into the working copy with the same two-pass read used on a
        ' direction switch.
        Save_Flg = Get_Grid_部分係数Main(Me.AeC_GRID部分係数Main重力式, OldBubun方向Sw, 1)
        If Save_Flg = 1 Then
            Call Get_Grid_部分係数Main(Me.AeC_GRID部分係数Main重力式, OldBubun方向Sw, 0)
            DataFlgBack = Save_Flg
        End If
        ' DataFlgBack may be 1 from this read, an earlier switch, an import or the starting
        ' DataFlg; when it is 0, BubunMain is left unchanged.
        If DataFlgBack = 1 Then
            BubunMain = BubunMainBack.Clone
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
                                    ByVal e As System.EventArgs) Handles Button4.Click

        ' Nothing is copied back; Load clones BubunMain again next time, so working-copy edits are
        ' dropped.
        Me.Close()

    End Sub
    '=========================================================================================
    ' 　機能：他外力の部分係数
    ' 　引数：
    ' 　戻値：
    '=========================================================================================
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the other-external-force coefficients dialog modally.
        frm部分係数他外力.ShowDialog()
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles Button22.Click
        '部分係数のインポート
        If Open_部分係数重力式("", BubunMainBack, OldBubun方向Sw) <> 0 Then Exit Sub

        ' An import counts as a change, so OK writes it back even when the values are the same.
        DataFlgBack = 1
        ' Redisplays the working array for the direction shown.
        Call Set_Grid_部分係数Main(AeC_GRID部分係数Main重力式, OldBubun方向Sw)

    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles Button23.Click
        '部分係数のエクスポート

        Dim Save_Flg As Integer
        ' Edits are flushed first so the export matches the grid; BubunMain itself is not updated
        ' here.
        Save_Flg = Get_Grid_部分係数Main(Me.AeC_GRID部分係数Main重力式, OldBubun方向Sw, 1)
        If Save_Flg = 1 Then
            Call Get_Grid_部分係数Main(Me.AeC_GRID部分係数Main重力式, OldBubun方向Sw, 0)
            DataFlgBack = Save_Flg
        End If

        Call SaveAs_部分係数重力式(BubunMainBack, OldBubun方向Sw)

    End Sub
End Class
