' Event handlers of the main form for several input tabs, plus one routine that saves name lists
' to a file. They cover the structure external-force grids, the design-condition grid, the
' schematic drawing with rubber-band zoom and pan, and assorted option and check boxes that enable
' controls or store choices in Blgdata.Cal. Many handlers serve several controls and recover an
' index by cutting a digit out of the sender's Name with Mid and Val, so those control names must
' keep their fixed character positions. The zoom handlers share Mouse_sw, Mouse_xa/ya/xb/yb,
' Disp_mode and Raver_DispSW. MouseDown opens and closes a rectangle, MouseMove moves its second
' corner and invalidates, and Paint redraws the figure and the outline.
Option Strict Off
Option Explicit On

Imports GARDENIA_PUB_Library.Math
Imports GARDENIA_PUB_Library.Conversion
Imports System.IO
Imports System.Text
Imports GARDENIA_PUB_Library.Lib_Disp

Partial Public Class frmMain
    Inherits Form


    '****************************************************************
    '****************************************************************
    '           タブ１７　地盤情報、外力条件の設定
    '****************************************************************
    '****************************************************************
    '***  構造物外力データ　（4)   ****
    Private Sub Btn_gm0504_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0504.Click, Btn_gm0534.Click, Btn_gm0514.Click, Btn_gm0524.Click
        Dim i As Integer, Jc As Integer, Ic As Integer, Ix As Integer, Ip As Integer
        Dim j As Integer, nsw As Integer
        Dim Kju_Ba(6) As Integer, Kju_KD(6) As Integer, Kju_Joken(6) As Integer
        ' Character 9 of the button name is the grid set: Btn_gm0504 gives 0, Btn_gm0514 gives 1,
        ' Btn_gm0524 gives 2 and Btn_gm0534 gives 3.
        nsw = Val(Mid(CType(sender, Button).Name, 9, 1))
        Msg = "現在表示している外力データを全外力データにコピーします" & Chr(13) & _
               "よろしいですか？"
        Title = "データのコピー"
        If MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            '外力条件データコピー
            For j = 0 To 6
                ' A nonzero Pattern(nsw, j) marks condition j as in use, and only those conditions
                ' receive the copied grid data below.
                Kju_KD(j) = Blgdata.Kihon.Pattern(nsw, j)
            Next
            ' For sets 1 and 3, conditions 4 and 5 are forced off, so their slots keep whatever
            ' they held before the copy.
            If nsw = 1 Or nsw = 3 Then
                Kju_KD(4) = 0 : Kju_KD(5) = 0
            End If
            ' Condition Jc fills slots Kju_Ba(Jc) through Kju_Ba(Jc)+Kju_Joken(Jc). For example,
            ' condition 2 fills slots 3 and 4 and condition 4 fills only slot 7, so the seven
            ' conditions cover slots 0 to 10 without overlap.
            Kju_Ba(0) = 0 : Kju_Joken(0) = 0
            Kju_Ba(1) = 1 : Kju_Joken(1) = 1
            Kju_Ba(2) = 3 : Kju_Joken(2) = 1
            Kju_Ba(3) = 5 : Kju_Joken(3) = 1
            Kju_Ba(4) = 7 : Kju_Joken(4) = 0
            Kju_Ba(5) = 8 : Kju_Joken(5) = 0
            Kju_Ba(6) = 9 : Kju_Joken(6) = 1
            ' The scan runs up from the last row to the last row whose position and load cells are
            ' both filled, and Ic becomes the number of rows up to that one. With five rows where
            ' rows 0 to 2 are filled, it stops at 2 and Ic becomes 3. With no filled row it ends
            ' at -1, so Ic becomes 0 and nothing is copied. Blank rows above the last filled one
            ' are still copied, reading 0 through Val.
            Ic = GridofGPow(nsw).Rows.Count - 1
            Do Until Ic < 0
                If GridofGPow(nsw).Rows(Ic).Cells(0).Value <> "" And _
                   GridofGPow(nsw).Rows(Ic).Cells(1).Value <> "" Then Exit Do
                Ic = Ic - 1
            Loop
            Ic = Ic + 1
            ' The same trailing-row scan is applied to the second grid, whose rows go into To_Kju
            ' rather than Sh_Kju.
            Ix = GridofGJKj(nsw).Rows.Count - 1
            Do Until Ix < 0
                If GridofGJKj(nsw).Rows(Ix).Cells(0).Value <> "" And _
                   GridofGJKj(nsw).Rows(Ix).Cells(1).Value <> "" Then Exit Do
                Ix = Ix - 1
            Loop
            Ix = Ix + 1
            For Jc = 0 To 6
                If Kju_KD(Jc) <> 0 Then
                    ' The loop is inclusive, so a Kju_Joken of 1 writes two consecutive slots and
                    ' a Kju_Joken of 0 writes one.
                    For i = 0 To Kju_Joken(Jc)
                        Blgdata.GPw.Sh_Kju(nsw, Kju_Ba(Jc) + i).GPNum = Ic
                        For Ip = 0 To Ic - 1
                            Blgdata.GPw.Sh_Kju(nsw, Kju_Ba(Jc) + i).Pos(Ip) = Val(GridofGPow(nsw).Rows(Ip).Cells(0).Value)
                            Blgdata.GPw.Sh_Kju(nsw, Kju_Ba(Jc) + i).Kaju(Ip) = Val(GridofGPow(nsw).Rows(Ip).Cells(1).Value)
                        Next
                        Blgdata.GPw.To_Kju(nsw, Kju_Ba(Jc) + i).GPNum = Ix
                        For Ip = 0 To Ix - 1
                            Blgdata.GPw.To_Kju(nsw, Kju_Ba(Jc) + i).Pos(Ip) = Val(GridofGJKj(nsw).Rows(Ip).Cells(0).Value)
                            Blgdata.GPw.To_Kju(nsw, Kju_Ba(Jc) + i).Kaju(Ip) = Val(GridofGJKj(nsw).Rows(Ip).Cells(1).Value)
                        Next
                    Next
                End If
            Next
        End If
    End Sub

    '***  外力条件直接入力画面表示（2)   ****
    Private Sub Btn_gm0505_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Btn_gm0505.Click, Btn_gm0515.Click, Btn_gm0525.Click, Btn_gm0535.Click
        ' The set index taken from character 9 of the button name is left in the shared S_K_Index
        ' before the modal dialog opens.
        S_K_Index = Val(Mid(CType(sender, Button).Name, 9, 1))
        frmPYat.ShowDialog()
    End Sub

    '***  構造物外力データ（9)  ****
    Private Sub GridofGPow00_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles GridofGPow00.CellEndEdit, GridofGPow10.CellEndEdit, GridofGPow20.CellEndEdit, GridofGPow30.CellEndEdit
        Dim Ag As GARDENIA_GRID = sender
        ' Character 11 of names such as GridofGPow20 is the set index 0 to 3, which selects GNum,
        ' the picture pair and the companion grid.
        Dim Np As Integer = Val(Mid(Ag.Name, 11, 1))
        ' GNum values 0 to 2, 7 and 8 lock columns 2 to 5. Values 3 to 6, 9 and 10 unlock only
        ' column 2, leaving columns 3 to 5 as they were. Any other value changes no flag.
        Select Case GNum(Np)
            Case 0 To 2, 7, 8                   ''　 地盤面 : DFD
                Ag.Columns(2).ReadOnly = True
                Ag.Columns(3).ReadOnly = True
                Ag.Columns(4).ReadOnly = True
                Ag.Columns(5).ReadOnly = True
            Case 3 To 6, 9, 10
                Ag.Columns(2).ReadOnly = False
        End Select
        ' This runs over columns 2 to 5 after their read-only flags have been set.
        Ag.Set_GridofCellEditColor(2, 5)
        ' Picture slot 11+Np is redrawn, and the edited grid together with GridofGJKj(Np) supplies
        ' the data.
        DrawGPow_Data(Pic_bm(11 + Np), Pic_gm(11 + Np), GridofGJKj(Np), Ag, Np, Cmb_gm50(Np).Text)
    End Sub

    Private Sub GridofGPow01_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles GridofGPow01.CellEndEdit, GridofGPow11.CellEndEdit, GridofGPow21.CellEndEdit, GridofGPow31.CellEndEdit
        Dim Ag2 As GARDENIA_GRID = sender
        ' The edited grid goes in the third argument and GridofGPow(Np) in the fourth, the same
        ' slots the handler above uses for GridofGJKj(Np) and the edited grid.
        Dim Np As Integer = Val(Mid(Ag2.Name, 11, 1))
        DrawGPow_Data(Pic_bm(11 + Np), Pic_gm(11 + Np), Ag2, GridofGPow(Np), Np, Cmb_gm50(Np).Text)
    End Sub

    '***   設計条件データ    ****
    Private Sub GridofCalJoken_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofCalJoken.CellClick
        Dim Ag As GARDENIA_GRID = sender
        Dim i As Integer, j As Integer
        ' Only a click on the unit column (1) acts here: the cell image value of that column
        ' drives whether the row's column-2 button is enabled.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                Case 1          ' 単位
                    Ag.Set_DisableButtonEnabled(e.RowIndex, 2, Ag.ImgValue(e.RowIndex, e.ColumnIndex))
                    Ag.GARDENIA_Set_Image(e.RowIndex, e.ColumnIndex)
                    Ag.Set_GridofCellEditData()
                Case Else
            End Select
        End If
        ' After every click, each cell is made editable except those in column 2, which stay
        ' read-only. The two handlers below end the same way.
        For i = 0 To Ag.Rows.Count - 1
            For j = 0 To Ag.Columns.Count - 1
                If j <> 2 Then
                    Ag.Rows(i).Cells(j).ReadOnly = False
                Else
                    Ag.Rows(i).Cells(j).ReadOnly = True
                End If
            Next
        Next
    End Sub

    Private Sub GridofCalJoken_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofCalJoken.CellContentClick
        Dim Ag As GARDENIA_GRID = sender
        Dim i As Integer, j As Integer
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            If TypeOf (Ag.Columns(e.ColumnIndex)) Is DataGridViewButtonColumn Then
                ' Row to S_R_Index mapping is 0→1, 1→3, 2→0 and 3→2, the same order as KN in
                ' CellValueChanged.
                Select Case e.RowIndex
                    Case 0          ' 鉛直方向力
                        S_R_Index = 1
                    Case 1          ' 水平直角力
                        S_R_Index = 3
                    Case 2          ' 鉛直方向変位
                        S_R_Index = 0
                    Case 3          ' 水平直角変位
                        S_R_Index = 2
                End Select
                ' When the clicked button's image value is False, the handler returns at once and
                ' skips the read-only reset at its end. Only columns 2 and 5 open a dialog.
                If Ag.ImgValue(e.RowIndex, e.ColumnIndex) = True Then
                    Select Case e.ColumnIndex
                        Case 2          ' 杭数
                            frmKuiNum.ShowDialog()
                        Case 5          ' 荷重直線
                            frmShindo.ShowDialog()
                        Case Else
                    End Select
                Else
                    Exit Sub
                End If
            End If
        End If
        For i = 0 To Ag.Rows.Count - 1
            For j = 0 To Ag.Columns.Count - 1
                If j <> 2 Then
                    Ag.Rows(i).Cells(j).ReadOnly = False
                Else
                    Ag.Rows(i).Cells(j).ReadOnly = True
                End If
            Next
        Next
    End Sub

    Private Sub GridofCalJoken_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofCalJoken.CellValueChanged
        Dim Ag As GARDENIA_GRID = sender, i As Integer, j As Integer
        Dim KN(3) As Integer
        ' KN maps grid rows 0 to 3 to the first index of Blgdata.Kihon.Pattern, so this handler
        ' relies on the grid having no more than four rows.
        KN(0) = 1 : KN(1) = 3 : KN(2) = 0 : KN(3) = 2
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                Case 3          ' 変動タイプ
                    If Ag.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "直接入力" Then
                        Ag.Set_DisableButtonEnabled(e.RowIndex, 5, False)               '2008.09.17
                    Else
                        ' For any type other than direct input, the column-5 button is enabled
                        ' only when Pattern(KN(row), 1) or Pattern(KN(row), 3) is nonzero. For row
                        ' 1 that checks Pattern(3, 1) and Pattern(3, 3).
                        If Blgdata.Kihon.Pattern(KN(e.RowIndex), 1) = 0 And Blgdata.Kihon.Pattern(KN(e.RowIndex), 3) = 0 Then
                            Ag.Set_DisableButtonEnabled(e.RowIndex, 5, False)           '2008.09.17
                        Else
                            Ag.Set_DisableButtonEnabled(e.RowIndex, 5, True)            '2008.09.17
                        End If
                    End If
                Case Else
            End Select
            Ag.Refresh()
        End If
        For i = 0 To Ag.Rows.Count - 1
            For j = 0 To Ag.Columns.Count - 1
                If j <> 2 Then
                    Ag.Rows(i).Cells(j).ReadOnly = False
                Else
                    Ag.Rows(i).Cells(j).ReadOnly = True
                End If
            Next
        Next
    End Sub

    '****************************************************************
    '****************************************************************
    '           タブ１８　模式図表示
    '****************************************************************
    '****************************************************************

    '**** 図面範囲コンボボックス     ****
    Private Sub Cmb_gm0600_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0600.SelectedIndexChanged
        Dim sw As Integer
        ' A checked Opt_gm0600 selects drawing mode 0; otherwise mode 1 is used. The combo index
        ' selects the drawing range.
        If Opt_gm0600.Checked = True Then sw = 0 Else sw = 1
        Draw_Moshiki(Pic_bm(17), Pic_gm(17), sw, Cmb_gm0600.SelectedIndex)
        Pic_gm(17).Refresh()
        Pic_gm(17).Invalidate()
    End Sub

    '**** 範囲変更ボタン                 ****
    '**** 全体図 ／ 戻る ／ 進む ／　詳細図  ****
    Private Sub Btn_gm0600_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Btn_gm0600.Click, Btn_gm0603.Click, Btn_gm0602.Click, Btn_gm0601.Click
        Dim N As Integer, Cnum As Integer
        ' The name is read from character 7 onward, so Btn_gm0600 to Btn_gm0603 give N = 0 to 3:
        ' first range, back, forward, last range.
        N = Val(Mid(CType(sender, Button).Name, 7)) - 600
        Cnum = Cmb_gm0600.SelectedIndex
        Select Case N
            Case 0
                Cnum = 0
            Case 1                          '戻る
                Cnum = Cnum - 1
                ' The index is clamped at 0, which also covers a combo with no selection (-1 - 1 =
                ' -2 becomes 0).
                If Cnum <= 0 Then Cnum = 0

            Case 2                          '進む
                Cnum = Cnum + 1
                If Cnum >= Cmb_gm0600.Items.Count Then Cnum = Cmb_gm0600.Items.Count - 1

            Case 3
                Cnum = Cmb_gm0600.Items.Count - 1
        End Select
        ' Setting SelectedIndex raises Cmb_gm0600_SelectedIndexChanged when the index actually
        ' changes, and that handler redraws the figure.
        Cmb_gm0600.SelectedIndex = Cnum
    End Sub
    '**** 拡大縮小    ****

    '**** ズームモード選択  ****
    Private Sub Opt_gm0602_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0602.CheckedChanged
        If CType(sender, RadioButton).Checked = True Then
            ' Disp_mode 0 makes the second click of a rectangle call Big_Disp. Mode 1 in the next
            ' handler makes it call Small_Disp instead.
            Disp_mode = 0
        End If
    End Sub

    Private Sub Opt_gm0603_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0603.CheckedChanged
        If CType(sender, RadioButton).Checked = True Then
            Disp_mode = 1
        End If
    End Sub

    '**** 拡大縮小解除 ****
    Private Sub Btn_gm0610_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0610.Click
        ' Mouse_sw and Disp_mode both go to -1, so MouseDown ignores clicks until a zoom option is
        ' checked again.
        Mouse_sw = -1
        Disp_mode = -1                 '---   Add 2003.06.02
        Raver_DispSW = False
        ' MK_PIR_MIN_MAX(0) runs before Mk_Pir_Scl, as in this sequence. Unchecking the two zoom
        ' options afterwards does not touch Disp_mode, since their handlers act only on Checked =
        ' True.
        MK_PIR_MIN_MAX(0)
        Call Mk_Pir_Scl()
        Opt_gm0602.Checked = False
        Opt_gm0603.Checked = False
        Pic_gm(17).Refresh()
        Pic_gm(17).Invalidate()
    End Sub

    '***  　模式図面表示範囲　　****
    Private Sub Opt_gm0600_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0600.CheckedChanged, Opt_gm0601.CheckedChanged
        Dim sw As Integer
        ' The figure is redrawn only when Kui_P(0) and Kui_P(1) are both positive, and here the
        ' mode comes from Set_Cmb_Msk_Data rather than from the option state.
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then
            sw = Set_Cmb_Msk_Data()
            Draw_Moshiki(Pic_bm(17), Pic_gm(17), sw, Cmb_gm0600.SelectedIndex)
            Pic_gm(17).Invalidate()
        End If
    End Sub

    '**** 拡大モード選択時のマウス印字の制御  ****
    Private Sub Pic_gm0600_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_gm0600.MouseDown
        ' Mouse_sw is -1 when idle, 0 when waiting for the first corner and 1 while a rectangle is
        ' open. When waiting, any button other than the left is ignored. Trace with Disp_mode 0: a
        ' left click at (10, 20) stores both corners and sets Mouse_sw to 1, MouseMove drags the
        ' second corner, and a left click at (110, 80) calls Big_Disp with 10, 20, 110, 80.
        If Not (Mouse_sw = 0 And e.Button <> System.Windows.Forms.MouseButtons.Left) Then
            If Mouse_sw < 0 Then
                ' An idle state with no zoom mode chosen ignores the click. Otherwise the state
                ' drops to waiting and the same click becomes the first corner.
                If Disp_mode < 0 Then
                    Exit Sub
                Else    ' 2003.06.02　変更
                    Mouse_sw = 0
                End If          ' 2003.06.02　変更
            End If
            If Mouse_sw = 0 Then            'マウス印字無し
                If e.Button = System.Windows.Forms.MouseButtons.Left Then
                    Mouse_xa = e.X
                    Mouse_ya = e.Y
                    Mouse_xb = e.X
                    Mouse_yb = e.Y
                    Mouse_sw = 1
                    Raver_DispSW = True
                End If
            Else            'マウス印字中
                If e.Button = System.Windows.Forms.MouseButtons.Left Then
                    Mouse_xb = e.X
                    Mouse_yb = e.Y
                    Mouse_sw = 0
                    If Disp_mode = 0 Then
                        Raver_DispSW = False
                        Big_Disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb, Pic_gm(17))
                        Pic_gm(17).Refresh()            ' 2004.01.14　変更
                        Pic_gm(17).Invalidate()         ' 2004.01.14　変更
                    Else
                        Raver_DispSW = False
                        Small_Disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb, Pic_gm(17))
                        Pic_gm(17).Refresh()            ' 2004.01.14　変更
                        Pic_gm(17).Invalidate()         ' 2004.01.14　変更
                    End If
                ElseIf e.Button = System.Windows.Forms.MouseButtons.Right Then
                    ' A right click while a rectangle is open cancels it without zooming and hides
                    ' the outline.
                    Mouse_sw = 0
                    Raver_DispSW = False
                End If
            End If
        End If
    End Sub

    '**** 拡大モード選択時のマウス移動中の処理  ****
    Private Sub Pic_gm0600_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_gm0600.MouseMove
        ' Only an open rectangle tracks the mouse. Invalidating only when the position changes
        ' avoids repaints on repeated move events at the same point.
        If Mouse_sw = 1 Then
            If Mouse_xb <> e.X Or Mouse_yb <> e.Y Then
                Mouse_xb = e.X
                Mouse_yb = e.Y
                Pic_gm(17).Invalidate()
            End If
        End If
    End Sub

    '**** 縮小表示  ****
    Private Sub Pic_gm0600_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pic_gm0600.Paint
        Dim sw As Integer
        ' Nothing is drawn until File_Moshiki_Flg is set. The figure is rebuilt on Pic_bm(17) on
        ' every paint, and the yellow outline is added afterwards so it appears on top.
        If File_Moshiki_Flg = True Then
            If Opt_gm0600.Checked = True Then
                sw = 0
            Else
                sw = 1
            End If
            Msk_Build(Pic_bm(17), Pic_gm(17), sw, Cmb_gm0600.SelectedIndex)
            Mk_Pir_Disp(0, Pic_bm(17), Pic_gm(17), sw)
            If Raver_DispSW = True Then
                ' The four lines join corner a (Mouse_xa, Mouse_ya) and corner b (Mouse_xb,
                ' Mouse_yb), giving the rubber-band rectangle.
                Pic_bm(17).DrawLine(Pens.Yellow, Mouse_xa, Mouse_ya, Mouse_xa, Mouse_yb)
                Pic_bm(17).DrawLine(Pens.Yellow, Mouse_xa, Mouse_yb, Mouse_xb, Mouse_yb)
                Pic_bm(17).DrawLine(Pens.Yellow, Mouse_xb, Mouse_yb, Mouse_xb, Mouse_ya)
                Pic_bm(17).DrawLine(Pens.Yellow, Mouse_xb, Mouse_ya, Mouse_xa, Mouse_ya)
            End If
        End If
    End Sub

    '**** パンボタン  ****
    Private Sub Sb_V_gm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sb_V_gm.ValueChanged
        ' The scroll bar acts as a pan button. Any nonzero value moves the view one step: positive
        ' calls Move_Disp(0) and negative calls Move_Disp(1). The value is then reset to 0, and
        ' the <> 0 guard makes the event raised by that reset do nothing.
        If Sb_V_gm.Value <> 0 Then
            If Mouse_sw > 0 Then
                ' While a rectangle is open, its first corner is converted by GzToKz before the
                ' pan and back by KzToGz after it, so the anchored corner follows the moved
                ' figure.
                GzToKz(Mouse_xa, Mouse_ya, Mouse_kx, Mouse_ky)
            End If
            If Sb_V_gm.Value > 0 Then
                Move_Disp(0, Pic_gm(17))
            Else
                Move_Disp(1, Pic_gm(17))
            End If
            Pic_gm(17).Refresh()
            Pic_gm(17).Invalidate()
            If Mouse_sw > 0 Then
                KzToGz(Mouse_kx, Mouse_ky, Mouse_xa, Mouse_ya)
                Pic_bm(17).DrawRectangle(Pens.White, System.Math.Min(Mouse_xa, Mouse_xb), System.Math.Min(Mouse_ya, Mouse_yb), System.Math.Abs(Mouse_xb - Mouse_xa), System.Math.Abs(Mouse_yb - Mouse_ya))
            End If
            Sb_V_gm.Value = 0
        End If
    End Sub

    Private Sub Sb_H_gm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sb_H_gm.ValueChanged
        ' The horizontal counterpart uses Move_Disp(2) for positive values and Move_Disp(3) for
        ' negative ones, with the same corner handling and reset to 0.
        If Sb_H_gm.Value <> 0 Then
            If Mouse_sw > 0 Then
                GzToKz(Mouse_xa, Mouse_ya, Mouse_kx, Mouse_ky)
            End If
            If Sb_H_gm.Value > 0 Then
                Move_Disp(2, Pic_gm(17))
            Else
                Move_Disp(3, Pic_gm(17))
            End If
            Pic_gm(17).Refresh()
            Pic_gm(17).Invalidate()
            If Mouse_sw > 0 Then
                KzToGz(Mouse_kx, Mouse_ky, Mouse_xa, Mouse_ya)
                Pic_bm(17).DrawRectangle(Pens.White, System.Math.Min(Mouse_xa, Mouse_xb), System.Math.Min(Mouse_ya, Mouse_yb), System.Math.Abs(Mouse_xb - Mouse_xa), System.Math.Abs(Mouse_yb - Mouse_ya))
            End If
            Sb_H_gm.Value = 0
        End If
    End Sub

    '引抜き抵抗力確認の有無の設定
    Private Sub Chk_gm02RC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0203.CheckedChanged, Chk_gm0204.CheckedChanged, Chk_gm0205.CheckedChanged, Chk_gm0206.CheckedChanged
        Dim Chk As CheckBox
        Dim Index As Integer
        Dim Rf(3) As Integer
        ' Rf maps the check-box index to the value passed to DrawHari_KeijoData: 0→2, 1→0, 2→3,
        ' 3→1.
        Rf(0) = 2 : Rf(1) = 0 : Rf(2) = 3 : Rf(3) = 1
        Chk = sender
        ' Reading from character 7, Chk_gm0203 to Chk_gm0206 give Index 0 to 3. That index picks
        ' the grid and picture slot Index+2.
        Index = Val(Mid(Chk.Name, 7)) - 203
        GridofRCJBK_Sn(Index).Columns(2).Visible = Chk.Checked
        DrawHari_KeijoData(Pic_bm(Index + 2), Pic_gm(Index + 2), GridofRCJBK_Sn(Index), Rf(Index), 0, Chk.Checked)
    End Sub

    '**** 幅切替による補剛縦梁諸元データグリッドの状態の制御 ****
    Private Sub Chk_gm0200_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0200.CheckedChanged
        Set_Grid_HoroLen_Width(GridofHoroLen)
    End Sub

    '**** 腹起し幅の設定 ****
    Private Sub Opt_gm0004_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0004.CheckedChanged, Opt_gm0005.CheckedChanged
        Set_WBan_Enabled()
    End Sub

    Private Sub Set_WBan_Enabled()
        ' A W_Wide of 0 disables all four controls. Otherwise Gpb_gm0009 follows Opt_gm0005 and
        ' the other three follow Opt_gm0004.
        Gpb_gm0009.Enabled = Not (W_Wide = 0) And Opt_gm0005.Checked
        Gpb_gm0024.Enabled = Not (W_Wide = 0) And Opt_gm0004.Checked
        Lbl_gm0032.Enabled = Not (W_Wide = 0) And Opt_gm0004.Checked
        Cmb_gm0002.Enabled = Not (W_Wide = 0) And Opt_gm0004.Checked
    End Sub

    '**** 施工区分オプション選択イベント ****
    Private Sub Opt_gm0300_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0300.CheckedChanged, Opt_gm0301.CheckedChanged, Opt_gm0302.CheckedChanged, Opt_gm0303.CheckedChanged
        Gpb_gm0301.Enabled = Opt_gm0301.Checked
        Dim i As Integer
        ' The first checked option's index (0 to 3) is stored. The handler fires for both the
        ' button being cleared and the one being set, and if none is checked SekoHoHo keeps its
        ' previous value.
        For i = 0 To 3
            If Opt_gm30(i).Checked = True Then
                Blgdata.Cal.SekoHoHo = i    '施工手法
                Exit For
            End If
        Next
        Gpb_gm0715.Enabled = Opt_gm0300.Checked Or Opt_gm0303.Checked
        ' The pile-construction grid is rebuilt from both stored method indices, so this and the
        ' handler below must run after SekoHoHo and NakaHoHo are updated.
        Set_Grid_KuiSeko(GridofKuiSeko, Blgdata.Cal.SekoHoHo, Blgdata.Cal.NakaHoHo, Opt_gm0727.Checked)
    End Sub

    '**** 中堀り上げ手法ラジオボタンのイベントプロシージャ ****
    Private Sub Opt_gm0320_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0325.CheckedChanged, Opt_gm0324.CheckedChanged, Opt_gm0323.CheckedChanged, Opt_gm0322.CheckedChanged, Opt_gm0321.CheckedChanged, Opt_gm0320.CheckedChanged
        Dim i As Integer
        ' The same first-checked rule gives NakaHoHo a value from 0 to 5.
        For i = 0 To 5
            If Opt_gm32(i).Checked = True Then
                Blgdata.Cal.NakaHoHo = i    '中掘ﾘ手法
                Exit For
            End If
        Next
        Set_Grid_KuiSeko(GridofKuiSeko, Blgdata.Cal.SekoHoHo, Blgdata.Cal.NakaHoHo, Opt_gm0727.Checked)
    End Sub

    '**** 計算条件データラジオボタンイベント ****
    Private Sub Opt_gm0500_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0500.CheckedChanged, Opt_gm0501.CheckedChanged, Opt_gm0510.CheckedChanged, Opt_gm0511.CheckedChanged, Opt_gm0520.CheckedChanged, Opt_gm0521.CheckedChanged, Opt_gm0530.CheckedChanged, Opt_gm0531.CheckedChanged
        ' Character 9 of names such as Opt_gm0521 is the set index 0 to 3. Gpb_gmYat additionally
        ' needs Opt_gm0008 or Opt_gm0009 checked.
        Dim Nsw As Integer = Val(Mid(CType(sender, RadioButton).Name, 9, 1))
        Gpb_gm50(Nsw, 4).Enabled = Opt_gm5y0(Nsw, 0).Checked
        Gpb_gm50(Nsw, 6).Enabled = Opt_gm5y0(Nsw, 0).Checked
        Gpb_gmYat(Nsw).Enabled = Opt_gm5y0(Nsw, 0).Checked And (Opt_gm0008.Checked Or Opt_gm0009.Checked)
    End Sub

    '**** 計算条件データの計算種類選択による画面の制御 ****
    Private Sub Opt_gm050Kenin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0507A.CheckedChanged, Opt_gm0528A.CheckedChanged, Opt_gm0527A.CheckedChanged, Opt_gm0508A.CheckedChanged
        ' Character 9 is 0 for the 050x options and 2 for the 052x options, so dividing by 2 gives
        ' set 0 or 1. This handler controls panels 0 and 1; the next one controls panels 2 and 3.
        Dim Nsw As Integer = Val(Mid(CType(sender, RadioButton).Name, 9, 1)) / 2
        Dim i As Integer
        For i = 0 To 1
            Pnl_gmHT1(Nsw, i).Enabled = Opt_gmHT1(Nsw, i).Checked
        Next
    End Sub

    Private Sub Opt_gm050Setgn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0507B.CheckedChanged, Opt_gm0508B.CheckedChanged, Opt_gm0527B.CheckedChanged, Opt_gm0528B.CheckedChanged
        Dim Nsw As Integer = Val(Mid(CType(sender, RadioButton).Name, 9, 1)) / 2
        Dim i As Integer
        For i = 2 To 3
            Pnl_gmHT1(Nsw, i).Enabled = Opt_gmHT1(Nsw, i).Checked
        Next
    End Sub

    '**** 打設条件データを各法線平行方向杭列の打設条件データにコピーする ****
    Private Sub Btn_gm0704_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0704.Click
        Msg = "選択している杭列での打設条件データを" & Chr(13) & _
               "各法線平行方向杭列の打設条件データにコピーします。" & Chr(13) & _
               "よろしいですか？"
        Title = "データのコピー"
        If MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            ' The first argument selects what is copied: 1 for the driving-condition data here,
            ' and 2 for the pile-head data in the next handler.
            Copy_To_Kui_HH(1, 0, 0)
        End If
    End Sub

    '**** 杭頭部諸元データを各法線平行方向杭列の杭頭部諸元データにコピーする  ****
    Private Sub Btn_gm0714_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0714.Click
        Msg = "選択している杭列での杭頭部諸元データを" & Chr(13) & _
               "各法線平行方向杭列の杭頭部諸元データにコピーします。" & Chr(13) & _
               "よろしいですか？"
        Title = "データのコピー"
        If MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Title) = MsgBoxResult.Yes Then
            Copy_To_Kui_HH(2, 0, 0)
        End If
    End Sub

    '**** マイクロパイルの制御 ****
    Private Sub Chk_gm0701_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0701.CheckedChanged, Chk_gm0702.CheckedChanged, Chk_gm0703.CheckedChanged, Chk_gm0704.CheckedChanged

        ' Grid enabling is refreshed first, then the text and group boxes.
        Set_Grid_KuiTob_Enabled(GridofKuiTob)
        Set_Txt_Gb_Enabled()
    End Sub

    '****************************************************************
    '****************************************************************
    '           タブ１９　計算書印字範囲の設定
    '****************************************************************
    '****************************************************************

    '切り梁支持部
    Private Sub Gpb_gm200_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gpb_gm0203.MouseEnter

        ' With Chk_gm0201 cleared, a generic support figure is drawn. With it checked, the figure
        ' is drawn from GridofPCJBK_Uke.
        If Chk_gm0201.Checked = False Then
            DrawUkehari_T(Pic_bm(6), Pic_gm(6))
        Else
            DrawUkeHari_KeijoData(Pic_bm(6), Pic_gm(6), GridofPCJBK_Uke)

        End If
    End Sub

    Private Sub Txt_gm_JointBan_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Txt_gm0016.Enter, Txt_gm0015.Enter, Txt_gm0014.Enter, Txt_gm0013.Enter, Txt_gm0012.Enter
        ' Characters 9 and 10 give 12 to 16, so Index runs from 1 to 5. The value typed in
        ' Txt_gm0014 is passed on every call.
        Dim Index As Integer = Val(Mid(CType(sender, TextBox).Name, 9, 2)) - 11
        Draw_JointBan(Pic_bm(1), Pic_gm(1), Index, Val(Txt_gm0014.Text))
    End Sub

    Private Sub Gpb_gm_JointBan_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Gpb_gm0010.MouseEnter, Gpb_gm0011.MouseEnter
        ' Gpb_gm0010 yields 10 and draws the joint figure with index 0. Gpb_gm0011 draws the
        ' connection condition for the current Cmb_gm01(0) choice with -1 as the last argument.
        Dim Index As Integer = Val(Mid(CType(sender, GroupBox).Name, 9, 2))
        If Index = 10 Then
            Draw_JointBan(Pic_bm(1), Pic_gm(1), 0, Val(Txt_gm0014.Text))
        Else
            DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), Cmb_gm01(0).SelectedIndex, -1)
        End If
    End Sub

    '土留め壁杭間長さ
    Private Sub GridofGLength_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofGLength.Leave
        ' Grid contents are read back into the data only when focus leaves the grid.
        Get_Grid_GLength_Data(GridofGLength)
    End Sub

    '腹起し長さ
    Private Sub GridofHoroLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofHoroLen.Leave
        Get_Grid_HoroLen_Data(GridofHoroLen)
    End Sub

    '平面図
    Private Sub Chk_gm0010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0080.CheckedChanged, Chk_gm0081.CheckedChanged, Chk_gm0082.CheckedChanged, Chk_gm0083.CheckedChanged
        Dim Chk As CheckBox = sender
        ' Character 10 of Chk_gm0080 to Chk_gm0083 gives Index 0 to 3, which selects the combo box
        ' and group box to enable.
        Dim Index As Integer = Val(Mid(Chk.Name, 10, 1))
        Set_Chk_gm00_Enabled(Chk, Index)
    End Sub

    Private Sub Set_Chk_gm00_Enabled(ByVal Chk As CheckBox, ByVal Index As Integer)
        Cmb_gm00(Index).Enabled = Chk.Checked
        Gpb_gm00(Index).Enabled = Chk.Checked
        ' The plan view is redrawn after every toggle, using the current Cmb_gm00 and Chk_gm01
        ' arrays.
        DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33, 7)
        If MenuItem_Dsp_KuiPos.Checked = True Then
            ' The pile-position window is refreshed only when its menu item is checked and a tab
            ' index has been recorded.
            If Sel_TabC_Index >= 0 Then frmBKDsp_Show()
        End If
    End Sub


    ''' <summary>
    ''' The file KJ_Name in the current directory is overwritten in Shift-JIS. It holds one line for
    ''' sw_Kj formatted by ValToStr, then the 4 × 7 Kj_Nm names with the outer index first, then the
    ''' three BK_Nm names, 32 lines in all. Any exception is caught and dropped, so the caller gets
    ''' no sign of failure.
    ''' </summary>
    Private Sub Save_KJ_Name()
        Dim Sw As String, Ic As Integer, Ix As Integer

        Try
            Using sw_writer As New StreamWriter("KJ_Name", False, Encoding.GetEncoding("Shift-JIS"))

                Sw = StrTool.ValToStr(Blgdata.sw_Kj, "0", 11)
                sw_writer.WriteLine(Sw)
                For Ic = 0 To 3
                    For Ix = 0 To 6
                        Sw = Blgdata.Kj_Nm(Ic, Ix)
                        sw_writer.WriteLine(Sw)
                    Next
                Next
                For Ic = 0 To 2
                    Sw = Blgdata.BK_Nm(Ic)
                    sw_writer.WriteLine(Sw)
                Next
            End Using
        Catch ex As Exception
        End Try
    End Sub

    '杭種別
    Private Sub Opt_gm0011_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0017.CheckedChanged, Opt_gm0015.CheckedChanged, Opt_gm0014.CheckedChanged, Opt_gm0013.CheckedChanged, Opt_gm0012.CheckedChanged, Opt_gm0011.CheckedChanged
        Dim Opt As RadioButton = sender
        ' Character 10 is the option's digit d, and (d - 1) / 2 is a Double rounded to Integer
        ' half-to-even. So 1→0, 2→0, 3→1, 4→2 (1.5 rounds up), 5→2 and 7→3.
        Dim Nsw1 As Integer = (Val(Mid(Opt.Name, 10, 1)) - 1) / 2
        Dim Nsw2 As Integer = (Val(Mid(Opt.Name, 10, 1)) - 1) Mod 2
        Cmb_gm02(Nsw1).Enabled = Opt_gm02(Nsw1, 1).Checked
    End Sub

    '杭仮設長さの杭頭優先・杭先端優先の選択
    Private Sub Opt_gm0737_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0737.CheckedChanged, Opt_gm0738.CheckedChanged
        ' Each panel is enabled only while its own option is selected.
        Pnl_gm0701.Enabled = Opt_gm0737.Checked
        Pnl_gm0702.Enabled = Opt_gm0738.Checked
    End Sub

    '構造物データグリッドビューのボタン
    Private Sub GridofGPow00_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
    Handles GridofGPow00.CellContentClick, GridofGPow10.CellContentClick, GridofGPow20.CellContentClick, GridofGPow30.CellContentClick
        Dim Ag As GARDENIA_GRID = sender
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                ' The column-6 button opens the list dialog only when its image value is True.
                ' Before that, the set index, its GNum value and the row are stored in TK_nsw,
                ' TK_Joken and TK_Index.
                Case 6
                    If Ag.ImgValue(e.RowIndex, e.ColumnIndex) = True Then
                        TK_nsw = Val(Mid(Ag.Name, 11, 1))
                        TK_Joken = GNum(TK_nsw)
                        TK_Index = e.RowIndex
                        frmTKList.ShowDialog()
                    End If
                Case Else
            End Select
        End If
    End Sub

    Private Sub GridofGPow00_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGPow00.CellValueChanged, GridofGPow10.CellValueChanged, GridofGPow20.CellValueChanged, GridofGPow30.CellValueChanged
        Dim Ag As GARDENIA_GRID = sender
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                Case 2
                    ' Only the value ｸﾚｰﾝ in column 2 enables the row's column-6 button, the one
                    ' handled by CellContentClick above.
                    If Ag.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "ｸﾚｰﾝ" Then
                        Ag.Set_DisableButtonEnabled(e.RowIndex, 6, True)
                    Else
                        Ag.Set_DisableButtonEnabled(e.RowIndex, 6, False)
                    End If
                Case Else
            End Select
            Ag.Refresh()
        End If
    End Sub

    '杭長さの比較対象杭せん断力なり許容応力度の制御
    Private Sub Chk_gm0710_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0710.CheckedChanged
        ' Checking Chk_gm0710 disables both comparison options; clearing it enables them again.
        If Chk_gm0710.Checked = True Then
            Opt_gm0711.Enabled = False
            Opt_gm0712.Enabled = False
        Else
            Opt_gm0711.Enabled = True
            Opt_gm0712.Enabled = True
        End If
    End Sub

    Private Sub Opt_gm0700_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0719.CheckedChanged, Opt_gm0720.CheckedChanged

        ' Both name grids are enabled only while Opt_gm0720 is selected.
        GridofCaseName.Enabled = Opt_gm0720.Checked
        GridofBKS_Name.Enabled = Opt_gm0720.Checked
    End Sub

End Class
