''' <summary>
''' Edits, for each row of the Kento array, an Sw image, a name, DL(0) and DL(1), a four-way choice
''' stored in DLPtn5 and an entered value DL(5), on a custom grid. Load builds the grid layout once
''' per form instance and then copies Kento into the cells every time it runs. OK first runs a
''' comparing pass whose result goes into the shared DataFlg, then a writing pass that stores
''' columns 5 and 6 back into Kento. Cancel closes without touching Kento. The *_Old methods and the
''' click handler work with a layout that has a button column between the choice and the value.
''' </summary>
Public Class frm支持力計算用水位
    ''' <summary>
    ''' Set to 1 after the first Load, so the grid is shifted, widened and built only once. Its
    ''' Integer default of 0 means the first Load always builds.
    ''' </summary>
    Dim first_flg As Integer
    Private Sub frm支持力計算用水位_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If first_flg <> 1 Then
            ' Moves the grid 44 pixels left and widens it by the same 44, so its right edge stays
            ' put. Repeating this on every Load would keep shifting the grid further left.
            AeC_GRID2.Left = AeC_GRID2.Left - 44
            AeC_GRID2.Width = AeC_GRID2.Width + 44

            Make_Grid_水位_支持力(AeC_GRID2)
            first_flg = 1
        End If
        ' Runs on every Load, outside the guard, so the cells reflect Kento's current contents
        ' whenever the form opens.
        Set_Grid_水位_支持力(AeC_GRID2)


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' DataFlg is only recomputed while it is not 1, so once a comparing pass has found a
        ' difference the flag stays 1 for later OK presses. With CKSw = 1 the function returns 1
        ' when any row's column 5 choice or column 6 value differs from Kento.
        If DataFlg <> 1 Then
            DataFlg = Get_Grid_水位_支持力(AeC_GRID2, 1)
        End If
        ' This second pass, with CKSw = 0, writes every row's choice and value into Kento whether
        ' or not they differ. Its return value is discarded.
        Get_Grid_水位_支持力(AeC_GRID2, 0)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the current layout: image columns 0 and 2, a four-option combo in column 5 and the
    ''' entered value in column 6 beside it. It has ten rows of fixed 19-pixel height, with row and
    ''' column headers hidden.
    ''' </summary>
    Private Sub Make_Grid_水位_支持力(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(7)

        Grid.Set_GridofCol_Image(0, GcImg(0, 0))
        Grid.Set_GridofCol_Image(2, GcImg(1, 0))
        ' Options are separated by "|". Their order 0 to 3 matches the DLPtn5 codes that Set_Grid
        ' and Get_Grid convert to and from these exact strings, so any text change must be made in
        ' all three places.
        Grid.Set_GridofCol_ComboBox(5, "海側を使用|陸側を使用|海側+1/2Hを使用|入力値を使用→")

        Grid.RowCount = 10
        Dim POINTA1 As Integer

        ' Each image column takes three images from one GcImg row: index 0 for a False value, 1
        ' for True and 2 for the disabled look.
        For POINTA1 = 0 To Grid.ColumnCount - 1 Step 1
            If POINTA1 = 0 Then
                Grid.Img_Val_False(POINTA1) = GcImg(0, 0)
                Grid.Img_Val_True(POINTA1) = GcImg(0, 1)
                Grid.Img_Enb_False(POINTA1) = GcImg(0, 2)
            ElseIf POINTA1 = 2 Then
                Grid.Img_Val_False(POINTA1) = GcImg(1, 0)
                Grid.Img_Val_True(POINTA1) = GcImg(1, 1)
                Grid.Img_Enb_False(POINTA1) = GcImg(1, 2)
            End If
        Next




        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.BorderStyle = BorderStyle.None

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        Dim COLmax, COLmay As Integer
        Dim LINE4 As Integer

        ' The name column 1 is 132 wide, the combo column 5 is 139 wide, and every other column is
        ' 44.
        For COLmax = 0 To Grid.Columns.Count - 1
            If COLmax = 1 Then
                Grid.Columns(COLmax).Width = 132
            ElseIf COLmax = 5 Then
                Grid.Columns(COLmax).Width = 139
            Else
                Grid.Columns(COLmax).Width = 44
            End If
            Grid.Columns(COLmax).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        For LINE4 = 0 To Grid.Rows.Count - 1
            Grid.Rows(LINE4).Height = 19
        Next


        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Set_CellColorSelected(Color.White, Color.Navy)


        ' Every cell is reset to False and its image redrawn, so no image cell is left empty
        ' before Set_Grid fills in the real values.
        For COLmay = 0 To Grid.ColumnCount - 1 Step 1
            For LINE4 = 0 To Grid.RowCount - 1
                Grid.ImgValue(LINE4, COLmay) = False
                Grid.AEC_Set_Image(LINE4, COLmay)
            Next
        Next
        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        For LINE4 = 1 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(LINE4, 0, "False")
        Next

        For LINE4 = 1 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(LINE4, 0, "False")
        Next

        For LINE4 = 1 To 4
            Grid.Set_CellTVal(LINE4, 0, "True")
            Grid.Set_CellTVal(LINE4, 0, "False")
        Next

        Grid.Set_CellTVal(6, 5, "海側を使用")
        Grid.Set_CellTVal(6, 5, "陸側を使用")
        Grid.Set_CellTVal(6, 5, "海側+1/2Hを使用")

        Grid.StandardTab = True
        ' Columns 3, 4 and 6 are the numeric DL columns. Each gets the "#0.000" pattern, matching
        ' the three decimals that Set_Grid writes.
        Grid.Set_KetaMoji(3, "#0.000", True)
        Grid.Set_KetaMoji(4, "#0.000", True)
        Grid.Set_KetaMoji(6, "#0.000", True)


    End Sub
    ''' <summary>
    ''' Earlier layout: a three-option combo in column 5, a button in column 6 and the entered value
    ''' in column 7. Widths are 132 for column 1, 115 for column 5, 82 for column 8, 24 for columns
    ''' 6 and 9, and 44 elsewhere.
    ''' </summary>
    Private Sub Make_Grid_水位_支持力_Old(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(8)

        Grid.Set_GridofCol_Image(0, GcImg(0, 0))
        Grid.Set_GridofCol_Image(2, GcImg(1, 0))
        Grid.Set_GridofCol_ComboBox(5, "海側を使用|陸側を使用|海側+1/2Hを使用")
        ' Column 6 becomes a button, and the CellContentClick handler below reacts to clicks on
        ' it.
        Grid.Set_GridofCol_Button(6)

        Grid.RowCount = 10
        Dim POINTA1 As Integer

        For POINTA1 = 0 To Grid.ColumnCount - 1 Step 1
            If POINTA1 = 0 Then
                Grid.Img_Val_False(POINTA1) = GcImg(0, 0)
                Grid.Img_Val_True(POINTA1) = GcImg(0, 1)
                Grid.Img_Enb_False(POINTA1) = GcImg(0, 2)
            ElseIf POINTA1 = 2 Then
                Grid.Img_Val_False(POINTA1) = GcImg(1, 0)
                Grid.Img_Val_True(POINTA1) = GcImg(1, 1)
                Grid.Img_Enb_False(POINTA1) = GcImg(1, 2)
            End If
        Next




        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.BorderStyle = BorderStyle.None

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        Dim COLmax, COLmay As Integer
        Dim LINE4 As Integer

        For COLmax = 0 To Grid.Columns.Count - 1
            If COLmax = 1 Then
                Grid.Columns(COLmax).Width = 132
            ElseIf COLmax = 5 Then
                Grid.Columns(COLmax).Width = 115
            ElseIf COLmax = 8 Then
                Grid.Columns(COLmax).Width = 82
            ElseIf COLmax = 6 Or COLmax = 9 Then
                Grid.Columns(COLmax).Width = 24
            Else
                Grid.Columns(COLmax).Width = 44
            End If
            Grid.Columns(COLmax).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        For LINE4 = 0 To Grid.Rows.Count - 1
            Grid.Rows(LINE4).Height = 19
        Next


        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Set_CellColorSelected(Color.White, Color.Navy)


        For COLmay = 0 To Grid.ColumnCount - 1 Step 1
            For LINE4 = 0 To Grid.RowCount - 1
                Grid.ImgValue(LINE4, COLmay) = False
                Grid.AEC_Set_Image(LINE4, COLmay)
            Next
        Next
        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        For LINE4 = 1 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(LINE4, 0, "False")
        Next

        For LINE4 = 1 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(LINE4, 0, "False")
        Next

        For LINE4 = 1 To 4
            Grid.Set_CellTVal(LINE4, 0, "True")
            Grid.Set_CellTVal(LINE4, 0, "False")
        Next

        Grid.StandardTab = True
        Grid.Set_KetaMoji(3, "#0.000", True)
        Grid.Set_KetaMoji(4, "#0.000", True)
        Grid.Set_KetaMoji(7, "#0.000", True)


    End Sub
    ''' <summary>
    ''' Copies Kento into the grid row by row, so Kento needs at least as many entries as the grid's
    ''' ten rows.
    ''' </summary>
    Private Sub Set_Grid_水位_支持力(ByVal Grid As AEC_GRID)

        Dim LINE4 As Integer
        Dim COLmax As Integer

        For LINE4 = 0 To Grid.Rows.Count - 1
            For COLmax = 0 To Grid.Columns.Count - 1
                If COLmax = 0 Then
                    ' A zero Sw or Hou shows the False image; any nonzero value shows True.
                    If Kento(LINE4).Sw = 0 Then
                        Grid.ImgValue(LINE4, COLmax) = False
                    Else
                        Grid.ImgValue(LINE4, COLmax) = True
                    End If
                    Grid.AEC_Set_Image(LINE4, COLmax)

                ElseIf COLmax = 1 Then
                    Grid.Rows(LINE4).Cells(COLmax).Value = Kento(LINE4).Name

                ElseIf COLmax = 2 Then
                    If Kento(LINE4).Hou = 0 Then
                        Grid.ImgValue(LINE4, COLmax) = False
                    Else
                        Grid.ImgValue(LINE4, COLmax) = True
                    End If
                    Grid.AEC_Set_Image(LINE4, COLmax)
                ElseIf COLmax = 3 Then
                    ' Values are written as text with three decimals, so 1.5 becomes "1.500".
                    ' Get_Grid reads column 6 back with Val.
                    Grid.Rows(LINE4).Cells(COLmax).Value = Format(Kento(LINE4).DL(0), "0.000")
                ElseIf COLmax = 4 Then
                    Grid.Rows(LINE4).Cells(COLmax).Value = Format(Kento(LINE4).DL(1), "0.000")

                ElseIf COLmax = 5 Then
                    ' Codes 0, 1 and 2 pick the first three options. Any other DLPtn5 value, not
                    ' only 3, shows the fourth option.
                    If Kento(LINE4).DLPtn5 = 0 Then
                        Grid.Rows(LINE4).Cells(COLmax).Value = "海側を使用"
                    ElseIf Kento(LINE4).DLPtn5 = 1 Then
                        Grid.Rows(LINE4).Cells(COLmax).Value = "陸側を使用"
                    ElseIf Kento(LINE4).DLPtn5 = 2 Then
                        Grid.Rows(LINE4).Cells(COLmax).Value = "海側+1/2Hを使用"
                    Else
                        Grid.Rows(LINE4).Cells(COLmax).Value = "入力値を使用→"
                    End If
                ElseIf COLmax = 6 Then
                    Grid.Rows(LINE4).Cells(COLmax).Value = Format(Kento(LINE4).DL(5), "0.000")

                End If
            Next
        Next

        ' The name column 1 and the DL(0) column 3 are read-only, while column 4 and the value
        ' column 6 stay editable.
        For COLmax = 0 To Grid.Columns.Count - 1
            If COLmax = 1 Then
                Grid.Columns(COLmax).ReadOnly = True
            ElseIf COLmax = 3 Then
                Grid.Columns(COLmax).ReadOnly = True
            End If
        Next


        Grid.Set_GridofCellEditData()

    End Sub
    ''' <summary>
    ''' Fills the earlier layout from DLPtn2 with three options, where any code other than 0 or 1
    ''' shows the third. It puts "→" in the button column 6 and DL(5) in column 7.
    ''' </summary>
    Private Sub Set_Grid_水位_支持力_Old(ByVal Grid As AEC_GRID)

        Dim LINE4 As Integer
        Dim COLmax As Integer

        For LINE4 = 0 To Grid.Rows.Count - 1
            For COLmax = 0 To Grid.Columns.Count - 1
                If COLmax = 0 Then
                    If Kento(LINE4).Sw = 0 Then
                        Grid.ImgValue(LINE4, COLmax) = False
                    Else
                        Grid.ImgValue(LINE4, COLmax) = True
                    End If
                    Grid.AEC_Set_Image(LINE4, COLmax)

                ElseIf COLmax = 1 Then
                    Grid.Rows(LINE4).Cells(COLmax).Value = Kento(LINE4).Name

                ElseIf COLmax = 2 Then
                    If Kento(LINE4).Hou = 0 Then
                        Grid.ImgValue(LINE4, COLmax) = False
                    Else
                        Grid.ImgValue(LINE4, COLmax) = True
                    End If
                    Grid.AEC_Set_Image(LINE4, COLmax)
                ElseIf COLmax = 3 Then
                    Grid.Rows(LINE4).Cells(COLmax).Value = Format(Kento(LINE4).DL(0), "0.000")
                ElseIf COLmax = 4 Then
                    Grid.Rows(LINE4).Cells(COLmax).Value = Format(Kento(LINE4).DL(1), "0.000")

                ElseIf COLmax = 5 Then
                    If Kento(LINE4).DLPtn2 = 0 Then
                        Grid.Rows(LINE4).Cells(COLmax).Value = "海側を使用"
                    ElseIf Kento(LINE4).DLPtn2 = 1 Then
                        Grid.Rows(LINE4).Cells(COLmax).Value = "陸側を使用"
                    Else
                        Grid.Rows(LINE4).Cells(COLmax).Value = "海側+1/2Hを使用"
                    End If

                ElseIf COLmax = 6 Then
                    Grid.Rows(LINE4).Cells(COLmax).Value = "→"
                ElseIf COLmax = 7 Then
                    Grid.Rows(LINE4).Cells(COLmax).Value = Format(Kento(LINE4).DL(5), "0.000")

                End If
            Next
        Next

        For COLmax = 0 To Grid.Columns.Count - 1
            If COLmax = 1 Then
                Grid.Columns(COLmax).ReadOnly = True
            ElseIf COLmax = 3 Then
                Grid.Columns(COLmax).ReadOnly = True
            End If
        Next


        Grid.Set_GridofCellEditData()

    End Sub

    ''' <summary>
    ''' Reads back only the choice in column 5 and the value in column 6. With CKSw = 0 every row is
    ''' written to Kento and 0 is returned. With CKSw = 1 a row is written only where it already
    ''' matches Kento, and any mismatch makes the function return 1.
    ''' </summary>
    Private Function Get_Grid_水位_支持力(ByVal Grid As AEC_GRID, ByVal CKSw As Integer) As Integer

        Dim LINE4 As Integer
        Dim COLmax As Integer
        Dim ErrCH As Integer = 0

        ' Commits an edit still in progress, so a value typed but not yet confirmed is seen by the
        ' reads below.
        Grid.EndEdit()


        For LINE4 = 0 To Grid.Rows.Count - 1
            For COLmax = 0 To Grid.Columns.Count - 1
                If COLmax = 6 Then
                    ' The displayed text is compared through Val, which gives 0 for non-numeric
                    ' text. Values within 0.001 count as equal. With DL(5) = 2.500, an entry of
                    ' "2.5004" passes (difference 0.0004) and is stored after funMarume. An entry
                    ' of "2.502" (difference 0.002) sets the error flag and leaves DL(5)
                    ' unchanged.
                    If Math.Abs(Val(Grid.Rows(LINE4).Cells(COLmax).EditedFormattedValue) - Kento(LINE4).DL(5)) < 0.001 Or _
                        CKSw = 0 Then
                        Kento(LINE4).DL(5) = funMarume(Val(Grid.Rows(LINE4).Cells(COLmax).EditedFormattedValue), 0.001, 0)
                    Else
                        ErrCH = 1
                    End If
                ElseIf COLmax = 5 Then
                    ' Compares the cell's Value with the exact option strings. A choice that
                    ' differs from Kento's current code is flagged only when CKSw is 1; otherwise
                    ' it is stored.
                    If Grid.Rows(LINE4).Cells(COLmax).Value = "海側を使用" Then
                        If Kento(LINE4).DLPtn5 = 0 Or CKSw = 0 Then
                            Kento(LINE4).DLPtn5 = 0
                        Else
                            ErrCH = 1
                        End If
                    ElseIf Grid.Rows(LINE4).Cells(COLmax).Value = "陸側を使用" Then
                        If Kento(LINE4).DLPtn5 = 1 Or CKSw = 0 Then
                            Kento(LINE4).DLPtn5 = 1
                        Else
                            ErrCH = 1
                        End If
                    ElseIf Grid.Rows(LINE4).Cells(COLmax).Value = "海側+1/2Hを使用" Then
                        If Kento(LINE4).DLPtn5 = 2 Or CKSw = 0 Then
                            Kento(LINE4).DLPtn5 = 2
                        Else
                            ErrCH = 1
                        End If
                    Else
                        ' Any other text, including the fourth option, maps to code 3.
                        If Kento(LINE4).DLPtn5 = 3 Or CKSw = 0 Then
                            Kento(LINE4).DLPtn5 = 3
                        Else
                            ErrCH = 1
                        End If

                    End If
                End If
            Next
        Next

        ' 0 means no difference was found, or CKSw was 0.
        Get_Grid_水位_支持力 = ErrCH

    End Function

    ''' <summary>
    ''' Reacts to clicks on column 6 or 9 of AeC_GRID1, matching the button columns of the earlier
    ''' layout. The combo in the column to the left decides what is copied into the column to the
    ''' right.
    ''' </summary>
    Private Sub AeC_GRID1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AeC_GRID1.CellContentClick
        Dim col As Integer = e.ColumnIndex
        Dim row As Integer = e.RowIndex
        Dim Grid As AEC_GRID = sender


        If col = 6 Or col = 9 Then


            If Grid.Rows(row).Cells(col - 1).Value = "海側を使用" Then
                ' The first option copies column 3 as it is, and the second copies column 4. Text
                ' that matches none of the three branches leaves the target cell untouched.
                Grid.Rows(row).Cells(col + 1).Value = Grid.Rows(row).Cells(3).Value

            ElseIf Grid.Rows(row).Cells(col - 1).Value = "陸側を使用" Then
                Grid.Rows(row).Cells(col + 1).Value = Grid.Rows(row).Cells(4).Value

            ElseIf Grid.Rows(row).Cells(col - 1).Value = "海側+1/2Hを使用" Then
                ' The third option adds half of Ha.H to column 3. With column 3 at "1.200" and
                ' Ha.H = 3.0, the target becomes "2.700".
                Grid.Rows(row).Cells(col + 1).Value = Format(Val(Grid.Rows(row).Cells(3).Value) + Ha.H / 2, "0.000")

            End If


        End If


    End Sub
End Class
