' Draws the external-force diagram for one case onto a caller-supplied Graphics. The diagram holds
' the layer polygons of each load, their numeric labels, the other concentrated loads and the
' water-level load. Draw_PZuAll is the entry point: it reads the enable flags in Kento(Cs_) and
' calls the per-item routines in a fixed order, so later items paint over earlier ones. Every
' routine maps world coordinates to pixels as ((x - Xmin) * Zscl, (Ymax - y) * Zscl), truncated
' with Fix, which flips Y so that up in the model is up on screen. Geometry and values come from
' the shared arrays Plk, PZY, PP and PZuColor, indexed by case, load index and block index.
' CheckBox1 and CheckBox2 decide whether labels show the magnitude, the position, or both.
Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

#Region "PEtc_H"
    ''' <summary>
    ''' The horizontal part of an other concentrated load: the line P(0)-P(1) of Plk with the arrow
    ''' head at the point of action P(0), the twin of Draw_PEtc_V_Zu.
    ''' </summary>
    Public Sub Draw_PEtc_H_Zu(ByVal Cs_ As Integer, ByVal J_ As Integer, ByVal k_ As Integer, ByRef graph As System.Drawing.Graphics, _
                              ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        Dim EX As Integer
        Dim ey As Integer

        ' Loads with a horizontal magnitude under 0.0001 are treated as absent, so no line, arrow
        ' or label is drawn for them.
        If Math.Abs(PZY(Cs_, J_).PU(0)) < 0.0001 Then Exit Sub

        Dim X1 As Integer
        Dim Y1 As Integer

        Dim color_ As Color
        Dim Pen_ As Pen = New Pen(System.Drawing.Color.White)
        Pen_.Color = PZuColor(J_)

        ' Example: with Xmin = 0, Ymax = 10 and Zscl = 20, the point (2.5, 4) maps to X1 = 50 and
        ' Y1 = 120. Fix truncates toward zero, so fractional pixels are dropped.
        X1 = Fix((Plk(Cs_, J_, k_).P(0).X - Xmin) * Zscl)
        Y1 = Fix((Ymax - Plk(Cs_, J_, k_).P(0).Y) * Zscl)

        EX = Fix((Plk(Cs_, J_, k_).P(1).X - Xmin) * Zscl)
        ey = Fix((Ymax - Plk(Cs_, J_, k_).P(1).Y) * Zscl)

        graph.DrawLine(Pen_, X1, Y1, EX, ey)

        '力の矢印表示-----------------------------
        ' P(1) lies on the Fu side of P(0), so the wings open toward it.
        Dim L As Integer = 5
        Dim Fu As Integer = 1
        If PZY(Cs_, J_).Fu < 0 Then Fu = -1
        ' CInt(5 / 2) rounds 2.5 to even, giving 2, so each wing reaches 5 px sideways and 2 px up
        ' or down from the point of action.
        graph.DrawLine(Pen_, X1, Y1, X1 + Fu * L, Y1 - CInt(L / 2))
        graph.DrawLine(Pen_, X1, Y1, X1 + Fu * L, Y1 + CInt(L / 2))

        '文字表示---------------------------------
        Dim GFont As System.Drawing.Font
        Dim Under As System.Drawing.SolidBrush
        Dim Mji As String
        Dim sf As System.Drawing.StringFormat

        color_ = PZuColor(J_)
        GFont = New System.Drawing.Font("ＭＳ ゴシック", 8, FontStyle.Regular)
        Under = New SolidBrush(color_)
        sf = New System.Drawing.StringFormat

        ' The text stands above the line on the side away from the arrow.
        sf.LineAlignment = System.Drawing.StringAlignment.Far  '下
        ' With right alignment the text ends at X1, and with left alignment it starts at X1. The
        ' label therefore extends away from P(1), to the opposite side from the wings.
        If Fu > 0 Then
            sf.Alignment = System.Drawing.StringAlignment.Far      '右づめ
        Else
            sf.Alignment = System.Drawing.StringAlignment.Near      '左づめ
        End If

        Mji = ""
        ' Example: with both boxes checked, PU(0) = 12.3456 and EtcPH = (1.5, -2), the label reads
        ' "12.346(1.500,-2.000)". With neither box checked the string stays empty and nothing
        ' visible is drawn.
        If (CheckBox1.Checked = True) And (CheckBox2.Checked = True) Then
            Mji = Format(PZY(Cs_, J_).PU(0), "0.000") & "(" & Format(PZY(Cs_, J_).EtcPH.X, "0.000") & _
                  "," & Format(PZY(Cs_, J_).EtcPH.Y, "0.000") & ")"
        ElseIf CheckBox1.Checked = True Then
            Mji = Format(PZY(Cs_, J_).PU(0), "0.000")
        ElseIf CheckBox2.Checked = True Then
            Mji = "(" & Format(PZY(Cs_, J_).EtcPH.X, "0.000") & _
                  "," & Format(PZY(Cs_, J_).EtcPH.Y, "0.000") & ")"
        End If
        ' The StringFormat alignments are applied relative to the single anchor point (X1, Y1),
        ' not to a layout rectangle.
        graph.DrawString(Mji, GFont, Under, X1, Y1, sf)
        '**
        GFont.Dispose()
        Under.Dispose()
    End Sub
#End Region

#Region "PEtc_V"
    Public Sub Draw_PEtc_V_Zu(ByVal Cs_ As Integer, ByVal J_ As Integer, ByVal k_ As Integer, ByRef graph As System.Drawing.Graphics, _
                              ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        '**************************************************************
        '　機能：ST編集図截断面ビュー表示コントール上にに、ブロック図を描く
        '
        '　戻値：
        '　備考：PntDisp:点の表示フラグ（True:表示）
        '**************************************************************
        Dim EX As Integer
        Dim ey As Integer

        ' A vertical magnitude under 0.0001 means there is nothing to show for this load, so the
        ' method returns early.
        If Math.Abs(PZY(Cs_, J_).PS(0)) < 0.0001 Then Exit Sub

        Dim X1 As Integer
        Dim Y1 As Integer

        Dim color_ As Color
        Dim Pen_ As Pen = New Pen(System.Drawing.Color.White)
        Pen_.Color = PZuColor(J_)

        ' The vertical component uses P(2)-P(3) of the same Plk block whose P(0)-P(1) holds the
        ' horizontal component.
        X1 = Fix((Plk(Cs_, J_, k_).P(2).X - Xmin) * Zscl)
        Y1 = Fix((Ymax - Plk(Cs_, J_, k_).P(2).Y) * Zscl)

        EX = Fix((Plk(Cs_, J_, k_).P(3).X - Xmin) * Zscl)
        ey = Fix((Ymax - Plk(Cs_, J_, k_).P(3).Y) * Zscl)

        graph.DrawLine(Pen_, X1, Y1, EX, ey)

        '力の矢印表示-----------------------------
        Dim L As Integer = 5
        ' The early exit guarantees |PS(0)| >= 0.0001 here, so one of the two branches always
        ' runs. A negative value puts the wings below the point, so the head points up on screen;
        ' a positive value puts them above, so it points down.
        If PZY(Cs_, J_).PS(0) < -1 * 10 ^ -7 Then
            graph.DrawLine(Pen_, X1, Y1, X1 - CInt(L / 2), Y1 + L)
            graph.DrawLine(Pen_, X1, Y1, X1 + CInt(L / 2), Y1 + L)
        ElseIf Math.Abs(PZY(Cs_, J_).PS(0)) > 1 * 10 ^ -7 Then
            graph.DrawLine(Pen_, X1, Y1, X1 - CInt(L / 2), Y1 - L)
            graph.DrawLine(Pen_, X1, Y1, X1 + CInt(L / 2), Y1 - L)
        End If

        '文字表示---------------------------------
        Dim GFont As System.Drawing.Font
        Dim Under As System.Drawing.SolidBrush
        Dim Mji As String
        Dim sf As System.Drawing.StringFormat

        '文字表示---------------------------------
        color_ = PZuColor(J_)
        GFont = New System.Drawing.Font("ＭＳ ゴシック", 8, FontStyle.Regular)
        Under = New SolidBrush(color_)
        Mji = ""
        sf = New System.Drawing.StringFormat

        '右づめ
        If PZY(Cs_, J_).PS(0) < -1 * 10 ^ -7 Then
            sf.LineAlignment = System.Drawing.StringAlignment.Far  '下
            sf.Alignment = System.Drawing.StringAlignment.Far      '右づめ
        Else
            sf.LineAlignment = System.Drawing.StringAlignment.Far  '下
            sf.Alignment = System.Drawing.StringAlignment.Near      '左づめ
        End If

        Mji = ""
        If (CheckBox1.Checked = True) And (CheckBox2.Checked = True) Then
            Mji = Format(PZY(Cs_, J_).PS(0), "0.000") & "(" & Format(PZY(Cs_, J_).EtcPV.X, "0.000") & _
                  "," & Format(PZY(Cs_, J_).EtcPV.Y, "0.000") & ")"
        ElseIf CheckBox1.Checked = True Then
            Mji = Format(PZY(Cs_, J_).PS(0), "0.000")
        ElseIf CheckBox2.Checked = True Then
            Mji = "(" & Format(PZY(Cs_, J_).EtcPV.X, "0.000") & _
                  "," & Format(PZY(Cs_, J_).EtcPV.Y, "0.000") & ")"
        End If
        ' Translating to the anchor and then rotating by -90 degrees makes the text run upward
        ' along the vertical line. Drawing at (0, 0) then places it at the point of action.
        Dim rot As Integer = -90
        graph.TranslateTransform(X1, Y1)
        graph.RotateTransform(rot)
        graph.DrawString(Mji, GFont, Under, 0, 0, sf)
        ' The rotation is undone before the translation, the reverse of the order applied. This
        ' returns the shared Graphics transform to its previous state, so the caller's later
        ' drawing stays in place.
        graph.RotateTransform(-1 * rot)
        graph.TranslateTransform(-1 * X1, -1 * Y1)
        '**
        GFont.Dispose()
        Under.Dispose()
    End Sub
#End Region

    Public Sub Draw_PYo(ByVal Cs_ As Integer, ByVal J_ As Integer, ByVal K_ As Integer, ByRef graph As System.Drawing.Graphics, _
                              ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        '**************************************************************
        '　機能：ST編集図截断面ビュー表示コントール上にに、ブロック図を描く
        '
        '　戻値：
        '　備考：PntDisp:点の表示フラグ（True:表示）
        '**************************************************************
        Dim X1 As Integer
        Dim Y1 As Integer
        Dim EX As Integer
        Dim ey As Integer

        ' Only the first entries of PU and PS are used; they size the left and right sides of the
        ' load figure.
        Dim PU As Double = PZY(Cs_, J_).PU(0)
        Dim PS As Double = PZY(Cs_, J_).PS(0)

        ' The method returns only when both sides are negligible. If just one side is present, the
        ' outline is still drawn and only that side gets a line, arrow and label.
        If Math.Abs(PU) < 0.0001 And Math.Abs(PS) < 0.0001 Then Exit Sub

        Dim Pen_ As Pen = New Pen(System.Drawing.Color.White)
        Pen_.Color = PZuColor(J_)

        '---------------------------------------------
        '+2
        X1 = Fix((Plk(Cs_, J_, K_).P(0).X + Plk(Cs_, J_, K_).GX - Xmin) * Zscl)
        Y1 = Fix((Ymax - (Plk(Cs_, J_, K_).P(0).Y + Plk(Cs_, J_, K_).GY)) * Zscl)
        EX = Fix((Plk(Cs_, J_, K_).P(1).X + Plk(Cs_, J_, K_).GX - Xmin) * Zscl)
        ey = Fix((Ymax - (Plk(Cs_, J_, K_).P(1).Y + Plk(Cs_, J_, K_).GY)) * Zscl)
        graph.DrawLine(Pen_, X1, Y1, EX, ey)

        '---------------------------------------------
        'x-
        X1 = Fix((Plk(Cs_, J_, K_).P(2).X + Plk(Cs_, J_, K_).GX - Xmin) * Zscl)
        Y1 = Fix((Ymax - (Plk(Cs_, J_, K_).P(2).Y + Plk(Cs_, J_, K_).GY)) * Zscl)
        EX = Fix((Plk(Cs_, J_, K_).P(3).X + Plk(Cs_, J_, K_).GX - Xmin) * Zscl)
        ey = Fix((Ymax - (Plk(Cs_, J_, K_).P(3).Y + Plk(Cs_, J_, K_).GY)) * Zscl)
        graph.DrawLine(Pen_, X1, Y1, EX, ey)

        '---------------------------------------------
        '左部材
        If Math.Abs(PU) > 0.0001 Then
            X1 = Fix((Plk(Cs_, J_, K_).P(0).X + Plk(Cs_, J_, K_).GX - Xmin) * Zscl)
            Y1 = Fix((Ymax - (Plk(Cs_, J_, K_).P(0).Y + Plk(Cs_, J_, K_).GY)) * Zscl)
            EX = Fix((Plk(Cs_, J_, K_).P(2).X + Plk(Cs_, J_, K_).GX - Xmin) * Zscl)
            ey = Fix((Ymax - (Plk(Cs_, J_, K_).P(2).Y + Plk(Cs_, J_, K_).GY)) * Zscl)
            graph.DrawLine(Pen_, X1, Y1, EX, ey)

            Dim color_ As Color
            Dim sf As System.Drawing.StringFormat
            Dim Mji As String
            Dim dir As Integer
            Dim Under As System.Drawing.SolidBrush
            Dim GFont As System.Drawing.Font

            '力の矢印表示-----------------------------
            Dim L As Integer = 5
            ' The sign of PU picks the arrow direction; anything not below -0.0001 counts as
            ' positive.
            If PU < -0.0001 Then
                dir = -1
            Else
                dir = 1
            End If
            ' YoBPtn is always read from load index 8, whatever J_ is; Draw_PZuAll calls this with
            ' J_ = 8. When it is 0 and the value is positive, the head is drawn at the P(2) end
            ' with wings above it; in every other case it sits at P(0).
            If PZY(Cs_, 8).YoBPtn = 0 Then '0:地震時On,その他時Off   もたれ擁壁の鉛直荷重作用点
                If dir = -1 Then
                    graph.DrawLine(Pen_, X1, Y1, X1 - CInt(L / 2), Y1 + L)
                    graph.DrawLine(Pen_, X1, Y1, X1 + CInt(L / 2), Y1 + L)
                Else
                    graph.DrawLine(Pen_, EX, ey, EX - CInt(L / 2), ey - L)
                    graph.DrawLine(Pen_, EX, ey, EX + CInt(L / 2), ey - L)
                End If
            Else
                If dir = -1 Then
                    graph.DrawLine(Pen_, X1, Y1, X1 - CInt(L / 2), Y1 + L)
                    graph.DrawLine(Pen_, X1, Y1, X1 + CInt(L / 2), Y1 + L)
                Else
                    graph.DrawLine(Pen_, X1, Y1, X1 - CInt(L / 2), Y1 - L)
                    graph.DrawLine(Pen_, X1, Y1, X1 + CInt(L / 2), Y1 - L)
                End If
            End If

            '文字表示---------------------------------
            color_ = PZuColor(J_)
            GFont = New System.Drawing.Font("ＭＳ ゴシック", 8, FontStyle.Regular)
            Under = New SolidBrush(color_)
            Mji = ""
            sf = New System.Drawing.StringFormat
            sf.LineAlignment = System.Drawing.StringAlignment.Far '下
            sf.Alignment = System.Drawing.StringAlignment.Far     '右づめ
            '
            Dim rot As Integer = -90
            graph.TranslateTransform(X1, Y1)
            graph.RotateTransform(rot)
            ' The label shows the negated value, so PU = -3.2 prints as "3.200". The two Far
            ' alignments put the upward-running text so that it ends at the anchor point.
            graph.DrawString(Format(-1 * PU, "0.000"), GFont, Under, 0, 0, sf)
            graph.RotateTransform(-1 * rot)
            graph.TranslateTransform(-1 * X1, -1 * Y1)
            '**
            GFont.Dispose()
            Under.Dispose()
        End If

        '-------------------------------------------------------------------------------------------------------------------
        '右下部材
        If Math.Abs(PS) > 0.0001 Then
            ' The right side joins P(1) to P(3) and follows the same arrow rules as the left side,
            ' using PS.
            X1 = Fix((Plk(Cs_, J_, K_).P(1).X + Plk(Cs_, J_, K_).GX - Xmin) * Zscl)
            Y1 = Fix((Ymax - (Plk(Cs_, J_, K_).P(1).Y + Plk(Cs_, J_, K_).GY)) * Zscl)
            EX = Fix((Plk(Cs_, J_, K_).P(3).X + Plk(Cs_, J_, K_).GX - Xmin) * Zscl)
            ey = Fix((Ymax - (Plk(Cs_, J_, K_).P(3).Y + Plk(Cs_, J_, K_).GY)) * Zscl)
            graph.DrawLine(Pen_, X1, Y1, EX, ey)

            Dim color_ As Color
            Dim sf As System.Drawing.StringFormat
            Dim Mji As String
            Dim dir As Integer
            Dim Under As System.Drawing.SolidBrush
            Dim GFont As System.Drawing.Font

            '力の矢印表示-----------------------------
            Dim L As Integer = 5
            If PS < -0.0001 Then
                dir = -1
            Else
                dir = 1
            End If
            If PZY(Cs_, 8).YoBPtn = 0 Then '0:地震時On,その他時Off   もたれ擁壁の鉛直荷重作用点
                If dir = -1 Then
                    graph.DrawLine(Pen_, X1, Y1, X1 - CInt(L / 2), Y1 + L)
                    graph.DrawLine(Pen_, X1, Y1, X1 + CInt(L / 2), Y1 + L)
                Else
                    graph.DrawLine(Pen_, EX, ey, EX - CInt(L / 2), ey - L)
                    graph.DrawLine(Pen_, EX, ey, EX + CInt(L / 2), ey - L)
                End If
            Else
                If dir = -1 Then
                    graph.DrawLine(Pen_, X1, Y1, X1 - CInt(L / 2), Y1 + L)
                    graph.DrawLine(Pen_, X1, Y1, X1 + CInt(L / 2), Y1 + L)
                Else
                    graph.DrawLine(Pen_, X1, Y1, X1 - CInt(L / 2), Y1 - L)
                    graph.DrawLine(Pen_, X1, Y1, X1 + CInt(L / 2), Y1 - L)
                End If
            End If

            '文字表示---------------------------------
            color_ = PZuColor(J_)
            GFont = New System.Drawing.Font("ＭＳ ゴシック", 8, FontStyle.Regular)
            Under = New SolidBrush(color_)
            Mji = ""
            sf = New System.Drawing.StringFormat
            ' Near line alignment puts this label on the opposite side of its anchor from the
            ' left-side label, which uses Far.
            sf.LineAlignment = System.Drawing.StringAlignment.Near '上
            sf.Alignment = System.Drawing.StringAlignment.Far     '右づめ
            '
            Dim rot As Integer = -90
            graph.TranslateTransform(X1, Y1)
            graph.RotateTransform(rot)
            graph.DrawString(Format(-1 * PS, "0.000"), GFont, Under, 0, 0, sf)
            graph.RotateTransform(-1 * rot)
            graph.TranslateTransform(-1 * X1, -1 * Y1)
            '**
        End If
    End Sub

#Region "PChu_地層図"
    Public Sub Draw_PZu1(ByVal Cs_ As Integer, ByVal j_ As Integer, ByVal k_ As Integer, ByRef graph As System.Drawing.Graphics, _
                              ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        '**************************************************************
        '　機能：ST編集図截断面ビュー表示コントール上にに、ブロック図を描く
        '
        '　戻値：
        '　備考：PntDisp:点の表示フラグ（True:表示）
        '<param name="Xmin">表示図X座標の最小</param>
        '<param name="Xmax">表示図X座標の最大</param>
        '<param name="Ymin">表示図Y座標の最小</param>
        '<param name="Ymax">表示図Y座標の最大</param>
        '<param name="Zscl">表示図スケール</param>
        '**************************************************************
        Dim X1 As Integer
        Dim Y1 As Integer
        Dim EX As Integer
        Dim ey As Integer

        Dim Pen_ As Pen = New Pen(System.Drawing.Color.White)

        ' The tests run in priority order: selection wins over Type. Any other Type leaves the pen
        ' white.
        If (Plk(Cs_, j_, k_).Selected = 1) Then
            Pen_.Color = System.Drawing.Color.Yellow
        ElseIf (Plk(Cs_, j_, k_).Type = 1) Then
            Pen_.Color = System.Drawing.Color.IndianRed
        ElseIf (Plk(Cs_, j_, k_).Type = 2) Then
            Pen_.Color = PZuColor(j_)
        End If

        'ポリゴン描画
        If Plk(Cs_, j_, k_).NP > 0 And Plk(Cs_, j_, k_).NuriSw = 1 Then


            Dim SGrPath As New System.Drawing.Drawing2D.GraphicsPath
            ' The vertices are truncated with Fix before being stored as PointF, so the filled
            ' polygon lands on the same whole pixels as the outline drawn afterward.
            Dim blkPointFs(Plk(Cs_, j_, k_).NP - 1) As PointF
            For I As Integer = 0 To Plk(Cs_, j_, k_).NP - 1
                blkPointFs(I).X = Fix((Plk(Cs_, j_, k_).P(I).X + Plk(Cs_, j_, k_).GX - Xmin) * Zscl)
                blkPointFs(I).Y = Fix((Ymax - (Plk(Cs_, j_, k_).P(I).Y + Plk(Cs_, j_, k_).GY)) * Zscl)
            Next I
            SGrPath.AddPolygon(blkPointFs)
            ' The fill colour is chosen from the load index j_, not from the block type; indices
            ' not listed fall into the last branch.
            If j_ = 7 Or j_ = 19 Then
                '対象の地層
                graph.FillPath(Brushes.PowderBlue, SGrPath)
            ElseIf j_ = 9 Then
                '捨石
                graph.FillPath(Brushes.SteelBlue, SGrPath)
            ElseIf 16 <= j_ And j_ <= 18 Then
                '構造物
                graph.FillPath(Brushes.MediumSeaGreen, SGrPath)
            Else
                '裏込
                graph.FillPath(Brushes.PowderBlue, SGrPath)
            End If

            ' In debug mode the path for block k_ is kept in SmlBlk, so each call replaces
            ' whatever was stored for that index.
            If Hensu.DebugSw = 1 Then SmlBlk(k_) = SGrPath
        End If


        Dim I2 As Integer
        ' The outline walks P(0) through P(NP-1) and then closes back to P(0). With NP = 1 only a
        ' zero-length segment is drawn.
        X1 = Fix((Plk(Cs_, j_, k_).P(0).X + Plk(Cs_, j_, k_).GX - Xmin) * Zscl)
        Y1 = Fix((Ymax - (Plk(Cs_, j_, k_).P(0).Y + Plk(Cs_, j_, k_).GY)) * Zscl)
        '
        Dim X0 As Integer = X1
        Dim Y0 As Integer = Y1
        For I2 = 1 To Plk(Cs_, j_, k_).NP - 1
            EX = Fix((Plk(Cs_, j_, k_).P(I2).X + Plk(Cs_, j_, k_).GX - Xmin) * Zscl)
            ey = Fix((Ymax - (Plk(Cs_, j_, k_).P(I2).Y + Plk(Cs_, j_, k_).GY)) * Zscl)
            graph.DrawLine(Pen_, X0, Y0, EX, ey)
            X0 = EX
            Y0 = ey
        Next I2
        graph.DrawLine(Pen_, X0, Y0, X1, Y1)
        'ブロックの点(厚み0での折れ点を表示)
        If PntDisp Then
            ' Each vertex gets a 3x3-pixel mark made of three short horizontal lines centred on
            ' the point.
            For I2 = 0 To Plk(Cs_, j_, k_).NP - 1
                EX = Fix((Plk(Cs_, j_, k_).P(I2).X + Plk(Cs_, j_, k_).GX - Xmin) * Zscl)
                ey = Fix((Ymax - (Plk(Cs_, j_, k_).P(I2).Y + Plk(Cs_, j_, k_).GY)) * Zscl)

                graph.DrawLine(Pen_, EX - 1, ey - 1, EX + 1, ey - 1)
                graph.DrawLine(Pen_, EX - 1, ey, EX + 1, ey)
                graph.DrawLine(Pen_, EX - 1, ey + 1, EX + 1, ey + 1)
            Next I2
        End If
        ' Only the pen is released here; the GraphicsPath and the Graphics stay with their owners.
        Pen_.Dispose()
    End Sub
#End Region
    Public Sub Draw_PZuMoji1(ByVal Cs_ As Integer, ByVal j_ As Integer, ByVal k_ As Integer, ByVal UP As Double, ByVal UL As Double, ByVal SP As Double, ByVal SL As Double, ByVal Fu_ As Integer,
                              ByRef graph As System.Drawing.Graphics, _
                              ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        '**************************************************************
        '　機能：ST編集図截断面ビュー表示コントール上にに、ブロック図を描く
        '
        '　戻値：
        '　備考：PntDisp:点の表示フラグ（True:表示）
        '<param name="Xmin">表示図X座標の最小</param>
        '<param name="Xmax">表示図X座標の最大</param>
        '<param name="Ymin">表示図Y座標の最小</param>
        '<param name="Ymax">表示図Y座標の最大</param>
        '<param name="Zscl">表示図スケール</param>
        '<param name="Fu_">右:-1 左:１</param>
        '**************************************************************
        Dim X1 As Integer
        Dim Y1 As Integer

        Dim Pen_ As System.Drawing.Color

        ' The colour follows the same priority as Draw_PZu1. If no branch matches, it keeps the
        ' structure's default value.
        If (Plk(Cs_, j_, k_).Selected = 1) Then
            Pen_ = System.Drawing.Color.Yellow
        ElseIf (Plk(Cs_, j_, k_).Type = 1) Then
            Pen_ = System.Drawing.Color.IndianRed
        ElseIf (Plk(Cs_, j_, k_).Type = 2) Then
            Pen_ = PZuColor(j_)
        End If

        '上側
        X1 = Fix((Plk(Cs_, j_, k_).GX - Xmin) * Zscl)
        Y1 = Fix((Ymax - (Plk(Cs_, j_, k_).GY + UL)) * Zscl)
        '
        Dim GFont As System.Drawing.Font
        Dim Under As System.Drawing.SolidBrush
        Dim Mji As String
        Dim sf As System.Drawing.StringFormat
        Dim size_ As SizeF

        '文字表示---------------------------------
        GFont = New System.Drawing.Font("ＭＳ ゴシック", 8, FontStyle.Regular)
        Under = New SolidBrush(Pen_)
        Mji = ""
        sf = New System.Drawing.StringFormat
        ' The first layer's upper label sits above its line and later layers' upper labels sit
        ' below it. Labels therefore stay inside their own band, except on the outermost edge.
        If k_ = 0 Then
            sf.LineAlignment = System.Drawing.StringAlignment.Far  '下
        Else
            sf.LineAlignment = System.Drawing.StringAlignment.Near  '上
        End If
        ' Fu_ = -1 right-aligns the text so it ends at the anchor; any other value starts the text
        ' there.
        If Fu_ = -1 Then
            sf.Alignment = System.Drawing.StringAlignment.Far     '右づめ
        Else
            sf.Alignment = System.Drawing.StringAlignment.Near      '左づめ
        End If

        Mji = ""
        If (CheckBox1.Checked = True) And (CheckBox2.Checked = True) Then
            ' The level uses a two-section format that always shows a sign. For example, UP = 4.5
            ' and UL = -0.25 give "4.500[-0.250]", and UL = 0 gives "+0.000".
            Mji = Format(UP, "0.000") & "[" & Format(UL, "+0.000;-0.000") & "]"
        ElseIf CheckBox1.Checked = True Then
            Mji = Format(UP, "0.000")
        ElseIf CheckBox2.Checked = True Then
            Mji = Format(UL, "+0.000;-0.000")
        End If

        size_ = graph.MeasureString(Mji, GFont)
        graph.DrawString(Mji, GFont, Under, X1, Y1, sf)

        '下側
        X1 = Fix((Plk(Cs_, j_, k_).GX - Xmin) * Zscl)
        Y1 = Fix((Ymax - (Plk(Cs_, j_, k_).GY + SL)) * Zscl)
        ' Only the last layer (KN - 1) puts its lower label below the line; the others put it
        ' above, mirroring the rule for the upper label.
        If k_ = (PZY(Cs_, j_).KN - 1) Then
            sf.LineAlignment = System.Drawing.StringAlignment.Near  '上
        Else
            sf.LineAlignment = System.Drawing.StringAlignment.Far  '下
        End If
        If Fu_ = -1 Then
            sf.Alignment = System.Drawing.StringAlignment.Far     '右づめ
        Else
            sf.Alignment = System.Drawing.StringAlignment.Near      '左づめ
        End If

        Mji = ""
        If (CheckBox1.Checked = True) And (CheckBox2.Checked = True) Then
            Mji = Format(SP, "0.000") & "[" & Format(SL, "+0.000;-0.000") & "]"
        ElseIf CheckBox1.Checked = True Then
            Mji = Format(SP, "0.000")
        ElseIf CheckBox2.Checked = True Then
            Mji = Format(SL, "+0.000;-0.000")
        End If

        size_ = graph.MeasureString(Mji, GFont)
        graph.DrawString(Mji, GFont, Under, X1, Y1, sf)

        '**
        GFont.Dispose()
        Under.Dispose()
    End Sub
    Public Sub Draw_PZuAll(ByVal Cs_ As Integer, ByRef graph As System.Drawing.Graphics, _
                              ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        ' K is typed as the load enumeration but runs to the literal 19. Each of the three passes
        ' repeats the same enable and skip tests.
        Dim K As Kyo構造体.enm外力
        For K = Kyo構造体.enm外力.Elt主働 To 19
            ' The tsunami load is enabled by entry 7 of Kento(Cs_).P rather than by its own index.
            If K = Kyo構造体.enm外力.Elt津波 Then
                If Kento(Cs_).P(7) = 0 Then GoTo NEXT_I
            Else
                If Kento(Cs_).P(K) = 0 Then GoTo NEXT_I
            End If
            ' The two VV loads are drawn in none of the passes, and indices 11 to 15 are skipped
            ' here because the other-load loop below draws them.
            If (K = Kyo構造体.enm外力.EltVV主) Or (K = Kyo構造体.enm外力.EltVV受) Then
                'NoDraw
            ElseIf 11 <= K And K <= 15 Then
                GoTo NEXT_I
            Else
                Dim I As Integer
                For I = 0 To PZY(Cs_, K).KN - 1
                    ' Pass one draws unselected blocks that are in use.
                    If Plk(Cs_, K, I).Selected = 0 And Plk(Cs_, K, I).UseFlg = 1 Then
                        Draw_PZu1(Cs_, K, I, graph, Xmin, Xmax, Ymin, Ymax, Zscl, False)
                    End If
                Next
            End If
NEXT_I:
        Next

        For K = Kyo構造体.enm外力.Elt主働 To 19
            If K = Kyo構造体.enm外力.Elt津波 Then
                If Kento(Cs_).P(7) = 0 Then GoTo NEXT_I2
            Else
                If Kento(Cs_).P(K) = 0 Then GoTo NEXT_I2
            End If
            If K = Kyo構造体.enm外力.EltVV主 Or K = Kyo構造体.enm外力.EltVV受 Then
                'NoDraw
            ElseIf 11 <= K And K <= 15 Then
                GoTo NEXT_I2
            Else
                Dim I As Integer
                For I = 0 To PZY(Cs_, K).KN - 1
                    ' Pass two draws the selected blocks last, so their yellow outlines and fills
                    ' sit on top of unselected neighbours.
                    If Plk(Cs_, K, I).Selected = 1 And Plk(Cs_, K, I).UseFlg = 1 Then
                        Draw_PZu1(Cs_, K, I, graph, Xmin, Xmax, Ymin, Ymax, Zscl, False)
                    End If
                Next
            End If
NEXT_I2:
        Next


        ' Labels come in a third pass, after every polygon is filled, so no later fill can cover
        ' the text.
        For K = Kyo構造体.enm外力.Elt主働 To 19
            If K = Kyo構造体.enm外力.Elt津波 Then
                If Kento(Cs_).P(7) = 0 Then GoTo NEXT_I3
            Else
                If Kento(Cs_).P(K) = 0 Then GoTo NEXT_I3
            End If
            If K = Kyo構造体.enm外力.EltVV主 Or K = Kyo構造体.enm外力.EltVV受 Then
                'NoDraw
            ElseIf 11 <= K And K <= 15 Then
                GoTo NEXT_I3
            Else
                Dim I As Integer
                If K <> Kyo構造体.enm外力.Elt動水 Then
                    For I = 0 To PZY(Cs_, K).KN - 1
                        If Plk(Cs_, K, I).UseFlg = 1 Then
                            Draw_PZuMoji1(Cs_, K, I, PZY(Cs_, K).PU(I), PZY(Cs_, K).LU(I), PZY(Cs_, K).PS(I), PZY(Cs_, K).LS(I), PZY(Cs_, K).Fu, _
                                graph, Xmin, Xmax, Ymin, Ymax, Zscl, False)
                        End If
                    Next
                Else
                    '水荷重（左
                    If Plk(Cs_, K, 0).UseFlg = 1 Then  'UseFlg=0上部、真下には表示しない)
                        ' For the dynamic water load, only block 0 is labelled. The bottom label
                        ' takes the last point (DPN - 1) of the PU/LU arrays instead of PS/LS.
                        Draw_PZuMoji1(Cs_, K, 0, PZY(Cs_, K).PU(0), PZY(Cs_, K).LU(0), PZY(Cs_, K).PU(PZY(Cs_, K).DPN - 1), PZY(Cs_, K).LU(PZY(Cs_, K).DPN - 1), PZY(Cs_, K).Fu, _
                            graph, Xmin, Xmax, Ymin, Ymax, Zscl, False)
                    End If

                End If
            End If
NEXT_I3:
        Next

        '他荷重の表示
        For K = Kyo構造体.enm外力.Elt他S1 To 15
            If Kento(Cs_).P(K) Then
                '他主働Disp
                Draw_PEtc_H_Zu(Cs_, K, 0, graph, Xmin, Xmax, Ymin, Ymax, Zscl, False)
                Draw_PEtc_V_Zu(Cs_, K, 0, graph, Xmin, Xmax, Ymin, Ymax, Zscl, False)
            End If
        Next

        '水位
        If Kento(Cs_).P(8) <> 0 And Math.Abs(PP(Cs_, 8).PP(0)) < 999999.99 Then
            Draw_PYo(Cs_, 8, 0, graph, Xmin, Xmax, Ymin, Ymax, Zscl, False)
        End If


    End Sub

    Private Sub Draw_BlkNoAll(ByRef graph As System.Drawing.Graphics, _
                              ByVal Xmin As Double, ByVal Ymax As Double, ByVal Zscl As Double)
        'ブロックNO表示
        Dim Blk_ As Integer
        ' Unselected block numbers are drawn first and selected ones second, so the selected
        ' block's number ends up on top. Only indices 0 to 4 are visited.
        For Blk_ = 0 To 4
            If Blk(Blk_).Selected = 0 And Blk(Blk_).UseFlg = 1 Then
                Blk操作.DrawBlkNo(Blk_, graph, Xmin, Ymax, Zscl, 0, 0)
            End If
        Next Blk_
        '選択中のブロックを強調
        For Blk_ = 0 To 4
            If Blk(Blk_).Selected = 1 And Blk(Blk_).UseFlg = 1 Then
                Blk操作.DrawBlkNo(Blk_, graph, Xmin, Ymax, Zscl, 0, 0)
            End If
        Next Blk_
    End Sub
End Class
