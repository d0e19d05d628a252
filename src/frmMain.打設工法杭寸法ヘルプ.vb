' Drives the pile-related parts of the main form. Radio-button handlers show, hide, enable and
' move input panels to suit the chosen driving method, its sub-option, the N-value pattern and the
' pile-weight mode. SetKuiDisp turns each pile row's data in Kui into display corners and depths
' in KuiDisp. Focus and cell-enter handlers write hints to the status bar and swap help images.
' Pnl打設工法N is shared state: several handlers reparent, move and enable it, and both the method
' handler and Radio中堀工法0_CheckedChanged react to Radio打設工法中堀工法 so they agree on its enabled state.
Imports AECLicense

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The label is written before the Checked test, so the event for the radio being unchecked
    ''' also rewrites it; the text shown is whichever event is raised last.
    ''' </summary>
    Private Sub 打設工法RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio打設工法バイブロハンマ.CheckedChanged, Radio打設工法打込打撃.CheckedChanged, Radio打設工法埋込杭.CheckedChanged, Radio打設工法中堀工法.CheckedChanged, Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.CheckedChanged
        Dim targetRadio As RadioButton = sender
        LblDisp打設工法.Text = "選択中の打設工法[" & sender.text & "]"

        If targetRadio.Checked = False Then Exit Sub

        ' Enabled by default here; only the driving/vibro and 中堀 branches can switch it off again.
        Pnl打設工法N.Enabled = True
      
        If targetRadio.Name = Radio打設工法打込打撃.Name Or targetRadio.Name = Radio打設工法バイブロハンマ.Name Then
            ' Mirrors RadioN1N2Ptn0_CheckedChanged: with pattern 1 chosen, the N input stays
            ' disabled when switching back to a driving method.
            If RadioN1N2Ptn1.Checked = True Then
                Pnl打設工法N.Enabled = False
            End If

            GroupBox打込工法.Visible = True
            GroupBox打込工法.Text = "打込工法"
            ' One N input panel is shared by every method; it is moved into the visible group box
            ' and placed at that box's placeholder location.
            Pnl打設工法N.Parent = GroupBox打込工法
            Pnl打設工法N.Location = GroupN1_1.Location
            Lbl打設工法N_1.Text = "杭先端位置でのN値                          N1"
            Pnl打設工法N2.Visible = True
            GroupBoxN1N2Ptn.Visible = True

            Lbl閉塞率1.Text = "杭の閉塞率(閉端杭では1.0)"
            Lbl閉塞率2.Text = "α"
            GroupBox中堀工法.Visible = False

            GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Visible = False


        ElseIf targetRadio.Name = Radio打設工法中堀工法.Name Then
            ' Sub-options 3, 4 and 5 disable the N input, the same rule applied in
            ' Radio中堀工法0_CheckedChanged.
            If Radio中堀工法3.Checked Or Radio中堀工法4.Checked Or Radio中堀工法5.Checked Then
                Pnl打設工法N.Enabled = False
            End If


            GroupBox打込工法.Visible = False

            GroupBox中堀工法.Visible = True

            ' The alternative group boxes are all stacked at the driving box's location, so only
            ' the Visible flags decide which one the user sees.
            GroupBox中堀工法.Location = GroupBox打込工法.Location
            Pnl打設工法N.Parent = GroupBox中堀工法
            Pnl打設工法N.Location = GroupN1_2.Location
            Lbl打設工法N_1.Text = "杭先端地盤の設計用N値              N(≦50)"

            GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Visible = False

        ElseIf targetRadio.Name = Radio打設工法埋込杭.Name Then
            ' Buried piles reuse the driving group box under another title, with the second N
            ' panel and the N1/N2 pattern group hidden.
            GroupBox打込工法.Visible = True
            GroupBox打込工法.Text = "埋込杭"
            Pnl打設工法N.Parent = GroupBox打込工法
            Pnl打設工法N.Location = GroupN1_1.Location
            Lbl打設工法N_1.Text = "先端地盤抵抗N値                             N"
            Pnl打設工法N2.Visible = False
            GroupBoxN1N2Ptn.Visible = False

            Lbl閉塞率1.Text = "開端杭の閉塞効力(閉端杭では1.0)"
            Lbl閉塞率2.Text = "η"
            GroupBox中堀工法.Visible = False

            GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Visible = False

        ElseIf targetRadio.Name = Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.Name Then

            ' No branch-specific disabling here, so the N input keeps the Enabled = True set
            ' above.
            GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Visible = True
            GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.Location = GroupBox打込工法.Location

            Lbl打設工法N_1.Text = "杭先端地盤の設計用N値              N(≦40)"

            Pnl打設工法N.Parent = GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法
            Pnl打設工法N.Location = GroupN1_3.Location

            GroupBox打込工法.Visible = False
            GroupBox中堀工法.Visible = False
        End If

    End Sub


    Private Sub RadioSiji_KuiWInputSw0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSiji_KuiWInputSw1.CheckedChanged, RadioSiji_KuiWInputSw0.CheckedChanged
        ' Only the newly checked radio acts, so each pair of events leaves the panels set once.
        If sender.checked = False Then Exit Sub

        ' Sw0 enables panel 0; any other sender (Sw1) enables panel 1, so exactly one of the two
        ' panels is usable.
        If sender.name = RadioSiji_KuiWInputSw0.Name Then
            Panel杭重量0.Enabled = True
            Panel杭重量1.Enabled = False
        Else
            Panel杭重量0.Enabled = False
            Panel杭重量1.Enabled = True
        End If
    End Sub

    Private Sub RadioSiji_KuiWAutoSW0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSiji_KuiWAutoSW1.CheckedChanged, RadioSiji_KuiWAutoSW0.CheckedChanged, RadioSiji_KuiWAutoSW2.CheckedChanged, RadioSiji_KuiWAutoSW3.CheckedChanged
        If sender.checked = False Then Exit Sub

        ' SW0 and SW1 disable Button11; SW2 and SW3 enable it.
        If sender.name = RadioSiji_KuiWAutoSW0.Name Or sender.name = RadioSiji_KuiWAutoSW1.Name Then
            Button11.Enabled = False
        Else
            Button11.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Also handles the method radio itself, so selecting 中堀 re-applies the panel states for the
    ''' sub-option already checked.
    ''' </summary>
    Private Sub Radio中堀工法0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio打設工法中堀工法.CheckedChanged, Radio中堀工法5.CheckedChanged, Radio中堀工法4.CheckedChanged, Radio中堀工法3.CheckedChanged, Radio中堀工法2.CheckedChanged, Radio中堀工法1.CheckedChanged, Radio中堀工法0.CheckedChanged
        Dim targetRadio As RadioButton = sender

        ' Sub-option changes while another method is selected leave the shared panels alone.
        If Radio打設工法中堀工法.Checked = False Then Exit Sub
        If targetRadio.Checked = False Then Exit Sub

        ' Each condition matches either the clicked sub-option or, when the method radio fired,
        ' the one already checked. Example: choosing 中堀 while sub-option 5 is checked fails the
        ' first five tests and takes the last branch, which disables N and enables qu.
        If targetRadio.Name = Radio中堀工法0.Name Or (targetRadio.Name = Radio打設工法中堀工法.Name And Radio中堀工法0.Checked = True) Then
            Pnl打設工法N.Enabled = True
            Pnl中堀工法a.Enabled = True
            Pnl中堀工法qu.Enabled = False

        ElseIf targetRadio.Name = Radio中堀工法1.Name Or (targetRadio.Name = Radio打設工法中堀工法.Name And Radio中堀工法1.Checked = True) Then
            Pnl打設工法N.Enabled = True
            Pnl中堀工法a.Enabled = False
            Pnl中堀工法qu.Enabled = False
        ElseIf targetRadio.Name = Radio中堀工法2.Name Or (targetRadio.Name = Radio打設工法中堀工法.Name And Radio中堀工法2.Checked = True) Then
            Pnl打設工法N.Enabled = True
            Pnl中堀工法a.Enabled = False
            Pnl中堀工法qu.Enabled = False
        ElseIf targetRadio.Name = Radio中堀工法3.Name Or (targetRadio.Name = Radio打設工法中堀工法.Name And Radio中堀工法3.Checked = True) Then
            Pnl打設工法N.Enabled = False
            Pnl中堀工法a.Enabled = False
            Pnl中堀工法qu.Enabled = False

        ElseIf targetRadio.Name = Radio中堀工法4.Name Or (targetRadio.Name = Radio打設工法中堀工法.Name And Radio中堀工法4.Checked = True) Then
            Pnl打設工法N.Enabled = False
            Pnl中堀工法a.Enabled = False
            Pnl中堀工法qu.Enabled = False

        ElseIf targetRadio.Name = Radio中堀工法5.Name Or (targetRadio.Name = Radio打設工法中堀工法.Name And Radio中堀工法5.Checked = True) Then
            Pnl打設工法N.Enabled = False
            Pnl中堀工法a.Enabled = False
            Pnl中堀工法qu.Enabled = True
        End If
    End Sub


    Private Sub RadioN1N2Ptn0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioN1N2Ptn1.CheckedChanged, RadioN1N2Ptn0.CheckedChanged
        ' The N1/N2 pattern only governs the N panels under the driving or vibro methods.
        If Not (Radio打設工法打込打撃.Checked Or Radio打設工法バイブロハンマ.Checked) Then Exit Sub
        Dim targetRadio As RadioButton = sender
        If targetRadio.Checked = False Then Exit Sub

        ' Pattern 0 enables both N panels; pattern 1 disables both.
        If targetRadio.Name = RadioN1N2Ptn0.Name Then
            Pnl打設工法N.Enabled = True
            Pnl打設工法N2.Enabled = True

        ElseIf targetRadio.Name = RadioN1N2Ptn1.Name Then
            Pnl打設工法N.Enabled = False
            Pnl打設工法N2.Enabled = False
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the pile-weight entry form modally through its default instance.
        frm杭重量入力.ShowDialog()

    End Sub

    ''' <summary>
    ''' Builds display geometry for every pile row from Kui into KuiDisp, relative to the head point
    ''' (SX, SY).
    ''' </summary>
    Sub SetKuiDisp(ByVal SX As Double, ByVal SY As Double)
        Dim GX, GY As Double
        Dim KuiWidth As Double
        Dim q As Integer

        Dim KouhoseiYukou As Double
        Dim tw As Double
        Dim t_reduce As Double ''継手減厚
        Dim ii As Integer
        Dim Strx, Stry, Endx, Endy As Double
        Dim dax, day As Double
        GX = SX
        GY = SY
        For q = 0 To Kui.RetuN - 1
            ' X positions accumulate the spacings. Example: SX = 0 with spacings 2 and 3 gives GX
            ' = 2 for row 0 and 5 for row 1; every pile head shares GY = SY.
            GX = GX + Kui.KuiKankaku(q)
            KuiDisp(q).GX = GX
            KuiDisp(q).GY = SY

            ' Width is the outer diameter when KouzaiPtn is 0; otherwise the H-section width or
            ' height, chosen by H_Houkou.
            If Kui.KouzaiPtn = 0 Then
                '高さ＝幅としとく？
                KuiWidth = Kui.K_GaikeiValue(q)
            Else
                If Kui.H_Houkou(q) = 0 Then
                    '幅方向が外径
                    KuiWidth = Kui.H_Haba(q)
                Else
                    KuiWidth = Kui.H_Takasa(q)
                End If
            End If

            KouhoseiYukou = Radians(Kui.Keisyakaku(q))
            ' By default one segment spans the full pile length with no second segment.
            tw = Kui.KuiChou(q)
            t_reduce = 0.0


            KuiDisp(q).JE = 0
            KuiDisp(q).CSw(0) = Kui.KuiPtn1(q)
            ' Any KuiPtn2 other than 3 splits the pile at Tugiteiti: the first segment ends at the
            ' joint, and t_reduce holds the rest of the length.
            If Not Kui.KuiPtn2(q) = 3 Then
                tw = Hensu.Kui.Tugiteiti(q)

                t_reduce = Kui.KuiChou(q) - Kui.Tugiteiti(q)
                ''２段目情報を登録
                KuiDisp(q).JE = 1
                KuiDisp(q).CSw(1) = Kui.KuiPtn2(q)

            End If

            ' DL(0) is the depth of the first segment's bottom and DL(1) the depth of the pile
            ' tip, both along the incline and passed through Marume.funMarume with 0.001. Example:
            ' SY = 0, length 20, joint at 12, angle 0 gives DL(0) = -12 and DL(1) = -20.
            KuiDisp(q).DL(0) = Marume.funMarume(SY - tw * Math.Cos(KouhoseiYukou), 0.001, 0)
            KuiDisp(q).DL(1) = Marume.funMarume(SY - (Kui.KuiChou(q)) * Math.Cos(KouhoseiYukou), 0.001, 0)

            ''av1
            ii = 0
            ' Corners are relative to the pile head centre: P0 is left head, P1 right head, P2
            ' right bottom, P3 left bottom, all rotated by the angle. Example: width 1, tw 12,
            ' angle 0 gives (-0.5,0), (0.5,0), (0.5,-12), (-0.5,-12).
            KuiDisp(q).P(0, ii).X = -(KuiWidth / 2) * Math.Cos(KouhoseiYukou)
            KuiDisp(q).P(0, ii).Y = (KuiWidth / 2) * Math.Sin(KouhoseiYukou)

            KuiDisp(q).P(1, ii).X = (KuiWidth / 2) * Math.Cos(KouhoseiYukou)
            KuiDisp(q).P(1, ii).Y = -(KuiWidth / 2) * Math.Sin(KouhoseiYukou)

            KuiDisp(q).P(2, ii).X = KuiDisp(q).P(1, ii).X - tw * Math.Sin(KouhoseiYukou)
            KuiDisp(q).P(2, ii).Y = KuiDisp(q).P(1, ii).Y - tw * Math.Cos(KouhoseiYukou)

            KuiDisp(q).P(3, ii).X = KuiDisp(q).P(0, ii).X - tw * Math.Sin(KouhoseiYukou)
            KuiDisp(q).P(3, ii).Y = KuiDisp(q).P(0, ii).Y - tw * Math.Cos(KouhoseiYukou)

            ''av2        
            If KuiDisp(q).JE = 1 Then
                ' The second segment's head corners are the first segment's bottom corners, so the
                ' two segments share an edge, and it extends t_reduce further along the axis.
                ii = 1
                KuiDisp(q).P(0, ii).X = KuiDisp(q).P(3, 0).X
                KuiDisp(q).P(0, ii).Y = KuiDisp(q).P(3, 0).Y

                KuiDisp(q).P(1, ii).X = KuiDisp(q).P(2, 0).X
                KuiDisp(q).P(1, ii).Y = KuiDisp(q).P(2, 0).Y

                KuiDisp(q).P(2, ii).X = KuiDisp(q).P(1, ii).X - (t_reduce) * Math.Sin(KouhoseiYukou)
                KuiDisp(q).P(2, ii).Y = KuiDisp(q).P(1, ii).Y - (t_reduce) * Math.Cos(KouhoseiYukou)

                KuiDisp(q).P(3, ii).X = KuiDisp(q).P(0, ii).X - (t_reduce) * Math.Sin(KouhoseiYukou)
                KuiDisp(q).P(3, ii).Y = KuiDisp(q).P(0, ii).Y - (t_reduce) * Math.Cos(KouhoseiYukou)

            End If

            ' Only non-negligible angles are handled; for vertical piles the rotated head corners
            ' are kept as computed.
            If Math.Abs(Kui.Keisyakaku(q)) > 0.0001 Then
                '傾斜がある場合は回転の中心点を求める

                Strx = SX - KuiDisp(q).GX
                ' Because GY equals SY, Stry is always 0, so the reference line runs horizontally
                ' through the pile head, 10 units long from SX's relative X.
                Stry = SY - KuiDisp(q).GY
                Endx = Strx + 10.0
                Endy = Stry

                ii = 0
                ' funCal_ktn is given the reference line and the left side edge (P0–P3), and the
                ' point it returns in dax, day replaces P0.
                CalTool.funCal_ktn(Strx, Stry, Endx, Endy, KuiDisp(q).P(0, ii).X, KuiDisp(q).P(0, ii).Y, _
                       KuiDisp(q).P(3, ii).X, KuiDisp(q).P(3, ii).Y, dax, day)
                KuiDisp(q).P(0, ii).X = CSng(dax)
                KuiDisp(q).P(0, ii).Y = CSng(day)

                ' The same step is repeated for the right side edge (P1–P2) and head corner P1.
                ' Only segment 0 is adjusted, and the values are narrowed to Single.
                CalTool.funCal_ktn(Strx, Stry, Endx, Endy, KuiDisp(q).P(1, ii).X, KuiDisp(q).P(1, ii).Y, _
                      KuiDisp(q).P(2, ii).X, KuiDisp(q).P(2, ii).Y, dax, day)

                KuiDisp(q).P(1, ii).X = CSng(dax)
                KuiDisp(q).P(1, ii).Y = CSng(day)

            End If


        Next q


    End Sub


#Region " KO_VB2012杭寸法関連 "
    ''' <summary>
    ''' Maps a message number to a status-bar hint; numbers outside 0 to 20 leave the current text
    ''' unchanged.
    ''' </summary>
    Sub Disp_杭寸法Message(ByVal MsgNo As Short)
        Select Case MsgNo
            Case 0
                ToolStripStatusLabel1.Text = "上杭の種類を指定します"
            Case 1
                ToolStripStatusLabel1.Text = "継手杭の種類を指定します"
            Case 2
                ToolStripStatusLabel1.Text = "杭間隔を入力します"
            Case 3
                ToolStripStatusLabel1.Text = "杭長(埋め込み長を除く)を入力します"
            Case 4
                ToolStripStatusLabel1.Text = "杭頭部の計算で使用する埋め込み長を入力します" & _
                                             "※杭頭部の検討以外には使用しません"
            Case 5
                ToolStripStatusLabel1.Text = "杭の傾斜角(＋:海側への傾斜、ー:陸側への傾斜)を入力します"
            Case 6
                ToolStripStatusLabel1.Text = "入力値またはカタログ値を指定します"
            Case 7
                ToolStripStatusLabel1.Text = "杭外径を入力します"
            Case 8
                ToolStripStatusLabel1.Text = "上杭厚さを指定します"
            Case 9
                ToolStripStatusLabel1.Text = "上杭厚さを入力します"
            Case 10
                ToolStripStatusLabel1.Text = "継手杭厚さを指定します"
            Case 11
                ToolStripStatusLabel1.Text = "継手杭厚さを入力します"
            Case 12
                ToolStripStatusLabel1.Text = "上部工下端から継手位置までの長さ(標高ではありません)を入力します"
            Case 13
                ToolStripStatusLabel1.Text = "継手位置の許容応力度(安全率法)及び降伏応力度(部分係数法)の低減率を入力します"
            Case 14
                ToolStripStatusLabel1.Text = "H形鋼の高さを入力します"
            Case 15
                ToolStripStatusLabel1.Text = "H形鋼の幅を入力します"
            Case 16
                ToolStripStatusLabel1.Text = "H形鋼のウェブ幅を入力します"
            Case 17
                ToolStripStatusLabel1.Text = "H形鋼のフランジ幅を入力します"
            Case 18
                ToolStripStatusLabel1.Text = "H形鋼の設置方向を指定します"
            Case 19
                ToolStripStatusLabel1.Text = "1列目の縦断方向の杭間隔を入力します"
            Case 20
                ToolStripStatusLabel1.Text = "1列目縦断方向間隔／N列目縦断方向間隔を入力します" & _
                    "※縦断方向間隔が1列目と同じ場合は1.000"
        End Select
    End Sub

    ''' <summary>
    ''' Each focus handler covers the same field on rows 1 to 3 and shows that field's hint.
    ''' </summary>
    Private Sub Cmb上杭_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb杭種本1.GotFocus, Cmb杭種本3.GotFocus, Cmb杭種本2.GotFocus
        Disp_杭寸法Message(0)
    End Sub

    Private Sub Cmb継手杭_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb杭種継1.GotFocus, Cmb杭種継3.GotFocus, Cmb杭種継2.GotFocus
        Disp_杭寸法Message(1)
    End Sub

    Private Sub Txt杭間隔_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt杭間隔1.GotFocus, Txt杭間隔3.GotFocus, Txt杭間隔2.GotFocus
        Disp_杭寸法Message(2)
    End Sub

    Private Sub Txt杭長_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt杭長1.GotFocus, Txt杭長3.GotFocus, Txt杭長2.GotFocus
        Disp_杭寸法Message(3)
    End Sub

    Private Sub Txt埋め込み長_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt埋め込み長1.GotFocus, Txt埋め込み長3.GotFocus, Txt埋め込み長2.GotFocus
        Disp_杭寸法Message(4)
    End Sub

    Private Sub Txt傾斜角_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt傾斜角1.GotFocus, Txt傾斜角3.GotFocus, Txt傾斜角2.GotFocus
        Disp_杭寸法Message(5)
    End Sub

    Private Sub Cmb外径and系列_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb外径1.GotFocus, Cmb系列1.GotFocus, Cmb系列3.GotFocus, Cmb外径3.GotFocus, Cmb系列2.GotFocus, Cmb外径2.GotFocus
        Disp_杭寸法Message(6)
    End Sub

    Private Sub Txt外径直接_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt外径直接1.GotFocus, Txt外径直接3.GotFocus, Txt外径直接2.GotFocus
        Disp_杭寸法Message(7)
    End Sub

    Private Sub Cmb杭厚本_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb杭厚本1.GotFocus, Cmb杭厚本3.GotFocus, Cmb杭厚本2.GotFocus
        Disp_杭寸法Message(8)
    End Sub

    Private Sub Txt杭厚直接本_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt杭厚直接本1.GotFocus, Txt杭厚直接本3.GotFocus, Txt杭厚直接本2.GotFocus
        Disp_杭寸法Message(9)
    End Sub

    Private Sub Cmb杭厚継_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb杭厚継1.GotFocus, Cmb杭厚継3.GotFocus, Cmb杭厚継2.GotFocus
        Disp_杭寸法Message(10)
    End Sub

    Private Sub Txt杭厚直接継_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt杭厚直接継1.GotFocus, Txt杭厚直接継3.GotFocus, Txt杭厚直接継2.GotFocus
        Disp_杭寸法Message(11)
    End Sub

    ''' <summary>
    ''' Only the first row's joint-position box is wired to hint 12.
    ''' </summary>
    Private Sub Txt継手位置_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt継手位置1.GotFocus
        Disp_杭寸法Message(12)
    End Sub

    Private Sub Txt継手位置応力低減率1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt継手位置応力低減率1.GotFocus, Txt継手位置応力低減率3.GotFocus, Txt継手位置応力低減率2.GotFocus
        Disp_杭寸法Message(13)
    End Sub

    Private Sub TxtH鋼高さ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtH鋼高さ1.GotFocus, TxtH鋼高さ3.GotFocus, TxtH鋼高さ2.GotFocus
        Disp_杭寸法Message(14)
    End Sub

    Private Sub TxtH鋼幅1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtH鋼幅1.GotFocus, TxtH鋼幅3.GotFocus, TxtH鋼幅2.GotFocus
        Disp_杭寸法Message(15)
    End Sub

    Private Sub TxtH鋼ウェブ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtH鋼ウェブ1.GotFocus, TxtH鋼ウェブ3.GotFocus, TxtH鋼ウェブ2.GotFocus
        Disp_杭寸法Message(16)
    End Sub

    Private Sub TxtH鋼フランジ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtH鋼フランジ1.GotFocus, TxtH鋼フランジ3.GotFocus, TxtH鋼フランジ2.GotFocus
        Disp_杭寸法Message(17)
    End Sub

    Private Sub CmbH鋼設置方向_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbH鋼設置方向1.GotFocus, CmbH鋼設置方向3.GotFocus, CmbH鋼設置方向2.GotFocus
        Disp_杭寸法Message(18)
    End Sub

    Private Sub TxtJyudanKankaku_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtJyudanKankaku.GotFocus
        ' Besides the hint, this field swaps the dimension picture for the longitudinal-spacing
        ' diagram until it loses focus.
        Disp_杭寸法Message(19)
        Dim imgSrc As Image
        imgSrc = Image.FromFile(Kyo_PATH & "/Material/mng杭縦断方向間隔.png")
        SetBackgroundImage(Pic杭寸法, imgSrc)
        Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
    End Sub

    ''' <summary>
    ''' Restores the row-count diagram that the spacing field replaced: 1-row or 2-row from the
    ''' radios, otherwise the 3-row image.
    ''' </summary>
    Private Sub TxtJyudanKankaku_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtJyudanKankaku.LostFocus
        If Radio1列.Checked = True Then
            Dim imgSrc As Image
            imgSrc = Image.FromFile(Kyo_PATH & "/Material/mng寸法列1.png")
            SetBackgroundImage(Pic杭寸法, imgSrc)
            Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        ElseIf Radio2列.Checked = True Then
            Dim imgSrc As Image
            imgSrc = Image.FromFile(Kyo_PATH & "/Material/mng寸法列2.png")
            SetBackgroundImage(Pic杭寸法, imgSrc)
            Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        Else
            Dim imgSrc As Image
            imgSrc = Image.FromFile(Kyo_PATH & "/Material/mng寸法列3.png")
            SetBackgroundImage(Pic杭寸法, imgSrc)
            Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        End If

    End Sub

    Private Sub TxtJyudanKuiHon2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtJyudanKuiHon3.GotFocus, TxtJyudanKuiHon2.GotFocus
        Disp_杭寸法Message(20)
    End Sub

#End Region

#Region " VB2012 杭頭部関連 "
    ''' <summary>
    ''' R is a zero-based row shown one-based; Jo indexes normal, seismic and abnormal cases, and
    ''' any Jo outside 0 to 2 throws. Example: R = 1, Jo = 1 gives 選択状態【2列目地震時】.
    ''' </summary>
    Private Sub Disp列状態(ByVal R As Integer, ByVal Jo As Integer, ByVal Lbl As Label)
        Dim Disp(2) As String
        Disp(0) = "常時" : Disp(1) = "地震時" : Disp(2) = "異常時"
        Dim str列 As String = CStr(R + 1) & "列目"

        Lbl.Text = "選択状態【" & str列 & Disp(Jo) & "】"
    End Sub

    Private Sub AeC_GRID杭頭部_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AeC_GRID杭頭部.CellEnter
        ' Grid rows 10 to 12 show the partial-factor image, rows 3 and 4 the safety-factor image,
        ' and every other row the common image.
        If 10 <= e.RowIndex And e.RowIndex <= 12 Then
            Dim imgSrc As Image
            imgSrc = Image.FromFile(Kyo_PATH & "/Material/mng杭頭部部分.png")
            SetBackgroundImage(Pic杭頭部, imgSrc)
            Pic杭頭部.BackgroundImageLayout = ImageLayout.Center
        ElseIf 3 <= e.RowIndex And e.RowIndex <= 4 Then
            Dim imgSrc As Image
            imgSrc = Image.FromFile(Kyo_PATH & "/Material/mng杭頭部安全.png")
            SetBackgroundImage(Pic杭頭部, imgSrc)
            Pic杭頭部.BackgroundImageLayout = ImageLayout.Center
        Else
            Dim imgSrc As Image
            imgSrc = Image.FromFile(Kyo_PATH & "/Material/mng杭頭部共通.png")
            SetBackgroundImage(Pic杭頭部, imgSrc)
            Pic杭頭部.BackgroundImageLayout = ImageLayout.Center
        End If
    End Sub

    Private Sub Chk杭頭部検討内容限界_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk杭頭部検討内容安全1.CheckedChanged, Chk杭頭部検討内容安全2.CheckedChanged, Chk杭頭部検討内容安全3.CheckedChanged, Chk杭頭部検討内容安全0.CheckedChanged, Chk杭頭部検討内容部分1.CheckedChanged, Chk杭頭部検討内容部分2.CheckedChanged, Chk杭頭部検討内容部分3.CheckedChanged, Chk杭頭部検討内容部分0.CheckedChanged
        ' The checkbox's Tag and new state are passed through so the grid helper can shade the
        ' matching cells white or grey.
        SetWhiteGray杭頭部グリッド(AeC_GRID杭頭部, sender.tag, sender.checked)

    End Sub


#End Region

End Class
