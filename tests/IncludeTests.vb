Imports System.Reflection

''' <summary>
''' Tests that change Blgdata / Chk_Blg / FState run alone, after the parallel ones, so no other
''' test class changes the module data under them.
''' </summary>
<CollectionDefinition("Include global data", DisableParallelization:=True)>
Public Class IncludeGlobalDataCollection
End Class

''' <summary>
''' Init and Copy rules of module Include (Blgdata / Chk_Blg) and Include_Copy, and the section
''' properties of a hollow girder. These tests change the module-level data, so they share one
''' collection and never run beside each other.
''' </summary>
<Collection("Include global data")>
Public Class IncludeTests

    ' ---- Init ----

    <Fact>
    Public Sub Init_KeepsStartUpTables_AndClearsTheCase()
        ' Init runs first to start clean. The tables are then filled as the readers fill them, and
        ' case fields are set on top, before the second Init.
        Blgdata.Init()

        ' What the start-up readers fill: pile catalogue and the standard girders.
        ReDim Blgdata.Kt_Kui(2)
        Blgdata.Kt_Kui(2).Kuikei = 1200.0
        Blgdata.Kt_Kui(2).Ns = 1
        ReDim Blgdata.Kt_Kui(2).Atsu(0)
        Blgdata.Kt_Kui(2).Atsu(0) = 16.0
        Blgdata.Kt_Num = 2
        ReDim Blgdata.Jobuko.PC.Horo(1)
        Blgdata.Jobuko.PC.Horo(1).Init()
        Blgdata.Jobuko.PC.Horo(1).Name = "STD-2"
        Blgdata.Jobuko.PC.Horo(1).PC(7) = 700.0

        ' Case data that a second Init must clear.
        Blgdata.Kihon.B_Length = 30.0
        Blgdata.Jobuko.PC.HDanse = 33.0
        Blgdata.Jobuko.PC.Horo_T.Name = "work"
        Blgdata.GPw.Sh_Kju(3, 10).GPNum = 4

        Blgdata.Init()   ' as Set_Control does after the readers

        ' Kt_Kui keeps its size and content and the girder array keeps both entries, so Init does
        ' not reallocate or clear these tables.
        Assert.Equal(2, Blgdata.Kt_Num)
        Assert.Equal(1200.0, Blgdata.Kt_Kui(2).Kuikei)
        Assert.Equal(16.0, Blgdata.Kt_Kui(2).Atsu(0))
        Assert.Equal(2, Blgdata.Jobuko.PC.Horo.Length)
        Assert.Equal("STD-2", Blgdata.Jobuko.PC.Horo(1).Name)
        Assert.Equal(700.0, Blgdata.Jobuko.PC.Horo(1).PC(7))

        ' Fields at every depth, up to a single GPNum inside the GPw table, return to zero or
        ' empty.
        Assert.Equal(0.0, Blgdata.Kihon.B_Length)
        Assert.Equal(0.0, Blgdata.Jobuko.PC.HDanse)
        Assert.Equal("", Blgdata.Jobuko.PC.Horo_T.Name)
        Assert.Equal(0, Blgdata.GPw.Sh_Kju(3, 10).GPNum)
    End Sub

    <Fact>
    Public Sub Init_SizesTheArraysTheScreensIndex()
        Blgdata.Init()

        ' VB arrays are declared by their upper bound, so 3 means four entries, 0 to 3. Horo_T.PC,
        ' for example, runs from 0 to 31, which covers the PC(17) and PC(16) used by the girder
        ' tests.
        Assert.Equal(3, Blgdata.Spc.GetUpperBound(0))
        Assert.Equal(23, Blgdata.Spc(3).jPtn.GetUpperBound(0))
        Assert.Equal(8, Blgdata.Gnk.GanmaF.GetUpperBound(0))
        Assert.Equal(2, Blgdata.Gnk.GanmaF.GetUpperBound(1))
        Assert.Equal(6, Blgdata.Kihon.Pattern.GetUpperBound(1))
        Assert.Equal(1, Blgdata.Cal.KSHT.GetUpperBound(0))
        Assert.Equal(19, Blgdata.Cal.KSHT.GetUpperBound(1))
        Assert.Equal(21, Blgdata.GPw.PYhh.GetUpperBound(1))
        Assert.Equal(49, Blgdata.GPw.Sh_Kju(3, 10).TK(49).DDx.GetUpperBound(0))
        Assert.Equal(2, Blgdata.BK(2).Gn(1).Gqk.GetUpperBound(0))
        Assert.Equal(6, Blgdata.Jobuko.PC.Ukehari.a.GetUpperBound(0))
        Assert.Equal(31, Blgdata.Jobuko.PC.Horo_T.PC.GetUpperBound(0))
        Assert.Equal(3, Blgdata.Jobuko.RC.Jijyu.GetUpperBound(0))
        Assert.Equal(6, Blgdata.Kj_Nm.GetUpperBound(1))
    End Sub

    <Fact>
    Public Sub TK_Init_ClearsAndSizes_Copy_IsIndependent()
        ' Init is called on a variable declared without New, so TK_Kaju_Data is a structure. Its
        ' arrays are still references, though. b keeping 3.5 after a.DDx(1) changes shows that
        ' Copy gives b arrays of its own. Init(100) sizes Dph up to index 100.
        Dim a As TK_Kaju_Data
        a.Init(100)
        a.Ns = 2
        a.DDx(1) = 3.5
        a.sw_EK_Cal = 1

        Dim b As TK_Kaju_Data
        b.Copy(a)
        a.DDx(1) = 9.0

        Assert.Equal(2, b.Ns)
        Assert.Equal(3.5, b.DDx(1))
        Assert.Equal(1, b.sw_EK_Cal)

        b.Init(100)
        Assert.Equal(0, b.Ns)
        Assert.Equal(0.0, b.DDx(1))
        Assert.Equal(100, b.Dph.GetUpperBound(0))
    End Sub

    ' ---- Copy into Chk_Blg ----

    <Fact>
    Public Sub Copy_GPow_CopiesLoadPointsAndMovingLoads()
        Blgdata.Init()
        Chk_Blg.Init()
        Blgdata.GPw.Sh_Kju(1, 2).GPNum = 1
        Blgdata.GPw.Sh_Kju(1, 2).Kaju(0) = 10.0
        Blgdata.GPw.Sh_Kju(1, 2).TK(0).Ns = 1
        Blgdata.GPw.Sh_Kju(1, 2).TK(0).Dpv(0) = 250.0
        Blgdata.GPw.Yoatsu(3, 10) = 1.0

        ' After the copy the source is changed. The target keeping the old values shows that Kaju,
        ' the TK data and Yoatsu were copied and are not shared.
        Copy_GPow(Blgdata.GPw, Chk_Blg.GPw)
        Blgdata.GPw.Sh_Kju(1, 2).Kaju(0) = 11.0
        Blgdata.GPw.Sh_Kju(1, 2).TK(0).Dpv(0) = 300.0
        Blgdata.GPw.Yoatsu(3, 10) = 0.0

        Assert.Equal(1, Chk_Blg.GPw.Sh_Kju(1, 2).GPNum)
        Assert.Equal(10.0, Chk_Blg.GPw.Sh_Kju(1, 2).Kaju(0))
        Assert.Equal(250.0, Chk_Blg.GPw.Sh_Kju(1, 2).TK(0).Dpv(0))
        Assert.Equal(1.0, Chk_Blg.GPw.Yoatsu(3, 10))
    End Sub

    <Fact>
    Public Sub Copy_Jobuko_CopiesTheGirderTable_AndCountsIt()
        Blgdata.Init()
        Chk_Blg.Init()
        ' HoroNumber and HoroCstmNm are module globals read by other tests, so they are saved here
        ' and restored in Finally. With 2 + 1 the copy is expected to set ChkHoroNumber to 3,
        ' matching the Horo array of three entries, 0 to 2.
        Dim oldNumber As Integer = HoroNumber, oldCstm As Integer = HoroCstmNm
        Try
            HoroNumber = 2 : HoroCstmNm = 1
            ReDim Blgdata.Jobuko.PC.Horo(2)
            Blgdata.Jobuko.PC.Horo(2).Init()
            Blgdata.Jobuko.PC.Horo(2).PC(0) = 1000.0
            Blgdata.Jobuko.PC.Horo(2).PCK(0).Kei = 12.7
            Blgdata.Jobuko.PC.Horo_T.PC(17) = 600.0
            Blgdata.Jobuko.PC.Ukehari.a(6) = 0.5
            Blgdata.Jobuko.RC.Hr(3).H(0) = 1.2
            Blgdata.Horo(1).Q(1) = 0.3

            ' Copy_Jobuko also takes the whole Blgdata and Chk_Blg, and the asserts expect it to
            ' carry Blgdata.Horo(1).Q across as well.
            Copy_Jobuko(Blgdata.Jobuko, Chk_Blg.Jobuko, Blgdata, Chk_Blg)

            Blgdata.Jobuko.PC.Horo(2).PC(0) = 900.0
            Blgdata.Jobuko.PC.Horo(2).PCK(0).Kei = 15.2
            Blgdata.Jobuko.PC.Horo_T.PC(17) = 500.0
            Blgdata.Jobuko.PC.Ukehari.a(6) = 0.7
            Blgdata.Jobuko.RC.Hr(3).H(0) = 1.5
            Blgdata.Horo(1).Q(1) = 0.4

            Assert.Equal(3, ChkHoroNumber)
            Assert.Equal(1000.0, Chk_Blg.Jobuko.PC.Horo(2).PC(0))
            Assert.Equal(12.7, Chk_Blg.Jobuko.PC.Horo(2).PCK(0).Kei)
            Assert.Equal(600.0, Chk_Blg.Jobuko.PC.Horo_T.PC(17))
            Assert.Equal(0.5, Chk_Blg.Jobuko.PC.Ukehari.a(6))
            Assert.Equal(1.2, Chk_Blg.Jobuko.RC.Hr(3).H(0))
            Assert.Equal(0.3, Chk_Blg.Horo(1).Q(1))
        Finally
            HoroNumber = oldNumber : HoroCstmNm = oldCstm
        End Try
    End Sub

    <Fact>
    Public Sub Copy_KuiData_CopiesEveryPile_AndTheShareSwitches()
        Blgdata.Init()
        Chk_Blg.Init()
        ' Pile is module data. It is sized to two piles, and only row 1 of pile 1 is filled;
        ' Set_Pile_Array(0) sizes that row's arrays before they are written. Copy_KuiData takes no
        ' arguments, and the asserts expect it to fill CKui from Pile and to copy
        ' Blgdata.sw_cpy_Gyk into Chk_Blg.
        ReDim Pile(1)
        ReDim Pile(1).KRow(1)
        Pile(1).KRow(1).Set_Pile_Array(0)
        Pile(1).KRow(1).Kui.Atsusa(0) = 12.0
        Pile(1).KRow(1).Fsk(1).Np = 1
        Pile(1).KRow(1).Fsk(1).DVal(0) = 2.0
        Pile(1).KRow(1).GHT.GK(3).qi(0) = 5.0
        Blgdata.sw_cpy_Gyk(2) = 1

        Copy_KuiData()
        Pile(1).KRow(1).Kui.Atsusa(0) = 14.0
        Pile(1).KRow(1).Fsk(1).DVal(0) = 3.0
        Pile(1).KRow(1).GHT.GK(3).qi(0) = 6.0

        Assert.Equal(12.0, CKui(1).KRow(1).Kui.Atsusa(0))
        Assert.Equal(2.0, CKui(1).KRow(1).Fsk(1).DVal(0))
        Assert.Equal(5.0, CKui(1).KRow(1).GHT.GK(3).qi(0))
        Assert.Equal(1, Chk_Blg.sw_cpy_Gyk(2))
    End Sub

    <Fact>
    Public Sub Copy_Pile_Parts_CopyOnlyTheirPart_AndIndependently()
        Dim a As Pile_Shgn_Data, b As Pile_Shgn_Data
        a.Set_Pile_Array(0)
        b.Set_Pile_Array(0)
        a.Kui.Tgt_Hyok(1) = -3.0
        a.Hky.Hyoko(0) = 1.0
        a.Tob.Entan(1, 1) = 0.25

        ' After Copy_Pile_KuiData alone, b's Hky and Tob parts are still 0. Each part copy
        ' therefore touches only its own part, and the later changes to a show that each copy is
        ' independent of a.
        Include_Copy.Copy_Pile_KuiData(a, b)
        Assert.Equal(-3.0, b.Kui.Tgt_Hyok(1))
        Assert.Equal(0.0, b.Hky.Hyoko(0))
        Assert.Equal(0.0, b.Tob.Entan(1, 1))

        Include_Copy.Copy_Pile_HkyData(a, b)
        Include_Copy.Copy_Pile_TobData(a, b)
        a.Kui.Tgt_Hyok(1) = -4.0
        a.Hky.Hyoko(0) = 2.0
        a.Tob.Entan(1, 1) = 0.5
        Assert.Equal(-3.0, b.Kui.Tgt_Hyok(1))
        Assert.Equal(1.0, b.Hky.Hyoko(0))
        Assert.Equal(0.25, b.Tob.Entan(1, 1))
    End Sub

    ' ---- girders ----

    <Fact>
    Public Sub Copy_HoroData_AndSet_Horo_Name_MakeAnEditableUserGirder()
        Blgdata.Init()
        ReDim Blgdata.Jobuko.PC.Horo(2)
        Blgdata.Jobuko.PC.Horo(0).Init()
        Blgdata.Jobuko.PC.Horo(0).Name = "PC-800"
        Blgdata.Jobuko.PC.Horo(0).PC(7) = 800.0
        Blgdata.Jobuko.PC.Horo(1).Init()
        Blgdata.Jobuko.PC.Horo(2).Init()

        ' The copy of "PC-800" is named "PC-800(1)" and gets sw_Edt 1, while the source keeps 0.
        ' Copying that copy again gives "PC-800(2)", not "PC-800(1)(1)".
        Blgdata.Jobuko.PC.Copy_HoroData(0, 1)
        Blgdata.Jobuko.PC.Set_Horo_Name(0, 1)
        Blgdata.Jobuko.PC.Horo(1).PC(7) = 900.0
        Blgdata.Jobuko.PC.Copy_HoroData(1, 2)
        Blgdata.Jobuko.PC.Set_Horo_Name(1, 2)

        Assert.Equal(800.0, Blgdata.Jobuko.PC.Horo(0).PC(7))
        Assert.Equal(0, Blgdata.Jobuko.PC.Horo(0).sw_Edt)
        Assert.Equal("PC-800(1)", Blgdata.Jobuko.PC.Horo(1).Name)
        Assert.Equal(1, Blgdata.Jobuko.PC.Horo(1).sw_Edt)
        Assert.Equal("PC-800(2)", Blgdata.Jobuko.PC.Horo(2).Name)
        Assert.Equal(900.0, Blgdata.Jobuko.PC.Horo(2).PC(7))
    End Sub

    ''' <summary>
    ''' 1000 x 800 mm rectangle with a 600 x 500 mm void (150 mm slabs, the void's V bottom and
    ''' corner chamfers made negligible) and one pair of tendons of 78.5 mm2 (10 mm) 100 mm up.
    ''' </summary>
    <Fact>
    Public Sub Cal_HoroShgn_RectangleWithRectangularVoid_GivesTextbookValues()
        Dim h As Horo_Data
        h.Init()
        h.PC(0) = 1000 : h.PC(10) = 1000 : h.PC(7) = 800
        h.PC(5) = 400 : h.PC(4) = 0 : h.PC(3) = 400
        h.PC(11) = 150 : h.PC(16) = 150 : h.PC(13) = 200 : h.PC(17) = 600
        ' A value of 0 would make the section solid, as the next test shows. These tiny positive
        ' values keep the void while adding almost no area.
        h.PC(12) = 0.000001 : h.PC(15) = 0.000001
        h.Np = 1
        h.PCK(0).X = 100 : h.PCK(0).Y = 100 : h.PCK(0).Kei = 10   ' a 10 mm steel of the table

        Dim oldTable = FILE_IO.PCK_Kozai
        ' PCK_Kozai is shared module data. It is replaced by a table whose only entry, at index 1,
        ' is the 10 mm steel, and Finally restores the original for other tests.
        ReDim FILE_IO.PCK_Kozai(1)
        FILE_IO.PCK_Kozai(1).Kei = 10
        FILE_IO.PCK_Kozai(1).Area = Math.PI * 10 ^ 2 / 4
        Try
            h.Cal_HoroShgn(40)   ' n = 200 / 40 = 5
        Finally
            FILE_IO.PCK_Kozai = oldTable
        End Try

        ' Concrete: A = 800000 - 300000 mm2, centroid at mid-height, I = bh3/12 - b'h'3/12.
        Dim I0 As Double = (1000.0 * 800 ^ 3 / 12 - 600.0 * 500 ^ 3 / 12) / 10000
        Assert.Equal(5000.0, h.Aa(0), 3)
        Assert.Equal(40.0, h.yu(0), 4)
        Assert.Equal(40.0, h.yl(0), 4)
        Assert.Equal(I0, h.Ii(0), 0)
        Assert.Equal(I0 / 40, h.wu(0), 1)
        Assert.Equal(I0 / 40, h.wl(0), 1)
        Assert.Equal(30.0, h.ep(0), 4)
        Assert.Equal(I0 / 30, h.wp(0), 1)

        ' With the steel: (n - 1) Ap added at y = 100 mm.
        Dim Ap As Double = 2 * Math.PI * 10 ^ 2 / 4
        Dim A1 As Double = 500000 + 4 * Ap
        Dim yg As Double = (500000 * 400 + 4 * Ap * 100) / A1
        Dim I1 As Double = 36416666666.67 + 500000 * (400 - yg) ^ 2 + 4 * Ap * (yg - 100) ^ 2
        Assert.Equal(A1 / 100, h.Aa(1), 3)
        Assert.Equal(yg / 10, h.yl(1), 4)
        Assert.Equal((800 - yg) / 10, h.yu(1), 4)
        Assert.Equal(I1 / 10000, h.Ii(1), 0)
        Assert.Equal((yg - 100) / 10, h.ep(1), 4)
    End Sub

    <Fact>
    Public Sub Cal_HoroShgn_WithoutAnyVoidValue_IsTheSolidSection()
        Dim h As Horo_Data
        h.Init()
        h.PC(0) = 1000 : h.PC(10) = 800 : h.PC(7) = 600
        h.PC(5) = 300 : h.PC(4) = 100 : h.PC(3) = 200
        h.PC(11) = 150 : h.PC(16) = 150 : h.PC(13) = 200 : h.PC(12) = 50 : h.PC(15) = 50
        h.PC(17) = 0   ' one void value 0: DrawHoro shows it solid, so no void here either
        h.Np = 1
        h.PCK(0).X = 100 : h.PCK(0).Y = 50 : h.PCK(0).Kei = 99   ' a diameter the PC steel table lacks

        h.Cal_HoroShgn(0)

        ' 800 x 300 below, a trapezoid 800 -> 1000 over 100, then 1000 x 200 on top.
        Dim A As Double = 800 * 300 + (800 + 1000) / 2 * 100 + 1000 * 200
        Dim S As Double = 800 * 300 * 150.0 + (800 * 100 * 350.0 + 2 * (100 * 100 / 2) * (300 + 200 / 3.0)) + 1000 * 200 * 500.0
        Assert.Equal(A / 100, h.Aa(0), 3)
        Assert.Equal(S / A / 10, h.yl(0), 4)
        Assert.Equal(h.Aa(0), h.Aa(1), 6)   ' E = 0: the second set is the first
        Assert.Equal(0.0, h.ep(0))   ' a diameter the table lacks counts no area
        Assert.Equal(0.0, h.wp(0))
    End Sub

    <Fact>
    Public Sub Horo_Copy_IsIndependent_AndCarriesTheResults()
        Dim a As Horo_Data
        a.Init()
        a.Name = "A" : a.PC(7) = 800 : a.PC(0) = 1000 : a.PC(10) = 1000 : a.PC(5) = 800
        a.Cal_HoroShgn(35)
        Horo_C.Init()
        ' 1000 x 800 solid gives 800000 mm2, so Aa(0) is 8000 cm2. Copy carries the computed
        ' results along with the inputs, and changing a afterwards leaves Horo_C as it was.
        Horo_C.Copy(a, 0, 0)
        a.PC(7) = 900
        a.Aa(0) = -1

        Assert.Equal("A", Horo_C.Name)
        Assert.Equal(800.0, Horo_C.PC(7))
        Assert.Equal(8000.0, Horo_C.Aa(0), 3)
    End Sub

End Class

''' <summary>
''' The change marking of frmMain: ChkTabData reads the screen's part of Blgdata against
''' Chk_Blg and then brings Chk_Blg level. Called on a form object without controls (these
''' routines touch only the data).
''' </summary>
<Collection("Include global data")>
Public Class IncludeChangeMarkTests

    Private Shared Function Call_Private(ByVal name As String, ParamArray args() As Object) As Object
        ' GetUninitializedObject creates a frmMain without running its constructor, so no controls
        ' or window are made. The called routine must therefore touch only module data. Invoke
        ' returns an Object, which the tests cast with CInt.
        Dim f As Object = System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(frmMain))
        Return GetType(frmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Function

    <Fact>
    Public Sub ChkTabData_Gnk_SeesAChangeMadeAfterTheCopy()
        Blgdata.Init()
        Chk_Blg.Init()
        Blgdata.Gnk.GanmaI(4) = 1.1
        ' Once Copy_Genk has levelled Chk_Blg, ChkTabData_Gnk returns 0, and a later change
        ' returns -1, which is VB's True.
        Copy_Genk(Blgdata, Chk_Blg)
        Assert.Equal(0, CInt(Call_Private("ChkTabData_Gnk")))

        Blgdata.Gnk.GanmaI(4) = 1.2
        Assert.Equal(-1, CInt(Call_Private("ChkTabData_Gnk")))
    End Sub

    <Fact>
    Public Sub ChkTabData_MarksDirtyOnce_ThenChkBlgIsLevel()
        Blgdata.Init()
        Chk_Blg.Init()
        Blgdata.Gnk.GanmaM(1, 1) = 1.3
        FILE_IO.FState.Dirty = 0
        FILE_IO.FState.CAL = 0

        ' Here tab 8 covers Gnk.GanmaM. The first call finds the uncopied change and sets Dirty
        ' and CAL to -1. The second call leaves Dirty at 0, which shows that the first call had
        ' already brought Chk_Blg level.
        Call_Private("ChkTabData", 8)
        Assert.Equal(-1, FILE_IO.FState.Dirty)
        Assert.Equal(-1, FILE_IO.FState.CAL)

        FILE_IO.FState.Dirty = 0
        Call_Private("ChkTabData", 8)
        Assert.Equal(0, FILE_IO.FState.Dirty)
    End Sub

    <Fact>
    Public Sub ChkTabData_Gyk_SeesAMovingLoadChange()
        Blgdata.Init()
        Chk_Blg.Init()
        Blgdata.GPw.Sh_Kju(0, 0).GPNum = 1
        Blgdata.GPw.Sh_Kju(0, 0).TK(0).Ns = 2
        Blgdata.GPw.Sh_Kju(0, 0).TK(0).DDx(1) = 4.0
        ' Both the load table and the pile data are copied before the baseline check returns 0.
        ' After that, a change to one DDx value inside TK is enough for ChkTabData_Gyk to return
        ' -1.
        Copy_GPow(Blgdata.GPw, Chk_Blg.GPw)
        Copy_KuiData()
        Assert.Equal(0, CInt(Call_Private("ChkTabData_Gyk")))

        Blgdata.GPw.Sh_Kju(0, 0).TK(0).DDx(1) = 4.5
        Assert.Equal(-1, CInt(Call_Private("ChkTabData_Gyk")))
    End Sub

End Class
