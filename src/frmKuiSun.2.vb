' Sets up and fills a pile-row dialog that works on the shared Include_Pile data for the row
' numbered Include_Pile.Pil_Ret. The constructor runs Set_Control after InitializeComponent, which
' gathers the designer's controls into index arrays (Gpb_gm, Txt_gm, Cmb_gm and others) and stacks
' alternative boxes at one position. Load then depends on those arrays: it shows only the Gpb_gm
' box picked by Include_Pile.Pil_Tab, hands each row's data to an Include_Copy routine together
' with PKui, and fills and draws that tab. Set_Grid_Juten_Data and Get_Grid_Juten_Data move the
' filling-point list between the pile data and a grid.
Imports VB = Microsoft.VisualBasic

Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

    Public Sub Set_Control()

        ' Load later sets the size to 545 x 638, so these values only hold until the form is
        ' shown.
        Me.Width = 540
        Me.Height = 615

        'PictureBox
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, _
                                       Pic_gm.ClientRectangle.Height)
        Pic_bm = System.Drawing.Graphics.FromImage(Pic_gm.Image)

        'GroupBox
        ReDim Gpb_gm(3)
        Dim i As Integer
        i = 0 : Gpb_gm(i) = Gpb_gm00
        i = i + 1 : Gpb_gm(i) = Gpb_gm01
        i = i + 1 : Gpb_gm(i) = Gpb_gm02
        i = i + 1 : Gpb_gm(i) = Gpb_gm11

        ' All four group boxes share one position, so Load can show exactly one of them by hiding
        ' the rest.
        For i = 0 To 3
            Gpb_gm(i).Left = 271
            Gpb_gm(i).Top = 6
        Next i

        'Panel
        ReDim Pnl_gm(1)
        i = 0 : Pnl_gm(i) = Pnl_gm00
        i = i + 1 : Pnl_gm(i) = Pnl_gm01
        ' Both panels share one position, as do Pnl_gm03 and Pnl_gm04 below.
        For i = 0 To 1
            Pnl_gm(i).Left = 11
            Pnl_gm(i).Top = 187
        Next i
        Pnl_gm03.Left = 15 : Pnl_gm03.Top = 115
        Pnl_gm04.Left = 15 : Pnl_gm04.Top = 115

        '----- Textbox ------
        ReDim Txt_gm(40)
        ' The earlier ReDim Txt_gm(40) gives 41 slots, 0 to 40, one per designer text box, so
        ' Txt_gm(n) is Txt_gm followed by n in two digits.
        i = 0 : Txt_gm(i) = Txt_gm00
        i = i + 1 : Txt_gm(i) = Txt_gm01
        i = i + 1 : Txt_gm(i) = Txt_gm02
        i = i + 1 : Txt_gm(i) = Txt_gm03
        i = i + 1 : Txt_gm(i) = Txt_gm04
        i = i + 1 : Txt_gm(i) = Txt_gm05
        i = i + 1 : Txt_gm(i) = Txt_gm06
        i = i + 1 : Txt_gm(i) = Txt_gm07
        i = i + 1 : Txt_gm(i) = Txt_gm08
        i = i + 1 : Txt_gm(i) = Txt_gm09
        i = i + 1 : Txt_gm(i) = Txt_gm10
        i = i + 1 : Txt_gm(i) = Txt_gm11
        i = i + 1 : Txt_gm(i) = Txt_gm12
        i = i + 1 : Txt_gm(i) = Txt_gm13
        i = i + 1 : Txt_gm(i) = Txt_gm14
        i = i + 1 : Txt_gm(i) = Txt_gm15
        i = i + 1 : Txt_gm(i) = Txt_gm16
        i = i + 1 : Txt_gm(i) = Txt_gm17
        i = i + 1 : Txt_gm(i) = Txt_gm18
        i = i + 1 : Txt_gm(i) = Txt_gm19
        i = i + 1 : Txt_gm(i) = Txt_gm20
        i = i + 1 : Txt_gm(i) = Txt_gm21
        i = i + 1 : Txt_gm(i) = Txt_gm22
        i = i + 1 : Txt_gm(i) = Txt_gm23
        i = i + 1 : Txt_gm(i) = Txt_gm24
        i = i + 1 : Txt_gm(i) = Txt_gm25
        i = i + 1 : Txt_gm(i) = Txt_gm26
        i = i + 1 : Txt_gm(i) = Txt_gm27
        i = i + 1 : Txt_gm(i) = Txt_gm28
        i = i + 1 : Txt_gm(i) = Txt_gm29
        i = i + 1 : Txt_gm(i) = Txt_gm30
        i = i + 1 : Txt_gm(i) = Txt_gm31
        i = i + 1 : Txt_gm(i) = Txt_gm32
        i = i + 1 : Txt_gm(i) = Txt_gm33
        i = i + 1 : Txt_gm(i) = Txt_gm34
        i = i + 1 : Txt_gm(i) = Txt_gm35
        i = i + 1 : Txt_gm(i) = Txt_gm36
        i = i + 1 : Txt_gm(i) = Txt_gm37
        i = i + 1 : Txt_gm(i) = Txt_gm38
        i = i + 1 : Txt_gm(i) = Txt_gm39
        i = i + 1 : Txt_gm(i) = Txt_gm40
        ' Txt_gm(0)'s font is the reference; the loop starts at 1, so it is never copied onto
        ' itself.
        For i = 1 To Txt_gm.Length - 1
            Txt_gm(i).Font = Txt_gm(0).Font
        Next i

        '----- Comboboxの設定 -----
        ReDim Cmb_gm(3)
        i = 0 : Cmb_gm(i) = Cmb_gm00
        i = i + 1 : Cmb_gm(i) = Cmb_gm01
        i = i + 1 : Cmb_gm(i) = Cmb_gm02
        i = i + 1 : Cmb_gm(i) = Cmb_gm03

        ReDim Txt_Kz(2)
        ReDim Cmb_Kz(2)
        ' Txt_Kz holds the same controls as Txt_gm(2) to Txt_gm(4), so a change through either
        ' array affects the same boxes.
        i = 0 : Txt_Kz(i) = Txt_gm02
        i = i + 1 : Txt_Kz(i) = Txt_gm03
        i = i + 1 : Txt_Kz(i) = Txt_gm04

        i = 0 : Cmb_Kz(i) = Cmb_gm20
        i = i + 1 : Cmb_Kz(i) = Cmb_gm21
        i = i + 1 : Cmb_Kz(i) = Cmb_gm22

        '----- GridCombo -----
        Set_Grid_Tgt(GridofTgt)                 '反力グリッド
        ' Grid layouts are set once here; Load fills row content for the chosen tab.
        Set_Grid_TgtKKS(GridofKuiTgtSgn)        '反力グリッド
        Set_Grid_Juten(GridofJuten)             '拘束点グリッド
        Set_Grid_Hkyo_C(GridofHkyo0)            '補強鉄筋グリッド(コア)
        Set_Grid_Hkyo_S(GridofHkyo1)            '補強鉄筋グリッド(S/J)
        Set_Grid_KuiSgn(GridofKuiSgn)           '杭符号の鉛直耐力

        '----- Comboboxの設定 -----
        Cmb_gm03.Visible = False
        ' Cmb_gm03 stays in Cmb_gm(3) but is hidden and disabled.
        Cmb_gm03.Enabled = False

        '----- Option Buttonの設定 -----
        ReDim Opt_gm(2)
        ' Opt_gm is offset by two: index 0 is Opt_gm02 and index 2 is Opt_gm04.
        i = 0 : Opt_gm(i) = Opt_gm02
        i = i + 1 : Opt_gm(i) = Opt_gm03
        i = i + 1 : Opt_gm(i) = Opt_gm04

        '----- Comboboxの設定 -----
        Set_Cmb_Kuisyu()

        Set_Cmb_KuiZai(Cmb_gm30)                                    '杭材質
        Ctrl_Tool.Set_Cmb_TKK(Cmb_gm05, 1)                          '杭寸法の入力方法

        '----- Groupboxの位置設定 -----
        Gpb_gm05.Left = 12 : Gpb_gm05.Top = 403
        ' The three boxes share one position; Load decides per tab which is visible.
        Gpb_gm10.Left = 12 : Gpb_gm10.Top = 403
        Gpb_gm12.Left = 12 : Gpb_gm12.Top = 403

    End Sub

    ''' <summary>
    ''' Lists every pile row except the current one and returns 1 when there is none, else 0. With
    ''' KuiCount(1) = 3 and Pil_Ret = 2 the combo gets rows 1 and 3, and CpLst(0) = 1, CpLst(1) = 3,
    ''' mapping a combo index to a row number.
    ''' </summary>
    Private Function Set_Cmb_gm40()
        Set_Cmb_gm40 = 0

        Cmb_gm04.Items.Clear()

        Dim i As Integer
        Dim j As Integer
        ' VB bounds are upper indices, so the array has KuiCount(1) + 1 slots; when Pil_Ret is in
        ' range only the first KuiCount(1) - 1 are filled.
        Include_Pile.CpLst = New Integer(Include.Blgdata.Kihon.KuiCount(1)) {}
        j = 0
        For i = 1 To Include.Blgdata.Kihon.KuiCount(1)
            If i <> Include_Pile.Pil_Ret Then
                Cmb_gm04.Items.Add("法線直角方向　杭  " & CStr(i) & "列目")
                Include_Pile.CpLst(j) = i
                j = j + 1
            End If
        Next i
        ' Happens when the only row is the current one, e.g. KuiCount(1) = 1 and Pil_Ret = 1.
        If Cmb_gm04.Items.Count = 0 Then
            Set_Cmb_gm40 = 1
            Pnl_gm10.Enabled = False   '支間設定のコンボ
        Else
            Pnl_gm10.Enabled = True   '支間設定のコンボ
            Cmb_gm04.SelectedIndex = 0
            Include_Pile.Cmb_gmk = 0
        End If

    End Function

    ''' <summary>
    ''' Needs the arrays built in New, and Pil_Tab must be 0 to 3, or the Gpb_gm indexing fails.
    ''' </summary>
    Private Sub frmKuiSun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '------------------------------ 2017/2/10 ------------------------------
        '系列の変更もココで。
        Me.Width = 545
        Me.Height = 638
        Label12.Visible = False  'x y合成KB
        Txt_gm24.Enabled = False    'x y合成KB
        Txt_gm24.Visible = False    'x y合成KB
        '------------------------------ 2017/2/10 ------------------------------
        Set_Cmb_gm40()

        Dim i As Integer
        ' Every box is hidden and disabled first so only the selected one ends up active.
        For i = 0 To 3
            Gpb_gm(i).Visible = False
            Gpb_gm(i).Enabled = False
        Next i
        ToolStripStatusLabel1.Text = ""

        Gpb_gm(Include_Pile.Pil_Tab).Visible = True
        Gpb_gm(Include_Pile.Pil_Tab).Enabled = True
        Select Case Include_Pile.Pil_Tab
            Case 0
                Gpb_gm05.Visible = True
                Gpb_gm10.Visible = True
                Gpb_gm12.Visible = False
                Chk_gm02.Visible = True
                Me.Text = "杭寸法諸元 - 法線直角方向" & CStr(Include_Pile.Pil_Ret) & "列目"
                For i = 1 To Include.Blgdata.Kihon.KuiCount(1)
                    ' Each row 1 to KuiCount(1) is passed with its PKui entry, not only Pil_Ret;
                    ' KuHNum(0) picks the Pile entry for this tab, while cases 1 and 2 use
                    ' KuHNum(1) and KuHNum(5).
                    Include_Copy.Copy_Pile_KuiData(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(i), Include_Pile.PKui(i))
                Next i
                Set_KuiSun_Data()
                Set_Grid_Juten_Data(GridofJuten)
                Draw_KuiSun.DrawKuiSun(Pic_bm, Pic_gm)

                Set_Grid_Tgt_Data(GridofTgt) '反力データ設定

                '------------------------------ 2016/2/3 ------------------------------
                If Include.KUITGTFLG = 0 Then
                    ' The check box is shown only when KUITGTFLG is nonzero.
                    Chk_gm02.Visible = False
                Else
                    Chk_gm02.Visible = True
                End If


            Case 1          '******** (Pile_KuiData用) ********
                Gpb_gm05.Visible = False
                Gpb_gm10.Visible = False
                Gpb_gm12.Visible = False
                Chk_gm02.Visible = False
                Me.Text = "杭補強諸元 - 法線直角方向" & CStr(Include_Pile.Pil_Ret) & "列目"
                For i = 1 To Include.Blgdata.Kihon.KuiCount(1)
                    Include_Copy.Copy_Pile_HkyData(Include_Pile.Pile(Include_Pile.KuHNum(1)).KRow(i), Include_Pile.PKui(i))
                Next i
                Set_KuiHky_Data()
                Draw_KuiSun.DrawKuiHky(Pic_bm, Pic_gm)

            Case 2          '******** (Pile_TobData用) ********
                Gpb_gm05.Visible = False
                Gpb_gm10.Visible = False
                Gpb_gm12.Visible = False
                Chk_gm02.Visible = False
                Me.Text = "杭頭部諸元 - 法線直角方向" & CStr(Include_Pile.Pil_Ret) & "列目"
                For i = 1 To Include.Blgdata.Kihon.KuiCount(1)
                    Include_Copy.Copy_Pile_TobData(Include_Pile.Pile(Include_Pile.KuHNum(5)).KRow(i), Include_Pile.PKui(i))
                Next i
                Set_KuiTob_Data()
                Draw_KuiSun.DrawKuiTob(Pic_bm, Pic_gm)
                Set_KuiTob_Enabled()

            Case 3
                Gpb_gm05.Visible = False
                Gpb_gm10.Visible = False
                Gpb_gm12.Visible = True
                Chk_gm02.Visible = False
                Me.Text = "杭寸法諸元(直接入力) - 法線直角方向" & CStr(Include_Pile.Pil_Ret) & "列目"
                ' Unlike the other cases, this tab runs no per-row copy loop before filling its
                ' grid.
                Set_KuiSgnKKS_Data()            '杭データ設定  GridofKuiTgtSgn

        End Select

    End Sub

    ''' <summary>
    ''' InitializeComponent must run first because Set_Control reads the designer's controls.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()


        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Set_Control()

    End Sub
    ''' <summary>
    ''' Builds the same list and CpLst as Set_Cmb_gm40 but leaves Pnl_gm10 and Cmb_gmk untouched and
    ''' returns nothing.
    ''' </summary>
    Private Sub Set_Cmb_KuiList()
        Cmb_gm04.Items.Clear()

        Dim i As Integer
        Dim j As Integer
        Include_Pile.CpLst = New Integer(Include.Blgdata.Kihon.KuiCount(1)) {}
        j = 0
        For i = 1 To Include.Blgdata.Kihon.KuiCount(1)
            If i <> Include_Pile.Pil_Ret Then
                Cmb_gm04.Items.Add("法線直角方向　杭  " & CStr(i) & "列目")
                Include_Pile.CpLst(j) = i
                j = j + 1
            End If
        Next i
        If Not Cmb_gm04.Items.Count() = 0 Then
            Cmb_gm04.SelectedIndex = 0
        End If

    End Sub

    '################################################################################
    '### Set_Grid_Juten_Data ###
    Private Sub Set_Grid_Juten_Data(ByVal Grid As AEC_GRID)

        Dim i As Integer
        ' Writes Jtn_N rows for the current row; the grid needs at least Jtn_N rows. An elevation
        ' of 1.5 shows as "1.500", and a flag of 0 shows "充填無" while any other value shows "充填有".
        For i = 0 To Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Jtn_N - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.JtnHyoko(i), "##0.000")
            If Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Jtn_Hnti(i) = 0 Then
                Grid.Rows(i).Cells(1).Value = "充填無"
            Else
                Grid.Rows(i).Cells(1).Value = "充填有"
            End If
        Next i
        ' Rows past Jtn_N are blanked so text from an earlier fill does not remain.
        For i = Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Jtn_N To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
        Next i

        ' Rows beyond the last filled one are not counted.
        Grid.AEC_RowCount = Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(Include_Pile.Pil_Ret).Kui.Jtn_N

    End Sub

    '################################################################################
    '### Get_Grid_Juten_Data ###
    Private Sub Get_Grid_Juten_Data(ByVal Grid As AEC_GRID, ByVal p As Integer)

        Dim i As Integer, n As Integer
        n = 0
        ' Counts leading rows with both cells non-empty and stops at the first gap, so rows after
        ' a blank are ignored; entries at rows 0 and 2 with row 1 empty give n = 1.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" Then
            Else
                Exit For
            End If
            n = n + 1
        Next i

        ' Stores into row p, which the caller chooses, not necessarily Pil_Ret.
        Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Jtn_N = n

        For i = 0 To Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Jtn_N - 1
            ' Val reads the leading number only, so "2.5m" gives 2.5 and text with no leading
            ' number gives 0.
            Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.JtnHyoko(i) = Val(Grid.Rows(i).Cells(0).Value)
            ' Only the exact text "充填無" maps to 0; any other text in the cell is stored as 1.
            If Grid.Rows(i).Cells(1).Value = "充填無" Then
                Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Jtn_Hnti(i) = 0
            Else
                Include_Pile.Pile(Include_Pile.KuHNum(0)).KRow(p).Kui.Jtn_Hnti(i) = 1
            End If
        Next i

    End Sub

End Class
