''' <summary>
''' Option dialog for Jo.WXYSw. Load checks RadioWXYSw0 for 0 and RadioWXYSw1 for any other value.
''' OK writes 0 or 1 back and sets DataFlg to 1 only when the value changes. Cancel closes without
''' writing.
''' </summary>
Public Class frmOption共通

    Private Sub frmOption共通_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Jo.WXYSw = 0 Then
            RadioWXYSw0.Checked = True
        Else
            RadioWXYSw1.Checked = True
        End If
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        If RadioWXYSw0.Checked = True Then
            If Jo.WXYSw <> 0 Then Jo.WXYSw = 0 : DataFlg = 1
        Else
            If Jo.WXYSw <> 1 Then Jo.WXYSw = 1 : DataFlg = 1
        End If
        Me.Close()
    End Sub
End Class
