' Main-form event handling for a Windows Forms application that keeps two companion windows,
' frmBKDsp and frmMSK, docked beside the main form and refreshed as the user edits. Position menu
' items pick which side each companion sits on, and frmBKDsp_Show and frmMSK_Show move them
' whenever the main form moves, a position changes or input data changes. Checkbox, option and
' grid handlers enable or disable dependent panels and group boxes, and write 0/1 copy switches
' into Blgdata. Several handlers recover an index from fixed character positions in the sender's
' control name, so renaming controls changes which array slot is used. Other members open help
' files, fill a letter table and read four integer flags from a file in the current directory.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Four position menu items indexed 0 to 3, for above, below, left and right of this form, as
    ''' frmBKDsp_Show applies them. Elements are Nothing until assigned, so every handler that
    ''' indexes this array needs it filled first.
    ''' </summary>
    Public Dsp_KuiPos_Dt() As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Same four-way position choice for frmMSK, read by frmMSK_Show with the same 0 to 3 meaning
    ''' as Dsp_KuiPos_Dt.
    ''' </summary>
    Public Dsp_Mosiki_Dt() As System.Windows.Forms.ToolStripMenuItem


    ''' <summary>
    ''' Panels whose Enabled state follows the matching element of Chk_KC10 in
    ''' Chk_gm0100_CheckedChanged.
    ''' </summary>
    Public Pnl_KC10() As System.Windows.Forms.Panel

    ''' <summary>
    ''' Labels 0 to 3, enabled together with text boxes Txt_gm20(23..26) by Chk_gm20(4..7) in
    ''' Chk_KurumaDome_of_CheckedChanged.
    ''' </summary>
    Public Lbl_gm20() As System.Windows.Forms.Label

    ''' <summary>
    ''' Panels for the group-4 checkboxes; GridofGJKj is handed to Draw_BK.DrawGPow_Data by the
    ''' index taken from a GridofGPow grid name.
    ''' </summary>
    Public Pnl_KC40() As System.Windows.Forms.Panel
    Public GridofGJKj() As AEC_GRID

    ''' <summary>
    ''' Checkbox and panel arrays for group 5, kept in step with each other and with
    ''' Blgdata.sw_cpy_Gyk by Chk_gm0100_CheckedChanged.
    ''' </summary>
    Public Chk_KC50() As System.Windows.Forms.CheckBox
    Public Pnl_KC50() As System.Windows.Forms.Panel

    ''' <summary>
    ''' Checkbox and panel arrays for group 7, whose two slots map to Blgdata.sw_cpy_Cal(0) and (1).
    ''' </summary>
    Public Chk_KC70() As System.Windows.Forms.CheckBox
    Public Pnl_KC70() As System.Windows.Forms.Panel

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

''' <summary>
''' Moves each visible companion window with the main form. frmBKDsp also needs a selected tab
''' (Sel_TabC_Index &gt;= 0), but frmMSK only needs its menu item checked.
''' </summary>
Private Sub frmMain_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

    ' VB's And evaluates both sides, so Draw_BK must be usable even when the menu item is
    ' unchecked.
    If (MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0) Then
        frmBKDsp_Show()
    End If
    If (MenuItem_Dsp_Moshiki.Checked = True) Then
        frmMSK_Show()
    End If
End Sub

''' <summary>
''' Both option buttons route here, so Gpb_gm0723 is re-synced whichever one fires; it is enabled
''' only while Opt_gm0704 is selected.
''' </summary>
Private Sub Opt_gm0703_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0704.CheckedChanged, _
                                                                                                   Opt_gm0703.CheckedChanged
    Gpb_gm0723.Enabled = Opt_gm0704.Checked
End Sub

''' <summary>
''' Makes the four position items behave like radio items that can also all be cleared, then
''' repositions frmBKDsp.
''' </summary>
Private Sub MenuItem_Dsp_KuiPos_Dt_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                                                        Handles MenuItem_Dsp_KuiPos_00.Click, _
                                                                                                MenuItem_Dsp_KuiPos_01.Click, _
                                                                                                MenuItem_Dsp_KuiPos_02.Click, _
                                                                                                MenuItem_Dsp_KuiPos_03.Click
Dim intTag As Integer
Dim i As Integer

    ' Mid is 1-based, so characters 21 and 22 of a name such as MenuItem_Dsp_KuiPos_02 are "02"
    ' and Val gives 2.
    intTag = Val(Mid(CType(sender, System.Windows.Forms.ToolStripMenuItem).Name, 21, 2))

    ' The clicked item toggles and the others clear. Clicking the item already checked therefore
    ' leaves none checked, and frmBKDsp_Show then shows the window without moving it.
    For i = 0 To 3
        If i <> intTag Then
            Dsp_KuiPos_Dt(i).Checked = False
        Else
            Dsp_KuiPos_Dt(i).Checked = Not Dsp_KuiPos_Dt(i).Checked
        End If
    Next

    If (MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0) Then
        frmBKDsp_Show()
    End If
End Sub

''' <summary>
''' Shows frmBKDsp and places it flush against one edge of this form, from the first checked of
''' Dsp_KuiPos_Dt(0..3).
''' </summary>
Private Sub frmBKDsp_Show()

    frmBKDsp.Show()
    If Dsp_KuiPos_Dt(0).Checked = True Then
        ' Example: with this form at (100, 300) and frmBKDsp 200 high, "above" puts frmBKDsp at
        ' (100, 100), so its bottom edge meets this form's top.
        frmBKDsp.SetDesktopLocation(Me.Location.X, Me.Location.Y - frmBKDsp.Height)
    ElseIf Dsp_KuiPos_Dt(1).Checked = True Then
        frmBKDsp.SetDesktopLocation(Me.Location.X, Me.Location.Y + Me.Height)
    ElseIf Dsp_KuiPos_Dt(2).Checked = True Then
        frmBKDsp.SetDesktopLocation(Me.Location.X - frmBKDsp.Width, Me.Location.Y)
    ElseIf Dsp_KuiPos_Dt(3).Checked = True Then
        frmBKDsp.SetDesktopLocation(Me.Location.X + Me.Width, Me.Location.Y)
    End If

    ' Showing another form can take activation, so focus is returned to the main form after
    ' positioning.
    Me.Focus()
End Sub

''' <summary>
''' The splash form is released only once the main form is first displayed.
''' </summary>
Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    ' When g_VerCheckFlag is set, it runs the same handler as the update menu item, passing this
    ' form as sender and EventArgs.Empty.
    frmSplash.Dispose()
    ' 起動時に最新バージョンをチェック: the same check as the menu's 最新バージョンの確認.
    If g_VerCheckFlag Then MenuItem_Update_Click(Me, EventArgs.Empty)
End Sub

''' <summary>
''' One handler for every help button, mapping the button name to a help file name in Msg_Lst.HlpNm
''' and opening it with the shell.
''' </summary>
Private Sub Bt_Help0000_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                                              Handles Bt_Help0000.Click, _
                                                                                      Bt_Help0001.Click, _
                                                                                      Bt_Help0002.Click, _
                                                                                      Bt_Help0003.Click, _
                                                                                      Bt_Help0004.Click, _
                                                                                      Bt_Help0100.Click, _
                                                                                      Bt_Help0101.Click, _
                                                                                      Bt_Help0102.Click, _
                                                                                      Bt_Help0200.Click, _
                                                                                      Bt_Help0201.Click, _
                                                                                      Bt_Help0202.Click, _
                                                                                      Bt_Help0203.Click, _
                                                                                      Bt_Help0204.Click, _
                                                                                      Bt_Help0205.Click, _
                                                                                      Bt_Help0206.Click, _
                                                                                      Bt_Help0207.Click, _
                                                                                      Bt_Help0208.Click, _
                                                                                      Bt_Help0301.Click, _
                                                                                      Bt_Help0400.Click, _
                                                                                      Bt_Help0501.Click, _
                                                                                      Bt_Help0502.Click, _
                                                                                      Bt_Help0503.Click, _
                                                                                      Bt_Help0504.Click, _
                                                                                      Bt_Help0505.Click, _
                                                                                      Bt_Help0500.Click, _
                                                                                      Bt_Help0600.Click, _
                                                                                      Bt_Help0700.Click, _
                                                                                      Bt_Help0701.Click, _
                                                                                      Bt_Help0702.Click, _
                                                                                      Bt_Help0703.Click, _
                                                                                      Bt_Help0800.Click, _
                                                                                      Bt_Help0801.Click

Dim Bt As System.Windows.Forms.Button
Dim intTag1 As Integer
Dim intTag2 As Integer
Dim rt%
Dim appName$, dir$

    Bt = sender
    ' Characters 8-9 and 11 of the name are used and character 10 is skipped. Example: Bt_Help0203
    ' gives intTag1 = 2 and intTag2 = 3, so the file is HlpNm(2, 3).
    intTag1 = Val(Mid(Bt.Name, 8, 2))
    intTag2 = Val(Mid(Bt.Name, 11, 1))

    ' Switching the process drive and directory to PIR_PATH makes the relative "help\" path
    ' resolve there. It also changes the directory that Read_PIR_SI's relative file name resolves
    ' against.
    ChDrive(PIR_PATH)
    ChDir(PIR_PATH)
    dir = "help\" & Msg_Lst.HlpNm(intTag1, intTag2)

    rt% = GetDesktopWindow()
    appName$ = "open"

    ' The "open" verb lets the shell pick the program for the file's type; the desktop window is
    ' the owner handle and 5 is the Win32 SW_SHOW show command.
    ShellExecute(rt%, appName$, dir$, vbNullString, vbNullString, 5)

End Sub

''' <summary>
''' Shared handler for the copy-switch checkboxes. The group digit selects which panel array and
''' which Blgdata.sw_cpy_* array to update, and the item digit selects the slot.
''' </summary>
Private Sub Chk_gm0100_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0100.CheckedChanged, _
                                                                                                   Chk_gm0101.CheckedChanged, _
                                                                                                   Chk_gm0102.CheckedChanged, _
                                                                                                   Chk_gm0103.CheckedChanged, _
                                                                                                   Chk_gm0104.CheckedChanged, _
                                                                                                   Chk_gm0105.CheckedChanged, _
                                                                                                   Chk_gm0400.CheckedChanged, _
                                                                                                   Chk_gm0401.CheckedChanged, _
                                                                                                   Chk_gm0540.CheckedChanged, _
                                                                                                   Chk_gm0541.CheckedChanged, _
                                                                                                   Chk_gm0542.CheckedChanged, _
                                                                                                   Chk_gm0543.CheckedChanged, _
                                                                                                   Chk_gm0720.CheckedChanged, _
                                                                                                   Chk_gm0721.CheckedChanged

Dim Chk As System.Windows.Forms.CheckBox
Dim intTag1 As Integer
Dim intTag2 As Integer

    Chk = sender
    ' Characters 8 and 10 of names such as Chk_gm0105 give intTag1 = 1 and intTag2 = 5. Chk_gm0543
    ' gives group 5, item 3, and Chk_gm0721 gives group 7, item 1.
    intTag1 = Val(Mid(Chk.Name, 8, 1))
    intTag2 = Val(Mid(Chk.Name, 10, 1))

    Select Case intTag1
        Case 1
            Pnl_KC10(intTag2).Enabled = Chk_KC10(intTag2).Checked
            ' Group 1 interleaves two arrays: items 0 and 3 go to sw_cpy_Kui(0) and (1), and items
            ' 1, 2, 4 and 5 go to sw_cpy_Fsk(0..3). For example, item 5 goes to 5 - 2 = 3.
            Select Case intTag2
                Case 0
                    If Chk_KC10(intTag2).Checked = True Then
                        Blgdata.sw_cpy_Kui(0) = 1
                    Else
                        Blgdata.sw_cpy_Kui(0) = 0
                    End If
                Case 1, 2
                    If Chk_KC10(intTag2).Checked = True Then
                        Blgdata.sw_cpy_Fsk(intTag2 - 1) = 1
                    Else
                        Blgdata.sw_cpy_Fsk(intTag2 - 1) = 0
                    End If
                Case 3
                    If Chk_KC10(intTag2).Checked = True Then
                        Blgdata.sw_cpy_Kui(1) = 1
                    Else
                        Blgdata.sw_cpy_Kui(1) = 0
                    End If
                Case 4, 5
                    If Chk_KC10(intTag2).Checked = True Then
                        Blgdata.sw_cpy_Fsk(intTag2 - 2) = 1
                    Else
                        Blgdata.sw_cpy_Fsk(intTag2 - 2) = 0
                    End If
            End Select

        Case 4
            Pnl_KC40(intTag2).Enabled = Chk_KC40(intTag2).Checked
            If Chk_KC40(intTag2).Checked = True Then
                Blgdata.sw_cpy_Dos(intTag2) = 1
            Else
                Blgdata.sw_cpy_Dos(intTag2) = 0
            End If

        Case 5
            Pnl_KC50(intTag2).Enabled = Chk_KC50(intTag2).Checked
            If Chk_KC50(intTag2).Checked = True Then
                Blgdata.sw_cpy_Gyk(intTag2) = 1
            Else
                Blgdata.sw_cpy_Gyk(intTag2) = 0
            End If

        ' In group 7, item 0 maps to sw_cpy_Cal(0) and any other item maps to sw_cpy_Cal(1).
        Case 7
            Pnl_KC70((intTag2)).Enabled = Chk_KC70((intTag2)).Checked
            If intTag2 = 0 Then
                If Chk_KC70(intTag2).Checked = True Then
                    Blgdata.sw_cpy_Cal(0) = 1
                Else
                    Blgdata.sw_cpy_Cal(0) = 0
                End If
            Else
                If Chk_KC70(intTag2).Checked = True Then
                    Blgdata.sw_cpy_Cal(1) = 1
                Else
                    Blgdata.sw_cpy_Cal(1) = 0
                End If
            End If
    End Select

    ' After a switch changes, both companion windows reload data for the selected tab pair when
    ' sw_KntPos is nonzero. frmBKDsp is shown directly rather than through frmBKDsp_Show, so it is
    ' not repositioned here.
    If (MenuItem_Dsp_KuiPos.Checked = True And Draw_BK.Sel_TabC_Index >= 0) Then
        frmBKDsp.Show()
        If sw_KntPos <> 0 Then
            frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
        End If
    End If
    If (MenuItem_Dsp_Moshiki.Checked = True) Then
        frmMSK_Show()
        If sw_KntPos <> 0 Then
            frmMSK.Get_Sanbashi_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
        End If
    End If

End Sub

''' <summary>
''' Redraws picture pair 6 as soon as the checkbox takes focus: the plain drawing when it is
''' unchecked, or the shape data from GridofPCJBK_Uke when it is checked. GridofGLength_CellEnter
''' draws into the same pair.
''' </summary>
Private Sub Chk_gm0201_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0201.Enter
    If Chk_gm0201.Checked = False Then
        Draw_PCData.DrawUkehari_T(Pic_bm(6), Pic_gm(6))
        Exit Sub
    End If
    Draw_PCData.DrawUkeHari_KeijoData(Pic_bm(6), Pic_gm(6), GridofPCJBK_Uke)

End Sub


''' <summary>
''' Gpb_gm0712 is disabled only when both Opt_gm0706 and Opt_gm0744 are selected; any other
''' combination re-enables it.
''' </summary>
Private Sub Set_Enabled_Kui_Jiju()
    '200808
    If Opt_gm0706.Checked = True And Opt_gm0744.Checked = True Then
        Gpb_gm0712.Enabled = False
    Else
        Gpb_gm0712.Enabled = True
    End If

End Sub

Private Sub Bt_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

End Sub

''' <summary>
''' Fills Alph so that letter n of A..Z sits at index n, matching the 1 to 26 range that ANum
''' returns.
''' </summary>
Public Sub AlphFormat()
    Alph(0) = ""
    Alph(1) = "A"
    Alph(2) = "B"
    Alph(3) = "C"
    Alph(4) = "D"
    Alph(5) = "E"
    Alph(6) = "F"
    Alph(7) = "G"
    Alph(8) = "H"
    Alph(9) = "I"
    Alph(10) = "J"
    Alph(11) = "K"
    Alph(12) = "L"
    Alph(13) = "M"
    Alph(14) = "N"
    Alph(15) = "O"
    Alph(16) = "P"
    Alph(17) = "Q"
    Alph(18) = "R"
    Alph(19) = "S"
    Alph(20) = "T"
    Alph(21) = "U"
    Alph(22) = "V"
    Alph(23) = "W"
    Alph(24) = "X"
    Alph(25) = "Y"
    Alph(26) = "Z"
End Sub

''' <summary>
''' Wraps a positive count into 1..26 rather than 0..25. For example, 1 gives 1, 26 gives 26 and 27
''' gives 1. VB's Mod keeps the sign of i, so 0 gives 26 and -1 gives -1.
''' </summary>
Public Function ANum(ByVal i As Integer) As Integer

    If i Mod 26 = 0 Then
        ANum = 26
    Else
        ANum = i Mod 26
    End If

End Function

''' <summary>
''' All four option buttons of the two related pairs re-evaluate the same combined rule in
''' Set_Enabled_Kui_Jiju.
''' </summary>
Private Sub Opt_gm0705_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0705.CheckedChanged, _
                                                                                                   Opt_gm0706.CheckedChanged, _
                                                                                                   Opt_gm0743.CheckedChanged, _
                                                                                                   Opt_gm0744.CheckedChanged
    Call Set_Enabled_Kui_Jiju()
End Sub

''' <summary>
''' Flips the check mark itself, then closes frmMSK or shows it, positions it and loads its data for
''' the selected tab pair.
''' </summary>
Private Sub MenuItem_Dsp_Moshiki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_Dsp_Moshiki.Click

    If MenuItem_Dsp_Moshiki.Checked = False Then
        MenuItem_Dsp_Moshiki.Checked = True
    Else
        MenuItem_Dsp_Moshiki.Checked = False
    End If

    If MenuItem_Dsp_Moshiki.Checked = False Then
        ' frmMSK is closed only while frmMSK_Flg is nonzero.
        If frmMSK_Flg <> 0 Then
            frmMSK.Close()
        End If
    Else
        frmMSK_Show()
        If sw_KntPos <> 0 Then
            frmMSK.Get_Sanbashi_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
        End If
    End If
End Sub

''' <summary>
''' Shows frmMSK, enables or clears its input panel depending on Kui_P, and docks it to the side
''' chosen in Dsp_Mosiki_Dt.
''' </summary>
Public Sub frmMSK_Show()
Dim X, Y As Integer

    X = 0
    Y = 0

    ' While frmMSK_Flg is nonzero, X or Y is set to frmBKDsp's size, based on frmBKDsp's side. For
    ' example, with frmBKDsp above and frmMSK also above, frmMSK starts frmBKDsp.Width to the
    ' right of this form's left edge.
    If frmMSK_Flg <> 0 Then
        If Dsp_KuiPos_Dt(0).Checked = True Then
            X = frmBKDsp.Width
        ElseIf Dsp_KuiPos_Dt(1).Checked = True Then
            X = frmBKDsp.Width
        ElseIf Dsp_KuiPos_Dt(2).Checked = True Then
            Y = frmBKDsp.Height
        ElseIf Dsp_KuiPos_Dt(3).Checked = True Then
            Y = frmBKDsp.Height
        End If
    End If

    frmMSK.Show()
    ' Both Kui_P entries must be positive to load combo data and enable Pnl_gm. Otherwise the
    ' preview is cleared to black and the panel is disabled.
    If Kui_P(0) > 0 And Kui_P(1) > 0 Then
        File_Moshiki_Flg = True
        frmMSK.Set_Cmb_Msk_Data()
        frmMSK.Pnl_gm.Enabled = True
    Else
        frmMSK.Pic_bm.Clear(System.Drawing.Color.Black)
        frmMSK.Pnl_gm.Enabled = False
    End If

    ' Only X shifts the above and below placements, and only Y shifts the left and right
    ' placements, so an offset computed for the other axis is ignored.
    If Dsp_Mosiki_Dt(0).Checked = True Then
        frmMSK.SetDesktopLocation(Me.Location.X + X, Me.Location.Y - frmMSK.Height)
    ElseIf Dsp_Mosiki_Dt(1).Checked = True Then
        frmMSK.SetDesktopLocation(Me.Location.X + X, Me.Location.Y + Me.Height)
    ElseIf Dsp_Mosiki_Dt(2).Checked = True Then
        frmMSK.SetDesktopLocation(Me.Location.X - frmMSK.Width, Me.Location.Y + Y)
    ElseIf Dsp_Mosiki_Dt(3).Checked = True Then
        frmMSK.SetDesktopLocation(Me.Location.X + Me.Width, Me.Location.Y + Y)
    End If

    Me.Focus()
End Sub

Private Sub MenuItem_Dsp_Moshiki_00_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                                               Handles MenuItem_Dsp_Moshiki_00.Click, _
                                                                                       MenuItem_Dsp_Moshiki_01.Click, _
                                                                                       MenuItem_Dsp_Moshiki_02.Click, _
                                                                                       MenuItem_Dsp_Moshiki_03.Click
Dim intTag As Integer
Dim i As Integer

    ' In names such as MenuItem_Dsp_Moshiki_03, the two-digit suffix starts at character 22, one
    ' later than for the KuiPos items because the name is one character longer.
    intTag = Val(Mid(CType(sender, System.Windows.Forms.ToolStripMenuItem).Name, 22, 2))

    For i = 0 To 3
        If i <> intTag Then
            Dsp_Mosiki_Dt(i).Checked = False
        Else
            Dsp_Mosiki_Dt(i).Checked = Not Dsp_Mosiki_Dt(i).Checked
        End If
    Next

    If (MenuItem_Dsp_Moshiki.Checked = True And Draw_BK.Sel_TabC_Index >= 0) Then
        frmMSK_Show()
    End If
End Sub

''' <summary>
''' Hovering over any of these toolbar buttons or menu items returns focus to the main form.
''' </summary>
Private Sub Tool_Bt00_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.MouseEnter, _
                                                                                              ToolStripButton2.MouseEnter, _
                                                                                              ToolStripButton3.MouseEnter, _
                                                                                              ToolStripButton4.MouseEnter, _
                                                                                              ToolStripButton5.MouseEnter, _
                                                                                              ToolStripButton6.MouseEnter, _
                                                                                              F_ToolStripMenuItem00.MouseEnter, _
                                                                                              F_ToolStripMenuItem01.MouseEnter, _
                                                                                              F_ToolStripMenuItem02.MouseEnter, _
                                                                                              F_ToolStripMenuItem03.MouseEnter, _
                                                                                              Tool_Bt00.MouseEnter, _
                                                                                              Tool_Bt01.MouseEnter, _
                                                                                              Tool_Bt02.MouseEnter, _
                                                                                              Tool_Bt03.MouseEnter, _
                                                                                              Tool_Bt04.MouseEnter, _
                                                                                              Tool_Bt05.MouseEnter, _
                                                                                              Tool_Bt06.MouseEnter, _
                                                                                              Tool_Bt07.MouseEnter, _
                                                                                              Tool_Bt08.MouseEnter

    Me.Focus()

End Sub

''' <summary>
''' Commits the edited grid through Get_Grid_Doso_Data before frmMSK is refreshed, so the companion
''' window reads the new values.
''' </summary>
Private Sub GridofDoso_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofDoso.CellEndEdit
    Call Get_Grid_Doso_Data(GridofDoso)
    If (MenuItem_Dsp_Moshiki.Checked = True) Then
        frmMSK_Show()
        If sw_KntPos <> 0 Then
            frmMSK.Get_Sanbashi_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
        End If
    End If

End Sub

Private Sub Chk_gm0705_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_gm0705.CheckedChanged, _
                                                                                                   Chk_gm0706.CheckedChanged, _
                                                                                                   Chk_gm0707.CheckedChanged, _
                                                                                                   Chk_gm0708.CheckedChanged
Dim Chk As System.Windows.Forms.CheckBox

    Chk = sender

    If Chk.Checked = True Then
        Chk.Text = "する"
    Else
        Chk.Text = "する"
    End If

End Sub
''' <summary>
''' Reads four integer flags from the first 11 characters of each of the first four lines of
''' SW_PIR_SI, a relative path resolved against the current directory.
''' </summary>
Public Sub Read_PIR_SI()
Dim fname As String

    fname = "SW_PIR_SI"

    Try
        Using sr As New System.IO.StreamReader(fname, System.Text.Encoding.GetEncoding("Shift-JIS"))
            ' Val returns 0 for text that does not start with a number, so a non-numeric line
            ' yields 0 for that flag.
            KUITGTFLG = Val(Mid(sr.ReadLine, 1, 11))
            KUI_S_FLG = Val(Mid(sr.ReadLine, 1, 11))
            KUIANYFLG = Val(Mid(sr.ReadLine, 1, 11))
            EKNCALFLG = Val(Mid(sr.ReadLine, 1, 11))
        End Using

    Catch ex As System.Exception
        ' Any failure, such as a missing file, sets all four flags to 0, including flags already
        ' read before the failure.
        KUITGTFLG = 0
        KUI_S_FLG = 0
        KUIANYFLG = 0
        EKNCALFLG = 0
    End Try

End Sub

''' <summary>
''' After a key is released in one of the four grids, sets columns 2 to 5 editable or read-only from
''' that grid's GNum entry, then redraws its chart.
''' </summary>
Private Sub GridofGPow00_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                            Handles GridofGPow00.KeyUp, _
                                    GridofGPow10.KeyUp, _
                                    GridofGPow20.KeyUp, _
                                    GridofGPow30.KeyUp

Dim Grd As AEC_GRID
Dim intTag As Integer

    Grd = CType(sender, AEC_GRID)
    ' Character 11 of GridofGPow20 is "2", so that grid uses GNum(2), Pic_bm(13), Pic_gm(13),
    ' GridofGJKj(2) and Cmb_gm50(2).
    intTag = Val(Mid(Grd.Name, 11, 1))

    ' A GNum value in neither case list leaves the read-only state unchanged, but the chart is
    ' still redrawn.
    Select Case GNum(intTag)
        Case 0, 1, 2, 7, 8
            Grd.Columns(2).ReadOnly = True
            Grd.Columns(3).ReadOnly = True
            Grd.Columns(4).ReadOnly = True
            Grd.Columns(5).ReadOnly = True
            Grd.Set_GridofCellEditColor(2, 5)
        Case 3, 4, 5, 6, 9, 10
            Grd.Columns(2).ReadOnly = False
            Grd.Columns(3).ReadOnly = False
            Grd.Columns(4).ReadOnly = False
            Grd.Columns(5).ReadOnly = False
            Grd.Set_GridofCellEditColor(2, 5)
            Grd.Set_GridofCellEditData()
    End Select

    Draw_BK.DrawGPow_Data(Pic_bm(11 + intTag), Pic_gm(11 + intTag), GridofGJKj(intTag), Grd, intTag, Cmb_gm50(intTag).Text)

End Sub


''' <summary>
''' Has no parameters yet still handles the events, because VB allows a handler to omit the event
''' arguments. It ignores which box fired and re-syncs all four pairs.
''' </summary>
Private Sub Chk_KurumaDome_of_CheckedChanged() Handles Chk_gm0207.CheckedChanged, _
                                                       Chk_gm0208.CheckedChanged, _
                                                       Chk_gm0209.CheckedChanged, _
                                                       Chk_gm0210.CheckedChanged
Dim i As Integer

    For i = 0 To 3
        ' Loop index i maps checkbox Chk_gm20(i + 4) onto text box Txt_gm20(i + 23) and label
        ' Lbl_gm20(i).
        Txt_gm20(i + 23).Enabled = Chk_gm20(i + 4).Checked
        Lbl_gm20(i).Enabled = Chk_gm20(i + 4).Checked
    Next

End Sub

Private Sub GridofPil_Mode_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofPil_Mode.CellClick

End Sub

Private Sub Txt_gm0239_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0239.TextChanged

End Sub


''' <summary>
''' Clicking the button cell in column 1 cycles that row's column 0 through the four PilTp entries
''' in order, wrapping after the last.
''' </summary>
Private Sub GridofPil_Mode_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofPil_Mode.CellContentClick

Dim PilTp(3) As String
Dim Grd As AEC_GRID
Dim i As Integer

    PilTp(0) = "杭部材"
    PilTp(1) = "バネ(水平ローラー)"
    PilTp(2) = "水平ローラー"
    PilTp(3) = "ピン"

    Grd = CType(sender, AEC_GRID)

    ' RowIndex is -1 for the header row, so header clicks are ignored.
    If e.RowIndex >= 0 And e.ColumnIndex = 1 Then 'EditButtonのインデックス
        For i = 0 To 3
            If Grd.Rows(e.RowIndex).Cells(0).Value = PilTp(i) Then
                Exit For
            End If
        Next
        ' A matching value at index k becomes k + 1, and index 3 wraps to 0. A value matching none
        ' leaves i at 4 after the loop, which becomes 5 and wraps to 0, so unknown text resets to
        ' the first entry.
        i = i + 1
        If i > 3 Then
            i = 0
        End If

        ' Writing the cell raises CellValueChanged, which updates the two end-row group boxes.
        Grd.Rows(e.RowIndex).Cells(0).Value = PilTp(i)

    End If

End Sub

''' <summary>
''' Only the first and last rows matter: each group box is disabled while its end row holds
''' PilTp(0). This assumes at least one row; with a single row, both checks read the same row.
''' </summary>
Private Sub GridofPil_Mode_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofPil_Mode.CellValueChanged
Dim Sel As Integer

    Sel = 0
    If GridofPil_Mode.Rows(Sel).Cells(0).Value = "杭部材" Then
        Gpb_gm0224.Enabled = False
    Else
        Gpb_gm0224.Enabled = True
    End If

    Sel = GridofPil_Mode.RowCount - 1
    If GridofPil_Mode.Rows(Sel).Cells(0).Value = "杭部材" Then
        Gpb_gm0225.Enabled = False
    Else
        Gpb_gm0225.Enabled = True
    End If

End Sub

Private Sub Chk_KurumaDome_of_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

End Sub

Private Sub Txt_gm0017_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0017.TextChanged

End Sub


''' <summary>
''' Name character 10 gives idx 3 to 8 for Opt_gm0203..0208. The two panels follow Opt_gm0205 and
''' Opt_gm0208 before Set_DrawTifuku redraws for idx.
''' </summary>
Private Sub Opt_gm_Tifuku_Pattern(ByVal sender As Object, ByVal e As System.EventArgs) _
                                        Handles Opt_gm0203.CheckedChanged, _
                                                Opt_gm0204.CheckedChanged, _
                                                Opt_gm0205.CheckedChanged, _
                                                Opt_gm0206.CheckedChanged, _
                                                Opt_gm0207.CheckedChanged, _
                                                Opt_gm0208.CheckedChanged

Dim idx As Integer

    idx = Val(Mid(CType(sender, System.Windows.Forms.RadioButton).Name, 10, 1))

    Pnl_gm0202.Enabled = Opt_gm0205.Checked
    Pnl_gm0204.Enabled = Opt_gm0208.Checked

    Set_DrawTifuku(idx)

End Sub

''' <summary>
''' Enables the two panels tied to the same checkboxes that GridofGLength_CellEnter tests.
''' </summary>
Private Sub Chk_gm_UkehariDmn_Enabled() Handles Chk_gm0211.CheckedChanged, Chk_gm0212.CheckedChanged

    Pnl_gm0206.Enabled = Chk_gm0211.Checked
    Pnl_gm0207.Enabled = Chk_gm0212.Checked

End Sub

''' <summary>
''' Picks the drawing mode for picture pair 6 from the entered row. Mode 1 is used for the first row
''' when Chk_gm0211 is checked, mode 2 for the last row when Chk_gm0212 is checked, and mode 0 with
''' row 0 otherwise.
''' </summary>
Private Sub GridofGLength_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofGLength.CellEnter

    '-- P10追加 2012 02 09

    If Chk_gm0211.Checked = False And Chk_gm0212.Checked = False Then
        Draw_PCData.DrawUkehari_D(Pic_bm(6), Pic_gm(6), 0, 0)
        Exit Sub
    End If

    Try


        ' CurrentCell can be Nothing while the grid changes. The resulting exception falls to the
        ' Catch block, which draws mode 0.
        Dim SEL As Integer = GridofGLength.CurrentCell.RowIndex

        ' In a one-row grid, row 0 is tested against Chk_gm0211 first and only then treated as the
        ' last row.
        If SEL = 0 And Chk_gm0211.Checked = True Then
            Draw_PCData.DrawUkehari_D(Pic_bm(6), Pic_gm(6), 1, SEL)
        ElseIf SEL = GridofGLength.RowCount - 1 And Chk_gm0212.Checked = True Then
            Draw_PCData.DrawUkehari_D(Pic_bm(6), Pic_gm(6), 2, SEL)
        Else
            Draw_PCData.DrawUkehari_D(Pic_bm(6), Pic_gm(6), 0, 0)
        End If

    Catch ex As Exception
        Draw_PCData.DrawUkehari_D(Pic_bm(6), Pic_gm(6), 0, 0)
    End Try
End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form's Dispose run even if disposing the component container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
