Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblProduct.Text = My.Application.Info.ProductName
        LblVersion.Text = "Version " & SystemVer
        LblCopyright.Text = My.Application.Info.Copyright
        Call SetLicense()
    End Sub

    ''' <summary>
    ''' Serial, licence route (as FrmSrial names them) and user of the present licence.
    ''' </summary>
    Private Sub SetLicense()
        Dim ModeName As String
        Select Case NetMode
            Case 0 : ModeName = "スタンドアロン"
            Case 1 : ModeName = "ネットワーク－重力式のみ"
            Case 2 : ModeName = "ネットワーク"
            Case 3 : ModeName = "インターネット－重力式のみ"
            Case 4 : ModeName = "インターネット"
            Case Else : ModeName = "なし"
        End Select
        If SP_MODE < 0 Then ModeName = ModeName & "（未認証）"
        LblSrial.Text = "シリアルNo：" & Srial_No
        LblMode.Text = "認証方法：" & ModeName
        LblUser.Text = "利用者名：" & g_UserName
    End Sub

    Private Sub BtnSrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSrial.Click
        ' FrmSrial changes the serial and route even when the licence is refused.
        FrmSrial.ShowDialog(Me)
        Call SetLicense()
    End Sub

End Class
