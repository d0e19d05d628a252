' Reads a pile calculation result file one marker line ("##...##") at a time and loads each
' section into shared state: the KuiDanmenCal entries for case KNo (indexed by row and by
' corrosion state 0 before / 1 after), the KuiDanmenFBf and KuiDanmenFAf entries for row and
' Kento(KNo).Jou, and a few fields of Kento(KNo). Each marker's section is consumed with
' sequential Input calls, so field order must match the file exactly, and lines that match no
' marker are discarded. Most sections use a local KuiDanmenPara as a scratch copy: ini sized by
' SouN, Copy in the stored entry, overwrite some fields, Copy back, so fields the section does not
' carry keep their values. A calculation error record aborts at once with -1, while diverged
' average β values are collected and reported after the file is closed, also returning -1; 0 means
' success.
Partial Module IO
    '**************************************************************************************
    '　Read_PilResult
    '
    '　機能：
    '       算定結果ファイル(*.PIL)を読み込み
    '　入力：
    '       KNo           検討ケース番号
    '       DataFileName  データファイル名
    '　出力：0:エラー無し -1:エラー
    '**************************************************************************************
    Function Read_PilResult(ByVal KNo As Integer, ByVal DataFileName As String) As Integer
        ' These Doubles are reused as generic read buffers by every section; their names only
        ' describe what they hold in the subgrade reaction section.
        Dim Lv上限, Lv下限 As Double
        Dim kHor, bHor, kVer, bVer As Double
        Dim AveD, AveI As Double
        Dim kVerD, bVerD As Double
        Dim 地表面DL As Double
        Dim 作用位置DL As Double, 作用位置B As Double, 作用位置h As Double
        ' Accumulates one message line per diverged average β; staying empty is what lets the
        ' function return 0 at the end.
        Dim ErrFLg As String
        ' Label tables for the divergence message: DatRow1 is indexed by row j, DatRow2 by
        ' corrosion state and DatRow3 by characteristic (0) or design (1) value.
        Dim DatRow1() As String = {"[１列目]", "[２列目]", "[３列目]"}
        Dim DatRow2() As String = {"[腐食前]", "[腐食後]"}
        Dim DatRow3() As String = {"[特性値]", "[設計用値]"}
        ' Receives marker lines, comment fields and other fields whose values are discarded.
        Dim str As String
        Dim K_ErrNo, K_RetuNo As Integer
        ErrFLg = ""

        ' A missing file is reported and returns -1 before any file number is taken, so nothing
        ' needs closing on this path.
        If System.IO.File.Exists(DataFileName) = False Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If

        str = ""
        ' Legacy VB file I/O: Input reads the next comma or line delimited field and LineInput the
        ' rest of the current line, so each section must read exactly as many fields as were
        ' written.
        Dim File1 As Integer = FreeFile()
        FileOpen(File1, DataFileName, OpenMode.Input)

        '計算時エラー
        '計算結果
        Try
        ' Each pass reads one line; when it equals a marker, the whole section is read inside the
        ' Case, and the next pass resumes at the following line.
        Do Until EOF(File1)
            str = LineInput(File1)
            Select Case str
                ' The record is an error number and a comment field; only number 1 reads a further
                ' row index and aborts, any other number lets reading continue.
                Case "##計算時エラー##"
                    Input(File1, K_ErrNo)
                    Input(File1, str)  'コメント行
                    Select Case K_ErrNo
                        Case 1
                            Dim mes As String
                            Input(File1, K_RetuNo)
                            Dim 行数 As Integer = K_RetuNo
                            ' The row index is 0-based, so a stored 0 is shown as "1列目".
                            mes = "【" & Kento(KNo).Name & "】 " & (行数 + 1) & "列目でβが計算できませんでした" & vbNewLine
                            mes += "杭長が短すぎます" & vbNewLine
                            mes += "計算を中止します"
                            MsgBox(mes, MsgBoxStyle.Critical, "計算時エラー")
                            ' Return inside Try does not pass through the Catch block, so the file
                            ' is closed here explicitly.
                            FileClose(File1)
                            Return -1
                    End Select
                ' Holds a row count, then for each row a layer count, one line per layer and three
                ' blocks of averaged values.
                Case "##地盤反力と特性値##"
                    Dim N As Integer
                    Input(File1, N)
                    Input(File1, str)  'コメント行
                    For j As Integer = 0 To N - 1
                        Input(File1, K_RetuNo)
                        Input(File1, str)
                        ' The count is checked only against corrosion state 0's SouN; a mismatch
                        ' just shows a message and reading continues with the file's count.
                        If K_RetuNo <> KuiDanmenCal(KNo, j, 0).SouN Then
                            MsgBox("PilResultのSouNが異なります！ Read_PilResult()")
                        End If
                        str = LineInput(File1)  'コメント行
                        ' VB evaluates the upper bound once, so the layer count read above fixes
                        ' the number of iterations even though K_RetuNo is overwritten by each
                        ' layer's first field.
                        For ib As Integer = 0 To K_RetuNo - 1
                            Input(File1, K_RetuNo)
                            Input(File1, Lv上限)
                            Input(File1, Lv下限)
                            Input(File1, kHor)
                            Input(File1, bHor)
                            Input(File1, kVer)
                            Input(File1, bVer)
                            Input(File1, AveD)
                            Input(File1, AveI)
                            Input(File1, kVerD)
                            Input(File1, bVerD)
                            Input(File1, 作用位置DL)
                            Input(File1, 作用位置B)
                            Input(File1, 作用位置h)
                            ' Each layer line holds before/after pairs: state 0 takes kHor, kVer,
                            ' AveD and kVerD, state 1 takes bHor, bVer, AveI and bVerD, while both
                            ' states get the same level bounds.
                            For ikd As Integer = 0 To 1 '腐食前 ik_nb:0 腐食後 ik_nb:1
                                KuiDanmenCal(KNo, j, ikd).Lv上限(ib) = Lv上限
                                KuiDanmenCal(KNo, j, ikd).Lv下限(ib) = Lv下限
                                If ikd = 0 Then
                                    KuiDanmenCal(KNo, j, ikd).Khk(ib) = kHor
                                    KuiDanmenCal(KNo, j, ikd).bek(ib) = kVer
                                    KuiDanmenCal(KNo, j, ikd).Khd(ib) = AveD
                                    KuiDanmenCal(KNo, j, ikd).bed(ib) = kVerD
                                Else
                                    KuiDanmenCal(KNo, j, ikd).Khk(ib) = bHor
                                    KuiDanmenCal(KNo, j, ikd).bek(ib) = bVer
                                    KuiDanmenCal(KNo, j, ikd).Khd(ib) = AveI
                                    KuiDanmenCal(KNo, j, ikd).bed(ib) = bVerD
                                End If
                                ' KuiDanmenFAf receives the level bounds on both passes but the
                                ' reaction values only on the state 1 pass; KuiDanmenFBf is not
                                ' written by this layer loop.
                                KuiDanmenFAf(j, Kento(KNo).Jou).Lv上限(ib) = Lv上限
                                KuiDanmenFAf(j, Kento(KNo).Jou).Lv下限(ib) = Lv下限
                                If ikd <> 0 Then
                                    KuiDanmenFAf(j, Kento(KNo).Jou).Khk(ib) = bHor
                                    KuiDanmenFAf(j, Kento(KNo).Jou).bek(ib) = bVer
                                    KuiDanmenFAf(j, Kento(KNo).Jou).Khd(ib) = AveI
                                    KuiDanmenFAf(j, Kento(KNo).Jou).bed(ib) = bVerD
                                End If
                            Next
                        Next
                        str = LineInput(File1)  'コメント行
                        ' Four values per row in the order (特性値, 腐食前), (特性値, 腐食後), (設計用値, 腐食前),
                        ' (設計用値, 腐食後), because idk is the outer loop.
                        For idk As Integer = 0 To 1  '特性値:0 設計用値:1
                            For ikd As Integer = 0 To 1
                                Input(File1, Lv上限)
                                ' Below -999.99 marks divergence; e.g. KNo 0, j 1, ikd 1, idk 0
                                ' appends "[検討ケース1][２列目][腐食後][特性値]…", and the value is still
                                ' stored below.
                                If Lv上限 < -999.99 Then
                                    ErrFLg = ErrFLg & "[検討ケース" & KNo + 1 & "]" & DatRow1(j) & DatRow2(ikd) & DatRow3(idk) & "1/βでの平均βが発散しました！" & vbNewLine
                                End If
                                KuiDanmenCal(KNo, j, ikd).Beta(idk).AveBeta = Lv上限
                                ' State 0 goes to the before-corrosion table KuiDanmenFBf, state 1
                                ' to the after-corrosion table KuiDanmenFAf.
                                If ikd = 0 Then
                                    KuiDanmenFBf(j, Kento(KNo).Jou).Beta(idk).AveBeta = Lv上限
                                Else
                                    KuiDanmenFAf(j, Kento(KNo).Jou).Beta(idk).AveBeta = Lv上限
                                End If
                            Next
                        Next
                        str = LineInput(File1)  'コメント行
                        ' Same four-value order as the average β block, filling Beta1 instead.
                        For idk As Integer = 0 To 1  '特性値:0 設計用値:1
                            For ikd As Integer = 0 To 1 '腐食前 ik_nb:0 腐食後 ik_nb:1
                                Input(File1, Lv上限)
                                KuiDanmenCal(KNo, j, ikd).Beta(idk).Beta1 = Lv上限
                                If ikd = 0 Then
                                    KuiDanmenFBf(j, Kento(KNo).Jou).Beta(idk).Beta1 = Lv上限
                                Else
                                    KuiDanmenFAf(j, Kento(KNo).Jou).Beta(idk).Beta1 = Lv上限
                                End If
                            Next
                        Next
                        str = LineInput(File1)  'コメント行
                        ' Here the loop variable selects the corrosion state, and each state line
                        ' has four values: AveKh for 特性値 (Beta(0)), AveKh for 設計用値 (Beta(1)), then
                        ' AveD and AveI shared by both Beta entries.
                        For idk As Integer = 0 To 1 '腐食前 ik_nb:0 腐食後 ik_nb:1
                            Input(File1, Lv上限)
                            Input(File1, Lv下限)
                            Input(File1, AveD)
                            Input(File1, AveI)
                            KuiDanmenCal(KNo, j, idk).Beta(0).AveKh = Lv上限
                            KuiDanmenCal(KNo, j, idk).Beta(1).AveKh = Lv下限
                            For idb As Integer = 0 To 1 '特性値:0 設計用値:1
                                KuiDanmenCal(KNo, j, idk).Beta(idb).AveD = AveD
                                KuiDanmenCal(KNo, j, idk).Beta(idb).AveI = AveI
                            Next

                            If idk = 0 Then
                                KuiDanmenFBf(j, Kento(KNo).Jou).Beta(0).AveKh = Lv上限
                                KuiDanmenFBf(j, Kento(KNo).Jou).Beta(1).AveKh = Lv下限
                                For idb As Integer = 0 To 1
                                    KuiDanmenFBf(j, Kento(KNo).Jou).Beta(idb).AveD = AveD
                                    KuiDanmenFBf(j, Kento(KNo).Jou).Beta(idb).AveI = AveI
                                Next
                            Else
                                KuiDanmenFAf(j, Kento(KNo).Jou).Beta(0).AveKh = Lv上限
                                KuiDanmenFAf(j, Kento(KNo).Jou).Beta(1).AveKh = Lv下限
                                For idb As Integer = 0 To 1
                                    KuiDanmenFAf(j, Kento(KNo).Jou).Beta(idb).AveD = AveD
                                    KuiDanmenFAf(j, Kento(KNo).Jou).Beta(idb).AveI = AveI
                                Next
                            End If
                        Next
                    Next
                ' No row count is stored in this section; it is read once for each of Kui.RetuN
                ' rows, and only the after-corrosion entry is updated.
                Case "##断面力・変位##"
                    Dim N As Integer
                    Dim KuiDanmenPara As Kyo構造体.KuiDanmenPara
                    For i As Integer = 0 To Kui.RetuN - 1
                        Dim ik_nb As Integer = 1        ' ik_nb:0 腐食前 ik_nb:1 腐食後
                        ' ini sizes the scratch structure from the stored layer count, then Copy
                        ' brings in every stored field so that only the values read below change
                        ' before the copy back.
                        KuiDanmenPara.ini(KuiDanmenCal(KNo, i, ik_nb).SouN)
                        KuiDanmenPara.Copy(KuiDanmenCal(KNo, i, ik_nb))
                        ' N is this row's point count, stored as MoSn_1m.N, and then N is reused
                        ' as a buffer for each point's ninth field.
                        Input(File1, N)
                        Input(File1, str)  'コメント行
                        KuiDanmenPara.MoSn_1m.N = N  'データ数
                        str = LineInput(File1)  'コメント行
                        ' Each point line holds nine values in the order KL, XX, DL, HenniH,
                        ' HenniV, JikuP, Sn, Mo and FNo.
                        For i1 As Integer = 0 To KuiDanmenPara.MoSn_1m.N - 1
                            Input(File1, Lv上限)
                            Input(File1, Lv下限)
                            Input(File1, kHor)
                            Input(File1, bHor)
                            Input(File1, kVer)
                            Input(File1, bVer)
                            Input(File1, AveD)
                            Input(File1, AveI)
                            Input(File1, N)
                            KuiDanmenPara.MoSn_1m.KL(i1) = Lv上限
                            KuiDanmenPara.MoSn_1m.XX(i1) = Lv下限
                            KuiDanmenPara.MoSn_1m.DL(i1) = kHor
                            KuiDanmenPara.MoSn_1m.HenniH(i1) = bHor
                            KuiDanmenPara.MoSn_1m.HenniV(i1) = kVer
                            KuiDanmenPara.MoSn_1m.JikuP(i1) = bVer
                            KuiDanmenPara.MoSn_1m.Sn(i1) = AveD
                            KuiDanmenPara.MoSn_1m.Mo(i1) = AveI
                            KuiDanmenPara.MoSn_1m.FNo(i1) = N
                        Next
                        str = LineInput(File1)  'コメント行

                        ' Three maximum-moment records follow, filling slots 1 to 3 of the Mmax
                        ' arrays; each has ten fields, and a negative ninth field means the slot
                        ' has no value.
                        Input(File1, Lv上限)
                        Input(File1, Lv下限)
                        Input(File1, kHor)
                        Input(File1, bHor)
                        Input(File1, kVer)
                        Input(File1, bVer)
                        Input(File1, AveD)
                        Input(File1, AveI)
                        Input(File1, N)
                        Input(File1, str)
                        ' A present maximum stores its moment, level and KL, then is merged into
                        ' the point list so that it becomes a point of its own.
                        If N >= 0 Then
                            KuiDanmenPara.MoSn_1m.MmaxMo(1) = AveI
                            KuiDanmenPara.MoSn_1m.MmaxDL(1) = kHor
                            KuiDanmenPara.MoSn_1m.MmaxKL(1) = Lv上限
                            KuiDanmenPara.MoSn_1m.MmaxSw(1) = 1
                            Dim sflg As Integer = 0
                            Dim snow As Integer
                            ' The scan stops at the first point whose DL matches the maximum's DL
                            ' within 0.0001 (already a point) or lies below it (the insert
                            ' position), so it relies on points ordered by falling DL; e.g. DL 10,
                            ' 8, 6 with a maximum at 7 gives snow = 2.
                            For isn As Integer = 0 To KuiDanmenPara.MoSn_1m.N - 1
                                If Math.Abs(KuiDanmenPara.MoSn_1m.MmaxDL(1) - KuiDanmenPara.MoSn_1m.DL(isn)) < 0.0001 Then
                                    sflg = 1
                                    snow = isn
                                    Exit For
                                ElseIf KuiDanmenPara.MoSn_1m.MmaxDL(1) > KuiDanmenPara.MoSn_1m.DL(isn) Then
                                    snow = isn
                                    Exit For
                                End If
                            Next
                            ' Inserting grows N by one, shifts the points from snow onward up one
                            ' place and fills position snow with the record's values, using the
                            ' maximum moment for Mo.
                            If sflg = 0 Then
                                KuiDanmenPara.MoSn_1m.N = KuiDanmenPara.MoSn_1m.N + 1
                                ' Copying from the end backwards moves each point before its old
                                ' slot is overwritten.
                                For isn As Integer = KuiDanmenPara.MoSn_1m.N - 1 To snow + 1 Step -1
                                    KuiDanmenPara.MoSn_1m.KL(isn) = KuiDanmenPara.MoSn_1m.KL(isn - 1)
                                    KuiDanmenPara.MoSn_1m.XX(isn) = KuiDanmenPara.MoSn_1m.XX(isn - 1)
                                    KuiDanmenPara.MoSn_1m.DL(isn) = KuiDanmenPara.MoSn_1m.DL(isn - 1)
                                    KuiDanmenPara.MoSn_1m.HenniH(isn) = KuiDanmenPara.MoSn_1m.HenniH(isn - 1)
                                    KuiDanmenPara.MoSn_1m.HenniV(isn) = KuiDanmenPara.MoSn_1m.HenniV(isn - 1)
                                    KuiDanmenPara.MoSn_1m.JikuP(isn) = KuiDanmenPara.MoSn_1m.JikuP(isn - 1)
                                    KuiDanmenPara.MoSn_1m.Sn(isn) = KuiDanmenPara.MoSn_1m.Sn(isn - 1)
                                    KuiDanmenPara.MoSn_1m.Mo(isn) = KuiDanmenPara.MoSn_1m.Mo(isn - 1)
                                    KuiDanmenPara.MoSn_1m.FNo(isn) = KuiDanmenPara.MoSn_1m.FNo(isn - 1)
                                Next
                                KuiDanmenPara.MoSn_1m.KL(snow) = KuiDanmenPara.MoSn_1m.MmaxKL(1)
                                KuiDanmenPara.MoSn_1m.XX(snow) = Lv下限
                                KuiDanmenPara.MoSn_1m.DL(snow) = KuiDanmenPara.MoSn_1m.MmaxDL(1)
                                KuiDanmenPara.MoSn_1m.HenniH(snow) = bHor
                                KuiDanmenPara.MoSn_1m.HenniV(snow) = kVer
                                KuiDanmenPara.MoSn_1m.JikuP(snow) = bVer
                                KuiDanmenPara.MoSn_1m.Sn(snow) = AveD
                                KuiDanmenPara.MoSn_1m.Mo(snow) = KuiDanmenPara.MoSn_1m.MmaxMo(1)
                                ' The inserted point inherits the frame number of the point above
                                ' it, or 0 when it becomes the first point.
                                If snow > 0 Then
                                    KuiDanmenPara.MoSn_1m.FNo(snow) = KuiDanmenPara.MoSn_1m.FNo(snow - 1)
                                Else
                                    KuiDanmenPara.MoSn_1m.FNo(snow) = 0
                                End If
                            End If
                        Else
                            ' For a present maximum, MmaxNo is not set here but in the index pass
                            ' below, after all three insertions, because a later insertion can
                            ' shift earlier indexes.
                            KuiDanmenPara.MoSn_1m.MmaxSw(1) = -1
                            KuiDanmenPara.MoSn_1m.MmaxNo(1) = -1
                        End If

                        ' Second maximum record, slot 2, with the same lookup and insertion as
                        ' slot 1.
                        Input(File1, Lv上限)
                        Input(File1, Lv下限)
                        Input(File1, kHor)
                        Input(File1, bHor)
                        Input(File1, kVer)
                        Input(File1, bVer)
                        Input(File1, AveD)
                        Input(File1, AveI)
                        Input(File1, N)
                        Input(File1, str)
                        If N >= 0 Then
                            KuiDanmenPara.MoSn_1m.MmaxMo(2) = AveI
                            KuiDanmenPara.MoSn_1m.MmaxDL(2) = kHor
                            KuiDanmenPara.MoSn_1m.MmaxKL(2) = Lv上限
                            KuiDanmenPara.MoSn_1m.MmaxSw(2) = 1
                            Dim sflg As Integer = 0
                            Dim snow As Integer
                            For isn As Integer = 0 To KuiDanmenPara.MoSn_1m.N - 1
                                If Math.Abs(KuiDanmenPara.MoSn_1m.MmaxDL(2) - KuiDanmenPara.MoSn_1m.DL(isn)) < 0.0001 Then
                                    sflg = 1
                                    snow = isn
                                    Exit For
                                ElseIf KuiDanmenPara.MoSn_1m.MmaxDL(2) > KuiDanmenPara.MoSn_1m.DL(isn) Then
                                    snow = isn
                                    Exit For
                                End If
                            Next
                            If sflg = 0 Then
                                KuiDanmenPara.MoSn_1m.N = KuiDanmenPara.MoSn_1m.N + 1
                                For isn As Integer = KuiDanmenPara.MoSn_1m.N - 1 To snow + 1 Step -1
                                    KuiDanmenPara.MoSn_1m.KL(isn) = KuiDanmenPara.MoSn_1m.KL(isn - 1)
                                    KuiDanmenPara.MoSn_1m.XX(isn) = KuiDanmenPara.MoSn_1m.XX(isn - 1)
                                    KuiDanmenPara.MoSn_1m.DL(isn) = KuiDanmenPara.MoSn_1m.DL(isn - 1)
                                    KuiDanmenPara.MoSn_1m.HenniH(isn) = KuiDanmenPara.MoSn_1m.HenniH(isn - 1)
                                    KuiDanmenPara.MoSn_1m.HenniV(isn) = KuiDanmenPara.MoSn_1m.HenniV(isn - 1)
                                    KuiDanmenPara.MoSn_1m.JikuP(isn) = KuiDanmenPara.MoSn_1m.JikuP(isn - 1)
                                    KuiDanmenPara.MoSn_1m.Sn(isn) = KuiDanmenPara.MoSn_1m.Sn(isn - 1)
                                    KuiDanmenPara.MoSn_1m.Mo(isn) = KuiDanmenPara.MoSn_1m.Mo(isn - 1)
                                    KuiDanmenPara.MoSn_1m.FNo(isn) = KuiDanmenPara.MoSn_1m.FNo(isn - 1)
                                Next
                                KuiDanmenPara.MoSn_1m.KL(snow) = KuiDanmenPara.MoSn_1m.MmaxKL(2)
                                KuiDanmenPara.MoSn_1m.XX(snow) = Lv下限
                                KuiDanmenPara.MoSn_1m.DL(snow) = KuiDanmenPara.MoSn_1m.MmaxDL(2)
                                KuiDanmenPara.MoSn_1m.HenniH(snow) = bHor
                                KuiDanmenPara.MoSn_1m.HenniV(snow) = kVer
                                KuiDanmenPara.MoSn_1m.JikuP(snow) = bVer
                                KuiDanmenPara.MoSn_1m.Sn(snow) = AveD
                                KuiDanmenPara.MoSn_1m.Mo(snow) = KuiDanmenPara.MoSn_1m.MmaxMo(2)
                                If snow > 0 Then
                                    KuiDanmenPara.MoSn_1m.FNo(snow) = KuiDanmenPara.MoSn_1m.FNo(snow - 1)
                                Else
                                    KuiDanmenPara.MoSn_1m.FNo(snow) = 0
                                End If
                            End If
                        Else
                            KuiDanmenPara.MoSn_1m.MmaxSw(2) = -1
                            KuiDanmenPara.MoSn_1m.MmaxNo(2) = -1
                        End If

                        ' Third maximum record, slot 3, handled the same way.
                        Input(File1, Lv上限)
                        Input(File1, Lv下限)
                        Input(File1, kHor)
                        Input(File1, bHor)
                        Input(File1, kVer)
                        Input(File1, bVer)
                        Input(File1, AveD)
                        Input(File1, AveI)
                        Input(File1, N)
                        Input(File1, str)
                        If N >= 0 Then
                            KuiDanmenPara.MoSn_1m.MmaxMo(3) = AveI
                            KuiDanmenPara.MoSn_1m.MmaxDL(3) = kHor
                            KuiDanmenPara.MoSn_1m.MmaxKL(3) = Lv上限
                            KuiDanmenPara.MoSn_1m.MmaxSw(3) = 1
                            Dim sflg As Integer = 0
                            Dim snow As Integer
                            For isn As Integer = 0 To KuiDanmenPara.MoSn_1m.N - 1
                                If Math.Abs(KuiDanmenPara.MoSn_1m.MmaxDL(3) - KuiDanmenPara.MoSn_1m.DL(isn)) < 0.0001 Then
                                    sflg = 1
                                    snow = isn
                                    Exit For
                                ElseIf KuiDanmenPara.MoSn_1m.MmaxDL(3) > KuiDanmenPara.MoSn_1m.DL(isn) Then
                                    snow = isn
                                    Exit For
                                End If
                            Next
                            If sflg = 0 Then
                                KuiDanmenPara.MoSn_1m.N = KuiDanmenPara.MoSn_1m.N + 1
                                For isn As Integer = KuiDanmenPara.MoSn_1m.N - 1 To snow + 1 Step -1
                                    KuiDanmenPara.MoSn_1m.KL(isn) = KuiDanmenPara.MoSn_1m.KL(isn - 1)
                                    KuiDanmenPara.MoSn_1m.XX(isn) = KuiDanmenPara.MoSn_1m.XX(isn - 1)
                                    KuiDanmenPara.MoSn_1m.DL(isn) = KuiDanmenPara.MoSn_1m.DL(isn - 1)
                                    KuiDanmenPara.MoSn_1m.HenniH(isn) = KuiDanmenPara.MoSn_1m.HenniH(isn - 1)
                                    KuiDanmenPara.MoSn_1m.HenniV(isn) = KuiDanmenPara.MoSn_1m.HenniV(isn - 1)
                                    KuiDanmenPara.MoSn_1m.JikuP(isn) = KuiDanmenPara.MoSn_1m.JikuP(isn - 1)
                                    KuiDanmenPara.MoSn_1m.Sn(isn) = KuiDanmenPara.MoSn_1m.Sn(isn - 1)
                                    KuiDanmenPara.MoSn_1m.Mo(isn) = KuiDanmenPara.MoSn_1m.Mo(isn - 1)
                                    KuiDanmenPara.MoSn_1m.FNo(isn) = KuiDanmenPara.MoSn_1m.FNo(isn - 1)
                                Next
                                KuiDanmenPara.MoSn_1m.KL(snow) = KuiDanmenPara.MoSn_1m.MmaxKL(3)
                                KuiDanmenPara.MoSn_1m.XX(snow) = Lv下限
                                KuiDanmenPara.MoSn_1m.DL(snow) = KuiDanmenPara.MoSn_1m.MmaxDL(3)
                                KuiDanmenPara.MoSn_1m.HenniH(snow) = bHor
                                KuiDanmenPara.MoSn_1m.HenniV(snow) = kVer
                                KuiDanmenPara.MoSn_1m.JikuP(snow) = bVer
                                KuiDanmenPara.MoSn_1m.Sn(snow) = AveD
                                KuiDanmenPara.MoSn_1m.Mo(snow) = KuiDanmenPara.MoSn_1m.MmaxMo(3)
                                If snow > 0 Then
                                    KuiDanmenPara.MoSn_1m.FNo(snow) = KuiDanmenPara.MoSn_1m.FNo(snow - 1)
                                Else
                                    KuiDanmenPara.MoSn_1m.FNo(snow) = 0
                                End If
                            End If
                        Else
                            KuiDanmenPara.MoSn_1m.MmaxSw(3) = -1
                            KuiDanmenPara.MoSn_1m.MmaxNo(3) = -1
                        End If

                        ' N is kept as TugiFNo; when positive, TNo becomes the first point whose
                        ' DL equals 継手位置DL within 0.0001, otherwise TNo keeps its copied value.
                        Input(File1, N)
                        Input(File1, str)
                        KuiDanmenPara.MoSn_1m.TugiFNo = N
                        If N > 0 Then
                            For i2 As Integer = 0 To KuiDanmenPara.MoSn_1m.N - 1
                                If Math.Abs(KuiDanmenPara.MoSn_1m.DL(i2) - KuiDanmenPara.継手位置DL) < 0.0001 Then
                                    KuiDanmenPara.MoSn_1m.TNo = i2
                                    Exit For
                                End If
                            Next
                        End If

                        str = LineInput(File1)  'コメント行
                        ' Two values stored as Mmax1_2Mo and Mmax1_2KL.
                        Input(File1, Lv上限)
                        Input(File1, Lv下限)

                        KuiDanmenPara.MoSn_1m.Mmax1_2Mo = Lv上限
                        KuiDanmenPara.MoSn_1m.Mmax1_2KL = Lv下限
                        str = LineInput(File1)  'コメント行
                        ' Two values stored as KHeadKeisya and KHeadHenni.
                        Input(File1, Lv上限)
                        Input(File1, Lv下限)
                        KuiDanmenPara.MoSn_1m.KHeadKeisya = Lv上限
                        KuiDanmenPara.MoSn_1m.KHeadHenni = Lv下限

                        str = LineInput(File1)  'コメント行
                        ' A separate list of InputN points with four values each (DL, KL, Sn, Mo);
                        ' these are stored as read and are not merged into the point list.
                        Input(File1, N)
                        Input(File1, str)  'データ数
                        KuiDanmenPara.MoSn_1m.InputN = N
                        str = LineInput(File1)  'コメント行
                        For i2 As Integer = 0 To KuiDanmenPara.MoSn_1m.InputN - 1
                            Input(File1, Lv上限)
                            Input(File1, Lv下限)
                            Input(File1, kHor)
                            Input(File1, bHor)
                            KuiDanmenPara.MoSn_1m.InputDL(i2) = Lv上限
                            KuiDanmenPara.MoSn_1m.InputKL(i2) = Lv下限
                            KuiDanmenPara.MoSn_1m.InputSn(i2) = kHor
                            KuiDanmenPara.MoSn_1m.InputMo(i2) = bHor
                        Next

                        ' Cno is fixed at 1, so the offset level adds Kento(KNo).KuiY(1) to the
                        ' stored 地表面DL.
                        Dim Cno As Integer
                        Cno = 1
                        '2005.09.26 追加
                        地表面DL = KuiDanmenPara.地表面DL + Kento(KNo).KuiY(Cno)
                        ' Index pass after all insertions: GNo matches the stored 地表面DL, PNo the
                        ' offset level, SNo TeimenLv and MmaxNo each enabled slot, all within
                        ' 0.0001; a later match overwrites an earlier one, and an index with no
                        ' match keeps its copied value.
                        For i2 As Integer = 0 To KuiDanmenPara.MoSn_1m.N - 1
                            If Math.Abs(KuiDanmenPara.地表面DL - KuiDanmenPara.MoSn_1m.DL(i2)) < 0.0001 Then
                                KuiDanmenPara.MoSn_1m.GNo = i2
                            End If
                            If Math.Abs(地表面DL - KuiDanmenPara.MoSn_1m.DL(i2)) < 0.0001 Then
                                KuiDanmenPara.MoSn_1m.PNo = i2
                            End If
                            If Math.Abs(TeimenLv - KuiDanmenPara.MoSn_1m.DL(i2)) < 0.0001 Then
                                KuiDanmenPara.MoSn_1m.SNo = i2
                            End If
                            For i3 As Integer = 1 To 3
                                If KuiDanmenPara.MoSn_1m.MmaxSw(i3) >= 0 AndAlso Math.Abs(KuiDanmenPara.MoSn_1m.MmaxDL(i3) - KuiDanmenPara.MoSn_1m.DL(i2)) < 0.0001 Then
                                    KuiDanmenPara.MoSn_1m.MmaxNo(i3) = i2
                                End If
                            Next
                        Next
                        ' Slot 0 is computed rather than read: the largest |Mo| over all points,
                        ' with strict < so the first of equal maxima wins; e.g. Mo -5, 3, 5 gives
                        ' MmaxMo(0) = 5 at point 0, and all-zero moments leave MmaxSw(0) at -1.
                        KuiDanmenPara.MoSn_1m.MmaxSw(0) = -1
                        KuiDanmenPara.MoSn_1m.MmaxMo(0) = 0
                        For i3 As Integer = 0 To KuiDanmenPara.MoSn_1m.N - 1
                            If KuiDanmenPara.MoSn_1m.MmaxMo(0) < Math.Abs(KuiDanmenPara.MoSn_1m.Mo(i3)) Then
                                KuiDanmenPara.MoSn_1m.MmaxMo(0) = Math.Abs(KuiDanmenPara.MoSn_1m.Mo(i3))
                                KuiDanmenPara.MoSn_1m.MmaxDL(0) = KuiDanmenPara.MoSn_1m.DL(i3)
                                KuiDanmenPara.MoSn_1m.MmaxKL(0) = KuiDanmenPara.MoSn_1m.KL(i3)
                                KuiDanmenPara.MoSn_1m.MmaxSw(0) = 1
                                KuiDanmenPara.MoSn_1m.MmaxNo(0) = i3
                            End If
                        Next
                        ' The frame count is taken as the last point's frame number plus one.
                        KuiDanmenPara.MoSn_1m.FCnt = KuiDanmenPara.MoSn_1m.FNo(KuiDanmenPara.MoSn_1m.N - 1) + 1
                        ' Writes the updated scratch copy back into the after-corrosion entry of
                        ' this row.
                        KuiDanmenCal(KNo, i, ik_nb).Copy(KuiDanmenPara)
                    Next
                ' One comment line, then five values per row stored as K1 to K4 and Kv of the
                ' after-corrosion entry.
                Case "##変位法バネ##"
                    Dim KuiDanmenPara As Kyo構造体.KuiDanmenPara
                    str = LineInput(File1)  'コメント行
                    For i As Integer = 0 To Kui.RetuN - 1
                        Dim ik_nb As Integer = 1        ' ik_nb:0 腐食前 ik_nb:1 腐食後
                        KuiDanmenPara.ini(KuiDanmenCal(KNo, i, ik_nb).SouN)
                        KuiDanmenPara.Copy(KuiDanmenCal(KNo, i, ik_nb))
                        Input(File1, kHor)
                        Input(File1, bHor)
                        Input(File1, kVer)
                        Input(File1, bVer)
                        Input(File1, AveD)
                        KuiDanmenPara.K1 = kHor
                        KuiDanmenPara.K2 = bHor
                        KuiDanmenPara.K3 = kVer
                        KuiDanmenPara.K4 = bVer
                        KuiDanmenPara.Kv = AveD
                        KuiDanmenCal(KNo, i, ik_nb).Copy(KuiDanmenPara)
                    Next
                ' Two triplets follow, each applied unchanged to every row: the first into the
                ' k-suffixed fields and the second into the d-suffixed fields.
                Case "##原点変位##"
                    Dim KuiDanmenPara As Kyo構造体.KuiDanmenPara
                    str = LineInput(File1)
                    Input(File1, kHor)
                    Input(File1, bHor)
                    Input(File1, kVer)
                    For i As Integer = 0 To Kui.RetuN - 1
                        Dim ik_nb As Integer = 1        ' ik_nb:0 腐食前 ik_nb:1 腐食後
                        KuiDanmenPara.ini(KuiDanmenCal(KNo, i, ik_nb).SouN)
                        KuiDanmenPara.Copy(KuiDanmenCal(KNo, i, ik_nb))
                        KuiDanmenPara.GDeltaXk = kHor
                        KuiDanmenPara.GDeltaYk = bHor
                        KuiDanmenPara.GAlfak = kVer
                        KuiDanmenCal(KNo, i, ik_nb).Copy(KuiDanmenPara)
                    Next

                    Input(File1, kHor)
                    Input(File1, bHor)
                    Input(File1, kVer)
                    For i As Integer = 0 To Kui.RetuN - 1
                        Dim ik_nb As Integer = 1        ' ik_nb:0 腐食前 ik_nb:1 腐食後
                        KuiDanmenPara.ini(KuiDanmenCal(KNo, i, ik_nb).SouN)
                        KuiDanmenPara.Copy(KuiDanmenCal(KNo, i, ik_nb))
                        KuiDanmenPara.GDeltaXd = kHor
                        KuiDanmenPara.GDeltaYd = bHor
                        KuiDanmenPara.GAlfad = kVer
                        KuiDanmenCal(KNo, i, ik_nb).Copy(KuiDanmenPara)
                    Next
                ' Eight values per row go into KHeadItem(0) to KHeadItem(7) of the after-corrosion
                ' entry.
                Case "##杭頭変位及び作用力##"
                    Dim KuiDanmenPara As Kyo構造体.KuiDanmenPara
                    str = LineInput(File1)  'コメント行
                    For i As Integer = 0 To Kui.RetuN - 1
                        Dim ik_nb As Integer = 1        ' ik_nb:0 腐食前 ik_nb:1 腐食後
                        KuiDanmenPara.ini(KuiDanmenCal(KNo, i, ik_nb).SouN)
                        KuiDanmenPara.Copy(KuiDanmenCal(KNo, i, ik_nb))
                        For j As Integer = 0 To 7
                            Input(File1, kHor)
                            KuiDanmenPara.KHeadItem(j) = kHor
                        Next
                        KuiDanmenCal(KNo, i, ik_nb).Copy(KuiDanmenPara)
                    Next
                ' The same frame model is stored in every row and both corrosion states: a node
                ' table first, then a member table.
                Case "##フレームモデル##"
                    Dim FNo, BNo As Integer
                    Dim KuiDanmenPara As Kyo構造体.KuiDanmenPara

                    Input(File1, FNo)
                    Input(File1, str)  'コメント行
                    str = LineInput(File1)  'コメント行
                    ' The node arrays are sized from the count just read; a count of 0 gives empty
                    ' arrays and the node loop does not run.
                    Dim x(FNo - 1), y(FNo - 1) As Double
                    Dim k(FNo - 1) As Integer
                    For j As Integer = 0 To FNo - 1
                        ' BNo only holds the node number here, which is discarded; it is reused
                        ' below for the member count.
                        Input(File1, BNo)
                        Input(File1, x(j))
                        Input(File1, y(j))
                        Input(File1, k(j))
                        ' LineInput consumes whatever remains on the node line after the four
                        ' fields read.
                        str = LineInput(File1)  'コメント行
                    Next
                    For i As Integer = 0 To Kui.RetuN - 1
                        For ik_nb As Integer = 0 To 1 ' ik_nb:0 腐食前 ik_nb:1 腐食後
                            KuiDanmenPara.ini(KuiDanmenCal(KNo, i, ik_nb).SouN)
                            KuiDanmenPara.Copy(KuiDanmenCal(KNo, i, ik_nb))
                            KuiDanmenPara.FSettenN = FNo
                            For isk As Integer = 0 To KuiDanmenPara.FSettenN - 1  '節点座標
                                KuiDanmenPara.FSetten(isk).x = x(isk)
                                KuiDanmenPara.FSetten(isk).y = y(isk)
                                KuiDanmenPara.FSetten(isk).k = k(isk)
                            Next
                            KuiDanmenCal(KNo, i, ik_nb).Copy(KuiDanmenPara)
                        Next
                    Next
                    ' Each member line has nine fields; E and the sixth and seventh fields (A and
                    ' I_) are kept, while the third, fourth, eighth and ninth are read into
                    ' buffers and dropped.
                    Input(File1, BNo)
                    Input(File1, str)  'コメント行
                    str = LineInput(File1)  'コメント行
                    Dim iNode(BNo - 1), jNode(BNo - 1) As Integer
                    Dim A(BNo - 1), I_(BNo - 1) As Double
                    Dim E(BNo - 1) As Double
                    For k1 As Integer = 0 To BNo - 1
                        Input(File1, iNode(k1))
                        Input(File1, jNode(k1))
                        Input(File1, Lv上限) '断面積
                        Input(File1, Lv下限) 'Ｉ
                        Input(File1, E(k1))  '弾性係数
                        Input(File1, A(k1))  '断面積
                        Input(File1, I_(k1)) 'Ｉ
                        Input(File1, kHor)
                        Input(File1, bHor) 'Ｚ
                    Next
                    ' Member connectivity and properties are copied into every row for both
                    ' corrosion states, as the nodes were.
                    For i1 As Integer = 0 To Kui.RetuN - 1
                        For ik_nb As Integer = 0 To 1 ' 腐食前 ik_nb:0 腐食後 ik_nb:1
                            KuiDanmenPara.ini(KuiDanmenCal(KNo, i1, ik_nb).SouN)
                            KuiDanmenPara.Copy(KuiDanmenCal(KNo, i1, ik_nb))
                            KuiDanmenPara.FBuzaiN = BNo
                            For isk As Integer = 0 To KuiDanmenPara.FBuzaiN - 1  '部材座標
                                KuiDanmenPara.FBuzai(isk).i = iNode(isk)
                                KuiDanmenPara.FBuzai(isk).j = jNode(isk)
                                KuiDanmenPara.FBuzai(isk).E = E(isk)
                                KuiDanmenPara.FBuzai(isk).A = A(isk)
                                KuiDanmenPara.FBuzai(isk).I_ = I_(isk)
                            Next
                            KuiDanmenCal(KNo, i1, ik_nb).Copy(KuiDanmenPara)
                        Next
                    Next
                ' Five values for the case as a whole, stored in Kento(KNo) rather than in any
                ' row.
                Case "##上部工の諸定数##"
                    str = LineInput(File1)  'コメント行
                    Input(File1, Lv上限)
                    Input(File1, Lv下限)
                    Input(File1, kHor)
                    Input(File1, bHor)
                    Input(File1, kVer)
                    Kento(KNo).JHaba = Lv上限
                    Kento(KNo).JAtu = Lv下限
                    Kento(KNo).JA = kHor
                    Kento(KNo).JI = bHor
                    Kento(KNo).JE = kVer
                ' One line per row whose first field selects the corrosion state that receives the
                ' five values, so that field must be 0 or 1.
                Case "##仮想固定点法##"
                    Dim KNo_1 As Integer
                    Dim KuiDanmenPara As Kyo構造体.KuiDanmenPara
                    str = LineInput(File1)  'コメント行
                    For i As Integer = 0 To Kui.RetuN - 1
                        Input(File1, KNo_1)
                        Input(File1, Lv上限)
                        Input(File1, Lv下限)
                        Input(File1, kHor)
                        Input(File1, bHor)
                        Input(File1, kVer)

                        Dim ik_nb As Integer = KNo_1
                        KuiDanmenPara.ini(KuiDanmenCal(KNo, i, ik_nb).SouN)
                        KuiDanmenPara.Copy(KuiDanmenCal(KNo, i, ik_nb))
                        KuiDanmenPara.仮想固定点Hi = Lv上限
                        KuiDanmenPara.仮想固定点Beta = Lv下限
                        KuiDanmenPara.仮想固定点Beta1 = kHor
                        KuiDanmenPara.仮想固定点L = bHor
                        KuiDanmenPara.仮想固定点DL = kVer
                        KuiDanmenCal(KNo, i, ik_nb).Copy(KuiDanmenPara)
                    Next
            End Select
        Loop
        Catch
            ' Any exception while reading closes the file and is rethrown unchanged, so the caller
            ' gets the exception instead of -1.
            FileClose(File1)
            Throw
        End Try
        ' Normal end of file: the file is closed before any divergence message is shown.
        FileClose(File1)
        ' All diverged average β values are reported together; the values already stored are not
        ' rolled back.
        If ErrFLg <> "" Then
            MsgBox(ErrFLg & vbNewLine & "計算を中止します" & vbNewLine & "土層条件を確認してください！", MsgBoxStyle.Critical, "計算時エラー[Read_PilResult]")
            Return -1
        End If
        ' 0 means the file was read through with no calculation error record and no divergence.
        Return 0
    End Function

End Module
