' Plots line segments in a picture box, mapping graph coordinates to pixels through a visible
' window (gx_min..gy_max) and per-axis scales held in module state. Draw_Graph stores the pixel
' bounds, and Mk_Graph_Min_Max then sets the window before Mk_Graph_Scl derives the scales from
' both. Draw_Graph_Line clears the surface, draws the grid through Draw_Graph_Sunpo and then draws
' the segments on top. The zoom-in, zoom-out and pan routines change the window, redraw and call
' frmShindo.Draw_Cmb_Point_Data. Draw_Graph_Point reads a height off a segment and stores it in
' Blgdata.
Option Strict Off
Option Explicit On
Module Draw_SGraph
    ''' <summary>
    ''' Point table: x, y, Tim and Gal are parallel arrays indexed by point number.
    ''' </summary>
    Structure Pir_Graph_Zahyo
        Dim np As Integer
        Dim x() As Double
        Dim y() As Double
        Dim Tim() As Double
        Dim Gal() As Double
        ''' <summary>
        ''' The arrays are Nothing until Init runs; ReDim to PLMAX2 gives indices 0..10000.
        ''' </summary>
        Sub Init()
            ReDim x(Draw_SGraph.PLMAX2)
            ReDim y(Draw_SGraph.PLMAX2)
            ReDim Tim(Draw_SGraph.PLMAX2)
            ReDim Gal(Draw_SGraph.PLMAX2)
        End Sub
    End Structure
    ''' <summary>
    ''' Segment i runs from point ps(i) to point pe(i) of gzh, and only the first nl entries are
    ''' used; sw(i) decides which drawing passes skip the segment.
    ''' </summary>
    Structure Pir_Graph_Line
        Dim nl As Integer
        Dim tp() As Integer
        Dim sw() As Integer
        Dim ps() As Integer
        Dim pe() As Integer
        Sub Init()
            ReDim tp(Draw_SGraph.PLMAX2)
            ReDim sw(Draw_SGraph.PLMAX2)
            ReDim ps(Draw_SGraph.PLMAX2)
            ReDim pe(Draw_SGraph.PLMAX2)
        End Sub
    End Structure
    '
    Public Const PLMAX2 As Integer = 10000
    '
    Public gzh As Pir_Graph_Zahyo
    ''' <summary>
    ''' gzh and gln are the tables read by every routine below.
    ''' </summary>
    Public gln As Pir_Graph_Line
    Public o_gzh As Pir_Graph_Zahyo
    Public o_gln As Pir_Graph_Line
    Public gzh_np As Integer

    ''' <summary>
    ''' These are pixel bounds taken from ClientRectangle, whose Left and Top are 0, so the mins are
    ''' 0 and the maxes are the width and height.
    ''' </summary>
    Private zx_min, zx_max, zy_min, zy_max As Integer

    ''' <summary>
    ''' Scales are in pixels per graph unit and are computed separately for each axis, so the aspect
    ''' ratio is not kept.
    ''' </summary>
    Public zx_scl, zy_scl As Double
    ''' <summary>
    ''' This is the visible window in graph units; gy_max maps to pixel row 0.
    ''' </summary>
    Public gx_min, gx_max, gy_min, gy_max As Double

    Public Sub Draw_Graph(ByVal Pic_gm As PictureBox)

        '//グラフ描画//

        Dim i As Integer

        zx_min = Pic_gm.ClientRectangle.Left
        zx_max = Pic_gm.ClientRectangle.Width
        zy_min = Pic_gm.ClientRectangle.Top
        zy_max = Pic_gm.ClientRectangle.Height

        ' The window must be set before Mk_Graph_Scl, which divides by its spans.
        Call Mk_Graph_Min_Max(0)
        Call Mk_Graph_Scl()

    End Sub


    Public Sub Mk_Graph_Min_Max(ByVal SW As Integer)

        Dim xscl As Double
        Dim i As Integer
        Dim xtao_min, xtao_max, ytao_min, ytao_max As Double
        Dim temax, temin, ymax, ymin As Double
        Dim tscl As Double

        temax = -9999.9
        temin = 9999.9
        ymax = -9999.9
        ymin = 9999.9

        ' The scan covers both endpoints of every segment except those with sw = 3; the ±9999.9
        ' sentinels become 0..10 when nothing was found.
        For i = 0 To gln.nl - 1
            If gln.sw(i) <> 3 Then
                If gzh.x(gln.ps(i)) < temin Then temin = gzh.x(gln.ps(i))
                If gzh.x(gln.ps(i)) > temax Then temax = gzh.x(gln.ps(i))
                If gzh.y(gln.ps(i)) < ymin Then ymin = gzh.y(gln.ps(i))
                If gzh.y(gln.ps(i)) > ymax Then ymax = gzh.y(gln.ps(i))
                If gzh.x(gln.pe(i)) < temin Then temin = gzh.x(gln.pe(i))
                If gzh.x(gln.pe(i)) > temax Then temax = gzh.x(gln.pe(i))
                If gzh.y(gln.pe(i)) < ymin Then ymin = gzh.y(gln.pe(i))
                If gzh.y(gln.pe(i)) > ymax Then ymax = gzh.y(gln.pe(i))
            End If
        Next i
        If temin = 9999.9 Then temin = 0.0
        If temax = -9999.9 Then temax = 10.0
        If ymin = 9999.9 Then ymin = 0.0
        If ymax = -9999.9 Then ymax = 10.0

        ' Example: x from -0.5 to 0.5 gives a 0.1 margin and xtao_max = 0.6; y from 0 to 2 gives
        ' ytao_max = 3.
        If temax - temin < 10 Then
            xscl = (temax - temin) * 0.1
            xtao_max = temax + xscl
            xtao_min = temin
        Else
            xtao_max = temax + (temax - temin) * 0.1
            xtao_min = temin
        End If

        If ymax - ymin < 10 Then
            ytao_max = ymax + 1
            ytao_min = ymin
        Else
            ytao_max = ymax + (ymax - ymin) * 0.1
            ytao_min = ymin
        End If

        gx_min = xtao_min
        gy_min = ytao_min
        gx_max = xtao_max
        gy_max = ytao_max
        If gx_max > 1 Then gx_max = 1
        '***END

        '***TEST
        gx_min = -1
        gx_max = 1
        gy_min = 0
        gy_max = 3
        '***END
    End Sub

    Public Sub Mk_Graph_Scl()

        Dim x_wid, y_wid As Integer
        Dim tx_wid, ty_wid As Double
        Dim xcnt, ycnt As Double

        x_wid = zx_max - zx_min
        y_wid = zy_max - zy_min
        tx_wid = gx_max - gx_min
        ty_wid = gy_max - gy_min
        ' Example: a 400 by 300 area with window -1..1, 0..3 gives zx_scl = 200 and zy_scl = 100.
        ' Positive scales require gx_max > gx_min and gy_max > gy_min.
        zx_scl = x_wid / tx_wid
        zy_scl = y_wid / ty_wid
        xcnt = (gx_min + gx_max) / 2
        ycnt = (gy_min + gy_max) / 2

        ' Recentring reproduces the same span, since x_wid / zx_scl equals tx_wid; the only effect
        ' is snapping bounds within 0.0001 of zero to exactly 0.
        gx_min = xcnt - x_wid / zx_scl / 2
        If Math.Abs(gx_min) < 0.0001 Then gx_min = 0
        gy_min = ycnt - y_wid / zy_scl / 2
        If Math.Abs(gy_min) < 0.0001 Then gy_min = 0
        gx_max = xcnt + x_wid / zx_scl / 2
        gy_max = ycnt + y_wid / zy_scl / 2

    End Sub

    Public Sub Draw_Graph_Line(ByVal SW As Integer, ByRef Pic_gm As PictureBox, ByRef Pic_bm As Graphics)

        Dim i As Integer
        Dim x1, y1, x2, y2 As Single
        Dim ox1, oy1, ox2, oy2 As Double

        Pic_bm.Clear(Color.Black)

        ' The grid is drawn first so that the segments paint over it.
        Call Draw_Graph_Sunpo(Pic_gm, Pic_bm)

        Try
            For i = 0 To gln.nl - 1
                ' SW = 0 hides segments with sw = 2, and SW = 1 hides those with sw = 1.
                If SW = 0 And gln.sw(i) = 2 Then GoTo DrawLineTop
                If SW = 1 And gln.sw(i) = 1 Then GoTo DrawLineTop
                ox1 = gzh.x(gln.ps(i))
                oy1 = gzh.y(gln.ps(i))
                ox2 = gzh.x(gln.pe(i))
                oy2 = gzh.y(gln.pe(i))
                ' The segment is skipped when funCal_lsoto returns nonzero for it and the current
                ' window.
                If funCal_lsoto(ox1, oy1, ox2, oy2, gx_min, gy_min, gx_max, gy_max) <> 0 Then GoTo DrawLineTop
                ' Mapping: the pixel x is (x - gx_min) × zx_scl, and y is flipped as (gy_max - y)
                ' × zy_scl. With the example scales, point (0, 1) lands at (200, 200).
                x1 = Int((ox1 - gx_min) * zx_scl)
                y1 = Int((gy_max - oy1) * zy_scl)
                x2 = Int((ox2 - gx_min) * zx_scl)
                y2 = Int((gy_max - oy2) * zy_scl)

                Pic_bm.DrawLine(Pens.Red, x1, y1, x2, y2)
DrawLineTop:
            Next i
        Catch ex As Exception
            i = 0
        Finally
            '何もしない
        End Try
    End Sub

    Public Sub Draw_Graph_Sunpo(ByRef Pic_gm As PictureBox, ByRef Pic_bm As Graphics)

        Dim i, ki As Double
        Dim x1, y1, x2, y2 As Single
        Dim sunpo_font As New Font("ＭＳ ゴシック", 10)
        Dim ox1, oy1, ox2, oy2 As Double
        Dim txt_len As Integer

        Try
            ' When the window is all zeros it has not been set yet, so no grid is drawn.
            If gx_max = 0 And gy_max = 0 And gx_min = 0 And gy_min = 0 Then GoTo MkSunpoTop

            ' Grey rows at Marume.Log10 of 1..10, 10..100 and 100..1000 give the minor lines for
            ' three decades; the white rows at 0..3 are labelled 10^i.
            For i = 1 To 10
                ox1 = gx_min
                ox2 = gx_max
                oy1 = Marume.Log10(i)
                oy2 = oy1
                x1 = Int((ox1 - gx_min) * zx_scl)
                y1 = Int((gy_max - oy1) * zy_scl)
                x2 = Int((ox2 - gx_min) * zx_scl)
                y2 = Int((gy_max - oy2) * zy_scl)
                Pic_bm.DrawLine(Pens.DarkGray, x1, y1, x2, y2)
            Next i
            For i = 10 To 100 Step 10
                ox1 = gx_min
                ox2 = gx_max
                oy1 = Marume.Log10(i)
                oy2 = oy1
                x1 = Int((ox1 - gx_min) * zx_scl)
                y1 = Int((gy_max - oy1) * zy_scl)
                x2 = Int((ox2 - gx_min) * zx_scl)
                y2 = Int((gy_max - oy2) * zy_scl)
                Pic_bm.DrawLine(Pens.DarkGray, x1, y1, x2, y2)
            Next i
            For i = 100 To 1000 Step 100
                ox1 = gx_min
                ox2 = gx_max
                oy1 = Marume.Log10(i)
                oy2 = oy1
                x1 = Int((ox1 - gx_min) * zx_scl)
                y1 = Int((gy_max - oy1) * zy_scl)
                x2 = Int((ox2 - gx_min) * zx_scl)
                y2 = Int((gy_max - oy2) * zy_scl)
                Pic_bm.DrawLine(Pens.DarkGray, x1, y1, x2, y2)
            Next i
            For i = 0 To 3
                ox1 = gx_min
                ox2 = gx_max
                oy1 = i
                oy2 = oy1
                x1 = Int((ox1 - gx_min) * zx_scl)
                y1 = Int((gy_max - oy1) * zy_scl)
                x2 = Int((ox2 - gx_min) * zx_scl)
                y2 = Int((gy_max - oy2) * zy_scl)
                Pic_bm.DrawLine(Pens.White, x1, y1, x2, y2)
                txt_len = Len(CStr(10 ^ i))
                Pic_bm.DrawString(CStr(10 ^ i), sunpo_font, Brushes.White, x1 + 1, y1 + 1)
            Next i
            ' Vertical lines at Marume.Log10 of 0.2..1 and 1..10, then white lines at -1, 0 and 1
            ' labelled 0.1, 1 and 10.
            For ki = 0.2 To 1 Step 0.1
                ox1 = Marume.Log10(ki)
                ox2 = ox1
                oy1 = gy_min
                oy2 = gy_max
                x1 = Int((ox1 - gx_min) * zx_scl)
                y1 = Int((gy_max - oy1) * zy_scl)
                x2 = Int((ox2 - gx_min) * zx_scl)
                y2 = Int((gy_max - oy2) * zy_scl)
                Pic_bm.DrawLine(Pens.SlateBlue, x1, y1, x2, y2)
            Next ki
            For ki = 1 To 10
                ox1 = Marume.Log10(ki)
                ox2 = ox1
                oy1 = gy_min
                oy2 = gy_max
                x1 = Int((ox1 - gx_min) * zx_scl)
                y1 = Int((gy_max - oy1) * zy_scl)
                x2 = Int((ox2 - gx_min) * zx_scl)
                y2 = Int((gy_max - oy2) * zy_scl)
                Pic_bm.DrawLine(Pens.SlateBlue, x1, y1, x2, y2)
            Next ki
            For ki = -1 To 1
                ox1 = ki
                ox2 = ox1
                oy1 = gy_min
                oy2 = gy_max
                x1 = Int((ox1 - gx_min) * zx_scl)
                y1 = Int((gy_max - oy1) * zy_scl)
                x2 = Int((ox2 - gx_min) * zx_scl)
                y2 = Int((gy_max - oy2) * zy_scl)
                Pic_bm.DrawLine(Pens.White, x1, y1, x2, y2)
                txt_len = Len(CStr(10 ^ ki))
                ' A label sits left of its line by about 6.7 px per character at size 10 (20 px
                ' for "0.1") and about 15 px above the bottom edge.
                Pic_bm.DrawString(CStr(10 ^ ki), sunpo_font, Brushes.White, x1 - txt_len * 10 * sunpo_font.Size / 15 - 1, y1 - 20 * sunpo_font.Size / 15 - 2)
            Next ki
MkSunpoTop:
        Catch ex As Exception
            i = 0
        Finally
            ' Finally disposes the font on every exit path, including the jump past the loops and
            ' a caught exception.
            sunpo_font.Dispose()
        End Try

    End Sub

    Public Sub Draw_Graph_Point(ByVal ksw As Integer, ByVal Ts As Double, ByVal sw As Integer, ByRef Pic_gm As PictureBox, ByRef Pic_bm As Graphics)

        Dim i As Integer
        Dim ox As Double
        Dim ox1, oy1 As Double
        Dim x1, y1, x2, y2 As Single

        Try
            ox = Marume.Log10(Ts)
            For i = 0 To gln.nl - 1
                ' The first segment whose x-span holds ox is taken; this relies on ps having the
                ' smaller x. If none matches, oy1 stays 0.
                If gzh.x(gln.ps(i)) <= ox And ox <= gzh.x(gln.pe(i)) Then
                    ' funCal_ktn is given the segment and the vertical line x = ox from y 0 to 10,
                    ' and it fills oy1, the height used below.
                    Call funCal_ktn(gzh.x(gln.ps(i)), gzh.y(gln.ps(i)), gzh.x(gln.pe(i)), gzh.y(gln.pe(i)), ox, 0, ox, 10, ox1, oy1)
                    Exit For
                End If
            Next i
            x1 = Int((ox - gx_min) * zx_scl)
            y1 = Int((gy_max - 0) * zy_scl)
            x2 = Int((ox - gx_min) * zx_scl)
            y2 = Int((gy_max - oy1) * zy_scl)
            If sw = 0 Then
                Pic_bm.DrawLine(Pens.Silver, x1, y1, x2, y2)
            Else
                Pic_bm.DrawLine(Pens.Cyan, x1, y1, x2, y2)
            End If

            If sw = 0 Then GoTo ODrawTop
            ' For sw ≠ 0, a horizontal line from x = -1 marks the read value on the y axis.
            x1 = Int((-1 - gx_min) * zx_scl)
            y1 = Int((gy_max - oy1) * zy_scl)
            x2 = Int((ox - gx_min) * zx_scl)
            y2 = Int((gy_max - oy1) * zy_scl)
            Pic_bm.DrawLine(Pens.Cyan, x1, y1, x2, y2)

            ' Example: oy1 = 2.5 gives GalData = 316.228 and SndData = 0.323.
            Blgdata.Spc(ksw).GalData = Math.Round(10 ^ oy1, 3)
            Blgdata.Spc(ksw).SndData = Math.Round(Blgdata.Spc(ksw).GalData / 980, 3)
ODrawTop:

        Catch ex As Exception
            ox = 0
        Finally
            '何もしない
        End Try

    End Sub

    Public Sub Graph_Big_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, ByVal Pic_gm As PictureBox, ByVal Pic_bm As Graphics)

        Dim kx1, ky1, kx2, ky2 As Double
        Dim nxx1, nyy1, nxx2, nyy2 As Double

        ' Scales must already exist from Mk_Graph_Scl; otherwise nothing happens.
        If zx_scl <= 0 Or zy_scl <= 0 Then Exit Sub

        '座標変換
        kx1 = (gxa - zx_min) / zx_scl + gx_min
        ' This inverts the pixel mapping. With window -1..1, 0..3 and scales 200/100, pixel (100,
        ' 50) becomes (-0.5, 2.5).
        ky1 = -(gya - zy_min) / zy_scl + gy_max
        kx2 = (gxb - zx_min) / zx_scl + gx_min
        ky2 = -(gyb - zy_min) / zy_scl + gy_max

        ' A drag with almost no width or height only redraws and leaves the window unchanged.
        If Math.Abs(kx1 - kx2) < 0.0001 Or Math.Abs(ky1 - ky2) < 0.0001 Then
            Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
            frmShindo.Draw_Cmb_Point_Data()
            Exit Sub
        End If

        If kx1 < kx2 Then
            gx_max = kx2 : gx_min = kx1
        Else
            gx_max = kx1 : gx_min = kx2
        End If

        If ky1 < ky2 Then
            gy_max = ky2 : gy_min = ky1
        Else
            gy_max = ky1 : gy_min = ky2
        End If

        ' Padding on each side is 0.1 for spans under 10 and 1% otherwise. Example: a drag from
        ' (100, 50) to (300, 250) yields x -0.6..0.6 and y 0.4..2.6.
        If gx_max - gx_min < 10 Then
            nxx2 = gx_max + 0.1
            nxx1 = gx_min - 0.1
        Else
            nxx2 = gx_max + (gx_max - gx_min) * 0.01
            nxx1 = gx_min - (gx_max - gx_min) * 0.01
        End If

        If gy_max - gy_min < 10 Then
            nyy2 = gy_max + 0.1
            nyy1 = gy_min - 0.1
        Else
            nyy2 = gy_max + (gy_max - gy_min) * 0.01
            nyy1 = gy_min - (gy_max - gy_min) * 0.01
        End If

        gx_min = nxx1
        gy_min = nyy1
        gx_max = nxx2
        gy_max = nyy2

        Call Mk_Graph_Scl()

        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()
    End Sub

    Public Sub Graph_Small_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, ByVal Pic_gm As PictureBox, ByVal Pic_bm As Graphics)

        Dim kx1, ky1, kx2, ky2 As Double
        Dim nx1, ny1 As Double
        Dim cx, cy As Double
        Dim bx, by As Double
        Dim ax1, ay1, ax2, ay2 As Double

        '座標変換
        kx1 = (gxa - zx_min) / zx_scl + gx_min
        ky1 = -(gya - zy_min) / zy_scl + gy_max
        kx2 = (gxb - zx_min) / zx_scl + gx_min
        ky2 = -(gyb - zy_min) / zy_scl + gy_max

        ' Rectangles under 0.01 wide or high are ignored. No zx_scl check is made here, unlike
        ' Graph_Big_Disp.
        If Math.Abs(kx1 - kx2) < 0.01 Or Math.Abs(ky1 - ky2) < 0.01 Then Exit Sub

        '表示範囲中心座標
        cx = (kx1 + kx2) / 2
        cy = (ky1 + ky2) / 2

        'グラフの中心座標
        bx = (gx_min + gx_max) / 2
        by = (gy_min + gy_max) / 2

        '設定前のグラフ座標（上下左右）
        ax2 = gx_max - cx
        ax1 = cx - gx_min
        ay2 = gy_max - cy
        ay1 = cy - gy_min

        '倍数
        nx1 = (Math.Abs(kx1 - kx2)) / (gx_max - gx_min)
        ny1 = (Math.Abs(ky1 - ky2)) / (gy_max - gy_min)

        '新しいグラフ座標（上下左右）
        If kx1 < kx2 Then
            gx_max = bx + ax2 / nx1
            gx_min = bx - ax1 / nx1
        Else
            gx_max = bx + ax2 / nx1
            gx_min = bx - ax1 / nx1
        End If

        If ky1 < ky2 Then
            gy_max = by + ay2 / ny1
            gy_min = by - ay1 / ny1
        Else
            gy_max = by + ay2 / ny1
            gy_min = by - ay1 / ny1
        End If

        Call Mk_Graph_Scl()

        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()
    End Sub

    Public Sub Graph_Move_Disp(ByVal dsw As Integer, ByVal Pic_gm As PictureBox, ByVal Pic_bm As Drawing.Graphics)

        ' Each step pans by 10 pixels' worth of graph units. dsw 0 moves content up, 1 down, 2
        ' left, and any other value right. The span is unchanged, so the scales remain valid
        ' without Mk_Graph_Scl.
        If dsw = 0 Then
            gy_min = gy_min - (10 / zy_scl)
            gy_max = gy_max - (10 / zy_scl)
        ElseIf dsw = 1 Then
            gy_min = gy_min + (10 / zy_scl)
            gy_max = gy_max + (10 / zy_scl)
        ElseIf dsw = 2 Then
            gx_min = gx_min + (10 / zx_scl)
            gx_max = gx_max + (10 / zx_scl)
        Else
            gx_min = gx_min - (10 / zx_scl)
            gx_max = gx_max - (10 / zx_scl)
        End If

        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()
    End Sub

    ''' <summary>
    ''' This is the pixel-to-graph inverse of Graph_KzToGz.
    ''' </summary>
    Public Sub Graph_GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
        kx = (Gx - zx_min) / zx_scl + gx_min
        ky = -(Gy - zy_min) / zy_scl + gy_max
    End Sub

    Public Sub Graph_KzToGz(ByVal kx As Double, ByVal ky As Double, ByRef Gx As Integer, ByRef Gy As Integer)
        ' Int truncates, so a pixel-to-graph-to-pixel round trip can land one pixel off.
        Gx = CInt(Int((kx - gx_min) * zx_scl))
        Gy = CInt(Int((gy_max - ky) * zy_scl))
    End Sub

End Module
