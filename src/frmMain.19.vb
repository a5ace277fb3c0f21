' Handles events on the main form for three jobs: picking, adding, editing, deleting and loading
' entries of Blgdata.Jobuko.PC.Horo; the grid of lengths and its drawing; and the per-page load
' cases stored in Blgdata.GPw. Selecting in Cmb_gm0200 copies the chosen entry into the working
' copy Horo_T, recomputes both, redraws pictures 7 and 8 and refills GridofHoro, while the add and
' edit buttons stage an entry in Horo_C with Horo_Index before opening frmHoroList modally. The
' entry count is always taken as HoroNumber + HoroCstmNm, and GridofHoroLen events keep the
' 1-based cursor HGyo/HRet that DrawHoroLength reads. Each combo Cmb_gm50(p) keeps its case number
' in GNum(p), so Get_GPow_Data must store the controls under the old GNum(p) before it changes and
' Set_GPow_Data loads the new one; CmbSW and SAVE_DTG can skip either step.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "FORM/Second/frmSecond.vb"

#Region "フォーム第１３項目　””ホロー第一””データ書き込み"

    ''' <summary>
    ''' i is the selected index into Horo. After the copy into Horo_T, both the entry and Horo_T are
    ''' recomputed with the same input, both views are drawn, the four grids are filled, and the
    ''' edit and delete buttons follow the entry's sw_Edt.
    ''' </summary>
    Private Sub Cmb_gm0200_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0200.SelectedIndexChanged
        Dim Obj As ComboBox = sender
        Dim i As Integer, K As Integer

        Moji = Obj.Text
        i = Obj.SelectedIndex

        ' While SAVEDATA_Hro is set, Horo_T is not overwritten and keeps whatever it holds.
        If Not SAVEDATA_Hro Then
            If Chk_gm0202.Checked = False Then
                Blgdata.Jobuko.PC.Horo_T.Copy(Blgdata.Jobuko.PC.Horo(i), 0, Blgdata.Jobuko.PC.sw_Hrs)
            Else
                ' With Chk_gm0202 checked, Horo_T is replaced only when it holds a different entry
                ' (compared by Name), so changes already made to the working copy of the same
                ' entry survive reselecting it.
                If Blgdata.Jobuko.PC.Horo_T.Name <> Blgdata.Jobuko.PC.Horo(i).Name Then
                    Blgdata.Jobuko.PC.Horo_T.Copy(Blgdata.Jobuko.PC.Horo(i), 0, Blgdata.Jobuko.PC.sw_Hrs)
                End If
            End If
        End If

        ' Val gives 0 for empty or non-numeric text, so a blank Txt_gm0216 recomputes with 0.
        Blgdata.Jobuko.PC.Horo(i).Cal_HoroShgn(Val(Txt_gm0216.Text))
        Blgdata.Jobuko.PC.Horo_T.Cal_HoroShgn(Val(Txt_gm0216.Text))

        DrawHoro(i, Pic_bm(7), Pic_gm(7), Obj, 0)
        DrawHoro(i, Pic_bm(8), Pic_gm(8), Obj, 1)

        ' K = 0 fills GridofHoro(0) and (1), K = 1 fills (2) and (3); the third argument picks the
        ' first or second grid of each pair and the fourth passes K.
        For K = 0 To 1
            Set_Grid_Horo_Data(GridofHoro(K * 2 + 0), i, 0, K)
            Set_Grid_Horo_Data(GridofHoro(K * 2 + 1), i, 1, K)
        Next

        ' Entries whose sw_Edt is 0 cannot be opened for editing or deleted from here.
        If Blgdata.Jobuko.PC.Horo(i).sw_Edt = 0 Then
            Btn_gm0221.Enabled = False
            Btn_gm0222.Enabled = False
        Else
            Btn_gm0221.Enabled = True
            Btn_gm0222.Enabled = True
        End If
        Lbl_gm0220.Text = Obj.Text
    End Sub

    ''' <summary>
    ''' Fills the length grid from Blgdata.Kihon.UkehariPos, applies the check data, resizes it,
    ''' then draws with the cursor at row 1, column 1 (1-based, like HGyo/HRet).
    ''' </summary>
    Private Sub SetChk_Grid_HoroLen_Data(ByVal Grid As GARDENIA_GRID)
        Set_Grid_HoroLen_Data(Grid, Blgdata.Kihon.UkehariPos)
        Set_Grid_HoroLen_Chk_Data(Grid)
        Set_Grid_HoroLen_Width(Grid)

        DrawHoroLength(1, 1, Grid, Pic_bm(9), Pic_gm(9))
    End Sub

    ''' <summary>
    ''' Moves the current cell to column 0 of the 1-based row HGyo, then sizes the grid as if every
    ''' visible column were as wide as column 0. Example: row headers 40, column width 50,
    ''' Chk_gm0200 checked (14 columns) and 6 rows gives 40 + 700 + 2 + 17 = 759.
    ''' </summary>
    Private Sub Set_Grid_HoroLen_Width(Grid As GARDENIA_GRID)
        Dim i As Integer

        Grid.CurrentCell = Grid(0, HGyo - 1)

        ' Columns 12 and 13 are shown only while Chk_gm0200 is checked, which is why the column
        ' count below is 12 or 14.
        Grid.Columns(12).Visible = Chk_gm0200.Checked
        Grid.Columns(13).Visible = Chk_gm0200.Checked

        If Chk_gm0200.Checked = False Then
            i = 12
        Else
            i = 14
        End If

        ' More than five rows adds 17 pixels to the width.
        If (Grid.RowCount > 5) Then
            Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width * i + 2 + 17
        Else
            Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width * i + 2
        End If
    End Sub

    Private Sub GridofHoroLen_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofHoroLen.CellClick
        ' HGyo and HRet are stored 1-based because DrawHoroLength is called with 1-based row and
        ' column numbers.
        HGyo = GridofHoroLen.CurrentCell.RowIndex + 1
        HRet = GridofHoroLen.CurrentCell.ColumnIndex + 1

        DrawHoroLength(HGyo, HRet, GridofHoroLen, Pic_bm(9), Pic_gm(9))
    End Sub

    Private Sub GridofHoroLen_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofHoroLen.CellEnter
        ' Entering a cell by keyboard updates the same cursor and drawing as a click does.
        HGyo = GridofHoroLen.CurrentCell.RowIndex + 1
        HRet = GridofHoroLen.CurrentCell.ColumnIndex + 1

        DrawHoroLength(HGyo, HRet, GridofHoroLen, Pic_bm(9), Pic_gm(9))
    End Sub

    Private Sub GridofHoroLen_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofHoroLen.CellEndEdit
        ' Only columns 6 to 9 (0-based) feed the check data, so only edits there re-run
        ' Set_Grid_HoroLen_Chk_Data.
        If GridofHoroLen.CurrentCell.ColumnIndex >= 6 And GridofHoroLen.CurrentCell.ColumnIndex <= 9 Then
            Set_Grid_HoroLen_Chk_Data(GridofHoroLen)
        End If
    End Sub

    Private Sub GridofHoroLen_CurrentCellChanged(sender As Object, e As EventArgs) Handles GridofHoroLen.CurrentCellChanged
        ' The current cell can be Nothing when this event fires, and RowIndex would then throw.
        If GridofHoroLen.CurrentCell Is Nothing Then Exit Sub
        HGyo = GridofHoroLen.CurrentCell.RowIndex + 1
        HRet = GridofHoroLen.CurrentCell.ColumnIndex + 1

        DrawHoroLength(HGyo, HRet, GridofHoroLen, Pic_bm(9), Pic_gm(9))
    End Sub

    Private Sub GridofHoroLen_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles GridofHoroLen.CellLeave
        ' Leaving one of columns 6 to 9 re-runs the checks, even when the edit was not committed
        ' through CellEndEdit.
        If GridofHoroLen.CurrentCell.ColumnIndex >= 6 And GridofHoroLen.CurrentCell.ColumnIndex <= 9 Then
            Set_Grid_HoroLen_Chk_Data(GridofHoroLen)
        End If
    End Sub

    Private Sub Op_gm0Tfk_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0207.CheckedChanged, Opt_gm0208.CheckedChanged, Opt_gm0203.CheckedChanged, Opt_gm0204.CheckedChanged, Opt_gm0205.CheckedChanged, Opt_gm0206.CheckedChanged
        Dim Index As Integer

        ' Character 10 of the sender's name is the index: Opt_gm0207 gives 7, and the six handled
        ' buttons give 3 to 8.
        Index = Val(Mid(CType(sender, RadioButton).Name, 10, 1))

        Set_DrawTifuku(Index)
    End Sub

    Private Sub Gpb_gm220_MouseEnter(sender As Object, e As EventArgs) Handles Gpb_gm0220.MouseEnter, Gpb_gm0221.MouseEnter, Gpb_gm0222.MouseEnter, Gpb_gm0223.MouseEnter
        Dim l(1) As Integer
        Dim i As Integer
        Dim Index As Integer

        For i = 0 To 1
            ' l(0) records whether Opt_gm20(3) is checked and l(1) whether Opt_gm20(5) is, as 1 or
            ' 0.
            If Opt_gm20(i * 2 + 3).Checked Then
                l(i) = 1
            Else
                l(i) = 0
            End If
        Next

        ' Everything from character 7 of the name onward is read as a number: Gpb_gm0221 gives
        ' "0221", so Index = 221 - 220 = 1.
        Index = Val(Mid(sender.name, 7)) - 220
    End Sub

    Private Sub Btn_gm0220_Click(sender As Object, e As EventArgs) Handles Btn_gm0220.Click
        ' FHN starts at the last used index and then moves one past it. Example: HoroNumber 5 and
        ' HoroCstmNm 2 give last index 6 and new slot 7, and ReDim Preserve grows the array to
        ' upper bound 7 while keeping entries 0 to 6.
        FHN = HoroNumber + HoroCstmNm - 1

        FHN = FHN + 1
        ReDim Preserve Blgdata.Jobuko.PC.Horo(FHN)

        Blgdata.Jobuko.PC.Horo(FHN).Init()

        ' The new slot receives the data and name of the entry currently shown in Cmb_gm0200.
        Blgdata.Jobuko.PC.Copy_HoroData(Cmb_gm0200.SelectedIndex, FHN)
        Blgdata.Jobuko.PC.Set_Horo_Name(Cmb_gm0200.SelectedIndex, FHN)

        ' frmHoroList works on Horo_C; Horo_Index 0 marks it as staged from the Horo array rather
        ' than from Horo_T.
        Horo_C.Copy(Blgdata.Jobuko.PC.Horo(FHN), 0, 0)
        Horo_Index = 0

        frmHoroList.ShowDialog()
    End Sub

    Private Sub Btn_gm0221_Click(sender As Object, e As EventArgs) Handles Btn_gm0221.Click
        ' Editing stages the selected entry itself, with no new slot.
        FHN = Cmb_gm0200.SelectedIndex

        Horo_C.Copy(Blgdata.Jobuko.PC.Horo(FHN), 0, 0)
        Horo_Index = 0

        frmHoroList.ShowDialog()
    End Sub

    Private Sub Btn_gm0222_Click(sender As Object, e As EventArgs) Handles Btn_gm0222.Click
        Dim i As Integer
        Dim K As Integer
        Dim Ans As Integer

        Ans = MsgBox("現在表示しているホロー桁のデータを削除します" & Chr(13) & "よろしいですか", MsgBoxStyle.OkCancel, "確認")

        If Ans = MsgBoxResult.Cancel Then Exit Sub

        i = Cmb_gm0200.SelectedIndex

        ' Later entries shift down one place over the deleted one. Example: with 5 + 2 entries and
        ' i = 5, K runs 5 to 5 and copies entry 6 onto 5.
        For K = i To HoroNumber + HoroCstmNm - 2
            Blgdata.Jobuko.PC.Copy_HoroData(K + 1, K)
        Next

        HoroCstmNm = HoroCstmNm - 1
        ' HoroCstmNm is clamped so it never goes below 0.
        If HoroCstmNm < 0 Then HoroCstmNm = 0

        ' The upper bound is set to HoroNumber + HoroCstmNm, and Preserve keeps the contents of
        ' every slot below it.
        ReDim Preserve Blgdata.Jobuko.PC.Horo(HoroNumber + HoroCstmNm)

        i = Cmb_gm0200.SelectedIndex

        ' If the deleted entry was last, the selection steps back to the new last index before
        ' Set_Cmb_Horo rebuilds the combo.
        If i > HoroNumber + HoroCstmNm - 1 Then i = HoroNumber + HoroCstmNm - 1

        Set_Cmb_Horo(i)
    End Sub

    Private Sub Btn_gm0223_Click(sender As Object, e As EventArgs) Handles Btn_gm0223.Click
        Dim FilePath As String
        Dim I As Integer

        With OpenFileDialog1
            .FileName = ""
            .Filter = "ホロー桁(*.hor)|*.hor"
            .InitialDirectory = PIR_FPath
        End With

        ' Cancelling the dialog leaves everything unchanged.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            FilePath = OpenFileDialog1.FileName
        Else
            FilePath = ""
            Exit Sub
        End If

        ' The file's entries are read in before the selection is clamped to the count that
        ' results.
        Read_Horo_Data_PCK_Cstm(FilePath)

        I = Cmb_gm0200.SelectedIndex

        If I > HoroNumber + HoroCstmNm - 1 Then I = HoroNumber + HoroCstmNm - 1

        Set_Cmb_Horo(I)
    End Sub

    Private Sub Btn_gm0224_Click(sender As Object, e As EventArgs) Handles Btn_gm0224.Click
        ' Horo_Index 1 marks the staged data as coming from the working copy Horo_T instead of an
        ' array entry.
        Horo_C.Copy(Blgdata.Jobuko.PC.Horo_T, 0, 0)
        Horo_Index = 1

        frmHoroList.ShowDialog()
    End Sub

    ''' <summary>
    ''' Adds or removes Tab_Pg20(Index) in Tab_gm(2), finding it by Name, so repeated calls never
    ''' duplicate a page or remove one that is absent. Insert at position 2 needs at least two pages
    ''' already present.
    ''' </summary>
    Private Sub Set_TabPage_Enabled_203(ByVal B As Boolean, ByVal Index As Integer)
        Dim i As Integer
        Dim sw As Integer

        If B = False Then
            sw = 0
            For i = 0 To Tab_gm(2).TabPages.Count - 1
                If Tab_gm(2).TabPages(i).Name = Tab_Pg20(Index).Name Then
                    sw = 1
                    Exit For
                End If
            Next

            If sw Then
                Tab_gm(2).TabPages.Remove(Tab_Pg20(Index))
            End If
        Else
            sw = 0
            For i = 0 To Tab_gm(2).TabPages.Count - 1
                If Tab_gm(2).TabPages(i).Name = Tab_Pg20(Index).Name Then
                    sw = 1 : Exit For
                End If
            Next

            If sw = 0 Then
                Tab_gm(2).TabPages.Insert(2, Tab_Pg20(Index))
            End If
        End If
    End Sub

    Private Sub Chk_gm0202_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0202.CheckedChanged
        ' The button that opens the working copy is usable only while the working copy is kept
        ' (see the name check in Cmb_gm0200's handler).
        Btn_gm0224.Enabled = Chk_gm0202.Checked

        If Chk_gm0202.Checked Then
            ' sw_Hrs_FLG mirrors the box as 1 or 0, and only the first view (picture 7) is
            ' redrawn.
            sw_Hrs_FLG = 1
        Else
            sw_Hrs_FLG = 0
        End If
        DrawHoro(Cmb_gm0200.SelectedIndex, Pic_bm(7), Pic_gm(7), Cmb_gm0200, 0)
    End Sub

    Private Sub Btn_gm0200_Click(sender As Object, e As EventArgs) Handles Btn_gm0203.Click, Btn_gm0202.Click, Btn_gm0201.Click, Btn_gm0200.Click
        Dim Index As Integer
        Dim i As Integer

        ' Character 10 of the name picks the move: Btn_gm0200 first, 0201 previous, 0202 next,
        ' 0203 last.
        Index = Val(Mid(CType(sender, Button).Name, 10, 1))

        i = Cmb_gm0200.SelectedIndex

        Select Case Index
            Case 0
                i = 0
            Case 1
                i = i - 1
                If i < 0 Then i = 0
            Case 2
                i = i + 1
                ' Steps are clamped to the list, so repeated presses at either end stay there. On
                ' an empty list, "last" yields -1, which clears the selection.
                If i >= Cmb_gm0200.Items.Count Then i = Cmb_gm0200.Items.Count - 1
            Case 3
                i = Cmb_gm0200.Items.Count - 1
        End Select

        ' Setting SelectedIndex runs Cmb_gm0200_SelectedIndexChanged when the index actually
        ' changes.
        Cmb_gm0200.SelectedIndex = i
    End Sub

    Private Sub Opt_gm0721_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0721.CheckedChanged, Opt_gm0722.CheckedChanged
        ' Both buttons raise this event on a switch, and each run writes the same value, so the
        ' result does not depend on order.
        If Opt_gm0721.Checked Then
            Dsp_KuiCut = 0
        Else
            Dsp_KuiCut = 1
        End If

    End Sub

#End Region

#Region "書き込み・読み込み・表示ルーチン"
    ''' <summary>
    ''' Shows the case GNum(p) of page p, reading from Blgdata.GPw at (p, GNum(p)). Groups 1 and 5
    ''' are enabled for cases 1, 2, 5 and 6, and group 3 for cases 0, 3, 4, 9 and 10.
    ''' </summary>
    Private Sub Set_GPow_Data(p As Integer)
        Dim i As Integer

        Set_Grid_GPow_Data(GridofGPow(p), GNum(p), p)
        Set_Grid_GJKj_Data(GridofGJKj(p), GNum(p), p)

        Gpb_gm50(p, 1).Enabled = (GNum(p) = 1 Or GNum(p) = 2 Or GNum(p) = 5 Or GNum(p) = 6)
        Gpb_gm50(p, 5).Enabled = (GNum(p) = 1 Or GNum(p) = 2 Or GNum(p) = 5 Or GNum(p) = 6)

        ' Any nonzero switch shows as checked, and the values are shown with three decimals (1.5
        ' shows as "1.500").
        Chk_gm50(p, 0).Checked = (Blgdata.GPw.sw_Mtt(p, GNum(p))) <> 0
        Txt_gm50(p, 0).Text = Format(Blgdata.GPw.lmmMtt(p, GNum(p)), "##0.000")

        Chk_gm50(p, 2).Checked = (Blgdata.GPw.sw_Mts(p, GNum(p))) <> 0
        Txt_gm50(p, 2).Text = Format(Blgdata.GPw.lmmMts(p, GNum(p)), "##0.000")

        ' Chk_gm50(p, 1) is always disabled here.
        Chk_gm50(p, 1).Enabled = False

        ' The mapping is inverted: stored 0 selects option 1 and anything else selects option 0.
        ' Get_GPow_Data reverses it the same way.
        If Blgdata.GPw.sw_Frk(p, GNum(p)) = 0 Then
            Opt_gmFrk(p, 1).Checked = True
        Else
            Opt_gmFrk(p, 0).Checked = True
        End If

        If GNum(p) = 0 Or GNum(p) = 3 Or GNum(p) = 4 Or GNum(p) = 9 Or GNum(p) = 10 Then
            Gpb_gm50(p, 3).Enabled = True
        Else
            Gpb_gm50(p, 3).Enabled = False
        End If

        If Blgdata.GPw.Yoatsu(p, GNum(p)) = 0 Then
            Opt_gm5y0(p, 1).Checked = True
        Else
            Opt_gm5y0(p, 0).Checked = True
        End If

        ' The group is usable only when option 0 is selected and Opt_gm0008 or Opt_gm0009 is
        ' checked.
        Gpb_gmYat(p).Enabled = (Opt_gm5y0(p, 0).Checked And (Opt_gm0008.Checked Or Opt_gm0009.Checked))

        ' Only pages 0 and 2 have these groups; p / 2 is a floating division, giving 0 or 1 as the
        ' first index.
        If (p = 0 Or p = 2) Then
            For i = 0 To 1
                ' The i * 2 loop hides columns 0 and 2, then column 0 is shown again for case 7
                ' and column 2 for case 8.
                Gpb_gmHT1(p / 2, i * 2).Visible = False
            Next

            Gpb_gmHT1(p / 2, 0).Visible = (GNum(p) = 7)
            Gpb_gmHT1(p / 2, 2).Visible = (GNum(p) = 8)

            Gpb_gmHT2(p / 2, 0).Enabled = (Opt_gm0008.Checked Or Opt_gm0009.Checked)
            Gpb_gmHT2(p / 2, 1).Enabled = (Opt_gm0008.Checked Or Opt_gm0009.Checked)
        End If
    End Sub

    ''' <summary>
    ''' Stores page p's controls into slot (p, GNum(p)). It must run before GNum(p) changes, or the
    ''' values land in the newly chosen case.
    ''' </summary>
    Private Sub Get_GPow_Data(p As Integer)
        Get_Grid_GPow_Data(GridofGPow(p), GNum(p), p)
        Get_Grid_GJKj_Data(GridofGJKj(p), GNum(p), p)

        ' Switches are always stored as 0 or 1, and Val turns blank or non-numeric text into 0.
        If Chk_gm50(p, 0).Checked = False Then
            Blgdata.GPw.sw_Mtt(p, GNum(p)) = 0
        Else
            Blgdata.GPw.sw_Mtt(p, GNum(p)) = 1
        End If
        Blgdata.GPw.lmmMtt(p, GNum(p)) = Val(Txt_gm50(p, 0).Text)

        If Chk_gm50(p, 2).Checked = False Then
            Blgdata.GPw.sw_Mts(p, GNum(p)) = 0
        Else
            Blgdata.GPw.sw_Mts(p, GNum(p)) = 1
        End If
        Blgdata.GPw.lmmMts(p, GNum(p)) = Val(Txt_gm50(p, 2).Text)

        If Opt_gmFrk(p, 1).Checked Then
            Blgdata.GPw.sw_Frk(p, GNum(p)) = 0
        Else
            Blgdata.GPw.sw_Frk(p, GNum(p)) = 1
        End If

        If Opt_gm5y0(p, 1).Checked Then
            Blgdata.GPw.Yoatsu(p, GNum(p)) = 0.0
        Else
            Blgdata.GPw.Yoatsu(p, GNum(p)) = 1.0
        End If

    End Sub
#End Region

#End Region

#Region "FORM/Second/frmSetKoujyo.vb"

#Region "フォーム10項目　””荷重１””データ書き込み"

    ''' <summary>
    ''' All seven checkboxes re-evaluate the same toolbar state.
    ''' </summary>
    Private Sub Chk_gm0000_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0000.CheckedChanged, Chk_gm0001.CheckedChanged, Chk_gm0002.CheckedChanged, Chk_gm0003.CheckedChanged, Chk_gm0004.CheckedChanged, Chk_gm0005.CheckedChanged, Chk_gm0006.CheckedChanged
        Chk_Knt_Joken_ToolBt_Gyk_Enabled()
    End Sub

    ''' <summary>
    ''' Counts the checked Chk_gm00 boxes in each row whose Chk_gm01 is on, with l mapping
    ''' Chk_gm01(0..3) to rows 1, 3, 0, 2. Example: only Chk_gm01(1) and Chk_gm00(3, 2) checked
    ''' gives Num = 1.
    ''' </summary>
    Private Sub Chk_Knt_Joken_ToolBt_Gyk_Enabled()
        Dim i As Integer
        Dim K As Integer
        Dim Num As Integer
        Dim l(3) As Integer

        l(0) = 1
        l(1) = 3
        l(2) = 0
        l(3) = 2

        Num = 0

        For i = 0 To 3
            If Chk_gm01(i).Checked Then
                For K = 0 To 6
                    If Chk_gm00(l(i), K).Checked Then
                        Num = Num + 1
                    End If
                Next
            End If
        Next

        ' The tool is disabled first, so it ends up enabled only when every condition below holds.
        ToolBt(5).Enabled = False
        ToolSt(5).Enabled = False

        If Num Then
            ' All four fields must be positive; a blank or "0" in any one keeps the tool disabled.
            If (Val(Txt_gm00(1).Text) > 0.0 And Val(Txt_gm00(2).Text) > 0.0 And _
                Val(Txt_Pil(0).Text) > 0.0 And Val(Txt_Pil(1).Text) > 0.0) Then

                ToolBt(5).Enabled = True
                ToolSt(5).Enabled = True

            End If
        End If
    End Sub

    Private Sub Cmb_gm0500_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0500.SelectedIndexChanged, Cmb_gm0520.SelectedIndexChanged, Cmb_gm0510.SelectedIndexChanged, Cmb_gm0530.SelectedIndexChanged
        Dim Obj As ComboBox
        Dim Index As Integer
        Dim Cmb_Index As Integer

        Obj = sender

        ' Character 9 of the name is the page: Cmb_gm0520 gives 2.
        Index = Val(Mid(Obj.Name, 9, 1))

        Cmb_Index = Obj.SelectedIndex

        ' A nonzero CmbSW skips saving, remapping and redrawing entirely.
        If CmbSW = 0 Then
            ' SAVE_DTG(Index) skips the save only once, since it is cleared straight after.
            ' Otherwise the old case is stored before GNum changes.
            If SAVE_DTG(Index) = False Then
                Get_GPow_Data(Index)
            End If
            SAVE_DTG(Index) = False

            ' Pages 1 and 3 use left/right wordings and pages 0 and 2 sea/land wordings. Each case
            ' number accepts both wordings that the Opt_gm0010 handler switches between, and
            ' unmatched text leaves GNum unchanged.
            Select Case Index
                Case 1, 3 '横向き
                    If Obj.Text = "永続状態" Or Obj.Text = "常時" Then
                        GNum(Index) = 0
                    ElseIf Obj.Text = "レベル1地震動(左→右)" Or Obj.Text = "地震時(左→右)" Then
                        GNum(Index) = 1
                    ElseIf Obj.Text = "レベル1地震動(右→左)" Or Obj.Text = "地震時(右→左)" Then
                        GNum(Index) = 2
                    ElseIf Obj.Text = "クレーン設置時(左→右)" Then
                        GNum(Index) = 3
                    ElseIf Obj.Text = "クレーン設置時(右→左)" Then
                        GNum(Index) = 4
                    ElseIf (Obj.Text = "クレーン設置時(レベル1地震動)(左→右)" Or Obj.Text = "クレーン設置時(地震時)(左→右)") Then
                        GNum(Index) = 5
                    ElseIf (Obj.Text = "クレーン設置時(レベル1地震動)(右→左)" Or Obj.Text = "クレーン設置時(地震時)(右→左)") Then
                        GNum(Index) = 6
                    ElseIf Obj.Text = "牽引時" Then
                        GNum(Index) = 7
                    ElseIf Obj.Text = "接岸時" Then
                        GNum(Index) = 8
                    ElseIf Obj.Text = "暴風時(左→右)" Then
                        GNum(Index) = 9
                    ElseIf Obj.Text = "暴風時(右→左)" Then
                        GNum(Index) = 10
                    End If

                Case 0, 2
                    If Obj.Text = "永続状態" Or Obj.Text = "常時" Then
                        GNum(Index) = 0
                    ElseIf Obj.Text = "レベル1地震動(海→陸)" Or Obj.Text = "地震時(海→陸)" Then
                        GNum(Index) = 1
                    ElseIf Obj.Text = "レベル1地震動(陸→海)" Or Obj.Text = "地震時(陸→海)" Then
                        GNum(Index) = 2
                    ElseIf Obj.Text = "クレーン設置時(海→陸)" Then
                        GNum(Index) = 3
                    ElseIf Obj.Text = "クレーン設置時(陸→海)" Then
                        GNum(Index) = 4
                    ElseIf (Obj.Text = "クレーン設置時(レベル1地震動)(海→陸)" Or Obj.Text = "クレーン設置時(地震時)(海→陸)") Then
                        GNum(Index) = 5
                    ElseIf (Obj.Text = "クレーン設置時(レベル1地震動)(陸→海)" Or Obj.Text = "クレーン設置時(地震時)(陸→海)") Then
                        GNum(Index) = 6
                    ElseIf Obj.Text = "牽引時" Then
                        GNum(Index) = 7
                    ElseIf Obj.Text = "接岸時" Then
                        GNum(Index) = 8
                    ElseIf Obj.Text = "暴風時(海→陸)" Then
                        GNum(Index) = 9
                    ElseIf Obj.Text = "暴風時(陸→海)" Then
                        GNum(Index) = 10
                    End If
            End Select

            ' Loads the new case into the controls, then redraws picture 11 + Index.
            Set_GPow_Data(Index)

            DrawGPow_Data(Pic_bm(11 + Index), Pic_gm(11 + Index), GridofGJKj(Index), GridofGPow(Index), Index, Cmb_gm50(Index).Text)

        End If
    End Sub

    Private Sub Btn_gm0500_Click(sender As Object, e As EventArgs) Handles Btn_gm0503.Click, Btn_gm0523.Click, Btn_gm0513.Click, Btn_gm0533.Click, Btn_gm0532.Click, Btn_gm0522.Click, Btn_gm0512.Click, Btn_gm0531.Click, Btn_gm0521.Click, Btn_gm0511.Click, Btn_gm0530.Click, Btn_gm0520.Click, Btn_gm0510.Click, Btn_gm0502.Click, Btn_gm0500.Click, Btn_gm0501.Click
        Dim Index As Integer
        Dim Obj As Button
        Dim i As Integer
        Dim Cmb_Index As Integer
        Dim Cmb_Max As Integer

        Obj = sender
        ' Character 9 picks the combo and character 10 the move: Btn_gm0513 moves combo 1 to its
        ' last item.
        Cmb_Index = Val(Mid(Obj.Name, 9, 1))

        Index = Val(Mid(Obj.Name, 10, 1))

        i = Cmb_gm50(Cmb_Index).SelectedIndex

        Select Case Index
            Case 0 '先頭へ
                i = 0
            Case 1 '一つ上へ
                i = i - 1
                ' The clamp keeps i at 0 or above.
                If i <= 0 Then i = 0
            Case 2 '一つ下へ
                i = i + 1
                ' The clamp keeps i at the last index or below.
                If i >= Cmb_gm50(Cmb_Index).Items.Count - 1 Then i = Cmb_gm50(Cmb_Index).Items.Count - 1
            Case 3 '最後へ
                i = Cmb_gm50(Cmb_Index).Items.Count - 1
        End Select

        Cmb_gm50(Cmb_Index).SelectedIndex = i

    End Sub

    Private Sub Opt_gm0010_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0010.CheckedChanged, Opt_gm0009.CheckedChanged, Opt_gm0008.CheckedChanged
        Dim i As Integer
        Dim sw As Integer

        sw = 0
        ' Tab_P003 is present only while Opt_gm0010 is checked, found by Name so it is never added
        ' twice or removed when absent.
        If Opt_gm0010.Checked Then
            For i = 0 To Tab_gm(0).TabPages.Count - 1
                If Tab_gm(0).TabPages(i).Name = "Tab_P003" Then
                    sw = 1 : Exit For
                End If
            Next

            If sw = 0 Then Tab_gm(0).TabPages.Add(Tab_P003)
        Else
            For i = 0 To Tab_gm(0).TabPages.Count - 1
                If Tab_gm(0).TabPages(i).Name = "Tab_P003" Then
                    sw = 1 : Exit For
                End If
            Next

            If sw Then Tab_gm(0).TabPages.Remove(Tab_P003)
        End If

        ' The wording set changes labels and checkbox texts, and it must match the texts that
        ' Cmb_gm0500_SelectedIndexChanged compares against.
        If Opt_gm0010.Checked Then
            For i = 0 To 3
                Chk_gm00(i, 0).Text = "永続状態"
                Chk_gm00(i, 1).Text = "レベル１地震動"
                Chk_gm00(i, 3).Text = "クレーン設置時（レベル１地震動）"
            Next

            Lbl_gm0811.Text = "永続 積載"
            Lbl_gm0812.Text = "地震 積載"

            Lbl_gm0814.Text = "永続 クレーン"
            Lbl_gm0815.Text = "地震 クレーン"

            Lbl_gm0820.Text = "終局 永続"
            Lbl_gm0821.Text = "終局 地震"

            Lbl_gm0823.Text = "永続状態"
            Lbl_gm0824.Text = "レベル1地震動"
        Else
            For i = 0 To 3
                Chk_gm00(i, 0).Text = "常時"
                Chk_gm00(i, 1).Text = "地震時"
                Chk_gm00(i, 3).Text = "クレーン設置時（地震時）"
            Next

            Lbl_gm0811.Text = "常時 積載"
            Lbl_gm0812.Text = "地震 積載"

            Lbl_gm0814.Text = "常時 クレーン"
            Lbl_gm0815.Text = "地震 クレーン"

            Lbl_gm0820.Text = "終局 常時"
            Lbl_gm0821.Text = "終局 地震"

            Lbl_gm0823.Text = "常時"
            Lbl_gm0824.Text = "地震時"
        End If

        ' Both tool entries are enabled with Opt_gm0009 or Opt_gm0010.
        ToolBt(8).Enabled = Opt_gm0009.Checked Or Opt_gm0010.Checked
        ToolSt(8).Enabled = Opt_gm0009.Checked Or Opt_gm0010.Checked

    End Sub

#End Region

#End Region

#Region "FORM/Second/frmSetKouzou.vb"

#Region "書きこみ・計算プロシージャー"

    Private Sub Opt_gm0502_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0504.CheckedChanged, Opt_gm0514.CheckedChanged, Opt_gm0534.CheckedChanged, Opt_gm0524.CheckedChanged, Opt_gm0502.CheckedChanged, Opt_gm0512.CheckedChanged, Opt_gm0532.CheckedChanged, Opt_gm0522.CheckedChanged, Opt_gm0503.CheckedChanged, Opt_gm0513.CheckedChanged, Opt_gm0533.CheckedChanged, Opt_gm0523.CheckedChanged
        Dim Obj As RadioButton
        Dim p As Integer, N As Integer
        Dim i As Integer, K As Integer

        Obj = sender

        ' Character 9 is the page and character 10 the option: Opt_gm0534 gives p = 3, N = 4.
        p = Val(Mid(Obj.Name, 9, 1))

        N = Val(Mid(Obj.Name, 10, 1))

        ' Btn_gm50(p) follows whichever option raised the event last: it is enabled when that
        ' option's name ends in 4 and disabled otherwise.
        If N = 4 Then
            Btn_gm50(p).Enabled = True
        Else
            Btn_gm50(p).Enabled = False
        End If
    End Sub

#End Region

#End Region

End Class
