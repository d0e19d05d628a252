' Shows a modal notice with a day count, a date and a checkbox state, all passed in by the caller.
' The ShowDialog overload stores these in fields and only then calls the base ShowDialog, whose
' Load handler reads them to fill the labels and the checkbox. The form is centred on the primary
' screen's working area.
Imports System.Windows.Forms

Public Class FrmExpiry

    Private oDays As Integer
    Private oEMsw As String
    Private oDate As String

    ''' <summary>
    ''' Load runs inside MyBase.ShowDialog, so the fields must be assigned before that call.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Owner As IWin32Window, _
     ByVal wDate As String, ByVal wDays As Integer, ByVal wEMsw As String) As DialogResult
        'クラスの初期化（データセット）
        oDays = wDays
        oEMsw = wEMsw
        oDate = wDate
        'フォームの出力
        Return MyBase.ShowDialog(Owner)
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub FrmExpiry_Load(ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles MyBase.Load

        '（空のデータセットに）情報を設定

        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height / 2 - Me.Height / 2)
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width / 2 - Me.Width / 2)
        Me.Text = "お知らせ"
        Me.PictureBox1.Image = SystemIcons.Information.ToBitmap
        LblDays.Text = oDays & "日"
        ' DateValue throws if oDate is not a parseable date, and that aborts Load.
        LblLMdate.Text = Format(DateValue(oDate), "yyyy年MM月dd日")
        LblProduct.Text = My.Application.Info.ProductName

        ' Only the exact string "1" checks the box; any other value leaves it unchecked.
        Select Case oEMsw
            Case "1"
                ChkView.CheckState = CheckState.Checked
            Case Else
                ChkView.CheckState = CheckState.Unchecked
        End Select
    End Sub

End Class
