' Shows pile-foundation check results: a summary grid with one row per active case slot in Kento
' (slots 0 to 9), and detail grids for one case at a time covering stress, embedment, bearing
' capacity and pile-head connection. Each grid is built in two steps: a Make_Grid_ routine sets
' the row count from the result data and sizes the control to fit, then a Set_Grid_ routine writes
' cells by row index and colours verdicts red for OUT, blue for OK and black for "--". For a given
' case, Make must run before Set, because Set writes into rows that only Make creates. The shared
' NowCs holds the displayed case: Load picks the first active slot, the arrow buttons step to the
' next or previous active slot, and Disp_Case rebuilds the detail grids for it. The bearing and
' pile-head panels are built only when Jo.SijiSw(Jo.KisoPtn) and Kui.KT_RootSw are nonzero.
Partial Public Class frm結果表示杭式
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds every grid once for the first active case and hides the panels whose checks are
    ''' switched off.
    ''' </summary>
    Private Sub frm結果表示杭_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '最初の選択表示
        Dim I As Integer
        ' Picks the lowest slot whose Sw is nonzero. If no slot is active, NowCs keeps whatever
        ' value it already had.
        For I = 0 To 9
            If Kento(I).Sw <> 0 Then
                NowCs = I
                Exit For
            End If
        Next I
        ' NowCs must be set before this call, because SetCaseLabel reads the name and direction
        ' from Kento(NowCs).
        SetCaseLabel(NowCs)


        'グリッドの表示
        Make_Grid_一覧(AeC_GRID結果一覧杭基礎)
        ' The summary grid lists all cases, so it takes no case number, unlike the detail grids
        ' below.
        Set_Grid_一覧(AeC_GRID結果一覧杭基礎)
        ' Each Make/Set pair must run in this order for the same case, since Set assumes the row
        ' count that Make derived from that case's results.
        Make_Grid_応力度(AeC_GRID応力度結果, NowCs)
        Set_Grid_応力度(AeC_GRID応力度結果, NowCs)
        Make_Grid_根入れ(AeC_GRID根入れ結果, NowCs)
        Set_Grid_根入れ(AeC_GRID根入れ結果, NowCs)


        ' When the flag is 0, the bearing grid is never built. Disp_Case tests the same flag, so a
        ' hidden panel also stays unbuilt when the case changes.
        If Jo.SijiSw(Jo.KisoPtn) = 0 Then
            Panel支持力.Visible = False
        Else
            Panel支持力.Visible = True
            Make_Grid_支持力(AeC_GRID杭基礎支持力結果)
            Set_Grid_支持力(AeC_GRID杭基礎支持力結果, NowCs)
        End If

        ' The pile-head grid follows the same rule, controlled by KT_RootSw.
        If Kui.KT_RootSw = 0 Then
            Panel杭頭部.Visible = False
        Else
            Panel杭頭部.Visible = True
            Make_Grid_杭頭部(AeC_GRID杭頭部結果)
            Set_Grid_杭頭部(AeC_GRID杭頭部結果, NowCs)
        End If


    End Sub

    '一覧表 """"""""""""""""""""""""""""""""""""""""""""""""
    Sub Make_Grid_一覧(ByVal Grid As AEC_GRID)
        '変数定義
        Dim I As Integer
        ' RowTateHead sums the row heights and RowTate sums the column widths. Both start at 1,
        ' and the totals become the control's size.
        Dim RowTateHead As Single
        Dim RowTate As Single
        Dim RowYoko As Integer

        'AECグリッド設定
        Grid.Set_GridofRowCount_TxtAll(13)   'グリッドの元設定  AECグリッド
        Grid.RowHeadersWidth = 45            '行ヘッダー幅     AECグリッド
        Grid.RowHeadersVisible = False       '行ヘッダー表示   AECグリッド
        Grid.ColumnHeadersHeight = 12        '列ヘッダー高さ   AECグリッド
        Grid.ColumnHeadersVisible = False    '列ヘッダー表示   AECグリッド
        Grid.RowCount = 10                  '列数設定

        Grid.Columns(0).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
        Grid.Columns(5).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)

        '高さ設定
        RowTateHead = 1      '横幅設定
        RowTate = 1          '横幅設定
        ' The widths add up to 715, so the control is 1 + 715 = 716 wide.
        Grid.Columns(0).Width = 132
        Grid.Columns(1).Width = 44
        Grid.Columns(2).Width = 47
        Grid.Columns(3).Width = 47
        Grid.Columns(4).Width = 60
        Grid.Columns(5).Width = 33
        Grid.Columns(6).Width = 44
        Grid.Columns(7).Width = 33
        Grid.Columns(8).Width = 47
        Grid.Columns(9).Width = 60
        Grid.Columns(10).Width = 60
        Grid.Columns(11).Width = 60
        Grid.Columns(12).Width = 48

        'グリッドの高さ・幅設定 (行計算について"グリッド.行.count"以外で設定)
        For RowYoko = 0 To Grid.ColumnCount - 1
            RowTate = RowTate + Grid.Columns(RowYoko).Width
        Next
        ' The last row is 20 high and the others are 19, so ten rows give a control height of 1 +
        ' 9 × 19 + 20 = 192.
        For I = 0 To Grid.Rows.Count - 1
            If I = Grid.Rows.Count - 1 Then
                Grid.Rows(I).Height = 20       '列高さ   AECグリッド
            Else
                Grid.Rows(I).Height = 19       '列高さ   AECグリッド
            End If
            RowTateHead = RowTateHead + Grid.Rows(I).Height   '列高さ   AECグリッド
        Next
        ' The control is sized to the exact sum of its columns and rows, so it shows the whole
        ' table without scrolling.
        Grid.Width = RowTate             'グリッドの幅設定     AECグリッド
        Grid.Height = RowTateHead        'グリッドの高さ設定   AECグリッド

        'マウス操作による書き込み時関連設定
        Grid.StandardTab = True                    'マウスの不要移動防止
        ' A current cell is needed before its selection can be cleared, so at least one row and
        ' one column must exist. Clearing both the cell and the row selection leaves nothing
        ' highlighted at start.
        Grid.CurrentCell = Grid.Item(0, 0)         'グリッドのカーソル設定  AECグリッド
        Grid.CurrentCell.Selected = False          'グリッドの色設定無   AECグリッド
        Grid.CurrentRow.Selected = False           'グリッドの色設定無   AECグリッド

    End Sub
    ''' <summary>
    ''' Fills the summary row for every active case from Kui結果一覧 and Kento. Each Hnt flag indexes
    ''' the text arrays directly: 0 gives OUT, 1 gives OK and 2 gives "--". Rows of inactive slots
    ''' are left as they are.
    ''' </summary>
    Sub Set_Grid_一覧(ByVal Grid As AEC_GRID)

        '文字設定
        Dim I As Integer
        Dim M As Integer
        ' Kento(I).Hou indexes this array, so 0 shows the 海→ direction and 1 shows ←陸.
        Dim Houkou() As String    '角度ベクトル
        Dim Hyouji() As String    '表示切り替え(応力度・根入れ・杭頭部) 0:OUT 1:OK 2以上--
        Dim Hikaku() As String    '表示切り替え(応力など) 0:＞ 1:≦ 2以上--

        ReDim Houkou(2 - 1)
        Houkou(0) = "海→"
        Houkou(1) = "←陸"

        ReDim Hyouji(3 - 1)
        Hyouji(0) = "OUT"
        Hyouji(1) = "OK"
        Hyouji(2) = "--"

        ReDim Hikaku(3 - 1)
        Hikaku(0) = "＞"
        Hikaku(1) = "≦"
        Hikaku(2) = "--"

        For I = 0 To 9
            If Kento(I).Sw <> 0 Then

                '計算名称
                Grid.Rows(I).Cells(0).Value = Kento(I).Name '文字設定
                '方向
                Grid.Rows(I).Cells(1).Value = Houkou(Kento(I).Hou) '文字設定
                ' These direction colours match those that SetCaseLabel uses for the case label.
                If Kento(I).Hou = 0 Then
                    Grid.Rows(I).Cells(1).Style.ForeColor = System.Drawing.Color.Blue
                Else
                    Grid.Rows(I).Cells(1).Style.ForeColor = System.Drawing.Color.Chocolate
                End If

                '安定計算 応力度OUT
                M = 2                     '行列番号
                Grid.Rows(I).Cells(M).Value = Hyouji(Kui結果一覧(I).OuAll.Hnt)
                If Kui結果一覧(I).OuAll.Hnt = 0 Then
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Red
                ElseIf Kui結果一覧(I).OuAll.Hnt = 1 Then
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Blue
                Else
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Black
                End If
                '安定計算 根入れOUT
                M = 3                     '行列番号
                Grid.Rows(I).Cells(M).Value = Hyouji(Kui結果一覧(I).NeAll.Hnt)
                If Kui結果一覧(I).NeAll.Hnt = 0 Then
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Red
                ElseIf Kui結果一覧(I).NeAll.Hnt = 1 Then
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Blue
                Else
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Black
                End If
                '作用位置 分布 VCal
                M = 4                     '行列番号
                ' Columns 4 to 7 all come from HeAll. Column 5 shows a comparison symbol and
                ' column 7 shows the verdict, both driven by the same HeAll.Hnt, so they always
                ' agree.
                Grid.Rows(I).Cells(M).Value = Format(Kui結果一覧(I).HeAll.VCal, "0.000") '数字設定
                '許容値との比較 応力度
                M = 5                     '行列番号
                Grid.Rows(I).Cells(M).Value = Hikaku(Kui結果一覧(I).HeAll.Hnt)
                '作用位置 分布 VKyo
                M = 6                     '行列番号
                Grid.Rows(I).Cells(M).Value = Format(Kui結果一覧(I).HeAll.VKyo, "0.000") '文字設定
                '作用位置 応力度
                M = 7                     '行列番号
                Grid.Rows(I).Cells(M).Value = Hyouji(Kui結果一覧(I).HeAll.Hnt)
                If Kui結果一覧(I).HeAll.Hnt = 0 Then
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Red
                ElseIf Kui結果一覧(I).HeAll.Hnt = 1 Then
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Blue
                Else
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Black
                End If

                M = 8                     '行列番号
                ' Only a value of exactly 1 shows the bearing verdict; any other value writes
                ' "--". Load hides the bearing panel only for 0, so other nonzero values can leave
                ' the panel visible while this column shows "--".
                If Jo.SijiSw(Jo.KisoPtn) = 1 Then
                    Grid.Rows(I).Cells(M).Value = Hyouji(Kui結果一覧(I).SiAll.Hnt)
                    If Kui結果一覧(I).SiAll.Hnt = 0 Then
                        Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Red
                    ElseIf Kui結果一覧(I).SiAll.Hnt = 1 Then
                        Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Blue
                    Else
                        Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Black
                    End If
                Else
                    Grid.Rows(I).Cells(M).Value = Hyouji(2)
                End If

                ' The label does not depend on the case, so setting it inside the loop gives the
                ' same text each time. The text is only set when at least one case is active.
                If Jo.Kento方法 = 0 Then
                    Lbl作用力.Text = "作用力 幅" & Format(Kui.JyudanKankaku, "0.000") & "m当たり"
                Else
                    Lbl作用力.Text = "作用力(特性値) 幅" & Format(Kui.JyudanKankaku, "0.000") & "m当たり"
                End If
                '鉛直力
                M = 9                     '行列番号
                ' Only index 0 of KuiV, KuiH, KuiM and KuiY is shown in the summary.
                Grid.Rows(I).Cells(M).Value = Format(Kento(I).KuiV(0), "0.000") '文字設定
                '水平力
                M = 10                    '行列番号
                Grid.Rows(I).Cells(M).Value = Format(Kento(I).KuiH(0), "0.000") '文字設定
                'ラベルは切り替える 入力時上部も注意！！"""""""""""""""""""""""""""""""""""""
                'モーメント
                M = 11                     '行列番号
                ' KentoPtn 0 or 1 shows the moment KuiM(0) under an M header. Any other pattern
                ' shows KuiY(0) under an h header, so the header label is switched together with
                ' the column contents.
                If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then
                    Label43.Text = "M(kN･m)"  '文字設定
                    Grid.Rows(I).Cells(M).Value = Format(Kento(I).KuiM(0), "0.000")
                Else
                    Label43.Text = "h(m)"     '文字設定
                    Grid.Rows(I).Cells(M).Value = Format(Kento(I).KuiY(0), "0.000") '文字設定
                End If

                '許容値との比較 条件
                M = 12                    '行列番号
                ' The pile-head verdict comes from KTAll.Hnt and is filled even when KT_RootSw
                ' hides the pile-head panel.
                Grid.Rows(I).Cells(M).Value = Hyouji(Kui結果一覧(I).KTAll.Hnt)
                If Kui結果一覧(I).KTAll.Hnt = 0 Then
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Red
                ElseIf Kui結果一覧(I).KTAll.Hnt = 1 Then
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Blue
                Else
                    Grid.Rows(I).Cells(M).Style.ForeColor = System.Drawing.Color.Black
                End If

            End If
        Next I
    End Sub

    '応力度 """"""""""""""""""""""""""""""""""""""""""""""""
    Sub Make_Grid_応力度(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        '変数定義
        Dim I As Integer          'rowの位置

        Dim RowTateHead As Single  '高さ設定
        Dim RowTate As Single      '幅設定
        Dim RowYoko As Integer

        ' The row count is the total number of sections over all pile rows. For example, Ou1Num
        ' {3, 2} gives 5 rows.
        Dim RowMeisai As Integer  '総継手数
        Dim K As Integer

        'AECグリッド設定
        Grid.Set_GridofRowCount_TxtAll(7)   'グリッドの元設定  AECグリッド
        Grid.RowHeadersWidth = 45            '行ヘッダー幅     AECグリッド
        Grid.RowHeadersVisible = False       '行ヘッダー表示   AECグリッド
        Grid.ColumnHeadersHeight = 12        '列ヘッダー高さ   AECグリッド
        Grid.ColumnHeadersVisible = False    '列ヘッダー表示   AECグリッド

        RowMeisai = 0
        For K = 0 To Kui.RetuN - 1
            RowMeisai = RowMeisai + Kui結果一覧(CNo).Ou1Num(K)
        Next K

        ' Set_Grid_応力度 walks the same Ou1Num counts in the same order, so it fills every row
        ' created here and no more.
        Grid.RowCount = RowMeisai                     '列数設定

        Grid.Columns(4).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)

        '高さ設定
        RowTateHead = 1      '横幅設定
        RowTate = 1          '横幅設定
        ' The widths add up to 331, so the control is 332 wide.
        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 49
        Grid.Columns(2).Width = 49
        Grid.Columns(3).Width = 59
        Grid.Columns(4).Width = 33
        Grid.Columns(5).Width = 59
        Grid.Columns(6).Width = 34

        'グリッドの高さ・幅設定 (行計算について"グリッド.行.count"以外で設定)
        For RowYoko = 0 To Grid.ColumnCount - 1
            RowTate = RowTate + Grid.Columns(RowYoko).Width
        Next
        For I = 0 To Grid.Rows.Count - 1
            If I = Grid.Rows.Count - 1 Then
                Grid.Rows(I).Height = 20       '列高さ   AECグリッド
            Else
                Grid.Rows(I).Height = 19       '列高さ   AECグリッド
            End If
            RowTateHead = RowTateHead + Grid.Rows(I).Height   '列高さ   AECグリッド
        Next
        Grid.Width = RowTate             'グリッドの幅設定     AECグリッド
        Grid.Height = RowTateHead        'グリッドの高さ設定   AECグリッド

        'マウス操作による書き込み時関連設定
        Grid.StandardTab = True                    'マウスの不要移動防止
        Grid.CurrentCell = Grid.Item(0, 0)         'グリッドのカーソル設定  AECグリッド
        Grid.CurrentCell.Selected = False          'グリッドの色設定無   AECグリッド
        Grid.CurrentRow.Selected = False           'グリッドの色設定無   AECグリッド

    End Sub
    ''' <summary>
    ''' Lists every section of every pile row for one case. Compression or tension, the calculated
    ''' stress, a comparison symbol, the allowable stress and the verdict all come from Ou1(N, K).
    ''' </summary>
    Sub Set_Grid_応力度(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        '変数定義
        Dim M As Integer
        Dim I As Integer
        Dim N As Integer
        Dim K As Integer
        Dim Hyouji() As String    '表示切り替え(応力度・根入れ・杭頭部) 0:OUT 1:OK 2以上--
        Dim Hikaku() As String    '表示切り替え(応力など) 0:＞ 1:≦ 2以上--

        ReDim Hyouji(3 - 1)
        Hyouji(0) = "OUT"
        Hyouji(1) = "OK"
        Hyouji(2) = "--"

        ReDim Hikaku(3 - 1)
        Hikaku(0) = "＞"
        Hikaku(1) = "≦"
        Hikaku(2) = "--"

        M = 0
        I = 0
        For N = 0 To Kui.RetuN - 1
            ' A pile row with Ou1Num(N) = 0 adds no rows.
            For K = 0 To Kui結果一覧(CNo).Ou1Num(N) - 1
                '列番号
                Grid.Rows(I).Cells(0).Value = N + 1 & "列目"
                '断面
                If Kui.OuryokuPtn = 0 And K = 0 Then
                    Grid.Rows(I).Cells(1).Value = "全断面"
                ElseIf K = Kui結果一覧(CNo).Ou1TugiNo(N) Then
                    Grid.Rows(I).Cells(1).Value = "継手"
                Else
                    Grid.Rows(I).Cells(1).Value = "断面" & K + 1
                End If
                '圧縮・引張
                If Kui結果一覧(CNo).Ou1(N, K).ZNo = 0 Then
                    Grid.Rows(I).Cells(2).Value = "圧縮"
                Else
                    Grid.Rows(I).Cells(2).Value = "引張"
                End If
                '応力度
                Grid.Rows(I).Cells(3).Value = Format(Kui結果一覧(CNo).Ou1(N, K).VCal, "0.000")
                '許容値と比較
                Grid.Rows(I).Cells(4).Value = Hikaku(Kui結果一覧(CNo).Ou1(N, K).Hnt)
                '許容応力度
                Grid.Rows(I).Cells(5).Value = Format(Kui結果一覧(CNo).Ou1(N, K).VKyo, "0.000")
                'OUT OK 計算
                Grid.Rows(I).Cells(6).Value = Hyouji(Kui結果一覧(CNo).Ou1(N, K).Hnt)
                ' Column 6 is coloured like the other verdict cells. Column 4 uses the same Hnt
                ' but keeps the default colour.
                If Kui結果一覧(CNo).Ou1(N, K).Hnt = 0 Then
                    Grid.Rows(I).Cells(6).Style.ForeColor = System.Drawing.Color.Red
                ElseIf Kui結果一覧(CNo).Ou1(N, K).Hnt = 1 Then
                    Grid.Rows(I).Cells(6).Style.ForeColor = System.Drawing.Color.Blue
                Else
                    Grid.Rows(I).Cells(6).Style.ForeColor = System.Drawing.Color.Black
                End If

                I = I + 1
            Next
        Next
    End Sub

    '必要根入れ長 """"""""""""""""""""""""""""""""""""""""""""""""
    Sub Make_Grid_根入れ(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        '変数定義
        Dim I As Integer          'rowの位置
        Dim RowTateHead As Single  '高さ設定
        Dim RowTate As Single      '幅設定
        Dim RowYoko As Integer
        ' RowMeisai must equal the number of rows that Set_Grid_根入れ writes: one or two per pile
        ' row, decided by ChkTugiNeire and KentoPtn.
        Dim RowMeisai As Integer  '総継手数
        Dim K As Integer

        'AECグリッド設定
        Grid.Set_GridofRowCount_TxtAll(8)   'グリッドの元設定  AECグリッド
        Grid.RowHeadersWidth = 45            '行ヘッダー幅     AECグリッド
        Grid.RowHeadersVisible = False       '行ヘッダー表示   AECグリッド
        Grid.ColumnHeadersHeight = 12        '列ヘッダー高さ   AECグリッド
        Grid.ColumnHeadersVisible = False    '列ヘッダー表示   AECグリッド

        ' Each pile row gets one row, plus a joint row unless KuiPtn2 is 3 or the joint is not
        ' checked (NeireX(1) = 0). For example, RetuN = 3 with KuiPtn2 {0, 3, 1} and a joint
        ' check gives 2 + 1 + 2 = 5 rows.
        RowMeisai = 0
        For K = 0 To Kui.RetuN - 1
            RowMeisai = RowMeisai + 1

            ' The added row holds the joint embedment result, which Set_Grid_根入れ reads from Ne1(K,
            ' 1).
            If Kui.ChkTugiNeire(K) Then '根入れ条件 3:(この場合杭頭部非表示)
                RowMeisai = RowMeisai + 1
            End If

        Next K
        ' KentoPtn 3 or 4 replaces the count above with a single row per pile row.
        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Then
            RowMeisai = Kui.RetuN
        End If

        ' With KentoPtn 3 or 4, this count is RetuN even when joints are checked, which matches Y
        ' = 0 in Set_Grid_根入れ.
        Grid.RowCount = RowMeisai                     '列数設定

        Grid.Columns(3).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)

        '高さ設定
        RowTateHead = 1      '横幅設定
        RowTate = 1          '横幅設定
        ' The widths add up to 400, so the control is 401 wide.
        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 49
        Grid.Columns(2).Width = 59
        Grid.Columns(3).Width = 33
        Grid.Columns(4).Width = 59
        Grid.Columns(5).Width = 59
        Grid.Columns(6).Width = 59
        Grid.Columns(7).Width = 34

        'グリッドの高さ・幅設定 (行計算について"グリッド.行.count"以外で設定)
        For RowYoko = 0 To Grid.ColumnCount - 1
            RowTate = RowTate + Grid.Columns(RowYoko).Width
        Next
        For I = 0 To Grid.Rows.Count - 1
            If I = Grid.Rows.Count - 1 Then
                Grid.Rows(I).Height = 20       '列高さ   AECグリッド
            Else
                Grid.Rows(I).Height = 19       '列高さ   AECグリッド
            End If
            RowTateHead = RowTateHead + Grid.Rows(I).Height   '列高さ   AECグリッド
        Next
        Grid.Width = RowTate             'グリッドの幅設定     AECグリッド
        Grid.Height = RowTateHead        'グリッドの高さ設定   AECグリッド

        'マウス操作による書き込み時関連設定
        Grid.StandardTab = True                    'マウスの不要移動防止
        Grid.CurrentCell = Grid.Item(0, 0)         'グリッドのカーソル設定  AECグリッド
        Grid.CurrentCell.Selected = False          'グリッドの色設定無   AECグリッド
        Grid.CurrentRow.Selected = False           'グリッドの色設定無   AECグリッド
    End Sub
    ''' <summary>
    ''' Writes one row per pile row from Ne1(I, 0) and, when a joint row exists, a second row from
    ''' Ne1(I, 1), using the running row index X.
    ''' </summary>
    Sub Set_Grid_根入れ(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        '変数定義
        Dim M As Integer, I As Integer, N As Integer
        Dim X As Integer          'rowの位置
        Dim Y As Integer
        Dim Hikaku() As String    '表示切り替え(応力など) 0:＞ 1:≦ 2以上--
        Dim Hyouji() As String    '表示切り替え(応力度・根入れ・杭頭部) 0:OUT 1:OK 2以上--

        ReDim Hyouji(3 - 1)
        Hyouji(0) = "OUT"
        Hyouji(1) = "OK"
        Hyouji(2) = "--"

        ReDim Hikaku(3 - 1)
        ' In this grid, Hnt 0 shows ＜ and Hnt 1 shows ≧. These are different symbols from those
        ' the stress grid uses for the same Hnt values.
        Hikaku(0) = "＜"
        Hikaku(1) = "≧"
        Hikaku(2) = "--"

        M = 0
        ' X advances once per written row. It follows the same per-pile-row rule that
        ' Make_Grid_根入れ used for its row count.
        X = 0
        For I = 0 To Kui.RetuN - 1

            ' Y is the last N index for this pile row. 0 writes a single row from Ne1(I, 0), and 1
            ' adds the joint row from Ne1(I, 1) when the joint is checked (NeireX(1) > 0). KentoPtn
            ' 3 or 4 always gives one row.
            Y = 0 '根入れの計算
            If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Then
                Y = 0
            ElseIf Kui.ChkTugiNeire(I) Then
                Y = 1 'XのA根入れ
            End If

            ' N = 0 writes the main embedment row. N = 1 writes the joint row and is reached only
            ' when Y was set to 1.
            For N = 0 To Y

                '番号
                Grid.Rows(X).Cells(0).Value = I + 1 & "列目"
                'A根,継ぎ根判断
                If N = 0 Then
                    Grid.Rows(X).Cells(1).Value = "---"
                Else
                    Grid.Rows(X).Cells(1).Value = "継手"
                End If
                '必要根入れ(計算)
                Grid.Rows(X).Cells(2).Value = Format(Kui結果一覧(CNo).Ne1(I, N).VCal, "0.000")
                '許容値との比較
                Grid.Rows(X).Cells(3).Value = Hikaku(Kui結果一覧(CNo).Ne1(I, N).Hnt)
                '必要根入れ(許容)

                If Kui.NeirePtn = 1 Or Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Then
                    Grid.Rows(X).Cells(4).Value = Format(Kui結果一覧(CNo).Ne1(I, N).VKyo, "0.000")
                    Grid.Rows(X).Cells(5).Value = "------"
                    Grid.Rows(X).Cells(6).Value = "------"
                Else '必要根入れ長 主働土圧

                    Grid.Rows(X).Cells(5).Value = Format(Kui結果一覧(CNo).Ne1(I, N).VCal2, "0.000")  '根入れの値
                    Grid.Rows(X).Cells(6).Value = Format(Kui結果一覧(CNo).Ne1(I, N).VKyo2, "0.000")  '主働土圧を考慮した必要根入れ長の値

                    ' In the active-earth-pressure layout, column 4 shows VKyo only when Hnt is
                    ' not 0. An OUT row shows dashes there instead.
                    If Kui結果一覧(CNo).Ne1(I, N).Hnt = 0 Then
                        Grid.Rows(X).Cells(4).Value = "------"
                    Else
                        Grid.Rows(X).Cells(4).Value = Format(Kui結果一覧(CNo).Ne1(I, N).VKyo, "0.000")
                    End If
                End If

                'OUT OK 計算
                Grid.Rows(X).Cells(7).Value = Hyouji(Kui結果一覧(CNo).Ne1(I, N).Hnt)
                ' Only column 7 gets a verdict colour. Column 3 shows a symbol from the same Hnt
                ' but keeps the default colour.
                If Kui結果一覧(CNo).Ne1(I, N).Hnt = 0 Then
                    Grid.Rows(X).Cells(7).Style.ForeColor = System.Drawing.Color.Red
                ElseIf Kui結果一覧(CNo).Ne1(I, N).Hnt = 1 Then
                    Grid.Rows(X).Cells(7).Style.ForeColor = System.Drawing.Color.Blue
                Else
                    Grid.Rows(X).Cells(7).Style.ForeColor = System.Drawing.Color.Black
                End If

                X = X + 1
            Next N
        Next I
    End Sub

    '必要条件
    '杭基礎の支持力
    Sub Make_Grid_支持力(ByVal Grid As AEC_GRID)

        Dim I As Integer           'rowの位置
        Dim RowTateHead As Single  '高さ設定
        Dim RowTate As Single      '幅設定
        Dim RowYoko As Integer

        'AECグリッド設定
        Grid.Set_GridofRowCount_TxtAll(6)     'グリッドの元設定  AECグリッド
        Grid.RowHeadersWidth = 45            '行ヘッダー幅     AECグリッド
        Grid.RowHeadersVisible = False       '行ヘッダー表示   AECグリッド
        Grid.ColumnHeadersHeight = 12        '列ヘッダー高さ   AECグリッド
        Grid.ColumnHeadersVisible = False    '列ヘッダー表示   AECグリッド
        ' One row per pile row. RetuN must be at least 1, because the current cell is set to (0,
        ' 0) further down.
        Grid.RowCount = Kui.RetuN             '列数設定

        Grid.Columns(3).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)

        '高さ設定
        RowTateHead = 1      '横幅設定
        RowTate = 1          '横幅設定
        ' The widths add up to 282, so the control is 283 wide.
        Grid.Columns(0).Width = 48
        Grid.Columns(1).Width = 49
        Grid.Columns(2).Width = 59
        Grid.Columns(3).Width = 33
        Grid.Columns(4).Width = 59
        Grid.Columns(5).Width = 34

        'グリッドの高さ・幅設定 (行計算について"グリッド.行.count"以外で設定)
        For RowYoko = 0 To Grid.ColumnCount - 1
            RowTate = RowTate + Grid.Columns(RowYoko).Width
        Next
        For I = 0 To Grid.Rows.Count - 1
            If I = Grid.Rows.Count - 1 Then
                Grid.Rows(I).Height = 20       '列高さ   AECグリッド
            Else
                Grid.Rows(I).Height = 19       '列高さ   AECグリッド
            End If
            RowTateHead = RowTateHead + Grid.Rows(I).Height   '列高さ   AECグリッド
        Next
        Grid.Width = RowTate             'グリッドの幅設定     AECグリッド
        Grid.Height = RowTateHead        'グリッドの高さ設定   AECグリッド

        'マウス操作による書き込み時関連設定
        Grid.StandardTab = True                    'マウスの不要移動防止
        Grid.CurrentCell = Grid.Item(0, 0)         'グリッドのカーソル設定  AECグリッド
        Grid.CurrentCell.Selected = False          'グリッドの色設定無   AECグリッド
        Grid.CurrentRow.Selected = False           'グリッドの色設定無   AECグリッド
    End Sub
    ''' <summary>
    ''' Writes one bearing row per pile row from Si1(I). The verdict and the comparison symbol are
    ''' chosen together by the same branch.
    ''' </summary>
    Sub Set_Grid_支持力(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        '変数定義
        Dim I As Integer
        Dim Hikaku() As String    '表示切り替え 0:＜ 1:≧
        Dim Hyouji() As String    '表示切り替え 0:OUT 1:OK

        ' These arrays have only two entries because Hnt is tested only for 0; any other value
        ' falls to the OK branch.
        ReDim Hyouji(2 - 1)
        Hyouji(0) = "OUT"
        Hyouji(1) = "OK"

        ReDim Hikaku(2 - 1)
        Hikaku(0) = "＜"
        Hikaku(1) = "≧"

        ' One row per pile row, as PrnKui結果一覧 prints Si1: only Hnt 0 is OUT.
        For I = 0 To Kui.RetuN - 1
            '列番号
            Grid.Rows(I).Cells(0).Value = I + 1 & "列目"
            '押込・引抜
            If Kui結果一覧(CNo).Si1(I).ZNo = 0 Then
                Grid.Rows(I).Cells(1).Value = "押込"
            Else
                Grid.Rows(I).Cells(1).Value = "引抜"
            End If
            'Ra
            Grid.Rows(I).Cells(2).Value = Format(Kui結果一覧(CNo).Si1(I).VCal, "0.000")
            '許容値と比較
            '判定
            If Kui結果一覧(CNo).Si1(I).Hnt = 0 Then
                Grid.Rows(I).Cells(3).Value = Hikaku(0)
                Grid.Rows(I).Cells(5).Value = Hyouji(0)
                Grid.Rows(I).Cells(5).Style.ForeColor = System.Drawing.Color.Red
            Else
                Grid.Rows(I).Cells(3).Value = Hikaku(1)
                Grid.Rows(I).Cells(5).Value = Hyouji(1)
                Grid.Rows(I).Cells(5).Style.ForeColor = System.Drawing.Color.Blue
            End If
            'R
            Grid.Rows(I).Cells(4).Value = Format(Math.Abs(Kui結果一覧(CNo).Si1(I).VKyo), "0.000")
        Next I
    End Sub

    '杭頭部の結合計算
    Sub Make_Grid_杭頭部(ByVal Grid As AEC_GRID)

        Dim I As Integer 'rowの位置
        Dim RowTateHead As Single '高さ設定
        Dim RowTate As Single '幅設定
        Dim RowYoko As Integer

        'AECグリッド設定
        Grid.Set_GridofRowCount_TxtAll(5) 'グリッドの元設定 AECグリッド
        Grid.RowHeadersWidth = 45 '行ヘッダー幅 AECグリッド
        Grid.RowHeadersVisible = False '行ヘッダー表示 AECグリッド
        Grid.ColumnHeadersHeight = 12 '列ヘッダー高さ AECグリッド
        Grid.ColumnHeadersVisible = False '列ヘッダー表示 AECグリッド
        ' One row per pile row; width 1 + 49 + 4 × 69 = 326.
        Grid.RowCount = Kui.RetuN '列数設定

        ' Columns 1 to 4 hold the four verdict texts and are centred, while column 0 holds the
        ' pile row label.
        For I = 1 To 4
            Grid.Columns(I).DefaultCellStyle.Alignment = (DataGridViewContentAlignment.MiddleCenter)
        Next I

        '高さ設定
        RowTateHead = 1 '横幅設定
        RowTate = 1 '横幅設定
        ' Five columns, so the loop below sums them to the 326 total.
        Grid.Columns(0).Width = 49
        Grid.Columns(1).Width = 69
        Grid.Columns(2).Width = 69
        Grid.Columns(3).Width = 69
        Grid.Columns(4).Width = 69

        'グリッドの高さ・幅設定 (行計算について"グリッド.行.count"以外で設定)
        For RowYoko = 0 To Grid.ColumnCount - 1
            RowTate = RowTate + Grid.Columns(RowYoko).Width
        Next
        For I = 0 To Grid.Rows.Count - 1
            If I = Grid.Rows.Count - 1 Then
                Grid.Rows(I).Height = 20 '列高さ AECグリッド
            Else
                Grid.Rows(I).Height = 19 '列高さ AECグリッド
            End If
            RowTateHead = RowTateHead + Grid.Rows(I).Height '列高さ AECグリッド
        Next
        Grid.Width = RowTate 'グリッドの幅設定 AECグリッド
        Grid.Height = RowTateHead 'グリッドの高さ設定 AECグリッド

        'マウス操作による書き込み時関連設定
        Grid.StandardTab = True 'マウスの不要移動防止
        Grid.CurrentCell = Grid.Item(0, 0) 'グリッドのカーソル設定 AECグリッド
        Grid.CurrentCell.Selected = False 'グリッドの色設定無 AECグリッド
        Grid.CurrentRow.Selected = False 'グリッドの色設定無 AECグリッド
    End Sub
    ''' <summary>
    ''' One verdict per check and pile row, from the flags PrnKui結果一覧 prints: a check that is
    ''' switched off, or not made for the pile pattern, shows "--".
    ''' </summary>
    Sub Set_Grid_杭頭部(ByVal Grid As AEC_GRID, ByVal CNo As Integer)
        ' R is the pile row and M is the verdict column, from 1 to 4.
        Dim R As Integer
        Dim M As Integer
        ' Only H(1) to H(4) are used, one for each verdict column.
        Dim H(4) As Integer       '列ごとの判定 0:OUT 1:OK 2:--
        Dim Hyouji() As String    '表示切り替え(応力度・根入れ・杭頭部) 0:OUT 1:OK 2以上--

        ReDim Hyouji(3 - 1)
        Hyouji(0) = "OUT"
        Hyouji(1) = "OK"
        Hyouji(2) = "--"

        ' The grid rows match the RetuN rows that Make_Grid_杭頭部 created.
        For R = 0 To Kui.RetuN - 1
            ' Each check starts at 2 ("--"), so a check whose switch is off, or which is skipped
            ' for the pile pattern, keeps "--".
            For M = 1 To 4
                H(M) = 2
            Next M
            ' With Kento方法 0, the KT_KentoSw安全 switches and the HntA results are used. Any other
            ' value uses the KT_KentoSw部分 switches and the HntK results.
            If Jo.Kento方法 = 0 Then
                '押抜／引抜
                If Kui.KT_KentoSw安全(0) = 1 Then
                    ' HntA1a is folded in only when KouzaiPtn is 0 or KT_TeiDanSw is 1, while
                    ' HntA1b is always folded in once the check is on. For example, starting from
                    ' 2, folding in 1 and then 0 gives 1 and then 0.
                    If Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1 Then H(1) = KT_Hnt(H(1), KT_Cal.HntA1a(CNo, R))
                    H(1) = KT_Hnt(H(1), KT_Cal.HntA1b(CNo, R))
                End If
                '軸方向力
                If Kui.KT_KentoSw安全(1) = 1 Then H(2) = KT_Cal.HntA2f(CNo, R)
                '杭頭モーメント
                If Kui.KT_KentoSw安全(2) = 1 And (Kui.KentoPtn = 0 Or Kui.KentoPtn = 1) Then H(3) = KT_Cal.HntA3(CNo, R)
                '水平押抜
                If Kui.KT_KentoSw安全(3) = 1 And (Kui.KentoPtn = 0 Or Kui.KentoPtn = 1) Then
                    ' The sub-results are folded one at a time, so a single OUT makes the whole
                    ' column OUT. HntA4c1 and HntA4c2 are added only when KT_AB is 1.
                    H(4) = KT_Hnt(H(4), KT_Cal.HntA4a(CNo, R))
                    H(4) = KT_Hnt(H(4), KT_Cal.HntA4b(CNo, R))
                    If Kui.KT_AB = 1 Then
                        H(4) = KT_Hnt(H(4), KT_Cal.HntA4c1(CNo, R))
                        H(4) = KT_Hnt(H(4), KT_Cal.HntA4c2(CNo, R))
                    End If
                End If
            Else
                ' Each check in this branch takes a single result directly instead of folding
                ' several.
                If Kui.KT_KentoSw部分(0) = 1 Then H(1) = KT_Cal.HntK1(CNo, R)
                If Kui.KT_KentoSw部分(1) = 1 Then H(2) = KT_Cal.HntK2(CNo, R)
                If Kui.KT_KentoSw部分(2) = 1 And (Kui.KentoPtn = 0 Or Kui.KentoPtn = 1) Then H(3) = KT_Cal.HntK3(CNo, R)
                If Kui.KT_KentoSw部分(3) = 1 And (Kui.KentoPtn = 0 Or Kui.KentoPtn = 1) Then H(4) = KT_Cal.HntK4(CNo, R)
            End If

            '列番号
            Grid.Rows(R).Cells(0).Value = R + 1 & "列目"
            ' H(M) indexes Hyouji directly, so each value must be 0, 1 or 2.
            For M = 1 To 4
                Grid.Rows(R).Cells(M).Value = Hyouji(H(M))
                If H(M) = 0 Then
                    Grid.Rows(R).Cells(M).Style.ForeColor = System.Drawing.Color.Red
                ElseIf H(M) = 1 Then
                    Grid.Rows(R).Cells(M).Style.ForeColor = System.Drawing.Color.Blue
                Else
                    Grid.Rows(R).Cells(M).Style.ForeColor = System.Drawing.Color.Black
                End If
            Next M
        Next R
    End Sub

    ' The worse of two verdicts (0:OUT 1:OK 2:--), "--" counting as no check.
    Private Function KT_Hnt(ByVal H1 As Integer, ByVal H2 As Integer) As Integer
        ' OUT wins over everything, then OK, then "--". For example, KT_Hnt(2, 1) = 1, KT_Hnt(1,
        ' 0) = 0 and KT_Hnt(2, 2) = 2. Any value other than 0 or 1 counts as 2.
        If H1 = 0 Or H2 = 0 Then Return 0
        If H1 = 1 Or H2 = 1 Then Return 1
        Return 2
    End Function

    ''' <summary>
    ''' The number label is taken from the clamped CNo, but the name and direction labels read
    ''' Kento(NowCs). Callers therefore set NowCs to the same case before calling.
    ''' </summary>
    Private Sub SetCaseLabel(ByVal CNo As Integer)
        Dim Name(9) As String
        Name(0) = "No-1"
        Name(1) = "No-2"
        Name(2) = "No-3"
        Name(3) = "No-4"
        Name(4) = "No-5"
        Name(5) = "No-6"
        Name(6) = "No-7"
        Name(7) = "No-8"
        Name(8) = "No-9"
        Name(9) = "No10"
        ' The clamp keeps the Name index in range. It does not change which Kento entry the other
        ' two labels read.
        If CNo < 0 Then CNo = 0
        If CNo > 9 Then CNo = 9
        Me.Label149.Text = Name(CNo)
        ' The direction text and colours here match those in the summary grid's direction column.
        Me.Label14.Text = Kento(NowCs).Name
        If Kento(NowCs).Hou = 0 Then
            Me.Label15.Text = "海→"
            Me.Label15.ForeColor = Color.Blue
        Else
            Me.Label15.Text = "←陸"
            Me.Label15.ForeColor = Color.Chocolate
        End If
    End Sub

    ''' <summary>
    ''' Shows case CNo in the per-case grids of 詳細, as the Load does for the first case.
    ''' </summary>
    Private Sub Disp_Case(ByVal CNo As Integer)
        ' Only the case-dependent grids are rebuilt here; the summary grid is left unchanged.
        SetCaseLabel(CNo)
        Make_Grid_応力度(AeC_GRID応力度結果, CNo)
        Set_Grid_応力度(AeC_GRID応力度結果, CNo)
        Make_Grid_根入れ(AeC_GRID根入れ結果, CNo)
        Set_Grid_根入れ(AeC_GRID根入れ結果, CNo)
        ' The same flags as in Load decide which panels are rebuilt, so a hidden panel is never
        ' filled.
        If Jo.SijiSw(Jo.KisoPtn) <> 0 Then
            Make_Grid_支持力(AeC_GRID杭基礎支持力結果)
            Set_Grid_支持力(AeC_GRID杭基礎支持力結果, CNo)
        End If
        If Kui.KT_RootSw <> 0 Then
            Make_Grid_杭頭部(AeC_GRID杭頭部結果)
            Set_Grid_杭頭部(AeC_GRID杭頭部結果, CNo)
        End If
    End Sub

    ' ">" shows the next case in use, "<" the one before; at either end the case stays.
    Private Sub Button送り_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click, Button5.Click
        ' Button5 steps backward and any other sender steps forward.
        Dim I As Integer
        Dim St As Integer = 1
        If sender Is Button5 Then St = -1
        I = NowCs + St
        ' The scan skips inactive slots and stops at the ends. For example, with NowCs 2 and
        ' active slots {0, 2, 5}, a forward step checks 3 and 4 and shows 5. If no active slot is
        ' found, NowCs and the display stay unchanged.
        Do While I >= 0 And I <= 9
            If Kento(I).Sw <> 0 Then
                NowCs = I
                Disp_Case(NowCs)
                Exit Do
            End If
            I = I + St
        Loop
    End Sub

    Private Sub Button閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button3.Click
        ' Both buttons only close the form; no state is saved here.
        Me.Close()
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click
        ' Refills the summary cells without rebuilding the grid, so the ten rows and their sizes
        ' from Load are kept.
        Set_Grid_一覧(AeC_GRID結果一覧杭基礎)
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click
        ' Rebuilds all detail grids for the current case, which picks up any change in row counts.
        Disp_Case(NowCs)
    End Sub
End Class
