' Loads the study-case level settings into a grid and keeps the grid's value cells locked or
' editable. It also computes the world extent and pixel scale of a cross-section view and draws
' its blocks, piles and pile-tip elevation labels. Mk_Dan_xyminmax gathers bounds from the Hensu
' data (blocks, KP points, pile outlines built by SetKuiDisp, soil layer elevations and case
' levels) into the form fields x_min, x_max, y_min and y_max. Mk_Dan_scl or Mk_Pir_Scl must run
' after it, because they read those fields, derive z_scl from the pixel area zx_min..zx_max by
' zy_min..zy_max, and overwrite them. The drawing routines then take Xmin, Ymax and Zscl to map
' each world point to pixels, flipping Y so that higher elevations appear higher on screen.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills one grid row per Hensu.Kento entry, so Kento needs at least as many entries as the
    ''' grid has rows; columns 0 to 10 are filled from fixed fields, and any further columns are
    ''' left untouched.
    ''' </summary>
    Private Sub Set_Grid_水位(ByVal Grid As AEC_GRID)

        Dim i, j As Integer
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1

                If j = 0 Then
                    ' Columns 0 and 2 show an image state rather than text: zero gives the False
                    ' image and any nonzero value gives the True image.
                    If Hensu.Kento(i).Sw = 0 Then
                        Grid.ImgValue(i, j) = False
                    Else
                        Grid.ImgValue(i, j) = True
                    End If
                    Grid.AEC_Set_Image(i, j)
                ElseIf j = 1 Then
                    Grid.Rows.Item(i).Cells(j).Value = Hensu.Kento(i).Name
                ElseIf j = 2 Then
                    If Hensu.Kento(i).Hou = 0 Then
                        Grid.ImgValue(i, j) = False
                    Else
                        Grid.ImgValue(i, j) = True
                    End If
                    Grid.AEC_Set_Image(i, j)

                ElseIf j = 3 Then
                    ' Level values are shown with three decimals, for example 1.5 becomes "1.500".
                    Grid.Rows.Item(i).Cells(j).Value = Format(Hensu.Kento(i).DL(0), "0.000")

                ElseIf j = 4 Then
                    Grid.Rows.Item(i).Cells(j).Value = Format(Hensu.Kento(i).DL(1), "0.000")

                ElseIf j = 5 Then
                    ' Values 0 to 4 each have their own label and any other value shows "設置高"; the
                    ' exact text "入力値を使用→" is what the CellContentClick handler compares against
                    ' to unlock the input cell to its right.
                    If Hensu.Kento(i).DLPtn2 = 0 Then
                        Grid.Rows.Item(i).Cells(j).Value = "海側を使用"
                    Else
                        If Hensu.Kento(i).DLPtn2 = 1 Then
                            Grid.Rows.Item(i).Cells(j).Value = "陸側を使用"
                        ElseIf Hensu.Kento(i).DLPtn2 = 2 Then
                            Grid.Rows.Item(i).Cells(j).Value = "海側+1/2Hを使用"
                        ElseIf Hensu.Kento(i).DLPtn2 = 3 Then
                            Grid.Rows.Item(i).Cells(j).Value = "入力値を使用→"
                        ElseIf Hensu.Kento(i).DLPtn2 = 4 Then
                            Grid.Rows.Item(i).Cells(j).Value = "天端高"
                        Else
                            Grid.Rows.Item(i).Cells(j).Value = "設置高"
                        End If
                    End If

                ElseIf j = 6 Then
                    Grid.Rows.Item(i).Cells(j).Value = Format(Hensu.Kento(i).DL(2), "0.000")

                ElseIf j = 7 Then
                    ' For column 7 only 0, 1, 3 and 4 have their own labels; any other value falls
                    ' to "設置高".
                    If Hensu.Kento(i).DLPtn3 = 0 Then
                        Grid.Rows.Item(i).Cells(j).Value = "海側を使用"
                    Else
                        If Hensu.Kento(i).DLPtn3 = 1 Then
                            Grid.Rows.Item(i).Cells(j).Value = "陸側を使用"
                        ElseIf Hensu.Kento(i).DLPtn3 = 3 Then
                            Grid.Rows.Item(i).Cells(j).Value = "入力値を使用→"
                        ElseIf Hensu.Kento(i).DLPtn3 = 4 Then
                            Grid.Rows.Item(i).Cells(j).Value = "天端高"
                        Else
                            Grid.Rows.Item(i).Cells(j).Value = "設置高"
                        End If
                    End If

                ElseIf j = 8 Then
                    Grid.Rows.Item(i).Cells(j).Value = Format(Hensu.Kento(i).DL(3), "0.000")
                ElseIf j = 9 Then
                    ' Column 9 follows the same mapping as column 7 but reads DLPtn6, and its
                    ' value goes into column 10 from DL(6).
                    If Hensu.Kento(i).DLPtn6 = 0 Then
                        Grid.Rows.Item(i).Cells(j).Value = "海側を使用"
                    Else
                        If Hensu.Kento(i).DLPtn6 = 1 Then
                            Grid.Rows.Item(i).Cells(j).Value = "陸側を使用"
                        ElseIf Hensu.Kento(i).DLPtn6 = 3 Then
                            Grid.Rows.Item(i).Cells(j).Value = "入力値を使用→"
                        ElseIf Hensu.Kento(i).DLPtn6 = 4 Then
                            Grid.Rows.Item(i).Cells(j).Value = "天端高"
                        Else
                            Grid.Rows.Item(i).Cells(j).Value = "設置高"
                        End If
                    End If

                ElseIf j = 10 Then
                    Grid.Rows.Item(i).Cells(j).Value = Format(Hensu.Kento(i).DL(6), "0.000")
                End If

            Next j
        Next i

        Grid.Set_GridofCellEditData()

    End Sub
    ''' <summary>
    ''' Leaving the case-combination grid hands it to Get_Grid_検討ケース with 0 as the second argument.
    ''' </summary>
    Private Sub GardeNia_GRID2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles AeC_GRD検討ケース組合せ.Validated
        Get_Grid_検討ケース(sender, 0)
    End Sub

    Private Sub GardeNia_GRID3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AeC_GRID水位.CellContentClick
        Dim i As Integer
        Dim j As Integer

        ' i holds the column and j the row, the reverse of Set_Grid_水位.
        i = e.ColumnIndex
        j = e.RowIndex

        Dim SENDER2 As AEC_GRID
        SENDER2 = sender

        ' Columns 5 and 7 hold the choice text, and the cell to their right (6 or 8) is editable
        ' only while the text is exactly "入力値を使用→"; any other text makes it read-only again.
        If i = 5 Or i = 7 Then

            If SENDER2.Rows(j).Cells(i).Value = "入力値を使用→" Then
                SENDER2.Rows(j).Cells(i + 1).ReadOnly = False
            Else
                SENDER2.Rows(j).Cells(i + 1).ReadOnly = True  '入力不可
            End If
        End If

    End Sub


    ''' <summary>
    ''' Refresh repaints PicMain at once, so each of the three check boxes redraws the view right
    ''' after a click.
    ''' </summary>
    Private Sub CheckDisp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click, CheckBox5.Click, CheckBox4.Click

        PicMain.Refresh()

    End Sub
    ''' <summary>
    ''' Builds the world bounds of the section view. When TSw is 0, pile outlines are also included
    ''' in the bounds. As side effects it sets KP (when KPSw is 0), KUP, TenbaLv, TeimenLv, TeimenB,
    ''' the Bl2 bounds and the pile display data.
    ''' </summary>
    Private Sub Mk_Dan_xyminmax(ByVal TSw As Integer)

        Dim i, j As Integer
        Dim x_max_, x_min_, y_max_, y_min_ As Double
        Dim TmpYmax, TmpYmin, TmpX As Double
        Dim Ymin As Double

        Dim k As Integer
        Dim js2 As Integer
        Dim x_max3, x_min3, y_max3, y_min3 As Double

        ' 999.9 and -999.9 act as "nothing found yet" markers, so the first real value always
        ' replaces them.
        AllXmin = 999.9
        AllXmax = -999.9
        AllYmin = 999.9
        AllYmax = -999.9

        x_min = 999.9
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9

        BlkXmin = 999.9
        BlkXmax = -999.9
        BlkYmin = 999.9
        BlkYmax = -999.9

        ' Only blocks with UseFlg nonzero count, and each vertex is offset by its block's GX and
        ' GY before comparison.
        For i = 0 To 4
            If Hensu.Blk(i).UseFlg <> 0 Then
                For j = 0 To Hensu.Blk(i).NP - 1

                    If Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX < BlkXmin Then
                        BlkXmin = Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX
                    End If
                    If Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX > BlkXmax Then
                        BlkXmax = Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX
                    End If

                    If Hensu.Blk(i).P(j).Y + Hensu.Blk(i).GY < BlkYmin Then
                        BlkYmin = Hensu.Blk(i).P(j).Y + Hensu.Blk(i).GY
                    End If
                    If Hensu.Blk(i).P(j).Y + Hensu.Blk(i).GY > BlkYmax Then
                        BlkYmax = Hensu.Blk(i).P(j).Y + Hensu.Blk(i).GY
                    End If
                Next j
            End If
        Next i

        If BlkXmin < AllXmin Then AllXmin = BlkXmin
        If BlkXmax > AllXmax Then AllXmax = BlkXmax
        If BlkYmin < AllYmin Then AllYmin = BlkYmin
        If BlkYmax > AllYmax Then AllYmax = BlkYmax

        ' With KPSw 0, KP(0) and KP(1) are derived as the leftmost and rightmost block vertices
        ' lying within 0.0001 of the lowest level BlkYmin; with KPSw 1, the stored KP points are
        ' kept and only widen the bounds.
        If Hensu.KPSw = 0 Then

            For k = 0 To 1
                ' If no block is in use, TmpX stays at its marker, so KP(0).X becomes 999.9 and
                ' KP(1).X becomes -999.9.
                If k = 0 Then TmpX = 999.9 Else TmpX = -999.9
                For i = 0 To 4
                    If Hensu.Blk(i).UseFlg <> 0 Then
                        For j = 0 To Hensu.Blk(i).NP - 1
                            If System.Math.Abs(Hensu.Blk(i).P(j).Y + Hensu.Blk(i).GY - BlkYmin) <= 0.0001 Then
                                If k = 0 Then
                                    If Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX < TmpX Then
                                        TmpX = Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX
                                    End If
                                Else
                                    If Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX > TmpX Then
                                        TmpX = Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX
                                    End If
                                End If
                            End If
                        Next j
                    End If
                Next i
                Hensu.KP(k).PA(0).X = TmpX
                Hensu.KP(k).PA(0).Y = BlkYmin
            Next k

        ElseIf Hensu.KPSw = 1 Then
            ' Here x_max3 and y_max3 collect the smaller X and Y of the two KP points, and x_min3
            ' and y_min3 collect the larger ones.
            x_max3 = 999.9 : x_min3 = -999.9 : y_max3 = 999.9 : y_min3 = -999.9
            For i = 0 To 1
                If Hensu.KP(i).PA(0).X < x_max3 Then x_max3 = Hensu.KP(i).PA(0).X  '( m)
                If Hensu.KP(i).PA(0).X > x_min3 Then x_min3 = Hensu.KP(i).PA(0).X '( m)
                If Hensu.KP(i).PA(0).Y < y_max3 Then y_max3 = Hensu.KP(i).PA(0).Y '( m)
                If Hensu.KP(i).PA(0).Y > y_min3 Then y_min3 = Hensu.KP(i).PA(0).Y '( m)
            Next i

            If x_max3 < AllXmin Then AllXmin = x_max3
            If x_min3 > AllXmax Then AllXmax = x_min3

            If y_max3 < AllYmin Then AllYmin = y_max3
            If y_min3 > AllYmax Then AllYmax = y_min3
        End If

        ' TeimenB is the horizontal distance between the two KP points; for example, KP(0).X =
        ' -2.5 and KP(1).X = 4.0 give 6.5 before funMarume is applied with 0.001 and 0.
        Hensu.TenbaLv = BlkYmax
        Hensu.TeimenLv = BlkYmin
        Hensu.TeimenB = funMarume(Math.Abs(Hensu.KP(1).PA(0).X - Hensu.KP(0).PA(0).X), 0.001, 0)

        RendoAction()

        ' Bl2 keeps the bounds of the blocks and, with KPSw 1, the KP points, taken before piles,
        ' soil layers, levels and padding are added.
        Bl2Xmin = AllXmin
        Bl2Xmax = AllXmax
        Bl2Ymin = AllYmin
        Bl2Ymax = AllYmax

        Dim p As Integer

        ' All three pile display entries are reset, so none keeps data from the previous run when
        ' SetKuiDisp does not rebuild them.
        For p = 0 To 2
            Hensu.KuiDisp(p).ini()
        Next p

        If Hensu.Jo.KisoPtn = 1 Then
            ' A KP(0) point still at (999.9, 999.9) within 0.001 counts as unset, so no pile
            ' display is built and no pile or soil bounds are added.
            If Not (Math.Abs(Hensu.KP(0).PA(0).X - 999.9) < 0.001 And Math.Abs(Hensu.KP(0).PA(0).Y - 999.9) < 0.001) Then
                SetKuiDisp(Hensu.KP(0).PA(0).X, Hensu.KP(0).PA(0).Y)

                If TSw = 0 Then

                    For i = 0 To Hensu.Kui.RetuN - 1
                        For j = 0 To Hensu.KuiDisp(i).JE
                            For k = 0 To 3
                                ' Each pile segment is a four-corner shape, and its corners are
                                ' offset by GX and GY just like block vertices.
                                If Hensu.KuiDisp(i).P(k, j).X + Hensu.KuiDisp(i).GX < AllXmin Then AllXmin = Hensu.KuiDisp(i).P(k, j).X + Hensu.KuiDisp(i).GX
                                If Hensu.KuiDisp(i).P(k, j).X + Hensu.KuiDisp(i).GX > AllXmax Then AllXmax = Hensu.KuiDisp(i).P(k, j).X + Hensu.KuiDisp(i).GX
                                If Hensu.KuiDisp(i).P(k, j).Y + Hensu.KuiDisp(i).GY < AllYmin Then AllYmin = Hensu.KuiDisp(i).P(k, j).Y + Hensu.KuiDisp(i).GY
                                If Hensu.KuiDisp(i).P(k, j).Y + Hensu.KuiDisp(i).GY > AllYmax Then AllYmax = Hensu.KuiDisp(i).P(k, j).Y + Hensu.KuiDisp(i).GY
                            Next k
                        Next j
                    Next i
                End If
            End If
        End If

        If Hensu.Jo.KisoPtn = 1 Then
            If Not (Math.Abs(Hensu.KP(0).PA(0).X - 999.9) < 0.001 And Math.Abs(Hensu.KP(0).PA(0).Y - 999.9) < 0.001) Then
                If TSw = 0 Then

                    ' Soil layer elevations hh widen only the Y bounds, and only for each k whose
                    ' Get_Jou result is zero or more.
                    For k = 0 To 2
                        js2 = KyoComFunc.Get_Jou(k)
                        If js2 >= 0 Then
                            For j = 0 To Hensu.Kui.RetuN - 1
                                For i = 0 To Hensu.Dositu_Input(j, k).ns - 1

                                    If Hensu.Dositu_Input(j, k).hh(i) < AllYmin Then AllYmin = Hensu.Dositu_Input(j, k).hh(i)
                                    If (Hensu.Dositu_Input(j, k).hh(i) > AllYmax) Then AllYmax = Hensu.Dositu_Input(j, k).hh(i)

                                Next i
                            Next j

                        End If
                    Next k
                End If
            End If
        End If

        TmpYmax = -999.9
        TmpYmin = 999.9

        ' Each of the ten cases with Sw nonzero contributes its level values. Index 4 is never
        ' used. Index 5 counts only when KisoPtn is not 1 and SijiSw(0) is nonzero, and index 6
        ' counts only when the case's Jou is 1.
        For i = 0 To 9
            If Hensu.Kento(i).Sw <> 0 Then

                For j = 0 To 6

                    If j <> 4 Then
                        Select Case j
                            Case 0, 1
                                Ymin = Hensu.Kento(i).DL(j)
                            Case 2, 3
                                Ymin = GetFDL(i, j)
                            Case 5
                                If Hensu.Jo.KisoPtn = 1 OrElse Hensu.Jo.SijiSw(0) = 0 Then
                                    GoTo NextYmin
                                Else
                                    Ymin = GetFDL(i, j)
                                End If
                            Case 6
                                If Not Hensu.Kento(i).Jou = 1 Then
                                    GoTo NextYmin
                                Else
                                    Ymin = GetFDL(i, j)
                                End If
                        End Select

                        If (Ymin < TmpYmin) Then
                            TmpYmin = Ymin
                        End If

                        If (Ymin > TmpYmax) Then
                            TmpYmax = Ymin
                        End If
                    End If
' Jumping here skips the min/max update, so a level that does not apply leaves Ymin from the
' previous index unused.
NextYmin:
                Next j
            End If
        Next i

        If (TmpYmin < AllYmin) Then AllYmin = TmpYmin
        If (TmpYmax > AllYmax) Then AllYmax = TmpYmax

        '///////////////////////////////////////////////////////////
        'x, y minmax

        y_min = AllYmin
        y_max = AllYmax
        x_min = AllXmin
        x_max = AllXmax
        '///////////////////////////////////////////////////////////

        If System.Math.Abs(x_min - 999.9) < 0.001 Then x_min = 0.0
        ' A bound still at its marker means nothing contributed, so a default 0 to 10 range is
        ' used on that axis.
        If System.Math.Abs(x_max - -999.9) < 0.001 Then x_max = 10.0
        If System.Math.Abs(y_min - 999.9) < 0.001 Then y_min = 0.0
        If System.Math.Abs(y_max - -999.9) < 0.001 Then y_max = 10.0

        '///////////////////////////////////////////////////////////


        x_min = x_min - 1.0
        x_max = x_max + 1.0
        y_min = y_min - 1.0
        y_max = y_max + 1.0

        ' After 1 m of padding on each side, a span under 2 becomes a 2 m window around its
        ' centre. Otherwise X grows by half its span on each side and Y by a fifth; for example,
        ' padded X -1 to 11 becomes -7 to 17, and Y -11 to 6 becomes -14.4 to 9.4.
        If x_max - x_min < 2.0 Then
            x_max_ = (x_max + x_min) * 0.5 + 1.0
            x_min_ = (x_max + x_min) * 0.5 - 1.0
        Else
            x_max_ = x_max + (x_max - x_min) * 0.5
            x_min_ = x_min - (x_max - x_min) * 0.5
        End If
        If y_max - y_min < 2.0 Then
            y_max_ = (y_max + y_min) * 0.5 + 1.0
            y_min_ = (y_max + y_min) * 0.5 - 1.0
        Else
            y_max_ = y_max + (y_max - y_min) * 0.2
            y_min_ = y_min - (y_max - y_min) * 0.2
        End If

        '///////////////////////////////////////////////////////////


        x_min = x_min_
        y_min = y_min_
        x_max = x_max_
        y_max = y_max_

        ' KUP(0) and KUP(1) take the leftmost and rightmost X from block vertices within 0.0001
        ' of the crest BlkYmax, with Y set to BlkYmax.
        For k = 0 To 1
            ' If no block is in use, both KUP points keep their marker X, and their Y is -999.9.
            If k = 0 Then TmpX = 999.9 Else TmpX = -999.9
            For i = 0 To 4
                If Hensu.Blk(i).UseFlg <> 0 Then
                    For j = 0 To Hensu.Blk(i).NP - 1
                        If Math.Abs(BlkYmax - (Hensu.Blk(i).P(j).Y + Hensu.Blk(i).GY)) <= 0.0001 Then
                            If k = 0 Then
                                If Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX < TmpX Then
                                    TmpX = Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX
                                End If
                            Else
                                If Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX > TmpX Then
                                    TmpX = Hensu.Blk(i).P(j).X + Hensu.Blk(i).GX
                                End If
                            End If
                        End If
                    Next j
                End If
            Next i
            Hensu.KUP(k).X = TmpX
            Hensu.KUP(k).Y = BlkYmax
        Next k

    End Sub
    ''' <summary>
    ''' Picks the smaller of the pixels-per-metre ratios of the two axes, so the whole range fits.
    ''' It then widens the other axis so that the range fills the pixel area exactly at that single
    ''' scale.
    ''' </summary>
    Private Sub Mk_Pir_Scl()

        Dim zx, zy As Integer
        Dim dx, dy As Double
        Dim s1, s2, z_mid, y_mid As Double

        zx = zx_max - zx_min
        zy = zy_max - zy_min

        dx = x_max - x_min
        dy = y_max - y_min

        s1 = zx / dx
        s2 = zy / dy

        ' Example: an 800 by 400 pixel area with a 20 by 20 m range gives ratios 40 and 20, so
        ' z_scl is 20.
        If s1 < s2 Then
            z_scl = s1
        Else
            z_scl = s2
        End If

        z_mid = (x_min + x_max) / 2
        y_mid = (y_min + y_max) / 2

        ' Continuing the example, X widens to 800 / 20 = 40 m around its centre, while Y keeps its
        ' 20 m span.
        x_min = z_mid - zx / z_scl / 2
        y_min = y_mid - zy / z_scl / 2
        x_max = z_mid + zx / z_scl / 2
        y_max = y_mid + zy / z_scl / 2

    End Sub
    ''' <summary>
    ''' Same fitting as Mk_Pir_Scl, but the centres are written to the form-level y_mid and x_mid,
    ''' which other code can then read.
    ''' </summary>
    Private Sub Mk_Dan_scl()

        Dim zx, zy As Integer
        Dim dx, dy As Double
        Dim s1, s2, z_mid As Double

        zx = zx_max - zx_min
        zy = zy_max - zy_min

        dx = x_max - x_min
        dy = y_max - y_min

        s1 = zx / dx
        s2 = zy / dy

        If s1 < s2 Then
            z_scl = s1
        Else
            z_scl = s2
        End If

        z_mid = (x_min + x_max) / 2
        y_mid = (y_min + y_max) / 2

        x_min = z_mid - zx / z_scl / 2
        y_min = y_mid - zy / z_scl / 2
        x_max = z_mid + zx / z_scl / 2
        y_max = y_mid + zy / z_scl / 2
        x_mid = z_mid

    End Sub

    ''' <summary>
    ''' Unselected blocks are drawn first and selected ones second, so the yellow outline of a
    ''' selected block paints over overlapping blocks. Only blocks whose UseFlg is exactly 1 are
    ''' drawn, and the labels follow in the same order.
    ''' </summary>
    Public Sub Draw_BlkAll(ByRef graph As Drawing.Graphics, ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        Dim i As Integer

        For i = 0 To 4
            If Hensu.Blk(i).Selected = 0 And Hensu.Blk(i).UseFlg = 1 Then
                Draw_Blk1(i, graph, Xmin, Xmax, Ymin, Ymax, Zscl, PntDisp)
            End If
        Next i
        For i = 0 To 4
            If Hensu.Blk(i).Selected = 1 And Hensu.Blk(i).UseFlg = 1 Then
                Draw_Blk1(i, graph, Xmin, Xmax, Ymin, Ymax, Zscl, PntDisp)
            End If
        Next i

        Call Draw_BlkNoAll(graph, Xmin, Ymax, Zscl)
    End Sub

    ''' <summary>
    ''' Outlines one block as a closed polygon through its NP vertices, so P(0) must exist.
    ''' </summary>
    Public Sub Draw_Blk1(ByVal i_ As Integer, ByRef graph As System.Drawing.Graphics, ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        Dim x_a, y_a, x_b, y_b, x_c, y_c As Integer
        Dim i As Integer

        Dim pen1 As New System.Drawing.Pen(Drawing.Color.White)

        ' Selection takes priority over type: a selected block is yellow, an unselected block of
        ' Type 1 is IndianRed, and all others are white.
        If Hensu.Blk(i_).Selected = 1 Then
            pen1.Color = Drawing.Color.Yellow
        ElseIf Hensu.Blk(i_).Type = 1 Then
            pen1.Color = Drawing.Color.IndianRed
        End If

        ' Pixel x is (X + GX - Xmin) * Zscl and pixel y is (Ymax - (Y + GY)) * Zscl, truncated
        ' toward zero; for example, Xmin -7, Ymax 9.4, Zscl 20 and vertex (3, 2) give pixel (200,
        ' 148).
        x_a = Fix((Hensu.Blk(i_).P(0).X + Hensu.Blk(i_).GX - Xmin) * Zscl)
        y_a = Fix((Ymax - (Hensu.Blk(i_).P(0).Y + Hensu.Blk(i_).GY)) * Zscl)
        x_b = x_a
        y_b = y_a

        For i = 1 To Hensu.Blk(i_).NP - 1
            x_c = Fix((Hensu.Blk(i_).P(i).X + Hensu.Blk(i_).GX - Xmin) * Zscl)
            y_c = Fix((Ymax - (Hensu.Blk(i_).P(i).Y + Hensu.Blk(i_).GY)) * Zscl)
            graph.DrawLine(pen1, x_b, y_b, x_c, y_c)
            x_b = x_c : y_b = y_c
        Next i
        ' This last segment closes the outline back to the first vertex.
        graph.DrawLine(pen1, x_b, y_b, x_a, y_a)

        ' Each vertex is marked with a 3 by 3 pixel square drawn as three short horizontal lines.
        If PntDisp Then
            For i = 0 To Hensu.Blk(i_).NP - 1
                x_b = Fix((Hensu.Blk(i_).P(i).X + Hensu.Blk(i_).GX - Xmin) * Zscl)
                y_b = Fix((Ymax - (Hensu.Blk(i_).P(i).Y + Hensu.Blk(i_).GY)) * Zscl)
                graph.DrawLine(pen1, x_b - 1, y_b - 1, x_b + 1, y_b - 1)
                graph.DrawLine(pen1, x_b - 1, y_b, x_b + 1, y_b)
                graph.DrawLine(pen1, x_b - 1, y_b + 1, x_b + 1, y_b + 1)
            Next i
        End If

        pen1.Dispose()

    End Sub
    ''' <summary>
    ''' Labels the used blocks in the same unselected-then-selected order as Draw_BlkAll, with fixed
    ''' arguments 0 and 0.0.
    ''' </summary>
    Private Sub Draw_BlkNoAll(ByRef graph As System.Drawing.Graphics, ByVal Xmin As Double, ByVal Ymax As Double, ByVal Zscl As Double)
        Dim i As Integer

        For i = 0 To 4
            If Hensu.Blk(i).Selected = 0 And Hensu.Blk(i).UseFlg = 1 Then
                DrawBlkNo(i, graph, Xmin, Ymax, Zscl, 0, 0.0)
            End If
        Next i
        For i = 0 To 4
            If Hensu.Blk(i).Selected = 1 And Hensu.Blk(i).UseFlg = 1 Then
                DrawBlkNo(i, graph, Xmin, Ymax, Zscl, 0, 0.0)
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Draws segments 0 through JE of pile row r, with JE inclusive. Each segment is a four-corner
    ''' shape filled by its CSw value: DeepSkyBlue for 0, RoyalBlue for 1 and SteelBlue for anything
    ''' else.
    ''' </summary>
    Public Sub Draw_杭1(ByRef graph As System.Drawing.Graphics, ByVal r As Integer, ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        Dim x_a, y_a, x_b, y_b, x_c, y_c As Integer
        Dim i, j As Integer

        Dim pen1 As New System.Drawing.Pen(Drawing.Color.White)

        ' All fills are done before any outline, so a neighbouring segment's fill cannot cover an
        ' outline that was already drawn.
        For i = 0 To Hensu.KuiDisp(r).JE

            Dim gp As New Drawing2D.GraphicsPath
            Dim dp(3) As PointF

            For jj As Integer = 0 To 3
                ' The same truncated world-to-pixel mapping as Draw_Blk1 is used, so the PointF
                ' corners fall on whole pixels.
                dp(jj).X = Fix((Hensu.KuiDisp(r).P(jj, i).X + Hensu.KuiDisp(r).GX - Xmin) * Zscl)
                dp(jj).Y = Fix((Ymax - (Hensu.KuiDisp(r).P(jj, i).Y + Hensu.KuiDisp(r).GY)) * Zscl)
            Next

            gp.AddPolygon(dp)
            If Hensu.KuiDisp(r).CSw(i) = 0 Then
                graph.FillPath(Brushes.DeepSkyBlue, gp)
            ElseIf Hensu.KuiDisp(r).CSw(i) = 1 Then
                graph.FillPath(Brushes.RoyalBlue, gp)
            Else
                graph.FillPath(Brushes.SteelBlue, gp)
            End If
            gp.Dispose()
        Next

        ' This second pass outlines each segment and, when PntDisp is set, marks its four corners.
        For i = 0 To Hensu.KuiDisp(r).JE
            If Hensu.KuiDisp(r).CSw(i) = 0 Then
                pen1.Color = Drawing.Color.White
            ElseIf Hensu.KuiDisp(r).CSw(i) = 1 Then
                pen1.Color = Drawing.Color.White
            Else
                pen1.Color = Drawing.Color.White
            End If

            x_a = Fix((Hensu.KuiDisp(r).P(0, i).X + Hensu.KuiDisp(r).GX - Xmin) * Zscl)
            y_a = Fix((Ymax - (Hensu.KuiDisp(r).P(0, i).Y + Hensu.KuiDisp(r).GY)) * Zscl)
            x_b = x_a
            y_b = y_a

            For j = 1 To 3
                x_c = Fix((Hensu.KuiDisp(r).P(j, i).X + Hensu.KuiDisp(r).GX - Xmin) * Zscl)
                y_c = Fix((Ymax - (Hensu.KuiDisp(r).P(j, i).Y + Hensu.KuiDisp(r).GY)) * Zscl)
                graph.DrawLine(pen1, x_b, y_b, x_c, y_c)
                x_b = x_c : y_b = y_c
            Next j

            graph.DrawLine(pen1, x_b, y_b, x_a, y_a)

            If PntDisp Then

                For j = 0 To 3
                    x_b = Fix((Hensu.KuiDisp(r).P(j, i).X + Hensu.KuiDisp(r).GX - Xmin) * Zscl)
                    y_b = Fix((Ymax - (Hensu.KuiDisp(r).P(j, i).Y + Hensu.KuiDisp(r).GY)) * Zscl)
                    graph.DrawLine(pen1, x_b - 1, y_b - 1, x_b + 1, y_b - 1)
                    graph.DrawLine(pen1, x_b - 1, y_b, x_b + 1, y_b)
                    graph.DrawLine(pen1, x_b - 1, y_b + 1, x_b + 1, y_b + 1)
                Next j

            End If

        Next i

        pen1.Dispose()
    End Sub
    ''' <summary>
    ''' Writes each segment's DL value as a label beside pile row r. A new font, brush and format
    ''' are created and disposed on each iteration.
    ''' </summary>
    Public Sub Draw_杭先端標高1(ByRef graph As System.Drawing.Graphics, ByVal r As Integer, ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double)

        Dim c As System.Drawing.Color
        Dim fss As System.Drawing.SizeF
        Dim sf As System.Drawing.StringFormat
        Dim x As Double, y As Double
        Dim b As System.Drawing.Brush
        Dim f As Drawing.Font
        Dim s As String

        For i As Integer = 0 To Hensu.KuiDisp(r).JE
            x = Fix((Hensu.KuiDisp(r).P(2, i).X + Hensu.KuiDisp(r).GX - Xmin) * Zscl)
            ' The label starts at corner 2's X and is centred vertically on the midpoint of
            ' corners 2 and 3, with Near alignment so the text extends to the right.
            y = Fix((Ymax - ((Hensu.KuiDisp(r).P(2, i).Y + Hensu.KuiDisp(r).P(3, i).Y) / 2 + Hensu.KuiDisp(r).GY)) * Zscl)

            c = System.Drawing.Color.White
            f = New System.Drawing.Font("ＭＳ ゴシック", 8, Drawing.FontStyle.Regular)
            b = New System.Drawing.SolidBrush(c)
            s = ""

            sf = New System.Drawing.StringFormat

            sf.LineAlignment = Drawing.StringAlignment.Center
            sf.Alignment = Drawing.StringAlignment.Near
            s = ""
            ' The two-section format always shows a sign: 12.3456 becomes "+12.346", -3.2 becomes
            ' "-3.200", and zero becomes "+0.000".
            s = Format(Hensu.KuiDisp(r).DL(i), "+0.000;-0.000")
            fss = graph.MeasureString(s, f)

            graph.DrawString(s, f, b, x, y, sf)

            f.Dispose()
            b.Dispose()
            sf.Dispose()
        Next i
    End Sub

End Class
