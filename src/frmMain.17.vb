' Copies pile design data between the pile rows and columns held in Pile(i).KRow(j), choosing the
' data block by the selector psw. Most cases read a source row number from a combo box, store it
' in the shared KuHNum array and copy that row's values onto every other row. Cases 1 and 2
' instead load grid columns into every row. Rows run from 1 to Blgdata.Kihon.KuiCount(0) and
' columns from 1 to KuiCount(1), while grid cells are zero-based, so the cell index is always j -
' 1. Cases 4, 5 and 6 first call a Get_Grid_* helper for the chosen grid, and only then propagate.
Option Explicit On

Imports AEC
Imports AEC.Application
Imports AEC.Connection
Imports AEC.UnitFitting
Imports Sanbashi.Constants
Imports System.Resources

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '杭長さ、本数表の配列

    '軸足場重量表の配列


    Private Sub Copy_To_Kui_HH(ByVal psw As Integer, ByVal Index As Integer, ByVal p As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        ' psw chooses the block: 0 pile body, 1 seam weld section forces, 2 butt joint end forces,
        ' 3 reinforcement, 4 the Fsk length and count table, 5 the Doso table, and 6 the GHT or
        ' GHH weight tables. Any other value does nothing.
        Select Case psw

            Case 0  '杭情報から杭頭処理へコピー
                '杭頭処理選択コンボから杭指定行取得
                Moji = Me.Cmb_gm0100.Text
                ' The row number is taken from characters 9 to 12 of the combo text. For example,
                ' if those four characters are " 12 ", Trim leaves "12" and CInt gives row 12. An
                ' empty or non-numeric slice makes CInt throw, so the combo text has to keep this
                ' fixed layout.
                Moji = Mid(Moji, 9, 4)
                Moji = Trim(Moji)
                ' The source row is kept in KuHNum(0) so that other code can still see which row
                ' was chosen after this call.
                KuHNum(0) = CInt(Moji)
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    ' Skipping the source row stops it from being copied onto itself. Every other
                    ' row receives the source's values column by column, with matching j.
                    If i = KuHNum(0) Then Continue For    'ループ位置で次へ
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        Pile(i).KRow(j).Kui.length = Pile(KuHNum(0)).KRow(j).Kui.length
                        Pile(i).KRow(j).Kui.Keisya = Pile(KuHNum(0)).KRow(j).Kui.Keisya
                        Pile(i).KRow(j).Kui.Kuikei = Pile(KuHNum(0)).KRow(j).Kui.Kuikei
                        ' Array members are cloned so that each row gets its own array. Editing
                        ' one row afterwards then leaves the source row and the other rows
                        ' unchanged. Plain members are assigned directly.
                        Pile(i).KRow(j).Kui.kui = DirectCast(Pile(KuHNum(0)).KRow(j).Kui.kui.Clone, Integer())
                        Pile(i).KRow(j).Kui.Atsusa = DirectCast(Pile(KuHNum(0)).KRow(j).Kui.Atsusa.Clone, Double())
                        Pile(i).KRow(j).Kui.HenkaPos = Pile(KuHNum(0)).KRow(j).Kui.HenkaPos
                        Pile(i).KRow(j).Kui.Teigen = Pile(KuHNum(0)).KRow(j).Kui.Teigen
                        Pile(i).KRow(j).Kui.Toshcy = Pile(KuHNum(0)).KRow(j).Kui.Toshcy
                        Pile(i).KRow(j).Kui.sw_JCl = Pile(KuHNum(0)).KRow(j).Kui.sw_JCl
                        Pile(i).KRow(j).Kui.P_Jiju = Pile(KuHNum(0)).KRow(j).Kui.P_Jiju
                        Pile(i).KRow(j).Kui.m_dEss = Pile(KuHNum(0)).KRow(j).Kui.m_dEss
                        Pile(i).KRow(j).Kui.m_dEjt = Pile(KuHNum(0)).KRow(j).Kui.m_dEjt
                        Pile(i).KRow(j).Kui.W_Jiju = Pile(KuHNum(0)).KRow(j).Kui.W_Jiju
                        Pile(i).KRow(j).Kui.Jtn_N = Pile(KuHNum(0)).KRow(j).Kui.Jtn_N
                        Pile(i).KRow(j).Kui.J_Jiju = Pile(KuHNum(0)).KRow(j).Kui.J_Jiju
                        Pile(i).KRow(j).Kui.JtnHyoko = DirectCast(Pile(KuHNum(0)).KRow(j).Kui.JtnHyoko.Clone, Double())
                        Pile(i).KRow(j).Kui.Jtn_Hnti = DirectCast(Pile(KuHNum(0)).KRow(j).Kui.Jtn_Hnti.Clone, Integer())
                        Pile(i).KRow(j).Kui.Ktlog = Pile(KuHNum(0)).KRow(j).Kui.Ktlog
                    Next
                Next

            Case 1  '杭頭処理から継手処理（ｼｰﾑ）の溶接仮定断面力へコピー
                ' The guard only runs the copy when both row and column counts are positive.
                If Blgdata.Kihon.KuiCount(0) > 0 And Blgdata.Kihon.KuiCount(1) > 0 Then
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        For j = 1 To Blgdata.Kihon.KuiCount(1)
                            ' The parameter p is reused here as the zero-based grid column. It is
                            ' passed ByVal, so the caller's value is not changed.
                            p = j - 1
                            'SEKO断面2
                            Pile(i).KRow(j).Seko.p(0) = Val(GridofKuiSeko.Rows(0).Cells(p).Value)
                            Pile(i).KRow(j).Seko.p(1) = Val(GridofKuiSeko.Rows(1).Cells(p).Value)
                            Pile(i).KRow(j).Seko.p(2) = Val(GridofKuiSeko.Rows(2).Cells(p).Value)
                            Pile(i).KRow(j).Seko.q(0) = Val(GridofKuiSeko.Rows(3).Cells(p).Value)
                            Pile(i).KRow(j).Seko.q(1) = Val(GridofKuiSeko.Rows(4).Cells(p).Value)
                            Pile(i).KRow(j).Seko.q(2) = Val(GridofKuiSeko.Rows(5).Cells(p).Value)
                            Pile(i).KRow(j).Seko.q(3) = Val(GridofKuiSeko.Rows(6).Cells(p).Value)
                            Pile(i).KRow(j).Seko.q(4) = Val(GridofKuiSeko.Rows(7).Cells(p).Value)
                            Pile(i).KRow(j).Seko.r(0) = Val(GridofKuiSeko.Rows(8).Cells(p).Value)
                            Pile(i).KRow(j).Seko.r(1) = Val(GridofKuiSeko.Rows(9).Cells(p).Value)
                        Next
                    Next
                End If


            ' The layout matches case 1 but reads 15 grid rows (0 to 14) into the Tob members.
            ' This case has no count guard, but a count of 0 makes its For loops run zero times
            ' anyway.
            Case 2  '杭頭処理から継手処理（当て）継手端面力データへコピー
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        p = j - 1
                        Pile(i).KRow(j).Tob.Ume_Len = Val(GridofKuiTob.Rows(0).Cells(p).Value)
                        Pile(i).KRow(j).Tob.OshiAtsu = Val(GridofKuiTob.Rows(1).Cells(p).Value)
                        Pile(i).KRow(j).Tob.HikiAtsu = Val(GridofKuiTob.Rows(2).Cells(p).Value)
                        Pile(i).KRow(j).Tob.TekkinOshi = Val(GridofKuiTob.Rows(3).Cells(p).Value)
                        Pile(i).KRow(j).Tob.TekkinHiki = Val(GridofKuiTob.Rows(4).Cells(p).Value)
                        Pile(i).KRow(j).Tob.Tekkin_h = Val(GridofKuiTob.Rows(5).Cells(p).Value)
                        Pile(i).KRow(j).Tob.Takasa_y = Val(GridofKuiTob.Rows(6).Cells(p).Value)
                        Pile(i).KRow(j).Tob.A_sendan = Val(GridofKuiTob.Rows(7).Cells(p).Value)
                        ' Grid rows 8 to 11 fill the 2x2 Entan array in row-major order: (0,0),
                        ' (0,1), (1,0), (1,1).
                        Pile(i).KRow(j).Tob.Entan(0, 0) = Val(GridofKuiTob.Rows(8).Cells(p).Value)
                        Pile(i).KRow(j).Tob.Entan(0, 1) = Val(GridofKuiTob.Rows(9).Cells(p).Value)
                        Pile(i).KRow(j).Tob.Entan(1, 0) = Val(GridofKuiTob.Rows(10).Cells(p).Value)
                        Pile(i).KRow(j).Tob.Entan(1, 1) = Val(GridofKuiTob.Rows(11).Cells(p).Value)
                        ' Rib_N is an integer, so the Val result is rounded by CInt. For example,
                        ' 2.5 becomes 2 and 3.5 becomes 4, because CInt rounds halves to the even
                        ' number.
                        Pile(i).KRow(j).Tob.Rib_N = CInt(Val(GridofKuiTob.Rows(12).Cells(p).Value))
                        Pile(i).KRow(j).Tob.Rib_L = Val(GridofKuiTob.Rows(13).Cells(p).Value)
                        Pile(i).KRow(j).Tob.Rib_B = Val(GridofKuiTob.Rows(14).Cells(p).Value)
                    Next
                Next


            Case 3  'コンボの何番目かコピー
                '杭頭処理（補強面）選択コンボから杭指定行取得
                Moji = Me.Cmb_gm0101.Text
                Moji = Mid(Moji, 9, 4)
                Moji = Trim(Moji)
                ' The reinforcement source row is kept in its own slot, KuHNum(1), apart from the
                ' pile-body row in KuHNum(0).
                KuHNum(1) = CInt(Moji)
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        ' The source-row test sits inside the column loop here, so it is checked
                        ' for each j. The effect is the same as skipping the whole row.
                        If i = KuHNum(1) Then Continue For    'ループ位置で次へ
                        Pile(i).KRow(j).Hky.sw_Hokyo = Pile(KuHNum(1)).KRow(j).Hky.sw_Hokyo
                        Pile(i).KRow(j).Hky.Hyoko(0) = Pile(KuHNum(1)).KRow(j).Hky.Hyoko(0)
                        Pile(i).KRow(j).Hky.Hyoko(1) = Pile(KuHNum(1)).KRow(j).Hky.Hyoko(1)
                        Pile(i).KRow(j).Hky.Atsu_C = Pile(KuHNum(1)).KRow(j).Hky.Atsu_C
                        Pile(i).KRow(j).Hky.Atsu_S = Pile(KuHNum(1)).KRow(j).Hky.Atsu_S
                        Pile(i).KRow(j).Hky.m_dEss = Pile(KuHNum(1)).KRow(j).Hky.m_dEss
                        Pile(i).KRow(j).Hky.H_Jiju = Pile(KuHNum(1)).KRow(j).Hky.H_Jiju
                        Pile(i).KRow(j).Hky.TK_Num = Pile(KuHNum(1)).KRow(j).Hky.TK_Num
                        Pile(i).KRow(j).Hky.YkKb = Pile(KuHNum(1)).KRow(j).Hky.YkKb
                        Pile(i).KRow(j).Hky.Std_j = Pile(KuHNum(1)).KRow(j).Hky.Std_j
                        Pile(i).KRow(j).Hky.Std_h = Pile(KuHNum(1)).KRow(j).Hky.Std_h
                        Pile(i).KRow(j).Hky.W_C = Pile(KuHNum(1)).KRow(j).Hky.W_C
                        Pile(i).KRow(j).Hky.Kzi = Pile(KuHNum(1)).KRow(j).Hky.Kzi
                        Pile(i).KRow(j).Hky.Yst_nd = Pile(KuHNum(1)).KRow(j).Hky.Yst_nd
                        Pile(i).KRow(j).Hky.YstTgn = Pile(KuHNum(1)).KRow(j).Hky.YstTgn
                        ' The reinforcement arrays TKDan, TKHon, Slt_B, Slt_L and Slt_N are cloned
                        ' so the rows do not share array instances.
                        Pile(i).KRow(j).Hky.TKDan = DirectCast(Pile(KuHNum(1)).KRow(j).Hky.TKDan.Clone, Integer())
                        Pile(i).KRow(j).Hky.TKHon = DirectCast(Pile(KuHNum(1)).KRow(j).Hky.TKHon.Clone, Integer())
                        Pile(i).KRow(j).Hky.Slt_B = DirectCast(Pile(KuHNum(1)).KRow(j).Hky.Slt_B.Clone, Double())
                        Pile(i).KRow(j).Hky.Slt_L = DirectCast(Pile(KuHNum(1)).KRow(j).Hky.Slt_L.Clone, Double())
                        Pile(i).KRow(j).Hky.Slt_N = DirectCast(Pile(KuHNum(1)).KRow(j).Hky.Slt_N.Clone, Integer())
                    Next
                Next

            Case 4   '杭長・本数からコピー（10.12.15変更）
                '杭頭処理（補強面）選択コンボから杭指定行取得
                Moji = Me.Cmb_gm0102.Text
                Moji = Mid(Moji, 9, 4)
                Moji = Trim(Moji)
                ' Here p is a slot index chosen by the caller, not a grid column. The row from
                ' Cmb_gm0102 goes into KuHNum(p) and the column from Cmb_gm0103 goes into
                ' kuiNum(p).
                KuHNum(p) = CInt(Moji)
                '杭頭処理（補強面）選択コンボから杭指定列取得
                Moji = Me.Cmb_gm0103.Text
                Moji = Mid(Moji, 9, 4)
                Moji = Trim(Moji)
                kuiNum(p) = CInt(Moji)
                '表示用杭長・本数表の格納
                Get_Grid_Fsk_Data(GridofFsk(Index), Index, KuHNum(p), kuiNum(p))

                ' With only one pile row there is no other row to copy to, so the propagation is
                ' skipped.
                If Blgdata.Kihon.KuiCount(0) > 1 Then
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        If i = KuHNum(p) Then Continue For    'ループ位置で次へ
                        For j = 1 To Blgdata.Kihon.KuiCount(1)
                            ' An Np of -1 marks an empty entry. Such columns are left untouched in
                            ' the target rows instead of being cleared.
                            If Pile(KuHNum(p)).KRow(j).Fsk(Index).Np >= 0 Then  '-1なら空欄
                                Pile(i).KRow(j).Fsk(Index).Np = Pile(KuHNum(p)).KRow(j).Fsk(Index).Np
                                ' Elements 0 to Np-1 are copied one by one into the target's
                                ' existing arrays, which are not reallocated. Each target array
                                ' must therefore already hold at least Np elements. Target
                                ' elements beyond Np keep their old values.
                                For k = 0 To Pile(KuHNum(p)).KRow(j).Fsk(Index).Np - 1
                                    Pile(i).KRow(j).Fsk(Index).LvHe(k) = Pile(KuHNum(p)).KRow(j).Fsk(Index).LvHe(k)
                                    Pile(i).KRow(j).Fsk(Index).LvSW(k) = Pile(KuHNum(p)).KRow(j).Fsk(Index).LvSW(k)
                                    Pile(i).KRow(j).Fsk(Index).LvMj(k) = Pile(KuHNum(p)).KRow(j).Fsk(Index).LvMj(k)
                                    Pile(i).KRow(j).Fsk(Index).DVal(k) = Pile(KuHNum(p)).KRow(j).Fsk(Index).DVal(k)
                                    Pile(i).KRow(j).Fsk(Index).Bosk(k) = Pile(KuHNum(p)).KRow(j).Fsk(Index).Bosk(k)
                                Next
                            End If
                        Next
                    Next
                End If
            Case 5
                'コンボの杭番号取得
                Moji = Me.Cmb_gm0400.Text
                Moji = Mid(Moji, 9, 4)
                Moji = Trim(Moji)
                ' The Doso source row is kept in KuHNum(3).
                KuHNum(3) = CInt(Moji)
                '表示用道直打ち本数表の格納
                Get_Grid_Doso_Data(GridofDoso)

                ' Propagation needs at least two pile rows and at least one column.
                If Blgdata.Kihon.KuiCount(0) > 1 And Blgdata.Kihon.KuiCount(1) >= 1 Then
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        If i = KuHNum(3) Then Continue For    'ループ位置で次へ
                        For j = 1 To Blgdata.Kihon.KuiCount(1)
                            Pile(i).KRow(j).Doso.Np = Pile(KuHNum(3)).KRow(j).Doso.Np
                            ' Doso arrays are read from index 1 to Np, unlike the zero-based Fsk
                            ' loop in case 4. When Np is 0 or less, only Np is copied.
                            For k = 1 To Pile(KuHNum(3)).KRow(j).Doso.Np
                                Pile(i).KRow(j).Doso.Hyoko(k) = Pile(KuHNum(3)).KRow(j).Doso.Hyoko(k)
                                Pile(i).KRow(j).Doso.C0(k) = Pile(KuHNum(3)).KRow(j).Doso.C0(k)
                                Pile(i).KRow(j).Doso.kz(k) = Pile(KuHNum(3)).KRow(j).Doso.kz(k)
                                Pile(i).KRow(j).Doso.CKjun(k) = Pile(KuHNum(3)).KRow(j).Doso.CKjun(k)
                                Pile(i).KRow(j).Doso.SijiSW(k) = Pile(KuHNum(3)).KRow(j).Doso.SijiSW(k)
                                Pile(i).KRow(j).Doso.khCal(k) = Pile(KuHNum(3)).KRow(j).Doso.khCal(k)
                                Pile(i).KRow(j).Doso.N0(k) = Pile(KuHNum(3)).KRow(j).Doso.N0(k)
                                Pile(i).KRow(j).Doso.KH(k) = Pile(KuHNum(3)).KRow(j).Doso.KH(k)
                                Pile(i).KRow(j).Doso.E0(k) = Pile(KuHNum(3)).KRow(j).Doso.E0(k)
                            Next
                        Next
                    Next
                End If

            Case 6  'KUI HH 軸足場は配列持っているので
                'Optionボタン選択から杭番号配列取得
                Get_Grid_GPow_Pil_Data(GridofGPl(Index), Index, GKNm(Index))
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        ' Index 0 targets the GHT table and any other Index targets GHH. The
                        ' source row is KuHNum(Index + 7), so it is KuHNum(7) or KuHNum(8). This
                        ' case does not parse those values, so they must already be set.
                        If Index = 0 Then
                            ' The source row is not skipped here. It is simply copied onto itself,
                            ' which leaves its values unchanged.
                            Pile(i).KRow(j).GHT.GK(GKNm(Index)).np = Pile(KuHNum(Index + 7)).KRow(j).GHT.GK(GKNm(Index)).np
                            ' The loop bound reads the target's np, which was just set equal to
                            ' the source's np. Elements 0 to np-1 are copied into the target's
                            ' existing arrays.
                            For k = 0 To Pile(i).KRow(j).GHT.GK(GKNm(Index)).np - 1
                                Pile(i).KRow(j).GHT.GK(GKNm(Index)).si(k) = Pile(KuHNum(Index + 7)).KRow(j).GHT.GK(GKNm(Index)).si(k)
                                Pile(i).KRow(j).GHT.GK(GKNm(Index)).sj(k) = Pile(KuHNum(Index + 7)).KRow(j).GHT.GK(GKNm(Index)).sj(k)
                                Pile(i).KRow(j).GHT.GK(GKNm(Index)).xi(k) = Pile(KuHNum(Index + 7)).KRow(j).GHT.GK(GKNm(Index)).xi(k)
                                Pile(i).KRow(j).GHT.GK(GKNm(Index)).xj(k) = Pile(KuHNum(Index + 7)).KRow(j).GHT.GK(GKNm(Index)).xj(k)
                                Pile(i).KRow(j).GHT.GK(GKNm(Index)).qi(k) = Pile(KuHNum(Index + 7)).KRow(j).GHT.GK(GKNm(Index)).qi(k)
                                Pile(i).KRow(j).GHT.GK(GKNm(Index)).qj(k) = Pile(KuHNum(Index + 7)).KRow(j).GHT.GK(GKNm(Index)).qj(k)
                            Next
                        Else    'Index = 1
                            Pile(i).KRow(j).GHH.GK(GKNm(Index)).np = Pile(KuHNum(Index + 7)).KRow(j).GHH.GK(GKNm(Index)).np
                            For k = 0 To Pile(i).KRow(j).GHH.GK(GKNm(Index)).np - 1
                                Pile(i).KRow(j).GHH.GK(GKNm(Index)).si(k) = Pile(KuHNum(Index + 7)).KRow(j).GHH.GK(GKNm(Index)).si(k)
                                Pile(i).KRow(j).GHH.GK(GKNm(Index)).sj(k) = Pile(KuHNum(Index + 7)).KRow(j).GHH.GK(GKNm(Index)).sj(k)
                                Pile(i).KRow(j).GHH.GK(GKNm(Index)).xi(k) = Pile(KuHNum(Index + 7)).KRow(j).GHH.GK(GKNm(Index)).xi(k)
                                Pile(i).KRow(j).GHH.GK(GKNm(Index)).xj(k) = Pile(KuHNum(Index + 7)).KRow(j).GHH.GK(GKNm(Index)).xj(k)
                                Pile(i).KRow(j).GHH.GK(GKNm(Index)).qi(k) = Pile(KuHNum(Index + 7)).KRow(j).GHH.GK(GKNm(Index)).qi(k)
                                Pile(i).KRow(j).GHH.GK(GKNm(Index)).qj(k) = Pile(KuHNum(Index + 7)).KRow(j).GHH.GK(GKNm(Index)).qj(k)
                            Next
                        End If
                    Next
                Next
        End Select
    End Sub
End Class
