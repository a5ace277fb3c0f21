' Event handlers and helpers for a pile-data input form. They redraw the pile sketch as focus
' moves between the grids, step through a copy-target list, and copy the displayed data into one
' chosen pile row or into every row. They also switch controls on and off from check and option
' boxes, return a guidance message for each input, and move KKS section values between grids and
' the Pile array. Shared form state controls which data is used: Sel_Number and KUm_Number for the
' drawing offset, Pil_Tab for which data set is copied, and KuHNum(0) with Pil_Ret or an explicit
' row number for which Pile row is read or written.
Imports GARDENIA_Class
Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the sketch when a cell is entered, using a horizontal offset xp: the value in
    ''' Txt_gm00 times the cosine of Txt_gm01, which is in degrees. Val turns blank or non-numeric
    ''' text into 0, so an empty length box gives xp = 0.
    ''' </summary>
    Private Sub GridofJuten_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofJuten.CellEnter

        Dim Grid As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim xp As Double
        ' Only when Sel_Number is 0 and KUm_Number is not 0 is half the difference between Jobu_Up
        ' and Jobu_Dw added before projecting. Example: length 10, Jobu_Up 2, Jobu_Dw 1 and angle
        ' 60° give (10 + 0.5) × 0.5 = 5.25.
        If Sel_Number = 0 Then ' 前面
            If KUm_Number = 0 Then
                ' Example: length 10 at 60° gives 10 × cos(π/3) = 5.0.
                xp = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
            Else
                xp = (Val(Txt_gm00.Text) + (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) / 2) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
            End If
        Else
            xp = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
        End If

        Draw_KuiSun.Draw_Kui_Juten(Pic_bm, Pic_gm, Grid, xp)

    End Sub
    ''' <summary>
    ''' Repeats the CellEnter offset calculation so the sketch is also refreshed when focus leaves a
    ''' cell; both handlers must compute xp the same way or the drawing will jump between enter and
    ''' leave.
    ''' </summary>
    Private Sub GridofJuten_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofJuten.CellLeave
        Dim Grid As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim xp As Double
        If Sel_Number = 0 Then ' 前面
            If KUm_Number = 0 Then
                xp = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
            Else
                xp = (Val(Txt_gm00.Text) + (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) / 2) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
            End If
        Else
            xp = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
        End If
        Draw_KuiSun.Draw_Kui_Juten(Pic_bm, Pic_gm, Grid, xp)

    End Sub
    ''' <summary>
    ''' One handler serves four buttons. The 8th character of the button name picks the action:
    ''' "Btn_gm03" gives 3, so renaming a button changes or breaks its action.
    ''' </summary>
    Private Sub Btn_gm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm03.Click, Btn_gm02.Click, Btn_gm01.Click, Btn_gm00.Click
        Dim b As Integer = Val(Mid(DirectCast(sender, Button).Name, 8, 1))
        Dim A As Integer = Cmb_gm04.SelectedIndex
        ' Actions are 0 = first item, 1 = previous, 2 = next, 3 = last. Previous and next are
        ' clamped to the list ends; for example, with 5 items at index 4, "next" computes 5 and is
        ' clamped back to 4.
        Select Case b
            Case 0
                A = 0
            Case 1
                A -= 1
                If A < 0 Then A = 0
            Case 2
                A += 1
                If A >= Cmb_gm04.Items.Count Then A = Cmb_gm04.Items.Count - 1
            Case 3
                A = Cmb_gm04.Items.Count - 1
        End Select
        Cmb_gm04.SelectedIndex = A
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then copies the displayed data into the single pile row chosen in
    ''' Cmb_gm04. Which data is copied depends on the current tab, Pil_Tab; tabs 0 and 3 show the
    ''' same dimension message.
    ''' </summary>
    Private Sub Btn_gm10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm10.Click
        Dim k As Integer
        Select Case Pil_Tab
            Case 0, 3
                Msg = "入力画面に表示されている杭の寸法データを" & vbCr &
                    "コピー先で設定している杭の寸法データにコピーします。" & vbCr &
                    "よろしいですか？"
            Case 1
                Msg = "入力画面に表示されている杭の補強データを" & vbCr &
                    "コピー先で設定している杭の補強データにコピーします。" & vbCr &
                    "よろしいですか？"
            Case 2
                Msg = "入力画面に表示されている杭頭部データを" & vbCr &
                    "コピー先で設定している杭頭部データにコピーします。" & vbCr &
                    "よろしいですか？"
        End Select
        If MsgBox(Msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Title) = MsgBoxResult.Yes Then
            ' The combo position is stored in Cmb_gmk and mapped through CpLst to the actual pile
            ' row number k, so combo order need not match row numbering.
            Cmb_gmk = Cmb_gm04.SelectedIndex
            k = CpLst(Cmb_gmk)

            Select Case Pil_Tab
                ' For dimensions, the main values, the GridofTgt rows and the GridofJuten rows are
                ' all stored into row k before the main form's summary grid is rebuilt, so the
                ' summary sees the finished copy.
                Case 0 ' 杭寸法
                    Get_KuiSun_Data(k)
                    Get_Grid_Tgt_Data(GridofTgt, k)
                    Get_Grid_Juten_Data(GridofJuten, k)
                    frmMain.Set_Grid_KuiSun_Data(frmMain.GridofKuiSun)

                Case 1 ' 杭補強
                    Get_KuiHky_Data(k)
                    frmMain.Set_Grid_KuiHky_Data(frmMain.GridofKuiHky0)
                Case 2 ' 杭頭部
                    Get_KuiTob_Data(k)
                    frmMain.Set_Grid_KuiTob_Data(frmMain.GridofKuiTob)
                ' Tab 3 stores only the KKS section values and rebuilds no grid on the main form.
                Case 3 ' 杭断面特性値(KKS)
                    Get_KuiSgnKKS_Data(k)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Same confirm-and-copy as the single-target button, but loops over every pile row from 1 to
    ''' KuiCount(1). If that count is below 1, no row is written, but the main form's grid is still
    ''' rebuilt.
    ''' </summary>
    Private Sub Btn_gm11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm11.Click
        Dim k As Integer
        Select Case Pil_Tab
            Case 0, 3
                Msg = "入力画面に表示されている杭の寸法データを" & vbCr &
                    "各杭列の寸法データへコピーします" & vbCr &
                    "よろしいですか？"
            Case 1
                Msg = "入力画面に表示されている杭の補強データを" & vbCr &
                    "各杭列の補強データへコピーします" & vbCr &
                    "よろしいですか？"
            Case 2
                Msg = "入力画面に表示されている杭頭部データを" & vbCr &
                    "各杭列の杭頭部データへコピーします" & vbCr &
                    "よろしいですか？"
        End Select
        If MsgBox(Msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Title) = MsgBoxResult.Yes Then
            Select Case Pil_Tab
                Case 0 ' 杭寸法
                    For k = 1 To Blgdata.Kihon.KuiCount(1)
                        Get_KuiSun_Data(k)
                        Get_Grid_Tgt_Data(GridofTgt, k)
                        Get_Grid_Juten_Data(GridofJuten, k)
                    Next k
                    frmMain.Set_Grid_KuiSun_Data(frmMain.GridofKuiSun)


                Case 1 ' 杭補強
                    For k = 1 To Blgdata.Kihon.KuiCount(1)
                        Get_KuiHky_Data(k)
                    Next k
                    frmMain.Set_Grid_KuiHky_Data(frmMain.GridofKuiHky0)

                Case 2 ' 杭頭部
                    For k = 1 To Blgdata.Kihon.KuiCount(1)
                        Get_KuiTob_Data(k)
                    Next k
                    frmMain.Set_Grid_KuiTob_Data(frmMain.GridofKuiTob)

                Case 3 ' 杭断面KKS形状
                    For k = 1 To Blgdata.Kihon.KuiCount(1)
                        Get_KuiSgnKKS_Data(k)
                    Next k

            End Select
        End If
    End Sub
    ''' <summary>
    ''' Passes the new checked state to Chk_gm_Ktlog_Click, which acts on it.
    ''' </summary>
    Private Sub Chk_gm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm00.CheckedChanged
        Chk_gm_Ktlog_Click(DirectCast(sender, CheckBox).Checked)
    End Sub
    ''' <summary>
    ''' Both option buttons share this handler, so it fires for the one being checked and the one
    ''' being cleared; Txt_gm09 is enabled only while Opt_gm01 is checked.
    ''' </summary>
    Private Sub Opt_gm00_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm01.CheckedChanged, Opt_gm00.CheckedChanged
        Txt_gm09.Enabled = Opt_gm01.Checked
    End Sub

    ''' <summary>
    ''' Returns the guidance text for an input. sw selects the control group and Index selects the
    ''' control within it. Any pair not listed, including every Index for sw 6, returns the empty
    ''' string that c starts with.
    ''' </summary>
    Public Function Msg_Dsp_KuiSun(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim c As String = ""
        Select Case sw
            Case 0
                Select Case Index
                    Case 0
                        ' The pile-length text depends on two option buttons on the main form.
                        ' Only when both Opt_gm0100 and Opt_gm0102 are checked is the length
                        ' measured from the pile head; in every other case it is measured from the
                        ' bottom of the superstructure. Case 5 follows the same rule.
                        If frmMain.Opt_gm0100.Checked Then
                            If frmMain.Opt_gm0102.Checked Then
                                c = "杭頭位置を基準にした杭長を入力します"
                            Else
                                c = "上部工下端位置を基準にした杭長を入力します"
                            End If
                        Else
                            c = "上部工下端位置を基準にした杭長を入力します"
                        End If
                    Case 1
                        c = "鉛直下方より左回りを（+）、右回りを（-）とする傾斜角を入力します"
                    Case 2
                        c = "杭径を入力します"
                    Case 3
                        c = "杭厚さを入力します"
                    Case 4
                        c = "継手位置以降の杭厚さを入力します"
                    Case 5
                        If frmMain.Opt_gm0100.Checked Then
                            If frmMain.Opt_gm0102.Checked Then
                                c = "杭頭から継手位置までの長さを入力します" & "（継手がなければ 0.0を入力します）"
                            Else
                                c = "上部工下端から継手位置までの長さを入力します" & "（継手がなければ 0.0を入力します）"
                            End If
                        Else
                            c = "上部工下端から継手位置までの長さを入力します" & "（継手がなければ 0.0を入力します）"
                        End If
                    Case 6
                        c = "継手位置低減率を入力します"
                    Case 7
                        c = "突出長(座屈長)を入力します" & "　この値は杭の応力照査でのみ有効です（0の場合は自動計算）"
                    Case 8
                        c = "鋼管杭のヤング係数を入力します"
                    Case 9
                        c = "m当たりの杭自重を入力します"
                    Case 10
                        c = "充填材のヤング係数を入力します"
                    Case 11
                        c = "充填材杭の単位体積重量を入力します"
                    Case 12
                        c = "補強材の上限位置を入力します"
                    Case 13
                        c = "補強材の下限位置を入力します"
                    Case 14
                        c = "補強材のヤング係数を入力します"
                    Case 15
                        c = "補強材の単位体積重量を入力します"
                    Case 16
                        c = "鉄板厚を入力します"
                    Case 17
                        c = "溶接のど厚を入力します"
                    Case 18
                        c = "溶接低減率を入力します"
                    Case 19
                        c = "コンクリート被覆厚を入力します"
                    Case 20
                        c = "コンクリート被覆内部の鉄筋本数を入力します"
                    Case 21
                        c = "コンクリート被覆の有効かぶりを入力します"
                    Case 22
                        c = "スタッドの軸径を入力します"
                    Case 23
                        c = "スタッドの高さを入力します"
                    Case 24
                        c = "水セメント比を入力します"
                    Case 25
                        c = "埋め込み長を入力します（杭頭部の検討－軸方向力・杭頭モーメントの検討で使用）"
                    Case 26
                        c = "杭の押し込み有効厚を入力します（杭頭部の検討－押抜き／引抜きせん断の検討で使用）"
                    Case 27
                        c = "杭の引き抜き有効厚を入力します（杭頭部の検討－押抜き／引抜きせん断の検討で使用）"
                    Case 28
                        c = "押し込み鉄筋比を入力します（杭頭部の検討－押抜き／引抜きせん断の検討で使用）"
                    Case 29
                        c = "引き抜き鉄筋比を入力します（杭頭部の検討－押抜き／引抜きせん断の検討で使用）"
                    Case 30
                        c = "鉄筋比を入力します（杭頭部の検討－水平方向の押し抜きせん断の検討で使用）"
                    Case 31
                        c = "有効高さを入力します（杭頭部の検討－水平方向の押し抜きせん断の検討で使用）"
                    Case 32
                        c = "せん断抵抗面積を入力します（杭頭部の検討－水平方向の押し抜きせん断の検討で使用）"
                    Case 33
                        c = "縦リブの枚数を入力します（杭頭部の検討－軸方向力の検討で使用）"
                    Case 34
                        c = "縦リブとして使用するプレート１枚当りの長さを入力します"
                    Case 35
                        c = "縦リブとして使用するプレート１枚当りの幅を入力します"
                    Case 36, 37
                        c = "法線直角方向での有効縁端距離を入力します"
                    Case 38, 39
                        c = "法線平行方向での有効縁端距離を入力します"
                End Select
            ' Ranges share one text: indexes 0 and 1 both describe the self-weight method, and 2
            ' to 4 describe the reinforcement method. sw 4 repeats these two texts under indexes 6
            ' and 7.
            Case 1
                Select Case Index
                    Case 0, 1
                        c = "杭自重の計算方法を指定します"
                    Case 2 To 4
                        c = "鋼管杭の補強方法を指定します"
                End Select
            Case 2
                Select Case Index
                    Case 0
                        c = "杭の材質を指定します"
                    Case 1
                        c = "継手位置以降の杭の材質を指定します"
                    Case 2
                        c = "鋼材の材質を指定します"
                    Case 5
                        c = "コンクリート被覆内の鉄筋径を指定します"
                    Case 20
                        c = "杭径を設定します"
                    Case 21
                        c = "杭厚さを設定します"
                    Case 22
                        c = "継手位置以降の杭厚さを設定します"
                End Select
            Case 3
                Select Case Index
                    Case 0
                        c = "鋼管杭のカタログ値を設定します"
                    Case 1
                        c = "コンクリート被覆内の鉄筋径を設定します"
                End Select
            Case 4
                Select Case Index
                    Case 6
                        c = "杭自重の計算方法を指定します"
                    Case 7
                        c = "鋼管杭の補強方法を指定します"
                End Select
            Case 5
                Select Case Index
                    Case 10
                        c = "編集画面内の杭の各項目の値をコピー先で設定した杭の各項目にコピーします"
                    Case 11
                        c = "編集画面内の杭の各項目の値を各杭列の各項目にコピーします"
                End Select
            Case 6
        End Select


        Return c
    End Function
    ''' <summary>
    ''' Cmb_gm05 is usable only while Chk_gm01 is checked.
    ''' </summary>
    Private Sub Chk_gm01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm01.CheckedChanged
        Dim kui As CheckBox = DirectCast(sender, System.Windows.Forms.CheckBox)
        Set_Cmb_gm05_Enabled(kui.Checked)
    End Sub
    Private Sub Set_Cmb_gm05_Enabled(ByVal B As Boolean)
        Cmb_gm05.Enabled = B
    End Sub
    ''' <summary>
    ''' Shared by both option buttons; Txt_gm40 is enabled only while Opt_gm06 is checked.
    ''' </summary>
    Private Sub Opt_gm05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm05.CheckedChanged, Opt_gm06.CheckedChanged
        Txt_gm40.Enabled = Opt_gm06.Checked
    End Sub
    Private Sub Chk_gm02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm02.CheckedChanged
        Dim tgt As CheckBox = DirectCast(sender, System.Windows.Forms.CheckBox)
        Gpb_gm_Tgt_Click(tgt.Checked)
    End Sub
    ''' <summary>
    ''' The two group boxes are always toggled opposite each other, so exactly one of Gpb_gm05 and
    ''' Gpb_gm10 is visible.
    ''' </summary>
    Private Sub Gpb_gm_Tgt_Click(ByVal B As Boolean)
        Gpb_gm05.Visible = Not B
        Gpb_gm10.Visible = B
    End Sub
    ''' <summary>
    ''' After the value in column 2 is edited, the thickness list in column 4 is rebuilt from the
    ''' catalog entries in Blgdata.Kt_Kui. Header-row events (RowIndex −1) and other columns are
    ''' ignored.
    ''' </summary>
    Private Sub GridofTgt_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTgt.CellEndEdit
        Dim Grid As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim i As Integer, j As Integer, retsu As Integer
        If e.ColumnIndex = 2 And e.RowIndex >= 0 Then
            ' Column 4 is enabled first, then disabled again if the new value is 0 or matches no
            ' catalog entry; in those cases the current column 4 value is left unchanged.
            Grid.Set_DisabledComboBoxEnabled(e.RowIndex, 4, True)
            If Val(Grid.Rows(e.RowIndex).Cells(2).Value) = 0 Then
                Grid.Set_DisabledComboBoxEnabled(e.RowIndex, 4, False)
                Exit Sub
            End If
            Dim tgtkui As Double = Val(Grid.Rows(e.RowIndex).Cells(2).Value)
            Dim tgtatu As Double = Val(Grid.Rows(e.RowIndex).Cells(4).Value)
            retsu = 0
            ' The match uses exact Double equality against Kuikei. After Exit For, i still holds
            ' the matching index and is used to pick Cmb_Data_Ats(i).
            For i = 0 To Blgdata.Kt_Num - 1
                If tgtkui = Blgdata.Kt_Kui(i).Kuikei Then
                    retsu = 1
                    Exit For
                End If
            Next i
            If retsu = 0 Then
                Grid.Set_DisabledComboBoxEnabled(e.RowIndex, 4, False)
                Exit Sub
            End If
            Grid.Set_GridofCell_DisabledComboBox(4, e.RowIndex, Cmb_Data_Ats(i))

            retsu = 0
            ' Keeps the old thickness if it exists in the matched entry; otherwise the first
            ' thickness is selected. This relies on Cmb_Data_Ats(i)(j) lining up with Atsu(j).
            ' Example: a diameter matching Kt_Kui(2) with thickness equal to Atsu(1) puts
            ' Cmb_Data_Ats(2)(1) into column 4.
            For j = 0 To Blgdata.Kt_Kui(i).Ns - 1
                If tgtatu = Blgdata.Kt_Kui(i).Atsu(j) Then
                    retsu = 1
                    Exit For
                End If
            Next j
            If retsu = 0 Then
                Grid.Rows(e.RowIndex).Cells(4).Value = Cmb_Data_Ats(i)(0)
            Else
                Grid.Rows(e.RowIndex).Cells(4).Value = Cmb_Data_Ats(i)(j)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same offset rule as the GridofJuten handlers, but draws with Draw_Kui_Tgt.
    ''' </summary>
    Private Sub GridofTgt_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTgt.CellEnter

        Dim Grid As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim xp As Double
        If Sel_Number = 0 Then ' 前面
            If KUm_Number = 0 Then
                xp = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
            Else
                xp = (Val(Txt_gm00.Text) + (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) / 2) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
            End If
        Else
            xp = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
        End If

        Draw_KuiSun.Draw_Kui_Tgt(Pic_bm, Pic_gm, Grid, xp)

    End Sub
    ''' <summary>
    ''' Must compute xp exactly as GridofTgt_CellEnter does so entering and leaving a cell draw at
    ''' the same offset.
    ''' </summary>
    Private Sub GridofTgt_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTgt.CellLeave
        Dim Grid As GARDENIA_GRID = DirectCast(sender, GARDENIA_GRID)
        Dim xp As Double
        If Sel_Number = 0 Then ' 前面
            If KUm_Number = 0 Then
                xp = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
            Else
                xp = (Val(Txt_gm00.Text) + (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) / 2) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
            End If
        Else
            xp = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * Math.PI / 180)
        End If
        Draw_KuiSun.Draw_Kui_Tgt(Pic_bm, Pic_gm, Grid, xp)

    End Sub

    ''' <summary>
    ''' Lays out a one-column, five-row grid with no column headers. The grid is sized to fit its
    ''' content exactly: width is 116 + 126 = 242, and height is 1 plus the sum of the row heights
    ''' (five rows of 22 give 111).
    ''' </summary>
    Private Sub Set_Grid_KuiSgn(ByVal Grid As GARDENIA_GRID)

        Grid.GARDENIA_LineMenuFlag = True
        Grid.Set_GridofRowCount_TxtAll(1)
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.BorderStyle = BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.StandardTab = True
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersWidth = 116
        Grid.Columns(0).Width = 126
        ' The row count must be set before the height loop and the header assignments, because
        ' both index rows 0 to 4.
        Grid.RowCount = 5

        Dim w As Single = Grid.RowHeadersWidth + Grid.Columns(0).Width
        Dim h As Single = 1
        Dim i As Integer

        For i = 0 To Grid.RowCount - 1
            h += Grid.Rows(i).Height
        Next i
        Grid.Width = w
        Grid.Height = h

        ' This row order is the order used by Set_Grid_KuiSgnKKS_Data and Get_Grid_KuiSgnKKS_Data;
        ' changing it here means changing both.
        Grid.Rows(0).HeaderCell.Value = "部材幅  (mm)"
        Grid.Rows(1).HeaderCell.Value = "部材高さ(mm)"
        Grid.Rows(2).HeaderCell.Value = "A(cm2)"
        Grid.Rows(3).HeaderCell.Value = "I (cm4)"
        Grid.Rows(4).HeaderCell.Value = "I'(cm4)"
        Grid.Set_KetaMoji(0, "##0.0", True)
        ' Makes cell (0,0) current and then clears the selection so no cell shows as highlighted;
        ' any exception here is ignored, so the layout above still stands.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads row Pil_Ret of pile group KuHNum(0). Index 0 of m_dAs, m_dIs and m_dI2 holds the
    ''' whole-section values, while indexes from 1 up are the per-segment values shown by
    ''' Set_Grid_TgtKKS_Data. Example: 12.345 is displayed as "12.3".
    ''' </summary>
    Private Sub Set_Grid_KuiSgnKKS_Data(ByVal Grid As GARDENIA_GRID)
        Grid.Rows(0).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dD, "##0.0")
        Grid.Rows(1).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dt, "##0.0")
        Grid.Rows(2).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dAs(0), "##0.0")
        Grid.Rows(3).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dIs(0), "##0.0")
        Grid.Rows(4).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dI2(0), "##0.0")
    End Sub
    ''' <summary>
    ''' Writes back into row p rather than Pil_Ret, so the copy buttons can store the same grid into
    ''' any target row. Val turns a blank or non-numeric cell into 0.
    ''' </summary>
    Private Sub Get_Grid_KuiSgnKKS_Data(ByVal Grid As GARDENIA_GRID, ByVal p As Integer)
        'データ格納
        Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dD = Val(Grid.Rows(0).Cells(0).Value)
        Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dt = Val(Grid.Rows(1).Cells(0).Value)
        Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dAs(0) = Val(Grid.Rows(2).Cells(0).Value)
        Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dIs(0) = Val(Grid.Rows(3).Cells(0).Value)
        Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dI2(0) = Val(Grid.Rows(4).Cells(0).Value)
    End Sub
    ''' <summary>
    ''' Shows one grid row per KKS segment: grid row i displays element i + 1, because element 0
    ''' holds the whole-section values. The grid needs at least m_in rows; if m_in is 0, nothing is
    ''' written.
    ''' </summary>
    Private Sub Set_Grid_TgtKKS_Data(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer

        For i = 0 To Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_in - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            ' Elevations use three decimals; the section values below use one.
            Grid.Rows(i).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dHyoko(i + 1), "##0.000")

            ' Material code mapping: 0 always shows SKK400. When KUI_S_FLG is 0, any other code
            ' shows SKK490. Otherwise 1 shows SKK490 and every other code shows HT570PC. Example:
            ' code 2 shows SKK490 when the flag is 0, and HT570PC when it is not.
            If KUI_S_FLG = 0 Then
                If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.Kui_s(i + 1) = 0 Then
                    Grid.Rows(i).Cells(1).Value = "SKK400"
                Else
                    Grid.Rows(i).Cells(1).Value = "SKK490"
                End If
            Else
                If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.Kui_s(i + 1) = 0 Then
                    Grid.Rows(i).Cells(1).Value = "SKK400"
                ElseIf Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.Kui_s(i + 1) = 1 Then
                    Grid.Rows(i).Cells(1).Value = "SKK490"
                Else
                    Grid.Rows(i).Cells(1).Value = "HT570PC"

                End If
            End If
            Grid.Rows(i).Cells(2).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dAs(i + 1), "##0.0")
            Grid.Rows(i).Cells(3).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dIs(i + 1), "##0.0")
            Grid.Rows(i).Cells(4).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dI2(i + 1), "##0.0")
            Grid.Rows(i).Cells(5).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dTgn(i + 1), "##0.0")
        Next i

    End Sub
End Class
