''' <summary>
''' The forms and dialogs.
''' </summary>
<Collection("PIR_PATH")>
Public Class FormsTests

    ''' <summary>
    ''' The worker sleeps briefly before each of the values 3 to 6 and reports each one, so the
    ''' dialog receives several ProgressChanged events before it closes. The test then checks that
    ''' the bar ended on the last reported value and that the worker had stopped by the time
    ''' ShowDialog returned.
    ''' </summary>
    <Fact>
    Public Sub ProgressDialog_runs_its_worker_to_the_end_and_closes()
        ' steps and status are written from inside the STA run, by the worker and by the
        ' ProgressChanged handler. They are only read after RunOnSta has returned.
        Dim steps As New List(Of Integer)
        Dim status As String = ""
        Dim work As System.ComponentModel.DoWorkEventHandler =
            Sub(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
                ' The sender is the dialog's own BackgroundWorker, and ReportProgress has to be
                ' called on that worker.
                Dim w As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
                For i As Integer = 3 To 6
                    System.Threading.Thread.Sleep(20)
                    steps.Add(i)
                    ' i becomes the ProgressPercentage and the string becomes the UserState. The
                    ' handler added below then copies the status label's text, so status ends up
                    ' holding whatever the label showed after a report.
                    w.ReportProgress(i, "帳票作成中")
                Next
                e.Result = 6
            End Sub

        LicenceTests.RunOnSta(
            Sub()
                Using dlg As New ProgressDialog("Sanbashi", work, 100)
                    ' The handler is attached before ShowDialog so that no report is missed. The
                    ' final assert expects the label text to equal the UserState string that was
                    ' passed to ReportProgress.
                    AddHandler dlg.BackgroundWorker1.ProgressChanged, Sub(s, e) status = dlg.Lbl_Status.Text
                    dlg.ShowDialog()
                    ' 6 is the last percentage reported. The dialog closed on its own, so the bar
                    ' must still hold that value afterwards.
                    Assert.Equal(6, dlg.ProgressBar1.Value)
                    Assert.False(dlg.BackgroundWorker1.IsBusy)
                End Using
            End Sub)

        ' Seeing the values 3, 4, 5 and 6 in order shows that the loop ran to the end and was not
        ' cut short when the dialog closed.
        Assert.Equal({3, 4, 5, 6}, steps.ToArray())
        Assert.Equal("帳票作成中", status)
    End Sub

    <Fact>
    Public Sub Splash_paints_its_labels_when_shown_and_refreshed_with_no_message_loop()
        Dim painted As New List(Of String)
        LicenceTests.RunOnSta(
            Sub()
                ' Paint is hooked on every child control before Show. Refresh then repaints
                ' synchronously, so the labels paint even though this thread runs no message loop.
                Using f As New frmSplash
                    For Each c As Control In f.Controls
                        AddHandler c.Paint, Sub(s, e) painted.Add(CType(s, Control).Name)
                    Next
                    f.Show()
                    f.Refresh()
                End Using
            End Sub)
        ' Distinct removes repeated paints and OrderBy makes the order of painting irrelevant. If
        ' any other child control also painted, the array would have an extra name and the assert
        ' would fail.
        Assert.Equal({"Lbl_Load", "Lbl_Name", "Lbl_Ver"}, painted.Distinct().OrderBy(Function(n) n).ToArray())
    End Sub

    <Fact>
    Public Sub Error_form_shows_the_title_and_text_the_caller_set()
        Dim caption As String = ""
        Dim text As String = ""

        ' These module-level values are set before the form is constructed. The asserts expect
        ' ErMsgTitl to appear as the caption and ErMsgMoji as the label text.
        ErrIndex = 0
        ErNumber = 4
        ErMsgMoji = "CSVファイルが開かれています"
        ErMsgTitl = "ファイルエラー"
        ' ShowDialog blocks until the form closes, so caption and text are captured in Shown, at
        ' the moment the form first appears with its values filled in.
        LicenceTests.RunClosingDialogs(
            Sub()
                Using f As New frmError
                    AddHandler f.Shown, Sub()
                                            caption = f.Text
                                            text = f.Lbl_Msg.Text
                                        End Sub
                    f.ShowDialog()
                End Using
            End Sub)

        Assert.Equal("ファイルエラー", caption)
        Assert.Equal("CSVファイルが開かれています", text)
    End Sub

    ''' <summary>The program's main window (its default instance on this thread).</summary>
    Private Shared Function Main() As frmMain
        Return LicenceTests.MainForm()
    End Function

    ''' <summary>
    ''' Runs a private handler of frmMain (a button's Click) as the button would.
    ''' </summary>
    Private Shared Sub Click(ByVal handler As String)
        ' Both NonPublic and Public are searched, so a handler is found whatever its access. The
        ' arguments copy those of a real Click event: the form is the sender and EventArgs.Empty
        ' the event data. An unknown name makes GetMethod return Nothing, and Invoke then throws.
        Dim m = GetType(frmMain).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
        m.Invoke(Main, {Main, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Opens frmHoroList through the given frmMain handler; while it is shown, edit runs on it
    ''' and then its OK (ok = True) or キャンセル button is pressed.
    ''' </summary>
    Private Shared Sub Edit_Horo(ByVal handler As String, ByVal edit As Action(Of frmHoroList), ByVal ok As Boolean)
        ' The timer starts before Click because Click does not return while the handler's form is
        ' up modally. Tick is dispatched by that form's message loop, so the edit and the button
        ' press run from inside it.
        Dim tm As New System.Windows.Forms.Timer()
        tm.Interval = 300
        AddHandler tm.Tick,
            Sub()
                ' ToList takes a snapshot, because pressing OK or Cancel can close the form and
                ' change OpenForms while the loop is still running.
                For Each f As frmHoroList In Application.OpenForms.OfType(Of frmHoroList)().ToList()
                    If f.Visible Then
                        ' The timer is stopped before edit runs, so a later tick cannot edit the
                        ' same form a second time.
                        tm.Stop()
                        edit(f)
                        If ok Then f.Bt_OK.PerformClick() Else f.Bt_Cancel.PerformClick()
                    End If
                Next
            End Sub
        tm.Start()
        Click(handler)
        ' This second Stop covers the case where the timer is still running because no visible
        ' frmHoroList ever appeared.
        tm.Stop()
        tm.Dispose()
    End Sub

    <Fact>
    Public Sub HoroList_new_girder_OK_writes_back_and_adds_it_to_the_list()
        LicenceTests.RunOnSta(
            Sub()
                Main.Set_Cmb_Horo(0)
                ' count is the number of girders before the add. The asserts expect the new girder
                ' at index count, which is the end of the list. For example, 5 standard and 2
                ' custom girders give count 7: the new girder goes to index 7 and the combo then
                ' holds 8 items.
                Dim count As Integer = HoroNumber + HoroCstmNm
                Dim shown As Integer = -1

                ' 新規追加 copies the selected girder into a new slot and opens the editor.
                Edit_Horo("Btn_gm0220_Click",
                          Sub(f)
                              f.Cmb_Name.Text = "テスト桁"
                              ' DisplayedColumnCount(False) counts only columns that are fully in
                              ' view, so the assert expects 2.
                              shown = f.Grd_Sei.DisplayedColumnCount(False)   ' 断面性能: both columns whole
                              f.Grd_Gai.Rows(2).Cells(0).Value = "850.0"   ' 桁高 PC(7)
                              f.Grd_Chu.Rows(4).Cells(0).Value = "120.0"   ' 上床版厚 PC(16)
                          End Sub, True)

                Assert.Equal(count + 1, HoroNumber + HoroCstmNm)
                Assert.Equal(count, FHN)
                Assert.Equal("テスト桁", Blgdata.Jobuko.PC.Horo(FHN).Name)
                Assert.Equal(850.0, Blgdata.Jobuko.PC.Horo(FHN).PC(7))
                Assert.Equal(120.0, Blgdata.Jobuko.PC.Horo(FHN).PC(16))
                Assert.Equal(1, Blgdata.Jobuko.PC.Horo(FHN).sw_Edt)
                Assert.Equal(2, shown)
                ' The combo of the main screen lists and selects it.
                Assert.Equal(count + 1, Main.Cmb_gm0200.Items.Count)
                Assert.Equal(FHN, Main.Cmb_gm0200.SelectedIndex)
                Assert.Equal("テスト桁", Main.Cmb_gm0200.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub HoroList_cancel_leaves_the_girder_as_it_was()
        LicenceTests.RunOnSta(
            Sub()
                Main.Set_Cmb_Horo(0)
                Dim count As Integer = HoroNumber + HoroCstmNm
                Dim name As String = Blgdata.Jobuko.PC.Horo(0).Name
                Dim h As Double = Blgdata.Jobuko.PC.Horo(0).PC(7)

                ' The dialog is opened straight through its default instance and not through a
                ' frmMain handler. For that reason FHN, Horo_C and Horo_Index are pointed at
                ' girder 0 by hand first.
                FHN = 0
                Horo_C.Copy(Blgdata.Jobuko.PC.Horo(0), 0, 0)
                Main.Horo_Index = 0
                Dim tm As New System.Windows.Forms.Timer()
                tm.Interval = 300
                AddHandler tm.Tick,
                    Sub()
                        ' Unlike Edit_Horo, this tick does not check Visible. It edits whichever
                        ' frmHoroList is open when the timer first fires.
                        For Each f As frmHoroList In Application.OpenForms.OfType(Of frmHoroList)().ToList()
                            tm.Stop()
                            f.Cmb_Name.Text = "変更"
                            f.Grd_Gai.Rows(2).Cells(0).Value = "1.0"
                            f.Bt_Cancel.PerformClick()
                        Next
                    End Sub
                tm.Start()
                Global.Sanbashi.My.MyProject.Forms.frmHoroList.ShowDialog()
                tm.Dispose()

                ' The form's name and grid value were changed before Cancel was pressed. Girder 0
                ' and the girder count must still match their earlier values.
                Assert.Equal(count, HoroNumber + HoroCstmNm)
                Assert.Equal(name, Blgdata.Jobuko.PC.Horo(0).Name)
                Assert.Equal(h, Blgdata.Jobuko.PC.Horo(0).PC(7))
            End Sub)
    End Sub

    <Fact>
    Public Sub HoroList_hollow_part_edit_writes_Horo_T_only()
        LicenceTests.RunOnSta(
            Sub()
                Main.Set_Cmb_Horo(0)
                Dim name As String = Blgdata.Jobuko.PC.Horo(0).Name
                Dim h16 As Double = Blgdata.Jobuko.PC.Horo(0).PC(16)
                ' Horo_T is loaded from girder 0 before the edit, so the asserts can show that the
                ' change went into Horo_T and not into girder 0.
                Blgdata.Jobuko.PC.Horo_T.Copy(Blgdata.Jobuko.PC.Horo(0), 0, 0)
                ' 中空部 編集 is enabled by ホロー桁 支点部 中空部の変更.
                Main.Chk_gm0202.Checked = True

                ' 中空部 編集
                Edit_Horo("Btn_gm0224_Click",
                          Sub(f)
                              ' In this mode Grd_Gai must be read-only, so only Grd_Chu is
                              ' changed.
                              Assert.True(f.Grd_Gai.ReadOnly)
                              ' "#0.0" gives one decimal place; for example, h16 = 150 becomes
                              ' "200.0". The assert reads this back as 200.0 in Horo_T.PC(16).
                              f.Grd_Chu.Rows(4).Cells(0).Value = Format(h16 + 50, "#0.0")
                          End Sub, True)

                Assert.Equal(h16 + 50, Blgdata.Jobuko.PC.Horo_T.PC(16))
                Assert.Equal(h16, Blgdata.Jobuko.PC.Horo(0).PC(16))
                Assert.Equal(name, Blgdata.Jobuko.PC.Horo(0).Name)
            End Sub)
    End Sub

End Class
