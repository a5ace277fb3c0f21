' Draws the receiving-beam and girder-length diagram onto the supplied Graphics from the grid rows
' and the Blgdata dimensions, then invalidates the PictureBox so it repaints. It counts the
' leading grid rows, loads their positions and heights into arrays, and scales the positions so
' the full width or length spans 270 pixels. It then draws the height profile, the embankment
' outline with its dimension arrow and text, and the pile positions. It reads BWidth, length and
' Blgdata and writes Moji and GreenPen's dash style, none of which are declared here.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D

Partial Module Draw_PCData

    '********************************************************
    '　機能： 受梁桁長データの諸元表を表示
    '　引数： Pic_bm   : 描画するPictureBoxのBitmap
    '　　　： Pic_gm   : 描画するPictureBox
    '　　　： Grid     : 桁長データのForm上のグリッド
    '　返送： なし
    '
    '　機能説明：
    '　　　描画エリアに指定されたイメージを作成する
    '
    '　備考：
    '
    '********************************************************
    Public Sub DrawUkeHari_KeijoData(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As AEC_GRID)
        '文字列/フォントの宣言
        Dim Font_20 As New Font("ＭＳ Ｐゴシック", 14)
        Dim Font_18 As New Font("ＭＳ Ｐゴシック", 12)
        Dim Font_16 As New Font("ＭＳ Ｐゴシック", 10)
        Dim Font_14 As New Font("ＭＳ Ｐゴシック", 9)

        '変数の宣言
        Dim Y0 As Single

        Dim X0 As Single
        Dim col As Integer
        Dim YMAX As Double
        Dim CMAX As Double
        Dim psk As Single
        Dim sk As Single
        Dim R1 As Integer
        Dim j As Integer

        'ﾋﾞｯﾄﾏｯﾌﾟｸﾘｱ
        Pic_bm.Clear(Color.Black)

        ' GreenPen is not created here and is never reset, so later drawing with the same pen
        ' stays dotted.
        GreenPen.DashStyle = DashStyle.Dot

        '縮尺計算
        X0 = Pic_gm.ClientRectangle.Width / 2 + 40

        '原点設定(画面中央)
        Y0 = Pic_gm.ClientRectangle.Height / 2
        ' Counts rows up to the first one whose first cell is empty. For example, rows "1.0",
        ' "2.5", "" give col = 2.
        col = 0
        For R1 = 0 To Grid.Rows.Count - 1
            If Not (Grid.Rows(R1).Cells(0).Value <> "") Then
                Exit For
            End If
            col = col + 1
        Next

        Dim PX(), PY(), CY() As Single
        YMAX = 50
        Dim i As Integer
        i = col
        ' Index 0 holds the pixel origin, indexes 1 to i hold the grid rows, and i+1 holds the end
        ' point at the full width or length.
        ReDim PX(i + 1), PY(i + 1), CY(i + 1)
        PX(0) = X0 - 160 'パブリック変数に格納-160
        PY(0) = Y0 - 45
        CY(0) = Y0 + 20

        ' If either dimension is not positive, only the black clear is done and Invalidate is
        ' skipped.
        If BWidth > 0 And length > 0 Then
            CMAX = 0
            If Blgdata.Kihon.UkehariPos Then
                ' Maps the full length to 270 pixels. For example, a length of 13.5 gives psk = 20
                ' pixels per unit.
                psk = 270 / length
                PX(i + 1) = length
                Pic_bm.DrawString("左←", Font_20, Brushes.White, 10, Pic_gm.ClientRectangle.Height - 25)
                Pic_bm.DrawString("→右", Font_20, Brushes.White, Pic_gm.ClientRectangle.Width - 45, Pic_gm.ClientRectangle.Height - 25)
            Else
                psk = 270 / BWidth
                PX(i + 1) = BWidth
                Pic_bm.DrawString("海←", Font_18, Brushes.White, 10, Pic_gm.ClientRectangle.Height - 25)
                Pic_bm.DrawString("→陸", Font_18, Brushes.White, Pic_gm.ClientRectangle.Width - 45, Pic_gm.ClientRectangle.Height - 25)
            End If

            '最大幅、桁長の取得
            For j = 1 To i
                PX(j) = Val(Grid.Rows(j - 1).Cells(0).Value)
                CY(j) = Val(Grid.Rows(j - 1).Cells(1).Value)
                ' CMAX starts at 0, so if all heights are zero or negative it stays 0.
                If CMAX <= CY(j) Then
                    CMAX = CY(j)
                End If
            Next

            ' The end point repeats the last row's height so the profile ends level. With no rows
            ' it is 0.
            If i = 0 Then
                CY(i + 1) = 0
            Else
                CY(i + 1) = CY(i)
            End If

            ' The tallest height is fitted to 50 pixels, with 20 pixels per unit as the cap. CMAX
            ' = 5 gives 10, and CMAX = 2 gives 20. CMAX = 0 also takes the 20 branch, which avoids
            ' dividing by zero.
            If CMAX * 20 >= YMAX Then
                sk = YMAX / CMAX
            Else
                sk = 20
            End If

            '(+1)は、盛土の上面からの図表記載
            For j = 1 To i + 1
                ' The loop scales the end point as well. Index 0 is already in pixels and is not
                ' scaled.
                PX(j) = PX(j) * psk
                CY(j) = CY(j) * sk
            Next

            'タイトル記載
            Pic_bm.DrawString("受梁－桁長諸元", Font_18, Brushes.White, 4, 4)

            '高さ表示
            Pic_bm.DrawString("高さ", Font_18, Brushes.White, PX(0) - 40, CY(0))
            Pic_bm.DrawLine(Pens.White, PX(0) + PX(i + 1) + 30, CY(0) - 0, PX(0) + PX(i + 1) + 30 + 1, CY(0) - 4)
            Pic_bm.DrawLine(Pens.White, PX(0) + PX(i + 1) + 30, CY(0) - 0, PX(0) + PX(i + 1) + 30 - 1, CY(0) - 4)
            Pic_bm.DrawLine(Pens.White, PX(0) + PX(i + 1) + 30, CY(0) - 10, PX(0) + PX(i + 1) + 30 + 1, CY(0) - 6)
            Pic_bm.DrawLine(Pens.White, PX(0) + PX(i + 1) + 30, CY(0) - 10, PX(0) + PX(i + 1) + 30 - 1, CY(0) - 6)

            '送り面高さ
            Pic_bm.DrawLine(Pens.White, PX(0), CY(0), PX(0) + PX(1), CY(0) + CY(1) * 5 / 4) '送り面高さ表示　始点 
            For j = 2 To i + 1 '送り面勾配
                ' Each PX is an offset from PX(0). Heights are stretched by 5/4 and drawn below
                ' the height line, because y grows downward.
                Pic_bm.DrawLine(Pens.White, PX(0) + PX(j - 1), CY(0) + CY(j - 1) * 5 / 4, PX(0) + PX(j + 0), CY(0) + CY(j + 0) * 5 / 4)
            Next
            Pic_bm.DrawLine(Pens.White, PX(0) + PX(i + 1), CY(0), PX(0) + PX(i + 1), CY(0) + CY(i + 1) * 5 / 4) '送り面高さ表示　終点

            '高さ線
            Pic_bm.DrawLine(Pens.White, PX(0), CY(0), PX(0) + PX(i + 1), CY(0))

            '盛土外形
            Pic_bm.DrawLine(GreenPen, PX(0), CY(0), PX(0), CY(0) - 65)
            Pic_bm.DrawLine(GreenPen, PX(0) + PX(i + 1), CY(0), PX(0) + PX(i + 1), CY(0) - 65)
            ' The outline edges rise 65 pixels above the height line, and the dimension line sits
            ' at 55 pixels.
            Pic_bm.DrawLine(GreenPen, PX(0), CY(0) - 55, PX(0) + PX(i + 1), CY(0) - 55) '矢印

            '矢印
            Pic_bm.DrawLine(GreenPen, PX(0) + PX(i + 1), CY(0) - 55, PX(0) + PX(i + 1) - 8, CY(0) - 55 + 3)
            ' The arrowhead is two strokes that go 8 pixels back and 3 pixels up or down from the
            ' right end.
            Pic_bm.DrawLine(GreenPen, PX(0) + PX(i + 1), CY(0) - 55, PX(0) + PX(i + 1) - 8, CY(0) - 55 - 3)

            Select Case Blgdata.Kihon.UkehariPos
                Case 0
                    '幅　寸法線
                    Moji = Format(Blgdata.Kihon.B_Width, "#0.000 m")
                    ' Centres the text by estimating its width as Len × 4.5 pixels. For example,
                    ' "12.500 m" has 8 characters and starts 36 pixels left of centre.
                    Pic_bm.DrawString(Moji, Font_14, Brushes.GreenYellow, PX(0) + PX(i + 1) / 2 - Len(Moji) / 2 / 2 * 9, CY(0) - 55 - 12) '寸法文字

                    ' ReDim without Preserve clears PX, so the origin must be set again before the
                    ' pile loop.
                    i = Blgdata.Kihon.KuiCount(1)
                    ReDim PX(i)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        PX(j) = Blgdata.Kihon.Y_Kui(j)
                    Next j
                Case 1
                    '長さ　寸法線
                    Moji = Format(Blgdata.Kihon.B_Length, "#0.000 m")
                    Pic_bm.DrawString(Moji, Font_14, Brushes.GreenYellow, PX(0) + PX(i + 1) / 2 - Len(Moji) / 2 / 2 * 9, CY(0) - 55 - 12) '寸法文字

                    i = Blgdata.Kihon.KuiCount(0)
                    ReDim PX(i)
                    For j = 1 To Blgdata.Kihon.KuiCount(0)
                        PX(j) = Blgdata.Kihon.T_Kui(j)
                    Next j
            End Select

            ' Each pile is scaled with the same psk as the profile so it lines up, and is drawn 20
            ' to 65 pixels below the height line.
            PX(0) = X0 - 160
            For j = 1 To i
                PX(j) = PX(j) * psk
                '杭表示
                Pic_bm.DrawLine(Pens.Yellow, PX(0) + PX(j), CY(0) + 20, PX(0) + PX(j), CY(0) + 65)
            Next

            'イメージの描画
            Pic_gm.Invalidate()
        End If

        ' These fonts are created on every call and are released on both paths.
        Font_20.Dispose()
        Font_18.Dispose()
        Font_16.Dispose()
        Font_14.Dispose()
    End Sub
End Module
