''' <summary>
''' File menu data file, recent-file list, partial-factor files and the catalogue readers.
''' </summary>
<Collection("PIR_PATH")>
Public Class FileTests

    ''' <summary>
    ''' Folder holding the shipped data files (copied beside the program and the tests).
    ''' </summary>
    Private Shared Function DataDir() As String
        ' The catalogue file is looked for in the base directory first; otherwise the folder of
        ' the assembly that holds FILE_IO is returned, without checking that the file is there.
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        If File.Exists(Path.Combine(d, "Kt_s_jpn.kui")) Then Return d
        d = Path.GetDirectoryName(GetType(FILE_IO).Assembly.Location)
        Return d
    End Function

    ''' <summary>
    ''' Start-up state: catalogues read from the shipped files, then an empty data set.
    ''' </summary>
    Private Shared Sub Start_Data()
        ' PIR_PATH is set first because the catalogue reads below build their file paths from it.
        PIR_PATH = DataDir()
        ' Both Blgdata and Chk_Blg are reset, so the change check and the data start from the same
        ' empty state.
        Blgdata.Init()
        Chk_Blg.Init()
        Read_KokanKui_Data(Path.Combine(PIR_PATH, "Kt_s_jpn.kui"))
        Read_PCKozai_Data(Path.Combine(PIR_PATH, "PCK_z_jpn.pcz"))
        Read_Horo_Data_PCK(Path.Combine(PIR_PATH, "HoroData.hro3"))
        ' New_Data runs only after the catalogues are read. Open_B_KS_COF then loads the default
        ' factor set, which the test at the end of this class checks. Dirty is cleared last, so
        ' start-up does not count as a change.
        FILE_IO.New_Data()
        FILE_IO.Open_B_KS_COF()
        FILE_IO.FState.Dirty = 0
    End Sub

    ''' <summary>
    ''' The GUID is formatted as "N", 32 hex digits with no hyphens, so repeated or parallel runs
    ''' never reuse a name. Every caller deletes the file in its Finally block.
    ''' </summary>
    Private Shared Function TempFile(ByVal ext As String) As String
        Return Path.Combine(Path.GetTempPath(), "sanbashi_" & Guid.NewGuid().ToString("N") & ext)
    End Function

    ''' <summary>
    ''' Serialising both sides to XML strings gives a deep comparison of nested structures and
    ''' arrays. v must not be Nothing, because v.GetType() would throw.
    ''' </summary>
    Private Shared Function AsXml(ByVal v As Object) As String
        Return FILE_IO.Data_ToXml("x", v, v.GetType()).ToString()
    End Function

    <Fact>
    Public Sub Shipped_pile_catalogue_fills_the_diameter_and_thickness_lists()
        Start_Data()

        ' Kt_Num is the last index (frmKuiSun loops 0 To Kt_Num)
        Assert.Equal(Blgdata.Kt_Kui.Length - 1, Blgdata.Kt_Num)
        ' The catalogue must hold at least 21 entries, because Kt_Num is the last index. The first
        ' entry's values are fixed.
        Assert.True(Blgdata.Kt_Num >= 20)
        Assert.Equal(318.5, Blgdata.Kt_Kui(0).Kuikei)
        Assert.Equal(2, Blgdata.Kt_Kui(0).Ns)
        Assert.Equal(10.3, Blgdata.Kt_Kui(0).Atsu(1))
        For k As Integer = 0 To Blgdata.Kt_Num
            ' the lists show "###0.0" and look the diameter up by exact value: one decimal only
            Assert.Equal(Blgdata.Kt_Kui(k).Kuikei, Val(Format(Blgdata.Kt_Kui(k).Kuikei, "###0.0")))
            Assert.True(Blgdata.Kt_Kui(k).Ns > 0)
            ' Within each entry, Atsu must rise strictly from index 0 to Ns - 1.
            For j As Integer = 1 To Blgdata.Kt_Kui(k).Ns - 1
                Assert.True(Blgdata.Kt_Kui(k).Atsu(j) > Blgdata.Kt_Kui(k).Atsu(j - 1))
            Next
            ' Kuikei must rise strictly from entry to entry, so no diameter appears twice.
            If k > 0 Then Assert.True(Blgdata.Kt_Kui(k).Kuikei > Blgdata.Kt_Kui(k - 1).Kuikei)
        Next
    End Sub

    <Fact>
    Public Sub Shipped_girders_are_standard_entries_whose_outline_closes()
        Start_Data()

        ' The shipped girder file gives exactly 11 standard girders and no custom ones.
        ' ChkHoroNumber must match, so the change check counts the same list.
        Assert.Equal(11, HoroNumber)
        Assert.Equal(0, HoroCstmNm)
        Assert.Equal(HoroNumber, ChkHoroNumber)
        Assert.True(PCK_Kozai_Num >= 10)
        For i As Integer = 0 To HoroNumber - 1
            Dim h = Blgdata.Jobuko.PC.Horo(i)
            Assert.False(String.IsNullOrEmpty(h.Name))
            Assert.Equal(0, h.sw_Edt)
            ' side heights and the right-hand depth chain add up to the height (DrawHoro)
            Assert.Equal(h.PC(7), h.PC(3) + h.PC(4) + h.PC(5))
            ' For example, the test requires PC(10) to equal 2 * (PC(6) + PC(8) + PC(9)) and
            ' PC(13) to equal (PC(0) - PC(17)) / 2, exactly and not within a tolerance.
            Assert.Equal(h.PC(7), h.PC(18) + h.PC(19) + h.PC(20))
            Assert.Equal(h.PC(10), 2 * (h.PC(6) + h.PC(8) + h.PC(9)))
            Assert.Equal((h.PC(0) - h.PC(17)) / 2, h.PC(13))
            Assert.True(h.Np > 0)
            For j As Integer = 0 To h.Np - 1
                Assert.True(h.PCK(j).Y > 0 And h.PCK(j).Y < h.PC(7))
                Assert.True(h.PCK(j).Kei > 0)
            Next
            ' With the argument 33, each standard girder must give a positive Aa(0) and Ii(0).
            h.Cal_HoroShgn(33)
            Assert.True(h.Aa(0) > 0 And h.Ii(0) > 0)
        Next
    End Sub

    <Fact>
    Public Sub Saved_data_opens_again_as_the_same_data()
        Start_Data()
        Dim f As String = TempFile(".pir")
        Try
            ' Leading and trailing spaces, a line break and angle brackets check that the name
            ' passes through the XML file unchanged.
            Blgdata.G_Name = "  桟橋 A" & vbCrLf & "<2期>  "
            Blgdata.Kihon.KuiCount(0) = 3
            Blgdata.Kihon.KuiCount(1) = 2
            Blgdata.Kihon.B_Length = 12.345
            Blgdata.Kj_Nm(3, 6) = "ケース"
            Blgdata.Cal.Jsn_H11(2, 1) = 0.15
            Blgdata.BK(1).Gn(1).Ga3(2) = 1.3
            ' 0.1 + 0.2 is not exactly 0.3, so the later check proves that doubles come back bit
            ' for bit.
            Blgdata.Jobuko.PC.HosoAtsu = 0.1 + 0.2
            ReDim Pile(3)
            For m As Integer = 0 To 3
                ReDim Pile(m).KRow(2)
                For n As Integer = 0 To 2
                    ' Set_Pile_Array(0) is called on every KRow before any field is written, so
                    ' Kui and Tob exist to be set below.
                    Pile(m).KRow(n).Set_Pile_Array(0)
                Next
            Next
            Pile(2).KRow(1).Kui.length = 31.5
            Pile(2).KRow(1).Kui.Kuisyu(1) = "SKK490"
            Pile(3).KRow(2).Tob.Entan(1, 0) = 7.25
            ' The custom girders are appended after the standard ones, so Horo(HoroNumber) is the
            ' first custom entry. Renaming it checks that custom girders are saved as well.
            Read_Horo_Data_PCK_Cstm(Path.Combine(DataDir(), "HoroData.hro3"))
            Blgdata.Jobuko.PC.Horo(HoroNumber).Name = "ユーザー桁"
            Dim before As String = AsXml(Blgdata)
            Dim beforePile As String = AsXml(Pile)
            Dim cstm As Integer = HoroCstmNm

            ' SaveFileAs returns 0 on success.
            Assert.Equal(0, SaveFileAs(f, 1))

            ' New_Data must actually change the data and clear Pile. Otherwise the reload below
            ' would prove nothing.
            FILE_IO.New_Data()
            Assert.NotEqual(before, AsXml(Blgdata))
            Assert.Null(Pile)

            FILE_IO.Read_Data_File(f)

            Assert.Equal(before, AsXml(Blgdata))
            Assert.Equal(beforePile, AsXml(Pile))
            Assert.Equal(cstm, HoroCstmNm)
            Assert.Equal("  桟橋 A" & vbCrLf & "<2期>  ", Blgdata.G_Name)
            Assert.Equal(7.25, Pile(3).KRow(2).Tob.Entan(1, 0))
            Assert.Equal(0.1 + 0.2, Blgdata.Jobuko.PC.HosoAtsu)
            ' the change check starts clean
            Assert.Equal(AsXml(Blgdata), AsXml(Chk_Blg))
            Assert.Equal(AsXml(Pile), AsXml(CKui))
            Assert.Equal(HoroNumber + HoroCstmNm, ChkHoroNumber)
            Assert.Equal(Blgdata.Kihon.KuiCount(1), PKui.Length - 1)
        Finally
            File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub A_file_that_is_not_a_data_file_leaves_the_data_as_it_was()
        Start_Data()
        Dim f As String = TempFile(".pir")
        Try
            Blgdata.G_Name = "元のデータ"
            File.WriteAllText(f, "<BKS/>")
            ' Two bad inputs are tried: well-formed XML with no data in it, and text that is not
            ' XML. Each must throw and leave G_Name as it was.
            Assert.ThrowsAny(Of Exception)(Sub() FILE_IO.Read_Data_File(f))
            Assert.Equal("元のデータ", Blgdata.G_Name)
            File.WriteAllText(f, "not xml")
            Assert.ThrowsAny(Of Exception)(Sub() FILE_IO.Read_Data_File(f))
            Assert.Equal("元のデータ", Blgdata.G_Name)
        Finally
            File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub New_data_keeps_the_catalogues_and_the_default_factors()
        Start_Data()
        ' The factor set read at start is the reference. New_Data must restore it even after Gko
        ' was changed.
        Dim defaults As String = AsXml(Blgdata.BK)
        Blgdata.Kihon.KuiCount(0) = 5
        Blgdata.BK(0).Gn(0).Gko(0) = 9
        Read_Horo_Data_PCK_Cstm(Path.Combine(DataDir(), "HoroData.hro3"))

        FILE_IO.New_Data()

        Assert.Equal(0, Blgdata.Kihon.KuiCount(0))
        Assert.Equal(defaults, AsXml(Blgdata.BK))
        ' The custom girders are dropped, so Horo holds exactly the standard ones, while the pile
        ' catalogue stays loaded.
        Assert.Equal(0, HoroCstmNm)
        Assert.Equal(HoroNumber, Blgdata.Jobuko.PC.Horo.Length)
        Assert.True(Blgdata.Kt_Num >= 20)
        Assert.Equal(AsXml(Blgdata), AsXml(Chk_Blg))
    End Sub

    <Fact>
    Public Sub Nothing_changed_means_no_save_question()
        Start_Data()
        FILE_IO.FState.Dirty = 0
        ' With Dirty at 0, SaveCheck returns No.
        Assert.Equal(DialogResult.No, SaveCheck())
    End Sub

    <Fact>
    Public Sub Partial_factor_export_is_imported_back()
        Start_Data()
        Dim f As String = TempFile(".bks")
        Try
            Blgdata.BK(2).Gn(1).Gh1(0) = 2.5
            Blgdata.KK(1).GPk(2) = 1.1
            Blgdata.MK(1).Gsc(1) = 1.05
            ' The three factor tables are snapshotted together, then zeroed after the export. Only
            ' Open_B_KS can bring the values back.
            Dim saved As String = AsXml(Blgdata.BK) & AsXml(Blgdata.KK) & AsXml(Blgdata.MK)
            Save_B_KS(f)

            Blgdata.BK(2).Gn(1).Gh1(0) = 0
            Blgdata.KK(1).GPk(2) = 0
            Blgdata.MK(1).Gsc(1) = 0
            Open_B_KS(f)

            Assert.Equal(saved, AsXml(Blgdata.BK) & AsXml(Blgdata.KK) & AsXml(Blgdata.MK))
            Assert.Equal(2.5, Blgdata.BK(2).Gn(1).Gh1(0))
        Finally
            File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub Partial_factor_export_cancelled_leaves_the_data_and_the_program()
        Dim before As String = ""
        Dim shown = LicenceTests.RunClosingDialogs(
            Sub()
                Dim m = InputScreenTests.Main()
                ' The basic screen, left and shown again, shows the data the export stores.
                InputScreenTests.New_Data()
                InputScreenTests.Screen(1)
                InputScreenTests.Screen(0)
                before = AsXml(Blgdata.BK) & AsXml(Blgdata.KK) & AsXml(Blgdata.MK) & PIR_BPATH
                ' The save dialog is closed unanswered.
                InputScreenTests.Raise("Btn_gm0025_Click", m.Btn_gm0025, EventArgs.Empty)
            End Sub)

        ' Exactly one dialog appears during the run. With it closed unanswered, the factors and
        ' PIR_BPATH must equal the snapshot taken before the click.
        Assert.Equal(1, shown.Count)
        Assert.Equal(before, AsXml(Blgdata.BK) & AsXml(Blgdata.KK) & AsXml(Blgdata.MK) & PIR_BPATH)
    End Sub

    <Fact>
    Public Sub Default_factor_set_is_read_at_start_and_is_not_a_change()
        Start_Data()
        For i As Integer = 0 To 2
            For g As Integer = 0 To 1
                For t As Integer = 0 To 2
                    ' Every one of the 3 x 2 x 3 entries is checked. Each must lie in 0.5 to 3.0,
                    ' and Chk_Blg must hold the same value, so loading the defaults is not a
                    ' change.
                    Assert.InRange(Blgdata.BK(i).Gn(g).Gko(t), 0.5, 3.0)
                    Assert.InRange(Blgdata.BK(i).Gn(g).Ga3(t), 0.5, 3.0)
                    Assert.Equal(Blgdata.BK(i).Gn(g).Ga3(t), Chk_Blg.BK(i).Gn(g).Ga3(t))
                Next
            Next
        Next
        Assert.Equal(AsXml(Blgdata.MK), AsXml(Chk_Blg.MK))
    End Sub

    <Fact>
    Public Sub Girder_list_written_for_the_calculation_reads_back_as_user_girders()
        Start_Data()
        Dim f As String = TempFile(".hor")
        Try
            ' A comma and non-ASCII text in a name check that the written list keeps each field
            ' whole.
            Blgdata.Jobuko.PC.Horo(1).Name = "HG-450, 改"
            Save_Horo_Data_PCK(f)
            Read_Horo_Data_PCK_Cstm(f)

            Assert.Equal(HoroNumber, HoroCstmNm)
            ' Reading the list back appends HoroNumber custom entries after the standard ones. For
            ' example, 11 standard girders give indices 0 to 21, with the copies at 11 to 21
            ' marked sw_Edt = 1.
            Assert.Equal(2 * HoroNumber - 1, Blgdata.Jobuko.PC.Horo.Length - 1)
            For i As Integer = 0 To HoroNumber - 1
                Dim a = Blgdata.Jobuko.PC.Horo(i)
                Dim b = Blgdata.Jobuko.PC.Horo(HoroNumber + i)
                Assert.Equal(a.Name, b.Name)
                Assert.Equal(1, b.sw_Edt)
                Assert.Equal(a.Np, b.Np)
                Assert.Equal(AsXml(a.PC), AsXml(b.PC))
                For j As Integer = 0 To a.Np - 1
                    Assert.Equal(a.PCK(j).X, b.PCK(j).X)
                    Assert.Equal(a.PCK(j).Y, b.PCK(j).Y)
                    Assert.Equal(a.PCK(j).Kei, b.PCK(j).Kei)
                Next
            Next
        Finally
            File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub Recent_file_list_puts_the_last_file_first_without_repeats()
        ' The user's five recent-file entries are saved here and restored in the Finally block.
        Dim keep(4) As String
        For i As Integer = 0 To 4
            keep(i) = GetSetting("PIR_SI3", "Recent Files", "RecentFile" & i, "")
        Next
        Try
            ' Traced through: after a, b, c the list is c, b, a. The second a moves to the front
            ' as a, c, b. Then e, f and g push b out, leaving g, f, e, a, c.
            For Each p As String In {"/d/a.pir", "/d/b.pir", "/d/c.pir", "/d/a.pir", "/d/e.pir", "/d/f.pir", "/d/g.pir"}
                FILE_IO.Set_RecentFile(p)
            Next
            Dim got(4) As String
            For i As Integer = 0 To 4
                got(i) = GetSetting("PIR_SI3", "Recent Files", "RecentFile" & i, "")
            Next
            Assert.Equal({"/d/g.pir", "/d/f.pir", "/d/e.pir", "/d/a.pir", "/d/c.pir"}, got)
        Finally
            For i As Integer = 0 To 4
                ' Kept values are written back. Slots that were empty before but are filled now
                ' are deleted.
                If keep(i) <> "" Then
                    SaveSetting("PIR_SI3", "Recent Files", "RecentFile" & i, keep(i))
                ElseIf GetSetting("PIR_SI3", "Recent Files", "RecentFile" & i, "") <> "" Then
                    DeleteSetting("PIR_SI3", "Recent Files", "RecentFile" & i)
                End If
            Next
        End Try
    End Sub

End Class
