' Finds an angle Alh in [0, PI] by root-solving, then turns it into coefficients C and S and
' values Sgc and Sgs scaled by Md. Cal_Sg calls the Cal_Alph dispatcher. It picks one of two
' solvers: one matches Cal_er to er, the other finds a zero of Cal_Nd. Both solvers scan a fine
' grid and then refine by bisection. They return the sentinel -999.9 on failure, which Cal_Sg
' turns into its fallback branch.
Imports System.Math

Module mdl方法B
    Public Sub Cal_Sg(ByVal Nd As Double, ByVal Md As Double, ByVal R As Double, ByVal Rs As Double, ByVal n As Double, ByVal pw As Double, ByVal er As Double, ByRef Alh As Double, ByRef C As Double, ByRef S As Double, ByRef Sgc As Double, ByRef Sgs As Double)
        Dim a As Double
        Dim b As Double
        Dim k As Double
        ' Alh is either a solved angle or -999.9. The test below uses < -999 so the sentinel is
        ' caught despite floating-point rounding.
        Alh = Cal_Alph(n, pw, R, Rs, er, Nd)
        k = Rs / R
        b = n * pw
        If Alh < -999 Then
            C = -999.9
            S = -999.9
            ' The fallback leaves C, S and Sgs at -999.9 and does not use Md. Sgc is built from Nd
            ' alone: an axial term plus an Nd*er term, with R and Rs scaled by 1000.
            Sgc = Nd * 1000 / (PI * (R * 1000) ^ 2 + n * pw * PI * (R * 1000) ^ 2) + Nd * 1000 * er * (R * 1000) ^ 2 / (PI * (R * 1000) ^ 4 / 4 + n * pw * PI * (R * 1000) ^ 2 * (Rs * 1000) ^ 2 / 2)
            Sgs = -999.9
        Else
            ' For example, Alh = 0 gives a = PI and Cos(a) = -1, so 1 - Cos(a) = 2 in the
            ' numerators of C and S.
            a = PI - Alh
            C = (1 - Math.Cos(a)) / (2 * Math.Sin(a) ^ 3 / 3 - a * Math.Cos(a) + Math.Sin(a) * Math.Cos(a) ^ 2 + a / 4 - Math.Sin(a) * Math.Cos(a) / 4 - Math.Sin(a) ^ 3 * Math.Cos(a) / 6 + PI * b * (k ^ 2 / 2 - Math.Cos(a)))
            S = C * (k + Math.Cos(a)) / (1 - Math.Cos(a))
            ' C and S share the factor Md*10^6/(R*1000)^3. Sgs is also multiplied by n.
            Sgc = Md * 10 ^ 6 / (R * 1000) ^ 3 * C
            Sgs = Md * 10 ^ 6 / (R * 1000) ^ 3 * S * n
        End If

    End Sub
    Private Function Cal_Alph(ByVal n As Double, ByVal p As Double, ByVal R As Double, ByVal Rs As Double, ByVal er As Double, ByVal Nd As Double) As Double
        ' Near-zero Nd (|Nd| <= 0.0001) switches to the solver that only needs Cal_Nd = 0 and
        ' ignores er.
        If Math.Abs(Nd) > 0.0001 Then
            Return Cal_Alph(n, p, R, Rs, er)
        End If
        Return Cal_Alph(n, p, R, Rs)
    End Function
    Private Function Cal_Alph(ByVal n As Double, ByVal p As Double, ByVal R As Double, ByVal Rs As Double, ByVal er As Double) As Double
        Dim Alph As Double                       '截面内含有名义轴力时中和轴位置Alph 
        Dim Alph_L As Double
        Dim Alph_U As Double
        Dim Alph_K As Double
        Dim f As Double, fl As Double, fu As Double, fk As Double
        Dim A1 As Double = Math.Acos(-1)    '计算PI的值
        Dim d_alph As Double                   '搜索的步长
        Dim f_min As Double                    '目前为止搜索到的minf
        ' If no grid sample gives |f| < 10000, Alph keeps its default 0.
        f_min = 10000
        Dim i As Single = 0
        ' The step is PI/100000, about 3.1416e-5. i runs 0..100000 inclusive, so 100001 samples
        ' cover both 0 and PI.
        d_alph = (A1 - 0) / 100000
        Do
            Alph_L = i * d_alph
            f = Cal_er(n, p, R, Rs, Alph_L) - er
            If Math.Abs(f) < Math.Abs(f_min) Then                 '如果比目前为止搜索到的minf更小则更新minf
                Alph = Alph_L
                f_min = f
            End If
            i = i + 1
        Loop While (i <= 100000)
        ' This brackets the best grid sample by one step on each side. At a best sample of 0,
        ' Alph_L is -d_alph, outside [0, PI].
        Alph_L = Alph - d_alph
        fl = Cal_er(n, p, R, Rs, Alph_L) - er
        Alph_U = Alph + d_alph
        fu = Cal_er(n, p, R, Rs, Alph_U) - er
        i = 0
        ' If the grid point already satisfies |f| <= 1e-9, this loop is skipped. fl stays tied to
        ' the first lower end. That still works because Alph_L only moves to points whose f has
        ' the same sign as fl.
        Do Until Math.Abs(f_min) <= 0.000000001
            Alph = (Alph_L + Alph_U) / 2
            f_min = Cal_er(n, p, R, Rs, Alph) - er
            If f_min * fl > 0 Then                   '如果f_mint和fl同号，即alph位于弦区之外，则更新alphL，不更新alphU，反之亦然。
                Alph_L = Alph
            Else
                Alph_U = Alph
            End If
            i = i + 1
            ' After 1000 halvings, -999.9 is returned, and Cal_Sg treats it as failure.
            If i >= 1000 Then
                Alph = -999.9
                Exit Do
            End If
        Loop
        Return Alph
    End Function
    ''' <summary>
    ''' Same scan-then-bisect scheme as the overload above, but the target is a zero of Cal_Nd.
    ''' </summary>
    Private Function Cal_Alph(ByVal n As Double, ByVal p As Double, ByVal R As Double, ByVal Rs As Double) As Double
        Dim Alph As Double
        Dim Alph_L As Double
        Dim Alph_U As Double
        Dim Alph_K As Double
        Dim f As Double, fl As Double, fu As Double, fk As Double
        Dim A1 As Double = Math.Acos(-1)            '计算PI的值
        Dim d_alph As Double                   '搜索的步长
        Dim f_min As Double                    '目前为止搜索到的minf
        d_alph = (A1 - 0) / 100000

        f_min = 10000
        Dim i As Single = 0
        Do
            Alph_L = i * d_alph
            f = Cal_Nd(n, p, R, Rs, Alph_L)
            If Math.Abs(f) < Math.Abs(f_min) Then                 '如果比目前为止搜索到的minf更小则更新minf
                Alph = Alph_L
                f_min = f
            End If
            i = i + 1
        Loop While (i <= 100000)
        Alph_L = Alph - d_alph
        fl = Cal_Nd(n, p, R, Rs, Alph_L)
        Alph_U = Alph + d_alph
        fu = Cal_Nd(n, p, R, Rs, Alph_U)
        i = 0
        Do Until Math.Abs(f_min) <= 0.000000001
            Alph = (Alph_L + Alph_U) / 2
            f_min = Cal_Nd(n, p, R, Rs, Alph)
            If f_min * fl > 0 Then                   '如果f_mint和fl同号，即alph位于弦区之外，则更新alphL，不更新alphU，反之亦然。
                Alph_L = Alph
            Else
                Alph_U = Alph
            End If
            i = i + 1
            If i >= 1000 Then
                Alph = -999.9
                Exit Do
            End If
        Loop
        Return Alph
    End Function
    Private Function Cal_er(ByVal n As Double, ByVal pw As Double, ByVal R As Double, ByVal Rs As Double, ByVal alh As Double) As Double
        Dim a As Double
        Dim b As Double
        Dim k As Double
        k = Rs / R
        b = n * pw
        ' The denominator is the same expression as Cal_Nd, so the result grows without bound near
        ' Cal_Nd's roots. R and Rs enter only through the ratio k.
        Return (Math.Sin(4 * alh) / 32 + (PI - alh) / 8 + Math.Sin(alh) ^ 3 * Math.Cos(alh) / 3 + b * PI / 4 * k ^ 2) / (1 / 3 * Math.Sin(alh) ^ 3 + Math.Sin(alh) * Math.Cos(alh) ^ 2 / 2 + 1 / 2 * (PI - alh) * Math.Cos(alh) + 1 / 2 * b * PI * Math.Cos(alh))
    End Function
    Private Function Cal_Nd(ByVal n As Double, ByVal pw As Double, ByVal R As Double, ByVal Rs As Double, ByVal alh As Double) As Double
        Dim b As Double
        b = n * pw
        ' At alh = 0 this gives PI*(1+b)/2, and at alh = PI it gives -b*PI/2. So for b > 0 the
        ' sign changes within [0, PI].
        Return 1 / 3 * Math.Sin(alh) ^ 3 + Math.Sin(alh) * Math.Cos(alh) ^ 2 / 2 + 1 / 2 * (PI - alh) * Math.Cos(alh) + 1 / 2 * b * PI * Math.Cos(alh)
    End Function

End Module
