' Shows earth-pressure parameters for two sides (index 0 and 1) in the form's labels, with one
' decimal place for β, Φ and δ, three for ωKnt, and upper/lower Φ captions plus Φ2 when SouN is
' nonzero.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KNo selects the row of ωKnt and must be a valid first index, or the array access throws.
    ''' </summary>
    Public Sub SetDoatuPara_Label(ByVal KNo As Integer)
        Label125.Text = Format(Doa.β(0), "0.0")
        Label145.Text = Format(Doa.β(1), "0.0")

        Label134.Text = Format(Doa.Φ(0), "0.0")
        Label144.Text = Format(Doa.Φ(1), "0.0")

        Label139.Text = Format(Doa.ωKnt(KNo, 0), "0.000")
        Label142.Text = Format(Doa.ωKnt(KNo, 1), "0.000")

        Label136.Text = Format(Doa.δ(0), "0.0")
        Label143.Text = Format(Doa.δ(1), "0.0")

        ' A zero SouN shows a single Φ caption and blanks the lower-Φ caption and value.
        If Doa.SouN(0) = 0 Then
            Label119.Text = "Φ"
            Label212.Text = ""
            Label211.Text = ""
        Else
            Label119.Text = "Φ上"
            Label212.Text = "Φ下"
            Label211.Text = Format(Doa.Φ2(0), "0.0")
        End If
        ' Side 1 follows the same rule with its own labels.
        If Doa.SouN(1) = 0 Then
            Label148.Text = "Φ"
            Label210.Text = ""
            Label209.Text = ""
        Else
            Label148.Text = "Φ上"
            Label210.Text = "Φ下"
            Label209.Text = Format(Doa.Φ2(1), "0.0")
        End If
    End Sub
End Class
