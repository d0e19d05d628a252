Option Strict Off
Option Explicit On

Module CalTool

    ''' <summary>
    ''' Byte length of the text in Shift-JIS: full-width characters count 2, half-width ones
    ''' (ASCII, half-width kana) count 1.
    ''' </summary>
    Public Function LenB(ByVal s As String) As Integer
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(If(s, ""))
    End Function

    ''' <summary>
    ''' Line 2 of every .pdt report: the date and time of writing and the data file name.
    ''' FName may be Nothing when no file has been named yet.
    ''' </summary>
    Public Function DateTimeforPrn2(ByVal FName As String) As String
        Return Format(Now, "yyyy/MM/dd HH:mm") & "  " & FName
    End Function

    ''' <summary>
    ''' Returns 1 when points 0 to NP-1 run counter-clockwise (Y up), otherwise 0 (clockwise,
    ''' no area, or fewer than 3 points). Shoelace sum over the closed polygon.
    ''' </summary>
    Public Function RotationCheck(ByVal NP As Integer, ByVal P() As PointF) As Integer
        Dim S As Double = 0
        Dim i, j As Integer
        If NP < 3 Then Return 0
        For i = 0 To NP - 1
            j = (i + 1) Mod NP
            S = S + CDbl(P(i).X) * CDbl(P(j).Y) - CDbl(P(j).X) * CDbl(P(i).Y)
        Next i
        If S > 0 Then Return 1
        Return 0
    End Function

    ''' <summary>
    ''' 交点: intersection of the line through (x1,y1)-(x2,y2) with the line through (x3,y3)-(x4,y4),
    ''' both taken as infinite. Returns 0; for parallel lines xo, yo = x3, y3 and -1.
    ''' </summary>
    Public Function funCal_ktn(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, _
                               ByVal x3 As Double, ByVal y3 As Double, ByVal x4 As Double, ByVal y4 As Double, _
                               ByRef xo As Double, ByRef yo As Double) As Integer
        Dim det As Double
        Dim t As Double
        det = (x2 - x1) * (y4 - y3) - (y2 - y1) * (x4 - x3)
        If Math.Abs(det) < 0.000000000001 Then
            xo = x3
            yo = y3
            Return -1
        End If
        ' Parameter along line 1 where it meets line 2.
        t = ((x3 - x1) * (y4 - y3) - (y3 - y1) * (x4 - x3)) / det
        xo = x1 + t * (x2 - x1)
        yo = y1 + t * (y2 - y1)
        Return 0
    End Function

End Module
