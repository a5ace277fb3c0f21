Imports System.IO
''' <summary>
''' 外部計算プログラム（PirCreateData.exe / PirMatrix.exe / PirChkList.exe / PirPrint.exe）へ渡すファイルの作成と、
''' 杭設計用外部データ(CSV)の作成。ファイルはすべて PIR_PATH（呼出し元がカレントにしている）に置く。
''' 形式は Shift-JIS のカンマ区切りで、先頭はレコード名。計算条件ファイル PIR_CAL.DAT（Save_CAL_DATA）:
'''   CAL,r,k,s,S_Calcu,S_Sekkei,k_sw　　方向(行)番号、モデル番号、計算する方向の通し番号、計算モード、設計法
'''   DIRNAME,方向名
'''   DECK,上部工天端高,下端高,スパン(m),負担幅(m),上部工自重(kN),前面水深,背面水深
'''   SEIS,設計震度
'''   CASE,c,検討する(1/0),ケース名,水平力 H(kN),鉛直力 V(kN)　　c = 0..6、V は上部工自重を除く他外力
'''   PILE,骨組の杭番号,杭列,行,位置(m),杭径(mm),杭厚(mm),ヤング係数(kN/mm2),杭長(m),傾斜(°),杭種,
'''        kh(kN/m3),N値,補強(0/1/2),補強上限,補強下限,海底面標高　　kh・N値は第１層の値
'''   END
''' </summary>
Partial Module FILE_IO

    ''' <summary>RC上部工の単位体積重量 (kN/m3)：上部工自重の算定に用いる</summary>
    Public Const Cal_GammaRC As Double = 24.5

    ''' <summary>方向(行)番号 r (0:平行1 1:平行2 2:直角1 3:直角2) からモデル番号 k (0:直角1 1:平行1 2:直角2 3:平行2) への対応</summary>
    Public ReadOnly Cal_R2K() As Integer = {1, 3, 0, 2}

    ''' <summary>モデル番号 k の方向名</summary>
    Public ReadOnly Cal_KName() As String = {"法線直角方向１", "法線平行方向１", "法線直角方向２", "法線平行方向２"}

    ''' <summary>
    ''' Every StreamWriter and StreamReader in this part uses this encoding, so the calculation
    ''' files, the time file and the CSVs all share the Shift-JIS code page.
    ''' </summary>
    Private Function Cal_SJIS() As System.Text.Encoding
        Return System.Text.Encoding.GetEncoding("Shift-JIS")
    End Function

    ''' <summary>
    ''' Prints at most six decimals and drops trailing zeros, so 3.0 gives "3", 12.5 gives "12.5"
    ''' and 0.1234567 gives "0.123457". InvariantCulture keeps the decimal point a "." in every
    ''' locale, so a decimal comma can never add an extra field to the comma-separated records.
    ''' </summary>
    Private Function Cal_F(ByVal v As Double) As String
        Return v.ToString("0.######", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    '*******************************************************************************
    '　　機能：	荷重ケース名
    '　引　　数	：  r 方向(行)番号  c ケース番号 0..6
    '*******************************************************************************
    Public Function Cal_CaseName(ByVal r As Integer, ByVal c As Integer) As String
        ' The name entered for this case is looked up by row number r, not by model number k.
        Dim nm As String = ""
        ' If Kj_Nm is missing or r, c is outside its bounds, the exception is swallowed and the
        ' default name below is used.
        Try
            nm = Trim(Blgdata.Kj_Nm(r, c))
        Catch ex As Exception
            nm = ""
        End Try
        ' A name that is still non-blank after trimming always takes priority over the default
        ' names.
        If nm <> "" Then Return nm
        ' Design method 2 uses its own set of default names. Outside these arrays, c must be 0..6,
        ' or the index throws an exception that is not caught here.
        If Blgdata.Kihon.S_Sekkei = 2 Then
            Return New String() {"永続状態", "レベル１地震動", "クレーン設置時", "クレーン設置時（レベル１地震動）", "牽引時", "接岸時", "暴風時"}(c)
        End If
        Return New String() {"常時", "地震時", "クレーン設置時", "クレーン設置時（地震時）", "牽引時", "接岸時", "暴風時"}(c)
    End Function

    '*******************************************************************************
    '　　機能：	方向 k の設計震度
    '*******************************************************************************
    Public Function Cal_Kh(ByVal k As Integer) As Double
        ' A value of 0 means "nothing found yet". Each step below replaces kh only while it is
        ' still zero or negative, so the first positive value wins.
        Dim kh As Double = 0
        Try
            ' Only design method 2 tries Jsn2007 first. Every other method reaches Jsn2007 only as
            ' the last fallback.
            If Blgdata.Kihon.S_Sekkei = 2 Then kh = Blgdata.Cal.Jsn2007(k)
            If kh <= 0 Then kh = Blgdata.Cal.Jsn_H11(k, 0)
            If kh <= 0 Then kh = Blgdata.Cal.JsnGyko(k)
            ' If no source is positive, the last value read is returned, and that value can be
            ' zero or negative. If a read throws, kh keeps what it held before the failing read.
            If kh <= 0 Then kh = Blgdata.Cal.Jsn2007(k)
        Catch ex As Exception
        End Try
        ' Save_CAL_DATA writes this value on the SEIS record and multiplies it into the horizontal
        ' force of cases 1 and 3.
        Return kh
    End Function

    '*******************************************************************************
    '　　機能：	方向 k の骨組を構成する杭の並び (Pile(line).KRow(row), 位置)
    '　　　　　	k = 0,2 (直角)：杭列 HoT(0|1)+1 の KRow(1..KuiCount(1))、位置 Y_Kui
    '　　　　　	k = 1,3 (平行)：Pile(1..KuiCount(0)) の KRow(HoH(0|1)+1)、位置 T_Kui
    '*******************************************************************************
    Public Sub Cal_FramePiles(ByVal k As Integer, ByRef Lines() As Integer, ByRef Rows() As Integer, ByRef Pos() As Double)
        ' The three output arrays are zero-based and parallel: entry i is one pile of the frame,
        ' given by its line, its row and its position along the frame.
        Dim n, i, sel As Integer
        ' Models 0 and 1 use selection slot 0, and models 2 and 3 use slot 1. Example: k = 2 gives
        ' w = 1, so HoT(1) picks the pile line.
        Dim w As Integer = k \ 2
        If k = 0 Or k = 2 Then
            n = Blgdata.Kihon.KuiCount(1)
            sel = Blgdata.Kihon.HoT(w) + 1
            ' A selection outside 1..KuiCount falls back to the first line or row, so the frame
            ' always refers to an existing index.
            If sel < 1 Or sel > Blgdata.Kihon.KuiCount(0) Then sel = 1
            ' If the pile count is 0, ReDim (-1) makes empty arrays, and the caller writes no PILE
            ' records. Example: k = 2, HoT(1) = 1 and KuiCount(1) = 3 give Lines = {2,2,2}, Rows =
            ' {1,2,3} and Pos = Y_Kui(1..3).
            ReDim Lines(n - 1) : ReDim Rows(n - 1) : ReDim Pos(n - 1)
            For i = 1 To n
                Lines(i - 1) = sel : Rows(i - 1) = i
                Pos(i - 1) = Blgdata.Kihon.Y_Kui(i)
            Next
        Else
            ' Parallel models run across the lines (1..KuiCount(0)) at one fixed row, and take
            ' their positions from T_Kui.
            n = Blgdata.Kihon.KuiCount(0)
            sel = Blgdata.Kihon.HoH(w) + 1
            If sel < 1 Or sel > Blgdata.Kihon.KuiCount(1) Then sel = 1
            ReDim Lines(n - 1) : ReDim Rows(n - 1) : ReDim Pos(n - 1)
            For i = 1 To n
                Lines(i - 1) = i : Rows(i - 1) = sel
                Pos(i - 1) = Blgdata.Kihon.T_Kui(i)
            Next
        End If
    End Sub

    '*******************************************************************************
    '　　機能：	杭 (x, j) について画面が示すデータ。コピーのスイッチが 0 の項目は、どの杭列（行）も
    '　　　　　	コピー元 Nm_cpy + 1 の値を示す：杭寸法 sw_cpy_Kui(0)、補強 sw_cpy_Kui(1)（杭列）、
    '　　　　　	土層 sw_cpy_Dos(0)（杭列）・(1)（行）。第１層の標高は地表面計算で杭ごとに決まる杭自身の値。
    '*******************************************************************************
    Public Function Cal_Pile(ByVal x As Integer, ByVal j As Integer) As Pile_Shgn_Data
        ' The result starts from the pile's own record. Its Kui, Hky and Doso members are then
        ' replaced by the records of the copy sources chosen by the switches.
        Dim p As Pile_Shgn_Data = Pile(x).KRow(j)
        p.Kui = Pile(Cal_Cpy(Blgdata.sw_cpy_Kui(0), Blgdata.Nm_cpy_Kui(0), x)).KRow(j).Kui
        p.Hky = Pile(Cal_Cpy(Blgdata.sw_cpy_Kui(1), Blgdata.Nm_cpy_Kui(1), x)).KRow(j).Hky
        ' Soil layers can take both the line and the row from a copy source. Sizes and
        ' reinforcement change only the line and keep row j.
        p.Doso = Pile(Cal_Cpy(Blgdata.sw_cpy_Dos(0), Blgdata.Nm_cpy_Dos(0), x)).KRow(Cal_Cpy(Blgdata.sw_cpy_Dos(1), Blgdata.Nm_cpy_Dos(1), j)).Doso
        Return p
    End Function

    Private Function Cal_Cpy(ByVal sw As Integer, ByVal Nm As Integer, ByVal x As Integer) As Integer
        ' Nm is zero-based, so switch 0 with Nm = 2 points to line (or row) 3. Any non-zero switch
        ' keeps the caller's own index.
        If sw = 0 Then Return Nm + 1
        Return x
    End Function

    '*******************************************************************************
    '　　機能：	方向 k・ケース c の他外力のスロット Sh_Kju(k, g)：ケースごとのページのうち、
    '　　　　　	他外力の画面がそのケースで最初に示す向き（常時 0、地震時 1,2、クレーン設置時 3,4、
    '　　　　　	クレーン設置時（地震時）5,6、牽引時 7、接岸時 8、暴風時 9,10）
    '*******************************************************************************
    Public Function Cal_KjuSlot(ByVal k As Integer, ByVal c As Integer) As Integer
        ' These are the first slots of cases 0..6. Cases 1, 2, 3 and 6 move to their second slot
        ' only when both sw_gHk(k) and gKt_Hk(k) are non-zero. Example: c = 1 with both set gives
        ' 2, and c = 4 always gives 7.
        Dim g As Integer = New Integer() {0, 1, 3, 5, 7, 8, 9}(c)
        If (c = 1 Or c = 2 Or c = 3 Or c = 6) And Blgdata.Kihon.sw_gHk(k) <> 0 And Blgdata.Kihon.gKt_Hk(k) <> 0 Then g += 1
        Return g
    End Function

    '*******************************************************************************
    '　　機能：	計算条件ファイル(PIR_CAL.DAT)の作成（スタンドアロン専用）
    '　引　　数	：  r  方向(行)番号 0:平行1 1:平行2 2:直角1 3:直角2
    '　　　　　	：  s  計算する方向の通し番号
    '*******************************************************************************
    Public Sub Save_CAL_DATA(ByVal r As Integer, ByVal s As Integer)

        Dim k As Integer = Cal_R2K(r)
        Dim Lines() As Integer = Nothing, Rows() As Integer = Nothing
        Dim Pos() As Double = Nothing
        Dim Span, Trib, Wdeck, kh, H, V, Vc, Hc As Double
        Dim c, g, i, w As Integer

        ' w = 0 for perpendicular models and 1 for parallel models. It selects the span and
        ' tributary axes and the Kenin/Setgn entry.
        w = IIf(k = 0 Or k = 2, 0, 1)
        If w = 0 Then
            Span = Blgdata.Kihon.B_Width
            ' Math.Max stops a zero pile count from dividing by zero. Example: B_Width = 20,
            ' B_Length = 60 and KuiCount(0) = 5 give Span = 20 and Trib = 12 for k = 0.
            Trib = Blgdata.Kihon.B_Length / Math.Max(1, Blgdata.Kihon.KuiCount(0))
        Else
            Span = Blgdata.Kihon.B_Length
            Trib = Blgdata.Kihon.B_Width / Math.Max(1, Blgdata.Kihon.KuiCount(1))
        End If
        ' The deck self weight is span × tributary width × deck thickness × 24.5. Example: 20 × 12
        ' × 1.5 × 24.5 = 8820 kN.
        Wdeck = Span * Trib * (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) * Cal_GammaRC
        kh = Cal_Kh(k)

        ' This must run before the PILE loop, because Pos.Length sets how many PILE records are
        ' written.
        Cal_FramePiles(k, Lines, Rows, Pos)

        ' False overwrites any earlier PIR_CAL.DAT, so each run holds exactly one direction.
        Using wr As New StreamWriter(PIR_PATH & "\PIR_CAL.DAT", False, Cal_SJIS())
            wr.WriteLine("CAL," & r & "," & k & "," & s & "," & Blgdata.Kihon.S_Calcu & "," & Blgdata.Kihon.S_Sekkei & "," & k_sw)
            wr.WriteLine("DIRNAME," & Cal_KName(k))
            wr.WriteLine("DECK," & Cal_F(Blgdata.Kihon.Jobu_Up) & "," & Cal_F(Blgdata.Kihon.Jobu_Dw) & "," & Cal_F(Span) & "," & Cal_F(Trib) & "," & _
                         Cal_F(Wdeck) & "," & Cal_F(Blgdata.Kihon.F_Suishin) & "," & Cal_F(Blgdata.Kihon.B_Suishin))
            wr.WriteLine("SEIS," & Cal_F(kh))
            For c = 0 To 6
                ' そのケースのページに入力された集中荷重（他外力）の合計
                Vc = 0 : Hc = 0
                ' The concentrated loads are summed from the slot the load screen shows first for
                ' this case.
                g = Cal_KjuSlot(k, c)
                ' If a slot or its arrays are missing, the exception stops the summing, and Vc and
                ' Hc keep whatever was added before it.
                Try
                    For i = 0 To Blgdata.GPw.Sh_Kju(k, g).GPNum - 1
                        Vc += Blgdata.GPw.Sh_Kju(k, g).Kaju(i)
                        Hc += Blgdata.GPw.Sh_Kju(k, g).HKju(i)
                    Next
                Catch ex As Exception
                End Try
                H = Hc : V = Vc
                Select Case c
                    ' Seismic cases add kh × (deck weight + vertical loads) to the horizontal
                    ' force. Example: kh = 0.2, Wdeck = 8820 and Vc = 180 add 1800 kN. V never
                    ' includes the deck self weight.
                    Case 1, 3 : H += kh * (Wdeck + Vc)
                    ' Towing (case 4) and berthing (case 5) add one horizontal force per axis w.
                    ' All other cases keep only the summed concentrated loads.
                    Case 4 : H += Blgdata.GPw.Kenin(w)
                    Case 5 : H += Blgdata.GPw.Setgn(w)
                End Select
                ' Pattern(k, c) is written as a 1/0 flag that says whether the case is checked.
                wr.WriteLine("CASE," & c & "," & IIf(Blgdata.Kihon.Pattern(k, c) <> 0, 1, 0) & "," & Cal_CaseName(r, c) & "," & Cal_F(H) & "," & Cal_F(V))
            Next
            For i = 0 To Pos.Length - 1
                Dim p As Pile_Shgn_Data = Cal_Pile(Lines(i), Rows(i))
                Dim khs As Double = 0, n0 As Double = 0, top As Double
                Dim hky As Integer = 0, ht As Double = 0, hb As Double = 0
                ' The seabed uses the pile's own soil record first and the displayed copy-source
                ' record second.
                top = Cal_Seabed(Pile(Lines(i)).KRow(Rows(i)), p, Pos(i))
                Try
                    ' Only layer 1 is written. When there are no layers, or the soil data cannot
                    ' be read, kh and the N value stay 0.
                    If p.Doso.Np > 0 Then
                        khs = p.Doso.KH(1) : n0 = p.Doso.N0(1)
                    End If
                Catch ex As Exception
                End Try
                ' If the reinforcement has no elevation array, the switch and both limits are
                ' written as 0.
                If Not p.Hky.Hyoko Is Nothing Then
                    hky = p.Hky.sw_Hokyo : ht = p.Hky.Hyoko(0) : hb = p.Hky.Hyoko(1)
                End If
                ' ヤング係数は frmKuiSun の入力値（未入力なら鋼材の 200 kN/mm2）
                wr.WriteLine("PILE," & (i + 1) & "," & Lines(i) & "," & Rows(i) & "," & Cal_F(Pos(i)) & "," & Cal_F(p.Kui.Kuikei) & "," & _
                             Cal_F(p.Kui.Atsusa(0)) & "," & Cal_F(IIf(p.Kui.m_dEss > 0, p.Kui.m_dEss, 200)) & "," & Cal_F(p.Kui.length) & "," & Cal_F(p.Kui.Keisya) & "," & p.Kui.kui(0) & "," & _
                             Cal_F(khs) & "," & Cal_F(n0) & "," & hky & "," & Cal_F(ht) & "," & Cal_F(hb) & "," & Cal_F(top))
            Next
            wr.WriteLine("END")
        End Using

    End Sub

    '*******************************************************************************
    '　　機能：	杭位置の海底面標高（第１層の上面：杭自身 own の値、なければ画面が示す p の値、
    '　　　　　	どちらもなければ設計水深の勾配から）
    '*******************************************************************************
    Private Function Cal_Seabed(ByRef own As Pile_Shgn_Data, ByRef p As Pile_Shgn_Data, ByVal x As Double) As Double
        ' The top of layer 1 wins when a record has layers. An exception here falls through to the
        ' slope rule below.
        Try
            If own.Doso.Np > 0 Then Return own.Doso.Hyoko(1)
            If p.Doso.Np > 0 Then Return p.Doso.Hyoko(1)
        Catch ex As Exception
        End Try
        Dim x0 As Double = Blgdata.Kihon.KobaiPos(0), x1 As Double = Blgdata.Kihon.KobaiPos(1)
        ' The design depth is interpolated linearly between KobaiPos(0) and KobaiPos(1). A
        ' reversed or zero-width range, or a position at or before the start, gives the front
        ' depth.
        If x1 <= x0 Or x <= x0 Then Return Blgdata.Kihon.F_Suishin
        If x >= x1 Then Return Blgdata.Kihon.B_Suishin
        ' Example: x0 = 10, x1 = 30, F = -10, B = -6 and x = 20 give -10 + 4 × 10 / 20 = -8.
        Return Blgdata.Kihon.F_Suishin + (Blgdata.Kihon.B_Suishin - Blgdata.Kihon.F_Suishin) * (x - x0) / (x1 - x0)
    End Function

    '*******************************************************************************
    '　　機能：	杭断面諸元（任意入力）ファイルの作成
    '*******************************************************************************
    Public Sub SaveFileAs_KuiSgn(ByVal FileName As String)

        Dim x, j, i As Integer
        ' FileName is appended to PIR_PATH, so callers pass only a file name.
        Using wr As New StreamWriter(PIR_PATH & "\" & FileName, False, Cal_SJIS())
            ' One KUI record is written for each line and row, in the order line first, then row.
            ' It is followed by that many SEG records, one per section segment.
            For x = 1 To Blgdata.Kihon.KuiCount(0)
                For j = 1 To Blgdata.Kihon.KuiCount(1)
                    With Cal_Pile(x, j).Kui.KKS
                        Dim n As Integer = 0
                        ' n is limited by the length of m_dAs. The other segment arrays are read
                        ' with the same indices.
                        If Not .m_dAs Is Nothing Then n = Math.Min(.m_in, .m_dAs.Length)
                        wr.WriteLine("KUI," & x & "," & j & "," & n)
                        For i = 0 To n - 1
                            wr.WriteLine("SEG," & Cal_F(.m_dHyoko(i)) & "," & Cal_F(.m_dAs(i)) & "," & Cal_F(.m_dIs(i)) & "," & Cal_F(.m_dI2(i)) & "," & Cal_F(.m_dTgn(i)))
                        Next
                    End With
                Next
            Next
        End Using

    End Sub

    '*******************************************************************************
    '　　機能：	計算実行時間の保存 (PIR_TIME.DAT)
    '*******************************************************************************
    Public Sub Save_TIME()
        Using wr As New StreamWriter(PIR_PATH & "\PIR_TIME.DAT", False, Cal_SJIS())
            ' Save_TIME_AND_CAL_DATA reads this record back later and takes everything after
            ' "TIME,".
            wr.WriteLine("TIME," & Now.ToString("yyyy/MM/dd HH:mm:ss"))
        End Using
    End Sub

    '*******************************************************************************
    '　　機能：	帳票・チェックリスト用の計算時間と計算条件の保存 (PIR_PRN.DAT)
    '*******************************************************************************
    Public Sub Save_TIME_AND_CAL_DATA()

        Dim CalTime As String = ""
        Dim r, k, c As Integer
        Dim tp As String

        ' If the time file is missing, or its first line is not a TIME record, the calculation
        ' time is left empty.
        Try
            Using sr As New StreamReader(PIR_PATH & "\PIR_TIME.DAT", Cal_SJIS())
                tp = sr.ReadLine()
                If tp IsNot Nothing AndAlso tp.StartsWith("TIME,") Then CalTime = tp.Substring(5)
            End Using
        Catch ex As Exception
            CalTime = ""
        End Try

        Using wr As New StreamWriter(PIR_PATH & "\PIR_PRN.DAT", False, Cal_SJIS())
            ' The record holds the stored calculation time and the time this file was written.
            wr.WriteLine("TIME," & CalTime & "," & Now.ToString("yyyy/MM/dd HH:mm:ss"))
            ' Adding "" turns a Nothing name into an empty string. Half-width commas become
            ' full-width commas so the field count stays fixed.
            wr.WriteLine("NAME," & Replace(Blgdata.G_Name & "", ",", "，"))
            wr.WriteLine("SEKKEI," & Blgdata.Kihon.S_Sekkei)
            ' One DIR record is written per row r. It holds r, k, the calculate switch, the
            ' direction name and the seven case flags of Pattern(k, 0..6).
            For r = 0 To 3
                k = Cal_R2K(r)
                tp = "DIR," & r & "," & k & "," & Blgdata.Kihon.sw_Cal(k) & "," & Cal_KName(k)
                For c = 0 To 6
                    tp = tp & "," & Blgdata.Kihon.Pattern(k, c)
                Next
                wr.WriteLine(tp)
            Next
        End Using

    End Sub

    '*******************************************************************************
    '　　機能：	杭設計用外部データ(CSV)の作成／確認
    '　引　　数	：  sw  0:作成  1:確認（開かれているCSVの数を返す）
    '　　　　　	：  kd  0:計算結果  1:クレーン荷重(パラメータ)  2:設計震度
    '　返　　値	：  他のプログラムで開かれていて書けないCSVファイルの数（0:正常）
    '*******************************************************************************
    Public Function Run_PirFileCreate(ByVal sw As Integer, ByVal kd As Integer) As Integer

        Dim Files As New List(Of String)
        Dim nLock As Integer = 0
        Dim r As Integer

        ' The files are listed in a fixed order. For kd 0, Files(r) is the CSV for row r, which is
        ' why the write loop below can index the list by r.
        Select Case kd
            Case 0
                For r = 0 To 3
                    Files.Add(PIR_PATH & "\PIR_KUI" & r & ".csv")
                Next
            Case 1
                Files.Add(PIR_PATH & "\PIR_PRM.csv")
            Case Else
                Files.Add(PIR_PATH & "\PIR_JS.csv")
        End Select

        For Each fn As String In Files
            ' Only files that already exist are checked. The method returns before writing
            ' anything if even one of them is held open elsewhere.
            If File.Exists(fn) AndAlso Cal_FileLocked(fn) Then nLock += 1
        Next
        If nLock > 0 Then Return nLock

        Try
            Select Case kd
                Case 0
                    If sw = 0 Then
                        For r = 0 To 3
                            Cal_Write_KuiCsv(r, Files(r))
                        Next
                    End If
                ' Unlike kd 0 and kd 2, the parameter file is written for sw = 1 as well as sw =
                ' 0.
                Case 1
                    ' パラメータファイル（計算モードと機能フラグ）
                    Using wr As New StreamWriter(Files(0), False, Cal_SJIS())
                        wr.WriteLine("PRM," & Blgdata.Kihon.S_Calcu & "," & KUITGTFLG & "," & KUI_S_FLG & "," & KUIANYFLG & "," & EKNCALFLG)
                    End Using
                Case Else
                    If sw = 0 Then
                        Using wr As New StreamWriter(Files(0), False, Cal_SJIS())
                            For k As Integer = 0 To 3
                                wr.WriteLine("JS," & k & "," & Cal_KName(k) & "," & Cal_F(Blgdata.Cal.Jsn2007(k)))
                            Next
                        End Using
                    End If
            End Select
        Catch ex As IOException
            ' An IOException while writing counts as one more unwritable file. Files written
            ' before the failure stay written.
            nLock += 1
        End Try

        Return nLock

    End Function

    Private Function Cal_FileLocked(ByVal fn As String) As Boolean
        Try
            ' The file is opened for read/write with no sharing. This fails while another process
            ' has it open or when access is denied, and that failure is reported as locked.
            Using fs As New FileStream(fn, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            End Using
            Return False
        Catch ex As IOException
            Return True
        Catch ex As UnauthorizedAccessException
            Return True
        End Try
    End Function

    ' kekka{r}.dat の杭頭断面力を PIR_KUI{r}.csv へ（計算結果のない方向は削除）
    Private Sub Cal_Write_KuiCsv(ByVal r As Integer, ByVal fn As String)
        Dim src As String = PIR_PATH & "\kekka" & r & ".dat"
        ' If this row has no result file, any old CSV is deleted so results from an earlier run
        ' are not left behind.
        If Not File.Exists(src) Then
            If File.Exists(fn) Then File.Delete(fn)
            Exit Sub
        End If
        Using sr As New StreamReader(src, Cal_SJIS()), wr As New StreamWriter(fn, False, Cal_SJIS())
            wr.WriteLine("方向,ケース,杭,N(kN),M(kN・m),S(kN)")
            Do While sr.Peek() >= 0
                ' Only PK lines are copied. Field 1 is the case, field 2 the pile, and fields 4..6
                ' are N, M and S. Field 3 is not written.
                Dim ya() As String = sr.ReadLine().Split(","c)
                If ya(0) = "PK" Then
                    wr.WriteLine(r & "," & ya(1) & "," & ya(2) & "," & ya(4) & "," & ya(5) & "," & ya(6))
                End If
            Loop
        End Using
    End Sub

End Module
