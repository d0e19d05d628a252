' Saves the whole input state to a text data file, one field after another, using the Visual Basic
' file-number routines. Write_DFile writes values from the shared module-level structures (Kento,
' Jo, Ha, Doa, Blk, Kui, the Bubun arrays and others) under "◆" section header lines. Write adds a
' value to the current record, WriteLine adds a value and ends the record, and PrintLine puts
' unquoted text such as names on a line. The order of these calls is the file format, so any
' reader of the file must take the fields back in exactly this order. A nonzero WFlg stops after
' the study-case section and gives a short file.
Partial Module IO
#Region "データファイル書込み"
    ''' <summary>
    ''' Returns 0 on both exit paths; with no As clause the result is typed Object. WFlg is used
    ''' directly as an If condition, so any nonzero integer counts as true, e.g. 1 or -1.
    ''' </summary>
    Public Function Write_DFile(ByVal DataFileName As String, Optional ByVal WFlg As Integer = 0)

        Dim l As Integer        '
        Dim ii As Integer       '
        Dim jj As Integer       '
        Dim kk As Integer       '
        'Integer, Inc以外の変数
        Dim B As Double         '
        Dim S As Double = 0.0   '
        Dim WC As Integer = 0
        Dim FN As Integer
        'ファイルオープン
        FN = FreeFile()
        ' FreeFile gives the next free file number, and OpenMode.Output creates the file or
        ' replaces an existing one, so an earlier file at the same path is overwritten from the
        ' start.
        FileOpen(FN, DataFileName, OpenMode.Output)

        WriteLine(FN, DFileVer)            'データバージョン
        WriteLine(FN, KFileVer)            '計算エンジンのバージョン

        '-------------------------------------------------------------------------------------------
        '   検討ケース
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆検討ケース")

        ' Ten study cases, indices 0 to 9. Each case writes Sw, Name, Hou and Jou as single lines,
        ' then its pattern array as one record.
        ii = 0
        Do
            ' Sw, Hou and Jou go through WriteLine, which quotes strings. Name goes through
            ' PrintLine unquoted, so it fills its own raw text line.
            WriteLine(FN, Kento(ii).Sw)        '検討ケースSw
            PrintLine(FN, Kento(ii).Name)        '検討ケース名
            WriteLine(FN, Kento(ii).Hou)          '検討ケースの方法
            WriteLine(FN, Kento(ii).Jou)          '検討ケースの状況

            jj = 0
            Do
                ' P is written for indices 0 to 18, which is 19 values. Indices 0 to 17 go through
                ' Write and index 18 through WriteLine, so each case's pattern array fills exactly
                ' one record.
                If jj < 18 Then
                    Write(FN, Kento(ii).P(jj))        '検討ケースパターン
                Else
                    WriteLine(FN, Kento(ii).P(jj))
                End If
                jj += 1
            Loop Until jj > 18
            ii += 1
        Loop Until ii > 9

        ' Early exit for the short form: the file ends after the versions and the ten case blocks,
        ' and the function returns 0 without writing the water-level section or anything after it.
        If WFlg Then
            FileClose(FN)

            Return 0

        End If

        '-------------------------------------------------------------------------------------------
        '   水位
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆水位")

        ii = 0
        Do
            jj = 0
            Do        '水位
                ' DL has indices 0 to 9, so each case writes one record of ten water levels. The
                ' first nine go through Write and the tenth ends the line, giving ten lines for
                ' the ten cases.
                If jj < 9 Then
                    Write(FN, Kento(ii).DL(jj))
                Else
                    WriteLine(FN, Kento(ii).DL(jj))
                End If
                jj += 1
            Loop Until jj > 9

            '水位算定パターン
            ii += 1
        Loop Until ii > 9

        ' A second pass over the same ten cases writes one record each holding the seven patterns
        ' DLPtn2, 3, 5, 6, 7, 8 and 9, in that order.
        ii = 0
        Do
            Write(FN, Kento(ii).DLPtn2)
            Write(FN, Kento(ii).DLPtn3)
            Write(FN, Kento(ii).DLPtn5)
            Write(FN, Kento(ii).DLPtn6)
            Write(FN, Kento(ii).DLPtn7)
            Write(FN, Kento(ii).DLPtn8)
            WriteLine(FN, Kento(ii).DLPtn9)

            ii += 1
        Loop Until ii > 9

        '-------------------------------------------------------------------------------------------
        '   設計条件
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆設計条件")

        PrintLine(FN, Jo.GName)            '検討ケース
        WriteLine(FN, Jo.Kento方法)            '許容値の検討方法

        ii = 0
        ' Three safety-factor rows (ii 0 to 2), each a record of six values ending with Tansi.
        Do        '安全係数
            Write(FN, Anzen.Katu(ii))
            Write(FN, Anzen.Ten(ii))
            Write(FN, Anzen.TenHsin(ii))
            Write(FN, Anzen.SijiSuna(ii))
            Write(FN, Anzen.SijiNendo(ii))
            WriteLine(FN, Anzen.Tansi(ii))

            ii += 1
        Loop Until ii > 2
        WriteLine(FN, TenHensinSw)

        '   表示等項目
        Write(FN, Myu)            '表示単位
        WriteLine(FN, KatuSw)            '許容値の検討方法のSW(図の中の表示のため)
        WriteLine(FN, TenSw)            '作用点スイッチ
        WriteLine(FN, e0Sw)            '壁体幅共通スイッチ
        ' The two entries of Jo.SijiSw make up one record.
        Write(FN, Jo.SijiSw(0))
        WriteLine(FN, Jo.SijiSw(1))        '指示書作成項目

        WriteLine(FN, Siji.SijiDHSw)
        WriteLine(FN, Siji.Suna_NendoSw)

        '   その他項目
        WriteLine(FN, Jo.BlockEnchoSw)        'ブロック延長入力a
        WriteLine(FN, BishopOutSw)        'Bishop法計算書出力
        WriteLine(FN, Jo.Sindo(0))            'G.H表示Sw 0; H表示,1;G表示
        WriteLine(FN, Jo.Sindo(1))            '破壊水位算定方法

        '   基準法線のケース
        Write(FN, TJ.W)        'ケース数

        ii = 0
        Do
            Write(FN, TJ.DosouH(ii))
            Write(FN, TJ.DosouS(ii))
            Write(FN, TJ.DosouW(ii))
            ii += 1
        Loop Until ii > 1

        jj = 0
        Do
            Write(FN, TJ.DosouH2(jj))
            Write(FN, TJ.DosouS2(jj))
            Write(FN, TJ.DosouW2(jj))
            jj += 1
        Loop Until jj > 1

        kk = 0
        Do
            Write(FN, TJ.SijiS(kk))
            Write(FN, TJ.SijiW(kk))
            kk += 1
        Loop Until kk > 4
        WriteLine(FN, Jo.MaruSw)

        '-------------------------------------------------------------------------------------------
        '   外力諸元
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆外力諸元")

        ' Ha.Siki and Ha.H each get a line, then each HanniHa bound (upper and lower) writes a
        ' switch and a value as a two-field record.
        WriteLine(FN, Ha.Siki)

        WriteLine(FN, Ha.H)

        Write(FN, HanniHa.JogenSw)
        WriteLine(FN, HanniHa.JogenHM)
        Write(FN, HanniHa.KagenSw)
        WriteLine(FN, HanniHa.KagenHM)

        ' Seventeen wave values, from SH to IitaB, make up a single record.
        Write(FN, Ha.SH)
        Write(FN, Ha.L)
        Write(FN, Ha.L_T)
        Write(FN, Ha.L_h)
        Write(FN, Ha.HDash)
        Write(FN, Ha.β1)
        Write(FN, Ha.β2)
        Write(FN, Ha.D)
        Write(FN, Ha.Hb)
        Write(FN, Ha.λ1)
        Write(FN, Ha.λ2)
        Write(FN, Ha.SSaihaSw)
        Write(FN, Ha.BM)
        Write(FN, Ha.S_Sh)
        Write(FN, Ha.S_L)
        Write(FN, Ha.Ai)
        WriteLine(FN, Ha.IitaB)

        ' The four Alfa factors each take their own line.
        WriteLine(FN, Ha.AlfaF)
        WriteLine(FN, Ha.AlfaR)
        WriteLine(FN, Ha.AlfaI)
        WriteLine(FN, Ha.AlfaIB)        'α交点傾斜用

        ' The two point coordinates and the next four values form an eight-field record ending
        ' with DPUmi. TeigenSw and TeigenN then form a two-field record.
        Write(FN, Yo.PZen.X)
        Write(FN, Yo.PZen.Y)
        Write(FN, Yo.PKou.X)
        Write(FN, Yo.PKou.Y)
        Write(FN, Yo.λ3)
        Write(FN, Yo.Siki)
        Write(FN, Yo.Rendo)
        WriteLine(FN, Yo.DPUmi)
        Write(FN, Yo.TeigenSw)        '深度補正Sw
        WriteLine(FN, Yo.TeigenN)        '深度補正列数
        WriteLine(FN, Yo.DPRiku)        '深度補正陸上側基準線Sw

        WriteLine(FN, Doa.Siki)        '土圧作用時及び変位による土の抵抗計算L-shaped外力式

        '   陸上側
        jj = 0
        ' Two sides (jj 0 and 1), each writing 13 fields with Write only. Together with MSindoSw
        ' at the end they form one record of 27 fields.
        Do
            Write(FN, Doa.FH(jj))
            Write(FN, Doa.β(jj))
            Write(FN, Doa.Φ(jj))
            Write(FN, Doa.SouN(jj))
            Write(FN, Doa.Φ2(jj))
            Write(FN, Doa.DKyoukai(jj))

            ' Three columns that always receive 0.0 from S, because S is set at its declaration
            ' and never changed.
            Write(FN, S)
            Write(FN, S)
            Write(FN, S)
            Write(FN, Doa.δ(jj))
            Write(FN, Doa.δe(jj))
            Write(FN, Doa.δi(jj))
            Write(FN, Doa.MSindo(jj))
            jj += 1
        Loop Until jj > 1

        WriteLine(FN, Doa.MSindoSw)        '主働土圧用震度使用Sw

        '   基準高を0に戻しています(読込み専用データのため）
        WC = 0
        ' WC is always 0 here, so this line holds a fixed zero however the data was set up.
        WriteLine(FN, WC)

        WriteLine(FN, Doa.TeigenSw)        '深度補正Sw
        WriteLine(FN, Doa.θ補正Sw)
        WriteLine(FN, Doa.TeigenRitu)

        ' Ten rows of the two-column ωKnt array, one record per row.
        kk = 0
        Do
            Write(FN, Doa.ωKnt(kk, 0))
            WriteLine(FN, Doa.ωKnt(kk, 1))        '頂版壁面摩擦力の式
            kk += 1
        Loop Until kk > 9
        WriteLine(FN, Doa.DISw)      '載荷重入力

        jj = 0
        ' Ten load groups. Each writes its point count NP on a line and then NP records of (Y, P).
        ' For example, NP = 3 gives 4 lines, while NP = 0 or less gives only the count line,
        ' because the For loop does not run.
        Do
            WriteLine(FN, Doa.NP(jj))
            For ii = 0 To Doa.NP(jj) - 1
                Write(FN, Doa.Y(jj, ii))         '土圧作用点
                WriteLine(FN, Doa.P(jj, ii))         '載荷重
            Next
            jj += 1
        Loop Until jj > 9

        'L-shape Constant load width formula
        Write(FN, HanniJD.JogenSw)
        WriteLine(FN, HanniJD.JogenHM)
        Write(FN, HanniJD.KagenSw)
        WriteLine(FN, HanniJD.KagenHM)
        'L-shape Loading distance
        Write(FN, HanniSes.JogenSw)
        WriteLine(FN, HanniSes.JogenHM)
        Write(FN, HanniSes.KagenSw)
        WriteLine(FN, HanniSes.KagenHM)
        'Seisen Distance
        Write(FN, Dos.JibanH)
        'L-shape Seisen Force & Buoynacy
        Write(FN, HanniDos.JogenSw)
        WriteLine(FN, HanniDos.JogenHM)
        Write(FN, HanniDos.KagenSw)
        WriteLine(FN, HanniDos.KagenHM)


        ' Concentrated loads are stored for 10 × 5 × 2 = 100 entries (kk, jj, ii). For each entry
        ' the name goes out through PrintLine, followed by P, X and Y.
        kk = 0
        Do
            jj = 0
            Do
                ii = 0
                Do
                    PrintLine(FN, PEtc集中(kk, jj).Name(ii))
                    Write(FN, PEtc集中(kk, jj).P(ii))
                    Write(FN, PEtc集中(kk, jj).X(ii))
                    ' Only the last of the 100 entries (kk = 9, jj = 4, ii = 1) ends its Y with
                    ' WriteLine. Every other Y goes through Write and does not end a record.
                    If kk = 9 And jj = 4 And ii = 1 Then
                        WriteLine(FN, PEtc集中(kk, jj).Y(ii))
                    Else
                        Write(FN, PEtc集中(kk, jj).Y(ii))
                    End If
                    ii += 1
                Loop Until ii > 1
                jj += 1
            Loop Until jj > 4
            kk += 1
        Loop Until kk > 9

        Write(FN, HanniEtcB.JogenSw)
        WriteLine(FN, HanniEtcB.JogenHM)
        Write(FN, HanniEtcB.KagenSw)
        WriteLine(FN, HanniEtcB.KagenHM)

        WriteLine(FN, WC)

        ' Distributed loads are stored for 10 × 3 = 30 entries. Each writes a name line, a point
        ' count line and then NP records of (Y, P), so an entry with NP = 0 writes just two lines.
        jj = 0
        Do
            kk = 0
            Do
                PrintLine(FN, PEtc分布(jj, kk).Name)
                WriteLine(FN, PEtc分布(jj, kk).NP)

                For ii = 0 To PEtc分布(jj, kk).NP - 1
                    Write(FN, PEtc分布(jj, kk).Y(ii))
                    WriteLine(FN, PEtc分布(jj, kk).P(ii))
                Next
                kk += 1
            Loop Until kk > 2
            jj += 1
        Loop Until jj > 9

        '-------------------------------------------------------------------------------------------
        '   支持層
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆支持層")

        ' Eleven bearing-layer values, from D1Nai to Nq, make up one record, and the clay-related
        ' values from DirectG3D2Sw to nendoDL make up a second record of six.
        Write(FN, Siji.D1Nai)
        Write(FN, Siji.D2Nai)
        Write(FN, Siji.D1Gai)
        Write(FN, Siji.D2Gai)

        Write(FN, Siji.D1NGFlg)
        Write(FN, Siji.LebelSw)        '基準高入力Sw
        Write(FN, Siji.Siki)        '支持力式
        Write(FN, Siji.Φ)        '内部摩擦力角
        Write(FN, Siji.KeisuuSw)        '支持力係数
        Write(FN, Siji.Nγ)        '支持力係数Nγ
        WriteLine(FN, Siji.Nq)        '支持力係数Nq
        Write(FN, Siji.DirectG3D2Sw)
        Write(FN, Siji.G3D2Nai)
        Write(FN, Siji.G3D2Gai)
        Write(FN, Siji.Nendok)
        Write(FN, Siji.Nendoc)
        WriteLine(FN, Siji.nendoDL)

        '-------------------------------------------------------------------------------------------
        '   ブロック条件
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆ブロック条件")

        ' BlkNum is written first, but the loop below always visits all five block slots, whatever
        ' BlkNum holds.
        WriteLine(FN, BlkNum)

        For ii = 0 To 4
            ' An unused slot writes only its UseFlg of 0 as a whole line. A used slot writes its
            ' flag through Write, so the name written by PrintLine that follows lands on the same
            ' line.
            If Blk(ii).UseFlg = 0 Then
                WriteLine(FN, Blk(ii).UseFlg)
            Else

                Write(FN, Blk(ii).UseFlg)
                PrintLine(FN, Blk(ii).Name)

                ' Type, the three TJ values, GX, GY, the two extension values and NP make up one
                ' record. NP tells how many (X, Y) outline records follow.
                Write(FN, Blk(ii).Type)

                For jj = 0 To 2
                    Write(FN, Blk(ii).TJ(jj))
                Next

                Write(FN, Blk(ii).GX)
                Write(FN, Blk(ii).GY)
                Write(FN, Blk(ii).Encho重量)
                Write(FN, Blk(ii).EnchoM換算)
                WriteLine(FN, Blk(ii).NP)

                For jj = 0 To (Blk(ii).NP - 1)
                    Write(FN, Blk(ii).P(jj).X)
                    WriteLine(FN, Blk(ii).P(jj).Y)
                Next

                ' Bno, BX and BY close each used block's entry as one record.
                Write(FN, Blk(ii).Bno)
                Write(FN, Blk(ii).BX)
                WriteLine(FN, Blk(ii).BY)
            End If
        Next

        '-------------------------------------------------------------------------------------------
        '   検討点、土圧作用点、寸法線
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆検討点、土圧作用点、寸法線")

        ' Two check points, each giving the first PA and PM coordinates. Eight fields plus KPSw
        ' make one nine-field record.
        For ii = 0 To 1
            Write(FN, KP(ii).PA(0).X)
            Write(FN, KP(ii).PA(0).Y)
            Write(FN, KP(ii).PM(0).X)
            Write(FN, KP(ii).PM(0).Y)
        Next
        WriteLine(FN, KPSw)        '強制配置し

        '寸法線座標
        For ii = 0 To 1
            ' Each list writes its Count and then its X and Y pairs, so a reader can tell where
            ' one list stops and the next begins. An empty list writes only 0.
            Write(FN, Ds_p(ii).Count)
            For jj = 0 To Ds_p(ii).Count - 1
                Write(FN, Ds_p(ii).Item(jj).X)
                Write(FN, Ds_p(ii).Item(jj).Y)
            Next
        Next

        '寸法補助線座標
        For ii = 0 To 3
            Write(FN, mb_p(ii).Count)
            For jj = 0 To mb_p(ii).Count - 1
                Write(FN, mb_p(ii).Item(jj).X)
                Write(FN, mb_p(ii).Item(jj).Y)
            Next
        Next

        ' Ends the single record that holds all the dimension coordinates.
        WriteLine(FN, "↓")

        '-------------------------------------------------------------------------------------------
        '   部分係数
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆部分係数")

        '支持力γR
        WriteLine(FN, "支持力γR")
        ' Loop bounds come from GetLength, so the output follows the array's actual shape. Each
        ' row of BubunGanmaR becomes one record, and its last column ends that record.
        For ii = 0 To BubunGanmaR.GetLength(0) - 1
            For jj = 0 To BubunGanmaR.GetLength(1) - 1
                If jj = (BubunGanmaR.GetLength(1) - 1) Then
                    WriteLine(FN, BubunGanmaR(ii, jj))
                Else
                    Write(FN, BubunGanmaR(ii, jj))
                End If
            Next
        Next

        ' The first dimension is fixed at two sides, with 0 for sea and 1 for land. The other
        ' bounds come from the array. A record ends when both kk and l reach their last index, so
        ' each side writes one record per jj. For example, inner sizes of 4 × 3 give 12 values per
        ' line.
        For ii = 0 To 1        '0 海側 1 陸側
            If ii = 0 Then
                PrintLine(FN, "部分係数Main海→")        '海側 
            Else
                PrintLine(FN, "部分係数Main←陸")        '陸側 
            End If
            For jj = 0 To BubunMain.GetLength(1) - 1
                For kk = 0 To BubunMain.GetLength(2) - 1
                    For l = 0 To BubunMain.GetLength(3) - 1
                        If kk = (BubunMain.GetLength(2) - 1) And l = (BubunMain.GetLength(3) - 1) Then
                            WriteLine(FN, BubunMain(ii, jj, kk, l))

                        Else
                            Write(FN, BubunMain(ii, jj, kk, l))

                        End If
                    Next
                Next
            Next
        Next

        ' Ten other-load groups, labelled 1 to 10 through ii + 1, using the same one-record-per-jj
        ' layout as BubunMain.
        For ii = 0 To 9
            PrintLine(FN, "部分係数他外力" & (ii + 1))
            For jj = 0 To BubunEtc.GetLength(1) - 1
                For kk = 0 To BubunEtc.GetLength(2) - 1
                    For l = 0 To BubunEtc.GetLength(3) - 1
                        If kk = (BubunEtc.GetLength(2) - 1) And l = (BubunEtc.GetLength(3) - 1) Then
                            WriteLine(FN, BubunEtc(ii, jj, kk, l))

                        Else
                            Write(FN, BubunEtc(ii, jj, kk, l))

                        End If

                    Next
                Next
            Next
        Next

        'Ver2追加項目
        WriteLine(FN, "2007Ver2追加項目")

        WriteLine(FN, "◆設計条件－基礎形状")
        WriteLine(FN, Jo.KisoPtn)        'Ver2.00 基礎形状

        WriteLine(FN, "◆設計条件－杭基礎")
        WriteLine(FN, Kui.KentoPtn)        '検討ケース        Ver2.00  杭基礎
        WriteLine(FN, Kui.仮想固定点法Sw)        '仮想固定点法Sw    Ver2.00  杭基礎
        WriteLine(FN, Kui.KouzaiPtn)        'Ver2.00  杭基礎
        WriteLine(FN, Kui.RetuN)        '列数        Ver2.00  杭基礎

        For jj = 0 To 2        'Ver2.00  杭基礎
            ' The three Henni values make one record, with the third one ending the line.
            If jj < 2 Then Write(FN, Kui.Henni(jj)) Else WriteLine(FN, Kui.Henni(jj))
        Next

        For ii = 0 To 1
            For jj = 0 To 2        '杭基礎－設計条件
                ' The 2 × 3 Ansiji values are written row by row as one six-field record, ended at
                ' ii = 1 and jj = 2.
                If ii = 1 And jj = 2 Then
                    WriteLine(FN, Kui.Ansiji(ii, jj))
                Else
                    Write(FN, Kui.Ansiji(ii, jj))
                End If
            Next
        Next

        Write(FN, Kui.Es)        'Esはﾌｰﾁﾝｸﾞ法選択時は含みます
        WriteLine(FN, Kui.Ec)

        ' B is set to 0.0 here, so the three fields of this record are always zero. The same zero
        ' is reused as a column in the pile rows below.
        B = 0.0
        Write(FN, B)        '中堀
        Write(FN, B)        '埋込
        WriteLine(FN, B)        '外部

        Write(FN, Kui.BanatuForFrameSw)
        WriteLine(FN, Kui.BanatuForFrameValue)

        WriteLine(FN, "◆杭条件－杭寸法")
        'Ver2.00  杭基礎ｵｰﾌﾟﾝｹｰｿﾝのみ
        WriteLine(FN, Kui.JyudanKankaku)
        ' Only entries 1 and 2 of JyudanKuiHon are written; entry 0 does not appear in the file.
        WriteLine(FN, Kui.JyudanKuiHon(1))
        WriteLine(FN, Kui.JyudanKuiHon(2))

        ' Three pile rows of six fields each. The fifth field is B, which is always 0.0.
        For ii = 0 To 2
            Write(FN, Kui.KuiPtn1(ii))        '杭種類１
            Write(FN, Kui.KuiPtn2(ii))        '杭種類２
            Write(FN, Kui.KuiKankaku(ii))
            Write(FN, Kui.KuiChou(ii))        '杭長
            Write(FN, B)
            WriteLine(FN, Kui.Keisyakaku(ii))
        Next

        ' Three rows of seven catalog and input values, one record per pile row.
        For ii = 0 To 2
            Write(FN, Kui.K_CatalogIndex(ii))
            Write(FN, Kui.K_Atusa1Index(ii))
            Write(FN, Kui.K_Atusa2Index(ii))
            Write(FN, Kui.K_GaikeiInput(ii))
            Write(FN, Kui.K_GaikeiValue(ii))
            Write(FN, Kui.K_Atusa1Input(ii))
            WriteLine(FN, Kui.K_Atusa2Input(ii))
        Next


        ' H鋼--------------------------------------------------
        For ii = 0 To 2
            Write(FN, Kui.H_CatalogIndex(ii))
            Write(FN, Kui.H_Takasa(ii))
            Write(FN, Kui.H_Haba(ii))
            Write(FN, Kui.H_Web(ii))
            Write(FN, Kui.H_Flange(ii))
            WriteLine(FN, Kui.H_Houkou(ii))
        Next

        ' Splice position and reduction rate for each of the three rows, one pair per record.
        For ii = 0 To 2
            Write(FN, Kui.Tugiteiti(ii))        '継手位置Ver2.00
            WriteLine(FN, Kui.TugiteTeigen(ii))        '継手低減率Ver2.00
        Next

        WriteLine(FN, "◆全列共通－土質")

        WriteLine(FN, Kui.KcPtn)

        WriteLine(FN, Kui.KsPtn)        '標準偏差、変動係数


        ' KcInput and KsInput are paired for indices 0 and 1, giving two two-field records.
        For ii = 0 To 1
            Write(FN, Kui.KcInput(ii))
            WriteLine(FN, Kui.KsInput(ii))
        Next

        ' Three records, each pairing AlfaofKh4 with AlfaofKh5.
        For ii = 0 To 2
            Write(FN, Kui.AlfaofKh4(ii))
            WriteLine(FN, Kui.AlfaofKh5(ii))
        Next

        WriteLine(FN, Kui.XofKh6)

        '-------------------------------------------------------------------------------------------
        '   各列共通－土質
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆各列共通－土質(土質グリッド＋α)")

        '土質テーブル
        For ii = 0 To 2
            ' Soil grids are stored for 3 × 3 combinations. Each writes its base height and its
            ' layer count ns on separate lines, then ns records of eight layer fields, so ns = 0
            ' leaves only those two lines.
            For jj = 0 To 2
                WriteLine(FN, Dositu_Input(ii, jj).Co基準高)
                WriteLine(FN, Dositu_Input(ii, jj).ns)
                For kk = 0 To Dositu_Input(ii, jj).ns - 1
                    Write(FN, Dositu_Input(ii, jj).hh(kk))
                    Write(FN, Dositu_Input(ii, jj).C0(kk))
                    Write(FN, Dositu_Input(ii, jj).Ckoubai(kk))
                    Write(FN, Dositu_Input(ii, jj).fsw(kk))
                    Write(FN, Dositu_Input(ii, jj).Ksw(kk))
                    Write(FN, Dositu_Input(ii, jj).nn(kk))
                    Write(FN, Dositu_Input(ii, jj).Kh(kk))
                    WriteLine(FN, Dositu_Input(ii, jj).ee(kk))
                Next
            Next
        Next

        '-------------------------------------------------------------------------------------------
        '   全列共通－腐食
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆全列共通－腐食")

        WriteLine(FN, Kui.TaiyoNen)
        WriteLine(FN, Kui.DenboNen)
        WriteLine(FN, Kui.DenboRitu)

        WriteLine(FN, "◆各列共通－腐食(腐食グリッド)")

        ' Three corrosion grids, each written as a count line followed by np records of (StLv,
        ' Dval, Bsyk).
        For ii = 0 To 2
            WriteLine(FN, Fusyoku_Input(ii).np)
            For jj = 0 To Fusyoku_Input(ii).np - 1
                Write(FN, Fusyoku_Input(ii).StLv(jj))
                Write(FN, Fusyoku_Input(ii).Dval(jj))
                WriteLine(FN, Fusyoku_Input(ii).Bsyk(jj))
            Next
        Next

        '-------------------------------------------------------------------------------------------
        '   全列共通－先端条件
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆全列共通－先端条件")

        WriteLine(FN, Kui.SentanPtn_H)
        WriteLine(FN, Kui.SentanPtn_F)

        WriteLine(FN, Kui.ZakutuPtn)

        WriteLine(FN, Kui.NeireX(0))
        WriteLine(FN, Kui.NeireX(1))

        WriteLine(FN, Kui.OuryokuPtn)

        WriteLine(FN, Kui.NeirePtn)
        WriteLine(FN, Kui.AType)

        '-------------------------------------------------------------------------------------------
        '   各列－計算条件
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆各列－計算条件")

        For ii = 0 To 2
            WriteLine(FN, Kui.DanmenInputN(ii))
            ' For each of the three rows, DanmenInputN(ii) gives the count, and that many values
            ' follow on one record, with the last value ending it. A count of 0 writes just the
            ' count line.
            For jj = 0 To Kui.DanmenInputN(ii) - 1
                If jj < (Kui.DanmenInputN(ii) - 1) Then
                    Write(FN, Kui.DanmenInput(ii, jj))
                Else
                    WriteLine(FN, Kui.DanmenInput(ii, jj))
                End If
            Next
        Next
        '-------------------------------------------------------------------------------------------
        '   全列共通－支持力
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆全列共通－支持力")

        WriteLine(FN, Kui.Siji_DasetuPtn)
        WriteLine(FN, Kui.Siji_KuiWAutoSW)
        WriteLine(FN, Kui.Siji_N1N2Ptn)
        WriteLine(FN, Kui.Siji_NakahoriPtn)        '中堀   
        WriteLine(FN, Kui.Siji_SyumenPtn)        '周面
        WriteLine(FN, Kui.Siji_KuiWInputSw)        '杭間隔

        '-------------------------------------------------------------------------------------------
        '   各列－支持力
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆各列－支持力")
        For ii = 0 To 2
            ' Five bearing values for row ii open a record. The first of the ten KuiWInputValue
            ' entries (jj = 0) closes it, and the other nine each take their own line, giving 10
            ' lines per row.
            Write(FN, Kui.Siji_N1(ii))
            Write(FN, Kui.Siji_N2(ii))
            Write(FN, Kui.Siji_Hei(ii))
            Write(FN, Kui.Siji_a(ii))
            Write(FN, Kui.Siji_qu(ii))

            For jj = 0 To 9
                ' The array is indexed (jj, ii), with the pile row as the second index, so each
                ' row's ten values come from one column.
                WriteLine(FN, Kui.Siji_KuiWInputValue(jj, ii))
            Next
        Next

        '-------------------------------------------------------------------------------------------
        '   部分係数－杭基礎
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆部分係数－杭基礎")

        ' Ten pile partial-factor rows, three values each, one record per row.
        For ii = 0 To 9
            Write(FN, BubunKui(ii, 0))
            Write(FN, BubunKui(ii, 1))
            WriteLine(FN, BubunKui(ii, 2))

        Next

        '-------------------------------------------------------------------------------------------
        '   杭頭部の結合計算－杭基礎
        '-------------------------------------------------------------------------------------------
        WriteLine(FN, "◆杭頭部の結合計算－杭基礎")

        WriteLine(FN, Kui.KT_RootSw)
        WriteLine(FN, Kui.Fyk)
        WriteLine(FN, Kui.Fuk)
        WriteLine(FN, Kui.Zsa)
        WriteLine(FN, Kui.Fck)

        WriteLine(FN, Kui.ZcaLimitSw)
        WriteLine(FN, Kui.ZcaLimit)

        ' Four records, each holding the two check switches and KT_Gb for index ii.
        For ii = 0 To 3
            Write(FN, Kui.KT_KentoSw安全(ii))
            Write(FN, Kui.KT_KentoSw部分(ii))
            WriteLine(FN, Kui.KT_Gb(ii))
        Next

        WriteLine(FN, Kui.KT_AB)

        ' Three records of c, Idx and Hon, one per pile row.
        For ii = 0 To 2
            Write(FN, Kui.KT_c(ii))
            Write(FN, Kui.KT_Idx(ii))
            WriteLine(FN, Kui.KT_Hon(ii))
        Next

        ' Each of the three pile rows writes 13 pile-head fields, from KT_Umekomi_L through
        ' KT_Plate_B, as a single record.
        For ii = 0 To 2
            Write(FN, Kui.KT_Umekomi_L(ii))
            Write(FN, Kui.KT_Osikomi_D(ii))
            Write(FN, Kui.KT_Hikinuki_D(ii))
            Write(FN, Kui.KT_HD_Um(ii))
            Write(FN, Kui.KT_HD_Rk(ii))

            Write(FN, Kui.KT_Osikomi_P(ii))
            Write(FN, Kui.KT_Hikinuki_P(ii))

            Write(FN, Kui.KT_P(ii))
            Write(FN, Kui.KT_TD(ii))
            Write(FN, Kui.KT_SendanTS(ii))

            '杭頭部－ブロック
            Write(FN, Kui.KT_RibuN(ii))

            Write(FN, Kui.KT_Plate_L(ii))
            WriteLine(FN, Kui.KT_Plate_B(ii))
        Next

        '杭頭部－テーパーアンカー
        WriteLine(FN, Kui.KT_TeiDanSw)

        ' Three records, each pairing the push-in and pull-out lengths for one row.
        For ii = 0 To 2
            Write(FN, Kui.KT_Osikomi_TeidanL(ii))
            WriteLine(FN, Kui.KT_Hikinuki_TeidanL(ii))
        Next

        For ii = 0 To 2
            WriteLine(FN, Kui.KT_Gi(ii))
        Next

        WriteLine(FN, Kui.KT_Gm)

        ' BubunKTMain is written for 11 indices (kk 0 to 10). Each record holds 3 × 2 = 6 values,
        ' closed when ll = 2 and MM = 1.
        For kk = 0 To 10
            For ll = 0 To 2
                For MM = 0 To 1
                    If ll = 2 And MM = 1 Then
                        WriteLine(FN, BubunKTMain(kk, ll, MM))
                    Else
                        Write(FN, BubunKTMain(kk, ll, MM))
                    End If
                Next
            Next
        Next
        ' BubunKTEtc is written for 10 × 13 = 130 records (kk, ll). Each record holds the 3 × 2 =
        ' 6 values in the last two dimensions.
        For kk = 0 To 9
            For ll = 0 To 12
                For MM = 0 To 2
                    For NN = 0 To 1
                        If MM = 2 And NN = 1 Then
                            WriteLine(FN, BubunKTEtc(kk, ll, MM, NN))
                        Else
                            Write(FN, BubunKTEtc(kk, ll, MM, NN))
                        End If
                    Next
                Next
            Next
        Next


        'ファイルクローズ
        FileClose(FN)

        ' The return value is set by assigning to the function name, giving 0, the same value as
        ' the early return.
        Write_DFile = 0

    End Function
#End Region
End Module
