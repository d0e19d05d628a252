''' <summary>
''' The grid control of every input and result table: a DataGridView with check-image cells,
''' enable rules, number formats and numbered row headers. Text cell values stay strings.
''' </summary>
Public Class AEC_GRID
    Inherits DataGridView

    ' Set by the designer; the defaults are the designer's values.
    Public AEC_Cell_Col_Flg As Boolean = True
    Public AEC_Cell_EditFlg As Boolean = True               'セル編集可能フラグ (False: rules never make a cell editable)
    Public AEC_Cell_MAX_Value As Double = 0                 '入力範囲 (0/0: no check)
    Public AEC_Cell_MIN_Value As Double = 0
    Public AEC_CellBackColorNotEdit As Color = Color.LightGray
    Public AEC_CellColorCheckOn As Color = Color.LightGreen 'チェックオンの時の色
    Public AEC_CellForeColorNotEdit As Color = Color.Black
    Public AEC_CellPst_ReadOnlyFlg As Boolean = False
    Public AEC_EnterFlg As Boolean = False                  'ｴﾝﾀｰキー移動フラグ
    Public AEC_GridName As String = ""
    Public AEC_Gyo_CFlg As Boolean = False
    Public AEC_Gyo_Nmax As Short = 0
    Public AEC_HelpMsgCtl As Control = Nothing
    Public AEC_HelpMsgFlag As Boolean = False
    Public Aec_Img_Click_Flg As Boolean = True              'a click toggles an image cell
    Public AEC_Img_Enb_Change As Integer = 0                '1: disabled image cells show Img_Enb_False
    Public AEC_KeyCmdDelFlg As Boolean = False
    Public AEC_LeaveEv_Flg As Integer = 0
    Public AEC_LineMenuFlag As Boolean = False              '行ヘッダーメニュースイッチ
    Public AEC_LineNoFlag As Boolean = False                '行ヘッダー行番号スイッチ
    Public AEC_ReadOnly_Flg As Boolean = False
    Public AEC_SelectCellColor_Flg As Boolean = False
    Public AEC_Txt_Enb_Change As Integer = 0

    Private Structure CellTVal
        Dim Tc As Integer       'target column, disabled while ...
        Dim Sc As Integer       '... the trigger column of the same row holds ...
        Dim V As String         '... this text ("True"/"False" for an image column)
    End Structure

    Private m_RowCount As Short = 0
    Private m_TVal As New List(Of CellTVal)
    Private m_Dis As New HashSet(Of DataGridViewCell)       'cells made read-only by the rules
    Private m_ImgF(), m_ImgT(), m_ImgE() As Image           'per column: unchecked, checked, disabled
    Private m_Keta() As String                              'per column: number format
    Private m_Busy As Boolean
    Private m_EditCell As DataGridViewCell                  'the cell being edited
    Private m_Old As Object                                 'its value before the edit
    Private m_MenuRow As Integer
    Private m_Menu As New ContextMenuStrip
    Private WithEvents m_MenuIns As New ToolStripMenuItem("行挿入")
    Private WithEvents m_MenuDel As New ToolStripMenuItem("行削除")

    Public Sub New()
        m_Menu.Items.AddRange(New ToolStripItem() {m_MenuIns, m_MenuDel})
        Init_Cols(0)
    End Sub

    ''' <summary>Number of data rows; with AEC_LineNoFlag the row headers show 1 .. this.</summary>
    Public Property AEC_RowCount() As Short
        Get
            Return m_RowCount
        End Get
        Set(ByVal value As Short)
            m_RowCount = value
            If AEC_LineNoFlag Then Set_LineNo()
        End Set
    End Property

    ''' <summary>Check state of an image cell (row first). Disabling a cell leaves it as it is.</summary>
    Public Property ImgValue(ByVal r As Integer, ByVal c As Integer) As Boolean
        Get
            Return CBool(Rows(r).Cells(c).Tag)
        End Get
        Set(ByVal value As Boolean)
            Rows(r).Cells(c).Tag = value
        End Set
    End Property

    Public WriteOnly Property Img_Val_False(ByVal c As Integer) As Image
        Set(ByVal value As Image)
            m_ImgF(c) = value
        End Set
    End Property

    Public WriteOnly Property Img_Val_True(ByVal c As Integer) As Image
        Set(ByVal value As Image)
            m_ImgT(c) = value
        End Set
    End Property

    Public WriteOnly Property Img_Enb_False(ByVal c As Integer) As Image
        Set(ByVal value As Image)
            m_ImgE(c) = value
        End Set
    End Property

    ' グリッドの元設定: clears the grid and makes n columns (the caller sets RowCount).
    Private Sub Init_Cols(ByVal n As Integer)
        Columns.Clear()
        m_TVal.Clear()
        m_Dis.Clear()
        m_RowCount = 0
        ReDim m_ImgF(n), m_ImgT(n), m_ImgE(n), m_Keta(n)
    End Sub

    Public Sub Set_GridofRowCount_TxtAll(ByVal n As Integer)
        Init_Cols(n)
        For c As Integer = 0 To n - 1
            Columns.Add(New_TextCol())
        Next
    End Sub

    Public Sub Set_GridofRowCount_ImgAll(ByVal n As Integer, ByVal img As Image)
        Init_Cols(n)
        For c As Integer = 0 To n - 1
            Columns.Add(New_ImgCol(img))
        Next
    End Sub

    Private Function New_TextCol() As DataGridViewColumn
        Dim col As New DataGridViewTextBoxColumn
        col.ValueType = GetType(String)
        col.SortMode = DataGridViewColumnSortMode.NotSortable
        Return col
    End Function

    Private Function New_ImgCol(ByVal img As Image) As DataGridViewColumn
        Dim col As New DataGridViewImageColumn
        col.Image = img
        col.DefaultCellStyle.NullValue = img
        col.SortMode = DataGridViewColumnSortMode.NotSortable
        Return col
    End Function

    ' Puts col in place of column c (called before the rows are made).
    Private Sub Set_Col(ByVal c As Integer, ByVal col As DataGridViewColumn)
        Columns.RemoveAt(c)
        Columns.Insert(c, col)
    End Sub

    Public Sub Set_GridofCol_TextBox(ByVal c As Integer)
        Set_Col(c, New_TextCol())
    End Sub

    Public Sub Set_GridofCol_Image(ByVal c As Integer, ByVal img As Image)
        Set_Col(c, New_ImgCol(img))
    End Sub

    ''' <summary>Combo column; items are separated by "|", the cell value is the item text.</summary>
    Public Sub Set_GridofCol_ComboBox(ByVal c As Integer, ByVal items As String)
        Dim col As New DataGridViewComboBoxColumn
        col.Items.AddRange(items.Split("|"c))
        col.ValueType = GetType(String)
        col.SortMode = DataGridViewColumnSortMode.NotSortable
        Set_Col(c, col)
    End Sub

    Public Sub Set_GridofCol_Button(ByVal c As Integer)
        Dim col As New DataGridViewButtonColumn
        col.SortMode = DataGridViewColumnSortMode.NotSortable
        Set_Col(c, col)
    End Sub

    ''' <summary>Number column: only numbers can be typed, and the entry is kept as text in fmt.</summary>
    Public Sub Set_KetaMoji(ByVal c As Integer, ByVal fmt As String, ByVal flg As Boolean)
        ' flg (display only) changes nothing here: the value is the shown text in any case.
        m_Keta(c) = fmt
    End Sub

    Public Sub Set_CellColorSelected(ByVal fore As Color, ByVal back As Color)
        DefaultCellStyle.SelectionForeColor = fore
        DefaultCellStyle.SelectionBackColor = back
    End Sub

    ''' <summary>Cell (row, tc) is read-only while cell (row, sc) holds v. Rules add up.</summary>
    Public Sub Set_CellTVal(ByVal tc As Integer, ByVal sc As Integer, ByVal v As String)
        Dim t As CellTVal
        t.Tc = tc : t.Sc = sc : t.V = v
        m_TVal.Add(t)
    End Sub

    ''' <summary>Applies the rules to every row and colours the cells by their edit state.</summary>
    Public Sub Set_GridofCellEditData()
        For r As Integer = 0 To RowCount - 1
            Set_RowEdit(r)
        Next
    End Sub

    ''' <summary>Shows the image of the cell's state; does nothing on other columns.</summary>
    Public Sub AEC_Set_Image(ByVal r As Integer, ByVal c As Integer)
        If Not TypeOf Columns(c) Is DataGridViewImageColumn Then Exit Sub
        Dim cell As DataGridViewCell = Rows(r).Cells(c)
        If AEC_Img_Enb_Change = 1 And m_Dis.Contains(cell) Then
            cell.Value = m_ImgE(c)
        ElseIf ImgValue(r, c) Then
            cell.Value = m_ImgT(c)
        Else
            cell.Value = m_ImgF(c)
        End If
    End Sub

    Private Function Is_Img(ByVal c As Integer) As Boolean
        Return TypeOf Columns(c) Is DataGridViewImageColumn
    End Function

    ' Rules and colours of one row.
    Private Sub Set_RowEdit(ByVal r As Integer)
        Dim row As DataGridViewRow = Rows(r)
        Dim c As Integer
        Dim dis(ColumnCount - 1) As Boolean
        Dim txt As String
        For Each t As CellTVal In m_TVal
            If t.Tc < ColumnCount And t.Sc < ColumnCount Then
                If Is_Img(t.Sc) Then
                    txt = ImgValue(r, t.Sc).ToString()
                Else
                    txt = CStr(row.Cells(t.Sc).Value)
                End If
                If txt = t.V Then dis(t.Tc) = True
            End If
        Next
        For c = 0 To ColumnCount - 1
            Dim cell As DataGridViewCell = row.Cells(c)
            If dis(c) Then
                cell.ReadOnly = True
                m_Dis.Add(cell)
            ElseIf m_Dis.Remove(cell) And AEC_Cell_EditFlg And Not row.ReadOnly And Not Columns(c).ReadOnly Then
                cell.ReadOnly = False
            End If
            If Is_Img(c) Then
                If ImgValue(r, c) Then
                    cell.Style.BackColor = AEC_CellColorCheckOn
                Else
                    cell.Style.BackColor = Color.Empty
                End If
                AEC_Set_Image(r, c)
            ElseIf cell.ReadOnly Or row.ReadOnly Or Columns(c).ReadOnly Then
                cell.Style.BackColor = AEC_CellBackColorNotEdit
                cell.Style.ForeColor = AEC_CellForeColorNotEdit
            Else
                cell.Style.BackColor = Color.Empty
                cell.Style.ForeColor = Color.Empty
            End If
        Next
        InvalidateRow(r)
    End Sub

    ' A click on an enabled image cell toggles it, before CellClick is raised.
    Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 And Aec_Img_Click_Flg Then
            If Is_Img(e.ColumnIndex) And Not Me.ReadOnly And Not Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly Then
                ImgValue(e.RowIndex, e.ColumnIndex) = Not ImgValue(e.RowIndex, e.ColumnIndex)
                Set_RowEdit(e.RowIndex)
            End If
        End If
        MyBase.OnCellClick(e)
    End Sub

    Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
        If Not m_Busy And e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            If Not Is_Img(e.ColumnIndex) Then
                If m_TVal.Count > 0 Then Set_RowEdit(e.RowIndex)
                If AEC_LineNoFlag Then Set_LineNoByData()
            End If
        End If
        MyBase.OnCellValueChanged(e)
    End Sub

    ' Text cells draw their own text: Mono lays cell text out in whole lines only and drops a line
    ' taller than the cell, which the stand-in for the designer's font is in these rows.
    Protected Overrides Sub OnCellPainting(ByVal e As DataGridViewCellPaintingEventArgs)
        MyBase.OnCellPainting(e)
        If e.Handled Or e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        If Not TypeOf Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn OrElse Rows(e.RowIndex).Cells(e.ColumnIndex).IsInEditMode Then Exit Sub
        e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
        Dim a As Integer = e.CellStyle.Alignment
        Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
        If (a And (2 Or 32 Or 512)) <> 0 Then flags = flags Or TextFormatFlags.HorizontalCenter
        If (a And (4 Or 64 Or 1024)) <> 0 Then flags = flags Or TextFormatFlags.Right
        Dim fore As Color = e.CellStyle.ForeColor
        If (e.State And DataGridViewElementStates.Selected) <> 0 Then fore = e.CellStyle.SelectionForeColor
        Dim rc As New Rectangle(e.CellBounds.X, e.CellBounds.Y, e.CellBounds.Width - 1, e.CellBounds.Height - 1)
        TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), e.CellStyle.Font, rc, fore, flags)
        e.Handled = True
    End Sub

    Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
        e.ThrowException = False
        MyBase.OnDataError(False, e)
    End Sub

    ' Mono makes the binding context on first use and rebinds, which ends a combo edit empty and
    ' moves the current cell to the first one; so it is made with the handle, before any edit.
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        Dim bc As BindingContext = BindingContext
        MyBase.OnHandleCreated(e)
    End Sub

    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        m_EditCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
        m_Old = m_EditCell.Value
        MyBase.OnCellBeginEdit(e)
    End Sub

    ' Number columns: the typed text becomes fmt text; text that is no number, or a number out of
    ' AEC_Cell_MIN_Value .. AEC_Cell_MAX_Value (0/0: no range), is refused and the old value comes back.
    Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
        Dim fmt As String = m_Keta(e.ColumnIndex)
        If fmt IsNot Nothing And e.RowIndex >= 0 Then
            Dim cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim s As String = Trim(CStr(cell.Value))
            If s = "" Then
            ElseIf Not IsNumeric(s) OrElse ((AEC_Cell_MAX_Value <> 0 Or AEC_Cell_MIN_Value <> 0) And _
                    (CDbl(s) > AEC_Cell_MAX_Value Or CDbl(s) < AEC_Cell_MIN_Value)) Then
                Beep()
                cell.Value = m_Old
            ElseIf CStr(cell.Value) <> Format(CDbl(s), fmt) Then
                cell.Value = Format(CDbl(s), fmt)
            End If
        End If
        MyBase.OnCellEndEdit(e)
    End Sub

    Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
        MyBase.OnEditingControlShowing(e)
        RemoveHandler e.Control.KeyPress, AddressOf Keta_KeyPress
        AddHandler e.Control.KeyPress, AddressOf Keta_KeyPress
        If TypeOf e.Control Is ComboBox Then
            RemoveHandler CType(e.Control, ComboBox).SelectionChangeCommitted, AddressOf Combo_Commit
            AddHandler CType(e.Control, ComboBox).SelectionChangeCommitted, AddressOf Combo_Commit
        End If
    End Sub

    ' A combo choice goes into the cell at once, so its rules apply at once (Mono would lose it).
    Private Sub Combo_Commit(ByVal sender As Object, ByVal e As EventArgs)
        m_EditCell.Value = CType(sender, ComboBox).SelectedItem
    End Sub

    ' Number columns take digits, sign and point only.
    Private Sub Keta_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If m_Keta(m_EditCell.ColumnIndex) Is Nothing Then Exit Sub
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or "-+.".IndexOf(e.KeyChar) >= 0) Then
            e.Handled = True
        End If
    End Sub

    ' Row headers "1" .. AEC_RowCount, the other rows blank.
    Private Sub Set_LineNo()
        For r As Integer = 0 To RowCount - 1
            If r < m_RowCount Then
                Rows(r).HeaderCell.Value = CStr(r + 1)
            Else
                Rows(r).HeaderCell.Value = ""
            End If
        Next
    End Sub

    ' AEC_RowCount = last row holding any text, plus one.
    Private Sub Set_LineNoByData()
        Dim n As Integer = 0
        For r As Integer = 0 To RowCount - 1
            For c As Integer = 0 To ColumnCount - 1
                If Not Is_Img(c) AndAlso CStr(Rows(r).Cells(c).Value) <> "" Then n = r + 1
            Next
        Next
        AEC_RowCount = n
    End Sub

    ' Enter moves right, then to the first column of the next row.
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If AEC_EnterFlg And keyData = Keys.Enter And CurrentCell IsNot Nothing Then
            EndEdit()
            Dim c As Integer = CurrentCell.ColumnIndex + 1
            Dim r As Integer = CurrentCell.RowIndex
            If c >= ColumnCount Then c = 0 : r += 1
            If r < RowCount Then CurrentCell = Me(c, r)
            Return True
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        If AEC_EnterFlg And e.KeyData = Keys.Enter Then Return ProcessDialogKey(e.KeyData)
        Return MyBase.ProcessDataGridViewKey(e)
    End Function

    ' 行ヘッダーメニュー: right click on a row header inserts or deletes a row.
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Dim h As DataGridView.HitTestInfo = HitTest(e.X, e.Y)
        If AEC_LineMenuFlag And e.Button = MouseButtons.Right And h.Type = DataGridViewHitTestType.RowHeader Then
            m_MenuRow = h.RowIndex
            m_MenuIns.Enabled = m_RowCount < RowCount
            m_Menu.Show(Me, e.Location)
        End If
    End Sub

    Private Sub m_MenuIns_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_MenuIns.Click
        Move_Rows(m_MenuRow, 1)
    End Sub

    Private Sub m_MenuDel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_MenuDel.Click
        Move_Rows(m_MenuRow, -1)
    End Sub

    ' Inserts (d = 1) or deletes (d = -1) row r by moving the values below it.
    Private Sub Move_Rows(ByVal r As Integer, ByVal d As Integer)
        Dim i, c As Integer
        EndEdit()
        m_Busy = True
        If d > 0 Then
            For i = RowCount - 1 To r + 1 Step -1
                For c = 0 To ColumnCount - 1
                    Rows(i).Cells(c).Value = Rows(i - 1).Cells(c).Value
                Next
            Next
            For c = 0 To ColumnCount - 1
                Rows(r).Cells(c).Value = ""
            Next
        Else
            For i = r To RowCount - 2
                For c = 0 To ColumnCount - 1
                    Rows(i).Cells(c).Value = Rows(i + 1).Cells(c).Value
                Next
            Next
            For c = 0 To ColumnCount - 1
                Rows(RowCount - 1).Cells(c).Value = ""
            Next
        End If
        m_Busy = False
        Set_LineNoByData()
    End Sub

End Class
