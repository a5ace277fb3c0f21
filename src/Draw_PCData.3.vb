' Draws a scaled cross-section of one hollow-girder record onto a Graphics surface: the outer
' outline, the inner void, the strand positions, and dimension chains with cyan value labels on
' all four sides. DrawHoro first derives three entries of the shared Horo_T values. It then copies
' the selected record Horo(i) and Horo_T into local arrays and divides both by 15. Every drawn
' length is one of these divided values multiplied by a single screen scale, ys. When sw_Hrs_FLG
' is set and the void sizes of the two records differ, the picture splits at the centre line: the
' left half shows the Horo_T void and its dimensions, and the right half shows the selected
' record's. The routine writes back into Blgdata (the derived Horo_T entries and the record's
' Name), and it relies on shared state for the arrowhead sizes ax and ay and for the text
' variables Moji and Longes.
Partial Module Draw_PCData
#Region "ホロー桁描画"
    ''' <summary>
    ''' Draws record i of Blgdata.Jobuko.PC.Horo through Pic_bm. Pic_gm only supplies the size of
    ''' the drawing area and is invalidated at the end, and Cmb only supplies the text stored as the
    ''' record's name. The caller must pass an i that is valid for Horo. Horo(i).PC and Horo_T.PC
    ''' must each hold at least 32 entries, and Horo(i).PCK must hold at least Np points.
    ''' </summary>
    Public Sub DrawHoro(i%, Pic_bm As Graphics, Pic_gm As PictureBox, Cmb As ComboBox, sw As Integer)
        ' buf holds the selected record's raw values and ref holds the Horo_T raw values. Only
        ' indices 0 to 31 are filled. The raw values feed the printed labels and the
        ' positive-value and sum checks; the divided copies below feed the geometry.
        Dim buf(32) As Double
        Dim ref(32) As Double
        ' hsu and bsu are the raw values divided by 15, stored as Single. A screen distance is
        ' always ys times one of these, so a raw value v appears as ys*v/15 pixels.
        Dim hsu(32) As Single
        Dim bsu(32) As Single
        Dim x!, y!
        Dim sbi%, nbb%
        Dim ys!
        ' ff2 is for the title, ff3 for the corner characters, and ff1 for every dimension value.
        ' All three are created on each call and disposed on both exit paths: the early return and
        ' the end of the routine.
        Dim ff2 As New Font("ＭＳ Ｐゴシック", 14)
        Dim ff3 As New Font("ＭＳ Ｐゴシック", 11)
        Dim ff1 As New Font("ＭＳ Ｐゴシック", 8)
        Dim x0!, y0!, xs!
        Dim ism%
        Dim ss1%, dpm!
        Dim sx!
        Dim ccc!

        xs = 22 / 6

        ' When sw_Hrs is 0, the routine returns before Clear and before Invalidate, so whatever
        ' was drawn earlier stays on the surface unchanged.
        If Blgdata.Jobuko.PC.sw_Hrs = 0 Then
            ff1.Dispose()
            ff2.Dispose()
            ff3.Dispose()
            Exit Sub
        End If

        ' Clearing to black first makes each call a full redraw. The later black void fill relies
        ' on this background colour so that the void looks cut out of the gray section.
        Pic_bm.Clear(Color.Black)

        ' x0 and y0 are the centre of the client area. The section is centred on them, so its
        ' bottom edge is at y0 + ys*hsu(7)/2 and its top edge at y0 - ys*hsu(7)/2. Almost every
        ' position below is measured from one of these two edges or from x0.
        x0 = Pic_gm.ClientRectangle.Width / 2
        y0 = Pic_gm.ClientRectangle.Height / 2


        ' The title is drawn at a fixed pixel offset from the top-left corner and does not depend
        ' on the scale.
        Pic_bm.DrawString("ホロー桁", ff2, Brushes.White, 3, 3)
        '****************
        Blgdata.Jobuko.PC.Horo_T.PC(3) = Blgdata.Jobuko.PC.Horo_T.PC(7) - Blgdata.Jobuko.PC.Horo_T.PC(4) - Blgdata.Jobuko.PC.Horo_T.PC(5)
        '**************** 20070814
        Blgdata.Jobuko.PC.Horo_T.PC(13) = (Blgdata.Jobuko.PC.Horo_T.PC(0) - Blgdata.Jobuko.PC.Horo_T.PC(17)) / 2
        ' Together with the two assignments above, this keeps Horo_T consistent before it is
        ' copied into ref. PC(3) is what is left of PC(7) after PC(4) and PC(5). PC(13) is half of
        ' PC(0) minus PC(17). PC(14) is what is left of PC(7) after PC(11), PC(12), PC(15) and
        ' PC(16). For example, PC(0)=1000 and PC(17)=600 give PC(13)=200. These lines must run
        ' before the copy loop, or ref would carry the previous values. Horo(i) is not recomputed
        ' here; its stored entries are used as they are.
        Blgdata.Jobuko.PC.Horo_T.PC(14) = Blgdata.Jobuko.PC.Horo_T.PC(7) - (Blgdata.Jobuko.PC.Horo_T.PC(11) + Blgdata.Jobuko.PC.Horo_T.PC(12) + Blgdata.Jobuko.PC.Horo_T.PC(15) + Blgdata.Jobuko.PC.Horo_T.PC(16))

        ' Every redraw overwrites the record's Name with the combo box's current text, so whatever
        ' the combo shows at that moment becomes the stored name.
        Blgdata.Jobuko.PC.Horo(i).Name = Cmb.Text

        ' Copies the 32 entries of both records and scales them by 1/15. For example, buf(7)=900
        ' gives hsu(7)=60.
        For nbb = 0 To 31
            buf(nbb) = Blgdata.Jobuko.PC.Horo(i).PC(nbb)
            ref(nbb) = Blgdata.Jobuko.PC.Horo_T.PC(nbb)
            hsu(nbb) = buf(nbb) / 15
            bsu(nbb) = ref(nbb) / 15
        Next

        ' ys is the pixels per divided unit. It is chosen so that ys*hsu(7) = Height*10/buf(7) *
        ' buf(7)/15, which is two thirds of the client height. For example, Height 300 and
        ' buf(7)=900 give ys≈3.33, and the section is then 3.33*60=200 pixels tall, leaving
        ' margins for the dimension chains above and below.
        ys = CSng(Pic_gm.ClientRectangle.Height / buf(7) * 10)
        ' The cap stops shallow sections from being enlarged too far. For example, Height 300 and
        ' buf(7)=450 give 6.67, which is cut to 4.5, so the section is 4.5*30=135 pixels tall. If
        ' buf(7) is 0 and the height is positive, the Double division gives infinity, which this
        ' cap also turns into 4.5.
        If ys >= 4.5 Then ys = 4.5
        '* * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * 
        ss1 = 0
        ' ss1 counts how many of the five void sizes (11, 12, 15, 16, 17) differ between the
        ' selected record and Horo_T. The comparison is exact, on the divided Single values. ss1
        ' stays 0 unless sw_Hrs_FLG is non-zero, so the split view needs both the flag and at
        ' least one difference. Later, ss1 is only tested against zero.
        If sw_Hrs_FLG <> 0 Then
            If bsu(11) <> hsu(11) Then ss1 += 1
            If bsu(12) <> hsu(12) Then ss1 += 1
            If bsu(15) <> hsu(15) Then ss1 += 1
            If bsu(16) <> hsu(16) Then ss1 += 1
            If bsu(17) <> hsu(17) Then ss1 += 1
        End If
        '* * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * * 

        Dim myPoints(7) As Point
        ' The outer outline has eight points, going counter-clockwise from the bottom-left. The
        ' bottom is hsu(10) wide and the top is hsu(0) wide, both centred on x0. On the right, the
        ' side rises straight by hsu(5) and then slants out to the top-width edge at hsu(5)+hsu(4)
        ' above the bottom. CInt rounds each coordinate to a whole pixel.
        myPoints(0).X = CInt(x0 - ys * hsu(10) / 2)
        myPoints(0).Y = CInt(y0 + ys * hsu(7) / 2)

        myPoints(1).X = CInt(x0 + ys * hsu(10) / 2)
        myPoints(1).Y = CInt(y0 + ys * hsu(7) / 2)

        myPoints(2).X = CInt(x0 + ys * hsu(10) / 2)
        myPoints(2).Y = CInt(y0 + ys * hsu(7) / 2 - ys * hsu(5))

        myPoints(3).X = CInt(x0 + ys * hsu(0) / 2)
        myPoints(3).Y = CInt(y0 + ys * hsu(7) / 2 - ys * (hsu(5) + hsu(4)))


        myPoints(4).X = CInt(x0 + ys * hsu(0) / 2)
        myPoints(4).Y = CInt(y0 - ys * hsu(7) / 2)

        myPoints(5).X = CInt(x0 - ys * hsu(0) / 2)
        myPoints(5).Y = CInt(y0 - ys * hsu(7) / 2)

        myPoints(6).X = CInt(x0 - ys * hsu(0) / 2)
        ' The left side is measured down from the top by hsu(3), while the right side is measured
        ' up from the bottom by hsu(5)+hsu(4). The two slant ends reach the same height only when
        ' buf(3)+buf(4)+buf(5) equals buf(7), which is the relation written into Horo_T's PC(3)
        ' above.
        myPoints(6).Y = CInt(y0 - ys * hsu(7) / 2 + ys * hsu(3))

        myPoints(7).X = CInt(x0 - ys * hsu(10) / 2)
        myPoints(7).Y = CInt(y0 + ys * hsu(7) / 2 - ys * hsu(5))

        ' The whole outline is filled first. The split-view shading and the white edge are then
        ' painted over this fill.
        Pic_bm.FillPolygon(Brushes.DarkGray, myPoints)

        ' In split view, the left half of the section is repainted in a different gray so that the
        ' two halves can be told apart. Its six points follow the left half of the outline and
        ' close along the centre line x0.
        If ss1 <> 0 Then
            ' ReDim without Preserve discards the earlier points, so every point of the new shape
            ' is assigned afresh. Plain Single values such as x0 are converted to the Integer X
            ' field just as CInt would convert them.
            ReDim myPoints(5)

            myPoints(0).X = x0
            myPoints(0).Y = CInt(y0 + ys * hsu(7) / 2)

            myPoints(1).X = CInt(x0 - ys * hsu(10) / 2)
            myPoints(1).Y = CInt(y0 + ys * hsu(7) / 2)

            myPoints(2).X = CInt(x0 - ys * hsu(10) / 2)
            myPoints(2).Y = CInt(y0 + ys * hsu(7) / 2 - ys * hsu(5))

            myPoints(3).X = CInt(x0 - ys * hsu(0) / 2)
            myPoints(3).Y = CInt(y0 - ys * hsu(7) / 2 + ys * hsu(3))

            myPoints(4).X = CInt(x0 - ys * hsu(0) / 2)
            myPoints(4).Y = CInt(y0 - ys * hsu(7) / 2)

            myPoints(5).X = x0
            myPoints(5).Y = CInt(y0 - ys * hsu(7) / 2)

            Pic_bm.FillPolygon(Brushes.SlateGray, myPoints)
        End If

        ' The outline is rebuilt after both fills so that its white edge lies on top of them. The
        ' earlier ReDim cleared the eight points, so they are recomputed exactly as for the first
        ' fill.
        ReDim myPoints(7)
        myPoints(0).X = CInt(x0 - ys * hsu(10) / 2)
        myPoints(0).Y = CInt(y0 + ys * hsu(7) / 2)

        myPoints(1).X = CInt(x0 + ys * hsu(10) / 2)
        myPoints(1).Y = CInt(y0 + ys * hsu(7) / 2)

        myPoints(2).X = CInt(x0 + ys * hsu(10) / 2)
        myPoints(2).Y = CInt(y0 + ys * hsu(7) / 2 - ys * hsu(5))

        myPoints(3).X = CInt(x0 + ys * hsu(0) / 2)
        myPoints(3).Y = CInt(y0 + ys * hsu(7) / 2 - ys * (hsu(5) + hsu(4)))

        myPoints(4).X = CInt(x0 + ys * hsu(0) / 2)
        myPoints(4).Y = CInt(y0 - ys * hsu(7) / 2)

        myPoints(5).X = CInt(x0 - ys * hsu(0) / 2)
        myPoints(5).Y = CInt(y0 - ys * hsu(7) / 2)

        myPoints(6).X = CInt(x0 - ys * hsu(0) / 2)
        myPoints(6).Y = CInt(y0 - ys * hsu(7) / 2 + ys * hsu(3))

        myPoints(7).X = CInt(x0 - ys * hsu(10) / 2)
        myPoints(7).Y = CInt(y0 + ys * hsu(7) / 2 - ys * hsu(5))

        ' DrawPolygon joins point 7 back to point 0, which closes the left side down to the
        ' bottom-left corner.
        Pic_bm.DrawPolygon(Pens.White, myPoints)
        '**************************************************************************************************
        If ss1 <> 0 Then
            ' Split view: only the right half of the void is built here. It has five points
            ' running from the centre line at the bottom, round the right wall, to the centre line
            ' at the ceiling. It is later drawn as an open line, so the centre-line edge is left
            ' out.
            ReDim myPoints(4)

            ' The void floor is a V shape. The centre point is hsu(11) above the bottom edge, and
            ' the walls start at hsu(11)+hsu(12). For example, hsu(11)=10, hsu(12)=5 and ys=3 put
            ' the centre point 30 pixels above the bottom and the wall foot 45 pixels above it.
            myPoints(0).X = x0
            myPoints(0).Y = CInt(y0 + ys * hsu(7) / 2 - ys * hsu(11))

            ' The inner wall stands hsu(13) inside the half top width. Because Horo_T's PC(13) is
            ' derived as (PC(0)-PC(17))/2, the two walls are PC(17) apart for the Horo_T values.
            ' The selected record uses its own stored entry 13.
            myPoints(1).X = CInt(x0 + ys * hsu(0) / 2 - ys * hsu(13))
            myPoints(1).Y = CInt(y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)))

            myPoints(2).X = CInt(x0 + ys * hsu(0) / 2 - ys * hsu(13))
            ' The wall ends hsu(16)+hsu(15) below the top edge. The corner then moves in by
            ' hsu(15) both across and up, which gives an equal-sided chamfer, and reaches the
            ' ceiling hsu(16) below the top.
            myPoints(2).Y = CInt(y0 - ys * hsu(7) / 2 + ys * (hsu(16) + hsu(15)))

            myPoints(3).X = CInt(x0 + ys * hsu(0) / 2 - ys * (hsu(13) + hsu(15)))
            myPoints(3).Y = CInt(y0 - ys * hsu(7) / 2 + ys * hsu(16))

            myPoints(4).X = x0
            myPoints(4).Y = CInt(y0 - ys * hsu(7) / 2 + ys * hsu(16))
        Else
            ' Full view: seven points, with the right half mirrored across x0. There is one V
            ' point at the bottom centre, and the ceiling is flat between points 3 and 4.
            ReDim myPoints(6)
            myPoints(0).X = x0
            myPoints(0).Y = CInt(y0 + ys * hsu(7) / 2 - ys * hsu(11))

            myPoints(1).X = CInt(x0 + ys * hsu(0) / 2 - ys * hsu(13))
            myPoints(1).Y = CInt(y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)))

            myPoints(2).X = CInt(x0 + ys * hsu(0) / 2 - ys * hsu(13))
            myPoints(2).Y = CInt(y0 - ys * hsu(7) / 2 + ys * (hsu(16) + hsu(15)))

            myPoints(3).X = CInt(x0 + ys * hsu(0) / 2 - ys * (hsu(13) + hsu(15)))
            myPoints(3).Y = CInt(y0 - ys * hsu(7) / 2 + ys * hsu(16))

            myPoints(4).X = CInt(x0 - ys * hsu(0) / 2 + ys * (hsu(13) + hsu(15)))
            myPoints(4).Y = CInt(y0 - ys * hsu(7) / 2 + ys * hsu(16))

            myPoints(5).X = CInt(x0 - ys * hsu(0) / 2 + ys * hsu(13))
            myPoints(5).Y = CInt(y0 - ys * hsu(7) / 2 + ys * (hsu(16) + hsu(15)))

            myPoints(6).X = CInt(x0 - ys * hsu(0) / 2 + ys * hsu(13))
            myPoints(6).Y = CInt(y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)))
        End If

        ' This is the left half of the void for split view. The depths and wall offsets come from
        ' Horo_T (bsu), but they are placed against the selected record's outline (hsu(0) and
        ' hsu(7)), so both halves share one outer shape. The points run from the centre of the
        ' ceiling round to the centre V point.
        Dim myPoints2(4) As Point
        '******************************************************************************************************

        myPoints2(0).X = x0
        myPoints2(0).Y = CInt(y0 - ys * hsu(7) / 2 + ys * bsu(16))

        myPoints2(1).X = CInt(x0 - ys * hsu(0) / 2 + ys * (bsu(13) + bsu(15)))
        myPoints2(1).Y = CInt(y0 - ys * hsu(7) / 2 + ys * bsu(16))

        myPoints2(2).X = CInt(x0 - ys * hsu(0) / 2 + ys * bsu(13))
        myPoints2(2).Y = CInt(y0 - ys * hsu(7) / 2 + ys * (bsu(16) + bsu(15)))

        myPoints2(3).X = CInt(x0 - ys * hsu(0) / 2 + ys * bsu(13))
        myPoints2(3).Y = CInt(y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)))

        myPoints2(4).X = x0
        myPoints2(4).Y = CInt(y0 + ys * hsu(7) / 2 - ys * bsu(11))

        '******************************************************************************

        If hsu(11) > 0! And hsu(12) > 0! And hsu(15) > 0! And hsu(16) > 0! And hsu(17) > 0! Then
            ' The void is drawn only when all five of the selected record's void sizes are
            ' positive. The black fill cuts the void out of the gray section.
            Pic_bm.FillPolygon(Brushes.Black, myPoints)
            If ss1 = 0 Then
                Pic_bm.DrawPolygon(Pens.White, myPoints)
            Else
                ' In split view, the points are joined as an open line. Length-2 gives segments
                ' 0-1 through 3-4 for the five points, so no edge is drawn along x0 and the two
                ' halves meet without a seam.
                For ism = 0 To myPoints.Length - 2
                    Pic_bm.DrawLine(Pens.White, myPoints(ism), myPoints(ism + 1))
                Next
            End If
        End If
        If ss1 <> 0 Then
            ' The left-half void is drawn only in split view and only when all five Horo_T sizes
            ' are positive. Like the right half, it is outlined as an open line so that the centre
            ' line stays unmarked.
            If bsu(11) > 0! And bsu(12) > 0! And bsu(15) > 0! And bsu(16) > 0! And bsu(17) > 0! Then
                Pic_bm.FillPolygon(Brushes.Black, myPoints2)
                For ism = 0 To myPoints2.Length - 2
                    Pic_bm.DrawLine(Pens.White, myPoints2(ism), myPoints2(ism + 1))
                Next
            End If
        End If

        ' Np is the number of strands. Each PCK point is divided by 15 and scaled by ys. X is
        ' measured from the centre line and Y upward from the bottom edge. An Np of 0 makes the
        ' loop empty, so no strands are drawn.
        dpm = Blgdata.Jobuko.PC.Horo(i).Np
        sx = 2.5
        For sbi = 0 To dpm - 1
            x = Blgdata.Jobuko.PC.Horo(i).PCK(sbi).X
            y = Blgdata.Jobuko.PC.Horo(i).PCK(sbi).Y
            x /= 15
            y /= 15
            ' (-1)^ism is +1 and then -1, so each strand is drawn twice, mirrored about x0. For
            ' example, X=150, Y=75 and ys=3 give dots at x0±30, 15 pixels above the bottom edge. A
            ' point with X=0 draws two dots at the same place.
            For ism = 0 To 1
                ' Each dot is a circle of diameter 2*sx. Its box starts sx left of and above the
                ' point, so the circle is centred on the point.
                Pic_bm.FillEllipse(Brushes.White, CSng(x0 + ys * x * (-1) ^ ism) - sx, y0 + ys * hsu(7) / 2 - ys * y - sx, sx * 2, sx * 2)
            Next

        Next
        ' ccc (about 0.533) sets the estimated text size. (Longes/2)*ccc*10 shifts a label left by
        ' about 2.67 pixels per character to centre it. ccc*20 (about 10.7 pixels) lifts a label
        ' above its dimension line, and ccc*10 centres it on a height. For example, "1200" has 4
        ' characters and is shifted about 10.7 pixels left.
        ccc = 16 / 30
        '* * * * * * * * * * * *  橋長 * * * * * * * *
        Moji = Format(buf(10), "##0")
        ' Format "##0" prints buf(10) as a whole number. The label is centred on x0, just above
        ' the dimension line that lies 40 pixels below the bottom edge.
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, x0 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 40 - ccc * 20)
        '* * * * * * * * * * * *  PCスペース * * * * * *
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 7, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 47)
        ' The left and right extension lines drop from 7 to 47 pixels below the bottom edge at the
        ' two bottom-width edges. Both dimension lines below, at 20 and at 40 pixels, end on them.
        Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 7, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 47)

        ' The inner chain line, 20 pixels below the bottom edge, is drawn only when buf(6), buf(8)
        ' and buf(9) are all positive. Each arrowhead is two short lines from the end point: ay is
        ' their length along the dimension line and ax their spread across it.
        If buf(6) > 0 And buf(8) > 0 And buf(9) > 0 Then
            '* * * * * * * * * * * *  Pc間隔 * * * * * * * 
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 20, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 20)
            ' The arrowhead at the left end opens inward (by +ay). The one at the right end uses
            ' -ay, so both heads point outward to the edges.
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 20, _
                                   x0 - ys * hsu(10) / 2 + ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 20, _
                                       x0 - ys * hsu(10) / 2 + ay, y0 + ys * hsu(7) / 2 + 20 - ax)

            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 20, _
                                   x0 + ys * hsu(10) / 2 - ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 20, _
                                       x0 + ys * hsu(10) / 2 - ay, y0 + ys * hsu(7) / 2 + 20 - ax)
        End If
        ' The overall bottom line, 40 pixels below the bottom edge, and its end arrowheads are
        ' always drawn, whatever the chain values are.
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 40, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 40)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 40, _
                               x0 - ys * hsu(10) / 2 + ay, y0 + ys * hsu(7) / 2 + 40 + ax)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 40, _
                                   x0 - ys * hsu(10) / 2 + ay, y0 + ys * hsu(7) / 2 + 40 - ax)

        Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 40, _
                               x0 + ys * hsu(10) / 2 - ay, y0 + ys * hsu(7) / 2 + 40 + ax)
        Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 + 40, _
                                   x0 + ys * hsu(10) / 2 - ay, y0 + ys * hsu(7) / 2 + 40 - ax)

        ' This checks, by exact Double equality, whether the chain is symmetric with two middle
        ' spans. For example, buf(10)=1000, buf(6)=100, buf(8)=250 and buf(9)=150 give 2*500=1000,
        ' so the ticks fall at 100, 350, the centre, 650 and 900. This branch runs even when some
        ' of the three values are zero, and then it draws ticks without the chain line above.
        If 2 * (buf(6) + buf(8) + buf(9)) = buf(10) Then
            '* * * * * * * * * * * *  PCスペース * * * * * *
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 7, _
                                       x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 27)

            ' Each inner tick gets arrowheads facing both ways (±ay), because two spans meet at
            ' that point.
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 - ys * hsu(10) / 2 + ys * hsu(6) + ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 - ys * hsu(10) / 2 + ys * hsu(6) + ay, y0 + ys * hsu(7) / 2 + 20 - ax)

            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 - ys * hsu(10) / 2 + ys * hsu(6) - ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 - ys * hsu(10) / 2 + ys * hsu(6) - ay, y0 + ys * hsu(7) / 2 + 20 - ax)

            ' The buf(6) label is centred in the first span at each end, half of hsu(6) in from
            ' the bottom-width edge.
            Moji = Format(buf(6), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 - ys * hsu(10) / 2 + ys * hsu(6) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)

            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + ys * hsu(10) / 2 - ys * hsu(6) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)

            '* * * * * * * * * * * *  PC間隔 * * * * * * * 
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 7, _
                                       x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 27)

            ' The second tick is hsu(6)+hsu(8) in from the left edge. It closes the buf(8) span
            ' and opens the middle one.
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)) + ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)) + ay, y0 + ys * hsu(7) / 2 + 20 - ax)

            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)) - ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)) - ay, y0 + ys * hsu(7) / 2 + 20 - ax)

            ' Unlike the other labels, buf(8) is assigned to Moji directly rather than through
            ' Format("##0").
            Moji = buf(8)
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 - ys * hsu(10) / 2 + ys * hsu(6) + ys * hsu(8) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + ys * hsu(10) / 2 - ys * hsu(6) - ys * hsu(8) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)
            '* * * * * * * * * * * *  PC間隔 * * * * * * * 
            Pic_bm.DrawLine(Pens.White, x0, y0 + ys * hsu(7) / 2 + 7, x0, y0 + ys * hsu(7) / 2 + 27)
            ' A tick on the centre line x0 splits the middle part into two spans. Each span is
            ' labelled with buf(9).
            Pic_bm.DrawLine(Pens.White, x0, y0 + ys * hsu(7) / 2 + 20, _
                                 x0 + ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0, y0 + ys * hsu(7) / 2 + 20, _
                                 x0 + ay, y0 + ys * hsu(7) / 2 + 20 - ax)

            Pic_bm.DrawLine(Pens.White, x0, y0 + ys * hsu(7) / 2 + 20, _
                                 x0 - ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0, y0 + ys * hsu(7) / 2 + 20, _
                                 x0 - ay, y0 + ys * hsu(7) / 2 + 20 - ax)
            ' The buf(9) labels are centred at x0±hsu(9)/2, which assumes that each middle span is
            ' buf(9) wide, as the symmetric check implies.
            Moji = buf(9)
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 - ys * hsu(9) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + ys * hsu(9) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)
            '* * * * * * * * * * * *  PCスペース * * * * * *
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 7, _
                                       x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 27)

            ' These are the right-hand ticks, mirroring the left ones: hsu(6) and hsu(6)+hsu(8) in
            ' from the right bottom-width edge.
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * hsu(6) + ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * hsu(6) + ay, y0 + ys * hsu(7) / 2 + 20 - ax)

            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * hsu(6) - ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * hsu(6) - ay, y0 + ys * hsu(7) / 2 + 20 - ax)

            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 7, _
                                       x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 27)

            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)) + ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)) + ay, y0 + ys * hsu(7) / 2 + 20 - ax)

            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)) - ay, y0 + ys * hsu(7) / 2 + 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                       x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)) - ay, y0 + ys * hsu(7) / 2 + 20 - ax)
        Else

            ' When the chain is not symmetric, it is drawn only if all three values are positive,
            ' and without a centre tick. For example, buf(10)=1000 with 100, 250 and 300 gives
            ' 1300≠1000. The middle gap then runs from 350 in from the left to 350 in from the
            ' right and carries a single buf(9) label.
            If buf(6) > 0 And buf(8) > 0 And buf(9) > 0 Then

                '* * * * * * * * * * * *  PCスペース * * * * * *
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 7, _
                                           x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 27)

                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 - ys * hsu(10) / 2 + ys * hsu(6) + ay, y0 + ys * hsu(7) / 2 + 20 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 - ys * hsu(10) / 2 + ys * hsu(6) + ay, y0 + ys * hsu(7) / 2 + 20 - ax)

                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 - ys * hsu(10) / 2 + ys * hsu(6) - ay, y0 + ys * hsu(7) / 2 + 20 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 - ys * hsu(10) / 2 + ys * hsu(6) - ay, y0 + ys * hsu(7) / 2 + 20 - ax)

                ' The end-span and second-span labels are placed exactly as in the symmetric
                ' branch.
                Moji = Format(buf(6), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 - ys * hsu(10) / 2 + ys * hsu(6) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)

                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 + ys * hsu(10) / 2 - ys * hsu(6) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)

                '* * * * * * * * * * * *  PC間隔 * * * * * * *
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 7, _
                                           x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 27)

                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)) + ay, y0 + ys * hsu(7) / 2 + 20 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)) + ay, y0 + ys * hsu(7) / 2 + 20 - ax)

                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)) - ay, y0 + ys * hsu(7) / 2 + 20 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 - ys * hsu(10) / 2 + ys * (hsu(6) + hsu(8)) - ay, y0 + ys * hsu(7) / 2 + 20 - ax)
                Moji = buf(8)
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 - ys * hsu(10) / 2 + ys * hsu(6) + ys * hsu(8) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 + ys * hsu(10) / 2 - ys * hsu(6) - ys * hsu(8) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)

                '* * * * * * * * * * * *  PC間隔 * * * * * * *
                '* * * * * * * * * * * *  PCスペース * * * * * *
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 7, _
                                           x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 27)

                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * hsu(6) + ay, y0 + ys * hsu(7) / 2 + 20 + ax)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * hsu(6) + ay, y0 + ys * hsu(7) / 2 + 20 - ax)

                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * hsu(6) - ay, y0 + ys * hsu(7) / 2 + 20 + ax)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * hsu(6), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * hsu(6) - ay, y0 + ys * hsu(7) / 2 + 20 - ax)
                ' There is no centre tick here, so buf(9) is printed once, centred on x0, across
                ' the whole middle gap.
                Moji = buf(9)
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 + 20 - ccc * 20)

                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 7, _
                                           x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 27)

                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)) + ay, y0 + ys * hsu(7) / 2 + 20 + ax)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)) + ay, y0 + ys * hsu(7) / 2 + 20 - ax)

                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)) - ay, y0 + ys * hsu(7) / 2 + 20 + ax)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)), y0 + ys * hsu(7) / 2 + 20, _
                                           x0 + ys * hsu(10) / 2 - ys * (hsu(6) + hsu(8)) - ay, y0 + ys * hsu(7) / 2 + 20 - ax)
            End If
        End If

        '************************************ Toe Begin **************************************
        '* * * * * * * * * * * *  橋台の厚さ * * * * * * *
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 7, x0 - ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 47)
        ' The extension lines rise from 7 to 47 pixels above the top edge at the two top-width
        ' edges, ±hsu(0)/2. They frame both upper dimension lines.
        Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 7, x0 + ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 47)
        ' The top chain, 20 pixels above the top edge, is drawn only when buf(1) and buf(2) are
        ' both positive. Ticks at ±hsu(1)/2 set off a centre span of buf(1). For example,
        ' buf(1)=600 puts the ticks ys*20 pixels either side of x0.
        If buf(1) > 0 And buf(2) > 0 Then
            '* * * * * * * * * * * *  突出し * * * * * * *
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                       x0 + ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 20)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                   x0 - ys * hsu(0) / 2 + ay, y0 - ys * hsu(7) / 2 - 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                       x0 - ys * hsu(0) / 2 + ay, y0 - ys * hsu(7) / 2 - 20 - ax)

            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                   x0 + ys * hsu(0) / 2 - ay, y0 - ys * hsu(7) / 2 - 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                       x0 + ys * hsu(0) / 2 - ay, y0 - ys * hsu(7) / 2 - 20 - ax)
            '* * * * * * * * * * * * 遊間 * * * * * * * *
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 7, _
                                       x0 - ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 27)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                   x0 - ys * hsu(1) / 2 + ay, y0 - ys * hsu(7) / 2 - 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                       x0 - ys * hsu(1) / 2 + ay, y0 - ys * hsu(7) / 2 - 20 - ax)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                       x0 - ys * hsu(1) / 2 - ay, y0 - ys * hsu(7) / 2 - 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                       x0 - ys * hsu(1) / 2 - ay, y0 - ys * hsu(7) / 2 - 20 - ax)

            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 7, _
                                       x0 + ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 27)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                       x0 + ys * hsu(1) / 2 + ay, y0 - ys * hsu(7) / 2 - 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                       x0 + ys * hsu(1) / 2 + ay, y0 - ys * hsu(7) / 2 - 20 - ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                       x0 + ys * hsu(1) / 2 - ay, y0 - ys * hsu(7) / 2 - 20 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(1) / 2, y0 - ys * hsu(7) / 2 - 20, _
                                       x0 + ys * hsu(1) / 2 - ay, y0 - ys * hsu(7) / 2 - 20 - ax)
            ' buf(1) is centred on x0. buf(2) is centred in each outer span, half of hsu(2) in
            ' from each top-width edge.
            Moji = Format(buf(1), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 - (Longes / 2) * ccc * 10, y0 - ys * hsu(7) / 2 - 20 - ccc * 20)
            Moji = Format(buf(2), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 - ys * hsu(0) / 2 + ys * hsu(2) / 2 - (Longes / 2) * ccc * 10, y0 - ys * hsu(7) / 2 - 20 - ccc * 20)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + ys * hsu(0) / 2 - ys * hsu(2) / 2 - (Longes / 2) * ccc * 10, y0 - ys * hsu(7) / 2 - 20 - ccc * 20)
        End If
        '**和長***************************************************************************************
        Moji = Format(buf(0), "##0")
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                         x0 - (Longes / 2) * ccc * 10, y0 - ys * hsu(7) / 2 - 40 - ccc * 20)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 40, x0 + ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 40)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 40, _
                               x0 - ys * hsu(0) / 2 + ay, y0 - ys * hsu(7) / 2 - 40 + ax)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 40, _
                                   x0 - ys * hsu(0) / 2 + ay, y0 - ys * hsu(7) / 2 - 40 - ax)

        Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 40, _
                               x0 + ys * hsu(0) / 2 - ay, y0 - ys * hsu(7) / 2 - 40 + ax)
        Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2, y0 - ys * hsu(7) / 2 - 40, _
                                   x0 + ys * hsu(0) / 2 - ay, y0 - ys * hsu(7) / 2 - 40 - ax)
        '* * * * * * * * * * * * * * * * * * * * * * * *

        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 7, y0 + ys * hsu(7) / 2, x0 - ys * hsu(10) / 2 - 47, y0 + ys * hsu(7) / 2)
        ' The left height dimensions use extension lines at the bottom edge (from the bottom-width
        ' edge) and at the top edge (from the top-width edge). Both lines end 47 pixels left of
        ' the bottom-width edge, so they reach the vertical lines placed 20 and 40 pixels out.
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 - 7, y0 - ys * hsu(7) / 2, x0 - ys * hsu(10) / 2 - 47, y0 - ys * hsu(7) / 2)

        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 - ys * hsu(7) / 2, x0 - ys * hsu(10) / 2 - 20, y0 + ys * hsu(7) / 2)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 - ys * hsu(7) / 2, _
                               x0 - ys * hsu(10) / 2 - 20 + ax, y0 - ys * hsu(7) / 2 + ay)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 - ys * hsu(7) / 2, _
                                   x0 - ys * hsu(10) / 2 - 20 - ax, y0 - ys * hsu(7) / 2 + ay)

        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 + ys * hsu(7) / 2, _
                               x0 - ys * hsu(10) / 2 - 20 + ax, y0 + ys * hsu(7) / 2 - ay)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 + ys * hsu(7) / 2, _
                                   x0 - ys * hsu(10) / 2 - 20 - ax, y0 + ys * hsu(7) / 2 - ay)

        ' The outer vertical line, 40 pixels out, also spans the full height and carries the
        ' buf(7) label.
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 40, y0 - ys * hsu(7) / 2, x0 - ys * hsu(10) / 2 - 40, y0 + ys * hsu(7) / 2)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 40, y0 - ys * hsu(7) / 2, _
                               x0 - ys * hsu(10) / 2 - 40 + ax, y0 - ys * hsu(7) / 2 + ay)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 40, y0 - ys * hsu(7) / 2, _
                                   x0 - ys * hsu(10) / 2 - 40 - ax, y0 - ys * hsu(7) / 2 + ay)

        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 40, y0 + ys * hsu(7) / 2, _
                               x0 - ys * hsu(10) / 2 - 40 + ax, y0 + ys * hsu(7) / 2 - ay)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 40, y0 + ys * hsu(7) / 2, _
                                   x0 - ys * hsu(10) / 2 - 40 - ax, y0 + ys * hsu(7) / 2 - ay)

        '* * * * * * * * * * * * * * * * * * * * * * * *
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 7, y0 + ys * hsu(7) / 2 - ys * hsu(5), x0 - ys * hsu(10) / 2 - 27, y0 + ys * hsu(7) / 2 - ys * hsu(5))

        ' The tick where the straight lower side ends (hsu(5) above the bottom) gets arrowheads
        ' both up and down, because two spans meet there.
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 + ys * hsu(7) / 2 - ys * hsu(5), _
                               x0 - ys * hsu(10) / 2 - 20 + ax, y0 + ys * hsu(7) / 2 - ys * hsu(5) + ay)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 + ys * hsu(7) / 2 - ys * hsu(5), _
                                   x0 - ys * hsu(10) / 2 - 20 - ax, y0 + ys * hsu(7) / 2 - ys * hsu(5) + ay)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 + ys * hsu(7) / 2 - ys * hsu(5), _
                                   x0 - ys * hsu(10) / 2 - 20 + ax, y0 + ys * hsu(7) / 2 - ys * hsu(5) - ay)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 + ys * hsu(7) / 2 - ys * hsu(5), _
                                   x0 - ys * hsu(10) / 2 - 20 - ax, y0 + ys * hsu(7) / 2 - ys * hsu(5) - ay)

        ' The tick hsu(3) below the top edge starts from the top-width edge, since the upper part
        ' of the side follows the wider top.
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 - 7, y0 - ys * hsu(7) / 2 + ys * hsu(3), x0 - ys * hsu(10) / 2 - 27, y0 - ys * hsu(7) / 2 + ys * hsu(3))

        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 - ys * hsu(7) / 2 + ys * hsu(3), _
                               x0 - ys * hsu(10) / 2 - 20 + ax, y0 - ys * hsu(7) / 2 + ys * hsu(3) + ay)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 - ys * hsu(7) / 2 + ys * hsu(3), _
                                   x0 - ys * hsu(10) / 2 - 20 - ax, y0 - ys * hsu(7) / 2 + ys * hsu(3) + ay)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 - ys * hsu(7) / 2 + ys * hsu(3), _
                                   x0 - ys * hsu(10) / 2 - 20 + ax, y0 - ys * hsu(7) / 2 + ys * hsu(3) - ay)
        Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2 - 20, y0 - ys * hsu(7) / 2 + ys * hsu(3), _
                                   x0 - ys * hsu(10) / 2 - 20 - ax, y0 - ys * hsu(7) / 2 + ys * hsu(3) - ay)

        ' buf(7) is right-aligned against the outer vertical line: the estimated text width
        ' Longes*ccc*10, plus 2 pixels, is subtracted. For example, "900" starts about 18 pixels
        ' left of the line. ccc*10 centres it on y0.
        Moji = Format(buf(7), "##0")
        Longes = Len(Moji)
        Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                         x0 - ys * hsu(10) / 2 - 40 - Longes * ccc * 10 - 2, y0 - ccc * 10)

        ' buf(3), buf(4) and buf(5) are written just right of the inner vertical line, at the
        ' middle of their spans. buf(3) is measured from the top, buf(4) sits below it, and buf(5)
        ' is measured up from the bottom.
        Moji = Format(buf(3), "##0")
        Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                         x0 - ys * hsu(10) / 2 - 20 + 2, y0 - ys * hsu(7) / 2 + ys * hsu(3) / 2 - ccc * 10)

        Moji = Format(buf(4), "##0")
        Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                         x0 - ys * hsu(10) / 2 - 20 + 2, y0 - ys * hsu(7) / 2 + ys * hsu(3) + ys * hsu(4) / 2 - ccc * 10)

        Moji = Format(buf(5), "##0")
        Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                         x0 - ys * hsu(10) / 2 - 20 + 2, y0 + ys * hsu(7) / 2 - ys * hsu(5) / 2 - ccc * 10)
        '*******************************************************
        If buf(18) > 0 And buf(19) > 0 And buf(20) > 0 Then
            ' The right height chain is drawn only when buf(18), buf(19) and buf(20) are all
            ' positive. Its extension lines and its vertical line sit 40 pixels right of the
            ' bottom-width edge.
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 7, y0 + ys * hsu(7) / 2, x0 + ys * hsu(10) / 2 + 47, y0 + ys * hsu(7) / 2)

            ' The top extension line starts at the top-width edge, so it clears the wider top
            ' before reaching the vertical line.
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2 + 7, y0 - ys * hsu(7) / 2, x0 + ys * hsu(10) / 2 + 47, y0 - ys * hsu(7) / 2)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2, _
                                       x0 + ys * hsu(10) / 2 + 40 + ax, y0 - ys * hsu(7) / 2 + ay)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2, _
                                       x0 + ys * hsu(10) / 2 + 40 - ax, y0 - ys * hsu(7) / 2 + ay)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2, _
                                       x0 + ys * hsu(10) / 2 + 40 + ax, y0 + ys * hsu(7) / 2 - ay)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2, _
                                       x0 + ys * hsu(10) / 2 + 40 - ax, y0 + ys * hsu(7) / 2 - ay)

            ' This is an exact sum check. When buf(18)+buf(19)+buf(20) equals buf(7), for example
            ' 200+500+200=900, three spans fill the height and only two inner ticks are needed.
            ' Otherwise a fourth span, buf(21), is shown between buf(19) and buf(20).
            If buf(18) + buf(19) + buf(20) = buf(7) Then
                '*****************************
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2 + 7, y0 - ys * hsu(7) / 2 + ys * hsu(18), _
                                           x0 + ys * hsu(10) / 2 + 47, y0 - ys * hsu(7) / 2 + ys * hsu(18))

                ' Each inner tick gets arrowheads facing up and down, with ax across and ay along
                ' the vertical line.
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * hsu(18), _
                                           x0 + ys * hsu(10) / 2 + 40 + ax, y0 - ys * hsu(7) / 2 + ys * hsu(18) + ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * hsu(18), _
                                           x0 + ys * hsu(10) / 2 + 40 - ax, y0 - ys * hsu(7) / 2 + ys * hsu(18) + ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * hsu(18), _
                                           x0 + ys * hsu(10) / 2 + 40 + ax, y0 - ys * hsu(7) / 2 + ys * hsu(18) - ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * hsu(18), _
                                           x0 + ys * hsu(10) / 2 + 40 - ax, y0 - ys * hsu(7) / 2 + ys * hsu(18) - ay)

                '*****************************
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 7, y0 + ys * hsu(7) / 2 - ys * hsu(20), _
                                           x0 + ys * hsu(10) / 2 + 47, y0 + ys * hsu(7) / 2 - ys * hsu(20))

                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2 - ys * hsu(20), _
                                           x0 + ys * hsu(10) / 2 + 40 + ax, y0 + ys * hsu(7) / 2 - ys * hsu(20) + ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2 - ys * hsu(20), _
                                           x0 + ys * hsu(10) / 2 + 40 - ax, y0 + ys * hsu(7) / 2 - ys * hsu(20) + ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2 - ys * hsu(20), _
                                           x0 + ys * hsu(10) / 2 + 40 + ax, y0 + ys * hsu(7) / 2 - ys * hsu(20) - ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2 - ys * hsu(20), _
                                           x0 + ys * hsu(10) / 2 + 40 - ax, y0 + ys * hsu(7) / 2 - ys * hsu(20) - ay)

                ' The labels sit 2 pixels right of the vertical line, centred in their spans.
                ' buf(18) is measured from the top, buf(19) below it, and buf(20) up from the
                ' bottom.
                Moji = Format(buf(18), "##0")
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 + ys * hsu(10) / 2 + 42, y0 - ys * hsu(7) / 2 + ys * hsu(18) / 2 - ccc * 10)

                Moji = Format(buf(19), "##0")
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 + ys * hsu(10) / 2 + 42, y0 - ys * hsu(7) / 2 + ys * hsu(18) + ys * hsu(19) / 2 - ccc * 10)

                Moji = Format(buf(20), "##0")
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 + ys * hsu(10) / 2 + 42, y0 + ys * hsu(7) / 2 - ys * hsu(20) / 2 - ccc * 10)

            Else
                '*****************************
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2 + 7, y0 - ys * hsu(7) / 2 + ys * hsu(18), _
                                           x0 + ys * hsu(10) / 2 + 47, y0 - ys * hsu(7) / 2 + ys * hsu(18))

                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * hsu(18), _
                                           x0 + ys * hsu(10) / 2 + 40 + ax, y0 - ys * hsu(7) / 2 + ys * hsu(18) + ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * hsu(18), _
                                           x0 + ys * hsu(10) / 2 + 40 - ax, y0 - ys * hsu(7) / 2 + ys * hsu(18) + ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * hsu(18), _
                                           x0 + ys * hsu(10) / 2 + 40 + ax, y0 - ys * hsu(7) / 2 + ys * hsu(18) - ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * hsu(18), _
                                           x0 + ys * hsu(10) / 2 + 40 - ax, y0 - ys * hsu(7) / 2 + ys * hsu(18) - ay)

                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 7, y0 + ys * hsu(7) / 2 - ys * hsu(20), _
                                           x0 + ys * hsu(10) / 2 + 47, y0 + ys * hsu(7) / 2 - ys * hsu(20))

                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2 - ys * hsu(20), _
                                           x0 + ys * hsu(10) / 2 + 40 + ax, y0 + ys * hsu(7) / 2 - ys * hsu(20) + ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2 - ys * hsu(20), _
                                           x0 + ys * hsu(10) / 2 + 40 - ax, y0 + ys * hsu(7) / 2 - ys * hsu(20) + ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2 - ys * hsu(20), _
                                           x0 + ys * hsu(10) / 2 + 40 + ax, y0 + ys * hsu(7) / 2 - ys * hsu(20) - ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 + ys * hsu(7) / 2 - ys * hsu(20), _
                                           x0 + ys * hsu(10) / 2 + 40 - ax, y0 + ys * hsu(7) / 2 - ys * hsu(20) - ay)

                ' This extra tick, at buf(18)+buf(19) below the top, closes the buf(19) span. The
                ' rest of the height down to buf(20) is left for buf(21).
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2 + 7, y0 - ys * hsu(7) / 2 + ys * (hsu(18) + hsu(19)), _
                                           x0 + ys * hsu(10) / 2 + 47, y0 - ys * hsu(7) / 2 + ys * (hsu(18) + hsu(19)))


                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * (hsu(18) + hsu(19)), _
                                           x0 + ys * hsu(10) / 2 + 40 + ax, y0 - ys * hsu(7) / 2 + ys * (hsu(18) + hsu(19)) + ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * (hsu(18) + hsu(19)), _
                                           x0 + ys * hsu(10) / 2 + 40 - ax, y0 - ys * hsu(7) / 2 + ys * (hsu(18) + hsu(19)) + ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * (hsu(18) + hsu(19)), _
                                           x0 + ys * hsu(10) / 2 + 40 + ax, y0 - ys * hsu(7) / 2 + ys * (hsu(18) + hsu(19)) - ay)
                Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2 + 40, y0 - ys * hsu(7) / 2 + ys * (hsu(18) + hsu(19)), _
                                           x0 + ys * hsu(10) / 2 + 40 - ax, y0 - ys * hsu(7) / 2 + ys * (hsu(18) + hsu(19)) - ay)
                Moji = Format(buf(18), "##0")
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 + ys * hsu(10) / 2 + 42, y0 - ys * hsu(7) / 2 + ys * hsu(18) / 2 - ccc * 10)

                Moji = Format(buf(19), "##0")
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 + ys * hsu(10) / 2 + 42, y0 - ys * hsu(7) / 2 + ys * hsu(18) + ys * hsu(19) / 2 - ccc * 10)

                Moji = Format(buf(20), "##0")
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 + ys * hsu(10) / 2 + 42, y0 + ys * hsu(7) / 2 - ys * hsu(20) / 2 - ccc * 10)

                ' buf(21) is printed just above the buf(20) span. It is not part of the
                ' positive-value check, so a zero is shown as "0".
                Moji = Format(buf(21), "##0")
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 + ys * hsu(10) / 2 + 42, y0 + ys * hsu(7) / 2 - ys * hsu(20) - ys * hsu(21) / 2 - ccc * 10)
            End If
        End If
        '********************
        If buf(11) > 0 And buf(12) > 0 Then
            ' The void width line is drawn only when buf(11) and buf(12) are positive. It lies 7
            ' pixels above the wall foot (hsu(11)+hsu(12) up). In full view it spans both sides,
            ' extending 17 pixels past the top-width edges. In split view it starts at x0 with an
            ' arrowhead there, and the left half comes from the Horo_T block further down.
            If ss1 = 0 Then
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 - 17, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                                           x0 + ys * hsu(0) / 2 + 17, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7)
            Else
                Pic_bm.DrawLine(Pens.White, x0, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                                           x0 + ys * hsu(0) / 2 + 17, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7)
                Pic_bm.DrawLine(Pens.White, x0, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                     x0 + ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, x0, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                    x0 + ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ax)
            End If
            If ss1 = 0 Then
                ' In full view, the left end of this line carries an arrowhead at the bottom-width
                ' edge. In split view that edge belongs to the Horo_T half.
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                            x0 - ys * hsu(10) / 2 - ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                    x0 - ys * hsu(10) / 2 - ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ax)
            End If
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                                   x0 + ys * hsu(10) / 2 + ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                                   x0 + ys * hsu(10) / 2 + ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ax)

            If ss1 = 0 Then
                ' Vertical extension lines rise at the bottom-width edges from 7 pixels above the
                ' end of the straight lower side to 6 pixels past the width line. They mark where
                ' the chain's end spans start.
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 - ys * hsu(5) - 7, _
                                       x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 13)
            End If
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 - ys * hsu(5) - 7, _
                                   x0 + ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 13)
            If ss1 = 0 Then
                ' Arrowheads at the top-width edges mark the outer ends of the web spans.
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                                           x0 - ys * hsu(0) / 2 + ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                                            x0 - ys * hsu(0) / 2 + ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ax)
            End If
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                                       x0 + ys * hsu(0) / 2 - ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                                       x0 + ys * hsu(0) / 2 - ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ax)
            If ss1 = 0 Then
                ' The inner wall on the left gets arrowheads both ways, because the web span and
                ' the void span meet there. It is drawn only in full view.
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 + ys * hsu(13), y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                           x0 - ys * hsu(0) / 2 + ys * hsu(13) + ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 + ys * hsu(13), y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                           x0 - ys * hsu(0) / 2 + ys * hsu(13) + ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 + ys * hsu(13), y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                           x0 - ys * hsu(0) / 2 + ys * hsu(13) - ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 + ys * hsu(13), y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                           x0 - ys * hsu(0) / 2 + ys * hsu(13) - ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ax)

            End If
            ' The right inner wall, at hsu(13) inside the right top-width edge, is marked in both
            ' views.
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2 - ys * hsu(13), y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                       x0 + ys * hsu(0) / 2 - ys * hsu(13) + ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2 - ys * hsu(13), y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                       x0 + ys * hsu(0) / 2 - ys * hsu(13) + ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2 - ys * hsu(13), y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                       x0 + ys * hsu(0) / 2 - ys * hsu(13) - ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 + ax)
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2 - ys * hsu(13), y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7, _
                       x0 + ys * hsu(0) / 2 - ys * hsu(13) - ay, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ax)

            ' In full view the void width buf(17) is centred on x0. In split view the label shows
            ' half of it, centred at x0+hsu(17)/4, the middle of the right half. For example,
            ' buf(17)=600 prints "300" at x0+ys*10.
            If ss1 = 0 Then
                '***********************************************************
                Moji = Format(buf(17), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ccc * 20)
            Else
                Moji = Format(buf(17) / 2, "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 + ys * hsu(17) / 4 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ccc * 20)
            End If

            ' buf(13) is centred over each web, hsu(13)/2 inside the top-width edge. The left copy
            ' is drawn only in full view.
            Moji = Format(buf(13), "##0")
            Longes = Len(Moji)
            If ss1 = 0 Then
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 - ys * hsu(0) / 2 + ys * hsu(13) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ccc * 20)
            End If
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + ys * hsu(0) / 2 - ys * hsu(13) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ccc * 20)

            ' buf(4) is centred hsu(4)/2 inside each bottom-width edge on the same line. The left
            ' copy is drawn only in full view.
            Moji = Format(buf(4), "##0")
            Longes = Len(Moji)
            If ss1 = 0 Then
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 - ys * hsu(10) / 2 + ys * hsu(4) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ccc * 20)
            End If
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + ys * hsu(10) / 2 - ys * hsu(4) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - 7 - ccc * 20)

            '**************************************************規制縞の検討
            '***********************************
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2, x0 + 27, y0 + ys * hsu(7) / 2)

            Pic_bm.DrawLine(Pens.White, x0 + 7, y0 + ys * hsu(7) / 2 - ys * hsu(11), x0 + 33, y0 + ys * hsu(7) / 2 - ys * hsu(11))
            '*****************************************************************
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2 - ys * hsu(13) - 7, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)), x0 + 20, _
               y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)))

            ' Extension lines run from 7 pixels inside the right inner wall to 20 pixels right of
            ' centre, at the wall foot (the line above) and at the wall top, hsu(15)+hsu(16) below
            ' the top edge.
            Pic_bm.DrawLine(Pens.White, x0 + ys * hsu(0) / 2 - ys * hsu(13) - 7, y0 - ys * hsu(7) / 2 + ys * (hsu(15) + hsu(16)), x0 + 20, _
               y0 - ys * hsu(7) / 2 + ys * (hsu(15) + hsu(16)))

            '***********************************************************
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2, x0 + 27 + ax, y0 - ys * hsu(7) / 2 + ay)
            ' The end arrowheads have their tips at the top and bottom edges of the section.
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2, x0 + 27 - ax, y0 - ys * hsu(7) / 2 + ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 + ys * hsu(7) / 2, x0 + 27 + ax, y0 + ys * hsu(7) / 2 - ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 + ys * hsu(7) / 2, x0 + 27 - ax, y0 + ys * hsu(7) / 2 - ay)

            ' Each inner breakpoint gets arrowheads both ways: the ceiling (hsu(16) below the
            ' top), the V point, the wall foot and the wall top.
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2 + ys * hsu(16), _
                           x0 + 27 + ax, y0 - ys * hsu(7) / 2 + ys * hsu(16) + ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2 + ys * hsu(16), _
                           x0 + 27 - ax, y0 - ys * hsu(7) / 2 + ys * hsu(16) + ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2 + ys * hsu(16), _
                           x0 + 27 + ax, y0 - ys * hsu(7) / 2 + ys * hsu(16) - ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2 + ys * hsu(16), _
                           x0 + 27 - ax, y0 - ys * hsu(7) / 2 + ys * hsu(16) - ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 + ys * hsu(7) / 2 - ys * hsu(11), _
                           x0 + 27 + ax, y0 + ys * hsu(7) / 2 - ys * hsu(11) + ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 + ys * hsu(7) / 2 - ys * hsu(11), _
                           x0 + 27 - ax, y0 + ys * hsu(7) / 2 - ys * hsu(11) + ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 + ys * hsu(7) / 2 - ys * hsu(11), _
                           x0 + 27 + ax, y0 + ys * hsu(7) / 2 - ys * hsu(11) - ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 + ys * hsu(7) / 2 - ys * hsu(11), _
                           x0 + 27 - ax, y0 + ys * hsu(7) / 2 - ys * hsu(11) - ay)

            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)), _
                           x0 + 27 + ax, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) + ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)), _
                           x0 + 27 - ax, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) + ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)), _
                           x0 + 27 + ax, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)), _
                           x0 + 27 - ax, y0 + ys * hsu(7) / 2 - ys * (hsu(11) + hsu(12)) - ay)

            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2 + ys * (hsu(15) + hsu(16)), _
                           x0 + 27 + ax, y0 - ys * hsu(7) / 2 + ys * (hsu(15) + hsu(16)) + ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2 + ys * (hsu(15) + hsu(16)), _
                           x0 + 27 - ax, y0 - ys * hsu(7) / 2 + ys * (hsu(15) + hsu(16)) + ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2 + ys * (hsu(15) + hsu(16)), _
                           x0 + 27 + ax, y0 - ys * hsu(7) / 2 + ys * (hsu(15) + hsu(16)) - ay)
            Pic_bm.DrawLine(Pens.White, x0 + 27, y0 - ys * hsu(7) / 2 + ys * (hsu(15) + hsu(16)), _
                           x0 + 27 - ax, y0 - ys * hsu(7) / 2 + ys * (hsu(15) + hsu(16)) - ay)

            ' The five void heights are written 2 pixels right of the line, at their span
            ' midpoints: 11 at the bottom, 12 above it, then 16, 15 and 14 going down from the
            ' top. buf(14) is the record's stored value; the derived PC(14) applies only to
            ' Horo_T.
            Moji = Format(buf(11), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + 27 + 2, y0 + ys * hsu(7) / 2 - ys * hsu(11) / 2 - ccc * 10)

            Moji = Format(buf(12), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + 27 + 2, y0 + ys * hsu(7) / 2 - ys * hsu(11) - ys * hsu(12) / 2 - ccc * 10)

            Moji = Format(buf(14), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + 27 + 2, y0 - ys * hsu(7) / 2 + ys * hsu(16) + ys * hsu(15) + ys * hsu(14) / 2 - ccc * 10)

            Moji = Format(buf(15), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + 27 + 2, y0 - ys * hsu(7) / 2 + ys * hsu(16) + ys * hsu(15) / 2 - ccc * 10)

            Moji = Format(buf(16), "##0")
            Longes = Len(Moji)
            Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 + 27 + 2, y0 - ys * hsu(7) / 2 + ys * hsu(16) / 2 - ccc * 10)

        End If
        ' In split view, the left half repeats the void dimensions with Horo_T values. Depths use
        ' bsu, but the outer positions use the selected record's hsu(0), hsu(7) and hsu(10), so
        ' they line up with the shared outline. The labels print the raw ref values.
        If ss1 <> 0 Then
            '************************************************
            If ref(11) > 0 And ref(12) > 0 Then
                ' The half-width line runs from 17 pixels past the left top-width edge to the
                ' centre line, 7 pixels above the Horo_T wall foot.
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 - 17, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                                           x0, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                            x0 - ys * hsu(10) / 2 - ay, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(10) / 2, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                    x0 - ys * hsu(10) / 2 - ay, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 - ax)

                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                               x0 - ys * hsu(0) / 2 + ay, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                                       x0 - ys * hsu(0) / 2 + ay, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 - ax)

                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 + ys * bsu(13), y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                           x0 - ys * hsu(0) / 2 + ys * bsu(13) + ay, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 + ys * bsu(13), y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                           x0 - ys * hsu(0) / 2 + ys * bsu(13) + ay, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 - ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 + ys * bsu(13), y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                           x0 - ys * hsu(0) / 2 + ys * bsu(13) - ay, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 + ys * bsu(13), y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                           x0 - ys * hsu(0) / 2 + ys * bsu(13) - ay, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 - ax)

                ' The arrowhead at x0 meets the right half's arrowhead there, so the two
                ' half-widths read as one dimension split at the centre.
                Pic_bm.DrawLine(Pens.White, x0, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                           x0 - ay, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 + ax)
                Pic_bm.DrawLine(Pens.White, x0, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7, _
                           x0 - ay, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 - ax)
                '**************************************************************
                Moji = Format(ref(17) / 2, "##0")
                ' ref(17)/2 is centred at x0-hsu(17)/4, mirroring the right-hand label. The offset
                ' is taken from the selected record's hsu(17), while the printed value comes from
                ' ref.
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 - ys * hsu(17) / 4 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 - ccc * 20)
                ' ref(13) is centred over the left web, bsu(13)/2 inside the left top-width edge.
                Moji = Format(ref(13), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                     x0 - ys * hsu(0) / 2 + ys * bsu(13) / 2 - (Longes / 2) * ccc * 10, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - 7 - ccc * 20)

                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2, x0 - 27, y0 + ys * hsu(7) / 2)

                Pic_bm.DrawLine(Pens.White, x0 - 7, y0 + ys * hsu(7) / 2 - ys * bsu(11), x0 - 33, y0 + ys * hsu(7) / 2 - ys * bsu(11))

                ' Extension lines run from 7 pixels inside the left Horo_T wall to 20 pixels left
                ' of centre, at the Horo_T wall foot and wall top.
                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 + ys * bsu(13) + 7, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)), x0 - 20, _
                   y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)))

                Pic_bm.DrawLine(Pens.White, x0 - ys * hsu(0) / 2 + ys * bsu(13) + 7, y0 - ys * hsu(7) / 2 + ys * (bsu(15) + bsu(16)), x0 - 20, _
                   y0 - ys * hsu(7) / 2 + ys * (bsu(15) + bsu(16)))

                '************************************************
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2, x0 - 27 + ax, y0 - ys * hsu(7) / 2 + ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2, x0 - 27 - ax, y0 - ys * hsu(7) / 2 + ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 + ys * hsu(7) / 2, x0 - 27 + ax, y0 + ys * hsu(7) / 2 - ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 + ys * hsu(7) / 2, x0 - 27 - ax, y0 + ys * hsu(7) / 2 - ay)
                '*****************************************************************************
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2 + ys * bsu(16), x0 - 27 + ax, y0 - ys * hsu(7) / 2 + ys * bsu(16) + ay)
                ' Each Horo_T breakpoint gets double arrowheads, at the same four levels as on the
                ' right but from the bsu values.
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2 + ys * bsu(16), x0 - 27 - ax, y0 - ys * hsu(7) / 2 + ys * bsu(16) + ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2 + ys * bsu(16), x0 - 27 + ax, y0 - ys * hsu(7) / 2 + ys * bsu(16) - ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2 + ys * bsu(16), x0 - 27 - ax, y0 - ys * hsu(7) / 2 + ys * bsu(16) - ay)

                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 + ys * hsu(7) / 2 - ys * bsu(11), x0 - 27 + ax, y0 + ys * hsu(7) / 2 - ys * bsu(11) + ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 + ys * hsu(7) / 2 - ys * bsu(11), x0 - 27 - ax, y0 + ys * hsu(7) / 2 - ys * bsu(11) + ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 + ys * hsu(7) / 2 - ys * bsu(11), x0 - 27 + ax, y0 + ys * hsu(7) / 2 - ys * bsu(11) - ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 + ys * hsu(7) / 2 - ys * bsu(11), x0 - 27 - ax, y0 + ys * hsu(7) / 2 - ys * bsu(11) - ay)

                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)), x0 - 27 + ax, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) + ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)), x0 - 27 - ax, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) + ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)), x0 - 27 + ax, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)), x0 - 27 - ax, y0 + ys * hsu(7) / 2 - ys * (bsu(11) + bsu(12)) - ay)

                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2 + ys * (bsu(15) + bsu(16)), x0 - 27 + ax, y0 - ys * hsu(7) / 2 + ys * (bsu(15) + bsu(16)) + ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2 + ys * (bsu(15) + bsu(16)), x0 - 27 - ax, y0 - ys * hsu(7) / 2 + ys * (bsu(15) + bsu(16)) + ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2 + ys * (bsu(15) + bsu(16)), x0 - 27 + ax, y0 - ys * hsu(7) / 2 + ys * (bsu(15) + bsu(16)) - ay)
                Pic_bm.DrawLine(Pens.White, x0 - 27, y0 - ys * hsu(7) / 2 + ys * (bsu(15) + bsu(16)), x0 - 27 - ax, y0 - ys * hsu(7) / 2 + ys * (bsu(15) + bsu(16)) - ay)

                ' These labels are right-aligned against the left vertical line, using the
                ' estimated width Longes*ccc*10 plus 2 pixels, so the text ends just before the
                ' line.
                Moji = Format(ref(11), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 - 27 - (Longes * ccc * 10) - 2, y0 + ys * hsu(7) / 2 - ys * bsu(11) / 2 - ccc * 10)

                Moji = Format(ref(12), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                             x0 - 27 - (Longes * ccc * 10) - 2, y0 + ys * hsu(7) / 2 - ys * bsu(11) - ys * bsu(12) / 2 - ccc * 10)

                Moji = Format(ref(14), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 - 27 - (Longes * ccc * 10) - 2, y0 - ys * hsu(7) / 2 + ys * bsu(16) + ys * bsu(15) + ys * bsu(14) / 2 - ccc * 10)

                Moji = Format(ref(15), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 - 27 - (Longes * ccc * 10) - 2, y0 - ys * hsu(7) / 2 + ys * bsu(16) + ys * bsu(15) / 2 - ccc * 10)

                Moji = Format(ref(16), "##0")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, ff1, Brushes.Cyan, _
                                 x0 - 27 - (Longes * ccc * 10) - 2, y0 - ys * hsu(7) / 2 + ys * bsu(16) / 2 - ccc * 10)
            End If


            '* * * * * * * * * * * * * * * * * * *
            Moji = "支"
            ' In split view, three characters are stacked in the bottom-left corner, one per row,
            ' 13 pixels apart. y0*2 is the client height, so the rows are 44, 31 and 18 pixels
            ' above the bottom.
            Pic_bm.DrawString(Moji, ff3, Brushes.White, 5, y0 * 2 - 26 - 13 - 5)

            Moji = "点"
            Pic_bm.DrawString(Moji, ff3, Brushes.White, 5, y0 * 2 - 26 - 5)

            Moji = "部"
            Pic_bm.DrawString(Moji, ff3, Brushes.White, 5, y0 * 2 - 13 - 5)

            Moji = "標"
            ' The second column uses the same rows, 23 pixels in from the right edge (x0*2 is the
            ' client width), and labels the right half.
            Pic_bm.DrawString(Moji, ff3, Brushes.White, x0 * 2 - 10 - 13, y0 * 2 - 26 - 13 - 5)

            Moji = "準"
            Pic_bm.DrawString(Moji, ff3, Brushes.White, x0 * 2 - 10 - 13, y0 * 2 - 26 - 5)

            Moji = "部"
            Pic_bm.DrawString(Moji, ff3, Brushes.White, x0 * 2 - 10 - 13, y0 * 2 - 13 - 5)
        End If
        ' Invalidate asks Pic_gm to repaint so that the new drawing appears. The fonts are
        ' disposed only after all drawing is finished.
        Pic_gm.Invalidate()
        ff1.Dispose()
        ff2.Dispose()
        ff3.Dispose()
    End Sub

#End Region

End Module
