' Writes the module's shared load and stability settings to a comma-separated text file in a fixed
' order. The file covers study cases, calculation settings, blocks, earth, wave, uplift,
' hydrostatic and hydrodynamic pressure, other loads, sliding, overturning, ground reaction,
' bearing capacity, dimension lines and partial factors, plus pile data for one foundation
' pattern. Write_VC外力File reads module-level values and opens each section with a ##...## header
' line. Values inside a section carry no labels, so several branches write a placeholder (0 or -1)
' instead of skipping a field. This keeps every later field in its place. Notices about load flags
' zeroed in the output are collected while writing and shown in one message box after the file is
' closed.
Option Strict Off
Option Explicit On
Partial Module IO
    ''' <summary>
    ''' Writes everything in one pass and returns 0 on every path that reaches the end, so the
    ''' return value never signals failure. An I/O error is not caught here and passes to the
    ''' caller. DataFileName is only the target path; the name stored inside the file comes from
    ''' Kyo_FILE.
    ''' </summary>
    Public Function Write_VC外力File(ByVal DataFileName As String)
        ' m is a Double because it first holds a clamped coordinate and later counts over the two
        ' BubunMain direction labels and the ten BubunEtc sets. k first carries the direction flag
        ' into the KP index and is later reused as a loop counter.
        Dim i As Integer, j As Integer, k As Integer, m As Double
        Dim n As Integer, p As Integer, q As Integer, ii As Integer, jj As Integer
        Dim FileNo As Integer
        Dim msg As String = ""
        ' Print leaves the line open and PrintLine closes it, so each run of Print calls ending in
        ' sep, followed by a PrintLine, forms one comma-separated record.
        Dim sep As String = ","

        ' FreeFile supplies an unused file number; Output mode creates the file or replaces its
        ' existing contents.
        FileNo = FreeFile()
        FileOpen(FileNo, DataFileName, OpenMode.Output)

        PrintLine(FileNo, "##バージョン##")
        ' The format version is written as a whole number under its own header, ahead of all data.
        PrintLine(FileNo, Format(CFileVer, "0"))

        PrintLine(FileNo, "##ファイル名##")
        ' Only the base name of Kyo_FILE is stored, without folder or extension, not the name of
        ' the file being written.
        PrintLine(FileNo, System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE))

        PrintLine(FileNo, "##検討条件##")
        PrintLine(FileNo, Jo.GName)

        '検討ケース数
        Dim kentoN As Integer = 0
        ' Counts the enabled slots (Sw = 1) among the fixed ten and writes that count before the
        ' per-case blocks.
        For j = 0 To 9
            If Kento(j).Sw = 1 Then kentoN = kentoN + 1
        Next
        PrintLine(FileNo, Format(kentoN, "0"))

        ' Each enabled case writes its slot index 0 to 9 (not a compact position), its name, a
        ' direction and level line, the load flag row, a study point and six load values.
        For j = 0 To 9
            If Kento(j).Sw Then
                PrintLine(FileNo, Format(j, "0"))
                PrintLine(FileNo, Kento(j).Name)
                ' k is the inverse of Hou: Hou = 0 gives 1 and any other value gives 0. It is
                ' written as the direction flag, and when KisoPtn = 0 it also picks KP(k) below,
                ' so Hou = 0 uses KP(1) and every other direction uses KP(0).
                If Kento(j).Hou = 0 Then k = 1 Else k = 0
                Print(FileNo, Format(k, "0") & sep)                     '方向判定（1）：2（0）
                PrintLine(FileNo, Format(Kento(j).Jou, "0"))            '上中下出力
                ' Every flag except the last is followed by a comma, and the last one ends the
                ' line. Kento(j).P itself is never changed here, only the written copy.
                For n = 0 To Kento(j).P.GetLength(0) - 1
                    If n < Kento(j).P.GetLength(0) - 1 Then
                        ' With Hou = 1 and Ha.Siki at most 4, an enabled flag at index 7 is
                        ' written as 0 and a notice names the case as j + 1. Example: slot 2 with
                        ' P(7) = 1, Hou = 1 and Ha.Siki = 3 writes "0," and adds a line for
                        ' 【検討ケース3】.
                        If Kento(j).P(n) = 1 And Kento(j).Hou = 1 And Ha.Siki <= 4 And n = 7 Then
                            '波力非対応時は非表示
                            p = 0
                            Print(FileNo, CStr(p) & sep)                    '荷重判定（1）：2（0）
                            msg = msg & "検討方向[←陸]の波力を無効にしました：【検討ケース" & CStr(j + 1) & "】" & vbCrLf
                        ElseIf Kento(j).P(n) = 1 And Kento(j).Hou = 1 And Ha.Siki <= 5 And n = 8 Then
                            '揚圧力非対応時は非表示

                            q = 0
                            ' Index 8 follows the same rule with the wider limit Ha.Siki <= 5, so
                            ' Ha.Siki = 5 zeroes index 8 but leaves index 7 as stored.
                            Print(FileNo, CStr(q) & sep)                    '荷重判定（1）：2（0）
                            msg = msg & "検討方向[←陸]の揚圧力を無効にしました：【検討ケース" & CStr(j + 1) & "】" & vbCrLf
                        Else
                            ' Flags outside those two cases go out unchanged through CStr.
                            Print(FileNo, CStr(Kento(j).P(n)) & sep)                    '荷重判定（1）：2（0）
                        End If
                    Else
                        PrintLine(FileNo, Format(Kento(j).P(n), "0"))                    '荷重判定（1）：2（0）
                    End If
                Next
                ' KisoPtn = 0 writes the point chosen by k. Any other foundation pattern uses
                ' KP(0), and for KentoPtn values other than 0 or 1 its Y is capped by hh(0) of
                ' Dositu_Input for this case's Jou level.
                If Jo.KisoPtn = 0 Then
                    Print(FileNo, Format(KP(k).PA(0).X, "0.000") & sep)                   '検討点座標
                    PrintLine(FileNo, Format(KP(k).PA(0).Y, "0.000"))
                Else
                    '検討点座標(杭方向を上から下へ)
                    If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then
                        Print(FileNo, Format(KP(0).PA(0).X, "0.000") & sep)                   '検討点座標
                        PrintLine(FileNo, Format(KP(0).PA(0).Y, "0.000"))
                    Else
                        ' Example: KP(0) Y = 2.5 and hh(0) = 1.8 write 1.800; if hh(0) were 3.0,
                        ' the point's own 2.500 would be kept.
                        m = Math.Min(KP(0).PA(0).Y, Dositu_Input(0, Kento(j).Jou).hh(0))
                        Print(FileNo, Format(KP(0).PA(0).X, "0.000") & sep)                   '検討点座標
                        PrintLine(FileNo, Format(m, "0.000"))
                    End If
                End If


                ' The two DL values share one line, GetFDL items 2 and 3 share the next, and items
                ' 5 and 6 each take a line of their own.
                Print(FileNo, Format(Kento(j).DL(0), "0.000") & sep)               '堆砂荷重（上）
                PrintLine(FileNo, Format(Kento(j).DL(1), "0.000"))               '堆砂荷重（下）
                Print(FileNo, Format(GetFDL(j, 2), "0.000") & sep)               '波力H'
                PrintLine(FileNo, Format(GetFDL(j, 3), "0.000"))               '波力S
                PrintLine(FileNo, Format(GetFDL(j, 5), "0.000"))               '波力S_Sh
                PrintLine(FileNo, Format(GetFDL(j, 6), "0.000"))               '波力S_L

            End If
        Next

        PrintLine(FileNo, "##計算条件##")
        PrintLine(FileNo, Format(Jo.MaruSw, "0"))                       '○付き表示有無
        PrintLine(FileNo, Format(Jo.Sindo(0), "0.00"))                  '島混在地震動作用方向
        PrintLine(FileNo, Format(Jo.Sindo(1), "0.00"))                  '島単独地震動作用方向
        PrintLine(FileNo, Format(TJ.W, "0.000"))                        '潮汐差
        PrintLine(FileNo, Format(BishopOutSw, "0"))                     'BishopOut
        PrintLine(FileNo, Format(Jo.BlockEnchoSw, "0"))                     'ブロック延長

        ' The slot is written for every pattern so that later fields keep their position. Without
        ' the 0 written for non-zero KisoPtn, every following field would shift by one line. When
        ' KisoPtn = 1, the pile section at the end writes Kento方法 again.
        If Jo.KisoPtn = 0 Then '奥行き1m当たり
            PrintLine(FileNo, Format(Jo.Kento方法, "0"))                        '杭打ち・単独
        Else
            PrintLine(FileNo, Format(0, "0"))                        '値だけ残す
        End If
        PrintLine(FileNo, Format(Jo.KisoPtn, "0"))                      '基礎形式
        PrintLine(FileNo, Format(Jo.WXYSw, "0"))                      '揚圧力．浮力起点基準[浮く]表示

        PrintLine(FileNo, "##ブロック条件##")
        ' BlkNum is written as the block count, while the loop below writes only those of the five
        ' slots that have UseFlg set.
        PrintLine(FileNo, Format(BlkNum, "0"))

        For j = 0 To 4
            If Blk(j).UseFlg Then
                ' The block label is a letter derived from Bno: 0 gives "A" and 2 gives "C".
                PrintLine(FileNo, Chr(65 + Blk(j).Bno))
                PrintLine(FileNo, Blk(j).Name)
                Print(FileNo, Format(Blk(j).TJ(0), "0.000") & sep)              'TJ(0)
                Print(FileNo, Format(Blk(j).TJ(1), "0.000") & sep)              'TJ(1)
                PrintLine(FileNo, Format(Blk(j).TJ(2), "0.000"))              'TJ(2)

                ' Reference and node coordinates are written in global form by adding the block
                ' offset GX, GY; for example, BX 1.2 with GX 10.0 writes 11.200.
                Print(FileNo, Format(Blk(j).BX + Blk(j).GX, "0.000") & sep)         '基準点座標
                PrintLine(FileNo, Format(Blk(j).BY + Blk(j).GY, "0.000"))         '基準点座標
                Print(FileNo, Format(Blk(j).Encho重量, "0.000") & sep)         'エンチョ重量
                PrintLine(FileNo, Format(Blk(j).EnchoM換算, "0.000"))         'エンチョM換算
                ' Type is remapped on output: 0 stays 0, 1 becomes 2, and every other value
                ' becomes 1.
                If Blk(j).Type = 0 Then
                    PrintLine(FileNo, 0)                      '区分（0：領域なし、1：領域あり）
                ElseIf Blk(j).Type = 1 Then
                    PrintLine(FileNo, 2)                      '区分（0：領域なし、1：領域あり）
                Else
                    PrintLine(FileNo, 1)                      '区分（0：領域なし、1：領域あり）
                End If

                '節点座標
                PrintLine(FileNo, Format(Blk(j).NP, "0"))
                ' The node count precedes the nodes; NP = 0 writes the count and no coordinate
                ' lines.
                For i = 0 To Blk(j).NP - 1
                    Print(FileNo, Format(Blk(j).P(i).X + Blk(j).GX, "0.000") & sep)
                    PrintLine(FileNo, Format(Blk(j).P(i).Y + Blk(j).GY, "0.000"))
                Next
            End If
        Next

        PrintLine(FileNo, "##土圧条件##")
        PrintLine(FileNo, Format(Doa.Siki, "0"))                    '土圧公式
        PrintLine(FileNo, Format(Doa.MSindoSw, "0"))                '簡単なり入力
        PrintLine(FileNo, Format(Doa.MSindo(0), "0.00"))            '地震動度（上）
        PrintLine(FileNo, Format(Doa.MSindo(1), "0.00"))            '地震動度（下）
        PrintLine(FileNo, Format(Doa.TeigenSw, "0"))                '低減有り無し
        PrintLine(FileNo, Format(Doa.θ補正Sw, "0"))                 '低減有り無し
        PrintLine(FileNo, Format(Doa.TeigenRitu, "0.0"))            '低減%
        ' Index 1 is written before index 0, so the first property block in the file belongs to
        ' index 1.
        For i = 1 To 0 Step -1
            Print(FileNo, Format(TJ.DosouH(i), "0.000") & sep)              '堆砂圧  法線方向（上中下）
            Print(FileNo, Format(TJ.DosouS(i), "0.000") & sep)              '堆砂圧  せん断方向
            PrintLine(FileNo, Format(TJ.DosouW(i), "0.000"))              '堆砂圧  鉛直方向（水中重量）
            Print(FileNo, Format(Doa.Φ(i), "0.0") & sep)              '内部摩擦角
            Print(FileNo, Format(Doa.δ(i), "0.0") & sep)              '躯体摩擦角
            ' WriteLine appends a literal 0 after the two friction angles and ends the line, so
            ' that line holds three values.
            WriteLine(FileNo, 0)  '堆砂面上部荷重
            Print(FileNo, Format(Doa.δe(i), "0.0") & sep)              '躯体摩擦角
            PrintLine(FileNo, Format(Doa.δi(i), "0.0"))              '躯体摩擦角
            ' β is negated only for index 0, so for that side the written sign is the opposite of
            ' the stored one.
            If i = 0 Then
                PrintLine(FileNo, Format(-1 * Doa.β(i), "0.0"))              '地表面の傾斜
            Else
                PrintLine(FileNo, Format(Doa.β(i), "0.0"))              '地表面の傾斜
            End If
            PrintLine(FileNo, Format(Doa.SouN(i), "0"))              '層数
            PrintLine(FileNo, Format(Doa.DKyoukai(i), "0.000"))              '層境界
            Print(FileNo, Format(TJ.DosouH2(i), "0.000") & sep)              '堆砂圧（地震時）
            Print(FileNo, Format(TJ.DosouS2(i), "0.000") & sep)              '堆砂圧（地震時）
            PrintLine(FileNo, Format(TJ.DosouW2(i), "0.000"))              '堆砂圧（地震時）
            PrintLine(FileNo, Format(Doa.Φ2(i), "0.0"))             '内部摩擦角(地震時)
            '標準形式のみ追加
            If Doa.Siki = 0 Then
                ' With the standard formula (Siki = 0), every surcharge point is written after its
                ' count.
                PrintLine(FileNo, Format(Ds_p(i).Count, "0"))              '水平上載荷重の本数 '2019.01.31
                For jj = 0 To Ds_p(i).Count - 1
                    Print(FileNo, Format(Ds_p(i)(jj).X, "0.000") & sep)
                    PrintLine(FileNo, Format(Ds_p(i)(jj).Y, "0.000"))
                Next
            Else
                ' Other formulas keep only the two end points. A Step of Count - 1 visits index 0
                ' and then the last index: Count 5 gives 0 and 4, and Count 2 gives 0 and 1. The
                ' Count >= 2 guard keeps the step at 1 or more; with fewer points, a count of 0 is
                ' written and no points.
                If Ds_p(i).Count >= 2 Then
                    PrintLine(FileNo, Format(2, "0"))                  '水平上載荷重の本数
                    For j = 0 To Ds_p(i).Count - 1 Step Ds_p(i).Count - 1
                        Print(FileNo, Format(Ds_p(i)(j).X, "0.000") & sep)
                        PrintLine(FileNo, Format(Ds_p(i)(j).Y, "0.000"))
                    Next
                Else
                    WriteLine(FileNo, 0)
                End If

            End If

        Next
        '共通の方に移動
        For p = 0 To 9
            ' Ten rows of two ωKnt values are written one row per line, whichever cases are
            ' enabled.
            Print(FileNo, Format(Doa.ωKnt(p, 0), "0.000") & sep)            '内部摩擦角
            PrintLine(FileNo, Format(Doa.ωKnt(p, 1), "0.000"))            '内部摩擦角
        Next

        PrintLine(FileNo, Format(Doa.DISw, "0"))             'DI有無
        ' For a range bound, a switch of 0 writes TenbaLv for the top or TeimenLv for the bottom
        ' instead of the entered value. The same pattern repeats for the wave, hydrostatic,
        ' hydrodynamic and distributed-load ranges.
        If HanniJD.JogenSw = 0 Then
            Print(FileNo, Format(TenbaLv, "0.000") & sep)
        Else
            Print(FileNo, Format(HanniJD.JogenHM, "0.000") & sep)
        End If
        If HanniJD.KagenSw = 0 Then
            PrintLine(FileNo, Format(TeimenLv, "0.000"))
        Else
            PrintLine(FileNo, Format(HanniJD.KagenHM, "0.000"))
        End If

        For q = 0 To 9
            ' Ten node lists follow, each written as its count Doa.NP(q) and then that many Y, P
            ' pairs.
            PrintLine(FileNo, Format(Doa.NP(q), "0"))                       '節点数
            For p = 0 To Doa.NP(q) - 1
                Print(FileNo, Format(Doa.Y(q, p), "0.000") & sep)
                PrintLine(FileNo, Format(Doa.P(q, p), "0.000"))
            Next
        Next

        PrintLine(FileNo, "##波圧条件##")
        ' The formula number comes first in this section; the choice of β and α values written
        ' below depends on it.
        PrintLine(FileNo, Format(Ha.Siki, "0"))                         '波圧公式
        PrintLine(FileNo, Format(Ha.H, "0.000"))                        'H1/3
        If HanniHa.JogenSw = 0 Then
            Print(FileNo, Format(TenbaLv, "0.000") & sep)
        Else
            Print(FileNo, Format(HanniHa.JogenHM, "0.000") & sep)
        End If
        If HanniHa.KagenSw = 0 Then
            PrintLine(FileNo, Format(TeimenLv, "0.000"))
        Else
            PrintLine(FileNo, Format(HanniHa.KagenHM, "0.000"))
        End If

        PrintLine(FileNo, Format(Ha.SH, "0.000"))                       'S_H
        PrintLine(FileNo, Format(Ha.L, "0.000"))                        'L
        ' Siki = 1 writes β1; every other formula writes β2 in the same slot.
        If Ha.Siki = 1 Then
            PrintLine(FileNo, Format(Ha.β1, "0.0"))                     '堤体の前面傾斜角
        Else
            PrintLine(FileNo, Format(Ha.β2, "0.0"))                     '堤体の前面傾斜角
        End If
        PrintLine(FileNo, Format(Ha.Hb, "0.000"))                       'Hb
        PrintLine(FileNo, Format(Ha.D, "0.000"))                        'd
        Print(FileNo, Format(Ha.λ1, "0.000") & sep)                     '沖側水深係数ブロック前面より算出
        PrintLine(FileNo, Format(Ha.λ2, "0.000"))                       '内側水深係数ブロック前面より算出
        PrintLine(FileNo, Format(Ha.SSaihaSw, "0"))                     '作用波圧の項目[S_]を表示
        PrintLine(FileNo, Format(Ha.BM, "0.000"))                       '基礎幅
        PrintLine(FileNo, Format(Ha.S_Sh, "0.000"))                     'S_Sh
        PrintLine(FileNo, Format(Ha.S_L, "0.000"))                      'S_L
        PrintLine(FileNo, Format(Ha.HDash, "0.000"))                    'H'
        PrintLine(FileNo, Format(Ha.Ai, "0.000"))                       'Ai
        PrintLine(FileNo, Format(Ha.IitaB, "0.000"))                    'αi

        ' Siki = 5 writes αF and αR; otherwise αi and αiB fill the same two lines.
        If Ha.Siki = 5 Then
            PrintLine(FileNo, Format(Ha.AlfaF, "0.00"))                       'αF
            PrintLine(FileNo, Format(Ha.AlfaR, "0.00"))                       'αR
        Else
            PrintLine(FileNo, Format(Ha.AlfaI, "0.00"))                       'αi
            PrintLine(FileNo, Format(Ha.AlfaIB, "0.00"))                       'αiB
        End If

        PrintLine(FileNo, "##揚圧力条件##")
        ' Uplift takes three lines: both positions with λ3, then the formula with two values, then
        ' the reduction switch with its factor.
        Print(FileNo, Format(Yo.PZen.X, "0.000") & sep)               'PZen
        Print(FileNo, Format(Yo.PZen.Y, "0.000") & sep)               'PZen
        Print(FileNo, Format(Yo.PKou.X, "0.000") & sep)               'PKou
        Print(FileNo, Format(Yo.PKou.Y, "0.000") & sep)               'PKou
        PrintLine(FileNo, Format(Yo.λ3, "0.000"))                     'λ3
        Print(FileNo, Format(Yo.Siki, "0") & sep)                   '計算式
        Print(FileNo, Format(Yo.DPUmi, "0.000") & sep)                '波高
        PrintLine(FileNo, Format(Yo.DPRiku, "0.000"))                '波高

        Print(FileNo, Format(Yo.TeigenSw, "0") & sep)                   '低減する(1 , 0)を出力 0:しない 1:する
        PrintLine(FileNo, Format(Yo.TeigenN, "0.0"))                   '低減係数

        PrintLine(FileNo, "##静水圧条件##")
        If HanniSes.JogenSw = 0 Then
            Print(FileNo, Format(TenbaLv, "0.000") & sep)
        Else
            Print(FileNo, Format(HanniSes.JogenHM, "0.000") & sep)
        End If
        If HanniSes.KagenSw = 0 Then
            PrintLine(FileNo, Format(TeimenLv, "0.000"))
        Else
            PrintLine(FileNo, Format(HanniSes.KagenHM, "0.000"))
        End If

        PrintLine(FileNo, "##動水圧条件##")
        ' JibanH comes first, then the range bounds in the shared top and bottom pattern.
        PrintLine(FileNo, Format(Dos.JibanH, "0.000"))
        If HanniDos.JogenSw = 0 Then
            Print(FileNo, Format(TenbaLv, "0.000") & sep)
        Else
            Print(FileNo, Format(HanniDos.JogenHM, "0.000") & sep)
        End If
        If HanniDos.KagenSw = 0 Then
            PrintLine(FileNo, Format(TeimenLv, "0.000"))
        Else
            PrintLine(FileNo, Format(HanniDos.KagenHM, "0.000"))
        End If

        PrintLine(FileNo, "##他外力集中条件##")
        ' For each enabled case, this writes the slot index and a fixed count of 5. Then, for each
        ' of the five items, the index 1 entry comes before the index 0 entry, giving ten entries
        ' per case. Each entry is a name line followed by a P, X, Y line.
        For j = 0 To 9
            If Kento(j).Sw Then
                PrintLine(FileNo, Format(j, "0"))                       '検討条件番号
                PrintLine(FileNo, Format(5, "0"))         'NP
                For q = 0 To 4                                          'p,w,x,y
                    For ii = 1 To 0 Step -1
                        PrintLine(FileNo, PEtc集中(j, q).Name(ii))          'コメント
                        Print(FileNo, Format(PEtc集中(j, q).P(ii), "0.000") & sep)          '外力集中
                        Print(FileNo, Format(PEtc集中(j, q).X(ii), "0.000") & sep)          '外力集中
                        PrintLine(FileNo, Format(PEtc集中(j, q).Y(ii), "0.000"))          '外力集中
                    Next
                Next
            End If
        Next

        PrintLine(FileNo, "##他外力分布条件##")

        If HanniEtcB.JogenSw = 0 Then
            Print(FileNo, Format(TenbaLv, "0.000") & sep)
        Else
            Print(FileNo, Format(HanniEtcB.JogenHM, "0.000") & sep)
        End If
        If HanniEtcB.KagenSw = 0 Then
            PrintLine(FileNo, Format(TeimenLv, "0.000"))
        Else
            PrintLine(FileNo, Format(HanniEtcB.KagenHM, "0.000"))
        End If

        ' For each enabled case, this writes the slot index and a fixed count of 3. Each of the
        ' three distributions then writes its name, its point count NP, and NP lines of Y, P.
        For j = 0 To 9
            If Kento(j).Sw Then
                PrintLine(FileNo, Format(j, "0"))                       '検討条件番号
                PrintLine(FileNo, Format(3, "0"))         'MAX
                For p = 0 To 2
                    PrintLine(FileNo, PEtc分布(j, p).Name)          'コメント
                    PrintLine(FileNo, PEtc分布(j, p).NP)          'コメント
                    For q = 0 To PEtc分布(j, p).NP - 1
                        Print(FileNo, Format(PEtc分布(j, p).Y(q), "0.000") & sep)          '外力集中
                        PrintLine(FileNo, Format(PEtc分布(j, p).P(q), "0.000"))          '外力集中
                    Next
                Next
            End If
        Next

        PrintLine(FileNo, "##滑動##")
        ' Each stability section writes its three-element array on one line, followed by its
        ' single settings.
        Print(FileNo, Format(Anzen.Katu(0), "0.00") & sep)                  '滑動
        Print(FileNo, Format(Anzen.Katu(1), "0.00") & sep)                  '滑動
        PrintLine(FileNo, Format(Anzen.Katu(2), "0.00"))                  '滑動
        PrintLine(FileNo, Format(Myu, "0.00"))                              '摩擦係数
        PrintLine(FileNo, Format(KatuSw, "0"))                              '滑動表示

        PrintLine(FileNo, "##転倒##")
        Print(FileNo, Format(Anzen.Ten(0), "0.00") & sep)                  '転倒
        Print(FileNo, Format(Anzen.Ten(1), "0.00") & sep)                  '転倒
        PrintLine(FileNo, Format(Anzen.Ten(2), "0.00"))                  '転倒
        Print(FileNo, Format(Anzen.TenHsin(0), "0") & sep)                    '偏心表示
        Print(FileNo, Format(Anzen.TenHsin(1), "0") & sep)                    '偏心表示
        PrintLine(FileNo, Format(Anzen.TenHsin(2), "0"))                    '偏心表示
        PrintLine(FileNo, Format(TenSw, "0"))                              '転倒表示
        PrintLine(FileNo, Format(TenHensinSw, "0"))                              '偏心表示

        PrintLine(FileNo, "##地盤反力##")
        Print(FileNo, Format(Anzen.Tansi(0), "0.000") & sep)                  '短期
        Print(FileNo, Format(Anzen.Tansi(1), "0.000") & sep)                  '短期
        PrintLine(FileNo, Format(Anzen.Tansi(2), "0.000"))                  '短期
        PrintLine(FileNo, Format(TeimenB, "0.000"))                               'B幅（基礎幅）入力
        PrintLine(FileNo, Format(e0Sw, "0"))                              'e0(e0/B)表示

        PrintLine(FileNo, "##支持力##")
        Print(FileNo, Format(Anzen.SijiSuna(0), "0.00") & sep)                'ヤケ対策用砂の支持力
        Print(FileNo, Format(Anzen.SijiSuna(1), "0.00") & sep)                'ヤケ対策用砂の支持力
        PrintLine(FileNo, Format(Anzen.SijiSuna(2), "0.00"))                'ヤケ対策用砂の支持力
        Print(FileNo, Format(Anzen.SijiNendo(0), "0.00") & sep)                '場所打ち杭の支持力
        Print(FileNo, Format(Anzen.SijiNendo(1), "0.00") & sep)                '場所打ち杭の支持力
        PrintLine(FileNo, Format(Anzen.SijiNendo(2), "0.00"))                '場所打ち杭の支持力
        ' Siji.Siki is written only when the bearing switch for the current KisoPtn is non-zero
        ' and KisoPtn = 0. Every other combination writes -1 in that slot.
        If Jo.SijiSw(Jo.KisoPtn) = 0 Then
            WriteLine(FileNo, -1)    '杭の支持力
        Else
            If Jo.KisoPtn = 0 Then
                PrintLine(FileNo, Format(Siji.Siki, "0"))    '杭の支持力
            Else
                WriteLine(FileNo, -1)       '-1は表示しない
            End If
        End If

        Print(FileNo, Format(Siji.Nγ, "0.000") & sep)                'Nγ
        PrintLine(FileNo, Format(Siji.Nq, "0.000"))                'Nq
        Print(FileNo, Format(Siji.D2Nai, "0.000") & sep)                'D2Nai
        Print(FileNo, Format(Siji.D1Nai, "0.000") & sep)                'D1Nai
        Print(FileNo, Format(Siji.D2Gai, "0.000") & sep)                'D2Gai
        PrintLine(FileNo, Format(Siji.D1Gai, "0.000"))                'D1Gai

        ' TJ.SijiS and SijiW go out as five lines in index order 2, 1, 0, 4, 3.
        For j = 2 To 0 Step -1
            Print(FileNo, Format(TJ.SijiS(j), "0.000") & sep)               '堆砂圧  せん断方向
            PrintLine(FileNo, Format(TJ.SijiW(j), "0.000"))               '堆砂圧  鉛直方向（水中重量）
        Next
        For j = 4 To 3 Step -1
            Print(FileNo, Format(TJ.SijiS(j), "0.000") & sep)               '堆砂圧  せん断方向
            PrintLine(FileNo, Format(TJ.SijiW(j), "0.000"))               '堆砂圧  鉛直方向（水中重量）
        Next
        PrintLine(FileNo, Format(Siji.SijiDHSw, "0"))                 '石除去時
        PrintLine(FileNo, Format(Siji.D1NGFlg, "0"))                 '杭の根入れ長
        ' 杭の支持力をNγ,Nqから計算する or  nとcから計算する
        Print(FileNo, Format(Siji.DirectG3D2Sw, "0") & sep)
        Print(FileNo, Format(Siji.G3D2Nai, "0.000") & sep)
        PrintLine(FileNo, Format(Siji.G3D2Gai, "0.000"))
        '砂杭、粘性土地盤の粘着力，内部摩擦角の決定フラグ
        PrintLine(FileNo, Format(Siji.Suna_NendoSw, "0"))
        Print(FileNo, Format(Siji.Nendok, "0.000") & sep)
        Print(FileNo, Format(Siji.Nendoc, "0.000") & sep)
        PrintLine(FileNo, Format(Siji.nendoDL, "0.000"))


        PrintLine(FileNo, "##寸法線座標##")
        ' Four dimension-line sets follow, each preceded by its index. A set with fewer than two
        ' points writes a count of 0 and no points.
        For q = 0 To 3
            PrintLine(FileNo, Format(q, "0"))
            If mb_p(q).Count < 2 Then
                WriteLine(FileNo, 0)
            Else
                PrintLine(FileNo, Format(mb_p(q).Count, "0"))                       '節点数
                For p = 0 To mb_p(q).Count - 1
                    Print(FileNo, Format(mb_p(q)(p).X, "0.000") & sep)
                    PrintLine(FileNo, Format(mb_p(q)(p).Y, "0.000"))
                Next

            End If
        Next

        PrintLine(FileNo, "##部分係数##")
        PrintLine(FileNo, "支持力γR")
        ' Write emits a value followed by a comma, and WriteLine ends the line, so each row j of
        ' BubunGanmaR becomes one comma-separated line.
        For j = 0 To BubunGanmaR.GetLength(0) - 1
            For i = 0 To BubunGanmaR.GetLength(1) - 1
                If i = BubunGanmaR.GetLength(1) - 1 Then
                    WriteLine(FileNo, BubunGanmaR(j, i))
                Else
                    Write(FileNo, BubunGanmaR(j, i))
                End If
            Next
        Next
        ' m = 0 and m = 1 select the first dimension of BubunMain and the label printed before
        ' each block.
        For m = 0 To 1
            If m = 0 Then
                PrintLine(FileNo, "部分係数Main海→")
            Else
                PrintLine(FileNo, "部分係数Main←陸")
            End If
            ' The last two dimensions are flattened into one line per n, which ends only after the
            ' final k and final p. For example, with sizes 3 and 4, each line holds 12 values in
            ' k-major order.
            For n = 0 To BubunMain.GetLength(1) - 1
                For k = 0 To BubunMain.GetLength(2) - 1
                    For p = 0 To BubunMain.GetLength(3) - 1
                        If k = BubunMain.GetLength(2) - 1 And p = BubunMain.GetLength(3) - 1 Then
                            WriteLine(FileNo, BubunMain(m, n, k, p))
                        Else
                            Write(FileNo, BubunMain(m, n, k, p))
                        End If

                    Next
                Next
            Next

        Next

        ' Ten sets along the first dimension of BubunEtc are written with the same flattening as
        ' BubunMain, and their labels count from 1.
        For m = 0 To 9
            PrintLine(FileNo, "部分係数他外力" & CStr(m + 1))
            For n = 0 To BubunEtc.GetLength(1) - 1
                For k = 0 To BubunEtc.GetLength(2) - 1
                    For p = 0 To BubunEtc.GetLength(3) - 1
                        If k = BubunEtc.GetLength(2) - 1 And p = BubunEtc.GetLength(3) - 1 Then
                            WriteLine(FileNo, BubunEtc(m, n, k, p))
                        Else
                            Write(FileNo, BubunEtc(m, n, k, p))
                        End If

                    Next
                Next
            Next
        Next

        ' The pile section is written only when KisoPtn = 1. Other non-zero patterns write no pile
        ' data, even though the study point above took the pile branch.
        If Jo.KisoPtn = 1 Then
            PrintLine(FileNo, "##杭式##")
            PrintLine(FileNo, Format(Jo.Kento方法, "0"))              '検討点ケース最大,組合せ

            PrintLine(FileNo, Format(Kui.KentoPtn, "0"))              '検討点ケース最大,フーチング端
            PrintLine(FileNo, Format(Kui.JyudanKankaku, "0.000"))              '縦断間隔
            '横方向ピッチ
            PrintLine(FileNo, Kui.RetuN)
            ' The RetuN spacing values follow their count, one per line.
            For p = 0 To Kui.RetuN - 1
                PrintLine(FileNo, Format(Kui.KuiKankaku(p), "0.000"))  'kuiKankaku(p)
            Next

            '部分係数
            For p = 0 To 2
                ' BubunKui is written column by column: for each p, row 0 and then row 1.
                PrintLine(FileNo, Format(BubunKui(0, p), "0.00"))
                PrintLine(FileNo, Format(BubunKui(1, p), "0.00"))
            Next
            PrintLine(FileNo, Format(Kui.QPitch, "0.000"))    'Qピッチ

        End If
        ' The file is closed before the notice appears, so the written file is already complete
        ' while the message box is open.
        FileClose(FileNo)
        ' All notices for zeroed wave and uplift flags are shown together in one message box.
        If msg <> "" Then MsgBox(msg & vbCrLf, MsgBoxStyle.Information, "注意:Notice")
        Return 0

    End Function
End Module
