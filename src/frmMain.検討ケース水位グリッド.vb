' Builds and fills the WinForms grids for study case combinations, water levels and other
' concentrated external forces, and copies their contents to and from the shared Kento and PEtc集中
' arrays. Each grid follows the same cycle: a Make_Grid_ routine sets layout, cell types and
' images from GcImg, a Set_Grid_ routine loads the arrays into the cells, and a Get_Grid_ routine
' reads the cells back. Every Get_Grid_ routine takes CKSw: with 0 it writes each cell into the
' arrays, otherwise it leaves differing entries unchanged and returns 1 if any cell differs from
' the stored value. Grid row i maps to Kento(i), so grids and arrays must cover the same row
' range.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''#################################################################################################                               
    Private Sub AeC_GRID2_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles AeC_GRD検討ケース組合せ.CellClick
        ''#################################################################################################                               

        Dim myGrid As AEC_GRID
        ' Keeps columns 3, 4 and 5 of a row mutually exclusive: clicking one of them clears the
        ' image flag of the other two and redraws them, so Get_Grid_検討ケース finds at most one True
        ' among them and stores a single Jou code. The clicked cell's own flag is left to the
        ' grid. The cast assumes the handler is only wired to AEC_GRID instances.
        myGrid = CType(sender, AEC_GRID)
        ' Header clicks report RowIndex -1, and there is no data row to change, so nothing is
        ' cleared.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Select Case e.ColumnIndex
            Case 3
                ' Each flag change is followed by AEC_Set_Image for the same cell so the displayed
                ' image matches the new value.
                myGrid.ImgValue(e.RowIndex, 4) = False
                myGrid.AEC_Set_Image(e.RowIndex, 4)
                myGrid.ImgValue(e.RowIndex, 5) = False
                myGrid.AEC_Set_Image(e.RowIndex, 5)
            Case 4
                myGrid.ImgValue(e.RowIndex, 3) = False
                myGrid.AEC_Set_Image(e.RowIndex, 3)
                myGrid.ImgValue(e.RowIndex, 5) = False
                myGrid.AEC_Set_Image(e.RowIndex, 5)
            Case 5
                myGrid.ImgValue(e.RowIndex, 3) = False
                myGrid.AEC_Set_Image(e.RowIndex, 3)
                myGrid.ImgValue(e.RowIndex, 4) = False
                myGrid.AEC_Set_Image(e.RowIndex, 4)
        End Select
        ' Called after the flags change, in the same way the Set_Grid_ routines call it after
        ' loading cells.
        myGrid.Set_GridofCellEditData()
    End Sub

    ''#################################################################################################                               
    Private Sub Make_Grid_他外力集中(ByVal Grid As AEC_GRID)

        ' Lays out the concentrated-load grid with hidden headers and ten rows, then sizes the
        ' control from the sum of its column widths and row heights. Columns 1 to 3 get the
        ' "#0.000" numeric format, matching the text Set_Grid_他外力集中 writes into them.
        Dim m_ins, n_ins As Integer

        Dim GHei, GWid As Integer

        ' Extra pixels for the last column and the last row; at 0 both keep their normal sizes.
        Dim OfSetW As Integer = 0    'ｸﾞﾘｯﾄﾞ幅再調整数値

        GHei = 0
        GWid = 0

        ' Called before RowCount is set below, so the row count assigned there is the one the
        ' sizing loops see.
        Grid.Set_GridofRowCount_TxtAll(4)

        Grid.RowCount = 10

        Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        ' Column 0 is 169 wide and every other column 59; with four columns GWid = 169 + 59 × 3 =
        ' 346 and the control width becomes 349.
        For m_ins = 0 To Grid.Columns.Count - 1
            If m_ins = 0 Then
                Grid.Columns(m_ins).Width = 169
            ElseIf m_ins < Grid.ColumnCount - 1 Then
                Grid.Columns(m_ins).Width = 59
            Else
                Grid.Columns(m_ins).Width = 59 + OfSetW

            End If

            Grid.Columns(m_ins).DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            GWid = GWid + Grid.Columns(m_ins).Width
        Next

        ' Ten rows of 18 give GHei = 180 and a control height of 183.
        For n_ins = 0 To Grid.Rows.Count - 1
            If n_ins < Grid.Rows.Count - 1 Then
                Grid.Rows(n_ins).Height = 18
            Else
                Grid.Rows(n_ins).Height = 18 + OfSetW
            End If
            GHei = GHei + Grid.Rows(n_ins).Height
        Next

        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

        Grid.Set_CellColorSelected(Color.White, Color.Navy)
        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        Grid.Width = GWid + 3

        Grid.Height = GHei + 3

        Grid.StandardTab = True

        ' Column 0 stays free text for the names; only the P, X and Y columns are formatted as
        ' numbers with three decimals.
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)
        Grid.Set_KetaMoji(3, "#0.000", True)

    End Sub
    ''#################################################################################################                               
    Private Function Get_Grid_他外力集中(ByVal Grid As AEC_GRID, ByVal KNo As Integer, ByVal CKSw As Integer) As Integer

        ' Reads the ten grid rows back into PEtc集中(KNo, ·): each pair of rows is one entry, and
        ' columns 0 to 3 map to Name, P, X and Y of that entry. Any other column is ignored. The
        ' result becomes 1 as soon as any cell differs while CKSw is not 0, but the loop still
        ' visits every cell.
        Dim i, j As Integer
        Dim GyoNo, InLine As Integer
        Dim NewVal As Object

        '入力チェック
        Grid.EndEdit()

        ' EndEdit, just above, commits a cell still being edited before the values are read. The
        ' result starts at 0 and only ever moves to 1.
        Get_Grid_他外力集中 = 0

        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1

                ' Rows pair up: GyoNo = Fix(i / 2) picks the entry and InLine = i Mod 2 picks its
                ' first or second line. Row 7 gives 3.5, truncated to 3, and InLine 1, so it fills
                ' index 1 of PEtc集中(KNo, 3).
                GyoNo = Fix(i / 2)
                InLine = i Mod 2
                ' EditedFormattedValue gives the displayed text, so numbers arrive as strings such
                ' as "1.500" and go through Val, which yields 0 for empty text.
                NewVal = Grid.Rows(i).Cells(j).EditedFormattedValue

                Select Case j
                    Case 0
                        ' Names are compared exactly as they stand, with no tolerance.
                        If (PEtc集中(KNo, GyoNo).Name(InLine) = NewVal) Or (CKSw = 0) Then
                            PEtc集中(KNo, GyoNo).Name(InLine) = NewVal
                        Else
                            Get_Grid_他外力集中 = 1
                        End If
                    Case 1
                        ' Numbers count as unchanged when they differ by less than 0.001, the same
                        ' step passed to funMarume. A stored value and its three-decimal display
                        ' differ by at most 0.0005, so reloading and reading back an untouched
                        ' grid reports no change.
                        If ((Math.Abs(PEtc集中(KNo, GyoNo).P(InLine) - Val(NewVal)) < 0.001) Or (CKSw = 0)) Then
                            PEtc集中(KNo, GyoNo).P(InLine) = funMarume(Val(NewVal), 0.001, 0)
                        Else
                            Get_Grid_他外力集中 = 1
                        End If
                    Case 2
                        If ((Math.Abs(PEtc集中(KNo, GyoNo).X(InLine) - Val(NewVal)) < 0.001) Or (CKSw = 0)) Then
                            PEtc集中(KNo, GyoNo).X(InLine) = funMarume(Val(NewVal), 0.001, 0)
                        Else
                            Get_Grid_他外力集中 = 1
                        End If
                    Case 3
                        If ((Math.Abs(PEtc集中(KNo, GyoNo).Y(InLine) - Val(NewVal)) < 0.001) Or (CKSw = 0)) Then
                            PEtc集中(KNo, GyoNo).Y(InLine) = funMarume(Val(NewVal), 0.001, 0)
                        Else
                            Get_Grid_他外力集中 = 1
                        End If
                End Select

            Next
        Next

    End Function

    ''#################################################################################################                               
    Public Sub Set_Grid_他外力集中(ByVal Grid As AEC_GRID, ByVal KNo As Integer)

        ' Reverses Get_Grid_他外力集中 with the same row pairing: row i shows line i Mod 2 of entry
        ' Fix(i / 2). Columns 0 to 3 show Name, then P, X and Y formatted with three decimals, so
        ' 1.5 appears as "1.500". KNo picks which first index of PEtc集中 is displayed.
        Dim i, j As Integer
        Dim GyoNo, InLine As Integer

        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1

                GyoNo = Fix(i / 2)
                InLine = i Mod 2

                Select Case j
                    Case 0
                        Grid.Rows(i).Cells(j).Value = PEtc集中(KNo, GyoNo).Name(InLine)
                    Case 1
                        Grid.Rows(i).Cells(j).Value = Format(PEtc集中(KNo, GyoNo).P(InLine), "0.000")

                    Case 2
                        Grid.Rows(i).Cells(j).Value = Format(PEtc集中(KNo, GyoNo).X(InLine), "0.000")

                    Case 3
                        Grid.Rows(i).Cells(j).Value = Format(PEtc集中(KNo, GyoNo).Y(InLine), "0.000")

                End Select

            Next
        Next

        ' Called once after all cells are loaded, as the other loaders do.
        Grid.Set_GridofCellEditData()

    End Sub

    ''#################################################################################################                               
    Public Sub Make_Grid_他外力検討ケース(ByVal Grid As AEC_GRID)

        ' Builds a ten-row image grid whose column 1 is text and column 2 uses the second image
        ' set GcImg(1, ·), while every other column uses GcImg(0, ·). Each image column gets a
        ' False, True and disabled image from indexes 0, 1 and 2 of its set. All flags start False
        ' and the control is sized exactly to its cells.
        Dim i_ins, j_ins, m_ins, n_ins As Integer

        Dim GHei, GWid As Integer

        GHei = 0
        GWid = 0

        ' Must run before the per-column setup below, which then changes column 1 to a text box
        ' and column 2 to the second image set.
        Grid.Set_GridofRowCount_ImgAll(3, GcImg(0, 0))

        Grid.Set_GridofCol_TextBox(1)


        For i_ins = 0 To Grid.ColumnCount - 1

            If (i_ins = 2) Then
                Grid.Set_GridofCol_Image(i_ins, GcImg(1, 0))
            End If
        Next

        ' Column 1 is skipped because it holds text and has no images.
        For j_ins = 0 To Grid.ColumnCount - 1

            If (j_ins = 2) Then
                Grid.Img_Val_False(j_ins) = GcImg(1, 0)
                Grid.Img_Val_True(j_ins) = GcImg(1, 1)
                Grid.Img_Enb_False(j_ins) = GcImg(1, 2)
            ElseIf (j_ins <> 1) Then
                Grid.Img_Val_False(j_ins) = GcImg(0, 0)
                Grid.Img_Val_True(j_ins) = GcImg(0, 1)
                Grid.Img_Enb_False(j_ins) = GcImg(0, 2)
            End If
        Next


        Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

        Grid.RowCount = 10

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        ' Only columns 0 to 2 get widths (25, 132, 36); any further column keeps the width it
        ' already has but is still added to GWid.
        For m_ins = 0 To Grid.Columns.Count - 1
            If m_ins = 0 Then
                Grid.Columns(m_ins).Width = 25
            ElseIf m_ins = 1 Then
                Grid.Columns(m_ins).Width = 132
            ElseIf m_ins = 2 Then
                Grid.Columns(m_ins).Width = 36
            End If

            Grid.Columns(m_ins).DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            GWid = GWid + Grid.Columns(m_ins).Width
        Next

        ' Nine rows of 19 and a last row of 21 give GHei = 9 × 19 + 21 = 192.
        For n_ins = 0 To Grid.Rows.Count - 1
            If n_ins < Grid.Rows.Count - 1 Then
                Grid.Rows(n_ins).Height = 19
            Else
                Grid.Rows(n_ins).Height = 21

            End If
            GHei = GHei + Grid.Rows(n_ins).Height
        Next

        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

        Grid.Set_CellColorSelected(Color.Black, Color.White)

        ' Every cell's flag is cleared and redrawn so the grid opens with no items checked.
        For j_ins = 0 To Grid.ColumnCount - 1
            For n_ins = 0 To Grid.RowCount - 1
                Grid.ImgValue(n_ins, j_ins) = False
                Grid.AEC_Set_Image(n_ins, j_ins)
            Next
        Next


        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        For j_ins = 0 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(j_ins, 0, "False")
        Next

        Grid.Set_GridofCellEditData()


        ' Unlike Make_Grid_他外力集中, no extra 3 pixels are added here.
        Grid.Width = GWid
        Grid.Height = GHei

        Grid.AEC_Gyo_CFlg = True
        Grid.AEC_Gyo_Nmax = 0
        Grid.AEC_SelectCellColor_Flg = True

        Grid.StandardTab = True

        ' Setting CurrentCell and then deselecting it leaves a current position with no
        ' highlighted cell or row. This needs at least one row, which RowCount = 10 provides.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub

    ''#################################################################################################                               
    Private Sub Make_Grid_水位(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer)

        ' Builds the ten-row water-level grid with image columns 0 and 2, drop-downs in columns 5,
        ' 7 and 9, and three-decimal numeric text in columns 3, 4, 6, 8 and 10. Get_Grid_水位 reads
        ' exactly those numeric columns into Kento(i).DL. Unlike the other Make_Grid_ routines,
        ' this one does not resize the control.
        Dim i_ins, j_ins, m_ins, n_ins As Integer

        Dim GHei, GWid As Integer

        GHei = 0
        GWid = 0

        ' Sets up text cells first; the calls after it turn columns 0 and 2 into image columns and
        ' 5, 7 and 9 into combo boxes.
        Grid.Set_GridofRowCount_TxtAll(11)

        Grid.Set_GridofCol_Image(0, GcImg(0, 0))
        Grid.Set_GridofCol_Image(2, GcImg(1, 0))
        ' Items are separated by "|". Column 5 has six items, including "海側+1/2Hを使用", while
        ' columns 7 and 9 have five. Get_Grid_水位 matches these exact strings, so an item changed
        ' here must be changed there too.
        Grid.Set_GridofCol_ComboBox(5, "海側を使用|陸側を使用|海側+1/2Hを使用|入力値を使用→|天端高|設置高")
        Grid.Set_GridofCol_ComboBox(7, "海側を使用|陸側を使用|入力値を使用→|天端高|設置高")
        Grid.Set_GridofCol_ComboBox(9, "海側を使用|陸側を使用|入力値を使用→|天端高|設置高")
        Grid.RowCount = 10

        ' Columns 0 and 2 get image sets GcImg(0, ·) and GcImg(1, ·); other columns have no
        ' images.
        For i_ins = 0 To Grid.ColumnCount - 1

            If (i_ins = 0) Then
                Grid.Img_Val_False(i_ins) = GcImg(0, 0)
                Grid.Img_Val_True(i_ins) = GcImg(0, 1)
                Grid.Img_Enb_False(i_ins) = GcImg(0, 2)
            ElseIf (i_ins = 2) Then
                Grid.Img_Val_False(i_ins) = GcImg(1, 0)
                Grid.Img_Val_True(i_ins) = GcImg(1, 1)
                Grid.Img_Enb_False(i_ins) = GcImg(1, 2)
            End If
        Next

        Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter

        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        ' Columns 1, 5, 7 and 9 are widened for text and drop-downs (132, 114, 106, 114); all
        ' others are 44.
        For m_ins = 0 To Grid.Columns.Count - 1

            If m_ins = 1 Then
                Grid.Columns(m_ins).Width = 132
            ElseIf m_ins = 5 Then
                Grid.Columns(m_ins).Width = 114
            ElseIf m_ins = 7 Then
                Grid.Columns(m_ins).Width = 106
            ElseIf m_ins = 9 Then
                Grid.Columns(m_ins).Width = 114
            Else
                Grid.Columns(m_ins).Width = 44
            End If

            Grid.Columns(m_ins).DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Next

        For n_ins = 0 To Grid.Rows.Count - 1
            Grid.Rows(n_ins).Height = 19
        Next

        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter


        Grid.Set_CellColorSelected(Color.White, Color.Navy)

        ' Clears and redraws every cell's image flag so the grid starts with nothing checked.
        For j_ins = 0 To Grid.ColumnCount - 1
            For n_ins = 0 To Grid.RowCount - 1
                Grid.ImgValue(n_ins, j_ins) = False
                Grid.AEC_Set_Image(n_ins, j_ins)
            Next
        Next


        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        For j_ins = 1 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(j_ins, 0, "False")
        Next

        For i_ins = 1 To 2
            Grid.Set_CellTVal(i_ins, 0, "True")
            Grid.Set_CellTVal(i_ins, 0, "False")
        Next


        ' Arguments (6, 5), (8, 7) and (10, 9) pair each numeric column with the drop-down column
        ' to its left. The strings passed are those of that drop-down's list other than "入力値を使用→".
        Grid.Set_CellTVal(6, 5, "海側を使用")

        Grid.Set_CellTVal(6, 5, "陸側を使用")
        Grid.Set_CellTVal(6, 5, "海側+1/2Hを使用")
        Grid.Set_CellTVal(6, 5, "天端高")
        Grid.Set_CellTVal(6, 5, "設置高")

        Grid.Set_CellTVal(8, 7, "海側を使用")
        Grid.Set_CellTVal(8, 7, "陸側を使用")
        Grid.Set_CellTVal(8, 7, "天端高")
        Grid.Set_CellTVal(8, 7, "設置高")

        Grid.Set_CellTVal(10, 9, "海側を使用")
        Grid.Set_CellTVal(10, 9, "陸側を使用")
        Grid.Set_CellTVal(10, 9, "天端高")
        Grid.Set_CellTVal(10, 9, "設置高")

        Grid.StandardTab = True


        'Ｆ109
        Grid.Set_KetaMoji(3, "#0.000", True)
        ' These are the columns Get_Grid_水位 converts with Val, so the numbers shown carry three
        ' decimals.
        Grid.Set_KetaMoji(4, "#0.000", True)
        Grid.Set_KetaMoji(6, "#0.000", True)
        Grid.Set_KetaMoji(8, "#0.000", True)
        Grid.Set_KetaMoji(10, "#0.000", True)

    End Sub

    ''#################################################################################################                               
    Private Function Get_Grid_検討ケース(ByVal Grid As AEC_GRID, ByVal CKSw As Integer) As Integer

        ' Copies the case-combination grid into Kento, with row i going to Kento(i). Only visible
        ' columns are read, so a hidden column leaves its field untouched. CKSw works as in the
        ' other Get_Grid_ routines, and all cells are still visited after a difference is found.
        Dim i, j As Integer

        '入力チェック
        Grid.EndEdit()

        ' EndEdit, just above, commits the cell being edited; the result starts at 0.
        Get_Grid_検討ケース = 0

        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1

                If Grid.Columns(j).Visible = True Then

                    If j = 0 Then
                        ' Column 0's image flag maps to Sw: False is 0 and True is 1.
                        If Grid.ImgValue(i, j) = False Then
                            If (Kento(i).Sw = 0) Or (CKSw = 0) Then
                                Kento(i).Sw = 0
                            Else
                                Get_Grid_検討ケース = 1
                            End If
                        Else
                            If (Kento(i).Sw = 1) Or (CKSw = 0) Then
                                Kento(i).Sw = 1
                            Else
                                Get_Grid_検討ケース = 1
                            End If
                        End If

                    ElseIf j = 1 Then
                        ' Column 1 text maps to Name and is compared exactly.
                        If (Kento(i).Name = Grid.Rows(i).Cells(j).EditedFormattedValue) Or (CKSw = 0) Then
                            Kento(i).Name = Grid.Rows(i).Cells(j).EditedFormattedValue
                        Else
                            Get_Grid_検討ケース = 1
                        End If

                    ElseIf j = 2 Then
                        ' Column 2's flag maps to Hou in the same 0/1 way as Sw.
                        If Grid.ImgValue(i, j) = False Then
                            If (Kento(i).Hou = 0) Or (CKSw = 0) Then
                                Kento(i).Hou = 0
                            Else
                                Get_Grid_検討ケース = 1
                            End If
                        Else
                            If (Kento(i).Hou = 1) Or (CKSw = 0) Then
                                Kento(i).Hou = 1
                            Else
                                Get_Grid_検討ケース = 1
                            End If
                        End If

                    ElseIf j = 3 Then
                        ' Columns 3, 4 and 5 together encode Jou as 0, 1 or 2, and only a True
                        ' cell writes, so a False cell leaves Jou alone. With CellClick clearing
                        ' the other two, Jou ends as the checked column. If none is True, Jou
                        ' keeps its previous value.
                        If Grid.ImgValue(i, j) = True Then
                            If (Kento(i).Jou = 0) Or (CKSw = 0) Then
                                Kento(i).Jou = 0
                            Else
                                Get_Grid_検討ケース = 1
                            End If
                        End If
                    ElseIf j = 4 Then
                        If Grid.ImgValue(i, j) = True Then
                            If (Kento(i).Jou = 1) Or (CKSw = 0) Then
                                Kento(i).Jou = 1
                            Else
                                Get_Grid_検討ケース = 1
                            End If
                        End If
                    ElseIf j = 5 Then
                        If Grid.ImgValue(i, j) = True Then
                            If (Kento(i).Jou = 2) Or (CKSw = 0) Then
                                Kento(i).Jou = 2
                            Else
                                Get_Grid_検討ケース = 1
                            End If
                        End If
                    Else
                        ' Columns 6 and up map to P(j - 6), so column 7 is P(1). False stores 0
                        ' and True stores 1.
                        If Grid.ImgValue(i, j) = False Then
                            If (Kento(i).P(j - 6) = 0) Or (CKSw = 0) Then
                                Kento(i).P(j - 6) = 0
                            Else
                                Get_Grid_検討ケース = 1
                            End If
                        Else
                            If (Kento(i).P(j - 6) = 1) Or (CKSw = 0) Then
                                Kento(i).P(j - 6) = 1
                            Else
                                Get_Grid_検討ケース = 1
                            End If
                        End If
                    End If
                End If

            Next
        Next

    End Function

    ''#################################################################################################                               
    Private Function Get_Grid_水位(ByVal Grid As AEC_GRID, ByVal CKSw As Integer) As Integer

        ' Copies the water-level grid into Kento(i) for each row i. The numeric columns fill DL
        ' entries, and the three drop-downs fill DLPtn2, DLPtn3 and DLPtn6. Image columns 0 and 2
        ' and text column 1 are not read here.
        Dim i, j As Integer
        Dim p As Integer

        '入力チェック
        Grid.EndEdit()

        ' The result starts at 0 after EndEdit commits the current edit; CKSw behaves as in the
        ' other Get_Grid_ routines.
        Get_Grid_水位 = 0

        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1

                If j = 3 Or j = 4 Or j = 6 Or j = 8 Or j = 10 Then

                    ' Column-to-index map: 3 → DL(0), 4 → DL(1), 6 → DL(2), 8 → DL(3), 10 → DL(6).
                    ' DL(4) and DL(5) are never set from this grid.
                    If j = 3 Then
                        p = 0
                    ElseIf j = 4 Then
                        p = 1
                    ElseIf j = 6 Then
                        p = 2
                    ElseIf j = 8 Then
                        p = 3
                    ElseIf j = 10 Then
                        p = 6
                    End If

                    ' A difference below 0.001 counts as unchanged, and empty text reads as 0
                    ' through Val. For example, stored 2.5 and cell "2.500" compare equal, while
                    ' "2.510" differs by 0.01 and returns 1 when CKSw is not 0.
                    If (Math.Abs(Val(Grid.Rows(i).Cells(j).EditedFormattedValue) - Kento(i).DL(p)) < 0.001) Or (CKSw = 0) Then
                        Kento(i).DL(p) = funMarume(Val(Grid.Rows(i).Cells(j).EditedFormattedValue), 0.001, 0)
                    Else
                        Get_Grid_水位 = 1
                    End If

                ElseIf j = 5 Then
                    ' Drop-downs are read through Value, not EditedFormattedValue. The text is
                    ' matched exactly against the list in Make_Grid_水位 and mapped to codes 0 to 5
                    ' in list order.
                    If Grid.Rows(i).Cells(j).Value = "海側を使用" Then
                        If (Kento(i).DLPtn2 = 0) Or (CKSw = 0) Then
                            Kento(i).DLPtn2 = 0
                        Else
                            Get_Grid_水位 = 1
                        End If
                    ElseIf Grid.Rows(i).Cells(j).Value = "陸側を使用" Then
                        If (Kento(i).DLPtn2 = 1) Or (CKSw = 0) Then
                            Kento(i).DLPtn2 = 1
                        Else
                            Get_Grid_水位 = 1
                        End If
                    ElseIf Grid.Rows(i).Cells(j).Value = "海側+1/2Hを使用" Then
                        If (Kento(i).DLPtn2 = 2) Or (CKSw = 0) Then
                            Kento(i).DLPtn2 = 2
                        Else
                            Get_Grid_水位 = 1
                        End If
                    ElseIf Grid.Rows(i).Cells(j).Value = "入力値を使用→" Then
                        If (Kento(i).DLPtn2 = 3) Or (CKSw = 0) Then
                            Kento(i).DLPtn2 = 3
                        Else
                            Get_Grid_水位 = 1
                        End If
                    ElseIf Grid.Rows(i).Cells(j).Value = "天端高" Then
                        If (Kento(i).DLPtn2 = 4) Or (CKSw = 0) Then
                            Kento(i).DLPtn2 = 4
                        Else
                            Get_Grid_水位 = 1
                        End If
                    Else
                        ' Any text not matched above, including an empty cell, is stored as 5.
                        If (Kento(i).DLPtn2 = 5) Or (CKSw = 0) Then
                            Kento(i).DLPtn2 = 5
                        Else
                            Get_Grid_水位 = 1
                        End If
                    End If


                ElseIf j = 7 Then
                    ' Column 7 has no "海側+1/2Hを使用" item, so code 2 is skipped and the remaining
                    ' items keep the same codes as in column 5. "入力値を使用→" is 3, "天端高" is 4, and
                    ' anything else is 5.
                    If Grid.Rows(i).Cells(j).Value = "海側を使用" Then
                        If (Kento(i).DLPtn3 = 0) Or (CKSw = 0) Then
                            Kento(i).DLPtn3 = 0
                        Else
                            Get_Grid_水位 = 1
                        End If
                    ElseIf Grid.Rows(i).Cells(j).Value = "陸側を使用" Then
                        If (Kento(i).DLPtn3 = 1) Or (CKSw = 0) Then
                            Kento(i).DLPtn3 = 1
                        Else
                            Get_Grid_水位 = 1
                        End If
                    ElseIf Grid.Rows(i).Cells(j).Value = "入力値を使用→" Then
                        If (Kento(i).DLPtn3 = 3) Or (CKSw = 0) Then
                            Kento(i).DLPtn3 = 3
                        Else
                            Get_Grid_水位 = 1
                        End If
                    ElseIf Grid.Rows(i).Cells(j).Value = "天端高" Then
                        If (Kento(i).DLPtn3 = 4) Or (CKSw = 0) Then
                            Kento(i).DLPtn3 = 4
                        Else
                            Get_Grid_水位 = 1
                        End If
                    Else
                        If (Kento(i).DLPtn3 = 5) Or (CKSw = 0) Then
                            Kento(i).DLPtn3 = 5
                        Else
                            Get_Grid_水位 = 1
                        End If
                    End If

                ElseIf j = 9 Then
                    ' DLPtn6 uses the same codes as DLPtn3.
                    If Grid.Rows(i).Cells(j).Value = "海側を使用" Then
                        If (Kento(i).DLPtn6 = 0) Or (CKSw = 0) Then
                            Kento(i).DLPtn6 = 0
                        Else
                            Get_Grid_水位 = 1
                        End If
                    ElseIf Grid.Rows(i).Cells(j).Value = "陸側を使用" Then
                        If (Kento(i).DLPtn6 = 1) Or (CKSw = 0) Then
                            Kento(i).DLPtn6 = 1
                        Else
                            Get_Grid_水位 = 1
                        End If
                    ElseIf Grid.Rows(i).Cells(j).Value = "入力値を使用→" Then
                        If (Kento(i).DLPtn6 = 3) Or (CKSw = 0) Then
                            Kento(i).DLPtn6 = 3
                        Else
                            Get_Grid_水位 = 1
                        End If
                    ElseIf Grid.Rows(i).Cells(j).Value = "天端高" Then
                        If (Kento(i).DLPtn6 = 4) Or (CKSw = 0) Then
                            Kento(i).DLPtn6 = 4
                        Else
                            Get_Grid_水位 = 1
                        End If
                    Else
                        If (Kento(i).DLPtn6 = 5) Or (CKSw = 0) Then
                            Kento(i).DLPtn6 = 5
                        Else
                            Get_Grid_水位 = 1
                        End If
                    End If

                End If
            Next
        Next

    End Function
    ''#################################################################################################                               
    Public Sub Set_Grid_検討ケース(ByVal Grid As AEC_GRID)

        ' Loads Kento into the case-combination grid, reversing Get_Grid_検討ケース, with row i taken
        ' from Kento(i). Sw and Hou become image flags in columns 0 and 2, and Name goes to column
        ' 1. Unlike the reader, it writes hidden columns too.
        Dim i, j As Integer

        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1

                If j = 0 Then
                    If Kento(i).Sw = 0 Then

                        Grid.ImgValue(i, j) = False
                    Else
                        Grid.ImgValue(i, j) = True
                    End If
                    Grid.AEC_Set_Image(i, j)

                ElseIf j = 1 Then
                    Grid.Rows(i).Cells(j).Value = Kento(i).Name

                ElseIf j = 2 Then
                    If Kento(i).Hou = 0 Then

                        Grid.ImgValue(i, j) = False
                    Else
                        Grid.ImgValue(i, j) = True
                    End If
                    Grid.AEC_Set_Image(i, j)

                ElseIf j = 3 Then
                    ' Jou is shown one-hot across columns 3 to 5: Jou = 1 checks column 4 and
                    ' clears 3 and 5. A value outside 0 to 2 leaves all three clear.
                    If Kento(i).Jou = 0 Then
                        Grid.ImgValue(i, j) = True
                    Else
                        Grid.ImgValue(i, j) = False
                    End If
                    Grid.AEC_Set_Image(i, j)

                ElseIf j = 4 Then
                    If Kento(i).Jou = 1 Then
                        Grid.ImgValue(i, j) = True
                    Else
                        Grid.ImgValue(i, j) = False
                    End If
                    Grid.AEC_Set_Image(i, j)

                ElseIf j = 5 Then
                    If Kento(i).Jou = 2 Then
                        Grid.ImgValue(i, j) = True
                    Else
                        Grid.ImgValue(i, j) = False
                    End If
                    Grid.AEC_Set_Image(i, j)

                Else
                    ' Any nonzero P value shows as checked, while Get_Grid_検討ケース stores back only
                    ' 0 or 1.
                    If Kento(i).P(j - 6) = 0 Then

                        Grid.ImgValue(i, j) = False
                    Else
                        Grid.ImgValue(i, j) = True
                    End If
                    Grid.AEC_Set_Image(i, j)
                End If
            Next
        Next

        ' Called once after every cell and image is set, matching the other loaders.
        Grid.Set_GridofCellEditData()

    End Sub

End Class
