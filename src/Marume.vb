''' <summary>
''' Rounds a double to a multiple of a unit mr in a mode chosen by Sw, with helpers for remainder,
''' base-10 logarithm and digit counts. funMarume divides by the unit, strips the sign, rounds the
''' magnitude, then restores sign and unit. The shared setting Jo.MaruSw, read on every call, can
''' switch rounding off or select the round-half-to-even branch of mode 0.
''' </summary>
Module Marume

    Function funMarume(ByVal Value As Double, ByVal mr As Double, Optional ByVal Sw As Integer = 0) As Double
        Dim i_Minus As Double, i_HAXAN As Double, i_Plus As Double

        ' A negative Jo.MaruSw returns the input unchanged, as does Sw 9 for a single call.
        If 0 > Jo.MaruSw Then
            Return Value
        End If

        If Sw = 9 Then
            Return Value
        End If

        '----------------------------------------------------------------------------------------------------
        '   符号の抽出と単位がmr 以下の余りを切り捨てる
        '----------------------------------------------------------------------------------------------------
        Value = Value / mr
        ' All modes round the absolute value, so truncation and ceiling act away from or toward
        ' zero alike for both signs.
        If Value < 0 Then
            i_Minus = -1
            Value = -Value
        Else
            i_Minus = 1
        End If

        'Sw(0,1や2や3）に応じた丸めを行う
        Select Case Sw

            '(0 / 半数切り上げ 四捨五入)
            Case 0
                '精度1.0E-14に依存するが細かい事は気にしないことにする。
                If Jo.MaruSw = 1 Then
                    '半数のときは偶数に切り上げ／切り捨て
                    Dim i_AMARI As Double
                    i_AMARI = Value - Fix(Value)
                    '半数のときの処理（条件の精度0.0001は適当）
                    If i_AMARI > 0.4999 And i_AMARI < 0.5001 Then
                        ' Halves go to the even neighbour: 2.5 gives 2, 3.5 gives 4.
                        If Fix(Value) Mod 2 = 0 Then    '偶数の時は切り捨て処理
                            i_HAXAN = Fix(Value)
                        Else
                            i_HAXAN = Fix(Value) + 1
                        End If
                    Else '半数でない時は通常の四捨五入
                        ' The nudge is about 1e-15 of Value's own scale, e.g. 123.4 has exponent 2
                        ' and gets 1e-13, so a half stored just below .5 still rounds up.
                        Value = Value + 0.5 + 1 / (10 ^ (15 - Int(Log10(Value))))
                        i_HAXAN = Fix(Value)
                    End If
                    '半数よりAMARI が大の時は切り上げ
                Else
                    'Int(a + 0.5 + (1.0E-10)) 以下は上記の通常の四捨五入と同じ
                    i_HAXAN = Int(Value + 0.5 + 1 / (10 ^ (15 - Int(Log10(Value)))))
                End If

            Case 1
                i_HAXAN = Int(Value + 0.5 + 1 / (10 ^ (15 - Int(Log10(Value)))))
            Case 2
                Const Z As Double = 0.001
                Dim Keta As Double
                i_HAXAN = Int(Value + Z)
                Keta = Int(Value * 10 + Z)
                ' Digits beyond the first decimal mean plain half-up, e.g. 2.57 gives Int(3.071) =
                ' 3; otherwise the first decimal decides, and 5 rounds to even.
                If funFmod(Value * 10 + Z, 1) > Z Then
                    i_HAXAN = Int(Value + 0.501)                    '末位の微小値(0.1の10^-3)が切上と認識
                ElseIf funFmod(Keta, 10) = 5 Then
                    If funFmod(i_HAXAN, 2) <> 0 Then
                        i_HAXAN = i_HAXAN + 1
                    End If
                ElseIf funFmod(Keta, 10) > 5 Then
                    i_HAXAN = i_HAXAN + 1
                End If
            Case 3
                Const Z As Double = 0.001
                Dim Keta As Double
                i_HAXAN = Int(Value + Z)
                Keta = Int(Value * 10 + Z)
                ' Only the first decimal counts: 2.5 gives 2, 3.5 gives 4, 2.6 gives 3.
                If funFmod(Keta, 10) = 5 Then
                    If funFmod(i_HAXAN, 2) <> 0 Then
                        i_HAXAN = i_HAXAN + 1
                    End If
                ElseIf funFmod(Keta, 10) > 5 Then
                    i_HAXAN = i_HAXAN + 1
                End If
            Case 4  '(4 / 切り捨て)
                ' Values within 0.001 below an integer count as that integer, e.g. 2.9995 gives 3.
                i_HAXAN = Int(Value + 0.001)
            Case 5  '(5 / 切り上げ)
                ' 3.0005 stays 3 while 3.01 becomes 4.
                i_HAXAN = Int(Value - 0.001) + 1
        End Select

        '符号をもう一度掛ける

        Return i_HAXAN * i_Minus * mr
    End Function

    '余りを返す
    Function funFmod(ByVal X As Double, ByVal y As Double) As Double


        Dim n As Integer

        ' n is Integer, so X / y must fit its range; -3 mod 10 gives 7.
        n = Int(X / y)
        funFmod = X - n * y
    End Function

    '対数の計算
    Function Log10(ByVal X As Double)
        ' Zero yields 0 rather than negative infinity, keeping callers' exponent terms finite.
        If X = 0 Then
            Log10 = 0.0
        Else
            Log10 = Math.Log(X) / Math.Log(10)
        End If
    End Function

    '桁数の計算
    Function SKeta(ByVal X As Double) As Integer
        If X = 0 Then
            SKeta = 0
        Else
            X = Math.Abs(X)
            ' The nudge keeps exact powers such as 1000 at 4 digits; 0.5 gives 0.
            SKeta = Int(Log10(X + 1 / (10 ^ (14 - Int(Log10(X)))))) + 1
        End If
    End Function

    Function Keta10(ByVal VB As Double, ByRef VA As Double, ByRef KT As Integer)

        ' Splits VB into mantissa and exponent through the ByRef arguments, e.g. 4560 gives KT 3
        ' and VA 4.56.
        KT = Int(Log10(VB + 1 / (10 ^ (15 - Int(Log10(VB))))))
        VA = VB / (10 ^ KT)

    End Function

End Module
