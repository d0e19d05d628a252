''' <summary>
''' The case columns of the dialogs that edit values per check case (frm土圧詳細, frm杭重量入力,
''' frm杭浮力用水位): column 0 the Sw image, 1 the name, 2 the direction image, one row per case
''' Kento(0..9), numbered 1 to 10.
''' </summary>
Module 検討ケース列

    ''' <summary>
    ''' Makes the two image columns with their images; call right after Set_GridofRowCount_TxtAll.
    ''' </summary>
    Public Sub Make_検討ケース列(ByVal Grid As AEC_GRID)
        Grid.Set_GridofCol_Image(0, GcImg(0, 0))
        Grid.Set_GridofCol_Image(2, GcImg(1, 0))
        Grid.Img_Val_False(0) = GcImg(0, 0)
        Grid.Img_Val_True(0) = GcImg(0, 1)
        Grid.Img_Enb_False(0) = GcImg(0, 2)
        Grid.Img_Val_False(2) = GcImg(1, 0)
        Grid.Img_Val_True(2) = GcImg(1, 1)
        Grid.Img_Enb_False(2) = GcImg(1, 2)
    End Sub

    ''' <summary>
    ''' Numbers and sizes the rows and fits the grid to them; a case that is not used greys out
    ''' its whole row, and the case columns are read-only. Call after the column widths are set.
    ''' </summary>
    Public Sub Set_検討ケース行(ByVal Grid As AEC_GRID)
        Dim COLmax, LINE4 As Integer

        For LINE4 = 0 To Grid.Rows.Count - 1
            Grid.Rows(LINE4).HeaderCell.Value = CStr(LINE4 + 1)
            Grid.Rows(LINE4).Height = 19
        Next
        Fit_Grid(Grid)

        Grid.Set_CellColorSelected(Color.White, Color.Navy)
        For COLmax = 0 To Grid.ColumnCount - 1 Step 1
            For LINE4 = 0 To Grid.RowCount - 1
                Grid.ImgValue(LINE4, COLmax) = False
                Grid.AEC_Set_Image(LINE4, COLmax)
            Next
        Next
        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        For LINE4 = 1 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(LINE4, 0, "False")
        Next
        ' The case columns only show Kento and are not read back.
        For COLmax = 0 To 2
            Grid.Columns(COLmax).ReadOnly = True
        Next
    End Sub

    ''' <summary>
    ''' Shows Sw, name and direction of case LINE4 in its row.
    ''' </summary>
    Public Sub Set_検討ケース(ByVal Grid As AEC_GRID, ByVal LINE4 As Integer)
        Grid.ImgValue(LINE4, 0) = (Kento(LINE4).Sw <> 0)
        Grid.Rows(LINE4).Cells(1).Value = Kento(LINE4).Name
        Grid.ImgValue(LINE4, 2) = (Kento(LINE4).Hou <> 0)
    End Sub

    ''' <summary>
    ''' Sizes the grid to its headers and cells.
    ''' </summary>
    Public Sub Fit_Grid(ByVal Grid As AEC_GRID)
        Dim Grid_WSum As Integer = Grid.RowHeadersWidth
        Dim Grid_HSum As Integer = Grid.ColumnHeadersHeight
        For j As Integer = 0 To Grid.Columns.Count - 1
            Grid_WSum = Grid_WSum + Grid.Columns(j).Width
        Next j
        For k As Integer = 0 To Grid.Rows.Count - 1
            Grid_HSum = Grid_HSum + Grid.Rows(k).Height
        Next k
        Grid.Width = Grid_WSum + 3
        Grid.Height = Grid_HSum + 3
    End Sub

End Module
