Imports System.IO
Imports System.Text
Imports System.Globalization
''' <summary>
''' 代替プログラム: PirCreateData.exe（メーカーの解析データ作成プログラム）の代わり。
''' 骨組解析のエンジンは作り直していない。本プログラムは、本体が直前に書いた計算条件ファイル
''' PIR_CAL.DAT（方向 r の骨組の杭と荷重ケース）から、各杭の断面諸元（鋼管 A, I, Z）と
''' Chang の方法による弾性杭の定数（β = (kh・D / 4EI)^(1/4)、杭頭固定・突出長 h の水平ばね
''' KH = 12EIβ^3 / ((1+βh)^3 + 2)、軸ばね KV = EA/L、許容支持力 Ra = Ru/3,
''' Ru = 300・N・Ap + 2・N・U・Le）を求め、PirMatrix.exe の入力 jbkdat{r}.csv とチェックファイル
''' datalst{r}.csv を書く。固有周期計算（S_Calcu = 1）では PIR_JSN.DAT のケース j について
''' 自重ファイル jbkdatJ{r}{j}.csj と datalstJ{r}{j}.csj も書く。
''' PIR_CAL.DAT の形式は本体の FILE_IO.Cal.vb の先頭のとおり。
''' </summary>
Module Program

    ReadOnly INV As CultureInfo = CultureInfo.InvariantCulture

    Function V(ByVal s As String) As Double
        Dim d As Double
        If Double.TryParse(Trim(s), NumberStyles.Float, INV, d) Then Return d
        Return 0
    End Function

    Function F(ByVal d As Double) As String
        Return d.ToString("0.######E+0", INV)
    End Function

    Function Main() As Integer

        Dim enc As Encoding = Encoding.GetEncoding("Shift-JIS")
        Dim errs As New List(Of String)
        Dim wrns As New List(Of String)
        Dim r, k, mode, i, n As Integer
        Dim jobuUp, jobuDw, span, trib, wdeck, kh As Double
        Dim cases As New List(Of String())
        Dim piles As New List(Of String())

        If Not File.Exists("PIR_CAL.DAT") Then
            Console.Error.WriteLine("PIR_CAL.DAT がありません")
            Return 1
        End If
        For Each ln As String In File.ReadAllLines("PIR_CAL.DAT", enc)
            Dim ya() As String = ln.Split(","c)
            Select Case ya(0)
                Case "CAL" : r = CInt(V(ya(1))) : k = CInt(V(ya(2))) : mode = CInt(V(ya(4)))
                Case "DECK" : jobuUp = V(ya(1)) : jobuDw = V(ya(2)) : span = V(ya(3)) : trib = V(ya(4)) : wdeck = V(ya(5))
                Case "SEIS" : kh = V(ya(1))
                Case "CASE" : cases.Add(ya)
                Case "PILE" : piles.Add(ya)
            End Select
        Next

        ' 出力の削除（古い結果を読ませない）
        For Each fn As String In New String() {"datalst" & r & ".csv", "jbkdat" & r & ".csv"}
            If File.Exists(fn) Then File.Delete(fn)
        Next

        If Not File.Exists("PIR_WIN.CAL") Then errs.Add("PIR_WIN.CALファイルがありません")

        ' 固有周期計算のケース（PIR_JSN.DAT: k, r, j, 地表面, kh倍率）
        Dim jj As Integer = 0, khFac As Double = 1
        If mode = 1 Then
            Try
                Dim tp As String = File.ReadAllLines("PIR_JSN.DAT", enc)(0)
                jj = CInt(V(Mid(tp, 23, 11)))
                khFac = V(Mid(tp, 45, 11))
                If khFac <= 0 Then khFac = 1
            Catch ex As Exception
                errs.Add("PIR_JSN.DATファイルが正常に開けません")
            End Try
        End If

        ' 任意入力の杭断面諸元 (PIR_KUI.ANY)：杭列・行ごとに最初の区間の As, Is
        Dim anyA As New Dictionary(Of String, Double())
        If File.Exists("PIR_KUI.ANY") Then
            Dim key As String = ""
            For Each ln As String In File.ReadAllLines("PIR_KUI.ANY", enc)
                Dim ya() As String = ln.Split(","c)
                If ya(0) = "KUI" Then
                    key = ya(1) & "," & ya(2)
                ElseIf ya(0) = "SEG" AndAlso key <> "" AndAlso Not anyA.ContainsKey(key) Then
                    If V(ya(2)) > 0 And V(ya(3)) > 0 Then anyA(key) = New Double() {V(ya(2)), V(ya(3))}
                End If
            Next
        End If

        n = piles.Count
        If n = 0 Then errs.Add("計算する方向に杭がありません")
        If jobuUp <= jobuDw Then errs.Add("上部工の天端高が下端高以下です")
        If wdeck <= 0 Then wrns.Add("上部工の自重が０です")

        Dim model As New List(Of String)
        model.Add("MODEL," & r & "," & k & "," & mode & "," & n & "," & F(jobuDw) & "," & F(kh) & "," & F(span) & "," & F(trib) & "," & F(wdeck) & "," & F(jobuUp))
        For i = 0 To n - 1
            Dim p() As String = piles(i)
            Dim id As String = p(1)
            Dim pos As Double = V(p(4))
            Dim D As Double = V(p(5)) / 1000.0
            Dim t As Double = V(p(6)) / 1000.0
            Dim E As Double = V(p(7)) * 1000000.0          ' kN/mm2 -> kN/m2
            Dim L As Double = V(p(8))
            Dim grade As Integer = CInt(V(p(10)))
            Dim khs As Double = V(p(11))
            Dim N0 As Double = V(p(12))
            Dim top As Double = V(p(16))
            If D <= 0 Or t <= 0 Or 2 * t >= D Then
                errs.Add("杭" & id & "の杭径・肉厚が正しくありません")
                Continue For
            End If
            If L <= 0 Then errs.Add("杭" & id & "の杭長が０です") : Continue For
            If khs <= 0 And N0 > 0 Then khs = 1500.0 * N0    ' kh = 1.5N (MN/m3)
            If khs <= 0 Then
                errs.Add("杭" & id & "の水平地盤反力係数（またはN値）がありません")
                Continue For
            End If
            khs = khs * khFac
            Dim Di As Double = D - 2 * t
            Dim A As Double = Math.PI / 4 * (D * D - Di * Di)
            Dim Ig As Double = Math.PI / 64 * (D ^ 4 - Di ^ 4)
            If anyA.ContainsKey(p(2) & "," & p(3)) Then
                A = anyA(p(2) & "," & p(3))(0) : Ig = anyA(p(2) & "," & p(3))(1)
            End If
            Dim Z As Double = Ig / (D / 2)
            Dim beta As Double = (khs * D / (4 * E * Ig)) ^ 0.25
            Dim h As Double = Math.Max(0, jobuDw - top)
            If h >= L Then errs.Add("杭" & id & "の杭長が海底面まで届きません") : Continue For
            Dim KHh As Double = 12 * E * Ig * beta ^ 3 / ((1 + beta * h) ^ 3 + 2)
            Dim KV As Double = E * A / L
            Dim Le As Double = L - h
            Dim Ru As Double = 300 * N0 * Math.PI / 4 * D * D + 2 * N0 * Math.PI * D * Le
            Dim Rt As Double = 2 * N0 * Math.PI * D * Le
            Dim sa As Double = New Double() {140, 185, 255}(Math.Max(0, Math.Min(2, grade)))
            If Le < 1 / beta Then wrns.Add("杭" & id & "の根入れ長が1/βより短くなっています")
            If N0 <= 0 Then wrns.Add("杭" & id & "のN値がないため支持力は０です")
            model.Add("PILE," & id & "," & F(pos) & "," & F(A) & "," & F(Ig) & "," & F(Z) & "," & F(E) & "," & F(h) & "," & _
                      F(beta) & "," & F(KHh) & "," & F(KV) & "," & F(Ru / 3) & "," & F(sa) & "," & p(13) & "," & p(14) & "," & p(15) & "," & _
                      F(top) & "," & F(Ru) & "," & F(Rt) & "," & F(D) & "," & F(t) & "," & F(Le))
        Next
        For Each c() As String In cases
            model.Add(String.Join(",", c))
        Next

        ' チェックファイル
        Dim chk As New List(Of String)
        chk.Add("CHK," & r & "," & errs.Count & "," & wrns.Count)
        For Each s As String In errs : chk.Add("ERR," & s) : Next
        For Each s As String In wrns : chk.Add("WRN," & s) : Next
        File.WriteAllLines("datalst" & r & ".csv", chk.ToArray(), enc)
        If errs.Count = 0 Then File.WriteAllLines("jbkdat" & r & ".csv", model.ToArray(), enc)

        If mode = 1 Then
            File.WriteAllLines("datalstJ" & r & jj & ".csj", chk.ToArray(), enc)
            ' 自重データ: 上部工自重を杭位置に等分
            Dim jw As New List(Of String)
            jw.Add(CStr(piles.Count))
            For Each p() As String In piles
                jw.Add(p(4) & "," & (wdeck / Math.Max(1, piles.Count)).ToString("0.000", INV))
            Next
            File.WriteAllLines("jbkdatJ" & r & jj & ".csj", jw.ToArray(), enc)
        End If

        Return IIf(errs.Count = 0, 0, 2)

    End Function

End Module
