' Moves the basic design conditions of the pier between the form's controls and the shared Blgdata
' structure, and compares Blgdata with the Chk_Blg copy. GetTabData_Khn reads text boxes, option
' buttons, check boxes and combo boxes into Blgdata. SetTabData_Khn runs the other way: it fills
' the controls from Blgdata and calls helpers that rebuild pile positions, enable states and a
' drawing. ChkTabData_Khn returns -1 when any compared field differs between Blgdata and Chk_Blg,
' and 0 otherwise. GetTabData_Khn and SetTabData_Khn both use the same index table kkk, so the
' four calculation cases appear on screen in a different order from the data arrays.
Option Strict Off
Option Explicit On

Imports GARDENIA.Visual.Extensions
Imports Sanbashi.Calculation
Imports Sanbashi.Common.MATH
Imports Sanbashi.ComFunction.Kobai
Imports Sanbashi.ComFunction

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "メンバー変数"
    ''' <summary>
    ''' Graphics surfaces used for drawing; SetTabData_Khn passes element 1 together with Pic_gm(1)
    ''' to the joint-condition drawing.
    ''' </summary>
    Public Pic_bm() As Drawing.Graphics                       '描画用クラス
    ''' <summary>
    ''' Picture boxes that pair with Pic_bm by index.
    ''' </summary>
    Public Pic_gm() As PictureBox        'Picture1(4)
    ''' <summary>
    ''' Indexed text boxes for the numeric basic conditions; index 0 holds G_Name, and only indices
    ''' 1–9, 12–16, 18, 19 and 45–47 are read and written in this file.
    ''' </summary>
    Public Txt_gm00() As TextBox
    ''' <summary>
    ''' Two pile-count boxes: index 0 feeds KuiCount(0) and index 1 feeds KuiCount(1).
    ''' </summary>
    Public Txt_Pil() As TextBox
    ''' <summary>
    ''' Four calculation-case check boxes in screen order, mapped to sw_Cal through kkk.
    ''' </summary>
    Public Chk_gm01() As CheckBox
    ''' <summary>
    ''' Four combo boxes: indices 0–1 carry HoH(0–1) for the KuiCount(0) direction, and indices 2–3
    ''' carry HoT(0–1) for the KuiCount(1) direction.
    ''' </summary>
    Public Cmb_gm00() As ComboBox
    ''' <summary>
    ''' Two combo boxes whose SelectedIndex values are stored in W_JA(0) and W_JA(1).
    ''' </summary>
    Public Cmb_gm01() As ComboBox
    ''' <summary>
    ''' Option pairs per screen case (first index 0–3, second 0–1); column 0 checked means sw_gHk =
    ''' 0.
    ''' </summary>
    Public Opt_gm02(,) As RadioButton
    ''' <summary>
    ''' Four combo boxes in screen order; their SelectedIndex goes to gKt_Hk through kkk.
    ''' </summary>
    Public Cmb_gm02() As ComboBox
    ''' <summary>
    ''' Set by SetTabData_Khn to match the loaded S_Syurui (0 or 1).
    ''' </summary>
    Public RCPC_Flg As Integer
    ''' <summary>
    ''' Set by SetTabData_Khn to match the loaded UkehariPos (0 or 1).
    ''' </summary>
    Public UKeP_Flg As Integer

#End Region

#Region "タブ操作 関数"

#Region "受け渡し用.btmデータのチェック"
    ''' <summary>
    ''' Returns 0 when Blgdata and Chk_Blg agree on every compared field, and -1 otherwise; the
    ''' result only ever moves from 0 to -1, so later matching fields cannot clear an earlier
    ''' difference.
    ''' </summary>
    Private Function ChkTabData_Khn() As Integer
        Dim i As Integer, ii As Integer

        ' Integer and string fields must match exactly, while Double fields count as equal when
        ' they differ by less than 10^-3; for example, 5.0004 against 5.0 is equal, but 5.002
        ' against 5.0 is a change.
        ChkTabData_Khn = 0

        '. 基本条件データ
        '. G_Name
        If Blgdata.G_Name <> Chk_Blg.G_Name Then ChkTabData_Khn = -1
        '. Kihon
        '. .S_Syurui
        If Blgdata.Kihon.S_Syurui <> Chk_Blg.Kihon.S_Syurui Then ChkTabData_Khn = -1
        '. .UkehariPos
        If Blgdata.Kihon.UkehariPos <> Chk_Blg.Kihon.UkehariPos Then ChkTabData_Khn = -1
        '. .S_Sekkei
        If Blgdata.Kihon.S_Sekkei <> Chk_Blg.Kihon.S_Sekkei Then ChkTabData_Khn = -1
        '. .B_Length
        If Math.Abs(Blgdata.Kihon.B_Length - Chk_Blg.Kihon.B_Length) >= 10 ^ -3 Then ChkTabData_Khn = -1
        '. .B_Width
        If Math.Abs(Blgdata.Kihon.B_Width - Chk_Blg.Kihon.B_Width) >= 10 ^ -3 Then ChkTabData_Khn = -1
        '. .Jobu_Up
        If Math.Abs(Blgdata.Kihon.Jobu_Up - Chk_Blg.Kihon.Jobu_Up) >= 10 ^ -3 Then ChkTabData_Khn = -1
        '. .Jobu_Dw
        If Math.Abs(Blgdata.Kihon.Jobu_Dw - Chk_Blg.Kihon.Jobu_Dw) >= 10 ^ -3 Then ChkTabData_Khn = -1
        '. .W_Width
        If Math.Abs(Blgdata.Kihon.W_Width - Chk_Blg.Kihon.W_Width) >= 10 ^ -3 Then ChkTabData_Khn = -1
        '. .F_Suishin
        If Math.Abs(Blgdata.Kihon.F_Suishin - Chk_Blg.Kihon.F_Suishin) >= 10 ^ -3 Then ChkTabData_Khn = -1
        '. .B_Suishin
        If Math.Abs(Blgdata.Kihon.B_Suishin - Chk_Blg.Kihon.B_Suishin) >= 10 ^ -3 Then ChkTabData_Khn = -1
        '. .KobaiPos
        If Math.Abs(Blgdata.Kihon.KobaiPos(0) - Chk_Blg.Kihon.KobaiPos(0)) >= 10 ^ -3 Then ChkTabData_Khn = -1
        If Math.Abs(Blgdata.Kihon.KobaiPos(1) - Chk_Blg.Kihon.KobaiPos(1)) >= 10 ^ -3 Then ChkTabData_Khn = -1
        '. .S_Choi
        If Math.Abs(Blgdata.Kihon.S_Choi - Chk_Blg.Kihon.S_Choi) >= 10 ^ -3 Then ChkTabData_Khn = -1
        '. .KuiCount
        If Blgdata.Kihon.KuiCount(0) <> Chk_Blg.Kihon.KuiCount(0) Then
            ' When the pile counts differ, the positions are not compared, because the two arrays
            ' may have different lengths.
            ChkTabData_Khn = -1
        Else
            ' Compares positions 1 through KuiCount(0) and stops at the first difference.
            For i = 1 To Blgdata.Kihon.KuiCount(0)
                If Math.Abs(Blgdata.Kihon.T_Kui(i) - Chk_Blg.Kihon.T_Kui(i)) >= 10 ^ -3 Then ChkTabData_Khn = -1 : Exit For
            Next i
        End If
        If Blgdata.Kihon.KuiCount(1) <> Chk_Blg.Kihon.KuiCount(1) Then
            ChkTabData_Khn = -1
        Else
            For i = 1 To Blgdata.Kihon.KuiCount(1)
                If Math.Abs(Blgdata.Kihon.Y_Kui(i) - Chk_Blg.Kihon.Y_Kui(i)) >= 10 ^ -3 Then ChkTabData_Khn = -1 : Exit For
            Next i
        End If
        ' HoH and HoT hold combo SelectedIndex values, so they are compared exactly.
        For i = 0 To 1
            If Blgdata.Kihon.HoH(i) <> Chk_Blg.Kihon.HoH(i) Then ChkTabData_Khn = -1
            If Blgdata.Kihon.HoT(i) <> Chk_Blg.Kihon.HoT(i) Then ChkTabData_Khn = -1
        Next i
        For i = 0 To 3
            If Blgdata.Kihon.sw_Cal(i) <> Chk_Blg.Kihon.sw_Cal(i) Then ChkTabData_Khn = -1
        Next i
        If Blgdata.Kihon.W_Cnd <> Chk_Blg.Kihon.W_Cnd Then ChkTabData_Khn = -1
        If Blgdata.Kihon.W_WKj <> Chk_Blg.Kihon.W_WKj Then ChkTabData_Khn = -1
        If Blgdata.Kihon.W_Stg <> Chk_Blg.Kihon.W_Stg Then ChkTabData_Khn = -1
        If Math.Abs(Blgdata.Kihon.W_Atsu - Chk_Blg.Kihon.W_Atsu) >= 10 ^ -3 Then ChkTabData_Khn = -1
        If Math.Abs(Blgdata.Kihon.W_Jiju - Chk_Blg.Kihon.W_Jiju) >= 10 ^ -3 Then ChkTabData_Khn = -1
        If Math.Abs(Blgdata.Kihon.WHAtsu - Chk_Blg.Kihon.WHAtsu) >= 10 ^ -3 Then ChkTabData_Khn = -1
        If Math.Abs(Blgdata.Kihon.WHJiju - Chk_Blg.Kihon.WHJiju) >= 10 ^ -3 Then ChkTabData_Khn = -1
        If Math.Abs(Blgdata.Kihon.WEpron - Chk_Blg.Kihon.WEpron) >= 10 ^ -3 Then ChkTabData_Khn = -1
        For i = 0 To 1
            If Blgdata.Kihon.W_JA(i) <> Chk_Blg.Kihon.W_JA(i) Then ChkTabData_Khn = -1
        Next i
        If Math.Abs(Blgdata.Kihon.Fck - Chk_Blg.Kihon.Fck) >= 10 ^ -3 Then ChkTabData_Khn = -1
        If Math.Abs(Blgdata.Kihon.Eck - Chk_Blg.Kihon.Eck) >= 10 ^ -3 Then ChkTabData_Khn = -1
        If Math.Abs(Blgdata.Kihon.Fyk - Chk_Blg.Kihon.Fyk) >= 10 ^ -3 Then ChkTabData_Khn = -1
        If Math.Abs(Blgdata.Kihon.Fuk - Chk_Blg.Kihon.Fuk) >= 10 ^ -3 Then ChkTabData_Khn = -1
        If Math.Abs(Blgdata.Kihon.Sgs - Chk_Blg.Kihon.Sgs) >= 10 ^ -3 Then ChkTabData_Khn = -1
        ' The Pattern flags, the sw_gHk choice and the gKt_Hk index are compared as stored, by
        ' data index, not screen order.
        For i = 0 To 3
            For ii = 0 To 6
                If Blgdata.Kihon.Pattern(i, ii) <> Chk_Blg.Kihon.Pattern(i, ii) Then ChkTabData_Khn = -1
            Next ii
            If Blgdata.Kihon.sw_gHk(i) <> Chk_Blg.Kihon.sw_gHk(i) Then ChkTabData_Khn = -1
            If Blgdata.Kihon.gKt_Hk(i) <> Chk_Blg.Kihon.gKt_Hk(i) Then ChkTabData_Khn = -1
        Next i
        If Blgdata.Kihon.S_Keijo <> Chk_Blg.Kihon.S_Keijo Then ChkTabData_Khn = -1

        '. .BK
        '. .Gi
        For i = 0 To 2
            ' Each Exit For also fires when an earlier field already set -1, so the nested loops
            ' stop after one pass in that case; the result stays -1 either way.
            For ii = 0 To 1
                For iii As Integer = 0 To 2
                    If Math.Abs(Blgdata.BK(i).Gn(ii).Gko(iii) - Chk_Blg.BK(i).Gn(ii).Gko(iii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                    If Math.Abs(Blgdata.BK(i).Gn(ii).GKh(iii) - Chk_Blg.BK(i).Gn(ii).GKh(iii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                    If Math.Abs(Blgdata.BK(i).Gn(ii).GPk(iii) - Chk_Blg.BK(i).Gn(ii).GPk(iii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                    If Math.Abs(Blgdata.BK(i).Gn(ii).Gqk(iii) - Chk_Blg.BK(i).Gn(ii).Gqk(iii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                    If Math.Abs(Blgdata.BK(i).Gn(ii).Gak(iii) - Chk_Blg.BK(i).Gn(ii).Gak(iii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                    If Math.Abs(Blgdata.BK(i).Gn(ii).Gc0(iii) - Chk_Blg.BK(i).Gn(ii).Gc0(iii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                    If Math.Abs(Blgdata.BK(i).Gn(ii).Gn0(iii) - Chk_Blg.BK(i).Gn(ii).Gn0(iii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                    If Math.Abs(Blgdata.BK(i).Gn(ii).Gh1(iii) - Chk_Blg.BK(i).Gn(ii).Gh1(iii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                    If Math.Abs(Blgdata.BK(i).Gn(ii).Ga1(iii) - Chk_Blg.BK(i).Gn(ii).Ga1(iii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                    If Math.Abs(Blgdata.BK(i).Gn(ii).Ga3(iii) - Chk_Blg.BK(i).Gn(ii).Ga3(iii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                    If ChkTabData_Khn = -1 Then Exit For
                Next iii
                If ChkTabData_Khn = -1 Then Exit For
            Next ii
            If ChkTabData_Khn = -1 Then Exit For
        Next i

        '. .KK
        '. .Gj
        For i = 0 To 2
            For ii = 0 To 2
                If Math.Abs(Blgdata.KK(i).GKh(ii) - Chk_Blg.KK(i).GKh(ii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                If Math.Abs(Blgdata.KK(i).GPk(ii) - Chk_Blg.KK(i).GPk(ii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                If Math.Abs(Blgdata.KK(i).Gqk(ii) - Chk_Blg.KK(i).Gqk(ii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                If ChkTabData_Khn = -1 Then Exit For
            Next ii
            If ChkTabData_Khn = -1 Then Exit For
        Next i

        '. .MK
        '. .Gsc
        For i = 0 To 1
            For ii = 0 To 2
                If Math.Abs(Blgdata.MK(i).Gsc(ii) - Chk_Blg.MK(i).Gsc(ii)) >= 10 ^ -3 Then ChkTabData_Khn = -1
                If ChkTabData_Khn = -1 Then Exit For
            Next ii
            If ChkTabData_Khn = -1 Then Exit For
        Next i
        ' Sits after the loops, so it is still checked when they exit early.
        If Blgdata.Kihon.sw_BKS <> Chk_Blg.Kihon.sw_BKS Then ChkTabData_Khn = -1

    End Function
#End Region

#Region "入力データを受け渡し用.btmデータ戸に転送"
    ''' <summary>
    ''' Writes the control values into Blgdata in an order that matters: the pile counts are set
    ''' before the position arrays are resized and before Chk_PC_RC_Data runs. Get_GLength_Dn_AB
    ''' runs before the direction combos are read, and Get_BKS_Data runs after S_Keijo and Cmb_KB
    ''' are updated.
    ''' </summary>
    Private Sub GetTabData_Khn()
        Dim i As Integer, j As Integer
        Dim kkk(3) As Integer

        ' Maps screen index to data index: screen 0→1, 1→3, 2→0, 3→2. SetTabData_Khn uses the same
        ' table, so a round trip keeps each value in place.
        kkk(0) = 1
        kkk(1) = 3
        kkk(2) = 0
        kkk(3) = 2

        '. 基本条件データ
        '. G_Name
        Blgdata.G_Name = Txt_gm00(0).Text
        '. Kihon
        '. .S_Syurui
        If Opt_gm0001.Checked = True Then
            Blgdata.Kihon.S_Syurui = 0
        Else
            Blgdata.Kihon.S_Syurui = 1
        End If
        '. .UkehariPos
        If Opt_gm0002.Checked = True Then
            Blgdata.Kihon.UkehariPos = 0
        Else
            Blgdata.Kihon.UkehariPos = 1
        End If
        '. .S_Sekkei
        If Opt_gm0008.Checked Then
            Blgdata.Kihon.S_Sekkei = 0
        ElseIf Opt_gm0009.Checked Then
            Blgdata.Kihon.S_Sekkei = 1
        Else
            ' Choosing the third design option forces Cal.SekoHoHo from 2 to 1 and tells the user;
            ' any other SekoHoHo value is left unchanged.
            Blgdata.Kihon.S_Sekkei = 2
            If Blgdata.Cal.SekoHoHo = 2 Then
                Blgdata.Cal.SekoHoHo = 1
                MsgBox("検討方法の変更により、計算条件－打設工法を" & vbCr & "「埋め込み杭」から「中堀鋼管」に変更しました", MsgBoxStyle.OkOnly, "横桟橋設計計算2007")
            End If
        End If


        '. .B_Length
        Blgdata.Kihon.B_Length = Val(Txt_gm00(1).Text)
        '. .B_Width
        Blgdata.Kihon.B_Width = Val(Txt_gm00(2).Text)
        '. .Jobu_Up
        Blgdata.Kihon.Jobu_Up = Val(Txt_gm00(3).Text)
        '. .Jobu_Dw
        Blgdata.Kihon.Jobu_Dw = Val(Txt_gm00(4).Text)
        '. .W_Width
        Blgdata.Kihon.W_Width = Val(Txt_gm00(5).Text)
        '. .F_Suishin
        Blgdata.Kihon.F_Suishin = Val(Txt_gm00(6).Text)
        '. .B_Suishin
        Blgdata.Kihon.B_Suishin = Val(Txt_gm00(7).Text)
        '. .KobaiPos
        Blgdata.Kihon.KobaiPos(0) = Val(Txt_gm00(8).Text)
        ' Val parses the leading numeric part of the text, so an empty or non-numeric box stores 0
        ' and "12.5m" stores 12.5.
        Blgdata.Kihon.KobaiPos(1) = Val(Txt_gm00(9).Text)
        '. .S_Choi
        Blgdata.Kihon.S_Choi = Val(Txt_gm0017.Text)
        '. .KuiCount
        Blgdata.Kihon.KuiCount(0) = Val(Txt_Pil(0).Text)
        Blgdata.Kihon.KuiCount(1) = Val(Txt_Pil(1).Text)
        ' Num mirrors the two pile counts.
        Blgdata.Num(0) = Blgdata.Kihon.KuiCount(0) : Blgdata.Num(1) = Blgdata.Kihon.KuiCount(1)
        ' The directions cross over: KNHT takes KuiCount(1) and KNHH takes KuiCount(0).
        Blgdata.Cal.KNHT = Blgdata.Kihon.KuiCount(1) : Blgdata.Cal.KNHH = Blgdata.Kihon.KuiCount(0)  ' 杭本数の行 = 各方向の架構の杭の数
        ' The span count is piles plus one; for example, 3 piles in direction 1 gives yHT = 4.
        Blgdata.GPw.yHT = Blgdata.Kihon.KuiCount(1) + 1 : Blgdata.GPw.yHH = Blgdata.Kihon.KuiCount(0) + 1  ' 揚圧力のスパン = 杭間 + 両端の張出し
        'PC-RC切替時の処理を追加する。
        Chk_PC_RC_Data()
        '. .T_Kui
        ReDim Preserve Blgdata.Kihon.T_Kui(Blgdata.Kihon.KuiCount(0) + 1)
        ' The array is resized to count+1, keeping existing entries, and filled from 1 to count+1
        ' out of T_Pos; for example, 3 piles copies T_Pos(1) through T_Pos(4).
        For i = 1 To Blgdata.Kihon.KuiCount(0) + 1
            Blgdata.Kihon.T_Kui(i) = T_Pos(i)
        Next i
        '. .Y_Kui
        ReDim Preserve Blgdata.Kihon.Y_Kui(Blgdata.Kihon.KuiCount(1) + 1)
        For i = 1 To Blgdata.Kihon.KuiCount(1) + 1
            Blgdata.Kihon.Y_Kui(i) = Y_Pos(i)
        Next i
        '. .HoH(0 To 1)
        '. .HoT(0 To 1)
        '. Cmb_gm00(i) Index 0~3
        Get_GLength_Dn_AB()
        ' When a direction has no piles or its combo is empty, HoH/HoT and the matching text keep
        ' their previous values.
        For i = 0 To 1
            If Blgdata.Kihon.KuiCount(0) > 0 Then
                If Cmb_gm00(i + 0).Items.Count > 0 Then
                    Blgdata.Kihon.HoH(i) = Cmb_gm00(i + 0).SelectedIndex
                    Blgdata.Kihon.HoH_Moji(i) = Cmb_gm00(i + 0).Text
                End If
            End If
            If Blgdata.Kihon.KuiCount(1) > 0 Then
                If Cmb_gm00(i + 2).Items.Count > 0 Then
                    Blgdata.Kihon.HoT(i) = Cmb_gm00(i + 2).SelectedIndex
                    Blgdata.Kihon.HoT_Moji(i) = Cmb_gm00(i + 2).Text
                End If
            End If
        Next i
        '. .sw_Cal
        '. Chk_gm01(i) Index 0~3
        For i = 0 To 3
            ' Screen box i sets data slot kkk(i); for example, box 0 writes sw_Cal(1) as 1 when
            ' checked and 0 when not.
            If Chk_gm01(i).Checked = False Then
                Blgdata.Kihon.sw_Cal(kkk(i)) = 0
            Else
                Blgdata.Kihon.sw_Cal(kkk(i)) = 1
            End If
        Next i
        '. .W_Cnd
        If Opt_gm0004.Checked = True Then
            Blgdata.Kihon.W_Cnd = 0
        Else
            Blgdata.Kihon.W_Cnd = 1
        End If
        '. .W_WKj
        If Opt_gm0006.Checked Then
            ' The polarity is the reverse of the other option pairs here: checking Opt_gm0006
            ' stores 1.
            Blgdata.Kihon.W_WKj = 1
        Else
            Blgdata.Kihon.W_WKj = 0
        End If
        '. .W_Stg
        If Opt_gm0019.Checked = True Then
            Blgdata.Kihon.W_Stg = 0
        Else
            Blgdata.Kihon.W_Stg = 1
        End If
        '. .W_Atsu
        Blgdata.Kihon.W_Atsu = Val(Txt_gm00(12).Text)
        '. .W_Jiju
        Blgdata.Kihon.W_Jiju = Val(Txt_gm00(13).Text)
        '. .WHAtsu
        Blgdata.Kihon.WHAtsu = Val(Txt_gm00(14).Text)
        '. .WHJiju
        Blgdata.Kihon.WHJiju = Val(Txt_gm00(15).Text)
        '. .WEpron
        Blgdata.Kihon.WEpron = Val(Txt_gm00(16).Text)
        '. .W_JA(0 To 1)
        '. Cmb_gm01(i) Index 0~1
        For i = 0 To 1
            ' Stores the raw SelectedIndex, which a ComboBox reports as -1 when nothing is
            ' selected.
            Blgdata.Kihon.W_JA(i) = Cmb_gm01(i).SelectedIndex
        Next i
        '. .Fck
        Blgdata.Kihon.Fck = Val(Txt_gm00(18).Text)
        '. .Eck
        Blgdata.Kihon.Eck = Val(Txt_gm00(19).Text)
        '. .Fyk
        Blgdata.Kihon.Fyk = Val(Txt_gm00(45).Text)
        '. .Fuk
        Blgdata.Kihon.Fuk = Val(Txt_gm00(46).Text)
        '. .Sgs
        Blgdata.Kihon.Sgs = Val(Txt_gm00(47).Text)
        '. .Pattern(0 To 3, 0 To 6)
        '. Chk_gm00(i,j) Index 0~3,0~6
        '. .sw_gHk(0 To 3)
        '. Opt_gm02(i,j) Index 0~3,0~1
        '. .gKt_Hk(0 To 3)
        '. Cmb_gm02(i) Index 0~3
        For i = 0 To 3
            For j = 0 To 6
                ' Chk_gm00 is addressed by data index kkk(i), while Opt_gm02 and Cmb_gm02 below
                ' use screen index i, yet all three write the same data slot kkk(i).
                If Chk_gm00(kkk(i), j).Checked = False Then
                    Blgdata.Kihon.Pattern(kkk(i), j) = 0
                Else
                    Blgdata.Kihon.Pattern(kkk(i), j) = 1
                End If
            Next j
            If Opt_gm02(i, 0).Checked = True Then
                Blgdata.Kihon.sw_gHk(kkk(i)) = 0
            Else
                Blgdata.Kihon.sw_gHk(kkk(i)) = 1
            End If
            Blgdata.Kihon.gKt_Hk(kkk(i)) = Cmb_gm02(i).SelectedIndex
        Next i
        '. .S_Keijo
        Blgdata.Kihon.S_Keijo = Cmb_gm0020.SelectedIndex
        ' Cmb_KB keeps both shape-combo indices; SetTabData_Khn checks them before calling
        ' Set_BKS_Data.
        Cmb_KB(0) = Cmb_gm0020.SelectedIndex
        Cmb_KB(1) = Cmb_gm0021.SelectedIndex
        '. .BK
        '. .Gj
        Get_BKS_Data()
        '. .sw_BKS
        If Opt_gm0021.Checked = True Then Blgdata.Kihon.sw_BKS = 0 Else Blgdata.Kihon.sw_BKS = 1

    End Sub
#End Region

#Region "基本条件"

#Region "セットタブデータ"

    ''' <summary>
    ''' Loads the controls from Blgdata. Helpers that depend on a loaded value run right after that
    ''' value is set: pile positions after the counts, enable states after the check boxes and water
    ''' options, and the drawing after W_JA.
    ''' </summary>
    Private Sub SetTabData_Khn()
        Dim i As Integer, j As Integer
        Dim kkk(3) As Integer

        kkk(0) = 1
        kkk(1) = 3
        kkk(2) = 0
        kkk(3) = 2

        '記入
        'G_Name
        Txt_gm00(0).Text = Blgdata.G_Name
        'Kihon
        '.S_Syrui
        If Blgdata.Kihon.S_Syurui = 0 Then
            Opt_gm0001.Checked = True
            ' The flag follows the same 0/1 value as S_Syurui.
            RCPC_Flg = 0
        Else
            Opt_gm0000.Checked = True
            RCPC_Flg = 1
        End If
        '.UkehariPos
        If Blgdata.Kihon.UkehariPos = 0 Then
            Opt_gm0002.Checked = True
            UKeP_Flg = 0
        Else
            Opt_gm0003.Checked = True
            UKeP_Flg = 1
        End If
        '.S_Sekkei
        If Blgdata.Kihon.S_Sekkei = 0 Then
            Opt_gm0008.Checked = True
        ElseIf Blgdata.Kihon.S_Sekkei = 1 Then
            Opt_gm0009.Checked = True
        Else
            Opt_gm0010.Checked = True
        End If
        '.S_Choi
        Txt_gm0017.Text = Format(Blgdata.Kihon.S_Choi, "#0.000")
        '.B_Length
        Txt_gm00(1).Text = Format(Blgdata.Kihon.B_Length, "##0.000")
        '.B_Width
        Txt_gm00(2).Text = Format(Blgdata.Kihon.B_Width, "##0.000")
        '.Jobu_Up
        Txt_gm00(3).Text = Format(Blgdata.Kihon.Jobu_Up, "##0.000")
        '.Jobu_Dw
        Txt_gm00(4).Text = Format(Blgdata.Kihon.Jobu_Dw, "##0.000")
        '.W_Width
        Txt_gm00(5).Text = Format(Blgdata.Kihon.W_Width, "##0.000")
        '.F_Suishin
        Txt_gm00(6).Text = Format(Blgdata.Kihon.F_Suishin, "##0.000")
        '.B_Suishin
        Txt_gm00(7).Text = Format(Blgdata.Kihon.B_Suishin, "##0.000")
        '.Kobai(0-1)
        Txt_gm00(8).Text = Format(Blgdata.Kihon.KobaiPos(0), "##0.000")
        Txt_gm00(9).Text = Format(Blgdata.Kihon.KobaiPos(1), "##0.000")

        For i = 0 To 1
            ' "#0" shows the count as a whole number, with 0 for no piles.
            Txt_Pil(i).Text = Format(Blgdata.Kihon.KuiCount(i), "#0")
        Next i

        '位置寸法から杭登録に
        If SAVEDATA = True Then
            ' The SAVEDATA block runs once: it rebuilds the pile data for both directions with
            ' UKEPOS cleared, then resets SAVEDATA so later loads skip it.
            UKEPOS = False
            Set_KuiCount_Data(0)
            Set_KuiCount_Data(1)
            SAVEDATA = False
        End If
        ' Positions are only laid out when both directions have at least one pile.
        If Blgdata.Kihon.KuiCount(0) > 0 And Blgdata.Kihon.KuiCount(1) > 0 Then Set_Knt_Pos(0)

        For i = 0 To 1
            If Blgdata.Kihon.KuiCount(0) > 0 Then
                If Cmb_gm00(i + 0).Items.Count > 0 Then
                    ' A stored index that does not fit the current list falls back to the first
                    ' item; for example, HoH(0) = 5 with 3 items selects index 0.
                    If Blgdata.Kihon.HoH(i) >= Cmb_gm00(i + 0).Items.Count Then
                        Cmb_gm00(i + 0).SelectedIndex = 0
                    Else
                        Cmb_gm00(i + 0).SelectedIndex = Blgdata.Kihon.HoH(i)
                    End If
                End If
            End If

            If Blgdata.Kihon.KuiCount(1) > 0 Then
                If Cmb_gm00(i + 2).Items.Count > 0 Then
                    If Blgdata.Kihon.HoT(i) >= Cmb_gm00(i + 2).Items.Count Then
                        Cmb_gm00(i + 2).SelectedIndex = 0
                    Else
                        Cmb_gm00(i + 2).SelectedIndex = Blgdata.Kihon.HoT(i)
                    End If
                End If
            End If

        Next i

        '.sw_Cal(0-3)
        For i = 0 To 3
            If Blgdata.Kihon.sw_Cal(kkk(i)) = 0 Then
                Chk_gm01(i).Checked = False
            Else
                Chk_gm01(i).Checked = True
            End If
            ' The enable state of each case's controls is refreshed from the check box just set.
            Set_Chk_gm00_Enabled(Chk_gm01(i), i)
        Next i

        '.W_Cnd
        If Blgdata.Kihon.W_Cnd = 0 Then
            Opt_gm0004.Checked = True
        Else
            Opt_gm0005.Checked = True
        End If
        '.W_WKj
        If Blgdata.Kihon.W_WKj = 1 Then
            Opt_gm0006.Checked = True
        Else
            Opt_gm0007.Checked = True
        End If
        '.W_Stg
        If Blgdata.Kihon.W_Stg = 0 Then
            Opt_gm0019.Checked = True
        Else
            Opt_gm0020.Checked = True
        End If
        ' Runs after both water option pairs are set, so it sees the loaded state.
        Set_WBan_Enabled()
        '.W_Atsu
        Txt_gm00(12).Text = Format(Blgdata.Kihon.W_Atsu, "#0.000")
        '.W_Jiju
        Txt_gm00(13).Text = Format(Blgdata.Kihon.W_Jiju, "#0.0")
        '.WHAtsu
        Txt_gm00(14).Text = Format(Blgdata.Kihon.WHAtsu, "#0.000")
        '.WHJiju
        Txt_gm00(15).Text = Format(Blgdata.Kihon.WHJiju, "#0.0")
        '.WEpron
        Txt_gm00(16).Text = Format(Blgdata.Kihon.WEpron, "#0.0")
        '.W_JA(0-1)
        For i = 0 To 1
            ' Sets the index directly from the stored value.
            Cmb_gm01(i).SelectedIndex = Blgdata.Kihon.W_JA(i)
        Next i
        ' Redraws the joint-condition picture for the index just loaded, passing -1 as the last
        ' argument.
        Draw_BK.DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), Cmb_gm01(0).SelectedIndex, -1)
        '.Fck
        Txt_gm00(18).Text = Format(Blgdata.Kihon.Fck, "#0.0")
        '.Eck
        Txt_gm00(19).Text = Format(Blgdata.Kihon.Eck, "##0.000")
        '.Fyk
        Txt_gm00(45).Text = Format(Blgdata.Kihon.Fyk, "#0.0")
        '.Fuk
        Txt_gm00(46).Text = Format(Blgdata.Kihon.Fuk, "#0.0")
        '.Sgs
        Txt_gm00(47).Text = Format(Blgdata.Kihon.Sgs, "#0.0")
        '.Pattern
        '.pattern(0-3,0-6)
        For i = 0 To 3
            For j = 0 To 6
                ' Only a stored 1 checks the box; any other value leaves it unchecked.
                Chk_gm00(kkk(i), j).Checked = (Blgdata.Kihon.Pattern(kkk(i), j) = 1)
            Next j
            If Blgdata.Kihon.sw_gHk(kkk(i)) = 0 Then
                Opt_gm02(i, 0).Checked = True
            Else
                Opt_gm02(i, 1).Checked = True
            End If
            Cmb_gm02(i).SelectedIndex = Blgdata.Kihon.gKt_Hk(kkk(i))
        Next i
        ' Called once every case's pattern, option and combo values are in place.
        Chk_Knt_Joken_ToolBt_Gyk_Enabled()
        '.S_Keijo
        Cmb_KB(0) = -1
        ' Cmb_KB(0) is set to -1 just before this assignment, so any code reading it while the
        ' selection changes sees -1 instead of a stale index.
        Cmb_gm0020.SelectedIndex = Blgdata.Kihon.S_Keijo
        ' Both indices are read back from the combos, so an empty combo leaves -1 here.
        Cmb_KB(0) = Cmb_gm0020.SelectedIndex
        Cmb_KB(1) = Cmb_gm0021.SelectedIndex
        '.BKS(0-2,0-1)
        '.sw_BKS
        If (Cmb_KB(0) >= 0) And (Cmb_KB(1) >= 0) Then
            ' The frame data is only loaded when both shape combos have a selection.
            Call Set_BKS_Data()
        End If
        ' 0 selects Opt_gm0021; any other value selects Opt_gm0022, which matches GetTabData_Khn
        ' storing 1 for that button.
        Select Case Blgdata.Kihon.sw_BKS
            Case 0
                Opt_gm0021.Checked = True
            Case Else
                Opt_gm0022.Checked = True
        End Select
    End Sub
#End Region

#End Region

#End Region

End Class
