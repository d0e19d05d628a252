' Handles the pile-dimension input part of the main form, moving values between the on-screen
' controls and the shared Kui arrays and catalogs. A 13-row by 3-column grid of pile-head
' quantities is built once by Make_Grid_杭頭部, filled from Kui by Set_Grid_杭頭部, and read back into
' Kui by Get_Grid_杭頭部, either as an overwrite or as a check for edits. The remaining handlers
' react to combo and radio changes: they look up the pipe diameter or the H-section series in
' Kui's catalogs, then switch between catalog-filled and direct-entry controls. They also show or
' hide the column 2 and 3 panels by calculation method, and swap the steel-grade lists and panels
' between steel pipe and H-section piles. The grid calls need Make_ before Set_ or Get_, because
' Set_ and Get_ index rows 0–12 and columns 0–2 without checks.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "杭の計算"
    ''' <summary>
    ''' 13 rows by 3 columns: column c is pile row c+1, row r one quantity (see Set_Grid_杭頭部).
    ''' The captions are the panels beside the grid, so no headers; each row is formatted by Set_.
    ''' </summary>
    Private Sub Make_Grid_杭頭部(ByVal Grid As AEC_GRID)
        Dim ii As Integer
        Dim GWid, GHei As Integer

        ' The flag stays set for the whole layout, so that handlers checking mb_GridSetSw ignore
        ' the cell and selection events that resizing and setting CurrentCell raise.
        mb_GridSetSw = True                     'イベントを飛ばす

        Grid.Set_GridofRowCount_TxtAll(3)
        Grid.RowCount = 13
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        GWid = 0
        GHei = 0
        ' Widths and heights are summed instead of multiplied so the outer size still fits if the
        ' column or row counts change.
        For ii = 0 To Grid.Columns.Count - 1
            Grid.Columns(ii).Width = 69         '1列目/2列目/3列目の見出し幅
            GWid = GWid + Grid.Columns(ii).Width
        Next
        For ii = 0 To Grid.Rows.Count - 1
            Grid.Rows(ii).Height = 19           '行見出しラベルの間隔
            GHei = GHei + Grid.Rows(ii).Height
        Next
        ' 3 × 69 + 3 = 210 and 13 × 19 + 4 = 251, the designer size.
        Grid.Width = GWid + 3
        Grid.Height = GHei + 4

        Grid.AEC_EnterFlg = True           'ｴﾝﾀｰキー移動フラグ
        Grid.StandardTab = True            'Tabキー左から右へ
        ' Setting CurrentCell selects the cell, so the cell and its row are deselected right
        ' after; the grid then opens with a focus position but no highlight.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

        mb_GridSetSw = False
    End Sub

    ''' <summary>
    ''' Each column ii is pile row ii+1, filled from index ii of thirteen Kui arrays; the format
    ''' decides the shown precision: one decimal for most lengths, six for rows 5–7, three for row
    ''' 9, and an integer for row 10 (12.34 with "#0.0" shows "12.3").
    ''' </summary>
    Private Sub Set_Grid_杭頭部(ByVal Grid As AEC_GRID)
        Dim ii As Integer

        For ii = 0 To 2
            Grid.Rows(0).Cells(ii).Value = CStr(Format(Kui.KT_Umekomi_L(ii), "#0.0"))
            Grid.Rows(1).Cells(ii).Value = CStr(Format(Kui.KT_Osikomi_D(ii), "#0.0"))
            Grid.Rows(2).Cells(ii).Value = CStr(Format(Kui.KT_Hikinuki_D(ii), "#0.0"))
            Grid.Rows(3).Cells(ii).Value = CStr(Format(Kui.KT_HD_Um(ii), "#0.0"))
            Grid.Rows(4).Cells(ii).Value = CStr(Format(Kui.KT_HD_Rk(ii), "#0.0"))
            Grid.Rows(5).Cells(ii).Value = CStr(Format(Kui.KT_Osikomi_P(ii), "#0.000000"))
            Grid.Rows(6).Cells(ii).Value = CStr(Format(Kui.KT_Hikinuki_P(ii), "#0.000000"))
            Grid.Rows(7).Cells(ii).Value = CStr(Format(Kui.KT_P(ii), "#0.000000"))
            Grid.Rows(8).Cells(ii).Value = CStr(Format(Kui.KT_TD(ii), "#0.0"))
            Grid.Rows(9).Cells(ii).Value = CStr(Format(Kui.KT_SendanTS(ii), "#0.000"))
            Grid.Rows(10).Cells(ii).Value = CStr(Format(Kui.KT_RibuN(ii), "#0"))
            Grid.Rows(11).Cells(ii).Value = CStr(Format(Kui.KT_Plate_L(ii), "#0.0"))
            Grid.Rows(12).Cells(ii).Value = CStr(Format(Kui.KT_Plate_B(ii), "#0.0"))
        Next
    End Sub
    ''' <summary>
    ''' With CKSw = 0 every cell is parsed and stored into Kui. With any other CKSw a cell is stored
    ''' only when it still matches the stored value within a tolerance of one tenth of its display
    ''' step. Otherwise Kui is left unchanged and 1 is returned, so callers can tell an edit
    ''' happened; 0 means every cell matched or was overwritten.
    ''' </summary>
    Private Function Get_Grid_杭頭部(ByVal Grid As AEC_GRID, ByVal CKSw As Integer) As Integer
        Dim NGsw As Integer
        Dim ii As Integer

        NGsw = 0
        ' Commits a cell still in edit mode, so the value being typed is read rather than the one
        ' from before the edit.
        Grid.EndEdit()  '20110429

        ' The checks do not stop at the first mismatch: every matching cell is still written back,
        ' and the result is 1 if any of the 39 cells differed.
        For ii = 0 To 2
            ' Val reads the leading number of the text, so "12.5mm" gives 12.5 and text with no
            ' number gives 0. Example with CKSw = 1, stored 12.3 and cell "12.5": the difference
            ' 0.2 is not below 0.01, so NGsw becomes 1 and KT_Umekomi_L keeps 12.3. With CKSw = 0
            ' it is replaced by funMarume(12.5, 0.1, 0).
            If Math.Abs(Kui.KT_Umekomi_L(ii) - VB.Val(Grid.Rows(0).Cells(ii).Value)) < 0.01 Or CKSw = 0 Then
                Kui.KT_Umekomi_L(ii) = funMarume(VB.Val(Grid.Rows(0).Cells(ii).Value), 0.1, 0)
            Else
                NGsw = 1
            End If
            If Math.Abs(Kui.KT_Osikomi_D(ii) - VB.Val(Grid.Rows(1).Cells(ii).Value)) < 0.01 Or CKSw = 0 Then
                Kui.KT_Osikomi_D(ii) = funMarume(VB.Val(Grid.Rows(1).Cells(ii).Value), 0.1, 0)
            Else
                NGsw = 1
            End If
            If Math.Abs(Kui.KT_Hikinuki_D(ii) - VB.Val(Grid.Rows(2).Cells(ii).Value)) < 0.01 Or CKSw = 0 Then
                Kui.KT_Hikinuki_D(ii) = funMarume(VB.Val(Grid.Rows(2).Cells(ii).Value), 0.1, 0)
            Else
                NGsw = 1
            End If
            If Math.Abs(Kui.KT_HD_Um(ii) - VB.Val(Grid.Rows(3).Cells(ii).Value)) < 0.01 Or CKSw = 0 Then
                Kui.KT_HD_Um(ii) = funMarume(VB.Val(Grid.Rows(3).Cells(ii).Value), 0.1, 0)
            Else
                NGsw = 1
            End If
            If Math.Abs(Kui.KT_HD_Rk(ii) - VB.Val(Grid.Rows(4).Cells(ii).Value)) < 0.01 Or CKSw = 0 Then
                Kui.KT_HD_Rk(ii) = funMarume(VB.Val(Grid.Rows(4).Cells(ii).Value), 0.1, 0)
            Else
                NGsw = 1
            End If
            ' Rows 5–7 are shown with six decimals, so the tolerance drops to 1e-7 and the step
            ' passed to funMarume is 1e-6.
            If Math.Abs(Kui.KT_Osikomi_P(ii) - VB.Val(Grid.Rows(5).Cells(ii).Value)) < 0.0000001 Or CKSw = 0 Then
                Kui.KT_Osikomi_P(ii) = funMarume(VB.Val(Grid.Rows(5).Cells(ii).Value), 0.000001, 0)
            Else
                NGsw = 1
            End If
            If Math.Abs(Kui.KT_Hikinuki_P(ii) - VB.Val(Grid.Rows(6).Cells(ii).Value)) < 0.0000001 Or CKSw = 0 Then
                Kui.KT_Hikinuki_P(ii) = funMarume(VB.Val(Grid.Rows(6).Cells(ii).Value), 0.000001, 0)
            Else
                NGsw = 1
            End If
            If Math.Abs(Kui.KT_P(ii) - VB.Val(Grid.Rows(7).Cells(ii).Value)) < 0.0000001 Or CKSw = 0 Then
                Kui.KT_P(ii) = funMarume(VB.Val(Grid.Rows(7).Cells(ii).Value), 0.000001, 0)
            Else
                NGsw = 1
            End If
            If Math.Abs(Kui.KT_TD(ii) - VB.Val(Grid.Rows(8).Cells(ii).Value)) < 0.01 Or CKSw = 0 Then
                Kui.KT_TD(ii) = funMarume(VB.Val(Grid.Rows(8).Cells(ii).Value), 0.1, 0)
            Else
                NGsw = 1
            End If
            ' Row 9 is shown with three decimals, so the tolerance is 1e-4 and the step is 0.001.
            If Math.Abs(Kui.KT_SendanTS(ii) - VB.Val(Grid.Rows(9).Cells(ii).Value)) < 0.0001 Or CKSw = 0 Then
                Kui.KT_SendanTS(ii) = funMarume(VB.Val(Grid.Rows(9).Cells(ii).Value), 0.001, 0)
            Else
                NGsw = 1
            End If
            ' The count row is compared within 0.1 and then truncated with Int rather than
            ' rounded, so "3.7" is stored as 3.
            If Math.Abs(Kui.KT_RibuN(ii) - VB.Val(Grid.Rows(10).Cells(ii).Value)) < 0.1 Or CKSw = 0 Then
                Kui.KT_RibuN(ii) = CInt(Int(VB.Val(Grid.Rows(10).Cells(ii).Value)))
            Else
                NGsw = 1
            End If
            If Math.Abs(Kui.KT_Plate_L(ii) - VB.Val(Grid.Rows(11).Cells(ii).Value)) < 0.01 Or CKSw = 0 Then
                Kui.KT_Plate_L(ii) = funMarume(VB.Val(Grid.Rows(11).Cells(ii).Value), 0.1, 0)
            Else
                NGsw = 1
            End If
            If Math.Abs(Kui.KT_Plate_B(ii) - VB.Val(Grid.Rows(12).Cells(ii).Value)) < 0.01 Or CKSw = 0 Then
                Kui.KT_Plate_B(ii) = funMarume(VB.Val(Grid.Rows(12).Cells(ii).Value), 0.1, 0)
            Else
                NGsw = 1
            End If
        Next ii


        Return NGsw
    End Function

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Opens the pile-condition options form modally through its default instance; this form
        ' waits until it is closed.
        My.Forms.frm杭条件オプション.ShowDialog()
    End Sub

    ''' <summary>
    ''' One handler serves the three column-count radios. Switching fires CheckedChanged on both the
    ''' old and the new button, so only the newly checked one proceeds and the picture is loaded
    ''' once per switch.
    ''' </summary>
    Private Sub Radio1列_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Radio1列.CheckedChanged, Radio2列.CheckedChanged, Radio3列.CheckedChanged
        Dim rdo As RadioButton
        Dim img As Image

        rdo = DirectCast(sender, RadioButton)
        If rdo.Checked = False Then Exit Sub

        If rdo.Name = Radio1列.Name Then
            ' The image is read from the Material folder under Kyo_PATH on every switch; a missing
            ' file makes Image.FromFile throw here.
            img = Image.FromFile(Kyo_PATH & "/Material/mng寸法列1.png")
            SetBackgroundImage(Pic杭寸法, img)
            Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        ElseIf rdo.Name = Radio2列.Name Then
            img = Image.FromFile(Kyo_PATH & "/Material/mng寸法列2.png")
            SetBackgroundImage(Pic杭寸法, img)
            Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        Else
            img = Image.FromFile(Kyo_PATH & "/Material/mng寸法列3.png")
            SetBackgroundImage(Pic杭寸法, img)
            Pic杭寸法.BackgroundImageLayout = ImageLayout.Center
        End If

    End Sub

    Private Sub BtnOption共通_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOption共通.Click
        ' Opens the common options form modally through its default instance.
        My.Forms.frmOption共通.ShowDialog()
    End Sub

    '鋼管径の変更------------------------------------------------------------------------------------------
    Private Sub Cmb外径11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb外径1.SelectedIndexChanged, Cmb外径2.SelectedIndexChanged, Cmb外径3.SelectedIndexChanged
        ' Reacts to a pipe outer diameter choice in any column: a diameter found in the catalog
        ' fills the thickness combos, and any other diameter switches that column to typed
        ' thickness and diameter.
        Dim n_col As Integer '列
        Dim jj, ExsNo As Integer
        Dim D As Double
        Dim Cmb杭厚() As ComboBox
        Dim Txt杭厚() As TextBox
        Dim txt外径直接 As TextBox

        ' Tag is read late-bound and picks the column: 0 and 1 choose the first two sets of
        ' controls, any other value the third.
        n_col = sender.tag
        D = VB.Val(sender.text)
        ReDim Cmb杭厚(1)
        ' Index 0 holds the main-pipe control and index 1 the joint control of the chosen column.
        ReDim Txt杭厚(1)

        If n_col = 0 Then
            Cmb杭厚(0) = Cmb杭厚本1
            Cmb杭厚(1) = Cmb杭厚継1
            Txt杭厚(0) = Txt杭厚直接本1
            Txt杭厚(1) = Txt杭厚直接継1
            txt外径直接 = Txt外径直接1
        ElseIf n_col = 1 Then
            Cmb杭厚(0) = Cmb杭厚本2
            Cmb杭厚(1) = Cmb杭厚継2
            Txt杭厚(0) = Txt杭厚直接本2
            Txt杭厚(1) = Txt杭厚直接継2
            txt外径直接 = Txt外径直接2
        Else
            Cmb杭厚(0) = Cmb杭厚本3
            Cmb杭厚(1) = Cmb杭厚継3
            Txt杭厚(0) = Txt杭厚直接本3
            Txt杭厚(1) = Txt杭厚直接継3
            txt外径直接 = Txt外径直接3
        End If

        '杭径のデータベース検索（-1:該当なし）
        ExsNo = -1
        ' The first catalog entry whose Kuikei lies within 1e-4 of the typed diameter wins; e.g.
        ' text "600.0" gives D = 600 and matches an entry of 600.
        For ii As Integer = 0 To Kui.Ko_Num - 1
            If Math.Abs(Kui.Ko_Kui(ii).Kuikei - D) < 0.0001 Then
                ExsNo = ii
                Exit For
            End If
        Next ii

        'データベース該当（鋼管径）
        If ExsNo >= 0 Then
            ' A catalog diameter locks the direct-diameter box and replaces the thickness
            ' textboxes with combos listing that entry's Atsu values, both defaulting to the first
            ' thickness.
            txt外径直接.Enabled = False
            For jj = 0 To 1
                Cmb杭厚(jj).Visible = True
                Txt杭厚(jj).Visible = False
                Cmb杭厚(jj).Items.Clear()
                For kk As Integer = 0 To Kui.Ko_Kui(ExsNo).ns - 1
                    ' Only the first ns thicknesses of the entry are listed.
                    Cmb杭厚(jj).Items.Add(CStr(Format(Kui.Ko_Kui(ExsNo).Atsu(kk), "##0.0")))
                Next kk
                Cmb杭厚(jj).SelectedIndex = 0
            Next jj
        Else
            '鋼管径の直接入力
            txt外径直接.Enabled = True
            For ll As Integer = 0 To 1
                Txt杭厚(ll).Visible = True
                Cmb杭厚(ll).Visible = False
            Next ll
        End If
    End Sub

    ''' <summary>
    ''' Reacts to an H-section series choice in any column: a catalog series fills and locks height,
    ''' width, web and flange, and any other text unlocks them for typing.
    ''' </summary>
    Private Sub Cmb系列_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb系列1.SelectedIndexChanged, Cmb系列2.SelectedIndexChanged, Cmb系列3.SelectedIndexChanged
        Dim n_col As Integer '列
        Dim Ksr As String
        Dim Ksr1 As String
        Dim n_ho As Integer
        Dim ExsNo As Integer
        Dim Txt寸法(3) As TextBox

        ' Tag 0 and 1 pick the first two columns' four textboxes; any other value picks the third.
        n_col = sender.tag
        Ksr = sender.text

        If n_col = 0 Then
            Txt寸法(0) = TxtH鋼高さ1
            Txt寸法(1) = TxtH鋼幅1
            Txt寸法(2) = TxtH鋼ウェブ1
            Txt寸法(3) = TxtH鋼フランジ1
        ElseIf n_col = 1 Then
            Txt寸法(0) = TxtH鋼高さ2
            Txt寸法(1) = TxtH鋼幅2
            Txt寸法(2) = TxtH鋼ウェブ2
            Txt寸法(3) = TxtH鋼フランジ2
        Else
            Txt寸法(0) = TxtH鋼高さ3
            Txt寸法(1) = TxtH鋼幅3
            Txt寸法(2) = TxtH鋼ウェブ3
            Txt寸法(3) = TxtH鋼フランジ3
        End If

        ' When the character before the last one is ")", the text names a size within a series.
        ' The first 7 characters become the catalog key and the 10th character gives the 1-based
        ' size number, so a "2" there makes n_ho = 1, the second size. Otherwise the whole text is
        ' the key and the first size is used.
        If Mid(Ksr, Ksr.Length - 1, 1) = ")" Then
            Ksr1 = Mid(Ksr, 1, 7)
            n_ho = CInt(Val(Mid(Ksr, 10, 1)) - 1)
        Else
            Ksr1 = Ksr
            n_ho = 0
        End If

        ExsNo = -1
        For ii As Integer = 0 To Kui.Hk_Num - 1
            ' Series names must match exactly; the first equal entry is used.
            If Kui.Hk_Kui(ii).Sers = Ksr1 Then ExsNo = ii : Exit For
        Next

        If ExsNo >= 0 Then
            'データベース入力
            For ll As Integer = 0 To 3
                Txt寸法(ll).Enabled = False
            Next ll
            ' Values are written unformatted through CStr, so they show as the catalog stores
            ' them.
            Txt寸法(0).Text = CStr(Kui.Hk_Kui(ExsNo).H(n_ho))
            Txt寸法(1).Text = CStr(Kui.Hk_Kui(ExsNo).B(n_ho))
            Txt寸法(2).Text = CStr(Kui.Hk_Kui(ExsNo).t1(n_ho))
            Txt寸法(3).Text = CStr(Kui.Hk_Kui(ExsNo).t2(n_ho))

        Else
            '直接入力入力
            For ll As Integer = 0 To 3
                Txt寸法(ll).Enabled = True
            Next ll
        End If

    End Sub

    ''' <summary>
    ''' Five radios share this handler. Only 変位法 and フレーム計算 show the column 2 and 3 inputs, the
    ''' pile-count group and the extra N1, N2, Hei, a and qu boxes; the other three methods hide
    ''' them all.
    ''' </summary>
    Private Sub Radio杭式計算方法_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioS型地盤.CheckedChanged, Radioチャンの方法.CheckedChanged, RadioC型地盤.CheckedChanged, Radioフレーム計算.CheckedChanged, Radio変位法.CheckedChanged
        '計算方法変更に伴う項目の変更
        If sender.checked = False Then Exit Sub

        If sender.name = Radio変位法.Name Or sender.name = Radioフレーム計算.Name Then
            Pnl杭寸法2.Visible = True
            Pnl杭寸法3.Visible = True
            Pnl腐食2.Visible = True
            Pnl腐食3.Visible = True
            RadioDositu2.Visible = True
            RadioDositu3.Visible = True
            Pnl断面力算出位置2.Visible = True
            Pnl断面力算出位置3.Visible = True
            Group杭縦断方向における杭本数.Visible = True
            Lbl列2.Visible = True
            Lbl列3.Visible = True

            TxtN1_1.Visible = True
            TxtN1_2.Visible = True
            TxtN2_1.Visible = True
            TxtN2_2.Visible = True
            TxtHei_1.Visible = True
            TxtHei_2.Visible = True
            Txta_1.Visible = True
            Txta_2.Visible = True
            Txtqu_1.Visible = True
            Txtqu_2.Visible = True


        Else
            Pnl杭寸法2.Visible = False
            Pnl杭寸法3.Visible = False
            Pnl腐食2.Visible = False
            Pnl腐食3.Visible = False
            RadioDositu2.Visible = False
            RadioDositu3.Visible = False
            Pnl断面力算出位置2.Visible = False
            Pnl断面力算出位置3.Visible = False
            Group杭縦断方向における杭本数.Visible = False
            Lbl列2.Visible = False
            Lbl列3.Visible = False

            TxtN1_1.Visible = False
            TxtN1_2.Visible = False
            TxtN2_1.Visible = False
            TxtN2_2.Visible = False
            TxtHei_1.Visible = False
            TxtHei_2.Visible = False
            Txta_1.Visible = False
            Txta_2.Visible = False
            Txtqu_1.Visible = False
            Txtqu_2.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Switches the form between steel pipe piles and H-section piles: it rebuilds the steel-grade
    ''' lists of all three columns and shows the matching catalog and dimension panels.
    ''' </summary>
    Private Sub Radio鋼管杭_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Radio鋼管杭.CheckedChanged, RadioH形鋼杭.CheckedChanged
        '鋼管杭
        Dim flg鋼管 As Boolean
        Dim flgH形鋼 As Boolean

        Dim Pnl_杭1(2) As Panel
        Dim Pnl_H鋼1(2) As Panel
        Dim Pnl_鋼管1(2) As Panel
        Dim Pnl_H鋼2(2) As Panel
        Dim Pnl_継手1(2) As Panel     'A-A断面図継手部
        Dim Cmb杭種本() As ComboBox
        Dim Cmb杭種継() As ComboBox
        Dim Cmb杭厚継() As ComboBox


        ' Only the newly checked radio continues, so the lists are rebuilt once per switch.
        If sender.Checked = False Then Exit Sub
        Pnl_杭1(0) = Pnlカタログ鋼管1
        Pnl_杭1(1) = Pnlカタログ鋼管2
        Pnl_杭1(2) = Pnlカタログ鋼管3

        Pnl_H鋼1(0) = PnlカタログH鋼1
        Pnl_H鋼1(1) = PnlカタログH鋼2
        Pnl_H鋼1(2) = PnlカタログH鋼3

        Pnl_鋼管1(0) = Pnl鋼管1
        Pnl_鋼管1(1) = Pnl鋼管2
        Pnl_鋼管1(2) = Pnl鋼管3

        Pnl_H鋼2(0) = PnlH鋼1
        Pnl_H鋼2(1) = PnlH鋼2
        Pnl_H鋼2(2) = PnlH鋼3

        Pnl_継手1(0) = Pnl継手A1
        Pnl_継手1(1) = Pnl継手A2
        Pnl_継手1(2) = Pnl継手A3

        Dim Txt杭厚直接継(2) As TextBox
        Txt杭厚直接継(0) = Txt杭厚直接継1
        Txt杭厚直接継(1) = Txt杭厚直接継2
        Txt杭厚直接継(2) = Txt杭厚直接継3

        ReDim Cmb杭種本(2)
        Cmb杭種本(0) = Cmb杭種本1
        Cmb杭種本(1) = Cmb杭種本2
        Cmb杭種本(2) = Cmb杭種本3
        ReDim Cmb杭種継(2)
        Cmb杭種継(0) = Cmb杭種継1
        Cmb杭種継(1) = Cmb杭種継2
        Cmb杭種継(2) = Cmb杭種継3
        ReDim Cmb杭厚継(2)
        Cmb杭厚継(0) = Cmb杭厚継1
        Cmb杭厚継(1) = Cmb杭厚継2
        Cmb杭厚継(2) = Cmb杭厚継3

        ' The grade lists have the same length and order for both pile types, so the saved
        ' SelectedIndex restores the matching grade: SKK490 at index 1 becomes SHK490M.
        If sender.Name = Radio鋼管杭.Name Then
            flg鋼管 = True
            flgH形鋼 = False
            Lblカタログ値.Text = "カタログ値(外径)"

            '鋼種の変更
            For ll As Integer = 0 To 2
                Dim SelectNo_杭種 As Integer
                SelectNo_杭種 = Cmb杭種本(ll).SelectedIndex
                ' Clearing resets SelectedIndex to -1, which is why the index is saved first;
                ' restoring -1 leaves the combo empty.
                Cmb杭種本(ll).Items.Clear()
                Cmb杭種本(ll).Items.Add("SKK400")
                Cmb杭種本(ll).Items.Add("SKK490")
                Cmb杭種本(ll).Items.Add("HT570PC")
                Cmb杭種本(ll).SelectedIndex = SelectNo_杭種

                SelectNo_杭種 = Cmb杭種継(ll).SelectedIndex
                Cmb杭種継(ll).Items.Clear()
                Cmb杭種継(ll).Items.Add("SKK400")
                Cmb杭種継(ll).Items.Add("SKK490")
                Cmb杭種継(ll).Items.Add("HT570PC")
                ' Only the joint list has the fourth item "なし". Restoring its index raises the
                ' joint combo's SelectedIndexChanged, so Cmb杭種継1_SelectedIndexChanged enables or
                ' disables that column's joint panels again.
                Cmb杭種継(ll).Items.Add("なし")
                Cmb杭種継(ll).SelectedIndex = SelectNo_杭種
            Next ll

        Else
            flg鋼管 = False
            flgH形鋼 = True
            Lblカタログ値.Text = "カタログ値(系列)"
            '鋼種の変更
            For ll As Integer = 0 To 2
                Dim SelectNo_杭種 As Integer
                SelectNo_杭種 = Cmb杭種本(ll).SelectedIndex
                Cmb杭種本(ll).Items.Clear()
                Cmb杭種本(ll).Items.Clear()
                Cmb杭種本(ll).Items.Add("SHK400M")
                Cmb杭種本(ll).Items.Add("SHK490M")
                Cmb杭種本(ll).Items.Add("HT570PC")
                Cmb杭種本(ll).SelectedIndex = SelectNo_杭種

                SelectNo_杭種 = Cmb杭種継(ll).SelectedIndex
                Cmb杭種継(ll).Items.Clear()
                Cmb杭種継(ll).Items.Add("SHK400M")
                Cmb杭種継(ll).Items.Add("SHK490M")
                Cmb杭種継(ll).Items.Add("HT570PC")
                Cmb杭種継(ll).Items.Add("なし")
                Cmb杭種継(ll).SelectedIndex = SelectNo_杭種
            Next ll
        End If

        ' The pipe-only panels, including the A joint panels, follow flg鋼管 and the H-section
        ' panels follow flgH形鋼, so exactly one set is visible; the B joint panels are not touched
        ' here.
        Pnl鋼管杭寸法T.Visible = flg鋼管
        Lbl継手杭厚さ.Visible = flg鋼管
        For ii As Integer = 0 To 2
            Pnl_杭1(ii).Visible = flg鋼管
            Pnl_鋼管1(ii).Visible = flg鋼管
            Pnl_継手1(ii).Visible = flg鋼管
        Next ii

        PnlH鋼寸法T.Visible = flgH形鋼
        For ii As Integer = 0 To 2
            Pnl_H鋼1(ii).Visible = flgH形鋼
            Pnl_H鋼2(ii).Visible = flgH形鋼
        Next ii

    End Sub

    ''' <summary>
    ''' Enables or disables both joint panels of one column by whether the joint grade is "なし". It
    ''' also runs when Radio鋼管杭_CheckedChanged rebuilds the lists.
    ''' </summary>
    Private Sub Cmb杭種継1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb杭種継1.SelectedIndexChanged, Cmb杭種継2.SelectedIndexChanged, Cmb杭種継3.SelectedIndexChanged
        '継手がないとき継手が入力できないようにする
        '継手がないとき継手寸法も入力できない
        Dim Cmb杭種 As String
        Dim kk As Integer
        Dim Pnl_継手1(2) As Panel
        Dim Pnl_継手2(2) As Panel

        Cmb杭種 = sender.text
        ' Tag is used directly as the array index, so it must be 0, 1 or 2 for each joint-grade
        ' combo.
        kk = sender.tag

        Pnl_継手1(0) = Pnl継手A1
        Pnl_継手1(1) = Pnl継手A2
        Pnl_継手1(2) = Pnl継手A3
        Pnl_継手2(0) = Pnl継手B1
        Pnl_継手2(1) = Pnl継手B2
        Pnl_継手2(2) = Pnl継手B3

        ' The test is an exact text match: a text of "なし" disables both panels and any other text,
        ' including empty, enables them.
        If sender.text = "なし" Then
            Pnl_継手1(kk).Enabled = False
            Pnl_継手2(kk).Enabled = False
        Else
            Pnl_継手1(kk).Enabled = True
            Pnl_継手2(kk).Enabled = True
        End If
    End Sub
#End Region

End Class
