' Draws the wall cross-section in PicMain and handles the buttons and radio buttons that change
' what it shows. The case-number buttons step the shared CaseNoG, update the labels, then call
' PicMain.Refresh so that PicMain_Paint redraws with the new case. The paint handler reads shared
' form state (the x_min/x_max/y_min/y_max bounds, z_scl, Kento, Kui, KP, Yo and the display
' switches). It maps model coordinates to pixels with x = (X - x_min) * z_scl and y = (y_max - Y)
' * z_scl, so Y grows upward on screen. Each layer is drawn in a fixed order, and later layers
' appear over earlier ones.
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub Btn業務名称_Click(sender As Object, e As System.EventArgs) Handles Btn業務名称.Click

        frm業務名称.ShowDialog()

    End Sub

    ''' <summary>
    ''' Button2 steps the case number back by one and Button3 steps it forward by one. NextKentoNo
    ''' computes the new value from the current one. Redisplaying the case and refreshing must come
    ''' after the update so that both read the new CaseNoG.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button3.Click, Button2.Click

        '　検討No変更　1⇒-1    2⇒1

        Dim myButton As Button = DirectCast(sender, Button)

        Dim HMS() As String = {"No-1", "No-2", "No-3", "No-4", "No-5", "No-6", "No-7", "No-8", "No-9", "No10"}

        If myButton.Name = Button2.Name Then
            CaseNoG = NextKentoNo(-1, CaseNoG)  ' 検討No変更　1⇒-1    2⇒1
        ElseIf myButton.Name = Button3.Name Then
            CaseNoG = NextKentoNo(1, CaseNoG)   ' 検討No変更　1⇒-1    2⇒1
        End If

        NowKentoDisp(CaseNoG)
        PicMain.Refresh()

    End Sub
    ''' <summary>
    ''' Sets the case label from NowNum, which must be 0 to 9; any other value throws
    ''' IndexOutOfRangeException. For example, 0 gives "No-1" and 9 gives "No10". The parameter only
    ''' chooses the label text. SetDoatuPara_Label reads the shared CaseNoG, so callers pass
    ''' CaseNoG, as the button handler does.
    ''' </summary>
    Public Sub NowKentoDisp(ByVal NowNum As Integer)

        Dim HMS(9) As String

        HMS(0) = "No-1"
        HMS(1) = "No-2"
        HMS(2) = "No-3"
        HMS(3) = "No-4"
        HMS(4) = "No-5"
        HMS(5) = "No-6"
        HMS(6) = "No-7"
        HMS(7) = "No-8"
        HMS(8) = "No-9"
        HMS(9) = "No10"

        Label149.Text = HMS(NowNum)

        SetDoatuPara_Label(CaseNoG)

    End Sub

    ''' <summary>
    ''' Radio button 27 passes the TextBox7 value truncated by Fix to Set_GraphKeisuu, while radio
    ''' button 28 passes it unchanged to Set_KeisanKeisuu. For "32.7", the first gets 32 and the
    ''' second gets 32.7. Val returns 0 for text that is not numeric.
    ''' </summary>
    Private Sub RadioButton27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton28.Click, RadioButton27.Click

        Dim myRadio As RadioButton = DirectCast(sender, RadioButton)

        If myRadio.Name = RadioButton27.Name Then
            Set_GraphKeisuu(Fix(Val(TextBox7.Text)))
            LblNγ.Text = "Nγ"
            LblNq.Text = "Nq"
        ElseIf myRadio.Name = RadioButton28.Name Then
            Set_KeisanKeisuu(Val(TextBox7.Text))
            LblNγ.Text = "Nγk"
            LblNq.Text = "Nqk"
        End If

        ' The chart image depends on which button ends up checked, not on which one was clicked.
        ' Image.FromFile throws if the file under Kyo_PATH/Material is missing.
        If RadioButton27.Checked = True Then
            Dim gh As Image

            gh = Image.FromFile(Kyo_PATH & "/Material/mngφグラフ漁港.png")

            SetBackgroundImage(Pic重力式支持力, gh)
            Pic重力式支持力.BackgroundImageLayout = ImageLayout.Stretch

        Else
            Dim gh As Image

            gh = Image.FromFile(Kyo_PATH & "/Material/mngφグラフ港湾.png")

            SetBackgroundImage(Pic重力式支持力, gh)
            Pic重力式支持力.BackgroundImageLayout = ImageLayout.Stretch

        End If

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        frm支持力計算用水位.ShowDialog()

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click, Button4.Click

        frm単位体積重量.ShowDialog()

    End Sub

    ''' <summary>
    ''' Repaints the whole section each time. Every layer below is either drawn or skipped on its
    ''' own switch, and the coordinate labels at the end are updated on every paint.
    ''' </summary>
    Private Sub PicMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicMain.Paint

        Dim xm As Double = (x_min + x_max) / 2
        Dim ym As Double = (y_min + y_max) / 2
        Dim xw As Double = (zx_min + zx_max) / 2
        Dim yw As Double = (zy_min + zy_max) / 2
        Dim a As Double = 0
        ' The angle is zero, so cs is 1 and sn is 0.
        Dim cs As Double = Math.Cos(Radians(a))
        Dim sn As Double = Math.Sin(Radians(a))
        Dim i As Integer, xa As Integer, ya As Integer, xb As Integer, yb As Integer
        Dim w As System.Drawing.Pen, cuBrush As SolidBrush, sFont As Font
        Dim sStr As String
        Dim ss As SizeF
        Dim spt1 As Integer, spt2 As Integer

        Dim spt3 As Integer, spt4 As Integer

        ' Debug frame: a border two pixels thick on all four edges. Width - i - 1 and Height - i -
        ' 1 keep the right and bottom lines on the last visible pixel rather than one past it.
        If DebugSw = 1 Then
            xa = 0
            xb = PicMain.Width
            For i = 0 To 1
                ya = 0 + i
                yb = 0 + i
                e.Graphics.DrawLine(System.Drawing.Pens.Crimson, xa, ya, xb, yb)
            Next
            For i = 0 To 1
                ya = PicMain.Height - i - 1
                yb = PicMain.Height - i - 1
                e.Graphics.DrawLine(System.Drawing.Pens.Crimson, xa, ya, xb, yb)
            Next
            ya = 0
            yb = PicMain.Height
            For i = 0 To 1
                xa = 0 + i
                xb = 0 + i
                e.Graphics.DrawLine(System.Drawing.Pens.Crimson, xa, ya, xb, yb)
            Next
            ya = 0
            yb = PicMain.Height
            For i = 0 To 1
                xa = PicMain.Width - i - 1
                xb = PicMain.Width - i - 1
                e.Graphics.DrawLine(System.Drawing.Pens.Crimson, xa, ya, xb, yb)
            Next
        End If

        If CheckBox1.Checked = True Then
            '直交座標　ｘ軸目盛点線描画【表示】
            w = New System.Drawing.Pen(System.Drawing.Color.DarkSlateGray)
            w.DashStyle = Drawing2D.DashStyle.Dash

            ' One dashed vertical line at each integer x. Int rounds toward minus infinity, so for
            ' x_min = -2.5 the first line is at i = -3. That gives xa = Fix(-0.5 * z_scl), which
            ' lies left of the picture and is clipped. Each line runs from the bottom bound
            ' (y_min) up to y_max, which maps to pixel 0.
            For i = Int(x_min) To Int(x_max)
                xa = Fix((i - x_min) * z_scl)
                ya = Fix((y_max - y_min) * z_scl)
                yb = Fix((y_max - y_max) * z_scl)
                e.Graphics.DrawLine(w, xa, ya, xa, yb)
            Next
            ' One horizontal line at each integer y, spanning x_min to x_max. With y_max = 10,
            ' z_scl = 20 and i = 4, the line is at ya = 120.
            For i = Int(y_min) To Int(y_max)
                xa = Fix((x_min - x_min) * z_scl)
                ya = Fix((y_max - i) * z_scl)
                xb = Fix((x_max - x_min) * z_scl)
                e.Graphics.DrawLine(w, xa, ya, xb, ya)
            Next
            '　描画オブジェクトの破棄
            w.Dispose()
        End If


        ' The blocks are drawn first, so every later layer appears over them.
        Draw_BlkAll(e.Graphics, x_min, x_max, y_min, y_max, z_scl, True)

        ' The pile layers run as three separate passes. All piles are drawn before any tip
        ' elevation, and all tip elevations before any soil condition, so text is not covered by a
        ' later pile. Piles shorter than 0.001 are skipped in every pass.
        If Jo.KisoPtn = 1 Then

            For i = 0 To Kui.RetuN - 1
                If Kui.KuiChou(i) < 0.001 Then Continue For
                Draw_杭1(e.Graphics, i, x_min, x_max, y_min, y_max, z_scl, True)

            Next

            For i = 0 To Kui.RetuN - 1
                If Kui.KuiChou(i) < 0.001 Then Continue For
                Draw_杭先端標高1(e.Graphics, i, x_min, x_max, y_min, y_max, z_scl)
            Next


            For i = 0 To Kui.RetuN - 1
                If Kui.KuiChou(i) < 0.001 Then Continue For
                Draw_土層条件1(e.Graphics, i, x_min, x_max, y_min, y_max, z_scl)

            Next

        End If

        '探索点
        If SearchPnt_DispSw = 1 Then
            ' Search-point marker: a 7x7 pixel square (half-size 3) with a centre cross, made from
            ' three horizontal and three vertical lines.
            Dim nansei As Integer = 3
            xa = Fix((SearchPnt.X - x_min) * z_scl)
            ya = Fix((y_max - SearchPnt.Y) * z_scl)
            e.Graphics.DrawLine(System.Drawing.Pens.Aqua, xa - nansei, ya - nansei, xa + nansei, ya - nansei)
            e.Graphics.DrawLine(System.Drawing.Pens.Aqua, xa - nansei, ya, xa + nansei, ya)
            e.Graphics.DrawLine(System.Drawing.Pens.Aqua, xa - nansei, ya + nansei, xa + nansei, ya + nansei)
            e.Graphics.DrawLine(System.Drawing.Pens.Aqua, xa - nansei, ya - nansei, xa - nansei, ya + nansei)
            e.Graphics.DrawLine(System.Drawing.Pens.Aqua, xa, ya - nansei, xa, ya + nansei)
            e.Graphics.DrawLine(System.Drawing.Pens.Aqua, xa + nansei, ya - nansei, xa + nansei, ya + nansei)
        End If

        ''レンズズーム中の枠
        If Raber_DispSW = True Then
            ' The rubber-band coordinates are used as they are, with no scaling. Type 0 draws a
            ' rectangle from the two corners, and type 1 draws one straight line between them.
            If Raber_TypeSW = 0 Then
                e.Graphics.DrawLine(System.Drawing.Pens.Yellow, Mouse_xa, Mouse_ya, Mouse_xa, Mouse_yb)
                e.Graphics.DrawLine(System.Drawing.Pens.Yellow, Mouse_xa, Mouse_yb, Mouse_xb, Mouse_yb)
                e.Graphics.DrawLine(System.Drawing.Pens.Yellow, Mouse_xb, Mouse_yb, Mouse_xb, Mouse_ya)
                e.Graphics.DrawLine(System.Drawing.Pens.Yellow, Mouse_xb, Mouse_ya, Mouse_xa, Mouse_ya)
            ElseIf Raber_TypeSW = 1 Then
                e.Graphics.DrawLine(System.Drawing.Pens.Yellow, Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)

            End If
        End If

        If BlkNum > 0 Then

            Dim tmpHw As Integer
            Dim tmpStr As String
            Dim tmpcuBrush As SolidBrush
            Dim tmpHt As Integer, tmpSFont As Font
            Dim tmpSpt2 As Integer, tmppt1 As Integer, tmpss As SizeF
            Dim hOfst As Integer
            Dim tmpFDL As Double
            Dim tmpSFont2 As Font

            tmpSFont = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
            tmpcuBrush = New SolidBrush(System.Drawing.Color.LightGray)
            tmpStr = ""
            ' Seaward labels end 50 pixels left of the block's left edge (Bl2Xmin). Each label is
            ' measured so that its text ends at tmpHw - hOfst and sits just above its elevation. A
            ' red line under the text marks the exact height.
            hOfst = 50

            If CheckBox5.Checked = True Then

                '天端
                tmpStr = "天端" & Format(Hensu.TenbaLv, "+0.000;-0.000").PadLeft(7)
                Dim tmpss11 As SizeF = e.Graphics.MeasureString(tmpStr, tmpSFont)
                tmpHw = Fix((Bl2Xmin - x_min) * z_scl)
                tmpHt = Fix((y_max - Hensu.TenbaLv) * z_scl)

                tmppt1 = tmpHw - tmpss11.Width - hOfst
                tmpSpt2 = tmpHt - tmpss11.Height

                e.Graphics.DrawString(tmpStr, tmpSFont, tmpcuBrush, tmppt1, tmpSpt2)
                e.Graphics.DrawLine(Pens.Red, tmppt1, tmpHt, tmpHw - hOfst, tmpHt)

                '設置
                tmpStr = "設置" & Format(Hensu.TeimenLv, "+0.000;-0.000").PadLeft(7)
                Dim tmpss1 As SizeF = e.Graphics.MeasureString(tmpStr, tmpSFont)
                tmpHw = Fix((Bl2Xmin - x_min) * z_scl)
                tmpHt = Fix((y_max - Hensu.TeimenLv) * z_scl)

                tmppt1 = tmpHw - tmpss1.Width - hOfst
                tmpSpt2 = tmpHt - tmpss1.Height

                e.Graphics.DrawString(tmpStr, tmpSFont, tmpcuBrush, tmppt1, tmpSpt2)
                e.Graphics.DrawLine(Pens.Red, tmppt1, tmpHt, tmpHw - hOfst, tmpHt)

            End If

            If CheckBox4.Checked = True Then

                '水位（海側）
                tmpcuBrush.Color = System.Drawing.Color.Cyan
                ' The third section of the format prints zero as " 0.000", so zero gets no sign
                ' but keeps the same width.
                tmpStr = "▼" & Format(Kento(CaseNoG).DL(0), "+0.000;-0.000; 0.000").PadLeft(7)
                tmpss = e.Graphics.MeasureString(tmpStr, tmpSFont)
                tmpHw = Fix((Bl2Xmin - x_min) * z_scl)
                tmpHt = Fix((y_max - Kento(CaseNoG).DL(0)) * z_scl)
                tmppt1 = tmpHw - tmpss.Width - hOfst
                tmpSpt2 = tmpHt - tmpss.Height
                e.Graphics.DrawString(tmpStr, tmpSFont, tmpcuBrush, tmppt1, tmpSpt2)
                e.Graphics.DrawLine(Pens.Red, tmppt1, tmpHt, tmpHw - hOfst, tmpHt)

                '水位（陸側）
                tmpcuBrush.Color = System.Drawing.Color.Cyan
                tmpStr = "▼" & Format(Kento(CaseNoG).DL(1), "+0.000;-0.000; 0.000").PadLeft(7)
                tmpss = e.Graphics.MeasureString(tmpStr, tmpSFont)
                ' Landward labels start 50 pixels right of the block's right edge (Bl2Xmax) and
                ' extend to the right. That is why the text is drawn at tmpHw and the line ends at
                ' tmpHw plus the text width.
                tmpHw = Fix((Bl2Xmax - x_min) * z_scl) + hOfst
                tmpHt = Fix((y_max - Kento(CaseNoG).DL(1)) * z_scl)
                tmppt1 = tmpHw + tmpss.Width
                tmpSpt2 = tmpHt - tmpss.Height
                e.Graphics.DrawString(tmpStr, tmpSFont, tmpcuBrush, tmpHw, tmpSpt2)
                e.Graphics.DrawLine(Pens.Red, tmpHw, tmpHt, tmppt1, tmpHt)

                '浮力水位
                If Kento(CaseNoG).P(1) = 0 Or Kento(CaseNoG).P(1) = 1 Then
                    ' The buoyancy level is shown only when P(1) is 0 or 1. It is skipped when it
                    ' is within 0.0001 of the water level on the same side, so two labels are not
                    ' drawn on one line. GetFDL code 2 is used for the seaward side and code 3 for
                    ' the landward side.
                    tmpFDL = GetFDL(CaseNoG, 2)
                    If Math.Abs(Kento(CaseNoG).DL(0) - tmpFDL) > 0.0001 Then
                        tmpcuBrush.Color = System.Drawing.Color.Lime
                        tmpStr = "▽" & Format(tmpFDL, "+0.000;-0.000; 0.000").PadLeft(7)
                        tmpss = e.Graphics.MeasureString(tmpStr, tmpSFont)
                        tmpHw = Fix((Bl2Xmin - x_min) * z_scl)
                        tmpHt = Fix((y_max - tmpFDL) * z_scl)
                        tmppt1 = tmpHw - tmpss.Width - hOfst
                        tmpSpt2 = tmpHt - tmpss.Height
                        e.Graphics.DrawString(tmpStr, tmpSFont, tmpcuBrush, tmppt1, tmpSpt2)
                        e.Graphics.DrawLine(Pens.Red, tmppt1, tmpHt, tmpHw - hOfst, tmpHt)
                    End If

                    tmpFDL = GetFDL(CaseNoG, 3)
                    If Math.Abs(Kento(CaseNoG).DL(1) - tmpFDL) > 0.0001 Then
                        tmpcuBrush.Color = System.Drawing.Color.Lime
                        tmpStr = "▽" & Format(tmpFDL, "+0.000;-0.000; 0.000").PadLeft(7)
                        tmpss = e.Graphics.MeasureString(tmpStr, tmpSFont)
                        tmpHw = Fix((Bl2Xmax - x_min) * z_scl) + hOfst
                        tmpHt = Fix((y_max - tmpFDL) * z_scl)
                        tmppt1 = tmpHw + tmpss.Width
                        tmpSpt2 = tmpHt - tmpss.Height
                        e.Graphics.DrawString(tmpStr, tmpSFont, tmpcuBrush, tmpHw, tmpSpt2)
                        e.Graphics.DrawLine(Pens.Red, tmpHw, tmpHt, tmppt1, tmpHt)
                    End If
                End If

                '動水圧水位
                If Kento(CaseNoG).Jou = 1 And Kento(CaseNoG).P(10) = 1 Then
                    tmpFDL = GetFDL(CaseNoG, 6)
                    If Math.Abs(Kento(CaseNoG).DL(0) - tmpFDL) > 0.0001 Then
                        tmpcuBrush.Color = System.Drawing.Color.Lime
                        tmpStr = "動水圧水位" & Format(tmpFDL, "+0.000;-0.000; 0.000").PadLeft(7)
                        tmpss = e.Graphics.MeasureString(tmpStr, tmpSFont)
                        tmpHw = Fix((Bl2Xmin - x_min) * z_scl)
                        tmpHt = Fix((y_max - tmpFDL) * z_scl)
                        tmppt1 = tmpHw - tmpss.Width - hOfst
                        tmpSpt2 = tmpHt - tmpss.Height
                        e.Graphics.DrawString(tmpStr, tmpSFont, tmpcuBrush, tmppt1, tmpSpt2)
                        e.Graphics.DrawLine(Pens.Red, tmppt1, tmpHt, tmpHw - hOfst, tmpHt)
                    End If
                End If

                '支持力水位
                If Jo.KisoPtn = 0 And Jo.SijiSw(Jo.KisoPtn) = 1 And Siji.LebelSw = 1 Then
                    tmpFDL = GetFDL(CaseNoG, 5)
                    If Math.Abs(Kento(CaseNoG).DL(0) - tmpFDL) > 0.0001 And Math.Abs(Kento(CaseNoG).DL(1) - tmpFDL) > 0.0001 Then
                        tmpcuBrush.Color = System.Drawing.Color.Lime
                        tmpStr = "支持力水位" & Format(tmpFDL, "+0.000;-0.000; 0.000").PadLeft(7)
                        tmpss = e.Graphics.MeasureString(tmpStr, tmpSFont)
                        tmpHw = Fix((Bl2Xmax - x_min) * z_scl) + hOfst
                        tmpHt = Fix((y_max - tmpFDL) * z_scl)
                        tmppt1 = tmpHw + tmpss.Width
                        tmpSpt2 = tmpHt - tmpss.Height
                        e.Graphics.DrawString(tmpStr, tmpSFont, tmpcuBrush, tmpHw, tmpSpt2)
                        e.Graphics.DrawLine(Pens.Red, tmpHw, tmpHt, tmppt1, tmpHt)
                    End If
                End If

                '凡例
                tmpcuBrush.Color = System.Drawing.Color.Cyan
                ' Both legend lines use the width measured for the first string times 3, so they
                ' share a left edge. They sit 1.5 and 2.5 line heights above the bottom, with the
                ' water level line lower and the buoyancy line above it.
                tmpSFont2 = New Font("ＭＳ ゴシック", 8, FontStyle.Regular)
                tmpStr = "▼:水位"
                tmpss = e.Graphics.MeasureString(tmpStr, tmpSFont2)
                tmppt1 = PicMain.Width - Fix(tmpss.Width * 3) - 1
                tmpSpt2 = PicMain.Height - Fix(tmpss.Height * 1.5)
                e.Graphics.DrawString(tmpStr, tmpSFont2, tmpcuBrush, tmppt1, tmpSpt2)

                tmpcuBrush.Color = System.Drawing.Color.Lime
                tmpStr = "▽:浮力水位"
                tmppt1 = PicMain.Width - Fix(tmpss.Width * 3) - 1
                tmpSpt2 = PicMain.Height - Fix(tmpss.Height * 2.5)
                e.Graphics.DrawString(tmpStr, tmpSFont2, tmpcuBrush, tmppt1, tmpSpt2)

            End If

            ' The font and brush created for the labels are released here. The brush color was
            ' changed between labels rather than creating a new brush each time.
            tmpSFont.Dispose()
            tmpcuBrush.Dispose()

        End If

        Dim mi2 As Integer

        ' mi2 is always 1, so both side captions are drawn on every paint.
        mi2 = 1

        If mi2 = 1 Then
            sFont = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
            cuBrush = New SolidBrush(System.Drawing.Color.DeepSkyBlue)
            sStr = ""

            sStr = "海"

            ss = e.Graphics.MeasureString(sStr, sFont)
            spt1 = 0
            ' The caption is stacked one character per line. Its vertical position comes from the
            ' sum zy_min + zy_max, with the first character two text heights above that sum and
            ' the second one height above it.
            spt2 = Fix(zy_min + zy_max - ss.Height * 2) 'OK
            e.Graphics.DrawString(sStr, sFont, cuBrush, spt1, spt2)

            sStr = "側"

            ss = e.Graphics.MeasureString(sStr, sFont)
            spt1 = 0
            spt2 = Fix(zy_min + zy_max - ss.Height)
            e.Graphics.DrawString(sStr, sFont, cuBrush, spt1, spt2)

            sFont.Dispose()
            cuBrush.Dispose()

        End If

        If mi2 = 1 Then
            sFont = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
            cuBrush = New SolidBrush(System.Drawing.Color.DarkOrange)
            sStr = ""

            sStr = "陸"

            ss = e.Graphics.MeasureString(sStr, sFont)
            ' Right-aligned one pixel in from the right edge, so the landward caption mirrors the
            ' seaward one at x = 0.
            spt1 = PicMain.Width - Fix(ss.Width) - 1
            spt2 = Fix(zy_min + zy_max - ss.Height * 2) 'OK
            e.Graphics.DrawString(sStr, sFont, cuBrush, spt1, spt2)

            sStr = "側"

            ss = e.Graphics.MeasureString(sStr, sFont)
            spt1 = PicMain.Width - Fix(ss.Width) - 1
            spt2 = Fix(zy_min + zy_max - ss.Height) ' OK
            e.Graphics.DrawString(sStr, sFont, cuBrush, spt1, spt2)

            sFont.Dispose()
            cuBrush.Dispose()

        End If

        'ユーザー定義点の描画
        If mb_DispKentoP = True Then
            If BlkNum > 0 Then
                Dim k As Integer
                Dim ofstmentyou As Integer
                Dim oz As Integer

                ' Marks the two user points with 5x5 pixel squares made of five vertical lines
                ' from -2 to +2. KP(0) is blue and KP(1) is orange, matching the side captions.
                For k = 0 To 1

                    spt3 = Fix((KP(k).PA(0).X - x_min) * z_scl)
                    spt4 = Fix((y_max - KP(k).PA(0).Y) * z_scl)

                    ofstmentyou = -2
                    For oz = ofstmentyou To -ofstmentyou
                        If k = 0 Then
                            e.Graphics.DrawLine(Pens.DeepSkyBlue, spt3 + oz, spt4 - 2, spt3 + oz, spt4 + 2)
                        Else
                            e.Graphics.DrawLine(Pens.DarkOrange, spt3 + oz, spt4 - 2, spt3 + oz, spt4 + 2)
                        End If
                    Next oz

                Next k
            End If
        End If

        If mb_DispSunpouP = True Then
            SnpPDraw(e.Graphics, x_min, y_max, z_scl)
        End If

        If mb_DispDoatuP = True Then
            Dim tbrush As System.Drawing.Pen
            ' The guide line is drawn across the full picture width at elevation Doa.DPitch,
            ' mapped with the same y transform. It is drawn before DsPDraw so the points appear
            ' over it.
            If DGuideLineSw = 1 Then
                tbrush = New System.Drawing.Pen(System.Drawing.Color.SaddleBrown)

                tbrush.DashStyle = Drawing2D.DashStyle.DashDot
                '0 (Solid)・・・実線 1 (Dash)・・・破線 2 (Dot)・・・点線 3 (DashDot)・・・破線と点線の交互の線 
                xa = 0
                ya = Fix((y_max - Doa.DPitch) * z_scl)
                xb = PicMain.Width
                yb = ya
                e.Graphics.DrawLine(tbrush, xa, ya, xb, yb)
                tbrush.Dispose()
            End If
            ' The selection flag, index and point are passed so DsPDraw can draw the selected
            ' point differently.
            DsPDraw(e.Graphics, x_min, y_max, z_scl, SelectedDoatuPFlg, SelectedDpIndex, SelectedDoatuP.X, SelectedDoatuP.Y)

        End If

        '前趾点・後趾点の描画
        Dim mloop As Integer

        ' The front toe (PZen) and rear toe (PKou) get the same 5x5 square marker, in green and
        ' violet.
        If mb_DispZensiKousiP = True Then

            If BlkNum > 0 Then
                Dim ofstmentyou As Integer

                spt3 = Fix((Yo.PZen.X - x_min) * z_scl)
                spt4 = Fix((y_max - Yo.PZen.Y) * z_scl)

                ofstmentyou = -2
                For mloop = ofstmentyou To -ofstmentyou
                    e.Graphics.DrawLine(Pens.SpringGreen, spt3 + mloop, spt4 - 2, spt3 + mloop, spt4 + 2)
                Next mloop

                spt3 = Fix((Yo.PKou.X - x_min) * z_scl)
                spt4 = Fix((y_max - Yo.PKou.Y) * z_scl)

                ofstmentyou = -2
                For mloop = ofstmentyou To -ofstmentyou
                    e.Graphics.DrawLine(Pens.Violet, spt3 + mloop, spt4 - 2, spt3 + mloop, spt4 + 2)
                Next mloop

            End If

        End If


        ' Values of TenbaLv at or below -999 show only the names. Otherwise, the KP user-point
        ' coordinates are shown to three decimals.
        If TenbaLv > -999 Then
            LblKentoUmi.Text = "海側  (" & Format(KP(0).PA(0).X, "0.000") & "，" & Format(KP(0).PA(0).Y, "0.000") & ")"
            LblKentoRiku.Text = "陸側  (" & Format(KP(1).PA(0).X, "0.000") & "，" & Format(KP(1).PA(0).Y, "0.000") & ")"
        Else
            LblKentoUmi.Text = "海側"
            LblKentoRiku.Text = "陸側"

        End If

        If TenbaLv > -999 Then
            Lbl前趾点.Text = "前趾点  (" & Format(Yo.PZen.X, "0.000") & "，" & Format(Yo.PZen.Y, "0.000") & ")"
            Lbl後趾点.Text = "後趾点  (" & Format(Yo.PKou.X, "0.000") & "，" & Format(Yo.PKou.Y, "0.000") & ")"
        Else
            Lbl前趾点.Text = "前趾点"
            Lbl後趾点.Text = "後趾点"
        End If

    End Sub

End Class
