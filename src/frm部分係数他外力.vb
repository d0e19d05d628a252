' Edits the partial coefficients of other external forces for up to ten study cases, working on a
' copy of the shared BubunEtc array. Load copies BubunEtc and DataFlg into BubunEtcBack and
' DataFlgBack, builds the 13-row grid and shows the case last chosen in frmMain. Switching the
' case radio button stores the grid into the copy for the old case, then refills the grid for the
' new one. OK stores the grid once more and writes the copy back only when DataFlgBack is 1;
' Cancel just closes.
Option Strict Off
Option Explicit On
Imports WindowsApplication1.Hensu
Imports WindowsApplication1.Marume

Public Class frm部分係数他外力

    ''' <summary>
    ''' Working copy indexed as (case 0–9, grid row, Jyo 0–2, StN 0–3); grid column c ≥ 1 maps to
    ''' Jyo = Fix((c - 1) / 4) and StN = (c - 1) Mod 4.
    ''' </summary>
    Dim BubunEtcBack(9, 14, 2, 3) As Double
    ''' <summary>
    ''' Set to 1 once a change is detected or applied in this session; OK copies BubunEtcBack back
    ''' only when it is 1.
    ''' </summary>
    Dim DataFlgBack As Integer
    ''' <summary>
    ''' Case whose values the grid currently holds; they reach BubunEtcBack only through
    ''' Get_Grid_他外力部分係数.
    ''' </summary>
    Dim OldRadio他外力No As Integer = frmMain.OldRadio他外力集中分布No
    ' The two label fonts are made once in Load and shared by every case switch.
    Dim NormalFont As Font
    Dim BoldFont As Font

    Private Sub frm部分係数他外力_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Read again before any radio button is checked, so the CheckedChanged raised below sees
        ' its own index and does not read the grid before it is built.
        OldRadio他外力No = frmMain.OldRadio他外力集中分布No
        ' Array.Clone of a Double array gives separate values, so edits leave BubunEtc unchanged
        ' until OK.
        BubunEtcBack = BubunEtc.Clone
        DataFlgBack = DataFlg
        '検討ケースグリッドの作成
        frmMain.Make_Grid_他外力検討ケース(AeC_GRID4)
        '検討ケースグリッドへの表示  
        frmMain.Set_Grid_検討ケース(AeC_GRID4)

        'ラジオボタンのコントロール配列の設定
        Dim Radio他外力(9) As RadioButton
        Radio他外力(0) = Radio他外力1
        Radio他外力(1) = Radio他外力2
        Radio他外力(2) = Radio他外力3
        Radio他外力(3) = Radio他外力4
        Radio他外力(4) = Radio他外力5
        Radio他外力(5) = Radio他外力6
        Radio他外力(6) = Radio他外力7
        Radio他外力(7) = Radio他外力8
        Radio他外力(8) = Radio他外力9
        Radio他外力(9) = Radio他外力10

        '使用しない検討ケースラジオボタンは使用不可
        For i As Integer = 9 To 0 Step -1
            ' Cases whose Sw is 0 cannot be chosen, so the grid only switches to cases in use.
            If Kento(i).Sw = 0 Then
                Radio他外力(i).Enabled = False
            Else
                Radio他外力(i).Enabled = True
            End If
        Next

        '設計する検討ケースラジオボタンの選択（チェック）
        Radio他外力(OldRadio他外力No).Select()           '集中分布の設定（チェック）
        ' Under Mono, Select checks the button only while no button of its group is checked, and
        ' the designer checks the first one, so the case shown is checked here.
        Radio他外力(OldRadio他外力No).Checked = True

        ' Case indices are zero-based; index 3 is shown as 検討No4.
        Label301.Text = "検討No" & (OldRadio他外力No + 1)

        '部分係数グリッドの作成
        Make_Grid_他外力部分係数(AeC_部分係数他外力)
        '部分係数グリッドへの表示 
        Set_Grid_他外力部分係数1to5(AeC_部分係数他外力, OldRadio他外力No)

        '条件ラベルの選択（書体の変更）
        NormalFont = New Font(LblKntName.Font, LblKntName.Font.Style)
        BoldFont = New Font(LblKntName.Font, LblKntName.Font.Style Or FontStyle.Bold)

        ' Eichi bolds LblJyo0, Hendou LblJyo1, and any other state LblJyo2; the same mapping is
        ' repeated in Radio他外力_CheckedChanged.
        If Kento(OldRadio他外力No).Jou = Joutai.Eichi Then
            LblJyo0.Font = BoldFont
            LblJyo1.Font = NormalFont
            LblJyo2.Font = NormalFont
            LblWJyo.Text = "永続状態"
        ElseIf Kento(OldRadio他外力No).Jou = Joutai.Hendou Then
            LblJyo0.Font = NormalFont
            LblJyo1.Font = BoldFont
            LblJyo2.Font = NormalFont
            LblWJyo.Text = "変動状態"
        Else
            LblJyo0.Font = NormalFont
            LblJyo1.Font = NormalFont
            LblJyo2.Font = BoldFont
            LblWJyo.Text = "異常状態"
        End If

    End Sub
    ''' <summary>
    ''' Column 0 holds load names; each following group of four columns is one Jyo, whose third
    ''' column (StN 2, where c Mod 4 = 3) is wider and shows three decimals instead of two.
    ''' </summary>
    Private Sub Make_Grid_他外力部分係数(ByVal Grid As AEC_GRID)

        Grid.Set_GridofRowCount_TxtAll(13)

        Grid.RowCount = 13
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False

        For c As Integer = 0 To Grid.ColumnCount - 1
            Grid.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        Dim GridH As Integer = 0
        Dim GridW As Integer = 0
        For c As Integer = 0 To Grid.Columns.Count - 1
            If c = 0 Then
                Grid.Columns(c).Width = 115
            Else
                If c Mod 4 = 3 Then  '偏位の列は幅を少し広げる
                    Grid.Columns(c).Width = 41
                Else
                    Grid.Columns(c).Width = 34
                End If
            End If
            GridW = GridW + Grid.Columns(c).Width
        Next
        For r As Integer = 0 To Grid.Rows.Count - 1
            Grid.Rows(r).Height = 18
            GridH = GridH + Grid.Rows(r).Height
        Next
        ' The grid is sized to the sum of its column widths and row heights plus a 3-pixel margin.
        Grid.Width = GridW + 3
        Grid.Height = GridH + 3

        '非表示のセル設定
        For r As Integer = 0 To Grid.Rows.Count - 1 Step 2
            If r <= 9 Then '集中 
                For c As Integer = 0 To Grid.Columns.Count - 1
                    ' For c = 0, (c - 1) Mod 4 is -1 in VB, so the name column is skipped. Only
                    ' StN 2 cells of even rows 0 to 8 become read-only.
                    If (c - 1) Mod 4 = 2 Then '偏位の列は読み取り専用
                        Grid.Rows(r).Cells(c).ReadOnly = True
                    End If
                Next
            End If
        Next

        Grid.Columns(0).ReadOnly = True
        ' Column 7 is the StN 2 column of Jyo 1 (Fix(6 / 4) = 1, 6 Mod 4 = 2), locked on every
        ' row, including the odd and distributed rows left editable above.
        Grid.Columns(7).ReadOnly = True

        Grid.AEC_Cell_EditFlg = False
        Grid.Set_GridofCellEditData()
        Grid.StandardTab = True

        ' Moving to the top-left cell and clearing its selection leaves nothing highlighted when
        ' the form opens.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

        For i As Integer = 0 To Grid.Columns.Count - 1
            If i Mod 4 = 3 Then '偏位の列は小数点以下3桁
                Grid.Set_KetaMoji(i, "#0.000", True)
            ElseIf i > 0 Then
                Grid.Set_KetaMoji(i, "#0.00", True)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Reads every cell except column 0 into BubunEtcBack for case KNo and returns 1 if any
    ''' differs. With CKSw = 1 a cell is written only when within 0.01 (0.001 for StN 2) of the
    ''' stored value, so differing cells stay unwritten; callers then repeat with CKSw = 0, which
    ''' writes every cell. Example: stored 1.20, cell 1.25, difference 0.05, so RetF becomes 1.
    ''' </summary>
    Private Function Get_Grid_他外力部分係数(ByVal Grid As AEC_GRID, ByVal KNo As Integer, ByVal CKSw As Integer) As Integer

        Dim RetF As Integer = 0
        Dim Jyo As Integer
        Dim StN As Integer
        Dim Bubun As Integer
        Dim value As Object

        Grid.EndEdit()
        For Gyo As Integer = 0 To Grid.Rows.Count - 1
            For Clm As Integer = 1 To Grid.Columns.Count - 1
                ' Fix of the real quotient acts as integer division: column 7 gives Jyo 1, StN 2;
                ' column 5 gives Jyo 1, StN 0.
                Jyo = Fix((Clm - 1) / 4)
                StN = (Clm - 1) Mod 4
                value = Grid.Rows(Gyo).Cells(Clm).EditedFormattedValue

                If StN <> 2 Then
                    ' Val turns text not starting with a number into 0, so clearing a cell holding
                    ' a nonzero value counts as a change.
                    If Math.Abs(BubunEtcBack(KNo, Gyo, Jyo, StN) - Val(value)) < 0.01 Or CKSw = 0 Then
                        BubunEtcBack(KNo, Gyo, Jyo, StN) = funMarume(Val(value), 0.01, 0)
                    Else
                        RetF = 1
                    End If
                Else
                    If Math.Abs(BubunEtcBack(KNo, Gyo, Jyo, StN) - Val(value)) < 0.001 Or CKSw = 0 Then
                        BubunEtcBack(KNo, Gyo, Jyo, StN) = funMarume(Val(value), 0.001, 0)
                    Else
                        RetF = 1
                    End If
                End If
            Next
        Next

        Get_Grid_他外力部分係数 = RetF

    End Function
    ''' <summary>
    ''' Rows 0–9 are five concentrated loads with two rows each: row 7 gives Sy = 3 and v = 1, so
    ''' PEtc集中(KNo, 3).Name(1). Rows 10–12 show PEtc分布 entries 0–2.
    ''' </summary>
    Private Sub Set_Grid_他外力部分係数1to5(ByVal Grid As AEC_GRID, ByVal KNo As Integer)

        Dim Sy As Integer
        Dim v As Integer
        Dim Jyo As Integer
        Dim StN As Integer

        For Gyo As Integer = 0 To Grid.Rows.Count - 1
            For Clm As Integer = 0 To Grid.Columns.Count - 1
                If Clm = 0 Then
                    If Gyo <= 9 Then
                        Sy = Fix(Gyo / 2)
                        v = Gyo Mod 2
                        Grid.Rows(Gyo).Cells(Clm).Value = PEtc集中(KNo, Sy).Name(v)
                    Else
                        Grid.Rows(Gyo).Cells(Clm).Value = PEtc分布(KNo, Gyo - 10).Name
                    End If
                Else
                    Jyo = Fix((Clm - 1) / 4)
                    StN = (Clm - 1) Mod 4

                    If StN <> 2 Then
                        Grid.Rows(Gyo).Cells(Clm).Value = Format(BubunEtcBack(KNo, Gyo, Jyo, StN), "0.00")
                    Else
                        Grid.Rows(Gyo).Cells(Clm).Value = Format(BubunEtcBack(KNo, Gyo, Jyo, StN), "0.000")
                    End If
                End If
            Next
        Next

        Grid.Set_GridofCellEditData()

    End Sub

    Private Sub Radio他外力_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio他外力1.CheckedChanged, Radio他外力2.CheckedChanged, Radio他外力3.CheckedChanged, _
                                                                    Radio他外力4.CheckedChanged, Radio他外力5.CheckedChanged, Radio他外力6.CheckedChanged, _
                                                                    Radio他外力7.CheckedChanged, Radio他外力8.CheckedChanged, Radio他外力9.CheckedChanged, Radio他外力10.CheckedChanged
        ' A switch raises CheckedChanged on both the unchecked and the newly checked button; only
        ' the checked one whose Tag differs from the shown case proceeds, and its Tag, read
        ' late-bound, is used as the case index.
        If sender.checked = True And OldRadio他外力No <> sender.tag Then

            '最後に条件が変更されたとき、他の入力状態に関わらず一度現在のデータをBubunEtcBackに反映させる
            Dim ChangeFlg As Integer
            ' The first call only detects a change in the old case; if one is found, the second
            ' call with CKSw 0 writes every cell of it before the grid is refilled.
            ChangeFlg = Get_Grid_他外力部分係数(AeC_部分係数他外力, OldRadio他外力No, 1)
            If ChangeFlg = 1 Then
                Get_Grid_他外力部分係数(AeC_部分係数他外力, OldRadio他外力No, 0)
                ' DataFlgBack is never reset, so a change made in an earlier case still counts at
                ' OK.
                DataFlgBack = ChangeFlg
            End If

            Set_Grid_他外力部分係数1to5(AeC_部分係数他外力, sender.tag)
            OldRadio他外力No = sender.tag

            Label301.Text = "検討No" & (OldRadio他外力No + 1)

            '条件ラベルの選択（書体の変更）
            If Kento(sender.tag).Jou = Joutai.Eichi Then
                LblJyo0.Font = BoldFont
                LblJyo1.Font = NormalFont
                LblJyo2.Font = NormalFont
                LblWJyo.Text = "永続状態"
            ElseIf Kento(sender.tag).Jou = Joutai.Hendou Then
                LblJyo0.Font = NormalFont
                LblJyo1.Font = BoldFont
                LblJyo2.Font = NormalFont
                LblWJyo.Text = "変動状態"
            Else
                LblJyo0.Font = NormalFont
                LblJyo1.Font = NormalFont
                LblJyo2.Font = BoldFont
                LblWJyo.Text = "異常状態"
            End If

        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim MsgAns As Integer = MsgBox("現在の他外力の部分係数をすべての検討ケースに適用します。よろしいですか", MsgBoxStyle.OkCancel, "確認")
        ' MsgBox returns 1 when OK is pressed; Cancel leaves everything unchanged.
        If MsgAns = 1 Then
            ' The shown case is stored without a change check, then its whole slice, including row
            ' indices 13 and 14 that the grid does not show, is copied over the other nine cases,
            ' disabled ones included.
            Get_Grid_他外力部分係数(AeC_部分係数他外力, OldRadio他外力No, 0)
            For i As Integer = 0 To BubunEtcBack.GetLength(0) - 1
                If i <> OldRadio他外力No Then
                    For j As Integer = 0 To BubunEtcBack.GetLength(1) - 1
                        For k As Integer = 0 To BubunEtcBack.GetLength(2) - 1
                            For m As Integer = 0 To BubunEtcBack.GetLength(3) - 1
                                BubunEtcBack(i, j, k, m) = BubunEtcBack(OldRadio他外力No, j, k, m)
                            Next
                        Next
                    Next
                End If
            Next
            DataFlgBack = 1
        End If

    End Sub

    ''' <summary>
    ''' Stores the shown case as a case switch does, then publishes the copy if this or an earlier
    ''' step set DataFlgBack to 1, or if DataFlg was already 1 when the form loaded.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim ChangeFlg As Integer
        ChangeFlg = Get_Grid_他外力部分係数(AeC_部分係数他外力, OldRadio他外力No, 1)
        If ChangeFlg = 1 Then
            Get_Grid_他外力部分係数(AeC_部分係数他外力, OldRadio他外力No, 0)
            DataFlgBack = ChangeFlg
        End If

        If DataFlgBack = 1 Then
            BubunEtc = BubunEtcBack.Clone
            DataFlg = DataFlgBack
        End If

        Me.Close()

    End Sub
    ''' <summary>
    ''' Closing without storing discards BubunEtcBack; BubunEtc and DataFlg keep their values from
    ''' before the form opened.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

End Class
