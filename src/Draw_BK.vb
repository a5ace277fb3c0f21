Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D

''' <summary>
''' 入力画面の作図（杭配置平面図、結合条件、渡版、ブロック断面、他外力）と作図用の幾何計算。
''' 平面図は x = 法線平行方向（延長、T_Pos）、y = 法線直角方向（幅、Y_Pos。0 が海側）で描く。
''' </summary>
Module Draw_BK

    ''' <summary>矢印の開き（px）。frmMain の起動時に 2 を設定。</summary>
    Public ax As Integer = 2
    ''' <summary>矢印の長さ（px）。frmMain の起動時に 5 を設定。</summary>
    Public ay As Integer = 5
    ''' <summary>表示中の入力画面（ツールボタン番号）。-1 は該当なし。</summary>
    Public Sel_TabC_Index As Integer = -1
    ''' <summary>表示中の入力画面のページ番号。</summary>
    Public Sel_TabP_Index As Integer = 0

    ''' <summary>
    ''' These fonts are created once and shared by every drawing routine in the module.
    ''' </summary>
    Dim Font_T As New Font("ＭＳ Ｐゴシック", 10)
    Dim Font_M As New Font("ＭＳ Ｐゴシック", 9)
    Dim Font_S As New Font("ＭＳ Ｐゴシック", 8)

    ' 直前の DrawBlock_Knt_Pos の座標変換（DrawSel_KuiPos, DrawC_KuiPos, DrawKuiSunpo が使う）
    Dim Bk_OK As Boolean = False
    ''' <summary>
    ''' The Bk_* values are meaningful only while Bk_OK is True. Knt_Px and Knt_Py convert metres to
    ''' pixels with them, so the overlay routines draw at the scale of the last plan drawn.
    ''' </summary>
    Dim Bk_Scl As Single
    Dim Bk_X0 As Single
    Dim Bk_Y0 As Single
    Dim Bk_L As Double
    Dim Bk_W As Double

    ' 計算検討箇所の色（0:法線平行方向１ 1:法線平行方向２ 2:法線直角方向１ 3:法線直角方向２）
    Dim Knt_Color() As Color = {Color.Yellow, Color.Orange, Color.Magenta, Color.LimeGreen}
    Dim Knt_Name() As String = {"平行１", "平行２", "直角１", "直角２"}

#Region "杭配置平面図"

    '********************************************************
    '　機能： 杭配置平面図（上部工外形、梁、杭、計算検討箇所）
    '　引数： Pic_bm   : 描画するPictureBoxのBitmap
    '　　　： Pic_gm   : 描画するPictureBox
    '　　　： Cmb_Knt  : 計算検討箇所のコンボ（0,1:法線平行方向１,２ 2,3:法線直角方向１,２）
    '　　　： Chk_Knt  : 計算検討箇所のチェック（同じ並び）
    '　　　： sw_PC    : True = PC桟橋（受梁）、False = RC桟橋（格子梁）
    '　　　： sw_UkeT  : True = 受梁を法線直角方向に設置
    '　　　： sw_Moji  : 1 = 杭列番号・寸法を記入
    '　　　： sw_Knt   : 1 = 計算検討箇所を表示
    '　　　： Mgn_X    : 左右の余白（px）
    '　　　： Mgn_Y    : 上下の余白（px）
    '********************************************************
    Public Sub DrawBlock_Knt_Pos(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, _
                                 ByVal Cmb_Knt As ComboBox(), ByVal Chk_Knt As CheckBox(), _
                                 ByVal sw_PC As Boolean, ByVal sw_UkeT As Boolean, _
                                 ByVal sw_Moji As Integer, ByVal sw_Knt As Integer, _
                                 ByVal Mgn_X As Double, ByVal Mgn_Y As Double)
        Dim L As Double, W As Double, WW As Double
        Dim n0 As Integer, n1 As Integer
        Dim i As Integer, j As Integer, k As Integer
        Dim Wpx As Single, Hpx As Single
        Dim x1 As Single, y1 As Single, x2 As Single, y2 As Single
        Dim r As Single
        Dim Top As Single, Btm As Single
        Dim s As String
        Dim sz As SizeF

        If Pic_bm Is Nothing Or Pic_gm Is Nothing Then Exit Sub
        Pic_bm.Clear(Color.Black)
        ' Bk_OK is cleared before any early exit, so DrawSel_KuiPos, DrawC_KuiPos and DrawKuiSunpo
        ' draw nothing over a plan that was not completed.
        Bk_OK = False

        Pic_bm.DrawString("杭配置位置", Font_T, Brushes.White, 4, 4)

        L = Blgdata.Kihon.B_Length
        ' Unentered dimensions fall back to cLength and cWidth, so a plan can still be drawn
        ' before the user types them.
        If L <= 0 Then L = cLength
        W = Blgdata.Kihon.B_Width
        If W <= 0 Then W = cWidth
        WW = W_Wide
        ' A negative approach-slab width is treated as no approach slab.
        If WW < 0 Then WW = 0
        If L <= 0 Or W <= 0 Then
            Pic_bm.DrawString("延長と幅を入力して下さい", Font_M, Brushes.White, 20, Pic_gm.ClientRectangle.Height / 2)
            Pic_gm.Invalidate()
            Exit Sub
        End If

        ' The counts come from Kui_Count, so they never exceed what the position arrays can index.
        n0 = Kui_Count(0)
        n1 = Kui_Count(1)

        '縮尺計算（上：タイトル＋渡版、下：杭列番号・寸法・海側）
        Wpx = Pic_gm.ClientRectangle.Width
        Hpx = Pic_gm.ClientRectangle.Height
        Top = Mgn_Y + 34
        Btm = Mgn_Y + 50
        ' The scale in px/m is the smaller of the horizontal and vertical fits. For example, Wpx =
        ' 600, Mgn_X = 20 and L = 50 give 11.2. Hpx = 400, Mgn_Y = 10 and W + WW = 25 give (400 −
        ' 44 − 60)/25 = 11.84. The scale is therefore 11.2.
        Bk_Scl = CSng(Math.Min((Wpx - 2 * Mgn_X) / L, (Hpx - Top - Btm) / (W + WW)))
        If Bk_Scl <= 0 Then Exit Sub
        Bk_X0 = CSng((Wpx - L * Bk_Scl) / 2)
        ' Bk_Y0 is the pixel row of y = 0, the sea-side edge. It is placed so the full depth W +
        ' WW sits centred between Top and Btm. With the numbers above, Bk_Y0 = 44 + (296 + 280)/2
        ' = 332, and the land edge falls at 52.
        Bk_Y0 = CSng(Top + ((Hpx - Top - Btm) + (W + WW) * Bk_Scl) / 2)
        Bk_L = L : Bk_W = W
        Bk_OK = True

        '渡版（陸側）
        If WW > 0 Then
            Dim WPen As New Pen(Color.Khaki)
            WPen.DashStyle = DashStyle.Dash
            ' The approach slab occupies y from W to W + WW, on the land side beyond the
            ' superstructure. Because y grows upward, Knt_Py(W + WW) is the smaller pixel row.
            x1 = Knt_Px(0) : y1 = Knt_Py(W + WW) : x2 = Knt_Px(L) : y2 = Knt_Py(W)
            Pic_bm.FillRectangle(Brushes.DimGray, x1, y1, x2 - x1, y2 - y1)
            Pic_bm.DrawRectangle(WPen, x1, y1, x2 - x1, y2 - y1)
            Pic_bm.DrawString("渡版", Font_S, Brushes.Khaki, x1 + 2, y1 + 1)
        End If

        '上部工外形
        x1 = Knt_Px(0) : y1 = Knt_Py(W) : x2 = Knt_Px(L) : y2 = Knt_Py(0)
        Pic_bm.FillRectangle(New SolidBrush(Color.FromArgb(40, 40, 60)), x1, y1, x2 - x1, y2 - y1)

        '梁
        Dim BPen As New Pen(Color.SlateGray, 3)
        ' A PC pier draws beams in one direction only: along pile columns when sw_UkeT is set,
        ' otherwise along pile rows. An RC pier draws both with a thinner pen.
        If sw_PC Then
            If sw_UkeT Then
                For i = 1 To n0
                    Pic_bm.DrawLine(BPen, Knt_Px(Get_Pos(0, i)), y1, Knt_Px(Get_Pos(0, i)), y2)
                Next
            Else
                For j = 1 To n1
                    Pic_bm.DrawLine(BPen, x1, Knt_Py(Get_Pos(1, j)), x2, Knt_Py(Get_Pos(1, j)))
                Next
            End If
        Else
            BPen.Width = 2
            For i = 1 To n0
                Pic_bm.DrawLine(BPen, Knt_Px(Get_Pos(0, i)), y1, Knt_Px(Get_Pos(0, i)), y2)
            Next
            For j = 1 To n1
                Pic_bm.DrawLine(BPen, x1, Knt_Py(Get_Pos(1, j)), x2, Knt_Py(Get_Pos(1, j)))
            Next
        End If
        ' The outline is drawn after the beams so it stays on top of them.
        Pic_bm.DrawRectangle(Pens.White, x1, y1, x2 - x1, y2 - y1)

        '計算検討箇所
        If sw_Knt <> 0 And Not Cmb_Knt Is Nothing And Not Chk_Knt Is Nothing Then
            ' The loop covers at most four locations and stops at the shorter of the two control
            ' arrays.
            For k = 0 To Math.Min(3, Math.Min(Cmb_Knt.Length, Chk_Knt.Length) - 1)
                If Cmb_Knt(k) Is Nothing Or Chk_Knt(k) Is Nothing Then Continue For
                If Not Chk_Knt(k).Checked Then Continue For
                i = Cmb_Knt(k).SelectedIndex + 1
                Dim KPen As New Pen(Knt_Color(k), 2)
                KPen.DashStyle = DashStyle.DashDot
                Dim KBrush As New SolidBrush(Knt_Color(k))
                ' Perpendicular locations (k = 2, 3) pick a pile column from T_Pos and draw a
                ' vertical line. Parallel ones pick a row from Y_Pos and draw a horizontal line.
                ' Labels for odd k are shifted 12 px so the pair does not overlap.
                If k >= 2 Then
                    If i < 1 Or i > n0 Then Continue For
                    x1 = Knt_Px(Get_Pos(0, i))
                    Pic_bm.DrawLine(KPen, x1, Knt_Py(W) - 6, x1, Knt_Py(0) + 6)
                    Pic_bm.DrawString(Knt_Name(k), Font_S, KBrush, x1 + 2, Knt_Py(W) + 2 + 12 * (k Mod 2))
                Else
                    If i < 1 Or i > n1 Then Continue For
                    y1 = Knt_Py(Get_Pos(1, i))
                    Pic_bm.DrawLine(KPen, Knt_Px(0) - 6, y1, Knt_Px(L) + 6, y1)
                    sz = Pic_bm.MeasureString(Knt_Name(k), Font_S)
                    Pic_bm.DrawString(Knt_Name(k), Font_S, KBrush, Knt_Px(L) - sz.Width, y1 - sz.Height)
                End If
            Next
        End If

        '杭
        For i = 1 To n0
            For j = 1 To n1
                r = Kui_R(i, j)
                x1 = Knt_Px(Get_Pos(0, i)) : y1 = Knt_Py(Get_Pos(1, j))
                ' Piles with a nonzero inclination are filled orange, vertical piles blue.
                If Kui_Keisya(i, j) <> 0 Then
                    Pic_bm.FillEllipse(Brushes.Orange, x1 - r, y1 - r, 2 * r, 2 * r)
                Else
                    Pic_bm.FillEllipse(Brushes.DeepSkyBlue, x1 - r, y1 - r, 2 * r, 2 * r)
                End If
                Pic_bm.DrawEllipse(Pens.White, x1 - r, y1 - r, 2 * r, 2 * r)
            Next
        Next

        '杭列番号・寸法
        If sw_Moji <> 0 Then
            For i = 1 To n0
                s = CStr(i)
                sz = Pic_bm.MeasureString(s, Font_S)
                Pic_bm.DrawString(s, Font_S, Brushes.White, Knt_Px(Get_Pos(0, i)) - sz.Width / 2, Knt_Py(0) + 3)
            Next
            For j = 1 To n1
                s = CStr(j)
                sz = Pic_bm.MeasureString(s, Font_S)
                Pic_bm.DrawString(s, Font_S, Brushes.White, Knt_Px(0) - sz.Width - 12, Knt_Py(Get_Pos(1, j)) - sz.Height / 2)
            Next
            '延長
            y1 = Knt_Py(0) + 30
            ' The length dimension is drawn 30 px below the sea-side edge, inside the bottom
            ' margin reserved by Btm.
            Call Draw_Dim_H(Pic_bm, Pens.White, Knt_Px(0), Knt_Px(L), y1, "L=" & Format(L, "#0.000") & " m")
            '幅
            s = "B=" & Format(W, "#0.000") & " m"
            sz = Pic_bm.MeasureString(s, Font_S)
            Pic_bm.DrawString(s, Font_S, Brushes.White, Wpx - sz.Width - 2, 4)
            If WW > 0 Then
                s = "渡版幅=" & Format(WW, "#0.000") & " m"
                sz = Pic_bm.MeasureString(s, Font_S)
                Pic_bm.DrawString(s, Font_S, Brushes.Khaki, Wpx - sz.Width - 2, 16)
            End If
        End If
        '方向
        Pic_bm.DrawString("陸側", Font_S, Brushes.White, Knt_Px(0), Knt_Py(W + WW) - 14)
        Pic_bm.DrawString("海側（法線）", Font_S, Brushes.White, Knt_Px(0), Knt_Py(0) + 34)
        s = "→ 法線平行方向"
        sz = Pic_bm.MeasureString(s, Font_S)
        Pic_bm.DrawString(s, Font_S, Brushes.White, Knt_Px(L) - sz.Width, Knt_Py(0) + 34)

        ' The drawing goes to the bitmap's Graphics, so the PictureBox must be invalidated to show
        ' it.
        Pic_gm.Invalidate()
    End Sub

    '********************************************************
    '　機能： 杭配置平面図の上に選択中の杭を表示（直前の DrawBlock_Knt_Pos の縮尺で描く）
    '　引数： sw_HT  : 0 = 法線平行方向 Sel_HH 列目の杭全部
    '　　　：          1 = 法線直角方向 Sel_HT 列目の杭全部
    '　　　：          2 = 全部の杭
    '　　　：          3 = Sel_HH, Sel_HT の杭１本
    '　　　： Sel_HH : 法線平行方向の杭列番号（1～）
    '　　　： Sel_HT : 法線直角方向の杭列番号（1～）
    '********************************************************
    Public Sub DrawSel_KuiPos(ByVal Pic_bm As Graphics, ByVal sw_HT As Integer, ByVal Sel_HH As Integer, ByVal Sel_HT As Integer)
        Dim i As Integer, j As Integer
        Dim n0 As Integer, n1 As Integer
        Dim r As Single, x As Single, y As Single
        Dim SPen As New Pen(Color.Red, 2)

        ' Without a completed plan (Bk_OK False) there is no valid scale, so nothing is drawn.
        If Pic_bm Is Nothing Or Not Bk_OK Then Exit Sub
        n0 = Kui_Count(0)
        n1 = Kui_Count(1)
        For i = 1 To n0
            For j = 1 To n1
                If Kui_Selected(sw_HT, Sel_HH, Sel_HT, i, j) Then
                    ' The ring is 3 px larger than the pile circle, so it stays visible around it.
                    r = Kui_R(i, j) + 3
                    x = Knt_Px(Get_Pos(0, i)) : y = Knt_Py(Get_Pos(1, j))
                    Pic_bm.DrawEllipse(SPen, x - r, y - r, 2 * r, 2 * r)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' DrawSel_KuiPos の選択規則。i, j は法線平行方向・法線直角方向の杭列番号（1～）。
    ''' </summary>
    Friend Function Kui_Selected(ByVal sw_HT As Integer, ByVal Sel_HH As Integer, ByVal Sel_HT As Integer, _
                                 ByVal i As Integer, ByVal j As Integer) As Boolean
        ' A sw_HT outside 0..3 selects no pile. For example, sw_HT = 3 with Sel_HH = 2 and Sel_HT
        ' = 1 selects only pile (2, 1).
        Select Case sw_HT
            Case 0
                Return i = Sel_HH
            Case 1
                Return j = Sel_HT
            Case 2
                Return True
            Case 3
                Return i = Sel_HH And j = Sel_HT
        End Select
        Return False
    End Function

    '********************************************************
    '　機能： 杭間隔の入力中の杭列を表示
    '　引数： Index  : 0 = 法線平行方向（T_RealP 列目）、1 = 法線直角方向（Y_RealP 列目）
    '********************************************************
    Public Sub DrawC_KuiPos(ByVal Index As Integer, ByVal Pic_bm As Graphics)
        Dim i As Integer, j As Integer
        Dim n0 As Integer, n1 As Integer
        Dim r As Single, x As Single, y As Single
        Dim CPen As New Pen(Color.Yellow, 2)
        Dim Sel As Integer

        If Pic_bm Is Nothing Or Not Bk_OK Then Exit Sub
        n0 = Kui_Count(0)
        n1 = Kui_Count(1)
        ' T_RealP and Y_RealP hold the pile line currently being edited in each direction.
        If Index = 0 Then Sel = T_RealP Else Sel = Y_RealP
        For i = 1 To n0
            For j = 1 To n1
                If (Index = 0 And i = Sel) Or (Index <> 0 And j = Sel) Then
                    r = Kui_R(i, j) + 3
                    x = Knt_Px(Get_Pos(0, i)) : y = Knt_Py(Get_Pos(1, j))
                    Pic_bm.DrawEllipse(CPen, x - r, y - r, 2 * r, 2 * r)
                End If
            Next
        Next
    End Sub

    '********************************************************
    '　機能： 杭間隔の寸法線（入力中の間隔）
    '　引数： T_Num  : 法線平行方向の杭列番号（0 = なし）。T_Pos(T_Num-1)～T_Pos(T_Num)
    '　　　： Y_Num  : 法線直角方向の杭列番号（0 = なし）。Y_Pos(Y_Num-1)～Y_Pos(Y_Num)
    '　　　：          1 列目は端部（0）からの距離
    '********************************************************
    Public Sub DrawKuiSunpo(ByVal T_Num As Integer, ByVal Y_Num As Integer, ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)
        Dim p1 As Double, p2 As Double
        Dim x1 As Single, x2 As Single, y1 As Single, y2 As Single
        Dim CPen As New Pen(Color.Yellow)

        If Pic_bm Is Nothing Or Not Bk_OK Then Exit Sub
        If T_Num >= 1 And T_Num <= Kui_Count(0) Then
            ' Each pile line's spacing is measured from the previous entry in the position array.
            ' For T_Num = 1 the start is element 0.
            p1 = Get_Pos(0, T_Num - 1) : p2 = Get_Pos(0, T_Num)
            x1 = Knt_Px(p1) : x2 = Knt_Px(p2)
            ' The horizontal dimension sits 8 px above the land-side edge of the superstructure,
            ' and its extension lines run from that edge to 4 px past the dimension line.
            y1 = Knt_Py(Bk_W) - 8
            Pic_bm.DrawLine(CPen, x1, Knt_Py(Bk_W), x1, y1 - 4)
            Pic_bm.DrawLine(CPen, x2, Knt_Py(Bk_W), x2, y1 - 4)
            Call Draw_Dim_H(Pic_bm, CPen, x1, x2, y1, Format(p2 - p1, "#0.000"))
        End If
        If Y_Num >= 1 And Y_Num <= Kui_Count(1) Then
            p1 = Get_Pos(1, Y_Num - 1) : p2 = Get_Pos(1, Y_Num)
            y1 = Knt_Py(p1) : y2 = Knt_Py(p2)
            ' The vertical dimension sits 8 px to the right of the superstructure's right edge.
            x1 = Knt_Px(Bk_L) + 8
            Pic_bm.DrawLine(CPen, Knt_Px(Bk_L), y1, x1 + 4, y1)
            Pic_bm.DrawLine(CPen, Knt_Px(Bk_L), y2, x1 + 4, y2)
            Call Draw_Dim_V(Pic_bm, CPen, x1, y1, y2, Format(p2 - p1, "#0.000"))
        End If
        If Not Pic_gm Is Nothing Then Pic_gm.Invalidate()
    End Sub

    '********************************************************
    '　機能： 計算検討箇所の候補と杭列の並び（HoHP, HoTP, zkHoHP, zkHoTP）を杭位置から作る
    '　　　　 両方向に杭があれば sw_KntPos を立てる
    '　引数： sw : 0 = データ読込時（選択はあとで呼出し側が設定）
    '　　　：      1 = 杭本数・杭間隔の変更時（今の選択を残す）
    '********************************************************
    Public Sub Set_Knt_Pos(ByVal sw As Integer)
        Dim n(1) As Integer
        Dim k As Integer, i As Integer
        Dim sel As Integer
        Dim Cmb() As ComboBox = Nothing
        Dim f As frmMain

        n(0) = Kui_Count(0)
        n(1) = Kui_Count(1)

        ' Each Make_KentoPos call builds a new array, so HoHP and zkHoHP (and HoTP and zkHoTP) do
        ' not share storage even though they start identical.
        HoHP = Make_KentoPos(0, n(0))
        zkHoHP = Make_KentoPos(0, n(0))
        HoTP = Make_KentoPos(1, n(1))
        zkHoTP = Make_KentoPos(1, n(1))
        ' 杭位置が決まった（側面の杭配置位置・検討模式図の窓が選択位置を読込める）
        sw_KntPos = (n(0) > 0 And n(1) > 0)

        '計算検討箇所のコンボ（法線平行方向１,２ は行、法線直角方向１,２ は杭列。frmMain が開いているときだけ）
        f = Main_Form()
        If f Is Nothing Then Exit Sub
        Cmb = f.Cmb_gm00
        If Cmb Is Nothing Then Exit Sub
        ' For k = 0 or 1, 1 − k \ 2 is 1, so parallel locations list pile rows from Y_Pos. For k =
        ' 2 or 3 it is 0, so perpendicular locations list pile columns from T_Pos.
        For k = 0 To Math.Min(3, Cmb.Length - 1)
            If Cmb(k) Is Nothing Then Continue For
            sel = Cmb(k).SelectedIndex
            ' BeginUpdate and EndUpdate keep the combo from redrawing once per added item.
            Cmb(k).BeginUpdate()
            Cmb(k).Items.Clear()
            For i = 1 To n(1 - k \ 2)
                Cmb(k).Items.Add(Knt_Pos_Moji(1 - k \ 2, i))
            Next
            Cmb(k).EndUpdate()
            If Cmb(k).Items.Count > 0 Then
                ' With sw = 0 the first item is always chosen. With sw = 1 the previous index is
                ' kept if it still exists. For example, index 5 with only 3 lines left falls back
                ' to 0.
                If sw = 0 Or sel < 0 Or sel >= Cmb(k).Items.Count Then sel = 0
                Cmb(k).SelectedIndex = sel
            End If
        Next
    End Sub

    ''' <summary>
    ''' 計算検討箇所コンボの項目。Hoko 0 = 法線平行方向 i 列目（T_Pos）、1 = 法線直角方向 i 列目（Y_Pos）。
    ''' </summary>
    Friend Function Knt_Pos_Moji(ByVal Hoko As Integer, ByVal i As Integer) As String
        If Hoko = 0 Then
            Return "法線平行方向 杭" & StrTool.ValToStr(i, "#0", 4) & "列目 (" & Format(Get_Pos(0, i), "#0.000") & "m)"
        Else
            Return "法線直角方向 杭" & StrTool.ValToStr(i, "#0", 4) & "列目 (" & Format(Get_Pos(1, i), "#0.000") & "m)"
        End If
    End Function

    ''' <summary>
    ''' 杭列 1～n の並び。Num は杭列番号、Jufuku は前の杭列と同じ位置のとき 1。
    ''' 添字 0 は使わない（模式図は zkHoHP(列 + 1) で読む）。
    ''' </summary>
    Private Function Make_KentoPos(ByVal Hoko As Integer, ByVal n As Integer) As KentoPos()
        Dim P() As KentoPos
        Dim i As Integer

        ' ReDim P(n) creates n + 1 elements with element 0 unused, so n = 0 still returns a
        ' one-element array.
        ReDim P(n)
        For i = 1 To n
            P(i).Num = i
            If i > 1 AndAlso Get_Pos(Hoko, i) = Get_Pos(Hoko, i - 1) Then
                P(i).Jufuku = 1
            Else
                P(i).Jufuku = 0
            End If
        Next
        Return P
    End Function

#End Region

#Region "平面図の補助"

    ''' <summary>杭列数。KuiCount と位置配列の大きさの小さい方。</summary>
    Friend Function Kui_Count(ByVal Hoko As Integer) As Integer
        Dim n As Integer
        Dim P() As Double

        ' Any Hoko other than 0 selects Y_Pos.
        If Hoko = 0 Then P = T_Pos Else P = Y_Pos
        If P Is Nothing Or Blgdata.Kihon.KuiCount Is Nothing Then Return 0
        n = Blgdata.Kihon.KuiCount(Hoko)
        ' Position arrays use element 0 as the start, so at most Length − 1 lines are usable. For
        ' example, KuiCount = 6 with T_Pos of length 5 gives 4.
        If n > P.Length - 1 Then n = P.Length - 1
        If n < 0 Then n = 0
        Return n
    End Function

    ''' <summary>杭列 i の位置（m）。範囲外は 0。</summary>
    Friend Function Get_Pos(ByVal Hoko As Integer, ByVal i As Integer) As Double
        Dim P() As Double

        If Hoko = 0 Then P = T_Pos Else P = Y_Pos
        If P Is Nothing Then Return 0
        ' An out-of-range index returns 0 instead of raising, so callers may ask for index 0 or
        ' beyond the end.
        If i < 0 Or i > P.Length - 1 Then Return 0
        Return P(i)
    End Function

    Private Function Knt_Px(ByVal x As Double) As Single
        ' x grows to the right from Bk_X0.
        Return CSng(Bk_X0 + x * Bk_Scl)
    End Function

    Private Function Knt_Py(ByVal y As Double) As Single
        ' Plan y grows upward (toward the land side) while screen y grows downward, hence the
        ' subtraction.
        Return CSng(Bk_Y0 - y * Bk_Scl)
    End Function

    ''' <summary>杭 (i, j) を表す円の半径（px）。杭径の縮尺、3～8 px。</summary>
    Private Function Kui_R(ByVal i As Integer, ByVal j As Integer) As Single
        Dim D As Double
        Dim r As Single

        D = 0
        Try
            If Not Pile Is Nothing AndAlso i <= Pile.Length - 1 AndAlso Not Pile(i).KRow Is Nothing AndAlso j <= Pile(i).KRow.Length - 1 Then
                ' Kuikei is divided by 1000 to match the scale in px/m. For example, 800 mm at
                ' 11.2 px/m gives a radius of 4.48 px.
                D = Pile(i).KRow(j).Kui.Kuikei / 1000
            End If
        Catch ex As Exception
            ' Any failure reading the pile leaves D = 0, which the clamp below turns into the 3 px
            ' minimum.
            D = 0
        End Try
        r = CSng(D / 2 * Bk_Scl)
        If r < 3 Then r = 3
        If r > 8 Then r = 8
        Return r
    End Function

    ''' <summary>杭 (i, j) の傾斜角（度）。データがなければ 0。</summary>
    Private Function Kui_Keisya(ByVal i As Integer, ByVal j As Integer) As Double
        Try
            If Not Pile Is Nothing AndAlso i <= Pile.Length - 1 AndAlso Not Pile(i).KRow Is Nothing AndAlso j <= Pile(i).KRow.Length - 1 Then
                Return Pile(i).KRow(j).Kui.Keisya
            End If
        Catch ex As Exception
        End Try
        Return 0
    End Function

    ''' <summary>水平の寸法線（両端矢印、上に文字）。</summary>
    Private Sub Draw_Dim_H(ByVal g As Graphics, ByVal Pn As Pen, ByVal x1 As Single, ByVal x2 As Single, ByVal y As Single, ByVal s As String)
        Dim sz As SizeF
        Dim xa As Single, xb As Single

        xa = Math.Min(x1, x2) : xb = Math.Max(x1, x2)
        g.DrawLine(Pn, xa, y, xb, y)
        ' Arrowheads are drawn only when the line is longer than two arrow lengths (more than 10
        ' px with ay = 5), so short dimensions get a plain line.
        If xb - xa > 2 * ay Then
            g.DrawLine(Pn, xa, y, xa + ay, y - ax) : g.DrawLine(Pn, xa, y, xa + ay, y + ax)
            g.DrawLine(Pn, xb, y, xb - ay, y - ax) : g.DrawLine(Pn, xb, y, xb - ay, y + ax)
        End If
        sz = g.MeasureString(s, Font_S)
        ' A black box behind the text keeps it readable where it crosses the dimension line.
        g.FillRectangle(Brushes.Black, (xa + xb) / 2 - sz.Width / 2, y - sz.Height, sz.Width, sz.Height - 1)
        g.DrawString(s, Font_S, New SolidBrush(Pn.Color), (xa + xb) / 2 - sz.Width / 2, y - sz.Height)
    End Sub

    ''' <summary>鉛直の寸法線（両端矢印、右に文字）。</summary>
    Private Sub Draw_Dim_V(ByVal g As Graphics, ByVal Pn As Pen, ByVal x As Single, ByVal y1 As Single, ByVal y2 As Single, ByVal s As String)
        Dim sz As SizeF
        Dim ya As Single, yb As Single

        ya = Math.Min(y1, y2) : yb = Math.Max(y1, y2)
        g.DrawLine(Pn, x, ya, x, yb)
        If yb - ya > 2 * ay Then
            g.DrawLine(Pn, x, ya, x - ax, ya + ay) : g.DrawLine(Pn, x, ya, x + ax, ya + ay)
            g.DrawLine(Pn, x, yb, x - ax, yb - ay) : g.DrawLine(Pn, x, yb, x + ax, yb - ay)
        End If
        sz = g.MeasureString(s, Font_S)
        ' The text is placed left of x and centred on the line's midpoint, with a black box behind
        ' it.
        g.FillRectangle(Brushes.Black, x - sz.Width - 1, (ya + yb) / 2 - sz.Height / 2, sz.Width, sz.Height)
        g.DrawString(s, Font_S, New SolidBrush(Pn.Color), x - sz.Width - 1, (ya + yb) / 2 - sz.Height / 2)
    End Sub

    ''' <summary>下向きの矢印（先端 x, y、長さ len px）。</summary>
    Private Sub Draw_Arrow_Dn(ByVal g As Graphics, ByVal Pn As Pen, ByVal x As Single, ByVal y As Single, ByVal len As Single)
        g.DrawLine(Pn, x, y - len, x, y)
        g.DrawLine(Pn, x, y, x - ax, y - ay)
        g.DrawLine(Pn, x, y, x + ax, y - ay)
    End Sub

#End Region

#Region "結合条件・渡版"

    ''' <summary>
    ''' The order matches the codes 0..4 used by Draw_Shiten and Ketsugo_Moji.
    ''' </summary>
    Dim Ketsugo_Name() As String = {"固定", "ピン", "水平ローラー", "剛結(自由)", "鉛直ローラー"}

    '********************************************************
    '　機能： 結合条件の説明図（上部工節点・渡版節点の支持条件）
    '　引数： Ketsugo_L : 上部工節点の結合条件（-1 = 入力中でない。画面の値で描く）
    '　　　： Ketsugo_R : 渡版節点の結合条件（同上）
    '　　　　 0:固定 1:ピン 2:水平ローラー 3:剛結(自由) 4:鉛直ローラー
    '********************************************************
    Public Sub DrawKetsugo_Joken(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Ketsugo_L As Integer, ByVal Ketsugo_R As Integer)
        Dim Wpx As Single, Hpx As Single
        Dim kL As Integer, kR As Integer
        Dim xa As Single, xb As Single, xc As Single, yd As Single
        Dim i As Integer
        Dim f As frmMain
        Dim WanBan As Boolean

        If Pic_bm Is Nothing Or Pic_gm Is Nothing Then Exit Sub
        Pic_bm.Clear(Color.Black)
        Wpx = Pic_gm.ClientRectangle.Width
        Hpx = Pic_gm.ClientRectangle.Height
        Pic_bm.DrawString("結合条件", Font_T, Brushes.White, 4, 4)

        f = Main_Form()
        kL = Ketsugo_L : kR = Ketsugo_R
        ' A negative argument means the current value is used: the frmMain combo if the form is
        ' open, otherwise the saved W_JA. If neither exists, kL stays negative and is drawn as a
        ' bare node with no label.
        If kL < 0 Then
            If Not f Is Nothing AndAlso Not f.Cmb_gm01 Is Nothing Then
                kL = f.Cmb_gm01(0).SelectedIndex
            ElseIf Not Blgdata.Kihon.W_JA Is Nothing Then
                kL = Blgdata.Kihon.W_JA(0)
            End If
        End If
        If kR < 0 Then
            If Not f Is Nothing AndAlso Not f.Cmb_gm01 Is Nothing Then
                kR = f.Cmb_gm01(1).SelectedIndex
            ElseIf Not Blgdata.Kihon.W_JA Is Nothing Then
                kR = Blgdata.Kihon.W_JA(1)
            End If
        End If
        ' Approach-slab nodes are drawn only when the approach-slab width is positive.
        WanBan = (W_Wide > 0)

        '上部工・杭（模式）
        xa = 20 : xb = Wpx * 0.55F : xc = Wpx - 30 : yd = Hpx * 0.4F
        Pic_bm.FillRectangle(Brushes.DimGray, xa, yd - 14, xb - xa, 14)
        Pic_bm.DrawRectangle(Pens.White, xa, yd - 14, xb - xa, 14)
        For i = 0 To 2
            ' Three schematic piles are spaced evenly between xa + 20 and xb − 20.
            Dim xk As Single = xa + 20 + i * (xb - xa - 40) / 2
            Pic_bm.FillRectangle(Brushes.SteelBlue, xk - 3, yd, 6, Hpx * 0.4F)
        Next
        Pic_bm.DrawString("上部工", Font_S, Brushes.White, xa + 4, yd - 30)
        '渡版・陸側
        If WanBan Then
            Pic_bm.FillRectangle(Brushes.Gray, xb, yd - 8, xc - xb, 8)
            Pic_bm.DrawRectangle(Pens.Khaki, xb, yd - 8, xc - xb, 8)
            Pic_bm.DrawString("渡版", Font_S, Brushes.Khaki, (xb + xc) / 2 - 10, yd - 24)
            Pic_bm.FillRectangle(Brushes.SaddleBrown, xc, yd, Wpx - xc, Hpx - yd)
            Pic_bm.DrawString("陸側", Font_S, Brushes.White, xc - 4, Hpx - 16)
        Else
            Pic_bm.DrawString("渡版なし", Font_S, Brushes.Khaki, xb + 10, yd - 24)
        End If
        Pic_bm.DrawString("海側", Font_S, Brushes.White, 4, Hpx - 16)

        '節点と支持条件
        Call Draw_Shiten(Pic_bm, xb, yd - 4, kL, Ketsugo_L >= 0)
        Pic_bm.DrawString("上部工節点：" & Ketsugo_Moji(kL), Font_M, If(Ketsugo_L >= 0, Brushes.Yellow, Brushes.White), 4, 24)
        If WanBan Then
            Call Draw_Shiten(Pic_bm, xc, yd - 4, kR, Ketsugo_R >= 0)
            Pic_bm.DrawString("渡版節点　：" & Ketsugo_Moji(kR), Font_M, If(Ketsugo_R >= 0, Brushes.Yellow, Brushes.White), 4, 40)
        End If

        Pic_gm.Invalidate()
    End Sub

    Private Function Ketsugo_Moji(ByVal k As Integer) As String
        If k >= 0 And k <= Ketsugo_Name.Length - 1 Then Return Ketsugo_Name(k)
        Return ""
    End Function

    ''' <summary>節点 (x, y) の支持記号。sw_Sel で黄色。</summary>
    Private Sub Draw_Shiten(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal k As Integer, ByVal sw_Sel As Boolean)
        Dim Pn As Pen
        Dim i As Integer
        Const t As Single = 10

        If sw_Sel Then Pn = New Pen(Color.Yellow, 2) Else Pn = New Pen(Color.White, 1)
        g.FillEllipse(Brushes.Black, x - 3, y - 3, 6, 6)
        g.DrawEllipse(Pn, x - 3, y - 3, 6, 6)
        ' Each support symbol sits below the node, except the vertical roller, which is turned to
        ' the right. A code outside 0..4 leaves only the node circle.
        Select Case k
            Case 0 '固定
                g.DrawLine(Pn, x - t, y + 4, x + t, y + 4)
                For i = 0 To 4
                    ' The ground hatch is five short slanted strokes 5 px apart.
                    g.DrawLine(Pn, x - t + i * 5, y + 4, x - t + i * 5 - 4, y + 10)
                Next
            Case 1 'ピン
                g.DrawPolygon(Pn, New PointF() {New PointF(x, y + 3), New PointF(x - 7, y + 15), New PointF(x + 7, y + 15)})
                g.DrawLine(Pn, x - t, y + 15, x + t, y + 15)
                For i = 0 To 4
                    g.DrawLine(Pn, x - t + i * 5, y + 15, x - t + i * 5 - 4, y + 21)
                Next
            Case 2 '水平ローラー
                g.DrawPolygon(Pn, New PointF() {New PointF(x, y + 3), New PointF(x - 7, y + 13), New PointF(x + 7, y + 13)})
                g.DrawEllipse(Pn, x - 6, y + 14, 4, 4)
                g.DrawEllipse(Pn, x + 2, y + 14, 4, 4)
                g.DrawLine(Pn, x - t, y + 19, x + t, y + 19)
            Case 3 '剛結(自由)
                g.DrawRectangle(Pn, x - 4, y - 4, 8, 8)
            Case 4 '鉛直ローラー
                g.DrawPolygon(Pn, New PointF() {New PointF(x + 3, y), New PointF(x + 13, y - 7), New PointF(x + 13, y + 7)})
                g.DrawEllipse(Pn, x + 14, y - 6, 4, 4)
                g.DrawEllipse(Pn, x + 14, y + 2, 4, 4)
                g.DrawLine(Pn, x + 19, y - t, x + 19, y + t)
        End Select
    End Sub

    '********************************************************
    '　機能： 渡版諸元の説明図
    '　引数： Index : 入力中の項目 0:全体 1:渡版厚さ 2:渡版自重 3:渡版舗装厚 4:舗装自重 5:渡版勾配
    '　　　： W_Len : 渡版舗装厚（0 のときは舗装を描かない）
    '********************************************************
    Public Sub Draw_JointBan(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Index As Integer, ByVal W_Len As Double)
        Dim Wpx As Single, Hpx As Single
        Dim xa As Single, xb As Single, y0 As Single, dy As Single
        Dim tB As Single, tH As Single
        Dim v(5) As String
        Dim f As frmMain
        Dim Pn As Pen
        Dim i As Integer

        If Pic_bm Is Nothing Or Pic_gm Is Nothing Then Exit Sub
        Pic_bm.Clear(Color.Black)
        Wpx = Pic_gm.ClientRectangle.Width
        Hpx = Pic_gm.ClientRectangle.Height
        Pic_bm.DrawString("渡版諸元", Font_T, Brushes.White, 4, 4)

        '入力中の値（画面が開いていれば画面の値）
        f = Main_Form()
        ' When the form is open, the five values come from text boxes 12 to 16 of Txt_gm00.
        ' Otherwise they come from the saved data, formatted.
        If Not f Is Nothing AndAlso Not f.Txt_gm00 Is Nothing Then
            For i = 1 To 5
                v(i) = f.Txt_gm00(11 + i).Text
            Next
        Else
            v(1) = Format(Blgdata.Kihon.W_Atsu, "#0.000")
            v(2) = Format(Blgdata.Kihon.W_Jiju, "#0.0")
            v(3) = Format(Blgdata.Kihon.WHAtsu, "#0.000")
            v(4) = Format(Blgdata.Kihon.WHJiju, "#0.0")
            v(5) = Format(Blgdata.Kihon.WEpron, "#0.0")
        End If

        '上部工（左）と陸側（右）
        xa = Wpx * 0.25F : xb = Wpx * 0.8F : y0 = Hpx * 0.45F
        ' The slope is a fixed 12 px in the sketch; it is not scaled to the entered gradient.
        dy = 12 '勾配（模式）
        Pic_bm.FillRectangle(Brushes.DimGray, 4, y0, xa - 4, 60)
        Pic_bm.DrawRectangle(Pens.White, 4, y0, xa - 4, 60)
        Pic_bm.DrawString("上部工", Font_S, Brushes.White, 8, y0 + 64)
        Pic_bm.FillRectangle(Brushes.SaddleBrown, xb, y0 - dy, Wpx - xb, Hpx - y0 + dy)
        Pic_bm.DrawString("陸側", Font_S, Brushes.White, xb + 4, Hpx - 16)

        '渡版
        tB = 10 : tH = 6
        ' The slab is a parallelogram that rises dy from xa to xb and is tB px thick.
        Dim PB() As PointF = {New PointF(xa, y0), New PointF(xb, y0 - dy), New PointF(xb, y0 - dy + tB), New PointF(xa, y0 + tB)}
        Pic_bm.FillPolygon(Brushes.Gray, PB)
        If Index = 1 Then Pn = New Pen(Color.Yellow, 2) Else Pn = New Pen(Color.White)
        Pic_bm.DrawPolygon(Pn, PB)
        ' The pavement layer of fixed thickness tH is drawn only when W_Len is positive.
        If W_Len > 0 Then
            Dim PH() As PointF = {New PointF(xa, y0 - tH), New PointF(xb, y0 - dy - tH), New PointF(xb, y0 - dy), New PointF(xa, y0)}
            Pic_bm.FillPolygon(Brushes.DarkSlateGray, PH)
            If Index = 3 Then Pn = New Pen(Color.Yellow, 2) Else Pn = New Pen(Color.LightGray)
            Pic_bm.DrawPolygon(Pn, PH)
        End If

        '寸法・値
        If W_Wide > 0 Then
            Call Draw_Dim_H(Pic_bm, Pens.White, xa, xb, y0 + tB + 30, "渡版幅 " & Format(W_Wide, "#0.000") & " m")
        End If
        Pic_bm.DrawString("渡版厚さ　 " & v(1) & " m", Font_M, If(Index = 1, Brushes.Yellow, Brushes.White), 4, 24)
        Pic_bm.DrawString("渡版自重　 " & v(2) & " kN/m3", Font_M, If(Index = 2, Brushes.Yellow, Brushes.White), 4, 38)
        Pic_bm.DrawString("渡版舗装厚 " & v(3) & " m", Font_M, If(Index = 3, Brushes.Yellow, Brushes.White), 4, 52)
        Pic_bm.DrawString("舗装自重　 " & v(4) & " kN/m3", Font_M, If(Index = 4, Brushes.Yellow, Brushes.White), 4, 66)
        Pic_bm.DrawString("渡版勾配　 " & v(5) & " %", Font_M, If(Index = 5, Brushes.Yellow, Brushes.White), 4, 80)
        '自重（下向き矢印）
        If Index = 2 Or Index = 4 Then
            Pn = New Pen(Color.Yellow)
            For i = 0 To 4
                Dim xx As Single = xa + (xb - xa) * (i + 0.5F) / 5
                Call Draw_Arrow_Dn(Pic_bm, Pn, xx, y0 - dy * (xx - xa) / (xb - xa) - tH - 2, 18)
            Next
        End If
        '勾配
        If Index = 5 Then
            Pn = New Pen(Color.Yellow)
            Pic_bm.DrawLine(Pn, xa, y0 - 30, xb, y0 - dy - 30)
            Pic_bm.DrawString("i = " & v(5) & " %", Font_S, Brushes.Yellow, (xa + xb) / 2, y0 - dy - 46)
        End If

        Pic_gm.Invalidate()
    End Sub

#End Region

#Region "上部工（ブロック）"

    '********************************************************
    '　機能： ブロックの自重の分布図
    '　引数： Grid : 自重のグリッド（0:位置(m) 1:自重）
    '　　　： p    : 方向（0:法線直角方向１ 1:法線平行方向１ 2:法線直角方向２ 3:法線平行方向２）
    '********************************************************
    Public Sub DrawJiju_Data(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As GARDENIA_GRID, ByVal p As Integer)
        Dim Wpx As Single, Hpx As Single
        Dim Span As Double
        Dim n As Integer, i As Integer
        Dim Ps() As Double, Sg() As Double
        Dim SMax As Double
        Dim Sx As Single, X0 As Single, Y0 As Single
        Dim x As Single, y As Single, h As Single
        Dim Pn As New Pen(Color.LightGreen)
        Dim s As String
        Dim sz As SizeF

        If Pic_bm Is Nothing Or Pic_gm Is Nothing Then Exit Sub
        Pic_bm.Clear(Color.Black)
        Wpx = Pic_gm.ClientRectangle.Width
        Hpx = Pic_gm.ClientRectangle.Height
        ' Here p is the data direction index (0 perpendicular 1, 1 parallel 1, and so on), not the
        ' study-location order.
        Pic_bm.DrawString("自重 － " & Dir_Name(p), Font_T, Brushes.White, 4, 4)

        ' The span starts at the section length and grows to the farthest grid position, so every
        ' entered point stays inside the drawing.
        Span = Dir_Span(p)
        n = Grid_Rows(Grid)
        ' ReDim (n) gives n + 1 elements with the last unused, which keeps the arrays valid when
        ' the grid is empty.
        ReDim Ps(n), Sg(n)
        SMax = 0
        For i = 0 To n - 1
            Ps(i) = Val(Cell_Str(Grid, i, 0))
            Sg(i) = Val(Cell_Str(Grid, i, 1))
            If Math.Abs(Sg(i)) > SMax Then SMax = Math.Abs(Sg(i))
            If Ps(i) > Span Then Span = Ps(i)
        Next
        If Span <= 0 Then
            Pic_bm.DrawString("延長と幅を入力して下さい", Font_M, Brushes.White, 20, Hpx / 2)
            Pic_gm.Invalidate()
            Exit Sub
        End If

        ' A 40 px margin is left on each side, and Sx is in px/m.
        X0 = 40 : Sx = CSng((Wpx - 80) / Span)
        Y0 = Hpx - 50
        '上部工（模式）
        Pic_bm.FillRectangle(Brushes.DimGray, X0, Y0, CSng(Span * Sx), 12)
        Pic_bm.DrawRectangle(Pens.White, X0, Y0, CSng(Span * Sx), 12)
        Call Draw_Section_Kui(Pic_bm, p, X0, Sx, Y0 + 12, 24)
        Call Draw_Dir_Label(Pic_bm, p, Wpx, Hpx)

        '自重の分布（位置ごとの矢印、頭を結ぶ）
        If n > 0 And SMax > 0 Then
            Dim Pts(n - 1) As PointF
            For i = 0 To n - 1
                x = X0 + CSng(Ps(i) * Sx)
                ' Arrow length is proportional to |value| / SMax over Y0 − 50 px. For example,
                ' SMax = 50, a value of 25 and Y0 = 300 give 125 px. The minimum ay + 2 leaves
                ' room for the arrowhead.
                h = CSng(Math.Abs(Sg(i)) / SMax * (Y0 - 50))
                If h < ay + 2 Then h = ay + 2
                y = Y0 - 2
                Call Draw_Arrow_Dn(Pic_bm, Pn, x, y, h)
                Pts(i) = New PointF(x, y - h)
                s = Format(Sg(i), "#0.0##")
                sz = Pic_bm.MeasureString(s, Font_S)
                Pic_bm.DrawString(s, Font_S, Brushes.LightGreen, x - sz.Width / 2, y - h - sz.Height)
            Next
            ' DrawLines needs at least two points, so one entry shows only its arrow.
            If n > 1 Then Pic_bm.DrawLines(Pn, Pts)
        End If
        Call Draw_Dim_H(Pic_bm, Pens.White, X0, X0 + CSng(Span * Sx), Hpx - 6, Format(Span, "#0.000") & " m")

        Pic_gm.Invalidate()
    End Sub

    '********************************************************
    '　機能： ブロック諸元（梁の形状）の断面図
    '　引数： Grid : ブロック諸元のグリッド（0:長さ(m) 1:高さ(m) 2:幅(m)）。長さは端からの位置、
    '　　　　        高さは床版下面から下の梁の高さ
    '　　　： p    : 計算検討箇所の並び（0,1:法線平行方向１,２ 2,3:法線直角方向１,２）
    '　　　： Xc   : 入力中の上部工諸元（0:なし 1:舗装厚 2:上部工勾配 3:床版厚）
    '　　　： sw_Hk: 0 以外 = 梁幅を入力値とする（幅を記入）
    '********************************************************
    Public Sub DrawHari_KeijoData(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As GARDENIA_GRID, _
                                  ByVal p As Integer, ByVal Xc As Integer, ByVal sw_Hk As Integer)
        Dim Wpx As Single, Hpx As Single
        Dim d As Integer
        Dim Span As Double
        Dim n As Integer, i As Integer
        Dim Lx() As Double, Hy() As Double, Bw() As Double
        Dim HMax As Double
        Dim Sx As Single, Sy As Single, X0 As Single, Y0 As Single
        Dim Hoso As Double, Slab As Double, Kobai As Double
        Dim f As frmMain
        Dim s As String
        Dim sz As SizeF
        Dim Pn As Pen

        If Pic_bm Is Nothing Or Pic_gm Is Nothing Then Exit Sub
        Pic_bm.Clear(Color.Black)
        Wpx = Pic_gm.ClientRectangle.Width
        Hpx = Pic_gm.ClientRectangle.Height
        '方向（データの並び）
        d = Knt_To_Dir(p)
        Pic_bm.DrawString("ブロック諸元 － " & Dir_Name(d), Font_T, Brushes.White, 4, 4)

        '上部工諸元（画面の値）
        f = Main_Form()
        ' When neither the form nor saved RC data exist, all three values stay 0.
        If Not f Is Nothing AndAlso Not f.Txt_gmRC Is Nothing Then
            Hoso = Val(f.Txt_gmRC(d, 0).Text)
            Kobai = Val(f.Txt_gmRC(d, 1).Text)
            Slab = Val(f.Txt_gmRC(d, 2).Text)
        ElseIf Not Blgdata.Jobuko.RC.Hr Is Nothing Then
            Hoso = Blgdata.Jobuko.RC.Hr(d).HosoAtsu
            Kobai = Blgdata.Jobuko.RC.Epron
            Slab = Blgdata.Jobuko.RC.Hr(d).B_Atsu
        End If

        Span = Dir_Span(d)
        n = Grid_Rows(Grid)
        ReDim Lx(n), Hy(n), Bw(n)
        ' 床版厚は舗装上面から測る（解析高さ = 形状の高さ + 床版厚 - 舗装厚）
        If Slab < Hoso Then Slab = Hoso
        ' HMax is the depth from the pavement top to the deepest beam point, and it sets the
        ' vertical scale.
        HMax = Slab
        For i = 0 To n - 1
            Lx(i) = Val(Cell_Str(Grid, i, 0))
            Hy(i) = Val(Cell_Str(Grid, i, 1))
            Bw(i) = Val(Cell_Str(Grid, i, 2))
            If Lx(i) > Span Then Span = Lx(i)
            If Slab + Hy(i) > HMax Then HMax = Slab + Hy(i)
        Next
        If Span <= 0 Then
            Pic_bm.DrawString("延長と幅を入力して下さい", Font_M, Brushes.White, 20, Hpx / 2)
            Pic_gm.Invalidate()
            Exit Sub
        End If
        ' A fallback of 1 m avoids dividing by zero when nothing has depth.
        If HMax <= 0 Then HMax = 1

        X0 = 40 : Sx = CSng((Wpx - 80) / Span)
        Y0 = 48
        Sy = CSng((Hpx - Y0 - 60) / HMax)
        ' The vertical scale is capped at four times the horizontal one. For example, 192 px
        ' available for HMax = 1 gives 192, but with Sx = 26 it is capped at 104.
        If Sy > Sx * 4 Then Sy = Sx * 4

        '舗装
        If Hoso > 0 Then
            If Xc = 1 Then Pn = New Pen(Color.Yellow, 2) Else Pn = New Pen(Color.LightGray)
            Pic_bm.FillRectangle(Brushes.DarkSlateGray, X0, Y0, CSng(Span * Sx), CSng(Hoso * Sy))
            Pic_bm.DrawRectangle(Pn, X0, Y0, CSng(Span * Sx), CSng(Hoso * Sy))
        End If
        '床版
        Dim Yt As Single = Y0 + CSng(Slab * Sy)
        If Slab > Hoso Then
            If Xc = 3 Then Pn = New Pen(Color.Yellow, 2) Else Pn = New Pen(Color.White)
            Pic_bm.FillRectangle(Brushes.Gray, X0, Y0 + CSng(Hoso * Sy), CSng(Span * Sx), CSng((Slab - Hoso) * Sy))
            Pic_bm.DrawRectangle(Pn, X0, Y0 + CSng(Hoso * Sy), CSng(Span * Sx), CSng((Slab - Hoso) * Sy))
        End If
        '梁（床版下面から下の形状：位置 L、高さ H）
        If n > 0 Then
            ' The profile runs left to right along the slab underside, then down the right edge to
            ' the last point's depth. It then runs back through the points from last to first and
            ' to the left edge at the first point's depth, closing on the polygon's start.
            Dim Pts As New List(Of PointF)
            Pts.Add(New PointF(X0, Yt))
            Pts.Add(New PointF(X0 + CSng(Span * Sx), Yt))
            Pts.Add(New PointF(X0 + CSng(Span * Sx), Yt + CSng(Hy(n - 1) * Sy)))
            For i = n - 1 To 0 Step -1
                Pts.Add(New PointF(X0 + CSng(Lx(i) * Sx), Yt + CSng(Hy(i) * Sy)))
            Next
            Pts.Add(New PointF(X0, Yt + CSng(Hy(0) * Sy)))
            Pic_bm.FillPolygon(Brushes.DimGray, Pts.ToArray())
            Pic_bm.DrawPolygon(Pens.White, Pts.ToArray())
        End If
        '杭
        Call Draw_Section_Kui(Pic_bm, d, X0, Sx, Y0 + CSng(HMax * Sy), 16)
        '寸法（各点の高さ・幅）
        For i = 0 To n - 1
            s = Format(Hy(i), "#0.000")
            ' Widths are appended only when beam width is an input, matching the heading chosen
            ' below.
            If sw_Hk <> 0 Then s = s & "/" & Format(Bw(i), "#0.000")
            sz = Pic_bm.MeasureString(s, Font_S)
            Pic_bm.DrawString(s, Font_S, Brushes.White, X0 + CSng(Lx(i) * Sx) - sz.Width / 2, Yt + CSng(Hy(i) * Sy) + 2)
        Next
        If sw_Hk <> 0 Then
            s = "高さ/梁幅 (m)"
        Else
            s = "高さ (m)"
        End If
        Pic_bm.DrawString(s, Font_S, Brushes.White, 4, 22)
        Pic_bm.DrawString("舗装厚 " & Format(Hoso, "#0.000") & " m", Font_S, If(Xc = 1, Brushes.Yellow, Brushes.White), Wpx - 240, 22)
        Pic_bm.DrawString("勾配 " & Format(Kobai, "#0.0") & " %", Font_S, If(Xc = 2, Brushes.Yellow, Brushes.White), Wpx - 150, 22)
        Pic_bm.DrawString("床版厚 " & Format(Slab, "#0.000") & " m", Font_S, If(Xc = 3, Brushes.Yellow, Brushes.White), Wpx - 90, 22)
        Call Draw_Dir_Label(Pic_bm, d, Wpx, Hpx)
        Call Draw_Dim_H(Pic_bm, Pens.White, X0, X0 + CSng(Span * Sx), Hpx - 6, Format(Span, "#0.000") & " m")

        Pic_gm.Invalidate()
    End Sub

#End Region

#Region "他外力"

    '********************************************************
    '　機能： 他外力の荷重図（集中荷重・上載荷重）
    '　引数： Grid_To : 上載荷重のグリッド（0:位置(m) 1:荷重）
    '　　　： Grid_Sh : 集中荷重のグリッド（0:位置(m) 1:荷重 2:種類（ｸﾚｰﾝ））
    '　　　： p       : 方向（0:法線直角方向１ 1:法線平行方向１ 2:法線直角方向２ 3:法線平行方向２）
    '　　　： Kju_Name: 荷重ケース名
    '********************************************************
    Public Sub DrawGPow_Data(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Grid_To As GARDENIA_GRID, _
                             ByVal Grid_Sh As GARDENIA_GRID, ByVal p As Integer, ByVal Kju_Name As String)
        Dim Wpx As Single, Hpx As Single
        Dim Span As Double
        Dim nT As Integer, nS As Integer, i As Integer
        Dim Pt() As Double, Qt() As Double, Ps() As Double, Qs() As Double, Cr() As Boolean
        Dim QtMax As Double, QsMax As Double
        Dim Sx As Single, X0 As Single, Y0 As Single
        Dim x As Single, x2 As Single, h As Single
        Dim s As String
        Dim sz As SizeF

        If Pic_bm Is Nothing Or Pic_gm Is Nothing Then Exit Sub
        Pic_bm.Clear(Color.Black)
        Wpx = Pic_gm.ClientRectangle.Width
        Hpx = Pic_gm.ClientRectangle.Height
        Pic_bm.DrawString(Dir_Name(p) & "　" & Kju_Name, Font_T, Brushes.White, 4, 4)

        Span = Dir_Span(p)
        nT = Grid_Rows(Grid_To)
        nS = Grid_Rows(Grid_Sh)
        ' As in the other diagrams, the arrays have one spare element, so an empty grid is valid.
        ReDim Pt(nT), Qt(nT), Ps(nS), Qs(nS), Cr(nS)
        For i = 0 To nT - 1
            Pt(i) = Val(Cell_Str(Grid_To, i, 0)) : Qt(i) = Val(Cell_Str(Grid_To, i, 1))
            If Math.Abs(Qt(i)) > QtMax Then QtMax = Math.Abs(Qt(i))
            If Pt(i) > Span Then Span = Pt(i)
        Next
        For i = 0 To nS - 1
            Ps(i) = Val(Cell_Str(Grid_Sh, i, 0)) : Qs(i) = Val(Cell_Str(Grid_Sh, i, 1))
            ' A point load is treated as a crane load only when column 2 reads exactly "ｸﾚｰﾝ"
            ' after trimming.
            Cr(i) = (Cell_Str(Grid_Sh, i, 2) = "ｸﾚｰﾝ")
            If Math.Abs(Qs(i)) > QsMax Then QsMax = Math.Abs(Qs(i))
            If Ps(i) > Span Then Span = Ps(i)
        Next
        If Span <= 0 Then
            Pic_bm.DrawString("延長と幅を入力して下さい", Font_M, Brushes.White, 20, Hpx / 2)
            Pic_gm.Invalidate()
            Exit Sub
        End If

        X0 = 30 : Sx = CSng((Wpx - 60) / Span)
        Y0 = Hpx * 0.55F
        Call Draw_Section_Base(Pic_bm, p, X0, Sx, Span, Y0, Hpx)

        '上載荷重（位置ごとに次の位置まで一様）
        If nT > 0 And QtMax > 0 Then
            Dim TB As New SolidBrush(Color.FromArgb(110, Color.LightGreen))
            For i = 0 To nT - 1
                x = X0 + CSng(Pt(i) * Sx)
                ' Each surcharge value applies from its position to the next entry's position. The
                ' last runs to the span end.
                If i < nT - 1 Then x2 = X0 + CSng(Pt(i + 1) * Sx) Else x2 = X0 + CSng(Span * Sx)
                h = CSng(Math.Abs(Qt(i)) / QtMax * 24)
                ' A block whose next position is not further right is not filled, but its value is
                ' still labelled.
                If x2 > x Then
                    Pic_bm.FillRectangle(TB, x, Y0 - h, x2 - x, h)
                    Pic_bm.DrawRectangle(Pens.LightGreen, x, Y0 - h, x2 - x, h)
                End If
                s = Format(Qt(i), "#0.0##")
                Pic_bm.DrawString(s, Font_S, Brushes.LightGreen, x + 1, Y0 - h - 12)
            Next
        End If
        '集中荷重
        If nS > 0 Then
            For i = 0 To nS - 1
                x = X0 + CSng(Ps(i) * Sx)
                ' Point-load arrows are 20 to 60 px long: a 20 px base plus up to 40 px in
                ' proportion to the largest load. When every load is 0 they are all 20 px.
                If QsMax > 0 Then h = CSng(20 + Math.Abs(Qs(i)) / QsMax * 40) Else h = 20
                Dim Pn As Pen
                If Cr(i) Then Pn = New Pen(Color.Cyan, 2) Else Pn = New Pen(Color.Yellow, 2)
                ' The arrow tips stop 28 px above the deck, clear of the surcharge band, which is
                ' at most 24 px tall.
                Call Draw_Arrow_Dn(Pic_bm, Pn, x, Y0 - 28, h)
                s = Format(Qs(i), "#0.0##")
                If Cr(i) Then s = s & "(ｸﾚｰﾝ)"
                sz = Pic_bm.MeasureString(s, Font_S)
                Pic_bm.DrawString(s, Font_S, New SolidBrush(Pn.Color), x - sz.Width / 2, Y0 - 28 - h - sz.Height)
            Next
        End If
        Pic_bm.DrawString("↓集中荷重 (kN)", Font_S, Brushes.Yellow, 4, 20)
        Pic_bm.DrawString("■上載荷重 (kN/m2)", Font_S, Brushes.LightGreen, 100, 20)

        Pic_gm.Invalidate()
    End Sub

    '********************************************************
    '　機能： 他外力の方向図（荷重を入力する前の断面と方向）
    '　引数： p : 方向（0:法線直角方向１ 1:法線平行方向１ 2:法線直角方向２ 3:法線平行方向２）
    '********************************************************
    Public Sub Draw_Gyk_Hoko(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal p As Integer)
        Dim Wpx As Single, Hpx As Single
        Dim Span As Double
        Dim Sx As Single, X0 As Single, Y0 As Single

        If Pic_bm Is Nothing Or Pic_gm Is Nothing Then Exit Sub
        Pic_bm.Clear(Color.Black)
        Wpx = Pic_gm.ClientRectangle.Width
        Hpx = Pic_gm.ClientRectangle.Height
        Pic_bm.DrawString(Dir_Name(p), Font_T, Brushes.White, 4, 4)

        Span = Dir_Span(p)
        ' With no span, only the title and the note below are drawn.
        If Span > 0 Then
            X0 = 30 : Sx = CSng((Wpx - 60) / Span)
            Y0 = Hpx * 0.55F
            Call Draw_Section_Base(Pic_bm, p, X0, Sx, Span, Y0, Hpx)
        End If
        If Not Blgdata.Kihon.sw_Cal Is Nothing AndAlso Blgdata.Kihon.sw_Cal(p) = 0 Then
            Pic_bm.DrawString("（この方向は計算しない）", Font_M, Brushes.Gray, 4, 22)
        End If
        Pic_gm.Invalidate()
    End Sub

#End Region

#Region "断面図の補助"

    ''' <summary>方向名。0:法線直角方向１ 1:法線平行方向１ 2:法線直角方向２ 3:法線平行方向２。</summary>
    Friend Function Dir_Name(ByVal p As Integer) As String
        Select Case p
            Case 0 : Return "法線直角方向１"
            Case 1 : Return "法線平行方向１"
            Case 2 : Return "法線直角方向２"
            Case 3 : Return "法線平行方向２"
        End Select
        Return ""
    End Function

    ''' <summary>計算検討箇所の並び（0,1:平行１,２ 2,3:直角１,２）からデータの方向（0:直角１ 1:平行１ 2:直角２ 3:平行２）へ。</summary>
    Friend Function Knt_To_Dir(ByVal k As Integer) As Integer
        ' Example: k = 0 (parallel 1) maps to 1 and k = 2 (perpendicular 1) maps to 0. Any other k
        ' maps to 0.
        Select Case k
            Case 0 : Return 1
            Case 1 : Return 3
            Case 2 : Return 0
            Case 3 : Return 2
        End Select
        Return 0
    End Function

    ''' <summary>方向 p の断面の長さ（直角方向は幅、平行方向は延長）。</summary>
    Private Function Dir_Span(ByVal p As Integer) As Double
        Dim s As Double
        ' Even p is a perpendicular direction, which spans the width. Odd p is parallel and spans
        ' the length.
        If p Mod 2 = 0 Then
            s = Blgdata.Kihon.B_Width
            If s <= 0 Then s = cWidth
        Else
            s = Blgdata.Kihon.B_Length
            If s <= 0 Then s = cLength
        End If
        Return s
    End Function

    ''' <summary>断面の向き（直角方向は 海←→陸、平行方向は 左←→右）。</summary>
    Private Sub Draw_Dir_Label(ByVal g As Graphics, ByVal p As Integer, ByVal Wpx As Single, ByVal Hpx As Single)
        If p Mod 2 = 0 Then
            g.DrawString("海←", Font_M, Brushes.White, 4, Hpx - 34)
            g.DrawString("→陸", Font_M, Brushes.White, Wpx - 34, Hpx - 34)
        Else
            g.DrawString("左←", Font_M, Brushes.White, 4, Hpx - 34)
            g.DrawString("→右", Font_M, Brushes.White, Wpx - 34, Hpx - 34)
        End If
    End Sub

    ''' <summary>方向 p の断面の杭（杭位置に縦線）。y から長さ len px。</summary>
    Private Sub Draw_Section_Kui(ByVal g As Graphics, ByVal p As Integer, ByVal X0 As Single, ByVal Sx As Single, ByVal y As Single, ByVal len As Single)
        Dim h As Integer, i As Integer
        Dim x As Single
        Dim KPen As New Pen(Color.SteelBlue, 3)

        ' A perpendicular section runs across the width, so its piles come from Y_Pos (h = 1). A
        ' parallel section uses T_Pos.
        If p Mod 2 = 0 Then h = 1 Else h = 0
        For i = 1 To Kui_Count(h)
            x = X0 + CSng(Get_Pos(h, i) * Sx)
            g.DrawLine(KPen, x, y, x, y + len)
        Next
    End Sub

    ''' <summary>他外力の断面（上部工と杭、杭列番号、寸法、向き）。</summary>
    Private Sub Draw_Section_Base(ByVal g As Graphics, ByVal p As Integer, ByVal X0 As Single, ByVal Sx As Single, _
                                  ByVal Span As Double, ByVal Y0 As Single, ByVal Hpx As Single)
        Dim h As Integer, i As Integer
        Dim x As Single
        Dim s As String
        Dim sz As SizeF
        ' Both callers use X0 = 30 and Sx = (Wpx − 60)/Span, so this rebuilds the picture width
        ' exactly for placing the direction labels.
        Dim Wpx As Single = X0 * 2 + CSng(Span * Sx)

        g.FillRectangle(Brushes.DimGray, X0, Y0, CSng(Span * Sx), 12)
        g.DrawRectangle(Pens.White, X0, Y0, CSng(Span * Sx), 12)
        ' The piles run from the deck underside down to 60 px above the picture bottom.
        Call Draw_Section_Kui(g, p, X0, Sx, Y0 + 12, Hpx - Y0 - 60)
        If p Mod 2 = 0 Then h = 1 Else h = 0
        For i = 1 To Kui_Count(h)
            x = X0 + CSng(Get_Pos(h, i) * Sx)
            s = CStr(i)
            sz = g.MeasureString(s, Font_S)
            g.DrawString(s, Font_S, Brushes.White, x - sz.Width / 2, Hpx - 56)
        Next
        Call Draw_Dim_H(g, Pens.White, X0, X0 + CSng(Span * Sx), Hpx - 6, Format(Span, "#0.000") & " m")
        Call Draw_Dir_Label(g, p, Wpx, Hpx)
    End Sub

    ''' <summary>グリッドの入力行数（列 0 が空白の行の前まで）。</summary>
    Private Function Grid_Rows(ByVal Grid As GARDENIA_GRID) As Integer
        Dim i As Integer
        If Grid Is Nothing Then Return 0
        ' The first row with an empty column 0 ends the count, so rows after a blank one are
        ' ignored.
        For i = 0 To Grid.Rows.Count - 1
            If Cell_Str(Grid, i, 0) = "" Then Return i
        Next
        Return Grid.Rows.Count
    End Function

    Private Function Cell_Str(ByVal Grid As GARDENIA_GRID, ByVal r As Integer, ByVal c As Integer) As String
        If Grid Is Nothing Then Return ""
        If r < 0 Or r > Grid.Rows.Count - 1 Or c < 0 Or c > Grid.Columns.Count - 1 Then Return ""
        ' An empty cell reads as "", which both Grid_Rows and Val treat as no entry.
        If Grid.Rows(r).Cells(c).Value Is Nothing Then Return ""
        Return Trim(CStr(Grid.Rows(r).Cells(c).Value))
    End Function

    ''' <summary>開いている frmMain（なければ Nothing。既定のインスタンスを作らない）。</summary>
    Private Function Main_Form() As frmMain
        ' Searching Application.OpenForms finds only a form that is actually open, so a closed
        ' frmMain is not recreated.
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frmMain Then Return CType(f, frmMain)
        Next
        Return Nothing
    End Function

#End Region

#Region "幾何計算"

    '********************************************************
    '　機能： ２線分 P1P2, P3P4 を延長した直線の交点
    '　返送： -1 : 平行（xo, yo は変更しない）
    '　　　：  0 : 交点は両線分の上
    '　　　：  1 : 交点は線分 P1P2 の外（P3P4 の上）
    '　　　：  2 : 交点は線分 P3P4 の外（P1P2 の上）
    '　　　：  3 : 交点は両線分の外
    '　　　： -1 以外では xo, yo に延長直線の交点を設定する
    '********************************************************
    Public Function funCal_ktn(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, _
                               ByVal x3 As Double, ByVal y3 As Double, ByVal x4 As Double, ByVal y4 As Double, _
                               ByRef xo As Double, ByRef yo As Double) As Integer
        Const EPS As Double = 0.000000001
        Dim d As Double, t As Double, s As Double
        Dim st As Integer

        ' d is the cross product of the two directions. A value near zero means parallel or
        ' degenerate lines; EPS is absolute, so it depends on the coordinate scale.
        d = (x2 - x1) * (y4 - y3) - (y2 - y1) * (x4 - x3)
        If Math.Abs(d) < EPS Then Return -1

        ' t is the parameter along P1P2 and s the parameter along P3P4; the point is P1 + t(P2 −
        ' P1).
        t = ((x3 - x1) * (y4 - y3) - (y3 - y1) * (x4 - x3)) / d
        s = ((x3 - x1) * (y2 - y1) - (y3 - y1) * (x2 - x1)) / d
        xo = x1 + t * (x2 - x1)
        yo = y1 + t * (y2 - y1)

        st = 0
        ' Bit 1 marks the point outside P1P2 and bit 2 marks it outside P3P4. For example,
        ' (0,0)-(2,0) against (1,−1)-(1,1) gives d = 4 and t = s = 0.5. The function returns 0
        ' with (xo, yo) = (1, 0).
        If t < -EPS Or t > 1 + EPS Then st = st + 1
        If s < -EPS Or s > 1 + EPS Then st = st + 2
        Return st
    End Function

    '********************************************************
    '　機能： 直線 AB に垂直な方向に、点 B から距離 d 離れた点
    '　　　　 d > 0 は A→B の進行方向に向かって左側（y 上向きの座標系）、d < 0 は右側
    '　返送：  0 : 正常
    '　　　： -1 : A と B が同じ点（xo, yo は B）
    '********************************************************
    Public Function funCal_vrt(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, _
                               ByVal d As Double, ByRef xo As Double, ByRef yo As Double) As Integer
        Dim L As Double

        L = Math.Sqrt((xb - xa) ^ 2 + (yb - ya) ^ 2)
        If L = 0 Then
            xo = xb : yo = yb
            Return -1
        End If
        ' (−Δy, Δx)/L is the unit normal to the left of A→B. For example, A(0,0), B(2,0) and d = 1
        ' give (2, 1).
        xo = xb - d * (yb - ya) / L
        yo = yb + d * (xb - xa) / L
        Return 0
    End Function

    '********************************************************
    '　機能： 線分 P1P2 が表示範囲（xmin～xmax, ymin～ymax）の外にあるか
    '　返送：  0 : 一部でも範囲内を通る（描画する）
    '　　　：  1 : 全部が範囲外（描画しない）
    '　　　　 端点は変更しない（はみ出す部分は描画側で切れる）
    '********************************************************
    Public Function funCal_lsoto(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, _
                                 ByVal xmin As Double, ByVal ymin As Double, ByVal xmax As Double, ByVal ymax As Double) As Integer
        Dim c1 As Integer, c2 As Integer, c As Integer
        Dim x As Double, y As Double
        Dim i As Integer

        ' Cohen-Sutherland の領域コードで判定する（端点は作業用の変数で動かす）
        For i = 0 To 20
            c1 = OutCode(x1, y1, xmin, ymin, xmax, ymax)
            c2 = OutCode(x2, y2, xmin, ymin, xmax, ymax)
            If (c1 Or c2) = 0 Then Return 0
            If (c1 And c2) <> 0 Then Return 1
            ' One endpoint that lies outside is moved to the boundary on each pass.
            If c1 <> 0 Then c = c1 Else c = c2
            ' Edges are tried in the order top, bottom, right, left. The shared-bit test above
            ' guarantees the other endpoint is not beyond the same edge, so the denominator is
            ' nonzero.
            If (c And 8) <> 0 Then
                x = x1 + (x2 - x1) * (ymax - y1) / (y2 - y1) : y = ymax
            ElseIf (c And 4) <> 0 Then
                x = x1 + (x2 - x1) * (ymin - y1) / (y2 - y1) : y = ymin
            ElseIf (c And 2) <> 0 Then
                y = y1 + (y2 - y1) * (xmax - x1) / (x2 - x1) : x = xmax
            Else
                y = y1 + (y2 - y1) * (xmin - x1) / (x2 - x1) : x = xmin
            End If
            If c = c1 Then
                x1 = x : y1 = y
            Else
                x2 = x : y2 = y
            End If
        Next i
        Return 0
    End Function

    Private Function OutCode(ByVal x As Double, ByVal y As Double, _
                             ByVal xmin As Double, ByVal ymin As Double, ByVal xmax As Double, ByVal ymax As Double) As Integer
        Dim c As Integer = 0
        ' Bits 1 and 2 mark left and right of the box; bits 4 and 8 mark below ymin and above
        ' ymax.
        If x < xmin Then c = c Or 1
        If x > xmax Then c = c Or 2
        If y < ymin Then c = c Or 4
        If y > ymax Then c = c Or 8
        Return c
    End Function

#End Region

End Module
