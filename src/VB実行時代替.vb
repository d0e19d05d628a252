' Stand-ins for members of Visual Basic's run-time library (Microsoft.VisualBasic) that fail
' under Mono on Linux. Being project-level names, they take precedence over the imported ones,
' so the program's calls stay as they are. Each does what the member does on Windows.
Module VB実行時代替

    ''' <summary>
    ''' Changes the current drive when the path starts with a drive letter; a path without one
    ''' (as under Mono) has no drive to change.
    ''' </summary>
    Public Sub ChDrive(ByVal Drive As String)
        If Drive IsNot Nothing AndAlso Drive.Length >= 2 AndAlso Drive.Chars(1) = ":"c Then
            Microsoft.VisualBasic.FileSystem.ChDrive(Drive)
        End If
    End Sub

    ''' <summary>
    ''' The files that match the path's wildcard, with names compared case-insensitively as on
    ''' Windows. "\" and "/" both separate folders.
    ''' </summary>
    Private Function MatchFiles(ByVal PathName As String) As String()
        Dim p As String = PathName.Replace("\"c, "/"c).Replace("/"c, System.IO.Path.DirectorySeparatorChar)
        Dim Folder As String = System.IO.Path.GetDirectoryName(p)
        Dim Pattern As String = System.IO.Path.GetFileName(p)
        If Folder = "" Then Folder = "."
        If Not System.IO.Directory.Exists(Folder) Then Return New String() {}
        Return Array.FindAll(System.IO.Directory.GetFiles(Folder), _
            Function(f) UCase(System.IO.Path.GetFileName(f)) Like UCase(Pattern))
    End Function

    ''' <summary>
    ''' The name of the first file that matches the path, or "" when none does.
    ''' </summary>
    Public Function Dir(ByVal PathName As String) As String
        Dim Found() As String = MatchFiles(PathName)
        If Found.Length = 0 Then Return ""
        Return System.IO.Path.GetFileName(Found(0))
    End Function

    ''' <summary>
    ''' Deletes every file that matches the path; throws FileNotFoundException when none does.
    ''' </summary>
    Public Sub Kill(ByVal PathName As String)
        Dim Found() As String = MatchFiles(PathName)
        If Found.Length = 0 Then Throw New System.IO.FileNotFoundException("No file matches " & PathName)
        For Each f As String In Found
            System.IO.File.Delete(f)
        Next
    End Sub

    ''' <summary>
    ''' Key and value of every setting of the section, ordered by key as the registry lists them
    ''' on Windows; Nothing when the section has none.
    ''' </summary>
    Public Function GetAllSettings(ByVal AppName As String, ByVal Section As String) As String(,)
        Dim All(,) As String = Interaction.GetAllSettings(AppName, Section)
        If All Is Nothing Then Return Nothing
        Dim Keys(All.GetUpperBound(0)) As String
        Dim Order(All.GetUpperBound(0)) As Integer
        For i As Integer = 0 To Keys.Length - 1
            Keys(i) = All(i, 0) : Order(i) = i
        Next
        Array.Sort(Keys, Order, StringComparer.OrdinalIgnoreCase)
        Dim Sorted(All.GetUpperBound(0), 1) As String
        For i As Integer = 0 To Keys.Length - 1
            Sorted(i, 0) = All(Order(i), 0) : Sorted(i, 1) = All(Order(i), 1)
        Next
        Return Sorted
    End Function

    ''' <summary>
    ''' Deletes the setting; a value that is not there is already deleted.
    ''' </summary>
    Public Sub DeleteSetting(ByVal AppName As String, ByVal Section As String, ByVal Key As String)
        Dim All(,) As String = Interaction.GetAllSettings(AppName, Section)
        If All Is Nothing Then Exit Sub
        For i As Integer = 0 To All.GetUpperBound(0)
            If String.Equals(All(i, 0), Key, StringComparison.OrdinalIgnoreCase) Then
                Interaction.DeleteSetting(AppName, Section, Key)
                Exit Sub
            End If
        Next
    End Sub

End Module
