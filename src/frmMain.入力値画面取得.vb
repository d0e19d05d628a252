Imports System.Math


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Moves every design input on the main screen into the shared data. With CKSw = 0 each value
    ''' is stored unconditionally. With any other CKSw a value is stored only when it matches what
    ''' is already held; a differing value is left as stored and sets ChangeSw. Matching values are
    ''' still rewritten from the control, so a check call also writes data. Every item is visited
    ''' and there is no early exit.
    ''' </summary>
    Function GetValue(ByVal CKSw As Integer) As Integer

        ' i and j walk the rows and columns of the two-dimensional tables, and k holds the
        ' flattened index into the six load-factor boxes. i is reused as the plain counter in
        ' every one-dimensional block further down.
        Dim i, k, j, L As Integer
        ' Stays 0 and is returned as 0 when every item matches the stored data.
        Dim ChangeSw As Integer = 0                                     '変更Sw   0:変更無し   1:変更有り

        '---基本データ・入力データ---
        If TxtGName.Text = Jo.GName Or CKSw = 0 Then                      '工事名称設定
            ' The project name is compared as whole text with no tolerance.
            Jo.GName = TxtGName.Text
        Else
            ' ChangeSw is never set back to 0 after its declaration, so once any item differs it
            ' stays raised for the rest of the call. A differing item is not written, so after a
            ' check call that returns nonzero, the screen and the stored data disagree on exactly
            ' those items. Calling again with CKSw = 0 would store them.
            ChangeSw = 1
        End If
        ' RadioAnzen gives 0; every other state, including no radio checked, gives 1. The switches
        ' below use the same two-way pattern: the first control checked or not.
        If RadioAnzen.Checked Then                          '検討方法
            ' Or here does not short-circuit, so both sides are evaluated. Both are plain
            ' comparisons with no side effects, so the result is the same as with OrElse. In check
            ' mode with RadioAnzen checked and Kento方法 already 0, the line below writes the same 0
            ' back. With Kento方法 = 1 it raises ChangeSw and leaves 1 in place.
            If Jo.Kento方法 = 0 Or CKSw = 0 Then
                Jo.Kento方法 = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Jo.Kento方法 = 1 Or CKSw = 0 Then
            ' Reached whenever RadioAnzen is not checked. In store mode Kento方法 becomes 1 even
            ' when no radio of the group is checked, so a blank group is saved as option 1 rather
            ' than left alone.
            Jo.Kento方法 = 1
        Else
            ChangeSw = 1
        End If

        If Radio重力式.Checked Then                         '構造物の設定
            If Jo.KisoPtn = 0 Or CKSw = 0 Then
                Jo.KisoPtn = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Jo.KisoPtn = 1 Or CKSw = 0 Then
            Jo.KisoPtn = 1
        Else
            ChangeSw = 1
        End If

        If ChkSijiSw0.Checked Then                          '指示用部分変更
            ' Check boxes use the opposite polarity to most radio switches: a checked box stores 1
            ' and a clear box stores 0. Index 0 goes with ChkSijiSw0 here, and index 1 with
            ' ChkSijiSw1 below.
            If Jo.SijiSw(0) = 1 Or CKSw = 0 Then
                Jo.SijiSw(0) = 1
            Else
                ChangeSw = 1
            End If
        ElseIf Jo.SijiSw(0) = 0 Or CKSw = 0 Then
            Jo.SijiSw(0) = 0
        Else
            ChangeSw = 1
        End If

        If ChkSijiSw1.Checked Then                          '指示用部分変更
            If Jo.SijiSw(1) = 1 Or CKSw = 0 Then
                Jo.SijiSw(1) = 1
            Else
                ChangeSw = 1
            End If
        ElseIf Jo.SijiSw(1) = 0 Or CKSw = 0 Then
            Jo.SijiSw(1) = 0
        Else
            ChangeSw = 1
        End If

        ' A value within 0.001 of the stored one counts as unchanged and is written back; for
        ' example, stored 0.15 and entered 0.1508 differ by 0.0008, so no change is flagged. Val
        ' reads only the leading number of the text, so text it cannot read counts as 0.
        If Abs(Val(Txt震度土圧.Text) - Jo.Sindo(0)) < 0.001 Or CKSw = 0 Then         '震度土圧
            ' Val reads only a period as the decimal point, whatever the system culture. Text such
            ' as 0,15 therefore reads as 0 and, in check mode against a stored 0.15, is flagged as
            ' a change. The comparison uses the raw Val result, but what is stored is the
            ' funMarume result with 0.01, not the raw text.
            Jo.Sindo(0) = funMarume(Val(Txt震度土圧.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(Txt震度慣性力.Text) - Jo.Sindo(1)) < 0.001 Or CKSw = 0 Then           '震度慣性力
            ' Items are judged one at a time, so a check call can rewrite Sindo(0) and still
            ' refuse Sindo(1). The data then holds a mix of accepted and kept values within the
            ' same group.
            Jo.Sindo(1) = funMarume(Val(Txt震度慣性力.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If

        If RadioButton18.Checked Then                       '丸め  
            If Jo.MaruSw = 0 Or CKSw = 0 Then
                Jo.MaruSw = 0
            Else
                ChangeSw = 1
            End If

        ElseIf Jo.MaruSw = 1 Or CKSw = 0 Then
            Jo.MaruSw = 1
        Else
            ChangeSw = 1
        End If

        If RadioBlockEnchoSw0.Checked Then
            If Jo.BlockEnchoSw = 0 Or CKSw = 0 Then
                Jo.BlockEnchoSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Jo.BlockEnchoSw = 1 Or CKSw = 0 Then
            Jo.BlockEnchoSw = 1
        Else
            ChangeSw = 1
        End If
        '---基本データ・入力データ---
        '---基本データ・安全率---
        If Abs(Val(TxtAnK0.Text) - Anzen.Katu(0)) < 0.001 Or CKSw = 0 Then                '活動安全率
            ' Each safety-factor family below has three entries, 0 to 2, each tied to the box with
            ' the same suffix; for example, TxtAnK2 is compared with and writes Anzen.Katu(2). All
            ' families share the 0.001 tolerance, and all pass 0.01 to funMarume except Tansi
            ' further down.
            Anzen.Katu(0) = funMarume(Val(TxtAnK0.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtAnK1.Text) - Anzen.Katu(1)) < 0.001 Or CKSw = 0 Then
            Anzen.Katu(1) = funMarume(Val(TxtAnK1.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtAnK2.Text) - Anzen.Katu(2)) < 0.001 Or CKSw = 0 Then
            Anzen.Katu(2) = funMarume(Val(TxtAnK2.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtAnT0.Text) - Anzen.Ten(0)) < 0.001 Or CKSw = 0 Then                '転倒安全率
            Anzen.Ten(0) = funMarume(Val(TxtAnT0.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtAnT1.Text) - Anzen.Ten(1)) < 0.001 Or CKSw = 0 Then
            Anzen.Ten(1) = funMarume(Val(TxtAnT1.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtAnT2.Text) - Anzen.Ten(2)) < 0.001 Or CKSw = 0 Then
            Anzen.Ten(2) = funMarume(Val(TxtAnT2.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtAnSS0.Text) - Anzen.SijiSuna(0)) < 0.001 Or CKSw = 0 Then           '支持力砂質土安全率
            Anzen.SijiSuna(0) = funMarume(Val(TxtAnSS0.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtAnSS1.Text) - Anzen.SijiSuna(1)) < 0.001 Or CKSw = 0 Then
            Anzen.SijiSuna(1) = funMarume(Val(TxtAnSS1.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtAnSS2.Text) - Anzen.SijiSuna(2)) < 0.001 Or CKSw = 0 Then
            Anzen.SijiSuna(2) = funMarume(Val(TxtAnSS2.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TxtAnSN0.Text) - Anzen.SijiNendo(0)) < 0.001 Or CKSw = 0 Then          '支持力粘性土安全率
            Anzen.SijiNendo(0) = funMarume(Val(TxtAnSN0.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtAnSN1.Text) - Anzen.SijiNendo(1)) < 0.001 Or CKSw = 0 Then
            Anzen.SijiNendo(1) = funMarume(Val(TxtAnSN1.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtAnSN2.Text) - Anzen.SijiNendo(2)) < 0.001 Or CKSw = 0 Then
            Anzen.SijiNendo(2) = funMarume(Val(TxtAnSN2.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TxtTansi0.Text) - Anzen.Tansi(0)) < 0.001 Or CKSw = 0 Then           '担体抵抗安全率
            ' Tansi is the one safety-factor family passed to funMarume with 0.001 instead of
            ' 0.01, the same figure as its tolerance. A stored 1.200 and an entered 1.2009 differ
            ' by 0.0009 and count as unchanged.
            Anzen.Tansi(0) = funMarume(Val(TxtTansi0.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtTansi1.Text) - Anzen.Tansi(1)) < 0.001 Or CKSw = 0 Then
            Anzen.Tansi(1) = funMarume(Val(TxtTansi1.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtTansi2.Text) - Anzen.Tansi(2)) < 0.001 Or CKSw = 0 Then
            Anzen.Tansi(2) = funMarume(Val(TxtTansi2.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        ' SelectedIndex is -1 when nothing is selected, and with CKSw = 0 that -1 is stored as is.
        If cmbTen0.SelectedIndex = Anzen.TenHsin(0) Or CKSw = 0 Then             '転倒方向
            ' Combo indexes are compared by exact integer equality with no tolerance, so a stored
            ' -1 and a combo with nothing selected count as equal.
            Anzen.TenHsin(0) = cmbTen0.SelectedIndex
        Else
            ChangeSw = 1
        End If
        If cmbTen1.SelectedIndex = Anzen.TenHsin(1) Or CKSw = 0 Then
            Anzen.TenHsin(1) = cmbTen1.SelectedIndex
        Else
            ChangeSw = 1
        End If
        If cmbTen2.SelectedIndex = Anzen.TenHsin(2) Or CKSw = 0 Then
            Anzen.TenHsin(2) = cmbTen2.SelectedIndex
        Else
            ChangeSw = 1
        End If

        ' ReDim discards the class-level array and its old entries. Its six slots are refilled
        ' here, and slots 0 to 2 are reused for the displacement boxes further down.
        ReDim DammyTxt(5)
        DammyTxt(0) = TxtGanmaR0
        DammyTxt(1) = TxtGanmaR1
        DammyTxt(2) = TxtGanmaR2
        DammyTxt(3) = TxtGanmaR3
        DammyTxt(4) = TxtGanmaR4
        DammyTxt(5) = TxtGanmaR5

        '荷重係数設定(部分安全係数)
        For i = 0 To BubunGanmaR.GetLength(0) - 1
            For j = 0 To BubunGanmaR.GetLength(1) - 1
                ' Row-major index with three columns per row. (0,0) to (0,2) read TxtGanmaR0 to 2,
                ' and (1,0) to (1,2) read TxtGanmaR3 to 5; for example, (1,1) gives k = 4.
                ' BubunGanmaR must stay two rows by three columns for this to line up with the six
                ' boxes, or k runs past DammyTxt(5).
                k = i * 3 + j
                If Abs(Val(DammyTxt(k).Text) - BubunGanmaR(i, j)) < 0.001 Or CKSw = 0 Then
                    ' In check mode a matching cell is written and a differing one is skipped, but
                    ' both loops carry on through all six cells either way.
                    BubunGanmaR(i, j) = funMarume(Val(DammyTxt(k).Text), 0.01, 0)
                Else
                    ChangeSw = 1
                End If
            Next
        Next

        If chkTenH.Checked Then
            ' TenHensinSw is used by bare name rather than through Jo, Anzen, Kui or another
            ' record, as are Myu, KatuSw, TenSw, e0Sw, BishopOutSw and KPSw further down. It still
            ' follows the same compare-or-store rule.
            If TenHensinSw = 1 Or CKSw = 0 Then                    '転倒安全率作成時転倒考慮
                TenHensinSw = 1
            Else
                ChangeSw = 1
            End If
        ElseIf TenHensinSw = 0 Or CKSw = 0 Then
            TenHensinSw = 0
        Else
            ChangeSw = 1
        End If

        If Abs(Val(txtMyu.Text) - Myu) < 0.001 Or CKSw = 0 Then                 '摩擦係数
            ' Example in check mode: stored Myu 0.6 and entered 0.6004 differ by 0.0004, below
            ' 0.001, so Myu is rewritten from 0.6004 through funMarume. Entered 0.61 differs by
            ' 0.01, so ChangeSw is raised and Myu stays 0.6.
            Myu = funMarume(Val(txtMyu.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If


        If RadioButton19.Checked Then
            If KatuSw = 0 Or CKSw = 0 Then                 '活動三角形考慮
                KatuSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf KatuSw = 1 Or CKSw = 0 Then
            KatuSw = 1
        Else
            ChangeSw = 1
        End If


        ' RadioButton24 gives 0, RadioButton23 gives 1, and any other state gives 2.
        If RadioButton24.Checked Then
            If TenSw = 0 Or CKSw = 0 Then                   '転倒方向
                TenSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf RadioButton23.Checked Then
            If TenSw = 1 Or CKSw = 0 Then
                TenSw = 1
            Else
                ChangeSw = 1
            End If
        ElseIf TenSw = 2 Or CKSw = 0 Then
            TenSw = 2
        Else
            ChangeSw = 1
        End If


        If Chke0Sw.Checked Then
            If e0Sw = 1 Or CKSw = 0 Then
                e0Sw = 1
            Else
                ChangeSw = 1
            End If
        ElseIf e0Sw = 0 Or CKSw = 0 Then
            e0Sw = 0
        Else
            ChangeSw = 1
        End If

        If RadioSasituDo.Checked Then                       '指摘土粘性土     
            If Siji.Suna_NendoSw = 0 Or CKSw = 0 Then
                Siji.Suna_NendoSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Siji.Suna_NendoSw = 1 Or CKSw = 0 Then
            Siji.Suna_NendoSw = 1
        Else
            ChangeSw = 1
        End If

        If RadioButton9.Checked Then
            If Siji.SijiDHSw = 0 Or CKSw = 0 Then
                Siji.SijiDHSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Siji.SijiDHSw = 1 Or CKSw = 0 Then
            Siji.SijiDHSw = 1
        Else
            ChangeSw = 1
        End If

        If RadioBishopOutSw0.Checked Then
            If BishopOutSw = 0 Or CKSw = 0 Then
                BishopOutSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf BishopOutSw = 1 Or CKSw = 0 Then
            BishopOutSw = 1
        Else
            ChangeSw = 1
        End If

        '--杭ぐい
        If Radio鋼管杭.Checked Then
            If Kui.KouzaiPtn = 0 Or CKSw = 0 Then
                Kui.KouzaiPtn = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Kui.KouzaiPtn = 1 Or CKSw = 0 Then
            Kui.KouzaiPtn = 1
        Else
            ChangeSw = 1
        End If


        ' Five options, 0 to 4, with no fallback branch. If none of the radios is checked,
        ' KentoPtn is left as stored even when CKSw = 0.
        If Radio変位法.Checked Then
            If Kui.KentoPtn = 0 Or CKSw = 0 Then
                Kui.KentoPtn = 0
            Else
                ChangeSw = 1
            End If

        ElseIf Radioフレーム計算.Checked Then
            If Kui.KentoPtn = 1 Or CKSw = 0 Then
                Kui.KentoPtn = 1
            Else
                ChangeSw = 1
            End If

        ElseIf Radioチャンの方法.Checked Then
            If Kui.KentoPtn = 2 Or CKSw = 0 Then
                Kui.KentoPtn = 2
            Else
                ChangeSw = 1
            End If

        ElseIf RadioC型地盤.Checked Then
            If Kui.KentoPtn = 3 Or CKSw = 0 Then
                Kui.KentoPtn = 3
            Else
                ChangeSw = 1
            End If

        ElseIf RadioS型地盤.Checked Then
            If Kui.KentoPtn = 4 Or CKSw = 0 Then
                Kui.KentoPtn = 4
            Else
                ChangeSw = 1
            End If
        End If

        ' RetuN holds the count 1 to 3, not a 0-based index. With no radio checked it is left
        ' unchanged.
        If Radio1列.Checked Then
            If Kui.RetuN = 1 Or CKSw = 0 Then
                Kui.RetuN = 1
            Else
                ChangeSw = 1
            End If
        ElseIf Radio2列.Checked Then
            If Kui.RetuN = 2 Or CKSw = 0 Then
                Kui.RetuN = 2
            Else
                ChangeSw = 1
            End If
        ElseIf Radio3列.Checked Then
            If Kui.RetuN = 3 Or CKSw = 0 Then
                Kui.RetuN = 3
            Else
                ChangeSw = 1
            End If
        End If

        '----- 土質地質データ-----
        DammyTxt(0) = txt変位0 : DammyTxt(1) = txt変位1 : DammyTxt(2) = txt変位2
        For i = 0 To 2
            ' Henni is passed to funMarume with 0.1, while its tolerance stays at 0.001, far finer
            ' than that step. For stored 1.2, an entered 1.24 differs by 0.04 and is flagged, even
            ' though it is less than one 0.1 step away.
            If Abs(Val(DammyTxt(i).Text) - Kui.Henni(i)) < 0.001 Or CKSw = 0 Then
                Kui.Henni(i) = funMarume(Val(DammyTxt(i).Text), 0.1, 0)
            Else
                ChangeSw = 1
            End If
        Next

        ' Row 0 holds the txtAnOshi boxes and row 1 the txtAnHiki boxes, matching Kui.Ansiji(row,
        ' column).
        Dim DammyTxt3(1, 2) As TextBox
        DammyTxt3(0, 0) = txtAnOshi0 : DammyTxt3(0, 1) = txtAnOshi1 : DammyTxt3(0, 2) = txtAnOshi2
        DammyTxt3(1, 0) = txtAnHiki0 : DammyTxt3(1, 1) = txtAnHiki1 : DammyTxt3(1, 2) = txtAnHiki2
        For i = 0 To 1
            For j = 0 To 2
                ' Example: DammyTxt3(1, 2) is txtAnHiki2, and it is compared with and written to
                ' Kui.Ansiji(1, 2). Both loop bounds are fixed at 0 to 1 and 0 to 2 rather than
                ' read from the array, so Kui.Ansiji needs at least two rows of three.
                If Abs(Val(DammyTxt3(i, j).Text) - Kui.Ansiji(i, j)) < 0.001 Or CKSw = 0 Then
                    Kui.Ansiji(i, j) = funMarume(Val(DammyTxt3(i, j).Text), 0.01, 0)
                Else
                    ChangeSw = 1
                End If
            Next
        Next

        If Abs(Val(txtEs.Text) - Kui.Es) < 0.001 Or CKSw = 0 Then
            ' Es and Ec, like Fyk, Fuk, Zsa and Fck below, are passed to funMarume with 0.1 but
            ' compared with the finer 0.001 tolerance.
            Kui.Es = funMarume(Val(txtEs.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TxtEc.Text) - Kui.Ec) < 0.001 Or CKSw = 0 Then
            Kui.Ec = funMarume(Val(TxtEc.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If

        If chk杭頭部RootSw.Checked Then
            If Kui.KT_RootSw = 1 Or CKSw = 0 Then
                Kui.KT_RootSw = 1
            Else
                ChangeSw = 1
            End If
        ElseIf Kui.KT_RootSw = 0 Or CKSw = 0 Then
            Kui.KT_RootSw = 0
        Else
            ChangeSw = 1
        End If

        If Abs(Val(Txtfyk.Text) - Kui.Fyk) < 0.001 Or CKSw = 0 Then
            Kui.Fyk = funMarume(Val(Txtfyk.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If


        If Abs(Val(Txtfuk.Text) - Kui.Fuk) < 0.001 Or CKSw = 0 Then
            Kui.Fuk = funMarume(Val(Txtfuk.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TxtZsa.Text) - Kui.Zsa) < 0.001 Or CKSw = 0 Then
            Kui.Zsa = funMarume(Val(TxtZsa.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(Txtfck.Text) - Kui.Fck) < 0.001 Or CKSw = 0 Then
            Kui.Fck = funMarume(Val(Txtfck.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If

        If RadioZcaLimitSw0.Checked Then
            If Kui.ZcaLimitSw = 0 Or CKSw = 0 Then
                Kui.ZcaLimitSw = 0
            Else
                ChangeSw = 1
            End If

        ElseIf Kui.ZcaLimitSw = 1 Or CKSw = 0 Then
            Kui.ZcaLimitSw = 1
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TxtZcaLimit.Text) - Kui.ZcaLimit) < 0.001 Or CKSw = 0 Then
            Kui.ZcaLimit = funMarume(Val(TxtZcaLimit.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If


        If RadioBanatuForFrameSw0.Checked Then
            If Kui.BanatuForFrameSw = 0 Or CKSw = 0 Then
                Kui.BanatuForFrameSw = 0
            Else
                ChangeSw = 1
            End If

        ElseIf Kui.BanatuForFrameSw = 1 Or CKSw = 0 Then
            Kui.BanatuForFrameSw = 1
        Else
            ChangeSw = 1
        End If


        If Abs(Val(txtBanatuForFrameValue.Text) - Kui.BanatuForFrameValue) < 0.001 Or CKSw = 0 Then
            ' BanatuForFrameValue is passed to funMarume with 0.001, finer than the 0.1 used by
            ' the pile material values above it.
            Kui.BanatuForFrameValue = funMarume(Val(txtBanatuForFrameValue.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If



        If Abs(Val(TxtJyudanKankaku.Text) - Kui.JyudanKankaku) < 0.001 Or CKSw = 0 Then
            Kui.JyudanKankaku = funMarume(Val(TxtJyudanKankaku.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If


        ' Only JyudanKuiHon(1) and (2) are read here, from the boxes numbered 2 and 3.
        ' JyudanKuiHon(0) is not written anywhere in this method.
        If Abs(Val(TxtJyudanKuiHon2.Text) - Kui.JyudanKuiHon(1)) < 0.001 Or CKSw = 0 Then
            Kui.JyudanKuiHon(1) = funMarume(Val(TxtJyudanKuiHon2.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TxtJyudanKuiHon3.Text) - Kui.JyudanKuiHon(2)) < 0.001 Or CKSw = 0 Then
            Kui.JyudanKuiHon(2) = funMarume(Val(TxtJyudanKuiHon3.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        '-----杭ぐいデータ------
        Dim DammyCmb(2) As ComboBox
        ' Four slots: the loops below use 0 to 2, and slot 3 is used only for the fourth
        ' member-factor box.
        Dim DammyTxt5(3) As TextBox
        ' DammyCmb has three slots and DammyTxt5 has four. Both are local arrays of control
        ' references, pointed at a different set of controls before each group.
        DammyCmb(0) = Cmb杭種本1
        DammyCmb(1) = Cmb杭種本2
        DammyCmb(2) = Cmb杭種本3

        For i = 0 To 2
            ' Compared by SelectedIndex, so two items with the same text but different positions
            ' count as different.
            If DammyCmb(i).SelectedIndex = Kui.KuiPtn1(i) Or CKSw = 0 Then
                Kui.KuiPtn1(i) = DammyCmb(i).SelectedIndex
            Else
                ChangeSw = 1
            End If
        Next

        '杭種継
        DammyCmb(0) = Cmb杭種継1
        ' DammyCmb is refilled before each loop, so each loop reads only the three combos assigned
        ' just above it. Moving a group's assignments ahead of the previous loop would make that
        ' loop read the wrong controls.
        DammyCmb(1) = Cmb杭種継2
        DammyCmb(2) = Cmb杭種継3

        For i = 0 To 2
            If DammyCmb(i).SelectedIndex = Kui.KuiPtn2(i) Or CKSw = 0 Then
                Kui.KuiPtn2(i) = DammyCmb(i).SelectedIndex
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = Txt杭間隔1
        DammyTxt5(1) = Txt杭間隔2
        DammyTxt5(2) = Txt杭間隔3
        For i = 0 To 2                                                 '杭間隔
            ' The spacing, length and angle groups below share the 0.001 tolerance and the 0.001
            ' funMarume argument. Each uses entries 0 to 2 in box order.
            If Abs(Val(DammyTxt5(i).Text) - Kui.KuiKankaku(i)) < 0.001 Or CKSw = 0 Then
                Kui.KuiKankaku(i) = funMarume(Val(DammyTxt5(i).Text), 0.001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = Txt杭長1
        DammyTxt5(1) = Txt杭長2
        DammyTxt5(2) = Txt杭長3
        For i = 0 To 2                                               '杭長
            If Abs(Val(DammyTxt5(i).Text) - Kui.KuiChou(i)) < 0.001 Or CKSw = 0 Then
                Kui.KuiChou(i) = funMarume(Val(DammyTxt5(i).Text), 0.001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = Txt傾斜角1
        DammyTxt5(1) = Txt傾斜角2
        DammyTxt5(2) = Txt傾斜角3

        For i = 0 To 2                                              '杭傾斜角
            If Abs(Val(DammyTxt5(i).Text) - Kui.Keisyakaku(i)) < 0.001 Or CKSw = 0 Then
                Kui.Keisyakaku(i) = funMarume(Val(DammyTxt5(i).Text), 0.001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        '******************外径・・・コンボボックス・・・******************
        DammyCmb(0) = Cmb外径1
        DammyCmb(1) = Cmb外径2
        DammyCmb(2) = Cmb外径3
        For i = 0 To 2
            ' Only the index decides the match. When it matches, K_GaikeiValue is refreshed from
            ' the combo's text in both modes, so a changed item text at the same index updates the
            ' value without raising ChangeSw.
            If DammyCmb(i).SelectedIndex = Kui.K_CatalogIndex(i) Or CKSw = 0 Then
                '外径カタログ選択インデックス
                Kui.K_CatalogIndex(i) = DammyCmb(i).SelectedIndex
                '外径計算用データ（単位mm）
                Kui.K_GaikeiValue(i) = funMarume(Val(DammyCmb(i).Text) * 0.001, 0.0001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        '******************肉厚・・・コンボボックス・・・******************
        DammyCmb(0) = Cmb杭厚本1
        DammyCmb(1) = Cmb杭厚本2
        DammyCmb(2) = Cmb杭厚本3
        For i = 0 To 2                                              '厚さ
            ' The body thickness follows the same index-then-text pattern: K_Atusa1Value is
            ' written only in the branch that writes K_Atusa1Index.
            If DammyCmb(i).SelectedIndex = Kui.K_Atusa1Index(i) Or CKSw = 0 Then
                '肉厚1カタログ選択インデックス
                Kui.K_Atusa1Index(i) = DammyCmb(i).SelectedIndex
                '肉厚1計算用データ（単位mm）
                Kui.K_Atusa1Value(i) = funMarume(Val(DammyCmb(i).Text) * 0.001, 0.0001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyCmb(0) = Cmb杭厚継1
        DammyCmb(1) = Cmb杭厚継2
        DammyCmb(2) = Cmb杭厚継3
        For i = 0 To 2                                              '継手厚
            ' The joint thickness repeats the pattern, with K_Atusa2Value following K_Atusa2Index.
            If DammyCmb(i).SelectedIndex = Kui.K_Atusa2Index(i) Or CKSw = 0 Then
                '肉厚2カタログ選択インデックス
                Kui.K_Atusa2Index(i) = DammyCmb(i).SelectedIndex
                '肉厚2計算用データ（単位mm）
                Kui.K_Atusa2Value(i) = funMarume(Val(DammyCmb(i).Text) * 0.001, 0.0001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        '******************直接入力************************
        DammyTxt5(0) = Txt外径直接1
        DammyTxt5(1) = Txt外径直接2
        DammyTxt5(2) = Txt外径直接3

        For i = 0 To 2                                              '直接入力-杭外径
            ' The box holds millimetres and the stored value is metres, so the text is multiplied
            ' by 0.001 before both the comparison and the store; for example, 508 becomes 0.508.
            ' The funMarume step 0.0001 m is 0.1 mm.
            If Abs(Val(DammyTxt5(i).Text) * 0.001 - Kui.K_GaikeiInput(i)) < 0.0001 Or CKSw = 0 Then
                Kui.K_GaikeiInput(i) = funMarume(Val(DammyTxt5(i).Text) * 0.001, 0.0001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = Txt杭厚直接本1
        DammyTxt5(1) = Txt杭厚直接本2
        DammyTxt5(2) = Txt杭厚直接本3

        For i = 0 To 2                                              '直接入力-杭厚さ1
            ' The thickness boxes use the same millimetre input and 0.0001 m tolerance as the
            ' outer diameter. An entered 9 against a stored 0.009 matches, while an entered 9.2
            ' gives 0.0092, differs by 0.0002 and is flagged in check mode.
            If Abs(Val(DammyTxt5(i).Text) * 0.001 - Kui.K_Atusa1Input(i)) < 0.0001 Or CKSw = 0 Then
                Kui.K_Atusa1Input(i) = funMarume(Val(DammyTxt5(i).Text) * 0.001, 0.0001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = Txt杭厚直接継1
        DammyTxt5(1) = Txt杭厚直接継2
        DammyTxt5(2) = Txt杭厚直接継3

        For i = 0 To 2                                              '直接入力-杭厚さ2
            If Abs(Val(DammyTxt5(i).Text) * 0.001 - Kui.K_Atusa2Input(i)) < 0.0001 Or CKSw = 0 Then
                Kui.K_Atusa2Input(i) = funMarume(Val(DammyTxt5(i).Text) * 0.001, 0.0001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        '入力値を計算用データに送り込む・・・暫定
        For i = 0 To 2
            ' A catalog index of 0 or below (-1 when the combo has no selection) makes the
            ' direct-input outer diameter and both thicknesses replace the catalog values. This
            ' must stay after the catalog and direct-input blocks so that it overrides them. It
            ' runs in both modes, and it copies whatever the Input fields hold, even when their
            ' boxes differed and the fields kept their stored values.
            If Kui.K_CatalogIndex(i) <= 0 Then
                ' Example: with Cmb外径1 at index 0 and Txt外径直接1 holding 508, K_CatalogIndex(0) is
                ' 0, so K_GaikeiValue(0) ends as 0.508 from the direct input. This replaces
                ' whatever the combo text gave earlier. The test reads the stored index, so in
                ' check mode a differing combo leaves the old index deciding which source is used.
                Kui.K_GaikeiValue(i) = Kui.K_GaikeiInput(i)
                Kui.K_Atusa1Value(i) = Kui.K_Atusa1Input(i)
                Kui.K_Atusa2Value(i) = Kui.K_Atusa2Input(i)
            End If
        Next

        DammyCmb(0) = Cmb系列1
        DammyCmb(1) = Cmb系列2
        DammyCmb(2) = Cmb系列3
        For i = 0 To 2                                              'H鋼系列
            If DammyCmb(i).SelectedIndex = Kui.H_CatalogIndex(i) Or CKSw = 0 Then
                ' Unlike the diameter and thickness combos, the section-series combo stores only
                ' its index. Height, width, web and flange come from the four box groups below.
                Kui.H_CatalogIndex(i) = DammyCmb(i).SelectedIndex
            Else
                ChangeSw = 1
            End If
        Next


        DammyTxt5(0) = TxtH鋼高さ1
        DammyTxt5(1) = TxtH鋼高さ2
        DammyTxt5(2) = TxtH鋼高さ3
        For i = 0 To 2                                              'H鋼高さ
            ' Same millimetre-to-metre scaling as the direct-input boxes above.
            If Abs(Val(DammyTxt5(i).Text) * 0.001 - Kui.H_Takasa(i)) < 0.0001 Or CKSw = 0 Then
                Kui.H_Takasa(i) = funMarume(Val(DammyTxt5(i).Text) * 0.001, 0.0001, 0)
            Else
                ChangeSw = 1
            End If
        Next


        DammyTxt5(0) = TxtH鋼幅1
        DammyTxt5(1) = TxtH鋼幅2
        DammyTxt5(2) = TxtH鋼幅3
        For i = 0 To 2
            If Abs(Val(DammyTxt5(i).Text) * 0.001 - Kui.H_Haba(i)) < 0.0001 Or CKSw = 0 Then
                Kui.H_Haba(i) = funMarume(Val(DammyTxt5(i).Text) * 0.001, 0.0001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = TxtH鋼ウェブ1
        DammyTxt5(1) = TxtH鋼ウェブ2
        DammyTxt5(2) = TxtH鋼ウェブ3
        For i = 0 To 2
            If Abs(Val(DammyTxt5(i).Text) * 0.001 - Kui.H_Web(i)) < 0.0001 Or CKSw = 0 Then
                Kui.H_Web(i) = funMarume(Val(DammyTxt5(i).Text) * 0.001, 0.0001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = TxtH鋼フランジ1
        DammyTxt5(1) = TxtH鋼フランジ2
        DammyTxt5(2) = TxtH鋼フランジ3
        For i = 0 To 2
            If Abs(Val(DammyTxt5(i).Text) * 0.001 - Kui.H_Flange(i)) < 0.0001 Or CKSw = 0 Then
                Kui.H_Flange(i) = funMarume(Val(DammyTxt5(i).Text) * 0.001, 0.0001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyCmb(0) = CmbH鋼設置方向1
        DammyCmb(1) = CmbH鋼設置方向2
        DammyCmb(2) = CmbH鋼設置方向3
        For i = 0 To 2                                              'H鋼設置方向
            If DammyCmb(i).SelectedIndex = Kui.H_Houkou(i) Or CKSw = 0 Then
                Kui.H_Houkou(i) = DammyCmb(i).SelectedIndex
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = Txt継手位置1
        DammyTxt5(1) = Txt継手位置2
        DammyTxt5(2) = Txt継手位置3
        For i = 0 To 2                                              '継手位置
            ' The joint positions are compared with 0.001 and passed to funMarume with 0.001,
            ' entries 0 to 2 in box order.
            If Abs(Val(DammyTxt5(i).Text) - Kui.Tugiteiti(i)) < 0.001 Or CKSw = 0 Then
                Kui.Tugiteiti(i) = funMarume(Val(DammyTxt5(i).Text), 0.001, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = Txt継手位置応力低減率1
        DammyTxt5(1) = Txt継手位置応力低減率2
        DammyTxt5(2) = Txt継手位置応力低減率3
        For i = 0 To 2                                              '継手応力低減率
            If Abs(Val(DammyTxt5(i).Text) - Kui.TugiteTeigen(i)) < 0.001 Or CKSw = 0 Then
                ' TugiteTeigen is passed to funMarume with 0.1, coarser than the 0.001 used for
                ' the joint positions just above.
                Kui.TugiteTeigen(i) = funMarume(Val(DammyTxt5(i).Text), 0.1, 0)
            Else
                ChangeSw = 1
            End If
        Next


        If Abs(Val(txtTaiyoNen.Text) - Kui.TaiyoNen) < 0.001 Or CKSw = 0 Then                '耐用年数
            ' Unlike the numeric boxes around it, the text is assigned as it is, with no Val and
            ' no funMarume step, while the comparison above still goes through Val.
            Kui.TaiyoNen = txtTaiyoNen.Text
        Else
            ChangeSw = 1
        End If

        If Abs(Val(txtDenboNen.Text) - Kui.DenboNen) < 0.001 Or CKSw = 0 Then
            ' DenboNen takes its box text directly in the same way.
            Kui.DenboNen = txtDenboNen.Text
        Else
            ChangeSw = 1
        End If


        If Abs(Val(txtDenboRitu.Text) - Kui.DenboRitu) < 0.001 Or CKSw = 0 Then               '電防率
            ' DenboRitu returns to the usual pattern, with funMarume 0.01 and the 0.001 tolerance.
            Kui.DenboRitu = funMarume(Val(txtDenboRitu.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If

        ' CKSw is passed on to each grid reader, and a return of 1 marks a difference for the
        ' whole call. The second argument is the index 0 to 2 matching grids 1 to 3.
        If Get_Grid_腐食(AeC_GRID腐食1, 0, CKSw) = 1 Then                            '腐食
            ChangeSw = 1
        End If
        If Get_Grid_腐食(AeC_GRID腐食2, 1, CKSw) = 1 Then
            ChangeSw = 1
        End If
        If Get_Grid_腐食(AeC_GRID腐食3, 2, CKSw) = 1 Then
            ChangeSw = 1
        End If

        ' The two Old radio numbers choose which stored set receives the soil grid, so they must
        ' still name the set whose values the grid is showing when this is called.
        If Get_Grid_土質(AeC_GRID土層, OldRadio土質杭列数No, OldRadio土質状態No, CKSw) = 1 Then    '現在の土層を土質データへ移す
            ChangeSw = 1
        End If

        If RadioKcPtn0.Checked Then                          '杭頭部設定値
            If Kui.KcPtn = 0 Or CKSw = 0 Then
                Kui.KcPtn = 0
            Else
                ChangeSw = 1
            End If

        ElseIf Kui.KcPtn = 1 Or CKSw = 0 Then
            Kui.KcPtn = 1
        Else
            ChangeSw = 1
        End If

        DammyTxt5(0) = txtKcInput0
        DammyTxt5(1) = txtKcInput1
        ' Two entries only, indexes 0 and 1.
        For i = 0 To 1                                              '杭頭部設定値入力値
            If Abs(Val(DammyTxt5(i).Text) - Kui.KcInput(i)) < 0.001 Or CKSw = 0 Then
                Kui.KcInput(i) = funMarume(Val(DammyTxt5(i).Text), 0.1, 0)
            Else
                ChangeSw = 1
            End If
        Next

        If RadioKsPtn0.Checked Then                                 '杭頭せん断力設定
            If Kui.KsPtn = 0 Or CKSw = 0 Then
                Kui.KsPtn = 0
            Else
                ChangeSw = 1
            End If

        ElseIf Kui.KsPtn = 1 Or CKSw = 0 Then
            Kui.KsPtn = 1
        Else
            ChangeSw = 1
        End If

        DammyTxt5(0) = txtKsInput0
        DammyTxt5(1) = txtKsInput1
        For i = 0 To 1                                             '杭頭せん断設定入力値
            If Abs(Val(DammyTxt5(i).Text) - Kui.KsInput(i)) < 0.001 Or CKSw = 0 Then
                ' The first entry goes to funMarume with step 0.1, the second with step 0.01.
                If i = 0 Then
                    Kui.KsInput(i) = funMarume(Val(DammyTxt5(i).Text), 0.1, 0)
                Else
                    Kui.KsInput(i) = funMarume(Val(DammyTxt5(i).Text), 0.01, 0)
                End If
            Else
                ChangeSw = 1
            End If
        Next

        '-----断面力の算出位置----
        If RadioZakutuPtn0.Checked Then
            If Kui.ZakutuPtn = 0 Or CKSw = 0 Then                    '割り増し
                Kui.ZakutuPtn = 0
            Else
                ChangeSw = 1
            End If

        ElseIf Kui.ZakutuPtn = 1 Or CKSw = 0 Then
            Kui.ZakutuPtn = 1
        Else
            ChangeSw = 1
        End If


        DammyTxt5(0) = TxtNeireX_Neire
        DammyTxt5(1) = TxtNeireX_Tugite
        For i = 0 To 1
            ' NeireX(0) reads TxtNeireX_Neire and NeireX(1) reads TxtNeireX_Tugite. Both pass
            ' through funMarume with 0.01.
            If Abs(Val(DammyTxt5(i).Text) - Kui.NeireX(i)) < 0.001 Or CKSw = 0 Then
                Kui.NeireX(i) = funMarume(Val(DammyTxt5(i).Text), 0.01, 0)
            Else
                ChangeSw = 1
            End If
        Next

        If RadioOuryokuPtn0.Checked Then
            If Kui.OuryokuPtn = 0 Or CKSw = 0 Then
                Kui.OuryokuPtn = 0
            Else
                ChangeSw = 1        '応力値設定
            End If
        ElseIf Kui.OuryokuPtn = 1 Or CKSw = 0 Then
            Kui.OuryokuPtn = 1
        Else
            ChangeSw = 1
        End If

        If RadioNeirePtn0.Checked Then                          '内部応力算出点
            If Kui.NeirePtn = 0 Or CKSw = 0 Then
                Kui.NeirePtn = 0
            Else
                ChangeSw = 1        '応力値設定
            End If
        ElseIf Kui.NeirePtn = 1 Or CKSw = 0 Then
            Kui.NeirePtn = 1
        Else
            ChangeSw = 1
        End If

        If RadioAType0.Checked Then
            If Kui.AType = 0 Or CKSw = 0 Then                       '設置A形式
                Kui.AType = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Kui.AType = 1 Or CKSw = 0 Then
            Kui.AType = 1
        Else
            ChangeSw = 1
        End If

        ' QPitch is compared to 0.0001, tighter than the usual 0.001.
        If Abs(Val(TxtQPitch.Text) - Kui.QPitch) < 0.0001 Or CKSw = 0 Then                     '検討方向杭配置
            ' Example: stored 2.5 and entered 2.50005 differ by 0.00005 and match, while 2.5002
            ' differs by 0.0002 and is flagged. Both are far under the 0.1 funMarume step.
            Kui.QPitch = funMarume(Val(TxtQPitch.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If

        ' As with the corrosion grids, index 0 to 2 goes with grids 1 to 3.
        If Get_Grid_断面力算出位置(AeC_GRID断面力算出位置1, 0, CKSw) = 1 Then                  '断面力の算出位置
            ChangeSw = 1
        End If
        If Get_Grid_断面力算出位置(AeC_GRID断面力算出位置2, 1, CKSw) = 1 Then
            ChangeSw = 1
        End If
        If Get_Grid_断面力算出位置(AeC_GRID断面力算出位置3, 2, CKSw) = 1 Then
            ChangeSw = 1
        End If
        Dim DammyChk(3) As CheckBox
        DammyChk(0) = Chk杭頭部検討内容安全0
        DammyChk(1) = Chk杭頭部検討内容安全1
        DammyChk(2) = Chk杭頭部検討内容安全2
        DammyChk(3) = Chk杭頭部検討内容安全3

        ' Checked boxes store 1 and unchecked boxes store 0, in KT_KentoSw安全(0) to (3) in box
        ' order.
        For i = 0 To 3
            If DammyChk(i).Checked Then
                If Kui.KT_KentoSw安全(i) = 1 Or CKSw = 0 Then
                    Kui.KT_KentoSw安全(i) = 1
                Else
                    ChangeSw = 1
                End If
            ElseIf Kui.KT_KentoSw安全(i) = 0 Or CKSw = 0 Then
                Kui.KT_KentoSw安全(i) = 0
            Else
                ChangeSw = 1
            End If
        Next

        '-----杭頭部----
        DammyChk(0) = Chk杭頭部検討内容部分0
        DammyChk(1) = Chk杭頭部検討内容部分1
        DammyChk(2) = Chk杭頭部検討内容部分2
        DammyChk(3) = Chk杭頭部検討内容部分3
        ' Same checked/unchecked mapping for KT_KentoSw部分(0) to (3).
        For i = 0 To 3
            If DammyChk(i).Checked Then
                If Kui.KT_KentoSw部分(i) = 1 Or CKSw = 0 Then
                    Kui.KT_KentoSw部分(i) = 1
                Else
                    ChangeSw = 1
                End If
            ElseIf Kui.KT_KentoSw部分(i) = 0 Or CKSw = 0 Then
                Kui.KT_KentoSw部分(i) = 0
            Else
                ChangeSw = 1
            End If
        Next


        ' No fallback: with neither method radio checked, KT_AB stays as stored.
        If Radio杭頭部方法A.Checked Then
            If Kui.KT_AB = 0 Or CKSw = 0 Then
                Kui.KT_AB = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Radio杭頭部方法B.Checked Then
            If Kui.KT_AB = 1 Or CKSw = 0 Then
                Kui.KT_AB = 1
            Else
                ChangeSw = 1
            End If
        End If

        DammyTxt5(0) = Txt杭頭部部材係数0
        DammyTxt5(1) = Txt杭頭部部材係数1
        DammyTxt5(2) = Txt杭頭部部材係数2
        DammyTxt5(3) = Txt杭頭部部材係数3

        For i = 0 To 3
            ' The tolerance here is 0.01, ten times the usual 0.001, so stored 1.10 and entered
            ' 1.105 differ by 0.005 and pass as unchanged.
            If Abs(Val(DammyTxt5(i).Text) - Kui.KT_Gb(i)) < 0.01 Or CKSw = 0 Then
                Kui.KT_Gb(i) = funMarume(Val(DammyTxt5(i).Text), 0.01, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = Txt杭頭部構造物係数0
        DammyTxt5(1) = Txt杭頭部構造物係数1
        DammyTxt5(2) = Txt杭頭部構造物係数2

        For i = 0 To 2
            ' Same 0.01 tolerance as the member factors above.
            If Abs(Val(DammyTxt5(i).Text) - Kui.KT_Gi(i)) < 0.01 Or CKSw = 0 Then
                Kui.KT_Gi(i) = funMarume(Val(DammyTxt5(i).Text), 0.01, 0)
            Else
                ChangeSw = 1
            End If
        Next

        ' Same 0.01 tolerance as the member factors above.
        If Abs(Val(Txt杭頭部材料系数コンクリート.Text) - Kui.KT_Gm) < 0.01 Or CKSw = 0 Then
            Kui.KT_Gm = funMarume(Val(Txt杭頭部材料系数コンクリート.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If

        ' Grid readers follow the same rule: a return of 1 marks a difference.
        If Get_Grid_杭頭部(AeC_GRID杭頭部, CKSw) = 1 Then
            ChangeSw = 1
        End If

        '-------検討ケース名---------
        If Get_Grid_検討ケース(AeC_GRD検討ケース組合せ, CKSw) = 1 Then
            ChangeSw = 1
        End If
        ' Picks the first of the ten cases with Sw = 1, after the case grid above has been read.
        ' If no case has Sw = 1, CaseNoG keeps its previous value. Kento must have at least ten
        ' entries.
        For i = 0 To 9                                              '現在の検討ケース名表示
            If Kento(i).Sw = 1 Then
                ' Example: if Kento(0).Sw is 0 and Kento(3).Sw is 1, CaseNoG becomes 3 and the
                ' loop stops, so later cases with Sw = 1 are not considered.
                CaseNoG = i
                Exit For
            End If
        Next

        ' Runs in both modes, so even a check call refreshes the current-case display.
        Call NowKentoDisp(CaseNoG)

        '------水位--------
        If Get_Grid_水位(AeC_GRID水位, CKSw) = 1 Then
            ' Each grid reader's result is tested for exactly 1, so any other return value leaves
            ' ChangeSw as it was.
            ChangeSw = 1
        End If


        '---検討データ装置　Start Here--- 

        If Not Chk検討点手動編集.Checked Then
            ' The test is negated: KPSw is 0 while the manual-edit box is unchecked and 1 when it
            ' is checked.
            If KPSw = 0 Or CKSw = 0 Then
                KPSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf KPSw = 1 Or CKSw = 0 Then
            KPSw = 1
        Else
            ChangeSw = 1
        End If


        ' Six radios map to 0 to 5. Any other state, including none of them checked, gives 6.
        If Radio重複波.Checked Then                     '波力設定       
            If Ha.Siki = 0 Or CKSw = 0 Then
                ' Example in check mode: with Radio合田式 checked and Ha.Siki 2, the value 2 is
                ' written back. With Ha.Siki 5 instead, ChangeSw is raised and Ha.Siki stays 5.
                Ha.Siki = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Radio砕波.Checked Then
            If Ha.Siki = 1 Or CKSw = 0 Then
                Ha.Siki = 1
            Else
                ChangeSw = 1
            End If
        ElseIf Radio合田式.Checked Then
            If Ha.Siki = 2 Or CKSw = 0 Then
                Ha.Siki = 2
            Else
                ChangeSw = 1
            End If
        ElseIf Radio津波式A.Checked Then
            If Ha.Siki = 3 Or CKSw = 0 Then
                Ha.Siki = 3
            Else
                ChangeSw = 1
            End If
        ElseIf Radio津波式B.Checked Then
            If Ha.Siki = 4 Or CKSw = 0 Then
                Ha.Siki = 4
            Else
                ChangeSw = 1
            End If
        ElseIf Radio津波式C.Checked Then
            If Ha.Siki = 5 Or CKSw = 0 Then
                Ha.Siki = 5
            Else
                ChangeSw = 1
            End If
        ElseIf Ha.Siki = 6 Or CKSw = 0 Then
            Ha.Siki = 6
        Else
            ChangeSw = 1
        End If

        ' In the wave group from here to Ha.λ2, most values pass funMarume 0.001. β1 and β2 pass
        ' 0.1, and every item in the group uses the 0.001 tolerance.
        If Abs(Val(TextBox36.Text) - Ha.H) < 0.001 Or CKSw = 0 Then           '波高..Cm単位
            Ha.H = funMarume(Val(TextBox36.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If RadioHanniHa_JogenSw0.Checked Then                           '波力算定範囲上限
            If HanniHa.JogenSw = 0 Or CKSw = 0 Then
                ' Each range limit pairs a two-way switch with a height box. They are judged
                ' separately, so a check call can accept the height while refusing the switch, or
                ' the reverse.
                HanniHa.JogenSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf HanniHa.JogenSw = 1 Or CKSw = 0 Then
            HanniHa.JogenSw = 1
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox89.Text) - HanniHa.JogenHM) < 0.001 Or CKSw = 0 Then
            HanniHa.JogenHM = funMarume(Val(TextBox89.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If RadioHanniDo_KagenSw0.Checked Then                          '波力算定範囲下限
            If HanniHa.KagenSw = 0 Or CKSw = 0 Then
                HanniHa.KagenSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf HanniHa.KagenSw = 1 Or CKSw = 0 Then
            HanniHa.KagenSw = 1
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox4.Text) - HanniHa.KagenHM) < 0.001 Or CKSw = 0 Then
            HanniHa.KagenHM = funMarume(Val(TextBox4.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TextBox69.Text) - Ha.SH) < 0.001 Or CKSw = 0 Then             'Sh..Cm単位
            Ha.SH = funMarume(Val(TextBox69.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox77.Text) - Ha.L) < 0.001 Or CKSw = 0 Then             'L..Cm単位
            Ha.L = funMarume(Val(TextBox77.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox5.Text) - Ha.β1) < 0.001 Or CKSw = 0 Then           'β1
            ' β1, like β2 below, is passed to funMarume with 0.1 rather than the 0.001 of the
            ' heights around it.
            Ha.β1 = funMarume(Val(TextBox5.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TextBox15.Text) - Ha.HDash) < 0.001 Or CKSw = 0 Then             'H'..Cm単位
            Ha.HDash = funMarume(Val(TextBox15.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox78.Text) - Ha.β2) < 0.001 Or CKSw = 0 Then           'β2
            Ha.β2 = funMarume(Val(TextBox78.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox84.Text) - Ha.D) < 0.001 Or CKSw = 0 Then           'D            Cm単位
            Ha.D = funMarume(Val(TextBox84.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox83.Text) - Ha.Hb) < 0.001 Or CKSw = 0 Then           'Hb         Cm単位
            Ha.Hb = funMarume(Val(TextBox83.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TextBox86.Text) - Ha.λ1) < 0.001 Or CKSw = 0 Then            'λ1 抗や底面の波圧係数
            Ha.λ1 = funMarume(Val(TextBox86.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox94.Text) - Ha.λ2) < 0.001 Or CKSw = 0 Then             'λ2 躯体幅号和W3を求める際の杭の低減係数
            Ha.λ2 = funMarume(Val(TextBox94.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        ' Negated as well: SSaihaSw is 1 only when CheckBox2 is checked.
        If Not CheckBox2.Checked Then
            If Ha.SSaihaSw = 0 Or CKSw = 0 Then                                     '設定読み込み時の処理()
                Ha.SSaihaSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Ha.SSaihaSw = 1 Or CKSw = 0 Then
            Ha.SSaihaSw = 1
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox87.Text) - Ha.BM) < 0.001 Or CKSw = 0 Then             '波圧作用幅Bm
            Ha.BM = funMarume(Val(TextBox87.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox85.Text) - Ha.S_Sh) < 0.001 Or CKSw = 0 Then             'S_Sh
            Ha.S_Sh = funMarume(Val(TextBox85.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox90.Text) - Ha.S_L) < 0.001 Or CKSw = 0 Then             'S_L
            Ha.S_L = funMarume(Val(TextBox90.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(Txtai.Text) - Ha.Ai) < 0.001 Or CKSw = 0 Then             'Ai
            Ha.Ai = funMarume(Val(Txtai.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtIitaB.Text) - Ha.IitaB) < 0.001 Or CKSw = 0 Then             'B堤体幅
            Ha.IitaB = funMarume(Val(TxtIitaB.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtAlfaF.Text) - Ha.AlfaF) < 0.001 Or CKSw = 0 Then             'アルファF
            ' The four alpha factors from here on pass funMarume 0.01 against the common 0.001
            ' tolerance.
            Ha.AlfaF = funMarume(Val(TxtAlfaF.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If
        If Abs(Val(TxtAlfaR.Text) - Ha.AlfaR) < 0.001 Or CKSw = 0 Then             'アルファR
            Ha.AlfaR = funMarume(Val(TxtAlfaR.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtAlfaI.Text) - Ha.AlfaI) < 0.001 Or CKSw = 0 Then             'アルファI
            Ha.AlfaI = funMarume(Val(TxtAlfaI.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtAlfaIB.Text) - Ha.AlfaIB) < 0.001 Or CKSw = 0 Then             'アルファIB
            Ha.AlfaIB = funMarume(Val(TxtAlfaIB.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If



        ' RadioYoSiki0 gives 0, RadioYoSiki1 gives 1, and any other state gives 2.
        If RadioYoSiki0.Checked Then
            If Yo.Siki = 0 Or CKSw = 0 Then
                Yo.Siki = 0
            Else
                ChangeSw = 1
            End If
        ElseIf RadioYoSiki1.Checked Then
            If Yo.Siki = 1 Or CKSw = 0 Then
                Yo.Siki = 1
            Else
                ChangeSw = 1
            End If
        ElseIf Yo.Siki = 2 Or CKSw = 0 Then
            Yo.Siki = 2
        Else
            ChangeSw = 2
        End If

        ' No fallback: with neither radio checked, TeigenSw stays as stored.
        If RadioYoTeigenOff.Checked Then
            If Yo.TeigenSw = 0 Or CKSw = 0 Then
                Yo.TeigenSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf RadioYoTeigenOn.Checked Then
            If Yo.TeigenSw = 1 Or CKSw = 0 Then
                Yo.TeigenSw = 1
            Else
                ChangeSw = 1
            End If
        End If

        If Radio連動0.Checked Then                                             '型式領域表示切り替え
            If Yo.Rendo = 0 Or CKSw = 0 Then
                Yo.Rendo = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Yo.Rendo = 1 Or CKSw = 0 Then
            Yo.Rendo = 1
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtYoDPUmi.Text) - Yo.DPUmi) < 0.001 Or CKSw = 0 Then           'DP海         0.01mm表示
            ' DPUmi and DPRiku both pass funMarume 0.001. TeigenN below passes 0.01.
            Yo.DPUmi = funMarume(Val(TxtYoDPUmi.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtYoDPRiku.Text) - Yo.DPRiku) < 0.001 Or CKSw = 0 Then         'DP陸         0.01mm表示
            Yo.DPRiku = funMarume(Val(TxtYoDPRiku.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtYoTeigenN.Text) - Yo.TeigenN) < 0.001 Or CKSw = 0 Then       'N 低減係数           0.01　に設定
            Yo.TeigenN = funMarume(Val(TxtYoTeigenN.Text), 0.01, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(Txtλ3.Text) - Yo.λ3) < 0.001 Or CKSw = 0 Then                    '담체의 한길에 관한 정수
            ' λ3 passes funMarume 0.001, the same figure as its tolerance.
            Yo.λ3 = funMarume(Val(Txtλ3.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If


        If RadioHanniSes_JogenSw0.Checked Then                  '地震時水圧　上限
            If HanniSes.JogenSw = 0 Or CKSw = 0 Then
                ' HanniSes here, and HanniDos and HanniEtcB below, repeat the HanniHa layout of
                ' switch, upper height, switch, lower height. Each group has its own radios and
                ' boxes, and its heights use funMarume 0.001.
                HanniSes.JogenSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf HanniSes.JogenSw = 1 Or CKSw = 0 Then
            HanniSes.JogenSw = 1
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtHanniSes_JogenHM.Text) - HanniSes.JogenHM) < 0.001 Or CKSw = 0 Then
            HanniSes.JogenHM = funMarume(Val(TxtHanniSes_JogenHM.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If


        If RadioHanniSes_KagenSw0.Checked Then    '地震時水圧　下限
            If HanniSes.KagenSw = 0 Or CKSw = 0 Then
                HanniSes.KagenSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf HanniSes.KagenSw = 1 Or CKSw = 0 Then
            HanniSes.KagenSw = 1
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtHanniSes_KagenHM.Text) - HanniSes.KagenHM) < 0.001 Or CKSw = 0 Then
            HanniSes.KagenHM = funMarume(Val(TxtHanniSes_KagenHM.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If


        '前面地盤

        If Abs(Val(TextBox51.Text) - Dos.JibanH) < 0.001 Or CKSw = 0 Then             '前面地盤高さ..Cm単位
            ' Dos.JibanH is read between the HanniSes and HanniDos groups, with funMarume 0.001
            ' and the 0.001 tolerance.
            Dos.JibanH = funMarume(Val(TextBox51.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If


        If RadioHanniDos_JogenSw0.Checked Then                  '前面動水圧　上限
            If HanniDos.JogenSw = 0 Or CKSw = 0 Then
                HanniDos.JogenSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf HanniDos.JogenSw = 1 Or CKSw = 0 Then
            HanniDos.JogenSw = 1
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TxtHanniDos_JogenHM.Text) - HanniDos.JogenHM) < 0.001 Or CKSw = 0 Then
            HanniDos.JogenHM = funMarume(Val(TxtHanniDos_JogenHM.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If RadioHanniDos_KagenSw0.Checked Then    '前面動水圧　下限
            If HanniDos.KagenSw = 0 Or CKSw = 0 Then
                HanniDos.KagenSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf HanniDos.KagenSw = 1 Or CKSw = 0 Then
            HanniDos.KagenSw = 1
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtHanniDos_KagenHM.Text) - HanniDos.KagenHM) < 0.001 Or CKSw = 0 Then
            HanniDos.KagenHM = funMarume(Val(TxtHanniDos_KagenHM.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If


        ' OldRadio他外力集中分布No is passed here and also used as the row index of PEtc分布 in the loop
        ' below, so both readers target the same stored set for the current radio choice.
        If Get_Grid_他外力集中(AeC_GRID他外力集中, OldRadio他外力集中分布No, CKSw) = 1 Then
            ChangeSw = 1
        End If

        Dim DamTxt(2) As TextBox
        ' DamTxt and Dam are parallel arrays: entry i of each goes with the name box and the grid
        ' numbered i + 1, and the two are passed together to the same reader call.
        DamTxt(0) = Txt他外力分布名称1
        DamTxt(1) = Txt他外力分布名称2
        DamTxt(2) = Txt他外力分布名称3
        Dim Dam(2) As AEC_GRID
        Dam(0) = AeC_GRID他外力分布1
        Dam(1) = AeC_GRID他外力分布2
        Dam(2) = AeC_GRID他外力分布3
        For i = 0 To 2
            ' Each grid's current cell is moved to its first cell and deselected before its values
            ' are read; the grid needs a cell at (0, 0) for this line.
            Dam(i).CurrentCell = Dam(i)(0, 0)
            Dam(i).CurrentCell.Selected = False
            ' As with the soil grid, OldRadio他外力集中分布No picks the PEtc分布 row, and i picks the
            ' column, one for each of grids 1 to 3.
            If Get_Grid_他外力分布(DamTxt(i), Dam(i), PEtc分布(OldRadio他外力集中分布No, i), CKSw) = 1 Then
                ChangeSw = 1
            End If
        Next


        If RadioHanniEtcB_JogenSw0.Checked Then          '他外力分布　上限
            If HanniEtcB.JogenSw = 0 Or CKSw = 0 Then
                HanniEtcB.JogenSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf HanniEtcB.JogenSw = 1 Or CKSw = 0 Then
            HanniEtcB.JogenSw = 1
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TxtHanniEtcB_JogenHM.Text) - HanniEtcB.JogenHM) < 0.001 Or CKSw = 0 Then
            HanniEtcB.JogenHM = funMarume(Val(TxtHanniEtcB_JogenHM.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If RadioHanniEtcB_KagenSw0.Checked Then    '他外力分布　下限
            If HanniEtcB.KagenSw = 0 Or CKSw = 0 Then
                HanniEtcB.KagenSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf HanniEtcB.KagenSw = 1 Or CKSw = 0 Then
            HanniEtcB.KagenSw = 1
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtHanniEtcB_KagenHM.Text) - HanniEtcB.KagenHM) < 0.001 Or CKSw = 0 Then
            HanniEtcB.KagenHM = funMarume(Val(TxtHanniEtcB_KagenHM.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        ' The four D values form Nai and Gai pairs. Each is compared with 0.001 and passed to
        ' funMarume with 0.001.
        If Abs(Val(txtD1Nai.Text) - Siji.D1Nai) < 0.001 Or CKSw = 0 Then
            Siji.D1Nai = funMarume(Val(txtD1Nai.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(txtD2Nai.Text) - Siji.D2Nai) < 0.001 Or CKSw = 0 Then
            Siji.D2Nai = funMarume(Val(txtD2Nai.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(txtD1Gai.Text) - Siji.D1Gai) < 0.001 Or CKSw = 0 Then
            Siji.D1Gai = funMarume(Val(txtD1Gai.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(txtD2Gai.Text) - Siji.D2Gai) < 0.001 Or CKSw = 0 Then
            Siji.D2Gai = funMarume(Val(txtD2Gai.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If RadioButton10.Checked Then                                      'D1とD2の大小
            If Siji.D1NGFlg = 0 Or CKSw = 0 Then
                Siji.D1NGFlg = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Siji.D1NGFlg = 1 Or CKSw = 0 Then
            Siji.D1NGFlg = 1
        Else
            ChangeSw = 1
        End If


        If RadioButton29.Checked Then                                       '水圧を考慮する
            If Siji.LebelSw = 0 Or CKSw = 0 Then
                Siji.LebelSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Siji.LebelSw = 1 Or CKSw = 0 Then
            Siji.LebelSw = 1
        Else
            ChangeSw = 1
        End If

        '杭検討'
        If RadioSijiSiki0.Checked Then                         '指示計算書の様式0
            ' Siji.Siki has three states: RadioSijiSiki0 stores 0, RadioSijiSiki1 stores 1, and
            ' any other state, including none checked, stores 2.
            If Siji.Siki = 0 Or CKSw = 0 Then
                Siji.Siki = 0
            Else
                ChangeSw = 1
            End If
        ElseIf RadioSijiSiki1.Checked Then
            If Siji.Siki = 1 Or CKSw = 0 Then
                Siji.Siki = 1
            Else
                ChangeSw = 1
            End If
        ElseIf Siji.Siki = 2 Or CKSw = 0 Then
            Siji.Siki = 2
        Else
            ChangeSw = 1
        End If

        ' Siji.Φ is passed to funMarume with 0.1. Nγ, Nq, the G3D2 values and the three clay
        ' values below use 0.001.
        If Abs(Val(TextBox7.Text) - Siji.Φ) < 0.001 Or CKSw = 0 Then               'φ..土の内部摩擦角
            Siji.Φ = funMarume(Val(TextBox7.Text), 0.1, 0)
        Else
            ChangeSw = 1
        End If

        If RadioButton27.Checked Then                       '２格子のNr
            If Siji.KeisuuSw = 0 Or CKSw = 0 Then
                Siji.KeisuuSw = 0
            Else
                ChangeSw = 1
            End If

        ElseIf Siji.KeisuuSw = 1 Or CKSw = 0 Then
            Siji.KeisuuSw = 1
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox9.Text) - Siji.Nγ) < 0.001 Or CKSw = 0 Then                'Nγ
            Siji.Nγ = funMarume(Val(TextBox9.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox10.Text) - Siji.Nq) < 0.001 Or CKSw = 0 Then                'Nq
            Siji.Nq = funMarume(Val(TextBox10.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If CheckBox6.Checked Then                                                      'G3D2の値を直接入力する
            ' The direct-entry box stores 1 when checked. The two G3D2 boxes below are read and
            ' stored whatever this switch holds.
            If Siji.DirectG3D2Sw = 1 Or CKSw = 0 Then
                Siji.DirectG3D2Sw = 1
            Else
                ChangeSw = 1
            End If
        ElseIf Siji.DirectG3D2Sw = 0 Or CKSw = 0 Then
            Siji.DirectG3D2Sw = 0
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox14.Text) - Siji.G3D2Nai) < 0.001 Or CKSw = 0 Then                'G3D2値の値 根入れ部分
            Siji.G3D2Nai = funMarume(Val(TextBox14.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TextBox8.Text) - Siji.G3D2Gai) < 0.001 Or CKSw = 0 Then                'G3D2値の値 根入れより外
            Siji.G3D2Gai = funMarume(Val(TextBox8.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(txtNendok.Text) - Siji.Nendok) < 0.001 Or CKSw = 0 Then            'テコ比計算用粘土層の粘着力
            Siji.Nendok = funMarume(Val(txtNendok.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If


        If Abs(Val(TxtNendoc.Text) - Siji.Nendoc) < 0.001 Or CKSw = 0 Then              'テコ比計算用衝撃圧C
            Siji.Nendoc = funMarume(Val(TxtNendoc.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        If Abs(Val(TxtNendoDL.Text) - Siji.nendoDL) < 0.001 Or CKSw = 0 Then              'テコ比計算用DL
            Siji.nendoDL = funMarume(Val(TxtNendoDL.Text), 0.001, 0)
        Else
            ChangeSw = 1
        End If

        ' Five methods map to 0 to 4. With none checked, the stored value is kept in both modes.
        If Radio打設工法打込打撃.Checked Then                        '打設工法………0  打込, 打撃
            If Kui.Siji_DasetuPtn = 0 Or CKSw = 0 Then
                Kui.Siji_DasetuPtn = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Radio打設工法バイブロハンマ.Checked Then
            If Kui.Siji_DasetuPtn = 1 Or CKSw = 0 Then
                Kui.Siji_DasetuPtn = 1
            Else
                ChangeSw = 1
            End If
        ElseIf Radio打設工法中堀工法.Checked Then
            If Kui.Siji_DasetuPtn = 2 Or CKSw = 0 Then
                Kui.Siji_DasetuPtn = 2
            Else
                ChangeSw = 1
            End If
        ElseIf Radio打設工法埋込杭.Checked Then
            If Kui.Siji_DasetuPtn = 3 Or CKSw = 0 Then
                Kui.Siji_DasetuPtn = 3
            Else
                ChangeSw = 1
            End If
        ElseIf Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.Checked Then
            If Kui.Siji_DasetuPtn = 4 Or CKSw = 0 Then
                Kui.Siji_DasetuPtn = 4
            Else
                ChangeSw = 1
            End If
        End If

        ' Three radios give 0 to 2; any other state gives 3.
        If RadioSiji_KuiWAutoSW0.Checked Then                  '杭先端部支持力度
            If Kui.Siji_KuiWAutoSW = 0 Or CKSw = 0 Then
                Kui.Siji_KuiWAutoSW = 0
            Else
                ChangeSw = 1
            End If
        ElseIf RadioSiji_KuiWAutoSW1.Checked Then
            If Kui.Siji_KuiWAutoSW = 1 Or CKSw = 0 Then
                Kui.Siji_KuiWAutoSW = 1
            Else
                ChangeSw = 1
            End If
        ElseIf RadioSiji_KuiWAutoSW2.Checked Then
            If Kui.Siji_KuiWAutoSW = 2 Or CKSw = 0 Then
                ' Same index-per-radio rule as the method above.
                Kui.Siji_KuiWAutoSW = 2
            Else
                ChangeSw = 1
            End If
        ElseIf Kui.Siji_KuiWAutoSW = 3 Or CKSw = 0 Then
            Kui.Siji_KuiWAutoSW = 3
        Else
            ChangeSw = 1
        End If

        If RadioN1N2Ptn0.Checked Then                       'N1とN2の任意入力をするか
            If Kui.Siji_N1N2Ptn = 0 Or CKSw = 0 Then
                Kui.Siji_N1N2Ptn = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Kui.Siji_N1N2Ptn = 1 Or CKSw = 0 Then
            Kui.Siji_N1N2Ptn = 1
        Else
            ChangeSw = 1
        End If


        If RadioSiji_KuiWInputSw0.Checked Then               '杭先端部支持力度直接入力
            If Kui.Siji_KuiWInputSw = 0 Or CKSw = 0 Then
                Kui.Siji_KuiWInputSw = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Kui.Siji_KuiWInputSw = 1 Or CKSw = 0 Then
            Kui.Siji_KuiWInputSw = 1
        Else
            ChangeSw = 1
        End If


        '-----中掘工法-----'
        If Radio中堀工法0.Checked Then
            ' Six radios map to 0 to 5, with no fallback branch. With none checked,
            ' Siji_NakahoriPtn keeps its stored value, even in store mode.
            If Kui.Siji_NakahoriPtn = 0 Or CKSw = 0 Then
                Kui.Siji_NakahoriPtn = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Radio中堀工法1.Checked Then
            If Kui.Siji_NakahoriPtn = 1 Or CKSw = 0 Then
                Kui.Siji_NakahoriPtn = 1
            Else
                ChangeSw = 1
            End If
        ElseIf Radio中堀工法2.Checked Then
            If Kui.Siji_NakahoriPtn = 2 Or CKSw = 0 Then
                Kui.Siji_NakahoriPtn = 2
            Else
                ChangeSw = 1
            End If
        ElseIf Radio中堀工法3.Checked Then
            If Kui.Siji_NakahoriPtn = 3 Or CKSw = 0 Then
                Kui.Siji_NakahoriPtn = 3
            Else
                ChangeSw = 1
            End If
        ElseIf Radio中堀工法4.Checked Then
            If Kui.Siji_NakahoriPtn = 4 Or CKSw = 0 Then
                Kui.Siji_NakahoriPtn = 4
            Else
                ChangeSw = 1
            End If
        ElseIf Radio中堀工法5.Checked Then
            If Kui.Siji_NakahoriPtn = 5 Or CKSw = 0 Then
                Kui.Siji_NakahoriPtn = 5
            Else
                ChangeSw = 1
            End If
        End If

        If RadioSiji_SyumenPtn0.Checked Then               '杭周面摩擦力度Qu算出設定
            If Kui.Siji_SyumenPtn = 0 Or CKSw = 0 Then
                Kui.Siji_SyumenPtn = 0
            Else
                ChangeSw = 1
            End If
        ElseIf Kui.Siji_SyumenPtn = 1 Or CKSw = 0 Then
            Kui.Siji_SyumenPtn = 1
        Else
            ChangeSw = 1
        End If


        DammyTxt5(0) = TxtN1_0                    '杭先端部支持力度N1
        DammyTxt5(1) = TxtN1_1
        DammyTxt5(2) = TxtN1_2
        ' One entry per pile row 0 to 2, matching the suffix of each box.
        For i = 0 To 2
            If Abs(Val(DammyTxt5(i).Text) - Kui.Siji_N1(i)) < 0.001 Or CKSw = 0 Then
                Kui.Siji_N1(i) = funMarume(Val(DammyTxt5(i).Text), 0.1, 0)
            Else
                ChangeSw = 1
            End If
        Next


        DammyTxt5(0) = TxtN2_0               '杭先端部支持力度N2
        DammyTxt5(1) = TxtN2_1
        DammyTxt5(2) = TxtN2_2
        For i = 0 To 2
            If Abs(Val(DammyTxt5(i).Text) - Kui.Siji_N2(i)) < 0.001 Or CKSw = 0 Then
                Kui.Siji_N2(i) = funMarume(Val(DammyTxt5(i).Text), 0.1, 0)
            Else
                ChangeSw = 1
            End If
        Next


        DammyTxt5(0) = TxtHei_0                   '杭平均c
        DammyTxt5(1) = TxtHei_1
        DammyTxt5(2) = TxtHei_2
        For i = 0 To 2
            If Abs(Val(DammyTxt5(i).Text) - Kui.Siji_Hei(i)) < 0.001 Or CKSw = 0 Then
                ' Siji_Hei, Siji_a and Siji_qu pass funMarume 0.01, while N1 and N2 above pass
                ' 0.1. All five use the 0.001 tolerance.
                Kui.Siji_Hei(i) = funMarume(Val(DammyTxt5(i).Text), 0.01, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = Txta_0                     '杭掘削孔断面積a
        DammyTxt5(1) = Txta_1
        DammyTxt5(2) = Txta_2
        For i = 0 To 2
            If Abs(Val(DammyTxt5(i).Text) - Kui.Siji_a(i)) < 0.001 Or CKSw = 0 Then
                Kui.Siji_a(i) = funMarume(Val(DammyTxt5(i).Text), 0.01, 0)
            Else
                ChangeSw = 1
            End If
        Next

        DammyTxt5(0) = Txtqu_0                    '杭単位面積当りの極限周面摩擦力度qu
        DammyTxt5(1) = Txtqu_1
        DammyTxt5(2) = Txtqu_2
        For i = 0 To 2
            If Abs(Val(DammyTxt5(i).Text) - Kui.Siji_qu(i)) < 0.001 Or CKSw = 0 Then
                Kui.Siji_qu(i) = funMarume(Val(DammyTxt5(i).Text), 0.01, 0)
            Else
                ChangeSw = 1
            End If
        Next
        ' With CKSw = 0 every comparison branch stores, so only a grid reader can make this
        ' nonzero.
        Return ChangeSw


    End Function


End Class
