' Writes the pile embedment-length section of a report as directive lines ("$0 file.pfm", "$R n")
' and numbered field lines to an open file, for each pile column and for both states in Fuku. The
' work is driven by shared Kui settings and by the section data in KuiDanmenCal. When Kui.NeirePtn
' is 0, it computes, for each layer, thickness times a per-layer coefficient. It accumulates these
' products against the target Kui.NeireX, prints the layer table and an OK/OUT verdict, and writes
' the results back into KuiDanmenCal. Otherwise it prints only a summary built from values already
' stored there.
Partial Module PrnKui

#Region "杭のパイルの根入れ長 公式　複数列"


    ''' <summary>
    ''' FNumPdt must be an open file number for PrintLine. KNo selects the first index of
    ''' KuiDanmenCal. WTSw is used only in the summary branch. The result is always 0.
    ''' </summary>
    Public Function Prn根入れ長(ByVal KPSw As Integer, ByVal KNo As Integer, ByVal WTSw As Integer, ByVal FNumPdt As Integer) As Object

        ' KPSw only changes the directive prefix of the opening layout line, "$1" when it is 1 and
        ' "$0" otherwise.
        If KPSw = 1 Then
            PrintLine(FNumPdt, "$1  L2.pfm")
        Else
            PrintLine(FNumPdt, "$0  L2.pfm")
        End If
        PrintLine(FNumPdt, "00  杭の根入れ長")


        Dim Retu(2) As String
        Dim i, j As Integer

        ' For Kui.KentoPtn 2, 3 or 4 the column labels are blank. Otherwise they number the
        ' columns, with three labels available.
        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Or Kui.KentoPtn = 2 Then
            For j = 0 To 2
                Retu(j) = ""
            Next

        Else

            For j = 0 To 2
                Retu(j) = CStr(j + 1) & "列目"
            Next j

        End If

        ' Indexed by DanKKhk (0 or 1) when labelling each block.
        Dim Fuku(1) As String
        Fuku(0) = "腐食前"
        Fuku(1) = "腐食後"

        Dim SwitchX As Integer
        SwitchX = 0

        ' Kutugae(i) is 1 for columns where Kui.ChkTugiNeire(i) holds. Those columns are the only
        ' ones that get the second (joint position) pass. SwitchX becomes 1 if any column
        ' qualifies, which adds the second target line to the formula header.
        Dim Kutugae(Kui.RetuN - 1) As Integer

        For i = 0 To Kui.RetuN - 1

            Kutugae(i) = 0

            If Kui.ChkTugiNeire(i) Then
                Kutugae(i) = 1
                SwitchX = 1
            End If

        Next i

        PrintLine(FNumPdt, "$0  L1.pfm")  '　半改行
        PrintLine(FNumPdt, "00  杭の根入れ長は以下の方式により算出する")

        If Kui.NeirePtn = 0 Then
            PrintLine(FNumPdt, "$0  KU_NEI00.PFM")
            PrintLine(FNumPdt, "00  " & Format(Kui.NeireX(0), "0.00"))
            PrintLine(FNumPdt, "01  根入れ長")

            If SwitchX = 1 Then
                PrintLine(FNumPdt, "$0  KU_NEI00.PFM")

                PrintLine(FNumPdt, "00  " & Format(Kui.NeireX(1), "0.00"))
                PrintLine(FNumPdt, "01  継手位置")
            End If

            PrintLine(FNumPdt, "$0  KU_NEI0.PFM      KU_NEI0.PZK")

            PrintLine(FNumPdt, "$0  L1.pfm")  '　半改行

            Dim OkNgK As Integer
            Dim TukagaeFlg As Integer
            Dim MidasiFlg As Integer
            Dim DanmenK As New KuiDanmenPara
            Dim RetuK As Integer
            Dim DanKKhk As Integer
            Dim KeisanK As Integer

            Dim Heisa(1) As Double
            Dim MeniKhk(1) As Double

            ' Pass 0 checks against Kui.NeireX(0). Pass 1 checks against Kui.NeireX(1) and runs
            ' only for columns flagged in Kutugae. MidasiFlg makes the heading print once per
            ' pass.
            For TukagaeFlg = 0 To 1

                MidasiFlg = 1

                For RetuK = 0 To Kui.RetuN - 1

                    If TukagaeFlg = 1 And Kutugae(RetuK) = 0 Then Continue For

                    For DanKKhk = 0 To 1

                        ' The working copy is sized by the stored layer count before copying, so
                        ' the per-layer arrays below can be dimensioned from DanmenK.SouN.
                        DanmenK.ini(KuiDanmenCal(KNo, RetuK, DanKKhk).SouN)
                        DanmenK.Copy(KuiDanmenCal(KNo, RetuK, DanKKhk))

                        ' KeisanK 0 builds the length needed to reach the target and stops at the
                        ' layer that reaches it. KeisanK 1 sums every counted layer.
                        For KeisanK = 0 To 1

                            '層数分Dim

                            Dim hb(DanmenK.SouN - 1) As Double
                            Dim heisTotBKhklKhk(DanmenK.SouN - 1) As Double
                            Dim BKhk(DanmenK.SouN - 1) As Double
                            Dim DhklKhk(DanmenK.SouN - 1) As Double
                            Dim BetaKei(DanmenK.SouN - 1) As Double
                            Dim lKeihklKhk(DanmenK.SouN - 1) As Double
                            Dim lKei(DanmenK.SouN - 1) As Double
                            Dim HeisTotKhk(DanmenK.SouN - 1) As Double

                            Heisa(KeisanK) = 0
                            MeniKhk(KeisanK) = 0

                            ' OkNgK counts the layers actually stored. The arrays are filled
                            ' compactly, so skipped layers leave no gaps and the table loop runs 0
                            ' to OkNgK-1.
                            OkNgK = 0

                            For i = 0 To DanmenK.SouN - 1

                                ' Layers whose DosouFlg is 0 are left out of both sums and the
                                ' table.
                                If DanmenK.DosouFlg(i) <> 0 Then

                                    ' In the joint-position pass, summation stops before the first
                                    ' layer flagged by TugiTeFlg. This applies to the KeisanK 1
                                    ' total as well.
                                    If TukagaeFlg = 1 AndAlso DanmenK.TugiTeFlg(i) = 1 Then Exit For

                                    hb(OkNgK) = DanmenK.l(i)

                                    BKhk(OkNgK) = DanmenK.Khk(i)
                                    DhklKhk(OkNgK) = DanmenK.d(i)
                                    lKeihklKhk(OkNgK) = DanmenK.I_(i)
                                    BetaKei(OkNgK) = DanmenK.E(i)
                                    lKei(OkNgK) = DanmenK.bek(i)
                                    ' Each row's product is thickness times lKei, passed through
                                    ' funMarume before it is accumulated.
                                    heisTotBKhklKhk(OkNgK) = funMarume(hb(OkNgK) * lKei(OkNgK), 0.000001, 0)

                                    ' The totals are saved before adding this layer, so the
                                    ' crossing layer can be rebuilt from them.
                                    Dim tmpHeisaKu2 = Heisa(KeisanK)
                                    Dim tmpMeniKhk2 = MeniKhk(KeisanK)

                                    Heisa(KeisanK) += hb(OkNgK)
                                    MeniKhk(KeisanK) += heisTotBKhklKhk(OkNgK)
                                    HeisTotKhk(OkNgK) = MeniKhk(KeisanK)

                                    If KeisanK = 0 Then

                                        ' When this layer pushes the sum to the target, its
                                        ' thickness is regrown from 0 in 0.001 steps until the
                                        ' target is just reached. Example, ignoring rounding: with
                                        ' a target of 1.0, layer 1 has 2.0 × 0.3 = 0.6 and layer 2
                                        ' has 3.0 × 0.25. The stepping stops at about hb = 1.600
                                        ' (0.6 + 0.4). That gives Heisa(0) of about 3.600.
                                        If MeniKhk(KeisanK) >= Kui.NeireX(TukagaeFlg) Then
                                            hb(OkNgK) = 0
                                            Do
                                                hb(OkNgK) += 0.001
                                                heisTotBKhklKhk(OkNgK) = funMarume(hb(OkNgK) * lKei(OkNgK), 0.000001, 0)
                                                Heisa(KeisanK) = tmpHeisaKu2 + hb(OkNgK)
                                                MeniKhk(KeisanK) = tmpMeniKhk2 + heisTotBKhklKhk(OkNgK)
                                                HeisTotKhk(OkNgK) = MeniKhk(KeisanK)
                                            Loop Until MeniKhk(KeisanK) >= Kui.NeireX(TukagaeFlg)
                                            ' The crossing layer is counted, and no deeper layers
                                            ' are read for the KeisanK 0 result.
                                            OkNgK += 1
                                            Exit For
                                        Else
                                            OkNgK += 1
                                        End If
                                    Else
                                        OkNgK += 1

                                    End If

                                End If
                            Next
                            ' The "$R" count grows with the number of table rows. It adds 8 when
                            ' the heading is printed with this block, 6 otherwise, and 11 for the
                            ' KeisanK 1 block.
                            If KeisanK = 0 Then
                                If MidasiFlg = 1 Then
                                    PrintLine(FNumPdt, "$R  " & CStr(OkNgK + 8))
                                Else
                                    PrintLine(FNumPdt, "$R  " & CStr(OkNgK + 6))
                                End If
                            Else
                                PrintLine(FNumPdt, "$R  " & CStr(OkNgK + 11))
                            End If

                            If MidasiFlg = 1 Then
                                PrintLine(FNumPdt, "$0  L2.pfm")
                                If TukagaeFlg = 0 Then
                                    PrintLine(FNumPdt, "01   杭の根入れ長の照査")
                                Else
                                    PrintLine(FNumPdt, "01   杭の継手位置の照査")
                                End If
                                MidasiFlg = 0
                            End If

                            ' The column and state label is printed once per state, ahead of the
                            ' KeisanK 0 table only.
                            If KeisanK = 0 Then
                                PrintLine(FNumPdt, "$0  L1.pfm")  '　半改行
                                PrintLine(FNumPdt, "00    " & Retu(RetuK) & "[" & Fuku(DanKKhk) & "]")
                            End If
                            PrintLine(FNumPdt, "$0  L2.pfm")

                            If KeisanK = 0 Then
                                PrintLine(FNumPdt, "01    計算長")
                            Else
                                PrintLine(FNumPdt, "01    根入れ長")
                            End If


                            PrintLine(FNumPdt, "$0  ZBetaTF.pfm")
                            PrintLine(FNumPdt, "00  " & Format(Kui.NeireX(TukagaeFlg), "0.00"))

                            For i = 0 To OkNgK - 1

                                PrintLine(FNumPdt, "$0  ZBetaTB.pfm")
                                PrintLine(FNumPdt, "00  " & CStr(i + 1) & " ")
                                PrintLine(FNumPdt, "01  " & Format(hb(i), "0.000"))
                                PrintLine(FNumPdt, "02  " & Format(BKhk(i), "0.0"))
                                PrintLine(FNumPdt, "03  " & Format(DhklKhk(i), "0.00000"))

                                Dim keta1x10 As Double
                                Dim ketasu1 As Integer

                                ' Marume.Keta10 splits the value into a mantissa and an exponent.
                                ' The exponent is printed between the $U and $Z markers.
                                Marume.Keta10(BetaKei(i), keta1x10, ketasu1)

                                PrintLine(FNumPdt, "04  " & Format(keta1x10, "0.000") & "x10$U" & CStr(ketasu1) & "$Z")

                                Dim keta2x10 As Double
                                Dim ketasu2 As Integer

                                Marume.Keta10(lKeihklKhk(i), keta2x10, ketasu2)

                                PrintLine(FNumPdt, "05  " & Format(keta2x10, "0.00000") & "x10$U" & CStr(ketasu2) & "$Z")
                                PrintLine(FNumPdt, "06  " & Format(lKei(i), "0.000000"))
                                PrintLine(FNumPdt, "07  " & Format(HeisTotKhk(i), "0.000000"))
                            Next


                            ' The total row shows the summed thickness and the summed products for
                            ' the current KeisanK.
                            PrintLine(FNumPdt, "$0  ZBetaTB.pfm")
                            PrintLine(FNumPdt, "00  合計")
                            PrintLine(FNumPdt, "01  " & Format(Heisa(KeisanK), "0.000"))
                            PrintLine(FNumPdt, "07  " & Format(MeniKhk(KeisanK), "0.000000"))

                        Next KeisanK
                        ' The verdict compares the full sum MeniKhk(1) with the target. Heisa(0)
                        ' from the KeisanK 0 run is printed as the resulting length only when the
                        ' verdict is OK.
                        PrintLine(FNumPdt, "$0  ZBetaTOK.pfm")
                        PrintLine(FNumPdt, "02  " & Format(MeniKhk(1), "0.000000"))
                        PrintLine(FNumPdt, "04  " & Format(Kui.NeireX(TukagaeFlg), "0.00"))
                        PrintLine(FNumPdt, "10  " & Format(DanmenK.NeireL(TukagaeFlg), "0.000"))

                        If MeniKhk(1) >= Kui.NeireX(TukagaeFlg) Then
                            ' OkNgK is reused here as the verdict, 1 for OK and 0 for OUT. This is
                            ' the value saved in NeireHnt.
                            OkNgK = 1
                            PrintLine(FNumPdt, "03  ≧")
                            PrintLine(FNumPdt, "05  OK")
                            PrintLine(FNumPdt, "11  " & Format(Heisa(0), "0.000"))
                        Else
                            OkNgK = 0
                            PrintLine(FNumPdt, "03  ＜")
                            PrintLine(FNumPdt, "05  OUT")
                            PrintLine(FNumPdt, "11    ---")
                        End If

                        ' These stored values are the ones the other branch later reads. The copy
                        ' back on the next statement updates the shared KuiDanmenCal entry in
                        ' place.
                        DanmenK.NeireZBetaT(TukagaeFlg) = MeniKhk(1)
                        DanmenK.Xbetak(TukagaeFlg) = Heisa(0)
                        DanmenK.NeireHnt(TukagaeFlg) = OkNgK

                        KuiDanmenCal(KNo, RetuK, DanKKhk).Copy(DanmenK)

                    Next DanKKhk
                Next RetuK
            Next TukagaeFlg

        Else

            ' This branch prints the L ≧ target/β form and computes nothing. It reads NeireL,
            ' Xbetak and NeireHnt already held in KuiDanmenCal. This function sets Xbetak and
            ' NeireHnt only in the NeirePtn 0 branch.
            PrintLine(FNumPdt, "$0  L1.pfm")  '　半改行
            PrintLine(FNumPdt, "00   L ≧ " & Format(Kui.NeireX(0), "0.00") & "/β ・・・根入れ長")

            If SwitchX = 1 Then
                PrintLine(FNumPdt, "$0  L1.pfm")  '　半改行
                PrintLine(FNumPdt, "00   L ≧ " & Format(Kui.NeireX(1), "0.00") & "/β ・・・継手位置")
            End If

            PrintLine(FNumPdt, "$0  L1.pfm")  '　半改行

            Dim TukagaeFlg2 As Integer
            Dim MidasiFlg2 As Integer
            Dim RetuK2 As Integer
            Dim DanKKhk2 As Integer
            Dim DanmenK2 As New KuiDanmenPara

            For TukagaeFlg2 = 0 To 1

                MidasiFlg2 = 1

                For RetuK2 = 0 To Kui.RetuN - 1

                    If TukagaeFlg2 = 1 And Kutugae(RetuK2) = 0 Then Continue For

                    ' The "$R" count is 7 for the block that carries the pass heading and 5 for
                    ' later columns.
                    If MidasiFlg2 = 1 Then
                        PrintLine(FNumPdt, "$R  " & CStr(7))
                    Else
                        PrintLine(FNumPdt, "$R  " & CStr(5))
                    End If

                    If MidasiFlg2 = 1 Then
                        PrintLine(FNumPdt, "$0  L2.pfm")
                        If TukagaeFlg2 = 0 Then
                            PrintLine(FNumPdt, "00   杭の根入れ長の照査")
                        Else
                            PrintLine(FNumPdt, "00   杭の継手位置の照査")
                        End If
                        MidasiFlg2 = 0
                    End If

                    For DanKKhk2 = 0 To 1

                        PrintLine(FNumPdt, "$0  L1.pfm")  '　半改行
                        PrintLine(FNumPdt, "00   " & Retu(RetuK2) & "[" & Fuku(DanKKhk2) & "]")

                        DanmenK2.ini(KuiDanmenCal(KNo, RetuK2, DanKKhk2).SouN)
                        DanmenK2.Copy(KuiDanmenCal(KNo, RetuK2, DanKKhk2))

                        PrintLine(FNumPdt, "$0  LXBetaF.pfm")
                        PrintLine(FNumPdt, "00  " & Format(Kui.NeireX(TukagaeFlg2), "0.00"))

                        PrintLine(FNumPdt, "$0  LXBetaB.pfm")
                        ' WTSw chooses which Beta entry supplies the average β shown.
                        PrintLine(FNumPdt, "00  " & Format(DanmenK2.Beta(WTSw).AveBetakCal, "0.000000"))
                        PrintLine(FNumPdt, "01  " & Format(DanmenK2.NeireL(TukagaeFlg2), "0.000"))
                        PrintLine(FNumPdt, "03  " & Format(DanmenK2.Xbetak(TukagaeFlg2), "0.000"))

                        ' NeireHnt must be 0 or 1. It maps 0 to OUT and 1 to OK.
                        Dim HanteiMoji() As String = {"OUT", "OK"}

                        PrintLine(FNumPdt, "04  " & HanteiMoji(DanmenK2.NeireHnt(TukagaeFlg2)))
                        PrintLine(FNumPdt, "$0  L1.pfm")  '　半改行

                    Next DanKKhk2
                Next RetuK2
            Next TukagaeFlg2

        End If

        ' No result is produced beyond the printed lines and the KuiDanmenCal updates, so the
        ' return value carries no information.
        Return 0

    End Function

#End Region


End Module
