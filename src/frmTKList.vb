' Edits one moving-load data set for the entry chosen by TK_nsw, TK_Joken and TK_Index, and can
' run the influence-line calculation for it. The Load handler copies that entry from Blgdata into
' TK, fills the text boxes, combos and GridofTKLst through Set_TK_Data, and draws the
' load-position diagram in picture 0. Get_TK_Data reads the controls back into TK before any save,
' calculation or OK. The calculation saves files and runs three programs in turn on a
' ProgressDialog worker, then rereads the influence-line files and refills the grids on the UI
' thread. Throughout, the shared SW_ETK flag decides whether the second tab, the two result grids
' and picture 1 show influence data. OK copies TK back into the Blgdata entry and writes two
' result cells into frmMain.
Imports System.IO
Public Class frmTKList
    ''' <summary>
    ''' Index 0 of both arrays is the load-position and pattern picture (Draw_TK_H, Draw_ETK_Ptn,
    ''' Draw_EKS_Ptn). Index 1 is the influence-line picture (Draw_ETK, ETK_Disp). Each Pic_bm entry
    ''' draws into the Bitmap held by the matching picture box.
    ''' </summary>
    Dim Pic_gm() As PictureBox, Pic_bm() As Graphics  'フォームのPictureBoxオブジェクトと描画用イメージのバッファ
    ''' <summary>
    ''' Holds Txt_gm003 to Txt_gm006, the result boxes filled from eTK(0) and eTK(1); the
    ''' constructor disables them so they only display values.
    ''' </summary>
    Dim Txt_gm() As TextBox
    ''' <summary>
    ''' Row chosen in GridofTKPos00; Set_Grid_ETK_Data lists the details of this action position
    ''' only while TGyo is below the position count, otherwise it blanks the grid.
    ''' </summary>
    Public TGyo As Integer
    ''' <summary>
    ''' Row chosen in GridofTKData00, or -1 when none is chosen or the grid has lost focus.
    ''' </summary>
    Public PGyo As Integer
    '*******************************************************************************
    '                       (1)初期処理(コンストラクタ)
    '*******************************************************************************
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        TGyo = 0
        ' Starts with the selection flag off; the CellEnter handlers of both result grids set it
        ' to 1 and their Leave handlers reset it.
        Draw_EK.SW_ETK_Sel = 0
        'データ設定
        Call TK.Init(100)
        'ピクチャボックス初期化
        ReDim Pic_bm(1), Pic_gm(1)
        Pic_gm(0) = Me.Pic_gm00
        Pic_gm(1) = Me.Pic_gm01
        Dim I As Integer
        For I = 0 To Pic_gm.Length - 1
            Pic_gm(I).Image = New System.Drawing.Bitmap(Pic_gm(I).ClientRectangle.Width, Pic_gm(I).ClientRectangle.Height)
            Pic_bm(I) = Graphics.FromImage(Pic_gm(I).Image)
        Next I

        '荷重作用位置リスト
        Call Set_Grid_TKPs(Me.GridofTKPos00)
        '荷重データ設定リスト
        Call Set_Grid_ETK(Me.GridofTKData00)
        '杭考慮を表示しない（グレーアウト）
        Me.Panel4.Visible = False
        ' Must run before Set_TK_Data, because that assigns SelectedIndex from TK.sw_TK_Ptn and
        ' TK.sw_EK_Ptn and the combos are empty until filled here.
        Call Set_Cmb()

        '荷重諸元リストの設定
        Call Set_Grid_TKLst_Hr(Me.GridofTKLst)
        'ラジオボタン初期化
        Me.Opt_gm000.Checked = True
        ' When the checked state changes, these raise the CheckedChanged handlers, which set VH
        ' and SF to 0 and refill both result grids.
        Me.Opt_gm002.Checked = True
        'テキストボックスの初期化
        ReDim Txt_gm(3)
        I = 0
        Txt_gm(I) = Me.Txt_gm003
        I += 1
        Txt_gm(I) = Me.Txt_gm004
        I += 1
        Txt_gm(I) = Me.Txt_gm005
        I += 1
        Txt_gm(I) = Me.Txt_gm006
        I += 1
        For I = 0 To Txt_gm.Length - 1
            Txt_gm(I).Enabled = False
        Next I
    End Sub
    '*******************************************************************************
    '                      (2)イベント処理(フォーム)
    '*******************************************************************************
    Private Sub frmTKList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim I As Integer
        Dim tnum As Integer

        ' Both row pointers are reset on every load, so the result grid starts at the first action
        ' position with no data row chosen.
        TGyo = 0
        PGyo = -1
        '表示タブクリア
        tnum = Tab_C000.TabPages.Count - 1
        For I = 0 To tnum
            Tab_C000.TabPages.RemoveAt(0)
        Next
        'タブ追加
        Tab_C000.TabPages.Add(Tab_gm00)
        'クレーン番号、ケース別、荷重条件別の荷重データセットをtkにコピー 
        Call TK.Copy(Blgdata.GPw.Sh_Kju(TK_nsw, TK_Joken).TK(TK_Index))
        'パラメータファイル作成
        Call Run_PirFileCreate(1, 1)
        'グリッド　データ設定 （荷重諸元）
        Call Set_TK_Data()
        'クレーン 移動荷重作用位置図の描画（グリッド再表示）
        Call Draw_TK_H(1, Pic_bm(0), Pic_gm(0), GridofTKLst, Txt_gm000)
        '影響線データの描画
        Call Pic_bm(1).Clear(Color.Black)
        ' Read_ELF_S_Data returns 0 on success and 1 on any read error; the second tab and the
        ' result values are shown only when the two results add up to 0.
        If Read_File_Cs_Ek() + Read_ELF_S_Data() = 0 Then
            Tab_C000.TabPages.Add(Tab_gm01)
            Call Draw_ETK(Pic_gm(1))
            SW_ETK = 1
            For I = 0 To 1
                ' With I = 0 the loop writes boxes 0 and 1, with I = 1 boxes 2 and 3. Txt_gm003
                ' and Txt_gm005 get eTK(0), and Txt_gm004 and Txt_gm006 get eTK(1), the same
                ' layout Btn_Cal_Click uses.
                Txt_gm(I * 2 + 0).Text = Format(eTK(0), "###0.000")
                Txt_gm(I * 2 + 1).Text = Format(eTK(1), "###0.000")
            Next
        Else
            ' The result boxes are emptied, so OK would then write Format(Val(""), ...) = "0.000"
            ' into frmMain's grid.
            SW_ETK = 0
            For I = 0 To Txt_gm.Length - 1
                Txt_gm(I).Text = ""
            Next
        End If
        If EKNCALFLG = 0 Then
            Gpb_gm010.Visible = False
        End If
        'グリッド　データ設定 （データ）
        Tab_C000.SelectedIndex = 0
        ' The grids are filled with the SW_ETK value decided above; when it is 0 both are left
        ' blank.
        Call Set_Grid_TKPs_Data(GridofTKPos00, SW_ETK)
        Call Set_Grid_ETK_Data(GridofTKData00, SW_ETK)

        ' Refresh repaints now and Invalidate queues a repaint; Pic_gm_Paint draws the influence
        ' lines only when SW_ETK is nonzero.
        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()
    End Sub
    '*******************************************************************************
    '                      (3)ユーティリティ処理(private Sub)
    '*******************************************************************************
    '荷重諸元のグリッドの設定
    Private Sub Set_Grid_TKLst_Hr(Grid As GARDENIA_GRID)
        Dim I, gr, gh As Integer

        ' The row count is fixed at 50, so Set_Grid_TKLst_Hr_Data needs TK.Ns to be no more than
        ' 50 rows.
        Call Grid.Set_GridofRowCount_TxtAll(3)  '3列×50行のテキストボックス型
        Grid.RowCount = 50

        'デフォルト設定
        For I = 0 To Grid.ColumnCount - 1
            Grid.Columns(I).Width = 60
        Next
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 16
        Next
        '固有設定
        Grid.BorderStyle = BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.StandardTab = True
        Grid.ColumnHeadersHeight = 32   '2行に項目名記入
        Grid.TopLeftHeaderCell.Value = "No"
        Grid.Columns(0).HeaderText = "作用位置(m)"
        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Columns(1).HeaderText = "鉛直力(kN)"
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Columns(2).HeaderText = "水平力(kN)"
        Grid.Set_KetaMoji(2, "#0.000", True)
        '幅寸法設定 行ヘッダ＋表示列幅算出
        Grid.RowHeadersWidth = 30
        gr = Grid.RowHeadersWidth
        For I = 0 To Grid.ColumnCount - 1
            If Grid.Columns(I).Visible = True Then gr += Grid.Columns(I).Width
        Next
        '表示行数(9行)＋1行は列ヘッダ高さ算出
        gh = Grid.ColumnHeadersHeight
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 16
        Next
        For I = 0 To 8
            gh += Grid.Rows(I).Height
        Next
        'グリッド幅設定とポップアップメニューの設定
        gr += 17 '表示列幅＋スクロールバー幅
        Grid.GARDENIA_LineMenuFlag = True
        'グリッドサイズ寸法設定
        Grid.Width = gr + 0
        Grid.Height = gh + 0
        ' Making cell (0,0) current and then clearing the cell and row selection leaves the grid
        ' with a current cell but nothing highlighted.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        'ポップアップメニューの設定
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_EnterFlg = True
    End Sub
    '　クレーン 移動荷重作用位置図のデータ入力（グリッド再表示）
    Private Sub Set_Grid_TKLst_Hr_Data(Grid As GARDENIA_GRID)
        Dim I As Integer
        ' Rows 0 to Ns-1 get a 1-based number and three values at three decimals; every later row
        ' is blanked so values from an earlier data set do not remain.
        For I = 0 To TK.Ns - 1
            Grid.Rows(I).HeaderCell.Value = CStr(I + 1)
            Grid.Rows(I).Cells(0).Value = Format(TK.DDx(I), "##0.000")
            Grid.Rows(I).Cells(1).Value = Format(TK.Dpv(I), "##0.000")
            Grid.Rows(I).Cells(2).Value = Format(TK.Dph(I), "##0.000")
        Next
        For I = TK.Ns To Grid.Rows.Count - 1
            Grid.Rows(I).HeaderCell.Value = ""
            Grid.Rows(I).Cells(0).Value = ""
            Grid.Rows(I).Cells(1).Value = ""
            Grid.Rows(I).Cells(2).Value = ""
        Next
        Grid.GARDENIA_RowCount = TK.Ns
    End Sub
    '　クレーン 移動荷重作用位置図のデータ（グリッド再表示）
    Private Sub Get_Grid_TKLst_Hr_Data(Grid As GARDENIA_GRID)
        Dim I As Integer
        ' Reads rows in order until the first row whose position cell is blank, and anything after
        ' that row is ignored. For example, rows 0 to 2 filled and row 3 blank gives TK.Ns = 3. If
        ' no row is blank, Ns becomes the grid's row count.
        For I = 0 To Grid.Rows.Count - 1
            If Grid.Rows(I).Cells(0).Value = "" Then Exit For
            ' Val keeps only the leading number in the text, so non-numeric input becomes 0 rather
            ' than raising an error.
            TK.DDx(I) = Val(Grid.Rows(I).Cells(0).Value)
            TK.Dpv(I) = Val(Grid.Rows(I).Cells(1).Value)
            TK.Dph(I) = Val(Grid.Rows(I).Cells(2).Value)
        Next
        TK.Ns = I
    End Sub
    '　荷重作用位置リストの設定とデータコーピー
    Private Sub Set_Grid_TKPs(Grid As GARDENIA_GRID)
        Dim I, gr, gh As Integer

        ' One text column of action positions and 50 rows; the width is 60 + 80 + 17 = 157 and the
        ' height is the column header plus eight rows of 16.
        Call Grid.Set_GridofRowCount_TxtAll(1)  'int型、テキストボックス型
        Grid.RowCount = 50

        'デフォルト設定
        For I = 0 To Grid.ColumnCount - 1
            Grid.Columns(I).Width = 60
        Next
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 16
        Next
        '固有設定
        Grid.BorderStyle = BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.StandardTab = True
        Grid.TopLeftHeaderCell.Value = "作用数"
        Grid.Columns(0).HeaderText = "作用位置(m)"
        Grid.RowHeadersWidth = 60
        Grid.Columns(0).Width = 80
        '幅寸法設定 行ヘッダ＋表示列幅算出
        gr = Grid.RowHeadersWidth
        For I = 0 To Grid.ColumnCount - 1
            If Grid.Columns(I).Visible = True Then gr += Grid.Columns(I).Width
        Next
        '表示行数(8行)＋1行は列ヘッダ高さ算出
        gh = Grid.ColumnHeadersHeight
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 16
        Next
        For I = 0 To 7
            gh += Grid.Rows(I).Height
        Next
        'グリッド幅設定とポップアップメニューの設定
        gr += 17 '表示列幅＋スクロールバー幅
        Grid.GARDENIA_LineMenuFlag = True
        'グリッドサイズ寸法設定
        Grid.Width = gr + 0
        Grid.Height = gh + 0
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        'ポップアップメニューの設定
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_EnterFlg = True
    End Sub
    Private Sub Set_Grid_TKPs_Data(Grid As GARDENIA_GRID, sw As Integer)
        Dim I, L As Integer
        Dim dp As Double

        ' With sw = 0 (no influence data) the count is 0, so every row is blanked. Otherwise the
        ' count of action positions comes from eTK for the current VH and SF.
        If sw = 0 Then
            L = 0
        Else
            L = eTK.tkpNp(VH, SF, 0, 1)
        End If
        For I = 0 To L - 1
            dp = eTK.TkpQp(VH, SF, 0, I, 1)    '作用位置
            Grid.Rows(I).HeaderCell.Value = Format(I + 1, "#0")   '作用- 1
            Grid.Rows(I).Cells(0).Value = Format(dp, "##0.000")   '作用位置
        Next
        For I = L To Grid.RowCount - 1
            Grid.Rows(I).HeaderCell.Value = ""
            Grid.Rows(I).Cells(0).Value = ""
        Next
        ' The whole column is made read-only on every fill because the positions come from
        ' calculation results and are not edited here.
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Cells(0).ReadOnly = True
        Next
    End Sub
    '荷重データ設定リストの設定
    Private Sub Set_Grid_ETK(Grid As GARDENIA_GRID)
        Dim I, gr, gh As Integer

        ' Four text columns are created; the width is 60 + 80 + 3 × 60 + 17 = 317, and the height
        ' is the column header plus eight rows.
        Call Grid.Set_GridofRowCount_TxtAll(4)  'int型、テキストボックス型
        Grid.RowCount = 50

        'デフォルト設定
        For I = 0 To Grid.ColumnCount - 1
            Grid.Columns(I).Width = 60
        Next
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 16
        Next
        '固有設定
        Grid.BorderStyle = BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Grid.StandardTab = True
        Grid.TopLeftHeaderCell.Value = "作用数"
        Grid.Columns(0).HeaderText = "作用位置"
        Grid.Columns(1).HeaderText = "影響線"
        Grid.Columns(2).HeaderText = "P (kN)"
        Grid.Columns(3).HeaderText = "E×P(kN)"
        Grid.RowHeadersWidth = 60
        Grid.Columns(0).Width = 80
        '幅寸法設定 行ヘッダ＋表示列幅算出
        gr = Grid.RowHeadersWidth
        For I = 0 To Grid.ColumnCount - 1
            If Grid.Columns(I).Visible = True Then gr += Grid.Columns(I).Width
        Next
        '表示行数(8行)＋1行は列ヘッダ高さ算出
        gh = Grid.ColumnHeadersHeight
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 16
        Next
        For I = 0 To 7
            gh += Grid.Rows(I).Height
        Next
        'グリッド幅設定とポップアップメニューの設定
        gr += 17 '表示列幅＋スクロールバー幅
        Grid.GARDENIA_LineMenuFlag = True
        'グリッドサイズ寸法設定
        Grid.Width = gr + 0
        Grid.Height = gh + 0
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
        'ポップアップメニューの設定
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_EnterFlg = True
    End Sub
    Private Sub Set_Grid_ETK_Data(Grid As GARDENIA_GRID, sw As Integer)
        Dim I, J, L As Integer
        Dim ndp As Integer
        Dim dp, dp1 As Double
        Dim ekv As Double, ptk As Double

        ' L first holds the number of action positions for VH and SF, or 0 without data; TGyo must
        ' be below it for any rows to be listed.
        If sw = 0 Then
            L = 0
        Else
            L = eTK.tkpNp(VH, SF, 0, 1)
        End If

        If TGyo < L Then
            ndp = eTK.TkpNt(VH, SF, 0, TGyo, 1)
            ' L is reused here for the value of TkpRp at the chosen position. It selects the first
            ' index of thDpp as VH + 2 × L; for example, VH = 1 and L = 1 read thDpp(3, I).
            L = eTK.TkpRp(VH, SF, 0, TGyo, 1)
            For I = 0 To ndp - 1
                dp1 = eTK.TkpDxx(VH, SF, 0, TGyo, I, 1)   '作用位置
                dp = eTK.TkpDdx(VH, SF, 0, TGyo, I, 1)
                ekv = eTK.thDpp(VH + 2 * L, I)              '影響線データの内挿値
                ptk = eTK.TkpDpp(VH, SF, 0, TGyo, I, 1)  '荷重（P)	
                Grid.Rows(I).HeaderCell.Value = Format(I + 1, "#0")   '作用- 1
                Grid.Rows(I).Cells(0).Value = Format(dp1, "##0.000")   '作用位置
                ' Column 1 gets TkpDdx at six decimals, column 2 the thDpp value, and column 3
                ' TkpDpp, each taken for the I-th load at position TGyo.
                Grid.Rows(I).Cells(1).Value = Format(dp, "##0.000000")
                Grid.Rows(I).Cells(2).Value = Format(ekv, "##0.000")
                Grid.Rows(I).Cells(3).Value = Format(ptk, "##0.000")
            Next
            For I = ndp To Grid.RowCount - 1
                Grid.Rows(I).HeaderCell.Value = ""
                Grid.Rows(I).Cells(0).Value = ""    '作用位置
                Grid.Rows(I).Cells(1).Value = ""
                Grid.Rows(I).Cells(2).Value = ""
                Grid.Rows(I).Cells(3).Value = ""
            Next
        Else
            ' Reached when there is no data or TGyo is past the last position (for example, sw = 0
            ' gives L = 0, so TGyo = 0 fails the test), and the grid is blanked completely.
            For I = 0 To Grid.RowCount - 1
                Grid.Rows(I).HeaderCell.Value = ""
                Grid.Rows(I).Cells(0).Value = ""    '作用位置
                Grid.Rows(I).Cells(1).Value = ""
                Grid.Rows(I).Cells(2).Value = ""
                Grid.Rows(I).Cells(3).Value = ""
            Next
        End If
        ' Every cell is locked after each fill, because the whole grid shows calculated values
        ' only.
        For I = 0 To Grid.Rows.Count - 1
            For J = 0 To Grid.ColumnCount - 1
                Grid.Rows(I).Cells(J).ReadOnly = True
            Next
        Next
    End Sub
    ''' <summary>
    ''' The item order defines the stored indexes: Cmb_gm000 has two entries kept in TK.sw_TK_Ptn,
    ''' and Cmb_gm001 has four kept in TK.sw_EK_Ptn.
    ''' </summary>
    Private Sub Set_Cmb()
        Me.Cmb_gm000.Items.Clear()
        Me.Cmb_gm000.Items.Add("パターン１")
        Me.Cmb_gm000.Items.Add("パターン２")
        Me.Cmb_gm001.Items.Clear()
        Me.Cmb_gm001.Items.Add("パターン１")
        Me.Cmb_gm001.Items.Add("パターン２")
        Me.Cmb_gm001.Items.Add("パターン３")
        Me.Cmb_gm001.Items.Add("パターン４")
    End Sub
    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        ' wkH maps TK_nsw 0, 1, 2, 3 to the file digits 2, 0, 3, 1; Read_ELF_S_Data and
        ' ProgressDialog_DoWork use the same table.
        Dim wkH As Integer() = {2, 0, 3, 1}    '上下流の並び方向
        Dim tp As String = "cs_ek"
        tp = tp + CStr(wkH(TK_nsw))
        ' Index and condition are padded to two digits. For example, TK_nsw = 1, TK_Index = 3 and
        ' TK_Joken = 12 give "cs_ek" + "0" + "03" + "12" + ".csw" = "cs_ek00312.csw".
        If TK_Index < 10 Then
            tp = tp + "0" + CStr(TK_Index)
        Else
            tp = tp + CStr(TK_Index)
        End If
        If TK_Joken < 10 Then
            tp = tp + "0" + CStr(TK_Joken)
        Else
            tp = tp + CStr(TK_Joken)
        End If
        tp = tp + ".csw"
        ' The name has no folder, so it is looked up in the current directory, which Btn_Cal_Click
        ' sets to PIR_PATH; the file is deleted only if Dir finds it.
        If Dir(tp) <> "" Then
            Kill(tp)
        End If
        Me.Close()
        '** この後 FormMainの読み込み処理が動作します
    End Sub

    Private Sub Set_TK_Data()
        Me.Txt_gm000.Text = Format(TK.TK_leng, "##0.000")
        Me.Txt_gm001.Text = Format(TK.Sk_Ds, "#0")
        Me.Txt_gm002.Text = Format(TK.R_Wrms, "#0")
        ' SelectedIndex must lie within the items filled by Set_Cmb (0 to 1 and 0 to 3), otherwise
        ' the ComboBox raises an out-of-range error.
        Me.Cmb_gm000.SelectedIndex = TK.sw_TK_Ptn
        Me.Cmb_gm001.SelectedIndex = TK.sw_EK_Ptn

        ' Any nonzero sw_EK_Cal selects Opt_gm101, and Get_TK_Data turns that back into 1.
        If TK.sw_EK_Cal = 0 Then
            Me.Opt_gm100.Checked = True
        Else
            Me.Opt_gm101.Checked = True
        End If

        'グリッド設定
        Call Set_Grid_TKLst_Hr_Data(Me.GridofTKLst)
    End Sub
    Private Sub Get_TK_Data()
        TK.TK_leng = Val(Me.Txt_gm000.Text)
        TK.Sk_Ds = Val(Me.Txt_gm001.Text)
        TK.R_Wrms = Val(Me.Txt_gm002.Text)
        ' If no item is selected, SelectedIndex is -1 and that value is stored in TK.
        TK.sw_TK_Ptn = Me.Cmb_gm000.SelectedIndex
        TK.sw_EK_Ptn = Me.Cmb_gm001.SelectedIndex

        If Me.Opt_gm100.Checked = True Then
            TK.sw_EK_Cal = 0
        Else
            TK.sw_EK_Cal = 1
        End If
        'データ取得
        Call Get_Grid_TKLst_Hr_Data(Me.GridofTKLst)
    End Sub

    Private Sub Txt_gm000_Enter(sender As Object, e As EventArgs) Handles Txt_gm001.Enter, Txt_gm000.Enter
        Dim txt As TextBox

        txt = CType(sender, TextBox)
        ' Redraws the position diagram in mode 0 when the length or the other text box gets focus;
        ' the grid handlers use mode 1 instead.
        Call Draw_TK_H(0, Pic_bm(0), Pic_gm(0), GridofTKLst, Txt_gm000)
    End Sub
    Private Sub Txt_gm000_Leave(sender As Object, e As EventArgs) Handles Txt_gm001.Leave, Txt_gm000.Leave
        Dim txt As TextBox

        txt = CType(sender, TextBox)
        ' Only Txt_gm000 and Txt_gm001 are wired to this handler. Txt_gm000 keeps three decimals
        ' ("12.5" becomes "12.500") and Txt_gm001 becomes a whole number; non-numeric text becomes
        ' 0.
        If txt.Name = "Txt_gm000" Then
            txt.Text = Format(Val(txt.Text), "#0.000")
        ElseIf txt.Name = "Txt_gm001" Then
            txt.Text = Format(Val(txt.Text), "#0")
        Else
            txt.Text = Format(Val(txt.Text), "#0.0")
        End If
    End Sub
    Private Sub Txt_gm000_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm001.MouseDown, Txt_gm000.MouseDown
        Dim txt As TextBox

        txt = CType(sender, TextBox)
        ' Selecting all the text on a click lets a typed value replace the old one.
        txt.SelectAll()
    End Sub

    Private Sub Btn_Cal_Click(sender As Object, e As EventArgs) Handles Btn_Cal.Click, MenuItem_Cal.Click, ToolStripButton3.Click
        Dim I As Integer
        Dim tp As Integer

        tp = 0
        ' tp records whether Tab_gm01 is already shown, so that after the calculation the tab is
        ' added only once.
        For I = 0 To Tab_C000.TabPages.Count - 1
            If Tab_C000.TabPages(I).Name = "Tab_gm01" Then
                tp = 1
            End If
        Next
        'データ設定
        Call Get_TK_Data()

        '計算プログラムの計算条件を設定
        Blgdata.Kihon.S_Calcu = 2 + TK.sw_EK_Cal

        'パス変更
        Call ChDrive(PIR_PATH)
        ' After this, the relative names used below and in Bt_Cancel_Click and Read_ELF_S_Data
        ' resolve in PIR_PATH.
        Call ChDir(PIR_PATH)
        'データ保存（tkpファイル作成）
        Call SaveFileAs("PIR_WIN.CAL", 1)
        Call SaveFileAs("PIR_WIN_JS.CAL", 1)
        ' sw = 1 adds the trailing line with the direction value, TK_Index and TK_Joken, which the
        ' file-menu save leaves out.
        Call Save_File_TK("TK_Data.csv", 1)

        '計算処理(バックグラウンド)
        Dim pd As New ProgressDialog("横桟橋設計計算2007",
        AddressOf ProgressDialog_DoWork,
        100)
        ' ShowDialog blocks until ProgressDialog_DoWork has finished, so SW_ETK below already
        ' holds that method's result.
        pd.ShowDialog(Me)
        pd.Dispose()

        ' The result boxes and the tab change only when the calculation reloaded influence data;
        ' otherwise the earlier display stays.
        If SW_ETK <> 0 Then
            'テキストボックス設定
            Me.Txt_gm003.Text = Format(eTK(0), "###0.000")
            Me.Txt_gm004.Text = Format(eTK(1), "###0.000")
            Me.Txt_gm005.Text = Format(eTK(0), "###0.000")
            Me.Txt_gm006.Text = Format(eTK(1), "###0.000")
            If tp = 0 Then
                Tab_C000.TabPages.Add(Tab_gm01)
            End If
            ' Index 1 is Tab_gm01, because Load leaves Tab_gm00 as the only other page.
            Tab_C000.SelectedIndex = 1
        End If
    End Sub
    Private Sub GridofTKLst_Leave(sender As Object, e As EventArgs) Handles GridofTKLst.Leave
        Call Draw_TK_H(0, Pic_bm(0), Pic_gm(0), GridofTKLst, Txt_gm000)
    End Sub
    Private Sub GridofTKLst_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofTKLst.CellEnter, GridofTKLst.CellLeave
        Dim gr As GARDENIA_GRID

        gr = CType(sender, GARDENIA_GRID)
        ' The current cell's row and column are stored in qGyo and qRet before the mode-1 redraw.
        ' On CellLeave this is still the cell being left.
        qGyo = gr.CurrentCell.RowIndex
        qRet = gr.CurrentCell.ColumnIndex
        Call Draw_TK_H(1, Pic_bm(0), Pic_gm(0), gr, Txt_gm000)
    End Sub

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        'TK_nsw, TK_Joken,TK_Index　パラメータの表からフォームに呼ばれたが，第何ケース目の第何SHKなのかわからない．
        '上下流、ケース数別、荷重データ　数字、で呼ばれる。ここでは数字。
        'データ取得 (tk)
        Call Get_TK_Data()

        'パラメータファイル作成　上で取得した現在TKをPIR_WIN.CALファイルに保存
        Call Run_PirFileCreate(0, 1)
        'クレーン番号、ケース別、荷重条件別の荷重データ（tk）をセット
        Call Blgdata.GPw.Sh_Kju(TK_nsw, TK_Joken).TK(TK_Index).Copy(TK)

        ' Writes the two result values into row TK_Index of the frmMain grid for TK_nsw: Txt_gm003
        ' goes to column 1 and Txt_gm004 to column 4. Empty boxes are written as 0.000.
        frmMain.GridofGPow(TK_nsw).Rows(TK_Index).Cells(1).Value = Format(Val(Me.Txt_gm003.Text), "###0.000")
        frmMain.GridofGPow(TK_nsw).Rows(TK_Index).Cells(4).Value = Format(Val(Me.Txt_gm004.Text), "###0.000")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refills the given combo with the two side choices and selects the first one.
    ''' </summary>
    Private Sub Set_Cmb_Pos(Cmb As ComboBox)
        Cmb.Items.Clear()
        Cmb.Items.Add("左側")
        Cmb.Items.Add("右側")
        Cmb.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Refills the given combo with the vertical and horizontal force choices and selects the first
    ''' one.
    ''' </summary>
    Private Sub Set_Cmb_Kju(Cmb As ComboBox)
        Cmb.Items.Clear()
        Cmb.Items.Add("鉛直力")
        Cmb.Items.Add("水平力")
        Cmb.SelectedIndex = 0
    End Sub


    '*******************************************************************************
    '　　機能：	荷重データファイル選択・読み込み
    '　返　　値	：  0:読込  1:キャンセル
    '　作成日付	：  1997 9/19
    '*******************************************************************************
    Function File_Opne_TK()
        ' The file name is cleared each time, so the dialog opens in PIR_TKDT with no name
        ' preselected.
        With OpenFileDialog1
            .FileName = ""
            .Filter = "荷重データ(*.TKP)|*.TKP"
            .InitialDirectory = PIR_TKDT
        End With

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim FILENAME = OpenFileDialog1.FileName
            ' Read_File_TK reports its own errors in a message box and does not rethrow them, so 0
            ' is returned even when the read failed.
            Call Read_File_TK(FILENAME)
            Return 0
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Returns 1 when the dialog is cancelled or gives an empty name, and 0 after writing. With sw
    ''' = 0 the file has no trailing direction line.
    ''' </summary>
    Function File_Save_TK()
        Dim FILENAME As String

        '計算条件ファイル保存
        With SaveFileDialog1
            .FileName = ""
            .Filter = "荷重データ(*.TKP)|*.TKP"
            .InitialDirectory = PIR_TKDT
        End With

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            FILENAME = SaveFileDialog1.FileName
        Else
            Return 1
        End If

        If Not (FILENAME = "") Then
            Call Save_File_TK(FILENAME, 0)
        Else
            Return 1
        End If
        Return 0
    End Function

    '*******************************************************************************
    '　　機能：	データファイル保存
    '　実行権	：	Sub Save_File_TK(FileName as String, sw as Integer)
    '　返　　値	：   	なし      
    '　作成日付	：  1997 9/19
    '*******************************************************************************
    Public Sub Save_File_TK(FileName As String, sw As Integer)
        Dim I As Integer
        Dim tp As String

        Try
            ' False means an existing file is overwritten. The file uses Shift-JIS to match
            ' Read_File_TK.
            Using writer As New System.IO.StreamWriter(FileName, False,
                System.Text.Encoding.GetEncoding("Shift-JIS"))
                '配列分のデータを１行に収める
                tp = ValToStr(TK.sw_TK_Ptn, "0", 11) & ValToStr(TK.sw_EK_Ptn, "0", 11)
                tp = tp & ValToStr(TK.R_Wrms, "0", 11) & ValToStr(TK.sw_EK_Cal, "0", 11)
                writer.WriteLine(tp)
                tp = ValToStr(TK.TK_leng, "##0.000", 11) & ValToStr(TK.Sk_Ds, "#0", 11) & ValToStr(TK.Ns, "#0", 11)
                writer.WriteLine(tp)
                '配列データ
                For I = 0 To TK.Ns - 1
                    tp = ValToStr(TK.DDx(I), "##0.000", 11) & ValToStr(TK.Dpv(I), "##0.000", 11) & ValToStr(TK.Dph(I), "##0.000", 11)
                    '１行書き込む
                    writer.WriteLine(tp)
                Next
                If sw <> 0 Then
                    ' #### i 上下流の並び方向  0:上流側 1:下流側
                    'ジブクレーンの場合，左１　右２
                    Select Case TK_nsw
                        Case 0
                            tp = ValToStr(Blgdata.Kihon.HoT(0), "0", 11)
                        Case 1
                            tp = ValToStr(Blgdata.Kihon.HoH(0), "0", 11)
                        Case 2
                            tp = ValToStr(Blgdata.Kihon.HoT(1), "0", 11)
                        Case 3
                            tp = ValToStr(Blgdata.Kihon.HoH(1), "0", 11)
                    End Select
                    tp = tp & (ValToStr(TK_Index, "0", 11) & ValToStr(TK_Joken, "0", 11))
                    '１行書き込む
                    writer.WriteLine(tp)
                End If

            End Using
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    '*******************************************************************************
    '　　機能：	データファイル読み込み(桟橋データ設定）
    '　実行権	：	Sub Read_File_TK(FileName as String)
    '　返　　値	：   	なし      
    '　作成日付	：  1997 9/19
    '*******************************************************************************
    Public Sub Read_File_TK(FileName As String)
        Dim I As Integer

        ' TK is reset before reading, so after an error it holds the values read up to that point
        ' on top of the fresh reset.
        Call TK.Init(100)
        Try
            Using reader As New System.IO.StreamReader(FileName,
                System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim tp As String
                'ファイルから文字列を1行読み込む。
                tp = reader.ReadLine()
                ' A missing line raises EndOfStreamException, which the Catch below turns into a
                ' message box.
                If tp Is Nothing Then Throw New EndOfStreamException()
                TK.sw_TK_Ptn = Val(Mid(tp, 1, 11))
                TK.sw_EK_Ptn = Val(Mid(tp, 12, 11))
                TK.R_Wrms = Val(Mid(tp, 23, 11))
                TK.sw_EK_Cal = Val(Mid(tp, 34, 11))

                tp = reader.ReadLine()
                If tp Is Nothing Then Throw New EndOfStreamException()
                TK.TK_leng = Val(Mid(tp, 1, 11))
                TK.Sk_Ds = Val(Mid(tp, 12, 11))
                TK.Ns = Val(Mid(tp, 23, 11))
                For I = 0 To TK.Ns - 1
                    tp = reader.ReadLine()
                    If tp Is Nothing Then Throw New EndOfStreamException()
                    TK.DDx(I) = Val(Mid(tp, 1, 11))
                    TK.Dpv(I) = Val(Mid(tp, 12, 11))
                    TK.Dph(I) = Val(Mid(tp, 23, 11))
                Next
            End Using
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    '*******************************************************************************
    '　　機能：	影響線データ読み込み
    '　返　　値	：   	0:正常  1:エラー
    '　作成日付	：	1997/10/02
    '*******************************************************************************
    Private Function Read_ELF_S_Data() As Integer
        Dim ya() As String
        Dim I, J As Integer
        Dim tp As String
        Dim wkH As Integer() = {2, 0, 3, 1}    '上下流の並び方向

        ' Pass 0 and pass 1 each read one file. The prefix is fb_sss when eTK.tkpEKN is 0 and
        ' cj_sss otherwise, followed by the pass number and the wkH digit. For example, tkpEKN =
        ' 0, I = 1 and TK_nsw = 2 give "fb_sss13.csw".
        For I = 0 To 1
            If eTK.tkpEKN = 0 Then  '前面
                tp = "fb_sss" + CStr(I) + CStr(wkH(TK_nsw)) + ".csw"
            Else    '後面
                tp = "cj_sss" + CStr(I) + CStr(wkH(TK_nsw)) + ".csw"
            End If

            Try
                Using reader As New System.IO.StreamReader(tp,
                    System.Text.Encoding.GetEncoding("Shift-JIS"))
                    'データ数
                    ya = reader.ReadLine().Split(",")
                    Fzh(I).Nzp = Val(ya(0)) ' ｘ方向 分割数
                    Fln(I).Nlp = Fzh(I).Nzp
                    ' ReDim uses Nzp as the upper bound, so each array has Nzp + 1 slots and the
                    ' loop fills slots 0 to Nzp - 1.
                    ReDim Fzh(I).zp(Fzh(I).Nzp), Fln(I).lp(Fln(I).Nlp), Fzh(I).Pzp(Fzh(I).Nzp)
                    '座標データ
                    For J = 0 To Fzh(I).Nzp - 1
                        Fzh(I).zp(J).Initialize(1024)
                        Fln(I).lp(J).Initialize(1024)
                        ya = reader.ReadLine().Split(",")
                        Fzh(I).Pzp(J) = Val(ya(0))        '作用位置
                        Fzh(I).zp(J).np = Val(ya(1))        ' y方向 分割数
                        For K As Integer = 0 To Fzh(I).zp(J).np - 1
                            ya = reader.ReadLine().Split(",")
                            Fzh(I).zp(J).X(K) = Val(ya(0))    '座標（ｘ）
                            Fzh(I).zp(J).Y(K) = Val(ya(1))    '座標（ｙ）
                        Next
                    Next
                End Using
            Catch e As Exception
                ' Any error, such as a missing file or too few lines (ReadLine then returns
                ' Nothing and Split fails), returns 1 at once. When pass 0 fails, pass 1 is not
                ' read.
                Return 1
            End Try

            '分割線ライン設定
            For J = 0 To Fzh(I).Nzp - 1
                For K As Integer = 0 To Fzh(I).zp(J).np - 2
                    Fln(I).lp(J).ps(K) = K           ' x方向ラインデータ
                    Fln(I).lp(J).pe(K) = K + 1
                Next
                Fln(I).lp(J).nl = Fzh(I).zp(J).np - 1    '節点間の数（節点数ー1)
            Next
        Next
        Return 0
    End Function

    Private Sub Pic_gm_Paint(sender As Object, e As PaintEventArgs) Handles Pic_gm01.Paint
        Dim pb As PictureBox
        Dim no As Integer

        pb = CType(sender, PictureBox)
        no = Val(Mid(pb.Name, 7, 2))
        ' The influence lines are drawn only after a successful load or calculation has set
        ' SW_ETK; otherwise picture 1 keeps the black fill from Load.
        If SW_ETK <> 0 Then
            Call ETK_Disp(Pic_bm(1), Pic_gm(1))
        End If
    End Sub
    Private Sub Cmb_gmKju_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim Cmb As ComboBox
        Cmb = CType(sender, ComboBox)

        ' VH takes the combo index, where 0 is the first item, so it must stay 0 or 1 as in
        ' Set_Cmb_Kju.
        VH = Cmb.SelectedIndex
    End Sub

    ''' <summary>
    ''' Switching the pair raises this once for the box that clears and once for the box that
    ''' checks. Both result grids are refilled because their eTK lookups are indexed by VH.
    ''' </summary>
    Private Sub Opt_gm000_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm000.CheckedChanged, Opt_gm001.CheckedChanged
        If Me.Opt_gm000.Checked = True Then
            VH = 0
        Else
            VH = 1
        End If
        Call Set_Grid_TKPs_Data(GridofTKPos00, SW_ETK)
        Call Set_Grid_ETK_Data(GridofTKData00, SW_ETK)
        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()
    End Sub

    ''' <summary>
    ''' Same as the VH handler, for SF: both grids and picture 1 are refreshed because their lookups
    ''' depend on SF.
    ''' </summary>
    Private Sub Opt_gm002_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm002.CheckedChanged, Opt_gm003.CheckedChanged
        If Me.Opt_gm002.Checked = True Then
            SF = 0
        Else
            SF = 1
        End If
        Call Set_Grid_TKPs_Data(GridofTKPos00, SW_ETK)
        Call Set_Grid_ETK_Data(GridofTKData00, SW_ETK)
        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()
    End Sub
    Private Sub GridofTKPos00_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofTKPos00.CellEnter
        TGyo = e.RowIndex
        ' A header click gives RowIndex -1, which is clamped to the first position.
        If TGyo < 0 Then TGyo = 0
        Call Set_Grid_TKPs_Data(GridofTKPos00, SW_ETK)
        Call Set_Grid_ETK_Data(GridofTKData00, SW_ETK)
        ' The selection flag is raised only when influence data exists, so the drawing marks
        ' nothing when SW_ETK is 0.
        If SW_ETK <> 0 Then
            SW_ETK_Sel = 1
        End If
        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()
    End Sub
    Private Sub GridofTKPos00_Leave(sender As Object, e As EventArgs) Handles GridofTKPos00.Leave
        SW_ETK_Sel = 0
        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()
    End Sub

    Private Sub Btn_gm000_Click(sender As Object, e As EventArgs) Handles Btn_gm000.Click, Btn_gm001.Click
        Dim bt As Button
        Dim No As Integer
        Dim tag As Integer

        bt = CType(sender, Button)
        ' Characters 7 to 9 of the name give the button number: "Btn_gm000" gives 0 (previous) and
        ' "Btn_gm001" gives 1 (next).
        No = Val(Mid(bt.Name, 7, 3))
        tag = Cmb_gm000.SelectedIndex
        If No = 0 Then
            tag -= 1
            ' Wraps around both ends. With the two items, previous from index 0 gives -1 and moves
            ' to 1, and next from 1 moves to 0. Setting SelectedIndex then raises the redraw
            ' handler.
            If tag < 0 Then tag = Cmb_gm000.Items.Count - 1
        ElseIf No = 1 Then
            tag += 1
            If tag > Cmb_gm000.Items.Count - 1 Then tag = 0
        End If
        Cmb_gm000.SelectedIndex = tag
    End Sub
    Private Sub Btn_gm002_Click(sender As Object, e As EventArgs) Handles Btn_gm002.Click, Btn_gm003.Click
        Dim bt As Button
        Dim No As Integer
        Dim tag As Integer

        bt = CType(sender, Button)
        No = Val(Mid(bt.Name, 7, 3))
        tag = Cmb_gm001.SelectedIndex
        ' "Btn_gm002" steps back and "Btn_gm003" steps forward through the four items, wrapping.
        ' For example, next from index 3 gives 4 and moves to 0.
        If No = 2 Then
            tag -= 1
            If tag < 0 Then tag = Cmb_gm001.Items.Count - 1
        ElseIf No = 3 Then
            tag += 1
            If tag > Cmb_gm001.Items.Count - 1 Then tag = 0
        End If
        Cmb_gm001.SelectedIndex = tag
    End Sub

    Private Sub Cmb_gm000_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm000.SelectedIndexChanged,
        Gpb_gm003.MouseEnter, Pnl_gm000.MouseEnter
        ' Also runs when the pointer enters the group box or panel, so hovering redraws picture 0
        ' with the chosen pattern in place of the position diagram.
        Call Draw_ETK_Ptn(Pic_bm(0), Pic_gm(0), Cmb_gm000.SelectedIndex)
    End Sub
    Private Sub Cmb_gm001_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm001.SelectedIndexChanged,
        Gpb_gm004.MouseEnter, Pnl_gm001.MouseEnter
        ' Same as above for Cmb_gm001, drawing its pattern into picture 0 on selection or hover.
        Call Draw_EKS_Ptn(Pic_bm(0), Pic_gm(0), Cmb_gm001.SelectedIndex)
    End Sub

    Private Sub GridofTKData00_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofTKData00.CellEnter
        ' A header click gives RowIndex -1, which is kept as "no row"; PGyo is updated even when
        ' there is no data.
        If e.RowIndex >= 0 Then
            PGyo = e.RowIndex
        Else
            PGyo = -1
        End If
        If SW_ETK <> 0 Then
            SW_ETK_Sel = 1
            Pic_gm(1).Refresh()
            Pic_gm(1).Invalidate()
        End If
    End Sub
    Private Sub GridofTKData00_Leave(sender As Object, e As EventArgs) Handles GridofTKData00.Leave
        ' Leaving the grid clears both the row and the selection flag, and picture 1 is redrawn
        ' without a mark.
        PGyo = -1
        SW_ETK_Sel = 0
        Pic_gm(1).Refresh()
        Pic_gm(1).Invalidate()
    End Sub

    Private Sub Bt_Read_Click(sender As Object, e As EventArgs) Handles Bt_Read.Click, MenuItem_Read.Click, ToolStripButton1.Click
        '荷重データファイル取得
        If File_Opne_TK() <> 0 Then Exit Sub
        'データ設定
        Call Set_TK_Data()
        '移動荷重 作用位置入力（グリッド再表示）
        Call Draw_TK_H(1, Pic_bm(0), Pic_gm(0), GridofTKLst, Txt_gm000)
        '数値入力表示遷移
        Tab_C000.TabPages(0).Select()
    End Sub

    Private Sub Bt_Save_Click(sender As Object, e As EventArgs) Handles Bt_Save.Click, MenuItem_Save.Click, ToolStripButton2.Click
        '数値入力表示
        Tab_C000.TabPages(0).Select()
        '表示データ取得
        Call Get_TK_Data()
        'パスファイル取得
        Call File_Save_TK()
    End Sub

    Private Sub ProgressDialog_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim wor As System.ComponentModel.BackgroundWorker
        Dim wkH As Integer() = {2, 0, 3, 1}    '上下流の並び方向

        ' Runs on the BackgroundWorker's thread, so every control change below goes through
        ' Me.Invoke.
        wor = CType(sender, System.ComponentModel.BackgroundWorker)
        wor.ReportProgress(0, "影響線計算中")
        Try
            '荷重データ　cs_ek**.CSW(数値だけの)の作成(１つシフトあり,shift=0)
            ' 起動時の計算条件設定 Datayomu
            'キャンセルを押したとき，shift=1で格納した計算条件の復元
            Call Save_CAL_DATA(wkH(TK_nsw), TK_nsw)
            Call Save_EKN_DATA(TK_Index, TK_Joken)

            Dim procA = Process.Start("PirCreateData.exe")
            procA.WaitForExit()
            procA.Dispose()
            Dim procB = Process.Start("PirMatrix.exe")
            procB.WaitForExit()
            procB.Dispose()
            ' Progress is reported as 0, 3 and 6 out of the 100 given to ProgressDialog.
            wor.ReportProgress(3, "影響線計算中")
            Dim procC = Process.Start("PirEffect.exe")
            procC.WaitForExit()
            procC.Dispose()
            wor.ReportProgress(6, "影響線計算中")

            'データフォルダの影響線データをfrmTKList（荷重入力）Picture2にｉｎｔｅｒpolation計算をしているのだから，計算終了後，
            'Read_File_Cs_Ekを実行
            '失敗したら0ではなく，true(-1)がはいる．
            If Read_File_Cs_Ek() + Read_ELF_S_Data() = 0 Then
                'FrmTKList Pi_gm01での描画データ設定（確認のための影響線描画)
                SW_ETK = 1
                ' SW_ETK and TGyo are set before the Invoke call, so the grids refill from the
                ' first action position with influence data switched on.
                TGyo = 0
                Me.Invoke(New MethodInvoker(Sub()
                                                Call Set_Grid_TKPs_Data(GridofTKPos00, SW_ETK)
                                                Call Set_Grid_ETK_Data(GridofTKData00, SW_ETK)
                                                Call Draw_ETK(Pic_gm(1))
                                                Pic_gm(1).Refresh()
                                                Pic_gm(1).Invalidate()
                                            End Sub))
            Else
                SW_ETK = 0
            End If
        Catch ex As Exception
            ' Any exception, such as a program that cannot start, clears SW_ETK so nothing is
            ' drawn, and the message is shown on the UI thread.
            SW_ETK = 0
            Me.Invoke(New MethodInvoker(Sub() MsgBox(ex.Message, MsgBoxStyle.Exclamation)))
        End Try
    End Sub

    Private Sub Tab_C000_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C000.SelectedIndexChanged
        ' The count check stops SelectedTab from being used while Load has removed every page.
        If Tab_C000.TabPages.Count > 0 Then
            If Tab_C000.SelectedTab.Name = "Tab_gm01" Then
                Pic_gm(1).Refresh()
                Pic_gm(1).Invalidate()
            End If
        End If
    End Sub
End Class
