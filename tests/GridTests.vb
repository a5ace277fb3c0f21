''' <summary>
''' The grid control AEC_GRID / GARDENIA_GRID, the results form's designer pieces and
''' resources.
''' </summary>
Public Class GridTests

    ' Grid on a shown form, built as the Set_Grid_* routines build theirs: text columns, a combo
    ' column 2, an image column 1, a button column 6, numeric column 0, read-only column 5.
    Private Shared Function NewGrid(f As Form) As AEC_GRID
        ' At 760 x 260 the grid fits inside the 800 x 320 form, so its cells get display
        ' rectangles. With AllowUserToAddRows off, RowCount 10 means exactly ten rows and no extra
        ' new-row line.
        Dim g As New AEC_GRID With {.Location = New Point(0, 0), .Size = New Size(760, 260)}
        f.Controls.Add(g)
        g.AllowUserToAddRows = False
        ' The grid has seven columns, indices 0 to 6. Column 6 is the last one, which the
        ' Enter-wrap test relies on.
        g.Set_GridofRowCount_TxtAll(7)
        g.Set_GridofCol_ComboBox(2, "───|ｸﾚｰﾝ")
        g.Set_GridofCol_Image(1)
        g.Set_GridofCol_Button(6)
        g.RowCount = 10
        ' Column 0 gets the "##0.000" format; later tests expect typed "2.5" to read back as
        ' "2.500".
        g.Set_KetaMoji(0, "##0.000", True)
        For r As Integer = 0 To 9
            ' Rows 0 to 2 get "1.000", "2.000" and "3.000", and rows 3 to 9 stay blank. That is
            ' why AEC_RowCount is set to 3 below, and why line numbers are expected on those three
            ' rows only.
            If r < 3 Then g.Rows(r).Cells(0).Value = Format(r + 1, "##0.000") Else g.Rows(r).Cells(0).Value = ""
        Next
        g.AEC_LineNoFlag = True
        g.AEC_RowCount = 3
        Return g
    End Function

    Private Shared Sub WithShownGrid(body As Action(Of AEC_GRID))
        RunSta(Sub()
                   Using f As New Form With {.Width = 800, .Height = 320}
                       Dim g As AEC_GRID = NewGrid(f)
                       ' Show followed by DoEvents lets the form create its handles and lay out
                       ' before the body runs. Focus puts the grid in the state that keyboard
                       ' editing starts from.
                       f.Show()
                       Application.DoEvents()
                       g.Focus()
                       body(g)
                   End Using
               End Sub)
    End Sub

    Private Shared Sub RunSta(body As Action)
        Dim err As Exception = Nothing
        ' Windows Forms controls need a single-threaded apartment thread. The body's exception is
        ' caught on that thread and rethrown after Join, so a failure reaches the test instead of
        ' escaping on a background thread.
        Dim t As New System.Threading.Thread(Sub()
                                                 Try
                                                     body()
                                                 Catch ex As Exception
                                                     err = ex
                                                 End Try
                                             End Sub)
        t.SetApartmentState(System.Threading.ApartmentState.STA)
        t.Start()
        t.Join()
        ' Wrapping the error keeps the original exception as InnerException, so its stack trace is
        ' not lost.
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ' Types text into (row, col) and moves on to (row2, col2), as the user does.
    Private Shared Sub TypeInto(g As GARDENIA_GRID, row As Integer, col As Integer, text As String, row2 As Integer, col2 As Integer)
        g.CurrentCell = g.Rows(row).Cells(col)
        ' BeginEdit(True) selects the whole content, so setting EditingControl.Text replaces it.
        ' Moving CurrentCell then ends the edit, which raises CellLeave and CellEndEdit, and
        ' DoEvents runs any posted messages before the caller asserts. A read-only cell would
        ' leave EditingControl as Nothing, so callers pass editable cells.
        g.BeginEdit(True)
        g.EditingControl.Text = text
        g.CurrentCell = g.Rows(row2).Cells(col2)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Both_prefixes_reach_the_same_setting()
        Dim g As New AEC_GRID
        ' AEC_GRID widens to GARDENIA_GRID, so it derives from it. Each value is set under one
        ' prefix and read under the other, which only passes if both names share one storage.
        Dim gg As GARDENIA_GRID = g
        g.AEC_RowCount = 7
        gg.GARDENIA_CellBackColorNotEdit = Color.Pink
        g.Aec_Img_Click_Flg = False
        Assert.Equal(7, gg.GARDENIA_RowCount)
        Assert.Equal(Color.Pink, g.AEC_CellBackColorNotEdit)
        Assert.False(gg.Gardenia_Img_Click_Flg)
    End Sub

    <Fact>
    Public Sub A_disabled_button_reads_back_false_through_ImgValue()
        WithShownGrid(Sub(g)
                          Assert.IsAssignableFrom(Of DataGridViewButtonColumn)(g.Columns(6))
                          ' Disabling the button in row 1 makes ImgValue read False there, while
                          ' row 2 keeps True. Enabling it again brings back True, so the setting
                          ' is per cell and can be undone.
                          g.Set_DisableButtonEnabled(1, 6, False)
                          g.Set_DisableButtonEnabled(2, 6, True)
                          Assert.False(g.ImgValue(1, 6))
                          Assert.True(g.ImgValue(2, 6))
                          g.Set_DisableButtonEnabled(1, 6, True)
                          Assert.True(g.ImgValue(1, 6))
                      End Sub)
    End Sub

    <Fact>
    Public Sub A_click_on_an_image_cell_toggles_it_before_the_forms_CellClick_handler_runs()
        WithShownGrid(Sub(g)
                          Dim seen As New List(Of Boolean)
                          AddHandler g.CellClick, Sub(s, e) seen.Add(g.ImgValue(e.RowIndex, e.ColumnIndex))
                          g.ImgValue(0, 1) = False
                          ' The protected OnCellClick is called through reflection, so CellClick
                          ' is raised without mouse coordinates. DataGridViewCellEventArgs takes
                          ' the column first, so (1, 0) is the image cell in row 0. It starts
                          ' False, and the handler sees True after the first click and False after
                          ' the second, so the grid toggles the value before it raises the event.
                          Dim click As Reflection.MethodInfo = GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                          click.Invoke(g, {New DataGridViewCellEventArgs(1, 0)})
                          click.Invoke(g, {New DataGridViewCellEventArgs(1, 0)})
                          Assert.Equal({True, False}, seen.ToArray())
                      End Sub)
    End Sub

    <Fact>
    Public Sub Typed_numbers_take_the_column_format_when_the_edit_ends_and_blanks_stay_blank()
        WithShownGrid(Sub(g)
                          Dim atEndEdit As String = Nothing
                          AddHandler g.CellEndEdit, Sub(s, e) atEndEdit = CStr(g.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                          ' Column 0 turns "2.5" into "2.500", and the CellEndEdit handler already
                          ' sees the formatted text, so the format is applied before that event. A
                          ' blank entry stays "" and does not become "0.000".
                          TypeInto(g, 1, 0, "2.5", 1, 3)
                          Assert.Equal("2.500", CStr(g.Rows(1).Cells(0).Value))
                          Assert.Equal("2.500", atEndEdit)
                          TypeInto(g, 2, 0, "", 2, 3)
                          Assert.Equal("", CStr(g.Rows(2).Cells(0).Value))
                          ' Column 3 has no format: text stays as typed.
                          TypeInto(g, 1, 3, "2.5", 1, 4)
                          Assert.Equal("2.5", CStr(g.Rows(1).Cells(3).Value))
                      End Sub)
    End Sub

    <Fact>
    Public Sub Err_Flg_set_in_CellLeave_is_seen_by_CellEndEdit_and_then_cleared()
        WithShownGrid(Sub(g)
                          Dim seen As New List(Of Boolean)
                          ' Only an edit in column 0 sets the flag. CellEndEdit records it as set,
                          ' and afterwards the grid has cleared it. The second edit in column 3
                          ' records False, so the flag is not carried into the next edit.
                          AddHandler g.CellLeave, Sub(s, e) If e.ColumnIndex = 0 Then g.Err_Flg = True
                          AddHandler g.CellEndEdit, Sub(s, e) seen.Add(g.Err_Flg)
                          TypeInto(g, 0, 0, "-1", 0, 3)
                          Assert.Equal({True}, seen.ToArray())
                          Assert.False(g.Err_Flg)
                          ' The next edit of another column starts with the flag clear.
                          TypeInto(g, 0, 3, "x", 0, 4)
                          Assert.Equal({True, False}, seen.ToArray())
                      End Sub)
    End Sub

    <Fact>
    Public Sub Read_only_cells_take_the_NotEdit_colours_and_lose_them_when_editable_again()
        WithShownGrid(Sub(g)
                          g.AEC_CellBackColorNotEdit = Color.LightGray
                          g.AEC_CellForeColorNotEdit = Color.Black
                          g.Columns(4).ReadOnly = True
                          ' Only column 4 is read-only, so only it takes the NotEdit colours.
                          ' IsEmpty means the cell style has no colour of its own. Row 5 is blank,
                          ' so the colouring covers empty rows as well.
                          g.Set_GridofCellEditColor(3, 4)
                          Assert.Equal(Color.LightGray, g.Rows(5).Cells(4).Style.BackColor)
                          Assert.Equal(Color.Black, g.Rows(5).Cells(4).Style.ForeColor)
                          Assert.True(g.Rows(5).Cells(3).Style.BackColor.IsEmpty)

                          g.Columns(4).ReadOnly = False
                          ' After ReadOnly changes, Set_GridofCellEditData re-applies the colours.
                          ' Once AEC_Cell_Col_Flg is turned off below, it leaves them untouched.
                          g.Set_GridofCellEditData()
                          Assert.True(g.Rows(5).Cells(4).Style.BackColor.IsEmpty)

                          ' Without Cell_Col_Flg the grid leaves colours alone.
                          g.AEC_Cell_Col_Flg = False
                          g.Columns(3).ReadOnly = True
                          g.Set_GridofCellEditData()
                          Assert.True(g.Rows(5).Cells(3).Style.BackColor.IsEmpty)
                      End Sub)
    End Sub

    <Fact>
    Public Sub A_cell_combo_takes_its_list_keeps_its_value_and_can_be_disabled()
        WithShownGrid(Sub(g)
                          Dim list As New BindingSource
                          list.Add("9.0")
                          list.Add("12.0")
                          g.Rows(1).Cells(4).Value = "12.0"
                          ' This call takes the column before the row, while the Enabled calls
                          ' below take the row first. The one cell becomes a combo cell, the row
                          ' still has seven cells with the button in column 6, and the value
                          ' "12.0" survives because it is one of the list items.
                          g.Set_GridofCell_DisabledComboBox(4, 1, list)
                          Assert.IsAssignableFrom(Of DataGridViewComboBoxCell)(g.Rows(1).Cells(4))
                          Assert.Equal(7, g.Rows(1).Cells.Count)
                          Assert.IsAssignableFrom(Of DataGridViewButtonCell)(g.Rows(1).Cells(6))
                          Assert.Equal("12.0", CStr(g.Rows(1).Cells(4).Value))
                          Assert.Same(list, CType(g.Rows(1).Cells(4), DataGridViewComboBoxCell).DataSource)

                          ' Disabling makes the cell read-only and gives it the NotEdit back
                          ' colour; enabling clears ReadOnly again.
                          g.Set_DisabledComboBoxEnabled(1, 4, False)
                          Assert.True(g.Rows(1).Cells(4).ReadOnly)
                          Assert.Equal(g.AEC_CellBackColorNotEdit, g.Rows(1).Cells(4).Style.BackColor)
                          g.Set_DisabledComboBoxEnabled(1, 4, True)
                          Assert.False(g.Rows(1).Cells(4).ReadOnly)
                      End Sub)
    End Sub

    <Fact>
    Public Sub Typing_into_the_first_empty_row_counts_it_and_numbers_it()
        WithShownGrid(Sub(g)
                          ' Row 3 is the first blank row. Typing "4" into it raises AEC_RowCount
                          ' from 3 to 4 and gives it the header "4", while row 4 stays unnumbered.
                          TypeInto(g, 3, 0, "4", 4, 3)
                          Assert.Equal(4, g.AEC_RowCount)
                          Assert.Equal("4", CStr(g.Rows(3).HeaderCell.Value))
                          Assert.Equal("", CStr(g.Rows(4).HeaderCell.Value))
                      End Sub)
    End Sub

    <Fact>
    Public Sub The_row_menu_inserts_and_deletes_filled_rows_and_renumbers()
        WithShownGrid(Sub(g)
                          ' Line_Insert(1) puts a blank row at index 1 and pushes "2.000" and
                          ' "3.000" down by one. Rows.Count stays at 10, so the grid does not
                          ' grow, and the filled count becomes 4 with headers 1 to 4.
                          ' Line_Delete(0) then removes "1.000" and moves the rows up, bringing
                          ' the count back to 3.
                          g.Line_Insert(1)
                          Assert.Equal(4, g.AEC_RowCount)
                          Assert.Equal(10, g.Rows.Count)
                          Assert.Equal({"1.000", "", "2.000", "3.000"}, Enumerable.Range(0, 4).Select(Function(i) CStr(g.Rows(i).Cells(0).Value)).ToArray())
                          Assert.Equal({"1", "2", "3", "4", ""}, Enumerable.Range(0, 5).Select(Function(i) CStr(g.Rows(i).HeaderCell.Value)).ToArray())
                          g.Line_Delete(0)
                          Assert.Equal(3, g.AEC_RowCount)
                          Assert.Equal({"", "2.000", "3.000", ""}, Enumerable.Range(0, 4).Select(Function(i) CStr(g.Rows(i).Cells(0).Value)).ToArray())
                          ' An empty row below the filled ones is not deleted.
                          g.Line_Delete(5)
                          Assert.Equal(3, g.AEC_RowCount)
                      End Sub)
    End Sub

    <Fact>
    Public Sub The_help_label_shows_the_current_cells_help_text()
        WithShownGrid(Sub(g)
                          Dim lbl As New ToolStripStatusLabel("")
                          ' Column 3 has a tooltip and column 4 only a header. The label takes the
                          ' tooltip where there is one and otherwise the header text. With
                          ' AEC_HelpMsgFlag off, moving the current cell leaves the label showing
                          ' its last text.
                          g.Columns(3).ToolTipText = "荷重を入力します"
                          g.Columns(4).HeaderText = "水平力"
                          g.AEC_HelpMsgCtl = lbl
                          g.AEC_HelpMsgFlag = True
                          g.CurrentCell = g.Rows(1).Cells(3)
                          Assert.Equal("荷重を入力します", lbl.Text)
                          g.CurrentCell = g.Rows(1).Cells(4)
                          Assert.Equal("水平力", lbl.Text)
                          g.AEC_HelpMsgFlag = False
                          g.CurrentCell = g.Rows(2).Cells(3)
                          Assert.Equal("水平力", lbl.Text)
                      End Sub)
    End Sub

    <Fact>
    Public Sub With_EnterFlg_Enter_moves_right_and_wraps_to_the_next_row()
        WithShownGrid(Sub(g)
                          ' ProcessDialogKey is the method that an Enter key press in the grid
                          ' reaches, so it is called directly. From column 4, Enter skips the
                          ' hidden column 5 and lands on 6. From column 6, the last column, it
                          ' wraps to column 0 of the next row, written here as Point(column, row)
                          ' = (0, 1).
                          Dim key As Reflection.MethodInfo = GetType(GARDENIA_GRID).GetMethod("ProcessDialogKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                          g.AEC_EnterFlg = True
                          g.Columns(5).Visible = False
                          g.CurrentCell = g.Rows(0).Cells(4)
                          key.Invoke(g, {Keys.Enter})
                          Assert.Equal(6, g.CurrentCell.ColumnIndex)
                          key.Invoke(g, {Keys.Enter})
                          Assert.Equal(New Point(0, 1), New Point(g.CurrentCell.ColumnIndex, g.CurrentCell.RowIndex))
                      End Sub)
    End Sub

    ' The forms set 15-16 px rows; Mono drops the text of a cell or row header whose row is lower than the font.
    <Fact>
    Public Sub Text_and_line_numbers_are_drawn_in_a_15_px_row()
        WithShownGrid(Sub(g)
                          g.Font = New Font("MS UI Gothic", 9.0!)
                          For r As Integer = 0 To 9
                              g.Rows(r).Height = 15
                          Next
                          g.Rows(1).Cells(3).Value = "SKK400"
                          Application.DoEvents()
                          Using bmp As New Bitmap(g.Width, g.Height)
                              g.DrawToBitmap(bmp, New Rectangle(Point.Empty, g.Size))
                              ' A cell counts as drawn when more than 10 of its pixels are dark.
                              ' The row header, column -1, only needs more than 3, because the
                              ' line number of row 1 is a single short digit.
                              Assert.True(DarkPixels(bmp, g.GetCellDisplayRectangle(3, 1, False)) > 10, "cell text")
                              Assert.True(DarkPixels(bmp, g.GetCellDisplayRectangle(0, 1, False)) > 10, "numeric cell text")
                              Assert.True(DarkPixels(bmp, g.GetCellDisplayRectangle(-1, 1, False)) > 3, "line number")
                          End Using
                      End Sub)
    End Sub

    ' 計算条件のグリッドのように高さを表示行に合わせたグリッドで、行の表示を入れ替えた後も表示行が描かれる。
    <Fact>
    Public Sub A_row_shown_after_the_rows_were_swapped_and_the_grid_resized_is_drawn()
        RunSta(Sub()
                   Using f As New Form With {.Width = 800, .Height = 320}
                       ' At a height of 48 px with no border, the grid holds the 28 px column
                       ' header and exactly one 20 px row, with the first row starting at y = 28.
                       ' At first only row 3 is visible. After the grid is widened and row 0 is
                       ' shown instead, the band just below the header must contain row 0's text.
                       Dim g As New AEC_GRID With {.Location = New Point(0, 0), .Size = New Size(300, 48), .BorderStyle = BorderStyle.None}
                       f.Controls.Add(g)
                       g.AllowUserToAddRows = False
                       g.Set_GridofRowCount_TxtAll(2)
                       g.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                       g.ColumnHeadersHeight = 28
                       g.RowCount = 4
                       For r As Integer = 0 To 3
                           g.Rows(r).Height = 20
                           g.Rows(r).Cells(0).Value = "WWWWWW"
                           g.Rows(r).Visible = (r = 3)
                       Next
                       f.Show()
                       Application.DoEvents()
                       g.Width = 400
                       g.Rows(0).Visible = True
                       g.Rows(3).Visible = False
                       g.Set_GridofCellEditData()
                       Application.DoEvents()
                       Using bmp As New Bitmap(g.Width, g.Height)
                           g.DrawToBitmap(bmp, New Rectangle(Point.Empty, g.Size))
                           Assert.True(DarkPixels(bmp, New Rectangle(g.RowHeadersWidth, 28, 150, 20)) > 10, "row text")
                       End Using
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' A pixel counts when R + G + B is below 250, which means close to black: (80, 80, 80) sums to
    ''' 240 and counts, while (128, 128, 128) sums to 384 and does not. CInt makes the sum an
    ''' Integer, so adding three Byte values cannot overflow. Right and Bottom are exclusive, hence
    ''' the - 1 in each loop.
    ''' </summary>
    Private Shared Function DarkPixels(bmp As Bitmap, r As Rectangle) As Integer
        Dim n As Integer = 0
        For x As Integer = r.Left To r.Right - 1
            For y As Integer = r.Top To r.Bottom - 1
                Dim c As Color = bmp.GetPixel(x, y)
                If CInt(c.R) + c.G + c.B < 250 Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub The_results_form_opens_with_its_resources_and_line_shapes()
        RunSta(Sub()
                   Using f As New frmRslt
                       Assert.NotNull(f.Icon)
                       Dim containers As New List(Of Microsoft.VisualBasic.PowerPacks.ShapeContainer)
                       ' walk is declared as Nothing first because the lambda calls itself. It
                       ' goes through the whole control tree, since ShapeContainers sit inside
                       ' nested containers.
                       Dim walk As Action(Of Control) = Nothing
                       walk = Sub(c)
                                  For Each x As Control In c.Controls
                                      If TypeOf x Is Microsoft.VisualBasic.PowerPacks.ShapeContainer Then containers.Add(CType(x, Microsoft.VisualBasic.PowerPacks.ShapeContainer))
                                      walk(x)
                                  Next
                              End Sub
                       walk(f)
                       ' The form must hold 76 ShapeContainers with exactly one shape each. IsType
                       ' rejects subclasses, so GridofRslt00 must be exactly a GARDENIA_GRID, not
                       ' an AEC_GRID.
                       Assert.Equal(76, containers.Count)
                       Assert.All(containers, Sub(c) Assert.Single(c.Shapes.Items))
                       Assert.IsType(Of Sanbashi.GARDENIA_GRID)(f.GridofRslt00)
                       Assert.IsType(Of Sanbashi.AEC_GRID)(f.GridofRslt02)
                   End Using
               End Sub)
    End Sub

End Class
