' Moves pile data between this dialog's controls and the shared Pile rows, one page at a time.
' Set_KuiTob_Data formats a stored row into text boxes, and Get_KuiHky_Data and Get_KuiTob_Data
' parse the boxes back with Val into row p of the Pile entry picked through KuHNum. Bt_OK_Click
' chooses the page from Pil_Tab, writes row Pil_Ret back, refreshes the matching frmMain grids and
' closes. For pages 0 to 2, Bt_Cancel_Click instead runs the Copy_Pile_ routines over rows 1 to
' KuiCount(1) with PKui before refreshing and closing. Shared Enter, Leave and MouseDown handlers
' take a control's number from the digits at the end of its name, then redraw the preview,
' reformat the text or show a status-bar hint. Combo fillers build diameter and thickness lists
' from Blgdata.Kt_Kui, and Set_KuiTob_Enabled shows or enables panels from Blgdata.Kihon.S_Sekkei
' and check boxes on frmMain.
Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

    '***************************************************************************************
    '   杭データをセット（Grid→Pile）
    '***************************************************************************************
    Private Sub Get_KuiHky_Data(ByVal p As Integer)
        Dim Num As Integer
        ' 緯杭共通データ
        For Num = 0 To 3
            ' Exit For leaves Num at the index of the first checked option among Opt_gm(0) to
            ' Opt_gm(3); if none is checked the loop runs out and Num ends at 4.
            If Opt_gm(Num).Checked = True Then Exit For
        Next Num

        ' sw_Hokyo therefore holds 0 to 3 for a checked option, or 4 when none of the four options
        ' is checked.
        Pile(KuHNum(1)).KRow(p).Hky.sw_Hokyo = Num

        ' Val reads only the leading numeric part of the text, so "2.5m" gives 2.5 and a blank or
        ' non-numeric box gives 0; values are stored as parsed, with no range check.
        Pile(KuHNum(1)).KRow(p).Hky.Hyoko(0) = Val(Txt_gm12.Text)
        Pile(KuHNum(1)).KRow(p).Hky.Hyoko(1) = Val(Txt_gm13.Text)
        Pile(KuHNum(1)).KRow(p).Hky.m_dEss = Val(Txt_gm14.Text)

        'V3.2.3より杭伏図用に追加
        'Grid_KuiHky_Data()の中でセットする
        Pile(KuHNum(1)).KRow(p).Hky.H_Jiju = Val(Txt_gm15.Text)                         '杭頭固定位置
        '----------------------------------

        Pile(KuHNum(1)).KRow(p).Hky.Atsu_S = Val(Txt_gm16.Text)
        Pile(KuHNum(1)).KRow(p).Hky.Yst_nd = Val(Txt_gm17.Text)
        Pile(KuHNum(1)).KRow(p).Hky.YstTgn = Val(Txt_gm18.Text)
        ' SelectedIndex is -1 when no item is chosen, and that -1 would be stored in Kzi as it is.
        Pile(KuHNum(1)).KRow(p).Hky.Kzi = Cmb_gm02.SelectedIndex

        'V3.2.0 '99/12/15
        '圧接鋼管厚追加
        Pile(KuHNum(1)).KRow(p).Hky.Atsu_C = Val(Txt_gm19.Text)
        '-------------------------------------------------

        Pile(KuHNum(1)).KRow(p).Hky.TK_Num = CInt(Val(Txt_gm20.Text))
        Pile(KuHNum(1)).KRow(p).Hky.YkKb = Val(Txt_gm21.Text)
        Pile(KuHNum(1)).KRow(p).Hky.Std_j = Val(Txt_gm22.Text)
        Pile(KuHNum(1)).KRow(p).Hky.Std_h = Val(Txt_gm23.Text)
        Pile(KuHNum(1)).KRow(p).Hky.W_C = Val(Txt_gm24.Text)

        ' The check box is kept in the row as a 0/1 number rather than a Boolean.
        If Chk_gm01.Checked = False Then
            Pile(KuHNum(1)).KRow(p).Hky.sw_TK = 0
        Else
            Pile(KuHNum(1)).KRow(p).Hky.sw_TK = 1
        End If

        '上下鉄筋端部条件追加 '99/12/15
        Pile(KuHNum(1)).KRow(p).Hky.Tekkn = Cmb_gm05.SelectedIndex

        '筋間隔
        Get_Grid_Hkyo_C_Data(GridofHkyo0, p)
        ' Both grid readers receive the same row index p as the fields above.
        Get_Grid_Hkyo_S_Data(GridofHkyo1, p)

        ' sw_Kei_S is 0 only when Opt_gm05 is checked and 1 in every other state.
        If Opt_gm05.Checked = True Then
            Pile(KuHNum(1)).KRow(p).Hky.sw_Kei_S = 0
        Else
            Pile(KuHNum(1)).KRow(p).Hky.sw_Kei_S = 1
        End If

        Pile(KuHNum(1)).KRow(p).Hky.KuiKei_S = Val(Txt_gm40.Text)
    End Sub

    ''' <summary>
    ''' Shows, hides, enables or disables panels of this dialog from Blgdata.Kihon.S_Sekkei and from
    ''' check boxes on frmMain. It reads their state at the moment it runs, so later changes on
    ''' frmMain need another call before they appear here. An S_Sekkei value other than 0, 1 or 2
    ''' changes nothing.
    ''' </summary>
    Private Sub Set_KuiTob_Enabled()

        Select Case Blgdata.Kihon.S_Sekkei
            Case 0
                ' The three frmMain check boxes are joined with Or, so Pnl_gm07 is enabled as soon
                ' as any one of Chk_gm0702, Chk_gm0703 or Chk_gm0704 is checked.
                Pnl_gm07.Enabled = frmMain.Chk_gm0702.Checked Or frmMain.Chk_gm0703.Checked Or frmMain.Chk_gm0704.Checked  '継手配置
                Pnl_gm08.Enabled = frmMain.Chk_gm0701.Checked  '支持力充足確認
                Pnl_gm09.Enabled = False '三連水締め
                Pnl_gm03.Visible = False '鋼管杭
                ' In case 0, Pnl_gm04 is shown or hidden by Chk_gm0704, whereas case 1 keeps it
                ' visible and enables or disables it instead.
                Pnl_gm04.Visible = frmMain.Chk_gm0704.Checked   '継手諸元

                ' Both panels are enabled here and then set again from sw_Cal just below, so the
                ' sw_Cal checks decide their final state.
                Pnl_gm05.Enabled = True '鉛直支持力算定
                Pnl_gm06.Enabled = True '水平支持力算定

                Gpb_gm09.Enabled = False '底板

                ' Pnl_gm05 depends on sw_Cal(0) and sw_Cal(2), and Pnl_gm06 on sw_Cal(1) and
                ' sw_Cal(3). For example, sw_Cal = 0,1,0,0 disables Pnl_gm05 and enables Pnl_gm06.
                If Blgdata.Kihon.sw_Cal(0) <> 0 Or Blgdata.Kihon.sw_Cal(2) <> 0 Then
                    Pnl_gm05.Enabled = True
                Else
                    Pnl_gm05.Enabled = False
                End If
                If Blgdata.Kihon.sw_Cal(1) <> 0 Or Blgdata.Kihon.sw_Cal(3) <> 0 Then
                    Pnl_gm06.Enabled = True
                Else
                    Pnl_gm06.Enabled = False
                End If

            ' Case 1 matches case 0 except for two panels: Pnl_gm09 follows Chk_gm0701, and
            ' Pnl_gm04 stays visible while its enabled state follows Chk_gm0704.
            Case 1
                Pnl_gm07.Enabled = frmMain.Chk_gm0702.Checked Or frmMain.Chk_gm0703.Checked Or frmMain.Chk_gm0704.Checked '継手配置
                Pnl_gm08.Enabled = frmMain.Chk_gm0701.Checked '支持力充足確認
                Pnl_gm09.Enabled = frmMain.Chk_gm0701.Checked '三連水締め
                Pnl_gm03.Visible = False '鋼管杭
                Pnl_gm04.Visible = True '継手諸元
                Pnl_gm04.Enabled = frmMain.Chk_gm0704.Checked   '継手諸元

                Pnl_gm05.Enabled = True '鉛直支持力算定
                Pnl_gm06.Enabled = True '水平支持力算定

                Gpb_gm09.Enabled = False  '底板

                If Blgdata.Kihon.sw_Cal(0) <> 0 Or Blgdata.Kihon.sw_Cal(2) <> 0 Then
                    Pnl_gm05.Enabled = True
                Else
                    Pnl_gm05.Enabled = False
                End If
                If Blgdata.Kihon.sw_Cal(1) <> 0 Or Blgdata.Kihon.sw_Cal(3) <> 0 Then
                    Pnl_gm06.Enabled = True
                Else
                    Pnl_gm06.Enabled = False
                End If

            ' Case 2 drops Chk_gm0704 from the Pnl_gm07 condition and uses it to enable Pnl_gm03
            ' instead. Pnl_gm05, Pnl_gm06 and the enabled state of Pnl_gm04 are not set here and
            ' keep whatever state they already had.
            Case 2
                Pnl_gm07.Enabled = frmMain.Chk_gm0702.Checked Or frmMain.Chk_gm0703.Checked  '継手配置
                Pnl_gm08.Enabled = frmMain.Chk_gm0701.Checked '支持力充足確認
                Pnl_gm09.Enabled = frmMain.Chk_gm0701.Checked  '三連水締め

                Pnl_gm03.Visible = True  '鋼管杭
                Pnl_gm04.Visible = False  '継手諸元

                Pnl_gm03.Enabled = frmMain.Chk_gm0704.Checked  '鋼管杭
                ' Only this case lets Chk_gm0702 enable Gpb_gm09; cases 0 and 1 disable it.
                Gpb_gm09.Enabled = frmMain.Chk_gm0702.Checked  '底板

        End Select

    End Sub

    ''' <summary>
    ''' Fills Txt_gm25 to Txt_gm39 from row Pil_Ret of Pile(KuHNum(5)), the reverse of
    ''' Get_KuiTob_Data, which reads the same boxes back into the same fields. Each value passes
    ''' through a Format pattern, so OK saves the rounded text: an Ume_Len of 1.23456 shows as
    ''' "1.235" and is stored again as 1.235.
    ''' </summary>
    Private Sub Set_KuiTob_Data()
        Txt_gm25.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Ume_Len, "##0.000")    '埋込み長
        Txt_gm26.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.OshiAtsu, "##0.000")   '押込み杭打機 最大荷重
        Txt_gm27.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.HikiAtsu, "##0.000")   '引抜き杭打機 最大荷重

        ' These three fields use six decimals, the same pattern Leave_Txt_gm applies to boxes 28
        ' to 30, so a value such as 0.000123 is not shown as 0.000.
        Txt_gm28.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.TekkinOshi, "##0.000000") '鉄筋Ａ（押込み杭）大きい側
        Txt_gm29.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.TekkinHiki, "##0.000000") '鉄筋Ａ（引抜き杭）
        Txt_gm30.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Tekkin_h, "##0.000000") '鉄筋 Ｈ
        Txt_gm31.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Takasa_y, "##0.000")   '抜上量
        Txt_gm32.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.A_sendan, "##0.000")   '底板有効断面積
        ' Rib_N is shown as a whole number, matching the CInt read in Get_KuiTob_Data.
        Txt_gm33.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Rib_N, "##0")          '補強リブ数
        Txt_gm34.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Rib_L, "##0.0")        '補強リブ奥行
        Txt_gm35.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Rib_B, "##0.0")        '補強リブ幅

        ' Entan is indexed (row, column): row 0 goes to Txt_gm36 and Txt_gm37, row 1 to Txt_gm38
        ' and Txt_gm39.
        Txt_gm36.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Entan(0, 0), "##0.000") '底板 離し
        Txt_gm37.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Entan(0, 1), "##0.000") '底板 端部
        Txt_gm38.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Entan(1, 0), "##0.000") '底板 離し(補)
        Txt_gm39.Text = Format(Pile(KuHNum(5)).KRow(Pil_Ret).Tob.Entan(1, 1), "##0.000") '底板 端部(補)
    End Sub

    ''' <summary>
    ''' Writes Txt_gm25 to Txt_gm39 into row p of Pile(KuHNum(5)), field for field as
    ''' Set_KuiTob_Data filled them; Val turns a blank or non-numeric box into 0.
    ''' </summary>
    Private Sub Get_KuiTob_Data(ByVal p As Integer)
        Pile(KuHNum(5)).KRow(p).Tob.Ume_Len = Val(Txt_gm25.Text)
        Pile(KuHNum(5)).KRow(p).Tob.OshiAtsu = Val(Txt_gm26.Text)
        Pile(KuHNum(5)).KRow(p).Tob.HikiAtsu = Val(Txt_gm27.Text)

        Pile(KuHNum(5)).KRow(p).Tob.TekkinOshi = Val(Txt_gm28.Text)
        Pile(KuHNum(5)).KRow(p).Tob.TekkinHiki = Val(Txt_gm29.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Tekkin_h = Val(Txt_gm30.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Takasa_y = Val(Txt_gm31.Text)
        Pile(KuHNum(5)).KRow(p).Tob.A_sendan = Val(Txt_gm32.Text)
        ' CInt rounds the count, so a typed 3.7 is stored as 4.
        Pile(KuHNum(5)).KRow(p).Tob.Rib_N = CInt(Val(Txt_gm33.Text))
        Pile(KuHNum(5)).KRow(p).Tob.Rib_L = Val(Txt_gm34.Text)
        Pile(KuHNum(5)).KRow(p).Tob.Rib_B = Val(Txt_gm35.Text)

        Pile(KuHNum(5)).KRow(p).Tob.Entan(0, 0) = Val(Txt_gm36.Text)    '端据
        Pile(KuHNum(5)).KRow(p).Tob.Entan(0, 1) = Val(Txt_gm37.Text)    '端据
        Pile(KuHNum(5)).KRow(p).Tob.Entan(1, 0) = Val(Txt_gm38.Text)    '端据(補)
        Pile(KuHNum(5)).KRow(p).Tob.Entan(1, 1) = Val(Txt_gm39.Text)    '端据(補)

    End Sub

    ''' <summary>
    ''' Refills the three Cmb_gm lists: entries 0 and 1 share the material list built by
    ''' Set_Cmb_KuiZai, and entry 2 gets its own four-item list. Each list is cleared before it is
    ''' filled, so repeated calls do not duplicate items, and each ends with its first item
    ''' selected.
    ''' </summary>
    Private Sub Set_Cmb_Kuisyu()
        Dim i As Integer

        '杭種コンボボックスセット
        For i = 0 To 1
            Set_Cmb_KuiZai(Cmb_gm(i))
        Next i

        i = 2
        Cmb_gm(i).Items.Clear()
        Cmb_gm(i).Items.Add("SM400")
        Cmb_gm(i).Items.Add("SM490")
        Cmb_gm(i).Items.Add("SM520")
        Cmb_gm(i).Items.Add("SM570")
        Cmb_gm(i).SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Builds the material list in the given combo box: two entries on every call, plus a third
    ''' when KUI_S_FLG is nonzero. Because the length depends on that flag, a SelectedIndex of 2
    ''' only has an item to point to when KUI_S_FLG is set.
    ''' </summary>
    Private Sub Set_Cmb_KuiZai(ByVal Cmb As ComboBox)

        Cmb.Items.Clear()
        Cmb.Items.Add("SKK400")
        Cmb.Items.Add("SKK490")

        If KUI_S_FLG <> 0 Then      '杭種コンボボックス
            Cmb.Items.Add("HT570PC")  'V3.2.3追加
        End If

        ' Index 0 is selected after every refill, so any earlier choice in this box is replaced by
        ' the first entry.
        Cmb.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Lists each diameter in Blgdata.Kt_Kui as one-decimal text. The bound is inclusive, so Kt_Num
    ''' = 3 gives four entries, indexes 0 to 3. The box text is then set from the first entry, which
    ''' needs at least one entry to exist.
    ''' </summary>
    Private Sub Set_Cmb_Kuikei(ByVal Cmb As ComboBox)

        Dim k As Integer

        Cmb.Items.Clear()
        For k = 0 To Blgdata.Kt_Num
            Cmb.Items.Add(Format(Blgdata.Kt_Kui(k).Kuikei, "###0.0"))
        Next k
        Cmb.Text = CStr(Cmb.Items(0))

    End Sub

    ''' <summary>
    ''' Finds the Kt_Kui entry whose Kuikei equals D and lists its Ns thicknesses, Atsu(0) to
    ''' Atsu(Ns - 1), each with one decimal. The comparison is exact Double equality: a D of 318.5
    ''' parsed from Set_Cmb_Kuikei's text matches a stored 318.5. When nothing matches, flg stays 0
    ''' and the box is left cleared.
    ''' </summary>
    Private Sub Set_Cmb_Atsusa(ByVal Cmb As ComboBox, ByVal D As Double)

        Dim j, k As Integer
        Dim flg As Integer = 0

        For k = 0 To Blgdata.Kt_Num
            If D = Blgdata.Kt_Kui(k).Kuikei Then
                flg = 1
                Exit For
            End If
        Next k
        ' j keeps the loop index left by Exit For, which is the matching entry when flg is 1; j is
        ' read only in that case.
        j = k

        Cmb.Items.Clear()

        If flg <> 0 Then
            For k = 0 To Blgdata.Kt_Kui(j).Ns - 1
                Cmb.Items.Add(Format(Blgdata.Kt_Kui(j).Atsu(k), "#0.0"))
            Next k
            ' The text is taken from the first thickness, so a matched entry is expected to have
            ' Ns of at least 1.
            Cmb.Text = CStr(Cmb.Items(0))
        End If

    End Sub

    ''' <summary>
    ''' BindingSource form of Set_Cmb_Kuikei: it adds the same diameter strings but sets no current
    ''' text, leaving the selection to the caller.
    ''' </summary>
    Private Sub Set_Cmb_Kuikei(ByVal Cmb As BindingSource)

        Dim k As Integer

        Cmb.Clear()
        For k = 0 To Blgdata.Kt_Num
            Cmb.Add(Format(Blgdata.Kt_Kui(k).Kuikei, "###0.0"))
        Next k

    End Sub

    ''' <summary>
    ''' BindingSource form of Set_Cmb_Atsusa, with the same exact-match lookup and the same empty
    ''' result when D matches no diameter, but without setting a current text.
    ''' </summary>
    Private Sub Set_Cmb_Atsusa(ByVal Cmb As BindingSource, ByVal D As Double)

        Dim j, k As Integer
        Dim flg As Integer = 0

        For k = 0 To Blgdata.Kt_Num
            If D = Blgdata.Kt_Kui(k).Kuikei Then
                flg = 1
                Exit For
            End If
        Next k
        j = k

        Cmb.Clear()

        If flg <> 0 Then
            For k = 0 To Blgdata.Kt_Kui(j).Ns - 1
                Cmb.Add(Format(Blgdata.Kt_Kui(j).Atsu(k), "#0.0"))
            Next k
        End If

    End Sub

    ''' <summary>
    ''' Runs on every CheckedChanged of Opt_gm02 to Opt_gm04, for the option being unchecked as well
    ''' as the one being checked. Each call first hides and disables both Pnl_gm panels; only a
    ''' checked sender then shows one and triggers a redraw.
    ''' </summary>
    Private Sub Opt_Hkyo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Opt_gm02.CheckedChanged,
                                                                                              Opt_gm03.CheckedChanged,
                                                                                              Opt_gm04.CheckedChanged

        Dim i As Integer

        For i = 0 To 1
            Pnl_gm(i).Visible = False
            Pnl_gm(i).Enabled = False
        Next i

        Dim obj As RadioButton = DirectCast(sender, RadioButton)
        Dim J As Integer

        ' The panel index is characters 7 and 8 of the name minus 3. Opt_gm03 gives 0 and Opt_gm04
        ' gives 1, while Opt_gm02 gives -1 and leaves both panels hidden, so renaming these
        ' controls changes the mapping.
        J = CInt(Val(Mid(obj.Name, 7, 2)) - 3)
        If obj.Checked = True Then
            If J >= 0 Then
                Pnl_gm(J).Visible = True
                Pnl_gm(J).Enabled = True
            End If

            ' Dsp_Hky_Nm becomes 0, 1 or 2 for Opt_gm02, Opt_gm03 and Opt_gm04, and it is set
            ' before DrawKuiHky runs.
            Dsp_Hky_Nm = J + 1

            DrawKuiHky(Pic_bm, Pic_gm)
        End If

    End Sub

    ''' <summary>
    ''' Saves the page chosen by Pil_Tab into row Pil_Ret, refreshes the matching frmMain grids and
    ''' closes. For a Pil_Tab outside 0 to 3 nothing is saved and the form just closes.
    ''' </summary>
    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click

        Select Case Pil_Tab
            Case 0
                ' Page 0 takes the form fields and two grids, all into the same row Pil_Ret,
                ' before frmMain's grid is rebuilt.
                Get_KuiSun_Data(Pil_Ret)                          '杭伏図データセット
                Get_Grid_Tgt_Data(GridofTgt, Pil_Ret)   '杭姿図データセット
                Get_Grid_Juten_Data(GridofJuten, Pil_Ret)    '杭姿図データセット

                'MSK データセット
                frmMain.Set_Grid_KuiSun_Data(frmMain.GridofKuiSun)          '杭伏図
                ' frmMSK is shown only when MenuItem_Dsp_Moshiki is checked, and Get_Sanbashi_Data
                ' runs only when sw_KntPos is also nonzero, using the current Sel_TabC_Index and
                ' Sel_TabP_Index.
                If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    frmMain.frmMSK_Show()
                    If sw_KntPos <> 0 Then frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index)
                End If

            Case 1
                Get_KuiHky_Data(Pil_Ret)                           '杭伏図データセット
                'MSK データセット
                frmMain.Set_Grid_KuiHky_Data(frmMain.GridofKuiHky0)         '杭姿図データセット
                frmMain.Set_Grid_Hkyo_C_Data(frmMain.GridofKuiHky1)
                frmMain.Set_Grid_Hkyo_S_Data(frmMain.GridofKuiHky2)
                If frmMain.MenuItem_Dsp_Moshiki.Checked = True Then
                    frmMain.frmMSK_Show()
                    If sw_KntPos <> 0 Then frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index)
                End If
            Case 2
                ' Page 2 refreshes GridofKuiTob and leaves frmMSK alone.
                Get_KuiTob_Data(Pil_Ret)                           '杭伏図データセット
                frmMain.Set_Grid_KuiTob_Data(frmMain.GridofKuiTob)
            Case 3
                ' Page 3 stores the row only; no frmMain grid or frmMSK refresh follows here.
                Get_KuiSgnKKS_Data(Pil_Ret)                       '杭伏図データセット
        End Select

        ' Close runs for every Pil_Tab value, after that page's save.
        Me.Close()

    End Sub

    ''' <summary>
    ''' For pages 0 to 2, calls that page's Copy_Pile_ routine on each row 1 to
    ''' Blgdata.Kihon.KuiCount(1), pairing PKui(p) with row p of the same Pile entry that
    ''' Bt_OK_Click writes. It then refreshes the matching frmMain grid and closes. Page 3 has no
    ''' case, so only Close runs for it.
    ''' </summary>
    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click

        Dim p As Integer

        Select Case Pil_Tab
            Case 0
                ' Rows start at 1, so index 0 of PKui and KRow is not passed, and a KuiCount(1) of
                ' 0 makes the loop run zero times.
                For p = 1 To Blgdata.Kihon.KuiCount(1)
                    Copy_Pile_KuiData(PKui(p), Pile(KuHNum(0)).KRow(p))
                Next p
                frmMain.Set_Grid_KuiSun_Data(frmMain.GridofKuiSun)

            Case 1
                For p = 1 To Blgdata.Kihon.KuiCount(1)
                    Copy_Pile_HkyData(PKui(p), Pile(KuHNum(1)).KRow(p))
                Next p
                frmMain.Set_Grid_KuiHky_Data(frmMain.GridofKuiHky0)

            Case 2
                For p = 1 To Blgdata.Kihon.KuiCount(1)
                    Copy_Pile_TobData(PKui(p), Pile(KuHNum(5)).KRow(p))
                Next p
                frmMain.Set_Grid_KuiTob_Data(frmMain.GridofKuiTob)

        End Select

        Me.Close()

    End Sub

    ''' <summary>
    ''' Shared Enter handler for Txt_gm00 to Txt_gm40: the number taken from the name chooses the
    ''' preview to redraw and the status-bar hint.
    ''' </summary>
    Private Sub Txt_Kui_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Txt_gm00.Enter,
                                                                                    Txt_gm01.Enter,
                                                                                    Txt_gm02.Enter,
                                                                                    Txt_gm03.Enter,
                                                                                    Txt_gm04.Enter,
                                                                                    Txt_gm05.Enter,
                                                                                    Txt_gm06.Enter,
                                                                                    Txt_gm07.Enter,
                                                                                    Txt_gm08.Enter,
                                                                                    Txt_gm09.Enter,
                                                                                    Txt_gm10.Enter,
                                                                                    Txt_gm11.Enter,
                                                                                    Txt_gm12.Enter,
                                                                                    Txt_gm13.Enter,
                                                                                    Txt_gm14.Enter,
                                                                                    Txt_gm15.Enter,
                                                                                    Txt_gm16.Enter,
                                                                                    Txt_gm17.Enter,
                                                                                    Txt_gm18.Enter,
                                                                                    Txt_gm19.Enter,
                                                                                    Txt_gm20.Enter,
                                                                                    Txt_gm21.Enter,
                                                                                    Txt_gm22.Enter,
                                                                                    Txt_gm23.Enter,
                                                                                    Txt_gm24.Enter,
                                                                                    Txt_gm25.Enter,
                                                                                    Txt_gm26.Enter,
                                                                                    Txt_gm27.Enter,
                                                                                    Txt_gm28.Enter,
                                                                                    Txt_gm29.Enter,
                                                                                    Txt_gm30.Enter,
                                                                                    Txt_gm31.Enter,
                                                                                    Txt_gm32.Enter,
                                                                                    Txt_gm33.Enter,
                                                                                    Txt_gm34.Enter,
                                                                                    Txt_gm35.Enter,
                                                                                    Txt_gm36.Enter,
                                                                                    Txt_gm37.Enter,
                                                                                    Txt_gm38.Enter,
                                                                                    Txt_gm39.Enter,
                                                                                    Txt_gm40.Enter

        Dim Num As Integer
        Dim obj As TextBox = DirectCast(sender, TextBox)
        ' Mid from position 7 takes the rest of the name, so Txt_gm09 gives "09", which Val reads
        ' as 9.
        Num = CInt(Val(Mid(obj.Name, 7)))

        ' Dsp_Number is set only for Num 0 to 5 and 8 to 11; for 6, 7 and 12 upward it keeps its
        ' previous value. For example, Txt_gm09 sets Dsp_Number 3 and then redraws through
        ' DrawKuiSun.
        Select Case Num
            Case 0, 1, 5  '鋼管外径
                Dsp_Number = 0
            Case 2, 3, 4 '鋼管繰返枚数
                Dsp_Number = 1
            Case 8
                Dsp_Number = 2
            Case 9
                Dsp_Number = 3
            Case 10
                Dsp_Number = 4
            Case 11
                Dsp_Number = 5
        End Select

        ' Boxes 36 to 40 fall through every branch, so they redraw nothing but still get a
        ' status-bar hint.
        If 0 <= Num And Num <= 11 Then
            DrawKuiSun(Pic_bm, Pic_gm)
        ElseIf 12 <= Num And Num <= 24 Then
            DrawKuiHky(Pic_bm, Pic_gm)
        ElseIf 25 <= Num And Num <= 35 Then
            Select Case Num
                Case 25 To 32
                    DrawKuiTob(Pic_bm, Pic_gm)
                Case 33 To 35
                    DrawKuiRib(Pic_bm, Pic_gm)
            End Select
        End If

        ' A first argument of 0 marks a text box. The other handlers pass 1 for option buttons, 2
        ' for combo boxes, 3 for check boxes, 4 for group boxes and 5 for buttons, so the same Num
        ' can appear under different kinds.
        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(0, Num)

    End Sub

    ''' <summary>
    ''' Reads the box number the same way as Txt_Kui_Enter and lets Leave_Txt_gm rewrite the text in
    ''' that box's display format.
    ''' </summary>
    Private Sub Txt_Kui_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Txt_gm00.Leave,
                                                                                    Txt_gm01.Leave,
                                                                                    Txt_gm02.Leave,
                                                                                    Txt_gm03.Leave,
                                                                                    Txt_gm04.Leave,
                                                                                    Txt_gm05.Leave,
                                                                                    Txt_gm06.Leave,
                                                                                    Txt_gm07.Leave,
                                                                                    Txt_gm08.Leave,
                                                                                    Txt_gm09.Leave,
                                                                                    Txt_gm10.Leave,
                                                                                    Txt_gm11.Leave,
                                                                                    Txt_gm12.Leave,
                                                                                    Txt_gm13.Leave,
                                                                                    Txt_gm14.Leave,
                                                                                    Txt_gm15.Leave,
                                                                                    Txt_gm16.Leave,
                                                                                    Txt_gm17.Leave,
                                                                                    Txt_gm18.Leave,
                                                                                    Txt_gm19.Leave,
                                                                                    Txt_gm20.Leave,
                                                                                    Txt_gm21.Leave,
                                                                                    Txt_gm22.Leave,
                                                                                    Txt_gm23.Leave,
                                                                                    Txt_gm24.Leave,
                                                                                    Txt_gm25.Leave,
                                                                                    Txt_gm26.Leave,
                                                                                    Txt_gm27.Leave,
                                                                                    Txt_gm28.Leave,
                                                                                    Txt_gm29.Leave,
                                                                                    Txt_gm30.Leave,
                                                                                    Txt_gm31.Leave,
                                                                                    Txt_gm32.Leave,
                                                                                    Txt_gm33.Leave,
                                                                                    Txt_gm34.Leave,
                                                                                    Txt_gm35.Leave,
                                                                                    Txt_gm36.Leave,
                                                                                    Txt_gm37.Leave,
                                                                                    Txt_gm38.Leave,
                                                                                    Txt_gm39.Leave,
                                                                                    Txt_gm40.Leave

        Dim Num As Integer
        Dim obj As TextBox = DirectCast(sender, TextBox)
        Num = CInt(Val(Mid(obj.Name, 7)))

        Leave_Txt_gm(Num, obj)

    End Sub

    ''' <summary>
    ''' Shared MouseDown handler for all 41 text boxes; selecting the full text lets the existing
    ''' value be overwritten at once.
    ''' </summary>
    Private Sub Txt_Kui_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Txt_gm00.MouseDown,
                                                                                             Txt_gm01.MouseDown,
                                                                                             Txt_gm02.MouseDown,
                                                                                             Txt_gm03.MouseDown,
                                                                                             Txt_gm04.MouseDown,
                                                                                             Txt_gm05.MouseDown,
                                                                                             Txt_gm06.MouseDown,
                                                                                             Txt_gm07.MouseDown,
                                                                                             Txt_gm08.MouseDown,
                                                                                             Txt_gm09.MouseDown,
                                                                                             Txt_gm10.MouseDown,
                                                                                             Txt_gm11.MouseDown,
                                                                                             Txt_gm12.MouseDown,
                                                                                             Txt_gm13.MouseDown,
                                                                                             Txt_gm14.MouseDown,
                                                                                             Txt_gm15.MouseDown,
                                                                                             Txt_gm16.MouseDown,
                                                                                             Txt_gm17.MouseDown,
                                                                                             Txt_gm18.MouseDown,
                                                                                             Txt_gm19.MouseDown,
                                                                                             Txt_gm20.MouseDown,
                                                                                             Txt_gm21.MouseDown,
                                                                                             Txt_gm22.MouseDown,
                                                                                             Txt_gm23.MouseDown,
                                                                                             Txt_gm24.MouseDown,
                                                                                             Txt_gm25.MouseDown,
                                                                                             Txt_gm26.MouseDown,
                                                                                             Txt_gm27.MouseDown,
                                                                                             Txt_gm28.MouseDown,
                                                                                             Txt_gm29.MouseDown,
                                                                                             Txt_gm30.MouseDown,
                                                                                             Txt_gm31.MouseDown,
                                                                                             Txt_gm32.MouseDown,
                                                                                             Txt_gm33.MouseDown,
                                                                                             Txt_gm34.MouseDown,
                                                                                             Txt_gm35.MouseDown,
                                                                                             Txt_gm36.MouseDown,
                                                                                             Txt_gm37.MouseDown,
                                                                                             Txt_gm38.MouseDown,
                                                                                             Txt_gm39.MouseDown,
                                                                                             Txt_gm40.MouseDown

        Dim Num As Integer
        Dim obj As TextBox = DirectCast(sender, TextBox)
        Num = CInt(Val(Mid(obj.Name, 7)))

        obj.SelectAll()

    End Sub

    ''' <summary>
    ''' Rewrites a box's text in the Format pattern for its number after Val has parsed it, so
    ''' non-numeric text becomes 0 in that pattern: "abc" in Txt_gm00 becomes "0.000". The cases
    ''' cover every number from 0 to 40. Their decimals match the patterns Set_KuiTob_Data uses for
    ''' boxes 25 to 39.
    ''' </summary>
    Private Sub Leave_Txt_gm(ByVal Index As Integer, ByVal Txt As TextBox)

        Select Case Index
            Case 0, 1, 5 '鋼管外径
                ' "12.3456" becomes "12.346", and ".5" becomes "0.500" because the pattern keeps
                ' one integer digit.
                Txt.Text = Format(Val(Txt.Text), "#0.000")
            Case 2, 3, 4 '鋼管繰返枚数
                Txt.Text = Format(Val(Txt.Text), "##0.0")
            Case 7,
                 8,
                 9,
                 10,
                 12,
                 13,
                 14,
                 25,
                 26,
                 27,
                 31,
                 32,
                 36,
                 37,
                 38,
                 39
                Txt.Text = Format(Val(Txt.Text), "#0.000")
            Case 6,  '外面圧接鉄筋座金重量
                 11, '内面圧接鉄筋座金重量
                 15, '頭部鉄筋重量
                 18, '鋼管高さ入力（施工高さ）
                 34,
                 35,
                 40
                Txt.Text = Format(Val(Txt.Text), "##0.0")
            Case 16,
                 17,
                 19,
                 20,
                 21,
                 22,
                 23,
                 24,
                 33
                ' Whole-number boxes: 7.4 is shown as "7", and for boxes 20 and 33 this rounded
                ' figure is what CInt later stores.
                Txt.Text = Format(Val(Txt.Text), "##0")
            Case 28,
                 29,
                 30
                Txt.Text = Format(Val(Txt.Text), "##0.000000")
        End Select
    End Sub

    ''' <summary>
    ''' Status-bar hint for Opt_gm00 to Opt_gm04 under category 1, with the number taken from the
    ''' name.
    ''' </summary>
    Private Sub Opt_gm00_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Opt_gm01.Enter,
                                                                                     Opt_gm02.Enter,
                                                                                     Opt_gm03.Enter,
                                                                                     Opt_gm04.Enter,
                                                                                     Opt_gm00.Enter

        Dim obj As RadioButton = DirectCast(sender, RadioButton)
        Dim Num As Integer

        Num = CInt(Val(Mid(obj.Name, 7)))
        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(1, Num)


    End Sub

    ''' <summary>
    ''' Status-bar hint for Cmb_gm00 to Cmb_gm05 under category 2. Cmb_gm20 to Cmb_gm22 use the same
    ''' category through Cmb_Kui_Enter with numbers 20 to 22, so the two sets do not overlap.
    ''' </summary>
    Private Sub Cmb_gm00_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Cmb_gm00.Enter,
                                                                                     Cmb_gm01.Enter,
                                                                                     Cmb_gm02.Enter,
                                                                                     Cmb_gm03.Enter,
                                                                                     Cmb_gm04.Enter,
                                                                                     Cmb_gm05.Enter

        Dim obj As ComboBox = DirectCast(sender, ComboBox)
        Dim Num As Integer

        Num = CInt(Val(Mid(obj.Name, 7)))
        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(2, Num)

    End Sub

    ''' <summary>
    ''' Status-bar hint for Chk_gm00 and Chk_gm01 under category 3.
    ''' </summary>
    Private Sub Chk_gm_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Chk_gm00.Enter,
                                                                                   Chk_gm01.Enter

        Dim obj As CheckBox = DirectCast(sender, CheckBox)
        Dim Num As Integer

        Num = CInt(Val(Mid(obj.Name, 7)))
        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(3, Num)

    End Sub
    ''' <summary>
    ''' Uses MouseEnter rather than Enter, so the hint for Gpb_gm00 to Gpb_gm09 appears when the
    ''' pointer moves over a group box.
    ''' </summary>
    Private Sub Gpb_gm00_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Gpb_gm00.MouseEnter,
                                                                                          Gpb_gm02.MouseEnter,
                                                                                          Gpb_gm03.MouseEnter,
                                                                                          Gpb_gm04.MouseEnter,
                                                                                          Gpb_gm05.MouseEnter,
                                                                                          Gpb_gm06.MouseEnter,
                                                                                          Gpb_gm07.MouseEnter,
                                                                                          Gpb_gm08.MouseEnter,
                                                                                          Gpb_gm09.MouseEnter,
                                                                                          Gpb_gm01.MouseEnter

        Dim obj As GroupBox = DirectCast(sender, GroupBox)
        Dim Num As Integer

        Num = CInt(Val(Mid(obj.Name, 7)))
        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(4, Num)

    End Sub


    ''' <summary>
    ''' Status-bar hint for Btn_gm10 and Btn_gm11 under category 5, with Num 10 or 11.
    ''' </summary>
    Private Sub Btn_gm00_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_gm10.Enter,
                                                                                     Btn_gm11.Enter


        Dim obj As Button = DirectCast(sender, Button)
        Dim Num As Integer


        Num = CInt(Val(Mid(obj.Name, 7)))
        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(5, Num)

    End Sub


    ''' <summary>
    ''' Each of Cmb_gm20 to Cmb_gm22 sets Dsp_Number 1, the value Txt_Kui_Enter uses for boxes 2 to
    ''' 4, before redrawing through DrawKuiSun.
    ''' </summary>
    Private Sub Cmb_Kui_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Cmb_gm20.Enter,
                                                                                    Cmb_gm21.Enter,
                                                                                    Cmb_gm22.Enter

        Dim obj As ComboBox = DirectCast(sender, ComboBox)
        Dim Num As Integer

        Num = CInt(Val(Mid(obj.Name, 7)))

        Dsp_Number = 1
        DrawKuiSun(Pic_bm, Pic_gm)

        ToolStripStatusLabel1.Text = Msg_Dsp_KuiSun(2, Num)

    End Sub

    Private Sub Cmb_Kui_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Cmb_gm20.Leave,
                                                                                    Cmb_gm21.Leave,
                                                                                    Cmb_gm22.Leave


    End Sub

    Private Sub Cmb_Kui_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Cmb_gm20.MouseDown,
                                                                                             Cmb_gm21.MouseDown,
                                                                                             Cmb_gm22.MouseDown

    End Sub

    ''' <summary>
    ''' When Cmb_gm20's selection changes, refills Cmb_Kz(1) and Cmb_Kz(2) with the thicknesses for
    ''' the diameter in Cmb_Kz(0)'s text, through the ComboBox form of Set_Cmb_Atsusa. CDbl needs
    ''' that text to be a number; unlike Val, it raises an exception for non-numeric text.
    ''' </summary>
    Private Sub Cmb_gm20_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Cmb_gm20.SelectedIndexChanged
        Dim Num As Integer


        For Num = 1 To 2
            ' Both lists are built from the same D, so they receive the same entries, and each
            ' shows its first thickness when the diameter is found.
            Set_Cmb_Atsusa(Cmb_Kz(Num), CDbl(Cmb_Kz(0).Text))
        Next Num

    End Sub

End Class
