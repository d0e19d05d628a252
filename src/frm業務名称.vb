''' <summary>
''' Dialog for editing the name shown in frmMain.Label37: loading copies it into TextBox34, OK saves
''' a changed value back, and Endtype tells the caller which button closed it (1 for OK, 0 for
''' Cancel).
''' </summary>
Public Class frm業務名称

    Public Endtype As Integer
    Private Sub frm設計条件_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox34.Text = frmMain.Label37.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        ' Unchanged text skips the update, so Hensu.DataFlg is left as it was.
        If (frmMain.Label37.Text <> TextBox34.Text) Then
            Hensu.Jo.GName = TextBox34.Text
            frmMain.Label37.Text = Hensu.Jo.GName
            frmMain.TxtGName.Text = Hensu.Jo.GName
            Hensu.DataFlg = 1
        End If
        Endtype = 1
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        Endtype = 0
        Me.Close()
    End Sub

End Class
