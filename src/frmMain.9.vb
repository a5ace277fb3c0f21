' Copies the pile calculation settings and the crack-check standard values between this form's
' controls and the shared Blgdata record. GetTabData_Cal and GetTabData_Gnk read option buttons,
' check boxes, text boxes, combo boxes and grids into Blgdata. SetTabData_Cal and SetTabData_Gnk
' write the same fields back into the controls, and SetTabData_Cal also adjusts visibility,
' enabled state and captions from Blgdata.Kihon and other fields. ChkTabData_Gnk compares
' Blgdata.Gnk with Chk_Blg.Gnk to report whether any crack-check value differs. The focus handlers
' raise or lower frmBKDsp and frmMSK as topmost windows while their flags are set.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the calculation tab into Blgdata. Most two-button groups store 0 when the first button
    ''' is checked and 1 otherwise, so any state except the first button checked, including neither
    ''' checked, stores 1. SetTabData_Cal uses the same 0/1 codes to pick which button to check, so
    ''' the two routines must keep matching pairs.
    ''' </summary>
    Private Sub GetTabData_Cal()
        Dim i As Integer
        '----- 杭の計算条件
        Call Get_Grid_CalJoken_Data(GridofCalJoken)

        ' Stores 0 for Opt_gm0737 and 1 otherwise; SetTabData_Cal maps 0 back to Opt_gm0737 and
        ' any other value to Opt_gm0738.
        If Opt_gm0737.Checked Then
            Blgdata.Cal.sw_Jsn_gk = 0
        Else
            Blgdata.Cal.sw_Jsn_gk = 1
        End If

        ' Val takes the leading numeric part of the text and gives 0 for blank or non-numeric
        ' input, so "1.5m" stores 1.5 and "abc" stores 0.
        Blgdata.Cal.JsnGyko(0) = Val(Txt_gm0707.Text)
        Blgdata.Cal.Jsn_H11(0, 0) = Val(Txt_gm0708.Text)
        Blgdata.Cal.Jsn_H11(0, 1) = Val(Txt_gm0709.Text)
        Blgdata.Cal.Jsn_H11(0, 2) = Val(Txt_gm0710.Text)
        ' Only slot 0 has text boxes; slots 1 to 3 are overwritten with copies of it, so after
        ' this loop all four slots of JsnGyko and of each Jsn_H11 column hold the same value.
        For i = 1 To 3
            Blgdata.Cal.JsnGyko(i) = Blgdata.Cal.JsnGyko(0)
            Blgdata.Cal.Jsn_H11(i, 0) = Blgdata.Cal.Jsn_H11(0, 0)
            Blgdata.Cal.Jsn_H11(i, 1) = Blgdata.Cal.Jsn_H11(0, 1)
            Blgdata.Cal.Jsn_H11(i, 2) = Blgdata.Cal.Jsn_H11(0, 2)
        Next i

        ' Three-way group: when neither Opt_gm0700 nor Opt_gm0701 is checked the value falls
        ' through to 2, which SetTabData_Cal shows as Opt_gm0702.
        If Opt_gm0700.Checked Then
            Blgdata.KuiSun.KuiTop = 0
        ElseIf Opt_gm0701.Checked Then
            Blgdata.KuiSun.KuiTop = 1
        Else
            Blgdata.KuiSun.KuiTop = 2
        End If
        If Opt_gm0750.Checked Then
            Blgdata.KuiSun.KuiTbp = 0
        Else
            Blgdata.KuiSun.KuiTbp = 1
        End If
        If Opt_gm0703.Checked Then
            Blgdata.KuiSun.sw_FLM_BZ(0) = 0
        Else
            Blgdata.KuiSun.sw_FLM_BZ(0) = 1
        End If
        If Opt_gm0705.Checked Then
            Blgdata.KuiSun.JijuSW = 0
        Else
            Blgdata.KuiSun.JijuSW = 1
        End If
        If Opt_gm0707.Checked Then
            Blgdata.KuiSun.sw_VFP = 0
        Else
            Blgdata.KuiSun.sw_VFP = 1
        End If
        If Opt_gm0709.Checked Then
            Blgdata.KuiSun.sw_VKK = 0
        Else
            Blgdata.KuiSun.sw_VKK = 1
        End If

        ' The fallback 2 is shown by SetTabData_Cal on Opt_gm0745, so that button is the third
        ' choice of this group.
        If Opt_gm0711.Checked Then
            Blgdata.KuiSun.Ork_st = 0
        ElseIf Opt_gm0712.Checked Then
            Blgdata.KuiSun.Ork_st = 1
        Else
            Blgdata.KuiSun.Ork_st = 2
        End If
        If Opt_gm0713.Checked Then
            Blgdata.KuiSun.Zakutu = 0
        Else
            Blgdata.KuiSun.Zakutu = 1
        End If

        If Opt_gm0731.Checked Then
            Blgdata.KuiSun.sw_FLM_BZ(1) = 0
        Else
            Blgdata.KuiSun.sw_FLM_BZ(1) = 1
        End If

        If Opt_gm0741.Checked Then
            Blgdata.KuiSun.sw_KEI_BZ = 0
        Else
            Blgdata.KuiSun.sw_KEI_BZ = 1
        End If
        If Opt_gm0715.Checked Then
            Blgdata.KuiSun.sw_Neire = 0
        Else
            Blgdata.KuiSun.sw_Neire = 1
        End If

        ' Check boxes map the other way round from the option pairs: unchecked stores 0 and
        ' checked stores 1.
        If Not Chk_gm0710.Checked Then
            Blgdata.KuiSun.Dmn_kt = 0
        Else
            Blgdata.KuiSun.Dmn_kt = 1
        End If
        If Opt_gm0735.Checked Then
            Blgdata.KuiSun.Dmn_pt = 0
        Else
            Blgdata.KuiSun.Dmn_pt = 1
        End If

        Blgdata.KuiSun.X_Neire(0) = Val(Txt_gm0700.Text)
        Blgdata.KuiSun.X_Neire(1) = Val(Txt_gm0713.Text)

        ' Wm goes into Blgdata.GPw rather than KuiSun; SetTabData_Cal shows it with one decimal,
        ' so 2.345 comes back from the text box as 2.3.
        Blgdata.GPw.Wm = Val(Txt_gm0701.Text)
        If Opt_gm0306.Checked Then
            Blgdata.KuiSun.sw_KvAc = 0
        Else
            Blgdata.KuiSun.sw_KvAc = 1
        End If

        ' Stores the index of the first checked button in Opt_gm31; if none is checked, KuiBne
        ' keeps whatever value it already had.
        For i = 0 To 1
            If Opt_gm31(i).Checked Then
                Blgdata.KuiSun.KuiBne = i
                Exit For
            End If
        Next i

        If Not Chk_KC70(0).Checked Then
            Blgdata.sw_cpy_Cal(0) = 0
        Else
            Blgdata.sw_cpy_Cal(0) = 1
        End If
        If Not Chk_KC70(1).Checked Then
            Blgdata.sw_cpy_Cal(1) = 0
        Else
            Blgdata.sw_cpy_Cal(1) = 1
        End If

        If Opt_gm0748.Checked Then
            Blgdata.Cal.sw_CalBane = 0
        Else
            Blgdata.Cal.sw_CalBane = 1
        End If

        If Not Chk_gm0711.Checked Then
            Blgdata.KuiSun.sw_FSK_BZ = 0
        Else
            Blgdata.KuiSun.sw_FSK_BZ = 1
        End If

        ' SekoHoHo gets 0 to 3 from the first checked Opt_gm30 button and is left unchanged if
        ' none is checked; SetTabData_Cal uses it directly as an index into Opt_gm30.
        For i = 0 To 3
            If Opt_gm30(i).Checked Then
                Blgdata.Cal.SekoHoHo = i
                Exit For
            End If
        Next i
        ' Same scan over six buttons: NakaHoHo gets 0 to 5, or keeps its old value when no
        ' Opt_gm32 button is checked.
        For i = 0 To 5
            If Opt_gm32(i).Checked Then
                Blgdata.Cal.NakaHoHo = i
                Exit For
            End If
        Next i
        If Opt_gm0326.Checked Then
            Blgdata.Cal.Naka_Cal = 0
        Else
            Blgdata.Cal.Naka_Cal = 1
        End If

        If Opt_gm0730.Checked Then
            Blgdata.Cal.Syumen = 0
        Else
            Blgdata.Cal.Syumen = 1
        End If
        If Opt_gm0743.Checked Then
            Blgdata.Cal.sw_Nd_Pil = 0
        Else
            Blgdata.Cal.sw_Nd_Pil = 1
        End If
        If Opt_gm0723.Checked Then
            Blgdata.Cal.SijiHan(0) = 0
        Else
            Blgdata.Cal.SijiHan(0) = 1
        End If
        If Opt_gm0725.Checked Then
            Blgdata.Cal.SijiHan(1) = 0
        Else
            Blgdata.Cal.SijiHan(1) = 1
        End If
        If Opt_gm0727.Checked Then
            Blgdata.Cal.sw_UKokn = 0
        Else
            Blgdata.Cal.sw_UKokn = 1
        End If
        Call Get_Grid_KuiSeko_Data(GridofKuiSeko)
        If Opt_gm0721.Checked Then
            Blgdata.KuiSun.KuiCut = 0
        Else
            Blgdata.KuiSun.KuiCut = 1
        End If
        If Opt_gm0733.Checked Then
            Blgdata.KuiSun.sw_Ume = 0
        Else
            Blgdata.KuiSun.sw_Ume = 1
        End If
        ' Each of the four rows has a check box for swKuiT, a text box for GnmaBK and a check box
        ' for swWrms. The text boxes are offset by 3, so Txt_gm70(3) to Txt_gm70(6) hold GnmaBK(0)
        ' to GnmaBK(3).
        For i = 0 To 3
            If Not Chk_gm70(i).Checked Then
                Blgdata.Cal.swKuiT(i) = 0
            Else
                Blgdata.Cal.swKuiT(i) = 1
            End If
            Blgdata.Gnk.GnmaBK(i) = Val(Txt_gm70(i + 3).Text)
            If Not Chk_gm71(i).Checked Then
                Blgdata.Cal.swWrms(i) = 0
            Else
                Blgdata.Cal.swWrms(i) = 1
            End If
        Next i
        If Opt_gm0739.Checked Then
            Blgdata.Cal.sw_Cskd = 0
        Else
            Blgdata.Cal.sw_Cskd = 1
        End If
        ' jg_Cskd is read whatever sw_Cskd is set to, and the same holds for jg_GmKT below.
        Blgdata.Cal.jg_Cskd = Val(Txt_gm0711.Text)
        If Opt_gm0746.Checked Then
            Blgdata.Cal.sw_GmKT = 0
        Else
            Blgdata.Cal.sw_GmKT = 1
        End If
        Blgdata.Cal.jg_GmKT = Val(Txt_gm0712.Text)
        If Opt_gm0718.Checked Then
            Blgdata.Cal.Keta = 0
        Else
            Blgdata.Cal.Keta = 1
        End If

        If Opt_gm0719.Checked Then
            Blgdata.sw_Kj = 0
        Else
            Blgdata.sw_Kj = 1
        End If

        If Opt_gm0752.Checked Then
            Blgdata.Cal.sw_JKsw = 0
        Else
            Blgdata.Cal.sw_JKsw = 1
        End If
        If Opt_gm0755.Checked Then
            Blgdata.Cal.sw_As = 0
        Else
            Blgdata.Cal.sw_As = 1
        End If

        If Opt_gm0757.Checked Then
            Blgdata.Cal.sw_Zs = 0
        Else
            Blgdata.Cal.sw_Zs = 1
        End If

        Call Get_Grid_CaseName_Data(GridofCaseName)
        Call Get_Grid_BKS_Name_Data(GridofBKS_Name)

        ' A combo box with nothing selected reports -1, and that value is stored as it is.
        Blgdata.Nm_cpy_Cal(0) = Cmb_gm0700.SelectedIndex
        Blgdata.Nm_cpy_Cal(1) = Cmb_gm0701.SelectedIndex
    End Sub


    ''' <summary>
    ''' Writes Blgdata into the calculation tab. It also sets which rows, panels and groups are
    ''' visible or enabled from Kihon.S_Sekkei, Kihon.sw_Cal, KuiSun.KuiHky and Cal.SekoHoHo.
    ''' Checking one option button clears the others in its container, so each pair needs only one
    ''' assignment.
    ''' </summary>
    Private Sub SetTabData_Cal()
        Dim i As Integer
        ' Maps each calculation switch to a grid row: sw_Cal(0) shows row 1, sw_Cal(1) row 3,
        ' sw_Cal(2) row 0 and sw_Cal(3) row 2.
        Dim iRow(3) As Integer

        iRow(0) = 1
        iRow(1) = 3
        iRow(2) = 0
        iRow(3) = 2

        For i = 0 To 3
            If Blgdata.Kihon.sw_Cal(i) Then
                GridofCalJoken.Rows(iRow(i)).Visible = True
            Else
                GridofCalJoken.Rows(iRow(i)).Visible = False
            End If
        Next i
        '----- 杭の計算条件
        Call Set_Grid_CalJoken_Data(GridofCalJoken)

        If Blgdata.Cal.sw_Jsn_gk = 0 Then
            Opt_gm0737.Checked = True
        Else
            Opt_gm0738.Checked = True
        End If
        ' Shows three decimals, so 1.23456 is displayed as "1.235", and a later GetTabData_Cal
        ' stores 1.235.
        Txt_gm0707.Text = VB.Format(Blgdata.Cal.JsnGyko(0), "0.000")
        Txt_gm0708.Text = VB.Format(Blgdata.Cal.Jsn_H11(0, 0), "0.000")
        Txt_gm0709.Text = VB.Format(Blgdata.Cal.Jsn_H11(0, 1), "0.000")
        Txt_gm0710.Text = VB.Format(Blgdata.Cal.Jsn_H11(0, 2), "0.000")

        ' The group is hidden only when S_Sekkei is 2.
        Gpb_gm0722.Visible = Not (Blgdata.Kihon.S_Sekkei = 2)

        If Blgdata.KuiSun.KuiTop = 0 Then
            Opt_gm0700.Checked = True
        ElseIf Blgdata.KuiSun.KuiTop = 1 Then
            Opt_gm0701.Checked = True
        Else
            Opt_gm0702.Checked = True
        End If
        If Blgdata.KuiSun.KuiTbp = 0 Then
            Opt_gm0750.Checked = True
        Else
            Opt_gm0751.Checked = True
        End If
        If Blgdata.KuiSun.sw_FLM_BZ(0) = 0 Then
            Opt_gm0703.Checked = True
        Else
            Opt_gm0704.Checked = True
        End If
        If Blgdata.KuiSun.JijuSW = 0 Then
            Opt_gm0705.Checked = True
        Else
            Opt_gm0706.Checked = True
        End If
        If Blgdata.KuiSun.sw_VFP = 0 Then
            Opt_gm0707.Checked = True
        Else
            Opt_gm0708.Checked = True
        End If
        If Blgdata.KuiSun.sw_VKK = 0 Then
            Opt_gm0709.Checked = True
        Else
            Opt_gm0710.Checked = True
        End If

        If Blgdata.KuiSun.Ork_st = 0 Then
            Opt_gm0711.Checked = True
        ElseIf Blgdata.KuiSun.Ork_st = 1 Then
            Opt_gm0712.Checked = True
        Else
            Opt_gm0745.Checked = True
        End If

        If Blgdata.KuiSun.Zakutu = 0 Then
            Opt_gm0713.Checked = True
        Else
            Opt_gm0714.Checked = True
        End If

        If Blgdata.KuiSun.sw_FLM_BZ(1) = 0 Then
            Opt_gm0731.Checked = True
        Else
            Opt_gm0732.Checked = True
        End If

        If Blgdata.KuiSun.sw_KEI_BZ = 0 Then
            Opt_gm0741.Checked = True
        Else
            Opt_gm0742.Checked = True
        End If
        If Blgdata.KuiSun.sw_Neire = 0 Then
            Opt_gm0715.Checked = True
        Else
            Opt_gm0716.Checked = True
        End If

        If Blgdata.KuiSun.Dmn_kt = 0 Then
            Chk_gm0710.Checked = False
        Else
            Chk_gm0710.Checked = True
        End If
        If Blgdata.KuiSun.Dmn_pt = 0 Then
            Opt_gm0735.Checked = True
        Else
            Opt_gm0736.Checked = True
        End If

        Txt_gm0700.Text = VB.Format(Blgdata.KuiSun.X_Neire(0), "#0.0")
        Txt_gm0713.Text = VB.Format(Blgdata.KuiSun.X_Neire(1), "#0.0")
        Txt_gm0701.Text = VB.Format(Blgdata.GPw.Wm, "#0.0")
        ' KuiBne is used directly as the index of the button to check in Opt_gm31, the array
        ' GetTabData_Cal scans from 0 to 1.
        Opt_gm31(Blgdata.KuiSun.KuiBne).Checked = True
        If Blgdata.KuiSun.sw_KvAc = 0 Then
            Opt_gm0306.Checked = True
        Else
            Opt_gm0307.Checked = True
        End If


        If Blgdata.sw_cpy_Cal(0) = 0 Then
            Chk_KC70(0).Checked = False
        Else
            Chk_KC70(0).Checked = True
        End If
        If Blgdata.sw_cpy_Cal(1) = 0 Then
            Chk_KC70(1).Checked = False
        Else
            Chk_KC70(1).Checked = True
        End If

        If Blgdata.Cal.sw_CalBane = 0 Then
            Opt_gm0748.Checked = True
        Else
            Opt_gm0749.Checked = True
        End If

        ' Only KuiHky values 0 and 1 change the group; any other value leaves Gpb_gm0728 enabled
        ' or disabled as it already was.
        Select Case Blgdata.KuiSun.KuiHky
            Case 0
                Gpb_gm0728.Enabled = False
            Case 1
                Gpb_gm0728.Enabled = True
        End Select

        ' Only 0 and 1 change the check box; any other value leaves Chk_gm0711 as it was.
        Select Case Blgdata.KuiSun.sw_FSK_BZ
            Case 0
                Chk_gm0711.Checked = False
            Case 1
                Chk_gm0711.Checked = True
        End Select

        '中堀杭の施工法
        Opt_gm30(Blgdata.Cal.SekoHoHo).Checked = True
        ' The stored choice is restored first, then option 2 is enabled only when Opt_gm0008 or
        ' Opt_gm0009 is checked. If option 2 was restored but is now disabled and S_Sekkei is 2,
        ' the selection moves to option 1. Blgdata.Cal.SekoHoHo keeps its value until
        ' GetTabData_Cal reads the buttons again.
        Opt_gm30(2).Enabled = Opt_gm0008.Checked Or Opt_gm0009.Checked
        If Not Opt_gm30(2).Enabled And Opt_gm30(2).Checked And Blgdata.Kihon.S_Sekkei = 2 Then
            Opt_gm30(1).Checked = True
        End If

        '中掘杭の先端処理
        Opt_gm32(Blgdata.Cal.NakaHoHo).Checked = True
        If Blgdata.Cal.Naka_Cal = 0 Then
            Opt_gm0326.Checked = True
        Else
            Opt_gm0327.Checked = True
        End If

        If Blgdata.Cal.SijiHan(0) = 0 Then
            Opt_gm0723.Checked = True
        Else
            Opt_gm0724.Checked = True
        End If
        If Blgdata.Cal.SijiHan(1) = 0 Then
            Opt_gm0725.Checked = True
        Else
            Opt_gm0726.Checked = True
        End If
        If Blgdata.Cal.Syumen = 0 Then
            Opt_gm0730.Checked = True
        Else
            Opt_gm0729.Checked = True
        End If
        If Blgdata.Cal.sw_UKokn = 0 Then
            Opt_gm0727.Checked = True
        Else
            Opt_gm0728.Checked = True
        End If
        If Blgdata.Cal.sw_Nd_Pil = 0 Then
            Opt_gm0743.Checked = True
        Else
            Opt_gm0744.Checked = True
        End If
        Call Set_Enabled_Kui_Jiju()
        ' Enables the group for SekoHoHo 0 or 3 only. The test uses the stored value, not the
        ' Opt_gm30 selection that may have been moved above.
        If Blgdata.Cal.SekoHoHo = 0 Or Blgdata.Cal.SekoHoHo = 3 Then
            Gpb_gm0715.Enabled = True
        Else
            Gpb_gm0715.Enabled = False
        End If

        Call Set_Grid_KuiSeko_Data(GridofKuiSeko)
        ' Passes Opt_gm0727.Checked, which was set from sw_UKokn just above, so the grid layout
        ' follows the loaded value along with both construction-method codes.
        Call Set_Grid_KuiSeko(GridofKuiSeko, Blgdata.Cal.SekoHoHo, Blgdata.Cal.NakaHoHo, Opt_gm0727.Checked)
        ' S_Sekkei 0 gets one set of four check box captions and any other value gets the other
        ' set; only the first and fourth captions differ.
        If Blgdata.Kihon.S_Sekkei = 0 Then '押込杭
            Chk_gm0701.Text = "押込み力／引抜き力に対する検討"
            Chk_gm0702.Text = "軸方向力に対する検討"
            Chk_gm0703.Text = "杭頭モーメントに対する検討"
            Chk_gm0704.Text = "水平力及びモーメントに対する検討"
        Else '押抜き杭
            Chk_gm0701.Text = "押込み／引抜きせん断の検討"
            Chk_gm0702.Text = "軸方向力に対する検討"
            Chk_gm0703.Text = "杭頭モーメントに対する検討"
            Chk_gm0704.Text = "水平方向の押し抜きせん断の検討"
        End If
        Call Set_Grid_KuiTob_Enabled(GridofKuiTob)
        Call Set_Txt_Gb_Enabled()

        ' Draw_KuiSun.Dsp_KuiCut gets the same 0/1 code as the option buttons.
        If Blgdata.KuiSun.KuiCut = 0 Then
            Opt_gm0721.Checked = True
            Draw_KuiSun.Dsp_KuiCut = 0
        Else
            Opt_gm0722.Checked = True
            Draw_KuiSun.Dsp_KuiCut = 1
        End If

        If Blgdata.KuiSun.sw_Ume = 0 Then
            Opt_gm0733.Checked = True
        Else
            Opt_gm0734.Checked = True
        End If
        Call Set_Grid_KuiTob_Data(GridofKuiTob)
        For i = 0 To 3
            ' Any nonzero switch shows as checked, which matches GetTabData_Cal storing 1 for a
            ' checked box.
            Chk_gm70(i).Checked = Blgdata.Cal.swKuiT(i) <> 0
            Txt_gm70(i + 3).Text = VB.Format(Blgdata.Gnk.GnmaBK(i), "#0.00")
            Chk_gm71(i).Checked = Blgdata.Cal.swWrms(i) <> 0
        Next i

        If Blgdata.Cal.sw_Cskd = 0 Then
            Opt_gm0739.Checked = True
        Else
            Opt_gm0740.Checked = True
        End If
        Txt_gm0711.Text = VB.Format(Blgdata.Cal.jg_Cskd, "#0.0")
        If Blgdata.Cal.sw_GmKT = 0 Then
            Opt_gm0746.Checked = True
        Else
            Opt_gm0747.Checked = True
        End If
        Txt_gm0712.Text = VB.Format(Blgdata.Cal.jg_GmKT, "#0.00")
        ' S_Sekkei 0 shows Pnl_gm0704 and enables Gpb_gm0725; any other value shows Pnl_gm0700
        ' instead and disables the group.
        If Blgdata.Kihon.S_Sekkei = 0 Then
            Pnl_gm0700.Visible = False
            Pnl_gm0704.Visible = True
            Gpb_gm0725.Enabled = True
        Else
            Pnl_gm0700.Visible = True
            Pnl_gm0704.Visible = False
            Gpb_gm0725.Enabled = False
        End If

        If Blgdata.Cal.Keta = 0 Then
            Opt_gm0718.Checked = True
        Else
            Opt_gm0717.Checked = True
        End If
        If Blgdata.sw_Kj = 0 Then
            Opt_gm0719.Checked = True
        Else
            Opt_gm0720.Checked = True
        End If
        If Blgdata.Cal.sw_JKsw = 0 Then
            Opt_gm0752.Checked = True
        Else
            Opt_gm0753.Checked = True
        End If

        Call Set_Grid_CaseName_Data(GridofCaseName)
        Call Set_Grid_BKS_Name_Data(GridofBKS_Name)
        ' Restores a saved index only when it is below the item count, otherwise selects item 0.
        ' For example, with 5 items a saved 7 gives 0, while a saved -1 passes the test and leaves
        ' nothing selected.
        If Cmb_gm0700.Items.Count > Blgdata.Nm_cpy_Cal(0) Then Cmb_gm0700.SelectedIndex = Blgdata.Nm_cpy_Cal(0) Else Cmb_gm0700.SelectedIndex = 0
        If Cmb_gm0701.Items.Count > Blgdata.Nm_cpy_Cal(1) Then Cmb_gm0701.SelectedIndex = Blgdata.Nm_cpy_Cal(1) Else Cmb_gm0701.SelectedIndex = 0

        If Blgdata.Cal.sw_As = 0 Then
            Opt_gm0755.Checked = True
        Else
            Opt_gm0754.Checked = True
        End If

        If Blgdata.Cal.sw_Zs = 0 Then
            Opt_gm0757.Checked = True
        Else
            Opt_gm0756.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' Returns -1 when any field that GetTabData_Gnk fills differs from the matching field in
    ''' Chk_Blg.Gnk, and 0 when all are equal. Every element is compared even after a difference is
    ''' found, and the result is the same either way.
    ''' </summary>
    Private Function ChkTabData_Gnk() As Integer
        Dim i As Integer
        Dim j As Integer
        Dim i_rtn As Integer

        i_rtn = 0

        For i = 0 To 8
            For j = 0 To 2
                ' Comparisons are exact. If Chk_Blg holds 1.234 and the text box shows the
                ' formatted "1.23", GetTabData_Gnk stores 1.23 and this returns -1.
                If Blgdata.Gnk.GanmaF(i, j) <> Chk_Blg.Gnk.GanmaF(i, j) Then i_rtn = -1
            Next j
        Next i
        For i = 0 To 1
            For j = 0 To 2
                If Blgdata.Gnk.GanmaB(i, j) <> Chk_Blg.Gnk.GanmaB(i, j) Then i_rtn = -1
            Next j
        Next i
        If Blgdata.Gnk.GnmB_Std <> Chk_Blg.Gnk.GnmB_Std Then i_rtn = -1
        If Blgdata.Gnk.GnmM_Std <> Chk_Blg.Gnk.GnmM_Std Then i_rtn = -1
        If Blgdata.Gnk.GnmA_Std <> Chk_Blg.Gnk.GnmA_Std Then i_rtn = -1
        For i = 0 To 4
            If Blgdata.Gnk.GanmaI(i) <> Chk_Blg.Gnk.GanmaI(i) Then i_rtn = -1
        Next i
        For i = 0 To 1
            For j = 0 To 1
                If Blgdata.Gnk.GanmaM(i, j) <> Chk_Blg.Gnk.GanmaM(i, j) Then i_rtn = -1
            Next j
        Next i
        If Blgdata.Gnk.EpF <> Chk_Blg.Gnk.EpF Then i_rtn = -1
        If Blgdata.Gnk.Wlim <> Chk_Blg.Gnk.Wlim Then i_rtn = -1

        ChkTabData_Gnk = i_rtn
    End Function

    ''' <summary>
    ''' Reads each text box into the element with the same indices. Txt_gm8F(i, j) feeds GanmaF(i,
    ''' j) over 9 by 3 cells, and the other arrays follow the same rule, with blank or non-numeric
    ''' text stored as 0.
    ''' </summary>
    Private Sub GetTabData_Gnk()
        '----- 標準値の検討(ひび割れ)
        Dim i, j As Integer

        For i = 0 To 8
            For j = 0 To 2
                Blgdata.Gnk.GanmaF(i, j) = Val(Txt_gm8F(i, j).Text)
            Next
        Next
        For i = 0 To 1
            For j = 0 To 2
                Blgdata.Gnk.GanmaB(i, j) = Val(Txt_gm8B(i, j).Text)
            Next
        Next

        ' Txt_gm8S positions 0, 1 and 2 hold GnmB_Std, GnmM_Std and GnmA_Std, in that order.
        Blgdata.Gnk.GnmB_Std = Val(Txt_gm8S(0).Text)
        Blgdata.Gnk.GnmM_Std = Val(Txt_gm8S(1).Text)
        Blgdata.Gnk.GnmA_Std = Val(Txt_gm8S(2).Text)

        For i = 0 To 4
            Blgdata.Gnk.GanmaI(i) = Val(Txt_gm8I(i).Text)
        Next
        For i = 0 To 1
            For j = 0 To 1
                Blgdata.Gnk.GanmaM(i, j) = Val(Txt_gm8M(i, j).Text)
            Next
        Next

        Blgdata.Gnk.EpF = Val(Txt_gm0850.Text)
        Blgdata.Gnk.Wlim = Val(Txt_gm0851.Text)
    End Sub

    ''' <summary>
    ''' Mirrors GetTabData_Gnk over the same controls and fields. "#0.00" always shows one integer
    ''' digit and two decimals, so 0.5 displays as "0.50".
    ''' </summary>
    Private Sub SetTabData_Gnk()
        '----- 標準値の検討(ひび割れ)
        Dim i, j As Integer

        For i = 0 To 8
            For j = 0 To 2
                Txt_gm8F(i, j).Text = VB.Format(Blgdata.Gnk.GanmaF(i, j), "#0.00")
            Next j
        Next i
        For i = 0 To 1
            For j = 0 To 2
                Txt_gm8B(i, j).Text = VB.Format(Blgdata.Gnk.GanmaB(i, j), "#0.00")
            Next j
        Next i

        Txt_gm8S(0).Text = VB.Format(Blgdata.Gnk.GnmB_Std, "#0.00")
        Txt_gm8S(1).Text = VB.Format(Blgdata.Gnk.GnmM_Std, "#0.00")
        Txt_gm8S(2).Text = VB.Format(Blgdata.Gnk.GnmA_Std, "#0.00")

        For i = 0 To 4
            Txt_gm8I(i).Text = VB.Format(Blgdata.Gnk.GanmaI(i), "#0.00")
        Next
        For i = 0 To 1
            For j = 0 To 1
                Txt_gm8M(i, j).Text = VB.Format(Blgdata.Gnk.GanmaM(i, j), "#0.00")
            Next j
        Next i

        ' These two fields get seven and four decimals. A value such as 0.0000123 therefore shows
        ' as "0.0000123" and reads back unchanged, where "#0.00" would give "0.00".
        Txt_gm0850.Text = VB.Format(Blgdata.Gnk.EpF, "0.0000000")
        Txt_gm0851.Text = VB.Format(Blgdata.Gnk.Wlim, "0.0000")
    End Sub


    Private Sub frmMain_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub



    ''' <summary>
    ''' Puts frmBKDsp and frmMSK back on top whenever the main form's cursor changes, but only for
    ''' the forms whose display flag is set.
    ''' </summary>
    Private Sub frmMain_CursorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.CursorChanged
        If frmBKDsp_Flg Then
            frmBKDsp.TopMost = True
        End If

        If frmMSK_Flg Then
            frmMSK.TopMost = True
        End If
    End Sub


    ''' <summary>
    ''' Clears TopMost on the flagged forms while the main form is inactive, since a topmost window
    ''' stays above every non-topmost window, including those of other applications.
    ''' </summary>
    Private Sub frmMain_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        If frmBKDsp_Flg Then
            frmBKDsp.TopMost = False
        End If

        If frmMSK_Flg Then
            frmMSK.TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' Raises the flagged forms again when focus enters the main form, undoing the Deactivate
    ''' handler.
    ''' </summary>
    Private Sub frmMain_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Enter
        If frmBKDsp_Flg Then
            frmBKDsp.TopMost = True
        End If

        If frmMSK_Flg Then
            frmMSK.TopMost = True
        End If
    End Sub
End Class
