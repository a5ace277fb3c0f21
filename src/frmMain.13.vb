' Lays out, fills and reads back the form's grids of per-pile values, case names and the three BK
' names, and runs the toolbar that switches between input tabs. Grid methods move values between
' cells and the shared Include and Include_Pile data; each pile grid column j holds pile row j+1,
' for KuiCount(1) rows. Pile values come from the record picked by KuHNum(4) for the Seko grid and
' KuHNum(5) for the Tob grid. Get_ methods call EndEdit first and copy back their fixed row and
' column ranges whether or not those rows or columns are visible. A toolbar CheckedChanged event
' runs the basic-value check, then Set_Tool_Bt_Click, which hides all tabs, unchecks the other
' buttons and loads the chosen tab through SetTabData. ToolBL marks the active button.
Imports GARDENIALicense2
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by Set_Cmb_Msk_Data with one entry per pile row, in the direction chosen by
    ''' Opt_gm0601.
    ''' </summary>
    Friend WithEvents Cmb_gm0600 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' When checked, Set_Cmb_Msk_Data lists Kui_P(1) rows and returns 1; otherwise it lists
    ''' Kui_P(0) rows and returns 0.
    ''' </summary>
    Friend WithEvents Opt_gm0601 As System.Windows.Forms.RadioButton

#Region "フォーム変数定義"
    'Tab_gm  タブコントロール変数配列

    'ToolBt  ツールバーボタン配列
    'ToolSt  ツールバータイトル配列
    'ToolBL、ボタン条件ヴェール
    Public ToolBL() As Boolean

    '杭情報基本データ入力

    'ボルト配置入力
    'Txt_gm05 = 罫書きに全部盛り

    '仮想鉄筋配置データ入力とその関連
    'Txt_gm06() = 罫書きに全部盛り
    '仮想鉄筋配置データを隠している場合には演算はxだけどゆうと法線直角方向として仮想鉄筋を配置する
    Public Chk_gm70() As CheckBox
    ''' <summary>
    ''' Paired by offset with Chk_gm70: Set_Txt_Gb_Enabled lets Chk_gm70(i) enable Txt_gm70(i + 3).
    ''' Txt_gm70 therefore needs at least 7 elements and Chk_gm70 at least 4.
    ''' </summary>
    Public Txt_gm70() As TextBox

    '状況表示用のマウス利用スイッチ
    Public Disp_mode As Integer
#End Region

#Region "グリッドデータ操作・・フレーム変形とかで領域が大きく変わる場合 は にこいち じ"
    ''' <summary>
    ''' 基礎部デーブルのヘッダー部の処理
    ''' </summary>
    ''' <param name="Grid">設定するグリッドコントロール</param>
    ''' <param name="Index">呼び出ししてる場所のインデックス</param>
    ''' <remarks></remarks>
    Private Sub Set_Grid_KuiSeko(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer, ByVal p As Integer, ByVal sw As Boolean)
        ' Suu is the number of data rows whose height is reserved. Index or p values not matched
        ' below leave it at 0, so the height adds only the 18 pixel bar.
        Dim i As Integer, Suu As Integer '一時的な変数整数型
        Dim w As Single '一時的な変数実数型
        Dim tmp As Single '一時的な変数実数型２

        Grid.BorderStyle = Windows.Forms.BorderStyle.None

        ' Width and height start from the header sizes, and the data area is added after the loops
        ' below fix column width and row height.
        w = Grid.RowHeadersWidth
        tmp = Grid.ColumnHeadersHeight
        ' Shown by default and hidden only for the two pile types that exit early below.
        Panel22.Visible = True
        Select Case Index
            Case 0, 3 'シートの幅をセット　横幅を計算 Index=3はCASE0　スリーブ
                Suu = 3
            Case 1 '杭タイプ
                Select Case p
                    Case 0 '杭タイプ有孔
                        Suu = 2
                    Case 1, 2, 5
                        Suu = 1
                    ' These pile types have no rows here. The panel is hidden and the method
                    ' returns before any size or visibility is changed, so the grid keeps its
                    ' earlier layout.
                    Case 3, 4
                        Panel22.Visible = False
                        Exit Sub
                End Select

            Case 2 '鉄筋カゴ
                Suu = 2
        End Select
        ' Every column is set to 60 and every row to 16 and hidden, so only the rows picked in the
        ' second Select end up visible.
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 60
        Next
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
            Grid.Rows(i).Visible = False
        Next
        ' The width always allows for 8 columns whatever the column count. With 60 pixel columns
        ' this adds 480 to the row header width.
        w = w + (Grid.Columns(0).Width * 8)
        ' Example: Suu = 3 gives header height + 16 * 3 + 18, which is header height + 66.
        tmp = tmp + (Grid.Rows(0).Height * Suu + 18) '水平方向フレームバーの幅18
        Grid.TopLeftHeaderCell.Value = "法線直角方向" & VB.ChrW(12288)
        Select Case Index '表示する行
            Case 0, 3 'コンクリート
                ' Rows 0 and 1 follow sw, but Suu stays 3 for Index 0 and 3, so the height keeps
                ' room for them even when sw is False.
                Grid.Rows(0).Visible = sw
                Grid.Rows(1).Visible = sw
                Grid.Rows(2).Visible = True
            ' Each pile type shows only its own rows: 3 and 4, 5, 6 or 7. The first Select already
            ' returned for p = 3 and 4.
            Case 1
                Select Case p
                    Case 0 '杭タイプ有孔
                        Grid.Rows(3).Visible = True
                        Grid.Rows(4).Visible = True
                    Case 1 '円筒
                        Grid.Rows(5).Visible = True
                    Case 2 'PHC
                        Grid.Rows(6).Visible = True
                    Case 5 '鋼管
                        Grid.Rows(7).Visible = True
                End Select
            Case 2 '鉄筋カゴ
                Grid.Rows(8).Visible = True
                Grid.Rows(9).Visible = True
        End Select

        Grid.Width = w
        Grid.Height = tmp

        Grid.RowHeadersDefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    End Sub

    ''' <summary>
    ''' 確定された基本杭本数でデータ配置
    ''' </summary>
    ''' <param name="Grid">グリッドコントロール</param>
    ''' <remarks></remarks>
    Public Sub Set_Grid_KuiSeko_Data(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer, j As Integer
        ' KRow is 1-based and grid columns are 0-based, so pile row i goes to column i - 1. Rows 0
        ' to 9 map in order to Seko.p(0..2), q(0..4) and r(0..1).
        For i = 1 To Include.Blgdata.Kihon.KuiCount(1)
            j = i - 1
            Grid.Columns.Item(j).Visible = True
            ' Each row has its own number format, so the decimals shown differ by row.
            ' Get_Grid_KuiSeko_Data reads the text back with Val, so the rounding done here is
            ' stored if the grid is read without edits.
            Grid.Rows.Item(0).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.p(0), "#0.0")
            Grid.Rows.Item(1).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.p(1), "#0.0")
            Grid.Rows.Item(2).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.p(2), "0.00")
            Grid.Rows.Item(3).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.q(0), "#0.00")
            Grid.Rows.Item(4).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.q(1), "##0.0")
            Grid.Rows.Item(5).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.q(2), "##0.0")
            Grid.Rows.Item(6).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.q(3), "##0.0")
            Grid.Rows.Item(7).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.q(4), "#0.00")
            Grid.Rows.Item(8).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.r(0), "#0.00")
            Grid.Rows.Item(9).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.r(1), "##0.0")
        Next i

        ' The loop starts at KuiCount(1), the first unused column. Example: KuiCount(1) = 4 shows
        ' columns 0 to 3 and hides 4 up to ColumnCount - 1.
        For i = Include.Blgdata.Kihon.KuiCount(1) To Grid.ColumnCount - 1
            Grid.Columns.Item(i).Visible = False
        Next i
    End Sub

    ''' <summary>
    ''' 確定された基本杭本数でデータ配置
    ''' </summary>
    ''' <param name="Grid">グリッドコントロール</param>
    ''' <remarks></remarks>
    Public Sub Get_Grid_KuiSeko_Data(ByVal Grid As GARDENIA_GRID)

        ' EndEdit commits a cell still being edited, so its typed text is in Value before the loop
        ' reads it.
        Grid.EndEdit()

        Dim i As Integer, j As Integer
        ' The same row-to-field mapping as Set_Grid_KuiSeko_Data. All ten rows are written back,
        ' even rows Set_Grid_KuiSeko hid for the current type.
        For i = 1 To Include.Blgdata.Kihon.KuiCount(1)
            j = i - 1

            ' Val takes the leading number of the cell text, so text that does not start with a
            ' number stores 0.
            Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.p(0) = Val(Grid.Rows.Item(0).Cells(j).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.p(1) = Val(Grid.Rows.Item(1).Cells(j).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.p(2) = Val(Grid.Rows.Item(2).Cells(j).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.q(0) = Val(Grid.Rows.Item(3).Cells(j).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.q(1) = Val(Grid.Rows.Item(4).Cells(j).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.q(2) = Val(Grid.Rows.Item(5).Cells(j).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.q(3) = Val(Grid.Rows.Item(6).Cells(j).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.q(4) = Val(Grid.Rows.Item(7).Cells(j).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.r(0) = Val(Grid.Rows.Item(8).Cells(j).Value)
            Include_Pile.Pile(Include_Pile.KuHNum(4)).KRow(i).Seko.r(1) = Val(Grid.Rows.Item(9).Cells(j).Value)
        Next i
    End Sub

    ''' <summary>
    ''' 確定された基本杭本数でデータ配置
    ''' </summary>
    ''' <param name="Grid">グリッドコントロール</param>
    ''' <remarks></remarks>
    Public Sub Set_Grid_KuiTob_Data(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer, j As Integer, k As Integer
        ' S_Sekkei picks the rows shown: 0 and 1 show the Entan rows 8 to 11 by sw_Cal, and 1 also
        ' shows rows 3 and 4. Any other value shows rows 3 to 7 and 12 to 14 and hides 8 to 11.
        ' Rows 0 to 2 are never changed here.
        If Include.Blgdata.Kihon.S_Sekkei = 0 Then
            Grid.Rows(3).Visible = False
            Grid.Rows(4).Visible = False
            Grid.Rows(5).Visible = False
            Grid.Rows(6).Visible = False
            Grid.Rows(7).Visible = False
            ' Rows 8 and 9 (Entan(0, x)) are shown if sw_Cal(0) or sw_Cal(2) is nonzero. Rows 10
            ' and 11 (Entan(1, x)) follow sw_Cal(1) or sw_Cal(3).
            If Include.Blgdata.Kihon.sw_Cal(0) <> 0 Or Include.Blgdata.Kihon.sw_Cal(2) <> 0 Then
                Grid.Rows(8).Visible = True
                Grid.Rows(9).Visible = True
            Else
                Grid.Rows(8).Visible = False
                Grid.Rows(9).Visible = False
            End If
            If Include.Blgdata.Kihon.sw_Cal(1) <> 0 Or Include.Blgdata.Kihon.sw_Cal(3) <> 0 Then
                Grid.Rows(10).Visible = True
                Grid.Rows(11).Visible = True
            Else
                Grid.Rows(10).Visible = False
                Grid.Rows(11).Visible = False
            End If
            Grid.Rows(12).Visible = False
            Grid.Rows(13).Visible = False
            Grid.Rows(14).Visible = False
        ElseIf Include.Blgdata.Kihon.S_Sekkei = 1 Then
            Grid.Rows(3).Visible = True
            Grid.Rows(4).Visible = True
            Grid.Rows(5).Visible = False
            Grid.Rows(6).Visible = False
            Grid.Rows(7).Visible = False
            If Include.Blgdata.Kihon.sw_Cal(0) <> 0 Or Include.Blgdata.Kihon.sw_Cal(2) <> 0 Then
                Grid.Rows(8).Visible = True
                Grid.Rows(9).Visible = True
            Else
                Grid.Rows(8).Visible = False
                Grid.Rows(9).Visible = False
            End If
            If Include.Blgdata.Kihon.sw_Cal(1) <> 0 Or Include.Blgdata.Kihon.sw_Cal(3) <> 0 Then
                Grid.Rows(10).Visible = True
                Grid.Rows(11).Visible = True
            Else
                Grid.Rows(10).Visible = False
                Grid.Rows(11).Visible = False
            End If
            Grid.Rows(12).Visible = False
            Grid.Rows(13).Visible = False
            Grid.Rows(14).Visible = False
        Else
            Grid.Rows(3).Visible = True
            Grid.Rows(4).Visible = True
            Grid.Rows(5).Visible = True
            Grid.Rows(6).Visible = True
            Grid.Rows(7).Visible = True
            Grid.Rows(8).Visible = False
            Grid.Rows(9).Visible = False
            Grid.Rows(10).Visible = False
            Grid.Rows(11).Visible = False
            Grid.Rows(12).Visible = True
            Grid.Rows(13).Visible = True
            Grid.Rows(14).Visible = True
        End If

        Dim tmp As Single
        'シートの高さをセット　高さを計算
        tmp = Grid.ColumnHeadersHeight
        ' The height sums only visible rows, so it must run after the visibility is set above.
        ' Example: S_Sekkei = 0, only sw_Cal(0) nonzero, and rows 0 to 2 visible gives five rows:
        ' header + their heights + 18.
        For i = 0 To Grid.RowCount - 1
            If Grid.Rows(i).Visible = True Then
                tmp = tmp + Grid.Rows(i).Height
            End If
        Next
        Grid.Height = tmp + 18

        ' Same column mapping as the Seko grid (pile row i in column i - 1), but from the record
        ' at KuHNum(5). Hidden rows are still filled.
        For i = 1 To Include.Blgdata.Kihon.KuiCount(1)
            j = i - 1
            Grid.Columns.Item(j).Visible = True
            Grid.Rows.Item(0).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.Ume_Len, "##0.000")
            Grid.Rows.Item(1).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.OshiAtsu, "##0.000")
            Grid.Rows.Item(2).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.HikiAtsu, "##0.000")
            Grid.Rows.Item(3).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.TekkinOshi, "##0.000000")
            Grid.Rows.Item(4).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.TekkinHiki, "##0.000000")
            Grid.Rows.Item(5).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.Tekkin_h, "##0.000000")
            Grid.Rows.Item(6).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.Takasa_y, "##0.000")
            Grid.Rows.Item(7).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.A_sendan, "##0.000")
            Grid.Rows.Item(8).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.Entan(0, 0), "##0.000")
            Grid.Rows.Item(9).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.Entan(0, 1), "##0.000")
            Grid.Rows.Item(10).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.Entan(1, 0), "##0.000")
            Grid.Rows.Item(11).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.Entan(1, 1), "##0.000")
            Grid.Rows.Item(12).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.Rib_N, "##0")
            Grid.Rows.Item(13).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.Rib_L, "##0.0")
            Grid.Rows.Item(14).Cells(j).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i).Tob.Rib_B, "##0.0")
            k = 0
        Next i

        ' Columns from KuiCount(1) onward hold no pile and are hidden.
        For i = Include.Blgdata.Kihon.KuiCount(1) To Grid.ColumnCount - 1
            Grid.Columns.Item(i).Visible = False
        Next i


        ' Every cell is made read-only, so this grid only shows values and no edits come back
        ' through it.
        For k = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows.Item(k).Cells(j).ReadOnly = True
            Next j
        Next
    End Sub

    Public Sub Set_Grid_KuiTob_Enabled(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer, j As Integer

        ' All cells are reset to white first, so grey left from an earlier call with other
        ' checkbox states does not remain.
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows.Item(i).Cells(j).Style.BackColor = Color.White
            Next j
        Next

        ' Grey marks the rows that the unchecked options do not use. Any S_Sekkei other than 0, 1
        ' or 2 leaves every cell white.
        For j = 0 To Grid.Columns.Count - 1
            If Include.Blgdata.Kihon.S_Sekkei = 0 Then
                If Chk_gm0701.Checked = False Then
                    Grid.Rows.Item(1).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(2).Cells(j).Style.BackColor = Color.Gray
                End If
                ' For S_Sekkei 0 and 1, row 0 turns grey only when 0702, 0703 and 0704 are all
                ' unchecked. For S_Sekkei 2, 0704 is not part of this test.
                If Chk_gm0702.Checked = False And Chk_gm0703.Checked = False And Chk_gm0704.Checked = False Then
                    Grid.Rows.Item(0).Cells(j).Style.BackColor = Color.Gray
                End If
                If Chk_gm0704.Checked = False Then
                    Grid.Rows.Item(8).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(9).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(10).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(11).Cells(j).Style.BackColor = Color.Gray
                End If
            ElseIf Include.Blgdata.Kihon.S_Sekkei = 1 Then
                If Chk_gm0701.Checked = False Then
                    Grid.Rows.Item(1).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(2).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(3).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(4).Cells(j).Style.BackColor = Color.Gray
                End If
                If Chk_gm0702.Checked = False And Chk_gm0703.Checked = False And Chk_gm0704.Checked = False Then
                    Grid.Rows.Item(0).Cells(j).Style.BackColor = Color.Gray
                End If
                If Chk_gm0704.Checked = False Then
                    Grid.Rows.Item(8).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(9).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(10).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(11).Cells(j).Style.BackColor = Color.Gray
                End If
            ElseIf Include.Blgdata.Kihon.S_Sekkei = 2 Then
                If Chk_gm0701.Checked = False Then
                    Grid.Rows.Item(1).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(2).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(3).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(4).Cells(j).Style.BackColor = Color.Gray
                End If
                If Chk_gm0702.Checked = False Then
                    Grid.Rows.Item(12).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(13).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(14).Cells(j).Style.BackColor = Color.Gray
                End If
                If Chk_gm0702.Checked = False And Chk_gm0703.Checked = False Then
                    Grid.Rows.Item(0).Cells(j).Style.BackColor = Color.Gray
                End If
                If Chk_gm0704.Checked = False Then
                    Grid.Rows.Item(5).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(6).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(7).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(8).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(9).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(10).Cells(j).Style.BackColor = Color.Gray
                    Grid.Rows.Item(11).Cells(j).Style.BackColor = Color.Gray
                End If
            End If
        Next
        ' Colouring does not change editability: every cell is read-only again, matching
        ' Set_Grid_KuiTob_Data.
        For i = 0 To Grid.Rows.Count - 1
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows.Item(i).Cells(j).ReadOnly = True
            Next j
        Next

    End Sub

#End Region

#Region "テキストボックスを一括セット・・・"

    Public Sub Set_Txt_Gb_Enabled()
        ' Chk_gm70(0..3) drives Txt_gm70(3..6), so the first three text boxes are never touched
        ' here.
        For i As Integer = 0 To 3

            Txt_gm70(i + 3).Enabled = Chk_gm70(i).Checked

        Next i
    End Sub

    ''' <summary>
    ''' Grid_Caseで名前を付けられない名称を設定します。
    ''' </summary>
    ''' <param name="Grid">設定するグリッドコントロール</param>
    ''' <remarks>グリッドCaseデータは現在は状態なしバージョンのデータを表示、入力can</remarks>
    Private Sub Set_Grid_CaseName_Data(ByVal Grid As GARDENIA_GRID)
        Dim j As Integer, i As Integer
        ' p maps grid column j to its sw_Cal index: column 0 uses sw_Cal(1), column 1 uses
        ' sw_Cal(3), column 2 uses sw_Cal(0) and column 3 uses sw_Cal(2).
        Dim p() As Integer = {1, 3, 0, 2} '4行Caseの表示順序
        ' Only the headers of rows 0, 1 and 3 change with S_Sekkei. Row 2 and rows 4 to 6 keep
        ' headers set elsewhere.
        If Include.Blgdata.Kihon.S_Sekkei = 2 Then
            Grid.Rows(0).HeaderCell.Value = "　　　　　　　　　　 永続状態"
            Grid.Rows(1).HeaderCell.Value = "　　　　　　　　レベル1地震動"
            Grid.Rows(3).HeaderCell.Value = "クレーン設置時(レベル1地震動)"
        Else
            Grid.Rows(0).HeaderCell.Value = "　　　　　　　　　　　　 常時"
            Grid.Rows(1).HeaderCell.Value = "　　　　　　　　　　　 地震時"
            Grid.Rows(3).HeaderCell.Value = "　　　 クレーン設置時(地震時)"
        End If

        ' Kj_Nm(j, i) is column j, row i: 4 cases by 7 rows. The values are copied as they are,
        ' with no conversion.
        For j = 0 To 3
            For i = 0 To 6
                Grid.Rows(i).Cells(j).Value = Include.Blgdata.Kj_Nm(j, i)
            Next i
        Next j

        ' A case column is hidden when its switch is 0. Its names are still loaded and are written
        ' back by Get_Grid_CaseName_Data.
        For j = 0 To 3
            If Include.Blgdata.Kihon.sw_Cal(p(j)) = 0 Then
                Grid.Columns(j).Visible = False
            Else
                Grid.Columns(j).Visible = True
            End If
        Next
        ' This clears the highlight of the current cell. When the grid has no current cell or row,
        ' the exception is caught and ignored.
        Try
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub
    Private Sub Get_Grid_CaseName_Data(ByVal Grid As GARDENIA_GRID)
        Dim j As Integer, i As Integer
        Grid.EndEdit()

        ' All 28 cells are copied back, hidden columns included, as raw cell values. Empty cells
        ' give Nothing.
        For j = 0 To 3
            For i = 0 To 6
                Include.Blgdata.Kj_Nm(j, i) = Grid.Rows(i).Cells(j).Value
            Next i
        Next j
    End Sub

    Private Sub Set_Grid_BKS_Name_Data(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        ' BK_Nm has three names, one per row in column 0.
        For i = 0 To 2
            Grid.Rows(i).Cells(0).Value = Include.Blgdata.BK_Nm(i)
        Next
        Try
            ' Moving the current cell to (0, 0) and then deselecting leaves the grid with no
            ' visible highlight. Failures are ignored.
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Get_Grid_BKS_Name_Data(ByVal Grid As GARDENIA_GRID)
        Grid.EndEdit()
        ' EndEdit above commits the cell being edited before the three names are read back.
        For i = 0 To 2
            Include.Blgdata.BK_Nm(i) = Grid.Rows(i).Cells(0).Value
        Next
    End Sub


#End Region

#Region "ツールバーのボタン関連スレッド"

    ''' <summary>
    ''' ボタン操作用 ・・
    ''' ツールストリップボタンの CheckedChangedイベント をここで集中実行
    ''' </summary>
    ''' <param name="Index">インデックス</param>
    ''' <remarks></remarks>
    Private Sub Set_Tool_Bt_Click(ByVal Index As Integer)
        Dim i As Integer
        ' The flag is cleared on every button event, whether or not the tab changes.
        Include.File_Moshiki_Flg = False
        ' This runs only when the button is checked and ToolBL says it is not yet active, so
        ' checking the active button again does nothing.
        If ToolBt(Index).Checked = True And ToolBt(Index).Checked = (ToolBL(Index) = False) Then
            ToolBL(Index) = True
            ' All tabs are disabled and hidden first. ToolBL(i) is cleared before each other
            ' button is unchecked, so at most one button and one tab stay active.
            For i = 0 To Tab_gm.Length - 1
                Tab_gm(i).Enabled = False
                Tab_gm(i).Visible = False
                If Index <> i Then
                    ToolBL(i) = False
                    ' Unchecking raises that button's CheckedChanged, and Tool_Bt_CheckedChanged
                    ' only acts on checked buttons.
                    ToolBt(i).Checked = False
                End If
            Next
            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True
            Tab_gm(Index).Focus()

            SetTabData(Index)

            ' These are set again after SetTabData, so the chosen tab ends up shown and enabled
            ' whatever that call changed.
            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True
            Include.SelPtnB = Index
        ElseIf ToolBt(Index).Checked = False And ToolBL(Index) = True Then
            ToolBt(Index).Checked = True
        End If
    End Sub
    Private Sub Tool_Bt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tool_Bt00.CheckedChanged, Tool_Bt05.CheckedChanged, Tool_Bt01.CheckedChanged, Tool_Bt02.CheckedChanged, Tool_Bt04.CheckedChanged, Tool_Bt06.CheckedChanged, Tool_Bt07.CheckedChanged, Tool_Bt08.CheckedChanged, Tool_Bt03.CheckedChanged
        '流れ　Set_Data_MainToTab⇒Set_Grid_Data_MainToTab＆Set_Txt_Data_MainToTab⇒Set_Tool_Bt_Click⇒SetTabData（Index）
        Dim Index As Integer
        With CType(sender, ToolStripButton)
            ' The index comes from the control name from its 8th character. Example: "Tool_Bt05"
            ' gives "05", so Val gives 5. The name must keep this pattern.
            Index = Val(Mid(sender.name, 8))
            ToolStripStatusLabel1.Text = ""
            ' Only a newly checked button does anything. Unchecked events fall through.
            If .Checked = True Then
                Disp_mode = -1
                Mouse_sw = -1
                ' And does not short-circuit, so Chk_Sanbashi_Tab_Data runs, and may show message
                ' boxes, on every check, including buttons 0 and 8.
                If Chk_Sanbashi_Tab_Data() <> 0 And Index <> 0 And Index <> 8 Then
                    ' The basic values are not all positive, so the requested button is disabled
                    ' and unchecked and button 0 is checked instead. That re-enters this handler
                    ' for index 0.
                    ToolBt(Index).Enabled = False
                    ToolSt(Index).Enabled = False
                    ToolBt(Index).Checked = False
                    ToolBt(0).Enabled = True
                    ToolSt(0).Enabled = True
                    ToolBt(0).Checked = True
                Else
                    Call ChkPirData() '2012/11/20

                    ' Draw_BK.Sel_TabC_Index and Tab_Sel_Index are updated only if the button is
                    ' still checked after Set_Tool_Bt_Click.
                    If ToolBt(Index).Checked = True OrElse ToolBL(Index) = True Then
                        Set_Tool_Bt_Click(Index)
                        If ToolBt(Index).Checked = True Then
                            Draw_BK.Sel_TabC_Index = Index
                            Include.Tab_Sel_Index(Index) = Tab_gm(Index).SelectedIndex
                        End If
                    End If
                End If
            End If
        End With

    End Sub

#End Region


    '３つばしの情報が確定しているかを判断し、check出来ない場合には無理やりにcheckを入れる
    Private Function Chk_Sanbashi_Tab_Data() As Integer


        Dim i As Integer
        Dim s_Num As Integer

        ' A negative value in any of the four boxes is replaced by "0" with a message. That box
        ' then counts as zero in the test below.
        If Val(Txt_gm00(1).Text) < 0 Then
            Txt_gm00(1).Text = "0"
            MsgBox("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意")
        End If
        If Val(Txt_gm00(2).Text) < 0 Then
            Txt_gm00(2).Text = "0"
            MsgBox("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意")
        End If
        If Val(Txt_Pil(0).Text) < 0 Then
            Txt_Pil(0).Text = "0"
            MsgBox("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意")
        End If
        If Val(Txt_Pil(1).Text) < 0 Then
            Txt_Pil(1).Text = "0"
            MsgBox("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意")
        End If
        ' Example: Txt_gm00(1) = "-5" was set to "0" above, so this branch runs, the buttons are
        ' disabled and the function returns 1.
        If Val(Txt_gm00(1).Text) = 0 Or Val(Txt_gm00(2).Text) = 0 _
        Or Val(Txt_Pil(0).Text) = 0 Or Val(Txt_Pil(1).Text) = 0 Then
            With Me
                ' Only buttons 1 to ToolBt.Length - 2 are switched, and button 3 is skipped.
                ' Buttons 0, 3 and the last one keep their state.
                For i = 1 To ToolBt.Length - 2
                    If i <> 3 Then
                        ToolBt(i).Enabled = False
                        ToolSt(i).Enabled = False
                    End If
                Next
                Gpb_gm0007.Enabled = False
            End With
            s_Num = 1
        ElseIf Val(Txt_gm00(1).Text) > 0 And Val(Txt_gm00(2).Text) > 0 _
    And Val(Txt_Pil(0).Text) > 0 And Val(Txt_Pil(1).Text) > 0 Then
            With Me
                ' The same buttons as above are enabled again. Chk_Knt_Joken_ToolBt_Gyk_Enabled
                ' then runs its own enable rules after this general enable.
                For i = 1 To ToolBt.Length - 2
                    If i <> 3 Then

                        ToolBt(i).Enabled = True
                        ToolSt(i).Enabled = True

                    End If
                Next
                Gpb_gm0007.Enabled = True
                Call Chk_Knt_Joken_ToolBt_Gyk_Enabled()
            End With
            s_Num = 0
        Else
            s_Num = 0
        End If
        ' 1 means at least one of the four values is zero, and the caller then redirects to tab 0.
        ' Otherwise the result is 0.
        Return s_Num
    End Function


    '領域指定のコンボボックスに選択データセット
    Private Function Set_Cmb_Msk_Data() As Integer
        Dim ii As Integer
        ' The list is rebuilt from scratch, so a change in pile row count or direction is picked
        ' up on each call.
        Cmb_gm0600.Items.Clear()
        If Opt_gm0601.Checked = True Then
            ' When Kui_P(1) or Kui_P(0) is 0, no items are added and setting SelectedIndex to 0
            ' below raises ArgumentOutOfRangeException.
            For ii = 1 To Include.Kui_P(1)
                Cmb_gm0600.Items.Add("法線直角方向　杭" & StrTool.ValToStr(ii, "#0", 8) & "  " & "列目")
            Next ii
            ii = 1
        Else
            For ii = 1 To Include.Kui_P(0)
                Cmb_gm0600.Items.Add("法線平行方向　杭" & StrTool.ValToStr(ii, "#0", 8) & "  " & "列目")
            Next ii
            ii = 0

        End If
        ' The first pile row is always selected after a rebuild, so the earlier selection is not
        ' kept.
        Cmb_gm0600.SelectedIndex = 0
        ' ii is set after the loop, so the result is 1 for the Opt_gm0601 direction and 0 for the
        ' other, not a count.
        Return ii
    End Function


End Class
