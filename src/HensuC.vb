''' <summary>
''' Declares the size limits, constants and value-type structures for check cases, safety factors,
''' blocks and pile display points. Each structure's array fields stay Nothing until its ini runs,
''' so ini must be called before use. ini sets the array sizes and default values, and
''' Block_Para.SetP only writes points within the current NP.
''' </summary>
Module HensuC
    'Kyo構造体.vbに定義した従来の変数を移す場所

    Public Const KNTMAX As Integer = 10         '検討ケース数最大値
    Public Const BLKMAX As Integer = 5          '8→5
    ''' <summary>
    ''' Block_Para.ini sizes P from this value but zeroes indices 0 to 99 with a written-out bound,
    ''' so both must change together.
    ''' </summary>
    Public Const PNTMAX As Integer = 100        '点数最大
    Public Const BUNPU荷重NMAX As Integer = 10  '分布荷重の最大作用数
    Public Const RETUMAX As Integer = 3
    Public Const KOZAI単重 As Double = 77.0     '鋼材単重
    Public Const N15ヤング係数比 As Double = 15.0      'H鋼のヤング係数比

    ''' <summary>
    ''' 状態 of a check case, the value of KentoPara.Jou (0 常時, 1 地震時, 2 異常時 in the reports).
    ''' </summary>
    Public Enum Joutai
        Eichi = 0       '永続状態
        Hendou = 1      '変動状態
        Ijou = 2        '異常状態
    End Enum

    ''' <summary>
    ''' One check case; Hensu holds ten of them in Kento and calls ini on each during Syokika.
    ''' </summary>
    Public Structure KentoPara
        Public Sw As Integer
        Public Name As String

        Public Hou As Integer
        Public Jou As Integer
        Public P() As Integer
        Public DL() As Double
        Public DLPtn2 As Integer
        Public DLPtn3 As Integer
        Public DLPtn5 As Integer
        Public DLPtn6 As Integer
        Public DLPtn7 As Integer
        Public DLPtn8 As Integer
        Public DLPtn9 As Integer

        'Ver6.6.0追加
        Public KuiV() As Double
        Public KuiH() As Double
        Public KuiM() As Double
        Public KuiY() As Double
        Public KuiLg() As Double

        Public JHaba As Double
        Public JAtu As Double
        Public JA As Double
        Public JI As Double
        Public JE As Double
        Public Sub ini()
            Dim i As Integer
            Sw = 1
            Name = ""
            Hou = 0
            Jou = 0
            ' P gets 19 entries and DL ten, all zeroed.
            ReDim P(18)
            For i = 0 To P.Length - 1
                P(i) = 0
            Next
            ReDim DL(9)
            For i = 0 To DL.Length - 1
                DL(i) = 0.0#
            Next

            ' Defaults: patterns 2 and 6 start at 0, the others at 1.
            DLPtn2 = 0
            DLPtn3 = 1
            DLPtn5 = 1
            DLPtn6 = 0
            DLPtn7 = 1
            DLPtn8 = 1
            DLPtn9 = 1


            '修正002 2011/12/13
            ReDim KuiV(1)
            ReDim KuiH(1)
            ReDim KuiM(1)
            ReDim KuiY(1)
            ReDim KuiLg(1)
            For i = 0 To 1
                KuiH(i) = 0.0#
                KuiV(i) = 0.0#
                KuiM(i) = 0.0#
                KuiY(i) = 0.0#
                KuiLg(i) = 0.0#
            Next

            JHaba = 0.0#
            JAtu = 0.0#
            JA = 0.0#
            JI = 0.0#
            JE = 0.0#

        End Sub
    End Structure

    ''' <summary>
    ''' Safety factors with three entries each. At ini, index 2 copies index 1; for example, Katu
    ''' becomes 1.2, 1.0, 1.0.
    ''' </summary>
    Public Structure Anzen_Para
        Public Katu() As Double
        Public Ten() As Double
        Public TenHsin() As Integer
        Public SijiSuna() As Double
        Public SijiNendo() As Double
        Public Tansi() As Double
        Sub ini()
            ReDim Katu(2)
            ReDim Ten(2)
            ReDim TenHsin(2)
            ReDim SijiSuna(2)
            ReDim SijiNendo(2)
            ReDim Tansi(2)

            Katu(0) = 1.2#
            Katu(1) = 1.0#
            ' The copy is a value, so later changes to index 1 do not carry over to index 2.
            Katu(2) = Katu(1)

            Ten(0) = 1.2#
            Ten(1) = 1.1#
            Ten(2) = Ten(1)

            TenHsin(0) = 0
            TenHsin(1) = 1
            TenHsin(2) = TenHsin(1)

            SijiSuna(0) = 2.5#
            SijiSuna(1) = 2.5#
            SijiSuna(2) = SijiSuna(1)

            SijiNendo(0) = 1.5#
            SijiNendo(1) = 1.5#
            SijiNendo(2) = SijiNendo(1)

            Tansi(0) = 400.0#
            Tansi(1) = 400.0#
            Tansi(2) = Tansi(1)

        End Sub
    End Structure

    ''' <summary>
    ''' Block outline and centroid data; Hensu holds eleven of these in Blk, though BLKMAX is 5.
    ''' </summary>
    Public Structure Block_Para
        Public Name As String
        Public Type As Integer              'Ver5.3.8変更 1:主働側　2:抵抗側
        Public TJ() As Double
        Public GX As Double                 '境界点を起点とした図心座標
        Public GY As Double                 '境界点を起点とした図心座標
        Public Encho重量 As Double          'Ver4.0.0 重量に対する円弧長の平均荷重(主働側)
        Public EnchoM換算 As Double         'Ver4.0.0 モーメントに対する円弧長の平均荷重(主働側)
        Public P() As PointF
        Public NP As Integer
        Public BX As Double                 'Ver4.0.0 境界点を起点とした層の端点XY座標
        Public BY As Double                 'Ver4.0.0 境界点を起点とした層の端点XY座標
        'Ver4.1.0追加
        Public Bno As Integer               'ブロック番号
        'Ver4.2.2追加
        Public BxySw As Boolean             'BX,BYを材料区間末端として使っているか
        Public UseFlg As Integer            '0:未使用 1:一覧で使用中 2:一覧で未使用
        Public Selected As Integer
        'Ver6.6.0修正011(追加位置修正)
        Public NuriSw As Integer            '部材の塗りつぶしSW

        Public Sub ini()
            'Ver5.3.8変更
            '          　　　　　1.主働側
            '                 2.抵抗側
            Type = 0            'Ver5.3.8追加
            Name = ""
            ReDim TJ(2)
            For i = 0 To 2
                TJ(i) = 0.0#
            Next
            GX = 0.0#
            GY = 0.0#
            NP = 0

            'Ver4.0.0　ReDimから変更
            ReDim P(PNTMAX - 1)
            For i = 0 To 99
                P(i).X = 0.0#
                P(i).Y = 0.0#
            Next

            'Ver4.0.0追加
            BX = 0.0#
            BY = 0.0#
            ' Both averaging factors default to 1.0 rather than 0.
            Encho重量 = 1.0#
            EnchoM換算 = 1.0#

            'Ver4.1.0追加
            Bno = 0

            'Ver4.2.2追加
            BxySw = False
            UseFlg = 0          'Ver6.2.0 Verchk_Hanni.vbをフォームに移行
            Selected = 0

            'Ver6.6.0修正011(追加位置修正)
            NuriSw = 0

        End Sub

        Sub SetP(ByVal N As Integer, ByVal X As Double, ByVal Y As Double)
            ' N must lie in 0 to NP-1, and other values are ignored silently. After ini NP is 0,
            ' so every call is ignored until NP is set; with NP = 3, N = 3 is ignored.
            If (N < 0) Or ((NP - 1) < N) Then Exit Sub
            P(N).X = X
            P(N).Y = Y
        End Sub
    End Structure

    Public Structure KuiDisp_Para
        Public GX As Double
        Public GY As Double
        Public P(,) As PointF
        Public JE As Integer
        Public CSw() As Integer
        Public DL() As Double

        Public Sub ini()
            Dim i As Integer
            Dim j As Integer

            GX = 0.0#
            GY = 0.0#

            ' Four by two points, indices 0-3 and 0-1.
            ReDim P(3, 1)
            For i = 0 To 3
                For j = 0 To 1
                    P(i, j).X = 0.0#
                    P(i, j).Y = 0.0#
                Next
            Next

            JE = 0

            'Ver4.1.2  1個じゃない
            ReDim CSw(1)
            ' CSw and DL get two entries each, zeroed together.
            ReDim DL(1)
            For i = 0 To 1
                CSw(i) = 0
                DL(i) = 0.0#
            Next

        End Sub

    End Structure


End Module
