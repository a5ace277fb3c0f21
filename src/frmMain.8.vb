' Moves bridge data between the shared Blgdata model and the controls on the main form's tabs, and
' reports whether that data differs from Chk_Blg and CKui. SetTabData_Jbk rebuilds the pages of
' Tab_gm(2) from Tab_Pg20, choosing the girder pages or the checked RC pages by
' Blgdata.Kihon.S_Syurui. It then writes model values into text boxes, check boxes, option buttons
' and grids, and redraws the preview pictures. SetTabData_Dos and GetTabData_Dos write and read
' the soil-layer controls, and SetTabData_Dos uses FILE_NEW_FLG to decide whether its panels are
' enabled. ChkTabData_Hky and ChkTabData_Dos return 0 only when every compared value matches, and
' -1 otherwise.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '中間タブコントロール用
    ''**RC中間中詳細

    Private Tab_Pg20() As TabPage

    ''' <summary>
    ''' Two check boxes that mirror Blgdata.sw_cpy_Dos(0) and (1) as 0 or 1; SetTabData_Dos writes
    ''' them and GetTabData_Dos reads them back.
    ''' </summary>
    Public Chk_KC40() As CheckBox

    ''' <summary>
    ''' While 0, SetTabData_Dos enables the soil panels only if some pile has soil layers; once
    ''' nonzero, the panels stay disabled.
    ''' </summary>
    Public FILE_NEW_FLG As Integer

    ''' <summary>
    ''' Enabled only in the girder branch of SetTabData_Jbk.
    ''' </summary>
    Friend WithEvents Gpb_gm0205 As System.Windows.Forms.GroupBox

#Region "塔屋計算結果抜粋  Tab_Pg20"


    ''' <summary>
    ''' Pages 4 to 8 of Tab_Pg20 serve the girder type (S_Syurui = 0), and pages 0 to 3 serve the RC
    ''' sections, so the page set and the controls filled depend on that one switch.
    ''' </summary>
    Private Sub SetTabData_Jbk()
        Dim i, j As Integer
        ' Maps RC check box i to its tab page: box 0 shows page 1, box 1 page 3, box 2 page 0 and
        ' box 3 page 2, so the pages are added in that order.
        Dim a(3), b(1) As Integer

        a(0) = 1
        a(1) = 3
        a(2) = 0
        a(3) = 2


        ' Removing from the last index down keeps the remaining indices valid while the collection
        ' shrinks.
        For i = Tab_gm(2).TabPages.Count - 1 To 0 Step -1
            Tab_gm(2).TabPages.RemoveAt(i)
        Next i


        '上部工タイプ判定
        'PC・鋼T桁橋
        If Blgdata.Kihon.S_Syurui = 0 Then

            For i = 4 To 8
                Tab_gm(2).TabPages.Add(Tab_Pg20(i))
            Next i

            ' Must be set before the drawing choice below, which reads this check box.
            Chk_gm0201.Checked = Blgdata.Jobuko.PC.sw_Uke <> 0

            ' Txt_gm20(10) takes the bridge width when the beams run on the Y axis and the length
            ' when they run on the X axis.
            If Blgdata.Kihon.UkehariPos = 0 Then        '受梁の配置　0:Ｙ軸　1:Ｘ軸
                Txt_gm20(10).Text = Format(Blgdata.Kihon.B_Width, "#0.000")
            Else
                Txt_gm20(10).Text = Format(Blgdata.Kihon.B_Length, "#0.000")
            End If

            'PC桁配置表示を更新
            Set_Grid_PC_Hr_Data(GridofPCJBK_Uke)

            '受け梁間隔設定

            For i = 0 To 6
                ' The seven spacings A(0) to A(6) fill Txt_gm20(3) to Txt_gm20(9).
                Txt_gm20(i + 3).Text = Format(Blgdata.Jobuko.PC.Ukehari.A(i), "#0.000")

            Next i

            Chk_Ukehari_Length()

            ' Unchecked draws the plain beam outline; checked draws the shape from
            ' GridofPCJBK_Uke, which was refreshed just above.
            If Chk_gm0201.Checked = False Then

                Draw_PCData.DrawUkehari_T(Pic_bm(6), Pic_gm(6))
            Else
                Draw_PCData.DrawUkeHari_KeijoData(Pic_bm(6), Pic_gm(6), GridofPCJBK_Uke)
            End If

            ' For each end i, tsw(i) = 0 clears Chk_gm20(8 + i) and any other value checks it;
            ' d(i) goes to Txt_gm20(42 + i) and e(i) to Txt_gm20(44 + i).
            For i = 0 To 1
                Select Case Blgdata.Jobuko.PC.Ukehari.tsw(i)
                    Case 0
                        Chk_gm20(i + 8).Checked = False
                    Case Else
                        Chk_gm20(i + 8).Checked = True
                End Select

                Txt_gm20(i + 42).Text = Format(Blgdata.Jobuko.PC.Ukehari.d(i), "#0.000")
                Txt_gm20(i + 44).Text = Format(Blgdata.Jobuko.PC.Ukehari.e(i), "#0.000")
            Next i


            Chk_gm_UkehariDmn_Enabled()

            'Grid側のデータ設定
            Set_Grid_GLength_Data(GridofGLength)

            Chk_gm0211.Text = "1列目の形状変更"
            ' The second label takes its row count from Num at the index given by UkehariPos, so
            ' the axis switch decides which count is shown.
            Chk_gm0212.Text = Blgdata.Num(Blgdata.Kihon.UkehariPos).ToString & "列目の形状変更"

            ' UkeDan 0 and 1 each have their own option button; any other value selects
            ' Opt_gm0202.
            If Blgdata.Jobuko.PC.UkeDan = 0 Then

                Opt_gm0200.Checked = True

            ElseIf Blgdata.Jobuko.PC.UkeDan = 1 Then

                Opt_gm0201.Checked = True
            Else
                Opt_gm0202.Checked = True
            End If

            Txt_gm20(12).Text = Format(Blgdata.Jobuko.PC.U_Gnma, "##0.0")

            Set_Grid_PileMode_Data(GridofPil_Mode)

            'PC桁橋受け梁部の形状変更-1
            If Blgdata.Jobuko.PC.sw_UkeHri(0) = 0 Then
                ' Any nonzero sw_UkeHri(0) selects Opt_gm0210 instead; the next pair works the
                ' same way for sw_UkeHri(1).
                Opt_gm0209.Checked = True
            Else
                Opt_gm0210.Checked = True
            End If
            'PC桁橋受け梁部の形状変更-2
            If Blgdata.Jobuko.PC.sw_UkeHri(1) = 0 Then
                Opt_gm0211.Checked = True
            Else
                Opt_gm0212.Checked = True
            End If

            If Blgdata.Kihon.UkehariPos = 0 Then        '受梁の配置　0:Ｙ軸　1:Ｘ軸

                ' The first support is always numbered 1; the second uses KuiCount(0) on the Y
                ' axis and KuiCount(1) on the X axis, and the group box titles repeat the same
                ' numbers.
                GridofPil_Mode.Rows.Item(0).HeaderCell.Value = "支点部" & StrTool.ValToStr(1, "#0", 2)
                GridofPil_Mode.Rows.Item(1).HeaderCell.Value = "支点部" & StrTool.ValToStr(Blgdata.Kihon.KuiCount(0), "#0", 2)

                'PC桁橋ウエブ・端部の補強厚　支承条件-1
                Gpb_gm0224.Text = ("支点部" & StrTool.ValToStr(1, "#0", 2)) & "－受梁の考慮"
                'PC桁橋ウエブ・端部の補強厚　支承条件-2
                Gpb_gm0225.Text = ("支点部" & StrTool.ValToStr(Blgdata.Kihon.KuiCount(0), "#0", 2)) & "－受梁の考慮"
            Else

                GridofPil_Mode.Rows.Item(0).HeaderCell.Value = "支点部" & StrTool.ValToStr(1, "#0", 2)
                GridofPil_Mode.Rows.Item(1).HeaderCell.Value = "支点部" & StrTool.ValToStr(Blgdata.Kihon.KuiCount(1), "#0", 2)

                'PC桁橋ウエブ・端部の補強厚　支承条件-1
                Gpb_gm0224.Text = ("支点部" & StrTool.ValToStr(1, "#0", 2)) & "－受梁の考慮"
                'PC桁橋ウエブ・端部の補強厚　支承条件-2
                Gpb_gm0225.Text = ("支点部" & StrTool.ValToStr(Blgdata.Kihon.KuiCount(1), "#0", 2)) & "－受梁の考慮"
            End If


            Gpb_gm0205.Enabled = True


            ''中間ホロープレストコンクリート被覆桁
            Chk_gm0202.Checked = Blgdata.Jobuko.PC.sw_Hro <> 0

            ' Copies the raw sw_Hro value, not the 0 or 1 of the check box.
            Draw_PCData.sw_Hrs_FLG = Blgdata.Jobuko.PC.sw_Hro


            ' The button follows the check box only at load time here.
            Btn_gm0224.Enabled = Chk_gm0202.Checked


            Set_TabPage_Enabled_203(False, 6)

            ' Clamps HoroNum to the last combo item, e.g. with 5 items a stored 7 becomes 4;
            ' values below the count are left as they are.
            If Blgdata.HoroNum >= Cmb_gm0200.Items.Count Then Blgdata.HoroNum = Cmb_gm0200.Items.Count - 1

            If Blgdata.Jobuko.PC.sw_Hrs = 0 Then

                ' Runs only while sw_Hrs is 0, passing that 0 to Copy; setting the flag to 1
                ' afterwards keeps later loads from repeating the copy.
                Blgdata.Jobuko.PC.Horo_T.Copy(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum), 0, Blgdata.Jobuko.PC.sw_Hrs)  'Hrs1選択時 copy
                Blgdata.Jobuko.PC.sw_Hrs = 1
            End If

            ' Both the selected Horo entry and Horo_T are recalculated with the same HDanse before
            ' they are drawn.
            Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).Cal_HoroShgn(Blgdata.Jobuko.PC.HDanse)
            Blgdata.Jobuko.PC.Horo_T.Cal_HoroShgn(Blgdata.Jobuko.PC.HDanse)

            ' i takes the combo index set here and drives both drawings; the last argument, 0 or
            ' 1, picks between the two pictures.
            Cmb_gm0200.SelectedIndex = Blgdata.HoroNum

            i = Cmb_gm0200.SelectedIndex


            Draw_PCData.DrawHoro(i, Pic_bm(7), Pic_gm(7), Cmb_gm0200, 0)
            Draw_PCData.DrawHoro(i, Pic_bm(8), Pic_gm(8), Cmb_gm0200, 1)


            ' The boxes are not in model order: H_Gnma goes to 15, HDanse to 16, K_Gnma to 17 and
            ' KDanse to 18.
            Txt_gm20(13).Text = Format(Blgdata.Jobuko.PC.HoroCnt, "##0")
            Txt_gm20(14).Text = Format(Blgdata.Jobuko.PC.WM_Hba, "#0.000")
            Txt_gm20(15).Text = Format(Blgdata.Jobuko.PC.H_Gnma, "#0.0")
            Txt_gm20(17).Text = Format(Blgdata.Jobuko.PC.K_Gnma, "#0.0")
            Txt_gm20(16).Text = Format(Blgdata.Jobuko.PC.HDanse, "#0.000")
            Txt_gm20(18).Text = Format(Blgdata.Jobuko.PC.KDanse, "#0.000")

            If Blgdata.Jobuko.PC.HoroKJ = 0 Then
                Opt_gm0213.Checked = True
            Else
                Opt_gm0214.Checked = True
            End If

            SetChk_Grid_HoroLen_Data(GridofHoroLen)

            ' Set_DrawTifuku later passes this text, so it must be filled before the drawing loop
            ' below.
            Txt_gm20(0).Text = Format(Blgdata.Jobuko.PC.HosoAtsu, "#0.000")

            Chk_KurumaDome_of_CheckedChanged()

            ' For side i, Haba_d goes to Txt_gm20(19 + i) and Haba_u to Txt_gm20(21 + i); Pattern
            ' 0, 1 or other selects Opt_gm20(3i + 3), (3i + 4) or (3i + 5), e.g. side 1 with
            ' pattern 1 selects Opt_gm20(7).
            For i = 0 To 1
                Txt_gm20(i + 19).Text = Format(Blgdata.Jobuko.PC.Tifuku(i).Haba_d, "#0.000")
                Txt_gm20(i + 21).Text = Format(Blgdata.Jobuko.PC.Tifuku(i).Haba_u, "#0.000")
                Select Case Blgdata.Jobuko.PC.Tifuku(i).Pattern

                    Case 0
                        Opt_gm20(i * 3 + 3).Checked = True
                    Case 1
                        Opt_gm20(i * 3 + 4).Checked = True
                    Case Else
                        Opt_gm20(i * 3 + 5).Checked = True

                End Select

            Next i

            ' The same two group boxes are titled sea side and land side on the Y axis, and left
            ' and right on the X axis.
            If Blgdata.Kihon.UkehariPos = 0 Then        '受梁の配置　0:Ｙ軸　1:Ｘ軸
                Gpb_gm0220.Text = "海側地覆"
                Gpb_gm0221.Text = "陸側地覆"

            Else
                Gpb_gm0220.Text = "左側地覆"
                Gpb_gm0221.Text = "右側地覆"

            End If

            Txt_gm20(1).Text = Format(Blgdata.Jobuko.PC.T_Gnma, "#0.0")
            Txt_gm20(2).Text = Format(Blgdata.Jobuko.PC.Hoso_Gnma, "#0.0")

            Txt_gm20(29).Text = Format(Blgdata.Jobuko.PC.CS_Gnma, "#0.0")

            ' sw_Rn_Hs(i) = 0 clears Chk_gm20(10 + i); any other value checks it.
            For i = 0 To 1
                Select Case Blgdata.Jobuko.PC.sw_Rn_Hs(i)
                    Case 0
                        Chk_gm20(i + 10).Checked = False
                    Case Else
                        Chk_gm20(i + 10).Checked = True
                End Select

            Next i

            ' Runs with 3 and 6 only, drawing side 0 and then side 1; it must follow the option
            ' buttons set above, because Set_DrawTifuku reads them.
            For i = 3 To 6 Step 3
                Call Set_DrawTifuku(i)
            Next i

            Txt_gm20(27).Text = Format(Blgdata.Jobuko.PC.CS_b, "#0.000")
            Txt_gm20(28).Text = Format(Blgdata.Jobuko.PC.CS_h, "#0.000")

            ' CS_sw(i) drives Chk_gm20(4 + i) and CS_Ps(i) fills Txt_gm20(23 + i), for i from 0 to
            ' 3.
            For i = 0 To 3
                Chk_gm20(i + 4).Checked = Blgdata.Jobuko.PC.CS_sw(i) <> 0
                Txt_gm20(i + 23).Text = Format(Blgdata.Jobuko.PC.CS_Ps(i), "#0.000")

            Next i

        Else
            ' Only checked sections get a tab page, but the grids and text boxes of all four
            ' sections are filled either way.
            For i = 0 To 3

                If Chk_gm01(i).Checked = True Then

                    Tab_gm(2).TabPages.Add(Tab_Pg20(a(i)))

                End If

                Set_Grid_RC_Jj_Data(GridofRCJBK_ji(i), i)

                Set_Grid_RC_Hr_Data(GridofRCJBK_Sn(i), i)

                Txt_gmRC(i, 0).Text = Format(Blgdata.Jobuko.RC.Hr(i).HosoAtsu, "##0.000")
                ' Every section shows the same single Epron value.
                Txt_gmRC(i, 1).Text = Format(Blgdata.Jobuko.RC.Epron, "#0.0")

                Txt_gmRC(i, 2).Text = Format(Blgdata.Jobuko.RC.Hr(i).B_Atsu, "#0.000")

                ' Only Saika(i) = 1 checks Chk_gm20(i); any other value clears it.
                If Blgdata.Saika(i) = 1 Then
                    Chk_gm20(i).Checked = True
                Else
                    Chk_gm20(i).Checked = False

                End If
            Next i


        End If

    End Sub


    ''' <summary>
    ''' Turns the two sides' option buttons into codes, 1 for the first button, 0 for the second and
    ''' -1 for the third. Index 3 to 5 selects side 0 and 6 to 8 side 1; any other index leaves j at
    ''' 2, its value after the loop.
    ''' </summary>
    Private Sub Set_DrawTifuku(ByVal Index As Integer)

        Dim j As Integer
        Dim a(1) As Integer

        For j = 0 To 1

            If Opt_gm20(j * 3 + 3).Checked = True Then
                a(j) = 1
            ElseIf Opt_gm20(j * 3 + 4).Checked = True Then
                a(j) = 0

            Else
                a(j) = -1
            End If

        Next j

        Select Case Index
            Case 3 To 5
                j = 0
            Case 6 To 8
                j = 1
        End Select

        ' The first argument is fixed at -1, and the text of Txt_gm20(0) is passed unconverted.
        Draw_PCData.DrawTifuku(-1, j, a(0), a(1), Txt_gm20(0).Text, Pic_bm(10), Pic_gm(10))

    End Sub

    ''' <summary>
    ''' Sets sw to -1 on any difference and keeps checking, so the result is -1 if one or more
    ''' values differ and 0 only when all match.
    ''' </summary>
    Private Function ChkTabData_Hky() As Integer
        Dim i, j As Integer

        Dim k As Integer

        Dim sw As Integer = 0

        ' Real values count as equal within 0.001, e.g. 2.0005 against 2.0 differs by 0.0005 and
        ' leaves sw at 0.
        If Math.Abs(Blgdata.Kihon.Std_Fuk - Chk_Blg.Kihon.Std_Fuk) >= 0.001 Then
            sw = -1
        End If


        If Math.Abs(Blgdata.Kihon.Fck_Chk - Chk_Blg.Kihon.Fck_Chk) >= 0.001 Then
            sw = -1
        End If

        ' The per-pile comparison runs only when both pile counts match; if a count differs, the
        ' piles are skipped and that difference alone does not set sw here.
        If Blgdata.Kihon.KuiCount(0) = Chk_Blg.Kihon.KuiCount(0) And _
            Blgdata.Kihon.KuiCount(1) = Chk_Blg.Kihon.KuiCount(1) Then

            ' Piles and rows are indexed from 1 up to their counts.
            For i = 1 To Blgdata.Kihon.KuiCount(0)

                For j = 1 To Blgdata.Kihon.KuiCount(1)

                    If Pile(i).KRow(j).Hky.sw_Hokyo <> CKui(i).KRow(j).Hky.sw_Hokyo Then sw = -1
                    If Pile(i).KRow(j).Hky.Hyoko(0) <> CKui(i).KRow(j).Hky.Hyoko(0) Then sw = -1
                    If Pile(i).KRow(j).Hky.Hyoko(1) <> CKui(i).KRow(j).Hky.Hyoko(1) Then sw = -1

                    If Pile(i).KRow(j).Hky.m_dEss <> CKui(i).KRow(j).Hky.m_dEss Then sw = -1

                    If Pile(i).KRow(j).Hky.H_Jiju <> CKui(i).KRow(j).Hky.H_Jiju Then sw = -1
                    If Pile(i).KRow(j).Hky.Atsu_S <> CKui(i).KRow(j).Hky.Atsu_S Then sw = -1
                    If Pile(i).KRow(j).Hky.Yst_nd <> CKui(i).KRow(j).Hky.Yst_nd Then sw = -1               'ウエブ材料
                    If Pile(i).KRow(j).Hky.YstTgn <> CKui(i).KRow(j).Hky.YstTgn Then sw = -1
                    If Pile(i).KRow(j).Hky.Kzi <> CKui(i).KRow(j).Hky.Kzi Then sw = -1
                    If Pile(i).KRow(j).Hky.Atsu_C <> CKui(i).KRow(j).Hky.Atsu_C Then sw = -1               'コンクリート厚
                    If Pile(i).KRow(j).Hky.TK_Num <> CKui(i).KRow(j).Hky.TK_Num Then sw = -1
                    If Pile(i).KRow(j).Hky.YkKb <> CKui(i).KRow(j).Hky.YkKb Then sw = -1
                    If Pile(i).KRow(j).Hky.Std_j <> CKui(i).KRow(j).Hky.Std_j Then sw = -1
                    If Pile(i).KRow(j).Hky.Std_h <> CKui(i).KRow(j).Hky.Std_h Then sw = -1
                    If Pile(i).KRow(j).Hky.W_C <> CKui(i).KRow(j).Hky.W_C Then sw = -1
                    If Pile(i).KRow(j).Hky.sw_Kei_S <> CKui(i).KRow(j).Hky.sw_Kei_S Then sw = -1         '0501
                    If Pile(i).KRow(j).Hky.KuiKei_S <> CKui(i).KRow(j).Hky.KuiKei_S Then sw = -1         '0503

                    ' Compares both elements, 0 and 1, of each paired array exactly.
                    For k = 0 To 1
                        If Pile(i).KRow(j).Hky.TKDan(k) <> CKui(i).KRow(j).Hky.TKDan(k) Then sw = -1  '材料厚 断面高
                        If Pile(i).KRow(j).Hky.TKHon(k) <> CKui(i).KRow(j).Hky.TKHon(k) Then sw = -1  '材料厚 本数
                        If Pile(i).KRow(j).Hky.Slt_B(k) <> CKui(i).KRow(j).Hky.Slt_B(k) Then sw = -1  'スチフナー　幅
                        If Pile(i).KRow(j).Hky.Slt_L(k) <> CKui(i).KRow(j).Hky.Slt_L(k) Then sw = -1  'スチフナー　長さ
                        If Pile(i).KRow(j).Hky.Slt_N(k) <> CKui(i).KRow(j).Hky.Slt_N(k) Then sw = -1  'スチフナー　枚数

                    Next k
                    ' Only Fsk(0) is compared; a differing Np sets sw without comparing any
                    ' entries.
                    k = 0
                    If Pile(i).KRow(j).Fsk(k).Np <> CKui(i).KRow(j).Fsk(k).Np Then
                        sw = -1
                    Else
                        ' Fsk entries run from 0 to Np - 1 and use the 0.001 tolerance, unlike the
                        ' exact comparisons of the Hky fields above.
                        For m As Integer = 0 To Pile(i).KRow(j).Fsk(k).Np - 1
                            If Math.Abs(Pile(i).KRow(j).Fsk(k).LvSW(m) - CKui(i).KRow(j).Fsk(k).LvSW(m)) >= 0.001 Then sw = -1     '段数
                            If Math.Abs(Pile(i).KRow(j).Fsk(k).LvHe(m) - CKui(i).KRow(j).Fsk(k).LvHe(m)) >= 0.001 Then sw = -1     '位置
                            If Math.Abs(Pile(i).KRow(j).Fsk(k).DVal(m) - CKui(i).KRow(j).Fsk(k).DVal(m)) >= 0.001 Then sw = -1     '径
                            If Math.Abs(Pile(i).KRow(j).Fsk(k).Bosk(m) - CKui(i).KRow(j).Fsk(k).Bosk(m)) >= 0.001 Then sw = -1     '本数
                        Next m
                    End If
                Next j
            Next i

        End If

        ' Only sw_cpy_Kui(1) and sw_cpy_Fsk(2) and (3) take part in the comparison.
        If Blgdata.sw_cpy_Kui(1) <> Chk_Blg.sw_cpy_Kui(1) Then sw = -1
        For i = 2 To 3
            If Blgdata.sw_cpy_Fsk(i) <> Chk_Blg.sw_cpy_Fsk(i) Then sw = -1
        Next i


        Return sw

    End Function


    ''' <summary>
    ''' Follows the same pattern as ChkTabData_Hky for the soil layers and the Kihon values read by
    ''' GetTabData_Dos, with exact comparisons throughout.
    ''' </summary>
    Private Function ChkTabData_Dos() As Integer
        Dim i, j As Integer

        Dim sw As Integer = 0

        If Blgdata.Kihon.KuiCount(0) = Chk_Blg.Kihon.KuiCount(0) And _
                    Blgdata.Kihon.KuiCount(1) = Chk_Blg.Kihon.KuiCount(1) Then

            For i = 1 To Blgdata.Kihon.KuiCount(0)

                For j = 1 To Blgdata.Kihon.KuiCount(1)

                    If Pile(i).KRow(j).Doso.Np <> CKui(i).KRow(j).Doso.Np Then
                        sw = -1
                    Else

                        ' Unlike Fsk, Doso entries run from 1 to Np.
                        For k As Integer = 1 To Pile(i).KRow(j).Doso.Np
                            If Pile(i).KRow(j).Doso.Hyoko(k) <> CKui(i).KRow(j).Doso.Hyoko(k) Then sw = -1          'T0611

                            If Pile(i).KRow(j).Doso.C0(k) <> CKui(i).KRow(j).Doso.C0(k) Then sw = -1                'T0611
                            If Pile(i).KRow(j).Doso.kz(k) <> CKui(i).KRow(j).Doso.kz(k) Then sw = -1                'T0611
                            If Pile(i).KRow(j).Doso.CKjun(k) <> CKui(i).KRow(j).Doso.CKjun(k) Then sw = -1          'T0611
                            If Pile(i).KRow(j).Doso.SijiSW(k) <> CKui(i).KRow(j).Doso.SijiSW(k) Then sw = -1          'T0611
                            If Pile(i).KRow(j).Doso.khCal(k) <> CKui(i).KRow(j).Doso.khCal(k) Then sw = -1          'T0611
                            If Pile(i).KRow(j).Doso.N0(k) <> CKui(i).KRow(j).Doso.N0(k) Then sw = -1                'T0611
                            If Pile(i).KRow(j).Doso.KH(k) <> CKui(i).KRow(j).Doso.KH(k) Then sw = -1                'T0611
                            ' e0 and E0 name the same member, since Visual Basic identifiers
                            ' ignore case.
                            If Pile(i).KRow(j).Doso.e0(k) <> CKui(i).KRow(j).Doso.E0(k) Then sw = -1                'T0611

                        Next k

                    End If
                Next j
            Next i

        End If

        If Blgdata.Kihon.Bunbo <> Chk_Blg.Kihon.Bunbo Then sw = -1

        For i = 0 To 1
            If Blgdata.Kihon.alf(i) <> Chk_Blg.Kihon.alf(i) Then sw = -1                         '0501
        Next i


        If Blgdata.sw_cpy_Dos(0) <> Chk_Blg.sw_cpy_Dos(0) Then
            sw = -1
        End If

        If Blgdata.sw_cpy_Dos(1) <> Chk_Blg.sw_cpy_Dos(1) Then
            sw = -1
        End If

        Return sw

    End Function

#End Region

#Region "塔屋計算結果抜粋　下部工-杭配置表"
    ''' <summary>
    ''' Reads the soil page back into Blgdata; it is the reverse of SetTabData_Dos.
    ''' </summary>
    Private Sub GetTabData_Dos()

        Get_Grid_Doso_Data(GridofDoso)

        ' Val reads the leading number and yields 0 when there is none, e.g. "abc" gives 0 and
        ' "12.5m" gives 12.5.
        Blgdata.Kihon.Bunbo = Val(Txt_gm0400.Text)

        Blgdata.Kihon.alf(0) = Val(Txt_gm0401.Text)
        Blgdata.Kihon.alf(1) = Val(Txt_gm0402.Text)

        ' A checked box stores 1 and an unchecked box stores 0, so later comparisons see only
        ' these two values.
        If Chk_KC40(0).Checked = False Then
            Blgdata.sw_cpy_Dos(0) = 0
        Else
            Blgdata.sw_cpy_Dos(0) = 1
        End If
        If Chk_KC40(1).Checked = False Then
            Blgdata.sw_cpy_Dos(1) = 0
        Else
            Blgdata.sw_cpy_Dos(1) = 1
        End If

        ' Stores SelectedIndex as it is, so no selection is saved as -1.
        Blgdata.Nm_cpy_Dos(0) = Cmb_gm0400.SelectedIndex                'T0611
        Blgdata.Nm_cpy_Dos(1) = Cmb_gm0401.SelectedIndex                'T0611


    End Sub

    ''' <summary>
    ''' Decides whether the copy panels are enabled, then fills the grid, text boxes, check boxes
    ''' and combos from Blgdata.
    ''' </summary>
    Private Sub SetTabData_Dos()

        ' Counts the piles that have at least one soil layer; with none, the flag is set to 1 so
        ' later calls skip the count and keep the panels disabled.
        If FILE_NEW_FLG = 0 Then
            Dim i, j As Integer
            Dim k As Integer = 0

            For i = 1 To Blgdata.Kihon.KuiCount(0)

                For j = 1 To Blgdata.Kihon.KuiCount(1)

                    If Pile(i).KRow(j).Doso.Np > 0 Then
                        k = k + 1
                    End If

                Next j

            Next i

            If k > 0 Then
                Pnl_gm0402.Enabled = True
                Pnl_gm0403.Enabled = True
            Else
                FILE_NEW_FLG = 1
                Pnl_gm0402.Enabled = False
                Pnl_gm0403.Enabled = False
            End If

        Else
            Pnl_gm0402.Enabled = False
            Pnl_gm0403.Enabled = False

        End If

        ' The grid is filled whatever the panels' state.
        Set_Grid_Doso_Data(GridofDoso)


        Txt_gm0400.Text = Format(Blgdata.Kihon.Bunbo, "#0.0")


        Txt_gm0401.Text = Format(Blgdata.Kihon.alf(0), "#0.0")                      '0501
        Txt_gm0402.Text = Format(Blgdata.Kihon.alf(1), "#0.0")                      '0501


        If Blgdata.sw_cpy_Dos(0) = 0 Then
            Chk_KC40(0).Checked = False
        Else
            Chk_KC40(0).Checked = True
        End If
        If Blgdata.sw_cpy_Dos(1) = 0 Then
            Chk_KC40(1).Checked = False
        Else
            Chk_KC40(1).Checked = True
        End If


        ' A stored index at or past the item count falls back to 0, e.g. 3 items and a stored 5
        ' select item 0; a stored -1 passes the test and clears the selection.
        If Cmb_gm0400.Items.Count > Blgdata.Nm_cpy_Dos(0) Then                      'T0611
            Cmb_gm0400.SelectedIndex = Blgdata.Nm_cpy_Dos(0)                        'T0611
        Else
            Cmb_gm0400.SelectedIndex = 0
        End If

        If Cmb_gm0401.Items.Count > Blgdata.Nm_cpy_Dos(1) Then                      'T0611
            Cmb_gm0401.SelectedIndex = Blgdata.Nm_cpy_Dos(1)                        'T0611
        Else
            Cmb_gm0401.SelectedIndex = 0
        End If
    End Sub
#End Region

End Class
