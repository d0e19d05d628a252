Option Strict Off
Option Explicit On

Module PrnCheckSheet

    ''' <summary>
    ''' Writes the check sheet, CheckSheet.pdt under Kyo_PATH, after a calculation: one line per
    ''' case in use (name, state, direction) and, for the pile type, the verdict of each check
    ''' from Kui結果一覧 as the result list shows it. The gravity results live only in the result
    ''' window, so for the gravity type the sheet lists the cases.
    ''' </summary>
    Public Sub WriteCheckSheet()
        Dim f As Integer
        Dim i, k As Integer
        Dim Jou(2) As String
        Dim Hou(1) As String
        Dim Hyouji(2) As String
        Dim Koumoku(4) As String
        Dim H(4) As Integer

        Jou(0) = "常時" : Jou(1) = "地震時" : Jou(2) = "異常時"
        Hou(0) = "海→" : Hou(1) = "←陸"
        Hyouji(0) = "OUT" : Hyouji(1) = "OK" : Hyouji(2) = "--"
        Koumoku(0) = "応力度" : Koumoku(1) = "根入れ" : Koumoku(2) = "変位" : Koumoku(3) = "支持力" : Koumoku(4) = "杭頭部"

        f = FreeFile()
        FileOpen(f, Kyo_PATH & "\CheckSheet.pdt", OpenMode.Output)
        PrintLine(f, "チェックシート")
        PrintLine(f, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(Kyo_FILE)))
        PrintLine(f, "$M0 チェックシート")
        PrintLine(f, "$1  L1.pfm")

        For i = 0 To 9
            If Kento(i).Sw <> 0 Then
                PrintLine(f, "$0  L1.pfm")
                PrintLine(f, "00  [" & Kento(i).Name & "]  " & Jou(Kento(i).Jou) & "  " & Hou(Kento(i).Hou))
                If Jo.KisoPtn = 1 Then
                    H(0) = Kui結果一覧(i).OuAll.Hnt
                    H(1) = Kui結果一覧(i).NeAll.Hnt
                    H(2) = Kui結果一覧(i).HeAll.Hnt
                    ' As in the result list, bearing shows only when its check is on.
                    If Jo.SijiSw(Jo.KisoPtn) = 1 Then H(3) = Kui結果一覧(i).SiAll.Hnt Else H(3) = 2
                    H(4) = Kui結果一覧(i).KTAll.Hnt
                    For k = 0 To 4
                        PrintLine(f, "$0  L1.pfm")
                        PrintLine(f, "00      " & Koumoku(k) & "  " & Hyouji(H(k)))
                    Next k
                End If
            End If
        Next i

        FileClose(f)
    End Sub

End Module
