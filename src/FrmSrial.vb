Imports System.IO
Public Class FrmSrial
    ''' <summary>
    ''' Mode that was active when the form loaded. OK uses it to log out of the previous session
    ''' before switching, and it is reset to -1 after a failed login.
    ''' </summary>
    Private NetModeB As Integer
    '*****************************************************************************************
    '*  機能   :OKボタン
    '*****************************************************************************************
    Private Sub OK_Button_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles OK_Button.Click

        ' BTomS holds the serial characters, and KeyVal holds the mapped characters written to the
        ' key file. Only indexes 0 to 11 are used.
        Dim BTomS(12) As String
        Dim sval(36) As String
        Dim KeyVal(12) As String
        Dim j As Integer
        Dim k As Integer
        '認証情報チェック
        If RdoMode3.Checked = True Or RdoMode4.Checked = True Then
            ' Name, user ID and password are required only for the two internet modes (3 and 4).
            ' The message box style 0 + 16 shows an OK button with the critical icon.
            If Len(txtName.Text) = 0 Then
                MsgBox("利用者名を入力してください", _
                       0 + 16, "入力エラー")
                Exit Sub
            End If
            If Len(txtID.Text) = 0 Then
                MsgBox("ユーザーIDを入力してください", _
                       0 + 16, "入力エラー")
                Exit Sub
            End If
            If Len(txtPass.Text) = 0 Then
                MsgBox("パスワードを入力してください.", _
                       0 + 16, "エラー")
                Exit Sub
            End If
        End If

        ' If no radio button is checked, the mode becomes -1, which falls to the final Else branch
        ' below.
        If RdoMode0.Checked = True Then
            NetMode = 0
        ElseIf RdoMode1.Checked = True Then
            NetMode = 1
        ElseIf RdoMode2.Checked = True Then
            NetMode = 2
        ElseIf RdoMode3.Checked = True Then
            NetMode = 3
        ElseIf RdoMode4.Checked = True Then
            NetMode = 4
        Else
            NetMode = -1
        End If


        ' The serial is uppercased so that lowercase input can match the uppercase lookup table.
        TxtSrial.Text = StrConv(TxtSrial.Text, vbUpperCase)
        '入力データのチェック
        If funChkSrial(TxtSrial.Text) = False Then
            ' When funChkSrial rejects the serial, nothing has been written or changed yet.
            Exit Sub
        End If

        '12文字ずつ格納
        For j = 0 To 35
            ' Each key_tbl(j) is paired with sval(j) at the same index. This gives a one-character
            ' substitution from the serial alphabet to plain digits and letters.
            key_tbl(j) = Mid("F8W4BM152HK7DJS9YQXV0TOLGIEAPN36RZUC", j + 1, 1)
        Next

        For j = 0 To 35
            sval(j) = Mid("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", j + 1, 1)
        Next

        For k = 0 To 11
            BTomS(k) = Mid(TxtSrial.Text, k + 1, 1)
            ' A character found nowhere in key_tbl stays a space. This includes the empty string
            ' that Mid returns when the serial is shorter than 12 characters.
            KeyVal(k) = " "
            For j = 0 To 35
                ' The loop does not stop at the first hit, so the last matching index wins.
                If BTomS(k) = key_tbl(j) Then
                    KeyVal(k) = sval(j)
                End If
            Next
        Next

        ' The key file is opened by a relative name, so the current drive and directory must point
        ' at the application folder first.
        ChDrive(GetAppPath)
        ChDir(GetAppPath)

        ' The old serial is kept because logouts must use the serial the previous session logged
        ' in with, and Srial_No is replaced just below.
        Dim old_srial As String
        Dim kv As Integer
        Dim p As String

        ' The StreamWriter overwrites any existing file. It writes the 12 mapped characters, a
        ' CRLF, then the mode number and a CRLF. This first write records the chosen mode before
        ' any login is attempted.
        Using wf As StreamWriter = New StreamWriter("AECPRO.KEY")
            For k = 0 To 11
                wf.Write(KeyVal(k))
            Next
            wf.Write(vbCrLf)
            wf.Write(NetMode)
            wf.Write(vbCrLf)
            wf.Close()
        End Using

        'シリアルNo変更
        old_srial = Srial_No
        Srial_No = TxtSrial.Text


        'ログイン方法
        '     0:スタンドアロン
        '     1:ネットワーク－重力式のみ
        '     2:ネットワーク
        '     3:インターネット－重力式のみ
        '     4:インターネット
        If NetMode = 0 Then
            '0:スタンドアロンの場合｛オンラインチェックの場合ログアウトさせる｝
            If NetModeB = 1 Or NetModeB = 2 Then
                'ログアウト
                SP_MODE = funLogout(NetModeB)
            ElseIf NetModeB = 3 Or NetModeB = 4 Then
                ' A web logout is sent only when SP_MODE is positive, that is, when the previous
                ' web session was logged in. Its result replaces SP_MODE.
                If SP_MODE > 0 Then
                    'ログアウト
                    If NetModeB = 3 Then
                        SP_MODE = g_WebLicense.logout(91, "WKYJ1", old_srial, g_UserID, g_UserPass, g_UserName)
                    Else
                        SP_MODE = g_WebLicense.logout(89, "WKYK1", old_srial, g_UserID, g_UserPass, g_UserName)
                    End If
                End If
            End If
            ' Standalone mode performs no login, so SP_MODE keeps whatever the logout returned, or
            ' its earlier value if there was nothing to log out.
            Sp_Pro_Env()
        ElseIf NetMode = 1 Or NetMode = 2 Then
            ' Each mode branch first ends the session of the mode that was active at load, using
            ' the same logout steps.
            If NetModeB = 1 Or NetModeB = 2 Then
                'ログアウト
                SP_MODE = funLogout(NetModeB)
            ElseIf NetModeB = 3 Or NetModeB = 4 Then
                If SP_MODE > 0 Then
                    'ログアウト
                    If NetModeB = 3 Then
                        SP_MODE = g_WebLicense.logout(91, "WKYJ1", old_srial, g_UserID, g_UserPass, g_UserName)
                    Else
                        SP_MODE = g_WebLicense.logout(89, "WKYK1", old_srial, g_UserID, g_UserPass, g_UserName)
                    End If
                End If
            End If

            ' For network modes, the outcome of funLogin alone decides success.
            SP_MODE = funLogin()
        ElseIf NetMode = 3 Or NetMode = 4 Then
            '"インターネット－重力式のみ","インターネット"
            If NetModeB = 1 Or NetModeB = 2 Then
                'ログアウト
                SP_MODE = funLogout(NetModeB)
            ElseIf NetModeB = 3 Or NetModeB = 4 Then
                If SP_MODE > 0 Then
                    'ログアウト
                    If NetModeB = 3 Then
                        SP_MODE = g_WebLicense.logout(91, "WKYJ1", old_srial, g_UserID, g_UserPass, g_UserName)
                    Else
                        SP_MODE = g_WebLicense.logout(89, "WKYK1", old_srial, g_UserID, g_UserPass, g_UserName)
                    End If
                End If
            End If

            '認証情報
            g_UserName = txtName.Text
            ' The credentials typed here become the globals that the web login and the registry
            ' save use.
            g_UserID = txtID.Text

            '新設の場合、暗号化
            If txtPass.Text <> StrDup(g_PDC, "*") Then
                ' The password is hashed again only when the box no longer shows the asterisk
                ' placeholder of length g_PDC. Otherwise the stored hash in g_UserPass is reused.
                p = txtPass.Text
                '********************************
                'パスワードの長さを取得
                g_PDC = Len(p)
                '********************************
                g_UserPass = g_WebLicense.getMd5Hash(p)
            End If
            'SRIAL_NOは、設定済み
            'ウェブログイン
            If NetMode = 3 Then
                ' Login uses the new serial. Mode 3 and mode 4 pass different product arguments.
                SP_MODE = g_WebLicense.login(91, "WKYJ1", Srial_No, g_UserID, g_UserPass, g_UserName, 1)
            Else
                SP_MODE = g_WebLicense.login(89, "WKYK1", Srial_No, g_UserID, g_UserPass, g_UserName, 1)
            End If
            If SP_MODE > 0 Then
                ' Credentials are written to the license registry key only after a successful web
                ' login. The return values collected in kv are not checked.
                kv = SetRegValue("Software\GARDENIA Applications\GARDENIALicense", "NAME", g_UserName)
                kv = SetRegValue("Software\GARDENIA Applications\GARDENIALicense", "UID", g_UserID)
                kv = SetRegWORD("Software\GARDENIA Applications\GARDENIALicense", "PDC", g_PDC)
                kv = SetRegValue("Software\GARDENIA Applications\GARDENIALicense", "PKEY", g_UserPass)
            End If
        Else
            If NetModeB = 1 Or NetModeB = 2 Then
                'ログアウト
                SP_MODE = funLogout(NetModeB)
            ElseIf NetModeB = 3 Or NetModeB = 4 Then
                If SP_MODE > 0 Then
                    'ログアウト
                    If NetModeB = 3 Then
                        SP_MODE = g_WebLicense.logout(91, "WKYJ1", old_srial, g_UserID, g_UserPass, g_UserName)
                    Else
                        SP_MODE = g_WebLicense.logout(89, "WKYK1", old_srial, g_UserID, g_UserPass, g_UserName)
                    End If
                End If
            End If
            ' This is the branch for any mode outside 0 to 4 (including -1). It still logs out the
            ' previous session, then forces a failure.
            SP_MODE = -1
        End If
        'ログインエラーの場合
        If SP_MODE < 0 Then
            ' After a failure both modes are reset, so the second write records -1. A retry of OK
            ' then skips logout because NetModeB is no longer 1 to 4.
            NetMode = -1
            NetModeB = -1
        End If
        ChDrive(GetAppPath)
        ChDir(GetAppPath)

        ' The file is rewritten so that it reflects the mode after the login outcome.
        Using wf As StreamWriter = New StreamWriter("AECPRO.KEY")
            For k = 0 To 11
                wf.Write(KeyVal(k))
            Next
            wf.Write(vbCrLf)
            wf.Write(NetMode)
            wf.Write(vbCrLf)
            wf.Close()
        End Using

        '*****************************************************************************************
        '*  おまけメニュー(保守)
        '*****************************************************************************************
        Sp_Pro_Menu_Check()
        SetProSw()
        ' On failure the dialog stays open so the user can correct the input and press OK again.
        If SP_MODE < 0 Then
            Exit Sub
        Else
            DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub
    '*****************************************************************************************
    '*  機能   :キャンセルボタン
    '*****************************************************************************************
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel closes the dialog without touching the key file or the login state.
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    '*****************************************************************************************
    '*  機能   :シリアル設定
    '*****************************************************************************************
    Private Sub FrmSrial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初期値設定
        TxtSrial.Text = Srial_No
        ' All buttons are cleared first, so a NetMode outside 0 to 4 leaves none checked.
        RdoMode0.Checked = False
        RdoMode1.Checked = False
        RdoMode2.Checked = False
        RdoMode3.Checked = False
        RdoMode4.Checked = False
        If NetMode = 0 Then
            RdoMode0.Checked = True
        ElseIf NetMode = 1 Then
            RdoMode1.Checked = True
        ElseIf NetMode = 2 Then
            RdoMode2.Checked = True
        ElseIf NetMode = 3 Then
            RdoMode3.Checked = True
        ElseIf NetMode = 4 Then
            RdoMode4.Checked = True
        End If

        ' The credential frame is enabled to match the mode loaded at startup.
        Call optMode_Click(NetMode)
        txtName.Text = g_UserName
        txtID.Text = g_UserID
        ' The real password is never shown. The box gets g_PDC asterisks instead, which OK
        ' compares against to detect a new password.
        txtPass.Text = StrDup(g_PDC, "*")

        ' The loaded mode is remembered so that OK can log out of it.
        NetModeB = NetMode
    End Sub
    '*****************************************************************************************
    '*  機能   :モード選択
    '*  注意点 :Index=3,4の時認証情報入力があればいい
    '*****************************************************************************************
    Private Sub optMode_Click(ByVal Index As Integer)
        ' Credential fields are editable only for the two internet modes.
        If Index = 3 Or Index = 4 Then
            fraInfo.Enabled = True   '使用可能
        Else
            fraInfo.Enabled = False  '使用不能
        End If
    End Sub
    Private Sub RdoMode1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RdoMode1.CheckedChanged, RdoMode2.CheckedChanged, RdoMode0.CheckedChanged, RdoMode3.CheckedChanged, RdoMode4.CheckedChanged
        ' Each radio button's Tag carries its mode index. The handler runs for both the button
        ' being unchecked and the one being checked.
        Call optMode_Click(sender.tag)
    End Sub
    Private Sub txt_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtName.GotFocus, txtID.GotFocus, txtPass.GotFocus
        ' The whole text is selected on focus, so typing replaces it. For the password box this
        ' discards the asterisk placeholder in one keystroke.
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub
End Class
