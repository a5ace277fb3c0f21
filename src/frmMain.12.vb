' Moves data both ways between AEC_GRID controls on the form and the shared Blgdata and Pile
' structures, and fills one grid with a computed length check. Each Set_ method fills a grid from
' stored values, blanks the rows past the stored count, and sets AEC_RowCount. The matching Get_
' method calls EndEdit, counts filled rows up to the first blank column 0, saves that count, and
' reads each cell back with Val. Choices are stored as integer codes but shown as label text, so a
' Get_ method only recognises a cell if it holds exactly the label its Set_ method wrote. The
' layer grid always works on Pile(KuHNum(3)).KRow(kuiNum(3)), and the load grids work on the entry
' picked by Index and p.
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each of the Blgdata.HNum rows, derives a length paLen from the row's cells and checks it
    ''' against Blgdata.Horo(ii + 1).GL; Horo is 1-based while grid rows are 0-based. If the grid
    ''' has fewer rows than HNum, nothing is written.
    ''' </summary>
    Private Sub Set_Grid_HoroLen_Chk_Data(ByVal Grid As AEC_GRID)
        Dim ii As Integer
        Dim paLen As Double, piLen As Double

        If Grid.RowCount < Blgdata.HNum Then Return
        For ii = 0 To Blgdata.HNum - 1
            ' A zero in cell 5 takes paLen straight from cell 1. Val of a blank cell is also 0, so
            ' an empty cell 5 takes this branch too.
            If Val(Grid.Rows(ii).Cells(5).Value) = 0.0 Then
                piLen = 0.0
                paLen = Val(Grid.Rows(ii).Cells(1).Value)
            Else
                Const fLam As Double = 2.0
                piLen = Val(Grid.Rows(ii).Cells(5).Value) - 1.0
                ' paLen = 2*c6 + (c5-1)*c7 + c5*c8 + 2*c9; for example, c5=3, c6=0.5, c7=4, c8=0.3
                ' and c9=0.2 give 1.0+8.0+0.9+0.4 = 10.3.
                paLen = fLam * Val(Grid.Rows(ii).Cells(6).Value) + piLen * Val(Grid.Rows(ii).Cells(7).Value) + Val(Grid.Rows(ii).Cells(5).Value) * Val(Grid.Rows(ii).Cells(8).Value) + 2.0 * Val(Grid.Rows(ii).Cells(9).Value)
            End If
            Grid.Rows(ii).Cells(12).Value = Format(paLen, "##0.000")
            Grid.Rows(ii).Cells(12).ReadOnly = True
            ' The test uses the unrounded paLen, so GL 10.3 against paLen 10.3002 shows N.G. even
            ' though the cell displays 10.300.
            If Math.Abs(Blgdata.Horo(ii + 1).GL - paLen) < 0.0001 Then
                Grid.Rows(ii).Cells(13).Value = "O.K."
                Grid.Rows(ii).Cells(13).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(ii).Cells(13).Value = "N.G."
                Grid.Rows(ii).Cells(13).Style.ForeColor = Color.Red
            End If
            Grid.Rows(ii).Cells(13).ReadOnly = True
        Next ii
        Return

    End Sub


    ''' <summary>
    ''' Copies layers 1..Np from the 1-based Doso arrays into grid rows 0..Np-1 (ll = ii - 1); the
    ''' row header shows the 1-based number.
    ''' </summary>
    Private Sub Set_Grid_Doso_Data(ByVal Grid As AEC_GRID)
        Dim ii As Integer, ll As Integer

        For ii = 1 To Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np
            ll = ii - 1
            Grid.Rows(ll).HeaderCell.Value = Format(ii, "")
            Grid.Rows(ll).Cells(0).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Hyoko(ii), "#0.000")
            Grid.Rows(ll).Cells(1).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.C0(ii), "#0.000")
            Grid.Rows(ll).Cells(2).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.kz(ii), "#0.000")
            Grid.Rows(ll).Cells(3).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.CKjun(ii), "#0.000")
            ' SijiSW codes 0 to 4 each map to one label; any other code leaves cell 4 as it was.
            ' These labels must match the ones compared in Get_Grid_Doso_Data exactly.
            If Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(ii) = 0 Then Grid.Rows(ll).Cells(4).Value = "支○負○"
            If Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(ii) = 1 Then Grid.Rows(ll).Cells(4).Value = "支持地盤"
            If Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(ii) = 2 Then Grid.Rows(ll).Cells(4).Value = "支○負×"
            If Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(ii) = 3 Then Grid.Rows(ll).Cells(4).Value = "支×負○"
            If Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(ii) = 4 Then Grid.Rows(ll).Cells(4).Value = "支×負×"
            ' Filling the grid has a side effect: a stored khCal of 0 is overwritten with 1 in
            ' Pile before it is shown.
            If Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.khCal(ii) = 0 Then Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.khCal(ii) = 1
            Grid.Rows(ll).Cells(5).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.khCal(ii), "0")
            Grid.Rows(ll).Cells(6).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.N0(ii), "#0.0")
            Grid.Rows(ll).Cells(7).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.KH(ii), "#0.0")
            Grid.Rows(ll).Cells(8).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.E0(ii), "#0.0")
        Next ii
        ' Rows from Np onward have every cell and the header cleared, so stale layers from an
        ' earlier pile do not stay visible. The grid must have at least Np rows.
        For ii = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np To Grid.RowCount - 1
            Grid.Rows(ii).HeaderCell.Value = " "
            For ll = 0 To Grid.ColumnCount - 1
                Grid.Rows(ii).Cells(ll).Value = ""
            Next ll
        Next ii
        Grid.Set_GridofCellEditData()
        Grid.ClearSelection()
        ' Any exception while moving the current cell to (0,0) is ignored, for example when that
        ' cell cannot become current.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try
        Grid.AEC_RowCount = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np
        Return
    End Sub

    ''' <summary>
    ''' EndEdit commits the cell being edited first, so the value still being typed is included in
    ''' what is read.
    ''' </summary>
    Private Sub Get_Grid_Doso_Data(ByVal Grid As AEC_GRID)
        Dim ii As Integer, i0 As Integer

        i0 = 0
        Grid.EndEdit()
        ' Counts only the rows before the first empty column-0 cell; rows after a gap are dropped,
        ' and that count becomes the new Np.
        For ii = 0 To Grid.RowCount - 1
            If Grid.Rows(ii).Cells(0).Value = "" Then Exit For
            i0 = i0 + 1
        Next ii
        If i0 <> Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np Then
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np = i0
        End If

        For ii = 1 To Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np
            i0 = ii - 1
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Hyoko(ii) = Val(Grid.Rows(i0).Cells(0).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.C0(ii) = Val(Grid.Rows(i0).Cells(1).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.kz(ii) = Val(Grid.Rows(i0).Cells(2).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.CKjun(ii) = Val(Grid.Rows(i0).Cells(3).Value)
            ' A label that matches none of the five leaves SijiSW at its previous code.
            If Grid.Rows(i0).Cells(4).Value = "支○負○" Then Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(ii) = 0
            If Grid.Rows(i0).Cells(4).Value = "支持地盤" Then Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(ii) = 1
            If Grid.Rows(i0).Cells(4).Value = "支○負×" Then Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(ii) = 2
            If Grid.Rows(i0).Cells(4).Value = "支×負○" Then Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(ii) = 3
            If Grid.Rows(i0).Cells(4).Value = "支×負×" Then Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(ii) = 4
            ' CInt rounds half to even, so a typed 2.5 is stored as 2.
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.khCal(ii) = CInt(Val(Grid.Rows(i0).Cells(5).Value))
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.N0(ii) = Val(Grid.Rows(i0).Cells(6).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.KH(ii) = Val(Grid.Rows(i0).Cells(7).Value)
            Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.E0(ii) = Val(Grid.Rows(i0).Cells(8).Value)
        Next

    End Sub

    ''' <summary>
    ''' Sh_Kju(p, Index) selects one load set, whose Pos, Kaju, Crne, Crjt, HKju and MKju arrays are
    ''' 0-based and line up with the grid rows.
    ''' </summary>
    Private Sub Set_Grid_GPow_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim ii As Integer, ll As Integer

        For ii = 0 To Blgdata.GPw.Sh_Kju(p, Index).GPNum - 1
            Grid.Rows(ii).HeaderCell.Value = Format(ii + 1, "")
            Grid.Rows(ii).Cells(0).Value = Format(Blgdata.GPw.Sh_Kju(p, Index).Pos(ii), "##0.000")
            Grid.Rows(ii).Cells(1).Value = Format(Blgdata.GPw.Sh_Kju(p, Index).Kaju(ii), "##0.000")
            ' Crne 0 shows the dash label and any other value shows the crane label; likewise Crjt
            ' 0 shows the resting label and any other value shows the working label.
            If Blgdata.GPw.Sh_Kju(p, Index).Crne(ii) = 0 Then
                Grid.Rows(ii).Cells(2).Value = "───"
            Else
                Grid.Rows(ii).Cells(2).Value = "ｸﾚｰﾝ"
            End If
            If Blgdata.GPw.Sh_Kju(p, Index).Crjt(ii) = 0 Then
                Grid.Rows(ii).Cells(3).Value = "休止時"
            Else
                Grid.Rows(ii).Cells(3).Value = "作業時"
            End If
            Grid.Rows(ii).Cells(4).Value = Format(Blgdata.GPw.Sh_Kju(p, Index).HKju(ii), "##0.000")
            Grid.Rows(ii).Cells(5).Value = Format(Blgdata.GPw.Sh_Kju(p, Index).MKju(ii), "##0.000")
            ' The button in column 6 is enabled only on rows labelled as crane rows.
            If Grid.Rows(ii).Cells(2).Value = "ｸﾚｰﾝ" Then
                Grid.Set_DisableButtonEnabled(ii, 6, True)
            Else
                Grid.Set_DisableButtonEnabled(ii, 6, False)
            End If
        Next ii
        For ii = Blgdata.GPw.Sh_Kju(p, Index).GPNum To Grid.Rows.Count - 1
            Grid.Rows(ii).HeaderCell.Value = ""
            ' Columns.Count - 2 leaves the value in the last column untouched. Cell 2 has just
            ' been blanked, so the check below disables the button on these rows.
            For ll = 0 To Grid.Columns.Count - 2
                Grid.Rows(ii).Cells(ll).Value = ""
            Next ll
            If Grid.Rows(ii).Cells(2).Value = "ｸﾚｰﾝ" Then
                Grid.Set_DisableButtonEnabled(ii, 6, True)
            Else
                Grid.Set_DisableButtonEnabled(ii, 6, False)
            End If
        Next ii

        ' Index 0, 1, 2, 7 and 8 lock crane columns 2–5, while 3, 4, 5, 6, 9 and 10 unlock them
        ' and refresh the edit data. Any other Index keeps the columns' previous ReadOnly state.
        Select Case Index
            Case 0, 1, 2, 7, 8
                Grid.Columns(2).ReadOnly = True
                Grid.Columns(3).ReadOnly = True
                Grid.Columns(4).ReadOnly = True
                Grid.Columns(5).ReadOnly = True

                Grid.Set_GridofCellEditColor(2, 5)
            Case 3, 4, 5, 6, 9, 10
                Grid.Columns(2).ReadOnly = False
                Grid.Columns(3).ReadOnly = False
                Grid.Columns(4).ReadOnly = False
                Grid.Columns(5).ReadOnly = False

                Grid.Set_GridofCellEditColor(2, 5)
                Grid.Set_GridofCellEditData()
        End Select
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        Grid.AEC_RowCount = Blgdata.GPw.Sh_Kju(p, Index).GPNum


    End Sub

    Private Sub Get_Grid_GPow_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim ii As Integer, i0 As Integer

        Grid.EndEdit()

        '－－－－－－－－－－行数を数える－－－－－－－－－－
        i0 = 0
        For ii = 0 To Grid.Rows.Count - 1
            If Grid.Rows(ii).Cells(0).Value = "" Then Exit For
            i0 = i0 + 1
        Next ii
        ' The row-counting rule is the same as in Get_Grid_Doso_Data: filled rows stop at the
        ' first blank column 0.
        If i0 <> Blgdata.GPw.Sh_Kju(p, Index).GPNum Then
            Blgdata.GPw.Sh_Kju(p, Index).GPNum = i0
        End If

        For ii = 0 To Blgdata.GPw.Sh_Kju(p, Index).GPNum - 1
            Blgdata.GPw.Sh_Kju(p, Index).Pos(ii) = Val(Grid.Rows(ii).Cells(0).Value)
            Blgdata.GPw.Sh_Kju(p, Index).Kaju(ii) = Val(Grid.Rows(ii).Cells(1).Value)
            ' A blank or dash row counts as a non-crane row, and its crane fields are zeroed
            ' whatever cells 3–5 contain.
            If Grid.Rows(ii).Cells(2).Value = "───" Or Grid.Rows(ii).Cells(2).Value = "" Then
                Blgdata.GPw.Sh_Kju(p, Index).Crne(ii) = 0
                Blgdata.GPw.Sh_Kju(p, Index).Crjt(ii) = 0
                Blgdata.GPw.Sh_Kju(p, Index).HKju(ii) = 0.0
                Blgdata.GPw.Sh_Kju(p, Index).MKju(ii) = 0.0

            Else
                Blgdata.GPw.Sh_Kju(p, Index).Crne(ii) = 1
                ' A crane row with a blank state is saved as resting. HKju and MKju are read the
                ' same way in both branches; only Crjt differs.
                If Grid.Rows(ii).Cells(3).Value = "休止時" Or Grid.Rows(ii).Cells(3).Value = "" Then
                    Blgdata.GPw.Sh_Kju(p, Index).Crjt(ii) = 0
                    Blgdata.GPw.Sh_Kju(p, Index).HKju(ii) = Val(Grid.Rows(ii).Cells(4).Value)
                    Blgdata.GPw.Sh_Kju(p, Index).MKju(ii) = Val(Grid.Rows(ii).Cells(5).Value)
                Else
                    Blgdata.GPw.Sh_Kju(p, Index).Crjt(ii) = 1
                    Blgdata.GPw.Sh_Kju(p, Index).HKju(ii) = Val(Grid.Rows(ii).Cells(4).Value)
                    Blgdata.GPw.Sh_Kju(p, Index).MKju(ii) = Val(Grid.Rows(ii).Cells(5).Value)
                End If

            End If

        Next ii

    End Sub

    ''' <summary>
    ''' Same fill pattern as Set_Grid_GPow_Data, but only position and load are shown, and every
    ''' column of the unused rows is blanked.
    ''' </summary>
    Private Sub Set_Grid_GJKj_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim ii As Integer, ll As Integer


        For ii = 0 To Blgdata.GPw.To_Kju(p, Index).GPNum - 1
            Grid.Rows(ii).HeaderCell.Value = Format(ii + 1, "")
            Grid.Rows(ii).Cells(0).Value = Format(Blgdata.GPw.To_Kju(p, Index).Pos(ii), "##0.000")
            Grid.Rows(ii).Cells(1).Value = Format(Blgdata.GPw.To_Kju(p, Index).Kaju(ii), "##0.000")
        Next ii
        For ii = Blgdata.GPw.To_Kju(p, Index).GPNum To Grid.Rows.Count - 1
            Grid.Rows(ii).HeaderCell.Value = ""
            For ll = 0 To Grid.Columns.Count - 1
                Grid.Rows(ii).Cells(ll).Value = ""
            Next ll
        Next ii
        Grid.Set_GridofCellEditData()
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        Grid.AEC_RowCount = Blgdata.GPw.To_Kju(p, Index).GPNum

    End Sub


    ''' <summary>
    ''' Saves a new GPNum using the same row count as the other Get_ methods, then reads back only
    ''' Pos and Kaju.
    ''' </summary>
    Private Sub Get_Grid_GJKj_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal p As Integer)
        Dim ii As Integer, i0 As Integer

        Grid.EndEdit()

        '－－－－－－－－－－行数を数える－－－－－－－－－－
        i0 = 0
        For ii = 0 To Grid.Rows.Count - 1
            If Grid.Rows(ii).Cells(0).Value = "" Then Exit For
            i0 = i0 + 1
        Next ii
        If i0 <> Blgdata.GPw.To_Kju(p, Index).GPNum Then Blgdata.GPw.To_Kju(p, Index).GPNum = i0

        For ii = 0 To Blgdata.GPw.To_Kju(p, Index).GPNum - 1
            Blgdata.GPw.To_Kju(p, Index).Pos(ii) = Val(Grid.Rows(ii).Cells(0).Value)
            Blgdata.GPw.To_Kju(p, Index).Kaju(ii) = Val(Grid.Rows(ii).Cells(1).Value)
        Next ii

    End Sub

    ''' <summary>
    ''' Grid rows 0..3 map to storage indices through tmp: row 0→1, row 1→3, row 2→0, row 3→2.
    ''' Get_Grid_CalJoken_Data uses the same mapping.
    ''' </summary>
    Private Sub Set_Grid_CalJoken_Data(ByVal Grid As AEC_GRID)
        Dim ii As Integer, i0 As Single, i1 As Single
        Dim tmp As Integer()
        ReDim tmp(3)
        Const j0 As Integer = 0, j1 As Integer = 1, j2 As Integer = 2, j3 As Integer = 3

        tmp(0) = j1 : tmp(1) = j3 : tmp(2) = j0 : tmp(3) = j2

        ' S_Sekkei 0 or 1 hides columns 3–10; any other value shows columns 3–5. Columns 6–10 are
        ' hidden in every case.
        If Blgdata.Kihon.S_Sekkei = 0 Then
            Grid.Columns(3).Visible = False
            Grid.Columns(4).Visible = False
            Grid.Columns(5).Visible = False
            Grid.Columns(6).Visible = False
            Grid.Columns(7).Visible = False
            Grid.Columns(8).Visible = False
            Grid.Columns(9).Visible = False
            Grid.Columns(10).Visible = False
        ElseIf Blgdata.Kihon.S_Sekkei = 1 Then
            Grid.Columns(3).Visible = False
            Grid.Columns(4).Visible = False
            Grid.Columns(5).Visible = False
            Grid.Columns(6).Visible = False
            Grid.Columns(7).Visible = False
            Grid.Columns(8).Visible = False
            Grid.Columns(9).Visible = False
            Grid.Columns(10).Visible = False
        Else
            Grid.Columns(3).Visible = True
            Grid.Columns(4).Visible = True
            Grid.Columns(5).Visible = True
            Grid.Columns(6).Visible = False
            Grid.Columns(7).Visible = False
            Grid.Columns(8).Visible = False
            Grid.Columns(9).Visible = False
            Grid.Columns(10).Visible = False
        End If
        ' The width is the row header width plus the widths of the visible columns, so the grid
        ' fits its shown columns.
        i0 = Grid.RowHeadersWidth
        For ii = 0 To Grid.Columns.Count - 1
            If Grid.Columns(ii).Visible Then i0 = i0 + Grid.Columns(ii).Width
        Next ii
        Grid.Width = CInt(i0)

        i1 = Grid.ColumnHeadersHeight
        ' Each row gets a fixed height of 20 and is visible only when sw_Cal at its mapped index
        ' is nonzero. The height is the header height plus 20 per visible row; for example, a
        ' 25-pixel header and two visible rows give 65.
        For ii = 0 To Grid.RowCount - 1
            Grid.Rows(ii).Height = 20
            If Blgdata.Kihon.sw_Cal(tmp(ii)) <> 0 Then
                Grid.Rows(ii).Visible = True
            Else
                Grid.Rows(ii).Visible = False
            End If
            If Grid.Rows(ii).Visible Then i1 = i1 + Grid.Rows(ii).Height
        Next ii
        Grid.Height = CInt(i1)

        ' The loop is fixed at four rows, so the grid must have at least rows 0 to 3.
        For ii = 0 To 3
            If Blgdata.Cal.SW_NK(tmp(ii)) = 0 Then
                Grid.Rows(ii).Cells(0).Value = "上部工を杭列毎に分担して検討"
            Else
                Grid.Rows(ii).Cells(0).Value = "上部工全体で検討"
            End If

            ' sw_KuiNum is held as the image flag in column j1 (1); AEC_Set_Image then redraws
            ' that cell from the flag.
            If Blgdata.Cal.sw_KuiNum(tmp(ii)) = 0 Then
                Grid.ImgValue(ii, j1) = False
            Else
                Grid.ImgValue(ii, j1) = True
            End If
            Grid.AEC_Set_Image(ii, j1)
            If Blgdata.Cal.sw_Jsn(tmp(ii)) = 0 Then
                Grid.Rows(ii).Cells(3).Value = "直接入力"
            Else
                Grid.Rows(ii).Cells(3).Value = "加速度応答スペクトルより計算"
            End If
            ' Cells 3 and 6 both follow sw_Jsn but use different label pairs.
            If Blgdata.Cal.sw_Jsn(tmp(ii)) = 0 Then
                Grid.Rows(ii).Cells(6).Value = "直接入力"
            Else
                Grid.Rows(ii).Cells(6).Value = "係数より計算"
            End If
            Grid.Rows(ii).Cells(4).Value = Format(Blgdata.Cal.Jsn2007(tmp(ii)), "#0.000")
            Grid.Rows(ii).Cells(7).Value = Format(Blgdata.Cal.JsnGyko(tmp(ii)), "#0.000")
            Grid.Rows(ii).Cells(8).Value = Format(Blgdata.Cal.Jsn_H11(tmp(ii), j0), "#0.000")
            Grid.Rows(ii).Cells(9).Value = Format(Blgdata.Cal.Jsn_H11(tmp(ii), j1), "#0.000")
            Grid.Rows(ii).Cells(10).Value = Format(Blgdata.Cal.Jsn_H11(tmp(ii), j2), "#0.000")
            ' The button in column 2 is enabled exactly when the column-1 image flag is set.
            Grid.Set_DisableButtonEnabled(ii, 2, Grid.ImgValue(ii, j1))

            ' The button in column 5 is disabled for direct input, and also when both Pattern
            ' entries 1 and 3 of the mapped index are 0.
            If Grid.Rows(ii).Cells(3).Value = "直接入力" Then
                Grid.Set_DisableButtonEnabled(ii, 5, False)
            ElseIf Blgdata.Kihon.Pattern(tmp(ii), j1) = 0 And Blgdata.Kihon.Pattern(tmp(ii), j3) = 0 Then
                Grid.Set_DisableButtonEnabled(ii, 5, False)
            Else
                Grid.Set_DisableButtonEnabled(ii, 5, True)
            End If
        Next ii

        Grid.Set_GridofCellEditData()

    End Sub

    ''' <summary>
    ''' Writes back only SW_NK, sw_KuiNum, sw_Jsn and Jsn2007; the values shown in cells 6–10 are
    ''' not saved here. Any column-0 text other than the per-row label is stored as 1.
    ''' </summary>
    Public Sub Get_Grid_CalJoken_Data(ByVal Grid As AEC_GRID)
        Dim ii As Integer
        Dim tmp As Integer()
        ReDim tmp(3)
        Const j0 As Integer = 0, j1 As Integer = 1, j2 As Integer = 2, j3 As Integer = 3

        tmp(0) = j1 : tmp(1) = j3 : tmp(2) = j0 : tmp(3) = j2

        Grid.EndEdit()
        For ii = 0 To 3
            If Grid.Rows(ii).Cells(0).Value = "上部工を杭列毎に分担して検討" Then
                Blgdata.Cal.SW_NK(tmp(ii)) = 0
            Else
                Blgdata.Cal.SW_NK(tmp(ii)) = 1
            End If

            If Grid.ImgValue(ii, j1) = False Then
                Blgdata.Cal.sw_KuiNum(tmp(ii)) = 0
            Else
                Blgdata.Cal.sw_KuiNum(tmp(ii)) = 1
            End If
            ' sw_Jsn is read only when S_Sekkei is 2, the only case where column 3 is visible;
            ' otherwise the stored code is kept.
            If Blgdata.Kihon.S_Sekkei = 2 Then
                If Grid.Rows(ii).Cells(3).Value = "直接入力" Then
                    Blgdata.Cal.sw_Jsn(tmp(ii)) = 0
                Else
                    Blgdata.Cal.sw_Jsn(tmp(ii)) = 1
                End If
            End If

            ' Jsn2007 is read from cell 4 for all four rows, whether or not the row or column is
            ' visible.
            Blgdata.Cal.Jsn2007(tmp(ii)) = Val(Grid.Rows(ii).Cells(4).Value)

        Next ii

    End Sub


End Class
