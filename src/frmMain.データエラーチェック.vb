' Checks the design input before a calculation and gathers every problem it finds into one
' message, so a single run reports them all. ChkErrorData reads shared form state: the ten study
' cases in Kento, the block and elevation data, the wave, uplift, earth-pressure and
' water-pressure settings, and, for pile foundations, the pile, corrosion, soil and bearing data.
' Each failed check appends Japanese text that ends with the screen path where the value is
' entered. At the end one critical message box shows everything collected and the function returns
' -1, or it returns 0 when nothing was found.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports AEC_Menseki
Imports System.Drawing.Drawing2D
Imports System
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each check only adds to MSG, so the order of the checks decides only the order of lines in
    ''' the message. A non-empty MSG at the end is the single signal of failure.
    ''' </summary>
    Private Function ChkErrorData() As Integer
        Dim MSG As String
        MSG = ""
        ' Labels for pile rows 0 to 2 and for the three load conditions. They are indexed by row j
        ' and condition k to tag which entry failed.
        Dim tenbapr() As String = {"[１列目]", "[２列目]", "[３列目]"}
        Dim TUMIkasane() As String = {"[常時]", "[地震時]", "[異常時]"}

        ' ErrI and ErrNumStr are reset before each grouped check. ErrI marks that the group
        ' failed, and ErrNumStr collects the labels of the offending entries for the message.
        Dim ErrI As Integer
        Dim OKSW As Integer
        Dim ErrNumStr As String
        ErrI = 0
        OKSW = 0
        ErrNumStr = ""
        Dim i, j As Integer
        ' At least one of the ten study cases must have a non-zero Sw; the loop stops at the first
        ' one found.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                OKSW = 1
                Exit For
            End If
        Next
        If OKSW = 0 Then
            MSG += "検討ケースが未選択です" & vbCrLf
            MSG += "最低１ケースは選択してください：【検討ケース】" & vbCrLf
        End If
        ' The crest and base elevations count as equal when they differ by less than 0.001, since
        ' a wall of zero height cannot be checked.
        If (Math.Abs(TenbaLv - TeimenLv) < 0.001) Then
            MSG += "天端高と設置高が同じです" & vbCrLf
            MSG += "ブロックを確認してください：【壁体構成】-【壁体形状】" & vbCrLf
        End If
        If BlkNum > 1 Then
            Dim tmpind As Integer = 0
            ' Block numbers of the blocks in use are packed into tmpBno, which is sized from
            ' BlkNum. tmpind ends as the number of blocks copied.
            Dim tmpBno(0 To BlkNum - 1) As Integer : tmpind = 0
            For i = 0 To 4
                If Blk(i).UseFlg <> 0 Then
                    tmpBno(tmpind) = Blk(i).Bno : tmpind += 1
                End If
            Next i

            ' Each number is searched for from the next slot on, so any repeat is found. For
            ' example, {2, 5, 2}: at i = 0 the search from index 1 finds 2 at index 2 and the
            ' message is added once. The last slot has nothing after it, hence tmpind - 2.
            For i = 0 To tmpind - 2
                If Array.IndexOf(tmpBno, tmpBno(i), i + 1) > -1 Then
                    MSG += "ブロックNoが重複しています" & vbCrLf
                    MSG += "重複しないブロックNoに変更してください：【壁体構成】－【壁体形状】" & vbCrLf
                    Exit For
                End If
            Next i
        End If

        If KPSw = 0 Then
            ' The squared distance between the first points of KP(0) and KP(1) is compared with
            ' 0.001, a distance of about 0.0316. Points that close count as coinciding, and no
            ' check point can be set.
            If (KP(0).PA(0).X - KP(1).PA(0).X) ^ 2 + (KP(0).PA(0).Y - KP(1).PA(0).Y) ^ 2 < 0.001 Then
                MSG += "底面が水平ではありません" & vbCrLf
                MSG += "検討点が設定できません：【壁体構成】－【壁体形状】" & vbCrLf
            End If
        End If


        ' EL gathers the DL(0) water level of each selected case with P(7) = 1 and Hou = 0. There
        ' are ten slots, one per possible case, and JC counts those filled.
        Dim EL(9) As Double
        Dim JC As Integer
        JC = 0
        For i = 0 To 9
            If Kento(i).Sw <> 0 And Kento(i).P(7) = 1 And Kento(i).Hou = 0 Then
                EL(JC) = Kento(i).DL(0) : JC = JC + 1
            End If
        Next i
        If JC > 0 Then
            ' With Ha.Siki 0 or 2 a wavelength is needed, so L below 0.001 is rejected. The
            ' separate impulsive-breaking wavelength S_L is only needed when Siki is 2 and
            ' SSaihaSw is 1.
            If (Ha.Siki = 0 Or Ha.Siki = 2) And Ha.L < 0.001 Then
                MSG += "波長L>0としてください：【外力諸元】－【波圧】" & vbCrLf
            End If
            If Ha.Siki = 2 And Ha.SSaihaSw = 1 And Ha.S_L < 0.001 Then
                MSG += "波長L(衝撃砕波用)>0としてください：【外力諸元】－【波圧】" & vbCrLf
            End If
            ' For Siki 0 to 2 all wave cases must share one sea-side level. For example, EL =
            ' {3.2, 3.2, 3.5} differs at i = 2 by more than 0.0001 and adds one message. BoatuName
            ' is indexed by Siki, which the condition keeps within 0 to 2.
            If JC >= 2 And (Ha.Siki = 0 Or Ha.Siki = 1 Or Ha.Siki = 2) Then
                Dim HPEL As Double : HPEL = EL(0)
                For i = 1 To JC - 1
                    If Math.Abs(HPEL - EL(i)) > 0.0001 Then
                        Dim BoatuName() As String = {"波圧式－重複波", "波圧式－砕波", "波圧式－合田式"}
                        MSG += BoatuName(Ha.Siki) & "では波圧○の海側水位を統一してください：【水位】" & vbCrLf
                        Exit For
                    End If
                Next i
            End If

            ' Siki 2 also needs the two water depths d and h' to be at least 0.0001.
            If Ha.Siki = 2 Then
                If Ha.D < 0.0001 Then
                    MSG += "[d:根固め工'又はマウンド被覆工天端のいずれかの小さいの水深]>0としてください：【外力諸元】－【波圧】" & vbCrLf
                End If
                If Ha.HDash < 0.0001 Then
                    MSG += "[h':直立壁底面の水深]>0としてください：【外力諸元】－【波圧】" & vbCrLf
                End If
            End If
        End If

        For i = 0 To 9
            ' A case looking in direction Hou = 1 may use wave pressure only with Ha.Siki above 4.
            ' Each offending case gets its own message naming the case number, i + 1.
            If Kento(i).Sw <> 0 And Kento(i).Hou = 1 And Kento(i).P(7) = 1 And Ha.Siki <= 4 Then
                MSG += "検討方向[←陸]で波圧(引波)を検討可能なのは津波式－静水圧差による算定式か津波式－水工研提案式のみです" & vbCrLf
                MSG += "波圧を[-]にしてください：【検討ケース" & i + 1 & "】" & vbCrLf
            End If
        Next i

        ' Uplift with reduction (TeigenSw = 1) needs n of at least 0.01, but only when some
        ' selected case has P(8) = 1 with Hou = 0.
        OKSW = 0
        For i = 0 To 9
            If Kento(i).Sw <> 0 And Kento(i).P(8) = 1 And Kento(i).Hou = 0 Then
                OKSW = 1
            End If
        Next
        If OKSW > 0 Then
            If Yo.TeigenSw = 1 And Yo.TeigenN < 0.01 Then
                MSG += "[n:揚圧力の低減]>0としてください：【外力諸元】－【揚圧力】" & vbCrLf
            End If
        End If

        Dim Cont As Integer : Cont = 0

        ' Sea-side earth pressure needs at least two points in Ds_p(0). The cases that need it are
        ' P(3) with Hou = 0, or P(5) with Hou = 1 while DISw is 0. P values are combined with the
        ' comparisons by And; True is -1, so any non-zero P value passes.
        If Ds_p(0).Count < 2 Then
            Cont = 0
            For i = 0 To 9
                If Kento(i).Sw <> 0 Then
                    If ((Kento(i).P(3) And Kento(i).Hou = 0) Or (Kento(i).P(5) And Kento(i).Hou = 1 And Doa.DISw = 0)) Then
                        Cont += 1
                    End If
                End If
            Next i
            If Cont > 0 Then
                MSG += "海側土圧を計算するために、海側土圧作用点を2点以上設定してください：【外力諸元】－【土圧】" & vbCrLf
            End If
        End If
        ' This mirrors the sea-side check with the directions swapped: P(3) with Hou = 1, or P(5)
        ' with Hou = 0.
        If Ds_p(1).Count < 2 Then
            Cont = 0
            For i = 0 To 9
                If Kento(i).Sw <> 0 Then
                    If ((Kento(i).P(3) And Kento(i).Hou = 1) Or (Kento(i).P(5) And Kento(i).Hou = 0 And Doa.DISw = 0)) Then
                        Cont += 1
                    End If
                End If
            Next i
            If Cont > 0 Then
                MSG += "陸側土圧を計算するために、陸側土圧作用点を2点以上設定してください：【外力諸元】－【土圧】" & vbCrLf
            End If
        End If

        ' When DISw is 1, the directly entered passive pressure of each case with P(5) = 1 needs
        ' at least two points in Doa.NP(i).
        If Doa.DISw = 1 Then
            For i = 0 To 9
                If Kento(i).Sw <> 0 AndAlso Kento(i).P(5) = 1 AndAlso Doa.NP(i) < 2 Then
                    MSG += "受働土圧の直接入力は作用位置を2つ以上設定してください：【外力諸元】－【土圧】－【土圧詳細】" & vbCrLf
                End If
            Next i
        End If

        ' With soil layers (SouN > 0) and at least two points, the boundary elevation DKyoukai
        ' must lie strictly inside the span of the point elevations. Example: points from 2 to -5
        ' reject -5 (equal to the lower limit), 2 (equal to the upper limit), -6 (below) and 3
        ' (above). The equality tests come first, so a near-equal value gets the "matches limit"
        ' text.
        For j = 0 To 1
            Dim tmpStr() As String = {"海側", "陸側"}
            If Doa.SouN(j) > 0 AndAlso Ds_p(j).Count > 1 Then
                ' The ±99999 sentinels are replaced by the first point, because Count > 1
                ' guarantees the loop runs.
                Dim tmpUpper As Double = -99999, tmpLower As Double = 99999
                For i = 0 To Ds_p(j).Count - 1
                    If tmpUpper < Ds_p(j)(i).Y Then tmpUpper = Ds_p(j)(i).Y
                    If Ds_p(j)(i).Y < tmpLower Then tmpLower = Ds_p(j)(i).Y
                Next i
                If Math.Abs(tmpLower - Doa.DKyoukai(j)) < 0.0001 Then
                    MSG += tmpStr(j) & "の土層境界標高が範囲外(土層下限と一致)です" & vbCrLf & "：【外力諸元】－【土圧】－【詳細】" & vbCrLf
                ElseIf (Math.Abs(tmpUpper - Doa.DKyoukai(j)) < 0.0001) Then
                    MSG += tmpStr(j) & "の土層境界標高が範囲外(土層上限と一致)です" & vbCrLf & "：【外力諸元】－【土圧】－【詳細】" & vbCrLf
                ElseIf Doa.DKyoukai(j) < tmpLower Then
                    MSG += tmpStr(j) & "の土層境界標高が範囲外(土層下限より下)です" & vbCrLf & "：【外力諸元】－【土圧】－【詳細】" & vbCrLf
                ElseIf tmpUpper < Doa.DKyoukai(j) Then
                    MSG += tmpStr(j) & "の土層境界標高が範囲外(土層上限より上)です" & vbCrLf & "：【外力諸元】－【土圧】－【詳細】" & vbCrLf
                End If
            End If
        Next j


        ' The crest and base elevations are the default range of wave pressure, and a set upper or
        ' lower switch replaces them with HanniHa values. The upper limit must exceed the lower by
        ' at least 0.0001. For example, upper 3.0 and lower 3.0 fail, because 2.9999 < 3.0.
        For kk = 0 To 9
            If Kento(kk).Sw <> 0 Then
                If Kento(kk).P(7) <> 0 Then
                    Dim HUp, HBottom As Double
                    HUp = TenbaLv
                    HBottom = TeimenLv
                    If HanniHa.JogenSw = 1 Then
                        HUp = HanniHa.JogenHM
                    End If
                    If HanniHa.KagenSw = 1 Then
                        HBottom = HanniHa.KagenHM
                    End If
                    If HUp - 0.0001 < HBottom Then
                        MSG += "波圧の作用範囲を上限＞下限としてください：【外力諸元】－【波圧】" & vbCrLf
                    End If
                End If
            End If
        Next kk

        ' The hydrostatic range HanniSes is shared by all cases, so only the first selected case
        ' with P(9) set is checked. Both Exit For statements end the loop after that case.
        For kk = 0 To 9
            If Kento(kk).Sw <> 0 Then
                If Kento(kk).P(9) <> 0 Then
                    Dim HUp, HBottom As Double
                    HUp = TenbaLv
                    HBottom = TeimenLv
                    If HanniSes.JogenSw = 1 Then
                        HUp = HanniSes.JogenHM
                    End If
                    If HanniSes.KagenSw = 1 Then
                        HBottom = HanniSes.KagenHM
                    End If
                    If HUp - 0.0001 < HBottom Then
                        MSG += "静水圧の作用範囲を上限＞下限としてください：【外力諸元】－【静水圧】" & vbCrLf
                        Exit For
                    End If
                    Exit For
                End If
            End If
        Next kk

        ' The dynamic water pressure range is checked the same way for the first selected case
        ' with Jou = 1 and P(10) set.
        For kk = 0 To 9
            If Kento(kk).Sw <> 0 Then
                If Kento(kk).Jou = 1 AndAlso Kento(kk).P(10) <> 0 Then
                    Dim HUp, HBottom As Double
                    HUp = TenbaLv
                    HBottom = TeimenLv
                    If HanniDos.JogenSw = 1 Then
                        HUp = HanniDos.JogenHM
                    End If
                    If HanniDos.KagenSw = 1 Then
                        HBottom = HanniDos.KagenHM
                    End If
                    If HUp - 0.0001 < HBottom Then
                        MSG += "動水圧の作用範囲を上限＞下限としてください：【外力諸元】－【動水圧】" & vbCrLf
                        Exit For
                    End If
                    Exit For
                End If
            End If
        Next kk
        ' P(16) to P(18) are the three distributed other loads, and they share one range,
        ' HanniEtcB. FoundSw ends both loops after the first case that uses any of them.
        For puti As Integer = 0 To 9
            If Kento(puti).Sw <> 0 Then
                Dim FoundSw As Integer : FoundSw = 0
                For pu As Integer = 0 To 2
                    If Kento(puti).P(16 + pu) <> 0 Then
                        Dim HUp, HBottom As Double
                        HUp = TenbaLv
                        HBottom = TeimenLv
                        If HanniEtcB.JogenSw = 1 Then
                            HUp = HanniEtcB.JogenHM
                        End If
                        If HanniEtcB.KagenSw = 1 Then
                            HBottom = HanniEtcB.KagenHM
                        End If
                        If HUp - 0.0001 < HBottom Then
                            MSG += "他外力分布Hの作用範囲を上限＞下限としてください：【外力諸元】－【他外力分布H】" & vbCrLf
                        End If
                        FoundSw = 1
                        Exit For
                    End If
                Next pu
                If FoundSw = 1 Then
                    Exit For
                End If
            End If
        Next puti
        ' The range of directly entered passive pressure is checked only when DISw is 1, again for
        ' the first case using P(5).
        If Doa.DISw = 1 Then
            For kk = 0 To 9
                If Kento(kk).Sw <> 0 Then
                    If Kento(kk).P(5) <> 0 Then
                        Dim HUp, HBottom As Double
                        HUp = TenbaLv
                        HBottom = TeimenLv
                        If HanniJD.JogenSw = 1 Then
                            HUp = HanniJD.JogenHM
                        End If
                        If HanniJD.KagenSw = 1 Then
                            HBottom = HanniJD.KagenHM
                        End If
                        If HUp - 0.0001 < HBottom Then
                            MSG += "受働土圧入力値の作用範囲を上限＞下限としてください：【外力諸元】－【土圧】" & vbCrLf
                            Exit For
                        End If
                        Exit For
                    End If
                End If
            Next kk
        End If

        ErrI = 0
        ErrNumStr = ""

        ' For each distributed other load in use, elevations must not rise from one point to the
        ' next. A pair fails only when Y(k + 1) reaches Y(k) + 0.0001. {5, 3, 3} passes, while {5,
        ' 3, 4} fails at k = 1 and adds that case and distribution to the list.
        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                For j = 0 To 2
                    If Kento(i).P(16 + j) <> 0 Then
                        For k = 0 To PEtc分布(i, j).NP - 2
                            If Not (PEtc分布(i, j).Y(k) + 0.0001 > PEtc分布(i, j).Y(k + 1)) Then
                                ErrI = 1
                                ErrNumStr = ErrNumStr & "『[検討ケース" & i + 1 & "][他外力分布" & j + 1 & "]』" & vbCrLf
                            End If
                        Next k
                    End If
                Next j
            End If
        Next i
        If ErrI = 1 Then
            MSG += "他外力分布HのY(標高)は降順で入力してください" & vbCrLf
            MSG += ErrNumStr & "：【外力諸元】－【他外力分布H】" & vbCrLf
        End If

        ' The same descending-order rule is applied to the directly entered passive pressure
        ' points Doa.Y of each case using P(5).
        If Doa.DISw = 1 Then
            ErrI = 0 : ErrNumStr = ""
            Dim jyou As Integer


            For i = 0 To 9
                If Kento(i).Sw <> 0 Then
                    If Kento(i).P(5) <> 0 Then
                        For jyou = 0 To Doa.NP(i) - 2
                            If Not (Doa.Y(i, jyou) + 0.0001 > Doa.Y(i, jyou + 1)) Then
                                ErrI = 1
                                ErrNumStr = ErrNumStr & "[検討ケース" & i + 1 & "]" & vbCrLf
                            End If
                        Next jyou
                    End If
                End If
            Next i
            If ErrI = 1 Then
                MSG += "受働土圧入力値のY(標高)は降順で入力してください" & vbCrLf
                MSG += ErrNumStr & "：【外力諸元】－【土圧】" & vbCrLf
            End If
        End If

        ErrI = 0 : ErrNumStr = ""
        For i = 0 To 9
            ' Direct passive pressure input (DISw = 1, P(5) = 1) cannot be combined with P(6) in
            ' the same case. Each such case is listed.
            If (Kento(i).Sw <> 0 And Doa.DISw = 1 And Kento(i).P(5) = 1 And Kento(i).P(6) = 1) Then
                ErrI = 1
                ErrNumStr = ErrNumStr & "[検討ケース" & i + 1 & "]" & vbCrLf
            End If

        Next
        If ErrI = 1 Then
            MSG += "受働土圧入力値を有効にした場合、受働土圧の鉛直力は無効です。受働土圧V考慮を×にしてください" & vbCrLf
            MSG += ErrNumStr & "：【検討ケース】" & vbCrLf
        End If

        ErrI = 0 : ErrNumStr = ""


        For i = 0 To 9
            ' Dynamic water pressure needs the ground height Dos.JibanH to be no more than 0.0001
            ' above the level returned by GetFDL(i, 6). Otherwise, as the message says, the value
            ' under the root becomes negative.
            If (Kento(i).Sw <> 0 AndAlso Kento(i).Jou = 1 AndAlso Kento(i).P(10) <> 0 AndAlso Dos.JibanH > GetFDL(i, 6) + 0.0001) Then
                ErrI = 1
                ErrNumStr = ErrNumStr & "[検討ケース" & i + 1 & "]" & vbCrLf
            End If
        Next

        If ErrI = 1 Then
            MSG += "ルート内が負となり動水圧が計算できません。" & vbCrLf
            MSG += "水深Hの地盤高≦検討潮位"
            MSG += "としてください" & vbCrLf
            MSG += ErrNumStr & "：【水位】か" & "【外力諸元】－【動水圧】" & vbCrLf
        End If

        ' Cases that use neither P(0) nor P(1) are skipped. For the others, GetFDL(kj, 2) and
        ' GetFDL(kj, 3) give the sea-side and land-side buoyancy levels, and each is tested
        ' against the base-to-crest range with a 0.00001 tolerance.
        For kj = 0 To 9
            If Kento(kj).Sw <> 0 Then
                If Kento(kj).P(1) = 0 And Kento(kj).P(0) = 0 Then Continue For
                Dim tmpStr() As String = {"海側", "陸側"}
                Dim tmpDL(1) As Double
                For jj = 0 To 1
                    tmpDL(jj) = GetFDL(kj, jj + 2)
                Next jj
                ' Each branch pairs a position of the sea-side level with one of the land-side
                ' level and reports the side or sides outside the range. jC is the same variable
                ' as JC, because Visual Basic ignores case. Example: base 0, crest 5, sea 6, land
                ' 3 takes this branch and reports only the sea side with "6.000".
                If TenbaLv + 0.00001 < tmpDL(0) And TeimenLv <= tmpDL(1) + 0.00001 And tmpDL(1) <= TenbaLv + 0.00001 Then
                    jC = 0
                    MSG += tmpStr(jC) & "浮力水位[" & Format(tmpDL(jC), "0.000") & "]が範囲(設置高～天端高)外です：【水位】" & vbCrLf
                ElseIf tmpDL(0) + 0.00001 < TeimenLv And TeimenLv <= tmpDL(1) + 0.00001 And tmpDL(1) <= TenbaLv + 0.00001 Then
                    jC = 0
                    MSG += tmpStr(jC) & "浮力水位[" & Format(tmpDL(jC), "0.000") & "]が範囲(設置高～天端高)外です：【水位】" & vbCrLf
                ElseIf TeimenLv <= tmpDL(0) + 0.00001 And tmpDL(0) <= TenbaLv + 0.00001 And TenbaLv + 0.00001 < tmpDL(1) Then
                    jC = 1
                    MSG += tmpStr(jC) & "浮力水位[" & Format(tmpDL(jC), "0.000") & "]が範囲(設置高～天端高)外です：【水位】" & vbCrLf
                ElseIf TeimenLv <= tmpDL(0) + 0.00001 And tmpDL(0) <= TenbaLv + 0.00001 And tmpDL(1) + 0.00001 < TeimenLv Then
                    jC = 1
                    MSG += tmpStr(jC) & "浮力水位[" & Format(tmpDL(jC), "0.000") & "]が範囲(設置高～天端高)外です：【水位】" & vbCrLf
                ElseIf TenbaLv + 0.00001 < tmpDL(0) And tmpDL(1) + 0.00001 < TeimenLv Then
                    jC = 0
                    MSG += tmpStr(jC) & "浮力水位[" & Format(tmpDL(jC), "0.000") & "]が範囲(設置高～天端高)外です：【水位】" & vbCrLf
                    jC = 1
                    MSG += tmpStr(jC) & "浮力水位[" & Format(tmpDL(jC), "0.000") & "]が範囲(設置高～天端高)外です：【水位】" & vbCrLf
                ElseIf tmpDL(0) + 0.00001 < TeimenLv And TenbaLv + 0.00001 < tmpDL(1) Then
                    jC = 0
                    MSG += tmpStr(jC) & "浮力水位[" & Format(tmpDL(jC), "0.000") & "]が範囲(設置高～天端高)外です：【水位】" & vbCrLf
                    jC = 1
                    MSG += tmpStr(jC) & "浮力水位[" & Format(tmpDL(jC), "0.000") & "]が範囲(設置高～天端高)外です：【水位】" & vbCrLf
                End If
            End If
        Next

        ' With a computed uplift method, uplift needs wave pressure in the same seaward case. Only
        ' selected cases are checked.
        If Yo.Siki <> 1 Then
            ' Only cases with direction Hou = 0 count here.
            For kk = 0 To 9
                If Kento(kk).Sw <> 0 And Kento(kk).Hou = 0 And Kento(kk).P(7) = 0 And Kento(kk).P(8) = 1 Then
                    MSG += "【揚圧力】－【算定方式】が入力値以外で" & vbCrLf
                    MSG += "波圧[-]、揚圧力[○]にはできません：【検討ケース" & kk + 1 & "】" & vbCrLf
                End If
            Next
        End If

        ' The pile checks run only for foundation type 1. KuiType is indexed by Kui.KentoPtn to
        ' name the method in the message.
        If Jo.KisoPtn = 1 Then
            Dim KuiType() As String = {"変位法", "フレーム計算", "チャンの方法", "C型地盤", "S型地盤"}

            ' Values below 0.01 are treated as not entered.
            If Kui.Es < 0.01 Then
                MSG += "ヤング係数Esが未入力です" & vbCrLf
                MSG += "：【設計条件】－【杭式】" & vbCrLf
            End If
            If Kui.Ec < 0.01 Then
                MSG += "ヤング係数Ecが未入力です" & vbCrLf
                MSG += "：【設計条件】－【杭式】" & vbCrLf
            End If

            ' Methods 2 to 4 allow a single pile row only.
            If (Kui.KentoPtn = 2 Or Kui.KentoPtn = 3 Or Kui.KentoPtn = 4) And Kui.RetuN >= 2 Then
                MSG += KuiType(Kui.KentoPtn) & "では" & vbCrLf
                MSG += "複数の杭列数は設定できません：【設計条件】－【杭式】" & vbCrLf
            End If

            ' The slab thickness is needed only for method 1 with BanatuForFrameSw set.
            If Kui.KentoPtn = 1 And Kui.BanatuForFrameSw = 1 AndAlso Kui.BanatuForFrameValue < 0.001 Then
                MSG += "フレーム解析に使用する版厚が0以下です：【設計条件】－【杭式】" & vbCrLf
            End If

            If Kui.JyudanKankaku < 0.0001 Then
                MSG += "杭縦断方向間隔>0としてください" & vbCrLf
                MSG += "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ' The pile count per longitudinal interval is checked from row index 1 on, so the
            ' first row's count is not tested here.
            For k As Integer = 1 To Kui.RetuN - 1
                If Kui.JyudanKuiHon(k) < 0.0001 Then
                    MSG += "杭縦断方向間隔における杭本数>0としてください" & vbCrLf
                    MSG += tenbapr(k) & "：【杭条件】－【杭寸法】" & vbCrLf
                End If
            Next k

            ErrI = 0
            ErrNumStr = ""
            ' Pile lengths must be at least 0.0001, while spacings may be zero but not below
            ' -0.0001.
            For j = 0 To Kui.RetuN - 1
                If Kui.KuiChou(j) < 0.0001 Then
                    ErrI = 1
                    ErrNumStr += tenbapr(j)
                End If
            Next
            If ErrI = 1 Then
                MSG += "杭長>0としてください" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            For j = 0 To Kui.RetuN - 1
                If Kui.KuiKankaku(j) < -0.0001 Then
                    ErrI = 1
                    ErrNumStr += tenbapr(j)
                End If
            Next
            If ErrI = 1 Then
                MSG += "杭間隔≧0としてください" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            ' For rows whose KuiPtn2 is not 3, the joint position may not exceed the pile length.
            ' Equal values pass, because the test is strict.
            For k As Integer = 0 To Kui.RetuN - 1
                If Kui.KuiPtn2(k) <> 3 AndAlso Kui.KuiChou(k) < Kui.Tugiteiti(k) Then
                    ErrI = 1
                    ErrNumStr += tenbapr(k)
                End If
            Next k
            If ErrI = 1 Then
                MSG += "継手位置(長さ)＜杭長としてください" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ' KouzaiPtn 0 checks diameter and wall thicknesses; any other value checks the height,
            ' width, web and flange of the section. Each must be at least 0.00001.
            If Kui.KouzaiPtn = 0 Then
                ErrI = 0
                ErrNumStr = ""
                For j = 0 To Kui.RetuN - 1
                    If Kui.K_GaikeiValue(j) < 0.00001 Then
                        ErrI = 1
                        ErrNumStr += tenbapr(j)
                    End If
                Next
                If ErrI = 1 Then
                    MSG += "杭径>0としてください" & vbCrLf
                    MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
                End If

                ErrI = 0
                ErrNumStr = ""
                For j = 0 To Kui.RetuN - 1
                    If Kui.K_Atusa1Value(j) < 0.00001 Then
                        ErrI = 1
                        ErrNumStr += tenbapr(j)
                    End If
                Next
                If ErrI = 1 Then
                    MSG += "厚さ>0としてください" & vbCrLf
                    MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
                End If

                ErrI = 0
                ErrNumStr = ""
                For k As Integer = 0 To Kui.RetuN - 1
                    ' The joint pile thickness is required only for rows whose KuiPtn2 is not 3.
                    If Kui.KuiPtn2(k) <> 3 AndAlso Kui.K_Atusa2Value(k) < 0.00001 Then
                        ErrI = 1
                        ErrNumStr += tenbapr(k)
                    End If
                Next k
                If ErrI = 1 Then
                    MSG += "継手杭厚さ>0としてください" & vbCrLf
                    MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
                End If
            Else
                ErrI = 0
                ErrNumStr = ""
                For j = 0 To Kui.RetuN - 1
                    If Kui.H_Takasa(j) < 0.00001 Then
                        ErrI = 1
                        ErrNumStr += tenbapr(j)
                    End If
                Next
                If ErrI = 1 Then
                    MSG += "高さ>0としてください" & vbCrLf
                    MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
                End If

                ErrI = 0
                ErrNumStr = ""
                For j = 0 To Kui.RetuN - 1
                    If Kui.H_Haba(j) < 0.00001 Then
                        ErrI = 1
                        ErrNumStr += tenbapr(j)
                    End If
                Next
                If ErrI = 1 Then
                    MSG += "幅>0としてください" & vbCrLf
                    MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
                End If

                ErrI = 0
                ErrNumStr = ""
                For j = 0 To Kui.RetuN - 1
                    If Kui.H_Web(j) < 0.00001 Then
                        ErrI = 1
                        ErrNumStr += tenbapr(j)
                    End If
                Next
                If ErrI = 1 Then
                    MSG += "ウェブ幅>0としてください" & vbCrLf
                    MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
                End If

                ErrI = 0
                ErrNumStr = ""
                For j = 0 To Kui.RetuN - 1
                    If Kui.H_Flange(j) < 0.00001 Then
                        ErrI = 1
                        ErrNumStr += tenbapr(j)
                    End If
                Next
                If ErrI = 1 Then
                    MSG += "フランジ幅>0としてください" & vbCrLf
                    MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
                End If
            End If

            ErrI = 0
            ErrNumStr = ""
            ' Under method 1 of Jo.Kento方法, a row whose KuiPtn1 or KuiPtn2 is 2 is rejected. The
            ' H-section check below rejects the same pattern when KouzaiPtn is 1.
            If Jo.Kento方法 = 1 Then
                For j = 0 To Kui.RetuN - 1
                    If Kui.KuiPtn1(j) = 2 Or Kui.KuiPtn2(j) = 2 Then
                        ErrI = 1
                        ErrNumStr += tenbapr(j)
                    End If
                Next
            End If
            If ErrI = 1 Then
                MSG += "部分係数法では(HT570PC)は選択できません" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            If Kui.KouzaiPtn = 1 Then
                For j = 0 To Kui.RetuN - 1
                    If Kui.KuiPtn1(j) = 2 Or Kui.KuiPtn2(j) = 2 Then
                        ErrI = 1
                        ErrNumStr += tenbapr(j)
                    End If
                Next
            End If
            If ErrI = 1 Then
                MSG += "H形鋼杭では(HT570PC)は選択できません" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
            End If


            ErrI = 0
            ErrNumStr = ""
            For j = 0 To Kui.RetuN - 1
                ' The inclination may be up to 30 in either sign, with 0.0001 tolerance. 30
                ' passes, while -30.01 fails.
                If Math.Abs(Kui.Keisyakaku(j)) > 30.0001 Then
                    ErrI = 1
                    ErrNumStr += tenbapr(j)
                End If
            Next
            If ErrI = 1 Then
                MSG += "傾斜角≦±30としてください" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            For j = 0 To Kui.RetuN - 1
                ' The joint position must be positive for rows whose KuiPtn2 is not 3.
                If Kui.KuiPtn2(j) <> 3 AndAlso Kui.Tugiteiti(j) < 0.0001 Then
                    ErrI = 1
                    ErrNumStr += tenbapr(j)
                End If
            Next
            If ErrI = 1 Then
                MSG += "継手位置>0としてください" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【杭寸法】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            For j = 0 To Kui.RetuN - 1
                ' The upper limits of the corrosion ranges must descend per row, by the same
                ' pairwise rule as the load distributions.
                For k = 0 To Fusyoku_Input(j).np - 2
                    If Not (Fusyoku_Input(j).StLv(k) + 0.0001 > Fusyoku_Input(j).StLv(k + 1)) Then
                        ErrI = 1
                        ErrNumStr += tenbapr(j)
                    End If
                Next
            Next
            If ErrI = 1 Then
                MSG += "腐食範囲－範囲上限標高は降順で入力してください" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【腐食】" & vbCrLf
            End If

            ' The service life and the protection life are compared with 1, and the protection
            ' rate with 0.001.
            If Kui.TaiyoNen < 1 Then
                MSG += "耐用年数は正の整数にしてください" & "：【杭条件】－【腐食】" & vbCrLf
            End If
            If Kui.DenboNen < 1 Then
                MSG += "電気防食有効年数は正の整数にしてください" & "：【杭条件】－【腐食】" & vbCrLf
            End If
            If Kui.DenboRitu < 0.001 Then
                MSG += "電気防食率は正の値にしてください" & "：【杭条件】－【腐食】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            ' Get_Jou(k) decides whether load condition k is checked; a negative result skips it.
            ' Each row needs at least one soil layer for every condition that is checked.
            For j = 0 To Kui.RetuN - 1
                For k = 0 To 2
                    Dim PVal As Integer
                    PVal = Get_Jou(k)
                    If (Dositu_Input(j, k).ns < 1 And PVal >= 0) Then
                        ErrI = 1
                        ErrNumStr += "『" & tenbapr(j) & TUMIkasane(k) & "』"
                    End If
                Next
            Next
            If ErrI = 1 Then
                MSG += "土質条件が未入力です" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【土質条件】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""

            For j = 0 To Kui.RetuN - 1
                For k = 0 To 2
                    Dim PVal As Integer
                    PVal = Get_Jou(k)
                    If Not (PVal >= 0) Then Continue For
                    ' Rows without layers or without a pile length leave the condition loop here;
                    ' those are already reported by the checks above.
                    If Dositu_Input(j, k).ns < 1 Or Kui.KuiChou(j) < 0.0001 Then Exit For
                    If TeimenLv > Dositu_Input(j, k).hh(0) Then
                        Dim HanTF, KuiNagaHito As Double
                        HanTF = TeimenLv - Dositu_Input(j, k).hh(0)
                        ' The pile's vertical reach is its length times the cosine of its
                        ' inclination, passed through Radians. Example: length 10 at 30 gives
                        ' 8.66. With the base 9 above the top layer, 9 >= 8.66 and the pile is
                        ' reported as not reaching the ground surface.
                        KuiNagaHito = Kui.KuiChou(j) * Math.Cos(Radians(Kui.Keisyakaku(j)))
                        If HanTF >= KuiNagaHito Then
                            ErrI = 1
                            ErrNumStr += "『" & tenbapr(j) & TUMIkasane(k) & "』"
                        End If
                    End If
                Next
            Next
            If ErrI = 1 Then
                MSG += "杭が地表面に届いていません" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【杭寸法】か" & "【土質条件】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            For j = 0 To Kui.RetuN - 1
                For k = 0 To 2
                    Dim PVal As Integer
                    PVal = Get_Jou(k)
                    ' Negative Get_Jou values are skipped here, as in the Kh, E0 and C0 checks.
                    ' Layer tops must fall by more than 0.0001.
                    If PVal < 0 Then Continue For
                    ' Each pair of layers from the top is compared, and a rise of at least 0.0001
                    ' marks that row and condition.
                    For m = 0 To Dositu_Input(j, k).ns - 2
                        If Not (Dositu_Input(j, k).hh(m) + 0.0001 > Dositu_Input(j, k).hh(m + 1)) Then
                            ErrI = 1
                            ErrNumStr += "『" & tenbapr(j) & TUMIkasane(k) & "』"
                        End If
                    Next
                Next
            Next
            If ErrI = 1 Then
                MSG += "土質条件－層上限の標高は降順で入力してください" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【土質条件】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            For j = 0 To Kui.RetuN - 1
                For k = 0 To 2
                    Dim PVal As Integer
                    PVal = Get_Jou(k)
                    If PVal < 0 Then Continue For
                    ' The per-layer checks name the layer as m + 1 and tie a required value to the
                    ' layer's Ksw mode: 1 needs Kh, 2 to 4 need an N value, and 5 needs E0.
                    For m = 0 To Dositu_Input(j, k).ns - 1
                        If (Dositu_Input(j, k).Ksw(m) = 1 And Dositu_Input(j, k).Kh(m) < 0.01) Then
                            ErrI = 1
                            ErrNumStr += "『" & tenbapr(j) & TUMIkasane(k) & "-" & m + 1 & "層』"
                        End If
                    Next
                Next
            Next
            If ErrI = 1 Then
                MSG += "土質条件－Kh直接入力が指定されていますが値が未入力です" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【土質条件】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            For j = 0 To Kui.RetuN - 1
                For k = 0 To 2
                    Dim PVal As Integer
                    PVal = Get_Jou(k)
                    If PVal < 0 Then Continue For
                    For m = 0 To Dositu_Input(j, k).ns - 1
                        If ((Dositu_Input(j, k).Ksw(m) = 2 Or Dositu_Input(j, k).Ksw(m) = 3 Or Dositu_Input(j, k).Ksw(m) = 4) _
                            And (Dositu_Input(j, k).nn(m) < 0.01)) Then
                            ErrI = 1
                            ErrNumStr += "『" & tenbapr(j) & TUMIkasane(k) & "-" & m + 1 & "層』"
                        End If
                    Next
                Next
            Next
            If ErrI = 1 Then
                MSG += "土質条件－N値が未入力です" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【土質条件】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            For j = 0 To Kui.RetuN - 1
                For k = 0 To 2
                    Dim PVal As Integer
                    PVal = Get_Jou(k)
                    If PVal < 0 Then Continue For
                    For m = 0 To Dositu_Input(j, k).ns - 1
                        If (Dositu_Input(j, k).Ksw(m) = 5 And Dositu_Input(j, k).ee(m) < 0.01) Then
                            ErrI = 1
                            ErrNumStr += "『" & tenbapr(j) & TUMIkasane(k) & "-" & m + 1 & "層』"
                        End If
                    Next
                Next
            Next
            If ErrI = 1 Then
                MSG += "土質条件－変形係数E0が未入力です" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【土質条件】" & vbCrLf
            End If

            ErrI = 0
            ErrNumStr = ""
            For j = 0 To Kui.RetuN - 1
                For k = 0 To 2
                    Dim PVal As Integer
                    PVal = Get_Jou(k)
                    If PVal < 0 Then Continue For
                    For m = 0 To Dositu_Input(j, k).ns - 1
                        ' In mode 6 the layer fails only when both C0 (within 0.0001 of zero) and
                        ' N (below 0.01) are missing. Either one alone is enough.
                        If ((Dositu_Input(j, k).Ksw(m) = 6 And Math.Abs(Dositu_Input(j, k).C0(m)) < 0.0001) _
                            And (Dositu_Input(j, k).nn(m) < 0.01)) Then
                            ErrI = 1
                            ErrNumStr += "『" & tenbapr(j) & TUMIkasane(k) & "-" & m + 1 & "層』"
                        End If
                    Next
                Next
            Next
            If ErrI = 1 Then
                MSG += "土質条件－粘着力C0,N値共に0です。いずれかは入力してください" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【土質条件】" & vbCrLf
            End If

            ' Methods 3 and 4 need the coefficient selected by KcPtn or KsPtn to be at least
            ' 0.001.
            If Kui.KentoPtn = 3 AndAlso Kui.KcInput(Kui.KcPtn) < 0.001 Then
                MSG += "土質条件－C型地盤(Kc)が0です" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【土質条件】" & vbCrLf
            End If
            If Kui.KentoPtn = 4 AndAlso Kui.KsInput(Kui.KsPtn) < 0.001 Then
                MSG += "土質条件－S型地盤(Ks)が0です" & vbCrLf
                MSG += ErrNumStr & "：【杭条件】－【土質条件】" & vbCrLf
            End If

            ' Bearing checks apply when Jo.SijiSw is set for the current foundation type. Under
            ' method 1 of Jo.Kento方法, Siji_DasetuPtn 3 is not allowed.
            If (Jo.SijiSw(Jo.KisoPtn) = 1 And Jo.Kento方法 = 1 And Kui.Siji_DasetuPtn = 3) Then
                MSG += "部分係数法では埋め込み杭は選択できません" & vbCrLf
                MSG += "：【支持力】－【杭式】" & vbCrLf
            End If

            ' For Siji_DasetuPtn 2, NakahoriPtn 0 to 2 need the tip N value, 0 also needs a, and 5
            ' needs qu. These are checked per row.
            If Jo.SijiSw(Jo.KisoPtn) = 1 AndAlso Kui.Siji_DasetuPtn = 2 Then
                If Kui.Siji_NakahoriPtn = 0 Or Kui.Siji_NakahoriPtn = 1 Or Kui.Siji_NakahoriPtn = 2 Then
                    ErrI = 0
                    ErrNumStr = ""
                    For j = 0 To Kui.RetuN - 1
                        If Kui.Siji_N1(j) < 0.01 Then
                            ErrI = 1
                            ErrNumStr += tenbapr(j)
                        End If
                    Next
                    If ErrI = 1 Then
                        MSG += "杭先端地盤の設計用N値が未入力です" & vbCrLf
                        MSG += ErrNumStr & "：【支持力】－【杭式】" & vbCrLf
                    End If
                End If
                If Kui.Siji_NakahoriPtn = 0 Then
                    ErrI = 0
                    ErrNumStr = ""
                    For j = 0 To Kui.RetuN - 1
                        If Kui.Siji_a(j) < 0.001 Then
                            ErrI = 1
                            ErrNumStr += tenbapr(j)
                        End If
                    Next
                    If ErrI = 1 Then
                        MSG += "支持層への換算根入れ／杭径aが未入力です" & vbCrLf
                        MSG += ErrNumStr & "：【支持力】－【杭式】" & vbCrLf
                    End If
                End If
                If Kui.Siji_NakahoriPtn = 5 Then
                    ErrI = 0
                    ErrNumStr = ""
                    For j = 0 To Kui.RetuN - 1
                        If Kui.Siji_qu(j) < 0.001 Then
                            ErrI = 1
                            ErrNumStr += tenbapr(j)
                        End If
                    Next
                    If ErrI = 1 Then
                        MSG += "一軸圧縮強度quが未入力です" & vbCrLf
                        MSG += ErrNumStr & "：【支持力】－【杭式】" & vbCrLf
                    End If
                End If
            End If

            ' With KT_RootSw set, each row needs an embedment length. Under method 0 with
            ' KT_KentoSw安全(0) set, it also needs both push and pull thicknesses when KouzaiPtn is
            ' 0 or KT_TeiDanSw is 1.
            If Kui.KT_RootSw = 1 Then
                ErrI = 0
                ErrNumStr = ""
                For j = 0 To Kui.RetuN - 1
                    If Kui.KT_Umekomi_L(j) < 0.01 Then
                        ErrI = 1
                        ErrNumStr += tenbapr(j)
                    End If
                Next
                If ErrI = 1 Then
                    MSG += "埋込長が未入力です" & vbCrLf
                    MSG += ErrNumStr & "：【杭条件】－【杭頭部】" & vbCrLf
                End If

                If Jo.Kento方法 = 0 Then
                    If Kui.KT_KentoSw安全(0) = 1 AndAlso (Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1) Then
                        ErrI = 0
                        ErrNumStr = ""
                        For j = 0 To Kui.RetuN - 1
                            If Kui.KT_Osikomi_D(j) < 0.01 Or Kui.KT_Hikinuki_D(j) < 0.01 Then
                                ErrI = 1
                                ErrNumStr += tenbapr(j)
                            End If
                        Next
                        If ErrI = 1 Then
                            MSG += "押込有効厚または引抜有効厚が未入力です" & vbCrLf
                            MSG += ErrNumStr & "：【杭条件】－【杭頭部】" & vbCrLf
                        End If
                    End If
                End If
            End If
        End If

        ' All collected lines appear in one critical box with a closing request to check the data.
        ' The -1 result tells the caller that at least one check failed.
        If MSG <> "" Then
            MsgBox(MSG & vbCrLf & "データを確認してください！", MsgBoxStyle.Critical, "データエラー")
            Return -1
        End If
        Return 0
    End Function

End Class
