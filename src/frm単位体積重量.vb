Public Class frm単位体積重量
    ''' <summary>
    ''' Edits the unit weights in TJ (kN/m3): the seawater W, the back soil for the earth
    ''' pressure per side (index 0 海側, 1 陸側) and layer, and the five weights of the bearing
    ''' calculation. Opened from both 詳細 buttons of the 単位体積重量 groups.
    ''' </summary>
    Private Sub frm単位体積重量_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        TxtW.Text = Format(TJ.W, "0.000")

        For i = 0 To 1
            TxtDosou(0, i).Text = Format(TJ.DosouH(i), "0.000")
            TxtDosou(1, i).Text = Format(TJ.DosouS(i), "0.000")
            TxtDosou(2, i).Text = Format(TJ.DosouW(i), "0.000")
            TxtDosou(3, i).Text = Format(TJ.DosouH2(i), "0.000")
            TxtDosou(4, i).Text = Format(TJ.DosouS2(i), "0.000")
            TxtDosou(5, i).Text = Format(TJ.DosouW2(i), "0.000")
        Next

        For i = 0 To 4
            TxtSiji(0, i).Text = Format(TJ.SijiS(i), "0.000")
            TxtSiji(1, i).Text = Format(TJ.SijiW(i), "0.000")
        Next
    End Sub

    ''' <summary>
    ''' Text box of the soil weight: k 0..2 = 飽和/湿潤/水中 of the upper layer, 3..5 the same of the
    ''' lower layer; i = side.
    ''' </summary>
    Private Function TxtDosou(ByVal k As Integer, ByVal i As Integer) As TextBox
        Dim txtTemp() As TextBox
        If i = 0 Then
            txtTemp = {TxtDosouH0, TxtDosouS0, TxtDosouW0, TxtDosouH2_0, TxtDosouS2_0, TxtDosouW2_0}
        Else
            txtTemp = {TxtDosouH1, TxtDosouS1, TxtDosouW1, TxtDosouH2_1, TxtDosouS2_1, TxtDosouW2_1}
        End If
        Return txtTemp(k)
    End Function

    ''' <summary>
    ''' Text box of the bearing weight: k 0 = 湿潤 (SijiS), 1 = 水中 (SijiW); i = 0..4.
    ''' </summary>
    Private Function TxtSiji(ByVal k As Integer, ByVal i As Integer) As TextBox
        Dim txtTemp() As TextBox
        If k = 0 Then
            txtTemp = {TxtSijiS0, TxtSijiS1, TxtSijiS2, TxtSijiS3, TxtSijiS4}
        Else
            txtTemp = {TxtSijiW0, TxtSijiW1, TxtSijiW2, TxtSijiW3, TxtSijiW4}
        End If
        Return txtTemp(i)
    End Function

    ''' <summary>
    ''' Stores the rounded value of the box when it differs from the stored one, and then raises
    ''' DataFlg.
    ''' </summary>
    Private Sub SetValue(ByVal Txt As TextBox, ByRef Value As Double)
        Dim aVal As Double = funMarume(Val(Txt.Text), 0.001, 0)
        If Math.Abs(aVal - Value) > 0.0005 Then
            Value = aVal
            DataFlg = 1
        End If
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Closes without writing any value back.
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Dim i As Integer

        SetValue(TxtW, TJ.W)

        For i = 0 To 1
            SetValue(TxtDosou(0, i), TJ.DosouH(i))
            SetValue(TxtDosou(1, i), TJ.DosouS(i))
            SetValue(TxtDosou(2, i), TJ.DosouW(i))
            SetValue(TxtDosou(3, i), TJ.DosouH2(i))
            SetValue(TxtDosou(4, i), TJ.DosouS2(i))
            SetValue(TxtDosou(5, i), TJ.DosouW2(i))
        Next

        For i = 0 To 4
            SetValue(TxtSiji(0, i), TJ.SijiS(i))
            SetValue(TxtSiji(1, i), TJ.SijiW(i))
        Next

        Me.Close()
    End Sub

    Private Sub txt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtW.Leave, _
                TxtDosouH0.Leave, TxtDosouS0.Leave, TxtDosouW0.Leave, TxtDosouH1.Leave, TxtDosouS1.Leave, TxtDosouW1.Leave, _
                TxtDosouH2_0.Leave, TxtDosouS2_0.Leave, TxtDosouW2_0.Leave, TxtDosouH2_1.Leave, TxtDosouS2_1.Leave, TxtDosouW2_1.Leave, _
                TxtSijiS0.Leave, TxtSijiS1.Leave, TxtSijiS2.Leave, TxtSijiS3.Leave, TxtSijiS4.Leave, _
                TxtSijiW0.Leave, TxtSijiW1.Leave, TxtSijiW2.Leave, TxtSijiW3.Leave, TxtSijiW4.Leave
        ' Reformats to three decimals when focus leaves. Text Val cannot read as a number shows as
        ' 0.000.
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub

End Class
