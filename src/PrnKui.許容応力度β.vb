' Writes report directives to an open print file for pile calculations. One function emits the
' heading, form names and steel grade rows for the pile stress table, choosing between steel pipe
' and H-shaped steel and between the two checking methods. The other tabulates the ground
' characteristic β for pile KNo: it reads the layer data for every row and corrosion state from
' KuiDanmenCal, rebuilds the layer table down to the averaging length and derives the weighted Kh
' and β. It then writes β and the embedment results back into KuiDanmenCal. A call with CalFlg = 0
' prints nothing and only copies the stored Beta(0) result into Beta(1), so it relies on an
' earlier call with WTSw = 0 having filled Beta(0).
Partial Module PrnKui
    ''' <summary>
    ''' Headings say allowable stress when Jo.Kento方法 is 0 and yield stress otherwise, and steel
    ''' pipe when Kui.KouzaiPtn is 0 and H-shaped steel otherwise. The H-steel form name and the
    ''' closing form name end in the Kento方法 value. Always returns 0.
    ''' </summary>
    Function Prn杭応力マンガ(ByVal FNumPdt As Integer)
        PrintLine(FNumPdt, "$0  L1.PFM")

        If Jo.Kento方法 = 0 Then
            If Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "00   鋼管杭の許容応力度 (N/mm$U2$Z)")
            Else
                PrintLine(FNumPdt, "00   H形鋼杭の許容応力度 (N/mm$U2$Z)")
            End If
        Else
            If Kui.KouzaiPtn = 0 Then
                PrintLine(FNumPdt, "00       鋼管杭の降伏応力度 (N/mm$U2$Z)")
            Else
                PrintLine(FNumPdt, "00       H形鋼杭の降伏応力度 (N/mm$U2$Z)")
            End If
        End If

        If Kui.KouzaiPtn = 0 Then
            If Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "$0  P杭応力表K.PFM")
            Else
                PrintLine(FNumPdt, "$0  P杭応力表B.PFM")
            End If
        Else
            PrintLine(FNumPdt, "$0  CW_KSHO4" & Jo.Kento方法 & ".PFM")
        End If

        If Kui.KouzaiPtn = 0 Then
            PrintLine(FNumPdt, "00  SKK400")
            PrintLine(FNumPdt, "01  SKK490")
            PrintLine(FNumPdt, "02  HT570PC")
        Else
            PrintLine(FNumPdt, "00  SHK400M")
            PrintLine(FNumPdt, "01  SHK490M")
            PrintLine(FNumPdt, "02  HT570PC")
        End If

        PrintLine(FNumPdt, "$0  CW_KSHO8" & Jo.Kento方法 & ".PFM")

        Return 0
    End Function

    '道示p.160の(8)式
    Function PrnBeta(ByVal CalFlg As Integer, ByVal KNo As Integer, ByVal WTSw As Integer, ByVal FNumPdt As Integer)
        Dim i As Integer
        Dim Beta1 As Double
        Dim Dan As Integer
        Dim DanItem() As String
        Dim JouSw As Integer
        Dim jj As Integer
        Dim LL As Double
        Dim rindan() As String
        Dim N As Integer
        Dim BetakCal As Double
        Dim BetakCalHyou As Double
        Dim AveKh As Double
        Dim Ik As Integer
        Dim DanmenPara As Kyo構造体.KuiDanmenPara
        Dim AveD As Double
        Dim EE As Double
        Dim AveII As Double
        Dim Sekibun As Double
        Dim L() As Double
        Dim Khk() As Double
        Dim Khd() As Double
        Dim LKhk() As Double
        Dim Nen As Integer
        Dim Getu As Integer
        Dim S As Integer
        Dim ii As Integer

        ' With CalFlg = 0 nothing is printed and WTSw is ignored. For each row Nen and both
        ' corrosion states, the already stored Beta(0).AveBetakCal is copied into Beta(1).
        If CalFlg = 0 Then
            For Nen = 0 To Kui.RetuN - 1
                For Getu = 0 To 1
                    For S = 0 To 1
                        KuiDanmenCal(KNo, Nen, Getu).Beta(1).AveBetakCal = KuiDanmenCal(KNo, Nen, Getu).Beta(0).AveBetakCal
                    Next S
                Next Getu
            Next Nen
            Return (0)
        End If

        JouSw = Kento(KNo).Jou
        ' DanItem holds three labels indexed by Dan. For KentoPtn 2, 3 or 4 they stay blank;
        ' otherwise they read as row numbers 1 to 3.
        ReDim DanItem((3 - 1))

        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Or Kui.KentoPtn = 2 Then
            For jj = 0 To 3 - 1
                DanItem(jj) = ""
            Next jj
        Else
            '文字を基礎杭の配置に合わせる
            For Dan = 0 To 3 - 1
                DanItem(Dan) = (Dan + 1) & "列目"
            Next Dan
        End If
        ReDim rindan(2 - 1)
        ' Getu 0 is the state before corrosion and 1 the state after, matching the third index of
        ' KuiDanmenCal.
        rindan(0) = "腐食前"
        rindan(1) = "腐食後"

        PrintLine(FNumPdt, "$R  16")
        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "$0  L1.pfm")
        PrintLine(FNumPdt, "00  地盤の特性値(β)")
        PrintLine(FNumPdt, "$0  Kβ公式.PFM      Kβ公式.PZK")

        For Dan = 0 To Kui.RetuN - 1
            For Getu = 0 To 2 - 1
                ' DanmenPara is sized to the layer count SouN before the stored section data is
                ' copied in. The arrays below take the same size so the table can hold every
                ' layer.
                Call DanmenPara.ini(KuiDanmenCal(KNo, Dan, Getu).SouN)
                Call DanmenPara.Copy(KuiDanmenCal(KNo, Dan, Getu))

                ReDim L(DanmenPara.SouN - 1)
                ReDim Khk(DanmenPara.SouN - 1)
                ReDim Khd(DanmenPara.SouN - 1)
                ReDim LKhk(DanmenPara.SouN - 1)

                ' LL is the length over which Kh is averaged, rounded to 0.001. Beta1 starts equal
                ' to it and is reduced by each layer taken, so it holds the remaining length.
                LL = Marume.funMarume(DanmenPara.Beta(WTSw).Beta1, 0.001, 0) '地盤反力係数の特性値
                Beta1 = LL
                i = 0
                ' Layers whose DosouFlg is False are skipped without using a table slot, so i
                ' counts only the layers that are printed.
                For Ik = 0 To DanmenPara.SouN - 1
                    If DanmenPara.DosouFlg(Ik) = False Then
                        '銘杭の部分

                    Else
                        '土層区分が存在する時
                        L(i) = DanmenPara.l(Ik) 'この土層を通過するときの杭長
                        Khk(i) = DanmenPara.Khk(Ik) '地盤反力係数Khk
                        Khd(i) = DanmenPara.Khd(Ik) '地盤反力係数Khd
                        '層幅に地盤反力係数を乗じたもの
                        If WTSw = 0 Then
                            LKhk(i) = Marume.funMarume(L(i) * Khk(i), 0.001, 0)
                        Else
                            LKhk(i) = Marume.funMarume(L(i) * Khd(i), 0.001, 0)
                        End If

                        ' When a layer reaches the remaining length, within a 0.0001 tolerance, it
                        ' is cut to that length and the walk stops. Example: LL = 3.0 with layers
                        ' 1.2 and 2.5 gives rows 1.2 and 1.8, so N = 2. If the layers run out
                        ' first, every flagged layer is taken whole.
                        If DanmenPara.l(Ik) + 0.0001 >= Beta1 Then
                            '一番最後
                            L(i) = Beta1 '適用杭長さ
                            Khk(i) = DanmenPara.Khk(Ik)
                            Khd(i) = DanmenPara.Khd(Ik)
                            '層幅に地盤反力係数を乗じたもの
                            If WTSw = 0 Then
                                LKhk(i) = Marume.funMarume(L(i) * Khk(i), 0.001, 0)
                            Else
                                LKhk(i) = Marume.funMarume(L(i) * Khd(i), 0.001, 0)
                            End If
                            i = i + 1

                            Exit For
                        End If
                        Beta1 = Beta1 - L(i)
                        i = i + 1
                    End If
                Next Ik
                N = i
                ' An empty table only raises a message; printing continues with no data rows.
                If N = 0 Then
                    MsgBox("KniTi表が作成できませんでした")
                End If

                PrintLine(FNumPdt, "$R  " & N + 11)
                PrintLine(FNumPdt, "$0  L2.pfm")
                PrintLine(FNumPdt, "01  " & DanItem(Dan) & "[" & rindan(Getu) & "]")

                ' The Khd form is used only when WTSw is nonzero and Kento方法 is not 0. The same
                ' test picks the row form for every data row and for the totals row.
                If WTSw = 0 Or Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, "$0  KhkiTiHF.pfm")
                Else
                    PrintLine(FNumPdt, "$0  KhdiTiHF.pfm")
                End If
                If Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, "00  Kh$Si$Z")
                Else
                    PrintLine(FNumPdt, "00  Kh$Si$Z特性値")
                    PrintLine(FNumPdt, "01  Kh$Si$Z設計用値")
                End If
                Sekibun = 0

                For i = 0 To N - 1
                    If WTSw = 0 Or Jo.Kento方法 = 0 Then
                        PrintLine(FNumPdt, "$0  KhkiTiHB.pfm")
                    Else
                        PrintLine(FNumPdt, "$0  KhdiTiHB.pfm")
                    End If

                    PrintLine(FNumPdt, "00  " & (i + 1))
                    PrintLine(FNumPdt, "01  " & Format(L(i), "0.000"))
                    PrintLine(FNumPdt, "02  " & Format(Khk(i), "0.0"))
                    ' Column 04 shows BubunKui(3, JouSw), the same value on every row, taken from
                    ' the Jou setting of pile KNo.
                    PrintLine(FNumPdt, "04  " & Format(BubunKui(3, JouSw), "0.00"))
                    PrintLine(FNumPdt, "05  " & Format(Khd(i), "0.0"))
                    PrintLine(FNumPdt, "03  " & Format(LKhk(i), "0.000"))
                    Sekibun = Sekibun + LKhk(i) '地盤反力係数×Liの合計
                Next i

                If WTSw = 0 Or Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, "$0  KhkiTiHB.pfm")
                Else
                    PrintLine(FNumPdt, "$0  KhdiTiHB.pfm")
                End If

                PrintLine(FNumPdt, "00  合計")
                PrintLine(FNumPdt, "01  " & Format(LL, "0.000"))

                PrintLine(FNumPdt, "03  " & Format(Sekibun, "0.000"))
                '(Kh・Si・Zの合計)
                PrintLine(FNumPdt, "$0  KKhβ式.PFM      KKhβ式.PZK")
                PrintLine(FNumPdt, "10  " & Format(Sekibun, "0.000")) '(Kh・Si・Zの合計)
                PrintLine(FNumPdt, "11  " & Format(LL, "0.000"))

                ' The table value of Kh is the length-weighted mean Σ(Li·Khi)/LL, rounded to 0.1.
                ' With products 36 and 90 and LL = 3.0 it is 42.0. It is checked against the
                ' stored AveKh, and a message is shown when they differ by more than 3 percent,
                ' but the table value is still used.
                BetakCalHyou = Marume.funMarume(Sekibun / LL, 0.1, 0)
                AveKh = DanmenPara.Beta(WTSw).AveKh
                If Math.Abs(BetakCalHyou - AveKh) / AveKh > 0.03 Then
                    MsgBox("Kh誤差発生" & (Math.Abs(BetakCalHyou - AveKh) / AveKh) * 100 & "%")
                End If
                PrintLine(FNumPdt, "00  " & Format(BetakCalHyou, "0.0"))
                AveD = DanmenPara.Beta(WTSw).AveD
                PrintLine(FNumPdt, "01  " & Format(AveD, "0.0000"))

                EE = Kui.Es * 1000000.0#
                AveII = DanmenPara.Beta(WTSw).AveI

                Dim keta10EE As Double
                Dim keta10II As Double
                Dim ketaEE As Integer
                Dim ketaII As Integer
                Call Marume.Keta10(EE, keta10EE, ketaEE)
                Call Marume.Keta10(AveII, keta10II, ketaII)
                PrintLine(FNumPdt, "02  " & Format(keta10EE, "0.000") & "x10$U" & ketaEE & "$Z x " & Format(keta10II, "0.00000") & "x10$U" & ketaII & "$Z")

                BetakCal = (BetakCalHyou * AveD / (4 * EE * AveII)) ^ (1 / 4)  '特性値
                BetakCal = Marume.funMarume(BetakCal, 0.000001, 0)
                PrintLine(FNumPdt, "03  " & Format(BetakCal, "0.000000"))
                DanmenPara.Beta(WTSw).AveBetakCal = BetakCal

                ' Embedment results are derived only from the WTSw = 0 β. For each ii, NeireBeta
                ' is β·NeireL rounded to 0.01. With NeirePtn 1, Xbetak is NeireX/β rounded to
                ' 0.001, and NeireHnt is 1 when NeireL ≥ Xbetak. Example: β = 0.25, NeireL = 10
                ' and NeireX = 3 give NeireBeta 2.5, Xbetak 12.0 and NeireHnt 0.
                If WTSw = 0 Then
                    For ii = 0 To 1
                        DanmenPara.NeireBeta(ii) = Marume.funMarume(DanmenPara.Beta(WTSw).AveBetakCal * DanmenPara.NeireL(ii), 0.01, 0)
                        If Kui.NeirePtn = 1 Then
                            DanmenPara.Xbetak(ii) = Marume.funMarume(Kui.NeireX(ii) / DanmenPara.Beta(WTSw).AveBetakCal, 0.001, 0)
                            DanmenPara.NeireHnt(ii) = 0
                            If (DanmenPara.NeireL(ii) >= DanmenPara.Xbetak(ii)) Then
                                DanmenPara.NeireHnt(ii) = 1
                            End If
                        End If
                    Next ii
                End If

                ' The working copy is written back so β and the embedment values persist in
                ' KuiDanmenCal for later calls, including the CalFlg = 0 copy.
                KuiDanmenCal(KNo, Dan, Getu).Copy(DanmenPara)
            Next Getu
        Next Dan
        Return (0)
    End Function
End Module
