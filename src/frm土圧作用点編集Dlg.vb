''' <summary>
''' Point editor for the earth-pressure points, the check points and the toe points. Set Title, XPos,
''' YPos, X and Y before showing; Load applies them. After closing, EndType is 0 only for OK, and
''' 1 for Cancel, Esc or the close box. The caller copies X and Y back.
''' </summary>
Public Class frm土圧作用点編集Dlg

    Public EndType As Integer
    Public Title As String
    Public XPos As Integer
    Public YPos As Integer
    Public X As Double
    Public Y As Double

    Private Sub frm土圧作用点編集Dlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EndType = 1
        Me.Text = Me.Title
        Me.Left = Me.XPos
        Me.Top = Me.YPos
        TextX.Text = Format(Me.X, "0.000")
        TextY.Text = Format(Me.Y, "0.000")
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' A box left as it was shown keeps the value unrounded.
        If TextX.Text <> Format(Me.X, "0.000") Or TextY.Text <> Format(Me.Y, "0.000") Then
            Me.X = funMarume(Val(TextX.Text), 0.001, 0)
            Me.Y = funMarume(Val(TextY.Text), 0.001, 0)
            ' The check-point caller does not raise DataFlg itself, so an edited point raises it
            ' here.
            DataFlg = 1
        End If
        EndType = 0
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        EndType = 1
        Me.Close()
    End Sub

    Private Sub Text_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextX.Leave, TextY.Leave
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub
End Class
