' Event handlers of the main form that read and edit load data and structure settings, redraw the
' preview pictures and move load data between load cases and piles. Most handlers work out a side,
' group, column or action from characters in the sender control's name. They share the Pile array,
' the per-side case index GKNm and the SAVE_DTG_Pil flags. Grid contents must be read back into
' Pile with Get_Grid_GPow_Pil_Data before the current case index changes or before a copy, or grid
' edits are lost. Set_Cal_Chinka moves every stored elevation by one amount and then refreshes the
' tab.
Option Strict Off
Option Explicit On
Imports System.Math
Imports System.Runtime.InteropServices
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " 外力データ処理 119"
    '------------------------------------------------------------------------------------
    ' 手動クリックによる更新  
    '------------------------------------------------------------------------------------
    Private Sub Txt_gm0RC_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_gm0231.Enter, Txt_gm0230.Enter, Txt_gm0233.Enter, Txt_gm0232.Enter, Txt_gm0235.Enter, Txt_gm0234.Enter, Txt_gm0237.Enter, Txt_gm0236.Enter, Txt_gm0239.Enter, Txt_gm0241.Enter, Txt_gm0238.Enter, Txt_gm0240.Enter
        ' Handles entry into any of the twelve boxes Txt_gm0230 to Txt_gm0241. The box name alone
        ' decides which of four diagrams to redraw and which column to mark. The redraw uses the
        ' matching grid, Rng entry and Chk_gm20 state.
        Dim Xr, Xc As Integer
        Dim Rng As Integer() = New Integer(3) {2, 0, 3, 1}
        Dim WK As TextBox
        WK = CType(eventSender, TextBox)
        ' Name characters 9 and 10, minus 37, give Xr. Only boxes 0238 to 0241 give a positive
        ' value (1 to 4); boxes 0230 to 0237 give -7 to 0. Digit 10 alone gives Xc and Hok_No: for
        ' Txt_gm0235, Xc = 5 Mod 2 + 1 = 2 and Hok_No = Int(5 / 2) = 2.
        Xr = Val(Mid(WK.Name, 9, 2)) - 37
        Xc = (Val(Mid(WK.Name, 10, 1)) Mod 2) + 1
        Dim Hok_No As Integer = Int(Val(Mid(WK.Name, 10, 1)) / 2)

        ' Boxes 0238 to 0241 are column 3 of groups 0 to 3. For example, Txt_gm0240 gives Xr = 3,
        ' so Xc = 3 and Hok_No = 2.
        If Xr > 0 Then
            Xc = 3
            Hok_No = Xr - 1
        End If
        ' Picture slots are offset by 2 from the group number, and Rng reorders the groups. Group
        ' 2 therefore draws on Pic_bm(4) with Rng value 3.
        Draw_BK.DrawHari_KeijoData(Pic_bm(Hok_No + 2), Pic_gm(Hok_No + 2), GridofRCJBK_Sn(Hok_No), Rng(Hok_No), Xc, CInt(Chk_gm20(Hok_No).Checked))
    End Sub
    ''' <summary>
    ''' Leaving any of these four boxes copies its text into column 0 of all four Txt_gmRC rows, so
    ''' all four groups carry the value entered last.
    ''' </summary>
    Private Sub Txt_gm0230_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_gm0230.Leave, Txt_gm0232.Leave, Txt_gm0234.Leave, Txt_gm0236.Leave
        Dim WK As TextBox
        Dim i As Integer
        WK = CType(eventSender, TextBox)
        For i = 0 To 3
            Txt_gmRC(i, 0).Text = WK.Text
        Next
    End Sub
    ''' <summary>
    ''' Same as the handler above, but for column 1 of the four Txt_gmRC rows.
    ''' </summary>
    Private Sub Txt_gm0231_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Txt_gm0231.Leave, Txt_gm0233.Leave, Txt_gm0235.Leave, Txt_gm0237.Leave
        Dim WK As TextBox
        Dim i As Integer
        WK = CType(eventSender, TextBox)
        For i = 0 To 3
            Txt_gmRC(i, 1).Text = WK.Text
        Next
    End Sub
    Private Sub Opt_gmKKTN_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Opt_gm0708.CheckedChanged, Opt_gm0707.CheckedChanged
        ' Both option buttons are handled, so the group box follows whichever button the user
        ' clicks.
        Gpb_gm0705.Enabled = Opt_gm0708.Checked


    End Sub

#End Region

#Region " 構造条件設定データ処理  120"
    Private Sub Cmb_gm0010_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmb_gm0012.SelectedIndexChanged, Cmb_gm0010.SelectedIndexChanged, Cmb_gm0011.SelectedIndexChanged, Cmb_gm0013.SelectedIndexChanged
        ' Redraws the pile-position layout on picture 0 from the four combos and the check and
        ' option states. The separate position window is refreshed only when its menu item is
        ' ticked and a tab selection exists (index 0 or more).
        Draw_BK.DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33, 7)
        If MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0 Then
            frmBKDsp_Show()
        End If
    End Sub
#End Region

#Region "市販金具追加    マトリクス上では構造　121"
    Private Sub MenuItem_Chinka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Chinka.Click
        frmChinka.ShowDialog()
    End Sub
#End Region

#Region "仮想マーカー付近に定着筋表示    マトリクス上では前に追加  122"
    ''' <summary>
    ''' Subtracts ckr from the four Kihon levels and from every pile elevation. For example, ckr =
    ''' 0.5 turns a Jobu_Up of 3.0 into 2.5, and a negative ckr raises everything. Each call
    ''' subtracts again, so the effect adds up over calls. ChkPirData runs before any value is
    ''' changed.
    ''' </summary>
    Public Sub Set_Cal_Chinka(ByVal ckr As Double)
        Dim i, Ip, j, Jp As Integer
        ChkPirData()

        Blgdata.Kihon.Jobu_Up = Blgdata.Kihon.Jobu_Up - ckr
        Blgdata.Kihon.Jobu_Dw = Blgdata.Kihon.Jobu_Dw - ckr
        Blgdata.Kihon.F_Suishin = Blgdata.Kihon.F_Suishin - ckr
        Blgdata.Kihon.B_Suishin = Blgdata.Kihon.B_Suishin - ckr
        ' Both pile counts must be positive, or only the four Kihon levels above are shifted.
        ' Piles are indexed from 1 in both directions.
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then
            For Ip = 1 To Kui_P(0)
                For Jp = 1 To Kui_P(1)
                    'jtn
                    For j = 0 To Pile(Ip).KRow(Jp).Kui.Jtn_N - 1
                        Pile(Ip).KRow(Jp).Kui.JtnHyoko(j) -= ckr
                    Next
                    ' The Tgt and Hky elevation lists are shifted only when their switch is
                    ' nonzero. With the switch at 0 those arrays keep their stored values.
                    If Pile(Ip).KRow(Jp).Kui.Tgtsw <> 0 Then
                        For j = 0 To Pile(Ip).KRow(Jp).Kui.Tgt_N - 1
                            Pile(Ip).KRow(Jp).Kui.Tgt_Hyok(j) -= ckr
                        Next
                    End If
                    If Pile(Ip).KRow(Jp).Hky.sw_Hokyo <> 0 Then
                        For j = 0 To 1
                            Pile(Ip).KRow(Jp).Hky.Hyoko(j) -= ckr
                        Next
                    End If
                    'FSk
                    For j = 0 To 1
                        For i = 0 To Pile(Ip).KRow(Jp).Fsk(j).Np - 1
                            ' Only points whose LvSW is 0 are shifted; points with any other
                            ' switch value keep their stored value.
                            If Pile(Ip).KRow(Jp).Fsk(j).LvSW(i) = 0 Then
                                Pile(Ip).KRow(Jp).Fsk(j).LvHe(i) -= ckr
                            End If
                        Next
                    Next
                    'Dsk
                    For i = 1 To Pile(Ip).KRow(Jp).Doso.Np
                        Pile(Ip).KRow(Jp).Doso.Hyoko(i) -= ckr
                    Next
                    'GHT
                    For i = 0 To 10
                        For j = 0 To Pile(Ip).KRow(Jp).GHT.GK(i).np - 1
                            If Pile(Ip).KRow(Jp).GHT.GK(i).si(j) = 0 Then
                                Pile(Ip).KRow(Jp).GHT.GK(i).xi(j) -= ckr
                            End If
                            If Pile(Ip).KRow(Jp).GHT.GK(i).sj(j) = 0 Then
                                Pile(Ip).KRow(Jp).GHT.GK(i).xj(j) -= ckr
                            End If
                        Next
                        'GHH
                        For j = 0 To Pile(Ip).KRow(Jp).GHH.GK(i).np - 1
                            If Pile(Ip).KRow(Jp).GHH.GK(i).si(j) = 0 Then
                                Pile(Ip).KRow(Jp).GHH.GK(i).xi(j) -= ckr
                            End If
                            If Pile(Ip).KRow(Jp).GHH.GK(i).sj(j) = 0 Then
                                Pile(Ip).KRow(Jp).GHH.GK(i).xj(j) -= ckr
                            End If
                        Next
                    Next
                Next
            Next
        End If
        ' The tab is refreshed even when ckr is 0. The Dirty and CAL flags are set to -1 only for
        ' a nonzero shift.
        SetTabData(SelPtnB)
        If ckr <> 0 Then
            FState.Dirty = -1
            FState.CAL = -1
        End If
    End Sub

#End Region

#Region " 外力計算設定（格子、草地）データ処理   マトリクス上では前に追加 155"
    Private Sub Opt_gm0739_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Opt_gm0739.CheckedChanged, Opt_gm0740.CheckedChanged
        ' The panel is enabled only while Opt_gm0740 is chosen. Both buttons are handled, so a
        ' click on either one updates it.
        Pnl_gm0703.Enabled = Opt_gm0740.Checked
    End Sub
    Private Sub Opt_gm0746_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Opt_gm0746.CheckedChanged, Opt_gm0747.CheckedChanged
        ' The panel is enabled only while Opt_gm0746 is chosen.
        Pnl_gm0705.Enabled = Opt_gm0746.Checked
    End Sub
    Private Sub Opt_gm0209_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Opt_gm0210.CheckedChanged, Opt_gm0209.CheckedChanged

    End Sub
    Private Sub Opt_gm0727_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Opt_gm0728.CheckedChanged, Opt_gm0727.CheckedChanged
        ' Rebuilds the pile construction grid from the stored methods each time either option
        ' changes, passing whether Opt_gm0727 is chosen.
        Set_Grid_KuiSeko(GridofKuiSeko, Blgdata.Cal.SekoHoHo, Blgdata.Cal.NakaHoHo, Opt_gm0727.Checked)

    End Sub
    Private Sub Cmb_gm0540_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmb_gm0540.SelectedIndexChanged, Cmb_gm0543.SelectedIndexChanged
        Dim WK As ComboBox
        WK = CType(eventSender, ComboBox)
        Dim JP As Integer
        ' JP selects the side: 0 for Cmb_gm0540 and 1 for any other sender. It indexes GridofGPl,
        ' SAVE_DTG_Pil, GKNm and picture slot 15 + JP.
        If WK.Name = "Cmb_gm0540" Then
            JP = 0
        Else
            JP = 1
        End If
        ' The whole update is skipped while CbGSW is nonzero.
        If CbGSW = 0 Then
            ' The grid is read back into the case still held in GKNm(JP) before that index is
            ' replaced. Reading it after the mapping below would store the edits under the newly
            ' chosen case. A True flag skips this read once and is then cleared.
            If SAVE_DTG_Pil(JP) = False Then
                Get_Grid_GPow_Pil_Data(GridofGPl(JP), JP, GKNm(JP))
            End If
            SAVE_DTG_Pil(JP) = False

            ' Maps the combo text to a load-case index from 0 to 10. Old and new label wording,
            ' and the sea/land and left/right directions, share one index: "地震時(左→右)" and
            ' "レベル1地震動(海→陸)" both give 1. Text that matches no label leaves GKNm unchanged, so the
            ' same case is reloaded.
            If WK.Text = "永続状態" Or WK.Text = "常時" Then
                GKNm(JP) = 0
            ElseIf WK.Text = "レベル1地震動(海→陸)" Or WK.Text = "地震時(海→陸)" _
            Or WK.Text = "レベル1地震動(左→右)" Or WK.Text = "地震時(左→右)" Then
                GKNm(JP) = 1
            ElseIf WK.Text = "レベル1地震動(陸→海)" Or WK.Text = "地震時(陸→海)" _
            Or WK.Text = "レベル1地震動(右→左)" Or WK.Text = "地震時(右→左)" Then
                GKNm(JP) = 2
            ElseIf WK.Text = "クレーン設置時(海→陸)" Or WK.Text = "クレーン設置時(左→右)" Then
                GKNm(JP) = 3
            ElseIf WK.Text = "クレーン設置時(陸→海)" Or WK.Text = "クレーン設置時(右→左)" Then
                GKNm(JP) = 4
            ElseIf WK.Text = "クレーン設置時(レベル1地震動)(海→陸)" Or WK.Text = "クレーン設置時(地震時)(海→陸)" _
            Or WK.Text = "クレーン設置時(レベル1地震動)(左→右)" Or WK.Text = "クレーン設置時(地震時)(左→右)" Then
                GKNm(JP) = 5
            ElseIf WK.Text = "クレーン設置時(レベル1地震動)(陸→海)" Or WK.Text = "クレーン設置時(地震時)(陸→海)" _
            Or WK.Text = "クレーン設置時(レベル1地震動)(右→左)" Or WK.Text = "クレーン設置時(地震時)(右→左)" Then
                GKNm(JP) = 6
            ElseIf WK.Text = "牽引時" Then
                GKNm(JP) = 7
            ElseIf WK.Text = "接岸時" Then
                GKNm(JP) = 8
            ElseIf WK.Text = "暴風時(海→陸)" Or WK.Text = "暴風時(左→右)" Then
                GKNm(JP) = 9
            ElseIf WK.Text = "暴風時(陸→海)" Or WK.Text = "暴風時(右→左)" Then
                GKNm(JP) = 10
            End If
            ' Loads the chosen case into the grid, then redraws picture slot 15 + JP in draw mode
            ' 7 + JP.
            Set_Grid_GPow_Pil_Data(GridofGPl(JP), JP, GKNm(JP))
            Draw_KuiSun.Draw_Kui_TKj(Pic_bm(15 + JP), Pic_gm(15 + JP), GridofGPl(JP), 7 + JP)
        End If
    End Sub


    Private Sub GridofGPow40_CellEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGPow40.CellEnter, GridofGPow41.CellEnter
        Dim WK As AEC_GRID
        WK = CType(eventSender, AEC_GRID)
        Dim JP As Integer
        ' Character 12 of the sender name gives 0 for GridofGPow40 and 1 for GridofGPow41. On
        ' entering a cell, the diagram is redrawn from GridofGPl(JP) for that side.
        JP = Val(Mid(WK.Name, 12, 1))
        Draw_KuiSun.Draw_Kui_TKj(Pic_bm(15 + JP), Pic_gm(15 + JP), GridofGPl(JP), 7 + JP)

    End Sub
    Private Sub GridofGPow40_CellLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGPow40.CellLeave, GridofGPow41.CellLeave
        Dim WK As AEC_GRID
        WK = CType(eventSender, AEC_GRID)
        Dim JP As Integer
        ' Leaving a cell redraws again, so an edited value shows in the diagram.
        JP = Val(Mid(WK.Name, 12, 1))
        Draw_KuiSun.Draw_Kui_TKj(Pic_bm(15 + JP), Pic_gm(15 + JP), GridofGPl(JP), 7 + JP)
    End Sub

    Private Sub Btn_gm0540_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_gm0543.Click, Btn_gm0542.Click, Btn_gm0541.Click, Btn_gm0540.Click, Btn_gm0545.Click, Btn_gm0546.Click, Btn_gm0547.Click, Btn_gm0548.Click

        Dim i, iP, jP As Integer
        Dim HOP_C, NWS As Integer
        Dim WK As Button
        Dim ComboB As ComboBox
        WK = CType(eventSender, Button)
        ' The last digit of the button name encodes both the combo and the action. Digits 0 to 3
        ' select combo 0 and digits 5 to 8 select combo 1. The remainder means 0 first, 1
        ' previous, 2 next and 3 last. For Btn_gm0547, Int(7 / 5) = 1 and NWS = 2, so combo 1
        ' moves to its next item.
        HOP_C = Int(Val(Mid(WK.Name, 10, 1)) / 5)
        NWS = Val(Mid(WK.Name, 10, 1)) - HOP_C * 5
        ComboB = Cmb_gm5GP(HOP_C)

        iP = ComboB.SelectedIndex
        Select Case NWS
            Case 0
                iP = 0
            Case 1
                ' Previous and next stop at the ends of the list. With five items at index 4, next
                ' stays at 4; with no selection (-1), previous gives 0.
                iP = iP - 1
                If iP < 0 Then
                    iP = 0
                End If
            Case 2
                iP = iP + 1
                If iP >= ComboB.Items.Count Then
                    iP = ComboB.Items.Count - 1
                End If
            Case 3
                iP = ComboB.Items.Count - 1
        End Select
        ' When this changes the combo's SelectedIndex, its SelectedIndexChanged event fires, so
        ' any handler bound to it runs as if the user had picked the item.
        Cmb_gm5GP(HOP_C).SelectedIndex = iP

    End Sub
    Private Sub Btn_gm0544_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_gm0544.Click, Btn_gm0549.Click

        Dim HOP_K, i, iP, iP1, j, jP, kp, IYN As Integer
        Dim WK As Button
        WK = CType(eventSender, Button)
        ' Btn_gm0544 gives 0, and Btn_gm0549 gives 5, which is reduced to 1. IYN then picks the
        ' combo, the grid and either GHT (0) or GHH (1).
        IYN = Val(Mid(WK.Name, 10, 1)) - 4
        If (IYN > 0) Then
            IYN = 1
        End If
        Msg = "現在表示している条件での各杭の外力データを全条件での各杭の外力データにコピーします" + Chr(13) + _
        "よろしいですか？"
        Title = "データのコピー"
        If MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            ' Nnm collects one case index per combo item, in list order, using the same text
            ' mapping as the combo handler, and grows by ReDim Preserve. It starts with a single
            ' zero entry, so an empty combo still targets case 0. An item that matches no label
            ' also leaves its entry at 0.
            Dim Nnm(0) As Integer
            iP1 = -1
            For iP = 0 To Cmb_gm5GP(IYN).Items.Count - 1
                iP1 = iP1 + 1
                ReDim Preserve Nnm(iP1)
                If Cmb_gm5GP(IYN).Items(iP) = "永続状態" Or Cmb_gm5GP(IYN).Items(iP) = "常時" Then
                    Nnm(iP1) = 0
                ElseIf Cmb_gm5GP(IYN).Items(iP) = "レベル1地震動(海→陸)" Or Cmb_gm5GP(IYN).Items(iP) = "地震時(海→陸)" _
                Or Cmb_gm5GP(IYN).Items(iP) = "レベル1地震動(左→右)" Or Cmb_gm5GP(IYN).Items(iP) = "地震時(左→右)" Then
                    Nnm(iP1) = 1
                ElseIf Cmb_gm5GP(IYN).Items(iP) = "レベル1地震動(陸→海)" Or Cmb_gm5GP(IYN).Items(iP) = "地震時(陸→海)" _
                   Or Cmb_gm5GP(IYN).Items(iP) = "レベル1地震動(右→左)" Or Cmb_gm5GP(IYN).Items(iP) = "地震時(右→左)" Then
                    Nnm(iP1) = 2
                ElseIf Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(海→陸)" Or Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(左→右)" Then
                    Nnm(iP1) = 3
                ElseIf Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(陸→海)" Or Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(右→左)" Then
                    Nnm(iP1) = 4
                ElseIf Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(レベル1地震動)(海→陸)" Or Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(地震時)(海→陸)" _
                   Or Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(レベル1地震動)(左→右)" Or Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(地震時)(左→右)" Then
                    Nnm(iP1) = 5
                ElseIf Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(レベル1地震動)(陸→海)" Or Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(地震時)(陸→海)" _
                   Or Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(レベル1地震動)(右→左)" Or Cmb_gm5GP(IYN).Items(iP) = "クレーン設置時(地震時)(右→左)" Then
                    Nnm(iP1) = 6
                ElseIf Cmb_gm5GP(IYN).Items(iP) = "牽引時" Then
                    Nnm(iP1) = 7
                ElseIf Cmb_gm5GP(IYN).Items(iP) = "接岸時" Then
                    Nnm(iP1) = 8
                ElseIf Cmb_gm5GP(IYN).Items(iP) = "暴風時(海→陸)" Or Cmb_gm5GP(IYN).Items(iP) = "暴風時(左→右)" Then
                    Nnm(iP1) = 9
                ElseIf Cmb_gm5GP(IYN).Items(iP) = "暴風時(陸→海)" Or Cmb_gm5GP(IYN).Items(iP) = "暴風時(右→左)" Then
                    Nnm(iP1) = 10
                End If
            Next
            ' The grid is saved into the current case first, so the copy source includes edits not
            ' yet stored.
            Call Get_Grid_GPow_Pil_Data(GridofGPl(IYN), IYN, GKNm(IYN))
            ' Loops over every pile within Blgdata.Kihon.KuiCount, which is a different bound from
            ' the Kui_P used in Set_Cal_Chinka. For each pile, the point count and six per-point
            ' arrays of case GKNm(IYN) are copied into each listed case. The current case is in
            ' the list too, so it is copied onto itself.
            For i = 1 To Blgdata.Kihon.KuiCount(0)
                For kp = 1 To Blgdata.Kihon.KuiCount(1)
                    For jP = 0 To Nnm.Length - 1
                        If IYN = 0 Then
                            Pile(i).KRow(kp).GHT.GK(Nnm(jP)).np = Pile(i).KRow(kp).GHT.GK(GKNm(IYN)).np
                            For j = 0 To Pile(i).KRow(kp).GHT.GK(Nnm(jP)).np - 1
                                Pile(i).KRow(kp).GHT.GK(Nnm(jP)).xi(j) = Pile(i).KRow(kp).GHT.GK(GKNm(IYN)).xi(j)
                                Pile(i).KRow(kp).GHT.GK(Nnm(jP)).xj(j) = Pile(i).KRow(kp).GHT.GK(GKNm(IYN)).xj(j)
                                Pile(i).KRow(kp).GHT.GK(Nnm(jP)).qi(j) = Pile(i).KRow(kp).GHT.GK(GKNm(IYN)).qi(j)
                                Pile(i).KRow(kp).GHT.GK(Nnm(jP)).qj(j) = Pile(i).KRow(kp).GHT.GK(GKNm(IYN)).qj(j)
                                Pile(i).KRow(kp).GHT.GK(Nnm(jP)).si(j) = Pile(i).KRow(kp).GHT.GK(GKNm(IYN)).si(j)
                                Pile(i).KRow(kp).GHT.GK(Nnm(jP)).sj(j) = Pile(i).KRow(kp).GHT.GK(GKNm(IYN)).sj(j)
                            Next
                        Else
                            Pile(i).KRow(kp).GHH.GK(Nnm(jP)).np = Pile(i).KRow(kp).GHH.GK(GKNm(IYN)).np
                            For j = 0 To Pile(i).KRow(kp).GHH.GK(Nnm(jP)).np - 1
                                Pile(i).KRow(kp).GHH.GK(Nnm(jP)).xi(j) = Pile(i).KRow(kp).GHH.GK(GKNm(IYN)).xi(j)
                                Pile(i).KRow(kp).GHH.GK(Nnm(jP)).xj(j) = Pile(i).KRow(kp).GHH.GK(GKNm(IYN)).xj(j)
                                Pile(i).KRow(kp).GHH.GK(Nnm(jP)).qi(j) = Pile(i).KRow(kp).GHH.GK(GKNm(IYN)).qi(j)
                                Pile(i).KRow(kp).GHH.GK(Nnm(jP)).qj(j) = Pile(i).KRow(kp).GHH.GK(GKNm(IYN)).qj(j)
                                Pile(i).KRow(kp).GHH.GK(Nnm(jP)).si(j) = Pile(i).KRow(kp).GHH.GK(GKNm(IYN)).si(j)
                                Pile(i).KRow(kp).GHH.GK(Nnm(jP)).sj(j) = Pile(i).KRow(kp).GHH.GK(GKNm(IYN)).sj(j)
                            Next
                        End If
                    Next
                Next
            Next
        End If
    End Sub
    Private Sub Btn_gm0554_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_gm0554.Click, Btn_gm0564.Click
        Dim IYN As Integer
        Dim WK As Button
        WK = CType(eventSender, Button)
        ' Character 9 of the name gives 0 for Btn_gm0554 and 1 for Btn_gm0564. Both branches show
        ' the same message. IYN is passed to Copy_To_Kui_HH with the fixed arguments 6 and 0.
        IYN = Val(Mid(WK.Name, 9, 1)) - 5
        Title = "データのコピー"
        If IYN = 0 Then
            Msg = "選択している杭列での外力データを" + Chr(13) + _
            "各法線平行方向杭列の外力データにコピーします。" + Chr(13) + _
            "よろしいですか？"

        Else
            Msg = "選択している杭列での外力データを" + Chr(13) + _
            "各法線平行方向杭列の外力データにコピーします。" + Chr(13) + _
            "よろしいですか？"
        End If
        If MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then

            Call Copy_To_Kui_HH(6, IYN, 0)
        End If
    End Sub
    Private Sub Btn_gm0559_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btn_gm0559.Click, Btn_gm0569.Click

        Dim IYN As Integer
        Dim WK As Button
        WK = CType(eventSender, Button)
        ' Character 9 of the name gives 0 for Btn_gm0559 and 1 for Btn_gm0569. Both branches show
        ' the same message, and IYN goes to Copy_To_Kui_HT with 6 and 0.
        IYN = Val(Mid(WK.Name, 9, 1)) - 5
        Title = "データのコピー"
        If IYN = 0 Then
            Msg = "現在表示している杭の外力データを" + Chr(13) + _
            "法線直角方向の杭の外力データにコピーします。" + Chr(13) + _
            "よろしいですか？"

        Else
            Msg = "現在表示している杭の外力データを" + Chr(13) + _
            "法線直角方向の杭の外力データにコピーします。" + Chr(13) + _
            "よろしいですか？"
        End If
        If MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            Call Copy_To_Kui_HT(6, IYN, 0)
        End If

    End Sub

#End Region

#Region "杭位置表示ウィンドウ表示－＞杭位置ウィンドウに  マトリクス上では前に追加"
    Private Sub MenuItem_Dsp_KuiPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Dsp_KuiPos.Click
        ' The tick is toggled here in code, and the new tick state then decides whether the window
        ' is closed or shown.
        If MenuItem_Dsp_KuiPos.Checked = False Then
            MenuItem_Dsp_KuiPos.Checked = True
        Else
            MenuItem_Dsp_KuiPos.Checked = False
        End If
        If MenuItem_Dsp_KuiPos.Checked = False Then
            ' The window is closed only when frmBKDsp_Flg is nonzero.
            If frmBKDsp_Flg <> 0 Then
                frmBKDsp.Close()
            End If
        Else
            frmBKDsp_Show()
            ' After showing the window, pile positions for the current tab and page are loaded
            ' only when a tab index exists. The structure-combo handler checks the same tick to
            ' keep this window refreshed.
            If Draw_BK.Sel_TabC_Index >= 0 Then
                frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
            End If
        End If
    End Sub
#End Region

#Region "maus_in 000"
    Private Sub frmMain_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.MouseEnter

    End Sub
    Private Sub frmMain_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.MouseLeave

    End Sub
#End Region

End Class
