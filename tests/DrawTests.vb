''' <summary>
''' Geometry helpers of the drawings (funCal_ktn, funCal_vrt, funCal_lsoto, CalTool.CalNode),
''' StrTool.ValToStr and the plan of module Draw_BK (check positions, pile marks, selection).
''' The plan tests change the module-level data, so they share the collection of the other tests
''' that touch Blgdata.
''' </summary>
<Collection("Include global data")>
Public Class DrawTests

    ' ---- funCal_ktn: intersection of two lines, with a status ----

    <Fact>
    Public Sub Ktn_CutLineThroughPileSegment_IsZero()
        Dim x As Double, y As Double
        ' Horizontal cut line at y = -2 (as Draw_Dan passes it) against a pile axis from
        ' (1, 0) down to (3, -4).
        Dim st As Integer = Draw_BK.funCal_ktn(-100, -2, 100, -2, 1, 0, 3, -4, x, y)
        Assert.Equal(0, st)
        Assert.Equal(2.0, x, 9)
        Assert.Equal(-2.0, y, 9)
    End Sub

    <Fact>
    Public Sub Ktn_LevelBelowThePileTip_IsTwo_AndStillGivesTheLinePoint()
        Dim x As Double = 99, y As Double = 99
        ' The level lies below the tip: outside the second segment only. Callers fall back to the
        ' pile head for -1, 2 and 3; y is already the cut level.
        Dim st As Integer = Draw_BK.funCal_ktn(-100, -6, 100, -6, 1, 0, 3, -4, x, y)
        Assert.Equal(2, st)
        Assert.Equal(4.0, x, 9)
        Assert.Equal(-6.0, y, 9)
    End Sub

    <Fact>
    Public Sub Ktn_OutsideFirstOnly_IsOne_OutsideBoth_IsThree()
        Dim x As Double, y As Double
        ' Segment 1 from (0,0) to (1,0); segment 2 vertical at x = 5 through y = -1..1.
        Assert.Equal(1, Draw_BK.funCal_ktn(0, 0, 1, 0, 5, -1, 5, 1, x, y))
        Assert.Equal(5.0, x, 9)
        ' Segment 2 moved up so the crossing (5, 0) is outside both.
        Assert.Equal(3, Draw_BK.funCal_ktn(0, 0, 1, 0, 5, 1, 5, 2, x, y))
        Assert.Equal(5.0, x, 9)
        Assert.Equal(0.0, y, 9)
    End Sub

    <Fact>
    Public Sub Ktn_ParallelOrSameLine_IsMinusOne_AndLeavesTheOutputs()
        Dim x As Double = 7, y As Double = 8
        Assert.Equal(-1, Draw_BK.funCal_ktn(-100, 1, 100, 1, 0, 2, 5, 2, x, y))
        Assert.Equal(-1, Draw_BK.funCal_ktn(0, 0, 1, 1, 2, 2, 3, 3, x, y))
        Assert.Equal(7.0, x)
        Assert.Equal(8.0, y)
    End Sub

    ' ---- funCal_vrt: point at a perpendicular distance from line A→B, at B ----

    <Fact>
    Public Sub Vrt_OffsetIsTakenAtB_PositiveToTheLeft()
        Dim x As Double, y As Double
        ' Pile axis pointing down from (0, 0) to (0, -10): left of the direction is +x.
        Assert.Equal(0, Draw_BK.funCal_vrt(0, 0, 0, -10, 0.4, x, y))
        Assert.Equal(0.4, x, 9)
        Assert.Equal(-10.0, y, 9)
        ' Reversed direction and negative distance give the same side.
        Draw_BK.funCal_vrt(0, -10, 0, 0, -0.4, x, y)
        Assert.Equal(0.4, x, 9)
        Assert.Equal(0.0, y, 9)
    End Sub

    <Fact>
    Public Sub Vrt_InclinedLine_KeepsTheDistance()
        Dim x As Double, y As Double
        Draw_BK.funCal_vrt(1, 1, 4, 5, 2, x, y)   ' A→B has length 5
        Assert.Equal(2.0, Math.Sqrt((x - 4) ^ 2 + (y - 5) ^ 2), 9)
        ' Perpendicular to A→B.
        Assert.Equal(0.0, (x - 4) * 3 + (y - 5) * 4, 9)
    End Sub

    <Fact>
    Public Sub Vrt_SamePoint_IsMinusOne_AndGivesB()
        Dim x As Double = 9, y As Double = 9
        Assert.Equal(-1, Draw_BK.funCal_vrt(2, 3, 2, 3, 1, x, y))
        Assert.Equal(2.0, x)
        Assert.Equal(3.0, y)
    End Sub

    ' ---- funCal_lsoto: is the segment outside the window ----

    <Fact>
    Public Sub Lsoto_InsideOrCrossing_IsZero()
        Assert.Equal(0, Draw_BK.funCal_lsoto(1, 1, 2, 2, 0, 0, 10, 10))
        ' Both ends outside, the segment passes through the window.
        Assert.Equal(0, Draw_BK.funCal_lsoto(-5, 5, 15, 5, 0, 0, 10, 10))
        Assert.Equal(0, Draw_BK.funCal_lsoto(-1, 5, 5, 11, 0, 0, 10, 10))
    End Sub

    <Fact>
    Public Sub Lsoto_Outside_IsOne()
        Assert.Equal(1, Draw_BK.funCal_lsoto(-5, 1, -1, 9, 0, 0, 10, 10))
        Assert.Equal(1, Draw_BK.funCal_lsoto(1, 11, 9, 20, 0, 0, 10, 10))
        ' Ends on different sides, but the segment passes beside the corner.
        Assert.Equal(1, Draw_BK.funCal_lsoto(-2, 9, 2, 13, 0, 0, 10, 10))
    End Sub

    ' ---- CalTool.CalNode: y = a1 x + b1 against y = a2 x + b2 within an x range ----

    <Fact>
    Public Sub CalNode_InRange_SetsTheNode()
        ' Ground y = 0.5 x - 10 against a pile line y = -5.67 x + 20.
        Dim r As Integer = CalTool.CalNode(0.5, -10, -5.67, 20, 0, 10)
        Assert.Equal(1, r)
        Assert.Equal(30 / 6.17, CalTool.NodeX, 9)
        Assert.Equal(0.5 * CalTool.NodeX - 10, CalTool.NodeY, 9)
        ' The range may be given high to low.
        Assert.Equal(1, CalTool.CalNode(0.5, -10, -5.67, 20, 10, 0))
    End Sub

    <Fact>
    Public Sub CalNode_OutOfRangeOrParallel_LeavesTheNode()
        Assert.Equal(1, CalTool.CalNode(1, 0, -1, 2, -100, 100))   ' node (1, 1)
        Assert.Equal(0, CalTool.CalNode(1, 0, -1, 20, 0, 5))       ' node at x = 10
        Assert.Equal(-1, CalTool.CalNode(2, 0, 2, 5, -100, 100))
        Assert.Equal(1.0, CalTool.NodeX, 9)
        Assert.Equal(1.0, CalTool.NodeY, 9)
    End Sub

    ' ---- StrTool.ValToStr ----

    <Fact>
    Public Sub ValToStr_PadsOnTheLeftToTheWidth()
        Assert.Equal("   3", StrTool.ValToStr(3, "#0", 4))
        Assert.Equal("     12.500", StrTool.ValToStr(12.5, "##0.000", 11))
        Assert.Equal("  5.000 m", StrTool.ValToStr(5, "##0.000 m", 9))
        ' A value longer than the width is not cut.
        Assert.Equal("123456.000", StrTool.ValToStr(123456, "0.000", 4))
    End Sub

    ' ---- Set_Knt_Pos and the plan ----

    Private Sub Set_Plan(ByVal L As Double, ByVal W As Double, ByVal Tp As Double(), ByVal Yp As Double())
        Blgdata.Init()
        Blgdata.Kihon.B_Length = L
        Blgdata.Kihon.B_Width = W
        W_Wide = 0
        Blgdata.Kihon.KuiCount(0) = Tp.Length
        Blgdata.Kihon.KuiCount(1) = Yp.Length
        ' Slot 0 is the edge, 1..n the rows and n + 1 the span end, as Set_KuiCount_Data fills them.
        ReDim T_Pos(Tp.Length + 1)
        ReDim Y_Pos(Yp.Length + 1)
        For i As Integer = 0 To Tp.Length - 1 : T_Pos(i + 1) = Tp(i) : Next
        For i As Integer = 0 To Yp.Length - 1 : Y_Pos(i + 1) = Yp(i) : Next
        T_Pos(Tp.Length + 1) = L
        Y_Pos(Yp.Length + 1) = W
        Pile = Nothing
    End Sub

    <Fact>
    Public Sub SetKntPos_ListsEveryPileRow_OneBased()
        Set_Plan(20, 10, {0.5, 6.5, 6.5, 19.5}, {0.5, 5.0, 9.5})
        Draw_BK.Set_Knt_Pos(1)

        ' Draw_Moshiki reads zkHoHP(row + 1).Num as the Pile() index and zkHoTP likewise.
        Assert.Equal(4, Include_Pile.zkHoHP.GetUpperBound(0))
        Assert.Equal(3, Include_Pile.zkHoTP.GetUpperBound(0))
        For i As Integer = 1 To 4
            Assert.Equal(i, Include_Pile.zkHoHP(i).Num)
            Assert.Equal(i, Include_Pile.HoHP(i).Num)
        Next
        For j As Integer = 1 To 3
            Assert.Equal(j, Include_Pile.zkHoTP(j).Num)
        Next
        ' Row 3 stands where row 2 stands.
        Assert.Equal(0, Include_Pile.HoHP(2).Jufuku)
        Assert.Equal(1, Include_Pile.HoHP(3).Jufuku)
        Assert.Equal(0, Include_Pile.HoTP(3).Jufuku)
        ' The side windows may now read the positions.
        Assert.True(sw_KntPos)
    End Sub

    <Fact>
    Public Sub SetKntPos_WithoutPilesInOneDirection_ClearsTheSwitch()
        Set_Plan(20, 10, {0.5, 19.5}, {})
        sw_KntPos = True
        Draw_BK.Set_Knt_Pos(0)
        Assert.False(sw_KntPos)
        Assert.Equal(0, Include_Pile.zkHoTP.GetUpperBound(0))
    End Sub

    <Fact>
    Public Sub SetKntPos_ItemText_HoldsRowAndPosition()
        Set_Plan(20, 10, {0.5, 19.5}, {0.5, 5.0, 9.5})
        Dim s As String = Draw_BK.Knt_Pos_Moji(1, 3)
        Assert.StartsWith("法線直角方向 杭", s)
        Assert.Equal("3", Trim(Mid(s, 9, 4)))
        Assert.Contains("9.500m", s)
        Assert.Contains("19.500m", Draw_BK.Knt_Pos_Moji(0, 2))
    End Sub

    <Fact>
    Public Sub KuiCount_IsBoundedByThePositions()
        Set_Plan(20, 10, {0.5, 19.5}, {0.5, 9.5})
        Blgdata.Kihon.KuiCount(0) = 7   ' more rows than positions
        Assert.Equal(3, Draw_BK.Kui_Count(0))
        T_Pos = Nothing
        Assert.Equal(0, Draw_BK.Kui_Count(0))
        Assert.Equal(0.0, Draw_BK.Get_Pos(0, 1))
    End Sub

    <Fact>
    Public Sub SelKuiPos_Rules()
        ' 0: the 法線平行方向 row, 1: the 法線直角方向 row, 2: all piles, 3: one pile.
        Assert.True(Draw_BK.Kui_Selected(0, 2, 9, 2, 1))
        Assert.False(Draw_BK.Kui_Selected(0, 2, 9, 3, 1))
        Assert.True(Draw_BK.Kui_Selected(1, 9, 3, 1, 3))
        Assert.False(Draw_BK.Kui_Selected(1, 9, 3, 1, 2))
        Assert.True(Draw_BK.Kui_Selected(2, 0, 0, 5, 7))
        Assert.True(Draw_BK.Kui_Selected(3, 2, 3, 2, 3))
        Assert.False(Draw_BK.Kui_Selected(3, 2, 3, 2, 2))
        Assert.False(Draw_BK.Kui_Selected(9, 2, 3, 2, 3))
    End Sub

    <Fact>
    Public Sub DrawBlock_PutsThePilesWhereTheDataSays()
        Set_Plan(30, 10, {1.0, 15.0, 29.0}, {1.0, 9.0})
        Using pic As New PictureBox()
            pic.Size = New Size(360, 387)
            pic.Image = New Bitmap(360, 387)
            Using g As Graphics = Graphics.FromImage(pic.Image)
                Draw_BK.DrawBlock_Knt_Pos(g, pic, Nothing, Nothing, False, False, 1, 0, 33, 7)
            End Using
            Dim bmp As Bitmap = CType(pic.Image, Bitmap)
            ' Scale as the routine computes it: margins 33 px left/right, 41 px on top and 57 px
            ' below, the plan centred; y = 0 (sea side) at the bottom.
            Dim scl As Double = Math.Min((360 - 66) / 30.0, (387 - 41 - 57) / 10.0)
            Dim x0 As Double = (360 - 30 * scl) / 2
            Dim y0 As Double = 41 + ((387 - 41 - 57) + 10 * scl) / 2
            For Each xp As Double In {1.0, 15.0, 29.0}
                For Each yp As Double In {1.0, 9.0}
                    Dim c As Color = bmp.GetPixel(CInt(x0 + xp * scl), CInt(y0 - yp * scl))
                    Assert.Equal(Color.DeepSkyBlue.ToArgb(), c.ToArgb())
                Next
            Next
            ' Between two piles there is no pile mark.
            Dim cm As Color = bmp.GetPixel(CInt(x0 + 8 * scl), CInt(y0 - 5 * scl))
            Assert.NotEqual(Color.DeepSkyBlue.ToArgb(), cm.ToArgb())
        End Using
    End Sub

End Class
