' Lets the user edit three rows of settings held in the shared Kui data, each row with a diameter
' choice, a c value and a count. Load fills the controls from Kui and Tek. Button3 writes back
' only the values that differ and sets DataFlg to 1 when anything changed. Button4 closes without
' writing. Button1 previews a per-row quantity, and Button2 runs a check calculation on fixed
' inputs through Cal_Sg.
Imports WindowsApplication1.Hensu

Public Class frm方法B詳細

    Private Sub frm方法B詳細_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim Cmb(2) As ComboBox
        Dim Lbl(2) As Label
        Dim txt(2) As TextBox

        Cmb(0) = Cmb鉄筋径1
        Cmb(1) = Cmb鉄筋径2
        Cmb(2) = Cmb鉄筋径3

        For i = 0 To 2
            Cmb(i).Items.Clear()
            ' Each list gets the same 13 entries, Tek.Kei(0) to Tek.Kei(12), so KT_Idx must be -1
            ' (no selection) or 0 to 12, or setting SelectedIndex throws.
            For j = 0 To 12
                Cmb(i).Items.Add(Tek.Kei(j))
            Next
            Cmb(i).SelectedIndex = Kui.KT_Idx(i)
        Next

        Lbl(0) = LblD1
        Lbl(1) = LblD2
        Lbl(2) = LblD3
        For i = 0 To 2
            ' Shows the value scaled by 1000, for example 0.6 becomes "600.0".
            Lbl(i).Text = Format(Kui.K_GaikeiValue(i) * 1000, "0.0")
        Next

        Lbl(0) = Lblr1
        Lbl(1) = Lblr2
        Lbl(2) = Lblr3
        For i = 0 To 2
            ' Half the scaled value plus 100, for example 0.6 gives 300 + 100, shown as "400.0".
            Lbl(i).Text = Format((Kui.K_GaikeiValue(i) * 1000 / 2) + 100, "0.0")
        Next

        txt(0) = Txtc1
        txt(1) = Txtc2
        txt(2) = Txtc3
        For i = 0 To 2
            txt(i).Text = Format(Kui.KT_c(i), "0.0")
        Next

        txt(0) = Txt本数1
        txt(1) = Txt本数2
        txt(2) = Txt本数3
        For i = 0 To 2
            txt(i).Text = Format(Kui.KT_Hon(i), "0")
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim i As Integer
        Dim wtc As Double
        Dim wThon As Integer
        Dim Cmb(2) As ComboBox
        Dim txt() As TextBox

        Cmb(0) = Cmb鉄筋径1
        Cmb(1) = Cmb鉄筋径2
        Cmb(2) = Cmb鉄筋径3
        For i = 0 To 2
            ' Only a changed index raises DataFlg, and nothing here resets it to 0, so an earlier
            ' change stays flagged.
            If Cmb(i).SelectedIndex <> Kui.KT_Idx(i) Then
                Kui.KT_Idx(i) = Cmb(i).SelectedIndex
                DataFlg = 1
            End If
        Next

        ReDim txt(2)
        txt(0) = Txtc1
        txt(1) = Txtc2
        txt(2) = Txtc3
        For i = 0 To 2
            ' Non-numeric text reads as 0. Rounding to one decimal, plus the 0.01 tolerance, keeps
            ' small floating-point differences from counting as an edit.
            wtc = Math.Round(Val(txt(i).Text), 1)
            If Math.Abs(wtc - Kui.KT_c(i)) > 0.01 Then
                Kui.KT_c(i) = wtc
                DataFlg = 1
            End If
        Next

        txt(0) = Txt本数1
        txt(1) = Txt本数2
        txt(2) = Txt本数3
        For i = 0 To 2
            ' Val returns a Double, and assigning it to an Integer rounds half to even, so "2.5"
            ' stores 2.
            wThon = Val(txt(i).Text)
            If Math.Abs(wThon - Kui.KT_Hon(i)) > 0 Then
                Kui.KT_Hon(i) = wThon
                DataFlg = 1
            End If
        Next
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Txtrs1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txtc1.Leave, Txtc2.Leave, Txtc3.Leave
        ' Normalises the text on leaving the box, so "12.34" becomes "12.3" and "abc" becomes
        ' "0.0".
        sender.text = Format(Val(sender.text), "0.0")
    End Sub

    Private Sub Txt本数1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt本数1.Leave, Txt本数2.Leave, Txt本数3.Leave
        sender.text = Format(Val(sender.text), "0")
    End Sub

    Private Sub Txt本数1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txtc1.MouseDown, Txtc2.MouseDown, Txtc3.MouseDown, Txt本数1.MouseDown, Txt本数2.MouseDown, Txt本数3.MouseDown
        ' Selects the whole entry on click, so typing replaces it.
        sender.SelectAll()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Lbl() As Label
        Dim Cmb() As ComboBox
        Dim Txt() As TextBox

        ReDim Lbl(2)
        ReDim Cmb(2)
        ReDim txt(2)

        Lbl(0) = Lbl鉄筋量1
        Lbl(1) = Lbl鉄筋量2
        Lbl(2) = Lbl鉄筋量3
        Cmb(0) = Cmb鉄筋径1
        Cmb(1) = Cmb鉄筋径2
        Cmb(2) = Cmb鉄筋径3
        txt(0) = Txt本数1
        txt(1) = Txt本数2
        txt(2) = Txt本数3
        Dim i As Integer
        For i = 0 To 2
            ' A row with no diameter chosen gets a blank result instead of an index error in
            ' Tek.Dan.
            If Cmb(i).SelectedIndex < 0 Then
                Lbl(i).Text = ""
                Continue For
            End If
            Dim Kei As Double = Tek.Dan(Cmb(i).SelectedIndex)
            Dim Hon As Integer = Val(txt(i).Text)
            ' For example, a Tek.Dan entry of 1.267 with 3 bars gives 380.1, shown as "380".
            Lbl(i).Text = Format(Kei * Hon * 100, "0")
        Next

    End Sub
    '---------------------------------------------------------------------
    'チェック用計算
    '---------------------------------------------------------------------
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim r, rs As Double
        Dim S鉄筋量_mm2 As Double
        Const π As Double = Math.PI
        Dim s鉄筋量_cm2 As Double
        Dim c鉄筋量_cm2 As Double
        Dim Hbai As Double
        Dim Σs As Double
        Const Σc As Double = 15
        Dim Λ As Double
        Dim S換算 As Double

        ' All inputs are fixed constants, so the result never depends on what is entered on the
        ' form.
        S鉄筋量_mm2 = 505.4
        Hbai = 1281.6 '鉄筋・コンクリートの弾性係数比　
        r = 0.6 '半径	r
        rs = r - 0.17  '鉄筋までの距離　rs



        Dim α, c, s, Ys, Yc, Xs As Double
        Σs = S鉄筋量_mm2 / Hbai
        c鉄筋量_cm2 = Σs / r
        S換算 = S鉄筋量_mm2 + Hbai * r  'コンクリート換算断面積
        s鉄筋量_cm2 = 0.009290000000000001
        Λ = s鉄筋量_cm2 / (π * (r) ^ 2)

        ' α, c, s, Yc and Ys get values in this method only through this call.
        Call Cal_Sg(Hbai, S換算, r, rs, Σc, Λ, c鉄筋量_cm2, α, c, s, Yc, Ys)
        ' With r = 0.6 and rs = 0.43, the multiplier is 600 + 430 = 1030, split by the ratio
        ' c/(c+s).
        Xs = (c / (c + s)) * ((r * 1000) + (rs * 1000))

        Lblα.Text = α
        Lblc.Text = c
        Lbls.Text = s
        LblZc.Text = Yc
        LblZs.Text = Ys
        LblX.Text = Xs
    End Sub
End Class
