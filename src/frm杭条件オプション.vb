' Dialog that edits pile-option settings held on the shared Kui object. Loading copies Kui's
' switches into check boxes and radio buttons, and copies its three-element numeric arrays into
' trios of text boxes shown with one decimal. OK reads every control back, writes a value only
' when it differs from Kui, and sets the shared DataFlg to 1 for each change before closing.
' Cancel closes without touching Kui. Shared Leave and MouseDown handlers reformat entries and
' select their text.
Imports AECLicense.AecLic
Public Class frm杭条件オプション
    Private Sub frm土質条件オプション_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim txtTemp(2) As TextBox

        ' Each mapping treats only the listed value specially: any other stored value shows the
        ' last choice, e.g. SentanPtn_H = 5 selects Radio先端変位2. OK then stores it back normalised
        ' (2 in that example).
        If Kui.仮想固定点法Sw = 0 Then
            Me.Check仮想固定点法Sw.Checked = False
        Else
            Me.Check仮想固定点法Sw.Checked = True
        End If


        If Kui.SentanPtn_H = 0 Then
            Me.Radio先端変位0.Checked = True
        ElseIf Kui.SentanPtn_H = 1 Then
            Me.Radio先端変位1.Checked = True
        Else
            Me.Radio先端変位2.Checked = True
        End If

        If Kui.SentanPtn_F = 0 Then
            Me.Radio先端フレーム0.Checked = True
        Else
            Me.Radio先端フレーム1.Checked = True
        End If

        ' One three-slot TextBox array is reused so that the same loop copies each Kui array into
        ' its own trio of boxes; slot i always pairs with array index i.
        txtTemp(0) = txtAlfa40
        txtTemp(1) = txtAlfa41
        txtTemp(2) = txtAlfa42

        For i = 0 To 2
            txtTemp(i).Text = Format(Kui.AlfaofKh4(i), "0.0")
        Next

        txtTemp(0) = txtAlfa50
        txtTemp(1) = txtAlfa51
        txtTemp(2) = txtAlfa52

        For i = 0 To 2
            txtTemp(i).Text = Format(Kui.AlfaofKh5(i), "0.0")
        Next

        ' Shown with one decimal here, but OK rounds X to a whole number before storing it.
        Me.TxtX.Text = Format(Kui.XofKh6, "0.0")

        If Kui.KT_TeiDanSw = 1 Then
            Me.CheckSTD.Checked = True
        Else
            Me.CheckSTD.Checked = False
        End If

        txtTemp(0) = TxtSTD00
        txtTemp(1) = TxtSTD10
        txtTemp(2) = TxtSTD20

        For i = 0 To 2
            txtTemp(i).Text = Format(Kui.KT_Osikomi_TeidanL(i), "0.0")
        Next

        txtTemp(0) = TxtSTD01
        txtTemp(1) = TxtSTD11
        txtTemp(2) = TxtSTD21

        For i = 0 To 2
            txtTemp(i).Text = Format(Kui.KT_Hikinuki_TeidanL(i), "0.0")
        Next

        If Kui.KT_AB = 0 Then
            Me.Radio杭頭部方法A.Checked = True
        Else
            Me.Radio杭頭部方法B.Checked = True
        End If

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Nothing is written to Kui or DataFlg on this path, so all edits are discarded.
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Dim txtTemp(2) As TextBox
        Dim i As Integer
        Dim aVal As Double
        ' Values are compared with this tolerance rather than exactly, so a re-entered Double that
        ' matches the stored one does not mark the data as changed.
        Const Tol As Double = 0.001

        If Me.Check仮想固定点法Sw.Checked = True Then
            If Kui.仮想固定点法Sw <> 1 Then
                Kui.仮想固定点法Sw = 1
                DataFlg = 1
            End If
        Else
            If Kui.仮想固定点法Sw <> 0 Then
                Kui.仮想固定点法Sw = 0
                DataFlg = 1
            End If
        End If

        If Me.Radio先端変位0.Checked = True Then
            If Kui.SentanPtn_H <> 0 Then
                Kui.SentanPtn_H = 0
                DataFlg = 1
            End If
        ElseIf Me.Radio先端変位1.Checked = True Then
            If Kui.SentanPtn_H <> 1 Then
                Kui.SentanPtn_H = 1
                DataFlg = 1
            End If
        Else
            If Kui.SentanPtn_H <> 2 Then
                Kui.SentanPtn_H = 2
                DataFlg = 1
            End If
        End If

        If Me.Radio先端フレーム0.Checked = True Then
            If Kui.SentanPtn_F <> 0 Then
                Kui.SentanPtn_F = 0
                DataFlg = 1
            End If
        Else
            If Kui.SentanPtn_F <> 1 Then
                Kui.SentanPtn_F = 1
                DataFlg = 1
            End If
        End If


        ' Val reads only the leading numeric part and gives 0 for non-numeric text, and Math.Round
        ' uses banker's rounding: "2.5" becomes 2 and "0.4" becomes 0, which fails the check
        ' below.
        aVal = Math.Round(Val(Me.TxtX.Text), 0)
        ' The switch and radio settings above are already written to Kui by the time this exits,
        ' and the form stays open for correction.
        If Math.Abs(aVal) < Tol Then 'データが無効ならば関数から抜ける
            MsgBox("Xに無効な値(0)が入力されています。データを確認してください！", MsgBoxStyle.Exclamation, "データエラー")
            Exit Sub
        End If
        If Math.Abs(aVal - Kui.XofKh6) > Tol Then
            Kui.XofKh6 = aVal
            DataFlg = 1
        End If

        txtTemp(0) = txtAlfa40
        txtTemp(1) = txtAlfa41
        txtTemp(2) = txtAlfa42

        For i = 0 To 2
            ' Rounding to one decimal can overwrite a value the user never touched: a stored 1.23
            ' was shown as "1.2", rounds to 1.2, differs by 0.03, so Kui receives 1.2 and DataFlg
            ' is set.
            aVal = Math.Round(Val(txtTemp(i).Text), 1)
            If Math.Abs(aVal - Kui.AlfaofKh4(i)) > Tol Then
                Kui.AlfaofKh4(i) = aVal
                DataFlg = 1
            End If
        Next

        txtTemp(0) = txtAlfa50
        txtTemp(1) = txtAlfa51
        txtTemp(2) = txtAlfa52

        For i = 0 To 2
            aVal = Math.Round(Val(txtTemp(i).Text), 1)
            If Math.Abs(aVal - Kui.AlfaofKh5(i)) > Tol Then
                Kui.AlfaofKh5(i) = aVal
                DataFlg = 1
            End If
        Next

        If Me.CheckSTD.Checked = True Then
            If Kui.KT_TeiDanSw <> 1 Then
                Kui.KT_TeiDanSw = 1
                DataFlg = 1
            End If
        Else
            If Kui.KT_TeiDanSw <> 0 Then
                Kui.KT_TeiDanSw = 0
                DataFlg = 1
            End If
        End If

        txtTemp(0) = TxtSTD00
        txtTemp(1) = TxtSTD10
        txtTemp(2) = TxtSTD20

        For i = 0 To 2
            aVal = Math.Round(Val(txtTemp(i).Text), 1)
            If Math.Abs(aVal - Kui.KT_Osikomi_TeidanL(i)) > Tol Then
                Kui.KT_Osikomi_TeidanL(i) = aVal
                DataFlg = 1
            End If
        Next

        txtTemp(0) = TxtSTD01
        txtTemp(1) = TxtSTD11
        txtTemp(2) = TxtSTD21

        For i = 0 To 2
            aVal = Math.Round(Val(txtTemp(i).Text), 1)
            If Math.Abs(aVal - Kui.KT_Hikinuki_TeidanL(i)) > Tol Then
                Kui.KT_Hikinuki_TeidanL(i) = aVal
                DataFlg = 1
            End If
        Next

        If Me.Radio杭頭部方法A.Checked = True Then
            If Kui.KT_AB <> 0 Then
                Kui.KT_AB = 0
                DataFlg = 1
                ' frmMain's group box and radio are updated only when KT_AB actually changes,
                ' keeping the main form in step with this dialog's choice.
                frmMain.GroupBox方法AB.Visible = False
                frmMain.Radio杭頭部方法A.Checked = True
            End If
        Else
            If Kui.KT_AB <> 1 Then
                Kui.KT_AB = 1
                DataFlg = 1
                frmMain.GroupBox方法AB.Visible = True
                frmMain.Radio杭頭部方法B.Checked = True
            End If
        End If

        Me.Close()

    End Sub

    Private Sub txt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAlfa40.Leave, txtAlfa41.Leave, txtAlfa42.Leave, _
                                                                                    txtAlfa50.Leave, txtAlfa51.Leave, txtAlfa52.Leave, _
                                                                                    TxtSTD00.Leave, TxtSTD01.Leave, TxtSTD10.Leave, TxtSTD11.Leave, _
                                                                                    TxtSTD20.Leave, TxtSTD21.Leave, TxtX.Leave
        ' Late-bound access through Object; text that Val cannot read becomes "0.0", and "3"
        ' becomes "3.0", so each box matches the format Load uses.
        sender.Text = Format(Val(sender.Text), "0.0")
    End Sub


    Private Sub txt_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAlfa40.MouseDown, txtAlfa41.MouseDown, txtAlfa42.MouseDown, _
                                                                                    txtAlfa50.MouseDown, txtAlfa51.MouseDown, txtAlfa52.MouseDown, _
                                                                                    TxtSTD00.MouseDown, TxtSTD01.MouseDown, TxtSTD10.MouseDown, TxtSTD11.MouseDown, _
                                                                                    TxtSTD20.MouseDown, TxtSTD21.MouseDown, TxtX.MouseDown
        ' Selecting everything on click lets a new number replace the old one instead of being
        ' typed into it.
        sender.SelectAll()
    End Sub

    
End Class
