' Handles the main window's menu and toolbar commands: running the design calculation, showing and
' printing results, new, open, save, recent files, help and update links, and closing with logout.
' The calculation handler is a fixed pipeline: read and recheck the input, clear old report and
' result files in Kyo_PATH, prepare pile data when KisoPtn is 1, write A_DATA.CAL, run the
' calculation dialog, then on success read A_KEKKA.CAL and, in the pile case, run Pil_Create.exe
' per enabled case and print each report section. Enabled cases are the Kento entries 0 to 9 whose
' Sw is nonzero, and every per-case loop here tests that same flag. Several handlers move the
' current drive and directory to Kyo_PATH because later Dir, Kill and relative file names depend
' on it. An IO.SaveCheck result of 2 cancels new, open, recent-file open and window closing alike.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "計算実行"
    ''' <summary>
    ''' Runs the whole calculation and report chain; any step that returns -1 or nonzero ends the
    ''' handler at once, leaving whatever files were already written and skipping the final warning
    ''' message.
    ''' </summary>
    Private Sub 計算帳票作成ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click, 計算帳票作成ToolStripMenuItem.Click
        Dim K As Integer, St As Integer, C As Integer, Dan As Integer, c1 As Integer
        Dim KtHeiBf As Kyo構造体.KuiDanmenPara, msg As Integer, rslt As Integer
        Dim PilProc As System.Diagnostics.Process
        Dim PilExitCode As Integer


#Region "初期化処理"
        ' CWMsg is cleared first so the warning box at the end shows only warnings gathered during
        ' this run.
        CWMsg = ""                      '警告メッセージ
        ' GetValue(1) runs only while DataFlg is still 0, and its result becomes the new DataFlg;
        ' loading a case file in Button22_Click sets DataFlg to 1, so this step is then skipped.
        If DataFlg = 0 Then
            DataFlg = GetValue(1)       '１：データ入力処理
        End If

#End Region

#Region "エラーメッセージ排除"
        GetValue(0)                     '０：データ入力処理
        SetValue()                      'データ表示処理
        Getα()
#End Region

#Region "データチェック"
        ' The three checks run in order and each returns -1 to stop the run; ChkBlk fails when
        ' none of Blk(0) to Blk(4) has UseFlg set.
        If ChkBlk() = -1 Then Exit Sub  'ブロックがない場合はエラー
        If ChkErrorData() = -1 Then Exit Sub
        If ChkWarningData() = -1 Then Exit Sub
#End Region

#Region "前処理"
        ' Dir and Kill below use relative wildcards, so they act on Kyo_PATH only because of this
        ' change of directory.
        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)

        ' Dir returns an empty string when nothing matches; Kill is reached only when at least one
        ' file matches, since Kill with an unmatched pattern raises an error. Clearing these stops
        ' reports and result files from an earlier run mixing with this one.
        If Dir("*.PDT") = "" Then
        Else
            Kill("*.PDT")               '帳票ファイル削除
        End If

        If Dir("A_MSVResult*.csv") = "" Then
        Else
            Kill("A_MSVResult*.csv")    'MSV計算結果ファイル削除
        End If

        If Dir("A_PilResult*.csv") = "" Then
        Else
            Kill("A_PilResult*.csv")    'Pil計算結果ファイル削除
        End If

        ' Same pair, in the same order, as after opening or creating a file: the min/max pass
        ' comes before the scale step.
        Mk_Dan_xyminmax(0)              '断面表示 X,Y最大最小取得
        Mk_Dan_scl()                    '断面表示スケール処理
#End Region

#Region "杭式－検討ケース毎の杭頭外力変換と断面諸量設定"

        ' Pile preparation runs only for KisoPtn 1; the result stage treats KisoPtn 0 as the
        ' gravity type and any other value as the pile type.
        If Jo.KisoPtn = 1 Then

            For K = 0 To Kui.RetuN - 1

                ' Each pile row K is processed for Dan 0 to 2, but only where Get_Jou(Dan) is not
                ' negative; SetFusyoku_Cal(K) therefore runs once per accepted Dan, not once per
                ' row. A -1 from Soubunkatu aborts the run.
                For Dan = 0 To 2
                    If Get_Jou(Dan) >= 0 Then
                        Call SetDositu_Cal(K, Dan)            '土質の処理
                        Call SetFusyoku_Cal(K)           '付属物荷重の処理
                        If Soubunkatu(K, Dan) = -1 Then
                            Exit Sub
                        End If                            '層分割
                    End If
                Next
            Next K

            For C1 = 0 To Kui.RetuN - 1
                ' Rows with KuiChou above 2.9999 get pitch 1.0 and shorter ones 0.1; the slightly
                ' low threshold makes a stored 3.0 that is really 2.99999 still take 1.0, while
                ' 2.5 takes 0.1.
                If Kui.KuiChou(C1) > 2.9999 Then
                    Kui.MHyouPitch(C1) = 1.0#
                Else
                    Kui.MHyouPitch(C1) = 0.1
                End If
            Next C1

            If ChkKuiSyogen() = -1 Then Exit Sub


#Region "付属データの初期化"
            ' Resets all 10 by 21 Q entries and the 10 PdwHosoku entries before the per-case copy
            ' below.
            For C = 0 To 9 '吊上げ用の一般化力初期化
                For K = 0 To 20
                    Q(C, K).ini()
                Next K
                PdwHosoku(C).ini()
            Next C
#End Region

            ' For each enabled case St, each pile row C1 gets two copies: Dan 0 from KuiDanmenFBf
            ' and Dan 1 from KuiDanmenFAf, both taken at the case's Jou index. KtHeiBf is
            ' re-initialised with the source's SouN before each Copy, and the target is
            ' initialised with the buffer's SouN before its own Copy.
            For St = 0 To 9
                If Kento(St).Sw <> 0 Then
                    For C1 = 0 To Kui.RetuN - 1
                        For Dan = 0 To 1
                            If Dan = 0 Then
                                KtHeiBf.ini(KuiDanmenFBf(C1, Kento(St).Jou).SouN)
                                KtHeiBf.Copy(KuiDanmenFBf(C1, Kento(St).Jou))
                            Else
                                KtHeiBf.ini(KuiDanmenFAf(C1, Kento(St).Jou).SouN)
                                KtHeiBf.Copy(KuiDanmenFAf(C1, Kento(St).Jou))
                            End If
                            KuiDanmenCal(St, C1, Dan).ini(KtHeiBf.SouN)
                            KuiDanmenCal(St, C1, Dan).Copy(KtHeiBf)
                        Next Dan
                    Next C1
                End If
            Next St

            KT_Cal.ini()            '変換杭基本構造データを初期化
        End If
#End Region

#Region "外力VCファイル作成処理"
        ' The input file is written before the calculation dialog opens, so the dialog works from
        ' the data checked above.
        Call IO.Write_VC外力File(Kyo_PATH & "\A_DATA.CAL")
#End Region

#Region "計算実行処理"
        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)
        ' EndType set by this dialog chooses the branch below: 0, 1 or 2.
        frmCalNow.ShowDialog()

        Select Case frmCalNow.EndType

            Case 0                      '計算成功
                ' Every result step depends on A_KEKKA.CAL; when it is missing after a success
                ' code, nothing is shown and no check sheet is written.
                If System.IO.File.Exists(Kyo_PATH & "\A_KEKKA.CAL") = True Then
                    If Jo.KisoPtn = 0 Then
                        frm結果表示重力式.ShowDialog()
                        frm結果表示重力式.Dispose()
                    Else
                        '杭式結果の変数にデータを読み込み
                        rslt = IO.Read_CFile_杭式(Kyo_PATH & "\A_KEKKA.CAL")
                        ' A -1 from the reader ends the run before any hand-calculation file is
                        ' created.
                        If rslt = -1 Then Exit Sub  '読み込みエラー

#Region "手計算結果ファイルの作成"

                        ' Entries are filled only for enabled cases; the Pil_Create and read loops
                        ' below test the same Sw flag, so they only use filled entries. For case
                        ' 3, for example, the names are A_MSVResult3.csv and A_PilResult3.csv.
                        Dim MSVresult(9) As String, PilResult(9) As String
                        For K = 0 To 9
                            If Kento(K).Sw <> 0 Then
                                MSVresult(K) = "A_MSVResult" & K & ".csv"
                                PilResult(K) = "A_PilResult" & K & ".csv"
                                IO.Write_MSVFile(K, Jo.Kento方法, MSVresult(K), _
                                                 Kento(K).KuiV(0), Kento(K).KuiH(0), Kento(K).KuiM(0), _
                                                 Kento(K).KuiV(1), Kento(K).KuiH(1), Kento(K).KuiM(1))
                            End If
                        Next K
#End Region

#Region "鋼管杭座屈計算プロセス"
                        For St = 0 To 9
                            If Kento(St).Sw <> 0 Then
                                ' Pil_Create.exe runs once per enabled case, one at a time. Each
                                ' result file must exist before the read loop below. A nonzero exit
                                ' code shows a message and ends the run.
                                PilProc = System.Diagnostics.Process.Start(Kyo_PATH & "\Pil_Create.exe", MSVresult(St) & " " & PilResult(St))

                                ' Polls every 10 ms until the child exits; the handle is closed
                                ' and disposed before the exit-code test, so it is released on
                                ' both the error and the success path.
                                Do While True
                                    If PilProc.HasExited = True Then
                                        PilExitCode = PilProc.ExitCode
                                        If PilExitCode <> 0 Then
                                            MsgBox("ExitCode = " & PilExitCode & " [Pil_Create.exe異常終了]")
                                        End If
                                        PilProc.Close()
                                        PilProc.Dispose()
                                        If PilExitCode <> 0 Then
                                            Exit Sub
                                        End If
                                        ' Leaves the polling loop only, so the next enabled case
                                        ' starts after this one has finished.
                                        Exit Do
                                    Else
                                        'SleepしないとCPUの100％使用が継続
                                        Sleep(10)
                                    End If
                                Loop
                            End If
                        Next St
#End Region

#Region "座屈Ｐｉｌ計算結果の読込処理"
                        For K = 0 To 9
                            If Kento(K).Sw <> 0 Then
                                ' Results are read only after every Pil_Create run has finished;
                                ' any -1 from a read stops the run.
                                If IO.Read_PilResult(K, PilResult(K)) = -1 Then
                                    Exit Sub
                                End If
                            End If
                        Next K
#End Region

#Region "鋼管杭（ＣＳ）チャン杭（１５ｋ），変位法計算結果から杭の変位，応力，杭頭抵抗外力を整理"
                        '鋼管杭，チャン杭（１５ｋ），変位法計算いずれの場合も　杭の計算モデルは共通

                        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Then
                            '鋼管杭（ＣＳ），Ｃ型，Ｓ型
                            For St = 0 To 1
                                ' Runs for St 0 and 1 only, and only when KentoPtn is 3 or 4;
                                ' KentoPtn 2 has no step here.
                                Call cal_kokn(St)
                                Call nkr_kokn(St)
                            Next St
                        ElseIf Kui.KentoPtn = 2 Then
                            'チャン杭（１５ｋ）
                            '現状，P-Y曲線を用いた弾塑性解析
                        End If
#End Region

#Region "検討ケース毎の杭算定Ｓ（Ｃｈ）オス型"

                        ' KentoPtn picks one print routine: 3 or 4 the CS routine, 2 the チャン
                        ' routine, 0 or 1 the 変位フレーム routine; any other value prints nothing here.
                        If Kui.KentoPtn = 3 Or Kui.KentoPtn = 4 Then
                            PrnCSチャン.Prn検討ケース毎の算定CS()
                        ElseIf Kui.KentoPtn = 2 Then
                            PrnCSチャン.Prn検討ケース毎の算定チャン()
                        ElseIf Kui.KentoPtn = 0 Or Kui.KentoPtn = 1 Then
                            Prn変位フレーム.Prn検討ケース毎の算定変位フレーム()
                        End If
#End Region

#Region "支持力計算"
                        ' The SijiSw entry is selected by KisoPtn; a nonzero return from Cal支持力
                        ' ends the run before Prn支持力.
                        If Jo.SijiSw(Jo.KisoPtn) = 1 Then   '支持力に関する指示がある場合
                            If Cal支持力() <> 0 Then
                                Exit Sub    'ｴﾗｰがあったらExit
                            End If
                            Prn支持力()
                        End If
#End Region

#Region "杭頭部結合計算　"
                        ' The calculation always runs and can abort the run; its report is printed
                        ' only when KT_RootSw is 1.
                        If Prn杭頭部の結合計算.Cal杭頭部() <> 0 Then
                            Exit Sub
                        End If
                        If Kui.KT_RootSw = 1 Then
                            Prn杭頭部の結合計算.Prn杭頭部()
                        End If
#End Region

#Region "杭一覧・結果一覧作成"
                        PrnKui.PrnKui結果一覧()
#End Region

#Region "結果表示"
                        ' The result dialog is disposed after closing, so each showing starts from
                        ' a new instance.
                        frm結果表示杭式.ShowDialog()
                        frm結果表示杭式.Dispose()
#End Region
                    End If

                    ' Written after both the gravity and the pile result paths, but only when the
                    ' success branch found A_KEKKA.CAL.
                    Call PrnCheckSheet.WriteCheckSheet()   'チェックシート作成

                End If
            Case 1                      '計算不調

#Region "不調時結果表示"
                ' On a poor finish, whatever A_KEKKA.CAL exists is shown without the pile
                ' post-processing, Pil_Create runs or report printing.
                If System.IO.File.Exists(Kyo_PATH & "\A_KEKKA.CAL") = True Then
                    If Jo.KisoPtn = 0 Then
                        frm結果表示重力式.ShowDialog()
                        frm結果表示重力式.Dispose()
                    Else
                        frm結果表示杭式.ShowDialog()
                        frm結果表示杭式.Dispose()
                    End If
                End If
#End Region

            Case 2                      '利用者キャンセル
                ' Deleting the result on cancel makes 結果表示 report that there is no result instead
                ' of showing an earlier one.
                If System.IO.File.Exists(Kyo_PATH & "\A_KEKKA.CAL") = True Then
                    Kill(Kyo_PATH & "\A_KEKKA.CAL")
                End If
        End Select

        ' Disposed after every EndType branch, so the next run opens a new dialog.
        frmCalNow.Dispose()
#End Region

#Region "終了処理"


        '******************************************警告******************************************
        If CWMsg <> "" Then
            ' MsgBox's result is converted to Integer and stored in msg.
            msg = CType(MsgBox(CWMsg & vbCrLf & "帳票を確認してください", MsgBoxStyle.Exclamation, "確認"), Integer)
        End If
        '****************************************************************************************
#End Region
    End Sub


    Private Sub 結果表示ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 結果表示ToolStripMenuItem.Click
        ' Shows the last saved result of either type, chosen by the current KisoPtn, without
        ' rerunning the calculation.
        If System.IO.File.Exists(Kyo_PATH & "\A_KEKKA.CAL") = True Then
            If Jo.KisoPtn = 0 Then
                frm結果表示重力式.ShowDialog()
                frm結果表示重力式.Dispose()
            Else
                frm結果表示杭式.ShowDialog()
                frm結果表示杭式.Dispose()
            End If

        Else
            MsgBox("表示する計算結果がありません", MsgBoxStyle.Information, "確認")
            Exit Sub
        End If
    End Sub

    Private Sub 新規作成NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新規作成NToolStripMenuItem.Click, ToolStripButton1.Click
        '新規ファイルを作成
        If IO.SaveCheck() = 2 Then Exit Sub

        Me.Text = My.Application.Info.Title & " - 無題"

        '壁体図の初期化
        zx_min = Me.PicMain.ClientRectangle.Left
        zx_max = Me.PicMain.ClientRectangle.Width
        zy_min = Me.PicMain.ClientRectangle.Top
        zy_max = Me.PicMain.ClientRectangle.Height


        Call Syokika()
        Call Mk_Dan_xyminmax(0)
        Call Mk_Dan_scl()
        ' Mode 0 with the fixed 組合せ.ini path, the same file that Button24_Click overwrites with
        ' the current combination.
        IO.Open_検討ケースFile(0, Kyo_PATH + "\組合せ.ini") '前面点と動点の設定(既定値でファイル作成)

        Call SetValue()                         'データ表示処理
        ToolStrip2ClickAction(TabControl設計)

    End Sub

    Private Sub 開くOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くOToolStripMenuItem.Click, ToolStripButton2.Click
        '既存ファイルを開く

        'データチェック
        If IO.SaveCheck() = 2 Then Exit Sub

        ' A nonzero return from Open_DFile, with mode 0 and no path, leaves the current data and
        ' display as they are.
        If IO.Open_DFile(0, "") <> 0 Then Exit Sub

        Mk_Dan_xyminmax(0)                              '断面表示 X,Y最大最小取得
        Mk_Dan_scl()                                    '断面表示スケール処理

        ' Refresh is needed so PicMain repaints with the new extents and scale.
        Call PicMain.Refresh()                          '中の壁，付属物の表示処理

        ToolStrip2ClickAction(TabControl壁体)

    End Sub


    Private Sub 上書き保存SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上書き保存SToolStripMenuItem.Click, ToolStripButton3.Click
        '上書き保存
        IO.File_Save()
    End Sub

    Private Sub 名前を付けて保存AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 名前を付けて保存AToolStripMenuItem.Click
        '名前を付けて保存
        IO.SaveAs_DFile()                          'ファイル保存
    End Sub


    Private Sub 帳票印刷PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帳票印刷PToolStripMenuItem.Click, ToolStripButton5.Click
        ' Input is reread as in the calculation run, so the displayed values are current before
        ' the viewer starts.
        If DataFlg = 0 Then
            DataFlg = GetValue(1)       '１：データ入力処理
        End If

#Region "エラーメッセージ排除"
        GetValue(0)                     '０：データ入力処理
        SetValue()                      'データ表示

        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)

        ' The .PDT reports are created by the print routines of a calculation run and deleted at
        ' its start; none means nothing has been printed since.
        If Dir("*.PDT") = "" Then
            MsgBox("表示する帳票がありません", MsgBoxStyle.Information, "確認")
            Exit Sub
        End If

        Dim ViewProc As System.Diagnostics.Process
        ' The handler polls every 10 ms and does not return until the viewer exits.
        ViewProc = System.Diagnostics.Process.Start(Kyo_PATH & "\VIEWAEC2.EXE", "/NotEdit /PDTOPEN")      '帳票印刷を起動する(viewaec)

        Do While True
            If ViewProc.HasExited Then
                ViewProc.Close()       'Viewaec終了
                ViewProc.Dispose()     'リソース開放
                Exit Do
            Else
                Sleep(10)
            End If
        Loop
#End Region
    End Sub

    Private Sub MenuItem_RecentFile01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click, MenuItem_RecentFile03.Click, MenuItem_RecentFile04.Click, MenuItem_RecentFile05.Click
        ' The list index comes from the sender's name after its first 19 characters:
        ' MenuItem_RecentFile01 gives "01", so lNum is 0; MenuItem_RecentFile05 gives lNum 4.
        Dim lNum As Integer = CInt(Val(Mid(sender.name, 20)) - 1)

        If System.IO.File.Exists(RecentFile(lNum).Text) = False Then    'ファイルがない場合
            MsgBox(RecentFile(lNum).Text & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            ' The missing entry's key is removed and keys lNum+1 to 4 move down one place; with
            ' lNum 1, RecentFile2 becomes RecentFile1, 3 becomes 2 and 4 becomes 3. An empty key
            ' is skipped rather than moved, so a gap after it stays.
            DeleteSetting("WKYOX1", "Recent Files", "RecentFile" & lNum)
            Dim sTemp As String
            Dim k As Integer
            For k = lNum + 1 To 4
                sTemp = GetSetting("WKYOX1", "Recent Files", "RecentFile" & k, "")
                If sTemp <> "" Then
                    SaveSetting("WKYOX1", "Recent Files", "RecentFile" & k - 1, sTemp)
                    DeleteSetting("WKYOX1", "Recent Files", "RecentFile" & k)
                End If
            Next
            Call GetRecentFile()                    '最近使用したﾌｧｲﾙリストの再読込
        Else
            If IO.SaveCheck() = 2 Then Exit Sub

            ' Mode 1 with the stored path; a nonzero return leaves the current data in place.
            If IO.Open_DFile(1, RecentFile(lNum).Text) <> 0 Then Exit Sub

            Mk_Dan_xyminmax(0)                              '断面表示 X,Y最大最小取得
            Mk_Dan_scl()                                    '断面表示スケール処理


            Call PicMain.Refresh()                          '中の壁，付属物の表示処理

            ToolStrip2ClickAction(TabControl壁体)

        End If


    End Sub

    Private Sub システムの終了XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles システムの終了XToolStripMenuItem.Click
        '終了する
        Me.Close()
    End Sub


    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The version-check flag toggled in the menu is saved only here, at close.
        SaveSetting("WKYOX1", "Settings", "VerCheckFlag", g_VerCheckFlag) 'Set up entry in Windows Registry.
        Call GetRecentFile()  '最近使用したファイルが４個以上ある場合該当するキーを削除する

        ' NetMode 1 or 2 always logs out through funLogout; NetMode 3 or 4 logs out through
        ' g_WebLicense only when SP_MODE is above 0. The return value is stored back into SP_MODE
        ' in both cases.
        If NetMode = 1 Or NetMode = 2 Then
            SP_MODE = funLogout(NetMode)
        ElseIf NetMode = 3 Or NetMode = 4 Then
            If SP_MODE > 0 Then
                If NetMode = 3 Then
                    SP_MODE = g_WebLicense.logout(91, "WKYJ1", Srial_No, g_UserID, g_UserPass, g_UserName)
                Else
                    SP_MODE = g_WebLicense.logout(89, "WKYK1", Srial_No, g_UserID, g_UserPass, g_UserName)
                End If
            End If
        End If

    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim result As Integer

        result = CInt(IO.SaveCheck())
        ' Cancelling here keeps the window open, so FormClosed and its logout do not run.
        If result = 2 Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If

    End Sub
#End Region

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        '検討ケースの組み合わせを読み込む

        If IO.Open_検討ケースFile(1, "") <> 0 Then Exit Sub     'ファイルが指定されない場合    
        Call SetValue()     'データ表示処理
        ' Setting DataFlg to 1 makes the calculation and print handlers skip their GetValue(1)
        ' step.
        DataFlg = 1


    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click

        '検討ケースの組み合わせを別名保存
        IO.SaveAs_検討ケースFile()
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        '検討ケースの組み合わせを既定値にする
        Dim yourReply As Integer
        yourReply = CInt(MsgBox("現在の検討ケース組合せを既定値にします。よろしいですか？", MsgBoxStyle.YesNo, "確認"))
        ' 6 is the value MsgBox returns for Yes; any other answer leaves 組合せ.ini unchanged.
        If yourReply = 6 Then
            Call IO.Write_DFile(Kyo_PATH & "\組合せ.ini", 1)
        End If
    End Sub

    ''' <summary>
    ''' Chooses between two graph images by RadioButton27 and stretches the image to the box; the
    ''' handler below sets the same box's background, so whichever event fires last decides what is
    ''' shown.
    ''' </summary>
    Private Sub GroupBox27_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox2.MouseEnter, TextBox10.GotFocus, TextBox9.GotFocus, TextBox7.MouseEnter, TextBox7.GotFocus
        Dim img As Image
        If RadioButton27.Checked = True Then
            img = Image.FromFile(Kyo_PATH & "/Material/mngφグラフ漁港.png")
            SetBackgroundImage(Pic重力式支持力, img)
            Pic重力式支持力.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Else
            img = Image.FromFile(Kyo_PATH & "/Material/mngφグラフ港湾.png")
            SetBackgroundImage(Pic重力式支持力, img)
            Pic重力式支持力.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        End If
    End Sub

    ''' <summary>
    ''' Chooses the sand or clay image by RadioSasituDo and centres it rather than stretching it.
    ''' </summary>
    Private Sub TabPage支持層_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton支持.MouseDown, 支持層ToolStripMenuItem.MouseDown, TabControl支持.GotFocus, TabPage支持力重力式.MouseEnter, GroupSasituDo.MouseEnter, TextBox10.LostFocus, TextBox7.LostFocus, RadioSijiSiki1.Click, RadioSijiSiki0.Click, RadioSijiSiki2.Click
        Dim img As Image
        If RadioSasituDo.Checked = True Then
            img = Image.FromFile(Kyo_PATH & "/Material/mng支持力砂質土.png")
        Else
            img = Image.FromFile(Kyo_PATH & "/Material/mng支持力粘土層.png")
        End If

        SetBackgroundImage(Pic重力式支持力, img)
        Pic重力式支持力.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    End Sub

    Private Sub ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub 操作説明HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click, 操作説明HToolStripMenuItem.Click
        '使い方
        Dim FileToOpen As String = Kyo_PATH & "\胸壁操作説明.pdf"

        Try
            ' Starting a document path opens it in its associated application; any failure, such
            ' as a missing file, is shown as a message.
            System.Diagnostics.Process.Start(FileToOpen)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub 商品概説GToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 商品概説GToolStripMenuItem.Click
        '商品概説
        Dim FileToOpen As String = Kyo_PATH & "\胸壁商品概説.pdf"

        Try
            System.Diagnostics.Process.Start(FileToOpen)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub 更新履歴の確認ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 更新履歴の確認ToolStripMenuItem.Click
        Dim FileToOpen As String
        Dim sRead As String

        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)

        ' The first six lines are read and dropped; the seventh line is taken as the target to
        ' open.
        FileOpen(1, "AutoVerUp.inf", OpenMode.Input)
        sRead = LineInput(1)
        sRead = LineInput(1)    'Title=AutoVerUp
        sRead = LineInput(1)    'Version=4.00
        sRead = LineInput(1)    'HelpFile=URL
        sRead = LineInput(1)    'HelpTopicID=100

        '更新履歴URLの読み込み
        sRead = LineInput(1)
        '更新履歴URL
        FileToOpen = LineInput(1)
        FileClose(1)

        Try
            System.Diagnostics.Process.Start(FileToOpen)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub 最新バージョンの確認ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最新バージョンの確認ToolStripMenuItem.Click
        Dim rtn As Integer
        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)

        Dim VerUpProc As System.Diagnostics.Process
        VerUpProc = System.Diagnostics.Process.Start("AutoVerUp.exe", "/update")      'オートアップデートプログラムを起動する
        ' WaitForExit blocks until the updater has finished, so the exit code below is final.
        VerUpProc.WaitForExit()           'オートアップデートプログラムの計算を待つ

        rtn = VerUpProc.ExitCode         '整数が返る
        Select Case rtn
            ' 0 and any unlisted code end the handler; 259 falls through to the end of the
            ' handler.
            Case "0"              '0⇒アップデート成功・終了
                VerUpProc.Close()
                VerUpProc.Dispose()
                Exit Sub
            Case "259"            '259⇒アップデート不調　アップデートされていない場合もコード259が返ること！
                VerUpProc.Close()
                VerUpProc.Dispose()
            Case "3"              '3⇒アップデート成功・MyTimerでアプリケーションを終了する
                VerUpProc.Close()
                ' End terminates the application at once, without FormClosing or FormClosed, so
                ' the flag save and logout in those handlers do not run on this path.
                VerUpProc.Dispose()
                End
            Case Else
                VerUpProc.Close()
                VerUpProc.Dispose()
                Exit Sub
        End Select
    End Sub
    Private Sub 起動時に最新バージョンをチェックToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 起動時に最新バージョンをチェックToolStripMenuItem.Click
        ' Flips the flag and mirrors it in the menu check mark; it is saved to settings when the
        ' form closes.
        If g_VerCheckFlag Then
            g_VerCheckFlag = False
        Else
            g_VerCheckFlag = True
        End If
        起動時に最新バージョンをチェックToolStripMenuItem.Checked = g_VerCheckFlag
    End Sub

    ''' <summary>
    ''' Returns 0 when at least one of Blk(0) to Blk(4) has UseFlg set; otherwise it shows the error
    ''' and returns -1, which the calculation handler uses to stop.
    ''' </summary>
    Private Function ChkBlk()
        Dim K As Integer, SW As Integer, Errmsg As String = ""

        SW = 0
        For K = 0 To 4
            If Blk(K).UseFlg Then
                SW = 1
            End If
        Next K

        If SW = 0 Then
            Errmsg = Errmsg & "ブロックが未登録です" & vbCrLf
            Errmsg = Errmsg & "ブロックを登録してください：【壁体構成】－【壁体形状】" & vbCrLf
        End If

        If Errmsg <> "" Then
            MsgBox(Errmsg & vbCrLf & "データを確認してください！", MsgBoxStyle.Critical, "データエラー")
            ChkBlk = -1
            Exit Function                           'エラーの場合，読み込み中止
        End If
        ChkBlk = 0
    End Function

End Class
