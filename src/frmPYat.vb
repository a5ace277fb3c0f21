''' <summary>
''' A dialog for editing one column of per-span k coefficients for one of four cases chosen by the
''' shared S_K_Index. The constructor builds a fixed 22-row grid. Load captions the label and copies
''' values from PYht (cases 0 and 2) or PYhh (cases 1 and 3) into the grid, showing only as many
''' rows as yHT or yHH gives. OK writes the edited values back into the same array slots before
''' closing, while Cancel closes without writing anything.
''' </summary>
Public Class frmPYat
    Private Sub frmPYat_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Even cases are the normal-perpendicular direction and odd cases the normal-parallel one;
        ' any value other than 0 to 2 falls through to case 3's caption.
        If S_K_Index = 0 Then
            Lbl_gm.Text = "法線直角方向１"
        ElseIf S_K_Index = 1 Then
            Lbl_gm.Text = "法線平行方向１"
        ElseIf S_K_Index = 2 Then
            Lbl_gm.Text = "法線直角方向２"
        Else
            Lbl_gm.Text = "法線平行方向２"
        End If
        Set_Grid_PYat_Data(GridofPYat)
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Set_Grid_PYat(Me.GridofPYat)

    End Sub
    Private Sub Set_Grid_PYat(ByVal Grid As AEC_GRID)
        Dim idx As Integer
        Dim ShtHyt As Integer
        Dim ShtHyh As Integer


        Grid.Set_GridofRowCount_TxtAll(1)           '列項目をセット
        ' Rows are fixed here, before any data is loaded, so Set_Grid_PYat_Data can only show or
        ' hide rows and cannot add them.
        Grid.RowCount = 22  'Max22行 

        Grid.Set_KetaMoji(0, "#0.000", True)

        For idx = 0 To Grid.RowCount - 1
            Grid.Rows(idx).HeaderCell.Value = "スパン" & StrTool.ValToStr(idx + 1, "#0", 2)
            Grid.Rows(idx).Height = 15
        Next


        Grid.RowHeadersWidth = 60

        Grid.Columns(0).Width = 80
        Grid.StandardTab = True

        Grid.Columns(0).HeaderCell.Value = "係数 k"

        Grid.ColumnHeadersHeight = 15
        '**************************************************
        '自動幅調整

        ShtHyt = Grid.RowHeadersWidth
        ShtHyh = Grid.ColumnHeadersHeight
        ShtHyt = ShtHyt + Grid.Columns(0).Width

        ' The height follows the fixed row count, e.g. 15 + 22 × 15 + 2 = 347, and the width is 60
        ' + 80 + 2 = 142.
        For idx = 0 To Grid.RowCount - 1
            ShtHyh = ShtHyh + 15
        Next
        Grid.Width = ShtHyt + 2

        Grid.Height = ShtHyh + 2

        ''**************************************************
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False

    End Sub
    Private Sub Set_Grid_PYat_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim s_Hanii As Integer
        Dim Sa_Index As Integer

        Select Case S_K_Index
            Case 0, 2
                ' The subtraction maps cases 0 and 1 to array index 0, after clamping −1 up to 0,
                ' and cases 2 and 3 to index 1.
                Sa_Index = S_K_Index - 1
                If Sa_Index < 0 Then Sa_Index = 0

                s_Hanii = Blgdata.GPw.yHT
            Case 1, 3
                Sa_Index = S_K_Index - 2
                If Sa_Index < 0 Then Sa_Index = 0

                s_Hanii = Blgdata.GPw.yHH
        End Select

        For i = 0 To s_Hanii - 1
            Select Case S_K_Index

                Case 0, 2
                    Grid.Rows(i).Visible = True
                    Grid.Rows(i).Cells(0).Value = Format(Blgdata.GPw.PYht(Sa_Index, i), "#0.000")

                Case 1, 3
                    Grid.Rows(i).Visible = True
                    Grid.Rows(i).Cells(0).Value = Format(Blgdata.GPw.PYhh(Sa_Index, i), "#0.000")
            End Select


        Next

        ' Rows past the data range are hidden so only real spans can be edited.
        For i = s_Hanii To Grid.Rows.Count - 1
            Grid.Rows(i).Visible = False
        Next


    End Sub
    Private Sub Get_Grid_PYat_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim s_Hanii As Integer
        Dim Sa_Index As Integer

        Select Case S_K_Index
            Case 0, 2
                Sa_Index = S_K_Index - 1
                If Sa_Index < 0 Then Sa_Index = 0

                s_Hanii = Blgdata.GPw.yHT
            Case 1, 3
                ' This mapping must match Set_Grid_PYat_Data so each value is written back to the
                ' slot it was read from.
                Sa_Index = S_K_Index - 2
                If Sa_Index < 0 Then Sa_Index = 0

                s_Hanii = Blgdata.GPw.yHH
        End Select


        For i = 0 To s_Hanii - 1
            Select Case S_K_Index

                Case 0, 2
                    ' Val reads only the leading numeric part of the text, so entries with no
                    ' leading digits store 0.
                    Blgdata.GPw.PYht(Sa_Index, i) = Val(Grid.Rows(i).Cells(0).Value)

                Case 1, 3
                    Blgdata.GPw.PYhh(Sa_Index, i) = Val(Grid.Rows(i).Cells(0).Value)
            End Select

        Next


    End Sub

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        Get_Grid_PYat_Data(GridofPYat)
        Me.Close() : Me.Dispose()

    End Sub

    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        Me.Close() : Me.Dispose()

    End Sub
End Class
