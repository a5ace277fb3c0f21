' Draws a side-view schematic of a rail segment onto an off-screen Graphics surface, then asks the
' PictureBox to repaint it. One Sub does all the work in order. It clears the surface, builds a
' fixed-size profile polygon centred in the control and, when the grid has rows, reads a count
' from the sixth cell of row m to lay out a row of evenly spaced rectangles. It then draws fixed
' dimension lines labelled from Blgdata entries m and m+1, and highlights in cyan the feature tied
' to column n, labelled with that column's header. All coordinates live in the array d, and
' several slots are reassigned part way through, so later steps depend on the order of those
' reassignments.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Draw_PCData

    '************************************************
    '* NAME       : DrawHoroLength
    '* FUNCTION   : 複数のデータを一本の線で表しロングレールを描く
    '* ARGUMENT   : Pic_bm.... pictureboxに変換されるメモリーデバイスコンテキスト オブジェクト
    '*              Pic_gm.... 描画先の オブジェクト
    '*              Grid ..... データグリッドビュー
    '*              m,n....... 位置、特定する行、列番号
    '* RETURN     : 
    '************************************************
    '
    '---- ロングレール ----
    '   d0 : ロングレール(レール〜レール)全長
    '   d1 : 継目いため板高さ
    '   d2 : レール(継目いため板)厚さ
    '   d3 : 継目いため板とりつけボルト〜レール下面
    '   d4 : レール(継目いため板)先端間隔
    '   d5 : いため板全長
    '   d6 : いため板間隔
    '   d7 : レール開始点Ｘ
    '   d8 : レール開始点Ｙ
    '   d9 : レール幅
    '         
    '      <-------------------------------d0------------------------------->
    '      .                                                               .
    '      .<--d4-->                                             <--d4-->  .
    '      .       .                                             .       . /\
    '      .       *********************************************** ........ ||
    '      .       .                            <----d6---->     .       . d1
    '      .       ***************            *****************        . ||||
    '      .       .                            .               .       . \/
    '      ./\    ./\                           .              /\      /\ /\
    '      ||   <-d5-->                         <-d5-->        d3      || ||
    '      d2                                                  ||      || d9
    '      ||                                                  \/      \/ \/
    '===================================================================== =====
    '
    '
    '---- リップルマーク ----
    '   d10: 継目いため板接続部間隔
    '   d11: ①レール(継目いため板)長さ
    '   d12: ②レール(継目いため板)長さ
    '   d13: 描画点Ｘ
    '   d14: 描画点Ｙ
    ' 
    '      <------------d0----------->
    '      .                          .
    '      .  <--d11-->  <--d10-->    .
    '      .  *********            *********
    '      .  .       .  <--d12-->  .       .
    '      .  .       .            .       .
    '===================================================================== =====
    '
    '
    '---- 寸法 ----
    '
    '      <-------------------------------d0------------------------------->
    '      *===============================00================================*
    '      *                               0 0                              *
    'b1    *                              0  0                              *
    '      *              (ax)           0   00          (ax)               *
    '      *              ..............0    0.............                *   ↑
    '      *              .              00 000            .                *	  43[mm] ; GL
    '      *              .              0                 .                *	  b1[mm] ; AV=[b1]mm
    '      *              .              0                 .                *	  ------------
    '      *              .              0                 .                *     Ave[mm] ; SL
    'b2    *              .              0                 .                *
    '      *              .              0                 .                *   ↓
    '      *============= &  & ========= * ======= &  ======================* =====
    '      *000         000000         0     0000       0000000         000*
    '      *000         0000000         0     00        0000000          000*
    '      *000        000 000  &      0 0         &   000 000      &   000*
    '      *000        00   0000000  0   0          00000   00000000   00000000*
    '      *000       000    000000 0    0            000      00000      000*
    '      *000       000           0     0           00                  000*
    '      *000      00             0     0           00                  000*
    '      *000     000             0     0            000                000*
    '      *00     000              0     0            000                000*
    '      *00    000               0     0             00                00*
    '      *00    00                0     0             00                00*





    Public Sub DrawHoroLength(ByVal m As Integer, ByVal n As Integer, ByVal Grid As AEC_GRID, ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        ' Declared Single, yet used both as the index into Pts and as a For counter below; Option
        ' Strict Off lets it convert to an integer index on each use.
        Dim i As Single
        ' In VB.NET the trailing As Single applies to all three names, so d is a Single array with
        ' slots 0 to 20, each starting at 0. Slots 10 to 12 are set only inside the count branches
        ' below, so an unmatched count leaves them at 0 for the cyan dimensions later.
        Dim d(20), cx, cy As Single
        Dim k As Integer
        Dim Bsign As String
        ' Created on every call and disposed at the end of the Sub; every label below shares it.
        Dim Fnt As New Font("ＭＳ ゴシック", 10)
        ' Twelve vertices, indices 0 to 11, one for each corner of the profile outline that is
        ' filled below.
        Dim Pts(11) As Point

        ' The whole surface is wiped first, so each call redraws the picture from scratch rather
        ' than layering on an earlier one.
        Pic_bm.Clear(Color.Black)
        ' cx and cy are the control's centre in client pixels, and every later position is an
        ' offset from them, so the drawing stays centred when the control is resized. For an 800
        ' by 400 control, cx = 400 and cy = 200.
        cx = Pic_gm.ClientRectangle.Width / 2.0!           '表示幅の半分
        cy = Pic_gm.ClientRectangle.Height / 2.0!          '表示高さの半分

        '---- ロングレール描画 ----
        If (FLG_DrawHoroLngth = 0) Then
            ' All sizes here are fixed pixel lengths, not values read from the grid. d(0) = 1600/3
            ' ≈ 533.33 is the overall length, so the drawing spans about 533 pixels whatever the
            ' data.
            d(0) = 16 * 100 / 3     '継目いため板全長   
            d(1) = 32               '継目いため板高さ    
            d(2) = 16               '継目いため板厚さ
            d(3) = 8                '継目いため板取付けボルト〜レール下面
            ' Inset of the highest part from each end, 200/3 ≈ 66.67.
            d(4) = 200 / 3          '継目いため板先端間隔
            ' Length of the flat lower run at each end before the slope begins.
            d(5) = 100              'いため板間隔   
            ' Horizontal run of each slope, 100/3 ≈ 33.33, over which the outline rises by d(2) =
            ' 16.
            d(6) = 100 / 3
            ' Left end of the profile, half the length left of centre. With cx = 400 this is 400 -
            ' 266.67 = 133.33.
            d(7) = cx - d(0) / 2!   'レール開始点Ｘ
            ' Bottom line of the profile, placed so that the total height d(1)+d(2)+d(3) = 56 is
            ' split evenly about cy. With cy = 200 the bottom is at 228 and the top at 172.
            d(8) = cy + (d(1) + d(2) + d(3)) / 2!
            ' Height of the two end blocks, 32 + 16 = 48; the inner top sits a further d(3) = 8
            ' above them.
            d(9) = d(1) + d(2)

            ' i walks the vertices around the outline starting at the bottom-left corner. The
            ' order must follow the outline, or FillPolygon produces a self-crossing shape.
            i = 0
            ' Point holds integer coordinates, so each Single is rounded on assignment. The white
            ' outline below uses the unrounded Singles and can sit up to half a pixel off the
            ' fill.
            Pts(i).X = d(7)                      '⑨(0-0:1)
            Pts(i).Y = d(8)
            i = i + 1
            ' End of the left flat run, 100 pixels in from the left end.
            Pts(i).X = d(7) + d(5)               '①(1-0:1)
            Pts(i).Y = d(8)
            i = i + 1
            ' Top of the left slope, 33.33 further right and 16 up.
            Pts(i).X = d(7) + d(5) + d(6)        '②(1-1:2)
            Pts(i).Y = d(8) - d(2)
            i = i + 1
            ' Mirror of the previous vertex, measured back from the right end, so the shape is
            ' symmetric about cx.
            Pts(i).X = d(7) + d(0) - d(5) - d(6) '⑥(2-1:2)
            Pts(i).Y = d(8) - d(2)
            i = i + 1
            ' Foot of the right slope, back on the bottom line.
            Pts(i).X = d(7) + d(0) - d(5)        '⑦(2-0:2)
            Pts(i).Y = d(8)
            i = i + 1
            ' Bottom-right corner, at the full length d(0).
            Pts(i).X = d(7) + d(0)               '⑩(1-0:2)
            Pts(i).Y = d(8)
            i = i + 1
            ' Up the right end face by the block height of 48.
            Pts(i).X = d(7) + d(0)               '⑧(1-1:3)
            Pts(i).Y = d(8) - d(9)
            i = i + 1
            ' Step inward by the inset d(4) at block height.
            Pts(i).X = d(7) + d(0) - d(4)        '③(2-1:3)
            Pts(i).Y = d(8) - d(9)
            i = i + 1
            ' Up a further d(3) to the highest level; with cy = 200 that is 228 - 56 = 172.
            Pts(i).X = d(7) + d(0) - d(4)        '⑤(2-1:4)
            Pts(i).Y = d(8) - d(9) - d(3)
            i = i + 1
            ' Across the top to the left inset, giving a top edge of d(0) - 2·d(4) = 400 pixels.
            Pts(i).X = d(7) + d(4)               '④(1-1:4)
            Pts(i).Y = d(8) - d(9) - d(3)
            i = i + 1
            ' Back down to block height at the left inset.
            Pts(i).X = d(7) + d(4)               '③(2-0:4)
            Pts(i).Y = d(8) - d(9)
            i = i + 1
            ' Last vertex, the top of the left end face; FillPolygon closes the shape back to the
            ' first vertex itself.
            Pts(i).X = d(7)                      '②(1-0:4)
            Pts(i).Y = d(8) - d(9)
            i = i + 1

            ' The fill is drawn first so the white edges drawn afterwards sit on top of it.
            Pic_bm.FillPolygon(Brushes.DarkGray, Pts) '内部を塗りつぶす

            ' The outline is drawn as separate segments in the same order as the vertices. These
            ' five follow the bottom edge from left to right, including both slopes.
            Pic_bm.DrawLine(Pens.White, d(7), d(8), d(7) + d(5), d(8))
            Pic_bm.DrawLine(Pens.White, d(7) + d(5), d(8), d(7) + d(5) + d(6), d(8) - d(2))
            Pic_bm.DrawLine(Pens.White, d(7) + d(5) + d(6), d(8) - d(2), d(7) + d(0) - d(5) - d(6), d(8) - d(2))
            Pic_bm.DrawLine(Pens.White, d(7) + d(0) - d(5) - d(6), d(8) - d(2), d(7) + d(0) - d(5), d(8))
            Pic_bm.DrawLine(Pens.White, d(7) + d(0) - d(5), d(8), d(7) + d(0), d(8))

            ' These follow the right face, the upper steps and the top edge back toward the left.
            Pic_bm.DrawLine(Pens.White, d(7) + d(0), d(8), d(7) + d(0), d(8) - d(9))
            Pic_bm.DrawLine(Pens.White, d(7) + d(0), d(8) - d(9), d(7) + d(0) - d(4), d(8) - d(9))
            Pic_bm.DrawLine(Pens.White, d(7) + d(0) - d(4), d(8) - d(9), d(7) + d(0) - d(4), d(8) - d(9) - d(3))
            Pic_bm.DrawLine(Pens.White, d(7) + d(0) - d(4), d(8) - d(9) - d(3), d(7) + d(4), d(8) - d(9) - d(3))
            Pic_bm.DrawLine(Pens.White, d(7) + d(4), d(8) - d(9) - d(3), d(7) + d(4), d(8) - d(9))
            Pic_bm.DrawLine(Pens.White, d(7) + d(4), d(8) - d(9), d(7), d(8) - d(9))
            ' Closing edge down the left face; separate DrawLine calls form no closed path, so
            ' this segment has to be drawn explicitly.
            Pic_bm.DrawLine(Pens.White, d(7), d(8) - d(9), d(7), d(8))

            '---- 寸法 ----
            If (Grid.RowCount > 0) Then
                ' The sixth cell of row m holds a count k; m is treated as 1-based, hence m - 1.
                ' VB.Val turns empty or non-numeric text into 0, which matches no branch, so no
                ' rectangles are drawn and d(10) to d(12) stay 0. Each branch from 1 to 10 draws k
                ' + 1 rectangles: an end one of width d(11), k - 1 middle ones of width d(12) and
                ' a closing end one of width d(11), separated by k gaps of d(10). For k = 1 the
                ' second rectangle uses d(12), which equals d(11) there.
                If (VB.Val(Grid.Rows(m - 1).Cells(5).Value) = 1) Then
                    ' For k = 1 both rectangles are 440/3 ≈ 146.67 wide, with one gap of 80. In
                    ' every branch the sizes satisfy 2·d(11) + (k - 1)·d(12) + k·d(10) = 1120/3 ≈
                    ' 373.33. The row therefore always ends 80 pixels short of the right end,
                    ' mirroring its 80-pixel start on the left.
                    d(10) = 80                              'リップルマークサイズ    
                    d(11) = 440 / 3                         'リップルマークサイズ    
                    d(12) = 440 / 3                         'リップルマークサイズ    
                    d(14) = d(8)
                    ' The rectangles' top is 48 above the bottom line, level with the top of the
                    ' end blocks.
                    d(15) = 16 * 3
                    ' Rectangle height is 76/3 ≈ 25.33, so each spans from d(8) - 48 down to about
                    ' d(8) - 22.67.
                    d(16) = 76 / 3
                    ' The first rectangle starts at the inset plus 40/3, that is 66.67 + 13.33 =
                    ' 80 pixels from the left end.
                    d(13) = d(7) + d(4) + 40 / 3
                    ' Each rectangle is filled black first to blank out the grey fill beneath,
                    ' then outlined in white.
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                    ' Advance past the rectangle just drawn and one gap. This running X in d(13)
                    ' is what spaces the row, so each step must add the width that was actually
                    ' drawn.
                    d(13) = d(13) + d(10) + d(11)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                ElseIf (VB.Val(Grid.Rows(m - 1).Cells(5).Value) = 2) Then
                    ' Worked case k = 2: start 80 from the left; the first rectangle is 93.33 wide
                    ' and ends at 173.33; a 53.33 gap leads to 226.67; the middle one, 80 wide,
                    ' ends at 306.67; another gap leads to 360; the last, 93.33 wide, ends at
                    ' 453.33, which is 533.33 - 80.
                    d(10) = 160 / 3                          'リップルマークサイズ    
                    d(11) = 280 / 3                          'リップルマークサイズ    
                    d(12) = 80                               'リップルマークサイズ    
                    d(14) = d(8)
                    d(15) = 16 * 3
                    d(16) = 76 / 3
                    d(13) = d(7) + d(4) + 40 / 3
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                    d(13) = d(13) + d(10) + d(11)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    ' The step before the last rectangle adds d(12), because the rectangle just
                    ' drawn was a middle one.
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                ElseIf (VB.Val(Grid.Rows(m - 1).Cells(5).Value) = 3) Then
                    ' k = 3: two end rectangles of 66.67, two middle ones of 60 and three gaps of
                    ' 40.
                    d(10) = 120 / 3                          'リップルマークサイズ    
                    d(11) = 200 / 3                          'リップルマークサイズ    
                    d(12) = 60                          'リップルマークサイズ    
                    d(14) = d(8)
                    d(15) = 16 * 3
                    d(16) = 76 / 3
                    d(13) = d(7) + d(4) + 40 / 3
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                    d(13) = d(13) + d(10) + d(11)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))

                ElseIf (VB.Val(Grid.Rows(m - 1).Cells(5).Value) = 4) Then
                    ' k = 4: ends of 50, three middles of 46.67 and four gaps of 33.33. The same
                    ' running-X pattern adds one more middle rectangle for each step in k.
                    d(10) = 100 / 3                       'リップルマークサイズ    
                    d(11) = 50                          'リップルマークサイズ    
                    d(12) = 140 / 3                          'リップルマークサイズ    
                    d(14) = d(8)
                    d(15) = 16 * 3
                    d(16) = 76 / 3
                    d(13) = d(7) + d(4) + 40 / 3
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                    d(13) = d(13) + d(10) + d(11)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                ElseIf (VB.Val(Grid.Rows(m - 1).Cells(5).Value) = 5) Then
                    ' k = 5: ends of 53.33, four middles of 33.33 and five gaps of 26.67.
                    d(10) = 80 / 3                          'リップルマークサイズ    
                    d(11) = 160 / 3                          'リップルマークサイズ    
                    d(12) = 100 / 3                          'リップルマークサイズ    
                    d(14) = d(8)
                    d(15) = 16 * 3
                    d(16) = 76 / 3
                    d(13) = d(7) + d(4) + 40 / 3
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                    d(13) = d(13) + d(10) + d(11)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                ElseIf (VB.Val(Grid.Rows(m - 1).Cells(5).Value) = 6) Then
                    ' k = 6: ends of 26.67, five middles of 40 and six gaps of 20.
                    d(10) = 60 / 3                          'リップルマークサイズ    
                    d(11) = 80 / 3                          'リップルマークサイズ    
                    d(12) = 120 / 3                          'リップルマークサイズ    
                    d(14) = d(8)
                    d(15) = 16 * 3
                    d(16) = 76 / 3
                    d(13) = d(7) + d(4) + 40 / 3
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                    d(13) = d(13) + d(10) + d(11)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                ElseIf (VB.Val(Grid.Rows(m - 1).Cells(5).Value) = 7) Then
                    ' k = 7: ends of 40, six middles of 33.33 and seven gaps of 13.33.
                    d(10) = 40 / 3                          'リップルマークサイズ    
                    d(11) = 120 / 3                          'リップルマークサイズ    
                    d(12) = 100 / 3                          'リップルマークサイズ    
                    d(14) = d(8)
                    d(15) = 16 * 3
                    d(16) = 76 / 3
                    d(13) = d(7) + d(4) + 40 / 3
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                    d(13) = d(13) + d(10) + d(11)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                ElseIf (VB.Val(Grid.Rows(m - 1).Cells(5).Value) = 8) Then
                    ' k = 8: ends of 40, seven middles of 26.67 and eight gaps of 13.33.
                    d(10) = 40 / 3                          'リップルマークサイズ    
                    d(11) = 120 / 3                          'リップルマークサイズ    
                    d(12) = 80 / 3                          'リップルマークサイズ    
                    d(14) = d(8)
                    d(15) = 16 * 3
                    d(16) = 76 / 3
                    d(13) = d(7) + d(4) + 40 / 3
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                    d(13) = d(13) + d(10) + d(11)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                ElseIf (VB.Val(Grid.Rows(m - 1).Cells(5).Value) = 9) Then
                    ' k = 9: every rectangle is 25.33 wide, equal to its height, with nine gaps of
                    ' 13.33.
                    d(10) = 40 / 3                          'リップルマークサイズ    
                    d(11) = 76 / 3                          'リップルマークサイズ    
                    d(12) = 76 / 3                          'リップルマークサイズ    
                    d(14) = d(8)
                    d(15) = 16 * 3
                    d(16) = 76 / 3
                    d(13) = d(7) + d(4) + 40 / 3
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                    d(13) = d(13) + d(10) + d(11)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                ElseIf (VB.Val(Grid.Rows(m - 1).Cells(5).Value) = 10) Then
                    ' k = 10: ends of 30, nine middles of 20 and ten gaps of 13.33.
                    d(10) = 40 / 3                          'リップルマークサイズ    
                    d(11) = 90 / 3                          'リップルマークサイズ    
                    d(12) = 60 / 3                          'リップルマークサイズ    
                    d(14) = d(8)
                    d(15) = 16 * 3
                    d(16) = 76 / 3
                    d(13) = d(7) + d(4) + 40 / 3
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                    d(13) = d(13) + d(10) + d(11)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(12), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(12), d(16))
                    d(13) = d(13) + d(10) + d(12)
                    Pic_bm.FillRectangle(Brushes.Black, d(13), d(14) - d(15), d(11), d(16))
                    Pic_bm.DrawRectangle(Pens.White, d(13), d(14) - d(15), d(11), d(16))
                End If
                ' From here on, d(13) and d(14) no longer track rectangles. They become the left
                ' and right ends of the profile, used as the inner extension lines of the upper
                ' dimension.
                d(13) = cx - d(0) / 2!
                d(14) = cx + d(0) / 2!
                ' d(8) is switched to the top of the profile (cy - 28) so the upper dimension sits
                ' above it. It is switched back before the lower dimension, and the cyan section
                ' relies on that second value.
                d(8) = cy - (d(1) + d(2) + d(3)) / 2!

                ' Extension lines at a fixed ±300 pixels from centre, about 33 pixels beyond each
                ' end of the 533-pixel profile, running from cy up to cy - 82.67.
                Pic_bm.DrawLine(Pens.White, cx - 300, cy, cx - 300, cy - 82.666664!)
                Pic_bm.DrawLine(Pens.White, cx + 300, cy, cx + 300, cy - 82.666664!)
                ' The SL dimension line spans the full ±300, 76 above centre; the two short
                ' strokes drawn from each end form its arrowheads.
                Pic_bm.DrawLine(Pens.White, cx - 300, cy - 76, cx + 300, cy - 76)
                Pic_bm.DrawLine(Pens.White, cx - 300, cy - 76, cx - 300 + ay, cy - 76 + ax)
                Pic_bm.DrawLine(Pens.White, cx - 300, cy - 76, cx - 300 + ay, cy - 76 - ax)
                Pic_bm.DrawLine(Pens.White, cx + 300, cy - 76, cx + 300 - ay, cy - 76 + ax)
                Pic_bm.DrawLine(Pens.White, cx + 300, cy - 76, cx + 300 - ay, cy - 76 - ax)
                ' Moji and Longes are not declared in this Sub, and both are reused for every
                ' label below.
                Moji = "SL"
                ' Text is centred by shifting it left by Longes·4, which assumes about 8 pixels
                ' per character. "SL" therefore starts 8 pixels left of cx, 15 above the line.
                Longes = Len(Moji) : Pic_bm.DrawString(Moji, Fnt, Brushes.White, cx - Longes * 4, cy - 91)

                ' Extension lines at the two ends of the profile, running from 7 to 27 pixels
                ' above its top.
                Pic_bm.DrawLine(Pens.White, d(13), d(8) - 7, d(13), d(8) - 27)
                Pic_bm.DrawLine(Pens.White, d(14), d(8) - 7, d(14), d(8) - 27)
                ' The GL line runs 20 above the top across the full ±300 span, crossing the
                ' extension lines at the profile ends.
                Pic_bm.DrawLine(Pens.White, cx - 300, d(8) - 20, cx + 300, d(8) - 20)
                Pic_bm.DrawLine(Pens.White, d(13), d(8) - 20, d(13) + ay, d(8) - 20 + ax)
                Pic_bm.DrawLine(Pens.White, d(13), d(8) - 20, d(13) + ay, d(8) - 20 - ax)
                Pic_bm.DrawLine(Pens.White, d(14), d(8) - 20, d(14) - ay, d(8) - 20 + ax)
                Pic_bm.DrawLine(Pens.White, d(14), d(8) - 20, d(14) - ay, d(8) - 20 - ax)
                Moji = "GL"
                Longes = Len(Moji) : Pic_bm.DrawString(Moji, Fnt, Brushes.White, cx - Longes * 4, d(8) - 35)

                ' More arrowheads at the outer extension lines, plus reversed ones at the profile
                ' ends, make the GL line read as three spans: a 33.33-pixel margin on each side
                ' and the profile length between them.
                Pic_bm.DrawLine(Pens.White, cx - 300, d(8) - 20, cx - 300 + ay, d(8) - 20 + ax)
                Pic_bm.DrawLine(Pens.White, cx - 300, d(8) - 20, cx - 300 + ay, d(8) - 20 - ax)
                Pic_bm.DrawLine(Pens.White, cx + 300, d(8) - 20, cx + 300 - ay, d(8) - 20 + ax)
                Pic_bm.DrawLine(Pens.White, cx + 300, d(8) - 20, cx + 300 - ay, d(8) - 20 - ax)
                Pic_bm.DrawLine(Pens.White, d(13), d(8) - 20, d(13) - ay, d(8) - 20 + ax)
                Pic_bm.DrawLine(Pens.White, d(13), d(8) - 20, d(13) - ay, d(8) - 20 - ax)
                Pic_bm.DrawLine(Pens.White, d(14), d(8) - 20, d(14) + ay, d(8) - 20 + ax)
                Pic_bm.DrawLine(Pens.White, d(14), d(8) - 20, d(14) + ay, d(8) - 20 - ax)
                ' Half of b for entry m, printed to three decimals and centred at cx - 283. That
                ' is the middle of the margin between cx - 300 and the left profile end at cx -
                ' 266.67. Dn must hold entries for both m and m + 1.
                Moji = Format(Blgdata.Jobuko.PC.Ukehari.Dn(m).b / 2, "0.000")
                Longes = Len(Moji) : Pic_bm.DrawString(Moji, Fnt, Brushes.White, cx - 283 - Longes * 4, d(8) - 35)
                Moji = Format(Blgdata.Jobuko.PC.Ukehari.Dn(m + 1).b / 2, "0.000")
                ' Longes is not recomputed before this call, so the right-hand label is centred
                ' using the length of the left-hand string.
                Pic_bm.DrawString(Moji, Fnt, Brushes.White, cx + 283 - Longes * 4, d(8) - 35)

                ' d(8) returns to the profile's bottom line, cy + 28, for the KS dimension and the
                ' cyan section that follows.
                d(8) = cy + (d(1) + d(2) + d(3)) / 2!
                ' Two pairs of extension lines below the profile, at ±267 and ±253 from centre,
                ' reaching 7 to 40 pixels under the bottom line; 267 is about the profile
                ' half-length of 266.67.
                Pic_bm.DrawLine(Pens.White, cx - 267, d(8) + 7, cx - 267, d(8) + 40)
                Pic_bm.DrawLine(Pens.White, cx + 267, d(8) + 7, cx + 267, d(8) + 40)
                Pic_bm.DrawLine(Pens.White, cx - 253, d(8) + 7, cx - 253, d(8) + 40)
                Pic_bm.DrawLine(Pens.White, cx + 253, d(8) + 7, cx + 253, d(8) + 40)
                ' Short leaders from ±287 to ±267 carry the outer arrows that point into the
                ' 14-pixel interval between ±267 and ±253.
                Pic_bm.DrawLine(Pens.White, cx - 287, d(8) + 33, cx - 267, d(8) + 33)
                Pic_bm.DrawLine(Pens.White, cx + 287, d(8) + 33, cx + 267, d(8) + 33)
                ' The KS line spans ±253 at 33 below the bottom line, with arrows at both ends.
                Pic_bm.DrawLine(Pens.White, cx - 253, d(8) + 33, cx + 253, d(8) + 33)
                Pic_bm.DrawLine(Pens.White, cx - 253, d(8) + 33, cx - 253 + ay, d(8) + 33 + ax)
                Pic_bm.DrawLine(Pens.White, cx - 253, d(8) + 33, cx - 253 + ay, d(8) + 33 - ax)
                Pic_bm.DrawLine(Pens.White, cx + 253, d(8) + 33, cx + 253 - ay, d(8) + 33 + ax)
                Pic_bm.DrawLine(Pens.White, cx + 253, d(8) + 33, cx + 253 - ay, d(8) + 33 - ax)

                ' Arrowheads at ±267 point inward toward the ±253 lines, marking the 14-pixel
                ' interval from outside.
                Pic_bm.DrawLine(Pens.White, cx - 267, d(8) + 33, cx - 267 - ay, d(8) + 33 + ax)
                Pic_bm.DrawLine(Pens.White, cx - 267, d(8) + 33, cx - 267 - ay, d(8) + 33 - ax)
                Pic_bm.DrawLine(Pens.White, cx + 267, d(8) + 33, cx + 267 + ay, d(8) + 33 + ax)
                Pic_bm.DrawLine(Pens.White, cx + 267, d(8) + 33, cx + 267 + ay, d(8) + 33 - ax)
                ' "KS" is centred at cx, 35 below the bottom line.
                Moji = "KS"
                Longes = Len(Moji) : Pic_bm.DrawString(Moji, Fnt, Brushes.White, cx - Longes * 4, d(8) + 35)
                ' c for entry m is centred at cx - 260, the midpoint of -267 and -253; entry m + 1
                ' goes at cx + 260.
                Moji = Format(Blgdata.Jobuko.PC.Ukehari.Dn(m).c, "0.000")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, Fnt, Brushes.White, cx - 260 - Longes * 4, d(8) + 41)
                Moji = Format(Blgdata.Jobuko.PC.Ukehari.Dn(m + 1).c, "0.000")
                Longes = Len(Moji)
                Pic_bm.DrawString(Moji, Fnt, Brushes.White, cx + 260 - Longes * 4, d(8) + 41)

                ' Header text of column n, with n treated as 1-based; Option Strict Off converts
                ' the header Object to a String. It labels whichever cyan dimension is chosen
                ' below.
                Moji = Grid.Columns(n - 1).HeaderCell.Value
                Longes = Len(Moji)

                ' Columns 4 and 5 mark a point rather than a length. Each draws a 10-pixel cyan
                ' dot centred on the bottom-left or bottom-right corner, with a 70-pixel leader
                ' and a fixed caption outside the profile.
                If (n = 4) Then
                    Pic_bm.FillEllipse(Brushes.Cyan, d(7) - 5, d(8) - 5, 10, 10)
                    ' The caption starts 70 left of the corner and 12 above the line, so it sits
                    ' over the leader.
                    Pic_bm.DrawString("結合条件1", Fnt, Brushes.Cyan, d(7) - 70, d(8) - 12)
                    Pic_bm.DrawLine(Pens.Cyan, d(7) - 70, d(8), d(7), d(8))
                End If
                ' Right-hand counterpart; here the caption starts 5 pixels past the corner.
                If (n = 5) Then
                    Pic_bm.FillEllipse(Brushes.Cyan, d(7) + d(0) - 5, d(8) - 5, 10, 10)
                    Pic_bm.DrawString("結合条件2", Fnt, Brushes.Cyan, d(7) + d(0) + 5, d(8) - 12)
                    Pic_bm.DrawLine(Pens.Cyan, d(7) + d(0) + 70, d(8), d(7) + d(0), d(8))
                End If
                ' Columns 7 to 12 each dimension one feature, drawn 7 to 27 pixels below the
                ' bottom with the line at 20 below. They reuse d(4), d(5), d(6), d(10), d(11) and
                ' d(12), so they match whichever count branch ran above. Cases 7, 10, 11 and 12
                ' draw the same length at both ends, mirrored about cx.
                If (n = 7) Then
                    ' Start of the first rectangle: d(4) + 13 = 79.67 from the left end, a third
                    ' of a pixel from the 80 used when it was drawn. The dimension's width is the
                    ' end-rectangle width d(11).
                    d(13) = cx - d(0) / 2! + d(4) + 13
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 7, d(13), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(11), d(8) + 7, d(13) + d(11), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + d(11), d(8) + 20)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 - ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(11), d(8) + 20, d(13) + d(11) - ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(11), d(8) + 20, d(13) + d(11) - ay, d(8) + 20 - ax)
                    ' The header label is centred on the dimension, 5 below the bottom line.
                    Pic_bm.DrawString(Moji, Fnt, Brushes.Cyan, d(13) + d(11) / 2 - Longes * 4, d(8) + 5)

                    ' Mirrored start of the last rectangle, measured d(4) + 13 + d(11) back from
                    ' the right end.
                    d(13) = cx + d(0) / 2! - d(4) - 13 - d(11)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 7, d(13), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(11), d(8) + 7, d(13) + d(11), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + d(11), d(8) + 20)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 - ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(11), d(8) + 20, d(13) + d(11) - ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(11), d(8) + 20, d(13) + d(11) - ay, d(8) + 20 - ax)
                    Pic_bm.DrawString(Moji, Fnt, Brushes.Cyan, d(13) + d(11) / 2 - Longes * 4, d(8) + 5)
                ElseIf (n = 8) Then

                    ' Start of the first middle rectangle, past the first end rectangle and its
                    ' gap.
                    d(13) = cx - d(0) / 2! + d(4) + 13 + d(11) + d(10)
                    ' One dimension per middle rectangle, k - 1 in all; when the count is below 2
                    ' the loop body does not run. The upper bound is a Double from Val, while i is
                    ' a Single.
                    For i = 1 To Val(Grid.Rows(m - 1).Cells(5).Value) - 1
                        Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 7, d(13), d(8) + 27)
                        Pic_bm.DrawLine(Pens.Cyan, d(13) + d(12), d(8) + 7, d(13) + d(12), d(8) + 27)
                        Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + d(12), d(8) + 20)
                        Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 + ax)
                        Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 - ax)
                        Pic_bm.DrawLine(Pens.Cyan, d(13) + d(12), d(8) + 20, d(13) + d(12) - ay, d(8) + 20 + ax)
                        Pic_bm.DrawLine(Pens.Cyan, d(13) + d(12), d(8) + 20, d(13) + d(12) - ay, d(8) + 20 - ax)
                        Pic_bm.DrawString(Moji, Fnt, Brushes.Cyan, d(13) + d(12) / 2 - Longes * 4, d(8) + 5)
                        ' Skip over this middle rectangle and the next gap to reach the following
                        ' middle one.
                        d(13) = d(13) + d(12) + d(10)
                    Next i
                ElseIf (n = 9) Then

                    ' Start of the first gap, right after the first end rectangle.
                    d(13) = cx - d(0) / 2! + d(4) + d(11) + 13
                    ' One dimension per gap, k in all, each d(10) wide.
                    For i = 1 To Val(Grid.Rows(m - 1).Cells(5).Value)
                        Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 7, d(13), d(8) + 27)
                        Pic_bm.DrawLine(Pens.Cyan, d(13) + d(10), d(8) + 7, d(13) + d(10), d(8) + 27)
                        Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + d(10), d(8) + 20)
                        Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 + ax)
                        Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 - ax)
                        Pic_bm.DrawLine(Pens.Cyan, d(13) + d(10), d(8) + 20, d(13) + d(10) - ay, d(8) + 20 + ax)
                        Pic_bm.DrawLine(Pens.Cyan, d(13) + d(10), d(8) + 20, d(13) + d(10) - ay, d(8) + 20 - ax)
                        Pic_bm.DrawString(Moji, Fnt, Brushes.Cyan, d(13) + d(10) / 2 - Longes * 4, d(8) + 5)
                        ' Jump over the gap and the middle rectangle after it; the last pass steps
                        ' past the end of the row, but nothing more is drawn.
                        d(13) = d(13) + d(10) + d(12)
                    Next i
                ElseIf (n = 10) Then
                    ' Spans from each profile end to the start of the rectangle row, d(4) + 13 ≈
                    ' 79.67 pixels.
                    d(13) = cx - d(0) / 2!
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 7, d(13), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(4) + 13, d(8) + 7, d(13) + d(4) + 13, d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + d(4) + 13, d(8) + 20)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 - ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(4) + 13, d(8) + 20, d(13) + d(4) + 13 - ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(4) + 13, d(8) + 20, d(13) + d(4) + 13 - ay, d(8) + 20 - ax)
                    Pic_bm.DrawString(Moji, Fnt, Brushes.Cyan, d(13) + (d(4) + 13) / 2 - Longes * 4, d(8) + 5)

                    ' Right-hand mirror, ending exactly at the right profile end.
                    d(13) = cx + d(0) / 2! - d(4) - 13
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 7, d(13), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(4) + 13, d(8) + 7, d(13) + d(4) + 13, d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + d(4) + 13, d(8) + 20)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 - ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(4) + 13, d(8) + 20, d(13) + d(4) + 13 - ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(4) + 13, d(8) + 20, d(13) + d(4) + 13 - ay, d(8) + 20 - ax)
                    Pic_bm.DrawString(Moji, Fnt, Brushes.Cyan, d(13) + (d(4) + 13) / 2 - Longes * 4, d(8) + 5)

                ElseIf (n = 11) Then
                    ' The flat run d(5) = 100 at each end, from the profile end to the foot of the
                    ' slope.
                    d(13) = cx - d(0) / 2!
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 7, d(13), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(5), d(8) + 7, d(13) + d(5), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + d(5), d(8) + 20)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 - ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(5), d(8) + 20, d(13) + d(5) - ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(5), d(8) + 20, d(13) + d(5) - ay, d(8) + 20 - ax)
                    Pic_bm.DrawString(Moji, Fnt, Brushes.Cyan, d(13) + d(5) / 2 - Longes * 4, d(8) + 5)
                    ' Right-hand run, ending at the right end of the profile.
                    d(13) = cx + d(0) / 2! - d(5)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 7, d(13), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(5), d(8) + 7, d(13) + d(5), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + d(5), d(8) + 20)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 - ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(5), d(8) + 20, d(13) + d(5) - ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(5), d(8) + 20, d(13) + d(5) - ay, d(8) + 20 - ax)
                    Pic_bm.DrawString(Moji, Fnt, Brushes.Cyan, d(13) + d(5) / 2 - Longes * 4, d(8) + 5)

                ElseIf (n = 12) Then
                    ' The slope d(6) ≈ 33.33, starting where the left flat run ends.
                    d(13) = cx - d(0) / 2! + d(5)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 7, d(13), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(6), d(8) + 7, d(13) + d(6), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + d(6), d(8) + 20)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 - ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(6), d(8) + 20, d(13) + d(6) - ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(6), d(8) + 20, d(13) + d(6) - ay, d(8) + 20 - ax)
                    Pic_bm.DrawString(Moji, Fnt, Brushes.Cyan, d(13) + d(6) / 2 - Longes * 4, d(8) + 5)

                    ' Mirrored slope, ending d(5) short of the right end.
                    d(13) = cx + d(0) / 2! - d(5) - d(6)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 7, d(13), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(6), d(8) + 7, d(13) + d(6), d(8) + 27)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + d(6), d(8) + 20)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13), d(8) + 20, d(13) + ay, d(8) + 20 - ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(6), d(8) + 20, d(13) + d(6) - ay, d(8) + 20 + ax)
                    Pic_bm.DrawLine(Pens.Cyan, d(13) + d(6), d(8) + 20, d(13) + d(6) - ay, d(8) + 20 - ax)
                    Pic_bm.DrawString(Moji, Fnt, Brushes.Cyan, d(13) + d(6) / 2 - Longes * 4, d(8) + 5)
                End If
            End If
            ' Drawing went to Pic_bm rather than to the control, so the control is asked to
            ' repaint to show it. This happens even when the grid is empty and only the profile
            ' was drawn.
            Pic_gm.Invalidate()
        End If
        ' Runs whether or not the flag allowed drawing, so the font created at the top is released
        ' on every normal return.
        Fnt.Dispose()
    End Sub
End Module
