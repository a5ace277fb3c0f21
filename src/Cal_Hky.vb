Imports System.IO
''' <summary>
''' 杭補強部の検討（コンクリート被覆・鉄板被覆）。
''' OpenFile_Hky_kg(r) が PirMatrix.exe の補強部断面力 kekkaHk{r}.dat を読み、Cal_KuiHky(r) が
''' 補強杭（Pile().KRow().Hky.sw_Hokyo = 1:コンクリート被覆, 2:鉄板被覆）ごと・ケースごとに検討し、
''' 結果を HKhn(r).Sekkei に入れる。SaveFile_Hky(r, Sekkei) がそれを kekkaH{r}.dat に書く。
'''
''' 計算（許容応力度法の考え方による通常の鉄筋コンクリート合成断面の式）:
''' ・コンクリート被覆: 鋼管（D, t）＋コンクリート（外径 Dc = D + 2・Atsu_C）＋軸方向鉄筋（TK_Num 本、
'''   径 Tekkn、かぶり YkKb の位置の円周上）の換算断面（ヤング係数比 n = 15）で
'''   σc = N/At + M/It・Dc/2 ≦ σca = f'ck/3、鋼管 σs = n (N/At + M/It・D/2) ≦ σsa、
'''   終局曲げ Md ≦ Mud = (鋼管の全塑性モーメント + 鉄筋の抵抗モーメント)/γb (γb = 1.1)、
'''   ひび割れ幅 w = 1.1 {4c + 0.7(cs − φ)} (σse/Es + 150×10^-6) ≦ wa = 0.0035c（Gnk.Wlim があればその係数）、
'''   スタッド必要本数 = 被覆部へ伝える力 / Qa（Qa = 9.4 d^2 √f'ck、H/d < 5.5 のとき 1.72 d H √f'ck）≦ 段数×本数。
''' ・鉄板被覆: 鋼管＋鋼板（外径 KuiKei_S、自動計算は D + 2・Atsu_S、厚さ Atsu_S）の合成断面の応力度・終局曲げ、
'''   鋼板へ伝える力を周方向すみ肉溶接（π・Dp）とスロット溶接（Slt_N × 2・Slt_L）で受けるのに必要なのど厚
'''   a = F / (τa・ΣL) ≦ 溶接のど厚 Yst_nd × 低減率 YstTgn。τa = 80/105/120/145 N/mm2（SM400/490/520/570）。
''' 常時（ケース 0）以外の許容値は 1.5 倍。f'ck は Blgdata.Kihon.Fck（0 のとき 24 N/mm2）。
'''
''' HKhn(r).Sekkei の形式: HKY_NV 個ずつの行の並び（行数 = Length / HKY_NV）。各行の値は Sk_* の添字のとおり。
''' </summary>
Module Cal_Hky

    ''' <summary>
    ''' Every result row holds this many Doubles, one per Sk_* index from 0 to 20. SaveFile_Hky
    ''' writes exactly this many per row and Read_Hky_Result reads exactly this many. Adding a field
    ''' therefore means raising this count, and kekkaH files written with a different count will no
    ''' longer be read back.
    ''' </summary>
    Public Const HKY_NV As Integer = 21
    Public Const Sk_Case As Integer = 0      ' ケース番号
    Public Const Sk_Pile As Integer = 1      ' 骨組の杭番号 (1..)
    Public Const Sk_Hokyo As Integer = 2     ' 1:コンクリート被覆 2:鉄板被覆
    ''' <summary>
    ''' Cal_Hky_Row fills only the slots of its own branch on a zeroed array. For steel-plate rows,
    ''' Sk_Sc, Sk_Sca, Sk_Wc, Sk_Wa and the four stud slots stay 0. For concrete rows, the three
    ''' throat slots stay 0.
    ''' </summary>
    Public Const Sk_Sc As Integer = 3        ' コンクリートの圧縮応力度 (N/mm2)
    Public Const Sk_Sca As Integer = 4       ' 許容値
    Public Const Sk_Ss As Integer = 5        ' 鋼材の応力度 (N/mm2)
    Public Const Sk_Ssa As Integer = 6       ' 許容値
    Public Const Sk_Md As Integer = 7        ' 設計曲げモーメント (kN・m)
    Public Const Sk_Mud As Integer = 8       ' 終局曲げ耐力 (kN・m)
    Public Const Sk_Wc As Integer = 9        ' ひび割れ幅 (mm)
    Public Const Sk_Wa As Integer = 10       ' 許容ひび割れ幅 (mm)
    Public Const Sk_StdReqT As Integer = 11  ' スタッド必要本数 上部
    Public Const Sk_StdPrvT As Integer = 12  ' スタッド本数 上部
    Public Const Sk_StdReqB As Integer = 13  ' スタッド必要本数 下部
    Public Const Sk_StdPrvB As Integer = 14  ' スタッド本数 下部
    Public Const Sk_AreqT As Integer = 15    ' 必要のど厚 上部 (mm)
    Public Const Sk_AreqB As Integer = 16    ' 必要のど厚 下部 (mm)
    Public Const Sk_Aprv As Integer = 17     ' 有効のど厚 (mm)
    ''' <summary>
    ''' This is 1 only when every check of the row's own branch passes. A concrete row without
    ''' usable stud data is always 0.
    ''' </summary>
    Public Const Sk_OK As Integer = 18       ' 1:すべて満足 0:不可
    ''' <summary>
    ''' Sk_Pile, Sk_Line and Sk_Row are filled by Cal_KuiHky after Cal_Hky_Row returns, not by
    ''' Cal_Hky_Row itself.
    ''' </summary>
    Public Const Sk_Line As Integer = 19     ' Pile(line)
    Public Const Sk_Row As Integer = 20      ' KRow(row)

    ' 鉄筋 D10〜D51 の公称直径 (mm) と断面積 (mm2)（Hky.Tekkn が添字）
    Private ReadOnly TK_Dia() As Double = {9.53, 12.7, 15.9, 19.1, 22.2, 25.4, 28.6, 31.8, 34.9, 38.1, 41.3, 50.8}
    ''' <summary>
    ''' TK_Dia and TK_Area are indexed by the same clamped bar number, and the clamp uses
    ''' TK_Dia.Length, so both arrays must keep the same length.
    ''' </summary>
    Private ReadOnly TK_Area() As Double = {71.33, 126.7, 198.6, 286.5, 387.1, 506.7, 642.4, 794.2, 956.6, 1140.0, 1340.0, 2027.0}
    ' 杭材（SKK400/SKK490/HT570PC）の許容応力度と降伏点、鋼板（SM400〜570）の降伏点と溶接の許容せん断応力度 (N/mm2)
    Private ReadOnly Kui_Sa() As Double = {140, 185, 255}
    ''' <summary>
    ''' Kui_Sa and Kui_Fy share the pile-material index g (clamped to 0..2), so their entries must
    ''' stay in the same order.
    ''' </summary>
    Private ReadOnly Kui_Fy() As Double = {235, 315, 450}
    ''' <summary>
    ''' Ita_Fy and Yst_Ta share the plate-material index kz (clamped to 0..3).
    ''' </summary>
    Private ReadOnly Ita_Fy() As Double = {235, 315, 355, 450}
    Private ReadOnly Yst_Ta() As Double = {80, 105, 120, 145}

    ''' <summary>補強部の断面力 (c, 杭, N, M上, S上, M下, S下)。OpenFile_Hky_kg が方向ごとに読む。</summary>
    Public HkyKg(3) As List(Of Double())

    '*******************************************************************************
    '　　機能：	補強部の断面力ファイル(kekkaHk{r}.dat)の読込み
    '　返　　値	：  補強杭の断面力の数（0:補強の検討なし）
    '*******************************************************************************
    Public Function OpenFile_Hky_kg(ByVal r As Integer) As Integer

        ' Both the force list and the result array are reset before reading, so a missing or
        ' unreadable file leaves this direction with no forces and no result rows.
        HkyKg(r) = New List(Of Double())
        HKhn(r).Sekkei = New Double() {}
        Try
            Using sr As New StreamReader(PIR_PATH & "\kekkaHk" & r.ToString & ".dat", System.Text.Encoding.GetEncoding("Shift-JIS"))
                Do While sr.Peek() >= 0
                    Dim ya() As String = sr.ReadLine().Split(","c)
                    ' Only lines tagged HK with at least eight fields are kept, and only fields 1
                    ' to 7 are stored. Val turns non-numeric text into 0 instead of failing.
                    If ya(0) = "HK" And ya.Length >= 8 Then
                        HkyKg(r).Add(New Double() {Val(ya(1)), Val(ya(2)), Val(ya(3)), Val(ya(4)), Val(ya(5)), Val(ya(6)), Val(ya(7))})
                    End If
                Loop
            End Using
        Catch ex As Exception
            ' On any exception the rows read so far are dropped, so the list holds either the
            ' whole file or nothing.
            HkyKg(r).Clear()
        End Try
        Return HkyKg(r).Count

    End Function

    '*******************************************************************************
    '　　機能：	杭補強部の検討（結果は HKhn(r).Sekkei）
    '*******************************************************************************
    Public Sub Cal_KuiHky(ByVal r As Integer)

        ' HkyKg and HKhn are indexed by r, while the frame piles are looked up by the k that
        ' FILE_IO.Cal_R2K returns for r.
        Dim k As Integer = FILE_IO.Cal_R2K(r)
        Dim Lines() As Integer = Nothing, Rows() As Integer = Nothing
        Dim Pos() As Double = Nothing
        Dim Out As New List(Of Double)

        ' Forces are read only when this direction has never been read. A list that was read and
        ' came back empty is not reread here.
        If HkyKg(r) Is Nothing Then OpenFile_Hky_kg(r)
        ' Lines and Rows are filled for direction k. The pile number in each force line is a
        ' 1-based index into them.
        FILE_IO.Cal_FramePiles(k, Lines, Rows, Pos)

        For Each f As Double() In HkyKg(r)
            Dim c As Integer = CInt(f(0)), i As Integer = CInt(f(1))
            ' Force lines whose pile number lies outside 1..Lines.Length are skipped without a
            ' message.
            If i < 1 Or i > Lines.Length Then Continue For
            ' Fields 2 to 6 of the force line are passed as N, Mt, St, Mb, Sb, matching the stored
            ' order: case, pile, N, top M, top S, bottom M, bottom S.
            Dim v() As Double = Cal_Hky_Row(FILE_IO.Cal_Pile(Lines(i - 1), Rows(i - 1)), c, f(2), f(3), f(4), f(5), f(6))
            ' Cal_Hky_Row returns Nothing when the pile's sw_Hokyo is neither 1 nor 2, so piles
            ' without that reinforcement add no row.
            If v Is Nothing Then Continue For
            v(Sk_Pile) = i : v(Sk_Line) = Lines(i - 1) : v(Sk_Row) = Rows(i - 1)
            ' Rows are appended flat in force-file order, HKY_NV values each, so row m starts at m
            ' × HKY_NV.
            Out.AddRange(v)
        Next

        HKhn(r).Sekkei = Out.ToArray()

    End Sub

    ' 1 本の補強杭・1 ケースの検討
    Private Function Cal_Hky_Row(ByRef p As Pile_Shgn_Data, ByVal c As Integer, ByVal N As Double, _
                                 ByVal Mt As Double, ByVal St As Double, ByVal Mb As Double, ByVal Sb As Double) As Double()

        ' The array starts all zero, and each branch fills only its own slots.
        Dim v(HKY_NV - 1) As Double
        ' Case 0 keeps the base allowables. Any other case multiplies σca, σsa, the stud capacity
        ' Qa and the weld stress τa by 1.5. Mud and the crack-width limit are not scaled.
        Dim fac As Double = IIf(c = 0, 1.0, 1.5)
        ' N is converted to N and M to N·mm below, so the stresses come out in N/mm2 only when D
        ' and t are in mm. t is the first entry of Atsusa.
        Dim D As Double = p.Kui.Kuikei, t As Double = p.Kui.Atsusa(0)
        Dim Di As Double = D - 2 * t
        ' An out-of-range pile material number is clamped to the nearest table entry rather than
        ' failing.
        Dim g As Integer = Math.Max(0, Math.Min(2, p.Kui.kui(0)))
        Dim Ap As Double = Math.PI / 4 * (D ^ 2 - Di ^ 2)
        Dim Ip As Double = Math.PI / 64 * (D ^ 4 - Di ^ 4)
        ' The design moment is the larger magnitude of the top and bottom moments. For example, Mt
        ' = −120 and Mb = 80 give Mmax = 120 kN·m.
        Dim Mmax As Double = Math.Max(Math.Abs(Mt), Math.Max(Math.Abs(Mb), 0))
        ' Only the magnitude of the axial force is used, converted from kN to N.
        Dim Na As Double = Math.Abs(N) * 1000.0           ' N
        Dim Mn As Double = Mmax * 1000000.0               ' N・mm
        Dim ok As Boolean = True

        v(Sk_Case) = c
        v(Sk_Hokyo) = p.Hky.sw_Hokyo
        v(Sk_Md) = Mmax

        Select Case p.Hky.sw_Hokyo
            Case 1
                ' An Fck of 0 or less falls back to 24 N/mm2, and this value also feeds the stud
                ' capacity below.
                Dim fck As Double = IIf(Blgdata.Kihon.Fck > 0, Blgdata.Kihon.Fck, 24.0)
                Dim nE As Double = 15.0
                Dim Dc As Double = D + 2 * p.Hky.Atsu_C
                ' The bar number is clamped to 0..11, and a negative bar count becomes 0 bars.
                Dim tk As Integer = Math.Max(0, Math.Min(TK_Dia.Length - 1, p.Hky.Tekkn))
                Dim db As Double = TK_Dia(tk), ab As Double = TK_Area(tk)
                Dim nb As Integer = Math.Max(0, p.Hky.TK_Num)
                ' When YkKb is not positive, the cover defaults to half the concrete thickness.
                ' For example, Atsu_C = 200 gives cov = 100, and with Dc = D + 400 that gives rs =
                ' D/2 + 100.
                Dim cov As Double = IIf(p.Hky.YkKb > 0, p.Hky.YkKb, p.Hky.Atsu_C / 2)
                Dim rs As Double = Dc / 2 - cov
                Dim Ac As Double = Math.PI / 4 * (Dc ^ 2 - D ^ 2)
                Dim Ic As Double = Math.PI / 64 * (Dc ^ 4 - D ^ 4)
                ' Bars spread evenly on a circle of radius rs contribute nb·ab·rs²/2. For example,
                ' 8 bars of 286.5 mm2 at rs = 500 give 286,500,000 mm4.
                Dim Ib As Double = nb * ab * rs ^ 2 / 2
                ' The section is transformed into concrete units: the steel area and inertia (pipe
                ' plus bars) are multiplied by nE = 15.
                Dim At As Double = Ac + nE * (Ap + nb * ab)
                Dim It As Double = Ic + nE * (Ip + Ib)

                ' Concrete stress is taken at the outer face Dc/2. Steel stress below is taken at
                ' the pipe outer face D/2 and multiplied by nE to return to steel units.
                v(Sk_Sc) = Na / At + Mn / It * Dc / 2
                v(Sk_Sca) = fck / 3 * fac
                v(Sk_Ss) = nE * (Na / At + Mn / It * D / 2)
                v(Sk_Ssa) = Kui_Sa(g) * fac
                ' Mud adds two parts: the full plastic moment of the pipe, (D³ − Di³)/6 · Fy, and
                ' the moment of all bars at 345 N/mm2, whose half-circle resultants act 2·rs/π
                ' from the centre. The sum is converted from N·mm to kN·m and divided by 1.1.
                v(Sk_Mud) = ((D ^ 3 - Di ^ 3) / 6 * Kui_Fy(g) + nb * ab * 345.0 * rs * 2 / Math.PI) / 1000000.0 / 1.1

                ' ひび割れ幅（鉄筋の引張応力度から）
                Dim sse As Double = nE * (Mn / It * rs - Na / At)
                Dim cc As Double = cov - db / 2
                ' cs is the bar spacing along the bar circle, and it is 0 with no bars. Max(1, nb)
                ' only guards the division.
                Dim cs As Double = IIf(nb > 0, 2 * Math.PI * rs / Math.Max(1, nb), 0)
                ' Example: cc = 90, cs = 400, db = 22.2 and sse = 100 give 1.1 × (360 + 0.7 ×
                ' 377.8) × (0.0005 + 0.00015) ≈ 0.447 mm.
                v(Sk_Wc) = IIf(sse > 0, 1.1 * (4 * cc + 0.7 * Math.Max(0, cs - db)) * (sse / 200000.0 + 0.00015), 0)
                ' The limit is a coefficient times cc: Wlim when positive, 0.0035 otherwise. For
                ' example, cc = 90 gives 0.315 mm by default.
                v(Sk_Wa) = IIf(Blgdata.Gnk.Wlim > 0, Blgdata.Gnk.Wlim, 0.0035) * cc

                ' スタッド
                Dim sd As Double = p.Hky.Std_j, sh As Double = p.Hky.Std_h
                Dim Qa As Double = 0
                ' Qa stays 0 when either stud dimension is missing. The required counts are then
                ' 0, but the OK test below still fails because it requires Qa > 0.
                If sd > 0 And sh > 0 Then
                    ' Example: d = 19 and H = 100 give H/d ≈ 5.26 < 5.5, so in case 0 Qa = 1.72 ×
                    ' 19 × 100 × √24 ≈ 16,010 N.
                    Qa = IIf(sh / sd >= 5.5, 9.4 * sd ^ 2 * Math.Sqrt(fck), 1.72 * sd * sh * Math.Sqrt(fck)) * fac
                End If
                ' shr and shm are the parts of the transformed area and inertia that belong to the
                ' concrete and bars. They serve as the shares of N and M that the studs must pass
                ' into the encasement.
                Dim shr As Double = (Ac + nE * nb * ab) / At
                Dim shm As Double = (Ic + nE * Ib) / It
                ' The force for each end is the axial share plus a couple 2M/Dc scaled by the
                ' bending share. Each end uses its own moment rather than Mmax.
                Dim Ft As Double = Na * shr + 2 * Math.Abs(Mt) * 1000000.0 * shm / Dc
                Dim Fb As Double = Na * shr + 2 * Math.Abs(Mb) * 1000000.0 * shm / Dc
                ' The required count is rounded up to whole studs, and it is 0 when Qa is 0.
                v(Sk_StdReqT) = IIf(Qa > 0, Math.Ceiling(Ft / Qa), 0)
                v(Sk_StdReqB) = IIf(Qa > 0, Math.Ceiling(Fb / Qa), 0)
                ' Provided studs are stages times studs per stage, with index 0 for the top and 1
                ' for the bottom.
                v(Sk_StdPrvT) = p.Hky.TKDan(0) * p.Hky.TKHon(0)
                v(Sk_StdPrvB) = p.Hky.TKDan(1) * p.Hky.TKHon(1)

                ok = v(Sk_Sc) <= v(Sk_Sca) And v(Sk_Ss) <= v(Sk_Ssa) And v(Sk_Md) <= v(Sk_Mud) And v(Sk_Wc) <= v(Sk_Wa)
                ok = ok And Qa > 0 And v(Sk_StdReqT) <= v(Sk_StdPrvT) And v(Sk_StdReqB) <= v(Sk_StdPrvB)

            Case 2
                Dim tp As Double = p.Hky.Atsu_S
                ' The plate outer diameter comes from the input only when sw_Kei_S is set and
                ' KuiKei_S is positive. Otherwise D + 2·tp is used, which places the plate
                ' directly on the pipe.
                Dim Dp As Double = IIf(p.Hky.sw_Kei_S <> 0 And p.Hky.KuiKei_S > 0, p.Hky.KuiKei_S, D + 2 * tp)
                Dim Dpi As Double = Dp - 2 * tp
                Dim kz As Integer = Math.Max(0, Math.Min(3, p.Hky.Kzi))
                Dim Apl As Double = Math.PI / 4 * (Dp ^ 2 - Dpi ^ 2)
                Dim Ipl As Double = Math.PI / 64 * (Dp ^ 4 - Dpi ^ 4)
                ' Both parts are steel, so areas and inertias add without a modular ratio.
                Dim A As Double = Ap + Apl, I As Double = Ip + Ipl

                ' The stress at the plate outer face Dp/2 is checked against the pile steel
                ' allowable Kui_Sa(g).
                v(Sk_Ss) = Na / A + Mn / I * Dp / 2
                v(Sk_Ssa) = Kui_Sa(g) * fac
                v(Sk_Mud) = ((D ^ 3 - Di ^ 3) / 6 * Kui_Fy(g) + (Dp ^ 3 - Dpi ^ 3) / 6 * Ita_Fy(kz)) / 1000000.0 / 1.1

                ' 溶接：鋼板へ伝える力を周溶接とスロット溶接で受ける
                Dim ta As Double = Yst_Ta(kz) * fac
                ' YstTgn is accepted as either a fraction or a percentage. A value of 80 becomes
                ' 0.8, 0.9 stays 0.9, and 0 or less means no reduction.
                Dim red As Double = p.Hky.YstTgn
                If red > 1 Then red = red / 100
                If red <= 0 Then red = 1
                v(Sk_Aprv) = p.Hky.Yst_nd * red
                ' e = 0 uses the top moment and slot entry 0, and e = 1 uses the bottom.
                For e As Integer = 0 To 1
                    Dim Me_ As Double = IIf(e = 0, Math.Abs(Mt), Math.Abs(Mb)) * 1000000.0
                    ' The force into the plate is the axial share by area plus a couple 2M/Dp
                    ' scaled by the plate's share of the inertia.
                    Dim Fp As Double = Na * Apl / A + 2 * Me_ * Ipl / I / Dp
                    Dim Lw As Double = Math.PI * Dp
                    ' Each slot adds twice its length, and slots count only when the Slt_N array
                    ' exists.
                    If Not p.Hky.Slt_N Is Nothing Then Lw += 2 * p.Hky.Slt_N(e) * p.Hky.Slt_L(e)
                    ' Example: Fp = 1,000,000 N, ta = 80 and Dp = 800 with no slots give ΣL ≈ 2513
                    ' mm and a required throat of about 4.97 mm.
                    v(IIf(e = 0, Sk_AreqT, Sk_AreqB)) = Fp / (ta * Lw)
                Next
                ok = v(Sk_Ss) <= v(Sk_Ssa) And v(Sk_Md) <= v(Sk_Mud) And v(Sk_AreqT) <= v(Sk_Aprv) And v(Sk_AreqB) <= v(Sk_Aprv)

            Case Else
                ' Returning Nothing makes Cal_KuiHky skip this pile and case.
                Return Nothing
        End Select

        v(Sk_OK) = IIf(ok, 1, 0)
        Return v

    End Function

    '*******************************************************************************
    '　　機能：	杭補強部の検討結果の保存 (kekkaH{r}.dat)
    '　引　　数	：  r  方向(行)番号　Sekkei  Cal_KuiHky の結果 (HKhn(r).Sekkei)
    '*******************************************************************************
    Public Sub SaveFile_Hky(ByVal r As Integer, ByVal Sekkei As Object)

        ' Sekkei arrives as Object and is cast here. Nothing gives n = 0 and a file holding only
        ' the header and END.
        Dim Sk() As Double = CType(Sekkei, Double())
        Dim n As Integer = 0
        Dim i, j As Integer
        ' This is integer division, so a trailing partial row is not written.
        If Not Sk Is Nothing Then n = Sk.Length \ HKY_NV

        Using wr As New StreamWriter(PIR_PATH & "\kekkaH" & r.ToString & ".dat", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            ' The header holds the tag, direction, row count and values per row.
            wr.WriteLine("HKY," & r & "," & n & "," & HKY_NV)
            For i = 0 To n - 1
                Dim tp As String = "HR"
                For j = 0 To HKY_NV - 1
                    ' The invariant culture keeps a period as the decimal separator, so Val reads
                    ' it back. "0.####" keeps up to four decimals: 12.345678 becomes 12.3457 and
                    ' 3.0 becomes 3.
                    tp &= "," & Sk(i * HKY_NV + j).ToString("0.####", System.Globalization.CultureInfo.InvariantCulture)
                Next
                wr.WriteLine(tp)
            Next
            ' Read_Hky_Result keeps only HR lines, so this END line and the HKY header are skipped
            ' when reading.
            wr.WriteLine("END")
        End Using

    End Sub

    '*******************************************************************************
    '　　機能：	杭補強部の検討結果(kekkaH{r}.dat)の読込み（Read_Result から）
    '　返　　値	：  行（HKY_NV 個の値）の並び。ファイルがなければ空
    '*******************************************************************************
    Public Function Read_Hky_Result(ByVal r As Integer) As List(Of Double())
        Dim L As New List(Of Double())
        Dim fn As String = PIR_PATH & "\kekkaH" & r.ToString & ".dat"
        ' A missing file is not an error; an empty list is returned.
        If Not File.Exists(fn) Then Return L
        Try
            Using sr As New StreamReader(fn, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Do While sr.Peek() >= 0
                    Dim ya() As String = sr.ReadLine().Split(","c)
                    ' Exactly HKY_NV values must follow the HR tag, so shorter or longer rows are
                    ' dropped.
                    If ya(0) = "HR" And ya.Length = HKY_NV + 1 Then
                        Dim v(HKY_NV - 1) As Double
                        For j As Integer = 0 To HKY_NV - 1 : v(j) = Val(ya(j + 1)) : Next
                        L.Add(v)
                    End If
                Loop
            End Using
        Catch ex As Exception
            ' Any read error discards everything read so far.
            L.Clear()
        End Try
        Return L
    End Function

End Module
