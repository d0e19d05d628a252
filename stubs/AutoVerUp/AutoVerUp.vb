' Plain stand-in for AutoVerUp.exe, the maker's updater, which cannot be had here.
' AutoVerUp.exe /update: there is no update server here, so it reports that nothing was updated.
' The program's code for that is 259 (frmMain.計算実行メニュー.vb), but a Unix exit status keeps only 8 bits:
' 259 would arrive as 3, which makes the program End. Exit code 1 takes the same way back into the
' program (Case Else) on Mono and on Windows alike.
Module AutoVerUp

    Function Main() As Integer
        Console.WriteLine("更新サーバーがないため、更新は行われませんでした。")
        Return 1
    End Function

End Module
