''' <summary>
''' Holds the value-type records for pile and wall input, working data and results, together with
''' fixed capacities and an enum of load-slot numbers. Each record's ini allocates its arrays at
''' fixed bounds and zeroes or presets its scalars, so a record's arrays are Nothing until ini (or
''' an assignment) has run. Records copied between states have a Copy method. Copy takes scalars by
''' value, clones arrays through CpD and CpI, and calls Copy on nested records, so source and
''' receiver stop sharing arrays. Plain assignment of one of these Structures would copy only the
''' array references. KuiDanmenPara.FNoCnt derives section top levels from that record's layer
''' arrays.
''' </summary>
Module Kyo構造体
    'データ構造の定義（変数はHensu.vb / HensuC.vbに置く）

    ' Capacities with no literal in the callers (chosen to fit them):
    ' soil / corrosion rows: Soubunkatu merges them into sj(100), so 100 rows are enough.
    Public Const KYO_SOUMAX As Integer = 100
    ' MoSn_1m points: a PilResult count plus three inserted extremes, or 1000 points of the
    ' Chang path plus three; the frame model tables (FSetten, FBuzai) get the same room.
    Public Const KYO_MOSNMAX As Integer = 1003
    ' sections (ORyoku1, Kui結果一覧.Ou1): FCnt of a result file, or at most 11 on the Chang path.
    Public Const KYO_KUKANMAX As Integer = 100

    ''' <summary>
    ''' Load slots of Kento.P and the result tables (slot 19 is the tsunami load, tested through
    ''' P(7)).
    ''' </summary>
    Public Enum enm外力 As Integer
        ''' <summary>
        ''' The values are slot indices, not a dense range: 0 to 2, 8, 9 and 12 to 18 have no name
        ''' in this enum.
        ''' </summary>
        Elt主働 = 3
        EltVV主 = 4
        Elt受働 = 5
        EltVV受 = 6
        Elt波圧 = 7
        Elt動水 = 10
        Elt他S1 = 11
        Elt津波 = 19
    End Enum

    '------------------------------------------------------------------------------
    ' Deep copy helpers for Copy: an array missing in the source leaves the own one.
    Private Function CpD(ByVal src() As Double, ByVal dst() As Double) As Double()
        ' A Nothing source returns dst unchanged, so copying from a record that was never ini'ed
        ' keeps the receiver's own array instead of setting it to Nothing.
        If src Is Nothing Then Return dst
        ' Clone returns Object, hence the CType. For Double elements the new array holds
        ' independent values, and its length follows the source, not the receiver.
        Return CType(src.Clone, Double())
    End Function
    Private Function CpI(ByVal src() As Integer, ByVal dst() As Integer) As Integer()
        ' Same rule as CpD for Integer arrays: Nothing in src keeps dst, otherwise the result is a
        ' fresh array of src's length.
        If src Is Nothing Then Return dst
        Return CType(src.Clone, Integer())
    End Function

    '------------------------------------------------------------------------------
    '範囲
    Public Structure 範囲Para
        Public JogenSw As Integer           '0:天端高 6:入力する
        Public JogenHM As Double
        Public KagenSw As Integer           '0:底面高 6:入力する
        Public KagenHM As Double
        Public Sub ini()
            JogenSw = 0
            JogenHM = 0.0#
            KagenSw = 0
            KagenHM = 0.0#
        End Sub
    End Structure

    '内部力用 集中荷重
    Public Structure PEtc集中Para
        Public Name() As String
        Public P() As Double
        Public X() As Double
        Public Y() As Double
        Public Sub ini()
            ' ReDim without Preserve discards any earlier loads. Each of the four parallel arrays
            ' gets exactly two slots, 0 and 1, and entry i of Name, P, X and Y belong to the same
            ' load.
            ReDim Name(1)
            ReDim P(1)
            ReDim X(1)
            ReDim Y(1)
            For i As Integer = 0 To 1
                Name(i) = ""
                P(i) = 0.0#
                X(i) = 0.0#
                Y(i) = 0.0#
            Next
        End Sub
    End Structure

    '内部力用 分布荷重
    Public Structure PEtc分布Para
        Public Name As String
        Public NP As Integer
        Public Y() As Double
        Public P() As Double
        Public Sub ini()
            Name = ""
            NP = 0
            ' Y and P span 0 to BUNPU荷重NMAX - 1. NP is reset on its own line and is not tied to
            ' the array length here.
            ReDim Y(BUNPU荷重NMAX - 1)
            ReDim P(BUNPU荷重NMAX - 1)
            For i As Integer = 0 To BUNPU荷重NMAX - 1
                Y(i) = 0.0#
                P(i) = 0.0#
            Next
        End Sub
    End Structure

    '土水別の道路部
    Public Structure DosPara
        Public JibanH As Double
        Public Sub ini()
            JibanH = 0.0#
        End Sub
    End Structure

    '浮力・波圧
    Public Structure HaPara
        Public Siki As Integer
        Public SSaihaSw As Integer
        Public H As Double
        Public SH As Double
        Public L As Double
        Public L_T As Double
        Public L_h As Double
        Public HDash As Double
        Public β1 As Double
        Public β2 As Double
        Public D As Double
        Public Hb As Double
        Public λ1 As Double
        Public λ2 As Double
        Public BM As Double
        Public S_Sh As Double
        Public S_L As Double
        Public Ai As Double
        Public IitaB As Double
        Public AlfaF As Double
        Public AlfaR As Double
        Public AlfaI As Double
        Public AlfaIB As Double
        ''' <summary>
        ''' Every field goes to zero, the switches Siki and SSaihaSw included; this record has no
        ''' presets.
        ''' </summary>
        Public Sub ini()
            Siki = 0
            SSaihaSw = 0
            H = 0.0# : SH = 0.0# : L = 0.0# : L_T = 0.0# : L_h = 0.0# : HDash = 0.0#
            β1 = 0.0# : β2 = 0.0# : D = 0.0# : Hb = 0.0# : λ1 = 0.0# : λ2 = 0.0#
            BM = 0.0# : S_Sh = 0.0# : S_L = 0.0# : Ai = 0.0# : IitaB = 0.0#
            AlfaF = 0.0# : AlfaR = 0.0# : AlfaI = 0.0# : AlfaIB = 0.0#
        End Sub
    End Structure

    '擁壁
    Public Structure YoPara
        ''' <summary>
        ''' PZen and PKou are PointF, so their coordinates are Single. A Double stored into them
        ''' narrows to single precision.
        ''' </summary>
        Public PZen As PointF
        Public PKou As PointF
        Public λ3 As Double
        Public DPUmi As Double
        Public DPRiku As Double
        Public TeigenN As Double
        Public Siki As Integer
        Public Rendo As Integer
        Public TeigenSw As Integer
        Public Sub ini()
            ' PointF is a structure, and setting X and Y on the field writes the stored point
            ' directly, not a copy.
            PZen.X = 0.0F : PZen.Y = 0.0F
            PKou.X = 0.0F : PKou.Y = 0.0F
            λ3 = 0.0# : DPUmi = 0.0# : DPRiku = 0.0# : TeigenN = 0.0#
            Siki = 0 : Rendo = 0 : TeigenSw = 0
        End Sub
    End Structure

    '条件
    Public Structure Jo_Para
        Public GName As String
        Public Kento方法 As Integer
        Public KisoPtn As Integer           '0:重力式 1:杭式
        Public MaruSw As Integer
        Public BlockEnchoSw As Integer
        Public WXYSw As Integer
        Public SijiSw() As Integer          'index KisoPtn
        Public Sindo() As Double
        Public Sub ini()
            GName = ""
            Kento方法 = 0
            KisoPtn = 0
            MaruSw = 0
            BlockEnchoSw = 0
            WXYSw = 0
            ' SijiSw and Sindo both get indices 0 and 1, one per KisoPtn value listed on that
            ' field.
            ReDim SijiSw(1)
            ReDim Sindo(1)
            For i As Integer = 0 To 1
                SijiSw(i) = 0
                Sindo(i) = 0.0#
            Next
        End Sub
    End Structure

    '支持力
    Public Structure SijiPara
        Public D1Nai As Double
        Public D2Nai As Double
        Public D1Gai As Double
        Public D2Gai As Double
        Public G3D2Nai As Double
        Public G3D2Gai As Double
        Public Nγ As Double
        Public Nq As Double
        Public Φ As Double
        Public Nendok As Double
        Public Nendoc As Double
        Public nendoDL As Double
        Public D1NGFlg As Integer
        Public LebelSw As Integer
        Public Siki As Integer
        Public KeisuuSw As Integer
        Public DirectG3D2Sw As Integer
        Public SijiDHSw As Integer
        Public Suna_NendoSw As Integer
        Public Sub ini()
            D1Nai = 0.0# : D2Nai = 0.0# : D1Gai = 0.0# : D2Gai = 0.0#
            G3D2Nai = 0.0# : G3D2Gai = 0.0# : Nγ = 0.0# : Nq = 0.0# : Φ = 0.0#
            Nendok = 0.0# : Nendoc = 0.0# : nendoDL = 0.0#
            D1NGFlg = 0 : LebelSw = 0 : Siki = 0 : KeisuuSw = 0
            DirectG3D2Sw = 0 : SijiDHSw = 0 : Suna_NendoSw = 0
        End Sub
    End Structure

    '単位体積重量
    Public Structure TJPara
        Public W As Double                  '海水の単位体積重量
        ''' <summary>
        ''' DosouH through DosouW2 are two-slot arrays (0..1); SijiS and SijiW have five slots
        ''' (0..4).
        ''' </summary>
        Public DosouH() As Double
        Public DosouS() As Double
        Public DosouW() As Double
        Public DosouH2() As Double
        Public DosouS2() As Double
        Public DosouW2() As Double
        Public SijiS() As Double
        Public SijiW() As Double
        ' Presets of the block dialog buttons (飽和, 湿潤, 水中).
        Public TCH As Double                '鉄筋コンクリート
        Public TCS As Double
        Public TCW As Double
        Public MCH As Double                '無筋コンクリート
        Public MCS As Double
        Public MCW As Double
        Public DoH As Double                '土ブロック
        Public DoS As Double
        Public DoW As Double
        Public Sub ini()
            Dim i As Integer
            ' No values in the code: the usual port design unit weights (kN/m3), seawater 10.1 and
            ' the submerged weight as saturated minus seawater.
            W = 10.1#
            ReDim DosouH(1)
            ReDim DosouS(1)
            ReDim DosouW(1)
            ReDim DosouH2(1)
            ReDim DosouS2(1)
            ReDim DosouW2(1)
            For i = 0 To 1
                DosouH(i) = 0.0# : DosouS(i) = 0.0# : DosouW(i) = 0.0#
                DosouH2(i) = 0.0# : DosouS2(i) = 0.0# : DosouW2(i) = 0.0#
            Next
            ReDim SijiS(4)
            ReDim SijiW(4)
            For i = 0 To 4
                SijiS(i) = 0.0#
                SijiW(i) = 0.0#
            Next
            ' The third value of each concrete triple is its first minus W: 24.0 - 10.1 = 13.9 and
            ' 22.6 - 10.1 = 12.5. These are literals, so changing W above does not update TCW or
            ' MCW.
            TCH = 24.0# : TCS = 24.0# : TCW = 13.9#
            MCH = 22.6# : MCS = 22.6# : MCW = 12.5#
            DoH = 20.0# : DoS = 18.0# : DoW = 10.0#
        End Sub
    End Structure

    '道路部
    Public Structure DoaPara
        Public Siki As Integer
        Public MSindoSw As Integer
        Public TeigenSw As Integer
        Public θ補正Sw As Integer
        Public DISw As Integer
        Public TeigenRitu As Double
        Public DPitch As Double
        ''' <summary>
        ''' FH through SouN are pairs indexed 0..1. NP, ωKnt, Y and P are indexed first by load i
        ''' from 0 to 9.
        ''' </summary>
        Public FH() As Double
        Public β() As Double
        Public Φ() As Double
        Public Φ2() As Double
        Public DKyoukai() As Double
        Public δ() As Double
        Public δe() As Double
        Public δi() As Double
        Public MSindo() As Double
        Public α() As Double
        Public SouN() As Integer
        Public NP() As Integer              '受働土圧直接入力の点数 (荷重i)
        Public ωKnt(,) As Double
        Public Y(,) As Double               '(荷重i, 点j)
        Public P(,) As Double
        Public Sub ini()
            Dim i As Integer
            Dim j As Integer
            Siki = 0 : MSindoSw = 0 : TeigenSw = 0 : θ補正Sw = 0 : DISw = 0
            TeigenRitu = 0.0#
            DPitch = 0.0#
            ReDim FH(1)
            ReDim β(1)
            ReDim Φ(1)
            ReDim Φ2(1)
            ReDim DKyoukai(1)
            ReDim δ(1)
            ReDim δe(1)
            ReDim δi(1)
            ReDim MSindo(1)
            ReDim α(1)
            ReDim SouN(1)
            For i = 0 To 1
                FH(i) = 0.0# : β(i) = 0.0# : Φ(i) = 0.0# : Φ2(i) = 0.0# : DKyoukai(i) = 0.0#
                δ(i) = 0.0# : δe(i) = 0.0# : δi(i) = 0.0# : MSindo(i) = 0.0# : α(i) = 0.0#
                SouN(i) = 0
            Next
            ' Ten load rows (0..9). Each row has two ωKnt values and room for BUNPU荷重NMAX points
            ' in Y and P, all zeroed by the loop.
            ReDim NP(9)
            ReDim ωKnt(9, 1)
            ReDim Y(9, BUNPU荷重NMAX - 1)
            ReDim P(9, BUNPU荷重NMAX - 1)
            For i = 0 To 9
                NP(i) = 0
                ωKnt(i, 0) = 0.0#
                ωKnt(i, 1) = 0.0#
                For j = 0 To BUNPU荷重NMAX - 1
                    Y(i, j) = 0.0#
                    P(i, j) = 0.0#
                Next
            Next
        End Sub
    End Structure

    '土圧の作用点
    Public Structure EP_Para
        Public PA() As PointF
        Public PM() As PointF
        ''' <summary>
        ''' n is an upper bound, so ini(n) gives n + 1 points in each of PA and PM; ini(0) gives one
        ''' point each.
        ''' </summary>
        Public Sub ini(ByVal n As Integer)
            ReDim PA(n)
            ReDim PM(n)
            For i As Integer = 0 To n
                PA(i).X = 0.0F : PA(i).Y = 0.0F
                PM(i).X = 0.0F : PM(i).Y = 0.0F
            Next
        End Sub
    End Structure

    '------------------------------------------------------------------------------
    '土質条件 (行 = 土層)
    Public Structure DosituPara
        Public ns As Integer                '入力データ数
        Public Co基準高 As Double
        Public hh() As Double               '深さ
        Public C0() As Double               '一軸圧縮強度
        Public Ckoubai() As Double          '強度補正係数
        Public nn() As Double               'Ｎ値
        Public Kh() As Double               '地盤反力係数
        Public ee() As Double               '歪み係数
        Public Cal層厚鉛直() As Double
        Public Cal層厚傾斜() As Double
        Public fsw() As Integer             '地盤を考慮するか
        Public Ksw() As Integer             '地盤反力係数の選択用スイッチ
        Public Sub ini()
            ns = 0
            Co基準高 = 0.0#
            ' Every per-layer array spans 0..KYO_SOUMAX-1 whatever ns is. ReDim leaves each
            ' element at zero, so rows past ns read as 0, and fsw and Ksw as 0.
            ReDim hh(KYO_SOUMAX - 1)
            ReDim C0(KYO_SOUMAX - 1)
            ReDim Ckoubai(KYO_SOUMAX - 1)
            ReDim nn(KYO_SOUMAX - 1)
            ReDim Kh(KYO_SOUMAX - 1)
            ReDim ee(KYO_SOUMAX - 1)
            ReDim Cal層厚鉛直(KYO_SOUMAX - 1)
            ReDim Cal層厚傾斜(KYO_SOUMAX - 1)
            ReDim fsw(KYO_SOUMAX - 1)
            ReDim Ksw(KYO_SOUMAX - 1)
        End Sub
        ''' <summary>
        ''' Copies src into this one; every array is cloned.
        ''' </summary>
        Public Sub Copy(ByVal src As DosituPara)
            ' ns is copied along with the arrays, so after Copy the receiver's array lengths
            ' follow src, not necessarily KYO_SOUMAX.
            ns = src.ns
            Co基準高 = src.Co基準高
            hh = CpD(src.hh, hh)
            C0 = CpD(src.C0, C0)
            Ckoubai = CpD(src.Ckoubai, Ckoubai)
            nn = CpD(src.nn, nn)
            Kh = CpD(src.Kh, Kh)
            ee = CpD(src.ee, ee)
            Cal層厚鉛直 = CpD(src.Cal層厚鉛直, Cal層厚鉛直)
            Cal層厚傾斜 = CpD(src.Cal層厚傾斜, Cal層厚傾斜)
            fsw = CpI(src.fsw, fsw)
            Ksw = CpI(src.Ksw, Ksw)
        End Sub
    End Structure

    '腐食条件 (行 = 腐食区間)
    Public Structure FusyokuPara
        Public np As Integer
        Public StLv() As Double             '区間上端高
        Public Dval() As Double             '腐食代
        Public Bsyk() As Integer
        Public Sub ini()
            np = 0
            ' Same fixed row range as DosituPara; np is reset separately and rows past it stay
            ' zero.
            ReDim StLv(KYO_SOUMAX - 1)
            ReDim Dval(KYO_SOUMAX - 1)
            ReDim Bsyk(KYO_SOUMAX - 1)
        End Sub
        ''' <summary>
        ''' Copies src into this one; every array is cloned.
        ''' </summary>
        Public Sub Copy(ByVal src As FusyokuPara)
            ' np and the three arrays come from src; an array that is Nothing in src leaves this
            ' record's own array.
            np = src.np
            StLv = CpD(src.StLv, StLv)
            Dval = CpD(src.Dval, Dval)
            Bsyk = CpI(src.Bsyk, Bsyk)
        End Sub
    End Structure

    '------------------------------------------------------------------------------
    '応力度照査
    Public Structure 応力Para
        Public a As Double
        Public c As Double
        Public d As Double
        Public f_jik As Double
        Public gsec As Double
        Public jik1 As Double
        Public jik2 As Double
        Public lbr As Double
        Public LvDn As Double
        Public LvUp As Double
        Public MmaxAL1 As Double
        Public MmaxAL2 As Double
        Public r As Double
        Public sigba As Double
        Public sigc As Double
        Public sigca As Double
        Public sigjik As Double
        Public sigmag As Double
        Public sigt As Double
        Public zktl As Double
        Public zzz As Double
        Public Hnt As Integer               '判定 0/1
        Public lbrPtn As Integer
        Public 仮想固定点法DispSw As Integer
        Public b() As Double
        Public gk() As Double
        ''' <summary>
        ''' LvUp 999 keeps a section that was never filled out of the print; the joint check is
        ''' shown until 仮想固定点法DispSw is set to 0.
        ''' </summary>
        Public Sub ini()
            a = 0.0# : c = 0.0# : d = 0.0# : f_jik = 0.0# : gsec = 0.0#
            jik1 = 0.0# : jik2 = 0.0# : lbr = 0.0# : LvDn = 0.0#
            LvUp = 999.0#
            MmaxAL1 = 0.0# : MmaxAL2 = 0.0# : r = 0.0# : sigba = 0.0# : sigc = 0.0#
            sigca = 0.0# : sigjik = 0.0# : sigmag = 0.0# : sigt = 0.0# : zktl = 0.0# : zzz = 0.0#
            Hnt = 0
            lbrPtn = 0
            仮想固定点法DispSw = 1
            ' b gets nine slots (0..8) and gk two (0..1). ReDim already zeroes them, so no
            ' clearing loop is needed.
            ReDim b(8)
            ReDim gk(1)
        End Sub
        ''' <summary>
        ''' Copies src into this one; b and gk are cloned.
        ''' </summary>
        Public Sub Copy(ByVal src As 応力Para)
            ' Scalars are assigned one by one because CpD handles only arrays. LvUp and
            ' 仮想固定点法DispSw carry over too, so a copy keeps src's print state.
            a = src.a : c = src.c : d = src.d : f_jik = src.f_jik : gsec = src.gsec
            jik1 = src.jik1 : jik2 = src.jik2 : lbr = src.lbr : LvDn = src.LvDn : LvUp = src.LvUp
            MmaxAL1 = src.MmaxAL1 : MmaxAL2 = src.MmaxAL2 : r = src.r : sigba = src.sigba : sigc = src.sigc
            sigca = src.sigca : sigjik = src.sigjik : sigmag = src.sigmag : sigt = src.sigt : zktl = src.zktl : zzz = src.zzz
            Hnt = src.Hnt
            lbrPtn = src.lbrPtn
            仮想固定点法DispSw = src.仮想固定点法DispSw
            b = CpD(src.b, b)
            gk = CpD(src.gk, gk)
        End Sub
    End Structure

    '------------------------------------------------------------------------------
    ' KuiDanmenPara records
    Public Structure KuiBetaPara
        ''' <summary>
        ''' Only Double fields and no arrays, so a cloned array of these (as in KuiDanmenPara.Copy)
        ''' holds independent values and needs no ini.
        ''' </summary>
        Public AveBeta As Double
        Public Beta1 As Double
        Public AveKh As Double
        Public AveD As Double
        Public AveI As Double
        Public AveBetakCal As Double
    End Structure

    ''' <summary>
    ''' Scalars plus five two-slot arrays. Because of those arrays, KuiDanmenPara copies its CS
    ''' entries one by one through Copy rather than with a plain array Clone.
    ''' </summary>
    Public Structure KuiCSPara
        Public mAve As Double
        Public mZon As Double
        Public mAvs As Double
        Public mZos As Double
        Public mKsc As Double
        Public Rx As Double
        Public lRx As Double
        Public Rbk As Double
        Public lRbk As Double
        Public Rei As Double
        Public lRei As Double
        Public lRt As Double
        Public lRm As Double
        Public lRi As Double
        Public lRy As Double
        Public Ts As Double
        Public lMs As Double
        Public lls As Double
        Public lys As Double
        Public lis As Double
        Public lKM As Double
        Public lKl As Double
        Public lKy As Double
        Public lKi As Double
        Public MmK As Double
        Public lmK As Double
        Public y0K As Double
        Public i0K As Double
        Public mmax As Double
        Public len As Double
        Public d As Double
        Public a As Double
        Public I_ As Double
        Public lT() As Double
        Public lmax2() As Double
        Public llm1() As Double
        Public ly0() As Double
        Public li0() As Double
        Public Sub ini()
            mAve = 0.0# : mZon = 0.0# : mAvs = 0.0# : mZos = 0.0# : mKsc = 0.0#
            Rx = 0.0# : lRx = 0.0# : Rbk = 0.0# : lRbk = 0.0# : Rei = 0.0# : lRei = 0.0#
            lRt = 0.0# : lRm = 0.0# : lRi = 0.0# : lRy = 0.0# : Ts = 0.0# : lMs = 0.0# : lls = 0.0# : lys = 0.0# : lis = 0.0#
            lKM = 0.0# : lKl = 0.0# : lKy = 0.0# : lKi = 0.0# : MmK = 0.0# : lmK = 0.0# : y0K = 0.0# : i0K = 0.0#
            mmax = 0.0# : len = 0.0# : d = 0.0# : a = 0.0# : I_ = 0.0#
            ReDim lT(1)
            ReDim lmax2(1)
            ReDim llm1(1)
            ReDim ly0(1)
            ReDim li0(1)
        End Sub
        ''' <summary>
        ''' Scalars by assignment, then the five arrays cloned through CpD. An array that is Nothing
        ''' in src leaves this record's own array.
        ''' </summary>
        Public Sub Copy(ByVal src As KuiCSPara)
            mAve = src.mAve : mZon = src.mZon : mAvs = src.mAvs : mZos = src.mZos : mKsc = src.mKsc
            Rx = src.Rx : lRx = src.lRx : Rbk = src.Rbk : lRbk = src.lRbk : Rei = src.Rei : lRei = src.lRei
            lRt = src.lRt : lRm = src.lRm : lRi = src.lRi : lRy = src.lRy : Ts = src.Ts : lMs = src.lMs : lls = src.lls : lys = src.lys : lis = src.lis
            lKM = src.lKM : lKl = src.lKl : lKy = src.lKy : lKi = src.lKi : MmK = src.MmK : lmK = src.lmK : y0K = src.y0K : i0K = src.i0K
            mmax = src.mmax : len = src.len : d = src.d : a = src.a : I_ = src.I_
            lT = CpD(src.lT, lT)
            lmax2 = CpD(src.lmax2, lmax2)
            llm1 = CpD(src.llm1, llm1)
            ly0 = CpD(src.ly0, ly0)
            li0 = CpD(src.li0, li0)
        End Sub
    End Structure

    ''' <summary>
    ''' No arrays, so Clone on a KuiHenniPara() already copies every value.
    ''' </summary>
    Public Structure KuiHenniPara
        Public ZQ As Double
        Public Q0 As Double
        Public Rh As Double
        Public Dlt1 As Double
        Public Dlt2 As Double
        Public Dlt3 As Double
        Public ZDlt As Double
        Public Hnt As Integer
    End Structure

    '断面力・変位 (節点列)
    Public Structure KuiMoSnPara
        Public N As Integer                 'データ数
        Public TugiFNo As Integer           '継手位置の区間番号
        Public TNo As Integer               '継手位置の点番号 (-1: 継手なし)
        Public InputN As Integer
        Public GNo As Integer
        Public PNo As Integer
        Public SNo As Integer
        Public FCnt As Integer              '区間数
        Public Mmax1_2Mo As Double
        Public Mmax1_2KL As Double
        Public KHeadKeisya As Double
        Public KHeadHenni As Double
        Public KL() As Double
        Public XX() As Double
        Public DL() As Double
        Public HenniH() As Double
        Public HenniV() As Double
        Public JikuP() As Double
        Public Sn() As Double
        Public Mo() As Double
        Public FNo() As Integer             '区間番号
        Public InputDL() As Double
        Public InputKL() As Double
        Public InputSn() As Double
        Public InputMo() As Double
        Public MmaxMo() As Double
        Public MmaxDL() As Double
        Public MmaxKL() As Double
        Public MmaxSw() As Integer
        Public MmaxNo() As Integer
        Public Sub ini()
            ' TNo starts at -1, meaning no joint per its field comment, while every other counter
            ' starts at 0.
            N = 0 : TugiFNo = 0 : TNo = -1 : InputN = 0 : GNo = 0 : PNo = 0 : SNo = 0 : FCnt = 0
            Mmax1_2Mo = 0.0# : Mmax1_2KL = 0.0# : KHeadKeisya = 0.0# : KHeadHenni = 0.0#
            ' The node arrays get KYO_MOSNMAX slots each. N, reset above, is not tied to this
            ' length.
            ReDim KL(KYO_MOSNMAX - 1)
            ReDim XX(KYO_MOSNMAX - 1)
            ReDim DL(KYO_MOSNMAX - 1)
            ReDim HenniH(KYO_MOSNMAX - 1)
            ReDim HenniV(KYO_MOSNMAX - 1)
            ReDim JikuP(KYO_MOSNMAX - 1)
            ReDim Sn(KYO_MOSNMAX - 1)
            ReDim Mo(KYO_MOSNMAX - 1)
            ReDim FNo(KYO_MOSNMAX - 1)
            ReDim InputDL(KYO_MOSNMAX - 1)
            ReDim InputKL(KYO_MOSNMAX - 1)
            ReDim InputSn(KYO_MOSNMAX - 1)
            ReDim InputMo(KYO_MOSNMAX - 1)
            ' The Mmax arrays have four slots (0..3), independent of N and of KYO_MOSNMAX.
            ReDim MmaxMo(3)
            ReDim MmaxDL(3)
            ReDim MmaxKL(3)
            ReDim MmaxSw(3)
            ReDim MmaxNo(3)
        End Sub
        ''' <summary>
        ''' Every array is cloned at src's length. The counters N, TNo and FCnt are overwritten even
        ''' where an array of src is Nothing and this record keeps its own.
        ''' </summary>
        Public Sub Copy(ByVal src As KuiMoSnPara)
            N = src.N : TugiFNo = src.TugiFNo : TNo = src.TNo : InputN = src.InputN : GNo = src.GNo : PNo = src.PNo : SNo = src.SNo : FCnt = src.FCnt
            Mmax1_2Mo = src.Mmax1_2Mo : Mmax1_2KL = src.Mmax1_2KL : KHeadKeisya = src.KHeadKeisya : KHeadHenni = src.KHeadHenni
            KL = CpD(src.KL, KL)
            XX = CpD(src.XX, XX)
            DL = CpD(src.DL, DL)
            HenniH = CpD(src.HenniH, HenniH)
            HenniV = CpD(src.HenniV, HenniV)
            JikuP = CpD(src.JikuP, JikuP)
            Sn = CpD(src.Sn, Sn)
            Mo = CpD(src.Mo, Mo)
            FNo = CpI(src.FNo, FNo)
            InputDL = CpD(src.InputDL, InputDL)
            InputKL = CpD(src.InputKL, InputKL)
            InputSn = CpD(src.InputSn, InputSn)
            InputMo = CpD(src.InputMo, InputMo)
            MmaxMo = CpD(src.MmaxMo, MmaxMo)
            MmaxDL = CpD(src.MmaxDL, MmaxDL)
            MmaxKL = CpD(src.MmaxKL, MmaxKL)
            MmaxSw = CpI(src.MmaxSw, MmaxSw)
            MmaxNo = CpI(src.MmaxNo, MmaxNo)
        End Sub
    End Structure

    'フレームモデル 節点
    Public Structure KuiSettenPara
        ''' <summary>
        ''' Value fields only; FSetten arrays of these are copied fully by Clone.
        ''' </summary>
        Public x As Double
        Public y As Double
        Public k As Integer
    End Structure

    'フレームモデル 部材
    Public Structure KuiBuzaiPara
        Public i As Integer                 '節点番号
        Public j As Integer
        Public E As Double
        Public A As Double
        Public I_ As Double
    End Structure

    '杭の断面 (層ごと) と計算結果
    Public Structure KuiDanmenPara
        Public SouN As Integer              '層数
        Public Jou As Integer
        Public sntn_sw As Integer
        Public kkn_sw As Integer
        Public ORyoku1Num As Integer
        Public FSettenN As Integer
        Public FBuzaiN As Integer
        Public sh As Double
        Public K1 As Double
        Public K2 As Double
        Public K3 As Double
        Public K4 As Double
        Public Kv As Double
        Public GDeltaXk As Double
        Public GDeltaYk As Double
        Public GAlfak As Double
        Public GDeltaXd As Double
        Public GDeltaYd As Double
        Public GAlfad As Double
        Public 仮想固定点Hi As Double
        Public 仮想固定点Beta As Double
        Public 仮想固定点Beta1 As Double
        Public 仮想固定点L As Double
        Public 仮想固定点DL As Double
        Public 地表面DL As Double
        Public 杭先端DL As Double
        Public 継手位置DL As Double         '999.99:継手なし
        '層ごと
        Public a() As Double
        ''' <summary>
        ''' Per-layer arrays are indexed 0..SouN after ini(n), one slot more than SouN, while FNoCnt
        ''' reads only 0..SouN-1.
        ''' </summary>
        Public b() As Double
        Public h() As Double
        Public t() As Double
        Public t1() As Double
        Public t2() As Double
        Public d() As Double
        Public I_() As Double
        Public Zz() As Double
        Public ii() As Double
        Public CC() As Double
        Public E() As Double
        Public l() As Double
        Public lz() As Double
        Public bet() As Double
        Public K() As Double
        Public c0() As Double
        Public cAve() As Double
        Public Ckoubai() As Double
        Public nn() As Double
        Public nnS() As Double
        Public Kh() As Double
        Public ee() As Double
        Public FSiro() As Double
        Public SouUe() As Double
        Public Lv上限() As Double
        Public Lv下限() As Double
        Public Khk() As Double
        Public Khd() As Double
        Public bek() As Double
        Public bed() As Double
        Public DosouFlg() As Integer
        Public TugiTeFlg() As Integer
        Public fsw() As Integer
        Public KhSw() As Integer
        '固定長
        Public KHeadItem() As Double        '杭頭変位及び作用力
        ''' <summary>
        ''' Fixed lengths set in ini: KHeadItem 0..7, and Xbetak, the Neire arrays, Beta, CS and
        ''' Henni 0..1.
        ''' </summary>
        Public Xbetak() As Double
        Public NeireL() As Double
        Public NeireZBetaT() As Double
        Public NeireBeta() As Double
        Public NeireHnt() As Integer
        Public Beta() As KuiBetaPara
        Public CS() As KuiCSPara
        Public Henni() As KuiHenniPara
        ''' <summary>
        ''' Nested structure held by value. Its arrays exist only after MoSn_1m.ini, which this
        ''' record's ini calls.
        ''' </summary>
        Public MoSn_1m As KuiMoSnPara
        Public FSetten() As KuiSettenPara
        Public FBuzai() As KuiBuzaiPara
        ''' <summary>
        ''' ORyokuAll and OryokuTugi are separate 応力Para values; the second is spelled with a
        ''' lower-case r.
        ''' </summary>
        Public ORyokuAll As 応力Para
        Public OryokuTugi As 応力Para
        Public ORyoku1() As 応力Para        '区間ごと

        ''' <summary>
        ''' Clears everything for n layers (index 0 to n, so n = 0 still works) and sets SouN = n.
        ''' </summary>
        Public Sub ini(ByVal n As Integer)
            Dim i As Integer
            ' SouN keeps n exactly as passed, even a negative one, while the arrays below are
            ' sized with n clamped to 0.
            SouN = n
            Jou = 0 : sntn_sw = 0 : kkn_sw = 0 : ORyoku1Num = 0 : FSettenN = 0 : FBuzaiN = 0
            sh = 0.0# : K1 = 0.0# : K2 = 0.0# : K3 = 0.0# : K4 = 0.0# : Kv = 0.0#
            GDeltaXk = 0.0# : GDeltaYk = 0.0# : GAlfak = 0.0# : GDeltaXd = 0.0# : GDeltaYd = 0.0# : GAlfad = 0.0#
            仮想固定点Hi = 0.0# : 仮想固定点Beta = 0.0# : 仮想固定点Beta1 = 0.0# : 仮想固定点L = 0.0# : 仮想固定点DL = 0.0#
            地表面DL = 0.0# : 杭先端DL = 0.0#
            継手位置DL = 999.99#
            ' With the clamp every per-layer array has at least slot 0, so index 0 is always valid
            ' after ini.
            If n < 0 Then n = 0
            ReDim a(n)
            ReDim b(n)
            ReDim h(n)
            ReDim t(n)
            ReDim t1(n)
            ReDim t2(n)
            ReDim d(n)
            ReDim I_(n)
            ReDim Zz(n)
            ReDim ii(n)
            ReDim CC(n)
            ReDim E(n)
            ReDim l(n)
            ReDim lz(n)
            ReDim bet(n)
            ReDim K(n)
            ReDim c0(n)
            ReDim cAve(n)
            ReDim Ckoubai(n)
            ReDim nn(n)
            ReDim nnS(n)
            ReDim Kh(n)
            ReDim ee(n)
            ReDim FSiro(n)
            ReDim SouUe(n)
            ReDim Lv上限(n)
            ReDim Lv下限(n)
            ReDim Khk(n)
            ReDim Khd(n)
            ReDim bek(n)
            ReDim bed(n)
            ReDim DosouFlg(n)
            ReDim TugiTeFlg(n)
            ReDim fsw(n)
            ReDim KhSw(n)

            ' These fixed-size arrays do not depend on n.
            ReDim KHeadItem(7)
            ReDim Xbetak(1)
            ReDim NeireL(1)
            ReDim NeireZBetaT(1)
            ReDim NeireBeta(1)
            ReDim NeireHnt(1)
            ReDim Beta(1)
            ReDim CS(1)
            ReDim Henni(1)
            ' Only CS entries need ini, because KuiCSPara holds arrays. Beta and Henni hold
            ' scalars and are already zeroed by ReDim.
            For i = 0 To 1
                ' An array element is a variable, so ini runs on the stored element, not on a
                ' copy.
                CS(i).ini()
            Next
            ' MoSn_1m is a field of this structure, so the call acts on the stored value in place.
            MoSn_1m.ini()
            ' FSetten and FBuzai get KYO_MOSNMAX slots; FSettenN and FBuzaiN were set to 0 above.
            ReDim FSetten(KYO_MOSNMAX - 1)
            ReDim FBuzai(KYO_MOSNMAX - 1)
            ORyokuAll.ini()
            OryokuTugi.ini()
            ' Every one of the KYO_KUKANMAX entries is ini'ed, so each starts with LvUp 999 and
            ' its own b and gk arrays.
            ReDim ORyoku1(KYO_KUKANMAX - 1)
            For i = 0 To KYO_KUKANMAX - 1
                ORyoku1(i).ini()
            Next
        End Sub

        ''' <summary>
        ''' Copies src into this one, cloning every array so the two never share one.
        ''' </summary>
        Public Sub Copy(ByVal src As KuiDanmenPara)
            Dim i As Integer
            ' Scalars first, then arrays. src is a ByVal copy of the structure, but its arrays are
            ' still the caller's, which is why each one is cloned below.
            SouN = src.SouN : Jou = src.Jou : sntn_sw = src.sntn_sw : kkn_sw = src.kkn_sw
            ORyoku1Num = src.ORyoku1Num : FSettenN = src.FSettenN : FBuzaiN = src.FBuzaiN
            sh = src.sh : K1 = src.K1 : K2 = src.K2 : K3 = src.K3 : K4 = src.K4 : Kv = src.Kv
            GDeltaXk = src.GDeltaXk : GDeltaYk = src.GDeltaYk : GAlfak = src.GAlfak
            GDeltaXd = src.GDeltaXd : GDeltaYd = src.GDeltaYd : GAlfad = src.GAlfad
            仮想固定点Hi = src.仮想固定点Hi : 仮想固定点Beta = src.仮想固定点Beta : 仮想固定点Beta1 = src.仮想固定点Beta1
            仮想固定点L = src.仮想固定点L : 仮想固定点DL = src.仮想固定点DL
            地表面DL = src.地表面DL : 杭先端DL = src.杭先端DL : 継手位置DL = src.継手位置DL
            ' Per-layer arrays take src's length, so after Copy the layer count follows src.SouN
            ' even if this record was ini'ed for a different n.
            a = CpD(src.a, a)
            b = CpD(src.b, b)
            h = CpD(src.h, h)
            t = CpD(src.t, t)
            t1 = CpD(src.t1, t1)
            t2 = CpD(src.t2, t2)
            d = CpD(src.d, d)
            I_ = CpD(src.I_, I_)
            Zz = CpD(src.Zz, Zz)
            ii = CpD(src.ii, ii)
            CC = CpD(src.CC, CC)
            E = CpD(src.E, E)
            l = CpD(src.l, l)
            lz = CpD(src.lz, lz)
            bet = CpD(src.bet, bet)
            K = CpD(src.K, K)
            c0 = CpD(src.c0, c0)
            cAve = CpD(src.cAve, cAve)
            Ckoubai = CpD(src.Ckoubai, Ckoubai)
            nn = CpD(src.nn, nn)
            nnS = CpD(src.nnS, nnS)
            Kh = CpD(src.Kh, Kh)
            ee = CpD(src.ee, ee)
            FSiro = CpD(src.FSiro, FSiro)
            SouUe = CpD(src.SouUe, SouUe)
            Lv上限 = CpD(src.Lv上限, Lv上限)
            Lv下限 = CpD(src.Lv下限, Lv下限)
            Khk = CpD(src.Khk, Khk)
            Khd = CpD(src.Khd, Khd)
            bek = CpD(src.bek, bek)
            bed = CpD(src.bed, bed)
            DosouFlg = CpI(src.DosouFlg, DosouFlg)
            TugiTeFlg = CpI(src.TugiTeFlg, TugiTeFlg)
            fsw = CpI(src.fsw, fsw)
            KhSw = CpI(src.KhSw, KhSw)
            KHeadItem = CpD(src.KHeadItem, KHeadItem)
            Xbetak = CpD(src.Xbetak, Xbetak)
            NeireL = CpD(src.NeireL, NeireL)
            NeireZBetaT = CpD(src.NeireZBetaT, NeireZBetaT)
            NeireBeta = CpD(src.NeireBeta, NeireBeta)
            NeireHnt = CpI(src.NeireHnt, NeireHnt)
            ' These four hold only value fields, so a shallow Clone copies them fully. A Nothing
            ' source leaves the receiver's array, as CpD does.
            If src.Beta IsNot Nothing Then Beta = CType(src.Beta.Clone, KuiBetaPara())
            If src.Henni IsNot Nothing Then Henni = CType(src.Henni.Clone, KuiHenniPara())
            If src.FSetten IsNot Nothing Then FSetten = CType(src.FSetten.Clone, KuiSettenPara())
            If src.FBuzai IsNot Nothing Then FBuzai = CType(src.FBuzai.Clone, KuiBuzaiPara())
            ' A shallow Clone of CS would share each element's inner arrays. ReDim gives fresh
            ' elements, and each is then filled by Copy, which clones those arrays.
            If src.CS IsNot Nothing Then
                ReDim CS(src.CS.Length - 1)
                For i = 0 To src.CS.Length - 1
                    CS(i).Copy(src.CS(i))
                Next
            End If
            ' The nested Copy calls run on the fields in place, so MoSn_1m, ORyokuAll and
            ' OryokuTugi end up with cloned arrays too.
            MoSn_1m.Copy(src.MoSn_1m)
            ORyokuAll.Copy(src.ORyokuAll)
            OryokuTugi.Copy(src.OryokuTugi)
            ' Each element is copied for the same reason as CS. The length follows src, which need
            ' not be KYO_KUKANMAX.
            If src.ORyoku1 IsNot Nothing Then
                ReDim ORyoku1(src.ORyoku1.Length - 1)
                For i = 0 To src.ORyoku1.Length - 1
                    ORyoku1(i).Copy(src.ORyoku1(i))
                Next
            End If
        End Sub

        ''' <summary>
        ''' Section tops for the Chang path: MaxNum sections (at most DisL.Length, i.e. 11) with
        ''' their top levels in DisL, highest first; the last section ends at 杭先端DL.
        ''' </summary>
        Public Sub FNoCnt(ByVal TenbaLv As Double, ByRef MaxNum As Integer, ByVal DisL() As Double)
            ' The code gives no rule; taken here: a section is a run of layers with the same cross
            ' section (d, t) on the same side of the joint, so a new one starts where the corrosion
            ' loss or the wall changes and at the joint. Section 0 starts at TenbaLv, the others at
            ' the top of their first layer (KP(0).PA(0).Y - SouUe, as in Soubunkatu).
            Dim k As Integer
            Dim lv As Double
            ' Section 0 always exists, so MaxNum starts at 1 and DisL(0) is written even when no
            ' change is found.
            MaxNum = 1
            ' DisL must have at least one element, and its length caps MaxNum.
            DisL(0) = TenbaLv
            ' Each layer is compared with the one above it. With SouN of 0 or 1 the loop body
            ' never runs and MaxNum stays 1.
            For k = 1 To SouN - 1
                ' A change counts when d or t differ by more than 0.000001, or when TugiTeFlg
                ' flips. Or evaluates all three terms, so d, t and TugiTeFlg must all have index
                ' k.
                If Math.Abs(d(k) - d(k - 1)) > 0.000001 Or Math.Abs(t(k) - t(k - 1)) > 0.000001 Or TugiTeFlg(k) <> TugiTeFlg(k - 1) Then
                    ' Level is KP(0).PA(0).Y minus SouUe(k); for example, 5.0 - 3.2 gives 1.8.
                    lv = KP(0).PA(0).Y - SouUe(k)
                    ' A top is kept only if DisL has room, it lies more than 0.0001 below the
                    ' previous top and it lies more than 0.0001 above 杭先端DL, so tops stay strictly
                    ' descending. Trace: TenbaLv 4.0, then level 1.8 twice gives DisL = {4.0, 1.8}
                    ' and MaxNum 2, with the repeat dropped. And evaluates every term, and
                    ' DisL(MaxNum - 1) stays in range because MaxNum never exceeds DisL.Length.
                    If MaxNum < DisL.Length And lv < DisL(MaxNum - 1) - 0.0001 And lv > 杭先端DL + 0.0001 Then
                        DisL(MaxNum) = lv
                        MaxNum = MaxNum + 1
                    End If
                End If
            Next
        End Sub
    End Structure

    '------------------------------------------------------------------------------
    '支持力計算の作業領域
    Public Structure ru_uckm
        Public n As Integer
        Public KuiWSouN As Integer
        Public sw1 As Integer
        Public sw2 As Integer
        Public Hnt As Integer
        Public Cp As Double
        Public F As Double
        Public gsec As Double
        Public Nd1 As Double
        Public Nd2 As Double
        Public N_W As Double
        Public aveN As Double
        Public divA As Double
        Public qd As Double
        Public qu As Double
        Public Ualph As Double
        Public η As Double
        Public sjsn_N As Double
        Public sntn_N As Double
        Public hikn_N As Double
        Public sntn_sj_kei As Double
        Public KuiWSumW As Double
        Public KuiWSumLCheck As Double
        Public zl As Double
        Public ru() As Double
        Public Ap() As Double
        Public U() As Double
        Public BB() As Double
        Public HB() As Double
        Public HH() As Double
        Public KuiWG() As Double
        Public KuiWA() As Double
        Public KuiWL() As Double
        Public KuiWGAL() As Double
        Public li() As Double
        Public cai() As Double
        Public caili() As Double
        Public nvi() As Double
        Public nvili() As Double
        Public f_cai() As Double
        Public f_sw() As Integer
        Public slip() As Integer
        Public Sub ini()
            n = 0 : KuiWSouN = 0 : sw1 = 0 : sw2 = 0 : Hnt = 0
            Cp = 0.0# : F = 0.0# : gsec = 0.0# : Nd1 = 0.0# : Nd2 = 0.0# : N_W = 0.0# : aveN = 0.0# : divA = 0.0#
            qd = 0.0# : qu = 0.0# : Ualph = 0.0# : η = 0.0# : sjsn_N = 0.0# : sntn_N = 0.0# : hikn_N = 0.0#
            sntn_sj_kei = 0.0# : KuiWSumW = 0.0# : KuiWSumLCheck = 0.0# : zl = 0.0#
            ' Fixed lengths: ru 0..11, Ap to HH 0..1, the KuiW arrays 0..20 and the per-layer
            ' arrays 0..KYO_SOUMAX-1.
            ReDim ru(11)
            ReDim Ap(1)
            ReDim U(1)
            ReDim BB(1)
            ReDim HB(1)
            ReDim HH(1)
            ReDim KuiWG(20)
            ReDim KuiWA(20)
            ReDim KuiWL(20)
            ReDim KuiWGAL(20)
            ReDim li(KYO_SOUMAX - 1)
            ReDim cai(KYO_SOUMAX - 1)
            ReDim caili(KYO_SOUMAX - 1)
            ReDim nvi(KYO_SOUMAX - 1)
            ReDim nvili(KYO_SOUMAX - 1)
            ReDim f_cai(KYO_SOUMAX - 1)
            ReDim f_sw(KYO_SOUMAX - 1)
            ReDim slip(KYO_SOUMAX - 1)
        End Sub
    End Structure

    '------------------------------------------------------------------------------
    '杭式の結果一覧 (1項目)
    Public Structure Kui結果Item
        Public ZNo As Integer
        Public VCal As Double
        Public VKyo As Double
        Public VCal2 As Double
        Public VKyo2 As Double
        Public Hnt As Integer               '0:OK 1:NG 2:--
        Public Sub ini()
            ZNo = 0
            VCal = 0.0# : VKyo = 0.0# : VCal2 = 0.0# : VKyo2 = 0.0#
            ' Hnt starts at 2, the "--" state in its field comment, so an item that is never
            ' computed is not read as OK (0).
            Hnt = 2
        End Sub
    End Structure

    Public Structure Kui結果一覧Para
        Public Ou1Num() As Integer
        Public Ou1TugiNo() As Integer       '継手の項目番号 (-1:なし)
        ''' <summary>
        ''' Ou1 and Ne1 are two-dimensional arrays of structures; their first index 0..2 lines up
        ''' with Ou1Num, Ou1TugiNo and Si1.
        ''' </summary>
        Public Ou1(,) As Kui結果Item
        Public Ne1(,) As Kui結果Item
        Public Si1() As Kui結果Item
        Public OuAll As Kui結果Item
        Public NeAll As Kui結果Item
        Public HeAll As Kui結果Item
        Public SiAll As Kui結果Item
        Public KTAll As Kui結果Item
        ''' <summary>
        ''' Every item starts as not computed (Hnt 2) and no row has a joint entry.
        ''' </summary>
        Public Sub ini()
            Dim i As Integer
            Dim j As Integer
            ReDim Ou1Num(2)
            ReDim Ou1TugiNo(2)
            ' Columns run 0..KYO_KUKANMAX, one more than ORyoku1's 0..KYO_KUKANMAX-1, and the loop
            ' below ini's all of them.
            ReDim Ou1(2, KYO_KUKANMAX)
            ReDim Ne1(2, 1)
            ReDim Si1(2)
            For i = 0 To 2
                Ou1Num(i) = 0
                Ou1TugiNo(i) = -1
                For j = 0 To KYO_KUKANMAX
                    ' ini runs on each element in place to set Hnt to 2. ReDim alone would leave
                    ' Hnt at 0, which reads as OK.
                    Ou1(i, j).ini()
                Next
                Ne1(i, 0).ini()
                Ne1(i, 1).ini()
                Si1(i).ini()
            Next
            OuAll.ini()
            NeAll.ini()
            HeAll.ini()
            SiAll.ini()
            KTAll.ini()
        End Sub
    End Structure

    '------------------------------------------------------------------------------
    '水平力 (ケース, 荷重)
    Public Structure QPara
        Public N As Integer
        Public Rh As Double
        Public PH() As Double
        Public hh() As Double
        Public dd() As Double
        Public d2() As Double
        Public Qq() As Double
        Public Sub ini()
            N = 0
            Rh = 0.0#
            ' The arrays span 0..PNTMAX-1. N and Rh are reset separately and are not tied to that
            ' length.
            ReDim PH(PNTMAX - 1)
            ReDim hh(PNTMAX - 1)
            ReDim dd(PNTMAX - 1)
            ReDim d2(PNTMAX - 1)
            ReDim Qq(PNTMAX - 1)
        End Sub
    End Structure

    '動水圧補足
    Public Structure PdwHosokuPara
        Public N As Integer
        Public y() As Double
        Public Pdw() As Double
        Public Sub ini()
            N = 0
            ' Same bound as QPara; N is reset to 0 and the points are zeroed by ReDim.
            ReDim y(PNTMAX - 1)
            ReDim Pdw(PNTMAX - 1)
        End Sub
    End Structure

    'Changの係数表 (0:C型 1:S型)
    Public Structure TaisuPara
        Public N As Integer
        Public Dt(,) As Double
        Public lt() As Double
        Public lmax() As Double
        Public llm1() As Double
        Public ly0() As Double
        Public li0() As Double
        Public Sub ini()
            ' Read_Taisu reads N rows and find_kjn_hyo runs off the table at 50.
            N = 50
            ' Dt holds 50 rows of 7 columns (0..6), and the other arrays share the same rows
            ' 0..49. N = 50 matches these bounds, so changing one needs the other.
            ReDim Dt(49, 6)
            ReDim lt(49)
            ReDim lmax(49)
            ReDim llm1(49)
            ReDim ly0(49)
            ReDim li0(49)
        End Sub
    End Structure

    '鉄筋
    Public Structure TekPara
        Public Dan() As Double              '断面積 (cm2)
        Public Kei() As Integer             '呼び径 (D)
        Public Sub ini()
            ' The 13 deformed bar sizes D6 to D51 with their nominal areas.
            Kei = New Integer() {6, 10, 13, 16, 19, 22, 25, 29, 32, 35, 38, 41, 51}
            ' Dan(i) pairs with Kei(i), and both have 13 entries; for example, Kei(6) = 25 pairs
            ' with Dan(6) = 5.067. Each ini assigns new arrays instead of clearing the old ones.
            Dan = New Double() {0.3167#, 0.7133#, 1.267#, 1.986#, 2.865#, 3.871#, 5.067#, 6.424#, 7.942#, 9.566#, 11.4#, 13.4#, 20.27#}
        End Sub
    End Structure

    '------------------------------------------------------------------------------
    '鋼管杭のカタログ
    Public Structure Ko_KuiPara
        ''' <summary>
        ''' No ini: until something assigns them, ns is 0 and every array is Nothing. Hk_KuiPara
        ''' below is the same.
        ''' </summary>
        Public Kuikei As Double
        Public ns As Integer
        Public Atsu() As Double
        Public A() As Double
        Public Im() As Double
        Public Z() As Double
        Public r() As Double
    End Structure

    'H鋼のカタログ
    Public Structure Hk_KuiPara
        Public Sers As String
        Public ns As Integer
        Public H() As Double
        Public B() As Double
        Public t1() As Double
        Public t2() As Double
        Public A() As Double
        Public Ix() As Double
        Public Iy() As Double
        Public zx() As Double
        Public zy() As Double
    End Structure

    '杭
    Public Structure KuiPara
        Public KentoPtn As Integer
        Public 仮想固定点法Sw As Integer
        Public KouzaiPtn As Integer
        ''' <summary>
        ''' ChkTugi scans rows 0..RetuN-1, and the per-row arrays are 0..2, so RetuN above 3 would
        ''' index past them.
        ''' </summary>
        Public RetuN As Integer
        Public BanatuForFrameSw As Integer
        Public KcPtn As Integer
        Public KsPtn As Integer
        Public SentanPtn_H As Integer
        Public SentanPtn_F As Integer
        Public ZakutuPtn As Integer
        Public OuryokuPtn As Integer
        Public NeirePtn As Integer
        Public AType As Integer
        Public Siji_DasetuPtn As Integer
        Public Siji_KuiWAutoSW As Integer
        Public Siji_N1N2Ptn As Integer
        Public Siji_NakahoriPtn As Integer
        Public Siji_SyumenPtn As Integer
        Public Siji_KuiWInputSw As Integer
        Public KT_RootSw As Integer
        Public ZcaLimitSw As Integer
        Public KT_AB As Integer
        Public KT_TeiDanSw As Integer
        Public Ko_Num As Integer
        Public Hk_Num As Integer
        Public TaiyoNen As Integer
        Public DenboNen As Integer

        Public Es As Double
        Public Ec As Double
        Public BanatuForFrameValue As Double
        Public JyudanKankaku As Double
        Public XofKh6 As Double
        Public DenboRitu As Double
        Public Fyk As Double
        Public Fuk As Double
        Public Zsa As Double
        Public Fck As Double
        Public ZcaLimit As Double
        Public KT_Gm As Double
        Public QPitch As Double

        '列ごと
        Public KuiPtn1() As Integer
        Public KuiPtn2() As Integer         '3:継手なし
        Public K_CatalogIndex() As Integer
        Public K_Atusa1Index() As Integer
        Public K_Atusa2Index() As Integer
        Public H_CatalogIndex() As Integer
        Public H_Houkou() As Integer
        Public DanmenInputN() As Integer
        Public KT_Idx() As Integer
        Public KT_Hon() As Integer
        Public KT_RibuN() As Integer

        Public KuiKankaku() As Double
        Public KuiChou() As Double
        Public Keisyakaku() As Double
        Public K_GaikeiInput() As Double
        Public K_GaikeiValue() As Double
        Public K_Atusa1Input() As Double
        Public K_Atusa2Input() As Double
        Public K_Atusa1Value() As Double
        Public K_Atusa2Value() As Double
        Public H_Takasa() As Double
        Public H_Haba() As Double
        Public H_Web() As Double
        Public H_Flange() As Double
        Public Tugiteiti() As Double
        Public TugiteTeigen() As Double
        Public AlfaofKh4() As Double
        Public AlfaofKh5() As Double
        Public Siji_N1() As Double
        Public Siji_N2() As Double
        Public Siji_Hei() As Double
        Public Siji_a() As Double
        Public Siji_qu() As Double
        Public JyudanKuiHon() As Double
        Public MHyouPitch() As Double
        Public KT_c() As Double
        Public KT_Umekomi_L() As Double
        Public KT_Osikomi_D() As Double
        Public KT_Hikinuki_D() As Double
        Public KT_HD_Um() As Double
        Public KT_HD_Rk() As Double
        Public KT_Osikomi_P() As Double
        Public KT_Hikinuki_P() As Double
        Public KT_P() As Double
        Public KT_TD() As Double
        Public KT_SendanTS() As Double
        Public KT_Plate_L() As Double
        Public KT_Plate_B() As Double
        Public KT_Osikomi_TeidanL() As Double
        Public KT_Hikinuki_TeidanL() As Double

        '状態ごと
        Public Henni() As Double
        Public KT_Gi() As Double

        Public KcInput() As Double
        Public KsInput() As Double
        Public NeireX() As Double

        Public KT_Gb() As Double
        Public KT_KentoSw安全() As Integer
        Public KT_KentoSw部分() As Integer

        Public Ansiji(,) As Double
        Public DanmenInput(,) As Double
        Public Siji_KuiWInputValue(,) As Double

        'カタログ (読込み時に一度だけ設定)
        Public Ko_Kui() As Ko_KuiPara
        Public Hk_Kui() As Hk_KuiPara

        ''' <summary>
        ''' Clears the pile input. The steel catalogues (Ko_Kui, Ko_Num, Hk_Kui, Hk_Num) are read
        ''' once at load and are kept.
        ''' </summary>
        Public Sub ini()
            ' RetuN starts at 1, so ChkTugi checks row 0 after ini. KuiPtn2(0) is 0 after ReDim,
            ' not 3, so that row counts as having a joint until input sets it.
            KentoPtn = 0 : 仮想固定点法Sw = 0 : KouzaiPtn = 0 : RetuN = 1 : BanatuForFrameSw = 0
            KcPtn = 0 : KsPtn = 0 : SentanPtn_H = 0 : SentanPtn_F = 0 : ZakutuPtn = 0 : OuryokuPtn = 0 : NeirePtn = 0 : AType = 0
            Siji_DasetuPtn = 0 : Siji_KuiWAutoSW = 0 : Siji_N1N2Ptn = 0 : Siji_NakahoriPtn = 0 : Siji_SyumenPtn = 0 : Siji_KuiWInputSw = 0
            KT_RootSw = 0 : ZcaLimitSw = 0 : KT_AB = 0 : KT_TeiDanSw = 0 : TaiyoNen = 0 : DenboNen = 0
            Es = 0.0# : Ec = 0.0# : BanatuForFrameValue = 0.0# : JyudanKankaku = 0.0# : XofKh6 = 0.0# : DenboRitu = 0.0#
            Fyk = 0.0# : Fuk = 0.0# : Zsa = 0.0# : Fck = 0.0# : ZcaLimit = 0.0# : KT_Gm = 0.0# : QPitch = 0.0#

            ' The per-row arrays get slots 0..2, one per row up to three.
            ReDim KuiPtn1(2)
            ReDim KuiPtn2(2)
            ReDim K_CatalogIndex(2)
            ReDim K_Atusa1Index(2)
            ReDim K_Atusa2Index(2)
            ReDim H_CatalogIndex(2)
            ReDim H_Houkou(2)
            ReDim DanmenInputN(2)
            ReDim KT_Idx(2)
            ReDim KT_Hon(2)
            ReDim KT_RibuN(2)

            ReDim KuiKankaku(2)
            ReDim KuiChou(2)
            ReDim Keisyakaku(2)
            ReDim K_GaikeiInput(2)
            ReDim K_GaikeiValue(2)
            ReDim K_Atusa1Input(2)
            ReDim K_Atusa2Input(2)
            ReDim K_Atusa1Value(2)
            ReDim K_Atusa2Value(2)
            ReDim H_Takasa(2)
            ReDim H_Haba(2)
            ReDim H_Web(2)
            ReDim H_Flange(2)
            ReDim Tugiteiti(2)
            ReDim TugiteTeigen(2)
            ReDim AlfaofKh4(2)
            ReDim AlfaofKh5(2)
            ReDim Siji_N1(2)
            ReDim Siji_N2(2)
            ReDim Siji_Hei(2)
            ReDim Siji_a(2)
            ReDim Siji_qu(2)
            ReDim JyudanKuiHon(2)
            ReDim MHyouPitch(2)
            ReDim KT_c(2)
            ReDim KT_Umekomi_L(2)
            ReDim KT_Osikomi_D(2)
            ReDim KT_Hikinuki_D(2)
            ReDim KT_HD_Um(2)
            ReDim KT_HD_Rk(2)
            ReDim KT_Osikomi_P(2)
            ReDim KT_Hikinuki_P(2)
            ReDim KT_P(2)
            ReDim KT_TD(2)
            ReDim KT_SendanTS(2)
            ReDim KT_Plate_L(2)
            ReDim KT_Plate_B(2)
            ReDim KT_Osikomi_TeidanL(2)
            ReDim KT_Hikinuki_TeidanL(2)

            ReDim Henni(2)
            ReDim KT_Gi(2)

            ReDim KcInput(1)
            ReDim KsInput(1)
            ReDim NeireX(1)

            ' KT_Gb and the two KT_KentoSw arrays have four slots (0..3).
            ReDim KT_Gb(3)
            ReDim KT_KentoSw安全(3)
            ReDim KT_KentoSw部分(3)

            ' Ansiji is 2 x 3, DanmenInput 3 x 10 and Siji_KuiWInputValue 10 x 3; the last two
            ' have their dimension order swapped.
            ReDim Ansiji(1, 2)
            ReDim DanmenInput(2, 9)
            ReDim Siji_KuiWInputValue(9, 2)

            ' Entry 0 is always one pile.
            JyudanKuiHon(0) = 1
        End Sub

        ''' <summary>
        ''' Returns 1 when a pile row in use has a joint (KuiPtn2 other than 3), else 0.
        ''' </summary>
        Public Function ChkTugi() As Integer
            ' Returns at the first row whose KuiPtn2 is not 3. RetuN of 0 or less skips the loop
            ' and gives 0.
            For r As Integer = 0 To RetuN - 1
                If KuiPtn2(r) <> 3 Then Return 1
            Next
            Return 0
        End Function

        ''' <summary>
        ''' True when pile row r has a joint (KuiPtn2 other than 3) whose embedment is checked
        ''' (継手位置計算 X, NeireX(1), above 0).
        ''' </summary>
        Public Function ChkTugiNeire(ByVal r As Integer) As Boolean
            ' And evaluates both sides, so r must be a valid row even when the test fails.
            ' NeireX(1) is shared by all rows. Example: KuiPtn2(r) = 1 with NeireX(1) = 0.00005
            ' gives False, because 0.00005 is not above 0.0001.
            Return KuiPtn2(r) <> 3 And NeireX(1) > 0.0001
        End Function
    End Structure

    '------------------------------------------------------------------------------
    '杭頭部の計算 (ケースi, 荷重j, 列k, 状態Jyo)
    Public Structure KT_CalPara
        Public Fck As Double
        Public Fcd As Double
        Public KFlg(,) As Integer
        Public KPV(,) As Double
        Public KPH(,) As Double
        Public KMV(,) As Double
        Public KMH(,) As Double
        Public KMM(,) As Double
        Public Grval(,,) As Double
        Public CPHk(,,) As Double
        Public CPVk(,,) As Double
        Public CMMk(,,) As Double
        Public CPHd(,,) As Double
        Public CPVd(,,) As Double
        Public CMMd(,,) As Double
        Public GrfV(,,) As Integer
        Public GrfH(,,) As Integer
        Public GrfM(,,) As Integer
        Public OHFlg(,) As Integer
        Public HntA1a(,) As Integer
        Public HntA1b(,) As Integer
        Public HntA2a(,) As Integer
        Public HntA2b(,) As Integer
        Public HntA2f(,) As Integer
        Public HntA3(,) As Integer
        Public HntA4a(,) As Integer
        Public HntA4b(,) As Integer
        Public HntA4c1(,) As Integer
        Public HntA4c2(,) As Integer
        Public HntK1(,) As Integer
        Public HntK2(,) As Integer
        Public HntK3(,) As Integer
        Public HntK4(,) As Integer
        Public FPVk(,) As Double
        Public FPHk(,) As Double
        Public FMMk(,) As Double
        Public CZVk(,) As Double
        Public CZHk(,) As Double
        Public CZMk(,) As Double
        Public CZVd(,) As Double
        Public CZHd(,) As Double
        Public CZMd(,) As Double
        Public Zcv(,) As Double
        Public Tv(,) As Double
        Public Um(,) As Double
        Public Lcal2a(,) As Double
        Public Lcal2b(,) As Double
        Public Lcal2f(,) As Double
        Public Lcal3(,) As Double
        Public Zch(,) As Double
        Public Th(,) As Double
        Public BMD(,) As Double
        Public BER(,) As Double
        Public Bα(,) As Double
        Public BPC(,) As Double
        Public BPS(,) As Double
        Public BZc(,) As Double
        Public BZs(,) As Double
        Public dforV(,) As Double
        Public pforV(,) As Double
        Public BdK1(,) As Double
        Public BpK1(,) As Double
        Public BrK1(,) As Double
        Public Fpcd(,) As Double
        Public Up(,) As Double
        Public Vpcd(,) As Double
        Public RsltK1(,) As Double
        Public Fai(,) As Double
        Public Fbod(,) As Double
        Public Ap(,) As Double
        Public Pud(,) As Double
        Public RsltK2(,) As Double
        Public Mud(,) As Double
        Public RsltK3(,) As Double
        Public Hpcd(,) As Double
        Public BdK4(,) As Double
        Public BpK4(,) As Double
        Public BrK4(,) As Double
        Public RsltK4(,) As Double
        Public Tau0() As Double
        Public Fvcd() As Double
        Public D() As Double
        Public A() As Double
        Public B() As Double
        Public l() As Double
        Public h() As Double
        Public ht() As Double
        Public hdUm() As Double
        Public hdRk() As Double
        Public OsP() As Double
        Public HkP() As Double
        Public NoP() As Double
        Public TD() As Double
        Public SS() As Double
        Public PL() As Double
        Public PB() As Double
        Public BAs() As Double
        Public BPw() As Double
        Public BR() As Double
        Public BC() As Double
        Public BRS() As Double
        Public RN() As Integer
        Public Zca() As Double
        Public Zsa() As Double
        Public Ta() As Double

        ''' <summary>
        ''' Clears all results; KFlg must start at 0 because switched-off slots never write it.
        ''' </summary>
        Public Sub ini()
            ' Fck here is zeroed on its own, apart from KuiPara.Fck.
            Fck = 0.0#
            Fcd = 0.0#
            ' The K and C arrays all share a first index 0..9 and a second index 0..23. Their
            ' third index is 0..1 for Grval and 0..2 for the rest.
            ReDim KFlg(9, 23)
            ReDim KPV(9, 23)
            ReDim KPH(9, 23)
            ReDim KMV(9, 23)
            ReDim KMH(9, 23)
            ReDim KMM(9, 23)
            ReDim Grval(9, 23, 1)
            ReDim CPHk(9, 23, 2)
            ReDim CPVk(9, 23, 2)
            ReDim CMMk(9, 23, 2)
            ReDim CPHd(9, 23, 2)
            ReDim CPVd(9, 23, 2)
            ReDim CMMd(9, 23, 2)
            ReDim GrfV(9, 23, 2)
            ReDim GrfH(9, 23, 2)
            ReDim GrfM(9, 23, 2)
            ' The judgement and intermediate arrays from OHFlg to RsltK4 are 10 x 3 (0..9, 0..2),
            ' all zero after ReDim.
            ReDim OHFlg(9, 2)
            ReDim HntA1a(9, 2)
            ReDim HntA1b(9, 2)
            ReDim HntA2a(9, 2)
            ReDim HntA2b(9, 2)
            ReDim HntA2f(9, 2)
            ReDim HntA3(9, 2)
            ReDim HntA4a(9, 2)
            ReDim HntA4b(9, 2)
            ReDim HntA4c1(9, 2)
            ReDim HntA4c2(9, 2)
            ReDim HntK1(9, 2)
            ReDim HntK2(9, 2)
            ReDim HntK3(9, 2)
            ReDim HntK4(9, 2)
            ReDim FPVk(9, 2)
            ReDim FPHk(9, 2)
            ReDim FMMk(9, 2)
            ReDim CZVk(9, 2)
            ReDim CZHk(9, 2)
            ReDim CZMk(9, 2)
            ReDim CZVd(9, 2)
            ReDim CZHd(9, 2)
            ReDim CZMd(9, 2)
            ReDim Zcv(9, 2)
            ReDim Tv(9, 2)
            ReDim Um(9, 2)
            ReDim Lcal2a(9, 2)
            ReDim Lcal2b(9, 2)
            ReDim Lcal2f(9, 2)
            ReDim Lcal3(9, 2)
            ReDim Zch(9, 2)
            ReDim Th(9, 2)
            ReDim BMD(9, 2)
            ReDim BER(9, 2)
            ReDim Bα(9, 2)
            ReDim BPC(9, 2)
            ReDim BPS(9, 2)
            ReDim BZc(9, 2)
            ReDim BZs(9, 2)
            ReDim dforV(9, 2)
            ReDim pforV(9, 2)
            ReDim BdK1(9, 2)
            ReDim BpK1(9, 2)
            ReDim BrK1(9, 2)
            ReDim Fpcd(9, 2)
            ReDim Up(9, 2)
            ReDim Vpcd(9, 2)
            ReDim RsltK1(9, 2)
            ReDim Fai(9, 2)
            ReDim Fbod(9, 2)
            ReDim Ap(9, 2)
            ReDim Pud(9, 2)
            ReDim RsltK2(9, 2)
            ReDim Mud(9, 2)
            ReDim RsltK3(9, 2)
            ReDim Hpcd(9, 2)
            ReDim BdK4(9, 2)
            ReDim BpK4(9, 2)
            ReDim BrK4(9, 2)
            ReDim RsltK4(9, 2)
            ' Tau0 and Fvcd run over 0..9; D through Ta run over 0..2.
            ReDim Tau0(9)
            ReDim Fvcd(9)
            ReDim D(2)
            ReDim A(2)
            ReDim B(2)
            ReDim l(2)
            ReDim h(2)
            ReDim ht(2)
            ReDim hdUm(2)
            ReDim hdRk(2)
            ReDim OsP(2)
            ReDim HkP(2)
            ReDim NoP(2)
            ReDim TD(2)
            ReDim SS(2)
            ReDim PL(2)
            ReDim PB(2)
            ReDim BAs(2)
            ReDim BPw(2)
            ReDim BR(2)
            ReDim BC(2)
            ReDim BRS(2)
            ReDim RN(2)
            ReDim Zca(2)
            ReDim Zsa(2)
            ReDim Ta(2)
        End Sub
    End Structure

End Module
