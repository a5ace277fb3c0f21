' Prepares the main input window at startup. It sizes and centers the form and resets the shared
' ground, pile and reinforcement data. It then gathers the designer's individually named controls
' into indexed arrays so other code can address them by number. Set_Control drives the whole
' process, calling Set_Control_Khn, Set_Control_Kui and the other Set_Control_ routines in a fixed
' order, then setting up the toolbar tab controls and finishing with the pile table form, Set_tkmj
' and the help names. Several arrays are parallel, and some controls sit in more than one array,
' so changing one array usually needs matching changes elsewhere.
Imports GARDENIALicense2
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "イニシャライズ"
    ''' <summary>
    ''' コントロールの設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Set_Control()
        ' Every control array used in this class is created here or in the Set_Control_ routines
        ' it calls, so this must run before any code reads those arrays.
        Dim i As Integer, iP As Integer
        Dim Frm_Size As New Size(800, 600)
        ' Each toolbar tab control is later moved to this point just under ToolStrip2, so they all
        ' overlap and only the visible one is seen.
        Dim Loc_Tab As New Point(4, ToolStrip2.Bottom)
        Dim Font1 As New Font("ＭＳ Ｐゴシック", 9)
        Dim Font2 As New Font("ＭＳ Ｐゴシック", 8)
        'フォームサイズ設定
        Me.Size = Frm_Size
        'フォーム開始位置設定
        Me.Left = System.Windows.Forms.Screen.GetBounds(Me).Width / 2 - 400
        ' GetBounds(Me) gives the screen holding the form, so on a 1920×1080 screen the 800×600
        ' form lands at Left 560, Top 240, which centers it.
        Me.Top = System.Windows.Forms.Screen.GetBounds(Me).Height / 2 - 300
        '地盤データの初期化
        Blgdata.Init()
        '地層データ読込区分の初期化
        Chk_Blg.Init()
        '杭データの初期化
        Kui_P(0) = 0 : Kui_P(1) = 0
        ' Kui_Mj, KuH_Mj and KuHNum are indexed over kuiNum's range, so they must be at least as
        ' long as kuiNum; -1 and empty text reset every slot.
        For i = 0 To kuiNum.Length - 1
            Kui_Mj(i) = ""
            KuH_Mj(i) = ""
            kuiNum(i) = -1
            KuHNum(i) = -1
        Next
        '補強・補修データの初期化
        sw_KntPos = 0
        SelPtnB = -1
        length = 0
        BWidth = 0

        Cmb_KB(0) = -1 : Cmb_KB(1) = -1
        ''ツールバーセッティング    
        Tab_gm = {Tab_C000, Tab_C001, Tab_C002, Tab_C003, Tab_C004, Tab_C005, Tab_C006, Tab_C007, Tab_C008}
        ' Tab_gm, ToolBt, ToolBL and ToolSt are parallel: one index is one input page with its tab
        ' control, toolbar button, flag and menu item. The loop further down walks Tab_gm's length
        ' over ToolBt and ToolBL, so all four must hold nine entries.
        ToolBt = {Tool_Bt00, Tool_Bt01, Tool_Bt02, Tool_Bt03, Tool_Bt04, Tool_Bt05, Tool_Bt06, Tool_Bt07, Tool_Bt08}
        ToolBL = {False, False, False, False, False, False, False, False, False}
        ToolSt = {MenuItem_Input000, MenuItem_Input001, MenuItem_Input002, MenuItem_Input003, MenuItem_Input004, MenuItem_Input005, MenuItem_Input006, MenuItem_Input007, MenuItem_Input008}
        ' The ampersand makes the following letter the Alt-key shortcut of each menu item.
        ToolSt(0).Text = "基本条件(&A)"
        ToolSt(1).Text = "杭寸法(&B)"
        ToolSt(2).Text = "上部工(&C)"
        ToolSt(3).Text = "補強・補修(&H)"
        ToolSt(4).Text = "土質条件(&D)"
        ToolSt(5).Text = "他外力(&E)"
        ToolSt(6).Text = "模式図(&I)"
        ToolSt(7).Text = "計算条件(&F)"
        ToolSt(8).Text = "限界状態(&G)"
        ToolStripStatusLabel1.Text = ""
        '各グラフィックスの設定
        Pic_bm = New Graphics(17) {}
        ' Pic_bm was sized for 18 Graphics to match these 18 picture boxes, and the loop below
        ' indexes Pic_bm by position in Pic_gm, so adding a box also needs a larger Pic_bm.
        Pic_gm = {Pic_gm0010, Pic_gm0011, Pic_gm0200, Pic_gm0210, Pic_gm0220, Pic_gm0230, Pic_gm0201, Pic_gm0202, Pic_gm0203, Pic_gm0204, Pic_gm0205, Pic_gm0500, Pic_gm0501, Pic_gm0502, Pic_gm0503, Pic_gm0504, Pic_gm0505, Pic_gm0600}
        '全般チェックボックスを不使用
        Tool_Bt03.Visible = False
        ' Hiding both the button and the menu item for index 3 leaves that page with no toolbar or
        ' menu entry here.
        MenuItem_Input003.Visible = False
        For i = 0 To Pic_gm.Length - 1
            ' Each box gets a bitmap the size of its current client area and a Graphics bound to
            ' that bitmap, so drawing through Pic_bm(i) is kept in the image; a box resized later
            ' keeps this bitmap size.
            Pic_gm(i).Image = New Bitmap(Pic_gm(i).ClientRectangle.Width, Pic_gm(i).ClientRectangle.Height)
            Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)
        Next
        RecentFile = {MenuItem_RecentFile00, MenuItem_RecentFile01, MenuItem_RecentFile02, MenuItem_RecentFile03, MenuItem_RecentFile04}
        ' All five recent-file entries start hidden and blank.
        For i = 0 To RecentFile.Length - 1
            RecentFile(i).Visible = False : RecentFile(i).Text = ""
        Next
        '印刷項目チェックボックス設定
        Dsp_KuiPos_Dt = {MenuItem_Dsp_KuiPos_00, MenuItem_Dsp_KuiPos_01, MenuItem_Dsp_KuiPos_02, MenuItem_Dsp_KuiPos_03}    '印刷ﾒﾆｭｰのチェック付きﾂｰﾙｽﾄﾘｯﾌﾟ名(杭位置)
        Dsp_Mosiki_Dt = {MenuItem_Dsp_Moshiki_00, MenuItem_Dsp_Moshiki_01, MenuItem_Dsp_Moshiki_02, MenuItem_Dsp_Moshiki_03}
        Draw_BK.ax = 2 : Draw_BK.ay = 5
        ''入力フォームコントロール初期化
        '基本データ
        ReDim Cmb_HH(8) : ReDim Cmb_HT(4)
        i = 0
        Cmb_HH(i) = Cmb_gm0100 : i += 1
        Cmb_HH(i) = Cmb_gm0101 : i += 1
        Cmb_HH(i) = Cmb_gm0102 : i += 1
        Cmb_HH(i) = Cmb_gm0400 : i += 1
        Cmb_HH(i) = Cmb_gm0700 : i += 1
        Cmb_HH(i) = Cmb_gm0701 : i += 1
        Cmb_HH(i) = Cmb_gm0104 : i += 1
        Cmb_HH(i) = Cmb_gm0541 : i += 1
        ' Cmb_gm0100 to Cmb_gm0105 are also placed in Cmb_gm10 by Set_Control_Kui, so the same
        ' combo box is reachable through two arrays and a change made through one shows in the
        ' other.
        Cmb_HH(i) = Cmb_gm0544 : i = 0
        Cmb_HT(i) = Cmb_gm0103 : i += 1
        Cmb_HT(i) = Cmb_gm0401 : i += 1
        Cmb_HT(i) = Cmb_gm0105 : i += 1
        Cmb_HT(i) = Cmb_gm0542 : i += 1
        Cmb_HT(i) = Cmb_gm0545
        ' Order matters: the loops below read Chk_KC10, which only Set_Control_Kui fills, so they
        ' must follow these calls.
        Call Set_Control_Khn()
        Call Set_Control_Kui()
        Call Set_Control_Jbk()
        Call Set_Control_Dst()
        Call Set_Control_Dos()
        Call Set_Control_Gyk()
        Call Set_Control_Msk()
        Call Set_Control_Cal()
        Call Set_Control_Gnk()
        For i = 0 To Chk_KC10.Length - 1
            Chk_KC10(i).Checked = True
        Next
        For i = 0 To Chk_KC40.Length - 1
            Chk_KC40(i).Checked = True
        Next
        For i = 0 To Chk_KC50.Length - 1
            Chk_KC50(i).Checked = True
        Next
        For i = 0 To Chk_KC70.Length - 1
            Chk_KC70(i).Checked = True
        Next
        '======================================================================================================
        'ﾂｰﾙﾊﾞｰの非表示タブの初期化
        For i = 0 To Tab_gm.Length - 1
            Tab_gm(i).Location = Loc_Tab
            Tab_gm(i).Enabled = False
            Tab_gm(i).Visible = False
            ToolBt(i).CheckOnClick = True
            ToolBL(i) = False
            For iP = 0 To Tab_gm(i).TabCount - 1
                Tab_gm(i).TabPages(iP).UseVisualStyleBackColor = False
                Tab_gm(i).TabPages(iP).BackColor = Me.BackColor
            Next
        Next
        ' Only the first page, basic conditions, is shown at start, although its ToolBL flag stays
        ' False.
        Tab_gm(0).Enabled = True : Tab_gm(0).Visible = True
        '======================================================================================================
        frmKuiSun.Set_Control()     '杭一覧表
        Call Set_tkmj()
        Call Set_HelpName()     'コントロールのヘルプ名の設定
    End Sub
#Region "入力フォーム"
    ''' <summary>
    ''' Fills the arrays for the basic-conditions inputs. The index of each entry follows the
    ''' control's numeric suffix, so Txt_gm00(23) is Txt_gm0023.
    ''' </summary>
    Private Sub Set_Control_Khn()
        Dim i As Integer
        '基本条件入力
        ReDim Txt_gm00(47) : i = 0  'V6.6旧V6.4
        Txt_gm00(i) = Txt_gm0000 : i += 1
        Txt_gm00(i) = Txt_gm0001 : i += 1
        Txt_gm00(i) = Txt_gm0002 : i += 1
        Txt_gm00(i) = Txt_gm0003 : i += 1   '2020/07/26
        Txt_gm00(i) = Txt_gm0004 : i += 1
        Txt_gm00(i) = Txt_gm0005 : i += 1
        Txt_gm00(i) = Txt_gm0006 : i += 1
        Txt_gm00(i) = Txt_gm0007 : i += 1
        Txt_gm00(i) = Txt_gm0008 : i += 1
        Txt_gm00(i) = Txt_gm0009 : i += 1
        Txt_gm00(i) = Txt_gm0010 : i += 1
        Txt_gm00(i) = Txt_gm0011 : i += 1
        Txt_gm00(i) = Txt_gm0012 : i += 1
        Txt_gm00(i) = Txt_gm0013 : i += 1
        Txt_gm00(i) = Txt_gm0014 : i += 1
        Txt_gm00(i) = Txt_gm0015 : i += 1
        Txt_gm00(i) = Txt_gm0016 : i += 1
        Txt_gm00(i) = Txt_gm0017 : i += 1
        Txt_gm00(i) = Txt_gm0018 : i += 1
        Txt_gm00(i) = Txt_gm0019 : i += 1
        Txt_gm00(i) = Txt_gm0020 : i += 1
        Txt_gm00(i) = Txt_gm0021 : i += 1
        Txt_gm00(i) = Txt_gm0022 : i += 1
        Txt_gm00(i) = Txt_gm0023 : i += 1
        Txt_gm00(i) = Txt_gm0024 : i += 1
        Txt_gm00(i) = Txt_gm0025 : i += 1
        Txt_gm00(i) = Txt_gm0026 : i += 1
        Txt_gm00(i) = Txt_gm0027 : i += 1
        Txt_gm00(i) = Txt_gm0028 : i += 1
        Txt_gm00(i) = Txt_gm0029 : i += 1
        Txt_gm00(i) = Txt_gm0030 : i += 1
        Txt_gm00(i) = Txt_gm0031 : i += 1
        Txt_gm00(i) = Txt_gm0032 : i += 1
        Txt_gm00(i) = Txt_gm0033 : i += 1
        Txt_gm00(i) = Txt_gm0034 : i += 1
        Txt_gm00(i) = Txt_gm0035 : i += 1
        Txt_gm00(i) = Txt_gm0036 : i += 1
        Txt_gm00(i) = Txt_gm0037 : i += 1
        Txt_gm00(i) = Txt_gm0038 : i += 1
        Txt_gm00(i) = Txt_gm0039 : i += 1
        Txt_gm00(i) = Txt_gm0040 : i += 1
        Txt_gm00(i) = Txt_gm0041 : i += 1
        Txt_gm00(i) = Txt_gm0042 : i += 1
        Txt_gm00(i) = Txt_gm0043 : i += 1
        Txt_gm00(i) = Txt_gm0044 : i += 1
        Txt_gm00(i) = Txt_gm0045 : i += 1
        Txt_gm00(i) = Txt_gm0046 : i += 1
        Txt_gm00(i) = Txt_gm0047 : i += 1
        ' ReDim to 24 gives 25 slots, Lbl_gm0000 through Lbl_gm0024.
        ReDim Lbl_gm00(24) : i = 0  'V6.6旧V6.4
        Lbl_gm00(i) = Lbl_gm0000 : i += 1
        Lbl_gm00(i) = Lbl_gm0001 : i += 1
        Lbl_gm00(i) = Lbl_gm0002 : i += 1
        Lbl_gm00(i) = Lbl_gm0003 : i += 1
        Lbl_gm00(i) = Lbl_gm0004 : i += 1
        Lbl_gm00(i) = Lbl_gm0005 : i += 1
        Lbl_gm00(i) = Lbl_gm0006 : i += 1
        Lbl_gm00(i) = Lbl_gm0007 : i += 1
        Lbl_gm00(i) = Lbl_gm0008 : i += 1
        Lbl_gm00(i) = Lbl_gm0009 : i += 1
        Lbl_gm00(i) = Lbl_gm0010 : i += 1
        Lbl_gm00(i) = Lbl_gm0011 : i += 1
        Lbl_gm00(i) = Lbl_gm0012 : i += 1
        Lbl_gm00(i) = Lbl_gm0013 : i += 1
        Lbl_gm00(i) = Lbl_gm0014 : i += 1
        Lbl_gm00(i) = Lbl_gm0015 : i += 1
        Lbl_gm00(i) = Lbl_gm0016 : i += 1
        Lbl_gm00(i) = Lbl_gm0017 : i += 1
        Lbl_gm00(i) = Lbl_gm0018 : i += 1
        Lbl_gm00(i) = Lbl_gm0019 : i += 1
        Lbl_gm00(i) = Lbl_gm0020 : i += 1
        Lbl_gm00(i) = Lbl_gm0021 : i += 1
        Lbl_gm00(i) = Lbl_gm0022 : i += 1
        Lbl_gm00(i) = Lbl_gm0023 : i += 1   '2020/07/26
        Lbl_gm00(i) = Lbl_gm0024
        'チェックボックスコントロール配列
        Dim iP As Integer : ReDim Chk_gm00(3, 6) : i = 0 : iP = 0 'V6.6旧V6.4(3, 6)追加
        Chk_gm00(i, iP) = Chk_gm0000 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0001 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0002 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0003 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0004 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0005 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0006 : i = 1 : iP = 0
        Chk_gm00(i, iP) = Chk_gm0010 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0011 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0012 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0013 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0014 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0015 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0016 : i = 2 : iP = 0
        Chk_gm00(i, iP) = Chk_gm0020 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0021 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0022 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0023 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0024 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0025 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0026 : i = 3 : iP = 0
        Chk_gm00(i, iP) = Chk_gm0030 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0031 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0032 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0033 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0034 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0035 : iP += 1
        Chk_gm00(i, iP) = Chk_gm0036
        ' These four boxes are cells (1,4), (1,5), (3,4) and (3,5) of Chk_gm00, and they start
        ' disabled.
        Chk_gm0014.Enabled = False : Chk_gm0015.Enabled = False
        Chk_gm0034.Enabled = False : Chk_gm0035.Enabled = False
        'チェックボックスコントロール配列
        ReDim Chk_gm01(3) : i = 0
        Chk_gm01(i) = Chk_gm0080 : i += 1
        Chk_gm01(i) = Chk_gm0081 : i += 1
        Chk_gm01(i) = Chk_gm0082 : i += 1
        Chk_gm01(i) = Chk_gm0083
        ' Txt_gm0010 and Txt_gm0011 are also Txt_gm00(10) and Txt_gm00(11), so both arrays point
        ' to the same two text boxes.
        ReDim Txt_Pil(1) : Txt_Pil(0) = Txt_gm0010 : Txt_Pil(1) = Txt_gm0011
        ' Four rows holding two option buttons each.
        ReDim Opt_gm02(3, 1)    'V6.6旧V6.4
        Opt_gm02(0, 0) = Opt_gm0011 : Opt_gm02(0, 1) = Opt_gm0012
        Opt_gm02(1, 0) = Opt_gm0013 : Opt_gm02(1, 1) = Opt_gm0014
        Opt_gm02(2, 0) = Opt_gm0015 : Opt_gm02(2, 1) = Opt_gm0016
        Opt_gm02(3, 0) = Opt_gm0017 : Opt_gm02(3, 1) = Opt_gm0018
        ReDim Cmb_gm02(3)    'V6.6旧V6.4
        i = 0 : Cmb_gm02(i) = Cmb_gm0014 : i += 1
        Cmb_gm02(i) = Cmb_gm0015 : i += 1
        Cmb_gm02(i) = Cmb_gm0016 : i += 1
        Cmb_gm02(i) = Cmb_gm0017 : i += 1
        ' Clearing first keeps the items from doubling if this runs again. Combos 0 and 1 get
        ' left/right directions, combos 2 and 3 get sea/land directions, and each starts on its
        ' first item.
        For i = 0 To 3
            Cmb_gm02(i).Items.Clear()
            If i = 0 Or i = 1 Then
                Cmb_gm02(i).Items.Add("左→右")
                Cmb_gm02(i).Items.Add("右→左")
            Else
                Cmb_gm02(i).Items.Add("海→陸")
                Cmb_gm02(i).Items.Add("陸→海")
            End If
            Cmb_gm02(i).SelectedIndex = 0
        Next
        '杭データ
        GridofPile = {GridofPile0, GridofPile1}
        ' Each pile grid is set up with its own index, 0 or 1, passed along.
        For i = 0 To GridofPile.Length - 1
            Set_Grid_Pile(GridofPile(i), i)
        Next
        ReDim Cmb_gm00(3) : i = 0
        Cmb_gm00(i) = Cmb_gm0010 : i += 1    'V6.6旧V6.4
        Cmb_gm00(i) = Cmb_gm0011 : i += 1
        Cmb_gm00(i) = Cmb_gm0012 : i += 1
        Cmb_gm00(i) = Cmb_gm0013
        ReDim Gpb_gm00(3) : i = 0
        Gpb_gm00(i) = Gpb_gm0030 : i += 1
        Gpb_gm00(i) = Gpb_gm0031 : i += 1
        Gpb_gm00(i) = Gpb_gm0032 : i += 1
        Gpb_gm00(i) = Gpb_gm0033 : i += 1
        ' Must follow the filling of Chk_gm01, since each of its four boxes is passed here
        ' together with its index.
        For i = 0 To 3
            Set_Chk_gm00_Enabled(Chk_gm01(i), i)
        Next
        '地質条件
        ReDim Cmb_gm01(1)    'V6.6旧V6.4
        i = 0 : Cmb_gm01(i) = Cmb_gm0001 : i += 1
        Cmb_gm01(i) = Cmb_gm0002
        Call Set_Cmb_KJoken()   '荷重条件項目
        Call Set_Cmb_BKS()      '部分係数設定コンボボックス
    End Sub
    ''' <summary>
    ''' Gathers the pile-dimension inputs; each array index matches the last digit of the control
    ''' name, so Txt_gm10(3) is Txt_gm0103.
    ''' </summary>
    Private Sub Set_Control_Kui()
        'コンボボックスコントロール配列定義
        Dim i As Integer
        'コンボボックスコントロール配列
        ReDim Cmb_gm10(5)
        ReDim Txt_gm10(5)
        ReDim Btn_Fsk(1)
        ReDim Gpb_Fsk(1)
        ReDim GridofFsk(1)
        i = 0
        Cmb_gm10(i) = Cmb_gm0100 : i += 1
        Cmb_gm10(i) = Cmb_gm0101 : i += 1
        Cmb_gm10(i) = Cmb_gm0102 : i += 1
        Cmb_gm10(i) = Cmb_gm0103 : i += 1
        Cmb_gm10(i) = Cmb_gm0104 : i += 1
        Cmb_gm10(i) = Cmb_gm0105
        i = 0
        Txt_gm10(i) = Txt_gm0100 : i += 1
        Txt_gm10(i) = Txt_gm0101 : i += 1
        Txt_gm10(i) = Txt_gm0102 : i += 1
        Txt_gm10(i) = Txt_gm0103 : i += 1
        Txt_gm10(i) = Txt_gm0104 : i += 1
        Txt_gm10(i) = Txt_gm0105
        i = 0
        ' GridofFsk, Gpb_Fsk and Btn_Fsk are parallel. Index 0 holds grid 0 with Gpb_gm0104 and
        ' Btn_gm0124, and index 1 holds grid 1 with Gpb_gm0105 and Btn_gm0134.
        GridofFsk(i) = GridofKuiFsk0 : Gpb_Fsk(i) = Gpb_gm0104 : Btn_Fsk(i) = Btn_gm0124 : i += 1
        GridofFsk(i) = GridofKuiFsk1 : Gpb_Fsk(i) = Gpb_gm0105 : Btn_Fsk(i) = Btn_gm0134
        Set_Grid_KuiSun(GridofKuiSun)
        Set_Grid_KuiHky(GridofKuiHky0)
        Set_Grid_KuiHky_C(GridofKuiHky1)
        Set_Grid_KuiHky_S(GridofKuiHky2)
        For i = 0 To 1
            Set_Grid_Fsk(GridofFsk(i), i)
        Next
        Pnl_gm0100.Visible = False
        Pnl_gm0100.Enabled = False
        Opt_gm0104.Checked = True
        ' Chk_KC10 and Pnl_KC10 are parallel with six entries each, pairing box i with panel i.
        ' Set_Control checks all six boxes once this method returns.
        ReDim Chk_KC10(5)
        ReDim Pnl_KC10(5)
        Chk_KC10(0) = Chk_gm0100
        Chk_KC10(1) = Chk_gm0101
        Chk_KC10(2) = Chk_gm0102
        Chk_KC10(3) = Chk_gm0103
        Chk_KC10(4) = Chk_gm0104
        Chk_KC10(5) = Chk_gm0105
        Pnl_KC10(0) = Pnl_gm0102
        Pnl_KC10(1) = Pnl_gm0103
        Pnl_KC10(2) = Pnl_gm0104
        Pnl_KC10(3) = Pnl_gm0110
        Pnl_KC10(4) = Pnl_gm0111
        Pnl_KC10(5) = Pnl_gm0112
    End Sub
#End Region

#End Region
End Class
