' Writes the pile calculation result summary to ZKekka.pdt under Kyo_PATH, with one block for each
' enabled check case among the ten Kento entries. For each case it copies stress, embedment,
' displacement and bearing values from KuiDanmenCal and p_ru_uckm_nkbr into Kui結果一覧(zz), prints
' them as coded lines, and sets the overall flags OuAll, NeAll, HeAll, SiAll and KTAll. When
' Kui.KT_RootSw is 1 it also prints and sums up pile head joint results read from KT_Cal. Each
' section begins with a "$R" line holding a row count worked out before its rows are written, then
' "$0" template lines and two-digit field codes. Nothing here computes the source arrays, so they
' must be filled before this runs.
Option Strict Off
Option Explicit On

Partial Module PrnKui
    ''' <summary>
    ''' Returns 0 on every path that reaches the end. The results go to the file and to the fields
    ''' of Kui結果一覧. Assigning Nothing to an Integer gives 0, and that is how Keta, Hmx2 and Haba are
    ''' reset below.
    ''' </summary>
    Function PrnKui結果一覧() As Integer

        Dim i As Integer

        ' All ten result slots are reset first. A case skipped because its Sw is 0 therefore holds
        ' only what ini sets, not values from an earlier call.
        For i = 0 To 9
            Kui結果一覧(i).ini()
        Next i

        ' Hed holds the heading printed on the first line of each pile row. KentoPtn 2, 3 and 4
        ' print an empty heading. Other patterns label indexes 0 to 2 as 1列目, 2列目 and 3列目.
        Dim Hed(2) As String
        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Or Kui.KentoPtn = 2 Then
            For i = 0 To 2
                Hed(i) = ""
            Next i
        Else
            For i = 0 To 2
                Hed(i) = CStr(i + 1) + "列目"
            Next i
        End If

        ' SuWB0 is indexed directly by a judgement flag. 0 gives ＞, which is printed beside OUT,
        ' and 1 gives ≦, which is printed beside OK. Any flag used as an index here must be 0 or
        ' 1.
        Dim SuWB0() As String : ReDim SuWB0(1)
        SuWB0(0) = "＞"
        SuWB0(1) = "≦"

        ' FreeFile returns an unused file number. Output mode creates ZKekka.pdt or replaces an
        ' existing file, and the file stays open until FileClose after the case loop.
        Dim fno As Integer : fno = FreeFile()
        FileOpen(fno, Kyo_PATH & "\ZKekka.pdt", OpenMode.Output)
        PrintLine(fno, "計算結果一覧")
        ' The second line is whatever DateTimeforPrn2 returns for the input file's name with its
        ' folder and extension removed.
        PrintLine(fno, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))
        PrintLine(fno, "$M0 計算結果一覧")
        PrintLine(fno, "$1  L1.pfm")

        ' Keta is reused as the row count for each section's $R line. Ibmax, Henmax, Nsi and mo
        ' hold per-row limits and pass flags, described where each is set.
        Dim Haba As Integer
        Dim Keta As Integer
        Dim Ibsw As Integer
        Dim Ibmax As Integer
        Dim Nk As Integer
        Dim mo As Integer
        Dim Henmax As Integer
        Dim Hmx2 As Integer
        Dim ri As Integer
        Dim rx As Integer
        Dim SiWW As Double
        Dim NN As Integer
        Dim NB As Integer
        Dim Nsi As Integer
        Dim NH As Integer
        Dim rc As Integer
        Dim r As Integer
        Dim h As Integer
        Dim zz As Integer
        ' Only cases whose Kento(zz).Sw is nonzero produce output or results. zz is also the first
        ' index into KuiDanmenCal, KT_Cal and p_ru_uckm_nkbr.
        For zz = 0 To 9
            If Kento(zz).Sw <> 0 Then
                'ⅠA計算結果サマリー
                '数量
                NH = 1
                ' The stress row count starts at 3, gets one more after the loop, and each pile
                ' row adds its entry count plus 1 when KuiPtn2 is not 3. The entry count is 1 for
                ' the combined result, otherwise ORyoku1Num. For example, RetuN 2 with OuryokuPtn
                ' 0 and KuiPtn2 values of 3 and 0 gives 3 + 1 + 2 + 1 = 7.
                Keta = Nothing
                Keta = Nothing
                Keta = Keta + 2
                Keta = Keta + 1
                For ri = 0 To Kui.RetuN - 1
                    If Kui.OuryokuPtn = 0 Or (Kui.KentoPtn = 3 Or Kui.KentoPtn = 4) Then
                        Keta = Keta + 1
                    Else
                        Keta = Keta + KuiDanmenCal(zz, ri, NH).ORyoku1Num
                    End If
                    If Kui.KuiPtn2(ri) <> 3 Then
                        Keta = Keta + 1
                    End If
                Next ri
                Keta = Keta + 1
                ' The count line comes before the case name, which is printed with the L2
                ' template, and then the section returns to L1 for the ◇応力度 heading.
                PrintLine(fno, "$R  " & Keta)
                PrintLine(fno, "$0  L2.pfm")
                PrintLine(fno, "01  [" & Kento(zz).Name & "]")
                PrintLine(fno, "$0  L1.pfm")
                PrintLine(fno, "00  ◇応力度")
                '***** 応力度 *****
                For ri = 0 To Kui.RetuN - 1
                    ' One combined entry from ORyokuAll is used when OuryokuPtn is 0 or KentoPtn
                    ' is 3 or 4; otherwise every section result in ORyoku1 is copied. NH is fixed
                    ' at 1 above, so every stress value is read from third index 1 of
                    ' KuiDanmenCal.
                    If Kui.OuryokuPtn = 0 Or (Kui.KentoPtn = 3 Or Kui.KentoPtn = 4) Then
                        Kui結果一覧(zz).Ou1Num(ri) = 1
                        ' A jik1 above -1.0E-08 counts as compression. A zero or rounding-sized
                        ' negative value such as -5E-09 still takes the compression branch, while
                        ' -0.01 goes to tension. Compression stores f_jik against an allowable of
                        ' 1.0.
                        If KuiDanmenCal(zz, ri, NH).ORyokuAll.jik1 > -1.0E-08 Then
                            Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).ZNo = 0
                            Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VCal = KuiDanmenCal(zz, ri, NH).ORyokuAll.f_jik
                            Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VKyo = 1.0#
                        Else
                            Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).ZNo = 1
                            ' With Kento方法 0, tension stores sigt and sigba divided by 1000 as the
                            ' value and its allowable. With any other method, sigt is stored
                            ' unscaled against 1.0, the same form used for compression.
                            If Jo.Kento方法 = 0 Then
                                Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VCal = KuiDanmenCal(zz, ri, NH).ORyokuAll.sigt / 1000.0#
                                Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VKyo = KuiDanmenCal(zz, ri, NH).ORyokuAll.sigba / 1000.0#
                            Else
                                Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VCal = KuiDanmenCal(zz, ri, NH).ORyokuAll.sigt
                                Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VKyo = 1.0#
                            End If
                        End If
                        ' The judgement flag is copied as calculated; nothing in this function
                        ' compares VCal with VKyo for stress.
                        Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).Hnt = KuiDanmenCal(zz, ri, NH).ORyokuAll.Hnt
                    Else
                        ' Ou1Num takes the section count directly. If ORyoku1Num is 0 the row gets
                        ' no section entries, and both loops over Ou1Num skip it unless a joint
                        ' entry is appended.
                        Kui結果一覧(zz).Ou1Num(ri) = KuiDanmenCal(zz, ri, NH).ORyoku1Num
                        For r = 0 To Kui結果一覧(zz).Ou1Num(ri) - 1
                            If KuiDanmenCal(zz, ri, NH).ORyoku1(r).jik1 > -1.0E-08 Then
                                Kui結果一覧(zz).Ou1(ri, r).ZNo = 0
                                Kui結果一覧(zz).Ou1(ri, r).VCal = KuiDanmenCal(zz, ri, NH).ORyoku1(r).f_jik
                                Kui結果一覧(zz).Ou1(ri, r).VKyo = 1.0#
                            Else
                                Kui結果一覧(zz).Ou1(ri, r).ZNo = 1
                                If Jo.Kento方法 = 0 Then
                                    Kui結果一覧(zz).Ou1(ri, r).VCal = KuiDanmenCal(zz, ri, NH).ORyoku1(r).sigt / 1000.0#
                                    Kui結果一覧(zz).Ou1(ri, r).VKyo = KuiDanmenCal(zz, ri, NH).ORyoku1(r).sigba / 1000.0#
                                Else
                                    Kui結果一覧(zz).Ou1(ri, r).VCal = KuiDanmenCal(zz, ri, NH).ORyoku1(r).sigt
                                    Kui結果一覧(zz).Ou1(ri, r).VKyo = 1.0#
                                End If
                            End If
                            Kui結果一覧(zz).Ou1(ri, r).Hnt = KuiDanmenCal(zz, ri, NH).ORyoku1(r).Hnt
                        Next r
                    End If
                    ' Ibmax decides whether a joint entry from OryokuTugi is appended. It is 1
                    ' only when KuiPtn2 is not 3 and KentoPtn is neither 3 nor 4. KentoPtn 1 with
                    ' 仮想固定点法Sw 1 also drops it when 仮想固定点法DispSw is 0. Each later condition
                    ' overrides the earlier ones.
                    Ibmax = 0
                    If Kui.KuiPtn2(ri) <> 3 Then Ibmax = 1
                    If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Then Ibmax = 0
                    If Kui.KentoPtn = 1 And Kui.仮想固定点法Sw = 1 Then
                        If KuiDanmenCal(zz, ri, NH).OryokuTugi.仮想固定点法DispSw = 0 Then
                            Ibmax = 0
                        End If
                    End If
                    If Ibmax = 1 Then
                        ' Ou1TugiNo records the index the joint entry takes, which is the count
                        ' before the increment. With two section entries, the joint becomes index
                        ' 2 and Ou1Num becomes 3. The print loop compares r with this index to
                        ' label the entry 継手.
                        Kui結果一覧(zz).Ou1TugiNo(ri) = Kui結果一覧(zz).Ou1Num(ri)
                        Kui結果一覧(zz).Ou1Num(ri) += 1
                        If KuiDanmenCal(zz, ri, NH).OryokuTugi.jik1 > -1.0E-08 Then
                            Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).ZNo = 0
                            Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VCal = KuiDanmenCal(zz, ri, NH).OryokuTugi.f_jik
                            Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VKyo = 1.0#
                        Else
                            Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).ZNo = 1
                            If Jo.Kento方法 = 0 Then
                                Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VCal = KuiDanmenCal(zz, ri, NH).OryokuTugi.sigt / 1000.0#
                                Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VKyo = KuiDanmenCal(zz, ri, NH).OryokuTugi.sigba / 1000.0#
                            Else
                                Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VCal = KuiDanmenCal(zz, ri, NH).OryokuTugi.sigt
                                Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).VKyo = 1.0#
                            End If
                        End If
                        Kui結果一覧(zz).Ou1(ri, Kui結果一覧(zz).Ou1Num(ri) - 1).Hnt = KuiDanmenCal(zz, ri, NH).OryokuTugi.Hnt
                    End If
                    ' The first entry of a row uses the H02F template, the last uses H02 with /F,
                    ' and any entries between use plain H02. When a row has a single entry, the
                    ' first-entry branch wins, so it gets only H02F.
                    For r = 0 To Kui結果一覧(zz).Ou1Num(ri) - 1
                        If r = 0 Then
                            PrintLine(fno, "$0  PRt一覧H02F.pfm")
                        ElseIf r = Kui結果一覧(zz).Ou1Num(ri) - 1 Then
                            PrintLine(fno, "$0  PRt一覧H02.pfm /F")
                        Else
                            PrintLine(fno, "$0  PRt一覧H02.pfm")
                        End If
                        If r = 0 Then
                            PrintLine(fno, "00  " & Hed(ri))
                        End If
                        ' 全断面 takes r 0 when OuryokuPtn is 0. Otherwise r equal to the joint index
                        ' prints 継手, and any other entry prints 断面 with its 1-based position, so r
                        ' 1 prints 断面2.
                        If Kui.OuryokuPtn = 0 And r = 0 Then
                            PrintLine(fno, "10  全断面")
                        ElseIf r = Kui結果一覧(zz).Ou1TugiNo(ri) Then
                            PrintLine(fno, "10  継手")
                        Else
                            PrintLine(fno, "10  断面" & CStr(r + 1))
                        End If
                        ' ZNo 0 prints 圧縮 and otherwise 引張. Field 03 shows SuWB0 indexed by Hnt.
                        ' Only the tension allowable under Kento方法 0 carries the (N/mm$U2$Z)
                        ' suffix; every other allowable prints as a bare number with three
                        ' decimals.
                        If Kui結果一覧(zz).Ou1(ri, r).ZNo = 0 Then
                            PrintLine(fno, "01  圧縮")
                            PrintLine(fno, "02  " & Format(Kui結果一覧(zz).Ou1(ri, r).VCal, "0.000"))
                            PrintLine(fno, "03  " & SuWB0(Kui結果一覧(zz).Ou1(ri, r).Hnt))
                            PrintLine(fno, "04  " & Format(Kui結果一覧(zz).Ou1(ri, r).VKyo, "0.000"))
                        Else
                            PrintLine(fno, "01  引張")
                            PrintLine(fno, "03  " & SuWB0(Kui結果一覧(zz).Ou1(ri, r).Hnt))
                            If Jo.Kento方法 = 0 Then
                                PrintLine(fno, "02  " & Format(Kui結果一覧(zz).Ou1(ri, r).VCal, "0.000"))
                                PrintLine(fno, "04  " & Format(Kui結果一覧(zz).Ou1(ri, r).VKyo, "0.000(N/mm$U2$Z)"))
                            Else
                                PrintLine(fno, "02  " & Format(Kui結果一覧(zz).Ou1(ri, r).VCal, "0.000"))
                                PrintLine(fno, "04  " & Format(Kui結果一覧(zz).Ou1(ri, r).VKyo, "0.000"))
                            End If
                        End If
                        If Kui結果一覧(zz).Ou1(ri, r).Hnt = 1 Then
                            PrintLine(fno, "05  OK")
                        Else
                            PrintLine(fno, "05  OUT")
                        End If
                    Next r
                Next ri
                ' OuAll.Hnt starts at 1 and becomes 0 when any entry of any row has Hnt 0. Exit
                ' For leaves only the inner loop, but nothing sets mo back to 1, so the result
                ' holds. OuAll is stored here and not printed by this function.
                mo = 1
                For rx = 0 To Kui.RetuN - 1
                    For r = 0 To Kui結果一覧(zz).Ou1Num(rx) - 1
                        If Kui結果一覧(zz).Ou1(rx, r).Hnt = 0 Then
                            mo = 0
                            Exit For
                        End If
                    Next r
                Next rx
                Kui結果一覧(zz).OuAll.Hnt = mo
                '根入れ
                Keta = Nothing

                ' The embedment count is one heading row, then per pile row 1 plus 1 more when
                ' KuiPtn2 is not 3 and the joint is checked (NeireX(1) > 0), then 1 closing row.
                ' For example, RetuN 3 with every KuiPtn2 = 3 gives 1 + 3 + 1 = 5.
                Keta = Keta + 1
                For ri = 0 To Kui.RetuN - 1
                    Keta = Keta + 1
                    If Kui.ChkTugiNeire(ri) Then
                        Keta = Keta + 1
                    End If
                Next ri
                Keta = Keta + 1
                PrintLine(fno, "$R  " & Keta)
                PrintLine(fno, "$0  L1.pfm")
                PrintLine(fno, "00  ◇根入れ")
                For ri = 0 To Kui.RetuN - 1

                    ' h = 0 is printed as the "------" row and h = 1 as the "継手" row. The second
                    ' exists only when KuiPtn2 is not 3, the joint is checked (NeireX(1) > 0) and
                    ' KentoPtn is neither 3 nor 4.
                    Henmax = 0
                    If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Then
                        Henmax = 0
                    ElseIf Kui.ChkTugiNeire(ri) Then
                        Henmax = 1
                    End If
                    For h = 0 To Henmax
                        ' Each entry takes the Nk, 0 or 1, with the larger Xbetak(h). Hmx2 is
                        ' reset to 0 and the comparison is strict, so a tie keeps Nk 0. For
                        ' example, Xbetak 2.5 for Nk 0 and 3.1 for Nk 1 give Hmx2 1.
                        Hmx2 = Nothing

                        ' SiWW starts at -9999999999, so Nk 0 takes the lead unless its Xbetak is
                        ' below that value.
                        SiWW = -9999999999.0#
                        For Nk = 0 To 1
                            If SiWW < KuiDanmenCal(zz, ri, Nk).Xbetak(h) Then
                                SiWW = KuiDanmenCal(zz, ri, Nk).Xbetak(h)
                                Hmx2 = Nk
                            End If
                        Next Nk
                        ' NeireL, Xbetak and NeireHnt all come from the same chosen Nk, so the
                        ' printed length, the allowable and the judgement belong to one load case.
                        Kui結果一覧(zz).Ne1(ri, h).VCal = KuiDanmenCal(zz, ri, Hmx2).NeireL(h)
                        Kui結果一覧(zz).Ne1(ri, h).VKyo = KuiDanmenCal(zz, ri, Hmx2).Xbetak(h)
                        ' VCal2 and VKyo2 are filled only when NeirePtn is 0. They feed the second
                        ' print layout below.
                        If Kui.NeirePtn = 0 Then
                            Kui結果一覧(zz).Ne1(ri, h).VCal2 = KuiDanmenCal(zz, ri, Hmx2).NeireZBetaT(h)
                            Kui結果一覧(zz).Ne1(ri, h).VKyo2 = Kui.NeireX(h)
                        End If

                        Kui結果一覧(zz).Ne1(ri, h).Hnt = KuiDanmenCal(zz, ri, Hmx2).NeireHnt(h)
                    Next h

                    ' Templates follow the stress rule: the first entry gets H02F and the joint
                    ' entry at h 1 gets H02 with /F. A row with no joint entry therefore prints
                    ' only H02F.
                    For r = 0 To Henmax
                        If r = 0 Then
                            PrintLine(fno, "$0  PRt一覧H02F.pfm")
                        ElseIf r = Henmax Then
                            PrintLine(fno, "$0  PRt一覧H02.pfm /F")
                        Else
                            PrintLine(fno, "$0  PRt一覧H02.pfm")
                        End If
                        If r = 0 Then
                            PrintLine(fno, "00  " & Hed(ri))
                            PrintLine(fno, "10  ------")
                        Else
                            PrintLine(fno, "10  継手")
                        End If
                        PrintLine(fno, "01  ---")
                        ' NeirePtn 1 or KentoPtn 3 or 4 prints the length VCal against VKyo in m,
                        ' with ----- as the allowable when Hnt is 2. Otherwise VCal2 and VKyo2
                        ' lead, with the lengths in parentheses. For example, VCal2 0.123456 and
                        ' VCal 4.5 print as 0.123456(4.500m), and VKyo shows as ----- unless Hnt
                        ' is 1.
                        If Kui.NeirePtn = 1 Or (Kui.KentoPtn = 3 Or Kui.KentoPtn = 4) Then
                            If Kui結果一覧(zz).Ne1(ri, r).Hnt <> 2 Then
                                PrintLine(fno, "02  " & Format(Kui結果一覧(zz).Ne1(ri, r).VCal, "0.000"))
                                PrintLine(fno, "04  " & Format(Kui結果一覧(zz).Ne1(ri, r).VKyo, "0.000(m)"))
                            Else
                                PrintLine(fno, "02  " & Format(Kui結果一覧(zz).Ne1(ri, r).VCal, "0.000"))
                                PrintLine(fno, "04  -----(m)")
                            End If
                        Else
                            PrintLine(fno, "02  " & Format(Kui結果一覧(zz).Ne1(ri, r).VCal2, "0.000000") & Format(Kui結果一覧(zz).Ne1(ri, r).VCal, "(0.000m)"))
                            If Kui結果一覧(zz).Ne1(ri, r).Hnt = 1 Then
                                PrintLine(fno, "04  " & Format(Kui結果一覧(zz).Ne1(ri, r).VKyo2, "0.00") & Format(Kui結果一覧(zz).Ne1(ri, r).VKyo, "(0.000m)"))
                            Else
                                PrintLine(fno, "04  " & Format(Kui結果一覧(zz).Ne1(ri, r).VKyo2, "0.00") & "(-----m)")
                            End If
                        End If
                        ' Embedment prints its own symbols rather than SuWB0. Hnt 2 prints -- in
                        ' both the symbol field and the result field, and a value other than 0, 1
                        ' or 2 prints neither line.
                        If Kui結果一覧(zz).Ne1(ri, r).Hnt = 1 Then
                            PrintLine(fno, "03  ≧")
                            PrintLine(fno, "05  OK")
                        ElseIf Kui結果一覧(zz).Ne1(ri, r).Hnt = 0 Then
                            PrintLine(fno, "03  ＜")
                            PrintLine(fno, "05  OUT")
                        ElseIf Kui結果一覧(zz).Ne1(ri, r).Hnt = 2 Then
                            PrintLine(fno, "03  --")
                            PrintLine(fno, "05  --")
                        End If
                    Next r
                Next ri
                ' NeAll starts at 2 and stays 2 only when every entry checked is 2. An entry of 1
                ' sets it to 1 while it is still 2, and an entry of 0 in any row sets it to 0.
                mo = 2
                For rx = 0 To Kui.RetuN - 1

                    ' Here Ibmax depends only on KuiPtn2 and KentoPtn, not on ChkTugiNeire. Entry
                    ' h 1 is read for a row whenever KuiPtn2 is not 3 and KentoPtn is neither 3
                    ' nor 4.
                    Ibmax = 0
                    If Kui.KuiPtn2(rx) <> 3 Then Ibmax = 1
                    If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Then Ibmax = 0
                    For h = 0 To Ibmax
                        If Kui結果一覧(zz).Ne1(rx, h).Hnt = 1 AndAlso mo = 2 Then
                            mo = 1 : Exit For
                        End If
                    Next h
                    For h = 0 To Ibmax
                        If Kui結果一覧(zz).Ne1(rx, h).Hnt = 0 Then
                            mo = 0 : Exit For
                        End If
                    Next h
                Next rx
                Kui結果一覧(zz).NeAll.Hnt = mo
                '変位量
                Keta = Nothing
                Keta = Keta + 2
                Keta = Keta + 1
                PrintLine(fno, "$R  " & Keta)
                PrintLine(fno, "$0  L1.pfm")
                PrintLine(fno, "00  ◇変位量")
                PrintLine(fno, "$0  PRt一覧H03.pfm")
                PrintLine(fno, "10  ------")
                PrintLine(fno, "01  ---")
                Dim SiW As Double : SiW = 0
                ' For KentoPtn 2, 3 and 4, the Nk with the larger absolute ZDlt at Henni(0) is
                ' chosen. SiW starts at 0, so if both are zero Nk 0 is kept. The signed ZDlt and
                ' that case's own Hnt are stored. For example, ZDlt -1.8 for Nk 0 and 1.2 for Nk 1
                ' pick Nk 0 and print -1.800.
                If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Or Kui.KentoPtn = 2 Then
                    PrintLine(fno, "00  上部工天端")
                    Haba = Nothing
                    For Nk = 0 To 1
                        If SiW < Math.Abs(KuiDanmenCal(zz, 0, Nk).Henni(0).ZDlt) Then
                            SiW = Math.Abs(KuiDanmenCal(zz, 0, Nk).Henni(0).ZDlt)
                            Haba = Nk
                        End If
                    Next Nk
                    Kui結果一覧(zz).HeAll.VCal = KuiDanmenCal(zz, 0, Haba).Henni(0).ZDlt
                    Kui結果一覧(zz).HeAll.Hnt = KuiDanmenCal(zz, 0, Haba).Henni(0).Hnt
                    Kui結果一覧(zz).HeAll.VKyo = Kui.Henni(Kento(zz).Jou)
                Else
                    PrintLine(fno, "00  上部工下端")
                    ' Other patterns always read Nk 1 and take the absolute KHeadItem(0). The pass
                    ' flag is worked out here, and equality passes, so 1.500 against an allowable
                    ' of 1.500 is OK.
                    Ibsw = 1
                    Kui結果一覧(zz).HeAll.VCal = System.Math.Abs(KuiDanmenCal(zz, 0, Ibsw).KHeadItem(0))
                    Kui結果一覧(zz).HeAll.VKyo = Kui.Henni(Kento(zz).Jou)
                    If Kui結果一覧(zz).HeAll.VCal <= Kui結果一覧(zz).HeAll.VKyo Then
                        Kui結果一覧(zz).HeAll.Hnt = 1
                    Else
                        Kui結果一覧(zz).HeAll.Hnt = 0
                    End If
                End If

                ' Both branches take the allowable from Kui.Henni indexed by the case's Jou and
                ' print it in cm. The SuWB0 lookup relies on HeAll.Hnt being 0 or 1.
                PrintLine(fno, "02  " & Format(Kui結果一覧(zz).HeAll.VCal, "0.000"))
                PrintLine(fno, "03  " & SuWB0(Kui結果一覧(zz).HeAll.Hnt))
                PrintLine(fno, "04  " & Format(Kui結果一覧(zz).HeAll.VKyo, "0.000(cm)"))
                If Kui結果一覧(zz).HeAll.Hnt = 1 Then
                    PrintLine(fno, "05  OK")
                Else
                    PrintLine(fno, "05  OUT")
                End If

                '支持力
                Keta = Nothing
                ' The bearing block is written only when Jo.SijiSw(1) is 1. Otherwise SiAll.Hnt is
                ' not set in this pass and keeps its value from the reset at the start.
                If Jo.SijiSw(1) = 1 Then
                    ' The row count is 1 + RetuN + 1, with one H02F template per pile row; RetuN 3
                    ' gives 5.
                    Keta = Keta + (1 + Kui.RetuN)
                    Keta = Keta + 1
                    PrintLine(fno, "$R  " & Keta)
                    PrintLine(fno, "$0  L1.pfm")
                    PrintLine(fno, "00  ◇支持力")
                    For rc = 0 To Kui.RetuN - 1
                        PrintLine(fno, "$0  PRt一覧H02F.pfm /F")
                        PrintLine(fno, "00  " & Hed(rc))
                        PrintLine(fno, "10  ------")
                        ' Each row copies sw1, ru(11), N_W and Hnt from p_ru_uckm_nkbr(zz, rc).
                        ' sw1 0 prints 押込 and any other value prints 引抜. The allowable prints as
                        ' the absolute value of N_W, so a negative N_W appears positive.
                        Kui結果一覧(zz).Si1(rc).ZNo = p_ru_uckm_nkbr(zz, rc).sw1
                        Kui結果一覧(zz).Si1(rc).VCal = p_ru_uckm_nkbr(zz, rc).ru(11)
                        Kui結果一覧(zz).Si1(rc).VKyo = p_ru_uckm_nkbr(zz, rc).N_W
                        Kui結果一覧(zz).Si1(rc).Hnt = p_ru_uckm_nkbr(zz, rc).Hnt
                        If Kui結果一覧(zz).Si1(rc).ZNo = 0 Then
                            PrintLine(fno, "01  押込")
                        Else
                            PrintLine(fno, "01  引抜")
                        End If
                        PrintLine(fno, "02  " & Format(Kui結果一覧(zz).Si1(rc).VCal, "0.000"))
                        PrintLine(fno, "04  " & Format(Math.Abs(Kui結果一覧(zz).Si1(rc).VKyo), "0.000(kN)"))
                        ' Any Hnt other than 0 prints ≧ and OK here, unlike the stress and
                        ' embedment blocks.
                        If Kui結果一覧(zz).Si1(rc).Hnt = 0 Then
                            PrintLine(fno, "03  ＜")
                            PrintLine(fno, "05  OUT")
                        Else
                            PrintLine(fno, "03  ≧")
                            PrintLine(fno, "05  OK")
                        End If
                    Next rc
                    ' SiAll.Hnt is 1 unless some pile row has Hnt 0.
                    NN = 1
                    For rc = 0 To Kui.RetuN - 1
                        If Kui結果一覧(zz).Si1(rc).Hnt = 0 Then
                            NN = 0
                            Exit For
                        End If
                    Next rc
                    Kui結果一覧(zz).SiAll.Hnt = NN
                End If

                'KT_ROOT計算書
                If Kui.KT_RootSw = 1 Then
                    ' The joint heading count is 3 + RetuN + 1, whichever checks follow. Each
                    ' check then writes its own $R line with one heading, its rows and one more.
                    Keta = Nothing
                    Keta = Keta + 3
                    Keta = Keta + Kui.RetuN

                    Keta = Keta + 1
                    PrintLine(fno, "$R  " & Keta)
                    PrintLine(fno, "$0  L1.pfm")
                    PrintLine(fno, "00  ◇杭頭部の結合計算")

                    ' Kento方法 0 prints stresses against allowables indexed by the case's Jou, each
                    ' check gated by a KT_KentoSw安全 switch. Other methods print the RsltK ratios
                    ' against a fixed 1.0, gated by KT_KentoSw部分.
                    If Jo.Kento方法 = 0 Then
                        '上部工コンクリートの押抜支圧応力度
                        If Kui.KT_KentoSw安全(0) = 1 AndAlso (Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1) Then
                            ' Rows whose HntA1a is 2 are left out, so both the count and the
                            ' printed rows use only the others. HntA1a values of 1, 2 and 0 over
                            ' three rows give NB 2, a count of 4, and rows 1 and 3 printed. NB 0
                            ' skips the sub-block, heading included.
                            NB = 0
                            For r = 0 To Kui.RetuN - 1
                                If KT_Cal.HntA1a(zz, r) <> 2 Then
                                    NB += 1
                                End If
                            Next r
                            If NB > 0 Then
                                Keta = Nothing
                                Keta = Keta + (1 + NB + 1)
                                PrintLine(fno, "$R  " & Keta)
                                PrintLine(fno, "$0  L1.pfm")
                                PrintLine(fno, "00  " & "押抜／引抜せん断(上部工コンクリートの押抜支圧応力度)")
                                For r = 0 To Kui.RetuN - 1
                                    If KT_Cal.HntA1a(zz, r) <> 2 Then
                                        PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                        PrintLine(fno, "00  " & Hed(r))
                                        PrintLine(fno, "01  ---")
                                        PrintLine(fno, "02  " & Format(KT_Cal.Zcv(zz, r), "0.00"))
                                        PrintLine(fno, "04  " & Format(KT_Cal.Zca(Kento(zz).Jou), "0.00(N/mm$U2$Z)"))
                                        ' Only flags 0 and 1 print the symbol and result lines.
                                        ' SuWB0(0) pairs ＞ with OUT and SuWB0(1) pairs ≦ with OK.
                                        If KT_Cal.HntA1a(zz, r) = 0 Then
                                            PrintLine(fno, "03  " & SuWB0(0))
                                            PrintLine(fno, "05  OUT")
                                        ElseIf KT_Cal.HntA1a(zz, r) = 1 Then
                                            PrintLine(fno, "03  " & SuWB0(1))
                                            PrintLine(fno, "05  OK")
                                        End If
                                    End If
                                Next r
                            End If

                            ' The shear stress check prints every row whatever HntA1a was. It sits
                            ' inside the same KT_KentoSw安全(0) condition as the block above.
                            Keta = Nothing
                            Keta = Keta + 1 + Kui.RetuN + 1
                            PrintLine(fno, "$R  " & Keta)
                            PrintLine(fno, "$0  L1.pfm")
                            PrintLine(fno, "00  " & "押抜／引抜せん断(上部工コンクリートの押抜／引抜せん断応力度)")
                            For r = 0 To Kui.RetuN - 1
                                PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                PrintLine(fno, "00  " & Hed(r))
                                ' OHFlg 0 labels the row 押抜 and 1 labels it 引抜; any other value
                                ' writes no 01 line.
                                If KT_Cal.OHFlg(zz, r) = 0 Then
                                    PrintLine(fno, "01  押抜")
                                ElseIf KT_Cal.OHFlg(zz, r) = 1 Then
                                    PrintLine(fno, "01  引抜")
                                End If
                                PrintLine(fno, "02  " & Format(KT_Cal.Tv(zz, r), "0.00"))
                                PrintLine(fno, "04  " & Format(KT_Cal.Ta(Kento(zz).Jou), "0.00(N/mm$U2$Z)"))
                                If KT_Cal.HntA1b(zz, r) = 0 Then
                                    PrintLine(fno, "03  " & SuWB0(0))
                                    PrintLine(fno, "05  OUT")
                                ElseIf KT_Cal.HntA1b(zz, r) = 1 Then
                                    PrintLine(fno, "03  " & SuWB0(1))
                                    PrintLine(fno, "05  OK")
                                End If
                            Next r
                        End If

                        '軸方向力に対する検討
                        If Kui.KT_KentoSw安全(1) = 1 Then
                            Keta = Nothing
                            Keta = Keta + 1 + Kui.RetuN + 1
                            PrintLine(fno, "$R  " & Keta)
                            PrintLine(fno, "$0  L1.pfm")
                            PrintLine(fno, "00  " & "軸方向力に対する検討")
                            For r = 0 To Kui.RetuN - 1
                                PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                PrintLine(fno, "00  " & Hed(r))
                                PrintLine(fno, "01  ---")
                                PrintLine(fno, "02  " & Format(KT_Cal.Lcal2f(zz, r), "0.0"))
                                ' Lcal2f is compared with KT_Cal.l(r), and both are printed with
                                ' one decimal, the allowable in mm.
                                PrintLine(fno, "04  " & Format(KT_Cal.l(r), "0.0(mm)"))
                                If KT_Cal.HntA2f(zz, r) = 0 Then
                                    PrintLine(fno, "03  " & SuWB0(0))
                                    PrintLine(fno, "05  OUT")
                                ElseIf KT_Cal.HntA2f(zz, r) = 1 Then
                                    PrintLine(fno, "03  " & SuWB0(1))
                                    PrintLine(fno, "05  OK")
                                End If
                            Next r
                        End If

                        '杭頭モーメントに対する検討
                        If Kui.KT_KentoSw安全(2) = 1 AndAlso (Kui.KentoPtn = 0 Or Kui.KentoPtn = 1) Then
                            ' The pile head moment check is printed only for KentoPtn 0 or 1, even
                            ' when its switch is on.
                            Keta = Nothing
                            Keta = Keta + 1 + Kui.RetuN + 1
                            PrintLine(fno, "$R  " & Keta)
                            PrintLine(fno, "$0  L1.pfm")
                            PrintLine(fno, "00  " & "杭頭モーメントに対する検討")
                            For r = 0 To Kui.RetuN - 1
                                PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                PrintLine(fno, "00  " & Hed(r))
                                PrintLine(fno, "01  ---")
                                PrintLine(fno, "02  " & Format(KT_Cal.Lcal3(zz, r), "0.0000"))
                                ' The same l(r) is shown here in m, divided by 1000, so 1500
                                ' prints as 1.5000(m), beside Lcal3 with four decimals.
                                PrintLine(fno, "04  " & Format(KT_Cal.l(r) / 1000.0#, "0.0000(m)"))
                                If KT_Cal.HntA3(zz, r) = 0 Then
                                    PrintLine(fno, "03  " & SuWB0(0))
                                    PrintLine(fno, "05  OUT")
                                ElseIf KT_Cal.HntA3(zz, r) = 1 Then
                                    PrintLine(fno, "03  " & SuWB0(1))
                                    PrintLine(fno, "05  OK")
                                End If
                            Next r
                        End If

                        '水平方向の押抜せん断に対する検討(上部工コンクリートの水平支圧応力度)
                        If Kui.KT_KentoSw安全(3) = 1 Then
                            ' The horizontal checks also need KentoPtn 0 or 1. Within them, the
                            ' edge-pile shear stress is filtered by HntA4b as HntA1a was above,
                            ' and the method B blocks are added only when KT_AB is 1.
                            If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then
                                Keta = Nothing
                                Keta = Keta + 1 + Kui.RetuN + 1
                                PrintLine(fno, "$R  " & Keta)
                                PrintLine(fno, "$0  L1.pfm")
                                PrintLine(fno, "00  " & "水平方向の押抜せん断に対する検討(上部工コンクリートの水平支圧応力度)")
                                For r = 0 To Kui.RetuN - 1
                                    PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                    PrintLine(fno, "00  " & Hed(r))
                                    PrintLine(fno, "01  ---")
                                    PrintLine(fno, "02  " & Format(KT_Cal.Zch(zz, r), "0.00"))
                                    PrintLine(fno, "04  " & Format(KT_Cal.Zca(Kento(zz).Jou), "0.00(N/mm$U2$Z)"))
                                    If KT_Cal.HntA4a(zz, r) = 0 Then
                                        PrintLine(fno, "03  " & SuWB0(0))
                                        PrintLine(fno, "05  OUT")
                                    ElseIf KT_Cal.HntA4a(zz, r) = 1 Then
                                        PrintLine(fno, "03  " & SuWB0(1))
                                        PrintLine(fno, "05  OK")
                                    End If
                                Next r

                                '水平方向の押抜せん断に対する検討(上部工端部の杭に対する水平方向の押抜せん断応力度)
                                NB = 0
                                ' NB is recounted from HntA4b. Rows with 2 are omitted, and NB 0
                                ' skips this sub-block.
                                For r = 0 To Kui.RetuN - 1
                                    If KT_Cal.HntA4b(zz, r) <> 2 Then
                                        NB = NB + 1
                                    End If
                                Next r
                                If NB > 0 Then
                                    Keta = Nothing
                                    Keta = Keta + (1 + NB + 1)
                                    PrintLine(fno, "$R  " & Keta)
                                    PrintLine(fno, "$0  L1.pfm")
                                    PrintLine(fno, "00  " & "水平方向の押抜せん断に対する検討(上部工端部の杭に対する水平方向の押抜せん断応力度)")
                                    For r = 0 To Kui.RetuN - 1
                                        If KT_Cal.HntA4b(zz, r) <> 2 Then
                                            PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                            PrintLine(fno, "00  " & Hed(r))
                                            PrintLine(fno, "01  ---")
                                            PrintLine(fno, "02  " & Format(KT_Cal.Th(zz, r), "0.00"))
                                            PrintLine(fno, "04  " & Format(KT_Cal.Ta(Kento(zz).Jou), "0.00(N/mm$U2$Z)"))
                                            If KT_Cal.HntA4b(zz, r) = 0 Then
                                                PrintLine(fno, "03  " & SuWB0(0))
                                                PrintLine(fno, "05  OUT")
                                            ElseIf KT_Cal.HntA4b(zz, r) = 1 Then
                                                PrintLine(fno, "03  " & SuWB0(1))
                                                PrintLine(fno, "05  OK")
                                            End If
                                        End If
                                    Next r
                                End If

                                '水平方向の押抜せん断に対する検討(方法Bによるコンクリートの応力度)
                                If Kui.KT_AB = 1 Then
                                    Keta = Nothing
                                    Keta = Keta + 1 + Kui.RetuN + 1
                                    PrintLine(fno, "$R  " & Keta)
                                    PrintLine(fno, "$0  L1.pfm")
                                    PrintLine(fno, "00  " & "水平方向の押抜せん断に対する検討(方法Bによるコンクリートの応力度)")
                                    For r = 0 To Kui.RetuN - 1
                                        PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                        PrintLine(fno, "00  " & Hed(r))
                                        PrintLine(fno, "01  ---")
                                        ' BZc is compared with Zca, the same concrete allowable
                                        ' used for Zcv and Zch, while the reinforcement stress BZs
                                        ' below uses Zsa.
                                        PrintLine(fno, "02  " & Format(KT_Cal.BZc(zz, r), "0.00"))
                                        PrintLine(fno, "04  " & Format(KT_Cal.Zca(Kento(zz).Jou), "0.00(N/mm$U2$Z)"))
                                        If KT_Cal.HntA4c1(zz, r) = 0 Then
                                            PrintLine(fno, "03  " & SuWB0(0))
                                            PrintLine(fno, "05  OUT")
                                        ElseIf KT_Cal.HntA4c1(zz, r) = 1 Then
                                            PrintLine(fno, "03  " & SuWB0(1))
                                            PrintLine(fno, "05  OK")
                                        End If
                                    Next r

                                    '水平方向の押抜せん断に対する検討(方法Bによる鉄筋の応力度)
                                    NB = 0
                                    ' HntA4c2 filters rows the same way, with 2 meaning the row is
                                    ' not printed.
                                    For r = 0 To Kui.RetuN - 1
                                        If KT_Cal.HntA4c2(zz, r) <> 2 Then
                                            NB = NB + 1
                                        End If
                                    Next r
                                    If NB > 0 Then
                                        Keta = Nothing
                                        Keta = Keta + (1 + NB + 1)
                                        PrintLine(fno, "$R  " & Keta)
                                        PrintLine(fno, "$0  L1.pfm")
                                        PrintLine(fno, "00  " & "水平方向の押抜せん断に対する検討(方法Bによる鉄筋の応力度)")
                                        For r = 0 To Kui.RetuN - 1
                                            If KT_Cal.HntA4c2(zz, r) <> 2 Then
                                                PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                                PrintLine(fno, "00  " & Hed(r))
                                                PrintLine(fno, "01  ---")
                                                PrintLine(fno, "02  " & Format(KT_Cal.BZs(zz, r), "0.00"))
                                                PrintLine(fno, "04  " & Format(KT_Cal.Zsa(Kento(zz).Jou), "0.00(N/mm$U2$Z)"))
                                                If KT_Cal.HntA4c2(zz, r) = 0 Then
                                                    PrintLine(fno, "03  " & SuWB0(0))
                                                    PrintLine(fno, "05  OUT")
                                                ElseIf KT_Cal.HntA4c2(zz, r) = 1 Then
                                                    PrintLine(fno, "03  " & SuWB0(1))
                                                    PrintLine(fno, "05  OK")
                                                End If
                                            End If
                                        Next r
                                    End If
                                End If
                            End If
                        End If
                    Else
                        '押抜／引抜せん断の検討
                        If Kui.KT_KentoSw部分(0) = 1 Then
                            ' In this branch each check prints a ratio from RsltK1 to RsltK4 with
                            ' three decimals against the literal 1.0. HntK flags 0 and 1 select
                            ' OUT or OK, and other values print neither.
                            Keta = Nothing
                            Keta = Keta + 1 + Kui.RetuN + 1
                            PrintLine(fno, "$R  " & Keta)
                            PrintLine(fno, "$0  L1.pfm")
                            PrintLine(fno, "00  " & "押抜／引抜せん断の検討")
                            For r = 0 To Kui.RetuN - 1
                                PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                PrintLine(fno, "00  " & Hed(r))
                                If KT_Cal.OHFlg(zz, r) = 0 Then
                                    PrintLine(fno, "01  押抜")
                                ElseIf KT_Cal.OHFlg(zz, r) = 1 Then
                                    PrintLine(fno, "01  引抜")
                                End If
                                PrintLine(fno, "02  " & Format(KT_Cal.RsltK1(zz, r), "0.000"))
                                PrintLine(fno, "04  1.0")
                                If KT_Cal.HntK1(zz, r) = 0 Then
                                    PrintLine(fno, "03  " & SuWB0(0))
                                    PrintLine(fno, "05  OUT")
                                ElseIf KT_Cal.HntK1(zz, r) = 1 Then
                                    PrintLine(fno, "03  " & SuWB0(1))
                                    PrintLine(fno, "05  OK")
                                End If
                            Next r
                        End If

                        '軸方向力に対する検討
                        If Kui.KT_KentoSw部分(1) = 1 Then
                            Keta = Nothing
                            Keta = Keta + 1 + Kui.RetuN + 1
                            PrintLine(fno, "$R  " & Keta)
                            PrintLine(fno, "$0  L1.pfm")
                            PrintLine(fno, "00  " & "軸方向力に対する検討")
                            For r = 0 To Kui.RetuN - 1
                                PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                PrintLine(fno, "00  " & Hed(r))
                                PrintLine(fno, "01  ---")
                                PrintLine(fno, "02  " & Format(KT_Cal.RsltK2(zz, r), "0.000"))
                                PrintLine(fno, "04  1.0")
                                If KT_Cal.HntK2(zz, r) = 0 Then
                                    PrintLine(fno, "03  " & SuWB0(0))
                                    PrintLine(fno, "05  OUT")
                                ElseIf KT_Cal.HntK2(zz, r) = 1 Then
                                    PrintLine(fno, "03  " & SuWB0(1))
                                    PrintLine(fno, "05  OK")
                                End If
                            Next r
                        End If

                        '杭頭モーメントに対する検討
                        If Kui.KT_KentoSw部分(2) = 1 AndAlso (Kui.KentoPtn = 0 Or Kui.KentoPtn = 1) Then
                            Keta = Nothing
                            Keta = Keta + 1 + Kui.RetuN + 1
                            PrintLine(fno, "$R  " & Keta)
                            PrintLine(fno, "$0  L1.pfm")
                            PrintLine(fno, "00  " & "杭頭モーメントに対する検討")
                            For r = 0 To Kui.RetuN - 1
                                PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                PrintLine(fno, "00  " & Hed(r))
                                PrintLine(fno, "01  ---")
                                PrintLine(fno, "02  " & Format(KT_Cal.RsltK3(zz, r), "0.000"))
                                PrintLine(fno, "04  1.0")
                                If KT_Cal.HntK3(zz, r) = 0 Then
                                    PrintLine(fno, "03  " & SuWB0(0))
                                    PrintLine(fno, "05  OUT")
                                ElseIf KT_Cal.HntK3(zz, r) = 1 Then
                                    PrintLine(fno, "03  " & SuWB0(1))
                                    PrintLine(fno, "05  OK")
                                End If
                            Next r
                        End If

                        '水平方向の押抜せん断の検討
                        If Kui.KT_KentoSw部分(3) = 1 Then
                            ' As in the Kento方法 0 branch, the moment and horizontal checks require
                            ' KentoPtn 0 or 1.
                            If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then
                                Keta = Nothing
                                Keta = Keta + 1 + Kui.RetuN + 1
                                PrintLine(fno, "$R  " & Keta)
                                PrintLine(fno, "$0  L1.pfm")
                                PrintLine(fno, "00  " & "水平方向の押抜せん断の検討")
                                For r = 0 To Kui.RetuN - 1
                                    PrintLine(fno, "$0  PRt一覧HKT0.pfm")
                                    PrintLine(fno, "00  " & Hed(r))
                                    PrintLine(fno, "01  ---")
                                    PrintLine(fno, "02  " & Format(KT_Cal.RsltK4(zz, r), "0.000"))
                                    PrintLine(fno, "04  1.0")
                                    If KT_Cal.HntK4(zz, r) = 0 Then
                                        PrintLine(fno, "03  " & SuWB0(0))
                                        PrintLine(fno, "05  OUT")
                                    ElseIf KT_Cal.HntK4(zz, r) = 1 Then
                                        PrintLine(fno, "03  " & SuWB0(1))
                                        PrintLine(fno, "05  OK")
                                    End If
                                Next r
                            End If
                        End If
                    End If
                End If
                'KT_ROOT集計
                If Kui.KT_RootSw = 0 Then
                    ' KTAll.Hnt is 2 when KT_RootSw is 0. Otherwise it starts at 1, and the first
                    ' row with any listed flag at 0 sets it to 0 and ends the scan. The flags are
                    ' read whatever the KT_KentoSw switches say. Under Kento方法 0 they cover HntA1a
                    ' to HntA4b but not HntA4c1 or HntA4c2. A flag of 2 does not count as failing.
                    Nsi = 2
                Else
                    Nsi = 1
                    For r = 0 To Kui.RetuN - 1
                        If Jo.Kento方法 = 0 Then
                            If KT_Cal.HntA1a(zz, r) = 0 Then
                                Nsi = 0 : Exit For
                            End If
                            If KT_Cal.HntA1b(zz, r) = 0 Then
                                Nsi = 0 : Exit For
                            End If
                            If KT_Cal.HntA2f(zz, r) = 0 Then
                                Nsi = 0 : Exit For
                            End If
                            If KT_Cal.HntA3(zz, r) = 0 Then
                                Nsi = 0 : Exit For
                            End If
                            If KT_Cal.HntA4a(zz, r) = 0 Then
                                Nsi = 0 : Exit For
                            End If
                            If KT_Cal.HntA4b(zz, r) = 0 Then
                                Nsi = 0 : Exit For
                            End If
                        Else
                            If KT_Cal.HntK1(zz, r) = 0 Then
                                Nsi = 0 : Exit For
                            End If
                            If KT_Cal.HntK2(zz, r) = 0 Then
                                Nsi = 0 : Exit For
                            End If
                            If KT_Cal.HntK3(zz, r) = 0 Then
                                Nsi = 0 : Exit For
                            End If
                            If KT_Cal.HntK4(zz, r) = 0 Then
                                Nsi = 0 : Exit For
                            End If
                        End If
                    Next r
                End If
                Kui結果一覧(zz).KTAll.Hnt = Nsi

            End If
        Next zz
        ' The file is closed once, after every enabled case has been written, and the function
        ' then returns 0.
        FileClose(fno)

        Return 0

    End Function
End Module
