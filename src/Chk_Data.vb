Imports System.IO
''' <summary>
''' 計算実行前の入力データチェック (Chk_Data) と、外部計算プログラムの出力チェック
''' (Chk_Data_Kui: PirCreateData.exe のチェックファイル datalst{r}.csv、
'''  Read_Cal_FLG: PirMatrix.exe の終了フラグ CALFLG.DAT)。
''' メッセージは frmError が表示する ErrIndex / ErNumber / ErMsgMoji / ErMsgTitl に入れる
''' （複数あるときは改行でつなぐ）。
''' </summary>
Module Data_Chk

    '*******************************************************************************
    '　　機能：	計算実行前の入力データチェック（データは変更しない。続けて２回呼ばれる）
    '　返　　値	：  0:正常  1:エラー  2:警告
    '*******************************************************************************
    Public Function Chk_Data() As Integer

        ' Errors and warnings are kept apart. Chk_Set_Msg shows the errors when any exist,
        ' otherwise the warnings.
        Dim Err As New List(Of String)
        Dim Wrn As New List(Of String)
        Dim k, c, i, nc As Integer
        Dim Lines() As Integer = Nothing, Rows() As Integer = Nothing
        Dim Pos() As Double = Nothing

        With Blgdata.Kihon
            If .sw_Cal(0) = 0 And .sw_Cal(1) = 0 And .sw_Cal(2) = 0 And .sw_Cal(3) = 0 Then
                Err.Add("計算検討箇所が選択されていません")
            End If
            If .B_Length <= 0 Or .B_Width <= 0 Then Err.Add("上部工の延長・幅を入力して下さい")
            If .Jobu_Up <= .Jobu_Dw Then Err.Add("上部工の天端高は下端高より高くして下さい")
            If .KuiCount(0) < 1 Or .KuiCount(1) < 1 Then Err.Add("杭本数が設定されていません")
        End With
        ' Basic errors stop the check here, because the per-direction checks below need the
        ' building size and pile counts.
        If Err.Count > 0 Then Return Chk_Set_Msg(Err, Wrn)

        For k = 0 To 3
            ' Only directions whose sw_Cal flag is set are checked further.
            If Blgdata.Kihon.sw_Cal(k) = 0 Then Continue For
            nc = 0
            ' At least one of the seven case columns must be nonzero.
            For c = 0 To 6
                If Blgdata.Kihon.Pattern(k, c) <> 0 Then nc += 1
            Next
            If nc = 0 Then Err.Add(FILE_IO.Cal_KName(k) & "の検討条件が選択されていません")
            ' 加速度応答スペクトルより求める設計震度は、frmShindo の固有周期計算で決まる（このチェックの後）
            If (Blgdata.Kihon.Pattern(k, 1) <> 0 Or Blgdata.Kihon.Pattern(k, 3) <> 0) And FILE_IO.Cal_Kh(k) <= 0 Then
                ' No zero-coefficient warning is given when S_Sekkei is 2 and sw_Jsn is set for
                ' this direction, because the coefficient is then set later.
                If Not (Blgdata.Kihon.S_Sekkei = 2 And Blgdata.Cal.sw_Jsn(k) <> 0) Then
                    Wrn.Add(FILE_IO.Cal_KName(k) & "の設計震度が０です")
                End If
            End If

            ' Lines, Rows and Pos are refilled for each direction, and Pos.Length gives the number
            ' of frame piles checked.
            FILE_IO.Cal_FramePiles(k, Lines, Rows, Pos)
            For i = 0 To Pos.Length - 1
                Dim nm As String = FILE_IO.Cal_KName(k) & " 杭" & (i + 1).ToString & "（" & Lines(i) & "-" & Rows(i) & "）"
                ' OrElse runs each existence test only after the previous one passed, so no index
                ' goes out of range. A missing pile records one error and skips its other checks.
                If Pile Is Nothing OrElse Lines(i) > UBound(Pile) OrElse Pile(Lines(i)).KRow Is Nothing OrElse Rows(i) > UBound(Pile(Lines(i)).KRow) Then
                    Err.Add(nm & "の杭データがありません")
                    Continue For
                End If
                With FILE_IO.Cal_Pile(Lines(i), Rows(i))
                    If .Kui.Kuikei <= 0 Then
                        Err.Add(nm & "の杭径を入力して下さい")
                    ' The thickness must be positive and 2t must be less than the diameter, so the
                    ' inner diameter D − 2t used in the reinforcement calculation stays positive.
                    ElseIf .Kui.Atsusa Is Nothing OrElse .Kui.Atsusa(0) <= 0 OrElse 2 * .Kui.Atsusa(0) >= .Kui.Kuikei Then
                        Err.Add(nm & "の杭厚さが正しくありません")
                    End If
                    If .Kui.length <= 0 Then Err.Add(nm & "の杭長を入力して下さい")
                    ' Hyoko(0) is the upper limit and Hyoko(1) the lower. These checks run only
                    ' for reinforced piles that have the array.
                    If .Hky.sw_Hokyo <> 0 And Not .Hky.Hyoko Is Nothing Then
                        If .Hky.Hyoko(0) <= .Hky.Hyoko(1) Then Err.Add(nm & "の補強・補修位置は上限を下限より高くして下さい")
                        If .Hky.Hyoko(0) > Blgdata.Kihon.Jobu_Dw Then Wrn.Add(nm & "の補強・補修位置の上限が上部工下端より上にあります")
                        If .Hky.sw_Hokyo = 1 Then
                            If .Hky.Atsu_C <= 0 Then Err.Add(nm & "のコンクリート厚を入力して下さい")
                            If .Hky.TK_Num <= 0 Then Err.Add(nm & "の鉄筋本数を入力して下さい")
                            ' Missing studs are only a warning here, but Cal_Hky_Row then has no
                            ' stud capacity and marks every row of that pile as not satisfied.
                            If .Hky.Std_j <= 0 Or .Hky.Std_h <= 0 Then Wrn.Add(nm & "のスタッドが入力されていません")
                        ElseIf .Hky.sw_Hokyo = 2 Then
                            If .Hky.Atsu_S <= 0 Then Err.Add(nm & "の鋼板厚を入力して下さい")
                            If .Hky.Yst_nd <= 0 Then Err.Add(nm & "の溶接のど厚を入力して下さい")
                        End If
                    End If
                End With
            Next
        Next

        Return Chk_Set_Msg(Err, Wrn)

    End Function

    ' メッセージの設定：エラーがあれば 1、警告だけなら 2、なければ 0
    Private Function Chk_Set_Msg(ByVal Err As List(Of String), ByVal Wrn As List(Of String)) As Integer
        ' An error list always takes precedence, so warnings are not shown whenever an error
        ' exists.
        ErrIndex = 0
        If Err.Count > 0 Then
            ErNumber = 1
            ErMsgTitl = "入力エラー"
            ErMsgMoji = String.Join(vbCrLf, Err.ToArray())
            Return 1
        ElseIf Wrn.Count > 0 Then
            ErNumber = 2
            ErMsgTitl = "警告"
            ErMsgMoji = String.Join(vbCrLf, Wrn.ToArray())
            Return 2
        End If
        Return 0
    End Function

    '*******************************************************************************
    '　　機能：	PirCreateData.exeの入力情報ファイル(datalst{r}.csv)チェック
    '　引　　数	：  r  方向(行)番号 0:平行1 1:平行2 2:直角1 3:直角2
    '　返　　値	：  0:正常  1:エラー（frmErrorの表示内容を設定）
    '*******************************************************************************
    Public Function Chk_Data_Kui(ByVal r As Integer) As Integer

        Dim FileName As String = "datalst" & r.ToString & ".csv"
        Dim Err As New List(Of String)
        Dim ya() As String

        Try
            ' The first line must be CHK followed by this direction number. Otherwise the thrown
            ' IOException is caught and reported the same way as a missing file.
            Using sr As New StreamReader(PIR_PATH & "\" & FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ya = sr.ReadLine().Split(","c)
                If ya(0) <> "CHK" Or Val(ya(1)) <> r Then Throw New IOException(FileName)
                Do While sr.Peek() >= 0
                    ' The line is split into at most two parts, so the message text may itself
                    ' contain commas.
                    ya = sr.ReadLine().Split(New Char() {","c}, 2)
                    If ya(0) = "ERR" And ya.Length > 1 Then Err.Add(ya(1))
                Loop
            End Using
        Catch ex As Exception
            ErrIndex = 0
            ' ErNumber 4 marks a file problem, as distinct from 1 for input errors.
            ErNumber = 4
            ErMsgMoji = FileName & "ファイルが正常に開けません"
            ErMsgTitl = "ファイルエラー"
            Return (1)
        End Try

        If Err.Count > 0 Then
            ErrIndex = 0
            ErNumber = 1
            ErMsgMoji = String.Join(vbCrLf, Err.ToArray())
            ErMsgTitl = "入力エラー"
            Return (1)
        End If
        Return (0)

    End Function

    '*******************************************************************************
    '　　機能：	PirMatrix.exeの計算終了フラグ(CALFLG.DAT)の読込み
    '　返　　値	：  0:正常終了  1:異常（メッセージはここで表示する）
    '*******************************************************************************
    Public Function Read_Cal_FLG() As Integer

        Dim str As String = ""
        Try
            Using sr As New StreamReader(PIR_PATH & "\CALFLG.DAT", System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Only the first line is read, and a missing file leaves str empty.
                str = Trim(sr.ReadLine())
            End Using
        Catch ex As Exception
            str = ""
        End Try

        ' Only the exact text "1" counts as a normal end.
        If str = "1" Then Return (0)

        Msg = "計算が正常に終了しませんでした"
        ' A "0,text" line appends the text after the prefix. Any other content, including an empty
        ' line, shows only the general message.
        If str.StartsWith("0,") Then Msg = Msg & vbCr & vbCr & str.Substring(2)
        MsgBox(Msg, vbCritical, "計算エラー")
        Return (1)

    End Function

End Module
