Public Class frm杭浮力用水位
    ''' <summary>
    ''' Edits the buoyancy water level of each pile row, Kento(i).DLPtn7 to DLPtn9 and DL(7) to
    ''' DL(9), read through GetFDL(i, 7 + R). Grid rows are the cases Kento(0..9).
    ''' </summary>
    Private Sub frm杭浮力用水位_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Make_Grid_水位_杭浮力(AeC_GRID浮力水位)
        Set_Grid_水位_杭浮力(AeC_GRID浮力水位)
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' The check pass must run before the write pass: once values are stored, the comparison
        ' always matches. DataFlg is only ever raised to 1 here, never cleared.
        If DataFlg <> 1 Then
            DataFlg = Get_Grid_水位_杭浮力(AeC_GRID浮力水位, 1)
        End If
        Get_Grid_水位_杭浮力(AeC_GRID浮力水位, 0)
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pattern of pile row R of a case: 0 浮力水位 *海側, 1 浮力水位 *陸側, 3 入力値 (IO.10 GetFDL).
    ''' </summary>
    Private Function GetPtn(ByVal KNo As Integer, ByVal R As Integer) As Integer
        If R = 0 Then
            GetPtn = Kento(KNo).DLPtn7
        ElseIf R = 1 Then
            GetPtn = Kento(KNo).DLPtn8
        Else
            GetPtn = Kento(KNo).DLPtn9
        End If
    End Function

    Private Sub SetPtn(ByVal KNo As Integer, ByVal R As Integer, ByVal Ptn As Integer)
        If R = 0 Then
            Kento(KNo).DLPtn7 = Ptn
        ElseIf R = 1 Then
            Kento(KNo).DLPtn8 = Ptn
        Else
            Kento(KNo).DLPtn9 = Ptn
        End If
    End Sub

    Private Sub Make_Grid_水位_杭浮力(ByVal Grid As AEC_GRID)
        ' Column layout: 0 Sw image, 1 name, 2 direction image, 3 浮力水位 *海側, 4 浮力水位 *陸側,
        ' then for pile row R the pattern at 5 + 2R and the entered level DL(7 + R) at 6 + 2R.
        Grid.Set_GridofRowCount_TxtAll(11)

        Make_検討ケース列(Grid)
        ' The item order matches the patterns 0, 1 and 3. Set and Get compare these exact strings.
        Dim R As Integer
        For R = 0 To 2
            Grid.Set_GridofCol_ComboBox(5 + 2 * R, "海側を使用|陸側を使用|入力値を使用→")
        Next

        Grid.RowCount = 10

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.RowHeadersWidth = 40
        Grid.RowHeadersVisible = True
        Grid.ColumnHeadersHeight = 22
        Grid.ColumnHeadersVisible = True

        Dim ColName() As String = {"", "名称", "方向", "浮力水位*海側", "浮力水位*陸側", _
                                   "1列目", "水位", "2列目", "水位", "3列目", "水位"}
        Dim COLmax As Integer

        ' Widths total 40 + 44 + 110 + 44 + 2 × 80 + 3 × (100 + 64) = 890 with the row headers.
        For COLmax = 0 To Grid.Columns.Count - 1
            Grid.Columns(COLmax).HeaderText = ColName(COLmax)
            If COLmax = 1 Then
                Grid.Columns(COLmax).Width = 110
            ElseIf COLmax = 3 Or COLmax = 4 Then
                Grid.Columns(COLmax).Width = 80
            ElseIf COLmax >= 5 And COLmax Mod 2 = 1 Then
                Grid.Columns(COLmax).Width = 100
            ElseIf COLmax >= 5 Then
                Grid.Columns(COLmax).Width = 64
            Else
                Grid.Columns(COLmax).Width = 44
            End If
            Grid.Columns(COLmax).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        Set_検討ケース行(Grid)
        ' The level is entered only with the pattern "入力値を使用→".
        For R = 0 To 2
            Grid.Set_CellTVal(6 + 2 * R, 5 + 2 * R, "海側を使用")
            Grid.Set_CellTVal(6 + 2 * R, 5 + 2 * R, "陸側を使用")
        Next

        ' The reference columns only show data and are not read back.
        For COLmax = 3 To 4
            Grid.Columns(COLmax).ReadOnly = True
        Next
        ' Pile rows beyond Kui.RetuN do not exist.
        For R = 0 To 2
            If R >= Kui.RetuN Then
                Grid.Columns(5 + 2 * R).ReadOnly = True
                Grid.Columns(6 + 2 * R).ReadOnly = True
            End If
        Next

        Grid.StandardTab = True
        Grid.Set_KetaMoji(3, "#0.000", True)
        Grid.Set_KetaMoji(4, "#0.000", True)
        For R = 0 To 2
            Grid.Set_KetaMoji(6 + 2 * R, "#0.000", True)
        Next

    End Sub

    ''' <summary>
    ''' Fills each row from Kento. Columns 3 and 4 show the levels patterns 0 and 1 refer to.
    ''' </summary>
    Private Sub Set_Grid_水位_杭浮力(ByVal Grid As AEC_GRID)

        Dim LINE4 As Integer
        Dim R As Integer

        For LINE4 = 0 To Grid.Rows.Count - 1
            Set_検討ケース(Grid, LINE4)
            Grid.Rows(LINE4).Cells(3).Value = Format(GetFDL(LINE4, 2), "0.000")
            Grid.Rows(LINE4).Cells(4).Value = Format(GetFDL(LINE4, 3), "0.000")
            For R = 0 To 2
                ' Any pattern other than 0 or 1 is shown as the entered-value choice.
                If GetPtn(LINE4, R) = 0 Then
                    Grid.Rows(LINE4).Cells(5 + 2 * R).Value = "海側を使用"
                ElseIf GetPtn(LINE4, R) = 1 Then
                    Grid.Rows(LINE4).Cells(5 + 2 * R).Value = "陸側を使用"
                Else
                    Grid.Rows(LINE4).Cells(5 + 2 * R).Value = "入力値を使用→"
                End If
                Grid.Rows(LINE4).Cells(6 + 2 * R).Value = Format(Kento(LINE4).DL(7 + R), "0.000")
            Next
        Next

        Grid.Set_GridofCellEditData()

    End Sub

    ''' <summary>
    ''' With CKSw = 1 this only compares and returns 1 if any pattern or entered level of an
    ''' existing pile row differs from Kento. With CKSw = 0 they are written and the result is 0.
    ''' </summary>
    Private Function Get_Grid_水位_杭浮力(ByVal Grid As AEC_GRID, ByVal CKSw As Integer) As Integer

        Dim LINE4 As Integer
        Dim R As Integer
        Dim Ptn As Integer
        Dim WDbl As Double
        Dim ErrCH As Integer = 0

        ' Commits an edit still in progress, so the typed text is what gets read below.
        Grid.EndEdit()

        For LINE4 = 0 To Grid.Rows.Count - 1
            For R = 0 To Kui.RetuN - 1
                If Grid.Rows(LINE4).Cells(5 + 2 * R).Value = "海側を使用" Then
                    Ptn = 0
                ElseIf Grid.Rows(LINE4).Cells(5 + 2 * R).Value = "陸側を使用" Then
                    Ptn = 1
                Else
                    Ptn = 3
                End If
                If GetPtn(LINE4, R) = Ptn Or CKSw = 0 Then
                    SetPtn(LINE4, R, Ptn)
                Else
                    ErrCH = 1
                End If

                WDbl = Val(Grid.Rows(LINE4).Cells(6 + 2 * R).EditedFormattedValue)
                If Math.Abs(WDbl - Kento(LINE4).DL(7 + R)) < 0.001 Or CKSw = 0 Then
                    Kento(LINE4).DL(7 + R) = funMarume(WDbl, 0.001, 0)
                Else
                    ErrCH = 1
                End If
            Next
        Next

        Get_Grid_水位_杭浮力 = ErrCH

    End Function
End Class
