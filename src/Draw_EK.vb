Imports System.IO
''' <summary>
''' Crane moving load (frmTKList): the influence-line results (eTK, Fzh, Fln), the files exchanged
''' with PirEffect.exe (Save_EKN_DATA, Read_File_Cs_Ek) and the pictures of the dialog: the load
''' train (Draw_TK_H), the two pattern sketches (Draw_ETK_Ptn, Draw_EKS_Ptn) and the influence
''' lines with the critical placement of the train (Draw_ETK, ETK_Disp).
''' </summary>
Module Draw_EK

    ''' <summary>
    ''' Influence lines of one load direction, as Read_ELF_S_Data reads them from fb_sss/cj_sss:
    ''' Nzp lines, line J belongs to the pile at Pzp(J) and its points are zp(J).
    ''' </summary>
    Public Structure EK_Zahyo
        Dim Nzp As Integer
        Dim zp() As Draw_Dan.Pir_zahyo
        Dim Pzp() As Double
    End Structure
    ''' <summary>Segments of the lines in EK_Zahyo: lp(J) joins the points of zp(J).</summary>
    Public Structure EK_Line
        Dim Nlp As Integer
        Dim lp() As Draw_Dan.Pir_line
    End Structure

    ''' <summary>
    ''' Results of PirEffect.exe for one crane load set (cs_ek*.csw). eTK(0) is the vertical and
    ''' eTK(1) the horizontal design crane force (kN). The arrays are indexed (VH, SF, 0, position
    ''' [, wheel], 1): VH 0 vertical / 1 horizontal, SF 0 train as entered (左側) / 1 train turned
    ''' round (右側); the third index is the rail (only 0 is used) and the last index 1 holds the
    ''' maximum. Position p is the p-th pile of the direction's frame, with the train placed where
    ''' that pile takes the most: TkpQp pile position, TkpNt wheel count, TkpRp the orientation row
    ''' of thDpp (thDpp(VH + 2 * TkpRp, i) is the load of wheel i), TkpDxx wheel position, TkpDdx
    ''' influence value under the wheel, TkpDpp influence value times load (E×P).
    ''' </summary>
    Public Class ETK_Data
        Private Kju(1) As Double
        Public tkpEKN As Integer
        Public tkpNp(1, 1, 0, 1) As Integer
        Public TkpQp(,,,,) As Double
        Public TkpNt(,,,,) As Integer
        Public TkpRp(,,,,) As Integer
        Public TkpDxx(,,,,,) As Double
        Public TkpDdx(,,,,,) As Double
        Public TkpDpp(,,,,,) As Double
        Public thDpp(,) As Double

        Default Public Property Item(ByVal i As Integer) As Double
            Get
                Return Kju(i)
            End Get
            Set(ByVal value As Double)
                Kju(i) = value
            End Set
        End Property

        ''' <summary>Room for np positions and nw wheels; everything is cleared.</summary>
        Public Sub Init(ByVal np As Integer, ByVal nw As Integer)
            If np < 1 Then np = 1
            If nw < 1 Then nw = 1
            Kju(0) = 0
            Kju(1) = 0
            tkpEKN = 0
            ReDim tkpNp(1, 1, 0, 1)
            ReDim TkpQp(1, 1, 0, np - 1, 1)
            ReDim TkpNt(1, 1, 0, np - 1, 1)
            ReDim TkpRp(1, 1, 0, np - 1, 1)
            ReDim TkpDxx(1, 1, 0, np - 1, nw - 1, 1)
            ReDim TkpDdx(1, 1, 0, np - 1, nw - 1, 1)
            ReDim TkpDpp(1, 1, 0, np - 1, nw - 1, 1)
            ReDim thDpp(3, nw - 1)
        End Sub
    End Class

    Public eTK As New ETK_Data
    Public Fzh(1) As EK_Zahyo
    Public Fln(1) As EK_Line
    ''' <summary>Load shown on the result tab: 0 鉛直力, 1 水平力.</summary>
    Public VH As Integer
    ''' <summary>Orientation shown on the result tab: 0 左側, 1 右側.</summary>
    Public SF As Integer
    ''' <summary>1 while results have been read and the influence-line picture is valid.</summary>
    Public SW_ETK As Integer
    ''' <summary>1 while a row of the position or load grid is selected (highlighted in the picture).</summary>
    Public SW_ETK_Sel As Integer
    ''' <summary>Row and column of the current cell of the wheel-load grid (GridofTKLst).</summary>
    Public qGyo As Integer
    Public qRet As Integer

    ''' <summary>Input of PirEffect.exe written by Save_EKN_DATA.</summary>
    Private Const EKN_DAT As String = "EKN_DATA.csv"

    ' Window of the influence-line picture (world x in m, y = influence value) and its scale.
    Private ek_xmin, ek_xmax, ek_ymin, ek_ymax As Double
    Private ek_sx, ek_sy As Double
    Private ek_ox, ek_oy As Integer

    '*******************************************************************************
    '　　機能：	影響線計算条件ファイル(EKN_DATA.csv)の保存
    '*******************************************************************************
    ''' <summary>
    ''' Tells PirEffect.exe which load set to evaluate: one CSV line "r, TK_Index, TK_Joken, EKN,
    ''' S_Calcu". r is the file digit of direction TK_nsw; EKN is the rail, 0 前面 for the first
    ''' crane row of the load grid and 1 後面 for a later one. The wheel loads themselves are in
    ''' TK_Data.csv (Save_File_TK).
    ''' </summary>
    Public Sub Save_EKN_DATA(ByVal Index As Integer, ByVal Joken As Integer)

        Dim wkH As Integer() = {2, 0, 3, 1}
        Dim EKN As Integer = 0
        Dim ii As Integer

        For ii = 0 To Index - 1
            If Blgdata.GPw.Sh_Kju(TK_nsw, Joken).Crne(ii) <> 0 Then
                EKN = 1
            End If
        Next
        Try
            Using writer As New StreamWriter(PIR_PATH & "\" & EKN_DAT, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                writer.WriteLine(CStr(wkH(TK_nsw)) & "," & CStr(Index) & "," & CStr(Joken) & "," & _
                                 CStr(EKN) & "," & CStr(Blgdata.Kihon.S_Calcu))
            End Using
        Catch ex As Exception
        End Try

    End Sub

    '*******************************************************************************
    '　　機能：	影響線計算結果(cs_ek*.csw)の読み込み
    '　返　　値	：  0:正常  1:エラー
    '*******************************************************************************
    ''' <summary>
    ''' Reads cs_ek{r}{TK_Index:00}{TK_Joken:00}.csw (written by PirEffect.exe) into eTK. CSV:
    ''' "EKN, vertical, horizontal, wheels"; four lines thDpp rows 0..3 (one value per wheel); then
    ''' for VH 0..1 and SF 0..1 a line "positions" followed, per position, by "Qp, Nt, Rp" and Nt
    ''' lines "Dxx, Ddx, Dpp". A failure returns 1, like Read_ELF_S_Data: frmTKList adds the two
    ''' results and shows the result tab only when the sum is 0, so -1 here would cancel the 1 of
    ''' a missing fb_sss/cj_sss file.
    ''' </summary>
    Public Function Read_File_Cs_Ek() As Integer

        Dim wkH As Integer() = {2, 0, 3, 1}
        Dim FileName As String
        Dim lines As New List(Of String())
        Dim ya() As String
        Dim nw, np, mp As Integer
        Dim i, p, w, v, s, n As Integer

        FileName = "cs_ek" & CStr(wkH(TK_nsw)) & Format(TK_Index, "00") & Format(TK_Joken, "00") & ".csw"
        Try
            Using reader As New StreamReader(PIR_PATH & "\" & FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Do While reader.Peek() >= 0
                    lines.Add(reader.ReadLine().Split(","))
                Loop
            End Using

            ' The largest position count decides the size of the arrays.
            nw = Val(lines(0)(3))
            mp = 1
            n = 5
            For v = 0 To 3
                np = Val(lines(n)(0))
                If np > mp Then mp = np
                n += 1
                For p = 0 To np - 1
                    n += 1 + Val(lines(n)(1))
                Next
            Next

            eTK.Init(mp, nw)
            ya = lines(0)
            eTK.tkpEKN = Val(ya(0))
            eTK(0) = Val(ya(1))
            eTK(1) = Val(ya(2))
            For i = 0 To 3
                For w = 0 To nw - 1
                    eTK.thDpp(i, w) = Val(lines(1 + i)(w))
                Next
            Next
            n = 5
            For v = 0 To 1
                For s = 0 To 1
                    np = Val(lines(n)(0))
                    n += 1
                    eTK.tkpNp(v, s, 0, 1) = np
                    For p = 0 To np - 1
                        ya = lines(n)
                        n += 1
                        eTK.TkpQp(v, s, 0, p, 1) = Val(ya(0))
                        eTK.TkpNt(v, s, 0, p, 1) = Val(ya(1))
                        eTK.TkpRp(v, s, 0, p, 1) = Val(ya(2))
                        For w = 0 To eTK.TkpNt(v, s, 0, p, 1) - 1
                            ya = lines(n)
                            n += 1
                            eTK.TkpDxx(v, s, 0, p, w, 1) = Val(ya(0))
                            eTK.TkpDdx(v, s, 0, p, w, 1) = Val(ya(1))
                            eTK.TkpDpp(v, s, 0, p, w, 1) = Val(ya(2))
                        Next
                    Next
                Next
            Next
        Catch ex As Exception
            Return 1
        End Try
        Return 0

    End Function

    '*******************************************************************************
    '　　機能：	クレーン 移動荷重作用位置図の描画
    '　引　　数	：  sw  1:グリッドの選択行(qGyo)を強調表示  0:強調なし
    '*******************************************************************************
    ''' <summary>
    ''' Draws the wheel loads as entered: the grid rows up to the first empty position (作用位置,
    ''' 鉛直力, 水平力) and the overall length from Txt (全長). Vertical loads are drawn downward
    ''' arrows scaled to the largest load, horizontal loads short arrows along the rail.
    ''' </summary>
    Public Sub Draw_TK_H(ByVal sw As Integer, ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, _
                         ByVal Grid As GARDENIA_GRID, ByVal Txt As TextBox)

        Dim I, n As Integer
        Dim Dx(), Pv(), Ph() As Double
        Dim Leng, xmax, pmax, scl As Double
        Dim x0, y0, xp, yp As Single
        Dim fnt As New Font("ＭＳ ゴシック", 9)
        Dim pen As Pen

        Pic_bm.Clear(Color.Black)
        n = 0
        ReDim Dx(Grid.Rows.Count), Pv(Grid.Rows.Count), Ph(Grid.Rows.Count)
        For I = 0 To Grid.Rows.Count - 1
            If Grid.Rows(I).Cells(0).Value Is Nothing Then Exit For
            If CStr(Grid.Rows(I).Cells(0).Value) = "" Then Exit For
            Dx(n) = Val(Grid.Rows(I).Cells(0).Value)
            Pv(n) = Val(Grid.Rows(I).Cells(1).Value)
            Ph(n) = Val(Grid.Rows(I).Cells(2).Value)
            n += 1
        Next
        Leng = Val(Txt.Text)
        xmax = Leng
        pmax = 0
        For I = 0 To n - 1
            If Dx(I) > xmax Then xmax = Dx(I)
            If Math.Abs(Pv(I)) > pmax Then pmax = Math.Abs(Pv(I))
            If Math.Abs(Ph(I)) > pmax Then pmax = Math.Abs(Ph(I))
        Next
        If xmax <= 0 Then xmax = 1
        If pmax <= 0 Then pmax = 1

        scl = (Pic_gm.ClientRectangle.Width - 80) / xmax
        x0 = 40
        y0 = Pic_gm.ClientRectangle.Height * 0.6

        ' Rail line and the overall length of the crane.
        Pic_bm.DrawLine(Pens.White, x0 - 20, y0, CSng(x0 + xmax * scl + 20), y0)
        If Leng > 0 Then
            Pic_bm.DrawLine(Pens.Yellow, x0, y0 + 30, CSng(x0 + Leng * scl), y0 + 30)
            Pic_bm.DrawLine(Pens.Yellow, x0, y0 + 25, x0, y0 + 35)
            Pic_bm.DrawLine(Pens.Yellow, CSng(x0 + Leng * scl), y0 + 25, CSng(x0 + Leng * scl), y0 + 35)
            Pic_bm.DrawString("全長 " & Format(Leng, "##0.000") & "m", fnt, Brushes.Yellow, CSng(x0 + Leng * scl / 2 - 40), y0 + 38)
        End If

        ' A wheel outside the overall length is drawn in yellow and named in the picture.
        For I = n - 1 To 0 Step -1
            If Leng > 0 And (Dx(I) < 0 Or Dx(I) > Leng) Then
                Pic_bm.DrawString("No." & CStr(I + 1) & "の作用位置が全長の範囲外です", fnt, Brushes.Yellow, 10, 10)
            End If
        Next

        For I = 0 To n - 1
            If sw <> 0 And I = qGyo Then
                pen = New Pen(Color.Cyan, 2)
            ElseIf Leng > 0 And (Dx(I) < 0 Or Dx(I) > Leng) Then
                pen = New Pen(Color.Yellow, 1)
            Else
                pen = New Pen(Color.Red, 1)
            End If
            xp = CSng(x0 + Dx(I) * scl)
            yp = CSng(y0 - 20 - Math.Abs(Pv(I)) / pmax * (y0 - 60))
            Pic_bm.DrawLine(pen, xp, yp, xp, y0)
            Pic_bm.DrawLine(pen, xp, y0, xp - 4, y0 - 8)
            Pic_bm.DrawLine(pen, xp, y0, xp + 4, y0 - 8)
            Pic_bm.DrawString(Format(Pv(I), "##0.0"), fnt, Brushes.White, xp - 15, yp - 14)
            If Ph(I) <> 0 Then
                Pic_bm.DrawLine(pen, xp, y0 + 6, xp + 18, y0 + 6)
                Pic_bm.DrawLine(pen, xp + 18, y0 + 6, xp + 12, y0 + 3)
                Pic_bm.DrawLine(pen, xp + 18, y0 + 6, xp + 12, y0 + 9)
                Pic_bm.DrawString(Format(Ph(I), "##0.0"), fnt, Brushes.Orange, xp + 2, y0 + 10)
            End If
            pen.Dispose()
        Next
        Pic_gm.Refresh()

    End Sub

    '*******************************************************************************
    '　　機能：	移動荷重の設置方法 パターン図
    '*******************************************************************************
    ''' <summary>
    ''' Sketch of the placement patterns: パターン１ the train may run past the beam ends (wheels
    ''' off the beam carry nothing), パターン２ the whole train stays on the beam.
    ''' </summary>
    Public Sub Draw_ETK_Ptn(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Ptn As Integer)

        Dim fnt As New Font("ＭＳ ゴシック", 10)
        Dim W As Single = Pic_gm.ClientRectangle.Width
        Dim H As Single = Pic_gm.ClientRectangle.Height
        Dim xa As Single = W * 0.2, xb As Single = W * 0.8, y0 As Single = H * 0.6
        Dim I As Integer
        Dim t0, t1 As Single

        Pic_bm.Clear(Color.Black)
        If Ptn < 0 Then
            Pic_gm.Refresh()
            Exit Sub
        End If
        ' Beam on its supports.
        Pic_bm.DrawLine(Pens.White, xa, y0, xb, y0)
        For I = 0 To 4
            Call Draw_Sasae(Pic_bm, xa + (xb - xa) * I / 4, y0)
        Next
        ' Train at both extreme places.
        If Ptn = 0 Then
            t0 = xa - W * 0.12
            t1 = xb - W * 0.04
            Pic_bm.DrawString("パターン１：荷重列は桁端を越えて移動（桁外の荷重は無視）", fnt, Brushes.White, 10, 10)
        Else
            t0 = xa
            t1 = xb - W * 0.16
            Pic_bm.DrawString("パターン２：荷重列全体が桁上にある範囲で移動", fnt, Brushes.White, 10, 10)
        End If
        Call Draw_Train(Pic_bm, t0, y0, CSng(W * 0.16), Color.Red)
        Call Draw_Train(Pic_bm, t1, y0, CSng(W * 0.16), Color.Orange)
        Pic_bm.DrawLine(Pens.Yellow, t0, y0 - 70, CSng(t1 + W * 0.16), y0 - 70)
        Pic_bm.DrawString("移動範囲", fnt, Brushes.Yellow, (t0 + t1) / 2, y0 - 88)
        Pic_gm.Refresh()

    End Sub

    '*******************************************************************************
    '　　機能：	影響線の使用方法 パターン図
    '*******************************************************************************
    ''' <summary>
    ''' Sketch of how the influence line is used: パターン１ positive part only, パターン２ positive
    ''' and negative parts, パターン３ negative part only, パターン４ absolute values. The used part
    ''' of a sample reaction influence line is drawn in colour.
    ''' </summary>
    Public Sub Draw_EKS_Ptn(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Ptn As Integer)

        Dim fnt As New Font("ＭＳ ゴシック", 10)
        Dim W As Single = Pic_gm.ClientRectangle.Width
        Dim H As Single = Pic_gm.ClientRectangle.Height
        Dim xa As Single = W * 0.1, xb As Single = W * 0.9, y0 As Single = H * 0.55
        Dim Moji() As String = {"パターン１：影響線の正の部分のみ使用", "パターン２：影響線の正負両方を使用", _
                                "パターン３：影響線の負の部分のみ使用", "パターン４：影響線の絶対値を使用"}
        Dim I As Integer
        Dim t, e, e1, x, x1 As Double

        Pic_bm.Clear(Color.Black)
        If Ptn < 0 Or Ptn > 3 Then
            Pic_gm.Refresh()
            Exit Sub
        End If
        Pic_bm.DrawString(Moji(Ptn), fnt, Brushes.White, 10, 10)
        Pic_bm.DrawLine(Pens.White, xa, y0, xb, y0)
        For I = 0 To 4
            Call Draw_Sasae(Pic_bm, xa + (xb - xa) * I / 4, y0)
        Next
        ' Reaction influence line of the middle support of four equal spans (sample shape).
        x1 = xa
        e1 = 0
        For I = 1 To 200
            t = I / 200.0
            e = Sample_EK(t * 4)
            x = xa + (xb - xa) * t
            Dim c As Color = Color.DimGray
            Select Case Ptn
                Case 0 : If e > 0 And e1 >= 0 Then c = Color.Cyan
                Case 1 : c = Color.Cyan
                Case 2 : If e < 0 And e1 <= 0 Then c = Color.Cyan
            End Select
            Using pen As New Pen(c, 2)
                If Ptn = 3 Then
                    Pic_bm.DrawLine(Pens.DimGray, CSng(x1), CSng(y0 - e1 * H * 0.3), CSng(x), CSng(y0 - e * H * 0.3))
                    pen.Color = Color.Cyan
                    Pic_bm.DrawLine(pen, CSng(x1), CSng(y0 - Math.Abs(e1) * H * 0.3), CSng(x), CSng(y0 - Math.Abs(e) * H * 0.3))
                Else
                    Pic_bm.DrawLine(pen, CSng(x1), CSng(y0 - e1 * H * 0.3), CSng(x), CSng(y0 - e * H * 0.3))
                End If
            End Using
            x1 = x
            e1 = e
        Next
        Pic_gm.Refresh()

    End Sub

    '*******************************************************************************
    '　　機能：	影響線図の表示範囲設定
    '*******************************************************************************
    ''' <summary>
    ''' Sets the window of the influence-line picture from the lines of both load directions and
    ''' the wheel positions of the results, with a margin.
    ''' </summary>
    Public Sub Draw_ETK(ByVal Pic_gm As PictureBox)

        Dim I, J, K As Integer

        ek_xmin = 0 : ek_xmax = 0 : ek_ymin = 0 : ek_ymax = 0
        For I = 0 To 1
            For J = 0 To Fzh(I).Nzp - 1
                For K = 0 To Fzh(I).zp(J).np - 1
                    If Fzh(I).zp(J).X(K) < ek_xmin Then ek_xmin = Fzh(I).zp(J).X(K)
                    If Fzh(I).zp(J).X(K) > ek_xmax Then ek_xmax = Fzh(I).zp(J).X(K)
                    If Fzh(I).zp(J).Y(K) < ek_ymin Then ek_ymin = Fzh(I).zp(J).Y(K)
                    If Fzh(I).zp(J).Y(K) > ek_ymax Then ek_ymax = Fzh(I).zp(J).Y(K)
                Next
            Next
        Next
        If ek_xmax - ek_xmin <= 0 Then ek_xmax = ek_xmin + 1
        If ek_ymax - ek_ymin <= 0 Then ek_ymax = ek_ymin + 1
        ek_sx = (Pic_gm.ClientRectangle.Width - 100) / (ek_xmax - ek_xmin)
        ek_sy = (Pic_gm.ClientRectangle.Height - 120) / (ek_ymax - ek_ymin)
        ek_ox = 50
        ek_oy = 60

    End Sub

    '*******************************************************************************
    '　　機能：	影響線と荷重の載荷位置の表示
    '*******************************************************************************
    ''' <summary>
    ''' Draws the influence lines of load direction VH (the one of the selected position TGyo of
    ''' the owning frmTKList in cyan, the others grey), the supports, and the train of orientation
    ''' SF at its critical place for that position (wheel PGyo in yellow while a grid row is
    ''' selected).
    ''' </summary>
    Public Sub ETK_Disp(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Dim fnt As New Font("ＭＳ ゴシック", 9)
        Dim I, J, K, TGyo, PGyo, nt As Integer
        Dim x1, y1, x2, y2, yb As Single
        Dim Qp As Double

        Pic_bm.Clear(Color.Black)
        If SW_ETK = 0 Then Exit Sub
        ' The selected rows are kept by the dialog that owns the picture.
        Dim frm As frmTKList = TryCast(Pic_gm.FindForm(), frmTKList)
        If frm IsNot Nothing Then
            TGyo = frm.TGyo
            PGyo = frm.PGyo
        End If
        yb = EK_Y(0)
        Pic_bm.DrawLine(Pens.White, EK_X(ek_xmin), yb, EK_X(ek_xmax), yb)

        I = VH
        For J = 0 To Fzh(I).Nzp - 1
            Call Draw_Sasae(Pic_bm, EK_X(Fzh(I).Pzp(J)), yb)
            Using pen As New Pen(If(J = TGyo, Color.Cyan, Color.DimGray), If(J = TGyo, 2, 1))
                For K = 0 To Fln(I).lp(J).nl - 1
                    x1 = EK_X(Fzh(I).zp(J).X(Fln(I).lp(J).ps(K)))
                    y1 = EK_Y(Fzh(I).zp(J).Y(Fln(I).lp(J).ps(K)))
                    x2 = EK_X(Fzh(I).zp(J).X(Fln(I).lp(J).pe(K)))
                    y2 = EK_Y(Fzh(I).zp(J).Y(Fln(I).lp(J).pe(K)))
                    Pic_bm.DrawLine(pen, x1, y1, x2, y2)
                Next
            End Using
        Next

        If TGyo < eTK.tkpNp(VH, SF, 0, 1) Then
            Qp = eTK.TkpQp(VH, SF, 0, TGyo, 1)
            nt = eTK.TkpNt(VH, SF, 0, TGyo, 1)
            Pic_bm.DrawString("作用位置 " & Format(Qp, "##0.000") & "m", fnt, Brushes.Cyan, 5, 5)
            For K = 0 To nt - 1
                x1 = EK_X(eTK.TkpDxx(VH, SF, 0, TGyo, K, 1))
                y1 = EK_Y(eTK.TkpDdx(VH, SF, 0, TGyo, K, 1))
                Dim c As Color = If(SW_ETK_Sel <> 0 And K = PGyo, Color.Yellow, Color.Red)
                Using pen As New Pen(c, 1)
                    pen.DashStyle = Drawing2D.DashStyle.Dot
                    Pic_bm.DrawLine(pen, x1, yb, x1, y1)
                    pen.DashStyle = Drawing2D.DashStyle.Solid
                    Pic_bm.DrawLine(pen, x1, ek_oy - 40, x1, ek_oy - 10)
                    Pic_bm.DrawLine(pen, x1, ek_oy - 10, x1 - 3, ek_oy - 16)
                    Pic_bm.DrawLine(pen, x1, ek_oy - 10, x1 + 3, ek_oy - 16)
                End Using
            Next
        End If
        Pic_bm.DrawString(If(VH = 0, "鉛直力", "水平力") & " / " & If(SF = 0, "左側", "右側"), fnt, Brushes.White, _
                          Pic_gm.ClientRectangle.Width - 120, 5)

    End Sub

    Private Function EK_X(ByVal x As Double) As Single
        Return CSng(ek_ox + (x - ek_xmin) * ek_sx)
    End Function
    Private Function EK_Y(ByVal y As Double) As Single
        Return CSng(ek_oy + (ek_ymax - y) * ek_sy)
    End Function

    ''' <summary>Support triangle under a beam point.</summary>
    Private Sub Draw_Sasae(ByVal Pic_bm As Graphics, ByVal x As Single, ByVal y As Single)
        Pic_bm.DrawLine(Pens.White, x, y, x - 5, y + 8)
        Pic_bm.DrawLine(Pens.White, x, y, x + 5, y + 8)
        Pic_bm.DrawLine(Pens.White, x - 5, y + 8, x + 5, y + 8)
    End Sub

    ''' <summary>Four wheels of a train of length L starting at x, standing on a beam at y.</summary>
    Private Sub Draw_Train(ByVal Pic_bm As Graphics, ByVal x As Single, ByVal y As Single, ByVal L As Single, ByVal c As Color)
        Dim I As Integer
        Using pen As New Pen(c, 1)
            Pic_bm.DrawRectangle(pen, x, y - 50, L, 30)
            For I = 0 To 3
                Dim xp As Single = x + L * (0.1 + 0.8 * I / 3)
                Pic_bm.DrawLine(pen, xp, y - 20, xp, y)
                Pic_bm.DrawLine(pen, xp, y, xp - 3, y - 6)
                Pic_bm.DrawLine(pen, xp, y, xp + 3, y - 6)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Shape like the reaction influence line of the middle support (s = 2) of a beam of four
    ''' equal spans (s in spans): small negative lobes in the outer spans, 1 at the support. Used
    ''' only for the pattern sketch.
    ''' </summary>
    Private Function Sample_EK(ByVal s As Double) As Double
        Dim u As Double = s
        If u > 2 Then u = 4 - u
        If u <= 1 Then
            Return -0.1 * Math.Sin(Math.PI * u)
        End If
        Return (1 - Math.Cos(Math.PI * (u - 1))) / 2 - 0.05 * Math.Sin(Math.PI * (u - 1))
    End Function

End Module
