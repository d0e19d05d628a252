' Partial frmMain code that drives the 杭頭部 input area. SetWhiteGray杭頭部グリッド turns grid rows white
' and editable or gray and read-only, using a tag and a flag, then runs a second masking pass that
' depends on Jo.Kento方法. Two buttons refresh DataFlg from GetValue(1) only while it is 0, call
' GetValue(0), then open a load-factor dialog modally. Radio-button and check-box handlers enable
' or disable related inputs, and two more buttons only open dialogs.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tag chooses the rows: 0 → rows 1-2, 3 → rows 3-4, 10 → rows 1, 2, 5 and 6, 11 → rows
    ''' 10-12, 13 → rows 7-9. Any other tag skips this first pass. Flg True makes those cells white
    ''' and editable, and False makes them gray and read-only, in every column. Rows up to index 12
    ''' are always touched later, so Grid needs at least 13 rows or indexing fails.
    ''' </summary>
    Public Sub SetWhiteGray杭頭部グリッド(ByVal Grid As AEC_GRID, ByVal tag As Integer, ByVal Flg As Boolean)
        Dim i As Integer
        If tag = 0 Then
            For i = 0 To Grid.Columns.Count - 1
                If Flg = True Then
                    Grid.Rows(1).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(1).Cells(i).ReadOnly = False
                    Grid.Rows(2).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(2).Cells(i).ReadOnly = False
                Else
                    Grid.Rows(1).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(1).Cells(i).ReadOnly = True
                    Grid.Rows(2).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(2).Cells(i).ReadOnly = True
                End If
            Next i
        ElseIf tag = 3 Then
            For i = 0 To Grid.Columns.Count - 1
                If Flg = True Then
                    Grid.Rows(3).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(3).Cells(i).ReadOnly = False
                    Grid.Rows(4).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(4).Cells(i).ReadOnly = False
                Else
                    Grid.Rows(3).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(3).Cells(i).ReadOnly = True
                    Grid.Rows(4).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(4).Cells(i).ReadOnly = True
                End If
            Next i
        ElseIf tag = 10 Then
            For i = 0 To Grid.Columns.Count - 1
                If Flg = True Then
                    Grid.Rows(1).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(1).Cells(i).ReadOnly = False
                    Grid.Rows(2).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(2).Cells(i).ReadOnly = False
                    Grid.Rows(5).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(5).Cells(i).ReadOnly = False
                    Grid.Rows(6).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(6).Cells(i).ReadOnly = False
                Else
                    Grid.Rows(1).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(1).Cells(i).ReadOnly = True
                    Grid.Rows(2).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(2).Cells(i).ReadOnly = True
                    Grid.Rows(5).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(5).Cells(i).ReadOnly = True
                    Grid.Rows(6).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(6).Cells(i).ReadOnly = True
                End If
            Next i
        ElseIf tag = 11 Then
            For i = 0 To Grid.Columns.Count - 1
                If Flg = True Then
                    Grid.Rows(10).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(10).Cells(i).ReadOnly = False
                    Grid.Rows(11).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(11).Cells(i).ReadOnly = False
                    Grid.Rows(12).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(12).Cells(i).ReadOnly = False
                Else
                    Grid.Rows(10).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(10).Cells(i).ReadOnly = True
                    Grid.Rows(11).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(11).Cells(i).ReadOnly = True
                    Grid.Rows(12).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(12).Cells(i).ReadOnly = True
                End If
            Next i
        ElseIf tag = 13 Then
            For i = 0 To Grid.Columns.Count - 1
                If Flg = True Then
                    Grid.Rows(7).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(7).Cells(i).ReadOnly = False
                    Grid.Rows(8).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(8).Cells(i).ReadOnly = False
                    Grid.Rows(9).Cells(i).Style.BackColor = Color.White
                    Grid.Rows(9).Cells(i).ReadOnly = False
                Else
                    Grid.Rows(7).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(7).Cells(i).ReadOnly = True
                    Grid.Rows(8).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(8).Cells(i).ReadOnly = True
                    Grid.Rows(9).Cells(i).Style.BackColor = Color.Gray
                    Grid.Rows(9).Cells(i).ReadOnly = True
                End If
            Next i
        End If

        ' This second pass ignores Flg and overrides the first. When Jo.Kento方法 is 0 or tag is
        ' below 10, rows 5-12 become gray and read-only; otherwise rows 3-4 do. Example: tag 10,
        ' Flg True and Kento方法 0 leave only rows 1-2 editable, because rows 5-6 are grayed again
        ' here. With Kento方法 1, rows 1, 2, 5 and 6 stay editable.
        If Jo.Kento方法 = 0 Or tag < 10 Then
            For i = 0 To Grid.Columns.Count - 1
                Grid.Rows(5).Cells(i).Style.BackColor = Color.Gray
                Grid.Rows(6).Cells(i).Style.BackColor = Color.Gray
                Grid.Rows(7).Cells(i).Style.BackColor = Color.Gray
                Grid.Rows(8).Cells(i).Style.BackColor = Color.Gray
                Grid.Rows(9).Cells(i).Style.BackColor = Color.Gray
                Grid.Rows(10).Cells(i).Style.BackColor = Color.Gray
                Grid.Rows(11).Cells(i).Style.BackColor = Color.Gray
                Grid.Rows(12).Cells(i).Style.BackColor = Color.Gray
                Grid.Rows(5).Cells(i).ReadOnly = True
                Grid.Rows(6).Cells(i).ReadOnly = True
                Grid.Rows(7).Cells(i).ReadOnly = True
                Grid.Rows(8).Cells(i).ReadOnly = True
                Grid.Rows(9).Cells(i).ReadOnly = True
                Grid.Rows(10).Cells(i).ReadOnly = True
                Grid.Rows(11).Cells(i).ReadOnly = True
                Grid.Rows(12).Cells(i).ReadOnly = True
            Next i
        Else
            For i = 0 To Grid.Columns.Count - 1
                Grid.Rows(3).Cells(i).Style.BackColor = Color.Gray
                Grid.Rows(4).Cells(i).Style.BackColor = Color.Gray
                Grid.Rows(3).Cells(i).ReadOnly = True
                Grid.Rows(4).Cells(i).ReadOnly = True
            Next i
        End If

    End Sub

    Private Sub Btn荷重係数杭頭部メイン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn荷重係数杭頭部メイン.Click

        ' DataFlg is replaced by GetValue(1)'s result only while it is still 0, so a nonzero flag
        ' set earlier survives. GetValue(0) then runs with its result discarded before the dialog
        ' opens modally.
        If DataFlg = 0 Then
            DataFlg = GetValue(1)
        End If

        '入力のチェック
        Call GetValue(0)

        frm荷重係数杭頭部.ShowDialog()

    End Sub

    Private Sub Btn荷重係数杭頭部他外力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn荷重係数杭頭部他外力.Click

        ' Same order as the main button: refresh DataFlg only when it is 0, call GetValue(0), then
        ' show the dialog modally.
        If DataFlg = 0 Then
            DataFlg = GetValue(1)
        End If

        '入力のチェック
        Call GetValue(0)

        frm荷重係数杭頭部他外力.ShowDialog()

    End Sub

    ''' <summary>
    ''' Bound to both radios, so it runs when either one is checked or unchecked. The outcome
    ''' follows which radio raised the event, not its Checked value, and only an event from
    ''' RadioZcaLimitSw1 enables TxtZcaLimit.
    ''' </summary>
    Private Sub RadioZcaLimitSw0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioZcaLimitSw1.CheckedChanged, RadioZcaLimitSw0.CheckedChanged
        Dim MyRadio As RadioButton


        MyRadio = CType(sender, RadioButton)
        If MyRadio.Name = RadioZcaLimitSw0.Name Then
            TxtZcaLimit.Enabled = False
        Else
            TxtZcaLimit.Enabled = True
        End If
    End Sub

    Private Sub chk杭頭部RootSw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk杭頭部RootSw.CheckedChanged

        ' sender is used late-bound as Object. The tab page and both group boxes always take the
        ' check box's state together.
        If sender.Checked = True Then
            TabPage杭頭部.Enabled = True
            GroupBox鉄筋.Enabled = True
            GroupBoxコンクリート.Enabled = True
        Else
            TabPage杭頭部.Enabled = False
            GroupBox鉄筋.Enabled = False
            GroupBoxコンクリート.Enabled = False
        End If

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Opened modally; nothing is read back here.
        frm方法B詳細.ShowDialog()
    End Sub

    Private Sub RadioBanatuForFrameSw0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioBanatuForFrameSw1.CheckedChanged, RadioBanatuForFrameSw0.CheckedChanged

        Dim MyRadio As RadioButton


        MyRadio = CType(sender, RadioButton)
        ' Same sender-name rule as the ZcaLimit radios: only an event from RadioBanatuForFrameSw1
        ' enables txtBanatuForFrameValue.
        If MyRadio.Name = RadioBanatuForFrameSw0.Name Then
            txtBanatuForFrameValue.Enabled = False
        Else
            txtBanatuForFrameValue.Enabled = True
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Modal; no result is read.
        frm杭浮力用水位.ShowDialog()
    End Sub

End Class
