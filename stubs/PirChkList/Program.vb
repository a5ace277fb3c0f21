Imports System.IO
Imports System.Text
Imports System.Globalization
''' <summary>
''' 代替プログラム: PirChkList.exe（メーカーの横桟橋チェックリスト出力プログラム）の代わり。
''' 本体が書いた PIR_PRN.DAT（計算時刻・業務名称・方向とケースの選択）と、各方向の計算結果
''' kekka{r}.dat・杭補強の検討結果 kekkaH{r}.dat を読み、方向・ケースごとに応力度比・支持力比・
''' 補強部の判定をまとめたチェックリスト ChkList.pdt と、帳票のブック Sanbashi.pfm（1 ページ目）を書く。
''' </summary>
Module Program

    ReadOnly INV As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly enc As Encoding = Encoding.GetEncoding("Shift-JIS")

    Function V(ByVal s As String) As Double
        Dim d As Double
        If Double.TryParse(Trim(s), NumberStyles.Float, INV, d) Then Return d
        Return 0
    End Function

    Function Main() As Integer

        Dim L As New List(Of String)
        Dim calTime As String = "", prnTime As String = "", name As String = ""
        Dim dirs As New List(Of String())

        If Not File.Exists("PIR_PRN.DAT") Then
            Console.Error.WriteLine("PIR_PRN.DAT がありません")
            Return 1
        End If
        For Each ln As String In File.ReadAllLines("PIR_PRN.DAT", enc)
            Dim ya() As String = ln.Split(","c)
            Select Case ya(0)
                Case "TIME" : calTime = ya(1) : prnTime = ya(2)
                Case "NAME" : name = ya(1)
                Case "DIR" : dirs.Add(ya)
            End Select
        Next

        L.Add("横桟橋チェックリスト")
        L.Add("業務名称　：" & name)
        L.Add("計算日時　：" & calTime)
        L.Add("出力日時　：" & prnTime)
        L.Add("")
        Dim nAll As Integer = 0
        For Each d() As String In dirs
            Dim r As String = d(1)
            L.Add("■ " & d(4) & IIf(V(d(3)) = 0, "（検討しない）", ""))
            If V(d(3)) = 0 Then Continue For
            Dim fn As String = "kekka" & r & ".dat"
            If Not File.Exists(fn) Then L.Add("　計算結果がありません") : Continue For
            Dim cases As New Dictionary(Of String, String)
            Dim worst As New Dictionary(Of String, Double())   ' case -> {σ/σa, R/Ra, δ}
            For Each ln As String In File.ReadAllLines(fn, enc)
                Dim ya() As String = ln.Split(","c)
                If ya(0) = "CASE" Then
                    cases(ya(1)) = ya(2) : worst(ya(1)) = New Double() {0, 0, V(ya(5))}
                ElseIf ya(0) = "PK" Then
                    Dim w() As Double = worst(ya(1))
                    If V(ya(8)) > 0 Then w(0) = Math.Max(w(0), V(ya(7)) / V(ya(8)))
                    If V(ya(9)) > 0 Then w(1) = Math.Max(w(1), IIf(V(ya(10)) > 0, V(ya(9)) / V(ya(10)), 99.99))
                End If
            Next
            L.Add("　ケース　　　　　　　　　　　　　　応力度比　支持力比　変位量(mm)　判定")
            For Each c As String In cases.Keys
                Dim w() As Double = worst(c)
                Dim ok As Boolean = w(0) <= 1 And w(1) <= 1
                If Not ok Then nAll += 1
                L.Add("　" & cases(c).PadRight(16, "　"c) & w(0).ToString("0.000", INV).PadLeft(10) & w(1).ToString("0.000", INV).PadLeft(10) & _
                      w(2).ToString("0.0", INV).PadLeft(12) & "　" & IIf(ok, "ＯＫ", "ＮＧ"))
            Next
            Dim fh As String = "kekkaH" & r & ".dat"
            If File.Exists(fh) Then
                Dim nOk As Integer = 0, nNg As Integer = 0
                For Each ln As String In File.ReadAllLines(fh, enc)
                    Dim ya() As String = ln.Split(","c)
                    If ya(0) = "HR" Then
                        If V(ya(19)) <> 0 Then nOk += 1 Else nNg += 1
                    End If
                Next
                If nNg > 0 Then nAll += 1
                L.Add("　杭補強部の検討：" & (nOk + nNg) & "件中 ＮＧ " & nNg & "件")
            End If
            L.Add("")
        Next
        L.Add("判定：" & IIf(nAll = 0, "すべて満足しています", "満足しない項目があります（" & nAll & "）"))

        File.WriteAllLines("ChkList.pdt", L.ToArray(), enc)
        File.WriteAllLines("Sanbashi.pfm", New String() {"PAGE,ChkList.pdt,チェックリスト"}, enc)
        Return 0

    End Function

End Module
