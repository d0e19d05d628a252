''' <summary>
''' Starts kyohcal.exe from Kyo_PATH while the form loads and waits for it to exit, recording the
''' outcome in EndType. EndType is 1 when the exit code is 1, 2 when Button2 kills the process, and
''' otherwise stays 0. The form starts hidden and transparent; the first Timer1 tick shows it,
''' Button1 hides it and restarts the timer, and closing the form stops the timer.
''' </summary>
Public Class frmCalNow
    Dim hProcess2 As Process
    Public EndType As Integer = 0

    Sub New()
        InitializeComponent()
        Me.Visible = False
    End Sub

    Private Sub CallProcess()
        Dim dwStatus As Integer
        hProcess2 = Process.Start(Kyo_PATH & "\kyohcal.exe")
        Try
            ' DoEvents keeps messages flowing, so the Timer1 and button handlers run during this
            ' wait, and Load does not return until the loop ends.
            Do
                Application.DoEvents()
                If hProcess2.HasExited = True Then
                    'コントロールロング変数
                    dwStatus = hProcess2.ExitCode

                    If dwStatus = 1 Then
                        EndType = 1
                    End If
                    hProcess2.Close()
                    hProcess2.Dispose()
                    Close()
                    Exit Do
                End If
            Loop
        Catch ex As InvalidOperationException
        End Try
        Close()
    End Sub

    Private Sub frmCalNow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Opacity = 0
        Me.Visible = False
        Timer1.Enabled = True
        Call CallProcess()
    End Sub
    Private Sub frmCalNow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Timer1.Enabled = False
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Opacity = 100
        Me.Visible = True
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer1.Enabled = True
        Opacity = 0
        Me.Visible = False
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' EndType becomes 2 only if the process was still running; otherwise it keeps its value.
        If hProcess2.HasExited = False Then
            hProcess2.Kill()
            EndType = 2
        End If
        Me.Close()
    End Sub
End Class
