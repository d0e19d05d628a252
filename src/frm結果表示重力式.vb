' Shows the results of a gravity-type check. On load it copies the settings of up to ten cases,
' reads the results file into PZY and PP, fills the summary and per-case grids, and turns each
' used case's pressure data into scaled polygons in Plk. CDataXYSet does that conversion: it
' scales the shapes against the block width, gives each load a side, and places the diagrams in a
' row left or right of the blocks. NowCs holds the case shown. The arrow buttons move it among the
' cases in use, and Disp_Case refreshes the labels, the per-case grids and the picture, whose
' Paint handler draws blocks, load shapes and block numbers for that case.
Imports VB = Microsoft.VisualBasic

Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copied on load. When Kento方法 is 0, a value of 0 makes lblTen1 read 安全率; otherwise the label
    ''' is chosen from Anzen.TenHsin.
    ''' </summary>
    Dim TenHensinSw As Integer
    Dim Kento方法 As Integer
    Dim Anzen As HensuC.Anzen_Para
    ''' <summary>
    ''' BlkXmin and BlkXmax are the x range of the blocks. CDataXYSet takes half their span as the
    ''' gap between diagrams and scales the loads to twice the span.
    ''' </summary>
    Dim BlkXmin As Double
    Dim BlkXmax As Double
    ''' <summary>
    ''' Index 0–9 of the case shown. On load it is set to the first case with Sw &lt;&gt; 0, and it
    ''' stays 0 if there is none.
    ''' </summary>
    Dim NowCs As Integer
    Friend WithEvents PicKekka As System.Windows.Forms.PictureBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblTen1 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label

    ''' <summary>
    ''' Builds the Plk shapes for case CNo in three passes. First it makes raw polygons from PZY
    ''' while tracking the largest x in WX1. Then it applies one scale and a side sign to each load,
    ''' writing the sign into PZY(CNo, FF).Fu. Finally it sets the anchors GX so the diagrams stack
    ''' outward from the blocks.
    ''' </summary>
    Private Sub CDataXYSet(ByVal CNo As Integer)
        Dim WX1 As Double = 0
        Dim I, J, FF, Jkn, ffg As Integer
        ' Half the block span, used as the gap between stacked diagrams and for the surcharge
        ' offset. For example, blocks from 0 to 10 give 5.
        Dim DispHW As Double = (BlkXmax - BlkXmin) / 2
        Dim Hosei, Hosei1, wmin, wmax As Double
        For FF = Kyo構造体.enm外力.Elt主働 To Kyo構造体.enm外力.Elt津波
            ' The tsunami's use flag sits at Kento.P(7), not at its own index; every other load
            ' uses P(FF). Skipped loads keep Plk as it was initialised.
            If FF = Kyo構造体.enm外力.Elt津波 Then
                If Kento(CNo).P(7) = 0 Then GoTo NEXT_FF
            Else
                If Kento(CNo).P(FF) = 0 Then GoTo NEXT_FF
            End If
            If PZY(CNo, FF).KN <= 0 Then GoTo NEXT_FF

            ' Vertical loads and indexes 11–15 get no pressure diagram here; the 他荷重 loop further
            ' down builds arrows for Elt他S1 up to 15.
            If FF = Kyo構造体.enm外力.EltVV主 Or FF = Kyo構造体.enm外力.EltVV受 Then GoTo NEXT_FF
            If FF >= 11 And FF <= 15 Then GoTo NEXT_FF
            ' Dynamic water becomes one polygon in Plk(CNo, FF, 0) from DPN points, with PU as x
            ' and LU as level, closed back to x = 0 at the last level.
            If FF = Kyo構造体.enm外力.Elt動水 Then
                ' If the first pressure is near zero, the curve already starts on the axis;
                ' otherwise (0, LU(0)) is put in front. For DPN = 3 this gives NP = 4 or NP = 5.
                If Math.Abs(PZY(CNo, FF).PU(0)) < 0.0001 Then
                    For JJJ = 0 To PZY(CNo, FF).DPN - 1
                        Plk(CNo, FF, 0).P(JJJ).X = PZY(CNo, FF).PU(JJJ)
                        Plk(CNo, FF, 0).P(JJJ).Y = PZY(CNo, FF).LU(JJJ)
                    Next JJJ
                    Plk(CNo, FF, 0).P(PZY(CNo, FF).DPN).X = 0
                    Plk(CNo, FF, 0).P(PZY(CNo, FF).DPN).Y = PZY(CNo, FF).LU(PZY(CNo, FF).DPN - 1)
                    Plk(CNo, FF, 0).NP = PZY(CNo, FF).DPN + 1
                    Plk(CNo, FF, 0).UseFlg = 1
                Else
                    Jkn = 0
                    Plk(CNo, FF, 0).P(Jkn).X = 0
                    Plk(CNo, FF, 0).P(Jkn).Y = PZY(CNo, FF).LU(0)
                    Jkn += 1
                    For JJJ = 0 To PZY(CNo, FF).DPN - 1
                        Plk(CNo, FF, 0).P(Jkn + JJJ).X = PZY(CNo, FF).PU(JJJ)
                        Plk(CNo, FF, 0).P(Jkn + JJJ).Y = PZY(CNo, FF).LU(JJJ)
                    Next JJJ
                    Plk(CNo, FF, 0).P(Jkn + PZY(CNo, FF).DPN).X = 0
                    Plk(CNo, FF, 0).P(Jkn + PZY(CNo, FF).DPN).Y = PZY(CNo, FF).LU(PZY(CNo, FF).DPN - 1)
                    Plk(CNo, FF, 0).NP = Jkn + PZY(CNo, FF).DPN + 1
                    Plk(CNo, FF, 0).UseFlg = 1
                End If
                Plk(CNo, FF, 0).NuriSw = PZY(CNo, FF).NuriSw(0)
                For JJJ = 0 To Plk(CNo, FF, 0).NP - 1
                    If WX1 < Plk(CNo, FF, 0).P(JJJ).X Then WX1 = Plk(CNo, FF, 0).P(JJJ).X
                Next JJJ
            Else
                ' One shape per layer I: pressure PU at the top level LU and PS at the bottom
                ' level LS.
                For I = 0 To PZY(CNo, FF).KN - 1
                    ' A near-zero top pressure gives a triangle of 3 points; otherwise a trapezoid
                    ' of 4 points starts from the axis.
                    If Math.Abs(PZY(CNo, FF).PU(I)) < 0.0001 Then
                        Plk(CNo, FF, I).P(0).X = PZY(CNo, FF).PU(I)
                        Plk(CNo, FF, I).P(0).Y = PZY(CNo, FF).LU(I)
                        Plk(CNo, FF, I).P(1).X = PZY(CNo, FF).PS(I)
                        Plk(CNo, FF, I).P(1).Y = PZY(CNo, FF).LS(I)
                        If WX1 < Plk(CNo, FF, I).P(1).X Then WX1 = Plk(CNo, FF, I).P(1).X
                        Plk(CNo, FF, I).P(2).X = 0
                        Plk(CNo, FF, I).P(2).Y = PZY(CNo, FF).LS(I)
                        Plk(CNo, FF, I).NP = 3
                        Plk(CNo, FF, I).NuriSw = PZY(CNo, FF).NuriSw(I)
                    Else
                        Plk(CNo, FF, I).P(0).X = 0
                        Plk(CNo, FF, I).P(0).Y = PZY(CNo, FF).LU(I)
                        Plk(CNo, FF, I).P(1).X = PZY(CNo, FF).PU(I)
                        Plk(CNo, FF, I).P(1).Y = PZY(CNo, FF).LU(I)
                        Plk(CNo, FF, I).P(2).X = PZY(CNo, FF).PS(I)
                        Plk(CNo, FF, I).P(2).Y = PZY(CNo, FF).LS(I)
                        Plk(CNo, FF, I).P(3).X = 0
                        Plk(CNo, FF, I).P(3).Y = PZY(CNo, FF).LS(I)
                        Plk(CNo, FF, I).NP = 4
                        Plk(CNo, FF, I).NuriSw = PZY(CNo, FF).NuriSw(I)
                    End If
                    ' WX1 starts at 0 and keeps only the largest x over all loads of the case, so
                    ' negative x values never raise it.
                    For J = 0 To Plk(CNo, FF, I).NP - 1
                        If WX1 < Plk(CNo, FF, I).P(J).X Then WX1 = Plk(CNo, FF, I).P(J).X
                    Next J
                    Plk(CNo, FF, I).UseFlg = 1
                Next I
            End If
NEXT_FF:
        Next FF

        ' The scale makes the largest pressure span twice the block width. For example, blocks 10
        ' wide and WX1 = 50 give Hosei = 0.4, so 50 is drawn as 20. When WX1 is near 0, Hosei
        ' stays 1 and no division happens.
        Hosei = 1.0
        If Math.Abs(WX1) > 0.0001 Then
            Hosei = (BlkXmax - BlkXmin) * 2 / WX1
        End If

        For FF = Kyo構造体.enm外力.Elt主働 To Kyo構造体.enm外力.Elt津波
            If FF = Kyo構造体.enm外力.Elt津波 Then
                If Kento(CNo).P(7) = 0 Then GoTo NEXT_FF2
            Else
                If Kento(CNo).P(FF) = 0 Then GoTo NEXT_FF2
            End If
            If FF = Kyo構造体.enm外力.EltVV主 Or FF = Kyo構造体.enm外力.EltVV受 Then GoTo NEXT_FF2
            If FF >= 11 And FF <= 15 Then GoTo NEXT_FF2
            ' A value of -1 draws toward negative x. Passive flips when Hou = 1, while active and
            ' the remaining loads flip when Hou = 0, so the two face opposite ways. Wave, dynamic
            ' water and 16–18 are always -1, and the tsunami is always +1.
            ffg = 1
            If FF = Kyo構造体.enm外力.Elt受働 Then
                If Kento(CNo).Hou = 1 Then ffg = -1
            ElseIf FF = Kyo構造体.enm外力.Elt波圧 Or FF = Kyo構造体.enm外力.Elt動水 Then
                ffg = -1
            ElseIf FF >= 16 And FF <= 18 Then
                ffg = -1
            ElseIf FF = Kyo構造体.enm外力.Elt津波 Then
                ffg = 1
            Else
                If Kento(CNo).Hou = 0 Then ffg = -1
            End If
            PZY(CNo, FF).Fu = ffg
            For I = 0 To PZY(CNo, FF).KN - 1
                For J = 0 To Plk(CNo, FF, I).NP - 1
                    ' Abs drops whatever sign the first pass held, so only Fu decides the side,
                    ' and every point of every layer gets the same Hosei.
                    Plk(CNo, FF, I).P(J).X = PZY(CNo, FF).Fu * Math.Abs(Plk(CNo, FF, I).P(J).X) * Hosei
                Next J
            Next I
NEXT_FF2:
        Next FF

        '他荷重
        For FF = Kyo構造体.enm外力.Elt他S1 To 15
            ' Each other load is drawn as two segments, both scaled by Hosei: a horizontal one
            ' from EtcPH of length |PU(0)|, and a vertical one from EtcPV of length PS(0).
            If Kento(CNo).P(FF) <= 0 Then GoTo NEXT_FF3
            ' Fu is -1 for positive PU(0) when Hou = 0, or for negative PU(0) when Hou = 1. Values
            ' within 1e-8 of zero give +1.
            If (Kento(CNo).Hou = 0 And PZY(CNo, FF).PU(0) > 0.00000001) Or (Kento(CNo).Hou = 1 And PZY(CNo, FF).PU(0) < -0.00000001) Then
                PZY(CNo, FF).Fu = -1
            Else
                PZY(CNo, FF).Fu = 1
            End If
            Plk(CNo, FF, 0).P(0).X = PZY(CNo, FF).EtcPH.X
            Plk(CNo, FF, 0).P(0).Y = PZY(CNo, FF).EtcPH.Y
            Plk(CNo, FF, 0).P(1).X = Plk(CNo, FF, 0).P(0).X + PZY(CNo, FF).Fu * Math.Abs(PZY(CNo, FF).PU(0)) * Hosei
            Plk(CNo, FF, 0).P(1).Y = PZY(CNo, FF).EtcPH.Y
            Plk(CNo, FF, 0).P(2).X = PZY(CNo, FF).EtcPV.X
            Plk(CNo, FF, 0).P(2).Y = PZY(CNo, FF).EtcPV.Y
            Plk(CNo, FF, 0).P(3).X = PZY(CNo, FF).EtcPV.X
            ' The vertical segment keeps the sign of PS, so a positive PS runs toward +y.
            Plk(CNo, FF, 0).P(3).Y = Plk(CNo, FF, 0).P(2).Y + PZY(CNo, FF).PS(0) * Hosei
NEXT_FF3:
        Next FF

        '載荷重
        If Kento(CNo).P(8) > 0 Then
            Plk(CNo, 8, 0).P(0).X = PZY(CNo, 8).YoZen.X
            Plk(CNo, 8, 0).P(0).Y = PZY(CNo, 8).YoZen.Y
            Plk(CNo, 8, 0).P(1).X = PZY(CNo, 8).YoKou.X
            Plk(CNo, 8, 0).P(1).Y = PZY(CNo, 8).YoKou.Y
            ' With YoBPtn = 0 both heights are drawn toward -y whatever their sign; otherwise PU
            ' and PS keep their sign and add to y.
            If PZY(CNo, 8).YoBPtn = 0 Then
                Plk(CNo, 8, 0).P(2).X = PZY(CNo, 8).YoZen.X
                Plk(CNo, 8, 0).P(2).Y = Plk(CNo, 8, 0).P(0).Y - Math.Abs(PZY(CNo, 8).PU(0) * Hosei)
                Plk(CNo, 8, 0).P(3).X = PZY(CNo, 8).YoKou.X
                Plk(CNo, 8, 0).P(3).Y = Plk(CNo, 8, 0).P(1).Y - Math.Abs(PZY(CNo, 8).PS(0) * Hosei)
            Else
                Plk(CNo, 8, 0).P(2).X = PZY(CNo, 8).YoZen.X
                Plk(CNo, 8, 0).P(2).Y = Plk(CNo, 8, 0).P(0).Y + PZY(CNo, 8).PU(0) * Hosei
                Plk(CNo, 8, 0).P(3).X = PZY(CNo, 8).YoKou.X
                Plk(CNo, 8, 0).P(3).Y = Plk(CNo, 8, 0).P(1).Y + PZY(CNo, 8).PS(0) * Hosei
            End If
            ' Shifts the surcharge by a quarter of the block span; a span of 10 gives GY = -2.5.
            Plk(CNo, 8, 0).GY = -DispHW / 2
        End If

        ' wmin and wmax are the free edges left and right of the blocks. Each diagram placed gets
        ' GX at one edge, and that edge then moves out by the diagram's largest |x| plus DispHW.
        ' For example, blocks 0–10 give wmin = -5; a diagram with |x| up to 20 sits at -5, and the
        ' next one starts at -30.
        wmax = BlkXmax + DispHW '表示ブロックの範囲(X座標の最大値)
        wmin = BlkXmin - DispHW '表示ブロックの範囲(X座標の最小値)
        ' The order of these checks is the stacking order: 3, 5, 9, 10, 7, tsunami, then 16–18.
        ' Indexes 3 and 9 go left when Hou = 0 and 5 goes right, while 10, 7 and 16–18 always go
        ' left and the tsunami always goes right.
        FF = 3
        If Kento(CNo).P(FF) = 1 And PZY(CNo, FF).KN > 0 Then
            Hosei1 = 0
            For I = 0 To PZY(CNo, FF).KN - 1
                If Kento(CNo).Hou = 0 Then
                    Plk(CNo, FF, I).GX = wmin
                Else
                    Plk(CNo, FF, I).GX = wmax
                End If
                For J = 0 To Plk(CNo, FF, I).NP - 1
                    If Math.Abs(Plk(CNo, FF, I).P(J).X) > Hosei1 Then Hosei1 = Math.Abs(Plk(CNo, FF, I).P(J).X)
                Next J
            Next I
            If Kento(CNo).Hou = 0 Then
                wmin = wmin - (Hosei1 + DispHW)
            Else
                wmax = wmax + (Hosei1 + DispHW)
            End If
        End If
        FF = 5
        If Kento(CNo).P(FF) = 1 And PZY(CNo, FF).KN > 0 Then
            Hosei1 = 0
            For I = 0 To PZY(CNo, FF).KN - 1
                If Kento(CNo).Hou = 1 Then
                    Plk(CNo, FF, I).GX = wmin
                Else
                    Plk(CNo, FF, I).GX = wmax
                End If
                For J = 0 To Plk(CNo, FF, I).NP - 1
                    If Math.Abs(Plk(CNo, FF, I).P(J).X) > Hosei1 Then Hosei1 = Math.Abs(Plk(CNo, FF, I).P(J).X)
                Next J
            Next I
            If Kento(CNo).Hou = 1 Then
                wmin = wmin - (Hosei1 + DispHW)
            Else
                wmax = wmax + (Hosei1 + DispHW)
            End If
        End If
        FF = 9
        If Kento(CNo).P(FF) = 1 And PZY(CNo, FF).KN > 0 Then
            Hosei1 = 0
            For I = 0 To PZY(CNo, FF).KN - 1
                If Kento(CNo).Hou = 0 Then
                    Plk(CNo, FF, I).GX = wmin
                Else
                    Plk(CNo, FF, I).GX = wmax
                End If
                For J = 0 To Plk(CNo, FF, I).NP - 1
                    If Math.Abs(Plk(CNo, FF, I).P(J).X) > Hosei1 Then Hosei1 = Math.Abs(Plk(CNo, FF, I).P(J).X)
                Next J
            Next I
            If Kento(CNo).Hou = 0 Then
                wmin = wmin - (Hosei1 + DispHW)
            Else
                wmax = wmax + (Hosei1 + DispHW)
            End If
        End If
        FF = 10
        If Kento(CNo).P(FF) = 1 And PZY(CNo, FF).KN > 0 Then
            Hosei1 = 0
            For I = 0 To PZY(CNo, FF).KN - 1
                Plk(CNo, FF, I).GX = wmin
                For J = 0 To Plk(CNo, FF, I).NP - 1
                    If Math.Abs(Plk(CNo, FF, I).P(J).X) > Hosei1 Then Hosei1 = Math.Abs(Plk(CNo, FF, I).P(J).X)
                Next J
            Next I
            wmin = wmin - (Hosei1 + DispHW)
        End If
        FF = 7
        If Kento(CNo).P(FF) = 1 And PZY(CNo, FF).KN > 0 Then
            Hosei1 = 0
            For I = 0 To PZY(CNo, FF).KN - 1
                Plk(CNo, FF, I).GX = wmin
                For J = 0 To Plk(CNo, FF, I).NP - 1
                    If Math.Abs(Plk(CNo, FF, I).P(J).X) > Hosei1 Then Hosei1 = Math.Abs(Plk(CNo, FF, I).P(J).X)
                Next J
            Next I
            wmin = wmin - (Hosei1 + DispHW)
        End If
        FF = Kyo構造体.enm外力.Elt津波
        If Kento(CNo).P(7) = 1 And PZY(CNo, FF).KN > 0 Then
            Hosei1 = 0
            For I = 0 To PZY(CNo, FF).KN - 1
                Plk(CNo, FF, I).GX = wmax
                For J = 0 To Plk(CNo, FF, I).NP - 1
                    If Math.Abs(Plk(CNo, FF, I).P(J).X) > Hosei1 Then Hosei1 = Math.Abs(Plk(CNo, FF, I).P(J).X)
                Next J
            Next I
            wmax = wmax + (Hosei1 + DispHW)
        End If
        For FF = 16 To 18
            If Kento(CNo).P(FF) = 1 And PZY(CNo, FF).KN > 0 Then
                Hosei1 = 0#
                For I = 0 To PZY(CNo, FF).KN - 1
                    Plk(CNo, FF, I).GX = wmin
                    For J = 0 To Plk(CNo, FF, I).NP - 1
                        If Math.Abs(Plk(CNo, FF, I).P(J).X) > Hosei1 Then Hosei1 = Math.Abs(Plk(CNo, FF, I).P(J).X)
                    Next J
                Next I
                wmin = wmin - (Hosei1 + DispHW)
            End If
        Next FF
    End Sub
    ''' <summary>
    ''' Shared by CheckBox1 and CheckBox2; it only repaints PicKekka.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged, CheckBox1.CheckedChanged
        PicKekka.Refresh()
    End Sub
    ''' <summary>
    ''' Takes the case data from the input, reads the results of A_KEKKA.CAL and shows the first
    ''' case in use.
    ''' </summary>
    Private Sub frm結果表示重力式_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim I, J As Integer
        ' LoadSw is set to 1 before anything else in the handler runs.
        LoadSw = 1

        '検討条件
        Kyo_PATH = Hensu.Kyo_PATH
        CFileVer = Hensu.CFileVer
        Kento方法 = Jo.Kento方法
        TenHensinSw = Hensu.TenHensinSw
        Anzen = Hensu.Anzen
        ' Kento is copied for 10 cases and Blk for 11 blocks, matching the 0–9 and 0–10 loops used
        ' elsewhere.
        For I = 0 To 9
            Kento(I) = Hensu.Kento(I)
        Next I
        For I = 0 To 10
            Blk(I) = Hensu.Blk(I)
        Next I

        '計算結果 (the reader writes into PZY and PP without allocating them)
        For I = 0 To 9
            ' ini() without an argument gives one-element arrays, zero counts and Fu = 1 for every
            ' case and load.
            For J = 0 To 20
                PZY(I, J).ini()
                PP(I, J).ini()
            Next J
        Next I
        ' If the read fails, the handler returns before the grids, shapes and case display are
        ' built.
        If Read_CFile_重力式(Kyo_PATH & "\A_KEKKA.CAL") = -1 Then Exit Sub

        '最初の選択表示
        For I = 0 To 9
            If Kento(I).Sw <> 0 Then
                NowCs = I
                Exit For
            End If
        Next I

        'グリッドの表示
        Make_Grid_全体1(AeC_GRID10)
        ' The summary grids are filled here once; the per-case grids are only created here and are
        ' filled by Disp_Case.
        Set_Grid_全体1(AeC_GRID10)
        Make_Grid_全体2(AeC_GRID8)
        Set_Grid_全体2(AeC_GRID8)
        Make_Grid_Bishop(AecGRID_Bishop)
        Set_Grid_Bishop(AecGRID_Bishop)
        Make_Grid_個別ケースVH(AeC_GRID各CaseKM)
        Make_Grid_個別ケースKT(AeC_GRID1)
        Make_Grid_個別ケースTH(AeC_GRID3)
        Make_Grid_個別ケースSJ(AeC_GRID4)

        '荷重図: CDataXYSet builds the shapes of each case in use from PZY, beside the blocks
        For I = 0 To 9
            For J = 0 To 20
                For K As Integer = 0 To 20
                    Plk(I, J, K).ini()
                    ' Draw_PZu1 and Draw_PZuMoji1 take PZuColor only for Type 2; with Type 0 the
                    ' values and levels beside the shapes were drawn in Color.Empty, unseen.
                    Plk(I, J, K).Type = 2
                Next K
            Next J
        Next I
        ' White stays for every index not set below; Elt他S1 up to 15 become yellow and 16–18 pink.
        For J = 0 To 20
            PZuColor(J) = Color.White
        Next J
        PZuColor(Kyo構造体.enm外力.Elt主働) = Color.Orange
        PZuColor(Kyo構造体.enm外力.Elt受働) = Color.LimeGreen
        PZuColor(Kyo構造体.enm外力.Elt波圧) = Color.DeepSkyBlue
        PZuColor(8) = Color.Violet
        PZuColor(9) = Color.Aqua
        PZuColor(Kyo構造体.enm外力.Elt動水) = Color.CornflowerBlue
        For J = Kyo構造体.enm外力.Elt他S1 To 15
            PZuColor(J) = Color.Yellow
        Next J
        For J = 16 To 18
            PZuColor(J) = Color.Pink
        Next J
        PZuColor(Kyo構造体.enm外力.Elt津波) = Color.Red
        ' Called before the shapes are built. CDataXYSet needs BlkXmin and BlkXmax to hold the
        ' block span for its scale and gaps.
        Mk_Dan_xyminmax()
        For I = 0 To 9
            ' Only cases in use get shapes; the rest keep their initialised Plk.
            If Kento(I).Sw <> 0 Then CDataXYSet(I)
        Next I
        ViewALL()

        Disp_Case(NowCs)
    End Sub

    ''' <summary>
    ''' Draws the blocks and the loads of the case shown.
    ''' </summary>
    Private Sub PicKekka_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicKekka.Paint
        ' While z_scl is 0 there is no scale to draw with, so nothing is painted.
        If z_scl = 0 Then Exit Sub
        ' Only blocks 0–4 with UseFlg = 1 are drawn, although 11 were copied.
        For I As Integer = 0 To 4
            If Blk(I).UseFlg = 1 Then frmMain.Draw_Blk1(I, e.Graphics, x_min, x_max, y_min, y_max, z_scl)
        Next I
        ' Loads are drawn over the blocks, and block numbers last so they stay on top.
        Draw_PZuAll(NowCs, e.Graphics, x_min, x_max, y_min, y_max, z_scl)
        Draw_BlkNoAll(e.Graphics, x_min, y_max, z_scl)
    End Sub

    ''' <summary>
    ''' Shows case CNo in the per-case grids of 詳細.
    ''' </summary>
    Private Sub Disp_Case(ByVal CNo As Integer)
        ' All labels and grids read NowCs or CNo, so callers set NowCs first and pass it in.
        SetCaseLabel(CNo)
        Set_Grid_個別ケースVH(AeC_GRID各CaseKM, CNo)
        Set_Grid_個別ケースKT(AeC_GRID1, CNo)
        Set_Grid_個別ケースTH(AeC_GRID3, CNo)
        Set_Grid_個別ケースSJ(AeC_GRID4, CNo)
        PicKekka.Refresh()
    End Sub

    ' ">" shows the next case in use, "<" the one before; at either end the case stays.
    Private Sub Button送り_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click, Button5.Click
        Dim I As Integer
        Dim St As Integer = 1
        ' Button5 steps back and Button4 steps forward.
        If sender Is Button5 Then St = -1
        I = NowCs + St
        ' Skips cases with Sw = 0. If no used case lies in that direction, NowCs and the display
        ' stay as they are.
        Do While I >= 0 And I <= 9
            If Kento(I).Sw <> 0 Then
                NowCs = I
                Disp_Case(NowCs)
                Exit Do
            End If
            I = I + St
        Loop
    End Sub

    Private Sub SetCaseLabel(ByVal CNo As Integer)
        Dim Name(9) As String
        Name(0) = "No-1"
        Name(1) = "No-2"
        Name(2) = "No-3"
        Name(3) = "No-4"
        Name(4) = "No-5"
        Name(5) = "No-6"
        Name(6) = "No-7"
        Name(7) = "No-8"
        Name(8) = "No-9"
        Name(9) = "No10"
        ' The clamp only affects Label149; the other labels read NowCs, which callers pass as CNo.
        If CNo < 0 Then CNo = 0
        If CNo > 9 Then CNo = 9
        Me.Label149.Text = Name(CNo)
        Me.Label14.Text = Kento(NowCs).Name
        If Kento(NowCs).Hou = 0 Then
            Me.Label15.Text = "海→"
            Me.Label15.ForeColor = Color.Blue
        Else
            Me.Label15.Text = "←陸"
            Me.Label15.ForeColor = Color.Chocolate
        End If
        ' Widths come from Syousa rows 2 and 3 of the case, formatted to three decimals.
        Me.Label26.Text = "壁体底面反力(kN/m2)　B = " & Format(Syousa(NowCs, 2).BB, "0.000") & "m"
        Me.Label32.Text = "支　持　力(kN/m2)　B = " & Format(Syousa(NowCs, 3).BB, "0.000") & "m"
        ' Any Kento方法 other than 0 leaves lblTen1 blank.
        If Kento方法 = 0 Then
            If TenHensinSw = 0 Then
                Me.lblTen1.Text = "安全率"
            Else
                ' TenHsin is indexed by the case's Jou: 0 gives B/6, and any other value gives
                ' B/3.
                If Anzen.TenHsin(Kento(NowCs).Jou) = 0 Then
                    Me.lblTen1.Text = "B/6"
                Else
                    Me.lblTen1.Text = "B/3"
                End If
            End If
        Else
            Me.lblTen1.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Same as the CheckBox1 and CheckBox2 handler, but on Click.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles CheckBox3.Click
        PicKekka.Refresh()
    End Sub
    ''' <summary>
    ''' Both Button1 and Button3 close the form.
    ''' </summary>
    Private Sub Button閉じる_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles Button3.Click, Button1.Click
        Me.Close()
    End Sub
    Private Sub PicKekka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicKekka.Click

    End Sub

    Public Structure PZN_Para
        Dim Sw As Integer
        Dim P As Double
        Public Sub ini()
            Sw = 0
            P = 0
        End Sub
    End Structure
    ''' <summary>
    ''' Holds one case and load. KN is the layer count and DPN the point count for dynamic water.
    ''' PU/LU are the top pressure and level and PS/LS the bottom ones. EtcPH and EtcPV are the
    ''' origins of other loads, YoZen and YoKou the surcharge corners, and Fu the side sign.
    ''' </summary>
    Public Structure PZY_Para
        Dim Sw As Integer
        Dim KN As Integer
        Dim DPN As Integer
        Dim PU() As Double
        Dim PS() As Double
        Dim LU() As Double
        Dim LS() As Double
        Dim EtcPH As PointF
        Dim EtcPV As PointF
        Dim YoZen As PointF
        Dim YoKou As PointF
        Dim YoBPtn As Integer
        Dim Fu As Double
        Dim NuriSw() As Integer
        ''' <summary>
        ''' N = 0 resets the counts and sets Fu to 1, while N &gt; 0 keeps Sw, KN, DPN and Fu. The
        ''' arrays are always reallocated with upper bound N, so each has N + 1 elements.
        ''' </summary>
        Public Sub ini(Optional ByVal N As Integer = 0)
            If N = 0 Then
                Sw = 0
                KN = 0
                DPN = 0
                Fu = 1
            End If
            ReDim PU(N)
            ReDim PS(N)
            ReDim LU(N)
            ReDim LS(N)
            EtcPH.X = 0
            EtcPH.Y = 0
            EtcPV.X = 0
            EtcPV.Y = 0
            YoZen.X = 0
            YoZen.Y = 0
            YoKou.X = 0
            YoKou.Y = 0
            YoBPtn = 0
            ReDim NuriSw(N)
            For I As Integer = 0 To N - 1
                PU(I) = 0
                PS(I) = 0
                LU(I) = 0
                LS(I) = 0
                NuriSw(I) = 0
            Next I
        End Sub
    End Structure
    ''' <summary>
    ''' ini leaves S as it is and sets N to empty and all four PP values to 999999.999.
    ''' </summary>
    Public Structure PP_Para
        Dim S As Integer
        Dim N As String
        Dim PP() As Double
        Public Sub ini()
            N = ""
            ReDim PP(3)
            For I As Integer = 0 To 3
                PP(I) = 999999.999
            Next I
        End Sub
    End Structure
    ''' <summary>
    ''' BB is shown as the width B in Label26 and Label32.
    ''' </summary>
    Public Structure Syousa_Para
        Dim K1 As Double
        Dim K2 As Double
        Dim AN As Double
        Dim BB As Double
        Dim HNT As Integer
        Public Sub ini()
            K1 = 0
            K2 = 0
            AN = 0
            BB = 0
            HNT = 0
        End Sub
    End Structure
End Class
