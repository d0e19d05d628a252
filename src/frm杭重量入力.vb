Public Class frm杭重量入力
    ''' <summary>
    ''' Edits Kui.Siji_KuiWInputValue(case, pile row), the pile weight the bearing check uses when
    ''' Kui.Siji_KuiWInputSw is 1. Grid rows are the cases Kento(0..9); columns 3 to 5 are the
    ''' pile rows 1列目 to 3列目.
    ''' </summary>
    Private Sub frm杭重量入力_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Make_Grid_杭重量(AeC_GRID杭重量)
        Set_Grid_杭重量(AeC_GRID杭重量)
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' The check pass must run before the write pass: once values are stored, the comparison
        ' always matches. DataFlg is only ever raised to 1 here, never cleared.
        If DataFlg <> 1 Then
            DataFlg = Get_Grid_杭重量(AeC_GRID杭重量, 1)
        End If
        Get_Grid_杭重量(AeC_GRID杭重量, 0)
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub Make_Grid_杭重量(ByVal Grid As AEC_GRID)
        ' Column layout: 0 Sw image, 1 name, 2 direction image, 3 to 5 the weight of pile rows 0
        ' to 2.
        Grid.Set_GridofRowCount_TxtAll(6)

        Make_検討ケース列(Grid)

        Grid.RowCount = 10

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.RowHeadersWidth = 40
        Grid.RowHeadersVisible = True
        Grid.ColumnHeadersHeight = 22
        Grid.ColumnHeadersVisible = True

        Dim ColName() As String = {"", "名称", "方向", "1列目", "2列目", "3列目"}
        Dim COLmax As Integer

        ' Widths total 40 + 44 + 132 + 44 + 3 × 80 = 500 with the row headers.
        For COLmax = 0 To Grid.Columns.Count - 1
            Grid.Columns(COLmax).HeaderText = ColName(COLmax)
            If COLmax = 1 Then
                Grid.Columns(COLmax).Width = 132
            ElseIf COLmax >= 3 Then
                Grid.Columns(COLmax).Width = 80
            Else
                Grid.Columns(COLmax).Width = 44
            End If
            Grid.Columns(COLmax).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        Set_検討ケース行(Grid)
        ' Pile rows beyond Kui.RetuN do not exist.
        For COLmax = 3 To 5
            If COLmax - 3 >= Kui.RetuN Then Grid.Columns(COLmax).ReadOnly = True
        Next

        Grid.StandardTab = True
        For COLmax = 3 To 5
            Grid.Set_KetaMoji(COLmax, "#0.000", True)
        Next

    End Sub

    ''' <summary>
    ''' Fills each row from Kento and Kui.Siji_KuiWInputValue.
    ''' </summary>
    Private Sub Set_Grid_杭重量(ByVal Grid As AEC_GRID)

        Dim LINE4 As Integer
        Dim R As Integer

        For LINE4 = 0 To Grid.Rows.Count - 1
            Set_検討ケース(Grid, LINE4)
            For R = 0 To 2
                Grid.Rows(LINE4).Cells(3 + R).Value = Format(Kui.Siji_KuiWInputValue(LINE4, R), "0.000")
            Next
        Next

        Grid.Set_GridofCellEditData()

    End Sub

    ''' <summary>
    ''' With CKSw = 1 this only compares and returns 1 if any weight of an existing pile row
    ''' differs from Kui by 0.001 or more. With CKSw = 0 they are written and the result is 0.
    ''' </summary>
    Private Function Get_Grid_杭重量(ByVal Grid As AEC_GRID, ByVal CKSw As Integer) As Integer

        Dim LINE4 As Integer
        Dim R As Integer
        Dim ErrCH As Integer = 0
        Dim WDbl As Double

        ' Commits an edit still in progress, so the typed text is what gets read below.
        Grid.EndEdit()

        For LINE4 = 0 To Grid.Rows.Count - 1
            For R = 0 To Kui.RetuN - 1
                WDbl = Val(Grid.Rows(LINE4).Cells(3 + R).EditedFormattedValue)
                If Math.Abs(WDbl - Kui.Siji_KuiWInputValue(LINE4, R)) < 0.001 Or CKSw = 0 Then
                    Kui.Siji_KuiWInputValue(LINE4, R) = funMarume(WDbl, 0.001, 0)
                Else
                    ErrCH = 1
                End If
            Next
        Next

        Get_Grid_杭重量 = ErrCH

    End Function
End Class
