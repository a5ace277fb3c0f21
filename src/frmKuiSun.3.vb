' Copies pile input between this form's controls and the shared Include_Pile.Pile records. Each
' Set routine fills controls from row Include_Pile.Pil_Ret, and each Get routine writes the
' control contents into the row index p that its caller passes in. Kui data sits under
' Include_Pile.KuHNum(0) and Hky data under Include_Pile.KuHNum(1). Values are shown through
' Format patterns and read back with Val, so a displayed number is rounded to its pattern and
' non-numeric text reads back as 0. Chk_gm00 chooses between typed values and combo-box selections
' for diameter and thickness, and Include.KUI_S_FLG decides whether a third material code is
' offered.
Option Explicit On
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math

Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the Tgt grid from the Kui record of the current row, one grid row per entry up to
    ''' Tgt_N, then blanks every remaining row so no stale entries from another record stay visible.
    ''' </summary>
    Private Sub Set_Grid_Tgt_Data(ByVal Grid As Sanbashi.GARDENIA_GRID)
        Dim i As Integer, j As Integer, k As Integer, Kei As Double, Ats As Double
        With Grid
            ' Rows(i) is indexed directly, so the grid must already hold at least Tgt_N rows
            ' before this runs.
            For i = 0 To Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgt_N - 1
                .Rows(i).HeaderCell.Value = CStr(i + 1)
                .Rows(i).Cells(0).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgt_Hyok(i), "##0.000")
                Kei = Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgt_Kuik(i)
                Ats = Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgt_Atsu(i)
                .Rows(i).Cells(1).Value = Format(Kei, "###0.0")
                .Rows(i).Cells(3).Value = Format(Ats, "###0.0")
                ' With Chk_gm00 checked, the stored diameter is matched against the Cmb_Data_Kei
                ' list by numeric value. For example, with the list "500","600","700", a Kei of
                ' 600 stops the loop at j = 1, and a Kei of 650 runs it out to j = 3.
                If Chk_gm00.Checked Then
                    For j = 0 To Cmb_Data_Kei.Count - 1
                        If Kei = Val(Cmb_Data_Kei.Item(j)) Then Exit For
                    Next
                    ' In this single-line If, both statements after Else run when no match is
                    ' found, so j is reset to 0 and the first list entry is shown; j must be valid
                    ' here because the next lines index Cmb_Data_Ats with it.
                    If j < Cmb_Data_Kei.Count Then .Rows(i).Cells(2).Value = Cmb_Data_Kei.Item(j) Else j = 0 : .Rows(i).Cells(2).Value = Cmb_Data_Kei.Item(j)
                    ' The thickness choices in column 4 come from the Cmb_Data_Ats list at the
                    ' same index j as the chosen diameter, so the diameter match must be settled
                    ' before this call.
                    .Set_GridofCell_DisabledComboBox(4, i, Cmb_Data_Ats(j))
                    For k = 0 To Cmb_Data_Ats(j).Count - 1
                        If Ats = Val(Cmb_Data_Ats(j).Item(k)) Then Exit For
                    Next
                    ' A thickness that is not in that list falls back to the list's first entry,
                    ' the same way the diameter does.
                    If k < Cmb_Data_Ats(j).Count Then .Rows(i).Cells(4).Value = Cmb_Data_Ats(j).Item(k) Else .Rows(i).Cells(4).Value = Cmb_Data_Ats(j).Item(0)
                End If
                ' When KUI_S_FLG is 0 only two codes are offered: 0 shows SKK400 and any other
                ' value shows SKK490. Otherwise 0, 1 and anything else show SKK400, SKK490 and
                ' HT570PC. Get_Grid_Tgt_Data reverses this mapping, so the two must change
                ' together.
                If Include.KUI_S_FLG = 0 Then
                    If Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgt_Kuis(i) = 0 Then
                        .Rows(i).Cells(5).Value = "SKK400"
                    Else
                        .Rows(i).Cells(5).Value = "SKK490"
                    End If
                Else
                    If Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgt_Kuis(i) = 0 Then
                        .Rows(i).Cells(5).Value = "SKK400"
                    ElseIf Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgt_Kuis(i) = 1 Then
                        .Rows(i).Cells(5).Value = "SKK490"
                    Else
                        .Rows(i).Cells(5).Value = "HT570PC"
                    End If
                End If
                .Rows(i).Cells(6).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgt_Tegn(i), "##0.0")
            Next
            ' Rows from Tgt_N onward get a blank header and empty cells in every column. If Tgt_N
            ' already reaches the last row, this loop does not run.
            For i = Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgt_N To .RowCount - 1
                .Rows(i).HeaderCell.Value = " "
                For j = 0 To .ColumnCount - 1
                    .Rows(i).Cells(j).Value = ""
                Next
            Next
            .Set_GridofCellEditData()
            .ClearSelection()
            ' Exceptions from setting the current cell are swallowed, so a grid with nothing at
            ' position (0, 0) still finishes loading. The selection is then cleared, so no cell
            ' shows as highlighted.
            Try
                .CurrentCell = .Item(0, 0)
                .CurrentCell.Selected = False
                .CurrentRow.Selected = False
            Catch ex As Exception

            End Try
            ' The grid's own row count is set to Tgt_N, matching the number of rows just filled.
            .GARDENIA_RowCount = Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgt_N
        End With
    End Sub
    ''' <summary>
    ''' Reads the Tgt grid back into row p. Only the unbroken run of complete rows at the top
    ''' counts, and Tgt_N is reset to that count.
    ''' </summary>
    Private Sub Get_Grid_Tgt_Data(ByVal Grid As Sanbashi.GARDENIA_GRID, p As Integer)
        Dim i As Integer
        Dim n As Integer = 0
        ' Commits any cell still being edited, so its typed text is counted and read below.
        Grid.EndEdit()
        With Grid
            For i = 0 To .RowCount - 1
                ' A row is complete when columns 0, 5 and 6 are filled, along with columns 2 and 4
                ' (checked) or columns 1 and 3 (unchecked). Counting stops at the first incomplete
                ' row. For example, if rows 1 and 2 are complete, row 3 lacks column 6 and row 4
                ' is complete, n is 2 and row 4 is dropped.
                If .Rows(i).Cells(0).Value <> "" And _
                    ((Chk_gm00.Checked And .Rows(i).Cells(2).Value <> "" And .Rows(i).Cells(4).Value <> "") Or _
                    (Not Chk_gm00.Checked And .Rows(i).Cells(1).Value <> "" And .Rows(i).Cells(3).Value <> "")) And _
                    .Rows(i).Cells(5).Value <> "" And .Rows(i).Cells(6).Value <> "" Then
                    n += 1
                Else
                    Exit For
                End If
            Next
            ' Tgt_N becomes n, so entries past n stay in the arrays but are no longer counted.
            If n <> Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_N Then Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_N = n
            For i = 0 To Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_N - 1
                Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Hyok(i) = Val(.Rows(i).Cells(0).Value)
                Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Kuik(i) = Val(.Rows(i).Cells(1).Value)
                Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Atsu(i) = Val(.Rows(i).Cells(3).Value)
                ' Columns 1 and 3 are always read first. When Chk_gm00 is checked, the combo
                ' columns 2 and 4 overwrite them, so the combo selections win.
                If Chk_gm00.Checked Then
                    Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Kuik(i) = Val(.Rows(i).Cells(2).Value)
                    Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Atsu(i) = Val(.Rows(i).Cells(4).Value)
                End If
                ' Text not equal to SKK400 gives 1 when KUI_S_FLG is 0. Otherwise text that is
                ' neither SKK400 nor SKK490 gives 2, matching the display mapping in
                ' Set_Grid_Tgt_Data.
                If Include.KUI_S_FLG = 0 Then
                    If .Rows(i).Cells(5).Value = "SKK400" Then
                        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Kuis(i) = 0
                    Else
                        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Kuis(i) = 1
                    End If
                Else
                    If .Rows(i).Cells(5).Value = "SKK400" Then
                        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Kuis(i) = 0
                    ElseIf .Rows(i).Cells(5).Value = "SKK490" Then
                        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Kuis(i) = 1
                    Else
                        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Kuis(i) = 2
                    End If
                End If
                Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgt_Tegn(i) = Val(.Rows(i).Cells(6).Value)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Fills a two-by-two grid: row 0 holds TKDan(0) and TKDan(1), and row 1 holds TKHon(0) and
    ''' TKHon(1), with the array index as the column.
    ''' </summary>
    Private Sub Set_Grid_Hkyo_C_Data(ByVal Grid As Sanbashi.GARDENIA_GRID)
        Dim i As Integer
        For i = 0 To 1
            ' The "##0" pattern shows whole numbers only, so a stored fraction is displayed
            ' rounded and is saved back rounded once the Get routine reads the grid.
            Grid.Rows(0).Cells(i).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.TKDan(i), "##0")
            Grid.Rows(1).Cells(i).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.TKHon(i), "##0")
        Next
    End Sub
    ''' <summary>
    ''' Reverses Set_Grid_Hkyo_C_Data with the same row and column layout; a blank or non-numeric
    ''' cell is stored as 0.
    ''' </summary>
    Private Sub Get_Grid_Hkyo_C_Data(ByVal Grid As Sanbashi.GARDENIA_GRID, p As Integer)
        Dim i As Integer
        For i = 0 To 1
            Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(p).Hky.TKDan(i) = Val(Grid.Rows(0).Cells(i).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(p).Hky.TKHon(i) = Val(Grid.Rows(1).Cells(i).Value)
        Next
    End Sub
    ''' <summary>
    ''' Fills a three-row, two-column grid: rows 0, 1 and 2 hold Slt_N, Slt_L and Slt_B, with the
    ''' array index as the column.
    ''' </summary>
    Private Sub Set_Grid_Hkyo_S_Data(ByVal Grid As Sanbashi.GARDENIA_GRID)
        Dim i As Integer
        For i = 0 To 1
            Grid.Rows(0).Cells(i).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Slt_N(i), "##0")
            Grid.Rows(1).Cells(i).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Slt_L(i), "##0")
            Grid.Rows(2).Cells(i).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Slt_B(i), "##0")
        Next
    End Sub
    ''' <summary>
    ''' Reverses Set_Grid_Hkyo_S_Data with the same layout, writing into row p instead of Pil_Ret.
    ''' </summary>
    Private Sub Get_Grid_Hkyo_S_Data(ByVal Grid As Sanbashi.GARDENIA_GRID, p As Integer)
        Dim i As Integer
        For i = 0 To 1
            Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(p).Hky.Slt_N(i) = Val(Grid.Rows(0).Cells(i).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(p).Hky.Slt_L(i) = Val(Grid.Rows(1).Cells(i).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(p).Hky.Slt_B(i) = Val(Grid.Rows(2).Cells(i).Value)
        Next
    End Sub
    ''' <summary>
    ''' 杭データセット
    ''' </summary>
    Private Sub Set_KuiSun_Data()
        Dim i As Integer, j As Integer
        '杭管上段
        Txt_gm00.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.length, "##0.000") '杭長
        Txt_gm01.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Keisya, "##0.000") '傾斜
        Txt_gm02.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Kuikei, "##0.0") '杭径
        Txt_gm03.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Atsusa(0), "##0.0") '管厚上段
        Txt_gm04.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Atsusa(1), "##0.0") '管厚下段
        Txt_gm05.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.HenkaPos, "##0.000") '継手位置
        Txt_gm06.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Teigen, "##0.0")  '低減係数
        Txt_gm07.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Toshcy, "##0.000") '胴付長さ
        Txt_gm08.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.m_dEss, "##0.000") 'セン断断面積
        Txt_gm09.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.P_Jiju, "##0.000") 'せん断補正係数
        Txt_gm10.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.m_dEjt, "##0.000") '圧縮面積
        Txt_gm11.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.J_Jiju, "##0.0") '圧縮補正係数
        For i = 0 To 1
            ' The stored kui values are used directly as list positions, so they must be valid
            ' indexes for the Cmb_gm combos.
            Cmb_gm(i).SelectedIndex = Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.kui(i)
        Next
        '鋼種指定
        Chk_gm00.Checked = IIf(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Ktlog = 0, False, True)
        '複数杭配置チェックボックス
        Chk_gm02.Checked = IIf(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Tgtsw = 0, False, True)
        ' Both checkboxes are set before either handler is called, so each handler sees the final
        ' state of both. Each handler is given the state as an argument.
        Call Chk_gm_Ktlog_Click(Chk_gm00.Checked)
        Call Gpb_gm_Tgt_Click(Chk_gm02.Checked)
        ' Only in the checked case are the Cmb_Kz combos loaded. The diameter is matched first,
        ' falling back to the first item when there is no match.
        If Chk_gm00.Checked = True Then
            '鋼種指定の場合 
            For i = 0 To Cmb_Kz(0).Items.Count - 1
                If Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Kuikei = Val(Cmb_Kz(0).Items(i)) Then Exit For
            Next
            If i < Cmb_Kz(0).Items.Count Then Cmb_Kz(0).SelectedIndex = i Else Cmb_Kz(0).SelectedIndex = 0
            For i = 1 To 2
                ' Set_Cmb_Atsusa is given the diameter text just selected in Cmb_Kz(0), so that
                ' selection must be settled before the thickness combos are filled.
                Call Set_Cmb_Atsusa(Cmb_Kz(i), Cmb_Kz(0).Text)
                For j = 0 To Cmb_Kz(i).Items.Count - 1
                    ' Cmb_Kz(1) pairs with Atsusa(0) and Cmb_Kz(2) with Atsusa(1), hence the i -
                    ' 1. A thickness not found in the list selects item 0.
                    If Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Atsusa(i - 1) = Val(Cmb_Kz(i).Items(j)) Then Exit For
                Next
                If j < Cmb_Kz(i).Items.Count Then Cmb_Kz(i).SelectedIndex = j Else Cmb_Kz(i).SelectedIndex = 0
            Next
        End If
        ' A zero sw_JCl selects Opt_gm00, and any other value selects Opt_gm01.
        If Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.sw_JCl = 0 Then
            Opt_gm00.Checked = True
        Else
            Opt_gm01.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' 杭データ収得
    ''' </summary>
    Private Sub Get_KuiSun_Data(p As Integer)
        ' Writes the text boxes into row p first, then the checkbox and option states as 0 or 1.
        Dim i As Integer
        '杭管上段
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.length = Val(Txt_gm00.Text) '杭長
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Keisya = Val(Txt_gm01.Text) '傾斜
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Kuikei = Val(Txt_gm02.Text) '杭径
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Atsusa(0) = Val(Txt_gm03.Text) '管厚上段
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Atsusa(1) = Val(Txt_gm04.Text) '管厚下段
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.HenkaPos = Val(Txt_gm05.Text) '継手位置
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Teigen = Val(Txt_gm06.Text) '低減係数
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Toshcy = Val(Txt_gm07.Text) '胴付長さ
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.m_dEss = Val(Txt_gm08.Text) 'セン断断面積
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.P_Jiju = Val(Txt_gm09.Text) 'せん断補正係数
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.m_dEjt = Val(Txt_gm10.Text) '圧縮面積
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.J_Jiju = Val(Txt_gm11.Text) '圧縮補正係数
        For i = 0 To 1 '(杭径,厚さコンボボックス)
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.kui(i) = Cmb_gm(i).SelectedIndex
        Next
        '鋼種指定
        If Chk_gm00.Checked = False Then
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Ktlog = 0
        Else
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Ktlog = 1
        End If
        '複数杭配置チェックボックス
        If Chk_gm02.Checked = False Then
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgtsw = 0
        Else
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Tgtsw = 1
        End If
        ' With Chk_gm00 checked, the combo texts overwrite the Kuikei and Atsusa values just taken
        ' from Txt_gm02 to Txt_gm04, so the combos decide what is stored.
        If Chk_gm00.Checked = True Then
            '鋼種指定の場合
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Kuikei = Val(Cmb_Kz(0).Text)
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Atsusa(0) = Val(Cmb_Kz(1).Text)
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Atsusa(1) = Val(Cmb_Kz(2).Text)
        End If
        ' Opt_gm00 stores 0 and any other choice stores 1, matching the mapping in
        ' Set_KuiSun_Data.
        If Opt_gm00.Checked = True Then
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.sw_JCl = 0
        Else
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.sw_JCl = 1
        End If
    End Sub
    ''' <summary>
    ''' 杭比較設計用基礎ページセット
    ''' </summary>
    Private Sub Set_KuiHky_Data()
        ' sw_Hokyo is used as an index into Opt_gm, so it must lie within that array. The same
        ' value is passed to Draw_KuiSun.Dsp_Hky_Nm.
        Opt_gm(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.sw_Hokyo).Checked = True
        Draw_KuiSun.Dsp_Hky_Nm = Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.sw_Hokyo
        Txt_gm12.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Hyoko(0), "##0.000")
        Txt_gm13.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Hyoko(1), "##0.000")
        Txt_gm14.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.m_dEss, "##0.000")
        Txt_gm15.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.H_Jiju, "##0.0")
        Txt_gm16.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Atsu_S, "##0")
        Txt_gm17.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Yst_nd, "##0")
        Txt_gm18.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.YstTgn, "##0.0")
        ' Kzi is used directly as the combo's list position.
        Cmb_gm02.SelectedIndex = Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Kzi
        Txt_gm19.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Atsu_C, "##0")
        Txt_gm20.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.TK_Num, "##0")
        Txt_gm21.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.YkKb, "##0")
        Txt_gm22.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Std_j, "##0")
        Txt_gm23.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Std_h, "##0")
        Txt_gm24.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.W_C, "##0")
        Chk_gm01.Checked = IIf(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.sw_TK = 0, False, True)
        Cmb_gm05.SelectedIndex = Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.Tekkn
        ' Runs after Chk_gm01 and Cmb_gm05 have been set, so it gets the loaded checkbox state.
        Call Set_Cmb_gm05_Enabled(Chk_gm01.Checked)
        ' The two grids are filled from the same Hky record as the text boxes above.
        Call Set_Grid_Hkyo_C_Data(GridofHkyo0)
        Call Set_Grid_Hkyo_S_Data(GridofHkyo1)
        ' A zero sw_Kei_S selects Opt_gm05, and any other value selects Opt_gm06.
        If Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.sw_Kei_S = 0 Then
            Opt_gm05.Checked = True
        Else
            Opt_gm06.Checked = True
        End If
        ' KuiKei_S is shown with one decimal place, using the same pattern as the diameter columns
        ' in the Tgt grid.
        Txt_gm40.Text = Format(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(Include_Pile.Pil_Ret).Hky.KuiKei_S, "###0.0")
    End Sub
End Class
