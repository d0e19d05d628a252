Imports WindowsApplication1

''' <summary>
''' CalTool and Chang's formulas against values worked by hand.
''' </summary>
Public Class FuncTests

    ' --- Chang: β = 0.5 /m, H = 100 kN ---

    <Fact>
    Public Sub ChangMmax_LoadAboveGround()
        ' h = 2 m: βh = 1, 1 + 2βh = 3; lm = 2･Atan(1/3) = 2 × 0.321751 = 0.643501 m;
        ' Mmax = 100 × √10 × e^(-0.321751) = 100 × 3.162278 × 0.724874 = 229.2269 kN･m.
        Dim lm, Mmax As Double
        チャン計算from鋼管式C__.Cal_Mmaxlm(0.5, 100.0, 2.0, lm, Mmax)
        Assert.Equal(0.643501, lm, 6)
        Assert.Equal(229.2269, Mmax, 4)
        ' The in-ground moment at lm is that maximum, and it is smaller on either side.
        Assert.Equal(Mmax, チャン計算from鋼管式C__.Cal_Mx地中(lm, 0.5, 100.0, 2.0), 9)
        Assert.True(チャン計算from鋼管式C__.Cal_Mx地中(lm - 0.01, 0.5, 100.0, 2.0) < Mmax)
        Assert.True(チャン計算from鋼管式C__.Cal_Mx地中(lm + 0.01, 0.5, 100.0, 2.0) < Mmax)
    End Sub

    <Fact>
    Public Sub ChangMx_AboveGround_IsLinear()
        ' M = H(h + x): 0 at the load (x = -h), 100 half way, H･h = 200 at the ground.
        Assert.Equal(0.0, チャン計算from鋼管式C__.Cal_Mx地上(-2.0, 100.0, 2.0), 9)
        Assert.Equal(100.0, チャン計算from鋼管式C__.Cal_Mx地上(-1.0, 100.0, 2.0), 9)
        Assert.Equal(200.0, チャン計算from鋼管式C__.Cal_Mx地上(0.0, 100.0, 2.0), 9)
    End Sub

    <Fact>
    Public Sub ChangMx_InGround()
        ' x = 0: (H/β)(βh) = H･h = 200, the same as above the ground.
        Assert.Equal(200.0, チャン計算from鋼管式C__.Cal_Mx地中(0.0, 0.5, 100.0, 2.0), 9)
        ' βx = π/2: cos = 0, sin = 1; M = 200 × e^(-π/2) × 2 = 200 × 0.207880 × 2 = 83.1518.
        Assert.Equal(83.1518, チャン計算from鋼管式C__.Cal_Mx地中(Math.PI, 0.5, 100.0, 2.0), 4)
        ' βx = π: sin = 0, cos = -1; M = -200 × e^(-π) × 1 = -200 × 0.043214 = -8.6428.
        Assert.Equal(-8.6428, チャン計算from鋼管式C__.Cal_Mx地中(2.0 * Math.PI, 0.5, 100.0, 2.0), 4)
    End Sub

    ' --- RotationCheck (Y up) ---

    <Fact>
    Public Sub RotationCheck_CounterClockwiseIsOne()
        ' (0,0) (1,0) (1,1) (0,1): shoelace sum 0 + 1 + 1 + 0 = 2 > 0.
        Dim P() As PointF = {New PointF(0, 0), New PointF(1, 0), New PointF(1, 1), New PointF(0, 1)}
        Assert.Equal(1, CalTool.RotationCheck(4, P))
    End Sub

    <Fact>
    Public Sub RotationCheck_ClockwiseIsZero()
        ' The same square the other way round: sum -2.
        Dim P() As PointF = {New PointF(0, 0), New PointF(0, 1), New PointF(1, 1), New PointF(1, 0)}
        Assert.Equal(0, CalTool.RotationCheck(4, P))
    End Sub

    <Fact>
    Public Sub RotationCheck_OnlyFirstNPPoints()
        ' A block array is larger than NP: the triangle (0,0) (4,0) (0,3) is counter-clockwise
        ' (sum 12), and the unused point after it must not count.
        Dim P() As PointF = {New PointF(0, 0), New PointF(4, 0), New PointF(0, 3), New PointF(-9, -9), New PointF(0, 0)}
        Assert.Equal(1, CalTool.RotationCheck(3, P))
        ' Fewer than 3 points or points on one line have no turn.
        Assert.Equal(0, CalTool.RotationCheck(2, P))
        Dim Q() As PointF = {New PointF(0, 0), New PointF(1, 1), New PointF(2, 2)}
        Assert.Equal(0, CalTool.RotationCheck(3, Q))
    End Sub

    ' --- funCal_ktn ---

    <Fact>
    Public Sub Ktn_HeadLineAndPileSide()
        ' y = 0 through (0,0)-(10,0), and the side through (1,1)-(3,-3), i.e. y = 3 - 2x:
        ' they meet at x = 1.5, y = 0.
        Dim xo, yo As Double
        Assert.Equal(0, CalTool.funCal_ktn(0, 0, 10, 0, 1, 1, 3, -3, xo, yo))
        Assert.Equal(1.5, xo, 9)
        Assert.Equal(0.0, yo, 9)
    End Sub

    <Fact>
    Public Sub Ktn_ParallelKeepsThirdPoint()
        Dim xo, yo As Double
        Assert.Equal(-1, CalTool.funCal_ktn(0, 0, 10, 0, 1, 2, 5, 2, xo, yo))
        Assert.Equal(1.0, xo, 9)
        Assert.Equal(2.0, yo, 9)
    End Sub

    ' --- LenB ---

    <Fact>
    Public Sub LenB_ShiftJisBytes()
        ' あ 2 + a 1 + 1 1 + . 1 + 5 1 + half-width ｱ 1 = 7.
        Assert.Equal(7, CalTool.LenB("あa1.5ｱ"))
        Assert.Equal(0, CalTool.LenB(Nothing))
    End Sub

End Class
