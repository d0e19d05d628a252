Imports System.IO
Imports System.Reflection
Imports WindowsApplication1

''' <summary>
''' Grids of the main window driven through the program's own Make_Grid_*, Set_Grid_* and
''' Get_Grid_* routines (frmMain is created but not shown, so its Load does not run).
''' </summary>
Public Class GridTests

    ' Calls a method of the program's object that the test cannot reach by name.
    Friend Shared Function Run(ByVal o As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(o, args)
    End Function

    ' A mouse click on a cell, as the grid gets it.
    Friend Shared Sub Click(ByVal g As AEC_GRID, ByVal r As Integer, ByVal c As Integer)
        GetType(AEC_GRID).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New DataGridViewCellEventArgs(c, r)})
    End Sub

    Private Shared Sub LoadImages()
        ReDim Hensu.GcImg(2, 2)
        For i As Integer = 0 To 2
            For j As Integer = 0 To 2
                Hensu.GcImg(i, j) = New Bitmap(8, 8)
            Next
        Next
    End Sub

    ' The form's constructor runs Syokika on the working folder, so that is a folder of its own.
    Private Shared Function NewForm() As frmMain
        Dim dir As String = Path.Combine(Path.GetTempPath(), "gridtest_" & Guid.NewGuid().ToString("N"))
        Dim oldDir As String = Environment.CurrentDirectory
        Directory.CreateDirectory(dir)
        Environment.CurrentDirectory = dir
        Try
            Return New frmMain
        Finally
            Environment.CurrentDirectory = oldDir
        End Try
    End Function

    <Fact>
    Public Sub CaseGrid_ClickTogglesCheck_GetReadsIt()
        Using f As frmMain = NewForm()
            LoadImages()
            For i As Integer = 0 To 9
                Hensu.Kento(i).Sw = 0
            Next
            Hensu.Kento(0).Sw = 1
            Hensu.Kento(0).Name = "常時"
            Hensu.Kento(0).Jou = 0
            Hensu.Kento(0).P(0) = 1

            Dim g As AEC_GRID = f.AeC_GRD検討ケース組合せ
            Run(f, "Make_Grid_検討ケース", New Object() {g})
            f.Set_Grid_検討ケース(g)

            Assert.Equal(25, g.ColumnCount)
            Assert.Equal(10, g.RowCount)
            Assert.Equal("常時", CStr(g.Rows(0).Cells(1).Value))
            Assert.True(g.ImgValue(0, 6))
            Assert.Same(Hensu.GcImg(0, 1), g.Rows(0).Cells(6).Value)     'checked
            Assert.Same(Hensu.GcImg(0, 0), g.Rows(0).Cells(7).Value)     'unchecked
            Assert.Same(Hensu.GcImg(1, 0), g.Rows(0).Cells(2).Value)     'sea side
            ' Row 1 is off, so its cells are disabled; column 8 is off while column 3 is checked.
            Assert.True(g.Rows(1).Cells(7).ReadOnly)
            Assert.Same(Hensu.GcImg(0, 2), g.Rows(1).Cells(7).Value)
            Assert.True(g.Rows(0).Cells(8).ReadOnly)

            ' Clicks: check P(1) of case 0; a disabled cell does not change; switch case 1 on.
            Click(g, 0, 7)
            Assert.True(g.ImgValue(0, 7))
            Assert.Same(Hensu.GcImg(0, 1), g.Rows(0).Cells(7).Value)
            Click(g, 1, 7)
            Assert.False(g.ImgValue(1, 7))
            Click(g, 1, 0)
            Assert.True(g.ImgValue(1, 0))
            Assert.False(g.Rows(1).Cells(7).ReadOnly)
            Click(g, 1, 2)
            Assert.Same(Hensu.GcImg(1, 1), g.Rows(1).Cells(2).Value)     'land side

            ' Compare mode sees the change, store mode takes it.
            Assert.Equal(1, CInt(Run(f, "Get_Grid_検討ケース", New Object() {g, 1})))
            Run(f, "Get_Grid_検討ケース", New Object() {g, 0})
            Assert.Equal(1, Hensu.Kento(0).P(1))
            Assert.Equal(1, Hensu.Kento(0).P(0))
            Assert.Equal(1, Hensu.Kento(1).Sw)
            Assert.Equal(1, Hensu.Kento(1).Hou)
            Assert.Equal(0, Hensu.Kento(1).P(1))
            Assert.Equal(0, CInt(Run(f, "Get_Grid_検討ケース", New Object() {g, 1})))
        End Using
    End Sub

    <Fact>
    Public Sub LoadGrid_RowNumbersFollowEntry_GetReadsThem()
        Dim p As New PEtc分布Para
        p.ini()
        p.Name = "分布"
        p.NP = 1
        p.Y(0) = -1.5
        p.P(0) = 10.0

        Using f As frmMain = NewForm()
            Dim g As AEC_GRID = f.AeC_GRID他外力分布1
            Dim t As New TextBox
            Run(f, "Make_Grid_他外力分布", New Object() {g})
            Run(f, "Set_Grid_他外力分布", New Object() {t, g, p})
            Assert.Equal("1", CStr(g.Rows(0).HeaderCell.Value))
            Assert.Equal("-1.500", CStr(g.Rows(0).Cells(0).Value))
            Assert.Equal("", CStr(g.Rows(1).HeaderCell.Value))

            ' Entry in row 2 numbers rows 1 to 3, and Get then reads three points.
            g.Rows(2).Cells(0).Value = "-4.000"
            g.Rows(2).Cells(1).Value = "20.000"
            Assert.Equal(3, CInt(g.AEC_RowCount))
            Assert.Equal("3", CStr(g.Rows(2).HeaderCell.Value))
            Dim args() As Object = {t, g, p, 0}
            Run(f, "Get_Grid_他外力分布", args)
            p = CType(args(2), PEtc分布Para)
            Assert.Equal(3, p.NP)
            Assert.Equal(-4.0, p.Y(2))
            Assert.Equal(20.0, p.P(2))

            ' Clearing the last row gives its numbers up again.
            g.Rows(2).Cells(0).Value = ""
            g.Rows(2).Cells(1).Value = ""
            Assert.Equal(1, CInt(g.AEC_RowCount))
            Assert.Equal("", CStr(g.Rows(2).HeaderCell.Value))
        End Using
    End Sub

End Class
