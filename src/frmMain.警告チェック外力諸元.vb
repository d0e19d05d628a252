' These routines belong to the main form. They check load-case and pile-section input before a
' calculation, keep control availability in step with option choices, edit reference and toe
' points through one shared coordinate dialog, and move other-force data between the input grids
' and the per-case arrays. Handlers share the module-level arrays Kento, PEtc集中, PEtc分布, KP and
' Yo, and the change flag DataFlg, which is set whenever stored data is altered. Switching study
' cases first writes the previous case's grids back into OldRadio他外力集中分布No's slots and only then
' loads the new case's data.
Imports System.Math
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '****************************************************************************
    'Name       : Private Function ChkWarningData() As Integer
    'SYNTAX     : ChkWarningData()
    'IN         : 
    'OUT        : 0=正常|-1=異常
    'Description: 計算前エラーチェック
    '****************************************************************************
    Private Function ChkWarningData() As Integer
        ' Warning lines pile up here, each ending in vbCrLf so the final message shows one per
        ' line. If it is still empty at the end, no dialog is shown.
        Dim WDat As String = ""
        Dim KensakuName() As String = {"[常時]", "[地震時]", "[異常時]"}
        Dim PEtcName() As String = {"[１列目]", "[２列目]", "[３列目]"}

        ' Tolerance for comparing sea-side water levels. For example, 3.50000 and 3.50005 differ
        ' by 0.00005 and count as equal, while 3.5 and 3.6 do not.
        Const EPS_WL As Double = 0.0001 '海側・陸側で同一水位のはずなのに異なっている

        '***変数宣言***
        Dim ix As Integer
        Dim j As Integer
        Dim KuiDanmenData As String
        '***初期化***
        j = 0
        KuiDanmenData = ""

        '津波式水平波圧算定式で静水圧差(浮)の揚圧力が表示なし
        '津波式水平波圧算定式で水工研提案式の浮力が表示あり
        For i As Integer = 0 To 9
            If Kento(i).Sw Then
                ' Ha.Siki 5 is the static-pressure-difference formula, where an uplift flag of 1
                ' is reported. Case numbers are shown 1-based, so i=0 appears as 検討ケース1.
                If Kento(i).P(7) = 1 And Ha.Siki = 5 And Kento(i).P(8) = 1 Then
                    WDat = WDat & "津波式－静水圧差による算定式で揚圧力が[○]です：【検討ケース" & CStr(i + 1) & "】" & vbCrLf
                End If
            End If
        Next
        ' Same formula 5, but here buoyancy flag P(1)=0 is the reported combination.
        For i As Integer = 0 To 9
            If Kento(i).Sw Then
                If Kento(i).P(7) = 1 And Ha.Siki = 5 And Kento(i).P(1) = 0 Then
                    WDat = WDat & "津波式－静水圧差による算定式で浮力が[－]です：【検討ケース" & CStr(i + 1) & "】" & vbCrLf
                End If
            End If
        Next
        ' Formula 6 is the opposite of formula 5: buoyancy flag P(1)=1 is reported.
        For i As Integer = 0 To 9
            If Kento(i).Sw Then
                If Kento(i).P(7) = 1 And Ha.Siki = 6 And Kento(i).P(1) = 1 Then
                    WDat = WDat & "津波式－水工研提案式で浮力が[○]です：【検討ケース" & CStr(i + 1) & "】" & vbCrLf
                End If
            End If
        Next
        ' Under formula 6, uplift flag P(8)=0 is reported, mirroring the formula-5 uplift check.
        For i As Integer = 0 To 9
            If Kento(i).Sw Then
                If Kento(i).P(7) = 1 And Ha.Siki = 6 And Kento(i).P(8) = 0 Then
                    WDat = WDat & "津波式－水工研提案式で揚圧力が[－]です：【検討ケース" & CStr(i + 1) & "】" & vbCrLf
                End If
            End If
        Next

        '津波の波圧算定で流体力○の海側水位にまちがいがる

        Dim ZLL() As Double
        ' Sized for all ten cases. ZLL takes the sea-side level DL(0) of each enabled case with
        ' P(7)=1 and Hou=0, filled from index 0 upward, and j ends as the count stored.
        ReDim ZLL(9)
        j = 0
        For i As Integer = 0 To 9
            If Kento(i).Sw Then
                If Kento(i).P(7) = 1 And Kento(i).Hou = 0 Then
                    ZLL(j) = Kento(i).DL(0)
                    j += 1
                End If
            End If
        Next
        ' With no collected level there is nothing to compare, so this check is skipped.
        If j > 0 Then
            Dim zb As Double = ZLL(0)
            ' The comparison runs only for Ha.Siki 3 or 4 and at least two levels. The first level
            ' is the reference. For levels 2.0, 2.0 and 2.3, the third differs by 0.3, which
            ' exceeds EPS_WL.
            If j >= 2 And ((Ha.Siki = 3) Or (Ha.Siki = 4)) Then
                For i As Integer = 1 To j - 1
                    If Abs(zb - ZLL(i)) > EPS_WL Then
                        ' Indexed directly by Ha.Siki, which the enclosing condition limits to 3
                        ' or 4. Entries 0 to 2 are placeholders that keep those indices aligned.
                        Dim ErrStr() As String = {"", "", "", "津波式－谷本式", "津波式－修正谷本式"}
                        WDat += ErrStr(Ha.Siki) & "で波圧○の海側水位が異なります：【水位】" & vbCrLf
                        ' Leaving the loop at the first mismatch keeps this warning to a single
                        ' line, however many levels disagree.
                        Exit For
                    End If
                Next
            End If
        End If

        ' The electrical-protection-rate check applies only when Jo.KisoPtn is 1. A value of
        ' exactly 1.0 passes.
        If Jo.KisoPtn = 1 Then
            If Kui.DenboRitu > 1.0# Then
                WDat = WDat & "電気防食率が1を超えています：【杭条件】－【腐食】" & vbCrLf
            End If
        End If

        ' Warnings never stop the calculation on their own. OK returns 0 so it proceeds, Cancel
        ' returns -1, and with no warnings the function returns 0 without asking.
        If WDat <> "" Then
            Dim DR As Integer
            ' MsgBox returns a MsgBoxResult, which is compared with vbOK below.
            DR = MsgBox(WDat & vbCrLf & "計算を続行しますか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, "警告:Warnig Data")
            If DR = vbOK Then
                ChkWarningData = 0
            Else
                ChkWarningData = -1
            End If
            Exit Function
        End If
        ChkWarningData = 0
    End Function

    '****************************************************************************
    'Name       : Private Function ChkKuiSyogen() As Integer
    'SYNTAX     : ChkKuiSyogen()
    'IN         : 
    'OUT        : 0=正常|-1=異常
    'Description: 杭制限値チェック（腐食代）
    '           
    '****************************************************************************
    Private Function ChkKuiSyogen() As Integer
        ' Errors collect here. Unlike the warning check, any entry makes the function return -1
        ' with no option to continue.
        Dim ErrStr As String = ""
        Dim KensakuName() As String = {"[常時]", "[地震時]", "[異常時]"}
        Dim PEtcName() As String = {"[１列目]", "[２列目]", "[３列目]"}

        '***変数宣言***
        Dim ix As Integer
        Dim j As Integer
        Dim KuiDanmenData As String

        '***初期化***
        j = 0
        KuiDanmenData = ""

        '***杭断面上存在チェック*********
        'NO510 杭の腐食検討独立化
        '杭条件が[独立]で
        'チェック項目
        'A)杭の腐食代がマイナス
        'B)断面二次モーメントが０以下

        For ix = 0 To 2
            ' Of the three load conditions (index 0 to 2, labelled by KensakuName), only those for
            ' which Get_Jou returns a non-negative value are checked.
            If KyoComFunc.Get_Jou(ix) >= 0 Then
                ' Walks the pile rows 0 to Kui.RetuN-1, using KuiDanmenFAf(row, condition)
                ' sections. The row label in messages comes from PEtcName by the same index.
                For ip As Integer = 0 To Kui.RetuN - 1
                    Dim JTF, JTI As Integer
                    ' These two flags limit each message kind to one line per row and condition,
                    ' even when several layers n fail.
                    JTF = 0 : JTI = 0
                    '腐食代がマイナス
                    For n As Integer = 0 To KuiDanmenFAf(ip, ix).SouN - 1
                        ' The corrosion-reduced thickness is scaled by 1000 and compared with 0.1.
                        ' For example, t=0.00005 gives 0.05 and is reported, while t=0.0001 gives
                        ' 0.1 and passes.
                        If (KuiDanmenFAf(ip, ix).t(n) * 1000.0# < 0.1) And (JTF = 0) Then
                            ErrStr &= KensakuName(ix) & PEtcName(ip) & "の腐食代が大きすぎます" & vbCrLf
                            JTF = 1
                        End If
                        ' A second moment of area of zero or below is reported, including exactly
                        ' 0.
                        If (KuiDanmenFAf(ip, ix).I_(n) <= 0.0# And (JTI = 0)) Then
                            ErrStr &= KensakuName(ix) & PEtcName(ip) & "で断面二次モーメント≦0になりました" & vbCrLf
                            JTI = 1
                        End If
                    Next
                Next
            End If
        Next

        ' Any error shows one combined message and returns -1, so callers should stop. An empty
        ' ErrStr gives 0.
        If ErrStr <> "" Then
            MsgBox(ErrStr & vbCrLf & "杭諸元を確認してください！", MsgBoxStyle.Exclamation, "データエラー")
            Return -1
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Toggles DebugSw: 0 becomes 1, and any other value becomes 0. The redraw of PicMain then
    ''' shows the new mode.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If DebugSw = 0 Then
            DebugSw = 1
        Else
            DebugSw = 0
        End If
        Me.PicMain.Refresh()
    End Sub
    '****************************************************************************
    'Name       : Private Sub CheckBox支持力_Click(ByVal sender As System.Object,ByVal e As System.EventArgs)
    'SYNTAX     : CheckBox支持力_Clcik()
    'IN         : 
    'OUT        : 
    'Description: 支持力計算チェック時の表示
    '****************************************************************************
    Private Sub CheckBox支持力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSijiSw1.Click, ChkSijiSw0.Click, Radio重力式.Click, Radio杭式.Click

        ' The support-capacity commands are enabled only when the checkbox that belongs to the
        ' selected structure type is ticked: ChkSijiSw0 for gravity, ChkSijiSw1 for pile. A tick
        ' on the other type's box does not count.
        If (Radio重力式.Checked And ChkSijiSw0.Checked) Or (Radio杭式.Checked And ChkSijiSw1.Checked) Then
            Me.ToolStripButton支持.Enabled = True
            Me.支持層ToolStripMenuItem.Enabled = True
            ' Only the tab page for the selected type is enabled. When support is switched off,
            ' both tab pages keep their previous state.
            If Radio重力式.Checked Then
                Me.TabPage支持力重力式.Enabled = True
                Me.TabPage支持力杭式.Enabled = False
            Else
                Me.TabPage支持力重力式.Enabled = False
                Me.TabPage支持力杭式.Enabled = True
            End If
        Else
            Me.ToolStripButton支持.Enabled = False
            Me.支持層ToolStripMenuItem.Enabled = False
        End If
    End Sub

    '****************************************************************************
    'Name       : Private Sub Radio砂質土_粘性土_CheckedChanged_1(ByVal sender As System.Object,ByVal e As System.EventArgs) _ Handles RadioSasituDo.CheckedChanged, RadioNenseiDo.CheckedChanged
    'SYNTAX     : Radio砂質土_粘性土_CheckedChanged(sender, e)
    'IN         : sender,e
    'OUT        : 
    'Description: 砂質土・粘性土変更ボタンのイベント。表示内容をラジオボタンに合わせて変える
    '****************************************************************************
    Private Sub Radio砂質土_粘性土_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioNenseiDo.CheckedChanged, RadioSasituDo.CheckedChanged
        ' sender is late-bound. The button whose Tag is 0 shows the sandy-soil group, and any
        ' other Tag shows the cohesive-soil group. Both buttons raise CheckedChanged on a switch,
        ' but only the one that became checked changes anything.
        If sender.tag = 0 Then
            If sender.checked = True Then
                txtD1Nai.Enabled = True
                txtD2Nai.Enabled = True
                GroupSasituDo.Visible = True
                GroupNenseiDo.Visible = False

                ' The three formula button captions follow the soil type. Only the third keeps the
                ' same caption for both soils.
                RadioSijiSiki0.Text = "漁港／旧港湾"
                RadioSijiSiki1.Text = "港湾H19"
                RadioSijiSiki2.Text = "港湾H19(部分係数法)"
            End If
        Else
            If sender.checked = True Then
                txtD1Nai.Enabled = False
                txtD2Nai.Enabled = False
                GroupSasituDo.Visible = False
                GroupNenseiDo.Visible = True

                RadioSijiSiki0.Text = "漁港"
                RadioSijiSiki1.Text = "港湾H11"
                RadioSijiSiki2.Text = "港湾H19(部分係数法)"
            End If
        End If
    End Sub

    '****************************************************************************
    'Name       : Private Sub BtnHelpPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    'SYNTAX     : BtnHelpPage_Click()
    'IN         : 
    'OUT        : 
    'Description: ヘルプボタン
    '****************************************************************************
    Private Sub BtnHelpPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim f As String

        ' The sender's Tag selects the help topic passed to Write_PJHtml, which produces Doc.htm
        ' under Kyo_PATH. That file is then opened.
        i = CInt(sender.tag)

        f = Kyo_PATH & "\Doc.htm"
        Call Write_PJHtml(i, "胸壁操作説明.pdf", f)

        ' Makes Kyo_PATH the current drive and directory before the file is launched.
        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)
        ' Timer1 runs once: its Tick handler turns it back off on the first tick.
        Timer1.Enabled = True
        Try
            ' Process.Start with a file path opens it with the program associated with its type.
            ' Any failure is shown as a message instead of propagating.
            System.Diagnostics.Process.Start(f)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer1.Enabled = False
    End Sub

    '****************************************************************************
    'Name       : Private Sub chkTenH_Click(ByVal sender As System.Object,ByVal e As System.EventArgs)
    'SYNTAX     : chkTenH_Click()
    'IN         : 
    'OUT        : 
    'Description: 検討点変更のためのテキストボックス⇛コンボデータ
    '****************************************************************************
    Private Sub chkTenH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Picks whether study points are entered through the combo panel (checked) or the text
        ' panel (unchecked). Exactly one panel is visible either way.
        If sender.Checked = True Then
            PanelTenCmb.Visible = True
            PanelTenTxt.Visible = False
        Else
            PanelTenCmb.Visible = False
            PanelTenTxt.Visible = True
        End If
    End Sub

    '****************************************************************************
    'Name       : Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object,ByVal e As System.EventArgs)
    'SYNTAX     : CheckBox6_CheckedChanged()
    'IN         : 
    'OUT        : 
    'Description: 土間コンクリートの勾配を無視チェック時の入力項目変更
    '****************************************************************************
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Ticking the box disables both slope inputs, and unticking re-enables them. The stored
        ' values are not cleared.
        If sender.checked = True Then
            txtD2Nai.Enabled = False
            txtD2Gai.Enabled = False
        Else
            txtD2Nai.Enabled = True
            txtD2Gai.Enabled = True
        End If

    End Sub

    '****************************************************************************
    'Name       : Private Sub Radio他外力集中_CheckedChanged(ByVal sender As System.Object,ByVal e As System.EventArgs) Handles Radio他外力集中分布1.CheckedChanged, ... Radio他外力集中分布10.CheckedChanged
    'SYNTAX     : Radio他外力集中_CheckedChanged(sender, e)
    'SYNTAX     : 他外力集中分布ラジオボタンのCheckedChanged
    'IN         : sender,e
    'OUT        : 
    '          RadioButton.Tagに0からNの値が設定されている
    '    1<=N<=Max_Case(Case_ConstKento)<=10
    'Description:他外力集中分布ラジオボタンのCheckedChangedイベント処理
    '入力グリッドの上n-1行で作成され設定された集中荷重情報と入力項目を
    '表示する。
    'Tagが2より大の時は、集中荷重情報は計算できる最大ケース数のデータ
    '念のため全検討ケースのデータを含んでいるので、nケース分のデータを
    '拾ってモリーに値を設定する。
    '****************************************************************************
    Private Sub Radio他外力集中_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio他外力集中分布7.CheckedChanged, Radio他外力集中分布6.CheckedChanged, Radio他外力集中分布5.CheckedChanged, Radio他外力集中分布4.CheckedChanged, Radio他外力集中分布3.CheckedChanged, Radio他外力集中分布2.CheckedChanged, Radio他外力集中分布1.CheckedChanged, Radio他外力集中分布9.CheckedChanged, Radio他外力集中分布8.CheckedChanged, Radio他外力集中分布10.CheckedChanged

        ' Radios without a Tag cannot be mapped to a case index and are ignored.
        If sender.tag Is Nothing Then
            Exit Sub
        End If

        ' Acts only for the newly checked radio and only when it names a different case than the
        ' one now displayed. Re-selecting the same case therefore does nothing.
        If sender.checked = True And OldRadio他外力集中分布No <> sender.tag Then
            '前回のグリッド値の更新
            If Get_Grid_他外力集中(Me.AeC_GRID他外力集中, OldRadio他外力集中分布No, 1) = 1 Then
                Get_Grid_他外力集中(Me.AeC_GRID他外力集中, OldRadio他外力集中分布No, 0)
                DataFlg = 1
            End If

            '今回の検討Noを設定
            Call Set_Grid_他外力集中(Me.AeC_GRID他外力集中, CInt(sender.tag))

            ' Index 0 to 2 pairs each distributed-force grid with its name box and with
            ' PEtc分布(case, index).
            Dim GardeNia_GRIDs() As AEC_GRID = {AeC_GRID他外力分布1, AeC_GRID他外力分布2, AeC_GRID他外力分布3}
            Dim NameTexts() As TextBox = {Txt他外力分布名称1, Txt他外力分布名称2, Txt他外力分布名称3}

            '前回分布ケースの更新
            For itype As Integer = 0 To 2
                ' Moving the current cell ends any edit in progress, so the value being typed is
                ' included when the grid is read below.
                GardeNia_GRIDs(itype).CurrentCell = GardeNia_GRIDs(itype)(0, 0)
                GardeNia_GRIDs(itype).CurrentCell.Selected = False
                If Get_Grid_他外力分布(NameTexts(itype), _
                                       GardeNia_GRIDs(itype), _
                                       PEtc分布(OldRadio他外力集中分布No, itype), 1) = 1 Then
                    ' Saves the old case's distributed data only under the same 1-then-0 pattern
                    ' as the concentrated grid.
                    Get_Grid_他外力分布(NameTexts(itype), GardeNia_GRIDs(itype), PEtc分布(OldRadio他外力集中分布No, itype), 0)
                    DataFlg = 1
                End If

                ' Loads the newly selected case into the same grid and name box.
                Set_Grid_他外力分布(NameTexts(itype), _
                                    GardeNia_GRIDs(itype), _
                                    PEtc分布(CInt(sender.tag), itype))
            Next


            ' Updated only after both save and load, so it always names the case whose data the
            ' grids now show. Tag 4 is labelled 検討No5.
            OldRadio他外力集中分布No = CInt(sender.tag)
            Me.Lbl他外力集中タブ検討ケースNo.Text = "検討No" & CStr(OldRadio他外力集中分布No + 1)
            Me.Lbl他外力分布タブ検討ケースNo.Text = "検討No" & CStr(OldRadio他外力集中分布No + 1)
        End If

    End Sub

    '****************************************************************************
    'Name       : Private Sub Btn他外力集中すべて反映_Click(ByVal sender As System.Object,ByVal e As System.EventArgs) Handles Button34.Click
    'SYNTAX     : Btn他外力集中すべて反映_Click()
    'IN         : 
    'OUT        : 
    'Description: 他外力集中タブ「すべて反映」ボタン
    '他外力集中タブの集中荷重情報を全検討ケースに適用する
    '****************************************************************************
    Private Sub Btn他外力集中すべて反映_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        ' Copies the displayed case's concentrated forces into all other nine cases. It loops over
        ' 5 items with 2 entries each of Name, P, X and Y, assigned field by field.
        Dim ans As Integer
        '選択検討ケースのデータをすべての検討ケースにコピー
        ans = MsgBox("現在の他外力集中をすべての検討ケースに適用します。よろしいですか", MsgBoxStyle.OkCancel, "確認")
        ' Cancel leaves every case and DataFlg untouched.
        If ans = MsgBoxResult.Ok Then
            '現在の設定を一度データにする
            Get_Grid_他外力集中(Me.AeC_GRID他外力集中, OldRadio他外力集中分布No, 0)
            For i1 As Integer = 0 To 9
                ' The source case is skipped, so it is never overwritten by itself.
                If i1 <> OldRadio他外力集中分布No Then
                    For i2 As Integer = 0 To 4
                        For i3 As Integer = 0 To 1
                            PEtc集中(i1, i2).Name(i3) = PEtc集中(OldRadio他外力集中分布No, i2).Name(i3)
                            PEtc集中(i1, i2).P(i3) = PEtc集中(OldRadio他外力集中分布No, i2).P(i3)
                            PEtc集中(i1, i2).X(i3) = PEtc集中(OldRadio他外力集中分布No, i2).X(i3)
                            PEtc集中(i1, i2).Y(i3) = PEtc集中(OldRadio他外力集中分布No, i2).Y(i3)
                        Next
                    Next
                End If
            Next
            ' DataFlg is set only after the copy has been made.
            DataFlg = 1
        End If
    End Sub

    '****************************************************************************
    'Name       : Private Sub Btn他外力分布すべて反映_Click(ByVal sender As System.Object,ByVal e As System.EventArgs) Handles Button27.Click
    'SYNTAX     : Btn他外力分布すべて反映_Click()
    'IN         : 
    'OUT        : 
    'Description: 他外力分布タブ「すべて反映」処理関数
    '****************************************************************************
    Private Sub Btn他外力分布すべて反映_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        ' Applies the same all-cases copy to the three distributed-force types.
        Dim ans As Integer
        Dim NameTexts() As TextBox = {Txt他外力分布名称1, Txt他外力分布名称2, Txt他外力分布名称3}
        Dim GardeNia_GRIDs() As AEC_GRID = {AeC_GRID他外力分布1, AeC_GRID他外力分布2, AeC_GRID他外力分布3}

        '選択検討ケースのデータをすべての検討ケースにコピー
        ans = MsgBox("現在の他外力分布をすべての検討ケースに適用します。よろしいですか", MsgBoxStyle.OkCancel, "確認")
        If ans = MsgBoxResult.Ok Then
            '現在の設定を一度データにする
            For ii As Integer = 0 To 2
                ' Reads the grid into the current case first, so unsaved edits are included in
                ' what is copied.
                Get_Grid_他外力分布(NameTexts(ii), _
                                   GardeNia_GRIDs(ii), _
                                   PEtc分布(OldRadio他外力集中分布No, ii), 0)

                For i1 As Integer = 0 To 9
                    If i1 <> OldRadio他外力集中分布No Then
                        PEtc分布(i1, ii).Name = PEtc分布(OldRadio他外力集中分布No, ii).Name
                        PEtc分布(i1, ii).NP = PEtc分布(OldRadio他外力集中分布No, ii).NP
                        ' Only the first NP points are copied. With NP=3, indices 0 to 2 are
                        ' copied, and any later points already held by a target case stay as they
                        ' were.
                        For i3 As Integer = 0 To PEtc分布(OldRadio他外力集中分布No, ii).NP - 1
                            PEtc分布(i1, ii).P(i3) = PEtc分布(OldRadio他外力集中分布No, ii).P(i3)
                            PEtc分布(i1, ii).Y(i3) = PEtc分布(OldRadio他外力集中分布No, ii).Y(i3)
                        Next
                    End If
                Next
            Next
            DataFlg = 1
        End If
    End Sub

    '****************************************************************************
    'Name       : Private Sub Btn他外力部分係数ダイアログ表示_Click(ByVal sender As System.Object,ByVal e As System.EventArgs) Handles Btn部分係数詳細重力式.Click
    'SYNTAX     : Btn他外力部分係数ダイアログ表示_Click
    'IN         : 
    'OUT        : 
    'Description:
    '****************************************************************************
    Private Sub Btn他外力部分係数ダイアログ表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn部分係数詳細重力式.Click
        ' DataFlg takes the result of GetValue(1) only while it is still 0, so an earlier change
        ' is never cleared. GetValue(0) then runs before the modal dialog opens.
        If DataFlg = 0 Then
            DataFlg = GetValue(1)
        End If
        Call GetValue(0)
        frm部分係数メイン重力式.ShowDialog()
    End Sub

    '****************************************************************************
    'Name       : Private Sub Button25_Click(ByVal sender As System.Object,ByVal e As System.EventArgs) Handles Btn他外力部分係数分布.Click, Btn他外力部分係数集中.Click
    'SYNTAX     : Button25_Click()
    'IN         : 
    'OUT        : 
    'Description: 他外力部分係数集中・分布タブ。部分係数設定を開くボタン
    '****************************************************************************
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn他外力部分係数集中.Click, Btn他外力部分係数分布.Click
        ' Same order as the gravity dialog, plus SetValue before the other-force coefficient
        ' dialog is shown.
        If DataFlg = 0 Then
            DataFlg = GetValue(1)
        End If
        Call GetValue(0)
        Call SetValue()
        frm部分係数他外力.ShowDialog()
    End Sub

    '****************************************************************************
    'Name       : Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object,ByVal e As System.EventArgs) Handles Chk検討点手動編集.CheckedChanged
    'SYNTAX     : CheckBox7_CheckedChanged()
    'IN         : 
    'OUT        : 
    'Description: 検討点手動編集チェック時の表示設定
    '****************************************************************************
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk検討点手動編集.CheckedChanged

        ' KPSw follows the checkbox, and DataFlg is set only when KPSw actually changes. A
        ' repeated event with the same state marks nothing.
        If sender.checked = True Then
            Btn検討点編集海.Enabled = True
            Btn検討点編集陸.Enabled = True
            If KPSw = 0 Then
                KPSw = 1
                DataFlg = 1
            End If
        Else
            Btn検討点編集海.Enabled = False
            Btn検討点編集陸.Enabled = False
            If KPSw = 1 Then
                KPSw = 0
                DataFlg = 1
            End If
        End If

    End Sub

    '****************************************************************************
    'Name       : Private Sub Btn検討点編集海_Click(ByVal sender As System.Object,ByVal e As System.EventArgs)Handles Btn検討点編集陸.Click, Btn検討点編集海.Click
    'SYNTAX     : Btn検討点編集海_Click()
    'IN         : 
    'OUT        : 
    'Description:衝突力及び地震時以外の海側検討点データ(初期値：土圧作用点)を編集する。
    '入力が[手動]で「土圧作用点の編集」ボタンが[許可]されている場合にClickイベントが
    'チェックされる。
    '検討点編集ダイアログを[土圧作用点編集ダイアログ]として起動し衝突時以外の海側検討点データを
    '設定する。入力が[自動]の場合再計算する。
    '****************************************************************************
    Private Sub Btn検討点編集海_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn検討点編集海.Click, Btn検討点編集陸.Click

        '土圧作用点の編集ボタンがOKかチェック
        Dim FlgBlk As Integer = 0
        ' Edits are allowed only if at least one of the five Blk entries has a non-zero UseFlg.
        ' Otherwise the handler returns without showing the dialog.
        For i1 As Integer = 0 To 4
            If Blk(i1).UseFlg <> 0 Then FlgBlk = 1
        Next

        If FlgBlk = 0 Then Exit Sub
        '================================
        '検討点編集ダイアログを起動
        '================================
        frm土圧作用点編集Dlg.XPos = Me.Left + Me.Panel土圧.Left
        ' Centres the dialog vertically on the form. For Top 100, form Height 600 and dialog
        ' Height 200, YPos is 100+300-100=300.
        frm土圧作用点編集Dlg.YPos = CInt(Me.Top + Me.Height / 2 - frm土圧作用点編集Dlg.Height / 2) '土圧作用点編集ダイアログの表示位置

        ' The pressed button's name chooses the point: sea side uses KP(0).PA(0), and anything
        ' else uses land side KP(1).PA(0).
        If CStr(sender.name) = Btn検討点編集海.Name Then '海側
            frm土圧作用点編集Dlg.Title = "検討点編集 海側"
            frm土圧作用点編集Dlg.X = KP(0).PA(0).X
            frm土圧作用点編集Dlg.Y = KP(0).PA(0).Y
        Else
            frm土圧作用点編集Dlg.Title = "検討点編集 陸側"
            frm土圧作用点編集Dlg.X = KP(1).PA(0).X
            frm土圧作用点編集Dlg.Y = KP(1).PA(0).Y
        End If

        '================================
        '   検討点編集ダイアログ処理を開始
        '================================
        frm土圧作用点編集Dlg.ShowDialog()

        ' Only EndType 0 stores the result, converted to Single. RendoAction then moves the toe
        ' points to follow when linking is on. The picture is redrawn whether or not the dialog
        ' was accepted.
        If frm土圧作用点編集Dlg.EndType = 0 Then
            If CStr(sender.name) = Btn検討点編集海.Name Then '海側
                KP(0).PA(0).X = CSng(frm土圧作用点編集Dlg.X)
                KP(0).PA(0).Y = CSng(frm土圧作用点編集Dlg.Y)
            Else
                KP(1).PA(0).X = CSng(frm土圧作用点編集Dlg.X)
                KP(1).PA(0).Y = CSng(frm土圧作用点編集Dlg.Y)
            End If
            RendoAction()
        End If
        PicMain.Refresh()
    End Sub

    '****************************************************************************
    'Name       : Private Sub Btn前趾点後趾点編集_Click(ByVal sender As System.Object,ByVal e As System.EventArgs)Handles Btn前趾点編集.Click, Btn後趾点編集.Click
    'SYNTAX     : Btn前趾点後趾点編集_Click()
    'IN         : 
    'OUT        : 
    'Description: 後趾点及び前趾点を表示及び編集する。「連動ON」の時は、原点（後趾点座標）表示が出来ない
    '「連動ON」に設定出来る条件は、[衝突力]に値が無い、陸側の検討点と後趾点が同じである、海側の検討点及び後趾点のX,Y座標が同じである。
    '前面海側検討で「検討点(前面海側)の編集」ボタンを使用していない条件は、Btn衝突力ダイアログ表示_Click、Btn波圧等重量ダイアログ表示_Click、Radio検討名称_CheckedChanged、Radio土圧荷重_CheckedChanged、CheckBox6_CheckedChanged、CheckBox7_CheckedChanged、tabBokSyo_SelectedIndexChanged、でチェックしている。
    '[手動入力]の時は計算しない
    '****************************************************************************
    Private Sub Btn前趾点後趾点編集_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn前趾点編集.Click, Btn後趾点編集.Click

        '土圧作用点の編集ボタンがOKかチェック
        Dim FlgBlk As Integer = 0
        ' Same block-use gate as the study-point editor.
        For i1 As Integer = 0 To 4
            If Blk(i1).UseFlg <> 0 Then FlgBlk = 1
        Next

        If FlgBlk = 0 Then Exit Sub

        '================================
        '検討点編集ダイアログを起動
        '================================
        frm土圧作用点編集Dlg.XPos = Me.Left + Me.Panel土圧.Left
        frm土圧作用点編集Dlg.YPos = CInt(Me.Top + Me.Height / 2 - frm土圧作用点編集Dlg.Height / 2) '土圧作用点編集ダイアログの表示位置

        ' Front toe Yo.PZen is edited for Btn前趾点編集, and rear toe Yo.PKou for the other button.
        If CStr(sender.name) = Btn前趾点編集.Name Then '前趾点(海側)
            frm土圧作用点編集Dlg.Title = "前趾点編集"
            frm土圧作用点編集Dlg.X = Yo.PZen.X
            frm土圧作用点編集Dlg.Y = Yo.PZen.Y
        Else '後趾点
            frm土圧作用点編集Dlg.Title = "後趾点編集"
            frm土圧作用点編集Dlg.X = Yo.PKou.X
            frm土圧作用点編集Dlg.Y = Yo.PKou.Y
        End If

        '================================
        '   検討点編集ダイアログ処理を開始
        '================================
        frm土圧作用点編集Dlg.ShowDialog()

        If frm土圧作用点編集Dlg.EndType = 0 Then
            If CStr(sender.name) = Btn前趾点編集.Name Then '前趾点(海側)
                Yo.PZen.X = CSng(frm土圧作用点編集Dlg.X)
                Yo.PZen.Y = CSng(frm土圧作用点編集Dlg.Y)
            Else '後趾点
                Yo.PKou.X = CSng(frm土圧作用点編集Dlg.X)
                Yo.PKou.Y = CSng(frm土圧作用点編集Dlg.Y)
            End If
            ' Unlike the study-point editor, an accepted toe edit marks the data changed.
            DataFlg = 1
        End If
        PicMain.Refresh()
    End Sub

    'その他の設定タブ************************************************************************

    '****************************************************************************
    'Name       : Private Sub RadioYoSiki0_Click(ByVal sender As System.Object,ByVal e As System.EventArgs) Handles RadioYoSiki0.Click, RadioYoSiki1.Click, RadioYoSiki2.Click
    'SYNTAX     : RadioYoSiki0_Click()
    'IN         : 
    'OUT        : 
    'Description: 揚圧力式・根入れ前面掘込み幅タブ。掘込み幅入力及び判定を表示変更する
    '****************************************************************************
    Private Sub RadioYoSiki0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioYoSiki0.Click, RadioYoSiki1.Click, RadioYoSiki2.Click
        Dim RB1 As RadioButton

        RB1 = CType(sender, RadioButton)
        ' Options 0 and 2 disable the sea-side and land-side excavation width inputs, and option 1
        ' enables them.
        If RB1.Name = RadioYoSiki0.Name Or RB1.Name = RadioYoSiki2.Name Then
            TxtYoDPUmi.Enabled = False
            TxtYoDPRiku.Enabled = False
        Else
            TxtYoDPUmi.Enabled = True
            TxtYoDPRiku.Enabled = True
        End If
    End Sub

    '****************************************************************************
    'Name       : Private Sub Radio連動0_Click(ByVal sender As System.Object,ByVal e As System.EventArgs) Handles Radio連動0.Click, Radio連動1.Click
    'SYNTAX     : Radio連動0_Click()
    'IN         : 
    'OUT        : 
    'Description: 連動設定変更時に、検討点手動編集、原点前趾点後趾点を変更する
    '連動設定の条件は、前面海側検討で「検討点(前面海側)の編集」ボタンを使用していない
    '  [Btn検討点編集海_Click/Btn検討点編集陸_Click]
    '****************************************************************************
    Private Sub Radio連動0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio連動0.Click, Radio連動1.Click
        Dim RB1 As RadioButton

        RB1 = CType(sender, RadioButton)
        ' Selecting Radio連動0 disables manual toe editing and calls RendoAction. RendoAction moves
        ' the points only when Yo.Rendo is 0, a value this handler does not set.
        If RB1.Name = Radio連動0.Name Then '「原点前趾点後趾点を変更する」をラジオボタンで選択
            Btn前趾点編集.Enabled = False
            Btn後趾点編集.Enabled = False
            RendoAction()
            PicMain.Refresh()
        Else
            Btn前趾点編集.Enabled = True
            Btn後趾点編集.Enabled = True
        End If
    End Sub

    '****************************************************************************
    'Name       : Public Sub RendoAction()
    'SYNTAX     : RendoAction()
    'IN         : 
    'OUT        : 
    'Description: 前趾点後趾点の連動のアクション
    '****************************************************************************
    Public Sub RendoAction()
        ' With linking on, the front toe copies the sea-side study point and the rear toe copies
        ' the land-side one. The labels use three decimals, so X 1.5 shows as 1.500.
        If Yo.Rendo = 0 Then '連動ONの場合は再配置
            Yo.PZen.X = KP(0).PA(0).X
            Yo.PZen.Y = KP(0).PA(0).Y
            Yo.PKou.X = KP(1).PA(0).X
            Yo.PKou.Y = KP(1).PA(0).Y
            Lbl前趾点.Text = "前趾点  (" & Format(Yo.PZen.X, "0.000") & "，" & Format(Yo.PZen.Y, "0.000") & ")"
            Lbl後趾点.Text = "後趾点  (" & Format(Yo.PKou.X, "0.000") & "，" & Format(Yo.PKou.Y, "0.000") & ")"
        End If
    End Sub

    '****************************************************************************
    'Name       : Private Sub Btn揚圧力の低減_CheckedChanged(ByVal sender As System.Object,ByVal e As System.EventArgs)Handles RadioYoTeigenOn.CheckedChanged, RadioYoTeigenOff.CheckedChanged
    'SYNTAX     : Btn揚圧力の低減_CheckedChanged()
    'IN         : 
    'OUT        : 
    'Description: 
    '****************************************************************************
    Private Sub Btn揚圧力の低減_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioYoTeigenOn.CheckedChanged, RadioYoTeigenOff.CheckedChanged
        揚圧力低減RadioButtonChangedAction(CType(sender, RadioButton))
    End Sub


    ''' <summary>
    ''' Decides by the radio's name alone, not its Checked state: the Off button disables the count
    ''' input and any other button enables it.
    ''' </summary>
    Public Sub 揚圧力低減RadioButtonChangedAction(ByVal WRadio As RadioButton)
        If WRadio.Name = RadioYoTeigenOff.Name Then
            TxtYoTeigenN.Enabled = False
        Else
            TxtYoTeigenN.Enabled = True
        End If
    End Sub

    '****************************************************************************
    'Name       : Private Sub Btn部分係数詳細杭式_Click(ByVal sender As System.Object,ByVal e As System.EventArgs)Handles Btn部分係数詳細杭式.Click
    'SYNTAX     : Btn部分係数詳細杭式_Click()
    'IN         : 
    'OUT        : 
    'Description:
    '****************************************************************************
    Private Sub Btn部分係数詳細杭式_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn部分係数詳細杭式.Click
        ' Same DataFlg and GetValue order as the gravity coefficient dialog, before the pile-type
        ' dialog opens.
        If DataFlg = 0 Then
            DataFlg = GetValue(1)
        End If
        Call GetValue(0)
        frm部分係数メイン杭式.ShowDialog()
    End Sub

    '****************************************************************************
    'Name       : Private Sub Make_Grid_他外力分布(ByVal Grid As AEC_GRID)
    'SYNTAX     : Make_Grid_他外力分布(Grid)
    'IN         : AEC_GRID Grid
    'OUT        : None
    'Description: データ入力グリッド作成
    '                       他外力分布
    '                       
    '           Grid.Tag="Table3"
    '             Column[0] 位置(m)
    '             Column[1]　作用宇力(kN/m2)
    '           
    'Argument   : 
    '             ByVal Grid As AEC_GRID          AEC_GRIDオブジェクト名
    '****************************************************************************
    Private Sub Make_Grid_他外力分布(ByVal Grid As AEC_GRID)
        ' The grid is built with two columns and ten rows. Its size is computed from the headers,
        ' widths and heights set below.
        Dim RowHeisAll, ColWisAll As Single
        Dim i As Integer

        ' Set while the grid is being configured and cleared at the end, so code that checks it
        ' can tell setup from user editing.
        mb_GridSetSw = True
        'グリッドのセル数、タイトル、サイズ
        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.ColumnCount = 2 '列数
        Grid.RowCount = 10 '行数
        Grid.ColumnHeadersHeight = 12 '列行のタイトル高さ
        Grid.ColumnHeadersVisible = False '列行のタイトル非表示
        Grid.RowHeadersWidth = 41 '行番号列幅

        'Grid幅 = 左端列幅
        'Grid高さ=上端行高さ　
        'Grid幅 = Grid幅 + 全列幅, Grid高さ=Grid高さ+全行高さ　して算出
        ColWisAll = Grid.RowHeadersWidth
        ' Starts at 1 instead of the header height because column headers are hidden. That gives
        ' width 41+52×2+2=147 and height 1+18×10+2=183.
        RowHeisAll = 1.0
        '列幅、行高、タイトル設定
        Grid.Columns(0).HeaderText = "位置(m)"
        Grid.Columns(1).HeaderText = "作用力(kN/m2)"

        '行高さ
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 18
        Next
        '列幅
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 52
        Next
        '全列幅を加算
        ColWisAll = ColWisAll + Grid.Columns(0).Width * Grid.ColumnCount '全列幅加算
        '全行高さを加算
        RowHeisAll = RowHeisAll + Grid.Rows(0).Height * Grid.RowCount '全列高さ加算
        'サイズ設定
        Grid.Width = CInt(ColWisAll + 2.0!) 'グリッド幅
        Grid.Height = CInt(RowHeisAll + 2.0!) 'グリッド高さ
        Grid.TopLeftHeaderCell.Value = "No" '左端上部セル文字
        Grid.AEC_LineNoFlag = True '行ヘッダー行番号スイッチ 
        Grid.AEC_LineMenuFlag = True '行ヘッダーメニュースイッチ 
        Grid.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(255, 208, 255, 255)

        '6/17.桁数を0.000形式に設定。
        For i = 0 To Grid.ColumnCount - 1
            ' Each column shows values to three decimals, so 2 displays as 2.000.
            Grid.Set_KetaMoji(i, "#0.000", True)
        Next

        Grid.AEC_LineNoFlag = True
        '4/26 VbNo17
        Grid.AEC_EnterFlg = True
        '4/26 VbNo17
        Grid.StandardTab = True

        'Rh21.03.01
        Grid.CurrentCell = Grid.Item(0, 0)
        ' The first cell is made current, then its selection and the row's selection are cleared,
        ' so the new grid opens with nothing highlighted.
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

        mb_GridSetSw = False
    End Sub

End Class
