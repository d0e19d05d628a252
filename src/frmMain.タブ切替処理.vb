' Handles tab changes and small input events on the main design form. Tab切替Action first reloads
' data with GetValue and pushes it into the controls with SetValue, then updates the status bar,
' shared panels, drawing flags, level labels and case selectors for whichever tab is now shown.
' The radio and button handlers enable or disable the matching input field or set CalLN before
' opening a dialog. The Leave and MouseDown handlers round typed numbers to a fixed number of
' decimals and select the whole text on click. Set_GraphKeisuu and Set_KeisanKeisuu fill the same
' two coefficient labels, and Make_Grid_検討ケース builds the check-image grid for study cases.
Option Strict Off
Option Explicit On
Imports AeC_Const
Imports AeC_Function
Imports System.Math

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs on a tab change for the given TabControl. The order matters: data is read and copied to
    ''' the form before any label below is formatted, so the levels and coordinates shown are the
    ''' current ones.
    ''' </summary>
    Private Sub Tab切替Action(ByVal WTab As TabControl)
        Dim WRadio() As RadioButton
        Dim i As Integer
        Dim sW As Boolean

        '計算書用テキストファイルを読み込む
        If DataFlg = 0 Then
            ' The text file is read only while DataFlg is 0. Whatever nonzero code GetValue(1)
            ' returns is kept, so later tab changes skip this read.
            DataFlg = GetValue(1)                ' 0:End , 1:Set , 2:Set_same_next
        End If

        '常にDBデータを読み込む
        '-----------------------
        GetValue(0)      ' 0:All input data ,1:Data_File , 2:From Frm to Grid ,3:From Grid to Frm ,4: From Grid to Db
        SetValue()       ' Input data to Frm from Grids

        ' Picks the status-bar prompt for the page now shown and clears the second status label.
        ' The wall-shape, dimension-line and earth-pressure pages use Disp_Message(0) instead.
        Select Case WTab.SelectedTab.Name
            Case TabPage共通.Name, TabPage重力式.Name, TabPage杭式.Name
                ToolStripStatusLabel1.Text = "設計条件を設定してください"
                ToolStripStatusLabel2.Text = ""
            Case TabPage検討ケース.Name
                ToolStripStatusLabel1.Text = "検討ケースを設定してください"
                ToolStripStatusLabel2.Text = ""

            Case TabPage壁体形状.Name, TabPage寸法線.Name
                Disp_Message(0)

            Case TabPage支持力重力式.Name, TabPage支持力杭式.Name
                ToolStripStatusLabel1.Text = "支持力条件を設定してください"
                ToolStripStatusLabel2.Text = ""

            Case TabPage水位.Name
                ToolStripStatusLabel1.Text = "水位、浮力水位を設定してください"
                ToolStripStatusLabel2.Text = ""

            Case TabPage土圧.Name
                Disp_Message(0)

            Case TabPage波圧.Name, TabPage揚圧力.Name, TabPage動水圧.Name,
                 TabPage静水圧.Name, TabPage他外力集中.Name, TabPage他外力分布.Name
                ToolStripStatusLabel1.Text = "外力諸元を設定してください"
                ToolStripStatusLabel2.Text = ""

            Case TabPage杭寸法.Name
                ToolStripStatusLabel1.Text = "杭寸法を設定してください"
                ToolStripStatusLabel2.Text = ""
            Case TabPage腐食.Name
                ToolStripStatusLabel1.Text = "杭の腐食条件を設定してください"
                ToolStripStatusLabel2.Text = ""
            Case TabPage土質条件.Name
                ToolStripStatusLabel1.Text = "杭の土質条件を設定してください"
                ToolStripStatusLabel2.Text = ""
            ' This case compares the selected name with itself, so any page not matched above
            ' falls here and gets the pile calculation-conditions prompt.
            Case WTab.SelectedTab.Name
                ToolStripStatusLabel1.Text = "杭の計算条件を設定してください"
                ToolStripStatusLabel2.Text = ""
        End Select

        ' Only these four pages draw the structure, so Panel10 moves onto whichever of them is
        ' selected rather than existing once per page.
        If WTab.SelectedTab.Name = TabPage土圧.Name Or
            WTab.SelectedTab.Name = TabPage壁体形状.Name Or
            WTab.SelectedTab.Name = TabPage寸法線.Name Or
            WTab.SelectedTab.Name = TabPage揚圧力.Name Then

            Panel10.Parent = WTab.SelectedTab

            EditMode_Clear()

            ' All four display flags are cleared first and exactly one is then set to match the
            ' page, so only that page's overlay is drawn.
            mb_DispKentoP = False
            mb_DispSunpouP = False
            mb_DispDoatuP = False
            mb_DispZensiKousiP = False
            If WTab.SelectedTab.Name = TabPage壁体形状.Name Then
                mb_DispKentoP = True
            End If
            If WTab.SelectedTab.Name = TabPage寸法線.Name Then
                mb_DispSunpouP = True
            End If
            If WTab.SelectedTab.Name = TabPage土圧.Name Then
                mb_DispDoatuP = True
            End If
            If WTab.SelectedTab.Name = TabPage揚圧力.Name Then
                mb_DispZensiKousiP = True
            End If

            '----画面の再表示------
            If Jo.KisoPtn = 0 Then
                ' With KisoPtn 0 a plain repaint of PicMain is enough. Any other value goes
                ' through ViewALL(0) instead.
                PicMain.Refresh()
            Else
                ViewALL(0)
            End If
        End If

        If WTab.SelectedTab.Name = TabPage静水圧.Name Then
            ' A crest level of -999 or lower means no level is known, and "--- m" is shown in
            ' place of numbers. The format always shows a sign, e.g. 2.5 gives "+2.500m", -3.2
            ' gives "-3.200m", and 0 gives "+0.000m".
            If TenbaLv > -999.0# Then
                Label302.Text = Format(TenbaLv, "+0.000;-0.000") + "m"
                Label255.Text = Format(TeimenLv, "+0.000;-0.000") + "m"
            Else
                Label302.Text = "--- m"
                Label255.Text = "--- m"
            End If
        End If
        If WTab.SelectedTab.Name = TabPage動水圧.Name Then
            If TenbaLv > -999.0# Then
                Lbl動水圧上限高自動.Text = Format(TenbaLv, "+0.000;-0.000") + "m"
                Lbl動水圧下限高自動.Text = Format(TeimenLv, "+0.000;-0.000") + "m"
            Else
                Lbl動水圧上限高自動.Text = "--- m"
                Lbl動水圧下限高自動.Text = "--- m"
            End If
        End If
        If WTab.SelectedTab.Name = TabPage波圧.Name Then
            If TenbaLv > -999.0# Then
                Label1.Text = Format(TenbaLv, "+0.000;-0.000") + "m"
                Label12.Text = Format(TeimenLv, "+0.000;-0.000") + "m"
            Else
                Label1.Text = "--- m"
                Label12.Text = "--- m"
            End If
        End If
        ' This test and the next compare the TabControl itself, not its selected page. They
        ' therefore run on every page change inside the water-level or wall tab control.
        If WTab.Name = TabControl水位.Name Then
            If TenbaLv > -999.0# Then
                Label40.Text = Format(TenbaLv, "+0.000;-0.000") + "m"
                Label44.Text = Format(TeimenLv, "+0.000;-0.000") + "m"
            Else
                Label40.Text = "--- m"
                Label44.Text = "--- m"
            End If
            ' Shows the wave height and half of it, e.g. H = 3.0 gives "3.000m" and "1.500m".
            Label49.Text = Format(Ha.H, "0.000") + "m"
            Label102.Text = Format(Ha.H / 2.0#, "0.000") + "m"
        End If
        If WTab.Name = TabControl壁体.Name Then
            If TenbaLv > -999.0# Then
                ' The sea-side and land-side labels show the first point of KP(0) and KP(1) as (X,
                ' Y) to three decimals, but only when a crest level exists.
                Me.LblKentoUmi.Text = "海側  (" + Format(KP(0).PA(0).X, "0.000") + "，" + Format(KP(0).PA(0).Y, "0.000") + ")"
                Me.LblKentoRiku.Text = "陸側  (" + Format(KP(1).PA(0).X, "0.000") + "，" + Format(KP(1).PA(0).Y, "0.000") + ")"

            Else
                Me.LblKentoUmi.Text = "海側"
                Me.LblKentoRiku.Text = "陸側"
            End If
        End If

        If WTab.SelectedTab.Name = TabPage他外力集中.Name Then
            ' The concentrated and distributed other-force pages share one case-selector panel,
            ' which is moved onto whichever of them is selected.
            Panel他外力集中分布共通部.Parent = WTab.SelectedTab
            ReDim WRadio(9)
            WRadio(0) = Radio他外力集中分布1
            WRadio(1) = Radio他外力集中分布2
            WRadio(2) = Radio他外力集中分布3
            WRadio(3) = Radio他外力集中分布4
            WRadio(4) = Radio他外力集中分布5
            WRadio(5) = Radio他外力集中分布6
            WRadio(6) = Radio他外力集中分布7
            WRadio(7) = Radio他外力集中分布8
            WRadio(8) = Radio他外力集中分布9
            WRadio(9) = Radio他外力集中分布10

            ' Mono checks a radio button that gets the focus while none of its group is checked,
            ' which would switch to that case here. Checking the remembered case first keeps it.
            If Kento(OldRadio他外力集中分布No).Sw = 1 Then WRadio(OldRadio他外力集中分布No).Checked = True
            ' Walks the ten cases from last to first, disabling those with Sw 0 and selecting
            ' those that are on. Because the loop runs downward, the last one selected is the
            ' lowest-numbered active case. Kento must therefore hold indexes 0 to 9.
            For i = 9 To 0 Step -1
                If Kento(i).Sw = 0 Then
                    WRadio(i).Enabled = False
                Else
                    WRadio(i).Enabled = True
                    WRadio(i).Select()
                End If
            Next i

            ' Puts the selection back on the remembered case if that case is still active.
            ' Otherwise the lowest active case from the loop stays selected.
            If Kento(OldRadio他外力集中分布No).Sw = 1 Then
                WRadio(OldRadio他外力集中分布No).Select()
                WRadio(OldRadio他外力集中分布No).Checked = True
            End If
            ' The addition is evaluated before the concatenation, so index 2 shows as "検討No3".
            Lbl他外力集中タブ検討ケースNo.Text = "検討No" & OldRadio他外力集中分布No + 1
        End If

        If WTab.SelectedTab.Name = TabPage他外力分布.Name Then
            Panel他外力集中分布共通部.Parent = WTab.SelectedTab
            ReDim WRadio(9)
            WRadio(0) = Radio他外力集中分布1
            WRadio(1) = Radio他外力集中分布2
            WRadio(2) = Radio他外力集中分布3
            WRadio(3) = Radio他外力集中分布4
            WRadio(4) = Radio他外力集中分布5
            WRadio(5) = Radio他外力集中分布6
            WRadio(6) = Radio他外力集中分布7
            WRadio(7) = Radio他外力集中分布8
            WRadio(8) = Radio他外力集中分布9
            WRadio(9) = Radio他外力集中分布10

            ' Same selector setup as the concentrated-force page above, including the remembered
            ' case being checked before the loop.
            If Kento(OldRadio他外力集中分布No).Sw = 1 Then WRadio(OldRadio他外力集中分布No).Checked = True
            For i = 9 To 0 Step -1
                If Kento(i).Sw = 0 Then
                    WRadio(i).Enabled = False
                Else
                    WRadio(i).Enabled = True
                    WRadio(i).Select()
                End If
            Next i

            If Kento(OldRadio他外力集中分布No).Sw = 1 Then
                WRadio(OldRadio他外力集中分布No).Select()
                WRadio(OldRadio他外力集中分布No).Checked = True
            End If
            Lbl他外力分布タブ検討ケースNo.Text = "検討No" & OldRadio他外力集中分布No + 1

            ' Besides the selector, this page also shows the crest and base levels, using the same
            ' -999 rule as the other level labels.
            If TenbaLv > -999.0# Then
                Lbl他分布天端.Text = Format(TenbaLv, "+0.000;-0.000") + "m"
                Lbl他分布設置.Text = Format(TeimenLv, "+0.000;-0.000") + "m"
            Else
                Lbl他分布天端.Text = "--- m"
                Lbl他分布設置.Text = "--- m"
            End If
        End If

        If WTab.SelectedTab.Name = TabPage杭頭部.Name Then
            ' Kento方法 0 takes the four switches from KT_KentoSw安全 and passes rows 0 to 3. Any
            ' other method takes KT_KentoSw部分 and passes rows 10 to 13. Each row is marked by
            ' whether its switch equals 1.
            If Jo.Kento方法 = 0 Then
                For i = 0 To 3
                    sW = False
                    If Kui.KT_KentoSw安全(i) = 1 Then
                        sW = True
                    End If
                    SetWhiteGray杭頭部グリッド(AeC_GRID杭頭部, i, sW)
                Next i
            Else
                For i = 0 To 3
                    sW = False
                    If Kui.KT_KentoSw部分(i) = 1 Then
                        sW = True
                    End If
                    SetWhiteGray杭頭部グリッド(AeC_GRID杭頭部, i + 10, sW)
                Next i
            End If
        End If

        If WTab.SelectedTab.Name = TabPage杭頭部.Name Then
            ' The method A/B group box is hidden when KT_AB is 0 and shown for any other value.
            If Kui.KT_AB = 0 Then '方法A
                GroupBox方法AB.Visible = False
            Else
                GroupBox方法AB.Visible = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' Getα runs before the modal earth-pressure detail dialog opens. Once the dialog closes, the
    ''' drawing is repainted and the earth-pressure labels for CaseNoG are refreshed, so they show
    ''' any edits made in it.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Call Getα()    'フレームの角度計算
        frm土圧詳細.ShowDialog()
        PicMain.Refresh()
        SetDoatuPara_Label(CaseNoG)

    End Sub
    ''' <summary>
    ''' Label37 is overwritten only when the typed name differs from Jo.GName. When they match, the
    ''' label keeps its current text.
    ''' </summary>
    Private Sub TextBox8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGName.Leave
        If Jo.GName = TxtGName.Text Then
        Else
            Label37.Text = TxtGName.Text
        End If
    End Sub

    ''' <summary>
    ''' The Sw0 button disables the upper-limit box and the Sw1 button enables it. The sender's name
    ''' decides this, not its Checked value. The handlers down to RadioButton動水圧下限_Click follow the
    ''' same pattern for their own box.
    ''' </summary>
    Private Sub Radio波圧作用範囲上限_Click(sender As Object, e As EventArgs) Handles RadioHanniHa_JogenSw0.Click, RadioHanniHa_JogenSw1.Click
        Dim WRadio As RadioButton = CType(sender, RadioButton)
        If WRadio.Name = RadioHanniHa_JogenSw0.Name Then
            TextBox89.Enabled = False
        Else
            TextBox89.Enabled = True
        End If
    End Sub

    Private Sub Radio波圧作用範囲下限_Click(sender As Object, e As EventArgs) Handles RadioHanniDo_KagenSw0.Click, RadioHanniDo_KagenSw1.Click
        Dim WRadio As RadioButton = CType(sender, RadioButton)
        If WRadio.Name = RadioHanniDo_KagenSw0.Name Then
            TextBox4.Enabled = False
        Else
            TextBox4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses CheckedChanged rather than Click, so this also runs when the Checked state is changed
    ''' in code. The outcome still depends only on which button raised the event.
    ''' </summary>
    Private Sub Radio静水圧作用範囲上限_CheckedChanged(sender As Object, e As EventArgs) Handles RadioHanniSes_JogenSw1.CheckedChanged, RadioHanniSes_JogenSw0.CheckedChanged
        Dim WRadio As RadioButton = CType(sender, RadioButton)
        If WRadio.Name = RadioHanniSes_JogenSw0.Name Then
            TxtHanniSes_JogenHM.Enabled = False
        Else
            TxtHanniSes_JogenHM.Enabled = True
        End If
    End Sub

    Private Sub Radio静水圧範囲下限_CheckedChanged(sender As Object, e As EventArgs) Handles RadioHanniSes_KagenSw1.CheckedChanged, RadioHanniSes_KagenSw0.CheckedChanged
        Dim WRadio As RadioButton = CType(sender, RadioButton)
        If WRadio.Name = RadioHanniSes_KagenSw0.Name Then
            TxtHanniSes_KagenHM.Enabled = False
        Else
            TxtHanniSes_KagenHM.Enabled = True
        End If
    End Sub

    Private Sub Radio他外力作用範囲上限_CheckedChanged(sender As Object, e As EventArgs) Handles RadioHanniEtcB_JogenSw1.CheckedChanged, RadioHanniEtcB_JogenSw0.CheckedChanged
        Dim WRadio As RadioButton = CType(sender, RadioButton)
        If WRadio.Name = RadioHanniEtcB_JogenSw0.Name Then
            TxtHanniEtcB_JogenHM.Enabled = False
        Else
            TxtHanniEtcB_JogenHM.Enabled = True
        End If
    End Sub

    Private Sub Radio静水圧作用範囲下限_CheckedChanged(sender As Object, e As EventArgs) Handles RadioHanniEtcB_KagenSw0.CheckedChanged, RadioHanniEtcB_KagenSw1.CheckedChanged
        Dim WRadio As RadioButton = CType(sender, RadioButton)
        If WRadio.Name = RadioHanniEtcB_KagenSw0.Name Then
            TxtHanniEtcB_KagenHM.Enabled = False
        Else
            TxtHanniEtcB_KagenHM.Enabled = True
        End If
    End Sub

    Private Sub RadioButton動水圧上限_Click(sender As Object, e As EventArgs) Handles RadioHanniDos_JogenSw0.Click, RadioHanniDos_JogenSw1.Click
        Dim WRadio As RadioButton = CType(sender, RadioButton)
        If WRadio.Name = RadioHanniDos_JogenSw0.Name Then
            TxtHanniDos_JogenHM.Enabled = False
        Else
            TxtHanniDos_JogenHM.Enabled = True
        End If
    End Sub

    Private Sub RadioButton動水圧下限_Click(sender As Object, e As EventArgs) Handles RadioHanniDos_KagenSw0.Click, RadioHanniDos_KagenSw1.Click
        Dim WRadio As RadioButton = CType(sender, RadioButton)
        If WRadio.Name = RadioHanniDos_KagenSw0.Name Then
            TxtHanniDos_KagenHM.Enabled = False
        Else
            TxtHanniDos_KagenHM.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' RadioButton29 disables Button13 and RadioButton61 enables it.
    ''' </summary>
    Private Sub RadioButton29_Click(sender As Object, e As EventArgs) Handles RadioButton29.Click, RadioButton61.Click
        Dim WRadio As RadioButton = CType(sender, RadioButton)
        If WRadio.Name = RadioButton29.Name Then
            Button13.Enabled = False
        Else
            Button13.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Button9 sets CalLN to 0 and Button12 sets it to 1. The value is set before frmCalL opens
    ''' modally.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click, Button12.Click
        Dim WBtn As Button = CType(sender, Button)
        If WBtn.Name = Button9.Name Then
            CalLN = 0
        Else
            CalLN = 1
        End If
        frmCalL.ShowDialog()
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Copies the two coefficient labels into the editable boxes at three decimals. Val reads
        ' the label text, so non-numeric text becomes 0.000.
        TextBox9.Text = Format(Val(Label132.Text), "0.000")
        TextBox10.Text = Format(Val(Label128.Text), "0.000")
    End Sub
    ''' <summary>
    ''' Clamps the angle to 15 through 40 before indexing G_Nγ and G_Nq, so 10 reads the entry for
    ''' 15 and 45 reads the entry for 40. The function always returns 0.
    ''' </summary>
    Public Function Set_GraphKeisuu(WΦ As Integer)  '係数のセット
        If WΦ < 15 Then WΦ = 15
        If WΦ > 40 Then WΦ = 40
        Label132.Text = Format(G_Nγ(WΦ), "0.000")
        Label128.Text = Format(G_Nq(WΦ), "0.000")
        Return 0
    End Function

    ''' <summary>
    ''' Computes both bearing factors from the angle in degrees, capping the angle at 40 only from
    ''' above.
    ''' </summary>
    Public Function Set_KeisanKeisuu(WΦ As Double)
        Dim WDnq As Double
        Dim WDnγ As Double

        If WΦ > 40.0# Then
            WΦ = 40.0
        End If

        ' If Radians turns degrees into radians, 30 gives (1.5 / 0.5) times e^(π × 0.5774), which
        ' is about 3 × 6.134, so roughly 18.40.
        WDnq = (1.0 + (Sin(Radians(WΦ)))) / (1 - Sin(Radians(WΦ))) * Exp(PI * Tan(Radians(WΦ)))

        ' Both factors are held between 1 and 100. An angle of 0 gives Nq = 1 and Nγ = 0, and the
        ' clamp then raises Nγ to 1.
        If WDnq < 1 Then WDnq = 1.0#
        If WDnq > 100 Then WDnq = 100.0#

        ' Continuing the 30 example: (18.40 − 1) × tan 42°, which is about 17.40 × 0.9004, so
        ' roughly 15.67. At the cap of 40 the results are about 64.2 and 93.7, both inside the
        ' clamp.
        WDnγ = (WDnq - 1) * Tan(1.4 * Radians(WΦ))

        If WDnγ < 1 Then WDnγ = 1.0#
        If WDnγ > 100 Then WDnγ = 100.0#

        Label132.Text = Format(WDnγ, "0.000")
        Label128.Text = Format(WDnq, "0.000")

        Return 0
    End Function
    ''' <summary>
    ''' Each edit recomputes the labels. With the graph option checked, Fix truncates the angle, so
    ''' "32.7" reads the entry for 32. Otherwise the full decimal value goes into the formula. Text
    ''' that is not a number reads as 0.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        If RadioButton27.Checked Then 'グラフに従って
            Call Set_GraphKeisuu(Fix(Val(sender.text)))
        Else
            Call Set_KeisanKeisuu(Val(sender.text))
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the box as a whole number on leaving it. Val keeps only the leading numeric part,
    ''' so "12abc" becomes "12" and blank text becomes "0".
    ''' </summary>
    Private Sub TextBox0_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTaiyoNen.Leave, txtDenboNen.Leave
        sender.Text = Format(Val(sender.Text), "0")
    End Sub
    Private Sub TextBox00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox78.Leave, TextBox7.Leave, TextBox5.Leave, TxtYoTeigenN.Leave, _
        txt変位2.Leave, txt変位1.Leave, txt変位0.Leave, txtKcInput0.Leave, txtKsInput0.Leave, txtKcInput1.Leave, TxtZsa.Leave, Txtfuk.Leave, Txtfyk.Leave, _
        TxtEc.Leave, txtEs.Leave, Txt杭厚直接継1.Leave, Txt継手位置応力低減率1.Leave, Txt杭厚直接本1.Leave, Txt外径直接1.Leave, TxtH鋼幅1.Leave, _
        TxtH鋼高さ1.Leave, TxtH鋼フランジ1.Leave, TxtH鋼ウェブ1.Leave, Txt杭厚直接継3.Leave, Txt継手位置応力低減率3.Leave, Txt杭厚直接本3.Leave, _
        Txt外径直接3.Leave, TxtH鋼フランジ3.Leave, TxtH鋼ウェブ3.Leave, TxtH鋼幅3.Leave, TxtH鋼高さ3.Leave, Txt杭厚直接継2.Leave, _
        Txt継手位置応力低減率2.Leave, Txt杭厚直接本2.Leave, Txt外径直接2.Leave, TxtH鋼フランジ2.Leave, TxtH鋼ウェブ2.Leave, TxtH鋼幅2.Leave, _
        TxtH鋼高さ2.Leave, TxtN1_2.Leave, TxtN1_1.Leave, TxtN1_0.Leave, TxtN2_2.Leave, TxtN2_1.Leave, TxtN2_0.Leave, TxtQPitch.Leave, _
        TxtZcaLimit.Leave, Txtfck.Leave
        ' Same normalisation with one decimal, e.g. "3" becomes "3.0".
        sender.Text = Format(Val(sender.Text), "0.0")
    End Sub
    Private Sub TextBox000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt震度土圧.Leave, TxtAnSS1.Leave, TxtAnT1.Leave, TxtAnK1.Leave, _
        TxtAnSS0.Leave, TxtAnT0.Leave, TxtAnK0.Leave, txtMyu.Leave, TxtGanmaR5.Leave, TxtGanmaR4.Leave, TxtGanmaR3.Leave, TxtGanmaR2.Leave, _
        TxtGanmaR1.Leave, TxtGanmaR0.Leave, TxtAnSN2.Leave, TxtAnSN1.Leave, TxtAnSN0.Leave, Txt震度慣性力.Leave, txtDenboRitu.Leave, _
        txtKsInput1.Leave, TxtNeireX_Tugite.Leave, TxtNeireX_Neire.Leave, Txtqu_2.Leave, Txtqu_1.Leave, Txtqu_0.Leave, Txta_2.Leave, _
        Txta_1.Leave, Txta_0.Leave, TxtHei_2.Leave, TxtHei_1.Leave, TxtHei_0.Leave, TxtAlfaR.Leave, TxtAlfaF.Leave, TxtAlfaIB.Leave, _
        TxtAlfaI.Leave, txtAnHiki2.Leave, txtAnOshi2.Leave, txtAnHiki1.Leave, txtAnOshi1.Leave, txtAnHiki0.Leave, txtAnOshi0.Leave, _
        Txt杭頭部部材係数3.Leave, Txt杭頭部部材係数1.Leave, Txt杭頭部部材係数2.Leave, Txt杭頭部部材係数0.Leave, Txt杭頭部構造物係数0.Leave, _
        Txt杭頭部材料系数コンクリート.Leave, Txt杭頭部構造物係数2.Leave, Txt杭頭部構造物係数1.Leave
        ' Same normalisation with two decimals, e.g. "0.5" becomes "0.50".
        sender.Text = Format(Val(sender.Text), "0.00")
    End Sub
    Private Sub TextBox0000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox51.Leave, TextBox77.Leave, TextBox69.Leave, _
        TextBox83.Leave, TextBox84.Leave, TextBox87.Leave, TextBox86.Leave, TextBox94.Leave, TextBox89.Leave, TextBox90.Leave, TextBox85.Leave, _
        TextBox36.Leave, TextBox10.Leave, TextBox9.Leave, txtD1Nai.Leave, TextBox4.Leave, TxtHanniDos_KagenHM.Leave, TxtTansi1.Leave, _
        TxtTansi0.Leave, TextBox15.Leave, TextBox24.Leave, txtD2Nai.Leave, TxtNendoDL.Leave, TxtNendoc.Leave, txtNendok.Leave, Txtλ3.Leave, _
        Txtai.Leave, TxtYoDPUmi.Leave, TxtHanniSes_KagenHM.Leave, TxtHanniSes_JogenHM.Leave, TxtCo基準高.Leave, Txt傾斜角1.Leave, _
        Txt埋め込み長1.Leave, Txt杭長1.Leave, Txt杭間隔1.Leave, Txt継手位置1.Leave, Txt傾斜角3.Leave, Txt埋め込み長3.Leave, Txt杭長3.Leave, _
        Txt杭間隔3.Leave, Txt傾斜角2.Leave, Txt埋め込み長2.Leave, Txt杭長2.Leave, Txt杭間隔2.Leave, Txt継手位置3.Leave, Txt継手位置2.Leave, _
        TxtJyudanKuiHon3.Leave, TxtJyudanKuiHon2.Leave, TxtJyudanKankaku.Leave, TxtYoDPRiku.Leave, TxtIitaB.Leave, TxtHanniDos_JogenHM.Leave, _
        txtBanatuForFrameValue.Leave
        ' Same normalisation with three decimals, e.g. "3" becomes "3.000".
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub
    Private Sub TextBox1_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox51.MouseDown, Txt震度土圧.MouseDown, _
        TxtAnSS1.MouseDown, TxtAnT1.MouseDown, TxtAnK1.MouseDown, TxtAnSS0.MouseDown, TxtAnT0.MouseDown, TxtAnK0.MouseDown, txtMyu.MouseDown, _
        TextBox77.MouseDown, TextBox69.MouseDown, TextBox83.MouseDown, TextBox84.MouseDown, TextBox78.MouseDown, TextBox87.MouseDown, _
        TextBox86.MouseDown, TextBox94.MouseDown, TextBox89.MouseDown, TextBox90.MouseDown, TextBox85.MouseDown, TextBox36.MouseDown, _
        TextBox10.MouseDown, TextBox9.MouseDown, TextBox7.MouseDown, txtD1Nai.MouseDown, TextBox4.MouseDown, TxtHanniDos_KagenHM.MouseDown, _
        TxtTansi1.MouseDown, TxtTansi0.MouseDown, TextBox15.MouseDown, TextBox24.MouseDown, TextBox5.MouseDown, txtD2Nai.MouseDown, _
        TxtNendoDL.MouseDown, TxtNendoc.MouseDown, txtNendok.MouseDown, TxtGanmaR5.MouseDown, TxtGanmaR4.MouseDown, TxtGanmaR3.MouseDown, _
        TxtGanmaR2.MouseDown, TxtGanmaR1.MouseDown, TxtGanmaR0.MouseDown, TxtAnSN2.MouseDown, TxtAnSN1.MouseDown, TxtAnSN0.MouseDown, _
        Txtλ3.MouseDown, Txtai.MouseDown, TxtYoDPUmi.MouseDown, TxtHanniSes_KagenHM.MouseDown, TxtHanniSes_JogenHM.MouseDown, _
        TxtYoTeigenN.MouseDown, Txt震度慣性力.MouseDown, txt変位2.MouseDown, txt変位1.MouseDown, txt変位0.MouseDown, txtKcInput0.MouseDown, _
        TxtCo基準高.MouseDown, txtTaiyoNen.MouseDown, txtDenboRitu.MouseDown, txtDenboNen.MouseDown, txtKsInput1.MouseDown, _
        txtKsInput0.MouseDown, txtKcInput1.MouseDown, TxtZsa.MouseDown, Txtfuk.MouseDown, Txtfyk.MouseDown, TxtEc.MouseDown, txtEs.MouseDown, _
        Txt傾斜角1.MouseDown, Txt埋め込み長1.MouseDown, Txt杭長1.MouseDown, Txt杭間隔1.MouseDown, Txt杭厚直接継1.MouseDown, _
        Txt継手位置応力低減率1.MouseDown, Txt継手位置1.MouseDown, Txt杭厚直接本1.MouseDown, Txt外径直接1.MouseDown, TxtH鋼幅1.MouseDown, _
        TxtH鋼高さ1.MouseDown, TxtH鋼フランジ1.MouseDown, TxtH鋼ウェブ1.MouseDown, Txt傾斜角3.MouseDown, Txt埋め込み長3.MouseDown, _
        Txt杭長3.MouseDown, Txt杭間隔3.MouseDown, Txt傾斜角2.MouseDown, Txt埋め込み長2.MouseDown, Txt杭長2.MouseDown, Txt杭間隔2.MouseDown, _
        Txt杭厚直接継3.MouseDown, Txt継手位置応力低減率3.MouseDown, Txt継手位置3.MouseDown, Txt杭厚直接本3.MouseDown, Txt外径直接3.MouseDown, _
        TxtH鋼フランジ3.MouseDown, TxtH鋼ウェブ3.MouseDown, TxtH鋼幅3.MouseDown, TxtH鋼高さ3.MouseDown, Txt杭厚直接継2.MouseDown, _
        Txt継手位置応力低減率2.MouseDown, Txt継手位置2.MouseDown, Txt杭厚直接本2.MouseDown, Txt外径直接2.MouseDown, TxtH鋼フランジ2.MouseDown, _
        TxtH鋼ウェブ2.MouseDown, TxtH鋼幅2.MouseDown, TxtH鋼高さ2.MouseDown, TxtJyudanKuiHon3.MouseDown, TxtJyudanKuiHon2.MouseDown, _
        TxtJyudanKankaku.MouseDown, TxtNeireX_Tugite.MouseDown, TxtNeireX_Neire.MouseDown, Txtqu_2.MouseDown, Txtqu_1.MouseDown, _
        Txtqu_0.MouseDown, Txta_2.MouseDown, Txta_1.MouseDown, Txta_0.MouseDown, TxtHei_2.MouseDown, TxtHei_1.MouseDown, TxtHei_0.MouseDown, _
        TxtN1_2.MouseDown, TxtN1_1.MouseDown, TxtN1_0.MouseDown, TxtN2_2.MouseDown, TxtN2_1.MouseDown, TxtN2_0.MouseDown, TxtAlfaR.MouseDown, _
        TxtAlfaF.MouseDown, TxtQPitch.MouseDown, TxtAlfaIB.MouseDown, TxtAlfaI.MouseDown, TxtYoDPRiku.MouseDown, txtAnHiki2.MouseDown, _
        txtAnOshi2.MouseDown, txtAnHiki1.MouseDown, txtAnOshi1.MouseDown, txtAnHiki0.MouseDown, txtAnOshi0.MouseDown, TxtIitaB.MouseDown, _
        TxtHanniDos_JogenHM.MouseDown, TxtZcaLimit.MouseDown, Txt杭頭部部材係数3.MouseDown, Txt杭頭部部材係数1.MouseDown, _
        Txt杭頭部部材係数2.MouseDown, Txt杭頭部部材係数0.MouseDown, Txt杭頭部構造物係数0.MouseDown, Txt杭頭部材料系数コンクリート.MouseDown, _
        Txt杭頭部構造物係数2.MouseDown, Txt杭頭部構造物係数1.MouseDown, Txtfck.MouseDown, txtBanatuForFrameValue.MouseDown
        ' Selects the whole entry on a mouse press, so typing replaces the old number instead of
        ' inserting into it.
        sender.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds the study-case grid. Column 2 gets its own set of check images and column 1 stays a
    ''' text column. The size is then fitted to the layout panels and the cells are given their
    ''' starting values.
    ''' </summary>
    Private Sub Make_Grid_検討ケース(ByVal Grid As AEC_GRID)
        Dim i As Integer, j As Integer, k As Integer
        '
        Grid.Set_GridofRowCount_ImgAll(25, GcImg(0, 0))

        ' 列の設定
        Grid.Set_GridofCol_TextBox(1)

        ' Only column 2 becomes an image column, using the first image of GcImg row 1.
        Dim StartCol1 As Integer = 0
        For i = StartCol1 To Grid.ColumnCount - 1
            If i = 2 Then
                Grid.Set_GridofCol_Image(i, GcImg(1, 0))
            End If
        Next i

        ' The three image slots per column are the unchecked, checked and disabled images. Column
        ' 2 uses GcImg row 1, column 1 is skipped, and all others use row 0.
        Dim StartCol2 As Integer = 0
        For i = StartCol2 To Grid.ColumnCount - 1
            If i = 2 Then
                Grid.Img_Val_False(i) = GcImg(1, 0)
                Grid.Img_Val_True(i) = GcImg(1, 1)
                Grid.Img_Enb_False(i) = GcImg(1, 2)
            ElseIf i = 1 Then
            Else
                Grid.Img_Val_False(i) = GcImg(0, 0)
                Grid.Img_Val_True(i) = GcImg(0, 1)
                Grid.Img_Enb_False(i) = GcImg(0, 2)
            End If
        Next i
        '
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        ' Rows and columns are sized below only after this count exists, since the loops walk the
        ' current rows.
        Grid.RowCount = 10              'この行が入らないと２行目以下が表示されない

        ' セルのサイズの設定
        Dim Tate As Integer, Wid As Integer
        Tate = 0 : Wid = 0

        '項目の幅　TextBox
        Dim StartCol3 As Integer = 0
        ' Column 1 takes the width of Pnl名称 and column 2 that of Pnl検討方向. Every other column takes
        ' Pnl常時's width; both remaining branches set the same value. One pixel is taken off each,
        ' and the sum is kept for the grid width.
        For i = StartCol3 To Grid.Columns.Count - 1
            If i = 1 Then   '項目名称の場合
                Grid.Columns(i).Width = Pnl名称.Width - 1
            ElseIf i = 2 Then  '検討方向の場合
                Grid.Columns(i).Width = Pnl検討方向.Width - 1
            ElseIf i < Grid.Columns.Count - 1 Then
                Grid.Columns(i).Width = Pnl常時.Width - 1
            Else
                Grid.Columns(i).Width = Pnl常時.Width - 1
            End If
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Wid += Grid.Columns(i).Width
        Next i

        Dim StartRow1 As Integer = 0
        ' Every row gets PnlNo1's height less one. For example, a 21-pixel panel gives 10 rows of
        ' 20 and Tate 200, and later a grid height of 203.
        For i = StartRow1 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = PnlNo1.Height - 1
            Else
                Grid.Rows(i).Height = PnlNo1.Height - 1
            End If
            Tate += Grid.Rows(i).Height
        Next i

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' グリッドデータの色の設定
        Grid.Set_CellColorSelected(Color.Black, Color.White)
        ' 数値の状態の設定
        Dim StartCol4 As Integer = 0
        ' Every cell starts unchecked and its image is applied at once, before the specific values
        ' are written below.
        For j = StartCol4 To Grid.ColumnCount - 1
            Dim StartRow2 As Integer = 0
            For i = StartRow2 To Grid.RowCount - 1
                Grid.ImgValue(i, j) = False
                Grid.AEC_Set_Image(i, j)
            Next i
        Next j
        Grid.AEC_Img_Enb_Change = 1    'チェック項目があるとき

        ' チェック色の設定( +Visible = False の時に設定する)
        Grid.AEC_CellColorCheckOn = Color.White          'チェックオンの時の色の設定

        'リスト項目の設定 ( + Validation = Datagridviewcomboboxcolumn の時に設定する)
        Dim StartCol5 As Integer = 1
        ' Writes "False" across index 0 of the second argument for every column index from 1.
        ' Index 0 of the first argument is left out.
        For k = StartCol5 To Grid.ColumnCount - 1
            Grid.Set_CellTVal(k, 0, "False")
        Next k
        ' Marks these four cells "True" over the blanket "False" written above.
        Grid.Set_CellTVal(8, 3, "True")
        Grid.Set_CellTVal(16, 3, "True")

        Grid.Set_CellTVal(8, 5, "True")
        Grid.Set_CellTVal(16, 5, "True")

        ' These two cells are written "False" explicitly after the defaults.
        Grid.Set_CellTVal(10, 9, "False")
        Grid.Set_CellTVal(12, 11, "False")

        ' データを入れる
        Grid.Set_GridofCellEditData()
        '
        Grid.Width = Wid + 3
        ' Headers are hidden, so the size is just the summed cells plus 3 pixels of margin.
        Grid.Height = Tate + 3
        '
        Grid.AEC_Gyo_CFlg = True    '行の変更を許可する場合にセットする
        ' Row changes are switched on with a maximum of 0.
        Grid.AEC_Gyo_Nmax = 0       '変更できる最大行数
        Grid.AEC_SelectCellColor_Flg = True
        Grid.StandardTab = True
        '
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        '
    End Sub

End Class
