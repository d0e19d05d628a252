' Moves pile-condition input between AEC_GRID controls on the form and the stored input arrays.
' Each Make_Grid_* lays a grid out and holds mb_GridSetSw True while it does so, each Set_Grid_*
' fills a grid from stored data, and each Get_Grid_* reads it back. Every Get_Grid_* takes CKSw:
' with 0 it stores the grid values, and with any other value it compares them against the stored
' ones within 0.001 and returns 1 when something differs. The soil grid is shared by slots chosen
' by pile-column and state radio buttons, so OldRadio土質杭列数No and OldRadio土質状態No must name the slot
' the grid is showing. The radio handlers store a changed grid into that slot before loading the
' next one, and the copy button stores it before cloning it into other slots.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "追加関数"

#Region "断面力算出位置"
    ''' <summary>
    ''' Fills the grid from a distribution record, after putting its name in the text box. Rows
    ''' below NP get their 1-based number in the header and Y and P to three decimals, and later
    ''' rows are blanked: a record with NP = 3 in a 10-row grid shows rows 1–3 and clears rows 4–10.
    ''' The header number is what Get_Grid_他外力分布 later uses to find the rows that hold data.
    ''' </summary>
    Private Sub Set_Grid_他外力分布(ByVal Text As TextBox, ByVal Grid As AEC_GRID, ByVal WPEtc分布 As PEtc分布Para)
        Text.Text = WPEtc分布.Name

        'データをグリッドに書き込み
        For II = 0 To Grid.RowCount - 1
            If II <= WPEtc分布.NP - 1 Then      '分布数分
                Grid.Rows(II).HeaderCell.Value = CStr(II + 1)
                Grid.Rows(II).Cells(0).Value = Format$(WPEtc分布.Y(II), "0.000")
                Grid.Rows(II).Cells(1).Value = Format$(WPEtc分布.P(II), "0.000")
            Else                               '分布数分以外は初期化
                Grid.Rows(II).HeaderCell.Value = ""
                Grid.Rows(II).Cells(0).Value = ""
                Grid.Rows(II).Cells(1).Value = ""
            End If
        Next
        ' AEC_RowCount gets NP even when NP exceeds the grid's row count and some points could not
        ' be shown.
        Grid.AEC_RowCount = WPEtc分布.NP
    End Sub


    ''' <summary>
    ''' With CKSw = 0, copies the name, Y and P into the record and returns 0. With any other CKSw
    ''' it only compares them and returns 1 when any value differs, leaving those values unwritten.
    ''' Values within 0.001 are written in both modes: a stored Y of 2.500 passes against a cell of
    ''' 2.5004 but returns 1 against 2.502.
    ''' </summary>
    Private Function Get_Grid_他外力分布(ByVal Text As TextBox, ByVal Grid As AEC_GRID, ByRef WPEtc分布 As PEtc分布Para, ByVal CKSw As Integer) As Integer
        Dim II As Integer
        Dim JJ As Integer

        Get_Grid_他外力分布 = 0
        JJ = 0

        '名前
        If WPEtc分布.Name = Text.Text Or CKSw = 0 Then
            WPEtc分布.Name = Text.Text
        Else
            Get_Grid_他外力分布 = 1
        End If

        'データをグリッドから書き込み
        For II = 0 To Grid.RowCount - 1
            ' A row counts as data when its header holds a positive number. Val of a blank header
            ' is 0, so unnumbered rows are skipped while numbered rows after them still count.
            If CInt(Val(Grid.Rows(II).HeaderCell.Value)) > 0 Then      '分布数分

                '位置
                If Math.Abs(WPEtc分布.Y(II) - Val(Grid.Rows(II).Cells(0).Value)) < 0.001 Or CKSw = 0 Then
                    WPEtc分布.Y(II) = funMarume(Val(Grid.Rows(II).Cells(0).Value), 0.001, 0)
                Else
                    Get_Grid_他外力分布 = 1
                End If

                '荷重度
                If Math.Abs(WPEtc分布.P(II) - Val(Grid.Rows(II).Cells(1).Value)) < 0.001 Or CKSw = 0 Then
                    WPEtc分布.P(II) = funMarume(Val(Grid.Rows(II).Cells(1).Value), 0.001, 0)
                Else
                    Get_Grid_他外力分布 = 1
                End If

                ' NP becomes the index plus one of the last numbered row, in either CKSw mode, so
                ' an unnumbered gap before that row is inside the count.
                JJ = II + 1
                WPEtc分布.NP = JJ
            End If
        Next

        ' No numbered row while the record still holds points means the grid was emptied. CKSw = 0
        ' clears the count, and a check reports it as a change.
        If JJ = 0 And WPEtc分布.NP > 0 Then         ' 条件変更すると中身だけでチェック必要
            If CKSw = 0 Then
                WPEtc分布.NP = 0
            Else
                Get_Grid_他外力分布 = 1
            End If
        End If

    End Function

    ''' <summary>
    ''' Lays out the one-column, ten-row position grid and sizes the control to fit it exactly:
    ''' width 41 + 52 × 1 + 2 = 95, height 1 + 18 × 10 + 2 = 183.
    ''' </summary>
    Private Sub Make_Grid_断面力算出位置(ByVal Grid As AEC_GRID)
        mb_GridSetSw = True                     'イベントを飛ばす

        Grid.Set_GridofRowCount_TxtAll(1)       ' 高速化 CellValueChangedにての無効化
        Grid.ColumnCount = 1
        ' These ten rows are all Set_Grid_断面力算出位置 can fill, since it never adds rows.
        Grid.RowCount = 10                      ' 行数を設定（１行目に入力されないとおかしなことになる）
        Grid.ColumnHeadersHeight = 12            ' 列見出し行の高さを設定
        Grid.ColumnHeadersVisible = False       '列見出し表示しない

        Grid.RowHeadersWidth = 41               '行見出し行の幅を設定

        Dim Wwidth As Single                    '幅
        Dim Wheight As Single                   '高さ
        Wwidth = Grid.RowHeadersWidth
        Wheight = 1
        Grid.Columns.Item(0).HeaderText = "位置(m)"
        For II = 0 To Grid.RowCount - 1
            Grid.Rows.Item(II).Height = 18      '高さ
        Next

        For KK = 0 To Grid.Columns.Count - 1
            Grid.Columns.Item(KK).Width = 52    '幅 
        Next

        ' The sizes are summed only after every row height and column width is set, because these
        ' lines read them back.
        Wwidth = Wwidth + Grid.Columns.Item(0).Width * Grid.ColumnCount
        Wheight = Wheight + Grid.Rows.Item(0).Height * Grid.RowCount

        Grid.Width = Wwidth + 2    'グリッドの幅を設定
        Grid.Height = Wheight + 2  'グリッドの高さを設定

        Grid.TopLeftHeaderCell.Value = "No" ' 行タイトルセル(０，０)の値の設定
        Grid.AEC_LineNoFlag = True
        Grid.AEC_LineMenuFlag = True                    '行追加メニュー

        Grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(CType(255, Byte), CType(208, Byte), CType(255, Byte), CType(255, Byte))

        'グリッド小数点3桁固定
        For KK = 0 To Grid.ColumnCount - 1
            Grid.Set_KetaMoji(KK, "#0.000", True)      '任意条件
        Next

        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True           'ｴﾝﾀｰキー移動フラグ
        Grid.StandardTab = True            'Tabキー左から右へ
        Grid.CurrentCell = Grid(0, 0) 'これが無いとカレントが無い（これでも選択）
        Grid.CurrentCell.Selected = False 'これでキャンセル
        Grid.CurrentRow.Selected = False

        ' mb_GridSetSw goes back to False only after every change above, including the
        ' current-cell and selection changes.
        mb_GridSetSw = False

    End Sub

    ''' <summary>
    ''' Shows the positions stored under index RNum. Row II gets number II + 1 and
    ''' Kui.DanmenInput(RNum, II) to three decimals while II is below Kui.DanmenInputN(RNum), and
    ''' the remaining rows are blanked.
    ''' </summary>
    Private Sub Set_Grid_断面力算出位置(ByVal Grid As AEC_GRID, ByVal RNum As Integer)

        'データをグリッドに書き込み
        For II = 0 To Grid.RowCount - 1
            If II <= Kui.DanmenInputN(RNum) - 1 Then      '分布数分
                Grid.Rows(II).HeaderCell.Value = CStr(II + 1)
                Grid.Rows(II).Cells(0).Value = Format$(Kui.DanmenInput(RNum, II), "0.000")
            Else                               '分布数分以外は初期化
                Grid.Rows(II).HeaderCell.Value = ""
                Grid.Rows(II).Cells(0).Value = ""
            End If
        Next
        Grid.AEC_RowCount = Kui.DanmenInputN(RNum)

    End Sub

    ''' <summary>
    ''' Same CKSw contract as Get_Grid_他外力分布, applied to the positions under index RNum. Rows are
    ''' recognised by their header number, and each value is stored when CKSw is 0 or it lies within
    ''' 0.001 of the stored one.
    ''' </summary>
    Private Function Get_Grid_断面力算出位置(ByVal Grid As AEC_GRID, ByVal RNum As Integer, ByVal CKSw As Integer) As Integer
        Dim II As Integer
        Dim JJ As Integer

        Get_Grid_断面力算出位置 = 0
        JJ = 0

        'データをグリッドから書き込み
        For II = 0 To Grid.RowCount - 1
            If CInt(Val(Grid.Rows(II).HeaderCell.Value)) > 0 Then
                If Math.Abs(Kui.DanmenInput(RNum, II) - Val(Grid.Rows(II).Cells(0).Value)) < 0.001 Or CKSw = 0 Then
                    Kui.DanmenInput(RNum, II) = funMarume(Val(Grid.Rows(II).Cells(0).Value), 0.001, 0)
                Else
                    Get_Grid_断面力算出位置 = 1
                End If
                ' The count follows the last numbered row in either mode, so a gap of unnumbered
                ' rows before it is counted too.
                JJ = II + 1
                Kui.DanmenInputN(RNum) = JJ
            End If
        Next

        ' An emptied grid clears the count when storing and is reported as a change when checking.
        If JJ = 0 And Kui.DanmenInputN(RNum) > 0 Then         ' 条件変更すると中身だけでチェック必要
            If CKSw = 0 Then
                Kui.DanmenInputN(RNum) = 0
            Else
                Get_Grid_断面力算出位置 = 1
            End If
        End If

    End Function
#End Region

#Region "土層"
    ''' <summary>
    ''' 8 columns, as Set_Grid_土質 and Get_Grid_土質 use them: 0 上端標高, 1 C0, 2 強度補正係数 (勾配),
    ''' 3 地盤を考慮する ○/×, 4 Khの計算方法 1-7, 5 N値, 6 Kh, 7 E0. One row per layer, up to
    ''' KYO_SOUMAX; the grid keeps its designer size and scrolls.
    ''' </summary>
    Private Sub Make_Grid_土質(ByVal Grid As AEC_GRID)
        ' Same layout steps as Make_Grid_断面力算出位置, but this grid has eight columns and KYO_SOUMAX
        ' rows and is sized to scroll rather than to fit.
        mb_GridSetSw = True                     'イベントを飛ばす

        Grid.Set_GridofRowCount_TxtAll(8)
        ' Set_Grid_土質 writes ○/× into column 3 and 1–7 into column 4 as text, which must match
        ' these list items.
        Grid.Set_GridofCol_ComboBox(3, "○|×")
        Grid.Set_GridofCol_ComboBox(4, "1|2|3|4|5|6|7")
        ' Set_Grid_土質 indexes rows 0 to ns − 1 directly, so a layer count above KYO_SOUMAX has no
        ' row to go to.
        Grid.RowCount = KYO_SOUMAX              '行数を設定
        Grid.ColumnHeadersVisible = True        '列見出し表示
        Grid.RowHeadersWidth = 41               '行見出し行の幅を設定

        Grid.Columns.Item(0).HeaderText = "標高(m)"
        Grid.Columns.Item(1).HeaderText = "粘着力C0"
        Grid.Columns.Item(2).HeaderText = "C0勾配"
        Grid.Columns.Item(3).HeaderText = "考慮"
        Grid.Columns.Item(4).HeaderText = "Kh式"
        Grid.Columns.Item(5).HeaderText = "N値"
        Grid.Columns.Item(6).HeaderText = "Kh"
        Grid.Columns.Item(7).HeaderText = "E0"

        Dim Wwidth As Single                    '幅
        Wwidth = Grid.RowHeadersWidth
        Grid.Columns.Item(0).Width = 60
        Grid.Columns.Item(1).Width = 56
        Grid.Columns.Item(2).Width = 56
        Grid.Columns.Item(3).Width = 44
        Grid.Columns.Item(4).Width = 44
        Grid.Columns.Item(5).Width = 48
        Grid.Columns.Item(6).Width = 50
        Grid.Columns.Item(7).Width = 50
        ' Widths are summed after all eight are set: 60 + 56 + 56 + 44 + 44 + 48 + 50 + 50 = 408.
        For KK = 0 To Grid.ColumnCount - 1
            Wwidth = Wwidth + Grid.Columns.Item(KK).Width
        Next
        For II = 0 To Grid.RowCount - 1
            Grid.Rows.Item(II).Height = 18      '高さ
        Next
        ' The rows scroll: 41 + 408 + 17 + 2 = 468, the designer width.
        Grid.Width = Wwidth + SystemInformation.VerticalScrollBarWidth + 2
        Grid.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.TopLeftHeaderCell.Value = "No" ' 行タイトルセル(０，０)の値の設定
        Grid.AEC_LineNoFlag = True
        Grid.AEC_LineMenuFlag = True                    '行追加メニュー
        Grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(CType(255, Byte), CType(208, Byte), CType(255, Byte), CType(255, Byte))

        ' The formats Set_Grid_土質 writes.
        Grid.Set_KetaMoji(0, "##0.000", True)
        Grid.Set_KetaMoji(1, "##0.000", True)
        Grid.Set_KetaMoji(2, "##0.000", True)
        Grid.Set_KetaMoji(5, "##0.0", True)
        Grid.Set_KetaMoji(6, "##0.0", True)
        Grid.Set_KetaMoji(7, "##0.0", True)

        Grid.AEC_EnterFlg = True           'ｴﾝﾀｰキー移動フラグ
        Grid.StandardTab = True            'Tabキー左から右へ
        Grid.CurrentCell = Grid(0, 0) 'これが無いとカレントが無い（これでも選択）
        Grid.CurrentCell.Selected = False 'これでキャンセル
        Grid.CurrentRow.Selected = False

        mb_GridSetSw = False

    End Sub

    '土質条件設定
    Private Sub Set_Grid_土質(ByVal Grid As AEC_GRID, ByVal Index1 As Integer, ByVal index2 As Integer)

        ' Fills the soil grid from Dositu_Input(Index1, index2); the radio handlers pass the
        ' pile-column number and the state number. A negative index leaves the grid as it is. Rows
        ' 0 to ns − 1 get layer data and the rest are blanked, so switching from a 5-layer slot to
        ' a 3-layer one clears rows 4 and 5.
        If Index1 < 0 Or index2 < 0 Then Exit Sub

        'データをグリッドに書き込み
        For II = 0 To Dositu_Input(Index1, index2).ns - 1
            Grid.Rows(II).HeaderCell.Value = CStr(II + 1)
            Grid.Rows(II).Cells(0).Value = Format$(Dositu_Input(Index1, index2).hh(II), "##0.000")   '杭上端下層深さ
            Grid.Rows(II).Cells(1).Value = Format$(Dositu_Input(Index1, index2).C0(II), "##0.000")   '一軸圧縮強度
            Grid.Rows(II).Cells(2).Value = Format$(Dositu_Input(Index1, index2).Ckoubai(II), "##0.000")   '強度補正係数

            '地盤を考慮するチェック
            If Dositu_Input(Index1, index2).fsw(II) = 1 Then
                Grid.Rows(II).Cells(3).Value = "○"
            Else
                Grid.Rows(II).Cells(3).Value = "×"
            End If
            ' Ksw is written as a whole number so the text matches one of the combo items 1–7.
            Grid.Rows(II).Cells(4).Value = Format$(Dositu_Input(Index1, index2).Ksw(II), "0")     'コンボ　より変換
            Grid.Rows(II).Cells(5).Value = Format$(Dositu_Input(Index1, index2).nn(II), "##0.0")    'Ｎ値
            Grid.Rows(II).Cells(6).Value = Format$(Dositu_Input(Index1, index2).Kh(II), "##0.0")    'Km/ｃｍ2_から変換
            Grid.Rows(II).Cells(7).Value = Format$(Dositu_Input(Index1, index2).ee(II), "##0.0")   '歪み係数
        Next

        '分布数分以外は初期化
        For II = Dositu_Input(Index1, index2).ns To Grid.Rows.Count - 1
            Grid.Rows(II).HeaderCell.Value = ""
            For KK = 0 To Grid.Columns.Count - 1
                Grid.Rows(II).Cells(KK).Value = ""
            Next
        Next
        Grid.AEC_RowCount = Dositu_Input(Index1, index2).ns

        ' Runs after every cell is written, so the kept copy is the data just loaded.
        Grid.Set_GridofCellEditData()  '用時でデータを持つ（実績変更比較用）

        TxtCo基準高.Text = Format$(Dositu_Input(Index1, index2).Co基準高, "##0.000")

    End Sub

    '土層データを入力配列に書き込み    Index 0=常時 1=地震時 2=異常時
    Private Function Get_Grid_土質(ByVal Grid As AEC_GRID, ByVal Index1 As Integer, ByVal index2 As Integer, ByVal CKSw As Integer) As Integer
        ' With CKSw = 0, stores the grid rows and TxtCo基準高 into Dositu_Input(Index1, index2) and
        ' returns 0. Any other CKSw compares them instead and returns 1 if anything differs, still
        ' writing the values that match. Negative indexes return 0 without reading the grid.
        Dim II As Integer
        Dim JJ As Integer

        Get_Grid_土質 = 0
        If Index1 < 0 Or index2 < 0 Then Exit Function

        ' Commits a cell still being edited, so its text takes part in the count and comparison
        ' below.
        Grid.EndEdit()   '2度目は呼ばない

        JJ = 0
        ' The layer count is the run of rows from the top whose elevation cell is filled. The
        ' first blank or unset one, which compares equal to "" here, ends it, so rows typed below
        ' a gap are ignored.
        For II = 0 To Grid.RowCount - 1
            If Grid.Rows(II).Cells(0).Value <> "" Then
                JJ = JJ + 1
            Else
                Exit For
            End If
        Next
        ' In check mode a different row count returns 1 and keeps the stored ns, so the loop below
        ' reads only the stored number of rows.
        If JJ = Dositu_Input(Index1, index2).ns Or CKSw = 0 Then
            Dositu_Input(Index1, index2).ns = JJ
        Else
            Get_Grid_土質 = 1
        End If

        'データをグリッドから書き込み
        For II = 0 To Dositu_Input(Index1, index2).ns - 1
            If Math.Abs(Dositu_Input(Index1, index2).hh(II) - Val(Grid.Rows(II).Cells(0).Value)) < 0.001 Or CKSw = 0 Then
                Dositu_Input(Index1, index2).hh(II) = funMarume(Val(Grid.Rows(II).Cells(0).Value), 0.001, 0)
            Else
                Get_Grid_土質 = 1
            End If
            If Math.Abs(Dositu_Input(Index1, index2).C0(II) - Val(Grid.Rows(II).Cells(1).Value)) < 0.001 Or CKSw = 0 Then
                Dositu_Input(Index1, index2).C0(II) = funMarume(Val(Grid.Rows(II).Cells(1).Value), 0.001, 0)
            Else
                Get_Grid_土質 = 1
            End If
            '強度補正係数
            If Math.Abs(Dositu_Input(Index1, index2).Ckoubai(II) - Val(Grid.Rows(II).Cells(2).Value)) < 0.001 Or CKSw = 0 Then
                Dositu_Input(Index1, index2).Ckoubai(II) = funMarume(Val(Grid.Rows(II).Cells(2).Value), 0.001, 0)
            Else
                Get_Grid_土質 = 1
            End If

            '地盤を考慮するチェック
            If Grid.Rows(II).Cells(3).Value = "○" Then
                If Dositu_Input(Index1, index2).fsw(II) = 1 Or CKSw = 0 Then
                    Dositu_Input(Index1, index2).fsw(II) = 1
                Else
                    Get_Grid_土質 = 1
                End If
            Else
                If Dositu_Input(Index1, index2).fsw(II) = 0 Or CKSw = 0 Then
                    Dositu_Input(Index1, index2).fsw(II) = 0
                Else
                    Get_Grid_土質 = 1
                End If
            End If

            'コンボ　より変換
            If Dositu_Input(Index1, index2).Ksw(II) = CInt(Val(Grid.Rows(II).Cells(4).Value)) Or CKSw = 0 Then
                If CInt(Val(Grid.Rows(II).Cells(4).Value)) <> 0 Then
                    Dositu_Input(Index1, index2).Ksw(II) = CInt(Val(Grid.Rows(II).Cells(4).Value))
                Else
                    Dositu_Input(Index1, index2).Ksw(II) = 1
                End If
            Else
                Get_Grid_土質 = 1
            End If

            'Ｎ値
            If Math.Abs(Dositu_Input(Index1, index2).nn(II) - Val(Grid.Rows(II).Cells(5).Value)) < 0.001 Or CKSw = 0 Then
                Dositu_Input(Index1, index2).nn(II) = funMarume(Val(Grid.Rows(II).Cells(5).Value), 0.1, 0)
            Else
                Get_Grid_土質 = 1
            End If

            'Km/cm3から変換
            If Math.Abs(Dositu_Input(Index1, index2).Kh(II) - Val(Grid.Rows(II).Cells(6).Value)) < 0.001 Or CKSw = 0 Then
                Dositu_Input(Index1, index2).Kh(II) = funMarume(Val(Grid.Rows(II).Cells(6).Value), 0.1, 0)
            Else
                Get_Grid_土質 = 1
            End If

            '歪み係数
            If Math.Abs(Dositu_Input(Index1, index2).ee(II) - Val(Grid.Rows(II).Cells(7).Value)) < 0.001 Or CKSw = 0 Then
                Dositu_Input(Index1, index2).ee(II) = funMarume(Val(Grid.Rows(II).Cells(7).Value), 0.1, 0)
            Else
                Get_Grid_土質 = 1
            End If

        Next

        ' The C0 reference height comes from the text box, not the grid, but follows the same
        ' 0.001 rule and is written for the same slot.
        If Math.Abs(Dositu_Input(Index1, index2).Co基準高 - Val(TxtCo基準高.Text)) < 0.001 Or CKSw = 0 Then
            Dositu_Input(Index1, index2).Co基準高 = funMarume(Val(TxtCo基準高.Text), 0.001, 0)
        Else
            Get_Grid_土質 = 1
        End If

    End Function
#End Region

#Region "腐食"
    ''' <summary>
    ''' 3 columns, as Set_Grid_腐食 and Get_Grid_腐食 use them: 0 区間上端高, 1 腐食代, 2 電気防食
    ''' する/しない. One row per range, up to KYO_SOUMAX; the grid keeps its designer size and scrolls.
    ''' </summary>
    Private Sub Make_Grid_腐食(ByVal Grid As AEC_GRID)
        ' Same layout steps as Make_Grid_土質 with three columns. Column 2 is the only choice list,
        ' and its items must match the する/しない text that Set_Grid_腐食 writes.
        mb_GridSetSw = True                     'イベントを飛ばす

        Grid.Set_GridofRowCount_TxtAll(3)
        Grid.Set_GridofCol_ComboBox(2, "する|しない")
        Grid.RowCount = KYO_SOUMAX              '行数を設定
        Grid.ColumnHeadersVisible = True        '列見出し表示
        Grid.RowHeadersWidth = 41               '行見出し行の幅を設定

        Grid.Columns.Item(0).HeaderText = "標高(m)"
        Grid.Columns.Item(1).HeaderText = "腐食代"
        Grid.Columns.Item(2).HeaderText = "電気防食"

        Dim Wwidth As Single                    '幅
        Wwidth = Grid.RowHeadersWidth
        Grid.Columns.Item(0).Width = 62
        Grid.Columns.Item(1).Width = 58
        Grid.Columns.Item(2).Width = 57
        For KK = 0 To Grid.ColumnCount - 1
            Wwidth = Wwidth + Grid.Columns.Item(KK).Width
        Next
        For II = 0 To Grid.RowCount - 1
            Grid.Rows.Item(II).Height = 18      '高さ
        Next
        ' The rows scroll: 41 + 177 + 17 + 2 = 237, the designer width.
        Grid.Width = Wwidth + SystemInformation.VerticalScrollBarWidth + 2
        Grid.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.TopLeftHeaderCell.Value = "No" ' 行タイトルセル(０，０)の値の設定
        Grid.AEC_LineNoFlag = True
        Grid.AEC_LineMenuFlag = True                    '行追加メニュー
        Grid.AlternatingRowsDefaultCellStyle.BackColor = Color.FromArgb(CType(255, Byte), CType(208, Byte), CType(255, Byte), CType(255, Byte))

        ' The formats Set_Grid_腐食 writes.
        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)

        Grid.AEC_EnterFlg = True           'ｴﾝﾀｰキー移動フラグ
        Grid.StandardTab = True            'Tabキー左から右へ
        Grid.CurrentCell = Grid(0, 0) 'これが無いとカレントが無い（これでも選択）
        Grid.CurrentCell.Selected = False 'これでキャンセル
        Grid.CurrentRow.Selected = False

        mb_GridSetSw = False

    End Sub

    '腐食条件設定
    Private Sub Set_Grid_腐食(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        'データをグリッドに書き込み
        For II = 0 To Fusyoku_Input(Index).np - 1
            ' Fills the corrosion grid from Fusyoku_Input(Index). The first np rows get the range
            ' top and allowance to three decimals; a Bsyk of 0 shows しない and any other value shows
            ' する.
            Grid.Rows(II).HeaderCell.Value = CStr(II + 1)
            Grid.Rows(II).Cells(0).Value = Format$(Fusyoku_Input(Index).StLv(II), "#0.000")   'ｈ1から変換
            Grid.Rows(II).Cells(1).Value = Format$(Fusyoku_Input(Index).Dval(II), "#0.000")   'ｈ1から変換

            '腐食域部
            If Fusyoku_Input(Index).Bsyk(II) = 0 Then
                Grid.Rows(II).Cells(2).Value = "しない"
            Else
                Grid.Rows(II).Cells(2).Value = "する"
            End If
        Next

        ' Clears every row from np down, so ranges left from earlier data do not stay visible.
        For II = Fusyoku_Input(Index).np To Grid.Rows.Count - 1
            Grid.Rows(II).HeaderCell.Value = ""
            Grid.Rows(II).Cells(0).Value = ""
            Grid.Rows(II).Cells(1).Value = ""
            Grid.Rows(II).Cells(2).Value = ""
        Next
        Grid.AEC_RowCount = Fusyoku_Input(Index).np

    End Sub

    '腐食条件データを入力配列に書き込み
    Private Function Get_Grid_腐食(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal CKSw As Integer) As Integer
        ' Same CKSw contract as Get_Grid_土質, applied to Fusyoku_Input(Index). There is no index
        ' guard here, so Index must name an existing slot.
        Dim II As Integer
        Dim JJ As Integer

        Get_Grid_腐食 = 0
        Grid.EndEdit()

        JJ = 0
        ' A row counts only while both its elevation and allowance cells are filled. The first row
        ' missing either one ends the count: rows 1–2 full and row 3 with only an elevation give
        ' np = 2.
        For II = 0 To Grid.Rows.Count - 1
            If Grid.Rows(II).Cells(0).Value <> "" And Grid.Rows(II).Cells(1).Value <> "" Then
                JJ = JJ + 1
            Else
                Exit For
            End If
        Next
        ' In check mode a different count returns 1 and the stored np stays, limiting the loop
        ' below to that many rows.
        If JJ = Fusyoku_Input(Index).np Or CKSw = 0 Then
            Fusyoku_Input(Index).np = JJ
        Else
            Get_Grid_腐食 = 1
        End If

        'データをグリッドから書き込み
        For II = 0 To Fusyoku_Input(Index).np - 1
            '位置
            If Math.Abs(Fusyoku_Input(Index).StLv(II) - Val(Grid.Rows(II).Cells(0).Value)) < 0.001 Or CKSw = 0 Then
                Fusyoku_Input(Index).StLv(II) = funMarume(Val(Grid.Rows(II).Cells(0).Value), 0.001, 0)
            Else
                Get_Grid_腐食 = 1
            End If

            '荷重度
            If Math.Abs(Fusyoku_Input(Index).Dval(II) - Val(Grid.Rows(II).Cells(1).Value)) < 0.001 Or CKSw = 0 Then
                Fusyoku_Input(Index).Dval(II) = funMarume(Val(Grid.Rows(II).Cells(1).Value), 0.001, 0)
            Else
                Get_Grid_腐食 = 1
            End If


            '腐食域部を考慮するチェック
            If Grid.Rows(II).Cells(2).Value = "する" Then
                If Fusyoku_Input(Index).Bsyk(II) = 1 Or CKSw = 0 Then
                    Fusyoku_Input(Index).Bsyk(II) = 1
                Else
                    Get_Grid_腐食 = 1
                End If
            Else
                If Fusyoku_Input(Index).Bsyk(II) = 0 Or CKSw = 0 Then
                    Fusyoku_Input(Index).Bsyk(II) = 0
                Else
                    Get_Grid_腐食 = 1
                End If
            End If

        Next

    End Function
#End Region

    '土質条件入力・一括コピー
    Private Sub 土層一括コピーボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn土質AllCopy.Click, Btn土質状態Copy.Click
        ' Both copy buttons first store the shown grid into its own slot with CKSw = 0 and then
        ' clone that slot. Btn土質AllCopy fills every other column/state pair from 0 to 2, and
        ' Btn土質状態Copy fills only the other two states of the same column.
        Dim LL As Integer
        Dim II As Integer
        Dim MM As Integer
        Dim TitleBox As String
        Dim WW As String
        Dim TT(2) As String

        TT(0) = "常時" : TT(1) = "地震時" : TT(2) = "異常時"

        ' The button is told apart by comparing its Name, which picks the confirmation text.
        If sender.name = Btn土質AllCopy.Name Then
            TitleBox = "現在の土質条件をすべての列／状態に適用します。よろしいですか"
        Else
            WW = OldRadio土質杭列数No + 1 & "列目" & TT(OldRadio土質状態No) & "の土質条件を" & OldRadio土質杭列数No + 1 & "列目のすべての状態に適用します。よろしいですか"
            TitleBox = WW
        End If

        ' MsgBox returns 1 for OK, so Cancel leaves every slot and DataFlg untouched.
        LL = MsgBox(TitleBox, vbOKCancel, "確認")
        If LL = 1 Then
            Call Get_Grid_土質(AeC_GRID土層, OldRadio土質杭列数No, OldRadio土質状態No, 0)

            '他のラジオに現在のを保存
            For II = 0 To 2
                ' For the all-copy button every column passes this test; for the state-copy button
                ' only the current column does.
                If sender.name <> Btn土質状態Copy.Name OrElse II = OldRadio土質杭列数No Then
                    For MM = 0 To 2
                        ' The empty branch skips the source slot, which already holds the data.
                        If II = OldRadio土質杭列数No And MM = OldRadio土質状態No Then
                        Else
                            Dositu_Input(II, MM).ns = Dositu_Input(OldRadio土質杭列数No, OldRadio土質状態No).ns          '入力データ数
                            ' Clone gives each slot its own arrays, so later edits to one slot's
                            ' layers do not show up in another. ns and Co基準高 are plain values and
                            ' are assigned directly.
                            Dositu_Input(II, MM).hh = Dositu_Input(OldRadio土質杭列数No, OldRadio土質状態No).hh.Clone    '深さ
                            Dositu_Input(II, MM).C0 = Dositu_Input(OldRadio土質杭列数No, OldRadio土質状態No).C0.Clone    '一軸圧縮強度
                            Dositu_Input(II, MM).Ckoubai = Dositu_Input(OldRadio土質杭列数No, OldRadio土質状態No).Ckoubai.Clone    '強度補正係数
                            Dositu_Input(II, MM).fsw = Dositu_Input(OldRadio土質杭列数No, OldRadio土質状態No).fsw.Clone  '地盤を考慮するか
                            Dositu_Input(II, MM).Ksw = Dositu_Input(OldRadio土質杭列数No, OldRadio土質状態No).Ksw.Clone  '地盤反力係数の選択用スイッチ
                            Dositu_Input(II, MM).nn = Dositu_Input(OldRadio土質杭列数No, OldRadio土質状態No).nn.Clone  'Ｎ値
                            '任意入力用                  
                            Dositu_Input(II, MM).Kh = Dositu_Input(OldRadio土質杭列数No, OldRadio土質状態No).Kh.Clone  '地盤反力係数
                            Dositu_Input(II, MM).ee = Dositu_Input(OldRadio土質杭列数No, OldRadio土質状態No).ee.Clone  '歪み係数
                            Dositu_Input(II, MM).Co基準高 = Dositu_Input(OldRadio土質杭列数No, OldRadio土質状態No).Co基準高     '地盤面との高さ
                        End If
                    Next
                End If
            Next
            ' The grid still shows the unchanged source slot, so no refill is needed here.
            DataFlg = 1
        End If

    End Sub
    '土質条件杭列数スイッチ入力
    Private Sub RadioDositu123_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioDositu3.CheckedChanged, RadioDositu2.CheckedChanged, RadioDositu1.CheckedChanged

        ' CheckedChanged also fires for the button being cleared, so only the newly checked button
        ' whose Tag differs from the current column acts; its Tag is the column number.
        If sender.checked = True And OldRadio土質杭列数No <> sender.tag Then             ' OldRadioNo

            ' The check returns 1 when the grid differs from its slot. The second call with 0 then
            ' stores the edits before Set_Grid_土質 overwrites the grid, and DataFlg is set.
            If Get_Grid_土質(AeC_GRID土層, OldRadio土質杭列数No, OldRadio土質状態No, 1) = 1 Then
                '変更が入れば移動を許可しない
                Call Get_Grid_土質(AeC_GRID土層, OldRadio土質杭列数No, OldRadio土質状態No, 0)  '有効値へのデータ移動（2重チェック）

                DataFlg = 1
            End If
            ' The new column is loaded before OldRadio土質杭列数No changes, because the store above
            ' needed the old number.
            Call Set_Grid_土質(AeC_GRID土層, sender.tag, OldRadio土質状態No)

            '状態が変わったら前回を変更
            OldRadio土質杭列数No = sender.tag            '０＝グリッドを初期にするスイッチ

            ' Disp列状態 gets the new column and state, along with Lbl選択状態.
            Disp列状態(OldRadio土質杭列数No, OldRadio土質状態No, Lbl選択状態)

        End If

    End Sub

    '土質条件状態スイッチ入力
    Private Sub RadioDosituJo0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioDosituJo2.CheckedChanged, RadioDosituJo1.CheckedChanged, RadioDosituJo0.CheckedChanged

        ' Same flow as the column handler, for the state buttons; the Tag is the state number.
        If sender.checked = True And OldRadio土質状態No <> sender.tag Then             ' OldRadioNo

            If Get_Grid_土質(AeC_GRID土層, OldRadio土質杭列数No, OldRadio土質状態No, 1) = 1 Then
                '変更が入れば移動を許可しない
                Call Get_Grid_土質(AeC_GRID土層, OldRadio土質杭列数No, OldRadio土質状態No, 0)  '有効値へのデータ移動（2重チェック）

                DataFlg = 1
            End If
            ' The grid is refilled for the same column and the newly chosen state, before
            ' OldRadio土質状態No is updated.
            Call Set_Grid_土質(AeC_GRID土層, OldRadio土質杭列数No, sender.tag)

            '状態が変わったら前回を変更
            OldRadio土質状態No = sender.tag            '０＝グリッドを初期にするスイッチ

            Disp列状態(OldRadio土質杭列数No, OldRadio土質状態No, Lbl選択状態)

        End If

    End Sub

#End Region

End Class
