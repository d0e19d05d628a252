''' <summary>
''' Holds the program-wide state shared by the calculation and display code: Win32 declarations,
''' version numbers, paths, conditions, ten check cases, partial-factor tables, blocks and range
''' settings. Syokika returns this state to the defaults for new data. It switches the current
''' directory to Kyo_PATH and deletes the work files there, then sets version numbers and switches.
''' It also fills each partial-factor array from its declared bounds and calls ini on the shared
''' structures. Kyo_PATH must be set before Syokika is called, because the directory change and file
''' deletion depend on it.
''' </summary>
Module Hensu


    ''' <summary>
    ''' Win32 access right passed as dwDesiredAccess to OpenProcess, to get a handle that
    ''' GetExitCodeProcess can query.
    ''' </summary>
    Public Const PROCESS_QUERY_INFORMATION = 1024
    Public Declare Function GetExitCodeProcess Lib "kernel32" _
(ByVal hProcess As Long, lpExitCode As Long) As Long

    Public Declare Function OpenProcess Lib "kernel32" _
        (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, _
         ByVal dwProcessId As Integer) As Long


    Public Declare Function GetDesktopWindow Lib "user32" () As Integer

    ''' <summary>
    ''' Waits the given milliseconds (the kernel32 Sleep is not available under Mono).
    ''' </summary>
    Public Sub Sleep(ByVal dwMilliseconds As Integer)
        System.Threading.Thread.Sleep(dwMilliseconds)
    End Sub


    Public DGuideLineSw As Integer = 0
    ''' <summary>
    ''' New Double(40) gives 41 elements, indices 0 to 40; the same upper-bound rule sizes every
    ''' array in this module.
    ''' </summary>
    Public G_Nγ() As Double = New Double(40) {}
    Public G_Nq() As Double = New Double(40) {}

    Public DebugSw As Integer = 0
    Public KUP() As System.Drawing.PointF = New System.Drawing.PointF(1) {}

    Public mb_DispKntNo As Boolean = True           '検討ケース番号の表示フラグ

    Public Tekkinkei() As Integer = New Integer(20) {}

    Public SystemVer As String
    Public DFileVer As Integer
    Public 部分係数重力式FileVer As Integer
    Public 部分係数杭式FileVer As Integer

    Public KFileVer As Integer
    Public CFileVer As Integer


    'Kyoheki用---------------------------------------------------------------------
    Public Kyo_PATH As String
    Public Kyo_FILE As String
    Public Kyo_DATA_PATH As String

    Public GcImg(,) As Bitmap

    '選択中のブロック番号
    Public SelBlkNo As Integer

    '------------------------------------------------------------------------------

    Public CaseNoG As Integer

    Public TeimenB As Double
    Public ProSw As Integer
    Public DataFlg As Integer
    Public CWMsg As String
    ''' <summary>
    ''' Syokika calls ini only on the _Input arrays, not on the _Cal ones.
    ''' </summary>
    Public Fusyoku_Input(2) As FusyokuPara
    Public Fusyoku_Cal(2) As FusyokuPara                                'Ver6.6.0 追加
    Public Dositu_Input(2, 2) As DosituPara
    Public Dositu_Cal(2, 2) As DosituPara                               'Ver6.6.0 追加
    Public KuiDanmenFBf(2, 2) As KuiDanmenPara
    Public KuiDanmenFAf(2, 2) As KuiDanmenPara
    Public KuiDanmenCal(9, 2, 1) As KuiDanmenPara
    Public Taisu(1) As TaisuPara


    '------------------------
    Public Jo As Jo_Para
    Public Kui As KuiPara
    Public KT_Cal As KT_CalPara

    '①設計土水位高さ
    Public TenbaLv As Double

    '②地表面高さ
    Public TeimenLv As Double

    '③摩擦係数
    'Ver5.3.9修正
    Public Myu As Double

    '④荷重組み合わせ
    Public KatuSw As Integer

    '⑤転倒
    Public TenSw As Integer

    '⑥施工時転倒
    Public TenHensinSw As Integer

    '⑦e0
    Public e0Sw As Integer

    '⑧ビショップ円外すべり
    Public BishopOutSw As Integer

    '⑨部材数
    Public BlkNum As Integer

    '⑩安全率等
    Public Anzen As Anzen_Para

    '-------------------------KT_Input-----------------------------

    '①計算条件
    Public KPSw As Integer

    Public TJ As TJPara
    ''' <summary>
    ''' Ten cases, indices 0 to 9, matching KNTMAX; Syokika resets all ten.
    ''' </summary>
    Public Kento(9) As KentoPara     '基本的にCase10は未使用
    Public p_ru_uckm_nkbr(9, 2) As ru_uckm

    '②背面土
    Public Tek As TekPara
    Public PdwHosoku(9) As PdwHosokuPara
    Public Q(9, 20) As QPara            'Ver4.0.0
    ''' <summary>
    ''' Syokika resets KP with ini(1) and DP with ini(5) but does not touch SP.
    ''' </summary>
    Public KP(1) As EP_Para
    Public DP(1) As EP_Para
    Public SP(3) As EP_Para
    Public KuiDisp(2) As KuiDisp_Para
    ''' <summary>
    ''' Syokika sets row 0 to 0.4 and row 1 to 0.66 in every column.
    ''' </summary>
    Public BubunGanmaR(1, 2) As Double
    '③浮力
    Public Ha As HaPara

    '⑤擁壁
    Public Yo As YoPara

    '⑥道路部,⑦土水別の道路部
    Public Doa As DoaPara
    Public Dos As DosPara

    'Ver6.6.0 追加
    '修正006(過去の検討条件に戻す場合にメニュー[不記]の強度検定等のフラグも初期化する)
    Public Kui結果一覧(9) As Kui結果一覧Para

    '⑨範囲部材
    Public Blk(10) As Block_Para

    '------------------------------------------------------------


    '範囲節点荷重
    Public HanniSes As 範囲Para
    Public HanniHa As 範囲Para
    Public HanniDos As 範囲Para
    Public HanniEtcB As 範囲Para
    '円滑ロッドのＪ点限定範囲
    Public HanniJD As 範囲Para

    Public Siji As SijiPara

    'Ver5.3.9 追加
    Public BubunMain(1, 16, 2, 3) As Double
    ''' <summary>
    ''' 10 × 13 × 3 × 4 = 1560 factors, all 1.0 after Syokika.
    ''' </summary>
    Public BubunEtc(9, 12, 2, 3) As Double

    'Ver6.6.0 追加
    '部分係数杭式
    Public BubunKui(9, 2) As Double
    '部分係数杭式「杭」

    Public BubunKTMain(10, 2, 1) As Double
    Public BubunKTEtc(9, 12, 2, 1) As Double


    Public PEtc集中(9, 4) As PEtc集中Para
    Public PEtc分布(9, 2) As PEtc分布Para


    '----------------------------
    Public Sub Syokika()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim s As Integer
        Dim t As Integer
        Dim u As Integer
        Dim v As Integer
        Dim w As Integer
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer
        Dim aa As Integer
        Dim ab As Integer
        Dim ac As Integer
        Dim ad As Integer
        Dim ae As Integer
        Dim af As Integer
        Dim ag As Integer
        Dim ah As Integer
        Dim ai As Integer


        ' Both calls make the relative *.PDT pattern below refer to Kyo_PATH; ChDrive uses the
        ' first letter of the path.
        ChDrive(Kyo_PATH)
        ChDir(Kyo_PATH)

        ' Dir returns the first matching name or an empty string, so Kill runs only when at least
        ' one .PDT file exists. Kill raises an error when nothing matches.
        If Dir("*.PDT") <> "" Then
            Kill("*.PDT")
        End If

        '２．５次元用　追加　2014.9/29
        'レンダリング用のカレントファイルを削除
        If System.IO.File.Exists(Kyo_PATH & "\A_KEKKA.CAL") Then
            Kill(Kyo_PATH & "\A_KEKKA.CAL")
        End If

        DGuideLineSw = 0        'Ver5.1.7 追加
        DFileVer = 112          'VerT4.5.0はDデータ112

        部分係数重力式FileVer = 1
        部分係数杭式FileVer = 0

        KFileVer = -2
        CFileVer = -3

        DataFlg = 0
        CaseNoG = 0

        Call Jo.ini()
        Call TJ.ini()

        TenbaLv = 0.0#
        TeimenLv = 0.0#
        Call Anzen.ini()

        '0521
        For i = 0 To BubunGanmaR.GetLength(0) - 1
            For j = 0 To BubunGanmaR.GetLength(1) - 1
                If i = 0 Then
                    BubunGanmaR(i, j) = 0.4
                Else
                    BubunGanmaR(i, j) = 0.66
                End If
            Next
        Next



        '-------------------------------------------------------------------------
        'Ver3.0.0追加
        '部分係数
        '本体 i:0=主働,1=受働
        '     j:1〜触れない回数(j=0は未使用としておきます)
        '     k:0=持続・地震時,1=施工時
        '     m:0=ガマンマシラ,1=セメンテーション,2=γe,3=γa
        For i = 0 To BubunMain.GetLength(0) - 1                 '主働・受働
            For j = 0 To BubunMain.GetLength(1) - 1             '触れない回数
                For k = 0 To BubunMain.GetLength(2) - 1         '持続・地震時,施工時
                    For s = 0 To BubunMain.GetLength(3) - 1     'ガマンマシラ,セメンテーション,γe,γa
                        BubunMain(i, j, k, s) = 1.0R            'これで初期化
                    Next
                Next
            Next
        Next

        '不静定力用
        'i 触れない回数
        'j 持続・地震時,施工時
        'k 主働土側,主働水側,受働土側,受働水側
        'm ガマンマシラ,セメンテーション,γe,γa
        For i = 0 To BubunEtc.GetLength(0) - 1          '触れない回数
            For j = 0 To BubunEtc.GetLength(1) - 1      '持続・地震時,施工時
                For k = 0 To BubunEtc.GetLength(2) - 1  '主働土側,主働水側,受働土側,受働水側
                    For m = 0 To BubunEtc.GetLength(3) - 1   'ガマンマシラ,セメンテーション,γe,γa
                        BubunEtc(i, j, k, m) = 1.0R            'これで初期化
                    Next
                Next
            Next
        Next

        'Ver6.6.0 追加 部分係数 杭
        For i = 0 To BubunKui.GetLength(0) - 1
            For j = 0 To BubunKui.GetLength(1) - 1
                BubunKui(i, j) = 1.0
                If i = 5 Then
                    If j = 0 Then
                        BubunKui(i, j) = 0.33
                    Else
                        BubunKui(i, j) = 0.4
                    End If
                ElseIf i = 6 Then
                    If j = 0 Then
                        BubunKui(i, j) = 0.4
                    Else
                        BubunKui(i, j) = 0.66
                    End If
                End If
            Next
        Next

        ' Rows 0, 1, 3, 4, 5, 6 and 9 get 1.1 for k = 0 and 0.9 for k = 1, row 7 gets 1.2 and 0.8,
        ' and rows 2, 8 and 10 get 1.0 in both. Every row from 0 to 10 falls into one branch, so
        ' no entry keeps an earlier value.
        For i = 0 To BubunKTMain.GetLength(0) - 1                 '主働・受働
            For j = 0 To BubunKTMain.GetLength(1) - 1             '触れない回数
                For k = 0 To BubunKTMain.GetLength(2) - 1         '持続・地震時,施工時
                    '0521
                    If i = 0 Or i = 1 Or i = 3 Or i = 4 Or i = 5 Or i = 6 Or i = 9 Then             '主働土　YAG
                        If k = 0 Then
                            BubunKTMain(i, j, k) = 1.1
                        Else
                            BubunKTMain(i, j, k) = 0.9
                        End If
                    ElseIf i = 7 Then
                        If k = 0 Then
                            BubunKTMain(i, j, k) = 1.2
                        Else
                            BubunKTMain(i, j, k) = 0.8
                        End If
                    ElseIf i = 2 Or i = 10 Then
                        BubunKTMain(i, j, k) = 1.0
                    ElseIf i = 8 Then                                       '受働水
                        BubunKTMain(i, j, k) = 1.0
                    End If
                Next
            Next
        Next

        '不静定力用
        'Ver6.6.0 修正


        '抵抗側は、KTgammaPgam = 1.0# KTgammaPwになる。

        '背面土水
        '                1                   DAG1                KTgammaAG1    1.2          　　　　
        '                1                                       KTgammaS1      1.1
        '抵抗土水　          DPG1　Pgam*PG1        PgammaG        Pgam
        '                1   　　　　　         　　　　　        KTgammaPw　　0.8,0.9
        'Ver6.6.0 変更

        '根入れ部GA1=DAG1
        '矢板GA1=DAG1=Pgam
        '擁壁基礎GA1=DAG1*Pgam

        '制限変化分(γd+γa)
        ' 土は1.1,0.9 水は1.0
        '土(左右)Pgam=Pgam_maxslip=Pgam*(γd+γa)
        '制限変化分なし
        For i = 0 To BubunKTEtc.GetLength(0) - 1                 '触れない回数
            For j = 0 To BubunKTEtc.GetLength(1) - 1             '持続・地震時,施工時
                For k = 0 To BubunKTEtc.GetLength(2) - 1         '主働土側,主働水側,受働土側,受働水側
                    For m = 0 To BubunKTEtc.GetLength(3) - 1     'ガマンマシラ,セメンテーション,γe,γa
                        BubunKTEtc(i, j, k, m) = 1.0R            'これで初期化
                    Next
                Next
            Next
        Next

        Myu = 0.7

        KatuSw = 0
        TenSw = 0
        TenHensinSw = 0
        e0Sw = 0

        BishopOutSw = 0

        ' The upper bound 9 is written out to match Kento(9), so enlarging Kento needs this loop
        ' changed too.
        For i = 0 To 9
            Kento(i).ini()
        Next

        Call Kui.ini()

        KPSw = 0

        For i = 0 To 1
            KP(i).ini(1)
        Next

        BlkNum = 0

        ' Blk(0) to Blk(10) are reset here.
        For i = 0 To Blk.GetLength(0) - 1
            Blk(i).ini()
        Next

        Ha.ini()
        Yo.ini()
        Doa.ini()

        '円滑ロッドのP,Q,
        For i = 0 To 1
            DP(i).ini(5)
        Next

        Call Dos.ini()

        '内部力用 PEtc***を初期化
        For i = 0 To 9
            For j = 0 To 4
                PEtc集中(i, j).ini()
            Next
        Next
        For i = 0 To 9
            For jj = 0 To 2
                PEtc分布(i, jj).ini()
            Next
        Next

        Call HanniSes.ini()
        Call HanniHa.ini()
        Call HanniEtcB.ini()
        ' These assignments come after HanniEtcB.ini, so they take effect over any values ini
        ' gives these four fields. HanniDos gets no ini call here.
        HanniEtcB.JogenSw = 1
        HanniEtcB.JogenHM = 999.999
        HanniEtcB.KagenSw = 1
        HanniEtcB.KagenHM = -999.999

        Call HanniJD.ini()

        Call Siji.ini()

        For ab = 0 To 4
            ' Each slot gets a new empty list, discarding points from earlier data. The mb_p and
            ' Ds_p arrays must already exist with at least five and two slots.
            mb_p(ab) = New List(Of System.Drawing.PointF)
        Next

        For ac = 0 To 1
            Ds_p(ac) = New List(Of System.Drawing.PointF)
        Next

        'Ver6.6.0　追加
        For ad = 0 To 2
            Fusyoku_Input(ad).ini()
            For ae = 0 To 2
                Dositu_Input(ad, ae).ini()
            Next
        Next
    End Sub

End Module
