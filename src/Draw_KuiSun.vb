''' <summary>
''' Draws the explanatory and scaled pile diagrams that go with the pile input screens. Every
''' drawing call targets a Graphics (Pic_bm) and a PictureBox (Pic_gm). DrawKuiSun and DrawKuiHky
''' clear the area to black, choose a routine from the public selector fields, then invalidate the
''' box. The Draw_Kui_Juten, Draw_Kui_Tgt and Draw_Kui_TKj routines instead compute a reference
''' elevation Sw from Blgdata and map elevations linearly to pixel rows. Module state links the
''' calls: Ckx is set in DrawKuiSun before the section routines read it, Sel_Number and KUm_Number
''' change how elevations are computed, and the shared WhitePen keeps the dash style that any
''' routine last gave it.
''' </summary>
Module Draw_KuiSun
    '*********************************************************************************
    '	Draw_KuiSun.vb
    '		杭配置および打設状況図（点群）を実装
    '
    '	Modify  2003.11.04
    '*********************************************************************************
    Dim Scl As Single, Ckx As Single, Cky As Single
    ''' <summary>
    ''' View selector read only by DrawKuiSun. 0 is the pile shape, 1 is the steel pipe section with
    ''' its thickness and diameter, 2 to 5 are the section with input prompts. Any other value
    ''' leaves just the black cleared area.
    ''' </summary>
    Public Dsp_Number As Integer = 0 '0:杭形状図の表示
    ''' <summary>
    ''' Passed to Draw_Kui_Keijo as psw. In the elevation routines a nonzero value moves Sw to the
    ''' superstructure bottom level and suppresses the ground-level line, and the upper-column
    ''' extension is only applied when it is 0.
    ''' </summary>
    Public Sel_Number As Integer = 0 '0:杭打設選択 1:地中障害物選択
    ''' <summary>
    ''' Read by DrawKuiHky: 1 and 2 both draw the reinforcement view, 1 with the concrete-thickness
    ''' label and 2 with the steel-plate label. Other values draw nothing after the clear.
    ''' </summary>
    Public Dsp_Hky_Nm As Integer = 0
    ''' <summary>
    ''' Nonzero, together with Sel_Number = 0, lengthens the drawn pile by the column part above the
    ''' superstructure bottom in the elevation routines. It is also passed to Draw_Kui_Keijo as qsw.
    ''' </summary>
    Public KUm_Number As Integer = 0
    ''' <summary>
    ''' Read only by DrawKuiTob: 0 draws the outline through the upper corner as solid lines, any
    ''' other value draws that part dashed and uses a second set of key points.
    ''' </summary>
    Public Dsp_KuiCut As Integer = 0 '0:先行杭　1:後行杭
    ''' <summary>
    ''' Fonts are created once for the module and shared by every routine; the obFnt and ogFnt sets
    ''' differ only in face, with sizes 11, 9 and 8.
    ''' </summary>
    Dim obFnt0 = New Font("ＭＳ Ｐゴシック", 11)
    Dim obFnt1 = New Font("ＭＳ Ｐゴシック", 9)
    Dim obFnt2 = New Font("ＭＳ Ｐゴシック", 8)
    Dim ogFnt0 = New Font("ＭＳ ゴシック", 11)
    Dim ogFnt1 = New Font("ＭＳ ゴシック", 9)
    Dim ogFnt2 = New Font("ＭＳ ゴシック", 8)
    ''' <summary>
    ''' Shared pen whose DashStyle is set to Dash by Draw_Kui_Keijo and Draw_Kui_Hokyo and is never
    ''' set back here, so every later stroke with it is dashed.
    ''' </summary>
    Dim WhitePen As New Pen(Color.White)
    '******************************************************************************************
    '   杭配置および打設状況図（点群）
    '******************************************************************************************
    Public Sub DrawKuiSun(ByVal Pic_bm As Graphics,
                          ByVal Pic_gm As PictureBox)

        ' Half the client size is kept in module fields because the Draw_Kokan_* routines centre
        ' their circles on Ckx; called on their own before this runs, they use whatever value an
        ' earlier call left.
        Ckx = Pic_gm.ClientRectangle.Width / 2
        Cky = Pic_gm.ClientRectangle.Height / 2
        ' The routines below only add strokes and never clear, so this clear is what removes the
        ' previous view.
        Pic_bm.Clear(Color.Black)

        Select Case Dsp_Number
            Case 0   '杭形状図の表示
                ' Sel_Number and KUm_Number become psw and qsw, which decide whether the top of
                ' the pile is masked and where the length dimensions start.
                Draw_Kui_Keijo(Pic_bm, Pic_gm, Sel_Number, KUm_Number)
            Case 1
                Draw_Kokan_Keijo(Pic_bm, Pic_gm)
            Case 2
                Draw_Kokan_E(Pic_bm, Pic_gm)
            Case 3
                Draw_Kokan_J(Pic_bm, Pic_gm)
            Case 4
                Draw_Kokan_E_Juten(Pic_bm, Pic_gm)
            Case 5
                Draw_Kokan_J_Juten(Pic_bm, Pic_gm)
        End Select

        ' Requests a repaint of the box after the new strokes are in place; this also happens when
        ' no case matched.
        Pic_gm.Invalidate()
    End Sub
    '******************************************************************************************
    ' 杭補強断面寸法の表示   補強寸法位置の表示
    '******************************************************************************************
    Public Sub DrawKuiHky(ByVal Pic_bm As Graphics, _
                          ByVal Pic_gm As PictureBox)
        '初期画面
        Pic_bm.Clear(Color.Black)

        '画面描画
        Select Case Dsp_Hky_Nm
            ' Cases 1 and 2 reach the same routine; only the passed value differs, and it selects
            ' the thickness label at the end.
            Case 1 '補強位置および寸法の表示
                Call Draw_Kui_Hokyo(Pic_bm, Pic_gm, Dsp_Hky_Nm)
            Case 2 '補強位置および寸法の表示
                Call Draw_Kui_Hokyo(Pic_bm, Pic_gm, Dsp_Hky_Nm)
        End Select

        ' Repaint request after drawing, made even when Dsp_Hky_Nm matched no case.
        Pic_gm.Invalidate()
    End Sub
    '******************************************************************************************
    ' 杭配置および打設状況図（点群）の杭形状図の表示
    '******************************************************************************************
    Public Sub Draw_Kui_Keijo(ByVal Pic_bm As Graphics, _
                              ByVal Pic_gm As PictureBox, _
                              ByVal psw As Integer, ByVal qsw As Integer)
        ' Every coordinate in this routine is a fixed pixel position, with x from 2 to 246; no
        ' scaling is applied and the caller has already cleared the area.
        Dim px1 As Integer, py1 As Integer
        Dim px2 As Integer, py2 As Integer

        '上部工表示
        px1 = 2
        py1 = 95
        px2 = 246
        py2 = 95
        ' Superstructure bottom line at y = 95. It is drawn again later if psw masks the top area.
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        Pic_bm.DrawString("上部工下端", obFnt1, Brushes.White, 180.0!, 81.0!)

        '杭符号
        px1 = 17
        py1 = 45
        px2 = 63
        py2 = 27
        ' The four strokes join (17,45), (63,27), (192,347) and (145,365) into a slanted pile
        ' outline.
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        px2 = 145
        py2 = 365
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        px1 = 192
        py1 = 347
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        px2 = 63
        py2 = 27
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        ' Setting the style on the shared pen affects every later use of WhitePen, including the
        ' driving-length line at the end of this routine.
        WhitePen.DashStyle = Drawing2D.DashStyle.Dash
        px1 = 40
        py1 = 36
        px2 = 168
        py2 = 356
        ' The dashed axis joins the midpoints of the two short edges: ((17+63)/2, (45+27)/2) =
        ' (40,36) at the top and about ((145+192)/2, (365+347)/2) = (168,356) at the bottom.
        Pic_bm.DrawLine(WhitePen, px1, py1, px2, py2)

        '上部工表示
        If psw <> 0 Then
            px1 = 2
            py1 = 95
            px2 = 246
            py2 = 95
            Pic_bm.FillRectangle(Brushes.Black, px1, 0, px2 - px1, py1)
            Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
            Pic_bm.DrawString("上部工下端", obFnt1, Brushes.White, 180.0!, 81.0!)
        End If

        '鉛直の表示位置
        px1 = 64
        py1 = 96
        px2 = 64
        py2 = 155
        ' Vertical reference from the superstructure line down to y = 155; the short strokes that
        ' follow mark the angle between it and the slanted axis.
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        Pic_bm.DrawString("傾斜角", obFnt1, Brushes.Cyan, 15.0!, 151.0!)

        '傾斜の表示位置
        px1 = 64
        py1 = 141
        px2 = 70
        py2 = 141
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        px1 = 79
        py1 = 135

        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        px2 = 74
        py2 = 136
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        px2 = 76
        py2 = 140
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        Pic_bm.DrawString("杭径", obFnt1, Brushes.Cyan, 42.0!, 186.0!)

        '杭径寸法の表示位置（上）
        px1 = 76
        py1 = 188
        px2 = 120
        py2 = 170
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 + 6, py1 - 6)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 + 8, py1)
        Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2 - 8, py2)
        Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2 - 6, py2 + 6)

        '杭長の表示位置
        If psw = 0 And qsw = 0 Then
            px1 = 66
            py1 = 25
            px2 = 112
            py2 = 7
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
            px1 = 140
            py1 = 209
            px2 = 166
            py2 = 199
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
            px1 = 195
            py1 = 346
            px2 = 240
            py2 = 328
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)

            ' Shorter length dimension from (78,21) to (151,204), ending at the joint marked by
            ' the short leader at (140,209) to (166,199).
            px1 = 78
            py1 = 21
            px2 = 151
            py2 = 204
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1, py1 + 7)
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 + 5, py1 + 5)
            Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2 - 5, py2 - 5)
            Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2, py2 - 7)

            ' Full-length dimension from (103,11) to (231,331), reaching the bottom leader at
            ' (195,346) to (240,328).
            px1 = 103
            py1 = 11
            px2 = 231
            py2 = 331
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1, py1 + 7)
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 + 5, py1 + 5)
            Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2 - 5, py2 - 5)
            Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2, py2 - 7)
        Else
            px1 = 66
            py1 = 93
            px2 = 135
            py2 = 65
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)

            px1 = 140
            py1 = 209
            px2 = 166
            py2 = 199
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
            px1 = 195
            py1 = 346
            px2 = 240
            py2 = 328
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)

            ' Same two dimensions as the other branch, but starting lower at (101,79) and (126,69)
            ' so that they begin below the superstructure line.
            px1 = 101
            py1 = 79
            px2 = 151
            py2 = 204
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1, py1 + 7)
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 + 5, py1 + 5)
            Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2 - 5, py2 - 5)
            Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2, py2 - 7)

            px1 = 126
            py1 = 69
            px2 = 231
            py2 = 331
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1, py1 + 7)
            Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 + 5, py1 + 5)
            Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2 - 5, py2 - 5)
            Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2, py2 - 7)
        End If

        '杭打設長さ
        px1 = 92
        py1 = 229
        px2 = 137
        py2 = 212
        Pic_bm.DrawLine(WhitePen, px1, py1, px2, py2)
        ' The black patch is painted after the dimension lines so the strokes under the upper-pile
        ' label are erased before the text is drawn; in the other order the lines would run
        ' through the text.
        Pic_bm.FillRectangle(Brushes.Black, 118, 101, 100, 14)
        Pic_bm.DrawString("上杭長さ", obFnt1, Brushes.Cyan, 120, 102)
        Pic_bm.DrawString("杭長", obFnt1, Brushes.Cyan, 183.0!, 183.0!)
    End Sub
    '******************************************************************************************
    ' 杭配置および打設状況図（点群）の鋼管断面の表示
    '******************************************************************************************
    Public Sub Draw_Kokan_Keijo(ByVal Pic_bm As Graphics, _
                                ByVal Pic_gm As PictureBox)
        ' Horizontal centre comes from Ckx, so the drawing follows the box width; the vertical
        ' centre is fixed at y = 160.
        Dim cx As Single, cy As Single

        cx = Ckx
        cy = 160

        ' A 160 px cyan disc covered by a 140 px black disc leaves a ring 10 px wide, which is the
        ' pipe wall. Both edges are then outlined in white. Swapping the two fills would leave a
        ' solid disc.
        Pic_bm.FillEllipse(Brushes.Cyan, cx - 80, cy - 80, 160, 160)
        Pic_bm.FillEllipse(Brushes.Black, cx - 70, cy - 70, 140, 140)
        Pic_bm.DrawEllipse(Pens.White, cx - 80, cy - 80, 160, 160)
        Pic_bm.DrawEllipse(Pens.White, cx - 70, cy - 70, 140, 140)

        '杭厚の表示位置
        Pic_bm.DrawLine(Pens.Cyan, cx + 70, cy, cx + 70 - 22, cy)
        Pic_bm.DrawLine(Pens.Cyan, cx + 70, cy, cx + 70 - 6, cy + 3)
        Pic_bm.DrawLine(Pens.Cyan, cx + 70, cy, cx + 70 - 6, cy - 3)
        Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy, cx + 80 + 22, cy)
        Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy, cx + 80 + 6, cy + 3)
        Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy, cx + 80 + 6, cy - 3)
        Pic_bm.DrawString("杭厚さ", obFnt1, Brushes.Cyan, cx + 70 - 22 - 35, cy - 15)
        '杭径の表示位置
        Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy + 15, cx - 80, cy + 105)
        Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy + 15, cx + 80, cy + 105)
        Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy + 100, cx + 80, cy + 100)
        Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy + 100, cx - 80 + 6, cy + 100 + 3)
        Pic_bm.DrawLine(Pens.Cyan, cx - 80, cy + 100, cx - 80 + 6, cy + 100 - 3)
        Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy + 100, cx + 80 - 6, cy + 100 + 3)
        Pic_bm.DrawLine(Pens.Cyan, cx + 80, cy + 100, cx + 80 - 6, cy + 100 - 3)
        Pic_bm.DrawString("杭径", obFnt1, Brushes.Cyan, cx - 15, cy + 100 + 5)
    End Sub
    '******************************************************************************************
    ' 杭配置および打設状況図（点群）の鋼管断面の表示
    '******************************************************************************************
    Public Sub Draw_Kokan_E(ByVal Pic_bm As Graphics, _
                            ByVal Pic_gm As PictureBox)
        Dim cx As Single, cy As Single

        cx = Ckx
        cy = 160

        ' Same 10 px ring as the section view; only the text below changes.
        Pic_bm.FillEllipse(Brushes.Cyan, cx - 80, cy - 80, 160, 160)
        Pic_bm.FillEllipse(Brushes.Black, cx - 70, cy - 70, 140, 140)
        Pic_bm.DrawEllipse(Pens.White, cx - 80, cy - 80, 160, 160)
        Pic_bm.DrawEllipse(Pens.White, cx - 70, cy - 70, 140, 140)

        'ヤング係数
        Moji = "鋼管杭のヤング係数を入力します"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20.0!, 260.0!)
        Moji = "「0.000」を入力した場合には"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20.0!, 320.0!)
        Moji = "2.000×10 kN/m  が設定されます"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20.0!, 338.0!)
        ' The two single digits are drawn in the smaller font on the same row as the third message
        ' line, placed over the gaps left in that line's text.
        Moji = "8"
        Pic_bm.DrawString(Moji, obFnt2, Brushes.Cyan, 81.0!, 338.0!)
        Moji = "2"
        Pic_bm.DrawString(Moji, obFnt2, Brushes.Cyan, 123.0!, 338.0!)
    End Sub
    '******************************************************************************************
    ' 杭配置および打設状況図（点群）の鋼管断面の表示
    '******************************************************************************************
    Public Sub Draw_Kokan_J(ByVal Pic_bm As Graphics, _
                            ByVal Pic_gm As PictureBox)
        Dim cx As Single, cy As Single

        cx = Ckx
        cy = 160

        ' Same ring as the section view, followed by the self-weight prompt.
        Pic_bm.FillEllipse(Brushes.Cyan, cx - 80, cy - 80, 160, 160)
        Pic_bm.FillEllipse(Brushes.Black, cx - 70, cy - 70, 140, 140)
        Pic_bm.DrawEllipse(Pens.White, cx - 80, cy - 80, 160, 160)
        Pic_bm.DrawEllipse(Pens.White, cx - 70, cy - 70, 140, 140)

        '自重
        Moji = "鋼管杭に作用する"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20.0!, 260.0!)
        Moji = "ｍ当たりの杭自重を入力します"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20.0!, 275.0!)
    End Sub
    '******************************************************************************************
    ' 杭配置および打設状況図（点群）の鋼管断面の表示
    '******************************************************************************************
    Public Sub Draw_Kokan_E_Juten(ByVal Pic_bm As Graphics, _
                                  ByVal Pic_gm As PictureBox)
        Dim cx As Single, cy As Single

        cx = Ckx
        cy = 160

        ' Here the inner 140 px disc is filled cyan and no black disc is drawn, so the hollow core
        ' is shown filled and the wall is left as the band between the two white outlines.
        Pic_bm.FillEllipse(Brushes.Cyan, cx - 70, cy - 70, 140, 140)
        Pic_bm.DrawEllipse(Pens.White, cx - 80, cy - 80, 160, 160)
        Pic_bm.DrawEllipse(Pens.White, cx - 70, cy - 70, 140, 140)

        'ヤング係数
        Moji = "中空部に注入した"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20.0!, 260.0!)
        Moji = "充填材のヤング係数を入力します"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20.0!, 278.0!)
    End Sub
    '******************************************************************************************
    ' 杭配置および打設状況図（点群）の鋼管断面の表示
    '******************************************************************************************
    Public Sub Draw_Kokan_J_Juten(ByVal Pic_bm As Graphics, _
                                  ByVal Pic_gm As PictureBox)
        Dim cx As Single, cy As Single

        cx = Ckx
        cy = 160

        ' Same filled-core section as the previous routine, followed by the three-line unit-weight
        ' prompt.
        Pic_bm.FillEllipse(Brushes.Cyan, cx - 70, cy - 70, 140, 140)
        Pic_bm.DrawEllipse(Pens.White, cx - 80, cy - 80, 160, 160)
        Pic_bm.DrawEllipse(Pens.White, cx - 70, cy - 70, 140, 140)

        '自重
        Moji = "中空部に注入した"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20.0!, 260.0!)
        Moji = "充填材の単位体積重量を"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20.0!, 278.0!)
        Moji = "入力します"
        Pic_bm.DrawString(Moji, obFnt0, Brushes.Cyan, 20.0!, 296.0!)
    End Sub

    ''' <summary>
    ''' Fixed-pixel sketch of a pile with reinforcement on both sides. It draws onto whatever is
    ''' already there, and DrawKuiHky clears first.
    ''' </summary>
    Public Sub Draw_Kui_Hokyo(ByVal Pic_bm As Graphics, _
                              ByVal Pic_gm As PictureBox, _
                              ByVal bsw As Integer)
        Dim px1 As Integer, py1 As Integer
        Dim px2 As Integer, py2 As Integer

        '上部工表示
        px1 = 2
        py1 = 95
        px2 = 246
        py2 = 95
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        Pic_bm.DrawString("上部工下端", obFnt1, Brushes.White, 180.0!, 81.0!)

        '杭配置
        px1 = 46
        py1 = 18
        px2 = 99
        py2 = 356
        Pic_bm.DrawLine(Pens.White, px1, py1, px1, py2)                     '縦線
        Pic_bm.DrawLine(Pens.White, px2, py1, px2, py2)
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py1)
        px1 = 72                                                            '破線
        ' The dash style set here stays on the shared pen after this routine returns.
        WhitePen.DashStyle = Drawing2D.DashStyle.Dash
        Pic_bm.DrawLine(WhitePen, px1, py1, px1, py2)

        '補強位置の表示
        px1 = 28
        py1 = 105
        px2 = 18
        py2 = 171
        Pic_bm.FillRectangle(Brushes.DarkGray, px1, py1, px2, py2)
        Pic_bm.DrawRectangle(Pens.White, px1, py1, px2, py2)
        px1 = 99
        py1 = 105
        Pic_bm.FillRectangle(Brushes.DarkGray, px1, py1, px2, py2)
        Pic_bm.DrawRectangle(Pens.White, px1, py1, px2, py2)

        '補強位置　上限の表示
        px1 = 122
        py1 = 105
        px2 = 136
        py2 = 105
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        px1 = 150
        py1 = 124
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        px2 = 245
        py2 = 124
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        Pic_bm.DrawString("補強位置　上限", obFnt1, Brushes.Cyan, 160, 110)

        '補強位置　下限の表示
        px1 = 122
        py1 = 276
        px2 = 245
        py2 = 276
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        Pic_bm.DrawString("補強位置　下限", obFnt1, Brushes.Cyan, 160, 262)

        '補強位置　上限-下限の表示
        px1 = 85
        py1 = 198
        px2 = 98
        py2 = 198
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2 - 6, py2 + 3)
        Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2 - 6, py2 - 3)
        px1 = 131
        py1 = 198
        px2 = 118
        py2 = 198
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2 + 6, py2 + 3)
        Pic_bm.DrawLine(Pens.Cyan, px2, py2, px2 + 6, py2 - 3)
        ' bsw = 1 gives the concrete-thickness label; any other value, including 2 from
        ' DrawKuiHky, gives the steel-plate label.
        If bsw = 1 Then
            Pic_bm.DrawString("コンクリート厚", obFnt1, Brushes.Cyan, 136, 194)
        Else
            Pic_bm.DrawString("鉄板厚", obFnt1, Brushes.Cyan, 136, 194)
        End If
    End Sub

    '*********************************************************************************
    ' 傾斜角の表示をプロットの形状で行う
    '*********************************************************************************
    Public Sub Draw_Kui_Juten(ByVal Pic_bm As Graphics, _
                              ByVal Pic_gm As PictureBox, _
                              ByVal Grid As AEC_GRID, _
                              ByVal leng As Double)

        '初期化
        Pic_bm.Clear(Color.Black)

        ' With leng ≤ 0 the area is only cleared and no repaint is requested.
        If leng > 0 Then

            Dim Sw As Double, jl As Double
            Dim wHyoko As Double, hSlct As Double, ty1 As Single
            Dim wHyoka As Double, hDisp As Double                '描画高さ
            Dim wHsrLn() As Double, wFkddSw() As Single
            Dim n As Integer, ddSu As Integer, wB As Double
            Dim px1 As Single, py1 As Single
            Dim px2 As Single, py2 As Single

            '地上高さの設定
            If Blgdata.Kihon.S_Syurui = 0 Then
                ' Sw is the reference elevation that maps to y = 45. For S_Syurui = 0 it is
                ' derived from the upper structure dimensions, otherwise from the Jobu_Up/Jobu_Dw
                ' midpoint plus an offset.
                If Blgdata.Jobuko.PC.sw_Uke = 0 Then
                    ' Sw is Jobu_Up less HosoAtsu, less Ukehari.a(6), less half of (a(5) − a(0)).
                    Sw = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu _
                         - (Blgdata.Jobuko.PC.Ukehari.a(6) _
                         + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
                Else
                    '受桁高さを求める
                    wB = 99999
                    ' Takes the smallest H over the first np entries. It starts from 99999, so
                    ' with np = 0 that value is used as the minimum.
                    For n = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                        If wB > Blgdata.Jobuko.PC.Hr.H(n) Then '受桁位置が最小になるように設定
                            wB = Blgdata.Jobuko.PC.Hr.H(n)
                        End If
                    Next
                    Sw = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu _
                         - (Blgdata.Jobuko.PC.Ukehari.a(6) + wB / 2)
                    ' (Jobu_Dw + Jobu_Dw) / 2 is just Jobu_Dw, so with Sel_Number nonzero the
                    ' reference sits at the superstructure bottom and jl below becomes 0.
                    If Sel_Number <> 0 Then
                        Sw = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2
                    End If
                End If
                ' jl is how far Sw lies above Jobu_Dw, the column length added to the pile when
                ' KUm_Number is nonzero.
                jl = Sw - Blgdata.Kihon.Jobu_Dw
            Else
                ' In this branch jl stays 0, and the extension below uses the midpoint minus
                ' Jobu_Dw instead.
                wB = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
                ' Offset is Y_Kui(Pil_Ret) × Epron / 100, rounded to 3 decimals; for example Y_Kui
                ' = 3.0 and Epron = 2.5 give 0.075.
                wHyoko = Math.Round(Blgdata.Kihon.Y_Kui(Pil_Ret) * Blgdata.Jobuko.RC.Epron / 100, 3)
                If Sel_Number = 0 Then      '最小高さの設定
                    Sw = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 + wHyoko
                Else
                    Sw = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2 + wHyoko
                End If
            End If

            '最小高さ座標の設定
            wHyoka = Sw - leng

            '杭長さ、および上杭柱高さの設定
            hSlct = leng
            ' The lower end wHyoka moves by the same amount as hSlct grows, so Sw − wHyoka always
            ' equals hSlct.
            If Sel_Number = 0 Then
                If KUm_Number <> 0 Then
                    If Blgdata.Kihon.S_Syurui = 0 Then
                        hSlct = hSlct + jl
                        wHyoka = wHyoka - jl
                    Else
                        hSlct = hSlct + (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 - Blgdata.Kihon.Jobu_Dw
                        wHyoka = wHyoka - ((Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 - Blgdata.Kihon.Jobu_Dw)
                    End If
                End If
            End If

            ' The drawable height is 310 px, from y = 45 down to y = 355.
            hDisp = 355 - 45

            ' Gives pixels per metre. For example Sw = 5 and leng = 10 with no extension give
            ' wHyoka = −5 and ty1 = 310 / 10 = 31. leng > 0 keeps the divisor from being 0 when no
            ' extension applies.
            ty1 = hDisp / (Sw - wHyoka)
            px1 = 2
            ' Elevation e maps to y = (Sw − e) × ty1 + 45. With Sw = 5, Jobu_Dw = 3 and ty1 = 31
            ' the line lands at y = 2 × 31 + 45 = 107.
            py1 = (Sw - Blgdata.Kihon.Jobu_Dw) * ty1 + 45
            px2 = 246
            py2 = py1
            Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
            ' The label is Jobu_Dw plus the offset, which is 0 in the S_Syurui = 0 branch.
            Pic_bm.DrawString(StrTool.ValToStr(Blgdata.Kihon.Jobu_Dw + wHyoko, "##0.000 m", 11), _
                              ogFnt1, Brushes.White, 175, py2 + 3)
            Pic_bm.DrawString("上部工", ogFnt1, Brushes.White, 3, py2 - 30)
            Pic_bm.DrawString("下端高", ogFnt1, Brushes.White, 3, py2 - 15)
            '杭の外形表示
            px1 = 56
            py1 = 45
            px2 = 109
            ' Because hSlct = Sw − wHyoka, the bottom is 45 + 310 = 355 whatever the pile length.
            py2 = py1 + hSlct * ty1
            Pic_bm.DrawLine(Pens.White, px1, py1, px1, py2)                     '縦線
            Pic_bm.DrawLine(Pens.White, px2, py1, px2, py2)
            Pic_bm.DrawLine(Pens.White, px1, py1, px2, py1)
            Pic_bm.DrawLine(Pens.White, px1 + 5, py1, px1 + 5, py2)
            Pic_bm.DrawLine(Pens.White, px2 - 5, py1, px2 - 5, py2)

            '土質高さの表示
            If Sel_Number = 0 Then
                px1 = 150
                py1 = 45
                px2 = 246
                py2 = 45
                Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
                Pic_bm.DrawString(StrTool.ValToStr(Sw, "##0.000 m", 11), _
                                  ogFnt1, Brushes.White, 175, py2 - 12)
            End If

            '土層高さの表示
            ddSu = 0
            ' Counts rows from the top until the first row where column 0 or column 1 is empty;
            ' rows after that gap are ignored.
            For n = 0 To Grid.Rows.Count - 1
                If Not (Grid.Rows(n).Cells(0).Value <> "" And Grid.Rows(n).Cells(1).Value <> "") Then
                    Exit For
                End If
                ddSu = ddSu + 1
            Next
            ' One extra slot is reserved so that each layer n can read its lower boundary from n +
            ' 1.
            ReDim wHsrLn(ddSu)
            ReDim wFkddSw(ddSu)
            For n = 0 To ddSu - 1
                ' Val reads the leading numeric part of the text, so text with no number gives 0.
                wHsrLn(n) = Val(Grid.Rows(n).Cells(0).Value)
                ' Only the exact text 充填無 marks a layer as unfilled; any other text in column 1
                ' counts as filled.
                If Grid.Rows(n).Cells(1).Value = "充填無" Then
                    wFkddSw(n) = 0
                Else
                    wFkddSw(n) = 1
                End If
            Next
            ' The last boundary is the bottom of the drawn range, so the deepest layer's fill
            ' reaches the pile bottom.
            wHsrLn(ddSu) = wHyoka
            For n = 0 To ddSu - 1
                py1 = (Sw - wHsrLn(n)) * ty1 + 45
                Pic_bm.DrawLine(Pens.Cyan, 120, py1, 190, py1)
                Pic_bm.DrawString(StrTool.ValToStr(wHsrLn(n), "##0.000 m", 11), _
                                  ogFnt1, Brushes.Cyan, 120, py1 - 12)
                '充填表示
                If wFkddSw(n) Then
                    py1 = (Sw - wHsrLn(n)) * ty1 + 45
                    ' Fill height is the layer thickness times the scale; for example levels 2 and
                    ' −3 with ty1 = 31 give 5 × 31 = 155 px.
                    py2 = CSng(Math.Abs(wHsrLn(n) - wHsrLn(n + 1)) * ty1)
                    ' x 61 to 104 is exactly the space between the inner lines at 56 + 5 and 109 −
                    ' 5.
                    Pic_bm.FillRectangle(Brushes.DarkGray, 61, py1, 43, py2)
                    ' The label and its leader are centred on the mid-elevation of the layer.
                    py1 = (Sw - (wHsrLn(n) + wHsrLn(n + 1)) / 2) * ty1 + 45
                    Pic_bm.DrawString("充填", obFnt1, Brushes.White, 10, py1 - 6)
                    Pic_bm.DrawLine(Pens.White, 40, py1, 83, py1)
                End If
            Next

            Pic_bm.DrawString("上限位置は標高を入力します", obFnt1, Brushes.White, 70, 365)
            ' The repaint is requested only on this path; the leng ≤ 0 path returns after the
            ' clear alone.
            Pic_gm.Invalidate()
        End If
    End Sub

    '*********************************************************************************
    ' 傾斜角の表示をプロットの形状で行う
    '*********************************************************************************
    Public Sub Draw_Kui_Tgt(ByVal Pic_bm As Graphics, _
                              ByVal Pic_gm As PictureBox, _
                              ByVal Grid As AEC_GRID, _
                              ByVal leng As Double)

        '初期化
        Pic_bm.Clear(Color.Black)

        ' Uses the same Sw, scale and pile outline as Draw_Kui_Juten. The grid here needs only
        ' column 0, and every level is drawn as a line across the pile with no fill.
        If leng > 0 Then

            Dim Sw As Double, jl As Double
            Dim wHyoko As Double, hSlct As Double, ty1 As Single
            Dim wHyoka As Double, hDisp As Double                '描画高さ
            Dim wHsrLn() As Double
            Dim n As Integer, ddSu As Integer, wB As Double
            Dim px1 As Single, py1 As Single
            Dim px2 As Single, py2 As Single

            '地上高さの設定
            If Blgdata.Kihon.S_Syurui = 0 Then
                If Blgdata.Jobuko.PC.sw_Uke = 0 Then
                    Sw = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu _
                         - (Blgdata.Jobuko.PC.Ukehari.a(6) _
                         + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
                Else
                    '受桁高さを求める
                    wB = 99999
                    For n = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                        If wB > Blgdata.Jobuko.PC.Hr.H(n) Then '受桁位置が最小になるように設定
                            wB = Blgdata.Jobuko.PC.Hr.H(n)
                        End If
                    Next
                    Sw = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu _
                         - (Blgdata.Jobuko.PC.Ukehari.a(6) + wB / 2)
                    ' With Sel_Number nonzero, Sw collapses to Jobu_Dw, so jl becomes 0 and no
                    ' column extension is possible.
                    If Sel_Number <> 0 Then
                        Sw = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2
                    End If
                End If
                jl = Sw - Blgdata.Kihon.Jobu_Dw
            Else
                wB = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
                wHyoko = Math.Round(Blgdata.Kihon.Y_Kui(Pil_Ret) * Blgdata.Jobuko.RC.Epron / 100, 3)
                If Sel_Number = 0 Then      '最小高さの設定
                    Sw = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 + wHyoko
                Else
                    Sw = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2 + wHyoko
                End If
            End If

            '最小高さ座標の設定
            wHyoka = Sw - leng

            '杭長さ、および上杭柱高さの設定
            hSlct = leng
            If Sel_Number = 0 Then
                If KUm_Number <> 0 Then
                    If Blgdata.Kihon.S_Syurui = 0 Then
                        hSlct = hSlct + jl
                        wHyoka = wHyoka - jl
                    Else
                        hSlct = hSlct + (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 - Blgdata.Kihon.Jobu_Dw
                        wHyoka = wHyoka - ((Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 - Blgdata.Kihon.Jobu_Dw)
                    End If
                End If
            End If

            hDisp = 355 - 45

            ' Same mapping as Draw_Kui_Juten: 310 px over Sw − wHyoka, which equals hSlct, so the
            ' pile always ends at y = 355.
            ty1 = hDisp / (Sw - wHyoka)
            px1 = 2
            py1 = (Sw - Blgdata.Kihon.Jobu_Dw) * ty1 + 45
            px2 = 246
            py2 = py1
            Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
            Pic_bm.DrawString(StrTool.ValToStr(Blgdata.Kihon.Jobu_Dw + wHyoko, "##0.000 m", 11), _
                              ogFnt1, Brushes.White, 175, py2 + 3)
            Pic_bm.DrawString("上部工", ogFnt1, Brushes.White, 3, py2 - 30)
            Pic_bm.DrawString("下端高", ogFnt1, Brushes.White, 3, py2 - 15)
            '杭の外形表示
            px1 = 56
            py1 = 45
            px2 = 109
            py2 = py1 + hSlct * ty1
            Pic_bm.DrawLine(Pens.White, px1, py1, px1, py2)                     '縦線
            Pic_bm.DrawLine(Pens.White, px2, py1, px2, py2)
            Pic_bm.DrawLine(Pens.White, px1, py1, px2, py1)
            Pic_bm.DrawLine(Pens.White, px1 + 5, py1, px1 + 5, py2)
            Pic_bm.DrawLine(Pens.White, px2 - 5, py1, px2 - 5, py2)

            '土質高さの表示
            If Sel_Number = 0 Then
                px1 = 150
                py1 = 45
                px2 = 246
                py2 = 45
                Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
                Pic_bm.DrawString(StrTool.ValToStr(Sw, "##0.000 m", 11), _
                                  ogFnt1, Brushes.White, 175, py2 - 12)
            End If

            '土層高さの表示
            ddSu = 0
            For n = 0 To Grid.Rows.Count - 1
                ' Counting stops at the first row whose column 0 is empty.
                If Not Grid.Rows(n).Cells(0).Value <> "" Then
                    Exit For
                End If
                ddSu = ddSu + 1
            Next
            ReDim wHsrLn(ddSu)
            For n = 0 To ddSu - 1
                wHsrLn(n) = Val(Grid.Rows(n).Cells(0).Value)
                py1 = (Sw - wHsrLn(n)) * ty1 + 45
                ' The sky-blue stroke spans the pile from wall to wall (x 56 to 109), and the cyan
                ' stroke to its right carries the elevation label.
                Pic_bm.DrawLine(Pens.SkyBlue, 56, py1, 109, py1)
                Pic_bm.DrawLine(Pens.Cyan, 120, py1, 190, py1)
                Pic_bm.DrawString(StrTool.ValToStr(wHsrLn(n), "##0.000 m", 11), _
                                  ogFnt1, Brushes.Cyan, 120, py1 - 12)
            Next

            Pic_bm.DrawString("上限位置は標高を入力します", obFnt1, Brushes.White, 70, 365)
            Pic_gm.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Fixed-pixel sketch of the pile end in the concrete, with dimensions for push-in and pull-out
    ''' effective thickness and embedment length.
    ''' </summary>
    Public Sub DrawKuiTob(ByVal Pic_bm As Graphics, _
                          ByVal Pic_gm As PictureBox)
        Dim srx() As Single, sry() As Single
        Dim hsw As Single
        Dim px1 As Single, py1 As Single
        Dim px2 As Single, py2 As Single
        ' Local pens with their own dash styles, so the shared WhitePen is not changed; both are
        ' disposed at the end.
        Dim Tpen As New Pen(Color.White, 1)
        Dim Gpen As New Pen(Color.White, 1)

        Tpen.DashStyle = Drawing2D.DashStyle.Dash
        Gpen.DashStyle = Drawing2D.DashStyle.DashDot

        ReDim srx(20)
        ReDim sry(20)

        '初期化
        Pic_bm.Clear(Color.Black)

        ' Every y coordinate below adds hsw, shifting the whole sketch 50 px down.
        hsw = 50

        '口元標高
        px1 = 11
        py1 = 10
        px2 = 236
        py2 = 168
        ' Two horizontal lines at y 60 and 218 after the shift.
        Pic_bm.DrawLine(Pens.White, px1, py1 + hsw, px2, py1 + hsw)
        Pic_bm.DrawLine(Pens.White, px1, py2 + hsw, px2, py2 + hsw)

        '杭基本線
        px1 = 76
        py1 = 99
        px2 = 138
        py2 = 286
        Pic_bm.DrawLine(Pens.White, px1, py1 + hsw, px2, py2 + hsw)

        '杭形状の表示
        px2 = 143
        py2 = 77
        srx(0) = 213
        sry(0) = 286
        srx(1) = 176
        sry(1) = 286
        srx(2) = 150
        sry(2) = 99
        srx(3) = 169
        sry(3) = 135
        srx(4) = 163
        sry(4) = 137
        Pic_bm.DrawLine(Gpen, srx(3) - 0, sry(3) + hsw, _
                              srx(4) - 0, sry(4) + hsw)
        ' For 0, the outline from (76,99) through (143,77) to (213,286) is solid. Otherwise the
        ' segments through (143,77) are dashed and the solid outline runs through (150,99)
        ' instead.
        If Dsp_KuiCut = 0 Then
            srx(5) = 153
            sry(5) = 87
            srx(6) = 147
            sry(6) = 89
            srx(7) = 110
            sry(7) = 87
            srx(8) = 110
            sry(8) = 88
            Pic_bm.DrawLine(Pens.White, px1, py1 + hsw, px2, py2 + hsw)
            Pic_bm.DrawLine(Pens.White, px2, py2 + hsw, srx(0) - 0, sry(0) + hsw)
        Else
            srx(5) = 160
            sry(5) = 108
            srx(6) = 154
            sry(6) = 110
            srx(7) = 110
            sry(7) = 98
            srx(8) = 114
            sry(8) = 99
            Pic_bm.DrawLine(Tpen, px1, py1 + hsw, px2, py2 + hsw)
            Pic_bm.DrawLine(Pens.White, px1, py1 + hsw, srx(2) - 0, sry(2) + hsw)
            Pic_bm.DrawLine(Tpen, px2, py2 + hsw, srx(2) - 0, sry(2) + hsw)
            Pic_bm.DrawLine(Pens.White, srx(2) - 0, sry(2) + hsw, srx(0) - 0, sry(0) + hsw)
        End If

        ' These strokes use entries 5 to 8, so they must follow the branch that fills them.
        Pic_bm.DrawLine(Pens.White, srx(5) - 0, sry(5) + hsw, srx(6) - 0, sry(6) + hsw)
        Pic_bm.DrawLine(Pens.White, srx(3) - 0, sry(3) + hsw, srx(5) - 0, sry(5) + hsw)
        Pic_bm.DrawLine(Gpen, srx(1) - 0, sry(1) + hsw, _
                              srx(8) - 0, sry(8) + hsw)

        '躯体計算用項目の表示
        '押し込み時コンクリート有効厚の表示
        '杭径位置
        px1 = 74
        py1 = 113
        px2 = 80
        py2 = 111
        Pic_bm.DrawLine(Pens.White, px1, py1 + hsw, px2, py2 + hsw)
        '杭表面位置
        px2 = 90
        py2 = 161
        Pic_bm.DrawLine(Pens.White, px1, py1 + hsw, px2, py2 + hsw)
        '杭位置
        px1 = px2
        py1 = py2
        px2 = 96
        py2 = 159
        Pic_bm.DrawLine(Pens.White, px1, py1 + hsw, px2, py2 + hsw)
        '有効厚　寸法線
        Pic_bm.DrawLine(Pens.Cyan, srx(7), 11 + hsw, srx(7), sry(7) + hsw)
        Pic_bm.DrawLine(Pens.Cyan, srx(7), 11 + hsw, srx(7) + Ax, 11 + Ay + hsw)
        Pic_bm.DrawLine(Pens.Cyan, srx(7), 11 + hsw, srx(7) - Ax, 11 + Ay + hsw)
        Pic_bm.DrawLine(Pens.Cyan, srx(7), sry(7) + hsw, srx(7) + Ax, sry(7) - Ay + hsw)
        Pic_bm.DrawLine(Pens.Cyan, srx(7), sry(7) + hsw, srx(7) - Ax, sry(7) - Ay + hsw)
        Pic_bm.DrawString("押し込み有効厚", ogFnt1, Brushes.Cyan, 119, 40 + hsw)

        '引き抜き時コンクリート有効厚の表示
        '突起位置
        px1 = 97
        py1 = 159
        px2 = 162
        py2 = 137
        Pic_bm.DrawLine(Pens.Cyan, px1, py1 + hsw, px2, py2 + hsw)
        '基本位置
        px1 = 52
        py1 = 148
        px2 = 130
        py2 = 148
        Pic_bm.DrawLine(Pens.Cyan, px1, py1 + hsw, px2, py2 + hsw)
        '下端位置の寸法線
        '有効厚　寸法線
        px1 = 58
        py1 = 149
        px2 = 58
        py2 = 167
        Pic_bm.DrawLine(Pens.Cyan, px1, py1 + hsw, px2, py2 + hsw)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1 + hsw, px1 + Ax, py1 + Ay + hsw)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1 + hsw, px1 - Ax, py1 + Ay + hsw)
        '杭位置の寸法線
        Pic_bm.DrawLine(Pens.Cyan, px2, py2 + hsw, px2 + Ax, py2 - Ay + hsw)
        Pic_bm.DrawLine(Pens.Cyan, px2, py2 + hsw, px2 - Ax, py2 - Ay + hsw)
        Pic_bm.DrawString("引き抜き有効厚", ogFnt1, Brushes.Cyan, 10, 172 + hsw)
        '杭打長の寸法線
        px1 = 144
        py1 = 76
        px2 = 176
        py2 = 66
        Pic_bm.DrawLine(Pens.Cyan, px1, py1 + hsw, px2, py2 + hsw)
        px1 = 137
        py1 = 167
        px2 = 202
        py2 = 146
        Pic_bm.DrawLine(Pens.Cyan, px1, py1 + hsw, px2, py2 + hsw)
        px1 = 169
        py1 = 69
        px2 = 195
        py2 = 147
        Pic_bm.DrawLine(Pens.Cyan, px1, py1 + hsw, px2, py2 + hsw)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1 + hsw, px1 + Ax, py1 + Ay + hsw)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1 + hsw, px1, py1 + Ay + hsw)
        Pic_bm.DrawLine(Pens.Cyan, px2, py2 + hsw, px2, py2 - Ay + hsw)
        Pic_bm.DrawLine(Pens.Cyan, px2, py2 + hsw, px2 - Ax, py2 - Ay + hsw)
        Pic_bm.DrawString("埋込長", ogFnt1, Brushes.Cyan, 191, 96 + hsw)

        ' Releases the two local pens created at the top before requesting the repaint.
        Tpen.Dispose()
        Gpen.Dispose()
        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' Fixed-pixel sketch of a rib plate: plan view at the top, front view of the reinforcing plate
    ''' below, each with cyan dimensions.
    ''' </summary>
    Public Sub DrawKuiRib(ByVal Pic_bm As Graphics, _
                          ByVal Pic_gm As PictureBox)
        Dim px1 As Single, py1 As Single
        Dim px2 As Single, py2 As Single

        '初期化
        Pic_bm.Clear(Color.Black)

        '画面描画
        '外形表示
        px1 = 164
        py1 = 7
        px2 = 167
        py2 = 128
        ' Thin plate outline 3 px wide (x 164 to 167), from y 7 to 128.
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py1)
        Pic_bm.DrawLine(Pens.White, px1, py2, px2, py2)
        Pic_bm.DrawLine(Pens.White, px1, py1, px1, py2)         '　縦線
        Pic_bm.DrawLine(Pens.White, px2, py1, px2, py2)         '　縦線

        '腐食しろの表示
        px1 = 121
        py1 = 25
        px2 = 123
        py2 = 23
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        px1 = 208
        py1 = 112
        px2 = 210
        py2 = 110
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        px1 = 121
        py1 = 25
        px2 = 208
        py2 = 112
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        px1 = 123
        py1 = 23
        px2 = 210
        py2 = 110
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)

        '山形鋼の表示
        px1 = 105
        py1 = 69
        px2 = 226
        py2 = 66
        Pic_bm.DrawLine(Pens.White, px1, py1, px1, py2)                     '縦線
        Pic_bm.DrawLine(Pens.White, px2, py1, px2, py2)
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py1)
        Pic_bm.DrawLine(Pens.White, px1, py2, px2, py2)

        '中央の小さい円を表示
        px1 = 210
        py1 = 25
        px2 = 208
        py2 = 23
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        px1 = 123
        py1 = 112
        px2 = 121
        py2 = 110
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        px1 = 210
        py1 = 25
        px2 = 123
        py2 = 112
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
        px1 = 208
        py1 = 23
        px2 = 121
        py2 = 110
        Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)

        '大きい円を表示
        Pic_bm.FillEllipse(Brushes.Black, 122, 24, 88, 88)
        Pic_bm.DrawEllipse(Pens.White, 122, 24, 88, 88)
        Pic_bm.DrawEllipse(Pens.White, 125, 27, 82, 82)

        'リブ部の表示
        px1 = 73
        py1 = 66
        px2 = 98
        py2 = 69
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py1)
        Pic_bm.DrawLine(Pens.Cyan, px1, py2, px2, py2)
        px1 = 85
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1, py1 - 16)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 + Ax, py1 - Ay)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 - Ax, py1 - Ay)
        Pic_bm.DrawLine(Pens.Cyan, px1, py2, px1, py2 + 16)
        Pic_bm.DrawLine(Pens.Cyan, px1, py2, px1 + Ax, py2 + Ay)
        Pic_bm.DrawLine(Pens.Cyan, px1, py2, px1 - Ax, py2 + Ay)
        Pic_bm.DrawString("リブ板厚", ogFnt1, Brushes.Cyan, 18, 48)

        '-補強板-----------------------------------------------------------------
        Pic_bm.DrawRectangle(Pens.White, 122, 152, 88, 140)
        '上部板(前面)
        px1 = 122
        py1 = 291
        px2 = 209
        ' A black strip 5 px high over the bottom edge of the plate box at y = 291.
        Pic_bm.FillRectangle(Brushes.Black, px1, py1, 88, 5)
        '　リブ部の表示
        Pic_bm.FillRectangle(Brushes.Black, 105, 164, 31, 85)
        Pic_bm.FillRectangle(Brushes.Black, 196, 164, 31, 85)
        Pic_bm.DrawRectangle(Pens.White, 105, 164, 31, 85)
        Pic_bm.DrawRectangle(Pens.White, 196, 164, 31, 85)
        Pic_bm.DrawRectangle(Pens.White, 121, 164, 3, 85)
        Pic_bm.DrawRectangle(Pens.White, 208, 164, 3, 85)
        Pic_bm.DrawRectangle(Pens.White, 164, 164, 4, 85)

        '板厚寸法の表示
        px1 = 105
        py1 = 160
        px2 = 105
        py2 = 128
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)
        px1 = 122
        py1 = 147
        px2 = 122
        py2 = 128
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py2)

        '　Ｗ寸法の表示
        px1 = 105
        py1 = 139
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 - 16, py1)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 - Ay, py1 + Ax)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 - Ay, py1 - Ax)
        '　Ｗ寸法の表示
        Pic_bm.DrawLine(Pens.Cyan, px2, py1, px2 + 16, py1)
        Pic_bm.DrawLine(Pens.Cyan, px2, py1, px2 + Ay, py1 + Ax)
        Pic_bm.DrawLine(Pens.Cyan, px2, py1, px2 + Ay, py1 - Ax)
        Pic_bm.DrawString("プレート幅", ogFnt1, Brushes.Cyan, 22, 121)

        'リブ対応位置の表示
        'リブ位置の表示
        px1 = 72
        py1 = 164
        px2 = 101
        py2 = 248
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px2, py1)
        Pic_bm.DrawLine(Pens.Cyan, px1, py2, px2, py2)
        '寸法線
        px1 = 86
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1, py2)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 + Ax, py1 + Ay)
        Pic_bm.DrawLine(Pens.Cyan, px1, py1, px1 - Ax, py1 + Ay)
        Pic_bm.DrawLine(Pens.Cyan, px1, py2, px1 + Ax, py2 - Ay)
        Pic_bm.DrawLine(Pens.Cyan, px1, py2, px1 - Ax, py2 - Ay)
        Pic_bm.DrawString("プレート長", ogFnt1, Brushes.Cyan, 6, 198)

        Pic_gm.Invalidate()
    End Sub

    '*********************************************************************************
    ' 杭の傾斜等の設定
    '*********************************************************************************
    Public Sub Draw_Kui_TKj(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, _
                            ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim pxx As Single, pyy As Single
        Dim Sw As Double
        Dim ax2 As Single
        Dim px1 As Single, py1 As Single
        Dim px2 As Single, py2 As Single
        Dim wHeiK As Double
        Dim wDm As Double, wPm As Double, hKui As Double
        Dim jl As Double
        Dim ty1 As Single     '1M当たりの変動量
        Dim kb1 As Integer
        Dim wB As Double
        Dim i As Integer
        ' gx and gy are reused. First they hold the top margin and bottom row, then the pile
        ' walls, then polygon offsets.
        Dim gx(3), gy(3) As Single
        Dim LeftWallX As Single, RightWallX As Single


        ' A negative index returns without clearing, so the earlier picture stays on screen.
        If KuHNum(Index) < 0 Then Exit Sub
        If kuiNum(Index) < 0 Then Exit Sub

        ' Point has integer fields, so polygon coordinates are rounded to whole pixels when
        ' assigned.
        Dim pxy(3) As Point

        '初期設定
        pxx = Pic_gm.ClientRectangle.Width / 2
        pyy = Pic_gm.ClientRectangle.Height / 2

        '初期画面
        Pic_bm.Clear(Color.Black)

        '杭範囲の設定
        If Pile(KuHNum(Index)).KRow(kuiNum(Index)).Doso.Np Then

            wHeiK = 0
            wB = 0
            '   地上高さの設定
            If Blgdata.Kihon.S_Syurui = 0 Then
                If Blgdata.Jobuko.PC.sw_Uke = 0 Then
                    Sw = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu _
                               - (Blgdata.Jobuko.PC.Ukehari.a(6) _
                                        + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
                Else
                    '受桁高さを求める
                    wB = 99999
                    For kb1 = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                        If wB > Blgdata.Jobuko.PC.Hr.H(kb1) Then '受桁位置が最小になるように設定
                            wB = Blgdata.Jobuko.PC.Hr.H(kb1)
                        End If
                    Next
                    Sw = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu _
                               - (Blgdata.Jobuko.PC.Ukehari.a(6) + wB / 2)
                    If Sel_Number <> 0 Then
                        Sw = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2
                    End If
                End If
                jl = Sw - Blgdata.Kihon.Jobu_Dw
            Else
                wB = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
                ' The offset uses kuiNum(Index), where the other elevation routines use Pil_Ret.
                wHeiK = Math.Round(Blgdata.Kihon.Y_Kui(kuiNum(Index)) * Blgdata.Jobuko.RC.Epron / 100, 3)

                If Sel_Number = 0 Then      '最小高さの設定
                    Sw = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 + wHeiK
                Else
                    Sw = (Blgdata.Kihon.Jobu_Dw + Blgdata.Kihon.Jobu_Dw) / 2 + wHeiK
                End If
            End If
            ' Finds the lowest Hyoko(1) over all piles 1 to KuiCount(0) and rows 1 to KuiCount(1).
            ' The vertical scale is therefore shared by every pile, not fitted to the selected
            ' one.
            hKui = 99999

            For kb1 = 1 To Blgdata.Kihon.KuiCount(0)
                For i = 1 To Blgdata.Kihon.KuiCount(1)
                    If hKui > Pile(kb1).KRow(i).Doso.Hyoko(1) Then
                        hKui = Pile(kb1).KRow(i).Doso.Hyoko(1)
                    End If

                Next
            Next

            ' gx(0) is the 35 px top margin and gy(0) the bottom row, 45 px above the client
            ' bottom.
            gx(0) = 35
            gy(0) = pyy * 2 - 45

            ' When Sw equals the lowest level the span is 0, and 1 px per metre is used instead of
            ' dividing by zero.
            If Sw - hKui = 0 Then
                ty1 = 1
            Else
                ' Example: a client height of 400 gives bottom row 355 and a span of 320 px; with
                ' Sw = 5 and hKui = −11 the scale is 320 / 16 = 20 px per metre.
                ty1 = (gy(0) - gx(0)) / (Sw - hKui)
            End If

            px1 = 2
            ' The superstructure-bottom line is at (Sw − (Jobu_Dw + wHeiK)) × ty1 + 35 and spans
            ' the full width.
            py1 = (Sw - (Blgdata.Kihon.Jobu_Dw + wHeiK)) * ty1 + gx(0)
            px2 = 2 * pxx - 2
            py2 = py1
            Pic_bm.DrawLine(Pens.White, px1, py1, px2, py2)
            Pic_bm.DrawString(StrTool.ValToStr(Blgdata.Kihon.Jobu_Dw + wHeiK, "##0.000 m", 11), _
                                                ogFnt1, Brushes.White, 220, py2 - 15)
            Pic_bm.DrawString("上部工", ogFnt1, Brushes.White, 3, py2 - 30)
            Pic_bm.DrawString("下端高", ogFnt1, Brushes.White, 3, py2 - 15)
            ' Index 8 gets left/right direction labels; every other index gets sea/land labels.
            If Index = 8 Then
                Pic_bm.DrawString("左←", obFnt0, Brushes.White, 10.0!, py2 + 2)
                Pic_bm.DrawString("→右", obFnt0, Brushes.White, Pic_gm.ClientRectangle.Width - 45, py2 + 2)
            Else
                Pic_bm.DrawString("海←", obFnt0, Brushes.White, 10.0!, py2 + 2)
                Pic_bm.DrawString("→陸", obFnt0, Brushes.White, Pic_gm.ClientRectangle.Width - 45, py2 + 2)
            End If

            ' The pile is drawn from the top margin to 30 px below the scaled bottom row, which is
            ' 15 px above the client bottom.
            gy(1) = gy(0) + 30
            gy(0) = gx(0)

            ' Pile walls are placed 27 px either side of the horizontal centre.
            gx(0) = pxx - 27         '杭位置設定
            gx(1) = pxx + 27

            Pic_bm.DrawLine(Pens.White, gx(0), gy(0), gx(0), gy(1))                     '縦線
            Pic_bm.DrawLine(Pens.White, gx(1), gy(0), gx(1), gy(1))
            Pic_bm.DrawLine(Pens.White, gx(0), gy(0), gx(1), gy(0))
            Pic_bm.DrawLine(Pens.White, gx(0) + 5, gy(0), gx(0) + 5, gy(1))
            Pic_bm.DrawLine(Pens.White, gx(1) - 5, gy(0), gx(1) - 5, gy(1))

            ' The wall positions are kept here because gx is overwritten below; the load polygons
            ' hang off these walls.
            LeftWallX = gx(0)
            RightWallX = gx(1)

            '下部基準高さの表示

            gx(0) = 2
            ' The selected pile's virtual ground level, drawn as a full-width line using the same
            ' mapping with the 35 px margin.
            gy(0) = (Sw - Pile(KuHNum(Index)).KRow(kuiNum(Index)).Doso.Hyoko(1)) * ty1 + 35
            gx(1) = pxx * 2 - 2
            gy(1) = gy(0)

            Pic_bm.DrawLine(Pens.White, gx(0), gy(0), gx(1), gy(1))
            Pic_bm.DrawString(StrTool.ValToStr(Pile(KuHNum(Index)).KRow(kuiNum(Index)).Doso.Hyoko(1), "##0.000 m", 11), _
                                                ogFnt1, Brushes.White, 220, gy(1) + 3)
            Pic_bm.DrawString("仮想地表面", ogFnt1, Brushes.White, 3, gy(1) + 5)
            Pic_bm.DrawString("土層標高", ogFnt1, Brushes.White, 3, gy(1) + 20)

            '倍率の自動計算

            Dim bb1(3) As Double
            Dim wBrst As Double, iSrst As Double

            ' wBrst is the target pixel width for the largest value, and iSrst starts at 40 so the
            ' scale factor never goes above 1.
            wBrst = 40

            iSrst = 40

            ' Finds the largest absolute value in columns 2 and 5. Unlike the drawing loop, it
            ' skips incomplete rows instead of stopping at them.
            For i = 0 To Grid.RowCount - 1
                If (Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(2).Value <> "") Then
                    wDm = Math.Abs(Val(Grid.Rows(i).Cells(2).Value))
                    wPm = Math.Abs(Val(Grid.Rows(i).Cells(5).Value))

                    If iSrst < wDm Then iSrst = wDm
                    If iSrst < wPm Then iSrst = wPm
                End If
            Next

            ' Below 2000 the largest value maps to 40 px: a maximum of 200 gives ax2 = 40 / 200 =
            ' 0.2. From 2000 up the factor stays at 0.02, so 4000 spans 80 px. Both formulas give
            ' 0.02 at exactly 2000.
            If iSrst / 50 < wBrst Then ax2 = wBrst / iSrst Else ax2 = 0.02

            For i = 0 To Grid.RowCount - 1

                ' Columns 0, 1, 3 and 4 must all be filled, or the first incomplete row ends the
                ' drawing.
                If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" _
                    And Grid.Rows(i).Cells(3).Value <> "" And Grid.Rows(i).Cells(4).Value <> "" Then
                    '杭寸法の表示設定

                    If Grid.Rows(i).Cells(0).Value = "直接入力" Then
                        bb1(0) = Val(Grid.Rows(i).Cells(1).Value)
                    ElseIf Grid.Rows(i).Cells(0).Value = "仮想地表面" Then
                        bb1(0) = Pile(KuHNum(Index)).KRow(kuiNum(Index)).Doso.Hyoko(1)
                    ElseIf Grid.Rows(i).Cells(0).Value = "上部工下端" Then
                        bb1(0) = Blgdata.Kihon.Jobu_Dw + wHeiK
                    End If

                    wDm = Val(Grid.Rows(i).Cells(2).Value)


                    ' Columns 3 and 4 choose the lower elevation the same way.
                    If Grid.Rows(i).Cells(3).Value = "直接入力" Then
                        bb1(1) = Val(Grid.Rows(i).Cells(4).Value)
                    ElseIf Grid.Rows(i).Cells(3).Value = "仮想地表面" Then
                        bb1(1) = Pile(KuHNum(Index)).KRow(kuiNum(Index)).Doso.Hyoko(1)
                    ElseIf Grid.Rows(i).Cells(3).Value = "上部工下端" Then
                        bb1(1) = Blgdata.Kihon.Jobu_Dw + wHeiK
                    End If

                    wPm = Val(Grid.Rows(i).Cells(5).Value)


                    ' Both elevations use the same mapping as the pile, with the 35 px top margin.
                    gy(0) = (Sw - bb1(0)) * ty1 + 35
                    gy(1) = (Sw - bb1(1)) * ty1 + 35

                    ' The values are negated so that positive values extend left of a wall and
                    ' negative values extend right.
                    gx(0) = wDm * ax2 * -1
                    gx(1) = wPm * ax2 * -1

                    ' And binds tighter than Or. Non-negative pairs with at least one positive
                    ' value hang left from the left wall, and non-positive pairs with at least one
                    ' negative value hang right from the right wall. Mixed signs or two zeros skip
                    ' the row.
                    If wDm > 0 And wPm > 0 Or wDm > 0 And wPm = 0 Or wDm = 0 And wPm > 0 Then
                        ' Example: wDm = 100, wPm = 0 and ax2 = 0.2 give a top edge running 20 px
                        ' left of the wall that tapers to the wall at the lower elevation, forming
                        ' a triangle.
                        pxy(0).X = LeftWallX
                        pxy(0).Y = gy(0)
                        pxy(1).X = LeftWallX + gx(0)
                        pxy(1).Y = gy(0)
                        pxy(2).X = LeftWallX + gx(1)
                        pxy(2).Y = gy(1)
                        pxy(3).X = LeftWallX
                        pxy(3).Y = gy(1)
                    ElseIf wDm < 0 And wPm < 0 Or wDm < 0 And wPm = 0 Or wDm = 0 And wPm < 0 Then
                        pxy(0).X = RightWallX
                        pxy(0).Y = gy(0)
                        pxy(1).X = RightWallX + gx(0)
                        pxy(1).Y = gy(0)
                        pxy(2).X = RightWallX + gx(1)
                        pxy(2).Y = gy(1)
                        pxy(3).X = RightWallX
                        pxy(3).Y = gy(1)
                    Else
                        Continue For
                    End If

                    ' DrawLines leaves the side along the wall (from the last point back to the
                    ' first) open; only the fill covers it.
                    Pic_bm.FillPolygon(Brushes.Cyan, pxy)
                    Pic_bm.DrawLines(Pens.SkyBlue, pxy)

                Else
                    Exit For
                End If

            Next

            ' The repaint is requested only when the layer data was present.
            Pic_gm.Invalidate()

        End If

    End Sub
End Module
