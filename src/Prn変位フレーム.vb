''' <summary>
''' Writes one print-data file for each active study case (ten slots are checked) describing the
''' pile calculation: a header, the case's general pile output, and then two passes, one for
''' embedment length and one for pile stress. The stress pass emits template directives and numbered
''' item lines for external forces, spring constants, origin displacement, pile-head items, moment
''' and shear tables, diagrams and stress results, reading every per-column value from KuiDanmenCal
''' at third index 1 through a reused KuiDanmenPara copy. Prn節点 adds a node, member and
''' virtual-fixed-point listing when KentoPtn is 1. Both functions return 0.
''' </summary>
Module Prn変位フレーム

    Function Prn検討ケース毎の算定変位フレーム() As Object
        Dim FNum As Integer

        Dim Suuji As Integer
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim JJ As Integer
        Dim KK As Integer
        Dim R As Integer
        Dim M As Integer
        Dim MaxRuiSu As Integer
        Dim stDanmen As KuiDanmenPara

        Dim StrRetumoji() As String
        Dim II As Integer
        Dim AA() As String

        R = 1
        ReDim StrRetumoji(2)
        ' Column labels are used as suffixes in table titles and as label items; for KentoPtn 2, 3
        ' or 4 they are blank, otherwise "1列目" to "3列目". Only three slots exist, so every loop
        ' over Kui.RetuN below needs RetuN to be at most 3.
        If (Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Or Kui.KentoPtn = 2) Then
            For II = 0 To 2
                StrRetumoji(II) = ""
            Next

        Else
            For II = 0 To 2
                StrRetumoji(II) = CStr(II + 1) & "列目"
            Next
        End If


        ReDim AA(1)
        AA(0) = "腐食前"
        AA(1) = "腐食後"


        Suuji = 1

        For I = 0 To 9
            Dim liRyouY As Integer
            If Kento(I).Sw <> 0 Then
                FNum = FreeFile()
                liRyouY = Kento(I).Jou
                FileOpen(FNum, Kyo_PATH & "\ECaseCN" & CStr(I) & ".pdt", OpenMode.Output)

                PrintLine(FNum, "杭の算定[" & Kento(I).Name & "]")
                PrintLine(FNum, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))


                Prn杭の算定New(FNum, I, Suuji)


                ' The analysis model diagram and the node listing appear only for KentoPtn 1.
                If Kui.KentoPtn = 1 Then
                    PrintLine(FNum, "$N1 解析モデル図")
                    prn解析モデル図(FNum, I)
                End If


                If Kui.KentoPtn = 1 Then Prn節点(I, FNum)

                ' KK selects the pass: 0 writes the embedment-length section and 1 writes the
                ' pile-stress section. KK is also the index into the case's KuiV, KuiH and KuiM
                ' force arrays.
                For KK = 0 To 1
                    If KK = 0 Then
                        If Kui.KentoPtn = 1 Then
                            PrintLine(FNum, "$1  L1.pfm")
                        End If
                        PrintLine(FNum, "$M1 根入れ長の算定")
                        PrintLine(FNum, "$0  L1.pfm")
                    Else
                        PrintLine(FNum, "$M1 杭応力の算定")
                        PrintLine(FNum, "$1  L1.pfm")
                        Prn杭応力マンガ(FNum)
                    End If

                    J = 1


                    If KK = 0 Then
                        If Kui.NeirePtn = 1 Then
                            PrnBeta(J, I, KK, FNum)
                        End If
                    Else

                        ' J is the first argument of PrnBeta. It starts at 1 and drops to 0 in the
                        ' stress pass only when Kento方法 is 0 and NeirePtn is 1.
                        If Jo.Kento方法 = 0 And Kui.NeirePtn = 1 Then
                            J = 0
                        End If

                        If Kui.ZakutuPtn = 1 Then
                            '令の検討は特性値のみとする。
                            PrnBeta(J, I, KK, FNum)
                        End If
                    End If


                    If KK = 0 Then
                        Prn根入れ長(0, I, KK, FNum)
                    Else

                        PrintLine(FNum, "$1  L1.pfm")
                        PrintLine(FNum, "00  杭反力及び杭頭作用力")

                        PrintLine(FNum, "$0  L2.pfm")
                        PrintLine(FNum, "01  外力")
                        PrintLine(FNum, "$0  K応力用外力.pfm")
                        ' Vertical, horizontal and moment forces for this pass, each right-aligned
                        ' in ten characters with three decimals.
                        PrintLine(FNum, "01  " & String.Format("{0,10:0.000}", Kento(I).KuiV(KK)))
                        PrintLine(FNum, "00  " & String.Format("{0,10:0.000}", Kento(I).KuiH(KK)))
                        PrintLine(FNum, "02  " & String.Format("{0,10:0.000}", Kento(I).KuiM(KK)))
                        If Kui.KentoPtn = 0 Then
                            PrintLine(FNum, "$0  L2.pfm")
                            PrintLine(FNum, "01  バネ定数")
                            ' The template name carries the column count, so two columns select
                            ' Kバネ定数2.pfm. It must match the item numbering used below.
                            PrintLine(FNum, "$0  Kバネ定数" & Kui.RetuN & ".pfm")
                            For K = 0 To Kui.RetuN - 1
                                M = 1
                                ' Before each read, stDanmen is prepared with the source entry's
                                ' SouN and then copied from it, so nothing from the previous
                                ' column carries over. The same pair is repeated wherever stDanmen
                                ' is reused.
                                stDanmen.ini(KuiDanmenCal(I, K, M).SouN)
                                stDanmen.Copy(KuiDanmenCal(I, K, M))
                                ' Item codes are K*10 plus an offset: with the "00  " format,
                                ' column 1 (K=1) prints its label as "19  " and K1 to Kv as "10  "
                                ' to "14  ".
                                PrintLine(FNum, Format(9 + K * 10, "00  ") & StrRetumoji(K))
                                PrintLine(FNum, Format(0 + K * 10, "00  ") & Format(stDanmen.K1, "0.000"))
                                PrintLine(FNum, Format(1 + K * 10, "00  ") & Format(stDanmen.K2, "0.000"))
                                PrintLine(FNum, Format(2 + K * 10, "00  ") & Format(stDanmen.K3, "0.000"))
                                PrintLine(FNum, Format(3 + K * 10, "00  ") & Format(stDanmen.K4, "0.000"))
                                PrintLine(FNum, Format(4 + K * 10, "00  ") & Format(stDanmen.Kv, "0.000"))
                            Next
                        End If

                        ' Origin displacement is shown for the first column only. Characteristic
                        ' values are always written, and design values follow when Kento方法 is 1.
                        If Kui.KentoPtn = 0 Then
                            K = 0
                            M = 1
                            stDanmen.ini(KuiDanmenCal(I, K, M).SouN)
                            stDanmen.Copy(KuiDanmenCal(I, K, M))

                            PrintLine(FNum, "$0  L2.pfm")
                            If Jo.Kento方法 = 0 Then
                                PrintLine(FNum, "01  原点の変位")
                            Else
                                PrintLine(FNum, "01  原点の変位(特性値)")
                            End If
                            PrintLine(FNum, "$0  K原点変位.pfm")
                            PrintLine(FNum, "00  " & String.Format("{0,10:0.000}", stDanmen.GDeltaXk))
                            PrintLine(FNum, "01  " & String.Format("{0,10:0.000}", stDanmen.GDeltaYk))
                            ' The rotation angle gets six decimals, while the two displacements
                            ' get three.
                            PrintLine(FNum, "02  " & String.Format("{0,10:0.000000}", stDanmen.GAlfak))

                            If Jo.Kento方法 = 1 Then
                                PrintLine(FNum, "$0  L2.pfm")
                                PrintLine(FNum, "01  原点の変位(設計用値)")
                                PrintLine(FNum, "$0  K原点変位.pfm")
                                PrintLine(FNum, "00  " & String.Format("{0,10:0.000}", stDanmen.GDeltaXd))
                                PrintLine(FNum, "01  " & String.Format("{0,10:0.000}", stDanmen.GDeltaYd))
                                PrintLine(FNum, "02  " & String.Format("{0,10:0.000000}", stDanmen.GAlfad))
                            End If

                        End If

                        PrintLine(FNum, "$R  11")
                        PrintLine(FNum, "$N2 杭頭変位及び作用力(杭１本あたり)")
                        PrintLine(FNum, "$0  L2.pfm")
                        PrintLine(FNum, "01  杭頭変位及び作用力(杭１本あたり)")
                        PrintLine(FNum, "$0  P杭頭項目" & Kui.RetuN & ".pfm")
                        ' Each column fills codes K*10+0 to K*10+7 with the eight KHeadItem
                        ' values, K*10+8 with the pile count from JyudanKuiHon and K*10+9 with its
                        ' label. For K=2 that gives codes 20 to 27, 28 and 29.
                        For K = 0 To Kui.RetuN - 1

                            M = 1
                            stDanmen.ini(KuiDanmenCal(I, K, M).SouN)
                            stDanmen.Copy(KuiDanmenCal(I, K, M))
                            PrintLine(FNum, Format(9 + K * 10, "00  ") & StrRetumoji(K))
                            For J = 0 To 7
                                PrintLine(FNum, Format(K * 10 + J, "00  ") & String.Format("{0,10:0.000}", stDanmen.KHeadItem(J)))
                            Next
                            PrintLine(FNum, Format(K * 10 + 8, "00  ") & String.Format("{0,6:0.000}", Kui.JyudanKuiHon(K)))
                        Next

                        For K = 0 To Kui.RetuN - 1

                            M = 1
                            stDanmen.ini(KuiDanmenCal(I, K, M).SouN)
                            stDanmen.Copy(KuiDanmenCal(I, K, M))

                            PrintLine(FNum, "$1  L2.pfm")
                            PrintLine(FNum, "00  最大モーメント及び" & Format(Kui.MHyouPitch(K), "0.0") & "mおきのモーメント・せん断力" & "〔" & StrRetumoji(K) & "〕")

                            ' II is reused here as the row count of the moment/shear table.
                            II = stDanmen.MoSn_1m.N
                            PrintLine(FNum, "$0  K1mMSHF.PFM")
                            PrintLine(FNum, "$H  K1mMSHF.PFM")
                            For J = 0 To II - 1
                                PrintLine(FNum, "$0  K1mMSHB.PFM")
                                PrintLine(FNum, "00  " & Format(stDanmen.MoSn_1m.DL(J), "0.000"))
                                PrintLine(FNum, "01  " & Format(stDanmen.MoSn_1m.KL(J), "0.000"))
                                PrintLine(FNum, "02  " & Format(stDanmen.MoSn_1m.Mo(J), "0.000"))
                                ' A value of 999999999 or more marks an absent entry: its 05 or 06
                                ' item is left out and that cell stays empty.
                                If stDanmen.MoSn_1m.HenniH(J) < 999999999.0 Then
                                    PrintLine(FNum, "05  " & Format(stDanmen.MoSn_1m.HenniH(J), "0.000"))
                                End If

                                If stDanmen.MoSn_1m.Sn(J) < 999999999.0 Then
                                    PrintLine(FNum, "06  " & Format(stDanmen.MoSn_1m.Sn(J), "0.000"))
                                End If
                                ' Each marker check is independent, so a row matching several
                                ' indices (for example the top row also being the ground surface)
                                ' gets several "03" lines.
                                If J = stDanmen.MoSn_1m.TNo Then
                                    PrintLine(FNum, "03  継手位置")
                                End If
                                If J = 0 Then
                                    PrintLine(FNum, "03  天端高")
                                End If
                                If J = II - 1 Then
                                    PrintLine(FNum, "03  杭先端")
                                End If
                                If J = stDanmen.MoSn_1m.SNo Then
                                    PrintLine(FNum, "03  設置高")
                                End If
                                If J = stDanmen.MoSn_1m.GNo Then
                                    PrintLine(FNum, "03  地表面")
                                End If
                                ' MmaxNo entries 1, 3 and 2 mark the above-ground, extreme and
                                ' below-ground maximum-moment rows, in that print order.
                                If J = stDanmen.MoSn_1m.MmaxNo(1) Then
                                    PrintLine(FNum, "03  Mmax地上部")
                                End If
                                If J = stDanmen.MoSn_1m.MmaxNo(3) Then
                                    PrintLine(FNum, "03  Mmax極値")
                                End If
                                If J = stDanmen.MoSn_1m.MmaxNo(2) Then
                                    PrintLine(FNum, "03  Mmax地中部")
                                End If
                                ' FNo is stored 0-based and printed 1-based.
                                PrintLine(FNum, "04  " & Format(stDanmen.MoSn_1m.FNo(J) + 1, "0"))
                            Next
                            PrintLine(FNum, "$H")
                            PrintLine(FNum, "$0  KT_1m下前.PFM")
                            PrintLine(FNum, "00  " & String.Format("{0,10:0.000000}", stDanmen.MoSn_1m.KHeadKeisya))
                            PrintLine(FNum, "01  " & String.Format("{0,10:0.000}", stDanmen.MoSn_1m.KHeadHenni))

                            ' The lower-after block is skipped in the virtual fixed point mode of
                            ' KentoPtn 1. Otherwise a missing result prints "----" in its place
                            ' and shows a warning naming the case number and column.
                            If Not (Kui.KentoPtn = 1 And Kui.仮想固定点法Sw = 1) Then
                                PrintLine(FNum, "$0  KT_1m下後.PFM")
                                ' A negative Mmax1_2KL means the half-maximum-moment position was
                                ' not found.
                                If stDanmen.MoSn_1m.Mmax1_2KL >= 0 Then
                                    PrintLine(FNum, "02  " & String.Format("{0,10:0.000}", stDanmen.MoSn_1m.Mmax1_2KL))
                                Else
                                    PrintLine(FNum, "02        ----")
                                    MsgBox("[検討No" & I + 1 & "] " & StrRetumoji(K) & vbNewLine & "で最大曲げモーメント1/2位置が求められませんでした", MsgBoxStyle.Exclamation, "注意(KyohekiVB)")
                                End If
                                If stDanmen.MoSn_1m.MmaxSw(3) = -1 Then
                                    PrintLine(FNum, "03        ----")
                                    MsgBox("[検討No" & I + 1 & "] " & StrRetumoji(K) & vbNewLine & "で地中部最大曲げモーメントが求められませんでした", MsgBoxStyle.Exclamation, "注意(KyohekiVB)")
                                Else
                                    PrintLine(FNum, "03  " & String.Format("{0,10:0.000}", stDanmen.MoSn_1m.MmaxMo(3)))
                                End If
                                PrintLine(FNum, "04  " & String.Format("{0,10:0.000}", stDanmen.MoSn_1m.Mmax1_2Mo))
                            End If

                            If stDanmen.MoSn_1m.InputN > 0 Then
                                PrintLine(FNum, "$0  L1.PFM")
                                ' The count passed with $R is three plus the number of arbitrary
                                ' points, so InputN 2 writes "$R  5".
                                PrintLine(FNum, "$R  " & CStr(3 + stDanmen.MoSn_1m.InputN))
                                PrintLine(FNum, "$0  L1.PFM")
                                PrintLine(FNum, "00   任意点での断面力")
                                PrintLine(FNum, "$0  K1m任意H.PFM")
                                For J = 0 To stDanmen.MoSn_1m.InputN - 1
                                    PrintLine(FNum, "$0  K1m任意B.PFM")
                                    PrintLine(FNum, "00  " & Format(stDanmen.MoSn_1m.InputDL(J), "0.000"))
                                    PrintLine(FNum, "01  " & Format(stDanmen.MoSn_1m.InputKL(J), "0.000"))
                                    PrintLine(FNum, "02  " & Format(stDanmen.MoSn_1m.InputMo(J), "0.000"))
                                    PrintLine(FNum, "06  " & Format(stDanmen.MoSn_1m.InputSn(J), "0.000"))
                                Next
                            End If

                            ' The per-column moment diagram closes each column's block, after its
                            ' tables.
                            prnモーメント図(FNum, I, K)
                        Next

                        ' The whole-pile diagram is written twice, with mode 0 and then mode 1,
                        ' after all columns are done.
                        prn杭全体モーメントor変位図(FNum, I, 0)
                        prn杭全体モーメントor変位図(FNum, I, 1)

                        Cal1m表(I, KK)

                        PrintLine(FNum, "$1  L1.pfm")
                        PrintLine(FNum, "00  応力の算定")
                        ' With OuryokuPtn 0, one combined ORyokuAll set per column is printed in a
                        ' single call tagged 100. Otherwise one call is made per index of ORyoku1.
                        If Kui.OuryokuPtn = 0 Then
                            Dim ORyoku0(Kui.RetuN - 1) As 応力Para
                            M = 1
                            For K = 0 To Kui.RetuN - 1
                                ORyoku0(K).ini()
                                ORyoku0(K).Copy(KuiDanmenCal(I, K, M).ORyokuAll)
                            Next
                            Prn応力(I, 100, ORyoku0, FNum)

                        Else

                            Dim ORyoku1(Kui.RetuN - 1) As 応力Para
                            M = 1


                            '最大累数の計算
                            MaxRuiSu = 0
                            ' MaxRuiSu is the largest ORyoku1Num over all columns. For counts 2
                            ' and 3 it is 3, giving calls for J = 0, 1 and 2, and each call reads
                            ' ORyoku1(J) from every column.
                            For K = 0 To Kui.RetuN - 1

                                If MaxRuiSu < KuiDanmenCal(I, K, M).ORyoku1Num Then
                                    MaxRuiSu = KuiDanmenCal(I, K, M).ORyoku1Num
                                End If

                            Next

                            For J = 0 To MaxRuiSu - 1

                                For K = 0 To Kui.RetuN - 1
                                    ORyoku1(K).ini()
                                    ORyoku1(K).Copy(KuiDanmenCal(I, K, M).ORyoku1(J))
                                Next
                                Prn応力(I, J, ORyoku1, FNum)
                            Next
                        End If
                        ' Joint stresses are printed, tagged 1000, only when ChkTugi returns 1.
                        If Kui.ChkTugi() = 1 Then
                            Dim OryokuT(Kui.RetuN - 1) As 応力Para
                            M = 1
                            For K = 0 To Kui.RetuN - 1
                                If Kui.KentoPtn = 1 And Kui.仮想固定点法Sw = 1 Then
                                    ' In virtual fixed point mode, a joint at or beyond the
                                    ' virtual fixed length less 0.001 has its DispSw cleared. For
                                    ' example, L = 5.0 and joint 4.9995 gives 4.999 <= 4.9995.
                                    ' This writes into KuiDanmenCal itself, so the cleared flag
                                    ' stays for later readers.
                                    If KuiDanmenCal(I, K, M).仮想固定点L - 0.001 <= Kui.Tugiteiti(K) Then
                                        KuiDanmenCal(I, K, M).OryokuTugi.仮想固定点法DispSw = 0
                                    End If
                                End If
                                OryokuT(K).ini()
                                OryokuT(K).Copy(KuiDanmenCal(I, K, M).OryokuTugi)
                            Next
                            Prn応力(I, 1000, OryokuT, FNum)

                        End If
                    End If
                Next

                ' The file is closed per case inside the loop, so each case's number from FreeFile
                ' is released before the next case opens.
                FileClose(FNum)
            End If
        Next

        Return 0

    End Function

    ''' <summary>
    ''' Lists node coordinates two per row, the member properties, and, when 仮想固定点法Sw is 1, the
    ''' virtual fixed point values per column for study case KNo.
    ''' </summary>
    Function Prn節点(ByVal KNo As Integer, ByVal FNumPdt As Integer) As Object
        Dim rs As Integer
        Dim ss As Integer
        Dim ts As Integer
        Dim I As Integer
        Dim j As Integer
        Dim R As Integer

        R = 1 '腐食前 (決定値)に固定
        ' VB names are case-insensitive, so J here is the variable declared as j.
        J = 0 '表示は1列目のみとする
        ' Two nodes share a row, so the row count rounds up. For example, FSettenN 5 gives 3 rows:
        ' nodes 1 and 2, nodes 3 and 4, and node 5 alone.
        rs = System.Math.Ceiling(KuiDanmenCal(KNo, J, R).FSettenN / 2)

        PrintLine(FNumPdt, "$1  L1.pfm")

        PrintLine(FNumPdt, "00  節点座標リスト")
        PrintLine(FNumPdt, "$0  K節点番号H.PFM")
        PrintLine(FNumPdt, "$H  K節点番号H.PFM")
        For I = 0 To rs - 1
            PrintLine(FNumPdt, "$0  K節点番号B.PFM")
            ' Node numbers are printed 1-based from 0-based array positions.
            PrintLine(FNumPdt, "00  " & CStr(0 + 2 * I + 1))
            PrintLine(FNumPdt, "01  " & Format(KuiDanmenCal(KNo, J, R).FSetten(0 + 2 * I).x, "0.000"))
            PrintLine(FNumPdt, "02  " & Format(KuiDanmenCal(KNo, J, R).FSetten(0 + 2 * I).y, "0.000"))
            ' The right-hand pair is written only when a second node exists for this row, which
            ' keeps the last row of an odd count half filled.
            If (1 + 2 * I <= KuiDanmenCal(KNo, J, R).FSettenN - 1) Then
                PrintLine(FNumPdt, "03  " & CStr(1 + 2 * I + 1))
                PrintLine(FNumPdt, "04  " & Format(KuiDanmenCal(KNo, J, R).FSetten(1 + 2 * I).x, "0.000"))
                PrintLine(FNumPdt, "05  " & Format(KuiDanmenCal(KNo, J, R).FSetten(1 + 2 * I).y, "0.000"))
            End If
        Next
        PrintLine(FNumPdt, "$H  ")


        R = 1 '腐食前 (決定値)に固定
        J = 0 '表示は1列目のみとする
        PrintLine(FNumPdt, "$0  L2.pfm")
        PrintLine(FNumPdt, "01  部材諸元リスト")
        PrintLine(FNumPdt, "$0  K部材諸元H.PFM")
        PrintLine(FNumPdt, "$H  K部材諸元H.PFM")
        For ss = 0 To KuiDanmenCal(KNo, J, R).FBuzaiN - 1
            PrintLine(FNumPdt, "$0  K部材諸元B.PFM")
            PrintLine(FNumPdt, "01  " & CStr(ss + 1))
            ' Member end indices i and j are stored 0-based and printed 1-based.
            PrintLine(FNumPdt, "02  " & CStr(KuiDanmenCal(KNo, J, R).FBuzai(ss).i + 1))
            PrintLine(FNumPdt, "03  " & CStr(KuiDanmenCal(KNo, J, R).FBuzai(ss).j + 1))
            ' E is divided by 1,000,000, A is multiplied by 10,000 and I_ by 100,000,000 before
            ' formatting, so the table shows values scaled from the stored ones.
            PrintLine(FNumPdt, "04  " & Format(KuiDanmenCal(KNo, J, R).FBuzai(ss).E / 1000000, "0.0"))
            PrintLine(FNumPdt, "05  " & Format(KuiDanmenCal(KNo, J, R).FBuzai(ss).A * 10000, "0.0"))
            PrintLine(FNumPdt, "06  " & Format(KuiDanmenCal(KNo, J, R).FBuzai(ss).I_ * 100000000, "0"))
        Next

        PrintLine(FNumPdt, "$H  ")


        If (Kui.仮想固定点法Sw = 1) Then

            PrintLine(FNumPdt, "$0  L2.pfm")
            PrintLine(FNumPdt, "01  仮想固定点法での杭の自由長")

            R = 1
            ' The template is chosen by the column count, as with the other per-column tables.
            PrintLine(FNumPdt, "$0  K仮想表" & Kui.RetuN & ".PFM")
            For J = 0 To Kui.RetuN - 1
                ' Item codes step by 3 per quantity and by 1 per column: column J uses J, 3+J,
                ' 6+J, 9+J, 12+J and 15+J. Column 2 (J=1) therefore uses 01, 04, 07, 10, 13 and
                ' 16, which fits at most three columns.
                PrintLine(FNumPdt, Format(J, "00") & "  " & CStr(1 + J) & "列目")
                PrintLine(FNumPdt, Format(3 + J, "00") & "  " & Format(KuiDanmenCal(KNo, J, R).仮想固定点Hi, "0.000"))
                ' Beta is printed with six decimals, and the other virtual fixed point values with
                ' three.
                PrintLine(FNumPdt, Format(6 + J, "00") & "  " & Format(KuiDanmenCal(KNo, J, R).仮想固定点Beta, "0.000000"))
                PrintLine(FNumPdt, Format(9 + J, "00") & "  " & Format(KuiDanmenCal(KNo, J, R).仮想固定点Beta1, "0.000"))
                PrintLine(FNumPdt, Format(12 + J, "00") & "  " & Format(KuiDanmenCal(KNo, J, R).仮想固定点L, "0.000"))
                PrintLine(FNumPdt, Format(15 + J, "00") & "  " & Format(KuiDanmenCal(KNo, J, R).仮想固定点DL, "0.000"))
            Next
        End If
        Return 0
    End Function


End Module
