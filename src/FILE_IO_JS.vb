Imports System.IO
''' <summary>
''' One entry of the natural-period case list: the slot (surface case * 6 + load case) and the
''' values shown for it. frmShindo keeps an array of these (Jsn). Declared outside the module
''' because frmShindo.Jsn is a Public field.
''' </summary>
Public Structure Jsn_Lst_Data
    Dim jPtn As Integer
    Dim mdTs As Double
    Dim mdkh As Double
End Structure
''' <summary>
''' Files of the design seismic coefficient dialog (frmShindo): the input of the response-spectrum
''' program ERES_pir.exe (FileOpen_spc), the seismic case of a natural-period run (Save_JSN_DATA)
''' and the check of the self-weight file that PirCreateData.exe leaves for that run
''' (Chk_Data_Jju). All names are relative to PIR_PATH, the current directory of the callers.
''' </summary>
Module FILE_IO_JS

    ''' <summary>
    ''' Set to 1 by the natural-period run of frmShindo (固有周期の算定): ReadFile_Tsc then switches
    ''' on the two self-weight cases (4 and 5) of each surface case.
    ''' </summary>
    Public sw_Snd_Sp As Integer

    ''' <summary>Input file of ERES_pir.exe, written by FileOpen_spc.</summary>
    Private Const SPC_INP As String = "spc_inp.dat"
    ''' <summary>Seismic case file of the natural-period run, written by Save_JSN_DATA.</summary>
    Private Const JSN_DAT As String = "PIR_JSN.DAT"

    ''' <summary>Surface case (0..3) of the last Save_JSN_DATA; Chk_Data_Jju checks its file.</summary>
    Private JSN_j As Integer

    '*******************************************************************************
    '　　機能：	地震波形ファイルの選択と応答スペクトル計算(ERES_pir)の入力ファイル作成
    '　引　　数	：  sw  0:ファイル選択ダイアログ  1:FileNameのファイル
    '　返　　値	：  0:正常  -1:キャンセル・エラー
    '*******************************************************************************
    ''' <summary>
    ''' Reads an acceleration record (gal, one sample per line; on a line with several numbers the
    ''' last one is taken, so "time, acceleration" files work too) and writes spc_inp.dat for
    ''' ERES_pir.exe: line 1 damping constant, time step (s) and sample count in 11-character
    ''' fields, then one 15-character acceleration per line. The damping constant and the time step
    ''' come from Blgdata.Spc(S_R_Index), which frmShindo.GetFrmData has just filled.
    ''' </summary>
    Public Function FileOpen_spc(ByVal sw As Integer, ByVal FileName As String) As Integer

        Dim Acc As New List(Of Double)
        Dim str As String
        Dim ya() As String
        Dim i As Integer

        If sw = 0 Then
            With frmShindo.OpenFileDialog1
                .FileName = ""
                .Filter = "地震波形ファイル(*.txt;*.dat;*.csv)|*.txt;*.dat;*.csv|すべてのファイル(*.*)|*.*"
                .InitialDirectory = PIR_PATH
                .Title = "地震波形ファイルの選択"
            End With
            If frmShindo.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
                Return (-1)
            End If
            FileName = frmShindo.OpenFileDialog1.FileName
        End If

        Try
            Using sr As New StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Do While sr.Peek() >= 0
                    str = Trim(sr.ReadLine())
                    If str = "" Then Continue Do
                    ya = str.Split(New Char() {","c, " "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                    ' A heading line (text) is skipped.
                    If Not IsNumeric(ya(ya.Length - 1)) Then Continue Do
                    Acc.Add(Val(ya(ya.Length - 1)))
                Loop
            End Using
        Catch ex As Exception
            Acc.Clear()
        End Try

        If Acc.Count < 2 Then
            Call MsgBox("地震波形ファイルが正常に開けません" & vbCrLf & FileName, vbOKOnly, "エラー")
            Return (-1)
        End If

        Try
            Using writer As New StreamWriter(PIR_PATH & "\" & SPC_INP, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                writer.WriteLine(ValToStr(Blgdata.Spc(S_R_Index).Gensui, "0.0000", 11) & _
                                 ValToStr(Blgdata.Spc(S_R_Index).Time_I, "0.0000", 11) & _
                                 ValToStr(Acc.Count, "0", 11))
                For i = 0 To Acc.Count - 1
                    writer.WriteLine(ValToStr(Acc(i), "0.000000", 15))
                Next
            End Using
        Catch ex As Exception
            Call MsgBox(SPC_INP & "ファイルが作成できません", vbOKOnly, "エラー")
            Return (-1)
        End Try

        Return (0)

    End Function

    '*******************************************************************************
    '　　機能：	固有周期計算の地震時ケースデータ保存
    '　引　　数	：  j  0:仮想地表面,kh 1:仮想地表面,2kh 2:実地表面,kh 3:実地表面,2kh
    '*******************************************************************************
    ''' <summary>
    ''' Writes PIR_JSN.DAT, which tells PirCreateData.exe and PirMatrix.exe (S_Calcu = 1) which
    ''' natural-period case to build: line 1 the model index k (S_R_Index), the file digit r, the
    ''' case j, the ground surface (0 virtual, 1 real) and the factor on the coefficient of
    ''' horizontal subgrade reaction (1 or 2), each in 11 characters.
    ''' </summary>
    Public Sub Save_JSN_DATA(ByVal j As Integer)

        Dim S_R_Array() As Integer = {2, 0, 3, 1}
        Dim tp As String

        JSN_j = j
        Try
            Using writer As New StreamWriter(PIR_PATH & "\" & JSN_DAT, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                tp = ValToStr(S_R_Index, "0", 11) & ValToStr(S_R_Array(S_R_Index), "0", 11) & ValToStr(j, "0", 11)
                tp = tp & ValToStr(j \ 2, "0", 11) & ValToStr((j Mod 2) + 1, "0", 11)
                writer.WriteLine(tp)
            End Using
        Catch ex As Exception
        End Try

    End Sub

    '*******************************************************************************
    '　　機能：	固有周期計算用 自重データファイルのチェック
    '　返　　値	：  0:正常  1:エラー(frmErrorの表示内容を設定)
    '*******************************************************************************
    ''' <summary>
    ''' Checks jbkdatJ{r}{j}.csj, the self-weight list that PirCreateData.exe writes for the
    ''' natural-period case j of the last Save_JSN_DATA: line 1 the count n, then n lines
    ''' "position (m), weight (kN)". A missing file is a file error; no weight, or a negative one,
    ''' is an input error. The frmError texts are set for the caller.
    ''' </summary>
    Public Function Chk_Data_Jju(ByVal r As Integer) As Integer

        Dim FileName As String = "jbkdatJ" & r.ToString & JSN_j.ToString & ".csj"
        Dim ya() As String
        Dim n As Integer
        Dim i As Integer
        Dim W As Double
        Dim Wsum As Double = 0

        Try
            Using sr As New StreamReader(PIR_PATH & "\" & FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ya = sr.ReadLine().Split(",")
                n = Val(ya(0))
                For i = 0 To n - 1
                    ya = sr.ReadLine().Split(",")
                    W = Val(ya(1))
                    If W < 0 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "固有周期計算用の自重が負の値です（" & FileName & " " & (i + 1).ToString & "行目）"
                        ErMsgTitl = "入力エラー"
                        Return (1)
                    End If
                    Wsum += W
                Next
            End Using
        Catch ex As Exception
            ErrIndex = 0
            ErNumber = 4
            ErMsgMoji = FileName & "ファイルが正常に開けません"
            ErMsgTitl = "ファイルエラー"
            Return (1)
        End Try

        If Wsum <= 0 Then
            ErrIndex = 0
            ErNumber = 1
            ErMsgMoji = "固有周期計算用の自重及び載荷重がありません"
            ErMsgTitl = "入力エラー"
            Return (1)
        End If

        Return (0)

    End Function

End Module
