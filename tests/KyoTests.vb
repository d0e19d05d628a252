Imports System.IO
Imports WindowsApplication1

''' <summary>
''' Design file round trip through the program's own Write_DFile / Read_DFile, with the globals
''' of Hensu that are typed by Kyo構造体.
''' </summary>
Public Class KyoTests

    ''' <summary>
    ''' Sets values across the gravity and pile data, writes them with Write_DFile, clears
    ''' everything with Syokika and reads the file back with Read_DFile. Each assert then checks one
    ''' value that came through. RetuN and ns are checked right after the clear, so the later
    ''' asserts on them can only pass if the value was written and read.
    ''' </summary>
    <Fact>
    Public Sub DesignFile_WriteRead_KeepsGravityAndPileData()
        ' The "N" format gives the Guid as 32 hex digits without hyphens, so each run gets a fresh
        ' folder and never meets design files left by another run.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "kyotest_" & Guid.NewGuid().ToString("N"))
        ' Syokika changes the working directory to Kyo_PATH, so the old one is kept here and
        ' restored in Finally.
        Dim oldDir As String = Environment.CurrentDirectory
        Directory.CreateDirectory(dir)
        ' Try/Finally restores the working directory and deletes the temporary folder even when an
        ' assert fails partway through.
        Try
            ' Syokika changes to Kyo_PATH and clears it of *.PDT, so it gets a folder of its own.
            Hensu.Kyo_PATH = dir
            ' Pile mode: otherwise Read_DFile turns a pile design into a gravity one.
            Hensu.ProSw = 1
            ' Hensu is shared with the other test classes, so this starts from the cleared state
            ' and not from what an earlier test left behind.
            Hensu.Syokika()

            ' --- gravity type: cases, conditions, loads, bearing layer, one block ---
            Hensu.Kento(0).Sw = 1
            Hensu.Kento(0).Name = "常時"
            Hensu.Kento(0).Jou = 1
            ' Indexed by the enum here but checked later as P(3), so this test also ties Elt主働 to
            ' index 3.
            Hensu.Kento(0).P(Kyo構造体.enm外力.Elt主働) = 1
            Hensu.Kento(0).DL(2) = 1.25
            Hensu.Jo.GName = "試験胸壁"
            Hensu.Jo.Kento方法 = 1
            Hensu.Jo.Sindo(1) = 0.15
            Hensu.TJ.W = 10.1
            Hensu.TJ.DosouH(1) = 1.5
            Hensu.TJ.SijiW(4) = 9.0
            Hensu.Ha.Siki = 2
            Hensu.Ha.H = 3.25
            Hensu.Ha.β2 = 15.0
            ' 1.5 and -2.25 are exact in single precision, so the read-back X and Y are compared
            ' exactly, without a tolerance.
            Hensu.Yo.PZen = New PointF(1.5F, -2.25F)
            Hensu.Yo.TeigenSw = 1
            Hensu.Doa.Φ(1) = 30.0
            Hensu.Doa.SouN(0) = 2
            Hensu.Doa.ωKnt(9, 1) = 0.5
            Hensu.Doa.DISw = 1
            Hensu.Doa.NP(3) = 2
            Hensu.Doa.Y(3, 0) = -1.0
            Hensu.Doa.P(3, 0) = 5.0
            Hensu.Doa.Y(3, 1) = -4.5
            Hensu.Doa.P(3, 1) = 12.0
            Hensu.Dos.JibanH = -6.5
            Hensu.HanniSes.JogenSw = 6
            Hensu.HanniSes.JogenHM = 2.75
            Hensu.PEtc集中(2, 1).Name(1) = "集中"
            Hensu.PEtc集中(2, 1).P(1) = 20.0
            Hensu.PEtc集中(2, 1).X(1) = 0.5
            Hensu.PEtc集中(2, 1).Y(1) = -1.5
            Hensu.PEtc分布(4, 2).Name = "分布"
            Hensu.PEtc分布(4, 2).NP = 2
            Hensu.PEtc分布(4, 2).Y(1) = -3.0
            Hensu.PEtc分布(4, 2).P(1) = 8.5
            Hensu.Siji.Φ = 35.0
            Hensu.Siji.Nendoc = 50.0
            Hensu.BlkNum = 1
            Hensu.Blk(0).UseFlg = 1
            Hensu.Blk(0).Name = "本体"
            ' The block copies the wall's own TCH and TCW. The later check compares TJ(2) with
            ' TJ.TCW as it stands after the read, so both sides of that assert come from the file.
            Hensu.Blk(0).TJ(0) = Hensu.TJ.TCH
            Hensu.Blk(0).TJ(2) = Hensu.TJ.TCW
            ' NP = 3 with points (0,0), (2,0), (0,3.5) gives a triangle; only the Y of the third
            ' point is checked, and 3.5 is exact as a Single.
            Hensu.Blk(0).NP = 3
            Hensu.Blk(0).SetP(0, 0.0, 0.0)
            Hensu.Blk(0).SetP(1, 2.0, 0.0)
            Hensu.Blk(0).SetP(2, 0.0, 3.5)
            Hensu.KP(0).PA(0) = New PointF(0.0F, 4.5F)

            ' --- pile type: two rows, soil and corrosion grids ---
            Hensu.Jo.KisoPtn = 1
            Hensu.Kui.KentoPtn = 2
            Hensu.Kui.仮想固定点法Sw = 1
            ' Two rows. Syokika leaves RetuN at 1, as the assert after the clear shows, so reading
            ' back 2 proves the row count was stored.
            Hensu.Kui.RetuN = 2
            Hensu.Kui.Henni(2) = 0.015
            Hensu.Kui.Ansiji(1, 2) = 3.0
            Hensu.Kui.Es = 200.0
            ' Only index 2 is set. Index 0 is left as Syokika made it and is still expected to
            ' come back as 1 after the read.
            Hensu.Kui.JyudanKuiHon(2) = 3
            Hensu.Kui.KuiPtn1(1) = 1
            Hensu.Kui.KuiPtn2(0) = 1
            ' Together with KuiPtn1 and KuiPtn2(0), these values feed ChkTugi, which is expected
            ' to return 1 on the data read back.
            Hensu.Kui.KuiPtn2(1) = 3
            Hensu.Kui.KuiChou(0) = 25.5
            Hensu.Kui.Keisyakaku(1) = 10.0
            Hensu.Kui.K_GaikeiValue(1) = 0.8
            Hensu.Kui.Tugiteiti(0) = 12.0
            Hensu.Kui.KsInput(1) = 0.3
            Hensu.Kui.TaiyoNen = 50
            Hensu.Kui.DenboNen = 30
            Hensu.Kui.DenboRitu = 0.9
            Hensu.Kui.NeireX(1) = 1.2
            ' Two section entries, with their count given here; the read-back check looks at the
            ' count and the second entry.
            Hensu.Kui.DanmenInputN(1) = 2
            Hensu.Kui.DanmenInput(1, 0) = -1.5
            Hensu.Kui.DanmenInput(1, 1) = -4.0
            Hensu.Kui.Siji_qu(1) = 250.0
            ' Index (9, 1) is the highest case index used here, the same one used for Doa.ωKnt.
            Hensu.Kui.Siji_KuiWInputValue(9, 1) = 7.5
            Hensu.Kui.KT_KentoSw部分(3) = 1
            Hensu.Kui.KT_Gb(3) = 1.3
            Hensu.Kui.KT_Idx(0) = 6
            Hensu.Kui.KT_Hon(0) = 8
            Hensu.Kui.KT_RibuN(2) = 4
            Hensu.Kui.KT_Hikinuki_TeidanL(1) = 0.45
            Hensu.Kui.KT_Gi(1) = 1.1
            ' Soil grid of row 1, case 2, with two layers. The assert after the clear shows ns
            ' back at 0, so ns = 2 after the read can only come from the file.
            Hensu.Dositu_Input(1, 2).Co基準高 = 4.5
            Hensu.Dositu_Input(1, 2).ns = 2
            Hensu.Dositu_Input(1, 2).hh(0) = -2.0
            Hensu.Dositu_Input(1, 2).hh(1) = -8.5
            Hensu.Dositu_Input(1, 2).C0(1) = 40.0
            Hensu.Dositu_Input(1, 2).fsw(0) = 1
            Hensu.Dositu_Input(1, 2).Ksw(1) = 1
            Hensu.Dositu_Input(1, 2).nn(1) = 15.0
            Hensu.Dositu_Input(1, 2).ee(0) = 0.5
            ' Two corrosion points, and both are checked after the read, including the negative
            ' level of the second.
            Hensu.Fusyoku_Input(0).np = 2
            Hensu.Fusyoku_Input(0).StLv(0) = 3.0
            Hensu.Fusyoku_Input(0).Dval(0) = 0.3
            Hensu.Fusyoku_Input(0).Bsyk(0) = 1
            Hensu.Fusyoku_Input(0).StLv(1) = -1.0
            Hensu.Fusyoku_Input(0).Dval(1) = 0.02

            Dim fileName As String = Path.Combine(dir, "design.dat")
            ' Write_DFile is expected to return 0 when it has written the whole design.
            Assert.Equal(0, CInt(WindowsApplication1.IO.Write_DFile(fileName)))

            ' Clear everything so the values can only come back from the file.
            Hensu.Syokika()
            Assert.Equal(1, Hensu.Kui.RetuN)
            Assert.Equal(0, Hensu.Dositu_Input(1, 2).ns)

            ' Read_DFile is expected to return 0. It runs with ProSw still 1, so the pile data is
            ' kept, as the earlier comment explains.
            Assert.Equal(0, CInt(WindowsApplication1.IO.Read_DFile(fileName)))

            ' gravity type
            Assert.Equal(1, Hensu.Kento(0).Sw)
            Assert.Equal("常時", Hensu.Kento(0).Name)
            Assert.Equal(1, Hensu.Kento(0).Jou)
            Assert.Equal(1, Hensu.Kento(0).P(3))
            ' The six-decimal precision rounds both values before comparing them, so a Double that
            ' passes through the file with a small rounding error still matches.
            Assert.Equal(1.25, Hensu.Kento(0).DL(2), 6)
            Assert.Equal("試験胸壁", Hensu.Jo.GName)
            Assert.Equal(1, Hensu.Jo.Kento方法)
            Assert.Equal(0.15, Hensu.Jo.Sindo(1), 6)
            Assert.Equal(10.1, Hensu.TJ.W, 6)
            Assert.Equal(1.5, Hensu.TJ.DosouH(1), 6)
            Assert.Equal(9.0, Hensu.TJ.SijiW(4), 6)
            Assert.Equal(2, Hensu.Ha.Siki)
            Assert.Equal(3.25, Hensu.Ha.H, 6)
            Assert.Equal(15.0, Hensu.Ha.β2, 6)
            ' PointF holds Singles, so these are compared as Single literals and not through the
            ' Double overload with a precision.
            Assert.Equal(1.5F, Hensu.Yo.PZen.X)
            Assert.Equal(-2.25F, Hensu.Yo.PZen.Y)
            Assert.Equal(1, Hensu.Yo.TeigenSw)
            Assert.Equal(30.0, Hensu.Doa.Φ(1), 6)
            Assert.Equal(2, Hensu.Doa.SouN(0))
            Assert.Equal(0.5, Hensu.Doa.ωKnt(9, 1), 6)
            Assert.Equal(1, Hensu.Doa.DISw)
            Assert.Equal(2, Hensu.Doa.NP(3))
            Assert.Equal(-4.5, Hensu.Doa.Y(3, 1), 6)
            Assert.Equal(12.0, Hensu.Doa.P(3, 1), 6)
            Assert.Equal(-6.5, Hensu.Dos.JibanH, 6)
            Assert.Equal(6, Hensu.HanniSes.JogenSw)
            Assert.Equal(2.75, Hensu.HanniSes.JogenHM, 6)
            Assert.Equal("集中", Hensu.PEtc集中(2, 1).Name(1))
            Assert.Equal(20.0, Hensu.PEtc集中(2, 1).P(1), 6)
            Assert.Equal(-1.5, Hensu.PEtc集中(2, 1).Y(1), 6)
            Assert.Equal("分布", Hensu.PEtc分布(4, 2).Name)
            Assert.Equal(2, Hensu.PEtc分布(4, 2).NP)
            Assert.Equal(8.5, Hensu.PEtc分布(4, 2).P(1), 6)
            Assert.Equal(35.0, Hensu.Siji.Φ, 6)
            Assert.Equal(50.0, Hensu.Siji.Nendoc, 6)
            Assert.Equal(1, Hensu.BlkNum)
            Assert.Equal("本体", Hensu.Blk(0).Name)
            Assert.Equal(Hensu.TJ.TCW, Hensu.Blk(0).TJ(2), 6)
            Assert.Equal(3, Hensu.Blk(0).NP)
            Assert.Equal(3.5F, Hensu.Blk(0).P(2).Y)
            Assert.Equal(4.5F, Hensu.KP(0).PA(0).Y)

            ' pile type
            Assert.Equal(1, Hensu.Jo.KisoPtn)
            Assert.Equal(2, Hensu.Kui.KentoPtn)
            Assert.Equal(1, Hensu.Kui.仮想固定点法Sw)
            Assert.Equal(2, Hensu.Kui.RetuN)
            Assert.Equal(0.015, Hensu.Kui.Henni(2), 6)
            Assert.Equal(3.0, Hensu.Kui.Ansiji(1, 2), 6)
            Assert.Equal(200.0, Hensu.Kui.Es, 6)
            ' This is the index that was never set here. It is expected as 1.0 after the round
            ' trip.
            Assert.Equal(1.0, Hensu.Kui.JyudanKuiHon(0), 6)
            Assert.Equal(3.0, Hensu.Kui.JyudanKuiHon(2), 6)
            Assert.Equal(1, Hensu.Kui.KuiPtn1(1))
            Assert.Equal(1, Hensu.Kui.KuiPtn2(0))
            Assert.Equal(3, Hensu.Kui.KuiPtn2(1))
            ' ChkTugi is computed from the KuiPtn values read back, so this checks them together
            ' rather than one field at a time.
            Assert.Equal(1, Hensu.Kui.ChkTugi())
            Assert.Equal(25.5, Hensu.Kui.KuiChou(0), 6)
            Assert.Equal(10.0, Hensu.Kui.Keisyakaku(1), 6)
            Assert.Equal(0.8, Hensu.Kui.K_GaikeiValue(1), 6)
            Assert.Equal(12.0, Hensu.Kui.Tugiteiti(0), 6)
            Assert.Equal(0.3, Hensu.Kui.KsInput(1), 6)
            Assert.Equal(50, CInt(Hensu.Kui.TaiyoNen))
            Assert.Equal(30, CInt(Hensu.Kui.DenboNen))
            Assert.Equal(0.9, Hensu.Kui.DenboRitu, 6)
            Assert.Equal(1.2, Hensu.Kui.NeireX(1), 6)
            Assert.Equal(2, Hensu.Kui.DanmenInputN(1))
            Assert.Equal(-4.0, Hensu.Kui.DanmenInput(1, 1), 6)
            Assert.Equal(250.0, Hensu.Kui.Siji_qu(1), 6)
            Assert.Equal(7.5, Hensu.Kui.Siji_KuiWInputValue(9, 1), 6)
            Assert.Equal(1, Hensu.Kui.KT_KentoSw部分(3))
            Assert.Equal(1.3, Hensu.Kui.KT_Gb(3), 6)
            Assert.Equal(6, Hensu.Kui.KT_Idx(0))
            Assert.Equal(8, Hensu.Kui.KT_Hon(0))
            Assert.Equal(4, Hensu.Kui.KT_RibuN(2))
            Assert.Equal(0.45, Hensu.Kui.KT_Hikinuki_TeidanL(1), 6)
            Assert.Equal(1.1, Hensu.Kui.KT_Gi(1), 6)
            Assert.Equal(4.5, Hensu.Dositu_Input(1, 2).Co基準高, 6)
            Assert.Equal(2, Hensu.Dositu_Input(1, 2).ns)
            Assert.Equal(-8.5, Hensu.Dositu_Input(1, 2).hh(1), 6)
            Assert.Equal(40.0, Hensu.Dositu_Input(1, 2).C0(1), 6)
            Assert.Equal(1, Hensu.Dositu_Input(1, 2).fsw(0))
            Assert.Equal(1, Hensu.Dositu_Input(1, 2).Ksw(1))
            Assert.Equal(15.0, Hensu.Dositu_Input(1, 2).nn(1), 6)
            Assert.Equal(0.5, Hensu.Dositu_Input(1, 2).ee(0), 6)
            Assert.Equal(2, Hensu.Fusyoku_Input(0).np)
            Assert.Equal(3.0, Hensu.Fusyoku_Input(0).StLv(0), 6)
            Assert.Equal(0.3, Hensu.Fusyoku_Input(0).Dval(0), 6)
            Assert.Equal(1, Hensu.Fusyoku_Input(0).Bsyk(0))
            Assert.Equal(-1.0, Hensu.Fusyoku_Input(0).StLv(1), 6)
            Assert.Equal(0.02, Hensu.Fusyoku_Input(0).Dval(1), 6)
        Finally
            ' The working directory is restored first, because the Syokika calls left it inside
            ' dir.
            Environment.CurrentDirectory = oldDir
            ' The recursive delete also removes design.dat and anything Syokika or Read_DFile put
            ' in the folder.
            Directory.Delete(dir, True)
        End Try
    End Sub

End Class
