Imports System.Threading

''' <summary>
''' Licence check, registry/version settings and the help opener.
''' </summary>
<Collection("PIR_PATH")>
Public Class LicenceTests

    ' One UI thread for all tests, as the program has one.
    Private Shared ReadOnly Jobs As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private Shared UiThread As Thread
    Private Shared UiContext As SynchronizationContext

    ''' <summary>
    ''' Sends posted work (BackgroundWorker events) to the UI thread. Mono's own WinForms context
    ''' sends it to whichever thread first made a control, which in a test run may be a test
    ''' thread that pumps no messages.
    ''' </summary>
    Private Class UiPostContext
        Inherits SynchronizationContext
        Private ReadOnly Ctl As Control
        Public Sub New(ByVal c As Control)
            Ctl = c
        End Sub
        Public Overrides Sub Post(ByVal d As SendOrPostCallback, ByVal state As Object)
            Ctl.BeginInvoke(d, state)
        End Sub
        Public Overrides Sub Send(ByVal d As SendOrPostCallback, ByVal state As Object)
            Ctl.Invoke(d, state)
        End Sub
        Public Overrides Function CreateCopy() As SynchronizationContext
            Return Me
        End Function
    End Class

    ''' <summary>
    ''' Runs action on the STA UI thread and rethrows what it throws. With closeDialogs, every
    ''' window it opens (message boxes included) is closed shortly after it appears; the captions
    ''' of the windows closed are returned.
    ''' </summary>
    Friend Shared Function RunOnSta(ByVal action As Action, Optional ByVal closeDialogs As Boolean = False) As List(Of String)
        Dim seen As New List(Of String)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim(False)

        SyncLock Jobs
            If UiThread Is Nothing Then
                UiThread = New Thread(
                    Sub()
                        WindowsFormsSynchronizationContext.AutoInstall = False
                        Dim c As New Control
                        c.CreateControl()
                        UiContext = New UiPostContext(c)
                        For Each job As Action In Jobs.GetConsumingEnumerable()
                            SynchronizationContext.SetSynchronizationContext(UiContext)
                            job()
                        Next
                    End Sub)
                UiThread.IsBackground = True
                UiThread.SetApartmentState(ApartmentState.STA)
                UiThread.Start()
            End If
        End SyncLock

        Jobs.Add(
            Sub()
                ' Windows already open (the main window, a splash left by another test) stay.
                Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
                Dim tm As New System.Windows.Forms.Timer()
                tm.Interval = 300
                AddHandler tm.Tick,
                    Sub()
                        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                            If f.Visible And Not before.Contains(f) And Not TypeOf f Is frmMain Then
                                seen.Add(f.Text)
                                f.Close()
                            End If
                        Next
                    End Sub
                If closeDialogs Then tm.Start()
                Try
                    action()
                Catch ex As Exception
                    err = ex
                End Try
                tm.Stop()
                tm.Dispose()
                done.Set()
            End Sub)
        Assert.True(done.Wait(60000), "dialog did not close")
        If err IsNot Nothing Then Throw New Exception("action failed: " & err.Message, err)
        Return seen
    End Function

    ''' <summary>The folder the program starts in: its files are copied beside the tests.</summary>
    Friend Shared Function StartFolder() As String
        ' CodeBase: the test runner may load a shadow copy from elsewhere.
        Return Path.GetDirectoryName(New Uri(GetType(LicenceTests).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>The program's main window (its default instance on the UI thread).</summary>
    Friend Shared Function MainForm() As frmMain
        ' frmMain.New takes the current folder as PIR_PATH and reads the data files there.
        Dim made As frmMain = Global.Sanbashi.My.MyProject.Forms.m_frmMain
        If made IsNot Nothing AndAlso Not made.IsDisposed Then Return made
        ChDir(StartFolder())
        ' Shown as at start-up (frmMain_Shown also closes the splash).
        Global.Sanbashi.My.MyProject.Forms.frmMain.Show()
        Application.DoEvents()
        Return Global.Sanbashi.My.MyProject.Forms.frmMain
    End Function

    Friend Shared Function RunClosingDialogs(ByVal action As Action) As List(Of String)
        Return RunOnSta(action, True)
    End Function

    <Fact>
    Public Sub Start_check_finds_no_licence_whatever_is_set()
        ' Everything a user could leave behind: registry values, a key file, a serial number.
        PIR_PATH = StartFolder()
        File.WriteAllText(Path.Combine(PIR_PATH, "NetKey.DAT"), "99999")
        Try
            g_WebLicense = New AECLicense2.Class1
            oSuperPro = New Superpro
            Srial_No = "0000-0000"
            g_UserID = "user"
            g_UserPass = "pass"
            g_UserName = "name"

            ' Forms only on the UI thread (Mono ties WinForms to the first thread that makes one).
            RunOnSta(Sub()
                         Using owner As New Form
                             Chk_Protect_Attest(owner)
                         End Using
                     End Sub)

            Assert.True(SP_MODE < 0)
            ' frmMain_FormClosing skips ChkPirData and the save prompt only for SP_MODE = -1.
            Assert.NotEqual(-1, SP_MODE)
            Assert.Equal(0, NetMode)
        Finally
            File.Delete(Path.Combine(PIR_PATH, "NetKey.DAT"))
        End Try
    End Sub

    <Fact>
    Public Sub Check_before_a_run_refuses_and_tells_the_user()
        g_WebLicense = New AECLicense2.Class1
        SP_MODE = 0

        Dim shown = RunClosingDialogs(Sub() Chk_Protect_Attest())

        ' SP_MODE < 0 is what 計算実行 and 帳票印刷 test right after the check.
        Assert.True(SP_MODE < 0)
        Assert.Contains("プロテクト確認", shown)
    End Sub

    <Theory>
    <InlineData("MenuItem_CalRun_Click")>
    <InlineData("MenuItem_Print_Click")>
    Public Sub Calculation_and_print_stop_at_the_check_with_its_message(ByVal handler As String)
        Dim shown = RunClosingDialogs(
            Sub()
                Dim m As frmMain = MainForm()
                PIR_PATH = StartFolder()
                GetType(frmMain).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(m, {m, EventArgs.Empty})
            End Sub)

        ' Past the check the run would show its own dialogs (input errors, 計算が実行されておりません,
        ' progress): only the licence message appears.
        Assert.Equal({"プロテクト確認"}, shown.ToArray())
        Assert.True(SP_MODE < 0)
    End Sub

    <Fact>
    Public Sub Version_check_choice_stored_at_close_is_read_back_at_start()
        Dim before As String = GetSetting("PIR_SI3", "Settings", "VerCheckFlag", "")
        Try
            For Each v As Boolean In {True, False}
                ' frmMain_FormClosed stores it this way.
                SaveSetting("PIR_SI3", "Settings", "VerCheckFlag", CStr(v))
                g_VerCheckFlag = Not v

                Get_SystemVer()

                Assert.Equal(v, g_VerCheckFlag)
            Next
        Finally
            If before = "" Then
                DeleteSetting("PIR_SI3", "Settings", "VerCheckFlag")
            Else
                SaveSetting("PIR_SI3", "Settings", "VerCheckFlag", before)
            End If
        End Try
    End Sub

    <Fact>
    Public Sub Start_up_runs_the_update_check_only_when_it_is_on()
        ' A stand-in updater in a folder of its own writes down its argument.
        Dim d As String = Path.Combine(Path.GetTempPath(), "sanbashi_" & Guid.NewGuid().ToString("N"))
        Dim ran As String = Path.Combine(d, "ran.txt")
        Directory.CreateDirectory(d)
        File.WriteAllText(Path.Combine(d, "AutoVerUp.exe"), "#!/bin/sh" & vbLf & "echo ""$1"" >> ran.txt" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & Path.Combine(d, "AutoVerUp.exe")).WaitForExit()
        Try
            RunOnSta(
                Sub()
                    Dim m As frmMain = MainForm()
                    PIR_PATH = d
                    For Each v As Boolean In {False, True}
                        g_VerCheckFlag = v
                        InputScreenTests.Raise("frmMain_Shown", m, EventArgs.Empty)
                        Assert.Equal(v, File.Exists(ran))
                    Next
                End Sub)
            Assert.Equal({"/update"}, File.ReadAllLines(ran))
        Finally
            g_VerCheckFlag = False
            PIR_PATH = StartFolder()
            ChDir(PIR_PATH)
            Directory.Delete(d, True)
        End Try
    End Sub

    <Fact>
    Public Sub Title_version_comes_from_the_assembly()
        Get_SystemVer()
        Get_SysVerNum()

        Dim v As Version = GetType(frmMain).Assembly.GetName().Version
        Assert.Equal(v.ToString(3), SYSTEM_VER)
        Assert.Equal(v.Major * 10000 + v.Minor * 100 + v.Build, SysVerNum)
    End Sub

    <Fact>
    Public Sub Registry_value_missing_gives_empty_and_zero()
        Assert.Equal("", basOpeReg.GetRegValue("Software\AEC Applications\AECLicense2\NoSuchKey", "NAME"))
        Assert.Equal(0, basOpeReg.GetRegWORD("Software\AEC Applications\AECLicense2\NoSuchKey", "PDC"))
    End Sub

    <Fact>
    Public Sub ShellExecute_on_a_missing_file_returns_31_or_less()
        Dim r As Integer = Include.ShellExecute(Include.GetDesktopWindow(), "open", "help\no such page.htm", Nothing, Nothing, 5)

        Assert.True(r <= 31)
    End Sub

    <Fact>
    Public Sub Help_buttons_and_help_menu_hand_shipped_files_to_the_opener()
        ' A stand-in opener, first on PATH, writes down each file it is handed.
        Dim bin As String = Path.Combine(Path.GetTempPath(), "sanbashi_" & Guid.NewGuid().ToString("N"))
        Dim log As String = Path.Combine(bin, "opened.txt")
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & log & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & Path.PathSeparator & oldPath)
        Dim d As String = StartFolder()
        Dim expected As New List(Of String)
        Try
            Dim shown = RunClosingDialogs(
                Sub()
                    Dim m As frmMain = MainForm()
                    PIR_PATH = d
                    ' Every ヘルプ button with a page in Set_HelpName's table, then 操作説明, 商品概説, 更新履歴の確認.
                    For i As Integer = 0 To 8
                        For j As Integer = 0 To 8
                            If HlpNm(i, j) Is Nothing Then Continue For
                            expected.Add(Path.Combine(d, "help", HlpNm(i, j)))
                            Dim b = GetType(frmMain).GetProperty("Bt_Help" & Format(i, "00") & Format(j, "00"), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(m)
                            InputScreenTests.Raise("Bt_Help0000_Click", b, EventArgs.Empty)
                        Next
                    Next
                    For Each h As String In {"MenuItem_HelpM_Click", "MenuItem_HelpN_Click", "MenuItem_RevRec_Click"}
                        InputScreenTests.Raise(h, m, EventArgs.Empty)
                    Next
                End Sub)
            expected.AddRange({Path.Combine(d, "操作説明.pdf"), Path.Combine(d, "商品概説.pdf"), Path.Combine(d, "history.txt")})

            Assert.Empty(shown)
            Assert.Equal(expected, File.ReadAllLines(log))
            Assert.All(expected, Sub(f) Assert.True(File.Exists(f), f))
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Directory.Delete(bin, True)
        End Try
    End Sub

End Class
