' Builds and maintains the pile-row layout of the main form. The pile count typed for each of the
' two directions is checked and turned into pile positions along the length or the width. Those
' positions are shown as spacings in a grid and copied into the building data. Set_KuiCount_Data
' is the central routine, and it shares T_Pos, Y_Pos, Kui_P and the flags SAVEDATA and UKEPOS with
' its callers. Once both directions have piles it resizes the per-pile arrays, refills the
' row-selection combo boxes through Set_Cmb_Kui and redraws the layout, while Chk_PC_RC_Data
' reruns it for both directions when the type or support options change.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "変数"
#End Region

#Region "Gridコントロール"
#Region "基本データ　杭本数"

    ''' <summary>
    ''' Index 0 works on the length direction (T_Pos, length) and 1 on the width direction (Y_Pos,
    ''' BWidth). When SAVEDATA is true the count and positions come from Blgdata instead of being
    ''' recomputed. When UKEPOS is true the stored count is zeroed first, so positions are rebuilt
    ''' even if the count did not change. The zero-count path and the normal path end by calling
    ''' Chk_Sanbashi_Tab_Data; the zero-spacing rejection returns without it.
    ''' </summary>
    Public Sub Set_KuiCount_Data(ByVal Index As Integer)
        Dim kanretudai As Double
        Dim excelkankaku As Double
        Dim tmp1 As Integer
        Dim tmp2 As Integer
        Dim tmp3 As Integer

        ' Counts above 20 are clamped before the numeric check, so "25" becomes "20" with a
        ' warning.
        If Val(Txt_Pil(Index).Text) > 20 Then
            Txt_Pil(Index).Text = "20"
            MsgBox("杭の最大本数は２０本までです", MsgBoxStyle.Exclamation, "注意")
        End If

        ' Non-numeric or negative text is reset to "0", which then takes the empty-layout branch
        ' below.
        If Not IsNumeric(Txt_Pil(Index).Text) = True Or Val(Txt_Pil(Index).Text) < 0 Then
            Txt_Pil(Index).Text = "0"
            MsgBox("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意")
        End If
        ' With no piles the grid is emptied and both the working count and the stored count are
        ' zeroed. The drawing surface is cleared to black before exiting.
        If Val(Txt_Pil(Index).Text) = 0 Then
            GridofPile(Index).RowCount = 0
            Kui_P(Index) = 0
            Blgdata.Kihon.KuiCount(Index) = 0
            Pic_bm(0).Clear(Color.Black)
            Pic_gm(0).Refresh()

            Chk_Sanbashi_Tab_Data()

            Exit Sub
        End If

        ' Rejects a count whose spacing would round to zero. The span is the saved or current
        ' length or width, and a changed cLength/cWidth takes priority. Example: span 10 with 10
        ' piles gives (10-1)/9 = 1.000, while span 1.0 gives 0 for any count and the entry is
        ' rejected.
        If Val(Txt_Pil(Index).Text) > 1 Then
            If Index = 0 Then
                kanretudai = length
                If SAVEDATA = True Then
                    kanretudai = Blgdata.Kihon.B_Length
                End If
                If cLength <> length Then
                    kanretudai = cLength
                End If
            Else
                kanretudai = BWidth
                If SAVEDATA = True Then
                    kanretudai = Blgdata.Kihon.B_Width
                End If
                If cWidth <> BWidth Then
                    kanretudai = cWidth
                End If
            End If
            excelkankaku = Math.Round((kanretudai - 1) / (Val(Txt_Pil(Index).Text) - 1), Digits:=3)
            If excelkankaku = 0 Then
                MsgBox("杭間隔がゼロになります　適切な杭本数を設定して下さい", MsgBoxStyle.Exclamation, "注意")
                ' The text reverts to the last accepted count in Kui_P, which is left unchanged.
                Txt_Pil(Index).Text = Format(Kui_P(Index), "0")
                Exit Sub
            End If
        End If

        ' Normalises the text to a whole number, e.g. "4.0" becomes "4".
        Txt_Pil(Index).Text = Format(Val(Txt_Pil(Index).Text), "#0")
        ' tmp1 decides whether positions are recomputed. Positive (10) keeps the existing
        ' T_Pos/Y_Pos values when the count is unchanged and no rebuild was requested. Negative
        ' (-10) regenerates them with a 0.5 start offset and equal spacing, and a changed length
        ' or width always forces -10.
        If Kui_P(Index) = Val(Txt_Pil(Index).Text) And UKEPOS = False Then
            tmp1 = 10
        Else
            tmp1 = -10
        End If
        If cLength <> length Or cWidth <> BWidth Then tmp1 = -10

        ' When restoring saved data the count comes from Blgdata even if the text differs.
        If SAVEDATA = True Then
            Kui_P(Index) = Blgdata.Kihon.KuiCount(Index)
        Else
            Kui_P(Index) = Val(Txt_Pil(Index).Text)
        End If

        ' Zeroing the stored count makes it differ from Kui_P, so the rebuild block below runs;
        ' UKEPOS is then cleared so the next call behaves normally.
        If UKEPOS = True Then
            Blgdata.Kihon.KuiCount(Index) = 0
        End If
        UKEPOS = False
        ' The grids are enabled only once both directions have a count typed.
        If Txt_Pil(0).Text <> "" And Txt_Pil(1).Text <> "" Then
            GridofPile(0).Enabled = True
            GridofPile(1).Enabled = True
        End If

        Select Case Index
            Case 0 '長さ方向
                ' The rebuild runs only when the count changed, saved data is being loaded or the
                ' length changed; otherwise the grid and T_Pos stay as they are.
                If Blgdata.Kihon.KuiCount(Index) <> Kui_P(Index) Or SAVEDATA = True Or cLength <> length Then
                    If SAVEDATA = False Then Blgdata.Kihon.KuiCount(Index) = Kui_P(Index)
                    ' length is updated from saved data or from cLength, so the spacing and end
                    ' value below use the new span.
                    If SAVEDATA = True Then length = Blgdata.Kihon.B_Length
                    If cLength <> length Then length = cLength
                    ' T_Pos is sized to n+2 entries: 1..n hold pile positions and n+1 holds the
                    ' far end; index 0 is not set here.
                    ReDim Preserve T_Pos(Kui_P(Index) + 2 - 1)
                    If Kui_P(Index) > 1 Then
                        ' First-pile offset: with Syurui 0 and Uk_Pos 0 the first pile sits at 0.0
                        ' even when keeping positions. In every other case 0.5 is applied only on
                        ' a rebuild, and the width direction below reverses which Uk_Pos value
                        ' gives 0.0.
                        If Syurui = 0 Then
                            If Uk_Pos = 0 Then
                                T_Pos(1) = 0.0#
                            Else
                                If tmp1 < 0 Then T_Pos(1) = 0.5
                            End If
                        Else
                            If tmp1 < 0 Then T_Pos(1) = 0.5
                        End If
                        If SAVEDATA = True Then
                            T_Pos(1) = Blgdata.Kihon.T_Kui(1)
                        End If

                        ' Grid width is the row header plus the single column, with 17 extra
                        ' pixels from seven rows up.
                        If Kui_P(Index) >= 7 Then
                            GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 17
                        Else
                            GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 0
                        End If
                        GridofPile(Index).RowCount = Kui_P(Index)

                        For RC As Integer = 0 To GridofPile(Index).Rows.Count - 1
                            GridofPile(Index).Rows(RC).Height = 15
                        Next RC

                        If GridofPile(Index).RowCount = 0 Then Exit Sub
                        ' Row 1 shows the absolute position of the first pile, while later rows
                        ' show the spacing from the previous pile.
                        GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"
                        GridofPile(Index).Rows(0).Cells(0).Value = Format(T_Pos(1), "#0.000")
                        ' Equal spacing leaves the same margin at both ends. Example: length 20,
                        ' first pile 0.5 and 4 piles give (20-1)/3 = 6.333. The positions are then
                        ' 0.5, 6.833, 13.166 and 19.499, and the grid rows read 0.500, 6.333,
                        ' 6.333, 6.333.
                        excelkankaku = Math.Round((length - (2 * T_Pos(1))) / (Kui_P(Index) - 1), 3)
                        For RC As Integer = 2 To Kui_P(Index)
                            If tmp1 < 0 Then T_Pos(RC) = T_Pos(RC - 1) + excelkankaku
                            ' Positions are capped at length, so a rounding overshoot cannot place
                            ' a pile past the end.
                            If T_Pos(RC) > length Then
                                T_Pos(RC) = length
                            End If
                            If SAVEDATA = True Then
                                T_Pos(RC) = Blgdata.Kihon.T_Kui(RC)
                            End If
                            GridofPile(Index).Rows(RC - 1).HeaderCell.Value = CStr(RC) & "列目"
                            GridofPile(Index).Rows(RC - 1).Cells(0).Value = Format(T_Pos(RC) - T_Pos(RC - 1), "#0.000")
                        Next RC
                    Else
                        ' Outside saved-data loading Kui_P is 1 here, so the single pile goes at
                        ' the centre; for example, length 12 puts it at 6.000.
                        If SAVEDATA = True Then
                            T_Pos(1) = Blgdata.Kihon.T_Kui(1)
                        Else
                            T_Pos(Kui_P(Index)) = length / 2
                        End If
                        GridofPile(Index).RowCount = Kui_P(Index)
                        For RC As Integer = 0 To GridofPile(Index).Rows.Count - 1
                            GridofPile(Index).Rows(RC).Height = 15
                        Next RC
                        If GridofPile(Index).RowCount = 0 Then Exit Sub
                        GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"
                        GridofPile(Index).Rows(0).Cells(0).Value = Format(T_Pos(1), "#0.000")
                    End If
                    ' The extra slot records the full length after the last pile.
                    T_Pos(Kui_P(Index) + 1) = length
                End If
            Case 1 '巾方向
                ' The width direction mirrors the length case using Y_Pos and BWidth; loading
                ' saved data also records the current count in PreKuiNum.
                If Blgdata.Kihon.KuiCount(Index) <> Kui_P(Index) Or SAVEDATA = True Or cWidth <> BWidth Then
                    If SAVEDATA = False Then Blgdata.Kihon.KuiCount(Index) = Kui_P(Index)
                    If SAVEDATA = True Then
                        PreKuiNum = Kui_P(Index)
                        BWidth = Blgdata.Kihon.B_Width
                    End If
                    If cWidth <> BWidth Then BWidth = cWidth
                    ReDim Preserve Y_Pos(Kui_P(Index) + 2 - 1)
                    If Kui_P(Index) > 1 Then
                        ' Inverse of the length case: here Uk_Pos 0 gives 0.5 on a rebuild, and
                        ' any other Uk_Pos gives 0.0 unconditionally.
                        If Syurui = 0 Then
                            If Uk_Pos = 0 Then
                                If tmp1 < 0 Then Y_Pos(1) = 0.5
                            Else
                                Y_Pos(1) = 0.0#
                            End If
                        Else
                            If tmp1 < 0 Then Y_Pos(1) = 0.5
                        End If
                        If SAVEDATA = True Then
                            Y_Pos(1) = Blgdata.Kihon.Y_Kui(1)
                        End If

                        If Kui_P(Index) >= 7 Then
                            GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 17
                        Else
                            GridofPile(Index).Width = GridofPile(Index).RowHeadersWidth + GridofPile(Index).Columns(0).Width + 0
                        End If
                        GridofPile(Index).RowCount = Kui_P(Index)
                        For RC As Integer = 0 To GridofPile(Index).Rows.Count - 1
                            GridofPile(Index).Rows(RC).Height = 15
                        Next RC
                        If GridofPile(Index).RowCount = 0 Then Exit Sub
                        GridofPile(Index).Rows(0).HeaderCell.Value = "1列目"
                        GridofPile(Index).Rows(0).Cells(0).Value = Format(Y_Pos(1), "#0.000")
                        ' Same symmetric spacing as the length case. Example: width 8, first pile
                        ' 0.5 and 3 piles give (8-1)/2 = 3.5, so the positions are 0.5, 4.0 and
                        ' 7.5.
                        excelkankaku = Math.Round((BWidth - (2 * Y_Pos(1))) / (Kui_P(Index) - 1), 3)
                        For RC As Integer = 2 To Kui_P(Index)
                            If tmp1 < 0 Then Y_Pos(RC) = Y_Pos(RC - 1) + excelkankaku
                            If Y_Pos(RC) > BWidth Then
                                Y_Pos(RC) = BWidth
                            End If
                            If SAVEDATA = True Then
                                Y_Pos(RC) = Blgdata.Kihon.Y_Kui(RC)
                            End If
                            GridofPile(Index).Rows(RC - 1).HeaderCell.Value = CStr(RC) & "列目"
                            GridofPile(Index).Rows(RC - 1).Cells(0).Value = Format(Y_Pos(RC) - Y_Pos(RC - 1), "#0.000")
                        Next RC
                    Else
                        If SAVEDATA = True Then
                            Y_Pos(1) = Blgdata.Kihon.Y_Kui(1)
                        Else
                            ' Kui_P is 1 here outside saved-data loading, so this places Y_Pos(1)
                            ' at the centre of the width.
                            Y_Pos(Kui_P(Index)) = BWidth / 2
                        End If
                        With GridofPile(Index)
                            .RowCount = Kui_P(1)
                            If GridofPile(Index).RowCount = 0 Then Exit Sub

                            .Rows(0).HeaderCell.Value = "1列目"
                            .Rows(0).Cells(0).Value = Format(Y_Pos(1), "#0.000")
                        End With
                    End If
                    Y_Pos(Kui_P(Index) + 1) = BWidth
                End If
        End Select

        ' Runs only when both directions have piles, because it builds a two-dimensional pile
        ' table and fills combo boxes whose first item gets selected.
        If Blgdata.Kihon.KuiCount(0) > 0 And Blgdata.Kihon.KuiCount(1) > 0 Then
            ' Moves the current cell to the top and then deselects it; any exception raised here
            ' is ignored.
            Try
                GridofPile(Index).CurrentCell = GridofPile(Index)(0, 0)

                GridofPile(Index).CurrentCell.Selected = False
                GridofPile(Index).CurrentRow.Selected = False
            Catch ex As Exception
            End Try
            ' Pile is resized to KuiCount(0)+1 rows, each with KuiCount(1)+1 entries. Every entry,
            ' including index 0, is reinitialised with Set_Pile_Array(1), and PKui gets one entry
            ' per width row the same way. This is skipped when loading saved data, so existing
            ' entries are not reinitialised.
            If SAVEDATA = False Then
                ReDim Preserve Pile(Blgdata.Kihon.KuiCount(0))
                For x As Integer = 0 To Kui_P(0)
                    ReDim Preserve Pile(x).KRow(Blgdata.Kihon.KuiCount(1))
                    For y As Integer = 0 To Blgdata.Kihon.KuiCount(1)
                        Pile(x).KRow(y).Set_Pile_Array(1)
                    Next y
                Next x
                ReDim Preserve PKui(Blgdata.Kihon.KuiCount(1))
                For y As Integer = 0 To Blgdata.Kihon.KuiCount(1)
                    PKui(y).Set_Pile_Array(1)
                Next y
                sw_Pile_KRow = 1
            End If

            tmp2 = 0
            tmp3 = 0
            ' A Jufuku flag becomes 1 when any two adjacent pile positions in that direction are
            ' equal, which is a zero spacing, and tmp2/tmp3 count such pairs. Example: T_Pos 0.5,
            ' 0.5, 6.0 sets Jufuku(0) to 1.
            Jufuku(0) = 0
            Jufuku(1) = 0
            For x As Integer = 1 To Kui_P(0) - 1
                If T_Pos(x) = T_Pos(x + 1) Then
                    Jufuku(0) = 1
                    tmp2 = tmp2 + 1
                End If
            Next x
            For x As Integer = 1 To Kui_P(1) - 1
                If Y_Pos(x) = Y_Pos(x + 1) Then
                    Jufuku(1) = 1
                    tmp3 = tmp3 + 1
                End If
            Next x
            ' Tab_C001 is enabled only while the combo boxes are refilled, then disabled again.
            Tab_C001.Enabled = True

            Set_Cmb_Kui()
            Tab_C001.Enabled = False

            Set_Knt_Pos(1)


            ' The layout picture is redrawn, and the position and model windows are refreshed only
            ' when their menu items are checked.
            Call DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33.0#, 7.0#)
            If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then frmBKDsp_Show()
            If MenuItem_Dsp_Moshiki.Checked = True Then frmMSK_Show()
        End If

        Chk_Sanbashi_Tab_Data()

    End Sub
    ''' <summary>
    ''' Reruns the pile layout when the type option or support option differs from the value
    ''' recorded at the last run. RCPC_Flg is 0 for Opt_gm0001 and 1 for Opt_gm0000; UKeP_Flg is 0
    ''' for Opt_gm0002 and 1 for Opt_gm0003. Nothing is recomputed until both count boxes have text,
    ''' and the flags are only updated then, so a later call retries.
    ''' </summary>
    Private Sub Chk_PC_RC_Data()
        If (Opt_gm0001.Checked = True And RCPC_Flg <> 0) Or (Opt_gm0000.Checked = True And RCPC_Flg <> 1) Then
            If Txt_Pil(0).Text <> "" And Txt_Pil(1).Text <> "" Then
                Call DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33.0#, 7.0#)
                If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then frmBKDsp_Show()
                If MenuItem_Dsp_Moshiki.Checked = True Then frmMSK_Show()
                ' UKEPOS must be set before each call because Set_KuiCount_Data clears it. Outside
                ' saved-data loading this forces both directions to rebuild their positions with
                ' the new first-pile offset.
                If SAVEDATA = True Then UKEPOS = False Else UKEPOS = True
                Call Set_KuiCount_Data(0)
                If SAVEDATA = True Then UKEPOS = False Else UKEPOS = True
                Call Set_KuiCount_Data(1)
                If Opt_gm0001.Checked = True Then RCPC_Flg = 0 Else RCPC_Flg = 1
            End If
        End If
        If (Opt_gm0002.Checked = True And UKeP_Flg <> 0) Or (Opt_gm0003.Checked = True And UKeP_Flg <> 1) Then
            If Txt_Pil(0).Text <> "" And Txt_Pil(1).Text <> "" Then
                ' Recomputes only when Opt_gm0001 is checked (Syurui 0), the case in which
                ' Set_KuiCount_Data consults Uk_Pos; the flag is recorded either way.
                If Opt_gm0001.Checked = True Then
                    If SAVEDATA = True Then UKEPOS = False Else UKEPOS = True
                    Call Set_KuiCount_Data(0)
                    If SAVEDATA = True Then UKEPOS = False Else UKEPOS = True
                    Call Set_KuiCount_Data(1)
                End If
                If Opt_gm0002.Checked = True Then UKeP_Flg = 0 Else UKeP_Flg = 1
            End If
        End If

    End Sub
    ''' <summary>
    ''' Refills every combo box that lists pile rows, labelling each item with its direction and
    ''' 1-based row number padded by StrTool.ValToStr. It selects the first item and stores its text
    ''' in the KuH_Mj or Kui_Mj slot belonging to that combo. Both counts must be above zero, since
    ''' selecting index 0 in an empty list fails; the shown caller checks this.
    ''' </summary>
    Private Sub Set_Cmb_Kui()

        Dim IsTab11Enable As Boolean
        Dim IsTab13Enable As Boolean
        Dim IsTab17Enable As Boolean

        For X As Integer = 0 To 5
            Cmb_gm10(X).Items.Clear()
            ' Combos 0, 1, 2 and 4 list length-direction rows, and combos 3 and 5 list
            ' width-direction rows.
            If X < 3 Or X = 4 Then
                For CNT As Integer = 1 To Blgdata.Kihon.KuiCount(0)
                    Cmb_gm10(X).Items.Add("法線平行方向 杭" & StrTool.ValToStr(CNT, "#0", 4) & "列目")
                Next CNT
            Else
                For CNT As Integer = 1 To Blgdata.Kihon.KuiCount(1)
                    Cmb_gm10(X).Items.Add("法線直角方向 杭" & StrTool.ValToStr(CNT, "#0", 4) & "列目")
                Next CNT
            End If
            ' The tab page holding the combo is enabled just for the selection and the text read,
            ' and its previous state is restored afterwards.
            Select Case X
                Case 0, 2, 3
                    IsTab11Enable = Me.Tab_gm(1).Enabled
                    If IsTab11Enable = False Then Me.Tab_gm(1).Enabled = True
                Case 1, 4, 5
                    IsTab13Enable = Me.Tab_gm(3).Enabled
                    If IsTab13Enable = False Then Me.Tab_gm(3).Enabled = True
            End Select
            Cmb_gm10(X).SelectedIndex = 0

            ' Combos 0-2 go to KuH_Mj(0)-(2), 3 to Kui_Mj(2), 4 to KuH_Mj(6) and 5 to Kui_Mj(6).
            If X < 3 Then
                KuH_Mj(X) = Cmb_gm10(X).Text
            ElseIf X = 3 Then
                Kui_Mj(2) = Cmb_gm10(X).Text
            ElseIf X = 4 Then
                KuH_Mj(6) = Cmb_gm10(X).Text
            ElseIf X = 5 Then
                Kui_Mj(6) = Cmb_gm10(X).Text
            End If

            Select Case X
                Case 0, 2, 3
                    If IsTab11Enable <> Me.Tab_gm(1).Enabled Then
                        Me.Tab_gm(1).Enabled = IsTab11Enable
                    End If
                Case 1, 4, 5
                    If IsTab13Enable <> Me.Tab_gm(3).Enabled Then
                        Me.Tab_gm(3).Enabled = IsTab13Enable
                    End If
            End Select
        Next X

        ' Combo 0 lists length rows into KuH_Mj(3) and combo 1 lists width rows into Kui_Mj(3).
        For X As Integer = 0 To 1
            Cmb_gm40(X).Items.Clear()
            If X = 0 Then
                For CNT As Integer = 1 To Blgdata.Kihon.KuiCount(0)
                    Cmb_gm40(X).Items.Add("法線平行方向 杭" & StrTool.ValToStr(CNT, "#0", 4) & "列目")
                Next CNT
            Else
                For CNT As Integer = 1 To Blgdata.Kihon.KuiCount(1)
                    Cmb_gm40(X).Items.Add("法線直角方向 杭" & StrTool.ValToStr(CNT, "#0", 4) & "列目")
                Next CNT
            End If
            Cmb_gm40(X).SelectedIndex = 0
            If X = 0 Then
                KuH_Mj(3) = Cmb_gm40(X).Text
            Else
                Kui_Mj(3) = Cmb_gm40(X).Text
            End If
        Next X

        ' Combos 0 and 2 list length rows into KuH_Mj(7) and (8); combos 1 and 3 list width rows
        ' into Kui_Mj(7) and (8).
        For X As Integer = 0 To 3
            Cmb_gm5Pl(X).Items.Clear()
            If X = 0 Or X = 2 Then
                For CNT As Integer = 1 To Blgdata.Kihon.KuiCount(0)
                    Cmb_gm5Pl(X).Items.Add("法線平行方向 杭" & StrTool.ValToStr(CNT, "#0", 4) & "列目")
                Next CNT
            Else
                For CNT As Integer = 1 To Blgdata.Kihon.KuiCount(1)
                    Cmb_gm5Pl(X).Items.Add("法線直角方向 杭" & StrTool.ValToStr(CNT, "#0", 4) & "列目")
                Next CNT
            End If
            Cmb_gm5Pl(X).SelectedIndex = 0
            If X = 0 Or X = 2 Then
                If X = 0 Then
                    KuH_Mj(7) = Cmb_gm5Pl(X).Text
                Else
                    KuH_Mj(8) = Cmb_gm5Pl(X).Text
                End If
            Else
                If X = 1 Then
                    Kui_Mj(7) = Cmb_gm5Pl(X).Text
                Else
                    Kui_Mj(8) = Cmb_gm5Pl(X).Text
                End If
            End If
        Next X

        ' Both lists show length rows only and fill KuH_Mj(4) and KuH_Mj(5), with Tab_gm(7)
        ' enabled for the duration.
        For X As Integer = 0 To 1
            IsTab17Enable = Me.Tab_gm(7).Enabled
            If IsTab17Enable = False Then Me.Tab_gm(7).Enabled = True
            Cmb_gm70(X).Items.Clear()
            For CNT As Integer = 1 To Blgdata.Kihon.KuiCount(0)
                Cmb_gm70(X).Items.Add("法線平行方向 杭" & StrTool.ValToStr(CNT, "#0", 4) & "列目")
            Next CNT

            Cmb_gm70(X).SelectedIndex = 0
            KuH_Mj(X + 4) = Cmb_gm70(X).Text
            If IsTab17Enable <> Me.Tab_gm(7).Enabled Then
                Me.Tab_gm(7).Enabled = IsTab17Enable
            End If
        Next X

        ' A stored selection index that no longer fits its combo is reset to the first item. For
        ' example, index 3 with 3 items is out of range (valid 0-2) and becomes 0.
        If Cmb_gm0100.Items.Count <= Blgdata.Nm_cpy_Kui(0) Then Blgdata.Nm_cpy_Kui(0) = 0
        If Cmb_gm0101.Items.Count <= Blgdata.Nm_cpy_Fsk(0) Then Blgdata.Nm_cpy_Fsk(0) = 0
        If Cmb_gm0102.Items.Count <= Blgdata.Nm_cpy_Fsk(1) Then Blgdata.Nm_cpy_Fsk(1) = 0
        If Cmb_gm0103.Items.Count <= Blgdata.Nm_cpy_Kui(1) Then Blgdata.Nm_cpy_Kui(1) = 0
        If Cmb_gm0104.Items.Count <= Blgdata.Nm_cpy_Fsk(2) Then Blgdata.Nm_cpy_Fsk(2) = 0
        If Cmb_gm0105.Items.Count <= Blgdata.Nm_cpy_Fsk(3) Then Blgdata.Nm_cpy_Fsk(3) = 0
        If Cmb_gm0400.Items.Count <= Blgdata.Nm_cpy_Dos(0) Then Blgdata.Nm_cpy_Dos(0) = 0
        If Cmb_gm0401.Items.Count <= Blgdata.Nm_cpy_Dos(1) Then Blgdata.Nm_cpy_Dos(1) = 0

        If Cmb_gm0541.Items.Count <= Blgdata.Nm_cpy_Gyk(0) Then Blgdata.Nm_cpy_Gyk(0) = 0
        If Cmb_gm0542.Items.Count <= Blgdata.Nm_cpy_Gyk(1) Then Blgdata.Nm_cpy_Gyk(1) = 0

        If Cmb_gm0544.Items.Count <= Blgdata.Nm_cpy_Gyk(2) Then Blgdata.Nm_cpy_Gyk(2) = 0
        If Cmb_gm0545.Items.Count <= Blgdata.Nm_cpy_Gyk(3) Then Blgdata.Nm_cpy_Gyk(3) = 0

        If Cmb_gm0700.Items.Count <= Blgdata.Nm_cpy_Cal(0) Then Blgdata.Nm_cpy_Cal(0) = 0
        If Cmb_gm0701.Items.Count <= Blgdata.Nm_cpy_Cal(1) Then Blgdata.Nm_cpy_Cal(1) = 0

    End Sub
    ''' <summary>
    ''' Lists HoroNumber + HoroCstmNm entry names in order and selects entry n, which must lie
    ''' within that range.
    ''' </summary>
    Public Sub Set_Cmb_Horo(ByVal n As Integer)

        Cmb_gm0200.Items.Clear()
        For HC As Integer = 0 To HoroNumber + HoroCstmNm - 1
            Cmb_gm0200.Items.Add(Blgdata.Jobuko.PC.Horo(HC).Name)
        Next HC

        Cmb_gm0200.SelectedIndex = n
    End Sub

    ''' <summary>
    ''' Header clicks give a negative row or column and are ignored. Pil_Ret is the 1-based column
    ''' of the clicked cell, and Pil_Tab (0, or 3 when Chk_gm0110 is checked) is set before the
    ''' modal frmKuiSun opens.
    ''' </summary>
    Private Sub GridofKuiSun_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofKuiSun.CellDoubleClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Pil_Tab = 0
            If Chk_gm0110.Checked Then
                Pil_Tab = 3
            End If
            Pil_Ret = e.ColumnIndex + 1
            frmKuiSun.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' A single click records the column and refreshes the two dependent grids for it.
    ''' </summary>
    Private Sub GridofKuiHky0_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofKuiHky0.CellClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Include_Pile.Pil_Ret = e.ColumnIndex + 1

            Set_Grid_Hkyo_C_Data(GridofKuiHky1)

            Set_Grid_Hkyo_S_Data(GridofKuiHky2)
        End If
    End Sub
    ''' <summary>
    ''' Opens the same dialog with Pil_Tab 1 for the clicked column.
    ''' </summary>
    Private Sub GridofKuiHky0_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofKuiHky0.CellDoubleClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Include_Pile.Pil_Tab = 1
            Include_Pile.Pil_Ret = e.ColumnIndex + 1
            frmKuiSun.ShowDialog()

        End If
    End Sub
    ''' <summary>
    ''' Opens the same dialog with Pil_Tab 2 for the clicked column.
    ''' </summary>
    Private Sub GridofKuiTob_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofKuiTob.CellDoubleClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Include_Pile.Pil_Tab = 2
            Include_Pile.Pil_Ret = e.ColumnIndex + 1

            frmKuiSun.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Both option buttons share this handler; the dependent controls are enabled and shown only
    ''' while Opt_gm0105 is checked.
    ''' </summary>
    Private Sub Opt_gm0104_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0104.CheckedChanged, Opt_gm0105.CheckedChanged
        Set_Tab_Hkyo_Fsk_Data(Opt_gm0105.Checked)
    End Sub
    Private Sub Set_Tab_Hkyo_Fsk_Data(ByVal B As Boolean)
        Me.Tab_C001.TabPages(1).Enabled = B
        Me.Btn_gm0124.Enabled = B
        Me.Btn_gm0134.Enabled = B
        Me.Gpb_gm0104.Enabled = B
        Me.Gpb_gm0104.Visible = B
    End Sub
    ''' <summary>
    ''' Syurui is 0 for Opt_gm0001 and 1 otherwise, the value Set_KuiCount_Data tests. Pic_gm0000
    ''' shows for Opt_gm0000, and Pic_gm0001 or Pic_gm0002 shows for Opt_gm0001 combined with
    ''' Opt_gm0002 or Opt_gm0003.
    ''' </summary>
    Private Sub Opt_gm0000_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0000.CheckedChanged, Opt_gm0001.CheckedChanged
        If Opt_gm0001.Checked Then Syurui = 0 Else Syurui = 1

        Pic_gm0000.Visible = Opt_gm0000.Checked
        Pic_gm0001.Visible = Opt_gm0001.Checked And Opt_gm0002.Checked
        Pic_gm0002.Visible = Opt_gm0001.Checked And Opt_gm0003.Checked

        Gpb_gm0002.Enabled = Opt_gm0001.Checked
    End Sub

#End Region

#End Region

End Class
