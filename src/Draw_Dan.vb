''' <summary>
''' Builds a 2-D section drawing from Blgdata and Include_Pile for one section, chosen by direction
''' Hoko and position Index, then fits it to a PictureBox and paints it. Draw_Moshiki resets Kzh and
''' Kln, and MK_Pir_xy fills them together with the fill groups Pcw/Kcw and the pile end indexes
''' kzh_np. MK_PIR_MIN_MAX and Mk_Pir_Scl then set the world window x_min..y_max and the pixel scale
''' z_scl. Mk_Pir_Disp paints from that shared state and calls Draw_Doso_Line, so a build must come
''' before any paint. Big_Disp, Small_Disp and Move_Disp only change the window, which the next
''' paint and GzToKz/KzToGz use.
''' </summary>
Module Draw_Dan
    ''' <summary>
    ''' Every degree-to-radian conversion below is angle * PI / 180; for example, 10 degrees becomes
    ''' about 0.1745.
    ''' </summary>
    Public Const PI As Double = 3.14159265358979
    ''' <summary>
    ''' Upper index passed to Kzh.Initialize and Kln.Initialize, so both tables have slots 0 to
    ''' 1024. The outline, plus 12 to 15 point slots per pile, plus 7 more for each length-list
    ''' entry or bhky block, has to fit in that range.
    ''' </summary>
    Public Const PLMAX As Integer = 1024

    ''' <summary>
    ''' Point table. np counts the used slots, X and Y are world coordinates, and SW(k, g) = g marks
    ''' point k as a vertex of fill group g. Mk_Pir_Disp gathers each group's vertices in ascending
    ''' point index, so the order in which MK_Pir_xy assigns indexes becomes the polygon's vertex
    ''' order.
    ''' </summary>
    Structure Pir_zahyo
        Dim np As Integer
        Dim X() As Double
        Dim Y() As Double
        Dim SW(,) As Integer
        ''' <summary>
        ''' ReDim zeroes every slot, so no group mark survives from an earlier build. SW is always
        ''' 1025 by 101 whatever PMAX is, which caps point indexes at 1024 and group numbers at 100.
        ''' </summary>
        Public Sub Initialize(ByVal PMAX As Integer)
            ReDim X(PMAX)
            ReDim Y(PMAX)
            ReDim SW(1024, 100)
        End Sub
    End Structure
    ''' <summary>
    ''' Segment table: segment s joins Kzh points ps(s) and pe(s), and nl counts the used slots.
    ''' Mk_Pir_Disp draws tp 0 solid white, tp 2 with a dotted pen and tp 3 with a dash-dot pen. SW
    ''' values 1 and 2 mark segments that the display switch can hide, and 3, 4 and 5 mark segments
    ''' that get a level label.
    ''' </summary>
    Structure Pir_line
        Dim nl As Integer
        Dim tp() As Integer
        Dim SW() As Integer
        Dim ps() As Integer
        Dim pe() As Integer
        ''' <summary>
        ''' All four arrays share one size, and ReDim resets every style and category to 0, the
        ''' solid, always-shown case.
        ''' </summary>
        Public Sub Initialize(ByVal PMAX As Integer)
            ReDim tp(PMAX)
            ReDim SW(PMAX)
            ReDim ps(PMAX)
            ReDim pe(PMAX)
        End Sub
    End Structure
    ''' <summary>
    ''' Per-pile layer record filled by Draw_Doso_Line. Slots 1..np hold each boundary's level hk,
    ''' the layer properties, and the x where that level meets the pile axis. SW(j) records which
    ''' boundary of the neighbouring pile was linked to boundary j, and slot np + 2 acts as a
    ''' catch-all below the pile tip.
    ''' </summary>
    Structure Dos_Data
        Dim np As Integer
        Dim hk() As Double
        Dim X() As Double
        Dim n() As Double
        Dim C0() As Double
        Dim kz() As Double
        Dim KH() As Double
        Dim E0() As Double
        Dim kj() As Double
        Dim KC() As Integer
        Dim SW() As Integer
        ''' <summary>
        ''' Every array gets slots 0 to 30. Draw_Doso_Line reads up to index 30 and writes slot np +
        ''' 2, so np has to stay at 28 or less.
        ''' </summary>
        Public Sub Initialize()
            ReDim hk(30)
            ReDim X(30)
            ReDim n(30)
            ReDim C0(30)
            ReDim kz(30)
            ReDim KH(30)
            ReDim E0(30)
            ReDim kj(30)
            ReDim KC(30)
            ReDim SW(30)
        End Sub
    End Structure
    ''' <summary>
    ''' Optional length list for one pile: nT triples of axis length Lt, half diameter DK and kind
    ''' kt, with sw switching the whole list on.
    ''' </summary>
    Structure TgtLen_Data
        Dim sw As Integer
        Dim nT As Integer
        Dim Lt() As Double
        Dim DK() As Double
        Dim kt() As Integer
        ''' <summary>
        ''' For n of 0 or less, nT is still stored but the arrays stay unallocated, so callers check
        ''' nT before indexing; n = 3 allocates slots 0 to 2.
        ''' </summary>
        Public Sub Init(n As Integer)
            nT = n
            If n > 0 Then
                ReDim DK(n - 1)
                ReDim Lt(n - 1)
                ReDim kt(n - 1)
            End If
        End Sub
    End Structure
    ''' <summary>
    ''' Written only by MK_Pir_xy, after Draw_Moshiki has reset it. The bounds, paint and layer
    ''' routines read it through the indexes stored in Kln and kzh_np.
    ''' </summary>
    Public Kzh As Pir_zahyo
    ''' <summary>
    ''' Built alongside Kzh; every ps and pe value has to name a Kzh slot filled in the same build.
    ''' </summary>
    Public Kln As Pir_line
    ''' <summary>
    ''' Next free fill group number. MK_Pir_xy starts it at 1, so group 0 is never a real group, and
    ''' raises it after each group; Mk_Pir_Disp walks groups 1 to PW_np - 1.
    ''' </summary>
    Public PW_np As Integer
    ''' <summary>
    ''' Fill kind per group, read by Mk_Pir_Disp: 0 and 1 for outline groups, kuisw, Nkui or kt plus
    ''' 2 for pile groups, and bhky plus 10 for the bhky block. Kinds other than 0 to 4, 11 and 12
    ''' are not filled.
    ''' </summary>
    Public Pcw() As Integer
    ''' <summary>
    ''' Holds the pile number (i + 1) for pile groups. When a group has only two points, Mk_Pir_Disp
    ''' matches this value to borrow vertices from the first earlier group of the same pile.
    ''' </summary>
    Public Kcw() As Integer
    ''' <summary>
    ''' Indexed 1..Nk and reallocated on each call of Draw_Doso_Line.
    ''' </summary>
    Public Dsl() As Dos_Data
    ''' <summary>
    ''' In directions other than Hoko 0 it first holds Y_Pos(Index + 1). Just before the pile loop
    ''' in MK_Pir_xy it is scaled in place by Epron / 100, and from then on it is the vertical
    ''' offset added to every pile head in those directions.
    ''' </summary>
    Public dmyLen As Double
    ''' <summary>
    ''' For pile i (1..nn), the Kzh index of the pile's far end. The layer routines intersect
    ''' horizontal levels with the pair kzh_np(i) - 1 and kzh_np(i); without a length list that pair
    ''' is the head point and the tip point.
    ''' </summary>
    Public kzh_np() As Integer
    ''' <summary>
    ''' World window shown in the picture. MK_PIR_MIN_MAX sets it with a margin, Mk_Pir_Scl widens
    ''' one axis to the picture's aspect, and the zoom and pan routines replace it.
    ''' </summary>
    Public x_min As Double
    Public x_max As Double
    Public y_min As Double
    Public y_max As Double
    ''' <summary>
    ''' Pixels per world unit. Pixel x is Int((x - x_min) * z_scl) and pixel y is Int((y_max - y) *
    ''' z_scl), so world y grows upward while pixel y grows downward.
    ''' </summary>
    Public z_scl As Double
    ''' <summary>
    ''' Copied from the picture's client rectangle. Left and Top are always 0 there, so zx_max and
    ''' zy_max are also the pixel spans that Mk_Pir_Scl fits to.
    ''' </summary>
    Public zx_min As Integer
    Public zx_max As Integer
    Public zy_min As Integer
    Public zy_max As Integer
    Public CmbNum6 As Integer
    ''' <summary>
    ''' Pile line number read from zkHoHP or zkHoTP in MK_Pir_xy. Both the geometry and the paint
    ''' routines index pile data with it, so a paint only matches the build that set it.
    ''' </summary>
    Public KePos As Integer
    Public sw_Pile_KRow As Integer
    ''' <summary>
    ''' The picture, direction, row and pile data Draw_Moshiki last built the shared outline and
    ''' scale for. A view whose section differs rebuilds them before it paints (Msk_Build).
    ''' </summary>
    Private Msk_Pic As PictureBox, Msk_Hoko As Integer, Msk_Idx As Integer, Msk_Pile As PileData()

    ''' <summary>Runs Draw_Moshiki for this picture's section unless the shared data was built last for it.</summary>
    Public Sub Msk_Build(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal Hoko As Integer, ByVal Index As Integer)
        ' IsNot compares references. Passing another PictureBox, or assigning a new Pile array,
        ' forces a rebuild, but edits made inside the same Pile array do not. Draw_Moshiki can
        ' return before it records the cache key, and then the next call tries again.
        If Msk_Pic IsNot Pic_gm OrElse Msk_Hoko <> Hoko OrElse Msk_Idx <> Index OrElse Msk_Pile IsNot Pile Then Draw_Moshiki(Pic_bm, Pic_gm, Hoko, Index)
    End Sub


    ''' <summary>
    ''' Resets the point and segment tables, records the cache key, then builds the section and fits
    ''' the window. MK_PIR_MIN_MAX and Mk_Pir_Scl run only when MK_Pir_xy returns 0, so when the
    ''' pile list is missing the previous window and scale are kept.
    ''' </summary>
    Public Sub Draw_Moshiki(ByVal Pic_bm As Graphics, _
                            ByVal Pic_gm As PictureBox, ByVal Hoko As Integer, ByVal Index As Integer)
        ' A zero length or width, or the flag being off, returns before anything is reset, so the
        ' previous drawing data stays as it was.
        If Blgdata.Kihon.B_Length = 0 OrElse Blgdata.Kihon.B_Width = 0 Then Exit Sub
        If File_Moshiki_Flg = False Then Exit Sub
        '線分関係配列初期化
        Kzh.Initialize(PLMAX)
        ' Initialize reallocates the arrays but leaves the counts np and nl, which MK_Pir_xy
        ' resets itself.
        Kln.Initialize(PLMAX)
        ' zx_max takes Width, not Right; since Left is 0, the two are equal.
        zx_min = Pic_gm.ClientRectangle.Left
        zx_max = Pic_gm.ClientRectangle.Width
        zy_min = Pic_gm.ClientRectangle.Top
        zy_max = Pic_gm.ClientRectangle.Height
        ' The cache key is stored before MK_Pir_xy runs, so a section whose pile list is missing
        ' still counts as built, and Msk_Build does not retry it.
        Msk_Pic = Pic_gm : Msk_Hoko = Hoko : Msk_Idx = Index : Msk_Pile = Pile
        '縮尺作成
        If MK_Pir_xy(Hoko, Index) = 0 Then
            ' Argument 0 keeps category-1 segments inside the bounds; only category 3 is left out.
            MK_PIR_MIN_MAX(0)
            ' Fits the scale to the bounds computed on the line above, so the order of these two
            ' calls matters.
            Mk_Pir_Scl()
        End If
    End Sub
    ''' <summary>
    ''' Fills Kzh, Kln, Pcw, Kcw and kzh_np for one section and returns 0, or returns 1 when the
    ''' needed pile list is Nothing. First the body outline is laid down as closed point loops, in
    ''' one of three shapes chosen by S_Syurui and UkehariPos. An optional side extension is then
    ''' attached at point Ysw, and finally each pile appends its own points, segments and fill
    ''' groups. All indexes are fixed offsets from Kzh.np and kk, so each step depends on the counts
    ''' left by the step before.
    ''' </summary>
    Public Function MK_Pir_xy(ByVal Hoko As Integer, ByVal Index As Integer) As Integer
        Dim nn As Integer
        Dim dx As Double
        Dim i As Integer, k As Integer, zz As Integer, kk As Integer, m As Integer
        Dim b As Integer
        Dim z(1) As Integer
        Dim Radys As Double
        Dim HeadH(2), tmpX, tmpY, rat As Double
        Dim Ysw As Integer
        Dim ix() As Integer
        Dim iy() As Integer
        Dim ZTyp As Integer

        Dim pyou() As Double

        Dim Ritiy() As Integer
        Dim kuisw() As Integer
        Dim Nkui() As Integer
        Dim B1 As Double, B2 As Double, h1 As Double, h2 As Double
        Dim knum() As Double
        Dim beco(2) As Double
        Dim becoa() As Double
        Dim Tdata() As TgtLen_Data
        Dim bhky() As Integer
        Dim bhb() As Double, bhp() As Double, We(2) As Double
        Dim Hkb(2) As Double, Hkp(2) As Double
        dx = 0
        k = 0
        HeadH(0) = 0
        HeadH(1) = 0
        HeadH(2) = 0
        ' Group numbering starts at 1, so slot 0 of Pcw and Kcw never belongs to a real group.
        PW_np = 1
        Dim ksw As Integer
        ' ix and iy map a pile index to the pile whose data is read. They start as the identity,
        ' for example ix(3) = 3. When sw_cpy_Kui is 0, every entry points at Nm_cpy_Kui + 1, so
        ' with Nm_cpy_Kui(0) = 2 every pile reads pile 3.
        ReDim ix(Blgdata.Kihon.KuiCount(0))
        ReDim iy(Blgdata.Kihon.KuiCount(0))
        For ksw = 0 To ix.Length - 1
            ix(ksw) = ksw : iy(ksw) = ksw
        Next
        If Blgdata.sw_cpy_Kui(0) = 0 Then
            For ksw = 0 To ix.Length - 1
                ix(ksw) = Blgdata.Nm_cpy_Kui(0) + 1
            Next
        End If
        If Blgdata.sw_cpy_Kui(1) = 0 Then
            For ksw = 0 To ix.Length - 1
                iy(ksw) = Blgdata.Nm_cpy_Kui(1) + 1
            Next
        End If
        ' ksw now holds the section position; the pile line lists are 1-based, hence ksw + 1.
        ksw = Index
        ' Hoko 0 uses the KuiCount(1) piles across B_Width; other directions use the KuiCount(0)
        ' piles along B_Length. HeadH(0) is the rise over the whole width at Epron percent: width
        ' 10 at Epron 2 gives 0.2.
        If Hoko = 0 Then
            If Include_Pile.zkHoHP Is Nothing Then
                MK_Pir_xy = 1
                Exit Function
            Else
                KePos = Include_Pile.zkHoHP(ksw + 1).Num
            End If
            nn = Blgdata.Kihon.KuiCount(1)
            ZTyp = Blgdata.Num(1)
            rat = Blgdata.Kihon.B_Width
            If Blgdata.Kihon.S_Syurui = 1 Then HeadH(0) = (rat * Blgdata.Jobuko.RC.Epron / 100)
            HeadH(1) = Blgdata.Kihon.W_Width * Blgdata.Kihon.WEpron / 100
            ' Per-pile work arrays are indexed 1..nn; slot 0 is not used.
            ReDim pyou(nn), beco(nn), bhb(nn), bhp(nn), becoa(nn), knum(nn), Ritiy(nn), kuisw(nn), Nkui(nn), Hkb(nn), Hkp(nn), We(nn), bhky(nn), Tdata(nn)
        Else
            If Include_Pile.zkHoTP Is Nothing Then
                MK_Pir_xy = 1
                Exit Function
            Else
                KePos = Include_Pile.zkHoTP(ksw + 1).Num
            End If
            nn = Blgdata.Kihon.KuiCount(0)
            ZTyp = Blgdata.Num(0)
            rat = Blgdata.Kihon.B_Length
            ' HeadH(2) is the rise at the section position itself at Epron percent: Y_Pos 4 at
            ' Epron 2 raises both left corners of the four-point body by 0.08.
            dmyLen = Y_Pos(ksw + 1)
            HeadH(2) = dmyLen * Blgdata.Jobuko.RC.Epron / 100
            ReDim pyou(nn), beco(nn), bhb(nn), bhp(nn), becoa(nn), knum(nn), Ritiy(nn), kuisw(nn), Nkui(nn), Hkb(nn), Hkp(nn), We(nn), bhky(nn), Tdata(nn)
        End If
        ' One far-end index per pile, rebuilt on every call.
        ReDim kzh_np(nn)

        Kzh.np = 0
        Kln.nl = 0
        k = 0
        ' S_Syurui 0 with UkehariPos equal to Hoko draws one continuous outline across the whole
        ' span. Other S_Syurui 0 cases draw a row of separate eight-point blocks with filled gaps
        ' between them.
        If Blgdata.Kihon.S_Syurui = 0 Then '基礎形式  直接基礎
            If Blgdata.Kihon.UkehariPos = Hoko Then
                If Blgdata.Jobuko.PC.sw_Uke = 0 Then '受け梁考慮しない単純型
                    ' The loop starts at (0, Jobu_Up - a(6) - HosoAtsu) and runs to x = rat. Ysw
                    ' keeps the index of the point at x = rat so the side extension can hang from
                    ' it. Every point joins group PW_np, which is 1 at this stage.
                    Kzh.X(k) = 0 : Kzh.Y(k) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.Ukehari.a(6) - Blgdata.Jobuko.PC.HosoAtsu : Kzh.SW(k, PW_np) = PW_np
                    k = k + 1
                    Kzh.X(k) = rat : Kzh.Y(k) = Kzh.Y(k - 1) : Kzh.SW(k, PW_np) = PW_np : Ysw = k : k = k + 1
                    Kzh.X(k) = Kzh.X(k - 1) : Kzh.Y(k) = Kzh.Y(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(5) : Kzh.SW(k, PW_np) = PW_np : k = k + 1 '天端段
                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(1) : Kzh.Y(k) = Kzh.Y(k - 1) : Kzh.SW(k, PW_np) = PW_np : k = k + 1 '天端段
                    ' Each pass adds four points stepping leftward, and the fixed tail adds four
                    ' more. With ZTyp 3 the outline has 4 + 4 + 4 = 12 points, and in general 4 *
                    ' ZTyp for ZTyp of 2 or more.
                    For m = 0 To ZTyp - 3
                        Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(2) : Kzh.Y(k) = Kzh.Y(k - 1) + Blgdata.Jobuko.PC.Ukehari.a(0) : Kzh.SW(k, PW_np) = PW_np : k = k + 1 '上側
                        Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(3) : Kzh.Y(k) = Kzh.Y(k - 1) : Kzh.SW(k, PW_np) = PW_np : k = k + 1
                        Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(2) : Kzh.Y(k) = Kzh.Y(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(0) : Kzh.SW(k, PW_np) = PW_np : k = k + 1 '下側
                        Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(4) : Kzh.Y(k) = Kzh.Y(k - 1) : Kzh.SW(k, PW_np) = PW_np : k = k + 1
                    Next
                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(2) : Kzh.Y(k) = Kzh.Y(k - 1) + Blgdata.Jobuko.PC.Ukehari.a(0) : Kzh.SW(k, PW_np) = PW_np : k = k + 1 '上側
                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(3) : Kzh.Y(k) = Kzh.Y(k - 1) : Kzh.SW(k, PW_np) = PW_np : k = k + 1
                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(2) : Kzh.Y(k) = Kzh.Y(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(0) : Kzh.SW(k, PW_np) = PW_np : k = k + 1 '下側
                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(1) : Kzh.Y(k) = Kzh.Y(k - 1) : Kzh.SW(k, PW_np) = PW_np : k = k + 1 '天端段
                Else
                    ' This variant takes its inner points from the Hr list: x = L(m), and a drop
                    ' of H(m) below point 0. It then closes at x = rat.
                    Kzh.X(k) = 0 : Kzh.Y(k) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.Ukehari.a(6) - Blgdata.Jobuko.PC.HosoAtsu : Kzh.SW(k, PW_np) = PW_np
                    k = k + 1
                    For m = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                        Kzh.X(k) = Blgdata.Jobuko.PC.Hr.L(m) : Kzh.Y(k) = Kzh.Y(0) - Blgdata.Jobuko.PC.Hr.H(m) : Kzh.SW(k, PW_np) = PW_np : k = k + 1
                    Next
                    Kzh.X(k) = rat : Kzh.Y(k) = Kzh.Y(k - 1) : Kzh.SW(k, PW_np) = PW_np : Ysw = k : k = k + 1
                    Kzh.X(k) = rat : Kzh.Y(k) = Kzh.Y(0) : Kzh.SW(k, PW_np) = PW_np : k = k + 1
                End If

                ' Segment k joins point k to k + 1, and the last segment wraps back to point 0, so
                ' the outline is one closed loop of Kzh.np segments.
                Kzh.np = k
                For k = 0 To Kzh.np - 1
                    Kln.ps(k) = k
                    If k = Kzh.np - 1 Then
                        Kln.pe(k) = 0
                    Else
                        Kln.pe(k) = k + 1
                    End If
                    Kln.tp(k) = 0 : Kln.SW(k) = 0
                Next
                Kln.nl = Kzh.np
                ' Grows Pcw and Kcw so that the group just finished has a slot.
                ReDim Preserve Pcw(PW_np), Kcw(PW_np) : PW_np = PW_np + 1
                ' Adds a top edge at Jobu_Up from x 0 to x rat. Starting at slot Kzh.np, three
                ' segments run from point 0 up to the new left point, across, and down. They end
                ' at point 1 when sw_Uke is 0, otherwise at the last outline point; both sit at
                ' (rat, Y(0)).
                k = Kzh.np : Kzh.X(k) = 0 : Kzh.Y(k) = Blgdata.Kihon.Jobu_Up : k = k + 1
                Kzh.X(k) = rat : Kzh.Y(k) = Kzh.Y(k - 1)
                Kln.ps(k - 1) = 0 : Kln.pe(k - 1) = k - 1
                Kln.ps(k) = k - 1 : Kln.pe(k) = k
                Kln.ps(k + 1) = k
                If Blgdata.Jobuko.PC.sw_Uke = 0 Then
                    Kln.pe(k + 1) = 1
                Else
                    Kln.pe(k + 1) = Kzh.np - 1
                End If
                For m = k - 1 To k + 1 : Kln.tp(m) = 0 : Kln.SW(m) = 0 : Next
                k = k + 1
                ' Two more points at Jobu_Up - HosoAtsu join point 0 and the (rat, Y(0)) point in
                ' group 2. Gathered in index order, the vertices are (0, Y0), (rat, Y0), (rat, top
                ' - HosoAtsu), (0, top - HosoAtsu), a rectangle filled with kind 1.
                Kzh.X(k + 1) = 0 : Kzh.Y(k + 1) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu
                Kzh.X(k) = rat : Kzh.Y(k) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu : Kzh.SW(0, PW_np) = PW_np
                Kzh.SW(k + 0, PW_np) = PW_np : Kzh.SW(k + 1, PW_np) = PW_np
                If Blgdata.Jobuko.PC.sw_Uke = 0 Then
                    Kzh.SW(1, PW_np) = PW_np '主筋芯までの線分補正
                Else
                    Kzh.SW(Kzh.np - 1, PW_np) = PW_np
                End If
                Kzh.np = k + 2

                ' The slot after the three top segments joins the two new points, which leaves
                ' Kln.nl equal to Kzh.np.
                Kln.ps(k + 1) = k : Kln.pe(k + 1) = k + 1 '相対コードを得る為に補正
                Kln.tp(k + 1) = 0 : Kln.SW(k + 1) = 0

                Kln.nl = Kzh.np
                ReDim Preserve Pcw(PW_np), Kcw(PW_np) : Pcw(PW_np) = 1 : PW_np = PW_np + 1
            Else
                ' One block per m from 0 to HNum, each with eight points and its own group,
                ' centred on dx. The points run from the top-left corner down, around and up to
                ' the top-right corner. Point 7 + 8m is block m's top-right corner and point 8(m +
                ' 1) is the next block's top-left.
                For m = 0 To Blgdata.HNum
                    z(0) = k
                    Kzh.X(k) = dx - Blgdata.Jobuko.PC.Ukehari.Dn(m + 1).b / 2 : Kzh.Y(k) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu : Kzh.SW(k, PW_np) = PW_np
                    k = k + 1
                    Kzh.X(k) = Kzh.X(k - 1) : Kzh.Y(k) = Kzh.Y(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(6) : Kzh.SW(k, PW_np) = PW_np
                    k = k + 1
                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.Dn(m + 1).a : Kzh.Y(k) = Kzh.Y(k - 1) : Kzh.SW(k, PW_np) = PW_np
                    k = k + 1
                    Kzh.X(k) = Kzh.X(k - 1) : Kzh.Y(k) = Kzh.Y(k - 1) - Blgdata.Jobuko.PC.Ukehari.a(5) : Kzh.SW(k, PW_np) = PW_np
                    k = k + 1
                    Kzh.X(k) = Kzh.X(k - 1) + Blgdata.Jobuko.PC.Ukehari.Dn(m + 1).b + 2 * Blgdata.Jobuko.PC.Ukehari.Dn(m + 1).a : Kzh.Y(k) = Kzh.Y(k - 1) : Kzh.SW(k, PW_np) = PW_np
                    k = k + 1
                    Kzh.X(k) = Kzh.X(k - 1) : Kzh.Y(k) = Kzh.Y(k - 1) + Blgdata.Jobuko.PC.Ukehari.a(5) : Kzh.SW(k, PW_np) = PW_np
                    k = k + 1
                    Kzh.X(k) = Kzh.X(k - 1) - Blgdata.Jobuko.PC.Ukehari.Dn(m + 1).a : Kzh.Y(k) = Kzh.Y(k - 1) : Kzh.SW(k, PW_np) = PW_np
                    k = k + 1
                    Kzh.X(k) = Kzh.X(k - 1) : Kzh.Y(k) = Kzh.Y(k - 1) + Blgdata.Jobuko.PC.Ukehari.a(6) : Kzh.SW(k, PW_np) = PW_np
                    k = k + 1
                    z(1) = k
                    For zz = z(0) To z(1) - 1
                        Kln.ps(zz) = zz
                        If zz = z(1) - 1 Then
                            Kln.pe(zz) = z(0)
                        Else
                            Kln.pe(zz) = zz + 1
                        End If
                        Kln.tp(zz) = 0 : Kln.SW(zz) = 0
                    Next
                    ' dx moves by SL between blocks. After the last block, Ysw is that block's
                    ' top-right point, where the side extension attaches.
                    If m < Blgdata.HNum Then
                        dx = dx + Blgdata.Horo(m + 1).SL
                    Else
                        Ysw = k - 1
                    End If

                    ReDim Preserve Pcw(PW_np), Kcw(PW_np) : PW_np = PW_np + 1
                Next
                ' Two points at Jobu_Up, above the first block's left corner and the last block's
                ' right corner, close the top with three segments: up, across and down.
                Kzh.np = k : Kln.nl = Kzh.np
                Kzh.X(k) = Kzh.X(0) : Kzh.Y(k) = Blgdata.Kihon.Jobu_Up
                Kzh.X(k + 1) = Kzh.X(z(1) - 1) : Kzh.Y(k + 1) = Blgdata.Kihon.Jobu_Up
                Kzh.np = k + 2
                Kln.ps(k) = 0 : Kln.pe(k) = k : Kln.tp(k) = 0 : Kln.SW(k) = 0
                Kln.ps(k + 1) = k : Kln.pe(k + 1) = k + 1 : Kln.tp(k + 1) = 0 : Kln.SW(k + 1) = 0
                Kln.ps(k + 2) = k + 1 : Kln.pe(k + 2) = z(1) - 1 : Kln.tp(k + 2) = 0 : Kln.SW(k + 2) = 0
                ' b marks where the gap points begin, so gap k owns points b + 8k through b + 7 +
                ' 8k.
                Kln.nl = k + 3 : b = Kzh.np
                ' Each gap between block m and block m + 1 becomes an eight-point filled group.
                ' rat is reused here as a 0/1 flag: when Q(0) is 0, the gap bottom drops by
                ' PC(7)/1000 only, and the WM_Hba rise and fall are zero, giving a flat bottom.
                For m = 0 To Blgdata.HNum - 1
                    If Blgdata.Horo(m + 1).Q(0) <> 0 Then
                        rat = 1
                    Else
                        rat = 0
                    End If
                    Kzh.X(Kzh.np) = Kzh.X(7 + 8 * m) : Kzh.Y(Kzh.np) = Kzh.Y(7 + 8 * m) - Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(7) / 1000 - Blgdata.Jobuko.PC.WM_Hba * rat
                    Kzh.SW(Kzh.np, PW_np) = PW_np
                    Kzh.np = Kzh.np + 1
                    Kzh.X(Kzh.np) = Kzh.X(Kzh.np - 1) + Blgdata.Horo(m + 1).Q(0) : Kzh.Y(Kzh.np) = Kzh.Y(Kzh.np - 1)
                    Kzh.SW(Kzh.np, PW_np) = PW_np
                    Kzh.np = Kzh.np + 1
                    Kzh.X(Kzh.np) = Kzh.X(Kzh.np - 1) + Blgdata.Horo(m + 1).Q(1) : Kzh.Y(Kzh.np) = Kzh.Y(Kzh.np - 1) + Blgdata.Jobuko.PC.WM_Hba * rat
                    Kzh.SW(Kzh.np, PW_np) = PW_np
                    Kzh.np = Kzh.np + 1
                    Kzh.X(Kzh.np) = Kzh.X(0 + 8 * (m + 1)) - Blgdata.Horo(m + 1).Q(0) - Blgdata.Horo(m + 1).Q(1) : Kzh.Y(Kzh.np) = Kzh.Y(Kzh.np - 1)
                    Kzh.SW(Kzh.np, PW_np) = PW_np
                    Kzh.np = Kzh.np + 1
                    Kzh.X(Kzh.np) = Kzh.X(Kzh.np - 1) + Blgdata.Horo(m + 1).Q(1) : Kzh.Y(Kzh.np) = Kzh.Y(Kzh.np - 1) - Blgdata.Jobuko.PC.WM_Hba * rat
                    Kzh.SW(Kzh.np, PW_np) = PW_np
                    Kzh.np = Kzh.np + 1
                    Kzh.X(Kzh.np) = Kzh.X(Kzh.np - 1) + Blgdata.Horo(m + 1).Q(0) : Kzh.Y(Kzh.np) = Kzh.Y(Kzh.np - 1)
                    Kzh.SW(Kzh.np, PW_np) = PW_np
                    Kzh.np = Kzh.np + 1
                    Kzh.X(Kzh.np) = Kzh.X(8 * (m + 1)) : Kzh.Y(Kzh.np) = Kzh.Y(8 * (m + 1))
                    Kzh.SW(Kzh.np, PW_np) = PW_np
                    Kzh.np = Kzh.np + 1

                    ' The last two vertices are the next block's top-left corner and this block's
                    ' top-right corner, so the gap polygon closes along the top.
                    Kzh.X(Kzh.np) = Kzh.X(7 + 8 * m) : Kzh.Y(Kzh.np) = Kzh.Y(7 + 8 * m)
                    Kzh.SW(Kzh.np, PW_np) = PW_np
                    Kzh.np = Kzh.np + 1
                    ReDim Preserve Pcw(PW_np), Kcw(PW_np) : Pcw(PW_np) = 1 : PW_np = PW_np + 1
                Next
                '線分関係
                m = 0 : kk = Kln.nl : kk = kk + 1
                For k = 0 To Blgdata.HNum - 1
                    Kln.ps(kk - 1) = 7 + 8 * k : Kln.pe(kk - 1) = 8 * (k + 1) : Kln.tp(kk - 1) = 0 : Kln.SW(kk - 1) = 0 : kk = kk + 1
                    Kln.ps(kk - 1) = b + 8 * k : Kln.pe(kk - 1) = b + 1 + 8 * k : Kln.tp(kk - 1) = 0 : Kln.SW(kk - 1) = 0 : kk = kk + 1
                    Kln.ps(kk - 1) = b + 1 + 8 * k : Kln.pe(kk - 1) = b + 2 + 8 * k : Kln.tp(kk - 1) = 0 : Kln.SW(kk - 1) = 0 : kk = kk + 1
                    Kln.ps(kk - 1) = b + 2 + 8 * k : Kln.pe(kk - 1) = b + 3 + 8 * k : Kln.tp(kk - 1) = 0 : Kln.SW(kk - 1) = 0 : kk = kk + 1
                    Kln.ps(kk - 1) = b + 3 + 8 * k : Kln.pe(kk - 1) = b + 4 + 8 * k : Kln.tp(kk - 1) = 0 : Kln.SW(kk - 1) = 0 : kk = kk + 1
                    Kln.ps(kk - 1) = b + 4 + 8 * k : Kln.pe(kk - 1) = b + 5 + 8 * k : Kln.tp(kk - 1) = 0 : Kln.SW(kk - 1) = 0 : kk = kk + 1
                Next
                Kln.nl = kk - 1

            End If
        Else           '杭基礎
            ' Four-point body: the left edge at x 0 is raised by HeadH(2), the right edge at x rat
            ' is raised further by HeadH(0), and the depth is Jobu_Up - Jobu_Dw. For Hoko 0 with
            ' S_Syurui 1, Jobu_Up 2, Jobu_Dw 0.5, rat 10 and Epron 2, the corners are (0, 2), (10,
            ' 2.2), (10, 0.7) and (0, 0.5).
            Kzh.X(k) = 0 : Kzh.Y(k) = Blgdata.Kihon.Jobu_Up + HeadH(2) : Kzh.SW(k, PW_np) = PW_np
            k = k + 1
            Kzh.X(k) = rat : Kzh.Y(k) = Kzh.Y(k - 1) + HeadH(0) : Kzh.SW(k, PW_np) = PW_np : Ysw = k : k = k + 1
            Kzh.X(k) = rat : Kzh.Y(k) = Kzh.Y(k - 1) - (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) : Kzh.SW(k, PW_np) = PW_np
            k = k + 1
            Kzh.X(k) = 0 : Kzh.Y(k) = Blgdata.Kihon.Jobu_Dw + HeadH(2) : Kzh.SW(k, PW_np) = PW_np
            k = k + 1

            Kzh.np = k : b = k
            For k = 0 To Kzh.np - 1
                Kln.ps(k) = k
                If k = Kzh.np - 1 Then
                    Kln.pe(k) = 0
                Else
                    Kln.pe(k) = k + 1
                End If
                Kln.tp(k) = 0 : Kln.SW(k) = 0
            Next
            Kln.nl = Kzh.np
            ReDim Preserve Pcw(PW_np), Kcw(PW_np) : PW_np = PW_np + 1
        End If
        ' Applies only to Hoko 0 with a positive W_Width. A four-point loop hangs from point Ysw,
        ' rising WEpron percent over W_Width and W_Atsu deep; W_Width 3 with WEpron 2 lifts the
        ' outer top by 0.06. These points join no group, so they are outlined but not filled.
        If Hoko = 0 And Blgdata.Kihon.W_Width > 0 Then
            k = Kzh.np
            Kzh.X(k) = Kzh.X(Ysw) + Blgdata.Kihon.W_Width : Kzh.Y(k) = Kzh.Y(Ysw) + Blgdata.Kihon.W_Width * Blgdata.Kihon.WEpron / 100
            Kzh.X(k + 1) = Kzh.X(k) : Kzh.Y(k + 1) = Kzh.Y(k) - Blgdata.Kihon.W_Atsu
            Kzh.X(k + 2) = Kzh.X(Ysw) : Kzh.Y(k + 2) = Kzh.Y(Ysw) - Blgdata.Kihon.W_Atsu
            ' Segment slots are numbered from the segment count kk, after the existing
            ' segments. They run Ysw, k, k+1, k+2 and back to Ysw.
            kk = Kln.nl
            Kln.ps(kk) = Ysw : Kln.pe(kk) = k : Kln.tp(kk) = 0 : Kln.SW(kk) = 0
            Kln.ps(kk + 1) = k : Kln.pe(kk + 1) = k + 1 : Kln.tp(kk + 1) = 0 : Kln.SW(kk + 1) = 0
            Kln.ps(kk + 2) = k + 1 : Kln.pe(kk + 2) = k + 2 : Kln.tp(kk + 2) = 0 : Kln.SW(kk + 2) = 0
            Kln.ps(kk + 3) = k + 2 : Kln.pe(kk + 3) = Ysw : Kln.tp(kk + 3) = 0 : Kln.SW(kk + 3) = 0
            Kzh.np = k + 3
            Kln.nl = kk + 4
        End If
        ' Pile segments continue from the outline's segment count.
        kk = Kln.nl
        dx = 0
        '杭と梁主筋線との当たり部分を算定する
        If Blgdata.Kihon.S_Syurui = 1 Then
            If Blgdata.KuiSun.KuiTob = 0 Then
                dx = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
                dx = dx - Blgdata.Kihon.Jobu_Dw
            Else
                dx = 0
            End If
        Else
            If Blgdata.KuiSun.KuiTob = 0 Then
                dx = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
                dx = dx - Blgdata.Kihon.Jobu_Dw
            Else
                dx = 0
            End If
        End If
        '縦断図杭長さおよび角度
        If Hoko = 0 Then
            For i = 1 To nn
                pyou(i) = Y_Pos(i)
                If Blgdata.Kihon.S_Syurui = 1 Then
                    If Blgdata.KuiSun.KuiTob = 0 Then
                        Radys = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
                    Else
                        Radys = Blgdata.Kihon.Jobu_Dw
                    End If
                Else
                    If Blgdata.KuiSun.KuiTob = 0 Then
                        Radys = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
                    Else
                        Radys = Blgdata.Kihon.Jobu_Dw
                    End If
                End If
                If Blgdata.Kihon.S_Syurui = 1 Then
                    Radys = Radys - pyou(i) * Blgdata.Jobuko.RC.Epron / 100
                End If
                If Blgdata.KuiSun.KuiTob = 0 Then
                    If Blgdata.KuiSun.KuiUme = 0 Then
                        ' The axis length below the anchor is the pile length minus dx measured
                        ' along the slope, dx / cos(Keisya). Length 20, dx 0.75 and Keisya 10 give
                        ' 0.75 / 0.9848 = 0.762, so beco is 19.238.
                        beco(i) = Include_Pile.Pile(ix(KePos)).KRow(i).Kui.length - dx / System.Math.Cos(Include_Pile.Pile(ix(KePos)).KRow(i).Kui.Keisya * PI / 180)
                        becoa(i) = Include_Pile.Pile(ix(KePos)).KRow(i).Kui.HenkaPos
                    Else
                        beco(i) = Include_Pile.Pile(ix(KePos)).KRow(i).Kui.length
                        becoa(i) = Include_Pile.Pile(ix(KePos)).KRow(i).Kui.HenkaPos
                        ' With KuiUme set, the full length is kept and a nonzero HenkaPos is
                        ' pushed down by the same sloped offset instead. A zero HenkaPos stays 0,
                        ' which later means no marker.
                        If becoa(i) <> 0 Then becoa(i) = becoa(i) + dx / System.Math.Cos(Include_Pile.Pile(ix(KePos)).KRow(i).Kui.Keisya * PI / 180)
                    End If
                Else
                    beco(i) = Include_Pile.Pile(ix(KePos)).KRow(i).Kui.length - dx / System.Math.Cos(Include_Pile.Pile(ix(KePos)).KRow(i).Kui.Keisya * PI / 180)
                    becoa(i) = Include_Pile.Pile(ix(KePos)).KRow(i).Kui.HenkaPos
                End If
                ' bhb is that sloped offset and bhp the half diameter; Kuikei 600 gives 0.3.
                bhb(i) = dx / System.Math.Cos(Include_Pile.Pile(ix(KePos)).KRow(i).Kui.Keisya * PI / 180)
                bhp(i) = Include_Pile.Pile(ix(KePos)).KRow(i).Kui.Kuikei / 1000 / 2
                ' Direction in radians. 270 degrees points straight down (cos 0, sin -1), and
                ' Keisya tilts it: Keisya 10 gives 280 degrees, so per unit length the tip moves
                ' 0.174 right and 0.985 down.
                knum(i) = 270 + Include_Pile.Pile(ix(KePos)).KRow(i).Kui.Keisya
                knum(i) = knum(i) * PI / 180
                kuisw(i) = Include_Pile.Pile(ix(KePos)).KRow(i).Kui.kui(0)
                Nkui(i) = Include_Pile.Pile(ix(KePos)).KRow(i).Kui.kui(1)
                ' ritiy selects which side the cut mode trims. In the Hoko 0 direction a negative
                ' Keisya gives 0; the other directions use the opposite assignment.
                If Include_Pile.Pile(ix(KePos)).KRow(i).Kui.Keisya < 0 Then
                    ritiy(i) = 0
                Else
                    ritiy(i) = 1
                End If

                ' The product is nonzero only when both the pile's flag and KuiHky are set. Its
                ' value later becomes fill kind bhky + 10.
                bhky(i) = Include_Pile.Pile(iy(KePos)).KRow(i).Hky.sw_Hokyo * Blgdata.KuiSun.KuiHky
                If Include_Pile.Pile(iy(iy(KePos))).KRow(i).Hky.sw_Hokyo Then
                    ' Hkb and Hkp turn the two Hyoko levels into distances along the sloped axis
                    ' from Jobu_Dw. We adds Atsu_C (flag 1) or Atsu_S (any other flag), divided by
                    ' 1000, to the half diameter.
                    Hkb(i) = (Blgdata.Kihon.Jobu_Dw - Include_Pile.Pile(iy(KePos)).KRow(i).Hky.Hyoko(0)) / System.Math.Cos(Include_Pile.Pile(iy(KePos)).KRow(i).Kui.Keisya * PI / 180)
                    Hkp(i) = (Blgdata.Kihon.Jobu_Dw - Include_Pile.Pile(iy(KePos)).KRow(i).Hky.Hyoko(1)) / System.Math.Cos(Include_Pile.Pile(iy(KePos)).KRow(i).Kui.Keisya * PI / 180)
                    If Include_Pile.Pile(iy(KePos)).KRow(i).Hky.sw_Hokyo = 1 Then
                        We(i) = (bhp(i) + Include_Pile.Pile(iy(KePos)).KRow(i).Hky.Atsu_C / 1000)
                    Else
                        We(i) = (bhp(i) + Include_Pile.Pile(iy(KePos)).KRow(i).Hky.Atsu_S / 1000)
                    End If
                End If

                ' Init sizes the list, and entries are filled only when both sw and nT are
                ' nonzero. Each level becomes a sloped distance from Jobu_Dw, as above, and each
                ' diameter is divided by 1000 and halved.
                Tdata(i).sw = Include_Pile.Pile(iy(KePos)).KRow(i).Kui.Tgtsw
                Tdata(i).Init(Include_Pile.Pile(iy(KePos)).KRow(i).Kui.Tgt_N)
                If Tdata(i).sw <> 0 And Tdata(i).nT <> 0 Then
                    For m = 0 To Tdata(i).nT - 1
                        Tdata(i).Lt(m) = (Blgdata.Kihon.Jobu_Dw - Include_Pile.Pile(iy(KePos)).KRow(i).Kui.Tgt_Hyok(m)) / System.Math.Cos(Include_Pile.Pile(iy(KePos)).KRow(i).Kui.Keisya * PI / 180)
                        Tdata(i).DK(m) = Include_Pile.Pile(iy(KePos)).KRow(i).Kui.Tgt_Kuik(m) / 1000 / 2
                        Tdata(i).kt(m) = Include_Pile.Pile(iy(KePos)).KRow(i).Kui.Tgt_Kuis(m)
                    Next
                End If
            Next
        Else
            ' Other directions take pile i from column ix(i) on row KePos, rather than from row i
            ' of a single column.
            For i = 1 To nn
                pyou(i) = T_Pos(i)
                If Blgdata.KuiSun.KuiTob = 0 Then
                    If Blgdata.KuiSun.KuiUme = 0 Then
                        beco(i) = Include_Pile.Pile(ix(i)).KRow(KePos).Kui.length - dx / System.Math.Cos(Include_Pile.Pile(ix(i)).KRow(KePos).Kui.Keisya * PI / 180)
                        becoa(i) = Include_Pile.Pile(ix(i)).KRow(KePos).Kui.HenkaPos
                    Else
                        beco(i) = Include_Pile.Pile(ix(i)).KRow(KePos).Kui.length
                        becoa(i) = Include_Pile.Pile(ix(i)).KRow(KePos).Kui.HenkaPos
                        If becoa(i) <> 0 Then becoa(i) = becoa(i) + dx / System.Math.Cos(Include_Pile.Pile(ix(i)).KRow(KePos).Kui.Keisya * PI / 180)
                    End If
                Else
                    beco(i) = Include_Pile.Pile(ix(i)).KRow(KePos).Kui.length - dx / System.Math.Cos(Include_Pile.Pile(ix(i)).KRow(KePos).Kui.Keisya * PI / 180)
                    becoa(i) = Include_Pile.Pile(ix(i)).KRow(KePos).Kui.HenkaPos
                End If
                bhb(i) = dx / System.Math.Cos(Include_Pile.Pile(ix(i)).KRow(KePos).Kui.Keisya * PI / 180)
                bhp(i) = Include_Pile.Pile(ix(i)).KRow(KePos).Kui.Kuikei / 1000 / 2
                knum(i) = 270 + Include_Pile.Pile(ix(i)).KRow(KePos).Kui.Keisya
                knum(i) = knum(i) * PI / 180
                ' Hoko 1 only: every length is multiplied by cos(Keisya) and the direction is
                ' forced straight down, so the pile shows as its vertical projection; length 20 at
                ' 10 degrees draws 19.70 long. Directions other than 0 and 1 keep the tilt.
                If Hoko = 1 Then                                '横断
                    becoa(i) = becoa(i) * System.Math.Cos(Include_Pile.Pile(ix(i)).KRow(KePos).Kui.Keisya * PI / 180)
                    beco(i) = beco(i) * System.Math.Cos(Include_Pile.Pile(ix(i)).KRow(KePos).Kui.Keisya * PI / 180)
                    bhb(i) = bhb(i) * System.Math.Cos(Include_Pile.Pile(ix(i)).KRow(KePos).Kui.Keisya * PI / 180)
                    knum(i) = 270
                    knum(i) = knum(i) * PI / 180
                End If
                kuisw(i) = Include_Pile.Pile(ix(i)).KRow(KePos).Kui.kui(0)
                Nkui(i) = Include_Pile.Pile(ix(i)).KRow(KePos).Kui.kui(1)
                If Include_Pile.Pile(ix(i)).KRow(KePos).Kui.Keisya < 0 Then
                    ritiy(i) = 1
                Else
                    ritiy(i) = 0
                End If

                bhky(i) = Include_Pile.Pile(iy(i)).KRow(KePos).Hky.sw_Hokyo * Blgdata.KuiSun.KuiHky
                If Include_Pile.Pile(iy(i)).KRow(KePos).Hky.sw_Hokyo Then
                    Hkb(i) = (Blgdata.Kihon.Jobu_Dw - Include_Pile.Pile(iy(i)).KRow(KePos).Hky.Hyoko(0)) / System.Math.Cos(Include_Pile.Pile(iy(i)).KRow(KePos).Kui.Keisya * PI / 180)
                    Hkp(i) = (Blgdata.Kihon.Jobu_Dw - Include_Pile.Pile(iy(i)).KRow(KePos).Hky.Hyoko(1)) / System.Math.Cos(Include_Pile.Pile(iy(i)).KRow(KePos).Kui.Keisya * PI / 180)
                    If Include_Pile.Pile(iy(i)).KRow(KePos).Hky.sw_Hokyo = 1 Then
                        We(i) = (bhp(i) + Include_Pile.Pile(iy(i)).KRow(KePos).Hky.Atsu_C / 1000)
                    Else
                        We(i) = (bhp(i) + Include_Pile.Pile(iy(i)).KRow(KePos).Hky.Atsu_S / 1000)
                    End If
                End If

                Tdata(i).sw = Include_Pile.Pile(iy(i)).KRow(KePos).Kui.Tgtsw
                Tdata(i).Init(Include_Pile.Pile(iy(i)).KRow(KePos).Kui.Tgt_N)
                If Tdata(i).sw <> 0 And Tdata(i).nT <> 0 Then
                    For m = 0 To Tdata(i).nT - 1
                        Tdata(i).Lt(m) = (Blgdata.Kihon.Jobu_Dw - Include_Pile.Pile(iy(i)).KRow(KePos).Kui.Tgt_Hyok(m)) / System.Math.Cos(Include_Pile.Pile(iy(i)).KRow(KePos).Kui.Keisya * PI / 180)
                        Tdata(i).DK(m) = Include_Pile.Pile(iy(i)).KRow(KePos).Kui.Tgt_Kuik(m) / 1000 / 2
                        Tdata(i).kt(m) = Include_Pile.Pile(iy(i)).KRow(KePos).Kui.Tgt_Kuis(m)
                    Next
                End If
            Next
        End If
        ' gwb and gwp give a reference segment from x -100 to x 100. funCal_ktn receives it at
        ' height Jobu_Dw (hkw1, hkw2) and at height F_Suishin (Bw).
        Dim gwb As Double, gwp As Double, hkw1 As Double, hkw2 As Double

        Dim Bw As Double
        Bw = Blgdata.Kihon.F_Suishin
        gwb = -100
        gwp = 100
        hkw1 = Blgdata.Kihon.Jobu_Dw
        hkw2 = Blgdata.Kihon.Jobu_Dw


        dx = 0
        ' From here on dmyLen is the Epron rise at the section position, added to every pile head
        ' when Hoko is not 0.
        dmyLen = dmyLen * Blgdata.Jobuko.RC.Epron / 100

        ' For each pile, slots Kzh.np + 0 to + 11 are laid out as follows. Slot 0 is the head, 1
        ' the tip, and 2 the anchor point bhb above the head. Slots 3 to 6 are the corners
        ' funCal_vrt derives from the 1-2 axis and half diameter bhp. Slots 7 and 8 come from
        ' funCal_ktn on the Jobu_Dw line, and 9 to 11 from the F_Suishin line.
        For i = 1 To nn
            ' cos(knum - PI) equals -cos(knum), and point 2 is the head plus bhb in that reversed
            ' direction. So point 2 lands exactly at x = pyou(i), y = head + dx: the pile is
            ' placed by its anchor, not by its head.
            Kzh.X(Kzh.np) = pyou(i) - bhb(i) * System.Math.Cos(knum(i) - PI)
            ' With S_Syurui 1 the head follows the Epron slope; pyou 4 at Epron 2 lifts it by 0.08
            ' in the Hoko 0 direction.
            If Blgdata.Kihon.S_Syurui = 1 Then
                dx = pyou(i) * Blgdata.Jobuko.RC.Epron / 100
            End If
            If Blgdata.Kihon.S_Syurui = 1 Then
                If Hoko = 0 Then
                    Kzh.Y(Kzh.np) = Blgdata.Kihon.Jobu_Dw + dx
                Else
                    Kzh.Y(Kzh.np) = Blgdata.Kihon.Jobu_Dw + dmyLen
                End If
            Else
                Kzh.Y(Kzh.np) = Blgdata.Kihon.Jobu_Dw
            End If
            ' With an active length list, the first shaft ends at Lt(0), and the list continues it
            ' piece by piece below.
            If Tdata(i).sw = 0 Or Tdata(i).nT = 0 Then
                Kzh.X(Kzh.np + 1) = Kzh.X(Kzh.np) + beco(i) * System.Math.Cos(knum(i)) : Kzh.Y(Kzh.np + 1) = Kzh.Y(Kzh.np) + beco(i) * System.Math.Sin(knum(i))
            Else
                m = 0
                Kzh.X(Kzh.np + 1) = Kzh.X(Kzh.np) + Tdata(i).Lt(m) * System.Math.Cos(knum(i)) : Kzh.Y(Kzh.np + 1) = Kzh.Y(Kzh.np) + Tdata(i).Lt(m) * System.Math.Sin(knum(i))
            End If
            Kzh.X(Kzh.np + 2) = Kzh.X(Kzh.np) + bhb(i) * System.Math.Cos(knum(i) - PI) : Kzh.Y(Kzh.np + 2) = Kzh.Y(Kzh.np) + bhb(i) * System.Math.Sin(knum(i) - PI)
            ' Ysw now keeps this centreline's segment slot, so the length list can later move its
            ' end to the final tip.
            Kln.ps(kk) = Kzh.np + 2 : Kln.pe(kk) = Kzh.np + 1 : Ysw = kk : Kln.tp(kk) = 3 : Kln.SW(kk) = 1
            kk = kk + 1
            ' B1, h1 is the head, and B2, h2 becomes a point 2 units above it along the axis. The
            ' later funCal_vrt calls use this fixed pair as their reference.
            B1 = Kzh.X(Kzh.np + 0) : h1 = Kzh.Y(Kzh.np + 0) : B2 = Kzh.X(Kzh.np + 2) : h2 = Kzh.Y(Kzh.np + 2)
            B2 = B1 + 2 * System.Math.Cos(knum(i) - PI) : h2 = h1 + 2 * System.Math.Sin(knum(i) - PI)
            ' Normally the tip; the length list may replace it.
            kzh_np(i) = Kzh.np + 1

            dx = funCal_vrt(Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), bhp(i), Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3))
            dx = funCal_vrt(Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), -bhp(i), Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4))
            dx = funCal_vrt(Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), -bhp(i), Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5))
            dx = funCal_vrt(Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), bhp(i), Kzh.X(Kzh.np + 6), Kzh.Y(Kzh.np + 6))

            ' Points 7 to 11 are computed from the corners before the cut mode below moves points
            ' 2 to 4, so they do not follow that trimming.
            dx = funCal_ktn(gwb, hkw1, gwp, hkw2, Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3), Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5), Kzh.X(Kzh.np + 7), Kzh.Y(Kzh.np + 7))
            dx = funCal_ktn(gwb, hkw1, gwp, hkw2, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), Kzh.X(Kzh.np + 6), Kzh.Y(Kzh.np + 6), Kzh.X(Kzh.np + 8), Kzh.Y(Kzh.np + 8))

            dx = funCal_ktn(gwb, Bw, gwp, Bw, Kzh.X(Kzh.np + 0), Kzh.Y(Kzh.np + 0), Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), Kzh.X(Kzh.np + 9), Kzh.Y(Kzh.np + 9))
            dx = funCal_ktn(gwb, Bw, gwp, Bw, Kzh.X(Kzh.np + 7), Kzh.Y(Kzh.np + 7), Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5), Kzh.X(Kzh.np + 10), Kzh.Y(Kzh.np + 10))
            dx = funCal_ktn(gwb, Bw, gwp, Bw, Kzh.X(Kzh.np + 8), Kzh.Y(Kzh.np + 8), Kzh.X(Kzh.np + 6), Kzh.Y(Kzh.np + 6), Kzh.X(Kzh.np + 11), Kzh.Y(Kzh.np + 11))


            ' Three dotted segments run 7-3-4-8. They refer to the points by index, so after
            ' trimming they draw the trimmed positions.
            Kln.ps(kk) = Kzh.np + 7 : Kln.pe(kk) = Kzh.np + 3 : Kln.tp(kk) = 2 : Kln.SW(kk) = 0 : kk = kk + 1
            Kln.ps(kk) = Kzh.np + 3 : Kln.pe(kk) = Kzh.np + 4 : Kln.tp(kk) = 2 : Kln.SW(kk) = 0 : kk = kk + 1
            Kln.ps(kk) = Kzh.np + 4 : Kln.pe(kk) = Kzh.np + 8 : Kln.tp(kk) = 2 : Kln.SW(kk) = 0 : kk = kk + 1


            ' Corners 3, 4, 5 and 6 form the shaft's fill group, with Pcw = kuisw + 2 and Kcw =
            ' the pile number. In index order these corners cross each other, which Mk_Pir_Disp
            ' fixes by swapping the last two.
            Kzh.SW(Kzh.np + 3, PW_np) = PW_np : Kzh.SW(Kzh.np + 4, PW_np) = PW_np
            Kzh.SW(Kzh.np + 5, PW_np) = PW_np : Kzh.SW(Kzh.np + 6, PW_np) = PW_np
            ReDim Preserve Pcw(PW_np), Kcw(PW_np) : Pcw(PW_np) = kuisw(i) + 2
            Kcw(PW_np) = i + 1 : PW_np = PW_np + 1

            If Blgdata.KuiSun.KuiTob = 0 Then
                If Blgdata.KuiSun.KuiCut = 1 Then                '斜線端部切断モードの時
                    If ritiy(i) = 0 Then
                        dx = funCal_ktn(-100, Kzh.Y(Kzh.np + 4), 100, Kzh.Y(Kzh.np + 4), Kzh.X(Kzh.np + 0), Kzh.Y(Kzh.np + 0), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), tmpX, tmpY)
                        Kzh.X(Kzh.np + 2) = tmpX : Kzh.Y(Kzh.np + 2) = tmpY
                        dx = funCal_ktn(-100, Kzh.Y(Kzh.np + 4), 100, Kzh.Y(Kzh.np + 4), Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3), Kzh.X(Kzh.np + 7), Kzh.Y(Kzh.np + 7), tmpX, tmpY)
                        Kzh.X(Kzh.np + 3) = tmpX : Kzh.Y(Kzh.np + 3) = tmpY
                    Else
                        dx = funCal_ktn(-100, Kzh.Y(Kzh.np + 3), 100, Kzh.Y(Kzh.np + 3), Kzh.X(Kzh.np + 0), Kzh.Y(Kzh.np + 0), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2), tmpX, tmpY)
                        Kzh.X(Kzh.np + 2) = tmpX : Kzh.Y(Kzh.np + 2) = tmpY
                        dx = funCal_ktn(-100, Kzh.Y(Kzh.np + 3), 100, Kzh.Y(Kzh.np + 3), Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), Kzh.X(Kzh.np + 8), Kzh.Y(Kzh.np + 8), tmpX, tmpY)
                        Kzh.X(Kzh.np + 4) = tmpX : Kzh.Y(Kzh.np + 4) = tmpY

                    End If
                End If
            End If
            ' Solid category-1 side and tip edges run 7-5-6-8. Category-2 leaders run from points
            ' 2, 7 and 8 to the F_Suishin points 9 to 11.
            Kln.ps(kk) = Kzh.np + 7 : Kln.pe(kk) = Kzh.np + 5 : Kln.tp(kk) = 0 : Kln.SW(kk) = 1 : kk = kk + 1
            Kln.ps(kk) = Kzh.np + 5 : Kln.pe(kk) = Kzh.np + 6 : Kln.tp(kk) = 0 : Kln.SW(kk) = 1 : kk = kk + 1
            Kln.ps(kk) = Kzh.np + 6 : Kln.pe(kk) = Kzh.np + 8 : Kln.tp(kk) = 0 : Kln.SW(kk) = 1 : kk = kk + 1
            Kln.ps(kk) = Kzh.np + 2 : Kln.pe(kk) = Kzh.np + 9 : Kln.tp(kk) = 3 : Kln.SW(kk) = 2 : kk = kk + 1
            Kln.ps(kk) = Kzh.np + 7 : Kln.pe(kk) = Kzh.np + 10 : Kln.tp(kk) = 0 : Kln.SW(kk) = 2 : kk = kk + 1
            Kln.ps(kk) = Kzh.np + 8 : Kln.pe(kk) = Kzh.np + 11 : Kln.tp(kk) = 0 : Kln.SW(kk) = 2 : kk = kk + 1
            ' Without a length list, a positive becoa places a marker at distance becoa - bhb from
            ' the head. It adds axis point 12, ends 13 and 14 at the half diameter, a category-3
            ' segment, and a two-point group of kind Nkui + 2. The pile then uses 15 slots,
            ' otherwise 12.
            If Tdata(i).sw = 0 Then
                If becoa(i) > 0 Then
                    Kzh.X(Kzh.np + 12) = Kzh.X(Kzh.np) + (becoa(i) - bhb(i)) * System.Math.Cos(knum(i)) : Kzh.Y(Kzh.np + 12) = Kzh.Y(Kzh.np) + (becoa(i) - bhb(i)) * System.Math.Sin(knum(i))
                    dx = funCal_vrt(Kzh.X(Kzh.np), Kzh.Y(Kzh.np), Kzh.X(Kzh.np + 12), Kzh.Y(Kzh.np + 12), -bhp(i), Kzh.X(Kzh.np + 13), Kzh.Y(Kzh.np + 13))
                    dx = funCal_vrt(Kzh.X(Kzh.np), Kzh.Y(Kzh.np), Kzh.X(Kzh.np + 12), Kzh.Y(Kzh.np + 12), bhp(i), Kzh.X(Kzh.np + 14), Kzh.Y(Kzh.np + 14))
                    Kln.ps(kk) = Kzh.np + 13 : Kln.pe(kk) = Kzh.np + 14 : Kln.tp(kk) = 0 : Kln.SW(kk) = 3
                    Kzh.SW(Kzh.np + 13, PW_np) = PW_np : Kzh.SW(Kzh.np + 14, PW_np) = PW_np
                    ReDim Preserve Pcw(PW_np), Kcw(PW_np) : Pcw(PW_np) = Nkui(i) + 2
                    Kcw(PW_np) = i + 1 : PW_np = PW_np + 1
                    kk = kk + 1
                    Kzh.np = Kzh.np + 15
                Else
                    Kzh.np = Kzh.np + 12
                End If
            Else
                ' With a length list, each entry adds seven slots after the twelve. These are an
                ' axis point, two ends at its half diameter, the next axis point (the full beco
                ' for the last entry) with its two ends, and a four-point group of kind kt + 2. nT
                ' 2 gives 12 + 14 = 26 slots; the first slot of each seven is left unused.
                Kzh.np = Kzh.np + 12
                If Tdata(i).nT > 0 Then
                    For m = 1 To Tdata(i).nT
                        Kzh.X(Kzh.np + 1) = B1 + Tdata(i).Lt(m - 1) * System.Math.Cos(knum(i)) : Kzh.Y(Kzh.np + 1) = h1 + Tdata(i).Lt(m - 1) * System.Math.Sin(knum(i))
                        dx = funCal_vrt(B2, h2, Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), -Tdata(i).DK(m - 1), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2))
                        dx = funCal_vrt(B2, h2, Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), Tdata(i).DK(m - 1), Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3))
                        Kln.ps(kk) = Kzh.np + 2 : Kln.pe(kk) = Kzh.np + 3 : Kln.tp(kk) = 0 : Kln.SW(kk) = 3 : kk = kk + 1
                        If m = Tdata(i).nT Then
                            Kzh.X(Kzh.np + 4) = B1 + beco(i) * System.Math.Cos(knum(i)) : Kzh.Y(Kzh.np + 4) = h1 + beco(i) * System.Math.Sin(knum(i))
                            ' The last entry's far axis point becomes the pile's end index, and
                            ' the centreline saved in Ysw is redirected to it.
                            kzh_np(i) = Kzh.np + 4 : Kln.pe(Ysw) = kzh_np(i)
                        Else
                            Kzh.X(Kzh.np + 4) = B1 + Tdata(i).Lt(m) * System.Math.Cos(knum(i)) : Kzh.Y(Kzh.np + 4) = h1 + Tdata(i).Lt(m) * System.Math.Sin(knum(i))
                        End If
                        dx = funCal_vrt(B2, h2, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), -Tdata(i).DK(m - 1), Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5))
                        dx = funCal_vrt(B2, h2, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), Tdata(i).DK(m - 1), Kzh.X(Kzh.np + 6), Kzh.Y(Kzh.np + 6))
                        Kln.ps(kk) = Kzh.np + 5 : Kln.pe(kk) = Kzh.np + 6 : Kln.tp(kk) = 0 : Kln.SW(kk) = 0 : kk = kk + 1
                        Kln.ps(kk) = Kzh.np + 2 : Kln.pe(kk) = Kzh.np + 5 : Kln.tp(kk) = 0 : Kln.SW(kk) = 0 : kk = kk + 1
                        Kln.ps(kk) = Kzh.np + 3 : Kln.pe(kk) = Kzh.np + 6 : Kln.tp(kk) = 0 : Kln.SW(kk) = 0 : kk = kk + 1
                        Kzh.SW(Kzh.np + 2, PW_np) = PW_np : Kzh.SW(Kzh.np + 3, PW_np) = PW_np
                        Kzh.SW(Kzh.np + 5, PW_np) = PW_np : Kzh.SW(Kzh.np + 6, PW_np) = PW_np
                        ReDim Preserve Pcw(PW_np), Kcw(PW_np) : Pcw(PW_np) = Tdata(i).kt(m - 1) + 2
                        Kcw(PW_np) = i + 1 : PW_np = PW_np + 1
                        Kzh.np = Kzh.np + 7
                    Next
                End If
            End If
            ' A nonzero bhky adds seven more slots: axis points at Hkb and Hkp, cross segments of
            ' half width We with categories 4 and 5, two sides, and a group of kind bhky + 10. Kcw
            ' is not assigned for that group here.
            If bhky(i) Then
                Kzh.X(Kzh.np + 1) = B1 + Hkb(i) * System.Math.Cos(knum(i)) : Kzh.Y(Kzh.np + 1) = h1 + Hkb(i) * System.Math.Sin(knum(i))
                dx = funCal_vrt(B2, h2, Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), -We(i), Kzh.X(Kzh.np + 2), Kzh.Y(Kzh.np + 2))
                dx = funCal_vrt(B2, h2, Kzh.X(Kzh.np + 1), Kzh.Y(Kzh.np + 1), We(i), Kzh.X(Kzh.np + 3), Kzh.Y(Kzh.np + 3))
                Kln.ps(kk) = Kzh.np + 2 : Kln.pe(kk) = Kzh.np + 3 : Kln.tp(kk) = 0 : Kln.SW(kk) = 4 : kk = kk + 1


                Kzh.X(Kzh.np + 4) = B1 + Hkp(i) * System.Math.Cos(knum(i)) : Kzh.Y(Kzh.np + 4) = h1 + Hkp(i) * System.Math.Sin(knum(i))
                dx = funCal_vrt(B2, h2, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), We(i), Kzh.X(Kzh.np + 5), Kzh.Y(Kzh.np + 5))
                dx = funCal_vrt(B2, h2, Kzh.X(Kzh.np + 4), Kzh.Y(Kzh.np + 4), -We(i), Kzh.X(Kzh.np + 6), Kzh.Y(Kzh.np + 6))
                Kln.ps(kk) = Kzh.np + 5 : Kln.pe(kk) = Kzh.np + 6 : Kln.tp(kk) = 0 : Kln.SW(kk) = 5 : kk = kk + 1
                Kln.ps(kk) = Kzh.np + 2 : Kln.pe(kk) = Kzh.np + 6 : Kln.tp(kk) = 0 : Kln.SW(kk) = 0 : kk = kk + 1
                Kln.ps(kk) = Kzh.np + 3 : Kln.pe(kk) = Kzh.np + 5 : Kln.tp(kk) = 0 : Kln.SW(kk) = 0 : kk = kk + 1
                Kzh.SW(Kzh.np + 2, PW_np) = PW_np
                Kzh.SW(Kzh.np + 3, PW_np) = PW_np
                Kzh.SW(Kzh.np + 5, PW_np) = PW_np
                Kzh.SW(Kzh.np + 6, PW_np) = PW_np
                ReDim Preserve Pcw(PW_np), Kcw(PW_np) : Pcw(PW_np) = bhky(i) + 10 : PW_np = PW_np + 1
                Kzh.np = Kzh.np + 7
            End If

        Next
        ' nl is set only once, at the end, so every pile segment written at kk is counted.
        Kln.nl = kk
        MK_Pir_xy = 0
    End Function
    '座標データ範囲の計測
    Public Sub MK_PIR_MIN_MAX(ByVal SW As Integer)
        ' Scans both end points of every segment for the extremes, skipping category 3, and also
        ' category 1 when SW is 1. The start values of ±999.9 mean that nothing was found, and an
        ' axis still at its start value falls back to 0..10. A margin is then added: ±1 when the
        ' span is under 10, otherwise 10 percent on each side, so x 0..25 becomes -2.5..27.5 and x
        ' 0..6 becomes -1..7. The span is therefore at least 2, so Mk_Pir_Scl never divides by
        ' zero.
        Dim zz As Integer
        x_min = 999.9
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9
        For zz = 0 To Kln.nl - 1
            If Kln.SW(zz) <> 3 Then
                If Not (SW = 1 And Kln.SW(zz) = 1) Then
                    If Kzh.X(Kln.ps(zz)) < x_min Then x_min = Kzh.X(Kln.ps(zz))
                    If Kzh.X(Kln.ps(zz)) > x_max Then x_max = Kzh.X(Kln.ps(zz))
                    If Kzh.Y(Kln.ps(zz)) < y_min Then y_min = Kzh.Y(Kln.ps(zz))
                    If Kzh.Y(Kln.ps(zz)) > y_max Then y_max = Kzh.Y(Kln.ps(zz))
                    If Kzh.X(Kln.pe(zz)) < x_min Then x_min = Kzh.X(Kln.pe(zz))
                    If Kzh.X(Kln.pe(zz)) > x_max Then x_max = Kzh.X(Kln.pe(zz))
                    If Kzh.Y(Kln.pe(zz)) < y_min Then y_min = Kzh.Y(Kln.pe(zz))
                    If Kzh.Y(Kln.pe(zz)) > y_max Then y_max = Kzh.Y(Kln.pe(zz))
                End If
            End If
        Next
        If x_min = 999.9 Then x_min = 0
        If x_max = -999.9 Then x_max = 10
        If y_min = 999.9 Then y_min = 0
        If y_max = -999.9 Then y_max = 10
        Dim kx1 As Double, ky1 As Double, kx2 As Double, ky2 As Double
        If x_max - x_min < 10 Then
            kx2 = x_max + 1 : kx1 = x_min - 1
        Else
            kx2 = x_max + (x_max - x_min) * 0.1
            kx1 = x_min - (x_max - x_min) * 0.1
        End If
        If y_max - y_min < 10 Then
            ky2 = y_max + 1 : ky1 = y_min - 1
        Else
            ky2 = y_max + (y_max - y_min) * 0.1
            ky1 = y_min - (y_max - y_min) * 0.1
        End If
        x_min = kx1 : y_min = ky1
        x_max = kx2 : y_max = ky2
    End Sub
    '縮尺
    Public Sub Mk_Pir_Scl()
        ' Takes the smaller of the two pixels-per-unit ratios so the whole window fits, then
        ' rebuilds the window around its centre to fill the picture exactly at that scale. For a
        ' 400 by 300 picture and a 30 by 10 window, tx is 13.33 and ty is 30, so z_scl is 13.33
        ' and the y range widens to 300 / 13.33 = 22.5 units about its centre.
        Dim kjz_x As Integer
        Dim kjz_y As Integer
        Dim gx As Double, gy As Double, tx As Double, ty As Double
        kjz_x = zx_max - zx_min
        kjz_y = zy_max - zy_min
        gx = x_max - x_min
        gy = y_max - y_min
        tx = kjz_x / gx
        ty = kjz_y / gy
        If tx < ty Then
            z_scl = tx
        Else
            z_scl = ty
        End If
        Dim kx As Double, ky As Double
        kx = (x_min + x_max) / 2
        ky = (y_min + y_max) / 2
        x_min = kx - kjz_x / z_scl / 2
        y_min = ky - kjz_y / z_scl / 2
        x_max = kx + kjz_x / z_scl / 2
        y_max = ky + kjz_y / z_scl / 2
    End Sub

    ''' <summary>
    ''' Paints the section built by MK_Pir_xy. It clears to black, fills each group, and draws the
    ''' segments in their tp style. It then adds the layer lines and labels, the reference levels,
    ''' and each pile's tip level. SW 0 hides category-2 segments and SW 1 hides category-1
    ''' segments. Kzh, Kln, Pcw, Kcw, kzh_np, KePos and the window all have to come from the same
    ''' build.
    ''' </summary>
    Public Sub Mk_Pir_Disp(ByVal SW As Integer, ByVal Pic_bm As Graphics, _
                           ByVal Pic_gm As PictureBox, ByVal Hoko As Integer)
        Dim i As Integer, k As Integer
        Dim strA As String
        Dim rfn() As String
        Dim zx1 As Double, zy1 As Double, zx2 As Double, zy2 As Double
        Dim wx As Double, wy As Double, wx2 As Double
        Dim cgx1 As Integer, cgy1 As Integer, cgx2 As Integer, cgy2 As Integer, cgy3 As Integer
        Dim kgw As Integer
        Dim kgt As Integer
        Dim kgn As Integer
        Dim wg As Integer
        Dim gww As Integer
        Dim dy As Double
        Dim Kui1() As Integer, Kui2() As Integer
        ' 指定した Font オブジェクト、Brush オブジェクトを
        ' 使用して文字列を描画します。
        If Kln.nl <= 0 Then Exit Sub
        ReDim rfn(4)
        Dim ipx(2) As Double, ipy(2) As Double
        Dim pen1 As System.Drawing.Pen = New System.Drawing.Pen(Color.White, 1)
        Dim pen2 As System.Drawing.Pen = New System.Drawing.Pen(Color.White, 1)
        pen1.DashStyle = Drawing2D.DashStyle.Dot
        pen2.DashStyle = Drawing2D.DashStyle.DashDot
        Dim strSize As Single
        strSize = 12
        ' Kui1 and Kui2 redirect layer data reads the way ix and iy redirect pile reads: identity,
        ' or every entry set to Nm_cpy_Dos + 1 when sw_cpy_Dos is 0.
        ReDim Kui1(Blgdata.Kihon.KuiCount(0))
        ReDim Kui2(Blgdata.Kihon.KuiCount(1))
        For gwk As Integer = 0 To Kui1.Length - 1
            Kui1(gwk) = gwk
        Next
        For gwk As Integer = 0 To Kui2.Length - 1
            Kui2(gwk) = gwk
        Next
        If Blgdata.sw_cpy_Dos(0) = 0 Then
            For gwk As Integer = 0 To Kui1.Length - 1
                Kui1(gwk) = Blgdata.Nm_cpy_Dos(0) + 1
            Next
        End If
        If Blgdata.sw_cpy_Dos(1) = 0 Then
            For gwk As Integer = 0 To Kui2.Length - 1
                Kui2(gwk) = Blgdata.Nm_cpy_Dos(1) + 1
            Next
        End If
        Dim pyoji As Font = New Font("ＭＳ ゴシック", 9)

        Pic_bm.Clear(Color.Black)
        Dim PtsK As Point()
        ' PtsK starts as a one-point array.
        ReDim Preserve PtsK(wg)
        ' For each group, the points marked with its number are collected in ascending index, from
        ' 0 through Kzh.np inclusive, and mapped to pixels with the same formula KzToGz uses.
        For i = 1 To PW_np - 1
            wg = 0 : kgw = Kzh.np
            For k = 0 To kgw
                If Kzh.SW(k, i) = i Then
                    ReDim Preserve PtsK(wg)
                    wx = Kzh.X(k) : wy = Kzh.Y(k)
                    cgx1 = Int((wx - x_min) * z_scl) : cgy1 = Int((y_max - wy) * z_scl)
                    PtsK(wg) = New Point(cgx1, cgy1)
                    wg = wg + 1
                End If
            Next
            Select Case Pcw(i)
                Case 0, 1 '0:地中梁砂利   1: 地中梁コンクリート

                    If Pcw(i) = 0 Then
                        Pic_bm.FillPolygon(System.Drawing.Brushes.DarkGray, PtsK, System.Drawing.Drawing2D.FillMode.Winding)
                    ElseIf Pcw(i) = 1 Then
                        Pic_bm.FillPolygon(System.Drawing.Brushes.DimGray, PtsK, System.Drawing.Drawing2D.FillMode.Winding)
                    End If
                ' A two-point group, such as a becoa marker, borrows vertices. The search finds
                ' the first earlier group with the same Kcw, which is that pile's shaft group. It
                ' appends up to two of that group's points lying lower on screen than the first
                ' marker point, stopping at four points in total.
                Case 2, 3, 4, 11, 12
                    If PtsK.Length = 2 Then
                        For k = 0 To i - 1 '前段の計算点部分のみを探す
                            If Kcw(k) = Kcw(i) Then Exit For
                        Next
                        kgn = k
                        For k = 0 To kgw
                            If Kzh.SW(k, kgn) = kgn Then
                                ReDim Preserve PtsK(wg)
                                wx = Kzh.X(k) : wy = Kzh.Y(k)
                                cgx1 = Int((wx - x_min) * z_scl) : cgy1 = Int((y_max - wy) * z_scl)
                                If cgy1 > PtsK(0).Y Then
                                    PtsK(wg) = New Point(cgx1, cgy1)
                                    wg = wg + 1
                                End If
                                If wg = 4 Then Exit For
                            End If
                        Next
                    End If

                    ' For kinds 2 to 4 with more than three points, vertices 2 and 3 are swapped.
                    ' A shaft gathered as corners 3, 4, 5, 6 is then filled as 3, 4, 6, 5, which
                    ' goes around the quadrilateral instead of crossing it.
                    If PtsK.Length > 3 AndAlso (Pcw(i) = 2 Or Pcw(i) = 3 Or Pcw(i) = 4) Then
                        Dim wpk As Point = PtsK(2)
                        PtsK(2) = PtsK(3) '角を直す
                        PtsK(3) = wpk
                    End If

                    If Pcw(i) = 2 Then
                        Pic_bm.FillPolygon(System.Drawing.Brushes.DeepSkyBlue, PtsK, System.Drawing.Drawing2D.FillMode.Winding)
                    ElseIf Pcw(i) = 3 Then
                        Pic_bm.FillPolygon(System.Drawing.Brushes.RoyalBlue, PtsK, System.Drawing.Drawing2D.FillMode.Winding)
                    ElseIf Pcw(i) = 4 Then
                        Pic_bm.FillPolygon(System.Drawing.Brushes.SteelBlue, PtsK, System.Drawing.Drawing2D.FillMode.Winding)
                    ElseIf Pcw(i) = 11 Then
                        Pic_bm.FillPolygon(System.Drawing.Brushes.DarkGray, PtsK, System.Drawing.Drawing2D.FillMode.Winding)
                    ElseIf Pcw(i) = 12 Then
                        Pic_bm.FillPolygon(System.Drawing.Brushes.BlueViolet, PtsK, System.Drawing.Drawing2D.FillMode.Winding)
                    End If
            End Select
        Next
        ' Skips segments whose category the switch hides, and segments for which funCal_lsoto
        ' returns nonzero against the current window.
        For i = 0 To Kln.nl - 1
            If SW = 0 And Kln.SW(i) = 2 Then Continue For
            If SW = 1 And Kln.SW(i) = 1 Then Continue For
            zx1 = Kzh.X(Kln.ps(i)) : zy1 = Kzh.Y(Kln.ps(i))
            zx2 = Kzh.X(Kln.pe(i)) : zy2 = Kzh.Y(Kln.pe(i))
            If funCal_lsoto(zx1, zy1, zx2, zy2, x_min, y_min, x_max, y_max) <> 0 Then Continue For
            cgx1 = Int((zx1 - x_min) * z_scl) : cgy1 = Int((y_max - zy1) * z_scl)
            cgx2 = Int((zx2 - x_min) * z_scl) : cgy2 = Int((y_max - zy2) * z_scl)
            If Kln.tp(i) = 0 Then
                Pic_bm.DrawLine(System.Drawing.Pens.White, cgx1, cgy1, cgx2, cgy2)
            ElseIf Kln.tp(i) = 2 Then
                Pic_bm.DrawLine(pen1, cgx1, cgy1, cgx2, cgy2)
            ElseIf Kln.tp(i) = 3 Then
                Pic_bm.DrawLine(pen2, cgx1, cgy1, cgx2, cgy2)
            End If
            ' Categories 3 and 4 print the level of point ps - 1, which MK_Pir_xy places on the
            ' pile axis just before each marker's end points. Category 5 prints point pe - 1,
            ' which is the segment's own start point.
            If Kln.SW(i) = 3 Then '布(RC)継手位置文字打ち出し
                strA = Format$(Kzh.Y(Kln.ps(i) - 1), "0.000")
                Pic_bm.DrawString(strA, pyoji, Brushes.White, cgx2 + strSize / 2, cgy2 - strSize / 2)
            End If
            If Kln.SW(i) = 4 Then '杭頭ハンチ位置文字打ち出し
                strA = Format$(Kzh.Y(Kln.ps(i) - 1), "0.000")
                Pic_bm.DrawString(strA, pyoji, Brushes.White, cgx2 + strSize / 2, cgy2 - strSize / 2)
            End If
            If Kln.SW(i) = 5 Then '杭頭打ち込み位置文字打ち出し
                strA = Format$(Kzh.Y(Kln.pe(i) - 1), "0.000")
                Pic_bm.DrawString(strA, pyoji, Brushes.White, cgx1 + strSize / 2, cgy2 - strSize / 2)
            End If
        Next
        ' Layer labels. For pile i and layer wg, wy is the layer level at this pile, and dy is the
        ' same layer at the next pile (wy again at the last pile). ipx(0), ipx(1) and ipx(2) are
        ' where those levels meet the previous, current and next pile axes. At the ends a fixed
        ' pixel x of 8 or zx_max - 8 is used instead, flagged by ipy = -999.
        wg = 1
        If Hoko = 0 Then
            Draw_Doso_Line(Blgdata.Kihon.KuiCount(1), KePos, Hoko, Pic_bm)
            kgt = Blgdata.Kihon.KuiCount(1)
            For i = 1 To kgt
                kgn = Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.Np
                For wg = 1 To kgn
                    If wg = 1 Then
                        ' Layer 1 is read from the pile's own data; deeper layers go through the
                        ' Kui1/Kui2 redirect.
                        wy = Include_Pile.Pile(KePos).KRow(i).Doso.Hyoko(wg)
                    Else
                        wy = Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.Hyoko(wg)
                    End If
                    If i < Blgdata.Kihon.KuiCount(1) Then
                        If wg = 1 Then
                            dy = Include_Pile.Pile(KePos).KRow(i + 1).doso.Hyoko(wg)
                        Else
                            dy = Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i + 1)).Doso.Hyoko(wg)
                        End If

                    Else
                        dy = wy
                    End If
                    If i = 1 Then
                        ipx(0) = 8
                        ipy(0) = -999
                    Else
                        gww = funCal_ktn(-100, wy, 100, wy, Kzh.X(kzh_np(i - 1) - 1), Kzh.Y(kzh_np(i - 1) - 1), Kzh.X(kzh_np(i - 1)), Kzh.Y(kzh_np(i - 1)), ipx(0), ipy(0))
                        ' For ipx(0) and ipx(1), return codes -1, 2 and 3 fall back to the x of
                        ' the axis start point. For ipx(2) below, only -1 and 3 fall back.
                        If gww = -1 Or gww = 2 Or gww = 3 Then
                            ipx(0) = Kzh.X(kzh_np(i - 1) - 1)
                            ipy(0) = wy
                        End If

                    End If
                    gww = funCal_ktn(-100, wy, 100, wy, Kzh.X(kzh_np(i) - 1), Kzh.Y(kzh_np(i) - 1), Kzh.X(kzh_np(i)), Kzh.Y(kzh_np(i)), ipx(1), ipy(1))
                    If gww = -1 Or gww = 2 Or gww = 3 Then
                        ipx(1) = Kzh.X(kzh_np(i) - 1)
                    End If
                    If i = Blgdata.Kihon.KuiCount(1) Then
                        ipx(2) = zx_max - 8
                        ipy(2) = -999
                    Else
                        gww = funCal_ktn(-100, dy, 100, dy, Kzh.X(kzh_np(i + 1) - 1), Kzh.Y(kzh_np(i + 1) - 1), Kzh.X(kzh_np(i + 1)), Kzh.Y(kzh_np(i + 1)), ipx(2), ipy(2))
                        If gww = -1 Or gww = 3 Then
                            ipx(2) = Kzh.X(kzh_np(i + 1) - 1)
                            ipy(2) = dy
                        End If
                    End If

                    wx = ipx(1) : wx2 = ipx(2)

                    cgx1 = Int((wx - x_min) * z_scl) : cgy1 = Int((y_max - wy) * z_scl)
                    If ipy(2) = -999 Then
                        cgx2 = CInt(ipx(2))
                    Else
                        cgx2 = Int((wx2 - x_min) * z_scl)
                    End If
                    cgy2 = Int((y_max - dy) * z_scl)

                    wx = (ipx(0) + ipx(1)) / 2 : wx2 = (ipx(1) + ipx(2)) / 2
                    If ipy(0) = -999 Then
                        cgx1 = CInt(ipx(0))
                    Else
                        cgx1 = Int((wx - x_min) * z_scl)
                    End If
                    cgy1 = Int((y_max - wy) * z_scl)
                    If ipy(2) = -999 Then
                        cgx2 = CInt(ipx(2))
                    Else
                        cgx2 = Int((wx2 - x_min) * z_scl)
                    End If
                    cgy2 = Int((y_max - dy) * z_scl)

                    ' Levels of zero or more use the pattern +0.000, so they carry an explicit
                    ' sign just as negative levels do.
                    If wy < 0 Then
                        strA = StrTool.ValToStr(wy, "0.000", 7)
                    Else
                        strA = StrTool.ValToStr(wy, "+0.000", 7)
                    End If
                    cgx1 = Int((ipx(1) - x_min) * z_scl)
                    Pic_bm.DrawString(strA, pyoji, Brushes.White, cgx1 + strSize, cgy1 - strSize)
                    ' The property text sits midway between this layer's level and the next
                    ' layer's level; for the last layer it goes 10 pixels below its own line.
                    If wg < Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.Np Then
                        cgy2 = Int((y_max - Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.Hyoko(wg + 1)) * z_scl)
                        cgy3 = cgy1 / 2 + cgy2 / 2
                    Else
                        cgy3 = cgy1 + 10
                    End If

                    ' Text rules: when C0 is near zero, only N is printed. SekoHoHo 2 with a
                    ' nonzero N0 prints both C and N, and a nonzero kz adds +kzZ. C0 12.5, kz 1.2
                    ' and N0 8 with SekoHoHo 2 give C=12.50+1.20Z , N=8.
                    If Math.Abs(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.C0(wg)) < 0.0001 Then
                        strA = "N=" & Format$(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.N0(wg), "0") '支持力なしの場合
                    Else
                        If Blgdata.Cal.SekoHoHo = 2 And Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.N0(wg) <> 0 Then
                            If Math.Abs(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.kz(wg)) < 0.0001 Then
                                strA = "C=" & Format$(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.C0(wg), "0.00") _
                                     & " , N=" & Format$(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.N0(wg), "0")
                            Else
                                strA = "C=" & Format$(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.C0(wg), "0.00") _
                                   & "+" & Format$(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.kz(wg), "0.00") & "Z , N=" & Format$(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.N0(wg), "0")
                            End If
                        Else
                            If Math.Abs(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.kz(wg)) < 0.0001 Then
                                strA = "C=" & Format$(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.C0(wg), "0.00")
                            Else
                                strA = "C=" & Format$(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.C0(wg), "0.00") _
                                     & "+" & Format$(Include_Pile.Pile(Kui1(KePos)).KRow(Kui2(i)).Doso.kz(wg), "0.00") & "Z"
                            End If
                        End If
                    End If

                    ' At the last pile the text is centred between the tip's pixel x and the right
                    ' edge, at (px + zx_max - 2) / 2.
                    If ipy(2) = -999 Then
                        Pic_bm.DrawString(strA, pyoji, Brushes.LightGreen, Int((Kzh.X(kzh_np(i)) - x_min) * z_scl) / 2 + (zx_max - 2) / 2, cgy3 - strSize / 2)
                    Else
                        Pic_bm.DrawString(strA, pyoji, Brushes.LightGreen, cgx2, cgy3 - strSize / 2)
                    End If
                Next
            Next
        Else 'Hoko<>0  横断図の場合
            ' Mirrors the Hoko 0 case, with piles taken along KuiCount(0) on row KePos. Here only
            ' return codes -1 and 3 fall back to the axis start point; a return of 2 keeps the
            ' computed crossing.
            Draw_Doso_Line(Blgdata.Kihon.KuiCount(0), KePos, Hoko, Pic_bm)
            kgt = Blgdata.Kihon.KuiCount(0)
            For i = 1 To kgt
                kgn = Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.Np
                For wg = 1 To kgn
                    If wg = 1 Then
                        wy = Include_Pile.Pile(i).KRow(KePos).Doso.Hyoko(wg)
                    Else
                        wy = Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.Hyoko(wg)
                    End If


                    If i < Blgdata.Kihon.KuiCount(0) Then
                        If wg = 1 Then
                            dy = Include_Pile.Pile(i + 1).KRow(KePos).Doso.Hyoko(wg)
                        Else
                            dy = Include_Pile.Pile(Kui1(i + 1)).KRow(Kui2(KePos)).Doso.Hyoko(wg)
                        End If

                    Else
                        dy = wy
                    End If
                    If i = 1 Then
                        ipx(0) = 8
                        ipy(0) = -999
                    Else
                        gww = funCal_ktn(-100, wy, 100, wy, Kzh.X(kzh_np(i - 1) - 1), Kzh.Y(kzh_np(i - 1) - 1), Kzh.X(kzh_np(i - 1)), Kzh.Y(kzh_np(i - 1)), ipx(0), ipy(0))
                        If gww = -1 Or gww = 3 Then
                            ipx(0) = Kzh.X(kzh_np(i - 1) - 1)
                            ipy(0) = wy
                        End If

                    End If
                    gww = funCal_ktn(-100, wy, 100, wy, Kzh.X(kzh_np(i) - 1), Kzh.Y(kzh_np(i) - 1), Kzh.X(kzh_np(i)), Kzh.Y(kzh_np(i)), ipx(1), ipy(1))
                    If gww = -1 Or gww = 3 Then
                        ipx(1) = Kzh.X(kzh_np(i) - 1)
                    End If
                    If i = Blgdata.Kihon.KuiCount(0) Then
                        ipx(2) = zx_max - 8
                        ipy(2) = -999
                    Else
                        gww = funCal_ktn(-100, dy, 100, dy, Kzh.X(kzh_np(i + 1) - 1), Kzh.Y(kzh_np(i + 1) - 1), Kzh.X(kzh_np(i + 1)), Kzh.Y(kzh_np(i + 1)), ipx(2), ipy(2))
                        If gww = -1 Or gww = 3 Then
                            ipx(2) = Kzh.X(kzh_np(i + 1) - 1)
                            ipy(2) = dy
                        End If
                    End If
                    wx = ipx(1) : wx2 = ipx(2)
                    cgx1 = Int((wx - x_min) * z_scl) : cgy1 = Int((y_max - wy) * z_scl)
                    If ipy(2) = -999 Then
                        cgx2 = CInt(ipx(2))
                    Else
                        cgx2 = Int((wx2 - x_min) * z_scl)
                    End If
                    cgy2 = Int((y_max - dy) * z_scl)

                    wx = (ipx(0) + ipx(1)) / 2 : wx2 = (ipx(1) + ipx(2)) / 2
                    If ipy(0) = -999 Then
                        cgx1 = CInt(ipx(0))
                    Else
                        cgx1 = Int((wx - x_min) * z_scl)
                    End If
                    cgy1 = Int((y_max - wy) * z_scl)
                    If ipy(2) = -999 Then
                        cgx2 = CInt(ipx(2))
                    Else
                        cgx2 = Int((wx2 - x_min) * z_scl)
                    End If
                    cgy2 = Int((y_max - dy) * z_scl)
                    If wy < 0 Then
                        strA = StrTool.ValToStr(wy, "0.000", 7)
                    Else
                        strA = StrTool.ValToStr(wy, "+0.000", 7)
                    End If
                    cgx1 = Int((ipx(1) - x_min) * z_scl)
                    Pic_bm.DrawString(strA, pyoji, Brushes.White, cgx1 + strSize, cgy1 - strSize)
                    If wg < Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.Np Then
                        cgy2 = Int((y_max - Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.Hyoko(wg + 1)) * z_scl)
                        cgy3 = cgy1 / 2 + cgy2 / 2
                    Else
                        cgy3 = cgy1 + 10
                    End If
                    If Math.Abs(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.C0(wg)) < 0.0001 Then
                        strA = "N=" & Format$(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.N0(wg), "0") '支持力なしの場合
                    Else
                        If Blgdata.Cal.SekoHoHo = 2 And Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.N0(wg) <> 0 Then
                            If Math.Abs(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.kz(wg)) < 0.0001 Then
                                strA = "C=" & Format$(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.C0(wg), "0.00") _
                                     & " , N=" & Format$(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.N0(wg), "0")
                            Else
                                strA = "C=" & Format$(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.C0(wg), "0.00") _
                                   & "+" & Format$(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.kz(wg), "0.00") & "Z , N=" & Format$(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.N0(wg), "0")

                            End If
                        Else
                            If Math.Abs(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.kz(wg)) < 0.0001 Then
                                strA = "C=" & Format$(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.C0(wg), "0.00")
                            Else
                                strA = "C=" & Format$(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.C0(wg), "0.00") _
                     & "+" & Format$(Include_Pile.Pile(Kui1(i)).KRow(Kui2(KePos)).Doso.kz(wg), "0.00") & "Z"
                            End If
                        End If
                    End If
                    If ipy(2) = -999 Then
                        Pic_bm.DrawString(strA, pyoji, Brushes.LightGreen, Int((Kzh.X(kzh_np(i)) - x_min) * z_scl) / 2 + (zx_max - 8) / 2, cgy3 - strSize / 2)
                    Else
                        Pic_bm.DrawString(strA, pyoji, Brushes.LightGreen, cgx2, cgy3 - strSize / 2)
                    End If
                Next
            Next
        End If


        ' A short tick and label at Jobu_Up on the left, 4.5 character widths long, which is 54
        ' pixels for strSize 12.
        cgy1 = Int((y_max - Blgdata.Kihon.Jobu_Up) * z_scl)
        Pic_bm.DrawLine(System.Drawing.Pens.White, 2, cgy1, 2 + 9 * strSize / 2, cgy1)
        If Blgdata.Kihon.Jobu_Up < 0 Then
            strA = StrTool.ValToStr(Blgdata.Kihon.Jobu_Up, "0.000", 7)
        Else
            strA = StrTool.ValToStr(Blgdata.Kihon.Jobu_Up, "+0.000", 7)
        End If
        Pic_bm.DrawString(strA, pyoji, Brushes.White, 2 + strSize / 2, cgy1 - strSize)

        ' S_Choi gets a cyan line across the whole picture, with its value near the right edge.
        cgy1 = Int((y_max - Blgdata.Kihon.S_Choi) * z_scl)
        Pic_bm.DrawLine(System.Drawing.Pens.Cyan, 2, cgy1, zx_max - 2, cgy1)
        If Blgdata.Kihon.S_Choi < 0 Then
            strA = StrTool.ValToStr(Blgdata.Kihon.S_Choi, "0.000", 7)
        Else
            strA = StrTool.ValToStr(Blgdata.Kihon.S_Choi, "+0.000", 7)
        End If
        Pic_bm.DrawString(strA, pyoji, Brushes.Cyan, 2 + zx_max - 2 - 60, cgy1 - strSize)

        ' Hoko 0 only: F_Suishin is labelled on the left, and the mean of F_Suishin and B_Suishin
        ' on the right. These are the same levels Draw_Doso_Line uses for the surface break
        ' points.
        If Hoko = 0 Then
            strA = StrTool.ValToStr(Blgdata.Kihon.F_Suishin, "0.000", 7)
            wy = Blgdata.Kihon.F_Suishin
            cgy1 = Int((y_max - wy) * z_scl)
            Pic_bm.DrawString(strA, pyoji, Brushes.White, 2 + strSize / 2, cgy1 - strSize)

            strA = StrTool.ValToStr((Blgdata.Kihon.F_Suishin + Blgdata.Kihon.B_Suishin) / 2, "0.000", 7)
            wy = (Blgdata.Kihon.F_Suishin + Blgdata.Kihon.B_Suishin) / 2
            cgy1 = Int((y_max - wy) * z_scl)
            ' Right alignment allows strSize / 2 pixels per character, so a 7-character label
            ' starts 42 pixels left of zx_max - 8.
            Pic_bm.DrawString(strA, pyoji, Brushes.White, (zx_max - 8) - strSize / 2 * Len(strA), cgy1 - strSize)

        End If
        If Hoko = 0 Then
            kgt = Blgdata.Kihon.KuiCount(1)
        Else
            kgt = Blgdata.Kihon.KuiCount(0)
        End If

        ' Each pile's far-end level is printed beside point kzh_np(i).
        For i = 1 To kgt
            wx = Kzh.X(kzh_np(i))
            wy = Kzh.Y(kzh_np(i))
            cgx1 = Int((wx - x_min) * z_scl) : cgy1 = Int((y_max - wy) * z_scl)
            strA = Format$(wy, "0.000")
            Pic_bm.DrawString(strA, pyoji, Brushes.White, cgx1 + strSize, cgy1 - strSize / 2)
        Next
        ' The pens and the font are created on every call and released here; the shared stock Pens
        ' and Brushes are not disposed.
        pen1.Dispose()
        pen2.Dispose()
        pyoji.Dispose()
    End Sub
    ''' <summary>
    ''' Draws layer boundaries between the Nk pile axes of the current section, with Pos as the
    ''' fixed pile line. It copies each pile's layers into Dsl and finds where each level crosses
    ''' the axis pair kzh_np(i) - 1, kzh_np(i). It then draws the top layer as a surface line across
    ''' the picture and links matching boundaries of neighbouring piles. Unmatched boundaries go
    ''' down to the slot below the tip, and the outermost piles' boundaries are extended off both
    ''' edges. It needs kzh_np and the window from the last build.
    ''' </summary>
    Public Sub Draw_Doso_Line(ByVal Nk As Integer, ByVal Pos As Integer, ByVal Hoko As Integer, Pic_bm As Graphics)
        Dim i As Integer
        Dim j As Integer
        Dim gs As Integer, gs2 As Integer, gk As Integer
        Dim wg2 As Integer
        Dim wx As Double, wy As Double, wx2 As Double, wy2 As Double
        Dim gwx As Integer, gwy As Integer
        Dim wgx As Integer, wgy As Integer, wgx2 As Integer, wgy2 As Integer
        Dim gwx2 As Integer, gwy2 As Integer
        Dim w1 As Double, w2 As Double, w3 As Double, w4 As Double
        Dim kx As Double, ky As Double
        Dim gww As Integer
        Dim gow As Integer
        Dim gd1 As Integer, gd2 As Integer
        Dim ipx(3) As Single, ipy(3) As Single
        ' Every line is drawn in white first and then overdrawn with this red dotted pen, so the
        ' gaps between the dots show white.
        Dim pen1 As Pen = New System.Drawing.Pen(Color.Red)
        pen1.DashStyle = Drawing2D.DashStyle.Dot
        Dim Kui1(), Kui2() As Integer
        ReDim Kui1(Blgdata.Kihon.KuiCount(0))
        ReDim Kui2(Blgdata.Kihon.KuiCount(1))
        For gwk As Integer = 0 To Kui1.Length - 1
            Kui1(gwk) = gwk
        Next
        For gwk As Integer = 0 To Kui2.Length - 1
            Kui2(gwk) = gwk
        Next
        If Blgdata.sw_cpy_Dos(0) = 0 Then
            For gwk As Integer = 0 To Kui1.Length - 1
                Kui1(gwk) = Blgdata.Nm_cpy_Dos(0) + 1
            Next
        End If
        If Blgdata.sw_cpy_Dos(1) = 0 Then
            For gwk As Integer = 0 To Kui2.Length - 1
                Kui2(gwk) = Blgdata.Nm_cpy_Dos(1) + 1
            Next
        End If
        '土層点数の計測
        ReDim Dsl(Nk)
        ' Slots 0..Nk, each with 31 entries reset to zero, so an X still at 0 later counts as no
        ' crossing found.
        For i = 0 To Nk
            Dsl(i).Initialize()
        Next
        gs = 0
        If Hoko = 0 Then
            For i = 1 To Nk
                ' gs ends up as the largest layer count, although it is reused as a loop variable
                ' further on.
                Dsl(i).np = Include_Pile.Pile(Kui1(Pos)).KRow(Kui2(i)).Doso.Np
                If gs < Dsl(i).np Then gs = Dsl(i).np
                For j = 1 To Include_Pile.Pile(Kui1(Pos)).KRow(Kui2(i)).Doso.Np
                    If j = 1 Then
                        Dsl(i).hk(j) = Include_Pile.Pile(Pos).KRow(i).Doso.Hyoko(j)
                    Else
                        Dsl(i).hk(j) = Include_Pile.Pile(Kui1(Pos)).KRow(Kui2(i)).Doso.Hyoko(j)
                    End If
                    Dsl(i).n(j) = Include_Pile.Pile(Kui1(Pos)).KRow(Kui2(i)).Doso.N0(j)
                    Dsl(i).C0(j) = Include_Pile.Pile(Kui1(Pos)).KRow(Kui2(i)).Doso.C0(j)
                    Dsl(i).kz(j) = Include_Pile.Pile(Kui1(Pos)).KRow(Kui2(i)).Doso.kz(j)
                    Dsl(i).KH(j) = Include_Pile.Pile(Kui1(Pos)).KRow(Kui2(i)).Doso.KH(j)
                    Dsl(i).E0(j) = Include_Pile.Pile(Kui1(Pos)).KRow(Kui2(i)).Doso.E0(j)
                    Dsl(i).KC(j) = Include_Pile.Pile(Kui1(Pos)).KRow(Kui2(i)).Doso.khCal(j)
                    Dsl(i).kj(j) = Include_Pile.Pile(Kui1(Pos)).KRow(Kui2(i)).Doso.CKjun(j)
                    Dsl(i).SW(j) = 0
                Next
                ' Unused levels from np + 1 up to 20 are set 2 below the tip's y, so a boundary
                ' routed to an unused slot such as np + 2 ends beneath the pile.
                For j = Dsl(i).np + 1 To 20
                    Dsl(i).hk(j) = Kzh.Y(kzh_np(i)) - 2
                Next
            Next
        Else
            For i = 1 To Nk
                Dsl(i).np = Include_Pile.Pile(Kui1(i)).KRow(Kui2(Pos)).Doso.Np
                If gs < Dsl(i).np Then gs = Dsl(i).np
                For j = 1 To Include_Pile.Pile(Kui1(i)).KRow(Kui2(Pos)).Doso.Np
                    If j = 1 Then
                        Dsl(i).hk(j) = Include_Pile.Pile(i).KRow(Pos).Doso.Hyoko(j)
                    Else
                        Dsl(i).hk(j) = Include_Pile.Pile(Kui1(i)).KRow(Kui2(Pos)).Doso.Hyoko(j)
                    End If
                    Dsl(i).n(j) = Include_Pile.Pile(Kui1(i)).KRow(Kui2(Pos)).Doso.N0(j)
                    Dsl(i).C0(j) = Include_Pile.Pile(Kui1(i)).KRow(Kui2(Pos)).Doso.C0(j)
                    Dsl(i).kz(j) = Include_Pile.Pile(Kui1(i)).KRow(Kui2(Pos)).Doso.kz(j)
                    Dsl(i).KH(j) = Include_Pile.Pile(Kui1(i)).KRow(Kui2(Pos)).Doso.KH(j)
                    Dsl(i).E0(j) = Include_Pile.Pile(Kui1(i)).KRow(Kui2(Pos)).Doso.E0(j)
                    Dsl(i).KC(j) = Include_Pile.Pile(Kui1(i)).KRow(Kui2(Pos)).Doso.khCal(j)
                    Dsl(i).kj(j) = Include_Pile.Pile(Kui1(i)).KRow(Kui2(Pos)).Doso.CKjun(j)
                    Dsl(i).SW(j) = 0
                Next
                For j = Dsl(i).np + 1 To 20
                    Dsl(i).hk(j) = Kzh.Y(kzh_np(i)) - 2
                Next
            Next
        End If
        ' With a single pile the neighbour loops below do not run, so the crossings are computed
        ' here. Return codes -1, 2 and 3 fall back to the x of the axis start point.
        If Nk = 1 Then
            For j = 1 To Dsl(Nk).np
                wy = Dsl(Nk).hk(j)
                gww = funCal_ktn(-100, wy, 100, wy, Kzh.X(kzh_np(Nk) - 1), Kzh.Y(kzh_np(Nk) - 1), Kzh.X(kzh_np(Nk)), Kzh.Y(kzh_np(Nk)), kx, ky)
                If gww = -1 Or gww = 2 Or gww = 3 Then
                    wx = Kzh.X(kzh_np(Nk) - 1)
                Else
                    wx = kx
                End If
                Dsl(Nk).X(j) = wx
            Next
        End If
        ' Hoko 0: the surface breaks at KobaiPos(0) at level F_Suishin, and at KobaiPos(1) at the
        ' mean of F_Suishin and B_Suishin. It runs flat from pixel 2 to the first break and from
        ' the second break to zx_max - 2. Equal break positions push the second break to the right
        ' edge.
        If Hoko = 0 Then
            wx = Blgdata.Kihon.KobaiPos(0) : wy = Blgdata.Kihon.F_Suishin
            wx2 = Blgdata.Kihon.KobaiPos(1) : wy2 = (Blgdata.Kihon.F_Suishin + Blgdata.Kihon.B_Suishin) / 2
            ipx(1) = Int((wx - x_min) * z_scl) : ipy(1) = Int((y_max - wy) * z_scl)
            ipx(2) = Int((wx2 - x_min) * z_scl) : ipy(2) = Int((y_max - wy2) * z_scl)
            ipx(0) = 2 : ipy(0) = ipy(1)
            ipx(3) = zx_max - 2 : ipy(3) = ipy(2)
            If wx = wx2 Then
                ipx(2) = zx_max - 2
            End If
        Else
            ' Other directions: the line is flat from the left edge at the first pile's top layer
            ' level, and flat to the right edge at the last pile's level.
            wy = Include_Pile.Pile(1).KRow(Pos).Doso.Hyoko(1)
            For i = 0 To 1
                ipy(i) = Int((y_max - wy) * z_scl)
            Next
            wy = Include_Pile.Pile(Nk).KRow(Pos).Doso.Hyoko(1)
            For i = 2 To 3
                ipy(i) = Int((y_max - wy) * z_scl)
            Next
            ipx(0) = 2 : ipx(1) = 2 : ipx(2) = zx_max - 2 : ipx(3) = zx_max - 2
        End If
        ' j stays 1 throughout, so this pass draws only the top layer.
        j = 1
        For i = 1 To Nk - 1
            wy = Dsl(i).hk(j)
            gww = funCal_ktn(-100, wy, 100, wy, Kzh.X(kzh_np(i) - 1), Kzh.Y(kzh_np(i) - 1), Kzh.X(kzh_np(i)), Kzh.Y(kzh_np(i)), kx, ky)
            If gww = -1 Or gww = 2 Or gww = 3 Then
                wx = Kzh.X(kzh_np(i) - 1)
            Else
                wx = kx
            End If
            Dsl(i).X(j) = wx
            wgx = Int((wx - x_min) * z_scl) : wgy = Int((y_max - wy) * z_scl)
            wy2 = Dsl(i + 1).hk(1)
            gww = funCal_ktn(-100, wy2, 100, wy2, Kzh.X(kzh_np(i + 1) - 1), Kzh.Y(kzh_np(i + 1) - 1), Kzh.X(kzh_np(i + 1)), Kzh.Y(kzh_np(i + 1)), kx, ky)
            If gww = -1 Or gww = 2 Or gww = 3 Then
                wx2 = Kzh.X(kzh_np(i + 1) - 1)
            Else
                wx2 = kx
            End If
            Dsl(i + 1).X(j) = wx2
            gwx2 = Int((wx2 - x_min) * z_scl) : gwy2 = Int((y_max - wy2) * z_scl)
            ' A break point is used only when it lies strictly between the two piles' pixel x.
            ' Crossings at 100 and 300 with breaks at 150 and 400 route the line through 150 only.
            If wgx < ipx(1) And ipx(1) < gwx2 Then
                gd1 = 1
            Else
                gd1 = 0
            End If
            If wgx < ipx(2) And ipx(2) < gwx2 Then
                gd2 = 1
            Else
                gd2 = 0
            End If
            If gd1 Then
                If gd2 Then
                    Pic_bm.DrawLine(System.Drawing.Pens.White, wgx, wgy, ipx(1), ipy(1))
                    Pic_bm.DrawLine(System.Drawing.Pens.White, ipx(1), ipy(1), ipx(2), ipy(2))
                    Pic_bm.DrawLine(System.Drawing.Pens.White, ipx(2), ipy(2), gwx2, gwy2)
                    Pic_bm.DrawLine(pen1, wgx, wgy, ipx(1), ipy(1))
                    Pic_bm.DrawLine(pen1, ipx(1), ipy(1), ipx(2), ipy(2))
                    Pic_bm.DrawLine(pen1, ipx(2), ipy(2), gwx2, gwy2)
                Else
                    Pic_bm.DrawLine(System.Drawing.Pens.White, wgx, wgy, ipx(1), ipy(1))
                    Pic_bm.DrawLine(System.Drawing.Pens.White, ipx(1), ipy(1), gwx2, gwy2)
                    Pic_bm.DrawLine(pen1, wgx, wgy, ipx(1), ipy(1))
                    Pic_bm.DrawLine(pen1, ipx(1), ipy(1), gwx2, gwy2)
                End If
            Else
                If gd2 Then
                    Pic_bm.DrawLine(System.Drawing.Pens.White, wgx, wgy, ipx(2), ipy(2))
                    Pic_bm.DrawLine(System.Drawing.Pens.White, ipx(2), ipy(2), gwx2, gwy2)
                    Pic_bm.DrawLine(pen1, wgx, wgy, ipx(2), ipy(2))
                    Pic_bm.DrawLine(pen1, ipx(2), ipy(2), gwx2, gwy2)
                Else
                    Pic_bm.DrawLine(System.Drawing.Pens.White, wgx, wgy, gwx2, gwy2)
                    Pic_bm.DrawLine(pen1, wgx, wgy, gwx2, gwy2)
                End If
            End If
        Next
        '最後の1本だけの場合は特別処理をする（最上、中段共通）
        i = Nk
        ' The right end runs from the last pile's top crossing to ipx(3). It goes via the second
        ' break when the crossing is at or left of that break, and straight otherwise.
        wgx = ipx(3) : wgy = ipy(3)
        wgx2 = ipx(2) : wgy2 = ipy(2)
        wx = Dsl(i).X(j) : wy = Dsl(i).hk(j)
        gwx = Int((wx - x_min) * z_scl) : gwy = Int((y_max - wy) * z_scl)
        If gwx <= wgx2 Then
            Pic_bm.DrawLine(System.Drawing.Pens.White, wgx, wgy, wgx2, wgy2)
            Pic_bm.DrawLine(System.Drawing.Pens.White, gwx, gwy, wgx2, wgy2)
            Pic_bm.DrawLine(pen1, wgx, wgy, wgx2, wgy2)
            Pic_bm.DrawLine(pen1, gwx, gwy, wgx2, wgy2)
        Else
            Pic_bm.DrawLine(System.Drawing.Pens.White, gwx, gwy, wgx, wgy)
            Pic_bm.DrawLine(pen1, gwx, gwy, wgx, wgy)
        End If
        ' The left end is mirrored: it goes via the first break when the first pile's crossing is
        ' at or right of that break.
        i = 1
        wgx = ipx(1) : wgy = ipy(1)
        wgx2 = ipx(0) : wgy2 = ipy(0)
        wx2 = Dsl(i).X(j) : wy2 = Dsl(i).hk(j)
        gwx = Int((wx2 - x_min) * z_scl) : gwy = Int((y_max - wy2) * z_scl)
        If gwx >= wgx Then
            Pic_bm.DrawLine(System.Drawing.Pens.White, wgx, wgy, wgx2, wgy2)
            Pic_bm.DrawLine(System.Drawing.Pens.White, wgx, wgy, gwx, gwy)
            Pic_bm.DrawLine(pen1, wgx, wgy, wgx2, wgy2)
            Pic_bm.DrawLine(pen1, wgx, wgy, gwx, gwy)
        Else
            Pic_bm.DrawLine(System.Drawing.Pens.White, wgx2, wgy2, gwx, gwy)
            Pic_bm.DrawLine(pen1, wgx2, wgy2, gwx, gwy)
        End If
        w1 = 0.0 : w2 = 0.0
        w3 = 0.0 : w4 = 0.0
        ' For each pair of neighbours, boundaries 2..np of pile i are linked in order to
        ' boundaries of pile i + 1. A link needs entry j - 1 of pile i to have the same n, C0 and
        ' kz as the candidate's entry wg2 - 1. wg2 is the next candidate on pile i + 1, and
        ' SW(wg2) records the linked boundary j.
        For i = 1 To Nk - 1
            wg2 = 2
            For j = 2 To Dsl(i + 1).np
                Dsl(i + 1).SW(j) = 0
            Next
            For j = 2 To Dsl(i).np
                w2 = Dsl(i).hk(j)
                gww = funCal_ktn(-100, w2, 100, w2, Kzh.X(kzh_np(i) - 1), Kzh.Y(kzh_np(i) - 1), Kzh.X(kzh_np(i)), Kzh.Y(kzh_np(i)), kx, ky)
                If gww = -1 Or gww = 2 Or gww = 3 Then
                    w1 = Kzh.X(kzh_np(i) - 1)
                Else
                    w1 = kx
                End If
                Dsl(i).X(j) = w1
                wgx = Int((w1 - x_min) * z_scl) : wgy = Int((y_max - w2) * z_scl)
                ' On a direct match with the next candidate, the line is drawn to it and wg2
                ' advances. Running past the last boundary parks wg2 at np + 2, the slot below the
                ' tip.
                If Dsl(i).n(j - 1) = Dsl(i + 1).n(wg2 - 1) And
                        Dsl(i).C0(j - 1) = Dsl(i + 1).C0(wg2 - 1) And
                        Dsl(i).kz(j - 1) = Dsl(i + 1).kz(wg2 - 1) Then
                    w4 = Dsl(i + 1).hk(wg2)
                    gww = funCal_ktn(-100, w4, 100, w4, Kzh.X(kzh_np(i + 1) - 1), Kzh.Y(kzh_np(i + 1) - 1), Kzh.X(kzh_np(i + 1)), Kzh.Y(kzh_np(i + 1)), kx, ky)
                    If gww = -1 Or gww = 2 Or gww = 3 Then
                        w3 = Kzh.X(kzh_np(i + 1) - 1)
                    Else
                        w3 = kx
                    End If
                    Dsl(i + 1).X(wg2) = w3
                    Dsl(i + 1).SW(wg2) = j
                    gwx2 = Int((w3 - x_min) * z_scl) : gwy2 = Int((y_max - w4) * z_scl)
                    Pic_bm.DrawLine(pen1, wgx, wgy, gwx2, gwy2)
                    wg2 = wg2 + 1 : If wg2 > Dsl(i + 1).np Then wg2 = Dsl(i + 1).np + 2
                Else
                    ' Otherwise the remaining candidates are searched, and a gs past np means no
                    ' match.
                    For gs = wg2 To Dsl(i + 1).np
                        If Dsl(i).n(j - 1) = Dsl(i + 1).n(gs - 1) And
                                Dsl(i).C0(j - 1) = Dsl(i + 1).C0(gs - 1) And
                                Dsl(i).kz(j - 1) = Dsl(i + 1).kz(gs - 1) Then

                            Exit For
                        End If
                    Next
                    ' When pile i + 1 has only one layer, any layer of pile i with the same
                    ' properties counts as found, and gs becomes 1.
                    If Dsl(i + 1).np = 1 Then
                        gs2 = Dsl(i).np + 1
                        For gs = 1 To Dsl(i).np
                            If Dsl(i).n(gs) = Dsl(i + 1).n(1) And
                                   Dsl(i).C0(gs) = Dsl(i + 1).C0(1) And
                                   Dsl(i).kz(gs) = Dsl(i + 1).kz(1) Then
                                gs2 = gs
                                Exit For
                            End If
                        Next
                        If gs2 <= Dsl(i).np Then
                            gs = 1
                        End If
                    End If
                    If gs <= Dsl(i + 1).np Then
                        wg2 = gs
                    Else
                        ' With no match among the candidates, the line goes either to slot np + 2,
                        ' which then takes this layer's properties, or back to the previous
                        ' candidate.
                        If wg2 > Dsl(i + 1).np Then
                            wg2 = Dsl(i + 1).np + 2
                            Dsl(i + 1).n(wg2) = Dsl(i).n(j)
                            Dsl(i + 1).C0(wg2) = Dsl(i).C0(j)
                            Dsl(i + 1).kz(wg2) = Dsl(i).kz(j)
                            Dsl(i + 1).KH(wg2) = Dsl(i).KH(j)
                            Dsl(i + 1).E0(wg2) = Dsl(i).E0(j)
                            Dsl(i + 1).kj(wg2) = Dsl(i).kj(j)
                        Else
                            wg2 = wg2 - 1
                        End If
                        If wg2 < 0 Then
                            wg2 = 1
                        End If
                    End If
                    w4 = Dsl(i + 1).hk(wg2) : Dsl(i + 1).SW(wg2) = j
                    gww = funCal_ktn(-100, w4, 100, w4, Kzh.X(kzh_np(i + 1) - 1), Kzh.Y(kzh_np(i + 1) - 1), Kzh.X(kzh_np(i + 1)), Kzh.Y(kzh_np(i + 1)), kx, ky)
                    If gww = -1 Or gww = 2 Or gww = 3 Then
                        w3 = Kzh.X(kzh_np(i + 1) - 1)
                    Else
                        w3 = kx
                    End If
                    Dsl(i + 1).X(wg2) = w3
                    gwx2 = Int((w3 - x_min) * z_scl) : gwy2 = Int((y_max - w4) * z_scl)
                    Pic_bm.DrawLine(pen1, wgx, wgy, gwx2, gwy2)
                    wg2 = wg2 + 1 : If wg2 > Dsl(i + 1).np Then wg2 = Dsl(i + 1).np + 2
                End If
            Next
            ' The last link drawn is kept as the segment (wx, wy)-(wx2, wy2) for the crossing test
            ' in the pass below.
            wx = w1 : wy = w2 : wx2 = w3 : wy2 = w4
            wg2 = 2
            ' Second pass over pile i + 1: boundaries never linked (SW 0) are traced back to a
            ' boundary of pile i with equal properties, searching from wg2 through np + 2.
            For j = 2 To Dsl(i + 1).np
                If Dsl(i + 1).SW(j) = 0 Then
                    w4 = Dsl(i + 1).hk(j)
                    gww = funCal_ktn(-100, w4, 100, w4, Kzh.X(kzh_np(i + 1) - 1), Kzh.Y(kzh_np(i + 1) - 1), Kzh.X(kzh_np(i + 1)), Kzh.Y(kzh_np(i + 1)), kx, ky)
                    If gww = -1 Or gww = 2 Or gww = 3 Then
                        w3 = Kzh.X(kzh_np(i + 1) - 1)
                    Else
                        w3 = kx
                    End If
                    Dsl(i + 1).X(j) = w3
                    gwx2 = Int((w3 - x_min) * z_scl) : gwy2 = Int((y_max - w4) * z_scl)
                    gow = 0
                    For gk = wg2 To Dsl(i).np + 2
                        If Dsl(i).n(gk) = Dsl(i + 1).n(j) And Dsl(i).C0(gk) = Dsl(i + 1).C0(j) And Dsl(i).kz(gk) = Dsl(i + 1).kz(j) Then
                            gow = 1
                            Exit For
                        End If
                    Next

                    ' A one-layer pile i matches through its only layer, giving gk = 1.
                    If Dsl(i).np = 1 Then
                        gs2 = Dsl(i + 1).np + 1
                        For gk = 1 To Dsl(i + 1).np
                            If Dsl(i).n(1) = Dsl(i + 1).n(gk) And Dsl(i).C0(1) = Dsl(i + 1).C0(gk) And Dsl(i).kz(1) = Dsl(i + 1).kz(gk) Then
                                gs2 = gk
                                Exit For
                            End If
                        Next
                        If gs2 <= Dsl(i + 1).np Then
                            gk = 1
                        End If
                    End If

                    If gk <= Dsl(i).np Then
                        wg2 = gk
                    ElseIf gk > Dsl(i).np And gow = 1 Then
                        wg2 = gk
                    Else
                        If wg2 > Dsl(i).np Then
                            wg2 = Dsl(i).np + 2
                        Else
                            wg2 = wg2 - 1
                        End If
                    End If
                    If wg2 < 0 Then
                        wg2 = 1
                    End If
                    w2 = Dsl(i).hk(wg2)
                    gww = funCal_ktn(-100, w2, 100, w2, Kzh.X(kzh_np(i) - 1), Kzh.Y(kzh_np(i) - 1), Kzh.X(kzh_np(i)), Kzh.Y(kzh_np(i)), kx, ky)
                    If gww = -1 Or gww = 2 Or gww = 3 Then
                        w1 = Kzh.X(kzh_np(i) - 1)
                    Else
                        w1 = kx
                    End If
                    ' If the new link and the last link from the first pass give any code except 3
                    ' and -1, the new link is redirected to pile i's slot np + 2 below the tip.
                    gww = funCal_ktn(w1, w2, w3, w4, wx, wy, wx2, wy2, kx, ky)

                    If gww <> 3 And gww <> -1 Then
                        wg2 = wg2
                        wg2 = Dsl(i).np + 2
                        w2 = Dsl(i).hk(wg2)
                        gww = funCal_ktn(-100, w2, 100, w2, Kzh.X(kzh_np(i) - 1), Kzh.Y(kzh_np(i) - 1), Kzh.X(kzh_np(i)), Kzh.Y(kzh_np(i)), kx, ky)
                        If gww = -1 Or gww = 2 Or gww = 3 Then
                            w1 = Kzh.X(kzh_np(i) - 1)
                        Else
                            w1 = kx
                        End If
                    End If
                    wgx = Int((w1 - x_min) * z_scl) : wgy = Int((y_max - w2) * z_scl)
                    Pic_bm.DrawLine(pen1, wgx, wgy, gwx2, gwy2)
                Else
                    w1 = Dsl(i + 1).X(j) : w2 = Dsl(i + 1).hk(j)
                End If
            Next
        Next
        ' Boundaries of the last pile are extended horizontally to pixel x 999. An X of 0 counts
        ' as no crossing, and then the x stored in slot np + 2 is used.
        For i = 2 To 30
            w2 = Dsl(Nk).hk(i)
            If Dsl(Nk).X(i) <> 0 Or Dsl(Nk).X(Dsl(Nk).np + 2) <> 0 Then
                If Dsl(Nk).X(i) <> 0 Then
                    w1 = Dsl(Nk).X(i)
                Else
                    w1 = Dsl(Nk).X(Dsl(Nk).np + 2)
                End If
                wgx = Int((w1 - x_min) * z_scl) : wgy = Int((y_max - w2) * z_scl)
                wg2 = 999 : gwy2 = wgy
                Pic_bm.DrawLine(pen1, wgx, wgy, wg2, gwy2)
            End If
        Next
        ' The first pile's boundaries extend left to pixel x -999 in the same way.
        For i = 2 To 30
            w2 = Dsl(1).hk(i)
            If Dsl(1).X(i) <> 0 Or Dsl(1).X(Dsl(1).np + 2) <> 0 Then
                If Dsl(1).X(i) <> 0 Then
                    w1 = Dsl(1).X(i)
                Else
                    w1 = Dsl(1).X(Dsl(1).np + 2)
                End If
                wgx = Int((w1 - x_min) * z_scl) : wgy = Int((y_max - w2) * z_scl)
                wg2 = -999 : gwy2 = wgy
                Pic_bm.DrawLine(pen1, wgx, wgy, wg2, gwy2)
            End If
        Next
        pen1.Dispose()
    End Sub
    ''' <summary>
    ''' Zooms in to a dragged rectangle. Both pixel corners are converted to world coordinates as in
    ''' GzToKz, and rectangles under 0.3 units on either side are ignored. A margin of 0.1 (span
    ''' under 10) or 1 percent is added, and Mk_Pir_Scl refits the aspect. Dragging (50, 40) to
    ''' (150, 120) at z_scl 10 with x_min 0 and y_max 30 gives x 5..15 and y 18..26, which become
    ''' 4.9..15.1 and 17.9..26.1.
    ''' </summary>
    Public Sub Big_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, ByVal Pic_gm As PictureBox)
        Dim wx As Double, wy As Double, wx2 As Double, wy2 As Double, wx_min As Double, wy_min As Double, wx_max As Double, wy_max As Double
        ' z_scl stays 0 until a build has fitted a window.
        If z_scl <= 0 Then Exit Sub
        wy = -(gya - zy_min) / z_scl + y_max : wy2 = -(gyb - zy_min) / z_scl + y_max
        wx = (gxa - zx_min) / z_scl + x_min : wx2 = (gxb - zx_min) / z_scl + x_min
        If Math.Abs(wx - wx2) < 0.3 Or Math.Abs(wy - wy2) < 0.3 Then Exit Sub
        If wx < wx2 Then x_max = wx2 : x_min = wx Else x_max = wx : x_min = wx2
        If wy < wy2 Then y_max = wy2 : y_min = wy Else y_max = wy : y_min = wy2
        If x_max - x_min < 10 Then
            wx_max = x_max + 0.1 : wx_min = x_min - 0.1
        Else
            wx_max = x_max + (x_max - x_min) * 0.01
            wx_min = x_min - (x_max - x_min) * 0.01
        End If
        If y_max - y_min < 10 Then
            wy_max = y_max + 0.1 : wy_min = y_min - 0.1
        Else
            wy_max = y_max + (y_max - y_min) * 0.01
            wy_min = y_min - (y_max - y_min) * 0.01
        End If
        x_min = wx_min : y_min = wy_min
        x_max = wx_max : y_max = wy_max
        Mk_Pir_Scl()
    End Sub
    ''' <summary>
    ''' Zooms out. scosu is the smaller ratio of drag size to window size, and the window's
    ''' distances from the drag centre are divided by it, about the window's own centre. A window of
    ''' x 0..100 with a drag of 40..60 gives scosu 0.2 (if the y ratio is no smaller), and x becomes
    ''' -200..300.
    ''' </summary>
    Public Sub Small_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, ByVal Pic_gm As PictureBox)
        Dim wx As Double, wy As Double, wx2 As Double, wy2 As Double, _
            wx3 As Double, wy3 As Double, wx0 As Double, wy0 As Double
        Dim wxa As Double, wya As Double, wxb As Double, wyb As Double
        If z_scl <= 0 Then Exit Sub
        wy = -(gya - zy_min) / z_scl + y_max : wy2 = -(gyb - zy_min) / z_scl + y_max
        wx = (gxa - zx_min) / z_scl + x_min : wx2 = (gxb - zx_min) / z_scl + x_min
        If Math.Abs(wx - wx2) < 0.01 Or Math.Abs(wy - wy2) < 0.01 Then Exit Sub
        wx3 = (wx + wx2) / 2 : wy3 = (wy + wy2) / 2
        wx0 = (x_min + x_max) / 2 : wy0 = (y_min + y_max) / 2
        wxa = (x_max - wx3) : wxb = (wx3 - x_min) : wya = (y_max - wy3) : wyb = (wy3 - y_min)
        Dim xsu As Double, ysu As Double, scosu As Double
        xsu = Math.Abs(wx - wx2) / (x_max - x_min)
        ysu = Math.Abs(wy - wy2) / (y_max - y_min)
        If xsu < ysu Then scosu = xsu Else scosu = ysu
        If wx < wx2 Then
            x_max = wx0 + wxa / scosu : x_min = wx0 - wxb / scosu
        Else
            x_max = wx0 + wxa / scosu : x_min = wx0 - wxb / scosu
        End If
        If wy < wy2 Then
            y_max = wy0 + wya / scosu : y_min = wy0 - wyb / scosu
        Else
            y_max = wy0 + wya / scosu : y_min = wy0 - wyb / scosu
        End If
        Mk_Pir_Scl()
    End Sub
    ''' <summary>
    ''' Pans by 10 pixels converted to world units at the current scale, which is 0.5 units at z_scl
    ''' 20. dsw 0 lowers the window so the drawing moves up, dsw 1 moves it down, dsw 2 moves the
    ''' drawing left, and any other value moves it right. The scale is unchanged, and nothing is
    ''' repainted here.
    ''' </summary>
    Public Sub Move_Disp(ByVal dsw As Integer, ByVal Pic_gm As PictureBox)
        If dsw = 0 Then
            y_min = y_min - 10 / z_scl
            y_max = y_max - 10 / z_scl
        ElseIf dsw = 1 Then
            y_min = y_min + 10 / z_scl
            y_max = y_max + 10 / z_scl
        ElseIf dsw = 2 Then
            x_min = x_min + 10 / z_scl
            x_max = x_max + 10 / z_scl
        Else
            x_min = x_min - 10 / z_scl
            x_max = x_max - 10 / z_scl
        End If

    End Sub
    ''' <summary>
    ''' Inverse of KzToGz. zx_min and zy_min are 0 for a client rectangle, so the offsets agree with
    ''' it.
    ''' </summary>
    Public Sub GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
        kx = (Gx - zx_min) / z_scl + x_min
        ky = -(Gy - zy_min) / z_scl + y_max
    End Sub
    ''' <summary>
    ''' Int rounds toward negative infinity, so points left of or above the window give negative
    ''' pixels; for example, -0.5 becomes -1.
    ''' </summary>
    Public Sub KzToGz(ByVal kx As Double, ByVal ky As Double, ByRef Gx As Integer, ByRef Gy As Integer)
        Gx = Int((kx - x_min) * z_scl)
        Gy = Int((y_max - ky) * z_scl)
    End Sub
End Module
