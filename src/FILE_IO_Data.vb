Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Text
'************************************************************************************
'  起動時に読む規格データ（PIR_PATH に同梱）
'    Kt_s_jpn.kui  鋼管杭の外径と板厚       1行 = 外径,板厚1,板厚2,…（mm）
'    PCK_z_jpn.pcz PC鋼材                   1行 = 名称,公称径(mm),公称断面積(mm2),引張荷重(kN),降伏荷重(kN)
'    HoroData.hro3 標準ホロー桁（*.hor、HoroDataPC.hro も同じ形式）
'        HORO,編集(0=標準 1=ユーザー),PC鋼材本数Np,名称
'        PC,PC(0),PC(1),…,PC(31)            断面寸法（mm）
'        PCK,X,Y,Kei                         Np 行：桁中心からの距離X、下面からの高さY、
'                                            PC鋼材の径Kei（mm）。左右対称に2本ずつ
'  いずれも UTF-8 のテキスト、"#" で始まる行と空行は読み飛ばす。
'************************************************************************************
Partial Module FILE_IO

    'PC鋼材
    Friend Structure PCK_Kozai_Data
        Public Name As String      '名称
        Public Kei As Double       '公称径（mm）
        Public Area As Double      '公称断面積（mm2）
        Public Pu As Double        '引張荷重（kN）
        Public Py As Double        '降伏荷重（kN）
    End Structure

    ''' <summary>
    ''' Filled by Read_PCKozai_Data; the array always has at least one element, so PCK_Kozai_Num,
    ''' not the array length, tells how many entries are real (-1 for none).
    ''' </summary>
    Friend PCK_Kozai() As PCK_Kozai_Data
    Friend PCK_Kozai_Num As Integer = -1          '最後の番号

    '規格表の控え（新規作成・データ読込み時に Blgdata へ戻す）
    Private Std_Kt_Kui As Object = Nothing
    ''' <summary>
    ''' Std_Kt_Kui and Std_Kt_Num hold the copy made by Data_Clone right after the steel pipe table
    ''' is read, before any later edits to Blgdata.Kt_Kui.
    ''' </summary>
    Private Std_Kt_Num As Integer = -1
    ''' <summary>
    ''' Copy of the standard hollow girder array taken at the end of Read_Horo_Data_PCK, before any
    ''' user girders are appended.
    ''' </summary>
    Private Std_Horo As Object = Nothing

    'ホロー桁 1本分（ファイルの1ブロック）
    Private Class Horo_Block
        Public Name As String = ""
        Public Edt As Integer
        Public PC(31) As Double
        ''' <summary>
        ''' X, Y and Kei grow in step, one entry per PCK line, so their common count becomes Np.
        ''' </summary>
        Public X As New List(Of Double)
        Public Y As New List(Of Double)
        Public Kei As New List(Of Double)
    End Class

    '"#" の行と空行を除いて、カンマで区切った行を返す
    Private Function Read_Csv_Lines(ByVal FileName As String) As List(Of String())
        Dim Lst As New List(Of String())
        Dim s As String

        ' ReadAllLines throws on a missing or unreadable file; each caller catches that.
        For Each Line As String In File.ReadAllLines(FileName, Encoding.UTF8)
            ' Trimming first means indented "#" lines and lines of only spaces are skipped too;
            ' the fields themselves are not trimmed and quotes are not handled, so every comma
            ' splits.
            s = Line.Trim()
            If s = "" OrElse s.StartsWith("#") Then Continue For
            Lst.Add(s.Split(","c))
        Next

        Return Lst

    End Function

    Private Function Num_Str(ByVal v As Double) As String

        ' The round-trip format with the invariant culture always writes "." as the decimal point,
        ' which Val reads back to the same Double.
        Return v.ToString("R", System.Globalization.CultureInfo.InvariantCulture)

    End Function

    '************************************************************************************
    '  鋼管杭 外径・板厚（Blgdata.Kt_Num は最後の番号）
    '************************************************************************************
    Public Sub Read_KokanKui_Data(ByVal FileName As String)
        Dim Lst As List(Of String())
        Dim i, j, n As Integer

        ' On a read failure the message is shown and an empty list is used, which leaves one
        ' default entry and Kt_Num = -1.
        Try
            Lst = Read_Csv_Lines(FileName)
        Catch ex As Exception
            MsgBox(FileName & " を読み込めません。" & vbCr & ex.Message, MsgBoxStyle.Critical, "読み込みエラー")
            Lst = New List(Of String())
        End Try

        ReDim Blgdata.Kt_Kui(Math.Max(Lst.Count - 1, 0))
        For i = 0 To Lst.Count - 1
            ' n counts the thicknesses after the outer diameter: "508,9,12" gives Kuikei 508, Ns 2
            ' and Atsu {9, 12}; a line with only a diameter gives Ns 0 and a single zero slot in
            ' Atsu.
            n = Lst(i).Length - 1
            Blgdata.Kt_Kui(i).Kuikei = Val(Lst(i)(0))
            Blgdata.Kt_Kui(i).Ns = n
            ReDim Blgdata.Kt_Kui(i).Atsu(Math.Max(n - 1, 0))
            For j = 0 To n - 1
                Blgdata.Kt_Kui(i).Atsu(j) = Val(Lst(i)(j + 1))
            Next
        Next
        Blgdata.Kt_Num = Lst.Count - 1

        Std_Kt_Kui = Data_Clone(Blgdata.Kt_Kui)
        Std_Kt_Num = Blgdata.Kt_Num

    End Sub

    '************************************************************************************
    '  PC鋼材
    '************************************************************************************
    Public Sub Read_PCKozai_Data(ByVal FileName As String)
        Dim Lst As List(Of String())
        Dim i As Integer

        Try
            Lst = Read_Csv_Lines(FileName)
        Catch ex As Exception
            MsgBox(FileName & " を読み込めません。" & vbCr & ex.Message, MsgBoxStyle.Critical, "読み込みエラー")
            Lst = New List(Of String())
        End Try

        ' Each line needs at least five fields, since index 4 is read without a check; Val turns
        ' non-numeric text into 0.
        ReDim PCK_Kozai(Math.Max(Lst.Count - 1, 0))
        For i = 0 To Lst.Count - 1
            PCK_Kozai(i).Name = Lst(i)(0).Trim()
            PCK_Kozai(i).Kei = Val(Lst(i)(1))
            PCK_Kozai(i).Area = Val(Lst(i)(2))
            PCK_Kozai(i).Pu = Val(Lst(i)(3))
            PCK_Kozai(i).Py = Val(Lst(i)(4))
        Next
        PCK_Kozai_Num = Lst.Count - 1

    End Sub

    '************************************************************************************
    '  ホロー桁ファイル
    '************************************************************************************
    Private Function Read_Horo_File(ByVal FileName As String) As List(Of Horo_Block)
        Dim Lst As New List(Of Horo_Block)
        Dim b As Horo_Block = Nothing
        Dim j As Integer

        For Each f As String() In Read_Csv_Lines(FileName)
            ' Tags are matched after trimming and upper-casing, so "pck" works; lines with any
            ' other tag are ignored.
            Select Case f(0).Trim().ToUpper()
                Case "HORO"
                    b = New Horo_Block
                    ' Only the edit flag is taken from the HORO line; the count in field 2 is not
                    ' read, because Np is later set from the number of PCK lines.
                    b.Edt = CInt(Val(f(1)))
                    '名称はカンマを含んでもよい（4番目以降）
                    b.Name = String.Join(",", f, 3, f.Length - 3).Trim()
                    Lst.Add(b)
                Case "PC"
                    ' At most 32 values are copied: "PC,10,20,30" fills PC(0) to PC(2) and leaves
                    ' the rest at 0.
                    For j = 0 To Math.Min(f.Length - 1, 32) - 1
                        b.PC(j) = Val(f(j + 1))
                    Next
                Case "PCK"
                    b.X.Add(Val(f(1)))
                    b.Y.Add(Val(f(2)))
                    b.Kei.Add(Val(f(3)))
            End Select
        Next

        Return Lst

    End Function

    'Blgdata.Jobuko.PC.Horo(n0 ...) に書き込む（配列は呼び出し側で確保）
    Private Sub Set_Horo_Blocks(ByVal n0 As Integer, ByVal Lst As List(Of Horo_Block), ByVal sw_Edt As Integer)
        Dim i, j, n As Integer

        For i = 0 To Lst.Count - 1
            n = n0 + i
            ' Each target slot from n0 to n0+Count-1 must already exist; the caller sizes the
            ' array.
            Blgdata.Jobuko.PC.Horo(n).Init()
            Blgdata.Jobuko.PC.Horo(n).Name = Lst(i).Name
            Blgdata.Jobuko.PC.Horo(n).sw_Edt = sw_Edt
            If Blgdata.Jobuko.PC.Horo(n).PC Is Nothing OrElse Blgdata.Jobuko.PC.Horo(n).PC.Length < 32 Then
                ReDim Preserve Blgdata.Jobuko.PC.Horo(n).PC(31)
            End If
            For j = 0 To 31
                Blgdata.Jobuko.PC.Horo(n).PC(j) = Lst(i).PC(j)
            Next
            Blgdata.Jobuko.PC.Horo(n).Np = Lst(i).X.Count
            ' PCK is only grown, never shrunk, so it may hold more entries than Np; Np is the
            ' count to use.
            If Blgdata.Jobuko.PC.Horo(n).PCK Is Nothing OrElse Blgdata.Jobuko.PC.Horo(n).PCK.Length < Lst(i).X.Count Then
                ReDim Preserve Blgdata.Jobuko.PC.Horo(n).PCK(Math.Max(Lst(i).X.Count - 1, 0))
            End If
            For j = 0 To Lst(i).X.Count - 1
                Blgdata.Jobuko.PC.Horo(n).PCK(j).X = Lst(i).X(j)
                Blgdata.Jobuko.PC.Horo(n).PCK(j).Y = Lst(i).Y(j)
                Blgdata.Jobuko.PC.Horo(n).PCK(j).Kei = Lst(i).Kei(j)
            Next
        Next

    End Sub

    ''' <summary>
    ''' 標準ホロー桁（HoroNumber 本）を読む。ユーザー定義の桁（HoroCstmNm）はなくなる。
    ''' </summary>
    Public Sub Read_Horo_Data_PCK(ByVal FileName As String)
        Dim Lst As List(Of Horo_Block)

        Try
            Lst = Read_Horo_File(FileName)
        Catch ex As Exception
            MsgBox(FileName & " を読み込めません。" & vbCr & ex.Message, MsgBoxStyle.Critical, "読み込みエラー")
            Lst = New List(Of Horo_Block)
        End Try

        ' The whole array is replaced, which drops any user girders; Math.Max keeps one element
        ' for an empty file.
        ReDim Blgdata.Jobuko.PC.Horo(Math.Max(Lst.Count - 1, 0))
        ' With no blocks Set_Horo_Blocks writes nothing, so the single slot is initialised here.
        If Lst.Count = 0 Then Blgdata.Jobuko.PC.Horo(0).Init()
        Set_Horo_Blocks(0, Lst, 0)

        HoroNumber = Lst.Count
        HoroCstmNm = 0
        ChkHoroNumber = HoroNumber

        Std_Horo = Data_Clone(Blgdata.Jobuko.PC.Horo)

    End Sub

    ''' <summary>
    ''' ﾌｧｲﾙ読込：*.hor のホロー桁をユーザー定義の桁として一覧の後ろに加える。
    ''' </summary>
    Public Sub Read_Horo_Data_PCK_Cstm(ByVal FileName As String)
        Dim Lst As List(Of Horo_Block)
        Dim n0 As Integer

        Try
            Lst = Read_Horo_File(FileName)
        Catch ex As Exception
            MsgBox(FileName & " を読み込めません。" & vbCr & ex.Message, MsgBoxStyle.Critical, "読み込みエラー")
            ' Unlike the standard read, a failure here leaves the current list untouched.
            Exit Sub
        End Try
        If Lst.Count = 0 Then Exit Sub

        ' New blocks go after the standard and user girders: with 10 standard, 2 user and 3 read,
        ' n0 is 12, the array grows to index 14 and HoroCstmNm becomes 5.
        n0 = HoroNumber + HoroCstmNm
        ReDim Preserve Blgdata.Jobuko.PC.Horo(n0 + Lst.Count - 1)
        Set_Horo_Blocks(n0, Lst, 1)

        HoroCstmNm = HoroCstmNm + Lst.Count

    End Sub

    ''' <summary>
    ''' ホロー桁一覧（標準＋ユーザー定義）を書く。計算実行時の HoroDataPC.hro。
    ''' </summary>
    Public Sub Save_Horo_Data_PCK(ByVal FileName As String)
        Dim i, j As Integer
        Dim Pc(31) As String

        Try
            ' UTF-8 without a byte order mark; Read_Csv_Lines reads with UTF-8, and the "#" header
            ' line is skipped on reading.
            Using sw As New StreamWriter(FileName, False, New UTF8Encoding(False))
                sw.WriteLine("# ホロー桁：HORO,編集,Np,名称 / PC,PC(0)～PC(31) / PCK,X,Y,Kei")
                ' Min keeps the loop inside the array if the counters exceed its length.
                For i = 0 To Math.Min(HoroNumber + HoroCstmNm, Blgdata.Jobuko.PC.Horo.Length) - 1
                    ' The name is written raw; a comma in it survives because reading rejoins
                    ' every field from the fourth on.
                    sw.WriteLine("HORO," & CStr(Blgdata.Jobuko.PC.Horo(i).sw_Edt) & "," & CStr(Blgdata.Jobuko.PC.Horo(i).Np) & "," & Blgdata.Jobuko.PC.Horo(i).Name)
                    For j = 0 To 31
                        Pc(j) = Num_Str(Blgdata.Jobuko.PC.Horo(i).PC(j))
                    Next
                    sw.WriteLine("PC," & String.Join(",", Pc))
                    For j = 0 To Blgdata.Jobuko.PC.Horo(i).Np - 1
                        sw.WriteLine("PCK," & Num_Str(Blgdata.Jobuko.PC.Horo(i).PCK(j).X) & "," & Num_Str(Blgdata.Jobuko.PC.Horo(i).PCK(j).Y) & "," & Num_Str(Blgdata.Jobuko.PC.Horo(i).PCK(j).Kei))
                    Next
                Next
            End Using
        Catch ex As Exception
            ' A write failure is reported to the user and is not raised to the caller.
            MsgBox(FileName & " に保存できません。" & vbCr & ex.Message, MsgBoxStyle.Critical, "保存エラー")
        End Try

    End Sub

End Module
