' Moves values between the form's AEC_GRID editors and the shared Include data: the Fsk rows of a
' pile, the PC Hr and Ukehari Dn lists, the RC Jijyu and Hr lists, the Horo section values and the
' Horo span inputs. Layout methods build a grid's columns, rows, headers and size, and the fill
' methods then write into the rows and columns they expect. Each Set_ method writes stored values
' into the grid, and the matching Get_ method commits the pending edit and copies the grid back.
' For variable-length lists, the setter fills the first count rows and blanks the rest, and the
' getter recounts the leading non-blank rows to set the new count before parsing the values with
' Val. Option Strict Off is what allows the late-bound comparisons between cell Values (typed
' Object) and strings used throughout.
Option Strict Off
Option Explicit On

Imports ShapeType
Imports Sanbashi.Include
Imports System.Math
Imports Sanbashi.ModJUDGE_RC
Imports Sanbashi.ModDataTable
Imports Sanbashi.ClsOutput
Imports Sanbashi.ClsOutput_Kasyo
Imports Sanbashi.ClsOutput_Sokuten
Imports Sanbashi.ClsOutput_Kuisei
Imports Sanbashi.ClsInput_Kasyo
Imports Sanbashi.ClsInput_Sokuten
Imports Sanbashi.ClsInput_Kuisei
Imports Sanbashi.ClsInput_Seikei_Kasyo
Imports Sanbashi.ClsOutput_Seikei_Kasyo
Imports OpenSees.ModOpenSees
Imports System.Windows.Forms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "PictureBox外観"
#End Region

    ''' <summary>
    ''' Copies one Fsk table of pile KHN, row KuN back from the grid; Index picks which Fsk entry
    ''' receives the data.
    ''' </summary>
    Private Sub Get_Grid_Fsk_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal KHN As Integer, ByVal KuN As Integer)
        Dim i As Integer
        Dim j As Integer = 0

        ' EndEdit commits the cell still being edited, so its typed text is read rather than its
        ' previous value.
        Call Grid.EndEdit()
        ' Counts only the unbroken run of rows from the top whose column 0 and column 2 are both
        ' filled. For example, if rows 0–2 are complete and row 3 lacks a value in column 2, j is
        ' 3 and any filled rows after row 3 are dropped.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(2).Value <> "" Then
                j = j + 1
            Else
                Exit For
            End If
        Next

        ' A negative pile or row index skips storing entirely, although the grid has already been
        ' counted and committed.
        If KHN >= 0 And KuN >= 0 Then
            If j <> Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).Np Then
                ' Np ends up equal to j in both branches. Stored entries beyond j are not cleared,
                ' but they fall outside Np.
                Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).Np = j
            End If
            For i = 0 To Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).Np - 1
                Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).LvMj(i) = CStr(Grid.Rows(i).Cells(0).Value)
                ' The two named levels are stored as switches 2 and 1. Only other names take a
                ' height from column 1, so for the named levels LvHe keeps whatever value it held
                ' before.
                If Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).LvMj(i) = "上部工下端" Then
                    Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 2
                ElseIf Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).LvMj(i) = "仮想地表面" Then
                    Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 1
                Else
                    Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 0
                    Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).LvHe(i) = Val(Grid.Rows(i).Cells(1).Value)
                End If
                ' Val reads the leading number of the text: a blank cell gives 0, and "12.5abc"
                ' gives 12.5.
                Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).DVal(i) = Val(Grid.Rows(i).Cells(2).Value)
                ' Any text other than 防食なし, including a blank cell, stores Bosk as 1.
                If Grid.Rows(i).Cells(3).Value = "防食なし" Then
                    Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).Bosk(i) = 0
                Else
                    Include_Pile.Pile(KHN).KRow(KuN).Fsk(Index).Bosk(i) = 1
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Lays out the two-column length/height grid with 50 rows of 16 pixels and sizes it to show
    ''' five rows.
    ''' </summary>
    Private Sub Set_Grid_PC_Hr(ByVal Grid As AEC_GRID)
        Grid.AEC_LineMenuFlag = True
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 25
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Dim i As Integer
        Dim w As Single = Grid.RowHeadersWidth
        Dim h As Single = Grid.ColumnHeadersHeight
        Grid.SelectionMode = DataGridViewSelectionMode.CellSelect
        Call Grid.Set_GridofRowCount_TxtAll(2)
        Grid.Columns(0).HeaderText = "長さ(m)"
        Grid.Columns(1).HeaderText = "高さ(m)"
        Grid.RowCount = 50
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
        Next
        ' The height is 20 + 16 × 5 = 100, so only five of the 50 rows fit in the visible area.
        h = h + Grid.Rows(0).Height * 5
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 60
            Call Grid.Set_KetaMoji(i, "##0.000", True)
            w = w + Grid.Columns(i).Width
        Next
        ' The width is 25 + 60 + 60 = 145 for the row header and columns, plus 18 pixels, giving
        ' 163.
        Grid.Width = CInt(w + 18)
        Grid.Height = CInt(h)
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
    End Sub

    ''' <summary>
    ''' Writes the Hr points into the first np rows with three decimals and 1-based row numbers. np
    ''' must not exceed the grid's row count.
    ''' </summary>
    Private Sub Set_Grid_PC_Hr_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer

        For i = 0 To Include.Blgdata.Jobuko.PC.Hr.np - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Include.Blgdata.Jobuko.PC.Hr.L(i), "#0.000")
            Grid.Rows(i).Cells(1).Value = Format(Include.Blgdata.Jobuko.PC.Hr.H(i), "#0.000")
        Next

        ' Blanks the rows after the list, so that values left from a longer earlier list do not
        ' remain.
        For i = Include.Blgdata.Jobuko.PC.Hr.np To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
        Next
        Grid.AEC_RowCount = Include.Blgdata.Jobuko.PC.Hr.np
    End Sub

    ''' <summary>
    ''' Reads the Hr points back. The count comes from the unbroken run of non-blank length cells
    ''' only.
    ''' </summary>
    Private Sub Get_Grid_PC_Hr_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim j As Integer = 0

        Call Grid.EndEdit()
        For i = 0 To Grid.Rows.Count - 1
            ' A row with a length but a blank height still counts, and its height is stored as 0.
            If Grid.Rows(i).Cells(0).Value <> "" Then
                j = j + 1
            Else
                Exit For
            End If
        Next

        If j <> Include.Blgdata.Jobuko.PC.Hr.np Then
            Include.Blgdata.Jobuko.PC.Hr.np = j
        End If
        For i = 0 To Include.Blgdata.Jobuko.PC.Hr.np - 1
            Include.Blgdata.Jobuko.PC.Hr.L(i) = Val(Grid.Rows(i).Cells(0).Value)
            Include.Blgdata.Jobuko.PC.Hr.H(i) = Val(Grid.Rows(i).Cells(1).Value)
        Next
    End Sub

    ''' <summary>
    ''' Fills the grid from Jijyu set p in the same way as the Hr lists, then redraws that set's
    ''' picture.
    ''' </summary>
    Private Sub Set_Grid_RC_Jj_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)
        Dim i As Integer

        For i = 0 To Include.Blgdata.Jobuko.RC.Jijyu(p).Ns - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Include.Blgdata.Jobuko.RC.Jijyu(p).Pos(i), "#0.000")
            Grid.Rows(i).Cells(1).Value = Format(Include.Blgdata.Jobuko.RC.Jijyu(p).Sig(i), "#0.000")
        Next

        For i = Include.Blgdata.Jobuko.RC.Jijyu(p).Ns To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
        Next
        Grid.AEC_RowCount = Include.Blgdata.Jobuko.RC.Jijyu(p).Ns
        ' The pictures are offset by two from p: p = 0 draws on Pic_bm(2) and Pic_gm(2). The call
        ' comes after the fill, so it sees the grid with the new values.
        Call Draw_BK.DrawJiju_Data(Pic_bm(p + 2), Pic_gm(p + 2), Grid, p)
    End Sub

    ''' <summary>
    ''' Reads Jijyu set p back; the count is the unbroken run of rows with a non-blank Pos cell.
    ''' </summary>
    Private Sub Get_Grid_RC_Jj_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)
        Dim i As Integer
        Dim j As Integer = 0

        Call Grid.EndEdit()
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
                j = j + 1
            Else
                Exit For
            End If
        Next

        If j <> Include.Blgdata.Jobuko.RC.Jijyu(p).Ns Then
            Include.Blgdata.Jobuko.RC.Jijyu(p).Ns = j
        End If
        For i = 0 To Include.Blgdata.Jobuko.RC.Jijyu(p).Ns - 1
            Include.Blgdata.Jobuko.RC.Jijyu(p).Pos(i) = Val(Grid.Rows(i).Cells(0).Value)
            Include.Blgdata.Jobuko.RC.Jijyu(p).Sig(i) = Val(Grid.Rows(i).Cells(1).Value)
        Next
    End Sub

    ''' <summary>
    ''' Fills the three-column L/H/B grid from Hr set p and blanks the unused rows below it.
    ''' </summary>
    Private Sub Set_Grid_RC_Hr_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)
        Dim i As Integer

        For i = 0 To Include.Blgdata.Jobuko.RC.Hr(p).np - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Include.Blgdata.Jobuko.RC.Hr(p).L(i), "#0.000")
            Grid.Rows(i).Cells(1).Value = Format(Include.Blgdata.Jobuko.RC.Hr(p).H(i), "#0.000")
            Grid.Rows(i).Cells(2).Value = Format(Include.Blgdata.Jobuko.RC.Hr(p).B(i), "#0.000")
        Next

        For i = Include.Blgdata.Jobuko.RC.Hr(p).np To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
            Grid.Rows(i).Cells(2).Value = ""
        Next
        Grid.AEC_RowCount = Include.Blgdata.Jobuko.RC.Hr(p).np
    End Sub

    ''' <summary>
    ''' Reads Hr set p back. Only column 0 decides the count; blank H or B cells are stored as 0.
    ''' </summary>
    Private Sub Get_Grid_RC_Hr_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)
        Dim i As Integer
        Dim j As Integer = 0

        Call Grid.EndEdit()
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
                j = j + 1
            Else
                Exit For
            End If
        Next

        If j <> Include.Blgdata.Jobuko.RC.Hr(p).np Then
            Include.Blgdata.Jobuko.RC.Hr(p).np = j
        End If
        For i = 0 To Include.Blgdata.Jobuko.RC.Hr(p).np - 1
            Include.Blgdata.Jobuko.RC.Hr(p).L(i) = Val(Grid.Rows(i).Cells(0).Value)
            Include.Blgdata.Jobuko.RC.Hr(p).H(i) = Val(Grid.Rows(i).Cells(1).Value)
            Include.Blgdata.Jobuko.RC.Hr(p).B(i) = Val(Grid.Rows(i).Cells(2).Value)
        Next
    End Sub

    ''' <summary>
    ''' Fills one row per 列 from Ukehari Dn and sets Ukehari.Np, which Get_Grid_GLength_Data later
    ''' uses as its row count.
    ''' </summary>
    Private Sub Set_Grid_GLength_Data(ByVal Grid As AEC_GRID)
        Dim n As Integer, i As Integer
        Dim w As Integer = 240

        ' The starting value of 240 is always replaced. The width assumes every column is as wide
        ' as column 0: with a 40-pixel row header and three 60-pixel columns, w is 220.
        w = Grid.RowHeadersWidth + Grid.Columns(0).Width * Grid.ColumnCount
        ' Runs before any Dn value is formatted into the grid.
        Call Get_GLength_Dn_AB()
        n = Include.Blgdata.Num(Include.Blgdata.Kihon.UkehariPos)
        ' Six or more rows get 18 extra pixels of width, which matches the fixed body height of 75
        ' set below (five rows of 15 pixels).
        If n >= 6 Then
            Grid.Width = w + 18
        Else
            Grid.Width = w
        End If
        Include.Blgdata.Jobuko.PC.Ukehari.Np = n
        Grid.RowCount = n
        Dim h As Integer
        For i = 0 To Grid.RowCount - 1
            n = i + 1
            Grid.Rows(i).HeaderCell.Value = CStr(n) & "列目"
            ' Dn is 1-based while grid rows are 0-based: row 0, labelled 1列目, shows Dn(1).
            Grid.Rows(i).Cells(0).Value = Format(Include.Blgdata.Jobuko.PC.Ukehari.Dn(n).a, "0.000")
            Grid.Rows(i).Cells(1).Value = Format(Include.Blgdata.Jobuko.PC.Ukehari.Dn(n).b, "0.000")
            Grid.Rows(i).Cells(2).Value = Format(Include.Blgdata.Jobuko.PC.Ukehari.Dn(n).c, "0.000")
            Grid.Rows(i).Height = 15
        Next
        h = Grid.ColumnHeadersHeight + 75
        Grid.Height = h
        ' Grid(0, 0) requires at least one row, so a count of 0 fails here. The next two lines
        ' remove the selection highlight from the first cell.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''' <summary>
    ''' Copies rows 0 to Np−1 back into Dn(1) through Dn(Np). The grid must still have the Np rows
    ''' created by Set_Grid_GLength_Data.
    ''' </summary>
    Private Sub Get_Grid_GLength_Data(ByVal Grid As AEC_GRID)
        Call Grid.EndEdit()
        Dim i As Integer, r As Integer
        For i = 1 To Include.Blgdata.Jobuko.PC.Ukehari.Np
            r = i - 1
            Include.Blgdata.Jobuko.PC.Ukehari.Dn(i).a = Val(Grid.Rows(r).Cells(0).Value)
            Include.Blgdata.Jobuko.PC.Ukehari.Dn(i).b = Val(Grid.Rows(r).Cells(1).Value)
            Include.Blgdata.Jobuko.PC.Ukehari.Dn(i).c = Val(Grid.Rows(r).Cells(2).Value)
        Next
    End Sub

    ''' <summary>
    ''' Builds a read-only, eight-row, single-column grid with labels for section values. sw chooses
    ''' between the labels ending in c and those ending in e.
    ''' </summary>
    Private Sub Set_Grid_Horo(ByVal Grid As AEC_GRID, ByVal sw As Integer)
        Dim i As Integer, w As Integer, h As Integer
        Dim col As DataGridViewTextBoxColumn
        Dim fnt As System.Drawing.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0F)

        ' Creates the grid's value column here rather than relying on columns the grid already
        ' has.
        col = New DataGridViewTextBoxColumn
        col.ReadOnly = True
        Grid.Columns.Add(col)
        Grid.Columns(0).DataPropertyName = "I_HORO"
        Grid.Columns(0).Name = "I_HORO"
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Column headers are hidden, so each value is identified only by its row header.
        Grid.ColumnHeadersVisible = False
        Grid.RowCount = 8
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowHeadersDefaultCellStyle.Font = fnt
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns(0).DefaultCellStyle.Font = fnt
        Grid.Columns(0).ReadOnly = True
        Grid.Columns(0).DefaultCellStyle.BackColor = Color.White
        Grid.Columns(0).DefaultCellStyle.ForeColor = Color.Black
        ' The selection colours equal the normal colours, so a selected cell looks the same as an
        ' unselected one.
        Grid.Columns(0).DefaultCellStyle.SelectionBackColor = Color.White
        Grid.Columns(0).DefaultCellStyle.SelectionForeColor = Color.Black
        If sw = 0 Then
            Grid.Rows(0).HeaderCell.Value = "Ac (cm2)"
            Grid.Rows(1).HeaderCell.Value = "yuc(cm )"
            Grid.Rows(2).HeaderCell.Value = "ylc(cm )"
            Grid.Rows(3).HeaderCell.Value = "epc(cm )"
            Grid.Rows(4).HeaderCell.Value = "Ic (cm4)"
            Grid.Rows(5).HeaderCell.Value = "wuc(cm3)"
            Grid.Rows(6).HeaderCell.Value = "wlc(cm3)"
            Grid.Rows(7).HeaderCell.Value = "wpc(cm3)"
        Else
            Grid.Rows(0).HeaderCell.Value = "Ae (cm2)"
            Grid.Rows(1).HeaderCell.Value = "yue(cm )"
            Grid.Rows(2).HeaderCell.Value = "yle(cm )"
            Grid.Rows(3).HeaderCell.Value = "epe(cm )"
            Grid.Rows(4).HeaderCell.Value = "Ie (cm4)"
            Grid.Rows(5).HeaderCell.Value = "wue(cm3)"
            Grid.Rows(6).HeaderCell.Value = "wle(cm3)"
            Grid.Rows(7).HeaderCell.Value = "wpe(cm3)"
        End If
        Grid.RowHeadersWidth = 68
        Grid.Columns(0).Width = 65
        ' Width 68 + 65 = 133; height 1 + 8 × 15 = 121.
        w = Grid.RowHeadersWidth + Grid.Columns(0).Width
        h = 1
        For i = 0 To 7
            Grid.Rows(i).Height = 15
            h = h + Grid.Rows(i).Height
        Next
        Grid.Width = w
        Grid.Height = h
    End Sub

    ''' <summary>
    ''' Maps each row's column-0 text to a code in sw_PC_hnj at the same 0-based index: 杭部材 gives 1,
    ''' バネ(水平ローラー) gives 2, 水平ローラー gives 3, and any other text, including a blank cell, gives 4.
    ''' sw_PC_hnj must have as many entries as the grid has rows.
    ''' </summary>
    Private Sub Get_Grid_PileMode_Data(ByVal Grid As AEC_GRID)
        Call Grid.EndEdit()
        Dim i As Integer
        For i = 0 To Grid.Rows.Count - 1
            Select Case Grid.Rows(i).Cells(0).Value
                Case "杭部材"
                    Include.Blgdata.Jobuko.PC.sw_PC_hnj(i) = 1
                Case "バネ(水平ローラー)"
                    Include.Blgdata.Jobuko.PC.sw_PC_hnj(i) = 2
                Case "水平ローラー"
                    Include.Blgdata.Jobuko.PC.sw_PC_hnj(i) = 3
                Case Else
                    Include.Blgdata.Jobuko.PC.sw_PC_hnj(i) = 4
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Copies either Horo(n) (when sw = 0) or Horo_T into the shared Horo_C, then shows the element
    ''' at Index. Each call overwrites Horo_C, and n is ignored when sw is not 0. The row order
    ''' matches the labels from Set_Grid_Horo.
    ''' </summary>
    Public Sub Set_Grid_Horo_Data(ByVal Grid As AEC_GRID, ByVal n As Integer, ByVal Index As Integer, ByVal sw As Integer)
        If sw = 0 Then
            Call Include.Horo_C.Copy(Include.Blgdata.Jobuko.PC.Horo(n), 0, 0)
        Else
            Call Include.Horo_C.Copy(Include.Blgdata.Jobuko.PC.Horo_T, 0, 0)
        End If
        ' Areas get one decimal place, the three lengths two, and the last four values are rounded
        ' to whole numbers, all with thousands separators.
        Grid.Rows(0).Cells(0).Value = Format(Include.Horo_C.Aa(Index), "#,##0.0")
        Grid.Rows(1).Cells(0).Value = Format(Include.Horo_C.yu(Index), "#,##0.00")
        Grid.Rows(2).Cells(0).Value = Format(Include.Horo_C.yl(Index), "#,##0.00")
        Grid.Rows(3).Cells(0).Value = Format(Include.Horo_C.ep(Index), "#,##0.00")
        Grid.Rows(4).Cells(0).Value = Format(Include.Horo_C.Ii(Index), "#,###,##0")
        Grid.Rows(5).Cells(0).Value = Format(Include.Horo_C.wu(Index), "#,###,##0")
        Grid.Rows(6).Cells(0).Value = Format(Include.Horo_C.wl(Index), "#,###,##0")
        Grid.Rows(7).Cells(0).Value = Format(Include.Horo_C.wp(Index), "#,###,##0")

        Dim i As Integer, k As Integer
        ' Makes every cell read-only again each time values are shown.
        For i = 0 To Grid.Rows.Count - 1
            For k = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(k).ReadOnly = True
            Next
        Next
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''' <summary>
    ''' Lays out the 14-column span grid. Columns 3 and 4 are combo boxes offering 剛結 or ピン, and
    ''' column 5 offers 1 to 10.
    ''' </summary>
    Private Sub Set_Grid_HoroLen(ByVal Grid As AEC_GRID)
        Call Grid.Set_GridofRowCount_TxtAll(14)
        Call Grid.Set_GridofCol_ComboBox(3, "剛結|ピン")
        Call Grid.Set_GridofCol_ComboBox(4, "剛結|ピン")
        Call Grid.Set_GridofCol_ComboBox(5, "1|2|3|4|5|6|7|8|9|10")

        Dim i As Integer
        For i = 0 To Grid.ColumnCount - 1
            ' Each column is named I_FPOS followed by its index, from I_FPOS0 to I_FPOS13.
            Grid.Columns(i).DataPropertyName = "I_FPOS" & CStr(i)
            Grid.Columns(i).Name = "I_FPOS" & CStr(i)
            Grid.Columns(i).Width = 45
            Grid.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Grid.RowHeadersWidth = 75
        Grid.ColumnHeadersHeight = 50
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(0).HeaderCell.Value = "SL"
        Grid.Columns(1).HeaderCell.Value = "GL"
        Grid.Columns(2).HeaderCell.Value = "KS"
        Grid.Columns(3).HeaderCell.Value = "結合条件1"
        Grid.Columns(4).HeaderCell.Value = "結合条件2"
        Grid.Columns(5).HeaderCell.Value = "横桁数"
        Grid.Columns(6).HeaderCell.Value = "L1"
        Grid.Columns(7).HeaderCell.Value = "L2"
        Grid.Columns(8).HeaderCell.Value = "P1"
        Grid.Columns(9).HeaderCell.Value = "P2"
        Grid.Columns(10).HeaderCell.Value = "Q1"
        Grid.Columns(11).HeaderCell.Value = "Q2"
        Grid.Columns(12).HeaderCell.Value = "GL計算"
        Grid.Columns(13).HeaderCell.Value = "判定"
        Call Grid.Set_KetaMoji(0, "#0.000", True)
        Call Grid.Set_KetaMoji(1, "#0.000", True)
        Call Grid.Set_KetaMoji(2, "#0.000", True)
        Call Grid.Set_KetaMoji(6, "#0.000", True)
        Call Grid.Set_KetaMoji(7, "#0.000", True)
        Call Grid.Set_KetaMoji(8, "#0.000", True)
        Call Grid.Set_KetaMoji(9, "#0.000", True)
        Call Grid.Set_KetaMoji(10, "#0.000", True)
        Call Grid.Set_KetaMoji(11, "#0.000", True)
        Call Grid.Set_KetaMoji(12, "#0.000", True)
        ' Columns 12 and 13 are hidden, which leaves 12 visible columns for the width calculation
        ' below.
        Grid.Columns(12).Visible = False
        Grid.Columns(13).Visible = False
        Grid.AEC_HelpMsgCtl = ToolStripStatusLabel1
        Grid.AEC_HelpMsgFlag = True
        Grid.AEC_Cell_EditFlg = False
        Grid.Columns(0).Selected = False
        Grid.Columns(1).Selected = False
        Grid.Columns(2).Selected = False
        ' SL, GL and KS are shown grey and read-only, and Get_Grid_HoroLen_Data never reads them
        ' back.
        Grid.Columns(0).ReadOnly = True
        Grid.Columns(1).ReadOnly = True
        Grid.Columns(2).ReadOnly = True
        Grid.Columns(0).DefaultCellStyle.BackColor = Color.LightGray
        Grid.Columns(1).DefaultCellStyle.BackColor = Color.LightGray
        Grid.Columns(2).DefaultCellStyle.BackColor = Color.LightGray
        Grid.Columns(12).DefaultCellStyle.BackColor = Color.LightGray
        Grid.Columns(13).DefaultCellStyle.BackColor = Color.LightGray
        Grid.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns(12).Selected = False
        Grid.Columns(13).Selected = False
        ' Width 75 + 45 × 12 + 2 = 617; height 50 + 90 + 2 = 142.
        Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width * 12 + 2
        Grid.Height = Grid.ColumnHeadersHeight + 90 + 2
    End Sub

    ''' <summary>
    ''' Reads rows 0 to HNum−1 into Horo(1) through Horo(HNum), so the grid needs at least HNum
    ''' rows.
    ''' </summary>
    Private Sub Get_Grid_HoroLen_Data(ByVal Grid As AEC_GRID)
        Call Grid.EndEdit()
        Dim i As Integer, r As Integer
        For i = 1 To Include.Blgdata.HNum
            r = i - 1
            ' Only 剛結 stores 0. ピン, a blank cell or any other text stores 1.
            If Grid.Rows(r).Cells(3).Value = "剛結" Then
                Include.Blgdata.Horo(i).p1 = 0
            Else
                Include.Blgdata.Horo(i).p1 = 1
            End If
            If Grid.Rows(r).Cells(4).Value = "剛結" Then
                Include.Blgdata.Horo(i).p2 = 0
            Else
                Include.Blgdata.Horo(i).p2 = 1
            End If
            ' CInt rounds halves to the nearest even number, so "2.5" gives 2; a blank cell gives
            ' 0.
            Include.Blgdata.Horo(i).Ny = CInt(Val(Grid.Rows(r).Cells(5).Value))
            ' Columns 6 to 11 fill the two-element arrays in pairs: L from columns 6–7, P from 8–9
            ' and Q from 10–11.
            Include.Blgdata.Horo(i).L(0) = Val(Grid.Rows(r).Cells(6).Value)
            Include.Blgdata.Horo(i).L(1) = Val(Grid.Rows(r).Cells(7).Value)
            Include.Blgdata.Horo(i).P(0) = Val(Grid.Rows(r).Cells(8).Value)
            Include.Blgdata.Horo(i).P(1) = Val(Grid.Rows(r).Cells(9).Value)
            Include.Blgdata.Horo(i).Q(0) = Val(Grid.Rows(r).Cells(10).Value)
            Include.Blgdata.Horo(i).Q(1) = Val(Grid.Rows(r).Cells(11).Value)
        Next
    End Sub
End Class
