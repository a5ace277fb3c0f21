''' <summary>
''' The input screens of frmMain and the pile dialog frmKuiSun:
''' a value entered on a screen survives leaving and re-entering it, and the rules the grids rest on.
''' </summary>
<Collection("PIR_PATH")>
Public Class InputScreenTests

    ''' <summary>The program's main window (its default instance on this thread), shown.</summary>
    Friend Shared Function Main() As frmMain
        ' The backing field is read rather than the frmMain property, which would build the form.
        ' Only the first call therefore changes folder and shows the window; later calls reuse
        ' whatever instance exists.
        If Global.Sanbashi.My.MyProject.Forms.m_frmMain Is Nothing Then
            ' The folder is set before the form is built, because frmMain reads its data files
            ' from the current folder when it is constructed, as LicenceTests.MainForm notes.
            ChDir(LicenceTests.StartFolder())
            ' Reading the frmMain property creates the default instance. DoEvents then lets its
            ' load and shown handlers finish before any test touches a control.
            Global.Sanbashi.My.MyProject.Forms.frmMain.Show()
            Application.DoEvents()
        End If
        Return Global.Sanbashi.My.MyProject.Forms.frmMain
    End Function

    ''' <summary>Runs a private handler of frmMain as its control would.</summary>
    Friend Shared Sub Raise(ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        ' The handler is found by name among instance members of any visibility. A misspelt name
        ' gives Nothing, so the Invoke below fails with a NullReferenceException.
        Dim m = GetType(frmMain).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
        ' Main is evaluated on each call, so the handler always runs on the default instance, and
        ' the array must match the handler's (sender, e) parameters.
        m.Invoke(Main, {sender, e})
    End Sub

    ''' <summary>Types text into a text box of frmMain and leaves it.</summary>
    Friend Shared Sub TypeText(ByVal t As TextBox, ByVal text As String)
        t.Text = text
        ' Setting Text raises no Leave, so the shared Leave handler is run by hand with the box as
        ' sender. The value then goes through the same path as when the user tabs away.
        Raise("Txt_gm_Leave", t, EventArgs.Empty)
    End Sub

    ''' <summary>Shows input screen i as its toolbar button does (the screen left is stored first).</summary>
    Friend Shared Sub Screen(ByVal i As Integer)
        ' Checking the button is what switches screens. From the tests, 0 is the basic screen, 1
        ' piles, 2 superstructure, 4 soil, 5 loads, 7 calculation and 8 limit-state factors;
        ' Screen(5) leaves SelPtnB at 5.
        Main.ToolBt(i).Checked = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A data set on the basic screen: a 50 m × 20 m PC deck on 4 × 3 piles, allowable-stress
    ''' design, no direction or case ticked. A test before may have left the window on another screen.
    ''' </summary>
    Friend Shared Sub New_Data()
        Dim m = Main()
        ' Going to screen 0 first stores whatever screen an earlier test left open, so the basic
        ' screen's controls are the live ones.
        Screen(0)
        ' Other tests pick Opt_gm0000 for an RC deck and Opt_gm0010 for the harbour standard;
        ' these two give the PC, allowable-stress set-up.
        m.Opt_gm0001.Checked = True
        m.Opt_gm0008.Checked = True
        ' Four directions by seven cases are all cleared. The load test ticks Chk_gm01(d) and
        ' Chk_gm00(d, 0) to open pages, so each test starts from none ticked.
        For d As Integer = 0 To 3
            m.Chk_gm01(d).Checked = False
            For j As Integer = 0 To 6
                m.Chk_gm00(d, j).Checked = False
            Next
        Next
        ' Each value goes through TypeText so its Leave handler stores it. With 4 piles along the
        ' length, the pile-position grid has 4 rows and the girder grid 3 spans.
        TypeText(m.Txt_gm0001, "50")
        TypeText(m.Txt_gm0002, "20")
        TypeText(m.Txt_gm0010, "4")
        TypeText(m.Txt_gm0011, "3")
    End Sub

    ''' <summary>Types text into a grid cell and moves to another cell, as the user does.</summary>
    Private Shared Sub TypeInto(ByVal g As GARDENIA_GRID, ByVal row As Integer, ByVal col As Integer, ByVal text As String, ByVal row2 As Integer, ByVal col2 As Integer)
        ' Focus, a current cell and BeginEdit(True) make the grid open an editing control as it
        ' would for a user. On a read-only cell BeginEdit opens none and EditingControl is
        ' Nothing.
        g.Focus()
        g.CurrentCell = g.Rows(row).Cells(col)
        g.BeginEdit(True)
        g.EditingControl.Text = text
        ' Moving the current cell commits the edit, so the grid's own end-edit and validation
        ' handlers run. row2 and col2 only choose where the cursor lands.
        g.CurrentCell = g.Rows(row2).Cells(col2)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Pile_spacing_typed_on_the_basic_screen_is_stored_and_shown_again()
        ' With dialogs closed every 300 ms, a message box raised by a refused entry cannot stall
        ' the test.
        LicenceTests.RunClosingDialogs(
            Sub()
                New_Data()
                Dim m = Main()
                ' Page 1 of Tab_C000 holds the pile-position grid, with one row per pile along the
                ' length, headed 1列目 onwards.
                m.Tab_C000.SelectedIndex = 1
                Application.DoEvents()
                Assert.Equal(4, m.GridofPile(0).RowCount)
                Assert.Equal("1列目", CStr(m.GridofPile(0).Rows(0).HeaderCell.Value))

                ' The second pile is set 10 m from the first; the third keeps its place.
                Dim p3 As Double = T_Pos(3)
                ' Grid row 1 is the second pile, which is T_Pos(2), because grid rows count from 0
                ' and T_Pos from 1. Moving to row 2 commits the entry.
                TypeInto(m.GridofPile(0), 1, 0, "10", 2, 0)
                Assert.Equal(T_Pos(1) + 10, T_Pos(2), 3)
                ' Row 2 now shows the distance left to the unmoved third pile. For example, with
                ' the first pile at 0 and the third at 25, it would read 15.000.
                Assert.Equal(Format(p3 - T_Pos(2), "#0.000"), CStr(m.GridofPile(0).Rows(2).Cells(0).Value))

                ' Leaving the screen stores the positions in Blgdata.Kihon.T_Kui. Coming back
                ' rebuilds the grid from them, formatted with three decimals.
                Screen(1)
                Assert.Equal(T_Pos(1) + 10, Blgdata.Kihon.T_Kui(2), 3)
                Screen(0)
                Assert.Equal("10.000", CStr(m.GridofPile(0).Rows(1).Cells(0).Value))
            End Sub)
    End Sub

    <Fact>
    Public Sub Pile_spacing_out_of_range_or_on_a_neighbour_is_refused_with_a_message()
        ' These are declared outside the lambda because the action runs on the UI thread. The
        ' assertions after it run on the test thread, with seen holding the captions of the
        ' windows closed.
        Dim before, after As Double
        Dim cell As String = ""
        Dim seen = LicenceTests.RunClosingDialogs(
            Sub()
                New_Data()
                Dim m = Main()
                m.Tab_C000.SelectedIndex = 1
                Application.DoEvents()
                before = T_Pos(2)
                Dim shown As String = CStr(m.GridofPile(0).Rows(1).Cells(0).Value)
                ' Beyond the third pile.
                TypeInto(m.GridofPile(0), 1, 0, "40", 2, 0)
                ' 40 m lies beyond the third pile, so the entry is refused: the position is
                ' unchanged and the cell falls back to the text shown before.
                after = T_Pos(2)
                ' The two cell texts are joined with a bar so both can leave the lambda in one
                ' string and be split apart below.
                cell = CStr(m.GridofPile(0).Rows(1).Cells(0).Value) & "|" & shown
            End Sub)
        Assert.Equal(before, after)
        Assert.Equal(cell.Split("|"c)(1), cell.Split("|"c)(0))
        ' The refusal's message box was closed by the timer, and its caption is in seen.
        Assert.NotEmpty(seen)
    End Sub

    <Fact>
    Public Sub Pile_dimensions_edited_in_frmKuiSun_reach_the_pile_screen_and_survive_a_round_trip()
        ' No dialog-closing timer is used here: it would close frmKuiSun instead of confirming it
        ' with OK, so this test's own 200 ms timer answers the dialog.
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(1)
                Assert.Equal(20, m.GridofKuiSun.ColumnCount)
                Assert.Equal(15, m.GridofKuiSun.RowCount)
                Assert.True(m.GridofKuiSun.Columns(2).Visible)
                Assert.False(m.GridofKuiSun.Columns(3).Visible)

                ' Double-click the second pile row; in frmKuiSun type 杭長 25 and press OK.
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 200}
                ' The tick runs on the UI thread while the dialog's modal loop pumps messages. It
                ' stops the timer first so it cannot act twice once OK has been pressed.
                AddHandler tm.Tick,
                    Sub()
                        Dim k = Global.Sanbashi.My.MyProject.Forms.frmKuiSun
                        If k.Visible Then
                            tm.Stop()
                            k.Txt_gm00.Text = "25"
                            k.Bt_OK.PerformClick()
                        End If
                    End Sub
                tm.Start()
                ' Dirty is cleared before the edit, so the -1 read after leaving the screen can
                ' only come from this edit.
                FILE_IO.FState.Dirty = 0
                ' DataGridViewCellEventArgs takes (column, row), so this is row 1, column 1. The
                ' call returns only after the dialog has closed, which is why the timer does the
                ' typing.
                Raise("GridofKuiSun_CellDoubleClick", m.GridofKuiSun, New DataGridViewCellEventArgs(1, 1))
                tm.Dispose()

                ' Grid row 1 maps to KRow(2), one above the zero-based row index.
                Assert.Equal(25.0, Pile(KuHNum(0)).KRow(2).Kui.length)
                Assert.Equal("25.000", CStr(m.GridofKuiSun.Rows(1).Cells(1).Value))
                Screen(0)
                ' Dirty reads -1 here, after the edit and the switch to screen 0.
                Assert.Equal(-1, FILE_IO.FState.Dirty)
                Screen(1)
                Assert.Equal("25.000", CStr(m.GridofKuiSun.Rows(1).Cells(1).Value))
            End Sub)
    End Sub

    <Fact>
    Public Sub Catalogue_switch_in_frmKuiSun_swaps_free_entry_for_the_lists()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim k = Global.Sanbashi.My.MyProject.Forms.frmKuiSun
                ' These are set by hand because the dialog is shown directly here, not through
                ' frmMain's double-click.
                Pil_Tab = 0 : Pil_Ret = 1
                Dim tm As New System.Windows.Forms.Timer With {.Interval = 200}
                Dim seen As String = ""
                AddHandler tm.Tick,
                    Sub()
                        If k.Visible Then
                            tm.Stop()
                            ' Ticking shows the combo and grid column 2 and hides the free text
                            ' box and column 1. Unticking swaps them back, as the expected string
                            ' below spells out.
                            k.Chk_gm00.Checked = True
                            seen = k.Cmb_gm20.Visible & " " & k.Txt_gm02.Visible & " " & k.GridofTgt.Columns(2).Visible & " " & k.GridofTgt.Columns(1).Visible & " " & k.Cmb_gm20.Items.Count
                            k.Chk_gm00.Checked = False
                            seen &= " / " & k.Cmb_gm20.Visible & " " & k.Txt_gm02.Visible & " " & k.GridofTgt.Columns(2).Visible & " " & k.GridofTgt.Columns(1).Visible
                            ' Cancel closes the dialog without storing anything, and ShowDialog
                            ' returns.
                            k.Bt_Cancel.PerformClick()
                        End If
                    End Sub
                tm.Start()
                ' ShowDialog blocks but pumps messages, so the timer's tick still runs.
                k.ShowDialog()
                tm.Dispose()
                ' Booleans join as True or False, and the combo holds Kt_Num + 1 items.
                Assert.Equal("True False True False " & (Blgdata.Kt_Num + 1) & " / False True False True", seen)
            End Sub)
    End Sub

    <Fact>
    Public Sub Soil_grid_columns_stand_whole_beside_the_vertical_scroll_bar()
        LicenceTests.RunOnSta(
            Sub()
                Dim g = Main().GridofDoso
                ' The row header and the vertical scroll bar width start the sum. Adding every
                ' column's width, the total must fit in the client area, so no column is cut when
                ' the bar appears.
                Dim w As Integer = g.RowHeadersWidth + SystemInformation.VerticalScrollBarWidth
                For Each c As DataGridViewColumn In g.Columns
                    w += c.Width
                Next
                Assert.InRange(w, 0, g.ClientSize.Width)
            End Sub)
    End Sub

    <Fact>
    Public Sub Soil_layers_typed_on_the_soil_screen_are_stored_and_shown_again()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(4)
                Assert.Equal(9, m.GridofDoso.ColumnCount)
                Assert.Equal(20, m.GridofDoso.RowCount)
                ' Cells are set directly, with no edit events. Only leaving the screen stores
                ' them.
                m.GridofDoso.Rows(0).Cells(0).Value = "-5.000"
                m.GridofDoso.Rows(0).Cells(4).Value = "支持地盤"
                m.GridofDoso.Rows(0).Cells(5).Value = "3"
                m.GridofDoso.Rows(0).Cells(6).Value = "12.0"

                Screen(0)
                ' The soil screen's values land in the record picked by KuHNum(3) and kuiNum(3).
                With Pile(KuHNum(3)).KRow(kuiNum(3)).Doso
                    ' One filled grid row gives one layer, stored at index 1. 支持地盤 is stored as 1,
                    ' and the cells 3 and 12.0 are stored as 3 and 12.
                    Assert.Equal(1, .Np)
                    Assert.Equal(-5.0, .Hyoko(1))
                    Assert.Equal(1, .SijiSW(1))
                    Assert.Equal(3, .khCal(1))
                    Assert.Equal(12.0, .N0(1))
                End With
                ' Blanking the cell after the store shows that re-entering reloads from the data,
                ' not from the grid text.
                m.GridofDoso.Rows(0).Cells(0).Value = ""
                Screen(4)
                Assert.Equal("-5.000", CStr(m.GridofDoso.Rows(0).Cells(0).Value))
                Assert.Equal("支持地盤", CStr(m.GridofDoso.Rows(0).Cells(4).Value))
            End Sub)
    End Sub

    <Fact>
    Public Sub Case_names_typed_on_the_calculation_screen_are_stored_and_shown_again()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(7)
                Assert.Equal(7, m.GridofCaseName.RowCount)
                Assert.Equal(4, m.GridofCaseName.ColumnCount)
                Assert.Equal(4, m.GridofCalJoken.RowCount)
                Assert.IsAssignableFrom(Of DataGridViewButtonColumn)(m.GridofCalJoken.Columns(2))
                Assert.IsAssignableFrom(Of DataGridViewButtonColumn)(m.GridofCalJoken.Columns(5))
                ' Grid row 4, column 2 lands in Kj_Nm(2, 4): the column comes first and the row
                ' second.
                m.GridofCaseName.Rows(4).Cells(2).Value = "牽引（直角1）"
                m.GridofBKS_Name.Rows(1).Cells(0).Value = "L1係数"

                Screen(0)
                Assert.Equal("牽引（直角1）", Blgdata.Kj_Nm(2, 4))
                Assert.Equal("L1係数", Blgdata.BK_Nm(1))
                m.GridofCaseName.Rows(4).Cells(2).Value = ""
                Screen(7)
                Assert.Equal("牽引（直角1）", CStr(m.GridofCaseName.Rows(4).Cells(2).Value))
                Assert.Equal("L1係数", CStr(m.GridofBKS_Name.Rows(1).Cells(0).Value))
            End Sub)
    End Sub

    <Fact>
    Public Sub Girder_spans_follow_the_pile_rows_under_the_receiving_beams()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(2)
                ' Receiving beams across the width (UkehariPos 0) stand on the 4 pile rows along the
                ' length, so 3 girder spans lie between them.
                Assert.Equal(0, Blgdata.Kihon.UkehariPos)
                ' Four pile rows give 3 spans, and span i is T_Pos(i + 1) - T_Pos(i), rounded to 3
                ' places. For example, piles at 0, 10, 20 and 30 give three spans of 10, shown as
                ' 10.000.
                Assert.Equal(3, Blgdata.HNum)
                Assert.Equal(3, m.GridofHoroLen.RowCount)
                For i As Integer = 1 To 3
                    Assert.Equal(Math.Round(T_Pos(i + 1) - T_Pos(i), 3), Blgdata.Horo(i).SL)
                    Assert.Equal(Format(Blgdata.Horo(i).SL, "#0.000"), CStr(m.GridofHoroLen.Rows(i - 1).Cells(0).Value))
                Next
                ' Ends typed as ピン and the cross-beam count are stored on leaving.
                m.GridofHoroLen.Rows(1).Cells(3).Value = "ピン"
                m.GridofHoroLen.Rows(1).Cells(5).Value = "3"
                Screen(0)
                Assert.Equal(1, Blgdata.Horo(2).p1)
                Assert.Equal(3, Blgdata.Horo(2).Ny)
            End Sub)
    End Sub

    <Fact>
    Public Sub Member_loads_on_a_pile_are_stored_per_case_and_read_back()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Dim g As GARDENIA_GRID = m.GridofGPl(0)
                ' These two entries pick Pile(2).KRow(3) as the record this grid is read into and
                ' filled from.
                KuHNum(7) = 2 : kuiNum(7) = 3
                g.Rows(0).Cells(0).Value = "直接入力" : g.Rows(0).Cells(1).Value = "-2.000" : g.Rows(0).Cells(2).Value = "5.000"
                g.Rows(0).Cells(3).Value = "仮想地表面" : g.Rows(0).Cells(4).Value = "" : g.Rows(0).Cells(5).Value = "1.500"
                g.Rows(1).Cells(0).Value = "上部工下端" : g.Rows(1).Cells(2).Value = "3.000"
                ' A blank row ends the list: row 3 is not stored.
                g.Rows(3).Cells(0).Value = "直接入力" : g.Rows(3).Cells(2).Value = "9.000"

                ' This reads the grid straight into case 4 with no screen switch. 直接入力 is expected
                ' as 0, 上部工下端 as 2 and 仮想地表面 as 1; with 0 as the middle argument only GHT changes,
                ' and GHH for the same case stays at 0.
                m.Get_Grid_GPow_Pil_Data(g, 0, 4)
                With Pile(2).KRow(3).GHT.GK(4)
                    Assert.Equal(2, .np)
                    Assert.Equal({0, 2}, { .si(0), .si(1)})
                    Assert.Equal(1, .sj(0))
                    Assert.Equal(-2.0, .xi(0))
                    Assert.Equal(5.0, .qi(0))
                    Assert.Equal(1.5, .qj(0))
                End With
                Assert.Equal(0, Pile(2).KRow(3).GHH.GK(4).np)

                ' Another case shows empty; the first one comes back as stored.
                m.Set_Grid_GPow_Pil_Data(g, 0, 5)
                Assert.Equal("", g.Rows(0).Cells(0).Value & "")
                m.Set_Grid_GPow_Pil_Data(g, 0, 4)
                Assert.Equal("仮想地表面", CStr(g.Rows(0).Cells(3).Value))
                Assert.Equal("上部工下端", CStr(g.Rows(1).Cells(0).Value))
                Assert.Equal("-2.000", CStr(g.Rows(0).Cells(1).Value))
                Assert.Equal("", g.Rows(2).Cells(0).Value & "")
                ' After the refill, AEC_RowCount is 2, the rows before the blank.
                Assert.Equal(2, g.AEC_RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub Settlement_shift_lowers_each_level_once()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                ' The values are set here and also typed into the boxes below, so boxes and data
                ' agree before the shift.
                Blgdata.Kihon.Jobu_Up = 3.0
                Blgdata.Kihon.Jobu_Dw = 1.5
                With Pile(1).KRow(1)
                    .Hky.sw_Hokyo = 1
                    .Hky.Hyoko(0) = 2.0
                    .Hky.Hyoko(1) = -8.0
                    .Doso.Np = 1
                    .Doso.Hyoko(1) = -3.0
                    .Kui.Jtn_N = 1
                    .Kui.JtnHyoko(0) = -1.0
                End With
                TypeText(m.Txt_gm0003, "3.000")
                TypeText(m.Txt_gm0004, "1.500")

                ' Every level is lowered by 0.5: 3.0 gives 2.5, 1.5 gives 1.0, 2.0 gives 1.5, -8
                ' gives -8.5, -3 gives -3.5 and -1 gives -1.5. Shifting twice would show 2.0 and
                ' 0.5 on the first two.
                m.Set_Cal_Chinka(0.5)

                Assert.Equal(2.5, Blgdata.Kihon.Jobu_Up, 6)
                Assert.Equal(1.0, Blgdata.Kihon.Jobu_Dw, 6)
                With Pile(1).KRow(1)
                    Assert.Equal(1.5, .Hky.Hyoko(0), 6)
                    Assert.Equal(-8.5, .Hky.Hyoko(1), 6)
                    Assert.Equal(-3.5, .Doso.Hyoko(1), 6)
                    Assert.Equal(-1.5, .Kui.JtnHyoko(0), 6)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub Side_windows_get_the_screen_and_the_page_with_a_pile_list()
        LicenceTests.RunOnSta(
            Sub()
                Dim m = Main()
                Dim check = Sub(tabC As String, tabP As String, c As Integer, p As Integer)
                                ' The control names set Draw_BK's two indexes.
                                m.Get_Tab_Index_Data(tabC, tabP)
                                Assert.Equal(c, Draw_BK.Sel_TabC_Index)
                                Assert.Equal(p, Draw_BK.Sel_TabP_Index)
                            End Sub
                ' The page index is not read from the page name: Tab_P102 gives 2, but Tab_P504
                ' and Tab_P701 give 0. Pages with no pile list give -1, and a name that is not a
                ' screen tab gives -1 for the screen.
                check("Tab_C001", "Tab_P102", 1, 2)        ' 杭寸法 › 腐食
                check("Tab_C004", "Tab_P400", 4, 0)        ' 土質条件
                check("Tab_C005", "Tab_P504", 5, 0)        ' 杭外力－法線直角方向
                check("Tab_C005", "Tab_P505", 5, 1)        ' 杭外力－法線平行方向
                check("Tab_C005", "Tab_P500", 5, -1)       ' a load page: no pile list
                check("Tab_C007", "Tab_P701", 7, 0)        ' 支持力
                check("Tab_C007", "Tab_P702", 7, 1)        ' 杭頭部
                check("Tab_C007", "Tab_P700", 7, -1)
                check("GroupBox1", "Tab_P000", -1, 0)
            End Sub)
    End Sub

    <Fact>
    Public Sub Rebar_names_follow_the_stored_index()
        ' The table must be filled first. Indexes outside it, such as -1 and 99, give an empty
        ' string rather than an error.
        Set_tkmj()
        Assert.Equal("D10", Ctrl_Tool.tkmj(0))
        Assert.Equal("D13", Ctrl_Tool.tkmj(1))
        Assert.Equal("", Ctrl_Tool.tkmj(-1))
        Assert.Equal("", Ctrl_Tool.tkmj(99))
        Using c As New ComboBox
            ' Filled with argument 1, the combo starts at index 0.
            Ctrl_Tool.Set_Cmb_TKK(c, 1)
            Assert.Equal(0, c.SelectedIndex)
            c.SelectedIndex = 5
            ' The combo's index is what is stored (Hky.Tekkn) and what names it on the pile screen.
            Assert.Equal(CStr(c.Items(5)), Ctrl_Tool.tkmj(c.SelectedIndex))
        End Using
    End Sub

    <Fact>
    Public Sub Corrosion_rows_typed_on_the_pile_screen_are_stored_and_shown_again()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(1)
                Dim g As GARDENIA_GRID = m.GridofFsk(1)
                ' Column 0 is a combo column, so the level is picked from a list.
                Assert.IsAssignableFrom(Of DataGridViewComboBoxColumn)(g.Columns(0))
                ' 直接入力 is expected as 0 and 仮想地表面 as 1; 電気防食 as 1 and 防食なし as 0. Two filled rows
                ' give 2.
                g.Rows(0).Cells(0).Value = "直接入力" : g.Rows(0).Cells(1).Value = "-1.500" : g.Rows(0).Cells(2).Value = "0.100" : g.Rows(0).Cells(3).Value = "電気防食"
                g.Rows(1).Cells(0).Value = "仮想地表面" : g.Rows(1).Cells(2).Value = "0.030" : g.Rows(1).Cells(3).Value = "防食なし"

                Screen(0)
                With Pile(KuHNum(2)).KRow(kuiNum(2)).Fsk(1)
                    Assert.Equal(2, .Np)
                    Assert.Equal({0, 1}, { .LvSW(0), .LvSW(1)})
                    Assert.Equal(-1.5, .LvHe(0))
                    Assert.Equal(0.03, .DVal(1))
                    Assert.Equal({1, 0}, { .Bosk(0), .Bosk(1)})
                End With
                g.Rows(0).Cells(1).Value = ""
                Screen(1)
                Assert.Equal("-1.500", CStr(g.Rows(0).Cells(1).Value))
                Assert.Equal("仮想地表面", CStr(g.Rows(1).Cells(0).Value))
            End Sub)
    End Sub

    <Fact>
    Public Sub RC_block_weights_typed_on_the_superstructure_screen_are_stored_and_shown_again()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                ' The RC option together with direction 2 ticked puts page Tab_P200 into Tab_C002;
                ' the assertion below checks it.
                m.Opt_gm0000.Checked = True             ' RC桟橋
                m.Chk_gm01(2).Checked = True            ' 法線直角方向1: its block page holds grid 0
                Screen(2)
                Assert.True(m.Tab_C002.TabPages.Contains(m.Tab_P200))
                Dim g As GARDENIA_GRID = m.GridofRCJBK_ji(0)
                Assert.Equal(2, g.ColumnCount)
                ' The block grid has 2 columns and 50 rows, and one filled row is read back as one
                ' entry.
                Assert.Equal(50, g.RowCount)
                g.Rows(0).Cells(0).Value = "1.000" : g.Rows(0).Cells(1).Value = "2.500"
                m.GridofRCJBK_Sn(0).Rows(0).Cells(0).Value = "4.000"
                m.GridofRCJBK_Sn(0).Rows(0).Cells(2).Value = "0.800"

                Screen(0)
                Assert.Equal(1, Blgdata.Jobuko.RC.Jijyu(0).Ns)
                Assert.Equal(2.5, Blgdata.Jobuko.RC.Jijyu(0).Sig(0))
                Assert.Equal(1, Blgdata.Jobuko.RC.Hr(0).np)
                Assert.Equal(0.8, Blgdata.Jobuko.RC.Hr(0).B(0))
                g.Rows(0).Cells(1).Value = ""
                Screen(2)
                Assert.Equal("2.500", CStr(g.Rows(0).Cells(1).Value))
                ' On reload the grid counts its one filled row.
                Assert.Equal(1, g.AEC_RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub Pile_support_button_cycles_through_the_four_ways_and_is_stored()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                Screen(2)
                Dim g As GARDENIA_GRID = m.GridofPil_Mode
                Assert.IsAssignableFrom(Of DataGridViewButtonColumn)(g.Columns(1))
                g.Rows(0).Cells(0).Value = "杭部材"
                ' Each click on the button in column 1 moves row 0 to the next way: 杭部材, then
                ' バネ(水平ローラー), then 水平ローラー.
                Raise("GridofPil_Mode_CellContentClick", g, New DataGridViewCellEventArgs(1, 0))
                Assert.Equal("バネ(水平ローラー)", CStr(g.Rows(0).Cells(0).Value))
                Raise("GridofPil_Mode_CellContentClick", g, New DataGridViewCellEventArgs(1, 0))
                Assert.Equal("水平ローラー", CStr(g.Rows(0).Cells(0).Value))

                Screen(0)
                ' 水平ローラー is stored as 3.
                Assert.Equal(3, Blgdata.Jobuko.PC.sw_PC_hnj(0))
                g.Rows(0).Cells(0).Value = ""
                Screen(2)
                Assert.Equal("水平ローラー", CStr(g.Rows(0).Cells(0).Value))
            End Sub)
    End Sub

    <Fact>
    Public Sub Point_loads_typed_on_the_load_screen_are_stored_and_the_crane_row_gets_its_button()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                ' 他外力 opens once a case is ticked for a direction to be checked.
                For d As Integer = 0 To 3
                    m.Chk_gm01(d).Checked = True
                    m.Chk_gm00(d, 0).Checked = True
                Next
                Screen(5)
                Assert.Equal(5, SelPtnB)
                Dim p As Integer = -1
                For i As Integer = 0 To 3
                    ' A grid's parent's parent is its tab page. p takes the first grid whose page
                    ' is on the load screen, or stays -1; the failure message gives the page
                    ' count.
                    If p < 0 AndAlso m.Tab_C005.TabPages.Contains(m.GridofGPow(i).Parent.Parent) Then p = i
                Next
                Assert.True(p >= 0, "pages " & m.Tab_C005.TabPages.Count)
                Dim g As GARDENIA_GRID = m.GridofGPow(p)
                Assert.Equal(7, g.ColumnCount)
                ' ｸﾚｰﾝ in column 2 puts an image in column 6 of that row only, and the image
                ' returns when the screen is shown again.
                g.Rows(0).Cells(0).Value = "3.000" : g.Rows(0).Cells(1).Value = "100.000" : g.Rows(0).Cells(2).Value = "ｸﾚｰﾝ"
                Assert.True(g.ImgValue(0, 6))
                Assert.False(g.ImgValue(1, 6))

                Screen(0)
                ' The entry is found by the page index p and GNum(p).
                With Blgdata.GPw.Sh_Kju(p, GNum(p))
                    Assert.Equal(1, .GPNum)
                    Assert.Equal(100.0, .Kaju(0))
                    Assert.Equal(1, .Crne(0))
                End With
                g.Rows(0).Cells(1).Value = ""
                Screen(5)
                Assert.Equal("100.000", CStr(g.Rows(0).Cells(1).Value))
                Assert.True(g.ImgValue(0, 6))
            End Sub)
    End Sub

    <Fact>
    Public Sub Limit_state_factors_typed_are_stored_and_shown_again()
        LicenceTests.RunOnSta(
            Sub()
                New_Data()
                Dim m = Main()
                m.Opt_gm0010.Checked = True             ' 港湾基準（H19）
                Screen(8)
                Assert.Equal(8, SelPtnB)
                TypeText(m.Txt_gm8F(1, 0), "1.1")
                ' The Leave handler stores 1.1 and writes it back in the box with two decimals.
                Assert.Equal("1.10", m.Txt_gm8F(1, 0).Text)

                Screen(0)
                ' Box (1, 0) is stored in GanmaF(1, 0).
                Assert.Equal(1.1, Blgdata.Gnk.GanmaF(1, 0))
                m.Txt_gm8F(1, 0).Text = ""
                Screen(8)
                Assert.Equal("1.10", m.Txt_gm8F(1, 0).Text)
            End Sub)
    End Sub

End Class
