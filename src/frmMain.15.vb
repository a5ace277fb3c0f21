' Handles input events for the main form's numbered controls: it keeps the status-bar help text in
' step with the focused control, checks and reformats numbers when text boxes lose focus, redraws
' preview pictures, and loads or saves .bks coefficient files. Most handlers decode a group number
' and an item number from fixed character positions in the control's name, so renaming a control
' changes which message, format rule or drawing it gets. Form-level state such as cLength, cWidth,
' W_Wide, Uk_Pos, MD_TXT_SEL_FLG, Cmb_KB, T_RealP and Y_RealP is written here and read by the
' routines these handlers call. A text box passes through Enter (help and preview), MouseDown
' (select-all toggle), TextChanged and then Leave (format and propagate).
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by both option buttons, so it runs on each side of a switch: once for the button
    ''' being cleared and once for the one being set. Both passes read the live Checked values, so
    ''' the final state is right whichever runs last.
    ''' </summary>
    Private Sub Opt_gm0002_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0003.CheckedChanged, Opt_gm0002.CheckedChanged
        If Opt_gm0002.Checked = True Then   ' 前面
            ' Uk_Pos is 0 only while Opt_gm0002 is checked; any other state, including both
            ' cleared, gives 1.
            Uk_Pos = 0
        Else                                ' 後面
            Uk_Pos = 1
        End If
        ' 基礎モーメント用ラジオボタン設定
        Pic_gm0001.Visible = Opt_gm0001.Checked And Opt_gm0002.Checked
        ' Pic_gm0001 and Pic_gm0002 are shown only while Opt_gm0001 is checked, and then at most
        ' one of them, picked by which of Opt_gm0002 or Opt_gm0003 is set; with Opt_gm0001 cleared
        ' both stay hidden.
        Pic_gm0002.Visible = Opt_gm0001.Checked And Opt_gm0003.Checked

    End Sub
    Private Sub Txt_gm0001_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0001.MouseWheel
    End Sub
    ''' <summary>
    ''' Runs on every keystroke in the length, width and Txt_gm0005 boxes, so cLength, cWidth and
    ''' W_Wide always follow the raw text even before Leave reformats it.
    ''' </summary>
    Private Sub Txt_gm0001_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0005.TextChanged, Txt_gm0002.TextChanged, Txt_gm0001.TextChanged
        ' Val reads the leading number and ignores the rest, so "12a" counts as 12 and an empty
        ' box as 0. Both values must be strictly above 1: a length of 1.000 and a width of 5.000
        ' still keep the second page disabled.
        If Val(Txt_gm0001.Text) > 1# And Val(Txt_gm0002.Text) > 1# Then
            Tab_gm(0).TabPages(1).Enabled = True
        Else
            Tab_gm(0).TabPages(1).Enabled = False
        End If
        cLength = Val(Txt_gm0001.Text)
        cWidth = Val(Txt_gm0002.Text)
        W_Wide = Val(Txt_gm0005.Text)
        ' The two group boxes depend only on W_Wide being non-zero; a negative value still enables
        ' them.
        Gpb_gm0008.Enabled = (W_Wide <> 0#)
        Gpb_gm0010.Enabled = (W_Wide <> 0#)

        ' Called last so it sees the cLength, cWidth and W_Wide values just stored.
        Set_WBan_Enabled()

    End Sub
    ''' <summary>
    ''' Decodes the entered box's name into a group and an item number, shows the matching help text
    ''' and, for group 02, redraws the preview that belongs to the item.
    ''' </summary>
    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0005.Enter, Txt_gm0004.Enter, Txt_gm0003.Enter, Txt_gm0002.Enter, Txt_gm0001.Enter, Txt_gm0009.Enter, Txt_gm0008.Enter, Txt_gm0007.Enter, Txt_gm0006.Enter, Txt_gm0000.Enter,
         Txt_gm0011.Enter, Txt_gm0010.Enter, Txt_gm0018.Enter, Txt_gm0019.Enter, Txt_gm0029.Enter, Txt_gm0028.Enter, Txt_gm0027.Enter, Txt_gm0026.Enter, Txt_gm0025.Enter, Txt_gm0024.Enter, Txt_gm0023.Enter, Txt_gm0022.Enter,
         Txt_gm0021.Enter, Txt_gm0020.Enter, Txt_gm0039.Enter, Txt_gm0038.Enter, Txt_gm0037.Enter, Txt_gm0036.Enter, Txt_gm0035.Enter, Txt_gm0034.Enter, Txt_gm0033.Enter, Txt_gm0032.Enter, Txt_gm0031.Enter, Txt_gm0030.Enter,
         Txt_gm0044.Enter, Txt_gm0043.Enter, Txt_gm0042.Enter, Txt_gm0041.Enter, Txt_gm0040.Enter, Txt_gm0212.Enter, Txt_gm0209.Enter, Txt_gm0208.Enter, Txt_gm0211.Enter, Txt_gm0210.Enter, Txt_gm0207.Enter, Txt_gm0206.Enter,
         Txt_gm0205.Enter, Txt_gm0204.Enter, Txt_gm0203.Enter, Txt_gm0214.Enter, Txt_gm0213.Enter, Txt_gm0218.Enter, Txt_gm0217.Enter, Txt_gm0216.Enter, Txt_gm0215.Enter, Txt_gm0200.Enter, Txt_gm0220.Enter, Txt_gm0202.Enter,
         Txt_gm0201.Enter, Txt_gm0219.Enter, Txt_gm0402.Enter, Txt_gm0401.Enter, Txt_gm0400.Enter, Txt_gm0500.Enter, Txt_gm0702.Enter, Txt_gm0701.Enter, Txt_gm0524B.Enter, Txt_gm0523B.Enter, Txt_gm0522B.Enter, Txt_gm0520.Enter,
         Txt_gm0016.Enter, Txt_gm0015.Enter, Txt_gm0014.Enter, Txt_gm0013.Enter, Txt_gm0012.Enter, Txt_gm0700.Enter, Txt_gm0841.Enter, Txt_gm0840.Enter, Txt_gm0839.Enter, Txt_gm0838.Enter, Txt_gm0846.Enter, Txt_gm0845.Enter,
         Txt_gm0844.Enter, Txt_gm0843.Enter, Txt_gm0842.Enter, Txt_gm0837.Enter, Txt_gm0836.Enter, Txt_gm0835.Enter, Txt_gm0834.Enter, Txt_gm0833.Enter, Txt_gm0832.Enter, Txt_gm0831.Enter, Txt_gm0830.Enter, Txt_gm0826.Enter,
         Txt_gm0825.Enter, Txt_gm0824.Enter, Txt_gm0823.Enter, Txt_gm0822.Enter, Txt_gm0821.Enter, Txt_gm0820.Enter, Txt_gm0819.Enter, Txt_gm0818.Enter, Txt_gm0817.Enter, Txt_gm0816.Enter, Txt_gm0815.Enter, Txt_gm0814.Enter,
         Txt_gm0813.Enter, Txt_gm0812.Enter, Txt_gm0811.Enter, Txt_gm0810.Enter, Txt_gm0809.Enter, Txt_gm0808.Enter, Txt_gm0807.Enter, Txt_gm0806.Enter, Txt_gm0805.Enter, Txt_gm0804.Enter, Txt_gm0803.Enter, Txt_gm0802.Enter,
         Txt_gm0801.Enter, Txt_gm0800.Enter, Txt_gm0017.Enter, Txt_gm0504B.Enter, Txt_gm0503B.Enter, Txt_gm0502B.Enter, Txt_gm0510.Enter, Txt_gm0530.Enter, Txt_gm0853.Enter, Txt_gm0851.Enter, Txt_gm0852.Enter, Txt_gm0850.Enter,
         Txt_gm0854.Enter, Txt_gm0866.Enter, Txt_gm0865.Enter, Txt_gm0864.Enter, Txt_gm0863.Enter, Txt_gm0862.Enter, Txt_gm0861.Enter, Txt_gm0860.Enter, Txt_gm0855.Enter, Txt_gm0859.Enter, Txt_gm0856.Enter, Txt_gm0857.Enter,
         Txt_gm0858.Enter, Txt_gm0103.Enter, Txt_gm0105.Enter, Txt_gm0104.Enter, Txt_gm0100.Enter, Txt_gm0102.Enter, Txt_gm0101.Enter, Txt_gm0705.Enter, Txt_gm0704.Enter, Txt_gm0703.Enter, Txt_gm0706.Enter, Txt_gm0504A.Enter,
         Txt_gm0503A.Enter, Txt_gm0502A.Enter, Txt_gm0524A.Enter, Txt_gm0523A.Enter, Txt_gm0522A.Enter, Txt_gm0231.Enter, Txt_gm0230.Enter, Txt_gm0233.Enter, Txt_gm0232.Enter, Txt_gm0235.Enter, Txt_gm0234.Enter, Txt_gm0237.Enter,
         Txt_gm0236.Enter, Txt_gm0501.Enter, Txt_gm0511.Enter, Txt_gm0521.Enter, Txt_gm0531.Enter, Txt_gm0708.Enter, Txt_gm0709.Enter, Txt_gm0710.Enter, Txt_gm0707.Enter, Txt_gm0505.Enter, Txt_gm0515.Enter, Txt_gm0525.Enter,
         Txt_gm0535.Enter, Txt_gm0047.Enter, Txt_gm0046.Enter, Txt_gm0045.Enter, Txt_gm0403.Enter, Txt_gm0847.Enter, Txt_gm0239.Enter, Txt_gm0241.Enter, Txt_gm0238.Enter, Txt_gm0240.Enter, Txt_gm0711.Enter, Txt_gm0404.Enter,
         Txt_gm0228.Enter, Txt_gm0227.Enter, Txt_gm0226.Enter, Txt_gm0225.Enter, Txt_gm0224.Enter, Txt_gm0223.Enter, Txt_gm0222.Enter, Txt_gm0221.Enter, Txt_gm0229.Enter, Txt_gm0243.Enter, Txt_gm0245.Enter, Txt_gm0242.Enter,
         Txt_gm0244.Enter

        ' l is a local that starts at 0 on every call, which matters for the 42 and 44 cases
        ' below.
        Dim i, j, l, ii As Integer

        Dim T As TextBox         ' あらゆるテキストボックスへの参照。
        ' どのテキストボックスからでも、このコードを実行できる。

        T = sender   ' サブルーチン中のコントロールへの参照。
        ' For a name like "Txt_gm0524B", characters 7-8 give the group ("05", so j = 5) and
        ' characters 9-10 give the item ("24"). An eleventh character marks a variant: "A" adds
        ' 100 and "B" adds 200, so this box ends with ii = 224. Unsuffixed names are ten
        ' characters long and skip that step.
        ii = Val(Mid(T.Name, 9, 2))
        j = Val(Mid(T.Name, 7, 2))
        If Len(T.Name) = 11 Then
            If Mid(T.Name, 11, 1) = "A" Then
                ii = ii + 100
            ElseIf Mid(T.Name, 11, 1) = "B" Then
                ii = ii + 200
            End If
        End If
        ' 基礎モーメント用固定処理
        MD_TXT_SEL_FLG = False


        ' 内法長さタブ時視点固定時共通処理
        If j = 2 Then
            ' Only group 02 boxes have previews. Each case draws into Pic_bm(6)/Pic_gm(6),
            ' Pic_bm(10)/Pic_gm(10) or, through Set_DrawTifuku, a routine that receives 3 or 6.
            ' Other items in the group draw nothing.
            Select Case ii
                Case 3 To 7
                    Call DrawUkehari_T(Pic_bm(6), Pic_gm(6))
                Case 8, 9
                    Call DrawUkehari_D(Pic_bm(6), Pic_gm(6), 0, 0)
                Case 19, 20, 21, 22
                    ' Items 19 and 21 pass 3 and items 20 and 22 pass 6.
                    If ii = 19 Or ii = 21 Then l = 3 Else l = 6
                    Call Set_DrawTifuku(l)
                Case 23 To 28
                    l = 0
                    Call DrawKurumaDome(Pic_bm(10), Pic_gm(10))
                Case 42, 44
                    ' l is still 0 here, because only the 23-28 and 43/45 branches assign it and
                    ' Select Case runs just one branch.
                    Call DrawUkehari_D(Pic_bm(6), Pic_gm(6), 1, l)
                Case 43, 45
                    ' Passes the last row index of GridofGLength; a grid with 5 rows gives 4.
                    l = GridofGLength.RowCount - 1
                    Call DrawUkehari_D(Pic_bm(6), Pic_gm(6), 2, l)
            End Select
        End If
        ' Set_Type_Number is called before Disp_Msg, so Disp_Msg can rely on the sender's type.
        ' The combo, check box and grid handlers below skip this call.
        Call Msg_Lst.Set_Type_Number(sender)
        ' The second argument names the control kind: 0 text box, 1 radio button, 2 combo box, 3
        ' check box, 4 group box, 5 button, 6 grid. The first is the group and the third is the
        ' item.
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(j, 0, ii)

    End Sub
    ''' <summary>
    ''' Shows status help for the focused radio button, using the same name decoding as the text
    ''' boxes.
    ''' </summary>
    Private Sub Opt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0603.Enter, Opt_gm0602.Enter, Opt_gm0601.Enter, Opt_gm0600.Enter, Opt_gm0003.Enter, Opt_gm0002.Enter, Opt_gm0001.Enter, Opt_gm0000.Enter,
         Opt_gm0005.Enter, Opt_gm0004.Enter, Opt_gm0007.Enter, Opt_gm0006.Enter, Opt_gm0202.Enter, Opt_gm0201.Enter, Opt_gm0200.Enter, Opt_gm0207.Enter, Opt_gm0206.Enter, Opt_gm0204.Enter, Opt_gm0203.Enter, Opt_gm0321.Enter,
         Opt_gm0320.Enter, Opt_gm0304.Enter, Opt_gm0305.Enter, Opt_gm0301.Enter, Opt_gm0303.Enter, Opt_gm0300.Enter, Opt_gm0325.Enter, Opt_gm0324.Enter, Opt_gm0323.Enter, Opt_gm0322.Enter, Opt_gm0504.Enter, Opt_gm0503.Enter,
         Opt_gm0502.Enter, Opt_gm0501.Enter, Opt_gm0500.Enter, Opt_gm0528B.Enter, Opt_gm0527B.Enter, Opt_gm0524.Enter, Opt_gm0523.Enter, Opt_gm0522.Enter, Opt_gm0521.Enter, Opt_gm0520.Enter, Opt_gm0702.Enter, Opt_gm0701.Enter,
         Opt_gm0700.Enter, Opt_gm0706.Enter, Opt_gm0705.Enter, Opt_gm0710.Enter, Opt_gm0709.Enter, Opt_gm0708.Enter, Opt_gm0707.Enter, Opt_gm0704.Enter, Opt_gm0703.Enter, Opt_gm0103.Enter, Opt_gm0716.Enter, Opt_gm0715.Enter,
         Opt_gm0100.Enter, Opt_gm0101.Enter, Opt_gm0508B.Enter, Opt_gm0507B.Enter, Opt_gm0514.Enter, Opt_gm0513.Enter, Opt_gm0512.Enter, Opt_gm0511.Enter, Opt_gm0510.Enter, Opt_gm0534.Enter, Opt_gm0533.Enter, Opt_gm0532.Enter,
         Opt_gm0531.Enter, Opt_gm0530.Enter, Opt_gm0714.Enter, Opt_gm0713.Enter, Opt_gm0712.Enter, Opt_gm0711.Enter, Opt_gm0718.Enter, Opt_gm0717.Enter, Opt_gm0720.Enter, Opt_gm0719.Enter, Opt_gm0801.Enter, Opt_gm0800.Enter,
         Opt_gm0809.Enter, Opt_gm0808.Enter, Opt_gm0807.Enter, Opt_gm0806.Enter, Opt_gm0805.Enter, Opt_gm0804.Enter, Opt_gm0803.Enter, Opt_gm0802.Enter, Opt_gm0104.Enter, Opt_gm0728.Enter, Opt_gm0727.Enter, Opt_gm0726.Enter,
         Opt_gm0725.Enter, Opt_gm0724.Enter, Opt_gm0723.Enter, Opt_gm0721.Enter, Opt_gm0722.Enter, Opt_gm0302.Enter, Opt_gm0508A.Enter, Opt_gm0507A.Enter, Opt_gm0528A.Enter, Opt_gm0527A.Enter, Opt_gm0009.Enter, Opt_gm0008.Enter,
         Opt_gm0508.Enter, Opt_gm0507.Enter, Opt_gm0518.Enter, Opt_gm0517.Enter, Opt_gm0528.Enter, Opt_gm0527.Enter, Opt_gm0538.Enter, Opt_gm0537.Enter, Opt_gm0506A.Enter, Opt_gm0505A.Enter, Opt_gm0506B.Enter, Opt_gm0505B.Enter,
         Opt_gm0526A.Enter, Opt_gm0525A.Enter, Opt_gm0526B.Enter, Opt_gm0525B.Enter, Opt_gm0732.Enter, Opt_gm0731.Enter, Opt_gm0214.Enter, Opt_gm0213.Enter, Opt_gm0010.Enter, Opt_gm0016.Enter, Opt_gm0015.Enter, Opt_gm0018.Enter,
         Opt_gm0017.Enter, Opt_gm0012.Enter, Opt_gm0011.Enter, Opt_gm0014.Enter, Opt_gm0013.Enter, Opt_gm0730.Enter, Opt_gm0729.Enter, Opt_gm0733.Enter, Opt_gm0734.Enter, Opt_gm0738.Enter, Opt_gm0737.Enter, Opt_gm0739.Enter,
         Opt_gm0740.Enter, Opt_gm0742.Enter, Opt_gm0741.Enter, Opt_gm0744.Enter, Opt_gm0743.Enter, Opt_gm0745.Enter



        Dim t As RadioButton     ' あらゆるラジオボタンへの参照。
        ' どのラジオボタンからでも、このコードを実行できる。
        Dim ii As Integer
        t = sender                  ' サブルーチン中のコントロールへの参照。
        ' Same positions as the text-box names, but here ii is the group and jj is the item;
        ' "Opt_gm0528B" gives ii = 5 and jj = 228.
        ii = Val(Mid(t.Name, 7, 2))
        Dim jj As Integer
        jj = Val(Mid(t.Name, 9, 2))
        If Len(t.Name) = 11 Then
            If Mid(t.Name, 11, 1) = "A" Then
                jj = jj + 100
            ElseIf Mid(t.Name, 11, 1) = "B" Then
                jj = jj + 200
            End If
        End If
        Call Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(ii, 1, jj)

    End Sub
    ''' <summary>
    ''' Name "Cmb_gm0510" gives group 5 and item 10. Combo names have no letter suffix, so no
    ''' 100/200 offset is applied.
    ''' </summary>
    Private Sub Cmb_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0001.Enter, Cmb_gm0002.Enter, Cmb_gm0010.Enter, Cmb_gm0011.Enter, Cmb_gm0012.Enter, Cmb_gm0013.Enter, Cmb_gm0014.Enter, Cmb_gm0015.Enter, Cmb_gm0016.Enter, Cmb_gm0017.Enter, Cmb_gm0020.Enter, Cmb_gm0021.Enter, Cmb_gm0510.Enter, Cmb_gm0530.Enter, Cmb_gm0500.Enter, Cmb_gm0520.Enter, Cmb_gm0540.Enter, Cmb_gm0543.Enter
        Dim t As ComboBox
        Dim i, j As Integer
        t = sender                  ' サブルーチン中のコントロールへの参照。
        i = Val(Mid(t.Name, 7, 2))
        j = Val(Mid(t.Name, 9, 2))

        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(i, 2, j)
    End Sub
    ''' <summary>
    ''' Same decoding as the combo boxes, with kind 3 passed to Disp_Msg.
    ''' </summary>
    Private Sub Chk_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0000.Enter, Chk_gm0005.Enter, Chk_gm0004.Enter, Chk_gm0003.Enter, Chk_gm0002.Enter, Chk_gm0001.Enter, Chk_gm0006.Enter, Chk_gm0200.Enter,
        Chk_gm0500.Enter, Chk_gm0520.Enter, Chk_gm0701.Enter, Chk_gm0704.Enter, Chk_gm0703.Enter, Chk_gm0702.Enter, Chk_gm0510.Enter, Chk_gm0530.Enter, Chk_gm0083.Enter, Chk_gm0082.Enter, Chk_gm0081.Enter, Chk_gm0080.Enter,
        Chk_gm0202.Enter, Chk_gm0201.Enter, Chk_gm0203.Enter, Chk_gm0710.Enter, Chk_gm0036.Enter, Chk_gm0035.Enter, Chk_gm0034.Enter, Chk_gm0033.Enter, Chk_gm0032.Enter, Chk_gm0031.Enter, Chk_gm0030.Enter, Chk_gm0026.Enter,
        Chk_gm0025.Enter, Chk_gm0024.Enter, Chk_gm0023.Enter, Chk_gm0022.Enter, Chk_gm0021.Enter, Chk_gm0020.Enter, Chk_gm0016.Enter, Chk_gm0015.Enter, Chk_gm0014.Enter, Chk_gm0013.Enter, Chk_gm0012.Enter, Chk_gm0011.Enter,
        Chk_gm0010.Enter, Chk_gm0501.Enter, Chk_gm0511.Enter, Chk_gm0521.Enter, Chk_gm0531.Enter, Chk_gm0502.Enter, Chk_gm0512.Enter, Chk_gm0522.Enter, Chk_gm0532.Enter
        Dim t As CheckBox
        Dim i, j As Integer
        t = sender                  ' サブルーチン中のコントロールへの参照。
        i = Val(Mid(t.Name, 7, 2))
        j = Val(Mid(t.Name, 9, 2))

        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(i, 3, j)
    End Sub
    ''' <summary>
    ''' Fires when the pointer moves over a group box, not on focus. Only the two digits after the
    ''' group are read and any suffix is ignored, so Gpb_gm0527A and Gpb_gm0527B both show item 27's
    ''' message.
    ''' </summary>
    Private Sub Gpb_gm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gpb_gm0004.MouseEnter, Gpb_gm0002.MouseEnter, Gpb_gm0005.MouseEnter, Gpb_gm0000.MouseEnter, Gpb_gm0001.MouseEnter, Gpb_gm0032.MouseEnter,
         Gpb_gm0006.MouseEnter, Gpb_gm0007.MouseEnter, Gpb_gm0008.MouseEnter, Gpb_gm0013.MouseEnter, Gpb_gm0011.MouseEnter, Gpb_gm0009.MouseEnter, Gpb_gm0014.MouseEnter, Gpb_gm0016.MouseEnter, Gpb_gm0015.MouseEnter, Gpb_gm0017.MouseEnter,
         Gpb_gm0019.MouseEnter, Gpb_gm0018.MouseEnter, Gpb_gm0020.MouseEnter, Gpb_gm0022.MouseEnter, Gpb_gm0021.MouseEnter, Gpb_gm0206.MouseEnter, Gpb_gm0205.MouseEnter, Gpb_gm0204.MouseEnter, Gpb_gm0203.MouseEnter, Gpb_gm0207.MouseEnter,
         Gpb_gm0208.MouseEnter, Gpb_gm0211.MouseEnter, Gpb_gm0223.MouseEnter, Gpb_gm0222.MouseEnter, Gpb_gm0301.MouseEnter, Gpb_gm0302.MouseEnter, Gpb_gm0300.MouseEnter, Gpb_gm0500.MouseEnter, Gpb_gm0527B.MouseEnter, Gpb_gm0503.MouseEnter,
         Gpb_gm0502.MouseEnter, Gpb_gm0501.MouseEnter, Gpb_gm0711.MouseEnter, Gpb_gm0504.MouseEnter, Gpb_gm0523.MouseEnter, Gpb_gm0524.MouseEnter, Gpb_gm0522.MouseEnter, Gpb_gm0520.MouseEnter, Gpb_gm0521.MouseEnter, Gpb_gm0700.MouseEnter,
         Gpb_gm0701.MouseEnter, Gpb_gm0703.MouseEnter, Gpb_gm0704.MouseEnter, Gpb_gm0705.MouseEnter, Gpb_gm0702.MouseEnter, Gpb_gm0101.MouseEnter, Gpb_gm0709.MouseEnter, Gpb_gm0706.MouseEnter, Gpb_gm0210.MouseEnter, Gpb_gm0201.MouseEnter,
         Gpb_gm0202.MouseEnter, Gpb_gm0010.MouseEnter, Gpb_gm0803.MouseEnter, Gpb_gm0802.MouseEnter, Gpb_gm0801.MouseEnter, Gpb_gm0800.MouseEnter, Gpb_gm0716.MouseEnter, Gpb_gm0012.MouseEnter, Gpb_gm0100.MouseEnter, Gpb_gm0200.MouseEnter,
         Gpb_gm0507B.MouseEnter, Gpb_gm0513.MouseEnter, Gpb_gm0514.MouseEnter, Gpb_gm0512.MouseEnter, Gpb_gm0510.MouseEnter, Gpb_gm0511.MouseEnter, Gpb_gm0533.MouseEnter, Gpb_gm0534.MouseEnter, Gpb_gm0532.MouseEnter, Gpb_gm0530.MouseEnter,
         Gpb_gm0531.MouseEnter, Gpb_gm0708.MouseEnter, Gpb_gm0718.MouseEnter, Gpb_gm0719.MouseEnter, Gpb_gm0810.MouseEnter, Gpb_gm0811.MouseEnter, Gpb_gm0820.MouseEnter, Gpb_gm0823.MouseEnter, Gpb_gm0826.MouseEnter, Gpb_gm0825.MouseEnter,
         Gpb_gm0824.MouseEnter, Gpb_gm0822.MouseEnter, Gpb_gm0821.MouseEnter, Gpb_gm0102.MouseEnter, Gpb_gm0209.MouseEnter, Gpb_gm0715.MouseEnter, Gpb_gm0712.MouseEnter, Gpb_gm0714.MouseEnter, Gpb_gm0713.MouseEnter, Gpb_gm0717.MouseEnter,
         Gpb_gm0506A.MouseEnter, Gpb_gm0507A.MouseEnter, Gpb_gm0526A.MouseEnter, Gpb_gm0527A.MouseEnter, Gpb_gm0023.MouseEnter, Gpb_gm0506.MouseEnter, Gpb_gm0516.MouseEnter, Gpb_gm0526.MouseEnter, Gpb_gm0536.MouseEnter, Gpb_gm0707.MouseEnter,
         Gpb_gm0031.MouseEnter, Gpb_gm0033.MouseEnter, Gpb_gm0030.MouseEnter, Gpb_gm0035.MouseEnter, Gpb_gm0036.MouseEnter, Gpb_gm0003.MouseEnter, Gpb_gm0034.MouseEnter, Gpb_gm0710.MouseEnter, Gpb_gm0720.MouseEnter, Gpb_gm0722.MouseEnter

        Dim t As GroupBox
        Dim i, j As Integer
        t = sender                  ' サブルーチン中のコントロールへの参照。
        i = Val(Mid(t.Name, 7, 2))
        j = Val(Mid(t.Name, 9, 2))
        Call Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(i, 4, j)

    End Sub
    ''' <summary>
    ''' Wired to both keyboard Enter and MouseEnter, so the help text appears whether the button is
    ''' reached with Tab or by pointing. "Btn_gm0610" gives group 6 and item 10.
    ''' </summary>
    Private Sub Bt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm0610.Enter, Btn_gm0610.MouseEnter, Btn_gm0025.Enter, Btn_gm0025.MouseEnter, Btn_gm0024.Enter, Btn_gm0024.MouseEnter,
         Btn_gm0420.Enter, Btn_gm0420.MouseEnter, Btn_gm0414.Enter, Btn_gm0414.MouseEnter, Btn_gm0404.Enter, Btn_gm0404.MouseEnter, Btn_gm0504.Enter, Btn_gm0504.MouseEnter, Btn_gm0505.Enter, Btn_gm0505.MouseEnter,
         Btn_gm0525.Enter, Btn_gm0525.MouseEnter, Btn_gm0524.Enter, Btn_gm0524.MouseEnter, Btn_gm0104.Enter, Btn_gm0104.MouseEnter, Btn_gm0114.Enter, Btn_gm0114.MouseEnter, Btn_gm0704.Enter, Btn_gm0704.MouseEnter,
         Btn_gm0714.Enter, Btn_gm0714.MouseEnter, Btn_gm0544.Enter, Btn_gm0544.MouseEnter, Btn_gm0559.Enter, Btn_gm0559.MouseEnter, Btn_gm0554.Enter, Btn_gm0554.MouseEnter, Btn_gm0569.Enter, Btn_gm0569.MouseEnter,
         Btn_gm0564.Enter, Btn_gm0564.MouseEnter, Btn_gm0515.Enter, Btn_gm0515.MouseEnter, Btn_gm0514.Enter, Btn_gm0514.MouseEnter, Btn_gm0535.Enter, Btn_gm0535.MouseEnter, Btn_gm0534.Enter, Btn_gm0534.MouseEnter,
         Btn_gm0125.Enter, Btn_gm0125.MouseEnter, Btn_gm0135.Enter, Btn_gm0135.MouseEnter, Btn_gm0134.Enter, Btn_gm0134.MouseEnter, Btn_gm0124.Enter, Btn_gm0124.MouseEnter, Btn_gm0549.Enter, Btn_gm0549.MouseEnter
        Dim t As Button
        Dim i, j As Integer
        t = sender                  ' サブルーチン中のコントロールへの参照。
        i = Val(Mid(t.Name, 7, 2))
        j = Val(Mid(t.Name, 9, 2))
        Call Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(i, 5, j)
    End Sub
    ''' <summary>
    ''' Grid help uses fixed codes chosen by the grid's name: GridofKuiSun maps to (1, 6, 0) and
    ''' GridofKuiHky0 to (1, 6, 1).
    ''' </summary>
    Private Sub Grid_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofKuiSun.MouseEnter, GridofKuiHky0.MouseEnter
        Dim t As GARDENIA_GRID
        Dim i, j As Integer
        t = sender                  ' サブルーチン中のコントロールへの参照。
        If t.Name = "GridofKuiSun" Then
            i = 1 : j = 0
        ElseIf t.Name = "GridofKuiHky0" Then
            i = 1 : j = 1
        ElseIf t.Name = "GridofRCJBK_Jiju" Then
            i = 2 : j = 0
        ElseIf t.Name = "GridofHoroLen" Then
            i = 2 : j = 1
        End If
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(i, 6, j)

    End Sub
    ''' <summary>
    ''' Opens the frmMSK window aligned with this form's left edge, just below the top of Tab_C006
    ''' after allowing for the title-bar height, then loads it with the tab indexes held in Draw_BK.
    ''' </summary>
    Private Sub Tab_P600_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_P600.DoubleClick
        frmMSK.Show()
        frmMSK.SetDesktopLocation(Me.Location.X, Me.Location.Y + Tab_C006.Top + SystemInformation.CaptionHeight)
        frmMSK.Get_Sanbashi_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
    End Sub
    ''' <summary>
    ''' Clears the status bar when the pointer is over a tab page, so help from a control left
    ''' earlier does not stay on screen.
    ''' </summary>
    Private Sub Tab_P_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_P000.MouseEnter, Tab_P001.MouseEnter, Tab_P002.MouseEnter, Tab_P100.MouseEnter, Tab_P101.MouseEnter, Tab_P102.MouseEnter, Tab_P200.MouseEnter, Tab_P201.MouseEnter, Tab_P202.MouseEnter, Tab_P203.MouseEnter, Tab_P204.MouseEnter, Tab_P205.MouseEnter, Tab_P206.MouseEnter, Tab_P207.MouseEnter, Tab_P208.MouseEnter, Tab_P301.MouseEnter, Tab_P400.MouseEnter, Tab_P500.MouseEnter, Tab_P600.MouseEnter, Tab_P700.MouseEnter, Tab_P800.MouseEnter

        ToolStripStatusLabel1.Text = ""
    End Sub
    ''' <summary>
    ''' Alternates MD_TXT_SEL_FLG on each click. Because Enter and Leave reset it to False, the
    ''' first click after entering a box selects all its text, and a second click leaves the
    ''' selection so the caret can be placed. A third click selects all again.
    ''' </summary>
    Private Sub Txt_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0005.MouseDown, Txt_gm0004.MouseDown, Txt_gm0003.MouseDown, Txt_gm0002.MouseDown, Txt_gm0001.MouseDown, Txt_gm0009.MouseDown, Txt_gm0008.MouseDown, Txt_gm0007.MouseDown, Txt_gm0006.MouseDown, Txt_gm0000.MouseDown,
        Txt_gm0011.MouseDown, Txt_gm0010.MouseDown, Txt_gm0018.MouseDown, Txt_gm0019.MouseDown, Txt_gm0029.MouseDown, Txt_gm0028.MouseDown, Txt_gm0027.MouseDown, Txt_gm0026.MouseDown, Txt_gm0025.MouseDown, Txt_gm0024.MouseDown, Txt_gm0023.MouseDown, Txt_gm0022.MouseDown,
        Txt_gm0021.MouseDown, Txt_gm0020.MouseDown, Txt_gm0039.MouseDown, Txt_gm0038.MouseDown, Txt_gm0037.MouseDown, Txt_gm0036.MouseDown, Txt_gm0035.MouseDown, Txt_gm0034.MouseDown, Txt_gm0033.MouseDown, Txt_gm0032.MouseDown, Txt_gm0031.MouseDown, Txt_gm0030.MouseDown,
        Txt_gm0044.MouseDown, Txt_gm0043.MouseDown, Txt_gm0042.MouseDown, Txt_gm0041.MouseDown, Txt_gm0040.MouseDown, Txt_gm0212.MouseDown, Txt_gm0209.MouseDown, Txt_gm0208.MouseDown, Txt_gm0211.MouseDown, Txt_gm0210.MouseDown, Txt_gm0207.MouseDown, Txt_gm0206.MouseDown,
        Txt_gm0205.MouseDown, Txt_gm0204.MouseDown, Txt_gm0203.MouseDown, Txt_gm0214.MouseDown, Txt_gm0213.MouseDown, Txt_gm0218.MouseDown, Txt_gm0217.MouseDown, Txt_gm0216.MouseDown, Txt_gm0215.MouseDown, Txt_gm0200.MouseDown, Txt_gm0220.MouseDown, Txt_gm0202.MouseDown,
        Txt_gm0201.MouseDown, Txt_gm0219.MouseDown, Txt_gm0402.MouseDown, Txt_gm0401.MouseDown, Txt_gm0400.MouseDown, Txt_gm0500.MouseDown, Txt_gm0702.MouseDown, Txt_gm0701.MouseDown, Txt_gm0524B.MouseDown, Txt_gm0523B.MouseDown, Txt_gm0522B.MouseDown, Txt_gm0520.MouseDown,
        Txt_gm0016.MouseDown, Txt_gm0015.MouseDown, Txt_gm0014.MouseDown, Txt_gm0013.MouseDown, Txt_gm0012.MouseDown, Txt_gm0700.MouseDown, Txt_gm0841.MouseDown, Txt_gm0840.MouseDown, Txt_gm0839.MouseDown, Txt_gm0838.MouseDown, Txt_gm0846.MouseDown, Txt_gm0845.MouseDown,
        Txt_gm0844.MouseDown, Txt_gm0843.MouseDown, Txt_gm0842.MouseDown, Txt_gm0837.MouseDown, Txt_gm0836.MouseDown, Txt_gm0835.MouseDown, Txt_gm0834.MouseDown, Txt_gm0833.MouseDown, Txt_gm0832.MouseDown, Txt_gm0831.MouseDown, Txt_gm0830.MouseDown, Txt_gm0826.MouseDown,
        Txt_gm0825.MouseDown, Txt_gm0824.MouseDown, Txt_gm0823.MouseDown, Txt_gm0822.MouseDown, Txt_gm0821.MouseDown, Txt_gm0820.MouseDown, Txt_gm0819.MouseDown, Txt_gm0818.MouseDown, Txt_gm0817.MouseDown, Txt_gm0816.MouseDown, Txt_gm0815.MouseDown, Txt_gm0814.MouseDown,
        Txt_gm0813.MouseDown, Txt_gm0812.MouseDown, Txt_gm0811.MouseDown, Txt_gm0810.MouseDown, Txt_gm0809.MouseDown, Txt_gm0808.MouseDown, Txt_gm0807.MouseDown, Txt_gm0806.MouseDown, Txt_gm0805.MouseDown, Txt_gm0804.MouseDown, Txt_gm0803.MouseDown, Txt_gm0802.MouseDown,
        Txt_gm0801.MouseDown, Txt_gm0800.MouseDown, Txt_gm0017.MouseDown, Txt_gm0504B.MouseDown, Txt_gm0503B.MouseDown, Txt_gm0502B.MouseDown, Txt_gm0510.MouseDown, Txt_gm0530.MouseDown, Txt_gm0853.MouseDown, Txt_gm0851.MouseDown, Txt_gm0852.MouseDown, Txt_gm0850.MouseDown,
        Txt_gm0854.MouseDown, Txt_gm0866.MouseDown, Txt_gm0865.MouseDown, Txt_gm0864.MouseDown, Txt_gm0863.MouseDown, Txt_gm0862.MouseDown, Txt_gm0861.MouseDown, Txt_gm0860.MouseDown, Txt_gm0855.MouseDown, Txt_gm0859.MouseDown, Txt_gm0856.MouseDown, Txt_gm0857.MouseDown,
        Txt_gm0858.MouseDown, Txt_gm0103.MouseDown, Txt_gm0105.MouseDown, Txt_gm0104.MouseDown, Txt_gm0100.MouseDown, Txt_gm0102.MouseDown, Txt_gm0101.MouseDown, Txt_gm0705.MouseDown, Txt_gm0704.MouseDown, Txt_gm0703.MouseDown, Txt_gm0706.MouseDown, Txt_gm0504A.MouseDown,
        Txt_gm0503A.MouseDown, Txt_gm0502A.MouseDown, Txt_gm0524A.MouseDown, Txt_gm0523A.MouseDown, Txt_gm0522A.MouseDown, Txt_gm0231.MouseDown, Txt_gm0230.MouseDown, Txt_gm0233.MouseDown, Txt_gm0232.MouseDown, Txt_gm0235.MouseDown, Txt_gm0234.MouseDown, Txt_gm0237.MouseDown,
        Txt_gm0236.MouseDown, Txt_gm0501.MouseDown, Txt_gm0511.MouseDown, Txt_gm0521.MouseDown, Txt_gm0531.MouseDown, Txt_gm0708.MouseDown, Txt_gm0709.MouseDown, Txt_gm0710.MouseDown, Txt_gm0707.MouseDown, Txt_gm0505.MouseDown, Txt_gm0515.MouseDown, Txt_gm0525.MouseDown,
        Txt_gm0535.MouseDown, Txt_gm0047.MouseDown, Txt_gm0046.MouseDown, Txt_gm0045.MouseDown, Txt_gm0403.MouseDown, Txt_gm0847.MouseDown, Txt_gm0239.MouseDown, Txt_gm0241.MouseDown, Txt_gm0238.MouseDown, Txt_gm0240.MouseDown, Txt_gm0711.MouseDown, Txt_gm0404.MouseDown,
        Txt_gm0228.MouseDown, Txt_gm0227.MouseDown, Txt_gm0226.MouseDown, Txt_gm0225.MouseDown, Txt_gm0224.MouseDown, Txt_gm0223.MouseDown, Txt_gm0222.MouseDown, Txt_gm0221.MouseDown, Txt_gm0229.MouseDown, Txt_gm0243.MouseDown, Txt_gm0245.MouseDown, Txt_gm0242.MouseDown,
        Txt_gm0244.MouseDown

        Dim t As TextBox
        t = sender
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then
            t.SelectAll()
        End If

    End Sub
    ''' <summary>
    ''' Dispatches by group to a per-group routine that checks and reformats the value as focus
    ''' leaves, and for some boxes recomputes dependent data.
    ''' </summary>
    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0005.Leave, Txt_gm0004.Leave, Txt_gm0003.Leave, Txt_gm0002.Leave, Txt_gm0001.Leave, Txt_gm0009.Leave, Txt_gm0008.Leave, Txt_gm0007.Leave, Txt_gm0006.Leave,
         Txt_gm0011.Leave, Txt_gm0010.Leave, Txt_gm0018.Leave, Txt_gm0019.Leave, Txt_gm0029.Leave, Txt_gm0028.Leave, Txt_gm0027.Leave, Txt_gm0026.Leave, Txt_gm0025.Leave, Txt_gm0024.Leave, Txt_gm0023.Leave, Txt_gm0022.Leave,
         Txt_gm0021.Leave, Txt_gm0020.Leave, Txt_gm0039.Leave, Txt_gm0038.Leave, Txt_gm0037.Leave, Txt_gm0036.Leave, Txt_gm0035.Leave, Txt_gm0034.Leave, Txt_gm0033.Leave, Txt_gm0032.Leave, Txt_gm0031.Leave, Txt_gm0030.Leave,
         Txt_gm0044.Leave, Txt_gm0043.Leave, Txt_gm0042.Leave, Txt_gm0041.Leave, Txt_gm0040.Leave, Txt_gm0212.Leave, Txt_gm0209.Leave, Txt_gm0208.Leave, Txt_gm0211.Leave, Txt_gm0210.Leave, Txt_gm0207.Leave, Txt_gm0206.Leave,
         Txt_gm0205.Leave, Txt_gm0204.Leave, Txt_gm0203.Leave, Txt_gm0214.Leave, Txt_gm0213.Leave, Txt_gm0218.Leave, Txt_gm0217.Leave, Txt_gm0216.Leave, Txt_gm0215.Leave, Txt_gm0200.Leave, Txt_gm0220.Leave, Txt_gm0202.Leave,
         Txt_gm0201.Leave, Txt_gm0219.Leave, Txt_gm0402.Leave, Txt_gm0401.Leave, Txt_gm0400.Leave, Txt_gm0500.Leave, Txt_gm0702.Leave, Txt_gm0701.Leave, Txt_gm0524B.Leave, Txt_gm0523B.Leave, Txt_gm0522B.Leave, Txt_gm0520.Leave,
         Txt_gm0016.Leave, Txt_gm0015.Leave, Txt_gm0014.Leave, Txt_gm0013.Leave, Txt_gm0012.Leave, Txt_gm0700.Leave, Txt_gm0841.Leave, Txt_gm0840.Leave, Txt_gm0839.Leave, Txt_gm0838.Leave, Txt_gm0846.Leave, Txt_gm0845.Leave,
         Txt_gm0844.Leave, Txt_gm0843.Leave, Txt_gm0842.Leave, Txt_gm0837.Leave, Txt_gm0836.Leave, Txt_gm0835.Leave, Txt_gm0834.Leave, Txt_gm0833.Leave, Txt_gm0832.Leave, Txt_gm0831.Leave, Txt_gm0830.Leave, Txt_gm0826.Leave,
         Txt_gm0825.Leave, Txt_gm0824.Leave, Txt_gm0823.Leave, Txt_gm0822.Leave, Txt_gm0821.Leave, Txt_gm0820.Leave, Txt_gm0819.Leave, Txt_gm0818.Leave, Txt_gm0817.Leave, Txt_gm0816.Leave, Txt_gm0815.Leave, Txt_gm0814.Leave,
         Txt_gm0813.Leave, Txt_gm0812.Leave, Txt_gm0811.Leave, Txt_gm0810.Leave, Txt_gm0809.Leave, Txt_gm0808.Leave, Txt_gm0807.Leave, Txt_gm0806.Leave, Txt_gm0805.Leave, Txt_gm0804.Leave, Txt_gm0803.Leave, Txt_gm0802.Leave,
         Txt_gm0801.Leave, Txt_gm0800.Leave, Txt_gm0017.Leave, Txt_gm0504B.Leave, Txt_gm0503B.Leave, Txt_gm0502B.Leave, Txt_gm0510.Leave, Txt_gm0530.Leave, Txt_gm0853.Leave, Txt_gm0851.Leave, Txt_gm0852.Leave, Txt_gm0850.Leave,
         Txt_gm0854.Leave, Txt_gm0866.Leave, Txt_gm0865.Leave, Txt_gm0864.Leave, Txt_gm0863.Leave, Txt_gm0862.Leave, Txt_gm0861.Leave, Txt_gm0860.Leave, Txt_gm0855.Leave, Txt_gm0859.Leave, Txt_gm0856.Leave, Txt_gm0857.Leave,
         Txt_gm0858.Leave, Txt_gm0103.Leave, Txt_gm0105.Leave, Txt_gm0104.Leave, Txt_gm0100.Leave, Txt_gm0102.Leave, Txt_gm0101.Leave, Txt_gm0705.Leave, Txt_gm0704.Leave, Txt_gm0703.Leave, Txt_gm0706.Leave, Txt_gm0504A.Leave,
         Txt_gm0503A.Leave, Txt_gm0502A.Leave, Txt_gm0524A.Leave, Txt_gm0523A.Leave, Txt_gm0522A.Leave, Txt_gm0231.Leave, Txt_gm0230.Leave, Txt_gm0233.Leave, Txt_gm0232.Leave, Txt_gm0235.Leave, Txt_gm0234.Leave, Txt_gm0237.Leave,
         Txt_gm0236.Leave, Txt_gm0501.Leave, Txt_gm0511.Leave, Txt_gm0521.Leave, Txt_gm0531.Leave, Txt_gm0708.Leave, Txt_gm0709.Leave, Txt_gm0710.Leave, Txt_gm0707.Leave, Txt_gm0505.Leave, Txt_gm0515.Leave, Txt_gm0525.Leave,
         Txt_gm0535.Leave, Txt_gm0047.Leave, Txt_gm0046.Leave, Txt_gm0045.Leave, Txt_gm0403.Leave, Txt_gm0847.Leave, Txt_gm0239.Leave, Txt_gm0241.Leave, Txt_gm0238.Leave, Txt_gm0240.Leave, Txt_gm0711.Leave, Txt_gm0404.Leave,
         Txt_gm0228.Leave, Txt_gm0227.Leave, Txt_gm0226.Leave, Txt_gm0225.Leave, Txt_gm0224.Leave, Txt_gm0223.Leave, Txt_gm0222.Leave, Txt_gm0221.Leave, Txt_gm0229.Leave, Txt_gm0243.Leave, Txt_gm0245.Leave, Txt_gm0242.Leave,
         Txt_gm0244.Leave

        Dim t As TextBox

        Dim i, j, k As Integer
        t = sender
        ' テキストボックスＩＮＤＥＸ処理
        j = Mid(t.Name, 8, 3)
        i = Int(j / 100)
        j = j - i * 100
        ' Clears the click toggle so the next MouseDown after re-entry starts by selecting all
        ' again.
        MD_TXT_SEL_FLG = False
        Select Case i
            Case 0

                Select Case j
                    ' Group 0 items 10 and 11 are not formatted; they go straight to
                    ' Set_KuiCount_Data with 0 or 1.
                    Case 0 To 9, 12 To 47
                        ' Groups without a Case do nothing on Leave.
                        Leave_Txt_gm00(j, t)
                    Case 10, 11                         ' 杭本数
                        Call Set_KuiCount_Data(j - 10)
                End Select

            Case 1
                Call Leave_Txt_gm01(j, t)
            Case 2
                Call Leave_Txt_gm02(j, t)
            Case 4
                Call Leave_Txt_gm04(t)
            Case 5
                Call Leave_Txt_gm05(t)                  ' 控え

            Case 7
                Call Leave_Txt_gm07(j, t)
            Case 8
                Call Leave_Txt_gm08(j, t)
        End Select

    End Sub
    ''' <summary>
    ''' Checks and formats a group 0 value, then for the length, width and Txt_gm0005 boxes updates
    ''' the form's dimensions and redraws everything that depends on them.
    ''' </summary>
    Private Sub Leave_Txt_gm00(ByVal Index As Integer, ByVal Txt As TextBox)

        ' エラーメッセージ処理
        If IsNumeric(Txt.Text) = False Then
            ' Text that is not numeric is replaced by "0" before the message box, so the
            ' formatting below always has a number to work on.
            Txt.Text = "0"
            MsgBox("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意")
        End If
        ' Items 12 and up, except 17, may not be negative; item 17 and the lower items accept
        ' negative values, apart from items 1 and 2 checked next.
        If Index >= 12 And Index <> 17 Then
            If Val(Txt_gm00(Index).Text) < 0 Then
                Txt.Text = "0"
                MsgBox("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意")
            End If
        End If
        If Index = 1 Or Index = 2 Then
            If Val(Txt.Text) < 0 Then
                Txt.Text = "0"
                MsgBox("適切な値を入力して下さい", MsgBoxStyle.Exclamation, "注意")
            End If
        End If

        ' Sets display precision by item: "#0.000" turns "2.5" into "2.500", "0.00" turns "3" into
        ' "3.00", and "#0.0" turns "0.25" into "0.3" after rounding. Items outside these lists
        ' keep their text as typed.
        Select Case Index
            ' ｍ未満３桁表示
            Case 1 To 9, 12, 14, 17, 19
                Txt.Text = Format(Val(Txt.Text), "#0.000")
                ' ｍ未満２桁表示
            Case 20 To 44
                Txt.Text = Format(Val(Txt.Text), "0.00")
                ' ｍ未満１桁表示
            Case 13, 15, 16, 18, 45 To 47
                Txt.Text = Format(Val(Txt.Text), "#0.0")

        End Select

        ' Items 1, 2 and 5 drive the overall geometry, so the form fields and Blgdata.Kihon are
        ' refreshed from the already formatted text before any redraw.
        If Index = 1 Or Index = 2 Or Index = 5 Then
            cLength = Val(Txt_gm0001.Text)
            cWidth = Val(Txt_gm0002.Text)
            W_Wide = Val(Txt_gm0005.Text)
            Blgdata.Kihon.B_Length = Val(Txt_gm00(1).Text)
            Blgdata.Kihon.B_Width = Val(Txt_gm00(2).Text)
            ' Redraws the plan in Pic_bm(0)/Pic_gm(0) from the new dimensions, using the combo,
            ' check box and option states passed in.
            Call DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33, 7)
            ' The optional windows are refreshed only when their menu items are checked; the
            ' pile-position window also needs a valid selected tab index.
            If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                Call frmBKDsp_Show()
            End If
            If MenuItem_Dsp_Moshiki.Checked = True Then
                Call frmMSK_Show()
            End If
            ' Pile counts are recomputed only when both length and width are positive, so a zero
            ' dimension leaves the counts as they were.
            If (Val(Txt_gm0001.Text)) > 0 And Val(Txt_gm0002.Text) > 0 Then
                Call Set_KuiCount_Data(0)
                Call Set_KuiCount_Data(1)
            End If

            ' 山止もタブコントロール設定時も処理（幅または長さ変更時）
            Call Chk_Sanbashi_Tab_Data()


        End If

    End Sub
    ''' <summary>
    ''' Group 1 formats only: items 0 and 3 get two decimals and items 1, 2, 4 and 5 are shown as
    ''' whole numbers ("#0" rounds 2.6 to "3").
    ''' </summary>
    Private Sub Leave_Txt_gm01(ByVal Index As Integer, ByVal Txt As TextBox)
        Select Case Index
            Case 0, 3
                Txt.Text = Format(Val(Txt.Text), "0.00")
            Case 1, 2, 4, 5
                Txt.Text = Format(Val(Txt.Text), "#0")
        End Select
    End Sub
    ''' <summary>
    ''' Group 2 uses three-, one- or zero-decimal formats by item; unlisted items keep their text.
    ''' </summary>
    Private Sub Leave_Txt_gm02(ByVal Index As Integer, ByVal Txt As TextBox)

        Select Case Index
            Case 0, 3 To 11, 14, 16, 18 To 28, 30, 32, 34, 36, 38 To 45, 50, 51
                Txt.Text = Format(Val(Txt.Text), "#0.000")

            Case 1, 2, 12, 15, 17, 29, 31, 33, 35, 37
                Txt.Text = Format(Val(Txt.Text), "#0.0")
            Case 13
                Txt.Text = Format(Val(Txt.Text), "##0")
        End Select

        ' After reformatting, a change to items 3-7 re-runs Chk_Ukehari_Length so it sees the
        ' formatted value.
        Select Case Index
            Case 3 To 7
                Call Chk_Ukehari_Length()
        End Select
    End Sub
    ''' <summary>
    ''' Every group 4 box gets one decimal place.
    ''' </summary>
    Private Sub Leave_Txt_gm04(ByVal Txt As TextBox)
        Txt.Text = Format(Val(Txt.Text), "#0.0")
    End Sub
    ''' <summary>
    ''' Every group 5 box gets three decimal places; "###0.000" shows 0.5 as "0.500".
    ''' </summary>
    Private Sub Leave_Txt_gm05(ByVal Txt As TextBox)
        Txt.Text = Format(Val(Txt.Text), "###0.000")

    End Sub
    ''' <summary>
    ''' Group 7 formats by item with one, three or two decimal places.
    ''' </summary>
    Private Sub Leave_Txt_gm07(ByVal Index As Integer, ByVal Txt As TextBox)

        Select Case Index
            Case 0, 1, 11
                Txt.Text = Format(Val(Txt.Text), "#0.0")
            Case 2, 7 To 10
                Txt.Text = Format(Val(Txt.Text), "#0.000")
            Case 3 To 6
                Txt.Text = Format(Val(Txt.Text), "#0.00")
        End Select
    End Sub
    ''' <summary>
    ''' Group 8 formats by item. Items 50 and 51 keep seven and four decimals and items 54, 58 and
    ''' 59 are whole numbers; unlisted items such as 48, 49 and 65+ outside the ranges keep their
    ''' text.
    ''' </summary>
    Private Sub Leave_Txt_gm08(ByVal Index As Integer, ByVal Txt As TextBox)
        Select Case Index
            Case 0 To 47, 53, 55 To 57, 64 To 66
                Txt.Text = Format(Val(Txt.Text), "0.00")
            Case 50
                Txt.Text = Format(Val(Txt.Text), "0.0000000")
            Case 51
                Txt.Text = Format(Val(Txt.Text), "0.0000")
            Case 52, 62
                Txt.Text = Format(Val(Txt.Text), "0.0")
            Case 54, 58, 59
                Txt.Text = Format(Val(Txt.Text), "##0")
            Case 60, 61, 63
                Txt.Text = Format(Val(Txt.Text), "#0.000")
        End Select

    End Sub

    ''' <summary>
    ''' Handles a page change in any of the numbered tab controls: it runs per-tab checks, then
    ''' records the selection and refreshes the pile-position window.
    ''' </summary>
    Private Sub Tab_C_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_C000.SelectedIndexChanged, Tab_C001.SelectedIndexChanged, Tab_C002.SelectedIndexChanged, Tab_C003.SelectedIndexChanged, Tab_C004.SelectedIndexChanged, Tab_C005.SelectedIndexChanged, Tab_C006.SelectedIndexChanged, Tab_C007.SelectedIndexChanged, Tab_C008.SelectedIndexChanged


        Dim t As Integer
        Dim i, j As Integer
        j = -1
        Dim tabC As TabControl = CType(sender, TabControl)
        ' Characters 6-8 of "Tab_C002" give "002", so t = 2 and Tab_gm(t) is the same tab control
        ' that raised the event.
        t = Val(Mid(tabC.Name, 6, 3))

        Select Case t
            Case 0
                ' Page 1 of tab 0 is the one that Txt_gm0001_TextChanged enables, so this check
                ' runs only once length and width allow that page.
                If Tab_gm(t).SelectedIndex = 1 Then
                    Call Chk_PC_RC_Data()

                End If
            Case 2
                If Not (Tab_gm(t).SelectedTab Is Nothing) Then
                    ' Pages Tab_P200 to Tab_P203 each have their own Txt_gmRC(j, 1) box; any other
                    ' page leaves j at -1 and skips the copy.
                    If Tab_gm(t).SelectedTab.Name = "Tab_P200" Then
                        j = 0
                    ElseIf Tab_gm(t).SelectedTab.Name = "Tab_P201" Then
                        j = 1
                    ElseIf Tab_gm(t).SelectedTab.Name = "Tab_P202" Then
                        j = 2
                    ElseIf Tab_gm(t).SelectedTab.Name = "Tab_P203" Then
                        j = 3
                    End If
                    If j >= 0 Then
                        ' Copies the selected page's value into the other three, so all four boxes
                        ' hold the same text after any switch among these pages.
                        For i = 0 To 3                     ' 上部工事数
                            If i <> j Then
                                Txt_gmRC(i, 1).Text = Txt_gmRC(j, 1).Text
                            End If
                        Next
                    End If
                    If Tab_gm(t).SelectedTab.Name = "Tab_P207" Then
                        Call SetChk_Grid_HoroLen_Data(GridofHoroLen)
                    End If

                End If
        End Select

        ' A tab control with no pages has no SelectedTab, so the name lookup is skipped in that
        ' case.
        If tabC.TabPages.Count > 0 Then
            ' Stores the selected tab and page indexes (read later as Sel_TabC_Index and
            ' Sel_TabP_Index) before the window below is refreshed with them.
            Call Get_Tab_Index_Data(tabC.Name, tabC.SelectedTab.Name)
            If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                frmBKDsp.Show()
                If sw_KntPos Then
                    frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Keeps the coefficient data in step with the pair of selections in Cmb_gm0020 and Cmb_gm0021,
    ''' tracked in Cmb_KB.
    ''' </summary>
    Private Sub Cmb_gm0020_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0020.SelectedIndexChanged, Cmb_gm0021.SelectedIndexChanged

        Dim i As Integer
        Dim tCmb As ComboBox = CType(sender, ComboBox)             ' サブルーチン中のコントロール
        ' The tenth character of the name gives 0 for Cmb_gm0020 and 1 for Cmb_gm0021, the slot of
        ' Cmb_KB to update.
        i = Val(Mid(tCmb.Name, 10, 1))
        ' Runs while Cmb_KB still holds the previous index, so Get_BKS_Data works with the pair as
        ' it was before this change. It is skipped while either slot is negative.
        If Cmb_KB(0) >= 0 And Cmb_KB(1) >= 0 Then
            Call Get_BKS_Data()
        End If
        Cmb_KB(i) = tCmb.SelectedIndex
        If Cmb_KB(0) >= 0 And Cmb_KB(1) >= 0 Then
            ' Runs after the update with the new pair. Nothing is loaded until both combos have a
            ' selection.
            Call Set_BKS_Data()
        End If

    End Sub
    ''' <summary>
    ''' Steps Cmb_gm0020 one item back (Btn_gm0020) or forward (Btn_gm0021), stopping at the ends;
    ''' at index 0 a back press stays at 0.
    ''' </summary>
    Private Sub Btn_gm0020_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm0021.Click, Btn_gm0020.Click
        Dim i, j As Integer
        i = Val(Mid(CType(sender, Button).Name, 10, 1)) - 0
        j = Cmb_gm0020.SelectedIndex

        Select Case i
            Case 0
                j -= 1
                If j < 0 Then
                    j = 0
                End If
            Case 1
                j += 1
                If j >= Cmb_gm0020.Items.Count Then
                    j = Cmb_gm0020.Items.Count - 1
                End If
        End Select
        ' Changing SelectedIndex raises Cmb_gm0020_SelectedIndexChanged, which saves and reloads
        ' the coefficient data; at either end the index does not change and no event is raised.
        Cmb_gm0020.SelectedIndex = j

    End Sub
    ''' <summary>
    ''' Same stepping for Cmb_gm0021; subtracting 2 maps Btn_gm0022 to 0 (back) and Btn_gm0023 to 1
    ''' (forward).
    ''' </summary>
    Private Sub Btn_gm0022_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm0023.Click, Btn_gm0022.Click
        Dim i, j As Integer
        i = Val(Mid(CType(sender, Button).Name, 10, 1)) - 2
        j = Cmb_gm0021.SelectedIndex

        Select Case i
            Case 0
                j -= 1
                If j < 0 Then
                    j = 0
                End If
            Case 1
                j += 1
                If j >= Cmb_gm0021.Items.Count Then
                    j = Cmb_gm0021.Items.Count - 1
                End If
        End Select
        Cmb_gm0021.SelectedIndex = j

    End Sub
    ''' <summary>
    ''' Loads a .bks coefficient file chosen by the user, starting in the folder held in PIR_BPATH.
    ''' </summary>
    Private Sub Btn_gm0024_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm0024.Click
        Dim filename As String
        filename = ""

        With OpenFileDialog1
            .AddExtension = True
            ' はじめのファイル名を指定する
            .FileName = ""
            .Filter = "部分係数(*.bks)|*.bks"
            ' 初期フォルダー＝作成フォルダー
            .InitialDirectory = PIR_BPATH
            ' デフォルトの拡張子
            .DefaultExt = ".bks"
        End With

        '　ファイル読込の場合
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            filename = OpenFileDialog1.FileName
        Else
            filename = ""
            ' A cancelled dialog leaves the current data and PIR_BPATH untouched.
            Exit Sub
        End If

        ' Receives the chosen path along with PIR_BPATH and PIR_BTitle before the file is read.
        Call FILE_IO.GetFilePath(filename, PIR_BPATH, PIR_BTitle)
        ' データファイル読込
        Call Open_B_KS(filename)
        ' Set_BKS_Data follows the load, the same call that runs after a combo selection change.
        Call Set_BKS_Data()
    End Sub
    ''' <summary>
    ''' Saves the coefficient data to a .bks file, asking before it overwrites an existing one.
    ''' </summary>
    Private Sub Btn_gm0025_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm0025.Click
        Dim ret As Integer
        Dim filename As String
        filename = ""
        ret = 0
        ' Runs before the dialog, so the data to save is gathered even if the user later cancels.
        Call Get_BKS_Data()
        ' The loop repeats while ret is 0 and ends once a name is accepted (a cancel leaves the sub).
        Do While ret = 0

            With SaveFileDialog1
                .AddExtension = True
                ' はじめのファイル名を指定する
                .FileName = filename
                .Filter = "部分係数(*.bks)|*.bks"
                ' 初期フォルダー＝作成フォルダー
                .InitialDirectory = PIR_BPATH
                ' デフォルトの拡張子
                .DefaultExt = ".bks"
                ' The dialog's own overwrite prompt is turned off because the loop below asks with
                ' its own three-way question.
                .OverwritePrompt = False
            End With

            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                filename = SaveFileDialog1.FileName
            Else
                filename = ""
                ' A cancelled dialog saves nothing and leaves PIR_BPATH unchanged.
                Exit Sub
            End If
            ' Dir returns a non-empty name only when the file exists, so a new name sets ret = 1
            ' and ends the loop at once.
            If Dir(filename, FileAttribute.Normal) <> "" And filename <> "" Then
                ' Style 3 + 48 is Yes/No/Cancel with an exclamation icon; the title shows the path
                ' without its last four characters (the ".bks" extension).
                ret = MsgBox("既存の［" & Microsoft.VisualBasic.Left(filename, Len(filename) - 4) & "］に上書きしますか？", 3 + 48, "CHECK")
                If ret = 6 Then
                    ' Yes (6) accepts the name and ends the loop.
                    ret = 1
                ElseIf ret = 7 Then
                    ' No (7) strips ".bks" and shows the dialog again with that name, so
                    ' "C:\data\a.bks" is offered as "C:\data\a".
                    filename = Microsoft.VisualBasic.Left(filename, Len(filename) - 4)
                    ret = 0
                Else
                    ' Cancel, or a closed box, leaves without saving.
                    Exit Sub
                End If
            Else
                ret = 1
            End If
        Loop
        Call FILE_IO.GetFilePath(filename, PIR_BPATH, PIR_BTitle)
        ' データファイル保存
        Call Save_B_KS(filename)

    End Sub

    ''' <summary>
    ''' Records the 1-based row of the clicked cell: GridofPile0 sets T_RealP and GridofPile1 sets
    ''' Y_RealP. The eleventh character of the name ("0" or "1") selects which.
    ''' </summary>
    Private Sub GridofPile0_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofPile1.CellClick, GridofPile0.CellClick

        Dim t As Integer
        Dim tGrid As GARDENIA_GRID = CType(sender, GARDENIA_GRID)
        t = Val(Mid(tGrid.Name, 11))

        If t = 0 Then
            ' Row index 0 gives T_RealP = 1, matching the T_Pos(T_RealP) and T_Pos(T_RealP - 1)
            ' pair used in CellEndEdit.
            T_RealP = Me.GridofPile(t).CurrentCell.RowIndex + 1
        Else
            Y_RealP = Me.GridofPile(t).CurrentCell.RowIndex + 1
        End If
    End Sub
    ''' <summary>
    ''' Restores a rejected edit and then moves the tracked row to the current cell.
    ''' </summary>
    Private Sub GridofPile0_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofPile1.CellEndEdit, GridofPile0.CellEndEdit

        Dim t As Integer
        Dim tGrid As GARDENIA_GRID = CType(sender, GARDENIA_GRID)
        t = Val(Mid(tGrid.Name, 11))
        If t = 0 Then
            ' When the grid's Err_Flg is set, column 0 of the edited row is rebuilt as the gap
            ' between neighbouring positions: T_Pos(2) = 5.0 and T_Pos(1) = 3.5 put "1.500" back
            ' in row 1.
            If Me.GridofPile(t).Err_Flg Then
                Me.GridofPile(t).Rows(T_RealP - 1).Cells(0).Value = Format(T_Pos(T_RealP) - T_Pos(T_RealP - 1), "#0.000")

            End If
            ' Updated only after the restore, because the restore must use the row index held from
            ' when editing began.
            T_RealP = Me.GridofPile(t).CurrentCell.RowIndex + 1
        Else
            If Me.GridofPile(t).Err_Flg Then
                ' Same restore for the second grid, using Y_Pos and Y_RealP.
                Me.GridofPile(t).Rows(Y_RealP - 1).Cells(0).Value = Format(Y_Pos(Y_RealP) - Y_Pos(Y_RealP - 1), "#0.000")

            End If
            Y_RealP = Me.GridofPile(t).CurrentCell.RowIndex + 1
        End If

    End Sub
    ''' <summary>
    ''' Redraws the pile plan when a cell gains focus and highlights the dimension for the current
    ''' row.
    ''' </summary>
    Private Sub GridofPile0_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofPile1.CellEnter, GridofPile0.CellEnter
        Dim t As Integer
        Dim tGrid As GARDENIA_GRID = CType(sender, GARDENIA_GRID)
        t = Val(Mid(tGrid.Name, 11))

        ' The full plan is redrawn first so the row-specific dimension drawn next sits on a fresh
        ' picture.
        Call DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33, 7)
        If t = 0 Then
            T_RealP = Me.GridofPile(t).CurrentCell.RowIndex + 1

            ' Passing 0 for the other direction draws only this grid's dimension: (T_RealP, 0) for
            ' grid 0 and (0, Y_RealP) for grid 1.
            Call DrawKuiSunpo(T_RealP, 0, Pic_bm(0), Pic_gm(0))
        Else
            Y_RealP = Me.GridofPile(t).CurrentCell.RowIndex + 1
            Call DrawKuiSunpo(0, Y_RealP, Pic_bm(0), Pic_gm(0))
        End If

        ' t tells DrawC_KuiPos which grid is active: 0 for GridofPile0 and 1 for GridofPile1.
        Call DrawC_KuiPos(t, Pic_bm(0))
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            Call frmBKDsp_Show()
            Call frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
        End If
        If MenuItem_Dsp_Moshiki.Checked = True Then
            Call frmMSK_Show()
            ' frmMSK is shown either way, but its data is reloaded only while sw_KntPos is set.
            If sw_KntPos Then
                Call frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index)
            End If
        End If

    End Sub

End Class
