' Renders a labelled cross-section of a left and a right curb into the off-screen Graphics Pic_bm,
' then asks the PictureBox to repaint. DrawTifuku works in one pass: it clears to black, draws the
' left curb from sw1, then mirrors the same geometry for the right curb from sw2, keeping a copy
' of the left coordinates in bxl. Hoso chooses between two kinds of outline: a hollow-girder
' outline with a pavement band placed by the sign of the flag, or a plain outline with two rulers.
' A thickness dimension is always drawn on the right curb. k then adds either a width label (0 or
' 1) or a cyan highlight band with its own thickness arrows on the side chosen by p (2);
' arrowheads use ax and ay, which this routine reads but never sets.
Partial Module Draw_PCData
    '***********************************************************************************************
    '　機能：地覆舗装厚の描画を行う
    '　引数：(IN)    k        :舗装種類
    '　　　：(IN)    p        :施工箇所
    '　　　：(IN)    sw1      :舗装有りフラグ
    '　　　：(IN)    sw2      :舗装有りフラグ
    '　　　：(IN)    Hoso     :ホロ桁間有りフラグ
    '　　　：(IN)    Pic_bm   :描画場所（メモリ空間）
    '　　　：(IN)    Pic_gm   :描画場所
    '　戻値：なし
    '***********************************************************************************************
    Public Sub DrawTifuku(ByVal k As Integer, ByVal p As Integer, ByVal sw1 As Integer, ByVal sw2 As Integer,
                          ByVal Hoso As Double, ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)
        Dim x As Single
        Dim y As Single
        ' Curb geometry shared by every branch: 0 is the x of the bottom corner nearest the
        ' picture edge, 1 the bottom width, 2 the height of the lower face, 3 the size of the
        ' 45-degree step, 4 the upper height, 5 the total height, 6 the y of the bottom line and 7
        ' the extra notch, which is nonzero only when the flag is negative.
        Dim bxs(7) As Single            '座標・寸法配列
        ' Anchor for captions and dimension lines; both values are recomputed before each use, and
        ' bxd(0) also marks where the pavement band ends.
        Dim bxd(1) As Single            '文字・寸法線位置
        Dim mozi As String
        Dim i As Integer
        Dim j As Integer
        Dim sw As Integer

        ' Created per call and disposed at the end; the 14-point font writes the vertical curb and
        ' girder captions, the 10-point one the cyan dimension texts.
        Dim myFont As New Font("ＭＳ Ｐゴシック", 14)           '文字種の設定
        Dim myFont2 As New Font("ＭＳ Ｐゴシック", 10)          '文字種の設定
        ' 舗装範囲指定方法 
        Dim nuribrush As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.ForwardDiagonal,
                Color.White)
        ' White hatch marks the curbs' pavement bands and cyan hatch the k = 2 highlight; with
        ' only a foreground colour given, the hatch gaps are black like the cleared background.
        Dim nuribrush2 As New System.Drawing.Drawing2D.HatchBrush(System.Drawing.Drawing2D.HatchStyle.ForwardDiagonal,
                Color.Cyan)


        ' Every call redraws the whole picture; black also works as an eraser later, because
        ' several black lines overpaint rectangle edges and only vanish against this background.
        Pic_bm.Clear(Color.Black)

        ' j keeps the work side from p for the k = 2 step; sw starts as the left curb flag and is
        ' switched to sw2 before the right curb is drawn.
        j = p
        sw = sw1
        ' Zero in UkehariPos labels the curbs as sea side and land side, any other value as left
        ' and right.
        If Blgdata.Kihon.UkehariPos = 0 Then
            mozi = "海側地覆"
        Else
            mozi = "左側地覆"
        End If


        '地覆部文字列描画***************************************************************************
        x = Pic_gm.ClientRectangle.Width / 4 - 40
        ' x is the centre of the left curb's bottom, a quarter of the width in from the left less
        ' 40 px, and y is the vertical middle of the picture.
        y = Pic_gm.ClientRectangle.Height / 2
        ' Hoso above zero takes the hollow-girder outlines, whose shape depends on the sign of sw;
        ' zero or less takes the plain outline in the Else branch whatever sw is.
        If Hoso > 0 Then                                        'ホロ桁有り
            If sw > 0 Then                                      '舗装有り
                ' Worked example: bxs(5) = 26.67 + 10 + 130 = 166.67, so the bottom line is y +
                ' 83.33 + 10 = y + 93.33; the 20 px band on top brings the highest edge to bxs(6)
                ' - 186.67, the same as in the zero and negative cases, which use 150 and drop the
                ' extra 10.
                bxs(1) = 46.666668
                bxs(2) = 26.666666
                bxs(3) = 10
                bxs(4) = 130
                bxs(5) = bxs(2) + bxs(3) + bxs(4)
                ' Halving the bottom width centres the bottom edge on x, so it runs from x - 23.33
                ' to x + 23.33.
                bxs(0) = x - bxs(1) / 2         '並び幅なので１／２
                bxs(6) = y + (bxs(2) + bxs(3) + bxs(4)) / 2 + 10
                bxs(7) = 0                              '支柱要素
                ' The outline is traced as one closed path: along the bottom, up the face toward
                ' the picture centre by bxs(2), 45 degrees outward by bxs(3), up to the top, back
                ' across the top and down the outer face; the top ends up bxs(1) + bxs(3) = 56.67
                ' wide.
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6), bxs(0) + bxs(1), bxs(6)) '定規
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6), bxs(0) + bxs(1), bxs(6) - bxs(2)) '定規（後)
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6) - bxs(2), bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(2) - bxs(3)) '定規（奥)(後)
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(2) - bxs(3), bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5)) '定規
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5), bxs(0), bxs(6) - bxs(5)) '定規
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6) - bxs(5), bxs(0), bxs(6)) '定規
                ' Each character goes on its own row 28 px apart, so the four-character caption
                ' runs from y - 56 to y + 28 at x - 9.
                Dim d As Integer = Len(mozi)
                For i = 1 To d
                    Moji = Mid(mozi, i, 1)
                    Pic_bm.DrawString(Moji, myFont, Brushes.White, x - 9, y - 56 + (i - 1) * 28)
                Next i
                ' The bottom ruler reaches 100 px past the inner bottom corner, to x0 + b1 + 100,
                ' which is also where every band on this curb ends.
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6), bxs(0) + bxs(1) + 100, bxs(6)) '定規飛び出し

                ' Raised band: 20 px high, resting on the curb top, running from the outer face to
                ' the ruler end, 46.67 + 100 = 146.67 wide.
                Pic_bm.FillRectangle(nuribrush, bxs(0), bxs(6) - bxs(5) - 20, bxs(1) + 100, 20) '舗装範囲
                Pic_bm.DrawRectangle(Pens.White, bxs(0), bxs(6) - bxs(5) - 20, bxs(1) + 100, 20) '舗装範囲
                ' The black line overpaints the band's far edge so the band appears open at that
                ' end.
                bxd(0) = bxs(0) + bxs(1) + 100
                Pic_bm.DrawLine(Pens.Black, bxd(0), bxs(6) - bxs(5), bxd(0), bxs(6) - bxs(5) - 20)
            ElseIf sw = 0 Then                                  '舗装なし
                bxs(1) = 46.666668
                bxs(2) = 26.666666
                bxs(3) = 10
                bxs(4) = 150
                bxs(5) = bxs(2) + bxs(3) + bxs(4)
                bxs(0) = x - bxs(1) / 2         '並び幅なので１／２
                ' Without the extra 10 the bottom line still lands at y + 93.33, because the 150
                ' upper height makes the total 186.67.
                bxs(6) = y + (bxs(2) + bxs(3) + bxs(4)) / 2
                bxs(7) = 0                              '支柱要素
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6), bxs(0) + bxs(1), bxs(6))
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6), bxs(0) + bxs(1), bxs(6) - bxs(2))
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6) - bxs(2), bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(2) - bxs(3))
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(2) - bxs(3), bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5))
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5), bxs(0), bxs(6) - bxs(5))
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6) - bxs(5), bxs(0), bxs(6))
                Dim d As Integer = Len(mozi)
                For i = 1 To d
                    Moji = Mid(mozi, i, 1)
                    Pic_bm.DrawString(Moji, myFont, Brushes.White, x - 9, y - 56 + (i - 1) * 28)
                Next i
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6), bxs(0) + bxs(1) + 100, bxs(6)) '定規飛び出し
                ' This band sits beside the curb, below its top, starting at the stepped face x0 +
                ' b1 + 10; its width of 90 px makes it end at x0 + b1 + 100, like the raised band.
                Pic_bm.FillRectangle(nuribrush, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5), 100 - bxs(3), 20) '舗装範囲
                Pic_bm.DrawRectangle(Pens.White, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5), 100 - bxs(3), 20) '舗装範囲
                bxd(0) = bxs(0) + bxs(1) + 100
                ' Here the black edge is drawn downward, matching a band that hangs below the top
                ' line.
                Pic_bm.DrawLine(Pens.Black, bxd(0), bxs(6) - bxs(5), bxd(0), bxs(6) - bxs(5) + 20)
            ElseIf sw < 0 Then                                  '舗装をマイナス
                bxs(1) = 46.666668
                bxs(2) = 26.666666
                bxs(3) = 10
                bxs(4) = 150
                bxs(5) = bxs(2) + bxs(3) + bxs(4)
                bxs(0) = x - bxs(1) / 2         '並び幅なので１／２
                bxs(6) = y + (bxs(2) + bxs(3) + bxs(4)) / 2
                ' A 20 px notch is cut from the top inner corner; the other cases keep this at 0.
                bxs(7) = 20                    '支柱要素
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6), bxs(0) + bxs(1), bxs(6))
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6), bxs(0) + bxs(1), bxs(6) - bxs(2))
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6) - bxs(2), bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(2) - bxs(3))
                ' The inner face stops 20 px below the top, steps 20 px further inward and then
                ' rises to the top, so the top widens to 46.67 + 10 + 20 = 76.67.
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(2) - bxs(3), bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5) + bxs(7))
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5) + bxs(7), bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5) + bxs(7))
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5) + bxs(7), bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5))
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5), bxs(0), bxs(6) - bxs(5))
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6) - bxs(5), bxs(0), bxs(6))
                Dim d As Integer = Len(mozi)
                For i = 1 To d
                    Moji = Mid(mozi, i, 1)
                    Pic_bm.DrawString(Moji, myFont, Brushes.White, x - 9, y - 56 + (i - 1) * 28)
                Next i
                Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6), bxs(0) + bxs(1) + 100, bxs(6)) '定規飛び出し
                ' The band starts at the notch face, so its width is 100 - 10 - 20 = 70 and it
                ' still ends at x0 + b1 + 100.
                Pic_bm.FillRectangle(nuribrush, bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5), 100 - bxs(3) - bxs(7), 20) '舗装範囲
                Pic_bm.DrawRectangle(Pens.White, bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5), 100 - bxs(3) - bxs(7), 20) '舗装範囲
                bxd(0) = bxs(0) + bxs(1) + 100
                Pic_bm.DrawLine(Pens.Black, bxd(0), bxs(6) - bxs(5), bxd(0), bxs(6) - bxs(5) + 20)
                ' Top-width dimension: ticks rise from 7 to 27 px above the top at both ends of
                ' the 76.67 px top, and the dimension line runs 20 px up.
                Pic_bm.DrawLine(Pens.Cyan, bxs(0), bxs(6) - bxs(5) - 7, bxs(0), bxs(6) - bxs(5) - 27) '舗装ライン（縦）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5) - 7, bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5) - 27) '舗装ライン（縦）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0), bxs(6) - bxs(5) - 20, bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5) - 20) '舗装ライン（横）
                ' Each arrowhead leg goes ay along the line and ax across it, so the heads sit at
                ' the ends and point outward to the ticks.
                Pic_bm.DrawLine(Pens.Cyan, bxs(0), bxs(6) - bxs(5) - 20, bxs(0) + ay, bxs(6) - bxs(5) - 20 + ax) '舗装ライン（横）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0), bxs(6) - bxs(5) - 20, bxs(0) + ay, bxs(6) - bxs(5) - 20 - ax) '舗装ライン（横）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5) - 20, bxs(0) + bxs(1) + bxs(3) + bxs(7) - ay, bxs(6) - bxs(5) - 20 + ax) '舗装ライン（横）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0) + bxs(1) + bxs(3) + bxs(7), bxs(6) - bxs(5) - 20, bxs(0) + bxs(1) + bxs(3) + bxs(7) - ay, bxs(6) - bxs(5) - 20 - ax) '舗装ライン（横）
                Moji = "上幅"
                ' The label x is the centre of the top, less 7, less half the text width estimated
                ' as characters times font size, here 2 × 10 / 2 = 10.
                Pic_bm.DrawString(Moji, myFont2, Brushes.Cyan, bxs(0) + (bxs(1) + bxs(3) + bxs(7)) / 2 - 7 - Len(Moji) * myFont2.Size * 1.0 / 2, bxs(6) - bxs(5) - 25 - myFont2.Size)
            End If
        Else
            ' The plain outline uses the 130 upper height and the +10 offset of the raised case
            ' but draws no band; bxs(7) is not assigned here.
            bxs(1) = 46.666668
            bxs(2) = 26.666666
            bxs(3) = 10
            bxs(4) = 130
            bxs(5) = bxs(2) + bxs(3) + bxs(4)
            bxs(0) = x - bxs(1) / 2         '並び幅なので１／２
            bxs(6) = y + (bxs(2) + bxs(3) + bxs(4)) / 2 + 10
            Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6), bxs(0) + bxs(1), bxs(6))
            Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6), bxs(0) + bxs(1), bxs(6) - bxs(2))
            Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6) - bxs(2), bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(2) - bxs(3))
            Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(2) - bxs(3), bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5))
            Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5), bxs(0), bxs(6) - bxs(5))
            Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6) - bxs(5), bxs(0), bxs(6))
            Dim d As Integer = Len(mozi)
            For i = 1 To d
                Moji = Mid(mozi, i, 1)
                Pic_bm.DrawString(Moji, myFont, Brushes.White, x - 9, y - 56 + (i - 1) * 28)
            Next i
            ' Two rulers, one from the bottom inner corner and one from the top inner corner, both
            ' reach 100 px inward in place of a band.
            Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6), bxs(0) + bxs(1) + 100, bxs(6)) '定規飛び出し
            Pic_bm.DrawLine(Pens.White, bxs(0) + bxs(1), bxs(6) - bxs(5), bxs(0) + bxs(1) + 100, bxs(6) - bxs(5)) '定規飛び出し
        End If

        'ホロ部文字列描画***************************************************************************
        bxd(0) = (bxs(0) + bxs(1) + bxs(3) + bxs(0) + bxs(1) + 100) / 2
        ' Girder caption: bxd(0) is midway between the stepped face and the ruler end, at x0 + b1
        ' + 55. bxd(1) uses the constant 130 rather than bxs(4) and comes to y + 10 in every
        ' branch, because bxs(6) is always y + 93.33. The first character therefore lands at y -
        ' 46, with 23 px rows.
        bxd(1) = (bxs(6) + bxs(6) - bxs(2) - bxs(3) - 130.0) / 2
        mozi = "ホロ｜桁"
        Dim d2 As Integer = Len(mozi)
        For i = 1 To d2
            Moji = Mid(mozi, i, 1)
            Pic_bm.DrawString(Moji, myFont, Brushes.White, bxd(0) - 20, bxd(1) - 56 + (i - 1) * 23)
        Next i
        ' Bottom-width dimension for the left curb, still using its x; the ticks at x ± 23.33 line
        ' up with both bottom corners, and the line sits 20 px below the bottom.
        Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 7, x - bxs(1) / 2, bxs(6) + 27) '舗装ライン（縦）
        Pic_bm.DrawLine(Pens.Cyan, x + bxs(1) / 2, bxs(6) + 7, x + bxs(1) / 2, bxs(6) + 27) '舗装ライン（縦）
        Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 20, x + bxs(1) / 2, bxs(6) + 20) '舗装ライン（横）
        Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 20, x - bxs(1) / 2 + ay, bxs(6) + 20 + ax) '舗装ライン（横）
        Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 20, x - bxs(1) / 2 + ay, bxs(6) + 20 - ax) '舗装ライン（横）
        Pic_bm.DrawLine(Pens.Cyan, x + bxs(1) / 2, bxs(6) + 20, x + bxs(1) / 2 - ay, bxs(6) + 20 + ax) '舗装ライン（横）
        Pic_bm.DrawLine(Pens.Cyan, x + bxs(1) / 2, bxs(6) + 20, x + bxs(1) / 2 - ay, bxs(6) + 20 - ax) '舗装ライン（横）
        Moji = "下幅"
        ' Centred under x by the same width estimate as the top label: x - 7 - 10.
        Pic_bm.DrawString(Moji, myFont2, Brushes.Cyan, x - 7 - Len(Moji) * myFont2.Size * 1.0 / 2, bxs(6) + 21)

        ' From here on sw, x and bxs describe the right curb, and the thickness drawing below uses
        ' these values. The left curb's are kept in bxl for the k = 2 overlay on work side 0.
        Dim bxl() As Single = CType(bxs.Clone(), Single())
        ' sw now drives the right curb and stays sw2 through the thickness dimension and the
        ' right-side k = 2 overlay.
        sw = sw2
        If Blgdata.Kihon.UkehariPos = 0 Then
            mozi = "陸側地覆"
        Else
            mozi = "右側地覆"
        End If



        ' The right centre is as far right of the middle as the left one is left of it: width/4 +
        ' 40 on each side.
        x = Pic_gm.ClientRectangle.Width * 3 / 4 + 40
        y = Pic_gm.ClientRectangle.Height / 2
        If Hoso > 0 Then                                        'ホロ桁有り
            If sw > 0 Then                                      '舗装有り
                bxs(1) = 46.666668
                bxs(2) = 26.666666
                bxs(3) = 10
                bxs(4) = 130
                bxs(5) = bxs(2) + bxs(3) + bxs(4)
                ' Mirror of the left curb: bxs(0) is now the right bottom corner and every offset
                ' is subtracted, so the profile and bands extend leftward.
                bxs(0) = x + bxs(1) / 2         '並び幅なので１／２
                bxs(6) = y + (bxs(2) + bxs(3) + bxs(4)) / 2 + 10
                bxs(7) = 0                              '支柱要素
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6), bxs(0) - bxs(1), bxs(6)) '定規
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6), bxs(0) - bxs(1), bxs(6) - bxs(2)) '定規（後）
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6) - bxs(2), bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(2) - bxs(3))
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(2) - bxs(3), bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(5)) '定規（奥)（後）
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(5), bxs(0), bxs(6) - bxs(5)) '定規
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6) - bxs(5), bxs(0), bxs(6)) '定規

                Dim d As Integer = Len(mozi)
                For i = 1 To d
                    Moji = Mid(mozi, i, 1)
                    ' The caption column sits at x - 15 here, against x - 9 on the left curb.
                    Pic_bm.DrawString(Moji, myFont, Brushes.White, x - 15, y - 56 + (i - 1) * 28)
                Next i

                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6), bxs(0) - bxs(1) - 100, bxs(6)) '定規飛び出し
                ' The raised band starts at x0 - b1 - 100 and is 100 + b1 px wide, so it ends
                ' exactly at the outer face x0.
                Pic_bm.FillRectangle(nuribrush, bxs(0) - bxs(1) - 100, bxs(6) - bxs(5) - 20, 100 + bxs(1), 20) '舗装範囲
                Pic_bm.DrawRectangle(Pens.White, bxs(0) - bxs(1) - 100, bxs(6) - bxs(5) - 20, 100 + bxs(1), 20) '舗装範囲
                ' On this side the band's left end is the edge overpainted in black.
                bxd(0) = bxs(0) - bxs(1) - 100
                Pic_bm.DrawLine(Pens.Black, bxd(0), bxs(6) - bxs(5), bxd(0), bxs(6) - bxs(5) - 20)
            ElseIf sw = 0 Then                                  '舗装なし
                bxs(1) = 46.666668
                bxs(2) = 26.666666
                bxs(3) = 10
                bxs(4) = 150
                bxs(5) = bxs(2) + bxs(3) + bxs(4)
                bxs(0) = x + bxs(1) / 2         '並び幅なので１／２
                bxs(6) = y + (bxs(2) + bxs(3) + bxs(4)) / 2
                bxs(7) = 0                              '支柱要素
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6), bxs(0) - bxs(1), bxs(6)) '定規（前）
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6), bxs(0) - bxs(1), bxs(6) - bxs(2)) '定規（後）
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6) - bxs(2), bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(2) - bxs(3))
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(2) - bxs(3), bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(5))
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(5), bxs(0), bxs(6) - bxs(5))
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6) - bxs(5), bxs(0), bxs(6))
                Dim d As Integer = Len(mozi)
                For i = 1 To d
                    Moji = Mid(mozi, i, 1)
                    Pic_bm.DrawString(Moji, myFont, Brushes.White, x - 15, y - 56 + (i - 1) * 28)
                Next i

                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6), bxs(0) - bxs(1) - 100, bxs(6)) '定規飛び出し
                ' The 90 px band starts at the ruler end and stops at x0 - b1 - 10, the stepped
                ' face.
                Pic_bm.FillRectangle(nuribrush, bxs(0) - bxs(1) - 100, bxs(6) - bxs(5), 100 - bxs(3), 20) '舗装範囲
                Pic_bm.DrawRectangle(Pens.White, bxs(0) - bxs(1) - 100, bxs(6) - bxs(5), 100 - bxs(3), 20) '舗装範囲
                bxd(0) = bxs(0) - bxs(1) - 100
                Pic_bm.DrawLine(Pens.Black, bxd(0), bxs(6) - bxs(5), bxd(0), bxs(6) - bxs(5) + 20)
            ElseIf sw < 0 Then                                  '舗装をマイナス
                bxs(1) = 46.666668
                bxs(2) = 26.666666
                bxs(3) = 10
                bxs(4) = 150
                bxs(5) = bxs(2) + bxs(3) + bxs(4)
                bxs(0) = x + bxs(1) / 2         '並び幅なので１／２
                bxs(6) = y + (bxs(2) + bxs(3) + bxs(4)) / 2
                bxs(7) = 20                    '支柱要素
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6), bxs(0) - bxs(1), bxs(6)) '定規（前）
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6), bxs(0) - bxs(1), bxs(6) - bxs(2)) '定規（後）
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6) - bxs(2), bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(2) - bxs(3))
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(2) - bxs(3), bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(5) + bxs(7))
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(5) + bxs(7), bxs(0) - bxs(1) - bxs(3) - bxs(7), bxs(6) - bxs(5) + bxs(7))
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1) - bxs(3) - bxs(7), bxs(6) - bxs(5) + bxs(7), bxs(0) - bxs(1) - bxs(3) - bxs(7), bxs(6) - bxs(5))
                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1) - bxs(3) - bxs(7), bxs(6) - bxs(5), bxs(0), bxs(6) - bxs(5))
                Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6) - bxs(5), bxs(0), bxs(6))
                Dim d As Integer = Len(mozi)
                For i = 1 To d
                    Moji = Mid(mozi, i, 1)
                    Pic_bm.DrawString(Moji, myFont, Brushes.White, x - 15, y - 56 + (i - 1) * 28)
                Next i

                Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6), bxs(0) - bxs(1) - 100, bxs(6)) '定規飛び出し
                ' The 70 px band stops at the notch face, x0 - b1 - 30.
                Pic_bm.FillRectangle(nuribrush, bxs(0) - bxs(1) - 100, bxs(6) - bxs(5), 100 - bxs(3) - bxs(7), 20) '舗装範囲
                Pic_bm.DrawRectangle(Pens.White, bxs(0) - bxs(1) - 100, bxs(6) - bxs(5), 100 - bxs(3) - bxs(7), 20) '舗装範囲
                bxd(0) = bxs(0) - bxs(1) - 100
                Pic_bm.DrawLine(Pens.Black, bxd(0), bxs(6) - bxs(5), bxd(0), bxs(6) - bxs(5) + 20)
                Pic_bm.DrawLine(Pens.Cyan, bxs(0), bxs(6) - bxs(5) - 7, bxs(0), bxs(6) - bxs(5) - 27) '舗装ライン（縦）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0) - bxs(1) - bxs(3) - bxs(7), bxs(6) - bxs(5) - 7, bxs(0) - bxs(1) - bxs(3) - bxs(7), bxs(6) - bxs(5) - 27) '舗装ライン（縦）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0), bxs(6) - bxs(5) - 20, bxs(0) - bxs(1) - bxs(3) - bxs(7), bxs(6) - bxs(5) - 20) '舗装ライン（横）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0), bxs(6) - bxs(5) - 20, bxs(0) - ay, bxs(6) - bxs(5) - 20 + ax) '舗装ライン（横）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0), bxs(6) - bxs(5) - 20, bxs(0) - ay, bxs(6) - bxs(5) - 20 - ax) '舗装ライン（横）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0) - bxs(1) - bxs(3) - bxs(7), bxs(6) - bxs(5) - 20, bxs(0) - bxs(1) - bxs(3) - bxs(7) + ay, bxs(6) - bxs(5) - 20 + ax) '舗装ライン（横）
                Pic_bm.DrawLine(Pens.Cyan, bxs(0) - bxs(1) - bxs(3) - bxs(7), bxs(6) - bxs(5) - 20, bxs(0) - bxs(1) - bxs(3) - bxs(7) + ay, bxs(6) - bxs(5) - 20 - ax) '舗装ライン（横）
                Moji = "上幅"
                ' The top centre is x0 - 38.33 for the 76.67 px top; the same -7 and -10 text
                ' offsets apply.
                Pic_bm.DrawString(Moji, myFont2, Brushes.Cyan, bxs(0) - (bxs(1) + bxs(3) + bxs(7)) / 2 - 7 - Len(Moji) * myFont2.Size * 1.0 / 2, bxs(6) - bxs(5) - 25 - myFont2.Size)
            End If
        Else
            bxs(1) = 46.666668
            bxs(2) = 26.666666
            bxs(3) = 10
            bxs(4) = 130
            bxs(5) = bxs(2) + bxs(3) + bxs(4)
            bxs(0) = x + bxs(1) / 2         '並び幅なので１／２
            bxs(6) = y + (bxs(2) + bxs(3) + bxs(4)) / 2 + 10
            Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6), bxs(0) - bxs(1), bxs(6))
            Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6), bxs(0) - bxs(1), bxs(6) - bxs(2))
            Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6) - bxs(2), bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(2) - bxs(3))
            Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(2) - bxs(3), bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(5))
            Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1) - bxs(3), bxs(6) - bxs(5), bxs(0), bxs(6) - bxs(5))
            Pic_bm.DrawLine(Pens.White, bxs(0), bxs(6) - bxs(5), bxs(0), bxs(6))
            Dim d As Integer = Len(mozi)
            For i = 1 To d
                Moji = Mid(mozi, i, 1)
                Pic_bm.DrawString(Moji, myFont, Brushes.White, x - 15, y - 56 + (i - 1) * 28)
            Next i
            Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6), bxs(0) - bxs(1) - 100, bxs(6)) '定規飛び出し
            Pic_bm.DrawLine(Pens.White, bxs(0) - bxs(1), bxs(6) - bxs(5), bxs(0) - bxs(1) - 100, bxs(6) - bxs(5)) '定規飛び出し
        End If

        'ホロ部文字列描画***************************************************************************
        bxd(0) = (bxs(0) - bxs(1) - bxs(3) + bxs(0) - bxs(1) - 100) / 2
        ' Same vertical position as the left caption, y + 10. Horizontally the caption is midway
        ' between x0 - b1 - 10 and x0 - b1 - 100, so bxd(0) = x0 - b1 - 55, which the thickness
        ' arrows below also use.
        bxd(1) = (bxs(6) + bxs(6) - bxs(2) - bxs(3) - 130.0) / 2
        mozi = "ホロ｜桁"
        Dim d3 As Integer = Len(mozi)
        For i = 1 To d3
            Moji = Mid(mozi, i, 1)
            Pic_bm.DrawString(Moji, myFont, Brushes.White, bxd(0) - 9, bxd(1) - 56 + (i - 1) * 23)
        Next i

        Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 7, x - bxs(1) / 2, bxs(6) + 27) '舗装ライン（縦）
        Pic_bm.DrawLine(Pens.Cyan, x + bxs(1) / 2, bxs(6) + 7, x + bxs(1) / 2, bxs(6) + 27) '舗装ライン（縦）
        Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 20, x + bxs(1) / 2, bxs(6) + 20) '舗装ライン（横）
        Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 20, x - bxs(1) / 2 + ay, bxs(6) + 20 + ax) '舗装ライン（横）
        Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 20, x - bxs(1) / 2 + ay, bxs(6) + 20 - ax) '舗装ライン（横）
        Pic_bm.DrawLine(Pens.Cyan, x + bxs(1) / 2, bxs(6) + 20, x + bxs(1) / 2 - ay, bxs(6) + 20 + ax) '舗装ライン（横）
        Pic_bm.DrawLine(Pens.Cyan, x + bxs(1) / 2, bxs(6) + 20, x + bxs(1) / 2 - ay, bxs(6) + 20 - ax) '舗装ライン（横）
        Moji = "下幅"
        Pic_bm.DrawString(Moji, myFont2, Brushes.Cyan, x - 7 - Len(Moji) * myFont2.Size * 1.0 / 2, bxs(6) + 21)
        ' Thickness dimension on the right curb at bxd(0) - 13: the 20 px band starts at the curb
        ' top when sw2 is zero or negative, and 20 px above the top when sw2 is positive.
        If sw <= 0 Then
            bxd(1) = bxs(6) - bxs(5)
        Else
            bxd(1) = bxs(6) - bxs(5) - 20
        End If
        ' The upper arrow runs down from bxd(1) - 20 with its head at bxd(1); the lower one rises
        ' from bxd(1) + 40 to bxd(1) + 20, so both point at the band from outside.
        Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1), bxd(0) - 13, bxd(1) - 20)
        Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1), bxd(0) - 13 + ax, bxd(1) - ay)
        Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1), bxd(0) - 13 - ax, bxd(1) - ay)

        Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1) + 20, bxd(0) - 13, bxd(1) + 40)
        Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1) + 20, bxd(0) - 13 + ax, bxd(1) + 20 + ay)
        Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1) + 20, bxd(0) - 13 - ax, bxd(1) + 20 + ay)
        Moji = "舗装厚"
        ' The label sits above the upper arrow, starting 36 px over the band top.
        Pic_bm.DrawString(Moji, myFont2, Brushes.Cyan, bxd(0) - 34, bxd(1) - 36)

        ' Only k values 0, 1 and 2 add anything here, and any other k leaves the picture as drawn
        ' so far; for 0 and 1, x and bxs still hold the right curb, so the lines repeat the
        ' coordinates of its bottom-width dimension.
        If k = 0 Or k = 1 Then
            '下幅（全体）
            Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 7, x - bxs(1) / 2, bxs(6) + 27)
            Pic_bm.DrawLine(Pens.Cyan, x + bxs(1) / 2, bxs(6) + 7, x + bxs(1) / 2, bxs(6) + 27)
            Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 20, x + bxs(1) / 2, bxs(6) + 20)
            Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 20, x - bxs(1) / 2 + ay, bxs(6) + 20 + ax)
            Pic_bm.DrawLine(Pens.Cyan, x - bxs(1) / 2, bxs(6) + 20, x - bxs(1) / 2 + ay, bxs(6) + 20 - ax)
            Pic_bm.DrawLine(Pens.Cyan, x + bxs(1) / 2, bxs(6) + 20, x + bxs(1) / 2 - ay, bxs(6) + 20 + ax)
            Pic_bm.DrawLine(Pens.Cyan, x + bxs(1) / 2, bxs(6) + 20, x + bxs(1) / 2 - ay, bxs(6) + 20 - ax)
            Moji = "幅"
            ' This label is placed at x - 7, 10 px right of where the 下幅 text starts.
            Pic_bm.DrawString(Moji, myFont2, Brushes.Cyan, x - 7, bxs(6) + 21)
        ElseIf k = 2 Then
            ' j is the work side taken from p. A value of 0 draws the overlay on the left curb with
            ' the left-hand formulas, extending rightwards; any other value uses the mirrored ones
            ' on the right curb.
            If j = 0 Then
                ' bxs now refers to the saved left-curb array and sw to sw1, so the left-hand
                ' formulas below see the left curb's values.
                bxs = bxl
                sw = sw1
                ' When sw1 is zero, the cyan band sits beside the curb below its top, running 130
                ' px from the stepped face x0 + b1 + 10 to x0 + b1 + 140. Any nonzero sw1,
                ' negative included, puts the band on top instead, b1 + 140 px wide from the outer
                ' face.
                If sw = 0 Then
                    Pic_bm.FillRectangle(nuribrush2, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5), 140 - bxs(3), 20) '舗装範囲
                    Pic_bm.DrawRectangle(Pens.Cyan, bxs(0) + bxs(1) + bxs(3), bxs(6) - bxs(5), 140 - bxs(3), 20) '舗装範囲
                    bxd(1) = bxs(6) - bxs(5)
                    ' i is reused as a direction: 1 draws the black edge downward into the lower
                    ' band, and -1 draws it upward into the raised one.
                    i = 1
                Else
                    Pic_bm.FillRectangle(nuribrush2, bxs(0), bxs(6) - bxs(5) - 20, bxs(1) + 140, 20) '舗装範囲
                    Pic_bm.DrawRectangle(Pens.Cyan, bxs(0), bxs(6) - bxs(5) - 20, bxs(1) + 140, 20) '舗装範囲
                    bxd(1) = bxs(6) - bxs(5) - 20
                    i = -1
                End If
                ' bxd(0) is the end of the white band, 40 px short of the cyan band's end, so the
                ' black line and the thickness arrows fall inside the highlight.
                bxd(0) = bxs(0) + bxs(1) + 100
                Pic_bm.DrawLine(Pens.Black, bxd(0), bxs(6) - bxs(5), bxd(0), bxs(6) - bxs(5) + i * 20)
                ' Short extension lines from bxd(0) - 7 to bxd(0) - 20 mark the band's top and
                ' bottom, and the arrows at bxd(0) - 13 cross them.
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 7, bxd(1), bxd(0) - 20, bxd(1))
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 7, bxd(1) + 20, bxd(0) - 20, bxd(1) + 20)
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1), bxd(0) - 13, bxd(1) - 20) '舗装ライン（縦）
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1), bxd(0) - 13 + ax, bxd(1) - ay)
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1), bxd(0) - 13 - ax, bxd(1) - ay)

                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1) + 20, bxd(0) - 13, bxd(1) + 40)
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1) + 20, bxd(0) - 13 + ax, bxd(1) + 20 + ay)
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1) + 20, bxd(0) - 13 - ax, bxd(1) + 20 + ay)
            Else
                ' Mirror for the right curb with sw2: zero gives a 130 px band ending at x0 - b1 -
                ' 10, and any other value a raised band from x0 - b1 - 140 that ends at the outer
                ' face x0.
                If sw = 0 Then
                    Pic_bm.FillRectangle(nuribrush2, bxs(0) - bxs(1) - 140, bxs(6) - bxs(5), 140 - bxs(3), 20) '舗装範囲
                    Pic_bm.DrawRectangle(Pens.Cyan, bxs(0) - bxs(1) - 140, bxs(6) - bxs(5), 140 - bxs(3), 20) '舗装範囲
                    bxd(1) = bxs(6) - bxs(5)
                    i = 1
                Else
                    Pic_bm.FillRectangle(nuribrush2, bxs(0) - bxs(1) - 140, bxs(6) - bxs(5) - 20, 140 + bxs(1), 20) '舗装範囲
                    Pic_bm.DrawRectangle(Pens.Cyan, bxs(0) - bxs(1) - 140, bxs(6) - bxs(5) - 20, 140 + bxs(1), 20) '舗装範囲
                    bxd(1) = bxs(6) - bxs(5) - 20
                    i = -1
                End If
                ' bxd(0) is x0 - b1 - 100, the right curb's ruler end, with the same extension
                ' lines and arrows as the left case.
                bxd(0) = bxs(0) - bxs(1) - 100
                Pic_bm.DrawLine(Pens.Black, bxd(0), bxs(6) - bxs(5), bxd(0), bxs(6) - bxs(5) + i * 20)
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 7, bxd(1), bxd(0) - 20, bxd(1))
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 7, bxd(1) + 20, bxd(0) - 20, bxd(1) + 20)
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1), bxd(0) - 13, bxd(1) - 20) '舗装ライン（縦）
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1), bxd(0) - 13 + ax, bxd(1) - ay)
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1), bxd(0) - 13 - ax, bxd(1) - ay)

                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1) + 20, bxd(0) - 13, bxd(1) + 40)
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1) + 20, bxd(0) - 13 + ax, bxd(1) + 20 + ay)
                Pic_bm.DrawLine(Pens.Cyan, bxd(0) - 13, bxd(1) + 20, bxd(0) - 13 - ax, bxd(1) + 20 + ay)
            End If
            Moji = "舗装厚"
            ' The label goes below the lower arrow, which ends at bxd(1) + 40, on whichever side
            ' was drawn.
            Pic_bm.DrawString(Moji, myFont2, Brushes.Cyan, bxd(0) - 40, bxd(1) + 41)
        End If
        ' The fonts and hatch brushes were created by this call and are released here; the stock
        ' Pens and Brushes are shared objects, so they are left alone.
        myFont.Dispose()
        myFont2.Dispose()
        nuribrush.Dispose()
        nuribrush2.Dispose()

        ' All drawing went to Pic_bm; Invalidate only queues a repaint of the control, so how the
        ' new picture reaches the screen depends on the control's own painting.
        Pic_gm.Invalidate()

    End Sub
End Module
