' Pages builds the (file, title) list both modes use: a Sanbashi.pfm row counts only with three or
' more comma fields and an existing file in field 1, and the *.pdt / *.pzk scan runs only when no
' row counts; /LIST exits 1 on an empty list.
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Drawing
''' <summary>
''' 代替プログラム: VIEWAEC2007.EXE（メーカーの帳票ビューア）の代わり。
''' カレントフォルダの帳票のブック Sanbashi.pfm（なければ *.pdt / *.pzk）に並ぶ帳票ファイルを、左の一覧と
''' 右の本文で表示する（/NotEdit のときは本文を書き換えられない。/PDTOPEN は帳票データを開く指定）。
''' /LIST を付けると画面を出さず、ファイル名と本文を標準出力に書いて終わる。
''' </summary>
Module Program

    ReadOnly enc As Encoding = Encoding.GetEncoding("Shift-JIS")

    Function Pages() As List(Of String())
        Dim L As New List(Of String())
        If File.Exists("Sanbashi.pfm") Then
            For Each ln As String In File.ReadAllLines("Sanbashi.pfm", enc)
                Dim ya() As String = ln.Split(","c)
                If ya.Length >= 3 AndAlso File.Exists(ya(1)) Then L.Add(New String() {ya(1), ya(2)})
            Next
        End If
        If L.Count = 0 Then
            For Each ext As String In New String() {"*.pdt", "*.pzk"}
                For Each fn As String In Directory.GetFiles(".", ext)
                    L.Add(New String() {Path.GetFileName(fn), Path.GetFileName(fn)})
                Next
            Next
        End If
        Return L
    End Function

    Function Main(ByVal args() As String) As Integer

        Dim noEdit As Boolean = False, list As Boolean = False
        For Each a As String In args
            If String.Compare(a, "/NotEdit", True) = 0 Then noEdit = True
            If String.Compare(a, "/LIST", True) = 0 Then list = True
        Next
        Dim P As List(Of String()) = Pages()

        If list Then
            For Each pg() As String In P
                Console.WriteLine("=== " & pg(0) & " : " & pg(1))
                Console.WriteLine(File.ReadAllText(pg(0), enc))
            Next
            Return IIf(P.Count = 0, 1, 0)
        End If

        Application.EnableVisualStyles()
        Dim frm As New Form With {.Text = "帳票ビューア", .Size = New Size(900, 640), .StartPosition = FormStartPosition.CenterScreen}
        Dim lst As New ListBox With {.Dock = DockStyle.Left, .Width = 220}
        Dim txt As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, _
                                     .ReadOnly = noEdit, .Font = New Font("ＭＳ ゴシック", 9)}
        frm.Controls.Add(txt)
        frm.Controls.Add(lst)
        For Each pg() As String In P
            lst.Items.Add(pg(1) & "  (" & pg(0) & ")")
        Next
        AddHandler lst.SelectedIndexChanged, Sub()
                                                 If lst.SelectedIndex >= 0 Then txt.Text = File.ReadAllText(P(lst.SelectedIndex)(0), enc)
                                                 txt.Select(0, 0)
                                             End Sub
        If P.Count > 0 Then lst.SelectedIndex = 0 Else txt.Text = "帳票データがありません"
        AddHandler frm.Shown, Sub() txt.Select(0, 0)
        Application.Run(frm)
        Return 0

    End Function

End Module
