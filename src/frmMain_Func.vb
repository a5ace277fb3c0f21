' Keeps the load-diagram and pile-calculation settings on this form in step with the shared data
' held in Blgdata and the Pile array. GetTabData_Gyk reads the load-tab controls into Blgdata.
' SetTabData_Gyk rebuilds the load tab pages and writes Blgdata back into the same controls, so
' the two methods use the same control-to-field mapping and must be changed together.
' ChkTabData_Gyk and ChkTabData_Cal compare Blgdata and Pile field by field with Chk_Blg and CKui
' and return -1 on any difference, 0 otherwise. SetTabData_Msk sets the diagram options and
' redraws the picture in slot 17.
Imports VB = Microsoft.VisualBasic


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load tab pages. SetTabData_Gyk adds entries 0 to 3 for the four load sides and entries 4 and
    ''' 5 for the two pile sides, so the array needs at least six pages.
    ''' </summary>
    Public Tab_Pg50() As TabPage
    ''' <summary>
    ''' Txt_gm50(i, 1) holds Hm for side i. Txt_gmHT(i, row, col) holds Kenin at (i,0,0), Setgn at
    ''' (i,1,0), StKn_b(i,row) at column 1 and hsn_ps(i,row) at column 2.
    ''' </summary>
    Public Txt_gm50(,) As TextBox, Txt_gmHT(,,) As TextBox
    Public GridofGPow() As GARDENIA_GRID
    ''' <summary>
    ''' Opt_gmHT1 has one pair of buttons per row j, at indexes j*2 and j*2+1, for SW_hsn. Opt_gmHT2
    ''' has two pairs: 0 and 1 choose Set_Jo(i,0), and 2 and 3 choose Set_Jo(i,1).
    ''' </summary>
    Public Opt_gmHT1(,) As RadioButton, Opt_gmHT2(,) As RadioButton
    ''' <summary>
    ''' For each side i, Opt_gm5y1(i,0..2) picks sw_YCl and Opt_gm5y2(i,0..1) picks sw_yKT. The
    ''' button index is the stored value.
    ''' </summary>
    Public Opt_gm5y1(,) As RadioButton, Opt_gm5y2(,) As RadioButton

    ''' <summary>
    ''' Returns -1 as soon as any load or pile-load value in Blgdata or Pile differs from Chk_Blg or
    ''' CKui, and 0 otherwise. Nothing resets the result to 0 after it becomes -1, so the Exit For
    ''' steps only cut the work short. Example: both sides have GPNum 3 in cell (0,0) and item 1
    ''' differs in Kaju; the result becomes -1, and the scan leaves the item loop after item 1 and
    ''' then leaves the j and i loops.
    ''' </summary>
    Private Function ChkTabData_Gyk() As Integer
        Dim i, j, ix As Integer
        Dim k, m As Integer

        ChkTabData_Gyk = 0
        ' Four sides i, each with eleven cells j, run through the Sh_Kju and To_Kju tables.
        For i = 0 To 3
            For j = 0 To 10
                ' A count mismatch is a difference in itself, so the per-item arrays are compared
                ' only when both counts agree. This also keeps indexes inside the shorter array.
                If Blgdata.GPw.Sh_Kju(i, j).GPNum <> Chk_Blg.GPw.Sh_Kju(i, j).GPNum Then
                    ChkTabData_Gyk = -1
                Else
                    ' VB reads a For bound once, when the loop starts. Reusing k as the inner
                    ' counter below therefore does not change how many items ix visits.
                    k = Blgdata.GPw.Sh_Kju(i, j).GPNum - 1
                    For ix = 0 To k
                        If Blgdata.GPw.Sh_Kju(i, j).Pos(ix) <> Chk_Blg.GPw.Sh_Kju(i, j).Pos(ix) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.GPw.Sh_Kju(i, j).Kaju(ix) <> Chk_Blg.GPw.Sh_Kju(i, j).Kaju(ix) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.GPw.Sh_Kju(i, j).Crne(ix) <> Chk_Blg.GPw.Sh_Kju(i, j).Crne(ix) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.GPw.Sh_Kju(i, j).Crjt(ix) <> Chk_Blg.GPw.Sh_Kju(i, j).Crjt(ix) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.GPw.Sh_Kju(i, j).HKju(ix) <> Chk_Blg.GPw.Sh_Kju(i, j).HKju(ix) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.GPw.Sh_Kju(i, j).MKju(ix) <> Chk_Blg.GPw.Sh_Kju(i, j).MKju(ix) Then
                            ChkTabData_Gyk = -1
                        End If
                        If Blgdata.GPw.Sh_Kju(i, j).TK(ix).Ns <> Chk_Blg.GPw.Sh_Kju(i, j).TK(ix).Ns Then
                            ChkTabData_Gyk = -1
                        End If
                        ' TK points are compared only when both counts agree and are positive. A
                        ' count of zero or less skips this loop, and unequal counts were already
                        ' caught just above.
                        If Blgdata.GPw.Sh_Kju(i, j).TK(ix).Ns = Chk_Blg.GPw.Sh_Kju(i, j).TK(ix).Ns And Blgdata.GPw.Sh_Kju(i, j).TK(ix).Ns > 0 Then
                            m = Blgdata.GPw.Sh_Kju(i, j).TK(ix).Ns - 1
                            For k = 0 To m
                                If Blgdata.GPw.Sh_Kju(i, j).TK(ix).DDx(k) <> Chk_Blg.GPw.Sh_Kju(i, j).TK(ix).DDx(k) Then
                                    ChkTabData_Gyk = -1
                                End If
                                If Blgdata.GPw.Sh_Kju(i, j).TK(ix).Dpv(k) <> Chk_Blg.GPw.Sh_Kju(i, j).TK(ix).Dpv(k) Then
                                    ChkTabData_Gyk = -1
                                End If
                                If Blgdata.GPw.Sh_Kju(i, j).TK(ix).Dph(k) <> Chk_Blg.GPw.Sh_Kju(i, j).TK(ix).Dph(k) Then
                                    ChkTabData_Gyk = -1
                                End If
                            Next k
                        End If
                        If ChkTabData_Gyk = -1 Then
                            Exit For
                        End If
                    Next ix
                End If
                ' To_Kju carries only positions and Kaju per item, checked the same way as Sh_Kju.
                If Blgdata.GPw.To_Kju(i, j).GPNum <> Chk_Blg.GPw.To_Kju(i, j).GPNum Then
                    ChkTabData_Gyk = -1
                Else
                    m = Blgdata.GPw.To_Kju(i, j).GPNum - 1
                    For ix = 0 To m
                        If Blgdata.GPw.To_Kju(i, j).Pos(ix) <> Chk_Blg.GPw.To_Kju(i, j).Pos(ix) Then ChkTabData_Gyk = -1
                        If Blgdata.GPw.To_Kju(i, j).Kaju(ix) <> Chk_Blg.GPw.To_Kju(i, j).Kaju(ix) Then ChkTabData_Gyk = -1
                    Next ix
                End If
                If Blgdata.GPw.sw_Frk(i, j) <> Chk_Blg.GPw.sw_Frk(i, j) Then ChkTabData_Gyk = -1
                If Blgdata.GPw.sw_Mtt(i, j) <> Chk_Blg.GPw.sw_Mtt(i, j) Then ChkTabData_Gyk = -1
                If Blgdata.GPw.lmmMtt(i, j) <> Chk_Blg.GPw.lmmMtt(i, j) Then ChkTabData_Gyk = -1
                If Blgdata.GPw.sw_Mts(i, j) <> Chk_Blg.GPw.sw_Mts(i, j) Then ChkTabData_Gyk = -1
                If Blgdata.GPw.lmmMts(i, j) <> Chk_Blg.GPw.lmmMts(i, j) Then ChkTabData_Gyk = -1
                If Blgdata.GPw.Yoatsu(i, j) <> Chk_Blg.GPw.Yoatsu(i, j) Then ChkTabData_Gyk = -1
                If ChkTabData_Gyk = -1 Then Exit For
            Next j
            If Blgdata.GPw.sw_YCl(i) <> Chk_Blg.GPw.sw_YCl(i) Then ChkTabData_Gyk = -1
            If Blgdata.GPw.sw_yKT(i) <> Chk_Blg.GPw.sw_yKT(i) Then ChkTabData_Gyk = -1
            If Blgdata.GPw.Hm(i) <> Chk_Blg.GPw.Hm(i) Then ChkTabData_Gyk = -1
            If Blgdata.sw_cpy_Gyk(i) <> Chk_Blg.sw_cpy_Gyk(i) Then ChkTabData_Gyk = -1
            If ChkTabData_Gyk = -1 Then Exit For
        Next i
        ' The 2×2 settings and the per-index Kenin and Setgn mirror the Txt_gmHT and Opt_gmHT
        ' controls that GetTabData_Gyk reads. These loops have no early exit.
        For i = 0 To 1
            For j = 0 To 1
                If Blgdata.GPw.SW_hsn(i, j) <> Chk_Blg.GPw.SW_hsn(i, j) Then ChkTabData_Gyk = -1
                If Blgdata.GPw.StKn_b(i, j) <> Chk_Blg.GPw.StKn_b(i, j) Then ChkTabData_Gyk = -1
                If Blgdata.GPw.hsn_ps(i, j) <> Chk_Blg.GPw.hsn_ps(i, j) Then ChkTabData_Gyk = -1
                If Blgdata.GPw.Set_Jo(i, j) <> Chk_Blg.GPw.Set_Jo(i, j) Then ChkTabData_Gyk = -1
            Next j
            If Blgdata.GPw.Kenin(i) <> Chk_Blg.GPw.Kenin(i) Then ChkTabData_Gyk = -1
            If Blgdata.GPw.Setgn(i) <> Chk_Blg.GPw.Setgn(i) Then ChkTabData_Gyk = -1
        Next i
        ' Piles and rows are 1-based and bounded by Blgdata.Kihon.KuiCount. A count of 0 skips the
        ' whole block.
        For i = 1 To Blgdata.Kihon.KuiCount(0)
            For j = 1 To Blgdata.Kihon.KuiCount(1)
                ' Each pile row has 11 GHT entries and 11 GHH entries. Each entry holds np points
                ' with xi, qi, xj and qj arrays, compared only when np matches.
                For ix = 0 To 10
                    If Pile(i).KRow(j).GHT.GK(ix).np <> CKui(i).KRow(j).GHT.GK(ix).np Then
                        ChkTabData_Gyk = -1
                    Else
                        m = Pile(i).KRow(j).GHT.GK(ix).np - 1
                        For k = 0 To m
                            If Pile(i).KRow(j).GHT.GK(ix).xi(k) <> CKui(i).KRow(j).GHT.GK(ix).xi(k) Then ChkTabData_Gyk = -1
                            If Pile(i).KRow(j).GHT.GK(ix).qi(k) <> CKui(i).KRow(j).GHT.GK(ix).qi(k) Then ChkTabData_Gyk = -1
                            If Pile(i).KRow(j).GHT.GK(ix).xj(k) <> CKui(i).KRow(j).GHT.GK(ix).xj(k) Then ChkTabData_Gyk = -1
                            If Pile(i).KRow(j).GHT.GK(ix).qj(k) <> CKui(i).KRow(j).GHT.GK(ix).qj(k) Then ChkTabData_Gyk = -1
                        Next k
                    End If
                    If Pile(i).KRow(j).GHH.GK(ix).np <> CKui(i).KRow(j).GHH.GK(ix).np Then
                        ChkTabData_Gyk = -1
                    Else
                        m = Pile(i).KRow(j).GHH.GK(ix).np - 1
                        For k = 0 To m
                            If Pile(i).KRow(j).GHH.GK(ix).xi(k) <> CKui(i).KRow(j).GHH.GK(ix).xi(k) Then ChkTabData_Gyk = -1
                            If Pile(i).KRow(j).GHH.GK(ix).qi(k) <> CKui(i).KRow(j).GHH.GK(ix).qi(k) Then ChkTabData_Gyk = -1
                            If Pile(i).KRow(j).GHH.GK(ix).xj(k) <> CKui(i).KRow(j).GHH.GK(ix).xj(k) Then ChkTabData_Gyk = -1
                            If Pile(i).KRow(j).GHH.GK(ix).qj(k) <> CKui(i).KRow(j).GHH.GK(ix).qj(k) Then ChkTabData_Gyk = -1
                        Next k
                    End If
                Next ix
            Next j
        Next i
    End Function

    '------------------------------------------
    '   <<荷重図面>>
    '   データの入力設定処理(ottabdata)
    '------------------------------------------
    Private Sub GetTabData_Gyk()
        ' Copies the load-tab controls into Blgdata. Any field whose radio group has no checked
        ' button keeps its previous value.
        Dim i, j As Integer
        Dim Zs() As Integer = {1, 3, 0, 2}

        For i = 0 To 3
            ' Side data is read only when that side's combo has entries.
            If Cmb_gm50(i).Items.Count > 0 Then
                Call Get_GPow_Data(i)
            End If

            For j = 0 To 2
                ' The index of the first checked button becomes the stored value. Example: if
                ' Opt_gm5y1(2,1) is checked, sw_YCl(2) = 1.
                If Opt_gm5y1(i, j).Checked = True Then
                    Blgdata.GPw.sw_YCl(i) = j
                    Exit For
                End If
            Next j
            For j = 0 To 1
                If Opt_gm5y2(i, j).Checked = True Then
                    Blgdata.GPw.sw_yKT(i) = j
                    Exit For
                End If
            Next j
            ' Val parses leading numeric text. Blank or non-numeric text stores 0.
            Blgdata.GPw.Hm(i) = Val(Txt_gm50(i, 1).Text)
        Next i
        For i = 0 To 1
            Blgdata.GPw.Kenin(i) = Val(Txt_gmHT(i, 0, 0).Text)
            Blgdata.GPw.Setgn(i) = Val(Txt_gmHT(i, 1, 0).Text)
            For j = 0 To 1
                ' SW_hsn is 0 only when the first button of row j's pair is checked. Otherwise,
                ' including when neither is checked, it is 1.
                If Opt_gmHT1(i, j * 2 + 0).Checked = True Then
                    Blgdata.GPw.SW_hsn(i, j) = 0
                Else
                    Blgdata.GPw.SW_hsn(i, j) = 1
                End If
                Blgdata.GPw.StKn_b(i, j) = Val(Txt_gmHT(i, j, 1).Text)
                Blgdata.GPw.hsn_ps(i, j) = Val(Txt_gmHT(i, j, 2).Text)
                ' Across j = 0 and 1 this finds the checked button in each pair. Example: if
                ' Opt_gmHT2(i,1) and Opt_gmHT2(i,2) are checked, Set_Jo(i,0) = 1 and Set_Jo(i,1) =
                ' 0.
                If Opt_gmHT2(i, j + 0).Checked = True Then
                    Blgdata.GPw.Set_Jo(i, 0) = j
                End If
                If Opt_gmHT2(i, j + 2).Checked = True Then
                    Blgdata.GPw.Set_Jo(i, 1) = j
                End If
            Next j
        Next i
        ' The checkbox state becomes 0 or 1 in sw_cpy_Gyk.
        For i = 0 To 3
            If Chk_KC50(i).Checked = False Then
                Blgdata.sw_cpy_Gyk(i) = 0
            Else
                Blgdata.sw_cpy_Gyk(i) = 1
            End If
        Next i

        '（3）杭データ
        For i = 0 To 1
            ' The two pile grids are read with their matching GKNm entries.
            Call Get_Grid_GPow_Pil_Data(GridofGPl(i), i, GKNm(i))
        Next i

        ' With no selection, SelectedIndex gives -1. SetTabData_Gyk's Items.Count test lets -1
        ' through, which leaves the combo unselected on reload.
        Blgdata.Nm_cpy_Gyk(0) = Cmb_gm0541.SelectedIndex
        Blgdata.Nm_cpy_Gyk(1) = Cmb_gm0542.SelectedIndex
        Blgdata.Nm_cpy_Gyk(2) = Cmb_gm0544.SelectedIndex
        Blgdata.Nm_cpy_Gyk(3) = Cmb_gm0545.SelectedIndex
    End Sub

    '------------------------------------------
    '   <<荷重図面>>
    '   データの表示設定処理(settabdata)
    '------------------------------------------
    Private Sub SetTabData_Gyk()
        ' Rebuilds the load tab pages from Blgdata and writes every value GetTabData_Gyk reads
        ' back into its control.
        Dim i, j, kk As Integer

        ' Zs maps page slot i to data side Zs(i): slot 0 shows side 1, slot 1 side 3, slot 2 side
        ' 0, and slot 3 side 2. Zb visits pile side 1 before pile side 0.
        Dim Zs() As Integer = {1, 3, 0, 2}
        Dim Zb() As Integer = {1, 0}

        ' Pages are removed from the last index down so the remaining indexes stay valid. Pages
        ' are then added back in the order below, which sets the tab order.
        For i = Tab_gm(5).TabPages.Count - 1 To 0 Step -1
            Tab_gm(5).TabPages.RemoveAt(i) '荷重データの一時削除
        Next i
        For i = 0 To 3
            Txt_gm50(i, 1).Text = Format$(Blgdata.GPw.Hm(i), "#0.000")
            ' A page is added only when side Zs(i) has sw_Cal set and at least one of its seven
            ' Pattern entries is nonzero. Example: slot 2 checks side 0; with sw_Cal(0) = 1 and
            ' Pattern(0,3) = 1, kk = 1, so Tab_Pg50(2) is added and filled from side 0.
            If Blgdata.Kihon.sw_Cal(Zs(i)) = 0 Then     '-----下部工計算有り？
            Else
                kk = 0
                For j = 0 To 6
                    If Blgdata.Kihon.Pattern(Zs(i), j) <> 0 Then  '作用荷重があるパターン=1
                        kk += 1
                    End If
                Next j
                If kk <> 0 Then
                    Tab_gm(5).TabPages.Add(Tab_Pg50(i))
                    Call Set_GPow_Data(Zs(i))
                End If
            End If
        Next i
        ' Unlike the page loop, this loop indexes sides directly by i, without Zs.
        For i = 0 To 3
            ' SAVE_DTG(i) is True only while Set_Cmb_KntJoken(i) runs.
            SAVE_DTG(i) = True
            Call Set_Cmb_KntJoken(i)
            SAVE_DTG(i) = False
            Call Draw_BK.Draw_Gyk_Hoko(Pic_bm(i + 11), Pic_gm(i + 11), i)
            ' The stored values are used as button indexes, so sw_YCl must be 0 to 2 and sw_yKT
            ' must be 0 or 1, or the lookup goes out of range.
            Opt_gm5y1(i, Blgdata.GPw.sw_YCl(i)).Checked = True
            Opt_gm5y2(i, Blgdata.GPw.sw_yKT(i)).Checked = True
            If Blgdata.Kihon.sw_Cal(i) <> 0 Then '-----下部工計算有り？
                ' The load diagram is drawn only for sides with sw_Cal set, using the text of that
                ' side's combo.
                Call Draw_BK.DrawGPow_Data(Pic_bm(11 + i), Pic_gm(11 + i), GridofGJKj(i), GridofGPow(i), i, Cmb_gm50(i).Text)
            End If
        Next i
        For i = 0 To 1
            SAVE_DTG_Pil(Zb(i)) = True
            ' A pile page (index 4 or 5) is added only when Set_Cmb_KntJoken_Pil returns 0. Pile
            ' pages always come after any load pages.
            If Set_Cmb_KntJoken_Pil(Zb(i)) = 0 Then Tab_gm(5).TabPages.Add(Tab_Pg50(4 + Zb(i)))
            SAVE_DTG_Pil(Zb(i)) = False
        Next i

        For i = 0 To 1
            Txt_gmHT(i, 0, 0).Text = Format$(Blgdata.GPw.Kenin(i), "##0.000")
            Txt_gmHT(i, 1, 0).Text = Format$(Blgdata.GPw.Setgn(i), "##0.000")

            For j = 0 To 1
                ' This is the reverse of GetTabData_Gyk: 0 checks the first button of the pair and
                ' any other value checks the second.
                If Blgdata.GPw.SW_hsn(i, j) = 0 Then
                    Opt_gmHT1(i, j * 2 + 0).Checked = True
                Else
                    Opt_gmHT1(i, j * 2 + 1).Checked = True
                End If
                Txt_gmHT(i, j, 1).Text = Format$(Blgdata.GPw.StKn_b(i, j), "##0.000")
                Txt_gmHT(i, j, 2).Text = Format$(Blgdata.GPw.hsn_ps(i, j), "##0.000")
                ' Set_Jo values must be 0 or 1 to land inside their pair. These lines do not
                ' depend on j.
                Opt_gmHT2(i, Blgdata.GPw.Set_Jo(i, 0) + 0).Checked = True
                Opt_gmHT2(i, Blgdata.GPw.Set_Jo(i, 1) + 2).Checked = True
            Next j
        Next i
        For i = 0 To 3
            If Blgdata.sw_cpy_Gyk(i) = 0 Then
                Chk_KC50(i).Checked = False
            Else
                Chk_KC50(i).Checked = True
            End If
        Next i
        ' A stored index past the end of the list falls back to the first entry. The fallback
        ' needs the combo to hold at least one item.
        If Cmb_gm0541.Items.Count > Blgdata.Nm_cpy_Gyk(0) Then
            Cmb_gm0541.SelectedIndex = Blgdata.Nm_cpy_Gyk(0)
        Else
            Cmb_gm0541.SelectedIndex = 0
        End If
        If Cmb_gm0542.Items.Count > Blgdata.Nm_cpy_Gyk(1) Then
            Cmb_gm0542.SelectedIndex = Blgdata.Nm_cpy_Gyk(1)
        Else
            Cmb_gm0542.SelectedIndex = 0
        End If
        If Cmb_gm0544.Items.Count > Blgdata.Nm_cpy_Gyk(2) Then
            Cmb_gm0544.SelectedIndex = Blgdata.Nm_cpy_Gyk(2)
        Else
            Cmb_gm0544.SelectedIndex = 0
        End If
        If Cmb_gm0545.Items.Count > Blgdata.Nm_cpy_Gyk(3) Then
            Cmb_gm0545.SelectedIndex = Blgdata.Nm_cpy_Gyk(3)
        Else
            Cmb_gm0545.SelectedIndex = 0
        End If

    End Sub


    '------------------------------------------
    '   <<荷重図面>>
    '   データの表示設定処理(settabdata_Mskt)
    '------------------------------------------
    Private Sub SetTabData_Msk()
        ' Prepares and redraws the diagram in picture slot 17. Zg is 0 when Opt_gm0600 is checked
        ' and 1 otherwise, and it is passed together with Cmb_gm0600's selected index.
        Dim Zg As Integer

        ' The flag is set True here and nothing in this method clears it.
        File_Moshiki_Flg = True
        Opt_gm0602.Checked = False
        Opt_gm0603.Checked = False
        ' The combo data is refreshed only when both Kui_P counts are positive. Otherwise the
        ' combo keeps its current contents for the draw below.
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then Set_Cmb_Msk_Data()
        If Opt_gm0600.Checked = True Then Zg = 0 Else Zg = 1
        Draw_Dan.Draw_Moshiki(Pic_bm(17), Pic_gm(17), Zg, Cmb_gm0600.SelectedIndex)
        ' Refresh repaints the picture at once, and Invalidate queues a further repaint.
        Pic_gm(17).Refresh()
        Pic_gm(17).Invalidate()
    End Sub

    ''' <summary>
    ''' Returns -1 if any calculation setting in Blgdata or Pile differs from Chk_Blg or CKui, and 0
    ''' otherwise. There is no early exit, so every comparison runs and any single mismatch is
    ''' enough.
    ''' </summary>
    Private Function ChkTabData_Cal() As Integer
        Dim i, j, k As Integer

        ChkTabData_Cal = 0

        If Blgdata.KuiSun.KuiTop <> Chk_Blg.KuiSun.KuiTop Then ChkTabData_Cal = -1
        If Blgdata.KuiSun.KuiTbp <> Chk_Blg.KuiSun.KuiTbp Then ChkTabData_Cal = -1

        If Blgdata.KuiSun.sw_FLM_BZ(0) <> Chk_Blg.KuiSun.sw_FLM_BZ(0) Then
            ChkTabData_Cal = -1
        End If
        If Blgdata.KuiSun.sw_FLM_BZ(1) <> Chk_Blg.KuiSun.sw_FLM_BZ(1) Then
            ChkTabData_Cal = -1
        End If

        If Blgdata.KuiSun.JijuSW <> Chk_Blg.KuiSun.JijuSW Then ChkTabData_Cal = -1
        If Blgdata.KuiSun.sw_VFP <> Chk_Blg.KuiSun.sw_VFP Then ChkTabData_Cal = -1
        If Blgdata.KuiSun.sw_VKK <> Chk_Blg.KuiSun.sw_VKK Then ChkTabData_Cal = -1
        If Blgdata.KuiSun.sw_KEI_BZ <> Chk_Blg.KuiSun.sw_KEI_BZ Then ChkTabData_Cal = -1
        If Blgdata.KuiSun.sw_FSK_BZ <> Chk_Blg.KuiSun.sw_FSK_BZ Then ChkTabData_Cal = -1

        If Blgdata.KuiSun.Ork_st <> Chk_Blg.KuiSun.Ork_st Then ChkTabData_Cal = -1
        If Blgdata.KuiSun.Zakutu <> Chk_Blg.KuiSun.Zakutu Then ChkTabData_Cal = -1
        If Blgdata.KuiSun.sw_Neire <> Chk_Blg.KuiSun.sw_Neire Then ChkTabData_Cal = -1
        If Blgdata.KuiSun.X_Neire(0) <> Chk_Blg.KuiSun.X_Neire(0) Then ChkTabData_Cal = -1
        If Blgdata.KuiSun.X_Neire(1) <> Chk_Blg.KuiSun.X_Neire(1) Then ChkTabData_Cal = -1

        If Blgdata.KuiSun.Dmn_kt <> Chk_Blg.KuiSun.Dmn_kt Then ChkTabData_Cal = -1
        If Blgdata.KuiSun.Dmn_pt <> Chk_Blg.KuiSun.Dmn_pt Then ChkTabData_Cal = -1


        If Blgdata.GPw.Wm <> Chk_Blg.GPw.Wm Then ChkTabData_Cal = -1

        If Blgdata.Cal.SijiHan(0) <> Chk_Blg.Cal.SijiHan(0) Then ChkTabData_Cal = -1
        If Blgdata.Cal.SijiHan(1) <> Chk_Blg.Cal.SijiHan(1) Then ChkTabData_Cal = -1
        If Blgdata.Cal.sw_UKokn <> Chk_Blg.Cal.sw_UKokn Then ChkTabData_Cal = -1

        If Blgdata.KuiSun.sw_KvAc <> Chk_Blg.KuiSun.sw_KvAc Then
            ChkTabData_Cal = -1
        End If

        If Blgdata.Cal.sw_Jsn_gk <> Chk_Blg.Cal.sw_Jsn_gk Then
            ChkTabData_Cal = -1
        End If
        If Blgdata.Cal.JsnGyko(0) <> Chk_Blg.Cal.JsnGyko(0) Then
            ChkTabData_Cal = -1
        End If

        ' Only row 0 of Jsn_H11 is compared, across three columns.
        For i = 0 To 2
            If Blgdata.Cal.Jsn_H11(0, i) <> Chk_Blg.Cal.Jsn_H11(0, i) Then ChkTabData_Cal = -1
        Next i

        For i = 0 To 3
            If Blgdata.Cal.SW_NK(i) <> Chk_Blg.Cal.SW_NK(i) Then ChkTabData_Cal = -1
            If Blgdata.Cal.sw_KuiNum(i) <> Chk_Blg.Cal.sw_KuiNum(i) Then ChkTabData_Cal = -1
            If Blgdata.Cal.Jsn2007(i) <> Chk_Blg.Cal.Jsn2007(i) Then ChkTabData_Cal = -1
        Next i
        ' Per-pile construction and embedment data are compared only when both pile and row counts
        ' agree. When the counts differ, this block is skipped.
        If Blgdata.Kihon.KuiCount(0) = Chk_Blg.Kihon.KuiCount(0) And Blgdata.Kihon.KuiCount(1) = Chk_Blg.Kihon.KuiCount(1) Then
            For i = 1 To Blgdata.Kihon.KuiCount(0)
                For j = 1 To Blgdata.Kihon.KuiCount(1)
                    ' Each pile row's Seko record holds three-element p, q and r arrays.
                    For k = 0 To 2
                        If Pile(i).KRow(j).Seko.p(k) <> CKui(i).KRow(j).Seko.p(k) Then
                            ChkTabData_Cal = -1
                        End If
                    Next k
                    For k = 0 To 2
                        If Pile(i).KRow(j).Seko.q(k) <> CKui(i).KRow(j).Seko.q(k) Then
                            ChkTabData_Cal = -1
                        End If
                    Next k
                    For k = 0 To 2
                        If Pile(i).KRow(j).Seko.r(k) <> CKui(i).KRow(j).Seko.r(k) Then
                            ChkTabData_Cal = -1
                        End If
                    Next k

                    If Pile(i).KRow(j).Tob.Ume_Len <> CKui(i).KRow(j).Tob.Ume_Len Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.OshiAtsu <> CKui(i).KRow(j).Tob.OshiAtsu Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.HikiAtsu <> CKui(i).KRow(j).Tob.HikiAtsu Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.TekkinOshi <> CKui(i).KRow(j).Tob.TekkinOshi Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.TekkinHiki <> CKui(i).KRow(j).Tob.TekkinHiki Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.Tekkin_h <> CKui(i).KRow(j).Tob.Tekkin_h Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.Takasa_y <> CKui(i).KRow(j).Tob.Takasa_y Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.A_sendan <> CKui(i).KRow(j).Tob.A_sendan Then
                        ChkTabData_Cal = -1
                    End If
                    ' Entan is a 2×2 table, and all four cells are compared.
                    If Pile(i).KRow(j).Tob.Entan(0, 0) <> CKui(i).KRow(j).Tob.Entan(0, 0) Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.Entan(0, 1) <> CKui(i).KRow(j).Tob.Entan(0, 1) Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.Entan(1, 0) <> CKui(i).KRow(j).Tob.Entan(1, 0) Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.Entan(1, 1) <> CKui(i).KRow(j).Tob.Entan(1, 1) Then
                        ChkTabData_Cal = -1
                    End If

                    If Pile(i).KRow(j).Tob.Rib_N <> CKui(i).KRow(j).Tob.Rib_N Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.Rib_L <> CKui(i).KRow(j).Tob.Rib_L Then
                        ChkTabData_Cal = -1
                    End If
                    If Pile(i).KRow(j).Tob.Rib_B <> CKui(i).KRow(j).Tob.Rib_B Then
                        ChkTabData_Cal = -1
                    End If
                Next j
            Next i
        End If
        If Blgdata.Cal.SekoHoHo <> Chk_Blg.Cal.SekoHoHo Then ChkTabData_Cal = -1
        If Blgdata.Cal.NakaHoHo <> Chk_Blg.Cal.NakaHoHo Then ChkTabData_Cal = -1
        If Blgdata.Cal.Naka_Cal <> Chk_Blg.Cal.Naka_Cal Then
            ChkTabData_Cal = -1
        End If
        If Blgdata.Cal.Syumen <> Chk_Blg.Cal.Syumen Then
            ChkTabData_Cal = -1
        End If

        If Blgdata.KuiSun.KuiBne <> Chk_Blg.KuiSun.KuiBne Then ChkTabData_Cal = -1

        If Blgdata.Cal.sw_Nd_Pil <> Chk_Blg.Cal.sw_Nd_Pil Then
            ChkTabData_Cal = -1
        End If
        If Blgdata.Cal.sw_CalBane <> Chk_Blg.Cal.sw_CalBane Then ChkTabData_Cal = -1

        If Blgdata.KuiSun.KuiCut <> Chk_Blg.KuiSun.KuiCut Then ChkTabData_Cal = -1

        If Blgdata.KuiSun.sw_Ume <> Chk_Blg.KuiSun.sw_Ume Then
            ChkTabData_Cal = -1
        End If

        ' Four per-side flags come from Cal, and GnmaBK comes from Gnk.
        For i = 0 To 3
            If Blgdata.Cal.swKuiT(i) <> Chk_Blg.Cal.swKuiT(i) Then ChkTabData_Cal = -1
            If Blgdata.Gnk.GnmaBK(i) <> Chk_Blg.Gnk.GnmaBK(i) Then ChkTabData_Cal = -1
            If Blgdata.Cal.swWrms(i) <> Chk_Blg.Cal.swWrms(i) Then ChkTabData_Cal = -1
        Next i

        If Blgdata.Cal.sw_Cskd <> Chk_Blg.Cal.sw_Cskd Then ChkTabData_Cal = -1
        If Blgdata.Cal.jg_Cskd <> Chk_Blg.Cal.jg_Cskd Then ChkTabData_Cal = -1
        If Blgdata.Cal.sw_GmKT <> Chk_Blg.Cal.sw_GmKT Then ChkTabData_Cal = -1
        If Blgdata.Cal.jg_GmKT <> Chk_Blg.Cal.jg_GmKT Then ChkTabData_Cal = -1
        If Blgdata.Cal.Keta <> Chk_Blg.Cal.Keta Then ChkTabData_Cal = -1
        If Blgdata.sw_Kj <> Chk_Blg.sw_Kj Then ChkTabData_Cal = -1
        If Blgdata.Cal.sw_JKsw <> Chk_Blg.Cal.sw_JKsw Then ChkTabData_Cal = -1
        ' Kj_Nm is a 2×7 table, compared cell by cell.
        For i = 0 To 1
            For j = 0 To 6
                If Blgdata.Kj_Nm(i, j) <> Chk_Blg.Kj_Nm(i, j) Then ChkTabData_Cal = -1
            Next j
        Next i
        If Blgdata.Cal.sw_As <> Chk_Blg.Cal.sw_As Then ChkTabData_Cal = -1
        If Blgdata.Cal.sw_Zs <> Chk_Blg.Cal.sw_Zs Then ChkTabData_Cal = -1
        ' The two sw_cpy_Cal flags are the last values checked.
        For i = 0 To 1
            If Blgdata.sw_cpy_Cal(i) <> Chk_Blg.sw_cpy_Cal(i) Then ChkTabData_Cal = -1
        Next i
    End Function

End Class
