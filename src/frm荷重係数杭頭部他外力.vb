''' <summary>
''' Lets the user edit pairs of coefficients for ten cases on a copy of Hensu.BubunKTEtc and writes
''' them back only on OK. Load clones the array and Hensu.DataFlg into fields, builds the grid and
''' shows the case held in frmMain.OldRadio他外力集中分布No. Each radio button switch first reads the grid
''' back into the outgoing case and then shows the incoming one. Button2 copies the shown case to
''' every other case. OK stores the copy in Hensu only when DataFlgBack is 1, and Cancel simply
''' closes, so nothing edited reaches Hensu without OK.
''' </summary>
Public Class frm荷重係数杭頭部他外力

    ''' <summary>
    ''' Working copy indexed as (case 0–9, grid row 0–12, column pair 0–2, value 0 or 1), matching
    ''' what Set_Grid and Get_Grid use.
    ''' </summary>
    Dim BubunKTEtcBack(9, 12, 2, 1) As Double
    ''' <summary>
    ''' Becomes 1 once any edit is detected or Button2 is applied; OK commits only when it is 1.
    ''' </summary>
    Dim DataFlgBack As Integer
    ''' <summary>
    ''' Index of the case whose values the grid currently holds; Get_Grid writes back into this
    ''' case, so it must change only after the grid has been saved.
    ''' </summary>
    Dim OldRadio他外力No As Integer = frmMain.OldRadio他外力集中分布No '以前に選択されている他外力集中分布検討ケースNo

    '---------------------------------------------------------------------
    '   フォームロード時の初期処理　　　　　　　　　Form_Load
    '---------------------------------------------------------------------
    Private Sub frm荷重係数杭頭部他外力_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim KKetaFont As Font
        Dim KHutuiFont As Font

        ' Read again at load, because the initializer ran when the form was constructed.
        OldRadio他外力No = frmMain.OldRadio他外力集中分布No

        '''' 荷重係数バックアップ
        BubunKTEtcBack = Hensu.BubunKTEtc.Clone()
        '''' データフラグバックアップ
        DataFlgBack = Hensu.DataFlg

        'Grid関係
        '-------------------------------------------
        '２つのGridのタイトルの表示
        Call frmMain.Make_Grid_他外力検討ケース(AeC_GRID4)
        'GridItemsに検討ケースデータセット
        Call frmMain.Set_Grid_検討ケース(AeC_GRID4)

        '検討ケース荷重係数をGridItemｓにセット
        '他外力のグリッドセット
        Dim RadioButton(9) As RadioButton
        Dim Kk As Integer
        RadioButton(0) = Radio他外力1
        RadioButton(1) = Radio他外力2
        RadioButton(2) = Radio他外力3
        RadioButton(3) = Radio他外力4
        RadioButton(4) = Radio他外力5
        RadioButton(5) = Radio他外力6
        RadioButton(6) = Radio他外力7
        RadioButton(7) = Radio他外力8
        RadioButton(8) = Radio他外力9
        RadioButton(9) = Radio他外力10

        ' A case whose Sw is 0 gets a disabled button, so it cannot be chosen.
        For Kk = 9 To 0 Step -1
            If Hensu.Kento(Kk).Sw = 0 Then
                RadioButton(Kk).Enabled = False
            Else
                RadioButton(Kk).Enabled = True
            End If
        Next

        ' An index outside 0–9 would throw here.
        RadioButton(OldRadio他外力No).Select()
        ' Under Mono, Select checks the button only while no button of its group is checked, and
        ' the designer checks the first one, so the case shown is checked here.
        RadioButton(OldRadio他外力No).Checked = True

        ' Shows the case as 1-based, so index 0 reads as 検討No1.
        Label301.Text = "検討No" & CStr(OldRadio他外力No + 1)
        Call Make_Grid_荷重係数杭頭部他外力(AeC_GRID荷重係数杭頭部他外力)
        Call Set_Grid_荷重係数杭頭部他外力(AeC_GRID荷重係数杭頭部他外力, OldRadio他外力No)

        ' One normal and one bold copy of the label font; the label matching Jou is bolded, and
        ' any Jou other than 0 or 1 falls to the third label.
        KHutuiFont = New Font(LblKntName.Font, LblKntName.Font.Style)
        KKetaFont = New Font(LblKntName.Font, LblKntName.Font.Style Or FontStyle.Bold)

        If Hensu.Kento(OldRadio他外力No).Jou = 0 Then
            LblJyo0.Font = KKetaFont
            LblJyo1.Font = KHutuiFont
            LblJyo2.Font = KHutuiFont
            LblWJyo.Text = "永続状態"
        ElseIf Hensu.Kento(OldRadio他外力No).Jou = 1 Then
            LblJyo0.Font = KHutuiFont
            LblJyo1.Font = KKetaFont
            LblJyo2.Font = KHutuiFont
            LblWJyo.Text = "変動状態"
        Else
            LblJyo0.Font = KHutuiFont
            LblJyo1.Font = KHutuiFont
            LblJyo2.Font = KKetaFont
            LblWJyo.Text = "異常状態"
        End If

    End Sub

    Private Sub Make_Grid_荷重係数杭頭部他外力(ByVal Grid As AEC_GRID)

        Dim GridColCount As Integer
        Dim w, HWidth, CH As Integer
        Dim CL As Integer
        Dim c1 As Integer

        ' The row count is fixed at 13, matching the second dimension of BubunKTEtcBack (10 rows
        ' of names for 集中 plus 3 for 分布).
        Grid.Set_GridofRowCount_TxtAll(7)
        Grid.RowCount = 13

        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False
        '全ての列についてセルの位置をセンタリング
        For GridColCount = 0 To Grid.ColumnCount - 1
            Grid.Columns(GridColCount).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        '初期設定
        w = 0
        HWidth = 0
        ' The first column is 115 wide and holds the names; every value column is 49 wide.
        For CH = 0 To Grid.Columns.Count - 1
            If CH = 0 Then
                Grid.Columns(CH).Width = 115
            Else
                Grid.Columns(CH).Width = 49
            End If
            HWidth = HWidth + Grid.Columns(CH).Width
        Next CH

        ' Height adds up at 18 per row, so 13 rows give 234 and the grid becomes 237 after the +3
        ' border margin.
        For CL = 0 To Grid.Rows.Count - 1
            Grid.Rows(CL).Height = 18
            w = w + Grid.Rows(CL).Height
        Next CL

        'GridViewの幅調整
        Grid.Width = HWidth + 3
        Grid.Height = w + 3

        Grid.Columns(0).ReadOnly = True
        Grid.AEC_Cell_EditFlg = False
        Grid.Set_GridofCellEditData()
        'タブキーの前後移動をする
        Grid.StandardTab = True

        ' Setting and then deselecting the current cell leaves no highlighted cell when the form
        ' opens.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

        For c1 = 0 To Grid.Columns.Count - 1
            Grid.Set_KetaMoji(c1, "#0.00", True)
        Next c1

    End Sub

    ''' <summary>
    ''' With CKSw=1 it stores only values that differ from the copy by less than 0.01 and returns 1
    ''' if any differs more, e.g. stored 1.20 and typed "1.3" returns 1; callers then run it with
    ''' CKSw=0 to store everything.
    ''' </summary>
    Private Function Get_Grid_荷重係数杭頭部他外力(ByVal Grid As AEC_GRID, ByVal KNo As Integer, ByVal CKSw As Integer) As Integer

        Dim c1, r1, c As Integer
        Dim Sonota As Double

        ' Commits a cell still being edited so that its text is read.
        Grid.EndEdit()
        Get_Grid_荷重係数杭頭部他外力 = 0

        For r1 = 0 To Grid.Rows.Count - 1
            For c1 = 0 To Grid.Columns.Count - 1
                '１列目は、項目名称(１，３，５，７，９列目は荷重係数のMAX)
                If c1 Mod 2 = 1 Then
                    ' Odd column c1 and c1+1 form pair Fix(c1/2): columns 3 and 4 map to pair 1,
                    ' values 0 and 1.
                    c = Fix(c1 / 2)
                    ' Val turns text with no number at its start into 0.
                    Sonota = Val(Grid.Rows(r1).Cells(c1).EditedFormattedValue)
                    If (Math.Abs(Sonota - BubunKTEtcBack(KNo, r1, c, 0)) < 0.01) Or CKSw = 0 Then
                        BubunKTEtcBack(KNo, r1, c, 0) = funMarume(Sonota, 0.01, 0)
                    Else
                        Get_Grid_荷重係数杭頭部他外力 = 1
                    End If

                    Sonota = Val(Grid.Rows(r1).Cells(c1 + 1).EditedFormattedValue)
                    If (Math.Abs(Sonota - BubunKTEtcBack(KNo, r1, c, 1)) < 0.01) Or CKSw = 0 Then
                        BubunKTEtcBack(KNo, r1, c, 1) = funMarume(Sonota, 0.01, 0)
                    Else
                        Get_Grid_荷重係数杭頭部他外力 = 1
                    End If
                End If
            Next c1
        Next r1

    End Function

    ''' <summary>
    ''' Fills column 0 with names and each odd column with its pair from BubunKTEtcBack, formatted
    ''' to two decimals.
    ''' </summary>
    Sub Set_Grid_荷重係数杭頭部他外力(ByVal Grid As AEC_GRID, ByVal KNo As Integer)

        Dim r As Integer
        Dim c As Integer
        Dim ii, jj, kk As Integer

        For r = 0 To Grid.Rows.Count - 1
            For c = 0 To Grid.Columns.Count - 1
                If c = 0 Then
                    If r <= 9 Then
                        ' Rows 0–9 take two names from each 集中 entry, e.g. row 7 gives entry 3,
                        ' name 1; rows 10–12 map to 分布 entries 0–2.
                        jj = Fix(r / 2)
                        ii = r Mod 2
                        Grid.Rows(r).Cells(c).Value = Hensu.PEtc集中(KNo, jj).Name(ii)
                    Else
                        Grid.Rows(r).Cells(c).Value = Hensu.PEtc分布(KNo, r - 10).Name
                    End If
                ElseIf c Mod 2 = 1 Then
                    kk = Fix((c - 1) / 2)
                    Grid.Rows(r).Cells(c).Value = Format(BubunKTEtcBack(KNo, r, kk, 0), "0.00")
                    Grid.Rows(r).Cells(c + 1).Value = Format(BubunKTEtcBack(KNo, r, kk, 1), "0.00")
                End If
            Next c
        Next r

    End Sub

    '---------------------------------------------------------------------
    ' オプション ボタンのＣｌｉｃｋイベント　　OptionButton1_Click
    '---------------------------------------------------------------------
    Private Sub Radio他外力_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio他外力1.CheckedChanged, Radio他外力2.CheckedChanged, Radio他外力3.CheckedChanged, Radio他外力4.CheckedChanged, Radio他外力5.CheckedChanged, Radio他外力6.CheckedChanged, Radio他外力7.CheckedChanged, Radio他外力8.CheckedChanged, Radio他外力9.CheckedChanged, Radio他外力10.CheckedChanged
        Dim NKFont As Font 'フォント設定 
        Dim KKFont As Font 'フォント設定 
        Dim KKSW As Integer

        ' CheckedChanged fires for the button losing the check too; only the newly checked button
        ' whose Tag differs from the shown case goes on, so the Checked=True set in Load does
        ' nothing when its Tag equals that index.
        If sender.checked = True And OldRadio他外力No <> sender.tag Then
            ' The grid must be saved into the old case before it is refilled with the new one, or
            ' the new case's values would overwrite the old.
            KKSW = Get_Grid_荷重係数杭頭部他外力(AeC_GRID荷重係数杭頭部他外力, OldRadio他外力No, 1)
            If KKSW = 1 Then
                Call Get_Grid_荷重係数杭頭部他外力(AeC_GRID荷重係数杭頭部他外力, OldRadio他外力No, 0)
                ' KKSW is 1 here, so the change is marked for commit.
                DataFlgBack = KKSW
            End If
            Call Set_Grid_荷重係数杭頭部他外力(AeC_GRID荷重係数杭頭部他外力, sender.tag)
            OldRadio他外力No = sender.tag
            Label301.Text = "検討No" & CStr(OldRadio他外力No + 1)
            NKFont = New Font(LblKntName.Font, LblKntName.Font.Style)
            KKFont = New Font(LblKntName.Font, LblKntName.Font.Style Or FontStyle.Bold)
            If Hensu.Kento(sender.tag).Jou = 0 Then
                LblJyo0.Font = KKFont
                LblJyo1.Font = NKFont
                LblJyo2.Font = NKFont
                LblWJyo.Text = "永続状態"
            ElseIf Hensu.Kento(sender.tag).Jou = 1 Then
                LblJyo0.Font = NKFont
                LblJyo1.Font = KKFont
                LblJyo2.Font = NKFont
                LblWJyo.Text = "変動状態"
            Else
                LblJyo0.Font = NKFont
                LblJyo1.Font = NKFont
                LblJyo2.Font = KKFont
                LblWJyo.Text = "異常状態"
            End If
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        'メッセージOPEN
        Dim ret As Integer = MsgBox("現在の他外力の荷重係数をすべての検討ケースに適用します。よろしいですか", vbOKCancel, "確認")
        If ret = vbOK Then
            '右グリッドで荷重係数が変更されている場合、それを現在表示されている検討No位置に入力する
            Call Get_Grid_荷重係数杭頭部他外力(AeC_GRID荷重係数杭頭部他外力, OldRadio他外力No, 0)
            Dim ii, iii, jjj, jjjj As Integer
            ' Copies every value of the shown case into all other cases; Hensu is still unchanged
            ' until OK.
            For ii = 0 To BubunKTEtcBack.GetLength(0) - 1
                If ii <> OldRadio他外力No Then
                    For iii = 0 To BubunKTEtcBack.GetLength(1) - 1
                        For jjj = 0 To BubunKTEtcBack.GetLength(2) - 1
                            For jjjj = 0 To BubunKTEtcBack.GetLength(3) - 1
                                BubunKTEtcBack(ii, iii, jjj, jjjj) = BubunKTEtcBack(OldRadio他外力No, iii, jjj, jjjj)
                            Next
                        Next
                    Next
                End If
            Next
            DataFlgBack = 1
        End If
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim KKsw As Integer

        '右グリッドで荷重係数が変更されている場合、それを現在表示されている検討No位置に入力する
        KKsw = Get_Grid_荷重係数杭頭部他外力(AeC_GRID荷重係数杭頭部他外力, OldRadio他外力No, 1)
        If KKsw = 1 Then
            Call Get_Grid_荷重係数杭頭部他外力(AeC_GRID荷重係数杭頭部他外力, OldRadio他外力No, 0)
            DataFlgBack = KKsw
        End If

        ''''優先荷重係数、杭頭部荷重係数をチェックし、変更があったら値を更新
        If DataFlgBack = 1 Then

            ''''荷重係数更新
            Hensu.BubunKTEtc = BubunKTEtcBack.Clone()

            ''''データフラグ設定
            Hensu.DataFlg = DataFlgBack
        End If
        Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' All edits were made only in BubunKTEtcBack and DataFlgBack, so closing leaves Hensu as
        ' it was at load.
        Close()
    End Sub

End Class
