Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "グリッドの設定（共通）"
    ''' <summary>
    ''' グリッド共通の外観（Ctrl_Tool.Set_Grid_Common）、セル単位で選択
    ''' </summary>
    Private Sub Set_Grid_Common(ByVal Grid As GARDENIA_GRID)
        ' The shared helper runs first, so the cell-selection mode set next replaces whatever
        ' selection mode it applied. Every grid set up through this method ends in CellSelect.
        Ctrl_Tool.Set_Grid_Common(Grid)
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
    End Sub

    ''' <summary>
    ''' 杭列ごとの一覧グリッド（列 = 法線直角方向の杭列 1～20、行 = 項目）。表示のみ。
    ''' 行の見出しは左に並ぶラベル（パネル）が受け持つので行ヘッダは出さない。
    ''' </summary>
    Private Sub Set_Grid_KuiList(ByVal Grid As GARDENIA_GRID, ByVal nRow As Integer)
        Dim i As Integer, j As Integer
        ' Twenty text columns are created, one per pile row in the normal-perpendicular direction.
        ' They must exist before the loop below can label and lock them.
        Call Grid.Set_GridofRowCount_TxtAll(20)
        Set_Grid_Common(Grid)
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 20
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).HeaderText = CStr(i + 1) & "列目"
            Grid.Columns(i).Width = 60
            ' Columns are locked for display only, and each cell is also locked individually in
            ' the loop below once the rows exist.
            Grid.Columns(i).ReadOnly = True
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next i
        ' nRow rows are created here: Set_Grid_KuiSun passes 15 and Set_Grid_KuiHky passes 16, one
        ' per item label.
        Grid.RowCount = nRow
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 15
            For j = 0 To Grid.ColumnCount - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
            Next j
        Next i
    End Sub
#End Region

#Region "グリッドの設定（基本条件・杭寸法）"
    ''' <summary>
    ''' 杭間隔グリッド（条件その２）。1列。1行目は1列目の杭の位置、2行目以降は前の杭からの間隔。
    ''' 行数と行見出し（n列目）は Set_KuiCount_Data が設定する。
    ''' </summary>
    Private Sub Set_Grid_Pile(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)
        ' A single text column is created, and the grid is left with no rows (set below) until the
        ' pile count is known.
        Call Grid.Set_GridofRowCount_TxtAll(1)
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 55
        Grid.Columns(0).HeaderText = "間隔(m)"
        Grid.Columns(0).Width = 70
        ' Index 0 is the normal-parallel spacing grid and any other value is the
        ' normal-perpendicular one; only the tooltip differs.
        If Index = 0 Then
            Grid.Columns(0).ToolTipText = "法線平行方向の杭間隔を入力します（1列目は端部からの位置）"
        Else
            Grid.Columns(0).ToolTipText = "法線直角方向の杭間隔を入力します（1列目は端部からの位置）"
        End If
        ' Column 0 displays three decimals, so for example 5 is shown as 5.000.
        Call Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.RowCount = 0
        ' The width is exactly the row header plus the one column, 55 + 70 = 125, with no margin
        ' added.
        Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width
        ' Help messages are routed to ToolStripStatusLabel1 and switched on by the flag on the
        ' next line.
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' 杭寸法一覧（15行）：杭種, 杭長, 傾斜角, 杭径, 杭厚さ１, 継杭－上杭長さ, 杭厚さ２, 杭種２,
    ''' 継手位置低減率, 杭自重の計算方法, 杭の自重, 突出長, ヤング係数, 中空部の充填, カタログ値
    ''' </summary>
    Private Sub Set_Grid_KuiSun(ByVal Grid As GARDENIA_GRID)
        Set_Grid_KuiList(Grid, 15)
    End Sub

    ''' <summary>
    ''' 杭補強一覧（16行）：補強・補修方法, 位置 上限/下限, 単位体積重量, ヤング係数, コンクリート厚,
    ''' 鉄筋本数, 有効かぶり, スタッド 軸径/高さ, 鉄筋径, 鋼板径, 鋼板厚, 鋼材種類, 溶接のど厚, 溶接低減率
    ''' </summary>
    Private Sub Set_Grid_KuiHky(ByVal Grid As GARDENIA_GRID)
        Set_Grid_KuiList(Grid, 16)
    End Sub

    ''' <summary>
    ''' 腐食グリッド（Index 0：現状　1：耐用期間）
    ''' 列 0:位置の指定 1:標高 2:腐食速度 3:防食
    ''' </summary>
    Private Sub Set_Grid_Fsk(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)
        Dim i As Integer
        Grid.AEC_LineMenuFlag = True
        ' Four columns are created as text first. Columns 0 and 3 then become drop-downs listing
        ' their choices in the order shown.
        Call Grid.Set_GridofRowCount_TxtAll(4)
        Call Grid.Set_GridofCol_ComboBox(0, "直接入力|仮想地表面|上部工下端")
        Call Grid.Set_GridofCol_ComboBox(3, "防食なし|電気防食")
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 25
        Grid.Columns(0).HeaderText = "位置"
        Grid.Columns(1).HeaderText = "標高(m)"
        Grid.Columns(2).HeaderText = "腐食速度"
        Grid.Columns(3).HeaderText = "防食"
        Grid.Columns(0).Width = 72
        Grid.Columns(1).Width = 55
        Grid.Columns(2).Width = 55
        Grid.Columns(3).Width = 66
        Grid.Columns(0).ToolTipText = "腐食速度が変わる位置の指定方法を選択します"
        Grid.Columns(1).ToolTipText = "直接入力の場合の標高を入力します"
        Grid.Columns(2).ToolTipText = "その位置より下の腐食速度(mm/年)を入力します"
        Grid.Columns(3).ToolTipText = "電気防食の有無を選択します"
        ' Nine rows are created after the drop-down columns exist, so every row gets the combo
        ' cells.
        Grid.RowCount = 9
        ' Only elevation and corrosion rate get numeric formats; the two drop-down columns keep
        ' the chosen text.
        Call Grid.Set_KetaMoji(1, "#0.000", True)
        Call Grid.Set_KetaMoji(2, "#0.000", True)
        ' The width is 25 + 72 + 55 + 55 + 66 + 18 = 291. The four column widths are repeated here
        ' as literals, so changing a width above also needs this sum changed; 18 more is allowed
        ' beyond the columns.
        Grid.Width = Grid.RowHeadersWidth + 72 + 55 + 55 + 66 + 18
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub
#End Region

#Region "グリッドの設定（上部工）"
    ''' <summary>
    ''' RCブロックの自重グリッド（Set_Grid_PC_Hr と同じ作り）列 0:位置 1:自重
    ''' </summary>
    Private Sub Set_Grid_RC_Jj(ByVal Grid As GARDENIA_GRID)
        ' Unlike most grids here, this one does not call Set_Grid_Common. It sets cell selection
        ' itself and hides the border.
        Grid.AEC_LineMenuFlag = True
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 25
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Dim i As Integer
        ' w and h start from the header sizes (25 and 20) and collect the grid's outer size below.
        Dim w As Single = Grid.RowHeadersWidth
        Dim h As Single = Grid.ColumnHeadersHeight
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        Call Grid.Set_GridofRowCount_TxtAll(2)
        Grid.Columns(0).HeaderText = "位置(m)"
        Grid.Columns(1).HeaderText = "自重(kN/m)"
        ' Fifty fixed rows of height 16 are created, and only part of them is visible at once.
        Grid.RowCount = 50
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
        Next
        ' 見出し＋7行分の高さ（20 + 112 = 132）。残りはスクロールする。
        h = h + Grid.Rows(0).Height * 7
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 60
            ' Each of the two columns is 60 wide and shows three decimals.
            Call Grid.Set_KetaMoji(i, "##0.000", True)
            w = w + Grid.Columns(i).Width
        Next
        ' The width is 25 + 60 + 60 + 18 = 163, with the same extra 18 beyond the columns as the
        ' other fixed-size grids.
        Grid.Width = CInt(w + 18)
        Grid.Height = CInt(h)
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' RCブロックの梁形状グリッド（Set_Grid_PC_Hr と同じ作り）列 0:長さ 1:高さ 2:幅
    ''' </summary>
    Private Sub Set_Grid_RC_Hr(ByVal Grid As GARDENIA_GRID)
        Grid.AEC_LineMenuFlag = True
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 25
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Dim i As Integer
        Dim w As Single = Grid.RowHeadersWidth
        Dim h As Single = Grid.ColumnHeadersHeight
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        ' Three text columns are created; unlike the self-weight grid, six rows fit in the visible
        ' height.
        Call Grid.Set_GridofRowCount_TxtAll(3)
        Grid.Columns(0).HeaderText = "長さ(m)"
        Grid.Columns(1).HeaderText = "高さ(m)"
        Grid.Columns(2).HeaderText = "幅(m)"
        Grid.RowCount = 50
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
        Next
        ' 見出し＋6行分の高さ（20 + 96 = 116）
        h = h + Grid.Rows(0).Height * 6
        ' The widths add up to 25 + 3 × 60 = 205, so the grid is 223 wide after the 18 added
        ' below, and its height of 116 shows six of the 50 rows.
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 60
            Call Grid.Set_KetaMoji(i, "##0.000", True)
            w = w + Grid.Columns(i).Width
        Next
        Grid.Width = CInt(w + 18)
        Grid.Height = CInt(h)
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' 受梁の桁長諸元グリッド　列 a, b, c　行 = 列目（行数・値は Set_Grid_GLength_Data）
    ''' </summary>
    Private Sub Set_Grid_GLength(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        ' Three columns a, b, c are created, and rows stay at zero until filled elsewhere.
        Call Grid.Set_GridofRowCount_TxtAll(3)
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 60
        Grid.Columns(0).HeaderText = "a (m)"
        Grid.Columns(1).HeaderText = "b (m)"
        Grid.Columns(2).HeaderText = "c (m)"
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 50
            ' The format 0.000 always shows a leading digit and three decimals, so for example 0.5
            ' becomes 0.500.
            Call Grid.Set_KetaMoji(i, "0.000", True)
        Next i
        Grid.RowCount = 0
        ' The width is 60 + 50 × 3 = 210. The height is fixed at 20 + 75 = 95 whatever the row
        ' count, so extra rows scroll.
        Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width * Grid.ColumnCount
        Grid.Height = Grid.ColumnHeadersHeight + 75
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' 杭の考え方グリッド（支点部１・２）列 0:考え方（表示）1:変更ボタン
    ''' ボタンを押すと 杭部材→バネ(水平ローラー)→水平ローラー→ピン と替わる（GridofPil_Mode_CellContentClick）
    ''' </summary>
    Private Sub Set_Grid_PileMode(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Call Grid.Set_GridofRowCount_TxtAll(2)
        ' Column 1 becomes a button labelled 変更, while column 0 only displays the mode text
        ' written by Set_Grid_PileMode_Data.
        Call Grid.Set_GridofCol_Button(1, "変更")
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersWidth = 60
        Grid.Columns(0).Width = 110
        Grid.Columns(1).Width = 44
        Grid.Columns(0).ReadOnly = True
        Grid.Columns(0).DefaultCellStyle.BackColor = Color.White
        Grid.RowCount = 2
        ' h starts at 1 and adds each 18-high row, giving 1 + 18 × 2 = 37. With column headers
        ' hidden, this is the whole grid height.
        Dim h As Integer = 1
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 18
            ' StrConv with Wide turns the digit into its full-width form, so the headers read 支点部１
            ' and 支点部２.
            Grid.Rows(i).HeaderCell.Value = "支点部" & StrConv(CStr(i + 1), VbStrConv.Wide)
            h = h + Grid.Rows(i).Height
        Next i
        ' The width is 60 + 110 + 44 + 2 = 216.
        Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width + Grid.Columns(1).Width + 2
        Grid.Height = h
    End Sub

    ''' <summary>
    ''' 杭の考え方（sw_PC_hnj 1:杭部材 2:バネ(水平ローラー) 3:水平ローラー 4:ピン）を表示する
    ''' </summary>
    Private Sub Set_Grid_PileMode_Data(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        ' Row i reads sw_PC_hnj(i), so that array needs at least as many entries as the grid has
        ' rows (two after Set_Grid_PileMode).
        For i = 0 To Grid.Rows.Count - 1
            Select Case Include.Blgdata.Jobuko.PC.sw_PC_hnj(i)
                Case 1
                    Grid.Rows(i).Cells(0).Value = "杭部材"
                Case 2
                    Grid.Rows(i).Cells(0).Value = "バネ(水平ローラー)"
                Case 3
                    Grid.Rows(i).Cells(0).Value = "水平ローラー"
                ' Any value other than 1, 2 or 3, including 0, is shown as ピン.
                Case Else
                    Grid.Rows(i).Cells(0).Value = "ピン"
            End Select
        Next i
        ' Moving the current cell to the top-left and then clearing its cell and row selection
        ' leaves nothing highlighted. Any exception, such as Item(0, 0) not existing when the grid
        ' has no rows, is ignored, so the text written above still stands.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ホロー桁（桁長）グリッドの値（列 0～11）。
    ''' 桁は受梁の間に架かるので、径間は受梁の並ぶ方向の杭位置から決まる：
    ''' UkehariPos = 0（受梁が法線直角方向）は法線平行方向の杭位置 T_Kui、1 は法線直角方向の Y_Kui。
    ''' HNum = 杭の列数 - 1、Horo(i).SL = 杭位置(i+1) - 杭位置(i)。桁長 GL が未設定（0）の径間は SL とする。
    ''' 行 i-1 が Horo(i)。列 12/13（GL計算・判定）は Set_Grid_HoroLen_Chk_Data が書く。
    ''' </summary>
    Private Sub Set_Grid_HoroLen_Data(ByVal Grid As GARDENIA_GRID, ByVal UkehariPos As Integer)
        Dim i As Integer, r As Integer, n As Integer
        Dim Pos() As Double

        ' Any UkehariPos other than 0 takes the normal-perpendicular count and positions.
        If UkehariPos = 0 Then
            n = Include.Blgdata.Kihon.KuiCount(0)
            Pos = Include.Blgdata.Kihon.T_Kui
        Else
            n = Include.Blgdata.Kihon.KuiCount(1)
            Pos = Include.Blgdata.Kihon.Y_Kui
        End If
        ' There are n spans between n + 1 pile rows: for example, 4 pile rows give spans 1～2, 2～3
        ' and 3～4, so n = 3.
        n = n - 1
        ' No pile rows, or no position array, gives zero spans and an empty grid.
        If n < 0 Or Pos Is Nothing Then n = 0
        If Not Pos Is Nothing Then
            ' The loop reads Pos(i + 1) for i up to n, so n is capped at Pos.Length - 2. For
            ' example, a Pos of length 4 allows n = 2, reading Pos(1) to Pos(3); index 0 of Pos is
            ' never read.
            If n > Pos.Length - 2 Then n = Math.Max(Pos.Length - 2, 0)
        End If
        ' Horo is used from index 1, so it must reach Horo(n). ReDim Preserve grows it and keeps
        ' every existing span's data, but this never shrinks it.
        If n > Include.Blgdata.Horo.Length - 1 Then ReDim Preserve Include.Blgdata.Horo(n)
        Include.Blgdata.HNum = n
        For i = 1 To n
            ' Entries added by the ReDim still have L as Nothing and are initialised before use;
            ' entries that already exist are left untouched.
            If Include.Blgdata.Horo(i).L Is Nothing Then Include.Blgdata.Horo(i).Init(0)
            ' The span length is the difference of neighbouring pile positions rounded to 3
            ' decimals: for example, Pos(2) = 1.5 and Pos(3) = 7.25 give SL = 5.75.
            Include.Blgdata.Horo(i).SL = Math.Round(Pos(i + 1) - Pos(i), 3)
            ' GL takes SL only while it is 0, so a girder length already set is kept even when the
            ' pile spacing changes later.
            If Include.Blgdata.Horo(i).GL = 0 Then Include.Blgdata.Horo(i).GL = Include.Blgdata.Horo(i).SL
        Next i

        ' Row r = i - 1 shows Horo(i); for example, Horo(2) lands in row 1 with header 2～3列.
        Grid.RowCount = n
        For i = 1 To n
            r = i - 1
            With Include.Blgdata.Horo(i)
                Grid.Rows(r).Height = 15
                Grid.Rows(r).HeaderCell.Value = CStr(i) & "～" & CStr(i + 1) & "列"
                Grid.Rows(r).Cells(0).Value = Format(.SL, "#0.000")
                Grid.Rows(r).Cells(1).Value = Format(.GL, "#0.000")
                ' KS：桁の支点間の長さ。支点位置のデータは無いので桁長と同じにする
                Grid.Rows(r).Cells(2).Value = Format(.GL, "#0.000")
                ' For p1 and p2, 0 shows 剛結 and every other value shows ピン.
                If .p1 = 0 Then
                    Grid.Rows(r).Cells(3).Value = "剛結"
                Else
                    Grid.Rows(r).Cells(3).Value = "ピン"
                End If
                If .p2 = 0 Then
                    Grid.Rows(r).Cells(4).Value = "剛結"
                Else
                    Grid.Rows(r).Cells(4).Value = "ピン"
                End If
                ' 横桁数の選択肢は 1～10。範囲外（未設定の 0 など）は空欄にする。
                If .Ny >= 1 And .Ny <= 10 Then
                    Grid.Rows(r).Cells(5).Value = CStr(.Ny)
                Else
                    Grid.Rows(r).Cells(5).Value = Nothing
                End If
                ' Columns 6 to 11 show the pairs L(0)/L(1), P(0)/P(1) and Q(0)/Q(1) with three
                ' decimals.
                Grid.Rows(r).Cells(6).Value = Format(.L(0), "#0.000")
                Grid.Rows(r).Cells(7).Value = Format(.L(1), "#0.000")
                Grid.Rows(r).Cells(8).Value = Format(.P(0), "#0.000")
                Grid.Rows(r).Cells(9).Value = Format(.P(1), "#0.000")
                Grid.Rows(r).Cells(10).Value = Format(.Q(0), "#0.000")
                Grid.Rows(r).Cells(11).Value = Format(.Q(1), "#0.000")
            End With
        Next i
        ' 選択セル（1から）を行の範囲に収める
        If HGyo < 1 Or HGyo > n Then HGyo = 1
        ' HRet only gets a lower bound here, and HGyo is reset to 1 even when n is 0 and the grid
        ' has no rows.
        If HRet < 1 Then HRet = 1
        ' AEC_RowCount is kept equal to the number of spans written.
        Grid.AEC_RowCount = n
    End Sub
#End Region

#Region "グリッドの設定（土質条件）"
    ''' <summary>
    ''' 土層グリッド　行 = 層（1～20）
    ''' 列 0:上面標高 1:c0 2:k 3:基準標高 4:支持地盤・負の周面摩擦 5:kh算定方法 6:N値 7:kh 8:E0
    ''' </summary>
    Private Sub Set_Grid_Doso(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Grid.AEC_LineMenuFlag = True
        ' Nine text columns are created, then 4 and 5 become drop-downs, with 5 listing the method
        ' numbers 1 to 6 as text.
        Call Grid.Set_GridofRowCount_TxtAll(9)
        Call Grid.Set_GridofCol_ComboBox(4, "支○負○|支持地盤|支○負×|支×負○|支×負×")
        Call Grid.Set_GridofCol_ComboBox(5, "1|2|3|4|5|6")
        Set_Grid_Common(Grid)
        ' A header height of 32 leaves room for the two-line headers built with vbCrLf below.
        Grid.ColumnHeadersHeight = 32
        Grid.RowHeadersWidth = 30
        Grid.Columns(0).HeaderText = "上面標高" & vbCrLf & "(m)"
        Grid.Columns(1).HeaderText = "c0" & vbCrLf & "(kN/m2)"
        Grid.Columns(2).HeaderText = "k" & vbCrLf & "(kN/m3)"
        Grid.Columns(3).HeaderText = "基準標高" & vbCrLf & "(m)"
        Grid.Columns(4).HeaderText = "支持地盤" & vbCrLf & "負の摩擦"
        Grid.Columns(5).HeaderText = "kh" & vbCrLf & "算定方法"
        Grid.Columns(6).HeaderText = "N値"
        Grid.Columns(7).HeaderText = "kh" & vbCrLf & "(kN/m3)"
        Grid.Columns(8).HeaderText = "E0" & vbCrLf & "(kN/m2)"
        Grid.Columns(0).ToolTipText = "土層の上面標高を入力します（1層目は仮想地表面）"
        Grid.Columns(4).ToolTipText = "支持地盤・負の周面摩擦の扱いを選択します"
        Grid.Columns(5).ToolTipText = "水平方向地盤反力係数の算定方法（1～6）を選択します"
        ' All columns start at 60 wide, then the two drop-down columns are resized to 68 and 52.
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 60
        Next i
        Grid.Columns(4).Width = 68
        Grid.Columns(5).Width = 52
        ' Twenty rows are created, one per soil layer.
        Grid.RowCount = 20
        ' Elevations, c0 and k keep three decimals, while N value, kh and E0 keep one, so for
        ' example 12 shows as 12.0.
        Call Grid.Set_KetaMoji(0, "#0.000", True)
        Call Grid.Set_KetaMoji(1, "#0.000", True)
        Call Grid.Set_KetaMoji(2, "#0.000", True)
        Call Grid.Set_KetaMoji(3, "#0.000", True)
        Call Grid.Set_KetaMoji(6, "#0.0", True)
        Call Grid.Set_KetaMoji(7, "#0.0", True)
        Call Grid.Set_KetaMoji(8, "#0.0", True)
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub
#End Region

#Region "グリッドの設定（他外力）"
    ''' <summary>
    ''' 集中荷重グリッド
    ''' 列 0:位置 1:荷重 2:クレーン 3:状態 4:水平力 5:モーメント 6:クレーン荷重の設定ボタン（ｸﾚｰﾝ の行だけ使える）
    ''' </summary>
    Private Sub Set_Grid_GPow(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Grid.AEC_LineMenuFlag = True
        ' Seven columns are created, then 2 and 3 become drop-downs and 6 a button labelled 設定.
        Call Grid.Set_GridofRowCount_TxtAll(7)
        Call Grid.Set_GridofCol_ComboBox(2, "───|ｸﾚｰﾝ")
        Call Grid.Set_GridofCol_ComboBox(3, "休止時|作業時")
        Call Grid.Set_GridofCol_Button(6, "設定")
        Set_Grid_Common(Grid)
        ' A height of 28 fits the two-line headers of columns 4 and 5.
        Grid.ColumnHeadersHeight = 28
        Grid.RowHeadersWidth = 30
        Grid.Columns(0).HeaderText = "位置(m)"
        Grid.Columns(1).HeaderText = "荷重(kN)"
        Grid.Columns(2).HeaderText = "クレーン"
        Grid.Columns(3).HeaderText = "状態"
        Grid.Columns(4).HeaderText = "水平力" & vbCrLf & "(kN)"
        Grid.Columns(5).HeaderText = "ﾓｰﾒﾝﾄ" & vbCrLf & "(kN･m)"
        Grid.Columns(6).HeaderText = "荷重"
        Grid.Columns(0).Width = 58
        Grid.Columns(1).Width = 58
        Grid.Columns(2).Width = 58
        Grid.Columns(3).Width = 58
        Grid.Columns(4).Width = 62
        Grid.Columns(5).Width = 66
        Grid.Columns(6).Width = 40
        Grid.Columns(2).ToolTipText = "クレーン荷重の場合は ｸﾚｰﾝ を選択します（荷重ボタンで設定）"
        Grid.Columns(6).ToolTipText = "クレーン荷重を設定します"
        ' A row's button can only be disabled once that row exists, so the loop below must follow
        ' this RowCount.
        Grid.RowCount = 20
        For i = 0 To Grid.RowCount - 1
            Grid.Set_DisableButtonEnabled(i, 6, False)
        Next i
        ' Only the numeric columns 0, 1, 4 and 5 get the three-decimal format.
        Call Grid.Set_KetaMoji(0, "##0.000", True)
        Call Grid.Set_KetaMoji(1, "##0.000", True)
        Call Grid.Set_KetaMoji(4, "##0.000", True)
        Call Grid.Set_KetaMoji(5, "##0.000", True)
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' 上載荷重グリッド　列 0:位置 1:荷重
    ''' </summary>
    Private Sub Set_Grid_GJKj(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Grid.AEC_LineMenuFlag = True
        ' Two columns are created, and both get three decimals over 20 rows. This grid has no
        ' help-message hookup, unlike its neighbours.
        Call Grid.Set_GridofRowCount_TxtAll(2)
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 30
        Grid.Columns(0).HeaderText = "位置(m)"
        Grid.Columns(1).HeaderText = "荷重(kN/m2)"
        Grid.Columns(0).Width = 68
        Grid.Columns(1).Width = 70
        Grid.RowCount = 20
        Call Grid.Set_KetaMoji(0, "##0.000", True)
        Call Grid.Set_KetaMoji(1, "##0.000", True)
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' 杭外力グリッド（杭に作用する分布荷重）
    ''' 列 0:上端の位置 1:上端の標高 2:上端の荷重 3:下端の位置 4:下端の標高 5:下端の荷重
    ''' 位置 = 直接入力 / 仮想地表面 / 上部工下端（si, sj = 0 / 1 / 2）
    ''' </summary>
    Private Sub Set_Grid_GPow_Pil(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Grid.AEC_LineMenuFlag = True
        Call Grid.Set_GridofRowCount_TxtAll(6)
        ' Both position drop-downs list their items in the same order as the codes 0, 1, 2 used by
        ' GPow_Pil_PosMoji.
        Call Grid.Set_GridofCol_ComboBox(0, "直接入力|仮想地表面|上部工下端")
        Call Grid.Set_GridofCol_ComboBox(3, "直接入力|仮想地表面|上部工下端")
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 30
        Grid.Columns(0).HeaderText = "上端位置"
        Grid.Columns(1).HeaderText = "標高(m)"
        Grid.Columns(2).HeaderText = "荷重(kN/m)"
        Grid.Columns(3).HeaderText = "下端位置"
        Grid.Columns(4).HeaderText = "標高(m)"
        Grid.Columns(5).HeaderText = "荷重(kN/m)"
        Grid.Columns(0).Width = 74
        Grid.Columns(1).Width = 62
        Grid.Columns(2).Width = 68
        Grid.Columns(3).Width = 74
        Grid.Columns(4).Width = 62
        Grid.Columns(5).Width = 68
        Grid.Columns(0).ToolTipText = "荷重上端の位置の指定方法を選択します"
        Grid.Columns(3).ToolTipText = "荷重下端の位置の指定方法を選択します"
        ' Ten rows are created, and Set_Grid_GPow_Pil_Data shows at most this many load entries.
        Grid.RowCount = 10
        ' Position columns 0 and 3 are drop-downs and get no number format.
        Call Grid.Set_KetaMoji(1, "##0.000", True)
        Call Grid.Set_KetaMoji(2, "##0.000", True)
        Call Grid.Set_KetaMoji(4, "##0.000", True)
        Call Grid.Set_KetaMoji(5, "##0.000", True)
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' 位置の指定（si/sj）の表示文字
    ''' </summary>
    Private Function GPow_Pil_PosMoji(ByVal sw As Integer) As String
        Select Case sw
            Case 1
                Return "仮想地表面"
            Case 2
                Return "上部工下端"
            ' Code 0 and any unknown code both show as 直接入力, so an unknown code read back through
            ' GPow_Pil_PosSW becomes 0.
            Case Else
                Return "直接入力"
        End Select
    End Function

    ''' <summary>
    ''' 位置の指定の文字から si/sj を返す（直接入力・空欄・その他は 0）
    ''' </summary>
    Private Function GPow_Pil_PosSW(ByVal Moji As Object) As Integer
        ' Moji is compared as text under late binding; an empty or Nothing cell matches neither
        ' name and yields 0.
        If Moji = "仮想地表面" Then Return 1
        If Moji = "上部工下端" Then Return 2
        Return 0
    End Function

    ''' <summary>
    ''' 杭外力グリッドに値をセットする。
    ''' Index 0：法線直角方向（KuHNum(7)/kuiNum(7)、GHT）　1：法線平行方向（KuHNum(8)/kuiNum(8)、GHH）
    ''' p：検討条件（GKNm）
    ''' </summary>
    Public Sub Set_Grid_GPow_Pil_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim i As Integer, j As Integer, n As Integer
        Dim GK As Kui_Gairyk_Data
        ' Index 0 reads slot 7 of KuHNum and kuiNum and Index 1 reads slot 8; these select the
        ' pile and its row whose loads are shown.
        Dim KHN As Integer = KuHNum(Index + 7)
        Dim KuN As Integer = kuiNum(Index + 7)

        ' n stays 0 unless every lookup below succeeds, and in that case the clearing loop empties
        ' the whole grid.
        n = 0
        ' Each bound is checked before the array is indexed. A negative number, a missing Pile or
        ' KRow array, or an index past the end therefore shows an empty grid instead of failing.
        If KHN >= 0 And KuN >= 0 And Not Pile Is Nothing Then
            If KHN <= Pile.Length - 1 Then
                If Not Pile(KHN).KRow Is Nothing Then
                    If KuN <= Pile(KHN).KRow.Length - 1 Then
                        If Index = 0 Then
                            GK = Pile(KHN).KRow(KuN).GHT.GK(p)
                        Else
                            GK = Pile(KHN).KRow(KuN).GHH.GK(p)
                        End If
                        ' np entries are shown, capped at the grid's rows: for example, np = 12
                        ' with the 10 rows from Set_Grid_GPow_Pil gives 10.
                        n = GK.np
                        If n > Grid.Rows.Count Then n = Grid.Rows.Count
                        For i = 0 To n - 1
                            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                            Grid.Rows(i).Cells(0).Value = GPow_Pil_PosMoji(GK.si(i))
                            Grid.Rows(i).Cells(1).Value = Format(GK.xi(i), "##0.000")
                            Grid.Rows(i).Cells(2).Value = Format(GK.qi(i), "##0.000")
                            Grid.Rows(i).Cells(3).Value = GPow_Pil_PosMoji(GK.sj(i))
                            Grid.Rows(i).Cells(4).Value = Format(GK.xj(i), "##0.000")
                            Grid.Rows(i).Cells(5).Value = Format(GK.qj(i), "##0.000")
                        Next i
                    End If
                End If
            End If
        End If
        ' 使わない行は空欄
        For i = n To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Value = Nothing
            Next j
        Next i
        ' AEC_RowCount and the edit-data call run only after all cells are written, and selection
        ' is cleared last.
        Grid.AEC_RowCount = n
        Grid.Set_GridofCellEditData()
        Grid.ClearSelection()
    End Sub

    ''' <summary>
    ''' 杭外力グリッドの値を杭データへ戻す。位置の指定と上端荷重が入っている先頭からの行を数える。
    ''' </summary>
    Public Sub Get_Grid_GPow_Pil_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim i As Integer, n As Integer = 0
        Dim KHN As Integer = KuHNum(Index + 7)
        Dim KuN As Integer = kuiNum(Index + 7)

        ' EndEdit commits a cell still in edit mode, so its text is included in the count and the
        ' values below.
        Call Grid.EndEdit()
        ' Only the unbroken run of rows from the top where position and upper load are both filled
        ' is counted. For example, if rows 1 and 2 are filled, row 3 is blank and row 4 is filled,
        ' n = 2 and row 4 is not stored.
        For i = 0 To Grid.Rows.Count - 1
            ' A Nothing cell compares equal to "" under late binding, so empty cells end the run.
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(2).Value <> "" Then
                n = n + 1
            Else
                Exit For
            End If
        Next i

        ' 杭が決まっていない（番号が負、配列が無い）ときは何も格納しない
        If KHN < 0 Or KuN < 0 Or Pile Is Nothing Then Exit Sub
        If KHN > Pile.Length - 1 Then Exit Sub
        If Pile(KHN).KRow Is Nothing Then Exit Sub
        If KuN > Pile(KHN).KRow.Length - 1 Then Exit Sub

        If Index = 0 Then
            With Pile(KHN).KRow(KuN).GHT.GK(p)
                ' n is capped at the length of xi, which the loop writes along with the other five
                ' arrays.
                If n > .xi.Length Then n = .xi.Length
                ' np is stored before the arrays. Array entries beyond n keep their old values but
                ' are no longer counted.
                .np = n
                For i = 0 To n - 1
                    .si(i) = GPow_Pil_PosSW(Grid.Rows(i).Cells(0).Value)
                    ' Val parses the leading number of the text and gives 0 for empty or
                    ' non-numeric text, so for example "3.5m" becomes 3.5.
                    .xi(i) = Val(Grid.Rows(i).Cells(1).Value)
                    .qi(i) = Val(Grid.Rows(i).Cells(2).Value)
                    .sj(i) = GPow_Pil_PosSW(Grid.Rows(i).Cells(3).Value)
                    .xj(i) = Val(Grid.Rows(i).Cells(4).Value)
                    .qj(i) = Val(Grid.Rows(i).Cells(5).Value)
                Next i
            End With
        Else
            ' This stores the values the same way as above, but into GHH, for any Index other than
            ' 0.
            With Pile(KHN).KRow(KuN).GHH.GK(p)
                If n > .xi.Length Then n = .xi.Length
                .np = n
                For i = 0 To n - 1
                    .si(i) = GPow_Pil_PosSW(Grid.Rows(i).Cells(0).Value)
                    .xi(i) = Val(Grid.Rows(i).Cells(1).Value)
                    .qi(i) = Val(Grid.Rows(i).Cells(2).Value)
                    .sj(i) = GPow_Pil_PosSW(Grid.Rows(i).Cells(3).Value)
                    .xj(i) = Val(Grid.Rows(i).Cells(4).Value)
                    .qj(i) = Val(Grid.Rows(i).Cells(5).Value)
                Next i
            End With
        End If
    End Sub
#End Region

#Region "グリッドの設定（計算条件）"
    ''' <summary>
    ''' 支持力グリッド（行 0～9、列 = 法線直角方向の杭列 1～20）。
    ''' どの行を見せるかは打設工法に応じて 4 引数の Set_Grid_KuiSeko が決める。
    ''' </summary>
    Private Sub Set_Grid_KuiSeko(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        ' Twenty columns are created, one per pile row, and the wide 231 row header holds the long
        ' item labels.
        Call Grid.Set_GridofRowCount_TxtAll(20)
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 231
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).HeaderText = CStr(i + 1) & "列目"
            Grid.Columns(i).Width = 60
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next i
        ' Ten rows are created, grouped by pile-driving method as the comments below show; the
        ' rows for every method are created here.
        Grid.RowCount = 10
        ' 打込鋼管（打撃・バイブロ）
        Grid.Rows(0).HeaderCell.Value = "杭先端位置のN値 N1"
        Grid.Rows(1).HeaderCell.Value = "杭先端から上方4Dの平均N値 N2"
        Grid.Rows(2).HeaderCell.Value = "杭先端の閉塞効率"
        ' 中掘鋼管（最終打撃方式）
        Grid.Rows(3).HeaderCell.Value = "杭先端の閉塞効率"
        Grid.Rows(4).HeaderCell.Value = "杭先端のN値"
        ' 中掘鋼管（セメントミルク噴出撹拌方式）
        Grid.Rows(5).HeaderCell.Value = "杭先端のN値（先端砂層）"
        Grid.Rows(6).HeaderCell.Value = "杭先端のN値（先端砂礫層）"
        ' 中掘鋼管（コンクリート打設方式：硬質粘性土層）
        Grid.Rows(7).HeaderCell.Value = "一軸圧縮強度 qu (N/mm2)"
        ' 埋込み杭
        Grid.Rows(8).HeaderCell.Value = "先端支持力の係数"
        Grid.Rows(9).HeaderCell.Value = "杭先端のN値"
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
        Next i
        Grid.AEC_EnterFlg = True
        ' The overload that chooses the visible rows runs last, once all ten rows and headers
        ' exist. It uses the stored methods SekoHoHo and NakaHoHo and the checked state of
        ' Opt_gm0727.
        Call Set_Grid_KuiSeko(Grid, Include.Blgdata.Cal.SekoHoHo, Include.Blgdata.Cal.NakaHoHo, Opt_gm0727.Checked)
    End Sub

    ''' <summary>
    ''' 杭頭部グリッド（行 0～14、列 = 法線直角方向の杭列 1～20）。表示のみ（ダブルクリックで frmKuiSun）。
    ''' </summary>
    Private Sub Set_Grid_KuiTob(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer, j As Integer
        Call Grid.Set_GridofRowCount_TxtAll(20)
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 230
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' ChrW(12288) is the full-width ideographic space, appended after the corner header text.
        Grid.TopLeftHeaderCell.Value = "法線直角方向" & ChrW(12288)
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).HeaderText = CStr(i + 1) & "列目"
            Grid.Columns(i).Width = 60
            Grid.Columns(i).ReadOnly = True
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next i
        ' Fifteen item rows are created, and each cell is locked in the loop below, as in
        ' Set_Grid_KuiList.
        Grid.RowCount = 15
        Grid.Rows(0).HeaderCell.Value = "埋込長 (m)"
        Grid.Rows(1).HeaderCell.Value = "押し込み有効厚 (m)"
        Grid.Rows(2).HeaderCell.Value = "引き抜き有効厚 (m)"
        Grid.Rows(3).HeaderCell.Value = "押し込み鉄筋比"
        Grid.Rows(4).HeaderCell.Value = "引き抜き鉄筋比"
        Grid.Rows(5).HeaderCell.Value = "鉄筋比"
        Grid.Rows(6).HeaderCell.Value = "有効高さ (m)"
        Grid.Rows(7).HeaderCell.Value = "せん断抵抗面積 (m2)"
        Grid.Rows(8).HeaderCell.Value = "法線平行方向有効縁端距離 水平力+ (m)"
        Grid.Rows(9).HeaderCell.Value = "法線平行方向有効縁端距離 水平力- (m)"
        Grid.Rows(10).HeaderCell.Value = "法線直角方向有効縁端距離 水平力+ (m)"
        Grid.Rows(11).HeaderCell.Value = "法線直角方向有効縁端距離 水平力- (m)"
        Grid.Rows(12).HeaderCell.Value = "縦リブ 枚数 (個)"
        Grid.Rows(13).HeaderCell.Value = "縦リブ プレート長 (mm)"
        Grid.Rows(14).HeaderCell.Value = "縦リブ プレート幅 (mm)"
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
            For j = 0 To Grid.ColumnCount - 1
                Grid.Rows(i).Cells(j).ReadOnly = True
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' 計算条件グリッド（行 0:法線平行方向1 1:法線平行方向2 2:法線直角方向1 3:法線直角方向2）
    ''' 列 0:上部工の検討 1:杭数の指定（画像）2:杭数ボタン 3:設計震度の求め方 4:設計震度 5:算定ボタン
    ''' 列 6～10 は表示しない（Set_Grid_CalJoken_Data）
    ''' </summary>
    Private Sub Set_Grid_CalJoken(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        ' Eleven columns are created and then typed: drop-downs at 0, 3 and 6, an image at 1, and
        ' buttons at 2 and 5.
        Call Grid.Set_GridofRowCount_TxtAll(11)
        Call Grid.Set_GridofCol_ComboBox(0, "上部工を杭列毎に分担して検討|上部工全体で検討")
        Call Grid.Set_GridofCol_Image(1)
        Call Grid.Set_GridofCol_Button(2, "杭数")
        Call Grid.Set_GridofCol_ComboBox(3, "直接入力|加速度応答スペクトルより計算")
        Call Grid.Set_GridofCol_Button(5, "算定")
        Call Grid.Set_GridofCol_ComboBox(6, "直接入力|係数より計算")
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 28
        Grid.RowHeadersWidth = 100
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.Columns(0).HeaderText = "上部工の検討"
        Grid.Columns(1).HeaderText = "杭数" & vbCrLf & "指定"
        Grid.Columns(2).HeaderText = "杭数"
        Grid.Columns(3).HeaderText = "設計震度の算定"
        Grid.Columns(4).HeaderText = "設計震度"
        Grid.Columns(5).HeaderText = "算定"
        Grid.Columns(6).HeaderText = "設計震度の算定"
        Grid.Columns(7).HeaderText = "設計震度"
        Grid.Columns(8).HeaderText = "係数1"
        Grid.Columns(9).HeaderText = "係数2"
        Grid.Columns(10).HeaderText = "係数3"
        Grid.Columns(0).Width = 185
        Grid.Columns(1).Width = 35
        Grid.Columns(2).Width = 45
        Grid.Columns(3).Width = 190
        Grid.Columns(4).Width = 60
        Grid.Columns(5).Width = 45
        For i = 6 To 10
            Grid.Columns(i).Width = 60
            Grid.Columns(i).Visible = False
        Next i
        Grid.Columns(0).ToolTipText = "上部工の荷重の考え方を選択します"
        Grid.Columns(1).ToolTipText = "計算に用いる杭本数を指定する場合にチェックします"
        Grid.Columns(2).ToolTipText = "計算に用いる杭本数を設定します"
        Grid.Columns(3).ToolTipText = "設計震度の求め方を選択します"
        Grid.Columns(4).ToolTipText = "設計震度を入力します"
        Grid.Columns(5).ToolTipText = "設計震度を算定します"
        ' Column 2 is the 杭数 button column and is made read-only.
        Grid.Columns(2).ReadOnly = True
        Grid.RowCount = 4
        Grid.Rows(0).HeaderCell.Value = "法線平行方向1"
        Grid.Rows(1).HeaderCell.Value = "法線平行方向2"
        Grid.Rows(2).HeaderCell.Value = "法線直角方向1"
        Grid.Rows(3).HeaderCell.Value = "法線直角方向2"
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 20
            ' Both button columns start disabled in all four rows, which needs the rows created by
            ' RowCount = 4 just above.
            Grid.Set_DisableButtonEnabled(i, 2, False)
            Grid.Set_DisableButtonEnabled(i, 5, False)
        Next i
        ' Columns 4 and 7, the two design seismic coefficient columns, show three decimals.
        Call Grid.Set_KetaMoji(4, "#0.000", True)
        Call Grid.Set_KetaMoji(7, "#0.000", True)
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
    End Sub

    ''' <summary>
    ''' 検討条件名称グリッド（行 = 検討条件 7種、列 0:法線平行方向1 1:法線平行方向2 2:法線直角方向1 3:法線直角方向2）
    ''' 行 0/1/3 の見出しは設計法で変わる（Set_Grid_CaseName_Data）
    ''' </summary>
    Private Sub Set_Grid_CaseName(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Call Grid.Set_GridofRowCount_TxtAll(4)
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 200
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(0).HeaderText = "法線平行方向1"
        Grid.Columns(1).HeaderText = "法線平行方向2"
        Grid.Columns(2).HeaderText = "法線直角方向1"
        Grid.Columns(3).HeaderText = "法線直角方向2"
        For i = 0 To Grid.ColumnCount - 1
            ' Four columns of 134 each make 536 in all beside the 200-wide row header.
            Grid.Columns(i).Width = 134
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Next i
        ' Seven rows are created, one per design case. Their headers are right-aligned, and the
        ' leading full-width spaces are part of the text.
        Grid.RowCount = 7
        Grid.Rows(0).HeaderCell.Value = "　　　　　　　　　　　　 常時"
        Grid.Rows(1).HeaderCell.Value = "　　　　　　　　　　　 地震時"
        Grid.Rows(2).HeaderCell.Value = "　　　　　　　 クレーン設置時"
        Grid.Rows(3).HeaderCell.Value = "　　　 クレーン設置時(地震時)"
        Grid.Rows(4).HeaderCell.Value = "　　　　　　　　　　　 牽引時"
        Grid.Rows(5).HeaderCell.Value = "　　　　　　　　　　　 接岸時"
        Grid.Rows(6).HeaderCell.Value = "　　　　　　　　　　　 暴風時"
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
        Next i
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' 部分係数名称グリッド（行 = 検討条件 3種、1列）
    ''' </summary>
    Private Sub Set_Grid_BKS_Name(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Call Grid.Set_GridofRowCount_TxtAll(1)
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 300
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(0).HeaderText = "部分係数の名称"
        ' One 420-wide column sits beside a 300-wide row header that holds the long case names.
        Grid.Columns(0).Width = 420
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.RowCount = 3
        Grid.Rows(0).HeaderCell.Value = "船舶の作用による変動状態及びクレーン作業時"
        Grid.Rows(1).HeaderCell.Value = "レベル1地震動による変動状態"
        Grid.Rows(2).HeaderCell.Value = "暴風時の作用による変動状態"
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
        Next i
        Grid.AEC_EnterFlg = True
    End Sub
#End Region

#Region "タブの選択位置"
    ''' <summary>
    ''' 表示しているタブ（Tab_C00n）とページ（Tab_Pnnn）から、杭配置位置・検討模式図の窓が使う
    ''' Draw_BK.Sel_TabC_Index（入力画面の番号、該当なしは -1）と Sel_TabP_Index（杭列を選ぶページの番号）を決める。
    ''' 杭寸法：杭寸法 0 / 補強 1 / 腐食 2、他外力：杭外力－法線直角方向 0 / 法線平行方向 1、
    ''' 計算条件：支持力 0 / 杭頭部 1。それ以外のページは名前の末尾の数字。
    ''' </summary>
    Public Sub Get_Tab_Index_Data(ByVal TabName As String, ByVal PageName As String)
        Dim C As Integer, P As Integer

        ' The tab name must start with Tab_C and continue with a number, so for example Tab_C05
        ' gives C = 5. Any other name sets -1 and page 0 and stops.
        If Mid(TabName, 1, 5) <> "Tab_C" Or Not IsNumeric(Mid(TabName, 6)) Then
            Draw_BK.Sel_TabC_Index = -1
            Draw_BK.Sel_TabP_Index = 0
            Exit Sub
        End If
        C = CInt(Mid(TabName, 6))
        ' By default, the page index is the last character of the page name, so for example
        ' Tab_P503 gives 3; a non-digit last character gives 0 through Val.
        P = CInt(Val(Mid(PageName, Len(PageName), 1)))
        ' Tabs 5 and 7 map only two named pages each, to 0 and 1. Any other page of those tabs
        ' becomes -1, so for example Tab_P501 gives -1, not 1.
        Select Case C
            Case 5
                Select Case PageName
                    Case "Tab_P504" : P = 0
                    Case "Tab_P505" : P = 1
                    Case Else : P = -1
                End Select
            Case 7
                Select Case PageName
                    Case "Tab_P701" : P = 0
                    Case "Tab_P702" : P = 1
                    Case Else : P = -1
                End Select
        End Select
        ' Both results are stored only when the tab name is valid.
        Draw_BK.Sel_TabC_Index = C
        Draw_BK.Sel_TabP_Index = P
    End Sub
#End Region

End Class
