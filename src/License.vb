Option Strict Off
Option Explicit On

Imports System.IO
Imports Microsoft.Win32

Module License

    'ライセンス---------------------------------------------------------------------
    ' NetMode is the licence route (ログイン方法):
    '     0:スタンドアロン  1:ネットワーク－重力式のみ  2:ネットワーク
    '     3:インターネット－重力式のみ  4:インターネット  -1:なし
    Public NetMode As Integer = -1
    ' >0 licensed, <0 no licence. Stand-alone (0) gives the key's edition (1 重力式のみ, 2 杭式も).
    Public SP_MODE As Integer = -1
    Public g_UserName As String = ""
    Public g_UserID As String = ""
    Public g_UserPass As String = ""            'パスワード(MD5)
    Public g_PDC As Integer                     'パスワードの長さ
    Public g_WebLicense As AECLicense.Class1
    Public oSuperPro As Superpro
    Public Srial_No As String = ""
    Public key_tbl(35) As String
    Public g_VerCheckFlag As Boolean = False    '起動時に最新バージョンをチェック
    Public LMDate As String = ""                'ご使用期限
    Public TDDate As String = ""                'サーバーの本日
    Public g_ModeFlag As Integer

    ' Substitution table of AECPRO.KEY (FrmSrial) and the characters a serial is made of.
    Private Const KEY_TABLE As String = "F8W4BM152HK7DJS9YQXV0TOLGIEAPN36RZUC"
    Private Const KEY_SVAL As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    ' Word of the dongle holding its edition (1 重力式のみ, 2 杭式も).
    Private Const KEY_EDITION As Integer = 8
    ' FrmExpiry is shown from this many days before the expiry date.
    Private Const EXPIRY_DAYS As Integer = 30

    ''' <summary>
    ''' Folder of AECPRO.KEY: the program's folder Kyo_PATH.
    ''' </summary>
    Public Function GetAppPath() As String
        Return Kyo_PATH
    End Function

    ''' <summary>
    ''' Reads AECPRO.KEY as FrmSrial writes it: line 1 the coded serial, line 2 NetMode.
    ''' Sets Srial_No and NetMode; without the file NetMode is -1 (no licence route).
    ''' </summary>
    Public Sub GetNetMode()
        Dim j As Integer
        Dim k As Integer
        Dim sKey As String

        For j = 0 To 35
            key_tbl(j) = Mid(KEY_TABLE, j + 1, 1)
        Next

        Srial_No = ""
        NetMode = -1
        If Not File.Exists(Path.Combine(GetAppPath(), "AECPRO.KEY")) Then Exit Sub

        Using rf As StreamReader = New StreamReader(Path.Combine(GetAppPath(), "AECPRO.KEY"))
            sKey = rf.ReadLine()
            If Not Integer.TryParse(rf.ReadLine(), NetMode) Then NetMode = -1
        End Using

        ' FrmSrial writes KEY_SVAL(j) for a typed key_tbl(j), and a space for no character.
        For k = 1 To Len(sKey)
            j = InStr(KEY_SVAL, Mid(sKey, k, 1))
            If j > 0 Then Srial_No = Srial_No & key_tbl(j - 1)
        Next
    End Sub

    ''' <summary>
    ''' Checks a typed (upper-case) serial: 12 letters or digits. Tells the user when not.
    ''' </summary>
    Public Function funChkSrial(ByVal Srial As String) As Boolean
        Dim k As Integer
        If Len(Srial) = 12 Then
            For k = 1 To 12
                If InStr(KEY_TABLE, Mid(Srial, k, 1)) = 0 Then Exit For
            Next
            If k > 12 Then Return True
        End If
        MsgBox("シリアルNoは英数字12文字で入力してください", _
               0 + 16, "入力エラー")
        Return False
    End Function

    ''' <summary>
    ''' Stand-alone licence (route 0): the dongle on this machine. SP_MODE becomes its edition,
    ''' or -1 when no key is found.
    ''' </summary>
    Public Sub Sp_Pro_Env()
        Dim wEd As Integer
        SP_MODE = -1
        If oSuperPro.FindFirstUnit(False) <> Superpro.SP_SUCCESS Then Exit Sub
        If oSuperPro.Read(KEY_EDITION, wEd) <> Superpro.SP_SUCCESS Then Exit Sub
        If wEd = 1 Or wEd = 2 Then SP_MODE = wEd
    End Sub

    ''' <summary>
    ''' Network licence (routes 1 and 2) from the key server. Route 2 needs a key of the
    ''' edition with piles. Returns NetMode when a licence is held, else -1.
    ''' </summary>
    Public Function funLogin() As Integer
        Dim wEd As Integer
        If oSuperPro.FindFirstUnit(True) <> Superpro.SP_SUCCESS Then Return -1
        If oSuperPro.Read(KEY_EDITION, wEd) <> Superpro.SP_SUCCESS Or wEd < NetMode Then
            oSuperPro.ReleaseLicense()
            Return -1
        End If
        Return NetMode
    End Function

    ''' <summary>
    ''' Gives the network licence of route Mode (1 or 2) back. None is held afterwards: -1.
    ''' </summary>
    Public Function funLogout(ByVal Mode As Integer) As Integer
        oSuperPro.ReleaseLicense()
        Return -1
    End Function

    ''' <summary>
    ''' Menus that depend on the licence. None of the present menus does (the maintenance menu
    ''' of the callers' comments is not in the program), so there is nothing to switch. It must
    ''' not touch frmMain.Text, which tells an untitled file (IO.vb).
    ''' </summary>
    Public Sub Sp_Pro_Menu_Check()
    End Sub

    ''' <summary>
    ''' ProSw 1 (杭式も) only for a held licence that allows piles: routes 2 and 4, or a
    ''' stand-alone key of that edition. Otherwise 0 (重力式モード).
    ''' </summary>
    Public Sub SetProSw()
        ProSw = 0
        If SP_MODE > 0 Then
            Select Case NetMode
                Case 0
                    If SP_MODE = 2 Then ProSw = 1
                Case 2, 4
                    ProSw = 1
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Shows FrmExpiry when the licence's expiry date (LMDate, from the web licence) is near.
    ''' Nothing without a date. "Don't show again" holds for that date only.
    ''' </summary>
    Public Sub Expiry_Msg(ByVal Owner As IWin32Window)
        Dim wDays As Integer
        If Not IsDate(LMDate) Then Exit Sub
        If IsDate(TDDate) Then
            wDays = DateDiff(DateInterval.Day, DateValue(TDDate), DateValue(LMDate))
        Else
            wDays = DateDiff(DateInterval.Day, Today, DateValue(LMDate))
        End If
        If wDays > EXPIRY_DAYS Then Exit Sub
        If GetSetting(ThisApp, "Settings", "ExpiryMsgOff", "") = LMDate Then Exit Sub

        FrmExpiry.ShowDialog(Owner, LMDate, wDays, "0")
        If FrmExpiry.ChkView.Checked Then SaveSetting(ThisApp, "Settings", "ExpiryMsgOff", LMDate)
    End Sub

    'レジストリ (HKEY_CURRENT_USER) ------------------------------------------------
    ''' <summary>
    ''' A string value; "" when missing.
    ''' </summary>
    Public Function GetRegValue(ByVal KeyName As String, ByVal ValueName As String) As String
        Using rk As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyName)
            If rk Is Nothing Then Return ""
            Return CStr(rk.GetValue(ValueName, ""))
        End Using
    End Function

    ''' <summary>
    ''' A DWORD value; 0 when missing.
    ''' </summary>
    Public Function GetRegWORD(ByVal KeyName As String, ByVal ValueName As String) As Integer
        Using rk As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyName)
            If rk Is Nothing Then Return 0
            Return CInt(rk.GetValue(ValueName, 0))
        End Using
    End Function

    ''' <summary>
    ''' Writes a string value. Returns 0.
    ''' </summary>
    Public Function SetRegValue(ByVal KeyName As String, ByVal ValueName As String, ByVal Value As String) As Integer
        Using rk As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyName)
            rk.SetValue(ValueName, Value, RegistryValueKind.String)
        End Using
        Return 0
    End Function

    ''' <summary>
    ''' Writes a DWORD value. Returns 0.
    ''' </summary>
    Public Function SetRegWORD(ByVal KeyName As String, ByVal ValueName As String, ByVal Value As Integer) As Integer
        Using rk As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyName)
            rk.SetValue(ValueName, Value, RegistryValueKind.DWord)
        End Using
        Return 0
    End Function

End Module
