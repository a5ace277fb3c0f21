' Handles pile-layout editing on the main form: the pile spacing grids, the combo boxes that
' choose a stage or pile number, and first/previous/next/last buttons. A spacing typed into a pile
' grid is checked against neighbouring cumulative positions in T_Pos or Y_Pos. The spacing is then
' written back and the following spacing is recomputed, before the layout drawing and any open
' view forms are refreshed. When a selector changes, the grids still show the old entry, so their
' contents go first to the Get_Grid_* routines. The new number is then cut from the combo text,
' Set_Grid_* reloads the grids, and the text is kept in KuH_Mj or Kui_Mj for the next comparison.
' Navigation buttons only move the SelectedIndex of an element of Cmb_HH or Cmb_HT.
Option Strict Off
Option Explicit On

Imports AEC_EXCEL
Imports AEC_GRID
Imports AEC_CALENDER

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "コントロール配列の定義"
    ''' <summary>
    ''' Indexed 0 to 8 by the same stage numbers that Cmb_gmHoH_SelectedIndexChanged assigns;
    ''' Btn_gm0100_Click maps its button names onto these indices.
    ''' </summary>
    Public Cmb_HH() As ComboBox                 'ｺﾝﾎﾞﾎﾞｯｸｽ 杭本数 
    ''' <summary>
    ''' Indexed 0 to 4 by Btn_gm0130_Click, which derives the index from the numeric range of the
    ''' button name.
    ''' </summary>
    Public Cmb_HT() As ComboBox                 'ｺﾝﾎﾞﾎﾞｯｸｽ 杭本数 
    ''' <summary>
    ''' The CellLeave handler recovers this index from the digit after "GridofPile" in the control
    ''' name, so index 0 pairs with T_Pos and T_RealP and index 1 with Y_Pos and Y_RealP.
    ''' </summary>
    Public GridofPile() As AEC_GRID             'グリッド配列（杭データ）０：桁行　１：梁間
    ''' <summary>
    ''' Elements 0 and 1 are drawn into Pic_bm(15 + index) and Pic_gm(15 + index) when selector
    ''' entry 7 or 8 changes.
    ''' </summary>
    Public GridofGPl() As AEC_GRID              'グリッド配列 桁行方向斜め材(行数かぎられている） 
#End Region

    ''' <summary>
    ''' Each grid row holds the distance from the previous pile, while T_Pos and Y_Pos hold
    ''' cumulative positions; an edit moves only pile RealP, and the following spacing is adjusted
    ''' so that the next pile keeps its position.
    ''' </summary>
    Private Sub GridofPile0_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofPile0.CellLeave, GridofPile1.CellLeave

        'フラグ、配列変更
        Dim Grid_ID As Integer

        ' Mid$ from character 11 takes the suffix after the ten-character "GridofPile", giving 0
        ' or 1.
        Grid_ID = Val(Mid$(CType(sender, AEC_GRID).Name, 11))         ' グリッドインデックスを設定 
        ' With no piles in that direction there are no positions to check, so the edit is ignored.
        If Kui_P(Grid_ID) = 0 Then                                    '杭本数に0が設定されている？
            Exit Sub                                                  ' 抜ける。
        End If
        ' While SAVEDATA_Pil is set, leaving a cell neither validates nor moves anything.
        If SAVEDATA_Pil = True Then
            Exit Sub
        End If

        If Grid_ID = 0 Then
            ' EditedFormattedValue gives the text still being edited, before it is committed to
            ' Value.
            Moji = Val(GridofPile(Grid_ID).Item(0, T_RealP - 1).EditedFormattedValue)
            ' The middle test reduces to a negative value; the last rejects a spacing that would
            ' carry pile T_RealP past pile T_RealP + 1. Example: T_Pos(0)=0, T_Pos(2)=10 and
            ' T_RealP=1 accept 0 to 10.
            If Val(Moji) < 0 Or T_Pos(T_RealP - 1) > T_Pos(T_RealP - 1) + Val(Moji) Or T_Pos(T_RealP + 1) < T_Pos(T_RealP - 1) + Val(Moji) Then
                ' The lower bound always works out to 0 and the upper bound is the span between
                ' the two neighbours, so the example above reports 0～10.
                Moji = T_Pos(T_RealP - 1) - T_Pos(T_RealP - 1) & "～" & T_Pos(T_RealP + 1) - T_Pos(T_RealP - 1) & "の範囲で入力して下さい"
                Call MsgBox(Moji)
                ' Err_Flg marks the grid as holding a rejected entry, and focus goes back to the
                ' grid for re-entry.
                GridofPile(Grid_ID).Err_Flg = True
                GridofPile(Grid_ID).Focus()
                Exit Sub
            End If
            ' The first pile may sit at distance 0 but must not land on the next pile; the last
            ' pile (T_RealP = Kui_P(0)) may reach the next position but must not have distance 0;
            ' any other pile must avoid both neighbours.
            If T_RealP = 1 Then
                If T_Pos(T_RealP + 1) = T_Pos(T_RealP - 1) + Val(Moji) Then
                    Jufuku(0) = 1
                End If
            ElseIf T_RealP = Kui_P(0) Then
                If T_Pos(T_RealP - 1) = T_Pos(T_RealP - 1) + Val(Moji) Then
                    Jufuku(0) = 1
                End If
            ElseIf T_Pos(T_RealP - 1) = T_Pos(T_RealP - 1) + Val(Moji) Or T_Pos(T_RealP + 1) = T_Pos(T_RealP - 1) + Val(Moji) Then
                Jufuku(0) = 1
            End If
            If Jufuku(0) = 1 Then
                Moji = "同じ位置に配置することはできません"
                Call MsgBox(Moji)
                GridofPile(Grid_ID).Err_Flg = True
                GridofPile(Grid_ID).Focus()
                ' The flag is cleared after reporting, so the next edit starts without a
                ' duplicate.
                Jufuku(0) = 0
                Exit Sub

            End If
            ' The accepted spacing is written back with three decimals, e.g. 4 becomes 4.000.
            GridofPile(Grid_ID).Item(0, T_RealP - 1).Value = Format(Val(Moji), "#0.000")
            ' Continuing the example, entering 4 gives T_Pos(1)=4, and the next row becomes 10 - 4
            ' = 6.000, so the pile after keeps position 10.
            T_Pos(T_RealP) = T_Pos(T_RealP - 1) + Val(Moji)
            ' Row T_RealP exists only while T_RealP is below RowCount; for the last row no
            ' following spacing is rewritten.
            If T_RealP < GridofPile(Grid_ID).RowCount Then
                GridofPile(Grid_ID).Item(0, T_RealP).Value = Format(T_Pos(T_RealP + 1) - T_Pos(T_RealP), "#0.000")
            End If
        Else
            ' The beam-direction grid follows the same steps with Y_Pos and Y_RealP, but a
            ' rejected value leaves focus where it is.
            Moji = Val(GridofPile(Grid_ID).Item(0, Y_RealP - 1).EditedFormattedValue)

            If Val(Moji) < 0 Or Y_Pos(Y_RealP - 1) > Y_Pos(Y_RealP - 1) + Val(Moji) Or Y_Pos(Y_RealP + 1) < Y_Pos(Y_RealP - 1) + Val(Moji) Then
                Moji = Y_Pos(Y_RealP - 1) - Y_Pos(Y_RealP - 1) & "～" & Y_Pos(Y_RealP + 1) - Y_Pos(Y_RealP - 1) & "の範囲で入力して下さい"
                Call MsgBox(Moji)
                GridofPile(Grid_ID).Err_Flg = True
                Exit Sub
            End If
            ' A coincident position is only recorded in Jufuku(1), and only when neither flag is
            ' already set; the value is still written back below.
            If Jufuku(0) = 0 And Jufuku(1) = 0 Then
                If Y_Pos(Y_RealP - 1) = Y_Pos(Y_RealP - 1) + Val(Moji) Or Y_Pos(Y_RealP + 1) = Y_Pos(Y_RealP - 1) + Val(Moji) Then
                    Jufuku(1) = 1
                End If
            End If
            GridofPile(Grid_ID).Item(0, Y_RealP - 1).Value = Format(Val(Moji), "#0.000")
            ' Y_Pos is updated exactly as T_Pos above, so the following beam-direction pile keeps
            ' its position.
            Y_Pos(Y_RealP) = Y_Pos(Y_RealP - 1) + Val(Moji)
            If Y_RealP < GridofPile(Grid_ID).RowCount Then
                GridofPile(Grid_ID).Item(0, Y_RealP).Value = Format(Y_Pos(Y_RealP + 1) - Y_Pos(Y_RealP), "#0.000")
            End If
        End If

        ' Redraws the pile-position picture in slot 0 from the arrays just updated, so it has to
        ' stay after the position writes above.
        Call DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, _
                       Opt_gm0002.Checked, 1, 1, 33, 7)
        ' The pile-position view is refreshed only when its menu item is checked and a tab is
        ' selected (Sel_TabC_Index not negative).
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            frmBKDsp_Show()
        End If
        If MenuItem_Dsp_Moshiki.Checked = True Then
            frmMSK_Show()
        End If
        '杭間が変わったら条件表示変更
        Call Set_Knt_Pos(1)

    End Sub


    ''' <summary>
    ''' Entering either combo redraws picture slot 1 with that combo's index, passing -1 for the
    ''' other combo's argument.
    ''' </summary>
    Private Sub Cmb_gm0001_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0001.Enter, _
                                                                                              Cmb_gm0002.Enter
        Dim ID As Integer
        Dim obj As ComboBox

        obj = CType(sender, ComboBox)
        ' Mid$ from character 7 of "Cmb_gm0001" or "Cmb_gm0002" reads "0001" or "0002", so ID is 1
        ' or 2.
        ID = Val(Mid$(obj.Name, 7))
        If ID = 1 Then
            Call DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), obj.SelectedIndex, -1)
        Else
            Call DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), -1, obj.SelectedIndex)
        End If

    End Sub

    ''' <summary>
    ''' Same redraw as on Enter, so the picture follows each new selection as well as each focus
    ''' change.
    ''' </summary>
    Private Sub Cmb_gm0001_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0001.SelectedIndexChanged, Cmb_gm0002.SelectedIndexChanged
        Dim ID As Integer
        Dim obj As ComboBox

        obj = CType(sender, ComboBox)
        ID = Val(Mid$(obj.Name, 7))
        If ID = 1 Then
            Call DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), obj.SelectedIndex, -1)
        Else
            Call DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), -1, obj.SelectedIndex)
        End If
    End Sub

    '柱頭用　杭本数・杭形状 コンボボックス変更時処理
    Private Sub Cmb_gmHoH_SelectedIndexChanged(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Cmb_gm0400.SelectedIndexChanged, _
                                                         Cmb_gm0100.SelectedIndexChanged, _
                                                         Cmb_gm0101.SelectedIndexChanged, _
                                                         Cmb_gm0700.SelectedIndexChanged, _
                                                         Cmb_gm0701.SelectedIndexChanged, _
                                                         Cmb_gm0541.SelectedIndexChanged, _
                                                         Cmb_gm0544.SelectedIndexChanged, _
                                                         Cmb_gm0102.SelectedIndexChanged, _
                                                         Cmb_gm0104.SelectedIndexChanged

        ' Order matters: the grids still show the old entry and are handed to Get_Grid_* first;
        ' only then is KuHNum(ID) replaced and the grids reloaded by Set_Grid_*.
        Dim obj As ComboBox         ' 対象コントロールへのポインタ
        Dim ID As Integer
        Dim i As Integer

        obj = CType(sender, System.Windows.Forms.ComboBox)
        ' Each combo maps to a stage ID from 0 to 8 that indexes KuH_Mj, KuHNum and kuiNum; these
        ' are the same numbers Btn_gm0100_Click uses to index Cmb_HH.
        Select Case obj.Name
            Case "Cmb_gm0100"
                ID = 0
            Case "Cmb_gm0101"
                ID = 1
            Case "Cmb_gm0102"
                ID = 2
            Case "Cmb_gm0400"
                ID = 3
            Case "Cmb_gm0700"
                ID = 4
            Case "Cmb_gm0701"
                ID = 5
            Case "Cmb_gm0104"
                ID = 6
            Case "Cmb_gm0541"
                ID = 7
            Case "Cmb_gm0544"
                ID = 8
        End Select
        ' Moji is not local; here it carries the new combo text until its number is cut out below.
        Moji = obj.Text
        '文字が無いor抜けていないなら
        If Moji = KuH_Mj(ID) Or KuH_Mj(ID) = "" Or KuHNum(ID) < 1 Then GoTo Change_KuiNum
        '最後の抜いた段より前の杭情報の変更なら
        If Kui_P(0) < KuHNum(ID) Then GoTo Change_KuiNum

        ' Reached only when the text changed, an earlier text exists, and the stored number is at
        ' least 1 and not beyond Kui_P(0); entries 0, 1, 5 and 6 hand nothing over here.
        Select Case ID
            Case 0, 1
            Case 2   '生桁　斜め杭　ふさぎ板
                For i = 0 To 1
                    ' Both ふさぎ板 grids, indices 0 and 1, are handed over with the old KuHNum and
                    ' the current kuiNum.
                    Get_Grid_Fsk_Data(GridofFsk(i), i, KuHNum(ID), kuiNum(ID))
                Next
            Case 3  '雄どうす
                Get_Grid_Doso_Data(GridofDoso)
            Case 4          '杭請
                Get_Grid_KuiSeko_Data(GridofKuiSeko)
            Case 7          '杭形状 桁行
                Get_Grid_GPow_Pil_Data(GridofGPl(0), 0, GKNm(0))
            Case 8          '杭形状 梁間
                Get_Grid_GPow_Pil_Data(GridofGPl(1), 1, GKNm(1))
        End Select
Change_KuiNum:
        ' The else branch is taken only when KuHNum(ID) is below 1 and Kui_P(0) is below it as
        ' well; in every other case the number is read from the text.
        If Kui_P(0) >= KuHNum(ID) Or KuHNum(ID) >= 1 Then
            ' Characters 9 to 12 of the item text hold the number; e.g. if they read "  12", Trim
            ' and Val give 12, and text shorter than 9 characters gives 0.
            Moji = Mid$(Moji, 9, 4)
            Moji = Trim$(Moji)
            KuHNum(ID) = Val(Moji)
        Else
            KuHNum(ID) = 1
        End If
        ' Reloads the grids for the new number; for entries 2, 3, 7 and 8 a negative number exits
        ' without storing the text or refreshing the view forms.
        Select Case ID
            Case 0      '杭形状桁行杭間
                Set_Grid_KuiSun_Data(GridofKuiSun)
            Case 1      '杭形状梁間杭間
                Set_Grid_KuiHky_Data(GridofKuiHky0)
            Case 2   '生桁　斜め杭　ふさぎ板
                '上でエラー時処理実施済
                If kuiNum(ID) < 0 Then GoTo Exit_KuH_Chg
                For i = 0 To 1
                    Set_Grid_Fsk_Data(GridofFsk(i), i, KuHNum(ID), kuiNum(ID))
                Next
            Case 3  '雄どうす
                If kuiNum(ID) < 0 Then GoTo Exit_KuH_Chg
                Set_Grid_Doso_Data(GridofDoso)
            Case 4          '杭請
                Set_Grid_KuiSeko_Data(GridofKuiSeko)
            Case 5          '杭頭付
                Set_Grid_KuiTob_Data(GridofKuiTob)
            Case 7          '杭形状 桁行
                If kuiNum(ID) < 0 Then GoTo Exit_KuH_Chg
                If KuHNum(ID) < 0 Then GoTo Exit_KuH_Chg
                i = 0
                Set_Grid_GPow_Pil_Data(GridofGPl(i), i, GKNm(i))
                ' Entry 7 draws grid 0 into picture slot 15, and entry 8 draws grid 1 into slot
                ' 16.
                Draw_Kui_TKj(Pic_bm(15 + i), Pic_gm(15 + i), GridofGPl(i), ID)
            Case 8          '杭形状 梁間
                If kuiNum(ID) < 0 Then GoTo Exit_KuH_Chg
                If KuHNum(ID) < 0 Then GoTo Exit_KuH_Chg
                i = 1
                Set_Grid_GPow_Pil_Data(GridofGPl(i), i, GKNm(i))
                Draw_Kui_TKj(Pic_bm(15 + i), Pic_gm(15 + i), GridofGPl(i), ID)

        End Select
        '１本コンボボックスを保持
        KuH_Mj(ID) = obj.Text
        ' Both view forms are shown when their menu items are checked, but they reload their data
        ' only while sw_KntPos is non-zero.
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            Call frmBKDsp.Show()
            If sw_KntPos <> 0 Then
                Call frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
            End If
        End If
        If MenuItem_Dsp_Moshiki.Checked = True Then
            Call frmMSK_Show()
            If sw_KntPos <> 0 Then
                Call frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index)
            End If
        End If
' Early exits jump here, skipping both the stored text and the view refresh, so the next change
' compares against the older text.
Exit_KuH_Chg:
        Exit Sub

    End Sub
    '杭番号　コンボボックス変更時処理
    Private Sub Cmb_gmHoT_SelectedIndexChanged(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Cmb_gm0103.SelectedIndexChanged, _
                                                         Cmb_gm0401.SelectedIndexChanged, _
                                                         Cmb_gm0542.SelectedIndexChanged, _
                                                         Cmb_gm0545.SelectedIndexChanged, _
                                                         Cmb_gm0105.SelectedIndexChanged

        ' Mirrors the stage handler above for pile-number combos, using Kui_Mj, kuiNum and
        ' Kui_P(1) in place of KuH_Mj, KuHNum and Kui_P(0).
        Dim obj As ComboBox         ' 対象コントロールへのポインタ
        Dim ID As Integer
        Dim i As Integer

        obj = CType(sender, System.Windows.Forms.ComboBox)
        ' Only four names have a case; any other sender keeps ID at its default value of 0.
        Select Case obj.Name
            Case "Cmb_gm0103"
                ID = 2
            Case "Cmb_gm0401"
                ID = 3
            Case "Cmb_gm0542"
                ID = 7
            Case "Cmb_gm0545"
                ID = 8
        End Select
        Moji = obj.Text
        '文字が無いor抜けていないなら
        If Moji = Kui_Mj(ID) Or Kui_Mj(ID) = "" Or kuiNum(ID) < 1 Then GoTo Change_KuiNum
        '最後の抜いた段より前の杭情報の変更なら
        If Kui_P(1) < kuiNum(ID) Then GoTo Change_KuiNum
        ' Entries 7 and 8 hand over grid 0 or 1 with the GKNm value of the same index; no case
        ' hands over data for entry 0 or 1.
        Select Case ID
            Case 0, 1
            Case 2   '生桁　斜め杭　ふさぎ板
                For i = 0 To 1
                    Get_Grid_Fsk_Data(GridofFsk(i), i, KuHNum(ID), kuiNum(ID))
                Next
                '雄どうす　桁行杭
            Case 3
                Get_Grid_Doso_Data(GridofDoso)
            Case 7          '杭形状 桁行
                i = 0
                Get_Grid_GPow_Pil_Data(GridofGPl(i), i, GKNm(i))
            Case 8          '杭形状 梁間 
                i = 1
                Get_Grid_GPow_Pil_Data(GridofGPl(i), i, GKNm(i))
        End Select
Change_KuiNum:
        ' As in the stage handler, the number is cut from characters 9 to 12 unless kuiNum(ID) is
        ' below 1 and Kui_P(1) is below it too, in which case it becomes 1.
        If Kui_P(1) >= kuiNum(ID) Or kuiNum(ID) >= 1 Then
            Moji = Mid$(Moji, 9, 4)
            Moji = Trim$(Moji)
            ' As in the sibling handler, Val turns empty or non-numeric cut text into 0.
            kuiNum(ID) = Val(Moji)
        Else
            kuiNum(ID) = 1
        End If
        ' Entry 2 rewrites both ふさぎ板 grids with the new kuiNum; entries 2 and 3 exit early when
        ' KuHNum(ID) is negative.
        Select Case ID
            Case 0      '杭形状桁行杭番号
                Set_Grid_KuiSun_Data(GridofKuiSun)
            Case 1      '杭形状梁間杭番号
                Set_Grid_KuiHky_Data(GridofKuiHky0)
            Case 2   '生桁　斜め杭　ふさぎ板
                '上でエラー時 終了済
                If KuHNum(ID) < 0 Then GoTo Exit_KuT_Chg
                For i = 0 To 1
                    Set_Grid_Fsk_Data(GridofFsk(i), i, KuHNum(ID), kuiNum(ID))
                Next
            Case 3  '雄どうす　桁行杭番号
                If KuHNum(ID) < 0 Then GoTo Exit_KuT_Chg
                Set_Grid_Doso_Data(GridofDoso)
                '杭形状 桁行
            Case 7
                i = 0
                Set_Grid_GPow_Pil_Data(GridofGPl(i), i, GKNm(i))
                Draw_Kui_TKj(Pic_bm(15 + i), Pic_gm(15 + i), GridofGPl(i), ID)
                '杭形状 梁間
            Case 8
                i = 1
                Set_Grid_GPow_Pil_Data(GridofGPl(i), i, GKNm(i))
                Draw_Kui_TKj(Pic_bm(15 + i), Pic_gm(15 + i), GridofGPl(i), ID)
        End Select
        '１本コンボボックスを保持
        Kui_Mj(ID) = obj.Text
        ' Same conditional view refresh as in the stage handler, run only after Kui_Mj(ID) has
        ' been stored.
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            Call frmBKDsp.Show()
            If sw_KntPos <> 0 Then
                Call frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
            End If
        End If
        If MenuItem_Dsp_Moshiki.Checked = True Then
            Call frmMSK_Show()
            If sw_KntPos <> 0 Then
                Call frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index)
            End If
        End If
' Early exits land here with Kui_Mj(ID) unchanged.
Exit_KuT_Chg:
        Exit Sub

    End Sub

    '先頭と最後に移動　ボタン押下時処理
    Private Sub Btn_gm0100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0403.Click, _
                                                                Btn_gm0402.Click, _
                                                                Btn_gm0401.Click, _
                                                                Btn_gm0400.Click, _
                                                                Btn_gm0103.Click, _
                                                                Btn_gm0102.Click, _
                                                                Btn_gm0101.Click, _
                                                                Btn_gm0100.Click, _
                                                                Btn_gm0113.Click, _
                                                                Btn_gm0112.Click, _
                                                                Btn_gm0111.Click, _
                                                                Btn_gm0110.Click, _
                                                                Btn_gm0703.Click, _
                                                                Btn_gm0702.Click, _
                                                                Btn_gm0701.Click, _
                                                                Btn_gm0700.Click, _
                                                                Btn_gm0713.Click, _
                                                                Btn_gm0712.Click, _
                                                                Btn_gm0711.Click, _
                                                                Btn_gm0710.Click, _
                                                                Btn_gm0553.Click, _
                                                                Btn_gm0552.Click, _
                                                                Btn_gm0551.Click, _
                                                                Btn_gm0550.Click, _
                                                                Btn_gm0563.Click, _
                                                                Btn_gm0562.Click, _
                                                                Btn_gm0561.Click, _
                                                                Btn_gm0560.Click, _
                                                                Btn_gm0120.Click, _
                                                                Btn_gm0121.Click, _
                                                                Btn_gm0122.Click, _
                                                                Btn_gm0123.Click, _
                                                                Btn_gm0140.Click, _
                                                                Btn_gm0141.Click, _
                                                                Btn_gm0142.Click, _
                                                                Btn_gm0143.Click

        ' Each button name ends in a two-digit stage code and a position digit; e.g. Btn_gm0102
        ' gives code 10 and position 2, so Cmb_HH(0) moves one item forward.
        Dim obj As System.Windows.Forms.Button         ' 対象コントロールへのポインタ
        Dim i As Integer
        Dim j As Integer

        obj = CType(sender, System.Windows.Forms.Button)
        ' Mid$ from character 8 for two characters reads the two digits after "Btn_gm0".
        i = Val(Mid$(obj.Name, 8, 2))       '何段目を表すコントロールか
        j = Val(Mid$(obj.Name, 10, 1))        '何番目のボタンか
        '何段目か
        If i = 10 Then
            i = 0
        ElseIf i = 11 Then
            i = 1
        ElseIf i = 12 Then
            i = 2
        ElseIf i = 14 Then
            i = 6
        ElseIf i = 40 Then
            i = 3
        ElseIf i = 70 Then
            i = 4
        ElseIf i = 71 Then
            i = 5
        ElseIf i = 55 Then
            i = 7
        ElseIf i = 56 Then
            i = 8
        End If
        '今、どれを選択しているか
        Dim x As Integer = Cmb_HH(i).SelectedIndex
        ' Positions 0 to 3 are first, previous, next and last, with previous and next clamped to
        ' the list; with an empty list, positions 0 and 1 end at 0, while 2 and 3 end at -1.
        Select Case j   '何番目のボタンか
            Case 0      '先頭へ
                x = 0
            Case 1      '一つ前へ
                x = x - 1
                If x < 0 Then x = 0     '先頭の場合
            Case 2      '一つ後へ
                x = x + 1
                If x >= Cmb_HH(i).Items.Count Then x = Cmb_HH(i).Items.Count - 1  '最後の場合
            Case 3      '最後へ
                x = Cmb_HH(i).Items.Count - 1
        End Select
        '選択したコンボボックスの項目を更新
        Cmb_HH(i).SelectedIndex = x
    End Sub
    '先頭と最後に移動　ボタン押下時処理
    Private Sub Btn_gm0130_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0413.Click, _
                                                                Btn_gm0412.Click, _
                                                                Btn_gm0411.Click, _
                                                                Btn_gm0410.Click, _
                                                                Btn_gm0558.Click, _
                                                                Btn_gm0557.Click, _
                                                                Btn_gm0556.Click, _
                                                                Btn_gm0555.Click, _
                                                                Btn_gm0568.Click, _
                                                                Btn_gm0567.Click, _
                                                                Btn_gm0566.Click, _
                                                                Btn_gm0565.Click, _
                                                                Btn_gm0133.Click, _
                                                                Btn_gm0132.Click, _
                                                                Btn_gm0131.Click, _
                                                                Btn_gm0130.Click, _
                                                                Btn_gm0153.Click, _
                                                                Btn_gm0152.Click, _
                                                                Btn_gm0151.Click, _
                                                                Btn_gm0150.Click

        ' The last four digits of the name select both the combo and the position; e.g. Btn_gm0413
        ' reads 413, which falls below 500, so Cmb_HT(1) moves to its last item.
        Dim obj As System.Windows.Forms.Button         ' 対象コントロールへのポインタ
        Dim i As Integer
        Dim j As Integer

        obj = CType(sender, System.Windows.Forms.Button)
        i = Val(Mid$(obj.Name, 7))        '何段目を表すコントロールか
        ' Ranges: 130 to 133 select Cmb_HT(0), 150 to 153 select 2, 410 to 413 select 1, 555 to
        ' 558 select 3, and 565 to 568 select 4; subtracting the base leaves a position from 0 to
        ' 3.
        If i < 140 Then
            j = 0
            i = i - 130
        ElseIf i < 160 Then
            j = 2
            i = i - 150
        ElseIf i < 500 Then
            j = 1
            i = i - 410
        ElseIf i < 560 Then
            j = 3
            i = i - 555
        Else
            j = 4
            i = i - 565
        End If
        '今、どれを選択しているか
        Dim x As Integer = Cmb_HT(j).SelectedIndex
        ' Same clamping as in Btn_gm0100_Click: previous stops at the first item and next at the
        ' last.
        Select Case i   '何番目のボタンか
            Case 0      '先頭へ
                x = 0
            Case 1      '一つ前へ
                x = x - 1
                If x < 0 Then x = 0     '先頭の場合
            Case 2      '一つ後へ
                x = x + 1
                If x >= Cmb_HT(j).Items.Count Then x = Cmb_HT(j).Items.Count - 1  '最後の場合
            Case 3      '最後へ
                x = Cmb_HT(j).Items.Count - 1
        End Select
        '選択したコンボボックスの項目を更新
        Cmb_HT(j).SelectedIndex = x
    End Sub

End Class
