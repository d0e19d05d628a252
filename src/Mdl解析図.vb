''' <summary>
''' Writes pile diagram files in a line/text record format: an analysis model drawing ("PF図") and a
''' whole-pile moment or displacement drawing ("PMAll図"/"PHAll図"). Each public entry point opens its
''' own file and runs the same chain of steps. The chain is: collect the largest absolute value over
''' all enabled cases, fit the node bounding box to the sheet, draw the frame and title, draw the
''' members, and for result drawings plot the diagram offset from each pile axis. The steps pass
''' their results through module fields: x_min/x_max/y_min/y_max and z_scl from the scaling step,
''' z_gx and d_min from the member step, and d_max from the value scan. The call order in the entry
''' points must therefore be kept. Each entry point finally writes a "$0" or "$1" line naming the
''' produced file to the caller's open file FNo.
''' </summary>
Module Mdl解析図
    ''' <summary>
    ''' Largest absolute moment (index 0) or displacement (index 1) over every enabled case, pile
    ''' row and point, filled by mkp_zmn_frm_dat_scl; it is the value drawn at full offset d_min.
    ''' </summary>
    Private d_max(3) As Double
    ''' <summary>
    ''' Largest perpendicular offset, in drawing units, that a diagram value may take; set at the
    ''' end of mkp_zmn_frm_line as the closest member start point's distance to a frame side, minus
    ''' 100.
    ''' </summary>
    Private d_min As Double

    Private msz0 As Integer = 70      '文字の大きさ
    Private msz1 As Integer = 60      '文字の大きさ

    ''' <summary>
    ''' Used as an extra horizontal shift of the drawing origin (1000, 500, or left unchanged),
    ''' chosen in mkp_zmn_frm_line and reused by mkp_zmn_frm_dmn_line.
    ''' </summary>
    Private z_gx As Integer                     '図の全幅
    ''' <summary>
    ''' Drawing units per model unit, set by mkp_zmn_frm_scl and shared by every coordinate
    ''' conversion in this module.
    ''' </summary>
    Private z_scl As Double                     '図の作図スケール
    ''' <summary>
    ''' Bounds are taken only from the node list of pile row 0 of the current case.
    ''' </summary>
    Private x_max As Double, x_min As Double    '図の座標値の中の最大値と最小値（Ｘ軸）
    Private y_max As Double, y_min As Double    '図の座標値の中の最大値と最小値（Ｙ軸）
    Private hp_max As Double                    '図の座標値の中の最大値
    Private hp_scl As Double                    'H杭の作図スケール
    Private hp_dis As Double                    'H杭と杭の間隔

    '****************************************************************************
    '*  解析モデル図出力
    '
    Public Sub prn解析モデル図(ByVal FNo As Integer, _
                                ByVal KNo As Integer)

        Dim i As Integer, j As Integer
        Dim px As Integer
        Dim buf As String
        Dim Fp As Integer

        ' A fresh file number is taken so the caller's file FNo stays open while this file is
        ' written.
        Fp = FreeFile()

        ' The case number is part of the file name, so each case gets its own file in Kyo_PATH and
        ' overwrites any earlier one with that name.
        buf = "PF図" & KNo & ".pzk"

        FileOpen(Fp, Hensu.Kyo_PATH & "\" & buf, OpenMode.Output)
        PrintLine(Fp, "解析モデル図")
        PrintLine(Fp, "46  64")

        'H杭杭作図用データ作成
        mkp_zmn_frm_dat_scl(0)

        ' mkp_zmn_frm_scl must run before the frame and member steps because they read x_min,
        ' y_min and z_scl.
        mkp_zmn_frm_scl(KNo)
        mkp_zmn_frm_waku(Fp, KNo, "解析モデル図")
        ' DFlg 1 adds joint symbols, node and member numbers, and the external force arrows with
        ' their values.
        mkp_zmn_frm_line(Fp, KNo, 1)

        FileClose(Fp)

        ' The caller's file receives a "$0" marker plus the file name, and nothing else.
        PrintLine(FNo, "$0                  " & buf)

    End Sub
    '****************************************************************************
    '*  杭全体モーメント図または変位図出力
    '
    Public Sub prn杭全体モーメントor変位図(ByVal FNo As Integer, _
                                      ByVal KNo As Integer, _
                                      ByVal HeFlg As Integer)
        '     HeFlg = 0:モーメント
        '             1:変位

        Dim i As Integer, j As Integer
        Dim px As Integer
        Dim buf As String
        Dim Fp As Integer

        ' Both branches write the same record header; only the file prefix and first-line title
        ' differ by HeFlg (0 moment, other values displacement).
        Fp = FreeFile()

        If HeFlg = 0 Then
            buf = "PMAll図" & KNo & ".pzk"
            FileOpen(Fp, Hensu.Kyo_PATH & "\" & buf, OpenMode.Output)
            PrintLine(Fp, "杭全体モーメント図")
            PrintLine(Fp, "46  64")
        Else
            buf = "PHAll図" & KNo & ".pzk"
            FileOpen(Fp, Hensu.Kyo_PATH & "\" & buf, OpenMode.Output)
            PrintLine(Fp, "杭全体変位図")
            PrintLine(Fp, "46  64")
        End If

        'H杭杭作図用データ作成
        mkp_zmn_frm_dat_scl(HeFlg)

        ' The scan must precede the drawing so that d_max(HeFlg) holds the maximum over all cases
        ' and every case's diagram uses one common scale.
        mkp_zmn_frm_scl(KNo)

        If HeFlg = 0 Then
            mkp_zmn_frm_waku(Fp, KNo, "モーメント図[全体](kN･m)")
        Else
            mkp_zmn_frm_waku(Fp, KNo, "変位図[全体](cm)")
        End If
        ' With DFlg 0 only member lines are written, but this call still sets z_gx and d_min,
        ' which mkp_zmn_frm_dmn_line reads, so it must come first.
        mkp_zmn_frm_line(Fp, KNo, 0)
        mkp_zmn_frm_dmn_line(Fp, KNo, HeFlg)

        FileClose(Fp)

        ' The caller's file receives a "$1" marker plus the file name.
        PrintLine(FNo, "$1                  " & buf)

    End Sub
    '****************************************************************************
    '*  出力枠および表題罫線作成（解析モデル図）
    Private Sub mkp_zmn_frm_waku(ByVal FNumPZK As Integer, _
                                ByVal KNo As Integer, _
                                ByVal Title As String)

        ' Outer frame from x 100 to 4000 and y 300 to 6200 (y grows downward), with a title rule
        ' at y 500; the member step measures its margin from x 100 and x 4000 against this frame.
        PrintLine(FNumPZK, "L  100  300 4000  300 0 3")
        PrintLine(FNumPZK, "L 4000  300 4000 6200 0 3")
        PrintLine(FNumPZK, "L 4000 6200  100 6200 0 3")
        PrintLine(FNumPZK, "L  100 6200  100  300 0 3")
        PrintLine(FNumPZK, "L  100  500 4000  500 0 3")

        ' A K record gives text position, width and height, and the following line is the text
        ' itself; that line here is the title plus the case name.
        PrintLine(FNumPZK, "K  300  460  120  120 0 2")

        PrintLine(FNumPZK, Title & "  " & Hensu.Kento(KNo).Name)

    End Sub
    '****************************************************************************
    '*  作図データの作成
    '
    Private Sub mkp_zmn_frm_scl(ByVal KNo As Integer)

        Dim i As Integer, j As Integer
        Dim dx As Double, dy As Double
        Dim CadData As Double

        Dim z_scl_x As Double, z_scl_y As Double

        ' Sentinel start values, so a node coordinate is only taken as a bound if it lies within
        ' ±999.999.
        x_min = 999.999
        x_max = -999.999
        y_min = 999.999
        y_max = -999.999

        ' Only the section data at third index 1 of pile row 0 is scanned; other rows do not widen
        ' the box.
        j = 1

        i = 0
        For p As Integer = 0 To Hensu.KuiDanmenCal(KNo, i, j).FSettenN - 1
            If Hensu.KuiDanmenCal(KNo, i, j).FSetten(p).x < x_min Then x_min = Hensu.KuiDanmenCal(KNo, i, j).FSetten(p).x
            If Hensu.KuiDanmenCal(KNo, i, j).FSetten(p).x > x_max Then x_max = Hensu.KuiDanmenCal(KNo, i, j).FSetten(p).x
            If Hensu.KuiDanmenCal(KNo, i, j).FSetten(p).y < y_min Then y_min = Hensu.KuiDanmenCal(KNo, i, j).FSetten(p).y
            If Hensu.KuiDanmenCal(KNo, i, j).FSetten(p).y > y_max Then y_max = Hensu.KuiDanmenCal(KNo, i, j).FSetten(p).y
        Next p

        ' The x extent is fitted to 3200 units and the y extent to 4700; the variable names are
        ' crossed relative to their use.
        dy = 3200
        dx = 4700

        CadData = x_max - x_min
        ' Example: an x extent of 10 gives 320 and a y extent of 20 gives 235, so z_scl becomes
        ' 235. A zero extent divides to infinity, which leaves the other axis in control.
        z_scl_x = dy / CadData

        CadData = y_max - y_min
        z_scl_y = dx / CadData

        ' The smaller factor is kept so that both extents fit inside their targets.
        If z_scl_x < z_scl_y Then
            z_scl = z_scl_x
        Else
            z_scl = z_scl_y
        End If

    End Sub
    '****************************************************************************
    '*  解析モデル図の部材と外力の作図
    '
    Private Sub mkp_zmn_frm_line(ByVal fp As Integer, _
                                 ByVal pk As Integer, _
                                 ByVal DFlg As Integer)

        Dim i As Integer, j As Integer
        Dim buf As String
        Dim d As Integer
        Dim px As Integer, py As Integer
        Dim x1 As Integer, y1 As Integer
        Dim x2 As Integer, y2 As Integer
        Dim p1 As Integer, q1 As Integer
        Dim han As Integer
        Dim scl As Integer
        Dim th As Double
        Dim DMno As Integer
        Dim k As Integer
        Dim dkabe As Double
        Dim wdai As Double
        Dim Ng As Integer
        Dim buzaiN As Integer
        Dim WWx As Integer
        Dim WWy As Integer
        Dim Ltyuy As Double   '2008/01/29

        Dim dx As Integer, dy As Integer
        Dim CadData As Double
        Dim X As Double, Y As Double   '作用点座標
        Dim r As Integer
        Dim dX1 As Integer, dY1 As Integer
        Dim Sx As Integer, Sy As Integer   '作用点の作図座標
        Dim Cx As Integer, Cy As Integer   'モーメント記号の中心
        Dim MjSz As Integer                '文字の大きさ
        Dim VX As Double, VY As Double, MZ As Double    '作用力とモーメント
        Dim tmp As Double

        Dim Ip As Integer

        Dim ypt_vl As Double

        ' scl is half the drawn x width, so DlX = 1200 - scl places the middle of the x range at
        ' drawing x 1200 before z_gx is added.
        ypt_vl = (x_max - x_min) / 2.0#

        scl = Int(ypt_vl * z_scl)

        Dim pa() As Integer
        ReDim pa(1)

        Dim DlX As Integer
        Dim DlY As Integer
        Dim DrY As Integer

        ' Example: width 10 at z_scl 235 gives scl 1175 and DlX 25. The right edge p1 is 25 + 2350
        ' = 2375, the room 4000 - 2375 = 1625 exceeds 1000, so z_gx = 1000 and DlX becomes 1025.
        DlX = 1200 - scl
        DlY = 6000   '表題罫線高さと杭頭の高さの差は上部余白1500と同じ
        p1 = DlX + Int((x_max - x_min) * z_scl)

        ' With 500 or less room, z_gx keeps whatever value an earlier call left in it.
        If 4000 - p1 > 1000 Then
            z_gx = 1000
        ElseIf 4000 - p1 > 500 Then
            z_gx = 500
        End If

        ' A single pile row always gets the 500 shift, overriding the room test.
        If Hensu.Kui.RetuN = 1 Then z_gx = 500

        'H杭杭作図用データ作成
        hp_dis = 600.0#

        DlX = DlX + z_gx
        ' DrY starts high and shrinks to the smallest distance from any member start point to the
        ' frame sides at x 100 and x 4000.
        DrY = 9999
        DMno = 0
        j = 1
        ' The case's row-0 section data is copied into a local object sized by SouN, and members
        ' and nodes are read from the copy.
        Dim KpKui As New Kyo構造体.KuiDanmenPara
        KpKui.ini(Hensu.KuiDanmenCal(pk, DMno, j).SouN)
        KpKui.Copy(Hensu.KuiDanmenCal(pk, DMno, j))

        buzaiN = KpKui.FBuzaiN

        For i = 0 To buzaiN - 1
            ' Model coordinates map to drawing units by z_scl from the box minimum. The y value is
            ' subtracted from DlY, so higher model points are drawn higher on the sheet.
            p1 = DlX + Int((KpKui.FSetten(KpKui.FBuzai(i).i).x - x_min) * z_scl)
            q1 = DlY - Int((KpKui.FSetten(KpKui.FBuzai(i).i).y - y_min) * z_scl)
            x1 = DlX + Int((KpKui.FSetten(KpKui.FBuzai(i).j).x - x_min) * z_scl)
            y1 = DlY - Int((KpKui.FSetten(KpKui.FBuzai(i).j).y - y_min) * z_scl)

            ' The node codes k (start) and d (end) choose the joint symbol drawn by
            ' mkp_zmn_frm_ketsugo.
            k = KpKui.FSetten(KpKui.FBuzai(i).i).k
            d = KpKui.FSetten(KpKui.FBuzai(i).j).k

            Ltyuy = Math.Sqrt((KpKui.FSetten(KpKui.FBuzai(i).i).x - KpKui.FSetten(KpKui.FBuzai(i).j).x) ^ 2 + _
                              (KpKui.FSetten(KpKui.FBuzai(i).i).y - KpKui.FSetten(KpKui.FBuzai(i).j).y) ^ 2)
            pa(0) = Int((KpKui.FSetten(KpKui.FBuzai(i).i).x - KpKui.FSetten(KpKui.FBuzai(i).j).x) * z_scl)
            pa(1) = Int(Ltyuy * z_scl)

            '座標変換 P.173
            tmp = (KpKui.FSetten(KpKui.FBuzai(i).i).x - KpKui.FSetten(KpKui.FBuzai(i).j).x) / Ltyuy 'cosθ
            ' th is the member's angle in degrees (0 to 180), taken from the cosine of the
            ' start-minus-end x difference over the member length.
            th = Math.Acos(tmp)
            th = th * 180.0# / Math.PI

            buf = String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", p1, q1, x1, y1)
            PrintLine(fp, buf)

            ' Only the start point p1 of each member is compared with the frame sides.
            If DrY > Math.Abs(p1 - 100) Then DrY = Math.Abs(p1 - 100)
            If DrY > Math.Abs(p1 - 4000) Then DrY = Math.Abs(p1 - 4000)

            ' Node labels are placed 10 units right of each end, and they show 1-based node
            ' indices.
            If DFlg = 1 Then
                mkp_zmn_frm_ketsugo(fp, p1, q1, k)
                mkp_zmn_frm_ketsugo(fp, x1, y1, d)

                WWx = p1 + 10                                 '文字列全体を杭始点から右下に
                WWy = q1

                buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", WWx, WWy, msz0, msz0)
                PrintLine(fp, buf)
                PrintLine(fp, "" & Format(KpKui.FBuzai(i).i + 1, "0") & "")

                WWx = x1 + 10                                 '文字列全体を杭終点から右下に
                WWy = y1

                buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", WWx, WWy, msz0, msz0)
                PrintLine(fp, buf)
                PrintLine(fp, "" & Format(KpKui.FBuzai(i).j + 1, "0") & "")


                ' scl is reused here as a width factor of 3, 4 or 5 text cells, chosen from the
                ' member index.
                If i < 10 Then
                    scl = 3
                ElseIf i < 100 Then
                    scl = 4
                Else
                    scl = 5
                End If

                '文字の大きさが、縦横同じ、とすれば
                If th > 45.0# And th < 135.0# Then                           '杭が傾いている時
                    ' For th between 45 and 135 the member is steeper than 45 degrees. The label
                    ' is then centred on its estimated width and raised by half a cell; otherwise
                    ' it is shifted left and down by a full cell.
                    WWx = CInt((p1 + x1) / 2.0# - (msz0 / 2.0#) * scl)   '文字列全体を杭長の中央に
                Else
                    WWx = CInt((p1 + x1) / 2.0# - msz0)   '文字列全体を杭長の中央に
                End If
                If th > 45.0# And th < 135.0# Then                           '杭が傾いている時
                    WWy = CInt((q1 + y1) / 2.0# + msz0 / 2.0#)     '文字列全体を杭長の中央に
                Else
                    WWy = CInt((q1 + y1) / 2.0# + msz0)     '文字列全体を杭長の中央に
                End If

                buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", WWx, WWy, msz0, msz0)
                PrintLine(fp, buf)
                ' Member numbers are printed 1-based in parentheses.
                PrintLine(fp, "(" & i + 1 & ")")

                mkp_zmn_frm_ketsugo(fp, p1, q1, k)
                mkp_zmn_frm_ketsugo(fp, x1, y1, d)

            End If

        Next i

        If DFlg = 1 Then

            ' Forces are read from index 1 of the case's KuiV/KuiH/KuiM arrays. They act at the
            ' first point's X shifted by KuiLg(0) and at its Y.
            VY = Hensu.Kento(pk).KuiV(1)
            VX = Hensu.Kento(pk).KuiH(1)
            MZ = Hensu.Kento(pk).KuiM(1)

            X = Hensu.KP(0).PA(0).X + Hensu.Kento(pk).KuiLg(0)
            Y = Hensu.KP(0).PA(0).Y

            dY = 300      '矢印の長さ
            dX = 50       '矢印の大きさ

            '外力作用点の座標を計算
            DY1 = 100       '杭頭から外力作用点座標
            DX1 = 150       '短辺外形の1/2 円の半径
            MjSz = 50

            ' 図面での作用点座標計算
            Sx = DlX + Int((X - x_min) * z_scl)
            ' Sx/Sy are the action point in drawing units, and every arrow below is anchored 100
            ' units above it (DY1).
            Sy = DlY - Int((Y - y_min) * z_scl)

            ' The value text block starts 250 units right of the action point and 350 units above
            ' it.
            WWx = Sx + DX1 + 100
            WWy = Sy - DY1 - dY + MjSz

            ' A value within 0.0001 of zero draws no arrow. Otherwise the sign picks which end of
            ' the 300-unit vertical line is written first in the Y record.
            If 0.0001 > Math.Abs(VY) Then

            ElseIf VY > 0.0# Then
                ' Y方向外力（大）
                x2 = Sx
                y2 = Sy - DY1

                px = x2
                py = y2 - dY
                buf = String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 1 0", _
                    px, py, x2, y2, dX, dX)
                PrintLine(fp, buf)
                ' 文字
                px = (px + x2) / 2.0# - MjSz
                py = py + MjSz
                buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                    px, py, MjSz, MjSz)
                PrintLine(fp, buf)
                PrintLine(fp, "V")
            Else
                ' Y方向外力（小）
                x2 = Sx
                y2 = Sy - DY1

                px = x2
                py = y2 - dY
                ' For a negative V the two end points are written in the reverse order of the
                ' positive case.
                buf = String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 1 0", _
                    x2, y2, px, py, dX, dX)
                PrintLine(fp, buf)
                ' 文字
                px = (px + x2) / 2.0# - MjSz
                py = py + MjSz
                buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                    px, py, MjSz, MjSz)
                PrintLine(fp, buf)
                PrintLine(fp, "V")
            End If

            ' H作用方向外力 
            If 0.0001 > Math.Abs(VX) Then

            ElseIf VX > 0.0# Then
                x2 = Sx
                y2 = Sy - DY1

                ' A positive H places the 300-unit line's first point to the left of the action
                ' point; a negative H places it to the right.
                px = x2 - dY
                py = y2
                buf = String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 1 0", _
                    px, py, x2, y2, dX, dX)
                PrintLine(fp, buf)
                px = px
                py = py
                buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                    px, py, MjSz, MjSz)
                PrintLine(fp, buf)
                PrintLine(fp, "H")
            Else
                x2 = Sx
                y2 = Sy - DY1

                px = x2 + dY
                py = y2
                buf = String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 1 0", _
                    px, py, x2, y2, dX, dX)
                PrintLine(fp, buf)
                px = px - MjSz / 2
                py = py
                buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                    px, py, MjSz, MjSz)
                PrintLine(fp, buf)
                PrintLine(fp, "H")
            End If


            ' The moment symbol is centred at the same point as the force arrows, with radius DX1
            ' = 150.
            Cx = Sx
            Cy = Sy - DY1

            ' r is the base angle for the arc ends; with r at 0 the P record passes through the
            ' point right of centre, the centre and the point left of centre.
            r = 0

            ' モーメント方向
            If 0.0001 > Math.Abs(MZ) Then

            ElseIf MZ > 0.0# Then

                px = Cx + DX1 * Math.Cos(KyohekiCal1.Radians(r))
                py = Cy + DX1 * Math.Sin(KyohekiCal1.Radians(r))
                x2 = Cx - DX1 * Math.Cos(KyohekiCal1.Radians(r))
                y2 = py

                buf = String.Format("P {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 0 0", _
                    px, py, Cx, Cy, x2, y2)
                PrintLine(fp, buf)

                ' The arrowhead line starts 25 degrees away from the base angle, at the right end
                ' for positive M and mirrored to the left for negative M.
                x2 = Cx + DX1 * Math.Cos(KyohekiCal1.Radians(r - 25))
                y2 = Cy + DX1 * Math.Sin(KyohekiCal1.Radians(r - 25))

                buf = String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 0 0", _
                    x2, y2, px, py, dX, dX)
                PrintLine(fp, buf)

                px = Cx + DX1 - MjSz / 2
                py = Cy - DX1 + MjSz

                buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                    px, py, MjSz, MjSz)
                PrintLine(fp, buf)
                PrintLine(fp, "M")

            Else

                px = Cx + DX1 * Math.Cos(KyohekiCal1.Radians(r))
                py = Cy + DX1 * Math.Sin(KyohekiCal1.Radians(r))

                x2 = Cx - DX1 * Math.Cos(KyohekiCal1.Radians(r))
                y2 = py

                buf = String.Format("P {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 0 0", _
                    px, py, Cx, Cy, x2, y2)
                PrintLine(fp, buf)

                px = Cx - DX1 * Math.Cos(KyohekiCal1.Radians(r - 25))
                py = Cy + DX1 * Math.Sin(KyohekiCal1.Radians(r - 25))

                buf = String.Format("Y {0,4} {1,4} {2,4} {3,4} {4,4} {5,4} 0 0", _
                    px, py, x2, y2, dX, dX)
                PrintLine(fp, buf)

                px = Cx - DX1
                py = Cy - DX1 + MjSz

                buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", _
                    px, py, MjSz, MjSz)
                PrintLine(fp, buf)
                PrintLine(fp, "M")

            End If

            ' A node is looked up whose coordinates match the action point within 0.0001 in both
            ' axes. If one is found, its 1-based number is printed; otherwise the raw coordinates
            ' are printed.
            Ip = -1

            For i = 0 To KpKui.FSettenN - 1

                If Math.Abs(X - KpKui.FSetten(i).x) < 0.0001 And Math.Abs(Y - KpKui.FSetten(i).y) < 0.0001 Then

                    Ip = i

                    Exit For

                End If

            Next i

            px = WWx
            py = WWy

            buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", px, py, MjSz, MjSz)
            PrintLine(fp, buf)

            If Ip >= 0 Then

                PrintLine(fp, "節点番号" & Ip + 1 & " (" & Format(X, "0.000") & ", " & Format(Y, "0.000") & ")")

            Else

                PrintLine(fp, "作用座標 " & "(" & Format(X, "0.000") & ", " & Format(Y, "0.000") & ")")

            End If

            ' Each further text line (V, H, M) is placed MjSz lower than the one before it.
            py = py + MjSz

            buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", px, py, MjSz, MjSz)
            PrintLine(fp, buf)

            PrintLine(fp, "V = " & Format(VY, "0.000") & "kN")

            py = py + MjSz

            buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", px, py, MjSz, MjSz)
            PrintLine(fp, buf)

            PrintLine(fp, "H = " & Format(VX, "0.000") & "kN")

            py = py + MjSz

            buf = String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", px, py, MjSz, MjSz)
            PrintLine(fp, buf)

            PrintLine(fp, "M = " & Format(MZ, "0.000") & "kN･m")

        End If


        ' Example: if the nearest start point lies 925 units from a side, d_min becomes 825. This
        ' runs for both DFlg values.
        d_min = DrY - 100

    End Sub
    '****************************************************************************
    '*  結合詳細の杭杭出力
    '
    Private Sub mkp_zmn_frm_ketsugo(ByVal fp As Integer, _
                                    ByVal px As Integer, _
                                    ByVal py As Integer, _
                                    ByVal han As Integer)

        '            ⌒             Ｌ         +         T
        Dim BUF As String

        ' han 3 writes an A record at the point, han 1 writes a small triangle with its apex at
        ' the point and its base 35 units below, and han 0 writes a horizontal line with four
        ' slanted strokes below it. Any other code draws nothing.
        If han = 3 Then
            BUF = String.Format("A {0,4} {1,4} 15 2", px, py)
            PrintLine(fp, BUF)
        ElseIf han = 1 Then
            BUF = String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px, py, px - 20, py + 35)
            PrintLine(fp, BUF)
            BUF = String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px, py, px + 20, py + 35)
            PrintLine(fp, BUF)
            BUF = String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - 20, py + 35, px + 20, py + 35)
            PrintLine(fp, BUF)

        ElseIf han = 0 Then
            BUF = String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - 20, py, px + 20, py)   '水平線
            PrintLine(fp, BUF)
            BUF = String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - 15, py, px - 25, py + 26)   '左
            PrintLine(fp, BUF)
            BUF = String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px - 5, py, px - 15, py + 26)
            PrintLine(fp, BUF)
            BUF = String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px + 5, py, px - 5, py + 26)    '右
            PrintLine(fp, BUF)

            BUF = String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", _
                                px + 15, py, px + 5, py + 26)
            PrintLine(fp, BUF)
        End If


    End Sub
    '****************************************************************************
    '*  杭全体モーメント図または変位図
    Private Sub mkp_zmn_frm_dmn_line(ByVal fp As Integer, _
                                     ByVal KNo As Integer, _
                                     ByVal HeFlg As Integer)
        '     HeFlg = 0:モーメント
        '             1:変位
        Dim pt As Integer
        Dim kk As Integer

        Dim A As Double, L As Double
        Dim i As Integer, j As Integer
        Dim Kanret As Integer, dankai As Integer, dankaisw As Integer
        Dim dd As Double

        Dim x1 As Integer, y1 As Integer

        Dim x2 As Double, y2 As Double
        Dim x3 As Integer, y3 As Integer
        Dim p1 As Double, q1 As Double

        Dim SoK As Integer
        Dim MoH As Double
        Dim Zikan As Double
        Dim x_tuika As Double
        Dim L_tuika As Double

        Dim flg As Integer
        Dim kaisuu As Integer
        Dim Ltyuy As Double   '2008/01/29

        Dim CadData As Double
        Dim X As Double, Y As Double, r As Double
        Dim COSz As Double, SINz As Double
        Dim DY1 As Double
        Dim VX1 As Double
        Dim jh As Integer, jv As Integer, jsw As Integer

        Dim theta As Double, buzaicyou As Double
        Dim Ng As Integer
        Dim sNo As Integer, buzaiN As Integer
        Dim pn As Integer, p2 As Integer
        Dim px() As Double, M5() As Double
        Dim ypt_vl As Double
        Dim scl As Integer
        Dim DlX As Integer, DlY As Integer
        Dim Dmx As Double
        Dim KpKui As Kyo構造体.KuiDanmenPara

        ' The origin is rebuilt from the same fields as in mkp_zmn_frm_line, so both drawings line
        ' up only if z_scl, x_min and z_gx are unchanged between the two calls.
        ypt_vl = (x_max - x_min) / 2.0#
        scl = Int(ypt_vl * z_scl)
        DlX = 1200 - scl
        DlY = 6000
        DlX = DlX + z_gx

        ' Dmx near zero disables the offset, and every diagram point then stays on the pile axis.
        Dmx = d_max(HeFlg)

        ' A accumulates the pile spacings, so each row's head x is the sum of KuiKankaku up to
        ' that row.
        A = 0.0#

        For i = 0 To Hensu.Kui.RetuN - 1

            j = 1
            KpKui.ini(Hensu.KuiDanmenCal(KNo, i, j).SouN)
            KpKui.Copy(Hensu.KuiDanmenCal(KNo, i, j))

            ' theta is the row's inclination passed to KyohekiCal1.Radians. The pile length is
            ' KuiChou, unless both KentoPtn and 仮想固定点法Sw are 1, in which case it is the last KL of
            ' the section results.
            theta = Hensu.Kui.Keisyakaku(i)

            buzaicyou = Hensu.Kui.KuiChou(i)

            If Not (Hensu.Kui.KentoPtn = 1 And Hensu.Kui.仮想固定点法Sw = 1) Then

                buzaicyou = Hensu.Kui.KuiChou(i)

            Else

                buzaicyou = Hensu.KuiDanmenCal(KNo, i, 1).MoSn_1m.KL(Hensu.KuiDanmenCal(KNo, i, 1).MoSn_1m.N - 1)

            End If

            '座標変換 P.129
            X = A + Hensu.Kui.KuiKankaku(i)
            ' Y holds the tip x, not a y value: the head x minus length times the sine of theta.
            Y = X - buzaicyou * Math.Sin(KyohekiCal1.Radians(theta))

            r = KpKui.MoSn_1m.DL(0)
            ' r is the head level DL(0), and DY1 is the tip level, which is the head level minus
            ' length times cosine.
            DY1 = r - buzaicyou * Math.Cos(KyohekiCal1.Radians(theta))
            A = X

            ' Kanret is the number of intervals between result points, one less than the point
            ' count N.
            Kanret = KpKui.MoSn_1m.N - 1

            ' The diagram is sampled every 0.05 along the pile; a length of 10 gives Int(10 /
            ' 0.05) = 200, so points 1 to 199 are interpolated.
            dd = 0.05  ' 5 cm

            ' COSz and SINz are the negated cosine and sine of the pile direction. A distance s
            ' along the pile maps to head x + s·SINz and head level + s·COSz.
            L = Math.Sqrt((X - Y) ^ 2 + (r - DY1) ^ 2)

            COSz = -(r - DY1) / L
            SINz = -(X - Y) / L

            dankaisw = Int(buzaicyou / dd)

            p1 = X
            q1 = r

            ' Moments are negated before plotting, and the printed labels negate them back.
            ' Displacements are plotted with their own sign.
            If HeFlg = 0 Then
                MoH = KpKui.MoSn_1m.Mo(0)
                MoH = -MoH
            ElseIf HeFlg = 1 Then
                MoH = KpKui.MoSn_1m.HenniH(0)
            End If

            x1 = DlX + Int((p1 - x_min) * z_scl)
            y1 = DlY - Int((q1 - y_min) * z_scl)

            ' The offset vector (COSz, SINz) in drawing units is perpendicular to the drawn pile
            ' axis. A value equal to Dmx is drawn d_min units from the axis; for example, with
            ' d_min 825, Dmx 200 and a value of 100 the offset is 412.
            If Math.Abs(Dmx) < 0.0001 Then
                pt = x1
                kk = y1
            Else
                pt = DlX + Int((p1 - x_min) * z_scl) + Int(d_min * MoH / Dmx * COSz)
                kk = DlY - Int((q1 - y_min) * z_scl) + Int(d_min * MoH / Dmx * SINz)
            End If

            ' The head value is joined to the axis by a line with style 2, and the curve segments
            ' that follow use style 6.
            PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", x1, y1, pt, kk))


            x1 = pt
            y1 = kk

            For kaisuu = 1 To dankaisw - 1

                ' The interval containing x_tuika is searched; if none contains it, Ng keeps its
                ' value from the previous step.
                x_tuika = KpKui.MoSn_1m.KL(0) + kaisuu * dd
                For dankai = 0 To Kanret - 1
                    If KpKui.MoSn_1m.KL(dankai) <= x_tuika And KpKui.MoSn_1m.KL(dankai + 1) >= x_tuika Then

                        Ng = dankai

                        Exit For

                    End If
                Next dankai

                x2 = X + x_tuika * SINz
                y2 = r + x_tuika * COSz
                ' A window of up to four result points around the interval is chosen. For Kanret
                ' 5: Ng 0 gives points 0–3, Ng 2 gives points 1–4, and Ng 4 gives points 2–5. A
                ' negative start is clamped to 0.
                If Ng = 0 Then
                    sNo = Ng
                ElseIf Ng = Kanret - 1 Then
                    sNo = Ng - 2
                Else
                    sNo = Ng - 1
                End If
                If sNo < 0 Then sNo = 0
                If Kanret >= 3 Then
                    buzaiN = 4
                ElseIf Kanret = 2 Then
                    buzaiN = 3
                Else
                    buzaiN = Kanret
                End If
                ' A single interval still uses two points, 0 and 1.
                If buzaiN = 1 Then
                    sNo = 0
                    buzaiN = 2
                End If

                ReDim px(3)
                ReDim M5(3)
                pn = 0
                p2 = 0

                For dankai = 0 To buzaiN - 1

                    If HeFlg = 0 Then
                        px(dankai) = KpKui.MoSn_1m.KL(sNo + dankai)
                        M5(dankai) = KpKui.MoSn_1m.Mo(sNo + dankai)
                    ElseIf HeFlg = 1 Then
                        ' Displacements of 999999999 or more are left out and the remaining points
                        ' are packed to the front, and the point count is reduced by the number
                        ' skipped.
                        If KpKui.MoSn_1m.HenniH(sNo + dankai) < 999999999 Then
                            px(pn) = KpKui.MoSn_1m.KL(sNo + dankai)
                            M5(pn) = KpKui.MoSn_1m.HenniH(sNo + dankai)
                            pn = pn + 1
                        Else
                            p2 = p2 + 1
                        End If
                    End If

                Next dankai
                buzaiN = buzaiN - p2
                ' The packed points and the sample distance go to Mdlモーメント変位図.jcal_Ragranju, and
                ' the value it leaves in MoH is the one plotted.
                Call Mdlモーメント変位図.jcal_Ragranju(buzaiN, px, M5, x_tuika, MoH)
                If HeFlg = 0 Then
                    MoH = -MoH
                End If

                If Math.Abs(Dmx) < 0.0001 Then
                    pt = x1
                    kk = y1
                Else
                    pt = DlX + Int((x2 - x_min) * z_scl) + Int(d_min * MoH / Dmx * COSz)
                    kk = DlY - Int((y2 - y_min) * z_scl) + Int(d_min * MoH / Dmx * SINz)
                End If

                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 6", x1, y1, pt, kk))

                x1 = pt
                y1 = kk
            Next kaisuu
            ' The closing segment ends at the tip position but reuses the last interpolated value
            ' for its offset.
            x2 = Y
            y2 = DY1
            If Math.Abs(Dmx) < 0.0001 Then
                pt = x1
                kk = y1
            Else
                pt = DlX + Int((x2 - x_min) * z_scl) + Int(d_min * MoH / Dmx * COSz)
                kk = DlY - Int((y2 - y_min) * z_scl) + Int(d_min * MoH / Dmx * SINz)
            End If

            PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 6", x1, y1, pt, kk))

            If HeFlg = 0 Then
                ' The pile direction is turned into a text angle for the value labels, and a
                ' negative result is wrapped by adding 360.
                Ng = Int(Math.Acos(-SINz) * 180.0# / Math.PI) - 90.0#
                If Ng < 0 Then Ng += 360
                For flg = 1 To 2
                    ' Two labels are drawn. Each uses the stored maximum (MmaxKL/MmaxMo) when its
                    ' switch is 1; otherwise it takes whichever end of its range has the larger
                    ' absolute moment, using points 0 and GNo for the first label and GNo and N-1
                    ' for the second.
                    If KpKui.MoSn_1m.MmaxSw(flg) = 1 Then
                        p1 = X + KpKui.MoSn_1m.MmaxKL(flg) * SINz
                        q1 = r + KpKui.MoSn_1m.MmaxKL(flg) * COSz
                        MoH = KpKui.MoSn_1m.MmaxMo(flg)
                    Else
                        If flg = 1 Then
                            jh = 0
                            jv = KpKui.MoSn_1m.GNo
                        Else
                            jh = KpKui.MoSn_1m.GNo
                            jv = KpKui.MoSn_1m.N - 1
                        End If
                        If Math.Abs(KpKui.MoSn_1m.Mo(jh)) > Math.Abs(KpKui.MoSn_1m.Mo(jv)) Then
                            jsw = jh
                        Else
                            jsw = jv
                        End If

                        p1 = X + KpKui.MoSn_1m.KL(jsw) * SINz
                        q1 = r + KpKui.MoSn_1m.KL(jsw) * COSz
                        MoH = KpKui.MoSn_1m.Mo(jsw)
                    End If
                    ' The value is negated like the curve so that the leader line ends on the
                    ' diagram, and the label prints -MoH to show the stored sign.
                    MoH = -MoH
                    x2 = p1
                    y2 = q1

                    x1 = DlX + Int((p1 - x_min) * z_scl)
                    y1 = DlY - Int((q1 - y_min) * z_scl)

                    If Math.Abs(Dmx) < 0.0001 Then
                        pt = x1
                        kk = y1
                    Else
                        pt = DlX + Int((p1 - x_min) * z_scl) + Int(d_min * MoH / Dmx * COSz)
                        kk = DlY - Int((q1 - y_min) * z_scl) + Int(d_min * MoH / Dmx * SINz)
                    End If

                    ' A leader line runs from the axis point to the diagram point, and the label
                    ' is placed slightly up and left of the diagram point (0.2 of msz0).
                    PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2 ", _
                                                x1, y1, pt, kk))
                    x3 = pt - Int(msz0 * 0.2)
                    y3 = kk - Int(msz0 * 0.2)
                    PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} {4,3} 2", x3, y3, msz0, msz0, Ng))
                    ' The value is printed right-aligned in 8 characters with an explicit sign;
                    ' for example 12.5 becomes " +12.500" and zero prints as "0.000".
                    PrintLine(fp, String.Format("{0,8:+0.000;-0.000;0.000}", -MoH))
                Next flg
            Else
                ' For displacement only the head value (point 0) is labelled.
                jsw = 0
                Ng = Int(Math.Acos(-SINz) * 180.0# / Math.PI) - 90.0#
                If Ng < 0 Then Ng += 360
                p1 = X + KpKui.MoSn_1m.KL(jsw) * SINz
                q1 = r + KpKui.MoSn_1m.KL(jsw) * COSz
                MoH = KpKui.MoSn_1m.HenniH(jsw)
                x2 = p1
                y2 = q1

                x1 = DlX + Int((p1 - x_min) * z_scl)
                y1 = DlY - Int((q1 - y_min) * z_scl)

                If Math.Abs(Dmx) < 0.0001 Then
                    pt = x1
                    kk = y1
                Else
                    pt = DlX + Int((p1 - x_min) * z_scl) + Int(d_min * MoH / Dmx * COSz)
                    kk = DlY - Int((q1 - y_min) * z_scl) + Int(d_min * MoH / Dmx * SINz)
                End If

                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2 ", x1, y1, pt, kk))
                x3 = pt - Int(msz0 * 0.2)
                y3 = kk - Int(msz0 * 0.2)
                PrintLine(fp, String.Format("K {0,4} {1,4} {2,4} {3,4} {4,3} 2", x3, y3, msz0, msz0, Ng))
                PrintLine(fp, String.Format("{0,8:+0.000;-0.000;0.000}", MoH))

            End If

        Next i

    End Sub
    '****************************************************************************
    '*  杭全体モーメント図または変位図と上部工からの節点力で最大値を取得
    Private Sub mkp_zmn_frm_dat_scl(ByVal HeFlg As Integer)
        '     HeFlg = 0:モーメント
        '             1:変位
        Dim i As Integer, j As Integer
        Dim p As Integer
        Dim buf As String

        Dim d As Integer
        d = 1

        'H杭杭作図用データ作成
        p = 0
        ' The maximum restarts at zero, so it is 0 when no case is enabled, and the drawing steps
        ' then skip the offset.
        d_max(HeFlg) = 0.0#
        ' Cases 0 to 9 are scanned and only those with a nonzero Sw are used; section data always
        ' comes from third index 1.
        For p = 0 To 9
            If Hensu.Kento(p).Sw <> 0 Then
                For i = 0 To Hensu.Kui.RetuN - 1
                    For j = 0 To Hensu.KuiDanmenCal(p, i, d).MoSn_1m.N - 1
                        'モーメント
                        If HeFlg = 0 Then
                            If Math.Abs(Hensu.KuiDanmenCal(p, i, d).MoSn_1m.Mo(j)) > d_max(HeFlg) Then d_max(HeFlg) = Math.Abs(Hensu.KuiDanmenCal(p, i, d).MoSn_1m.Mo(j))
                            '変位
                        Else
                            ' Displacements of 999999999 or more are left out of the maximum,
                            ' matching how they are skipped when plotted.
                            If Hensu.KuiDanmenCal(p, i, d).MoSn_1m.HenniH(j) < 999999999 Then
                                If Math.Abs(Hensu.KuiDanmenCal(p, i, d).MoSn_1m.HenniH(j)) > d_max(HeFlg) Then d_max(HeFlg) = Math.Abs(Hensu.KuiDanmenCal(p, i, d).MoSn_1m.HenniH(j))
                            End If
                        End If
                    Next j
                Next i
            End If
        Next p

    End Sub
End Module
