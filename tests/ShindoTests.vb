Imports System.Reflection
Imports System.Threading

''' <summary>
''' The design seismic coefficient (frmShindo) and the crane influence lines (frmTKList),
''' through the program's own code and the ERES_pir / PirEffect stand-ins.
''' </summary>
<Collection("PIR_PATH")>
Public Class ShindoTests

    Private Shared Function NewDir() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "shindo_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        PIR_PATH = d
        ChDir(d)
        Blgdata.Init()
        Return d
    End Function

    ''' <summary>Starts a stand-in from the test folder with dir as its working folder.</summary>
    Private Shared Function RunExe(ByVal exe As String, ByVal dir As String) As Integer
        Dim psi As New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe))
        psi.WorkingDirectory = dir
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    Private Shared Function CallPrivate(ByVal obj As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim m As MethodInfo = obj.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Return m.Invoke(obj, args)
    End Function

    ''' <summary>
    ''' 応答スペクトル: a 2 Hz sine record of 200 gal with h = 0.05 goes through FileOpen_spc,
    ''' ERES_pir.exe and frmShindo.ReadFile_spc; the coefficient at T = 0.5 s (resonance, steady
    ''' amplitude 200 / (2h) ≈ 2000 gal) comes out near 2000 / 980.
    ''' </summary>
    <Fact>
    Public Sub Spectrum_chain_gives_the_coefficient_at_resonance()
        Dim dir As String = NewDir()
        S_R_Index = 1
        Blgdata.Spc(1).Gensui = 0.05
        Blgdata.Spc(1).Time_I = 0.01
        Dim wave As New List(Of String)
        wave.Add("time,acc")
        For i As Integer = 0 To 999
            wave.Add((i * 0.01).ToString("0.00", Globalization.CultureInfo.InvariantCulture) & "," & _
                     (200 * Math.Sin(2 * Math.PI * i * 0.01 / 0.5)).ToString("0.000", Globalization.CultureInfo.InvariantCulture))
        Next
        File.WriteAllLines(Path.Combine(dir, "wave.csv"), wave)

        Assert.Equal(0, FileOpen_spc(1, Path.Combine(dir, "wave.csv")))
        Assert.Equal(0, RunExe("ERES_pir.exe", dir))

        Using f As New frmShindo()
            Assert.Equal(0, CInt(CallPrivate(f, "ReadFile_spc", PIR_PATH & "\spc.dat")))
            Using pic As New PictureBox With {.Width = 400, .Height = 300}
                pic.Image = New Bitmap(400, 300)
                Using g As Graphics = Graphics.FromImage(pic.Image)
                    Draw_Graph(pic)
                    Draw_Graph_Point(1, 0.5, 1, pic, g)
                End Using
            End Using
        End Using
        Assert.InRange(Blgdata.Spc(1).SndData, 1.85, 2.15)

        ' Through the dialog's own button, first with the file choice cancelled, then with a still
        ' record (every response is 0, ReadFile_spc refuses spc.dat): no spectrum is kept either
        ' time (the natural-period run stays off).
        File.WriteAllLines(Path.Combine(dir, "still.csv"), Enumerable.Repeat("0.0", 100))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ERES_pir.exe"), Path.Combine(dir, "ERES_pir.exe"))
        Dim d As frmShindo = Global.Sanbashi.My.MyProject.Forms.frmShindo
        d.Txt_gm00.Text = "0.05" : d.Txt_gm01.Text = "0.01"
        Dim choice As String = Nothing
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler tm.Tick,
            Sub()
                Dim fd As Form = CType(GetType(FileDialog).GetField("form", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(d.OpenFileDialog1), Form)
                If fd IsNot Nothing AndAlso fd.Visible Then
                    If choice Is Nothing Then fd.CancelButton.PerformClick() : Exit Sub
                    CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(d.OpenFileDialog1), ComboBox).Text = choice
                    CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(d.OpenFileDialog1), Button).PerformClick()
                    Exit Sub
                End If
                For Each fm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If fm.Visible AndAlso fm.Modal AndAlso fm.AcceptButton IsNot Nothing Then fm.AcceptButton.PerformClick()
                Next
            End Sub
        tm.Start()
        For Each choice In {Nothing, Path.Combine(dir, "still.csv")}
            CallPrivate(d, "Btn_gm00_Click", d, EventArgs.Empty)
            Assert.Equal(0, Blgdata.Spc(1).Cal_Sp)
        Next
        tm.Dispose()
        Assert.False(d.Btn_gm01.Enabled)
        d.Dispose()
    End Sub

    ''' <summary>
    ''' クレーン荷重: two 100 kN wheels 2 m apart on a deck with piles at 0 and 10 m (axial force
    ''' influence lines 1 - x/10 and x/10, as PirMatrix writes them in EKmtx0.csv), 割増率 10 %:
    ''' the largest pile force is (100 + 80) × 1.1 = 198 kN; the horizontal 10 kN wheels with a
    ''' share of 0.5 give (10 + 10) × 0.5 × 1.1 = 11 kN. Results read back by Read_File_Cs_Ek and
    ''' frmTKList.Read_ELF_S_Data.
    ''' </summary>
    <Fact>
    Public Sub Crane_chain_gives_the_largest_pile_force()
        Dim dir As String = NewDir()
        TK_nsw = 1 : TK_Joken = 0 : TK_Index = 0
        Blgdata.Kihon.S_Calcu = 2
        Dim f As New frmTKList()     ' its constructor clears TK
        TK.Init(100)
        TK.TK_leng = 4 : TK.Sk_Ds = 1 : TK.R_Wrms = 10
        TK.sw_TK_Ptn = 0 : TK.sw_EK_Ptn = 1 : TK.sw_EK_Cal = 0
        TK.Ns = 2
        TK.DDx(0) = 0 : TK.Dpv(0) = 100 : TK.Dph(0) = 10
        TK.DDx(1) = 2 : TK.Dpv(1) = 100 : TK.Dph(1) = 10
        File.WriteAllLines(Path.Combine(dir, "EKmtx0.csv"), New String() { _
            "EK,0,2,3", "PILEPOS,0.000,10.000", "V,0.000,1.000,0.000", "V,5.000,0.500,0.500", _
            "V,10.000,0.000,1.000", "H,0.500,0.500,0.000,0.000"})

        f.Save_File_TK(PIR_PATH & "\TK_Data.csv", 1)
        Save_EKN_DATA(TK_Index, TK_Joken)
        Assert.Equal(0, RunExe("PirEffect.exe", dir))

        Assert.Equal(0, Read_File_Cs_Ek())
        Assert.Equal(0, CInt(CallPrivate(f, "Read_ELF_S_Data")))
        f.Dispose()
        Assert.Equal(198.0, eTK(0), 3)
        Assert.Equal(11.0, eTK(1), 3)
        Assert.Equal(0, eTK.tkpEKN)
        Assert.Equal(2, eTK.tkpNp(0, 0, 0, 1))
        Assert.Equal(0.0, eTK.TkpDxx(0, 0, 0, 0, 0, 1), 3)
        Assert.Equal(0.8, eTK.TkpDdx(0, 0, 0, 0, 1, 1), 6)
        Assert.Equal(2, Fzh(0).Nzp)
        Assert.Equal(10.0, Fzh(0).Pzp(1), 3)
        Assert.Equal(3, Fzh(0).zp(1).np)
        Assert.Equal(1.0, Fzh(0).zp(1).Y(2), 6)
        Assert.Equal(2, CInt(Fln(0).lp(1).nl))
    End Sub

    ''' <summary>
    ''' 荷重データ読込/書込: the shipped TKDT\ContainerCrane.TKP reads into TK, and what
    ''' Save_File_TK writes (without the calculation line) reads back the same.
    ''' </summary>
    <Fact>
    Public Sub TKP_file_reads_and_round_trips()
        Dim dir As String = NewDir()
        Dim f As New frmTKList()
        f.Read_File_TK(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TKDT", "ContainerCrane.TKP"))
        Assert.Equal(8, TK.Ns)
        Assert.Equal(21.0, TK.TK_leng, 3)
        Assert.Equal(10.0, CDbl(TK.R_Wrms), 3)
        Assert.Equal(17.4, TK.DDx(4), 3)
        Assert.Equal(350.0, TK.Dpv(7), 3)
        Assert.Equal(35.0, TK.Dph(0), 3)

        TK.sw_TK_Ptn = 1 : TK.sw_EK_Ptn = 3 : TK.sw_EK_Cal = 1 : TK.Sk_Ds = 2 : TK.Dpv(2) = 123.456
        f.Save_File_TK(Path.Combine(dir, "copy.TKP"), 0)
        f.Read_File_TK(Path.Combine(dir, "copy.TKP"))
        f.Dispose()
        Assert.Equal(10, File.ReadAllLines(Path.Combine(dir, "copy.TKP")).Length)
        Assert.Equal(1, TK.sw_TK_Ptn)
        Assert.Equal(3, TK.sw_EK_Ptn)
        Assert.Equal(1, TK.sw_EK_Cal)
        Assert.Equal(2, CInt(TK.Sk_Ds))
        Assert.Equal(123.456, TK.Dpv(2), 3)
        Assert.Equal(21.0, TK.DDx(7), 3)
    End Sub

    ''' <summary>
    ''' Save_JSN_DATA writes the case the period run builds; Chk_Data_Jju then checks the
    ''' self-weight list PirCreateData leaves for that case (here written by hand), and a list
    ''' without weight is the input error the program shows.
    ''' </summary>
    <Fact>
    Public Sub Natural_period_case_file_and_self_weight_check()
        Dim dir As String = NewDir()
        S_R_Index = 2
        Save_JSN_DATA(3)
        Dim l As String = File.ReadAllLines(Path.Combine(dir, "PIR_JSN.DAT"))(0)
        Assert.Equal(55, l.Length)
        Assert.Equal({2, 3, 3, 1, 2}, Enumerable.Range(0, 5).Select(Function(i) CInt(Val(Mid(l, i * 11 + 1, 11)))).ToArray())

        File.WriteAllLines(Path.Combine(dir, "jbkdatJ33.csj"), New String() {"2", "0.000,1200.0", "8.000,1300.0"})
        Assert.Equal(0, Chk_Data_Jju(3))

        File.WriteAllLines(Path.Combine(dir, "jbkdatJ33.csj"), New String() {"2", "0.000,0.0", "8.000,0.0"})
        Assert.Equal(1, Chk_Data_Jju(3))
        Assert.Equal(1, ErNumber)
        Assert.Equal("固有周期計算用の自重及び載荷重がありません", ErMsgMoji)

        File.Delete(Path.Combine(dir, "jbkdatJ33.csj"))
        Assert.Equal(1, Chk_Data_Jju(3))
        Assert.Equal(4, ErNumber)
    End Sub

    ''' <summary>
    ''' 設計震度の算定 with damping 0: the dialog's own check stops the spectrum run with
    ''' "減衰定数が正しい値で入力されていません" (frmError is closed by a timer).
    ''' </summary>
    <Fact>
    Public Sub Shindo_zero_damping_gives_the_input_error()
        NewDir()
        S_R_Index = 0
        Using f As New frmShindo()
            f.Txt_gm00.Text = "0.00"
            f.Txt_gm01.Text = "0.01"
            Dim closer As New System.Windows.Forms.Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each fm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                            If fm.GetType().Name = "frmError" Then fm.Close()
                                        Next
                                    End Sub
            closer.Start()
            Dim ret As Integer = CInt(CallPrivate(f, "ChkFrm_Sp_Data"))
            closer.Stop()
            Assert.Equal(1, ret)
        End Using
        Assert.Equal("減衰定数が正しい値で入力されていません", ErMsgMoji)
        Assert.False(File.Exists(Path.Combine(PIR_PATH, "spc_inp.dat")))
    End Sub

    ''' <summary>
    ''' 設計震度の算定 reopened after the natural-period run: the case chosen before (Cmb_Fpc) is
    ''' selected again, not the last case of the list.
    ''' </summary>
    <Fact>
    Public Sub Shindo_reopened_selects_the_case_chosen_before()
        NewDir()
        S_R_Index = 0
        With Blgdata.Spc(0)
            .Cal_Fp = 1 : .Cmb_Fpc = 13
            For i As Integer = 12 To 15 : .jPtn(i) = 1 : Next
        End With
        Using f As New frmShindo()
            CallPrivate(f, "frmShindo_Load", f, EventArgs.Empty)
            Assert.Equal(1, f.Cmb_gm.SelectedIndex)
        End Using
        Assert.Equal(13, Blgdata.Spc(0).Cmb_Fpc)
    End Sub

    ''' <summary>
    ''' クレーン荷重 with a wheel placed beyond the overall length: the load picture names it
    ''' ("No.2の作用位置が全長の範囲外です", drawn in yellow at the top left); with the wheel inside
    ''' the length the line is not there.
    ''' </summary>
    <Fact>
    Public Sub Crane_wheel_outside_the_length_is_named_in_the_picture()
        NewDir()
        Dim f As New frmTKList()
        Dim g As GARDENIA_GRID = f.GridofTKLst
        g.Rows(0).Cells(0).Value = "0.000" : g.Rows(0).Cells(1).Value = "300.000" : g.Rows(0).Cells(2).Value = "30.000"
        g.Rows(1).Cells(0).Value = "14.000" : g.Rows(1).Cells(1).Value = "300.000" : g.Rows(1).Cells(2).Value = "30.000"
        Dim txt As New TextBox With {.Text = "12.000"}
        Dim pic As New PictureBox With {.Width = 729, .Height = 288}
        pic.Image = New Bitmap(729, 288)
        Dim Yellow_Top = Function() As Integer
                             Dim n As Integer = 0
                             Dim bmp As Bitmap = CType(pic.Image, Bitmap)
                             For y As Integer = 8 To 26
                                 For x As Integer = 0 To 400
                                     Dim c As Color = bmp.GetPixel(x, y)
                                     If c.R > 200 And c.G > 200 And c.B < 80 Then n += 1
                                 Next
                             Next
                             Return n
                         End Function
        Using gr As Graphics = Graphics.FromImage(pic.Image)
            Draw_TK_H(0, gr, pic, g, txt)
            Assert.True(Yellow_Top() > 20)
            txt.Text = "15.000"
            Draw_TK_H(0, gr, pic, g, txt)
            Assert.Equal(0, Yellow_Top())
        End Using
        f.Dispose()
    End Sub

    ''' <summary>
    ''' クレーン荷重 without wheel loads: PirEffect writes nothing and the dialog finds no result
    ''' (Read_File_Cs_Ek 1, Read_ELF_S_Data 1), so the result tab is not shown.
    ''' </summary>
    <Fact>
    Public Sub Crane_without_wheels_gives_no_result()
        Dim dir As String = NewDir()
        TK_nsw = 0 : TK_Joken = 0 : TK_Index = 0
        Dim f As New frmTKList()
        TK.Init(100)
        TK.TK_leng = 10 : TK.Sk_Ds = 1 : TK.Ns = 0
        File.WriteAllLines(Path.Combine(dir, "EKmtx2.csv"), New String() { _
            "EK,2,1,2", "PILEPOS,0.000", "V,0.000,1.000", "V,6.000,1.000", "H,1.000,0.000"})
        f.Save_File_TK(PIR_PATH & "\TK_Data.csv", 1)
        Save_EKN_DATA(TK_Index, TK_Joken)
        Assert.Equal(1, RunExe("PirEffect.exe", dir))
        Assert.Equal(1, Read_File_Cs_Ek())
        Assert.Equal(1, CInt(CallPrivate(f, "Read_ELF_S_Data")))
        f.Dispose()
    End Sub

End Class
