''' <summary>
''' Runs an external spectrum program and then an external period chain for the structure chosen by
''' S_R_Index, draws the results in Pic_gm, and lets the user pick which load case's result is
''' taken. Settings move from the text and check boxes into Blgdata.Spc(S_R_Index) through
''' GetFrmData and back through SetFrmData. Spectrum points live in gzh, with base-10 logs of both
''' axes, and the segments joining them live in gln. A spectrum run must succeed before the period
''' run is enabled, and the period run fills the parallel case lists jPtn, kPtn, hPtn and tPtn that
''' feed the combo box. Zoom and pan go through a mouse state kept in Mse_sw and Dsp_md, and OK
''' writes the chosen case's SndData back to the main form's grid.
''' </summary>
Public Class frmShindo

    ''' <summary>
    ''' Mouse selection state: -1 means no zoom mode is armed, 0 means waiting for the first corner,
    ''' and 1 means the first corner is down and the rubber band follows the mouse.
    ''' </summary>
    Dim Mse_sw As Integer
    ''' <summary>
    ''' Mse_xa/Mse_ya hold the first corner and Mse_xb/Mse_yb the moving or second corner, all in
    ''' PictureBox pixel coordinates.
    ''' </summary>
    Dim Mse_xa As Integer
    Dim Mse_ya As Integer
    Dim Mse_xb As Integer
    Dim Mse_yb As Integer
    ''' <summary>
    ''' Holds the pending first corner in the form used across a scroll, so the corner follows the
    ''' data when the view pans.
    ''' </summary>
    Dim Mse_kx As Double
    Dim Mse_ky As Double

    ''' <summary>
    ''' Zoom mode: -1 none, 0 zoom in (Big menu item and button 2), 1 zoom out (Small menu item and
    ''' button 3).
    ''' </summary>
    Dim Dsp_md As Integer
    ''' <summary>
    ''' When True, the Paint handler draws the yellow selection rectangle.
    ''' </summary>
    Dim Rvr_DspSW As Boolean

    ''' <summary>
    ''' Graphics over the bitmap assigned to Pic_gm.Image; drawing goes into that bitmap and appears
    ''' after Invalidate.
    ''' </summary>
    Dim Pic_bm As Graphics
    ''' <summary>
    ''' Txt_gm(0) and Txt_gm(1) are the editable damping and time-interval inputs; Txt_gm(2) to
    ''' Txt_gm(6) are read-only outputs filled by Draw_Cmb_Point_Data.
    ''' </summary>
    Dim Txt_gm() As TextBox
    Dim Lbl_gm() As Label

    Public Jsn() As Jsn_Lst_Data

    ''' <summary>
    ''' Index of the last entry in the four parallel case lists below, so -1 means no cases and nPtn
    ''' + 1 is the count.
    ''' </summary>
    Public nPtn As Integer
    ''' <summary>
    ''' Per combo entry: jPtn is the flat slot j * 6 + i in the 24-slot Spc arrays, kPtn the case
    ''' number i (0 to 5), hPtn its direction i Mod 2, and tPtn the block j (0 to 3) that picks the
    ''' surface/kh label. Example: block 2, case 3 gives jPtn 15, kPtn 3, hPtn 1, tPtn 2.
    ''' </summary>
    Public jPtn() As Integer
    Public kPtn() As Integer
    Public hPtn() As Integer
    Public tPtn() As Integer
    ''' <summary>
    ''' Combo index of the case last drawn as selected.
    ''' </summary>
    Public CmbFPc As Integer

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)
        ' The arrays let the rest of the form address controls by number, so their order fixes
        ' what each index means.
        ReDim Txt_gm(6)
        Txt_gm(0) = Txt_gm00
        Txt_gm(1) = Txt_gm01
        Txt_gm(2) = Txt_gm02
        Txt_gm(3) = Txt_gm03
        Txt_gm(4) = Txt_gm04
        Txt_gm(5) = Txt_gm05
        Txt_gm(6) = Txt_gm06
        ReDim Lbl_gm(11)
        Dim i As Integer = 0
        Lbl_gm(i) = Lbl_gm00 : i += 1
        Lbl_gm(i) = Lbl_gm01 : i += 1
        Lbl_gm(i) = Lbl_gm02 : i += 1
        Lbl_gm(i) = Lbl_gm03 : i += 1
        Lbl_gm(i) = Lbl_gm04 : i += 1
        Lbl_gm(i) = Lbl_gm05 : i += 1
        Lbl_gm(i) = Lbl_gm06 : i += 1
        Lbl_gm(i) = Lbl_gm07 : i += 1
        Lbl_gm(i) = Lbl_gm08 : i += 1
        Lbl_gm(i) = Lbl_gm09 : i += 1
        Lbl_gm(i) = Lbl_gm10 : i += 1
        Lbl_gm(i) = Lbl_gm11 : i += 1
        gzh.Init()
        gln.Init()
        ' Sized to 24 slots, four blocks of six cases; SetFrmData and ReadFile_Tsc later resize
        ' them to nPtn + 1 with ReDim Preserve.
        ReDim hPtn(4 * 6 - 1)
        ReDim kPtn(4 * 6 - 1)
        ReDim tPtn(4 * 6 - 1)

        ' The box stays hidden and disabled, so its Checked state, set by SetFrmData from K_Chymn,
        ' is what GetFrmData writes back.
        Chk_gm00.Visible = False
        Chk_gm00.Enabled = False

    End Sub

    Private Sub Bt_OK_Click(sender As System.Object, e As System.EventArgs) Handles Bt_OK.Click

        ' Maps S_R_Index to the grid row: 0 to 2, 1 to 0, 2 to 3, 3 to 1.
        Dim S_R_Array(3) As Integer
        S_R_Array(0) = 2
        S_R_Array(1) = 0
        S_R_Array(2) = 3
        S_R_Array(3) = 1

        ' OK is refused when any of the three check boxes differs from the stored flags, since the
        ' case results were computed with the old flags.
        If ChkFrm_Ts_Data() <> 0 Then
            Call MsgBox("固有周期に関するデータが変更されています。一度計算を行って下さい", vbOKOnly, "エラー")
            Exit Sub
        End If

        ' Example: S_R_Index 1 writes SndData, formatted to three decimals, into column 4 of grid
        ' row 0.
        frmMain.GridofCalJoken.Rows(S_R_Array(S_R_Index)).Cells(4).Value = Format(Blgdata.Spc(S_R_Index).SndData, "0.000")
        Call frmMain.Get_Grid_CalJoken_Data(frmMain.GridofCalJoken)

        ' The generic file and the per-index copy (for index 2, PIR_WIN_JS2.CAL) are both written
        ' before Run_PirFileCreate.
        Call SaveFileAs("PIR_WIN_JS.CAL", 1)
        Call SaveFileAs("PIR_WIN_JS" + S_R_Index.ToString + ".CAL", 1)

        Call Run_PirFileCreate(0, 2)

        Me.Close()

    End Sub

    Private Sub Bt_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Cancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns to the full view: both zoom modes are unchecked, any pending selection is dropped,
    ''' and the scale is recomputed before redrawing.
    ''' </summary>
    Private Sub MenuItem_All_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_All.Click, ToolStripButton1.Click

        MenuItem_Big.Checked = False
        MenuItem_Small.Checked = False
        ToolStripButton2.Checked = False
        ToolStripButton3.Checked = False

        Dsp_md = -1
        Mse_sw = -1
        Call Mk_Graph_Min_Max(0)
        Call Mk_Graph_Scl()
        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' The menu item and toolbar button 2 mirror each other's Checked state; Menu_Big then sets the
    ''' mode.
    ''' </summary>
    Private Sub MenuItem_Big_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_Big.Click

        Dim Wk_mn As ToolStripMenuItem = Nothing

        Wk_mn = sender
        Wk_mn.Checked = Not (Wk_mn.Checked)
        ToolStripButton2.Checked = Wk_mn.Checked
        Call Menu_Big(Wk_mn.Checked)

    End Sub

    Private Sub MenuItem_Small_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_Small.Click

        Dim Wk_mn As ToolStripMenuItem = Nothing

        Wk_mn = sender
        Wk_mn.Checked = Not (Wk_mn.Checked)
        ToolStripButton3.Checked = Wk_mn.Checked
        Call Menu_Small(Wk_mn.Checked)

    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click

        Dim Wk_mn As System.Windows.Forms.ToolStripButton = Nothing
        Wk_mn = sender
        Wk_mn.Checked = Not (Wk_mn.Checked)
        MenuItem_Big.Checked = Wk_mn.Checked
        Call Menu_Big(Wk_mn.Checked)

    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click

        Dim Wk_mn As System.Windows.Forms.ToolStripButton = Nothing
        Wk_mn = sender
        Wk_mn.Checked = Not (Wk_mn.Checked)
        MenuItem_Small.Checked = Wk_mn.Checked
        Call Menu_Small(Wk_mn.Checked)

    End Sub

    ''' <summary>
    ''' Turning a zoom mode on clears the other mode's checks; turning it off disarms the mouse by
    ''' setting both states to -1.
    ''' </summary>
    Private Sub Menu_Big(ByVal B As Boolean)

        If B = True Then
            Dsp_md = 0
            MenuItem_Small.Checked = False
            ToolStripButton3.Checked = False
        Else
            Dsp_md = -1
            Mse_sw = -1
        End If

    End Sub

    Private Sub Menu_Small(ByVal B As Boolean)

        If B = True Then
            Dsp_md = 1
            MenuItem_Big.Checked = False
            ToolStripButton2.Checked = False
        Else
            Dsp_md = -1
            Mse_sw = -1
        End If

    End Sub

    ''' <summary>
    ''' Draws every case's period point, the selected one last with style 1 so it sits on top, then
    ''' records the selection and fills the output boxes.
    ''' </summary>
    Public Sub Draw_Cmb_Point_Data()

        Dim i As Integer

        i = 0

        If Cmb_gm.Items.Count < 1 Then
            Exit Sub
        End If

        ' Stops when the combo holds more items than jPtn has entries.
        If Cmb_gm.Items.Count > jPtn.Length Then
            Exit Sub
        End If

        For i = 0 To Cmb_gm.Items.Count - 1
            If i <> Cmb_gm.SelectedIndex Then
                Call Draw_Graph_Point(S_R_Index, Blgdata.Spc(S_R_Index).mdTs(jPtn(i)), _
                                      0, Pic_gm, Pic_bm)
            End If
        Next i
        i = Cmb_gm.SelectedIndex
        Call Draw_Graph_Point(S_R_Index, _
                      Blgdata.Spc(S_R_Index).mdTs(jPtn(i)), _
                      1, Pic_gm, Pic_bm)

        ' GalData and SndData as they stand here are copied into the selected case's mdGl and mdkh
        ' slots; Set_Cmb_Data reads SndData right after each selection change.
        Blgdata.Spc(S_R_Index).Cmb_Fpc = jPtn(i)
        CmbFPc = i
        Blgdata.Spc(S_R_Index).mdGl(jPtn(i)) = Blgdata.Spc(S_R_Index).GalData
        Blgdata.Spc(S_R_Index).mdkh(jPtn(i)) = Blgdata.Spc(S_R_Index).SndData

        Txt_gm(2).Text = Format(Blgdata.Spc(S_R_Index).mdWr(jPtn(i)), "##0.000")
        Txt_gm(3).Text = Format(Blgdata.Spc(S_R_Index).mdKr(jPtn(i)), "##0.000")
        Txt_gm(4).Text = Format(Blgdata.Spc(S_R_Index).mdTs(jPtn(i)), "##0.000")
        Txt_gm(5).Text = Format(Blgdata.Spc(S_R_Index).GalData, "##0.000")
        Txt_gm(6).Text = Format(Blgdata.Spc(S_R_Index).SndData, "##0.000")


    End Sub

    ''' <summary>
    ''' Spectrum run: validates the inputs, stores form data with the spectrum flag set, writes the
    ''' run's input through FileOpen_spc, runs ERES_pir.exe in PIR_PATH and loads its spc.dat.
    ''' </summary>
    Private Sub Btn_gm00_Click(sender As System.Object, e As System.EventArgs) _
        Handles Btn_gm00.Click, ToolStripButton4.Click, MenuItem_Cal_Spc.Click

        If ChkFrm_Sp_Data() <> 0 Then
            Exit Sub
        End If

        Dim Wk_Sp As Integer = Blgdata.Spc(S_R_Index).Cal_Sp
        Blgdata.Spc(S_R_Index).Cal_Sp = 1
        Call GetFrmData()
        ' GetFrmData copies gzh into Spc only when Cal_Sp is nonzero, so the flag is set before it
        ' runs. Without a record the flag goes back to what it was.
        If FileOpen_spc(0, "") < 0 Then
            Blgdata.Spc(S_R_Index).Cal_Sp = Wk_Sp
            Exit Sub
        End If
        ' The external program and spc.dat are addressed relative to PIR_PATH, so the current
        ' drive and directory are set first.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Dim r_pir As System.Diagnostics.Process = _
            System.Diagnostics.Process.Start("ERES_pir.exe")
        ' Polls every 10 ms on the UI thread until the process ends; the form neither repaints nor
        ' responds meanwhile.
        Do
            If r_pir.HasExited = True Then
                r_pir.Dispose()
                r_pir = Nothing
                Exit Do
            End If
            Threading.Thread.Sleep(10)
        Loop

        ' The graph is redrawn only when the whole file was read.
        If ReadFile_spc(PIR_PATH & "\spc.dat") = 0 Then
            Call Draw_Graph(Pic_gm)
            Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
            Call Draw_Cmb_Point_Data()
            Pic_gm.Invalidate()
        Else
            ' No spectrum came back: the flag and the points read so far are dropped, so
            ' GetFrmData stores none and the period run stays off.
            Blgdata.Spc(S_R_Index).Cal_Sp = 0
            gzh.np = 0
            gln.nl = 0
            Call MsgBox("spc.datファイルが正常に開けません")
        End If

        ' Enables the period controls only after a spectrum run (Cal_Sp nonzero) and the case
        ' combo only after a period run (Cal_Fp nonzero).
        Call Enabled_Frm(Blgdata.Spc(S_R_Index).Cal_Fp, Blgdata.Spc(S_R_Index).Cal_Sp)

    End Sub

    ''' <summary>
    ''' Period run: writes the input files, then for each selected block runs PirCreateData.exe and
    ''' PirMatrix.exe and reads that block's DrtKH result into Spc and the case lists.
    ''' </summary>
    Private Sub Btn_gm01_Click(sender As System.Object, e As System.EventArgs) _
        Handles Btn_gm01.Click, ToolStripButton5.Click, MenuItem_Cal_Tim.Click

        Dim S_R_Array(3) As Integer
        Dim Smu_sw(3) As Integer
        Dim i As Integer
        Dim j As Integer
        Dim sw As Integer
        Dim Wk_sw As Integer

        Blgdata.Spc(S_R_Index).Cal_Fp = 1
        Call GetFrmData()
        ' Smu_sw picks the blocks to compute: 0 and 1 follow K_Chymn, 2 and 3 follow J_Chymn, and
        ' blocks 1 and 3 also need sw_Khx2. Example: K_Chymn 1, J_Chymn 0, sw_Khx2 1 gives {1, 1,
        ' 0, 0}.
        If Blgdata.Spc(S_R_Index).K_Chymn <> 0 Then
            Smu_sw(0) = 1
            If Blgdata.Spc(S_R_Index).sw_Khx2 <> 0 Then
                Smu_sw(1) = 1
            Else
                Smu_sw(1) = 0
            End If
        Else
            Smu_sw(0) = 0
            Smu_sw(1) = 0
        End If
        If Blgdata.Spc(S_R_Index).J_Chymn <> 0 Then
            Smu_sw(2) = 1
            If Blgdata.Spc(S_R_Index).sw_Khx2 <> 0 Then
                Smu_sw(3) = 1
            Else
                Smu_sw(3) = 0
            End If
        Else
            Smu_sw(2) = 0
            Smu_sw(3) = 0
        End If
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Call frmMain.ChkPirData()

        ' Errors found by the checks are shown by frmError and stop the run before any file is
        ' saved.
        If Chk_Data() <> 0 Then
            Call frmError.ShowDialog()
            Exit Sub
        End If

        Blgdata.Kihon.S_Calcu = 1
        Call SaveFileAs("PIR_WIN.CAL", 1)
        Call SaveFileAs("PIR_WIN_JS.CAL", 1)
        Call SaveFileAs("PIR_WIN_JS" + S_R_Index.ToString + ".CAL", 1)
        ' ReadFile_Tsc reads this flag to decide whether slots 4 and 5 of each block are marked
        ' usable.
        sw_Snd_Sp = 1
        Call Save_TIME_AND_CAL_DATA()

        Threading.Thread.Sleep(1000)

        S_R_Array(0) = 2
        S_R_Array(1) = 0
        S_R_Array(2) = 3
        S_R_Array(3) = 1

        ' The case lists start empty because ReadFile_Tsc appends to them after each block.
        nPtn = -1
        ' Result files of an earlier run are deleted so they are not read again. Example:
        ' S_R_Index 0 with block 1 removes DrtKH21.dat, jbkdatJ21.csj and datalstJ21.csj.
        For j = 0 To 3
            If Dir("DrtKH" & S_R_Array(S_R_Index).ToString & j.ToString & ".dat", FileAttribute.Normal) <> "" Then
                Kill("DrtKH" & S_R_Array(S_R_Index).ToString & j.ToString & ".dat")
            End If
            If Dir("jbkdatJ" & S_R_Array(S_R_Index).ToString & j.ToString & ".csj", FileAttribute.Normal) <> "" Then
                Kill("jbkdatJ" & S_R_Array(S_R_Index).ToString & j.ToString & ".csj")
            End If
            If Dir("datalstJ" & S_R_Array(S_R_Index).ToString & j.ToString & ".csj", FileAttribute.Normal) <> "" Then
                Kill("datalstJ" & S_R_Array(S_R_Index).ToString & j.ToString & ".csj")
            End If
        Next

        For j = 0 To 3
            If Smu_sw(j) > 0 Then
                Call Save_JSN_DATA(j)
                i = 0
                Call Save_CAL_DATA(S_R_Array(S_R_Index), i)
                i += 1
                Dim r_pircreate As System.Diagnostics.Process = _
                    System.Diagnostics.Process.Start("PirCreateData.exe")
                r_pircreate.WaitForExit()
                r_pircreate.Dispose()

                sw = 0
                ' sw = 0 marks errors reported through frmError; after PirMatrix sw becomes 1,
                ' because a read failure shows its own message box.
                If Chk_Data_Kui(S_R_Array(S_R_Index)) <> 0 Then
                    GoTo ERROR_TIM
                End If
                If Chk_Data_Jju(S_R_Array(S_R_Index)) <> 0 Then
                    GoTo ERROR_TIM
                End If

                System.Threading.Thread.Sleep(1000)

                Dim r_PirMatrix As System.Diagnostics.Process = _
                    System.Diagnostics.Process.Start("PirMatrix.exe")
                r_PirMatrix.WaitForExit()
                r_PirMatrix.Dispose()

                sw = 1
                Wk_sw = ReadFile_Tsc(S_R_Array(S_R_Index), S_R_Index, j)
                If Wk_sw <> 0 Then
                    Call MsgBox("\DrtKH" & S_R_Array(S_R_Index).ToString & j.ToString & ".datファイルが正常に開けません")
                    GoTo ERROR_TIM
                End If
            Else
                ' A block that is not computed gets all six slots set to -1, so SetFrmData skips
                ' them, as it keeps only slots above zero.
                For i = 0 To 5
                    Blgdata.Spc(S_R_Index).jPtn((j * 6) + i) = -1
                Next
            End If
        Next

        Call Enabled_Frm(Blgdata.Spc(S_R_Index).Cal_Fp, Blgdata.Spc(S_R_Index).Cal_Sp)
        ' sw = 1 makes Set_Cmb_Data select the case with the largest SndData.
        Call Set_Cmb_Data(Cmb_gm, 1)
        Exit Sub

' A failure clears Cal_Fp, so the period run counts as not done for SetFrmData and Enabled_Frm;
' cases appended before the failure stay in the lists.
ERROR_TIM:
        Blgdata.Spc(S_R_Index).Cal_Fp = 0
        Me.Enabled = True
        Me.Focus()
        If sw = 0 Then
            Call frmError.ShowDialog()
        End If


    End Sub

    ''' <summary>
    ''' Fills the combo with one label per case, then chooses the selection: with sw = 0 the stored
    ''' Cmb_Fpc is kept, otherwise the case with the largest positive SndData wins.
    ''' </summary>
    Private Sub Set_Cmb_Data(ByVal Cmb As ComboBox, ByVal sw As Integer)

        Dim i As Integer
        Cmb.Items.Clear()
        Dim Wk_C As Integer = Nothing
        ' Builds the list only when nPtn is at least 1, that is for two or more cases; otherwise
        ' the combo stays cleared.
        If nPtn > 0 Then
            For i = 0 To nPtn
                ' Cases 0 and 1 are earthquake only, 2 and 3 crane plus earthquake, 4 and 5 self
                ' weight; the direction text depends on whether S_R_Index is 0/2 or 1/3.
                If kPtn(i) <= 1 Then
                    Moji = "L1地震動"
                ElseIf kPtn(i) <= 3 Then
                    Moji = "ｸﾚｰﾝ+L1地震動"
                Else
                    Moji = "自重"
                End If
                Select Case S_R_Index
                    Case 0, 2
                        If hPtn(i) = 0 Then
                            Moji += "(海→陸)"
                        Else
                            Moji += "(陸→海)"
                        End If
                    Case 1, 3
                        If hPtn(i) = 0 Then
                            Moji += "(左→右)"
                        Else
                            Moji += "(右→左)"
                        End If
                End Select
                Select Case tPtn(i)
                    Case 0
                        Moji += " (仮想地表面,kh)"
                    Case 1
                        Moji += " (仮想地表面,2kh)"
                    Case 2
                        Moji += " (実地表面,kh)"
                    Case 3
                        Moji += " (実地表面,2kh)"
                End Select

                Cmb.Items.Add(Moji)
            Next i

            Dim Wk_k As Double
            Wk_k = 0
            ' Setting SelectedIndex raises SelectedIndexChanged, which runs Draw_Cmb_Point_Data
            ' for that case. SndData is read straight after each change. Because Wk_k starts at 0,
            ' a case whose SndData is not above zero is never chosen. Each change also stores its
            ' case as Cmb_Fpc, so with sw = 0 the stored choice is kept in Wk_C and put back.
            If sw = 0 Then Wk_C = Blgdata.Spc(S_R_Index).Cmb_Fpc
            For i = 0 To Cmb.Items.Count - 1
                Cmb.SelectedIndex = i
                If sw <> 0 Then
                    If Wk_k < Blgdata.Spc(S_R_Index).SndData Then
                        Wk_k = Blgdata.Spc(S_R_Index).SndData
                        Wk_C = jPtn(i)
                    End If
                End If
            Next i
            Blgdata.Spc(S_R_Index).Cmb_Fpc = Wk_C
            ' Finds the combo position of the chosen slot. Example: jPtn {0, 1, 6, 7} with Cmb_Fpc
            ' 6 gives CmbFPc 2; with no match the loop ends at nPtn + 1, which equals the item
            ' count, so the first entry is selected.
            For i = 0 To nPtn
                If jPtn(i) = Blgdata.Spc(S_R_Index).Cmb_Fpc Then
                    Exit For
                End If
            Next
            CmbFPc = i
            If CmbFPc < Cmb.Items.Count Then
                Cmb.SelectedIndex = CmbFPc
            Else
                Cmb.SelectedIndex = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' sw_Fp unlocks case selection; sw_Sp unlocks the period run and the zoom and full-view
    ''' controls.
    ''' </summary>
    Private Sub Enabled_Frm(ByVal sw_Fp As Integer, ByVal sw_Sp As Integer)

        Dim sw As Boolean
        If sw_Fp = 0 Then
            sw = False
        Else
            sw = True
        End If
        Cmb_gm.Enabled = sw
        Gpb_gm01.Enabled = sw

        If sw_Sp = 0 Then
            sw = False
        Else
            sw = True
        End If
        Btn_gm01.Enabled = sw
        MenuItem_All.Enabled = sw
        MenuItem_Big.Enabled = sw
        MenuItem_Small.Enabled = sw

        ToolStripButton1.Enabled = sw
        ToolStripButton2.Enabled = sw
        ToolStripButton3.Enabled = sw
        ToolStripButton5.Enabled = sw
        MenuItem_Cal_Tim.Enabled = sw

    End Sub

    ''' <summary>
    ''' Returns 1 when any check box differs from K_Chymn, J_Chymn or sw_Khx2, else 0.
    ''' </summary>
    Private Function ChkFrm_Ts_Data() As Integer

        Dim ret As Integer
        Dim wk_chk As Integer

        ret = 0

        If Chk_gm00.Checked = False Then
            wk_chk = 0
        Else
            wk_chk = 1
        End If
        If wk_chk <> Blgdata.Spc(S_R_Index).K_Chymn Then
            ret = 1
        End If

        If Chk_gm01.Checked = False Then
            wk_chk = 0
        Else
            wk_chk = 1
        End If
        If wk_chk <> Blgdata.Spc(S_R_Index).J_Chymn Then
            ret = 1
        End If

        If Chk_gm02.Checked = False Then
            wk_chk = 0
        Else
            wk_chk = 1
        End If
        If wk_chk <> Blgdata.Spc(S_R_Index).sw_Khx2 Then
            ret = 1
        End If

        Return (ret)
    End Function

    ''' <summary>
    ''' Moves the inputs into Blgdata.Spc(S_R_Index); Val turns text with no leading number into 0.
    ''' </summary>
    Private Sub GetFrmData()

        Blgdata.Spc(S_R_Index).Gensui = Val(Txt_gm(0).Text)
        Blgdata.Spc(S_R_Index).Time_I = Val(Txt_gm(1).Text)

        If Chk_gm00.Checked = False Then
            Blgdata.Spc(S_R_Index).K_Chymn = 0
        Else
            Blgdata.Spc(S_R_Index).K_Chymn = 1
        End If


        If Chk_gm01.Checked = False Then
            Blgdata.Spc(S_R_Index).J_Chymn = 0
        Else
            Blgdata.Spc(S_R_Index).J_Chymn = 1
        End If

        If Chk_gm02.Checked = False Then
            Blgdata.Spc(S_R_Index).sw_Khx2 = 0
        Else
            Blgdata.Spc(S_R_Index).sw_Khx2 = 1
        End If

        If Blgdata.Spc(S_R_Index).Cal_Sp <> 0 Then
            Dim i As Integer
            Blgdata.Spc(S_R_Index).np = gzh.np
            For i = 0 To Blgdata.Spc(S_R_Index).np - 1
                Blgdata.Spc(S_R_Index).Tim(i) = gzh.Tim(i)
                Blgdata.Spc(S_R_Index).Gal(i) = gzh.Gal(i)
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Fills the controls from the stored record and rebuilds display state: spectrum points, their
    ''' logs and the segment list when Cal_Sp is set, and the case lists from the stored jPtn slots
    ''' when Cal_Fp is set.
    ''' </summary>
    Private Sub SetFrmData()

        Dim i As Integer

        Txt_gm(0).Text = Format(Blgdata.Spc(S_R_Index).Gensui, "#0.00")
        Txt_gm(1).Text = Format(Blgdata.Spc(S_R_Index).Time_I, "#0.00")

        If Blgdata.Spc(S_R_Index).K_Chymn = 0 Then
            Chk_gm00.Checked = False
        Else
            Chk_gm00.Checked = True
        End If

        If Blgdata.Spc(S_R_Index).J_Chymn = 0 Then
            Chk_gm01.Checked = False
        Else
            Chk_gm01.Checked = True
        End If

        If Blgdata.Spc(S_R_Index).sw_Khx2 = 0 Then
            Chk_gm02.Checked = False
        Else
            Chk_gm02.Checked = True
        End If

        ' Output boxes 2 to 6 are cleared and made read-only until a case is drawn.
        For i = 2 To Txt_gm.Length - 1
            Txt_gm(i).Text = ""
            Txt_gm(i).ReadOnly = True
        Next
        Call Draw_Graph(Pic_gm)
        If Blgdata.Spc(S_R_Index).Cal_Sp <> 0 Then
            gzh.np = Blgdata.Spc(S_R_Index).np
            For i = 0 To gzh.np - 1
                gzh.Tim(i) = Blgdata.Spc(S_R_Index).Tim(i)
                gzh.Gal(i) = Blgdata.Spc(S_R_Index).Gal(i)
                gzh.x(i) = Log10(gzh.Tim(i))
                gzh.y(i) = Log10(gzh.Gal(i))
            Next i
            ' Each segment joins point i to point i + 1, so np points give np - 1 segments; a
            ' single point gives none.
            gln.nl = gzh.np - 1
            gzh_np = gzh.np
            For i = 0 To gln.nl - 1
                gln.ps(i) = i
                gln.pe(i) = i + 1
                gln.tp(i) = 0
                gln.sw(i) = 0
            Next
        Else
            gzh.np = 0
            gln.nl = 0
        End If
        Pic_gm.Invalidate()

        If Blgdata.Spc(S_R_Index).Cal_Fp <> 0 Then
            Dim j As Integer
            ' Same filter as ReadFile_Tsc: only slots above zero become combo cases.
            nPtn = -1
            For j = 0 To 3
                For i = 0 To 5
                    If Blgdata.Spc(S_R_Index).jPtn((j * 6) + i) > 0 Then
                        nPtn += 1
                        ReDim Preserve jPtn(nPtn)
                        ReDim Preserve kPtn(nPtn)
                        ReDim Preserve hPtn(nPtn)
                        ReDim Preserve tPtn(nPtn)
                        jPtn(nPtn) = (j * 6) + i
                        kPtn(nPtn) = i
                        hPtn(nPtn) = i Mod 2
                        tPtn(nPtn) = j
                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Damping (box 0) and time interval (box 1) must both be above zero; the first failure sets
    ''' the shared error fields, shows frmError and returns 1.
    ''' </summary>
    Private Function ChkFrm_Sp_Data() As Integer

        Dim ret As Integer
        ' 減衰定数のチェック
        If Val(Txt_gm(0).Text) <= 0 Then
            ErrIndex = 0
            ErNumber = 1
            ErMsgMoji = "減衰定数が正しい値で入力されていません"
            ErMsgTitl = "入力エラー"
            Call frmError.ShowDialog()
            ret = 1
            Return (ret)
        End If

        If Val(Txt_gm(1).Text) <= 0 Then
            ErrIndex = 0
            ErNumber = 1
            ErMsgMoji = "時間間隔が正しい値で入力されていません"
            ErMsgTitl = "入力エラー"
            Call frmError.ShowDialog()
            ret = 1
            Return (ret)
        End If

        ret = 0
        Return (ret)
    End Function

    ''' <summary>
    ''' The first line holds the point count in columns 1 to 11; each later line holds the period in
    ''' columns 1 to 11 and the value in columns 12 to 22. Returns 0 on success and 1 on a read
    ''' error or a zero value, whose logarithm cannot be taken.
    ''' </summary>
    Private Function ReadFile_spc(ByVal OpenFileName As String)

        Dim i As Integer
        Dim str As String

        gzh.np = 0
        Try
            Using sr As New IO.StreamReader( _
                OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                str = sr.ReadLine()
                gzh.np = Val(Mid(str, 1, 11))
                For i = 0 To gzh.np - 1
                    str = sr.ReadLine()
                    gzh.Tim(i) = Val(Mid(str, 1, 11))
                    gzh.Gal(i) = Val(Mid(str, 12, 11))
                    If gzh.Gal(i) = 0 Then
                        ' gzh.np still holds the count from the file here, so the caller resets
                        ' it, as Btn_gm00_Click does.
                        Return (1)
                    End If
                    gzh.x(i) = Log10(gzh.Tim(i))
                    gzh.y(i) = Log10(gzh.Gal(i))
                Next
                gln.nl = gzh.np - 1
                gzh_np = gzh.np
                For i = 0 To gln.nl - 1
                    gln.ps(i) = i
                    gln.pe(i) = i + 1
                    gln.tp(i) = 0
                    gln.sw(i) = 0
                Next
            End Using

        Catch ex As Exception
            Return (1)
        End Try
        Return (0)

    End Function

    ''' <summary>
    ''' Reads DrtKH{nsw}{Jsw}.dat into slots Jsw * 6 to Jsw * 6 + 5 of Spc(ksw). The first line
    ''' gives flags for slots 0 to 3 in 11-column fields; then each slot has one line with DrtH and
    ''' jsnH and one with mdKr, mdWr and mdTs, in 15-column fields.
    ''' </summary>
    Private Function ReadFile_Tsc(ByVal nsw As Integer, ByVal ksw As Integer, ByVal Jsw As Integer) As Integer

        Dim i As Integer
        Dim str As String

        Dim OpenFileName As String

        OpenFileName = PIR_PATH & "\DrtKH" & nsw.ToString & Jsw.ToString & ".dat"

        Try
            Using sr As New IO.StreamReader( _
                OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                str = sr.ReadLine()
                Blgdata.Spc(ksw).jPtn((Jsw * 6) + 0) = Val(Mid(str, 1, 11))
                Blgdata.Spc(ksw).jPtn((Jsw * 6) + 1) = Val(Mid(str, 12, 11))
                Blgdata.Spc(ksw).jPtn((Jsw * 6) + 2) = Val(Mid(str, 23, 11))
                Blgdata.Spc(ksw).jPtn((Jsw * 6) + 3) = Val(Mid(str, 34, 11))
                ' Slots 4 and 5 take no flag from the file; they follow sw_Snd_Sp, which
                ' Btn_gm01_Click sets to 1 before the run.
                If sw_Snd_Sp <> 0 Then
                    Blgdata.Spc(ksw).jPtn((Jsw * 6) + 4) = 1
                    Blgdata.Spc(ksw).jPtn((Jsw * 6) + 5) = 1
                Else
                    Blgdata.Spc(ksw).jPtn((Jsw * 6) + 4) = -1
                    Blgdata.Spc(ksw).jPtn((Jsw * 6) + 5) = -1
                End If
                For i = 0 To 5
                    str = sr.ReadLine()
                    Blgdata.Spc(ksw).DrtH((Jsw * 6) + i) = Val(Mid(str, 1, 15))
                    Blgdata.Spc(ksw).jsnH((Jsw * 6) + i) = Val(Mid(str, 16, 15))
                    str = sr.ReadLine()
                    Blgdata.Spc(ksw).mdKr((Jsw * 6) + i) = Val(Mid(str, 1, 15))
                    Blgdata.Spc(ksw).mdWr((Jsw * 6) + i) = Val(Mid(str, 16, 15))
                    Blgdata.Spc(ksw).mdTs((Jsw * 6) + i) = Val(Mid(str, 31, 15))
                Next
            End Using

        Catch ex As Exception
            Return (1)
        End Try

        ' Appends each slot whose flag is above zero to the case lists; the filter reads
        ' Spc(S_R_Index), which matches ksw in the call from Btn_gm01_Click.
        For i = 0 To 5
            If Blgdata.Spc(S_R_Index).jPtn((Jsw * 6) + i) > 0 Then
                nPtn += 1
                ReDim Preserve jPtn(nPtn)
                ReDim Preserve kPtn(nPtn)
                ReDim Preserve hPtn(nPtn)
                ReDim Preserve tPtn(nPtn)
                jPtn(nPtn) = (Jsw * 6) + i
                kPtn(nPtn) = i
                hPtn(nPtn) = i Mod 2
                tPtn(nPtn) = Jsw
            End If
        Next

        Return (0)

    End Function

    Private Sub frmShindo_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

    End Sub

    ''' <summary>
    ''' cSpc receives the current record before the form is filled; the combo is then built with sw
    ''' = 0 so the stored selection is kept.
    ''' </summary>
    Private Sub frmShindo_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        cSpc.Init()
        cSpc.Copy(Blgdata.Spc(S_R_Index))
        Call SetFrmData()
        Call Enabled_Frm(Blgdata.Spc(S_R_Index).Cal_Fp, Blgdata.Spc(S_R_Index).Cal_Sp)
        Call Set_Cmb_Data(Cmb_gm, 0)

    End Sub

    Private Sub Txt_gm00_Leave(sender As System.Object, e As System.EventArgs) Handles Txt_gm00.Leave, Txt_gm01.Leave

        Dim Wk_ctl As TextBox = Nothing

        Wk_ctl = sender
        ' Normalises to two decimals on leaving; text with no leading number becomes 0.00, which
        ' ChkFrm_Sp_Data rejects.
        Wk_ctl.Text = Format(Val(Wk_ctl.Text), "#0.00")

    End Sub

    Private Sub Cmb_gm_Click(sender As System.Object, e As System.EventArgs) Handles Cmb_gm.Click

        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' Also raised when code sets SelectedIndex, so Set_Cmb_Data and the navigation buttons redraw
    ''' through here.
    ''' </summary>
    Private Sub Cmb_gm_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmb_gm.SelectedIndexChanged

        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' Jumps to the first case; the change redraws through SelectedIndexChanged.
    ''' </summary>
    Private Sub Btn_gm02_Click(sender As System.Object, e As System.EventArgs) Handles Btn_gm02.Click

        Dim wk_I As Integer

        If Cmb_gm.Items.Count <= 0 Then Exit Sub

        wk_I = 0

        Cmb_gm.SelectedIndex = wk_I
        Cmb_gm.Refresh()

    End Sub

    Private Sub Btn_gm03_Click(sender As System.Object, e As System.EventArgs) Handles Btn_gm03.Click

        Dim wk_I As Integer

        If Cmb_gm.Items.Count <= 0 Then Exit Sub

        wk_I = Cmb_gm.SelectedIndex
        wk_I = wk_I - 1
        ' Example: at index 0 with 4 items, stepping back wraps to 3.
        If wk_I < 0 Then wk_I = Cmb_gm.Items.Count - 1

        Cmb_gm.SelectedIndex = wk_I
        Cmb_gm.Refresh()

    End Sub

    Private Sub Btn_gm04_Click(sender As System.Object, e As System.EventArgs) Handles Btn_gm04.Click

        Dim wk_I As Integer

        If Cmb_gm.Items.Count <= 0 Then Exit Sub

        wk_I = Cmb_gm.SelectedIndex
        wk_I = wk_I + 1
        ' Example: at index 3 with 4 items, stepping forward wraps to 0.
        If wk_I > Cmb_gm.Items.Count - 1 Then wk_I = 0

        Cmb_gm.SelectedIndex = wk_I
        Cmb_gm.Refresh()
    End Sub

    Private Sub Btn_gm05_Click(sender As System.Object, e As System.EventArgs) Handles Btn_gm05.Click

        Dim wk_I As Integer

        If Cmb_gm.Items.Count <= 0 Then Exit Sub

        wk_I = Cmb_gm.Items.Count - 1

        Cmb_gm.SelectedIndex = wk_I
        Cmb_gm.Refresh()

    End Sub

    ''' <summary>
    ''' Two-click selection: with a zoom mode set, the first left click fixes one corner and starts
    ''' the rubber band, the second left click fixes the other corner and zooms in or out by Dsp_md,
    ''' and a right click while dragging cancels.
    ''' </summary>
    Private Sub Pic_gm_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pic_gm.MouseDown

        If Mse_sw = 0 And Not e.Button = MouseButtons.Left Then
            Exit Sub
        End If
        ' The first click after a mode is chosen arms the state from -1 to 0 and is then handled
        ' as the first corner.
        If Mse_sw < 0 Then
            If Dsp_md < 0 Then
                Exit Sub
            Else
                Mse_sw = 0
            End If
        End If
        If Mse_sw = 0 Then
            If e.Button = MouseButtons.Left Then
                Mse_xa = e.X
                Mse_ya = e.Y
                Mse_xb = e.X
                Mse_yb = e.Y
                Mse_sw = 1                                          ' マウス状況フラグ
                Rvr_DspSW = True                                    ' 反転表示フラグ
            End If
        Else
            If e.Button = MouseButtons.Left Then
                Mse_xb = e.X
                Mse_yb = e.Y
                Mse_sw = 0                                          ' マウス状況フラグ
                If Dsp_md = 0 Then
                    Rvr_DspSW = False
                    Call Graph_Big_Disp(Mse_xa, Mse_ya, Mse_xb, Mse_yb, Pic_gm, Pic_bm)
                    Pic_gm.Refresh()
                    Pic_gm.Invalidate()
                Else
                    Rvr_DspSW = False
                    Call Graph_Small_Disp(Mse_xa, Mse_ya, Mse_xb, Mse_yb, Pic_gm, Pic_bm)
                    Pic_gm.Refresh()
                    Pic_gm.Invalidate()
                End If
            ElseIf e.Button = MouseButtons.Right Then
                Mse_sw = 0                                          ' マウス状況フラグ
                Rvr_DspSW = False
            End If
        End If

    End Sub

    Private Sub Pic_gm_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pic_gm.MouseMove

        If Mse_sw <> 1 Then Exit Sub                                ' マウス押下中でない場合、終了

        If Mse_xb = e.X And Mse_kx And Mse_yb = e.Y Then
            Exit Sub
        End If

        ' Only the second corner follows the mouse; Paint draws the rectangle from both corners.
        Mse_xb = e.X
        Mse_yb = e.Y

        Pic_gm.Invalidate()                                         ' マウス描画（PictureBox（Paint））

    End Sub

    ''' <summary>
    ''' The graph is redrawn into the bitmap on every paint, which erases the previous rectangle
    ''' before the current one is drawn.
    ''' </summary>
    Private Sub Pic_gm_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Pic_gm.Paint

        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        If Rvr_DspSW = True Then
            Pic_bm.DrawLine(Pens.Yellow, Mse_xa, Mse_ya, Mse_xa, Mse_yb)
            Pic_bm.DrawLine(Pens.Yellow, Mse_xa, Mse_yb, Mse_xb, Mse_yb)
            Pic_bm.DrawLine(Pens.Yellow, Mse_xb, Mse_yb, Mse_xb, Mse_ya)
            Pic_bm.DrawLine(Pens.Yellow, Mse_xb, Mse_ya, Mse_xa, Mse_ya)
        End If


    End Sub

    ''' <summary>
    ''' Each scroll step pans once and then sets Value back to 0; that reset raises this handler
    ''' again, which the zero test ignores.
    ''' </summary>
    Private Sub Sb_H_gm_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Sb_H_gm.ValueChanged
        If Sb_H_gm.Value = 0 Then Exit Sub

        ' A pending first corner goes through Graph_GzToKz into Mse_kx/Mse_ky before the pan and
        ' back through Graph_KzToGz after it, so its pixel position follows the moved view.
        If Mse_sw > 0 Then
            Call Graph_GzToKz(Mse_xa, Mse_ya, Mse_kx, Mse_ky)
        End If

        ' The horizontal bar uses move codes 2 and 3 and the vertical bar 0 and 1, chosen by the
        ' sign of Value.
        If Sb_H_gm.Value > 0 Then
            Call Graph_Move_Disp(2, Pic_gm, Pic_bm)
        Else
            Call Graph_Move_Disp(3, Pic_gm, Pic_bm)
        End If
        Pic_gm.Refresh()
        Pic_gm.Invalidate()

        If Mse_sw > 0 Then
            Call Graph_KzToGz(Mse_kx, Mse_ky, Mse_xa, Mse_ya)
        End If
        Sb_H_gm.Value = 0

    End Sub

    Private Sub Sb_V_gm_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Sb_V_gm.ValueChanged
        If Sb_V_gm.Value = 0 Then Exit Sub

        If Mse_sw > 0 Then
            Call Graph_GzToKz(Mse_xa, Mse_ya, Mse_kx, Mse_ky)
        End If
        If Sb_V_gm.Value > 0 Then
            Call Graph_Move_Disp(0, Pic_gm, Pic_bm)
        Else
            Call Graph_Move_Disp(1, Pic_gm, Pic_bm)
        End If
        Pic_gm.Refresh()
        Pic_gm.Invalidate()

        If Mse_sw > 0 Then
            Call Graph_KzToGz(Mse_kx, Mse_ky, Mse_xa, Mse_ya)
        End If
        Sb_V_gm.Value = 0

    End Sub

    Private Sub Bt_Help0000_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Help0000.Click

        Dim textFileName As String = "設計震度の算定.htm"
        ' The help page path is relative, so the working directory moves to PIR_PATH before
        ' ShellExecute opens it with the desktop window as owner.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)
        Dim fname As String = "help\" & textFileName
        Dim r As Integer
        r = GetDesktopWindow()
        r = ShellExecute(r, "open", fname, vbNullString, vbNullString, 5)

    End Sub

End Class
