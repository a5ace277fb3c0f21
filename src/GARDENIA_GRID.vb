''' <summary>
''' 入力グリッド（DataGridView）。AEC_GRID と GARDENIA_GRID は同じコントロール（AEC_GRID は旧名で中身なし）。
''' 設定は AEC_ と GARDENIA_ のどちらの接頭辞からも同じ値に届く。
''' </summary>
Public Class GARDENIA_GRID
    Inherits DataGridView

    '*******************************************************************************
    '                      設定値（デザイナーが AEC_/GARDENIA_ 付きで設定する）
    '*******************************************************************************
    Private m_Cell_Col_Flg As Boolean = True
    Private m_Cell_EditFlg As Boolean = True
    Private m_Cell_MAX_Value As Double = 0
    Private m_Cell_MIN_Value As Double = 0
    ''' <summary>
    ''' Set_CellEditColor paints read-only cells with this color. It treats a cell as painted by the
    ''' grid only if its back color still equals this value. If the value changes after cells were
    ''' painted, cells painted with the old color are not cleared when they become editable again.
    ''' </summary>
    Private m_CellBackColorNotEdit As Color = Color.LightGray
    ''' <summary>
    ''' AEC_Set_Image paints checked image cells with this color. It clears the back color of an
    ''' unchecked cell only when it still equals this value, so a color that a form set on the cell
    ''' stays.
    ''' </summary>
    Private m_CellColorCheckOn As Color = Color.LightGreen
    Private m_CellForeColorNotEdit As Color = Color.Black
    Private m_CellPst_ReadOnlyFlg As Boolean = False
    Private m_EnterFlg As Boolean = False
    Private m_GridName As String = ""
    Private m_Gyo_CFlg As Boolean = False
    ''' <summary>
    ''' Line_CanInsert uses this as an upper limit on m_RowCount when it is greater than 0. With 0
    ''' or a negative value, insertion has no limit of its own.
    ''' </summary>
    Private m_Gyo_Nmax As Integer = 0
    ''' <summary>
    ''' OnCellEnter writes the help text only when this holds a ToolStripItem or a Control. Any
    ''' other object is silently ignored.
    ''' </summary>
    Private m_HelpMsgCtl As Object = Nothing
    Private m_HelpMsgFlag As Boolean = False
    Private m_Img_Enb_Change As Integer = 0
    Private m_KeyCmdDelFlg As Boolean = False
    Private m_LeaveEv_Flg As Integer = 0
    Private m_LineMenuFlag As Boolean = False
    Private m_LineNoFlag As Boolean = False
    Private m_ReadOnly_Flg As Boolean = False
    ''' <summary>
    ''' Number of rows counted as entered, always taken from the top. Line numbers, the enabled
    ''' state of the row menu, and Line_Insert and Line_Delete all rely on it. Cell_EndEdit
    ''' increases it. Its setters do not check it against Rows.Count.
    ''' </summary>
    Private m_RowCount As Integer = 0
    Private m_SelectCellColor_Flg As Boolean = False
    Private m_Txt_Enb_Change As Integer = 0
    ''' <summary>
    ''' Defaults to True, so clicking an editable image cell toggles it unless a form turns this
    ''' off.
    ''' </summary>
    Private m_Img_Click_Flg As Boolean = True

    ''' <summary>入力エラー（CellLeave で立てられ CellEndEdit で読まれる）。CellEndEdit の後でグリッドが戻す。</summary>
    Public Err_Flg As Boolean = False

    ''' <summary>
    ''' Keyed by column index, not by column object. Set_GridofRowCount_TxtAll clears it.
    ''' Change_Column leaves it alone, so a column replaced at the same index keeps its number
    ''' format.
    ''' </summary>
    Private ReadOnly m_KetaMoji As New Dictionary(Of Integer, String)     '列 → 書式
    ''' <summary>
    ''' Created on the first qualifying right click and reused after that. Its two items are
    ''' addressed by position: 0 inserts, 1 deletes.
    ''' </summary>
    Private m_LineMenu As ContextMenuStrip
    ''' <summary>
    ''' Row under the mouse when the menu opened. The menu handlers run later, after the current
    ''' cell may have moved, so they read the row from here. It stays -1 until the menu is first
    ''' shown.
    ''' </summary>
    Private m_MenuRow As Integer = -1

    ''' <summary>
    ''' Each AEC_/GARDENIA_ property pair reads and writes one shared backing field. Whichever
    ''' prefix is assigned last wins.
    ''' </summary>
    Public Property AEC_Cell_Col_Flg As Boolean
        Get
            Return m_Cell_Col_Flg
        End Get
        Set(value As Boolean)
            m_Cell_Col_Flg = value
        End Set
    End Property
    Public Property GARDENIA_Cell_Col_Flg As Boolean
        Get
            Return m_Cell_Col_Flg
        End Get
        Set(value As Boolean)
            m_Cell_Col_Flg = value
        End Set
    End Property
    Public Property AEC_Cell_EditFlg As Boolean
        Get
            Return m_Cell_EditFlg
        End Get
        Set(value As Boolean)
            m_Cell_EditFlg = value
        End Set
    End Property
    Public Property GARDENIA_Cell_EditFlg As Boolean
        Get
            Return m_Cell_EditFlg
        End Get
        Set(value As Boolean)
            m_Cell_EditFlg = value
        End Set
    End Property
    Public Property AEC_Cell_MAX_Value As Double
        Get
            Return m_Cell_MAX_Value
        End Get
        Set(value As Double)
            m_Cell_MAX_Value = value
        End Set
    End Property
    Public Property GARDENIA_Cell_MAX_Value As Double
        Get
            Return m_Cell_MAX_Value
        End Get
        Set(value As Double)
            m_Cell_MAX_Value = value
        End Set
    End Property
    Public Property AEC_Cell_MIN_Value As Double
        Get
            Return m_Cell_MIN_Value
        End Get
        Set(value As Double)
            m_Cell_MIN_Value = value
        End Set
    End Property
    Public Property GARDENIA_Cell_MIN_Value As Double
        Get
            Return m_Cell_MIN_Value
        End Get
        Set(value As Double)
            m_Cell_MIN_Value = value
        End Set
    End Property
    Public Property AEC_CellBackColorNotEdit As Color
        Get
            Return m_CellBackColorNotEdit
        End Get
        Set(value As Color)
            m_CellBackColorNotEdit = value
        End Set
    End Property
    Public Property GARDENIA_CellBackColorNotEdit As Color
        Get
            Return m_CellBackColorNotEdit
        End Get
        Set(value As Color)
            m_CellBackColorNotEdit = value
        End Set
    End Property
    Public Property AEC_CellColorCheckOn As Color
        Get
            Return m_CellColorCheckOn
        End Get
        Set(value As Color)
            m_CellColorCheckOn = value
        End Set
    End Property
    Public Property GARDENIA_CellColorCheckOn As Color
        Get
            Return m_CellColorCheckOn
        End Get
        Set(value As Color)
            m_CellColorCheckOn = value
        End Set
    End Property
    Public Property AEC_CellForeColorNotEdit As Color
        Get
            Return m_CellForeColorNotEdit
        End Get
        Set(value As Color)
            m_CellForeColorNotEdit = value
        End Set
    End Property
    Public Property GARDENIA_CellForeColorNotEdit As Color
        Get
            Return m_CellForeColorNotEdit
        End Get
        Set(value As Color)
            m_CellForeColorNotEdit = value
        End Set
    End Property
    Public Property AEC_CellPst_ReadOnlyFlg As Boolean
        Get
            Return m_CellPst_ReadOnlyFlg
        End Get
        Set(value As Boolean)
            m_CellPst_ReadOnlyFlg = value
        End Set
    End Property
    Public Property GARDENIA_CellPst_ReadOnlyFlg As Boolean
        Get
            Return m_CellPst_ReadOnlyFlg
        End Get
        Set(value As Boolean)
            m_CellPst_ReadOnlyFlg = value
        End Set
    End Property
    Public Property AEC_EnterFlg As Boolean
        Get
            Return m_EnterFlg
        End Get
        Set(value As Boolean)
            m_EnterFlg = value
        End Set
    End Property
    Public Property GARDENIA_EnterFlg As Boolean
        Get
            Return m_EnterFlg
        End Get
        Set(value As Boolean)
            m_EnterFlg = value
        End Set
    End Property
    Public Property AEC_GridName As String
        Get
            Return m_GridName
        End Get
        Set(value As String)
            m_GridName = value
        End Set
    End Property
    Public Property GARDENIA_GridName As String
        Get
            Return m_GridName
        End Get
        Set(value As String)
            m_GridName = value
        End Set
    End Property
    Public Property AEC_Gyo_CFlg As Boolean
        Get
            Return m_Gyo_CFlg
        End Get
        Set(value As Boolean)
            m_Gyo_CFlg = value
        End Set
    End Property
    Public Property GARDENIA_Gyo_CFlg As Boolean
        Get
            Return m_Gyo_CFlg
        End Get
        Set(value As Boolean)
            m_Gyo_CFlg = value
        End Set
    End Property
    Public Property AEC_Gyo_Nmax As Integer
        Get
            Return m_Gyo_Nmax
        End Get
        Set(value As Integer)
            m_Gyo_Nmax = value
        End Set
    End Property
    Public Property GARDENIA_Gyo_Nmax As Integer
        Get
            Return m_Gyo_Nmax
        End Get
        Set(value As Integer)
            m_Gyo_Nmax = value
        End Set
    End Property
    Public Property AEC_HelpMsgCtl As Object
        Get
            Return m_HelpMsgCtl
        End Get
        Set(value As Object)
            m_HelpMsgCtl = value
        End Set
    End Property
    Public Property GARDENIA_HelpMsgCtl As Object
        Get
            Return m_HelpMsgCtl
        End Get
        Set(value As Object)
            m_HelpMsgCtl = value
        End Set
    End Property
    Public Property AEC_HelpMsgFlag As Boolean
        Get
            Return m_HelpMsgFlag
        End Get
        Set(value As Boolean)
            m_HelpMsgFlag = value
        End Set
    End Property
    Public Property GARDENIA_HelpMsgFlag As Boolean
        Get
            Return m_HelpMsgFlag
        End Get
        Set(value As Boolean)
            m_HelpMsgFlag = value
        End Set
    End Property
    Public Property AEC_Img_Enb_Change As Integer
        Get
            Return m_Img_Enb_Change
        End Get
        Set(value As Integer)
            m_Img_Enb_Change = value
        End Set
    End Property
    Public Property GARDENIA_Img_Enb_Change As Integer
        Get
            Return m_Img_Enb_Change
        End Get
        Set(value As Integer)
            m_Img_Enb_Change = value
        End Set
    End Property
    Public Property AEC_KeyCmdDelFlg As Boolean
        Get
            Return m_KeyCmdDelFlg
        End Get
        Set(value As Boolean)
            m_KeyCmdDelFlg = value
        End Set
    End Property
    Public Property GARDENIA_KeyCmdDelFlg As Boolean
        Get
            Return m_KeyCmdDelFlg
        End Get
        Set(value As Boolean)
            m_KeyCmdDelFlg = value
        End Set
    End Property
    Public Property AEC_LeaveEv_Flg As Integer
        Get
            Return m_LeaveEv_Flg
        End Get
        Set(value As Integer)
            m_LeaveEv_Flg = value
        End Set
    End Property
    Public Property GARDENIA_LeaveEv_Flg As Integer
        Get
            Return m_LeaveEv_Flg
        End Get
        Set(value As Integer)
            m_LeaveEv_Flg = value
        End Set
    End Property
    Public Property AEC_LineMenuFlag As Boolean
        Get
            Return m_LineMenuFlag
        End Get
        Set(value As Boolean)
            m_LineMenuFlag = value
        End Set
    End Property
    Public Property GARDENIA_LineMenuFlag As Boolean
        Get
            Return m_LineMenuFlag
        End Get
        Set(value As Boolean)
            m_LineMenuFlag = value
        End Set
    End Property
    ''' <summary>
    ''' Setting this renumbers the rows at once. Turning it off does not clear header text already
    ''' written, because Set_LineNo exits early when the flag is off.
    ''' </summary>
    Public Property AEC_LineNoFlag As Boolean
        Get
            Return m_LineNoFlag
        End Get
        Set(value As Boolean)
            m_LineNoFlag = value
            Set_LineNo()
        End Set
    End Property
    Public Property GARDENIA_LineNoFlag As Boolean
        Get
            Return m_LineNoFlag
        End Get
        Set(value As Boolean)
            m_LineNoFlag = value
            Set_LineNo()
        End Set
    End Property
    Public Property AEC_ReadOnly_Flg As Boolean
        Get
            Return m_ReadOnly_Flg
        End Get
        Set(value As Boolean)
            m_ReadOnly_Flg = value
        End Set
    End Property
    Public Property GARDENIA_ReadOnly_Flg As Boolean
        Get
            Return m_ReadOnly_Flg
        End Get
        Set(value As Boolean)
            m_ReadOnly_Flg = value
        End Set
    End Property
    ''' <summary>
    ''' Setting the entered-row count renumbers the row headers immediately. A value above
    ''' Rows.Count simply numbers every existing row.
    ''' </summary>
    Public Property AEC_RowCount As Integer
        Get
            Return m_RowCount
        End Get
        Set(value As Integer)
            m_RowCount = value
            Set_LineNo()
        End Set
    End Property
    Public Property GARDENIA_RowCount As Integer
        Get
            Return m_RowCount
        End Get
        Set(value As Integer)
            m_RowCount = value
            Set_LineNo()
        End Set
    End Property
    Public Property AEC_SelectCellColor_Flg As Boolean
        Get
            Return m_SelectCellColor_Flg
        End Get
        Set(value As Boolean)
            m_SelectCellColor_Flg = value
        End Set
    End Property
    Public Property GARDENIA_SelectCellColor_Flg As Boolean
        Get
            Return m_SelectCellColor_Flg
        End Get
        Set(value As Boolean)
            m_SelectCellColor_Flg = value
        End Set
    End Property
    Public Property AEC_Txt_Enb_Change As Integer
        Get
            Return m_Txt_Enb_Change
        End Get
        Set(value As Integer)
            m_Txt_Enb_Change = value
        End Set
    End Property
    Public Property GARDENIA_Txt_Enb_Change As Integer
        Get
            Return m_Txt_Enb_Change
        End Get
        Set(value As Integer)
            m_Txt_Enb_Change = value
        End Set
    End Property
    Public Property Aec_Img_Click_Flg As Boolean
        Get
            Return m_Img_Click_Flg
        End Get
        Set(value As Boolean)
            m_Img_Click_Flg = value
        End Set
    End Property
    Public Property Gardenia_Img_Click_Flg As Boolean
        Get
            Return m_Img_Click_Flg
        End Get
        Set(value As Boolean)
            m_Img_Click_Flg = value
        End Set
    End Property

    '*******************************************************************************
    '                      列の作成
    '*******************************************************************************
    ''' <summary>列をすべて作り直し、nCols 列のテキストボックス型の列にする（行は RowCount で後から作る）。</summary>
    Public Sub Set_GridofRowCount_TxtAll(ByVal nCols As Integer)
        Dim i As Integer
        ' Every column is discarded, including any combo, button or image column made earlier.
        ' Those must be rebuilt after this call.
        Me.Columns.Clear()
        ' Formats are keyed by index, so old entries would attach to the new columns at the same
        ' positions. They are dropped here.
        m_KetaMoji.Clear()
        For i = 0 To nCols - 1
            Dim c As New DataGridViewTextBoxColumn()
            ' Sorting would reorder rows, but m_RowCount and the line numbers assume the entered
            ' rows sit at the top.
            c.SortMode = DataGridViewColumnSortMode.NotSortable
            Me.Columns.Add(c)
        Next
    End Sub

    ''' <summary>col 列を "a|b|c" の項目を持つコンボボックス型の列にする。</summary>
    Public Sub Set_GridofCol_ComboBox(ByVal col As Integer, ByVal items As String)
        Dim c As New DataGridViewComboBoxColumn()
        ' Giving the column this template makes every cell created for new rows a GridComboCell.
        ' Those cells carry Enabled and can show values that are not in the list.
        c.CellTemplate = New GridComboCell()
        ' The list is split on '|'. "A|B|C" gives three items, "A||B" gives an empty middle item,
        ' and an empty string gives one empty item.
        c.Items.AddRange(items.Split("|"c))
        ' The column at col must already exist; Change_Column reads Me.Columns(col) before
        ' replacing it.
        Change_Column(col, c)
    End Sub

    ''' <summary>col 列をボタン型の列にする（Set_DisableButtonEnabled で使用可否を切り替える）。text が空ならセルの値を表示。</summary>
    Public Sub Set_GridofCol_Button(ByVal col As Integer, Optional ByVal text As String = "...")
        Dim c As New DataGridViewButtonColumn()
        c.CellTemplate = New DisableButtonCell()
        ' With the default "..." every button in the column shows that text. Passing "" skips this
        ' block, so each button shows its own cell Value.
        If text <> "" Then
            c.Text = text
            c.UseColumnTextForButtonValue = True
        End If
        Change_Column(col, c)
    End Sub

    ''' <summary>col 列をオン／オフのイメージ型の列にする（ImgValue、クリックで切替、AEC_Set_Image で表示）。</summary>
    Public Sub Set_GridofCol_Image(ByVal col As Integer)
        Dim c As New DataGridViewImageColumn()
        ' CheckImageCell draws from its Checked field and ignores Value. The column therefore
        ' never needs images stored in its cells.
        c.CellTemplate = New CheckImageCell()
        ' Normal layout draws the 13×13 check bitmap at its own size instead of stretching it to
        ' the cell.
        c.ImageLayout = DataGridViewImageCellLayout.Normal
        Change_Column(col, c)
        ' This is set after Change_Column, because Change_Column copied the old column's style.
        ' Clearing NullValue keeps the column's default placeholder image from showing for empty
        ' cells.
        Me.Columns(col).DefaultCellStyle.NullValue = Nothing
        Me.Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub

    ' 列を入れ替える。見出し・幅・読取専用・表示・名前・スタイルは前の列から引き継ぐ。
    Private Sub Change_Column(ByVal col As Integer, ByVal c As DataGridViewColumn)
        ' Removing and reinserting at the same index keeps every other column in place. Existing
        ' rows get fresh cells from the new template in this column, so their values and per-cell
        ' styles are not carried over. Call this before loading data.
        Dim old As DataGridViewColumn = Me.Columns(col)
        c.Name = old.Name
        c.HeaderText = old.HeaderText
        c.Width = old.Width
        c.ReadOnly = old.ReadOnly
        c.Visible = old.Visible
        c.ToolTipText = old.ToolTipText
        c.DataPropertyName = old.DataPropertyName
        ' The style is cloned so that the new column does not share a style object with the
        ' removed one.
        c.DefaultCellStyle = old.DefaultCellStyle.Clone()
        c.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.Columns.RemoveAt(col)
        Me.Columns.Insert(col, c)
    End Sub

    '*******************************************************************************
    '                      セルの種類ごとの状態
    '*******************************************************************************
    ''' <summary>(col, row) のセルを、list を項目とする使用可否付きのコンボボックスにする。</summary>
    Public Sub Set_GridofCell_DisabledComboBox(ByVal col As Integer, ByVal row As Integer, ByVal list As BindingSource)
        ' Note the argument order here is (col, row). The neighbouring Set_DisabledComboBoxEnabled
        ' and ImgValue take (row, col).
        Dim old As DataGridViewCell = Me.Rows(row).Cells(col)
        ' A cell that is already a GridComboCell is reused, so repeated calls only swap its
        ' DataSource. Any other cell is replaced, carrying its value over.
        Dim cell As GridComboCell = TryCast(old, GridComboCell)
        If cell Is Nothing Then
            cell = New GridComboCell()
            cell.Value = old.Value
            Me.Rows(row).Cells(col) = cell
            ' Mono は入れ替えずに挿入するので、元のセルを除く。
            If Me.Rows(row).Cells.Count > Me.Columns.Count Then Me.Rows(row).Cells.Remove(old)
        End If
        ' Each cell gets its own list source, so rows in the same column can offer different
        ' items.
        cell.DataSource = list
    End Sub

    ''' <summary>(row, col) のコンボボックスの使用可否。使えないときは読取専用で矢印を出さない。</summary>
    Public Sub Set_DisabledComboBoxEnabled(ByVal row As Integer, ByVal col As Integer, ByVal enabled As Boolean)
        ' Argument order is (row, col). A cell that is not a GridComboCell still gets its ReadOnly
        ' state and color changed; only the arrow handling is skipped.
        Dim cell As DataGridViewCell = Me.Rows(row).Cells(col)
        Dim cmb As GridComboCell = TryCast(cell, GridComboCell)
        If cmb IsNot Nothing Then
            cmb.Enabled = enabled
            If enabled Then
                cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
            Else
                ' With the display style set to Nothing, the cell looks like plain text, so a
                ' disabled combo shows no drop-down arrow.
                cmb.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
            End If
        End If
        ' ReadOnly must be set before Set_CellEditColor, because that method chooses the color
        ' from ReadOnly.
        cell.ReadOnly = Not enabled
        Set_CellEditColor(cell)
    End Sub

    ''' <summary>(row, col) のボタンの使用可否（ImgValue で読み戻せる）。</summary>
    Public Sub Set_DisableButtonEnabled(ByVal row As Integer, ByVal col As Integer, ByVal enabled As Boolean)
        ' For a DisableButtonCell this sets Enabled. On any other cell type it only stores the
        ' Boolean in Tag.
        ImgValue(row, col) = enabled
        ' InvalidateCell takes column first, then row. Invalidating makes the button repaint in
        ' its new enabled or disabled look.
        Me.InvalidateCell(col, row)
    End Sub

    ''' <summary>イメージのセルはオン／オフ、ボタンのセルは使用可否。</summary>
    Public Property ImgValue(ByVal row As Integer, ByVal col As Integer) As Boolean
        Get
            ' Cell types are checked in order: image cells report Checked, button cells report
            ' Enabled, and any other cell reports a Boolean Tag. If none of these apply, the
            ' result is False.
            Dim cell As DataGridViewCell = Me.Rows(row).Cells(col)
            If TypeOf cell Is CheckImageCell Then Return CType(cell, CheckImageCell).Checked
            If TypeOf cell Is DisableButtonCell Then Return CType(cell, DisableButtonCell).Enabled
            If TypeOf cell.Tag Is Boolean Then Return CBool(cell.Tag)
            Return False
        End Get
        Set(value As Boolean)
            Dim cell As DataGridViewCell = Me.Rows(row).Cells(col)
            If TypeOf cell Is CheckImageCell Then
                CType(cell, CheckImageCell).Checked = value
            ElseIf TypeOf cell Is DisableButtonCell Then
                CType(cell, DisableButtonCell).Enabled = value
            Else
                ' For ordinary cells the flag lives in Tag, replacing whatever Tag held before.
                cell.Tag = value
            End If
        End Set
    End Property

    ''' <summary>ImgValue に合わせてイメージのセルを描き直す。</summary>
    Public Sub AEC_Set_Image(ByVal row As Integer, ByVal col As Integer)
        ' The check image itself follows Checked through CheckImageCell.GetFormattedValue, so only
        ' the back color is set here. For example, a checked cell turns m_CellColorCheckOn. An
        ' unchecked cell whose back color is that same color goes back to Color.Empty. An
        ' unchecked cell with a form-chosen color keeps it.
        Dim cell As DataGridViewCell = Me.Rows(row).Cells(col)
        If TypeOf cell Is CheckImageCell Then
            If CType(cell, CheckImageCell).Checked Then
                cell.Style.BackColor = m_CellColorCheckOn
            ElseIf cell.Style.BackColor = m_CellColorCheckOn Then
                cell.Style.BackColor = Color.Empty
            End If
        End If
        ' The cell is invalidated for any cell type, so calling this on a non-image cell just
        ' repaints it.
        Me.InvalidateCell(col, row)
    End Sub

    ''' <summary>
    ''' Same as AEC_Set_Image under the other prefix.
    ''' </summary>
    Public Sub GARDENIA_Set_Image(ByVal row As Integer, ByVal col As Integer)
        AEC_Set_Image(row, col)
    End Sub

    '*******************************************************************************
    '                      書式・色
    '*******************************************************************************
    ''' <summary>col 列を数値の列にする：右寄せ、編集終了時に fmt の書式で書き直す。</summary>
    Public Sub Set_KetaMoji(ByVal col As Integer, ByVal fmt As String, ByVal flag As Boolean)
        ' Turning the format off removes the column's entry but leaves the right alignment that
        ' was set earlier.
        If flag Then
            ' The indexer replaces any earlier format for the same column instead of failing on a
            ' duplicate key.
            m_KetaMoji(col) = fmt
            Me.Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Else
            m_KetaMoji.Remove(col)
        End If
    End Sub

    ''' <summary>col1～col2 列の各セルを、編集できないものは CellBackColorNotEdit/CellForeColorNotEdit で塗る。</summary>
    Public Sub Set_GridofCellEditColor(ByVal col1 As Integer, ByVal col2 As Integer)
        ' The column range is clamped to the grid. For example, (-1, 99) on a 5-column grid visits
        ' columns 0 to 4. With col1 > col2 nothing is visited.
        Dim i As Integer, j As Integer
        For i = 0 To Me.Rows.Count - 1
            For j = Math.Max(col1, 0) To Math.Min(col2, Me.Columns.Count - 1)
                Set_CellEditColor(Me.Rows(i).Cells(j))
            Next
        Next
    End Sub

    ''' <summary>データを入れた後、全セルの色を編集可否に合わせ直す。</summary>
    Public Sub Set_GridofCellEditData()
        ' Every row and every column is recolored. Call this after ReadOnly flags change on many
        ' cells.
        Set_GridofCellEditColor(0, Me.Columns.Count - 1)
        ' Mono は大きさが変わった時だけ描き始めの行を決め直し、そのとき隠した行も数えるので、行の表示を
        ' 切り替えた後は隠れた行から描き始めて行が空に見えることがある。データを入れ終えたここで決め直させる。
        Me.OnResize(EventArgs.Empty)
    End Sub

    ' 1 セルの色。編集できないセルだけ色を付け、編集できるセルは自分が付けた色だけ戻す
    ' （フォームがセルごとに付けた色はそのまま）。ボタンのセルはボタン自体で可否を示す。
    Private Sub Set_CellEditColor(ByVal cell As DataGridViewCell)
        ' With Cell_Col_Flg off nothing is painted or cleared, so colors the grid set before stay
        ' as they are.
        If Not m_Cell_Col_Flg Then Exit Sub
        If TypeOf cell Is DataGridViewButtonCell Then Exit Sub
        If cell.ReadOnly Then
            cell.Style.BackColor = m_CellBackColorNotEdit
            ' The fore color is filled only when empty, so a text color chosen by the form
            ' survives on read-only cells.
            If cell.Style.ForeColor.IsEmpty Then cell.Style.ForeColor = m_CellForeColorNotEdit
        Else
            ' Colors are cleared only when they still equal the grid's own not-editable colors.
            ' This is how colors set by the grid are told apart from those set by the form.
            If cell.Style.BackColor = m_CellBackColorNotEdit Then cell.Style.BackColor = Color.Empty
            If cell.Style.ForeColor = m_CellForeColorNotEdit Then cell.Style.ForeColor = Color.Empty
        End If
    End Sub

    ''' <summary>選択色。</summary>
    Public Sub Set_CellColorSelected(ByVal fore As Color, ByVal back As Color)
        ' These go on the grid-wide default style. Selection colors set on a column or a cell take
        ' precedence over them.
        Me.DefaultCellStyle.SelectionForeColor = fore
        Me.DefaultCellStyle.SelectionBackColor = back
    End Sub

    '*******************************************************************************
    '                      行番号・行メニュー
    '*******************************************************************************
    ' LineNoFlag のとき、入力済みの行（AEC_RowCount 行）に 1, 2, … の行番号を付ける。
    Private Sub Set_LineNo()
        Dim i As Integer
        If Not m_LineNoFlag Then Exit Sub
        ' Every existing row is visited. For example, with m_RowCount = 3 and 5 rows, the headers
        ' read "1", "2", "3", "", "".
        For i = 0 To Me.Rows.Count - 1
            If i < m_RowCount Then
                Me.Rows(i).HeaderCell.Value = CStr(i + 1)
            Else
                Me.Rows(i).HeaderCell.Value = ""
            End If
        Next
    End Sub

    Protected Overrides Sub OnCellMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
        ' The base handler runs first, so the form's CellMouseClick handlers see the click before
        ' the menu opens.
        MyBase.OnCellMouseClick(e)
        ' The check uses the grid's own ReadOnly, not m_ReadOnly_Flg. Right clicks on column
        ' headers (row -1) never open the menu.
        If e.Button = MouseButtons.Right AndAlso m_LineMenuFlag AndAlso e.RowIndex >= 0 AndAlso Not Me.ReadOnly Then
            If m_LineMenu Is Nothing Then
                m_LineMenu = New ContextMenuStrip()
                m_LineMenu.Items.Add("行挿入", Nothing, AddressOf LineMenu_Insert)
                m_LineMenu.Items.Add("行削除", Nothing, AddressOf LineMenu_Delete)
            End If
            m_MenuRow = e.RowIndex
            m_LineMenu.Items(0).Enabled = Line_CanInsert(e.RowIndex)
            ' Delete is offered only on entered rows, matching the guard in Line_Delete.
            m_LineMenu.Items(1).Enabled = e.RowIndex < m_RowCount
            Dim r As Rectangle = Me.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            ' The mouse position in the event is relative to the clicked cell, so the cell's
            ' origin is added to place the menu in grid coordinates.
            m_LineMenu.Show(Me, r.X + e.X, r.Y + e.Y)
        End If
    End Sub

    ''' <summary>
    ''' Insertion is allowed anywhere from row 0 to the first row after the entered ones, and only
    ''' while a spare row remains at the bottom for Line_Insert to drop. For example, with
    ''' m_RowCount = 3, 10 rows and Gyo_Nmax = 0, rows 0 to 3 may insert and row 4 may not. With
    ''' Gyo_Nmax = 3, none may.
    ''' </summary>
    Private Function Line_CanInsert(ByVal row As Integer) As Boolean
        If row > m_RowCount Then Return False
        If m_RowCount >= Me.Rows.Count Then Return False
        If m_Gyo_Nmax > 0 AndAlso m_RowCount >= m_Gyo_Nmax Then Return False
        Return True
    End Function

    Private Sub LineMenu_Insert(ByVal sender As Object, ByVal e As EventArgs)
        Line_Insert(m_MenuRow)
    End Sub

    Private Sub LineMenu_Delete(ByVal sender As Object, ByVal e As EventArgs)
        Line_Delete(m_MenuRow)
    End Sub

    ' row の位置に空の行を入れる（行数は変えず、最後の空き行を詰める）。
    Friend Sub Line_Insert(ByVal row As Integer)
        ' The rules are checked again because Line_Insert is Friend and can be called without the
        ' menu.
        If Not Line_CanInsert(row) Then Exit Sub
        ' Any pending edit is committed before rows shift, so the typed value stays with its
        ' original row.
        Me.EndEdit()
        Dim h As Integer = Me.Rows(row).Height
        ' The last row, which lies beyond the entered rows, is dropped first so the total row
        ' count stays the same after the insert.
        Me.Rows.RemoveAt(Me.Rows.Count - 1)
        Me.Rows.Insert(row, 1)
        ' The new row takes the height of the row that used to be at this position.
        Me.Rows(row).Height = h
        ' The inserted row's cells are set to "" rather than left empty, matching the blank rows
        ' made by Line_Delete.
        Line_Blank(row)
        m_RowCount = m_RowCount + 1
        Set_LineNo()
        ' Cell colors are reapplied because the new row's cells have none of the per-cell
        ' read-only colors.
        Set_GridofCellEditData()
    End Sub

    ' row の行を削除し、以降を詰める（最後に空の行を足す）。
    Friend Sub Line_Delete(ByVal row As Integer)
        ' Only entered rows can be deleted. Row -1 or any row at or beyond m_RowCount is ignored.
        If row < 0 Or row >= m_RowCount Then Exit Sub
        Me.EndEdit()
        Dim h As Integer = Me.Rows(row).Height
        Me.Rows.RemoveAt(row)
        ' A row is added at the bottom so the total row count stays the same after the removal.
        Me.Rows.Add(1)
        Me.Rows(Me.Rows.Count - 1).Height = h
        Line_Blank(Me.Rows.Count - 1)
        m_RowCount = m_RowCount - 1
        Set_LineNo()
        Set_GridofCellEditData()
    End Sub

    Private Sub Line_Blank(ByVal row As Integer)
        Dim j As Integer
        For j = 0 To Me.Columns.Count - 1
            ' Button cells are skipped so their caption is not replaced by an empty value.
            If Not TypeOf Me.Rows(row).Cells(j) Is DataGridViewButtonCell Then Me.Rows(row).Cells(j).Value = ""
        Next
    End Sub

    '*******************************************************************************
    '                      イベント
    '*******************************************************************************
    ' Mono では、グリッドで最初のコンボボックスの編集のとき、編集コントロールを作る途中で CellLeave と
    ' CellEndEdit が来て値が空になり、編集コントロールも付かない。その間のイベントは出さず、編集を
    ' やめて値を戻す（もう一度クリックすれば普通に編集できる）。
    Private m_ComboBegin As DataGridViewCell = Nothing

    ''' <summary>
    ''' Only a combo cell that is not already inside this guarded path takes the special route.
    ''' m_ComboBegin also makes nested calls fall through to the base.
    ''' </summary>
    Public Overrides Function BeginEdit(ByVal selectAll As Boolean) As Boolean
        Dim cell As DataGridViewCell = Me.CurrentCell
        If cell Is Nothing OrElse Not TypeOf cell Is DataGridViewComboBoxCell OrElse m_ComboBegin IsNot Nothing Then
            Return MyBase.BeginEdit(selectAll)
        End If
        ' The value is saved before editing starts, because the failure described above leaves the
        ' cell empty.
        Dim v As Object = cell.Value
        Dim r As Boolean
        m_ComboBegin = cell
        Try
            r = MyBase.BeginEdit(selectAll)
            ' The base reported success but no editing control was attached. The edit is cancelled
            ' and the saved value is put back, and False tells the caller editing did not start.
            If r AndAlso Me.EditingControl Is Nothing Then
                MyBase.CancelEdit()
                cell.Value = v
                r = False
            End If
        Finally
            ' The guard is cleared even if the base throws, so later CellLeave and CellEndEdit
            ' events are not suppressed for good.
            m_ComboBegin = Nothing
        End Try
        Return r
    End Function

    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        ' The error flag is cleared at the start of every edit, so a stale error from an earlier
        ' cell is never read by this cell's CellEndEdit.
        Err_Flg = False
        MyBase.OnCellBeginEdit(e)
    End Sub

    ' セルを移るとき、.NET では CellLeave → CellEndEdit の順だが、Mono では CellEndEdit が先に来る。
    ' フォームは CellLeave で Err_Flg を立てて CellEndEdit で読むので、移動中に先に来た CellEndEdit は
    ' CellLeave の後まで遅らせる。
    Private m_Moving As Boolean = False
    ''' <summary>
    ''' Set once CellLeave has run during the current cell move. It tells OnCellEndEdit that the
    ''' end-edit event no longer needs to wait.
    ''' </summary>
    Private m_LeftInMove As Boolean = False
    ''' <summary>
    ''' Holds at most one end-edit event. A second one held before release replaces the first.
    ''' </summary>
    Private m_EndEditWait As DataGridViewCellEventArgs = Nothing

    Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean,
                                                           ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
        ' Only the outermost call manages the flags. Nested moves pass straight through so they do
        ' not reset m_LeftInMove mid-move.
        If m_Moving Then Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        m_Moving = True
        m_LeftInMove = False
        Try
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        Finally
            m_Moving = False
            ' A held end-edit event is released when the move finishes, even if CellLeave never
            ' came, so it is never lost.
            If m_EndEditWait IsNot Nothing Then
                Dim w As DataGridViewCellEventArgs = m_EndEditWait
                m_EndEditWait = Nothing
                Cell_EndEdit(w)
            End If
        End Try
    End Function

    Protected Overrides Sub OnCellLeave(ByVal e As DataGridViewCellEventArgs)
        ' CellLeave is suppressed while a combo edit is starting, as the comment above BeginEdit
        ' explains.
        If m_ComboBegin IsNot Nothing Then Exit Sub
        MyBase.OnCellLeave(e)
        If m_Moving Then
            m_LeftInMove = True
            ' CellLeave has now run, and the form may have set Err_Flg, so a CellEndEdit that
            ' arrived early is delivered now.
            If m_EndEditWait IsNot Nothing Then
                Dim w As DataGridViewCellEventArgs = m_EndEditWait
                m_EndEditWait = Nothing
                Cell_EndEdit(w)
            End If
        End If
    End Sub

    Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
        If m_ComboBegin IsNot Nothing Then Exit Sub
        ' On .NET, CellLeave sets m_LeftInMove first and CellEndEdit runs at once. On Mono,
        ' CellEndEdit arrives first, is held here, and is released by OnCellLeave or when the move
        ' ends. Outside a move it always runs at once.
        If m_Moving AndAlso Not m_LeftInMove Then
            m_EndEditWait = e
        Else
            Cell_EndEdit(e)
        End If
    End Sub

    ' 数値の列は書式を整えてからイベントを出し、その後で Err_Flg を戻す。
    Private Sub Cell_EndEdit(ByVal e As DataGridViewCellEventArgs)
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            Dim cell As DataGridViewCell = Me.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim fmt As String = Nothing
            If m_KetaMoji.TryGetValue(e.ColumnIndex, fmt) Then
                ' Val reads the leading number with '.' as the decimal point regardless of
                ' culture. With fmt "0.00", "12.5" becomes "12.50", "12abc" becomes "12.00", and
                ' "abc" becomes "0.00". Blank cells stay blank.
                Dim s As String = Trim(CStr(If(cell.Value, "")))
                If s <> "" Then cell.Value = Format(Val(s), fmt)
            End If
            ' 入力済みの次の行に入力したら入力行数を増やす。
            If e.RowIndex = m_RowCount AndAlso Trim(CStr(If(cell.Value, ""))) <> "" Then
                m_RowCount = m_RowCount + 1
                Set_LineNo()
            End If
        End If
        ' The base raises CellEndEdit after formatting, so handlers see the formatted value.
        ' Err_Flg is cleared only afterwards, so those handlers can still read it.
        MyBase.OnCellEndEdit(e)
        Err_Flg = False
    End Sub

    ' イメージのセルはクリックでオン／オフ（イベントより先に切り替える）。
    Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
        ' The toggle happens before the base raises CellClick, so click handlers see the new
        ' state. Read-only image cells and header clicks are left alone.
        If m_Img_Click_Flg AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            Dim cell As CheckImageCell = TryCast(Me.Rows(e.RowIndex).Cells(e.ColumnIndex), CheckImageCell)
            If cell IsNot Nothing AndAlso Not cell.ReadOnly Then
                cell.Checked = Not cell.Checked
                AEC_Set_Image(e.RowIndex, e.ColumnIndex)
            End If
        End If
        MyBase.OnCellClick(e)
    End Sub

    ' HelpMsgFlag のとき、セル（なければ列）の ToolTipText、なければ列見出しを HelpMsgCtl に出す。
    Protected Overrides Sub OnCellEnter(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellEnter(e)
        If m_HelpMsgFlag AndAlso m_HelpMsgCtl IsNot Nothing AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            ' Text is looked up in order: the cell's tooltip, then the column's tooltip, then the
            ' column header. The control is set even if all three are empty.
            Dim s As String = Me.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText
            If s = "" Then s = Me.Columns(e.ColumnIndex).ToolTipText
            If s = "" Then s = Me.Columns(e.ColumnIndex).HeaderText
            If TypeOf m_HelpMsgCtl Is ToolStripItem Then
                CType(m_HelpMsgCtl, ToolStripItem).Text = s
            ElseIf TypeOf m_HelpMsgCtl Is Control Then
                CType(m_HelpMsgCtl, Control).Text = s
            End If
        End If
    End Sub

    ' EnterFlg のとき、Enter で右のセルへ（行末なら次の行の先頭へ）。
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Both key paths are overridden. While a cell is being edited, Enter reaches the grid
        ' through ProcessDialogKey; otherwise it comes through ProcessDataGridViewKey.
        If m_EnterFlg AndAlso keyData = Keys.Enter Then Return Move_NextCell()
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        If m_EnterFlg AndAlso e.KeyData = Keys.Enter Then Return Move_NextCell()
        Return MyBase.ProcessDataGridViewKey(e)
    End Function

    ''' <summary>
    ''' The search starts one column right of the current cell and skips hidden rows and columns.
    ''' For example, with three visible columns, Enter at (row 1, col 2) moves to (row 1 → row 2,
    ''' col 0). Past the last visible cell it ends the edit and stays put. True is returned in every
    ''' case except when there is no current cell, so the Enter key is consumed.
    ''' </summary>
    Private Function Move_NextCell() As Boolean
        If Me.CurrentCell Is Nothing Then Return False
        Dim r As Integer = Me.CurrentCell.RowIndex
        Dim c As Integer = Me.CurrentCell.ColumnIndex + 1
        Do While r < Me.Rows.Count
            If Me.Rows(r).Visible Then
                Do While c < Me.Columns.Count
                    If Me.Columns(c).Visible Then
                        ' If setting CurrentCell throws, the exception is swallowed and the key
                        ' still counts as handled, leaving the current cell where it was.
                        Try
                            Me.CurrentCell = Me.Rows(r).Cells(c)
                        Catch ex As Exception
                        End Try
                        Return True
                    End If
                    c = c + 1
                Loop
            End If
            r = r + 1
            c = 0
        Loop
        Me.EndEdit()
        Return True
    End Function

    ' テキストのセルと行見出しの文字はグリッドが描く。Mono は文字の高さが行の高さ（から余白を引いた分）
    ' に収まらないと文字を描かないので、15～16 ピクセルの行が空に見える。背景・選択・罫線（行見出しの
    ' 矢印も）は普通に描かせ、文字は配置の左右に合わせ、上下は中央に、切り捨てずに描く。
    ' 編集中のセル、ボタン・イメージ・コンボボックスのセルはそれぞれのセルが描く。
    Protected Overrides Sub OnCellPainting(ByVal e As DataGridViewCellPaintingEventArgs)
        ' The base runs first so a form's CellPainting handler can take over by setting Handled.
        ' Such cells are then left alone.
        MyBase.OnCellPainting(e)
        If e.Handled OrElse e.RowIndex < 0 OrElse e.RowIndex >= Me.Rows.Count Then Exit Sub
        If (e.PaintParts And DataGridViewPaintParts.ContentForeground) = 0 Then Exit Sub
        ' Column -1 is the row header. It skips the cell-type check and also gets its line number
        ' drawn by the code below.
        If e.ColumnIndex >= 0 Then
            Dim cell As DataGridViewCell = Me.Rows(e.RowIndex).Cells(e.ColumnIndex)
            If Not TypeOf cell Is DataGridViewTextBoxCell OrElse cell.IsInEditMode Then Exit Sub
        End If
        ' Background, selection, borders and the header arrow are painted normally; only the text
        ' is left out, to be drawn below.
        e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
        Dim s As String = CStr(If(e.FormattedValue, ""))
        If s <> "" Then
            Dim fore As Color = e.CellStyle.ForeColor
            ' Selected cells use the selection fore color, so text stays readable on the selection
            ' background.
            If (e.State And DataGridViewElementStates.Selected) <> 0 Then fore = e.CellStyle.SelectionForeColor
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoClipping Or
                                           TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            Select Case e.CellStyle.Alignment
                Case DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.BottomCenter
                    flags = flags Or TextFormatFlags.HorizontalCenter
                Case DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight
                    flags = flags Or TextFormatFlags.Right
            End Select
            ' The rectangle is trimmed by 2 pixels on the right and 1 at the bottom, keeping text
            ' off the right and bottom grid lines.
            Dim r As New Rectangle(e.CellBounds.X, e.CellBounds.Y, e.CellBounds.Width - 2, e.CellBounds.Height - 1)
            Dim st As Drawing2D.GraphicsState = e.Graphics.Save()
            ' NoClipping lets text taller than the row still be drawn. Intersecting the clip with
            ' the cell bounds keeps it from spilling into neighbouring cells.
            e.Graphics.SetClip(e.CellBounds, Drawing2D.CombineMode.Intersect)
            TextRenderer.DrawText(e.Graphics, s, e.CellStyle.Font, r, fore, flags)
            e.Graphics.Restore(st)
        End If
        ' Handled is set even when there is no text, so the base does not paint the cell a second
        ' time.
        e.Handled = True
    End Sub

    ' 一覧にない値のコンボボックスなどで既定のエラー ダイアログを出さない。
    Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
        ' The exception is not rethrown, and False is passed to the base so no default dialog
        ' appears. Handlers of the DataError event still run.
        e.ThrowException = False
        MyBase.OnDataError(False, e)
    End Sub

    '*******************************************************************************
    '                      セルの種類
    '*******************************************************************************
    ''' <summary>使用可否付きのボタンのセル（使えないときは灰色で描く）。</summary>
    Friend Class DisableButtonCell
        Inherits DataGridViewButtonCell

        ''' <summary>
        ''' Clone copies this because the grid creates new rows' cells by cloning the column
        ''' template. Without that copy, new rows would reset to enabled.
        ''' </summary>
        Public Enabled As Boolean = True

        Public Overrides Function Clone() As Object
            Dim c As DisableButtonCell = CType(MyBase.Clone(), DisableButtonCell)
            c.Enabled = Me.Enabled
            Return c
        End Function

        Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer,
                                      ByVal elementState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object,
                                      ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle,
                                      ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
            ' Enabled buttons paint normally. Disabled ones are drawn by hand below: cell
            ' background, border, an inactive button face, and grey centered text.
            If Enabled Then
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
                Exit Sub
            End If
            Using b As New SolidBrush(cellStyle.BackColor)
                graphics.FillRectangle(b, cellBounds)
            End Using
            PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
            ' The button face is inset 2 pixels on each side so the cell border stays visible
            ' around it.
            Dim r As New Rectangle(cellBounds.X + 2, cellBounds.Y + 2, cellBounds.Width - 4, cellBounds.Height - 4)
            ControlPaint.DrawButton(graphics, r, ButtonState.Inactive)
            TextRenderer.DrawText(graphics, CStr(If(formattedValue, "")), cellStyle.Font, r, SystemColors.GrayText,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    ''' <summary>オン／オフを持つイメージのセル（チェックの絵を描く。セルの Value は使わない）。</summary>
    Friend Class CheckImageCell
        Inherits DataGridViewImageCell

        ''' <summary>
        ''' Kept on the cell itself, not in Value. Clone copies it so the template's state carries
        ''' over to cells of new rows.
        ''' </summary>
        Public Checked As Boolean = False
        ''' <summary>
        ''' These two bitmaps are shared by every CheckImageCell and returned directly as formatted
        ''' values, so no cell may dispose them.
        ''' </summary>
        Private Shared s_On As Bitmap
        Private Shared s_Off As Bitmap

        Public Overrides Function Clone() As Object
            Dim c As CheckImageCell = CType(MyBase.Clone(), CheckImageCell)
            c.Checked = Me.Checked
            Return c
        End Function

        Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                       ByVal valueTypeConverter As System.ComponentModel.TypeConverter,
                                                       ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter,
                                                       ByVal context As DataGridViewDataErrorContexts) As Object
            ' The value passed in is ignored; the image always follows Checked.
            Return Check_Image(Checked)
        End Function

        Friend Shared Function Check_Image(ByVal b As Boolean) As Bitmap
            ' Both bitmaps are built together on first use, so checking s_On alone is enough.
            If s_On Is Nothing Then
                s_On = Draw_Check(True)
                s_Off = Draw_Check(False)
            End If
            If b Then Return s_On Else Return s_Off
        End Function

        Private Shared Function Draw_Check(ByVal b As Boolean) As Bitmap
            Dim bmp As New Bitmap(13, 13)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.DrawRectangle(Pens.DimGray, 0, 0, 12, 12)
                If b Then
                    Using p As New Pen(Color.Black, 2)
                        g.DrawLines(p, New Point() {New Point(3, 6), New Point(5, 9), New Point(10, 3)})
                    End Using
                End If
            End Using
            Return bmp
        End Function
    End Class

    ''' <summary>使用可否付きのコンボボックスのセル（一覧にない値もそのまま表示する）。</summary>
    Friend Class GridComboCell
        Inherits DataGridViewComboBoxCell

        Public Enabled As Boolean = True

        Public Overrides Function Clone() As Object
            Dim c As GridComboCell = CType(MyBase.Clone(), GridComboCell)
            c.Enabled = Me.Enabled
            Return c
        End Function

        Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                       ByVal valueTypeConverter As System.ComponentModel.TypeConverter,
                                                       ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter,
                                                       ByVal context As DataGridViewDataErrorContexts) As Object
            Try
                Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
            Catch ex As Exception
                ' A value missing from the item list makes the base throw. Here such a value is
                ' shown as its own text, and null or DBNull show as "".
                If value Is Nothing OrElse IsDBNull(value) Then Return ""
                Return value.ToString()
            End Try
        End Function
    End Class

End Class

''' <summary>GARDENIA_GRID の旧名（同じコントロール）。</summary>
Public Class AEC_GRID
    Inherits GARDENIA_GRID
End Class
