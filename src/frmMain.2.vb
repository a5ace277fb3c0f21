' Gathers the designer-placed controls of several frmMain input screens into indexable array
' fields and sets their starting state. Most Set_Control_ methods allocate a fixed-size array,
' store controls in it in a set index order, and then pass grid elements to Set_Grid_ helpers, so
' an array must be filled before the loop that walks it. The arrays are shared form state: other
' code reaches a control by its index, so the index order written here is the contract. Some
' controls sit in two arrays at once, and a few are finally disabled, hidden or moved to fixed
' coordinates.
Imports AEC.Application.Math
Imports AEC.Application.Drawing
Imports AEC.Application.CAD_Base
Imports AEC.Application.Geometry
Imports System.Math
Imports AEC.Application.Structure

Partial Public Class frmMain
    Inherits Form

#Region "[元伏図入力画面] コントロールのデータ設定処理(Jbk:02~07)"
    '--------------------------------------------------------------------------------------
    '　機能：元伏図入力画面のコントロールのデータ設定処理
    '　引数：なし
    '　戻値：なし
    '--------------------------------------------------------------------------------------
    Private Sub Set_Control_Jbk()
        ' VB array bounds are upper indices, so TabPage(8) holds nine pages, indices 0 to 8,
        ' filled in name order from Tab_P200 to Tab_P208.
        Tab_Pg20 = New TabPage(8) {}

        ' JbId is a running index shared by every array in this method and is set back to 0 before
        ' each new array starts.
        Dim JbId As Integer = 0
        Tab_Pg20(JbId) = Tab_P200
        JbId += 1
        Tab_Pg20(JbId) = Tab_P201
        JbId += 1
        Tab_Pg20(JbId) = Tab_P202
        JbId += 1
        Tab_Pg20(JbId) = Tab_P203
        JbId += 1
        Tab_Pg20(JbId) = Tab_P204
        JbId += 1
        Tab_Pg20(JbId) = Tab_P205
        JbId += 1
        Tab_Pg20(JbId) = Tab_P206
        JbId += 1
        Tab_Pg20(JbId) = Tab_P207
        JbId += 1
        Tab_Pg20(JbId) = Tab_P208

        ' Forty-six boxes, indices 0 to 45, where index n holds Txt_gm02nn; for example index 30
        ' is Txt_gm0230, so the last two digits of a name give its position.
        Txt_gm20 = New TextBox(45) {}

        JbId = 0
        Txt_gm20(JbId) = Txt_gm0200
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0201
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0202
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0203
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0204
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0205
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0206
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0207

        JbId += 1
        Txt_gm20(JbId) = Txt_gm0208
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0209
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0210
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0211
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0212
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0213
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0214
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0215
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0216
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0217
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0218
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0219
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0220
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0221
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0222
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0223
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0224
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0225
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0226
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0227
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0228
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0229
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0230
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0231
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0232
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0233
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0234
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0235
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0236
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0237
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0238
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0239
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0240
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0241
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0242
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0243
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0244
        JbId += 1
        Txt_gm20(JbId) = Txt_gm0245
        JbId += 1

        ' The four direction grids are stored here because the Set_Grid_Horo loop further down
        ' reads them by index.
        GridofHoro = New AEC_GRID(3) {}
        GridofHoro(0) = GridofHoro0
        GridofHoro(1) = GridofHoro1
        GridofHoro(2) = GridofHoro2
        GridofHoro(3) = GridofHoro3

        ' Twelve check boxes with an offset of three: index 0 is Chk_gm0203 and index 11 is
        ' Chk_gm0214, while Chk_gm0201 stays outside the array and is handled on its own below.
        Chk_gm20 = New CheckBox(11) {}

        JbId = 0
        Chk_gm20(JbId) = Chk_gm0203
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0204
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0205
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0206
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0207
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0208
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0209
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0210
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0211
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0212
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0213
        JbId += 1
        Chk_gm20(JbId) = Chk_gm0214
        JbId += 1

        ' Four labels with an offset of one: index n holds Lbl_gm020(n+1).
        Lbl_gm20 = New Label(3) {}
        Lbl_gm20(0) = Lbl_gm0201
        Lbl_gm20(1) = Lbl_gm0202
        Lbl_gm20(2) = Lbl_gm0203
        Lbl_gm20(3) = Lbl_gm0204

        ' Four rows of three boxes that are also held in Txt_gm20: row r holds the boxes numbered
        ' 30+2r, 31+2r and 38+r, so row 2 is Txt_gm0234, Txt_gm0235 and Txt_gm0240. Changing a box
        ' through either array affects the same control.
        Txt_gmRC = New TextBox(3, 2) {}

        JbId = 0
        Dim RcId As Integer = 0
        Txt_gmRC(JbId, RcId) = Txt_gm0230
        RcId += 1
        Txt_gmRC(JbId, RcId) = Txt_gm0231
        RcId += 1
        Txt_gmRC(JbId, RcId) = Txt_gm0238

        JbId += 1
        RcId = 0
        Txt_gmRC(JbId, RcId) = Txt_gm0232
        RcId += 1
        Txt_gmRC(JbId, RcId) = Txt_gm0233
        RcId += 1
        Txt_gmRC(JbId, RcId) = Txt_gm0239

        JbId += 1
        RcId = 0
        Txt_gmRC(JbId, RcId) = Txt_gm0234
        RcId += 1
        Txt_gmRC(JbId, RcId) = Txt_gm0235
        RcId += 1
        Txt_gmRC(JbId, RcId) = Txt_gm0240

        JbId += 1
        RcId = 0
        Txt_gmRC(JbId, RcId) = Txt_gm0236
        RcId += 1
        Txt_gmRC(JbId, RcId) = Txt_gm0237
        RcId += 1
        Txt_gmRC(JbId, RcId) = Txt_gm0241

        JbId += 1
        RcId = 0

        'RC躯体図
        GridofRCJBK_ji = New AEC_GRID(3) {}
        ' Two parallel four-element arrays: index i in both refers to the same slot, pairing
        ' GridofRCJBK_Jiju i with GridofRCJBK_Sun i.
        GridofRCJBK_Sn = New AEC_GRID(3) {}

        JbId = 0
        GridofRCJBK_ji(JbId) = GridofRCJBK_Jiju0
        GridofRCJBK_Sn(JbId) = GridofRCJBK_Sun0

        JbId += 1
        GridofRCJBK_ji(JbId) = GridofRCJBK_Jiju1
        GridofRCJBK_Sn(JbId) = GridofRCJBK_Sun1

        JbId += 1
        GridofRCJBK_ji(JbId) = GridofRCJBK_Jiju2
        GridofRCJBK_Sn(JbId) = GridofRCJBK_Sun2

        JbId += 1
        GridofRCJBK_ji(JbId) = GridofRCJBK_Jiju3
        GridofRCJBK_Sn(JbId) = GridofRCJBK_Sun3

        JbId += 1

        ' Both arrays must be filled before this loop, since an unset element would pass Nothing
        ' to the helpers; each slot gets one grid configured by Set_Grid_RC_Jj and its partner by
        ' Set_Grid_RC_Hr.
        For Idx As Integer = 0 To 3
            ' 地上
            Set_Grid_RC_Jj(GridofRCJBK_ji(Idx))
            ' 地下
            Set_Grid_RC_Hr(GridofRCJBK_Sn(Idx))
        Next

        'PC躯体図
        'CheckBoxを押しておく
        For Idx As Integer = 0 To 3
            ' Setting True and then False always leaves the box unchecked; when a box starts
            ' unchecked, both assignments change its state, so CheckedChanged is raised twice and
            ' any handler runs once for each state. Only the first four entries, Chk_gm0203 to
            ' Chk_gm0206, are toggled.
            Chk_gm20(Idx).Checked = True
            Chk_gm20(Idx).Checked = False
        Next
        ' The same toggle for Chk_gm0201, which is not part of Chk_gm20.
        Chk_gm0201.Checked = True
        Chk_gm0201.Checked = False

        ' Copies the panel's Left and Top, so the grid is placed where the panel sits when both
        ' share a parent.
        GridofPCJBK_Uke.Left = Pnl_gm0200.Left
        GridofPCJBK_Uke.Top = Pnl_gm0200.Top
        'メモリを取得して、スパンと字上階のデータを設定する    
        Set_Grid_PC_Hr(GridofPCJBK_Uke)

        'メモリを取得して、伏図の符号位置のデータを設定する    
        Set_Grid_GLength(GridofGLength)

        'メモリを取得して、杭断面リストのデータを設定する    
        Set_Grid_PileMode(GridofPil_Mode)

        '方位の数ぶんのグリッドを作る
        For idx As Integer = 0 To 3
            '同じグリッドにを設定しないため偶奇で分ける
            Set_Grid_Horo(GridofHoro(idx), idx Mod 2)
        Next

        'メモリを取得して、方位記号位置のデータを設定する
        Set_Grid_HoroLen(GridofHoroLen)

        ' Nine radio buttons, index n holding Opt_gm020n.
        Opt_gm20 = New RadioButton(8) {}

        JbId = 0
        Opt_gm20(JbId) = Opt_gm0200
        JbId += 1
        Opt_gm20(JbId) = Opt_gm0201
        JbId += 1
        Opt_gm20(JbId) = Opt_gm0202
        JbId += 1
        Opt_gm20(JbId) = Opt_gm0203
        JbId += 1
        Opt_gm20(JbId) = Opt_gm0204
        JbId += 1
        Opt_gm20(JbId) = Opt_gm0205
        JbId += 1
        Opt_gm20(JbId) = Opt_gm0206
        JbId += 1
        Opt_gm20(JbId) = Opt_gm0207
        JbId += 1
        Opt_gm20(JbId) = Opt_gm0208
        JbId += 1


        '方位
        Set_Cmb_Horo(0)

        ' These two are also Txt_gm20(10) and Txt_gm20(11), so they are disabled whichever array
        ' later code uses to reach them.
        Txt_gm0210.Enabled = False
        Txt_gm0211.Enabled = False

    End Sub
#End Region

#Region "[伏図表示方法入力画面(Dst)] コントロールのデータ設定処理(Dst:03)"
    '--------------------------------------------------------------------------------------
    '　機能：伏図表示方法入力画面のコントロールのデータ設定処理
    '　引数：なし
    '　戻値：なし
    '--------------------------------------------------------------------------------------
    Private Sub Set_Control_Dst()

        Opt_gm30 = New RadioButton(3) {}
        Opt_gm31 = New RadioButton(1) {}
        Opt_gm32 = New RadioButton(5) {}

        Dim DtId As Integer = 0

        ' Index n holds Opt_gm030n; index 2, Opt_gm0302, is the one disabled right after.
        Opt_gm30(DtId) = Opt_gm0300
        DtId += 1
        Opt_gm30(DtId) = Opt_gm0301
        DtId += 1
        Opt_gm30(DtId) = Opt_gm0302
        DtId += 1
        Opt_gm30(DtId) = Opt_gm0303

        '使用不可
        Opt_gm30(2).Enabled = False

        ' DtId restarts at zero, so Opt_gm0304 and Opt_gm0305 sit at indices 0 and 1 of Opt_gm31.
        DtId = 0
        Opt_gm31(DtId) = Opt_gm0304
        DtId += 1
        Opt_gm31(DtId) = Opt_gm0305

        ' Six buttons, index n holding Opt_gm032n.
        DtId = 0
        Opt_gm32(DtId) = Opt_gm0320
        DtId += 1
        Opt_gm32(DtId) = Opt_gm0321
        DtId += 1
        Opt_gm32(DtId) = Opt_gm0322
        DtId += 1
        Opt_gm32(DtId) = Opt_gm0323
        DtId += 1
        Opt_gm32(DtId) = Opt_gm0324
        DtId += 1
        Opt_gm32(DtId) = Opt_gm0325

    End Sub
#End Region

#Region "[柱脚表示方法入力画面(Dos)] コントロールのデータ設定処理(Dos:04)"
    '--------------------------------------------------------------------------------------
    '　機能：柱脚表示方法入力画面のコントロールのデータ設定処理
    '　引数：なし
    '　戻値：なし
    '--------------------------------------------------------------------------------------
    Private Sub Set_Control_Dos()
        ' Two combo boxes, Cmb_gm0400 at index 0 and Cmb_gm0401 at index 1.
        Cmb_gm40 = New ComboBox(1) {}

        Dim DtId As Integer = 0
        Cmb_gm40(DtId) = Cmb_gm0400
        DtId += 1
        Cmb_gm40(DtId) = Cmb_gm0401

        '柱脚リスト
        Set_Grid_Doso(GridofDoso)

        'チェックボックストパネル
        Chk_KC40 = New CheckBox(1) {}
        ' Chk_KC40 and Pnl_KC40 are parallel: the check box and the panel at index i share the
        ' suffix 0400 or 0401, so one index reaches both.
        Pnl_KC40 = New Panel(1) {}

        Chk_KC40(0) = Chk_gm0400
        Chk_KC40(1) = Chk_gm0401

        Pnl_KC40(0) = Pnl_gm0400
        Pnl_KC40(1) = Pnl_gm0401

    End Sub
#End Region

#Region "[杭・ 杭周辺伏図入力画面(Gyk)] コントロールのデータ設定処理(Gyk:05)"
    '--------------------------------------------------------------------------------------
    '　機能：杭・ 杭周辺伏図入力画面のコントロールのデータ設定処理
    '　引数：なし
    '　戻値：なし
    '--------------------------------------------------------------------------------------
    Private Sub Set_Control_Gyk()

        ' Index order does not follow name order: indices 0 to 5 hold Tab_P501, Tab_P503,
        ' Tab_P500, Tab_P502, Tab_P504 and Tab_P505, so code that picks a page by index must use
        ' these positions, not the name digits.
        Tab_Pg50 = New TabPage(5) {}
        Tab_Pg50(0) = Tab_P501
        Tab_Pg50(1) = Tab_P503
        Tab_Pg50(2) = Tab_P500
        Tab_Pg50(3) = Tab_P502
        Tab_Pg50(4) = Tab_P504
        Tab_Pg50(5) = Tab_P505

        ' The first index r (0 to 3) picks one of four groups whose names carry r in the third
        ' digit; columns 0, 1 and 2 hold names ending in 0, 1 and 5. Example: Txt_gm50(2, 2) is
        ' Txt_gm0525.
        Txt_gm50 = New TextBox(3, 2) {}

        'コントロールの配列にコントロールを設定（4通り）
        'テキストボックス
        Txt_gm50(0, 0) = Txt_gm0500
        Txt_gm50(1, 0) = Txt_gm0510
        Txt_gm50(2, 0) = Txt_gm0520
        Txt_gm50(3, 0) = Txt_gm0530

        Txt_gm50(0, 1) = Txt_gm0501
        Txt_gm50(1, 1) = Txt_gm0511
        Txt_gm50(2, 1) = Txt_gm0521
        Txt_gm50(3, 1) = Txt_gm0531

        Txt_gm50(0, 2) = Txt_gm0505
        Txt_gm50(1, 2) = Txt_gm0515
        Txt_gm50(2, 2) = Txt_gm0525
        Txt_gm50(3, 2) = Txt_gm0535


        ' The first index selects group 0 or 2 of the four (names 050x and 052x), the second the A
        ' or B variant, the third the digit 2, 3 or 4; Txt_gmHT(1, 1, 0) is Txt_gm0522B. Groups 1
        ' and 3 have no entries here.
        Txt_gmHT = New TextBox(1, 1, 2) {}
        Txt_gmHT(0, 0, 0) = Txt_gm0502A
        Txt_gmHT(0, 0, 1) = Txt_gm0503A
        Txt_gmHT(0, 0, 2) = Txt_gm0504A
        Txt_gmHT(0, 1, 0) = Txt_gm0502B
        Txt_gmHT(0, 1, 1) = Txt_gm0503B
        Txt_gmHT(0, 1, 2) = Txt_gm0504B

        Txt_gmHT(1, 0, 0) = Txt_gm0522A
        Txt_gmHT(1, 0, 1) = Txt_gm0523A
        Txt_gmHT(1, 0, 2) = Txt_gm0524A
        Txt_gmHT(1, 1, 0) = Txt_gm0522B
        Txt_gmHT(1, 1, 1) = Txt_gm0523B
        Txt_gmHT(1, 1, 2) = Txt_gm0524B


        'グループボックス
        Gpb_gm50 = New GroupBox(3, 6) {}

        ' Row r holds Gpb_gm05r0 to Gpb_gm05r5 in columns 0 to 5, while column 6 holds Gpb_gm05r9,
        ' not 05r6; Gpb_gm05r6 goes into Gpb_gmYat instead.
        Gpb_gm50(0, 0) = Gpb_gm0500
        Gpb_gm50(0, 1) = Gpb_gm0501
        Gpb_gm50(0, 2) = Gpb_gm0502
        Gpb_gm50(0, 3) = Gpb_gm0503
        Gpb_gm50(0, 4) = Gpb_gm0504
        Gpb_gm50(0, 5) = Gpb_gm0505
        Gpb_gm50(0, 6) = Gpb_gm0509

        Gpb_gm50(1, 0) = Gpb_gm0510
        Gpb_gm50(1, 1) = Gpb_gm0511
        Gpb_gm50(1, 2) = Gpb_gm0512
        Gpb_gm50(1, 3) = Gpb_gm0513
        Gpb_gm50(1, 4) = Gpb_gm0514
        Gpb_gm50(1, 5) = Gpb_gm0515
        Gpb_gm50(1, 6) = Gpb_gm0519

        Gpb_gm50(2, 0) = Gpb_gm0520
        Gpb_gm50(2, 1) = Gpb_gm0521
        Gpb_gm50(2, 2) = Gpb_gm0522
        Gpb_gm50(2, 3) = Gpb_gm0523
        Gpb_gm50(2, 4) = Gpb_gm0524
        Gpb_gm50(2, 5) = Gpb_gm0525
        Gpb_gm50(2, 6) = Gpb_gm0529

        Gpb_gm50(3, 0) = Gpb_gm0530
        Gpb_gm50(3, 1) = Gpb_gm0531
        Gpb_gm50(3, 2) = Gpb_gm0532
        Gpb_gm50(3, 3) = Gpb_gm0533
        Gpb_gm50(3, 4) = Gpb_gm0534
        Gpb_gm50(3, 5) = Gpb_gm0535
        Gpb_gm50(3, 6) = Gpb_gm0539

        ' Row 0 is the 050x group and row 1 the 052x group; columns interleave as 06A, 07A, 06B,
        ' 07B, so even columns hold the 06 boxes, which the positioning loop below relies on.
        Gpb_gmHT1 = New GroupBox(1, 3) {} '基礎杭表示
        Gpb_gmHT1(0, 0) = Gpb_gm0506A
        Gpb_gmHT1(0, 1) = Gpb_gm0507A
        Gpb_gmHT1(0, 2) = Gpb_gm0506B
        Gpb_gmHT1(0, 3) = Gpb_gm0507B

        Gpb_gmHT1(1, 0) = Gpb_gm0526A
        Gpb_gmHT1(1, 1) = Gpb_gm0527A
        Gpb_gmHT1(1, 2) = Gpb_gm0526B
        Gpb_gmHT1(1, 3) = Gpb_gm0527B

        ' Columns 0 and 1 are the A and B variants; rows again stand for the 050x and 052x groups.
        Gpb_gmHT2 = New GroupBox(1, 1) {}  '基礎杭種別
        Gpb_gmHT2(0, 0) = Gpb_gm0508A
        Gpb_gmHT2(0, 1) = Gpb_gm0508B
        Gpb_gmHT2(1, 0) = Gpb_gm0528A
        Gpb_gmHT2(1, 1) = Gpb_gm0528B

        ' Column order 07A, 08A, 07B, 08B, matching Pnl_gmHT1 index for index, so Opt_gmHT1(r, c)
        ' and Pnl_gmHT1(r, c) carry the same suffix.
        Opt_gmHT1 = New RadioButton(1, 3) {} '基礎杭表示
        Opt_gmHT1(0, 0) = Opt_gm0507A
        Opt_gmHT1(0, 1) = Opt_gm0508A
        Opt_gmHT1(0, 2) = Opt_gm0507B
        Opt_gmHT1(0, 3) = Opt_gm0508B

        Opt_gmHT1(1, 0) = Opt_gm0527A
        Opt_gmHT1(1, 1) = Opt_gm0528A
        Opt_gmHT1(1, 2) = Opt_gm0527B
        Opt_gmHT1(1, 3) = Opt_gm0528B

        ' Column order here is 05A, 06A, 05B, 06B.
        Opt_gmHT2 = New RadioButton(1, 3) {}       '基礎杭種別
        Opt_gmHT2(0, 0) = Opt_gm0505A
        Opt_gmHT2(0, 1) = Opt_gm0506A
        Opt_gmHT2(0, 2) = Opt_gm0505B
        Opt_gmHT2(0, 3) = Opt_gm0506B

        Opt_gmHT2(1, 0) = Opt_gm0525A
        Opt_gmHT2(1, 1) = Opt_gm0526A
        Opt_gmHT2(1, 2) = Opt_gm0525B
        Opt_gmHT2(1, 3) = Opt_gm0526B

        Pnl_gmHT1 = New Panel(1, 3) {}  '杭表示
        Pnl_gmHT1(0, 0) = Pnl_gm0507A
        Pnl_gmHT1(0, 1) = Pnl_gm0508A
        Pnl_gmHT1(0, 2) = Pnl_gm0507B
        Pnl_gmHT1(0, 3) = Pnl_gm0508B

        Pnl_gmHT1(1, 0) = Pnl_gm0527A
        Pnl_gmHT1(1, 1) = Pnl_gm0528A
        Pnl_gmHT1(1, 2) = Pnl_gm0527B
        Pnl_gmHT1(1, 3) = Pnl_gm0528B


        '杭表示図（造成）
        Gpb_gmYat = New GroupBox(3) {}

        ' Index r holds Gpb_gm05r6, one per group.
        Gpb_gmYat(0) = Gpb_gm0506
        Gpb_gmYat(1) = Gpb_gm0516
        Gpb_gmYat(2) = Gpb_gm0526
        Gpb_gmYat(3) = Gpb_gm0536

        'ラジオボタン
        Opt_gmFrk = New RadioButton(3, 1) {}

        ' Row r is group r (Opt_gm05r0), with column 0 the A button and column 1 the B button.
        Opt_gmFrk(0, 0) = Opt_gm0500A
        Opt_gmFrk(0, 1) = Opt_gm0500B
        Opt_gmFrk(1, 0) = Opt_gm0510A
        Opt_gmFrk(1, 1) = Opt_gm0510B
        Opt_gmFrk(2, 0) = Opt_gm0520A
        Opt_gmFrk(2, 1) = Opt_gm0520B
        Opt_gmFrk(3, 0) = Opt_gm0530A
        Opt_gmFrk(3, 1) = Opt_gm0530B

        Opt_gm5y0 = New RadioButton(3, 1) {}
        '地下有り・無し 
        Opt_gm5y0(0, 0) = Opt_gm0500
        ' Row r, column c holds Opt_gm05rc for c = 0 or 1.
        Opt_gm5y0(0, 1) = Opt_gm0501
        Opt_gm5y0(1, 0) = Opt_gm0510
        Opt_gm5y0(1, 1) = Opt_gm0511
        Opt_gm5y0(2, 0) = Opt_gm0520
        Opt_gm5y0(2, 1) = Opt_gm0521
        Opt_gm5y0(3, 0) = Opt_gm0530
        Opt_gm5y0(3, 1) = Opt_gm0531

        Opt_gm5y1 = New RadioButton(3, 2) {}
        '杭本数
        Opt_gm5y1(0, 0) = Opt_gm0502
        ' Column c holds the button with last digit c+2: Opt_gm5y1(3, 2) is Opt_gm0534.
        Opt_gm5y1(0, 1) = Opt_gm0503
        Opt_gm5y1(0, 2) = Opt_gm0504
        Opt_gm5y1(1, 0) = Opt_gm0512
        Opt_gm5y1(1, 1) = Opt_gm0513
        Opt_gm5y1(1, 2) = Opt_gm0514
        Opt_gm5y1(2, 0) = Opt_gm0522
        Opt_gm5y1(2, 1) = Opt_gm0523
        Opt_gm5y1(2, 2) = Opt_gm0524
        Opt_gm5y1(3, 0) = Opt_gm0532
        Opt_gm5y1(3, 1) = Opt_gm0533
        Opt_gm5y1(3, 2) = Opt_gm0534

        Opt_gm5y2 = New RadioButton(3, 1) {}
        '杭表示図（基礎）
        Opt_gm5y2(0, 0) = Opt_gm0507
        ' Columns hold the buttons ending in 7 and 8 of group r: Opt_gm5y2(1, 0) is Opt_gm0517.
        Opt_gm5y2(0, 1) = Opt_gm0508
        Opt_gm5y2(1, 0) = Opt_gm0517
        Opt_gm5y2(1, 1) = Opt_gm0518
        Opt_gm5y2(2, 0) = Opt_gm0527
        Opt_gm5y2(2, 1) = Opt_gm0528
        Opt_gm5y2(3, 0) = Opt_gm0537
        Opt_gm5y2(3, 1) = Opt_gm0538

        Btn_gm50 = New Button(3) {}
        '杭背後選択ボタン
        Btn_gm50(0) = Btn_gm0505
        ' Button index r is Btn_gm05r5, the same suffix as Txt_gm50(r, 2).
        Btn_gm50(1) = Btn_gm0515
        Btn_gm50(2) = Btn_gm0525
        Btn_gm50(3) = Btn_gm0535

        Chk_gm50 = New CheckBox(3, 2) {}
        'チェックボックス
        Chk_gm50(0, 0) = Chk_gm0500
        ' Chk_gm50(r, c) holds Chk_gm05rc; the entries are filled column by column.
        Chk_gm50(1, 0) = Chk_gm0510
        Chk_gm50(2, 0) = Chk_gm0520
        Chk_gm50(3, 0) = Chk_gm0530

        Chk_gm50(0, 1) = Chk_gm0501
        Chk_gm50(1, 1) = Chk_gm0511
        Chk_gm50(2, 1) = Chk_gm0521
        Chk_gm50(3, 1) = Chk_gm0531

        Chk_gm50(0, 2) = Chk_gm0502
        Chk_gm50(1, 2) = Chk_gm0512
        Chk_gm50(2, 2) = Chk_gm0522
        Chk_gm50(3, 2) = Chk_gm0532

        Cmb_gm50 = New ComboBox(3) {}
        '吊筋方向
        Cmb_gm50(0) = Cmb_gm0500
        Cmb_gm50(1) = Cmb_gm0510
        Cmb_gm50(2) = Cmb_gm0520
        Cmb_gm50(3) = Cmb_gm0530

        GridofGPow = New AEC_GRID(3) {}
        GridofGJKj = New AEC_GRID(3) {}

        GridofGPow(0) = GridofGPow00
        GridofGPow(1) = GridofGPow10
        GridofGPow(2) = GridofGPow20
        GridofGPow(3) = GridofGPow30

        ' GridofGJKj is filled with the controls named GridofGPowr1, so its index r is
        ' GridofGPowr1 even though the array name differs; these grids get Set_Grid_GJKj, not
        ' Set_Grid_GPow.
        GridofGJKj(0) = GridofGPow01
        GridofGJKj(1) = GridofGPow11
        GridofGJKj(2) = GridofGPow21
        GridofGJKj(3) = GridofGPow31

        ' Runs after both arrays are filled, configuring grid r0 and grid r1 of each group in
        ' turn.
        For Idx As Integer = 0 To 3
            Set_Grid_GPow(GridofGPow(Idx))
            Set_Grid_GJKj(GridofGJKj(Idx))            '各階節情報

        Next

        ' idx*2 picks columns 0 and 2, so Gpb_gm0506A, Gpb_gm0506B, Gpb_gm0526A and Gpb_gm0526B
        ' all move to the same point, 465 by 269, and overlap there; the 07 boxes in the odd
        ' columns keep their designer positions.
        For idx As Integer = 0 To 1
            Gpb_gmHT1(0, idx * 2).Left = 465
            Gpb_gmHT1(0, idx * 2).Top = 269
            Gpb_gmHT1(1, idx * 2).Left = 465
            Gpb_gmHT1(1, idx * 2).Top = 269
        Next

        ' Index 0 is Cmb_gm0540 and index 1 Cmb_gm0543; the other four combos of the 054x range go
        ' to Cmb_gm5Pl in the order 0541, 0542, 0544, 0545.
        Cmb_gm5GP = New ComboBox(1) {}  ' 杭表示図（基礎）
        Cmb_gm5GP(0) = Cmb_gm0540
        Cmb_gm5GP(1) = Cmb_gm0543


        Cmb_gm5Pl = New ComboBox(3) {}

        Cmb_gm5Pl(0) = Cmb_gm0541
        Cmb_gm5Pl(1) = Cmb_gm0542
        Cmb_gm5Pl(2) = Cmb_gm0544
        Cmb_gm5Pl(3) = Cmb_gm0545

        GridofGPl = New AEC_GRID(1) {}
        '単柱を連項目に統一
        GridofGPl(0) = GridofGPow40
        ' GridofGPow40 and GridofGPow41 are configured by Set_Grid_GPow_Pil in the loop below,
        ' apart from the four-group GPow grids.
        GridofGPl(1) = GridofGPow41

        For Idx As Integer = 0 To 1
            Set_Grid_GPow_Pil(GridofGPl(Idx))
        Next

        '杭・杭周辺伏図の項目を格納する
        Chk_KC50 = New CheckBox(3) {}
        ' Three parallel arrays: index i links check box Chk_gm054i, panel Pnl_gm050i and one
        ' button, whose suffixes step by five: 0554, 0559, 0564 and 0569.
        Pnl_KC50 = New Panel(3) {}
        Btn_KC50 = New Button(3) {}

        Chk_KC50(0) = Chk_gm0540
        Chk_KC50(1) = Chk_gm0541
        Chk_KC50(2) = Chk_gm0542
        Chk_KC50(3) = Chk_gm0543

        Pnl_KC50(0) = Pnl_gm0500
        Pnl_KC50(1) = Pnl_gm0501
        Pnl_KC50(2) = Pnl_gm0502
        Pnl_KC50(3) = Pnl_gm0503

        Btn_KC50(0) = Btn_gm0554
        Btn_KC50(1) = Btn_gm0559
        Btn_KC50(2) = Btn_gm0564
        Btn_KC50(3) = Btn_gm0569

    End Sub
#End Region

#Region "[見下図作成画面(Msk)] コントロールのデータ設定処理(Msk:06)"
    '--------------------------------------------------------------------------------------
    '　機能：見下図作成画面のコントロールのデータ設定処理
    '　引数：なし
    '　戻値：なし
    '--------------------------------------------------------------------------------------
    Private Sub Set_Control_Msk()

        'ラジオボタンのデフォルトは図面(オリジナル)
        Opt_gm0600.Checked = True

    End Sub
#End Region

#Region "[断面計算書作成画面(Cal)] コントロールのデータ設定処理(Cal:07)"
    '--------------------------------------------------------------------------------------
    '　機能：断面計算書作成画面のコントロールのデータ設定処理
    '　引数：なし
    '　戻値：なし
    '--------------------------------------------------------------------------------------
    Private Sub Set_Control_Cal()

        ' Two combo boxes, index n holding Cmb_gm070n.
        Cmb_gm70 = New ComboBox(1) {}

        Dim CmbId As Integer = 0

        'Cmb_gm70のコントロール設定
        Cmb_gm70(CmbId) = Cmb_gm0700
        CmbId += 1
        Cmb_gm70(CmbId) = Cmb_gm0701

        ' Seven boxes, index n holding Txt_gm070n; index 2 is Txt_gm0702, which is hidden later in
        ' this method.
        Txt_gm70 = New TextBox(6) {}

        Dim TxtId As Integer = 0

        'Txt_gm70のコントロール設定
        Txt_gm70(TxtId) = Txt_gm0700
        TxtId += 1
        Txt_gm70(TxtId) = Txt_gm0701
        TxtId += 1
        Txt_gm70(TxtId) = Txt_gm0702
        TxtId += 1
        Txt_gm70(TxtId) = Txt_gm0703
        TxtId += 1
        Txt_gm70(TxtId) = Txt_gm0704
        TxtId += 1
        Txt_gm70(TxtId) = Txt_gm0705
        TxtId += 1
        Txt_gm70(TxtId) = Txt_gm0706
        TxtId += 1

        Chk_gm70 = New CheckBox(3) {}

        Dim ChkId As Integer = 0

        '軸力図で使用する梁符号リストを保持しておくための、
        'シートチェックボックス　上側の17-01項目の個数＝4
        Chk_gm70(ChkId) = Chk_gm0701
        ' Index is offset by one from the name: Chk_gm70(0) is Chk_gm0701 and Chk_gm70(3) is
        ' Chk_gm0704.
        ChkId += 1
        Chk_gm70(ChkId) = Chk_gm0702
        ChkId += 1
        Chk_gm70(ChkId) = Chk_gm0703
        ChkId += 1
        Chk_gm70(ChkId) = Chk_gm0704

        '長期現場溶接部、短期現場溶接部のデータあった時の選択チェックボックス
        Chk_gm71 = New CheckBox(3) {}

        ' Numbering continues from Chk_gm70: Chk_gm71 index i holds the check box ending in 5+i,
        ' from Chk_gm0705 to Chk_gm0708.
        ChkId = 0

        Chk_gm71(ChkId) = Chk_gm0705
        ChkId += 1
        Chk_gm71(ChkId) = Chk_gm0706
        ChkId += 1
        Chk_gm71(ChkId) = Chk_gm0707
        ChkId += 1
        Chk_gm71(ChkId) = Chk_gm0708

        ' Txt_gm0702 is Txt_gm70(2); the control stays in the array while hidden.
        Txt_gm0702.Visible = False

        'グリッドのコントロール設定
        Set_Grid_KuiSeko(GridofKuiSeko)
        Set_Grid_KuiTob(GridofKuiTob)
        Set_Grid_CalJoken(GridofCalJoken)
        Set_Grid_CaseName(GridofCaseName)

        'BKRSのコントロール設定
        Set_Grid_BKS_Name(GridofBKS_Name)

        '振れ止め情報の自由選択は削除されました
        Gpb_gm0721.Enabled = False
        ' Enabled False also disables the controls inside the group box, and Visible False removes
        ' the whole group from view.
        Gpb_gm0721.Visible = False

        ' チェックボックス、パネル
        Chk_KC70 = New CheckBox(1) {}
        Pnl_KC70 = New Panel(1) {}

        ' 「長期現場溶接部」
        Chk_KC70(0) = Chk_gm0720
        ' 「短期現場溶接部」
        Chk_KC70(1) = Chk_gm0721

        ' 「長期現場溶接部」有効無効制御用パネル
        Pnl_KC70(0) = Pnl_gm0710
        ' 「短期現場溶接部」有効無効制御用パネル
        Pnl_KC70(1) = Pnl_gm0711

        '### 鉛直荷重図の非表示対応 -------------------------START

        Pnl_gm0704.Left = 281
        ' Places Pnl_gm0704 at fixed coordinates 281, 11 relative to its parent, overriding its
        ' designer position.
        Pnl_gm0704.Top = 11

        '### 鉛直荷重図の非表示対応 -------------------------END

        ' 設計根拠資料出力 延長長さで計算書を出力するチェックボックスの非表示 余白値編集項目の非表示化
        opt_gm0745.Visible = False
        ' VB names are case-insensitive, so opt_gm0745 is the same control as Opt_gm0745.
        opt_gm0745.Enabled = False
        ' chk_gm0705 and chk_gm0708 are Chk_gm71(0) and Chk_gm71(3): they stay in that array but
        ' are hidden, while the two between them stay visible.
        chk_gm0705.Visible = False
        chk_gm0708.Visible = False

    End Sub
#End Region

End Class
