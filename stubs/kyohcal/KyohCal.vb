' Plain stand-in for kyohcal.exe, the maker's calculation engine of the parapet program, which
' cannot be had here. frmCalNow starts it with no arguments in the program's working folder. It
' reads A_DATA.CAL by its section headers (as IO.Write_VC外力File writes it) and writes
' A_KEKKA.CAL in the layout of Read_CFile_重力式 (gravity) or Read_CFile_杭式 (piles), for every
' case of ##検討条件##. Every figure comes from plain statics of the data read; it follows no
' design code. Exit code 0, or 1 (計算不調) where the data cannot be read or a gravity case has no
' downward resultant or no base width.
Option Strict Off
Option Explicit On

Imports System.Globalization
Imports System.IO
Imports System.Math
Imports System.Text

Module KyohCal

    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    ' The lines of one section after its header, taken in order.
    Class Sec
        Public L As New List(Of String)
        Public Pos As Integer
        Function NextLine() As String
            Pos += 1
            If Pos <= L.Count Then Return L(Pos - 1)
            Return ""
        End Function
        Function More() As Boolean
            Return Pos < L.Count
        End Function
        Function Nums() As Double()
            Dim f() As String = NextLine().Split(","c)
            Dim r(f.Length - 1) As Double
            For i As Integer = 0 To f.Length - 1
                Double.TryParse(f(i).Trim().Trim(""""c), NumberStyles.Float, Inv, r(i))
            Next
            Return r
        End Function
        Function Num() As Double
            Return Nums()(0)
        End Function
    End Class

    Class CaseD
        Public No, Hou, Jou As Integer
        Public P(18) As Integer
        Public Xc, Yc, DL0, DL1, FDL2, FDL3, FDL6 As Double
        ' Point loads: H (+ in the case direction) at (HX,HY), V (+ downward) at (VX,VY).
        Public H(4), HX(4), HY(4), V(4), VX(4), VY(4) As Double
        ' Distributed loads: levels and horizontal pressures.
        Public BY(2)(), BP(2)() As Double
    End Class

    Class BlockD
        Public TJ As Double()           ' saturated, wet, submerged unit weight
        Public Fac As Double = 1        ' per-metre factor of ブロック延長
        Public X As New List(Of Double), Y As New List(Of Double)
    End Class

    ' One load: V (+ down), H (+ in the case direction), Mx = ΣV·(x-Xc), MH = ΣH·(y-Yc), its
    ' pressure layers {top level, pressure, bottom level, pressure} and its pieces {H, height} for Q.
    Class LoadR
        Public V, H, Mx, MH As Double
        Public Lay As New List(Of Double())
        Public Pc As New List(Of Double())
        Public Dw As New List(Of Double())     ' dynamic water {depth, pressure}
        Public Used As Boolean
    End Class

    Dim Cases As New List(Of CaseD)
    Dim Blocks As New List(Of BlockD)
    Dim Sindo0, Sindo1, Ww As Double
    Dim BlockEnchoSw, Kento方法, KisoPtn As Integer
    ' Earth pressure, side 0 = sea, 1 = land.
    Dim MSindoSw, DTeigenSw As Integer, MSindo(1), TeigenRitu As Double
    Dim DoS(1), DoW(1), DoH(1), Phi(1), Dlt(1), Bet(1), DoS2(1), DoW2(1), DoH2(1), Phi2(1), DKyo(1) As Double
    Dim SouN(1) As Integer
    Dim FaceX(1), FaceY(1) As List(Of Double)
    Dim Omega(9, 1) As Double
    Dim DISw As Integer, JDTop, JDBot As Double
    Dim JDY(9)(), JDP(9)() As Double
    ' Wave, uplift, waters, other loads.
    Dim HaH, HaTop, HaBot As Double
    Dim ZenX, ZenY, KouX, KouY, Lam3, DPUmi, DPRiku As Double, YoSiki As Integer
    Dim SesTop, SesBot, JibanH, DosTop, DosBot, EtcTop, EtcBot As Double
    ' Allowed values.
    Dim Katu(2), Myu, Ten(2), TenHsin(2), Tansi(2), TeimenB, SijiSuna(2), SijiNendo(2) As Double
    Dim TenHensinSw, SijiSiki, SunaNendoSw As Integer
    Dim Ng, Nq, D1Nai, SijiS(4), SijiW(4), NendoC As Double
    ' Piles.
    Dim JyudanKankaku As Double, Pitch As New List(Of Double), BubunKui(1, 2) As Double

    Function Main() As Integer
        Dim Ret As Integer = 0
        Dim o As New StringBuilder
        W(o, "##バージョン##") : W(o, "-3")
        Try
            ReadData("A_DATA.CAL")
        Catch ex As Exception
            Console.Error.WriteLine("kyohcal: A_DATA.CAL: " & ex.Message)
            Ret = 1
        End Try
        ' No results (only the version) when the data cannot be used, so no older ones are shown.
        If Ret = 1 OrElse Cases.Count = 0 OrElse (KisoPtn = 0 And Blocks.Count = 0) Then
            File.WriteAllText("A_KEKKA.CAL", o.ToString(), New UTF8Encoding(False))
            Return 1
        End If
        For Each c In Cases
            Dim L() As LoadR = CalcCase(c)
            W(o, "##Case番号##") : W(o, CStr(c.No + 1))
            If KisoPtn = 0 Then
                If WriteGravity(o, c, L) <> 0 Then Ret = 1
            Else
                WritePile(o, c, L)
            End If
        Next
        File.WriteAllText("A_KEKKA.CAL", o.ToString(), New UTF8Encoding(False))
        Return Ret
    End Function

#Region "A_DATA.CAL"
    Sub ReadData(fn As String)
        Dim S As New Dictionary(Of String, Sec)
        Dim cur As Sec = Nothing
        For Each ln In File.ReadAllLines(fn, Encoding.UTF8)
            If ln.Length > 4 AndAlso ln.StartsWith("##") AndAlso ln.EndsWith("##") Then
                cur = New Sec : S(ln) = cur
            ElseIf cur IsNot Nothing Then
                cur.L.Add(ln)
            End If
        Next
        Dim s1 As Sec, a() As Double, i, j, n As Integer

        s1 = S("##計算条件##")
        s1.NextLine() : Sindo0 = s1.Num() : Sindo1 = s1.Num() : Ww = s1.Num()
        s1.NextLine() : BlockEnchoSw = s1.Num() : Kento方法 = s1.Num() : KisoPtn = s1.Num()

        ' Cases: No, Name, "d,Jou" (d = 1 for 海→), P(0..18), check point, DL0,DL1, FDL2,FDL3, FDL5, FDL6.
        s1 = S("##検討条件##")
        s1.NextLine() : s1.NextLine()
        Do While s1.More()
            Dim c As New CaseD
            c.No = CInt(s1.Num()) : s1.NextLine()
            a = s1.Nums() : c.Hou = If(a(0) = 1, 0, 1) : c.Jou = CInt(a(1))
            a = s1.Nums()
            For i = 0 To Min(18, a.Length - 1) : c.P(i) = If(a(i) <> 0, 1, 0) : Next
            a = s1.Nums() : c.Xc = a(0) : c.Yc = a(1)
            a = s1.Nums() : c.DL0 = a(0) : c.DL1 = a(1)
            a = s1.Nums() : c.FDL2 = a(0) : c.FDL3 = a(1)
            s1.NextLine() : c.FDL6 = s1.Num()
            For i = 0 To 2 : c.BY(i) = {} : c.BP(i) = {} : Next
            Cases.Add(c)
        Loop

        ' Blocks: letter, name, TJ0-2, base point, Encho重量,EnchoM換算, type, NP, NP nodes.
        s1 = S("##ブロック条件##")
        s1.NextLine()
        Do While s1.More()
            Dim b As New BlockD
            s1.NextLine() : s1.NextLine()
            b.TJ = s1.Nums() : s1.NextLine()
            a = s1.Nums()
            If BlockEnchoSw = 1 AndAlso a(1) > 0.001 Then b.Fac = a(0) / a(1)
            s1.NextLine() : n = CInt(s1.Num())
            For i = 1 To n : a = s1.Nums() : b.X.Add(a(0)) : b.Y.Add(a(1)) : Next
            If n >= 3 Then Blocks.Add(b)
        Loop

        s1 = S("##土圧条件##")
        s1.NextLine() : MSindoSw = s1.Num() : MSindo(0) = s1.Num() : MSindo(1) = s1.Num()
        DTeigenSw = s1.Num() : s1.NextLine() : TeigenRitu = s1.Num()
        For i = 1 To 0 Step -1
            a = s1.Nums() : DoH(i) = a(0) : DoS(i) = a(1) : DoW(i) = a(2)
            a = s1.Nums() : Phi(i) = a(0) : Dlt(i) = a(1)
            s1.NextLine()
            Bet(i) = s1.Num() : If i = 0 Then Bet(i) = -Bet(i) ' written with its sign flipped
            SouN(i) = s1.Num() : DKyo(i) = s1.Num()
            a = s1.Nums() : DoH2(i) = a(0) : DoS2(i) = a(1) : DoW2(i) = a(2)
            Phi2(i) = s1.Num()
            FaceX(i) = New List(Of Double) : FaceY(i) = New List(Of Double)
            n = CInt(s1.Num())
            For j = 1 To n : a = s1.Nums() : FaceX(i).Add(a(0)) : FaceY(i).Add(a(1)) : Next
        Next
        For j = 0 To 9 : a = s1.Nums() : Omega(j, 0) = a(0) : Omega(j, 1) = a(1) : Next
        DISw = s1.Num()
        a = s1.Nums() : JDTop = a(0) : JDBot = a(1)
        For j = 0 To 9 : ReadYP(s1, JDY(j), JDP(j)) : Next

        s1 = S("##波圧条件##")
        s1.NextLine() : HaH = s1.Num() : a = s1.Nums() : HaTop = a(0) : HaBot = a(1)

        s1 = S("##揚圧力条件##")
        a = s1.Nums() : ZenX = a(0) : ZenY = a(1) : KouX = a(2) : KouY = a(3) : Lam3 = a(4)
        a = s1.Nums() : YoSiki = CInt(a(0)) : DPUmi = a(1) : DPRiku = a(2)

        a = S("##静水圧条件##").Nums() : SesTop = a(0) : SesBot = a(1)
        s1 = S("##動水圧条件##")
        JibanH = s1.Num() : a = s1.Nums() : DosTop = a(0) : DosBot = a(1)

        ' Per case: No, 5, then per load H (index 1) and V (index 0): name, "P,X,Y".
        s1 = S("##他外力集中条件##")
        Do While s1.More()
            Dim c As CaseD = FindCase(CInt(s1.Num()))
            n = CInt(s1.Num())
            For j = 0 To n - 1
                s1.NextLine() : a = s1.Nums()
                If j <= 4 Then c.H(j) = a(0) : c.HX(j) = a(1) : c.HY(j) = a(2)
                s1.NextLine() : a = s1.Nums()
                If j <= 4 Then c.V(j) = a(0) : c.VX(j) = a(1) : c.VY(j) = a(2)
            Next
        Loop

        s1 = S("##他外力分布条件##")
        a = s1.Nums() : EtcTop = a(0) : EtcBot = a(1)
        Do While s1.More()
            Dim c As CaseD = FindCase(CInt(s1.Num()))
            n = CInt(s1.Num())
            For j = 0 To n - 1
                s1.NextLine()
                If j <= 2 Then ReadYP(s1, c.BY(j), c.BP(j)) Else ReadYP(s1, a, a)
            Next
        Loop

        s1 = S("##滑動##") : Katu = s1.Nums() : Myu = s1.Num()
        s1 = S("##転倒##") : Ten = s1.Nums() : TenHsin = s1.Nums() : s1.NextLine() : TenHensinSw = s1.Num()
        s1 = S("##地盤反力##") : Tansi = s1.Nums() : TeimenB = s1.Num()
        s1 = S("##支持力##")
        SijiSuna = s1.Nums() : SijiNendo = s1.Nums() : SijiSiki = s1.Num()
        a = s1.Nums() : Ng = a(0) : Nq = a(1)
        a = s1.Nums() : D1Nai = a(1)
        For j = 2 To 0 Step -1 : a = s1.Nums() : SijiS(j) = a(0) : SijiW(j) = a(1) : Next
        For j = 4 To 3 Step -1 : a = s1.Nums() : SijiS(j) = a(0) : SijiW(j) = a(1) : Next
        s1.NextLine() : s1.NextLine() : s1.NextLine() : SunaNendoSw = s1.Num()
        a = s1.Nums() : NendoC = a(1)

        If KisoPtn = 1 Then
            s1 = S("##杭式##")
            Kento方法 = s1.Num() : s1.NextLine() : JyudanKankaku = s1.Num()
            n = CInt(s1.Num())
            For j = 1 To n : Pitch.Add(s1.Num()) : Next
            For j = 0 To 2 : BubunKui(0, j) = s1.Num() : BubunKui(1, j) = s1.Num() : Next
        End If
    End Sub

    ' A count, then that many "Y,P" lines.
    Sub ReadYP(s1 As Sec, ByRef Ys As Double(), ByRef Ps As Double())
        Dim n As Integer = CInt(s1.Num())
        Dim y(n - 1), p(n - 1) As Double
        For i As Integer = 0 To n - 1
            Dim a() As Double = s1.Nums() : y(i) = a(0) : p(i) = a(1)
        Next
        Ys = y : Ps = p
    End Sub

    Function FindCase(no As Integer) As CaseD
        For Each c In Cases
            If c.No = no Then Return c
        Next
        Return New CaseD With {.No = no}
    End Function
#End Region

#Region "Statics"
    Function CalcCase(c As CaseD) As LoadR()
        Dim L(18) As LoadR, i As Integer
        For i = 0 To 18 : L(i) = New LoadR With {.Used = c.P(i) <> 0} : Next
        L(3).Used = c.P(3) <> 0 Or c.P(4) <> 0
        L(5).Used = c.P(5) <> 0 Or c.P(6) <> 0

        ' Self weight (wet weight above the buoyancy water line, saturated below; the line runs from
        ' FDL2 at the seaward end of the blocks to FDL3 at the landward end), buoyancy of the part
        ' below it, and inertia = seismic coefficient x weight at each block's centroid.
        Dim x0 As Double = Double.MaxValue, x1 As Double = Double.MinValue
        For Each b In Blocks
            x0 = Min(x0, b.X.Min()) : x1 = Max(x1, b.X.Max())
        Next
        Dim sl As Double = If(x1 - x0 > 0.000001, (c.FDL3 - c.FDL2) / (x1 - x0), 0)
        Dim kh As Double = If(c.Jou = 1, Sindo1, 0)
        For Each b In Blocks
            Dim wb As Double = 0, wy As Double = 0
            For part As Integer = 0 To 1
                Dim A, cx, cy As Double
                Area(ClipBelow(b, x0, c.FDL2, sl, part = 1), A, cx, cy)
                Dim w As Double = If(part = 0, b.TJ(1), b.TJ(0)) * A * b.Fac
                L(0).V += w : L(0).Mx += w * (cx - c.Xc)
                wb += w : wy += w * cy
                If part = 1 Then
                    Dim u As Double = Ww * A * b.Fac
                    L(1).V -= u : L(1).Mx -= u * (cx - c.Xc)
                End If
            Next
            If Abs(wb) > 0.000001 Then
                L(2).H += kh * wb : L(2).MH += kh * (wy - wb * c.Yc)
                L(2).Pc.Add({kh * wb, wy / wb - c.Yc})
            End If
        Next

        ' Earth pressure: active from the side the case pushes from, passive on the other side.
        Dim sa As Integer = If(c.Hou = 0, 0, 1)
        If L(3).Used Then
            Earth(c, sa, False, L(3))
            If c.P(3) = 0 Then L(3).H = 0 : L(3).MH = 0 : L(3).Lay.Clear() : L(3).Pc.Clear()
            If c.P(4) = 0 Then L(3).V = 0 : L(3).Mx = 0
        End If
        If L(5).Used Then
            Earth(c, 1 - sa, True, L(5))
            If c.P(5) = 0 Then L(5).H = 0 : L(5).MH = 0 : L(5).Lay.Clear() : L(5).Pc.Clear()
            If c.P(6) = 0 Then L(5).V = 0 : L(5).Mx = 0
        End If

        ' Wave: uniform 1.5·w0·H (Hiroi) from the range bottom up to still water + 1.25H.
        Dim swl As Double = If(c.Hou = 0, c.DL0, c.DL1)
        Dim pWave As Double = 1.5 * Ww * HaH
        If L(7).Used And HaH > 0 Then AddLayer(c, L(7), Min(HaTop, swl + 1.25 * HaH), pWave, HaBot, pWave, 1, 0, 0)

        ' Uplift between the front and rear toe: input intensities (Siki 1), or λ3 x / the wave
        ' intensity at the front tapering to 0 at the rear.
        If L(8).Used Then
            Dim pf, pr As Double
            If YoSiki = 1 Then
                pf = DPUmi : pr = DPRiku
            Else
                pf = If(YoSiki = 0, Lam3, 1) * pWave : pr = 0
            End If
            L(8).Lay.Add({pf, pr})
            If Abs(pf + pr) > 0.000001 Then
                Dim xr As Double = ZenX + (KouX - ZenX) * (pf + 2 * pr) / (3 * (pf + pr))
                L(8).V = -(pf + pr) / 2 * Abs(KouX - ZenX)
                L(8).Mx = L(8).V * (xr - c.Xc)
            End If
        End If

        ' Static water: the net hydrostatic pressure of the pushing side's level over the other's.
        If L(9).Used Then
            Dim lp As Double = If(c.Hou = 0, c.DL0, c.DL1), lr As Double = If(c.Hou = 0, c.DL1, c.DL0)
            Dim bp As List(Of Double) = Breaks(SesTop, SesBot, lp, lr)
            For i = 0 To bp.Count - 2
                Dim pu As Double = Ww * (Max(0, lp - bp(i)) - Max(0, lr - bp(i)))
                Dim pl As Double = Ww * (Max(0, lp - bp(i + 1)) - Max(0, lr - bp(i + 1)))
                If Abs(pu) + Abs(pl) > 0.000001 Then AddLayer(c, L(9), bp(i), pu, bp(i + 1), pl, 1, 0, 0)
            Next
        End If

        ' Dynamic water (Westergaard): p = 7/8·k·w0·√(h·y), h = water depth down to JibanH.
        If L(10).Used Then
            Dim hw As Double = c.FDL6 - JibanH
            Dim d1 As Double = c.FDL6 - Min(DosTop, c.FDL6), d2 As Double = c.FDL6 - Max(DosBot, JibanH)
            If hw > 0 And d2 - d1 > 0.000001 Then
                Dim a As Double = 7 / 8 * kh * Ww * Sqrt(hw)
                For i = 0 To 5
                    Dim d As Double = d1 + (d2 - d1) * i / 5
                    L(10).Dw.Add({d, a * Sqrt(d)})
                    If i > 0 Then
                        Dim da As Double = L(10).Dw(i - 1)(0)
                        Dim f As Double = a * 2 / 3 * (d ^ 1.5 - da ^ 1.5)
                        Dim m As Double = (c.FDL6 - c.Yc) * f - a * 2 / 5 * (d ^ 2.5 - da ^ 2.5)
                        L(10).H += f : L(10).MH += m
                        L(10).Pc.Add({f, If(Abs(f) > 0.000001, m / f, c.FDL6 - (d + da) / 2 - c.Yc)})
                    End If
                Next
            End If
        End If

        For i = 0 To 4
            If L(11 + i).Used Then
                With L(11 + i)
                    .H = c.H(i) : .MH = c.H(i) * (c.HY(i) - c.Yc)
                    .V = c.V(i) : .Mx = c.V(i) * (c.VX(i) - c.Xc)
                    .Pc.Add({c.H(i), c.HY(i) - c.Yc})
                End With
            End If
        Next
        For i = 0 To 2
            If L(16 + i).Used Then Polyline(c, L(16 + i), c.BY(i), c.BP(i), EtcTop, EtcBot, 1, 0, 0)
        Next
        Return L
    End Function

    ' Coulomb active / passive earth pressure on the face points of side sd, in layers between the
    ' face top, the water level of that side, the soil boundary and the face bottom. The vertical
    ' stress starts from the case's surcharge ω; wet weight above water, submerged below. Seismic
    ' cases (Jou 1) use θ = atan(k) (k' = k·γsat/γ' below water, or the 見かけの震度 input).
    Sub Earth(c As CaseD, sd As Integer, passive As Boolean, ld As LoadR)
        Dim ritu As Double = If(DTeigenSw <> 0 And TeigenRitu > 0, TeigenRitu / 100, 1)
        Dim dl As Double = Dlt(sd) * PI / 180
        If passive And DISw = 1 Then
            Polyline(c, ld, JDY(c.No), JDP(c.No), JDTop, JDBot, -ritu, -Tan(dl), sd)
            Exit Sub
        End If
        If FaceY(sd).Count < 2 Then Exit Sub
        Dim top As Double = FaceY(sd).Max(), bot As Double = FaceY(sd).Min()
        If top - bot < 0.000001 Then Exit Sub
        Dim dx As Double = FaceAt(c, sd, top) - FaceAt(c, sd, bot)
        Dim psi As Double = Atan(dx * If(sd = 0, -1, 1) / (top - bot))   ' + when the top leans into the soil
        Dim wl As Double = If(sd = 0, c.DL0, c.DL1)
        Dim bp As List(Of Double) = Breaks(top, bot, wl, If(SouN(sd) > 0, DKyo(sd), top))
        Dim sig As Double = Omega(c.No, sd)
        For i As Integer = 0 To bp.Count - 2
            Dim ym As Double = (bp(i) + bp(i + 1)) / 2
            Dim low As Boolean = SouN(sd) > 0 AndAlso ym < DKyo(sd)
            Dim dry As Boolean = ym >= wl
            Dim gs As Double = If(low, DoS2(sd), DoS(sd)), gw As Double = If(low, DoW2(sd), DoW(sd))
            Dim gh As Double = If(low, DoH2(sd), DoH(sd))
            Dim ph As Double = If(low, Phi2(sd), Phi(sd)) * PI / 180
            Dim k As Double = 0
            If c.Jou = 1 Then
                If MSindoSw = 1 Then
                    k = If(dry, MSindo(0), MSindo(1))
                Else
                    k = If(dry Or gw <= 0, Sindo0, Sindo0 * gh / gw)
                End If
            End If
            Dim sigL As Double = sig + If(dry, gs, gw) * (bp(i) - bp(i + 1))
            Dim K1, hc, vf As Double
            If passive Then
                K1 = Kp(ph, dl, psi, Bet(sd) * PI / 180) : hc = Cos(dl) : vf = -Tan(dl)
            Else
                K1 = Ka(ph, dl, psi, Bet(sd) * PI / 180, Atan(k)) : hc = Cos(dl + psi) : vf = Tan(dl + psi)
            End If
            AddLayer(c, ld, bp(i), K1 * sig * hc, bp(i + 1), K1 * sigL * hc, If(passive, -ritu, 1), vf, sd)
            sig = sigL
        Next
    End Sub

    Function Ka(ph As Double, dl As Double, psi As Double, be As Double, th As Double) As Double
        Dim s As Double = Max(0, Sin(ph + dl) * Sin(ph - be - th) / (Cos(dl + psi + th) * Cos(psi - be)))
        Return Cos(ph - psi - th) ^ 2 / (Cos(th) * Cos(psi) ^ 2 * Cos(dl + psi + th) * (1 + Sqrt(s)) ^ 2)
    End Function

    Function Kp(ph As Double, dl As Double, psi As Double, be As Double) As Double
        Dim s As Double = Max(0, Sin(ph + dl) * Sin(ph + be) / (Cos(psi - dl) * Cos(psi - be)))
        If Sqrt(s) > 0.9 Then Return Tan(PI / 4 + ph / 2) ^ 2    ' Coulomb diverges: Rankine
        Return Cos(ph + psi) ^ 2 / (Cos(psi) ^ 2 * Cos(psi - dl) * (1 - Sqrt(s)) ^ 2)
    End Function

    ' A pressure polyline (levels, pressures) cut to the range bottom..top.
    Sub Polyline(c As CaseD, ld As LoadR, ys As Double(), ps As Double(), top As Double, bot As Double, hs As Double, vf As Double, sd As Integer)
        If ys Is Nothing Then Exit Sub
        For i As Integer = 0 To ys.Length - 2
            Dim ya As Double = ys(i), pa As Double = ps(i), yb As Double = ys(i + 1), pb As Double = ps(i + 1)
            If ya < yb Then ya = ys(i + 1) : pa = ps(i + 1) : yb = ys(i) : pb = ps(i)
            If ya - yb < 0.000001 Then Continue For
            Dim u As Double = Min(ya, top), l As Double = Max(yb, bot)
            If u - l < 0.000001 Then Continue For
            AddLayer(c, ld, u, pb + (pa - pb) * (u - yb) / (ya - yb), l, pb + (pa - pb) * (l - yb) / (ya - yb), hs, vf, sd)
        Next
    End Sub

    ' One linear layer: force F = h(pu+pl)/2, H = hs·F at its centroid level, V = vf·F on the face.
    Sub AddLayer(c As CaseD, ld As LoadR, yu As Double, pu As Double, yl As Double, pl As Double, hs As Double, vf As Double, sd As Integer)
        Dim h As Double = yu - yl
        If h < 0.000001 Then Exit Sub
        ld.Lay.Add({yu, pu, yl, pl})
        Dim f As Double = h * (pu + pl) / 2
        Dim m1 As Double = h * h * (2 * pu + pl) / 6          ' first moment about yl
        Dim yr As Double = If(Abs(f) > 0.000001, yl + m1 / f, yl + h / 2)
        ld.H += hs * f : ld.MH += hs * (m1 + f * (yl - c.Yc))
        ld.Pc.Add({hs * f, yr - c.Yc})
        If vf <> 0 Then
            ld.V += vf * f : ld.Mx += vf * f * (FaceAt(c, sd, yr) - c.Xc)
        End If
    End Sub

    ' X of the earth-pressure face of side sd at level y (between its top and bottom point).
    Function FaceAt(c As CaseD, sd As Integer, y As Double) As Double
        Dim fx = FaceX(sd), fy = FaceY(sd)
        If fx Is Nothing OrElse fx.Count < 2 Then Return c.Xc
        Dim it As Integer = fy.IndexOf(fy.Max()), ib As Integer = fy.IndexOf(fy.Min())
        If fy(it) - fy(ib) < 0.000001 Then Return fx(it)
        Return fx(ib) + (fx(it) - fx(ib)) * (y - fy(ib)) / (fy(it) - fy(ib))
    End Function

    ' top, the given levels that lie inside, and bot, from the top down.
    Function Breaks(top As Double, bot As Double, ParamArray lv() As Double) As List(Of Double)
        Dim r As New List(Of Double) From {top}
        For Each v In lv.OrderByDescending(Function(z) z)
            If v < r(r.Count - 1) - 0.000001 And v > bot + 0.000001 Then r.Add(v)
        Next
        If top - bot > 0.000001 Then r.Add(bot)
        Return r
    End Function

    ' The part of the block below (or above) the line y = y0 + sl·(x - x0).
    Function ClipBelow(b As BlockD, x0 As Double, y0 As Double, sl As Double, below As Boolean) As List(Of Double())
        Dim r As New List(Of Double())
        Dim n As Integer = b.X.Count
        For i As Integer = 0 To n - 1
            Dim ax As Double = b.X(i), ay As Double = b.Y(i)
            Dim bx As Double = b.X((i + 1) Mod n), by As Double = b.Y((i + 1) Mod n)
            Dim fa As Double = ay - (y0 + sl * (ax - x0)), fb As Double = by - (y0 + sl * (bx - x0))
            If Not below Then fa = -fa : fb = -fb
            If fa <= 0 Then r.Add({ax, ay})
            If (fa < 0 And fb > 0) Or (fa > 0 And fb < 0) Then
                Dim t As Double = fa / (fa - fb)
                r.Add({ax + t * (bx - ax), ay + t * (by - ay)})
            End If
        Next
        Return r
    End Function

    ' Shoelace area and centroid.
    Sub Area(p As List(Of Double()), ByRef A As Double, ByRef cx As Double, ByRef cy As Double)
        Dim s, sx, sy As Double
        For i As Integer = 0 To p.Count - 1
            Dim q1() As Double = p(i), q2() As Double = p((i + 1) Mod p.Count)
            Dim cr As Double = q1(0) * q2(1) - q2(0) * q1(1)
            s += cr : sx += (q1(0) + q2(0)) * cr : sy += (q1(1) + q2(1)) * cr
        Next
        A = Abs(s) / 2
        If Abs(s) > 0.000000001 Then cx = sx / (3 * s) : cy = sy / (3 * s) Else cx = 0 : cy = 0
    End Sub
#End Region

#Region "A_KEKKA.CAL"
    ReadOnly ZenDigit() As String = {"１", "２", "３", "４", "５"}

    Sub W(o As StringBuilder, ParamArray v() As Object)
        Dim f(v.Length - 1) As String
        For i As Integer = 0 To v.Length - 1
            If TypeOf v(i) Is Double Then f(i) = CDbl(v(i)).ToString("0.000", Inv) Else f(i) = CStr(v(i))
        Next
        o.Append(String.Join(",", f)).Append(vbLf)
    End Sub

    ' Sections of the resultants: slot, header.
    Function RowNames() As Dictionary(Of Integer, String)
        Dim r As New Dictionary(Of Integer, String) From {
            {0, "自重"}, {1, "浮力"}, {2, "慣性力"}, {3, "主働土圧"}, {5, "受働土圧"}, {7, "波圧"},
            {8, "揚圧力"}, {9, "静水圧"}, {10, "動水圧"}}
        For i As Integer = 0 To 4 : r(11 + i) = "他集中" & ZenDigit(i) : Next
        For i As Integer = 0 To 2 : r(16 + i) = "他分布" & ZenDigit(i) : Next
        Return r
    End Function

    Function WriteGravity(o As StringBuilder, c As CaseD, L() As LoadR) As Integer
        Dim s As Integer = If(c.Hou = 0, 1, -1)
        Dim j As Integer = Max(0, Min(2, c.Jou)), i As Integer

        W(o, "##胸壁##") : W(o, L(0).V, L(1).V, L(0).V + L(1).V)
        If L(2).Used Then W(o, "##慣性力##") : W(o, L(2).H)
        If L(3).Used Then
            W(o, "##主働土圧##") : W(o, L(3).Lay.Count)
            For Each y In L(3).Lay : W(o, y(0), y(1), y(2), y(3)) : Next
        End If
        Dim lays As New Dictionary(Of Integer, String) From {{5, "受働土圧"}, {7, If(c.Hou = 0, "波圧", "陸側波圧")}, {9, "静水圧"}}
        For i = 0 To 2 : lays(16 + i) = "他分布" & ZenDigit(i) : Next
        For Each kv In lays
            If L(kv.Key).Used Then
                W(o, "##" & kv.Value & "##") : W(o, L(kv.Key).Lay.Count)
                For Each y In L(kv.Key).Lay : W(o, y(0), y(1), y(2), y(3), 1) : Next
            End If
        Next
        If L(8).Used Then W(o, "##揚圧力##") : W(o, 0, L(8).Lay(0)(0), L(8).Lay(0)(1), ZenX, ZenY, KouX, KouY)
        If L(10).Used And L(10).Dw.Count > 0 Then
            W(o, "##動水圧##") : W(o, L(10).Dw.Count)
            For Each y In L(10).Dw : W(o, y(0), y(1)) : Next
        End If
        For i = 0 To 4
            If L(11 + i).Used Then W(o, "##他集中" & ZenDigit(i) & "##") : W(o, c.HX(i), c.HY(i), c.H(i), c.VX(i), c.VY(i), c.V(i))
        Next

        ' Resultants: V, H, MV = V x its arm from the check point (resisting +), MH = H x its height
        ' (passive pressure as its resisting magnitude, as Read_CFile_杭式 takes it).
        Dim V, H, Mr, Mo As Double
        For Each kv In RowNames()
            Dim ld As LoadR = L(kv.Key), sg As Integer = If(kv.Key = 5, -1, 1)
            If ld.Used Then
                W(o, "##合力" & kv.Value & "##") : W(o, ld.V, sg * ld.H, -s * ld.Mx, sg * ld.MH)
                V += ld.V : H += ld.H : Mr += -s * ld.Mx : Mo += ld.MH
            End If
        Next
        W(o, "##合力計##") : W(o, V, H, Mr, Mo)

        ' Base width: input B, else the toe distance, else the width of the blocks.
        Dim B As Double = TeimenB
        If B < 0.001 Then B = Abs(KouX - ZenX)
        If B < 0.001 Then B = Blocks.Max(Function(z) z.X.Max()) - Blocks.Min(Function(z) z.X.Min())
        Dim ok As Boolean = V > 0.000001 And B > 0.000001
        Dim d As Double = If(ok, (Mr - Mo) / V, 0), e As Double = B / 2 - d

        ' Sliding μV/H, overturning Mr/Mo (or eccentricity against B/6, B/3).
        Dim k1 As Double = If(ok And H > 0.001, Myu * V / H, 0)
        W(o, "##滑動##") : W(o, k1, Katu(j), If(k1 = 0, 2, If(k1 >= Katu(j), 1, 0)))
        If TenHensinSw = 0 Then
            k1 = If(ok And Mo > 0.001, Mr / Mo, 0)
            W(o, "##転倒##") : W(o, k1, Ten(j), If(k1 = 0, 2, If(k1 >= Ten(j), 1, 0)))
        Else
            Dim an As Double = If(TenHsin(j) = 0, B / 6, B / 3)
            W(o, "##転倒##") : W(o, Abs(e), an, If(Not ok, 2, If(Abs(e) <= an, 1, 0)))
        End If

        ' Base reaction: trapezoid V/B(1±6e/B), triangle beyond B/6; P1 at the check point's toe.
        Dim p1, p2 As Double, inside As Boolean = ok AndAlso d > 0 AndAlso d < B
        If inside Then
            If Abs(e) <= B / 6 Then
                p1 = V / B * (1 + 6 * e / B) : p2 = V / B * (1 - 6 * e / B)
            ElseIf e > 0 Then
                p1 = 2 * V / (3 * d)
            Else
                p2 = 2 * V / (3 * (B - d))
            End If
        End If
        Dim pm As Double = Max(p1, p2)
        W(o, "##堤体底面反力##") : W(o, p1, p2, Tansi(j), B, If(Not inside, 0, If(Tansi(j) <= 0, 2, If(pm <= Tansi(j), 1, 0))))

        ' Bearing on the effective width B' = B - 2e: sand ½γB'Nγ + γD·Nq, clay (π+2)c + γD,
        ' divided by the safety factor read; not computed when Siki is -1.
        Dim bp As Double = If(inside, Max(0, B - 2 * Abs(e)), 0)
        If SijiSiki < 0 Then
            W(o, "##支持力##") : W(o, 0.0, 0.0, 0.0, B, 2)
        Else
            Dim g As Double = If(SijiW(0) > 0, SijiW(0), SijiS(0)), qu, fs As Double
            If SunaNendoSw = 0 Then
                qu = 0.5 * g * bp * Ng + g * D1Nai * Nq : fs = SijiSuna(j)
            Else
                qu = (PI + 2) * NendoC + g * D1Nai : fs = SijiNendo(j)
            End If
            Dim qa As Double = If(fs > 0, qu / fs, qu)
            W(o, "##支持力##") : W(o, p1, p2, qa, B, If(Not inside, 0, If(qa <= 0, 2, If(pm <= qa, 1, 0))))
        End If

        ' Bishop: horizontal force, load over the effective width, the width 2b'.
        W(o, If(Kento方法 = 0, "##Bishop用パラメータ##", "##Bishop用パラメータ部分係数##"))
        W(o, H, If(bp > 0, V / bp, 0), bp)
        Return If(ok, 0, 1)
    End Function

    Sub WritePile(o As StringBuilder, c As CaseD, L() As LoadR)
        Dim s As Integer = If(c.Hou = 0, 1, -1)
        Dim j As Integer = Max(0, Min(2, c.Jou))

        ' e: mean position of the pile rows from the check point (cumulative pitches).
        Dim e As Double, cum As Double, n As Integer
        For i As Integer = 0 To Pitch.Count - 1
            If i > 0 And Abs(Pitch(i)) < 0.001 Then Continue For
            cum += Pitch(i) : e += cum : n += 1
        Next
        If n > 0 Then e /= n

        Dim V, H, Mx, MH As Double
        For Each ld In L
            If ld.Used Then V += ld.V : H += ld.H : Mx += ld.Mx : MH += ld.MH
        Next
        ' Per pile spacing: V, H, M about the pile centroid (sense of H), Y = height of H.
        Dim gv As Double = If(BubunKui(0, j) > 0, BubunKui(0, j), 1), gh As Double = If(BubunKui(1, j) > 0, BubunKui(1, j), 1)
        Dim y As Double = If(Abs(H) > 0.000001, MH / H, 0)
        Dim jk As Double = JyudanKankaku
        W(o, "##杭結果##") : W(o, e)
        W(o, V * jk, H * jk, (s * (Mx - V * e) + MH) * jk, y)
        W(o, gv * V * jk, gh * H * jk, (s * gv * (Mx - V * e) + gh * MH) * jk, y)

        ' Pieces of the horizontal loads (force per metre, height above the check point).
        Dim q As New Dictionary(Of Integer, String) From {{2, "慣性力"}, {3, "主働土圧"}, {5, "受働土圧"}, {7, "波圧"}, {9, "静水圧"}, {10, "動水圧"}}
        For i As Integer = 0 To 4 : q(11 + i) = "他集中" & ZenDigit(i) : Next
        For i As Integer = 0 To 2 : q(16 + i) = "他分布" & ZenDigit(i) : Next
        For Each kv In q
            Dim pc As List(Of Double()) = If(L(kv.Key).Used, L(kv.Key).Pc, New List(Of Double()))
            W(o, "##" & kv.Value & "forQ##") : W(o, pc.Count)
            For Each p In pc : W(o, p(0), p(1)) : Next
        Next
        W(o, "##動水圧補足表##") : W(o, If(L(10).Used, L(10).Dw.Count, 0))
        If L(10).Used Then
            For Each p In L(10).Dw : W(o, p(0), p(1)) : Next
        End If

        ' Resultants per metre: MV = V·(x - Xc), MH = H·(y - Yc), passive as its resisting
        ' magnitude; loads not chosen give 0.
        For Each kv In RowNames()
            Dim ld As LoadR = L(kv.Key), sg As Integer = If(kv.Key = 5, -1, 1)
            Dim r() As Double = If(ld.Used, {ld.V, sg * ld.H, ld.Mx, sg * ld.MH}, {0.0, 0.0, 0.0, 0.0})
            W(o, "##合力" & kv.Value & "##") : W(o, r(0), r(1), r(2), r(3))
        Next
        W(o, "##合力計##") : W(o, V, H, Mx, MH)
    End Sub
#End Region

End Module
