Imports System.Diagnostics
Imports System.Xml.Linq
''' <summary>
''' The calculation run and the print routines, tried behind the licence check:
''' the tests call the routines in the order of MenuItem_CalRun_Click / MenuItem_Print_Click and
''' ProgressDialog_DoWork on a data set entered into Blgdata / Pile, through the stand-in programs.
''' </summary>
<Collection("PIR_PATH")>
Public Class CalcTests
    Implements IDisposable

    Private Shared ReadOnly RtoK() As Integer = {1, 3, 0, 2}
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

    ' A fresh work folder with the stand-in programs, made the current folder and PIR_PATH.
    Private Function NewWorkDir() As String
        Dim src As String = AppDomain.CurrentDomain.BaseDirectory
        Dim d As String = Path.Combine(Path.GetTempPath(), "calc_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        For Each exe As String In {"PirCreateData.exe", "PirMatrix.exe", "PirChkList.exe", "PirPrint.exe", "VIEWAEC2007.EXE"}
            File.Copy(Path.Combine(src, exe), Path.Combine(d, exe))
        Next
        PIR_PATH = d
        ChDir(d)
        WorkDir = d
        Return d
    End Function

    ' 30 m × 20 m deck, 3 pile lines × 4 rows of φ800×12 steel pipes, directions 直角1 (k=0) and
    ' 平行1 (k=1) with 常時 and 地震時. Stored as the screens store it: the copy switches of a new
    ' data set are off, so the sizes entered on line 1 and the soil of Pile(1).KRow(1) (layers from
    ' index 1) stand for every pile; the reinforcement is set per line: Pile(2).KRow(1) has a
    ' concrete encasement, Pile(2).KRow(4) a steel plate.
    Friend Shared Sub EnterData()
        Blgdata.Init()
        With Blgdata.Kihon
            .B_Length = 30 : .B_Width = 20 : .Jobu_Up = 3.0 : .Jobu_Dw = 1.5
            .F_Suishin = -10 : .B_Suishin = -10 : .KobaiPos(0) = 0 : .KobaiPos(1) = 0
            .KuiCount(0) = 3 : .KuiCount(1) = 4
            ReDim .T_Kui(4) : ReDim .Y_Kui(5)
            .T_Kui(1) = 5 : .T_Kui(2) = 15 : .T_Kui(3) = 25
            .Y_Kui(1) = 2 : .Y_Kui(2) = 7 : .Y_Kui(3) = 12 : .Y_Kui(4) = 17
            .S_Sekkei = 0
            .sw_Cal(0) = 1 : .sw_Cal(1) = 1
            .Pattern(0, 0) = 1 : .Pattern(0, 1) = 1 : .Pattern(1, 0) = 1 : .Pattern(1, 1) = 1
            .HoH(0) = 0 : .HoT(0) = 1       ' 平行1 は行 1、直角1 は杭列 2
            .Fck = 24
        End With
        Blgdata.Cal.Jsn_H11(0, 0) = 0.2 : Blgdata.Cal.Jsn_H11(1, 0) = 0.15

        ReDim Pile(3)
        For x As Integer = 0 To 3
            ReDim Pile(x).KRow(4)
            For j As Integer = 0 To 4
                Pile(x).KRow(j).Set_Pile_Array(0)
            Next
        Next
        For j As Integer = 1 To 4
            With Pile(1).KRow(j).Kui
                .Kuikei = 800 : .Atsusa(0) = 12 : .length = 35 : .kui(0) = 0
            End With
        Next
        With Pile(1).KRow(1).Doso
            .Np = 1 : .Hyoko(1) = -10 : .N0(1) = 20
        End With
        Blgdata.sw_cpy_Kui(1) = 1
        With Pile(2).KRow(1).Hky
            .sw_Hokyo = 1 : .Hyoko(0) = 1.0 : .Hyoko(1) = -3.0
            .Atsu_C = 150 : .TK_Num = 16 : .YkKb = 70 : .Tekkn = 4 : .sw_TK = 1
            .Std_j = 19 : .Std_h = 150 : .TKDan(0) = 2 : .TKDan(1) = 2 : .TKHon(0) = 8 : .TKHon(1) = 8
        End With
        With Pile(2).KRow(4).Hky
            .sw_Hokyo = 2 : .Hyoko(0) = 1.0 : .Hyoko(1) = -3.0
            .Atsu_S = 9 : .Yst_nd = 6 : .YstTgn = 100 : .Kzi = 1
            .Slt_N(0) = 4 : .Slt_N(1) = 4 : .Slt_L(0) = 100 : .Slt_L(1) = 100
        End With
    End Sub

    Private Shared Sub RunExe(name As String, Optional args As String = "")
        Using ps As Process = Process.Start(name, args)
            ps.WaitForExit()
        End Using
    End Sub

    ' MenuItem_CalRun_Click behind the licence check (frmMain.3.vb:655-790), without the forms.
    Friend Shared Function CalRun() As Integer
        If Chk_Data() = 1 Then Return -1
        Blgdata.Kihon.S_Calcu = 0
        FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
        FILE_IO.SaveFileAs("PIR_WIN_SI.CAL", 1)
        For i As Integer = 0 To 3
            If OpenFileAs_CHK_JS2007(PIR_PATH & "\PIR_WIN_SI.CAL", PIR_PATH & "\PIR_WIN_JS" & CStr(i) & ".CAL", i) <> 0 Then Return -2
        Next
        Save_TIME()
        FILE_IO.k_sw = 0
        Dim s As Integer = 0
        For i As Integer = 0 To 3
            If Blgdata.Kihon.sw_Cal(RtoK(i)) <> 0 Then
                FILE_IO.Save_CAL_DATA(i, s)
                s += 1
                RunExe("PirCreateData.exe")
                If Chk_Data_Kui(i) <> 0 Then Return -3
                RunExe("PirMatrix.exe")
                If Read_Cal_FLG() <> 0 Then Return -4
                HKhn(i).SWC = OpenFile_Hky_kg(i)
                If HKhn(i).SWC <> 0 Then
                    Cal_KuiHky(i)
                    SaveFile_Hky(i, HKhn(i).Sekkei)
                End If
            End If
        Next
        Return Run_PirFileCreate(0, 0)
    End Function

    <Fact>
    Public Sub Calculation_run_on_two_directions_leaves_results_for_both()
        Dim d As String = NewWorkDir()
        EnterData()

        Assert.Equal(0, CalRun())

        For Each f As String In {"PIR_WIN.CAL", "PIR_WIN_SI.CAL", "PIR_CAL.DAT", "PIR_TIME.DAT", "datalst0.csv", "datalst2.csv",
                                 "jbkdat0.csv", "kekka0.dat", "kekka2.dat", "CALFLG.DAT", "PIR_KUI0.csv", "PIR_KUI2.csv"}
            Assert.True(File.Exists(Path.Combine(d, f)), f)
        Next
        Assert.False(File.Exists(Path.Combine(d, "kekka1.dat")))

        ' r = 2 (直角1): the 4 piles of line 2; r = 0 (平行1): the 3 piles of row 1.
        Assert.Equal(1, FILE_IO_RT.Read_Result(2))
        Assert.Equal(1, FILE_IO_RT.Read_Result(0))
        Assert.Equal(0, FILE_IO_RT.Read_Result(1))
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(2)
        Assert.Equal(4, a.NPile)
        Assert.Equal(2, a.NCase)
        Assert.Equal(3, FILE_IO_RT.RT(0).NPile)

        ' 常時: no horizontal force; the deck weight (30/3 × 20 × 1.5 × 24.5 = 7350 kN) acts at the
        ' middle of the 20 m span, 0.5 m off the pile centroid (9.5 m): the outer pile at 2 m gets
        ' 7350/4 + 7350 × 0.5 × (2 - 9.5) / 125 = 1617 kN.
        Dim sumN As Double = 0
        For i As Integer = 0 To 3
            Assert.Equal(0.0, a.S(0, i), 6)
            sumN += a.N(0, i)
        Next
        Assert.Equal(7350.0, sumN, 1)
        Assert.Equal(1617.0, a.N(0, 0), 1)
        ' 地震時: kh 0.2 × 7350 = 1470 kN shared equally, a head moment, and a displacement.
        Dim sumS As Double = 0
        For i As Integer = 0 To 3 : sumS += a.S(1, i) : Next
        Assert.Equal(1470.0, sumS, 1)
        Assert.True(a.M(1, 0) > 0)
        Assert.True(a.Delta(1) > 0)
        Assert.True(a.SigA(1, 0) > a.SigA(0, 0))

        ' Reinforcement: in 直角1 both reinforced piles (rows 1 and 4), two cases each; in 平行1 the
        ' encased pile Pile(2).KRow(1).
        Assert.Equal(4, HKhn(2).Sekkei.Length \ Cal_Hky.HKY_NV)
        Assert.Equal(2, HKhn(0).Sekkei.Length \ Cal_Hky.HKY_NV)
        Assert.Equal(4, a.Hky.Count)
        Dim kinds As New List(Of Double)
        For Each row As Double() In a.Hky
            kinds.Add(row(Cal_Hky.Sk_Hokyo))
            Assert.True(row(Cal_Hky.Sk_Md) > 0 Or row(Cal_Hky.Sk_Case) = 0)
        Next
        Assert.Contains(1.0, kinds)
        Assert.Contains(2.0, kinds)
    End Sub

    <Fact>
    Public Sub Each_case_takes_the_loads_of_its_own_page_and_the_entered_Young_modulus()
        NewWorkDir()
        EnterData()
        Assert.Equal(0, CalRun())
        FILE_IO_RT.Read_Result(2)
        Dim m1 As Double = FILE_IO_RT.RT(2).M(1, 0)

        ' 直角1 (k = 0): 1000 kN on the 常時 page (slot 0), 500 kN on the page of 地震時(陸→海)
        ' (slot 2), the only seismic direction listed with sw_gHk 1 and gKt_Hk 1.
        Blgdata.GPw.Sh_Kju(0, 0).GPNum = 1 : Blgdata.GPw.Sh_Kju(0, 0).Kaju(0) = 1000
        Blgdata.GPw.Sh_Kju(0, 2).GPNum = 1 : Blgdata.GPw.Sh_Kju(0, 2).Kaju(0) = 500
        Blgdata.Kihon.sw_gHk(0) = 1 : Blgdata.Kihon.gKt_Hk(0) = 1
        For j As Integer = 1 To 4 : Pile(1).KRow(j).Kui.m_dEss = 100 : Next
        Assert.Equal(0, CalRun())
        Assert.Equal(1, FILE_IO_RT.Read_Result(2))
        Dim a As FILE_IO_RT.Rslt_Data = FILE_IO_RT.RT(2)
        Assert.Equal(8350.0, a.CaseV(0), 1)
        Assert.Equal(7850.0, a.CaseV(1), 1)
        Assert.Equal(0.2 * 7850.0, a.CaseH(1), 1)
        Dim sumN As Double = 0
        For i As Integer = 0 To 3 : sumN += a.N(0, i) : Next
        Assert.Equal(8350.0, sumN, 1)
        ' A softer pile (E 100 instead of 200 kN/mm2) has a larger β and a smaller head moment.
        Assert.True(a.M(1, 0) < m1 * 7850.0 / 7350.0 - 1)
    End Sub

    <Fact>
    Public Sub Concrete_encasement_check_uses_the_transformed_section()
        NewWorkDir()
        EnterData()
        ' One record: case 0, pile 1 of 直角1 (= Pile(2).KRow(1)), N 100 kN, M 20 kN·m at the top.
        HkyKg(2) = New List(Of Double()) From {New Double() {0, 1, 100, 20, 5, 10, 3}}
        Cal_KuiHky(2)
        Dim v() As Double = HKhn(2).Sekkei
        Assert.Equal(Cal_Hky.HKY_NV, v.Length)

        Dim D As Double = 800, Di As Double = 776, Dc As Double = 1100, n As Double = 15
        Dim ab As Double = 387.1, rs As Double = 550 - 70
        Dim At As Double = Math.PI / 4 * (Dc ^ 2 - D ^ 2) + n * (Math.PI / 4 * (D ^ 2 - Di ^ 2) + 16 * ab)
        Dim It As Double = Math.PI / 64 * (Dc ^ 4 - D ^ 4) + n * (Math.PI / 64 * (D ^ 4 - Di ^ 4) + 16 * ab * rs ^ 2 / 2)
        Assert.Equal(100000.0 / At + 20000000.0 / It * Dc / 2, v(Cal_Hky.Sk_Sc), 6)
        Assert.Equal(8.0, v(Cal_Hky.Sk_Sca), 6)
        Assert.Equal(140.0, v(Cal_Hky.Sk_Ssa), 6)
        Assert.Equal(20.0, v(Cal_Hky.Sk_Md), 6)
        Assert.Equal(16.0, v(Cal_Hky.Sk_StdPrvT), 6)
        Assert.Equal(1.0, v(Cal_Hky.Sk_OK), 6)

        ' A far larger moment fails the check.
        HkyKg(2) = New List(Of Double()) From {New Double() {0, 1, 1000, 20000, 50, 100, 30}}
        Cal_KuiHky(2)
        Assert.Equal(0.0, HKhn(2).Sekkei(Cal_Hky.Sk_OK), 6)
    End Sub

    <Fact>
    Public Sub Steel_plate_weld_needs_less_throat_with_slot_welds()
        NewWorkDir()
        EnterData()
        HkyKg(2) = New List(Of Double()) From {New Double() {1, 4, 1500, 300, 80, 150, 40}}
        Cal_KuiHky(2)
        Dim withSlots As Double = HKhn(2).Sekkei(Cal_Hky.Sk_AreqT)
        Assert.Equal(2.0, HKhn(2).Sekkei(Cal_Hky.Sk_Hokyo), 6)
        Assert.Equal(6.0, HKhn(2).Sekkei(Cal_Hky.Sk_Aprv), 6)

        Pile(2).KRow(4).Hky.Slt_N(0) = 0
        Cal_KuiHky(2)
        Assert.True(HKhn(2).Sekkei(Cal_Hky.Sk_AreqT) > withSlots)
    End Sub

    <Fact>
    Public Sub Chk_Data_error_stops_the_run_and_sets_the_message()
        NewWorkDir()
        EnterData()
        Pile(1).KRow(3).Kui.Kuikei = 0

        Assert.Equal(1, Chk_Data())
        Assert.Equal(1, Chk_Data())           ' no side effects: the second call gives the same answer
        Assert.Equal(1, ErNumber)
        Assert.Equal("入力エラー", ErMsgTitl)
        Assert.Contains("杭径", ErMsgMoji)
        Assert.Equal(-1, CalRun())
        Assert.False(File.Exists(Path.Combine(PIR_PATH, "PIR_WIN_SI.CAL")))

        Pile(1).KRow(3).Kui.Kuikei = 800
        Blgdata.Kihon.sw_Cal(0) = 0 : Blgdata.Kihon.sw_Cal(1) = 0
        Assert.Equal(1, Chk_Data())
        Assert.Contains("計算検討箇所", ErMsgMoji)

        ' Only a warning: the seismic case without a seismic coefficient.
        Blgdata.Kihon.sw_Cal(0) = 1
        Blgdata.Cal.Jsn_H11(0, 0) = 0
        Assert.Equal(2, Chk_Data())
        Assert.Equal("警告", ErMsgTitl)
        ' Not when the coefficient is still to come from the spectrum (frmShindo calls Chk_Data first).
        Blgdata.Kihon.S_Sekkei = 2
        Blgdata.Cal.sw_Jsn(0) = 1
        Assert.Equal(0, Chk_Data())
    End Sub

    <Fact>
    Public Sub Check_file_error_of_PirCreateData_stops_the_direction()
        NewWorkDir()
        EnterData()
        Pile(1).KRow(1).Doso.N0(1) = 0           ' no subgrade reaction in the soil every pile shows
        FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
        FILE_IO.Save_CAL_DATA(2, 0)
        RunExe("PirCreateData.exe")
        Assert.Equal(1, Chk_Data_Kui(2))
        Assert.Equal(1, ErNumber)
        Assert.Contains("水平地盤反力係数", ErMsgMoji)

        File.Delete(Path.Combine(PIR_PATH, "datalst2.csv"))
        Assert.Equal(1, Chk_Data_Kui(2))
        Assert.Equal(4, ErNumber)
    End Sub

    <Fact>
    Public Sub OpenFileAs_CHK_tells_not_calculated_changed_and_version()
        Dim d As String = NewWorkDir()
        EnterData()
        Dim win As String = PIR_PATH & "\PIR_WIN.CAL", si As String = PIR_PATH & "\PIR_WIN_SI.CAL"
        FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
        Assert.Equal(4, FILE_IO_CK.OpenFileAs_CHK(win, si))      ' no calculation

        Assert.Equal(0, CalRun())
        FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
        Assert.Equal(0, FILE_IO_CK.OpenFileAs_CHK(win, si))

        Blgdata.Kihon.S_Calcu = 1                                  ' the mode alone is no change
        FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
        Assert.Equal(0, FILE_IO_CK.OpenFileAs_CHK(win, si))

        Pile(1).KRow(2).Kui.length = 36
        FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
        Assert.Equal(3, FILE_IO_CK.OpenFileAs_CHK(win, si))

        ' The calculation was made with an older (1) or a newer (2) version than the one running.
        Dim x As XElement = XElement.Load(Path.Combine(d, "PIR_WIN_SI.CAL"))
        x.SetAttributeValue("Ver", "0.0.1")
        x.Save(Path.Combine(d, "PIR_WIN_SI.CAL"))
        Dim ver As String = SYSTEM_VER
        Try
            SYSTEM_VER = "1.10.0"
            FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
            Assert.Equal(1, FILE_IO_CK.OpenFileAs_CHK(win, si))
            x.SetAttributeValue("Ver", "1.9.5")
            x.Save(Path.Combine(d, "PIR_WIN_SI.CAL"))
            Assert.Equal(1, FILE_IO_CK.OpenFileAs_CHK(win, si))
            x.SetAttributeValue("Ver", "1.11.0")
            x.Save(Path.Combine(d, "PIR_WIN_SI.CAL"))
            Assert.Equal(2, FILE_IO_CK.OpenFileAs_CHK(win, si))
        Finally
            SYSTEM_VER = ver
        End Try
    End Sub

    <Fact>
    Public Sub JS2007_check_only_for_spectrum_directions_and_ignores_other_coefficients()
        NewWorkDir()
        EnterData()
        Dim si As String = PIR_PATH & "\PIR_WIN_SI.CAL", js As String = PIR_PATH & "\PIR_WIN_JS0.CAL"
        Blgdata.Kihon.S_Sekkei = 2
        Blgdata.Cal.Jsn2007(0) = 0.18
        FILE_IO.SaveFileAs("PIR_WIN_SI.CAL", 1)
        Assert.Equal(0, OpenFileAs_CHK_JS2007(si, js, 0))          ' 直接入力: nothing to check

        Blgdata.Cal.sw_Jsn(0) = 1
        FILE_IO.SaveFileAs("PIR_WIN_SI.CAL", 1)
        Assert.Equal(1, OpenFileAs_CHK_JS2007(si, js, 0))          ' not calculated in frmShindo
        Assert.Equal(0, OpenFileAs_CHK_JS2007(si, js, 2))          ' direction switched off

        Blgdata.Kihon.S_Calcu = 1
        FILE_IO.SaveFileAs("PIR_WIN_JS0.CAL", 1)
        Blgdata.Kihon.S_Calcu = 0
        Blgdata.Cal.Jsn2007(1) = 0.25                               ' another direction's coefficient
        FILE_IO.SaveFileAs("PIR_WIN_SI.CAL", 1)
        Assert.Equal(0, OpenFileAs_CHK_JS2007(si, js, 0))

        Blgdata.Kihon.Jobu_Dw = 1.0                                 ' the structure changed since
        FILE_IO.SaveFileAs("PIR_WIN_SI.CAL", 1)
        Assert.Equal(1, OpenFileAs_CHK_JS2007(si, js, 0))
    End Sub

    <Fact>
    Public Sub Print_routines_write_report_data_for_each_calculated_direction()
        Dim d As String = NewWorkDir()
        EnterData()
        Assert.Equal(0, CalRun())

        ' MenuItem_Print_Click and ProgressDialog_DoWork behind the licence check.
        Assert.Equal(0, FILE_IO.Run_PirFileCreate(1, 0))
        FILE_IO.Run_PirFileCreate(1, 1)
        Save_TIME_AND_CAL_DATA()
        FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
        Assert.Equal(0, FILE_IO_CK.OpenFileAs_CHK(PIR_PATH & "\PIR_WIN.CAL", PIR_PATH & "\PIR_WIN_SI.CAL"))
        FILE_IO.Run_PirFileCreate(1, 2)
        Assert.Equal(0, FILE_IO.Run_PirFileCreate(1, 0))
        RunExe("PirChkList.exe")
        Dim s As Integer = 0
        For i As Integer = 0 To 3
            kek(i).SWK = CInt(FILE_IO_RT.Read_Result(i))
            If Blgdata.Kihon.sw_Cal(RtoK(i)) <> 0 And kek(i).SWK <> 0 Then
                FILE_IO.Save_CAL_DATA(i, s)
                s += 1
                RunExe("PirPrint.exe")
            End If
        Next

        Assert.Equal(2, s)
        For Each f As String In {"ChkList.pdt", "Pir0.pdt", "Pir0.pzk", "Pir2.pdt", "Pir2.pzk", "Sanbashi.pfm", "PIR_PRN.DAT"}
            Assert.True(File.Exists(Path.Combine(d, f)), f)
        Next
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Assert.Contains("法線直角方向１", File.ReadAllText(Path.Combine(d, "Pir2.pdt"), enc))
        Assert.Contains("杭補強部の検討", File.ReadAllText(Path.Combine(d, "Pir2.pdt"), enc))
        ' ChkList.pdt: each value ends under the end of its heading (Shift-JIS bytes are columns).
        Dim chk() As String = File.ReadAllLines(Path.Combine(d, "ChkList.pdt"), enc)
        Dim hd As Integer = Array.FindIndex(chk, Function(l) l.Contains("応力度比"))
        Dim Ends = Function(l As String, re As String) Text.RegularExpressions.Regex.Matches(l, re).Cast(Of Text.RegularExpressions.Match) _
                       .Select(Function(m) enc.GetByteCount(l.Substring(0, m.Index + m.Length))).ToArray()
        Assert.Equal(Ends(chk(hd), "応力度比|支持力比|変位量\(mm\)|判定"), Ends(chk(hd + 1), "\d+\.\d+|ＯＫ|ＮＧ"))
        Dim book As String = File.ReadAllText(Path.Combine(d, "Sanbashi.pfm"), enc)
        Assert.Contains("ChkList.pdt", book)
        Assert.Contains("Pir0.pdt", book)
        Assert.Contains("Pir2.pdt", book)

        ' The viewer stand-in lists the book.
        Dim psi As New ProcessStartInfo("mono", "VIEWAEC2007.EXE /NotEdit /PDTOPEN /LIST") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = d,
            .StandardOutputEncoding = System.Text.Encoding.UTF8}
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then psi.FileName = "VIEWAEC2007.EXE" : psi.Arguments = "/NotEdit /PDTOPEN /LIST"
        Using ps As Process = Process.Start(psi)
            Dim outp As String = ps.StandardOutput.ReadToEnd()
            ps.WaitForExit()
            Assert.Contains("=== Pir2.pdt", outp)
            Assert.Contains("=== ChkList.pdt", outp)
        End Using
    End Sub

    <Fact>
    Public Sub Run_PirFileCreate_reports_a_csv_held_open()
        Dim d As String = NewWorkDir()
        EnterData()
        Assert.Equal(0, CalRun())
        Using fs As New FileStream(Path.Combine(d, "PIR_KUI2.csv"), FileMode.Open, FileAccess.Read, FileShare.None)
            Assert.Equal(1, FILE_IO.Run_PirFileCreate(1, 0))
            Assert.Equal(1, FILE_IO.Run_PirFileCreate(0, 0))
        End Using
        Assert.Equal(0, FILE_IO.Run_PirFileCreate(1, 0))
    End Sub

    <Fact>
    Public Sub Natural_period_run_writes_the_DrtKH_file_frmShindo_reads()
        Dim d As String = NewWorkDir()
        EnterData()
        ' frmShindo.Btn_gm01_Click for 直角1 (k = 0, file digit r = 2), case j = 1 (virtual surface, 2kh).
        S_R_Index = 0
        Blgdata.Kihon.S_Calcu = 1
        FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
        Save_TIME_AND_CAL_DATA()
        Save_JSN_DATA(1)
        FILE_IO.Save_CAL_DATA(2, 0)
        RunExe("PirCreateData.exe")
        Assert.Equal(0, Chk_Data_Kui(2))
        Assert.Equal(0, Chk_Data_Jju(2))
        RunExe("PirMatrix.exe")
        Assert.True(File.Exists(Path.Combine(d, "DrtKH21.dat")))

        ' frmShindo's own reader; the form is not built (ReadFile_Tsc uses no control).
        Dim f As frmShindo = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(frmShindo)), frmShindo)
        f.nPtn = -1
        Dim m As Reflection.MethodInfo = GetType(frmShindo).GetMethod("ReadFile_Tsc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.Equal(0, CInt(m.Invoke(f, New Object() {2, 0, 1})))
        ' 常時 and 地震時 are on, the crane cases off; the period T = 2π√(W / gK) of the 7350 kN deck.
        Assert.Equal(1, Blgdata.Spc(0).jPtn(6 + 0))
        Assert.Equal(-1, Blgdata.Spc(0).jPtn(6 + 2))
        Dim T As Double = Blgdata.Spc(0).mdTs(6 + 0)
        Dim K As Double = Blgdata.Spc(0).mdKr(6 + 0)
        Assert.Equal(7350.0, Blgdata.Spc(0).mdWr(6 + 0), 1)
        Assert.True(K > 0)
        Assert.Equal(2 * Math.PI * Math.Sqrt(7350.0 / (9.80665 * K)), T, 2)
    End Sub

    <Fact>
    Public Sub Influence_line_run_writes_the_matrix_PirEffect_reads()
        Dim d As String = NewWorkDir()
        EnterData()
        ' frmTKList.ProgressDialog_DoWork for 平行1 (k = 1, r = 0): S_Calcu = 2 + sw_EK_Cal.
        Blgdata.Kihon.S_Calcu = 2
        FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)
        FILE_IO.Save_CAL_DATA(0, 1)
        RunExe("PirCreateData.exe")
        RunExe("PirMatrix.exe")
        Assert.Equal(0, Read_Cal_FLG())
        Dim L() As String = File.ReadAllLines(Path.Combine(d, "EKmtx0.csv"))
        Assert.StartsWith("EK,0,3,21", L(0))
        ' A unit vertical load anywhere on the deck is carried by the three piles together.
        For Each ln As String In L
            Dim ya() As String = ln.Split(","c)
            If ya(0) = "V" Then Assert.Equal(1.0, Val(ya(2)) + Val(ya(3)) + Val(ya(4)), 4)
            If ya(0) = "H" Then Assert.Equal(1.0, Val(ya(1)) + Val(ya(2)) + Val(ya(3)), 4)
        Next
    End Sub

End Class
