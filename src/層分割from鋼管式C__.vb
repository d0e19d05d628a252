' Clips the soil-layer and Fusyoku tables of one pile row to the stretch between the reference
' elevation read from KP(0).PA(0).Y and the pile tip. It then splits the pile into segments at
' every soil, Fusyoku and joint boundary and fills the section tables KuiDanmenFBf and
' KuiDanmenFAf for one row and case. SetDositu_Cal and SetFusyoku_Cal write Dositu_Cal and
' Fusyoku_Cal, which Soubunkatu reads, so both must run first for the same row. Inside Soubunkatu,
' depths are vertical distances below the reference elevation produced by set_high, turned into
' lengths along the inclined pile by dividing by the cosine of Kui.Keisyakaku. Each segment's
' section comes from otsk_rout (annular) or htsk_rout (flange and web), may be replaced by catalog
' values, and is finished by set_Z_i_c or set_H_Z_i_c.
Option Strict Off
Option Explicit On

Module 層分割from鋼管式C__

    ''' <summary>
    ''' Copies the soil layers of Dositu_Input(WRetuN, WJou) that lie between the reference
    ''' elevation and the pile tip into Dositu_Cal(WRetuN, WJou), clipping the top layer to the
    ''' reference elevation and adding vertical and along-pile thicknesses; the layer tops hh are
    ''' read as descending elevations, and the function returns 0 on its only path.
    ''' </summary>
    Function SetDositu_Cal(ByVal WRetuN As Integer, ByVal WJou As Integer) As Object
        Dim RCoXY As Double
        Dim ChoukaSenTanTaiyo As Double
        Dim DositaiSouGai As Kyo構造体.DosituPara
        Dim KiseiW_Sougai As Double 'ic制限外
        Dim KZS_Sougai As Double 'ic制限外
        RCoXY = KP(0).PA(0).Y
        ' Cosine of the inclination, so pile length times this value is the vertical drop from the
        ' reference elevation to the tip.
        ChoukaSenTanTaiyo = System.Math.Cos(KyohekiCal1.Radians(Kui.Keisyakaku(WRetuN)))
        KiseiW_Sougai = funMarume(Kui.KuiChou(WRetuN) * ChoukaSenTanTaiyo, 0.001, 0)
        ' Elevation of the pile tip; layers whose top is at or below it (within 0.0001) are
        ' outside the pile and end both scans.
        KZS_Sougai = RCoXY - KiseiW_Sougai
        Dim a As Integer, b As Integer, i As Integer, mcnt As Integer
        ' b ends as the last layer whose top is above the reference elevation, i.e. the layer
        ' straddling it, and a as the first layer whose top is at or below it; a top equal to the
        ' reference elevation within 0.0001 counts as a, not b.
        b = -1 : a = -1
        For i = 0 To Dositu_Input(WRetuN, WJou).ns - 1
            If Dositu_Input(WRetuN, WJou).hh(i) <= KZS_Sougai + 0.0001 Then Exit For '範囲外
            If Dositu_Input(WRetuN, WJou).hh(i) > RCoXY + 0.0001 Then b = i
            If Dositu_Input(WRetuN, WJou).hh(i) < RCoXY + 0.0001 Then a = i : Exit For
        Next
        ' Start from the straddling layer if one exists so the ground above the first lower top is
        ' kept, with its top moved down to the reference elevation. Example: hh = {10, 5, 0, -8},
        ' reference 3, tip -6 gives b = 1, a = 2, and the copy yields tops {3, 0}.
        If b >= 0 Then i = b Else i = a

        mcnt = 0

        Call DositaiSouGai.ini()
        For i = i To Dositu_Input(WRetuN, WJou).ns - 1
            If Dositu_Input(WRetuN, WJou).hh(i) <= KZS_Sougai + 0.0001 Then Exit For '範囲外
            ' Only the straddling layer has its top replaced; every other layer keeps its input
            ' top and all of its soil properties.
            If i = b Then
                DositaiSouGai.hh(mcnt) = RCoXY
            Else
                DositaiSouGai.hh(mcnt) = Dositu_Input(WRetuN, WJou).hh(i)
            End If
            DositaiSouGai.C0(mcnt) = Dositu_Input(WRetuN, WJou).C0(i)
            DositaiSouGai.Ckoubai(mcnt) = Dositu_Input(WRetuN, WJou).Ckoubai(i)
            DositaiSouGai.fsw(mcnt) = Dositu_Input(WRetuN, WJou).fsw(i)
            DositaiSouGai.Ksw(mcnt) = Dositu_Input(WRetuN, WJou).Ksw(i)
            DositaiSouGai.nn(mcnt) = Dositu_Input(WRetuN, WJou).nn(i)
            DositaiSouGai.Kh(mcnt) = Dositu_Input(WRetuN, WJou).Kh(i)
            DositaiSouGai.ee(mcnt) = Dositu_Input(WRetuN, WJou).ee(i)

            mcnt = mcnt + 1
        Next

        DositaiSouGai.Co基準高 = Dositu_Input(WRetuN, WJou).Co基準高
        DositaiSouGai.ns = mcnt

        ' Each layer's vertical thickness is the gap to the next top; dividing by the cosine gives
        ' the thickness along the inclined pile. In the example above, layer 0 is 3 thick
        ' vertically.
        For i = 0 To DositaiSouGai.ns - 2
            DositaiSouGai.Cal層厚鉛直(i) = funMarume(System.Math.Abs(DositaiSouGai.hh(i) - DositaiSouGai.hh(i + 1)), 0.001, 0)
            DositaiSouGai.Cal層厚傾斜(i) = funMarume(DositaiSouGai.Cal層厚鉛直(i) / ChoukaSenTanTaiyo, 0.001, 0)
        Next
        ' The last layer has no next top, so it runs down to the pile tip: in the example |0 -
        ' (-6)| = 6.
        DositaiSouGai.Cal層厚鉛直(DositaiSouGai.ns - 1) = funMarume(System.Math.Abs(DositaiSouGai.hh(DositaiSouGai.ns - 1) - KZS_Sougai), 0.001, 0)
        DositaiSouGai.Cal層厚傾斜(DositaiSouGai.ns - 1) = funMarume(DositaiSouGai.Cal層厚鉛直(DositaiSouGai.ns - 1) / ChoukaSenTanTaiyo, 0.001, 0)

        ' Dositu_Cal is reset before the copy so entries beyond the new ns do not keep earlier
        ' values.
        Dositu_Cal(WRetuN, WJou).ini()
        Dositu_Cal(WRetuN, WJou).Copy(DositaiSouGai)

        Return 0
    End Function

    ''' <summary>
    ''' Builds Fusyoku_Cal(WRetuN) from Fusyoku_Input(WRetuN) by dropping entries above the
    ''' straddling one and moving that entry's level StLv down to the reference elevation; it
    ''' returns 0 on both paths.
    ''' </summary>
    Function SetFusyoku_Cal(ByVal WRetuN As Integer) As Object
        Dim RCoXY As Double
        Dim ChoukaSenTanTaiyo As Double
        Dim FusyokuSouGai As Kyo構造体.FusyokuPara
        Dim KiseiW_Sougai As Double  'ic制限外
        Dim KZS_Sougai As Double  'ic制限外
        RCoXY = KP(0).PA(0).Y
        ChoukaSenTanTaiyo = System.Math.Cos(KyohekiCal1.Radians(Kui.Keisyakaku(WRetuN)))
        KiseiW_Sougai = funMarume(Kui.KuiChou(WRetuN) * ChoukaSenTanTaiyo, 0.001, 0)
        KZS_Sougai = RCoXY - KiseiW_Sougai
        Dim a As Integer, b As Integer, i As Integer, mcnt As Integer
        b = -1 : a = -1

        ' With no entries there is nothing to clip, so the input is copied unchanged.
        If Fusyoku_Input(WRetuN).np = 0 Then
            Fusyoku_Cal(WRetuN).ini()
            Fusyoku_Cal(WRetuN).Copy(Fusyoku_Input(WRetuN))
            Return 0
        End If

        For i = 0 To Fusyoku_Input(WRetuN).np - 1
            ' Unlike SetDositu_Cal, entries at or below the tip are skipped rather than ending the
            ' scan, and the copy loop below does not stop at the tip, so every entry from the
            ' start index to np - 1 is kept.
            If Fusyoku_Input(WRetuN).StLv(i) <= KZS_Sougai + 0.0001 Then Continue For  '範囲外
            If Fusyoku_Input(WRetuN).StLv(i) > RCoXY + 0.0001 Then b = i
            If Fusyoku_Input(WRetuN).StLv(i) < RCoXY + 0.0001 Then a = i : Exit For
        Next
        If b >= 0 Then i = b Else i = a

        mcnt = 0

        Call FusyokuSouGai.ini()
        ' Each copied entry keeps its Dval and Bsyk; only the straddling entry's StLv is replaced
        ' by the reference elevation.
        For i = i To Fusyoku_Input(WRetuN).np - 1
            If i = b Then
                FusyokuSouGai.StLv(mcnt) = RCoXY
            Else
                FusyokuSouGai.StLv(mcnt) = Fusyoku_Input(WRetuN).StLv(i)
            End If
            FusyokuSouGai.Dval(mcnt) = Fusyoku_Input(WRetuN).Dval(i)
            FusyokuSouGai.Bsyk(mcnt) = Fusyoku_Input(WRetuN).Bsyk(i)
            mcnt = mcnt + 1
        Next

        FusyokuSouGai.np = mcnt
        Fusyoku_Cal(WRetuN).ini()
        Fusyoku_Cal(WRetuN).Copy(FusyokuSouGai)

        Return 0
    End Function

    ''' <summary>
    ''' Splits pile row RNum for case WJou into segments and writes their section and soil data into
    ''' KuiDanmenFAf (section reduced by the amount held in KuiPitch) and KuiDanmenFBf (full
    ''' section). It returns 0 on success, -1 when the joint lies above the first soil top, or den
    ''' when fewer than one boundary exists.
    ''' </summary>
    Function Soubunkatu(ByVal RNum As Integer, ByVal WJou As Integer) As Integer
        Dim sn As Integer
        Dim DspPtn() As Integer 'iciarray:次:要
        Dim RetuNum() As Integer 'iciarray:次:要
        Dim naka_Dval() As Double
        Dim TugiteScore() As Object
        Dim sj() As Double
        Dim sjTrb() As Double
        Dim s() As Double
        Dim sb() As Double
        Dim C02() As Double
        Dim CKoubai2() As Double
        Dim fsw2() As Integer
        Dim Ksw2() As Integer
        Dim nn2() As Double
        Dim Kh2() As Double
        Dim ee2() As Double

        Dim ZERO_HIGH As Double
        ' All depths below are vertical distances under this elevation, computed by set_high.
        ZERO_HIGH = KP(0).PA(0).Y

        ReDim sj(100)
        ReDim naka_Dval(100)
        ReDim DspPtn(100)
        ReDim RetuNum(100)
        ReDim sjTrb(1)
        ReDim s(1)
        ReDim TugiteScore(100)
        ReDim sb(100)
        ReDim C02(100)
        ReDim CKoubai2(100)
        ReDim fsw2(100)
        ReDim Ksw2(100)
        ReDim nn2(100)
        ReDim Kh2(100)
        ReDim ee2(100)

        Dim den As Integer
        Dim s1 As Double
        Dim k1 As Integer
        Dim hb As Double

        ' RetuNum 999 marks a boundary with no soil layer under it; it is later turned into
        ' DosouFlg 0.
        For idx As Integer = 0 To 99
            sj(idx) = 0
            naka_Dval(idx) = 0
            RetuNum(idx) = 999
            DspPtn(idx) = 1
            sb(idx) = 0
            C02(idx) = 0
            CKoubai2(idx) = 0
            fsw2(idx) = 0
            Ksw2(idx) = 1
            nn2(idx) = 0
            Kh2(idx) = 0
            ee2(idx) = 0
        Next

        den = 0
        Dim sjKuiChou As Double
        Dim TugiteKuiChou As Double
        Dim sjt As Integer
        Dim sjn As Integer
        Dim sjRightSide As Double
        Dim sjLeftSide As Double
        Dim i As Integer
        Dim k As Integer
        Dim sjz As Integer
        ' Vertical depth of the tip and of the joint (Tugiteiti), rounded with funMarume at 0.001;
        ' the array sj collects segment boundary depths between 0 and sjKuiChou in ascending
        ' order, with den as their count.
        sjKuiChou = funMarume(Kui.KuiChou(RNum) * System.Math.Cos(KyohekiCal1.Radians(Kui.Keisyakaku(RNum))), 0.001, 0)
        TugiteKuiChou = funMarume(Kui.Tugiteiti(RNum) * System.Math.Cos(KyohekiCal1.Radians(Kui.Keisyakaku(RNum))), 0.001, 0)

        ' Fusyoku levels become the first boundaries; entries at or below the tip depth end the
        ' list.
        For i = 0 To Fusyoku_Cal(RNum).np - 1
            hb = set_high(Fusyoku_Cal(RNum).StLv(i), ZERO_HIGH)

            ' If the first Fusyoku level is below the reference elevation, depth 0 is inserted
            ' first so the segments always start at the reference elevation.
            If i = 0 And hb > 0.0001 Then
                sj(den) = 0
                naka_Dval(den) = 0
                den = den + 1
            End If

            If hb >= (sjKuiChou - 0.0001) Then
                Exit For
            End If
            sj(den) = hb
            naka_Dval(den) = Fusyoku_Cal(RNum).Dval(i)
            den = den + 1
        Next i

        ' With no usable Fusyoku level, depth 0 is still needed as the top boundary.
        If den = 0 Then
            sj(den) = 0
            naka_Dval(den) = 0
            den = den + 1
        End If

        ' The tip depth is appended as the last boundary, so den is at least 2 from here on.
        sj(den) = sjKuiChou
        naka_Dval(den) = 0
        den = den + 1

        ' Each soil layer top strictly between two existing boundaries (by more than 0.0001) is
        ' inserted there, shifting the deeper ones up one slot; tops that match an existing
        ' boundary are not duplicated, and tops below the tip are skipped.
        For sjt = 0 To Dositu_Cal(RNum, WJou).ns - 1
            For sjn = 0 To den - 1 - 1
                sjRightSide = set_high(Dositu_Cal(RNum, WJou).hh(sjt), ZERO_HIGH)
                If sjKuiChou + 0.0001 < sjRightSide Then
                    Exit For
                End If

                ' Example: sj = {0, 2, 9} and a layer top at depth 5 gives sj = {0, 2, 5, 9} and
                ' den = 4.
                If sj(sjn) + 0.0001 < sjRightSide And sjRightSide < sj(sjn + 1) - 0.0001 Then
                    For sjz = den To sjn + 1 Step -1
                        sj(sjz) = sj(sjz - 1)
                    Next sjz
                    sj(sjn + 1) = sjRightSide
                    den = den + 1
                    Exit For
                End If
            Next sjn
        Next sjt

        ' KuiPtn2 = 3 is handled as a pile with no joint; otherwise the joint depth is inserted as
        ' a boundary in the same way as the layer tops.
        If Kui.KuiPtn2(RNum) <> 3 Then
            For sjn = 0 To den - 1 - 1
                If sj(sjn) + 0.0001 < TugiteKuiChou And TugiteKuiChou < sj(sjn + 1) - 0.0001 Then
                    For sjz = den To sjn + 1 Step -1
                        sj(sjz) = sj(sjz - 1)
                    Next sjz
                    sj(sjn + 1) = TugiteKuiChou
                    den = den + 1
                    Exit For
                End If
            Next sjn
        End If

        ' The Dval values gathered above were placed before insertions shifted sj, so they are
        ' cleared and re-assigned by depth below.
        For sjn = 0 To den - 1
            naka_Dval(sjn) = 0
            DspPtn(sjn) = 0
        Next sjn

        ' Each boundary takes Dval and Bsyk from the Fusyoku interval containing it, [StLv(i),
        ' StLv(i + 1)) as depths; the last interval reaches down to set_high(-999), which is 999
        ' below the reference elevation, and a later matching interval overrides an earlier one.
        For sjn = 0 To den - 1
            For i = 0 To Fusyoku_Cal(RNum).np - 1
                sjLeftSide = set_high(Fusyoku_Cal(RNum).StLv(i), ZERO_HIGH)
                If i = Fusyoku_Cal(RNum).np - 1 Then
                    sjRightSide = set_high(-999, ZERO_HIGH)
                Else
                    sjRightSide = set_high(Fusyoku_Cal(RNum).StLv(i + 1), ZERO_HIGH)
                End If

                If sjLeftSide - 0.0001 < sj(sjn) And sj(sjn) < sjRightSide - 0.0001 Then
                    naka_Dval(sjn) = Fusyoku_Cal(RNum).Dval(i)
                    DspPtn(sjn) = Fusyoku_Cal(RNum).Bsyk(i)
                End If
            Next i
        Next sjn

        ' Same interval lookup against the soil layers: the boundary takes the soil properties and
        ' index of the layer containing it, and boundaries above the first soil top keep RetuNum
        ' 999 and the default properties.
        For sjn = 0 To den + 1
            For sjz = 0 To Dositu_Cal(RNum, WJou).ns - 1
                sjLeftSide = set_high(Dositu_Cal(RNum, WJou).hh(sjz), ZERO_HIGH)
                If sjz = Dositu_Cal(RNum, WJou).ns - 1 Then
                    sjRightSide = set_high(-999, ZERO_HIGH)
                Else
                    sjRightSide = set_high(Dositu_Cal(RNum, WJou).hh(sjz + 1), ZERO_HIGH)
                End If

                If sjLeftSide - 0.0001 < sj(sjn) And sj(sjn) < sjRightSide - 0.0001 Then
                    RetuNum(sjn) = sjz
                    C02(sjn) = Dositu_Cal(RNum, WJou).C0(sjz)
                    CKoubai2(sjn) = Dositu_Cal(RNum, WJou).Ckoubai(sjz)
                    fsw2(sjn) = Dositu_Cal(RNum, WJou).fsw(sjz)
                    Ksw2(sjn) = Dositu_Cal(RNum, WJou).Ksw(sjz)
                    nn2(sjn) = Dositu_Cal(RNum, WJou).nn(sjz)
                    Kh2(sjn) = Dositu_Cal(RNum, WJou).Kh(sjz)
                    ee2(sjn) = Dositu_Cal(RNum, WJou).ee(sjz)
                End If
            Next sjz
        Next sjn

        ' Defines the pile parts used for thickness selection: with a joint, part 0 is [0, joint
        ' depth) and part 1 is [joint depth, tip depth); without a joint there is one part [0, tip
        ' depth).
        If Kui.KuiPtn2(RNum) <> 3 Then
            If sjKuiChou > TugiteKuiChou Then
                k = 2
                sjTrb(0) = 0
                s(0) = TugiteKuiChou
                sjTrb(1) = s(0)
                s(1) = sjKuiChou
            End If
        Else
            k = 1
            sjTrb(0) = 0
            s(0) = sjKuiChou
        End If

        ' TugiteScore holds the part index of each boundary, which decides below whether
        ' K_Atusa1Value or K_Atusa2Value is used for the segment starting there.
        For sjz = 0 To den - 1
            For sjn = 0 To k - 1
                sjLeftSide = sjTrb(sjn)
                sjRightSide = s(sjn)
                If sjLeftSide - 0.0001 < sj(sjz) And sj(sjz) < sjRightSide - 0.0001 Then
                    TugiteScore(sjz) = sjn
                End If
            Next sjn
        Next sjz

        Dim ap_min As Double
        ' A count below one leaves no segment to describe, so a message is shown and the count is
        ' returned as the result.
        If den < 1 Then
            MsgBox("断面諸元用の層数(<1)が不正です")
            Return den
        End If

        ' The section tables are sized for den - 1 segments, one between each pair of adjacent
        ' boundaries.
        Call KuiDanmenFBf(RNum, WJou).ini(den - 1)
        Call KuiDanmenFAf(RNum, WJou).ini(den - 1)

        Dim ChoukaSenTanTaiyo As Double
        Dim sjSokuSenTai As Double
        Dim sjDansokuSen As Double
        Dim KuiPitch As Double
        ' Here the value is the reciprocal of the cosine, so multiplying a vertical depth by it
        ' gives the length along the inclined pile, unlike the cosine used in the two functions
        ' above.
        ChoukaSenTanTaiyo = 1.0 / System.Math.Cos(KyohekiCal1.Radians(Kui.Keisyakaku(RNum)))
        sjDansokuSen = Dositu_Cal(RNum, WJou).hh(0)
        ' Along-pile length from the reference elevation down to the first soil layer top, used to
        ' measure the embedded lengths.
        sjSokuSenTai = funMarume(set_high(sjDansokuSen, ZERO_HIGH) * ChoukaSenTanTaiyo, 0.001, 0)

        KuiDanmenFAf(RNum, WJou).Jou = WJou
        If Kui.KentoPtn = 0 Then
            KuiDanmenFAf(RNum, WJou).sntn_sw = Kui.SentanPtn_H
        Else
            KuiDanmenFAf(RNum, WJou).sntn_sw = Kui.SentanPtn_F
        End If
        KuiDanmenFAf(RNum, WJou).sh = sjSokuSenTai
        ' Embedded length from the first soil top to the tip; NeireL(1) is the embedded length
        ' above the joint.
        KuiDanmenFAf(RNum, WJou).NeireL(0) = Kui.KuiChou(RNum) - sjSokuSenTai
        If Kui.KuiPtn2(RNum) <> 3 Then
            KuiDanmenFAf(RNum, WJou).NeireL(1) = Kui.Tugiteiti(RNum) - sjSokuSenTai
            ' A joint at or above the first soil top would give a non-positive embedded length, so
            ' the calculation stops with -1.
            If (KuiDanmenFAf(RNum, WJou).NeireL(1) < 0.0001) Then
                MsgBox("突出部に継手位置があります" & vbCrLf & "根入れ計算が正しく行えないため計算を中止します", MsgBoxStyle.Critical, "データエラ－")
                Return -1
            End If
        Else
            KuiDanmenFAf(RNum, WJou).NeireL(1) = 0.0
        End If
        KuiDanmenFAf(RNum, WJou).kkn_sw = 0

        KuiDanmenFBf(RNum, WJou).Jou = WJou
        If Kui.KentoPtn = 0 Then
            KuiDanmenFBf(RNum, WJou).sntn_sw = Kui.SentanPtn_H
        Else
            KuiDanmenFBf(RNum, WJou).sntn_sw = Kui.SentanPtn_F
        End If
        KuiDanmenFBf(RNum, WJou).sh = sjSokuSenTai
        KuiDanmenFBf(RNum, WJou).NeireL(0) = Kui.KuiChou(RNum) - sjSokuSenTai
        ' KuiDanmenFBf takes the joint length without the check or the KuiPtn2 branch used for
        ' KuiDanmenFAf.
        KuiDanmenFBf(RNum, WJou).NeireL(1) = Kui.Tugiteiti(RNum) - sjSokuSenTai
        KuiDanmenFBf(RNum, WJou).kkn_sw = 0

        ' ap_min is threaded through every otsk_rout and htsk_rout call and keeps the smallest
        ' section area met so far.
        ap_min = 1.0E+18
        sn = 0
        s1 = 0
        k1 = 1
        Dim k_idx As Integer
        Dim ts As Double
        ' One pass per segment k_idx, spanning boundaries sj(k_idx) to sj(k_idx + 1).
        For k_idx = 0 To den - 2
            If TugiteScore(k_idx) = 0 Then
                ts = Kui.K_Atusa1Value(RNum)
                k1 = 1
            Else
                ts = Kui.K_Atusa2Value(RNum)
                k1 = 1
            End If

            KuiPitch = 0
            ' With DspPtn 0 the value is Dval times TaiyoNen; otherwise a DenboRitu share is
            ' removed for the first DenboNen. Example: Dval 0.02, TaiyoNen 50, DenboNen 30,
            ' DenboRitu 0.8 gives 0.02*30*0.2 + 0.02*20 = 0.52.
            If DspPtn(k_idx) = 0 Then
                KuiPitch = naka_Dval(k_idx) * Kui.TaiyoNen
            Else
                KuiPitch = naka_Dval(k_idx) * Kui.DenboNen * (1 - Kui.DenboRitu) + naka_Dval(k_idx) * (Kui.TaiyoNen - Kui.DenboNen)
            End If
            ' Scaled by 0.001 before it is subtracted from the catalog dimensions; FSiro stores it
            ' multiplied back by 1000.
            KuiPitch = KuiPitch * 0.001

            Dim sj_t As Double
            Dim sj_b As Double
            ' For the last segment the bottom is taken directly as KuiChou rather than the rounded
            ' tip depth times the reciprocal cosine, so the segment lengths add up to the full
            ' pile length.
            If k_idx = den - 2 Then
                sj_t = sj(k_idx) * ChoukaSenTanTaiyo
                sj_b = Kui.KuiChou(RNum)
            Else
                sj_t = sj(k_idx) * ChoukaSenTanTaiyo
                sj_b = sj(k_idx + 1) * ChoukaSenTanTaiyo
            End If

            ' sb is the segment's vertical thickness, recovered from the along-pile length and
            ' rounded with funMarume at 0.001.
            sb(k_idx) = (sj_b - sj_t) * System.Math.Cos(KyohekiCal1.Radians(Kui.Keisyakaku(RNum)))
            sb(k_idx) = funMarume(sb(k_idx), 0.001, 0)

            'iciarray:次:要
            KuiDanmenFAf(RNum, WJou).FSiro(k_idx) = KuiPitch * 1000
            'iciarray:次:要
            If RetuNum(k_idx) = 999 Then
                ' DosouFlg 1 marks a segment whose top has a soil layer under it; 0 marks one
                ' above the first soil top.
                KuiDanmenFAf(RNum, WJou).DosouFlg(k_idx) = 0
            Else
                KuiDanmenFAf(RNum, WJou).DosouFlg(k_idx) = 1
            End If
            'iciarray:次:要
            KuiDanmenFAf(RNum, WJou).TugiTeFlg(k_idx) = TugiteScore(k_idx)
            'iciarray:次:要
            KuiDanmenFAf(RNum, WJou).SouUe(k_idx) = sj(k_idx)
            'iciarray:次:要
            KuiDanmenFAf(RNum, WJou).c0(k_idx) = C02(k_idx)
            'iciarray:次:要
            KuiDanmenFAf(RNum, WJou).Ckoubai(k_idx) = CKoubai2(k_idx)
            'iciarray:次:要
            KuiDanmenFAf(RNum, WJou).fsw(k_idx) = fsw2(k_idx)
            'iciarray:次:要
            KuiDanmenFAf(RNum, WJou).KhSw(k_idx) = Ksw2(k_idx)
            'iciarray:次:要
            KuiDanmenFAf(RNum, WJou).nn(k_idx) = nn2(k_idx)
            'iciarray:次:要
            KuiDanmenFAf(RNum, WJou).Kh(k_idx) = Kh2(k_idx)
            'iciarray:次:要
            KuiDanmenFAf(RNum, WJou).ee(k_idx) = ee2(k_idx)

            Dim cc As Double
            ' For Ksw 6 with nn below 0.01, cAve is found with set_c at the segment mid-depth
            ' relative to Co基準高, and nnS is derived from that value; all other segments copy nn
            ' into nnS and leave cAve at 0.
            If Ksw2(k_idx) = 6 And nn2(k_idx) < 0.01 Then
                cc = Dositu_Cal(RNum, WJou).Co基準高 - ZERO_HIGH
                Dim sj_top, sj_bottom As Double
                sj_top = sj(k_idx)
                sj_bottom = sj(k_idx + 1)
                KuiDanmenFAf(RNum, WJou).cAve(k_idx) = C型S型計算from鋼管式C__.set_c(C02(k_idx), CKoubai2(k_idx), (sj_top + sj_bottom) / 2, cc)
                KuiDanmenFAf(RNum, WJou).nnS(k_idx) = C型S型計算from鋼管式C__.set_ctoN(KuiDanmenFAf(RNum, WJou).cAve(k_idx))

            Else
                KuiDanmenFAf(RNum, WJou).cAve(k_idx) = 0.0
                KuiDanmenFAf(RNum, WJou).nnS(k_idx) = nn2(k_idx)
            End If

            ' Annular branch: otsk_rout sets the dimensions, area and moment of inertia from the
            ' reduced geometry.
            If Kui.KouzaiPtn = 0 Then 'ICN 鋼管，鋼管式は層厚考慮しない
                ' When the reduction is effectively zero and a catalog entry is selected, area and
                ' moment of inertia are replaced by the catalog values for the same diameter and
                ' thickness, scaled by 1/10000 and 1/100000000; k1 is 1 on both thickness
                ' branches.
                If KuiPitch < 10 ^ -8 And Kui.K_CatalogIndex(RNum) > 0 Then
                    ap_min = otsk_rout(RNum, k_idx, KuiDanmenFAf(RNum, WJou), ap_min, ts, KuiPitch, sj_t, sj_b)
                    Dim kn_idx As Integer
                    Dim ksn_idx As Integer
                    Call ktlog_search(KuiDanmenFAf(RNum, WJou).d(k_idx), ts, kn_idx, ksn_idx)
                    'iciarray:次:要
                    KuiDanmenFAf(RNum, WJou).a(k_idx) = Kui.Ko_Kui(kn_idx).A(ksn_idx) / 10000 * k1
                    KuiDanmenFAf(RNum, WJou).I_(k_idx) = Kui.Ko_Kui(kn_idx).Im(ksn_idx) / 100000000 * k1
                Else
                    ap_min = otsk_rout(RNum, k_idx, KuiDanmenFAf(RNum, WJou), ap_min, ts, KuiPitch, sj_t, sj_b)
                End If
                ' Section modulus, radius of gyration and perimeter are derived from whichever
                ' area and moment of inertia were stored.
                Call set_Z_i_c(KuiDanmenFAf(RNum, WJou).d(k_idx), KuiDanmenFAf(RNum, WJou).a(k_idx), KuiDanmenFAf(RNum, WJou).I_(k_idx), KuiDanmenFAf(RNum, WJou).Zz(k_idx), KuiDanmenFAf(RNum, WJou).ii(k_idx), KuiDanmenFAf(RNum, WJou).CC(k_idx))
            Else 'ICH　Ｈ鋼
                ' Flange and web branch: the catalog row is matched on all four dimensions, and
                ' H_Houkou picks Ix or Iy as the moment of inertia, consistent with set_H_I.
                If KuiPitch < 10 ^ -8 And Kui.H_CatalogIndex(RNum) > 0 Then
                    ap_min = htsk_rout(RNum, k_idx, KuiDanmenFAf(RNum, WJou), ap_min, ts, KuiPitch, sj_t, sj_b)
                    Dim hn_idx As Integer
                    Dim htn_idx As Integer
                    'iciarray:次:要
                    Call Hktlg_search(KuiDanmenFAf(RNum, WJou).h(k_idx), KuiDanmenFAf(RNum, WJou).b(k_idx), KuiDanmenFAf(RNum, WJou).t1(k_idx), KuiDanmenFAf(RNum, WJou).t2(k_idx), hn_idx, htn_idx)

                    'iciarray:次:要
                    KuiDanmenFAf(RNum, WJou).a(k_idx) = Kui.Hk_Kui(hn_idx).A(htn_idx) / 10000 * k1
                    'iciarray:次:要
                    If Kui.H_Houkou(RNum) = 0 Then
                        KuiDanmenFAf(RNum, WJou).I_(k_idx) = Kui.Hk_Kui(hn_idx).Ix(htn_idx) / 100000000 * k1
                    Else
                        KuiDanmenFAf(RNum, WJou).I_(k_idx) = Kui.Hk_Kui(hn_idx).Iy(htn_idx) / 100000000 * k1
                    End If
                Else
                    ap_min = htsk_rout(RNum, k_idx, KuiDanmenFAf(RNum, WJou), ap_min, ts, KuiPitch, sj_t, sj_b)
                End If
                'iciarray:次:要
                Call set_H_Z_i_c(KuiDanmenFAf(RNum, WJou).t(k_idx), KuiDanmenFAf(RNum, WJou).d(k_idx), KuiDanmenFAf(RNum, WJou).a(k_idx), KuiDanmenFAf(RNum, WJou).I_(k_idx), KuiDanmenFAf(RNum, WJou).Zz(k_idx), KuiDanmenFAf(RNum, WJou).ii(k_idx), KuiDanmenFAf(RNum, WJou).CC(k_idx))
            End If

            'iciarray:次:要
            KuiDanmenFBf(RNum, WJou).FSiro(k_idx) = 0
            'iciarray:次:要
            If RetuNum(k_idx) = 999 Then
                ' KuiDanmenFBf repeats the same soil and part data, but its section uses a
                ' reduction of 0.0 and FSiro 0.
                KuiDanmenFBf(RNum, WJou).DosouFlg(k_idx) = 0
            Else
                KuiDanmenFBf(RNum, WJou).DosouFlg(k_idx) = 1
            End If
            'iciarray:次:要
            KuiDanmenFBf(RNum, WJou).TugiTeFlg(k_idx) = TugiteScore(k_idx)
            'iciarray:次:要
            KuiDanmenFBf(RNum, WJou).SouUe(k_idx) = sj(k_idx)
            'iciarray:次:要
            KuiDanmenFBf(RNum, WJou).c0(k_idx) = C02(k_idx)
            'iciarray:次:要
            KuiDanmenFBf(RNum, WJou).Ckoubai(k_idx) = CKoubai2(k_idx)
            'iciarray:次:要
            KuiDanmenFBf(RNum, WJou).fsw(k_idx) = fsw2(k_idx)
            'iciarray:次:要
            KuiDanmenFBf(RNum, WJou).KhSw(k_idx) = Ksw2(k_idx)
            'iciarray:次:要
            KuiDanmenFBf(RNum, WJou).nn(k_idx) = nn2(k_idx)
            'iciarray:次:要
            KuiDanmenFBf(RNum, WJou).Kh(k_idx) = Kh2(k_idx)
            'iciarray:次:要
            KuiDanmenFBf(RNum, WJou).ee(k_idx) = ee2(k_idx)

            If Kui.KouzaiPtn = 0 Then 'ICN 鋼管，鋼管式は層厚考慮しない
                If Kui.K_CatalogIndex(RNum) > 0 Then
                    ' With the reduction fixed at 0.0, the catalog substitution here depends only
                    ' on K_CatalogIndex, not on the value in KuiPitch.
                    ap_min = otsk_rout(RNum, k_idx, KuiDanmenFBf(RNum, WJou), ap_min, ts, 0.0, sj_t, sj_b)
                    Dim kn_idx As Integer
                    Dim ksn_idx As Integer
                    Call ktlog_search(KuiDanmenFBf(RNum, WJou).d(k_idx), ts, kn_idx, ksn_idx)
                    'iciarray:次:要
                    KuiDanmenFBf(RNum, WJou).a(k_idx) = Kui.Ko_Kui(kn_idx).A(ksn_idx) / 10000 * k1
                    KuiDanmenFBf(RNum, WJou).I_(k_idx) = Kui.Ko_Kui(kn_idx).Im(ksn_idx) / 100000000 * k1
                Else
                    ap_min = otsk_rout(RNum, k_idx, KuiDanmenFBf(RNum, WJou), ap_min, ts, 0.0, sj_t, sj_b)
                End If

                Call set_Z_i_c(KuiDanmenFBf(RNum, WJou).d(k_idx), KuiDanmenFBf(RNum, WJou).a(k_idx), KuiDanmenFBf(RNum, WJou).I_(k_idx), KuiDanmenFBf(RNum, WJou).Zz(k_idx), KuiDanmenFBf(RNum, WJou).ii(k_idx), KuiDanmenFBf(RNum, WJou).CC(k_idx))
            Else 'ICH　Ｈ鋼
                If Kui.H_CatalogIndex(RNum) > 0 Then
                    ap_min = htsk_rout(RNum, k_idx, KuiDanmenFBf(RNum, WJou), ap_min, ts, 0.0, sj_t, sj_b)
                    Dim hn_idx As Integer
                    Dim htn_idx As Integer
                    'iciarray:次:要
                    Call Hktlg_search(KuiDanmenFBf(RNum, WJou).h(k_idx), KuiDanmenFBf(RNum, WJou).b(k_idx), KuiDanmenFBf(RNum, WJou).t1(k_idx), KuiDanmenFBf(RNum, WJou).t2(k_idx), hn_idx, htn_idx)


                    'iciarray:次:要
                    KuiDanmenFBf(RNum, WJou).a(k_idx) = Kui.Hk_Kui(hn_idx).A(htn_idx) / 10000 * k1
                    'iciarray:次:要
                    If Kui.H_Houkou(RNum) = 0 Then
                        KuiDanmenFBf(RNum, WJou).I_(k_idx) = Kui.Hk_Kui(hn_idx).Ix(htn_idx) / 100000000 * k1
                    Else
                        KuiDanmenFBf(RNum, WJou).I_(k_idx) = Kui.Hk_Kui(hn_idx).Iy(htn_idx) / 100000000 * k1
                    End If
                Else
                    ap_min = htsk_rout(RNum, k_idx, KuiDanmenFBf(RNum, WJou), ap_min, ts, 0.0, sj_t, sj_b)
                End If
                'iciarray:次:要
                Call set_H_Z_i_c(KuiDanmenFBf(RNum, WJou).t(k_idx), KuiDanmenFBf(RNum, WJou).d(k_idx), KuiDanmenFBf(RNum, WJou).a(k_idx), KuiDanmenFBf(RNum, WJou).I_(k_idx), KuiDanmenFBf(RNum, WJou).Zz(k_idx), KuiDanmenFBf(RNum, WJou).ii(k_idx), KuiDanmenFBf(RNum, WJou).CC(k_idx))
            End If
        Next k_idx

        ' Tip and joint elevations are stored as the reference elevation minus their vertical
        ' depths; 999.99 is stored as the joint elevation when KuiPtn2 = 3.
        KuiDanmenFBf(RNum, WJou).杭先端DL = ZERO_HIGH - sjKuiChou
        KuiDanmenFAf(RNum, WJou).杭先端DL = ZERO_HIGH - sjKuiChou
        If Kui.KuiPtn2(RNum) <> 3 Then
            KuiDanmenFBf(RNum, WJou).継手位置DL = ZERO_HIGH - TugiteKuiChou
            KuiDanmenFAf(RNum, WJou).継手位置DL = ZERO_HIGH - TugiteKuiChou
        Else
            KuiDanmenFBf(RNum, WJou).継手位置DL = 999.99
            KuiDanmenFAf(RNum, WJou).継手位置DL = 999.99
        End If

        ' The ground surface elevation is taken from the top of the first segment that has a soil
        ' layer under it; if no segment has one, 地表面DL is not written.
        For i = 0 To KuiDanmenFAf(RNum, WJou).SouN - 1
            If KuiDanmenFAf(RNum, WJou).DosouFlg(i) = 1 Then
                KuiDanmenFBf(RNum, WJou).地表面DL = KP(0).PA(0).Y - KuiDanmenFAf(RNum, WJou).SouUe(i)
                KuiDanmenFAf(RNum, WJou).地表面DL = KP(0).PA(0).Y - KuiDanmenFAf(RNum, WJou).SouUe(i)
                Exit For
            End If
        Next

        Return 0
    End Function

    ''' <summary>
    ''' Converts an elevation x to its depth below ZERO_HIGH, clamped to 0 for points more than
    ''' 0.0001 above it. Example: ZERO_HIGH 3 gives 5 for x = -2 and 0 for x = 4.
    ''' </summary>
    Function set_high(ByVal x As Double, ByVal ZERO_HIGH As Double) As Double
        Dim sh_temp As Double
        sh_temp = ZERO_HIGH - x
        If sh_temp > -0.0001 Then
            Return sh_temp
        Else
            Return (0)
        End If
    End Function

    ''' <summary>
    ''' Fills segment k of an annular section for pile row i: modulus E from Kui.Es times 1000000,
    ''' length el - sl (rounded in l, raw in lz), reduced diameter and thickness, then area and
    ''' moment of inertia from set_I; it returns the smaller of ap and the new area.
    ''' </summary>
    Function otsk_rout(ByVal i As Integer, ByVal k As Integer, ByRef WKuiDanmen As Kyo構造体.KuiDanmenPara, ByVal ap As Double, ByVal tz As Double, ByVal fsksr As Double, ByVal sl As Double, ByVal el As Double) As Double
        Dim E_temp As Double

        E_temp = Kui.Es * 1000000
        WKuiDanmen.E(k) = E_temp
        WKuiDanmen.l(k) = funMarume(el - sl, 0.001, 0)
        WKuiDanmen.lz(k) = el - sl
        ' The diameter loses the reduction on both sides but the thickness loses it once, so the
        ' inner diameter d - 2t is unchanged. Example: outer 0.5, thickness 0.01, reduction 0.001
        ' gives d 0.498, t 0.009, inner 0.48.
        WKuiDanmen.d(k) = Kui.K_GaikeiValue(i) - fsksr * 2
        WKuiDanmen.t(k) = tz - fsksr
        set_I(WKuiDanmen.d(k), tz - fsksr, WKuiDanmen.a(k), WKuiDanmen.I_(k))
        If ap > WKuiDanmen.a(k) Then
            ap = WKuiDanmen.a(k)
        End If

        Return ap
    End Function

    ''' <summary>
    ''' Flange and web counterpart of otsk_rout: every plate dimension loses twice the reduction,
    ''' and the area and moment of inertia come from set_H_I; it returns the smaller of ap and the
    ''' new area.
    ''' </summary>
    Function htsk_rout(ByVal i As Integer, ByVal k As Integer, ByRef WKuiDanmen As Kyo構造体.KuiDanmenPara, ByVal ap As Double, ByVal tz As Double, ByVal fsksr As Double, ByVal sl As Double, ByVal el As Double) As Double
        Dim E_temp As Double

        E_temp = Kui.Es * 1000000
        WKuiDanmen.E(k) = E_temp
        WKuiDanmen.l(k) = funMarume(el - sl, 0.001, 0)
        WKuiDanmen.lz(k) = el - sl

        ' d and t are swapped by H_Houkou so that t is the dimension set_H_Z_i_c divides by for
        ' the section modulus: the height for 0, the width otherwise.
        If Kui.H_Houkou(i) = 0 Then
            WKuiDanmen.d(k) = Kui.H_Haba(i) - fsksr * 2
            WKuiDanmen.t(k) = Kui.H_Takasa(i) - fsksr * 2
        Else
            WKuiDanmen.d(k) = Kui.H_Takasa(i) - fsksr * 2
            WKuiDanmen.t(k) = Kui.H_Haba(i) - fsksr * 2
        End If

        WKuiDanmen.h(k) = Kui.H_Takasa(i) - fsksr * 2
        WKuiDanmen.b(k) = Kui.H_Haba(i) - fsksr * 2
        WKuiDanmen.t1(k) = Kui.H_Web(i) - fsksr * 2
        WKuiDanmen.t2(k) = Kui.H_Flange(i) - fsksr * 2


        set_H_I(WKuiDanmen.h(k), WKuiDanmen.b(k), WKuiDanmen.t1(k), WKuiDanmen.t2(k), Kui.H_Houkou(i), WKuiDanmen.a(k), WKuiDanmen.I_(k))

        If ap > WKuiDanmen.a(k) Then
            ap = WKuiDanmen.a(k)
        End If

        Return ap

    End Function
    ''' <summary>
    ''' Area and moment of inertia of an annulus with outer diameter d and wall t, returned through
    ''' ap and fi; the function result is always 0.
    ''' </summary>
    Function set_I(ByVal d As Double, ByVal t As Double, ByRef ap As Double, ByRef fi As Double) As Integer
        Dim d1 As Double
        Dim d2 As Double
        d1 = d
        d2 = d - t * 2
        'iciarray:次: 多重代入済み (ap):反復,(fi):反復
        ap = (d1 ^ 2 - d2 ^ 2) * System.Math.PI / 4
        ' Scaling by 10000 and rounding to one decimal keeps the area to 0.00001. Example: d1 0.5,
        ' d2 0.48 gives 0.0153938 and then 0.01539.
        ap = 10000 * ap
        ap = System.Math.Round(ap, 1)
        ap = ap / 10000
        fi = (d1 ^ 4 - d2 ^ 4) * System.Math.PI / 64
        fi = 100000000 * fi
        fi = System.Math.Round(fi, 0)
        fi = fi / 100000000
        Return 0
    End Function
    ''' <summary>
    ''' For an annulus: Z = I / (d / 2) rounded to 0.000001, i = sqrt(I / A), and perimeter c = π d;
    ''' ap must be non-zero for i.
    ''' </summary>
    Function set_Z_i_c(ByVal d As Double, ByVal ap As Double, ByVal fi As Double, ByRef Z_ As Double, ByRef i_ As Double, ByRef c_ As Double) As Integer
        Z_ = fi / (d / 2)
        Z_ = 1000000 * Z_
        Z_ = System.Math.Round(Z_, 0)
        Z_ = Z_ / 1000000
        'iciarray:次: 多重代入済み (i_):反復
        i_ = System.Math.Sqrt(fi / ap)
        c_ = d * System.Math.PI
        Return 0
    End Function

    ''' <summary>
    ''' Area of a flange and web section: web (H - 2 t2) t1 plus two flanges B t2, rounded to
    ''' 0.00001 like set_I.
    ''' </summary>
    Function set_H_I(ByVal H As Double, ByVal B As Double, ByVal t1 As Double, ByVal t2 As Double, ByVal hk As Integer, ByRef ap As Double, ByRef fi As Double) As Integer
        ap = (H - 2 * t2) * t1 + 2 * B * t2
        ap = 10000 * ap
        ap = System.Math.Round(ap, 1)
        ap = ap / 10000

        If hk = 0 Then
            ' hk 0 bends about the axis parallel to the flanges: each flange adds its own term
            ' plus B t2 times the square of its offset (H - t2) / 2; otherwise only the plates'
            ' own terms about the web axis are summed.
            fi = 2 * (B * t2 ^ 3 / 12 + B * t2 * (H / 2 - t2 / 2) ^ 2) + t1 * (H - 2 * t2) ^ 3 / 12
        Else
            fi = (H - 2 * t2) * t1 ^ 3 / 12 + 2 * t2 * B ^ 3 / 12
        End If
        fi = 100000000 * fi
        fi = System.Math.Round(fi, 0)
        fi = fi / 100000000
        Return 0
    End Function

    ''' <summary>
    ''' Z uses half of H, which the callers pass as the t dimension chosen by H_Houkou; the
    ''' perimeter is taken as the enclosing rectangle 2B + 2H.
    ''' </summary>
    Function set_H_Z_i_c(ByVal H As Double, ByVal B As Double, ByVal ap As Double, ByVal fi As Double, ByRef Z_ As Double, ByRef i_ As Double, ByRef c_ As Double) As _
        Integer
        Z_ = fi / (H / 2)
        Z_ = 1000000 * Z_
        Z_ = System.Math.Round(Z_, 0)
        Z_ = Z_ / 1000000
        i_ = System.Math.Sqrt(fi / ap)
        c_ = 2 * B + 2 * H
        Return 0
    End Function

    ''' <summary>
    ''' Finds the catalog entry whose Kuikei equals kei times 1000 and, within it, the row whose
    ''' Atsu equals atsu times 1000, each within 0.001; when no match is found, sn or skn keeps the
    ''' value it came in with.
    ''' </summary>
    Function ktlog_search(ByVal kei As Double, ByVal atsu As Double, ByRef sn As Integer, ByRef skn As Integer) As Integer
        Dim n As Integer
        Dim sn_n As Integer
        For n = 0 To Kui.Ko_Num - 1
            If (System.Math.Abs(Kui.Ko_Kui(n).Kuikei - kei * 1000) < 0.001) Then
                sn = n
                Exit For
            End If
        Next

        ' The thickness search uses whatever sn holds, including an unmatched incoming value.
        For sn_n = 0 To Kui.Ko_Kui(sn).ns - 1
            If System.Math.Abs(Kui.Ko_Kui(sn).Atsu(sn_n) - atsu * 1000) < 0.001 Then
                skn = sn_n
                Exit For
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Finds the first catalog entry and row matching all four dimensions times 1000 within 0.001;
    ''' both outputs are -1 when nothing matches.
    ''' </summary>
    Function Hktlg_search(ByVal H As Double, ByVal B As Double, ByVal t1 As Double, ByVal t2 As Double, ByRef sn As Integer, ByRef tn As Integer) As Integer
        Dim n As Integer
        Dim sn_n As Integer

        sn = -1
        tn = -1
        For n = 0 To Kui.Hk_Num - 1
            For sn_n = 0 To Kui.Hk_Kui(n).ns - 1
                If (System.Math.Abs(Kui.Hk_Kui(n).H(sn_n) - H * 1000) < 0.001) And (System.Math.Abs(Kui.Hk_Kui(n).B(sn_n) - B * 1000) < 0.001) _
                        And (System.Math.Abs(Kui.Hk_Kui(n).t1(sn_n) - t1 * 1000) < 0.001) And (System.Math.Abs(Kui.Hk_Kui(n).t2(sn_n) - t2 * 1000) < 0.001) Then
                    tn = sn_n
                    Exit For
                End If
            Next
            ' tn is set only on a full match, so tn >= 0 means the current entry n holds the row.
            If tn >= 0 Then
                sn = n
                Exit For
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Clears bet and K at index k of the given section table; the result is always 0.
    ''' </summary>
    Function k_bet_zero(ByVal k As Integer, ByRef WKuiDanmen As Kyo構造体.KuiDanmenPara) As Integer
        WKuiDanmen.bet(k) = 0
        WKuiDanmen.K(k) = 0
        Return 0
    End Function
End Module
