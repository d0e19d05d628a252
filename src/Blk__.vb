''' <summary>
''' Edits and draws up to five blocks kept in the shared Blk array (slots 0 to 4, active only while
''' UseFlg is nonzero), together with two groups of point lists, mb_p and Ds_p. A block's reference
''' point is BX+GX, BY+GY, and each outline vertex is P(i) plus GX, GY, so changing GX, GY moves
''' both while the BX, BY routines move only the reference point. Selection, deletion and moving all
''' act on in-use slots whose Selected flag is set. The search routines report the nearest vertex,
''' edge crossing or list point within a tolerance through ByRef outputs. Drawing maps world to
''' screen by (x - Xmin) * Zscl and (Ymax - y) * Zscl, flipping Y, and MoveBlkNo sets BxySw so that
''' MakeDXY stops overwriting BX, BY.
''' </summary>
Module Blk操作


    '山止めブロックの選択をクリア
    Public Sub SelectedClear()
        Dim i As Integer

        For i = 0 To 4
            If Blk(i).UseFlg <> 0 Then
                ' Only a Selected value of exactly 1 is cleared, and slots with UseFlg 0 keep
                ' whatever Selected value they had.
                If Blk(i).Selected = 1 Then
                    Blk(i).Selected = 0
                End If
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Returns the index of the in-use block whose reference point BX+GX, BY+GY is nearest to (Gmx,
    ''' Gmy) and strictly inside radius Gosa, or -1 if there is none. R1 starts at Gosa squared and
    ''' shrinks to each hit's squared distance, so a later block must be strictly closer and a tie
    ''' keeps the lower index. Example: with Gosa 2, block 0 at squared distance 3 and block 2 at
    ''' squared distance 1, the result is 2.
    ''' </summary>
    Function SearchBlock(ByVal Gmx As Double, ByVal Gmy As Double, ByVal Gosa As Double) As Integer
        Dim Sw As Integer = -1
        Dim R1 As Double = Gosa ^ 2
        Dim i As Integer

        For i = 0 To 4
            If Blk(i).UseFlg Then
                If (Blk(i).BX + Blk(i).GX - Gmx) ^ 2 + (Blk(i).BY + Blk(i).GY - Gmy) ^ 2 < R1 Then
                    R1 = (Blk(i).BX + Blk(i).GX - Gmx) ^ 2 + (Blk(i).BY + Blk(i).GY - Gmy) ^ 2
                    Sw = i
                End If
            End If
        Next i

        SearchBlock = Sw


    End Function

    ''' <summary>
    ''' True when at least one in-use block has Selected equal to 1. The loop scans all five slots
    ''' without stopping early.
    ''' </summary>
    Function SelectedFlag() As Boolean
        Dim i As Integer

        SelectedFlag = False
        For i = 0 To 4
            If Blk(i).UseFlg <> 0 Then
                If Blk(i).Selected = 1 Then
                    SelectedFlag = True
                End If
            End If
        Next i
    End Function

    '山止めブロックに番号を入れる
    Public Sub DrawBlkNo(ByVal i_ As Integer, ByRef graph As System.Drawing.Graphics, ByVal Xmin As Double, ByVal Ymax As Double, ByVal Zscl As Double, ByVal RLSw As Integer, ByVal BBB As Double)

        Dim Sx, Sy As Integer
        Dim strMsg As String
        Dim DrawFont As New System.Drawing.Font( _
            "ＭＳ Ｐゴシック", 9, System.Drawing.FontStyle.Regular)
        Dim solidBrush As New SolidBrush(Color.White)

        strMsg = ""

        ' When RLSw is 1, X is mirrored about BBB before scaling. With Xmin 0, Zscl 10, BBB 20 and
        ' a reference X of 5, Sx is 150 instead of 50. Fix truncates toward zero.
        If RLSw = 1 Then
            Sx = Fix((BBB - (Blk(i_).BX + Blk(i_).GX) - Xmin) * Zscl)
        Else
            Sx = Fix((Blk(i_).BX + Blk(i_).GX - Xmin) * Zscl)
        End If

        ' Screen Y grows downward, so the world Y is subtracted from Ymax.
        Sy = Fix((Ymax - (Blk(i_).BY + Blk(i_).GY)) * Zscl)
        ' The character code 65 + Bno turns Bno 0 into "A", 1 into "B", and so on.
        strMsg = Chr(65 + Blk(i_).Bno)
        '選択されているブロックは文字色を変える
        If Blk(i_).Selected = 1 Then
            solidBrush.Color = System.Drawing.Color.Yellow
        Else
            solidBrush.Color = System.Drawing.Color.Magenta
        End If

        ' The text origin is shifted 6 pixels left and 6 pixels up from the reference point.
        graph.DrawString(strMsg, DrawFont, solidBrush, Sx - 6, Sy - 6)

        ' The font and brush are created on every call and disposed here.
        DrawFont.Dispose()
        solidBrush.Dispose()
    End Sub


    '回転させた座標をもとにブロックの重心を計算する
    Public Sub MakeDXY(ByVal N As Integer)


        Dim SumX, SumY As Double
        Dim i As Integer


        ' Sets BX, BY to the plain average of the NP outline points P(0) to P(NP-1); for example,
        ' points (0,0), (4,0), (4,2) and (0,2) give (2,1). GX and GY are not added, so BX, BY stay
        ' in the same frame as P. With NP 0 nothing changes, and once BxySw is set the computed
        ' centre is thrown away.
        If Blk(N).NP > 0 Then
            SumX = 0 : SumY = 0
            For i = 0 To Blk(N).NP - 1
                SumX = SumX + Blk(N).P(i).X
                SumY = SumY + Blk(N).P(i).Y

            Next i

            '回転計算のときは座標指定されているので山止めの重心は移動しない
            If Not Blk(N).BxySw Then
                Blk(N).BX = SumX / Blk(N).NP
                Blk(N).BY = SumY / Blk(N).NP
            End If
        End If
    End Sub


    'ブロック番号をセット
    Public Function SearchBNo() As Integer
        ' Returns the smallest number from 0 to 4 not already used as Bno by an in-use block, or
        ' -1 when all five are taken. It relies on the inner For leaving i at 5 when it finishes
        ' without Exit For. Example: in-use blocks with Bno 0 and 2 give 1.
        Dim Bno As Integer
        Dim i, j As Integer


        Bno = -1
        For j = 0 To 4
            For i = 0 To 4
                If Blk(i).UseFlg Then
                    If Blk(i).Bno = j Then Exit For
                End If
            Next i
            If i = 5 Then
                Bno = j
                Exit For
            End If
        Next j




        SearchBNo = Bno

    End Function

    '山止めブロックを消去する
    Public Sub BlkDelete()

        Dim i As Integer

        ' Frees each in-use slot whose Selected is nonzero by clearing UseFlg and Selected and
        ' decrementing BlkNum once per slot. The slot's point data stays in place but is ignored
        ' until UseFlg is set again.
        For i = 0 To 4
            If Blk(i).UseFlg Then
                If Blk(i).Selected Then
                    Blk(i).UseFlg = 0
                    Blk(i).Selected = 0
                    BlkNum = BlkNum - 1
                End If
            End If
        Next
    End Sub


    'ブロック座標から海底面合流点を探す
    '返り値　　 -1：	該当なし
    '           1：	該当する点あり
    Public Function SearchBlockDxyDoatuP(ByVal TpIndex As Integer, ByVal Gmx As Double, ByVal Gmy As Double, ByVal Gosa As Double, _
                                         ByVal BlkNo As Integer, _
                                         ByRef SearchXx As Double, ByRef SearchYy As Double, _
                                         ByRef SearchBlkNo As Integer, ByRef SearchPntNo As Integer, _
                                         Optional ByVal TargetBlkFlag As Integer = -1) As Integer

        ' Finds the candidate nearest to (Gmx, Gmy) within Gosa over three passes: block vertices,
        ' crossings of block edges with the line Y = Doa.DPitch, and the points of Ds_p(TpIndex).
        ' Gosal and Gosa2 shrink to each hit's distance and carry over between passes, so a later
        ' pass only replaces a hit that is at least as close. Outputs are written only on a hit,
        ' so a return of -1 leaves them as the caller passed them.
        Dim MakeFlag As Boolean = False
        Dim ch As Integer = -1
        Dim dls, Gosax, Gosay As Double
        Dim Gosal, Gosa2 As Double
        Dim bno, pno, i As Integer
        Dim KX, KY As Double
        Dim Xx, Yy As Double
        Dim ddy As Double
        Dim upI, dwI As Integer
        Dim tDoatuP As Integer

        Gosal = Gosa
        Gosa2 = Gosa * Gosa


        '山止めブロックと湧水座標による底部段差座標を順次計算
        'ブロックの計算
        If BlkNo > -2 Then
            ' Any BlkNo of -1 or above but negative searches every in-use block, 0 to 4 searches
            ' only that block, and -2 or lower skips both block passes.
            For bno = 0 To 4

                '処理対象フラグのチェック
                If Blk(bno).UseFlg Then
                    '新しいブロックの場合は下記条件はクリヤー
                    MakeFlag = False
                    '選択されている場合
                    If BlkNo < 0 Then MakeFlag = True
                    If bno = BlkNo Then MakeFlag = True

                    If Not (MakeFlag = True) Then Continue For

                    For pno = 0 To Blk(bno).NP - 1

                        'ブロック座標による湧水座標作成
                        Xx = Blk(bno).P(pno).X + Blk(bno).GX
                        Yy = Blk(bno).P(pno).Y + Blk(bno).GY
                        
                        ' The per-axis check against Gosal rejects far points before squaring.
                        ' After a hit, Gosal is that hit's distance, so the box tightens.
                        Gosax = Math.Abs(Xx - Gmx)
                        If Gosax > Gosal Then
                            Continue For
                        Else
                            Gosay = Math.Abs(Yy - Gmy)
                            If Gosay > Gosal Then
                                Continue For
                            Else
                                dls = Gosax * Gosax + Gosay * Gosay
                                ' Because the test is <=, a later point at exactly the same
                                ' distance replaces the earlier one.
                                If dls <= Gosa2 Then
                                    ch = 1
                                    SearchBlkNo = bno
                                    SearchXx = Xx
                                    SearchYy = Yy
                                    SearchPntNo = pno
                                    Gosal = Math.Sqrt(dls)
                                    Gosa2 = dls
                                End If
                            End If
                        End If


                    Next pno
                End If
            Next bno
        End If

        '敷設図底部段差（海底面合流点）
        If BlkNo > -2 Then
            For bno = 0 To 4

                '処理対象フラグのチェック
                If Blk(bno).UseFlg Then
                    '新しいブロックの場合は下記条件はクリヤー
                    MakeFlag = False
                    '選択されている場合
                    If BlkNo < 0 Then MakeFlag = True
                    If bno = BlkNo Then MakeFlag = True

                    If Not (MakeFlag = True) Then Continue For

                    For pno = 0 To Blk(bno).NP - 1
                        ' Edge pno runs from vertex pno to pno+1, and the last edge closes back to
                        ' vertex 0; NP 4 gives edges 0-1, 1-2, 2-3 and 3-0.
                        If pno = Blk(bno).NP - 1 Then
                            upI = Blk(bno).NP - 1
                            dwI = 0
                        Else
                            upI = pno
                            dwI = pno + 1
                        End If

                        'ブロック座標による湧水座標作成
                        ddy = Blk(bno).P(upI).Y + Blk(bno).GY - (Blk(bno).P(dwI).Y + Blk(bno).GY)

                        ' Edges whose ends differ in Y by less than 0.001 are skipped, since a
                        ' horizontal edge has no single crossing X.
                        If Math.Abs(ddy) < 0.001 Then Continue For

                        ' And binds tighter than Or, so this tests that DPitch lies strictly
                        ' between the two end Ys in either direction; ends at Y -3 and -7 with
                        ' DPitch -5 qualify. A vertex lying exactly at DPitch does not qualify
                        ' here, but the vertex pass already covers it.
                        If Blk(bno).P(upI).Y + Blk(bno).GY < Doa.DPitch And Doa.DPitch < Blk(bno).P(dwI).Y + Blk(bno).GY _
                        Or Blk(bno).P(dwI).Y + Blk(bno).GY < Doa.DPitch And Doa.DPitch < Blk(bno).P(upI).Y + Blk(bno).GY Then

                            KY = Doa.DPitch
                            ' KX is the X on the edge at height KY, obtained by HireiHaibun from
                            ' the edge's end coordinates and then passed through funMarume with
                            ' 0.001.
                            KX = HireiHaibun(Blk(bno).P(upI).X + Blk(bno).GX, Blk(bno).P(dwI).X + Blk(bno).GX, Blk(bno).P(upI).Y + Blk(bno).GY, Blk(bno).P(dwI).Y + Blk(bno).GY, KY)
                            KX = funMarume(KX, 0.001, 0)

                            Gosax = Math.Abs(KX - Gmx)
                            If Gosax > Gosal Then
                                Continue For
                            Else
                                Gosay = Math.Abs(KY - Gmy)
                                If Gosay > Gosal Then
                                    Continue For
                                Else
                                    dls = Gosax * Gosax + Gosay * Gosay
                                    If dls <= Gosa2 Then
                                        ch = 1
                                        SearchBlkNo = bno
                                        SearchXx = KX
                                        SearchYy = KY
                                        ' For a crossing, SearchPntNo is the index of the edge's
                                        ' first vertex.
                                        SearchPntNo = pno
                                        Gosal = Math.Sqrt(dls)
                                        Gosa2 = dls
                                    End If
                                End If
                            End If
                        End If
                    Next pno

                End If

            Next bno
        End If

        '目地座標による段差座標を順次計算
        If TpIndex >= 0 Then
            ' Ds_p points are used as stored, with no GX, GY offset. TpIndex must be 0 or 1, and a
            ' negative value skips this pass.
            For i = 0 To Ds_p(TpIndex).Count - 1

                '土圧作用点座標
                Xx = Ds_p(TpIndex).Item(i).X
                Yy = Ds_p(TpIndex).Item(i).Y
                
                Gosax = Math.Abs(Xx - Gmx)
                If Gosax > Gosal Then
                    Continue For
                Else
                    Gosay = Math.Abs(Yy - Gmy)
                    If Gosay > Gosal Then
                        Continue For
                    Else
                        dls = Gosax * Gosax + Gosay * Gosay
                        If dls <= Gosa2 Then
                            ' A Ds_p hit does not write SearchBlkNo, so it keeps the value from an
                            ' earlier hit or from the caller.
                            ch = 1
                            SearchXx = Xx
                            SearchYy = Yy
                            SearchPntNo = i
                            Gosal = Math.Sqrt(dls)
                            Gosa2 = dls
                        End If
                    End If
                End If


            Next i
        End If


        Return ch

    End Function

    'ブロック座標を探す
    '返り値　　 -1：	該当なし
    '           1：	該当する点あり
    Public Function SearchBlockDxy(ByVal TpIndex As Integer, ByVal Gmx As Double, ByVal Gmy As Double, ByVal Gosa As Double, _
                                   ByVal BlkNo As Integer, _
                                   ByRef SearchXx As Double, ByRef SearchYy As Double, _
                                   ByRef SearchBlkNo As Integer, ByRef SearchPntNo As Integer, _
                                   Optional ByVal TargetBlkFlag As Integer = -1) As Integer

        ' Performs the same nearest-within-Gosa search as SearchBlockDxyDoatuP, but over block
        ' vertices and mb_p(TpIndex) points only. There is no BlkNo > -2 guard here, so any
        ' negative BlkNo searches every in-use block.
        Dim MakeFlag As Boolean = False
        Dim ch As Integer = -1
        Dim dls, Gosax, Gosay As Double
        Dim Gosal As Double
        Dim Gosa2 As Double
        Dim bno, pno, i As Integer
        Dim Xx, Yy As Double


        Gosal = Gosa
        Gosa2 = Gosa * Gosa

        '山止めブロックとの衝突を順次チェック
        'ブロックの計算
        For bno = 0 To 4

            '処理対象フラグのチェック
            If Blk(bno).UseFlg Then
                '新しいブロックの場合は下記条件はクリヤー
                MakeFlag = False
                '選択されている場合
                If BlkNo < 0 Then MakeFlag = True
                If bno = BlkNo Then MakeFlag = True

                If Not (MakeFlag = True) Then Continue For

                ' Vertex positions are P(pno) shifted by GX, GY, the same offset that MoveBlk
                ' changes.
                For pno = 0 To Blk(bno).NP - 1

                    'ブロック座標による湧水座標作成
                    Xx = Blk(bno).P(pno).X + Blk(bno).GX
                    Yy = Blk(bno).P(pno).Y + Blk(bno).GY

                    Gosax = Math.Abs(Xx - Gmx)
                    If Gosax > Gosal Then
                        Continue For
                    Else
                        Gosay = Math.Abs(Yy - Gmy)
                        If Gosay > Gosal Then
                            Continue For
                        Else
                            dls = Gosax * Gosax + Gosay * Gosay
                            If dls <= Gosa2 Then
                                ch = 1
                                SearchBlkNo = bno
                                SearchXx = Xx
                                SearchYy = Yy
                                SearchPntNo = pno
                                Gosal = Math.Sqrt(dls)
                                Gosa2 = dls
                            End If
                        End If
                    End If


                Next pno
            End If

        Next bno

        '目地座標による湧水座標作成
        If TpIndex >= 0 Then
            ' TpIndex indexes the five mb_p lists (0 to 4). As in the Ds_p pass, a hit here leaves
            ' SearchBlkNo unchanged.
            For i = 0 To mb_p(TpIndex).Count - 1

                '目地座標
                Xx = mb_p(TpIndex).Item(i).X
                Yy = mb_p(TpIndex).Item(i).Y


                Gosax = Math.Abs(Xx - Gmx)
                If Gosax > Gosal Then
                    Continue For
                Else
                    Gosay = Math.Abs(Yy - Gmy)
                    If Gosay > Gosal Then
                        Continue For
                    Else
                        dls = Gosax * Gosax + Gosay * Gosay
                        If dls <= Gosa2 Then
                            ch = 1
                            SearchXx = Xx
                            SearchYy = Yy
                            SearchPntNo = i
                            Gosal = Math.Sqrt(dls)
                            Gosa2 = dls
                        End If
                    End If
                End If

            Next i


        End If

        Return ch

    End Function

    '山止めブロックを移動
    Public Sub MoveBlk(ByVal dx As Double, ByVal dy As Double)
        Dim i As Integer

        ' Shifts every selected in-use block by (dx, dy) through GX, GY, which moves both its
        ' outline and its reference point; BX, BY are not touched.
        For i = 0 To 4
            If Blk(i).UseFlg Then
                If Blk(i).Selected = 1 Then


                    Blk(i).GX = Blk(i).GX + dx
                    Blk(i).GY = Blk(i).GY + dy

                End If
            End If

        Next i
    End Sub

    '山止めブロックを指定された座標へ移動
    Public Sub MoveBlkNo(ByVal dx As Double, ByVal dy As Double)
        Dim i As Integer
        Dim dxx, dyy As Double

        For i = 0 To 4
            If Blk(i).UseFlg Then
                If Blk(i).Selected = 1 Then
                    '2008.08.02 指定されてる場合ブロックの中心も移動させる
                    dxx = dx - Blk(i).GX
                    dyy = dy - Blk(i).GY
                    Blk(i).BX = dxx
                    Blk(i).BY = dyy

                    ' BxySw stops MakeDXY from replacing this position with the vertex average.
                    Blk(i).BxySw = True

                End If
            End If

        Next i
    End Sub


    '*****************************************************************************
    '  座標の目印になる文字列を描画
    '*****************************************************************************
    Sub SnpPDraw(ByRef graph As System.Drawing.Graphics, ByVal Xmin As Double, ByVal Ymax As Double, ByVal Zscl As Double)
        Dim i As Integer, k As Integer
        Dim Xx As Double, Yy As Double
        Dim Sx, Sy As Integer
        Dim strMsg As String
        Dim DrawFont As New System.Drawing.Font( _
            "ＭＳ ゴシック", 9, System.Drawing.FontStyle.Regular)
        Dim solidBrush As New SolidBrush(Color.Lime)
        Dim StrFormat As New System.Drawing.StringFormat()
        Dim Pn As New Pen(Color.Blue)
        Dim dx, dy As Integer
        Dim j_ As Integer, i_ As Integer
        Dim strSize As SizeF
        Dim fx, fy As Integer

        strMsg = ""


        ' Draws every point of all five mb_p lists as a small square labelled with its 1-based
        ' position in its list.
        For i_ = 0 To 4


            ' Each list gets its own colour and label side: 0 above, 1 below, 2 left, 3 right and
            ' 4 upper left. The StringFormat alignment anchors a text edge at (fx, fy); for list
            ' 0, LineAlignment Far puts the bottom of the text 2 pixels above the point.
            If i_ = 0 Then
                Pn.Color = System.Drawing.Color.Cyan
                solidBrush.Color = System.Drawing.Color.Cyan
                StrFormat.LineAlignment = System.Drawing.StringAlignment.Far
                StrFormat.Alignment = System.Drawing.StringAlignment.Center
                dx = 0 : dy = -2
            ElseIf i_ = 1 Then
                Pn.Color = System.Drawing.Color.Lime
                solidBrush.Color = System.Drawing.Color.Lime
                StrFormat.LineAlignment = System.Drawing.StringAlignment.Near
                StrFormat.Alignment = System.Drawing.StringAlignment.Center
                dx = 0 : dy = 5
            ElseIf i_ = 2 Then
                Pn.Color = System.Drawing.Color.Magenta
                solidBrush.Color = System.Drawing.Color.Magenta
                StrFormat.LineAlignment = System.Drawing.StringAlignment.Center
                StrFormat.Alignment = System.Drawing.StringAlignment.Far
                dx = -2 : dy = 0
            ElseIf i_ = 3 Then
                Pn.Color = System.Drawing.Color.Yellow
                solidBrush.Color = System.Drawing.Color.Yellow
                StrFormat.LineAlignment = System.Drawing.StringAlignment.Center
                StrFormat.Alignment = System.Drawing.StringAlignment.Near
                dx = 5 : dy = 0
            Else
                Pn.Color = System.Drawing.Color.White
                solidBrush.Color = System.Drawing.Color.White
                StrFormat.LineAlignment = System.Drawing.StringAlignment.Far
                StrFormat.Alignment = System.Drawing.StringAlignment.Far
                dx = -3 : dy = -3
            End If

            For j_ = 0 To mb_p(i_).Count - 1


                Sx = Fix((mb_p(i_).Item(j_).X - Xmin) * Zscl)
                Sy = Fix((Ymax - mb_p(i_).Item(j_).Y) * Zscl)

                ' Five vertical strokes, each 4 pixels long, from Sx-2 to Sx+2 fill a 5 by 5 pixel
                ' square centred on the point.
                For k = -2 To 2
                    graph.DrawLine(Pn, Sx + k, Sy - 2, Sx + k, Sy + 2)
                Next

                ' Labels follow list order, so removing a point renumbers every point after it.
                strMsg = (j_ + 1).ToString()
                '文字列の大きさをそれぞれmeasureString()で計算
                strSize = graph.MeasureString(strMsg, DrawFont)
                fx = Sx + dx : fy = Sy + dy

                graph.DrawString(strMsg, DrawFont, solidBrush, fx, fy, StrFormat)

            Next j_

        Next i_

        DrawFont.Dispose()
        solidBrush.Dispose()
        StrFormat.Dispose()
        Pn.Dispose()


    End Sub
    '*****************************************************************************
    '  土圧作用点の目印になる文字列を描画
    '*****************************************************************************
    Sub DsPDraw(ByRef graph As System.Drawing.Graphics, ByVal Xmin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal SelFlg As Boolean = False, Optional ByVal SelDpIndex As Integer = 0, Optional ByVal SelX As Double = 0, Optional ByVal SelY As Double = 0)
        Dim i As Integer, k As Integer
        Dim Xx As Double, Yy As Double
        Dim Sx, Sy As Integer
        Dim strMsg As String
        Dim DrawFont As New System.Drawing.Font( _
            "ＭＳ ゴシック", 9, System.Drawing.FontStyle.Regular)
        Dim solidBrush As New SolidBrush(Color.Lime)
        Dim StrFormat As New System.Drawing.StringFormat()
        Dim Pn As New Pen(Color.Blue)
        Dim dx, dy As Integer
        Dim j_ As Integer, i_ As Integer
        Dim strSize As SizeF
        Dim fx, fy As Integer

        strMsg = ""


        ' Works like SnpPDraw but for the two Ds_p lists, with list 0 labelled to the left of each
        ' point and list 1 to the right.
        For i_ = 0 To 1
            If i_ = 0 Then
                StrFormat.LineAlignment = System.Drawing.StringAlignment.Center
                StrFormat.Alignment = System.Drawing.StringAlignment.Far
                dx = -2 : dy = 0
            ElseIf i_ = 1 Then
                StrFormat.LineAlignment = System.Drawing.StringAlignment.Center
                StrFormat.Alignment = System.Drawing.StringAlignment.Near
                dx = 5 : dy = 0
            End If

            For k = 0 To Ds_p(i_).Count - 1
                Sx = Fix((Ds_p(i_).Item(k).X - Xmin) * Zscl)
                Sy = Fix((Ymax - Ds_p(i_).Item(k).Y) * Zscl)

                ' When SelFlg is set, the point of list SelDpIndex lying within 0.001 of (SelX,
                ' SelY) on both axes is drawn in yellow. Colours are chosen per point, so the
                ' highlight does not carry over to the next point.
                If SelFlg And SelDpIndex = i_ And _
                   Math.Abs(Ds_p(i_).Item(k).X - SelX) < 0.001 And _
                   Math.Abs(Ds_p(i_).Item(k).Y - SelY) < 0.001 Then
                    Pn.Color = Color.Yellow
                    solidBrush.Color = Color.Yellow
                ElseIf i_ = 0 Then
                    Pn.Color = Color.DeepSkyBlue
                    solidBrush.Color = Color.DeepSkyBlue
                ElseIf i_ = 1 Then
                    Pn.Color = Color.DarkOrange
                    solidBrush.Color = Color.DarkOrange
                End If

                For j_ = -2 To 2
                    graph.DrawLine(Pn, Sx + j_, Sy - 2, Sx + j_, Sy + 2)
                Next

                strMsg = (k + 1).ToString()
                '文字列の大きさをそれぞれmeasureString()で計算
                strSize = graph.MeasureString(strMsg, DrawFont)
                fx = Sx + dx : fy = Sy + dy

                graph.DrawString(strMsg, DrawFont, solidBrush, fx, fy, StrFormat)

            Next k

        Next i_

        DrawFont.Dispose()
        solidBrush.Dispose()
        StrFormat.Dispose()
        Pn.Dispose()
    End Sub

    Public Sub SnpPAdd(ByVal TpIndex As Integer, ByVal X As Double, ByVal Y As Double)
        Dim ir As System.Drawing.PointF
        Dim i As Integer
        Dim nonSw As Boolean

        ' Acts as a toggle. The first point within 0.0001 of (X, Y) on both axes is removed and
        ' the call ends; otherwise (X, Y) is appended, so the same spot given twice adds a point
        ' and then removes it.
        For i = 0 To mb_p(TpIndex).Count - 1
            If Math.Abs(mb_p(TpIndex).Item(i).X - X) < 0.0001 And _
            Math.Abs(mb_p(TpIndex).Item(i).Y - Y) < 0.0001 Then
                nonSw = False
                mb_p(TpIndex).RemoveAt(i)
                Return
            Else
                nonSw = True
            End If
        Next i


        ' PointF holds Single values, so X and Y are narrowed when stored, and later matches use
        ' the 0.0001 tolerance rather than equality.
        ir = New System.Drawing.PointF(X, Y)

        mb_p(TpIndex).Add(ir)


    End Sub

    Public Sub DsPAdd(ByVal TpIndex As Integer, ByVal X As Double, ByVal Y As Double)
        Dim ir As System.Drawing.PointF
        Dim i As Integer
        Dim nonSw As Boolean
        Dim minY, maxY As Double
        Dim mno As Integer

        ' Uses the same toggle as SnpPAdd: a match removes the point and returns.
        For i = 0 To Ds_p(TpIndex).Count - 1
            If Math.Abs(Ds_p(TpIndex).Item(i).X - X) < 0.0001 And _
            Math.Abs(Ds_p(TpIndex).Item(i).Y - Y) < 0.0001 Then
                nonSw = False
                Ds_p(TpIndex).RemoveAt(i)
                Return
            Else
                nonSw = True
            End If
        Next i


        ' New points are inserted so that a list already ordered from highest to lowest Y stays
        ' that way. With an empty list these starting values send any Y above -999.999 to the Y >
        ' maxY branch, giving index 0.
        maxY = -999.999
        minY = 999.999
        '拡張する列を選択できるよう、最初に列番号を決める処理を追加

        For i = 0 To Ds_p(TpIndex).Count - 1

            If maxY < Ds_p(TpIndex).Item(i).Y Then maxY = Ds_p(TpIndex).Item(i).Y
            If Ds_p(TpIndex).Item(i).Y < minY Then minY = Ds_p(TpIndex).Item(i).Y

        Next i

        If Y > maxY + 0.0001 Then
            mno = 0
        ElseIf Y < minY + 0.0001 Then
            mno = Ds_p(TpIndex).Count
        Else

            ' The loop ends with mno one past the last point whose Y is greater than Y or within
            ' 0.001 of it. Example: Ys 10, 6, 2 and Y 5 give mno 2, producing 10, 6, 5, 2, while Y
            ' 6 goes after the existing 6.
            For i = 0 To Ds_p(TpIndex).Count - 1

                '同じのがあった場合は番号の変更のみ
                If Math.Abs(Y - Ds_p(TpIndex).Item(i).Y) < 0.001 Then
                    mno = i + 1
                ElseIf Y < Ds_p(TpIndex).Item(i).Y Then
                    mno = i + 1
                End If
            Next i
        End If

        ir = New System.Drawing.PointF(X, Y)
        Ds_p(TpIndex).Insert(mno, ir)


    End Sub

    Public Sub DsPEdt(ByVal TpIndex As Integer, ByVal X As Double, ByVal Y As Double, ByVal PicX As Integer, ByVal PicY As Integer)
        Dim i As Integer
        Dim ch As Boolean

        '目地座標クリックで目地座標編集ダイアログを表示

        ch = False

        ' Opens the edit dialog modally for the first point within 0.0001 of (X, Y), with a title
        ' that depends on whether TpIndex is 0.
        For i = 0 To Ds_p(TpIndex).Count - 1
            If Math.Abs(Ds_p(TpIndex).Item(i).X - X) < 0.0001 And _
            Math.Abs(Ds_p(TpIndex).Item(i).Y - Y) < 0.0001 Then

                If TpIndex = 0 Then
                    frm土圧作用点編集Dlg.Title = "土圧作用点編集 海側"
                Else
                    frm土圧作用点編集Dlg.Title = "土圧作用点編集 陸側"
                End If
                ' The dialog is placed at the left edge of Panel土圧 and centred vertically on
                ' frmMain.
                frm土圧作用点編集Dlg.XPos = frmMain.Left + frmMain.Panel土圧.Left
                frm土圧作用点編集Dlg.YPos = frmMain.Top + frmMain.Height / 2 - frm土圧作用点編集Dlg.Height / 2

                frm土圧作用点編集Dlg.X = Ds_p(TpIndex).Item(i).X
                frm土圧作用点編集Dlg.Y = Ds_p(TpIndex).Item(i).Y

                frm土圧作用点編集Dlg.ShowDialog()
                ' A true EndType leaves the list unchanged. Otherwise the edited X, Y replace the
                ' arguments and the old point is removed.
                If frm土圧作用点編集Dlg.EndType Then Exit For
                ch = True

                X = frm土圧作用点編集Dlg.X
                Y = frm土圧作用点編集Dlg.Y

                Ds_p(TpIndex).RemoveAt(i)
                Exit For

            End If
        Next i

        ' The edited point is re-inserted only if no remaining point matches it within 0.0001; if
        ' one does, the edit ends with the point removed.
        If ch = True Then
            ch = False

            For i = 0 To Ds_p(TpIndex).Count - 1

                If Math.Abs(Ds_p(TpIndex).Item(i).X - X) < 0.0001 And _
                Math.Abs(Ds_p(TpIndex).Item(i).Y - Y) < 0.0001 Then
                    ch = True
                End If
            Next i

            If ch = False Then

                Dim ir As System.Drawing.PointF
                Dim minY, maxY As Double
                Dim mno As Integer

                maxY = -999.999
                minY = 999.999

                '拡張する列を選択できるよう、最初に列番号を決める処理を追加
                mno = i

                For i = 0 To Ds_p(TpIndex).Count - 1

                    If maxY < Ds_p(TpIndex).Item(i).Y Then maxY = Ds_p(TpIndex).Item(i).Y
                    If Ds_p(TpIndex).Item(i).Y < minY Then minY = Ds_p(TpIndex).Item(i).Y

                Next i

                ' Uses the same ordering rule as DsPAdd to keep Y descending, so a change to one
                ' should be made to the other.
                If Y > maxY + 0.0001 Then
                    mno = 0
                ElseIf Y < minY + 0.0001 Then
                    mno = Ds_p(TpIndex).Count
                Else
                    For i = 0 To Ds_p(TpIndex).Count - 1
                        '同じのがあった場合は番号の変更のみ
                        If Math.Abs(Y - Ds_p(TpIndex).Item(i).Y) < 0.001 Then
                            mno = i + 1
                        ElseIf Y < Ds_p(TpIndex).Item(i).Y Then
                            mno = i + 1
                        End If
                    Next i
                End If

                ir = New System.Drawing.PointF(X, Y)
                Ds_p(TpIndex).Insert(mno, ir)


            End If

        End If
    End Sub


    ''' <summary>
    ''' Holds the five lists that SnpPDraw draws, SnpPAdd toggles and SearchBlockDxy searches. As an
    ''' array of a reference type, each element is Nothing until a List is assigned, which must
    ''' happen before any routine here indexes it.
    ''' </summary>
    Public mb_p(4) As System.Collections.Generic.List(Of System.Drawing.PointF)
    ''' <summary>
    ''' Holds two lists, indices 0 and 1, used by DsPAdd, DsPEdt, DsPDraw and SearchBlockDxyDoatuP;
    ''' DsPEdt gives each index its own dialog title.
    ''' </summary>
    Public Ds_p(1) As System.Collections.Generic.List(Of System.Drawing.PointF)

End Module
