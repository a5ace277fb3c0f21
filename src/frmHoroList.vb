''' <summary>
''' ホロー桁（断面）の編集。
''' The caller loads Horo_C from the entry to edit and sets frmMain.Horo_Index (0: list entry
''' Blgdata.Jobuko.PC.Horo(FHN), 1: the support-part working copy Horo_T) before ShowDialog.
''' The form edits Horo_C (name, outline dimensions, hollow part, tendon positions), shows the
''' section with DrawHoro and its properties from Horo_C.Cal_HoroShgn, and on OK writes Horo_C
''' back into the entry. A new entry (FHN past the last one) raises HoroCstmNm; either way the
''' girder combo of frmMain is rebuilt, since the callers do nothing after the dialog closes.
''' With frmMain.Horo_Index 1 only the hollow part can be changed.
''' </summary>
Public Class frmHoroList

    ' PC() indices edited in each grid, with their row captions.
    Private ReadOnly GaiIdx() As Integer = {0, 10, 7, 4, 5, 6, 8, 9}
    Private ReadOnly GaiNm() As String = {"上幅", "下幅", "桁高", "側面 斜部の高さ", "側面 鉛直部の高さ",
                                          "PCスペース", "PC間隔", "中央間隔（1/2）"}
    Private ReadOnly ChuIdx() As Integer = {17, 11, 12, 15, 16}
    Private ReadOnly ChuNm() As String = {"中空部 幅", "下床版厚（中央）", "下面ハンチ高", "上面ハンチ", "上床版厚"}

    Private Pic_bm As Graphics
    Private Loading As Boolean

    Private Sub frmHoroList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Loading = True

        Set_Grid_Value(Grd_Gai, GaiNm)
        Set_Grid_Value(Grd_Chu, ChuNm)

        Grd_PCK.Columns.Clear()
        Grd_PCK.Columns.Add("X", "X")
        Grd_PCK.Columns.Add("Y", "Y")
        Grd_PCK.Columns.Add("Kei", "径")
        For i = 0 To 2
            Grd_PCK.Columns(i).Width = 68
            Grd_PCK.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Grd_PCK.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        Grd_Sei.Columns.Clear()
        Grd_Sei.Columns.Add("C", "コンクリート総断面")
        Grd_Sei.Columns.Add("E", "PC鋼材換算断面")
        For i = 0 To 1
            Grd_Sei.Columns(i).Width = 140
            Grd_Sei.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Grd_Sei.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        Grd_Sei.RowCount = 8
        Grd_Sei.Rows(0).HeaderCell.Value = "A  (cm2)"
        Grd_Sei.Rows(1).HeaderCell.Value = "yu (cm )"
        Grd_Sei.Rows(2).HeaderCell.Value = "yl (cm )"
        Grd_Sei.Rows(3).HeaderCell.Value = "ep (cm )"
        Grd_Sei.Rows(4).HeaderCell.Value = "I  (cm4)"
        Grd_Sei.Rows(5).HeaderCell.Value = "wu (cm3)"
        Grd_Sei.Rows(6).HeaderCell.Value = "wl (cm3)"
        Grd_Sei.Rows(7).HeaderCell.Value = "wp (cm3)"

        ' 中空部 編集 (Horo_T) changes the hollow part only: the outline and tendons belong to
        ' the girder chosen on the main screen.
        If frmMain.Horo_Index = 1 Then
            Me.Text = "ホロー桁　支点部　中空部の編集"
            Cmb_Name.Enabled = False
            Grd_Gai.ReadOnly = True
            Grd_PCK.ReadOnly = True
            Grd_PCK.AllowUserToAddRows = False
            Grd_PCK.AllowUserToDeleteRows = False
        Else
            Me.Text = "ホロー桁の編集"
        End If

        Put_Data()

        Pic_Horo.Image = New Bitmap(Pic_Horo.ClientSize.Width, Pic_Horo.ClientSize.Height)
        Pic_bm = Graphics.FromImage(Pic_Horo.Image)

        Loading = False

        Disp_Horo()
    End Sub

    Private Sub Set_Grid_Value(ByVal Grid As DataGridView, ByVal Nm() As String)
        Dim i As Integer

        Grid.Columns.Clear()
        Grid.Columns.Add("V", "")
        Grid.Columns(0).Width = 90
        Grid.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.RowCount = Nm.Length
        For i = 0 To Nm.Length - 1
            Grid.Rows(i).HeaderCell.Value = Nm(i)
        Next
    End Sub

    ''' <summary>Horo_C → 画面</summary>
    Private Sub Put_Data()
        Dim i As Integer

        Cmb_Name.Text = Horo_C.Name

        For i = 0 To GaiIdx.Length - 1
            Grd_Gai.Rows(i).Cells(0).Value = Format(Horo_C.PC(GaiIdx(i)), "#0.0")
        Next
        For i = 0 To ChuIdx.Length - 1
            Grd_Chu.Rows(i).Cells(0).Value = Format(Horo_C.PC(ChuIdx(i)), "#0.0")
        Next

        Grd_PCK.Rows.Clear()
        For i = 0 To Horo_C.Np - 1
            Grd_PCK.Rows.Add(Format(Horo_C.PCK(i).X, "#0.0"), Format(Horo_C.PCK(i).Y, "#0.0"), CStr(Horo_C.PCK(i).Kei))
        Next
    End Sub

    ''' <summary>画面 → Horo_C</summary>
    Private Sub Get_Data()
        Dim i As Integer, n As Integer

        Horo_C.Name = Cmb_Name.Text

        For i = 0 To GaiIdx.Length - 1
            Horo_C.PC(GaiIdx(i)) = Val(Grd_Gai.Rows(i).Cells(0).Value)
        Next
        For i = 0 To ChuIdx.Length - 1
            Horo_C.PC(ChuIdx(i)) = Val(Grd_Chu.Rows(i).Cells(0).Value)
        Next
        ' The derived dimensions follow the rules DrawHoro applies to Horo_T.
        Horo_C.PC(3) = Horo_C.PC(7) - Horo_C.PC(4) - Horo_C.PC(5)
        Horo_C.PC(13) = (Horo_C.PC(0) - Horo_C.PC(17)) / 2
        Horo_C.PC(14) = Horo_C.PC(7) - (Horo_C.PC(11) + Horo_C.PC(12) + Horo_C.PC(15) + Horo_C.PC(16))

        If frmMain.Horo_Index = 1 Then Exit Sub

        n = 0
        For i = 0 To Grd_PCK.Rows.Count - 1
            If Not Grd_PCK.Rows(i).IsNewRow Then n += 1
        Next
        Horo_C.Np = n
        ' Init gives PCK 100 entries; more rows make it longer.
        ReDim Preserve Horo_C.PCK(Math.Max(n - 1, 99))
        n = 0
        For i = 0 To Grd_PCK.Rows.Count - 1
            If Not Grd_PCK.Rows(i).IsNewRow Then
                Horo_C.PCK(n).X = Val(Grd_PCK.Rows(i).Cells(0).Value)
                Horo_C.PCK(n).Y = Val(Grd_PCK.Rows(i).Cells(1).Value)
                Horo_C.PCK(n).Kei = Val(Grd_PCK.Rows(i).Cells(2).Value)
                n += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' 断面性能の計算と断面図の表示。
    ''' DrawHoro draws list entry i with Horo_T: the edit is put in its place for the drawing
    ''' only, and the entries are restored afterwards.
    ''' </summary>
    Private Sub Disp_Horo()
        Dim i As Integer, k As Integer
        Dim keepName As String

        Horo_C.Cal_HoroShgn(Blgdata.Jobuko.PC.HDanse)
        For k = 0 To 1
            Grd_Sei.Rows(0).Cells(k).Value = Format(Horo_C.Aa(k), "#,##0.0")
            Grd_Sei.Rows(1).Cells(k).Value = Format(Horo_C.yu(k), "#,##0.00")
            Grd_Sei.Rows(2).Cells(k).Value = Format(Horo_C.yl(k), "#,##0.00")
            Grd_Sei.Rows(3).Cells(k).Value = Format(Horo_C.ep(k), "#,##0.00")
            Grd_Sei.Rows(4).Cells(k).Value = Format(Horo_C.Ii(k), "#,###,##0")
            Grd_Sei.Rows(5).Cells(k).Value = Format(Horo_C.wu(k), "#,###,##0")
            Grd_Sei.Rows(6).Cells(k).Value = Format(Horo_C.wl(k), "#,###,##0")
            Grd_Sei.Rows(7).Cells(k).Value = Format(Horo_C.wp(k), "#,###,##0")
        Next

        If frmMain.Horo_Index = 1 Then
            i = frmMain.Cmb_gm0200.SelectedIndex
        Else
            i = FHN
        End If
        If i < 0 Or i > UBound(Blgdata.Jobuko.PC.Horo) Then Exit Sub

        Dim keepH = Blgdata.Jobuko.PC.Horo(i)
        Dim keepT = Blgdata.Jobuko.PC.Horo_T
        keepName = Blgdata.Jobuko.PC.Horo(i).Name
        Try
            If frmMain.Horo_Index = 1 Then
                Blgdata.Jobuko.PC.Horo_T = Horo_C
                Cmb_Name.Text = keepName
            Else
                Blgdata.Jobuko.PC.Horo(i) = Horo_C
            End If
            DrawHoro(i, Pic_bm, Pic_Horo, Cmb_Name, 0)
        Finally
            Blgdata.Jobuko.PC.Horo(i) = keepH
            Blgdata.Jobuko.PC.Horo(i).Name = keepName
            Blgdata.Jobuko.PC.Horo_T = keepT
            If frmMain.Horo_Index = 1 Then Cmb_Name.Text = Horo_C.Name
        End Try
        Pic_Horo.Refresh()
    End Sub

    Private Sub Grd_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                Handles Grd_Gai.CellEndEdit, Grd_Chu.CellEndEdit, Grd_PCK.CellEndEdit
        Dim Grid As DataGridView = sender

        If Loading Then Exit Sub
        ' Val gives 0 for text that is not numeric.
        Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(Val(Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value), "#0.0")
        Get_Data()
        Disp_Horo()
    End Sub

    Private Sub Grd_PCK_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles Grd_PCK.UserDeletedRow
        If Loading Then Exit Sub
        Get_Data()
        Disp_Horo()
    End Sub

    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        Grd_Gai.EndEdit()
        Grd_Chu.EndEdit()
        Grd_PCK.EndEdit()
        Get_Data()

        Save_Horo()

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Horo_C を編集元（Horo(FHN) または Horo_T）に書き戻し、メイン画面のホロー桁一覧を更新する。
    ''' </summary>
    Friend Sub Save_Horo()
        Dim n As Integer

        If frmMain.Horo_Index = 1 Then
            Blgdata.Jobuko.PC.Horo_T.Copy(Horo_C, 0, 0)
            n = frmMain.Cmb_gm0200.SelectedIndex
        Else
            Blgdata.Jobuko.PC.Horo(FHN).Copy(Horo_C, 0, 0)
            ' 新規追加: the caller has grown Horo() to FHN; the entry becomes a custom one, which
            ' can be edited and deleted.
            If FHN > HoroNumber + HoroCstmNm - 1 Then
                HoroCstmNm = HoroCstmNm + 1
                Blgdata.Jobuko.PC.Horo(FHN).sw_Edt = 1
            End If
            n = FHN
        End If

        frmMain.Set_Cmb_Horo(n)
    End Sub

    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click
        Me.Close()
    End Sub

    Private Sub frmHoroList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Load builds the grids again for the next edit.
        If Pic_bm IsNot Nothing Then Pic_bm.Dispose()
        Pic_bm = Nothing
        Me.Dispose()
    End Sub

End Class
