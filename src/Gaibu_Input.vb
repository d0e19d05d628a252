''' <summary>
''' Loads two fixed-column, Shift-JIS catalogue files into the shared Kui structure: pipe pile types
''' with per-thickness section values, and H-section series with per-size dimensions. When the file
''' is missing, each routine shows an error and returns with the counts untouched. Otherwise it
''' fills the arrays in file order and sets Ko_Num or Hk_Num last, so callers should rely on those
''' counts rather than on array lengths.
''' </summary>
Module Gaibu_Input

    'Ver6.6.0 追加　カタログ値読み込み手直し(山留め済)
    '今後は山留の鋼管杭、H鋼を使うことにする
    Sub Read_KKui_Data(ByVal FileName As String)
        Dim i As Integer
        Dim j As Integer
        Dim p As Integer
        Dim str As String
        Dim msg As String

        'ファイルが存在するか確認する
        If Not System.IO.File.Exists(FileName) Then
            msg = "鋼管杭のカタログ値ファイル" & vbCrLf & _
                  "[" & FileName & "]" & vbCrLf & _
                  "の読み込みに失敗しました" & vbCrLf & _
                  "ファイルが移動または削除されている可能性があります"
            MsgBox(msg, MsgBoxStyle.Critical, "読み込みエラー")
            Return
        End If

        ' Any exception during reading ends the load with a message, and Ko_Num is set to 0
        ' so that no partly read types are used.
        Try
            '読み込むファイルのエンコーディングを取得
            Dim Lang = System.Text.Encoding.GetEncoding("Shift-JIS")
            '読み込みファイルを開く
            Using sr As New System.IO.StreamReader(FileName, Lang)

                '1行目：鋼管杭の種類数
                str = sr.ReadLine
                ' The header is used as the highest index, not as a count. A header of 2 sizes
                ' Ko_Kui to indices 0 to 2 and reads three types, and the increment after the loop
                ' leaves Ko_Num at 3.
                Kui.Ko_Num = Val(str)
                ReDim Kui.Ko_Kui(Kui.Ko_Num)

                '2行目～：鋼管杭に関するデータ
                For i = 0 To Kui.Ko_Num
                    str = sr.ReadLine
                    ' Type lines hold two 11-character fields, in columns 1-11 and 12-22. Val
                    ' gives 0 for a blank or non-numeric field.
                    Kui.Ko_Kui(i).Kuikei = Val(Mid(str, 1, 11))
                    Kui.Ko_Kui(i).ns = Val(Mid(str, 12, 11))

                    ' The arrays get ns+1 slots, but only indices 0 to ns-1 are read, one line
                    ' each. So an ns of 0 reads no section lines.
                    ReDim Kui.Ko_Kui(i).Atsu(Kui.Ko_Kui(i).ns)
                    ReDim Kui.Ko_Kui(i).A(Kui.Ko_Kui(i).ns)
                    ReDim Kui.Ko_Kui(i).Im(Kui.Ko_Kui(i).ns)
                    ReDim Kui.Ko_Kui(i).Z(Kui.Ko_Kui(i).ns)
                    'ver6.6.0追加　半径回転半径
                    ReDim Kui.Ko_Kui(i).r(Kui.Ko_Kui(i).ns)

                    For j = 0 To Kui.Ko_Kui(i).ns - 1
                        ' Section fields start at columns 1, 12, 23, 34 and 45, with p reset for
                        ' each line.
                        p = 1

                        str = sr.ReadLine
                        Kui.Ko_Kui(i).Atsu(j) = Val(Mid(str, p, 11))
                        p = p + 11

                        Kui.Ko_Kui(i).A(j) = Val(Mid(str, p, 11))         'mm2
                        p = p + 11

                        Kui.Ko_Kui(i).Im(j) = Val(Mid(str, p, 11))        'mm4
                        p = p + 11

                        Kui.Ko_Kui(i).Z(j) = Val(Mid(str, p, 11))         'mm3
                        p = p + 11

                        Kui.Ko_Kui(i).r(j) = Val(Mid(str, p, 11))
                        p = p + 11

                    Next


                Next

                Kui.Ko_Num = Kui.Ko_Num + 1
                sr.Close()
            End Using
        Catch ex As Exception
            Kui.Ko_Num = 0
            msg = "鋼管杭のカタログ値ファイル" & vbCrLf & _
                  "[" & FileName & "]" & vbCrLf & _
                  "の読み込みに失敗しました" & vbCrLf & ex.Message
            MsgBox(msg, MsgBoxStyle.Critical, "読み込みエラー")
        End Try

    End Sub

    Sub Read_H_ko_Data(ByVal FileName As String)
        Dim i As Integer
        Dim j As Integer
        Dim p As Integer
        Dim sNum As Integer         '種別数
        Dim NNum As Integer         'サイズ数
        Dim msg As String
        Dim str As String
        Dim k As Integer = 0


        'ファイルが存在するか確認する
        If Not System.IO.File.Exists(FileName) Then
            msg = "H鋼のカタログ値ファイル" & vbCrLf & _
                  "[" & FileName & "]" & vbCrLf & _
                  "の読み込みに失敗しました" & vbCrLf & _
                  "ファイルが移動または削除されている可能性があります"
            MsgBox(msg, MsgBoxStyle.Critical, "読み込みエラー")
            Return
        End If

        ' As with pipe piles, errors end the load with a message, and Hk_Num is set to 0
        ' because Hk_Kui has already been redimensioned.
        Try
            '読み込むファイルのエンコーディングを取得
            Dim Lang = System.Text.Encoding.GetEncoding("Shift-JIS")

            '読み込みファイルを開く
            Using sr As New System.IO.StreamReader(FileName, Lang)

                str = sr.ReadLine
                sNum = Val(Mid(str, 1, 10))
                ' Hk_Kui is recreated with 51 slots whatever the file holds. More than 51 blocks
                ' in total raise an index error, which the Catch turns into Hk_Num = 0.
                ReDim Kui.Hk_Kui(50)      'H鋼の配列の最大数(適当)

                For i = 0 To sNum - 1
                    str = sr.ReadLine
                    ' k is the slot where this group's first block goes, so the groups are stored
                    ' back to back.
                    NNum = Val(Mid(str, 1, 10))

                    For j = 0 To NNum - 1
                        str = sr.ReadLine
                        Kui.Hk_Kui(j + k).Sers = Trim(Mid(str, 1, 10))
                        ' p first holds the row count ns from columns 11-20, and is then reused as
                        ' the row loop variable.
                        p = Val(Mid(str, 11, 10))
                        Kui.Hk_Kui(j + k).ns = p
                        ' Hk_Kui was just recreated, so these arrays start as Nothing and ReDim
                        ' Preserve only allocates ns+1 slots.
                        ReDim Preserve Kui.Hk_Kui(j + k).H(p)
                        ReDim Preserve Kui.Hk_Kui(j + k).B(p)
                        ReDim Preserve Kui.Hk_Kui(j + k).t1(p)
                        ReDim Preserve Kui.Hk_Kui(j + k).t2(p)
                        ReDim Preserve Kui.Hk_Kui(j + k).A(p)
                        ReDim Preserve Kui.Hk_Kui(j + k).Ix(p)
                        ReDim Preserve Kui.Hk_Kui(j + k).Iy(p)
                        ReDim Preserve Kui.Hk_Kui(j + k).zx(p)
                        ReDim Preserve Kui.Hk_Kui(j + k).zy(p)

                        For p = 0 To Kui.Hk_Kui(j + k).ns - 1
                            str = sr.ReadLine
                            Kui.Hk_Kui(j + k).H(p) = Val(Mid(str, 1, 10))
                            Kui.Hk_Kui(j + k).B(p) = Val(Mid(str, 11, 10))
                            Kui.Hk_Kui(j + k).t1(p) = Val(Mid(str, 21, 10))
                            Kui.Hk_Kui(j + k).t2(p) = Val(Mid(str, 31, 10))
                            ' Columns 41-50 are skipped, so A starts at column 51 and zy ends at
                            ' column 100.
                            Kui.Hk_Kui(j + k).A(p) = Val(Mid(str, 51, 10))
                            Kui.Hk_Kui(j + k).Ix(p) = Val(Mid(str, 61, 10))
                            Kui.Hk_Kui(j + k).Iy(p) = Val(Mid(str, 71, 10))
                            Kui.Hk_Kui(j + k).zx(p) = Val(Mid(str, 81, 10))
                            Kui.Hk_Kui(j + k).zy(p) = Val(Mid(str, 91, 10))

                        Next
                    Next
                    ' Example: groups of 3 and 2 blocks fill slots 0-2 and then 3-4, and Hk_Num
                    ' becomes 5.
                    k = k + NNum
                Next

                sr.Close()

                Kui.Hk_Num = k

            End Using

        Catch ex As Exception
            Kui.Hk_Num = 0
            msg = "H鋼のカタログ値ファイル" & vbCrLf & _
                  "[" & FileName & "]" & vbCrLf & _
                  "の読み込みに失敗しました" & vbCrLf & ex.Message
            MsgBox(msg, MsgBoxStyle.Critical, "読み込みエラー")
        End Try

    End Sub


End Module
