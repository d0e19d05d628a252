''' <summary>
''' Wave length calculator. frmMain.CalLN picks the target box: 0 = TextBox77 (Ha.L), 1 =
''' TextBox90 (Ha.S_L, 衝撃砕波). The period and depth are kept in Ha.L_T and Ha.L_h.
''' </summary>
Public Class frmCalL

    ''' <summary>Gravity acceleration (m/s2).</summary>
    Const GRAV As Double = 9.81

    ''' <summary>
    ''' Wave length L (m) of period T (s) in depth h (m) from L = g T² / 2π · tanh(2π h / L),
    ''' rounded to 0.001. Returns 0 when T or h is not positive.
    ''' </summary>
    Public Shared Function CalWaveL(ByVal T As Double, ByVal h As Double) As Double
        Dim L0 As Double, La As Double, Lb As Double, Lm As Double
        Dim i As Integer

        If T <= 0 Or h <= 0 Then Return 0

        ' f(L) = L - L0 tanh(2π h / L) rises with L, is negative near 0 and not negative at the
        ' deep-water length L0, so bisection on (0, L0] finds its root.
        L0 = GRAV * T ^ 2 / (2 * Math.PI)
        La = 0
        Lb = L0
        For i = 1 To 100
            Lm = (La + Lb) / 2
            If Lm - L0 * Math.Tanh(2 * Math.PI * h / Lm) < 0 Then
                La = Lm
            Else
                Lb = Lm
            End If
        Next
        Return funMarume((La + Lb) / 2, 0.001, 0)
    End Function

    Private Sub frmCalL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmMain.CalLN = 0 Then
            Me.Text = "波長計算"
        Else
            Me.Text = "波長計算(衝撃砕波用)"
        End If
        TextT.Text = Format(Ha.L_T, "0.00")
        TextH.Text = Format(Ha.L_h, "0.000")
        ShowL()
    End Sub

    ''' <summary>Shows the wave length of the entered T and h; blank when none can be computed.</summary>
    Private Function ShowL() As Double
        Dim L As Double = CalWaveL(funMarume(Val(TextT.Text), 0.01, 0), funMarume(Val(TextH.Text), 0.001, 0))
        If L > 0 Then
            LabelL.Text = Format(L, "0.000")
        Else
            LabelL.Text = ""
        End If
        Return L
    End Function

    Private Sub ButtonCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCal.Click
        ShowL()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Dim T As Double = funMarume(Val(TextT.Text), 0.01, 0)
        Dim h As Double = funMarume(Val(TextH.Text), 0.001, 0)
        Dim L As Double = ShowL()

        If L <= 0 Then
            MsgBox("周期T、水深hには正の値を入力してください！", MsgBoxStyle.Exclamation, "データエラー")
            Exit Sub
        End If

        If Math.Abs(T - Ha.L_T) > 0.005 Then
            Ha.L_T = T
            DataFlg = 1
        End If
        If Math.Abs(h - Ha.L_h) > 0.0005 Then
            Ha.L_h = h
            DataFlg = 1
        End If

        ' GetValue copies the box into Ha.L or Ha.S_L.
        If frmMain.CalLN = 0 Then
            frmMain.TextBox77.Text = Format(L, "0.000")
        Else
            frmMain.TextBox90.Text = Format(L, "0.000")
        End If
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub Text_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextT.Leave, TextH.Leave
        If sender Is TextT Then
            sender.Text = Format(Val(sender.Text), "0.00")
        Else
            sender.Text = Format(Val(sender.Text), "0.000")
        End If
    End Sub
End Class
