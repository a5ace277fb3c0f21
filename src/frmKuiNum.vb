' A dialog for viewing and editing one column of per-pile values for one of four direction cases,
' chosen by the shared S_R_Index. The constructor lays out a fixed 20-row grid. Load sets the
' direction label and fills the grid from Blgdata.Cal, showing only as many rows as that case's
' pile count. OK writes those rows back to the same array slot and closes. Cancel closes without
' writing. Load and save both work out the array index from S_R_Index, so it must hold the same
' value for the whole life of the form.
Imports System.Windows.Forms.DataGridViewContentAlignment

Public Class frmKuiNum
    Private Sub frmKuiNum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Cases 0 and 2 are perpendicular to the normal and cases 1 and 3 are parallel to it; any
        ' other value leaves the label as designed.
        Select Case S_R_Index
            Case 0
                Me.Lbl_gm.Text = "法線直角方向1"
            Case 1
                Me.Lbl_gm.Text = "法線平行方向1"
            Case 2
                Me.Lbl_gm.Text = "法線直角方向2"
            Case 3
                Me.Lbl_gm.Text = "法線平行方向2"
        End Select
        ' This runs after the constructor has created the rows, so there are rows ready to fill.
        Call Set_Grid_KuiNum_Data(Me.GridofKuiNum)
    End Sub
#Region " Grid 作成 "
    Private Sub Set_Grid_KuiNum(ByVal Grid As AEC_GRID)

        'グリッドのアイテムを作成
        Call Grid.Set_GridofRowCount_TxtAll(1)
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 30
        Grid.StandardTab = True
        Grid.BorderStyle = BorderStyle.None
        ' Width and height add up the header sizes plus each row, so the grid fits its content
        ' exactly: 30+60=90 wide and 20+20×16=340 high.
        Dim Width As Single = Grid.RowHeadersWidth
        Dim Height As Single = Grid.ColumnHeadersHeight + 0

        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

        Dim I As Integer
        'ヘッダー
        Grid.RowCount = 20

        Grid.Columns(0).HeaderCell.Value = "杭本数"
        Grid.Columns(0).Width = 60
        Grid.Set_KetaMoji(0, "##0.000", True)
        For I = 0 To Grid.RowCount - 1
            Grid.Rows(I).Height = 16
            Grid.Rows(I).HeaderCell.Value = CStr(I + 1)
            Height += Grid.Rows(I).Height
        Next
        Width += Grid.Columns(0).Width
        Height = Height
        Grid.Width = Width
        Grid.Height = Height
        Grid.RowHeadersDefaultCellStyle.Alignment = MiddleRight
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.Set_CellColorSelected(Color.White, Color.Navy) '選択色
        ' Any error from this selection attempt is swallowed.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Set_Grid_KuiNum_Data(ByVal Grid As AEC_GRID)
        Dim I As Integer
        Dim KNH As Integer
        Dim KINDEX As Integer
        Select Case S_R_Index
            Case 0, 2
                ' The first array index is clamped at 0, so case 0 gives -1→0 and case 2 gives 1;
                ' likewise case 1 gives -1→0 and case 3 gives 1.
                KINDEX = S_R_Index - 1
                If Kindex < 0 Then Kindex = 0
                KNH = Blgdata.Cal.KNHT '杭本数
            Case 1, 3
                KINDEX = S_R_Index - 2
                If Kindex < 0 Then Kindex = 0
                KNH = Blgdata.Cal.KNHH '杭本数
        End Select
        For I = 0 To KNH - 1
            Select Case S_R_Index
                Case 1, 3
                    Grid.Rows(I).Cells(0).Value = Strings.Format(Blgdata.Cal.KSHH(KINDEX, I), "##0.000")
                Case 0, 2
                    Grid.Rows(I).Cells(0).Value = Strings.Format(Blgdata.Cal.KSHT(KINDEX, I), "##0.000")
            End Select
            Grid.Rows(I).Visible = True
        Next
        ' Rows past the pile count are hidden, so only entries in use appear.
        For I = KNH To Grid.Rows.Count - 1
            Grid.Rows(I).Visible = False
        Next
    End Sub
    Private Sub Get_Grid_KuiNum_Data(ByVal Grid As AEC_GRID)
        Dim I As Integer
        Dim KNH As Integer
        Dim KINDEX As Integer
        Select Case S_R_Index
            Case 0, 2
                KINDEX = S_R_Index - 1
                If Kindex < 0 Then Kindex = 0
                KNH = Blgdata.Cal.KNHT '杭本数
            Case 1, 3
                KINDEX = S_R_Index - 2
                If Kindex < 0 Then Kindex = 0
                KNH = Blgdata.Cal.KNHH '杭本数
        End Select
        ' Only the first KNH rows are read back. Val turns non-numeric cell text into 0.
        For I = 0 To KNH - 1
            Select Case S_R_Index
                Case 1, 3
                    Blgdata.Cal.KSHH(KINDEX, I) = Val(Grid.Rows(I).Cells(0).Value)
                Case 0, 2
                    Blgdata.Cal.KSHT(KINDEX, I) = Val(Grid.Rows(I).Cells(0).Value)
            End Select
        Next
    End Sub
    '-----------------------------------------------------------------------------------------------------------------

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        Call Get_Grid_KuiNum_Data(Me.GridofKuiNum)
        ' The edits are saved before the form closes. Cancel skips this step, so its edits are
        ' lost.
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        Me.Close() : Me.Dispose()
    End Sub
#End Region
    ''' <summary>
    ''' The layout is built once here, so Load only has to fill in the values.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Call Set_Grid_KuiNum(Me.GridofKuiNum)
    End Sub
End Class
