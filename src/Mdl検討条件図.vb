' Writes one 検討条件図 drawing for load case KNo as a text file of drawing records, then registers
' that file's name in the already open output FNo. The module fields carry state between the
' steps. Mk_pzk_xyminmax gathers the model's extent in model units, and mkp_zmn_kento_scl turns it
' into the scale z_scl and shifts y_min to centre the picture vertically. Every drawing routine
' then maps model points to sheet units with those values, and each one repeats the same
' horizontal placement arithmetic, so changing it in one routine but not the others misaligns the
' layers. L records carry two end points, K records carry a text position and size and are
' followed by their text line, D records are followed by four corner lines, and P records carry
' three points.
Option Strict Off
Option Explicit On

Imports AECLicense

Module Mdl検討条件図
    '把握されている全ブロックの最小・最大座標
    Dim x_min As Double
    ''' <summary>
    ''' Overall extent in model units of the blocks, piles, the KP(0).PA(0) point, soil layer
    ''' elevations and load levels. After mkp_zmn_kento_scl runs, y_min no longer holds the raw
    ''' minimum, because it is lowered for vertical centring.
    ''' </summary>
    Dim y_min As Double
    Dim x_max As Double
    Dim y_max As Double

    '偏心している堤体ブロックの把握しているブロックの最小・最大座標
    Dim bx_min As Double
    ''' <summary>
    ''' Extent of the used blocks only. The level-tick and water-level routines use bx_min and
    ''' bx_max as the left and right edges their marks extend from.
    ''' </summary>
    Dim by_min As Double
    Dim bx_max As Double
    Dim by_max As Double

    ''' <summary>
    ''' Extra horizontal shift in sheet units, chosen by each drawing routine. When the free space
    ''' to the right is 500 or less it keeps its previous value: 0 on the first call, but possibly
    ''' carried over from an earlier drawing.
    ''' </summary>
    Dim z_gx As Integer
    ''' <summary>
    ''' Sheet units per model unit, set by mkp_zmn_kento_scl. Every mapping multiplies a model
    ''' offset from x_min or y_min by this value.
    ''' </summary>
    Dim z_scl As Double


    ''' <summary>
    ''' Text height for level, tip and soil labels; mkp_zmn_kento_scl resets it to 70.
    ''' </summary>
    Dim msz0 As Integer = 70 '杭長に関する文字サイズ
    ''' <summary>
    ''' Text height for angle labels. It starts at 35, but mkp_zmn_kento_scl raises it to 60 before
    ''' mkp_zmn_kakudo uses it.
    ''' </summary>
    Dim msz1 As Integer = 35 '杭傾斜角度に関する文字サイズ
    Dim hp_dis As Double '荷重の作用点のずらし量
    ''' <summary>
    ''' Widths of three horizontal bands and their start X, filled by mkp_zmn_kento_scl; only
    ''' indices 0 to 2 are written.
    ''' </summary>
    Dim d_sz(9) As Integer '描画エリアの長さ
    Dim d_gx(9) As Integer '描画エリアのX方向開始点

    ''' <summary>
    ''' The call order matters: extents must be found before the scale, and the scale before any
    ''' drawing. The title frame is written first, so its records come before the drawing records in
    ''' the file.
    ''' </summary>
    Public Sub prn検討条件図(ByVal FNo As Integer, ByVal KNo As Integer)
        'PZKファイルのオープン

        Dim FNumPZK As Integer = FreeFile()
        ' The file is named per load case, e.g. KNo 3 gives P検討図3.pzk in Hensu.Kyo_PATH.
        ' OpenMode.Output overwrites an existing file of that name.
        Dim fn_PZK As String = "P検討図" & KNo & ".pzk"
        Dim PZK_Title As String
        FileOpen(FNumPZK, Hensu.Kyo_PATH & "\" & fn_PZK, OpenMode.Output)
        PrintLine(FNumPZK, "検討条件図")
        PrintLine(FNumPZK, "46  64")
        PZK_Title = "検討条件図  " & Kento(KNo).Name

        '座標の最大最小値による調整
        Mk_pzk_xyminmax()

        'スケール、縮尺長さの調整
        mkp_zmn_kento_scl()

        'タイトル
        mkp_zmn_kento_title(FNumPZK, PZK_Title)

        '堤体
        zkp_zmn_堤体(FNumPZK)

        '堤上・天端-下端
        zkp_zmn_堤体天端下端潮位(FNumPZK)

        '水位・浮力水位
        If Hensu.DebugSw = 1 Then
            ' Only here are the water and buoyancy level marks written; when DebugSw is not 1 the
            ' file has none of them.
            zkp_zmn_水位浮力水位(FNumPZK, KNo)
        End If

        '杭
        zkp_zmn_杭(FNumPZK)
        '角度
        mkp_zmn_kakudo(FNumPZK, KNo)

        '杭先端標高
        zkp_zmn_杭先端標高(FNumPZK)


        '土層条件
        zkp_zmn_土層条件(FNumPZK, KNo)

        ' Closing first flushes the drawing file before its name is written to FNo.
        FileClose(FNumPZK)


        ' Writes "$1", padding spaces and the bare file name without its path to the caller's file
        ' FNo, which must already be open.
        PrintLine(FNo, "$" & "1" & "                  " & fn_PZK)


    End Sub

    ''' <summary>
    ''' Writes a fixed frame. Four L records close a rectangle from (100,300) to (4000,6200), and a
    ''' fifth marks off a band between y 300 and 500. The title text is placed at (300,460) with
    ''' size 120.
    ''' </summary>
    Private Sub mkp_zmn_kento_title(ByVal FNumPZK As Integer, ByVal Title As String)
        'タイトル
        PrintLine(FNumPZK, "L  100  300 4000  300 0 3")
        PrintLine(FNumPZK, "L 4000  300 4000 6200 0 3")
        PrintLine(FNumPZK, "L 4000 6200  100 6200 0 3")
        PrintLine(FNumPZK, "L  100 6200  100  300 0 3")
        PrintLine(FNumPZK, "L  100  500 4000  500 0 3")
        PrintLine(FNumPZK, "K  300  460  120  120 0 2")
        PrintLine(FNumPZK, Title)
    End Sub

    ''' <summary>
    ''' Builds the extent in two stages. Blocks go first into bx_* and are copied to x_* and y_*;
    ''' after that, piles, soil elevations and load levels can only widen x_* and y_*. Block and
    ''' pile coordinates are local points plus their own gx/gy offsets.
    ''' </summary>
    Private Sub Mk_pzk_xyminmax()
        '最大、最小座標を求める

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim n As Integer
        Dim p As Integer
        Dim l As Integer

        Dim z_max As Double
        Dim z_min As Double
        Dim z As Double


        '座標の最大最小値を初期化
        x_min = 999.9
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9


        bx_min = 999.9
        bx_max = -999.9
        by_min = 999.9
        by_max = -999.9


        ' Up to five blocks are scanned. Any non-zero UseFlg counts here, but zkp_zmn_堤体 draws
        ' only UseFlg = 1, so a block with another flag widens the extent without being drawn.
        For i = 0 To 4
            If Blk(i).UseFlg = 0 Then
            Else
                For j = 0 To (Blk(i).NP - 1)
                    If Blk(i).P(j).X + Blk(i).gx < bx_min Then
                        bx_min = Blk(i).P(j).X + Blk(i).gx
                    End If
                    If Blk(i).P(j).X + Blk(i).gx > bx_max Then
                        bx_max = Blk(i).P(j).X + Blk(i).gx
                    End If
                    If Blk(i).P(j).Y + Blk(i).gy < by_min Then
                        by_min = Blk(i).P(j).Y + Blk(i).gy
                    End If
                    If Blk(i).P(j).Y + Blk(i).gy > by_max Then
                        by_max = Blk(i).P(j).Y + Blk(i).gy
                    End If
                Next
            End If
        Next

        x_min = bx_min
        x_max = bx_max
        y_min = by_min
        y_max = by_max

        ' KP(0).PA(0) is taken as an absolute point, with no offset added.
        If KP(0).PA(0).X < x_min Then
            x_min = KP(0).PA(0).X
        End If
        If KP(0).PA(0).X > x_max Then
            x_max = KP(0).PA(0).X
        End If
        If KP(0).PA(0).Y < y_min Then
            y_min = KP(0).PA(0).Y
        End If
        If KP(0).PA(0).Y > y_max Then
            y_max = KP(0).PA(0).Y
        End If

        ' Covers every pile row and each segment 0 to je inclusive, using all four corners of each
        ' segment.
        For j = 0 To (Kui.RetuN - 1)
            For k = 0 To KuiDisp(j).je
                For m = 0 To 3
                    If KuiDisp(j).P(m, k).X + KuiDisp(j).gx < x_min Then
                        x_min = KuiDisp(j).P(m, k).X + KuiDisp(j).gx
                    End If
                    If KuiDisp(j).P(m, k).X + KuiDisp(j).gx > x_max Then
                        x_max = KuiDisp(j).P(m, k).X + KuiDisp(j).gx
                    End If
                    If KuiDisp(j).P(m, k).Y + KuiDisp(j).gy < y_min Then
                        y_min = KuiDisp(j).P(m, k).Y + KuiDisp(j).gy
                    End If
                    If KuiDisp(j).P(m, k).Y + KuiDisp(j).gy > y_max Then
                        y_max = KuiDisp(j).P(m, k).Y + KuiDisp(j).gy
                    End If
                Next
            Next
        Next

        ' Soil layer elevations widen only the Y range. A state index whose Get_Jou result is
        ' negative is skipped.
        For i = 0 To 2
            p = Get_Jou(i)
            If p < 0 Then
            Else
                For j = 0 To Kui.RetuN - 1
                    For k = 0 To Dositu_Input(j, i).ns - 1
                        If Dositu_Input(j, i).hh(k) < y_min Then
                            y_min = Dositu_Input(j, i).hh(k)
                        End If
                        If Dositu_Input(j, i).hh(k) > y_max Then
                            y_max = Dositu_Input(j, i).hh(k)
                        End If
                    Next
                Next
            End If
        Next


        ' z_min and z_max collect the load and water levels separately; they are merged into y_min
        ' and y_max only at the end.
        z_max = -999.9
        z_min = 999.9


        ' For each of the ten load cases with a non-zero sw, indices 0 to 5 are visited. Indices 0
        ' and 1 read dl directly and 2 and 3 come from GetFDL. Index 4 is always skipped, and 5 is
        ' skipped when Jo.KisoPtn is 1 or Jo.SijiSw(0) is 0.
        For m = 0 To 9
            If Kento(m).sw = 0 Then
            Else
                For i = 0 To 5

                    If i = 4 Then
                        '載荷面等分布荷重
                        GoTo MO_NEXT
                    ElseIf i <= 1 Then
                        z = Kento(m).dl(i)
                    ElseIf i = 2 Or i = 3 Then
                        z = GetFDL(m, i)
                    ElseIf i = 5 Then
                        '常時(地震時)慣性力
                        '地震時p(0),常時p(1)=>(5-1)>=3
                        If Jo.KisoPtn = 1 Then
                            GoTo MO_NEXT
                        End If
                        If Jo.SijiSw(0) = 0 Then
                            GoTo MO_NEXT
                        End If

                        z = GetFDL(m, i)
                    ElseIf i = 6 Then
                        '常水位時(高潮時)水位・浮力水位
                        If Kento(m).Jou <> 1 Then
                            GoTo MO_NEXT
                        End If
                        z = GetFDL(m, i)
                    End If
                    If z < z_min Then
                        z_min = z
                    End If
                    If z > z_max Then
                        z_max = z
                    End If

' Jump target for the skipped indices, so z is not compared for them.
MO_NEXT:
                Next
            End If
        Next

        '座標の再設定
        If z_min < y_min Then y_min = z_min
        '背面荷重
        If z_max > y_max Then y_max = z_max

    End Sub

    ''' <summary>
    ''' Fits the extent into an area 3700 wide and 4700 high. The X ratio uses only the third band's
    ''' width, and the smaller ratio is kept so both directions fit. Example with z_x = 20 and z_y =
    ''' 30: d_sz becomes 920, 140 and 2640, the ratios are 132 and about 156.7, so z_scl = 132. Run
    ''' it once per drawing, after Mk_pzk_xyminmax, because it shifts y_min.
    ''' </summary>
    Private Sub mkp_zmn_kento_scl()

        'タイトル作成したため図面サイズは3700X4700に固定した。


        msz0 = 70
        'タイトルを確保
        msz1 = 60

        ' 70 * 22 / 2 + 150 = 920 here, and d_sz(1) = 140.
        d_sz(0) = msz0 * 22 / 2 + 150  '杭長の文字列をおさめる幅
        d_sz(1) = msz0 * 2
        d_sz(2) = 3700 - d_sz(0) - d_sz(1)

        Dim z_x As Double
        Dim z_y As Double
        Dim z_xscl As Double
        Dim z_yscl As Double
        Dim w As Integer
        Dim m As Integer

        w = d_sz(2)
        m = 4700

        z_x = x_max - x_min
        z_y = y_max - y_min

        ' A zero extent makes that Double ratio infinite, so the other direction's ratio is
        ' chosen.
        z_xscl = w / z_x
        z_yscl = m / z_y
        ' Continuing the example: y_min drops by (4700 - 30 * 132) / 2 / 132 ≈ 2.80 model units,
        ' which centres the 3960 units of used height within 4700. d_sz(2) becomes Int(264 + 1) *
        ' 10 = 2650, always rounding up past the exact width.
        If z_xscl < z_yscl Then
            z_scl = z_xscl
        Else
            z_scl = z_yscl
        End If

        '帳票外枠にあわせないため、高さを中央寄せにする
        y_min = y_min - ((m - z_y * z_scl) / 2 / z_scl)

        '荷重が適正に表示されないため。実長入力length:10の倍数
        d_sz(2) = Int(z_x * z_scl / 10 + 1) * 10

        Dim lx As Integer
        Dim i As Integer


        'タイトル分を考慮して中央にもってくる

        lx = 0
        ' d_gx(0) centres the three bands' total width within 3700 and adds 200. With 920 + 140 +
        ' 2650 = 3710 it is 195, giving d_gx(1) = 1115 and d_gx(2) = 1255.
        For i = 0 To 2
            lx = lx + (d_sz(i))
        Next
        d_gx(0) = 200 + (3700 - lx) / 2

        For i = 1 To 2
            d_gx(i) = d_gx(i - 1) + d_sz(i - 1)
        Next


    End Sub
    ''' <summary>
    ''' Maps each block polygon to sheet units and writes it as a chain of L records, closed back to
    ''' its first vertex.
    ''' </summary>
    Private Sub zkp_zmn_堤体(ByVal FNumPZK As Integer)
        Dim xp_max As Integer
        Dim yp_max As Integer
        Dim xb_max As Integer
        Dim yb_max As Integer
        Dim i As Integer
        Dim j As Integer

        Dim d_x As Integer
        Dim d_y As Integer
        Dim a As Double
        Dim c As Integer
        d_x = d_gx(0)
        d_y = 6000

        ' Horizontal placement shared by all drawing routines: the picture is centred on sheet X
        ' 1200, then z_gx pushes it right by 1000 or 500, depending on how much of the 4000 width
        ' is free. Example: width 20 at scale 132 gives c = 1320 and d_x = -120; the right edge is
        ' 2520, leaving 1480 free, so z_gx = 1000 and d_x = 880.
        a = (x_max - x_min) / 2

        c = Int(a * z_scl)
        d_x = 1200 - c

        yp_max = 6000
        xp_max = 4000
        xb_max = Int(d_x + (x_max - x_min) * z_scl)
        If xp_max - xb_max > 1000 Then
            z_gx = 1000
        ElseIf xp_max - xb_max > 500 Then
            z_gx = 500
        End If
        ' A single pile row always gets a shift of 500, overriding the free-space choice.
        If Kui.RetuN = 1 Then
            z_gx = 500
        End If

        '各（杭、堤体など）をオフセットしたところ
        hp_dis = 600

        d_x = d_x + z_gx
        '堤体座標
        Dim sr_x As Integer
        Dim sr_y As Integer
        For i = 0 To 4
            If Blk(i).UseFlg <> 1 Then
                'データなし
            Else
                ' Sheet Y grows downward: Y = 6000 - (elevation - y_min) * z_scl, so higher
                ' elevations are drawn nearer the top. Fix truncates toward zero.
                sr_x = d_x + Fix((Blk(i).P(0).X + Blk(i).gx - x_min) * z_scl)
                sr_y = d_y - Fix((Blk(i).P(0).Y + Blk(i).gy - y_min) * z_scl)

                xb_max = sr_x
                yb_max = sr_y

                ' The first pass writes a zero-length segment from P(0) to itself; each later
                ' vertex is then joined to the one before it.
                For j = 0 To (Blk(i).NP - 1)
                    xp_max = d_x + Fix((Blk(i).P(j).X + Blk(i).gx - x_min) * z_scl)
                    yp_max = d_y - Fix((Blk(i).P(j).Y + Blk(i).gy - y_min) * z_scl)

                    PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                           xb_max, yb_max, xp_max, yp_max))
                    xb_max = xp_max
                    yb_max = yp_max
                Next

                ' Closes the outline from the last vertex back to P(0).
                PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                           xb_max, yb_max, sr_x, sr_y))

            End If
        Next i


    End Sub

    ''' <summary>
    ''' Writes a short tick left of the blocks' left edge at TenbaLv and at TeimenLv, each followed
    ''' by its value as text.
    ''' </summary>
    Private Sub zkp_zmn_堤体天端下端潮位(ByVal FNumPZK As Integer)
        Dim xp_max As Integer
        Dim yp_max As Integer
        Dim xb_max As Integer
        Dim yb_max As Integer
        Dim a As Double
        Dim c As Integer
        Dim d_x As Integer
        Dim d_y As Integer
        Dim i_x As Integer
        Dim i_y As Integer

        Dim gx As Integer

        d_x = d_gx(0)
        d_y = 6000

        a = (x_max - x_min) / 2

        c = Int(a * z_scl)
        d_x = 1200 - c

        yp_max = 6000
        xp_max = 4000
        xb_max = Int(d_x + (x_max - x_min) * z_scl)

        If xp_max - xb_max > 1000 Then
            z_gx = 1000
        ElseIf xp_max - xb_max > 500 Then
            z_gx = 500
        End If
        If Kui.RetuN = 1 Then
            z_gx = 500
        End If

        hp_dis = 600

        d_x = d_x + z_gx

        'タイトルと図面の距離
        gx = 15

        ' Each tick ends 15 units left of the blocks' left edge and starts msz0 * 8 / 2 = 280
        ' units further left. Its label is positioned at the tick's left end.
        xp_max = d_x + Fix((bx_min - x_min) * z_scl) - gx

        d_y = yp_max - Fix((TenbaLv - y_min) * z_scl)

        xb_max = xp_max - msz0 * 8 / 2
        PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                       xb_max, d_y, xp_max, d_y))

        'タイトル
        i_x = xp_max - msz0 * 8 / 2
        i_y = d_y
        PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                         i_x, i_y, msz0, msz0))

        ' Shows the sign and three decimals in at least seven characters: 3.5 becomes " +3.500"
        ' and zero becomes "  0.000".
        PrintLine(FNumPZK, String.Format("{0,7:+0.000;-0.000;0.000}", TenbaLv))

        xp_max = d_x + Fix((bx_min - x_min) * z_scl) - gx

        d_y = yp_max - Fix((TeimenLv - y_min) * z_scl)

        xb_max = xp_max - msz0 * 8 / 2

        PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                       xb_max, d_y, xp_max, d_y))

        'タイトル
        i_x = xp_max - msz0 * 8 / 2
        i_y = d_y
        PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                         i_x, i_y, msz0, msz0))

        PrintLine(FNumPZK, String.Format("{0,7:+0.000;-0.000;0.000}", TeimenLv))

    End Sub

    ''' <summary>
    ''' Maps the four corners of every pile segment into ZmnP once, then writes a shaded polygon for
    ''' each segment and one axis line per row. ZmnP holds at most three rows of two segments, so
    ''' Kui.RetuN above 3 or je above 1 goes past its bounds.
    ''' </summary>
    Private Sub zkp_zmn_杭(ByVal FNumPZK As Integer)
        Dim xp_max As Integer
        Dim yp_max As Integer
        Dim xb_max As Integer
        Dim yb_max As Integer
        Dim i As Integer
        Dim j As Integer
        Dim a As Double
        Dim c As Integer
        Dim d_x As Integer
        Dim d_y As Integer

        Dim ZmnP(2, 1, 3) As Point
        Dim kuix As Integer

        d_x = d_gx(0)
        d_y = 6000

        a = (x_max - x_min) / 2

        c = Int(a * z_scl)
        d_x = 1200 - c

        yp_max = 6000
        xp_max = 4000
        xb_max = Int(d_x + (x_max - x_min) * z_scl)
        If xp_max - xb_max > 1000 Then
            z_gx = 1000
        ElseIf xp_max - xb_max > 500 Then
            z_gx = 500
        End If
        If Kui.RetuN = 1 Then
            z_gx = 500
        End If

        hp_dis = 600

        d_x = d_x + z_gx

        For i = 0 To Kui.RetuN - 1
            '各杭
            For j = 0 To KuiDisp(i).je

                For kuix = 0 To 3
                    ' The index order is row i, segment j, corner kuix. The Y mapping uses yp_max,
                    ' which still holds 6000 at this point.
                    ZmnP(i, j, kuix).X = d_x + Fix((KuiDisp(i).P(kuix, j).X + KuiDisp(i).gx - x_min) * z_scl)
                    ZmnP(i, j, kuix).Y = yp_max - Fix((KuiDisp(i).P(kuix, j).Y + KuiDisp(i).gy - y_min) * z_scl)
                Next

            Next
        Next

        For i = 0 To Kui.RetuN - 1
            '各杭
            For j = 0 To KuiDisp(i).je

                ' The shade depends on CSw: 0 gives f0f0f0, 1 gives d8d8d8 and any other value
                ' gives c0c0c0. The four corner lines follow the D record in corner order.
                If KuiDisp(i).CSw(j) = 0 Then
                    PrintLine(FNumPZK, String.Format("D 4 0 0 0x000000 1 0xf0f0f0 1"))
                ElseIf KuiDisp(i).CSw(j) = 1 Then
                    PrintLine(FNumPZK, String.Format("D 4 0 0 0x000000 1 0xd8d8d8 1"))
                Else
                    PrintLine(FNumPZK, String.Format("D 4 0 0 0x000000 1 0xc0c0c0 1"))
                End If

                For kuix = 0 To 3
                    PrintLine(FNumPZK, String.Format("{0,4} {1,4}", _
                           ZmnP(i, j, kuix).X, ZmnP(i, j, kuix).Y))

                Next
            Next
        Next

        For i = 0 To Kui.RetuN - 1
            ' The axis runs from the midpoint of corners 0 and 1 of the first segment to the
            ' midpoint of corners 2 and 3 of the last. Each / result is a Double stored into an
            ' Integer, so halves round to even, e.g. (101 + 104) / 2 = 102.5 becomes 102.
            xp_max = (ZmnP(i, 0, 0).X + ZmnP(i, 0, 1).X) / 2
            yp_max = (ZmnP(i, 0, 0).Y + ZmnP(i, 0, 1).Y) / 2
            j = KuiDisp(i).je
            xb_max = (ZmnP(i, j, 2).X + ZmnP(i, j, 3).X) / 2
            yb_max = (ZmnP(i, j, 2).Y + ZmnP(i, j, 3).Y) / 2
            PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 3 2", _
                   xp_max, yp_max, xb_max, yb_max))
        Next

    End Sub

    ''' <summary>
    ''' Labels every pile segment, not only the last, with its DL value. The label sits next to the
    ''' point at corner 2's X and the mean Y of corners 2 and 3.
    ''' </summary>
    Private Sub zkp_zmn_杭先端標高(ByVal FNumPZK As Integer)
        Dim xp_max As Integer
        Dim yp_max As Integer
        Dim xb_max As Integer
        Dim yb_max As Integer
        Dim i As Integer
        Dim j As Integer

        Dim d_x As Integer
        Dim d_y As Integer
        Dim gx As Integer

        d_x = d_gx(0)
        d_y = 6000

        Dim a As Double
        Dim c As Integer

        a = (x_max - x_min) / 2

        c = Int(a * z_scl)
        d_x = 1200 - c

        yp_max = 6000
        xp_max = 4000
        xb_max = Int(d_x + (x_max - x_min) * z_scl)

        If xp_max - xb_max > 1000 Then
            z_gx = 1000
        ElseIf xp_max - xb_max > 500 Then
            z_gx = 500
        End If
        If Kui.RetuN = 1 Then
            z_gx = 500
        End If

        hp_dis = 600

        d_x = d_x + z_gx

        'タイトルと図面の距離
        gx = 15

        For i = 0 To (Kui.RetuN - 1)
            For j = 0 To KuiDisp(i).je

                xb_max = d_x + Fix((KuiDisp(i).P(2, j).X + KuiDisp(i).gx - x_min) * z_scl)
                ' The label is placed 15 units right of that X and msz0 / 2 = 35 units below that
                ' Y.
                yb_max = d_y - Fix(((KuiDisp(i).P(2, j).Y + KuiDisp(i).P(3, j).Y) / 2 + KuiDisp(i).gy - y_min) * z_scl)

                'タイトル
                PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                 xb_max + gx, yb_max + msz0 / 2, msz0, msz0))

                PrintLine(FNumPZK, String.Format("{0,7:+0.000;-0.000;0.000}", KuiDisp(i).DL(j)))

            Next
        Next


    End Sub

    ''' <summary>
    ''' For each pile row and each layer of Dositu_Cal for the case's Jou, writes a horizontal L
    ''' record at the layer elevation and three stacked texts: elevation, soil kind and strength.
    ''' The span and text alignment depend on the row's position among the Kui.RetuN rows.
    ''' </summary>
    Private Sub zkp_zmn_土層条件(ByVal FNumPZK As Integer, ByVal KNo As Integer)
        Dim xp_max As Integer
        Dim yp_max As Integer
        Dim xb_max As Integer
        Dim yb_max As Integer
        Dim xd1 As Integer
        Dim xd2 As Integer
        Dim yd_max As Integer

        Dim i As Integer
        Dim j As Integer
        Dim a As Double
        Dim c As Integer
        Dim d_x As Integer
        Dim d_y As Integer
        Dim gx As Integer
        Dim i_x As Integer
        Dim i_y As Integer

        Dim z_jou As Integer
        Dim z_Dstr As String
        Dim z_Ntr As String
        Dim z_Cstr As String

        Dim ix As Integer
        Dim iy As Integer
        Dim ix1 As Integer
        Dim iy1 As Integer
        Dim ix2 As Integer
        Dim iy2 As Integer
        Dim ix3 As Integer
        Dim iy3 As Integer

        d_x = d_gx(0)
        d_y = 6000

        a = (x_max - x_min) / 2

        c = Int(a * z_scl)
        d_x = 1200 - c

        yp_max = 6000
        xp_max = 4000
        xb_max = Int(d_x + (x_max - x_min) * z_scl)
        If xp_max - xb_max > 1000 Then
            z_gx = 1000
        ElseIf xp_max - xb_max > 500 Then
            z_gx = 500
        End If
        If Kui.RetuN = 1 Then
            z_gx = 500
        End If

        hp_dis = 600

        d_x = d_x + z_gx

        gx = 25

        z_jou = Kento(KNo).Jou

        z_Dstr = ""
        z_Ntr = ""
        z_Cstr = ""


        For i = 0 To Kui.RetuN - 1
            With Dositu_Cal(i, z_jou)
                For j = 0 To Dositu_Cal(i, z_jou).ns - 1
                    ' For example, 2.5 gives " +2.500". The format has no zero section, so zero
                    ' uses the positive section, "+0.000".
                    z_Dstr = Format(.hh(j), "+0.000;-0.000").PadLeft(7)
                    ' A C0 within 0.0001 of zero marks sand and shows N. Otherwise the layer is
                    ' clay and shows C0, plus a depth term when Ckoubai is non-zero: C0 = 10 with
                    ' Ckoubai = 2.5 gives "  C=10.000+2.500Z".
                    If Math.Abs(Dositu_Cal(i, z_jou).C0(j)) < 0.0001 Then
                        z_Ntr = "  砂質土"
                        z_Cstr = "  N=" & Format(.nn(j), "0.0")
                    Else
                        z_Ntr = "  粘性土"
                        If Math.Abs(Dositu_Cal(i, z_jou).Ckoubai(j)) < 0.0001 Then
                            z_Cstr = "  C=" & Format(.c0(j), "0.000")
                        Else
                            z_Cstr = "  C=" & Format(.c0(j), "0.000") & "+" & _
                                               Format(.ckoubai(j), "0.000") & "Z"

                        End If
                    End If

                    ' Cases are tested in this order. One row spans 125 to 3975 with left-aligned
                    ' text. With two rows, the first spans from 125 to the midpoint between the
                    ' rows' gx offsets and the last from that midpoint to 3975. With three rows,
                    ' 4100 is split into thirds at about 1367 and 2733. Only the last row
                    ' right-aligns its text against 3975, taking CalTool.LenB times msz0 / 2 as
                    ' the text width.
                    If Kui.Retun = 1 Then
                        xp_max = 100 + gx
                        yb_max = 6000 - Fix((.hh(j) - y_min) * z_scl)
                        xb_max = 4000 - gx
                        xd1 = xp_max
                        yd_max = yb_max
                        ix1 = xd1
                        iy1 = yd_max
                        xd2 = xp_max
                        ix2 = ix1
                        iy2 = iy1 + msz0
                        ix3 = ix1
                        iy3 = iy2 + msz0

                    ElseIf i = 0 And Kui.RetuN = 2 Then
                        xp_max = 100 + gx
                        yb_max = 6000 - Fix((.hh(j) - y_min) * z_scl)
                        xb_max = d_x + Fix(((KuiDisp(i).gx + KuiDisp(i + 1).gx) / 2 - x_min) * z_scl)
                        xd1 = xp_max
                        yd_max = yb_max
                        ix1 = xd1
                        iy1 = yd_max
                        xd2 = xp_max
                        ix2 = ix1
                        iy2 = iy1 + msz0
                        ix3 = ix1
                        iy3 = iy2 + msz0
                    ElseIf i = 0 And Kui.RetuN = 3 Then
                        xp_max = 100 + gx
                        yb_max = 6000 - Fix((.hh(j) - y_min) * z_scl)
                        ' Fix(4100) / 3 = 1366.67, which CInt rounds to 1367, the same point where
                        ' the middle row starts.
                        xb_max = CInt(Fix(100 + gx + (4000 - gx)) / 3)
                        xd1 = xp_max
                        yd_max = yb_max
                        ix1 = xd1
                        iy1 = yd_max
                        xd2 = xp_max
                        ix2 = ix1
                        iy2 = iy1 + msz0
                        ix3 = ix1
                        iy3 = iy2 + msz0
                    ElseIf i = (Kui.RetuN - 1) And Kui.RetuN = 3 Then
                        ' Fix truncates 2733.33 to 2733, matching where the middle row ends after
                        ' Integer rounding.
                        xp_max = Fix((100 + gx + (4000 - gx)) * 2 / 3)
                        yb_max = 6000 - Fix((.hh(j) - y_min) * z_scl)
                        xb_max = 4000 - gx
                        xd1 = xb_max - CalTool.LenB(z_Dstr) * msz0 / 2
                        yd_max = yb_max
                        ix1 = xd1
                        iy1 = yd_max
                        xd2 = xb_max - CalTool.LenB(z_Ntr) * msz0 / 2
                        ix2 = xd2
                        iy2 = iy1 + msz0
                        ix3 = xb_max - CalTool.LenB(z_Cstr) * msz0 / 2
                        iy3 = iy2 + msz0

                    ElseIf i = (Kui.RetuN - 1) Then
                        xp_max = d_x + Fix(((KuiDisp(i - 1).gx + KuiDisp(i).gx) / 2 - x_min) * z_scl)
                        yb_max = 6000 - Fix((.hh(j) - y_min) * z_scl)
                        xb_max = 4000 - gx
                        xd1 = xb_max - CalTool.LenB(z_Dstr) * msz0 / 2
                        yd_max = yb_max
                        ix1 = xd1
                        iy1 = yd_max

                        xd2 = xb_max - CalTool.LenB(z_Ntr) * msz0 / 2
                        ix2 = xd2
                        iy2 = iy1 + msz0
                        ix3 = xb_max - CalTool.LenB(z_Cstr) * msz0 / 2
                        iy3 = iy2 + msz0
                    ElseIf i = 1 Then
                        ' (125 + 3975) / 3 and (125 + 3975) * 2 / 3 give 1366.67 and 2733.33,
                        ' stored as 1367 and 2733.
                        xp_max = (100 + gx + (4000 - gx)) / 3
                        yb_max = 6000 - Fix((.hh(j) - y_min) * z_scl)
                        xb_max = (100 + gx + (4000 - gx)) * 2 / 3
                        xd1 = xp_max
                        yd_max = yb_max
                        ix1 = xd1
                        iy1 = yd_max
                        xd2 = xp_max
                        ix2 = ix1
                        iy2 = iy1 + msz0
                        ix3 = ix1
                        iy3 = iy2 + msz0

                    End If

                    ' yd_max equals yb_max, so the line is horizontal at the layer elevation; the
                    ' three texts then stack msz0 apart below it.
                    PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 1 2", _
                      xp_max, yb_max, xb_max, yd_max))

                    '文字列表示枠指定枠
                    PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                   ix1, iy1, msz0, msz0))
                    '文字列
                    PrintLine(FNumPZK, String.Format(z_Dstr))

                    '文字列表示枠指定枠
                    PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                   ix2, iy2, msz0, msz0))
                    '文字列
                    PrintLine(FNumPZK, String.Format(z_Ntr))

                    '文字列表示枠指定枠
                    PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                                   ix3, iy3, msz0, msz0))
                    '文字列
                    PrintLine(FNumPZK, String.Format(z_Cstr))

                Next
            End With
        Next

    End Sub

    ''' <summary>
    ''' Draws water level DL(0) left of the blocks and DL(1) right of them. When Kento(KNo).P(1) is
    ''' 1, it also draws the levels from GetFDL(KNo, 2) and GetFDL(KNo, 3) wherever they differ from
    ''' those by more than 0.0001. A legend is then written in the lower right corner.
    ''' </summary>
    Private Sub zkp_zmn_水位浮力水位(ByVal FNumPZK As Integer, ByVal KNo As Integer)
        Dim xp_max As Integer
        Dim yp_max As Integer
        Dim xb_max As Integer
        Dim yb_max As Integer
        Dim i As Integer
        Dim j As Integer
        Dim a As Double
        Dim c As Integer
        Dim d_x As Integer
        Dim d_y As Integer


        Dim ZmnP(2, 1, 3) As Point
        Dim kuix As Integer

        d_x = d_gx(0)
        d_y = 6000

        a = (x_max - x_min) / 2

        c = Int(a * z_scl)
        d_x = 1200 - c

        yp_max = 6000
        xp_max = 4000
        xb_max = Int(d_x + (x_max - x_min) * z_scl)
        If xp_max - xb_max > 1000 Then
            z_gx = 1000
        ElseIf xp_max - xb_max > 500 Then
            z_gx = 500
        End If
        If Kui.RetuN = 1 Then
            z_gx = 500
        End If

        hp_dis = 600

        d_x = d_x + z_gx

        Dim gx As Integer
        Dim Text As String
        Dim xd_max As Integer
        Dim yd_max As Integer

        gx = 15

        a = Kento(KNo).DL(0)
        ' The third format section gives " 0.000" for zero, and PadLeft(7) right-aligns the number
        ' after the ▼ mark.
        Text = "▼" & Format(a, "+0.000;-0.000; 0.000").PadLeft(7)

        xb_max = d_x + Fix((bx_min - x_min) * z_scl) - gx
        yb_max = yp_max - Fix((a - y_min) * z_scl)

        ' The left mark runs msz0 * 9 = 630 units leftward from a point 15 units outside bx_min.
        ' Its text starts at the far left end.
        xp_max = xb_max - msz0 * 9
        yp_max = yb_max

        xd_max = xp_max
        yd_max = yp_max

        PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                      xp_max, yp_max, xb_max, yb_max))


        'タイトル

        PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                      xd_max, yd_max, msz0, msz0))


        PrintLine(FNumPZK, String.Format(Text))


        a = Kento(KNo).DL(1)
        Text = "▼" & Format(a, "+0.000;-0.000; 0.000").PadLeft(7)

        xp_max = d_x + Fix((bx_max - x_min) * z_scl) + gx
        yp_max = d_y - Fix((a - y_min) * z_scl)

        ' The right mark starts 15 units outside bx_max, and its text starts halfway along, 315
        ' units before the outer end.
        xb_max = xp_max + msz0 * 9
        yb_max = yp_max

        xd_max = xb_max - msz0 * 9 / 2
        yd_max = yp_max

        PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                      xp_max, yp_max, xb_max, yb_max))


        'タイトル

        PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                      xd_max, yd_max, msz0, msz0))

        PrintLine(FNumPZK, String.Format(Text))

        Dim i_jou As Integer

        i_jou = 0

        If Kento(KNo).P(1) = 1 Then


            a = GetFDL(KNo, 2)
            ' A buoyancy level within 0.0001 of its water level is not drawn. If neither one is
            ' drawn, i_jou stays 0 and the ▽ legend is omitted.
            If Math.Abs(Kento(KNo).DL(0) - a) > 0.0001 Then
                i_jou = 1
                Text = "▽" & Format(a, "+0.000;-0.000; 0.000").PadLeft(7)

                xb_max = d_x + Fix((bx_min - x_min) * z_scl) - gx
                yb_max = d_y - Fix((a - y_min) * z_scl)

                xp_max = xb_max - msz0 * 9
                yp_max = yb_max

                xd_max = xp_max
                yd_max = yp_max

                PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                              xp_max, yp_max, xb_max, yb_max))


                'タイトル

                PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                              xd_max, yd_max, msz0, msz0))


                PrintLine(FNumPZK, String.Format(Text))

            End If

            a = GetFDL(KNo, 3)
            If Math.Abs(Kento(KNo).DL(1) - a) > 0.0001 Then
                i_jou = 1
                Text = "▽" & Format(a, "+0.000;-0.000; 0.000").PadLeft(7)

                xp_max = d_x + Fix((bx_max - x_min) * z_scl) + gx
                yp_max = d_y - Fix((a - y_min) * z_scl)

                xb_max = xp_max + msz0 * 9
                yb_max = yp_max

                xd_max = xb_max - msz0 * 9 / 2
                yd_max = yp_max

                PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                              xp_max, yp_max, xb_max, yb_max))


                'タイトル

                PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                              xd_max, yd_max, msz0, msz0))

                PrintLine(FNumPZK, String.Format(Text))

            End If

        End If

        ' Both legends sit at X 4000 - 420 = 3580, with the ▽ entry at 6200 - 105 = 6095, above
        ' the ▼ entry at 6165.
        If i_jou = 1 Then
            'タイトル
            PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                             4000 - msz0 * 6, 6200 - msz0 * 1.5, msz0, msz0))

            PrintLine(FNumPZK, String.Format("▽:浮力水位"))

        End If
        'タイトル
        PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                         4000 - msz0 * 6, 6200 - msz0 * 0.5, msz0, msz0))

        PrintLine(FNumPZK, String.Format("▼:水位"))


    End Sub

    Private Sub mkp_zmn_kakudo(ByVal FNumPZK As Integer, ByVal KNo As Integer)
        Dim xp_max As Integer
        Dim yp_max As Integer
        Dim xb_max As Integer
        Dim yb_max As Integer
        Dim i As Integer
        Dim a As Double
        Dim c As Integer
        Dim d_x As Integer
        Dim d_y As Integer

        Dim k_xp_min As Integer
        Dim k_yp_min As Integer
        Dim k_xp_max As Integer
        Dim k_yp_max As Integer

        Dim gx As Integer
        Dim gy As Integer

        d_y = 6000

        a = (x_max - x_min) / 2

        c = Int(a * z_scl)
        d_x = 1200 - c

        yp_max = 6000
        xp_max = 4000 '左右のバランスをとる
        xb_max = Int(d_x + (x_max - x_min) * z_scl)
        If xp_max - xb_max > 1000 Then
            z_gx = 1000
        ElseIf xp_max - xb_max > 500 Then
            z_gx = 500
        End If
        If Kui.RetuN = 1 Then
            z_gx = 500
        End If

        hp_dis = 600

        d_x = d_x + z_gx


        gx = 500
        gy = 15

        Dim text As String
        For i = 0 To Kui.RetuN - 1
            a = Kui.Keisyakaku(i)

            ' When Hou is 0 the text shows the angle with the opposite sign, but the drawing still
            ' uses a unchanged.
            If Kento(KNo).Hou = 0 Then
                Text = Format(-a, "0.000°")

            Else
                Text = Format(a, "0.000°")
            End If


            ' Angles within 0.0001 of zero get no mark at all.
            If Math.Abs(a) < 0.0001 Then
                Continue For
            End If

            xb_max = d_x + Fix((KuiDisp(i).gx - x_min) * z_scl)
            yb_max = d_y - Fix((KuiDisp(i).gy - y_min) * z_scl)

            xp_max = xb_max
            yp_max = yb_max + gx


            ' The inclined end lies 500 units from the head along the rotated direction. For an
            ' angle whose sine is 0.5 and cosine 0.866, it lands 250 units left of and 433 units
            ' lower on the sheet than the head.
            k_xp_max = xb_max - gx * Math.Sin(Radians(a))
            k_yp_max = yb_max + gx * Math.Cos(Radians(a))
            ' The vertical line is drawn 15 units beyond the vertical point used in the P record.
            PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                       xb_max, yb_max, xp_max, yp_max + gy))

            ' The P record lists the inclined end first for positive angles and last otherwise;
            ' either way the head stays the middle point.
            If a > 0 Then
                PrintLine(FNumPZK, String.Format("P {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 2", _
                          k_xp_max, k_yp_max, xb_max, yb_max, xp_max, yp_max))
            Else
                PrintLine(FNumPZK, String.Format("P {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 2", _
                           xp_max, yp_max, xb_max, yb_max, k_xp_max, k_yp_max))
            End If


            ' For positive angles the text is centred on the vertical line, taking CalTool.LenB
            ' times msz1 / 2 as its width; otherwise it starts at the line. Either way it sits
            ' msz1 = 60 units below the vertical point.
            If a > 0 Then
                PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                          xp_max - (CalTool.LenB(Text) * msz1) / 2, yp_max + msz1 * 1, msz1, msz1))
            Else
                PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                          xp_max, yp_max + msz1 * 1, msz1, msz1))
            End If

            PrintLine(FNumPZK, String.Format(Text))


        Next
    End Sub
End Module
