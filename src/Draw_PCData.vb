' Draws a fixed, labelled dimension diagram onto the given Graphics and then invalidates the given
' PictureBox so that it repaints. The surface is cleared first. A 300-pixel outline with two
' raised trapezoids is then traced along a baseline centred on the box, and cyan dimension lines
' lettered a to f are added around it. All geometry comes from the local K array of scaled lengths
' and the module-level arrowhead offsets ax and ay, and each letter is passed through the
' module-level Moji before it is drawn.
Partial Module Draw_PCData

    Public sw_Hrs_FLG As Integer
    Private GreenPen As New System.Drawing.Pen(System.Drawing.Color.GreenYellow)

    '受梁－桁長(90/90°)******************************************************************************************************
    Public Sub DrawUkehari_T(ByVal Pic_bm As System.Drawing.Graphics, _
                             ByVal Pic_gm As System.Windows.Forms.PictureBox)

        Dim cx As Single
        Dim cy As Single
        Dim K(5) As Single
        Dim i As Integer
        Dim fontH As New Font("ＭＳ Ｐゴシック", 14)
        Dim fontM As New Font("ＭＳ Ｐゴシック", 11)

        Pic_bm.Clear(Color.Black)

        cx = Pic_gm.ClientRectangle.Width / 2
        ' cy sits 14 pixels below the box centre, and the profile's baseline is cy + 33, so the
        ' baseline lies 47 pixels below the centre.
        cy = Pic_gm.ClientRectangle.Height / 2 + 14

        ' K(5) is the bump height, and after the scaling below K(1)=21 is each slope's horizontal
        ' run, K(2)=51 a bump's flat top, K(3)=42 the gap between bumps and K(4)=36 each end flat.
        K(5) = 10
        K(1) = 84
        K(2) = 102
        K(3) = 42
        K(4) = 72

        K(1) = K(1) / 4
        K(2) = K(2) / 2
        K(3) = K(3) / 1
        K(4) = K(4) / 2

        '補助線を描く（下の黒枠）
        Pic_bm.DrawLine(Pens.White, cx - 150, cy + 33, cx - 150 + K(4), cy + 33)
        ' K(0) works as a running x cursor and starts at the end of the left flat.
        K(0) = cx - 150 + K(4)
        ' The loop body runs once and draws one rise, top, fall and gap, which moves the cursor on
        ' by 2*21+51+42 = 135.
        For i = 1 To 1
            Pic_bm.DrawLine(Pens.White, cx - 150 + K(4), cy + 33, K(0) + K(1), cy + 33 - K(5))
            Pic_bm.DrawLine(Pens.White, K(0) + K(1), cy + 33 - K(5), K(0) + K(1) + K(2), cy + 33 - K(5))
            Pic_bm.DrawLine(Pens.White, K(0) + K(1) + K(2), cy + 33 - K(5), K(0) + 2 * K(1) + K(2), cy + 33)
            Pic_bm.DrawLine(Pens.White, K(0) + 2 * K(1) + K(2), cy + 33, K(0) + 2 * K(1) + K(2) + K(3), cy + 33)
            K(0) = K(0) + 2 * K(1) + K(2) + K(3)
        Next i
        ' The last bump has no gap after it and ends in a right flat of K(4), so the width is
        ' 36+135+93+36 = 300 and the cursor ends at cx+150, which keeps the figure symmetric about
        ' cx.
        Pic_bm.DrawLine(Pens.White, K(0), cy + 33, K(0) + K(1), cy + 33 - K(5))
        Pic_bm.DrawLine(Pens.White, K(0) + K(1), cy + 33 - K(5), K(0) + K(1) + K(2), cy + 33 - K(5))
        Pic_bm.DrawLine(Pens.White, K(0) + K(1) + K(2), cy + 33 - K(5), K(0) + 2 * K(1) + K(2), cy + 33)
        Pic_bm.DrawLine(Pens.White, K(0) + 2 * K(1) + K(2), cy + 33, K(0) + 2 * K(1) + K(2) + K(4), cy + 33)
        K(0) = K(0) + 2 * K(1) + K(2) + K(4)

        '矢視
        Pic_bm.DrawLine(Pens.White, K(0), cy + 33, K(0), cy - 14)
        Pic_bm.DrawLine(Pens.White, K(0), cy - 14, cx - 150, cy - 14)
        Pic_bm.DrawLine(Pens.White, cx - 150, cy - 14, cx - 150, cy + 33)
        ' Extension lines above both ends carry the overall length dimension at cy-47; on this
        ' horizontal line the arrow arms step ay along x and ax along y, while the vertical
        ' dimensions further down use the two offsets the other way round.
        Pic_bm.DrawLine(Pens.White, cx - 150, cy - 20, cx - 150, cy - 53)
        Pic_bm.DrawLine(Pens.White, K(0), cy - 20, K(0), cy - 53)
        Pic_bm.DrawLine(Pens.White, cx - 150, cy - 47, K(0), cy - 47)
        Pic_bm.DrawLine(Pens.White, cx - 150, cy - 47, cx - 150 + ay, cy - 47 - ax)
        Pic_bm.DrawLine(Pens.White, cx - 150, cy - 47, cx - 150 + ay, cy - 47 + ax)
        Pic_bm.DrawLine(Pens.White, K(0), cy - 47, K(0) - ay, cy - 47 - ax)
        Pic_bm.DrawLine(Pens.White, K(0), cy - 47, K(0) - ay, cy - 47 + ax)

        Pic_bm.DrawString("受梁－桁長", fontH, Brushes.White, 3, 3)

        Pic_bm.DrawString("受梁長", fontM, Brushes.White, cx - 22, cy - 50 - 15)

        ' Only K(0) has changed since the first load, so these lines restore the same values, and
        ' K(0) then becomes the offset of one full repeat, 135.
        K(5) = 10
        K(1) = 84
        K(2) = 102
        K(3) = 42
        K(4) = 72

        K(1) = K(1) / 4
        K(2) = K(2) / 2
        K(3) = K(3) / 1
        K(4) = K(4) / 2

        K(0) = K(1) + K(2) + K(3) + K(1)

        'l_asel1
        Moji = "a"
        ' Dimension a gives the bump height at the second bump's top, which runs from cx-150+192
        ' to +243 with its midpoint at +217.5; the baseline stub is trimmed 7 pixels at each end,
        ' and the arrows sit outside, pointing inward to cy+23 and cy+33.
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(0) + K(4) + K(1) + 7, cy + 33, cx - 150 + K(0) + K(4) + K(1) + K(2) - 7, cy + 33)
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(0) + K(4) + K(1) + K(2) / 2, cy + 33 - K(5), cx - 150 + K(0) + K(4) + K(1) + K(2) / 2, cy + 14 - K(5))
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(0) + K(4) + K(1) + K(2) / 2, cy + 33, cx - 150 + K(0) + K(4) + K(1) + K(2) / 2, cy + 53)
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(0) + K(4) + K(1) + K(2) / 2, cy + 33 - K(5), cx - 150 + K(0) + K(4) + K(1) + K(2) / 2 + ax, cy + 33 - K(5) - ay)
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(0) + K(4) + K(1) + K(2) / 2, cy + 33 - K(5), cx - 150 + K(0) + K(4) + K(1) + K(2) / 2 - ax, cy + 33 - K(5) - ay)
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(0) + K(4) + K(1) + K(2) / 2, cy + 33, cx - 150 + K(0) + K(4) + K(1) + K(2) / 2 + ax, cy + 33 + ay)
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(0) + K(4) + K(1) + K(2) / 2, cy + 33, cx - 150 + K(0) + K(4) + K(1) + K(2) / 2 - ax, cy + 33 + ay)
        Pic_bm.DrawString(Moji, fontM, Brushes.Cyan, cx - 150 + K(0) + K(4) + K(1) + K(2) / 2 + 3, cy + 39)

        'l_e1
        Moji = "b"
        ' Dimension b spans the left flat, K(4)=36, between extension lines that run from cy+40 to
        ' cy+60.
        K(0) = cx - 150
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 40, K(0) + 0, cy + 60)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(4), cy + 40, K(0) + K(4), cy + 60)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + K(4), cy + 53)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + ay, cy + 53 + ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + ay, cy + 53 - ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(4), cy + 53, K(0) + K(4) - ay, cy + 53 + ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(4), cy + 53, K(0) + K(4) - ay, cy + 53 - ax)
        Pic_bm.DrawString(Moji, fontM, Brushes.Cyan, K(0) + K(4) / 2 - 4, cy + 55)

        'l_asel3
        Moji = "c"
        ' The cursor sums to cx-150+243, where the second bump's falling slope begins, and c
        ' measures that slope's run K(1); the left extension line starts 10 pixels higher so that
        ' it reaches the raised top.
        K(0) = cx - 150 + K(4)
        K(0) = K(0) + K(1) + K(2)
        K(0) = K(0) + K(1) + K(3)
        K(0) = K(0) + K(1) + K(2)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 40 - K(5), K(0) + 0, cy + 60)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(1), cy + 40, K(0) + K(1), cy + 60)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + K(1), cy + 53)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + ay, cy + 53 + ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + ay, cy + 53 - ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(1), cy + 53, K(0) + K(1) - ay, cy + 53 + ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(1), cy + 53, K(0) + K(1) - ay, cy + 53 - ax)
        Pic_bm.DrawString(Moji, fontM, Brushes.Cyan, K(0) + K(1) / 2 - 4, cy + 55)

        'l_asel4_1
        Moji = "d"
        ' Dimension d spans the first bump's flat top, from cx-150+57 to +108, and both of its
        ' extension lines start at the raised level.
        K(0) = cx - 150 + K(4) + K(1)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 40 - K(5), K(0), cy + 60)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(2), cy + 40 - K(5), K(0) + K(2), cy + 60)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + K(2), cy + 53)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + ay, cy + 53 + ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + ay, cy + 53 - ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(2), cy + 53, K(0) + K(2) - ay, cy + 53 + ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(2), cy + 53, K(0) + K(2) - ay, cy + 53 - ax)
        Pic_bm.DrawString(Moji, fontM, Brushes.Cyan, K(0) + K(2) / 2 + 4, cy + 53)

        'l_asel4_2
        Moji = "e"
        ' Dimension e spans the gap between the bumps, from cx-150+129 (36+2*21+51) across
        ' K(3)=42.
        K(0) = cx - 150 + K(4) + 2 * K(1) + K(2)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 40, K(0), cy + 60)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(3), cy + 40, K(0) + K(3), cy + 60)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + K(3), cy + 53)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + ay, cy + 53 + ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0), cy + 53, K(0) + ay, cy + 53 - ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(3), cy + 53, K(0) + K(3) - ay, cy + 53 + ax)
        Pic_bm.DrawLine(Pens.Cyan, K(0) + K(3), cy + 53, K(0) + K(3) - ay, cy + 53 - ax)
        Pic_bm.DrawString(Moji, fontM, Brushes.Cyan, K(0) + K(3) / 2 - 4, cy + 53)

        'l_R
        Moji = "f"
        ' Dimension f gives the full height, 47 pixels from the baseline cy+33 up to the top edge
        ' cy-14, and is drawn at the middle of the left flat, x = cx-150+18.
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(4) / 2, cy + 33, cx - 150 + K(4) / 2, cy - 14)
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(4) / 2, cy - 14, cx - 150 + K(4) / 2 + ax, cy - 14 + ay)
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(4) / 2, cy - 14, cx - 150 + K(4) / 2 - ax, cy - 14 + ay)
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(4) / 2, cy + 33, cx - 150 + K(4) / 2 + ax, cy + 33 - ay)
        Pic_bm.DrawLine(Pens.Cyan, cx - 150 + K(4) / 2, cy + 33, cx - 150 + K(4) / 2 - ax, cy + 33 - ay)
        Pic_bm.DrawString(Moji, fontM, Brushes.Cyan, cx - 150 + K(4) / 2 + 3, cy + 10 - 8)

        ' The repaint request makes the new drawing appear, and the two fonts are disposed here
        ' because each call creates them afresh.
        Pic_gm.Invalidate()
        fontH.Dispose()
        fontM.Dispose()

    End Sub
End Module
