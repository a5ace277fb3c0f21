Option Strict Off
Option Explicit On

Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

#Region "グリッドの設定"
    ''' <summary>
    ''' 継手の設定グリッド（継手位置詳細設定）
    ''' 列 0:継手位置 1:杭径 2:杭径(カタログ) 3:杭厚さ 4:杭厚さ(カタログ) 5:杭種 6:継手位置低減率
    ''' 1/3 は直接入力、2/4 はカタログ値（Chk_gm_Ktlog_Click で切替）
    ''' </summary>
    Private Sub Set_Grid_Tgt(ByVal Grid As GARDENIA_GRID)
        ' i walks grid columns and rows, k walks the catalogue entries; Kei collects the diameter
        ' list for column 2.
        Dim i As Integer, k As Integer
        Dim Kei As String = ""

        'カタログ（鋼管杭規格）のリスト
        Cmb_Data_Kei = New BindingSource
        ' Item k of Cmb_Data_Kei and Cmb_Data_Ats(k) must describe the same catalogue entry,
        ' because Chk_gm_Ktlog_Click picks a row's thickness list by the index of its diameter.
        Set_Cmb_Kuikei(Cmb_Data_Kei)
        ' One thickness list per catalogue entry 0 to Kt_Num, so the array has Kt_Num + 1
        ' elements.
        ReDim Cmb_Data_Ats(Blgdata.Kt_Num)
        For k = 0 To Blgdata.Kt_Num
            Cmb_Data_Ats(k) = New BindingSource
            Set_Cmb_Atsusa(Cmb_Data_Ats(k), Blgdata.Kt_Kui(k).Kuikei)
            ' The separator goes before every item but the first, so three diameters give "a|b|c",
            ' the same form as the 杭種 lists below.
            If k > 0 Then Kei = Kei & "|"
            Kei = Kei & Cmb_Data_Kei.Item(k)
        Next k

        Grid.GARDENIA_LineMenuFlag = True
        Grid.Set_GridofRowCount_TxtAll(7)
        Grid.Set_GridofCol_ComboBox(2, Kei)
        ' KUI_S_FLG 0 leaves HT570PC out of the 杭種 choices; any other value adds it.
        If KUI_S_FLG = 0 Then
            Grid.Set_GridofCol_ComboBox(5, "SKK400|SKK490")
        Else
            Grid.Set_GridofCol_ComboBox(5, "SKK400|SKK490|HT570PC")
        End If
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 40
        Grid.Columns(0).HeaderText = "継手位置(m)"
        Grid.Columns(1).HeaderText = "杭径(mm)"
        Grid.Columns(2).HeaderText = "杭径(mm)"
        Grid.Columns(3).HeaderText = "杭厚さ(mm)"
        Grid.Columns(4).HeaderText = "杭厚さ(mm)"
        Grid.Columns(5).HeaderText = "杭種"
        Grid.Columns(6).HeaderText = "低減率(%)"
        Grid.Columns(0).Width = 85
        For i = 1 To 4
            Grid.Columns(i).Width = 80
        Next i
        Grid.Columns(5).Width = 80
        Grid.Columns(6).Width = 80
        Grid.RowCount = 10
        Grid.Set_KetaMoji(0, "##0.000", True)
        Grid.Set_KetaMoji(1, "###0.0", True)
        Grid.Set_KetaMoji(3, "###0.0", True)
        Grid.Set_KetaMoji(6, "##0.0", True)
        '杭厚さ（カタログ）は杭径が決まってから行ごとにリストを持つ
        For i = 0 To Grid.RowCount - 1
            ' Until a diameter is known, every row gets the first entry's thickness list,
            ' disabled; Chk_gm_Ktlog_Click gives each row the list for its own diameter.
            If Cmb_Data_Ats.Length > 0 Then Grid.Set_GridofCell_DisabledComboBox(4, i, Cmb_Data_Ats(0))
        Next i
        '初期表示は直接入力
        Grid.Columns(2).Visible = False
        Grid.Columns(4).Visible = False
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_EnterFlg = True
    End Sub

    ''' <summary>
    ''' 杭寸法諸元(直接入力)の継手グリッド
    ''' 列 0:継手位置 1:杭種 2:A 3:I 4:I' 5:継手位置低減率
    ''' </summary>
    Private Sub Set_Grid_TgtKKS(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Grid.GARDENIA_LineMenuFlag = True
        ' Six text columns here; only 杭種 (column 1) is a combo, and all six get the same width
        ' below.
        Grid.Set_GridofRowCount_TxtAll(6)
        If KUI_S_FLG = 0 Then
            Grid.Set_GridofCol_ComboBox(1, "SKK400|SKK490")
        Else
            Grid.Set_GridofCol_ComboBox(1, "SKK400|SKK490|HT570PC")
        End If
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 40
        Grid.Columns(0).HeaderText = "継手位置(m)"
        Grid.Columns(1).HeaderText = "杭種"
        Grid.Columns(2).HeaderText = "A(cm2)"
        Grid.Columns(3).HeaderText = "I (cm4)"
        Grid.Columns(4).HeaderText = "I'(cm4)"
        Grid.Columns(5).HeaderText = "低減率(%)"
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 70
        Next i
        Grid.RowCount = 10
        Grid.Set_KetaMoji(0, "##0.000", True)
        Grid.Set_KetaMoji(2, "##0.0", True)
        Grid.Set_KetaMoji(3, "##0.0", True)
        Grid.Set_KetaMoji(4, "##0.0", True)
        Grid.Set_KetaMoji(5, "##0.0", True)
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_EnterFlg = True
    End Sub

    ''' <summary>
    ''' 充填材グリッド　列 0:充填標高 1:充填有無
    ''' </summary>
    Private Sub Set_Grid_Juten(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Grid.GARDENIA_LineMenuFlag = True
        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.Set_GridofCol_ComboBox(1, "充填有|充填無")
        Set_Grid_Common(Grid)
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 35
        Grid.Columns(0).HeaderText = "標高(m)"
        Grid.Columns(1).HeaderText = "充填"
        Grid.Columns(0).Width = 75
        Grid.Columns(1).Width = 75
        Grid.RowCount = 20
        Grid.Set_KetaMoji(0, "##0.000", True)
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_EnterFlg = True
    End Sub

    ''' <summary>
    ''' コンクリート被覆の鉄筋グリッド（2行×2列）　行 0:段数 1:本数　列 0:上部 1:下部
    ''' </summary>
    Private Sub Set_Grid_Hkyo_C(ByVal Grid As GARDENIA_GRID)
        ' Two row names give two rows; the grid height follows from them in Set_Grid_Hkyo.
        Set_Grid_Hkyo(Grid, {"段数      (段)", "本数   (本/段)"})
    End Sub

    ''' <summary>
    ''' 鉄板被覆のスリットグリッド（3行×2列）　行 0:スリット数 1:スリット長 2:スリット幅　列 0:上部 1:下部
    ''' </summary>
    Private Sub Set_Grid_Hkyo_S(ByVal Grid As GARDENIA_GRID)
        Set_Grid_Hkyo(Grid, {"スリット数  (個)", "スリット長  (mm)", "スリット幅  (mm)"})
    End Sub

    ''' <summary>
    ''' 補強のグリッド（RowNames の行×2列、整数）　列 0:上部 1:下部
    ''' </summary>
    Private Sub Set_Grid_Hkyo(ByVal Grid As GARDENIA_GRID, ByVal RowNames() As String)
        Dim i As Integer
        ' Two columns, 上部 and 下部, each formatted "##0" as whole numbers.
        Grid.Set_GridofRowCount_TxtAll(2)
        Set_Grid_Common(Grid)
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.ColumnHeadersHeight = 20
        Grid.RowHeadersWidth = 112
        Grid.Columns(0).HeaderText = "上部"
        Grid.Columns(1).HeaderText = "下部"
        Grid.RowCount = RowNames.Length
        ' The height is the header plus every row, so the grid shows all rows without scrolling:
        ' two rows give 20 + 16 × 2 = 52, three give 68.
        Dim h As Integer = Grid.ColumnHeadersHeight
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).HeaderCell.Value = RowNames(i)
            Grid.Rows(i).Height = 16
            h += Grid.Rows(i).Height
        Next i
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 60
            Grid.Set_KetaMoji(i, "##0", True)
        Next i
        ' Row headers plus both columns: 112 + 60 × 2 = 232.
        Grid.Width = Grid.RowHeadersWidth + Grid.Columns(0).Width * 2
        Grid.Height = h
        Grid.GARDENIA_EnterFlg = True
    End Sub
#End Region

    ''' <summary>
    ''' カタログ値を用いる（Chk_gm00）の切替
    ''' True：杭径・杭厚さをカタログから選ぶ（Cmb_Kz、GridofTgt 列2/4）
    ''' False：直接入力（Txt_Kz、GridofTgt 列1/3）
    ''' </summary>
    Private Sub Chk_gm_Ktlog_Click(ByVal B As Boolean)
        Dim i As Integer, j As Integer, k As Integer

        ' The catalogue combo is filled only the first time catalogue input is chosen.
        If B And Cmb_Kz(0).Items.Count = 0 Then
            Set_Cmb_Kuikei(Cmb_Kz(0))
        End If
        For i = 0 To 2
            Txt_Kz(i).Visible = Not B
            Txt_Kz(i).Enabled = Not B
            Cmb_Kz(i).Visible = B
            Cmb_Kz(i).Enabled = B
        Next i

        With GridofTgt
            ' Before Set_Grid_Tgt has built the seven columns, only the text boxes and combos are
            ' swapped.
            If .Columns.Count < 7 Then Exit Sub
            ' The grid is already in the requested mode; copying again would overwrite the values
            ' shown.
            If .Columns(2).Visible = B Then Exit Sub
            ' Commits the cell being edited so its value is carried to the other column.
            .EndEdit()
            '表示している値を切替先の列へ移す
            For i = 0 To .RowCount - 1
                If B Then
                    If CStr(.Rows(i).Cells(1).Value) <> "" Then
                        ' Finds the catalogue diameter equal by Val to the typed one, so "500.0"
                        ' matches "500"; j stops at the match or at Count.
                        For j = 0 To Cmb_Data_Kei.Count - 1
                            If Val(.Rows(i).Cells(1).Value) = Val(Cmb_Data_Kei.Item(j)) Then Exit For
                        Next j
                        ' A diameter not in the catalogue falls back to the first entry, e.g. a
                        ' typed 505 shows the first catalogue diameter.
                        If j >= Cmb_Data_Kei.Count Then j = 0
                        If Cmb_Data_Kei.Count > 0 Then
                            .Rows(i).Cells(2).Value = Cmb_Data_Kei.Item(j)
                            ' The row's thickness combo now lists the thicknesses of diameter j,
                            ' the list the search below runs over.
                            .Set_GridofCell_DisabledComboBox(4, i, Cmb_Data_Ats(j))
                            For k = 0 To Cmb_Data_Ats(j).Count - 1
                                If Val(.Rows(i).Cells(3).Value) = Val(Cmb_Data_Ats(j).Item(k)) Then Exit For
                            Next k
                            ' Same fallback for thickness: no matching thickness selects the first
                            ' one in the list.
                            If k >= Cmb_Data_Ats(j).Count Then k = 0
                            If Cmb_Data_Ats(j).Count > 0 Then .Rows(i).Cells(4).Value = Cmb_Data_Ats(j).Item(k)
                        End If
                    End If
                Else
                    ' Only non-empty catalogue values are copied back, so a row with no catalogue
                    ' choice keeps what was typed.
                    If CStr(.Rows(i).Cells(2).Value) <> "" Then .Rows(i).Cells(1).Value = .Rows(i).Cells(2).Value
                    If CStr(.Rows(i).Cells(4).Value) <> "" Then .Rows(i).Cells(3).Value = .Rows(i).Cells(4).Value
                End If
            Next i
            ' The columns are swapped last, so the visibility of column 2 records the new mode for
            ' the check above.
            .Columns(1).Visible = Not B
            .Columns(3).Visible = Not B
            .Columns(2).Visible = B
            .Columns(4).Visible = B
        End With
    End Sub

End Class
