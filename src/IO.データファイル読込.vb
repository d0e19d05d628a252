' Loads one design data file into module-level variables by reading fields in strict sequence with
' Input and LineInput, with no field names. Each field must therefore be read in exactly the order
' the writer produced it, or every later value shifts. The leading DataVer drives nearly every
' branch: fields that newer formats added are read only when present, and older layouts are
' defaulted, copied or rearranged into the current arrays. WFlg picks the mode: 0 checks DataVer,
' resets through Syokika and reads everything. Any other value checks KFVer, reads only the case
' table and returns early. The result is -1 for a missing or refused file and 0 on success; read
' errors close the channel and are rethrown.
Option Strict Off
Option Explicit On

Partial Module IO
    '************************************************************************************************
    '*	機能 : データファイルから各種変数にデータを読み込みます
    '*	返値 : int			エラーコード
    '*	備考 : 港湾高潮でのデータから鋼管杭式の対応項目
    '*　　　 : 　①構造物の中詰め剛性データ	②鉄筋位置ピッチデータ
    '*	履歴 : (新規)06-07-28	(データVer4812)
    '************************************************************************************************
    Public Function Read_DFile(ByVal DataFileName As String, Optional ByVal WFlg As Integer = 0) As Object
        Dim J As Integer
        Dim i As Integer
        Dim FileNo As Integer
        Dim DblDummy As Double
        Dim StrDummy As String
        Dim n As Integer
        Dim ret As Integer
        Dim MsgBoxTitle As String
        Dim MsgBoxMsg As String
        Dim MsgBoxType As Integer
        ' Format version of the file, read as its first field; later branches compare against it
        ' so that fields absent from older files are not read and the position stays aligned.
        Dim DataVer As Integer
        Dim WkInput As Integer
        ' Second leading field, checked only when WFlg is nonzero; a value of -3 or less stops the
        ' read with -1 without any message.
        Dim KFVer As Integer
        Dim JoukenSw As Integer
        Dim WkX As Double
        Dim WkY As Double
        Dim UL As Integer
        Dim K As Integer
        Dim WHH As Integer
        ' Upper index for the first dimension of BubunKui, chosen from DataVer before that table
        ' is read.
        Dim BuFuncNumMax As Integer
        ' A missing file is reported and -1 returned before any channel is opened, so nothing
        ' needs closing on this path.
        If System.IO.File.Exists(DataFileName) = True Then 'ファイルが存在するかチェック
        Else
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "読み込みエラー")
            Return (-1)
        End If
        StrDummy = ""
        ' FreeFile gives an unused channel number; every exit after FileOpen, including the Catch,
        ' closes it again.
        FileNo = FreeFile() 'ファイルオープン

        FileOpen(FileNo, DataFileName, OpenMode.Input)
        ' Any read failure, such as a type mismatch or reading past the end, goes to the Catch, so
        ' the caller gets an exception rather than -1.
        Try

        Input(FileNo, DataVer)
        Input(FileNo, KFVer)

        ' WFlg = 0 is the full read and checks DataVer against DFileVer; any other value checks
        ' KFVer against KFileVer instead and, further down, stops after the case table.
        If WFlg = 0 Then
            If DataVer > DFileVer Then
                MsgBoxTitle = "読み込みエラー"
                MsgBoxMsg = "現在のシステムより新しいバージョンのシステムで作成されたデータは読み込めません。" & vbCr
                MsgBoxMsg = MsgBoxMsg & "データの読み込みを中止します。"
                MsgBoxType = MsgBoxStyle.OkOnly + MsgBoxStyle.Information
                ret = MsgBox(MsgBoxMsg, MsgBoxType, MsgBoxTitle)
                FileClose(FileNo)
                Return (-1)
            End If
        Else
            ' Unlike the newer-version case below, this refusal shows no message before returning
            ' -1.
            If KFVer <= -3 Then
                FileClose(FileNo)
                Return (-1)
            ElseIf KFVer > KFileVer Then
                MsgBoxTitle = "読み込みエラー"
                MsgBoxMsg = "現在のシステムより新しいバージョンのシステムで作成されたデータは読み込めません。" & vbCr
                MsgBoxMsg = MsgBoxMsg & "データの読み込みを中止します。"
                MsgBoxType = MsgBoxStyle.OkOnly + MsgBoxStyle.Information
                ret = MsgBox(MsgBoxMsg, MsgBoxType, MsgBoxTitle)
                FileClose(FileNo)
                Return (-1)
            End If
        End If
        If WFlg <> 1 Then
            ' The reset gives fields missing from older files their initial values. WFlg = 1
            ' skips it, so the case table is read over the current data. It comes after the
            ' version check, so a refused file leaves the open design as it was.
            Syokika()                                       '初期化
        End If

        '************************************************************************************************************
        '* 入出力項目(将来、ソースからは削除する)
        '************************************************************************************************************
        StrDummy = LineInput(FileNo)
        ' Ten case records. Each has a switch, a name read as a whole line (so commas inside it
        ' survive), Hou and Jou. Hou and Jou are used later to pick which rows of older-format
        ' data apply to each case.
        For J = 0 To 9 '適用
            Input(FileNo, Kento(J).Sw)
            Kento(J).Name = LineInput(FileNo)
            Input(FileNo, Kento(J).Hou) '方向
            Input(FileNo, Kento(J).Jou) '上下
            ' 背面上載荷重　Ｐｏｎ１(1) から　Ｐｏｎ２－１(9)
            For i = 0 To 18
                ' How many P values are stored grows with the version: 19 from DataVer 100, 16
                ' from 8, 15 from 5, 13 from 4 and 11 before that. Slots not stored are set to 0
                ' rather than left as they were.
                If DataVer >= 100 Then
                    Input(FileNo, Kento(J).P(i))

                ElseIf DataVer >= 8 Then
                    If i <= 15 Then
                        Input(FileNo, Kento(J).P(i))
                    Else
                        Kento(J).P(i) = 0
                    End If
                ElseIf DataVer >= 5 Then
                    If i <= 14 Then
                        Input(FileNo, Kento(J).P(i))
                    Else
                        Kento(J).P(i) = 0
                    End If
                ElseIf DataVer >= 4 Then
                    If i <= 12 Then
                        Input(FileNo, Kento(J).P(i))
                    Else
                        Kento(J).P(i) = 0
                    End If
                Else
                    If i <= 10 Then
                        Input(FileNo, Kento(J).P(i))
                    Else
                        Kento(J).P(i) = 0
                    End If
                End If
            Next
            ' Files before DataVer 8 lack the slot at index 8, so values from 8 upward move up one
            ' place and P(8) becomes 0. For example, an old P(8) ends up in P(9). The loop walks
            ' down from 18 so each value is copied before it is overwritten.
            If DataVer < 8 Then

                ' 背面集中荷重１(1) から　背面集中荷重３(9)  に変更   2003/05/02
                For i = 18 To 9 Step -1
                    Kento(J).P(i) = Kento(J).P(i - 1)
                Next
                Kento(J).P(8) = 0
            End If
        Next

        '************************************************************************************************************

        If WFlg <> 0 Then
            FileClose(FileNo)
            Return 0
        End If
        '5.安定諸元
        StrDummy = LineInput(FileNo)
        ' From here on WFlg is 0 and Syokika has run, so anything not read keeps its reset value.
        ' DataVer 111 and later store ten DL values and seven patterns, 103 and later seven values
        ' and four patterns, older files six values and three patterns.
        If DataVer >= 111 Then
            For J = 0 To 9 '適用
                For i = 0 To 9
                    If i < 9 Then
                        Input(FileNo, Kento(J).DL(i))
                    Else
                        Input(FileNo, Kento(J).DL(i))
                    End If
                Next
            Next
            For J = 0 To 9 '適用
                Input(FileNo, Kento(J).DLPtn2)
                Input(FileNo, Kento(J).DLPtn3)
                Input(FileNo, Kento(J).DLPtn5)
                Input(FileNo, Kento(J).DLPtn6)
                Input(FileNo, Kento(J).DLPtn7)
                Input(FileNo, Kento(J).DLPtn8)
                Input(FileNo, Kento(J).DLPtn9)
            Next
        ElseIf DataVer >= 103 Then
            For J = 0 To 9 '適用
                For i = 0 To 6
                    Input(FileNo, Kento(J).DL(i))
                Next
            Next
            For J = 0 To 9 '適用
                Input(FileNo, Kento(J).DLPtn2)
                Input(FileNo, Kento(J).DLPtn3)
                Input(FileNo, Kento(J).DLPtn5)
                Input(FileNo, Kento(J).DLPtn6)
            Next
        Else
            For J = 0 To 9 '適用
                For i = 0 To 5
                    Input(FileNo, Kento(J).DL(i))
                Next
            Next
            For J = 0 To 9 '適用
                Input(FileNo, Kento(J).DLPtn2)
                Input(FileNo, Kento(J).DLPtn3)
                Input(FileNo, Kento(J).DLPtn5)
            Next
        End If

        '1.地盤条件
        StrDummy = LineInput(FileNo)
        '工事名
        Jo.GName = LineInput(FileNo)
        ' Kento方法 is stored from DataVer 6; older files get 0.
        If DataVer >= 6 Then
            Input(FileNo, Jo.Kento方法)
        Else
            Jo.Kento方法 = 0
        End If
        '1.2 Katu(0) から　Katu(2):活断層の影響
        If DataVer >= 2 Then   '活断層での変更　02/01/18
            ' From DataVer 2 three sets are stored. Older files store two, and set 2 copies set 1
            ' so index 2 is never left at its reset value. In those files TenHsin and SijiNendo
            ' are not copied, and SijiNendo is read only from DataVer 6.
            For i = 0 To 2
                Input(FileNo, Anzen.Katu(i))
                Input(FileNo, Anzen.Ten(i))
                Input(FileNo, Anzen.TenHsin(i))
                Input(FileNo, Anzen.SijiSuna(i))
                If DataVer >= 6 Then
                    Input(FileNo, Anzen.SijiNendo(i))
                End If
                Input(FileNo, Anzen.Tansi(i))
            Next
            Input(FileNo, TenHensinSw)
        Else
            For i = 0 To 1
                Input(FileNo, Anzen.Katu(i))
                Input(FileNo, Anzen.Ten(i))
                Input(FileNo, Anzen.SijiSuna(i))
                Input(FileNo, Anzen.Tansi(i))
            Next
            Anzen.Katu(2) = Anzen.Katu(1)
            Anzen.Ten(2) = Anzen.Ten(1)
            Anzen.SijiSuna(2) = Anzen.SijiSuna(1)
            Anzen.Tansi(2) = Anzen.Tansi(1)
            TenHensinSw = 0
        End If
        ' Myu, KatuSw and TenSw are present in every version; e0Sw follows only from DataVer 7.
        Input(FileNo, Myu)
        Input(FileNo, KatuSw)
        Input(FileNo, TenSw)
        If DataVer >= 7 Then
            Input(FileNo, e0Sw)     '土圧計算方法
        End If
        Input(FileNo, Jo.SijiSw(0))
        ' Before DataVer 100 a single SijiSw is stored and index 1 copies index 0.
        If DataVer >= 100 Then
            Input(FileNo, Jo.SijiSw(1))
        Else
            Jo.SijiSw(1) = Jo.SijiSw(0)
        End If
        Input(FileNo, Siji.SijiDHSw)
        ' These three switches exist from DataVer 4; older files get 0 for each.
        If DataVer >= 4 Then
            Input(FileNo, Siji.Suna_NendoSw) '0:砂ｏｒ粘土
            Input(FileNo, Jo.BlockEnchoSw) '杭工のﾌﾞﾛｯｸ延長方向の地盤=>1,杭配置位置とする=>0
            Input(FileNo, BishopOutSw) 'ﾋﾞｼｮｯﾌﾟ法除外する=>0,除外しない=>1
        Else
            Siji.Suna_NendoSw = 0
            Jo.BlockEnchoSw = 0
            BishopOutSw = 0
        End If

        ' Sindo(1) first copies Sindo(0), so a pre-100 file gets equal values in both; from
        ' DataVer 100 the copy is then overwritten from the file.
        Input(FileNo, Jo.Sindo(0)) '震度
        Jo.Sindo(1) = Jo.Sindo(0)
        If DataVer >= 100 Then
            Input(FileNo, Jo.Sindo(1)) '震度
        End If

        '2006/04/19 相対変位の追加
        Input(FileNo, TJ.W)
        ' Always two layer entries, whatever the version.
        For i = 0 To 1  '最大個数は２
            Input(FileNo, TJ.DosouH(i)) '深さ
            Input(FileNo, TJ.DosouS(i))
            Input(FileNo, TJ.DosouW(i)) '地層
        Next
        '2008/04/23 相対変位の追加  TJ.W=1の時、TJ.DosouH2以下の変数に値が格納される
        If DataVer >= 3 Then
            ' The second set of two layer entries exists only from DataVer 3; older files leave it
            ' at its reset values.
            For i = 0 To 1  '最大個数は２
                Input(FileNo, TJ.DosouH2(i)) '深さ
                Input(FileNo, TJ.DosouS2(i))
                Input(FileNo, TJ.DosouW2(i)) '地層
            Next
        End If
        ' Five SijiS/SijiW pairs, present in every version.
        For i = 0 To 4
            Input(FileNo, TJ.SijiS(i))
            Input(FileNo, TJ.SijiW(i))
        Next
        Input(FileNo, Jo.MaruSw)
        ' A section header line is read and discarded; the other StrDummy = LineInput calls below
        ' skip headers in the same way.
        StrDummy = LineInput(FileNo)
        Input(FileNo, Ha.Siki) '形式
        Input(FileNo, Ha.H)
        Input(FileNo, HanniHa.JogenSw)
        Input(FileNo, HanniHa.JogenHM) '入力値
        Input(FileNo, HanniHa.KagenSw)
        Input(FileNo, HanniHa.KagenHM) '入力値
        Input(FileNo, Ha.SH)
        Input(FileNo, Ha.L)
        ' L_T and L_h follow L only from DataVer 1.
        If DataVer >= 1 Then
            Input(FileNo, Ha.L_T)
            Input(FileNo, Ha.L_h)
        End If
        Input(FileNo, Ha.HDash)
        Input(FileNo, Ha.β1) 'β1
        Input(FileNo, Ha.β2) 'β2
        Input(FileNo, Ha.D) 'D
        Input(FileNo, Ha.Hb)
        Input(FileNo, Ha.λ1) 'λ1
        Input(FileNo, Ha.λ2) 'λ2
        Input(FileNo, Ha.SSaihaSw)
        Input(FileNo, Ha.BM)
        Input(FileNo, Ha.S_Sh)
        Input(FileNo, Ha.S_L)
        ' Later Ha and Yo fields appear in steps. Ai, IitaB and the Yo block from DataVer 8, AlfaF
        ' and AlfaR from 10, TeigenSw and TeigenN from 100, AlfaI, AlfaIB and DPRiku from 101.
        ' Fields not stored keep reset values.
        If DataVer >= 8 Then
            Input(FileNo, Ha.Ai) 'ai
            Input(FileNo, Ha.IitaB)
        End If

        If DataVer >= 10 Then
            Input(FileNo, Ha.AlfaF)
            Input(FileNo, Ha.AlfaR)
        End If
        If DataVer >= 101 Then
            Input(FileNo, Ha.AlfaI)
            Input(FileNo, Ha.AlfaIB)
        End If
        If DataVer >= 8 Then
            Input(FileNo, Yo.PZen.X) 'Pzen.X
            Input(FileNo, Yo.PZen.Y) 'Pzen.Y
            Input(FileNo, Yo.PKou.X) 'Pkou.X
            Input(FileNo, Yo.PKou.Y) 'Pkou.Y
            Input(FileNo, Yo.λ3) 'λ3
            Input(FileNo, Yo.Siki) 'siki
            Input(FileNo, Yo.Rendo)
            Input(FileNo, Yo.DPUmi)
        End If
        If DataVer >= 100 Then
            Input(FileNo, Yo.TeigenSw)
            Input(FileNo, Yo.TeigenN)
        End If
        If DataVer >= 101 Then
            Input(FileNo, Yo.DPRiku)
        End If

        '土圧の計算式
        Dim TempMtDWDD_Wk(2, 1) As Double
        ' Work table for the older per-side values, with one row per Jou value (0 to 2) and one
        ' column per side. It is zeroed so that a file before DataVer 2, which stores no third
        ' row, leaves row 2 at 0.
        For i = 0 To 2
            For J = 0 To 1
                TempMtDWDD_Wk(i, J) = 0
            Next
        Next
        ' Flag read from DataVer 2 as 1 or 0 and used for the older ωKnt derivation; it defaults
        ' to 0 and is reused as a loop counter later.
        Dim Wh As Integer
        Wh = 0
        Input(FileNo, Doa.Siki)
        ' Two sides, 0 and 1. SouN, Φ2 and DKyoukai are stored from DataVer 3, and the third work
        ' value and δi from DataVer 2.
        For i = 0 To 1
            Input(FileNo, Doa.FH(i)) 'fh
            Input(FileNo, Doa.β(i))
            Input(FileNo, Doa.Φ(i))
            If DataVer >= 3 Then
                Input(FileNo, Doa.SouN(i)) '層数
                Input(FileNo, Doa.Φ2(i))
                Input(FileNo, Doa.DKyoukai(i)) '境界水平距離
            End If
            Input(FileNo, TempMtDWDD_Wk(0, i))
            Input(FileNo, TempMtDWDD_Wk(1, i))
            If DataVer >= 2 Then
                Input(FileNo, TempMtDWDD_Wk(2, i))
            End If
            Input(FileNo, Doa.δ(i))
            Input(FileNo, Doa.δe(i))
            If DataVer >= 2 Then
                Input(FileNo, Doa.δi(i))
            End If
            Input(FileNo, Doa.MSindo(i))
        Next
        ' For DataVer 10 and earlier, MSindo(1) is overwritten with MSindo(0) after both have been
        ' read.
        If DataVer <= 10 Then
            Doa.MSindo(1) = Doa.MSindo(0)
        End If
        Input(FileNo, Doa.MSindoSw)
        If DataVer >= 2 Then
            Input(FileNo, Wh) '1:する　0:しない
        End If

        ' Before DataVer 100 both switches are forced to 0; TeigenRitu follows only from 102.
        If DataVer >= 100 Then
            Input(FileNo, Doa.TeigenSw)
            Input(FileNo, Doa.θ補正Sw)
        Else
            Doa.TeigenSw = 0
            Doa.θ補正Sw = 0
        End If
        If DataVer >= 102 Then
            Input(FileNo, Doa.TeigenRitu)
        End If


        ' From DataVer 106 ωKnt is stored per case. Older files derive it: for case i, side J
        ' takes the work value from the row given by that case's Jou. When Wh = 1, the side
        ' opposite the direction is zeroed (Hou 0 zeroes side 1, Hou 1 zeroes side 0). Example:
        ' Jou = 2, Hou = 0, Wh = 1 gives ωKnt(i,0) = work(2,0) and ωKnt(i,1) = 0. This relies on
        ' Kento having been read first.
        If DataVer >= 106 Then
            For i = 0 To 9 '適用
                Input(FileNo, Doa.ωKnt(i, 0))
                Input(FileNo, Doa.ωKnt(i, 1))
            Next
        Else
            For i = 0 To 9 '適用
                For J = 0 To 1
                    Doa.ωKnt(i, J) = TempMtDWDD_Wk(Kento(i).Jou, J)
                    If Wh = 1 And ((Kento(i).Hou = 0 And J = 1) Or (Kento(i).Hou = 1 And J = 0)) Then
                        Doa.ωKnt(i, J) = 0
                    End If
                Next
            Next
        End If
        ' From DataVer 107. NP for each case gives how many Y/P pairs follow, so an NP of 0 reads
        ' nothing for that case.
        If DataVer >= 107 Then
            Input(FileNo, Doa.DISw)
            For i = 0 To 9
                Input(FileNo, Doa.NP(i)) '節点数
                For J = 0 To Doa.NP(i) - 1
                    Input(FileNo, Doa.Y(i, J)) 'Y[i][j]
                    Input(FileNo, Doa.P(i, J)) 'P[i][j]
                Next
            Next
            Input(FileNo, HanniJD.JogenSw) '表示形式
            Input(FileNo, HanniJD.JogenHM) '入力値
            Input(FileNo, HanniJD.KagenSw) '表示形式
            Input(FileNo, HanniJD.KagenHM) '入力値
        End If
        ' HanniSes limits exist from DataVer 9.
        If DataVer >= 9 Then
            Input(FileNo, HanniSes.JogenSw) '表示形式
            Input(FileNo, HanniSes.JogenHM) '入力値
            Input(FileNo, HanniSes.KagenSw) '表示形式
            Input(FileNo, HanniSes.KagenHM) '入力値
        End If
        '直接基礎基本入力
        Input(FileNo, Dos.JibanH)
        ' The upper HanniDos limit is stored from DataVer 103; the lower one is present in every
        ' version.
        If DataVer >= 103 Then
            Input(FileNo, HanniDos.JogenSw) '表示形式
            Input(FileNo, HanniDos.JogenHM) '入力値
        End If
        '限界高さスイッチ（マイナスを含む出力 06/04/30）
        Input(FileNo, HanniDos.KagenSw) '表示形式
        Input(FileNo, HanniDos.KagenHM) '入力値

        '他外力集中
        If DataVer >= 100 Then
            ' DataVer 100 and later store two entries for each of ten cases and five items. Wh is
            ' free here because its flag value was used above.
            For i = 0 To 9
                For J = 0 To 4
                    For Wh = 0 To 1
                        Input(FileNo, PEtc集中(i, J).Name(Wh))
                        Input(FileNo, PEtc集中(i, J).P(Wh))
                        Input(FileNo, PEtc集中(i, J).x(Wh))
                        Input(FileNo, PEtc集中(i, J).y(Wh))
                    Next
                Next
            Next
        ElseIf DataVer >= 5 Then    'データVer=5～
            ' DataVer 5 to 99 store three entries per item: entry 0, then one for Hou 0 and one
            ' for Hou 1. Only the entry that matches the case's Hou is kept, in slot 1. The other
            ' is read into dummies so the position still advances by four fields.
            For i = 0 To 9
                For J = 0 To 4
                    For Wh = 0 To 2
                        If Wh = 0 Then
                            Input(FileNo, PEtc集中(i, J).Name(Wh))
                            Input(FileNo, PEtc集中(i, J).P(Wh))
                            Input(FileNo, PEtc集中(i, J).x(Wh))
                            Input(FileNo, PEtc集中(i, J).y(Wh))
                        ElseIf Wh = 1 Then
                            If Kento(i).Hou = 0 Then
                                Input(FileNo, PEtc集中(i, J).Name(1))
                                Input(FileNo, PEtc集中(i, J).P(1))
                                Input(FileNo, PEtc集中(i, J).x(1))
                                Input(FileNo, PEtc集中(i, J).y(1))
                            Else '本来は使われないデータだが一応
                                Input(FileNo, StrDummy)
                                Input(FileNo, DblDummy)
                                Input(FileNo, DblDummy)
                                Input(FileNo, DblDummy)
                            End If
                        ElseIf Wh = 2 Then
                            If Kento(i).Hou = 1 Then
                                Input(FileNo, PEtc集中(i, J).Name(1))
                                Input(FileNo, PEtc集中(i, J).P(1))
                                Input(FileNo, PEtc集中(i, J).x(1))
                                Input(FileNo, PEtc集中(i, J).y(1))
                            Else '本来は使われないデータだが一応
                                Input(FileNo, StrDummy)
                                Input(FileNo, DblDummy)
                                Input(FileNo, DblDummy)
                                Input(FileNo, DblDummy)
                            End If
                        End If
                    Next
                Next
            Next
        ElseIf DataVer >= 4 Then    'データVer=4
            ' DataVer 4 stores only case 0, items 0 to 2, with names read as whole lines; the same
            ' Hou selection uses Kento(0).Hou. The copy loop below then gives cases 1 to 9 the
            ' same three items, and items 3 and 4 keep reset values.
            For i = 0 To 2
                For J = 0 To 2
                    If J = 0 Then
                        PEtc集中(0, i).Name(J) = LineInput(FileNo)
                        Input(FileNo, PEtc集中(0, i).P(J))
                        Input(FileNo, PEtc集中(0, i).x(J))
                        Input(FileNo, PEtc集中(0, i).y(J))
                    ElseIf J = 1 Then
                        If Kento(0).Hou = 0 Then
                            PEtc集中(0, i).Name(1) = LineInput(FileNo)
                            Input(FileNo, PEtc集中(0, i).P(1))
                            Input(FileNo, PEtc集中(0, i).x(1))
                            Input(FileNo, PEtc集中(0, i).y(1))
                        Else '本来は使われないデータだが一応
                            StrDummy = LineInput(FileNo)
                            Input(FileNo, DblDummy)
                            Input(FileNo, DblDummy)
                            Input(FileNo, DblDummy)
                        End If
                    ElseIf J = 2 Then
                        If Kento(0).Hou = 1 Then
                            PEtc集中(0, i).Name(1) = LineInput(FileNo)
                            Input(FileNo, PEtc集中(0, i).P(1))
                            Input(FileNo, PEtc集中(0, i).x(1))
                            Input(FileNo, PEtc集中(0, i).y(1))
                        Else '本来は使われないデータだが一応
                            StrDummy = LineInput(FileNo)
                            Input(FileNo, DblDummy)
                            Input(FileNo, DblDummy)
                            Input(FileNo, DblDummy)
                        End If
                    End If
                Next
            Next

            'データの格上げ
            For i = 1 To 9
                For J = 0 To 2
                    For n = 0 To 1
                        PEtc集中(i, J).Name(n) = PEtc集中(0, J).Name(n)
                        PEtc集中(i, J).P(n) = PEtc集中(0, J).P(n)
                        PEtc集中(i, J).x(n) = PEtc集中(0, J).x(n)
                        PEtc集中(i, J).y(n) = PEtc集中(0, J).y(n)
                    Next
                Next
            Next
        Else        'データバージョンVer<=3
            ' Before DataVer 4 only case 0, item 0 is stored, with the same Hou selection. Cases 1
            ' to 9 then copy that single item, and items 1 to 4 of every case keep reset values.
            For i = 0 To 2
                If i = 0 Then
                    PEtc集中(0, 0).Name(i) = LineInput(FileNo)
                    Input(FileNo, PEtc集中(0, 0).P(i))
                    Input(FileNo, PEtc集中(0, 0).x(i))
                    Input(FileNo, PEtc集中(0, 0).y(i))
                ElseIf i = 1 Then 'LineInputに書変え    06/04/05
                    If Kento(0).Hou = 0 Then
                        PEtc集中(0, 0).Name(1) = LineInput(FileNo)
                        Input(FileNo, PEtc集中(0, 0).P(1))
                        Input(FileNo, PEtc集中(0, 0).x(1))
                        Input(FileNo, PEtc集中(0, 0).y(1))
                    Else
                        StrDummy = LineInput(FileNo) '本来は使われないデータだが一応
                        Input(FileNo, DblDummy)
                        Input(FileNo, DblDummy)
                        Input(FileNo, DblDummy)
                    End If
                ElseIf i = 2 Then
                    If Kento(0).Hou = 1 Then
                        PEtc集中(0, 0).Name(1) = LineInput(FileNo) 'Inputから書変え    06/04/05
                        Input(FileNo, PEtc集中(0, 0).P(1))
                        Input(FileNo, PEtc集中(0, 0).x(1))
                        Input(FileNo, PEtc集中(0, 0).y(1))
                    Else
                        StrDummy = LineInput(FileNo) '本来は使われないデータだが一応
                        Input(FileNo, DblDummy)
                        Input(FileNo, DblDummy)
                        Input(FileNo, DblDummy)
                    End If
                End If
            Next

            'データの格上げ
            For j = 1 To 9
                i = 0
                For WkInput = 0 To 1
                    PEtc集中(j, i).Name(WkInput) = PEtc集中(0, i).Name(WkInput)
                    PEtc集中(j, i).P(WkInput) = PEtc集中(0, i).P(WkInput)
                    PEtc集中(j, i).x(WkInput) = PEtc集中(0, i).x(WkInput)
                    PEtc集中(j, i).y(WkInput) = PEtc集中(0, i).y(WkInput)
                Next
            Next

        End If


        ' For pre-100 files, one warning is shown if any slot-1 name in any case or item starts
        ' with "@" (InStr returns 1 for a match at the first character). The data itself is not
        ' changed.
        If DataVer < 100 Then '旧データバージョンから開いた場合
            Dim KeikokuSw As Integer
            Dim MsgString As String
            Dim MsgTitle As String
            Dim MsgStyle As Integer
            Dim MsgResult As Integer
            KeikokuSw = 0

            For j = 0 To 9
                For i = 0 To 4
                    If InStr(PEtc集中(j, i).Name(1), "@") = 1 Then
                        KeikokuSw = 1
                    End If
                Next
            Next

            If KeikokuSw = 1 Then
                MsgTitle = "旧バージョンからの変更点"
                MsgString = "他外力集中を受働土圧として扱う機能は廃止されました。" & vbCr
                MsgString = MsgString & "受働土圧入力値(分布荷重)をご利用ください！"
                MsgStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
                MsgResult = MsgBox(MsgString, MsgStyle, MsgTitle)
            End If
        End If

        ' WkInput defaults to 0, so the conversion block below runs only when a file of DataVer
        ' 100 to 106 stores 1 in the field read next.
        WkInput = 0
        If DataVer >= 100 Then
            Input(FileNo, HanniEtcB.JogenSw) '表示範囲(上限)の表示形式(6=入力する)
            Input(FileNo, HanniEtcB.JogenHM) '表示範囲(上限)の入力値
            Input(FileNo, HanniEtcB.KagenSw) '表示範囲(下限)の表示形式(6=入力する)
            Input(FileNo, HanniEtcB.KagenHM) '表示範囲(下限)の入力値

            ' In DataVer 100 to 106 this field is the conversion flag; from 107 the same position
            ' holds JoukenSw.
            If DataVer <= 106 Then
                Input(FileNo, WkInput)
            Else
                Input(FileNo, JoukenSw) '土圧条件スイッチ
            End If

            ' Ten cases by three items, each with a name, a point count NP and then NP depth/value
            ' pairs.
            For i = 0 To 9
                For J = 0 To 2
                    Input(FileNo, PEtc分布(i, J).Name) '名称
                    Input(FileNo, PEtc分布(i, J).NP) '節点数
                    For n = 0 To PEtc分布(i, J).NP - 1
                        Input(FileNo, PEtc分布(i, J).y(n)) '深さ
                        Input(FileNo, PEtc分布(i, J).P(n)) '他外力値
                    Next
                Next
            Next
        End If

        'DataVer106を受働土圧に引き継ぐ
        If WkInput = 1 Then
            ' Conversion for files of DataVer 100 to 106 with the flag set. Item 0 of each case
            ' becomes Doa's direct-input point list: DISw is set to 1 and NP, Y and P are copied.
            ' Item 0 is then emptied, with NP set to 0 and its first ten Y and P values set to 0.
            Dim MsgString As String
            Dim MsgTitle As String
            Dim MsgStyle As Integer
            Dim MsgResult As Integer
            MsgTitle = "データ変換を行いました"
            MsgString = "他外力分布を受働土圧として扱う機能は廃止され、" & vbCr
            MsgString = MsgString & "受働土圧入力値に置き換わりました。" & vbCr
            MsgString = MsgString & "読み込んだ他外力①を受働土圧手動に置き換えました。" & vbCr
            MsgString = MsgString & "【外力諸元】－【土圧】－【詳細】－【受働土圧の直接入力】を確認してください。"
            MsgStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation
            MsgResult = MsgBox(MsgString, MsgStyle, MsgTitle)
            Doa.DISw = WkInput
            For i = 0 To 9
                Doa.NP(i) = PEtc分布(i, 0).NP
                For J = 0 To PEtc分布(i, 0).NP - 1
                    Doa.Y(i, J) = PEtc分布(i, 0).y(J)
                    Doa.P(i, J) = PEtc分布(i, 0).P(J)
                Next
            Next
            For i = 0 To 9
                PEtc分布(i, 0).NP = 0
                For J = 0 To 9
                    PEtc分布(i, 0).y(J) = 0
                    PEtc分布(i, 0).P(J) = 0
                Next
            Next
        End If
        StrDummy = LineInput(FileNo)
        Input(FileNo, Siji.D1Nai)
        Input(FileNo, Siji.D2Nai)
        Input(FileNo, Siji.D1Gai)
        Input(FileNo, Siji.D2Gai)
        ' D1NGFlg is stored from DataVer 1; the G3D2 values from 3 and the three Nendo values from
        ' 4.
        If DataVer >= 1 Then
            Input(FileNo, Siji.D1NGFlg)
        End If
        Input(FileNo, Siji.LebelSw)
        Input(FileNo, Siji.Siki)
        Input(FileNo, Siji.Φ)
        Input(FileNo, Siji.KeisuuSw)
        Input(FileNo, Siji.Nγ)
        Input(FileNo, Siji.Nq)
        If DataVer >= 3 Then
            Input(FileNo, Siji.DirectG3D2Sw)
            Input(FileNo, Siji.G3D2Nai)
            Input(FileNo, Siji.G3D2Gai)
        End If
        If DataVer >= 4 Then
            Input(FileNo, Siji.Nendok)
            Input(FileNo, Siji.Nendoc)
            Input(FileNo, Siji.nendoDL)
        End If
        StrDummy = LineInput(FileNo)
        ' BlkNum is read, but the loop always visits five slots. Each slot's UseFlg decides
        ' whether its body follows, so an unused slot takes up a single field.
        Input(FileNo, BlkNum)
        For J = 0 To 4
            Input(FileNo, Blk(J).UseFlg)
            If Blk(J).UseFlg <> 0 Then
                Blk(J).Name = LineInput(FileNo)
                Input(FileNo, Blk(J).Type)
                For i = 0 To 2
                    Input(FileNo, Blk(J).TJ(i))
                Next
                Input(FileNo, Blk(J).GX)
                Input(FileNo, Blk(J).GY)
                ' Before DataVer 4 both extension factors are set to 1 instead of being read.
                If DataVer >= 4 Then
                    Input(FileNo, Blk(J).Encho重量)
                    Input(FileNo, Blk(J).EnchoM換算)
                Else
                    Blk(J).Encho重量 = 1
                    Blk(J).EnchoM換算 = 1
                End If
                Input(FileNo, Blk(J).NP)
                ' The point count is taken from the file, and that many X/Y pairs follow.
                For i = 0 To Blk(J).NP - 1
                    Input(FileNo, Blk(J).P(i).X)
                    Input(FileNo, Blk(J).P(i).Y)
                Next
                Input(FileNo, Blk(J).Bno)
                Input(FileNo, Blk(J).BX)
                Input(FileNo, Blk(J).BY)
            End If
        Next


        StrDummy = LineInput(FileNo)

        ' Two KP entries, each with one PA point and one PM point.
        For J = 0 To 1
            Input(FileNo, KP(J).PA(0).x)
            Input(FileNo, KP(J).PA(0).y)
            Input(FileNo, KP(J).PM(0).x)
            Input(FileNo, KP(J).PM(0).y)
        Next
        Input(FileNo, KPSw)
        '前面の外力

        For J = 0 To 1
            ' Each of the two lists starts with its count n, followed by n X/Y pairs that are
            ' passed to DsPAdd together with the list index J.
            Input(FileNo, n)
            For i = 0 To n - 1
                Input(FileNo, WkX)
                Input(FileNo, WkY)
                DsPAdd(J, WkX, WkY)
            Next
        Next

        '背面の外力
        For J = 0 To 3
            ' Same layout for four lists, passed to SnpPAdd.
            Input(FileNo, n)
            For i = 0 To n - 1
                Input(FileNo, WkX)
                Input(FileNo, WkY)
                SnpPAdd(J, WkX, WkY)
            Next
        Next


        ' Partial-factor tables exist from DataVer 6. Their read counts come from the arrays'
        ' declared bounds through GetLength rather than from a stored count, so changing a
        ' declaration changes which file layout can be read.
        If DataVer >= 6 Then
            ' One field is consumed and discarded before two header lines are skipped.
            Input(FileNo, StrDummy)

            StrDummy = LineInput(FileNo)
            StrDummy = LineInput(FileNo)
            For J = 0 To BubunGanmaR.GetLength(0) - 1
                For i = 0 To BubunGanmaR.GetLength(1) - 1
                    Input(FileNo, BubunGanmaR(J, i))
                Next
            Next

            For J = 0 To 1
                StrDummy = LineInput(FileNo)
                For i = 0 To BubunMain.GetLength(1) - 1
                    '地震時の安定管理が追加され、配列数が大きくなった　2014／02／26
                    If DataVer >= 8 OrElse i <> 10 Then
                        For Wh = 0 To BubunMain.GetLength(2) - 1
                            For n = 0 To BubunMain.GetLength(3) - 1
                                Input(FileNo, BubunMain(J, i, Wh, n))

                            Next
                        Next
                    End If
                Next
            Next

            ' From DataVer 100 BubunEtc is stored in its own shape, one header line per case.
            If DataVer >= 100 Then
                For J = 0 To 9
                    StrDummy = LineInput(FileNo)
                    For i = 0 To BubunEtc.GetLength(1) - 1
                        For Wh = 0 To BubunEtc.GetLength(2) - 1
                            For n = 0 To BubunEtc.GetLength(3) - 1
                                Input(FileNo, BubunEtc(J, i, Wh, n))
                            Next
                        Next
                    Next
                Next
            Else
                'データ形式が違うので旧データに対してはこのようにして読み込む
                For J = 0 To 9
                    StrDummy = LineInput(FileNo)
                    ' Older files store fifteen rows per case: for each of five items, one upper
                    ' row and then two lower rows, one for Hou 0 and one for Hou 1. Row Wh = 3k
                    ' maps to i = 2k. Wh = 3k+1 maps to i = 2k+1 only when Hou = 0, and Wh = 3k+2
                    ' maps to i = 2k+1 only when Hou = 1. Example: with Hou = 1, Wh = 4 reads a
                    ' dummy and Wh = 5 fills i = 3.
                    For Wh = 0 To 14
                        For UL = 0 To BubunEtc.GetLength(2) - 1 'BubunEtc作成以降は、0:上限 1:下限
                            For n = 0 To BubunEtc.GetLength(3) - 1
                                If Wh = 0 Then '他外力0 上限
                                    i = 0
                                ElseIf Wh = 3 Then '他外力1 上限
                                    i = 2
                                ElseIf Wh = 6 Then '他外力2 上限
                                    i = 4
                                ElseIf Wh = 9 Then '他外力3 上限
                                    i = 6
                                ElseIf Wh = 12 Then '他外力4 上限
                                    i = 8
                                Else
                                    If Wh = 1 Then '他外力0 下限
                                        If Kento(J).Hou = 0 Then
                                            i = 1 'BubunEtc(J, 1, UL, n)に他外力0の下限を代入
                                        Else
                                            Input(FileNo, DblDummy)
                                            GoTo IOLOOPEnd_b  'コードをシンプルにするため
                                            '　IF文の内部でないとIOLOOPEnd_bへ
                                            '行けないものの、仕方が無い
                                        End If
                                    ElseIf Wh = 4 Then '他外力1 下限
                                        If Kento(J).Hou = 0 Then
                                            i = 3
                                        Else
                                            Input(FileNo, DblDummy)
                                            GoTo IOLOOPEnd_b
                                        End If
                                    ElseIf Wh = 7 Then '他外力2 下限
                                        If Kento(J).Hou = 0 Then
                                            i = 5
                                        Else
                                            Input(FileNo, DblDummy)
                                            GoTo IOLOOPEnd_b
                                        End If
                                    ElseIf Wh = 10 Then '他外力3 下限
                                        If Kento(J).Hou = 0 Then
                                            i = 7
                                        Else
                                            Input(FileNo, DblDummy)
                                            GoTo IOLOOPEnd_b
                                        End If
                                    ElseIf Wh = 13 Then '他外力4 下限
                                        If Kento(J).Hou = 0 Then
                                            i = 9
                                        Else
                                            Input(FileNo, DblDummy)
                                            GoTo IOLOOPEnd_b
                                        End If
                                    ElseIf Wh = 2 Then '他外力0 下限
                                        If Kento(J).Hou = 1 Then
                                            i = 1
                                        Else
                                            Input(FileNo, DblDummy)
                                            GoTo IOLOOPEnd_b
                                        End If
                                    ElseIf Wh = 5 Then '他外力1 下限
                                        If Kento(J).Hou = 1 Then
                                            i = 3
                                        Else
                                            Input(FileNo, DblDummy)
                                            GoTo IOLOOPEnd_b
                                        End If
                                    ElseIf Wh = 8 Then '他外力2 下限
                                        If Kento(J).Hou = 1 Then
                                            i = 5
                                        Else
                                            Input(FileNo, DblDummy)
                                            GoTo IOLOOPEnd_b
                                        End If
                                    ElseIf Wh = 11 Then '他外力3 下限
                                        If Kento(J).Hou = 1 Then
                                            i = 7
                                        Else
                                            Input(FileNo, DblDummy)
                                            GoTo IOLOOPEnd_b
                                        End If
                                    ElseIf Wh = 14 Then '他外力4 下限
                                        If Kento(J).Hou = 1 Then
                                            i = 9
                                        Else
                                            Input(FileNo, DblDummy)
                                            GoTo IOLOOPEnd_b
                                        End If

                                    End If
                                End If
                                '不要なデータを読み込んだときは、IOLOOPEnd_bに飛ぶ
                                Input(FileNo, BubunEtc(J, i, UL, n))
' Jump target for discarded values; the dummy read has already advanced the file, so only the
' store is skipped.
IOLOOPEnd_b:
                            Next
                        Next
                    Next
                Next
            End If
        End If

        ' Set before the version branch so that files without the DataVer 105 block leave
        ' KT_RootSw at 0.
        Kui.KT_RootSw = 0
        If DataVer >= 100 Then
            '****************************************************************
            ' 断面、杭種類、内外力共通データ入力,杭定着位置は入力に変更
            '****************************************************************

            StrDummy = LineInput(FileNo)
            StrDummy = LineInput(FileNo)
            ' KisoPtn, KentoPtn and the next few values are whole lines converted with CInt; a
            ' non-numeric line throws and reaches the Catch.
            Jo.KisoPtn = CInt(LineInput(FileNo))
            ' With ProSw at 0, a KisoPtn of 1 is reported and changed to 0. The rest of the pile
            ' data is still read so the file position stays aligned for the fields after it.
            If Jo.KisoPtn = 1 And ProSw = 0 Then
                MsgBox("重力式モードで杭式データが開かれました。重力式データとして読み込みます！", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Jo.KisoPtn = 0
            End If

            StrDummy = LineInput(FileNo)
            Kui.KentoPtn = CInt(LineInput(FileNo))
            '杭定着条件
            If DataVer >= 112 Then
                ' Stored as its own line only from DataVer 112; older files keep the reset value.
                Kui.仮想固定点法Sw = CInt(LineInput(FileNo))
            End If
            Kui.KouzaiPtn = CInt(LineInput(FileNo))
            Kui.RetuN = CInt(LineInput(FileNo))

            ' Three Henni values; the Ansiji table of 2 by 3 follows from DataVer 101.
            For J = 0 To 2
                Input(FileNo, Kui.Henni(J))
            Next

            If DataVer >= 101 Then
                For J = 0 To 1
                    For i = 0 To 2
                        Input(FileNo, Kui.Ansiji(J, i))
                    Next
                Next
            End If

            '杭材料強度 (杭種類)
            Input(FileNo, Kui.Es)
            Input(FileNo, Kui.Ec)
            ' Three values in this position are read and discarded.
            Input(FileNo, DblDummy) 'ドローベンドの不要パラメータのため飛ばす
            Input(FileNo, DblDummy)
            Input(FileNo, DblDummy)


            ' Before DataVer 110 both frame values are set to 0.
            If DataVer >= 110 Then
                Input(FileNo, Kui.BanatuForFrameSw)
                Input(FileNo, Kui.BanatuForFrameValue)
            Else
                Kui.BanatuForFrameSw = 0
                Kui.BanatuForFrameValue = 0
            End If


            StrDummy = LineInput(FileNo)
            Input(FileNo, Kui.JyudanKankaku)
            ' JyudanKuiHon(0) is always 1 and is not stored; only indexes 1 and 2 come from the
            ' file.
            Kui.JyudanKuiHon(0) = 1
            For J = 1 To 2
                Input(FileNo, Kui.JyudanKuiHon(J))
            Next

            '計算ケース
            For J = 0 To 2
                ' Each of three entries has six fields; the fifth is read into a dummy and
                ' discarded.
                Input(FileNo, Kui.KuiPtn1(J))
                Input(FileNo, Kui.KuiPtn2(J))
                Input(FileNo, Kui.KuiKankaku(J))
                Input(FileNo, Kui.KuiChou(J))
                Input(FileNo, DblDummy) 'ドローベンドの不要パラメータのため飛ばす
                Input(FileNo, Kui.Keisyakaku(J))
            Next
            ' For DataVer 108 and earlier, a KuiPtn2 value of 2 becomes 3 in each of the three
            ' entries; other values are left unchanged.
            If DataVer <= 108 Then  '2014/04/10
                For J = 0 To 2       '原因は分からず（ローカルで吸収）
                    If Kui.KuiPtn2(J) = 2 Then
                        Kui.KuiPtn2(J) = 3
                    End If
                Next
            End If

            '杭の部材諸量
            For J = 0 To 2
                ' Three entries of seven fields each, in this fixed order; the reinforcement block
                ' that follows uses six fields per entry.
                Input(FileNo, Kui.K_CatalogIndex(J))
                Input(FileNo, Kui.K_Atusa1Index(J))
                Input(FileNo, Kui.K_Atusa2Index(J))
                Input(FileNo, Kui.K_GaikeiInput(J))
                Input(FileNo, Kui.K_GaikeiValue(J))
                Input(FileNo, Kui.K_Atusa1Input(J))
                Input(FileNo, Kui.K_Atusa2Input(J))
            Next

            '鉄筋の諸量
            For J = 0 To 2
                Input(FileNo, Kui.H_CatalogIndex(J))
                Input(FileNo, Kui.H_Takasa(J))
                Input(FileNo, Kui.H_Haba(J))
                Input(FileNo, Kui.H_Web(J))
                Input(FileNo, Kui.H_Flange(J))
                Input(FileNo, Kui.H_Houkou(J))
            Next


            For J = 0 To 2
                Input(FileNo, Kui.Tugiteiti(J))
                Input(FileNo, Kui.TugiteTeigen(J))
            Next

            StrDummy = LineInput(FileNo)
            ' Two pattern values, then two KcInput/KsInput pairs, then three AlfaofKh4/AlfaofKh5
            ' pairs and XofKh6.
            Input(FileNo, Kui.KcPtn)
            Input(FileNo, Kui.KsPtn)
            For J = 0 To 1
                Input(FileNo, Kui.KcInput(J))
                Input(FileNo, Kui.KsInput(J))
            Next

            For J = 0 To 2
                Input(FileNo, Kui.AlfaofKh4(J))
                Input(FileNo, Kui.AlfaofKh5(J))
            Next
            Input(FileNo, Kui.XofKh6)

            StrDummy = LineInput(FileNo)
            ' Three by three Dositu_Input records, each with its own layer count ns followed by ns
            ' rows of eight values.
            For Wh = 0 To 2
                For n = 0 To 2
                    Input(FileNo, Dositu_Input(Wh, n).Co基準高)

                    Input(FileNo, Dositu_Input(Wh, n).ns) 'ns

                    For i = 0 To Dositu_Input(Wh, n).ns - 1
                        Input(FileNo, Dositu_Input(Wh, n).hh(i)) 'hh
                        Input(FileNo, Dositu_Input(Wh, n).C0(i)) 'C0
                        Input(FileNo, Dositu_Input(Wh, n).Ckoubai(i)) 'Ckoubai
                        Input(FileNo, Dositu_Input(Wh, n).fsw(i)) 'fsw
                        Input(FileNo, Dositu_Input(Wh, n).Ksw(i)) 'Ksw
                        Input(FileNo, Dositu_Input(Wh, n).nn(i)) 'nn
                        Input(FileNo, Dositu_Input(Wh, n).Kh(i)) 'Kh
                        Input(FileNo, Dositu_Input(Wh, n).ee(i)) 'ee

                    Next
                Next
            Next

            StrDummy = LineInput(FileNo)
            ' TaiyoNen, DenboNen and DenboRitu are read, and then, after a header line, three
            ' Fusyoku_Input lists each led by their own count np.
            Input(FileNo, Kui.TaiyoNen)
            Input(FileNo, Kui.DenboNen)

            Input(FileNo, Kui.DenboRitu)
            StrDummy = LineInput(FileNo)
            For J = 0 To 2
                Input(FileNo, Fusyoku_Input(J).np)
                For i = 0 To Fusyoku_Input(J).np - 1
                    Input(FileNo, Fusyoku_Input(J).StLv(i)) 'StLv
                    Input(FileNo, Fusyoku_Input(J).Dval(i)) 'Dval
                    Input(FileNo, Fusyoku_Input(J).Bsyk(i))
                Next
            Next

            StrDummy = LineInput(FileNo)
            ' From DataVer 104 the two Sentan patterns are stored separately. Older files store
            ' one flag: 1 gives SentanPtn_H = 1 and SentanPtn_F = 1, and any other value gives 2
            ' and 0.
            If DataVer >= 104 Then
                Input(FileNo, Kui.SentanPtn_H)
                Input(FileNo, Kui.SentanPtn_F)
            Else
                Input(FileNo, WkInput)
                If WkInput = 1 Then
                    Kui.SentanPtn_H = 1
                    Kui.SentanPtn_F = 1
                Else
                    Kui.SentanPtn_H = 2
                    Kui.SentanPtn_F = 0
                End If
            End If

            Input(FileNo, Kui.ZakutuPtn)
            Input(FileNo, Kui.NeireX(0))
            Input(FileNo, Kui.NeireX(1))

            Input(FileNo, Kui.OuryokuPtn)
            Input(FileNo, Kui.NeirePtn)
            Input(FileNo, Kui.AType)

            StrDummy = LineInput(FileNo)
            ' Three section lists, each led by its own count DanmenInputN.
            For J = 0 To 2
                Input(FileNo, Kui.DanmenInputN(J))
                For i = 0 To Kui.DanmenInputN(J) - 1
                    Input(FileNo, Kui.DanmenInput(J, i))
                Next
            Next

            StrDummy = LineInput(FileNo)
            ' Six switches, then a header line, then three entries of five values followed by ten
            ' values stored as Siji_KuiWInputValue(i, J), with the entry index second.
            Input(FileNo, Kui.Siji_DasetuPtn)
            Input(FileNo, Kui.Siji_KuiWAutoSW)
            Input(FileNo, Kui.Siji_N1N2Ptn)
            Input(FileNo, Kui.Siji_NakahoriPtn)
            Input(FileNo, Kui.Siji_SyumenPtn)
            Input(FileNo, Kui.Siji_KuiWInputSw)
            StrDummy = LineInput(FileNo)
            For J = 0 To 2
                Input(FileNo, Kui.Siji_N1(J))
                Input(FileNo, Kui.Siji_N2(J))
                Input(FileNo, Kui.Siji_Hei(J))
                Input(FileNo, Kui.Siji_a(J))
                Input(FileNo, Kui.Siji_qu(J))
                For i = 0 To 9
                    Input(FileNo, Kui.Siji_KuiWInputValue(i, J))
                Next
            Next
            StrDummy = LineInput(FileNo)

            If DataVer >= 109 Then
                BuFuncNumMax = 9
            Else
                BuFuncNumMax = 8
            End If
            ' Rows 0 to BuFuncNumMax with three values each; for a file of DataVer 108 that is
            ' rows 0 to 8, and row 9 keeps its reset value.
            For J = 0 To BuFuncNumMax
                For i = 0 To 2
                    Input(FileNo, BubunKui(J, i))
                Next
            Next



            ' The KT block exists only from DataVer 105; KT_AB and the three KT_c/KT_Idx/KT_Hon
            ' entries within it only from 108.
            If DataVer >= 105 Then
                StrDummy = LineInput(FileNo)
                Input(FileNo, Kui.KT_RootSw)
                Input(FileNo, Kui.Fyk)
                Input(FileNo, Kui.Fuk)
                Input(FileNo, Kui.Zsa)
                Input(FileNo, Kui.Fck)
                Input(FileNo, Kui.ZcaLimitSw)
                Input(FileNo, Kui.ZcaLimit)
                For J = 0 To 3
                    Input(FileNo, Kui.KT_KentoSw安全(J))
                    Input(FileNo, Kui.KT_KentoSw部分(J))
                    Input(FileNo, Kui.KT_Gb(J))

                Next

                If DataVer >= 108 Then
                    Input(FileNo, Kui.KT_AB)
                    For Wh = 0 To 2

                        Input(FileNo, Kui.KT_c(Wh))
                        Input(FileNo, Kui.KT_Idx(Wh))
                        Input(FileNo, Kui.KT_Hon(Wh))
                    Next
                End If

                ' Three entries of thirteen fields each, in this fixed order.
                For i = 0 To 2
                    Input(FileNo, Kui.KT_Umekomi_L(i))
                    Input(FileNo, Kui.KT_Osikomi_D(i))
                    Input(FileNo, Kui.KT_Hikinuki_D(i))
                    Input(FileNo, Kui.KT_HD_Um(i))
                    Input(FileNo, Kui.KT_HD_Rk(i))
                    Input(FileNo, Kui.KT_Osikomi_P(i))
                    Input(FileNo, Kui.KT_Hikinuki_P(i))

                    Input(FileNo, Kui.KT_P(i))
                    Input(FileNo, Kui.KT_TD(i))

                    Input(FileNo, Kui.KT_SendanTS(i))
                    Input(FileNo, Kui.KT_RibuN(i))
                    Input(FileNo, Kui.KT_Plate_L(i))
                    Input(FileNo, Kui.KT_Plate_B(i))
                Next

                ' KT_TeiDanSw, then three pairs of plate lengths and three KT_Gi values.
                Input(FileNo, Kui.KT_TeiDanSw)
                '定着版のサイズ
                For i = 0 To 2
                    Input(FileNo, Kui.KT_Osikomi_TeidanL(i))
                    Input(FileNo, Kui.KT_Hikinuki_TeidanL(i))
                Next

                For i = 0 To 2
                    Input(FileNo, Kui.KT_Gi(i))
                Next

                Input(FileNo, Kui.KT_Gm)
                ' These tables have fixed sizes, 11 by 3 by 2 (66 values) for BubunKTMain and 10
                ' by 13 by 3 by 2 (780 values) for BubunKTEtc, unlike the earlier partial-factor
                ' tables whose sizes come from GetLength.
                For K = 0 To 10
                    For WH = 0 To 2
                        For WHH = 0 To 1
                            If WH = 2 And WHH = 1 Then
                                Input(FileNo, BubunKTMain(K, WH, WHH))
                            Else
                                Input(FileNo, BubunKTMain(K, WH, WHH))

                            End If
                        Next
                    Next
                Next

                For K = 0 To 9
                    For WHH = 0 To 12
                        For WH = 0 To 2
                            For n = 0 To 1
                                If WH = 2 And n = 1 Then
                                    Input(FileNo, BubunKTEtc(K, WHH, WH, n))
                                Else
                                    Input(FileNo, BubunKTEtc(K, WHH, WH, n))
                                End If
                            Next

                        Next
                    Next
                Next

            End If
        End If
        ' Normal end: the channel is closed and 0 returned; anything left in the file after the
        ' last field read is not examined.
        FileClose(FileNo)
        Return 0
        Catch
            ' The channel is closed before the exception is rethrown, so a failed read does not
            ' leave it open. Values read before the failure stay in the module variables.
            FileClose(FileNo)
            Throw
        End Try

    End Function
End Module
