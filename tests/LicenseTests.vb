Imports System.IO
Imports System.Reflection

' Licence: AECPRO.KEY between FrmSrial and GetNetMode, the stand-ins' refusals, and ProSw on
' opening a pile data file. The forms and message boxes need a display (run under Xvfb).
Public Class LicenseTests
    Implements IDisposable

    Private ReadOnly TmpDir As String
    Private ReadOnly OldDir As String
    Private ReadOnly OldKyoPath As String
    Private ReadOnly OldProSw As Integer

    Public Sub New()
        OldDir = Directory.GetCurrentDirectory()
        OldKyoPath = Kyo_PATH
        OldProSw = ProSw
        TmpDir = Path.Combine(Path.GetTempPath(), "LicenseTests_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(TmpDir)
        Kyo_PATH = TmpDir
        g_WebLicense = New AECLicense.Class1()
        oSuperPro = New Superpro
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(OldDir)
        Kyo_PATH = OldKyoPath
        ProSw = OldProSw
        NetMode = -1
        SP_MODE = -1
        Srial_No = ""
        Directory.Delete(TmpDir, True)
    End Sub

    ' Closes every message box shown while Action runs; returns how many were closed.
    Private Shared Function CloseMessageBoxes(ByVal Action As Action) As Integer
        Using m As New Modal
            m.Close(DialogResult.OK) : m.Close(DialogResult.OK)
            Action()
            Return m.Texts.Count
        End Using
    End Function

    <Fact>
    Public Sub GetNetMode_WithoutKeyFile_GivesNoLicenceRoute()
        NetMode = 4
        Srial_No = "ABCDEF123456"
        GetNetMode()
        Assert.Equal(-1, NetMode)
        Assert.Equal("", Srial_No)
    End Sub

    <Fact>
    Public Sub GetNetMode_ReadsBackWhatFrmSrialWrites()
        Dim frm As New FrmSrial()
        frm.RdoMode4.Checked = True
        frm.txtName.Text = "yamada"
        frm.txtID.Text = "user01"
        frm.txtPass.Text = "pass"
        frm.TxtSrial.Text = "abcdef123456"
        g_PDC = 0
        Dim boxes As Integer = CloseMessageBoxes(
            Sub() GetType(FrmSrial).GetMethod("OK_Button_Click", BindingFlags.NonPublic Or BindingFlags.Instance) _
                      .Invoke(frm, New Object() {frm.OK_Button, EventArgs.Empty}))

        ' The licence server refuses: the dialog stays open and AECPRO.KEY keeps route -1.
        Assert.Equal(0, boxes)
        Assert.True(SP_MODE < 0)
        Assert.NotEqual(DialogResult.OK, frm.DialogResult)
        Dim lines() As String = File.ReadAllLines(Path.Combine(TmpDir, "AECPRO.KEY"))
        Assert.Equal("R4ZCQ068U37V", lines(0))
        Assert.Equal("-1", lines(1))
        frm.Dispose()

        NetMode = 4
        Srial_No = ""
        GetNetMode()
        Assert.Equal("ABCDEF123456", Srial_No)
        Assert.Equal(-1, NetMode)
    End Sub

    <Fact>
    Public Sub StandIns_RefuseEveryRoute_SoProSwStaysGravity()
        ProSw = 1
        NetMode = 0 : Sp_Pro_Env() : SetProSw()
        Assert.Equal(-1, SP_MODE) : Assert.Equal(0, ProSw)
        NetMode = 2 : SP_MODE = funLogin() : SetProSw()
        Assert.Equal(-1, SP_MODE) : Assert.Equal(0, ProSw)
        NetMode = 4 : SP_MODE = g_WebLicense.login(89, "WKYK1", "ABCDEF123456", "user01", g_WebLicense.getMd5Hash("pass"), "yamada", 1)
        SetProSw()
        Assert.True(SP_MODE < 0) : Assert.Equal(0, ProSw)
        Assert.Equal("1a1dc91c907325c69271ddf0c944bc72", g_WebLicense.getMd5Hash("pass"))
    End Sub

    <Fact>
    Public Sub ProSw_DecidesWhetherAPileFileOpensAsPile()
        Dim f As String = Path.Combine(TmpDir, "pile.kyo")
        Syokika()
        Jo.KisoPtn = 1
        Write_DFile(f)

        ' Piles allowed: the file opens as a pile file, without a message.
        ProSw = 1
        Dim boxes As Integer = CloseMessageBoxes(Sub() Read_DFile(f, 0))
        Assert.Equal(0, boxes)
        Assert.Equal(1, Jo.KisoPtn)

        ' Gravity mode: the program's own message, and the file opens as gravity data.
        ProSw = 0
        boxes = CloseMessageBoxes(Sub() Read_DFile(f, 0))
        Assert.Equal(1, boxes)
        Assert.Equal(0, Jo.KisoPtn)
    End Sub

End Class
