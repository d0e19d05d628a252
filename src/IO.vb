' Opens, imports and saves the program's data files through frmMain's file dialogs, and reads a
' chart table from CSV. Before each write, frmMain.GetValue(0) loads the form's input into memory
' and Write_DFile writes it out. After each read, Read_DFile fills memory and frmMain.SetValue
' pushes it back to the form. Mode 0 of Read_DFile and Write_DFile covers the whole data and mode
' 1 only the check cases. Full opens and saves share Kyo_DATA_PATH, Kyo_FILE and DataFlg: on
' success they pass the path to GetFilePath, set the window title and reset DataFlg to 0. A title
' ending in " - 無題" marks an untitled document.
Option Strict Off
Option Explicit On

Partial Module IO
    Public RecentFile() As ToolStripMenuItem
    Public Const ThisApp As String = "WKYOX1"
    Public Const ThisKey As String = "Recent Files"

    ''' <summary>
    ''' Returns -1 when the dialog is cancelled, 1 when Read_DFile fails and 0 on success. SW = 0
    ''' asks for the file with a dialog, and any other value opens FileName directly.
    ''' </summary>
    Function Open_DFile(ByVal SW As Integer, ByVal FileName As String)
        Dim S As String = ""
        Dim i As Integer

        If SW = 0 Then
            With frmMain.OpenFileDialog1
                .Title = "開く"
                .FileName = ""
                .Filter = My.Application.Info.Title & "(*.kyo)|*.kyo"
                .InitialDirectory = Kyo_DATA_PATH
            End With

            If frmMain.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                S = frmMain.OpenFileDialog1.FileName
                Open_DFile = 0
            Else
                S = ""
                Return -1
            End If
        Else
            S = FileName
        End If

        '■読込
        If Read_DFile(S, 0) <> 0 Then Return 1
        ' Only a file that was read becomes the current file, which 上書き保存 writes to.
        GetFilePath(S, Kyo_DATA_PATH, Kyo_FILE)
        UpdateFileMenu(S)

        ' Shows the first of cases 0 to 9 whose Sw is 1. If no case has Sw = 1, CaseNoG keeps its
        ' previous value.
        For i = 0 To 9
            If Kento(i).Sw = 1 Then
                CaseNoG = i
                Exit For
            End If
        Next i
        frmMain.NowKentoDisp(CaseNoG)    '現在表示している計算ケースNO
        frmMain.OldRadio他外力集中分布No = CaseNoG
        frmMain.SetValue()

        frmMain.Text = My.Application.Info.Title & " - " & System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)
        Open_DFile = 0
        DataFlg = 0        'データフラグの初期化
    End Function

    '検討ケースを開く
    Function Open_検討ケースFile(ByVal DlgDspSw As Integer, ByVal FileName As String)
        Dim S As String = ""
        If DlgDspSw = 1 Then
            With frmMain.OpenFileDialog1
                .Title = "組合せデータのインポート"
                .FileName = ""
                .Filter = "組合せデータ(*.Kyo;*.Knt)|*.Kyo;*.Knt"
                .InitialDirectory = Kyo_DATA_PATH
            End With

            If frmMain.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                S = frmMain.OpenFileDialog1.FileName
                Open_検討ケースFile = 0
            Else
                S = ""
                Return -1
            End If
        Else
            S = FileName
        End If

        '■読込
        If Read_DFile(S, 1) <> 0 Then
            Open_検討ケースFile = -1
        Else
            Open_検討ケースFile = 0
        End If
    End Function

    ''' <summary>
    ''' Skips one header line, then reads 26 records for indices 15 to 40. Each record has three
    ''' fields: the first is discarded, the second goes to G_Nγ(I) and the third to G_Nq(I), so both
    ''' arrays must reach index 40.
    ''' </summary>
    Function GraphCsvRead(ByVal DataFileName As String)
        Dim FileNo As Integer
        Dim I As Integer
        Dim Dummy

        If System.IO.File.Exists(DataFileName) = True Then      'ファイルの存在確認
        Else
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If

        FileNo = FreeFile()
        FileOpen(FileNo, DataFileName, OpenMode.Input)

        Dummy = LineInput(FileNo)

        For I = 15 To 40
            Input(FileNo, Dummy)
            Input(FileNo, G_Nγ(I))
            Input(FileNo, G_Nq(I))
        Next I
        FileClose(FileNo)

        GraphCsvRead = 0
    End Function

    ''' <summary>
    ''' Guards actions that would discard input. A result of 0 means nothing changed or the save
    ''' succeeded, 1 means File_Save returned 0 or the user chose No, and 2 means Cancel.
    ''' </summary>
    Function SaveCheck()
        Dim Ans As Integer

        'データフラグの確認
        If DataFlg = 0 Then DataFlg = frmMain.GetValue(1)

        '「変更されました。上書き保存しますか？」
        If DataFlg = 1 Then
            Ans = MsgBox("データは更新されています。保存しますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "保存確認")
            If Ans = vbYes Then
                'はいを選択した時の処理
                Dim RET As Integer = File_Save()
                If RET = 0 Then
                    SaveCheck = 1    'エラーが発生した
                Else
                    SaveCheck = 0
                End If
            ElseIf Ans = vbNo Then
                'いいえを選択した時の処理
                SaveCheck = 1
            Else
                SaveCheck = 2
            End If
        Else
            SaveCheck = 0
        End If
    End Function


    ''' <summary>
    ''' Returns -1 after writing. An untitled document is handed to SaveAs_DFile, and the function
    ''' then exits without assigning a result, so it returns 0, as it does when Kyo_FILE is empty.
    ''' </summary>
    Function File_Save() As Integer
        Dim FileName As String

        If frmMain.Text = My.Application.Info.Title & " - 無題" Then
            SaveAs_DFile()
            Exit Function
        Else
            FileName = Kyo_FILE
            If FileName = "" Then
                File_Save = 0
                Exit Function
            End If
        End If

        frmMain.GetValue(0)    '入力データをチェック後メモリにロード
        ' Rebuilds the full path from the folder and name that GetFilePath stored when the file
        ' was opened or saved.
        FileName = Kyo_DATA_PATH & FileName
        Write_DFile(FileName, 0)

        File_Save = -1
        GetFilePath(FileName, Kyo_DATA_PATH, Kyo_FILE)
        DataFlg = 0        'データフラグの初期化
    End Function

    Function SaveAs_DFile()
        Dim FILENAME As String
        Dim FlgNO As Integer

        If frmMain.Text = My.Application.Info.Title & " - 無題" Then
            FILENAME = "無題.kyo"
        Else
            FILENAME = Kyo_FILE
        End If

SaveAs02:
        ' Loops until the user picks a new name, accepts overwriting, or cancels.
        FILENAME = GetDFileName(FILENAME)   'ファイル名を取得する。
        If FILENAME = "" Then 'キャンセル時
            Return False
        End If

        ' ファイルの存在を調査してファイルが存在した時の処理
        If Dir(FILENAME) <> "" Then
            '既存
            FlgNO = MsgBox("既存の［" & Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "CHECK")
            If FlgNO = MsgBoxResult.Yes Then
                FlgNO = 1
            ElseIf FlgNO = vbNo Then
                ' On No, the last four characters (the extension) are cut from the chosen path, so
                ' "a.kyo" becomes "a". The dialog is then shown again with that name as its
                ' default.
                FILENAME = Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                FlgNO = 0
            Else
                Return False
            End If
        Else
            FlgNO = 1
        End If
        If FlgNO = 0 Then GoTo SaveAs02

        If FILENAME <> "" Then   'キャンセル時は何もしない
            frmMain.GetValue(0)    'データの書き込み
            Write_DFile(FILENAME, 0)

            SaveAs_DFile = True
            ' Only a full save adds the file to the recent-files menu and renames the window;
            ' saving check cases does neither.
            UpdateFileMenu(FILENAME)

            GetFilePath(FILENAME, Kyo_DATA_PATH, Kyo_FILE)
            frmMain.Text = My.Application.Info.Title & " - " & System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)
            DataFlg = 0        'データフラグの初期化

        Else
            SaveAs_DFile = False
        End If
    End Function

    Function SaveAs_検討ケースFile()
        Dim FILENAME As String
        Dim FlgNO As Integer

        If frmMain.Text = My.Application.Info.Title & " - 無題" Then
            FILENAME = "無題.knt"
        Else
            ' The .knt default takes the current file's name; for example, "case.kyo" gives
            ' "case.knt".
            FILENAME = System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE) + ".knt"
        End If

SaveAs02:
        FILENAME = GetKntFileName(FILENAME)   'ファイル名を取得する。
        If FILENAME = "" Then 'キャンセル時
            Return False
        End If

        ' ファイルの存在を調査してファイルが存在した時の処理
        If Dir(FILENAME) <> "" Then
            '既存
            FlgNO = MsgBox("既存の［" & Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "CHECK")
            If FlgNO = MsgBoxResult.Yes Then
                FlgNO = 1
            ElseIf FlgNO = vbNo Then
                FILENAME = Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                FlgNO = 0
            Else
                Return False
            End If
        Else
            FlgNO = 1
        End If
        If FlgNO = 0 Then GoTo SaveAs02

        If FILENAME <> "" Then   'キャンセル時は何もしない
            frmMain.GetValue(0)    'データの書き込み
            ' DataFlg is cleared even though only the cases were written, so SaveCheck will not
            ' ask again until the input changes.
            Write_DFile(FILENAME, 1)        '検討ケースのみ書き込み

            SaveAs_検討ケースFile = True
            DataFlg = 0        'データフラグの初期化

        Else  'キャンセル時の処理
            SaveAs_検討ケースFile = False
        End If
    End Function

End Module
