''' <summary>
''' Loads two coefficient tables, CGATA.MST into Taisu(0) and SGATA.MST into Taisu(1), resetting
''' both entries first.
''' </summary>
Module IO

    Public Function Read_Taisu() As Integer

        Dim fno As Integer
        Dim I, J As Integer
        Dim In_Dat_name As String
        Dim inData As String

        For J = 0 To 1

            Hensu.Taisu(J).ini()

        Next

        For J = 0 To 1

            If J = 0 Then
                In_Dat_name = "\CGATA.MST"
            Else
                In_Dat_name = "\SGATA.MST"
            End If

            fno = FreeFile()

            FileOpen(fno, Kyo_PATH & In_Dat_name, OpenMode.Input)

            ' Discards three header lines, so data starts on the fourth line.
            For I = 0 To 2
                inData = LineInput(fno)
            Next

            ' The row count comes from Taisu(J).N, not the file, so each file needs at least N
            ' rows of seven fields.
            For I = 0 To Taisu(J).N - 1

                For J2 As Integer = 0 To 6

                    Input(fno, Taisu(J).Dt(I, J2))

                Next

                'クラスに格納
                Taisu(J).lt(I) = Taisu(J).Dt(I, 0)
                ' Columns 1 and 5 are kept only in Dt.
                Taisu(J).lmax(I) = Taisu(J).Dt(I, 2)
                Taisu(J).llm1(I) = Taisu(J).Dt(I, 3)
                Taisu(J).ly0(I) = Taisu(J).Dt(I, 4)
                Taisu(J).li0(I) = Taisu(J).Dt(I, 6)

            Next


            FileClose(fno)

        Next

        Read_Taisu = 0

    End Function

End Module
