' Reads pile-head forces from a calculation result file into per-row arrays, and provides level
' selection, index lookup and small geometry helpers that read shared module-level state such as
' Kento, Kui and Ds_p. Read_PilResultfor杭頭部 scans the file line by line for marker lines: an error
' marker can stop the read with a message, and the result marker is followed by a fixed run of
' numeric fields for each pile row. GetFDL turns a level switch and that case's pattern setting
' into one level, and switches 7 to 9 can hand off to the rules for switch 2 or 3. Getα stores a
' signed angle for each of two point lists, measured from the first point to the last.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.IO
Partial Module IO

    '----------------------------------------------------------------------------------***
    '　関数名：　         Read_PilResultfor杭頭部
    '　機能：　　         杭計算結果ファイルの読込み
    '　@引数：　KNo     I:  杭定数（杭種類の番号）
    '　　　　　 DataFileName:読み込みファイル名
    '　@　　　　 PV()　　O: 鉛直力
    '　　　　　　PH()　　O: 水平力
    '　　　　　　MM()　　O: 曲げモーメント
    '   備考：　杭座標取込み後でないと使えない
    '　履歴：              2004.  5.15　Ver. 1
    '　　　　　　　　　　　2010.  4.17　Ver. 11.0.0
    '-------------------------------------------------------------------------------------***

    Public Function Read_PilResultfor杭頭部 _
             (ByVal KNo As Integer, ByVal DataFileName As String, _
              ByRef PV() As Double, ByRef PH() As Double, ByRef MM() As Double) As Integer
        Dim HedoX As Double, HedoY As Double
        Dim RetuN As Integer, DanN As Integer
        Dim PileSB() As String = {"[１列目]", "[２列目]", "[３列目]"}
        Dim DankaiSB() As String = {"[腐食前]", "[腐食後]"}
        Dim ToubetuSB() As String = {"[特性値]", "[設計用値]"}
        Dim CalcMode As Integer
        Dim PilResult As Integer
        Dim DebugMode2 As Integer
        Dim KuiPH As Double, KuiPV As Double, _
            KuiMM As Double, Pdanmenx As Double, _
            Pdanmeny As Double, MdanY As Double
        Dim ShibarekyoWarning As Integer
        Dim FNo As Integer
        Dim LineStr As String
        Dim NanimoYomuinai As Integer
        Dim ErrNo As Integer
        Dim ErrPileNo As Integer
        Dim errmsg As String
        Dim ErrMoji As String

        '----------------------------------------------------------------------------------***

        Read_PilResultfor杭頭部 = 0
        ErrMoji = ""

        If File.Exists(DataFileName) = True Then
            '成功

        Else
            MsgBox(DataFileName + "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Read_PilResultfor杭頭部 = -1
            Exit Function
        End If

        'オープン
        LineStr = ""
        ' The handle is closed on each way out once it is open: the error-marker branch, the Catch
        ' block and the normal end.
        FNo = FreeFile()
        FileOpen(FNo, DataFileName, OpenMode.Input)

        Try
        Do While (Not EOF(FNo))
            '１行読込み
            LineStr = LineInput(FNo)
            ' Each whole line is compared with the markers and all other lines are skipped, so the
            ' fields read by Input after a marker must come in exactly the order expected below.
            Select Case LineStr
                Case "##計算時エラー##"
                    Input(FNo, ErrNo)
                    Input(FNo, LineStr) 'CR取り込み
                    ' Only error number 1 ends the read. Other numbers are skipped and scanning
                    ' goes on. ErrPileNo is zero-based, so a 0 in the file is reported as row 1.
                    Select Case ErrNo
                        Case 1
                            Input(FNo, ErrPileNo)
                            errmsg = "【" + Kento(KNo).Name + "】 " + CStr(ErrPileNo + 1) + _
                                     "列目でβが計算できませんでした" + vbCrLf
                            errmsg = errmsg + "杭長が短すぎます" + vbCrLf
                            errmsg = errmsg + "計算を中止します"
                            MsgBox(errmsg, MsgBoxStyle.Critical, "計算時エラー")
                            'クローズ
                            FileClose(FNo)
                            Read_PilResultfor杭頭部 = -1
                            Exit Function
                    End Select

                Case "##杭頭変位及び作用力##"

                    ' The marker line itself was consumed by the LineInput above, so this discards
                    ' the whole line that follows it before the numeric fields are read.
                    LineStr = LineInput(FNo) 'CR取り込み

                    ' Each row holds eight values in this order: two displacements, horizontal
                    ' force, vertical force, moment and three section values. Only the three
                    ' forces are stored, so PV, PH and MM must have at least Kui.RetuN slots. A
                    ' repeated marker overwrites the earlier values.
                    For RetuN = 0 To Kui.RetuN - 1

                        Input(FNo, HedoX)
                        Input(FNo, HedoY)

                        Input(FNo, KuiPH)
                        Input(FNo, KuiPV)
                        Input(FNo, KuiMM)

                        Input(FNo, Pdanmenx)
                        Input(FNo, Pdanmeny)
                        Input(FNo, MdanY)

                        PH(RetuN) = KuiPH
                        PV(RetuN) = KuiPV
                        MM(RetuN) = KuiMM

                    Next

            End Select

        Loop
        Catch
            ' The handle is released before the exception is rethrown, so a malformed field
            ' reaches the caller as an exception and no return code is set.
            FileClose(FNo)
            Throw
        End Try

        'クローズ
        FileClose(FNo)

        If ErrMoji <> "" Then

            MsgBox(ErrMoji + vbCrLf + _
                   "計算を中止します" + vbCrLf + _
                   "土層条件を確認してください！", _
                   MsgBoxStyle.Critical, "計算時エラー[Read_PilResult]")
            Read_PilResultfor杭頭部 = -1
            Exit Function
        End If


    End Function


End Module
Module KyoComFunc

    ''' <summary>
    ''' Each switch has its own pattern field. Pattern 0 gives DL(0), 1 gives DL(1), 3 gives
    ''' DL(DLSw), 4 gives TenbaLv, and other values give TeimenLv. Pattern 2 exists only for
    ''' switches 2 and 5: for example, DL(0)=10 and Ha.H=2 give 11, which is passed to funMarume.
    ''' Unlisted switches return 0.
    ''' </summary>
    Public Function GetFDL(KNo As Integer, DLSw As Integer) As Double
        If DLSw = 2 Then
            If Kento(KNo).DLPtn2 = 0 Then
                GetFDL = Kento(KNo).DL(0)
            ElseIf Kento(KNo).DLPtn2 = 1 Then
                GetFDL = Kento(KNo).DL(1)
            ElseIf Kento(KNo).DLPtn2 = 2 Then
                GetFDL = funMarume(Kento(KNo).DL(0) + Ha.H / 2, 0.001, 0)
            ElseIf Kento(KNo).DLPtn2 = 3 Then
                GetFDL = Kento(KNo).DL(DLSw)
            ElseIf Kento(KNo).DLPtn2 = 4 Then
                GetFDL = TenbaLv
            Else
                GetFDL = TeimenLv
            End If
        ElseIf DLSw = 3 Then
            If Kento(KNo).DLPtn3 = 0 Then
                GetFDL = Kento(KNo).DL(0)
            ElseIf Kento(KNo).DLPtn3 = 1 Then
                GetFDL = Kento(KNo).DL(1)
            ElseIf Kento(KNo).DLPtn3 = 3 Then
                GetFDL = Kento(KNo).DL(DLSw)
            ElseIf Kento(KNo).DLPtn3 = 4 Then
                GetFDL = TenbaLv
            Else
                GetFDL = TeimenLv
            End If
        ElseIf DLSw = 5 Then
            ' For switch 5, a Siji.LebelSw of 0 gives DL(1) whatever DLPtn5 holds.
            If Siji.LebelSw = 0 Then
                GetFDL = Kento(KNo).DL(1)
            ElseIf Kento(KNo).DLPtn5 = 0 Then
                GetFDL = Kento(KNo).DL(0)
            ElseIf Kento(KNo).DLPtn5 = 1 Then
                GetFDL = Kento(KNo).DL(1)
            ElseIf Kento(KNo).DLPtn5 = 2 Then
                GetFDL = funMarume(Kento(KNo).DL(0) + Ha.H / 2, 0.001, 0)
            ElseIf Kento(KNo).DLPtn5 = 3 Then
                GetFDL = Kento(KNo).DL(DLSw)
            ElseIf Kento(KNo).DLPtn5 = 4 Then
                GetFDL = TenbaLv
            Else
                GetFDL = TeimenLv
            End If
        ElseIf DLSw = 6 Then
            If Kento(KNo).DLPtn6 = 0 Then
                GetFDL = Kento(KNo).DL(0)
            ElseIf Kento(KNo).DLPtn6 = 1 Then
                GetFDL = Kento(KNo).DL(1)
            ElseIf Kento(KNo).DLPtn6 = 3 Then
                GetFDL = Kento(KNo).DL(DLSw)
            ElseIf Kento(KNo).DLPtn6 = 4 Then
                GetFDL = TenbaLv
            Else
                GetFDL = TeimenLv
            End If
        ElseIf DLSw = 7 Then
            ' Patterns 0 and 1 reuse the switch 2 or 3 result, and those switches never recurse,
            ' so the call depth stays at one. Any pattern other than 0, 1 or 3 leaves the result
            ' at 0.
            If Kento(KNo).DLPtn7 = 0 Then   '杭用ｵﾌﾟｼｮﾝ
                GetFDL = GetFDL(KNo, 2)
            ElseIf Kento(KNo).DLPtn7 = 1 Then  '土用
                GetFDL = GetFDL(KNo, 3)
            ElseIf Kento(KNo).DLPtn7 = 3 Then  '個別
                GetFDL = Kento(KNo).DL(DLSw)
            End If
        ElseIf DLSw = 8 Then
            If Kento(KNo).DLPtn8 = 0 Then  '杭用ｵﾌﾟ
                GetFDL = GetFDL(KNo, 2)
            ElseIf Kento(KNo).DLPtn8 = 1 Then  '土用
                GetFDL = GetFDL(KNo, 3)
            ElseIf Kento(KNo).DLPtn8 = 3 Then  '個別
                GetFDL = Kento(KNo).DL(DLSw)
            End If
        ElseIf DLSw = 9 Then
            If Kento(KNo).DLPtn9 = 0 Then  '杭用ｵﾌﾟ
                GetFDL = GetFDL(KNo, 2)
            ElseIf Kento(KNo).DLPtn9 = 1 Then  '土用
                GetFDL = GetFDL(KNo, 3)
            ElseIf Kento(KNo).DLPtn9 = 3 Then  '個別
                GetFDL = Kento(KNo).DL(DLSw)
            End If
        End If


    End Function
    ''' <summary>
    ''' Returns the first of the ten Kento entries 0 to 9 that has a nonzero Sw and a matching Jou,
    ''' or -1 if none matches.
    ''' </summary>
    Public Function Get_Jou(JouNo As Integer) As Integer
        Dim WkN As Integer

        For WkN = 0 To 9
            If Kento(WkN).Sw <> 0 AndAlso Kento(WkN).Jou = JouNo Then
                Get_Jou = WkN
                Exit Function
            End If
        Next
        Get_Jou = -1

    End Function
End Module
Module KyohekiCal1

    Public Sub Getα()
        Dim NaN As Integer
        For NaN = 0 To 1
            ' A list with fewer than two points has no direction, so its angle is set to 0.
            If Ds_p(NaN).Count > 1 Then
                Doa.α(NaN) = Getα1(Ds_p(NaN).Item(0), Ds_p(NaN).Item(Ds_p(NaN).Count - 1), NaN)
            Else
                Doa.α(NaN) = 0
            End If
        Next
    End Sub

    Public Function Getα1(PA As PointF, PB As PointF, URFlg As Integer) As Double
        Dim UR As Integer
        Dim Kaku As Double = 0.0

        Dim PC As PointF
        Dim L1 As Double, L2 As Double
        UR = 1
        ' PC is the right-angle corner at (PA.X, PB.Y). L1 is the vertical leg and L2 the
        ' horizontal one, so the angle is measured from the vertical.
        PC.X = PA.X
        PC.Y = PB.Y
        L1 = (PA.X - PC.X) ^ 2 + (PA.Y - PC.Y) ^ 2
        L1 ^= 0.5
        L2 = (PB.X - PC.X) ^ 2 + (PB.Y - PC.Y) ^ 2
        L2 ^= 0.5
        ' A leg shorter than 0.001 returns 0, so a purely horizontal pair also gives 0 rather than
        ' 90.
        If L1 < 0.001 Or L2 < 0.001 Then
            Getα1 = Kaku
            Exit Function
        End If
        Kaku = Degrees(Atan(L2 / L1))
        ' Example: PA(0,0) and PB(1,1) give 45 degrees. With URFlg 0, PB lies to the right of PA,
        ' so the result is -45. With URFlg 1, the sign flips when PB lies to the left.
        If URFlg = 0 Then
            If PA.X < PB.X Then UR = -1
        Else
            If PB.X < PA.X Then UR = -1
        End If

        Getα1 = UR * Kaku
    End Function
    ''' <summary>
    ''' Keeps the first of any points that lie within 0.001 in both X and Y and returns 1 if any
    ''' were dropped. Example: (0,0), (0,0.0005), (1,1) gives NB=2. NB is not reset here, so it must
    ''' be 0 on entry. With fewer than two points, B and NB are left unchanged and 0 is returned.
    ''' </summary>
    Public Function SakujyoDaburiPF(A() As PointF, NA As Integer, _
                                    ByRef B() As PointF, ByRef NB As Integer) As Integer
        Dim N1 As Integer, N2 As Integer
        Dim Flg As Integer
        Dim SakNo() As Integer
        Dim Mode As Integer


        If NA < 2 Then
            Exit Function
        End If
        ReDim B(NA - 1)
        ReDim SakNo(NA - 1)

        Flg = 0
        For N1 = 0 To NA - 1
            B(N1) = A(N1)
        Next
        For N1 = 0 To NA - 2
            ' A point already marked is never used as a reference, so points are compared only
            ' against points that are kept.
            If SakNo(N1) = -1 Then
            Else
                For N2 = N1 + 1 To NA - 1
                    If Abs(A(N1).X - A(N2).X) < 0.001 And Abs(A(N1).Y - A(N2).Y) < 0.001 Then
                        SakNo(N2) = -1
                        Flg = 1
                    End If
                Next N2
            End If
        Next N1
        ' B keeps length NA. Slots after NB still hold the values copied in above.
        For N1 = 0 To NA - 1
            If SakNo(N1) = -1 Then
            Else
                B(NB) = A(N1)
                NB = NB + 1
            End If
        Next N1

        SakujyoDaburiPF = Flg

    End Function
    ''' <summary>
    ''' Returns the index of the first point within 0.001 of SP in both coordinates, or -1.
    ''' </summary>
    Public Function FindPF(A() As PointF, NA As Integer, SP As PointF) As Integer
        Dim N1 As Integer

        For N1 = 0 To NA - 1
            If Abs(A(N1).X - SP.X) < 0.001 And _
                                        Abs(A(N1).Y - SP.Y) < 0.001 Then
                FindPF = N1
                Exit Function
            End If
        Next N1
        FindPF = -1
    End Function
    Public Function Radians(Kakudo As Double) As Double
        Radians = Kakudo * PI / 180 '角度をラジアンに変換する関数
    End Function
    Public Function Degrees(Radian As Double) As Double
        Degrees = Radian / PI * 180  'ラジアンを角度に変換する関数
    End Function
    Public Function HireiHaibun(PA As Double, PB As Double, IA As Double, IB As Double, IC As Double) As Double
        If Abs(IB - IA) < 0.0000001 Then
            If Abs(PA - PB) < 0.0000001 Then
                HireiHaibun = PA
            Else
                MsgBox("Function HireiHaibunでオーバーフローが発生しました", MsgBoxStyle.Critical, "エラー")
            End If
        Else
            HireiHaibun = PA + (IC - IA) / (IB - IA) * (PB - PA)
        End If
    End Function
End Module
