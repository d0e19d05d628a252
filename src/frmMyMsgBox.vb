''' <summary>
''' Message box whose caller sets Title, Msg, XPos and YPos before showing it. Load copies these
''' onto the caption, the label and the position. EndType reports 1 for OK, and 0 for Cancel or any
''' other close.
''' </summary>
Public Class frmMyMsgBox

    Public EndType As Integer
    Public Title As String
    Public Msg As String
    Public XPos As Integer
    Public YPos As Integer

    Private Sub frmMyMsgBoxBlgDel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EndType = 0
        Me.Text = Me.Title
        LabelMsg.Text = Me.Msg
        Me.Left = Me.XPos
        Me.Top = Me.YPos
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        EndType = 1
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        EndType = 0
        Me.Close()
    End Sub
End Class
