Option Strict Off
Option Explicit On
Partial Module IO
    ''''''********************************************************************************
    '''''* Title   : 部分係数ファイルの読込                                         *
    '''''* Name    : Open_部分係数重力式                                                  *
    '''''* Input   : FileName                                                           *
    '''''* Output  : True                                                               *
    '''''* Comment :                                                                    *
    '''''********************************************************************************
    Function Open_部分係数重力式(ByVal FileName As String, ByVal WrkBbn(,,,) As Double, ByVal CNo As Integer)

        ' Lets the user pick a .Bbn file and loads slice CNo of WrkBbn from it. Returns -1 when
        ' the dialog is cancelled or the read reports failure, and 0 otherwise.
        Dim KFName As String = ""

        ' The dialog is a shared control on frmMain, so its title, filter, name and folder are
        ' reset here before every use.
        With frmMain.OpenFileDialog1
            .Title = "部分係数ファイルのインポート"
            .FileName = ""
            .Filter = "部分係数ファイル(*.Bbn)|*.Bbn"
            .InitialDirectory = Kyo_PATH    'このアプリケーションの起動パス
        End With

        If frmMain.OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            KFName = frmMain.OpenFileDialog1.FileName

        Else
            KFName = ""
            Return -1

        End If

        ' WrkBbn is an array, so although it is passed ByVal the reader fills the same array the
        ' caller holds. A nonzero result comes only from a missing file or a too-new version, both
        ' found before any element is written; exceptions raised while reading pass through this
        ' call.
        If Read_部分係数重力式(KFName, WrkBbn, CNo) <> 0 Then Return -1

        Return 0

    End Function
    '''''********************************************************************************
    '''''* Title   : 部分係数ファイルの読込（杭式）                                         *
    '''''* Name    : Open_部分係数杭式                                                  *
    '''''* Input   : FileName                                                           *
    '''''* Output  : True                                                               *
    '''''* Comment :                                                                    *
    '''''********************************************************************************
    Function Open_部分係数杭式(ByVal FileName As String, ByVal WrkBbn(,) As Double)


        ' Same flow as Open_部分係数重力式, but for the .Bbk file and a two-dimensional array with no
        ' slice index.
        Dim KFName As String = ""

        With frmMain.OpenFileDialog1
            .Title = "部分係数ファイル(杭式)のインポート"
            .FileName = ""
            .Filter = "部分係数ファイル(*.Bbk)|*.Bbk"
            .InitialDirectory = Kyo_PATH    'このアプリケーションの起動パス
        End With

        If frmMain.OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            KFName = frmMain.OpenFileDialog1.FileName

        Else
            KFName = ""
            Return -1

        End If

        If Read_部分係数杭式(KFName, WrkBbn) <> 0 Then Return -1

        Return 0

    End Function

    '''''********************************************************************************
    '''''* Title   : 部分係数ファイルの書込み                                           *
    '''''* Name    : Write_部分係数重力式                                                    *
    '''''* Input   : DataFileName,
    '''''* Output  : True                                                               *
    '''''* Comment :                                                                    *
    '''''********************************************************************************
    Public Function Write_部分係数重力式(ByVal DataFileName As String, ByVal WrkBbn(,,,) As Double, ByVal CNo As Integer)
        ' Writes only slice CNo of the first dimension. The header and version go first so that
        ' Read_部分係数重力式 can check the version before reading any numbers.
        Dim nfile As Integer
        Dim i As Integer, j As Integer, k As Integer

        nfile = FreeFile()
        ' OpenMode.Output creates the file or replaces its whole content.
        FileOpen(nfile, DataFileName, OpenMode.Output)

        '---   ヘッダーの書込み   ---
        WriteLine(nfile, "部分係数ファイル")                             'ヘッダー
        WriteLine(nfile, 部分係数重力式FileVer)                             'ver

        '---   部分係数の書込み   ---
        For i = 0 To WrkBbn.GetLength(1) - 1
            For j = 0 To WrkBbn.GetLength(2) - 1
                For k = 0 To WrkBbn.GetLength(3) - 1
                    ' Write separates values with commas and WriteLine ends the record, so each i
                    ' becomes one text line holding all j by k values, j-major. For example, with
                    ' lengths 3 and 4 on the last two axes each line has 12 numbers. Input reads
                    ' comma- and line-delimited fields alike, so the reader depends only on the
                    ' value order, not on the line breaks.
                    If j = WrkBbn.GetLength(2) - 1 And k = WrkBbn.GetLength(3) - 1 Then
                        WriteLine(nfile, WrkBbn(CNo, i, j, k))
                    Else
                        Write(nfile, WrkBbn(CNo, i, j, k))
                    End If
                Next k
            Next j
        Next i

        FileClose(nfile)
        ' This is the only return, so the result is 0 whenever no exception is thrown.
        Return 0 '正常終了
    End Function

    '''''********************************************************************************
    '''''* Title   : 部分係数ファイルの書込み(杭式)                                           *
    '''''* Name    : Write_部分係数杭式                                                    *
    '''''* Input   : DataFileName,
    '''''* Output  : True                                                               *
    '''''* Comment :                                                                    *
    '''''********************************************************************************
    Public Function Write_部分係数杭式(ByVal DataFileName As String, ByVal WrkBbn(,) As Double)
        ' Same layout as the four-dimensional writer: header and version lines, then one text line
        ' per row i holding all of its j values.
        Dim nfile As Integer
        Dim i As Integer, j As Integer

        nfile = FreeFile()
        FileOpen(nfile, DataFileName, OpenMode.Output)

        '---   ヘッダーの書込み   ---
        WriteLine(nfile, "部分係数ファイル－杭式")                             'ヘッダー
        WriteLine(nfile, 部分係数杭式FileVer)                             'ver

        '---   部分係数の書込み   ---
        For i = 0 To WrkBbn.GetLength(0) - 1
            For j = 0 To WrkBbn.GetLength(1) - 1
                If j = WrkBbn.GetLength(1) - 1 Then
                    WriteLine(nfile, WrkBbn(i, j))
                Else
                    Write(nfile, WrkBbn(i, j))
                End If
            Next j
        Next i

        FileClose(nfile)
        Return 0 '正常終了
    End Function

    '''''********************************************************************************
    '''''* Title   : 部分係数ファイルの読込み                                           *
    '''''* Name    : Read_部分係数重力式                                                 *
    '''''* Input   : DataFileName
    '''''* Output  : True                                                               *
    '''''* Comment :                                                                    *
    '''''********************************************************************************
    Public Function Read_部分係数重力式(ByVal DataFileName As String, ByVal WrkBbn(,,,) As Double, ByVal CNo As Integer)
        ' Returns -1 without touching the array when the file is missing or its version exceeds
        ' 部分係数重力式FileVer. Otherwise it fills WrkBbn(CNo, *, *, *) in the order Write_部分係数重力式
        ' produced and returns 0.
        Dim nfile As Integer, Ver As Integer
        Dim mesg As String
        Dim caption As String
        Dim Header As String
        Dim i As Integer, j As Integer, k As Integer

        ' Checked before FileOpen, so a missing file gives a message box and -1 rather than an
        ' exception.
        If System.IO.File.Exists(DataFileName) = False Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If

        nfile = FreeFile()
        FileOpen(nfile, DataFileName, OpenMode.Input)
        ' Any exception from here on closes the file number and is rethrown to the caller, so a
        ' malformed or short file does not leave the handle open.
        Try

        ' LineInput returns the whole first line, quotes included, and its content is not checked;
        ' reading it only moves the position to the version field.
        Header = ""

        '---   ヘッダーの読込   ---
        Header = LineInput(nfile)      'ヘッダー

        '---   Ver   ---
        Input(nfile, Ver)      'ver
        ' Older versions are accepted; only a version newer than this build's constant is refused.
        ' The file is closed here because this Return skips the close after the Try block.
        If Ver > 部分係数重力式FileVer Then
            caption = "読み込みエラー"
            mesg = "現在のシステムより新しいバージョンのシステムで作成されたデータは読み込めません。" & vbCr
            mesg = mesg & "データの読み込みを中止します。"
            Dim val As Integer = 64
            MsgBox(mesg, val, caption)
            FileClose(nfile)
            Return -1
        End If

        '---   部分係数データ読込   ---
        For i = 0 To WrkBbn.GetLength(1) - 1
            ' Version 0 files have no row i = 10, so that row is skipped and WrkBbn(CNo, 10, *, *)
            ' keeps whatever the array held before the call. Every later row is taken from the
            ' next values in the file; for example, with 12 rows a version 0 file supplies rows 0
            ' to 9 and then 11.
            If Ver = 0 And i = 10 Then Continue For
            For j = 0 To WrkBbn.GetLength(2) - 1
                For k = 0 To WrkBbn.GetLength(3) - 1
                    ' Input converts each field to Double straight into the array element. A
                    ' missing or non-numeric field raises an exception, which the Catch below
                    ' handles by closing the file and rethrowing.
                    Input(nfile, WrkBbn(CNo, i, j, k))
                Next k
            Next j
        Next i

        Catch
            FileClose(nfile)
            Throw
        End Try

        FileClose(nfile)
        Return 0
    End Function

    '''''********************************************************************************
    '''''* Title   : 部分係数ファイルの読込み                                           *
    '''''* Name    : Read_部分係数杭式                                                 *
    '''''* Input   : DataFileName
    '''''* Output  : True                                                               *
    '''''* Comment :                                                                    *
    '''''********************************************************************************
    Public Function Read_部分係数杭式(ByVal DataFileName As String, ByVal WrkBbn(,) As Double)
        ' Same checks and flow as Read_部分係数重力式, without the version-dependent row skip: every
        ' element of WrkBbn is read row by row.
        Dim nfile As Integer, Ver As Integer
        Dim mesg As String
        Dim caption As String
        Dim Header As String
        Dim i As Integer, j As Integer

        If System.IO.File.Exists(DataFileName) = False Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If

        nfile = FreeFile()
        FileOpen(nfile, DataFileName, OpenMode.Input)
        Try

        Header = ""

        '---   ヘッダーの読込   ---
        Header = LineInput(nfile)      'ヘッダー

        '---   Ver   ---
        Input(nfile, Ver)      'ver
        If Ver > 部分係数杭式FileVer Then
            caption = "読み込みエラー"
            mesg = "現在のシステムより新しいバージョンのシステムで作成されたデータは読み込めません。" & vbCr
            mesg = mesg & "データの読み込みを中止します。"
            Dim val As Integer = 64
            MsgBox(mesg, val, caption)
            FileClose(nfile)
            Return -1
        End If

        '---   部分係数データ読込   ---
        For i = 0 To WrkBbn.GetLength(0) - 1
            For j = 0 To WrkBbn.GetLength(1) - 1
                Input(nfile, WrkBbn(i, j))
            Next j
        Next i

        Catch
            FileClose(nfile)
            Throw
        End Try

        FileClose(nfile)
        Return 0
    End Function
    '''''********************************************************************************
    '''''* Title   : 部分係数ファイルを名前を付けて保存                                          *
    '''''* Name    : SaveAs_部分係数重力式                                                           *
    '''''* Input   : なし                                                                   *
    '''''* Output  :                                                                *
    '''''* Comment :                                                                    *
    '''''********************************************************************************
    Public Function SaveAs_部分係数重力式(ByVal WrkBbn(,,,) As Double, ByVal CNo As Integer) As Integer
        ' btn starts at 0 (the Integer default), so the loop runs at least once. It repeats until
        ' a name is accepted (btn = 1) and leaves the function when the user cancels. Returns -1
        ' after writing and 0 when nothing was written.
        Dim btn As Integer, BBNF As String

        BBNF = ""
        Do While btn = 0
            ' The previous name is passed back as the dialog's default, so after a No answer the
            ' user sees the same base name again.
            BBNF = GetBBnFileName(BBNF)

            ' An empty string is how GetBBnFileName reports a cancelled dialog.
            If BBNF = "" Then
                SaveAs_部分係数重力式 = 0
                Exit Function
            End If

            ' Dir returns the file name when the path exists, so a non-empty result means saving
            ' would overwrite an existing file.
            If Dir(BBNF) <> "" Then   '既存のファイルがある場合
                ' Exclamation plus AbortRetryIgnore plus OkCancel adds up to the YesNoCancel
                ' button set, which is why the answer is compared with Yes and No below.
                btn = MsgBox("既存の［" & Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？",
                             MsgBoxStyle.Exclamation + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, "CHECK")
                If btn = MsgBoxResult.Yes Then
                    btn = 1     '上書き
                ElseIf btn = MsgBoxResult.No Then
                    ' For a path ending in .Bbn, dropping the last four characters strips the
                    ' extension. For example, "C:\work\a.Bbn" becomes "C:\work\a", which is
                    ' offered again on the next pass.
                    BBNF = Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                    btn = 0 ' 再入力
                Else
                    ' Cancel, or any other answer, ends the function without writing.
                    SaveAs_部分係数重力式 = 0
                    Exit Function
                End If
            Else
                btn = 1     '上書き
            End If
        Loop

        If BBNF <> "" Then
            ' Writes only the CNo slice; the -1 that follows tells the caller a file was saved.
            Write_部分係数重力式(BBNF, WrkBbn, CNo)
            SaveAs_部分係数重力式 = -1
        Else
            SaveAs_部分係数重力式 = 0
        End If

    End Function

    '''''********************************************************************************
    '''''* Title   : 部分係数ファイルを名前を付けて保存(杭式)                                          *
    '''''* Name    : SaveAs_部分係数杭式                                                           *
    '''''* Input   : なし                                                                   *
    '''''* Output  :                                                                *
    '''''* Comment :                                                                    *
    '''''********************************************************************************
    Public Function SaveAs_部分係数杭式(ByVal WrkBbn(,) As Double) As Integer
        ' Same prompt loop as SaveAs_部分係数重力式, using GetKuiFileName and the .Bbk writer.
        Dim btn As Integer, BBKF As String

        BBKF = ""
        Do While btn = 0
            BBKF = GetKuiFileName(BBKF)

            If BBKF = "" Then
                SaveAs_部分係数杭式 = 0
                Exit Function
            End If

            If Dir(BBKF) <> "" Then   '既存のファイルがある場合
                btn = MsgBox("既存の［" & Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？",
                             MsgBoxStyle.Exclamation + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, "CHECK")
                If btn = MsgBoxResult.Yes Then
                    btn = 1     '上書き
                ElseIf btn = MsgBoxResult.No Then
                    ' As in the .Bbn version, the last four characters of the chosen path, such as
                    ' ".Bbk", are cut before asking again.
                    BBKF = Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                    btn = 0 ' 再入力
                Else
                    SaveAs_部分係数杭式 = 0
                    Exit Function
                End If
            Else
                btn = 1     '上書き
            End If
        Loop

        If BBKF <> "" Then
            Write_部分係数杭式(BBKF, WrkBbn)
            SaveAs_部分係数杭式 = -1
        Else
            SaveAs_部分係数杭式 = 0
        End If

    End Function

    '最近使用したファイルメニューのファイル名を更新
    Public Sub UpdateFileMenu(ByVal FileName As String)
        ' Order matters here. The entry's current slot must be found before the registry entries
        ' are shifted, and the menu is reloaded only after the registry holds the new order.
        Dim nPos As Integer
        Call OnRecentFileList(FileName, nPos)
        Call WriteRecentFile(FileName, nPos)
        Call GetRecentFile()
    End Sub

    '最近使用したファイル一覧内検索
    Public Function OnRecentFileList(ByVal FileName As String, ByRef nPos As Integer) As Integer
        Dim i As Integer
        ' Only menu slots 1 to 4 are searched. When the name is found, nPos is its slot; otherwise
        ' nPos = 4, so the shift drops the fourth entry. True and False come back as -1 and 0
        ' because the function returns Integer.
        For i = 1 To 4
            If RecentFile(i).Text = FileName Then
                OnRecentFileList = True
                nPos = i
                Exit Function
            End If
        Next i
        OnRecentFileList = False
        nPos = 4
    End Function


    'レジストリに書込み

    '最近使用したファイル一覧を開く
    Public Sub WriteRecentFile(ByVal FileName As String, ByVal nPos As Integer)
        Dim i As Integer
        Dim RecentFileKey As String
        Dim KeyVal As String
        ' Copies entries nPos-1 down to 1 each one slot later, walking downward so no entry is
        ' overwritten before it is copied. A file already in slot 3 gives copies 2→3 and 1→2 and
        ' then lands in slot 1. A new file (nPos = 4) gives 3→4, 2→3 and 1→2, dropping the old
        ' slot 4. Empty keys are not copied.
        For i = nPos - 1 To 1 Step -1
            RecentFileKey = "RecentFile" & i
            KeyVal = GetSetting(ThisApp, ThisKey, RecentFileKey, "")
            If KeyVal <> "" Then
                RecentFileKey = "RecentFile" & i + 1
                Call SaveSetting(ThisApp, ThisKey, RecentFileKey, KeyVal)
            End If
        Next i
        Call SaveSetting(ThisApp, ThisKey, "RecentFile1", FileName)
    End Sub

    '最近使用したファイル一覧を開く
    Public Sub GetRecentFile()
        Dim i As Integer
        Dim RecentFiles As Object
        ' The menu is left unchanged when no first entry is stored yet.
        If GetSetting(ThisApp, ThisKey, "RecentFile1", "") = vbNullString Then Exit Sub
        ' GetAllSettings returns a two-dimensional array of key and value pairs for the section,
        ' so column 1 below holds the stored path. The menu slots follow the order of that array.
        RecentFiles = GetAllSettings(ThisApp, ThisKey)
        ' Clears and hides all four slots first, so stale entries from a longer earlier list do
        ' not stay visible.
        For i = 0 To 3
            RecentFile(i + 1).Text = ""
            RecentFile(i + 1).Visible = False
        Next i

        ' UBound gives the last index of the first dimension, so one slot is filled for each
        ' stored setting.
        For i = 0 To UBound(RecentFiles) Step 1
            RecentFile(i + 1).Text = RecentFiles(i, 1)
            RecentFile(i + 1).Visible = True
        Next i
    End Sub

    ''' <summary>
    ''' Shows the shared save dialog for a .kyo data file, starting at Kyo_DATA_PATH, and returns
    ''' the chosen path or "" when cancelled. OverwritePrompt is turned off in each of these
    ''' save-dialog helpers; in the SaveAs functions above, the overwrite question is asked by the
    ''' caller instead.
    ''' </summary>
    Function GetDFileName(ByVal FileName As String)
        With frmMain.SaveFileDialog1
            .Title = "名前を付けて保存"
            .AddExtension = True
            .DefaultExt = ".kyo"
            .FileName = FileName
            .Filter = My.Application.Info.Title & "(*.kyo)|*.kyo"
            .InitialDirectory = Kyo_DATA_PATH
            .OverwritePrompt = False
        End With
        If frmMain.SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            GetDFileName = frmMain.SaveFileDialog1.FileName
        Else
            GetDFileName = ""
        End If
    End Function

    ''' <summary>
    ''' Same pattern for .Knt combination data files, also starting at Kyo_DATA_PATH.
    ''' </summary>
    Function GetKntFileName(ByVal FileName As String)
        With frmMain.SaveFileDialog1
            .Title = "組合せデータのエクスポート(名前を付けて保存)"
            .AddExtension = True
            .DefaultExt = ".Knt"
            .FileName = FileName
            .Filter = "組合せデータ(*.Knt)|*.Knt"
            .InitialDirectory = Kyo_DATA_PATH
            .OverwritePrompt = False
        End With
        If frmMain.SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            GetKntFileName = frmMain.SaveFileDialog1.FileName
        Else
            GetKntFileName = ""
        End If
    End Function

    ''' <summary>
    ''' Same pattern for .Bbn files, starting at Kyo_PATH. AddExtension with DefaultExt appends .Bbn
    ''' when the user types a name without an extension.
    ''' </summary>
    Function GetBBnFileName(ByVal FileName As String)
        With frmMain.SaveFileDialog1
            .Title = "部分係数ファイルのエクスポート(名前を付けて保存)"
            .AddExtension = True
            .DefaultExt = ".Bbn"
            .FileName = FileName
            .Filter = "部分係数ファイル(*.Bbn)|*.Bbn"
            .InitialDirectory = Kyo_PATH    'このアプリケーションの起動パス
            .OverwritePrompt = False
        End With
        If frmMain.SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            GetBBnFileName = frmMain.SaveFileDialog1.FileName
        Else
            GetBBnFileName = ""
        End If
    End Function

    ''' <summary>
    ''' Same pattern for .Bbk files, starting at Kyo_PATH.
    ''' </summary>
    Function GetKuiFileName(ByVal FileName As String)
        With frmMain.SaveFileDialog1
            .Title = "部分係数ファイル(杭式)のエクスポート(名前を付けて保存)"
            .AddExtension = True
            .DefaultExt = ".Bbk"
            .FileName = FileName
            .Filter = "部分係数ファイル(*.Bbk)|*.Bbk"
            .InitialDirectory = Kyo_PATH    'このアプリケーションの起動パス
            .OverwritePrompt = False
        End With
        If frmMain.SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            GetKuiFileName = frmMain.SaveFileDialog1.FileName
        Else
            GetKuiFileName = ""
        End If
    End Function

    ''' <summary>
    ''' Splits at the last backslash, or slash as in the paths under Mono, and FPath keeps it. For
    ''' example, "C:\data\a.kyo" gives "C:\data\" and "a.kyo".
    ''' </summary>
    Public Sub GetFilePath(ByVal FullPathStr As String, ByRef FPath As String, ByRef FName As String)
        Dim i As Integer
        Dim sChar As String

        ' An empty path returns both parts empty without scanning.
        If Len(FullPathStr) <= 0 Then
            FPath = ""
            FName = ""
            Exit Sub
        End If

        ' Scans from the last character backward, so the split happens at the final separator.
        For i = Len(FullPathStr) To 1 Step -1
            sChar = Mid(FullPathStr, i, 1)
            If sChar = "\" Or sChar = "/" Then Exit For
        Next

        ' When no separator is found the loop ends with i at 0, so FPath is empty and FName is the
        ' whole string.
        FPath = Mid(FullPathStr, 1, i)
        FName = Mid(FullPathStr, i + 1)

    End Sub

    ''''''********************************************************************************
    ''''''* Title   : リンク先HTMLファイルの作成                                                               *
    ''''''* Name    : Write_PJHtml()                                                               *
    ''''''* Input   : PDFファイル名、PN : PDFでのページ、HTmlFile : リンク先HTMLファイル名                                                              *
    ''''''* Output  : リンク先HTMLファイル                                    *
    ''''''* Comment :   https://help.adobe.com/ja_JP/reader/using/WSfa21e23cc5f3d43e71e4ead412e177c584-8000.html                                                                 *
    ''''''********************************************************************************
    Public Sub Write_PJHtml(ByVal PN As Integer, ByVal PDFFile As String, ByVal HTmlFile As String)
        ' Writes a small HTML page whose meta refresh redirects at once (delay 0) to the PDF,
        ' passing page=PN and pagemode=none. For example, PN = 5 and "a.pdf" give
        ' url=a.pdf#page=5&pagemode=none.
        Dim nfile As Integer
        Dim HTmlStr As String

        nfile = FreeFile()

        ' Any existing page is removed before the new one is written.
        If System.IO.File.Exists(HTmlFile) Then Kill(HTmlFile) 'いったん削除
        FileOpen(nfile, HTmlFile, OpenMode.Output) 'ファイルを開く

        ' PrintLine writes the text as it stands, unlike the WriteLine calls in the coefficient
        ' writers, which put quotes around strings.
        PrintLine(nfile, "<html lang=""ja"">")
        PrintLine(nfile, "<meta http-equiv=""Content-Type"" content=""text/html; charset=Shift_JIS"">")

        HTmlStr = "<meta http-equiv=""Refresh"" content=""0; url=" & PDFFile & "#page=" & PN & "&pagemode=none"">"
        PrintLine(nfile, HTmlStr)
        PrintLine(nfile, "</html>")

        FileClose(nfile) 'ファイルを閉じる
    End Sub

End Module
