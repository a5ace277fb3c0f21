Option Strict Off
Option Explicit On

''' <summary>
''' コントロール共通処理（鉄筋径の名称表など）
''' </summary>
Module Ctrl_Tool

    ''' <summary>
    ''' 鉄筋径の名称表（Hky.Tekkn がそのまま添字）。Set_tkmj で設定する。
    ''' </summary>
    Private TK_Mj() As String

    ''' <summary>
    ''' 鉄筋径の名称表を設定する（起動時に一度）
    ''' </summary>
    Public Sub Set_tkmj()
        ' The order and count (12 names) must match TK_Dia and TK_Area in Cal_Hky, because
        ' Hky.Tekkn indexes all three.
        TK_Mj = New String() {"D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41", "D51"}
    End Sub

    ''' <summary>
    ''' 鉄筋径の番号から名称を返す。範囲外は空文字。
    ''' </summary>
    Public Function tkmj(ByVal Tekkn As Integer) As String
        ' The table is filled on demand, so calls made before Set_tkmj still work.
        If TK_Mj Is Nothing Then Set_tkmj()
        ' Out-of-range numbers, including negative ones, give an empty name.
        If Tekkn < 0 Or Tekkn > TK_Mj.Length - 1 Then Return ""
        Return TK_Mj(Tekkn)
    End Function

    ''' <summary>
    ''' 鉄筋径のコンボボックスに名称表を並べる。sw が 0 以外なら先頭を選択する。
    ''' 並び順は Hky.Tekkn（SelectedIndex で保存）と同じ。
    ''' </summary>
    Public Sub Set_Cmb_TKK(ByVal Cmb As ComboBox, ByVal sw As Integer)
        Dim i As Integer
        If TK_Mj Is Nothing Then Set_tkmj()
        ' Clearing the items also clears the selection, so with sw = 0 nothing is selected until
        ' the caller sets SelectedIndex.
        Cmb.Items.Clear()
        For i = 0 To TK_Mj.Length - 1
            Cmb.Items.Add(TK_Mj(i))
        Next i
        If sw <> 0 Then Cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' 起動時の径関係の設定。
    ''' 鉄筋径の名称表が未設定なら設定する（杭径・厚さのカタログ一覧は frmKuiSun の Set_Grid_Tgt が
    ''' Blgdata.Kt_Kui から作る）。
    ''' </summary>
    Public Sub Set_Kei()
        If TK_Mj Is Nothing Then Set_tkmj()
    End Sub

    ''' <summary>
    ''' グリッド共通の外観（行列のサイズ変更・追加削除をさせない、枠線なし、見出しは中央）
    ''' </summary>
    Public Sub Set_Grid_Common(ByVal Grid As GARDENIA_GRID)
        ' Only appearance and user-editing permissions are set here; columns and data are left to
        ' the caller.
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub

End Module
