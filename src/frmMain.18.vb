' Event handlers and helpers of the main form that move data between grids, the shared Pile and
' Blgdata structures, and the preview pictures. Copy buttons confirm through the shared Title and
' Msg fields. They then call Copy_To_Kui_HT or Copy_To_Kui_HH with a data code, a grid index and a
' slot in the KuHNum/kuiNum selection arrays. Copy_To_Kui_HT loads the grid into the selected KRow
' before copying it to the other rows of the same Pile entry. Btn_gm0520_Click runs
' CalculateKuiPos over every Pile/KRow pair and only then reads the Y(8) values that method
' writes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System
Imports System.IO.Path


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    '全体バックあるいは各バック作成用配列


    'グリッドのデータ格納配列


    '新規作成

    Friend WithEvents Lbl_gm0211 As System.Windows.Forms.Label

#Region " 杭のコピー"

    ''' <summary>
    ''' The psw code picks one of three data kinds. In each, the selected row is the source and
    ''' every other row from 1 to KuiCount(1) of the same Pile entry is overwritten. Each case
    ''' therefore loads the source row from its grid first. Codes other than 4, 5 and 6 do nothing.
    ''' </summary>
    Private Sub Copy_To_Kui_HT(ByVal psw As Integer, ByVal Index As Integer, ByVal p As Integer)
        'コピー処理　法線直角方向杭
        Select Case psw
            ' Case 4 stores the selection in slot p and reads GridofFsk(Index). Its arrays are
            ' 0-based and are copied for j = 0 to Np - 1. Example: KuiCount(1) = 3 and kuiNum(p) =
            ' 2 copies row 2 onto rows 1 and 3.
            Case 4  '腐食データ
                'データ設定
                Moji = Cmb_gm0102.Text
                ' The number comes from characters 9 to 12 of the combo text, so " 12 " there
                ' trims to index 12. Text with no number in that position makes CInt throw.
                Moji = Mid$(Moji, 9, 4)
                Moji = Trim(Moji)
                KuHNum(p) = CInt(Moji)
                Moji = Cmb_gm0103.Text
                Moji = Mid$(Moji, 9, 4)
                Moji = Trim(Moji)
                kuiNum(p) = CInt(Moji)

                'データを取る
                Get_Grid_Fsk_Data(GridofFsk(Index), Index, KuHNum(p), kuiNum(p))
                ' With a single row there is no other row to copy to.
                If Blgdata.Kihon.KuiCount(1) > 1 Then
                    ' Only a negative Np stops the copy. Np = 0 still passes, so the other rows
                    ' get Np = 0 and no elements.
                    If Pile(KuHNum(p)).KRow(kuiNum(p)).Fsk(Index).Np < 0 Then Exit Sub
                    '行数を格納
                    Dim i, j As Integer
                    '同じ杭列での処理
                    For i = 1 To Blgdata.Kihon.KuiCount(1)
                        If i <> kuiNum(p) Then
                            Pile(KuHNum(p)).KRow(i).Fsk(Index).Np = Pile(KuHNum(p)).KRow(kuiNum(p)).Fsk(Index).Np
                            For j = 0 To Pile(KuHNum(p)).KRow(kuiNum(p)).Fsk(Index).Np - 1
                                Pile(KuHNum(p)).KRow(i).Fsk(Index).LvHe(j) = Pile(KuHNum(p)).KRow(kuiNum(p)).Fsk(Index).LvHe(j)
                                Pile(KuHNum(p)).KRow(i).Fsk(Index).LvSW(j) = Pile(KuHNum(p)).KRow(kuiNum(p)).Fsk(Index).LvSW(j)
                                Pile(KuHNum(p)).KRow(i).Fsk(Index).LvMj(j) = Pile(KuHNum(p)).KRow(kuiNum(p)).Fsk(Index).LvMj(j)
                                Pile(KuHNum(p)).KRow(i).Fsk(Index).DVal(j) = Pile(KuHNum(p)).KRow(kuiNum(p)).Fsk(Index).DVal(j)
                                Pile(KuHNum(p)).KRow(i).Fsk(Index).Bosk(j) = Pile(KuHNum(p)).KRow(kuiNum(p)).Fsk(Index).Bosk(j)
                            Next
                        End If
                    Next i
                End If

            ' Case 5 always uses slot 3 of KuHNum/kuiNum and ignores Index and p; it loads
            ' GridofDoso. Its arrays are 1-based, and an Np of 0 or less stops the copy.
            Case 5  '土中作業台
                'データ設定
                Moji = Cmb_gm0400.Text
                Moji = Mid$(Moji, 9, 4)
                Moji = Trim(Moji)
                KuHNum(3) = CInt(Moji)
                Moji = Cmb_gm0401.Text
                Moji = Mid$(Moji, 9, 4)
                Moji = Trim(Moji)
                kuiNum(3) = CInt(Moji)

                Call Get_Grid_Doso_Data(GridofDoso)
                If Blgdata.Kihon.KuiCount(1) > 1 Then
                    If Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np <= 0 Then Exit Sub
                    Dim i, j As Integer
                    For i = 1 To Blgdata.Kihon.KuiCount(1)
                        If i <> kuiNum(3) Then
                            Pile(KuHNum(3)).KRow(i).Doso.Np = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np

                            For j = 1 To Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Np
                                'Hyoko(1)は除く
                                If j <> 1 Then
                                    ' Hyoko(1) stays per row because Btn_gm0520_Click sets it for
                                    ' each row from that row's own Fsk(0).Y(8).
                                    Pile(KuHNum(3)).KRow(i).Doso.Hyoko(j) = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Hyoko(j)
                                End If
                                Pile(KuHNum(3)).KRow(i).Doso.C0(j) = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.C0(j)
                                Pile(KuHNum(3)).KRow(i).Doso.kz(j) = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.kz(j)
                                Pile(KuHNum(3)).KRow(i).Doso.CKjun(j) = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.CKjun(j)
                                Pile(KuHNum(3)).KRow(i).Doso.SijiSW(j) = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.SijiSW(j)
                                Pile(KuHNum(3)).KRow(i).Doso.khCal(j) = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.khCal(j)

                                Pile(KuHNum(3)).KRow(i).Doso.N0(j) = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.N0(j)
                                Pile(KuHNum(3)).KRow(i).Doso.KH(j) = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.KH(j)
                                Pile(KuHNum(3)).KRow(i).Doso.E0(j) = Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.E0(j)

                            Next
                        End If
                    Next i
                End If


            ' Case 6 reads slot Index + 7 and GKNm(Index) but never sets them, so the selection
            ' must already be stored there. It has no row-count guard. A source np of 0 or less
            ' copies np but no elements.
            Case 6
                Dim i, j As Integer
                'データを取る
                Get_Grid_GPow_Pil_Data(GridofGPl(Index), Index, GKNm(Index))
                For i = 1 To Blgdata.Kihon.KuiCount(1)
                    If kuiNum(Index + 7) <> i Then
                        ' Index 0 copies the GHT structure and any other Index copies GHH, each
                        ' with the same six 0-based arrays.
                        If Index = 0 Then
                            Pile(KuHNum(Index + 7)).KRow(i).GHT.GK(GKNm(Index)).np = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHT.GK(GKNm(Index)).np
                            For j = 0 To Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHT.GK(GKNm(Index)).np - 1
                                Pile(KuHNum(Index + 7)).KRow(i).GHT.GK(GKNm(Index)).si(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHT.GK(GKNm(Index)).si(j)
                                Pile(KuHNum(Index + 7)).KRow(i).GHT.GK(GKNm(Index)).sj(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHT.GK(GKNm(Index)).sj(j)
                                Pile(KuHNum(Index + 7)).KRow(i).GHT.GK(GKNm(Index)).xi(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHT.GK(GKNm(Index)).xi(j)
                                Pile(KuHNum(Index + 7)).KRow(i).GHT.GK(GKNm(Index)).xj(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHT.GK(GKNm(Index)).xj(j)
                                Pile(KuHNum(Index + 7)).KRow(i).GHT.GK(GKNm(Index)).qi(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHT.GK(GKNm(Index)).qi(j)
                                Pile(KuHNum(Index + 7)).KRow(i).GHT.GK(GKNm(Index)).qj(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHT.GK(GKNm(Index)).qj(j)
                            Next
                        Else
                            Pile(KuHNum(Index + 7)).KRow(i).GHH.GK(GKNm(Index)).np = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHH.GK(GKNm(Index)).np
                            For j = 0 To Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHH.GK(GKNm(Index)).np - 1
                                Pile(KuHNum(Index + 7)).KRow(i).GHH.GK(GKNm(Index)).si(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHH.GK(GKNm(Index)).si(j)
                                Pile(KuHNum(Index + 7)).KRow(i).GHH.GK(GKNm(Index)).sj(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHH.GK(GKNm(Index)).sj(j)
                                Pile(KuHNum(Index + 7)).KRow(i).GHH.GK(GKNm(Index)).xi(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHH.GK(GKNm(Index)).xi(j)
                                Pile(KuHNum(Index + 7)).KRow(i).GHH.GK(GKNm(Index)).xj(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHH.GK(GKNm(Index)).xj(j)
                                Pile(KuHNum(Index + 7)).KRow(i).GHH.GK(GKNm(Index)).qi(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHH.GK(GKNm(Index)).qi(j)
                                Pile(KuHNum(Index + 7)).KRow(i).GHH.GK(GKNm(Index)).qj(j) = Pile(KuHNum(Index + 7)).KRow(kuiNum(Index + 7)).GHH.GK(GKNm(Index)).qj(j)
                            Next
                        End If
                    End If
                Next
        End Select

    End Sub

#End Region

#Region " Kui_Tab_Rcjbk0 _Rcjbk1 データコピー"


    '現在表示している杭データを他の杭にコピー
    Private Sub Bt_gm0104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0104.Click
        'メッセージを設定

        Title = "データのコピー"
        ' Chr(13) splits the message box text into three lines.
        Msg = "選択している杭列での寸法データを" & Chr(13) & "各法線平行方向杭列の寸法データにコピーします。" & Chr(13) & "よろしいですか？"

        'メッセージで確認
        If VB.MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) <> MsgBoxResult.Yes Then Exit Sub

        ' Code 0 with grid index 0 and slot 0 is handed to Copy_To_Kui_HH.
        Copy_To_Kui_HH(0, 0, 0)

    End Sub

    '現在表示している杭データを他の杭にコピー
    Private Sub Btn_gm0114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0114.Click
        'メッセージを設定

        Title = "データのコピー"
        Msg = "選択している杭列での補強データを" & Chr(13) & "各法線平行方向杭列の補強データにコピーします。" & Chr(13) & "よろしいですか？"

        'メッセージで確認
        If VB.MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) <> MsgBoxResult.Yes Then Exit Sub

        ' Same call as the button above, but with code 3.
        Copy_To_Kui_HH(3, 0, 0)
    End Sub
    '現在表示している杭データを他の杭にコピー
    Private Sub Btn_gm0124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0125.Click, Btn_gm0124.Click
        'メッセージを設定
        Dim node As Integer
        ' Both buttons share this handler. The name from character 7 on reads "0124" or "0125", so
        ' node becomes 0 or 1 and serves as the grid index.
        node = CInt(Val(Mid$(CType(sender, Button).Name, 7)) - 124)
        Title = "データのコピー"
        ' Both branches set the same message.
        If node = 0 Then
            Msg = "選択している杭列での腐食データを" & Chr(13) & "各法線平行方向杭列の腐食データにコピーします。" & Chr(13) & "よろしいですか？"
        Else
            Msg = "選択している杭列での腐食データを" & Chr(13) & "各法線平行方向杭列の腐食データにコピーします。" & Chr(13) & "よろしいですか？"
        End If

        'メッセージで確認
        If VB.MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) <> MsgBoxResult.Yes Then Exit Sub
        Dim KuiVal As Integer
        ' Slot 2 of the KuHNum/kuiNum arrays carries this selection.
        KuiVal = 2
        Copy_To_Kui_HH(4, node, KuiVal)
    End Sub

    Private Sub Btn_gm0134_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0135.Click, Btn_gm0134.Click
        'メッセージを設定
        Dim node As Integer
        ' Btn_gm0134 gives node 0 and Btn_gm0135 gives node 1. Copy_To_Kui_HT uses node as the
        ' GridofFsk index and writes the selection into slot 2.
        node = CInt(Val(Mid$(CType(sender, Button).Name, 7)) - 134)
        Title = "データのコピー"
        If node = 0 Then
            Msg = "現在表示している杭の腐食データを" & Chr(13) & "法線直角方向の杭の腐食データにコピーします。" & Chr(13) & "よろしいですか？"
        Else
            Msg = "現在表示している杭の腐食データを" & Chr(13) & "法線直角方向の杭の腐食データにコピーします。" & Chr(13) & "よろしいですか？"
        End If

        'メッセージで確認
        If VB.MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) <> MsgBoxResult.Yes Then Exit Sub
        Dim KuiVal As Integer
        KuiVal = 2
        Copy_To_Kui_HT(4, node, KuiVal)
    End Sub


    '杭選択ラジオボタン
    Private Sub Opt_gm0100_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0100.CheckedChanged, Opt_gm0101.CheckedChanged
        ' Both radio buttons raise this on every change, and the result depends on Opt_gm0100
        ' alone, so the unchecking and checking events agree.
        If Opt_gm0100.Checked = True Then
            Sel_Number = 0
        Else
            Sel_Number = 1
        End If
        ' Gpb_gm0101 is usable only while Sel_Number is 0.
        Gpb_gm0101.Enabled = Opt_gm0100.Checked
    End Sub


    '新規杭データ作成
    Private Sub Opt_gm0102_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0103.CheckedChanged, Opt_gm0102.CheckedChanged
        '既設杭再現
        If Opt_gm0102.Checked = True Then
            ' KUm_Number follows Opt_gm0102 the same way: 0 when checked, 1 otherwise.
            KUm_Number = 0
        Else
            KUm_Number = 1
        End If
    End Sub

    '修正による杭列鉛直杭長データの設定
    Private Sub Btn_gm0520_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0420.Click
        ' Although named for Btn_gm0520, this handles Btn_gm0420.Click and walks every Pile entry
        ' 1 to KuiCount(0) and row 1 to KuiCount(1).
        Dim m, n As Integer
        For m = 1 To Blgdata.Kihon.KuiCount(0)
            For n = 1 To Blgdata.Kihon.KuiCount(1)
                ' CalculateKuiPos must run first because it writes the Fsk(0).Y(8) read on the
                ' next line.
                Call CalculateKuiPos(m, n)
                Pile(m).KRow(n).Doso.Hyoko(1) = Pile(m).KRow(n).Fsk(0).Y(8)
                ' Only an Np of exactly 0 is raised to 1, so the row then counts the level just
                ' set.
                If Pile(m).KRow(n).Doso.Np = 0 Then Pile(m).KRow(n).Doso.Np = 1
            Next
        Next
        ' Only the displayed entry (slot 3) goes back into the grid's first cell, formatted to
        ' three decimals: -4.5 becomes "-4.500".
        GridofDoso.Rows(0).Cells(0).Value = Format(Pile(KuHNum(3)).KRow(kuiNum(3)).Doso.Hyoko(1), "##0.000")
    End Sub


    ''' <summary>
    ''' Fills X(0), Y(0), X(8) and Y(8) of both Fsk(0) and Fsk(1) of Pile(m).KRow(n) with identical
    ''' values. X(0) is Y_Pos(n) and Y(0) lies midway between Jobu_Up and Jobu_Dw. (X(8), Y(8)) is
    ''' where a line from that point at the row's inclination meets a line built from F_Suishin,
    ''' B_Suishin and KobaiPos.
    ''' </summary>
    Private Sub CalculateKuiPos(ByVal m As Integer, ByVal n As Integer)
        'パラメータ鉛直
        Dim Y_Jobu_Up As Double '上部工下面標高
        Dim Y_Jobu_DW As Double '上部工上面標高
        Dim Yu_Jiban As Double '地盤面下面高さ
        Dim Yd_Jiban As Double '地盤面上面高さ
        Dim Z_Yu(1) As Double '基礎前面位置　gds,ghs=杭前面　lds,lhs=地中梁前面
        Dim Z_Kettei As Double 'スロープ角度決定用

        Dim J_Kei As Double
        Dim Z_Kui As Double
        Dim tmpKui As Integer '杭列データ格納ファイル番号
        Dim Pai As Double
        Dim sw_Kui As Integer
        '
        Pai = 3.141592653589793

        '杭列データ格納位置を設定
        Select Case Blgdata.sw_cpy_Kui(0)
            ' When sw_cpy_Kui(0) is 0, every m takes the inclination from Pile(Nm_cpy_Kui(0) + 1);
            ' otherwise each m uses its own entry. Only Keisya is read through tmpKui.
            Case 0
                tmpKui = Blgdata.Nm_cpy_Kui(0) + 1
            Case Else
                tmpKui = m
        End Select

        '上下部工下面天端　上下部工上面天端データ取り出し
        Y_Jobu_Up = Blgdata.Kihon.Jobu_Up
        Y_Jobu_DW = Blgdata.Kihon.Jobu_Dw
        '地盤面位置データ取り出し
        Yu_Jiban = Blgdata.Kihon.F_Suishin
        Yd_Jiban = Blgdata.Kihon.B_Suishin

        '基礎前面位置　gds,ghs=杭前面　lds,lhs=地中梁前面
        Z_Yu(0) = Blgdata.Kihon.KobaiPos(0)
        Z_Yu(1) = Blgdata.Kihon.KobaiPos(1)
        '
        If Z_Yu(1) - Z_Yu(0) <> 0 Then
            ' Example: Yu_Jiban -5, Yd_Jiban -9 and Z_Yu 10 and 18 give 4 / 8 = 0.5. That is
            ' inverted below to 2, the horizontal run per unit of height.
            Z_Kettei = Math.Abs(Yd_Jiban - Yu_Jiban) / (Z_Yu(1) - Z_Yu(0))
        Else
            ' Equal Z_Yu values would divide by zero, so 0 marks this case.
            Z_Kettei = 0
        End If

        ' Equal heights also leave 0 here, and every later division by Z_Kettei is guarded by a
        ' check for 0.
        If Z_Kettei <> 0 Then
            Z_Kettei = 1 / Z_Kettei
        End If

        J_Kei = Pile(tmpKui).KRow(n).Kui.Keisya
        ' Keisya is in degrees and negated. Z_Kui is the horizontal offset per unit height along
        ' the inclined line.
        Z_Kui = Math.Tan(-J_Kei * Pai / 180)
        'JIRUI地盤面から杭先端までのスパン
        For sw_Kui = 0 To 1
            'SPAN上部工下面天端
            Pile(m).KRow(n).Fsk(sw_Kui).X(0) = Y_Pos(n)
            Pile(m).KRow(n).Fsk(sw_Kui).Y(0) = (Y_Jobu_Up + Y_Jobu_DW) / 2
            ' At zero inclination X(8) is the pile position and only Y(8) depends on the ground.
            If J_Kei = 0 Then   '杭傾斜角＝水平
                '
                Pile(m).KRow(n).Fsk(sw_Kui).X(8) = Y_Pos(n)
                ' For J_Kei 0, the height is Yu_Jiban at or before Z_Yu(0), the average of both
                ' heights at or beyond Z_Yu(1), and interpolated in between.
                If Z_Yu(0) >= Y_Pos(n) Then
                    Pile(m).KRow(n).Fsk(sw_Kui).Y(8) = Yu_Jiban
                ElseIf Z_Yu(1) <= Y_Pos(n) Then
                    Pile(m).KRow(n).Fsk(sw_Kui).Y(8) = (Yu_Jiban + Yd_Jiban) / 2
                Else
                    If Z_Kettei <> 0 Then
                        ' Example: Y_Pos 14, Z_Yu(0) 10, Z_Kettei 2 and Yu_Jiban -5 give 4 / 2 / 2
                        ' - 5 = -4.
                        Pile(m).KRow(n).Fsk(sw_Kui).Y(8) = (Y_Pos(n) - Z_Yu(0)) / Z_Kettei / 2 + Yu_Jiban
                    Else
                        Pile(m).KRow(n).Fsk(sw_Kui).Y(8) = Yu_Jiban
                    End If
                End If
            Else
                '
                Dim Sk2 As Double
                If Z_Kettei <> 0 Then
                    ' Sk2 is the slope dy/dx of the second line: Z_Kettei 2 gives 0.25, and
                    ' Z_Kettei 0 gives a flat line.
                    Sk2 = 1 / (2 * Z_Kettei)
                Else
                    Sk2 = 0
                End If
                '地盤面(Y_Jiban)のy座標を取る
                Dim Y_Jiban_y As Double
                Dim N_kousa As Integer
                ' This intercept puts the line through (Z_Yu(0), Yu_Jiban): Sk2 0.25 and Z_Yu(0)
                ' 10 give -5 - 2.5 = -7.5.
                Y_Jiban_y = Yu_Jiban - Z_Yu(0) * Sk2
                '杭上面または下面のy座標を求める
                '方程式の計算
                Dim Sk3 As Double
                Dim Sk4 As Double
                ' Sk3 and Sk4 are the slope and intercept of the inclined line through (X(0),
                ' Y(0)).
                Sk3 = 1 / Z_Kui
                Sk4 = Pile(m).KRow(n).Fsk(sw_Kui).Y(0) - Pile(m).KRow(n).Fsk(sw_Kui).X(0) * Sk3
                '方程式の計算コール
                '杭の上面　と地盤面の交点の座標を求める
                If Z_Kettei <> 0 Then
                    ' Both lines and an x range go to CalTool.CalNode. The range starts at Z_Yu(0)
                    ' and spans the height difference times Z_Kettei, or runs from -100 to 100
                    ' when Z_Kettei is 0.
                    N_kousa = CalTool.CalNode(Sk2, Y_Jiban_y, Sk3, Sk4, Z_Yu(0), Z_Yu(0) + (Yd_Jiban - Yu_Jiban) * Z_Kettei)
                Else
                    N_kousa = CalTool.CalNode(Sk2, Y_Jiban_y, Sk3, Sk4, -100, 100)
                End If

                ' A return of 1 counts as a found intersection, whose coordinates are read from
                ' CalTool.NodeX and NodeY.
                If N_kousa = 1 Then
                    Pile(m).KRow(n).Fsk(sw_Kui).X(8) = CalTool.NodeX
                    Pile(m).KRow(n).Fsk(sw_Kui).Y(8) = CalTool.NodeY
                ElseIf Yu_Jiban * Z_Kui - Pile(m).KRow(n).Fsk(sw_Kui).Y(0) * Z_Kui + Pile(m).KRow(n).Fsk(sw_Kui).X(0) <= Z_Yu(0) Then
                    Pile(m).KRow(n).Fsk(sw_Kui).X(8) = Yu_Jiban * Z_Kui - Pile(m).KRow(n).Fsk(sw_Kui).Y(0) * Z_Kui + Pile(m).KRow(n).Fsk(sw_Kui).X(0)
                    Pile(m).KRow(n).Fsk(sw_Kui).Y(8) = Yu_Jiban
                ElseIf ((Yd_Jiban + (Yu_Jiban - Yd_Jiban) / 2) * Z_Kui - Pile(m).KRow(n).Fsk(sw_Kui).Y(0) * Z_Kui + Pile(m).KRow(n).Fsk(sw_Kui).X(0)) >= Z_Yu(0) + (Yd_Jiban - Yu_Jiban) * Z_Kettei Then
                    Pile(m).KRow(n).Fsk(sw_Kui).X(8) = (Yd_Jiban + (Yu_Jiban - Yd_Jiban) / 2) * Z_Kui - Pile(m).KRow(n).Fsk(sw_Kui).Y(0) * Z_Kui + Pile(m).KRow(n).Fsk(sw_Kui).X(0)
                    Pile(m).KRow(n).Fsk(sw_Kui).Y(8) = Yd_Jiban + (Yu_Jiban - Yd_Jiban) / 2
                End If
            End If
        Next sw_Kui
        '
        If FILE_NEW_FLG = 1 Then
            Pnl_gm0402.Enabled = True
            Pnl_gm0403.Enabled = True
            FILE_NEW_FLG = 0
        End If

    End Sub

    Private Sub Btn_gm0421_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0414.Click, Btn_gm0404.Click
        'メッセージを設定
        Dim node As Integer
        ' Character 9 of the name is the digit after "Btn_gm04": Btn_gm0404 gives 0 and Btn_gm0414
        ' gives 1.
        node = CInt(Val(Mid$(CType(sender, Button).Name, 9, 1)))
        Title = "データのコピー"
        If node = 0 Then
            Msg = "選択している杭列での土層データを" & Chr(13) & "各法線平行方向杭列の土層データにコピーします" & Chr(13) & "よろしいですか？"
        Else
            Msg = "現在表示している土層データを" & Chr(13) & "法線直角方向の杭の土層データにコピーします" & Chr(13) & "よろしいですか？"
        End If

        'メッセージで確認
        If VB.MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) <> MsgBoxResult.Yes Then Exit Sub

        Select Case node
            Case 0
                ' Node 0 passes code 5 to Copy_To_Kui_HH. Node 1 passes it to Copy_To_Kui_HT,
                ' whose case 5 ignores the other arguments and uses slot 3.
                Call Copy_To_Kui_HH(5, node, 0)
            Case 1
                Call Copy_To_Kui_HT(5, node, 0)
        End Select

    End Sub

    ''' <summary>
    ''' The same redraw also runs on value change and on focus, so the picture tracks the grid.
    ''' </summary>
    Private Sub GridofRCJBK_Jiju_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofRCJBK_Jiju0.CellEndEdit, GridofRCJBK_Jiju1.CellEndEdit, GridofRCJBK_Jiju2.CellEndEdit, GridofRCJBK_Jiju3.CellEndEdit
        Dim MyGrid As AEC_GRID
        Dim Index As Integer


        MyGrid = CType(sender, AEC_GRID)
        ' Character 17 is the trailing digit of GridofRCJBK_Jiju0 to 3, so Index 0 to 3 draws into
        ' pictures 2 to 5.
        Index = CInt(Val(Mid$(MyGrid.Name, 17, 1)))
        DrawJiju_Data(Pic_bm(Index + 2), Pic_gm(Index + 2), MyGrid, Index)

    End Sub

    Private Sub GridofRCJBK_Jiju_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofRCJBK_Jiju0.CellValueChanged, GridofRCJBK_Jiju1.CellValueChanged, GridofRCJBK_Jiju2.CellValueChanged, GridofRCJBK_Jiju3.CellValueChanged
        Dim MyGrid As AEC_GRID
        Dim Index As Integer


        MyGrid = CType(sender, AEC_GRID)
        Index = CInt(Val(Mid$(MyGrid.Name, 17, 1)))
        DrawJiju_Data(Pic_bm(Index + 2), Pic_gm(Index + 2), MyGrid, Index)

    End Sub

    Private Sub GridofRCJBK_Jiju_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofRCJBK_Jiju0.Enter, GridofRCJBK_Jiju1.Enter, GridofRCJBK_Jiju2.Enter, GridofRCJBK_Jiju3.Enter
        Dim MyGrid As AEC_GRID
        Dim Index As Integer


        MyGrid = CType(sender, AEC_GRID)
        Index = CInt(Val(Mid$(MyGrid.Name, 17, 1)))
        DrawJiju_Data(Pic_bm(Index + 2), Pic_gm(Index + 2), MyGrid, Index)


    End Sub

    Private Sub GridofRCJBK_Sun_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofRCJBK_Sun0.CellEndEdit, GridofRCJBK_Sun1.CellEndEdit, GridofRCJBK_Sun2.CellEndEdit, GridofRCJBK_Sun3.CellEndEdit
        Dim Index As Integer
        ' tmp reorders the grid number for DrawHari_KeijoData: Sun0 gives 2, Sun1 gives 0, Sun2
        ' gives 3 and Sun3 gives 1.
        Dim tmp() As Integer = {2, 0, 3, 1}

        Dim MyGrid As AEC_GRID
        MyGrid = CType(sender, AEC_GRID)

        ' Character 16 is the trailing digit of GridofRCJBK_Sun0 to 3.
        Index = CInt(Val(Mid$(MyGrid.Name, 16, 1)))

        Dim yw As Integer
        If Chk_gm20(Index).Checked = True Then
            yw = 1
        Else
            yw = 0
        End If

        ' Check box Chk_gm20(Index) becomes 0 or -1 in the last argument; the fifth argument is
        ' always 0.
        Call DrawHari_KeijoData(Pic_bm(Index + 2), Pic_gm(Index + 2), MyGrid, tmp(Index), 0, -yw)

    End Sub

    ''' <summary>
    ''' Same redraw as the end-of-edit handler, run whenever a cell value changes.
    ''' </summary>
    Private Sub GridofRCJBK_Sun_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofRCJBK_Sun0.CellValueChanged, GridofRCJBK_Sun1.CellValueChanged, GridofRCJBK_Sun2.CellValueChanged, GridofRCJBK_Sun3.CellValueChanged
        Dim Index As Integer
        Dim tmp() As Integer = {2, 0, 3, 1}
        Dim MyGrid As AEC_GRID
        MyGrid = CType(sender, AEC_GRID)

        Index = CInt(Val(Mid$(MyGrid.Name, 16, 1)))
        Dim yw As Integer
        If Chk_gm20(Index).Checked = True Then
            yw = 1
        Else
            yw = 0
        End If

        Call DrawHari_KeijoData(Pic_bm(Index + 2), Pic_gm(Index + 2), MyGrid, tmp(Index), 0, -yw)

    End Sub

    ''' <summary>
    ''' Same redraw again, run when the grid gains focus.
    ''' </summary>
    Private Sub GridofRCJBK_Sun_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofRCJBK_Sun0.Enter, GridofRCJBK_Sun1.Enter, GridofRCJBK_Sun2.Enter, GridofRCJBK_Sun3.Enter
        Dim Index As Integer
        Dim tmp() As Integer = {2, 0, 3, 1}
        Dim MyGrid As AEC_GRID
        MyGrid = CType(sender, AEC_GRID)
        Index = CInt(Val(Mid$(MyGrid.Name, 16, 1)))
        Dim yw As Integer
        If Chk_gm20(Index).Checked = True Then
            yw = 1
        Else
            yw = 0
        End If

        Call DrawHari_KeijoData(Pic_bm(Index + 2), Pic_gm(Index + 2), MyGrid, tmp(Index), 0, -yw)

    End Sub

#End Region

#Region " ReCal_Jbk_Tab_GridofPCJBK_Uke"
    ''' <summary>
    ''' The PCJBK_Uke grid always draws into picture slot 6, on edit end, value change and focus.
    ''' </summary>
    Private Sub GridofPCJBK_Uke_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofPCJBK_Uke.CellEndEdit

        Dim MyGrid As AEC_GRID
        MyGrid = CType(sender, AEC_GRID)
        Call DrawUkeHari_KeijoData(Pic_bm(6), Pic_gm(6), MyGrid)


    End Sub

    Private Sub GridofPCJBK_Uke_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofPCJBK_Uke.CellValueChanged

        Dim MyGrid As AEC_GRID
        MyGrid = CType(sender, AEC_GRID)
        Call DrawUkeHari_KeijoData(Pic_bm(6), Pic_gm(6), MyGrid)

    End Sub

    Private Sub GridofPCJBK_Uke_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofPCJBK_Uke.Enter

        Dim MyGrid As AEC_GRID
        MyGrid = CType(sender, AEC_GRID)
        Call DrawUkeHari_KeijoData(Pic_bm(6), Pic_gm(6), MyGrid)


    End Sub

    ''' <summary>
    ''' Unchecked shows Pnl_gm0200 and draws through Draw_PCData.DrawUkehari_T. Checked shows the
    ''' grid and draws from GridofPCJBK_Uke. Lbl_gm0211 and Lbl_gm0212 are enabled only while
    ''' unchecked.
    ''' </summary>
    Private Sub Chk_gm0201_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0201.CheckedChanged
        'プレキャスト梁ウェブコンクリート断面表示選択チェックボックス
        If Chk_gm0201.Checked = False Then
            Pnl_gm0200.Visible = True
            GridofPCJBK_Uke.Visible = False
            Lbl_gm0211.Enabled = True
            Lbl_gm0212.Enabled = True
            '再描画
            Call Draw_PCData.DrawUkehari_T(Pic_bm(6), Pic_gm(6))
        Else
            Pnl_gm0200.Visible = False
            GridofPCJBK_Uke.Visible = True
            Lbl_gm0211.Enabled = False
            Lbl_gm0212.Enabled = False
            '再描画
            Call DrawUkeHari_KeijoData(Pic_bm(6), Pic_gm(6), GridofPCJBK_Uke)
        End If
    End Sub

    ''' <summary>
    ''' Computes a length from Txt_gm20(4) to Txt_gm20(7) and a count from Blgdata.Num. It shows the
    ''' length in Lbl_gm0212, colored by whether Txt_gm20(10) matches it.
    ''' </summary>
    Private Sub Chk_Ukehari_Length()
        Dim i As Integer
        Dim K_Val(6) As Double
        Dim Uke_Len As Double = 0
        Dim tmp As Integer
        '計算
        For i = 0 To 6
            ' Val turns text without a leading number into 0, so a blank box counts as zero.
            K_Val(i) = Val(Txt_gm20(i + 3).Text)
        Next

        ' UkehariPos 0 takes Num(1) as tmp; any other value takes Num(0).
        If Blgdata.Kihon.UkehariPos = 0 Then
            tmp = Blgdata.Num(1)
        Else
            tmp = Blgdata.Num(0)
        End If
        'L0
        '＋(間隔*2*(列数-1)
        '＋(幅(B)*(列数-1)
        '＋(i形鋼幅/2+岩湿用補強材幅＋PC底版縁端距離)*(列数-2)
        Uke_Len = K_Val(1) * 2 _
                    + (tmp - 1) * K_Val(2) * 2 _
                    + (tmp - 1) * K_Val(3) _
                    + (tmp - 2) * K_Val(4)

        ' Example: tmp 3 with K_Val(1) 0.5, K_Val(2) 0.2, K_Val(3) 0.6 and K_Val(4) 0.3 gives 1.0
        ' + 0.8 + 1.2 + 0.3 = 3.3, shown as "3.300". When tmp is 1 the last term turns negative.
        Lbl_gm0212.Text = Format(Uke_Len, "#0.000")
        ' Text is compared rather than numbers, so an entry of "3.3" against "3.300" shows red.
        If Txt_gm20(10).Text = Lbl_gm0212.Text Then
            Lbl_gm0212.ForeColor = Color.Blue
        Else
            Lbl_gm0212.ForeColor = Color.Red
        End If
    End Sub


    ''' <summary>
    ''' Stores a count in Ukehari.Np and resizes Ukehari.Dn with ReDim Preserve to upper bound tmp,
    ''' giving tmp + 1 elements and keeping existing values.
    ''' </summary>
    Private Sub Get_GLength_Dn_AB()
        Dim K_Val(1) As Double
        Dim tmp As Integer


        ' Here UkehariPos 0 takes Num(0) and other values take Num(1), the opposite pairing to
        ' Chk_Ukehari_Length.
        If Blgdata.Kihon.UkehariPos = 0 Then
            tmp = Blgdata.Num(0)
            Blgdata.Jobuko.PC.Ukehari.Np = tmp
            ReDim Preserve Blgdata.Jobuko.PC.Ukehari.Dn(tmp)
        Else
            tmp = Blgdata.Num(1)
            Blgdata.Jobuko.PC.Ukehari.Np = tmp
            ReDim Preserve Blgdata.Jobuko.PC.Ukehari.Dn(tmp)
        End If
    End Sub
#End Region

End Class
