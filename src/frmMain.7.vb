' Compares and collects the common base data ("共通基本") between the form's controls, the working
' data in Blgdata and the comparison copy in Chk_Blg. GetTabData_Jbk reads text boxes, option
' buttons, check boxes and grids into Blgdata. ChkTabData_Jbk then compares Blgdata field by field
' with Chk_Blg and returns -1 on any difference, otherwise 0. Both methods branch on
' Blgdata.Kihon.S_Syurui: 0 selects the PC section (Blgdata.Jobuko.PC, Horo, HoroNum, HNum), and
' any other value selects the RC section (Blgdata.Jobuko.RC, Saika). The comparison only reflects
' screen edits if GetTabData_Jbk has copied the controls into Blgdata beforehand.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read by position in GetTabData_Jbk: indexes 0–29 and 42–45 in the PC branch, each converted
    ''' with Val, so those entries must be filled before reading.
    ''' </summary>
    Public Txt_gm20() As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Only indexes 3, 4, 6 and 7 are read, two per Tifuku entry; a third choice is inferred when
    ''' neither of the pair is checked.
    ''' </summary>
    Public Opt_gm20() As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Indexes 0–3 feed Saika in the RC branch, 4–7 feed CS_sw, 8–9 feed Ukehari.tsw and 10–11 feed
    ''' sw_Rn_Hs in the PC branch.
    ''' </summary>
    Public Chk_gm20() As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' First index is the RC section 0–3. Second index: 0 is HosoAtsu, 1 is Epron (taken only from
    ''' the selected tab's row) and 2 is B_Atsu.
    ''' </summary>
    Public Txt_gmRC(,) As System.Windows.Forms.TextBox

    '受梁仕様リスト
    Public GridofRCJBK_ji() As GARDENIA_GRID
    'シース筋仕様データグリッド
    Public GridofRCJBK_Sn() As GARDENIA_GRID
    ''' <summary>
    ''' The selected tab's name decides which row of Txt_gmRC supplies Blgdata.Jobuko.RC.Epron.
    ''' </summary>
    Friend WithEvents Tab_C002 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Opt_gm0200, Opt_gm0201 and Opt_gm0202 map to UkeDan 0, 1 and 2; if none is checked, UkeDan
    ''' keeps its previous value.
    ''' </summary>
    Friend WithEvents Opt_gm0202 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0201 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0200 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Read by Get_Grid_GLength_Data in the PC branch of GetTabData_Jbk.
    ''' </summary>
    Friend WithEvents GridofGLength As GARDENIA_GRID

    '共通基本データチェック
    '-1:異常あり
    Private Function ChkTabData_Jbk() As Integer
        ' Returns 0 only when every compared field matches and -1 otherwise. Most checks keep
        ' scanning after a mismatch; only the Horo loops stop early, which does not change the
        ' result.
        Dim i As Integer
        Dim J As Integer
        Dim ret As Integer

        ' Checks only ever set -1 and never reset it, so one mismatch anywhere decides the result.
        ret = 0
        ' The branch follows Blgdata's S_Syurui alone; Chk_Blg's S_Syurui is not compared.
        If Blgdata.Kihon.S_Syurui = 0 Then
            '受梁断面仕様
            '片持柱情報
            If Blgdata.Jobuko.PC.sw_Uke <> Chk_Blg.Jobuko.PC.sw_Uke Then
                ret = -1
            End If
            '受梁配筋情報
            If Blgdata.Jobuko.PC.Hr.np <> Chk_Blg.Jobuko.PC.Hr.np Then
                ret = -1
            Else
                ' Entries are compared only when both counts are equal, so the loop reads np
                ' entries from each side.
                For i = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                    ' Real values allow a tolerance of 0.001: 2.0005 against 2.0 counts as equal,
                    ' while 2.002 against 2.0 is a change.
                    If Math.Abs(Blgdata.Jobuko.PC.Hr.L(i) - Chk_Blg.Jobuko.PC.Hr.L(i)) >= 0.001 Then
                        ret = -1
                    End If
                    If Math.Abs(Blgdata.Jobuko.PC.Hr.H(i) - Chk_Blg.Jobuko.PC.Hr.H(i)) >= 0.001 Then
                        ret = -1
                    End If
                Next
            End If
            '受け梁配筋
            For i = 0 To 6
                ' Exactly seven entries are compared whatever the data holds, matching the seven
                ' text boxes Txt_gm20(3) to Txt_gm20(9) read in GetTabData_Jbk.
                If Math.Abs(Blgdata.Jobuko.PC.Ukehari.a(i) - Chk_Blg.Jobuko.PC.Ukehari.a(i)) >= 0.001 Then
                    ret = -1
                End If
            Next
            ' A different Np is a mismatch by itself; the Dn triples are compared only when the
            ' counts agree.
            If Blgdata.Jobuko.PC.Ukehari.Np = Chk_Blg.Jobuko.PC.Ukehari.Np Then
                For i = 0 To Blgdata.Jobuko.PC.Ukehari.Np - 1
                    If Math.Abs(Blgdata.Jobuko.PC.Ukehari.Dn(i).a - Chk_Blg.Jobuko.PC.Ukehari.Dn(i).a) >= 0.001 Then
                        ret = -1
                    End If
                    If Math.Abs(Blgdata.Jobuko.PC.Ukehari.Dn(i).b - Chk_Blg.Jobuko.PC.Ukehari.Dn(i).b) >= 0.001 Then
                        ret = -1
                    End If
                    If Math.Abs(Blgdata.Jobuko.PC.Ukehari.Dn(i).c - Chk_Blg.Jobuko.PC.Ukehari.Dn(i).c) >= 0.001 Then
                        ret = -1
                    End If
                Next
            Else
                ret = -1
            End If
            ' These two-element flags and values are compared exactly, without the 0.001
            ' tolerance.
            For i = 0 To 1
                If Blgdata.Jobuko.PC.sw_PC_hnj(i) <> Chk_Blg.Jobuko.PC.sw_PC_hnj(i) Then
                    ret = -1
                End If
                If Blgdata.Jobuko.PC.sw_UkeHri(i) <> Chk_Blg.Jobuko.PC.sw_UkeHri(i) Then
                    ret = -1
                End If
                If Blgdata.Jobuko.PC.Ukehari.tsw(i) <> Chk_Blg.Jobuko.PC.Ukehari.tsw(i) Then
                    ret = -1
                End If
                If Blgdata.Jobuko.PC.Ukehari.d(i) <> Chk_Blg.Jobuko.PC.Ukehari.d(i) Then
                    ret = -1
                End If
                If Blgdata.Jobuko.PC.Ukehari.e(i) <> Chk_Blg.Jobuko.PC.Ukehari.e(i) Then
                    ret = -1
                End If
            Next
            If Blgdata.Jobuko.PC.sw_PCh_hk <> Chk_Blg.Jobuko.PC.sw_PCh_hk Then
                ret = -1
            End If
            If Blgdata.Jobuko.PC.UkeDan <> Chk_Blg.Jobuko.PC.UkeDan Then
                ret = -1
            End If
            If Blgdata.Jobuko.PC.U_Gnma <> Chk_Blg.Jobuko.PC.U_Gnma Then
                ret = -1
            End If

            '補の位置情報
            If Blgdata.HoroNum <> Chk_Blg.HoroNum Then
                ' HoroNum is the combo box's SelectedIndex stored by GetTabData_Jbk, so it is -1
                ' when nothing is selected.
                ret = -1
            End If
            ' The loop bound is the sum of the two counts; for example, 5 plus 2 requires
            ' ChkHoroNumber to be 7, and then 7 entries are compared.
            If ChkHoroNumber <> HoroNumber + HoroCstmNm Then
                ret = -1
            Else
                For i = 0 To ChkHoroNumber - 1
                    If Chk_Blg.Jobuko.PC.Horo(i).Name <> Blgdata.Jobuko.PC.Horo(i).Name Then
                        ret = -1
                    End If
                    If Chk_Blg.Jobuko.PC.Horo(i).Np <> Blgdata.Jobuko.PC.Horo(i).Np Then
                        ret = -1
                    Else
                        ' Point coordinates are compared only when Chk_Blg's Horo array reaches
                        ' index i; a shorter array counts as a mismatch.
                        If Chk_Blg.Jobuko.PC.Horo.Length > i Then
                            For J = 0 To Chk_Blg.Jobuko.PC.Horo(i).Np - 1
                                If Chk_Blg.Jobuko.PC.Horo(i).PCK(J).X <> Blgdata.Jobuko.PC.Horo(i).PCK(J).X Then
                                    ret = -1
                                End If
                                If Chk_Blg.Jobuko.PC.Horo(i).PCK(J).Y <> Blgdata.Jobuko.PC.Horo(i).PCK(J).Y Then
                                    ret = -1
                                End If
                                If Chk_Blg.Jobuko.PC.Horo(i).PCK(J).Kei <> Blgdata.Jobuko.PC.Horo(i).PCK(J).Kei Then
                                    ret = -1
                                End If
                                ' Once a difference is found, the inner loops and (at the outer
                                ' check) the remaining Horo entries are skipped, since the result
                                ' is already -1.
                                If ret = -1 Then Exit For
                            Next J
                        Else
                            ret = -1
                        End If
                    End If
                    ' All 32 PC values of each entry are compared, independent of Np.
                    For J = 0 To 31
                        If Chk_Blg.Jobuko.PC.Horo(i).PC(J) <> Blgdata.Jobuko.PC.Horo(i).PC(J) Then
                            ret = -1
                        End If
                        If ret = -1 Then Exit For
                    Next J
                    If ret = -1 Then Exit For
                Next i
            End If
            If Blgdata.Jobuko.PC.sw_Hro <> Chk_Blg.Jobuko.PC.sw_Hro Then
                ret = -1
            Else
                ' Horo_T is compared only when both sides have the same nonzero sw_Hro; with
                ' sw_Hro 0 its contents are ignored.
                If Blgdata.Jobuko.PC.sw_Hro <> 0 Then
                    For J = 0 To 31
                        If Chk_Blg.Jobuko.PC.Horo_T.PC(J) <> Blgdata.Jobuko.PC.Horo_T.PC(J) Then
                            ret = -1
                        End If
                        If ret = -1 Then Exit For
                    Next J
                End If
            End If
            ' These values are compared exactly, unlike the tolerant real-number checks above.
            If Blgdata.Jobuko.PC.HoroCnt <> Chk_Blg.Jobuko.PC.HoroCnt Then ret = -1
            If Blgdata.Jobuko.PC.WM_Hba <> Chk_Blg.Jobuko.PC.WM_Hba Then ret = -1
            If Blgdata.Jobuko.PC.H_Gnma <> Chk_Blg.Jobuko.PC.H_Gnma Then ret = -1
            If Blgdata.Jobuko.PC.K_Gnma <> Chk_Blg.Jobuko.PC.K_Gnma Then ret = -1
            If Blgdata.Jobuko.PC.HDanse <> Chk_Blg.Jobuko.PC.HDanse Then ret = -1
            If Blgdata.Jobuko.PC.KDanse <> Chk_Blg.Jobuko.PC.KDanse Then ret = -1
            If Blgdata.Jobuko.PC.HoroKJ <> Chk_Blg.Jobuko.PC.HoroKJ Then ret = -1

            If Blgdata.HNum <> Chk_Blg.HNum Then
                ret = -1
            Else
                ' Blgdata.Horo is walked from index 1 to HNum, unlike Jobuko.PC.Horo, which starts
                ' at 0.
                For i = 1 To Blgdata.HNum
                    If Blgdata.Horo(i).p1 <> Chk_Blg.Horo(i).p1 Then ret = -1
                    If Blgdata.Horo(i).p2 <> Chk_Blg.Horo(i).p2 Then ret = -1
                    If Blgdata.Horo(i).Ny <> Chk_Blg.Horo(i).Ny Then ret = -1
                    If Blgdata.Horo(i).L(0) <> Chk_Blg.Horo(i).L(0) Then ret = -1
                    If Blgdata.Horo(i).L(1) <> Chk_Blg.Horo(i).L(1) Then ret = -1
                    If Blgdata.Horo(i).P(0) <> Chk_Blg.Horo(i).P(0) Then ret = -1
                    If Blgdata.Horo(i).P(1) <> Chk_Blg.Horo(i).P(1) Then ret = -1
                    If Blgdata.Horo(i).Q(0) <> Chk_Blg.Horo(i).Q(0) Then ret = -1
                    If Blgdata.Horo(i).Q(1) <> Chk_Blg.Horo(i).Q(1) Then ret = -1
                Next i
            End If
            '補間隔
            If Blgdata.Jobuko.PC.HosoAtsu <> Chk_Blg.Jobuko.PC.HosoAtsu Then
                ret = -1
            End If
            For i = 0 To 1
                If Blgdata.Jobuko.PC.Tifuku(i).Haba_d <> Chk_Blg.Jobuko.PC.Tifuku(i).Haba_d Then ret = -1
                If Blgdata.Jobuko.PC.Tifuku(i).Haba_u <> Chk_Blg.Jobuko.PC.Tifuku(i).Haba_u Then ret = -1
                If Blgdata.Jobuko.PC.Tifuku(i).Pattern <> Chk_Blg.Jobuko.PC.Tifuku(i).Pattern Then ret = -1
                If Blgdata.Jobuko.PC.sw_Rn_Hs(i) <> Chk_Blg.Jobuko.PC.sw_Rn_Hs(i) Then ret = -1
            Next
            If Blgdata.Jobuko.PC.T_Gnma <> Chk_Blg.Jobuko.PC.T_Gnma Then ret = -1
            If Blgdata.Jobuko.PC.Hoso_Gnma <> Chk_Blg.Jobuko.PC.Hoso_Gnma Then ret = -1
            If Blgdata.Jobuko.PC.CS_Gnma <> Chk_Blg.Jobuko.PC.CS_Gnma Then ret = -1
            If Blgdata.Jobuko.PC.CS_b <> Chk_Blg.Jobuko.PC.CS_b Then ret = -1
            If Blgdata.Jobuko.PC.CS_h <> Chk_Blg.Jobuko.PC.CS_h Then ret = -1
            ' All four CS entries are compared.
            For i = 0 To 3
                If Blgdata.Jobuko.PC.CS_sw(i) <> Chk_Blg.Jobuko.PC.CS_sw(i) Then ret = -1
                If Blgdata.Jobuko.PC.CS_Ps(i) <> Chk_Blg.Jobuko.PC.CS_Ps(i) Then ret = -1
            Next
        Else
            ' Epron is a single value, although GetTabData_Jbk takes it from whichever RC row is
            ' selected.
            If Blgdata.Jobuko.RC.Epron <> Chk_Blg.Jobuko.RC.Epron Then ret = -1

            ' Each of the four RC sections has its own reinforcement, self-weight and Saika data,
            ' and all four are checked.
            For J = 0 To 3
                '鉄筋情報
                If Blgdata.Jobuko.RC.Hr(J).np <> Chk_Blg.Jobuko.RC.Hr(J).np Then
                    ret = -1
                Else
                    For i = 0 To Blgdata.Jobuko.RC.Hr(J).np - 1
                        If Math.Abs(Blgdata.Jobuko.RC.Hr(J).B(i) - Chk_Blg.Jobuko.RC.Hr(J).B(i)) >= 0.001 Then ret = -1
                        If Math.Abs(Blgdata.Jobuko.RC.Hr(J).H(i) - Chk_Blg.Jobuko.RC.Hr(J).H(i)) >= 0.001 Then ret = -1
                    Next i
                End If
                '外のこり厚さ
                If Blgdata.Jobuko.RC.Hr(J).B_Atsu <> Chk_Blg.Jobuko.RC.Hr(J).B_Atsu Then ret = -1
                '補間隔
                If Blgdata.Jobuko.RC.Hr(J).HosoAtsu <> Chk_Blg.Jobuko.RC.Hr(J).HosoAtsu Then ret = -1
                '自重情報
                If Blgdata.Jobuko.RC.Jijyu(J).Ns <> Chk_Blg.Jobuko.RC.Jijyu(J).Ns Then
                    ret = -1
                Else
                    ' Pos and Sig pairs are compared with the 0.001 tolerance only when both Ns
                    ' counts agree.
                    For i = 0 To Blgdata.Jobuko.RC.Jijyu(J).Ns - 1
                        If Math.Abs(Blgdata.Jobuko.RC.Jijyu(J).Pos(i) - Chk_Blg.Jobuko.RC.Jijyu(J).Pos(i)) >= 0.001 Then ret = -1
                        If Math.Abs(Blgdata.Jobuko.RC.Jijyu(J).Sig(i) - Chk_Blg.Jobuko.RC.Jijyu(J).Sig(i)) >= 0.001 Then ret = -1
                    Next i
                End If
                'シース筋のありなし
                If Blgdata.Saika(J) <> Chk_Blg.Saika(J) Then ret = -1
            Next J
        End If

        Return ret
    End Function

    '共通基本データ取込み
    Private Sub GetTabData_Jbk()
        ' Overwrites Blgdata from the controls without validation. Val reads the leading number of
        ' the text: "12abc" gives 12 and an empty box gives 0.
        Dim i, j As Integer

        ' Only the section selected by the current S_Syurui is refreshed; the other section's
        ' values in Blgdata are left unchanged.
        If Blgdata.Kihon.S_Syurui = 0 Then
            '受梁断面仕様
            '片持柱情報
            If Chk_gm0201.Checked = False Then
                ' Check boxes are stored as 0 or 1 flags.
                Blgdata.Jobuko.PC.sw_Uke = 0
            Else
                Blgdata.Jobuko.PC.sw_Uke = 1
            End If
            '受梁配筋情報
            Get_Grid_PC_Hr_Data(GridofPCJBK_Uke)
            '受け梁配筋
            For i = 0 To 6
                ' Text boxes 3 to 9 map to a(0) to a(6).
                Blgdata.Jobuko.PC.Ukehari.a(i) = Val(Txt_gm20(3 + i).Text)
            Next
            For i = 0 To 1
                ' For i = 0 and 1, Chk_gm20(8 + i) sets tsw, Txt_gm20(42 + i) sets d and
                ' Txt_gm20(44 + i) sets e.
                If Chk_gm20(8 + i).Checked = False Then
                    Blgdata.Jobuko.PC.Ukehari.tsw(i) = 0
                Else
                    Blgdata.Jobuko.PC.Ukehari.tsw(i) = 1
                End If
                Blgdata.Jobuko.PC.Ukehari.d(i) = Val(Txt_gm20(42 + i).Text)
                Blgdata.Jobuko.PC.Ukehari.e(i) = Val(Txt_gm20(44 + i).Text)
            Next

            Get_Grid_GLength_Data(GridofGLength)
            ' If no option is checked, UkeDan keeps its old value, so the comparison sees no
            ' change for it.
            If Opt_gm0200.Checked Then
                Blgdata.Jobuko.PC.UkeDan = 0
            ElseIf Opt_gm0201.Checked Then
                Blgdata.Jobuko.PC.UkeDan = 1
            ElseIf Opt_gm0202.Checked Then
                Blgdata.Jobuko.PC.UkeDan = 2
            End If
            Blgdata.Jobuko.PC.U_Gnma = Val(Txt_gm20(12).Text)

            'パイルモードデータのセット
            Get_Grid_PileMode_Data(GridofPil_Mode)
            '補情報数
            If Opt_gm0209.Checked Then
                Blgdata.Jobuko.PC.sw_UkeHri(0) = 0
            Else
                Blgdata.Jobuko.PC.sw_UkeHri(0) = 1
            End If
            '補情報モード
            If Opt_gm0211.Checked Then
                Blgdata.Jobuko.PC.sw_UkeHri(1) = 0
            Else
                Blgdata.Jobuko.PC.sw_UkeHri(1) = 1
            End If
            '受梁補情報内に入力データ
            If Chk_gm0202.Checked = False Then
                Blgdata.Jobuko.PC.sw_Hro = 0
            Else
                Blgdata.Jobuko.PC.sw_Hro = 1
            End If
            ' The combo box index is stored as is, so an empty selection is stored as -1.
            Blgdata.HoroNum = Cmb_gm0200.SelectedIndex

            ' CInt rounds half to even: "2.5" becomes 2 and "3.5" becomes 4.
            Blgdata.Jobuko.PC.HoroCnt = CInt(Val(Txt_gm20(13).Text))
            Blgdata.Jobuko.PC.WM_Hba = Val(Txt_gm20(14).Text)
            Blgdata.Jobuko.PC.H_Gnma = Val(Txt_gm20(15).Text)
            ' The text box indexes are not in field order (K_Gnma comes from 17, HDanse from 16);
            ' keep this mapping when editing.
            Blgdata.Jobuko.PC.K_Gnma = Val(Txt_gm20(17).Text)
            Blgdata.Jobuko.PC.HDanse = Val(Txt_gm20(16).Text)
            Blgdata.Jobuko.PC.KDanse = Val(Txt_gm20(18).Text)
            ' HoroKJ is 0 only when Opt_gm0213 is checked; any other state stores 1.
            If Opt_gm0213.Checked Then
                Blgdata.Jobuko.PC.HoroKJ = 0
            Else
                Blgdata.Jobuko.PC.HoroKJ = 1
            End If
            '補間隔データ有
            Get_Grid_HoroLen_Data(GridofHoroLen)
            Blgdata.Jobuko.PC.HosoAtsu = Val(Txt_gm20(0).Text)
            For i = 0 To 1
                Blgdata.Jobuko.PC.Tifuku(i).Haba_d = Val(Txt_gm20(19 + i).Text)
                Blgdata.Jobuko.PC.Tifuku(i).Haba_u = Val(Txt_gm20(21 + i).Text)
                ' For i = 0 the pair is Opt_gm20(3)/(4), and for i = 1 it is (6)/(7); when neither
                ' is checked, Pattern is 2 without reading the third button.
                If Opt_gm20(3 + i * 3).Checked Then
                    Blgdata.Jobuko.PC.Tifuku(i).Pattern = 0
                ElseIf Opt_gm20(4 + i * 3).Checked Then
                    Blgdata.Jobuko.PC.Tifuku(i).Pattern = 1
                Else
                    Blgdata.Jobuko.PC.Tifuku(i).Pattern = 2
                End If
            Next
            Blgdata.Jobuko.PC.T_Gnma = Val(Txt_gm20(1).Text)
            Blgdata.Jobuko.PC.Hoso_Gnma = Val(Txt_gm20(2).Text)

            Blgdata.Jobuko.PC.CS_Gnma = Val(Txt_gm20(29).Text)
            For i = 0 To 1
                If Chk_gm20(10 + i).Checked = False Then
                    Blgdata.Jobuko.PC.sw_Rn_Hs(i) = 0
                Else
                    Blgdata.Jobuko.PC.sw_Rn_Hs(i) = 1
                End If
            Next
            Blgdata.Jobuko.PC.CS_b = Val(Txt_gm20(27).Text)
            Blgdata.Jobuko.PC.CS_h = Val(Txt_gm20(28).Text)
            For i = 0 To 3
                ' Chk_gm20(4) to (7) set CS_sw(0) to (3), and Txt_gm20(23) to (26) set CS_Ps(0) to
                ' (3).
                If Chk_gm20(4 + i).Checked = False Then
                    Blgdata.Jobuko.PC.CS_sw(i) = 0
                Else
                    Blgdata.Jobuko.PC.CS_sw(i) = 1
                End If
                Blgdata.Jobuko.PC.CS_Ps(i) = Val(Txt_gm20(23 + i).Text)
            Next

        Else

            ' Each RC section i reads its own grids and row i of Txt_gmRC.
            For i = 0 To 3
                'grid内鉄筋データ
                Get_Grid_RC_Jj_Data(GridofRCJBK_ji(i), i)
                Get_Grid_RC_Hr_Data(GridofRCJBK_Sn(i), i)
                Blgdata.Jobuko.RC.Hr(i).HosoAtsu = Val(Txt_gmRC(i, 0).Text)
                Blgdata.Jobuko.RC.Hr(i).B_Atsu = Val(Txt_gmRC(i, 2).Text)

                ' The RC branch reuses Chk_gm20 indexes 0 to 3, which the PC branch does not read.
                If Chk_gm20(i).Checked Then
                    Blgdata.Saika(i) = 1
                Else
                    Blgdata.Saika(i) = 0
                End If
            Next
            ' No selected tab or Tab_200 gives row 0. An unrecognised tab name also leaves j at
            ' its initial 0.
            If Tab_C002.SelectedTab Is Nothing OrElse Tab_C002.SelectedTab.Name = "Tab_200" Then
                j = 0
            ElseIf Tab_C002.SelectedTab.Name = "Tab_201" Then
                j = 1
            ElseIf Tab_C002.SelectedTab.Name = "Tab_202" Then
                j = 2
            ElseIf Tab_C002.SelectedTab.Name = "Tab_203" Then
                j = 3
            End If
            ' Only the selected tab's Epron is stored; the other rows' Epron boxes are ignored.
            Blgdata.Jobuko.RC.Epron = Val(Txt_gmRC(j, 1).Text)

        End If

    End Sub
End Class
