' Writes the pile calculation section for one case, KNo, into an already open print file, as a
' stream of lines. Lines starting with "$" name a form file, a heading or a control code, and
' lines starting with a two-digit number fill the numbered fields of the latest form. Values come
' from the shared Kui settings, the case record Kento(KNo) and the section arrays KuiDanmenFBf and
' KuiDanmenCal. The output runs in this order: heading, conditions, pile types, a three-column
' constants table, and per-layer corroded properties. Then comes either the subgrade spring table
' or the Kc/Ks table, chosen by Kui.KentoPtn, and finally the condition figure from prn検討条件図.
Partial Module PrnKui

    ''' <summary>
    ''' DNFlg is passed by reference so the caller's flag carries over between calls. Passing 1
    ''' writes the extra "$N0" opening lines and sets it to 0, so every later call gets the shorter
    ''' heading. The return type is not declared, and the function returns 0 on every path.
    ''' </summary>
    Public Function Prn杭の算定New(ByVal FNumPdt As Integer, ByVal KNo As Integer, ByRef DNFlg As Integer)
        ' KSyunaji picks the label from Daset and is the second index into KuiDanmenFBf. It must
        ' therefore be 0, 1 or 2.
        Dim KSyunaji As Integer = Kento(KNo).Jou
        Dim i As Integer
        '名称の定義
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim n As Integer

        Dim tempStr As String
        '******************************************************************************
        '*** プリントファイル作成
        '******************************************************************************
        If DNFlg = 1 Then
            PrintLine(FNumPdt, "$N0 ---杭の算定---")
            PrintLine(FNumPdt, "$0  L1.pfm")
            PrintLine(FNumPdt, "$M0 杭の算定[" + Kento(KNo).Name + "]")
            PrintLine(FNumPdt, "$0  L1.pfm")
            DNFlg = 0
        Else
            PrintLine(FNumPdt, "$M0 杭の算定[" + Kento(KNo).Name + "]")
            PrintLine(FNumPdt, "$1  L1.pfm")
        End If

        PrintLine(FNumPdt, "$M1 検討条件")
        PrintLine(FNumPdt, "$0  L1.pfm")

        ' The KUI_H000 block is printed only when KentoPtn is 1. JE is divided by 1,000,000 before
        ' formatting, so 28000000 prints as "28.0".
        If Kui.KentoPtn = 1 Then
            PrintLine(FNumPdt, "$0  KUI_H000.PFM")
            PrintLine(FNumPdt, "00  " + Format(Kento(KNo).JHaba, "0.000"))
            PrintLine(FNumPdt, "01  " + Format(Kento(KNo).JAtu, "0.000"))
            PrintLine(FNumPdt, "02  " + Format(Kento(KNo).JA, "0.0"))
            PrintLine(FNumPdt, "03  " + Format(Kento(KNo).JI, "0"))
            PrintLine(FNumPdt, "04  " + Format(Kento(KNo).JE / 1000000, "0.0"))
            PrintLine(FNumPdt, "$0  L1.pfm")
        End If


        Dim reg() As String
        Dim KUISyurui(3) As String
        Dim KUISyurui2(4) As String
        Dim strTemp As String
        Dim Daset() As String = {"常時", "地震時", "異常時"}
        strTemp = ""
        ' KouzaiPtn 0 selects the pipe pile names, and any other value selects the H-section
        ' names. Slot 3 is "なし" in both lists, and later code treats KuiPtn2 = 3 as meaning no
        ' joint.
        If Kui.KouzaiPtn = 0 Then
            strTemp = strTemp + "鋼管杭:"
            KUISyurui(0) = "SKK400"
            KUISyurui(1) = "SKK490"
            KUISyurui(2) = "HT570PC"
            KUISyurui(3) = "なし"
        Else
            strTemp = strTemp + "H型鋼杭:"
            KUISyurui(0) = "SHK400M"
            KUISyurui(1) = "SHK490M"
            KUISyurui(2) = "HT570PC"
            KUISyurui(3) = "なし"

        End If
        ' Siji_DasetuPtn indexes this list at the end of the loop below, so it must be between 0
        ' and 4.
        KUISyurui2(0) = "打込工法(打撃工法)"
        KUISyurui2(1) = "打込工法(バイブロハンマ工法)"
        KUISyurui2(2) = "中堀工法"
        KUISyurui2(3) = "埋め込み杭"
        KUISyurui2(4) = "ジャイロプレス工法"

        ' This loop prints one pile type line per row. The "n列目:" prefix is added only when there
        ' is more than one row. KuiPtn1 and KuiPtn2 must be between 0 and 3 to index KUISyurui.
        ' The first row uses the header form with the label, and later rows use the body form.
        For j = 0 To Kui.RetuN - 1
            strTemp = ""
            If Kui.RetuN > 1 Then strTemp = strTemp + CStr(j + 1) + "列目:"

            strTemp = strTemp + KUISyurui(Kui.KuiPtn1(j))
            strTemp = strTemp + " 継手 "
            strTemp = strTemp + KUISyurui(Kui.KuiPtn2(j))
            If j = 0 Then
                PrintLine(FNumPdt, "$0  KUI_H001H.PFM")
                PrintLine(FNumPdt, "00   杭の種類")
            Else
                PrintLine(FNumPdt, "$0  KUI_H001B.PFM")
            End If
            PrintLine(FNumPdt, "01  " + strTemp)
        Next
        PrintLine(FNumPdt, "$0  KUI_H001B.PFM/F")
        PrintLine(FNumPdt, "00   打設工法")
        PrintLine(FNumPdt, "01  " + KUISyurui2(Kui.Siji_DasetuPtn))
        PrintLine(FNumPdt, "$0  KUI_H001B.PFM/F")
        PrintLine(FNumPdt, "00   ヤング係数(杭)")
        PrintLine(FNumPdt, "01  " + String.Format("{0,6:0.0}", Kui.Es) + "kN/mm$U2$Z")
        PrintLine(FNumPdt, "$0  KUI_H001B.PFM/F")
        PrintLine(FNumPdt, "00   ヤング係数(コンクリート)")
        PrintLine(FNumPdt, "01  " + String.Format("{0,6:0.0}", Kui.Ec) + "kN/mm$U2$Z")
        PrintLine(FNumPdt, "$0  L1.pfm")

        '    杭の諸定数を出力する
        PrintLine(FNumPdt, "$0  L2.pfm")
        PrintLine(FNumPdt, "00   杭１本あたりの諸定数(腐食前)")

        tempStr = "-----"
        ' KouMode becomes 1 as soon as any row has a joint, meaning KuiPtn2 is not 3. For pipe
        ' piles this picks the "T" form instead of the "N" form. The row count is appended to the
        ' name, so two rows with a joint give "K諸定数T2.PFM". H-section piles always use the "H"
        ' form.
        Dim KouMode As Integer
        KouMode = 0
        For j = 0 To Kui.RetuN - 1
            If Kui.KuiPtn2(j) <> 3 Then
                KouMode = 1
                Exit For
            End If
        Next

        If Kui.KouzaiPtn = 0 Then
            If KouMode = 0 Then
                PrintLine(FNumPdt, "$0  K諸定数N" + CStr(Kui.RetuN) + ".PFM")
            Else
                PrintLine(FNumPdt, "$0  K諸定数T" + CStr(Kui.RetuN) + ".PFM")
            End If
        Else
            PrintLine(FNumPdt, "$0  K諸定数H" + CStr(Kui.RetuN) + ".PFM")
        End If

        ' The table always has three columns, whatever RetuN is. Each quantity owns a block of
        ' three field numbers, and column k writes to base+k. For example, K_GaikeiValue uses
        ' fields 03 to 05, so column 1 writes "04". Columns at or beyond RetuN get "-----" so that
        ' every field is filled.
        For k = 0 To 2
            PrintLine(FNumPdt, Format(k, "00") + "  " + CStr(k + 1) + "列目")

            If k < Kui.RetuN Then
                ' Lengths are scaled by 1000 before printing, so 0.5 prints as "   500.0".
                PrintLine(FNumPdt, Format(k + 3, "00") + "  " + String.Format("{0,8:0.0}", Kui.K_GaikeiValue(k) * 1000.0#))
            Else
                PrintLine(FNumPdt, Format(k + 3, "00") + "  " + tempStr)
            End If
            If k < Kui.RetuN Then
                PrintLine(FNumPdt, Format(k + 6, "00") + "  " + String.Format("{0,8:0.000}", Kui.KuiChou(k)))
            Else
                PrintLine(FNumPdt, Format(k + 6, "00") + "  " + tempStr)
            End If

            If k < Kui.RetuN Then
                PrintLine(FNumPdt, Format(k + 39, "00") + "  " + String.Format("{0,8:0.0}", Kui.H_Takasa(k) * 1000.0#))
            Else
                PrintLine(FNumPdt, Format(k + 39, "00") + "  " + tempStr)
            End If

            If k < Kui.RetuN Then
                PrintLine(FNumPdt, Format(k + 42, "00") + "  " + String.Format("{0,8:0.0}", Kui.H_Haba(k) * 1000.0#))
            Else
                PrintLine(FNumPdt, Format(k + 42, "00") + "  " + tempStr)
            End If

            If k < Kui.RetuN Then
                PrintLine(FNumPdt, Format(k + 45, "00") + "  " + String.Format("{0,8:0.0}", Kui.H_Web(k) * 1000.0#))
            Else
                PrintLine(FNumPdt, Format(k + 45, "00") + "  " + tempStr)
            End If

            If k < Kui.RetuN Then
                PrintLine(FNumPdt, Format(k + 48, "00") + "  " + String.Format("{0,8:0.0}", Kui.H_Flange(k) * 1000.0#))
            Else
                PrintLine(FNumPdt, Format(k + 48, "00") + "  " + tempStr)
            End If

            If k < Kui.RetuN Then
                PrintLine(FNumPdt, Format(k + 33, "00") + "  " + String.Format("{0,8:0.000}", Kui.Keisyakaku(k)))
            Else
                PrintLine(FNumPdt, Format(k + 33, "00") + "  " + tempStr)
            End If

            If k < Kui.RetuN Then
                PrintLine(FNumPdt, Format(k + 9, "00") + "  " + String.Format("{0,8:0.0}", Kui.K_Atusa1Value(k) * 1000.0#))
            Else
                PrintLine(FNumPdt, Format(k + 9, "00") + "  " + tempStr)
            End If

            If k < Kui.RetuN Then
                ' Index 0 of the KuiDanmenFBf arrays is used for the main section. Area is scaled
                ' by 10,000, so 0.0123 prints as "123.0", and the moment of inertia is scaled by
                ' 100,000,000.
                PrintLine(FNumPdt, Format(k + 12, "00") + "  " + String.Format("{0,8:0.0}", KuiDanmenFBf(k, KSyunaji).a(0) * 10000.0#))
            Else
                PrintLine(FNumPdt, Format(k + 12, "00") + "  " + tempStr)
            End If

            If k < Kui.RetuN Then
                PrintLine(FNumPdt, Format(k + 15, "00") + "  " + String.Format("{0,8:0}", KuiDanmenFBf(k, KSyunaji).I_(0) * 100000000.0#))
            Else
                PrintLine(FNumPdt, Format(k + 15, "00") + "  " + tempStr)
            End If

            ' Fields 18 to 32 describe the joint. They are filled only for an existing row with a
            ' joint, and that row's last layer (index SouN-1) supplies the joint section. SouN
            ' must be at least 1 here, or n-1 falls outside the arrays.
            If k < Kui.RetuN And Kui.KuiPtn2(k) <> 3 Then
                n = KuiDanmenFBf(k, KSyunaji).SouN
                PrintLine(FNumPdt, Format(k + 18, "00") + "  " + String.Format("{0,8:0.000}", Kui.Tugiteiti(k)))
                PrintLine(FNumPdt, Format(k + 21, "00") + "  " + String.Format("{0,8:0.0}", Kui.K_Atusa2Value(k) * 1000.0#))
                PrintLine(FNumPdt, Format(k + 24, "00") + "  " + String.Format("{0,8:0.0}", KuiDanmenFBf(k, KSyunaji).a(n - 1) * 10000.0#))
                PrintLine(FNumPdt, Format(k + 27, "00") + "  " + String.Format("{0,8:0}", KuiDanmenFBf(k, KSyunaji).I_(n - 1) * 100000000.0#))
                PrintLine(FNumPdt, Format(k + 30, "00") + "  " + String.Format("{0,8:0.0}", Kui.TugiteTeigen(k)))
            Else
                PrintLine(FNumPdt, Format(k + 18, "00") + "  " + tempStr)
                PrintLine(FNumPdt, Format(k + 21, "00") + "  " + tempStr)
                PrintLine(FNumPdt, Format(k + 24, "00") + "  " + tempStr)
                PrintLine(FNumPdt, Format(k + 27, "00") + "  " + tempStr)
                PrintLine(FNumPdt, Format(k + 30, "00") + "  " + tempStr)
            End If
        Next k

        PrintLine(FNumPdt, "$0  L1.pfm")

        ' The corroded table reads the third index 1 of KuiDanmenCal, which matches the "腐食後"
        ' label used for the same index further down.
        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "00   各層での杭の諸定数(腐食後)")
        For j = 0 To Kui.RetuN - 1
            ' The "$R" value is SouN+3 for each row, so five layers give "$R  8".
            PrintLine(FNumPdt, "$R  " + CStr(4 + KuiDanmenCal(KNo, j, 1).SouN - 1))
            PrintLine(FNumPdt, "$0  L1.pfm")

            If Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "$0  KUI_H002CH.PFM")
            Else
                PrintLine(FNumPdt, "$0  KUI_H002DH.PFM")
            End If
            PrintLine(FNumPdt, "00  " + CStr(j + 1) + "列目 " + Daset(KSyunaji))


            ' The vertical pile count is printed only when it differs from 1 by more than 0.0001.
            ' It still scales the area, inertia and Zz values below. With a count of 1.5 and a =
            ' 0.01, field 04 prints 0.01 × 1.5 × 10000 = "150.0".
            If Math.Abs(Kui.JyudanKuiHon(j) - 1.0#) > 0.0001 Then
                PrintLine(FNumPdt, "01  縦断間隔杭本数 " + Format(Kui.JyudanKuiHon(j), "0.000本"))
            End If

            For l = 0 To KuiDanmenCal(KNo, j, 1).SouN - 1
                PrintLine(FNumPdt, "$0  KUI_H002CB.PFM")
                PrintLine(FNumPdt, "00  " + CStr(l + 1) + "層(" + String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenCal(KNo, j, 1).Lv上限(l)) + "～" + String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenCal(KNo, j, 1).Lv下限(l)) + ")")

                PrintLine(FNumPdt, "01  " + Format(KuiDanmenCal(KNo, j, 1).l(l), "0.000"))

                If Kui.KouzaiPtn = 0 Then     '鋼管杭の場合
                    PrintLine(FNumPdt, "02  " + Format(KuiDanmenCal(KNo, j, 1).d(l) * 1000.0#, "0.00"))
                    PrintLine(FNumPdt, "03  " + Format(KuiDanmenCal(KNo, j, 1).t(l) * 1000.0#, "0.00"))
                Else                          'H型杭の場合
                    ' For H-section piles with H_Houkou(j) = 0, fields 02 and 03 swap: t is
                    ' printed before d. Any other value keeps the pipe pile order.
                    If Kui.H_Houkou(j) = 0 Then
                        PrintLine(FNumPdt, "02  " + Format(KuiDanmenCal(KNo, j, 1).t(l) * 1000.0#, "0.00"))
                        PrintLine(FNumPdt, "03  " + Format(KuiDanmenCal(KNo, j, 1).d(l) * 1000.0#, "0.00"))
                    Else
                        PrintLine(FNumPdt, "02  " + Format(KuiDanmenCal(KNo, j, 1).d(l) * 1000.0#, "0.00"))
                        PrintLine(FNumPdt, "03  " + Format(KuiDanmenCal(KNo, j, 1).t(l) * 1000.0#, "0.00"))
                    End If
                End If

                PrintLine(FNumPdt, "04  " + Format(KuiDanmenCal(KNo, j, 1).a(l) * Kui.JyudanKuiHon(j) * 10000.0#, "0.0"))
                PrintLine(FNumPdt, "05  " + Format(KuiDanmenCal(KNo, j, 1).I_(l) * Kui.JyudanKuiHon(j) * 100000000.0#, "0"))
                PrintLine(FNumPdt, "06  " + Format(KuiDanmenCal(KNo, j, 1).Zz(l) * Kui.JyudanKuiHon(j) * 1000000.0#, "0"))

            Next
        Next
        ' This spring table is skipped when KentoPtn is 3 or 4, because the Kc/Ks block further
        ' down is printed instead. reg(0) is never set, so KhSw values are expected to be between
        ' 1 and 7.
        If Kui.KentoPtn <> 3 And Kui.KentoPtn <> 4 Then
            ReDim reg(7)
            reg(1) = "Kh直接入力"
            reg(2) = "Kh=1500N"
            reg(3) = "横山の図"
            reg(4) = "N値→Kh(道示)"
            reg(5) = "E$S0$Z→Kh(道示)"
            reg(6) = "q$Su$Z→N値→Kh"
            reg(7) = "Kh=3910N$U0.733$Z"

            For j = 0 To Kui.RetuN - 1
                ' Only the first row carries the section heading, so SyoUP adds 2 to its "$R"
                ' count for the two heading lines.
                Dim SyoUP As Integer
                SyoUP = 1
                If j = 0 Then
                    SyoUP = 1
                Else
                    SyoUP = 0
                End If

                ' An inclined row adds one line for the correction text. For example, the first
                ' row with four layers and a nonzero angle gives 1×2 + 2 + 1 + 4 = "$R  9".
                If Math.Abs(Kui.Keisyakaku(j)) > 0.0001 Then
                    PrintLine(FNumPdt, "$R  " + CStr(SyoUP * 2 + 2 + 1 + KuiDanmenCal(KNo, j, 1).SouN))
                Else
                    PrintLine(FNumPdt, "$R  " + CStr(SyoUP * 2 + 2 + KuiDanmenCal(KNo, j, 1).SouN))
                End If

                If SyoUP = 1 Then
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00   各層での地盤反力バネ係数(腐食後)")
                End If

                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "$0  KUI_H002EH" + CStr(Jo.Kento方法) + ".PFM")
                PrintLine(FNumPdt, "00  " + CStr(j + 1) + "列目 " + Daset(KSyunaji))
                ' BubunKui is read at first index 3 for this case's Jou, and the same value is
                ' printed for every row.
                PrintLine(FNumPdt, "01  " + Format(BubunKui(3, Kento(KNo).Jou), "0.00"))
                For k = 0 To KuiDanmenCal(KNo, j, 1).SouN - 1
                    ' Layers whose Khk is below 0.001 are left out of the table completely.
                    If KuiDanmenCal(KNo, j, 1).Khk(k) < 0.001 Then Continue For
                    PrintLine(FNumPdt, "$0  KUI_H002EB" + CStr(Jo.Kento方法) + ".PFM")
                    PrintLine(FNumPdt, "00  " + CStr(k + 1) + "層(" + String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenCal(KNo, j, 1).Lv上限(k)) + "～" + String.Format("{0,8:+0.000;-0.000;0.000}", KuiDanmenCal(KNo, j, 1).Lv下限(k)) + ")")
                    PrintLine(FNumPdt, "01  " + reg(KuiDanmenCal(KNo, j, 1).KhSw(k)))
                    PrintLine(FNumPdt, "02  " + Format(KuiDanmenCal(KNo, j, 1).nnS(k), "0.0"))
                    PrintLine(FNumPdt, "03  " + Format(KuiDanmenCal(KNo, j, 1).ee(k), "0.0"))
                    PrintLine(FNumPdt, "04  " + Format(KuiDanmenCal(KNo, j, 1).Khk(k), "0.0"))
                    PrintLine(FNumPdt, "05  " + Format(KuiDanmenCal(KNo, j, 1).Khd(k), "0.0"))

                Next

                If Math.Abs(Kui.Keisyakaku(j)) > 0.0001 Then
                    Dim ss(5) As String
                    ss(0) = "Kh' = Kh(-0.051θ + 0.71)"
                    ss(1) = "Kh' = Kh(-0.039θ + 0.95)"
                    ss(2) = "Kh' = Kh(-0.034θ + 1.00)"
                    ss(3) = "Kh' = Kh(-0.026θ + 1.00)"
                    ss(4) = "Kh' = Kh(-0.024θ + 0.98)"
                    ss(5) = "Kh' = Kh(-0.017θ + 0.84)"
                    Dim Koukou As Double
                    Dim Kindex As Integer
                    ' When Kento(KNo).Hou is 0 the angle's sign is flipped before the band is
                    ' chosen.
                    If Kento(KNo).Hou = 0 Then
                        Koukou = Kui.Keisyakaku(j) * -1.0#
                    Else
                        Koukou = Kui.Keisyakaku(j)
                    End If

                    ' The angle is placed into 10-degree bands, with upper limits from -20 to 30,
                    ' to choose one of the six correction formulas in ss. For example, Keisyakaku
                    ' = 15 with Hou = 0 gives Koukou = -15, which falls in the "≤ -10" band, so
                    ' ss(1) is printed.
                    If Koukou <= -20.0# Then
                        Kindex = 0
                    ElseIf Koukou <= -10.0# Then
                        Kindex = 1
                    ElseIf Koukou <= 0.0# Then
                        Kindex = 2
                    ElseIf Koukou <= 10.0# Then
                        Kindex = 3
                    ElseIf Koukou <= 20.0# Then
                        Kindex = 4
                    ElseIf Koukou <= 30.0# Then
                        Kindex = 5
                    End If
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00  杭の傾斜によるKhの補正  θ = " + Format(Koukou, "0.000°") + " " + ss(Kindex))
                End If

            Next
        End If
        '2004.3.31
        i = 0
        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Then
            Dim zzz As Integer
            zzz = 0
            If Kui.KentoPtn = 3 Then
                PrintLine(FNumPdt, "$M1 横抵抗定数の算出(Kc)")
                PrintLine(FNumPdt, "$1  L1.pfm")
                ' The formula text is added only when KcPtn or KsPtn is 1. The Kc/Ks choice itself
                ' follows KentoPtn being 3 or 4.
                If Kui.KcPtn = 1 Then
                    PrintLine(FNumPdt, "$0  L2.PFM")
                    PrintLine(FNumPdt, "00       横抵抗定数は次式により求める")
                    PrintLine(FNumPdt, "01       K$Sc$Z = 540･N$U0.648$Z")
                End If
            Else
                PrintLine(FNumPdt, "$M1 横抵抗定数の算出(Ks)")
                PrintLine(FNumPdt, "$1  L1.pfm")
                If Kui.KsPtn = 1 Then
                    PrintLine(FNumPdt, "$0  L3.PFM")
                    PrintLine(FNumPdt, "00       横抵抗定数は次式により求める")
                    PrintLine(FNumPdt, "01                _")
                    PrintLine(FNumPdt, "02       K$Ss$Z = 592･N$U0.654$Z")
                End If
            End If
            ' k is the third index of KuiDanmenCal. 0 is printed as "腐食前" and 1 as "腐食後". zzz
            ' fixes the row to the first one.
            For k = 0 To 1
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "$0  KUI_H002FH.PFM")
                If k = 0 Then
                    PrintLine(FNumPdt, "10  腐食前")
                Else
                    PrintLine(FNumPdt, "10  腐食後")
                End If
                If Kui.KentoPtn = 3 Then
                    PrintLine(FNumPdt, "00  K$Sc$Z")
                    PrintLine(FNumPdt, "01  K$Sc$Z･D")
                    PrintLine(FNumPdt, "02  kN/m$U2.5$Z")
                    PrintLine(FNumPdt, "03  kN/m$U1.5$Z")
                    PrintLine(FNumPdt, "04  N値")
                Else
                    PrintLine(FNumPdt, "00  K$Ss$Z")
                    PrintLine(FNumPdt, "01  K$Ss$Z･D")
                    PrintLine(FNumPdt, "02  kN/m$U3.5$Z")
                    PrintLine(FNumPdt, "03  kN/m$U2.5$Z")
                    PrintLine(FNumPdt, "04  N値の増加率")
                End If

                PrintLine(FNumPdt, "$0  KUI_H002FB.PFM")
                PrintLine(FNumPdt, "10  " + Daset(KSyunaji))
                Dim KouLV As Double
                Dim SimLV As Double
                Dim SSNNo As Integer
                KouLV = 0.0#
                ' KouLV is the upper level of the first layer whose DosouFlg is 1. It stays 0.0 if
                ' no layer is flagged. SimLV is the lower level of the last layer, so SouN must be
                ' at least 1.
                For jjj = 0 To KuiDanmenCal(KNo, zzz, k).SouN - 1
                    If KuiDanmenCal(KNo, zzz, k).DosouFlg(jjj) = 1 Then
                        KouLV = KuiDanmenCal(KNo, zzz, k).Lv上限(jjj)
                        Exit For
                    End If
                Next
                SimLV = 0.0#
                SimLV = KuiDanmenCal(KNo, zzz, k).Lv下限(KuiDanmenCal(KNo, zzz, k).SouN - 1)
                SSNNo = KuiDanmenCal(KNo, zzz, k).SouN


                PrintLine(FNumPdt, "00  " + String.Format("{0,8:+0.000;-0.000;0.000}", KouLV) + "～" + String.Format("{0,8:+0.000;-0.000;0.000}", SimLV))

                ' A pattern of 0 prints dashes. Any other pattern prints the entered value stored
                ' at that pattern's index in KcInput or KsInput.
                If Kui.KentoPtn = 3 Then
                    If Kui.KcPtn = 0 Then
                        PrintLine(FNumPdt, "01  ------")
                    Else
                        PrintLine(FNumPdt, "01  " + Format(Kui.KcInput(Kui.KcPtn), "0.0"))
                    End If
                Else
                    If Kui.KsPtn = 0 Then
                        PrintLine(FNumPdt, "01  ------")
                    Else
                        PrintLine(FNumPdt, "01  " + Format(Kui.KsInput(Kui.KsPtn), "0.00"))
                    End If
                End If

                PrintLine(FNumPdt, "02  " + Format(KuiDanmenCal(KNo, zzz, k).CS(i).mKsc, "0.0"))
                PrintLine(FNumPdt, "03  " + Format(KuiDanmenCal(KNo, zzz, k).CS(i).d, "0.00000"))
                ' Field 04 is the product of mKsc and d, passed through funMarume with 0.001 and
                ' 0, then formatted to three decimals.
                PrintLine(FNumPdt, "04  " + Format(funMarume(KuiDanmenCal(KNo, zzz, k).CS(i).mKsc * KuiDanmenCal(KNo, zzz, k).CS(i).d, 0.001, 0), "0.000"))
            Next
        End If


        ' The condition figure is printed last, under its own "$N1" heading.
        PrintLine(FNumPdt, "$N1 検討条件図")
        prn検討条件図(FNumPdt, KNo)

        Return 0
    End Function

End Module
