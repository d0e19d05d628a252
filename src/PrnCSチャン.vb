''' <summary>
''' Writes the per-case calculation reports (.pdt text files) for each active entry of Kento(0..9),
''' as layout directives starting with $ and coded value lines of the form two-digit code, two
''' spaces, value. Prn検討ケース毎の算定CS mostly formats values already held in KuiDanmenCal and makes the
''' embedment comparison. Prn検討ケース毎の算定チャン also computes Mmax, a moment table along the pile and
''' stress records through チャン計算from鋼管式C__ and C型S型計算from鋼管式C__, and stores them back into
''' KuiDanmenCal before printing. QHyou and Prn変位量チャン are helpers for those routines. Prn根入れ長の検討CS
''' summarises the stored Xbetak values, so it runs after them.
''' </summary>
Module PrnCSチャン
    ''' <summary>
    ''' Writes ECaseCS{SNa}.pdt for each active case (Kento(SNa).Sw ≠ 0, SNa 0 to 9) in two passes.
    ''' WTSw = 0 prints the embedment and displacement part and WTSw = 1 the stress part. Apart from
    ''' table-row differences and the embedment comparison, it only formats values held in
    ''' KuiDanmenCal. On the WTSw = 0 pass it writes back Xbetak and NeireHnt. Returns 0.
    ''' </summary>
    Function Prn検討ケース毎の算定CS()
        ' SssNum fills the second index of KuiDanmenCal, which Prn検討ケース毎の算定チャン fills per RetuNum
        ' up to Kui.RetuN. Because it is held at 0 here, only that first entry is reported. The
        ' third index, looped below as RetuNum, is the 腐食前 (0) / 腐食後 (1) state, as the inline
        ' comments say.
        Dim SssNum As Integer = 0
        Dim SssNumZ As Integer = 1
        Dim FNumPdtPrn As Integer
        For SNa As Integer = 0 To 9
            If Kento(SNa).Sw <> 0 Then
                ' FreeFile returns a file number not currently in use. FileOpen in Output mode
                ' creates the file or empties an existing one, so a rerun replaces the earlier
                ' report. For example, SNa = 3 writes ECaseCS3.pdt under Kyo_PATH.
                FNumPdtPrn = FreeFile()
                FileOpen(FNumPdtPrn, Kyo_PATH & "\ECaseCS" & SNa & ".pdt", OpenMode.Output)
                ' The first two lines are the title with the case name and the line
                ' DateTimeforPrn2 builds from the base name of Kyo_FILE. The text after them
                ' follows the $-directive and coded-value style.
                PrintLine(FNumPdtPrn, "杭の算定[" & Kento(SNa).Name & "]")
                PrintLine(FNumPdtPrn, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))
                ' PrnKui.Prn杭の算定New writes the common preamble for the case before the two passes
                ' start.
                PrnKui.Prn杭の算定New(FNumPdtPrn, SNa, SssNumZ)
                '----------------- CASE算定 ここから ------------------ 
                For WTSw As Integer = 0 To 1
                    '-----  変位量 -----
                    If WTSw = 0 Then
                        ' WTSw is the pass index for KuiH, KuiY, CS, Henni, Xbetak and NeireHnt in
                        ' this routine. Pass 0 produces the blocks labelled 特性値 below, and pass 1
                        ' the blocks labelled 設計用値 plus the stress check.
                        PrintLine(FNumPdtPrn, "$M1 根入れ長及び変位量の算定")
                        PrintLine(FNumPdtPrn, "$0  L1.pfm")
                    Else
                        PrintLine(FNumPdtPrn, "$M1 杭応力の算定")
                        PrintLine(FNumPdtPrn, "$1  L1.pfm")
                        PrnKui.Prn杭応力マンガ(FNumPdtPrn)
                    End If
                    ' Prn算定 becomes 0 only on the WTSw = 1 pass when Jo.Kento方法 = 0. That drops
                    ' the comparison, interpolation and conversion tables, but the stress check at
                    ' the end of the pass is still printed.
                    Dim Prn算定 As Integer = 1
                    If WTSw = 1 And Jo.Kento方法 = 0 Then
                        Prn算定 = 0
                    End If
                    If Prn算定 = 1 Then
                        ' Only the WTSw = 0 pass tests for a zero horizontal force. Any |KuiH(0)|
                        ' below 0.0001 counts as zero, so 0.00005 takes this branch while 0.0002
                        ' prints the full tables.
                        If WTSw = 0 And Math.Abs(Kento(SNa).KuiH(WTSw)) < 0.0001 Then
                            PrintLine(FNumPdtPrn, "$0  L1.pfm")
                            PrintLine(FNumPdtPrn, "$0  L3.pfm")
                            PrintLine(FNumPdtPrn, "00  水平力が作用しないため、")
                            PrintLine(FNumPdtPrn, "01    変位量 δ = 0cmとする")
                            PrintLine(FNumPdtPrn, "02    根入れの長の検討を省略する")
                            For RetuNum As Integer = 0 To 1  '=0:腐食前 =1:腐食後
                                ' Without a horizontal force, the required length Xbetak is taken
                                ' directly as CS(0).len for both states. NeireHnt is set to 2, a
                                ' value the normal check below never produces; that check yields 1
                                ' when NeireL reaches Xbetak and 0 otherwise.
                                KuiDanmenCal(SNa, SssNum, RetuNum).Xbetak(WTSw) = KuiDanmenCal(SNa, SssNum, RetuNum).CS(WTSw).len
                                KuiDanmenCal(SNa, SssNum, RetuNum).NeireHnt(WTSw) = 2
                            Next RetuNum
                            ' Continue For applies to the WTSw loop. The rest of this pass,
                            ' including QHyou, the displacement blocks and the embedment check, is
                            ' skipped, and the WTSw = 1 pass starts.
                            Continue For
                        Else
                            PrintLine(FNumPdtPrn, "$0  L1.pfm")
                            '----------------- 根入れ長鋼管式 ここから ------------------ 
                            PrintLine(FNumPdtPrn, "$0  L1.pfm")
                            ' First table: for each state, the base pile and the actual pile data
                            ' are printed side by side in KUI_H002GH.PFM. The values are read from
                            ' KuiDanmenCal(SNa, 0, RetuNum).
                            PrintLine(FNumPdtPrn, "00  基準杭と原型杭の諸元の比較")
                            For RetuNum As Integer = 0 To 1 '=0:腐食前 =1:腐食後
                                PrintLine(FNumPdtPrn, "$0  L1.pfm")
                                PrintLine(FNumPdtPrn, "$0  KUI_H002GH.PFM")
                                ' The caption combines the state (RetuNum) with the value kind
                                ' (特性値 on WTSw = 0, 設計用値 on WTSw = 1), giving four possible
                                ' captions.
                                If RetuNum = 0 Then
                                    If WTSw = 0 Then
                                        PrintLine(FNumPdtPrn, "50  腐食前(特性値)")
                                    Else
                                        PrintLine(FNumPdtPrn, "50  腐食前(設計用値)")
                                    End If
                                Else
                                    If WTSw = 0 Then
                                        PrintLine(FNumPdtPrn, "50  腐食後(特性値)")
                                    Else
                                        PrintLine(FNumPdtPrn, "50  腐食後(設計用値)")
                                    End If
                                End If
                                ' Codes 00, 04 and 10 are printed as fixed text. Codes 01, 05 and
                                ' 11 carry the case values, written in the next lines.
                                PrintLine(FNumPdtPrn, "00  1.0")
                                PrintLine(FNumPdtPrn, "04  1.0x10$U4$Z")
                                PrintLine(FNumPdtPrn, "10  1000.0")

                                PrintLine(FNumPdtPrn, "01  " & Format(Kento(SNa).KuiY(WTSw), "0.000"))
                                ' Code 05 prints Rei with the same x10$U4$Z suffix as the fixed 04
                                ' line. Code 06 below prints the same Rei again without the
                                ' suffix.
                                PrintLine(FNumPdtPrn, "05  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).Rei, "0.000") & "x10$U4$Z")
                                ' Code 11 is the product mKsc × d passed through funMarume with
                                ' 0.001 before formatting. For example, mKsc 2.0 and d 0.8 give
                                ' 1.6 before funMarume.
                                PrintLine(FNumPdtPrn, "11  " & Format(funMarume(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).mKsc * KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).d, 0.001, 0), "0.000"))
                                If WTSw = 1 Then
                                    ' The γ line from BubunKui(3, Kento(SNa).Jou) is added only on
                                    ' the design pass (WTSw = 1).
                                    PrintLine(FNumPdtPrn, "20  γ$SKh$Z= " & Format(BubunKui(3, Kento(SNa).Jou), "0.00"))
                                End If
                                ' Codes 02, 06 and 12 print Rx, Rei and Rbk. Codes 03, 07 and 13
                                ' print their l-prefixed counterparts lRx, lRei and lRbk.
                                PrintLine(FNumPdtPrn, "02  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).Rx, "0.000"))
                                PrintLine(FNumPdtPrn, "06  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).Rei, "0.000"))
                                PrintLine(FNumPdtPrn, "12  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).Rbk, "0.000"))
                                PrintLine(FNumPdtPrn, "03  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRx, "0.000"))
                                PrintLine(FNumPdtPrn, "07  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRei, "0.000"))
                                PrintLine(FNumPdtPrn, "13  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRbk, "0.000"))
                                ' Kui.KentoPtn = 3 selects B$SKC$Z with exponent 1.5, and any
                                ' other value selects B$SKS$Z with 2.5. The same test picks the
                                ' numbers 5 to 8 versus 7 to 10 in the next two tables.
                                If Kui.KentoPtn = 3 Then
                                    '鋼矢板
                                    PrintLine(FNumPdtPrn, "08  B$SKC$Z")
                                    PrintLine(FNumPdtPrn, "09  kN/m$U1.5$Z")
                                Else
                                    '鋼管矢板
                                    PrintLine(FNumPdtPrn, "08  B$SKS$Z")
                                    PrintLine(FNumPdtPrn, "09  kN/m$U2.5$Z")
                                End If
                            Next RetuNum
                            PrintLine(FNumPdtPrn, "$0  L1.pfm")

                            PrintLine(FNumPdtPrn, "$0  L1.pfm")
                            PrintLine(FNumPdtPrn, "00  基準杭と原型杭の諸元比")

                            ' The WS_KOKN3 header and each WS_KOKN4 block carry the same four
                            ' numbers chosen by KentoPtn. A change to one set has to be mirrored
                            ' in the others.
                            PrintLine(FNumPdtPrn, "$0  WS_KOKN3.PFM")
                            If Kui.KentoPtn = 3 Then
                                PrintLine(FNumPdtPrn, "00    5")
                                PrintLine(FNumPdtPrn, "01    6")
                                PrintLine(FNumPdtPrn, "02    7")
                                PrintLine(FNumPdtPrn, "03    8")
                            Else
                                PrintLine(FNumPdtPrn, "00    7")
                                PrintLine(FNumPdtPrn, "01    8")
                                PrintLine(FNumPdtPrn, "02    9")
                                PrintLine(FNumPdtPrn, "03   10")
                            End If
                            For RetuNum As Integer = 0 To 1 '=0:腐食前 =1:腐食後
                                PrintLine(FNumPdtPrn, "$0  WS_KOKN4.PFM")
                                If RetuNum = 0 Then
                                    PrintLine(FNumPdtPrn, "99  腐食前")
                                Else
                                    PrintLine(FNumPdtPrn, "99  腐食後")
                                End If
                                If Kui.KentoPtn = 3 Then
                                    PrintLine(FNumPdtPrn, "00    5")
                                    PrintLine(FNumPdtPrn, "01    6")
                                    PrintLine(FNumPdtPrn, "02    7")
                                    PrintLine(FNumPdtPrn, "03    8")
                                Else
                                    PrintLine(FNumPdtPrn, "00    7")
                                    PrintLine(FNumPdtPrn, "01    8")
                                    PrintLine(FNumPdtPrn, "02    9")
                                    PrintLine(FNumPdtPrn, "03   10")
                                End If
                                ' Seven l-prefixed values are printed per state. lRt is reused in
                                ' the log formula below; lRm, lRx, lRy and lRi are reused in the
                                ' conversion table.
                                PrintLine(FNumPdtPrn, "04  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRx, "0.000"))
                                PrintLine(FNumPdtPrn, "05  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRei, "0.000"))
                                PrintLine(FNumPdtPrn, "06  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRbk, "0.000"))
                                PrintLine(FNumPdtPrn, "07  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRt, "0.000"))
                                PrintLine(FNumPdtPrn, "08  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRm, "0.000"))
                                PrintLine(FNumPdtPrn, "09  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRi, "0.000"))
                                PrintLine(FNumPdtPrn, "10  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRy, "0.000"))
                            Next RetuNum
                            PrintLine(FNumPdtPrn, "$1  L1.pfm")

                            PrintLine(FNumPdtPrn, "00  基準曲線表より基準杭の各諸量を比例配分")
                            ' calh is this pass's horizontal force and appears only as text inside
                            ' log(...). Ts is read from CS(WTSw).Ts, so the printed equation shows
                            ' stored results; nothing is computed here.
                            Dim calh As Double = Kento(SNa).KuiH(WTSw)
                            For RetuNum As Integer = 0 To 1
                                PrintLine(FNumPdtPrn, "$0  L1.pfm")
                                PrintLine(FNumPdtPrn, "$0  L1.pfm")
                                If RetuNum = 0 Then
                                    PrintLine(FNumPdtPrn, "00  腐食前")
                                Else
                                    PrintLine(FNumPdtPrn, "00  腐食後")
                                End If
                                PrintLine(FNumPdtPrn, "$0  L1.pfm")
                                PrintLine(FNumPdtPrn, "$0  L1.pfm")
                                ' lRt uses a width-8, right-aligned format whose negative section
                                ' prints a literal minus inside parentheses. For example, -1.2345
                                ' becomes "(-1.235)" and 0.5 becomes "   0.500". The indices (SNa,
                                ' SssNum, RetuNum) equal (SNa, 0, RetuNum) because SssNum is 0.
                                PrintLine(FNumPdtPrn, "00  logT$Ss$Z = logT$Sp$Z - logR$ST$Z = log(" & Format(calh, "0.000") & ") - " & String.Format("{0,8:0.000;(-0.000);0.000}", KuiDanmenCal(SNa, SssNum, RetuNum).CS(WTSw).lRt) & " = " & Format(KuiDanmenCal(SNa, SssNum, RetuNum).CS(WTSw).Ts, "0.000"))

                                PrintLine(FNumPdtPrn, "$0  L1.pfm")
                                PrintLine(FNumPdtPrn, "$0  KUI_H002H.pfm")
                                ' Codes 00–04 print row 0 of lT, lmax2, llm1, ly0 and li0, codes
                                ' 05–09 print row 1, and codes 10–14 print row 0 minus row 1. For
                                ' example, lT(0) = 3.0 and lT(1) = 2.5 print "3.0", "2.5" and
                                ' "0.5".
                                PrintLine(FNumPdtPrn, "00  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lT(0), "0.0"))
                                PrintLine(FNumPdtPrn, "01  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lmax2(0), "0.0000"))
                                PrintLine(FNumPdtPrn, "02  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).llm1(0), "0.0000"))
                                PrintLine(FNumPdtPrn, "03  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).ly0(0), "0.0000"))
                                PrintLine(FNumPdtPrn, "04  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).li0(0), "0.0000"))
                                PrintLine(FNumPdtPrn, "05  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lT(1), "0.0"))
                                PrintLine(FNumPdtPrn, "06  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lmax2(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "07  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).llm1(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "08  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).ly0(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "09  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).li0(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "10  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lT(0) - KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lT(1), "0.0"))
                                PrintLine(FNumPdtPrn, "11  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lmax2(0) - KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lmax2(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "12  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).llm1(0) - KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).llm1(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "13  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).ly0(0) - KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).ly0(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "14  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).li0(0) - KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).li0(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "$0  L1.pfm")

                                ' WS_KOKN6F repeats the row-1 values and the differences next to
                                ' lMs, lls, lys and lis. Lines are grouped by quantity, so the
                                ' codes run 02, 08, 13, 09, 14, 18 and so on rather than in
                                ' numeric order.
                                PrintLine(FNumPdtPrn, "$0  WS_KOKN6F.pfm")
                                PrintLine(FNumPdtPrn, "02  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).Ts, "0.000"))
                                ' lT(1) is printed width 7 with one decimal, and a negative value
                                ' gets parentheses: -12.34 prints "(-12.3)".
                                PrintLine(FNumPdtPrn, "08  " & String.Format("{0,7:0.0;(-0.0);0.0}", KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lT(1)))
                                PrintLine(FNumPdtPrn, "13  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lT(0) - KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lT(1), "0.0"))
                                PrintLine(FNumPdtPrn, "09  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lmax2(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "14  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lmax2(0) - KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lmax2(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "18  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lMs, "0.000"))
                                PrintLine(FNumPdtPrn, "10  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).llm1(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "15  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).llm1(0) - KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).llm1(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "19  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lls, "0.000"))
                                PrintLine(FNumPdtPrn, "11  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).ly0(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "16  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).ly0(0) - KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).ly0(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "20  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lys, "0.000"))
                                PrintLine(FNumPdtPrn, "12  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).li0(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "17  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).li0(0) - KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).li0(1), "0.0000"))
                                PrintLine(FNumPdtPrn, "21  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lis, "0.000"))
                            Next RetuNum
                            PrintLine(FNumPdtPrn, "$1  L1.pfm")

                            ' Conversion table with four groups, each a base value, a signed term,
                            ' a K value and a result: lMs, lRm, lKM, MmK; lls, lRx, lKl, lmK; lys,
                            ' lRy, lKy, y0K; lis, lRi, lKi, i0K.
                            PrintLine(FNumPdtPrn, "00  換算係数を用いて基準杭の各諸量を原型杭に直す")
                            For RetuNum As Integer = 0 To 1
                                PrintLine(FNumPdtPrn, "$0  L1.pfm")
                                PrintLine(FNumPdtPrn, "$0  L1.pfm")
                                If RetuNum = 0 Then
                                    PrintLine(FNumPdtPrn, "00    腐食前")
                                Else
                                    PrintLine(FNumPdtPrn, "00    腐食後")
                                End If
                                PrintLine(FNumPdtPrn, "$0  L1.pfm")
                                PrintLine(FNumPdtPrn, "$0  WS_KOKN8.pfm")
                                PrintLine(FNumPdtPrn, "00  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lMs, "0.000"))
                                ' The signed, left-aligned width-9 format prints 0.5 as "+ 0.500
                                ' " and -0.5 as "- 0.500  ". Zero takes the third section and
                                ' prints "+ 0.000".
                                PrintLine(FNumPdtPrn, "01  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRm))
                                PrintLine(FNumPdtPrn, "02  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lKM, "0.000"))
                                PrintLine(FNumPdtPrn, "03  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).MmK, "0.000"))
                                PrintLine(FNumPdtPrn, "04  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lls, "0.000"))
                                PrintLine(FNumPdtPrn, "05  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRx))
                                PrintLine(FNumPdtPrn, "06  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lKl, "0.000"))
                                PrintLine(FNumPdtPrn, "07  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lmK, "0.000"))
                                PrintLine(FNumPdtPrn, "08  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lys, "0.000"))
                                PrintLine(FNumPdtPrn, "09  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRy))
                                PrintLine(FNumPdtPrn, "10  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lKy, "0.000"))
                                ' y0K appears twice: divided by 100 with five decimals under code
                                ' 11, and unchanged under code 31. For example, 1.234 gives
                                ' "0.01234" and "1.234".
                                PrintLine(FNumPdtPrn, "11  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).y0K / 100, "0.00000"))
                                PrintLine(FNumPdtPrn, "31  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).y0K, "0.000"))
                                PrintLine(FNumPdtPrn, "12  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lis, "0.000"))
                                PrintLine(FNumPdtPrn, "13  " & String.Format("{0,-9:+ 0.000;- 0.000;+ 0.000}", KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lRi))
                                PrintLine(FNumPdtPrn, "14  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lKi, "0.000"))
                                ' i0K is multiplied by 1000 for printing, so 0.0025 prints
                                ' "2.500". The displacement block below prints it the same way
                                ' under code 01.
                                PrintLine(FNumPdtPrn, "15  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).i0K * 1000, "0.000"))
                            Next RetuNum
                        End If
                    End If
                    ' Displacement and embedment output exists only on WTSw = 0. The zero-force
                    ' branch above never reaches it because of its Continue For.
                    If WTSw = 0 Then
                        PrintLine(FNumPdtPrn, "$1  L1.pfm")
                        PrintLine(FNumPdtPrn, "00  杭変位量")
                        '変位量
                        PrintLine(FNumPdtPrn, "$0  Y_HENI21.PFM    HENI_Z.PZK")
                        ' When Jo.Kento方法 = 1, a note is added saying that displacement is
                        ' calculated with 特性値, which are the WTSw = 0 values printed here.
                        If Jo.Kento方法 = 1 Then
                            PrintLine(FNumPdtPrn, "$0  L2.pfm")
                            PrintLine(FNumPdtPrn, "01   ※ 変位量の算定については特性値で行っております")
                        End If
                        ' The load table's ΣQ line shows Henni(0).ZQ of the 腐食前 state. The
                        ' per-state blocks below print each state's own ZQ under code 50.
                        QHyou(SNa, SssNum, KuiDanmenCal(SNa, SssNum, 0).Henni(WTSw).ZQ, FNumPdtPrn)
                        For RetuNum As Integer = 0 To 1
                            PrintLine(FNumPdtPrn, "$0  L1.pfm")
                            PrintLine(FNumPdtPrn, "$R 15")
                            PrintLine(FNumPdtPrn, "$0  L1.pfm")
                            If RetuNum = 0 Then
                                PrintLine(FNumPdtPrn, "00  腐食前")
                            Else
                                PrintLine(FNumPdtPrn, "00  腐食後")
                            End If
                            PrintLine(FNumPdtPrn, "$0  Y_HENI4.PFM")
                            ' ZQ, Dlt1 to Dlt3, ZDlt, Q0, Rh and Hnt are only read here. This
                            ' routine computes none of them, whereas Prn変位量チャン fills the same
                            ' fields.
                            PrintLine(FNumPdtPrn, "50  " & Format(KuiDanmenCal(SNa, 0, RetuNum).Henni(WTSw).ZQ, "0.000"))
                            PrintLine(FNumPdtPrn, "51  " & Format(Kui.JyudanKankaku, "0.000"))
                            PrintLine(FNumPdtPrn, "00  " & Format(KuiDanmenCal(SNa, 0, RetuNum).Henni(WTSw).Dlt1, "0.000"))
                            PrintLine(FNumPdtPrn, "04  " & Format(KuiDanmenCal(SNa, 0, RetuNum).Henni(WTSw).Q0, "0.000"))
                            PrintLine(FNumPdtPrn, "02  " & Format(KuiDanmenCal(SNa, 0, RetuNum).Henni(WTSw).Rh, "0.000"))
                            ' Kui.Es is printed right-aligned in width 6 with one decimal, so 2.0
                            ' prints "   2.0".
                            PrintLine(FNumPdtPrn, "98  " & String.Format("{0,6:0.0}", Kui.Es))
                            ' CS(WTSw).I_ is scaled by 10^8 and printed with no decimals, so
                            ' 0.00012 prints "12000".
                            PrintLine(FNumPdtPrn, "05  " & Format((KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).I_ * (10 ^ 8)), "0"))
                            PrintLine(FNumPdtPrn, "03  " & Format(KuiDanmenCal(SNa, 0, RetuNum).Henni(WTSw).Dlt2, "0.000"))
                            PrintLine(FNumPdtPrn, "01  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).i0K * 1000, "0.000"))
                            PrintLine(FNumPdtPrn, "06  " & Format(KuiDanmenCal(SNa, 0, RetuNum).Henni(WTSw).Dlt3, "0.000"))
                            PrintLine(FNumPdtPrn, "07  " & Format(KuiDanmenCal(SNa, 0, RetuNum).Henni(WTSw).ZDlt, "0.000"))
                            ' The limit comes from Kui.Henni indexed by the case's Jou and is set
                            ' against ZDlt. Henni(WTSw).Hnt = 1 prints ≦ and OK; any other value
                            ' prints ＞ and OUT.
                            PrintLine(FNumPdtPrn, "12  " & Format(Kui.Henni(Kento(SNa).Jou), "0.000"))
                            If KuiDanmenCal(SNa, SssNum, RetuNum).Henni(WTSw).Hnt = 1 Then
                                PrintLine(FNumPdtPrn, "11  ≦")
                                PrintLine(FNumPdtPrn, "13  OK")
                            Else
                                PrintLine(FNumPdtPrn, "11  ＞")
                                PrintLine(FNumPdtPrn, "13  OUT")
                            End If
                        Next RetuNum

                        '根入れ長
                        Dim tmpneirel As Double
                        ' The available embedment is NeireL(0) of the 腐食後 state (third index 1).
                        ' The same value is compared with the required lengths of both states.
                        tmpneirel = KuiDanmenCal(SNa, SssNum, 1).NeireL(0)
                        Dim TmpXBetak(1) As Double
                        Dim TmpNeireHnt(1) As Integer
                        For jjj As Integer = 0 To 1
                            ' The required length per state is CS(0).len. NeireHnt is 1 when the
                            ' available length reaches it: NeireL 8.0 against 7.9 gives 1, and
                            ' against 8.1 gives 0. Both values are stored; Prn根入れ長の検討CS later
                            ' reads Xbetak(0).
                            TmpXBetak(jjj) = KuiDanmenCal(SNa, SssNum, jjj).CS(WTSw).len
                            If tmpneirel >= TmpXBetak(jjj) Then
                                TmpNeireHnt(jjj) = 1
                            Else
                                TmpNeireHnt(jjj) = 0
                            End If
                            KuiDanmenCal(SNa, SssNum, jjj).Xbetak(WTSw) = TmpXBetak(jjj)
                            KuiDanmenCal(SNa, SssNum, jjj).NeireHnt(WTSw) = TmpNeireHnt(jjj)
                        Next jjj

                        PrintLine(FNumPdtPrn, "$R  13")
                        PrintLine(FNumPdtPrn, "$0  L1.pfm")
                        PrintLine(FNumPdtPrn, "$0  L1.pfm")
                        PrintLine(FNumPdtPrn, "00  杭の根入れ長")
                        For RetuNum As Integer = 0 To 1
                            PrintLine(FNumPdtPrn, "$0  L1.pfm")
                            PrintLine(FNumPdtPrn, "$0  L1.pfm")
                            If RetuNum = 0 Then
                                PrintLine(FNumPdtPrn, "00    腐食前")
                            Else
                                PrintLine(FNumPdtPrn, "00    腐食後")
                            End If
                            PrintLine(FNumPdtPrn, "$0  KOKNLN1.PFM")
                            ' For each state, lmK of column 0 is printed beside that state's
                            ' required length.
                            PrintLine(FNumPdtPrn, "00  " & Format(KuiDanmenCal(SNa, 0, RetuNum).CS(WTSw).lmK, "0.000"))
                            PrintLine(FNumPdtPrn, "01  " & Format(TmpXBetak(RetuNum), "0.000"))
                        Next RetuNum
                        PrintLine(FNumPdtPrn, "$0  KOKNLN2.PFM")
                        ' The required length printed is the larger of the two states' values.
                        PrintLine(FNumPdtPrn, "06  " & Format(Math.Max(TmpXBetak(0), TmpXBetak(1)), "0.000"))
                        ' Hugo and OKNG are indexed by the product of both flags, which is 1 only
                        ' when both states pass. For example, flags 1 and 0 give index 0 and print
                        ' ＜ and OUT.
                        Dim Hugo(1) As String
                        Hugo(0) = "＜"
                        Hugo(1) = "≧"
                        Dim OKNG(1) As String
                        OKNG(0) = "OUT"
                        OKNG(1) = "OK"
                        PrintLine(FNumPdtPrn, "10  " & Format(tmpneirel, "0.000"))
                        PrintLine(FNumPdtPrn, "11  " & Hugo(TmpNeireHnt(0) * TmpNeireHnt(1)))
                        PrintLine(FNumPdtPrn, "13  " & OKNG(TmpNeireHnt(0) * TmpNeireHnt(1)))
                    Else
                        '杭応力の照査
                        Dim tmpRetuNum As Integer = 1
                        ' The stress check prints ORyokuAll of the 腐食後 state (tmpRetuNum = 1) from
                        ' entry SssNum. The array o has one element because SssNum is 0. The code
                        ' 100 matches the code the チャン routine uses for ORyokuAll tables.
                        PrintLine(FNumPdtPrn, "$1  L1.pfm")
                        PrintLine(FNumPdtPrn, "00  杭応力の照査")
                        PrintLine(FNumPdtPrn, "$0  L0.pfm")
                        Dim o(SssNum) As Kyo構造体.応力Para
                        ' ini is called before Copy, the same pairing used for every structure
                        ' copy in this module.
                        o(SssNum).ini()
                        o(SssNum).Copy(KuiDanmenCal(SNa, SssNum, tmpRetuNum).ORyokuAll)
                        PrnKui.Prn応力(SNa, 100, o, FNumPdtPrn)
                    End If
                Next WTSw
                '----------------- CASE算定 ここまで  ------------------ 
                FileClose(FNumPdtPrn)
            End If
        Next SNa
        Return 0
    End Function

    ''' <summary>
    ''' Uses the same per-case file layout as Prn検討ケース毎の算定CS, written to ECaseCN{SNa}.pdt, but loops
    ''' KuiDanmenCal over all Kui.RetuN entries of the second index. WTSw = 0 delegates to Prn変位量チャン
    ''' and PrnKui.Prn根入れ長. WTSw = 1 runs three loops in fixed order: Mmax, then the moment table,
    ''' then the stress records. Each loop reads what the previous one stored. Returns 0.
    ''' </summary>
    Function Prn検討ケース毎の算定チャン()
        Dim SssNumZ As Integer = 1
        Dim FNumPdtPrn As Integer
        Dim HeadString(2) As String
        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Or Kui.KentoPtn = 2 Then
            For i As Integer = 0 To 2
                HeadString(i) = ""
            Next i
        Else
            For i As Integer = 0 To 2
                HeadString(i) = CStr(i + 1) & "列目"
            Next i
        End If
        ' State labels are indexed by the third KuiDanmenCal index: 0 腐食前, 1 腐食後.
        Dim State(1) As String
        State(0) = "腐食前"
        State(1) = "腐食後"

        For SNa As Integer = 0 To 9
            If Kento(SNa).Sw <> 0 Then
                FNumPdtPrn = FreeFile()
                Dim Jou As Integer = Kento(SNa).Jou
                ' The report goes to ECaseCN{SNa}.pdt, a different name from the CS routine's
                ' ECaseCS file, so output from one routine does not replace the other's.
                FileOpen(FNumPdtPrn, Kyo_PATH & "\ECaseCN" & SNa & ".pdt", OpenMode.Output)
                PrintLine(FNumPdtPrn, "杭の算定[" & Kento(SNa).Name & "]")
                PrintLine(FNumPdtPrn, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))
                PrnKui.Prn杭の算定New(FNumPdtPrn, SNa, SssNumZ)

                '----------------- CASE算定 ここから ------------------ 
                For WTSw As Integer = 0 To 1
                    '-----  変位量 -----
                    If WTSw = 0 Then
                        PrintLine(FNumPdtPrn, "$M1  根入れ長及び変位量の算定")
                        PrintLine(FNumPdtPrn, "$0  L1.pfm")
                    Else
                        PrintLine(FNumPdtPrn, "$M1  杭応力の算定")
                        PrintLine(FNumPdtPrn, "$1  L1.pfm")
                        PrnKui.Prn杭応力マンガ(FNumPdtPrn)
                    End If
                    ' Prn算定 follows the same rule as in the CS routine and is passed to
                    ' PrnKui.PrnBeta on both passes.
                    Dim Prn算定 As Integer = 1
                    If Jo.Kento方法 = 0 And WTSw = 1 Then
                        Prn算定 = 0
                    End If
                    PrnKui.PrnBeta(Prn算定, SNa, WTSw, FNumPdtPrn)
                    ' On WTSw = 0, Prn変位量チャン computes and stores Henni for every column and state
                    ' before PrnKui.Prn根入れ長 runs.
                    If WTSw = 0 Then
                        Prn変位量チャン(SNa, WTSw, FNumPdtPrn)
                        PrnKui.Prn根入れ長(1, SNa, WTSw, FNumPdtPrn)
                    Else
                        ' DisL receives up to 11 levels (indices 0 to 10) from FNoCnt. It is
                        ' declared once and refilled for each column in the second loop.
                        Dim DisL(10) As Double
                        Dim BeforeL(10) As Double
                        For i As Integer = 0 To 10
                            DisL(i) = 0
                            BeforeL(i) = 0
                        Next i

                        PrintLine(FNumPdtPrn, "$1  L1.pfm")
                        PrintLine(FNumPdtPrn, "00  曲げモーメント")
                        PrintLine(FNumPdtPrn, "$0  WS_CYAN03.PFM   WS_CYAN03.PZK")

                        ' First loop: Cal_Mmaxlm is called for every column and both states, and
                        ' the inputs and results are printed in WS_CYAN31 blocks.
                        PrintLine(FNumPdtPrn, "$0  L3.pfm")
                        PrintLine(FNumPdtPrn, "01  最大曲げモーメント")
                        For RetuNum As Integer = 0 To Kui.RetuN - 1
                            For SssNum As Integer = 0 To 1 '=0:腐食前 =1:腐食後
                                PrintLine(FNumPdtPrn, "$0  L1.pfm")
                                PrintLine(FNumPdtPrn, "00    " & State(SssNum))
                                Dim PT1 As Kyo構造体.KuiDanmenPara
                                ' PT1 is a working copy: ini sizes it by SouN, Copy fills it, and
                                ' the result is written back into KuiDanmenCal with Copy at the
                                ' end of the iteration.
                                PT1.ini(KuiDanmenCal(SNa, RetuNum, SssNum).SouN)
                                PT1.Copy(KuiDanmenCal(SNa, RetuNum, SssNum))
                                ' The inputs are the averaged β from Beta(WTSw).AveBetakCal, the
                                ' force KuiH(1), and KuiY(1) divided by the cosine of
                                ' Radians(Kui.Keisyakaku(RetuNum)). A cosine of 1 leaves KuiY
                                ' unchanged; a cosine of 0.9848 turns 3.0 into about 3.0463 before
                                ' funMarume.
                                Dim Kssbetak As Double = PT1.Beta(WTSw).AveBetakCal
                                Dim Ksch0 As Double = Kento(SNa).KuiH(WTSw)
                                Dim Kscy0 As Double = funMarume(Kento(SNa).KuiY(WTSw) / Math.Cos(Radians(Kui.Keisyakaku(RetuNum))), 0.001, 0)
                                Dim Mmax As Double
                                Dim lm As Double
                                チャン計算from鋼管式C__.Cal_Mmaxlm(Kssbetak, Ksch0, Kscy0, Mmax, lm)
                                ' Cal_Mmaxlm returns its two results through its last two
                                ' arguments. They are printed under codes 03 and 04.
                                PrintLine(FNumPdtPrn, "$0  WS_CYAN31.PFM   WS_CYAN31.PZK")
                                PrintLine(FNumPdtPrn, "00  " & Format(Kssbetak, "0.000000"))
                                PrintLine(FNumPdtPrn, "01  " & Format(Ksch0, "0.000"))
                                PrintLine(FNumPdtPrn, "02  " & Format(Kscy0, "0.000"))
                                PrintLine(FNumPdtPrn, "03  " & Format(Mmax, "0.000000"))
                                PrintLine(FNumPdtPrn, "04  " & Format(lm, "0.000"))
                                ' Only Mmax slots 0 and 2 are switched on, with equal contents;
                                ' slot 1 is off. The value returned in Mmax is subtracted from
                                ' 地表面DL to give an elevation, and lm is kept as the moment. For
                                ' example, 地表面DL 2.0 and Mmax 1.5 place the point at 0.5.
                                PT1.MoSn_1m.MmaxSw(0) = 1
                                PT1.MoSn_1m.MmaxDL(0) = PT1.地表面DL - Mmax
                                PT1.MoSn_1m.MmaxMo(0) = lm
                                PT1.MoSn_1m.MmaxSw(1) = 0
                                PT1.MoSn_1m.MmaxSw(2) = PT1.MoSn_1m.MmaxSw(0)
                                PT1.MoSn_1m.MmaxDL(2) = PT1.MoSn_1m.MmaxDL(0)
                                PT1.MoSn_1m.MmaxMo(2) = PT1.MoSn_1m.MmaxMo(0)
                                KuiDanmenCal(SNa, RetuNum, SssNum).Copy(PT1)
                            Next SssNum
                        Next RetuNum

                        ' Second loop: for each column, and for state 1 only, builds MoSn_1m. It
                        ' starts with elevations from TenbaLv down to the tip at Kui.MHyouPitch
                        ' spacing. The special levels are then inserted so each gets its own row.
                        For RetuNum As Integer = 0 To Kui.RetuN - 1
                            Dim sn As Integer = 1
                            Dim PT1 As Kyo構造体.KuiDanmenPara
                            PT1.ini(KuiDanmenCal(SNa, RetuNum, sn).SouN)
                            PT1.Copy(KuiDanmenCal(SNa, RetuNum, sn))
                            Dim Kssbetak As Double = PT1.Beta(WTSw).AveBetakCal
                            Dim Ksch0 As Double = Kento(SNa).KuiH(WTSw)
                            Dim Kscy0 As Double = funMarume(Kento(SNa).KuiY(WTSw) / Math.Cos(Radians(Kui.Keisyakaku(RetuNum))), 0.001, 0)
                            ' Kss入力下限DL lies KuiY(1) above 地表面DL. It is inserted only when it is
                            ' at most 0.0001 above TenbaLv.
                            Dim Kss入力下限DL As Double = PT1.地表面DL + Kento(SNa).KuiY(WTSw)
                            ' These arrays hold at most 1000 rows (0 to 999): the regular grid
                            ' plus all inserted levels.
                            Dim Km(999) As Integer
                            Dim MaxNum As Integer
                            Dim BeforeZ() As Double
                            ReDim BeforeZ(999)
                            Dim DL(999) As Double
                            Dim BeforeKL() As Double
                            ReDim BeforeKL(999)
                            Dim BeforeMo(999) As Double
                            ' FNoCnt fills MaxNum and DisL from TenbaLv. The DisL levels become
                            ' rows below and decide each row's section number Km.
                            PT1.FNoCnt(TenbaLv, MaxNum, DisL)
                            For i As Integer = 0 To MaxNum - 1
                                If i = MaxNum - 1 Then
                                    BeforeL(i) = PT1.杭先端DL
                                Else
                                    BeforeL(i) = DisL(i + 1)
                                End If
                            Next i
                            Dim GGGG As Integer = 0
                            ' Example: TenbaLv 5.0, pitch 1.0, cosine 1 and tip -2.5 give
                            ' elevations 5 down to -2. The next point, -3, is at or below the tip,
                            ' so it becomes -2.5 with length 7.5, and GGGG ends at 9. BeforeZ
                            ' decreases with i, which the insertion searches rely on.
                            Dim Kss基準深さ As Double = Kui.MHyouPitch(RetuNum)
                            For i As Integer = 0 To BeforeZ.Length - 1
                                BeforeKL(i) = Kss基準深さ * i
                                BeforeZ(i) = funMarume(TenbaLv - BeforeKL(i) * Math.Cos(Radians(Kui.Keisyakaku(RetuNum))), 0.001, 0)
                                If BeforeZ(i) <= PT1.杭先端DL + 0.0001 Then
                                    BeforeZ(i) = PT1.杭先端DL
                                    BeforeKL(i) = funMarume(Math.Abs(BeforeZ(i) - BeforeZ(0)) / Math.Cos(Radians(Kui.Keisyakaku(RetuNum))), 0.001, 0)
                                    GGGG = GGGG + 1
                                    Exit For
                                End If
                                GGGG = GGGG + 1
                            Next i

                            ' Insertion pattern used for each special level. The search scans down
                            ' for the first row equal within 0.0001, in which case only its index
                            ' is kept, or for the first row below the level. If no equal row
                            ' exists, the tail shifts one place and the level is inserted. For
                            ' example, rows 5, 4, 3 with ground 3.4 become 5, 4, 3.4, 3, and the
                            ' new row gets KL 1.6.
                            Dim hanteiflg As Integer = 0
                            Dim KLindex As Integer
                            For i As Integer = 0 To GGGG - 1
                                If Math.Abs(PT1.地表面DL - BeforeZ(i)) < 0.0001 Then
                                    hanteiflg = 1
                                    KLindex = i
                                    Exit For
                                ElseIf PT1.地表面DL > BeforeZ(i) Then
                                    KLindex = i
                                    Exit For
                                End If
                            Next i
                            If hanteiflg = 0 Then
                                GGGG = GGGG + 1
                                ' The shift runs from the end backwards so no entry is overwritten
                                ' before it moves. GGGG is raised first so that the new last slot
                                ' is included.
                                For i As Integer = GGGG - 1 To KLindex + 1 Step -1
                                    BeforeZ(i) = BeforeZ(i - 1)
                                    BeforeKL(i) = BeforeKL(i - 1)
                                Next i
                                BeforeZ(KLindex) = PT1.地表面DL
                                BeforeKL(KLindex) = funMarume(Math.Abs(BeforeZ(KLindex) - BeforeZ(0)) / Math.Cos(Radians(Kui.Keisyakaku(RetuNum))), 0.001, 0)
                            End If
                            If Kss入力下限DL <= TenbaLv + 0.0001 Then
                                hanteiflg = 0
                                For i As Integer = 0 To GGGG - 1
                                    If Math.Abs(Kss入力下限DL - BeforeZ(i)) < 0.0001 Then
                                        hanteiflg = 1
                                        KLindex = i
                                        Exit For
                                    ElseIf Kss入力下限DL > BeforeZ(i) Then
                                        KLindex = i
                                        Exit For
                                    End If
                                Next i
                                If hanteiflg = 0 Then
                                    GGGG = GGGG + 1
                                    For i As Integer = GGGG - 1 To KLindex + 1 Step -1
                                        BeforeZ(i) = BeforeZ(i - 1)
                                        BeforeKL(i) = BeforeKL(i - 1)
                                    Next i
                                    BeforeZ(KLindex) = Kss入力下限DL
                                    BeforeKL(KLindex) = funMarume(Math.Abs(BeforeZ(KLindex) - BeforeZ(0)) / Math.Cos(Radians(Kui.Keisyakaku(RetuNum))), 0.001, 0)
                                End If
                            End If

                            ' TeimenLv is inserted without a condition. Then each DisL(j) below
                            ' MaxNum is inserted, then the Mmax elevation.
                            hanteiflg = 0
                            For i As Integer = 0 To GGGG - 1
                                If Math.Abs(TeimenLv - BeforeZ(i)) < 0.0001 Then
                                    hanteiflg = 1
                                    KLindex = i
                                    Exit For
                                ElseIf TeimenLv > BeforeZ(i) Then
                                    KLindex = i
                                    Exit For
                                End If
                            Next i
                            If hanteiflg = 0 Then
                                GGGG = GGGG + 1
                                For i As Integer = GGGG - 1 To KLindex + 1 Step -1
                                    BeforeZ(i) = BeforeZ(i - 1)
                                    BeforeKL(i) = BeforeKL(i - 1)
                                Next i
                                BeforeZ(KLindex) = TeimenLv
                                BeforeKL(KLindex) = funMarume(Math.Abs(BeforeZ(KLindex) - BeforeZ(0)) / Math.Cos(Radians(Kui.Keisyakaku(RetuNum))), 0.001, 0)
                            End If
                            For j As Integer = 0 To MaxNum - 1
                                hanteiflg = 0
                                For i As Integer = 0 To GGGG - 1
                                    If Math.Abs(DisL(j) - BeforeZ(i)) < 0.0001 Then
                                        hanteiflg = 1
                                        KLindex = i
                                        Exit For
                                    ElseIf DisL(j) > BeforeZ(i) Then
                                        KLindex = i
                                        Exit For
                                    End If
                                Next i
                                If hanteiflg = 0 Then
                                    GGGG = GGGG + 1
                                    For i As Integer = GGGG - 1 To KLindex + 1 Step -1
                                        BeforeZ(i) = BeforeZ(i - 1)
                                        BeforeKL(i) = BeforeKL(i - 1)
                                    Next i
                                    BeforeZ(KLindex) = DisL(j)
                                    BeforeKL(KLindex) = funMarume(Math.Abs(BeforeZ(KLindex) - BeforeZ(0)) / Math.Cos(Radians(Kui.Keisyakaku(RetuNum))), 0.001, 0)
                                End If
                            Next j
                            ' Only slot 0 is inserted (i = 0), and only when MmaxSw(0) is 1, which
                            ' the first loop sets for state 1.
                            For i As Integer = 0 To 2
                                If i = 0 Then
                                    If PT1.MoSn_1m.MmaxSw(i) = 1 Then
                                        hanteiflg = 0
                                        For j As Integer = 0 To GGGG - 1
                                            If Math.Abs(PT1.MoSn_1m.MmaxDL(i) - BeforeZ(j)) < 0.0001 Then
                                                hanteiflg = 1
                                                KLindex = j
                                                Exit For
                                            ElseIf PT1.MoSn_1m.MmaxDL(i) > BeforeZ(j) Then
                                                KLindex = j
                                                Exit For
                                            End If
                                        Next j
                                        If hanteiflg = 0 Then
                                            GGGG = GGGG + 1
                                            For j As Integer = GGGG - 1 To KLindex + 1 Step -1
                                                BeforeZ(j) = BeforeZ(j - 1)
                                                BeforeKL(j) = BeforeKL(j - 1)
                                            Next j
                                            BeforeZ(KLindex) = PT1.MoSn_1m.MmaxDL(i)
                                            BeforeKL(KLindex) = funMarume(Math.Abs(BeforeZ(KLindex) - BeforeZ(0)) / Math.Cos(Radians(Kui.Keisyakaku(RetuNum))), 0.001, 0)
                                        End If
                                    End If
                                End If
                            Next i
                            ' After all insertions, the row indices of 地表面DL, Kss入力下限DL, TeimenLv,
                            ' the joint and Mmax are found by value. The joint is matched only
                            ' when 継手位置DL is below 999; the inline comment gives 999 as the value
                            ' when the joint is in the embedded part.
                            For i As Integer = 0 To GGGG - 1
                                If Math.Abs(PT1.地表面DL - BeforeZ(i)) < 0.0001 Then
                                    PT1.MoSn_1m.GNo = i
                                End If
                                If Math.Abs(Kss入力下限DL - BeforeZ(i)) < 0.0001 Then
                                    PT1.MoSn_1m.PNo = i
                                End If
                                If Math.Abs(TeimenLv - BeforeZ(i)) < 0.0001 Then
                                    PT1.MoSn_1m.SNo = i
                                End If
                                If PT1.継手位置DL < 999 AndAlso Math.Abs(PT1.継手位置DL - BeforeZ(i)) < 0.0001 Then
                                    PT1.MoSn_1m.TNo = i
                                End If
                                For j As Integer = 0 To 2
                                    If j = 0 AndAlso PT1.MoSn_1m.MmaxSw(j) = 1 AndAlso Math.Abs(PT1.MoSn_1m.MmaxDL(j) - BeforeZ(i)) < 0.0001 Then
                                        PT1.MoSn_1m.MmaxNo(j) = i
                                    End If
                                Next j

                            Next i
                            PT1.MoSn_1m.MmaxKL(0) = BeforeKL(PT1.MoSn_1m.MmaxNo(0))
                            PT1.MoSn_1m.MmaxKL(2) = PT1.MoSn_1m.MmaxKL(0)
                            ' Because later i overwrite earlier ones, Km(j) ends as the largest i
                            ' whose DisL(i) + 0.0001 is at or above row j.
                            For i As Integer = 0 To MaxNum - 1
                                For j As Integer = 0 To GGGG - 1
                                    If BeforeZ(j) <= DisL(i) + 0.0001 Then
                                        Km(j) = i
                                    End If
                                Next j
                            Next i
                            ' The moment per row is chosen three ways. The Mmax row takes
                            ' MmaxMo(0). Rows at or above the ground row use Cal_Mx地上, and deeper
                            ' rows use Cal_Mx地中 with β. Both receive the along-pile distance from
                            ' the ground row, which is negative above ground: KL 1.0 with ground
                            ' KL 1.6 passes -0.6.
                            For i As Integer = 0 To GGGG - 1
                                If i = PT1.MoSn_1m.MmaxNo(0) Then
                                    BeforeMo(i) = PT1.MoSn_1m.MmaxMo(0)
                                ElseIf i <= PT1.MoSn_1m.GNo Then
                                    BeforeMo(i) = チャン計算from鋼管式C__.Cal_Mx地上(BeforeKL(i) - BeforeKL(PT1.MoSn_1m.GNo), Ksch0, Kscy0)
                                Else
                                    BeforeMo(i) = チャン計算from鋼管式C__.Cal_Mx地中(BeforeKL(i) - BeforeKL(PT1.MoSn_1m.GNo), Kssbetak, Ksch0, Kscy0)
                                End If
                            Next i

                            ' FCnt keeps the number of DisL levels and N the row count. XX is
                            ' cleared for each row.
                            PT1.MoSn_1m.FCnt = MaxNum
                            PT1.MoSn_1m.N = GGGG
                            For i As Integer = 0 To GGGG - 1
                                PT1.MoSn_1m.FNo(i) = Km(i)
                                PT1.MoSn_1m.Mo(i) = BeforeMo(i)
                                PT1.MoSn_1m.KL(i) = BeforeKL(i)
                                PT1.MoSn_1m.DL(i) = BeforeZ(i)
                                PT1.MoSn_1m.XX(i) = 0
                            Next i

                            ' TugiFNo is the section number at the joint row, or -1 when 継手位置DL is
                            ' 999 or more. The stress loop uses it to limit the per-section
                            ' records.
                            If PT1.継手位置DL < 999 Then
                                PT1.MoSn_1m.TugiFNo = PT1.MoSn_1m.FNo(PT1.MoSn_1m.TNo)
                            Else
                                PT1.MoSn_1m.TugiFNo = -1
                            End If
                            KuiDanmenCal(SNa, RetuNum, sn).Copy(PT1)

                            ' The printed table has one K1mMHB block per row with elevation,
                            ' length and moment. A row can carry several 03 labels, for example
                            ' both 地表面 and Mmax.
                            PrintLine(FNumPdtPrn, "$1  L2.pfm")
                            PrintLine(FNumPdtPrn, "00  " & Format(Kui.MHyouPitch(RetuNum), "0.0") & "mおきのモーメント")
                            PrintLine(FNumPdtPrn, "$0  K1mMHF.PFM")
                            PrintLine(FNumPdtPrn, "$H  K1mMHF.PFM")
                            For i As Integer = 0 To GGGG - 1
                                PrintLine(FNumPdtPrn, "$0  K1mMHB.PFM")
                                PrintLine(FNumPdtPrn, "00  " & Format(BeforeZ(i), "0.000"))
                                PrintLine(FNumPdtPrn, "01  " & Format(BeforeKL(i), "0.000"))
                                PrintLine(FNumPdtPrn, "02  " & Format(BeforeMo(i), "0.000"))
                                If i = PT1.MoSn_1m.TNo Then
                                    PrintLine(FNumPdtPrn, "03  継手位置")
                                End If
                                If i = 0 Then
                                    PrintLine(FNumPdtPrn, "03  天端高")
                                End If
                                If i = GGGG - 1 Then
                                    PrintLine(FNumPdtPrn, "03  杭先端")
                                End If
                                If i = PT1.MoSn_1m.SNo Then
                                    PrintLine(FNumPdtPrn, "03  設置高")
                                End If
                                If i = PT1.MoSn_1m.GNo Then
                                    PrintLine(FNumPdtPrn, "03  地表面")
                                End If
                                If i = PT1.MoSn_1m.PNo Then
                                    PrintLine(FNumPdtPrn, "03  H作用位置")
                                End If
                                If i = PT1.MoSn_1m.MmaxNo(0) Then
                                    PrintLine(FNumPdtPrn, "03  Mmax")
                                End If
                                ' Code 04 is the one-based section number, Km + 1.
                                PrintLine(FNumPdtPrn, "04  " & Format(Km(i) + 1, "0"))
                            Next i
                            PrintLine(FNumPdtPrn, "$H")
                            Mdlモーメント変位図.prnモーメント図(FNumPdtPrn, SNa, RetuNum)
                        Next RetuNum
                        ' Third loop: for state 1 of each column, fills ORyokuAll, the per-section
                        ' ORyoku1 records and OryokuTugi from MoSn_1m. Each record is then passed
                        ' to set_strs or set_strs_hs.
                        For RetuNum As Integer = 0 To Kui.RetuN - 1
                            Dim sn As Integer = 1
                            Dim PT As Kyo構造体.KuiDanmenPara
                            PT.ini(KuiDanmenCal(SNa, RetuNum, sn).SouN)
                            PT.Copy(KuiDanmenCal(SNa, RetuNum, sn))
                            ' ORyokuAll spans the first to the last table row, and its moment is
                            ' the absolute Mmax from slot 0.
                            PT.ORyokuAll.LvUp = PT.MoSn_1m.DL(0)
                            PT.ORyokuAll.LvDn = PT.MoSn_1m.DL(PT.MoSn_1m.N - 1)
                            PT.ORyokuAll.jik1 = Kento(SNa).KuiV(WTSw)
                            PT.ORyokuAll.MmaxAL1 = Math.Abs(PT.MoSn_1m.MmaxMo(0))
                            ' zktl is sh when Kui.ZakutuPtn = 0, otherwise sh + 1/β. For example,
                            ' sh 4.0 and β 0.5 give 6.0 before funMarume.
                            If Kui.ZakutuPtn = 0 Then
                                PT.ORyokuAll.zktl = funMarume(PT.sh, 0.001, 0)
                            Else
                                PT.ORyokuAll.zktl = funMarume(PT.sh + 1 / PT.Beta(WTSw).AveBetakCal, 0.001, 0)
                            End If
                            Dim Bd As Double
                            Dim Ar As Double
                            Dim Iz As Double
                            Dim maxzz As Double
                            '・最小b/dより断面性能を求める
                            If sn = 0 Then
                                '腐食前
                                Bd = PT.d(0)
                                Ar = PT.a(0)
                                Iz = PT.I_(0)
                                maxzz = PT.Zz(0)
                            Else
                                '腐食後
                                'PT.継手位置DL・・・根入れ中の時999
                                Bd = 99999.9999
                                ' For 腐食後, the section with the smallest d is chosen among
                                ' sections before the first one with TugiTeFlg = 1. When d values
                                ' are equal, the later section wins because of >=.
                                For i As Integer = 0 To PT.SouN - 1
                                    If PT.TugiTeFlg(i) = 1 Then
                                        Exit For
                                    End If
                                    If Bd >= PT.d(i) Then
                                        Bd = PT.d(i)
                                        Ar = PT.a(i)
                                        Iz = PT.I_(i)
                                        maxzz = PT.Zz(i)
                                    End If
                                Next i
                            End If
                            ' r = √(Iz/Ar) and lbr = zktl/r, each passed through funMarume. For
                            ' example, Iz 0.0004 and Ar 0.01 give r 0.2, and zktl 6.0 then gives
                            ' lbr 30.
                            PT.ORyokuAll.r = funMarume(Math.Sqrt(Iz / Ar), 0.001, 0)
                            PT.ORyokuAll.lbr = funMarume(PT.ORyokuAll.zktl / PT.ORyokuAll.r, 0.001, 0)
                            PT.ORyokuAll.a = Ar
                            PT.ORyokuAll.zzz = maxzz
                            ' Jo.Kento方法 = 1 sends the record to set_strs_hs and any other value
                            ' to set_strs. The fourth argument is 0 with KuiPtn1 for ORyokuAll and
                            ' ORyoku1, and 1 with KuiPtn2 for OryokuTugi.
                            If Jo.Kento方法 = 1 Then
                                C型S型計算from鋼管式C__.set_strs_hs(Kento(SNa).Jou, RetuNum, PT.ORyokuAll, 0, Kui.KuiPtn1(RetuNum))
                            Else
                                C型S型計算from鋼管式C__.set_strs(Kento(SNa).Jou, RetuNum, PT.ORyokuAll, 0, Kui.KuiPtn1(RetuNum))
                            End If
                            ' The number of per-section records is FCnt, replaced by TugiFNo when
                            ' that is positive. For example, FCnt 4 with the joint in section 2
                            ' gives records for sections 0 and 1; TugiFNo 0 or -1 keeps 4.
                            PT.ORyoku1Num = PT.MoSn_1m.FCnt
                            If PT.MoSn_1m.TugiFNo > 0 Then
                                PT.ORyoku1Num = PT.MoSn_1m.TugiFNo
                            End If

                            ' For section j, LvUp is the first row numbered j and LvDn the first
                            ' row numbered j + 1. If no later section follows, LvDn falls back to
                            ' the last row.
                            For j As Integer = 0 To PT.ORyoku1Num - 1
                                For i As Integer = 0 To PT.MoSn_1m.N - 1
                                    If PT.MoSn_1m.FNo(i) = j Then
                                        PT.ORyoku1(j).LvUp = PT.MoSn_1m.DL(i)
                                        Exit For
                                    End If
                                Next i
                                For i As Integer = 0 To PT.MoSn_1m.N - 1
                                    If PT.MoSn_1m.FNo(i) = j + 1 Then
                                        PT.ORyoku1(j).LvDn = PT.MoSn_1m.DL(i)
                                        Exit For
                                    ElseIf i = PT.MoSn_1m.N - 1 Then
                                        PT.ORyoku1(j).LvDn = PT.MoSn_1m.DL(i)
                                    End If
                                Next i
                                PT.ORyoku1(j).jik1 = Kento(SNa).KuiV(WTSw)
                                Dim tmpMoMax As Double
                                tmpMoMax = 0
                                ' MmaxAL1 becomes the largest |Mo| among rows between LvDn and
                                ' LvUp, with a 0.0001 tolerance at both ends.
                                For i As Integer = 0 To PT.MoSn_1m.N - 1
                                    If PT.MoSn_1m.DL(i) <= PT.ORyoku1(j).LvUp + 0.0001 And PT.ORyoku1(j).LvDn - 0.0001 <= PT.MoSn_1m.DL(i) Then
                                        If tmpMoMax < Math.Abs(PT.MoSn_1m.Mo(i)) Then
                                            tmpMoMax = Math.Abs(PT.MoSn_1m.Mo(i))
                                        End If
                                        PT.ORyoku1(j).MmaxAL1 = tmpMoMax
                                    End If
                                Next i
                                If Kui.ZakutuPtn = 0 Then
                                    PT.ORyoku1(j).zktl = funMarume(PT.sh, 0.001, 0)
                                Else
                                    PT.ORyoku1(j).zktl = funMarume(PT.sh + 1 / PT.Beta(WTSw).AveBetakCal, 0.001, 0)
                                End If

                                If sn = 0 Then
                                    '腐食前
                                    Bd = PT.d(0)
                                    Ar = PT.a(0)
                                    Iz = PT.I_(0)
                                    maxzz = PT.Zz(0)
                                Else
                                    '腐食後
                                    'PT.継手位置DL・・・根入れ中の時999
                                    Bd = 99999.9999
                                    ' A section qualifies when its Lv下限 to Lv上限 range overlaps the
                                    ' record's LvDn to LvUp by more than 0.0001. The smallest d
                                    ' among qualifying sections supplies a, I_ and Zz.
                                    For i As Integer = 0 To PT.SouN - 1
                                        If PT.Lv下限(i) + 0.0001 <= PT.ORyoku1(j).LvUp Then
                                            'もしLv下限がLvUp以下なら
                                            If PT.ORyoku1(j).LvDn + 0.0001 <= PT.Lv上限(i) Then
                                                If Bd >= PT.d(i) Then
                                                    Bd = PT.d(i)
                                                    Ar = PT.a(i)
                                                    Iz = PT.I_(i)
                                                    maxzz = PT.Zz(i)
                                                End If
                                            End If
                                        End If
                                    Next i
                                End If
                                PT.ORyoku1(j).r = funMarume(Math.Sqrt(Iz / Ar), 0.001, 0)
                                PT.ORyoku1(j).lbr = funMarume(PT.ORyoku1(j).zktl / PT.ORyoku1(j).r, 0.001, 0)
                                PT.ORyoku1(j).a = Ar
                                PT.ORyoku1(j).zzz = maxzz
                                If Jo.Kento方法 = 1 Then
                                    C型S型計算from鋼管式C__.set_strs_hs(Kento(SNa).Jou, RetuNum, PT.ORyoku1(j), 0, Kui.KuiPtn1(RetuNum))
                                Else
                                    C型S型計算from鋼管式C__.set_strs(Kento(SNa).Jou, RetuNum, PT.ORyoku1(j), 0, Kui.KuiPtn1(RetuNum))
                                End If
                            Next j
                            ' OryokuTugi is filled only when KuiPtn2 of the column is not 3. Its
                            ' range collapses to the joint row's elevation, and its moment is |Mo|
                            ' at that row.
                            If Kui.KuiPtn2(RetuNum) <> 3 Then
                                PT.OryokuTugi.jik1 = Kento(SNa).KuiV(WTSw)
                                For i As Integer = 0 To PT.MoSn_1m.N - 1
                                    If i = PT.MoSn_1m.TNo Then
                                        PT.OryokuTugi.LvUp = PT.MoSn_1m.DL(i)
                                        PT.OryokuTugi.LvDn = PT.MoSn_1m.DL(i)
                                        PT.OryokuTugi.MmaxAL1 = Math.Abs(PT.MoSn_1m.Mo(i))
                                    End If
                                Next i
                                ' zktl = 0 makes lbr 0 for the joint record.
                                PT.OryokuTugi.zktl = 0
                                If sn = 0 Then
                                    '腐食前
                                    Bd = PT.d(0)
                                    Ar = PT.a(0)
                                    Iz = PT.I_(0)
                                    maxzz = PT.Zz(0)
                                Else
                                    '腐食後
                                    'PT.継手位置DL・・・根入れ中の時999
                                    Bd = 99999.9999
                                    ' Sections for the joint are those whose Lv下限 equals 継手位置DL
                                    ' within 0.0001; the smallest d among them wins.
                                    For i As Integer = 0 To PT.SouN - 1
                                        If Math.Abs(PT.Lv下限(i) - PT.継手位置DL) < 0.0001 Then
                                            '継手がなくなってなければ
                                            If Bd >= PT.d(i) Then
                                                Bd = PT.d(i)
                                                Ar = PT.a(i)
                                                Iz = PT.I_(i)
                                                maxzz = PT.Zz(i)
                                            End If
                                        End If
                                    Next i
                                End If
                                PT.OryokuTugi.r = funMarume(Math.Sqrt(Iz / Ar), 0.001, 0)
                                PT.OryokuTugi.lbr = funMarume(PT.OryokuTugi.zktl / PT.OryokuTugi.r, 0.001, 0)
                                PT.OryokuTugi.a = Ar
                                PT.OryokuTugi.zzz = maxzz
                                If Jo.Kento方法 = 1 Then
                                    C型S型計算from鋼管式C__.set_strs_hs(Kento(SNa).Jou, RetuNum, PT.OryokuTugi, 1, Kui.KuiPtn2(RetuNum))
                                Else
                                    C型S型計算from鋼管式C__.set_strs(Kento(SNa).Jou, RetuNum, PT.OryokuTugi, 1, Kui.KuiPtn2(RetuNum))
                                End If
                            End If
                            ' The records are written back into KuiDanmenCal, which the printing
                            ' below reads.
                            KuiDanmenCal(SNa, RetuNum, sn).Copy(PT)
                        Next RetuNum
                        PrintLine(FNumPdtPrn, "$1  L1.pfm")
                        PrintLine(FNumPdtPrn, "00  応力の算定")

                        ' When Kui.OuryokuPtn = 0, one table of ORyokuAll across columns is
                        ' printed under code 100. Otherwise one table is printed per section index
                        ' j, up to the largest ORyoku1Num of any column, with j passed as the
                        ' code.
                        If Kui.OuryokuPtn = 0 Then
                            Dim o(Kui.RetuN - 1) As Kyo構造体.応力Para
                            Dim sn As Integer = 1
                            For RetuNum As Integer = 0 To Kui.RetuN - 1
                                o(RetuNum).ini()
                                o(RetuNum).Copy(KuiDanmenCal(SNa, RetuNum, sn).ORyokuAll)
                            Next RetuNum
                            PrnKui.Prn応力(SNa, 100, o, FNumPdtPrn)
                        Else
                            Dim o(Kui.RetuN - 1) As Kyo構造体.応力Para
                            Dim sn As Integer = 1
                            Dim RSnum As Integer = 0
                            For RetuNum As Integer = 0 To Kui.RetuN - 1
                                ' RSnum is the largest ORyoku1Num over the columns, so a column
                                ' with fewer records is still copied for the higher j.
                                If RSnum < KuiDanmenCal(SNa, RetuNum, sn).ORyoku1Num Then
                                    RSnum = KuiDanmenCal(SNa, RetuNum, sn).ORyoku1Num
                                End If
                            Next RetuNum
                            For j As Integer = 0 To RSnum - 1
                                For RetuNum As Integer = 0 To Kui.RetuN - 1
                                    o(RetuNum).ini()
                                    o(RetuNum).Copy(KuiDanmenCal(SNa, RetuNum, sn).ORyoku1(j))
                                Next RetuNum
                                PrnKui.Prn応力(SNa, j, o, FNumPdtPrn)
                            Next j
                        End If

                        ' The joint table is printed under code 1000 only when Kui.ChkTugi()
                        ' returns 1, with OryokuTugi of every column.
                        If Kui.ChkTugi() = 1 Then   '継手があれば
                            Dim o(Kui.RetuN - 1) As Kyo構造体.応力Para
                            Dim sn As Integer = 1
                            For RetuNum As Integer = 0 To Kui.RetuN - 1
                                o(RetuNum).ini()
                                o(RetuNum).Copy(KuiDanmenCal(SNa, RetuNum, sn).OryokuTugi)
                            Next RetuNum
                            PrnKui.Prn応力(SNa, 1000, o, FNumPdtPrn)
                        End If
                    End If
                Next WTSw
                '----------------- CASE算定 ここまで  ------------------ 
                FileClose(FNumPdtPrn)
            End If
        Next SNa
        Return 0
    End Function

    ''' <summary>
    ''' Writes FNeire.pdt with one row per active case: available embedment, required embedment and
    ''' OK/OUT. It only considers RetuNum = 0 and reads the Xbetak(0) values that Prn検討ケース毎の算定CS
    ''' stores, so it has to run after that routine. Returns 0.
    ''' </summary>
    Function Prn根入れ長の検討CS()
        Dim DisL As Double
        Dim MaxNum As Integer
        Dim FNumPdtPrn As Integer
        Dim RetuNum As Integer = 0
        FNumPdtPrn = FreeFile()
        FileOpen(FNumPdtPrn, Kyo_PATH & "\FNeire.pdt", OpenMode.Output)
        PrintLine(FNumPdtPrn, "根入れ部の検討")
        PrintLine(FNumPdtPrn, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))
        PrintLine(FNumPdtPrn, "$M1 根入れ長の検討")
        PrintLine(FNumPdtPrn, "$1  L1.pfm")
        PrintLine(FNumPdtPrn, "$0  L1.pfm")
        ' The NeireALLHF header is printed once, and each active case adds one NeireALLHB row.
        PrintLine(FNumPdtPrn, "$0  NeireALLHF.PFM")
        For SNa As Integer = 0 To 9
            If Kento(SNa).Sw <> 0 Then
                Dim tmphs As Double
                PrintLine(FNumPdtPrn, "$0  NeireALLHB.PFM")
                PrintLine(FNumPdtPrn, "00  " & Kento(SNa).Name)
                ' The available length comes from the 腐食後 state and is compared with each state's
                ' Xbetak(0); the larger required length is printed. For example, 8.0 against 7.2
                ' and 7.9 prints 7.900 and OK, while 7.5 against the same values prints OUT.
                tmphs = KuiDanmenCal(SNa, RetuNum, 1).NeireL(0)
                Dim TmpXBetak(1) As Double
                Dim TmpNeireHnt(1) As Integer
                For jjj As Integer = 0 To 1
                    TmpXBetak(jjj) = KuiDanmenCal(SNa, RetuNum, jjj).Xbetak(0)
                    If tmphs >= TmpXBetak(jjj) Then
                        TmpNeireHnt(jjj) = 1
                    Else
                        TmpNeireHnt(jjj) = 0
                    End If
                Next jjj
                PrintLine(FNumPdtPrn, "01  " & Format(tmphs, "0.000"))
                PrintLine(FNumPdtPrn, "02  " & Format(Math.Max(TmpXBetak(0), TmpXBetak(1)), "0.000"))
                ' The product is 1 only when both states pass.
                If TmpNeireHnt(0) * TmpNeireHnt(1) = 1 Then
                    PrintLine(FNumPdtPrn, "03  " & "OK")
                Else
                    PrintLine(FNumPdtPrn, "03  " & "OUT")
                End If
            End If
        Next SNa
        FileClose(FNumPdtPrn)
        Return 0
    End Function

    ''' <summary>
    ''' Prints the load table (HENKEI1 and HENKEI2 layouts) for case KNo from Q(KNo, ii), ii 0 to
    ''' 20. It ends with a ΣQ row that shows the ZQ argument; no sum is formed here. Optional notes
    ''' follow for reduced 受働土圧 and for the 動水圧 supplement. Returns 0.
    ''' </summary>
    Function QHyou(ByVal KNo As Integer, ByVal RetuN As Integer, ByVal ZQ As Double, ByVal FNumPdt As Integer)
        Dim Drei_Flg As Integer = 0
        PrintLine(FNumPdt, "$1  L1.pfm")
        PrintLine(FNumPdt, "$H  HENKEI1.PFM")
        PrintLine(FNumPdt, "$0  HENKEI1.PFM")
        Dim i2 As Integer
        Dim [Type] As String
        ' Only load kinds with at least one component are printed. The Kento(KNo).Sw test gives
        ' the same result for every ii, so an inactive case gets only the ΣQ row.
        For ii As Integer = 0 To 20
            If Kento(KNo).Sw <> 0 AndAlso Q(KNo, ii).N >= 1 Then
                For i2 = 0 To Q(KNo, ii).N - 1
                    ' The last component row of each kind uses the /F variant of HENKEI2. For
                    ' example, a kind with N = 3 prints rows 1 and 2 plain and row 3 with /F.
                    If i2 = Q(KNo, ii).N - 1 Then
                        PrintLine(FNumPdt, "$0  HENKEI2.PFM/F")
                    Else
                        PrintLine(FNumPdt, "$0  HENKEI2.PFM")
                    End If
                    [Type] = ""
                    ' The kind label is written only on the first component row. Kinds 0, 1, 4, 6,
                    ' 8, 19 and 20 get an empty label.
                    If i2 = 0 Then
                        If ii = 2 Then
                            [Type] = "慣性力"
                        ElseIf ii = 3 Then
                            [Type] = "主働土圧"
                        ElseIf ii = 5 Then
                            [Type] = "受働土圧"
                        ElseIf ii = 7 Then
                            [Type] = "波圧"
                        ElseIf ii = 9 Then
                            [Type] = "静水圧"
                        ElseIf ii = 10 Then
                            [Type] = "動水圧"
                        ElseIf ii = 11 Then
                            [Type] = "他外力集中1"
                        ElseIf ii = 12 Then
                            [Type] = "他外力集中2"
                        ElseIf ii = 13 Then
                            [Type] = "他外力集中3"
                        ElseIf ii = 14 Then
                            [Type] = "他外力集中4"
                        ElseIf ii = 15 Then
                            [Type] = "他外力集中5"
                        ElseIf ii = 16 Then
                            [Type] = "他外力分布1"
                        ElseIf ii = 17 Then
                            [Type] = "他外力分布2"
                        ElseIf ii = 18 Then
                            [Type] = "他外力分布3"
                        End If
                        PrintLine(FNumPdt, "00  " & [Type])
                    End If
                    PrintLine(FNumPdt, "10  " & CStr(i2 + 1))
                    ' Drei_Flg records that a 受働土圧 component (ii = 5) was printed while
                    ' Doa.TeigenSw = 2. That adds the reduction note after the table; for example,
                    ' TeigenRitu 50 prints "50.0%".
                    If ii = 5 And Doa.TeigenSw = 2 Then
                        Drei_Flg = 1
                    End If
                    PrintLine(FNumPdt, "01  " & Format(Q(KNo, ii).PH(i2), "0.000"))
                    PrintLine(FNumPdt, "02  " & Format(Q(KNo, ii).hh(i2), "0.000"))
                    ' Rh is a per-kind value repeated on every component row, unlike PH, hh, dd,
                    ' d2 and Qq, which are indexed per component.
                    PrintLine(FNumPdt, "03  " & Format(Q(KNo, ii).Rh, "0.000"))
                    PrintLine(FNumPdt, "04  " & Format(Q(KNo, ii).dd(i2), "0.000"))
                    PrintLine(FNumPdt, "05  " & Format(Q(KNo, ii).d2(i2), "0.000"))
                    PrintLine(FNumPdt, "06  " & Format(Q(KNo, ii).Qq(i2), "0.000"))
                Next i2
            End If
        Next ii
        ' The closing ΣQ row reuses the /F layout with only codes 00 and 06 filled.
        PrintLine(FNumPdt, "$0  HENKEI2.PFM/F")
        PrintLine(FNumPdt, "00  ΣQ")
        Dim Siyo As Integer = 0
        Dim ZsumQ As Double = 0
        PrintLine(FNumPdt, "06  " & Format(ZQ, "0.000"))
        PrintLine(FNumPdt, "$H")
        If Drei_Flg = 1 Then
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "00   受働土圧のHは計算値を" & Format(Doa.TeigenRitu, "0.0") & "%に低減した値を用いる")
        End If

        Dim i As Integer
        ' The 動水圧 supplement needs more than one 動水圧 component (ii = 10) and more than one
        ' PdwHosoku point. With a single point, nothing is printed.
        If Q(KNo, 10).N > 1 And PdwHosoku(KNo).N > 1 Then
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "00   動水圧補足表 (H=1/2・pdw・Δy)")
            PrintLine(FNumPdt, "$H  HENKEI1D.PFM")
            PrintLine(FNumPdt, "$0  HENKEI1D.PFM")
            For i = 0 To PdwHosoku(KNo).N - 1
                If i = PdwHosoku(KNo).N - 1 Then
                    PrintLine(FNumPdt, "$0  HENKEI2D.PFM/F")
                Else
                    PrintLine(FNumPdt, "$0  HENKEI2D.PFM")
                End If
                PrintLine(FNumPdt, "00  " & Format(PdwHosoku(KNo).y(i), "0.000"))
                PrintLine(FNumPdt, "01  " & Format(PdwHosoku(KNo).Pdw(i), "0.000"))
            Next i
            PrintLine(FNumPdt, "$H")
        End If

        Return 0
    End Function

    ''' <summary>
    ''' For each column j and both states, computes the displacement through
    ''' C型S型計算from鋼管式C__.Chan_変位 and prints a Y_HENI31 block. The results are stored in
    ''' KuiDanmenCal(KNo, j, sn).Henni(WTSw). Inputs are rescaled before the call, and the print
    ''' lines divide them back. Returns 0.
    ''' </summary>
    Function Prn変位量チャン(ByVal KNo As Integer, ByVal WTSw As Integer, ByVal FNumPdt As Integer)
        Dim sn As Integer
        Dim state(1) As String
        state(0) = "腐食前"
        state(1) = "腐食後"
        PrintLine(FNumPdt, "$1  L1.pfm")
        PrintLine(FNumPdt, "00  杭変位量")
        '変位量
        PrintLine(FNumPdt, "$0  Y_HENI11.PFM    HENI_Z.PZK")
        If Jo.Kento方法 = 1 Then
            PrintLine(FNumPdt, "$0  L2.pfm")
            PrintLine(FNumPdt, "01   ※ 変位量の算定については特性値で行っております")
        End If
        ' One block is printed per column and state. With Kui.RetuN = 2 that makes four blocks,
        ' 腐食前 then 腐食後 for each column.
        For j As Integer = 0 To Kui.RetuN - 1
            For sn = 0 To 1        '=0:腐食前 =1:腐食後
                Dim KC As Kyo構造体.KuiDanmenPara
                KC.ini(KuiDanmenCal(KNo, j, sn).SouN)
                KC.Copy(KuiDanmenCal(KNo, j, sn))
                Dim i As Integer
                Dim Dltt As Double
                Dim Rei As Double
                Dim EssPar As Double
                Dim Kankaku As Double = Kui.JyudanKankaku
                Dim Es As Double = Kui.Es * 100
                Dim KKI As Double
                Dim tmpMinBDHoseibi As Double

                ' KKI comes from section 0 for 腐食前. For 腐食後 it comes from the smallest-d section
                ' before the first one with TugiTeFlg = 1, with ties going to the later section.
                If sn = 0 Then
                    tmpMinBDHoseibi = KC.d(0)
                    KKI = KC.I_(0)
                Else
                    'PT.継手位置DL・・・根入れ中の時999
                    tmpMinBDHoseibi = 99999.9999
                    For i = 0 To KC.SouN - 1
                        If KC.TugiTeFlg(i) = 1 Then
                            Exit For
                        End If

                        If tmpMinBDHoseibi >= KC.d(i) Then
                            tmpMinBDHoseibi = KC.d(i)
                            KKI = KC.I_(i)
                        End If
                    Next i
                End If
                ' For Chan_変位, I_ is scaled by 10^8, β by 0.01, KuiY by 100 and Es by 100. The
                ' print lines reverse all of these except I_. For example, KuiY 2.5 is passed as
                ' 250 and printed as "2.500".
                KKI = KKI * (10 ^ 8)

                EssPar = KC.Beta(WTSw).AveBetakCal * 0.01
                Rei = Kento(KNo).KuiY(WTSw) * 100
                Dltt = Kento(KNo).KuiH(WTSw)
                Dim ZQ As Double = 0
                Dim Q0 As Double = 0
                Dim Rh As Double = 0
                Dim DLt1 As Double = 0
                Dim DLt2 As Double = 0
                Dim DLt3 As Double = 0
                Dim ZDlt As Double = 0

                ' Chan_変位 returns the verdict, where 1 prints ≦ and OK. It fills ZQ, Q0, Rh, DLt1
                ' to DLt3 and ZDlt through its remaining arguments.
                Dim hnt As Integer = C型S型計算from鋼管式C__.Chan_変位(KNo, Es, KKI, EssPar, Rei, Dltt, Kankaku, ZQ, Q0, Rh, DLt1, DLt2, DLt3, ZDlt)
                ' The load table is printed once, before the first block, using the ZQ of column
                ' 0, 腐食前.
                If j = 0 And sn = 0 Then
                    QHyou(KNo, j, ZQ, FNumPdt)
                End If
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "$R  17")
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "00  " & state(sn))
                PrintLine(FNumPdt, "$0  Y_HENI31.PFM")
                PrintLine(FNumPdt, "50  " & Format(ZQ, "0.000"))
                PrintLine(FNumPdt, "51  " & Format(Kankaku, "0.000"))
                PrintLine(FNumPdt, "00  " & Format(EssPar * 100, "0.000000"))
                PrintLine(FNumPdt, "01  " & Format(Rei / 100, "0.000"))
                PrintLine(FNumPdt, "02  " & Format(Dltt, "0.000"))
                PrintLine(FNumPdt, "98  " & Format(Es / 100, "0.000"))
                PrintLine(FNumPdt, "03  " & Format(KKI, "0"))
                PrintLine(FNumPdt, "04  " & Format(DLt1, "0.000"))
                PrintLine(FNumPdt, "07  " & Format(Q0, "0.000"))
                ' Rh comes back on the scaled basis, so it is divided by 100 both here and when
                ' stored.
                PrintLine(FNumPdt, "05  " & Format(Rh / 100, "0.000"))
                PrintLine(FNumPdt, "06  " & Format(DLt2, "0.000"))
                PrintLine(FNumPdt, "08  " & Format(DLt3, "0.000"))
                PrintLine(FNumPdt, "09  " & Format(ZDlt, "0.000"))
                PrintLine(FNumPdt, "12  " & Format(Kui.Henni(Kento(KNo).Jou), "0.000"))
                If hnt = 1 Then
                    PrintLine(FNumPdt, "11  ≦")
                    PrintLine(FNumPdt, "13  OK")
                Else
                    PrintLine(FNumPdt, "11  ＞")
                    PrintLine(FNumPdt, "13  OUT")
                End If
                ' The results go into the working copy KC and are written into KuiDanmenCal by the
                ' Copy after them.
                KC.Henni(WTSw).Hnt = hnt
                KC.Henni(WTSw).Dlt1 = DLt1
                KC.Henni(WTSw).Dlt2 = DLt2
                KC.Henni(WTSw).Dlt3 = DLt3
                KC.Henni(WTSw).ZDlt = ZDlt
                KC.Henni(WTSw).ZQ = ZQ
                KC.Henni(WTSw).Q0 = Q0
                KC.Henni(WTSw).Rh = Rh / 100
                KuiDanmenCal(KNo, j, sn).Copy(KC)
            Next sn
        Next j
        Return 0
    End Function
End Module
