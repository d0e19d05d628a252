' Loads a tagged text file of pile calculation results into shared module-level state: Kento
' per-case pile results, Q load distributions, PdwHosoku and the KT_Cal resultant-force arrays.
' Each marker line read with LineInput selects a Select Case branch. That branch then reads either
' a fixed or a counted run of values with Input, so the marker order and value counts in the file
' must match these branches exactly. A ##Case番号## record must come before the records of its case,
' because every later branch writes into the slot it selects. After the whole file is read, the
' KT_Cal arrays of enabled cases have oversized values cleared and are then scaled by
' Kui.JyudanKankaku.
Partial Module IO
    ''' <summary>
    ''' Returns -1 when the file is missing or was written by a newer version. Otherwise execution
    ''' falls through to the end and returns 0, the Integer default, even when non-numeric fields
    ''' were reported. Kento, Q, PdwHosoku and KT_Cal must already be sized by the caller, since the
    ''' branches index them directly.
    ''' </summary>
    Function Read_CFile_杭式(ByVal DataFileName As String) As Integer
        Dim MS As String
        Dim CV, CH, CM, CY As Double
        Dim VS As Integer
        Dim I, J As Integer

        Dim CNo As Integer               '   杭No
        ' Index of the case being filled. It starts at 0 from its declaration, so any records that
        ' appear before the first ##Case番号## record land in case 0.
        Dim MyCase As Integer
        Dim MLine As String
        Dim WFile As Integer
        ' Version number read from the file; it is compared with Hensu.CFileVer.
        Dim CFileVer As Integer
        Dim MsgText, Title As String
        Dim MsgType As Integer
        Dim Res As Integer

        ' The existence check comes before FileOpen, so a missing file produces a message and -1
        ' instead of an exception.
        If System.IO.File.Exists(DataFileName) = False Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If

        'データ読込

        MLine = ""
        ' The file number comes from FreeFile. It is closed on every exit path below: the version
        ' rejection, the rethrow of unexpected errors, and the normal end after the loop.
        WFile = FreeFile()
        ' Opened for sequential input, so LineInput and Input share one read position; each Input
        ' call consumes the next delimited field after the marker line.
        FileOpen(WFile, DataFileName, OpenMode.Input)

        ' MS collects the marker lines of records that failed on a non-numeric field, one per
        ' line, so they can be reported in a single message after the loop.
        MS = ""
        Do Until EOF(WFile)
            ' The Try sits inside the loop, so a failure only abandons the current record and
            ' reading resumes at the next line.
            Try
                ' Read in Line of Text
                MLine = LineInput(WFile)

                '   【Case】

                Select Case MLine
                    Case "##バージョン##"
                        Input(WFile, CFileVer)
                        ' Only a file version greater than the running one is rejected; equal or
                        ' older versions are read normally. The file is closed before leaving, and
                        ' -1 is returned.
                        If Hensu.CFileVer < CFileVer Then
                            Title = "読み込みエラー"
                            MsgText = "現在のシステムより新しいバージョンのシステムで計算されたデータは読み込みました。" & vbCr
                            MsgText += "計算を中止します。"
                            MsgType = MsgBoxStyle.Information
                            Res = MsgBox(MsgText, MsgType, Title)
                            FileClose(WFile)
                            Read_CFile_杭式 = -1
                            Exit Function
                        End If
                    Case "##Case番号##"        ' 【Case】
                        Input(WFile, CNo)               '   CNo
                        ' Case numbers in the file start at 1 and slots start at 0. For example, a
                        ' file value of 3 selects Kento(2), Q(2, …), PdwHosoku(2) and KT_Cal row
                        ' 2.
                        MyCase = CNo - 1

                    Case "##杭結果##"          ' 杭建込長
                        ' The first value is the embedded length, copied into both KuiLg slots.
                        ' Two groups of four values follow, and group J fills slot J of KuiV,
                        ' KuiH, KuiM and KuiY.
                        Input(WFile, CV)
                        Kento(MyCase).KuiLg(0) = CV
                        Kento(MyCase).KuiLg(1) = CV
                        For J = 0 To 1
                            Input(WFile, CV)            ' 杭先端Ｌ
                            Input(WFile, CH)            ' 水平力の作用位置（傾斜地盤における）
                            Input(WFile, CM)            ' 抵抗モーメント
                            Input(WFile, CY)            ' 遮水層から海底面までの水平距離
                            Kento(MyCase).KuiV(J) = CV
                            Kento(MyCase).KuiH(J) = CH
                            Kento(MyCase).KuiM(J) = CM
                            Kento(MyCase).KuiY(J) = CY
                        Next

                        ' 杭先端Ｌ
                        If Jo.Kento方法 = 0 Then
                            Kento(MyCase).KuiV(1) = Kento(MyCase).KuiV(0)
                            Kento(MyCase).KuiH(1) = Kento(MyCase).KuiH(0)
                            Kento(MyCase).KuiM(1) = Kento(MyCase).KuiM(0)
                            Kento(MyCase).KuiY(1) = Kento(MyCase).KuiY(0)
                        End If
                        ' For KentoPtn 2, 3 or 4, a negative KuiY in either slot triggers a
                        ' warning. The -0.00001 tolerance keeps tiny rounding negatives from
                        ' triggering it. The message is informational only: reading continues and
                        ' the values are kept as read.
                        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Or Kui.KentoPtn = 2 Then  '杭種類=C型、杭種類=S型、杭種類=チャン
                            If Kento(MyCase).KuiY(0) < -0.00001 Or Kento(MyCase).KuiY(1) < -0.00001 Then
                                Dim MsgText1 As String

                                MsgText1 = "検討ケースNo" & CStr(MyCase + 1) & "において、水平力の合力の作用位置がマイナス(地中部)となりました。" & vbCrLf
                                If Kui.KentoPtn = 3 Then
                                    MsgText1 = MsgText1 & "C型地盤"
                                ElseIf Kui.KentoPtn = 4 Then
                                    MsgText1 = MsgText1 & "S型地盤"
                                Else
                                    MsgText1 = MsgText1 & "チャンの方法"
                                End If
                                MsgText1 = MsgText1 & "では地上部に水平力の合力の作用位置が来ることが前提のため、計算結果が正しく計算されない可能性があります。" & vbCrLf
                                MsgText1 = MsgText1 & "データを確認してください"
                                MsgBox(MsgText1, MsgBoxStyle.Information, "警告")
                            End If
                        End If

                    Case "##慣性力forQ##"             ' 個別ﾃﾞｰﾀ（慣性力）
                        ' VS picks the Q slot for this load type. Each forQ branch below has the
                        ' same shape: a count N, then N pairs stored as PH(I) and hh(I). A count
                        ' of 0 or less runs no iterations and leaves earlier PH and hh entries as
                        ' they were.
                        VS = 2
                        '   Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next


                    Case "##主働土圧forQ##"           ' 個別ﾃﾞｰﾀ（主働土圧）
                        ' Same count-then-pairs layout as the inertia block, written to Q slot 3.
                        VS = 3
                        '   Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next


                    Case "##受働土圧forQ##"           ' 個別ﾃﾞｰﾀ（受働土圧）
                        ' Passive earth pressure goes to Q slot 5, with the same layout.
                        VS = 5       '   Kind
                        '   Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next

                    Case "##波圧forQ##"           ' 個別ﾃﾞｰﾀ（波圧）
                        VS = 7
                        '   Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next


                    Case "##静水圧forQ##"           ' 個別ﾃﾞｰﾀ（静水圧）
                        VS = 9
                        '   Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next

                    Case "##動水圧forQ##"           ' 個別ﾃﾞｰﾀ（動水圧）
                        ' Across all forQ branches the Q slots written are 2, 3, 5, 7 and 9
                        ' through 18; no other slot of Q is touched by this function.
                        VS = 10
                        '    Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next

                    Case "##他集中１forQ##"           ' 個別ﾃﾞｰﾀ（他集中１）
                        VS = 11
                        '   Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next

                    Case "##他集中２forQ##"           ' 個別ﾃﾞｰﾀ（他集中２）
                        VS = 12
                        '    Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next


                    Case "##他集中３forQ##"           ' 個別ﾃﾞｰﾀ（他集中３）
                        VS = 13
                        '   Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next


                    Case "##他集中４forQ##"           ' 個別ﾃﾞｰﾀ（他集中４）
                        VS = 14
                        '    Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next


                    Case "##他集中５forQ##"           ' 個別ﾃﾞｰﾀ（他集中５）
                        VS = 15
                        '    Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next

                    Case "##他分布１forQ##"           ' 個別ﾃﾞｰﾀ（他分布１）
                        ' The distributed-load blocks use Q slots 16 to 18, with the same
                        ' count-then-pairs layout as the point loads in slots 11 to 15.
                        VS = 16
                        '   Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next


                    Case "##他分布２forQ##"           ' 個別ﾃﾞｰﾀ（他分布２）
                        VS = 17
                        '   Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next

                    Case "##他分布３forQ##"           ' 個別ﾃﾞｰﾀ（他分布３）
                        VS = 18
                        '    Ｎ
                        Input(WFile, CNo)
                        Q(MyCase, VS).N = CNo
                        For I = 0 To Q(MyCase, VS).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            Q(MyCase, VS).PH(I) = CV
                            Q(MyCase, VS).hh(I) = CH
                        Next


                    Case "##動水圧補足表##"             '  合力動水圧
                        '   Ｎ
                        Input(WFile, CNo)
                        ' Unlike the forQ blocks, the first value of each pair goes to y and the
                        ' second to Pdw.
                        PdwHosoku(MyCase).N = CNo
                        For I = 0 To PdwHosoku(MyCase).N - 1
                            Input(WFile, CV)
                            Input(WFile, CH)
                            PdwHosoku(MyCase).y(I) = CV
                            PdwHosoku(MyCase).Pdw(I) = CH
                        Next

                    Case "##合力自重##"             ' 合力自重
                        ' Every resultant record carries four values read in the same order. All
                        ' four are read even when only some are stored, so the stream stays
                        ' aligned for the next marker. Self weight keeps only the vertical pair,
                        ' in column 0 of KPV and KMV.
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        KT_Cal.KPV(MyCase, 0) = CV
                        KT_Cal.KMV(MyCase, 0) = CM

                    Case "##合力浮力##"             ' 合力浮力
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        ' Buoyancy fills vertical column 1 only; its horizontal values are read
                        ' and dropped.
                        KT_Cal.KPV(MyCase, 1) = CV
                        KT_Cal.KMV(MyCase, 1) = CM

                    Case "##合力慣性力##"           ' 合力慣性力
                        ' For inertia, only the horizontal values are stored, in column 2, and
                        ' their sign depends on Kento(MyCase).Hou. When Hou is 0 they are forced
                        ' non-negative with Math.Abs; otherwise they are forced non-positive. For
                        ' example, CH = -3.2 gives 3.2 when Hou is 0 and -3.2 otherwise.
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 2) = Math.Abs(CH)
                            KT_Cal.KMH(MyCase, 2) = Math.Abs(CY)
                        Else
                            KT_Cal.KPH(MyCase, 2) = -Math.Abs(CH)
                            KT_Cal.KMH(MyCase, 2) = -Math.Abs(CY)
                        End If

                    Case "##合力主働土圧##"           ' 合力主働土圧
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        ' Active earth pressure fills vertical column 4 and horizontal column 3.
                        ' The horizontal sign is kept as read when Hou is 0 and flipped otherwise,
                        ' without Math.Abs, so CH = -3.2 with Hou = 1 becomes 3.2.
                        KT_Cal.KPV(MyCase, 4) = CV
                        KT_Cal.KMV(MyCase, 4) = CM
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 3) = CH
                            KT_Cal.KMH(MyCase, 3) = CY
                        Else
                            KT_Cal.KPH(MyCase, 3) = -CH
                            KT_Cal.KMH(MyCase, 3) = -CY
                        End If

                    Case "##合力受働土圧##"           ' 合力受働土圧
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        KT_Cal.KPV(MyCase, 6) = CV
                        KT_Cal.KMV(MyCase, 6) = CM
                        ' Passive earth pressure uses the opposite sign rule from active earth
                        ' pressure: negated when Hou is 0 and kept as read otherwise, in
                        ' horizontal column 5 with vertical column 6.
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 5) = -CH
                            KT_Cal.KMH(MyCase, 5) = -CY
                        Else
                            KT_Cal.KPH(MyCase, 5) = CH
                            KT_Cal.KMH(MyCase, 5) = CY
                        End If

                    Case "##合力波圧##"           ' 合力波圧
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        ' Wave pressure fills only horizontal column 7; its vertical values are
                        ' read and discarded.
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 7) = CH
                            KT_Cal.KMH(MyCase, 7) = CY
                        Else
                            KT_Cal.KPH(MyCase, 7) = -CH
                            KT_Cal.KMH(MyCase, 7) = -CY
                        End If

                    Case "##合力揚圧力##"           ' 合力揚圧力
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        ' Uplift fills only vertical column 8; its horizontal values are read and
                        ' discarded.
                        KT_Cal.KPV(MyCase, 8) = CV
                        KT_Cal.KMV(MyCase, 8) = CM

                    Case "##合力静水圧##"             ' 合力静水圧
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        ' Static water pressure in column 9, and dynamic water pressure in column
                        ' 10 below, use the same Math.Abs sign rule as inertia.
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 9) = Math.Abs(CH)
                            KT_Cal.KMH(MyCase, 9) = Math.Abs(CY)
                        Else
                            KT_Cal.KPH(MyCase, 9) = -Math.Abs(CH)
                            KT_Cal.KMH(MyCase, 9) = -Math.Abs(CY)
                        End If

                    Case "##合力動水圧##"             ' 合力動水圧
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 10) = Math.Abs(CH)
                            KT_Cal.KMH(MyCase, 10) = Math.Abs(CY)
                        Else
                            KT_Cal.KPH(MyCase, 10) = -Math.Abs(CH)
                            KT_Cal.KMH(MyCase, 10) = -Math.Abs(CY)
                        End If

                    Case "##合力他集中１##"             '  合力他集中１
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        ' Each point-load record fills one vertical column and the next horizontal
                        ' column: 11/12, 13/14, 15/16, 17/18 and 19/20. The horizontal pair
                        ' follows the sign-flip rule of active earth pressure.
                        KT_Cal.KPV(MyCase, 11) = CV
                        KT_Cal.KMV(MyCase, 11) = CM
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 12) = CH
                            KT_Cal.KMH(MyCase, 12) = CY
                        Else
                            KT_Cal.KPH(MyCase, 12) = -CH
                            KT_Cal.KMH(MyCase, 12) = -CY
                        End If

                    Case "##合力他集中２##"             ' 合力他集中２
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        KT_Cal.KPV(MyCase, 13) = CV
                        KT_Cal.KMV(MyCase, 13) = CM
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 14) = CH
                            KT_Cal.KMH(MyCase, 14) = CY
                        Else
                            KT_Cal.KPH(MyCase, 14) = -CH
                            KT_Cal.KMH(MyCase, 14) = -CY
                        End If

                    Case "##合力他集中３##"             ' 合力他集中３
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        KT_Cal.KPV(MyCase, 15) = CV
                        KT_Cal.KMV(MyCase, 15) = CM
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 16) = CH
                            KT_Cal.KMH(MyCase, 16) = CY
                        Else
                            KT_Cal.KPH(MyCase, 16) = -CH
                            KT_Cal.KMH(MyCase, 16) = -CY
                        End If

                    Case "##合力他集中４##"             ' 合力他集中４
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        KT_Cal.KPV(MyCase, 17) = CV
                        KT_Cal.KMV(MyCase, 17) = CM
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 18) = CH
                            KT_Cal.KMH(MyCase, 18) = CY
                        Else
                            KT_Cal.KPH(MyCase, 18) = -CH
                            KT_Cal.KMH(MyCase, 18) = -CY
                        End If

                    Case "##合力他集中５##"             '  合力他集中５
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        KT_Cal.KPV(MyCase, 19) = CV
                        KT_Cal.KMV(MyCase, 19) = CM
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 20) = CH
                            KT_Cal.KMH(MyCase, 20) = CY
                        Else
                            KT_Cal.KPH(MyCase, 20) = -CH
                            KT_Cal.KMH(MyCase, 20) = -CY
                        End If

                    Case "##合力他分布１##"             ' 合力他分布１
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        ' Distributed loads fill only horizontal columns 21 to 23, with the same
                        ' sign-flip rule; their vertical parts are discarded.
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 21) = CH
                            KT_Cal.KMH(MyCase, 21) = CY
                        Else
                            KT_Cal.KPH(MyCase, 21) = -CH
                            KT_Cal.KMH(MyCase, 21) = -CY
                        End If

                    Case "##合力他分布２##"             ' 合力他分布２
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 22) = CH
                            KT_Cal.KMH(MyCase, 22) = CY
                        Else
                            KT_Cal.KPH(MyCase, 22) = -CH
                            KT_Cal.KMH(MyCase, 22) = -CY
                        End If

                    Case "##合力他分布３##"             ' 合力他分布３
                        Input(WFile, CV)
                        Input(WFile, CH)
                        Input(WFile, CM)
                        Input(WFile, CY)
                        If Kento(MyCase).Hou = 0 Then
                            KT_Cal.KPH(MyCase, 23) = CH
                            KT_Cal.KMH(MyCase, 23) = CY
                        Else
                            KT_Cal.KPH(MyCase, 23) = -CH
                            KT_Cal.KMH(MyCase, 23) = -CY
                        End If

                    ' This marker matches but assigns nothing, so reading simply carries on with
                    ' the next line.
                    Case "##強制終了##"               ' 強制終了

                End Select

            Catch ex As InvalidCastException
                ' A field that cannot be converted to the numeric target type ends the current
                ' record, and the marker line of that record is appended to MS. Any leftover
                ' values of the record are then read by LineInput as lines that match no marker,
                ' so they are skipped.
                MS = MS & MLine & vbCrLf
            Catch
                ' Any other error closes the file first, then rethrows the exception unchanged to
                ' the caller.
                FileClose(WFile)
                Throw
            End Try


        Loop            ' Until EOF(WFile)

        ' All non-numeric records are reported together in one message after the loop. The
        ' function still returns 0 in this case, so callers cannot tell from the return value that
        ' data was skipped.
        If MS <> "" Then
            MsgBox(MS & vbCrLf & "で非数値を読み込みました" & vbCrLf & "データを確認してください！", MsgBoxStyle.Critical, "読み込みエラー！")
        End If
        FileClose(WFile)

        ' Only cases among the first ten whose Kento(I).Sw is non-zero are post-processed, across
        ' all 24 columns of each array. Values above 999999.9 are treated as unset and cleared to
        ' 0. The check is one-sided, so large negative values are kept.
        For I = 0 To 9
            If Kento(I).Sw <> 0 Then
                For J = 0 To 23
                    If KT_Cal.KPV(I, J) > 999999.9 Then
                        KT_Cal.KPV(I, J) = 0#
                    End If
                    If KT_Cal.KPH(I, J) > 999999.9 Then
                        KT_Cal.KPH(I, J) = 0#
                    End If
                    If KT_Cal.KMV(I, J) > 999999.9 Then
                        KT_Cal.KMV(I, J) = 0#
                    End If
                    If KT_Cal.KMH(I, J) > 999999.9 Then
                        KT_Cal.KMH(I, J) = 0#
                    End If
                Next
            End If
        Next

        ' Scaling runs after clearing, so the 999999.9 limit applies to the values as read, not
        ' the scaled ones. For example, KPV = 12.5 with JyudanKankaku = 2.0 becomes 25.0, while a
        ' cleared entry stays 0. Columns this file never wrote are scaled too, starting from
        ' whatever they held before the call.
        For I = 0 To 9
            If Kento(I).Sw <> 0 Then
                For J = 0 To 23
                    KT_Cal.KPV(I, J) = Kui.JyudanKankaku * KT_Cal.KPV(I, J)
                    KT_Cal.KPH(I, J) = Kui.JyudanKankaku * KT_Cal.KPH(I, J)
                    KT_Cal.KMV(I, J) = Kui.JyudanKankaku * KT_Cal.KMV(I, J)
                    KT_Cal.KMH(I, J) = Kui.JyudanKankaku * KT_Cal.KMH(I, J)
                Next
            End If
        Next

    End Function

End Module
