' Plain stand-in for VIEWAEC2.EXE, the maker's report viewer, which cannot be had here.
' VIEWAEC2.EXE /NotEdit /PDTOPEN (working folder = Kyo_PATH): prints the name and the text of
' every report file (.PDT / .pdt) in the working folder to standard output, then exits 0.
Imports System.IO
Imports System.Text

Module VIEWAEC2

    Sub Main()
        Dim Names As New List(Of String)
        ' Extensions are compared without case, so .PDT and .pdt are both taken.
        For Each f As String In Directory.GetFiles(Directory.GetCurrentDirectory())
            If Path.GetExtension(f).ToLowerInvariant() = ".pdt" Then Names.Add(f)
        Next
        Names.Sort(StringComparer.Ordinal)
        ' The program writes its reports with FileOpen/PrintLine, UTF-8 when run with LANG=C.UTF-8.
        For Each f As String In Names
            Console.WriteLine("==== " & Path.GetFileName(f) & " ====")
            For Each s As String In File.ReadAllLines(f, New UTF8Encoding(False))
                Console.WriteLine(s)
            Next
        Next
        Console.WriteLine(Names.Count & " 帳票")
    End Sub

End Module
