Imports System.IO
Imports System.Text
Imports System.Globalization
''' <summary>
''' 代替プログラム: PirPrint.exe（メーカーの帳票作成プログラム）の代わり。
''' 本体が直前に書いた計算条件 PIR_CAL.DAT（方向 r・骨組の杭・荷重ケース）と PIR_PRN.DAT（計算時刻・業務名称）、
''' 計算結果 kekka{r}.dat、杭補強の検討結果 kekkaH{r}.dat から、その方向の帳票データ Pir{r}.pdt（計算書の本文）と
''' 図のデータ Pir{r}.pzk（杭の位置と断面力）を書き、帳票のブック Sanbashi.pfm にページを加える。
''' </summary>
Module Program

    ReadOnly INV As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly enc As Encoding = Encoding.GetEncoding("Shift-JIS")

    Function V(ByVal s As String) As Double
        Dim d As Double
        If Double.TryParse(Trim(s), NumberStyles.Float, INV, d) Then Return d
        Return 0
    End Function

    Function P(ByVal s As String, ByVal w As Integer) As String
        Return V(s).ToString("0.000", INV).PadLeft(w)
    End Function

    Function Main() As Integer

        Dim r As String = "", dirName As String = "", calTime As String = "", name As String = ""
        Dim deck() As String = Nothing
        Dim piles As New List(Of String())
        Dim cases As New List(Of String())
        Dim L As New List(Of String)
        Dim Z As New List(Of String)

        If Not File.Exists("PIR_CAL.DAT") Then Console.Error.WriteLine("PIR_CAL.DAT がありません") : Return 1
        For Each ln As String In File.ReadAllLines("PIR_CAL.DAT", enc)
            Dim ya() As String = ln.Split(","c)
            Select Case ya(0)
                Case "CAL" : r = ya(1)
                Case "DIRNAME" : dirName = ya(1)
                Case "DECK" : deck = ya
                Case "PILE" : piles.Add(ya)
                Case "CASE" : cases.Add(ya)
            End Select
        Next
        If File.Exists("PIR_PRN.DAT") Then
            For Each ln As String In File.ReadAllLines("PIR_PRN.DAT", enc)
                Dim ya() As String = ln.Split(","c)
                If ya(0) = "TIME" Then calTime = ya(1)
                If ya(0) = "NAME" Then name = ya(1)
            Next
        End If
        Dim fk As String = "kekka" & r & ".dat"
        If Not File.Exists(fk) Then Console.Error.WriteLine(fk & " がありません") : Return 1

        L.Add("横桟橋の設計計算書　" & dirName)
        L.Add("業務名称：" & name & "　　計算日時：" & calTime)
        L.Add("")
        L.Add("１．設計条件")
        If deck IsNot Nothing Then
            L.Add("　上部工天端高 " & P(deck(1), 9) & " m　下端高 " & P(deck(2), 9) & " m　骨組の長さ " & P(deck(3), 9) & " m　分担幅 " & P(deck(4), 9) & " m")
            L.Add("　上部工自重 " & P(deck(5), 12) & " kN")
        End If
        L.Add("　杭　　位置(m)　　杭径(mm)　　厚さ(mm)　　杭長(m)　　補強")
        For Each pl() As String In piles
            L.Add("　" & pl(1).PadLeft(3) & P(pl(4), 10) & P(pl(5), 12) & P(pl(6), 12) & P(pl(8), 11) & "　" & _
                  New String() {"なし", "コンクリート被覆", "鉄板被覆"}(Math.Max(0, Math.Min(2, CInt(V(pl(13)))))))
            Z.Add("PILE," & pl(4) & "," & deck(2) & "," & (V(deck(2)) - V(pl(8))).ToString("0.000", INV))
        Next
        L.Add("")
        L.Add("２．荷重ケース")
        For Each c() As String In cases
            If V(c(2)) <> 0 Then L.Add("　" & c(3).PadRight(18, "　"c) & "水平力 " & P(c(4), 10) & " kN　鉛直力 " & P(c(5), 10) & " kN")
        Next
        L.Add("")
        L.Add("３．杭の断面力と照査")
        For Each ln As String In File.ReadAllLines(fk, enc)
            Dim ya() As String = ln.Split(","c)
            If ya(0) = "CASE" Then
                L.Add("　【" & ya(2) & "】　水平変位 " & P(ya(5), 8) & " mm")
                L.Add("　杭　　　N(kN)　　M(kN・m)　　　S(kN)　σ(N/mm2)　σa　　　　R(kN)　　Ra(kN)　判定")
            ElseIf ya(0) = "PK" Then
                Dim ok As Boolean = V(ya(7)) <= V(ya(8)) And (V(ya(9)) <= V(ya(10)) Or V(ya(9)) <= 0)
                L.Add("　" & ya(2).PadLeft(3) & P(ya(4), 11) & P(ya(5), 11) & P(ya(6), 10) & P(ya(7), 10) & P(ya(8), 9) & _
                      P(ya(9), 11) & P(ya(10), 10) & "　" & IIf(ok, "OK", "NG"))
                Z.Add("FORCE," & ya(1) & "," & ya(2) & "," & ya(4) & "," & ya(5) & "," & ya(6))
            End If
        Next
        Dim fh As String = "kekkaH" & r & ".dat"
        If File.Exists(fh) Then
            L.Add("")
            L.Add("４．杭補強部の検討")
            For Each ln As String In File.ReadAllLines(fh, enc)
                Dim ya() As String = ln.Split(","c)
                If ya(0) <> "HR" Then Continue For
                Dim kind As String = IIf(V(ya(3)) = 1, "コンクリート被覆", "鉄板被覆")
                L.Add("　ケース" & ya(1) & " 杭" & ya(2) & "（" & kind & "）　Md=" & P(ya(8), 9) & " ≦ Mud=" & P(ya(9), 9) & " kN・m　σs=" & P(ya(6), 8) & " ≦ " & P(ya(7), 8))
                If V(ya(3)) = 1 Then
                    L.Add("　　σc=" & P(ya(4), 8) & " ≦ " & P(ya(5), 8) & " N/mm2　w=" & P(ya(10), 7) & " ≦ " & P(ya(11), 7) & " mm　スタッド 上部 " & _
                          ya(12) & " ≦ " & ya(13) & "本　下部 " & ya(14) & " ≦ " & ya(15) & "本")
                Else
                    L.Add("　　溶接のど厚 上部 " & P(ya(16), 7) & " ≦ " & P(ya(18), 7) & " mm　下部 " & P(ya(17), 7) & " ≦ " & P(ya(18), 7) & " mm")
                End If
                L.Add("　　判定：" & IIf(V(ya(19)) <> 0, "OK", "NG"))
            Next
        End If

        File.WriteAllLines("Pir" & r & ".pdt", L.ToArray(), enc)
        File.WriteAllLines("Pir" & r & ".pzk", Z.ToArray(), enc)
        File.AppendAllText("Sanbashi.pfm", "PAGE,Pir" & r & ".pdt," & dirName & vbCrLf & "FIG,Pir" & r & ".pzk," & dirName & vbCrLf, enc)
        Return 0

    End Function

End Module
