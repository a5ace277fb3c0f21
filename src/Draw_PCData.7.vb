' Draws a fixed legend figure in white and cyan: an 80-pixel square centred in Pic_gm's client
' area, standing on a longer base line, labelled 車止め and 上部工, with dimension lines for 幅, 作用位置 and
' 高さ. Every coordinate derives from the client-area centre, so the figure stays centred at any box
' size.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Draw_PCData
    Public Sub DrawKurumaDome(ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As PictureBox)
        '//車止め描画//
        Dim dome(6) As Single
        Dim cx, cy As Single
        Dim dome_font As New Font("ＭＳ Ｐゴシック", 14)
        Dim daihyou_font As New Font("ＭＳ Ｐゴシック", 10)

        '台形のサイズでクリア
        Pic_bm.Clear(Color.Black)

        '枠の中心座標
        cx = Pic_gm.ClientRectangle.Width / 2
        cy = Pic_gm.ClientRectangle.Height / 2

        '//車止め台形//
        dome(0) = 80         '台形の一辺
        ' Example: a 300 by 200 client area gives cx = 150 and cy = 100, so dome(1) = 110 and
        ' dome(2) = 60 and the square spans x 110..190, y 60..140.
        dome(1) = cx - dome(0) / 2      '左台形の左上角の
        dome(2) = cy - dome(0) / 2      '上台形の左上角の

        '//車止め台形凡例//
        Pic_bm.DrawLine(Pens.White, dome(1), dome(2), dome(1) + dome(0), dome(2))
        Pic_bm.DrawLine(Pens.White, dome(1) + dome(0), dome(2), dome(1) + dome(0), dome(2) + dome(0))
        Pic_bm.DrawLine(Pens.White, dome(1) + dome(0), dome(2) + dome(0), dome(1), dome(2) + dome(0))
        Pic_bm.DrawLine(Pens.White, dome(1), dome(2) + dome(0), dome(1), dome(2))
        ' The base line lies on the square's bottom edge and reaches one side length beyond it on
        ' both sides (x 30..270 in the example); the next line drops one side length from its left
        ' end.
        Pic_bm.DrawLine(Pens.White, dome(1) - dome(0), dome(2) + dome(0), dome(1) + 2 * dome(0), dome(2) + dome(0))
        Pic_bm.DrawLine(Pens.White, dome(1) - dome(0), dome(2) + dome(0), dome(1) - dome(0), dome(2) + dome(0) + dome(0))
        ' Text is shifted left by 11 + 1.5 × font size (32 px at size 14) and up by half the size,
        ' so 車止め sits near the square's centre and 上部工 one side length lower.
        Pic_bm.DrawString("車止め", dome_font, Brushes.White, cx - 11 - dome_font.Size * 1.5, cy - dome_font.Size * 0.5)
        Pic_bm.DrawString("上部工", dome_font, Brushes.White, cx - 11 - dome_font.Size * 1.5, cy + dome(0) - dome_font.Size * 0.5)
        '//幅要素凡例//
        Pic_bm.DrawLine(Pens.Cyan, dome(1), dome(2) - 7, dome(1), dome(2) - 27)
        Pic_bm.DrawLine(Pens.Cyan, dome(1) + dome(0), dome(2) - 7, dome(1) + dome(0), dome(2) - 27)
        Pic_bm.DrawLine(Pens.Cyan, dome(1), dome(2) - 20, dome(1) + dome(0), dome(2) - 20)
        Pic_bm.DrawLine(Pens.Cyan, dome(1), dome(2) - 20, dome(1) + Ay, dome(2) - 20 + Ax)
        Pic_bm.DrawLine(Pens.Cyan, dome(1), dome(2) - 20, dome(1) + Ay, dome(2) - 20 - Ax)
        Pic_bm.DrawLine(Pens.Cyan, dome(1) + dome(0), dome(2) - 20, dome(1) + dome(0) - Ay, dome(2) - 20 + Ax)
        Pic_bm.DrawLine(Pens.Cyan, dome(1) + dome(0), dome(2) - 20, dome(1) + dome(0) - Ay, dome(2) - 20 - Ax)
        Pic_bm.DrawString("幅", daihyou_font, Brushes.Cyan, dome(1) + dome(0) / 2 - 7 - daihyou_font.Size * 0.5, dome(2) - 27 - daihyou_font.Size)
        '//作用位置凡例//
        Pic_bm.DrawLine(Pens.Cyan, dome(1) - dome(0), dome(2) + dome(0) - 7, dome(1) - dome(0), dome(2) - 27)
        Pic_bm.DrawLine(Pens.Cyan, dome(1) - dome(0), dome(2) - 20, dome(1), dome(2) - 20)
        Pic_bm.DrawLine(Pens.Cyan, dome(1) - dome(0), dome(2) - 20, dome(1) - dome(0) + Ay, dome(2) - 20 + Ax)
        Pic_bm.DrawLine(Pens.Cyan, dome(1) - dome(0), dome(2) - 20, dome(1) - dome(0) + Ay, dome(2) - 20 - Ax)
        Pic_bm.DrawLine(Pens.Cyan, dome(1), dome(2) - 20, dome(1) - Ay, dome(2) - 20 + Ax)
        Pic_bm.DrawLine(Pens.Cyan, dome(1), dome(2) - 20, dome(1) - Ay, dome(2) - 20 - Ax)
        Pic_bm.DrawString("作用位置", daihyou_font, Brushes.Cyan, dome(1) - dome(0) / 2 - 7 - daihyou_font.Size * 2, dome(2) - 27 - daihyou_font.Size)
        '//高さ要素凡例//
        Pic_bm.DrawLine(Pens.Cyan, dome(1) + dome(0) + 7, dome(2), dome(1) + dome(0) + 27, dome(2))
        Pic_bm.DrawLine(Pens.Cyan, dome(1) + dome(0) + 7, dome(2) + dome(0), dome(1) + dome(0) + 27, dome(2) + dome(0))
        ' The 高さ dimension line sits 20 px right of the square and covers its full side.
        Pic_bm.DrawLine(Pens.Cyan, dome(1) + dome(0) + 20, dome(2), dome(1) + dome(0) + 20, dome(2) + dome(0))
        Pic_bm.DrawLine(Pens.Cyan, dome(1) + dome(0) + 20, dome(2), dome(1) + dome(0) + 20 + Ax, dome(2) + Ay)
        Pic_bm.DrawLine(Pens.Cyan, dome(1) + dome(0) + 20, dome(2), dome(1) + dome(0) + 20 - Ax, dome(2) + Ay)
        Pic_bm.DrawLine(Pens.Cyan, dome(1) + dome(0) + 20, dome(2) + dome(0), dome(1) + dome(0) + 20 + Ax, dome(2) + dome(0) - Ay)
        Pic_bm.DrawLine(Pens.Cyan, dome(1) + dome(0) + 20, dome(2) + dome(0), dome(1) + dome(0) + 20 - Ax, dome(2) + dome(0) - Ay)
        Pic_bm.DrawString("高さ", daihyou_font, Brushes.Cyan, dome(1) + dome(0) + 20 + 5, dome(2) + dome(0) / 2 - 7)

        ' The fonts are created on every call, so they are disposed once all text is drawn.
        dome_font.Dispose()
        daihyou_font.Dispose()

        Pic_gm.Invalidate()
        '//車止め描画//
    End Sub
End Module
