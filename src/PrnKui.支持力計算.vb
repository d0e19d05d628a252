' Prepares pile bearing-capacity inputs for each active check case and each pile row, and computes
' pile self-weight and section geometry into ru_uckm records. Cal支持力 walks check cases 0 to 9
' whose Kento Sw is nonzero, and every row below Kui.RetuN. For each row it resets the row's
' record, seeds it with set_Nca and picks a value fq. It then passes the record to set_uckm_rak or
' set_nkbr_rak, depending on Kui.Siji_DasetuPtn. Cal支持力用杭重量W fills a record passed by reference
' with segment weights, perimeters and areas, reading the same module state (Kui, KuiDanmenCal,
' KuiDanmenFAf).
Partial Module PrnKui

    ''' <summary>
    ''' Returns the result of the last set_nkbr_rak call; if every row goes through set_uckm_rak, AT
    ''' keeps its Integer default of 0.
    ''' </summary>
    Function Cal支持力() As Integer

        Dim s1 As Integer = 1
        Dim ksw As Integer
        Dim GaikeiValue As Double

        Dim Fi As Double
        Dim Pmax As Double
        Dim AT As Integer
        ksw = 0

        Dim ksw2 As Integer = 0
        Dim jyo As Integer = 1
        Dim JouNo As Integer
        Dim DanmenSyuruiNo As Integer = 1
        Dim fq As Double
        '================================
        Dim ii As Integer = 0

        For KNo = 0 To 9
            If Kento(KNo).Sw = 0 Then Continue For

            For r = 0 To Kui.RetuN - 1

                ' ini runs before set_Nca, so each row's record starts from its reset state.
                p_ru_uckm_nkbr(KNo, r).ini()
                set_Nca(KNo, r, p_ru_uckm_nkbr(KNo, r))

                ' Patterns 2, 3 and 4 take fq from the case's KuiV at index 1. Patterns 0 and 1
                ' take item 6 of the head data in section set 1 for this case and row. Any other
                ' pattern leaves fq at its value from the previous row.
                If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Or Kui.KentoPtn = 2 Then
                    fq = Kento(KNo).KuiV(s1)

                ElseIf Kui.KentoPtn = 1 Or Kui.KentoPtn = 0 Then
                    DanmenSyuruiNo = 1
                    fq = CDbl(KuiDanmenCal(KNo, r, DanmenSyuruiNo).KHeadItem(6))

                End If

                GaikeiValue = Kui.K_GaikeiValue(r)
                JouNo = Kento(KNo).Jou

                ' With Kento方法 = 1, the class index is KuiPtn1 when KuiPtn2 is 3, otherwise
                ' KuiPtn2 itself. Class 0 gives 235000, class 1 gives 315000, and any other value
                ' gives 450000.
                If Jo.Kento方法 = 1 Then
                    If Kui.KuiPtn2(r) = 3 Then

                        If Kui.KuiPtn1(r) = 0 Then
                            Pmax = 235000
                        ElseIf Kui.KuiPtn1(r) = 1 Then
                            Pmax = 315000

                        Else
                            Pmax = 450000
                        End If
                    Else
                        If Kui.KuiPtn2(r) = 0 Then
                            Pmax = 235000
                        ElseIf Kui.KuiPtn2(r) = 1 Then
                            Pmax = 315000

                        Else
                            Pmax = 450000
                        End If
                    End If
                Else
                    ' The other method uses 140000, 185000 or 255000 by KuiPtn2. The exception is
                    ' KuiPtn2 = 3, which reads sigba from section set 0 at index jyo - 1, that is
                    ' 0, rather than at row r.
                    If Kui.KuiPtn2(r) = 3 Then

                        Pmax = KuiDanmenCal(KNo, jyo - 1, 0).ORyokuAll.sigba
                    ElseIf Kui.KuiPtn2(r) = 0 Then
                        Pmax = 140000
                    ElseIf Kui.KuiPtn2(r) = 1 Then
                        Pmax = 185000
                    Else
                        Pmax = 255000
                    End If
                End If
                '
                '
                If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                    Call set_uckm_rak(Kui.KouzaiPtn, KNo, Kento(KNo).Jou, r, fq, p_ru_uckm_nkbr(KNo, r))
                Else
                    AT = set_nkbr_rak(Kui.KouzaiPtn, KNo, Kento(KNo).Jou, r, fq, p_ru_uckm_nkbr(KNo, r))
                End If
                '
            Next r

        Next KNo

        Return AT

    End Function
    ''' <summary>
    ''' Builds the pile weight from segments, each with factor GG, area AA and length KuiTyo,
    ''' optionally lowering the factor below a base point. It then stores the totals, sw1, and
    ''' perimeter U and area Ap for index 0 (head values) and index 1 (last section layer) into
    ''' Wuckm. Always returns 0.
    ''' </summary>
    Function Cal支持力用杭重量W(ByVal Ksw As Integer, ByVal KNo As Integer, ByVal Jyo As Integer, ByVal R As Integer, _
                        ByVal vi As Double, ByRef Wuckm As ru_uckm)

        '==============================================================================
        '======================================================================
        Dim BB(1) As Double
        Dim HH(1) As Double
        Dim HB(1) As Double
        Dim tw(1) As Double
        Dim tf(1) As Double
        Dim TugiTeiti As Double

        Dim ii As Integer
        Dim GG(20) As Double
        Dim AA(20) As Double
        Dim KuiTyo(20) As Double
        Dim KuiWGA(20) As Double
        Dim GASum As Double
        Dim KuiTyoSum As Double
        Dim KuiWGASum As Double
        Dim KuiWSouN As Integer
        Dim dp As KuiDanmenPara
        Dim yyy As Double
        Dim SumY As Double
        Dim FullH As Double
        Dim ClearH As Double
        Dim Gako As Double
        Dim kentiritu As Double
        Dim withSW As Integer
        Dim AA1 As Double
        Dim uu As Integer
        Dim unmo_LL As Double

        Dim isF As Integer = 0
        '-------------------------------------------------------------
        '杭の長さ
        TugiTeiti = Kui.Tugiteiti(R)
        '積上げ長さ
        yyy = Kui.KuiChou(R)

        ' Each slot starts with factor 77 and zero area and length, so unused slots add nothing to
        ' the sums.
        For p As Integer = 0 To 19
            KuiTyo(p) = 0
            AA(p) = 0
            GG(p) = 77
            KuiWGA(p) = 0
        Next p

        '---------------------------------------------------
        '---------------------------------------------------
        If Kui.Siji_KuiWInputSw = 1 Then
            Wuckm.KuiWSumW = Kui.Siji_KuiWInputValue(KNo, R)
        Else
            ''
            If Kui.Siji_KuiWAutoSW = 0 Or Kui.Siji_KuiWAutoSW = 2 Then
                dp.ini(KuiDanmenCal(KNo, R, 0).SouN)
                dp.Copy(KuiDanmenCal(KNo, R, 0))
            Else
                dp.ini(KuiDanmenCal(KNo, R, 1).SouN)
                dp.Copy(KuiDanmenCal(KNo, R, 1))
            End If
            '------------------------
            'スタート
            '-------------------------
            If Kui.Siji_KuiWAutoSW = 0 Or Kui.Siji_KuiWAutoSW = 2 Then
                ' Modes 0 and 2 give at most two segments. KuiPtn2 = 3 gives one segment of length
                ' KuiChou with the top layer's area. Otherwise the top piece has length Tugiteiti,
                ' and the lower piece has the remaining length with the bottom layer's area.
                If Kui.KuiPtn2(R) = 3 Then
                    ii = 1
                Else
                    ii = 2
                End If
                GG(0) = 77
                AA(0) = dp.a(0)
                KuiTyo(0) = Kui.KuiChou(R)
                ii = 1

                If Kui.KuiPtn2(R) <> 3 Then
                    KuiTyo(0) = Kui.Tugiteiti(R)
                    GG(1) = 77
                    AA(1) = dp.a(dp.SouN - 1)
                    KuiTyo(1) = Kui.KuiChou(R) - Kui.Tugiteiti(R)

                    ii = 2
                End If
            ElseIf Kui.Siji_KuiWAutoSW = 1 Or Kui.Siji_KuiWAutoSW = 3 Then
                ii = 1
                AA(ii - 1) = dp.a(0)
                ' Consecutive layers whose areas match within 1e-5 merge into one segment with
                ' summed length. For example, areas 0.01, 0.01, 0.02 with lengths 5, 5, 10 give
                ' two segments of 10 each. Equal areas separated by a different area stay
                ' separate.
                For uu = 0 To dp.SouN - 1

                    If Math.Abs(AA(ii - 1) - dp.a(uu)) < 0.00001 Then
                        KuiTyo(ii - 1) += dp.l(uu)
                        'add 2013/11/12 杭単位重量を求める際に必要なので算出する
                    Else
                        ii = ii + 1
                        GG(ii - 1) = 77
                        AA(ii - 1) = dp.a(uu)
                        KuiTyo(ii - 1) += dp.l(uu)
                    End If
                Next uu
            End If
            '--------------------------------------------------
            If Kui.Siji_KuiWAutoSW = 2 Or Kui.Siji_KuiWAutoSW = 3 Then

                'base--------------------------------------------------
                '
                Dim BasePointZ As Double
                BasePointZ = GetFDL(KNo, 7 + R)

                ' unmo_LL is the length along the inclined pile from the top of the first layer
                ' down to the base level: the vertical drop divided by the cosine of Keisyakaku.
                unmo_LL = funMarume((dp.Lv上限(0) - BasePointZ) / Math.Cos(Radians(Kui.Keisyakaku(R))), 0.001, 0)

                ' A base below the lowest layer changes nothing; a base at or above the top lowers
                ' every slot's factor to 77 - TJ.W.
                If BasePointZ < dp.Lv下限(dp.SouN - 1) + 0.0001 Then
                    '何もしない
                ElseIf BasePointZ + 0.0001 > dp.Lv上限(0) Then
                    '始点が最上段より上

                    For uu = 0 To 20 - 1
                        GG(uu) = 77 - TJ.W
                    Next uu

                Else
                    '
                    Dim s1 As Integer
                    Dim s2 As Integer
                    Dim zumSum As Double
                    Dim sa As Double
                    Dim zoGG As Integer

                    zoGG = -1
                    sa = 0
                    zumSum = 0
                    ' Accumulates segment lengths to find where unmo_LL falls. If unmo_LL exceeds
                    ' the total length, zoGG stays -1 and no factor changes.
                    For s1 = 0 To ii - 1
                        zumSum = zumSum + KuiTyo(s1)

                        If Math.Abs(zumSum - unmo_LL) < 0.0001 Then
                            '一致、次の層からWを入れる。
                            isF = 1
                            zoGG = s1
                            Exit For
                        ElseIf zumSum > unmo_LL Then
                            'Zum_LL　を通過する。
                            zoGG = s1
                            sa = funMarume(zumSum - unmo_LL, 0.001, 0)
                            Exit For
                        End If
                    Next s1
                    '
                    If zoGG >= 0 Then
                        ' An exact match at a segment boundary lowers only the segments after
                        ' zoGG.
                        If isF = 1 Then
                            For s2 = zoGG + 1 To 20 - 1
                                GG(s2) = 77 - TJ.W
                            Next s2
                        Else
                            'zoGG番目の深度　分割
                            ii = ii + 1
                            For s2 = ii - 1 To zoGG + 1 Step -1
                                GG(s2) = 77 - TJ.W
                                AA(s2) = AA(s2 - 1)
                                KuiTyo(s2) = KuiTyo(s2 - 1)
                            Next s2

                            KuiTyo(zoGG) = KuiTyo(zoGG) - sa
                            KuiTyo(zoGG + 1) = sa
                        End If

                    End If
                End If

            End If
            Dim KuiWSumLCheck As Double


            GASum = 0
            KuiTyoSum = 0
            KuiWGASum = 0
            For i = 0 To ii - 1

                ' Each segment weight is GG·AA·KuiTyo passed through funMarume with step 0.001,
                ' and the total sums these processed values.
                KuiWGA(i) = GG(i) * AA(i) * KuiTyo(i)

                KuiWGA(i) = funMarume(KuiWGA(i), 0.001, 0)

                KuiTyoSum = KuiTyoSum + KuiTyo(i)
                KuiWGASum = KuiWGASum + KuiWGA(i)

            Next i

            KuiWSumLCheck = KuiTyoSum
            Wuckm.KuiWSumLCheck = KuiTyoSum


            Wuckm.KuiWSumW = KuiWGASum
            KuiWSouN = ii

            Wuckm.KuiWSouN = KuiWSouN
            For i = 0 To Wuckm.KuiWSouN - 1
                Wuckm.KuiWG(i) = GG(i)
                Wuckm.KuiWA(i) = AA(i)
                Wuckm.KuiWL(i) = KuiTyo(i)
                Wuckm.KuiWGAL(i) = KuiWGA(i)
            Next i
        End If
        '--------------------------------------------------
        If vi + Wuckm.KuiWSumW < 0 Then
            Wuckm.sw1 = 1
        Else
            Wuckm.sw1 = 0
        End If
        ' Ksw = 0 takes a round section: K_GaikeiValue at the head and the last layer's d from
        ' KuiDanmenFAf. Otherwise it takes H_Takasa and H_Haba as HH and HB, with BB as the
        ' smaller of the two.
        If Ksw = 0 Then
            BB(0) = Kui.K_GaikeiValue(R)
            tw(0) = Kui.K_Atusa1Value(R)

            tf(0) = Kui.K_Atusa2Value(R)

            BB(1) = KuiDanmenFAf(R, Jyo).d(KuiDanmenFAf(R, Jyo).SouN - 1)


        Else
            '-------------------------------------------
            '　日形
            '--------------------------------------------
            HH(0) = Kui.H_Takasa(R)

            HB(0) = Kui.H_Haba(R)

            tw(0) = Kui.H_Web(R)
            tf(0) = Kui.H_Flange(R)
            BB(0) = Math.Min(HB(0), HH(0))

            HB(1) = KuiDanmenFAf(R, Jyo).b(KuiDanmenFAf(R, Jyo).SouN - 1)
            HH(1) = KuiDanmenFAf(R, Jyo).h(KuiDanmenFAf(R, Jyo).SouN - 1)
            BB(1) = Math.Min(HB(1), HH(1))

        End If


        For i = 0 To 1

            If Ksw = 0 Then

                ' Round section: U = π·BB and Ap = π·BB²/4, so BB 0.6 gives U 1.885 and Ap 0.283.
                ' ru(0) and ru(1) get the areas, and ru(4) gets the perimeter at index 1.
                Wuckm.U(i) = funMarume(3.141592653589793 * BB(i), 0.001, 0)
                If i = 1 Then
                    Wuckm.ru(4) = Wuckm.U(i)
                End If
                Wuckm.Ap(i) = funMarume(3.141592653589793 * BB(i) * BB(i) / 4, 0.001, 0)
                Wuckm.ru(i) = Wuckm.Ap(i)
            Else


                Wuckm.Ap(i) = HB(i)
                Wuckm.U(i) = HH(i)

                ' U ends as 2(HB + HH) and Ap as HH·HB; for example, HH 0.4 and HB 0.3 give 1.4
                ' and 0.12.
                Wuckm.U(i) = funMarume(2 * (HB(i) + HH(i)), 0.001, 0)
                If i = 1 Then
                    Wuckm.ru(4) = Wuckm.U(i)
                End If
                Wuckm.Ap(i) = funMarume(HH(i) * HB(i), 0.001, 0)
                Wuckm.ru(i) = Wuckm.Ap(i)

            End If

        Next i

        For i = 0 To 1

            ' For Ksw = 0, HH and HB are never assigned, so they are copied as 0.
            Wuckm.BB(i) = BB(i)
            Wuckm.HH(i) = HH(i)
            Wuckm.HB(i) = HB(i)
        Next i

        ' zl gets KuiChou(R), the stacked length read at the start.
        Wuckm.zl = yyy

        Return 0
    End Function
End Module
