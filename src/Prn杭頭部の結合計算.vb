' Runs the pile-head joint checks and writes their report. Cal杭頭部 fills the shared KT_cal store in
' a fixed order. It decides which of 24 load slots act in each of ten cases and gathers pile-head
' forces from KuiDanmenCal, from Kento, or from an external Pil_Create.exe run over CSV files. It
' then derives allowables through Get_KT_許容値 and per-column geometry, and runs either
' allowable-stress checks (jo.Kento方法 = 0) or partial-factor checks (jo.Kento方法 = 1). Prn杭頭部 only
' reads KT_cal and Kui, branches the same way and writes Kuitou.pdt, so it has to follow a Cal杭頭部
' call that returned 0. cal_kui_hanryoku turns a slot's V, H and moment terms into the single
' moment written for Pil_Create.exe.
Imports System.Math

Module Prn杭頭部の結合計算

    '=========================================================================================
    '	設計計算実行
    '		[戻値] 0       ：正常終了
    '              -1以下  ：エラー
    '=========================================================================================
    Function Cal杭頭部()

        Dim I As Integer
        Dim j As Integer
        Dim k As Integer
        Dim k1 As Integer
        Dim Jyo As Integer

        ' Each of the ten cases with Sw set is scanned over 24 load slots j. KFlg(I, j) = 1 marks
        ' a slot whose load takes part in the later file runs, sums and report tables. Inactive
        ' cases are skipped here, but some later loops still visit all ten cases.
        For I = 0 To 9

            If Kento(I).Sw = 0 Then
                GoTo Continue_I
            End If

            ' Slots map onto the input flags P(k1). Slots 0–10 use P(j). The pairs 11–12, 13–14,
            ' 15–16, 17–18 and 19–20 share P(11) to P(15), and slots 21–23 use P(16) to P(18). For
            ' example, j = 18 reads P(14) and j = 22 reads P(17). The pairs line up with the two
            ' names of each PEtc集中 entry in the Ngs_Name list of Prn杭頭部.
            For j = 0 To 23
                If j <= 10 Then
                    k1 = j
                ElseIf j = 11 Or j = 12 Then
                    k1 = 11
                ElseIf j = 13 Or j = 14 Then
                    k1 = 12
                ElseIf j = 15 Or j = 16 Then
                    k1 = 13
                ElseIf j = 17 Or j = 18 Then
                    k1 = 14
                ElseIf j = 19 Or j = 20 Then
                    k1 = 15
                ElseIf j >= 21 Then
                    k1 = j - 5
                End If

                ' A zero input flag skips the slot entirely, so none of the rules below touch KFlg
                ' for it in this pass.
                If Kento(I).P(k1) = 0 Then
                    GoTo Continue_j
                End If

                KT_cal.KFlg(I, j) = 1
                ' Slots 2 and 10, printed as 慣性力 and 動水圧, stay active only when Jou is 1. That is
                ' the state Prn杭頭部 labels 地震時. For Jou 0 or 2 they are switched off even if their
                ' input flag is set.
                If Kento(I).Jou <> 1 And (k1 = 2 Or k1 = 10) Then     ' 常時以外
                    KT_cal.KFlg(I, j) = 0
                End If

                ' Slot 4 (主働土圧(V)) survives only if slot 3 (主働土圧) is also active, because the
                ' product of two 0/1 flags is 1 only when both are 1. Slot 6 follows slot 5 in the
                ' same way just below. This works because the j − 1 slot was already decided
                ' earlier in the same loop.
                If k1 = 4 Then     ' 主働土圧(V)
                    KT_cal.KFlg(I, j) = KT_cal.KFlg(I, j - 1) * KT_cal.KFlg(I, j)
                End If

                If k1 = 6 Then      ' 受働土圧(V)
                    KT_cal.KFlg(I, j) = KT_cal.KFlg(I, j - 1) * KT_cal.KFlg(I, j)
                End If

                '-------------------------------------------------------------------
                '   方法A-2の時は、波浪・揚圧力は受働土圧(空洞)と同時に作用していない
                '-------------------------------------------------------------------
                If Kento(I).Hou = 1 And Ha.Siki <= 4 And k1 = 7 Then
                    KT_cal.KFlg(I, j) = 0
                End If
                ' With Hou = 1, wave slot 7 is dropped for Siki up to 4 and uplift slot 8 for Siki
                ' up to 5. So Siki = 5 keeps the wave load but not the uplift, and Siki 6 or more
                ' keeps both.
                If Kento(I).Hou = 1 And Ha.Siki <= 5 And k1 = 8 Then
                    KT_cal.KFlg(I, j) = 0
                End If

Continue_j:

            Next

Continue_I:
        Next


        '-------------------------------------------------------------------
        '   液状化地盤の時は、受働土圧(V)を考慮しない
        '-------------------------------------------------------------------
        If Doa.DISw = 1 Then
            ' When DISw is 1, slot 6 (受働土圧(V)) is cleared for every active case whose P(5) equals
            ' exactly 1. Other P(5) values leave slot 6 as the first loop set it.
            For I = 0 To 9
                If Kento(I).Sw = 0 Then
                    GoTo continue_I1
                End If
                If Kento(I).P(5) = 1 Then
                    KT_cal.KFlg(I, 6) = 0
                End If
continue_I1:
            Next
        End If

        If jo.Kento方法 = 1 Then    ' 本体と共用

            '-------------------------------------------------------------------
            '   共用の場合、本体計算を使用する
            '-------------------------------------------------------------------
            For I = 0 To 9
                ' In the shared method, every case (active or not) gets two factors per slot in
                ' Grval. The third index k = 0 or 1 is later chosen per column by the GrfV, GrfH
                ' and GrfM direction flags, 0 for the same direction as the total and 1 for the
                ' opposite.
                For j = 0 To 23
                    For k = 0 To 1
                        If j <= 10 Then
                            ' Slots 0–10 take their factors from BubunKTMain by slot number. Slots
                            ' 11–23 go to BubunKTEtc with the slot shifted down by 11, so j = 11
                            ' is its index 0. That call also receives the case number, since those
                            ' loads differ per case.
                            KT_cal.Grval(I, j, k) = BubunKTMain(j, Kento(I).Jou, k)
                        Else
                            KT_cal.Grval(I, j, k) = BubunKTEtc(I, j - 11, Kento(I).Jou, k)
                        End If
                    Next
                Next
            Next
        End If

        '-----------------------------------------------------------------
        '   「杭頭部の結合計算」 PILESの結果からの、杭頭部結合力を部分毎に計算
        '-----------------------------------------------------------------

        '-------------------------------------------------------------------
        '   杭頭部結合力の算定
        '-------------------------------------------------------------------
        If jo.Kento方法 = 1 Then

            '----------------------------------------------------------------------
            '   「杭頭部の結合計算」下部工計算 単体
            '----------------------------------------------------------------------
            Call ChDrive(Kyo_PATH)
            ' The CSV names built below carry no folder. They are passed as bare names to
            ' Write_MSVFile, to Pil_Create.exe and to Read_PilResultfor杭頭部, so this directory
            ' change to Kyo_PATH has to come before all of them.
            Call ChDir(Kyo_PATH)

            ' Names are kept per case and slot, so the write, tool-run and read-back loops below
            ' address the same pair of files. Only active slots of active cases get a name.
            Dim KMSVFileName(9, 23) As String
            Dim KPILFileName(9, 23) As String
            Dim HdAn(3) As Double
            Dim Hd_Rik0 As Double

            For I = 0 To 9
                If Kento(I).Sw = 0 Then
                    GoTo Continue_I4
                End If

                For j = 0 To 23
                    ' Inactive slots get neither an input CSV nor a KMM moment. The later loops
                    ' test the same KFlg, so they never reach an unnamed slot.
                    If KT_cal.KFlg(I, j) = 0 Then
                        GoTo Continue_j2
                    End If

                    ' HdAn(0) holds H and HdAn(1) holds V. The call below therefore passes V
                    ' first, as cal_kui_hanryoku expects, with KMV and KMH as its two moment
                    ' terms.
                    HdAn(1) = KT_cal.KPV(I, j)
                    HdAn(0) = KT_cal.KPH(I, j)
                    HdAn(2) = KT_cal.KMV(I, j)
                    HdAn(3) = KT_cal.KMH(I, j)
                    ' The slot's single pile-head moment comes from cal_kui_hanryoku with pattern
                    ' 0. It is rounded at a 0.001 step, written into the input CSV and kept in
                    ' KMM, which the shared report lists beside KPV and KPH.
                    Hd_Rik0 = cal_kui_hanryoku(I, 0, HdAn(1), HdAn(0), HdAn(2), HdAn(3))
                    Hd_Rik0 = funMarume(Hd_Rik0, 0.001, 0)

                    ' VB evaluates I * 100 + j before joining the strings. So case 2, slot 15
                    ' gives A_MSVResult215.csv and A_PilResult215.csv. Each case/slot pair gets a
                    ' distinct number because j stays below 100.
                    KMSVFileName(I, j) = "A_MSVResult" & I * 100 + j & ".csv"
                    KPILFileName(I, j) = "A_PilResult" & I * 100 + j & ".csv"
                    ' The same V, H and moment are passed as both value triples of Write_MSVFile.
                    Write_MSVFile(I, 0, KMSVFileName(I, j), HdAn(1), HdAn(0), Hd_Rik0, HdAn(1), HdAn(0), Hd_Rik0)
                    KT_cal.KMM(I, j) = Hd_Rik0

Continue_j2:

                Next
Continue_I4:
            Next

            ' KentoPtn 0 or 1 distributes each slot's forces to the pile columns through
            ' Pil_Create.exe and reads back one V, H and M per column. Any other KentoPtn copies
            ' the slot totals into column 0 only.
            If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then

                '----------------------------------------------------------------------
                '   杭頭部作用力を算定する
                '       初期値～最終の杭頭部作用力のCSVファイルを作成する
                '----------------------------------------------------------------------
                For I = 0 To 9
                    ' The same active-case and active-slot tests as the writing loop are used
                    ' here, so every started process finds the input file written above.
                    If Kento(I).Sw = 0 Then
                        GoTo Continue_I5
                    End If

                    For j = 0 To 23
                        If KT_cal.KFlg(I, j) = 0 Then
                            GoTo Continue_j3
                        End If

                        ' One process is started per active slot, with the input and output CSV
                        ' names as two space-separated arguments. The built names contain no
                        ' spaces, so the two arguments stay apart.
                        Dim ic As System.Diagnostics.Process

                        ' 外部プロセス実行
                        ic = System.Diagnostics.Process.Start(Kyo_PATH & "\Pil_Create.exe", KMSVFileName(I, j) & " " & KPILFileName(I, j))

                        ' プロセス終了待ち
                        With ic
                            ' The wait polls HasExited with Sleep(10) between checks. There is no
                            ' time limit on the wait, and the slots run one after another, never
                            ' in parallel.
                            Do
                                If .HasExited = True Then

                                    ' 終了コード
                                    Dim exitCode As Integer
                                    exitCode = .ExitCode

                                    ' A nonzero exit code shows a message box, releases the
                                    ' process, and makes the whole calculation return -1. That
                                    ' skips all later slots, reads and checks. Exit code 0 just
                                    ' leaves the wait loop.
                                    If exitCode <> 0 Then
                                        MsgBox("ExitCode = " & exitCode & " [Pil_Create.exe異常終了]")
                                    End If

                                    'リソース開放
                                    .Close()
                                    .Dispose()
                                    If exitCode <> 0 Then
                                        Return -1
                                    End If
                                    Exit Do

                                End If

                                ' スリープ
                                Call Sleep(10)
                            Loop
                        End With

Continue_j3:
                    Next
Continue_I5:
                Next

                '----------------------------------------------------------------------
                '   杭頭部作用力を取得（PilResult）
                '       初期値～最終の杭頭部作用力を取り込む
                '----------------------------------------------------------------------
                For I = 0 To 9
                    If Kento(I).Sw = 0 Then
                        GoTo Continue_I6
                    End If

                    For j = 0 To 23
                        If KT_cal.KFlg(I, j) = 0 Then
                            GoTo Continue_j4
                        End If

                        ' Index k of ar, ab and ak holds column k's V, H and M from the slot's
                        ' PilResult file, with room for three columns.
                        Dim ar(2) As Double
                        Dim ab(2) As Double
                        Dim ak(2) As Double

                        For k = 0 To 2
                            ar(k) = 0
                            ab(k) = 0
                            ak(k) = 0
                        Next

                        ' A read returning -1 ends the calculation with -1. Slots already read
                        ' keep the values they put in KT_cal.
                        If Read_PilResultfor杭頭部(I, KPILFileName(I, j), ar, ab, ak) = -1 Then
                            Return -1
                        End If

                        ' Only the first RetuN columns are copied: ab fills CPHk, ar fills CPVk
                        ' and ak fills CMMk, each indexed as (case, slot, column).
                        For k = 0 To Kui.RetuN - 1
                            KT_cal.CPHk(I, j, k) = ab(k)
                            KT_cal.CPVk(I, j, k) = ar(k)
                            KT_cal.CMMk(I, j, k) = ak(k)
                        Next

Continue_j4:
                    Next

Continue_I6:
                Next
            Else

                '----------------------------------------------------------------------
                '   外力に対して杭頭部作用力は一定とする
                '----------------------------------------------------------------------
                For I = 0 To 9

                    ' In this branch each active slot puts its whole V, H and KMM moment into
                    ' column 0. The other columns are not written here.
                    If Kento(I).Sw = 0 Then
                        GoTo Continue_I7
                    End If

                    For j = 0 To 23
                        If KT_cal.KFlg(I, j) = 0 Then
                            GoTo Continue_j5
                        End If

                        KT_cal.CPVk(I, j, 0) = KT_cal.KPV(I, j)
                        KT_cal.CPHk(I, j, 0) = KT_cal.KPH(I, j)
                        KT_cal.CMMk(I, j, 0) = KT_cal.KMM(I, j)

Continue_j5:
                    Next

Continue_I7:
                Next
            End If

        End If

        '-----------------------------------------------------
        '   部分係数
        '-----------------------------------------------------

        For Jyo = 0 To 2
            '----------------------------------------------------------
            '   許容応力度
            '----------------------------------------------------------
            Dim Fck As Double
            ' Allowables are worked out for all three states 0, 1 and 2, whatever cases are
            ' active. A case's Jou later picks its own entry from Zca, Zsa and Ta.
            Dim Zca As Double
            Dim Zsa As Double
            Dim Ta As Double
            Dim Zsa_Org As Double

            Fck = Kui.Fck  ' <= 設計基準強度の設定が単一の場合
            Zsa_Org = Kui.Zsa
            ' Get_KT_許容値 returns the bearing, steel and shear limits for state Jyo through its
            ' ByRef arguments. Fck is passed by value, so KT_cal.Fck is simply the single Kui.Fck.
            Get_KT_許容値(Jyo, Fck, Zsa_Org, Zca, Zsa, Ta)
            KT_cal.Fck = Fck
            KT_cal.Zca(Jyo) = Zca
            KT_cal.Zsa(Jyo) = Zsa
            KT_cal.Ta(Jyo) = Ta
        Next

        '-------------------------------------------------------------------
        '   杭頭部作用力の準備
        '-------------------------------------------------------------------
        For k1 = 0 To Kui.RetuN - 1        ' 列
            ' Per-column geometry and check inputs are copied from Kui into KT_cal for RetuN
            ' columns. This happens for both methods, before any check reads them.
            Dim KuiH As Double
            Dim KuiV As Double
            Dim KuiHw As Double
            Dim KuiVw As Double
            Dim D As Double

            KuiV = 0
            KuiH = 0
            KuiVw = 0
            KuiHw = 0
            ' For KouzaiPtn 0 the section is described by D alone, and A and B stay 0. Otherwise A
            ' and B take the section height and width, and H_Houkou decides which of the two also
            ' serves as D.
            If Kui.KouzaiPtn = 0 Then       ' 部材毎の時
                D = Kui.K_GaikeiValue(k1)
            Else
                KuiH = Kui.H_Takasa(k1)
                KuiHw = Kui.H_Haba(k1)
                If Kui.H_Houkou(k1) = 0 Then       ' 幅の時
                    D = KuiHw
                Else                        ' 高さの時
                    D = KuiH
                End If
            End If

            ' D, A and B are stored multiplied by 1000. The partial-factor checks and several
            ' report lines divide by 1000 again. For example, a D input of 0.6 is stored as 600.
            KT_cal.D(k1) = D * 1000
            KT_cal.A(k1) = KuiH * 1000
            KT_cal.B(k1) = KuiHw * 1000

            '------------------------------------------------------------
            '   押抜せん断応力度の準備
            '------------------------------------------------------------

            KT_cal.l(k1) = Kui.KT_Umekomi_L(k1)                         ' 埋込み長
            ' Embedment l, the push and pull heights h and ht, and hdUm and hdRk are copied
            ' unscaled. The allowable-stress formulas mix them directly with the ×1000 D, and the
            ' partial-factor formulas divide them by 1000.
            KT_cal.h(k1) = Kui.KT_Osikomi_D(k1)                         ' 押込み部分の高さh
            KT_cal.ht(k1) = Kui.KT_Hikinuki_D(k1)                       ' 引抜き部分の高さh
            KT_cal.hdUm(k1) = Kui.KT_HD_Um(k1)
            KT_cal.hdRk(k1) = Kui.KT_HD_Rk(k1)

            '------------------------------------------------------------
            '   水平力に対する検討の準備
            '------------------------------------------------------------

            KT_cal.OsP(k1) = Kui.KT_Osikomi_P(k1)                        ' 杭の抵抗力係数P
            ' OsP and HkP are the ratio P used by the partial-factor punching check, OsP for push
            ' and HkP for pull.
            KT_cal.HkP(k1) = Kui.KT_Hikinuki_P(k1)                       ' 引抜き時の抵抗力係数P

            '------------------------------------------------------------
            '   杭頭モーメントの準備
            '------------------------------------------------------------

            KT_cal.NoP(k1) = Kui.KT_P(k1)
            ' TD, SS, RN, PL and PB, together with NoP above, feed only the partial-factor axial
            ' and horizontal checks and the report.
            KT_cal.TD(k1) = Kui.KT_TD(k1)               ' 杭径
            KT_cal.SS(k1) = Kui.KT_SendanTS(k1)
            KT_cal.RN(k1) = Kui.KT_RibuN(k1)
            KT_cal.PL(k1) = Kui.KT_Plate_L(k1)
            KT_cal.PB(k1) = Kui.KT_Plate_B(k1)

        Next

        '------------------------------------------------------------
        '   杭頭部作用力の準備
        '------------------------------------------------------------
        If jo.Kento方法 = 0 Then
            ' In the allowable-stress method the column forces FPVk, FPHk and FMMk come from the
            ' section results of each case. Only active cases are filled.
            If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then
                For I = 0 To 9
                    If Kento(I).Sw = 0 Then
                        GoTo Continue_I4_1
                    End If
                    For k1 = 0 To Kui.RetuN - 1        ' 列
                        Dim k2 As Integer

                        ' k2 = 1 selects the KuiDanmenCal entry whose KHeadItem 3, 2 and 4 hold V,
                        ' H and M at the pile head.
                        k2 = 1      ' v/h/m
                        KT_cal.FPVk(I, k1) = KuiDanmenCal(I, k1, k2).KHeadItem(3)
                        KT_cal.FPHk(I, k1) = KuiDanmenCal(I, k1, k2).KHeadItem(2)
                        KT_cal.FMMk(I, k1) = KuiDanmenCal(I, k1, k2).KHeadItem(4)
                    Next
Continue_I4_1:
                Next
            Else
                For I = 0 To 9
                    If Kento(I).Sw = 0 Then
                        GoTo Continue_I4_2
                    End If
                    For k1 = 0 To Kui.RetuN - 1        ' 列
                        ' For other KentoPtn values, every column receives the same case values
                        ' KuiV(0) and KuiH(0), and the moment stored for the column ends as 0.
                        KT_cal.FPVk(I, k1) = Kento(I).KuiV(0)
                        KT_cal.FPHk(I, k1) = Kento(I).KuiH(0)
                        KT_cal.FMMk(I, k1) = Kento(I).KuiM(0)
                        KT_cal.FMMk(I, k1) = 0
                    Next
Continue_I4_2:
                Next
            End If


        Else
            ' Shared method, run for all ten cases. For each case and column it sums the per-slot
            ' characteristic forces, classifies each slot's direction against that sum, then
            ' stores a factored design value per slot and a design total.
            For I = 0 To 9
                For k1 = 0 To Kui.RetuN - 1        ' 列

                    Dim KuiVt As Double
                    Dim KuiHt As Double
                    Dim KuiMt As Double
                    Dim k2 As Integer

                    KuiVt = 0
                    KuiHt = 0
                    KuiMt = 0

                    ' The totals KuiVt, KuiHt and KuiMt add only active slots. They fix the
                    ' reference sign for the direction test that follows.
                    For k2 = 0 To 23
                        If KT_cal.KFlg(I, k2) <> 0 Then
                            KuiVt = KuiVt + KT_cal.CPVk(I, k2, k1)
                            KuiHt = KuiHt + KT_cal.CPHk(I, k2, k1)
                            KuiMt = KuiMt + KT_cal.CMMk(I, k2, k1)
                        End If
                    Next


                    ' A slot gets 0 (同方向) when it and the total lie on the same side of -0.0001,
                    ' and 1 (逆方向) otherwise. Values between -0.0001 and 0 count as non-negative.
                    ' Example: total V = -50 with slot V = 20 gives GrfV = 1, while slot V = -5
                    ' gives 0.
                    For k2 = 0 To 23
                        If KT_cal.KFlg(I, k2) <> 0 Then
                            If KuiVt > -0.0001 Then
                                If KT_cal.CPVk(I, k2, k1) > -0.0001 Then
                                    KT_cal.GrfV(I, k2, k1) = 0
                                Else
                                    KT_cal.GrfV(I, k2, k1) = 1
                                End If
                            Else
                                If KT_cal.CPVk(I, k2, k1) > -0.0001 Then
                                    KT_cal.GrfV(I, k2, k1) = 1
                                Else
                                    KT_cal.GrfV(I, k2, k1) = 0
                                End If
                            End If

                            If KuiHt > -0.0001 Then
                                If KT_cal.CPHk(I, k2, k1) > -0.0001 Then
                                    KT_cal.GrfH(I, k2, k1) = 0
                                Else
                                    KT_cal.GrfH(I, k2, k1) = 1
                                End If
                            Else
                                If KT_cal.CPHk(I, k2, k1) > -0.0001 Then
                                    KT_cal.GrfH(I, k2, k1) = 1
                                Else
                                    KT_cal.GrfH(I, k2, k1) = 0
                                End If
                            End If

                            If KuiMt > -0.0001 Then
                                If KT_cal.CMMk(I, k2, k1) > -0.0001 Then
                                    KT_cal.GrfM(I, k2, k1) = 0
                                Else
                                    KT_cal.GrfM(I, k2, k1) = 1
                                End If
                            Else
                                If KT_cal.CMMk(I, k2, k1) > -0.0001 Then
                                    KT_cal.GrfM(I, k2, k1) = 1
                                Else
                                    KT_cal.GrfM(I, k2, k1) = 0
                                End If
                            End If
                        End If
                    Next


                    Dim KuiVd As Double
                    Dim KuiHd As Double
                    Dim KuiMd As Double

                    KuiVd = 0
                    KuiHd = 0
                    KuiMd = 0
                    For k2 = 0 To 23
                        If KT_cal.KFlg(I, k2) <> 0 Then
                            ' Each design value is the characteristic value times Grval at the
                            ' slot's direction index, rounded at a 0.001 step. KuiVd, KuiHd and
                            ' KuiMd add up these rounded values. Example: CPVk = 20 with GrfV = 1
                            ' and Grval(I, k2, 1) = 0.9 stores 18.
                            KT_cal.CPVd(I, k2, k1) = funMarume(KT_cal.CPVk(I, k2, k1) * KT_cal.Grval(I, k2, KT_cal.GrfV(I, k2, k1)), 0.001, 0)
                            KT_cal.CPHd(I, k2, k1) = funMarume(KT_cal.CPHk(I, k2, k1) * KT_cal.Grval(I, k2, KT_cal.GrfH(I, k2, k1)), 0.001, 0)
                            KT_cal.CMMd(I, k2, k1) = funMarume(KT_cal.CMMk(I, k2, k1) * KT_cal.Grval(I, k2, KT_cal.GrfM(I, k2, k1)), 0.001, 0)
                            KuiVd = KuiVd + KT_cal.CPVd(I, k2, k1)
                            KuiHd = KuiHd + KT_cal.CPHd(I, k2, k1)
                            KuiMd = KuiMd + KT_cal.CMMd(I, k2, k1)
                        End If
                    Next

                    ' CZVk, CZHk and CZMk keep the characteristic totals, and CZVd, CZHd and CZMd
                    ' the design totals. The partial-factor checks use only the design totals.
                    KT_cal.CZVk(I, k1) = KuiVt
                    KT_cal.CZHk(I, k1) = KuiHt
                    KT_cal.CZMk(I, k1) = KuiMt
                    KT_cal.CZVd(I, k1) = KuiVd
                    KT_cal.CZHd(I, k1) = KuiHd
                    KT_cal.CZMd(I, k1) = KuiMd
                Next
            Next
        End If

        '------------------------------------------------------------
        '   押抜／引抜せん断の検討
        '------------------------------------------------------------
        Dim CF1 As Integer

        ' Allowable-stress checks per active case and column, driven by FPVk, FPHk and FMMk. Each
        ' result flag is 1 for pass, 0 for fail and 2 for not applicable, which the report prints
        ' through Labana as OK, OUT and ---. Comparisons use ≤, so a value equal to its limit
        ' passes.
        If jo.Kento方法 = 0 Then
            For I = 0 To 9

                If Kento(I).Sw = 0 Then
                    GoTo Continue_I8
                End If
                For k1 = 0 To Kui.RetuN - 1        ' 列
                    Dim Pys As Double

                    ' OHFlg is 0 when V is above -0.0001 and 1 otherwise. The report prints 0 as
                    ' 押抜 and 1 as 引抜, and the checks use the flag to choose h or ht.
                    Pys = KT_cal.FPVk(I, k1)
                    If Pys > -0.0001 Then        '引抜せん断 1:引抜
                        CF1 = 0
                    Else                        ' 押抜せん断 1:引抜
                        CF1 = 1
                    End If

                    KT_cal.OHFlg(I, k1) = CF1

                    '-------------------------------------------------------------
                    '   押抜／引抜せん断
                    '-------------------------------------------------------------
                    If Kui.KT_KentoSw安全(0) = 1 Then       ' 押抜

                        Dim Maxqv As Double
                        Dim D As Double
                        Dim A As Double
                        Dim B As Double
                        Dim S As Double
                        Dim Sh As Double
                        Dim Sg As Double
                        Dim Zcv As Double

                        ' The punching checks run only for KouzaiPtn 0 or when TeiDanSw is 1.
                        ' Otherwise HntA1a, HntA1b, Zcv and Tv are not written for this column.
                        If Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1 Then        ' 部材毎の時

                            ' V is scaled by 1000 so the stresses come out against the ×1000
                            ' geometry.
                            Maxqv = Abs(Pys * 1000)
                            D = KT_cal.D(k1)
                            A = KT_cal.A(k1)
                            B = KT_cal.B(k1)

                            ' Bearing stress is only computed for push. For pull, HntA1a is set
                            ' to 2 and Zcv is left as it was.
                            If CF1 = 0 Then        ' 押抜
                                If Kui.KouzaiPtn = 0 Then           ' 部材毎の時
                                    ' The bearing area is a circle for KouzaiPtn 0 and A × B
                                    ' otherwise. Example: D = 600 gives S = 282743.3, so V = 500
                                    ' (Maxqv = 500000) gives Zcv = 1.77, which is compared with
                                    ' Zca for the case's state.
                                    S = pi * D ^ 2 / 4
                                Else
                                    S = A * B
                                End If
                                Zcv = Maxqv / S
                                Zcv = funMarume(Zcv, 0.01, 0)
                                If Zcv <= KT_cal.Zca(Kento(I).Jou) Then
                                    KT_cal.HntA1a(I, k1) = 1
                                Else
                                    KT_cal.HntA1a(I, k1) = 0
                                End If

                                KT_cal.Zcv(I, k1) = Zcv
                            Else
                                KT_cal.HntA1a(I, k1) = 2
                            End If

                            If CF1 = 0 Then        ' 押抜
                                Sh = KT_cal.h(k1)
                            Else                    ' 引抜
                                Sh = KT_cal.ht(k1)
                            End If
                            ' The loaded length is π(D + Sh), the circumference of a circle whose
                            ' diameter is D plus the push or pull height.
                            Sg = pi * (D + Sh)

                            ' 定段<>1の場合は、底板の投影面積との関係から杭列の負担幅が異なるため
                            ' 負担面積を入魂で求める
                            Dim vSgD As Double

                            ' With TeiDanSw = 1, the input length KT_Osikomi_TeidanL (push) or
                            ' KT_Hikinuki_TeidanL (pull) replaces π(D + Sh). The report prints the
                            ' same length in that case.
                            vSgD = Sg

                            If Kui.KT_TeiDanSw = 1 Then
                                If CF1 = 0 Then        ' 押抜
                                    vSgD = Kui.KT_Osikomi_TeidanL(k1)
                                Else                    ' 引抜
                                    vSgD = Kui.KT_Hikinuki_TeidanL(k1)
                                End If
                            End If

                            Dim Tqv As Double

                            ' The shear stress is the load over loaded length times height.
                            ' Example: D = 600, h = 400 and Maxqv = 500000 give a length of 3141.6
                            ' and Tqv = 0.40, which is checked against Ta for the state.
                            Tqv = Maxqv / (vSgD * Sh)
                            Tqv = funMarume(Tqv, 0.01, 0)

                            If Tqv <= KT_cal.Ta(Kento(I).Jou) Then
                                KT_cal.HntA1b(I, k1) = 1
                            Else
                                KT_cal.HntA1b(I, k1) = 0
                            End If

                            KT_cal.Tv(I, k1) = Tqv

                            ' Under KT_AB = 1 a pull column is marked 2. The report then prints
                            ' --- for it and adds the note that method B needs no pull shear
                            ' check.
                            If CF1 = 1 And jo.Kento方法 = 0 And Kui.KT_AB = 1 Then
                                KT_cal.HntA1b(I, k1) = 2
                            End If
                        End If
                    End If

                    '-------------------------------------------------------------
                    '   軸方向力に対する検討
                    '-------------------------------------------------------------
                    If Kui.KT_KentoSw安全(1) = 1 Then       ' 軸方向力

                        Dim Pxs As Double
                        Dim Maxqr As Double
                        Dim D1 As Double
                        Dim A1 As Double
                        Dim B1 As Double
                        Dim U As Double
                        Dim Zca As Double
                        Dim Lcal As Double

                        ' Pxs keeps the sign of V, but the formulas below use only its magnitude.
                        Pxs = Pys * 1000
                        D1 = KT_cal.D(k1)
                        A1 = KT_cal.A(k1)
                        B1 = KT_cal.B(k1)
                        Maxqr = 0
                        ' This local Zca, saved below as Tau0, is 0.11·Fck^(2/3) and hides the
                        ' bearing allowable KT_cal.Zca for the rest of the block. Example: Fck =
                        ' 24 gives 0.11 × 8.32, which is 0.92.
                        Zca = funMarume(0.11 * KT_cal.Fck ^ (2 / 3), 0.01, 0)
                        If Kui.KouzaiPtn = 0 Then           ' 部材毎の時
                            ' U is the pile perimeter: πD for KouzaiPtn 0 and 2A + 4B otherwise,
                            ' matching the formula line printed in the report.
                            U = funMarume((pi * D1), 0.1, 0)
                        Else
                            U = funMarume((2 * A1 + 4 * B1), 0.1, 0)
                        End If
                        ' Maxqr is the embedment length at which U × Zca per unit length carries
                        ' the axial force. Example: Pxs = 500000, D = 600 (U = 1885.0) and Zca =
                        ' 0.92 give 288.3. That passes when l is at least 288.3.
                        Maxqr = funMarume(Abs(Pxs) / (U * Zca), 0.1, 0)

                        If Maxqr <= KT_cal.l(k1) Then
                            KT_cal.HntA2a(I, k1) = 1
                        Else
                            KT_cal.HntA2a(I, k1) = 0
                        End If

                        ' Tau0 is stored per case and is the same for every column, which is why
                        ' the report prints it once per case.
                        KT_cal.Tau0(I) = Zca
                        KT_cal.Um(I, k1) = U
                        KT_cal.Lcal2a(I, k1) = Maxqr

                        Lcal = 0
                        Dim Fvcd As Double

                        ' For KouzaiPtn 1 a second length uses Fvcd = 0.2·Fck^(1/3) on the A faces
                        ' and Zca on the B faces: |Pxs| / (2(A·Fvcd + B·Zca)). For KouzaiPtn 0,
                        ' Lcal stays 0 and HntA2b is not written.
                        Fvcd = funMarume(0.2 * KT_cal.Fck ^ (1 / 3), 0.01, 0)
                        If Kui.KouzaiPtn = 1 Then
                            Lcal = funMarume(Abs(Pxs) / (2 * (A1 * Fvcd + B1 * Zca)), 0.1, 0)
                            If Lcal <= KT_cal.l(k1) Then
                                KT_cal.HntA2b(I, k1) = 1
                            Else
                                KT_cal.HntA2b(I, k1) = 0
                            End If
                            KT_cal.Fvcd(I) = Fvcd
                            KT_cal.Lcal2b(I, k1) = Lcal
                        End If

                        Dim Maxqr1 As Double
                        ' HntA2f checks the larger of the two required lengths. For KouzaiPtn 0 it
                        ' therefore repeats the HntA2a result.
                        Maxqr1 = Math.Max(Maxqr, Lcal)
                        If Maxqr1 <= KT_cal.l(k1) Then
                            KT_cal.HntA2f(I, k1) = 1
                        Else
                            KT_cal.HntA2f(I, k1) = 0
                        End If

                        KT_cal.Lcal2f(I, k1) = Maxqr1
                    End If

                    '-------------------------------------------------------------
                    '   杭頭モーメントに対する検討
                    '-------------------------------------------------------------
                    If Kui.KT_KentoSw安全(2) = 1 Then        ' 杭頭M　※杭頭Vは常に圧縮

                        ' This check runs only for KentoPtn 0 or 1. With other values HntA3 and
                        ' Lcal3 are not written, and the report also skips the table.
                        If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then        ' 部材端

                            Dim MfD As Double
                            Dim MfMm As Double
                            Dim MfZca As Double
                            Dim MfLc As Double
                            MfD = KT_cal.D(k1) / 1000
                            MfMm = KT_cal.FMMk(I, k1)
                            MfZca = KT_cal.Zca(Kento(I).Jou) * 1000
                            ' The required embedment is √(6|M| / (D·Zca)), with D back in its
                            ' unscaled form and Zca multiplied by 1000. Example: M = 100, D = 0.6
                            ' and Zca = 7.2 give √(600 / 4320) = 0.3727, which passes against an
                            ' l/1000 of 1.0.
                            MfLc = (6 * Abs(MfMm) / (MfD * MfZca)) ^ 0.5
                            MfLc = funMarume(MfLc, 0.0001, 0)
                            If MfLc <= KT_cal.l(k1) / 1000 Then
                                KT_cal.HntA3(I, k1) = 1
                            Else
                                KT_cal.HntA3(I, k1) = 0
                            End If
                            KT_cal.Lcal3(I, k1) = MfLc
                        End If
                    End If

                    '-------------------------------------------------------------
                    '   水平方向の押抜せん断の検討
                    '-------------------------------------------------------------
                    If Kui.KT_KentoSw安全(3) = 1 Then     ' 断面C：杭頭Hの時　　杭頭Mは設計値は常に0

                        Dim Pya As Double
                        Dim D_c As Double
                        Dim sd_c As Double
                        Dim MD_c As Double

                        ' H is scaled by 1000 and M by 10^6 to match the ×1000 lengths D and l, as
                        ' the ×10³ and ×10⁶ marks in the report show.
                        Pya = KT_cal.FPHk(I, k1) * 1000
                        D_c = KT_cal.D(k1)
                        sd_c = KT_cal.l(k1)
                        MD_c = 0
                        MD_c = KT_cal.FMMk(I, k1) * 1000 * 1000

                        Dim Sc As Double
                        ' Method A adds the bending term 6|M| / (D·l²) to the direct bearing |H| /
                        ' (D·l). Method B keeps only the direct term and checks bending further
                        ' down with Cal_Sg. Example: H = 100000, D = 600, l = 1000 and M = 0 give
                        ' Sc = 0.17.
                        If Kui.KT_AB = 0 Then     ' 0:A  1:B
                            Sc = Abs(Pya) / (D_c * sd_c) + 6 * Abs(MD_c) / (D_c * sd_c ^ 2)
                        Else
                            Sc = Abs(Pya) / (D_c * sd_c)
                        End If
                        Sc = funMarume(Sc, 0.01, 0)

                        If Sc <= KT_cal.Zca(Kento(I).Jou) Then
                            KT_cal.HntA4a(I, k1) = 1
                        Else
                            KT_cal.HntA4a(I, k1) = 0
                        End If
                        KT_cal.Zch(I, k1) = Sc

                        ' 押抜の鉛直荷重Vによるせん断応力度：Th
                        Dim Thp As Double
                        Dim Hmya As Double

                        ' Height Hmya is hdRk when H is above -0.0001 and hdUm otherwise. The
                        ' report uses the same rule to print the height.
                        If Pya > -0.0001 Then   ' 1:引抜 (Pyd,D,sd,Thpについて)
                            Hmya = KT_cal.hdRk(k1)
                        Else                    ' 1:押抜
                            Hmya = KT_cal.hdUm(k1)
                        End If
                        ' When the chosen height is zero, this shear check is skipped, HntA4b
                        ' is set to 2 and Th is not written.
                        If Hmya > 0.0001 Then
                            ' The shear area is Hmya times the length 2l + D + 2Hmya. Example: H =
                            ' 100000, Hmya = 300, l = 1000 and D = 600 give 100000 / (300 × 3200)
                            ' = 0.10, which is checked against Ta.
                            Thp = Abs(Pya) / (Hmya * (2 * sd_c + D_c + 2 * Hmya))

                            Thp = funMarume(Thp, 0.01, 0)
                            If Thp <= KT_cal.Ta(Kento(I).Jou) Then
                                KT_cal.HntA4b(I, k1) = 1
                            Else
                                KT_cal.HntA4b(I, k1) = 0
                            End If
                            KT_cal.Th(I, k1) = Thp
                        Else
                            KT_cal.HntA4b(I, k1) = 2
                        End If

                        '----------------------
                        '   応力度の照査
                        '----------------------
                        If Kui.KT_AB = 1 Then     ' 0:A  1:B

                            ' Method B checks concrete and steel stresses with Cal_Sg on a
                            ' circular section. Its radius d1 is half of K_GaikeiValue plus 0.1,
                            ' with cover dc and inner radius dt = d1 − dc.
                            Dim d1 As Double
                            Dim dc As Double
                            Dim n As Double
                            Dim dt As Double
                            Dim R As Double
                            Dim M_cal As Double
                            Dim N_cal As Double
                            Dim e As Double
                            Dim S0 As Double
                            Dim Pw As Double

                            ' Example: K_GaikeiValue = 0.6 gives d1 = 0.4, and a KT_c of 100 gives
                            ' dc = 0.1 and dt = 0.3. The report prints all three multiplied by
                            ' 1000.
                            d1 = Kui.K_GaikeiValue(k1) / 2 + 0.1
                            dc = Kui.KT_c(k1) / 1000
                            dt = d1 - dc
                            M_cal = Abs(KT_cal.FMMk(I, k1))
                            N_cal = KT_cal.FPVk(I, k1)
                            ' e = M / N is the eccentricity and R = e / d1. M is taken as a
                            ' magnitude, while N is FPVk with its sign.
                            e = M_cal / N_cal
                            R = e / d1
                            ' Steel area S0 is the bar count KT_Hon times Tek.Dan at index KT_Idx,
                            ' and Pw is S0 over π(100·d1)². Example: S0 = 20 and d1 = 0.4 give 20
                            ' / 5026.5 = 0.003979.
                            S0 = Kui.KT_Hon(k1) * Tek.Dan(Kui.KT_Idx(k1))
                            S0 = funMarume(S0, 0.01, 0)

                            Pw = S0 / (pi * (d1 * 100) ^ 2)
                            Pw = funMarume(Pw, 0.000001, 0)

                            Dim M_asobe As Double
                            ' The moment given to Cal_Sg is M shifted by N·d1. It is stored in BMD
                            ' and printed with the section data.
                            M_asobe = M_cal + N_cal * d1
                            Dim σc As Double, σs1 As Double, c3 As Double, σs2 As Double
                            ' Cal_Sg receives N, the shifted moment, d1, dt, the constant 15, Pw
                            ' and R. Its last five arguments are the values stored below. c3 is
                            ' then checked against Zca and σs2 against Zsa, both as magnitudes.
                            Call Cal_Sg(N_cal, M_asobe, d1, dt, 15, Pw, R, n, σc, σs1, c3, σs2)

                            KT_cal.BAs(k1) = S0
                            KT_cal.BPw(k1) = Pw
                            KT_cal.BR(k1) = d1
                            KT_cal.BC(k1) = dc
                            KT_cal.BRS(k1) = dt
                            KT_cal.BMD(I, k1) = M_asobe
                            KT_cal.BER(I, k1) = R
                            KT_cal.Bα(I, k1) = n
                            KT_cal.BPC(I, k1) = σc
                            KT_cal.BPS(I, k1) = σs1
                            KT_cal.BZc(I, k1) = c3
                            KT_cal.BZs(I, k1) = σs2

                            If Math.Abs(c3) <= KT_cal.Zca(Kento(I).Jou) Then
                                KT_cal.HntA4c1(I, k1) = 1
                            Else
                                KT_cal.HntA4c1(I, k1) = 0
                            End If

                            If Math.Abs(σs2) <= KT_cal.Zsa(Kento(I).Jou) Then
                                KT_cal.HntA4c2(I, k1) = 1
                            Else
                                KT_cal.HntA4c2(I, k1) = 0
                            End If
                            ' A σs2 below -999 marks the steel check as 2, printed as ---. The
                            ' report likewise prints --- for σc or σs1 at or below -999.
                            If σs2 < -999 Then
                                KT_cal.HntA4c2(I, k1) = 2
                            End If

                        End If

                    End If

                Next
Continue_I8:
            Next
        Else
            ' Partial-factor checks using the design totals CZVd, CZHd and CZMd. Each ratio
            ' Gi·|force| / resistance passes when it is at most 1, giving flag 1, else 0. Report
            ' tables print the ratio, the sign ≦ or ＞, and OK or OUT.
            Dim Fck As Double
            Dim Fcd As Double

            Fck = KT_cal.Fck
            ' Fcd = Fck / KT_Gm, rounded at a 0.1 step. Example: Fck = 26 with KT_Gm = 1.3 gives
            ' 20.0.
            Fcd = funMarume(Fck / Kui.KT_Gm, 0.1, 0)    ' 設計用基準強度
            KT_cal.Fcd = Fcd

            For I = 0 To 9
                If Kento(I).Sw = 0 Then
                    GoTo Continue_I9
                End If

                Dim Gi As Double

                ' Gi is the load factor for the case's state Jou. It multiplies the design force
                ' in all four ratios.
                Gi = Kui.KT_Gi(Kento(I).Jou)    ' 設計荷重に対する係数

                For k1 = 0 To Kui.RetuN - 1        ' 列
                    Dim Pud As Double
                    Dim D As Double
                    Dim A As Double
                    Dim B As Double

                    Pud = KT_cal.CZVd(I, k1)

                    ' Lengths are brought back from the ×1000 store for these checks.
                    D = KT_cal.D(k1) / 1000
                    A = KT_cal.A(k1) / 1000
                    B = KT_cal.B(k1) / 1000

                    ' The sign rule is the same as in the allowable-stress branch: a design V
                    ' above -0.0001 gives OHFlg 0 (push), otherwise 1 (pull).
                    If Pud > -0.0001 Then        '引抜せん断 1:引抜
                        CF1 = 0
                    Else                        ' 押抜せん断 1:引抜
                        CF1 = 1
                    End If
                    KT_cal.OHFlg(I, k1) = CF1       ' 状態フラグ

                    '-------------------------------------------------------------
                    '   押抜／引抜せん断
                    '-------------------------------------------------------------
                    If Kui.KT_KentoSw部分(0) = 1 Then       ' 押抜

                        Dim Um As Double
                        Dim dfor_v As Double
                        Dim pfor_v As Double
                        Dim Br1 As Double
                        Dim Fpcd As Double
                        Dim up As Double
                        Dim Vpcd As Double
                        Dim O_H As Double
                        Dim KH1 As Double
                        Dim εp As Integer
                        Dim Gb As Double
                        Dim T_Bp As Double

                        Vpcd = 0
                        dfor_v = 0
                        pfor_v = 0
                        Br1 = 0
                        Gb = Kui.KT_Gb(0)
                        KH1 = 0
                        ' Push uses h and OsP, pull uses ht and HkP.
                        If CF1 = 0 Then        ' 押抜
                            O_H = KT_cal.h(k1) / 1000
                            T_Bp = KT_cal.OsP(k1)
                        Else                    ' 引抜
                            O_H = KT_cal.ht(k1) / 1000
                            T_Bp = KT_cal.HkP(k1)
                        End If

                        ' Um is the pile perimeter, πD or 2(A + B) with A the height and B the
                        ' width. up is the perimeter at the shear face, π(D + h) for a round pile
                        ' or Um + πh for the H section.
                        If Kui.KouzaiPtn = 0 Then           ' 部材毎の時
                            Um = funMarume(pi * D, 0.0001, 0)
                            up = funMarume(pi * (D + O_H), 0.0001, 0)
                        Else
                            Um = funMarume(2 * (A + B), 0.0001, 0)     ' A:高さ　B:幅
                            up = funMarume(Um + pi * O_H, 0.0001, 0)
                        End If
                        ' The depth factor (1/h)^(1/4) is capped at 1.5. h = 0.4 gives 2.5^0.25 =
                        ' 1.26, and any h below about 0.2 reaches the cap.
                        dfor_v = funMarume((1 / O_H) ^ (1 / 4), 0.01, 0)
                        dfor_v = Math.Min(dfor_v, 1.5)

                        ' The ratio factor (100P)^(1/3) is capped at 1.5. P = 0.005 gives
                        ' 0.5^(1/3) = 0.79, and any P above 0.03375 reaches the cap.
                        pfor_v = funMarume((100 * T_Bp) ^ (1 / 3), 0.01, 0)
                        pfor_v = Math.Min(pfor_v, 1.5)

                        ' Br1 = 1 + 1/(1 + 0.25·Um/h). With Um = 1.885 and h = 0.4 this is 1 +
                        ' 1/2.178 = 1.46, and it approaches 2 as h grows large against Um.
                        Br1 = funMarume((1 + 1 / (1 + 0.25 * Um / O_H)), 0.01, 0)       ' Br  β係数=1/(1+0.25Dc1/h)
                        ' The upper shear stress is 0.2√Fcd × 1000, capped at 1200. Fcd = 20.0
                        ' gives 894.43, and the cap is reached from Fcd = 36.
                        Fpcd = funMarume((0.2 * (Fcd) ^ 0.5) * 1000, 0.01, 0)           ' Fpcd　押抜き又は引抜きせん断応力度の上限   「道路橋示方書・同解説 Ⅳ下部構造編」 P519
                        Fpcd = Math.Min(Fpcd, 1200)

                        ' The resistance is the three factors times Fpcd, up and h, divided by Gb
                        ' from KT_Gb(0).
                        Vpcd = funMarume(dfor_v * pfor_v * Br1 * Fpcd * up * O_H / Gb, 0.001, 0)  ' 杭の許容押込み抵抗　    「道路橋示方書・同解説 Ⅳ下部構造編」 P518 押込杭については式(解10.3.9) 引抜杭については式(解10.3.26)
                        ' Example: Gi = 1.0, a design V of -500 and Vpcd = 1000 give KH1 = 0.5,
                        ' which passes.
                        KH1 = funMarume(Gi * Abs(Pud) / Vpcd, 0.001, 0)                  ' 応力度の照査 KH1      「道路橋示方書・同解説 Ⅳ下部構造編」 P528 式(10.5.11) 
                        If KH1 <= 1 Then
                            εp = 1
                        Else
                            εp = 0
                        End If
                        KT_cal.Um(I, k1) = Um
                        ' dforV and pforV store the inputs h and P, while the capped factors go to
                        ' BdK1 and BpK1. The report prints both pairs side by side.
                        KT_cal.dforV(I, k1) = O_H
                        KT_cal.pforV(I, k1) = T_Bp
                        KT_cal.BdK1(I, k1) = dfor_v
                        KT_cal.BpK1(I, k1) = pfor_v
                        KT_cal.BrK1(I, k1) = Br1
                        KT_cal.Fpcd(I, k1) = Fpcd
                        KT_cal.Up(I, k1) = up
                        KT_cal.Vpcd(I, k1) = Vpcd
                        KT_cal.RsltK1(I, k1) = KH1
                        KT_cal.HntK1(I, k1) = εp

                    End If

                    '-------------------------------------------------------------
                    '   軸方向力に対する検討
                    '-------------------------------------------------------------
                    If Kui.KT_KentoSw部分(1) = 1 Then        ' 軸方向力

                        Dim Pxd As Double
                        Dim RL As Double
                        Dim fak As Double
                        Dim Gb2 As Double
                        Dim RN As Integer
                        Dim PL As Double
                        Dim PB As Double
                        Dim Fai As Double
                        Dim Fbod As Double
                        Dim Ap As Double
                        Dim KH2 As Double
                        Dim εa As Integer

                        ' Pud is reused here: it is cleared and then holds the axial resistance,
                        ' while the design V is read again into Pxd.
                        Pud = 0
                        Pxd = KT_cal.CZVd(I, k1)
                        RL = KT_cal.l(k1) / 1000
                        fak = Kui.KT_Gm
                        Gb2 = Kui.KT_Gb(1)
                        RN = KT_cal.RN(k1)
                        PL = KT_cal.PL(k1) / 1000
                        PB = KT_cal.PB(k1) / 1000
                        KH2 = 0
                        RL = KT_cal.l(k1) / 1000
                        If Kui.KouzaiPtn = 0 Then
                            ' Fai is the perimeter, πD or 2A + 4B, as in the allowable-stress
                            ' axial check.
                            Fai = funMarume(pi * D, 0.0001, 0)
                        Else
                            Fai = funMarume(2 * A + 4 * B, 0.0001, 0)      ' A:高さ　B:幅
                        End If
                        ' Bond strength is 0.11·Fck^(2/3) / γm × 1000. Example: Fck = 24 with γm =
                        ' 1.3 gives 704.03.
                        Fbod = funMarume(0.11 * Fck ^ (2 / 3) / fak * 1000, 0.001, 0)   '  「道路橋示方書・同解説 Ⅳ下部構造編」　P521　式(解10.3.13)
                        ' Ap is RN plates of PL × PB each. The resistance counts this area twice
                        ' next to the embedded perimeter: (l·Fai + 2Ap)·Fbod / Gb.
                        Ap = funMarume(RN * PL * PB, 0.001, 0)
                        Pud = funMarume((RL * Fai + 2 * Ap) * Fbod / Gb2, 0.001, 0)
                        ' Example: Gi = 1.0, Pxd = -500 and a resistance of 2000 give KH2 = 0.25,
                        ' which passes.
                        KH2 = funMarume(Gi * Abs(Pxd) / Pud, 0.001, 0)                  ' 応力度の照査 KH2      「道路橋示方書・同解説 Ⅳ下部構造編」 P528 式(10.5.11) 
                        If KH2 <= 1 Then
                            εa = 1
                        Else
                            εa = 0
                        End If
                        KT_cal.Fai(I, k1) = Fai
                        KT_cal.Fbod(I, k1) = Fbod
                        KT_cal.Ap(I, k1) = Ap
                        KT_cal.Pud(I, k1) = Pud
                        KT_cal.RsltK2(I, k1) = KH2
                        KT_cal.HntK2(I, k1) = εa
                    End If

                    '-------------------------------------------------------------
                    '   杭頭モーメントに対する検討
                    '-------------------------------------------------------------
                    If Kui.KT_KentoSw部分(2) = 1 Then        ' 杭頭M　※杭頭Vは常に圧縮
                        If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then        ' 部材端

                            Dim Mxd As Double
                            Dim Fcd2 As Double
                            Dim Gb3 As Double
                            Dim MUd As Double
                            Dim RL As Double
                            Dim KH3 As Double
                            Dim εm As Integer
                            ' The moment check uses the design moment total. Like the
                            ' allowable-stress version, it runs only for KentoPtn 0 or 1.
                            Mxd = KT_cal.CZMd(I, k1)
                            Fcd2 = Fcd * 1000
                            Gb3 = Kui.KT_Gb(2)
                            KH3 = 0
                            RL = KT_cal.l(k1) / 1000
                            ' The moment resistance is D·l²·Fcd·1000 / (6Gb). Example: D = 0.6, l
                            ' = 1.0, Fcd = 20.0 and Gb = 1.0 give 2000, so Gi·|M| = 500 gives a
                            ' ratio of 0.25.
                            MUd = funMarume(D * RL ^ 2 * Fcd2 / (6 * Gb3), 0.001, 0)     ' 解10.3.29
                            KH3 = funMarume(Gi * Abs(Mxd) / MUd, 0.001, 0)
                            If KH3 <= 1 Then
                                εm = 1
                            Else
                                εm = 0
                            End If
                            KT_cal.Mud(I, k1) = MUd
                            KT_cal.RsltK3(I, k1) = KH3
                            KT_cal.HntK3(I, k1) = εm
                        End If
                    End If

                    '-------------------------------------------------------------
                    '   水平方向の押抜せん断の検討
                    '-------------------------------------------------------------
                    If Kui.KT_KentoSw部分(3) = 1 Then      ' 引抜せん断 1:引抜

                        Dim Pyd As Double
                        Dim fak As Double
                        Dim Gb3 As Double
                        Dim Hpcd As Double      '      水平方向の押抜き又は引抜きせん断応力度Hpcd
                        Dim Bd As Double        '         水平方向の押抜き又は引抜きせん断応力度に対する杭の分担面積Bd
                        Dim Bp As Double        '         杭の分担面積に対する軸方向鉄筋の面積Bp
                        Dim Br As Double        '          軸方向鉄筋の存在によるコンクリートの負担の軽減を表す係数
                        Dim ut As Double
                        Dim Td As Double
                        Dim np As Double
                        Dim KH3 As Double
                        Dim εt As Integer

                        ' The horizontal check uses the design H total and its own factors: Bd
                        ' from the pile diameter TD, Bp from NoP, Br fixed at 1, and ut from SS.
                        Pyd = KT_cal.CZHd(I, k1)
                        fak = Kui.KT_Gm
                        Gb3 = Kui.KT_Gb(3)
                        KH3 = 0
                        Td = KT_cal.TD(k1) / 1000               ' 杭径   「道路橋示方書・同解説 Ⅳ下部構造編」　解10.3.11
                        np = KT_cal.NoP(k1)
                        ' (1/Td)^(1/4) is capped at 1.5. Td = 0.6 gives 1.14.
                        Bd = funMarume((1 / Td) ^ (1 / 4), 0.01, 0)
                        Bd = Math.Min(Bd, 1.5)
                        Bp = funMarume((100 * np) ^ (1 / 3), 0.01, 0)
                        Bp = Math.Min(Bp, 1.5)
                        Br = 1
                        ut = KT_cal.SS(k1)
                        ' Hpcd = 0.2√Fcd × 1000 × Bd × Bp × Br × ut / Gb. Its ratio goes to RsltK4
                        ' and HntK4, although the local variable is named KH3.
                        Hpcd = funMarume(0.2 * Fcd ^ (1 / 2) * 1000 * Bd * Bp * Br * ut / Gb3, 0.001, 0)
                        KH3 = funMarume(Gi * Abs(Pyd) / Hpcd, 0.001, 0)
                        If KH3 <= 1 Then
                            εt = 1
                        Else
                            εt = 0
                        End If

                        KT_cal.Hpcd(I, k1) = Hpcd
                        KT_cal.BdK4(I, k1) = Bd
                        KT_cal.BpK4(I, k1) = Bp
                        KT_cal.BrK4(I, k1) = Br
                        KT_cal.RsltK4(I, k1) = KH3
                        KT_cal.HntK4(I, k1) = εt
                    End If
                Next
Continue_I9:
            Next

        End If

        ' The other exits are the -1 from a failed tool run or result read.
        Return 0

    End Function

    '=========================================================================================
    '	結果出力
    '		[戻値] 0       ：正常終了
    '              -1以下  ：エラー
    '=========================================================================================
    Function Prn杭頭部()

        Dim Fp As Integer
        ' Jyo turns a case's Jou (0, 1, 2) into its state heading. Labana turns a result flag 0, 1
        ' or 2 into OUT, OK or ---.
        Dim Jyo() As String = {"常時", "地震時", "異常時"}
        Dim Labana() As String = {"OUT", "OK", "---"}
        Dim KJyo As Integer
        Dim I As Integer
        Dim j As Integer


        '----------------------------------------------------------------------
        '   「杭頭部の結合計算」計算書
        '----------------------------------------------------------------------
        Fp = FreeFile()

        ' Kuitou.pdt in Kyo_PATH is opened for output, so each run replaces it. Lines starting
        ' with $ name forms or layout commands, and the two-digit-coded lines that follow carry
        ' the values for the form named before them.
        FileOpen(Fp, Kyo_PATH & "\Kuitou.pdt", OpenMode.Output)
        PrintLine(Fp, "杭頭部の結合計算")
        ' The second line is built by DateTimeforPrn2 from the name of Kyo_FILE without its
        ' extension.
        PrintLine(Fp, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))

        ' $M0, $M1 and $M2 lines carry the headings: the report title, its sections, and then one
        ' heading per active case.
        PrintLine(Fp, "$M0 杭頭部の結合計算")
        PrintLine(Fp, "$1  L1.pfm")
        PrintLine(Fp, "$M1 杭頭部の結合計算の照査式")
        PrintLine(Fp, "$0  L1.pfm")

        ' Formula forms are listed under the same switches that select the checks in Cal杭頭部, so a
        ' check that did not run has no formula page.
        If jo.Kento方法 = 0 Then
            If Kui.KT_KentoSw安全(0) = 1 Then    ' 押抜
                If Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1 Then
                    If Kui.KouzaiPtn = 0 Then   ' 部材ごと
                        PrintLine(Fp, "$0  KT_公式00K.pfm")
                    Else                        '単体ごと
                        PrintLine(Fp, "$0  KT_公式00H.pfm")
                    End If
                End If
            End If

            If Kui.KT_KentoSw安全(1) = 1 Then    ' 軸方向力
                If Kui.KouzaiPtn = 0 Then       ' 部材毎の時
                    PrintLine(Fp, "$0  KT_公式01K.pfm")
                Else
                    PrintLine(Fp, "$0  KT_公式01H.pfm")
                End If
            End If

            If Kui.KT_KentoSw安全(2) = 1 Then        ' 杭頭M　※杭頭Vは常に圧縮
                If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then        ' 部材端
                    PrintLine(Fp, "$0  KT_公式02.pfm     kT_公式02.pzk")
                End If
            End If

            If Kui.KT_KentoSw安全(3) = 1 Then     ' 断面C：杭頭Hの時　　杭頭Mは設計値は常に0

                If Kui.KT_AB = 0 Then               ' 0:A  1:B
                    PrintLine(Fp, "$0  KT_公式03A.pfm")
                Else
                    PrintLine(Fp, "$0  KT_公式03B1.pfm")
                    PrintLine(Fp, "$0  KT_公式03B2.pfm")

                End If
            End If
        Else

            If Kui.KT_KentoSw部分(0) = 1 Then       ' 押抜
                PrintLine(Fp, "$0  KT_公式10.pfm")
            End If

            If Kui.KT_KentoSw部分(1) = 1 Then
                PrintLine(Fp, "$0  KT_公式11.pfm")
            End If

            If Kui.KT_KentoSw部分(2) = 1 Then        ' 杭頭M　※杭頭Vは常に圧縮
                If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then        ' 部材端
                    PrintLine(Fp, "$0  KT_公式12.pfm")
                End If
            End If

            If Kui.KT_KentoSw部分(3) = 1 Then      ' 引抜せん断 1:引抜
                PrintLine(Fp, "$0  KT_公式13.pfm")
            End If
        End If

        PrintLine(Fp, "$M1 設計条件")
        PrintLine(Fp, "$1  L1.pfm")

        ' Design conditions differ by method. Allowable-stress reports list dimensions and
        ' allowables per state, while shared-method reports list all column inputs in one coded
        ' form.
        If jo.Kento方法 = 0 Then        ' 共用でない時

            If Kui.KT_AB = 0 Then                ' ○：フーチング下面位置は、杭径の1/2以上とる。
                ' ●：フーチング下面位置は、水平方向杭配置間隔の1/2以上かつ杭径の1 / 3以上とする。
                PrintLine(Fp, "$0                  KT_Mng00.PZK")
            Else
                PrintLine(Fp, "$0                  KT_Mng0c.PZK")
            End If

            PrintLine(Fp, "$0  L1.pfm")
            PrintLine(Fp, "$0  KT_寸法0H.PFM")

            ' One dimension block is printed per column, using the ×1000 values as stored.
            For I = 0 To Kui.RetuN - 1        ' 列
                PrintLine(Fp, "$0  KT_寸法0B.PFM")
                PrintLine(Fp, "00  " & I + 1 & "列目")
                PrintLine(Fp, "01  " & Format(KT_cal.D(I), "0.0"))
                PrintLine(Fp, "02  " & Format(KT_cal.l(I), "0.0"))
                PrintLine(Fp, "03  " & Format(KT_cal.h(I), "0.0"))
                PrintLine(Fp, "04  " & Format(KT_cal.ht(I), "0.0"))
                PrintLine(Fp, "05  " & Format(KT_cal.hdUm(I), "0.0"))
                PrintLine(Fp, "06  " & Format(KT_cal.hdRk(I), "0.0"))

            Next
            PrintLine(Fp, "$0  L1.pfm")
            PrintLine(Fp, "$0  KT_許容値H.PFM")

            ' Each code is "0" followed by KJyo plus an offset of 0, 3, 6 or 9. This places Fck,
            ' Zca, Ta and Zsa for the three states in consecutive code groups.
            For KJyo = 0 To 2
                PrintLine(Fp, "0" & KJyo & "  " & Format(KT_cal.Fck, "0.00"))
                PrintLine(Fp, "0" & KJyo + 3 & "  " & Format(KT_cal.Zca(KJyo), "0.00"))
                PrintLine(Fp, "0" & KJyo + 6 & "  " & Format(KT_cal.Ta(KJyo), "0.00"))
                PrintLine(Fp, "0" & KJyo + 9 & "  " & Format(KT_cal.Zsa(KJyo), "0.00"))

            Next
            PrintLine(Fp, "$0  L1.pfm")
            PrintLine(Fp, "$0  L1.pfm")
            ' The note refers to the 1.5 increase that Get_KT_許容値 applies for states other than 0.
            PrintLine(Fp, "00      ※地震時、異常時のσ$Sca$Z及びσ$Ssa$Zは割増係数(1.5)を掛けたものとする")

        Else
            PrintLine(Fp, "$0                  KT_Mng01.PZK")
            PrintLine(Fp, "$0  KT_寸法1H" & Kui.RetuN & ".PFM")
            For I = 0 To Kui.RetuN - 1
                PrintLine(Fp, Format(I, "00") & "  " & Format(KT_cal.D(I), "0.0"))
                PrintLine(Fp, Format(I + 3, "00") & "  " & Format(KT_cal.l(I), "0.0"))
                PrintLine(Fp, Format(I + 6, "00") & "  " & Format(KT_cal.h(I), "0.0"))
                PrintLine(Fp, Format(I + 9, "00") & "  " & Format(KT_cal.ht(I), "0.0"))
                PrintLine(Fp, Format(I + 12, "00") & "  " & Format(KT_cal.OsP(I), "0.000000"))
                PrintLine(Fp, Format(I + 15, "00") & "  " & Format(KT_cal.HkP(I), "0.000000"))
                PrintLine(Fp, Format(I + 18, "00") & "  " & Format(KT_cal.NoP(I), "0.000000"))
                PrintLine(Fp, Format(I + 21, "00") & "  " & Format(KT_cal.TD(I), "0.0"))
                PrintLine(Fp, Format(I + 24, "00") & "  " & Format(KT_cal.SS(I), "0.000"))
                PrintLine(Fp, Format(I + 27, "00") & "  " & Format(KT_cal.RN(I), "0"))
                PrintLine(Fp, Format(I + 30, "00") & "  " & Format(KT_cal.PL(I), "0.0"))
                PrintLine(Fp, Format(I + 33, "00") & "  " & Format(KT_cal.PB(I), "0.0"))
            Next

        End If

        PrintLine(Fp, "$M1 杭頭部の照査")
        PrintLine(Fp, "$1  L1.pfm")

        If jo.Kento方法 = 0 Then        ' 共用でない時

            Dim k1 As Integer
            Dim n1 As Integer

            ' k1 marks the first active case: that case gets a $0 L1 line and every later case
            ' gets $1 L1.
            k1 = 1

            ' フーチングごと
            For I = 0 To 9

                If Kento(I).Sw = 0 Then
                    GoTo Continue_I10
                End If

                ' Cases with Sw = 0 are skipped, matching the cases Cal杭頭部 checked.
                PrintLine(Fp, "$M2 " & Kento(I).Name)

                If k1 = 1 Then
                    PrintLine(Fp, "$0  L1.pfm")
                    k1 = 0
                Else
                    PrintLine(Fp, "$1  L1.pfm")
                End If


                ' $R lines give the row count of the table that follows, built from title rows,
                ' one row per column and one more.
                PrintLine(Fp, "$R  " & 2 + Kui.RetuN + 1)     ' タイトル(1行)+列数+外力名称

                '   断面力
                PrintLine(Fp, "$0  L1.pfm")
                PrintLine(Fp, "00  断面力 (" & Jyo(Kento(I).Jou) & ")")
                PrintLine(Fp, "$0  KT_PMH01.pfm")
                PrintLine(Fp, "01  V(kN)")
                PrintLine(Fp, "02  H(kN)")
                PrintLine(Fp, "03  M(kN･m)")

                For j = 0 To Kui.RetuN - 1      ' 列数
                    PrintLine(Fp, "$0  KT_PMB01.pfm")
                    PrintLine(Fp, "00  " & j + 1 & "列目")
                    PrintLine(Fp, "01  " & Format(KT_cal.FPVk(I, j), "0.000"))
                    PrintLine(Fp, "02  " & Format(KT_cal.FPHk(I, j), "0.000"))
                    ' The moment column is shown only for KentoPtn 0 or 1, the patterns where
                    ' Cal杭頭部 took M from the section results.
                    If Kui.KentoPtn = 1 Or Kui.KentoPtn = 0 Then
                        PrintLine(Fp, "03  " & Format(KT_cal.FMMk(I, j), "0.000"))
                    Else
                        PrintLine(Fp, "03  ---")
                    End If
                Next

                ' 押抜／引抜せん断
                If Kui.KT_KentoSw安全(0) = 1 Then    ' 押抜
                    If Kui.KouzaiPtn = 0 Or Kui.KT_TeiDanSw = 1 Then         ' 部材毎の時

                        PrintLine(Fp, "$0  L2.pfm")
                        PrintLine(Fp, "01  ◆押抜／引抜せん断の検討")

                        ' Columns flagged 2 in HntA1a are pull columns with no bearing value. The
                        ' bearing table is printed only when at least one push column exists, and
                        ' it lists only those columns.
                        Dim K1a As Integer      ' Labanaが2以外の数

                        K1a = 0
                        For n1 = 0 To Kui.RetuN - 1
                            If KT_cal.HntA1a(I, n1) <> 2 Then
                                K1a = K1a + 1
                            End If
                        Next

                        If K1a > 0 Then
                            PrintLine(Fp, "$R  " & 4 + K1a + 1)     ' タイトル(4行)+列数+外力名称
                            PrintLine(Fp, "$0  L2.pfm")
                            PrintLine(Fp, "01  上部工コンクリートの押抜垂直支圧応力度")
                            If Kui.KouzaiPtn = 0 Then    ' 部材毎の時
                                PrintLine(Fp, "$0  KT_K1aHK.PFM")
                            Else
                                PrintLine(Fp, "$0  KT_K1aHH.PFM")
                            End If

                            For n1 = 0 To Kui.RetuN - 1        ' 列
                                If KT_cal.HntA1a(I, n1) <> 2 Then
                                    If Kui.KouzaiPtn = 0 Then    ' 部材毎の時
                                        PrintLine(Fp, "$0  KT_K1aBK.PFM")
                                    Else
                                        PrintLine(Fp, "$0  KT_K1aBH.PFM")
                                    End If

                                    PrintLine(Fp, "00  " & n1 + 1 & "列目")
                                    PrintLine(Fp, "01  " & Format(KT_cal.FPVk(I, n1), "0.000"))
                                    PrintLine(Fp, "02  " & Format(KT_cal.D(n1), "0.0"))
                                    PrintLine(Fp, "10  " & Format(KT_cal.A(n1), "0.0"))
                                    PrintLine(Fp, "11  " & Format(KT_cal.B(n1), "0.0"))
                                    PrintLine(Fp, "03  " & Format(KT_cal.Zcv(I, n1), "0.00"))
                                    If KT_cal.HntA1a(I, n1) = 0 Then
                                        PrintLine(Fp, "04  ＞")
                                    ElseIf KT_cal.HntA1a(I, n1) = 1 Then
                                        PrintLine(Fp, "04  ≦")
                                    End If
                                    ' The limit printed is the bearing allowable for this case's
                                    ' state, the same value Zcv was compared with.
                                    PrintLine(Fp, "05  " & Format(KT_cal.Zca(Kento(I).Jou), "0.00"))
                                    PrintLine(Fp, "06  " & Labana(KT_cal.HntA1a(I, n1)))

                                End If
                            Next
                        End If

                        ' The shear table lists every column. Its formula text depends on TeiDanSw
                        ' the same way the loaded length did in Cal杭頭部.
                        PrintLine(Fp, "$R  " & 6 + Kui.RetuN + 1)      ' タイトル(6行)+列数+外力名称
                        PrintLine(Fp, "$0  L2.pfm")
                        PrintLine(Fp, "01  上部工コンクリートの押抜／引抜せん断応力度")
                        PrintLine(Fp, "$0  KT_K1bH.PFM")
                        If Kui.KT_TeiDanSw = 0 Then
                            PrintLine(Fp, "00  τ$Sv$Z  = |P|/(π(D+h)h)、τ$Svt$Z = |P$St$Z|/(π(D+h$St$Z)h$St$Z)")
                            PrintLine(Fp, "01  D")
                        Else
                            PrintLine(Fp, "00  τ$Sv$Z  = |P|/Lh、τ$Svt$Z = |P$St$Z|/L$St$Zh$St$Z")
                            PrintLine(Fp, "01  押抜 L ")
                            PrintLine(Fp, "02  引抜 L$St$Z")

                        End If
                        Dim HkK1 As Integer
                        HkK1 = 0
                        For n1 = 0 To Kui.RetuN - 1
                            PrintLine(Fp, "$0  KT_K1bB.PFM")
                            PrintLine(Fp, "00  " & n1 + 1 & "列目")
                            ' HkK1 records that some column is in pull; together with method B
                            ' this triggers the closing note.
                            If KT_cal.OHFlg(I, n1) = 0 Then
                                PrintLine(Fp, "01  押抜")
                                PrintLine(Fp, "04  " & Format(KT_cal.h(n1), "0.0"))
                            Else
                                HkK1 = 1
                                PrintLine(Fp, "01  引抜")
                                PrintLine(Fp, "04  " & Format(KT_cal.ht(n1), "0.0"))
                            End If
                            PrintLine(Fp, "05  " & Format(KT_cal.Tv(I, n1), "0.00"))
                            PrintLine(Fp, "02  " & Format(KT_cal.FPVk(I, n1), "0.000"))
                            If Kui.KT_TeiDanSw = 0 Then
                                PrintLine(Fp, "03  " & Format(KT_cal.D(n1), "0.0"))
                            ElseIf KT_cal.OHFlg(I, n1) = 0 Then         ' 押抜
                                PrintLine(Fp, "03  " & Format(Kui.KT_Osikomi_TeidanL(n1), "0.0"))    ' 定段押込み長
                            Else
                                PrintLine(Fp, "03  " & Format(Kui.KT_Hikinuki_TeidanL(n1), "0.0"))    ' 定段引抜き長
                            End If

                            If KT_cal.HntA1b(I, n1) = 0 Then
                                PrintLine(Fp, "06  ＞")
                            ElseIf KT_cal.HntA1b(I, n1) = 1 Then
                                PrintLine(Fp, "06  ≦")
                            End If
                            PrintLine(Fp, "07  " & Format(KT_cal.Ta(Kento(I).Jou), "0.00"))
                            PrintLine(Fp, "08  " & Labana(KT_cal.HntA1b(I, n1)))
                        Next

                        ' The Kento方法 = 0 test always holds inside this branch, so the note
                        ' depends on a pull column and KT_AB = 1.
                        If HkK1 = 1 And jo.Kento方法 = 0 And Kui.KT_AB = 1 Then
                            PrintLine(Fp, "$0  L1.pfm")
                            PrintLine(Fp, "$0  L1.pfm")
                            PrintLine(Fp, "00      ※方法Bでは引抜せん断の検討をする必要はない")
                        End If
                    End If
                End If

                ' 軸方向力
                If Kui.KT_KentoSw安全(1) = 1 Then        ' 軸方向力

                    ' The axial table prints Fck and Tau0 once in its header and then one row per
                    ' column.
                    PrintLine(Fp, "$R  " & 5 + Kui.RetuN + 1)    ' タイトル(5行)+列数+外力名称
                    PrintLine(Fp, "$0  L2.pfm")
                    PrintLine(Fp, "01  ◆軸方向力に対する検討")
                    PrintLine(Fp, "$0  KT_K2aH.PFM")
                    PrintLine(Fp, "00  " & Format(KT_cal.Fck, "0.0"))
                    PrintLine(Fp, "01  " & Format(KT_cal.Tau0(I), "0.00"))

                    If Kui.KouzaiPtn = 0 Then            ' 部材毎の時
                        PrintLine(Fp, "02  U = πD")
                    Else
                        PrintLine(Fp, "02  U = 2A + 4B")     ' A:高さ　 B:幅
                    End If

                    For n1 = 0 To Kui.RetuN - 1        ' 列
                        PrintLine(Fp, "$0  KT_K2aB.PFM")
                        PrintLine(Fp, "00  " & n1 + 1 & "列目")
                        PrintLine(Fp, "01  " & Format(KT_cal.FPVk(I, n1), "0.000"))
                        ' The πD line appears only for KouzaiPtn 0; for the H section, the U
                        ' formula line in the header covers it.
                        If Kui.KouzaiPtn = 0 Then            ' 部材毎の時
                            PrintLine(Fp, "02  πx" & Format(KT_cal.D(n1), "0.0") & "= ")
                        End If
                        PrintLine(Fp, "03  " & Format(KT_cal.Um(I, n1), "0.0"))
                        PrintLine(Fp, "04  " & Format(KT_cal.Lcal2a(I, n1), "0.0"))

                        If KT_cal.HntA2a(I, n1) = 0 Then
                            PrintLine(Fp, "05  ＞")
                        ElseIf KT_cal.HntA2a(I, n1) = 1 Then
                            PrintLine(Fp, "05  ≦")
                        End If
                        PrintLine(Fp, "06  " & Format(KT_cal.l(n1), "0.0"))
                        PrintLine(Fp, "07  " & Labana(KT_cal.HntA2a(I, n1)))
                    Next

                    ' The second axial table exists only for KouzaiPtn 1, the only case where
                    ' Lcal2b and Fvcd were computed.
                    If Kui.KouzaiPtn = 1 Then        ' AB
                        PrintLine(Fp, "$R  " & 4 + Kui.RetuN + 1)       ' タイトル(4行)+列数+外力名称
                        PrintLine(Fp, "$0  KT_K2bH.PFM")
                        PrintLine(Fp, "00  " & Format(KT_cal.Fck, "0.0"))
                        PrintLine(Fp, "01  " & Format(KT_cal.Fvcd(I), "0.00"))

                        For n1 = 0 To Kui.RetuN - 1        ' 列
                            PrintLine(Fp, "$0  KT_K2bB.PFM")
                            PrintLine(Fp, "00  " & n1 + 1 & "列目")
                            PrintLine(Fp, "01  " & Format(KT_cal.FPVk(I, n1), "0.000"))
                            PrintLine(Fp, "02  " & Format(KT_cal.A(n1), "0.0"))
                            PrintLine(Fp, "03  " & Format(KT_cal.B(n1), "0.0"))
                            PrintLine(Fp, "04  " & Format(KT_cal.Lcal2b(I, n1), "0.0"))
                            If KT_cal.HntA2b(I, n1) = 0 Then
                                PrintLine(Fp, "05  ＞")
                            ElseIf KT_cal.HntA2b(I, n1) = 1 Then
                                PrintLine(Fp, "05  ≦")
                            End If
                            PrintLine(Fp, "06  " & Format(KT_cal.l(n1), "0.0"))
                            PrintLine(Fp, "07  " & Labana(KT_cal.HntA2b(I, n1)))
                        Next
                    End If
                End If

                ' 杭頭モーメントに対する検討
                If Kui.KT_KentoSw安全(2) = 1 Then        ' 杭頭M　※杭頭Vは常に圧縮

                    ' This check is printed only for KentoPtn 0 or 1, matching when HntA3 and
                    ' Lcal3 exist.
                    If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then        ' 部材端

                        PrintLine(Fp, "$R  " & 4 + Kui.RetuN + 1)    ' タイトル(4行)+列数+外力名称
                        PrintLine(Fp, "$0  L2.pfm")
                        PrintLine(Fp, "01  ◆杭頭モーメントに対する検討")

                        PrintLine(Fp, "$0  KT_K3H.PFM")
                        PrintLine(Fp, "00  " & Format(KT_cal.Zca(Kento(I).Jou), "0.0"))

                        For n1 = 0 To Kui.RetuN - 1        ' 列
                            PrintLine(Fp, "$0  KT_K3B.PFM")
                            PrintLine(Fp, "00  " & n1 + 1 & "列目")
                            PrintLine(Fp, "01  " & Format(KT_cal.FMMk(I, n1), "0.000"))
                            PrintLine(Fp, "02  " & Format(KT_cal.D(n1) / 1000, "0.0000"))
                            PrintLine(Fp, "03  " & Format(KT_cal.Lcal3(I, n1), "0.0000"))
                            If KT_cal.HntA3(I, n1) = 0 Then
                                PrintLine(Fp, "04  ＞")
                            ElseIf KT_cal.HntA3(I, n1) = 1 Then
                                PrintLine(Fp, "04  ≦")
                            End If
                            PrintLine(Fp, "05  " & Format(KT_cal.l(n1) / 1000, "0.0000"))
                            PrintLine(Fp, "06  " & Labana(KT_cal.HntA3(I, n1)))
                        Next
                    End If
                End If

                ' 水平方向の押抜せん断の検討
                If Kui.KT_KentoSw安全(3) = 1 Then

                    PrintLine(Fp, "$R  " & 6 + Kui.RetuN + 1)     ' タイトル(6行)+列数+外力名称
                    PrintLine(Fp, "$0  L2.pfm")
                    PrintLine(Fp, "01  ◆水平方向の押抜せん断の検討")

                    PrintLine(Fp, "$0  L2.pfm")
                    PrintLine(Fp, "01  上部工コンクリートの水平支圧応力度")
                    PrintLine(Fp, "$0  KT_K4aH.PFM")
                    ' The formula text follows KT_AB the same way the stress Sc did in Cal杭頭部.
                    If Kui.KT_AB = 0 Then            ' 0:A  1:B
                        PrintLine(Fp, "00  σ$Sch$Z = |H|/Dl + 6|M|/Dl$U2$Z")
                    Else
                        PrintLine(Fp, "00  σ$Sch$Z = |H|/Dl")
                    End If

                    For n1 = 0 To Kui.RetuN - 1        ' 列
                        PrintLine(Fp, "$0  KT_K4aB.PFM")
                        PrintLine(Fp, "00  " & n1 + 1 & "列目")
                        ' H and M are printed unscaled with ×10³ and ×10⁶ appended, the factors
                        ' applied in the stress formula.
                        PrintLine(Fp, "01  " & Format(KT_cal.FPHk(I, n1), "0.000") & "x10$U3$Z")
                        PrintLine(Fp, "02  " & Format(KT_cal.D(n1), "0.0"))
                        PrintLine(Fp, "03  " & Format(KT_cal.l(n1), "0.0"))
                        If Kui.KT_AB = 0 Then            ' 0:A  1:B
                            PrintLine(Fp, "04  " & Format(KT_cal.FMMk(I, n1), "0.000") & "x10$U6$Z")
                        Else
                            PrintLine(Fp, "04  ---")
                        End If
                        PrintLine(Fp, "05  " & Format(KT_cal.Zch(I, n1), "0.00"))
                        If KT_cal.HntA4a(I, n1) = 0 Then
                            PrintLine(Fp, "06  ＞")
                        ElseIf KT_cal.HntA4a(I, n1) = 1 Then
                            PrintLine(Fp, "06  ≦")
                        End If
                        PrintLine(Fp, "07  " & Format(KT_cal.Zca(Kento(I).Jou), "0.00"))
                        PrintLine(Fp, "08  " & Labana(KT_cal.HntA4a(I, n1)))
                    Next

                    ' HkK4 counts columns whose HntA4b is not 2. The end-shear table is skipped
                    ' when every column had a zero height.
                    Dim HkK4 As Integer

                    HkK4 = 0
                    For n1 = 0 To Kui.RetuN - 1
                        If KT_cal.HntA4b(I, n1) <> 2 Then
                            HkK4 = HkK4 + 1
                        End If
                    Next

                    If HkK4 > 0 Then
                        PrintLine(Fp, "$0  L2.pfm")
                        PrintLine(Fp, "01  上部工端部の杭に対する水平方向の押抜せん断応力度")
                        PrintLine(Fp, "$0  KT_K4bH.PFM")
                        For n1 = 0 To Kui.RetuN - 1        ' 列
                            If KT_cal.HntA4b(I, n1) <> 2 Then
                                PrintLine(Fp, "$0  KT_K4bB.PFM")
                                PrintLine(Fp, "00  " & n1 + 1 & "列目")
                                PrintLine(Fp, "01  " & Format(KT_cal.FPHk(I, n1), "0.000"))
                                ' Height selection repeats the sign rule of Cal杭頭部, so the printed
                                ' height is the one used in the stress.
                                If KT_cal.FPHk(I, n1) > -0.0001 Then
                                    PrintLine(Fp, "02  " & Format(KT_cal.hdRk(n1), "0.0"))
                                Else
                                    PrintLine(Fp, "02  " & Format(KT_cal.hdUm(n1), "0.0"))
                                End If

                                PrintLine(Fp, "03  " & Format(KT_cal.l(n1), "0.0"))
                                PrintLine(Fp, "04  " & Format(KT_cal.D(n1), "0.0"))
                                PrintLine(Fp, "05  " & Format(KT_cal.Th(I, n1), "0.00"))
                                ' Only flags 0 and 1 reach this point, so the else branch prints
                                ' ≦.
                                If KT_cal.HntA4b(I, n1) = 0 Then
                                    PrintLine(Fp, "06  ＞")
                                Else
                                    PrintLine(Fp, "06  ≦")
                                End If
                                PrintLine(Fp, "07  " & Format(KT_cal.Ta(Kento(I).Jou), "0.00"))
                                PrintLine(Fp, "08  " & Labana(KT_cal.HntA4b(I, n1)))
                            End If
                        Next
                    End If

                    ' The method B block prints the section data per column first, then the stress
                    ' results.
                    If Kui.KT_AB = 1 Then    ' 0:A  1:B

                        ' 応力度の再度照査
                        PrintLine(Fp, "$0  L2.pfm")
                        PrintLine(Fp, "01  方法Bによるコンクリート及び鉄筋の応力度の照査")

                        PrintLine(Fp, "$0  KT_K4c0H.PFM")
                        ' 15 is the same constant passed to Cal_Sg.
                        PrintLine(Fp, "00  " & Format(15, "0"))

                        For n1 = 0 To Kui.RetuN - 1        ' 列
                            PrintLine(Fp, "$0  KT_K4c0B.PFM")
                            PrintLine(Fp, "00  " & n1 + 1 & "列目")
                            PrintLine(Fp, "01  D" & Tek.Kei(Kui.KT_Idx(n1)) & "x" & Kui.KT_Hon(n1))

                            ' BAs is printed multiplied by 100, and the three radii multiplied by
                            ' 1000.
                            PrintLine(Fp, "02  " & Format(KT_cal.BAs(n1) * 100, "0"))
                            PrintLine(Fp, "03  " & Format(KT_cal.BR(n1) * 1000, "0.0"))
                            PrintLine(Fp, "04  " & Format(KT_cal.BC(n1) * 1000, "0.0"))
                            PrintLine(Fp, "05  " & Format(KT_cal.BRS(n1) * 1000, "0.0"))
                            PrintLine(Fp, "06  " & Format(KT_cal.BPw(n1), "0.000000"))
                            PrintLine(Fp, "07  " & Format(KT_cal.BMD(I, n1), "0.000"))
                        Next

                        PrintLine(Fp, "$0  L1.pfm")
                        PrintLine(Fp, "$0  KT_K4cH.PFM")

                        For n1 = 0 To Kui.RetuN - 1
                            ' A column is listed unless both stress flags are 2. Its verdict is
                            ' OUT if either flag is 0, else OK if either is 1, else --.
                            If Not (KT_cal.HntA4c1(I, n1) = 2) Or Not (KT_cal.HntA4c2(I, n1) = 2) Then
                                PrintLine(Fp, "$0  KT_K4cB.PFM")
                                PrintLine(Fp, "00  " & n1 + 1 & "列目")
                                PrintLine(Fp, "01  " & Format(KT_cal.BER(I, n1), "0.000"))
                                ' Values at or below -999 from Cal_Sg are printed as --- instead
                                ' of a number.
                                If KT_cal.BPC(I, n1) > -999 Then
                                    PrintLine(Fp, "02  " & Format(KT_cal.BPC(I, n1), "0.000"))
                                Else
                                    PrintLine(Fp, "02  ---")
                                End If
                                If KT_cal.BPS(I, n1) > -999 Then
                                    PrintLine(Fp, "03  " & Format(KT_cal.BPS(I, n1), "0.000"))
                                Else
                                    PrintLine(Fp, "03  ---")
                                End If
                                PrintLine(Fp, "04  " & Format(KT_cal.BZc(I, n1), "0.00"))
                                If KT_cal.HntA4c1(I, n1) = 0 Then
                                    PrintLine(Fp, "05  ＞")
                                ElseIf KT_cal.HntA4c1(I, n1) = 1 Then
                                    PrintLine(Fp, "05  ≦")
                                Else
                                    PrintLine(Fp, "05  --")
                                End If
                                PrintLine(Fp, "06  " & Format(KT_cal.Zca(Kento(I).Jou), "0.00"))
                                If KT_cal.HntA4c2(I, n1) = 0 Then
                                    PrintLine(Fp, "07  " & Format(KT_cal.BZs(I, n1), "0.00"))
                                    PrintLine(Fp, "08  ＞")
                                ElseIf KT_cal.HntA4c2(I, n1) = 1 Then
                                    PrintLine(Fp, "07  " & Format(KT_cal.BZs(I, n1), "0.00"))
                                    PrintLine(Fp, "08  ≦")
                                Else
                                    PrintLine(Fp, "07  ---")
                                    PrintLine(Fp, "08  --")
                                End If
                                PrintLine(Fp, "09  " & Format(KT_cal.Zsa(Kento(I).Jou), "0.00"))
                                If KT_cal.HntA4c1(I, n1) = 0 Or KT_cal.HntA4c2(I, n1) = 0 Then
                                    PrintLine(Fp, "10  OUT")
                                ElseIf KT_cal.HntA4c1(I, n1) = 1 Or KT_cal.HntA4c2(I, n1) = 1 Then
                                    PrintLine(Fp, "10  OK")
                                ElseIf KT_cal.HntA4c1(I, n1) = 2 And KT_cal.HntA4c2(I, n1) = 2 Then
                                    PrintLine(Fp, "10  --")
                                End If
                            End If
                        Next
                    End If
                End If
Continue_I10:
            Next
        Else
            ' 共用の時
            Dim k1 As Integer
            Dim n1 As Integer
            Dim m As Integer
            Dim k As Integer

            ' The shared-method report shows per case the slot loads, the per-column factoring and
            ' summary, then the four partial-factor checks that were switched on.
            k1 = 1
            For I = 0 To 9

                If Kento(I).Sw = 0 Then
                    GoTo Continue_I11
                End If

                PrintLine(Fp, "$M2 " & Kento(I).Name)

                If k1 = 1 Then
                    PrintLine(Fp, "$0  L1.pfm")
                    k1 = 0
                Else
                    PrintLine(Fp, "$1  L1.pfm")
                End If

                ' Ngs_Name follows slot order 0–23: 11 fixed loads, then the two names of each of
                ' five PEtc集中 entries, then three PEtc分布 names. So index j labels slot j.
                Dim Ngs_Name() As String = {"自重", "浮力", "慣性力", "主働土圧", "主働土圧(V)", "受働土圧", "受働土圧(V)", "波圧", "揚圧力",
                                            "静水圧", "動水圧",
                                            PEtc集中(I, 0).Name(0), PEtc集中(I, 0).Name(1), PEtc集中(I, 1).Name(0), PEtc集中(I, 1).Name(1),
                                            PEtc集中(I, 2).Name(0), PEtc集中(I, 2).Name(1), PEtc集中(I, 3).Name(0), PEtc集中(I, 3).Name(1),
                                            PEtc集中(I, 4).Name(0), PEtc集中(I, 4).Name(1),
                                            PEtc分布(I, 0).Name, PEtc分布(I, 1).Name, PEtc分布(I, 2).Name}

                PrintLine(Fp, "$0  L1.pfm")
                ' The heading quotes JyudanKankaku as the width the listed forces refer to.
                PrintLine(Fp, "00   断面力算定に使用する外力(幅 " & Format(Kui.JyudanKankaku, "0.000") & "m当たり)")

                PrintLine(Fp, "$0  KYO_MATK0.PFM")
                PrintLine(Fp, "00  M=V･e(kN･m)")

                ' Each active slot's V, H and KMM moment are listed, the values Cal杭頭部 wrote into
                ' the slot's input CSV.
                For j = 0 To 23
                    If KT_cal.KFlg(I, j) <> 0 Then
                        PrintLine(Fp, "$0  KYO_AN0K0.PFM")
                        PrintLine(Fp, "00  " & Ngs_Name(j))
                        PrintLine(Fp, "01  " & Format(KT_cal.KPV(I, j), "0.000"))
                        PrintLine(Fp, "02  " & Format(KT_cal.KPH(I, j), "0.000"))
                        PrintLine(Fp, "03  " & Format(KT_cal.KMM(I, j), "0.000"))
                    End If
                Next

                '----------
                '   列
                '----------

                For n1 = 0 To Kui.RetuN - 1
                    ' For each column, three tables (m = 0 for V, 1 for H, 2 for M) show per slot
                    ' the characteristic value, the direction flag, the Grval factor it selects
                    ' and the design value. Each table ends with the totals.
                    For m = 0 To 2
                        Dim MSVH() As String = {"V", "H", "M"}

                        PrintLine(Fp, "$R  " & 3)                     ' タイトル1行+ラベル2行
                        PrintLine(Fp, "$0  L1.pfm")
                        If m = 0 Then
                            PrintLine(Fp, "$0  L1.pfm")
                            PrintLine(Fp, "00   断面力 " & n1 + 1 & "列目")
                        End If

                        PrintLine(Fp, "$0  KT_PMH10.PFM")
                        If m = 0 Then
                            PrintLine(Fp, "00   V(kN/m)")
                        ElseIf m = 1 Then
                            PrintLine(Fp, "00   H(kN/m)")
                        Else
                            PrintLine(Fp, "00   M(kN･m)")
                        End If
                        PrintLine(Fp, "01  特性値")
                        PrintLine(Fp, "02  設計用値")

                        PrintLine(Fp, "$H  KT_PMH10.PFM")
                        If m = 0 Then
                            PrintLine(Fp, "00   V(kN/m)")
                        ElseIf m = 1 Then
                            PrintLine(Fp, "00   H(kN/m)")
                        Else
                            PrintLine(Fp, "00   M(kN･m)")
                        End If
                        PrintLine(Fp, "01  特性値")
                        PrintLine(Fp, "02  設計用値")

                        ' Only active slots appear, the same set that was summed in Cal杭頭部, so the
                        ' rows add up to the printed totals apart from rounding.
                        For k = 0 To 23
                            If KT_cal.KFlg(I, k) <> 0 Then      ' 荷重：表示用
                                PrintLine(Fp, "$0  KT_PMB10.PFM")
                                PrintLine(Fp, "00  " & Ngs_Name(k))
                                If m = 0 Then
                                    PrintLine(Fp, "01  " & Format(KT_cal.CPVk(I, k, n1), "0.000"))
                                ElseIf m = 1 Then
                                    PrintLine(Fp, "01  " & Format(KT_cal.CPHk(I, k, n1), "0.000"))
                                Else
                                    PrintLine(Fp, "01  " & Format(KT_cal.CMMk(I, k, n1), "0.000"))
                                End If

                                If m = 0 Then
                                    If KT_cal.GrfV(I, k, n1) = 0 Then               ' 0:同じ　1:反対向き
                                        PrintLine(Fp, "02  同方向")
                                    Else
                                        PrintLine(Fp, "02  逆方向")
                                    End If
                                ElseIf m = 1 Then
                                    If KT_cal.GrfH(I, k, n1) = 0 Then               ' 0:同じ　1:反対向き
                                        PrintLine(Fp, "02  同方向")
                                    Else
                                        PrintLine(Fp, "02  逆方向")
                                    End If
                                Else
                                    If KT_cal.GrfM(I, k, n1) = 0 Then               ' 0:同じ　1:反対向き
                                        PrintLine(Fp, "02  同方向")
                                    Else
                                        PrintLine(Fp, "02  逆方向")
                                    End If
                                End If

                                If m = 0 Then
                                    ' The factor printed is Grval at the same direction index used
                                    ' in Cal杭頭部, so characteristic value × factor reproduces the
                                    ' design value apart from rounding.
                                    PrintLine(Fp, "03  " & Format(KT_cal.Grval(I, k, KT_cal.GrfV(I, k, n1)), "0.00"))
                                ElseIf m = 1 Then
                                    PrintLine(Fp, "03  " & Format(KT_cal.Grval(I, k, KT_cal.GrfH(I, k, n1)), "0.00"))
                                Else
                                    PrintLine(Fp, "03  " & Format(KT_cal.Grval(I, k, KT_cal.GrfM(I, k, n1)), "0.00"))
                                End If


                                If m = 0 Then
                                    PrintLine(Fp, "04  " & Format(KT_cal.CPVd(I, k, n1), "0.000"))
                                ElseIf m = 1 Then
                                    PrintLine(Fp, "04  " & Format(KT_cal.CPHd(I, k, n1), "0.000"))
                                Else
                                    PrintLine(Fp, "04  " & Format(KT_cal.CMMd(I, k, n1), "0.000"))
                                End If
                            End If
                        Next

                        ' The total row shows the characteristic total under code 01 and the
                        ' design total under code 04, leaving the direction and factor columns
                        ' empty.
                        PrintLine(Fp, "$0  KT_PMB10.PFM")
                        PrintLine(Fp, "00  合計")
                        If m = 0 Then
                            PrintLine(Fp, "01  " & Format(KT_cal.CZVk(I, n1), "0.000"))
                        ElseIf m = 1 Then
                            PrintLine(Fp, "01  " & Format(KT_cal.CZHk(I, n1), "0.000"))
                        Else
                            PrintLine(Fp, "01  " & Format(KT_cal.CZMk(I, n1), "0.000"))
                        End If

                        If m = 0 Then
                            PrintLine(Fp, "04  " & Format(KT_cal.CZVd(I, n1), "0.000"))
                        ElseIf m = 1 Then
                            PrintLine(Fp, "04  " & Format(KT_cal.CZHd(I, n1), "0.000"))
                        Else
                            PrintLine(Fp, "04  " & Format(KT_cal.CZMd(I, n1), "0.000"))
                        End If

                        PrintLine(Fp, "$H  ")

                    Next
                Next

                ' This summary of the design totals per column shows the forces the partial-factor
                ' checks below work on.
                PrintLine(Fp, "$R  " & 2 + Kui.RetuN + 1)    ' タイトル(2行)+列数+外力名称
                PrintLine(Fp, "$0  L2.pfm")
                PrintLine(Fp, "01  断面力まとめ")

                PrintLine(Fp, "$0  KT_PMH01.pfm")
                PrintLine(Fp, "01  V$Sd$Z(kN)")
                PrintLine(Fp, "02  H$Sd$Z(kN)")
                PrintLine(Fp, "03  M$Sd$Z(kN･m)")

                For j = 0 To Kui.RetuN - 1      ' 列数
                    PrintLine(Fp, "$0  KT_PMB01.pfm")
                    PrintLine(Fp, "00  " & j + 1 & "列目")
                    PrintLine(Fp, "01  " & Format(KT_cal.CZVd(I, j), "0.000"))
                    PrintLine(Fp, "02  " & Format(KT_cal.CZHd(I, j), "0.000"))
                    PrintLine(Fp, "03  " & Format(KT_cal.CZMd(I, j), "0.000"))
                Next

                ' 押抜／引抜せん断
                If Kui.KT_KentoSw部分(0) = 1 Then    ' 押抜

                    ' The punching section prints each column's intermediate values, then a ratio
                    ' table against 1.0.
                    PrintLine(Fp, "$1  L1.pfm")
                    PrintLine(Fp, "00  ◆押抜／引抜せん断の検討")
                    For n1 = 0 To Kui.RetuN - 1        ' 列
                        If Kui.KouzaiPtn = 0 Then
                            PrintLine(Fp, "$0  KT_B1K.pfm")
                        Else
                            PrintLine(Fp, "$0  KT_B1H.pfm")
                        End If

                        If KT_cal.OHFlg(I, n1) = 0 Then
                            PrintLine(Fp, "50  [" & n1 + 1 & "列目] 押抜せん断")
                        Else
                            PrintLine(Fp, "50  [" & n1 + 1 & "列目] 引抜せん断")
                        End If

                        PrintLine(Fp, "00  " & Format(KT_cal.A(n1) / 1000, "0.0000"))
                        PrintLine(Fp, "01  " & Format(KT_cal.B(n1) / 1000, "0.0000"))
                        PrintLine(Fp, "30  " & Format(KT_cal.D(n1) / 1000, "0.0000"))
                        PrintLine(Fp, "02  " & String.Format("{0,7:0.0000}", KT_cal.Um(I, n1)))
                        ' Code 03 is the stored h (dforV) and code 04 its capped factor. Codes 05
                        ' and 06 do the same for P.
                        PrintLine(Fp, "03  " & Format(KT_cal.dforV(I, n1), "0.0000"))
                        PrintLine(Fp, "04  " & String.Format("{0,4:0.00}", KT_cal.BdK1(I, n1)))
                        PrintLine(Fp, "05  " & Format(KT_cal.pforV(I, n1), "0.000000"))
                        PrintLine(Fp, "06  " & String.Format("{0,4:0.00}", KT_cal.BpK1(I, n1)))
                        PrintLine(Fp, "07  " & String.Format("{0,5:0.00}", KT_cal.BrK1(I, n1)))
                        PrintLine(Fp, "08  " & Format(KT_cal.Fck, "0.0"))
                        PrintLine(Fp, "09  " & Format(Kui.KT_Gm, "0.00"))
                        PrintLine(Fp, "10  " & String.Format("{0,5:0.0}", KT_cal.Fcd))
                        PrintLine(Fp, "11  " & String.Format("{0,10:0.000}", KT_cal.Fpcd(I, n1)))
                        PrintLine(Fp, "12  " & String.Format("{0,7:0.0000}", KT_cal.Up(I, n1)))
                        PrintLine(Fp, "13  " & Format(Kui.KT_Gb(0), "0.00"))
                        PrintLine(Fp, "14  " & String.Format("{0,9:0.000}", KT_cal.Vpcd(I, n1)))
                    Next

                    PrintLine(Fp, "$R  " & 3 + Kui.RetuN)    ' タイトル(3行)+列数
                    ' Lbs maps a pass flag to the comparison sign: 0 gives ＞ and 1 gives ≦. Index
                    ' 2 is not produced by the partial-factor checks.
                    Dim Lbs() As String = {"＞", "≦", "--"}

                    PrintLine(Fp, "$0  L2.pfm")
                    PrintLine(Fp, "01  照査 γ$Si$Z = " & Format(Kui.KT_Gi(Kento(I).Jou), "0.00"))

                    PrintLine(Fp, "$0  KT_B1SH.pfm")
                    For n1 = 0 To Kui.RetuN - 1      ' 列数
                        PrintLine(Fp, "$0  KT_B1SB.pfm")
                        PrintLine(Fp, "00  " & n1 + 1 & "列目")
                        If KT_cal.OHFlg(I, n1) = 0 Then
                            PrintLine(Fp, "01  押抜")
                        Else
                            PrintLine(Fp, "01  引抜")
                        End If
                        PrintLine(Fp, "02  " & Format(KT_cal.CZVd(I, n1), "0.000"))
                        PrintLine(Fp, "03  " & Format(KT_cal.Vpcd(I, n1), "0.000"))
                        PrintLine(Fp, "04  " & Format(KT_cal.RsltK1(I, n1), "0.000"))
                        PrintLine(Fp, "05  " & Lbs(KT_cal.HntK1(I, n1)))
                        PrintLine(Fp, "06  1.0")
                        PrintLine(Fp, "07  " & Labana(KT_cal.HntK1(I, n1)))       ' 1:OK  0:NG
                    Next
                End If

                ' 軸方向力
                If Kui.KT_KentoSw部分(1) = 1 Then        ' 軸方向力

                    PrintLine(Fp, "$1  L1.pfm")
                    PrintLine(Fp, "00  ◆軸方向力に対する検討")

                    ' The axial section follows the same pattern: per-column inputs first, then
                    ' the ratio table.
                    For n1 = 0 To Kui.RetuN - 1      ' 列数
                        If Kui.KouzaiPtn = 0 Then    ' 部材毎の時
                            PrintLine(Fp, "$0  KT_B2K.pfm")
                        Else
                            PrintLine(Fp, "$0  KT_B2H.pfm")
                        End If

                        PrintLine(Fp, "50  [" & n1 + 1 & "列目]")
                        PrintLine(Fp, "00  " & Format(KT_cal.A(n1) / 1000, "0.0000"))
                        PrintLine(Fp, "01  " & Format(KT_cal.B(n1) / 1000, "0.0000"))
                        PrintLine(Fp, "30  " & Format(KT_cal.D(n1) / 1000, "0.0000"))
                        PrintLine(Fp, "02  " & String.Format("{0,7:0.0000}", KT_cal.Fai(I, n1)))
                        PrintLine(Fp, "10  " & String.Format("{0,5:0.0}", KT_cal.Fck))
                        PrintLine(Fp, "11  " & String.Format("{0,4:0.00}", Kui.KT_Gm))
                        PrintLine(Fp, "12  " & String.Format("{0,9:0.000}", KT_cal.Fbod(I, n1)))
                        PrintLine(Fp, "13  " & String.Format("{0,3:0}", KT_cal.RN(n1)))
                        PrintLine(Fp, "14  " & String.Format("{0,7:0.0000}", KT_cal.PL(n1) / 1000))
                        PrintLine(Fp, "15  " & String.Format("{0,7:0.0000}", KT_cal.PB(n1) / 1000))
                        PrintLine(Fp, "16  " & String.Format("{0,7:0.000}", KT_cal.Ap(I, n1)))
                        PrintLine(Fp, "17  " & String.Format("{0,7:0.0000}", KT_cal.l(n1) / 1000))
                        PrintLine(Fp, "18  " & String.Format("{0,4:0.00}", Kui.KT_Gb(1)))
                        PrintLine(Fp, "19  " & String.Format("{0,9:0.000}", KT_cal.Pud(I, n1)))
                    Next

                    PrintLine(Fp, "$R  " & 3 + Kui.RetuN)    ' タイトル(3行)+列数+外力名称
                    Dim Lbs() As String = {"＞", "≦", "--"}
                    PrintLine(Fp, "$0  L2.pfm")
                    PrintLine(Fp, "01  照査 γ$Si$Z = " & Format(Kui.KT_Gi(Kento(I).Jou), "0.00"))

                    PrintLine(Fp, "$0  KT_B2SH.pfm")
                    PrintLine(Fp, "00  P$Sd$Z(kN)")
                    PrintLine(Fp, "01  P$Sud$Z(kN)")
                    PrintLine(Fp, "02  γ$Si$Z|P$Sd$Z|/P$Sud$Z")

                    For n1 = 0 To Kui.RetuN - 1      ' 列数
                        PrintLine(Fp, "$0  KT_B2SB.pfm")
                        PrintLine(Fp, "00  " & n1 + 1 & "列目")
                        PrintLine(Fp, "01  " & Format(KT_cal.CZVd(I, n1), "0.000"))
                        PrintLine(Fp, "02  " & Format(KT_cal.Pud(I, n1), "0.000"))
                        PrintLine(Fp, "03  " & Format(KT_cal.RsltK2(I, n1), "0.000"))
                        PrintLine(Fp, "04  " & Lbs(KT_cal.HntK2(I, n1)))
                        PrintLine(Fp, "05  1.0")
                        PrintLine(Fp, "06  " & Labana(KT_cal.HntK2(I, n1)))        ' 1:OK  0:NG
                    Next
                End If

                ' 杭頭モーメントに対する検討
                If Kui.KT_KentoSw部分(2) = 1 Then        ' 杭頭M　※杭頭Vは常に圧縮

                    ' This check is printed only for KentoPtn 0 or 1, matching when Mud and RsltK3
                    ' were computed.
                    If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then        ' 部材端

                        PrintLine(Fp, "$1  L1.pfm")
                        PrintLine(Fp, "00  ◆杭頭モーメントに対する照査")

                        For n1 = 0 To Kui.RetuN - 1        ' 列数

                            PrintLine(Fp, "$0  KT_B3.pfm")
                            PrintLine(Fp, "50  [" & n1 + 1 & "列目]")
                            PrintLine(Fp, "30  " & Format(KT_cal.D(n1) / 1000, "0.0000"))
                            PrintLine(Fp, "08  " & Format(KT_cal.Fck, "0.0"))  ' σck
                            PrintLine(Fp, "09  " & Format(Kui.KT_Gm, "0.00"))      ' γm
                            PrintLine(Fp, "10  " & String.Format("{0,5:0.0}", KT_cal.Fcd))      ' fcd
                            PrintLine(Fp, "02  " & String.Format("{0,7:0.0000}", KT_cal.l(n1) / 1000))
                            PrintLine(Fp, "03  " & String.Format("{0,4:0.00}", Kui.KT_Gb(2)))      ' γb
                            PrintLine(Fp, "04  " & String.Format("{0,9:0.000}", KT_cal.Mud(I, n1)))
                        Next

                        PrintLine(Fp, "$R  " & 3 + Kui.RetuN)    ' タイトル(2行)+列数
                        Dim Lbs() As String = {"＞", "≦", "--"}
                        PrintLine(Fp, "$0  L2.pfm")
                        PrintLine(Fp, "01  照査 γ$Si$Z = " & Format(Kui.KT_Gi(Kento(I).Jou), "0.00"))

                        PrintLine(Fp, "$0  KT_B2SH.pfm")
                        PrintLine(Fp, "00  M$Sd$Z(kN)")
                        PrintLine(Fp, "01  M$Sud$Z(kN)")
                        PrintLine(Fp, "02  γ$Si$Z|M$Sd$Z|/M$Sud$Z")

                        For n1 = 0 To Kui.RetuN - 1      ' 列数
                            PrintLine(Fp, "$0  KT_B2SB.pfm")
                            PrintLine(Fp, "00  " & n1 + 1 & "列目")
                            ' CZMd is the design moment total, and Mud is the resistance it was
                            ' divided by.
                            PrintLine(Fp, "01  " & Format(KT_cal.CZMd(I, n1), "0.000"))
                            PrintLine(Fp, "02  " & Format(KT_cal.Mud(I, n1), "0.000"))
                            PrintLine(Fp, "03  " & Format(KT_cal.RsltK3(I, n1), "0.000"))
                            PrintLine(Fp, "04  " & Lbs(KT_cal.HntK3(I, n1)))
                            PrintLine(Fp, "05  1.0")
                            PrintLine(Fp, "06  " & Labana(KT_cal.HntK3(I, n1)))     ' 1:OK  0:NG
                        Next
                    End If
                End If

                ' Horizontal shear inputs are printed per column, then the ratio table built from
                ' CZHd, Hpcd and RsltK4.
                If Kui.KT_KentoSw部分(3) = 1 Then      ' 引抜せん断 1:引抜

                    PrintLine(Fp, "$1  L1.pfm")
                    PrintLine(Fp, "00  ◆水平方向の押抜せん断の検討")

                    For n1 = 0 To Kui.RetuN - 1        ' 列
                        PrintLine(Fp, "$0  KT_B4.pfm")
                        PrintLine(Fp, "50  [" & n1 + 1 & "列目]")
                        PrintLine(Fp, "03  " & Format(KT_cal.TD(n1) / 1000, "0.0000"))
                        PrintLine(Fp, "04  " & String.Format("{0,4:0.00}", KT_cal.BdK4(I, n1)))
                        PrintLine(Fp, "05  " & Format(KT_cal.NoP(n1), "0.000000"))
                        PrintLine(Fp, "06  " & String.Format("{0,4:0.00}", KT_cal.BpK4(I, n1)))
                        PrintLine(Fp, "07  " & String.Format("{0,4:0.00}", KT_cal.BrK4(I, n1)))
                        PrintLine(Fp, "08  " & Format(KT_cal.Fck, "0.0"))                  ' σck
                        PrintLine(Fp, "09  " & Format(Kui.KT_Gm, "0.00"))      ' γm
                        PrintLine(Fp, "10  " & String.Format("{0,5:0.0}", KT_cal.Fcd))      ' fcd
                        PrintLine(Fp, "11  " & String.Format("{0,7:0.000}", KT_cal.SS(n1)))
                        PrintLine(Fp, "13  " & String.Format("{0,4:0.00}", Kui.KT_Gb(3)))      ' γb
                        PrintLine(Fp, "14  " & String.Format("{0,9:0.000}", KT_cal.Hpcd(I, n1)))
                    Next
                    ' The $R count here is three title rows plus one row per column.
                    PrintLine(Fp, "$R  " & 3 + Kui.RetuN)
                    Dim Lbs() As String = {"＞", "≦", "--"}
                    PrintLine(Fp, "$0  L2.pfm")
                    PrintLine(Fp, "01  照査 γ$Si$Z = " & Format(Kui.KT_Gi(Kento(I).Jou), "0.00"))

                    PrintLine(Fp, "$0  KT_B2SH.pfm")
                    PrintLine(Fp, "00  H$Sd$Z(kN)")
                    PrintLine(Fp, "01  H$Spcd$Z(kN)")
                    PrintLine(Fp, "02  γ$Si$Z|H$Sd$Z|/H$Spcd$Z")

                    For n1 = 0 To Kui.RetuN - 1      ' 列数
                        PrintLine(Fp, "$0  KT_B2SB.pfm")
                        PrintLine(Fp, "00  " & n1 + 1 & "列目")
                        PrintLine(Fp, "01  " & Format(KT_cal.CZHd(I, n1), "0.000"))
                        PrintLine(Fp, "02  " & Format(KT_cal.Hpcd(I, n1), "0.000"))
                        PrintLine(Fp, "03  " & Format(KT_cal.RsltK4(I, n1), "0.000"))
                        PrintLine(Fp, "04  " & Lbs(KT_cal.HntK4(I, n1)))
                        PrintLine(Fp, "05  1.0")
                        PrintLine(Fp, "06  " & Labana(KT_cal.HntK4(I, n1)))
                    Next
                End If
Continue_I11:
            Next
        End If

        ' Prn杭頭部 returns 0 on every path shown here.
        FileClose(Fp)

        Return 0

    End Function

    ''' <summary>
    ''' Computes the allowables for state Jyo. The bearing limit Zca is 0.3·Fck at a 0.1 step,
    ''' optionally capped by ZcaLimit. Zsa starts from the given steel value, and both are raised by
    ''' 1.5 for states other than 0. Shear Ta comes from a four-point table over Fck. Example: Fck =
    ''' 24, Jyo = 1 and no cap give Zca = 10.8, Zsa × 1.5 and Ta = 0.9.
    ''' </summary>
    Function Get_KT_許容値(ByVal Jyo As Integer, ByVal Fck As Double, ByVal Zsa_Org As Double _
                           , ByRef Zca As Double, ByRef Zsa As Double, ByRef Ta As Double)

        Zca = funMarume(Fck * 0.3, 0.1, 0)      ' 道示Ⅳ p517　表-解10.3.9

        Zsa = Zsa_Org

        ' The cap applies before the 1.5 increase, so a capped value in state 1 or 2 becomes 1.5 ×
        ' ZcaLimit.
        If Kui.ZcaLimitSw = 1 Then
            Zca = Math.Min(Zca, Kui.ZcaLimit)     ' コンクリートの許容支圧応力度
        End If

        If Jyo <> 0 Then

            Zca = funMarume(Zca * 1.5, 0.1, 0)
            Zsa = funMarume(Zsa * 1.5, 0.1, 0)
        End If

        ' 表－解10.3.11　コンクリートの設計用σck　　(道示Ⅳ P519)
        Dim kijun(3) As Double
        ' Ta is linear between the points (18, 0.8), (24, 0.9), (30, 1.0) and (40, 1.1), and it
        ' does not receive the 1.5 increase.
        Dim Tausa(3) As Double

        kijun(0) = 18
        kijun(1) = 24
        kijun(2) = 30
        kijun(3) = 40

        Tausa(0) = 0.8
        Tausa(1) = 0.9
        Tausa(2) = 1.0
        Tausa(3) = 1.1

        ' Fck below 18 or above 40 leaves Ta at 0, and exactly 40 gives 1.1.
        Ta = 0
        If Fck < kijun(0) Then
        ElseIf Fck < kijun(1) Then
            ' Example: Fck = 21 gives 0.8 + 3/6 × 0.1 = 0.85. An Fck of exactly 24 falls to the
            ' next branch and gives 0.9 there.
            Ta = Tausa(0) + (Fck - kijun(0)) / (kijun(1) - kijun(0)) * (Tausa(1) - Tausa(0))
        ElseIf Fck < kijun(2) Then
            Ta = Tausa(1) + (Fck - kijun(1)) / (kijun(2) - kijun(1)) * (Tausa(2) - Tausa(1))
        ElseIf Fck < kijun(3) Then
            Ta = Tausa(2) + (Fck - kijun(2)) / (kijun(3) - kijun(2)) * (Tausa(3) - Tausa(2))
        ElseIf Fck = kijun(3) Then
            Ta = Tausa(3)
        End If
        ' The return value is always 0; the results come back through the ByRef arguments.
        Return 0
    End Function


    '=====================================================================================================
    '　杭頭反力の計算（杭頭位置から下側）
    '　    Arg1  KNo    I  杭頭工番号
    '       Arg2  ptn    I  パターン
    '       Arg3   v     I  杭頭点鉛直反力
    '       Arg4  ｈ     I  杭頭点水平反力
    '       Arg5  mv    I  杭頭点鉛直力のモーメント腕
    '       Arg6  mh     I  杭頭点水平力のモーメント腕   反時計回りが正
    '       Ret    杭頭曲げモーメント
    '=====================================================================================================
    Function cal_kui_hanryoku(ByVal KNo As Integer, ByVal ptn As Integer _
        , ByVal v As Double, ByVal h As Double, ByVal mv As Double, ByVal mh As Double) As Double

        ' Computes the pile-head moment for one load. When V is not near zero, (mv + mh)/V gives
        ' the load position and Lwl the mean row position, and the moment is V times their
        ' difference. Otherwise mh is returned unchanged.
        Dim lv As Double
        Dim lh As Double
        Dim kui_bunkatu As Double
        Dim mh2 As Double
        Dim Ky As Double
        Dim Kx As Double

        If Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then
            Kx = KP(0).PA(0).X
            Ky = KP(0).PA(0).Y
        Else
            Kx = KP(0).PA(0).X
            Ky = Math.Min(KP(0).PA(0).Y, Dositu_Input(0, Kento(KNo).Jou).hh(0))
        End If
        lv = Kx
        If Math.Abs(v) > 0.0001 Then
            lv = funMarume(Kx + mv / v, 0.001, 0)
        End If
        lh = Ky
        If Math.Abs(h) > 0.0001 Then
            lh = funMarume(Ky + mh / h, 0.001, 0)
        End If

        Dim Kankaku() As Double
        Dim Kansum As Double
        Dim Ksu As Integer
        Dim Lwl As Double
        Dim k As Integer

        ' Kankaku(k) receives the running sum of KuiKankaku up to row k. Rows after the first with
        ' a spacing under 0.001 are skipped, leaving their entry at 0, and Ksu counts the rows
        ' taken. Row 0 is always taken.
        Kansum = 0
        Kankaku = New Double(2) {}
        mh2 = 0
        Ksu = 0
        For k = 0 To Kui.RetuN - 1
            If Not (k = 0) And (Math.Abs(Kui.KuiKankaku(k)) < 0.001) Then
                Continue For
            End If
            Ksu = Ksu + 1
            Kansum = Kansum + Kui.KuiKankaku(k)
            Kankaku(k) = Kansum
        Next
        ' Lwl averages the three running sums over Ksu. Example: KuiKankaku {0, 3, 0} with RetuN 3
        ' gives Kankaku {0, 3, 0}, Ksu 2 and Lwl 1.5.
        Lwl = funMarume((Kankaku(0) + Kankaku(1) + Kankaku(2)) / Ksu, 0.001, 0)       ' 抗頭L位置

        If Math.Abs(v) > 0.0001 Then
            Dim lv_kuitou As Double

            ' Example: V = 100, mv = 250 and mh = 50 give a position of 3.0, an offset of 3.0 −
            ' 1.5 = 1.5 and a moment of 150.
            lv_kuitou = Marume.funMarume((mv + mh) / v, 0.001, 0)
            kui_bunkatu = funMarume(lv_kuitou - Lwl, 0.001, 0)      ' ｖ荷重の杭頭からの位置
            mh2 = Marume.funMarume(v * kui_bunkatu, 0.001, 0)
        Else
            ' With V within 0.0001 of zero, the division is avoided and the H moment term is
            ' returned unchanged.
            mh2 = mh
        End If

        Return mh2

    End Function

End Module
