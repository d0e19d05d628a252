' Writes the report file GSiji.pdt under Kyo_PATH as a stream of lines. Some lines start with "$"
' and are directives: they name .pfm/.PFM templates, carry headings ("$M0", "$M1", "$M2") or carry
' row counts ("$R"). Each directive is followed by data lines made of a two-digit field code, two
' spaces and a formatted value. Prn支持力 fills the file in four passes over shared state: a formula
' section chosen by Jo.Kento方法, Kui.Siji_DasetuPtn and Kui.KouzaiPtn; a per-condition, per-row
' calculation section from p_ru_uckm_nkbr; an optional 杭重量 section; and a check table for each
' enabled Kento entry. Values are only read from Kui, Jo, BubunKui, Kento and p_ru_uckm_nkbr, and
' the first two loops get their condition index from Get_Jou.
Partial Module PrnKui
    ''' <summary>
    ''' Builds the whole file in one call and returns 0 on every path that reaches the end; errors
    ''' from FileOpen or PrintLine are not caught here and pass to the caller. Every row loop below
    ''' indexes the three-entry Toudan array by row i up to Kui.RetuN - 1, so Kui.RetuN must be at
    ''' most 3.
    ''' </summary>
    Function Prn支持力() As Integer
        Dim Wn As String, FNo As Integer, i As Integer, j As Integer, m As Integer
        ' Jou holds the three condition labels printed as block titles. IKetu records whether a
        ' condition block has been written yet, so the first block can get a different separator
        ' line.
        Dim Jou(2) As String, IKetu As Integer
        ' One row label per row index 0 to 2; an empty entry suppresses the row heading lines in
        ' the calculation and 杭重量 sections.
        Dim Toudan(2) As String
        ' Index of the line within one row's layer list or segment list.
        Dim iRetu As Integer

        ReDim Toudan(2)
        ReDim Jou(2)
        ' Labels are printed verbatim as the title of each condition block and are indexed by the
        ' same j that is passed to Get_Jou.
        Jou(0) = "常時" : Jou(1) = "地震時" : Jou(2) = "異常時"

        ' For KentoPtn 2, 3 or 4 every row label stays empty, so the L2 row headings are skipped
        ' and the check tables print an empty label.
        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Or Kui.KentoPtn = 2 Then
            For i = 0 To 2
                Toudan(i) = ""
            Next
        Else
            ' Any other KentoPtn labels rows by their 1-based number followed by 列目, so index 1
            ' gives "2列目".
            For i = 0 To 2
                Toudan(i) = CStr(i + 1) & "列目"
            Next
        End If
        ' FreeFile supplies an unused file number. OpenMode.Output creates GSiji.pdt or overwrites
        ' an existing copy, so each call replaces the previous report.
        FNo = FreeFile()
        FileOpen(FNo, Kyo_PATH & "\GSiji.pdt", OpenMode.Output)

        ' The first line is the title, the second the file-name stamp, then heading and separator
        ' directives open the formula section.
        PrintLine(FNo, "支持力の検討")
        ' Writes whatever DateTimeforPrn2 returns for the base name of Kyo_FILE, with its
        ' directory and extension stripped.
        PrintLine(FNo, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))
        PrintLine(FNo, "$M0 支持力の検討")
        PrintLine(FNo, "$1  L1.pfm")
        PrintLine(FNo, "$M1 支持力の照査式")
        PrintLine(FNo, "$0  L1.pfm")
        ' Kento方法 0 uses the 安-suffixed formula templates fed from Kui.Ansiji; any other value
        ' uses the 部-suffixed templates fed from BubunKui rows 5 and 6.
        Select Case Jo.Kento方法
            Case 0
                PrintLine(FNo, "$0  PS式001安.PFM")
                PrintLine(FNo, "$0  PS式002安.PFM")
                ' Six values from Kui.Ansiji, row 0 then row 1, columns 0 to 2, go to field codes
                ' 00 through 05 in that order; for example Kui.Ansiji(1, 2) = 2.5 prints as "05
                ' 2.50".
                PrintLine(FNo, "00  " & Format(Kui.Ansiji(0, 0), "0.00"))
                PrintLine(FNo, "01  " & Format(Kui.Ansiji(0, 1), "0.00"))
                PrintLine(FNo, "02  " & Format(Kui.Ansiji(0, 2), "0.00"))
                PrintLine(FNo, "03  " & Format(Kui.Ansiji(1, 0), "0.00"))
                PrintLine(FNo, "04  " & Format(Kui.Ansiji(1, 1), "0.00"))
                PrintLine(FNo, "05  " & Format(Kui.Ansiji(1, 2), "0.00"))
                PrintLine(FNo, "$0  PS式003安.PFM")
                PrintLine(FNo, "$M2 軸方向押し込み支持力")
                ' The template name follows a letter scheme: Siji_DasetuPtn 0 or 1 picks A, 2
                ' picks B, 3 picks C and 4 picks D. KouzaiPtn 0 then adds K and any non-zero value
                ' adds H. A Siji_DasetuPtn outside 0 to 4 writes no template under this heading.
                If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式004AK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式004AH.PFM")
                    End If
                ElseIf Kui.Siji_DasetuPtn = 2 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式004BK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式004BH.PFM")
                    End If
                ElseIf Kui.Siji_DasetuPtn = 3 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式004CK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式004CH.PFM")
                    End If
                ElseIf Kui.Siji_DasetuPtn = 4 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式004DK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式004DH.PFM")
                    End If
                End If
                ' Uses the same letter scheme for the 005 templates, except that pattern 3 has a
                ' single PS式005C template with no K/H variant. Patterns 0 and 1 use a "$1"
                ' directive where the others use "$0".
                PrintLine(FNo, "$M2 軸方向引き抜き支持力")
                If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$1  PS式005AK.PFM")
                    Else
                        PrintLine(FNo, "$1  PS式005AH.PFM")
                    End If
                ElseIf Kui.Siji_DasetuPtn = 2 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式005BK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式005BH.PFM")
                    End If
                ElseIf Kui.Siji_DasetuPtn = 3 Then
                    PrintLine(FNo, "$0  PS式005C.PFM")
                ElseIf Kui.Siji_DasetuPtn = 4 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式005DK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式005DH.PFM")
                    End If
                End If
            Case Else
                PrintLine(FNo, "$0  PS式001部.PFM")
                PrintLine(FNo, "$0  PS式002部.PFM")
                ' BubunKui row 5 goes to codes 00-02 and row 6 to codes 10-12. This differs from
                ' the sequential 00-05 codes of the Ansiji branch, so each branch must match its
                ' own template's field layout.
                PrintLine(FNo, "00  " & Format(BubunKui(5, 0), "0.00"))
                PrintLine(FNo, "01  " & Format(BubunKui(5, 1), "0.00"))
                PrintLine(FNo, "02  " & Format(BubunKui(5, 2), "0.00"))
                PrintLine(FNo, "10  " & Format(BubunKui(6, 0), "0.00"))
                PrintLine(FNo, "11  " & Format(BubunKui(6, 1), "0.00"))
                PrintLine(FNo, "12  " & Format(BubunKui(6, 2), "0.00"))
                PrintLine(FNo, "$0  PS式003部.PFM")
                ' In this branch only patterns 0/1, 2 and 4 have 006 and 007 templates;
                ' Siji_DasetuPtn 3 leaves both this heading and the 周面 heading below without a
                ' template.
                PrintLine(FNo, "$M2 杭の先端抵抗力")
                If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式006AK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式006AH.PFM")
                    End If
                ElseIf Kui.Siji_DasetuPtn = 2 Then
                    If Kui.KouzaiPtn = 0 Then
                        ' Pattern 2 uses a "$1" directive for its 006 templates, while the other
                        ' 006 and 007 templates use "$0".
                        PrintLine(FNo, "$1  PS式006BK.PFM")
                    Else
                        PrintLine(FNo, "$1  PS式006BH.PFM")
                    End If
                ElseIf Kui.Siji_DasetuPtn = 4 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式006DK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式006DH.PFM")
                    End If
                End If
                PrintLine(FNo, "$M2 杭の周面抵抗力")
                If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式007AK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式007AH.PFM")
                    End If
                ElseIf Kui.Siji_DasetuPtn = 2 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式007BK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式007BH.PFM")
                    End If
                ElseIf Kui.Siji_DasetuPtn = 4 Then
                    If Kui.KouzaiPtn = 0 Then
                        PrintLine(FNo, "$0  PS式007DK.PFM")
                    Else
                        PrintLine(FNo, "$0  PS式007DH.PFM")
                    End If
                End If
        End Select
        ' Resetting IKetu means that in the loop below only the first condition found gets the "$0
        ' L1.pfm" separator, and later conditions get "$1  L1.pfm".
        IKetu = 0
        ' The section heading wording follows Kento方法: 0 names the 極限支持力 calculation and any other
        ' value the 先端/周面 resistance calculation.
        If Jo.Kento方法 = 0 Then
            PrintLine(FNo, "$M1 杭の極限支持力の算定")
        Else
            PrintLine(FNo, "$M1 杭の先端抵抗力・周面抵抗力の算定")
        End If
        PrintLine(FNo, "$1  L1.pfm")
        ' Wn is the placeholder printed instead of a number wherever a layer value is excluded or
        ' below its threshold.
        Wn = "---"
        ' j walks the three condition labels. Get_Jou maps each label to a first index m into
        ' p_ru_uckm_nkbr, and a negative result skips that condition entirely.
        For j = 0 To 2
            m = Get_Jou(j)
            If m >= 0 Then
                If IKetu = 0 Then
                    PrintLine(FNo, "$0  L1.pfm") : IKetu = 1
                Else
                    PrintLine(FNo, "$1  L1.pfm")
                End If
                PrintLine(FNo, "00  " & Jou(j))
                ' Each row's data for the current condition is read from p_ru_uckm_nkbr(m, i).
                For i = 0 To Kui.RetuN - 1
                    ' The number after "$R" is 5 plus the row's layer count plus 1; a row with n =
                    ' 4 layers writes "$R  10".
                    PrintLine(FNo, "$R  " & CStr(5 + p_ru_uckm_nkbr(m, i).n + 1))
                    If Toudan(i) <> "" Then
                        PrintLine(FNo, "$0  L2.pfm")
                        PrintLine(FNo, "01   " & Toudan(i))
                    End If
                    PrintLine(FNo, "$0  L1.pfm")
                    ' Caption code 00 follows Kento方法: 0 gives 極限支持力諸元 and any other value
                    ' 周面抵抗力諸元.
                    If Jo.Kento方法 = 0 Then
                        PrintLine(FNo, "00    極限支持力諸元")
                    Else
                        PrintLine(FNo, "00    周面抵抗力諸元")
                    End If
                    ' The column header and the two formula captions depend on the pattern.
                    ' Patterns 0/1 and 2 share PCL表HABC and differ only in the coefficient of the
                    ' second caption; patterns 3 and 4 share PCL表HD and use the 10N and 8N
                    ' captions.
                    If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                        PrintLine(FNo, "$0  PCL表HABC.PFM")
                        PrintLine(FNo, "00  2N$Si$ZL$Si$Z")
                        PrintLine(FNo, "01  C$Sai$ZL$Si$Z")
                    ElseIf Kui.Siji_DasetuPtn = 2 Then
                        PrintLine(FNo, "$0  PCL表HABC.PFM")
                        PrintLine(FNo, "00  2N$Si$ZL$Si$Z")
                        PrintLine(FNo, "01  0.8C$Sai$ZL$Si$Z")
                    ElseIf Kui.Siji_DasetuPtn = 3 Then
                        PrintLine(FNo, "$0  PCL表HD.PFM")
                        PrintLine(FNo, "00  2N$Ssi$ZL$Si$Z")
                        PrintLine(FNo, "01  10N$Sci$ZL$Si$Z")
                    ElseIf Kui.Siji_DasetuPtn = 4 Then
                        PrintLine(FNo, "$0  PCL表HD.PFM")
                        PrintLine(FNo, "00  2N$Ssi$ZL$Si$Z")
                        PrintLine(FNo, "01  8N$Sci$ZL$Si$Z")
                    End If
                    ' Writes one PCL表B line per layer: code 00 is the 1-based layer number, 01 is
                    ' li to three decimals, 06 is a ○ or × mark from f_sw, and 02-05 hold the two
                    ' value/product pairs.
                    For iRetu = 0 To p_ru_uckm_nkbr(m, i).n - 1
                        PrintLine(FNo, "$0  PCL表B.PFM")
                        PrintLine(FNo, "00  " & CStr(iRetu + 1))
                        PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).li(iRetu), "0.000"))
                        ' Only f_sw = 1 prints ○ and the stored values. Any other f_sw prints ×
                        ' and dashes in all four value fields, whatever the stored values are.
                        If p_ru_uckm_nkbr(m, i).f_sw(iRetu) = 1 Then
                            PrintLine(FNo, "06  ○")
                            ' An nvi below 0.1 prints dashes for both nvi and nvili. With nvi =
                            ' 12.34 and nvili = 61.7 the lines are "02  12.3" and "03  61.7".
                            If p_ru_uckm_nkbr(m, i).nvi(iRetu) < 0.1 Then
                                PrintLine(FNo, "02  " & Wn)
                                PrintLine(FNo, "03  " & Wn)
                            Else
                                PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).nvi(iRetu), "0.0"))
                                PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).nvili(iRetu), "0.0"))
                            End If
                            ' A cai below 0.001 prints dashes. Otherwise pattern 4 prints cai to
                            ' one decimal and every other pattern to three, so cai = 0.0456 shows
                            ' as "0.046", or "0.0" under pattern 4.
                            If p_ru_uckm_nkbr(m, i).cai(iRetu) < 0.001 Then
                                PrintLine(FNo, "04  " & Wn)
                                PrintLine(FNo, "05  " & Wn)
                            Else
                                If Kui.Siji_DasetuPtn = 4 Then
                                    PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).cai(iRetu), "0.0"))
                                    PrintLine(FNo, "05  " & Format(p_ru_uckm_nkbr(m, i).caili(iRetu), "0.0"))
                                Else
                                    PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).cai(iRetu), "0.000"))
                                    PrintLine(FNo, "05  " & Format(p_ru_uckm_nkbr(m, i).caili(iRetu), "0.0"))
                                End If
                            End If
                        Else
                            PrintLine(FNo, "06  ×")
                            PrintLine(FNo, "02  " & Wn)
                            PrintLine(FNo, "03  " & Wn)
                            PrintLine(FNo, "04  " & Wn)
                            PrintLine(FNo, "05  " & Wn)
                        End If
                    Next iRetu
                    ' The 計 row prints ru(2) and ru(3) under codes 03 and 05, the same codes as
                    ' the per-layer nvili and caili columns.
                    PrintLine(FNo, "$0  PCL表B.PFM")
                    PrintLine(FNo, "00  計")
                    PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                    PrintLine(FNo, "05  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                    ' The detail block after the table depends on the pattern: 0/1 writes the 打込
                    ' templates, 2 the 中堀 templates, 3 the 埋込 template, and 4 reuses the 中堀
                    ' templates with its own constants.
                    If Kui.Siji_DasetuPtn = 0 Or Kui.Siji_DasetuPtn = 1 Then
                        If Jo.Kento方法 = 0 Then
                            If Kui.KouzaiPtn = 0 Then
                                ' sw2 = 0 selects the 砂 template variant and any other value the 粘
                                ' variant. sw2 also decides below whether the ※N note line and the
                                ' PSN単 block are written.
                                If p_ru_uckm_nkbr(m, i).sw2 = 0 Then
                                    PrintLine(FNo, "$0  PS打込RuK+砂.PFM")
                                Else
                                    PrintLine(FNo, "$0  PS打込RuK+粘.PFM")
                                End If
                            Else
                                If p_ru_uckm_nkbr(m, i).sw2 = 0 Then
                                    PrintLine(FNo, "$0  PS打込RuH+砂.PFM")
                                Else
                                    PrintLine(FNo, "$0  PS打込RuH+粘.PFM")
                                End If
                            End If
                            PrintLine(FNo, "99  )・U")
                            ' String.Format pads to a fixed width: {0,7:0.00000} right-aligns in 7
                            ' characters, {0,-9:0.000} left-aligns in 9, and {0,9:0.000}
                            ' right-aligns in 9. So Ap(1) = 0.126 is written once as "0.126    "
                            ' (code 01) and once as "    0.126" (code 10).
                            PrintLine(FNo, "00  " & String.Format("{0,7:0.00000}", p_ru_uckm_nkbr(m, i).BB(1)))
                            PrintLine(FNo, "01  " & String.Format("{0,-9:0.000}", p_ru_uckm_nkbr(m, i).Ap(1)))
                            PrintLine(FNo, "10  " & String.Format("{0,9:0.000}", p_ru_uckm_nkbr(m, i).Ap(1)))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).sntn_N, "0.0"))
                            PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).hikn_N, "0.0"))
                            PrintLine(FNo, "40  " & Format(p_ru_uckm_nkbr(m, i).Cp, "0.000"))
                            PrintLine(FNo, "04  " & String.Format("{0,5:0.00}", p_ru_uckm_nkbr(m, i).sjsn_N))
                            PrintLine(FNo, "30  " & Format(p_ru_uckm_nkbr(m, i).Ualph, "0.00"))
                            PrintLine(FNo, "05  " & String.Format("{0,7:0.000}", p_ru_uckm_nkbr(m, i).U(1)))
                            PrintLine(FNo, "06  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                            PrintLine(FNo, "07  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                            ' Code 08 is the sum ru(5) + ru(6); with ru(5) = 1200.0 and ru(6) =
                            ' 350.5 it prints as " 1550.500" in width 9. The following Ru- block
                            ' prints ru(6) alone.
                            PrintLine(FNo, "08  " & String.Format("{0,9:0.000}", p_ru_uckm_nkbr(m, i).ru(5) + p_ru_uckm_nkbr(m, i).ru(6)))
                            PrintLine(FNo, "20  " & Format(p_ru_uckm_nkbr(m, i).HH(1), "0.00000"))
                            PrintLine(FNo, "21  " & Format(p_ru_uckm_nkbr(m, i).HB(1), "0.00000"))
                            ' The note line is written only when Siji_N1N2Ptn and sw2 are both 0.
                            If Kui.Siji_N1N2Ptn = 0 And p_ru_uckm_nkbr(m, i).sw2 = 0 Then
                                PrintLine(FNo, "$0  L2.pfm")
                                PrintLine(FNo, "01      ※N$S1$Z,N$S2$Zと土層のN値に関連はありません")
                            End If
                            ' The Ru- block repeats BB(1), U(1), ru(2), ru(3), HH(1) and HB(1),
                            ' but reports only ru(6) under code 04.
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FNo, "$0  PS打込RuK-.PFM")
                            Else
                                PrintLine(FNo, "$0  PS打込RuH-.PFM")
                            End If
                            PrintLine(FNo, "99  )・U")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).BB(1), "0.00000"))
                            PrintLine(FNo, "01  " & String.Format("{0,7:0.000}", p_ru_uckm_nkbr(m, i).U(1)))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                            PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                            PrintLine(FNo, "04  " & String.Format("{0,9:0.000}", p_ru_uckm_nkbr(m, i).ru(6)))
                            PrintLine(FNo, "20  " & Format(p_ru_uckm_nkbr(m, i).HH(1), "0.00000"))
                            PrintLine(FNo, "21  " & Format(p_ru_uckm_nkbr(m, i).HB(1), "0.00000"))
                        Else
                            ' For a non-zero Kento方法, patterns 0/1 print Rp and Rf separately
                            ' instead of the combined Ru blocks. The order is the 閉塞率 value Ualph,
                            ' the Ap and U blocks, then Rp with ru(5) and Rf with ru(6).
                            If p_ru_uckm_nkbr(m, i).sw2 = 0 Then
                                PrintLine(FNo, "$0  PS打込Rp砂.PFM")
                            Else
                                PrintLine(FNo, "$0  PS打込Rp粘.PFM")
                            End If
                            PrintLine(FNo, "$0  PS閉塞率単.pfm")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).Ualph, "0.00"))
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FNo, "$0  PSAP単K.PFM")
                            Else
                                PrintLine(FNo, "$0  PSAP単H.PFM")
                            End If
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).BB(1), "0.00000"))
                            PrintLine(FNo, "10  " & Format(p_ru_uckm_nkbr(m, i).HH(1), "0.00000"))
                            PrintLine(FNo, "11  " & Format(p_ru_uckm_nkbr(m, i).HB(1), "0.00000"))
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                            ' PSN単 with sntn_N, hikn_N and sjsn_N is written only for sw2 = 0; for
                            ' other sw2 values these three values do not appear in this branch.
                            If p_ru_uckm_nkbr(m, i).sw2 = 0 Then
                                PrintLine(FNo, "$0  PSN単.pfm")
                                PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).sntn_N, "0.0"))
                                PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).hikn_N, "0.0"))
                                PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).sjsn_N, "0.00"))
                            End If
                            If Kui.KouzaiPtn = 0 Then
                                PrintLine(FNo, "$0  PS周長単K.PFM")
                            Else
                                PrintLine(FNo, "$0  PS周長単H.PFM")
                            End If
                            PrintLine(FNo, "20  U")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).BB(1), "0.00000"))
                            PrintLine(FNo, "10  " & Format(p_ru_uckm_nkbr(m, i).HH(1), "0.00000"))
                            PrintLine(FNo, "11  " & Format(p_ru_uckm_nkbr(m, i).HB(1), "0.00000"))
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                            PrintLine(FNo, "$0  PSRp単.PFM")
                            ' The Rp block's codes 00 and 01 are a fixed 300 with sjsn_N for sw2 =
                            ' 0, or a fixed 6 with Cp otherwise. Codes 02-04 hold Ap(1), Ualph and
                            ' ru(5) in both cases.
                            If p_ru_uckm_nkbr(m, i).sw2 = 0 Then
                                PrintLine(FNo, "00  300")
                                PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).sjsn_N, "0.00"))
                                PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                                PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).Ualph, "0.00"))
                                PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).ru(5), "0.000"))
                            Else
                                PrintLine(FNo, "00  6")
                                PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).Cp, "0.000"))
                                PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                                PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).Ualph, "0.00"))
                                PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).ru(5), "0.000"))
                            End If
                            If Kui.Siji_N1N2Ptn = 0 And p_ru_uckm_nkbr(m, i).sw2 = 0 Then
                                PrintLine(FNo, "$0  L2.pfm")
                                PrintLine(FNo, "01      ※N$S1$Z,N$S2$Zと土層のN値に関連はありません")
                            End If
                            PrintLine(FNo, "$0  PSRf単.PFM")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                            PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).ru(6), "0.000"))
                        End If
                    ElseIf Kui.Siji_DasetuPtn = 2 Then
                        ' Houshiki is indexed directly by Kui.Siji_NakahoriPtn, so that value must
                        ' be 0 to 5. Anything else raises IndexOutOfRangeException before any 中堀
                        ' line is written.
                        Dim Houshiki(5) As String
                        Houshiki(0) = "最終打撃方式"
                        Houshiki(1) = "セメントミルク噴出撹拌方式(砂層)"
                        Houshiki(2) = "セメントミルク噴出撹拌方式(砂礫層)"
                        Houshiki(3) = "コンクリート打設方式(砂礫層及び砂層)"
                        Houshiki(4) = "コンクリート打設方式(良質な砂礫層)"
                        Houshiki(5) = "コンクリート打設方式(硬質粘性土層)"
                        PrintLine(FNo, "$0  L3.pfm")
                        PrintLine(FNo, "01      q" & "$Sd" & "$Z : " & Houshiki(Kui.Siji_NakahoriPtn))
                        ' NakahoriPtn 0 prints divA, aveN and ru(0). Patterns 1 and 2 share
                        ' PS中堀001BC and differ only in the constant 150 or 200 in code 10.
                        ' Patterns 3 and 4 share PS中堀001DE with ru(0) alone, and pattern 5 prints
                        ' qu and ru(0).
                        If Kui.Siji_NakahoriPtn = 0 Then
                            PrintLine(FNo, "$0  PS中堀001A.pfm")
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).divA, "0.00"))
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).aveN, "0.0"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).ru(0), "0.0"))
                        ElseIf Kui.Siji_NakahoriPtn = 1 Then
                            PrintLine(FNo, "$0  PS中堀001BC.pfm")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).aveN, "0.0"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).ru(0), "0.0"))
                            PrintLine(FNo, "10  150")
                        ElseIf Kui.Siji_NakahoriPtn = 2 Then
                            PrintLine(FNo, "$0  PS中堀001BC.pfm")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).aveN, "0.0"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).ru(0), "0.0"))
                            PrintLine(FNo, "10  200")
                        ElseIf Kui.Siji_NakahoriPtn = 3 Or Kui.Siji_NakahoriPtn = 4 Then
                            PrintLine(FNo, "$0  PS中堀001DE.pfm")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).ru(0), "0.0"))
                        ElseIf Kui.Siji_NakahoriPtn = 5 Then
                            PrintLine(FNo, "$0  PS中堀001F.pfm")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).qu, "0.00"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).ru(0), "0.0"))
                        End If
                        ' The area and perimeter blocks write BB(1), HH(1) and HB(1) under codes
                        ' 00/10/11, then Ap(1) or U(1) under 01. The same layout is used in the
                        ' 0/1, 3 and 4 branches.
                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(FNo, "$0  PSAP単K.PFM")
                        Else
                            PrintLine(FNo, "$0  PSAP単H.PFM")
                        End If
                        PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).BB(1), "0.00000"))
                        PrintLine(FNo, "10  " & Format(p_ru_uckm_nkbr(m, i).HH(1), "0.00000"))
                        PrintLine(FNo, "11  " & Format(p_ru_uckm_nkbr(m, i).HB(1), "0.00000"))
                        PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(FNo, "$0  PS周長単K.PFM")
                        Else
                            PrintLine(FNo, "$0  PS周長単H.PFM")
                        End If
                        PrintLine(FNo, "20  U")
                        PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).BB(1), "0.00000"))
                        PrintLine(FNo, "10  " & Format(p_ru_uckm_nkbr(m, i).HH(1), "0.00000"))
                        PrintLine(FNo, "11  " & Format(p_ru_uckm_nkbr(m, i).HB(1), "0.00000"))
                        PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                        ' Kento方法 0 prints the combined Ru+ block (ru(0), Ap, U, ru(2), ru(3),
                        ' ru(5) + ru(6)) and the Ru- block (ru(6) only); otherwise Rp gets ru(5)
                        ' and Rf gets ru(6). The formula text goes in code 10 with the same $S/$Z
                        ' markers used in the other captions.
                        If Jo.Kento方法 = 0 Then
                            PrintLine(FNo, "$0  PS中堀Ru+.PFM")
                            PrintLine(FNo, "10  R" & "$Su" & "$Z = q" & "$Sd" & "$ZA" & "$Sp" & "$Z + U(Σ2N" & "$Si$ZL$Si$Z + Σ0.8C$Sai$ZL$Si$Z)")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).ru(0), "0.0"))
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                            PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                            PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                            PrintLine(FNo, "05  " & Format(p_ru_uckm_nkbr(m, i).ru(5) + p_ru_uckm_nkbr(m, i).ru(6), "0.000"))
                            PrintLine(FNo, "$0  PS中堀Ru-.PFM")
                            PrintLine(FNo, "10  R" & "$Su" & "$Z =  U(Σ2N" & "$Si$ZL$Si$Z + Σ0.8C$Sai$ZL$Si$Z)")
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                            PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                            PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).ru(6), "0.000"))
                        Else
                            PrintLine(FNo, "$0  PS中堀Rp.PFM")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).ru(0), "0.0"))
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                            PrintLine(FNo, "05  " & Format(p_ru_uckm_nkbr(m, i).ru(5), "0.000"))
                            PrintLine(FNo, "$0  PS中堀Rf.PFM")
                            PrintLine(FNo, "10  R" & "$Sf" & "$Z =  U(Σ2N" & "$Si$ZL$Si$Z + Σ0.8C$Sai$ZL$Si$Z)")
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                            PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                            PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).ru(6), "0.000"))
                        End If
                    ElseIf Kui.Siji_DasetuPtn = 3 Then
                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(FNo, "$0  PSAP単K.PFM")
                        Else
                            PrintLine(FNo, "$0  PSAP単H.PFM")
                        End If
                        PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).BB(1), "0.00000"))
                        PrintLine(FNo, "10  " & Format(p_ru_uckm_nkbr(m, i).HH(1), "0.00000"))
                        PrintLine(FNo, "11  " & Format(p_ru_uckm_nkbr(m, i).HB(1), "0.00000"))
                        PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(FNo, "$0  PS周長単K.PFM")
                        Else
                            PrintLine(FNo, "$0  PS周長単H.PFM")
                        End If
                        ' Pattern 3 labels the perimeter block with ψ in code 20, where the other
                        ' patterns use U.
                        PrintLine(FNo, "20  ψ")
                        PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).BB(1), "0.00000"))
                        PrintLine(FNo, "10  " & Format(p_ru_uckm_nkbr(m, i).HH(1), "0.00000"))
                        PrintLine(FNo, "11  " & Format(p_ru_uckm_nkbr(m, i).HB(1), "0.00000"))
                        PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                        ' A single PS埋込Ru+- block carries both totals. Code 07 is ru(5) + ru(6)
                        ' and code 08 is ru(6) alone, with a fixed 200 in code 00 and η, aveN,
                        ' Ap(1), ru(2), ru(3) and U(1) in between.
                        PrintLine(FNo, "$0  PS埋込Ru+-.PFM")
                        PrintLine(FNo, "00  200")
                        PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).η, "0.00"))
                        PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).aveN, "0.0"))
                        PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                        PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                        PrintLine(FNo, "05  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                        PrintLine(FNo, "06  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                        PrintLine(FNo, "07  " & Format(p_ru_uckm_nkbr(m, i).ru(5) + p_ru_uckm_nkbr(m, i).ru(6), "0.000"))
                        PrintLine(FNo, "08  " & Format(p_ru_uckm_nkbr(m, i).ru(6), "0.000"))
                    ElseIf Kui.Siji_DasetuPtn = 4 Then
                        ' Pattern 4 starts with an extra L1 separator and reuses the PS中堀001BC
                        ' template, with the constant 60 in code 10 instead of 150 or 200.
                        PrintLine(FNo, "$0  L1.pfm")
                        PrintLine(FNo, "$0  PS中堀001BC.pfm")
                        PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).aveN, "0.0"))
                        PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).ru(0), "0.0"))
                        PrintLine(FNo, "10  60")
                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(FNo, "$0  PSAP単K.PFM")
                        Else
                            PrintLine(FNo, "$0  PSAP単H.PFM")
                        End If
                        PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).BB(1), "0.00000"))
                        PrintLine(FNo, "10  " & Format(p_ru_uckm_nkbr(m, i).HH(1), "0.00000"))
                        PrintLine(FNo, "11  " & Format(p_ru_uckm_nkbr(m, i).HB(1), "0.00000"))
                        PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(FNo, "$0  PS周長単K.PFM")
                        Else
                            PrintLine(FNo, "$0  PS周長単H.PFM")
                        End If
                        PrintLine(FNo, "20  U")
                        PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).BB(1), "0.00000"))
                        PrintLine(FNo, "10  " & Format(p_ru_uckm_nkbr(m, i).HH(1), "0.00000"))
                        PrintLine(FNo, "11  " & Format(p_ru_uckm_nkbr(m, i).HB(1), "0.00000"))
                        PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                        ' Uses the same Ru+/Ru- and Rp/Rf split as pattern 2, but the formula
                        ' captions use the 2N and 8N coefficients that match the PCL表HD header
                        ' written for this pattern.
                        If Jo.Kento方法 = 0 Then
                            PrintLine(FNo, "$0  PS中堀Ru+.PFM")
                            PrintLine(FNo, "10  R" & "$Su" & "$Z = q" & "$Sd" & "$ZA" & "$Sp" & "$Z + U(Σ2N" & "$Ssi$ZL$Si$Z + Σ8N$Sci$ZL$Si$Z)")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).ru(0), "0.0"))
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                            PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                            PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                            PrintLine(FNo, "05  " & Format(p_ru_uckm_nkbr(m, i).ru(5) + p_ru_uckm_nkbr(m, i).ru(6), "0.000"))
                            PrintLine(FNo, "$0  PS中堀Ru-.PFM")
                            PrintLine(FNo, "10  R" & "$Su" & "$Z =  U(Σ2N" & "$Ssi$ZL$Si$Z + Σ8N$Sci$ZL$Si$Z)")
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                            PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                            PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).ru(6), "0.000"))
                        Else
                            PrintLine(FNo, "$0  PS中堀Rp.PFM")
                            PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(m, i).ru(0), "0.0"))
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).Ap(1), "0.000"))
                            PrintLine(FNo, "05  " & Format(p_ru_uckm_nkbr(m, i).ru(5), "0.000"))
                            PrintLine(FNo, "$0  PS中堀Rf.PFM")
                            PrintLine(FNo, "10  R" & "$Sf" & "$Z =  U(Σ2N" & "$Ssi$ZL$Si$Z + Σ8N$Sci$ZL$Si$Z)")
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m, i).U(1), "0.000"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m, i).ru(2), "0.0"))
                            PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m, i).ru(3), "0.0"))
                            PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m, i).ru(6), "0.000"))
                        End If
                    End If
                Next i
            End If
        Next j
        '腐食前後杭重量
        If Kui.Siji_KuiWInputSw = 0 Then
            ' Siji_KuiWAutoSW 0 to 2 pick the first three headings; every other value, not only 3,
            ' gets the last heading.
            If Kui.Siji_KuiWAutoSW = 0 Then
                PrintLine(FNo, "$M1 杭重量の算定(腐食前)")
            ElseIf Kui.Siji_KuiWAutoSW = 1 Then
                PrintLine(FNo, "$M1 杭重量の算定(腐食後)")
            ElseIf Kui.Siji_KuiWAutoSW = 2 Then
                PrintLine(FNo, "$M1 浮力を考慮した杭重量の算定(腐食前)")
            Else
                PrintLine(FNo, "$M1 浮力を考慮した杭重量の算定(腐食後)")
            End If
            PrintLine(FNo, "$1  L1.pfm")
            ' p works like IKetu above: the first condition found gets one L1 separator, and each
            ' later one gets two.
            Dim p As Integer = 0, j2 As Integer, m2 As Integer
            For j2 = 0 To 2
                m2 = Get_Jou(j2)
                If m2 >= 0 Then
                    If p = 0 Then
                        p = 1
                    Else
                        PrintLine(FNo, "$0  L1.pfm")
                    End If
                    PrintLine(FNo, "$0  L1.pfm")
                    PrintLine(FNo, "00  " & Jou(j2))
                    For i = 0 To Kui.RetuN - 1
                        ' The row count is 2 + segment count + 1 + 1, so a row with KuiWSouN = 3
                        ' writes "$R  7".
                        PrintLine(FNo, "$R  " & CStr(2 + p_ru_uckm_nkbr(m2, i).KuiWSouN + 1 + 1))
                        If Toudan(i) <> "" Then
                            PrintLine(FNo, "$0  L2.pfm")
                            ' For Siji_KuiWAutoSW 0 or 1 the row heading is the label alone. For
                            ' any other value it also shows GetFDL(m2, 7 + i) to three decimals
                            ' with "m", so row 0 passes 7, row 1 passes 8 and row 2 passes 9.
                            If Kui.Siji_KuiWAutoSW = 0 Or Kui.Siji_KuiWAutoSW = 1 Then '腐食前、食後
                                PrintLine(FNo, "01   " & Toudan(i))
                            Else
                                PrintLine(FNo, "01   " & Toudan(i) & "  浮力水位 = " & Format(GetFDL(m2, 7 + i), "0.000") & "m")
                            End If
                        End If
                        PrintLine(FNo, "$0  PS杭WH.PFM")
                        ' Writes one PS杭WB line per segment, with KuiWG, KuiWA to five decimals,
                        ' KuiWL and KuiWGAL. The 計 line then prints KuiWSumLCheck and KuiWSumW
                        ' under codes 03 and 04, the KuiWL and KuiWGAL columns.
                        For iRetu = 0 To p_ru_uckm_nkbr(m2, i).KuiWSouN - 1
                            PrintLine(FNo, "$0  PS杭WB.PFM")
                            PrintLine(FNo, "00  " & CStr(iRetu + 1))
                            PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(m2, i).KuiWG(iRetu), "0.000"))
                            PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(m2, i).KuiWA(iRetu), "0.00000"))
                            PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m2, i).KuiWL(iRetu), "0.000"))
                            PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m2, i).KuiWGAL(iRetu), "0.000"))
                        Next iRetu
                        PrintLine(FNo, "$0  PS杭WB.PFM")
                        PrintLine(FNo, "00  計")
                        PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(m2, i).KuiWSumLCheck, "0.000"))
                        PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(m2, i).KuiWSumW, "0.000"))
                    Next i
                End If
            Next j2
        End If

        PrintLine(FNo, "$M1 支持力の照査")
        PrintLine(FNo, "$1  L0.pfm")
        Dim n As Integer = 0
        ' Unlike the two loops above, this loop runs over the ten Kento entries and uses j itself
        ' as the first index of p_ru_uckm_nkbr, without Get_Jou. Only entries with a non-zero Sw
        ' are printed.
        For j = 0 To 9
            If Kento(j).Sw <> 0 Then
                Dim msw As Integer = 0
                ' msw = 1 selects the longer PSijiWG row. It needs Kento方法 to be exactly 1 (not
                ' just non-zero), Kento(j).Jou = 1 and KuiChk() returning 1. Because And does not
                ' short-circuit, KuiChk() is called for every enabled entry even when the first
                ' two tests fail.
                If Jo.Kento方法 = 1 And Kento(j).Jou = 1 And KuiChk() = 1 Then
                    msw = 1
                End If
                ' The row count is 5 + 2 per row + 1 + 1, so Kui.RetuN = 2 writes "$R  11".
                PrintLine(FNo, "$R  " & CStr(5 + Kui.RetuN * 2 + 1 + 1))
                PrintLine(FNo, "$0  L1.pfm")
                PrintLine(FNo, "$M2 " & Kento(j).Name)
                PrintLine(FNo, "$0  L1.pfm")
                ' With msw = 0 each row prints only KuiWSumW; with msw = 1 it also prints Nd1,
                ' gsec to two decimals, and Nd2.
                For i = 0 To Kui.RetuN - 1
                    If msw = 0 Then
                        PrintLine(FNo, "$0  PSijiW1.PFM")
                        PrintLine(FNo, "10  " & Toudan(i))
                        PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(j, i).KuiWSumW, "0.000"))
                    Else
                        PrintLine(FNo, "$0  PSijiWG.PFM")
                        PrintLine(FNo, "10  " & Toudan(i))
                        PrintLine(FNo, "00  " & Format(p_ru_uckm_nkbr(j, i).KuiWSumW, "0.000"))
                        PrintLine(FNo, "01  " & Format(p_ru_uckm_nkbr(j, i).Nd1, "0.000"))
                        PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(j, i).gsec, "0.00"))
                        PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(j, i).Nd2, "0.000"))
                    End If
                Next i
                PrintLine(FNo, "$0  L1.pfm")
                ' Kento方法 0 uses the PSHnt表安HD header for pattern 3 and PSHnt表安HA for all others.
                ' Any other Kento方法 uses PSHnt表部H regardless of pattern, and the row template is
                ' PSHnt表安B in every case.
                If Jo.Kento方法 = 0 Then
                    If Kui.Siji_DasetuPtn = 3 Then
                        PrintLine(FNo, "$0  PSHnt表安HD.PFM")
                    Else
                        PrintLine(FNo, "$0  PSHnt表安HA.PFM")
                    End If
                Else
                    PrintLine(FNo, "$0  PSHnt表部H.PFM")
                End If
                For i = 0 To Kui.RetuN - 1
                    PrintLine(FNo, "$0  PSHnt表安B.PFM")
                    PrintLine(FNo, "00  " & Toudan(i))
                    ' sw1 = 0 labels the row 押込 and prints ru(5) + ru(6); any other value labels
                    ' it 引抜 and prints ru(6) alone, the same split as the Ru+ and Ru- blocks
                    ' above.
                    If p_ru_uckm_nkbr(j, i).sw1 = 0 Then
                        PrintLine(FNo, "01  押込")
                        PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(j, i).ru(5) + p_ru_uckm_nkbr(j, i).ru(6), "0.000"))
                    Else
                        PrintLine(FNo, "01  引抜")
                        PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(j, i).ru(6), "0.000"))
                    End If
                    PrintLine(FNo, "02  " & Format(p_ru_uckm_nkbr(j, i).ru(7), "0.000"))
                    ' F, ru(8), Nd2 and ru(11) follow under codes 03 to 06.
                    PrintLine(FNo, "03  " & Format(p_ru_uckm_nkbr(j, i).F, "0.00"))
                    PrintLine(FNo, "04  " & Format(p_ru_uckm_nkbr(j, i).ru(8), "0.000"))
                    PrintLine(FNo, "05  " & Format(p_ru_uckm_nkbr(j, i).Nd2, "0.000"))
                    PrintLine(FNo, "06  " & Format(p_ru_uckm_nkbr(j, i).ru(11), "0.000"))
                    ' N_W is printed as its magnitude, so -250.5 and 250.5 both appear as
                    ' "250.500".
                    PrintLine(FNo, "07  " & Format(Math.Abs(p_ru_uckm_nkbr(j, i).N_W), "0.000"))
                    ' Only Hnt = 0 prints OUT; any non-zero Hnt prints OK.
                    If p_ru_uckm_nkbr(j, i).Hnt = 0 Then
                        PrintLine(FNo, "08  OUT")
                    Else
                        PrintLine(FNo, "08  OK")
                    End If
                Next i
            End If
        Next j

        ' The file is closed only here, after all four sections have been written.
        FileClose(FNo)
        Return 0
    End Function
End Module
