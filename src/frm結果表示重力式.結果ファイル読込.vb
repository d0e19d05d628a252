' Loads a saved gravity-type result file into the per-case result arrays this form shares with the
' rest of the class. The single function reads the file one line at a time, and each line that
' exactly equals a "##...##" marker starts a block whose numbers are pulled with Input and stored
' under the case index last set by the case-number marker. The version marker is checked against
' the CFileVer field. Kento方法 decides which of the two Bishop blocks takes effect. Non-numeric
' values are gathered and reported once at the end, while any other error closes the file and
' propagates.
Imports System.Math
Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Highest file version this form accepts, compared at the version marker. An Integer field
    ''' starts at 0, so until it is assigned, any file declaring a version above 0 is rejected.
    ''' </summary>
    Dim CFileVer As Integer
#Region "読み込み"
    '*********************************************************
    '           CKテキストファイル　読み込み
    '*********************************************************
    ''' <summary>
    ''' Reads one saved result file into PZN, PZY, Syousa and PP, which must already be sized: the
    ''' first index must cover every case number in the file, and the second must reach 2 for PZN,
    ''' 19 for PZY, 4 for Syousa and 20 for PP. The function returns -1 for a missing file or a
    ''' newer file version. It has no other Return, so every other path, including one that reported
    ''' non-numeric values, gives 0.
    ''' </summary>
    Function Read_CFile_重力式(ByVal DataFileName As String) As Integer

        ' Pa1 to Pa4 and La1 to La4 are scratch values reused by every block. Each block reads its
        ' fields into them and copies them straight into the arrays.
        Dim Pa1 As Double
        Dim Pa2 As Double
        Dim La1 As Double
        Dim La2 As Double
        Dim i As Integer
        Dim j As Integer
        ' Not reset between blocks, so every block lands in whichever case the most recent
        ' case-number marker chose. Blocks that appear before any such marker go to index 0.
        Dim Case_No As Integer
        Dim FileVer As Integer
        ' Row count read at the start of each multi-row block; it sets how many rows the following
        ' loop consumes.
        Dim La_Temp As Integer
        Dim Wkを As Integer
        Dim NuriSw As Integer
        Dim Pa3 As Double, La3 As Double, Pa4 As Double, La4 As Double
        Dim SS As Integer

        ' The explicit existence check lets a missing file end with a message and -1 instead of
        ' the exception FileOpen would raise.
        If System.IO.File.Exists(DataFileName) Then
        Else
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "読み込みエラー")
            Return -1
        End If
        Dim Buf As String = ""
        Dim fNo As Integer
        ' FreeFile gives an unused file number. Opening in Input mode allows both whole-line reads
        ' with LineInput and field-by-field reads with Input on the same number.
        fNo = FreeFile()
        FileOpen(fNo, DataFileName, OpenMode.Input) 'ファイル存在しない場合エラーが発生

        Dim wMsg As String = ""
        ' LineInput reads only the marker lines. The values after a marker are consumed by that
        ' block's Input calls, so any line that is not a recognised marker is read and ignored.
        Do While Not EOF(fNo)
            Try
                Buf = LineInput(fNo) 'データ行を読み込む

                ' The comparison is an exact, case-sensitive match on the whole line, full-width
                ' characters included. A marker with extra spaces falls through and is skipped
                ' like a data line.
                Select Case Buf
                    Case "##バージョン##"
                        Input(fNo, FileVer)
                        ' An equal or older version is accepted. If the version marker comes after
                        ' other blocks, the values those blocks stored stay in the arrays even
                        ' when -1 is returned.
                        If FileVer > Me.CFileVer Then
                            MsgBox("現在のシステムより新しいバージョンのシステムで計算されたデータは読み込みました。" & vbCr & "計算を中止します。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "読み込みエラー")
                            FileClose(fNo)
                            Return -1
                        End If
                    Case "##Case番号##"
                        Input(fNo, Case_No)
                        ' The file numbers cases from 1 and the arrays from 0. For example, a file
                        ' value of 3 selects index 2.
                        Case_No = Case_No - 1
                    Case "##胸壁##" '胸壁
                        Input(fNo, Pa1)
                        Input(fNo, Pa2)
                        ' The third value is read to keep the reader in step with the three-value
                        ' layout. Only the first two are stored, in PZN slots 0 and 1.
                        Input(fNo, Pa3)
                        PZN(Case_No, 0).P = Pa1
                        PZN(Case_No, 1).P = Pa2
                    Case "##慣性力##" '慣性力
                        Input(fNo, Pa1)
                        PZN(Case_No, 2).P = Pa1
                    Case "##主働土圧##" '主働土圧
                        ' Each row has four values: a position and value stored in LU and PU, then
                        ' a second position and value stored in LS and PS. The count goes to KN
                        ' and to ini before the loop fills indices 0 to count-1. A count of 0
                        ' makes the loop run zero times.
                        Input(fNo, La_Temp)
                        PZY(Case_No, 3).ini(0)
                        PZY(Case_No, 3).KN = La_Temp
                        PZY(Case_No, 3).ini(La_Temp)
                        For i = 0 To La_Temp - 1
                            Input(fNo, La1)
                            Input(fNo, Pa1)
                            Input(fNo, La2)
                            Input(fNo, Pa2)
                            PZY(Case_No, 3).LU(i) = La1
                            PZY(Case_No, 3).PU(i) = Pa1
                            PZY(Case_No, 3).LS(i) = La2
                            PZY(Case_No, 3).PS(i) = Pa2
                        Next i
                    Case "##受働土圧##" '受働土圧
                        Input(fNo, La_Temp)
                        PZY(Case_No, 5).ini(0)
                        PZY(Case_No, 5).KN = La_Temp
                        PZY(Case_No, 5).ini(La_Temp)
                        For i = 0 To La_Temp - 1
                            Input(fNo, La1)
                            Input(fNo, Pa1)
                            Input(fNo, La2)
                            Input(fNo, Pa2)
                            ' Passive-pressure rows have five values like the wave rows. The fifth
                            ' is read so the next row starts at the right field, but this block
                            ' stores only the first four.
                            Input(fNo, NuriSw)
                            PZY(Case_No, 5).LU(i) = La1
                            PZY(Case_No, 5).PU(i) = Pa1
                            PZY(Case_No, 5).LS(i) = La2
                            PZY(Case_No, 5).PS(i) = Pa2
                        Next
                    ' Five-value rows: the first four are stored as in the active-pressure block,
                    ' and the fifth goes to NuriSw. Slots 9, 16, 17, 18 and 19 use the same
                    ' layout.
                    Case "##波圧##" '波圧 
                        Input(fNo, La_Temp)
                        PZY(Case_No, 7).ini(0)
                        PZY(Case_No, 7).KN = La_Temp
                        PZY(Case_No, 7).ini(La_Temp)
                        For i = 0 To La_Temp - 1
                            Input(fNo, La1)
                            Input(fNo, Pa1)
                            Input(fNo, La2)
                            Input(fNo, Pa2)
                            Input(fNo, NuriSw)
                            PZY(Case_No, 7).LU(i) = La1
                            PZY(Case_No, 7).PU(i) = Pa1
                            PZY(Case_No, 7).LS(i) = La2
                            PZY(Case_No, 7).PS(i) = Pa2
                            PZY(Case_No, 7).NuriSw(i) = NuriSw
                        Next i
                    ' Landward wave pressure uses slot 19, the highest PZY index this reader
                    ' touches, so PZY's second dimension must reach 19.
                    Case "##陸側波圧##"
                        Input(fNo, La_Temp)
                        PZY(Case_No, 19).ini(0)
                        PZY(Case_No, 19).KN = La_Temp
                        PZY(Case_No, 19).ini(La_Temp)
                        For i = 0 To La_Temp - 1
                            Input(fNo, La1)
                            Input(fNo, Pa1)
                            Input(fNo, La2)
                            Input(fNo, Pa2)
                            Input(fNo, NuriSw)
                            PZY(Case_No, 19).LU(i) = La1
                            PZY(Case_No, 19).PU(i) = Pa1
                            PZY(Case_No, 19).LS(i) = La2
                            PZY(Case_No, 19).PS(i) = Pa2
                            PZY(Case_No, 19).NuriSw(i) = NuriSw
                        Next i
                    Case "##揚圧力##" '揚圧力 
                        ' Seven fixed values with no row count: a pattern number, two values, and
                        ' two coordinate pairs. ini is not called here, so PU(0) and PS(0) must
                        ' already exist in slot 8.
                        Input(fNo, Wkを)
                        Input(fNo, Pa1)
                        Input(fNo, Pa3)
                        Input(fNo, La1)
                        Input(fNo, La2)
                        Input(fNo, La3)
                        Input(fNo, La4)
                        PZY(Case_No, 8).YoBPtn = Wkを
                        PZY(Case_No, 8).PU(0) = Pa1
                        PZY(Case_No, 8).PS(0) = Pa3
                        ' The coordinates are narrowed from Double to Single, so precision beyond
                        ' Single is lost.
                        PZY(Case_No, 8).YoZen.X = CSng(La1)
                        PZY(Case_No, 8).YoZen.Y = CSng(La2)
                        PZY(Case_No, 8).YoKou.X = CSng(La3)
                        PZY(Case_No, 8).YoKou.Y = CSng(La4)
                    Case "##静水圧##" '静水圧
                        Input(fNo, La_Temp)
                        PZY(Case_No, 9).ini(0)
                        PZY(Case_No, 9).KN = La_Temp
                        PZY(Case_No, 9).ini(La_Temp)
                        For i = 0 To La_Temp - 1
                            Input(fNo, La1)
                            Input(fNo, Pa1)
                            Input(fNo, La2)
                            Input(fNo, Pa2)
                            Input(fNo, NuriSw)
                            PZY(Case_No, 9).LU(i) = La1
                            PZY(Case_No, 9).PU(i) = Pa1
                            PZY(Case_No, 9).LS(i) = La2
                            PZY(Case_No, 9).PS(i) = Pa2
                            PZY(Case_No, 9).NuriSw(i) = NuriSw
                        Next i
                    Case "##動水圧##" '動水圧
                        ' Dynamic water pressure keeps its row count in DPN rather than KN. KN is
                        ' set to 1 only after ini has run, and each row here has just two values.
                        Input(fNo, La_Temp)
                        PZY(Case_No, 10).ini(0)
                        PZY(Case_No, 10).DPN = La_Temp
                        PZY(Case_No, 10).ini(La_Temp)
                        PZY(Case_No, 10).KN = 1
                        For i = 0 To La_Temp - 1
                            Input(fNo, La1)
                            Input(fNo, Pa1)
                            ' The stored position is measured from the value GetFDL returns for
                            ' this case and index 6, not taken as read. For example, if GetFDL
                            ' gives 10.0 and the file gives 3.0, LU stores 7.0.
                            PZY(Case_No, 10).LU(i) = KyoComFunc.GetFDL(Case_No, 6) - La1
                            PZY(Case_No, 10).PU(i) = Pa1
                        Next i
                    ' Concentrated loads 1 to 5 fill PZY slots 11 to 15 with one fixed six-value
                    ' record. The first coordinate pair and value go to EtcPH and PU(0), the
                    ' second to EtcPV and PS(0), with KN set to 1.
                    Case "##他集中１##"
                        Input(fNo, La1)
                        Input(fNo, La2)
                        Input(fNo, Pa1)
                        Input(fNo, La3)
                        Input(fNo, La4)
                        Input(fNo, Pa3)
                        PZY(Case_No, 11).ini(0)
                        PZY(Case_No, 11).KN = 1
                        PZY(Case_No, 11).EtcPH.X = CSng(La1)
                        PZY(Case_No, 11).EtcPH.Y = CSng(La2)
                        PZY(Case_No, 11).PU(0) = Pa1
                        PZY(Case_No, 11).EtcPV.X = CSng(La3)
                        PZY(Case_No, 11).EtcPV.Y = CSng(La4)
                        PZY(Case_No, 11).PS(0) = Pa3
                    Case "##他集中２##"
                        Input(fNo, La1)
                        Input(fNo, La2)
                        Input(fNo, Pa1)
                        Input(fNo, La3)
                        Input(fNo, La4)
                        Input(fNo, Pa3)
                        PZY(Case_No, 12).ini(0)
                        PZY(Case_No, 12).KN = 1
                        PZY(Case_No, 12).EtcPH.X = CSng(La1)
                        PZY(Case_No, 12).EtcPH.Y = CSng(La2)
                        PZY(Case_No, 12).PU(0) = Pa1
                        PZY(Case_No, 12).EtcPV.X = CSng(La3)
                        PZY(Case_No, 12).EtcPV.Y = CSng(La4)
                        PZY(Case_No, 12).PS(0) = Pa3
                    Case "##他集中３##"
                        Input(fNo, La1)
                        Input(fNo, La2)
                        Input(fNo, Pa1)
                        Input(fNo, La3)
                        Input(fNo, La4)
                        Input(fNo, Pa3)
                        PZY(Case_No, 13).ini(0)
                        PZY(Case_No, 13).KN = 1
                        PZY(Case_No, 13).EtcPH.X = CSng(La1)
                        PZY(Case_No, 13).EtcPH.Y = CSng(La2)
                        PZY(Case_No, 13).PU(0) = Pa1
                        PZY(Case_No, 13).EtcPV.X = CSng(La3)
                        PZY(Case_No, 13).EtcPV.Y = CSng(La4)
                        PZY(Case_No, 13).PS(0) = Pa3
                    Case "##他集中４##"
                        Input(fNo, La1)
                        Input(fNo, La2)
                        Input(fNo, Pa1)
                        Input(fNo, La3)
                        Input(fNo, La4)
                        Input(fNo, Pa3)
                        PZY(Case_No, 14).ini(0)
                        PZY(Case_No, 14).KN = 1
                        PZY(Case_No, 14).EtcPH.X = CSng(La1)
                        PZY(Case_No, 14).EtcPH.Y = CSng(La2)
                        PZY(Case_No, 14).PU(0) = Pa1
                        PZY(Case_No, 14).EtcPV.X = CSng(La3)
                        PZY(Case_No, 14).EtcPV.Y = CSng(La4)
                        PZY(Case_No, 14).PS(0) = Pa3
                    Case "##他集中５##"
                        Input(fNo, La1)
                        Input(fNo, La2)
                        Input(fNo, Pa1)
                        Input(fNo, La3)
                        Input(fNo, La4)
                        Input(fNo, Pa3)
                        PZY(Case_No, 15).ini(0)
                        PZY(Case_No, 15).KN = 1
                        PZY(Case_No, 15).EtcPH.X = CSng(La1)
                        PZY(Case_No, 15).EtcPH.Y = CSng(La2)
                        PZY(Case_No, 15).PU(0) = Pa1
                        PZY(Case_No, 15).EtcPV.X = CSng(La3)
                        PZY(Case_No, 15).EtcPV.Y = CSng(La4)
                        PZY(Case_No, 15).PS(0) = Pa3
                    ' Other distributed loads 1 to 3 fill slots 16 to 18 with the same counted
                    ' five-value rows as the wave block.
                    Case "##他分布１##"
                        Input(fNo, La_Temp)
                        PZY(Case_No, 16).ini(0)
                        PZY(Case_No, 16).KN = La_Temp
                        PZY(Case_No, 16).ini(La_Temp)
                        For i = 0 To La_Temp - 1
                            Input(fNo, La1)
                            Input(fNo, Pa1)
                            Input(fNo, La2)
                            Input(fNo, Pa2)
                            Input(fNo, NuriSw)
                            PZY(Case_No, 16).LU(i) = La1
                            PZY(Case_No, 16).PU(i) = Pa1
                            PZY(Case_No, 16).LS(i) = La2
                            PZY(Case_No, 16).PS(i) = Pa2
                            PZY(Case_No, 16).NuriSw(i) = NuriSw
                        Next i
                    Case "##他分布２##"
                        Input(fNo, La_Temp)
                        PZY(Case_No, 17).ini(0)
                        PZY(Case_No, 17).KN = La_Temp
                        PZY(Case_No, 17).ini(La_Temp)
                        For i = 0 To La_Temp - 1
                            Input(fNo, La1)
                            Input(fNo, Pa1)
                            Input(fNo, La2)
                            Input(fNo, Pa2)
                            Input(fNo, NuriSw)
                            PZY(Case_No, 17).LU(i) = La1
                            PZY(Case_No, 17).PU(i) = Pa1
                            PZY(Case_No, 17).LS(i) = La2
                            PZY(Case_No, 17).PS(i) = Pa2
                            PZY(Case_No, 17).NuriSw(i) = NuriSw
                        Next i
                    Case "##他分布３##"
                        Input(fNo, La_Temp)
                        PZY(Case_No, 18).ini(0)
                        PZY(Case_No, 18).KN = La_Temp
                        PZY(Case_No, 18).ini(La_Temp)
                        For i = 0 To La_Temp - 1
                            Input(fNo, La1)
                            Input(fNo, Pa1)
                            Input(fNo, La2)
                            Input(fNo, Pa2)
                            Input(fNo, NuriSw)
                            PZY(Case_No, 18).LU(i) = La1
                            PZY(Case_No, 18).PU(i) = Pa1
                            PZY(Case_No, 18).LS(i) = La2
                            PZY(Case_No, 18).PS(i) = Pa2
                            PZY(Case_No, 18).NuriSw(i) = NuriSw
                        Next i
                    ' Two Doubles then an Integer. Sliding results go to Syousa slot 0, and
                    ' overturning (the next block) goes to slot 1.
                    Case "##滑動##" '滑動
                        Input(fNo, Pa1)
                        Input(fNo, Pa2) : Input(fNo, SS)
                        Syousa(Case_No, 0).K1 = Pa1
                        Syousa(Case_No, 0).AN = Pa2
                        Syousa(Case_No, 0).HNT = SS
                    Case "##転倒##" '転倒
                        Input(fNo, Pa1)
                        Input(fNo, Pa2) : Input(fNo, SS)
                        Syousa(Case_No, 1).K1 = Pa1
                        Syousa(Case_No, 1).AN = Pa2
                        Syousa(Case_No, 1).HNT = SS
                    ' Four Doubles then an Integer. The base-reaction block fills slot 2 and the
                    ' bearing-capacity block fills slot 3, with the same field order: K1, K2, AN,
                    ' BB, HNT.
                    Case "##堤体底面反力##" '堤体
                        Input(fNo, Pa1)
                        Input(fNo, Pa2) : Input(fNo, Pa3) : Input(fNo, Pa4)
                        Input(fNo, SS)
                        Syousa(Case_No, 2).K1 = Pa1
                        Syousa(Case_No, 2).K2 = Pa2
                        Syousa(Case_No, 2).AN = Pa3
                        Syousa(Case_No, 2).BB = Pa4
                        Syousa(Case_No, 2).HNT = SS
                    Case "##支持力##" '支持力 
                        Input(fNo, Pa1)
                        Input(fNo, Pa2) : Input(fNo, Pa3) : Input(fNo, Pa4)
                        Input(fNo, SS)
                        Syousa(Case_No, 3).K1 = Pa1
                        Syousa(Case_No, 3).K2 = Pa2
                        Syousa(Case_No, 3).AN = Pa3
                        Syousa(Case_No, 3).BB = Pa4
                        Syousa(Case_No, 3).HNT = SS
                        ' When both of the first two values are effectively zero, the integer read
                        ' from the file is replaced with 2. For example, Pa1 = 0.0004 and Pa2 = 0
                        ' gives HNT = 2 whatever the file held.
                        If Abs(Pa1) < 0.001 And Abs(Pa2) < 0.001 Then
                            Syousa(Case_No, 3).HNT = 2
                        End If
                    ' Both Bishop blocks always read their three values so the reader stays
                    ' aligned. Only the block matching Kento方法 (0 here, 1 for the next) writes
                    ' Syousa slot 4, and any other Kento方法 leaves slot 4 untouched.
                    Case "##Bishop用パラメータ##" '堤体
                        Input(fNo, Pa1)
                        Input(fNo, Pa2) : Input(fNo, Pa3)
                        If Kento方法 = 0 Then
                            Syousa(Case_No, 4).K1 = Pa1
                            Syousa(Case_No, 4).K2 = Pa2
                            Syousa(Case_No, 4).BB = Pa3
                        End If
                    Case "##Bishop用パラメータ部分係数##" '堤体
                        Input(fNo, Pa1)
                        Input(fNo, Pa2) : Input(fNo, Pa3)
                        If Kento方法 = 1 Then
                            Syousa(Case_No, 4).K1 = Pa1
                            Syousa(Case_No, 4).K2 = Pa2
                            Syousa(Case_No, 4).BB = Pa3
                        End If
                    ' Each resultant block reads four values into PP(Case_No, i).PP(0 to 3), where
                    ' i picks the load slot. The slots follow the PZY numbering: 0 self weight, 1
                    ' buoyancy, 2 inertia, 3 active, 5 passive, 7 wave, 8 uplift, 9 static water,
                    ' 10 dynamic water, 11 to 15 concentrated, 16 to 18 distributed.
                    Case "##合力自重##" '自重
                        i = 0 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力浮力##" '浮力
                        i = 1 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力慣性力##" '慣性力
                        i = 2 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力主働土圧##" '主働土圧
                        i = 3 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力受働土圧##" '受働土圧
                        i = 5 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力波圧##" '波圧
                        i = 7 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力揚圧力##" '揚圧力
                        i = 8 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力静水圧##" '静水圧
                        i = 9 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力動水圧##" '動水圧
                        i = 10 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力他集中１##" '他集中荷重１
                        i = 11 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力他集中２##" '他集中荷重２
                        i = 12 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力他集中３##" '他集中荷重３
                        i = 13 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力他集中４##" '他集中荷重４
                        i = 14 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力他集中５##" '他集中荷重５
                        i = 15 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力他分布１##" '他分布荷重１
                        i = 16 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力他分布２##" '他分布荷重２
                        i = 17 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    Case "##合力他分布３##" '他分布荷重３
                        i = 18 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    ' The total goes to slot 20, which is why PP's second dimension must reach 20.
                    ' No block writes slots 4, 6 or 19.
                    Case "##合力計##" '合計常時
                        i = 20 : j = 0
                        For j = 0 To 3
                            Input(fNo, Pa1)
                            PP(Case_No, i).PP(j) = Pa1
                        Next j
                    ' This marker matches but has no action, so reading continues to the end of
                    ' the file.
                    Case "##強制終了##"
                End Select
            Catch Ex As InvalidCastException
                ' Input raises this when a field cannot convert to the target type. Buf still
                ' holds the marker of the block being read, so that marker is what gets reported.
                ' Fields stored before the failure stay stored, and the loop goes on with the next
                ' line.
                wMsg = wMsg & Buf & vbCrLf
            Catch Ex As Exception
                ' The file number is released before rethrowing, so a failed read does not leave
                ' it open. Throw keeps the original stack.
                FileClose(fNo)
                Throw
            End Try
        Loop
        ' All conversion failures are reported together, one marker per line. A marker appears
        ' once for each block that failed.
        If wMsg <> "" Then
            MsgBox(wMsg & vbCrLf & "で非数値を読み込みました" & vbCrLf & "データを確認してください！", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "読み込みエラー！")

        End If
        ' Reached on normal completion, after any warning message. The function then falls out
        ' with its default return value.
        FileClose(fNo)

    End Function
#End Region

End Class
