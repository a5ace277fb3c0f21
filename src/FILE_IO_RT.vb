Imports System.IO
''' <summary>
''' 計算結果ファイルの読込み（検討結果一覧 frmRslt・帳票印刷で使う）。
''' kekka{r}.dat（PirMatrix.exe の杭ごとの断面力・応力度・支持力・根入れ長）と kekkaH{r}.dat（SaveFile_Hky の杭補強の検討結果）を
''' RT(r) に読む。kekka{r}.dat の形式（Shift-JIS のカンマ区切り）:
'''   KEKKA,r,k,ケース数,杭数 ／ NE,杭番号,位置,β,根入れ長,必要根入れ長（杭ごと）
'''   CASE,c,ケース名,H,V,変位 ／ PK,c,杭番号,位置,N,M,S,σ,σa,押込み力,Ra,変位,Rt（ケースの杭ごと） ／ END
''' </summary>
Module FILE_IO_RT

    ''' <summary>
    ''' 1 方向分の計算結果。ケースは計算したケースだけを 0..NCase-1 に、杭は骨組の順に 0..NPile-1 に並べる。
    ''' 値の配列はすべて (ケース, 杭)。
    ''' </summary>
    Public Class Rslt_Data
        Public r As Integer                 ' 方向(行)番号
        Public k As Integer                 ' モデル番号
        Public DirName As String = ""       ' 方向名
        ''' <summary>
        ''' NCase and NPile come from the KEKKA line and size every per-case and per-pile array.
        ''' </summary>
        Public NCase As Integer
        Public NPile As Integer
        Public CaseNo() As Integer          ' ケース番号 0..6（常時, 地震時, クレーン, クレーン+地震, 牽引, 接岸, 暴風）
        Public CaseName() As String
        Public CaseH() As Double            ' 水平力 (kN)
        Public CaseV() As Double            ' 鉛直力 (kN)
        Public Delta() As Double            ' 上部工の水平変位 (mm)
        Public PileId() As String
        Public PilePos() As Double          ' 杭位置 (m)
        Public N(,) As Double               ' 杭頭軸力 (kN, 圧縮 +)
        Public M(,) As Double               ' 杭頭曲げモーメント (kN・m)
        Public S(,) As Double               ' 杭頭せん断力 (kN)
        Public Sig(,) As Double             ' 応力度 (N/mm2)
        Public SigA(,) As Double            ' 許容応力度 (N/mm2)
        Public R_(,) As Double              ' 押込み力 (kN)
        Public Ra(,) As Double              ' 許容押込み支持力 (kN)
        Public Rt(,) As Double              ' 許容引抜き力 (kN)
        Public Beta() As Double             ' 杭の特性値 β (1/m)（杭ごと、結果になければ 0）
        Public NeLen() As Double            ' 根入れ長（杭先端から仮想地表面まで, m）
        Public NeReq() As Double            ' 必要根入れ長 3/β (m)
        Public Hky As List(Of Double())     ' 杭補強の検討（Cal_Hky.Sekkei の 1 行分ずつ、なければ空）
    End Class

    ''' <summary>方向(行)番号 r の計算結果（Read_Result で読む。結果がなければ Nothing）</summary>
    Public RT(3) As Rslt_Data

    '*******************************************************************************
    '　　機能：	計算結果の読込み
    '　引　　数	：  r  方向(行)番号 0:平行1 1:平行2 2:直角1 3:直角2
    '　返　　値	：  1:結果あり  0:結果なし（ファイルがない・壊れている）
    '*******************************************************************************
    Public Function Read_Result(ByVal r As Integer) As Integer

        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")
        Dim fn As String = PIR_PATH & "\kekka" & r.ToString & ".dat"
        Dim d As New Rslt_Data
        ' ci is the current case index, pi the pile index within that case, and ni the number of
        ' NE lines read so far.
        Dim ci, pi, ni As Integer
        Dim ended As Boolean = False

        ' Cleared first, so every path that returns 0 leaves RT(r) as Nothing.
        RT(r) = Nothing
        If Not File.Exists(fn) Then Return 0

        Try
            Using sr As New StreamReader(fn, enc)
                Do While sr.Peek() >= 0
                    ' Tags are compared exactly, without trimming; lines with unknown tags are
                    ' ignored.
                    Dim ya() As String = sr.ReadLine().Split(","c)
                    Select Case ya(0)
                        Case "KEKKA"
                            d.r = CInt(Val(ya(1))) : d.k = CInt(Val(ya(2)))
                            d.NCase = CInt(Val(ya(3))) : d.NPile = CInt(Val(ya(4)))
                            ' A file whose KEKKA line names another direction is rejected.
                            If d.r <> r Then Return 0
                            ' With NCase 0, ReDim to -1 gives empty arrays, and the check after
                            ' the loop returns 0.
                            ReDim d.CaseNo(d.NCase - 1), d.CaseName(d.NCase - 1), d.CaseH(d.NCase - 1), d.CaseV(d.NCase - 1), d.Delta(d.NCase - 1)
                            ReDim d.PileId(d.NPile - 1), d.PilePos(d.NPile - 1)
                            ReDim d.N(d.NCase - 1, d.NPile - 1), d.M(d.NCase - 1, d.NPile - 1), d.S(d.NCase - 1, d.NPile - 1)
                            ReDim d.Sig(d.NCase - 1, d.NPile - 1), d.SigA(d.NCase - 1, d.NPile - 1), d.R_(d.NCase - 1, d.NPile - 1)
                            ReDim d.Ra(d.NCase - 1, d.NPile - 1), d.Rt(d.NCase - 1, d.NPile - 1)
                            ReDim d.Beta(d.NPile - 1), d.NeLen(d.NPile - 1), d.NeReq(d.NPile - 1)
                            ' ci starts at -1 so that the first CASE line moves it to 0.
                            ci = -1 : ni = 0
                        Case "NE"
                            ' The pile number and position in fields 1 and 2 of an NE line are not
                            ' stored; β, embedded length and required length come from fields 3 to
                            ' 5.
                            d.Beta(ni) = Val(ya(3)) : d.NeLen(ni) = Val(ya(4)) : d.NeReq(ni) = Val(ya(5))
                            ni += 1
                        Case "CASE"
                            ' pi restarts for each case, so the PK lines of a case fill piles 0,
                            ' 1, … in file order.
                            ci += 1 : pi = 0
                            d.CaseNo(ci) = CInt(Val(ya(1))) : d.CaseName(ci) = ya(2)
                            d.CaseH(ci) = Val(ya(3)) : d.CaseV(ci) = Val(ya(4)) : d.Delta(ci) = Val(ya(5))
                        Case "PK"
                            ' PileId and PilePos are written again for every case, so the values
                            ' from the last case remain.
                            d.PileId(pi) = ya(2) : d.PilePos(pi) = Val(ya(3))
                            d.N(ci, pi) = Val(ya(4)) : d.M(ci, pi) = Val(ya(5)) : d.S(ci, pi) = Val(ya(6))
                            d.Sig(ci, pi) = Val(ya(7)) : d.SigA(ci, pi) = Val(ya(8)) : d.R_(ci, pi) = Val(ya(9))
                            ' Field 11, the displacement, is skipped: in
                            ' "PK,0,P1,2.5,N,M,S,σ,σa,R,Ra,δ,Rt" Rt is taken from field 12.
                            d.Ra(ci, pi) = Val(ya(10)) : d.Rt(ci, pi) = Val(ya(12))
                            pi += 1
                        Case "END"
                            ' Lines after END are still read; END only marks the file as complete.
                            ended = True
                    End Select
                Loop
            End Using
        Catch ex As Exception
            ' Any read or parse exception, such as more CASE, NE or PK lines than the KEKKA counts
            ' allow, or a data line before KEKKA, gives 0.
            Return 0
        End Try
        ' A file must contain END and at least one case to count as a result.
        If Not ended Or d.NCase < 1 Then Return 0

        d.DirName = FILE_IO.Cal_KName(d.k)
        d.Hky = Cal_Hky.Read_Hky_Result(r)
        ' RT(r) is set only after Hky is read, so callers never see a partly filled entry.
        RT(r) = d
        Return 1

    End Function

End Module
