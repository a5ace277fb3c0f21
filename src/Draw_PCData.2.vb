' Draws the cross-section of a receiving beam for RC use onto a Graphics surface. It clears the
' surface to black, traces a white outline of a 133-wide, 107-tall body with a 50-tall upper part
' whose position depends on sw, and writes a title. It then adds cyan dimension lines with
' arrowheads and single-letter labels. All geometry is fixed pixel offsets around the centre of
' the PictureBox's client area, and only sw and Gyo come from the caller. The array gx is reused
' as scratch: gx(0) and gx(6) are reset to the anchor of each next dimension, and gx(3) is halved
' and doubled along the way, so the blocks must run in the order written.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Module Draw_PCData
    '２．(RC用)受け梁配筋図の構築
    Public Sub DrawUkehari_D(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal sw As Integer, ByVal Gyo As Integer)
        Dim xg As Single, yg As Single
        ' gx(1) to gx(5) hold fixed sizes: body width, body height, side offset, upper part
        ' height, and the upper part width used by case 0. gx(0) and gx(6) are the current left x
        ' and bottom y anchors, which later blocks overwrite.
        Dim gx(6) As Single
        Dim Font1 As New System.Drawing.Font("ＭＳ Ｐゴシック", 14)
        Dim Font2 As New System.Drawing.Font("ＭＳ Ｐゴシック", 11)

        '１．外形線の作成
        Pic_bm.Clear(System.Drawing.Color.Black)
        ' Centre of the client area, pushed 20 pixels down.
        xg = Pic_gm.ClientRectangle.Width / 2
        yg = Pic_gm.ClientRectangle.Height / 2 + 20

        gx(1) = 133
        gx(2) = 107
        gx(3) = 33
        gx(4) = 50
        gx(5) = 67

        ' Centres the 133-wide body on xg and puts its bottom edge half the combined 107+50 height
        ' below yg, so the whole shape is vertically centred. For a 400x300 client area, xg = 200,
        ' yg = 170, gx(0) = 133.5 and gx(6) = 248.5.
        gx(0) = xg - gx(1) / 2
        gx(6) = yg + (gx(2) + gx(4)) / 2

        Dim gpPos(2) As Drawing.Point

        ' Each case traces a closed loop of eight segments starting at the bottom-left corner:
        ' right along the bottom, up the right side, around the upper part, and back down the left
        ' side. Case 0 places a 67-wide upper part whose right side is 33 in from the body's right
        ' edge. Any other sw value draws no outline.
        Select Case sw
            Case 0
                Pic_bm.DrawLine(Pens.White, gx(0), gx(6), gx(0) + gx(1), gx(6))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1), gx(6), gx(0) + gx(1), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1), gx(6) - gx(2), gx(0) + gx(1) - gx(3), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) - gx(3), gx(6) - gx(2), gx(0) + gx(1) - gx(3), gx(6) - gx(2) - gx(4))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) - gx(3), gx(6) - gx(2) - gx(4), gx(0) + gx(1) - gx(3) - gx(5), gx(6) - gx(2) - gx(4))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) - gx(3) - gx(5), gx(6) - gx(2) - gx(4), gx(0) + gx(1) - gx(3) - gx(5), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) - gx(3) - gx(5), gx(6) - gx(2), gx(0), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0), gx(6) - gx(2), gx(0), gx(6))
            ' The upper part is twice as wide (134), so its left side lands 34 left of the body's
            ' left edge and overhangs it.
            Case 1
                Pic_bm.DrawLine(Pens.White, gx(0), gx(6), gx(0) + gx(1), gx(6))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1), gx(6), gx(0) + gx(1), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1), gx(6) - gx(2), gx(0) + gx(1) - gx(3), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) - gx(3), gx(6) - gx(2), gx(0) + gx(1) - gx(3), gx(6) - gx(2) - gx(4))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) - gx(3), gx(6) - gx(2) - gx(4), gx(0) + gx(1) - gx(3) - gx(5) * 2, gx(6) - gx(2) - gx(4))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) - gx(3) - gx(5) * 2, gx(6) - gx(2) - gx(4), gx(0) + gx(1) - gx(3) - gx(5) * 2, gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) - gx(3) - gx(5) * 2, gx(6) - gx(2), gx(0), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0), gx(6) - gx(2), gx(0), gx(6))
            ' The upper part's right side moves 33 outside the body's right edge while its left
            ' side stays 33 in from the left edge, giving a 100-wide top that overhangs on the
            ' right.
            Case 2
                Pic_bm.DrawLine(Pens.White, gx(0), gx(6), gx(0) + gx(1), gx(6))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1), gx(6), gx(0) + gx(1), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1), gx(6) - gx(2), gx(0) + gx(1) + gx(3), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) + gx(3), gx(6) - gx(2), gx(0) + gx(1) + gx(3), gx(6) - gx(2) - gx(4))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) + gx(3), gx(6) - gx(2) - gx(4), gx(0) + gx(1) - gx(3) - gx(5), gx(6) - gx(2) - gx(4))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) - gx(3) - gx(5), gx(6) - gx(2) - gx(4), gx(0) + gx(1) - gx(3) - gx(5), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0) + gx(1) - gx(3) - gx(5), gx(6) - gx(2), gx(0), gx(6) - gx(2))
                Pic_bm.DrawLine(Pens.White, gx(0), gx(6) - gx(2), gx(0), gx(6))
        End Select

        ' Only the shifted variants carry the column number, shown one-based from the zero-based
        ' Gyo.
        If sw = 0 Then
            Moji = "受梁－断面"
        Else
            Moji = "受梁－断面  " & CStr(Gyo + 1) & "列目"
        End If

        Pic_bm.DrawString(Moji, Font1, Brushes.White, 3, 3)

        '２．寸法線の作成
        If sw = 1 Then  'k
            ' For sw 1, k spans 66 (twice gx(3)) starting 33 left of the body's left edge, drawn
            ' 30 above the body's top. Its right extension line runs 20 pixels further down than
            ' the left one.
            Moji = "k"
            gx(0) = xg - gx(1) / 2 - gx(3)
            gx(6) = yg + (gx(2) + gx(4)) / 2
            gx(6) = gx(6) - gx(2) - 30

            ' Extension lines span y+7 to y+27 and the dimension line sits at y+20. Each end gets
            ' two short arrowhead strokes, offset by ay horizontally and by ±ax vertically,
            ' pointing inward.
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 7, gx(0), gx(6) + 27)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3) * 2, gx(6) + 7, gx(0) + gx(3) * 2, gx(6) + 47)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + gx(3) * 2, gx(6) + 20)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 + ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 - ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3) * 2, gx(6) + 20, gx(0) + gx(3) * 2 - ay, gx(6) + 20 + ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3) * 2, gx(6) + 20, gx(0) + gx(3) * 2 - ay, gx(6) + 20 - ax)    '00-1
            Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) + gx(3) - 6, gx(6) + 4)     '01-1
            ' Restores gx(0) to the body's left edge, because the right-side block below computes
            ' its position from gx(0).
            gx(0) = xg - gx(1) / 2
        Else    'h
            ' Otherwise h measures the 33-wide strip at the body's left edge, drawn 30 below the
            ' body's top, inside the outline.
            Moji = "h"
            gx(0) = xg - gx(1) / 2
            gx(6) = yg + (gx(2) + gx(4)) / 2
            gx(6) = gx(6) - gx(2) + 30

            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 7, gx(0), gx(6) + 27)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + gx(3), gx(6) + 20)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 + ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 - ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 20, gx(0) + gx(3) - ay, gx(6) + 20 + ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 20, gx(0) + gx(3) - ay, gx(6) + 20 - ax)    '00-1
            Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) + gx(3) / 2 - 4, gx(6) + 4)     '01-1
        End If

        ' For sw 2, k' mirrors k on the right: gx(0) becomes the body's right edge minus 33, and
        ' the 66-wide span reaches 33 past the right edge, covering the overhang drawn by case 2.
        If sw = 2 Then  'k'
            Moji = "k'"
            gx(0) = gx(0) + gx(1) - gx(3)
            gx(6) = yg + (gx(2) + gx(4)) / 2
            gx(6) = gx(6) - gx(2) - 30

            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 7, gx(0), gx(6) + 47)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3) * 2, gx(6) + 7, gx(0) + gx(3) * 2, gx(6) + 27)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + gx(3) * 2, gx(6) + 20)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 + ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 - ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3) * 2, gx(6) + 20, gx(0) + gx(3) * 2 - ay, gx(6) + 20 + ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3) * 2, gx(6) + 20, gx(0) + gx(3) * 2 - ay, gx(6) + 20 - ax)    '00-1
            Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) + gx(3) - 6, gx(6) + 4)     '01-1
        Else    'h
            ' Otherwise h is repeated for the 33-wide strip at the right edge, with only one
            ' extension line, at the body's right edge.
            Moji = "h"
            gx(0) = gx(0) + gx(1) - gx(3)
            gx(6) = yg + (gx(2) + gx(4)) / 2
            gx(6) = gx(6) - gx(2) + 30

            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 7, gx(0) + gx(3), gx(6) + 27)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + gx(3), gx(6) + 20)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 + ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 - ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 20, gx(0) + gx(3) - ay, gx(6) + 20 + ax)    '00-1
            Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 20, gx(0) + gx(3) - ay, gx(6) + 20 - ax)    '00-1
            Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) + gx(3) / 2 - 4, gx(6) + 4)     '01-1
        End If

        ' i measures the 67-wide span starting 33 in from the left edge, 30 below the body's top.
        ' Longes is the label length, used to shift the label left by 8 pixels per character.
        Moji = "i"
        Longes = Len(Moji)
        gx(0) = xg - 67
        gx(6) = yg + (gx(2) + gx(4)) / 2 + 30                     '外形線
        gx(0) = gx(0) + gx(3)
        gx(6) = gx(6) - gx(2)

        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 7, gx(0), gx(6) + 27)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(5), gx(6) + 7, gx(0) + gx(5), gx(6) + 27)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + gx(5), gx(6) + 20)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0), gx(6) + 20)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 + ax)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 - ax)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(5), gx(6) + 20, gx(0) + gx(5) - ay, gx(6) + 20 + ax)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(5), gx(6) + 20, gx(0) + gx(5) - ay, gx(6) + 20 - ax)    '00-1
        Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) + gx(5) / 2 - 8 * Longes, gx(6) + 4)     '01-1

        ' a puts the vertical dimensions on the body's left side for sw 2, where the upper part
        ' overhangs right, and on the right side otherwise. Every horizontal offset below is
        ' multiplied by it.
        Dim a As Integer = 0
        If sw = 2 Then a = -1 Else a = 1

        ' f is the full 107 body height, from the body's top to its bottom. Here the arrowheads
        ' use ax horizontally and ay vertically, the reverse of the horizontal dimensions, so they
        ' point along the vertical line.
        Moji = "f"
        gx(0) = xg - 67
        gx(6) = yg + (gx(2) + gx(4)) / 2
        If sw = 2 Then gx(0) = gx(0) Else gx(0) = gx(0) + gx(1) '外形線
        gx(6) = gx(6) - gx(2)

        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 7 * a, gx(6), gx(0) + 27 * a, gx(6))    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 7 * a, gx(6) + gx(2), gx(0) + 27 * a, gx(6) + gx(2))    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 20 * a, gx(6), gx(0) + 20 * a, gx(6) + gx(2))    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 20 * a, gx(6), gx(0) + 20 * a + ax, gx(6) + ay)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 20 * a, gx(6), gx(0) + 20 * a - ax, gx(6) + ay)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 20 * a, gx(6) + gx(2), gx(0) + 20 * a + ax, gx(6) + gx(2) - ay)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 20 * a, gx(6) + gx(2), gx(0) + 20 * a - ax, gx(6) + gx(2) - ay)    '00-1
        ' The label sits outside the dimension line: 18 left of the edge for sw 2 and 22 right of
        ' it otherwise.
        If sw = 2 Then
            Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) - 18, gx(6) + gx(2) / 2 - 8)     '01-1
        Else
            Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) + 22, gx(6) + gx(2) / 2 - 8)     '01-1
        End If

        ' g measures the 50-high upper part, from its top down to the body's top. With a = 1, the
        ' top extension line starts at the edge minus 26, so it reaches toward the upper part's
        ' side, which is 33 in from the edge.
        Moji = "g"
        gx(0) = xg - 67
        gx(6) = yg + (gx(2) + gx(4)) / 2
        If sw = 2 Then gx(0) = gx(0) Else gx(0) = gx(0) + gx(1) '外形線
        gx(6) = gx(6) - gx(2) - gx(4)

        Pic_bm.DrawLine(Pens.Cyan, gx(0) - gx(3) * a + 7 * a, gx(6), gx(0) + 27 * a, gx(6))    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 7 * a, gx(6) + gx(4), gx(0) + 27 * a, gx(6) + gx(4))    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 20 * a, gx(6), gx(0) + 20 * a, gx(6) + gx(2))    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 20 * a, gx(6), gx(0) + 20 * a + ax, gx(6) + ay)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 20 * a, gx(6), gx(0) + 20 * a - ax, gx(6) + ay)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 20 * a, gx(6) + gx(4), gx(0) + 20 * a + ax, gx(6) + gx(4) - ay)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + 20 * a, gx(6) + gx(4), gx(0) + 20 * a - ax, gx(6) + gx(4) - ay)    '00-1
        If sw = 2 Then
            Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) - 18, gx(6) + gx(4) / 2 - 8)     '01-1
        Else
            Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) + 22, gx(6) + gx(4) / 2 - 8)     '01-1
        End If

        ' ReDim gives gpPos three fresh, zeroed Points before the triangle markers below fill
        ' them.
        ReDim gpPos(2)
        ' sw 1 draws l across the full 33 from the body's left edge. Other values halve gx(3) to
        ' 16.5 and draw j from 16.5 to 33 in. The halving persists and changes every later use of
        ' gx(3).
        If sw = 1 Then   'l　標準
            Moji = "l"
            gx(0) = xg - gx(1) / 2                                       '外形線
            gx(6) = yg + (gx(2) + gx(4)) / 2
            gx(6) = gx(6) - gx(2)
        Else    'j
            Moji = "j"
            gx(3) = gx(3) / 2

            gx(0) = xg - gx(1) / 2 + gx(3)                               '外形線
            gx(6) = yg + (gx(2) + gx(4)) / 2
            gx(6) = gx(6) - gx(2)
        End If
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 7, gx(0), gx(6) + 27)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 7, gx(0) + gx(3), gx(6) + 37)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + gx(3), gx(6) + 20)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 + ax)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 - ax)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 20, gx(0) + gx(3) - ay, gx(6) + 20 + ax)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 20, gx(0) + gx(3) - ay, gx(6) + 20 - ax)    '00-1
        Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) + gx(3) / 2 - 4, gx(6) + 4)     '01-1
        ' For sw 0 and 2, a filled upward triangle 8 pixels tall is drawn just above the body's
        ' top at the left end of j, its base 3 pixels above the edge.
        If sw <> 1 Then
            gpPos(0).X = gx(0) - 5 : gpPos(0).Y = gx(6) - 3
            gpPos(1).X = gx(0) + 0 : gpPos(1).Y = gx(6) - 11
            gpPos(2).X = gx(0) + 5 : gpPos(2).Y = gx(6) - 3
            Pic_bm.FillPolygon(Brushes.Cyan, gpPos)
        End If

        ' For sw 1 the halving happens only now, after l has been drawn at full width, so the
        ' second span below is 16.5 wide as in the other cases.
        If sw = 1 Then   'j　標準
            Moji = "j"
            gx(3) = gx(3) / 2

            gx(0) = xg - gx(1) / 2 + gx(3)                               '外形線
            gx(6) = yg + (gx(2) + gx(4)) / 2
            gx(6) = gx(6) - gx(2)
        End If

        ' sw 2 doubles gx(3) back to 33 and places l' at the left edge + 100, spanning to the
        ' right edge. Otherwise gx(0) moves from left + 16.5 by 133 - 49.5, landing at left + 100.
        ' That span keeps width 16.5 and is still labelled j from the block above.
        If sw = 2 Then   'l'
            Moji = "l'"
            gx(3) = gx(3) * 2
            gx(0) = xg - gx(1) / 2 + gx(3)                               '外形線
            gx(0) = gx(0) + gx(1) - gx(3) * 2
        Else
            gx(0) = gx(0) + gx(1) - gx(3) * 3
        End If

        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 7, gx(0), gx(6) + 37)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 7, gx(0) + gx(3), gx(6) + 27)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + gx(3), gx(6) + 20)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 + ax)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0), gx(6) + 20, gx(0) + ay, gx(6) + 20 - ax)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 20, gx(0) + gx(3) - ay, gx(6) + 20 + ax)    '00-1
        Pic_bm.DrawLine(Pens.Cyan, gx(0) + gx(3), gx(6) + 20, gx(0) + gx(3) - ay, gx(6) + 20 - ax)    '00-1
        Pic_bm.DrawString(Moji, Font2, Brushes.Cyan, gx(0) + gx(3) / 2 - 4, gx(6) + 4)     '01-1
        ' Outside sw 2, the triangle marks the right end of this span, at left + 116.5.
        If sw <> 2 Then
            gpPos(0).X = gx(0) + gx(3) - 5 : gpPos(0).Y = gx(6) - 3
            gpPos(1).X = gx(0) + gx(3) + 0 : gpPos(1).Y = gx(6) - 11
            gpPos(2).X = gx(0) + gx(3) + 5 : gpPos(2).Y = gx(6) - 3
            Pic_bm.FillPolygon(Brushes.Cyan, gpPos)
        End If

        ' The fonts are created on each call, so they are released here. The stock Pens and
        ' Brushes are shared objects and are not disposed.
        Font1.Dispose()
        Font2.Dispose()

        ' Requests a repaint of Pic_gm after all drawing into Pic_bm has finished.
        Pic_gm.Invalidate()  '2015/01/09

    End Sub

End Module
