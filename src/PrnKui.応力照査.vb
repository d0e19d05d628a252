' Writes one stress-check table for a set of pile columns as lines of a print data file: layout
' directives beginning "$" and numbered field lines that fill a named template. Prn応力 first
' decides which columns have data, using the section mode in OutPtn and each column's WORyoku
' entry. It then writes the header, the level range, the template name and the per-column values.
' It closes with a worked derivation of the allowable axial compressive stress for each printed
' column. Everything reads the shared Hensu.Kui, Jo and Kento settings, so these must be filled
' for the case KNo before the call.
Option Strict Off
Option Explicit On
Partial Module PrnKui

    ''' <summary>
    ''' OutPtn selects the section: 100 for all sections, 1000 for the joint position, and any other
    ''' value as a zero-based section number. WORyoku holds one result per column index. The
    ''' function always returns 0.
    ''' </summary>
    Public Function Prn応力(ByVal KNo As Integer, ByVal OutPtn As Integer, ByVal WORyoku() As 応力Para, ByVal FNumPdt As Integer)
        '                 (( 杭心計画線の場合、表パラメーターの印字をしない ))
        Dim j1 As Integer, shori As Integer
        ' Counts the printed columns. It starts at the Integer default of 0 and feeds the "$R"
        ' line.
        Dim knum As Integer
        ' Holds one flag per column index 0 to 2. A flag of 1 prints the column's values; 0 prints
        ' "---" placeholders.
        Dim Prnsikisu() As Integer
        Dim i As Integer, jj As Integer
        ' Holds the column captions, one per column index 0 to 2, such as "2列目" for index 1.
        Dim Pmoji() As String
        Dim prn As Integer = 1
        Dim knoB As String
        Dim Indent As String
        Dim Pkisu As Integer = 1

        ReDim Pmoji(2)
        ' KentoPtn 2, 3 or 4 leaves every caption blank, so labels and bracketed names carry no
        ' column text.
        If Hensu.Kui.KentoPtn = 3 Or Hensu.Kui.KentoPtn = 4 Or Hensu.Kui.KentoPtn = 2 Then
            For i = 0 To 2
                Pmoji(i) = ""
            Next
        Else
            For i = 0 To 2
                Pmoji(i) = CStr(i + 1) & "列目"
            Next
        End If

        ' Clears the three flags so columns at or beyond RetuN stay unprinted.
        ReDim Prnsikisu(2)
        For i = 0 To 2
            Prnsikisu(i) = 0
        Next
        If OutPtn = 100 Then            '全断面*************************
            For j1 = 0 To Hensu.Kui.RetuN - 1           '列数
                If Hensu.Kui.KentoPtn = 3 Or Hensu.Kui.KentoPtn = 4 Then
                    Prnsikisu(j1) = 1
                Else
                    ' A column is printed only when its upper level LvUp is below 999. KentoPtn 3
                    ' or 4 skips this test in all-sections mode.
                    If WORyoku(j1).LvUp < 999 Then
                        Prnsikisu(j1) = 1
                    End If
                End If
            Next j1
        ElseIf OutPtn = 1000 Then       '継手位置***********************
            ' In joint mode, columns with KuiPtn2 equal to 3 stay unprinted.
            For j1 = 0 To Hensu.Kui.RetuN - 1           '列数
                If Hensu.Kui.KuiPtn2(j1) <> 3 Then
                    Prnsikisu(j1) = 1
                    ' With KentoPtn 1 and the virtual fixed point switch on, the column's own
                    ' DispSw value replaces the flag. knum counts the column only when that value
                    ' is 1.
                    If Hensu.Kui.KentoPtn = 1 And Hensu.Kui.仮想固定点法Sw = 1 Then
                        Prnsikisu(j1) = WORyoku(j1).仮想固定点法DispSw
                    End If
                End If
            Next j1
        Else
            For j1 = 0 To Hensu.Kui.RetuN - 1           '列数
                If WORyoku(j1).LvUp < 999 Then
                    Prnsikisu(j1) = 1
                End If
            Next j1
        End If

        ' Example: flags 1, 0, 1 give knum = 2, so the "$R" line below reads "$R  35" (25 + 5 *
        ' 2).
        For j1 = 0 To Hensu.Kui.RetuN - 1           '列数
            If Prnsikisu(j1) = 1 Then
                knum = knum + 1
            End If
        Next j1

        PrintLine(FNumPdt, "$R  " & CStr(25 + 5 * knum))

        ' The heading and level lines use layouts L2 and L1. Each "$0" line names a layout, and
        ' the numbered lines after it fill that layout's fields.
        If OutPtn = 100 Then            '全断面*************************
            PrintLine(FNumPdt, "$0  L2.pfm")
            PrintLine(FNumPdt, "01  " & "全断面")

            For j1 = 0 To Hensu.Kui.RetuN - 1           '列数
                If Prnsikisu(j1) <> 0 Then
                    ' KentoPtn 3 or 4 jumps straight to Next, so all-sections mode prints no level
                    ' range line for any column.
                    If Hensu.Kui.KentoPtn = 3 Or Hensu.Kui.KentoPtn = 4 Then GoTo tugi100
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    ' Three-section formats pick the positive, negative or zero pattern, and each
                    ' pattern writes its own sign. For example, LvUp 1.5 and LvDn -2.25 give
                    ' "[+1.500m ～ -2.250m]" after the caption.
                    PrintLine(FNumPdt, "00    " & Pmoji(j1) & _
                      String.Format("{0,8:[+0.000m ～ ;[-0.000m ～ ;[0.000m ～ }", WORyoku(j1).LvUp) & _
                      String.Format("{0,8:+0.000m];-0.000m];0.000m]}", WORyoku(j1).LvDn))
                End If
tugi100:
            Next j1
        ElseIf OutPtn = 1000 Then       '継手位置***********************
            ' Joint mode prints only its title, with no per-column level lines.
            PrintLine(FNumPdt, "$0  L2.pfm")
            PrintLine(FNumPdt, "01  " & "継手位置")
        Else                            '断面番号start**********
            ' OutPtn is zero-based, so OutPtn 0 prints "断面番号1".
            PrintLine(FNumPdt, "$0  L2.pfm")
            PrintLine(FNumPdt, "01  " & "断面番号" & CStr(OutPtn + 1))
            For j1 = 0 To Hensu.Kui.RetuN - 1           '列数
                If Prnsikisu(j1) <> 0 Then
                    PrintLine(FNumPdt, "$0  L1.pfm")
                    PrintLine(FNumPdt, "00    " & Pmoji(j1) & _
                       String.Format("{0,8:[+0.000m ～ ;[-0.000m ～ ;[0.000m ～ }", WORyoku(j1).LvUp) & _
                       String.Format("{0,8:+0.000m];-0.000m];0.000m]}", WORyoku(j1).LvDn))
                End If
            Next j1
        End If

        shori = 0
        ' shori = 1 selects the "J" variant of the template and adds fields 23 to 25 per column.
        ' It needs Kento方法 1, Jou 1 for case KNo, and a KuiChk() result of 1.
        If Jo.Kento方法 = 1 And Kento(KNo).Jou = 1 And KuiChk() = 1 Then
            shori = 1
        End If

        If shori = 0 Then
            ' The template name is built from the method and the column count. For example,
            ' Kento方法 1, RetuN 2 and shori 1 give "P応力表12J.PFM".
            PrintLine(FNumPdt, "$0  P応力表" & CStr(Jo.Kento方法) & CStr(Kui.RetuN) & ".PFM")
        Else
            PrintLine(FNumPdt, "$0  P応力表" & CStr(Jo.Kento方法) & CStr(Kui.RetuN) & "J.PFM")
        End If
        If Hensu.Kui.KouzaiPtn = 0 Then
            PrintLine(FNumPdt, "99  鋼管杭")
        Else
            PrintLine(FNumPdt, "99  H形鋼杭")
        End If

        ' The buckling-length label depends on ZakutuPtn and on the method. Method 0 uses the
        ' padded label text.
        If Hensu.Kui.ZakutuPtn = 0 Then
            If Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "98  座屈長(突出長)         L     (cm)")
            Else
                PrintLine(FNumPdt, "98  座屈長(突出長) L    (cm)")
            End If
        Else
            If Jo.Kento方法 = 0 Then
                PrintLine(FNumPdt, "98  座屈長(突出長+1/β)    L     (cm)")
            Else
                PrintLine(FNumPdt, "98  座屈長(突出長+1/β)L(cm)")
            End If
        End If

        ' Each column owns a block of 30 field numbers. Column j1 uses field 21 + 30*j1 for its
        ' caption, so column 1 puts its caption in field 51 and its values in fields 31 to 55.
        For j1 = 0 To Hensu.Kui.RetuN - 1
            ' knoB is reset to "---" for every column. It serves as the placeholder text here and
            ' is reused later for the material label.
            knoB = "---"
            'P[1-12
            PrintLine(FNumPdt, Format((21 + 30 * j1), "00  ") & Pmoji(j1))
            ' An unprinted column still gets its caption. Its numeric and judgement fields are
            ' filled with "---" so the template shows dashes instead of stale values.
            If Prnsikisu(j1) = 0 Then
                PrintLine(FNumPdt, Format((1 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((2 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((3 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((4 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((5 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((6 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((7 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((8 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((9 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((10 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((11 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((3 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((5 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((4 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((6 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((7 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((8 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((9 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((10 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((11 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((19 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((20 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((18 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((13 + 30 * j1), "00  ") & knoB)
                PrintLine(FNumPdt, Format((15 + 30 * j1), "00  ") & knoB)
                If shori = 1 Then
                    PrintLine(FNumPdt, Format((23 + 30 * j1), "00  ") & knoB)
                    PrintLine(FNumPdt, Format((24 + 30 * j1), "00  ") & knoB)
                    PrintLine(FNumPdt, Format((25 + 30 * j1), "00  ") & knoB)
                End If
            Else
                ' Lengths are multiplied by 100 to match the "(cm)" label. Stresses are divided by
                ' 1000 before printing, and the section values are scaled by 10000 and 1000000.
                PrintLine(FNumPdt, Format((1 + 30 * j1), "00  ") & Format(WORyoku(j1).jik1, "0.000"))
                PrintLine(FNumPdt, Format((2 + 30 * j1), "00  ") & Format(WORyoku(j1).MmaxAL1, "0.000"))

                ' The two methods use different templates, so the same quantities go to different
                ' field numbers. For example, the area goes to field 8 under method 0 and to field
                ' 3 otherwise.
                If Jo.Kento方法 = 0 Then
                    PrintLine(FNumPdt, Format((3 + 30 * j1), "00  ") & Format(WORyoku(j1).zktl * 100, "0.000"))
                    PrintLine(FNumPdt, Format((4 + 30 * j1), "00  ") & Format(WORyoku(j1).r * 100, "0.000"))
                    PrintLine(FNumPdt, Format((5 + 30 * j1), "00  ") & Format(WORyoku(j1).lbr, "0.000"))
                    PrintLine(FNumPdt, Format((6 + 30 * j1), "00  ") & Format(WORyoku(j1).sigba / 1000, "0.000"))
                    PrintLine(FNumPdt, Format((7 + 30 * j1), "00  ") & Format(WORyoku(j1).sigca / 1000, "0.000"))
                    PrintLine(FNumPdt, Format((8 + 30 * j1), "00  ") & Format(WORyoku(j1).a * 10000, "0.0"))
                    PrintLine(FNumPdt, Format((9 + 30 * j1), "00  ") & Format(WORyoku(j1).zzz * 1000000, "0"))
                    PrintLine(FNumPdt, Format((10 + 30 * j1), "00  ") & Format(WORyoku(j1).sigjik / 1000, "0.000"))
                    PrintLine(FNumPdt, Format((11 + 30 * j1), "00  ") & Format(WORyoku(j1).sigmag / 1000, "0.000"))
                Else
                    PrintLine(FNumPdt, Format((3 + 30 * j1), "00  ") & Format(WORyoku(j1).a * 10000, "0.0"))
                    PrintLine(FNumPdt, Format((5 + 30 * j1), "00  ") & Format(WORyoku(j1).zktl * 100, "0.000"))
                    PrintLine(FNumPdt, Format((4 + 30 * j1), "00  ") & Format(WORyoku(j1).zzz * 1000000, "0"))
                    PrintLine(FNumPdt, Format((6 + 30 * j1), "00  ") & Format(WORyoku(j1).r * 100, "0.000"))
                    PrintLine(FNumPdt, Format((7 + 30 * j1), "00  ") & Format(WORyoku(j1).lbr, "0.000"))
                    PrintLine(FNumPdt, Format((8 + 30 * j1), "00  ") & Format(WORyoku(j1).sigjik / 1000, "0.000"))
                    PrintLine(FNumPdt, Format((9 + 30 * j1), "00  ") & Format(WORyoku(j1).sigmag / 1000, "0.000"))
                    PrintLine(FNumPdt, Format((10 + 30 * j1), "00  ") & Format(WORyoku(j1).sigca / 1000, "0.000"))
                    PrintLine(FNumPdt, Format((11 + 30 * j1), "00  ") & Format(WORyoku(j1).sigba / 1000, "0.000"))
                    ' Only the method-1 layout carries the two factors gk(1) and gk(0), in fields
                    ' 19 and 20.
                    PrintLine(FNumPdt, Format((19 + 30 * j1), "00  ") & Format(WORyoku(j1).gk(1), "0.00"))
                    PrintLine(FNumPdt, Format((20 + 30 * j1), "00  ") & Format(WORyoku(j1).gk(0), "0.00"))
                    ' The extra joint-case quantities are written only when the "J" template was
                    ' chosen above.
                    If shori = 1 Then
                        PrintLine(FNumPdt, Format((23 + 30 * j1), "00  ") & Format(WORyoku(j1).gsec, "0.00"))
                        PrintLine(FNumPdt, Format((24 + 30 * j1), "00  ") & Format(WORyoku(j1).jik2, "0.000"))
                        PrintLine(FNumPdt, Format((25 + 30 * j1), "00  ") & Format(WORyoku(j1).MmaxAL2, "0.000"))
                    End If
                End If
                ' Field 18 carries the verdict: "OK" when Hnt is 1 and "OUT" for any other value.
                If WORyoku(j1).Hnt = 1 Then
                    PrintLine(FNumPdt, Format((18 + 30 * j1), "00  ") & "OK")
                Else
                    PrintLine(FNumPdt, Format((18 + 30 * j1), "00  ") & "OUT")
                End If
                ' The small negative tolerance treats values such as -0.000000005 as non-negative.
                ' Such a column shows the ratio f_jik against 1.000 in fields 12 to 14 and blanks
                ' field 15.
                If WORyoku(j1).jik1 > -0.00000001 Then
                    PrintLine(FNumPdt, Format((12 + 30 * j1), "00  ") & Format(WORyoku(j1).f_jik, "0.000"))
                    If WORyoku(j1).Hnt = 1 Then
                        PrintLine(FNumPdt, Format((13 + 30 * j1), "00  ") & "≦")
                    Else
                        PrintLine(FNumPdt, Format((13 + 30 * j1), "00  ") & "＞")
                    End If
                    PrintLine(FNumPdt, Format((14 + 30 * j1), "00  ") & "1.000")
                    PrintLine(FNumPdt, Format((15 + 30 * j1), "00  ") & knoB)
                Else
                    ' For negative jik1, the tensile check moves to fields 15 to 17 and field 13
                    ' is blanked. Method 0 compares sigt/1000 with sigba/1000, while method 1
                    ' prints sigt unscaled against 1.000.
                    If Jo.Kento方法 = 0 Then
                        PrintLine(FNumPdt, Format((17 + 30 * j1), "00  ") & Format(WORyoku(j1).sigt / 1000, "0.000"))
                    Else
                        PrintLine(FNumPdt, Format((17 + 30 * j1), "00  ") & Format(WORyoku(j1).sigt, "0.000"))
                    End If
                    If WORyoku(j1).Hnt = 1 Then
                        PrintLine(FNumPdt, Format((15 + 30 * j1), "00  ") & "≦")
                    Else
                        PrintLine(FNumPdt, Format((15 + 30 * j1), "00  ") & "＞")
                    End If
                    If Jo.Kento方法 = 0 Then
                        PrintLine(FNumPdt, Format((16 + 30 * j1), "00  ") & Format(WORyoku(j1).sigba / 1000, "0.000"))
                    Else
                        PrintLine(FNumPdt, Format((16 + 30 * j1), "00  ") & "1.000")
                    End If
                    PrintLine(FNumPdt, Format((13 + 30 * j1), "00  ") & knoB)
                End If
            End If
        Next j1


        '軸応力*************************
        Indent = "    "

        ' The axial stress section lists only columns whose flag is non-zero. Each column gets its
        ' own L1/L4 block.
        PrintLine(FNumPdt, "$0  L2.pfm")
        PrintLine(FNumPdt, "01  " & Indent & "※許容軸方向圧縮応力度")
        For jj = 0 To Hensu.Kui.RetuN - 1
            If Prnsikisu(jj) <> 0 Then
                PrintLine(FNumPdt, "$0  L1.pfm")
                PrintLine(FNumPdt, "$0  L4.pfm")
                ' The material name comes from KuiPtn1 for normal sections and from KuiPtn2 in
                ' joint mode. KouzaiPtn 0 picks the SKK names and other values pick the SHK names.
                ' Index 0 or 1 selects the grade, and any other index gives HT570PC.
                If OutPtn <> 1000 Then
                    If Kui.KouzaiPtn = 0 Then
                        If Kui.KuiPtn1(jj) = 0 Then
                            knoB = "(SKK400)"
                        ElseIf Kui.KuiPtn1(jj) = 1 Then
                            knoB = "(SKK490)"
                        Else
                            knoB = "(HT570PC)"
                        End If
                    Else
                        If Kui.KuiPtn1(jj) = 0 Then
                            knoB = "(SHK400M)"
                        ElseIf Kui.KuiPtn1(jj) = 1 Then
                            knoB = "(SHK490M)"
                        Else
                            knoB = "(HT570PC)"
                        End If
                    End If
                Else
                    If Kui.KouzaiPtn = 0 Then
                        If Kui.KuiPtn2(jj) = 0 Then
                            knoB = "(SKK400)"
                        ElseIf Kui.KuiPtn2(jj) = 1 Then
                            knoB = "(SKK490)"
                        Else
                            knoB = "(HT570PC)"
                        End If
                    Else
                        If Kui.KuiPtn2(jj) = 0 Then
                            knoB = "(SHK400M)"
                        ElseIf Kui.KuiPtn2(jj) = 1 Then
                            knoB = "(SHK490M)"
                        Else
                            knoB = "(HT570PC)"
                        End If
                    End If
                End If
                ' For example, caption "1列目" with grade index 1 on KouzaiPtn 0 gives
                ' "[1列目(SKK490)]".
                knoB = "[" & Pmoji(jj) & knoB & "]"

                PrintLine(FNumPdt, "00  " & Indent & "  " & knoB)

                Dim tugite_3 As Double
                Dim tugite_moji As String

                ' Outside joint mode the reduction factor stays 1.0 and adds no text. The
                ' divisions and suffixes below then leave values unchanged.
                tugite_3 = 1.0

                tugite_moji = ""

                ' TugiteTeigen is stored in percent. For example, 85 gives 0.850 and the suffix "
                ' x 0.850".
                If OutPtn = 1000 Then
                    tugite_3 = Kui.TugiteTeigen(jj) / 100 '低減率 
                    tugite_moji = " x " & Format(tugite_3, "0.000")
                End If


                ' lbrPtn picks the slenderness range. 0 means L/r ≦ b(0), 1 means b(0) ＜ L/r ≦
                ' b(3), and any other value means L/r ＞ b(3). Each range prints its own formula
                ' line before the result line.
                If WORyoku(jj).lbrPtn = 0 Then
                    PrintLine(FNumPdt, "01  " & Indent & "    L/r = " _
                     & Format(WORyoku(jj).lbr, "0.000") & " ≦ " & WORyoku(jj).b(0))
                    If Jo.Kento方法 = 0 Then
                        ' With Jou 0, method 0 prints the value directly. In joint mode the
                        ' reduction rate goes into the label.
                        If Kento(KNo).Jou = 0 Then
                            If OutPtn <> 1000 Then
                                PrintLine(FNumPdt, "02  " & Indent & "    σ$Sca$Z= " _
                                     & Format(WORyoku(jj).sigca / 1000, "0.000(N/mm$U2$Z)"))
                            Else
                                PrintLine(FNumPdt, "02  " & Indent & "    σ$Sca$Z(低減率" & Format(tugite_3, "0.000") & ") = " _
                                     & Format(WORyoku(jj).sigca / 1000, "0.000(N/mm$U2$Z)"))
                            End If
                        Else

                            ' The base stress is recovered by dividing out 1.5 and the reduction
                            ' factor, then rounded to an integer. For example, sigca 214200 with
                            ' factor 0.85 gives 214.2/1.5/0.85 = 168, printed as "168 x 1.5 x
                            ' 0.850".
                            PrintLine(FNumPdt, "02  " & Indent & "    σ$Sca$Z= " _
                                 & Format((WORyoku(jj).sigca / 1000 / 1.5 / tugite_3), "0") & " x 1.5" & tugite_moji)
                            PrintLine(FNumPdt, "03  " & Indent & "        = " _
                                 & Format(WORyoku(jj).sigca / 1000, "0.000(N/mm$U2$Z)"))
                        End If
                    Else
                        ' Method 1 shows the design value as gk(0) times b(1), followed by the
                        ' result taken from sigca.
                        PrintLine(FNumPdt, "02  " & Indent & "    σ$Scyd$Z= " _
                            & Format(WORyoku(jj).gk(0), "0.00") & " x " & Format(WORyoku(jj).b(1), "0.000") & tugite_moji)
                        PrintLine(FNumPdt, "03  " & Indent & "         = " _
                            & Format(WORyoku(jj).sigca / 1000, "0.000(N/mm$U2$Z)"))
                    End If
                ElseIf WORyoku(jj).lbrPtn = 1 Then
                    ' The middle range prints the linear reduction b(1) - c(L/r - b(0)). Method 0
                    ' wraps it in "x 1.5" when Jou is not 0. The b and c values are concatenated
                    ' with default number-to-text conversion, not a fixed format.
                    PrintLine(FNumPdt, "01  " & Indent & "    " & WORyoku(jj).b(0) & " ＜ L/r = " _
                     & Format(WORyoku(jj).lbr, "0.000") & " ≦ " & WORyoku(jj).b(3))
                    If Jo.Kento方法 = 0 Then
                        If Kento(KNo).Jou = 0 Then
                            PrintLine(FNumPdt, "02  " & Indent & "    σ$Sca$Z= " _
                             & WORyoku(jj).b(1) & " - " & WORyoku(jj).c & "(L/r - " & WORyoku(jj).b(0) & ")" & tugite_moji)
                        Else
                            PrintLine(FNumPdt, "02  " & Indent & "    σ$Sca$Z= " _
                             & "(" & WORyoku(jj).b(1) & " - " & WORyoku(jj).c & "(L/r - " & WORyoku(jj).b(0) & ")) x 1.5" & tugite_moji)
                        End If
                        PrintLine(FNumPdt, "03  " & Indent & "        = " _
                         & Format(WORyoku(jj).sigca / 1000, "0.000(N/mm$U2$Z)"))
                    Else
                        PrintLine(FNumPdt, "02  " & Indent & "    σ$Scyd$Z= " _
                         & Format(WORyoku(jj).gk(0), "0.00") & " x (" & WORyoku(jj).b(1) & " - " & WORyoku(jj).c & "(L / r - " & WORyoku(jj).b(0) & "))" & tugite_moji)
                        PrintLine(FNumPdt, "03  " & Indent & "         = " _
                         & Format(WORyoku(jj).sigca / 1000, "0.000(N/mm$U2$Z)"))
                    End If
                Else
                    ' Above b(3), the formula has the form d/(b(8) + (L/r)²). It uses the same Jou
                    ' and method variants as the middle range.
                    PrintLine(FNumPdt, "01  " & Indent & "    L/r = " _
                     & Format(WORyoku(jj).lbr, "0.000") & " ＞ " & WORyoku(jj).b(3))
                    If Jo.Kento方法 = 0 Then
                        If Kento(KNo).Jou = 0 Then
                            PrintLine(FNumPdt, "02  " & Indent & "    σ$Sca$Z= " _
                             & WORyoku(jj).d & "/(" & WORyoku(jj).b(8) & " + (L/r)$U2$Z)" & tugite_moji)

                        Else
                            PrintLine(FNumPdt, "02  " & Indent & "    σ$Sca$Z= " _
                             & "(" & WORyoku(jj).d & "/(" & WORyoku(jj).b(8) & " + (L/r)$U2$Z)) x 1.5" & tugite_moji)
                        End If
                        PrintLine(FNumPdt, "03  " & Indent & "        = " _
                         & Format(WORyoku(jj).sigca / 1000, "0.000(N/mm$U2$Z)"))
                    Else
                        ' Method 1 multiplies the formula by gk(0), and the next line prints the
                        ' final value from sigca/1000.
                        PrintLine(FNumPdt, "02  " & Indent & "    σ$Scyd$Z= " _
                         & Format(WORyoku(jj).gk(0), "0.00") & " x " & WORyoku(jj).d & "/(" & WORyoku(jj).b(8) & " + (L/r)$U2$Z)" & tugite_moji)
                        PrintLine(FNumPdt, "03  " & Indent & "         = " _
                         & Format(WORyoku(jj).sigca / 1000, "0.000(N/mm$U2$Z)"))
                    End If
                End If
            End If
        Next jj

        ' The same value is returned on every path, so callers learn nothing from it.
        Return 0
    End Function
End Module
