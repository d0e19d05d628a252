' Loads the form's input controls from the values held in shared state (the Jo, Anzen, Kui, Ha,
' Yo, Siji, Dos and the various Hanni structures, plus separate module-level switches). Integer
' switches choose which radio button or check box is set, numeric values are written as
' fixed-decimal text, and stored indexes go straight into combo boxes' SelectedIndex. Several
' switches also enable, disable or show the controls that depend on them, and the Set_Grid_
' helpers fill the grids. The block that enables the bearing-layer tools reads radio buttons and
' check boxes set earlier in the same method, so those earlier assignments must run first.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only reads the stored values and writes to controls; nothing in this method writes back to
    ''' the data structures. Setting Checked, Text or SelectedIndex raises that control's change
    ''' event, so any handler attached to these controls runs while the form is being loaded.
    ''' </summary>
    Sub SetValue()
        ' The same name goes into both the editable text box and the label.
        TxtGName.Text = Jo.GName
        Label37.Text = Jo.GName

        ' Only 0 selects RadioAnzen; any other value, including negative ones, selects RadioBubun.
        ' Most two-way switches below follow the same rule: 0 picks the first control and anything
        ' else picks the second.
        If Jo.Kento方法 = 0 Then
            RadioAnzen.Checked = True
        Else
            RadioBubun.Checked = True
        End If
        If Jo.KisoPtn = 0 Then
            Radio重力式.Checked = True
        Else
            Radio杭式.Checked = True
        End If

        ' A zero switch clears the check box and any nonzero value checks it.
        If Jo.SijiSw(0) = 0 Then ChkSijiSw0.Checked = False Else ChkSijiSw0.Checked = True
        If Jo.SijiSw(1) = 0 Then ChkSijiSw1.Checked = False Else ChkSijiSw1.Checked = True
        ' Format$ with "0.00" gives two decimals, so 0.2 shows as "0.20" and 1.234 as "1.23".
        Txt震度土圧.Text = Format$(Jo.Sindo(0), "0.00")
        Txt震度慣性力.Text = Format$(Jo.Sindo(1), "0.00")
        If Jo.MaruSw = 0 Then RadioButton18.Checked = True Else RadioButton15.Checked = True
        If Jo.BlockEnchoSw = 0 Then RadioBlockEnchoSw0.Checked = True Else RadioBlockEnchoSw1.Checked = True

        ' The three elements of each Anzen array go into the text boxes whose names end in 0, 1
        ' and 2, in that order.
        TxtAnK0.Text = Format$(Anzen.Katu(0), "0.00")
        TxtAnK1.Text = Format$(Anzen.Katu(1), "0.00")
        TxtAnK2.Text = Format$(Anzen.Katu(2), "0.00")
        TxtAnT0.Text = Format$(Anzen.Ten(0), "0.00")
        TxtAnT1.Text = Format$(Anzen.Ten(1), "0.00")
        TxtAnT2.Text = Format$(Anzen.Ten(2), "0.00")

        TxtAnSS0.Text = Format$(Anzen.SijiSuna(0), "0.00")
        TxtAnSS1.Text = Format$(Anzen.SijiSuna(1), "0.00")
        TxtAnSS2.Text = Format$(Anzen.SijiSuna(2), "0.00")
        TxtAnSN0.Text = Format$(Anzen.SijiNendo(0), "0.00")
        TxtAnSN1.Text = Format$(Anzen.SijiNendo(1), "0.00")
        TxtAnSN2.Text = Format$(Anzen.SijiNendo(2), "0.00")
        ' Tansi uses three decimals, unlike the two used for the other Anzen values above.
        TxtTansi0.Text = Format$(Anzen.Tansi(0), "0.000")
        TxtTansi1.Text = Format$(Anzen.Tansi(1), "0.000")
        TxtTansi2.Text = Format$(Anzen.Tansi(2), "0.000")
        ' The stored integer is used as the combo index without checking it. A value outside -1 to
        ' Items.Count-1 throws ArgumentOutOfRangeException.
        cmbTen0.SelectedIndex = Anzen.TenHsin(0)
        cmbTen1.SelectedIndex = Anzen.TenHsin(1)
        cmbTen2.SelectedIndex = Anzen.TenHsin(2)
        ' BubunGanmaR is two-dimensional: row 0 fills TxtGanmaR0 to TxtGanmaR2 and row 1 fills
        ' TxtGanmaR3 to TxtGanmaR5.
        TxtGanmaR0.Text = Format$(BubunGanmaR(0, 0), "0.00")
        TxtGanmaR1.Text = Format$(BubunGanmaR(0, 1), "0.00")
        TxtGanmaR2.Text = Format$(BubunGanmaR(0, 2), "0.00")
        TxtGanmaR3.Text = Format$(BubunGanmaR(1, 0), "0.00")
        TxtGanmaR4.Text = Format$(BubunGanmaR(1, 1), "0.00")
        TxtGanmaR5.Text = Format$(BubunGanmaR(1, 2), "0.00")
        ' Exactly one of the two panels is visible afterwards. A zero switch shows the text panel,
        ' and any nonzero value shows the combo panel that holds cmbTen0 to cmbTen2.
        If TenHensinSw = 0 Then
            chkTenH.Checked = False : PanelTenCmb.Visible = False : PanelTenTxt.Visible = True
        Else
            chkTenH.Checked = True : PanelTenCmb.Visible = True : PanelTenTxt.Visible = False
        End If
        txtMyu.Text = Format$(Myu, "0.00")

        ' Zero selects RadioButton19 and any other value selects RadioButton21.
        If KatuSw = 0 Then
            RadioButton19.Checked = True
        Else : RadioButton21.Checked = True
        End If        '主動・受動土圧(0:主動 1:受動)

        ' Three-way choice: 0 selects RadioButton24, 1 selects RadioButton23, and every other
        ' value selects RadioButton22.
        If TenSw = 0 Then RadioButton24.Checked = True _
            Else If TenSw = 1 Then RadioButton23.Checked = True _
            Else RadioButton22.Checked = True

        ' Module-level switch; zero leaves Chke0Sw unchecked.
        If e0Sw = 0 Then Chke0Sw.Checked = False Else Chke0Sw.Checked = True

        If Siji.Suna_NendoSw = 0 Then RadioSasituDo.Checked = True Else RadioNenseiDo.Checked = True

        If Siji.SijiDHSw = 0 Then RadioButton9.Checked = True Else RadioButton2.Checked = True

        '-------- 2013.11.07 -----
        If Radio重力式.Checked = True And ChkSijiSw0.Checked = True Or _
            Radio杭式.Checked = True And ChkSijiSw1.Checked = True Then
            ' This branch is reached when the gravity radio and ChkSijiSw0 are both set, or the
            ' pile radio and ChkSijiSw1 are both set (And binds tighter than Or). Both are read
            ' from the controls set near the top of the method, so this block must come after
            ' them.
            ToolStripButton支持.Enabled = True : 支持層ToolStripMenuItem.Enabled = True
            ' Only the tab page for the selected foundation type stays enabled.
            If Radio重力式.Checked = True Then
                TabPage支持力重力式.Enabled = True : TabPage支持力杭式.Enabled = False
            Else
                TabPage支持力重力式.Enabled = False : TabPage支持力杭式.Enabled = True
            End If
        Else
            ' Only the tool button and menu item are disabled here. The two tab pages keep
            ' whatever Enabled state they already had.
            ToolStripButton支持.Enabled = False : 支持層ToolStripMenuItem.Enabled = False
        End If
        '------------------------

        'Bishop
        If BishopOutSw = 0 Then
            ' Zero picks RadioBishopOutSw0 and any other value picks RadioBishopOutSw1.
            RadioBishopOutSw0.Checked = True
        Else
            RadioBishopOutSw1.Checked = True
        End If

        '各検討ケースリスト作成
        Set_Grid_検討ケース(AeC_GRD検討ケース組合せ)

        '各水位リスト作成
        Set_Grid_水位(AeC_GRID水位)

        '他外力集中検討ケース
        Set_Grid_検討ケース(AeC_GRID他外力集中分布検討ケース)


        '杭式の選択
        If Kui.KouzaiPtn = 0 Then
            ' A zero KouzaiPtn selects the steel-pipe radio and anything else selects the
            ' H-section radio.
            Radio鋼管杭.Checked = True
        Else
            RadioH形鋼杭.Checked = True
        End If

        '(20070906)追加
        If Kui.KentoPtn = 0 Then
            ' Only the values 0 to 4 are handled. Any other KentoPtn leaves all five radio buttons
            ' as they were.
            Radio変位法.Checked = True
        ElseIf Kui.KentoPtn = 1 Then
            Radioフレーム計算.Checked = True
        ElseIf Kui.KentoPtn = 2 Then
            Radioチャンの方法.Checked = True
        ElseIf Kui.KentoPtn = 3 Then
            RadioC型地盤.Checked = True
        ElseIf Kui.KentoPtn = 4 Then
            RadioS型地盤.Checked = True
        End If
        ' RetuN is a count, not a zero-based switch. Only 1, 2 or 3 selects a radio, and any other
        ' value changes nothing.
        If Kui.RetuN = 1 Then
            Radio1列.Checked = True
        ElseIf Kui.RetuN = 2 Then
            Radio2列.Checked = True
        ElseIf Kui.RetuN = 3 Then
            Radio3列.Checked = True
        End If

        'フレーム計算
        txt変位0.Text = Format$(Kui.Henni(0), "0.0")
        ' Henni is shown with one decimal, so 12.34 appears as "12.3".
        txt変位1.Text = Format$(Kui.Henni(1), "0.0")
        txt変位2.Text = Format$(Kui.Henni(2), "0.0")
        ' Ansiji is two-dimensional: row 0 fills the txtAnOshi boxes and row 1 fills the txtAnHiki
        ' boxes, with columns 0 to 2 in each.
        txtAnOshi0.Text = Format$(Kui.Ansiji(0, 0), "0.00")
        txtAnOshi1.Text = Format$(Kui.Ansiji(0, 1), "0.00")
        txtAnOshi2.Text = Format$(Kui.Ansiji(0, 2), "0.00")
        txtAnHiki0.Text = Format$(Kui.Ansiji(1, 0), "0.00")
        txtAnHiki1.Text = Format$(Kui.Ansiji(1, 1), "0.00")
        txtAnHiki2.Text = Format$(Kui.Ansiji(1, 2), "0.00")
        txtEs.Text = Format$(Kui.Es, "0.0")
        TxtEc.Text = Format$(Kui.Ec, "0.0")

        ' Zero clears the check box and any nonzero value checks it.
        If Kui.KT_RootSw = 0 Then
            chk杭頭部RootSw.Checked = False
        Else
            chk杭頭部RootSw.Checked = True
        End If

        '鋼材
        Txtfyk.Text = Format$(Kui.Fyk, "0.0")
        Txtfuk.Text = Format$(Kui.Fuk, "0.0")
        TxtZsa.Text = Format$(Kui.Zsa, "0.0")
        Txtfck.Text = Format$(Kui.Fck, "0.0")
        'RadioZcaLimitSw(0:無効 1:有効)
        If Kui.ZcaLimitSw = 0 Then
            ' The existing note gives the meanings of the two values. Any nonzero value selects
            ' RadioZcaLimitSw1.
            RadioZcaLimitSw0.Checked = True
        Else : RadioZcaLimitSw1.Checked = True
        End If
        ' The limit text is filled whatever the switch is set to.
        TxtZcaLimit.Text = Format$(Kui.ZcaLimit, "0.0")
        'バナツカリ
        If Kui.BanatuForFrameSw = 0 Then
            RadioBanatuForFrameSw0.Checked = True
        Else : RadioBanatuForFrameSw1.Checked = True
        End If
        txtBanatuForFrameValue.Text = Format$(Kui.BanatuForFrameValue, "0.000")

        '鋼杭
        TxtJyudanKankaku.Text = Format$(Kui.JyudanKankaku, "0.000")
        ' Only elements 1 and 2 of JyudanKuiHon are loaded here, into the boxes suffixed 2 and 3.
        TxtJyudanKuiHon2.Text = Format$(Kui.JyudanKuiHon(1), "0.000")
        TxtJyudanKuiHon3.Text = Format$(Kui.JyudanKuiHon(2), "0.000")

        ' These arrays hold references to existing controls so that one loop can fill a row of
        ' three columns. Each group below reassigns slots 0 to 2 before its loop, so every loop
        ' writes to the three controls named just above it.
        Dim CmbKuiShu(3) As ComboBox
        Dim TxtGridCase(3) As TextBox
        '-----------------
        '  Grid2列化
        '  Kui構造体のデータを表示する
        '-----------------
        '---
        '各パラメータ値をコントロールに設定
        '---
        '杭種本（杭種）１行目


        CmbKuiShu(0) = Me.Cmb杭種本1
        CmbKuiShu(1) = Me.Cmb杭種本2
        CmbKuiShu(2) = Me.Cmb杭種本3
        For i = 0 To 2
            ' Column i of the row takes element i of the matching Kui array, and the same pattern
            ' holds for every row that follows.
            CmbKuiShu(i).SelectedIndex = Kui.KuiPtn1(i)
        Next
        '杭種継（杭種）２行目
        CmbKuiShu(0) = Me.Cmb杭種継1
        CmbKuiShu(1) = Me.Cmb杭種継2
        CmbKuiShu(2) = Me.Cmb杭種継3
        For i = 0 To 2
            CmbKuiShu(i).SelectedIndex = Kui.KuiPtn2(i)
        Next
        '杭間隔
        TxtGridCase(0) = Me.Txt杭間隔1
        TxtGridCase(1) = Me.Txt杭間隔2
        TxtGridCase(2) = Me.Txt杭間隔3
        For i = 0 To 2
            ' Interval, length and angle are all shown with three decimals.
            TxtGridCase(i).Text = Format$(Kui.KuiKankaku(i), "0.000")
        Next
        '杭長
        TxtGridCase(0) = Me.Txt杭長1
        TxtGridCase(1) = Me.Txt杭長2
        TxtGridCase(2) = Me.Txt杭長3
        For i = 0 To 2
            TxtGridCase(i).Text = Format$(Kui.KuiChou(i), "0.000")
        Next
        '傾斜角
        TxtGridCase(0) = Me.Txt傾斜角1
        TxtGridCase(1) = Me.Txt傾斜角2
        TxtGridCase(2) = Me.Txt傾斜角3
        For i = 0 To 2
            TxtGridCase(i).Text = Format$(Kui.Keisyakaku(i), "0.000")
        Next
        '外径
        CmbKuiShu(0) = Me.Cmb外径1
        CmbKuiShu(1) = Me.Cmb外径2
        CmbKuiShu(2) = Me.Cmb外径3
        For i = 0 To 2
            ' The stored catalog index is used directly as the combo index, so the same range rule
            ' as for cmbTen applies.
            CmbKuiShu(i).SelectedIndex = Kui.K_CatalogIndex(i)
        Next
        '厚さ本
        CmbKuiShu(0) = Me.Cmb杭厚本1
        CmbKuiShu(1) = Me.Cmb杭厚本2
        CmbKuiShu(2) = Me.Cmb杭厚本3
        For i = 0 To 2
            ' A catalog index of 0 forces the thickness combo to index 0, whatever K_Atusa1Index
            ' holds. Any other catalog index uses the stored thickness index.
            If Kui.K_CatalogIndex(i) = 0 Then
                CmbKuiShu(i).SelectedIndex = 0
            Else
                CmbKuiShu(i).SelectedIndex = Kui.K_Atusa1Index(i)
            End If
        Next
        '厚さ継
        CmbKuiShu(0) = Me.Cmb杭厚継1
        CmbKuiShu(1) = Me.Cmb杭厚継2
        CmbKuiShu(2) = Me.Cmb杭厚継3
        For i = 0 To 2
            ' The same rule as the main thickness row applies, but the stored index comes from
            ' K_Atusa2Index.
            If Kui.K_CatalogIndex(i) = 0 Then
                CmbKuiShu(i).SelectedIndex = 0
            Else
                CmbKuiShu(i).SelectedIndex = Kui.K_Atusa2Index(i)
            End If
        Next
        '外径直接入力（杭種）
        TxtGridCase(0) = Me.Txt外径直接1
        TxtGridCase(1) = Me.Txt外径直接2
        TxtGridCase(2) = Me.Txt外径直接3
        For i = 0 To 2
            ' The stored value is multiplied by 1000 before display, so 0.6096 shows as "609.6".
            TxtGridCase(i).Text = Format$(Kui.K_GaikeiInput(i) * 1000, "0.0")
        Next
        '厚さ直接入力（杭種）本
        TxtGridCase(0) = Me.Txt杭厚直接本1
        TxtGridCase(1) = Me.Txt杭厚直接本2
        TxtGridCase(2) = Me.Txt杭厚直接本3
        For i = 0 To 2
            ' The same ×1000 scaling with one decimal applies to the directly entered thicknesses
            ' and to the H-section sizes below.
            TxtGridCase(i).Text = Format$(Kui.K_Atusa1Input(i) * 1000, "0.0")
        Next
        '厚さ直接入力（杭種）継
        TxtGridCase(0) = Me.Txt杭厚直接継1
        TxtGridCase(1) = Me.Txt杭厚直接継2
        TxtGridCase(2) = Me.Txt杭厚直接継3
        For i = 0 To 2
            TxtGridCase(i).Text = Format$(Kui.K_Atusa2Input(i) * 1000, "0.0")
        Next
        '系列
        CmbKuiShu(0) = Me.Cmb系列1
        CmbKuiShu(1) = Me.Cmb系列2
        CmbKuiShu(2) = Me.Cmb系列3
        For i = 0 To 2
            ' The H-section series combo index comes straight from H_CatalogIndex.
            CmbKuiShu(i).SelectedIndex = Kui.H_CatalogIndex(i)
        Next

        '高さ
        TxtGridCase(0) = Me.TxtH鋼高さ1
        TxtGridCase(1) = Me.TxtH鋼高さ2
        TxtGridCase(2) = Me.TxtH鋼高さ3
        For i = 0 To 2
            ' For example, an H_Takasa of 0.3 shows as "300.0".
            TxtGridCase(i).Text = Format$(Kui.H_Takasa(i) * 1000, "0.0")
        Next
        '幅
        TxtGridCase(0) = Me.TxtH鋼幅1
        TxtGridCase(1) = Me.TxtH鋼幅2
        TxtGridCase(2) = Me.TxtH鋼幅3
        For i = 0 To 2
            TxtGridCase(i).Text = Format$(Kui.H_Haba(i) * 1000, "0.0")
        Next
        'ウェブ
        TxtGridCase(0) = Me.TxtH鋼ウェブ1
        TxtGridCase(1) = Me.TxtH鋼ウェブ2
        TxtGridCase(2) = Me.TxtH鋼ウェブ3
        For i = 0 To 2
            TxtGridCase(i).Text = Format$(Kui.H_Web(i) * 1000, "0.0")
        Next
        'フランジ
        TxtGridCase(0) = Me.TxtH鋼フランジ1
        TxtGridCase(1) = Me.TxtH鋼フランジ2
        TxtGridCase(2) = Me.TxtH鋼フランジ3
        For i = 0 To 2
            TxtGridCase(i).Text = Format$(Kui.H_Flange(i) * 1000, "0.0")
        Next
        '設置方向
        CmbKuiShu(0) = Me.CmbH鋼設置方向1
        CmbKuiShu(1) = Me.CmbH鋼設置方向2
        CmbKuiShu(2) = Me.CmbH鋼設置方向3
        For i = 0 To 2
            ' The stored direction is used as the combo index.
            CmbKuiShu(i).SelectedIndex = Kui.H_Houkou(i)
        Next

        '継手位置（0～1）
        TxtGridCase(0) = Me.Txt継手位置1
        TxtGridCase(1) = Me.Txt継手位置2
        TxtGridCase(2) = Me.Txt継手位置3
        For i = 0 To 2
            ' Three decimals, so 0.5 shows as "0.500".
            TxtGridCase(i).Text = Format$(Kui.Tugiteiti(i), "0.000")
        Next
        '継手位置応力低減率（0～1）
        TxtGridCase(0) = Me.Txt継手位置応力低減率1
        TxtGridCase(1) = Me.Txt継手位置応力低減率2
        TxtGridCase(2) = Me.Txt継手位置応力低減率3
        For i = 0 To 2
            ' The reduction rate is shown with only one decimal, so 0.65 shows as "0.7" or "0.6"
            ' depending on how Format$ rounds.
            TxtGridCase(i).Text = Format$(Kui.TugiteTeigen(i), "0.0")
        Next

        ' The "0" format shows a whole number, so 50.4 appears as "50".
        txtTaiyoNen.Text = Format$(Kui.TaiyoNen, "0")
        txtDenboNen.Text = Format$(Kui.DenboNen, "0")
        txtDenboRitu.Text = Format$(Kui.DenboRitu, "0.00")

        '腐食リスト作成
        Set_Grid_腐食(AeC_GRID腐食1, 0)
        ' Each corrosion grid gets the column index that matches its position: grid 1 gets 0, grid
        ' 2 gets 1 and grid 3 gets 2.
        Set_Grid_腐食(AeC_GRID腐食2, 1)
        Set_Grid_腐食(AeC_GRID腐食3, 2)

        '土質設定
        Set_Grid_土質(AeC_GRID土層, OldRadio土質杭列数No, OldRadio土質状態No)

        '土質計算用変換係数
        If Kui.KcPtn = 0 Then
            ' A zero KcPtn selects RadioKcPtn0 and any other value selects RadioKcPtn1. Both
            ' KcInput values are filled either way.
            RadioKcPtn0.Checked = True
        Else
            RadioKcPtn1.Checked = True
        End If
        txtKcInput0.Text = Format$(Kui.KcInput(0), "0.0")
        txtKcInput1.Text = Format$(Kui.KcInput(1), "0.0")
        If Kui.KsPtn = 0 Then
            RadioKsPtn0.Checked = True
        Else
            RadioKsPtn1.Checked = True
        End If
        txtKsInput0.Text = Format$(Kui.KsInput(0), "0.0")
        ' KsInput(1) is shown with two decimals, while KsInput(0) gets one.
        txtKsInput1.Text = Format$(Kui.KsInput(1), "0.00")

        'ねじれ計算用杭配置図
        If Kui.ZakutuPtn = 0 Then
            ' Zero selects RadioZakutuPtn0 and any other value selects RadioZakutuPtn1.
            RadioZakutuPtn0.Checked = True
        Else
            RadioZakutuPtn1.Checked = True
        End If

        '外力考慮範囲
        TxtNeireX_Neire.Text = Format$(Kui.NeireX(0), "0.00")
        ' Element 0 of NeireX goes to the _Neire box and element 1 to the _Tugite box.
        TxtNeireX_Tugite.Text = Format$(Kui.NeireX(1), "0.00")

        '最外杭の外力の係数はいくつか（Otr)  2012.04.05
        If Kui.OuryokuPtn = 0 Then
            ' Zero selects RadioOuryokuPtn0 and any other value selects RadioOuryokuPtn1.
            RadioOuryokuPtn0.Checked = True
        Else
            RadioOuryokuPtn1.Checked = True
        End If

        '手動での内力の計算方法(0:部材法 1:要素分割)
        If Kui.NeirePtn = 0 Then
            ' The existing note gives the two meanings; any nonzero value is treated as 1.
            RadioNeirePtn0.Checked = True
        Else
            RadioNeirePtn1.Checked = True
        End If

        'A方式 (0:A方式使う 1:A方式使わない)
        If Kui.AType = 0 Then
            ' Per the existing note, 0 means the method is used, so RadioAType0 is the "use"
            ' option.
            RadioAType0.Checked = True
        Else
            RadioAType1.Checked = True
        End If
        'ピッチ
        TxtQPitch.Text = Format$(Kui.QPitch, "0.0")

        ' As with the corrosion grids, the trailing argument gives the column (0 to 2) for each of
        ' the three grids.
        Set_Grid_断面力算出位置(AeC_GRID断面力算出位置1, 0)
        Set_Grid_断面力算出位置(AeC_GRID断面力算出位置2, 1)
        Set_Grid_断面力算出位置(AeC_GRID断面力算出位置3, 2)

        '杭頭部結合の検討方法
        Dim CHK_kentou(3) As CheckBox
        ' This array has four slots, all of which are used. It first holds the 安全 check boxes and
        ' is then refilled with the 部分 ones, so each loop reads its own KT_KentoSw array.
        CHK_kentou(0) = Me.Chk杭頭部検討内容安全0
        CHK_kentou(1) = Me.Chk杭頭部検討内容安全1
        CHK_kentou(2) = Me.Chk杭頭部検討内容安全2
        CHK_kentou(3) = Me.Chk杭頭部検討内容安全3
        For i = 0 To 3
            ' Zero clears the box and any nonzero value checks it.
            If Kui.KT_KentoSw安全(i) = 0 Then
                CHK_kentou(i).Checked = False
            Else
                CHK_kentou(i).Checked = True
            End If
        Next
        CHK_kentou(0) = Me.Chk杭頭部検討内容部分0
        CHK_kentou(1) = Me.Chk杭頭部検討内容部分1
        CHK_kentou(2) = Me.Chk杭頭部検討内容部分2
        CHK_kentou(3) = Me.Chk杭頭部検討内容部分3
        For i = 0 To 3
            If Kui.KT_KentoSw部分(i) = 0 Then
                CHK_kentou(i).Checked = False
            Else
                CHK_kentou(i).Checked = True
            End If
        Next
        '杭頭部結合部の検討方法入力
        If Kui.KT_AB = 0 Then
            ' Zero selects method A and any other value selects method B.
            Radio杭頭部方法A.Checked = True
        Else
            Radio杭頭部方法B.Checked = True
        End If

        '部材係数・構造物係数
        Dim TxtBuzaiGyousu(3) As TextBox
        Dim TxtKouzouGyousu(2) As TextBox
        ' There are four member-factor boxes, filled from KT_Gb(0 to 3), but only three
        ' structure-factor boxes, filled from KT_Gi(0 to 2).
        TxtBuzaiGyousu(0) = Me.Txt杭頭部部材係数0
        TxtBuzaiGyousu(1) = Me.Txt杭頭部部材係数1
        TxtBuzaiGyousu(2) = Me.Txt杭頭部部材係数2
        TxtBuzaiGyousu(3) = Me.Txt杭頭部部材係数3
        For i = 0 To 3
            TxtBuzaiGyousu(i).Text = Format$(Kui.KT_Gb(i), "0.00")
        Next
        TxtKouzouGyousu(0) = Me.Txt杭頭部構造物係数0
        TxtKouzouGyousu(1) = Me.Txt杭頭部構造物係数1
        TxtKouzouGyousu(2) = Me.Txt杭頭部構造物係数2
        For i = 0 To 2
            TxtKouzouGyousu(i).Text = Format$(Kui.KT_Gi(i), "0.00")
        Next

        '材料係数
        Txt杭頭部材料系数コンクリート.Text = Format$(Kui.KT_Gm, "0.00")

        '杭頭部リスト作成
        Set_Grid_杭頭部(AeC_GRID杭頭部)

        '検討点手動編集なし
        If KPSw = 0 Then
            ' The two edit buttons follow the check box: both are usable only when KPSw is
            ' nonzero.
            Chk検討点手動編集.Checked = False
            Btn検討点編集海.Enabled = False : Btn検討点編集陸.Enabled = False
        Else
            Chk検討点手動編集.Checked = True
            Btn検討点編集海.Enabled = True : Btn検討点編集陸.Enabled = True
        End If


        '波式の表示
        If Ha.Siki = 0 Then
            ' The values 0 to 5 each pick a specific radio. Every other value, including negative
            ' ones, falls through to Radio津波式D.
            Radio重複波.Checked = True
        ElseIf Ha.Siki = 1 Then
            Radio砕波.Checked = True
        ElseIf Ha.Siki = 2 Then
            Radio合田式.Checked = True
        ElseIf Ha.Siki = 3 Then
            Radio津波式A.Checked = True
        ElseIf Ha.Siki = 4 Then
            Radio津波式B.Checked = True
        ElseIf Ha.Siki = 5 Then
            Radio津波式C.Checked = True
        Else
            Radio津波式D.Checked = True
        End If
        TextBox36.Text = Format$(Ha.H, "0.000")
        '最大値の評価範囲
        If HanniHa.JogenSw = 0 Then
            ' The upper-limit text box is enabled only when JogenSw is nonzero. Its text is filled
            ' afterwards either way, so a stored value stays visible while the box is disabled.
            RadioHanniHa_JogenSw0.Checked = True : TextBox89.Enabled = False
        Else
            RadioHanniHa_JogenSw1.Checked = True : TextBox89.Enabled = True
        End If
        TextBox89.Text = Format$(HanniHa.JogenHM, "0.000")
        If HanniHa.KagenSw = 0 Then
            ' Zero disables TextBox4 and any nonzero value enables it. As with the upper limit,
            ' the text is still written after this block.
            RadioHanniDo_KagenSw0.Checked = True : TextBox4.Enabled = False
        Else
            RadioHanniDo_KagenSw1.Checked = True : TextBox4.Enabled = True
        End If
        TextBox4.Text = Format$(HanniHa.KagenHM, "0.000")
        TextBox69.Text = Format$(Ha.SH, "0.000")
        TextBox77.Text = Format$(Ha.L, "0.000")
        ' The β values are shown with one decimal, while the lengths and heights around them get
        ' three.
        TextBox5.Text = Format$(Ha.β1, "0.0")
        TextBox15.Text = Format$(Ha.HDash, "0.000")
        TextBox78.Text = Format$(Ha.β2, "0.0")
        TextBox84.Text = Format$(Ha.D, "0.000")
        TextBox83.Text = Format$(Ha.Hb, "0.000")
        TextBox86.Text = Format$(Ha.λ1, "0.000")
        TextBox94.Text = Format$(Ha.λ2, "0.000")
        '砕波の有効長さの検討のチェック
        If Ha.SSaihaSw = 0 Then
            ' The check box and GroupBox22 move together, so the group's inputs can be edited only
            ' when SSaihaSw is nonzero.
            CheckBox2.Checked = False : GroupBox22.Enabled = False
        Else
            CheckBox2.Checked = True : GroupBox22.Enabled = True
        End If
        TextBox87.Text = Format$(Ha.BM, "0.000")
        TextBox85.Text = Format$(Ha.S_Sh, "0.000")
        TextBox90.Text = Format$(Ha.S_L, "0.000")
        '補正係数
        Txtai.Text = Format$(Ha.Ai, "0.000")
        TxtIitaB.Text = Format$(Ha.IitaB, "0.000")
        TxtAlfaF.Text = Format$(Ha.AlfaF, "0.00")
        TxtAlfaR.Text = Format$(Ha.AlfaR, "0.00")
        TxtAlfaI.Text = Format$(Ha.AlfaI, "0.00")
        TxtAlfaIB.Text = Format$(Ha.AlfaIB, "0.00")

        'Yo.Siki 0:なし 1:登り砂 2:登り勾配 }
        If Yo.Siki = 0 Then
            ' The two DP text boxes are enabled only when Siki is 1. Zero disables them, and so
            ' does any other value, which selects RadioYoSiki2.
            RadioYoSiki0.Checked = True
            TxtYoDPUmi.Enabled = False
            TxtYoDPRiku.Enabled = False
        ElseIf Yo.Siki = 1 Then
            RadioYoSiki1.Checked = True
            TxtYoDPUmi.Enabled = True
            TxtYoDPRiku.Enabled = True
        Else
            RadioYoSiki2.Checked = True
            TxtYoDPUmi.Enabled = False
            TxtYoDPRiku.Enabled = False
        End If


        ' Both DP values are written whatever Siki is, including when their boxes are disabled.
        TxtYoDPUmi.Text = Format$(Yo.DPUmi, "0.000")
        TxtYoDPRiku.Text = Format$(Yo.DPRiku, "0.000")
        '登り勾配の上限の有無
        '0:なし　1:あり
        If Yo.TeigenSw = 0 Then
            ' Only 0 and 1 are handled. Any other TeigenSw leaves the radios and the enabled state
            ' of TxtYoTeigenN unchanged.
            RadioYoTeigenOff.Checked = True
            TxtYoTeigenN.Enabled = False
        ElseIf Yo.TeigenSw = 1 Then
            RadioYoTeigenOn.Checked = True
            TxtYoTeigenN.Enabled = True
        End If
        TxtYoTeigenN.Text = Format$(Yo.TeigenN, "0.0")
        '連動する（0:連動しない 1:連動する）
        If Yo.Rendo = 0 Then
            ' Both edit buttons are enabled only when Rendo is nonzero.
            Radio連動0.Checked = True
            Btn前趾点編集.Enabled = False
            Btn後趾点編集.Enabled = False
        Else
            Radio連動1.Checked = True
            Btn前趾点編集.Enabled = True
            Btn後趾点編集.Enabled = True
        End If
        Txtλ3.Text = Format$(Yo.λ3, "0.000")




        ' Called with the module-level CaseNoG after the wave and Yo values have been shown.
        SetDoatuPara_Label(CaseNoG)

        '適用範囲を表示
        If HanniSes.JogenSw = 0 Then
            ' The same enable pattern as the wave range is used here: each limit box is editable
            ' only when its switch is nonzero, and its text is still filled.
            RadioHanniSes_JogenSw0.Checked = True : TxtHanniSes_JogenHM.Enabled = False
        Else
            RadioHanniSes_JogenSw1.Checked = True : TxtHanniSes_JogenHM.Enabled = True
        End If
        TxtHanniSes_JogenHM.Text = Format$(HanniSes.JogenHM, "0.000")
        If HanniSes.KagenSw = 0 Then
            RadioHanniSes_KagenSw0.Checked = True : TxtHanniSes_KagenHM.Enabled = False
        Else
            RadioHanniSes_KagenSw1.Checked = True : TxtHanniSes_KagenHM.Enabled = True
        End If
        TxtHanniSes_KagenHM.Text = Format$(HanniSes.KagenHM, "0.000")

        ' JibanH is shown with three decimals.
        TextBox51.Text = Format$(Dos.JibanH, "0.000")

        '適用範囲を表示(土圧)
        If HanniDos.JogenSw = 0 Then
            ' This repeats the range pattern for the HanniDos values.
            RadioHanniDos_JogenSw0.Checked = True : TxtHanniDos_JogenHM.Enabled = False
        Else
            RadioHanniDos_JogenSw1.Checked = True : TxtHanniDos_JogenHM.Enabled = True
        End If
        TxtHanniDos_JogenHM.Text = Format$(HanniDos.JogenHM, "0.000")
        If HanniDos.KagenSw = 0 Then
            RadioHanniDos_KagenSw0.Checked = True : TxtHanniDos_KagenHM.Enabled = False
        Else
            RadioHanniDos_KagenSw1.Checked = True : TxtHanniDos_KagenHM.Enabled = True
        End If
        TxtHanniDos_KagenHM.Text = Format$(HanniDos.KagenHM, "0.000")

        '他外力
        Call Set_Grid_他外力集中(AeC_GRID他外力集中, OldRadio他外力集中分布No)

        ' '表示する
        '  表示対象が、覆工（上端による変位の差による分布外力）の時表示を無効にする
        '  表示対象がその他の外力分布の時、分布外力値を表示する
        Dim TxtTagaiName(2) As TextBox
        ' Name box i and grid i are paired by index. Each pair gets PEtc分布 at the first index
        ' OldRadio他外力集中分布No, the same value passed to Set_Grid_他外力集中 above, and at column i.
        Dim GridNo(2) As AEC_GRID
        TxtTagaiName(0) = Me.Txt他外力分布名称1
        TxtTagaiName(1) = Me.Txt他外力分布名称2
        TxtTagaiName(2) = Me.Txt他外力分布名称3
        GridNo(0) = Me.AeC_GRID他外力分布1
        GridNo(1) = Me.AeC_GRID他外力分布2
        GridNo(2) = Me.AeC_GRID他外力分布3
        For i = 0 To 2
            ' Each pass hands Set_Grid_他外力分布 one name box, its grid and that pair's PEtc分布 entry.
            Call Set_Grid_他外力分布(TxtTagaiName(i), GridNo(i), PEtc分布(OldRadio他外力集中分布No, i))
        Next

        ' This repeats the range pattern for the HanniEtcB values.
        If HanniEtcB.JogenSw = 0 Then
            RadioHanniEtcB_JogenSw0.Checked = True : TxtHanniEtcB_JogenHM.Enabled = False
        Else
            RadioHanniEtcB_JogenSw1.Checked = True : TxtHanniEtcB_JogenHM.Enabled = True
        End If
        TxtHanniEtcB_JogenHM.Text = Format$(HanniEtcB.JogenHM, "0.000")
        If HanniEtcB.KagenSw = 0 Then
            RadioHanniEtcB_KagenSw0.Checked = True : TxtHanniEtcB_KagenHM.Enabled = False
        Else
            RadioHanniEtcB_KagenSw1.Checked = True : TxtHanniEtcB_KagenHM.Enabled = True
        End If
        TxtHanniEtcB_KagenHM.Text = Format$(HanniEtcB.KagenHM, "0.000")

        '粘着力 c
        txtD1Nai.Text = Format$(Siji.D1Nai, "0.000")
        ' The four D values are shown with three decimals.
        txtD2Nai.Text = Format$(Siji.D2Nai, "0.000")
        txtD1Gai.Text = Format$(Siji.D1Gai, "0.000")
        txtD2Gai.Text = Format$(Siji.D2Gai, "0.000")
        ' Zero selects RadioButton10 and any other value selects RadioButton11.
        If Siji.D1NGFlg = 0 Then
            RadioButton10.Checked = True
        Else
            RadioButton11.Checked = True
        End If
        '砂と粘土の選択 
        If Siji.LebelSw = 0 Then
            ' Button13 is enabled only when LebelSw is nonzero.
            RadioButton29.Checked = True : Button13.Enabled = False
        Else
            RadioButton61.Checked = True : Button13.Enabled = True
        End If

        '５（２）
        'Siji.Siki 0:未入力 1:支持杭 2:摩擦杭)
        If Siji.Siki = 0 Then
            ' Zero and 1 each pick their own radio, and any other value selects RadioSijiSiki2.
            RadioSijiSiki0.Checked = True
        ElseIf Siji.Siki = 1 Then
            RadioSijiSiki1.Checked = True
        Else
            RadioSijiSiki2.Checked = True
        End If

        '内部摩擦角 Φ D500:Deg単位 
        TextBox7.Text = Format$(Siji.Φ, "0.0")
        '係数の選択　Keisuu.Sw()
        If Siji.KeisuuSw = 0 Then
            ' Zero selects RadioButton27 and any other value selects RadioButton28.
            RadioButton27.Checked = True
        Else
            RadioButton28.Checked = True
        End If

        '支持力係数 Ny
        '支持力係数 Nq
        TextBox9.Text = Format$(Siji.Nγ, "0.000")
        ' Nγ and Nq are both shown with three decimals.
        TextBox10.Text = Format$(Siji.Nq, "0.000")

        'ガンマ3D2直接入力　内杭 低減対象外 D500
        If Siji.DirectG3D2Sw = 1 Then
            ' Unlike the other switches, this test is for exactly 1. A value of 2 or any other
            ' nonzero value leaves CheckBox6 unchecked.
            CheckBox6.Checked = True
        Else
            CheckBox6.Checked = False
        End If
        ' Both G3D2 values are filled whether or not the check box is set.
        TextBox14.Text = Format$(Siji.G3D2Nai, "0.000")
        TextBox8.Text = Format$(Siji.G3D2Gai, "0.000")

        '常時に考慮する水位 支持力
        txtNendok.Text = Format$(Siji.Nendok, "0.000")
        '地震時に考慮する時の水位
        TxtNendoc.Text = Format$(Siji.Nendoc, "0.000")


        ' nendoDL is shown with three decimals, like the two values above it.
        TxtNendoDL.Text = Format$(Siji.nendoDL, "0.000")

        '打設工法
        'Dasetuptn = 0  :打込打撃した鋼材を新設する
        'Dasetuptn = 1  :杭をバイブロハンマ工法で新設する
        'Dasetuptn = 2  :杭を中堀工法で新設する
        'Dasetuptn = 3  :杭を埋込杭工法で新設する
        'Dasetuptn = 4  :鋼杭をジャイロプレス工法で新設する
        If Kui.Siji_DasetuPtn = 0 Then
            ' Each branch builds the label from the chosen radio's own Text, so the label always
            ' matches that radio's caption. Values outside 0 to 4 leave both the radio and the
            ' label unchanged.
            Radio打設工法打込打撃.Checked = True
            LblDisp打設工法.Text = "選択中の打設工法[" + Radio打設工法打込打撃.Text + "]"
        ElseIf Kui.Siji_DasetuPtn = 1 Then
            Radio打設工法バイブロハンマ.Checked = True
            LblDisp打設工法.Text = "選択中の打設工法[" + Radio打設工法バイブロハンマ.Text + "]"
        ElseIf Kui.Siji_DasetuPtn = 2 Then
            Radio打設工法中堀工法.Checked = True
            LblDisp打設工法.Text = "選択中の打設工法[" + Radio打設工法中堀工法.Text + "]"
        ElseIf Kui.Siji_DasetuPtn = 3 Then
            Radio打設工法埋込杭.Checked = True
            LblDisp打設工法.Text = "選択中の打設工法[" + Radio打設工法埋込杭.Text + "]"
        ElseIf Kui.Siji_DasetuPtn = 4 Then
            Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.Checked = True
            LblDisp打設工法.Text = "選択中の打設工法[" + Radioｼﾞｬｲﾛﾌﾟﾚｽ工法.Text + "]"
        End If

        'Siji_N1N2Ptn = 0  :長期に対する施工の安全には(中堀工法 2:N2=0.65N1  バイブロハンマ-工法 3:N2=1.1N1)
        'Siji_N1N2Ptn = 1  :短期に対する施工時の安全には(中堀工法 2:N2=0.65N1  バイブロハンマ-工法 3:N2=1.1N1)
        If Kui.Siji_N1N2Ptn = 0 Then
            ' Zero selects RadioN1N2Ptn0 and any other value selects RadioN1N2Ptn1.
            RadioN1N2Ptn0.Checked = True
        Else
            RadioN1N2Ptn1.Checked = True
        End If

        '必要根人入力　打込打撃の時 D500
        'Siji_KuiWAutoSW = 0  :杭の打設によって生じる荷重として次式の荷重を考慮する
        'Siji_KuiWAutoSW = 1  :杭の打設によって生じる荷重として別途求めた荷重を入力する(KN　単位 1ｋN=0.1tf)
        'Siji_KuiWAutoSW = 2  :杭の打設によって生じる荷重として別途求めた荷重を入力する(kN/m2　単件　1kN/m2表土　10kN/m2=1tf/m2)
        'Siji_KuiWAutoSW = 3  :杭の打設によって生じる荷重として別しなし
        If Kui.Siji_KuiWAutoSW = 0 Then
            ' The values 0, 1 and 2 are matched explicitly. Every other value, 3 or not, selects
            ' the SW3 radio.
            RadioSiji_KuiWAutoSW0.Checked = True
        ElseIf Kui.Siji_KuiWAutoSW = 1 Then
            RadioSiji_KuiWAutoSW1.Checked = True
        ElseIf Kui.Siji_KuiWAutoSW = 2 Then
            RadioSiji_KuiWAutoSW2.Checked = True
        Else
            RadioSiji_KuiWAutoSW3.Checked = True
        End If
        'Siji_KuiWInputSw = 0  :N値によって入力する
        'Siji_KuiWInputSw = 1  :土質性状によって入力する
        If Kui.Siji_KuiWInputSw = 0 Then
            ' Zero selects RadioSiji_KuiWInputSw0 and any other value selects
            ' RadioSiji_KuiWInputSw1.
            RadioSiji_KuiWInputSw0.Checked = True
        Else
            RadioSiji_KuiWInputSw1.Checked = True
        End If


        'Siji_NakahoriPtn = 0 .. 5
        If Kui.Siji_NakahoriPtn = 0 Then
            ' Only 0 to 5 select a radio. Any other NakahoriPtn leaves all six unchanged.
            Radio中堀工法0.Checked = True
        ElseIf Kui.Siji_NakahoriPtn = 1 Then
            Radio中堀工法1.Checked = True
        ElseIf Kui.Siji_NakahoriPtn = 2 Then
            Radio中堀工法2.Checked = True
        ElseIf Kui.Siji_NakahoriPtn = 3 Then
            Radio中堀工法3.Checked = True
        ElseIf Kui.Siji_NakahoriPtn = 4 Then
            Radio中堀工法4.Checked = True
        ElseIf Kui.Siji_NakahoriPtn = 5 Then
            Radio中堀工法5.Checked = True
        End If

        '断面形状によるパターン選択
        If Kui.Siji_SyumenPtn = 0 Then
            ' Zero selects RadioSiji_SyumenPtn0 and any other value selects RadioSiji_SyumenPtn1.
            RadioSiji_SyumenPtn0.Checked = True
        Else
            RadioSiji_SyumenPtn1.Checked = True
        End If


        'N1()
        Dim TxtN() As TextBox
        ' New TextBox(3) {} creates four slots, but only slots 0 to 2 are used. The same array is
        ' reassigned for the N1, N2, Hei, a and qu rows in turn.
        TxtN = New TextBox(3) {}
        TxtN(0) = Me.TxtN1_0
        TxtN(1) = Me.TxtN1_1
        TxtN(2) = Me.TxtN1_2
        For i = 0 To 2
            ' N1 and N2 are shown with one decimal, and the Hei, a and qu rows that follow use
            ' two.
            TxtN(i).Text = Format$(Kui.Siji_N1(i), "0.0")
        Next
        'N2()
        TxtN(0) = Me.TxtN2_0
        TxtN(1) = Me.TxtN2_1
        TxtN(2) = Me.TxtN2_2
        For i = 0 To 2
            TxtN(i).Text = Format$(Kui.Siji_N2(i), "0.0")
        Next

        'H N/m2単位
        TxtN(0) = Me.TxtHei_0
        TxtN(1) = Me.TxtHei_1
        TxtN(2) = Me.TxtHei_2
        For i = 0 To 2
            TxtN(i).Text = Format$(Kui.Siji_Hei(i), "0.00")
        Next

        'a m単位
        TxtN(0) = Me.Txta_0
        TxtN(1) = Me.Txta_1
        TxtN(2) = Me.Txta_2
        For i = 0 To 2
            TxtN(i).Text = Format$(Kui.Siji_a(i), "0.00")
        Next

        'qu N/m2単位 (テラメカ式推定値 q=q0 v=v0 qe=qe0）
        TxtN(0) = Me.Txtqu_0
        TxtN(1) = Me.Txtqu_1
        TxtN(2) = Me.Txtqu_2
        For i = 0 To 2
            ' The last of the five rows to be filled; the method adds nothing after it.
            TxtN(i).Text = Format$(Kui.Siji_qu(i), "0.00")
        Next

    End Sub

End Class
