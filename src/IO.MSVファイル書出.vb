' Writes one pile-analysis case, selected by KNo, to a comma-separated text file. It has three
' sections: calculation conditions, per-row pile data with a segment table, and section-force
' positions. Values come from the shared module state (Kento, Kui, KP, BubunKui, Dositu_Input,
' KuiDanmenFBf/FAf) and from the pile-head reaction arguments. Every record is a run of Print
' calls, each value followed by a comma, closed by a PrintLine that ends the line, usually with a
' label. The function always returns 0 once the file is closed.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Math
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileIO

Partial Module IO
    'msvファイルの書き出し
    Public Function Write_MSVFile(ByVal KNo As Integer, ByVal KSw As Integer, ByVal DataFileName As String, _
                                  ByVal KuiV0 As Double, ByVal KuiH0 As Double, ByVal KuiM0 As Double, _
                                  ByVal KuiV1 As Double, ByVal KuiH1 As Double, ByVal KuiM1 As Double)
        Dim TD As Double
        Dim YmaxTmp As Double
        Dim i As Integer
        Dim iTmp As Integer
        Dim iMence As Integer
        Dim iJencou As Integer
        Dim iMyXX As Integer
        Dim Dtmp As Double
        Dim ikir As Integer
        Dim den As String
        Dim ijen As Integer

        ' The load state of the chosen case (0 normal, 1 seismic, 2 abnormal, per the label
        ' written below) selects the column used for partial factors, soil input and section
        ' tables.
        iMenCe = Kento(KNo).Jou
        ' The Y of the first point of KP(0) serves as the reference height for the pile-head
        ' thickness and for each row's Y coordinate.
        YmaxTmp = KP(0).PA(0).Y
        den = ","
        ''''''''
        iMyXX = FreeFile()
        ' Output mode replaces any existing file of that name; FreeFile supplies a file number not
        ' already in use.
        FileOpen(iMyXX, DataFileName, OpenMode.Output)

        Dim UpToKuiHead As Double

        PrintLine(iMyXX, "##計算条件##")
        '検討番号
        Print(iMyXX, Format(KNo, "0") & den)
        PrintLine(iMyXX, "検討番号(0～9)")
        '検討方法
        If Kui.KentoPtn <> 1 Then
            Print(iMyXX, Format(Kui.KentoPtn, "0") & den)
        Else
            ' Pattern 1 is shifted by four when the virtual-fixed-point switch is set, so a value
            ' of 1 becomes 5, which matches the "frame [virtual fixed point]" entry of the label;
            ' the other patterns are written unchanged.
            Print(iMyXX, Format(Kui.KentoPtn + Kui.仮想固定点法Sw * 4, "0") & den)
        End If
        PrintLine(iMyXX, "検討方法(0:変位法、1:フレーム、2:チャンの方法、3:C型、4:S型、5:フレーム[仮想固定点])")
        '検討状態
        If iMenCe = 1 Then
            iTmp = 1
        Else
            iTmp = 0
        End If
        Print(iMyXX, Format(iMenCe, "0") & den)
        PrintLine(iMyXX, "検討状態(0:常時、1:地震時、2:異常時)")

        '杭頭高さ標高ghs
        If Kui.BanatuForFrameSw = 0 Then
            ' With the switch off, the thickness is the difference of two levels, for example
            ' TenbaLv 3.5 and YmaxTmp 1.2 give 2.300; otherwise the user value is written as
            ' given.
            UpToKuiHead = TenbaLv - YmaxTmp
        Else
            UpToKuiHead = Kui.BanatuForFrameValue
        End If
        Print(iMyXX, Format(UpToKuiHead, "0.000") & den)
        PrintLine(iMyXX, "上部工厚(m)")
        Print(iMyXX, Format(Kui.JyudanKankaku, "0.000") & den)
        '###杭縦断方向間隔####
        PrintLine(iMyXX, "杭縦断方向間隔(m)")

        ' Each numbered record writes its values first and then a PrintLine that finishes the same
        ' line.
        Print(iMyXX, Format(KP(0).PA(0).Y, "0.000") & den)
        PrintLine(iMyXX, "検討点高さ標高(m)")
        '####杭長#####
        Print(iMyXX, Format(Kento(KNo).KuiLg(0), "0.000") & den)

        '杭の重心位置
        PrintLine(iMyXX, "検討点(X)から杭の重心位置(X)までの距離(m)")
        Print(iMyXX, Format(Kui.Es, "0.000") & den)

        PrintLine(iMyXX, "杭のヤング係数(kN/mm2)")
        Print(iMyXX, Format(Kui.Ec, "0.000") & den)

        PrintLine(iMyXX, "コンクリートのヤング係数(kN/mm2)")
        ' The characteristic reactions are written in the order H, V, M, not in the argument order
        ' V, H, M, so that they match the label.
        Print(iMyXX, Format(KuiH0, "0.000") & den)
        Print(iMyXX, Format(KuiV0, "0.000") & den)
        Print(iMyXX, Format(KuiM0, "0.000") & den)

        PrintLine(iMyXX, "Hk(kN),Vk(kN),Mk=Vk･e(kN・m)(特性値)")
        '####杭頭反力設計用値####
        Print(iMyXX, Format(KuiH1, "0.000") & den)
        Print(iMyXX, Format(KuiV1, "0.000") & den)
        Print(iMyXX, Format(KuiM1, "0.000") & den)
        PrintLine(iMyXX, "Hd(kN),Vd(kN),Md=Vd･e(kN・m)(設計用値)")

        Print(iMyXX, Format(Kui.AlfaofKh4(0), "0.000") & den)
        Print(iMyXX, Format(Kui.AlfaofKh4(1), "0.000") & den)
        Print(iMyXX, Format(Kui.AlfaofKh4(2), "0.000") & den)
        PrintLine(iMyXX, "α(Kh道示4)常時、地震時、異常時")
        Print(iMyXX, Format(Kui.AlfaofKh5(0), "0.000") & den)
        Print(iMyXX, Format(Kui.AlfaofKh5(1), "0.000") & den)
        Print(iMyXX, Format(Kui.AlfaofKh5(2), "0.000") & den)
        PrintLine(iMyXX, "α(Kh道示5)常時、地震時、異常時")
        Print(iMyXX, Format(Kui.XofKh6, "0.000") & den)
        PrintLine(iMyXX, "分母の値X")
        Print(iMyXX, Format(Kui.AType, "0") & den)
        PrintLine(iMyXX, "杭の軸方向バネ定数Kvの係数aの設定方法")
        Print(iMyXX, Format(Kui.Siji_DasetuPtn, "0") & den)
        PrintLine(iMyXX, "打設工法")
        ' When KSw is not 1, unit factors (1.00) are written in place of the BubunKui values,
        ' which are read from rows 3, 7, 8 and 9 of the current state's column.
        If KSw <> 1 Then
            Print(iMyXX, Format(1, "0.00") & den)
            Print(iMyXX, Format(1, "0.00") & den)
            Print(iMyXX, Format(1, "0.00") & den)
            PrintLine(iMyXX, "地盤反力係数の部分係数")
            Print(iMyXX, Format(1, "0.00") & den)
            Print(iMyXX, Format(1, "0.00") & den)
            PrintLine(iMyXX, "断面力に関する部分係数")
        Else
            Print(iMyXX, Format(BubunKui(3, iMenCe), "0.00") & den)
            Print(iMyXX, Format(BubunKui(3, iMenCe), "0.00") & den)
            Print(iMyXX, Format(BubunKui(3, iMenCe), "0.00") & den)
            PrintLine(iMyXX, "地盤反力係数の部分係数")
            Print(iMyXX, Format(BubunKui(7, iMenCe), "0.00") & den)
            Print(iMyXX, Format(BubunKui(8, iMenCe), "0.00") & den)
            Print(iMyXX, Format(BubunKui(9, iMenCe), "0.00") & den)
            PrintLine(iMyXX, "断面力に関する部分係数")
        End If

        PrintLine(iMyXX, "##杭条件##")

        '杭列数
        Print(iMyXX, Format(Kui.RetuN, "0") & den)
        PrintLine(iMyXX, "杭列数")
        ' TD accumulates the pile spacings, so each row's X is the running total; spacings of 2.0
        ' and 2.5 give 2.000 and then 4.500.
        TD = 0
        For i = 0 To Kui.RetuN - 1
            Print(iMyXX, Format(Kui.JyudanKuiHon(i), "0.000") & den)
            PrintLine(iMyXX, "縦断方向の杭本数")
            Print(iMyXX, Format(Kui.MHyouPitch(i), "0.000") & den)
            PrintLine(iMyXX, "モーメント一覧表のピッチ(m)")
            TD = TD + Kui.KuiKankaku(i)
            Print(iMyXX, Format(TD, "0.000") & den)
            Print(iMyXX, Format(YmaxTmp, "0.000") & den)
            ' The tip condition comes from the _H setting for pattern 0 and from the _F setting
            ' for every other pattern.
            If (Kui.KentoPtn = 0) Then
                Print(iMyXX, Format(Kui.SentanPtn_H, "0") & den)
            Else
                Print(iMyXX, Format(Kui.SentanPtn_F, "0") & den)
            End If
            PrintLine(iMyXX, "杭配置X座標(累計m)、杭配置Y座標(DLm)、杭先端条件(0:固定、1:ヒンジ(ピン)、2:自由)")

            Print(iMyXX, Format(Kui.KuiChou(i), "0.000") & den)
            PrintLine(iMyXX, "杭長(m)")

            '杭の傾斜
            Print(iMyXX, Format(Kui.Keisyakaku(i), "0.000") & den)
            PrintLine(iMyXX, "傾斜角(度)")

            Print(iMyXX, Format(Kui.KuiPtn1(i), "0") & den)
            Print(iMyXX, Format(Kui.KuiPtn2(i), "0") & den)
            PrintLine(iMyXX, "本体杭種１、継手杭種２(0：400系、1：490系、2:570系、3:なし[継手杭種２のみ])")

            If Kento(KNo).Hou = 0 Then
                Dtmp = KP(1).PA(0).Y
            Else

                Dtmp = KP(0).PA(0).Y

            End If

            ' The index Kento(KNo).Jou equals iMenCe, so soil data and section tables refer to the
            ' same state.
            Print(iMyXX, Format(Dositu_Input(i, Kento(KNo).Jou).Co基準高, "0.000") & den)
            PrintLine(iMyXX, "粘着力基準高(m)")
            Print(iMyXX, Format(KuiDanmenFBf(i, iMenCe).SouN, "0") & den)
            PrintLine(iMyXX, "杭分割数")
            ' When SouN is 0 the loop body never runs, so neither the header nor any segment rows
            ' are written for that pile row.
            For ikir = 0 To KuiDanmenFBf(i, iMenCe).SouN - 1
                ' The column header is printed once per pile row, just before its first segment.
                If ikir = 0 Then
                    Print(iMyXX, "距離" & den)
                    Print(iMyXX, "層厚" & den)
                    Print(iMyXX, "b前" & den)
                    Print(iMyXX, "b後" & den)
                    Print(iMyXX, "A前" & den)
                    Print(iMyXX, "A後" & den)
                    Print(iMyXX, "Ix前" & den)
                    Print(iMyXX, "Ix後" & den)
                    Print(iMyXX, "継手Sw" & den)
                    Print(iMyXX, "土層Sw" & den)
                    Print(iMyXX, "C0" & den)
                    Print(iMyXX, "粘着力勾配" & den)
                    Print(iMyXX, "KhSw" & den)
                    Print(iMyXX, "N値" & den)
                    Print(iMyXX, "Kh" & den)
                    PrintLine(iMyXX, "変形係数")
                End If

                Print(iMyXX, Format(KuiDanmenFBf(i, iMenCe).SouUe(ikir), "0.000") & den)

                Print(iMyXX, Format(KuiDanmenFBf(i, iMenCe).lz(ikir), "0.000") & den)

                ' Width, area and moment of inertia are written without Format, taking the default
                ' string conversion, and pair the before (FBf) and after (FAf) tables column by
                ' column.
                Print(iMyXX, KuiDanmenFBf(i, iMenCe).d(ikir) & den)
                Print(iMyXX, KuiDanmenFAf(i, iMenCe).d(ikir) & den)
                Print(iMyXX, KuiDanmenFBf(i, iMenCe).a(ikir) & den)
                Print(iMyXX, KuiDanmenFAf(i, iMenCe).a(ikir) & den)

                Print(iMyXX, KuiDanmenFBf(i, iMenCe).I_(ikir) & den)
                Print(iMyXX, KuiDanmenFAf(i, iMenCe).I_(ikir) & den)
                Print(iMyXX, Format(KuiDanmenFBf(i, iMenCe).TugiTeFlg(ikir), "0") & den)
                Print(iMyXX, Format(KuiDanmenFBf(i, iMenCe).DosouFlg(ikir), "0") & den)
                Print(iMyXX, Format(KuiDanmenFBf(i, iMenCe).c0(ikir), "0.000") & den)

                Print(iMyXX, Format(KuiDanmenFBf(i, iMenCe).Ckoubai(ikir), "0.000") & den)

                Print(iMyXX, Format(KuiDanmenFBf(i, iMenCe).KhSw(ikir), "0") & den)
                Print(iMyXX, Format(KuiDanmenFAf(i, iMenCe).nn(ikir), "0.0") & den)
                Print(iMyXX, Format(KuiDanmenFAf(i, iMenCe).Kh(ikir), "0.0") & den)
                ' The deformation modulus is the last column, so PrintLine ends the segment's row.
                PrintLine(iMyXX, Format(KuiDanmenFAf(i, iMenCe).ee(ikir), "0.0"))
            Next
        Next

        '断面力算出位置
        PrintLine(iMyXX, "##断面力算出位置##")
        ' Each pile row gets a count line with a one-based row label, then all its positions on a
        ' single line.
        For ijen = 0 To Kui.RetuN - 1
            Print(iMyXX, Kui.DanmenInputN(ijen) & den)
            PrintLine(iMyXX, CStr(ijen + 1) & "列目No数")
            For iJencou = 0 To Kui.DanmenInputN(ijen) - 1
                ' Only the last position uses PrintLine, so the line ends without a trailing
                ' comma; when the count is 0, no position line is written.
                If iJencou = (Kui.DanmenInputN(ijen) - 1) Then
                    PrintLine(iMyXX, Format(Kui.DanmenInput(ijen, iJencou), "0.000"))
                Else
                    Print(iMyXX, Format(Kui.DanmenInput(ijen, iJencou), "0.000") & den)
                End If

            Next
        Next
        ' Closing the file number flushes the output and frees the number for later FreeFile
        ' calls.
        FileClose(iMyXX)
        Return 0
    End Function

End Module
