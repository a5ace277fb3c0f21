Imports System.IO
Imports System.Text
Imports System.Globalization
''' <summary>
''' 代替プログラム: PirMatrix.exe（メーカーの骨組（マトリクス）解析プログラム）の代わり。
''' 骨組解析のエンジンは作り直していない。上部工を剛とみなした簡易な杭頭荷重分担と、Chang の方法に
''' よる弾性杭の推定だけを行う:
'''   水平力 H は杭頭水平ばね KH の比で分担（S_i = H・KH_i / ΣKH、変位 δ = H / ΣKH）、
'''   杭頭モーメント M_i = S_i (1 + βh) / (2β)（杭頭固定・突出長 h）、
'''   鉛直力 V は軸ばね KV の比と、剛な上部工の回転（転倒モーメント）による偶力で分担、
'''   地中部の断面力は Chang の半無限長杭の式、必要根入れ長は 3/β。
''' 入力は PirCreateData.exe が書いた jbkdat{r}.csv（r は PIR_CAL.DAT の方向）。出力:
'''   S_Calcu = 0 … kekka{r}.dat（杭ごとの断面力・応力度・支持力・根入れ長）、kekkaHk{r}.dat（補強部の断面力）
'''   S_Calcu = 1 … DrtKH{r}{j}.dat（固有周期 T = 2π√(W / gK)。frmShindo.ReadFile_Tsc の形式）
'''   S_Calcu = 2,3 … EKmtx{r}.csv（単位荷重による杭の断面力＝影響線。PirEffect.exe が読む）
'''   すべて … CALFLG.DAT（1:正常終了　0,理由:異常）
''' </summary>
Module Program

    ReadOnly INV As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly enc As Encoding = Encoding.GetEncoding("Shift-JIS")

    Function V(ByVal s As String) As Double
        Dim d As Double
        If Double.TryParse(Trim(s), NumberStyles.Float, INV, d) Then Return d
        Return 0
    End Function

    Function F(ByVal d As Double) As String
        Return d.ToString("0.000", INV)
    End Function

    Function W15(ByVal d As Double) As String
        Return d.ToString("0.000", INV).PadLeft(15)
    End Function

    Sub Flag(ByVal ok As Boolean, ByVal msg As String)
        File.WriteAllText("CALFLG.DAT", IIf(ok, "1", "0," & msg) & vbCrLf, enc)
    End Sub

    Function Main() As Integer

        Dim r, k, mode, n, i, c As Integer
        Dim jobuDw, kh, span, wdeck, jobuUp As Double
        Dim P As New List(Of Double())
        Dim Pid As New List(Of String)
        Dim Cs As New List(Of String())

        If File.Exists("CALFLG.DAT") Then File.Delete("CALFLG.DAT")
        Try
            For Each ln As String In File.ReadAllLines("PIR_CAL.DAT", enc)
                If ln.StartsWith("CAL,") Then r = CInt(V(ln.Split(","c)(1)))
            Next
            For Each ln As String In File.ReadAllLines("jbkdat" & r & ".csv", enc)
                Dim ya() As String = ln.Split(","c)
                Select Case ya(0)
                    Case "MODEL"
                        k = CInt(V(ya(2))) : mode = CInt(V(ya(3))) : jobuDw = V(ya(5)) : kh = V(ya(6))
                        span = V(ya(7)) : wdeck = V(ya(9)) : jobuUp = V(ya(10))
                    Case "PILE"
                        Dim d(ya.Length - 1) As Double
                        For i = 1 To ya.Length - 1 : d(i) = V(ya(i)) : Next
                        P.Add(d) : Pid.Add(ya(1))
                    Case "CASE"
                        Cs.Add(ya)
                End Select
            Next
        Catch ex As Exception
            Flag(False, "解析データファイルが正常に開けません")
            Return 1
        End Try
        n = P.Count
        If n = 0 Then Flag(False, "杭がありません") : Return 1

        ' P(i): 2 pos,3 A,4 I,5 Z,6 E,7 h,8 beta,9 KH,10 KV,11 Ra,12 sa,13 Hky,14 HkyTop,15 HkyBot,16 top,17 Ru,18 Rt,19 D,20 t,21 Le
        Dim sKH, sKV, xb, sKVx2 As Double
        For i = 0 To n - 1
            sKH += P(i)(9) : sKV += P(i)(10) : xb += P(i)(10) * P(i)(2)
        Next
        xb /= sKV
        For i = 0 To n - 1
            sKVx2 += P(i)(10) * (P(i)(2) - xb) ^ 2
        Next
        Dim e As Double = (jobuUp - jobuDw) / 2

        ' 単位荷重に対する杭の軸力（鉛直荷重 1kN が位置 x に作用）
        Dim NofV = Function(x As Double, j As Integer) As Double
                       Dim nv As Double = P(j)(10) / sKV
                       If sKVx2 > 0 Then nv += (x - xb) * P(j)(10) * (P(j)(2) - xb) / sKVx2
                       Return nv
                   End Function
        ' 単位水平力 1kN（上部工中心高さ）による軸力
        Dim NofH = Function(j As Integer) As Double
                       If sKVx2 <= 0 Then Return 0
                       Return e * P(j)(10) * (P(j)(2) - xb) / sKVx2
                   End Function

        Select Case mode
            Case 1
                ' 固有周期 (PIR_JSN.DAT のケース j)
                Dim jj As Integer = 0
                Try
                    jj = CInt(V(Mid(File.ReadAllLines("PIR_JSN.DAT", enc)(0), 23, 11)))
                Catch ex As Exception
                    Flag(False, "PIR_JSN.DATファイルが正常に開けません") : Return 1
                End Try
                Dim sb As New StringBuilder
                For c = 0 To 3
                    sb.Append(IIf(V(Cs(c)(2)) <> 0, "1", "-1").ToString().PadLeft(11))
                Next
                sb.AppendLine()
                For c = 0 To 5
                    Dim W As Double = wdeck
                    If c < 4 Then W += V(Cs(c)(5))
                    Dim T As Double = 2 * Math.PI * Math.Sqrt(W / (9.80665 * sKH))
                    sb.AppendLine(W15(kh * W / sKH * 1000) & W15(kh))
                    sb.AppendLine(W15(sKH) & W15(W) & W15(T))
                Next
                File.WriteAllText("DrtKH" & r & jj & ".dat", sb.ToString(), enc)

            Case 2, 3
                ' 影響線（単位荷重による杭の断面力）
                Dim L As New List(Of String)
                Dim npos As Integer = 20
                L.Add("EK," & r & "," & n & "," & (npos + 1))
                Dim tp As String = "PILEPOS"
                For i = 0 To n - 1 : tp &= "," & F(P(i)(2)) : Next
                L.Add(tp)
                For j As Integer = 0 To npos
                    Dim x As Double = span * j / npos
                    tp = "V," & F(x)
                    For i = 0 To n - 1 : tp &= "," & (NofV(x, i)).ToString("0.00000", INV) : Next
                    L.Add(tp)
                Next
                tp = "H"
                For i = 0 To n - 1 : tp &= "," & (P(i)(9) / sKH).ToString("0.00000", INV) : Next
                For i = 0 To n - 1
                    tp &= "," & (P(i)(9) / sKH * (1 + P(i)(8) * P(i)(7)) / (2 * P(i)(8))).ToString("0.00000", INV)
                Next
                L.Add(tp)
                File.WriteAllLines("EKmtx" & r & ".csv", L.ToArray(), enc)

            Case Else
                Dim Kk As New List(Of String)
                Dim Hk As New List(Of String)
                Dim nc As Integer = 0
                For Each cc() As String In Cs
                    If V(cc(2)) <> 0 Then nc += 1
                Next
                Kk.Add("KEKKA," & r & "," & k & "," & nc & "," & n)
                ' 根入れ長：杭ごとに β、根入れ長 Le（杭先端から仮想地表面＝海底面まで）、必要根入れ長 3/β
                For i = 0 To n - 1
                    Kk.Add("NE," & Pid(i) & "," & F(P(i)(2)) & "," & P(i)(8).ToString("0.00000", INV) & "," & F(P(i)(21)) & "," & F(3 / P(i)(8)))
                Next
                For Each cc() As String In Cs
                    If V(cc(2)) = 0 Then Continue For
                    c = CInt(V(cc(1)))
                    Dim H As Double = V(cc(4))
                    Dim Vt As Double = wdeck + V(cc(5))
                    Dim delta As Double = H / sKH * 1000
                    Dim fac As Double = IIf(c = 0, 1.0, 1.5)
                    Kk.Add("CASE," & c & "," & cc(3) & "," & F(H) & "," & F(Vt) & "," & F(delta))
                    For i = 0 To n - 1
                        Dim q() As Double = P(i)
                        Dim Nn As Double = Vt * NofV(span / 2, i) + H * NofH(i)
                        Dim S As Double = H * q(9) / sKH
                        Dim beta As Double = q(8), hh As Double = q(7)
                        Dim M As Double = S * (1 + beta * hh) / (2 * beta)
                        Dim sig As Double = (Math.Abs(Nn) / q(3) + Math.Abs(M) / q(5)) / 1000
                        Dim Ra As Double = IIf(c = 0 Or c = 2, q(17) / 3, q(17) / 2)
                        Dim Rt As Double = IIf(c = 0 Or c = 2, q(18) / 3, q(18) / 2)
                        For Each d As Double In New Double() {Nn, M, S, sig}
                            If Double.IsNaN(d) Or Double.IsInfinity(d) Or Math.Abs(d) > 10000000.0 Then
                                Flag(False, "計算結果が発散しました（" & cc(3) & " 杭" & Pid(i) & "）") : Return 1
                            End If
                        Next
                        Kk.Add("PK," & c & "," & Pid(i) & "," & F(q(2)) & "," & F(Nn) & "," & F(M) & "," & F(S) & "," & F(sig) & "," & _
                               F(q(12) * fac) & "," & F(Nn) & "," & F(Ra) & "," & F(delta) & "," & F(Rt))
                        If q(13) <> 0 Then
                            Dim Mt, St, Mb, Sb As Double
                            SecForce(q, M, S, jobuDw, q(14), Mt, St)
                            SecForce(q, M, S, jobuDw, q(15), Mb, Sb)
                            Hk.Add("HK," & c & "," & Pid(i) & "," & F(Nn) & "," & F(Mt) & "," & F(St) & "," & F(Mb) & "," & F(Sb))
                        End If
                    Next
                Next
                Kk.Add("END") : Hk.Add("END")
                File.WriteAllLines("kekka" & r & ".dat", Kk.ToArray(), enc)
                File.WriteAllLines("kekkaHk" & r & ".dat", Hk.ToArray(), enc)
        End Select

        Flag(True, "")
        Return 0

    End Function

    ''' <summary>
    ''' 標高 z の曲げモーメントとせん断力（絶対値）。海底面より上は杭頭からの直線分布、
    ''' 地中は Chang の式 M(x) = e^(-βx) [M0 (cosβx + sinβx) + S/β sinβx]。
    ''' </summary>
    Sub SecForce(ByVal q() As Double, ByVal Mtop As Double, ByVal S As Double, ByVal jobuDw As Double, ByVal z As Double, ByRef Mz As Double, ByRef Sz As Double)
        Dim top As Double = q(16), beta As Double = q(8)
        If z >= top Then
            Mz = Mtop - S * (jobuDw - Math.Min(z, jobuDw))
            Sz = S
        Else
            Dim M0 As Double = Mtop - S * (jobuDw - top)
            Dim bx As Double = beta * (top - z)
            Mz = Math.Exp(-bx) * (M0 * (Math.Cos(bx) + Math.Sin(bx)) + S / beta * Math.Sin(bx))
            Sz = Math.Exp(-bx) * (S * (Math.Cos(bx) - Math.Sin(bx)) - 2 * beta * M0 * Math.Sin(bx))
        End If
        Mz = Math.Abs(Mz) : Sz = Math.Abs(Sz)
    End Sub

End Module
