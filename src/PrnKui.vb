' Writes the pile-calculation report as a print-data file named DKouzai.pdt in the Kyo_PATH
' folder. The sections are, in order: a title, a condition diagram for each active load case, the
' design conditions, section constants per row before corrosion and per-layer constants after
' corrosion. Last comes either the ground spring coefficients or the lateral resistance constants
' Kc/Ks. Each output line is either a "$" directive that names a form file or a two-digit field
' number followed by its value. Data is read from the Kui settings and the KuiDanmenFBf,
' KuiDanmenFAf and KuiDanmenCal arrays, so these must already hold computed results. The three
' load cases are filtered through KyoComFunc.Get_Jou, and a case is skipped when that gives a
' negative value.
Option Strict Off
Option Explicit On 

Partial Module PrnKui
    ''' <summary>
    ''' Builds the whole file in one pass and returns 0 when it finishes; the WJyo argument is not
    ''' read anywhere in the body.
    ''' </summary>
    Public Function Prn杭の算定Old(Optional ByVal WJyo As Integer = -1) As Object
        '------------------------------------------------
        '印刷データ作成() 

        Dim fno As Integer
        Dim Sw As Integer
        Dim Moji1 As String
        Dim Kouhou(0 To 3) As String
        Dim Keijyo1(0 To 3) As String
        Dim JyoMoji() As String
        Dim KhMoji() As String
        Dim Retu As Integer
        Dim KuiNo As Integer
        Dim Jyou As Integer
        Dim Jyou2 As Integer
        Dim Moji As String
        Dim SoKaisou As Integer
        Dim KentoNo As Integer
        Dim iJyoNo As Integer
        Dim CsNo As Integer

        ' FileOpen in Output mode creates the file or truncates an existing one, so each call
        ' replaces the previous report; the file number is released only by FileClose at the end.
        fno = FreeFile()
        FileOpen(fno, Kyo_PATH & "\" & "DKouzai.pdt", OpenMode.Output)

        'タイトル
        PrintLine(fno, "杭の算定")
        PrintLine(fno, CalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))
        PrintLine(fno, "$N0 検討条件図")

        ' Loop indices 0..2 follow the order of JyoMoji (常時, 地震時, 異常時), but prn検討条件図 receives the
        ' mapped value from Get_Jou, not the loop index.
        For Jyou = 0 To 2
            Jyou2 = KyoComFunc.Get_Jou(Jyou)
            If Jyou2 = -1 Then GoTo zkui
            prn検討条件図(fno, Jyou2)
zkui:
        Next Jyou

        PrintLine(fno, "$N0 ---杭の算定---")
        PrintLine(fno, "$0  L1.pfm")
        PrintLine(fno, "$M1 杭の諸元")

        PrintLine(fno, "$0  L1.pfm")
        PrintLine(fno, "$0  L2.pfm")
        PrintLine(fno, "00   設計条件")

        Moji = ""
        JyoMoji = New String() {"常時", "地震時", "異常時"}

        ' KouzaiPtn 0 selects steel pipe material names and any other value selects H-beam names.
        ' Index 3 is "なし", and the later code treats a joint pattern of 3 as a row without a
        ' joint.
        If Kui.KouzaiPtn = 0 Then
            Moji = Moji & "鋼管杭:"
            Keijyo1(0) = "SKK400"
            Keijyo1(1) = "SKK490"
            Keijyo1(2) = "HT570PC"
            Keijyo1(3) = "なし"
        Else
            Moji = Moji & "H型鋼杭:"
            Keijyo1(0) = "SHK400M"
            Keijyo1(1) = "SHK490M"
            Keijyo1(2) = "HT570PC"
            Keijyo1(3) = "なし"
        End If

        Kouhou(0) = "打込工法(打撃工法)"
        Kouhou(1) = "打込工法(バイブロハンマ工法)"
        Kouhou(2) = "中堀工法"
        Kouhou(3) = "埋め込み杭"

        For Retu = 0 To Kui.RetuN - 1
            Moji = ""

            ' The "n列目:" prefix is added only when there is more than one row, so a single-row
            ' pile prints just the material and joint text.
            If Kui.RetuN > 1 Then
                Moji = Moji & CStr(Retu + 1) & "列目:"
            End If

            ' KuiPtn1 and KuiPtn2 index Keijyo1 directly, so each must be in 0..3 or the lookup
            ' throws.
            Moji = Moji & Keijyo1(Kui.KuiPtn1(Retu))
            Moji = Moji & " 継手 "
            Moji = Moji & Keijyo1(Kui.KuiPtn2(Retu))

            ' The first row uses the header form, which also carries the caption in field 00;
            ' later rows use the body form so that they stack under it.
            If Retu = 0 Then
                PrintLine(fno, "$0  KUI_H001H.PFM")
                PrintLine(fno, "00   杭の種類")
            Else
                PrintLine(fno, "$0  KUI_H001B.PFM")
            End If

            PrintLine(fno, "01  " & Moji)

        Next Retu

        PrintLine(fno, "$0  KUI_H001B.PFM/F")
        PrintLine(fno, "00   打設工法")
        ' Siji_DasetuPtn indexes Kouhou directly and must be in 0..3.
        PrintLine(fno, "01  " & Kouhou(Kui.Siji_DasetuPtn))

        PrintLine(fno, "$0  KUI_H001B.PFM/F")
        PrintLine(fno, "00   ヤング係数(杭)")
        ' {0,6:0.0} right-aligns the value in six characters with one decimal; for example 200
        ' prints as " 200.0".
        PrintLine(fno, "01  " & String.Format("{0,6:0.0}", Kui.Es) & "kN/mm$U2$Z")

        PrintLine(fno, "$0  KUI_H001B.PFM/F")
        PrintLine(fno, "00   ヤング係数(コンクリート)")
        PrintLine(fno, "01  " & String.Format("{0,6:0.0}", Kui.Ec) & "kN/mm$U2$Z")

        ' Picks the first active load case. If none is active, iJyoNo keeps its default of 0. This
        ' index selects the pre-corrosion section data in KuiDanmenFBf for every row below.
        For Jyou = 0 To 2
            If KyoComFunc.Get_Jou(Jyou) >= 0 Then
                iJyoNo = Jyou
                Exit For
            End If
        Next Jyou

        PrintLine(fno, "$0  L1.pfm")
        PrintLine(fno, "$0  L2.pfm")
        PrintLine(fno, "00   杭１本あたりの諸定数(腐食前)")

        Moji1 = "-----"
        Sw = 0

        ' Sw becomes 1 as soon as any row has a joint pattern other than 3. For steel pipe this
        ' chooses the T form over the N form, and the row count is appended to the name. For
        ' example, two rows with a joint give "K諸定数T2.PFM".
        For KuiNo = 0 To Kui.RetuN - 1
            If Kui.KuiPtn2(KuiNo) <> 3 Then
                Sw = 1
                Exit For
            End If
        Next KuiNo

        If Kui.KouzaiPtn = 0 Then
            If Sw = 0 Then
                PrintLine(fno, "$0  K諸定数N" & Kui.RetuN & ".PFM")
            Else
                PrintLine(fno, "$0  K諸定数T" & Kui.RetuN & ".PFM")
            End If
        Else
            PrintLine(fno, "$0  K諸定数H" & Kui.RetuN & ".PFM")
        End If

        ' The form always has three row columns, so rows from RetuN up to 2 are filled with
        ' "-----". Each quantity uses a base field number plus the row index. For example, the
        ' second row (KuiNo 1) writes its scaled K_GaikeiValue to field 04 and its length to field
        ' 07.
        For KuiNo = 0 To 2
            PrintLine(fno, Format(KuiNo, "00") & "  " & CStr(KuiNo + 1) & "列目")

            If KuiNo < Kui.RetuN Then
                ' Stored values are scaled by 1000 before printing; for example 0.8 prints as "
                ' 800.0".
                PrintLine(fno, Format(KuiNo + 3, "00") & "  " & String.Format("{0,8:0.0}", Kui.K_GaikeiValue(KuiNo) * 1000))
            Else
                PrintLine(fno, Format(KuiNo + 3, "00") & "  " & Moji1)
            End If

            If KuiNo < Kui.RetuN Then
                PrintLine(fno, Format(KuiNo + 6, "00") & "  " & String.Format("{0,8:0.000}", Kui.KuiChou(KuiNo)))
            Else
                PrintLine(fno, Format(KuiNo + 6, "00") & "  " & Moji1)
            End If

            If KuiNo < Kui.RetuN Then
                PrintLine(fno, Format(KuiNo + 39, "00") & "  " & String.Format("{0,8:0.0}", Kui.H_Takasa(KuiNo) * 1000))
            Else
                PrintLine(fno, Format(KuiNo + 39, "00") & "  " & Moji1)
            End If

            If KuiNo < Kui.RetuN Then
                PrintLine(fno, Format(KuiNo + 42, "00") & "  " & String.Format("{0,8:0.0}", Kui.H_Haba(KuiNo) * 1000))
            Else
                PrintLine(fno, Format(KuiNo + 42, "00") & "  " & Moji1)
            End If

            If KuiNo < Kui.RetuN Then
                PrintLine(fno, Format(KuiNo + 45, "00") & "  " & String.Format("{0,8:0.0}", Kui.H_Web(KuiNo) * 1000))
            Else
                PrintLine(fno, Format(KuiNo + 45, "00") & "  " & Moji1)
            End If

            If KuiNo < Kui.RetuN Then
                PrintLine(fno, Format(KuiNo + 48, "00") & "  " & String.Format("{0,8:0.0}", Kui.H_Flange(KuiNo) * 1000))
            Else
                PrintLine(fno, Format(KuiNo + 48, "00") & "  " & Moji1)
            End If

            If KuiNo < Kui.RetuN Then
                PrintLine(fno, Format(KuiNo + 33, "00") & "  " & String.Format("{0,8:0.000}", Kui.Keisyakaku(KuiNo)))
            Else
                PrintLine(fno, Format(KuiNo + 33, "00") & "  " & Moji1)
            End If

            If KuiNo < Kui.RetuN Then
                PrintLine(fno, Format(KuiNo + 9, "00") & "  " & String.Format("{0,8:0.0}", Kui.K_Atusa1Value(KuiNo) * 1000))
            Else
                PrintLine(fno, Format(KuiNo + 9, "00") & "  " & Moji1)
            End If

            If KuiNo < Kui.RetuN Then
                ' Area is scaled by 10^4 and the moment of inertia by 10^8, both taken from layer
                ' 0 of the pre-corrosion section for the chosen load case.
                PrintLine(fno, Format(KuiNo + 12, "00") & "  " & String.Format("{0,8:0.0}", KuiDanmenFBf(KuiNo, iJyoNo).a(0) * 10000))
            Else
                PrintLine(fno, Format(KuiNo + 12, "00") & "  " & Moji1)
            End If

            If KuiNo < Kui.RetuN Then
                PrintLine(fno, Format(KuiNo + 15, "00") & "  " & String.Format("{0,8:0}", KuiDanmenFBf(KuiNo, iJyoNo).I_(0) * 100000000))
            Else
                PrintLine(fno, Format(KuiNo + 15, "00") & "  " & Moji1)
            End If

            ' The joint-side fields read the last layer (SouN - 1) of the pre-corrosion section,
            ' which requires SouN to be at least 1 for rows that have a joint.
            If KuiNo < Kui.RetuN And Kui.KuiPtn2(KuiNo) <> 3 Then
                SoKaisou = KuiDanmenFBf(KuiNo, iJyoNo).SouN

                PrintLine(fno, Format(KuiNo + 18, "00") & "  " & String.Format("{0,8:0.000}", Kui.Tugiteiti(KuiNo)))
                PrintLine(fno, Format(KuiNo + 21, "00") & "  " & String.Format("{0,8:0.0}", Kui.K_Atusa2Value(KuiNo) * 1000))
                PrintLine(fno, Format(KuiNo + 24, "00") & "  " & String.Format("{0,8:0.0}", KuiDanmenFBf(KuiNo, iJyoNo).a(SoKaisou - 1) * 10000))
                PrintLine(fno, Format(KuiNo + 27, "00") & "  " & String.Format("{0,8:0}", KuiDanmenFBf(KuiNo, iJyoNo).I_(SoKaisou - 1) * 100000000))
                PrintLine(fno, Format(KuiNo + 30, "00") & "  " & String.Format("{0,8:0.0}", Kui.TugiteTeigen(KuiNo)))
            Else
                PrintLine(fno, Format(KuiNo + 18, "00") & "  " & Moji1)
                PrintLine(fno, Format(KuiNo + 21, "00") & "  " & Moji1)
                PrintLine(fno, Format(KuiNo + 24, "00") & "  " & Moji1)
                PrintLine(fno, Format(KuiNo + 27, "00") & "  " & Moji1)
                PrintLine(fno, Format(KuiNo + 30, "00") & "  " & Moji1)
            End If
        Next KuiNo

        ' The after-corrosion tables are written per row and per active case, using KuiDanmenFAf
        ' indexed by the loop index Jyou.
        PrintLine(fno, "$0  L1.pfm")
        PrintLine(fno, "$0  L1.pfm")
        PrintLine(fno, "00   各層での杭の諸定数(腐食後)")

        For KuiNo = 0 To Kui.RetuN - 1
            For Jyou = 0 To 2
                If KyoComFunc.Get_Jou(Jyou) >= 0 Then
                    ' The "$R" value grows with the layer count; for example SouN 5 gives "$R  8".
                    PrintLine(fno, "$R  " & CStr(4 + KuiDanmenFAf(KuiNo, Jyou).SouN - 1))
                    PrintLine(fno, "$0  L1.pfm")

                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(fno, "$0  KUI_H002CH.PFM")
                    Else
                        PrintLine(fno, "$0  KUI_H002DH.PFM")
                    End If

                    PrintLine(fno, "00  " & CStr(KuiNo + 1) & "列目 " & JyoMoji(Jyou))

                    ' The spacing pile count is printed only when it differs from 1 by more than
                    ' 0.0001. Fields 04–06 are multiplied by it, so a count of 1.5 raises the
                    ' printed area by half.
                    If Math.Abs(Kui.JyudanKuiHon(KuiNo) - 1) > 0.0001 Then
                        PrintLine(fno, "01  縦断間隔杭本数 " & Format(Kui.JyudanKuiHon(KuiNo), "0.000本"))
                    End If

                    For SoKaisou = 0 To KuiDanmenFAf(KuiNo, Jyou).SouN - 1

                        PrintLine(fno, "$0  KUI_H002CB.PFM")
                        ' The level range is printed with an explicit sign. For example, 1.5 gives
                        ' "  +1.500", -2.25 gives "  -2.250" and zero gives "   0.000".
                        PrintLine(fno, "00  " & SoKaisou + 1 & "層(" & String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenFAf(KuiNo, Jyou).Lv上限(SoKaisou)) & "～" & String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenFAf(KuiNo, Jyou).Lv下限(SoKaisou)) & ")")

                        PrintLine(fno, "01  " & Format(KuiDanmenFAf(KuiNo, Jyou).l(SoKaisou), "0.000"))
                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(fno, "02  " & Format(KuiDanmenFAf(KuiNo, Jyou).d(SoKaisou) * 1000, "0.00"))
                            PrintLine(fno, "03  " & Format(KuiDanmenFAf(KuiNo, Jyou).t(SoKaisou) * 1000, "0.00"))
                        Else
                            '継手位置の方向によって入れ替える
                            If Kui.H_Houkou(KuiNo) = 0 Then
                                PrintLine(fno, "02  " & Format(KuiDanmenFAf(KuiNo, Jyou).t(SoKaisou) * 1000, "0.00"))
                                PrintLine(fno, "03  " & Format(KuiDanmenFAf(KuiNo, Jyou).d(SoKaisou) * 1000, "0.00"))
                            Else
                                PrintLine(fno, "02  " & Format(KuiDanmenFAf(KuiNo, Jyou).d(SoKaisou) * 1000, "0.00"))
                                PrintLine(fno, "03  " & Format(KuiDanmenFAf(KuiNo, Jyou).t(SoKaisou) * 1000, "0.00"))
                            End If
                        End If
                        PrintLine(fno, "04  " & Format(KuiDanmenFAf(KuiNo, Jyou).a(SoKaisou) * Kui.JyudanKuiHon(KuiNo) * 10000, "0.0"))
                        PrintLine(fno, "05  " & Format(KuiDanmenFAf(KuiNo, Jyou).I_(SoKaisou) * Kui.JyudanKuiHon(KuiNo) * 100000000, "0"))
                        PrintLine(fno, "06  " & Format(KuiDanmenFAf(KuiNo, Jyou).Zz(SoKaisou) * Kui.JyudanKuiHon(KuiNo) * 1000000, "0"))

                    Next SoKaisou

                End If
            Next Jyou

        Next KuiNo

        ' The spring-coefficient section is written only when KentoPtn is neither 3 nor 4; those
        ' two values take the Kc/Ks branch below instead.
        If Kui.KentoPtn <> 3 And Kui.KentoPtn <> 4 Then
            ' KhMoji is indexed by KhSw, so entries 1..7 are the valid methods and index 0 stays
            ' empty.
            ReDim KhMoji(7)
            KhMoji(1) = "Kh直接入力"
            KhMoji(2) = "Kh = 1500N"
            KhMoji(3) = "横山の図"
            KhMoji(4) = "N値→Kh(道示)"
            KhMoji(5) = "E$S0$Z→Kh(道示)"
            KhMoji(6) = "q$Su$Z→N値→Kh"
            KhMoji(7) = "Kh = 3910N$U0.733$Z"
            ' Sw is reused here as a one-shot flag, so the section heading is printed only before
            ' the first active row/case block.
            Sw = 1

            For KuiNo = 0 To Kui.RetuN - 1
                For Jyou = 0 To 2
                    If KyoComFunc.Get_Jou(Jyou) >= 0 Then
                        PrintLine(fno, "$R  " & CStr(3 + KuiDanmenFAf(KuiNo, Jyou).SouN - 1))

                        If Sw = 1 Then
                            PrintLine(fno, "$0  L1.pfm")
                            PrintLine(fno, "$0  L1.pfm")
                            PrintLine(fno, "00   各層での地盤反力バネ係数(腐食後)")
                            Sw = 0
                        End If

                        PrintLine(fno, "$0  L1.pfm")
                        PrintLine(fno, "$0  KUI_H002EH.PFM")
                        PrintLine(fno, "00  " & CStr(KuiNo + 1) & "列目 " & JyoMoji(Jyou))

                        For SoKaisou = 0 To KuiDanmenFAf(KuiNo, Jyou).SouN - 1

                            ' Layers with Khk below 0.001 are skipped entirely, even though the
                            ' "$R" count above includes every layer.
                            If KuiDanmenFAf(KuiNo, Jyou).Khk(SoKaisou) >= 0.001 Then

                                PrintLine(fno, "$0  KUI_H002EB.PFM")
                                PrintLine(fno, "00  " & SoKaisou + 1 & "層(" & String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenFAf(KuiNo, Jyou).Lv上限(SoKaisou)) & "～" & String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenFAf(KuiNo, Jyou).Lv下限(SoKaisou)) & ")")

                                PrintLine(fno, "01  " & KhMoji(KuiDanmenFAf(KuiNo, Jyou).KhSw(SoKaisou)))
                                PrintLine(fno, "02  " & Format(KuiDanmenFAf(KuiNo, Jyou).nnS(SoKaisou), "0.0"))
                                PrintLine(fno, "03  " & Format(KuiDanmenFAf(KuiNo, Jyou).ee(SoKaisou), "0.0"))
                                PrintLine(fno, "04  " & Format(KuiDanmenFAf(KuiNo, Jyou).Khk(SoKaisou), "0.0"))

                            End If
                        Next SoKaisou
                    End If
                Next Jyou

            Next KuiNo
        End If

        ' CsNo is fixed at 0, so only the first CS entry of each calculation result is printed.
        CsNo = 0

        ' KentoPtn 3 prints Kc and 4 prints Ks, and only the first row (KuiNo 0) is reported. The
        ' formula text is added only when KcPtn or KsPtn equals 1.
        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Then

            KuiNo = 0

            If Kui.KentoPtn = 3 Then
                PrintLine(fno, "$M1 横抵抗定数の算出(Kc)")
                PrintLine(fno, "$1  L1.pfm")

                If Kui.KcPtn = 1 Then
                    PrintLine(fno, "$0  L2.PFM")
                    PrintLine(fno, "00       横抵抗定数は次式により求める")
                    PrintLine(fno, "01       K$Sc$Z = 540･N$U0.648$Z")
                End If
            Else
                PrintLine(fno, "$M1 横抵抗定数の算出(Ks)")
                PrintLine(fno, "$1  L1.pfm")

                If Kui.KsPtn = 1 Then
                    PrintLine(fno, "$0  L3.PFM")
                    PrintLine(fno, "00       横抵抗定数は次式により求める")
                    PrintLine(fno, "01                _")
                    PrintLine(fno, "02       K$Ss$Z = 592･N$U0.654$Z")
                End If
            End If

            ' KentoNo 0 is before corrosion and 1 after. It is the third index of KuiDanmenCal,
            ' whose first index is the mapped case from Get_Jou rather than the loop index.
            For KentoNo = 0 To 1

                PrintLine(fno, "$0  L1.pfm")
                PrintLine(fno, "$0  KUI_H002FH.PFM")

                If KentoNo = 0 Then
                    PrintLine(fno, "10  腐食前")
                Else
                    PrintLine(fno, "10  腐食後")
                End If

                If Kui.KentoPtn = 3 Then
                    PrintLine(fno, "00  K$Sc$Z")
                    PrintLine(fno, "01  K$Sc$Z･D")
                    PrintLine(fno, "02  kN/m$U2.5$Z")
                    PrintLine(fno, "03  kN/m$U1.5$Z")
                    PrintLine(fno, "04  N値")
                Else
                    PrintLine(fno, "00  K$Ss$Z")
                    PrintLine(fno, "01  K$Ss$Z･D")
                    PrintLine(fno, "02  kN/m$U3.5$Z")
                    PrintLine(fno, "03  kN/m$U2.5$Z")
                    PrintLine(fno, "04  N値の増加率")
                End If

                For Jyou = 0 To 2

                    If KyoComFunc.Get_Jou(Jyou) >= 0 Then
                        PrintLine(fno, "$0  KUI_H002FB.PFM")
                        PrintLine(fno, "10  " & JyoMoji(Jyou))

                        Dim Data As Double
                        Data = 0
                        ' The range starts at the top level of the first layer whose DosouFlg is
                        ' 1, and Data stays 0 if no layer is flagged. Jyou2 is reused here as the
                        ' layer counter.
                        For Jyou2 = 0 To KuiDanmenCal(Get_Jou(Jyou), KuiNo, KentoNo).SouN - 1
                            If KuiDanmenCal(Get_Jou(Jyou), KuiNo, KentoNo).DosouFlg(Jyou2) = 1 Then
                                Data = KuiDanmenCal(Get_Jou(Jyou), KuiNo, KentoNo).Lv上限(Jyou2)
                                Exit For
                            End If
                        Next Jyou2

                        Dim Data2 As Double
                        Data2 = 0
                        ' The range ends at the bottom level of the last layer, so SouN must be at
                        ' least 1.
                        Data2 = KuiDanmenCal(Get_Jou(Jyou), KuiNo, KentoNo).Lv下限(KuiDanmenCal(Get_Jou(Jyou), KuiNo, KentoNo).SouN - 1)

                        SoKaisou = KuiDanmenCal(Get_Jou(Jyou), KuiNo, KentoNo).SouN

                        PrintLine(fno, "00  " & String.Format("{0,8:+0.000;-0.000;0.000}", Data) & "～" & String.Format("{0,8:+0.000;-0.000;0.000}", Data2))

                        If Kui.KentoPtn = 3 Then
                            If Kui.KcPtn = 0 Then
                                PrintLine(fno, "01  ------")
                            Else
                                ' The input table is indexed by the pattern number itself, so
                                ' KcInput(1) or KsInput(1) is printed for pattern 1; pattern 0
                                ' prints dashes instead.
                                PrintLine(fno, "01  " & Format(Kui.KcInput(Kui.KcPtn), "0.0"))
                            End If
                        Else
                            If Kui.KsPtn = 0 Then
                                PrintLine(fno, "01  ------")
                            Else
                                PrintLine(fno, "01  " & Format(Kui.KsInput(Kui.KsPtn), "0.00"))
                            End If
                        End If

                        PrintLine(fno, "02  " & Format(KuiDanmenCal(Get_Jou(Jyou), KuiNo, KentoNo).CS(CsNo).mKsc, "0.0"))
                        PrintLine(fno, "03  " & Format(KuiDanmenCal(Get_Jou(Jyou), KuiNo, KentoNo).CS(CsNo).d, "0.00000"))
                        ' The product of mKsc and d goes through funMarume with 0.001 and 0 before
                        ' formatting to three decimals. For example, mKsc 100.0 with d 0.00812
                        ' gives a product of 0.812 before that step.
                        PrintLine(fno, "04  " & Format(funMarume(KuiDanmenCal(Get_Jou(Jyou), KuiNo, KentoNo).CS(CsNo).mKsc * KuiDanmenCal(Get_Jou(Jyou), KuiNo, KentoNo).CS(CsNo).d, 0.001, 0), "0.000"))
                    End If
                Next Jyou
            Next KentoNo
        End If
        ' Closing the file flushes all lines written above; the output is complete only once this
        ' is reached.
        FileClose(fno)

        Prn杭の算定Old = 0
    End Function
End Module
