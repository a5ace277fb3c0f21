' Runs the main window's lifecycle and fills read-only grids that show per-pile data. The
' constructor changes to the startup directory, loads data files and creates the license objects,
' and Load then resets save flags, opens a new document and disables most toolbar entries. On
' closing, FormClosing may cancel through a save prompt, and FormClosed then releases the network
' license and writes or deletes NetKey.DAT according to NetMode and SP_MODE. The grid fillers read
' from the shared Pile array, picking the pile through KuHNum, Pil_Ret or passed indices, and show
' one grid column per pile row.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parallel arrays of toolbar buttons and menu items. Load walks both with the same index
    ''' range, so ToolSt must have at least as many elements as ToolBt, and ToolBt must already be
    ''' assigned when Load runs.
    ''' </summary>
    Public ToolBt() As ToolStripButton
    Public ToolSt() As ToolStripMenuItem

    ''' <summary>
    ''' Set to -1 by the constructor before the form is shown.
    ''' </summary>
    Public Mouse_sw As Integer
    Public Raver_DispSW As Boolean = False

    ''' <summary>
    ''' Two elements, indices 0 and 1.
    ''' </summary>
    Public Jufuku(1) As Integer

    ''' <summary>
    ''' Declared 0 To 26, giving 27 slots.
    ''' </summary>
    Public Alph(26) As String

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Ret As Long
        Dim RST As String = ""
        ' The version-check flag is stored before anything else so it persists even if the license
        ' steps below fail.
        SaveSetting("PIR_SI3", "Settings", "VerCheckFlag", CStr(g_VerCheckFlag))

        GetRecentFile()

        Dim tmpDrv As String = Include.PIR_PATH
        Dim tmpPath As String = Include.PIR_PATH
        Dim tmp_flag As Boolean
        ' The process moves into the program directory because the NetKey.DAT checks and deletions
        ' below use a bare relative file name.
        ChDrive(tmpDrv)
        ChDir(tmpPath)

        If NetMode = 1 Then
            ' Mode 1 logs out through funLogout, and NetKey.DAT is deleted near the end of this
            ' method.
            SP_MODE = funLogout()
        ElseIf (NetMode = 2 Or NetMode = 99) Then
            ' Mode 2 or 99 releases anything only when SP_MODE is positive, so a zero or negative
            ' mode leaves NetKey.DAT as it is.
            If (SP_MODE > 0) Then
                If NetMode = 2 Then
                    ' The logout result replaces SP_MODE, and the deletion check in the Else
                    ' branch below tests that new value rather than the one read at startup.
                    SP_MODE = g_WebLicense.logout(210, "WPIR5", Srial_No, g_UserID, g_UserPass, g_UserName)

                    If g_WebLicense.lock(210, "WPIR5", Srial_No, g_UserID, g_UserPass, g_UserName) = True Then
                        tmp_flag = g_WebLicense.hms(210, "WPIR5", Srial_No, g_UserID, g_UserPass, g_UserName, Ret, RST, g_ModeFlag)
                        ' A "0" key is written only when lock succeeds, hms returns True and Ret
                        ' is under 600 (10 * 60). Any other result writes nothing.
                        If tmp_flag = True And Ret < 10 * 60 Then
                            NetKey_Create("0")
                        End If
                    Else
                        If SP_MODE = 1 And Dir("NetKey.DAT") <> "" Then
                            Kill("NetKey.DAT")
                        End If
                    End If
                Else
                    ' Mode 99 path. tmp_flag has not been assigned on this path, so NetKey_Limit
                    ' receives False.
                    NetKey_Create(NetKey_Limit(tmp_flag))
                End If
            End If
        End If

        ' With modes 0 and 1 no key file is kept after exit, so any leftover NetKey.DAT is
        ' removed.
        If NetMode = 0 And Dir("NetKey.DAT") <> "" Then
            Kill("NetKey.DAT")
        End If

        If NetMode = 1 And Dir("NetKey.DAT") <> "" Then
            Kill("NetKey.DAT")
        End If
        MyBase.Dispose()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The pile-section form is disposed before the save prompt, so it is gone even if the
        ' close is then cancelled.
        frmKuiSun.Dispose()
        ' Helper forms lose TopMost so that the save dialog below is not hidden behind them.
        If frmBKDsp_Flg <> 0 Then
            frmBKDsp.TopMost = False
        End If
        If frmMSK_Flg <> 0 Then
            frmMSK.TopMost = False
        End If

        ' An empty length grid gets one row and FLG_DrawHoroLngth set to 1 before the data check
        ' runs.
        If GridofHoroLen.RowCount = 0 Then
            FLG_DrawHoroLngth = 1
            GridofHoroLen.RowCount = 1
        End If
        ' An SP_MODE of -1 skips the data check and the save prompt, and the form closes without
        ' asking.
        If SP_MODE <> -1 Then
            ChkPirData()
            ' Choosing Cancel in the save prompt sets e.Cancel so the window stays open. Any other
            ' answer lets the close go on to FormClosed.
            If CInt(SaveCheck()) = DialogResult.Cancel Then
                e.Cancel = True
                Exit Sub
            End If
            e.Cancel = False

        End If

    End Sub

    ''' <summary>
    ''' Same TopMost reset as in FormClosing, so helper windows do not stay above other applications
    ''' once focus leaves the main form.
    ''' </summary>
    Private Sub frmMain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        If frmBKDsp_Flg <> 0 Then
            frmBKDsp.TopMost = False
        End If
        If frmMSK_Flg <> 0 Then
            frmMSK.TopMost = False
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim msint As Integer
        Dim FileTitle As String = ""
        ' All dirty and saved markers start cleared, so a fresh window does not ask to save.
        SAVEDATA = False
        FState.CAL = 0
        FState.Dirty = 0
        Dirty_state = 0

        Dim tmpDrv As String = Include.PIR_PATH
        Dim tmpPath As String = Include.PIR_PATH
        ChDrive(tmpDrv)
        ChDir(tmpPath)
        ' The user name, ID, PDC value, password and PC number are read from the registry into
        ' globals. FormClosed later passes the ID, password and name to the web license calls.
        g_UserName = basOpeReg.GetRegValue("Software\AEC Applications\AECLicense2", "NAME")
        g_UserID = basOpeReg.GetRegValue("Software\AEC Applications\AECLicense2\PIR_SI", "UID")
        g_PDC = basOpeReg.GetRegWORD("Software\AEC Applications\AECLicense2\PIR_SI", "PDC")
        g_UserPass = basOpeReg.GetRegValue("Software\AEC Applications\AECLicense2\PIR_SI", "PKEY")
        g_UserPcno = basOpeReg.GetRegValue("Software\AEC Applications\AECLicense2", "PCNO")
        Chk_Protect_Attest(Me)
        ' Title prefix plus the untitled name used for a new document.
        frmMainName = "横桟橋設計計算2007 Ver" & SYSTEM_VER & " - "
        pir_newName = frmMainName & "無題"

        MenuItem_NewVer.Checked = g_VerCheckFlag

        GetRecentFile()

        'UPGRADE_WARNING: 配列下限が 1 から 0 に変更されました。この段階での動作が異なる可能性について確認してください。 ヘルプをクリックしてください。
        For msint = 0 To 3
            ' The loop runs 0 To 3 to match the zero-based array.
            SAVE_DTG(msint) = False
        Next msint

        For msint = 0 To 1
            SAVE_DTG_Pil(msint) = False
        Next

        ' A new empty document is set up before the recent-file path is taken, and FILE_NEW_FLG
        ' marks the state as new.
        File_Open_New()
        Open_B_KS_COF()
        '<<Modify 2014.04.17>>-Start-
        FILE_NEW_FLG = 1
        ' When a most-recent file exists, its folder is split into PIR_FPath. FileTitle receives
        ' the name but is not used afterwards.
        If RecentFile(1).Text <> "" Then
            GetFilePath(RecentFile(1).Text, PIR_FPath, FileTitle)
        End If
        '<<Modify 2014.04.17>>-End-

        'ToolBar の処理
        'UPGRADE_WARNING: オブジェクト frmMain.ToolBt.Length の既定プロパティの解決方法について詳細を確認してください。
        For msint = 1 To ToolBt.Length - 1
            ' Every toolbar button and menu item from index 1 onward starts disabled. Only entry 0
            ' stays enabled, and it is shown checked.
            ToolBt(msint).Enabled = False
            ToolSt(msint).Enabled = False
        Next
        'ToolBar の処理 end

        ToolBt(0).Checked = True

    End Sub
    'メイン画面起動時に各protectファイルを読み込む
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()

        ' The working directory at startup becomes PIR_PATH and PIR_BPATH, and every later ChDir
        ' in this form returns to it.
        PIR_PATH = System.IO.Directory.GetCurrentDirectory
        Include.PIR_BPATH = PIR_PATH
        Dim tmpDrv As String = Include.PIR_PATH
        Dim tmpPath As String = Include.PIR_PATH
        ChDrive(tmpDrv)
        ChDir(tmpPath)
        'UPGRADE_WARNING: オブジェクト Get_SystemVer() の既定プロパティの解決方法について詳細を確認してください。
        Get_SystemVer()
        Get_SysVerNum()
        frmSplash.Show()
        frmSplash.Refresh()
        ' The shared data structures are initialised before the data files are read into them.
        Blgdata.Init()
        Chk_Blg.Init()
        Horo_C.Init()     '組立_C用

        ' Pile, precast member and length tables are read from fixed file names in the program
        ' directory.
        Read_KokanKui_Data(PIR_PATH & "\Kt_s_jpn.kui")
        Read_PCKozai_Data(PIR_PATH & "\PCK_z_jpn.pcz")
        Read_Horo_Data_PCK(PIR_PATH & "\HoroData.hro3")

        Read_PIR_SI()

        Set_Control()

        SelPtnB = -1

        Mouse_sw = -1

        ' The license objects are created here so that FormClosed can call logout, lock and hms on
        ' g_WebLicense.
        g_WebLicense = New AECLicense2.Class1
        oSuperPro = New Superpro

        Set_Kei()

        AlphFormat()

    End Sub

    ''' <summary>
    ''' Fills the pile-section grid from Pile(KuHNum(0)). Pile row j, counted from 1, goes to column
    ''' j-1, and rows 0 and 7 hold the material of parts 0 and 1. The grid needs at least
    ''' KuiCount(1) columns, or Grid.Columns(Row) fails.
    ''' </summary>
    Public Sub Set_Grid_KuiSun_Data(ByVal Grid As AEC_GRID)
        Dim KuNum, sint, tint, Row As Integer
        Dim j As Integer
        KuNum = Blgdata.Kihon.KuiCount(1)
        For j = 1 To KuNum
            Row = j - 1
            Grid.Columns(Row).Visible = True
            ' With KUI_S_FLG = 0 only two materials exist, so any nonzero code shows SKK490. For
            ' example, a code of 2 shows SKK490 here but HT570PC in the other branch.
            If KUI_S_FLG = 0 Then
                For sint = 0 To 1
                    If Pile(KuHNum(0)).KRow(j).Kui.kui(sint) = 0 Then
                        Grid.Rows(sint * 7).Cells(Row).Value = "SKK400"
                    Else
                        Grid.Rows(sint * 7).Cells(Row).Value = "SKK490"
                    End If
                Next
            Else
                For sint = 0 To 1
                    If Pile(KuHNum(0)).KRow(j).Kui.kui(sint) = 0 Then
                        Grid.Rows(sint * 7).Cells(Row).Value = "SKK400"
                    ElseIf Pile(KuHNum(0)).KRow(j).Kui.kui(sint) = 1 Then
                        Grid.Rows(sint * 7).Cells(Row).Value = "SKK490"
                    Else
                        Grid.Rows(sint * 7).Cells(Row).Value = "HT570PC"
                    End If

                Next
            End If
            ' Length, inclination and positions are shown with three decimals. For example, a
            ' length of 12.5 shows as "12.500".
            Grid.Rows(1).Cells(Row).Value = Format(Pile(KuHNum(0)).KRow(j).Kui.length, "##0.000")
            Grid.Rows(2).Cells(Row).Value = Format(Pile(KuHNum(0)).KRow(j).Kui.Keisya, "##0.000")
            Grid.Rows(3).Cells(Row).Value = Format(Pile(KuHNum(0)).KRow(j).Kui.Kuikei, "#0.0")
            Grid.Rows(4).Cells(Row).Value = Format(Pile(KuHNum(0)).KRow(j).Kui.Atsusa(0), "#0.0")
            Grid.Rows(5).Cells(Row).Value = Format(Pile(KuHNum(0)).KRow(j).Kui.HenkaPos, "##0.000")
            Grid.Rows(6).Cells(Row).Value = Format(Pile(KuHNum(0)).KRow(j).Kui.Atsusa(1), "##0.0")
            Grid.Rows(8).Cells(Row).Value = Format(Pile(KuHNum(0)).KRow(j).Kui.Teigen, "##0.0")
            ' A sw_JCl of 0 means the value is computed, so row 10 shows a dash. Otherwise the
            ' entered P_Jiju is shown.
            If Pile(KuHNum(0)).KRow(j).Kui.sw_JCl = 0 Then      'H27/08/26
                Grid.Rows(9).Cells(Row).Value = "自動計算"     'H27/08/26
                Grid.Rows(10).Cells(Row).Value = "────"        'H27/08/26
            Else                                                'H27/08/26
                Grid.Rows(9).Cells(Row).Value = "直接入力"     'H27/08/26
                Grid.Rows(10).Cells(Row).Value = Format(Pile(KuHNum(0)).KRow(j).Kui.P_Jiju, "##0.000") 'H27/08/26
            End If                                              'H27/08/26
            Grid.Rows(11).Cells(Row).Value = Format(Pile(KuHNum(0)).KRow(j).Kui.Toshcy, "##0.000")
            Grid.Rows(12).Cells(Row).Value = Format(Pile(KuHNum(0)).KRow(j).Kui.m_dEss, "##0.000")

            ' Row 13 reports filling when the Jtn_Hnti values over the first Jtn_N entries sum to
            ' nonzero. A Jtn_N of 0 skips the loop and gives "充填無".
            tint = 0
            For sint = 0 To Pile(KuHNum(0)).KRow(j).Kui.Jtn_N - 1
                tint = tint + Pile(KuHNum(0)).KRow(j).Kui.Jtn_Hnti(sint)
            Next
            If tint = 0 Then
                Grid.Rows(13).Cells(Row).Value = "充填無"
            Else
                Grid.Rows(13).Cells(Row).Value = "充填有"
            End If
            If Pile(KuHNum(0)).KRow(j).Kui.Ktlog = 0 Then
                Grid.Rows(14).Cells(Row).Value = "────"

            Else
                Grid.Rows(14).Cells(Row).Value = "使用"

            End If

            ' Every cell in the column is locked, so this grid only displays values.
            For sint = 0 To Grid.Rows.Count - 1
                Grid.Rows(sint).Cells(Row).ReadOnly = True

            Next
        Next
        ' Columns from KuiCount(1) onward are hidden. For example, with three piles columns 0 to 2
        ' are shown and column 3 and any after it are hidden.
        For j = Blgdata.Kihon.KuiCount(1) To Grid.ColumnCount - 1
            Grid.Columns(j).Visible = False
        Next

    End Sub

    ''' <summary>
    ''' Fills the reinforcement grid from Pile(KuHNum(1)), one column per pile row. The sw_Hokyo
    ''' code picks which rows get values and which show dashes.
    ''' </summary>
    Public Sub Set_Grid_KuiHky_Data(ByVal Grid As AEC_GRID)
        Dim KuNum, sint, tint, Row As Integer
        Dim j As Integer
        Grid.Enabled = True
        KuNum = Blgdata.Kihon.KuiCount(1)

        For j = 1 To KuNum

            Row = j - 1
            Grid.Columns(Row).Visible = True
            ' Codes other than 0, 1 and 2 leave row 0 as it was.
            If Pile(KuHNum(1)).KRow(j).Hky.sw_Hokyo = 0 Then
                Grid.Rows(0).Cells(Row).Value = "補強なし"

            ElseIf Pile(KuHNum(1)).KRow(j).Hky.sw_Hokyo = 1 Then
                Grid.Rows(0).Cells(Row).Value = "ｺﾝｸﾘｰﾄ"
            ElseIf Pile(KuHNum(1)).KRow(j).Hky.sw_Hokyo = 2 Then

                Grid.Rows(0).Cells(Row).Value = "鉄板"
            End If

            ' With no reinforcement, every row below the type row shows a dash.
            If Pile(KuHNum(1)).KRow(j).Hky.sw_Hokyo = 0 Then
                For sint = 1 To Grid.RowCount - 1
                    Grid.Rows(sint).Cells(Row).Value = "────"
                Next
            Else
                Grid.Rows(1).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.Hyoko(0), "##0.000")
                Grid.Rows(2).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.Hyoko(1), "##0.000")
                Grid.Rows(3).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.H_Jiju, "##0.0")
                Grid.Rows(4).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.m_dEss, "##0.000")

                ' Type 1 fills rows 5 to 10 and dashes rows 11 to 15. Every other nonzero code
                ' does the reverse.
                If Pile(KuHNum(1)).KRow(j).Hky.sw_Hokyo = 1 Then
                    Grid.Rows(5).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.Atsu_C, "##0")
                    Grid.Rows(6).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.TK_Num, "##0")
                    Grid.Rows(7).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.YkKb, "##0")
                    Grid.Rows(8).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.Std_j, "##0")
                    Grid.Rows(9).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.Std_h, "##0")

                    ' Row 10 shows the Tekkn value converted by tkmj only when sw_TK is nonzero.
                    If Pile(KuHNum(1)).KRow(j).Hky.sw_TK = 0 Then
                        Grid.Rows(10).Cells(Row).Value = "────"
                    Else
                        Grid.Rows(10).Cells(Row).Value = Ctrl_Tool.tkmj(Pile(KuHNum(1)).KRow(j).Hky.Tekkn)
                    End If

                    For sint = 11 To 15
                        Grid.Rows(sint).Cells(Row).Value = "────"
                    Next
                Else
                    For sint = 5 To 10
                        Grid.Rows(sint).Cells(Row).Value = "────"
                    Next
                    If Pile(KuHNum(1)).KRow(j).Hky.sw_Kei_S = 0 Then
                        'UPGRADE_WARNING: オブジェクト Pile().KRow().Hky.sw_Kei_S の既定プロパティの解決方法について詳細を確認してください。
                        Grid.Rows(11).Cells(Row).Value = "自動計算"
                    Else
                        Grid.Rows(11).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.KuiKei_S, "###0.0")
                    End If
                    Grid.Rows(12).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.Atsu_S, "##0")
                    ' Kzi codes 0 to 3 map to four grades. Any other code leaves row 13 unchanged.
                    Select Case Pile(KuHNum(1)).KRow(j).Hky.Kzi
                        Case 0
                            Grid.Rows(13).Cells(Row).Value = "SM400"
                        Case 1
                            Grid.Rows(13).Cells(Row).Value = "SM490"
                        Case 2
                            Grid.Rows(13).Cells(Row).Value = "SM520"
                        Case 3
                            Grid.Rows(13).Cells(Row).Value = "SM570"
                    End Select

                    Grid.Rows(14).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.Yst_nd, "##0")
                    Grid.Rows(15).Cells(Row).Value = Format(Pile(KuHNum(1)).KRow(j).Hky.YstTgn, "0.00")
                End If
            End If
            For sint = 0 To Grid.Rows.Count - 1
                Grid.Rows(sint).Cells(Row).ReadOnly = True
            Next

        Next

        For j = Blgdata.Kihon.KuiCount(1) To Grid.ColumnCount - 1
            Grid.Columns(j).Visible = False
        Next

        ' Putting the current cell on (0,0) and then clearing its selection leaves no highlight.
        ' Any exception is ignored, for example when column 0 is hidden because there are no piles
        ' and the cell cannot become current.
        Try

            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Lays out a fixed two-row grid with 16-pixel rows and 60-pixel columns. Its size is the sum
    ''' plus 1, so two rows give a height of 33 and two columns give a width of 121.
    ''' </summary>
    Private Sub Set_Grid_KuiHky_C(ByVal Grid As AEC_GRID)
        Dim sint, tint As Integer
        Dim Gwidth As Single = 1
        Dim Gheight As Single = 1
        Grid.BorderStyle = BorderStyle.None

        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.Set_GridofRowCount_TxtAll(2)   '2020.11.15　初期化処理追加
        Grid.RowCount = 2

        For sint = 0 To Grid.RowCount - 1
            Grid.Rows(sint).Height = 16
            Gheight = Gheight + Grid.Rows(sint).Height
        Next

        For sint = 0 To Grid.Columns.Count - 1
            Grid.Columns(sint).Width = 60
            Gwidth = Gwidth + Grid.Columns(sint).Width
        Next

        For sint = 0 To Grid.Rows.Count - 1
            For tint = 0 To Grid.ColumnCount - 1
                Grid.Rows(sint).Cells(tint).ReadOnly = True
            Next
        Next

        Grid.Width = Gwidth
        Grid.Height = Gheight

    End Sub

    ''' <summary>
    ''' Shows TKDan and TKHon of the pile row picked by Pil_Ret in columns 0 and 1 only when the
    ''' type is 1, so the grid needs at least two rows and two columns. Any other type fills every
    ''' cell with dashes.
    ''' </summary>
    Public Sub Set_Grid_Hkyo_C_Data(ByVal Grid As AEC_GRID)
        Dim sint, tint As Integer
        If Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Hokyo = 1 Then
            For sint = 0 To 1
                Grid.Rows(0).Cells(sint).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.TKDan(sint), "##0")
                Grid.Rows(1).Cells(sint).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.TKHon(sint), "##0")
            Next
        Else
            For sint = 0 To Grid.Rows.Count - 1
                For tint = 0 To Grid.ColumnCount - 1
                    Grid.Rows(sint).Cells(tint).Value = "───"
                Next
            Next
        End If

        For sint = 0 To Grid.Rows.Count - 1
            For tint = 0 To Grid.ColumnCount - 1
                Grid.Rows(sint).Cells(tint).ReadOnly = True
            Next
        Next

    End Sub

    ''' <summary>
    ''' Same layout as Set_Grid_KuiHky_C but with three rows, giving a height of 49.
    ''' </summary>
    Private Sub Set_Grid_KuiHky_S(ByVal Grid As AEC_GRID)
        Dim sint, tint As Integer
        Dim Gwidth As Single = 1
        Dim Gheight As Single = 1
        Grid.BorderStyle = BorderStyle.None

        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.Set_GridofRowCount_TxtAll(2)   '2020.11.15　初期化処理追加
        Grid.RowCount = 3

        For sint = 0 To Grid.RowCount - 1
            Grid.Rows(sint).Height = 16
            Gheight = Gheight + Grid.Rows(sint).Height
        Next

        For sint = 0 To Grid.Columns.Count - 1
            Grid.Columns(sint).Width = 60
            Gwidth = Gwidth + Grid.Columns(sint).Width
        Next

        For sint = 0 To Grid.Rows.Count - 1

            For tint = 0 To Grid.ColumnCount - 1
                Grid.Rows(sint).Cells(tint).ReadOnly = True

            Next
        Next

        Grid.Width = Gwidth
        Grid.Height = Gheight

    End Sub

    ''' <summary>
    ''' For type 2 it fills three rows of Slt values in columns 0 and 1. Any other type shows dashes
    ''' in every cell.
    ''' </summary>
    Public Sub Set_Grid_Hkyo_S_Data(ByVal Grid As AEC_GRID)
        Dim sint, tint As Integer
        If Pile(KuHNum(1)).KRow(Pil_Ret).Hky.sw_Hokyo = 2 Then
            For sint = 0 To 1
                Grid.Rows(0).Cells(sint).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Slt_N(sint), "##0")
                Grid.Rows(1).Cells(sint).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Slt_L(sint), "##0")
                Grid.Rows(2).Cells(sint).Value = Format(Pile(KuHNum(1)).KRow(Pil_Ret).Hky.Slt_B(sint), "##0")
            Next
        Else
            For sint = 0 To Grid.Rows.Count - 1
                For tint = 0 To Grid.ColumnCount - 1
                    Grid.Rows(sint).Cells(tint).Value = "───"
                Next
            Next
        End If
        For sint = 0 To Grid.Rows.Count - 1
            For tint = 0 To Grid.ColumnCount - 1
                Grid.Rows(sint).Cells(tint).ReadOnly = True
            Next
        Next

    End Sub

    ''' <summary>
    ''' Fills rows 0 to Np-1 of protection set Index for pile KHN, row KuN. The grid must have at
    ''' least Np rows.
    ''' </summary>
    Private Sub Set_Grid_Fsk_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal KHN As Integer, ByVal KuN As Integer)
        '防食入力用のグリッドに値をセットする

        Dim i, j As Integer

        For i = 0 To Pile(KHN).KRow(KuN).Fsk(Index).Np - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            ' Codes 1 and 2 name a reference level and leave column 1 untouched. Any other code is
            ' a direct entry, and its LvHe value goes to column 1.
            If Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 1 Then
                Grid.Rows(i).Cells(0).Value = "仮想地表面"
            ElseIf Pile(KHN).KRow(KuN).Fsk(Index).LvSW(i) = 2 Then
                Grid.Rows(i).Cells(0).Value = "上部工下端"
            Else
                Grid.Rows(i).Cells(0).Value = "直接入力"
                Grid.Rows(i).Cells(1).Value = Format(Pile(KHN).KRow(KuN).Fsk(Index).LvHe(i), "#0.000")
            End If
            Grid.Rows(i).Cells(2).Value = Format(Pile(KHN).KRow(KuN).Fsk(Index).DVal(i), "#0.000")
            If Pile(KHN).KRow(KuN).Fsk(Index).Bosk(i) = 1 Then
                Grid.Rows(i).Cells(3).Value = "電気防食"
            Else
                Grid.Rows(i).Cells(3).Value = "防食なし"
            End If
        Next

        ' Rows from Np onward are blanked. For example, with Np = 2 in a five-row grid, rows 0 and
        ' 1 get headers "1" and "2" and rows 2 to 4 are cleared.
        For i = Pile(KHN).KRow(KuN).Fsk(Index).Np To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""

            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next

        ' The row count and the edit data are reset after the values are written, so they match
        ' the filled rows.
        Grid.AEC_RowCount = Pile(KHN).KRow(KuN).Fsk(Index).Np '2020.10.27　セット行数追加
        Grid.Set_GridofCellEditData() '2020.10.18　編集データ再設定追加

        Grid.ClearSelection()

    End Sub

End Class
