Option Strict Off
Option Explicit On

''' <summary>
''' 検討結果一覧（計算結果の表示）
''' 方向タブ d（= 方向(行)番号 r　0:平行1 1:平行2 2:直角1 3:直角2）ごとに、結果一覧グリッド GridofRslt0d と
''' 5 つのページ（0 応力・支持力　1 杭頭部　2 根入れ長　3 負の周面摩擦　4 コンクリート被覆）を表示する。
''' 4 方向のコントロールは番号だけが違う（4 桁の名前は d・1000、3 桁のボタン・コンボは d・100 を足す）ので、
''' 名前 → コントロールの表 Ctl から引いて 1 つの処理で 4 方向を扱う。
''' ページ 0・1・4 は上のコンボと &lt;&lt; &lt; &gt; &gt;&gt; でケースを、下のカウンタ（n/N）とボタンで杭を選ぶ。
''' ページ 2・3 は上のコンボで杭を選ぶ（カウンタは非表示）。
''' 値は FILE_IO_RT.Read_Result(r) が読む RT(r)（杭頭の断面力・応力度・支持力・変位、根入れ長、杭補強の検討）から表示する。
''' </summary>
Partial Public Class frmRslt

    ' ページ番号
    Private Const PG_OUK As Integer = 0     ' 応力・支持力
    Private Const PG_KTB As Integer = 1     ' 杭頭部
    Private Const PG_NEI As Integer = 2     ' 根入れ長
    Private Const PG_FSM As Integer = 3     ' 負の周面摩擦
    Private Const PG_HKY As Integer = 4     ' コンクリート被覆

    Private Const NODATA As String = "－"

    ' 名前 → コントロール。最初の表示で一度だけ作る
    Private Ctl As Dictionary(Of String, Control)
    ' 杭頭部・コンクリート被覆の設計法ごとのパネルを置く位置（デザイナーの Pnl_kt?000 / Pnl_hk?000 の位置）
    Private KtPos(3) As Point
    Private HkPos(3) As Point

    ' 方向・ページごとの選択（ケースは RT(d) のケース添字 0..NCase-1、杭は骨組の杭添字 0..NPile-1、
    ' コンクリート被覆は補強杭の通し番号）
    Private SelCase(3, 4) As Integer
    Private SelItem(3, 4) As Integer
    ' コンボを処理で設定している間は SelectedIndexChanged を無視する
    Private CmbSet As Boolean

#Region "開く・閉じる"

    ''' <summary>
    ''' Runs every time the form becomes visible, so results are re-read from file on each showing.
    ''' The control table is built only on the first showing, which also captures the panel
    ''' positions before any panel is moved.
    ''' </summary>
    Private Sub frmRslt_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form also raises VisibleChanged, and nothing is redrawn then.
        If Not Me.Visible Then Exit Sub
        If Ctl Is Nothing Then Set_Ctl()
        Disp_Rslt()
    End Sub

    Private Sub Btn_OK_Click(sender As System.Object, e As System.EventArgs) Handles Btn_OK.Click
        Me.Close()
    End Sub

    Private Sub Bt_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' 計算した方向の結果を読み、4 方向とも表示し直す。結果のない方向は空にする。
    ''' </summary>
    Private Sub Disp_Rslt()
        ' Direction indices 0..3 are the same numbers used in the control names (d·1000 and d·100)
        ' and in RT(d), so a single value of d ties the file data to its tab.
        Dim d As Integer, k As Integer
        Dim first As Integer = -1

        For d = 0 To 3
            ' SWK is cleared first, so a direction that is not calculated counts as having no
            ' result even if an earlier showing read one.
            kek(d).SWK = 0
            If Blgdata.Kihon.sw_Cal(FILE_IO.Cal_R2K(d)) <> 0 Then
                kek(d).SWK = CInt(FILE_IO_RT.Read_Result(d))
            Else
                ' Directions that are not calculated get RT(d) = Nothing. The combo and button
                ' handlers test for this and ignore clicks on such tabs.
                FILE_IO_RT.RT(d) = Nothing
            End If
            ' Selections are reset before Disp_Dir, because each page reads SelCase/SelItem while
            ' it draws. Stale indices from a previous showing could exceed the new case or pile
            ' counts.
            For k = 0 To 4
                SelCase(d, k) = 0
                SelItem(d, k) = 0
            Next k
            If kek(d).SWK <> 0 Then
                Disp_Dir(d)
                If first < 0 Then first = d
            Else
                Clear_Dir(d)
            End If
        Next d

        ' Opens the first tab that has results. If no direction has results, the current tab is
        ' left as it is.
        If first >= 0 Then Tab_Rslt.SelectedIndex = first
    End Sub

#End Region

#Region "コントロールの表"

    ''' <summary>
    ''' 名前 → コントロールの表を作り、ボタン・コンボのイベントをつなぐ（最初の表示で一度）
    ''' </summary>
    Private Sub Set_Ctl()
        Dim d As Integer
        ' The table is filled in one recursive pass, and every later lookup goes through
        ' Ctl(name). A name missing from the form therefore fails at the lookup, not here.
        Ctl = New Dictionary(Of String, Control)
        Add_Ctl(Me)

        For Each nm As String In Ctl.Keys
            ' Only names of exactly "Btn_gm"/"Cmb_gm" plus three digits are wired, so other
            ' buttons and combos that start with the same prefix are not caught. The handlers
            ' later decode d and the page from those three digits.
            If nm.Length = 9 And nm.StartsWith("Btn_gm") Then
                AddHandler CType(Ctl(nm), Button).Click, AddressOf Btn_gm_Click
            ElseIf nm.Length = 9 And nm.StartsWith("Cmb_gm") Then
                AddHandler CType(Ctl(nm), ComboBox).SelectedIndexChanged, AddressOf Cmb_gm_SelectedIndexChanged
            End If
        Next

        For d = 0 To 3
            ' Panel 0's designer position is stored because Disp_Dir moves whichever design-method
            ' panel is chosen onto that spot. Capturing it here, before any move, keeps the anchor
            ' fixed.
            KtPos(d) = Pnl(d, "Pnl_kt", 0).Location
            HkPos(d) = Pnl(d, "Pnl_hk", 0).Location
            Cmb_hk(d).Enabled = False        '鉄筋径は表示のみ
            ' Column setup is done once per grid; Disp_Dir later fills only rows.
            Set_Grid_Rslt(Grid(d))
        Next d
    End Sub

    ' コントロール c の中のコントロールを名前で表に入れる（入れ子もすべて）
    Private Sub Add_Ctl(ByVal c As Control)
        ' Controls are walked depth-first, so labels nested in panels, tab pages and containers
        ' are all reachable. If two controls share a name, the one visited later replaces the
        ' earlier.
        For Each x As Control In c.Controls
            ' Unnamed controls are not entered in the table, but their children are still visited.
            If x.Name <> "" Then Ctl(x.Name) = x
            Add_Ctl(x)
        Next
    End Sub

    ' 4 桁の名前（Lbl_gm, Lbl_nm, Lbl_gk, Lbl_gH, Lbl_ky, Lbl_gmKnt, Pnl_gm, Pnl_kt, Pnl_hk, Lin_gm）は d・1000 + n
    Private Function Nm4(ByVal pre As String, ByVal d As Integer, ByVal n As Integer) As String
        ' The direction is the thousands digit, e.g. Nm4("Lbl_gm", 2, 35) gives "Lbl_gm2035". n
        ' must stay below 1000 or it spills into the next direction's names.
        Return pre & (d * 1000 + n).ToString("0000")
    End Function

    ' 3 桁の名前（Btn_gm, Cmb_gm, Pnl_ys）は d・100 + n
    Private Function Nm3(ByVal pre As String, ByVal d As Integer, ByVal n As Integer) As String
        ' For example, Nm3("Btn_gm", 3, 17) gives "Btn_gm317". The handlers reverse this with \
        ' 100 and Mod 100.
        Return pre & (d * 100 + n).ToString("000")
    End Function

    Private Function Lbl(ByVal d As Integer, ByVal pre As String, ByVal n As Integer) As Label
        Return CType(Ctl(Nm4(pre, d, n)), Label)
    End Function

    Private Function Pnl(ByVal d As Integer, ByVal pre As String, ByVal n As Integer) As Panel
        Return CType(Ctl(Nm4(pre, d, n)), Panel)
    End Function

    Private Function Cmb(ByVal d As Integer, ByVal k As Integer) As ComboBox
        Return CType(Ctl(Nm3("Cmb_gm", d, k)), ComboBox)
    End Function

    Private Function Cmb_hk(ByVal d As Integer) As ComboBox
        ' Unlike the page combos, the rebar combo has one per direction, so only d goes into the
        ' number ("Cmb_hk002" for d = 2).
        Return CType(Ctl("Cmb_hk" & d.ToString("000")), ComboBox)
    End Function

    Private Function Grid(ByVal d As Integer) As GARDENIA_GRID
        ' The grid uses a two-digit direction number, e.g. "GridofRslt01".
        Return CType(Ctl("GridofRslt" & d.ToString("00")), GARDENIA_GRID)
    End Function

    Private Function Tab_C(ByVal d As Integer) As TabControl
        Return CType(Ctl("Tab_C" & d.ToString("000")), TabControl)
    End Function

    ' ページ k の件数カウンタ
    Private Function Knt(ByVal d As Integer, ByVal k As Integer) As Label
        ' The counter label shows "selected/total" for the pile (or covered-pile) selection of
        ' page k.
        Return Lbl(d, "Lbl_gmKnt", k)
    End Function

    ' ページ k の見出し（選択中のケース・杭）
    Private Function Caption(ByVal d As Integer, ByVal k As Integer) As Label
        ' Caption label numbers indexed by page: page 0 uses Lbl_gm·000, page 1 uses ·020, page 2
        ' ·021, page 3 ·025 and page 4 ·032.
        Dim n() As Integer = {0, 20, 21, 25, 32}
        Return Lbl(d, "Lbl_gm", n(k))
    End Function

    ''' <summary>
    ''' 斜線（検討しない項目の打消し）の表示・非表示。斜線は照査 1 組ごとのパネルに ShapeContainer で入っているので、
    ''' その照査の値ラベル（pre & d・1000 + n）と同じパネルの ShapeContainer を出し入れする。
    ''' </summary>
    Private Sub Set_Lin(ByVal d As Integer, ByVal pre As String, ByVal n As Integer, ByVal sw As Boolean)
        ' The line is located through the value label's parent panel, so every ShapeContainer in
        ' that panel is switched together.
        For Each c As Control In Lbl(d, pre, n).Parent.Controls
            If TypeOf c Is Microsoft.VisualBasic.PowerPacks.ShapeContainer Then c.Visible = sw
        Next
    End Sub

#End Region

#Region "値の表示"

    ''' <summary>
    ''' 照査 1 組 a ≦ b を表示する（満たさないときは ＞）。v が False なら値を表示しない（－）
    ''' </summary>
    Private Sub Set_Chk(ByVal d As Integer, ByVal pre As String, ByVal na As Integer, ByVal nr As Integer, ByVal nb As Integer, _
                        ByVal a As Double, ByVal b As Double, ByVal fmt As String, ByVal v As Boolean)
        ' v = False shows dashes and blanks the relation sign, so a check without data cannot read
        ' as passed or failed.
        If v Then
            Lbl(d, pre, na).Text = Format(a, fmt)
            Lbl(d, pre, nb).Text = Format(b, fmt)
            ' Equality counts as satisfied: a = 1.500 and b = 1.500 shows "≦", while a = 1.501
            ' shows "＞".
            Lbl(d, pre, nr).Text = IIf(a <= b, "≦", "＞")
        Else
            Lbl(d, pre, na).Text = NODATA
            Lbl(d, pre, nb).Text = NODATA
            Lbl(d, pre, nr).Text = ""
        End If
    End Sub

    Private Sub Set_Txt(ByVal d As Integer, ByVal pre As String, ByVal nums() As Integer, ByVal txt As String)
        For Each n As Integer In nums
            Lbl(d, pre, n).Text = txt
        Next
    End Sub

    ' 杭の表示名
    Private Function Pile_Name(ByVal d As Integer, ByVal i As Integer) As String
        ' The pile number shown is one-based while i is zero-based; i = 0 shows "杭 No.1".
        Return "杭 No." & (i + 1).ToString & "  (位置 " & Format(FILE_IO_RT.RT(d).PilePos(i), "0.000") & " m)"
    End Function

    ' 杭補強の検討の行（ケース番号 c、骨組の杭番号 i+1、補強の種類 sw）。なければ Nothing
    Private Function Find_Hky(ByVal d As Integer, ByVal c As Integer, ByVal i As Integer, ByVal sw As Integer) As Double()
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(d)
        If a.Hky Is Nothing Then Return Nothing
        ' Rows are matched on the case number from CaseNo (not the combo index), the one-based
        ' pile number and the reinforcement type. The first row that matches is returned.
        For Each v As Double() In a.Hky
            If CInt(v(Cal_Hky.Sk_Case)) = c And CInt(v(Cal_Hky.Sk_Pile)) = i + 1 And CInt(v(Cal_Hky.Sk_Hokyo)) = sw Then Return v
        Next
        Return Nothing
    End Function

    ' コンクリート被覆の検討の行（ケース添字 ci）の並び
    Private Function Hky_Rows(ByVal d As Integer, ByVal ci As Integer) As List(Of Double())
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(d)
        Dim L As New List(Of Double())
        If a.Hky Is Nothing Then Return L
        For Each v As Double() In a.Hky
            ' Only type-1 rows (the concrete-covering check) are kept, in their file order. The
            ' position in this list is what SelItem holds on page 4.
            If CInt(v(Cal_Hky.Sk_Case)) = a.CaseNo(ci) And CInt(v(Cal_Hky.Sk_Hokyo)) = 1 Then L.Add(v)
        Next
        Return L
    End Function

    ' 押込み（N ≧ 0）は R = N ≦ Ra、引抜き（N < 0）は |N| ≦ 許容引抜き力
    Private Function Bearing_OK(ByVal a As FILE_IO_RT.Rslt_Data, ByVal c As Integer, ByVal i As Integer) As Boolean
        ' The sign of N picks the check. For example, N = -50 with Rt = 40 compares 50 ≤ 40 and
        ' fails, while N = 50 compares R_ against Ra instead.
        If a.N(c, i) >= 0 Then Return a.R_(c, i) <= a.Ra(c, i)
        Return Math.Abs(a.N(c, i)) <= a.Rt(c, i)
    End Function

    ''' <summary>
    ''' 結果のある方向 d を表示する
    ''' </summary>
    Private Sub Disp_Dir(ByVal d As Integer)
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(d)
        Dim k, i As Integer
        ' S_Sekkei is clamped to 0..2, so any other setting still selects one of the three panels
        ' (below 0 → 0, above 2 → 2).
        Dim sk As Integer = Math.Max(0, Math.Min(2, Blgdata.Kihon.S_Sekkei))

        Tab_C(d).Visible = True
        Set_Grid_Rslt_Data(Grid(d), d)

        '設計法で杭頭部・コンクリート被覆のパネルを選ぶ（許容応力度法 / 港湾基準(H11) / 永続・レベル1）
        For i = 0 To 2
            Pnl(d, "Pnl_kt", i).Visible = (i = sk)
            ' Only the visible panel is moved onto panel 0's stored spot, so each design method
            ' appears in the same place.
            If i = sk Then Pnl(d, "Pnl_kt", i).Location = KtPos(d)
        Next i
        Pnl(d, "Pnl_hk", 0).Visible = (sk = 0)
        Pnl(d, "Pnl_hk", 1).Visible = (sk <> 0)
        ' Covering panel 1 serves both non-zero methods. Panel 0 stays at its designer position.
        If sk <> 0 Then Pnl(d, "Pnl_hk", 1).Location = HkPos(d)

        'コンボ：ページ 0・1・4 はケース、ページ 2・3 は杭
        CmbSet = True
        For k = 0 To 4
            Cmb(d, k).Items.Clear()
            If k = PG_NEI Or k = PG_FSM Then
                For i = 0 To a.NPile - 1
                    Cmb(d, k).Items.Add("杭 No." & (i + 1).ToString)
                Next i
            Else
                For i = 0 To a.NCase - 1
                    Cmb(d, k).Items.Add(a.CaseName(i))
                Next i
            End If
            ' A combo with no items keeps SelectedIndex -1, while SelCase/SelItem stay at 0 from
            ' the reset.
            If Cmb(d, k).Items.Count > 0 Then Cmb(d, k).SelectedIndex = 0
            Cmb(d, k).Enabled = True
        Next k
        CmbSet = False

        ' The rebar combo is filled before the pages are drawn, because Disp_Hokyo selects an
        ' index in it only when that index is below its item count.
        Set_Cmb_TKK(Cmb_hk(d), 0)

        For k = 0 To 4
            Disp_Page(d, k)
        Next k
    End Sub

    ''' <summary>
    ''' 結果のない方向 d を空にする
    ''' </summary>
    Private Sub Clear_Dir(ByVal d As Integer)
        Dim k As Integer
        Dim g As GARDENIA_GRID = Grid(d)
        ' Both the grid's row count and its AEC_RowCount are zeroed, mirroring what
        ' Set_Grid_Rslt_Data sets on fill.
        g.RowCount = 0
        g.AEC_RowCount = 0
        ' Clearing the items could raise SelectedIndexChanged; CmbSet keeps those events from
        ' reaching Disp_Page.
        CmbSet = True
        For k = 0 To 4
            Cmb(d, k).Items.Clear()
            Cmb(d, k).Enabled = False
            Knt(d, k).Text = ""
            Caption(d, k).Text = ""
        Next k
        Cmb_hk(d).Items.Clear()
        CmbSet = False
        For Each nm As String In Ctl.Keys
            ' Length 10 means prefix plus four digits, so the longer Lbl_gmKnt names are left out
            ' here. Character 6 is the thousands digit, i.e. the direction; "Lbl_gm1035" is
            ' cleared only for d = 1.
            If nm.Length = 10 And (nm.StartsWith("Lbl_gm") Or nm.StartsWith("Lbl_gk") Or nm.StartsWith("Lbl_gH") Or nm.StartsWith("Lbl_ky")) Then
                If nm.Substring(6, 1) = d.ToString Then CType(Ctl(nm), Label).Text = ""
            End If
        Next
        Tab_C(d).Visible = False
    End Sub

    ' ページ k の表示
    Private Sub Disp_Page(ByVal d As Integer, ByVal k As Integer)
        Select Case k
            Case PG_OUK : Disp_Ouryoku(d)
            Case PG_KTB : Disp_Kuito(d)
            Case PG_NEI : Disp_Neire(d)
            Case PG_FSM : Disp_Fsk(d)
            Case PG_HKY : Disp_Hokyo(d)
        End Select
    End Sub

    ' ページ k の選択できる杭（項目）の数
    Private Function Item_Count(ByVal d As Integer, ByVal k As Integer) As Integer
        ' On page 4 the count depends on the chosen case, because each case has its own list of
        ' covered piles. All other pages count every pile.
        If k = PG_HKY Then Return Hky_Rows(d, SelCase(d, k)).Count
        Return FILE_IO_RT.RT(d).NPile
    End Function

    Private Sub Set_Knt(ByVal d As Integer, ByVal k As Integer, ByVal n As Integer)
        If n > 0 Then
            ' The counter is one-based, e.g. SelItem 2 of 5 piles shows "3/5". No items shows
            ' "0/0".
            Knt(d, k).Text = (SelItem(d, k) + 1).ToString & "/" & n.ToString
        Else
            Knt(d, k).Text = "0/0"
        End If
    End Sub

    ''' <summary>
    ''' 応力・支持力：応力度 σ ≦ σa、変位量、支持力（押込み R ≦ Ra / 引抜き）、溶接の検討（鉄板被覆の杭）
    ''' </summary>
    Private Sub Disp_Ouryoku(ByVal d As Integer)
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(d)
        Dim c As Integer = SelCase(d, PG_OUK)
        Dim i As Integer = SelItem(d, PG_OUK)
        Dim v() As Double

        Set_Knt(d, PG_OUK, a.NPile)
        ' c and i come from the stored selections. On a fresh display both are 0, so case 0 and
        ' pile 0 are shown.
        Caption(d, PG_OUK).Text = a.CaseName(c) & vbCrLf & Pile_Name(d, i)

        '応力度
        Lbl(d, "Lbl_gm", 1).Text = IIf(a.N(c, i) >= 0, "圧縮", "引張")
        Set_Chk(d, "Lbl_gm", 2, 4, 3, a.Sig(c, i), a.SigA(c, i), "0.000", True)
        '変位量
        Lbl(d, "Lbl_gm", 5).Text = Format(a.Delta(c), "0.000")
        '支持力（上に許容値、下に作用値）
        If a.N(c, i) >= 0 Then
            Lbl(d, "Lbl_gm", 6).Text = "押し込み"
            Lbl(d, "Lbl_gm", 7).Text = "Ra = " & Format(a.Ra(c, i), "0.000")
            Lbl(d, "Lbl_gm", 8).Text = "R = " & Format(a.R_(c, i), "0.000")
        Else
            Lbl(d, "Lbl_gm", 6).Text = "引抜き"
            Lbl(d, "Lbl_gm", 7).Text = "Ra = " & Format(a.Rt(c, i), "0.000")
            Lbl(d, "Lbl_gm", 8).Text = "R = " & Format(Math.Abs(a.N(c, i)), "0.000")
        End If
        ' The allowable value (Ra) is on the upper line and the acting value on the lower, so "≧"
        ' means the check passes.
        Lbl(d, "Lbl_gm", 9).Text = IIf(Bearing_OK(a, c, i), "≧", "＜")

        '溶接の検討（鉄板被覆の杭のみ）：必要のど厚 ≦ 有効のど厚
        v = Find_Hky(d, a.CaseNo(c), i, 2)
        CType(Ctl(Nm3("Pnl_ys", d, 0)), Panel).Visible = Not v Is Nothing
        If Not v Is Nothing Then
            ' Both the top and bottom throat requirements are compared with the same provided
            ' value, Sk_Aprv.
            Set_Chk(d, "Lbl_gm", 10, 12, 11, v(Cal_Hky.Sk_AreqT), v(Cal_Hky.Sk_Aprv), "0.000", True)
            Set_Chk(d, "Lbl_gm", 13, 15, 14, v(Cal_Hky.Sk_AreqB), v(Cal_Hky.Sk_Aprv), "0.000", True)
        End If
    End Sub

    ''' <summary>
    ''' 杭頭部：計算結果に杭頭部の照査がないので、設計法のパネルの照査をすべて斜線で消す
    ''' </summary>
    Private Sub Disp_Kuito(ByVal d As Integer)
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(d)
        Dim c As Integer = SelCase(d, PG_KTB)
        Dim i As Integer = SelItem(d, PG_KTB)
        Dim n As Integer

        Set_Knt(d, PG_KTB, a.NPile)
        Caption(d, PG_KTB).Text = a.CaseName(c) & vbCrLf & Pile_Name(d, i)

        ' Every value label on all three design-method panels is reset, not just the visible one,
        ' so switching the method never leaves old values behind.
        Set_Txt(d, "Lbl_ky", New Integer() {1, 2, 4, 5, 13, 14, 16, 17}, NODATA)
        Set_Txt(d, "Lbl_ky", New Integer() {7, 8, 10, 11}, NODATA)
        Set_Txt(d, "Lbl_ky", New Integer() {3, 6, 9, 12, 15, 18}, "")
        Set_Txt(d, "Lbl_gk", New Integer() {0, 1, 3, 4, 6, 7, 9, 10, 12, 13, 15, 16}, NODATA)
        Set_Txt(d, "Lbl_gk", New Integer() {2, 5, 8, 11, 14, 17}, "")
        Set_Txt(d, "Lbl_gH", New Integer() {0, 1, 3, 4, 6, 7, 9, 10, 12, 13}, NODATA)
        Set_Txt(d, "Lbl_gH", New Integer() {2, 5, 8, 11, 14}, "")
        '斜線 Lin_gm(d・1000 + 0〜4, 10〜15, 20〜25) の照査
        For Each n In New Integer() {0, 3, 6, 9, 12}
            Set_Lin(d, "Lbl_gH", n, True)
        Next
        For Each n In New Integer() {0, 3, 6, 9, 12, 15}
            Set_Lin(d, "Lbl_gk", n, True)
        Next
        For Each n In New Integer() {1, 4, 7, 10, 13, 16}
            Set_Lin(d, "Lbl_ky", n, True)
        Next
    End Sub

    ''' <summary>
    ''' 根入れ長：必要根入れ長 3/β ≦ 根入れ長（杭先端から仮想地表面まで）。
    ''' 計算結果にほかの根入れ長・継手位置の照査がないので、それらは値を表示しない
    ''' </summary>
    Private Sub Disp_Neire(ByVal d As Integer)
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(d)
        Dim i As Integer = SelItem(d, PG_NEI)

        Set_Knt(d, PG_NEI, a.NPile)
        Caption(d, PG_NEI).Text = Pile_Name(d, i)
        ' The other embedment and joint checks have no source in RT, so they get dashes and blank
        ' relation signs.
        Set_Txt(d, "Lbl_gm", New Integer() {22, 23, 63, 64, 66, 67}, NODATA)
        Set_Txt(d, "Lbl_gm", New Integer() {24, 65, 68}, "")
        Lbl(d, "Lbl_nm", 45).Text = "3.0/β="
        ' With β ≤ 0 the requirement 3/β has no value, so the check shows dashes instead of
        ' comparing.
        Set_Chk(d, "Lbl_gm", 60, 62, 61, a.NeReq(i), a.NeLen(i), "0.000", a.Beta(i) > 0)
    End Sub

    ''' <summary>
    ''' 負の周面摩擦：計算結果に負の周面摩擦の照査がないので斜線で消す
    ''' </summary>
    Private Sub Disp_Fsk(ByVal d As Integer)
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(d)
        Dim i As Integer = SelItem(d, PG_FSM)

        Set_Knt(d, PG_FSM, a.NPile)
        Caption(d, PG_FSM).Text = Pile_Name(d, i)
        ' Both Ru labels keep their "Ru = " prefix and show a dash after it.
        Lbl(d, "Lbl_gm", 26).Text = "Ru = " & NODATA
        Lbl(d, "Lbl_gm", 29).Text = "Ru = " & NODATA
        Set_Txt(d, "Lbl_gm", New Integer() {27, 30}, NODATA)
        Set_Txt(d, "Lbl_gm", New Integer() {28, 31}, "")
        Set_Lin(d, "Lbl_gm", 26, True)     'Lin_gm(d・1000 + 30)
        Set_Lin(d, "Lbl_gm", 29, True)     'Lin_gm(d・1000 + 31)
    End Sub

    ''' <summary>
    ''' コンクリート被覆：被覆した杭ごとに応力度（コンクリート σc ≦ σca、鋼管 σs ≦ σsa）または
    ''' 終局曲げ Md ≦ Mud・ひび割れ幅 w ≦ wa、スタッドの必要本数 ≦ 本数
    ''' </summary>
    Private Sub Disp_Hokyo(ByVal d As Integer)
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(d)
        Dim c As Integer = SelCase(d, PG_HKY)
        Dim L As List(Of Double()) = Hky_Rows(d, c)
        Dim v() As Double = Nothing
        Dim ok As Boolean

        ' The list length depends on the case. If a case change left the index past the end it is
        ' pulled back: for 2 rows and SelItem 3 it becomes 1, and for 0 rows it becomes 0.
        If SelItem(d, PG_HKY) > L.Count - 1 Then SelItem(d, PG_HKY) = Math.Max(0, L.Count - 1)
        Set_Knt(d, PG_HKY, L.Count)
        ok = L.Count > 0
        If ok Then
            v = L(SelItem(d, PG_HKY))
            ' Sk_Pile holds a one-based pile number, so 1 is subtracted before building the pile
            ' name.
            Caption(d, PG_HKY).Text = a.CaseName(c) & vbCrLf & Pile_Name(d, CInt(v(Cal_Hky.Sk_Pile)) - 1)
            '鉄筋径（入力値）
            Dim x As Integer = CInt(v(Cal_Hky.Sk_Line)), j As Integer = CInt(v(Cal_Hky.Sk_Row))
            ' The combo is first cleared to no selection, so a pile whose input cannot be found
            ' shows no diameter instead of the previous pile's.
            Cmb_hk(d).SelectedIndex = -1
            ' Line and row come from the result row; they are checked against the current Pile
            ' arrays before Cal_Pile is indexed with them.
            If x <= UBound(Pile) AndAlso j <= UBound(Pile(x).KRow) Then
                With FILE_IO.Cal_Pile(x, j).Hky
                    If .Tekkn >= 0 And .Tekkn < Cmb_hk(d).Items.Count Then Cmb_hk(d).SelectedIndex = .Tekkn
                End With
            End If
            Lbl(d, "Lbl_gm", 51).Text = "ｺﾝｸﾘｰﾄ" & vbCrLf & vbCrLf & "鋼管"
        Else
            Caption(d, PG_HKY).Text = a.CaseName(c) & vbCrLf & "コンクリート被覆の杭はありません"
            Cmb_hk(d).SelectedIndex = -1
            Lbl(d, "Lbl_gm", 51).Text = ""
            ' A zero-filled row of full length lets the Set_Chk calls below index v without a
            ' separate path. With ok = False only dashes are shown.
            v = New Double(Cal_Hky.HKY_NV - 1) {}
        End If

        Set_Chk(d, "Lbl_gm", 33, 35, 34, v(Cal_Hky.Sk_Sc), v(Cal_Hky.Sk_Sca), "0.000", ok)
        Set_Chk(d, "Lbl_gm", 36, 38, 37, v(Cal_Hky.Sk_Ss), v(Cal_Hky.Sk_Ssa), "0.000", ok)
        Set_Chk(d, "Lbl_gm", 39, 41, 40, v(Cal_Hky.Sk_Md), v(Cal_Hky.Sk_Mud), "0.000", ok)
        Set_Chk(d, "Lbl_gm", 42, 44, 43, v(Cal_Hky.Sk_Wc), v(Cal_Hky.Sk_Wa), "0.000", ok)
        ' Stud counts use format "0", so they show as whole numbers.
        Set_Chk(d, "Lbl_gm", 45, 47, 46, v(Cal_Hky.Sk_StdReqT), v(Cal_Hky.Sk_StdPrvT), "0", ok)
        Set_Chk(d, "Lbl_gm", 48, 50, 49, v(Cal_Hky.Sk_StdReqB), v(Cal_Hky.Sk_StdPrvB), "0", ok)
    End Sub

#End Region

#Region "結果一覧グリッド"

    ''' <summary>
    ''' 結果一覧グリッドの列　0:ケース 1:杭 2:位置 3:N 4:M 5:S 6:σ 7:σa 8:判定（ケース×杭の 1 行ずつ）
    ''' </summary>
    Private Sub Set_Grid_Rslt(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer
        Dim hd() As String = {"ケース", "杭", "位置(m)", "N(kN)", "M(kN・m)", "S(kN)", "σ(N/mm2)", "σa(N/mm2)", "判定"}
        ' Widths are in pixels, one per header in hd; both arrays must stay the same length.
        Dim wd() As Integer = {80, 28, 52, 64, 64, 56, 68, 74, 36}

        ' Called with the header count before Columns(0..8) are indexed below, so the columns must
        ' exist at that point.
        Grid.Set_GridofRowCount_TxtAll(hd.Length)
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ReadOnly = True
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 20
        For i = 0 To hd.Length - 1
            Grid.Columns(i).HeaderText = hd(i)
            Grid.Columns(i).Width = wd(i)
        Next i
        ' Columns 2–7 hold numbers and are right-aligned; case and pile stay at their default
        ' alignment.
        For i = 2 To 7
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next i
        Grid.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowCount = 0
    End Sub

    ''' <summary>
    ''' 結果一覧グリッドに方向 d の全ケース・全杭の杭頭断面力と判定を入れる
    ''' </summary>
    Private Sub Set_Grid_Rslt_Data(ByVal Grid As GARDENIA_GRID, ByVal d As Integer)
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(d)
        Dim c, i, j, n As Integer
        Dim ok As Boolean

        ' One row is made per case × pile, with the row index n = c·NPile + i. For 3 cases and 4
        ' piles there are 12 rows, and case 1, pile 2 is row 6.
        Grid.RowCount = a.NCase * a.NPile
        n = 0
        For c = 0 To a.NCase - 1
            For i = 0 To a.NPile - 1
                ' A row passes only if the stress check, the bearing check and any type 1 or type
                ' 2 reinforcement row's Sk_OK all pass. A pile without reinforcement rows is
                ' judged on stress and bearing alone.
                ok = a.Sig(c, i) <= a.SigA(c, i) And Bearing_OK(a, c, i)
                For j = 1 To 2
                    Dim v() As Double = Find_Hky(d, a.CaseNo(c), i, j)
                    If Not v Is Nothing Then ok = ok And v(Cal_Hky.Sk_OK) <> 0
                Next j
                With Grid.Rows(n)
                    .Cells(0).Value = a.CaseName(c)
                    .Cells(1).Value = (i + 1).ToString
                    .Cells(2).Value = Format(a.PilePos(i), "0.000")
                    .Cells(3).Value = Format(a.N(c, i), "0.000")
                    .Cells(4).Value = Format(a.M(c, i), "0.000")
                    .Cells(5).Value = Format(a.S(c, i), "0.000")
                    .Cells(6).Value = Format(a.Sig(c, i), "0.000")
                    .Cells(7).Value = Format(a.SigA(c, i), "0.000")
                    .Cells(8).Value = IIf(ok, "OK", "NG")
                    ' NG rows are coloured red so failures stand out in the list.
                    .Cells(8).Style.ForeColor = IIf(ok, Color.Black, Color.Red)
                End With
                n = n + 1
            Next i
        Next c
        Grid.AEC_RowCount = n
    End Sub

#End Region

#Region "ケース・杭の選択"

    ''' <summary>
    ''' ページのコンボ（ページ 0・1・4 はケース、2・3 は杭）
    ''' </summary>
    Private Sub Cmb_gm_SelectedIndexChanged(sender As Object, e As System.EventArgs)
        ' The direction and page are taken from the combo's own name, so one handler serves all 20
        ' combos: "Cmb_gm104" gives d = 1, k = 4.
        Dim nm As Integer = CInt(CType(sender, ComboBox).Name.Substring(6))
        Dim d As Integer = nm \ 100, k As Integer = nm Mod 100
        Dim j As Integer = CType(sender, ComboBox).SelectedIndex

        ' Ignored while combos are filled in code, when the selection is cleared (-1), or when the
        ' direction has no results.
        If CmbSet Or j < 0 Or FILE_IO_RT.RT(d) Is Nothing Then Exit Sub
        If k = PG_NEI Or k = PG_FSM Then
            SelItem(d, k) = j
        Else
            SelCase(d, k) = j
            ' A new case on page 4 resets the pile to the first covered pile, because the
            ' covered-pile list changes with the case.
            If k = PG_HKY Then SelItem(d, k) = 0
        End If
        Disp_Page(d, k)
    End Sub

    ''' <summary>
    ''' &lt;&lt; &lt; &gt; &gt;&gt; のボタン。Btn_gm(d・100 + n)：n = 0〜19 はページ n\4 のコンボ、
    ''' 20〜23・24〜27・36〜39 はページ 0・1・4 のカウンタ（先頭・前・次・最後、端で止まる）
    ''' </summary>
    Private Sub Btn_gm_Click(sender As Object, e As System.EventArgs)
        ' The name is decoded like the combos': "Btn_gm217" gives d = 2 and n = 17, i.e. page 4,
        ' operation 1 (previous).
        Dim nm As Integer = CInt(CType(sender, Button).Name.Substring(6))
        Dim d As Integer = nm \ 100, n As Integer = nm Mod 100
        Dim k, cnt, j As Integer

        If FILE_IO_RT.RT(d) Is Nothing Then Exit Sub

        If n < 20 Then
            k = n \ 4
            cnt = Cmb(d, k).Items.Count
            ' Moves the page's combo. Setting SelectedIndex raises SelectedIndexChanged, which
            ' updates the selection and redraws. If the index stays the same (e.g. "previous" at
            ' the first item), nothing is raised.
            j = Step_Index(Cmb(d, k).SelectedIndex, cnt, n Mod 4)
            If cnt > 0 Then Cmb(d, k).SelectedIndex = j
        Else
            Select Case n
                Case 20 To 23 : k = PG_OUK
                Case 24 To 27 : k = PG_KTB
                Case 36 To 39 : k = PG_HKY
                Case Else : Exit Sub
            End Select
            cnt = Item_Count(d, k)
            ' With no piles (or no covered piles on page 4) the counter buttons do nothing.
            If cnt < 1 Then Exit Sub
            ' Counter buttons change SelItem directly and redraw, since they have no combo to go
            ' through.
            SelItem(d, k) = Step_Index(SelItem(d, k), cnt, n Mod 4)
            Disp_Page(d, k)
        End If
    End Sub

    ' 0:先頭 1:前 2:次 3:最後（0..cnt-1 の範囲で止まる）
    Private Function Step_Index(ByVal j As Integer, ByVal cnt As Integer, ByVal op As Integer) As Integer
        Select Case op
            Case 0 : j = 0
            Case 1 : j = j - 1
            Case 2 : j = j + 1
            Case 3 : j = cnt - 1
        End Select
        ' The order of the two clamps matters: with cnt = 0 the first gives -1 and the second
        ' returns 0, so callers must check cnt before using the result. Otherwise "previous" at 0
        ' stays 0 and "next" at cnt-1 stays there.
        If j > cnt - 1 Then j = cnt - 1
        If j < 0 Then j = 0
        Return j
    End Function

#End Region

End Class
