Public Class frm土圧詳細
    ''' <summary>
    ''' Edits the earth-pressure details held in Doa (index 0 海側, 1 陸側, as Ds_p), the range
    ''' HanniJD of the directly entered passive pressure, and its points per case. The caller runs
    ''' Getα first, so α is shown read-only.
    ''' </summary>

    ' Working copy of the directly entered passive pressure, so キャンセル leaves Doa unchanged.
    Dim WNP(9) As Integer
    Dim WY(9, BUNPU荷重NMAX - 1) As Double
    Dim WP(9, BUNPU荷重NMAX - 1) As Double
    ' Case shown in the passive-pressure grid.
    Dim OldCase As Integer
    ' Set while Load fills the controls, so their change events do nothing.
    Dim mb_SetSw As Boolean
    ' Raised by OK when any value differs from Doa.
    Dim Henkou As Integer

    Private Sub frm土圧詳細_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, j As Integer

        mb_SetSw = True

        '土圧条件
        If Doa.Siki = 0 Then
            Radio土圧公式0.Checked = True
        Else
            Radio土圧公式1.Checked = True
        End If
        For i = 0 To 1
            Lblα(i).Text = Format(Doa.α(i), "0.0")
            Txtβ(i).Text = Format(Doa.β(i), "0.0")
            TxtΦ(i).Text = Format(Doa.Φ(i), "0.0")
            Txtδ(i).Text = Format(Doa.δ(i), "0.0")
            Txtδe(i).Text = Format(Doa.δe(i), "0.0")
            Txtδi(i).Text = Format(Doa.δi(i), "0.0")
            Chk2層(i).Checked = (Doa.SouN(i) > 0)
            TxtΦ2(i).Text = Format(Doa.Φ2(i), "0.0")
            TxtDKyoukai(i).Text = Format(Doa.DKyoukai(i), "0.000")
        Next
        ChkMSindoSw.Checked = (Doa.MSindoSw <> 0)
        TxtMSindo0.Text = Format(Doa.MSindo(0), "0.00")
        TxtMSindo1.Text = Format(Doa.MSindo(1), "0.00")
        If Doa.TeigenSw >= 0 And Doa.TeigenSw <= 2 Then
            CmbTeigenSw.SelectedIndex = Doa.TeigenSw
        Else
            CmbTeigenSw.SelectedIndex = -1
        End If
        TxtTeigenRitu.Text = Format(Doa.TeigenRitu, "0.0")
        Chkθ補正Sw.Checked = (Doa.θ補正Sw <> 0)

        'ω
        Make_Grid_ω(AeC_GRIDω)
        Set_Grid_ω(AeC_GRIDω)

        '受働土圧の直接入力
        ChkDISw.Checked = (Doa.DISw <> 0)
        If HanniJD.JogenSw = 0 Then
            RadioJogen0.Checked = True
        Else
            RadioJogen1.Checked = True
        End If
        TxtJogenHM.Text = Format(HanniJD.JogenHM, "0.000")
        If HanniJD.KagenSw = 0 Then
            RadioKagen0.Checked = True
        Else
            RadioKagen1.Checked = True
        End If
        TxtKagenHM.Text = Format(HanniJD.KagenHM, "0.000")

        For i = 0 To 9
            WNP(i) = Doa.NP(i)
            For j = 0 To BUNPU荷重NMAX - 1
                WY(i, j) = Doa.Y(i, j)
                WP(i, j) = Doa.P(i, j)
            Next
        Next
        CmbCase.Items.Clear()
        For i = 0 To 9
            CmbCase.Items.Add(CStr(i + 1) & " " & Kento(i).Name)
        Next
        ' The grid opens on the case shown on the main form.
        OldCase = CaseNoG
        If OldCase < 0 Or OldCase > 9 Then OldCase = 0
        CmbCase.SelectedIndex = OldCase
        Make_Grid_受働土圧(AeC_GRID受働)
        Set_Grid_受働土圧(AeC_GRID受働, OldCase)

        mb_SetSw = False
        SetEnabled()
    End Sub

    ' Control arrays, index = side.
    Private Function Lblα(ByVal i As Integer) As Label
        Return If(i = 0, Lblα0, Lblα1)
    End Function
    Private Function Txtβ(ByVal i As Integer) As TextBox
        Return If(i = 0, Txtβ0, Txtβ1)
    End Function
    Private Function TxtΦ(ByVal i As Integer) As TextBox
        Return If(i = 0, TxtΦ0, TxtΦ1)
    End Function
    Private Function Txtδ(ByVal i As Integer) As TextBox
        Return If(i = 0, Txtδ0, Txtδ1)
    End Function
    Private Function Txtδe(ByVal i As Integer) As TextBox
        Return If(i = 0, Txtδe0, Txtδe1)
    End Function
    Private Function Txtδi(ByVal i As Integer) As TextBox
        Return If(i = 0, Txtδi0, Txtδi1)
    End Function
    Private Function Chk2層(ByVal i As Integer) As CheckBox
        Return If(i = 0, Chk2層0, Chk2層1)
    End Function
    Private Function TxtΦ2(ByVal i As Integer) As TextBox
        Return If(i = 0, TxtΦ20, TxtΦ21)
    End Function
    Private Function TxtDKyoukai(ByVal i As Integer) As TextBox
        Return If(i = 0, TxtDKyoukai0, TxtDKyoukai1)
    End Function

    ''' <summary>
    ''' Enables the boxes that the switches use: the lower layer with 2層, the seismic
    ''' coefficients with MSindoSw, the rate with a reduction, and the passive input with DISw.
    ''' </summary>
    Private Sub SetEnabled()
        If mb_SetSw Then Exit Sub
        For i As Integer = 0 To 1
            TxtΦ2(i).Enabled = Chk2層(i).Checked
            TxtDKyoukai(i).Enabled = Chk2層(i).Checked
        Next
        TxtMSindo0.Enabled = ChkMSindoSw.Checked
        TxtMSindo1.Enabled = ChkMSindoSw.Checked
        TxtTeigenRitu.Enabled = (CmbTeigenSw.SelectedIndex <> 0)
        GroupBox作用範囲.Enabled = ChkDISw.Checked
        TxtJogenHM.Enabled = RadioJogen1.Checked
        TxtKagenHM.Enabled = RadioKagen1.Checked
        CmbCase.Enabled = ChkDISw.Checked
        AeC_GRID受働.Enabled = ChkDISw.Checked
    End Sub

    Private Sub Switch_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk2層0.CheckedChanged, Chk2層1.CheckedChanged, _
                ChkMSindoSw.CheckedChanged, CmbTeigenSw.SelectedIndexChanged, ChkDISw.CheckedChanged, _
                RadioJogen1.CheckedChanged, RadioKagen1.CheckedChanged
        SetEnabled()
    End Sub

    Private Sub CmbCase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCase.SelectedIndexChanged
        If mb_SetSw Then Exit Sub
        ' The grid is read into the old case before it shows the new one.
        Get_Grid_受働土圧(AeC_GRID受働, OldCase)
        OldCase = CmbCase.SelectedIndex
        Set_Grid_受働土圧(AeC_GRID受働, OldCase)
    End Sub

    Private Sub Make_Grid_ω(ByVal Grid As AEC_GRID)
        ' Column layout: 0 Sw image, 1 name, 2 direction image, 3 ω 海側, 4 ω 陸側.
        Grid.Set_GridofRowCount_TxtAll(5)

        Make_検討ケース列(Grid)

        Grid.RowCount = 10

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowHeadersWidth = 40
        Grid.RowHeadersVisible = True
        Grid.ColumnHeadersHeight = 22
        Grid.ColumnHeadersVisible = True

        Dim ColName() As String = {"", "名称", "方向", "ω 海側", "ω 陸側"}
        Dim COLmax As Integer

        ' Widths total 40 + 44 + 132 + 44 + 2 × 80 = 420 with the row headers.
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

        Grid.StandardTab = True
        Grid.Set_KetaMoji(3, "#0.000", True)
        Grid.Set_KetaMoji(4, "#0.000", True)
    End Sub

    Private Sub Set_Grid_ω(ByVal Grid As AEC_GRID)
        For LINE4 As Integer = 0 To Grid.Rows.Count - 1
            Set_検討ケース(Grid, LINE4)
            Grid.Rows(LINE4).Cells(3).Value = Format(Doa.ωKnt(LINE4, 0), "0.000")
            Grid.Rows(LINE4).Cells(4).Value = Format(Doa.ωKnt(LINE4, 1), "0.000")
        Next
        Grid.Set_GridofCellEditData()
    End Sub

    ''' <summary>
    ''' Y / P grid of the passive pressure of one case, the layout of Make_Grid_他外力分布: the row
    ''' headers number the data rows.
    ''' </summary>
    Private Sub Make_Grid_受働土圧(ByVal Grid As AEC_GRID)
        Dim i As Integer

        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.RowCount = BUNPU荷重NMAX
        Grid.ColumnHeadersHeight = 22
        Grid.ColumnHeadersVisible = True
        Grid.RowHeadersWidth = 41
        Grid.Columns(0).HeaderText = "Y(標高)(m)"
        Grid.Columns(1).HeaderText = "P(kN/m2)"
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 18
        Next
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 90
            Grid.Set_KetaMoji(i, "#0.000", True)
        Next
        Fit_Grid(Grid)
        Grid.TopLeftHeaderCell.Value = "No"
        Grid.AEC_LineNoFlag = True
        Grid.AEC_LineMenuFlag = True
        Grid.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(255, 208, 255, 255)
        Grid.AEC_EnterFlg = True
        Grid.StandardTab = True
    End Sub

    Private Sub Set_Grid_受働土圧(ByVal Grid As AEC_GRID, ByVal KNo As Integer)
        For II As Integer = 0 To Grid.RowCount - 1
            If II <= WNP(KNo) - 1 Then
                Grid.Rows(II).Cells(0).Value = Format$(WY(KNo, II), "0.000")
                Grid.Rows(II).Cells(1).Value = Format$(WP(KNo, II), "0.000")
            Else
                Grid.Rows(II).Cells(0).Value = ""
                Grid.Rows(II).Cells(1).Value = ""
            End If
        Next
        Grid.AEC_RowCount = WNP(KNo)
    End Sub

    ''' <summary>
    ''' Reads the grid into the working copy of case KNo. Only rows with a number in the row
    ''' header count; NP becomes the last numbered row plus one.
    ''' </summary>
    Private Sub Get_Grid_受働土圧(ByVal Grid As AEC_GRID, ByVal KNo As Integer)
        Dim JJ As Integer = 0
        Grid.EndEdit()
        For II As Integer = 0 To Grid.RowCount - 1
            If CInt(Val(Grid.Rows(II).HeaderCell.Value)) > 0 Then
                WY(KNo, II) = funMarume(Val(Grid.Rows(II).Cells(0).Value), 0.001, 0)
                WP(KNo, II) = funMarume(Val(Grid.Rows(II).Cells(1).Value), 0.001, 0)
                JJ = II + 1
            End If
        Next
        WNP(KNo) = JJ
    End Sub

    ''' <summary>
    ''' Stores the box value rounded to mr when it differs from the stored one by more than half
    ''' of mr, and then raises Henkou.
    ''' </summary>
    Private Sub SetD(ByVal Txt As String, ByRef Value As Double, ByVal mr As Double)
        SetV(funMarume(Val(Txt), mr, 0), Value, mr)
    End Sub

    Private Sub SetV(ByVal aVal As Double, ByRef Value As Double, ByVal mr As Double)
        If Math.Abs(aVal - Value) > mr / 2 Then
            Value = aVal
            Henkou = 1
        End If
    End Sub

    ''' <summary>
    ''' Stores a switch as 1 or 0 when its on/off state changed. A stored nonzero value other than
    ''' 1 is kept while it stays on.
    ''' </summary>
    Private Sub SetSw(ByVal OnSw As Boolean, ByRef Sw As Integer)
        If OnSw And Sw = 0 Then
            Sw = 1
            Henkou = 1
        ElseIf Not OnSw And Sw <> 0 Then
            Sw = 0
            Henkou = 1
        End If
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Dim i, j As Integer

        Henkou = 0

        '土圧条件
        SetSw(Radio土圧公式1.Checked, Doa.Siki)
        For i = 0 To 1
            SetD(Txtβ(i).Text, Doa.β(i), 0.1)
            SetD(TxtΦ(i).Text, Doa.Φ(i), 0.1)
            SetD(Txtδ(i).Text, Doa.δ(i), 0.1)
            SetD(Txtδe(i).Text, Doa.δe(i), 0.1)
            SetD(Txtδi(i).Text, Doa.δi(i), 0.1)
            SetSw(Chk2層(i).Checked, Doa.SouN(i))
            SetD(TxtΦ2(i).Text, Doa.Φ2(i), 0.1)
            SetD(TxtDKyoukai(i).Text, Doa.DKyoukai(i), 0.001)
        Next
        SetSw(ChkMSindoSw.Checked, Doa.MSindoSw)
        SetD(TxtMSindo0.Text, Doa.MSindo(0), 0.01)
        SetD(TxtMSindo1.Text, Doa.MSindo(1), 0.01)
        If CmbTeigenSw.SelectedIndex >= 0 And CmbTeigenSw.SelectedIndex <> Doa.TeigenSw Then
            Doa.TeigenSw = CmbTeigenSw.SelectedIndex
            Henkou = 1
        End If
        SetD(TxtTeigenRitu.Text, Doa.TeigenRitu, 0.1)
        SetSw(Chkθ補正Sw.Checked, Doa.θ補正Sw)

        'ω
        AeC_GRIDω.EndEdit()
        For i = 0 To 9
            SetD(CStr(AeC_GRIDω.Rows(i).Cells(3).Value), Doa.ωKnt(i, 0), 0.001)
            SetD(CStr(AeC_GRIDω.Rows(i).Cells(4).Value), Doa.ωKnt(i, 1), 0.001)
        Next

        '受働土圧の直接入力
        SetSw(ChkDISw.Checked, Doa.DISw)
        SetSw(RadioJogen1.Checked, HanniJD.JogenSw)
        SetD(TxtJogenHM.Text, HanniJD.JogenHM, 0.001)
        SetSw(RadioKagen1.Checked, HanniJD.KagenSw)
        SetD(TxtKagenHM.Text, HanniJD.KagenHM, 0.001)
        Get_Grid_受働土圧(AeC_GRID受働, OldCase)
        For i = 0 To 9
            If WNP(i) <> Doa.NP(i) Then
                Doa.NP(i) = WNP(i)
                Henkou = 1
            End If
            For j = 0 To WNP(i) - 1
                SetV(WY(i, j), Doa.Y(i, j), 0.001)
                SetV(WP(i, j), Doa.P(i, j), 0.001)
            Next
        Next

        If Henkou = 1 Then DataFlg = 1
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Closes without writing any value back.
        Me.Close()
    End Sub

    Private Sub Txt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtβ0.Leave, Txtβ1.Leave, TxtΦ0.Leave, TxtΦ1.Leave, _
                Txtδ0.Leave, Txtδ1.Leave, Txtδe0.Leave, Txtδe1.Leave, Txtδi0.Leave, Txtδi1.Leave, TxtΦ20.Leave, TxtΦ21.Leave, _
                TxtTeigenRitu.Leave
        ' Reformats to one decimal when focus leaves.
        sender.Text = Format(Val(sender.Text), "0.0")
    End Sub

    Private Sub Txt_Leave2(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMSindo0.Leave, TxtMSindo1.Leave
        sender.Text = Format(Val(sender.Text), "0.00")
    End Sub

    Private Sub Txt_Leave3(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDKyoukai0.Leave, TxtDKyoukai1.Leave, _
                TxtJogenHM.Leave, TxtKagenHM.Leave
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub
End Class
