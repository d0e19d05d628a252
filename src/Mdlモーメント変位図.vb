''' <summary>
''' Writes a moment-versus-depth diagram as a .pzk drawing file made of L line records and K text
''' records, then writes a reference to that file into another open file. When Kui.KentoPtn is 0 or
''' 1, the diagram also carries a displacement-versus-depth curve. prnモーメント図 runs four steps in a
''' fixed order: the frame, a scale pass that fills the module-level axis fields, a tick and label
''' pass, and a curve pass. The scale pass must run before both drawing passes, because they read
''' the fields it fills. Each curve is resampled at even depth steps by Lagrange interpolation over
''' the kept sample points. Index 0 of the paired fields is the moment axis and index 1 the
''' displacement axis.
''' </summary>
Module Mdlモーメント変位図

    ''' <summary>
    ''' Plot units per value unit on the horizontal axis: 3600 divided by the symmetric range, so a
    ''' value of zero lands at 250 + 1800 = 2050, on the vertical axis drawn by the frame.
    ''' </summary>
    Private d_scl(1) As Double      'EXCEL抗長方向表示スケール
    ''' <summary>
    ''' Before scaling these hold the raw extremes over every column; mkp_zmn_momento_scl then
    ''' overwrites them with a symmetric range, d_min = -d_max = d_pit * d_bun.
    ''' </summary>
    Private d_min(1) As Double      '抗長方向モーメント最小値
    Private d_max(1) As Double      '抗長方向モーメント最大値
    Private d_pit(1) As Double      'モーメント目盛り間隔
    ''' <summary>
    ''' Ticks on each half of the axis, chosen as 3, 4 or 5, so each axis carries 2 * d_bun + 1
    ''' ticks.
    ''' </summary>
    Private d_bun(1) As Integer     'モーメント目盛り分割数
    ''' <summary>
    ''' Plot units per metre of depth, 4700 / y_max; depth grows downward from z_gy.
    ''' </summary>
    Private y_scl As Double         'EXCEL抗長スケール
    ''' <summary>
    ''' Once scaled, this is a multiple of 5 m and at least 10 m.
    ''' </summary>
    Private y_max As Double         '抗長最大値
    ''' <summary>
    ''' Origin shared by the tick pass and the curve pass; each sets it before use, and the y-axis
    ''' labels reuse the z_gy left by the last x-axis pass.
    ''' </summary>
    Private z_gx As Integer         'X方向基点座標（素点）
    Private z_gy As Integer         'Y方向基点座標（素点）
    ''' <summary>
    ''' Text size written into the K records of ticks and maxima; label offsets are derived from it
    ''' too.
    ''' </summary>
    Private msz As Integer = 60     '数字の大きさ

    '***************************************
    ' モーメント図のシートを作成する
    '***************************************
    Public Sub prnモーメント図(ByVal FNo As Integer, ByVal KNo As Integer, ByVal r As Integer)

        Dim FNumPZK As Integer
        Dim fpath_zukei As String
        Dim title As String
        Dim HeFlg As Integer

        ' KNo and r are joined with no separator, and only this bare name, without Kyo_PATH, is
        ' written to FNo at the end.
        fpath_zukei = "PM図" & KNo & r & ".pzk"

        ' Output mode replaces any existing file of this name; Finally closes it even if a drawing
        ' step throws.
        FNumPZK = FreeFile()
        FileOpen(FNumPZK, Kyo_PATH & "\" & fpath_zukei, OpenMode.Output)
        Try
        PrintLine(FNumPZK, "モーメント図")
        PrintLine(FNumPZK, "46  64")
        HeFlg = 0
        ' HeFlg = 1 adds the displacement axis, ticks and curve; the scale, tick and curve steps
        ' loop 0 To HeFlg.
        If (Kui.KentoPtn = 1 Or Kui.KentoPtn = 0) Then HeFlg = 1
        '***** 枠部分の作成(グラフ周り) *****
        mkp_zmn_momento_waku(FNumPZK, KNo, r, HeFlg)
        '***** ｙ軸スケール作成 *****
        mkp_zmn_momento_scl(KNo, HeFlg)
        '***** メモリとメモリの数字 *****
        mkp_zmn_momento_memori(FNumPZK, HeFlg)
        '***** グラフの線作成 *****
        mkp_zmn_momento_line(FNumPZK, KNo, r, HeFlg)

        Finally
            FileClose(FNumPZK)
        End Try

        '***** テキスト *****
        PrintLine(FNo, "$1                  " & fpath_zukei)

    End Sub

    '***************************************
    ' 枠部分の作成(グラフ周り)
    '***************************************
    Private Sub mkp_zmn_momento_waku(ByVal FNumPZK As Integer, ByVal KNo As Integer, ByVal r As Integer, ByVal HeFlg As Integer)
        ' Holds up to three labels; entries at or beyond RetuN stay Nothing, and column(r) picks
        ' the label for the column being drawn.
        Dim column(2) As String

        '***** 外枠 *****
        PrintLine(FNumPZK, "L  100  300 4000  300 0 3")   'ヨコ線
        PrintLine(FNumPZK, "L 4000  300 4000 6200 0 3")   'タテ線
        PrintLine(FNumPZK, "L 4000 6200  100 6200 0 3")   'ヨコ線
        PrintLine(FNumPZK, "L  100 6200  100  300 0 3")   'タテ線
        ' The frame spans x 100 to 4000 and y 300 to 6200; this line cuts off the title band where
        ' the K record below places the column label and case name.
        PrintLine(FNumPZK, "L  100  500 4000  500 0 3")   '列

        '***** 壁体 *****
        '***** 列数(Max) = 2
        For ii = 0 To Kui.RetuN - 1   '１列　11，2列　21
            column(ii) = CStr(ii + 1) & "列目"
        Next ii

        ' Each K record is followed by the text line it places.
        PrintLine(FNumPZK, "K  200  460  120  120    0 2")
        PrintLine(FNumPZK, "[" & column(r) & "] " & Kento(KNo).Name)

        ' The depth axis sits at x 2050, the centre of the 250 to 3850 horizontal axis, which is
        ' exactly where a zero value plots.
        PrintLine(FNumPZK, "L 2050  850 2050 5950 1 3")   'タテ軸

        PrintLine(FNumPZK, "L  250  850 3850  850 0 3")   'ヨコ軸

        PrintLine(FNumPZK, "K  500  700   70   70    0 2")

        PrintLine(FNumPZK, "モーメント M (kN・m)")

        ' Legend sample stroke uses the same trailing style (0 6) as the moment curve, inside the
        ' two-cell box drawn next.
        PrintLine(FNumPZK, "L 1300  670 1700  670 0 6")
        PrintLine(FNumPZK, "L  450  610 1750  610 0 2")
        PrintLine(FNumPZK, "L  450  720 1750  720 0 2")
        PrintLine(FNumPZK, "L  450  610  450  720 0 2")
        PrintLine(FNumPZK, "L 1250  610 1250  720 0 2")
        PrintLine(FNumPZK, "L 1750  610 1750  720 0 2")


        If HeFlg = 1 Then   ' Multiの時のみ変位表示

            ' Second horizontal axis at y 1250; with HeFlg = 1 the depth origin of both curves
            ' moves here as well.
            PrintLine(FNumPZK, "L  250 1250 3850 1250 0 3")

            PrintLine(FNumPZK, "K  500 1100   70   70    0 2")

            PrintLine(FNumPZK, "変  位     δ   (cm)")

            ' The displacement legend sample uses style 1 2, while the curve itself is drawn in 0
            ' 2 with every other segment skipped.
            PrintLine(FNumPZK, "L 1300 1070 1700 1070 1 2")
            PrintLine(FNumPZK, "L  450 1010 1750 1010 0 2")
            PrintLine(FNumPZK, "L  450 1120 1750 1120 0 2")
            PrintLine(FNumPZK, "L  450 1010  450 1120 0 2")
            PrintLine(FNumPZK, "L 1250 1010 1250 1120 0 2")
            PrintLine(FNumPZK, "L 1750 1010 1750 1120 0 2")
        End If

    End Sub

    '***************************************
    ' 座標スケール作成
    '***************************************
    Private Sub mkp_zmn_momento_scl(ByVal KNo As Integer, ByVal HeFlg As Integer)

        Dim bun As Double
        ' Only stage pn = 1 of KuiDanmenCal is read, the same stage the curve pass plots.
        Dim pn As Integer = 1
        Dim calpit As Double    'モーメント目盛ＭＡＸ再計算用
        Dim max As Double       '目盛間隔*最大領域
        Dim sP As Integer

        '***** x方向スケール作成 *****
        For i = 0 To HeFlg
            d_min(i) = 999.9
            d_max(i) = -999.9
        Next

        ' Extremes are taken over every column, not only r, so all columns of one case share one
        ' horizontal scale.
        For r = 0 To Kui.RetuN - 1 '２列目(中、外、）（杭本数：内側　）
            For k = 0 To KuiDanmenCal(KNo, r, pn).MoSn_1m.N - 1
                If KuiDanmenCal(KNo, r, pn).MoSn_1m.Mo(k) < d_min(0) Then _
                d_min(0) = KuiDanmenCal(KNo, r, pn).MoSn_1m.Mo(k)
                If KuiDanmenCal(KNo, r, pn).MoSn_1m.Mo(k) > d_max(0) Then _
                d_max(0) = KuiDanmenCal(KNo, r, pn).MoSn_1m.Mo(k)
                ' A HenniH of 999999999 or more keeps the sample out of the displacement extremes,
                ' and the curve pass drops it entirely; its moment still counts toward the moment
                ' extremes here.
                If KuiDanmenCal(KNo, r, pn).MoSn_1m.HenniH(k) < 999999999 Then
                    If KuiDanmenCal(KNo, r, pn).MoSn_1m.HenniH(k) < d_min(1) Then _
                    d_min(1) = KuiDanmenCal(KNo, r, pn).MoSn_1m.HenniH(k)
                    If KuiDanmenCal(KNo, r, pn).MoSn_1m.HenniH(k) > d_max(1) Then _
                    d_max(1) = KuiDanmenCal(KNo, r, pn).MoSn_1m.HenniH(k)
                End If
            Next
        Next

        '***** モーメント・変位スケール作成 *****
        For i = 0 To HeFlg  '0=モーメント  1=変位
            ' Only the larger magnitude matters because the axis is made symmetric below; e.g.
            ' extremes -80 and 30 give d_max = 80.
            If (Math.Abs(d_max(i)) < Math.Abs(d_min(i))) Then d_max(i) = Math.Abs(d_min(i))
            ' Candidate pitches sP * calpit run 0.1, 0.2, 0.25, 0.5, 1, 2, 2.5, 5, 10 and onward;
            ' the first one that covers the rounded maximum in 3 to 5 steps is kept.
            sP = 10
            calpit = 0.01
            Do
                d_pit(i) = sP * calpit  'MOMENT目盛間隔
                ' Next multiple of the pitch strictly above d_max. Example: d_max = 123.4 fails
                ' with pitch 20 (max = 140 > 5 * 20) and stops at 25, where max = 125 = 5 * 25,
                ' giving d_bun = 5.
                max = (Int(d_max(i) / d_pit(i)) + 1#) * d_pit(i)   '目盛間隔*最大領域(境界線用)
                ' With no samples d_max stays negative or is 0, so the first pitch 0.1 already
                ' passes and the axis becomes plus or minus 0.3.
                If d_pit(i) * 3 >= max Then
                    d_bun(i) = 3
                    Exit Do
                ElseIf d_pit(i) * 4 >= max Then
                    d_bun(i) = 4
                    Exit Do
                ElseIf d_pit(i) * 5 >= max Then
                    d_bun(i) = 5
                    Exit Do
                End If

                If sP = 10 Then
                    sP = 20
                ElseIf sP = 20 Then
                    sP = 25
                ElseIf sP = 25 Then
                    sP = 50
                ElseIf sP = 50 Then
                    sP = 10
                    calpit = calpit * 10
                End If
            Loop
            ' Example continued: d_max = 125, d_min = -125, d_scl = 3600 / 250 = 14.4 plot units
            ' per unit, so ticks fall 360 units apart.
            d_max(i) = d_pit(i) * d_bun(i)
            d_min(i) = -d_max(i)
            d_scl(i) = 3600# / (d_max(i) - d_min(i))
        Next

        '*****  ｙスケール作成*( Max = 12m 以上は、非対応 )*****
        y_max = 5#      'ｙMaxの初期値は5(m)
        For i = 0 To Kui.RetuN - 1   '
            ' Only columns with at least two samples count, and the KL of their last sample is
            ' taken as the depth; 5 m is the floor.
            If KuiDanmenCal(KNo, i, pn).MoSn_1m.N - 1 > 0 Then If KuiDanmenCal(KNo, i, pn).MoSn_1m.KL(KuiDanmenCal(KNo, i, pn).MoSn_1m.N - 1) > y_max Then y_max = KuiDanmenCal(KNo, i, pn).MoSn_1m.KL(KuiDanmenCal(KNo, i, pn).MoSn_1m.N - 1)
        Next

        '鉛直軸の最大値目盛のモード変更（4刻みのためMax消失）
        bun = 5.0     '縦スケールは刻み単位 5.0m = 5.0 x 10 = 50.0(cm)
        ' Rounds up to the next multiple of 5 strictly above, so 5 becomes 10, 10 becomes 15 and
        ' 12.3 becomes 15.
        y_max = (Int(y_max / bun) + 1#) * bun
        ' With y_max = 10 this gives 470 units per metre, so a depth of 10 m ends 4700 units below
        ' the origin.
        y_scl = 4700# / y_max   'EXCEL表示用スケール？

    End Sub

    '***************************************
    ' メモリとメモリの数字
    '***************************************
    Private Sub mkp_zmn_momento_memori(ByVal FNumPZK As Integer, ByVal HeFlg As Integer)

        '***** x軸 *****
        For j = 0 To HeFlg  'Multi表示の時　MOMENT：j = 0,   変位：j = 1にて繰り返し
            '初期値のセット
            z_gx = 250
            ' The rows 850 and 1250 match the moment and displacement axes drawn by the frame.
            If j = 0 Then '複数表示のときY軸の座標が異なる
                z_gy = 850    'MOMENT
            Else
                z_gy = 1250  '変位
            End If
            'メモリ描画
            For k = 0 To d_bun(j) * 2 + 1 - 1
                ' k runs 0 to 2 * d_bun, stepping from -d_max to +d_max; e.g. d_bun = 5 with pitch
                ' 25 gives 11 ticks labelled -125.00 to 125.00.
                Dim x_meP As Double = d_min(j) + d_pit(j) * k     'メモリの右側（下側）の数値
                Dim wMozi As String = Format(x_meP, "0.00")      '桁位置を同じにして表示する
                ' Same value-to-x mapping as the curve pass, so ticks and curve stay aligned: -125
                ' maps to 250 and 0 to 2050 in the example.
                Dim zz_gx As Integer = z_gx + Int((x_meP - d_min(j)) * d_scl(j))
                ' Ticks rise 20 units above the axis, since y grows downward.
                PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", zz_gx, z_gy, zz_gx, z_gy - 20))  'メモリの右側（下側）
                ' Shifts the label left by an amount taken from LenB of the text and msz, so the
                ' label sits over the tick.
                Dim zz_gx2 As Integer = zz_gx - Int(LenB(wMozi)) * msz / 2 / 2   'Pointの算出　全角(文字列のBite数を全角/１６ビット《21》と考え、半角１０ビット《5.2》を考慮)文字を考慮
                ' Puts the label 12 units (msz * 0.2) above the tick top.
                Dim zz_gy2 As Integer = z_gy - 20 - Int(msz * 0.2)   '表示座標を数値）の少し上に表示
                PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", zz_gx2, zz_gy2, msz, msz))  '数値を表示
                PrintLine(FNumPZK, wMozi)  '数値
            Next
        Next
        '***** y軸 *****
        z_gx = 2050
        ' Depth labels every 10 from 10 up to Int(y_max); with y_max = 15 only 10 is labelled, and
        ' depth zero never is.
        For y_meP = 10# To Int(y_max) Step 10#  '１０刻み
            Dim wMozi As String = CStr(y_meP)
            Dim w2_gx As Integer = z_gx - Int(LenB(wMozi) * msz / 2 / 2)   'Pointの算出　全角(LenB'文字列のBite数を全角/１６ビット《21》と考え、半角１０ビット《5.2》を考慮)を考慮
            ' z_gy is still the row of the last x-axis pass, which is the same depth origin the
            ' curve pass picks from HeFlg.
            Dim w2_gy As Integer = z_gy + Int(y_meP * y_scl) 'Up "-"
            PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", w2_gx, w2_gy, msz, msz))
            PrintLine(FNumPZK, wMozi)  '数値
        Next

    End Sub

    '***************************************
    ' グラフの線を作成
    '***************************************
    Private Sub mkp_zmn_momento_line(ByVal FNumPZK As Integer, ByVal KNo As Integer, ByVal r As Integer, ByVal HeFlg As Integer)

        Dim wx1 As Integer
        Dim wy1 As Integer
        Dim ct As Integer

        z_gx = 250
        ' The origin follows HeFlg, not the curve index, so both curves share one depth origin.
        If HeFlg = 0 Then
            z_gy = 850   'モーメント
        Else
            z_gy = 1250  '変位
        End If

        Dim pn As Integer = 1  '圧密段階数、杭頭綱橋数
        ' Kept samples are packed here in input order; the interval search below expects their
        ' depths KL to ascend.
        Dim MoY(200) As Double
        Dim MoMo(200) As Double
        Dim MoHeni(200) As Double
        Dim cnt As Integer = 0
        Dim wx2 As Integer
        Dim cntline As Integer
        Dim wy2 As Double
        Dim wy3 As Integer
        Dim wx3 As Integer
        Dim wFlg As Integer
        Dim fr(1) As Double

        For j = 0 To KuiDanmenCal(KNo, r, pn).MoSn_1m.N - 1
            If KuiDanmenCal(KNo, r, pn).MoSn_1m.HenniH(j) < 999999999 Then
                MoY(cnt) = KuiDanmenCal(KNo, r, pn).MoSn_1m.KL(j)         '元杭頭位置より深さ　KL(1)=0
                MoHeni(cnt) = KuiDanmenCal(KNo, r, pn).MoSn_1m.HenniH(j)  '変位量
                MoMo(cnt) = KuiDanmenCal(KNo, r, pn).MoSn_1m.Mo(j)        'モーメント
                cnt = cnt + 1
            End If
        Next
        cntline = cnt

        '****** 変位、モーメントの線を作る *****

        For h = 0 To HeFlg  'Multi表示の時　MOMENT：h = 0,   変位：h = 1にて繰り返し
            ' ct and wFlg restart for each curve, so the dash pattern starts with a drawn segment
            ' and the error message can appear once per curve.
            ct = 0
            wFlg = 0
            fr(0) = MoY(0)   ' 杭頭から　0(m)
            If h = 0 Then
                PrintLine(FNumPZK, "#   杭頭固定モーメント M")
            ElseIf h = 1 Then
                PrintLine(FNumPZK, "#   変 位 δ")
            End If
            '杭全面にわたったとき　0.05(m)
            Dim FuDa As Double
            If h = 0 Then
                FuDa = 0.05
            Else
                ' Displacement steps are 10 plot units of depth; e.g. y_scl = 470 gives about
                ' 0.0213 m per step.
                FuDa = 10# / y_scl
            End If
            ' The step count uses the last depth of the kept points, and the loop
            ' stops at lines-1, so the curve ends one step short. Example: 10 m with step 0.05
            ' gives 200 steps and a last depth of 9.95 m when MoY(0) = 0.
            Dim lines As Integer = Int(MoY(Math.Max(cntline - 1, 0)) / FuDa)  '全長をFuDa(m)で割った数
            Dim wx As Double
            If h = 0 Then
                wx = MoMo(0)      ' モーメント
            ElseIf h = 1 Then
                wx = MoHeni(0)   ' 変位
            End If
            ' x is 250 plus the offset from d_min times d_scl, taken from the axis of the curve
            ' being drawn.
            wx1 = z_gx + Int((wx - d_min(h)) * d_scl(h)) 'はじめの座標

            wy1 = z_gy + Int(fr(0) * y_scl)

            ' Each pass draws one segment from the previous point (wx1, wy1) to the interpolated
            ' point at depth wy2.
            For i = 1 To lines - 1 'はじめと終わりは　0 、　lines  なので
                wy2 = fr(0) + i * FuDa    '全長の1分の１づつ除いた長さと0の位置の和

                Dim wMoY(3) As Double     '1分の1ずつ　0(m)から
                Dim wMo(3) As Double          '　　      0(m)から

                ' areanum has no initializer, so under VB rules it keeps its value from the
                ' previous pass; when wy2 equals a sample depth exactly, the strict comparisons
                ' find nothing and that earlier interval is reused.
                Dim areanum As Integer
                'wMo(0) ~ wMo(3) は元の杭頭面位置が原点となの座標
                For kk = 0 To cntline - 1 - 1  '元杭頭位置より深さ　0～
                    If MoY(kk) < wy2 And wy2 < MoY(kk + 1) Then   '書くライン　＝　0 - FuDa * i
                        areanum = kk
                        Exit For
                    End If
                Next kk

                '補間に使う４点の先頭位置
                Dim startnum As Integer
                ' Picks four consecutive kept points so the target interval is the middle one
                ' where possible. The first and last intervals use the first or last four points.
                ' With fewer than four kept points the window starts at 0, and MoY holds at most 201.
                If areanum = 0 Then
                    startnum = areanum
                ElseIf areanum = cntline - 2 Then
                    startnum = Math.Max(areanum - 2, 0)
                Else
                    startnum = areanum - 1
                End If
                For kk = 0 To 3
                    wMoY(kk) = MoY(startnum + kk)
                    If h = 0 Then
                        wMo(kk) = MoMo(startnum + kk)
                    ElseIf h = 1 Then
                        wMo(kk) = MoHeni(startnum + kk)
                    End If
                Next kk

                Dim valy As Double
                ' Fewer than four kept points are interpolated through the points there are.
                If cntline < 4 Then
                    ' If picks the array of the current curve; with one kept point the result is
                    ' that point's value, with none it is 0.
                    Call jcal_Ragranju(cntline, MoY, If(h = 0, MoMo, MoHeni), wy2, valy)
                Else
                    Call cal_ragranjyu(wMoY, wMo, wy2, valy)    ' 深さとその点の数値を求める
                End If
                ' NaN or infinity, e.g. from repeated depths in the unguarded general routine, is
                ' reported once per curve and plotted as zero.
                If Double.IsInfinity(valy) Or Double.IsNaN(valy) Then
                    If wFlg = 0 Then
                        If h = 0 Then
                            MsgBox("0割エラー[モーメント図] 計算結果に問題がある可能性があります", MsgBoxStyle.Exclamation, "エラー")
                        Else
                            MsgBox("0割エラー[変位図] 計算結果に問題がある可能性があります", MsgBoxStyle.Exclamation, "エラー")
                        End If
                    End If
                    wFlg = 1
                    valy = 0
                End If
                '' (変位,モーメント）座標 矢印
                wx2 = z_gx + Int((valy - d_min(h)) * d_scl(h))
                wy3 = z_gy + Int(wy2 * y_scl)

                If h = 0 Then
                    ' Moment segments are always written, in style 0 6.
                    PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 6", wx1, wy1, wx2, wy3))
                ElseIf h = 1 Then
                    ' Displacement segments alternate between written and skipped, giving a dashed
                    ' line; wx1 and wy1 still advance on skipped steps, so the dashes follow the
                    ' curve.
                    If ct = 0 Then
                        PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", wx1, wy1, wx2, wy3))
                        ct = 1
                    Else
                        ct = 0
                    End If
                End If

                wx1 = wx2
                wy1 = wy3

            Next
        Next

        'モーメント・変位　非表示区間
        For h = 1 To 2
            ' Entries 1 and 2 of MmaxSw decide which stored maxima get a leader and label; both
            ' are placed on the moment axis, d_min(0) and d_scl(0).
            If KuiDanmenCal(KNo, r, pn).MoSn_1m.MmaxSw(h) = 1 Then    ' 0 ならば非表示　1=表示
                Dim wxm As Double = KuiDanmenCal(KNo, r, pn).MoSn_1m.MmaxMo(h)
                Dim wyl As Double = KuiDanmenCal(KNo, r, pn).MoSn_1m.MmaxKL(h)
                wx1 = z_gx + Int((wxm - d_min(0)) * d_scl(0))
                wy1 = z_gy + Int(wyl * y_scl) 'up "-"
                ' A negative maximum lies left of the axis, so the leader runs right by msz * 21 /
                ' 2 = 630 units and the label starts 60 units right; a positive one mirrors this,
                ' with the label starting 600 units left.
                If wxm < 0 Then
                    wx2 = wx1 + msz * 21 / 2  ' (21/2)は全角と半角数を足し合わせて２で除算している。扱う文字列は正負の表示ができるので正のみについて行い半分としている。
                    wy2 = wy1
                    wx3 = wx1 + msz * 2 / 2   ' 座標計算は半分の割合で 
                    ' At depth near 0 the label goes 72 units below the point, otherwise 12 units
                    ' above it.
                    If wyl < 0.0001 Then
                        wy3 = wy1 + Int(msz * 1.2)
                    Else
                        wy3 = wy1 - Int(msz * 0.2)
                    End If
                Else
                    wx2 = wx1 - msz * 21 / 2
                    wy2 = wy1
                    wx3 = wx1 - msz * 20 / 2
                    If wyl < 0.0001 Then
                        wy3 = wy1 + Int(msz * 1.2)
                    Else
                        wy3 = wy1 - Int(msz * 0.2)
                    End If
                End If

                ' A maximum within 0.0001 of zero gets no leader or label.
                If Math.Abs(wxm) > 0.0001 Then
                    PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", wx1, wy1, wx2, wy2))
                    PrintLine(FNumPZK, String.Format("K {0,4} {1,4} {2,4} {3,4} 0 2", wx3, wy3, msz, msz))
                    PrintLine(FNumPZK, String.Format("Max={0,8:0.000}(kN・m)", wxm))
                End If
            End If
        Next
        '基礎天端位置のモーメント
        wx1 = 250  'ゼロとする箇所から基礎天端位置の座標
        ' The depth of sample GNo marks the foundation top; the line spans 250 to 3850, and the
        ' hatch mark drawn next starts at x 3570.
        wy1 = z_gy + Int(KuiDanmenCal(KNo, r, pn).MoSn_1m.KL(KuiDanmenCal(KNo, r, pn).MoSn_1m.GNo) * y_scl)     '
        wx2 = 3850    '杭  天端位置の座標　MTコピー参照
        wy2 = wy1
        PrintLine(FNumPZK, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", wx1, wy1, wx2, wy2))
        '   # マーク
        Call mark_tuti_j(FNumPZK, 3570, wy1, -Math.PI / 2)

    End Sub

    ''' <summary>
    ''' Draws a hatch mark: three groups of three parallel strokes, groups 100 units apart and
    ''' strokes 20 apart, each running 20 left and 50 down from its top end, plus three slanted
    ''' strokes in each of the two gaps. With ix = 3570 the strokes span x 3550 to 3810, inside the
    ''' line's 3850 end.
    ''' </summary>
    Private Function mark_tuti_j(ByVal fp As Integer, ByVal ix As Integer, ByVal iy As Integer, ByVal rad As Double) As Integer
        ' kaku is the angle whose tangent is 0.4; the gap strokes step 10 units along direction
        ' (-sin, cos) of it for each j.
        Dim kaku As Double = Math.Atan(0.4 / 1)
        Dim i, j As Integer
        Dim wx2 As Integer
        Dim wy2 As Integer
        Dim w3 As Integer
        Dim w4 As Integer
        For i = 0 To 2
            For j = 0 To 2
                wx2 = ix + 100 * i + 20 * j
                wy2 = iy
                w3 = ix + 100 * i + 20 * j - 20
                w4 = iy + 50

                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", wx2, wy2, w3, w4))
            Next
        Next
        For i = 0 To 1
            For j = 0 To 2
                ' leng is sin(kaku) * 60, about 22.3, and pushes each gap stroke's far end further
                ' along that same direction.
                Dim leng As Double = Math.Sin(kaku) * 60
                Dim wx2X As Integer = Int(ix + 100 * i + 40 - Math.Sin(kaku) * 10 * j)
                Dim wy2X As Integer = Int(iy + Math.Cos(kaku) * 10 * j)
                Dim w3X As Integer = Int(ix + 100 + 100 * i - Math.Sin(kaku) * (leng + 10 * j))
                Dim w4X As Integer = Int(iy + Math.Cos(kaku) * (leng + 10 * j))
                PrintLine(fp, String.Format("L {0,4} {1,4} {2,4} {3,4} 0 2", wx2X, wy2X, w3X, w4X))
            Next

        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Four-point Lagrange interpolation of yy over xx at ax. Clamps follow that keep the plotted
    ''' curve from crossing zero, or bulging away from it, where the samples sit at zero.
    ''' </summary>
    Public Sub cal_ragranjyu(ByVal xx() As Double, ByVal yy() As Double, ByVal ax As Double, ByRef ay As Double)
        Dim c1 As Double = 0
        Dim c2 As Double = 0
        Dim c3 As Double = 0
        Dim c4 As Double = 0
        ' A term is added only when its denominator times its sample exceeds 1e-8, so repeated
        ' depths or a near-zero sample drop that term instead of dividing by zero.
        If Math.Abs((xx(0) - xx(1)) * (xx(0) - xx(2)) * (xx(0) - xx(3)) * yy(0)) > 0.00000001 Then
            c1 = (ax - xx(1)) * (ax - xx(2)) * (ax - xx(3)) / ((xx(0) - xx(1)) * (xx(0) - xx(2)) * (xx(0) - xx(3))) * yy(0)
        End If
        If Math.Abs((xx(1) - xx(0)) * (xx(1) - xx(2)) * (xx(1) - xx(3)) * yy(1)) > 0.00000001 Then
            c2 = (ax - xx(0)) * (ax - xx(2)) * (ax - xx(3)) / ((xx(1) - xx(0)) * (xx(1) - xx(2)) * (xx(1) - xx(3))) * yy(1)
        End If
        If Math.Abs((xx(2) - xx(0)) * (xx(2) - xx(1)) * (xx(2) - xx(3)) * yy(2)) > 0.00000001 Then
            c3 = (ax - xx(0)) * (ax - xx(1)) * (ax - xx(3)) / ((xx(2) - xx(0)) * (xx(2) - xx(1)) * (xx(2) - xx(3))) * yy(2)
        End If
        If Math.Abs((xx(3) - xx(0)) * (xx(3) - xx(1)) * (xx(3) - xx(2)) * yy(3)) > 0.00000001 Then
            c4 = (ax - xx(0)) * (ax - xx(1)) * (ax - xx(2)) / ((xx(3) - xx(0)) * (xx(3) - xx(1)) * (xx(3) - xx(2))) * yy(3)
        End If
        ay = c1 + c2 + c3 + c4

        'グラフの線が重なりあうのを防止する

        Dim signyy(3) As Integer
        ' Values within 0.0001 of zero count as sign 0, for the samples and for the result.
        For i = 0 To 3
            If Math.Abs(yy(i)) < 0.0001 Then
                signyy(i) = 0
            Else
                signyy(i) = Math.Sign(yy(i))
            End If
        Next
        Dim signa As Integer
        If Math.Abs(ay) < 0.0001 Then
            signa = 0
        Else
            signa = Math.Sign(ay)
        End If
        ' 符号が　＋　のとき
        If (signyy(0) = 0 Or signyy(0) = 1) And (signyy(1) = 0 Or signyy(1) = 1) And (signyy(2) = 0 Or signyy(2) = 1) And (signyy(3) = 0 Or signyy(3) = 1) Then
            If signa = -1 Then ay = 0

            '符号が　－　のとき
        ElseIf (signyy(0) = 0 Or signyy(0) = -1) And (signyy(1) = 0 Or signyy(1) = -1) And (signyy(2) = 0 Or signyy(2) = -1) And (signyy(3) = 0 Or signyy(3) = -1) Then
            If signa = 1 Then ay = 0
        End If

        '計算深さが、各４点のどの区間にあるのかを求めて、それ以外の区間でグラフが引かれない（跳ね上がらない）ようにする

        If ax <= xx(1) + 0.0001 Then
            If Math.Abs(yy(0)) < 0.0001 And Math.Abs(yy(1)) < 0.0001 Then ay = 0
        ElseIf ax <= xx(2) + 0.0001 Then
            If Math.Abs(yy(1)) < 0.0001 And Math.Abs(yy(2)) < 0.0001 Then ay = 0
        Else
            If Math.Abs(yy(2)) < 0.0001 And Math.Abs(yy(3)) < 0.0001 Then ay = 0
        End If

    End Sub

    ''' <summary>
    ''' General Lagrange interpolation through the first n points with no guards: repeated depths
    ''' make fl zero and the result infinite or NaN, which the curve pass catches; n = 1 returns
    ''' yy(0) and n = 0 returns 0.
    ''' </summary>
    Public Sub jcal_Ragranju(ByVal n As Integer, ByVal xx() As Double, ByVal yy() As Double, ByVal ax As Double, ByRef ay As Double)
        Dim fl As Double '変数宣言
        Dim fm As Double '変数宣言
        Dim gk As Double '変数宣言

        gk = 0
        For i = 0 To n - 1 'ラグランジュ補間計算
            fm = 1
            fl = 1
            For j = 0 To n - 1
                If i <> j Then 'if式
                    fm = fm * (ax - xx(j))
                    fl = fl * (xx(i) - xx(j))
                End If
            Next j 'For文終了
            gk = gk + fm / fl * yy(i)
        Next i 'For文終了
        ay = gk
    End Sub
End Module
