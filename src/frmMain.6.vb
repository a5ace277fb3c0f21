' Moves pile-foundation and load-case data between the shared Blgdata record and the form's
' control arrays. Set_BKS_Data and Get_BKS_Data form one matched pair, and SetTabData_Kui and
' GetTabData_Kui form another. In each pair, the Set routine fills the controls and the Get
' routine reads the same controls back into the same fields, so the two must agree on which slot
' holds which value. ChkTabData_Kui compares the live records (Blgdata, Pile) against the snapshot
' records (Chk_Blg, CKui) to report whether the pile tab changed, treating real values within
' 0.001 as equal.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "クラス変数定義"
    ''' <summary>
    ''' Label array addressed by fixed index; here slot 21 carries the case title, and slots 2 and
    ''' 12 carry the per-row titles.
    ''' </summary>
    Public Lbl_gm00() As System.Windows.Forms.Label
    ''' <summary>
    ''' Six text boxes used in groups of three per side I: slot I*3 holds Denki_Ritsu, slot I*3+1
    ''' holds Denki_Nensu and slot I*3+2 holds Taiyo_Nensu, so I=1 uses slots 3, 4 and 5.
    ''' </summary>
    Public Txt_gm10() As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Two grids, one per side index 0 and 1, filled by Set_Grid_Fsk_Data and read back by
    ''' Get_Grid_Fsk_Data.
    ''' </summary>
    Public GridofFsk() As AEC_GRID
    ''' <summary>
    ''' Check boxes with a non-sequential mapping: slot 0 maps to sw_cpy_Kui(0), slot 3 to
    ''' sw_cpy_Kui(1), slot 1 to sw_cpy_Fsk(0) and slot 2 to sw_cpy_Fsk(1).
    ''' </summary>
    Public Chk_KC10() As System.Windows.Forms.CheckBox
#End Region

    ''' <summary>
    ''' Shows one load case of BK, chosen by the second Cmb_KB value, for the column chosen by the
    ''' first Cmb_KB value.
    ''' </summary>
    Private Sub Set_BKS_Data()
        Dim I As Integer
        Dim iTki As Integer
        Dim iIdx As Integer

        ' iTki selects the element inside each coefficient array, while iIdx selects the case
        ' record in BK and KK.
        iTki = Cmb_KB(0)
        iIdx = Cmb_KB(1)

        ' Any iIdx other than 0 or 1 falls to the storm-action title, so a value of 2 or higher
        ' shows "暴風時の作用".
        If iIdx = 0 Then
            Lbl_gm00(21).Text = "水平力"
        ElseIf iIdx = 1 Then
            Lbl_gm00(21).Text = "照査用震度"
        Else
            Lbl_gm00(21).Text = "暴風時の作用"
        End If

        ' Rows I=0 and I=1 use blocks of ten text boxes each: slots 20-29 for I=0 and 30-39 for
        ' I=1, with titles in labels 2 and 12.
        For I = 0 To 1
            If iIdx = 0 Then
                Lbl_gm00(2 + I * 10).Text = "水平力"
            ElseIf iIdx = 1 Then
                Lbl_gm00(2 + I * 10).Text = "照査用震度"
            Else
                Lbl_gm00(2 + I * 10).Text = "暴風時の作用"
            End If
            Txt_gm00(20 + I * 10).Text = Format(Blgdata.BK(iIdx).Gn(I).Gko(iTki), "#0.00")
            Txt_gm00(21 + I * 10).Text = Format(Blgdata.BK(iIdx).Gn(I).GKh(iTki), "#0.00")
            Txt_gm00(22 + I * 10).Text = Format(Blgdata.BK(iIdx).Gn(I).GPk(iTki), "#0.00")
            Txt_gm00(23 + I * 10).Text = Format(Blgdata.BK(iIdx).Gn(I).Gqk(iTki), "#0.00")
            Txt_gm00(24 + I * 10).Text = Format(Blgdata.BK(iIdx).Gn(I).Gak(iTki), "#0.00")
            Txt_gm00(25 + I * 10).Text = Format(Blgdata.BK(iIdx).Gn(I).Gc0(iTki), "#0.00")
            Txt_gm00(26 + I * 10).Text = Format(Blgdata.BK(iIdx).Gn(I).Gn0(iTki), "#0.00")
            ' These two lines overwrite the formatted Gc0 and Gn0 values just written, so the
            ' stored values are never shown, and Get_BKS_Data later saves 1.00 back into both
            ' fields.
            Txt_gm00(25 + I * 10).Text = "1.00" '1.00固定でOK
            Txt_gm00(26 + I * 10).Text = "1.00" '1.00固定でOK
            Txt_gm00(25 + I * 10).Enabled = False '表示のみにすることにした。
            Txt_gm00(26 + I * 10).Enabled = False '表示のみにすることにした。
            Txt_gm00(27 + I * 10).Text = Format(Blgdata.BK(iIdx).Gn(I).Gh1(iTki), "#0.00")
            Txt_gm00(28 + I * 10).Text = Format(Blgdata.BK(iIdx).Gn(I).Ga1(iTki), "#0.00")
            Txt_gm00(29 + I * 10).Text = Format(Blgdata.BK(iIdx).Gn(I).Ga3(iTki), "#0.00")
        Next I
        ' These slots lie outside the per-row blocks. The two MK entries use fixed indices 0 and 1
        ' and follow only iTki, not the load case.
        Txt_gm00(40).Text = Format(Blgdata.KK(iIdx).GKh(iTki), "#0.00")
        Txt_gm00(41).Text = Format(Blgdata.KK(iIdx).GPk(iTki), "#0.00")
        Txt_gm00(42).Text = Format(Blgdata.KK(iIdx).Gqk(iTki), "#0.00")
        Txt_gm00(43).Text = Format(Blgdata.MK(0).Gsc(iTki), "#0.00")
        Txt_gm00(44).Text = Format(Blgdata.MK(1).Gsc(iTki), "#0.00")
    End Sub

    ''' <summary>
    ''' Reverses Set_BKS_Data slot for slot. It writes into whichever case and column Cmb_KB gives
    ''' at call time, so the selection must still match the one used by the last Set call, or the
    ''' values land in another slot.
    ''' </summary>
    Private Sub Get_BKS_Data()
        Dim I As Integer
        Dim iTki As Integer
        Dim iIdx As Integer

        iTki = Cmb_KB(0)
        iIdx = Cmb_KB(1)

        For I = 0 To 1
            ' Val reads the leading number of the text and gives 0 for blank or non-numeric input,
            ' so an emptied box stores 0.
            Blgdata.BK(iIdx).Gn(I).Gko(iTki) = Val(Txt_gm00(20 + I * 10).Text)
            Blgdata.BK(iIdx).Gn(I).GKh(iTki) = Val(Txt_gm00(21 + I * 10).Text)
            Blgdata.BK(iIdx).Gn(I).GPk(iTki) = Val(Txt_gm00(22 + I * 10).Text)
            Blgdata.BK(iIdx).Gn(I).Gqk(iTki) = Val(Txt_gm00(23 + I * 10).Text)
            Blgdata.BK(iIdx).Gn(I).Gak(iTki) = Val(Txt_gm00(24 + I * 10).Text)
            Blgdata.BK(iIdx).Gn(I).Gc0(iTki) = Val(Txt_gm00(25 + I * 10).Text)
            Blgdata.BK(iIdx).Gn(I).Gn0(iTki) = Val(Txt_gm00(26 + I * 10).Text)
            Blgdata.BK(iIdx).Gn(I).Gh1(iTki) = Val(Txt_gm00(27 + I * 10).Text)
            Blgdata.BK(iIdx).Gn(I).Ga1(iTki) = Val(Txt_gm00(28 + I * 10).Text)
            Blgdata.BK(iIdx).Gn(I).Ga3(iTki) = Val(Txt_gm00(29 + I * 10).Text)

        Next
        Blgdata.KK(iIdx).GKh(iTki) = Val(Txt_gm00(40).Text)
        Blgdata.KK(iIdx).GPk(iTki) = Val(Txt_gm00(41).Text)
        Blgdata.KK(iIdx).Gqk(iTki) = Val(Txt_gm00(42).Text)
        ' MK is indexed only by iTki, so these two values are shared by every load case.
        Blgdata.MK(0).Gsc(iTki) = Val(Txt_gm00(43).Text)
        Blgdata.MK(1).Gsc(iTki) = Val(Txt_gm00(44).Text)
    End Sub


    ''' <summary>
    ''' Sets Ret to -1 on any mismatch and keeps checking instead of stopping early. Integer and
    ''' flag fields are compared exactly; real values count as changed only when they differ by
    ''' 0.001 or more.
    ''' </summary>
    Private Function ChkTabData_Kui() As Integer
        '基礎杭データの変更有無をチェック
        'In     Nothng()
        'Out    Nothng()
        '戻り値 ChkTabData =   0 ：変更なし
        '                  =  -1 ：変更あり
        'Note

        Dim Ret As Integer
        Dim I, J, K, L As Integer

        Ret = 0
        If Blgdata.KuiSun.KuiTob <> Chk_Blg.KuiSun.KuiTob Then Ret = -1
        If Blgdata.KuiSun.KuiUme <> Chk_Blg.KuiSun.KuiUme Then Ret = -1
        If Blgdata.KuiSun.KuiHky <> Chk_Blg.KuiSun.KuiHky Then Ret = -1
        For I = 0 To 1
            If Math.Abs(Blgdata.KuiSun.Taiyo_Nensu(I) - Chk_Blg.KuiSun.Taiyo_Nensu(I)) >= 0.001 Then Ret = -1
            If Math.Abs(Blgdata.KuiSun.Denki_Nensu(I) - Chk_Blg.KuiSun.Denki_Nensu(I)) >= 0.001 Then Ret = -1
            If Math.Abs(Blgdata.KuiSun.Denki_Ritsu(I) - Chk_Blg.KuiSun.Denki_Ritsu(I)) >= 0.001 Then Ret = -1
        Next I

        ' The pile-by-pile comparison runs only when both KuiCount dimensions match between
        ' Blgdata and Chk_Blg; pile records are indexed from 1.
        If Blgdata.Kihon.KuiCount(0) <> Chk_Blg.Kihon.KuiCount(0) Or Blgdata.Kihon.KuiCount(1) <> Chk_Blg.Kihon.KuiCount(1) Then
        Else
            For I = 1 To Blgdata.Kihon.KuiCount(0)
                For J = 1 To Blgdata.Kihon.KuiCount(1)
                    'Kuiデータ
                    '杭種名比較
                    For K = 0 To 1
                        If Pile(I).KRow(J).Kui.kui(K) <> CKui(I).KRow(J).Kui.kui(K) Then Ret = -1
                        'Kuiデータ 厚み
                        If Math.Abs(Pile(I).KRow(J).Kui.Atsusa(K) - CKui(I).KRow(J).Kui.Atsusa(K)) >= 0.001 Then Ret = -1
                    Next
                    If Math.Abs(Pile(I).KRow(J).Kui.length - CKui(I).KRow(J).Kui.length) >= 0.001 Then Ret = -1
                    If Math.Abs(Pile(I).KRow(J).Kui.Keisya - CKui(I).KRow(J).Kui.Keisya) >= 0.001 Then Ret = -1
                    If Math.Abs(Pile(I).KRow(J).Kui.Kuikei - CKui(I).KRow(J).Kui.Kuikei) >= 0.001 Then Ret = -1
                    If Math.Abs(Pile(I).KRow(J).Kui.HenkaPos - CKui(I).KRow(J).Kui.HenkaPos) >= 0.001 Then Ret = -1
                    If Math.Abs(Pile(I).KRow(J).Kui.Teigen - CKui(I).KRow(J).Kui.Teigen) >= 0.001 Then Ret = -1
                    If Pile(I).KRow(J).Kui.sw_JCl <> CKui(I).KRow(J).Kui.sw_JCl Then Ret = -1
                    If Math.Abs(Pile(I).KRow(J).Kui.Toshcy - CKui(I).KRow(J).Kui.Toshcy) >= 0.001 Then Ret = -1
                    If Math.Abs(Pile(I).KRow(J).Kui.m_dEss - CKui(I).KRow(J).Kui.m_dEss) >= 0.001 Then Ret = -1
                    If Math.Abs(Pile(I).KRow(J).Kui.m_dEjt - CKui(I).KRow(J).Kui.m_dEjt) >= 0.001 Then Ret = -1
                    If Pile(I).KRow(J).Kui.Ktlog <> CKui(I).KRow(J).Kui.Ktlog Then Ret = -1
                    ' The elevation and Jtn_Hnti lists are compared only when both sides hold the
                    ' same count, because the loop bound comes from Pile's count.
                    If Pile(I).KRow(J).Kui.Jtn_N <> CKui(I).KRow(J).Kui.Jtn_N Then
                        Ret = -1
                    Else
                        For K = 0 To Pile(I).KRow(J).Kui.Jtn_N - 1
                            If Math.Abs(Pile(I).KRow(J).Kui.JtnHyoko(K) - CKui(I).KRow(J).Kui.JtnHyoko(K)) >= 0.001 Then Ret = -1
                            If Pile(I).KRow(J).Kui.Jtn_Hnti(K) <> CKui(I).KRow(J).Kui.Jtn_Hnti(K) Then Ret = -1
                        Next K
                    End If

                    'Fskデータ
                    K = 1 '1番目の継手
                    ' Only joint entry 1 is compared; its point list is checked element by element
                    ' once both Np counts are equal.
                    If Pile(I).KRow(J).Fsk(K).Np <> CKui(I).KRow(J).Fsk(K).Np Then
                        Ret = -1
                    Else
                        For L = 0 To Pile(I).KRow(J).Fsk(K).Np - 1
                            If Math.Abs(Pile(I).KRow(J).Fsk(K).LvSW(L) - CKui(I).KRow(J).Fsk(K).LvSW(L)) >= 0.001 Then Ret = -1
                            If Math.Abs(Pile(I).KRow(J).Fsk(K).LvHe(L) - CKui(I).KRow(J).Fsk(K).LvHe(L)) >= 0.001 Then Ret = -1
                            If Math.Abs(Pile(I).KRow(J).Fsk(K).DVal(L) - CKui(I).KRow(J).Fsk(K).DVal(L)) >= 0.001 Then Ret = -1
                            If Math.Abs(Pile(I).KRow(J).Fsk(K).Bosk(L) - CKui(I).KRow(J).Fsk(K).Bosk(L)) >= 0.001 Then Ret = -1
                        Next L
                    End If

                Next J
            Next I
        End If

        ' Only the first sw_cpy_Kui flag is compared here, together with both sw_cpy_Fsk flags.
        If Blgdata.sw_cpy_Kui(0) <> Chk_Blg.sw_cpy_Kui(0) Then Ret = -1
        For I = 0 To 1
            If Blgdata.sw_cpy_Fsk(I) <> Chk_Blg.sw_cpy_Fsk(I) Then Ret = -1
        Next I

        ChkTabData_Kui = Ret

    End Function

    ''' <summary>
    ''' Reads the pile tab back into Blgdata, turning each radio pair and check box into a 0/1 flag.
    ''' </summary>
    Private Sub GetTabData_Kui()
        '杭基本データの画面入力欄のデータをクラス変数に設定
        'In     Nothng()
        'Out    Blgdata
        '戻り値 Nothng()
        'Note
        Dim I As Integer

        '杭施工条件
        If Opt_gm0100.Checked = True Then
            ' The flags come from different buttons of each pair. KuiTob and KuiHky test the
            ' button shown for 0, while KuiUme tests the button shown for 1. After a Set/Get round
            ' trip, any nonzero stored value becomes 1; for example, KuiTob=2 selects Opt_gm0101
            ' and returns as 1.
            Blgdata.KuiSun.KuiTob = 0
        Else
            Blgdata.KuiSun.KuiTob = 1
        End If
        If Opt_gm0103.Checked = True Then
            Blgdata.KuiSun.KuiUme = 1
        Else
            Blgdata.KuiSun.KuiUme = 0
        End If
        If Opt_gm0104.Checked = True Then
            Blgdata.KuiSun.KuiHky = 0
        Else
            Blgdata.KuiSun.KuiHky = 1
        End If

        Blgdata.Kihon.Std_Fuk = Val(Txt_gm0403.Text)
        Blgdata.Kihon.Fck_Chk = Val(Txt_gm0404.Text)

        For I = 0 To 1
            Blgdata.KuiSun.Denki_Ritsu(I) = Val(Txt_gm10(I * 3 + 0).Text)
            Blgdata.KuiSun.Denki_Nensu(I) = Val(Txt_gm10(I * 3 + 1).Text)
            Blgdata.KuiSun.Taiyo_Nensu(I) = Val(Txt_gm10(I * 3 + 2).Text)
            ' Each side's joint grid is read after its three text boxes, using the same KuHNum(2)
            ' and kuiNum(2) arguments as SetTabData_Kui.
            Call Get_Grid_Fsk_Data(GridofFsk(I), I, KuHNum(2), kuiNum(2))
        Next I

        '既存杭計算する・しない選択ﾁｪｯｸ
        If Chk_KC10(0).Checked = False Then
            Blgdata.sw_cpy_Kui(0) = 0
        Else
            Blgdata.sw_cpy_Kui(0) = 1
        End If
        If Chk_KC10(3).Checked = False Then
            Blgdata.sw_cpy_Kui(1) = 0
        Else
            Blgdata.sw_cpy_Kui(1) = 1
        End If

        '既存杭検討する・しない選択ﾁｪｯｸ
        If Chk_gm0110.Checked = False Then
            Blgdata.KuiSun.KuiAny = 0
        Else
            Blgdata.KuiSun.KuiAny = 1
        End If

        '継手部計算する・しない選択ﾁｪｯｸ
        If Chk_KC10(1).Checked = False Then
            Blgdata.sw_cpy_Fsk(0) = 0
        Else
            Blgdata.sw_cpy_Fsk(0) = 1
        End If
        If Chk_KC10(2).Checked = False Then
            Blgdata.sw_cpy_Fsk(1) = 0
        Else
            Blgdata.sw_cpy_Fsk(1) = 1
        End If

        '既存杭名
        Blgdata.Nm_cpy_Kui(0) = Cmb_gm0100.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected, and that -1 is stored as given.
        Blgdata.Nm_cpy_Kui(1) = Cmb_gm0101.SelectedIndex

        '継手名
        Blgdata.Nm_cpy_Fsk(0) = Cmb_gm0102.SelectedIndex
        Blgdata.Nm_cpy_Fsk(1) = Cmb_gm0103.SelectedIndex

        '基礎杭継手設定
        For I = 0 To 1
            ' Entries 2 and 3 of the joint name and flag arrays always mirror entries 0 and 1 and
            ' have no controls of their own.
            Blgdata.Nm_cpy_Fsk(I + 2) = Blgdata.Nm_cpy_Fsk(I + 0)
            Blgdata.sw_cpy_Fsk(I + 2) = Blgdata.sw_cpy_Fsk(I + 0)
        Next I

    End Sub

    ''' <summary>
    ''' Fills the pile tab from Blgdata and also sets the Draw_KuiSun selection numbers to match the
    ''' chosen options.
    ''' </summary>
    Private Sub SetTabData_Kui()
        '基礎杭データをクラス変数から画面にセット
        'In     Blgdata()
        'Out    Nomthg()
        '戻り値 Nomthg()
        'Note
        Dim I As Integer

        '杭選択 a0010
        If Blgdata.KuiSun.KuiTob = 0 Then
            Opt_gm0100.Checked = True
            ' Sel_Number and KUm_Number follow the same 0/1 choice as the radio button, so they
            ' stay in step with the data and not with later clicks.
            Draw_KuiSun.Sel_Number = 0 '杭頭・杭先選択
        Else
            Opt_gm0101.Checked = True
            Draw_KuiSun.Sel_Number = 1 '杭頭・杭先選択
        End If
        '継手選択 a0012
        If Blgdata.KuiSun.KuiUme = 0 Then
            Opt_gm0102.Checked = True
            Draw_KuiSun.KUm_Number = 0
        Else
            Opt_gm0103.Checked = True
            Draw_KuiSun.KUm_Number = 1
        End If
        '削孔掘削 a0031
        If Blgdata.KuiSun.KuiHky = 0 Then
            Opt_gm0104.Checked = True
        Else
            Opt_gm0105.Checked = True
        End If

        Set_Grid_KuiSun_Data(GridofKuiSun)

        '既存杭検討する・しない
        If KUIANYFLG = 0 Then Chk_gm0110.Visible = False Else Chk_gm0110.Visible = True
        ' The box is set from KuiAny even when KUIANYFLG hides it, so a hidden box still returns
        ' KuiAny through GetTabData_Kui.
        If Blgdata.KuiSun.KuiAny = 0 Then
            Chk_gm0110.Checked = False
        Else
            Chk_gm0110.Checked = True
        End If

        Txt_gm0403.Text = Format(Blgdata.Kihon.Std_Fuk, "##0.0")
        Txt_gm0404.Text = Format(Blgdata.Kihon.Fck_Chk, "##0.0")

        Set_Grid_KuiHky_Data(GridofKuiHky0)

        For I = 0 To 1
            Txt_gm10(I * 3 + 0).Text = Format(Blgdata.KuiSun.Denki_Ritsu(I), "#0.00")
            ' Ritsu values show two decimals, while the year counts show whole numbers.
            Txt_gm10(I * 3 + 1).Text = Format(Blgdata.KuiSun.Denki_Nensu(I), "##0")
            Txt_gm10(I * 3 + 2).Text = Format(Blgdata.KuiSun.Taiyo_Nensu(I), "##0")
            Call Set_Grid_Fsk_Data(GridofFsk(I), I, KuHNum(2), kuiNum(2))
        Next I

        '既存杭有り無し
        If Blgdata.sw_cpy_Kui(0) = 0 Then
            Chk_KC10(0).Checked = False
        Else
            Chk_KC10(0).Checked = True
        End If
        If Blgdata.sw_cpy_Kui(1) = 0 Then
            Chk_KC10(3).Checked = False
        Else
            Chk_KC10(3).Checked = True
        End If

        '継手部計算する・しない
        If Blgdata.sw_cpy_Fsk(0) = 0 Then
            Chk_KC10(1).Checked = False
        Else
            Chk_KC10(1).Checked = True
        End If
        If Blgdata.sw_cpy_Fsk(1) = 0 Then
            Chk_KC10(2).Checked = False
        Else
            Chk_KC10(2).Checked = True
        End If

        '既存杭
        If Cmb_gm0100.Items.Count > Blgdata.Nm_cpy_Kui(0) Then
            ' A stored index is used only when it is below Items.Count; otherwise the first item
            ' is chosen. For example, index 5 with 3 items becomes 0, and a stored -1 passes the
            ' test and clears the selection.
            Cmb_gm0100.SelectedIndex = Blgdata.Nm_cpy_Kui(0)
        Else
            Cmb_gm0100.SelectedIndex = 0
        End If
        If Cmb_gm0101.Items.Count > Blgdata.Nm_cpy_Kui(1) Then
            Cmb_gm0101.SelectedIndex = Blgdata.Nm_cpy_Kui(1)
        Else
            Cmb_gm0101.SelectedIndex = 0
        End If

        '継手名
        If Cmb_gm0102.Items.Count > Blgdata.Nm_cpy_Fsk(0) Then
            ' Only joint names 0 and 1 are shown here, because entries 2 and 3 are copies made by
            ' GetTabData_Kui.
            Cmb_gm0102.SelectedIndex = Blgdata.Nm_cpy_Fsk(0)
        Else
            Cmb_gm0102.SelectedIndex = 0
        End If
        If Cmb_gm0103.Items.Count > Blgdata.Nm_cpy_Fsk(1) Then
            Cmb_gm0103.SelectedIndex = Blgdata.Nm_cpy_Fsk(1)
        Else
            Cmb_gm0103.SelectedIndex = 0
        End If

    End Sub
End Class
