Imports Sanbashi.Tests.InputScreenTests

''' <summary>
''' The input screens as a new user meets them: the gating of the toolbar, the change
''' marking, the dialogs opened from the screens (frmPYat, frmKuiNum, frmChinka), the side windows,
''' the row buttons and copy buttons, RC 上部工 with no direction and the girder-length page
''' shown for the first time.
''' </summary>
<Collection("PIR_PATH")>
Public Class ScreensTests

    ''' <summary>The data set of InputScreenTests, with the basic screen stored by leaving it once.</summary>
    Private Shared Sub New_Data()
        ' Builds the shared input data set of InputScreenTests. Every test here starts from it,
        ' and most end with Screen(0), so the next test finds the basic screen shown.
        InputScreenTests.New_Data()
        ' Screen(1) then Screen(0) passes through the leave of the basic screen, so its boxes are
        ' in Blgdata before the test starts and SelPtnB is 0 again.
        Screen(1)
        Screen(0)
    End Sub

    ''' <summary>Runs act on the first new window of type T once it shows, then lets show() open it.</summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal act As Action(Of T), ByVal show As Action)
        ' A Windows Forms timer ticks on the UI thread through the message loop, so it still fires
        ' while show() is blocked inside a modal dialog's own loop. It polls every 200 ms.
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler tm.Tick,
            Sub()
                ' ToList takes a copy, because act may close the form and change
                ' Application.OpenForms while it is being walked. The match is by type and
                ' visibility only.
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If TypeOf f Is T AndAlso f.Visible Then
                        ' The timer is stopped before act, so act runs once even if the form stays
                        ' visible for another tick.
                        tm.Stop()
                        act(DirectCast(f, T))
                        Exit For
                    End If
                Next
            End Sub
        ' Started before show(), because show() does not return until the dialog it opens has been
        ' closed by act.
        tm.Start()
        Try
            show()
        Finally
            ' Disposed in Finally, so a timer left over from a failing show() cannot act on the
            ' windows of a later test.
            tm.Dispose()
        End Try
    End Sub

    ''' <summary>Answers the next message box with its default button (Yes for a Yes/No question).</summary>
    Private Shared Sub AnswerYes(ByVal show As Action)
        ' Uses the same polling as OnDialog, but the target is found by its shape rather than by
        ' its type.
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler tm.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    ' The first visible modal form that has an accept button and is not the main
                    ' window is taken as the question. PerformClick on its AcceptButton presses
                    ' the default button.
                    If f.Visible AndAlso f.Modal AndAlso f.AcceptButton IsNot Nothing AndAlso Not TypeOf f Is frmMain Then
                        tm.Stop()
                        f.AcceptButton.PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        tm.Start()
        Try
            show()
        Finally
            tm.Dispose()
        End Try
    End Sub

    ''' <summary>Leaves the data as if just saved, then opens file f as ファイル › a recent file does (the recent list is put back).</summary>
    Private Shared Sub Open_Recent(ByVal f As String)
        ' Reads the five RecentFile0..4 entries from the VB settings store; a missing entry reads
        ' as empty. They are kept so the list can be put back after opening through the menu,
        ' which may change it.
        Dim keep = Enumerable.Range(0, 5).Select(Function(i) GetSetting("PIR_SI3", "Recent Files", "RecentFile" & i, "")).ToArray()
        ' Dirty = 0 is the unchanged state (a change sets it to -1, as the round-trip test shows),
        ' so the open starts from data that counts as saved.
        Main.ChkPirData() : FILE_IO.Set_Chk_Data() : FILE_IO.FState.Dirty = 0
        ' The path is put on the first recent-file item, which is then clicked, so the menu's own
        ' open code reads the file named by its text.
        Main.RecentFile(0).Text = f
        Main.RecentFile(0).PerformClick()
        ' Writes the saved entries back, undoing whatever the open did to the list.
        For i As Integer = 0 To 4
            SaveSetting("PIR_SI3", "Recent Files", "RecentFile" & i, keep(i))
        Next
    End Sub

    <Fact>
    Public Sub Toolbar_opens_screens_only_with_length_width_and_pile_rows_cases_and_a_limit_state_method()
        LicenceTests.RunClosingDialogs(
            Sub()
                New_Data()
                Dim m = Main()
                ' After New_Data, the length, width and pile rows are set, so these screen buttons
                ' are on. Button 5 (他外力) waits for a ticked case, and button 8 (限界状態) waits for a
                ' limit-state option.
                For Each i As Integer In {1, 2, 4, 6, 7}
                    Assert.True(m.ToolBt(i).Enabled, "button " & i)
                Next
                Assert.False(m.ToolBt(5).Enabled)
                Assert.False(m.ToolBt(8).Enabled)

                ' A width of 0 locks every screen but 基本条件; a click on one comes back to it.
                TypeText(m.Txt_gm0002, "0")
                ' Every screen button goes off once the width is 0. Button 0, the basic screen
                ' itself, is not in the list.
                For Each i As Integer In {1, 2, 4, 5, 6, 7}
                    Assert.False(m.ToolBt(i).Enabled, "button " & i)
                Next
                ' Forcing button 1 on shows that the screen switch refuses as well: Screen(1) ends
                ' back on screen 0 with its button checked.
                m.ToolBt(1).Enabled = True
                Screen(1)
                Assert.True(m.ToolBt(0).Checked)
                Assert.Equal(0, SelPtnB)
                ' Width 20 turns the buttons and the データ入力 menu back on.
                TypeText(m.Txt_gm0002, "20")
                Assert.True(m.ToolBt(1).Enabled)
                Assert.True(m.MenuItem_Input004.Enabled)
                m.MenuItem_Input004.PerformClick()             ' データ入力 › 土質条件
                ' The menu reaches the same screen number as the toolbar: SelPtnB 4, with the 土質条件
                ' tab control shown.
                Assert.Equal(4, SelPtnB)
                Assert.True(m.Tab_C004.Visible)
                Screen(0)

                ' 他外力: a case ticked for a ticked direction; 限界状態: H11 or H19.
                m.Chk_gm01(2).Checked = True
                ' Ticking direction row 2 alone leaves 他外力 off. The case box Chk_gm00(0, 0)
                ' belongs to it, because row 2 is data direction 0.
                Assert.False(m.ToolBt(5).Enabled)
                m.Chk_gm00(0, 0).Checked = True
                Assert.True(m.ToolBt(5).Enabled)
                ' Opt_gm0009 turns 限界状態 on, and Opt_gm0008 turns it off again.
                m.Opt_gm0009.Checked = True
                Assert.True(m.ToolBt(8).Enabled)
                m.Opt_gm0008.Checked = True
                Assert.False(m.ToolBt(8).Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub New_from_any_screen_leaves_an_empty_data_set_on_the_basic_screen()
        LicenceTests.RunClosingDialogs(
            Sub()
                Dim m = Main()
                ' Runs the same check from two screens. New_Data is rebuilt on each pass, so the
                ' second pass starts from the full data again.
                For Each i As Integer In {0, 4}                 ' 基本条件, 土質条件
                    New_Data()
                    Screen(i)
                    ' Marked unchanged first. 新規 must then end on the basic screen with 延長 at 0,
                    ' both in the data and in its box, which shows 0.000.
                    FILE_IO.FState.Dirty = 0
                    m.MenuItem_New.PerformClick()               ' ファイル › 新規
                    Assert.True(m.ToolBt(0).Checked)
                    Assert.Equal(0.0, Blgdata.Kihon.B_Length)   ' the left screen is not read into it
                    Assert.Equal("0.000", m.Txt_gm0001.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Open_and_new_with_the_cursor_in_the_length_box_leave_its_value_with_the_data_left()
        ' A file in the temp folder, written with the 50 m length so that it can be opened again.
        Dim f As String = Path.Combine(Path.GetTempPath(), "edit32.pir")
        LicenceTests.RunOnSta(
            Sub()
                New_Data()                                      ' 延長 50
                Dim m = Main()
                ' SaveFileAs returns 0 when the file was written.
                Assert.Equal(0, FILE_IO.SaveFileAs(f, 1))
                ' The box and the data now say 70, while the saved file still says 50.
                TypeText(m.Txt_gm0001, "70")
                m.Txt_gm0001.Focus()                            ' the cursor in 延長, nothing typed
                ' DoEvents lets the focus change be processed before the menu click, so the box is
                ' the active control when the open runs.
                Application.DoEvents()
                Open_Recent(f)
                ' The focused box's pending 70 must not be pushed over the loaded data: data and
                ' box both come back as the file's 50.
                Assert.Equal(50.0, Blgdata.Kihon.B_Length)
                Assert.Equal("50.000", m.Txt_gm0001.Text)

                m.Txt_gm0001.Focus()
                Application.DoEvents()
                ' 新規 in the same state clears the length to 0. With no length and width, the
                ' screen buttons lock as in the toolbar test.
                m.MenuItem_New.PerformClick()
                Assert.Equal(0.0, Blgdata.Kihon.B_Length)
                Assert.Equal("0.000", m.Txt_gm0001.Text)
                Assert.False(m.ToolBt(1).Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub A_value_changed_on_a_screen_marks_the_data_changed_and_a_plain_round_trip_does_not()
        LicenceTests.RunClosingDialogs(
            Sub()
                New_Data()
                Dim m = Main()
                ' Reset after New_Data, so any change seen later comes from this test.
                FILE_IO.FState.Dirty = 0
                Screen(1)
                Screen(2)
                Screen(0)
                ' Leaving and re-entering screens without typing must not count as a change.
                Assert.Equal(0, FILE_IO.FState.Dirty)

                ' The typed 4.5 is shown with three decimals, as 4.500.
                TypeText(m.Txt_gm0003, "4.5")
                Assert.Equal("4.500", m.Txt_gm0003.Text)
                Screen(1)
                ' Leaving the basic screen stores the value and sets Dirty to -1, VB's True.
                Assert.Equal(-1, FILE_IO.FState.Dirty)
                Assert.Equal(4.5, Blgdata.Kihon.Jobu_Up)
            End Sub)
    End Sub

    <Fact>
    Public Sub A_field_shows_its_help_on_entry_and_a_wrong_entry_gets_the_codes_message()
        Dim shown As String = ""
        Dim text As String = ""
        Dim seen = LicenceTests.RunClosingDialogs(
            Sub()
                New_Data()
                Dim m = Main()
                ' Cleared, so any status text seen afterwards comes from the enter handler.
                m.ToolStripStatusLabel1.Text = ""
                ' The Enter handler is raised for the 延長 box without moving the focus.
                Raise("Txt_gm_Enter", m.Txt_gm0001, EventArgs.Empty)
                shown = m.ToolStripStatusLabel1.Text
                ' A negative length is refused: the box falls back to 0.000, and a message
                ' containing 注意 appears among the dialogs the run reports.
                TypeText(m.Txt_gm0001, "-5")
                text = m.Txt_gm0001.Text
                ' Puts back a valid 50, the 延長 of New_Data.
                TypeText(m.Txt_gm0001, "50")
            End Sub)
        Assert.NotEqual("", shown)
        Assert.Equal("0.000", text)
        Assert.Contains("注意", seen)
    End Sub

    <Fact>
    Public Sub RC_superstructure_with_no_direction_ticked_can_be_left()
        LicenceTests.RunClosingDialogs(
            Sub()
                New_Data()
                Dim m = Main()
                m.Opt_gm0000.Checked = True             ' RC桟橋, no 計算検討箇所
                Screen(2)
                ' With no direction ticked, the RC screen has no pages at all; this is the case
                ' that must still be left.
                Assert.Equal(0, m.Tab_C002.TabPages.Count)
                ' Txt_gmRC(0, 1) is stored as RC.Epron when the screen is left.
                m.Txt_gmRC(0, 1).Text = "2.5"
                Screen(0)
                ' SelPtnB 0 proves the leave was not refused.
                Assert.Equal(0, SelPtnB)
                Assert.Equal(2.5, Blgdata.Jobuko.RC.Epron)
                ' Goes back to the other superstructure type, which the other tests start from.
                m.Opt_gm0001.Checked = True
            End Sub)
    End Sub

    <Fact>
    Public Sub Girder_length_page_opens_and_draws_the_chosen_span()
        LicenceTests.RunClosingDialogs(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(2)
                ' An exception in a handler run by the message loop goes to ThreadException.
                Dim errs As New List(Of Exception)
                Dim h As Threading.ThreadExceptionEventHandler = Sub(s, e) errs.Add(e.Exception)
                AddHandler Application.ThreadException, h
                ' The page is shown for the first time here, and its grid is built then. Any
                ' exception from that, raised inside DoEvents, lands in errs.
                m.Tab_C002.SelectedTab = m.Tab_P207
                Application.DoEvents()
                ' Removed before the asserts, so a failure leaves no handler on the shared
                ' Application.
                RemoveHandler Application.ThreadException, h
                Assert.Empty(errs)
                Assert.True(m.GridofHoroLen.IsHandleCreated)
                ' Row index 1 is span 2, because HGyo counts from 1.
                m.GridofHoroLen.CurrentCell = m.GridofHoroLen.Rows(1).Cells(0)
                Assert.Equal(2, m.HGyo)
                Screen(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub Uplift_coefficients_set_in_frmPYat_are_stored_per_span()
        Dim rows As Integer = -1
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                ' The dialog is opened through the button's click handler, and OnDialog edits it
                ' once it is visible.
                OnDialog(Of frmPYat)(
                    Sub(f)
                        ' Only visible rows are counted, so hidden rows in the grid do not add to
                        ' the span count.
                        rows = f.GridofPYat.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Visible)
                        ' Row 1 of the dialog is stored as PYht(0, 1): the row index becomes the
                        ' second index.
                        f.GridofPYat.Rows(1).Cells(0).Value = "1.250"
                        f.Bt_OK.PerformClick()
                    End Sub,
                    Sub() Raise("Btn_gm0505_Click", m.Btn_gm0505, EventArgs.Empty))
                ' The main window is enabled again once the dialog has closed.
                Assert.True(m.Enabled)
                Assert.Equal(0, S_K_Index)
                Assert.Equal(1.25, Blgdata.GPw.PYht(0, 1))
            End Sub)
        ' Three piles across the width: two spans between them and one overhang at each end.
        Assert.Equal(4, rows)
    End Sub

    <Fact>
    Public Sub Pile_counts_set_in_frmKuiNum_are_stored_per_pile()
        Dim rows As Integer = -1
        Dim whole As Boolean = False
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                m.Chk_gm01(2).Checked = True             ' 法線直角方向1 (row 2 of the grid)
                Screen(7)
                Dim g As GARDENIA_GRID = m.GridofCalJoken
                g.ImgValue(2, 1) = True
                ' Row 2 of the condition grid gets its image tick and its button cell enabled.
                ' Set_DisableButtonEnabled takes the row first, while DataGridViewCellEventArgs
                ' below takes the column first.
                g.Set_DisableButtonEnabled(2, 2, True)
                OnDialog(Of frmKuiNum)(
                    Sub(f)
                        rows = f.GridofKuiNum.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Visible)
                        ' The OK button's bounds must lie inside the dialog's client area, so the
                        ' button is not cut off.
                        whole = f.ClientRectangle.Contains(f.Bt_OK.Bounds)
                        ' Grid row 2 ends up as KSHT(0, 2), with the value 4.0.
                        f.GridofKuiNum.Rows(2).Cells(0).Value = "4.000"
                        f.Bt_OK.PerformClick()
                    End Sub,
                    Sub() Raise("GridofCalJoken_CellContentClick", g, New DataGridViewCellEventArgs(2, 2)))
                Assert.True(m.Enabled)
                Assert.Equal(0, S_R_Index)
                Assert.Equal(4.0, Blgdata.Cal.KSHT(0, 2))
                Screen(0)
                ' Unticking the direction puts back the directions of New_Data.
                m.Chk_gm01(2).Checked = False
            End Sub)
        Assert.Equal(3, rows)
        Assert.True(whole, "OK and キャンセル inside the client area")
    End Sub

    <Fact>
    Public Sub Settlement_entered_in_frmChinka_lowers_the_deck_and_marks_the_data_changed()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                ' The deck level before the settlement, 3.000.
                TypeText(m.Txt_gm0003, "3.000")
                Screen(1)
                ' Reset after leaving the basic screen, so the -1 below comes from the dialog
                ' alone.
                FILE_IO.FState.Dirty = 0
                OnDialog(Of frmChinka)(
                    Sub(f)
                        f.Txt_gm.Text = "0.25"
                        f.Bt_OK.PerformClick()
                    End Sub,
                    Sub() Raise("MenuItem_Chinka_Click", m.MenuItem_Chinka, EventArgs.Empty))
                Assert.True(m.Enabled)
                ' 3.000 − 0.25 = 2.75, compared to 6 decimals.
                Assert.Equal(2.75, Blgdata.Kihon.Jobu_Up, 6)
                Assert.Equal(-1, FILE_IO.FState.Dirty)
                Screen(0)
                ' The basic screen reads the lowered level back and shows 2.750.
                Assert.Equal("2.750", m.Txt_gm0003.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Side_windows_dock_to_the_side_ticked_in_their_menus()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(1)
                ' Shows the pile-position window, frmBKDsp.
                m.MenuItem_Dsp_KuiPos.PerformClick()
                Dim b = Global.Sanbashi.My.MyProject.Forms.frmBKDsp
                Assert.True(b.Visible)
                m.MenuItem_Dsp_KuiPos_01.PerformClick()          ' 下固定
                Assert.True(m.MenuItem_Dsp_KuiPos_01.Checked)
                ' 下固定 puts the window flush under the main window: its top sits at the main
                ' window's bottom edge, with the same left.
                Assert.Equal(m.Top + m.Height, b.Top)
                Assert.Equal(m.Left, b.Left)

                m.MenuItem_Dsp_Moshiki.PerformClick()
                Dim s = Global.Sanbashi.My.MyProject.Forms.frmMSK
                Assert.True(s.Visible)
                m.MenuItem_Dsp_Moshiki_03.PerformClick()         ' 右固定
                ' 右固定 puts frmMSK against the main window's right edge.
                Assert.Equal(m.Left + m.Width, s.Left)
                ' A second click on the ticked item unticks it.
                m.MenuItem_Dsp_Moshiki_03.PerformClick()
                Assert.False(m.MenuItem_Dsp_Moshiki_03.Checked)

                ' The menu items are clicked again in turn to close and undock the side windows,
                ' so none of them carries into later tests.
                m.MenuItem_Dsp_Moshiki.PerformClick()
                m.MenuItem_Dsp_KuiPos_01.PerformClick()
                m.MenuItem_Dsp_KuiPos.PerformClick()
                Application.DoEvents()
                Assert.False(m.MenuItem_Dsp_KuiPos.Checked)
                Screen(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub Row_buttons_step_through_the_pile_lines_and_copy_spreads_the_shown_line()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(1)
                m.Chk_gm0100.Checked = True                     ' 法線平行方向毎に設定
                Dim c As ComboBox = m.Cmb_gm0100
                ' There are four pile lines in the New_Data layout, one list item each.
                Assert.Equal(4, c.Items.Count)
                ' > moves one on, >> goes to the last item (3), < moves one back and << goes to
                ' the first.
                m.Btn_gm0102.PerformClick()                     ' >
                Assert.Equal(1, c.SelectedIndex)
                m.Btn_gm0103.PerformClick()                     ' >>
                Assert.Equal(3, c.SelectedIndex)
                m.Btn_gm0101.PerformClick()                     ' <
                Assert.Equal(2, c.SelectedIndex)
                m.Btn_gm0100.PerformClick()                     ' <<
                Assert.Equal(0, c.SelectedIndex)
                ' The last-item buttons of the two copy-source lists on the third page.
                m.Chk_gm0104.Checked = True : m.Chk_gm0105.Checked = True
                ' The shared click handler picks its list from the sender: Btn_gm0143 drives
                ' Cmb_gm0104, whose last index is 3.
                Raise("Btn_gm0100_Click", m.Btn_gm0143, EventArgs.Empty)
                Assert.Equal(3, m.Cmb_gm0104.SelectedIndex)
                ' Btn_gm0153, sent through Btn_gm0130_Click, drives Cmb_gm0105, whose last index
                ' is 2.
                Raise("Btn_gm0130_Click", m.Btn_gm0153, EventArgs.Empty)
                Assert.Equal(2, m.Cmb_gm0105.SelectedIndex)

                Pile(1).KRow(2).Kui.length = 31.5
                Pile(3).KRow(2).Kui.length = 0
                ' The bulk copy asks first. AnswerYes accepts, and piles 2 to 4 take 31.5 at row
                ' 2.
                AnswerYes(Sub() m.Btn_gm0104.PerformClick())    ' 法線平行方向一括コピー
                For i As Integer = 2 To 4
                    Assert.Equal(31.5, Pile(i).KRow(2).Kui.length)
                Next
                m.Chk_gm0100.Checked = False
                Screen(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub Ground_level_button_puts_a_flat_sea_bed_into_every_pile_and_copy_spreads_the_layers()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                ' Both levels at -8 give a flat sea bed.
                TypeText(m.Txt_gm0006, "-8")
                TypeText(m.Txt_gm0007, "-8")
                Screen(4)
                m.Btn_gm0420.PerformClick()                     ' 地表面計算
                For i As Integer = 1 To 4
                    For j As Integer = 1 To 3
                        ' Layer 1 level of every pile, 4 lines × 3 rows, is -8 to 3 decimals.
                        Assert.Equal(-8.0, Pile(i).KRow(j).Doso.Hyoko(1), 3)
                    Next
                Next
                ' Grid row 0 shows layer 1: grid rows count from 0, while Hyoko counts from 1.
                Assert.Equal("-8.000", CStr(m.GridofDoso.Rows(0).Cells(0).Value))

                m.Chk_gm0400.Checked = True                     ' 法線平行方向毎に設定
                Assert.True(m.Btn_gm0404.Enabled)
                ' Grid row 1 is layer 2 of the shown line.
                m.GridofDoso.Rows(1).Cells(0).Value = "-20.000"
                ' Zeroed first, so -20 at that pile proves the copy.
                Pile(4).KRow(kuiNum(3)).Doso.Hyoko(2) = 0
                AnswerYes(Sub() m.Btn_gm0404.PerformClick())    ' 法線平行方向一括コピー
                Assert.Equal(-20.0, Pile(4).KRow(kuiNum(3)).Doso.Hyoko(2), 3)
                m.Chk_gm0400.Checked = False
                Screen(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub Model_screen_lists_the_pile_lines_and_its_buttons_step_through_them()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                m.Opt_gm0600.Checked = True                     ' 法線平行方向: 4 pile lines
                Screen(6)
                Dim c As ComboBox = m.Cmb_gm0600
                Assert.Equal(4, c.Items.Count)
                Assert.Equal(0, c.SelectedIndex)
                m.Btn_gm0603.PerformClick()                     ' >>
                Assert.Equal(3, c.SelectedIndex)
                m.Btn_gm0601.PerformClick()                     ' <
                Assert.Equal(2, c.SelectedIndex)
                m.Btn_gm0600.PerformClick()                     ' <<
                Assert.Equal(0, c.SelectedIndex)
                ' Switching to the normal-perpendicular view rebuilds the list with the 3 pile
                ' rows.
                m.Opt_gm0601.Checked = True                     ' 法線直角方向: 3 pile rows
                Assert.Equal(3, c.Items.Count)
                ' Goes back to the parallel view that the other tests start from.
                m.Opt_gm0600.Checked = True
                Screen(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub Model_page_and_model_window_each_paint_their_own_section_one_after_the_other()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(6)
                m.Opt_gm0601.Checked = True                     ' the page: pile row 1 of 3
                m.MenuItem_Dsp_Moshiki.PerformClick()           ' the window: pile line 1 of 4
                Dim s = Global.Sanbashi.My.MyProject.Forms.frmMSK
                s.Btn_gm0603.PerformClick()                     ' >>: pile line 4
                ' The window's paint handler is private, so it is found by reflection and invoked
                ' with Nothing as its event args.
                Dim paintMsk = GetType(frmMSK).GetMethod("Pic_gm_Paint", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                ' No assertion follows. Page, window and page again must paint in turn without
                ' throwing, each one for its own section.
                Raise("Pic_gm0600_Paint", m.Pic_gm0600, Nothing)
                paintMsk.Invoke(s, {s.Pic_gm, Nothing})
                Raise("Pic_gm0600_Paint", m.Pic_gm0600, Nothing)
                m.MenuItem_Dsp_Moshiki.PerformClick()
                m.Opt_gm0600.Checked = True
                Screen(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub Seismic_and_crane_dialogs_open_from_their_grid_buttons_with_the_current_data()
        Dim damping As String = "", length As String = ""
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                m.Chk_gm01(2).Checked = True                    ' 法線直角方向1 = data direction 0
                m.Chk_gm00(0, 0).Checked = True
                ' A damping value that the dialog must show as 0.05.
                Blgdata.Spc(0).Gensui = 0.05
                Screen(7)
                Dim g As GARDENIA_GRID = m.GridofCalJoken
                ' Enables the button cell at row 2, column 5, matching the click args (5, 2),
                ' which give the column first.
                g.Set_DisableButtonEnabled(2, 5, True)
                OnDialog(Of frmShindo)(
                    Sub(f)
                        damping = f.Txt_gm00.Text
                        f.Bt_Cancel.PerformClick()
                    End Sub,
                    Sub() Raise("GridofCalJoken_CellContentClick", g, New DataGridViewCellEventArgs(5, 2)))
                Assert.True(m.Enabled)

                Screen(5)
                ' The crane length of the current case GNum(0) for data direction 0. The dialog
                ' must show it as 12.500.
                Blgdata.GPw.Sh_Kju(0, GNum(0)).TK(0).TK_leng = 12.5
                Dim p As GARDENIA_GRID = m.GridofGPow(0)
                ' A load row named ｸﾚｰﾝ; column 6 of that row opens the crane list.
                p.Rows(0).Cells(0).Value = "3.000" : p.Rows(0).Cells(1).Value = "100.000" : p.Rows(0).Cells(2).Value = "ｸﾚｰﾝ"
                OnDialog(Of frmTKList)(
                    Sub(f)
                        length = f.Txt_gm000.Text
                        f.Bt_Cancel.PerformClick()
                    End Sub,
                    Sub() Raise("GridofGPow00_CellContentClick", p, New DataGridViewCellEventArgs(6, 0)))
                Assert.True(m.Enabled)
                ' The row is cleared again before the screen is left.
                p.Rows(0).Cells(0).Value = "" : p.Rows(0).Cells(1).Value = "" : p.Rows(0).Cells(2).Value = ""
                Screen(0)
                m.Chk_gm00(0, 0).Checked = False
                m.Chk_gm01(2).Checked = False
            End Sub)
        Assert.Equal("0.05", damping)
        Assert.Equal("12.500", length)
    End Sub

    ''' <summary>All controls under c.</summary>
    Private Shared Function Controls_In(ByVal c As Control) As List(Of Control)
        ' Walks depth first, each control before its children, so boxes inside nested panels and
        ' tab pages are reached.
        Dim acc As New List(Of Control)
        For Each k As Control In c.Controls
            acc.Add(k)
            acc.AddRange(Controls_In(k))
        Next
        Return acc
    End Function

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub Every_text_box_typed_on_every_screen_survives_a_round_trip(ByVal rc As Boolean)
        Dim lost As New List(Of String)
        Dim count As Integer = 0
        LicenceTests.RunClosingDialogs(
            Sub()
                New_Data()
                Dim m = Main()
                ' rc picks the superstructure type, so both the RC screen set and the other screen
                ' set are walked.
                m.Opt_gm0000.Checked = rc
                m.Opt_gm0001.Checked = Not rc
                m.Opt_gm0010.Checked = True                     ' H19: every screen and page
                ' All four directions are ticked with all seven cases each, so every
                ' direction-dependent page exists.
                For d As Integer = 0 To 3
                    m.Chk_gm01(d).Checked = True
                    For j As Integer = 0 To 6
                        m.Chk_gm00(d, j).Checked = True
                    Next
                Next
                ' 延長, 幅 and the pile-row counts stay; 舗装厚 and 上部工勾配 of the RC blocks are
                ' one value each, shown on the four block pages.
                Dim kept As String() = {"Txt_gm0001", "Txt_gm0002", "Txt_gm0010", "Txt_gm0011",
                                        "Txt_gm0230", "Txt_gm0231", "Txt_gm0232", "Txt_gm0233", "Txt_gm0234", "Txt_gm0235", "Txt_gm0236", "Txt_gm0237"}
                Dim typed As New Dictionary(Of TextBox, String)
                Dim n As Integer = 0
                ' Screen 3 is left out of both passes.
                For i As Integer = 0 To 8
                    If i = 3 Then Continue For
                    Screen(i)
                    ' A refused switch would mean the boxes being typed belong to the wrong
                    ' screen.
                    Assert.Equal(i, SelPtnB)
                    ' Every page is selected and DoEvents is run, so boxes that appear only on a
                    ' shown page are visible for the check below.
                    For p As Integer = 0 To m.Tab_gm(i).TabPages.Count - 1
                        m.Tab_gm(i).SelectedIndex = p
                        Application.DoEvents()
                        For Each t In Controls_In(m.Tab_gm(i).TabPages(p)).OfType(Of TextBox)()
                            ' Hidden, disabled, read-only and kept boxes are skipped. n goes up
                            ' only for the boxes that are typed.
                            If Not t.Visible OrElse Not t.Enabled OrElse t.ReadOnly OrElse kept.Contains(t.Name) Then Continue For
                            n += 1
                            ' The values differ from box to box and are never zero: n = 1 gives
                            ' 2.2, n = 8 gives 9.2 and n = 63 gives 1.1. A value stored into the
                            ' wrong box is therefore likely to show up.
                            t.Text = CStr(n Mod 9 + 1) & "." & CStr(n Mod 7 + 1)
                            ' The Leave handler stores and formats the value, and the formatted
                            ' text is what must come back.
                            Raise("Txt_gm_Leave", t, EventArgs.Empty)
                            typed(t) = t.Text
                        Next
                    Next
                Next
                count = typed.Count
                ' Goes back in reverse order, so each screen is reloaded from the data after the
                ' others have been visited.
                For i As Integer = 8 To 0 Step -1
                    If i = 3 Then Continue For
                    Screen(i)
                    For Each kv In typed
                        ' Each box is checked only on the screen whose tab control holds it.
                        If m.Tab_gm(i).Contains(kv.Key) AndAlso kv.Key.Text <> kv.Value Then lost.Add(kv.Key.Name & " " & kv.Value & " -> " & kv.Key.Text)
                    Next
                Next
                m.Opt_gm0001.Checked = True
            End Sub)
        ' More than 90 boxes shows that the walk really reached the screens.
        Assert.True(count > 90, count & " boxes")
        Assert.Empty(lost)
    End Sub

    <Fact>
    Public Sub Partial_factors_are_kept_for_each_kind_and_case_chosen_with_the_buttons()
        LicenceTests.RunClosingDialogs(
            Sub()
                New_Data()
                Dim m = Main()
                m.Opt_gm0010.Checked = True                     ' 港湾基準（H19）: page 部分係数
                ' The 部分係数 page exists only under H19.
                Assert.True(m.Tab_C000.TabPages.Contains(m.Tab_P003))
                m.Tab_C000.SelectedTab = m.Tab_P003
                ' Kind 0, case 0 takes 1.1, and the next case takes 1.2.
                m.Cmb_gm0020.SelectedIndex = 0
                m.Cmb_gm0021.SelectedIndex = 0
                TypeText(m.Txt_gm0020, "1.1")
                m.Btn_gm0023.PerformClick()                     ' next 検討条件
                Assert.Equal(1, m.Cmb_gm0021.SelectedIndex)
                TypeText(m.Txt_gm0020, "1.2")
                m.Btn_gm0022.PerformClick()                     ' back
                ' Coming back shows the kept value with two decimals, so each case keeps its own
                ' factor.
                Assert.Equal("1.10", m.Txt_gm0020.Text)
                m.Btn_gm0023.PerformClick()
                Assert.Equal("1.20", m.Txt_gm0020.Text)
                Screen(1)
                ' The case index of Cmb_gm0021 becomes the BK index: case 0 holds 1.1 and case 1
                ' holds 1.2.
                Assert.Equal(1.1, Blgdata.BK(0).Gn(0).Gko(0))
                Assert.Equal(1.2, Blgdata.BK(1).Gn(0).Gko(0))
                Screen(0)
                ' Opt_gm0008 turns the limit-state option off again.
                m.Opt_gm0008.Checked = True
            End Sub)
    End Sub

    <Fact>
    Public Sub Loads_are_kept_per_case_and_the_bulk_copy_gives_them_to_every_case()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                m.Chk_gm01(2).Checked = True                    ' 法線直角方向1 = data direction 0
                m.Chk_gm00(0, 0).Checked = True                 ' 常時
                m.Chk_gm00(0, 1).Checked = True                 ' 地震時 (海→陸, 陸→海)
                Screen(5)
                ' The 19-pixel case buttons of 他外力 and 杭外力 show their captions.
                For Each b As Button In {m.Btn_gm0503, m.Btn_gm0543}
                    ' The button is drawn into a bitmap, and its inner part, 4 pixels in from each
                    ' edge, is searched for dark pixels (brightness below 0.5). More than 3 of
                    ' them means the caption is drawn.
                    Using bmp As New Bitmap(b.Width, b.Height)
                        b.DrawToBitmap(bmp, New Rectangle(Point.Empty, b.Size))
                        Assert.True(Enumerable.Range(4, b.Width - 8).Sum(Function(x) Enumerable.Range(4, b.Height - 8).Count(Function(y) bmp.GetPixel(x, y).GetBrightness() < 0.5)) > 3, b.Name)
                    End Using
                Next
                Dim c As ComboBox = m.Cmb_gm50(0)
                Dim g As GARDENIA_GRID = m.GridofGPow(0)
                ' One 常時 case and two 地震時 cases give 3 items.
                Assert.Equal(3, c.Items.Count)
                c.SelectedIndex = 0
                g.Rows(0).Cells(0).Value = "2.000" : g.Rows(0).Cells(1).Value = "50.000"
                ' Moving to case 1 stores case 0's row, and case 1's grid starts empty.
                m.Btn_gm0502.PerformClick()                     ' next case
                Assert.Equal(1, GNum(0))
                Assert.Equal("", g.Rows(0).Cells(1).Value & "")
                g.Rows(0).Cells(0).Value = "4.000" : g.Rows(0).Cells(1).Value = "70.000"
                m.Btn_gm0500.PerformClick()                     ' first case
                Assert.Equal(0, GNum(0))
                ' Back at case 0, its own 50.000 shows, not case 1's 70.000.
                Assert.Equal("50.000", CStr(g.Rows(0).Cells(1).Value))

                ' Copies the shown case 0 over every case, case 1's 70 included, so each case ends
                ' with one load row of 50.
                AnswerYes(Sub() m.Btn_gm0504.PerformClick())    ' 一括コピー
                For Each k As Integer In {0, 1, 2}
                    Assert.Equal(1, Blgdata.GPw.Sh_Kju(0, k).GPNum)
                    Assert.Equal(50.0, Blgdata.GPw.Sh_Kju(0, k).Kaju(0))
                Next
                ' The rows are cleared before the screen is left.
                g.Rows(0).Cells(0).Value = "" : g.Rows(0).Cells(1).Value = ""
                Screen(0)
                m.Chk_gm00(0, 0).Checked = False
                m.Chk_gm00(0, 1).Checked = False
                m.Chk_gm01(2).Checked = False
            End Sub)
    End Sub

    <Fact>
    Public Sub Reinforcement_set_in_frmKuiSun_reaches_the_pile_and_its_summary()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(1)
                m.Opt_gm0105.Checked = True                     ' 杭の補強 する
                ' The reinforcement page is enabled only once reinforcement is chosen.
                Assert.True(m.Tab_C001.TabPages(1).Enabled)
                m.Tab_C001.SelectedIndex = 1
                Application.DoEvents()
                OnDialog(Of frmKuiSun)(
                    Sub(f)
                        f.Opt_gm03.Checked = True               ' コンクリート被覆
                        f.Txt_gm12.Text = "1.500"
                        f.Txt_gm13.Text = "-6.000"
                        f.Bt_OK.PerformClick()
                    End Sub,
                    Sub() Raise("GridofKuiHky0_CellDoubleClick", m.GridofKuiHky0, New DataGridViewCellEventArgs(1, 0)))
                Assert.True(m.Enabled)
                With Pile(KuHNum(1)).KRow(2).Hky
                    ' sw_Hokyo 1 stands for コンクリート被覆, with top and bottom levels of 1.5 and -6.0.
                    Assert.Equal(1, .sw_Hokyo)
                    Assert.Equal(1.5, .Hyoko(0))
                    Assert.Equal(-6.0, .Hyoko(1))
                End With
                Screen(0)
                ' Leaving and coming back rebuilds the grid from the data, which then shows 1.500
                ' in row 1.
                Screen(1)
                Assert.Equal("1.500", CStr(m.GridofKuiHky0.Rows(1).Cells(1).Value))
                ' Opt_gm0104 turns reinforcement off again.
                m.Opt_gm0104.Checked = True
                Screen(0)
            End Sub)
    End Sub

    <Fact>
    Public Sub New_and_open_with_the_model_window_shown_draw_the_data_now_entered()
        Dim f As String = Path.Combine(Path.GetTempPath(), "msk31.pir")
        LicenceTests.RunOnSta(
            Sub()
                New_Data()                                      ' 50 m × 20 m on 4 × 3 piles
                Dim m = Main()
                ' Saved as the 4 × 3 file, to come back to later.
                Assert.Equal(0, FILE_IO.SaveFileAs(f, 1))
                m.MenuItem_Dsp_Moshiki.PerformClick()           ' the 検討模式図 window open throughout
                Dim s = Global.Sanbashi.My.MyProject.Forms.frmMSK
                Dim paintMsk = GetType(frmMSK).GetMethod("Pic_gm_Paint", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                ' The window paints the extent a fresh build from the data now entered gives.
                Dim paintsDataNow = Sub()
                                        paintMsk.Invoke(s, {s.Pic_gm, Nothing})
                                        Dim drawn As Double = Draw_Dan.x_max
                                        ' The window's own choice is passed on: 0 when its
                                        ' Opt_gm0600 is checked, else 1, together with its
                                        ' selected line or row.
                                        Draw_Moshiki(s.Pic_bm, s.Pic_gm, If(s.Opt_gm0600.Checked, 0, 1), s.Cmb_gm0600.SelectedIndex)
                                        Assert.Equal(Draw_Dan.x_max, drawn)
                                    End Sub
                Try
                    FILE_IO.FState.Dirty = 0
                    m.MenuItem_New.PerformClick()
                    paintMsk.Invoke(s, {s.Pic_gm, Nothing})     ' no pile arrays: nothing drawn
                    TypeText(m.Txt_gm0001, "20") : TypeText(m.Txt_gm0002, "10")
                    m.Tab_C000.SelectedIndex = 1                ' 条件その２, where the pile grids take their rows
                    Application.DoEvents()
                    TypeText(m.Txt_gm0010, "2") : TypeText(m.Txt_gm0011, "1")
                    ' A 20 × 10 deck on 2 × 1 piles must be drawn as entered, before any save.
                    paintsDataNow()

                    Open_Recent(f)                              ' the 4 × 3 file
                    ' The window's list is rebuilt with the file's four pile lines.
                    Assert.Equal(4, s.Cmb_gm0600.Items.Count)
                    paintsDataNow()
                Finally
                    ' Closes the window and goes back to the first page and the basic screen, even
                    ' when an assertion has failed.
                    m.MenuItem_Dsp_Moshiki.PerformClick()
                    m.Tab_C000.SelectedIndex = 0
                    Screen(0)
                End Try
            End Sub)
    End Sub

End Class
