Imports System.Diagnostics
''' <summary>
''' The results form frmRslt: the calculation is run behind the licence check through the
''' stand-in programs (as MenuItem_CalRun_Click does), then the form is opened as 計算結果 opens it.
''' </summary>
<Collection("PIR_PATH")>
Public Class RsltTests
    Implements IDisposable

    Private WorkDir As String = ""

    Public Sub Dispose() Implements IDisposable.Dispose
        If WorkDir = "" Then Exit Sub
        ChDir(Path.GetTempPath())
        Try
            For Each f As String In Directory.GetFiles(WorkDir)
                File.Delete(f)
            Next
            Directory.Delete(WorkDir)
        Catch ex As Exception
        End Try
        WorkDir = ""
    End Sub

    ' A work folder with the stand-in programs, made the current folder and PIR_PATH.
    Private Sub NewWorkDir()
        Dim src As String = AppDomain.CurrentDomain.BaseDirectory
        Dim d As String = Path.Combine(Path.GetTempPath(), "rslt_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        For Each exe As String In {"PirCreateData.exe", "PirMatrix.exe"}
            File.Copy(Path.Combine(src, exe), Path.Combine(d, exe))
        Next
        PIR_PATH = d
        ChDir(d)
        WorkDir = d
    End Sub

    ' The data set of CalcTests with only 法線直角方向1 (k = 0, tab r = 2) calculated, with 常時 and 地震時.
    ' In its frame (Pile(2).KRow(1..4)) pile 1 is encased in concrete and pile 4 has a steel plate.
    Private Shared Sub EnterData()
        CalcTests.EnterData()
        Blgdata.Kihon.sw_Cal(1) = 0
    End Sub

    ' MenuItem_CalRun_Click behind the licence check, as CalcTests runs it.
    Private Shared Sub CalRun()
        Assert.Equal(0, CalcTests.CalRun())
    End Sub

    ' Shows a new frmRslt on the test UI thread, runs check on it, then presses OK.
    Private Shared Sub With_Rslt(ByVal check As Action(Of frmRslt))
        LicenceTests.RunOnSta(
            Sub()
                Using f As New frmRslt
                    f.Show()
                    Application.DoEvents()
                    check(f)
                    f.Btn_OK.PerformClick()
                    Application.DoEvents()
                    Assert.False(f.Visible)
                End Using
            End Sub)
    End Sub

    Private Shared Function F3(ByVal v As Double) As String
        Return Format(v, "0.000")
    End Function

    <Fact>
    Public Sub Results_form_shows_the_calculated_direction_and_steps_through_the_piles()
        NewWorkDir()
        EnterData()
        CalRun()

        With_Rslt(
            Sub(f)
                Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(2)
                Assert.Equal(1, kek(2).SWK)
                Assert.Equal(2, f.Tab_Rslt.SelectedIndex)           ' the first direction with results

                ' Summary grid: one row per case and pile.
                Assert.Equal(a.NCase * a.NPile, f.GridofRslt02.RowCount)
                Assert.Equal(F3(a.N(1, 3)), f.GridofRslt02.Rows(a.NPile + 3).Cells(3).Value)

                ' 応力・支持力, 常時, pile 1.
                Assert.Equal(2, f.Cmb_gm200.Items.Count)
                Assert.Equal("1/4", f.Lbl_gmKnt2000.Text)
                Assert.Equal(F3(a.Sig(0, 0)), f.Lbl_gm2002.Text)
                Assert.Equal(F3(a.SigA(0, 0)), f.Lbl_gm2003.Text)
                Assert.Equal("≦", f.Lbl_gm2004.Text)
                Assert.Equal("圧縮", f.Lbl_gm2001.Text)
                Assert.Equal("R = " & F3(a.R_(0, 0)), f.Lbl_gm2008.Text)
                Assert.Equal("Ra = " & F3(a.Ra(0, 0)), f.Lbl_gm2007.Text)
                Assert.Equal(If(a.R_(0, 0) <= a.Ra(0, 0), "≧", "＜"), f.Lbl_gm2009.Text)
                Assert.False(f.Pnl_ys200.Visible)                    ' no steel plate on pile 1

                ' > steps to pile 2: other values.
                f.Btn_gm222.PerformClick()
                Assert.Equal("2/4", f.Lbl_gmKnt2000.Text)
                Assert.Equal(F3(a.Sig(0, 1)), f.Lbl_gm2002.Text)
                Assert.NotEqual(F3(a.Sig(0, 0)), f.Lbl_gm2002.Text)
                ' >> to pile 4 (steel plate): the weld check appears; > stays on the last pile.
                f.Btn_gm223.PerformClick()
                f.Btn_gm222.PerformClick()
                Assert.Equal("4/4", f.Lbl_gmKnt2000.Text)
                Assert.True(f.Pnl_ys200.Visible)
                Dim w As Double() = a.Hky.First(Function(v) v(Cal_Hky.Sk_Pile) = 4 And v(Cal_Hky.Sk_Case) = a.CaseNo(0))
                Assert.Equal(F3(w(Cal_Hky.Sk_AreqT)), f.Lbl_gm2010.Text)
                Assert.Equal(F3(w(Cal_Hky.Sk_Aprv)), f.Lbl_gm2011.Text)

                ' > of the case buttons: 地震時, with its displacement.
                f.Btn_gm202.PerformClick()
                Assert.Equal(1, f.Cmb_gm200.SelectedIndex)
                Assert.Equal(F3(a.Delta(1)), f.Lbl_gm2005.Text)
                Assert.Equal(F3(a.Sig(1, 3)), f.Lbl_gm2002.Text)
                Assert.StartsWith(a.CaseName(1), f.Lbl_gm2000.Text)

                ' コンクリート被覆: the one encased pile (pile 1).
                Dim c As Double() = a.Hky.First(Function(v) v(Cal_Hky.Sk_Hokyo) = 1 And v(Cal_Hky.Sk_Case) = a.CaseNo(0))
                Assert.Equal("1/1", f.Lbl_gmKnt2004.Text)
                Assert.Equal(F3(c(Cal_Hky.Sk_Sc)), f.Lbl_gm2033.Text)
                Assert.Equal(F3(c(Cal_Hky.Sk_Sca)), f.Lbl_gm2034.Text)
                Assert.Equal(Format(c(Cal_Hky.Sk_StdPrvT), "0"), f.Lbl_gm2046.Text)
                Assert.Equal("D22", f.Cmb_hk002.Text)

                ' 根入れ長, pile 1: 3/β ≦ embedded length. Chang β = (kh·D / 4EI)^¼ with kh = 1500·N = 30000 kN/m3,
                ' E = 2.0e8 kN/m2 and I of φ800×12; embedded = 35 m pile − (1.5 − (−10)) m above the seabed.
                Dim Ik As Double = Math.PI / 64 * (0.8 ^ 4 - 0.776 ^ 4)
                Dim beta As Double = (30000 * 0.8 / (4 * 200000000.0 * Ik)) ^ 0.25
                Assert.Equal("3.0/β=", f.Lbl_nm2045.Text)
                Assert.Equal(F3(3 / beta), f.Lbl_gm2060.Text)
                Assert.Equal("23.500", f.Lbl_gm2061.Text)
                Assert.Equal("≦", f.Lbl_gm2062.Text)
                Assert.Equal("－", f.Lbl_gm2063.Text)                ' 継手位置: not in the results

                ' 杭頭部 and 負の周面摩擦 are not in the results: their checks are struck out.
                f.Tab_C002.SelectedIndex = 1
                Application.DoEvents()
                Assert.True(f.Lbl_ky2004.Parent.Controls.OfType(Of Microsoft.VisualBasic.PowerPacks.ShapeContainer)().Single().Visible)
                Assert.Equal("－", f.Lbl_ky2004.Text)
                Assert.Equal("Ru = －", f.Lbl_gm2026.Text)

                ' 法線平行方向1 (r = 0) was not calculated: it stays empty.
                Assert.Equal(0, kek(0).SWK)
                Assert.Equal(0, f.GridofRslt00.RowCount)
                Assert.Equal("", f.Lbl_gm0002.Text)
                Assert.Equal("", f.Lbl_gmKnt0000.Text)
                Assert.Equal(0, f.Cmb_gm000.Items.Count)
                f.Btn_gm022.PerformClick()
                Assert.Equal("", f.Lbl_gm0002.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Menu_calculation_result_opens_the_form_with_the_results()
        Dim shown As New List(Of String)
        LicenceTests.RunOnSta(
            Sub()
                ' The main window first (its constructor reads the start folder), then the run.
                If Global.Sanbashi.My.MyProject.Forms.m_frmMain Is Nothing Then ChDir(LicenceTests.StartFolder())
                Dim main As frmMain = Global.Sanbashi.My.MyProject.Forms.frmMain
                NewWorkDir()
                EnterData()
                CalRun()

                Dim tm As New System.Windows.Forms.Timer()
                tm.Interval = 300
                AddHandler tm.Tick,
                    Sub()
                        For Each f As frmRslt In Application.OpenForms.OfType(Of frmRslt)().ToList()
                            If f.Visible Then
                                tm.Stop()
                                shown.Add(f.Text)
                                shown.Add(f.Lbl_gm2002.Text)
                                shown.Add(f.Lbl_gmKnt2000.Text)
                                f.Btn_OK.PerformClick()
                            End If
                        Next
                    End Sub
                tm.Start()
                GetType(frmMain).GetMethod("MenuItem_RstDisp_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main, {main, EventArgs.Empty})
                tm.Dispose()
            End Sub)

        Assert.Equal({"検討結果一覧", F3(FILE_IO_RT.RT(2).Sig(0, 0)), "1/4"}, shown.ToArray())
    End Sub

    <Fact>
    Public Sub Failed_check_turns_the_relation_round_and_marks_NG()
        NewWorkDir()
        EnterData()
        CalRun()
        ' The same result, but pile 2 in 常時 (unreinforced) first passes every check, then gets a far
        ' smaller allowable stress and a bearing capacity below its axial force.
        Dim fn As String = Path.Combine(PIR_PATH, "kekka2.dat")
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Dim lines() As String = File.ReadAllLines(fn, enc)
        Dim pk As Integer = Array.FindIndex(lines, Function(s) s.StartsWith("PK,0,2,"))
        Dim y() As String = lines(pk).Split(","c)
        y(8) = "1000" : y(10) = "99999"
        lines(pk) = String.Join(",", y)
        ' and its embedded length is first long enough, then shorter than 3/β.
        Dim ne As Integer = Array.FindIndex(lines, Function(s) s.StartsWith("NE,2,"))
        Dim z() As String = lines(ne).Split(","c)
        z(4) = "30"
        lines(ne) = String.Join(",", z)
        File.WriteAllLines(fn, lines, enc)

        With_Rslt(
            Sub(f)
                f.Btn_gm222.PerformClick()
                Assert.Equal("≦", f.Lbl_gm2004.Text)
                Assert.Equal("≧", f.Lbl_gm2009.Text)
                Assert.Equal("OK", f.GridofRslt02.Rows(1).Cells(8).Value)
                f.Tab_C002.SelectedIndex = 2
                Application.DoEvents()
                f.Btn_gm210.PerformClick()
                Assert.Equal("30.000", f.Lbl_gm2061.Text)
                Assert.Equal("≦", f.Lbl_gm2062.Text)
            End Sub)

        y(8) = "1" : y(10) = "2"
        lines(pk) = String.Join(",", y)
        z(4) = "2.5"
        lines(ne) = String.Join(",", z)
        File.WriteAllLines(fn, lines, enc)

        With_Rslt(
            Sub(f)
                f.Btn_gm222.PerformClick()
                Assert.Equal("＞", f.Lbl_gm2004.Text)
                Assert.Equal("1.000", f.Lbl_gm2003.Text)
                Assert.Equal("＜", f.Lbl_gm2009.Text)
                Assert.Equal("Ra = 2.000", f.Lbl_gm2007.Text)
                Assert.Equal("NG", f.GridofRslt02.Rows(1).Cells(8).Value)
                f.Tab_C002.SelectedIndex = 2
                Application.DoEvents()
                f.Btn_gm210.PerformClick()
                Assert.Equal(1, f.Cmb_gm202.SelectedIndex)
                Assert.Equal(F3(Val(z(5))), f.Lbl_gm2060.Text)
                Assert.Equal("2.500", f.Lbl_gm2061.Text)
                Assert.Equal("＞", f.Lbl_gm2062.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Reopened_form_shows_the_results_of_the_last_run()
        NewWorkDir()
        EnterData()
        CalRun()
        Dim seen As New List(Of String)
        LicenceTests.RunOnSta(
            Sub()
                Using f As New frmRslt
                    ' 計算結果 opens the same form again: the second time there is no result any more.
                    Dim h As EventHandler = Sub()
                                                If Not f.Visible Then Exit Sub
                                                seen.Add(f.Lbl_gm2002.Text)
                                                f.BeginInvoke(New MethodInvoker(Sub() f.Bt_Cancel.PerformClick()))
                                            End Sub
                    AddHandler f.VisibleChanged, h
                    f.ShowDialog()
                    File.Delete(Path.Combine(PIR_PATH, "kekka2.dat"))
                    f.ShowDialog()
                End Using
            End Sub)

        Assert.Equal(2, seen.Count)
        Assert.Null(FILE_IO_RT.RT(2))
        Assert.NotEqual("", seen(0))
        Assert.Equal("", seen(1))
    End Sub

    <Fact>
    Public Sub Without_results_every_direction_stays_empty()
        NewWorkDir()
        EnterData()
        ' 直角1 is switched on but nothing was calculated (no kekka2.dat).
        With_Rslt(
            Sub(f)
                Assert.Equal(0, kek(2).SWK)
                Assert.Equal(0, f.GridofRslt02.RowCount)
                Assert.Equal("", f.Lbl_gm2002.Text)
                Assert.Equal("", f.Lbl_gm2033.Text)
                Assert.Equal(0, f.Cmb_gm204.Items.Count)
                f.Btn_gm202.PerformClick()
                f.Btn_gm236.PerformClick()
                Assert.Equal("", f.Lbl_gmKnt2004.Text)
            End Sub)
    End Sub

End Class
