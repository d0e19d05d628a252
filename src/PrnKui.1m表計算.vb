' Computes, for one case, the stress input for every pile row. Each row's section data is copied
' into a working structure. From it the code fills three result groups: one for the whole length
' (ORyokuAll), one per segment (ORyoku1) and one at the joint (OryokuTugi). Each group gets a
' depth range, the largest absolute moment, a length, a section radius r and the ratio lbr. Each
' group is then handed to set_strs or set_strs_hs. The filled structure is written back into
' Hensu.KuiDanmenCal.
Partial Module PrnKui
    ''' <summary>
    ''' KNo indexes both Hensu.KuiDanmenCal and Hensu.Kento, and WTSw picks the Beta entry used for
    ''' zktl. The return value is always 0; the results live only in the copied-back structures.
    ''' </summary>
    Public Function Cal1m表(ByVal KNo As Integer, ByVal WTSw As Integer)
        Dim ad = 0

        Dim i, kuiNo, Ziban As Integer
        Dim A, ix, sy, Mmax As Double
        Dim ano As Integer
        Dim ix_ As Integer
        Dim ZZ As Double
        Dim Curve As Kyo構造体.KuiDanmenPara

        ' ad is 0, so every row from 0 to RetuN-1 is processed.
        For kuiNo = ad To Hensu.Kui.RetuN - 1
            Ziban = 1
            ' Curve is sized to SouN sections and then filled by Copy. All edits go to this copy
            ' and reach the shared array only through the copy-back at the end of the loop.
            Call Curve.ini(Hensu.KuiDanmenCal(KNo, kuiNo, Ziban).SouN)
            Curve.Copy(Hensu.KuiDanmenCal(KNo, kuiNo, Ziban))

            ' DL falls with the index, so DL(0) is the top and DL(N-1) is the bottom of the whole
            ' length.
            Curve.ORyokuAll.LvUp = Curve.MoSn_1m.DL(0)
            Curve.ORyokuAll.LvDn = Curve.MoSn_1m.DL(Curve.MoSn_1m.N - 1)
            Curve.ORyokuAll.jik1 = CDbl(Curve.KHeadItem(6))
            Curve.ORyokuAll.MmaxAL1 = Math.Abs(Curve.MoSn_1m.MmaxMo(0))
            ' With ZakutuPtn 0 the length is sh alone; otherwise 1/AveBetakCal of the chosen Beta
            ' entry is added.
            If Hensu.Kui.ZakutuPtn = 0 Then
                Curve.ORyokuAll.zktl = Marume.funMarume(Curve.sh, 0.001, 0)
            Else
                Curve.ORyokuAll.zktl = Marume.funMarume(Curve.sh + 1 / Curve.Beta(WTSw).AveBetakCal, 0.001, 0)
            End If
            If Ziban = 0 Then
                sy = Curve.d(0)
                A = Curve.a(0)
                ix = Curve.I_(0)
                ZZ = Curve.Zz(0)
            Else
                ' The sentinel lets the first section win. With >=, a tie goes to the later
                ' section. The scan stops at the first section flagged TugiTeFlg = 1.
                sy = 99999.9999
                For i = 0 To Curve.SouN - 1
                    If Curve.TugiTeFlg(i) = 1 Then
                        Exit For
                    End If
                    If sy >= Curve.d(i) Then
                        sy = Curve.d(i)
                        A = Curve.a(i)
                        ix = Curve.I_(i)
                        ZZ = Curve.Zz(i)
                    End If
                Next
            End If
            ' r is sqrt(I/A) before Marume.funMarume; for example I_ = 8000 and a = 80 give 10.
            ' With zktl 3.5 that makes lbr 0.35.
            Curve.ORyokuAll.r = Marume.funMarume(Math.Sqrt(ix / A), 0.001, 0)
            Curve.ORyokuAll.lbr = Marume.funMarume(Curve.ORyokuAll.zktl / Curve.ORyokuAll.r, 0.001, 0)
            Curve.ORyokuAll.a = A
            Curve.ORyokuAll.zzz = ZZ

            ' Kento方法 picks the routine. Mode 0 with KuiPtn1 marks a non-joint group.
            If Hensu.Jo.Kento方法 = 1 Then
                Call C型S型計算from鋼管式C__.set_strs_hs(Hensu.Kento(KNo).Jou, kuiNo, Curve.ORyokuAll, 0, Hensu.Kui.KuiPtn1(kuiNo))
            Else
                Call C型S型計算from鋼管式C__.set_strs(Hensu.Kento(KNo).Jou, kuiNo, Curve.ORyokuAll, 0, Hensu.Kui.KuiPtn1(kuiNo))
            End If
            ' The segment count is FCnt. When the KentoPtn/仮想固定点法Sw pair is not both 1, a positive
            ' TugiFNo replaces it.
            Curve.ORyoku1Num = Curve.MoSn_1m.FCnt
            If Hensu.Kui.KentoPtn = 1 And Hensu.Kui.仮想固定点法Sw = 1 Then
            Else
                If Curve.MoSn_1m.TugiFNo > 0 Then
                    Curve.ORyoku1Num = Curve.MoSn_1m.TugiFNo
                End If
            End If


            ' Segment ano runs from the first point with FNo = ano to the first point with FNo =
            ' ano+1. If no such point exists, it ends at the last point. For FNo values 0,0,1,1,2
            ' this gives segment 0 = DL(0)..DL(2) and segment 1 = DL(2)..DL(4).
            For ano = 0 To Curve.ORyoku1Num - 1
                For ix_ = 0 To Curve.MoSn_1m.N - 1
                    If Curve.MoSn_1m.FNo(ix_) = ano Then
                        Curve.ORyoku1(ano).LvUp = Curve.MoSn_1m.DL(ix_)
                        Exit For
                    End If
                Next
                For ix_ = 0 To Curve.MoSn_1m.N - 1
                    If Curve.MoSn_1m.FNo(ix_) = ano + 1 Then
                        Curve.ORyoku1(ano).LvDn = Curve.MoSn_1m.DL(ix_)
                        Exit For
                    End If
                    If ix_ = Curve.MoSn_1m.N - 1 Then
                        Curve.ORyoku1(ano).LvDn = Curve.MoSn_1m.DL(ix_)
                    End If
                Next

                Curve.ORyoku1(ano).jik1 = CDbl(Curve.KHeadItem(6))
                Mmax = 0
                For ix_ = 0 To Curve.MoSn_1m.N - 1
                    ' The 0.0001 tolerance keeps the endpoints in range. MmaxAL1 is assigned only
                    ' when at least one point lies inside the segment.
                    If Curve.MoSn_1m.DL(ix_) <= Curve.ORyoku1(ano).LvUp + 0.0001 And Curve.ORyoku1(ano).LvDn - 0.0001 <= Curve.MoSn_1m.DL(ix_) Then
                        If Mmax < Math.Abs(Curve.MoSn_1m.Mo(ix_)) Then
                            Mmax = Math.Abs(Curve.MoSn_1m.Mo(ix_))
                        End If
                        Curve.ORyoku1(ano).MmaxAL1 = Mmax
                    End If
                Next
                If Hensu.Kui.ZakutuPtn = 0 Then
                    Curve.ORyoku1(ano).zktl = Marume.funMarume(Curve.sh, 0.001, 0)
                Else
                    Curve.ORyoku1(ano).zktl = Marume.funMarume(Curve.sh + 1 / Curve.Beta(WTSw).AveBetakCal, 0.001, 0)
                End If
                If Ziban = 0 Then
                    sy = Curve.d(0)
                    A = Curve.a(0)
                    ix = Curve.I_(0)
                    ZZ = Curve.Zz(0)
                Else

                    sy = 99999.9999


                    ' Only sections whose Lv下限..Lv上限 range overlaps the segment compete for the
                    ' smallest d.
                    For ix_ = 0 To Curve.SouN - 1

                        If Curve.Lv下限(ix_) + 0.0001 > Curve.ORyoku1(ano).LvUp Then
                            Continue For
                        End If
                        If Curve.ORyoku1(ano).LvDn + 0.0001 > Curve.Lv上限(ix_) Then
                            Continue For
                        End If
                        If sy >= Curve.d(ix_) Then
                            sy = Curve.d(ix_)
                            A = Curve.a(ix_)
                            ix = Curve.I_(ix_)
                            ZZ = Curve.Zz(ix_)
                        End If
                    Next

                End If

                ' If no section overlapped, A, ix and ZZ keep the values of the previous
                ' selection.
                Curve.ORyoku1(ano).r = Marume.funMarume(Math.Sqrt(ix / A), 0.001, 0)
                Curve.ORyoku1(ano).lbr = Marume.funMarume(Curve.ORyoku1(ano).zktl / Curve.ORyoku1(ano).r, 0.001, 0)
                Curve.ORyoku1(ano).a = A
                Curve.ORyoku1(ano).zzz = ZZ

                If Hensu.Jo.Kento方法 = 1 Then
                    Call C型S型計算from鋼管式C__.set_strs_hs(Hensu.Kento(KNo).Jou, kuiNo, Curve.ORyoku1(ano), 0, Hensu.Kui.KuiPtn1(kuiNo))
                Else
                    Call C型S型計算from鋼管式C__.set_strs(Hensu.Kento(KNo).Jou, kuiNo, Curve.ORyoku1(ano), 0, Hensu.Kui.KuiPtn1(kuiNo))
                End If

            Next


            ' The joint group is built for every KuiPtn2 value except 3.
            If Hensu.Kui.KuiPtn2(kuiNo) <> 3 Then
                Curve.OryokuTugi.jik1 = CDbl(Curve.KHeadItem(6))
                For i = 0 To Curve.MoSn_1m.N - 1
                    ' The joint takes its depth and moment from the single point at index TNo.
                    If i = Curve.MoSn_1m.TNo Then
                        Curve.OryokuTugi.LvUp = Curve.MoSn_1m.DL(i)
                        Curve.OryokuTugi.LvDn = Curve.MoSn_1m.DL(i)
                        Curve.OryokuTugi.MmaxAL1 = Math.Abs(Curve.MoSn_1m.Mo(i))
                    End If
                Next
                ' A zero length makes lbr zero for the joint.
                Curve.OryokuTugi.zktl = 0
                If Ziban = 0 Then
                    sy = Curve.d(0)
                    A = Curve.a(0)
                    ix = Curve.I_(0)
                    ZZ = Curve.Zz(0)
                Else
                    For i = 0 To Curve.SouN - 1
                        ' The joint uses the section whose lower limit equals 継手位置DL within
                        ' 0.0001. If several match, the last one wins.
                        If Math.Abs(Curve.Lv下限(i) - Curve.継手位置DL) < 0.0001 Then
                            sy = Curve.d(i)
                            A = Curve.a(i)
                            ix = Curve.I_(i)
                            ZZ = Curve.Zz(i)
                        End If
                    Next
                End If
                Curve.OryokuTugi.r = Marume.funMarume(Math.Sqrt(ix / A), 0.001, 0)
                Curve.OryokuTugi.lbr = Marume.funMarume(Curve.OryokuTugi.zktl / Curve.OryokuTugi.r, 0.001, 0)
                Curve.OryokuTugi.a = A
                Curve.OryokuTugi.zzz = ZZ

                If Hensu.Jo.Kento方法 = 1 Then
                    ' Mode 1 with KuiPtn2 marks the joint group, unlike the mode 0 calls above.
                    Call C型S型計算from鋼管式C__.set_strs_hs(Hensu.Kento(KNo).Jou, kuiNo, Curve.OryokuTugi, 1, Hensu.Kui.KuiPtn2(kuiNo))
                Else
                    Call C型S型計算from鋼管式C__.set_strs(Hensu.Kento(KNo).Jou, kuiNo, Curve.OryokuTugi, 1, Hensu.Kui.KuiPtn2(kuiNo))
                End If
            End If
            ' This writes all three result groups back into the shared section array for this case
            ' and row.
            Call Hensu.KuiDanmenCal(KNo, kuiNo, Ziban).Copy(Curve)
        Next

        Return 0
    End Function

End Module
