Imports System.IO
''' <summary>
''' CALファイルの比較チェック。CALファイルは FILE_IO.SaveFileAs が書く XML（ルート Sanbashi、属性 Ver が
''' プログラムのバージョン、子要素 Blgdata / Pile / HoroCstmNm）。
''' </summary>
Module FILE_IO_CK

    '*******************************************************************************
    '　　機能：	現在のデータ(PIR_WIN.CAL)と計算したデータ(PIR_WIN_SI.CAL)の比較（帳票印刷前）
    '　返　　値	：  0:同じ  1:計算したときのバージョンが古い  2:計算したときのバージョンが新しい
    '　　　　　	：  3:データが異なる  4:計算が実行されていない（SIファイル・計算結果がない）
    '*******************************************************************************
    Public Function OpenFileAs_CHK(ByVal WinFile As String, ByVal SiFile As String) As Integer

        Dim Win, Si As XElement

        ' Code 4 covers both a missing calculated file and a folder with no result files; the
        ' wildcard matches one character, so any of kekka0.dat to kekka3.dat counts as a result.
        If Not File.Exists(SiFile) Then Return 4
        If Directory.GetFiles(Path.GetDirectoryName(SiFile.Replace("\"c, Path.DirectorySeparatorChar)), "kekka?.dat").Length = 0 Then Return 4

        ' The calculated file is loaded first, so its failure reports 4 even when the current file
        ' is also unreadable; a current file that fails to load reports 3.
        Try
            Si = XElement.Load(SiFile)
        Catch ex As Exception
            Return 4
        End Try
        Try
            Win = XElement.Load(WinFile)
        Catch ex As Exception
            Return 3
        End Try

        Dim vWin As String = CStr(Win.Attribute("Ver"))
        Dim vSi As String = CStr(Si.Attribute("Ver"))
        If vWin <> vSi Then
            Dim a, b As Version
            ' When both strings parse as versions they are compared numerically, so "1.10" is
            ' newer than "1.9"; if they parse as equal, as "1.2" and "01.2" do, neither Return
            ' runs and the data comparison decides.
            If Version.TryParse(vSi, a) And Version.TryParse(vWin, b) Then
                If a < b Then Return 1
                If a > b Then Return 2
            ElseIf String.CompareOrdinal(vSi & "", vWin & "") < 0 Then
                Return 1
            Else
                Return 2
            End If
        End If

        If Not CK_Same(Win, Si, "S_Calcu") Then Return 3
        Return 0

    End Function

    '*******************************************************************************
    '　　機能：	固有周期から設計震度を算出したときのデータ(PIR_WIN_JS{k}.CAL)と計算するデータ(PIR_WIN_SI.CAL)の比較
    '　引　　数	：  k  モデル番号 0:直角1 1:平行1 2:直角2 3:平行2
    '　返　　値	：  0:問題なし（この方向は固有周期による設計震度を使わない、またはデータが同じ）
    '　　　　　	：  1:設計震度が算出されていない（JSファイルがない、または構造データが異なる）
    '*******************************************************************************
    Public Function OpenFileAs_CHK_JS2007(ByVal SiFile As String, ByVal JsFile As String, ByVal k As Integer) As Integer

        Dim Si, Js As XElement

        ' 加速度応答スペクトルより設計震度を求める方向だけ（frmShindo のボタンが使えるときと同じ条件）
        If Blgdata.Kihon.sw_Cal(k) = 0 Then Return 0
        If Blgdata.Kihon.S_Sekkei <> 2 Then Return 0
        If Blgdata.Cal.sw_Jsn(k) = 0 Then Return 0
        ' Only when at least one of the two pattern flags of model k is set does the check go on
        ' to the files.
        If Blgdata.Kihon.Pattern(k, 1) = 0 And Blgdata.Kihon.Pattern(k, 3) = 0 Then Return 0

        ' From here on, a missing or unreadable file or any difference outside the skipped
        ' elements reports 1.
        If Not File.Exists(JsFile) Then Return 1
        Try
            Si = XElement.Load(SiFile)
            Js = XElement.Load(JsFile)
        Catch ex As Exception
            Return 1
        End Try

        ' 計算モード、各方向の設計震度とその算定データ（他の方向の算定で変わる）は比べない
        If Not CK_Same(Si, Js, "S_Calcu", "Jsn2007", "Spc") Then Return 1
        Return 0

    End Function

    ' Blgdata / Pile / HoroCstmNm を、指定の名前の要素を除いて比べる
    Private Function CK_Same(ByVal a As XElement, ByVal b As XElement, ByVal ParamArray Skip() As String) As Boolean
        ' Both roots are copied, so removing attributes and elements does not change the documents
        ' the callers loaded.
        Dim x As New XElement(a)
        Dim y As New XElement(b)
        For Each z As XElement In New XElement() {x, y}
            ' Only the root attributes, such as Ver, are removed; attributes on child elements
            ' still take part in the comparison.
            z.RemoveAttributes()
            For Each nm As String In Skip
                ' Every element with a skipped name is removed at any depth, not only direct
                ' children.
                z.Descendants(nm).Remove()
            Next
        Next
        ' DeepEquals compares names, attribute values, text and child order, so the same data in a
        ' different element order counts as different.
        Return XNode.DeepEquals(x, y)
    End Function

End Module
