Option Strict Off
Option Explicit On

''' <summary>
''' Chang's formulas for a free-head pile with the horizontal force H0 acting at the height Y0
''' above the ground (β in 1/m, H0 in kN, Y0 in m along the pile; moments in kN･m).
''' </summary>
Module チャン計算from鋼管式C__

    ''' <summary>
    ''' Depth of the maximum moment below the ground and the maximum moment.
    ''' The caller (PrnCS___) takes the 4th argument as the depth and the 5th as the moment:
    ''' lm = (1/β)･Atan(1/(1+2βY0)), Mmax = H0/(2β)･√((1+2βY0)²+1)･Exp(-β･lm).
    ''' </summary>
    Public Sub Cal_Mmaxlm(ByVal β As Double, ByVal H0 As Double, ByVal Y0 As Double, ByRef lm As Double, ByRef Mmax As Double)
        Dim a As Double = 1.0 + 2.0 * β * Y0
        lm = Math.Atan(1.0 / a) / β
        Mmax = H0 / (2.0 * β) * Math.Sqrt(a * a + 1.0) * Math.Exp(-β * lm)
    End Sub

    ''' <summary>
    ''' Moment above the ground: x (≤ 0) is the distance along the pile from the ground point,
    ''' so M = H0･(Y0 + x), 0 at the point of load and H0･Y0 at the ground.
    ''' </summary>
    Public Function Cal_Mx地上(ByVal x As Double, ByVal H0 As Double, ByVal Y0 As Double) As Double
        Return H0 * (Y0 + x)
    End Function

    ''' <summary>
    ''' Moment in the ground at the depth x (≥ 0) along the pile:
    ''' M = (H0/β)･e^(-βx)･(βY0･cos βx + (1+βY0)･sin βx).
    ''' </summary>
    Public Function Cal_Mx地中(ByVal x As Double, ByVal β As Double, ByVal H0 As Double, ByVal Y0 As Double) As Double
        Return H0 / β * Math.Exp(-β * x) * (β * Y0 * Math.Cos(β * x) + (1.0 + β * Y0) * Math.Sin(β * x))
    End Function

End Module
