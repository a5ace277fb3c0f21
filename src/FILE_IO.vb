Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Xml
'************************************************************************************
'  FILE_IO : データファイルの新規・開く・保存、最近使ったファイル、部分係数ファイル
'  （計算用ファイルの作成 Run_PirFileCreate / Save_CAL_DATA / SaveFileAs_KuiSgn は FILE_IO.Cal.vb）
'
'  データファイル（*.pir、PIR_WIN.CAL、PIR_WIN_SI.CAL、PIR_WIN_JS*.CAL は同じ形式）：
'    UTF-8 の XML。ルート <Sanbashi Ver="SYSTEM_VER"> の下に
'      <Blgdata>   … Blgdata の全メンバー（構造体のフィールド名がそのまま要素名）
'      <Pile>      … Include_Pile.Pile() の全データ
'      <HoroCstmNm>… ユーザー定義ホロー桁の数
'    配列は ub="上限[,上限…]" 属性を持ち、要素 <v> を行優先（最後の添字が先に進む）で並べる。
'    数値の配列は要素を作らず、値を行優先に空白で区切って並べる（末尾の 0 は省く）。
'    Nothing は nil="1" 属性。実数は "R" 書式（InvariantCulture）。
'************************************************************************************
Partial Module FILE_IO

    'ファイル状態
    Public Structure FILE_IO_State
        ''' <summary>
        ''' Both flags use the Visual Basic True value, -1, for "changed".
        ''' </summary>
        Public CAL As Integer       '計算後にデータ変更あり（0：なし　-1：あり）
        Public Dirty As Integer     'データ変更あり（0：なし　-1：あり）
    End Structure

    Public FState As FILE_IO_State
    Public Dirty_state As Integer     '外部ファイル出力用
    ''' <summary>
    ''' Save_CAL_DATA writes this value as the last field of the CAL record.
    ''' </summary>
    Public k_sw As Integer            '計算実行スイッチ

    '現在開いているデータファイル（フルパス、無題のときは ""）
    Private Cur_FileName As String = ""

    Private Const DATA_FILTER As String = "横桟橋データ(*.pir)|*.pir|すべてのファイル(*.*)|*.*"
    Private Const DATA_EXT As String = "pir"

    '部分係数 既定値（Open_B_KS_COF で読込み、新規作成時に使う）
    Private Const BKS_COF_NAME As String = "B_KS_COF.bks"
    ''' <summary>
    ''' These three stay Nothing until Open_B_KS_COF runs. Fresh_Blgdata applies them to new data
    ''' only after they have been set.
    ''' </summary>
    Private COF_BK As Object = Nothing
    Private COF_KK As Object = Nothing
    Private COF_MK As Object = Nothing

    '************************************************************************************
    '  機能：新規作成（変更があれば保存を確認し、空のデータ・無題のタイトルにする）
    '  戻り値：0 = 新規データ作成　2 = 中止（キャンセル）
    '************************************************************************************
    Public Function File_Open_New() As Integer

        '入力中のボックスを終える（その Leave はデータを置き換える前の今のデータに書く）
        If SelPtnB >= 0 Then frmMain.Tab_gm(SelPtnB).Focus()
        ' If the user cancels the save prompt, nothing is replaced. Returning 2 tells the caller
        ' to abort.
        If SaveCheck() = DialogResult.Cancel Then Return 2

        ' New_Data also resets the change-check snapshots, so the empty data does not count as
        ' modified.
        New_Data()
        SelPtnB = -1                  '係留杭選択パターン非選択に初期化（空のデータへ前の画面を読み込まない）

        Cur_FileName = ""
        FState.Dirty = 0
        FState.CAL = 0
        frmMain.Text = frmMain.pir_newName

        Return 0

    End Function

    '************************************************************************************
    '  機能：データファイルを開く
    '  入力：sw = 0 ファイルダイアログで選択　1 = FilePath を開く（最近使ったファイル）
    '  戻り値：0 = 読込み完了　1 = キャンセル　2 = 保存確認でキャンセル　-1 = 読込みエラー
    '************************************************************************************
    Public Function File_Open(ByVal sw As Integer, ByVal FilePath As String) As Integer
        Dim FileTitle As String = ""

        If SelPtnB >= 0 Then frmMain.Tab_gm(SelPtnB).Focus()   '入力中のボックスを終える
        If SaveCheck() = DialogResult.Cancel Then Return 2

        If sw = 0 Then
            Using dlg As New OpenFileDialog
                dlg.Filter = DATA_FILTER
                dlg.DefaultExt = DATA_EXT
                dlg.FileName = ""
                dlg.InitialDirectory = PIR_FPath
                ' Cancelling the dialog returns before any data is touched.
                If dlg.ShowDialog() <> DialogResult.OK Then Return 1
                FilePath = dlg.FileName
            End Using
        End If

        Try
            ' Read_Data_File replaces the data only after the whole file has been parsed, so after
            ' a read error the previous data stays loaded.
            Read_Data_File(FilePath)
        Catch ex As Exception
            MsgBox(FilePath & " を読み込めません。" & vbCr & ex.Message, MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End Try

        '読込み時は保存データの杭本数・寸法を優先する
        SAVEDATA = True

        FState.Dirty = 0
        FState.CAL = 0
        Dirty_state = 0

        Cur_FileName = FilePath
        ' PIR_FPath becomes the folder of the opened file, and the next open or save dialog starts
        ' there.
        GetFilePath(FilePath, PIR_FPath, FileTitle)
        frmMain.Text = frmMain.frmMainName & FileTitle

        ' The file is registered in the settings first, and then the menu is rebuilt from those
        ' settings.
        Set_RecentFile(FilePath)
        GetRecentFile()

        Return 0

    End Function

    '************************************************************************************
    '  機能：上書き保存（無題のときは名前を付けて保存）
    '  戻り値：0 = 保存した　1 = キャンセル　-1 = エラー
    '************************************************************************************
    Public Function File_Save() As Integer

        If Cur_FileName = "" Then Return File_SaveAs()

        ' sw = 0 marks this as a user save, so the title, the Dirty flag and the recent list are
        ' updated.
        Return SaveFileAs(Cur_FileName, 0)

    End Function

    '************************************************************************************
    '  機能：名前を付けて保存
    '  戻り値：0 = 保存した　1 = キャンセル　-1 = エラー
    '************************************************************************************
    Public Function File_SaveAs() As Integer
        Dim FilePath As String

        Using dlg As New SaveFileDialog
            dlg.Filter = DATA_FILTER
            dlg.DefaultExt = DATA_EXT
            dlg.AddExtension = True
            dlg.OverwritePrompt = True
            dlg.InitialDirectory = PIR_FPath
            ' An untitled document has Cur_FileName = "", so the dialog opens with an empty name.
            dlg.FileName = Path.GetFileName(Cur_FileName)
            ' Returning 1 lets SaveCheck treat a cancelled dialog as aborting the whole operation.
            If dlg.ShowDialog() <> DialogResult.OK Then Return 1
            FilePath = dlg.FileName
        End Using

        Return SaveFileAs(FilePath, 0)

    End Function

    '************************************************************************************
    '  機能：データ変更時に保存を確認する
    '  戻り値：Yes（保存した）/ No（保存しない・変更なし）/ Cancel（中止）
    '************************************************************************************
    Public Function SaveCheck() As DialogResult
        Dim Ans As MsgBoxResult

        ' Without changes there is no prompt, and No lets the caller carry on.
        If FState.Dirty = 0 Then Return DialogResult.No

        Ans = MsgBox("データが変更されています。" & vbCr & "保存しますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "確認")

        If Ans = MsgBoxResult.Yes Then
            '保存ダイアログでキャンセルしたときは中止扱い
            If File_Save() <> 0 Then Return DialogResult.Cancel
            Return DialogResult.Yes
        ElseIf Ans = MsgBoxResult.No Then
            Return DialogResult.No
        End If

        ' Closing the message box without choosing also ends up here, as Cancel.
        Return DialogResult.Cancel

    End Function

    '************************************************************************************
    '  機能：フルパスをフォルダーとファイル名に分ける
    '************************************************************************************
    Public Sub GetFilePath(ByVal FullPath As String, ByRef DirPath As String, ByRef FileTitle As String)

        DirPath = Path.GetDirectoryName(FullPath)
        FileTitle = Path.GetFileName(FullPath)

    End Sub

    '************************************************************************************
    '  機能：最近使ったファイル（PIR_SI3\Recent Files\RecentFile0..4）をメニューに表示
    '************************************************************************************
    Public Sub GetRecentFile()
        Dim i As Integer
        Dim FilePath As String

        ' The menu items decide how many entries are read. Each empty setting hides its menu item.
        For i = 0 To frmMain.RecentFile.Length - 1
            FilePath = GetSetting("PIR_SI3", "Recent Files", "RecentFile" & CStr(i), "")
            frmMain.RecentFile(i).Text = FilePath
            frmMain.RecentFile(i).Visible = (FilePath <> "")
        Next

    End Sub

    '************************************************************************************
    '  機能：最近使ったファイルの先頭に登録（同じファイルは1つにまとめる、最大5件）
    '************************************************************************************
    Friend Sub Set_RecentFile(ByVal FilePath As String)
        Dim Lst As New List(Of String)
        Dim i As Integer
        Dim p As String

        ' The new path goes first, and the old entries follow without blanks or case-insensitive
        ' duplicates. Example: A, B, C plus b gives b, A, C.
        Lst.Add(FilePath)
        For i = 0 To 4
            p = GetSetting("PIR_SI3", "Recent Files", "RecentFile" & CStr(i), "")
            If p <> "" And String.Compare(p, FilePath, True) <> 0 Then Lst.Add(p)
        Next

        ' Only the first five entries are saved. Slots past the end of the list are deleted, so a
        ' shorter list leaves no stale entries.
        For i = 0 To 4
            If i < Lst.Count Then
                SaveSetting("PIR_SI3", "Recent Files", "RecentFile" & CStr(i), Lst(i))
            ElseIf GetSetting("PIR_SI3", "Recent Files", "RecentFile" & CStr(i), "") <> "" Then
                DeleteSetting("PIR_SI3", "Recent Files", "RecentFile" & CStr(i))
            End If
        Next

    End Sub

    '************************************************************************************
    '  機能：データファイルの書込み
    '  入力：FileName  ファイル名（sw = 1 で相対名のときは PIR_PATH に作成）
    '        sw  0 = ユーザーのデータファイル（タイトル・最近使ったファイルを更新）
    '            1 = 計算用ファイル（PIR_WIN.CAL など、内容は同じ）
    '  戻り値：0 = 保存した　-1 = エラー
    '************************************************************************************
    Public Function SaveFileAs(ByVal FileName As String, ByVal sw As Integer) As Integer
        Dim FileTitle As String = ""

        ' Only calculation files (sw ≠ 0) are redirected to PIR_PATH. A user file with a relative
        ' name stays relative to the current directory.
        If sw <> 0 And Not Path.IsPathRooted(FileName) Then
            FileName = Path.Combine(PIR_PATH, FileName)
        End If

        Try
            Write_Data_File(FileName)
        Catch ex As Exception
            MsgBox(FileName & " に保存できません。" & vbCr & ex.Message, MsgBoxStyle.Critical, "保存エラー")
            ' On failure no state is changed, and -1 is returned after the message.
            Return -1
        End Try

        If sw = 0 Then
            ' Only Dirty is cleared here, and FState.CAL is left as it was.
            FState.Dirty = 0
            Cur_FileName = FileName
            GetFilePath(FileName, PIR_FPath, FileTitle)
            frmMain.Text = frmMain.frmMainName & FileTitle
            Set_RecentFile(FileName)
            GetRecentFile()
        End If

        Return 0

    End Function

    '************************************************************************************
    '  データファイル 書込み／読込み
    '************************************************************************************
    Friend Sub Write_Data_File(ByVal FileName As String)
        Dim Root As New XElement("Sanbashi")

        ' SYSTEM_VER is written as an attribute. Read_Data_File does not read it back.
        Root.SetAttributeValue("Ver", SYSTEM_VER)
        Root.Add(Data_ToXml("Blgdata", Blgdata, Blgdata.GetType()))
        ' The declared type PileData() makes Data_ToXml write the ub attribute and <v> elements
        ' even when Pile is Nothing, in which case only nil="1" is written.
        Root.Add(Data_ToXml("Pile", Pile, GetType(PileData())))
        Root.Add(New XElement("HoroCstmNm", CStr(HoroCstmNm)))

        Save_Xml(Root, FileName)

    End Sub

    ''' <summary>
    ''' ファイルを全部読んでから Blgdata・Pile を置き換える。読込みに失敗したときは元のデータのまま。
    ''' 鋼管杭の規格表（Kt_Kui）は起動時に読んだものを使う。
    ''' </summary>
    Friend Sub Read_Data_File(ByVal FileName As String)
        Dim Root As XElement = Load_Xml(FileName)
        Dim Wk As Object
        Dim WkPile As Object
        Dim WkCstm As Integer
        Dim el As XElement
        Dim i As Integer

        ' Load_Xml has already thrown for malformed XML. This check rejects well-formed XML that
        ' has some other root or no Blgdata element.
        If Root.Name.LocalName <> "Sanbashi" Or Root.Element("Blgdata") Is Nothing Then
            Throw New InvalidDataException("横桟橋のデータファイルではありません")
        End If

        '新規データを下地にして読む（ファイルにないメンバーは初期値）
        Wk = Data_FromXml(Root.Element("Blgdata"), Blgdata.GetType(), Fresh_Blgdata())

        WkPile = Nothing
        el = Root.Element("Pile")
        ' A file with no Pile element leaves Pile as Nothing, and then no PKui is built below.
        If el IsNot Nothing Then WkPile = Data_FromXml(el, GetType(PileData()), Nothing)

        WkCstm = 0
        el = Root.Element("HoroCstmNm")
        ' Val returns 0 for text that is not a number.
        If el IsNot Nothing Then WkCstm = CInt(Val(el.Value))

        Blgdata = Wk
        Pile = WkPile

        ' The pile standard table always comes from the one loaded at startup, whatever the file
        ' holds.
        Blgdata.Kt_Kui = Data_Clone(Std_Kt_Kui)
        Blgdata.Kt_Num = Std_Kt_Num

        HoroCstmNm = WkCstm
        ' The custom hollow count is limited to the room left in the Horo array. Example: Length
        ' 12, HoroNumber 10 and a file value of 5 give 2.
        If HoroNumber + HoroCstmNm > Blgdata.Jobuko.PC.Horo.Length Then
            HoroCstmNm = Blgdata.Jobuko.PC.Horo.Length - HoroNumber
        End If
        If HoroCstmNm < 0 Then HoroCstmNm = 0

        '杭の作業用データ
        PKui = Nothing
        If Pile IsNot Nothing Then
            ' PKui gets KuiCount(1) + 1 entries, for indices 0..KuiCount(1).
            ReDim PKui(Blgdata.Kihon.KuiCount(1))
            For i = 0 To PKui.Length - 1
                PKui(i).Set_Pile_Array(0)
            Next
            sw_Pile_KRow = 1                  '杭の配列あり（検討模式図の窓が描ける）
        End If
        '杭本数・杭位置もファイルのものにする（画面を作り直す途中で検討模式図の窓が描いても前のデータと混ざらない）
        Kui_P(0) = Blgdata.Kihon.KuiCount(0) : Kui_P(1) = Blgdata.Kihon.KuiCount(1)
        T_Pos = Data_Clone(Blgdata.Kihon.T_Kui) : Y_Pos = Data_Clone(Blgdata.Kihon.Y_Kui)

        ' The snapshots are taken last, so freshly loaded data compares as unchanged.
        Set_Chk_Data()

    End Sub

    ''' <summary>
    ''' 空のデータ（Blgdata.Init の初期値＋鋼管杭・ホロー桁の規格表＋部分係数の既定値）にする。
    ''' </summary>
    Friend Sub New_Data()
        Dim i As Integer

        Blgdata = Fresh_Blgdata()
        HoroCstmNm = 0

        Pile = Nothing
        PKui = Nothing
        sw_Pile_KRow = 0                      '杭の配列なし（検討模式図の窓は描かない）
        ' Kui_P can still be Nothing before any pile layout exists, so it is zeroed only when
        ' allocated.
        If Kui_P IsNot Nothing Then
            For i = 0 To Kui_P.Length - 1
                Kui_P(i) = 0
            Next
        End If

        Set_Chk_Data()

    End Sub

    Private Function Fresh_Blgdata() As Object
        Dim Tmp = Blgdata

        ' A clone is initialized so the live Blgdata is not altered while the new record is built.
        Tmp = Data_Clone(Blgdata)
        Tmp.Init()

        Tmp.Kt_Kui = Data_Clone(Std_Kt_Kui)
        Tmp.Kt_Num = Std_Kt_Num

        Tmp.Jobuko.PC.Horo = Data_Clone(Std_Horo)
        ' With no standard hollow table, one initialized entry is created, so Horo.Length is at
        ' least 1 for the clamp in Read_Data_File.
        If Tmp.Jobuko.PC.Horo Is Nothing Then
            ReDim Tmp.Jobuko.PC.Horo(0)
            Tmp.Jobuko.PC.Horo(0).Init()
        End If

        If COF_BK IsNot Nothing Then
            Tmp.BK = Data_Clone(COF_BK)
            Tmp.KK = Data_Clone(COF_KK)
            Tmp.MK = Data_Clone(COF_MK)
        End If

        Return Tmp

    End Function

    ''' <summary>
    ''' 変更チェック用データ（Chk_Blg、CKui、ChkHoroNumber）を現在のデータにそろえる。
    ''' </summary>
    Friend Sub Set_Chk_Data()

        ' These are cloned copies of the current data. Later edits to Blgdata or Pile do not reach
        ' them until this is called again.
        Chk_Blg = Data_Clone(Blgdata)
        CKui = Data_Clone(Pile)
        ChkHoroNumber = HoroNumber + HoroCstmNm

    End Sub

    '************************************************************************************
    '  部分係数ファイル（*.bks）：Blgdata.BK / KK / MK
    '************************************************************************************
    Public Sub Open_B_KS(ByVal FileName As String)
        Dim Root As XElement
        Dim wBK, wKK, wMK As Object

        ' All three records are read before any is assigned. A missing element or a wrong root
        ' leaves BK, KK and MK unchanged and shows a message.
        Try
            Root = Load_Xml(FileName)
            If Root.Name.LocalName <> "BKS" Then Throw New InvalidDataException("部分係数ファイルではありません")
            wBK = Data_FromXml(Root.Element("BK"), Blgdata.BK.GetType(), Nothing)
            wKK = Data_FromXml(Root.Element("KK"), Blgdata.KK.GetType(), Nothing)
            wMK = Data_FromXml(Root.Element("MK"), Blgdata.MK.GetType(), Nothing)
        Catch ex As Exception
            MsgBox(FileName & " を読み込めません。" & vbCr & ex.Message, MsgBoxStyle.Critical, "読み込みエラー")
            Exit Sub
        End Try

        Blgdata.BK = wBK
        Blgdata.KK = wKK
        Blgdata.MK = wMK

    End Sub

    ''' <summary>
    ''' The file has a BKS root with BK, KK and MK children, the layout Open_B_KS expects. Errors
    ''' are shown and not rethrown.
    ''' </summary>
    Public Sub Save_B_KS(ByVal FileName As String)
        Dim Root As New XElement("BKS")

        Root.Add(Data_ToXml("BK", Blgdata.BK, Blgdata.BK.GetType()))
        Root.Add(Data_ToXml("KK", Blgdata.KK, Blgdata.KK.GetType()))
        Root.Add(Data_ToXml("MK", Blgdata.MK, Blgdata.MK.GetType()))

        Try
            Save_Xml(Root, FileName)
        Catch ex As Exception
            MsgBox(FileName & " に保存できません。" & vbCr & ex.Message, MsgBoxStyle.Critical, "保存エラー")
        End Try

    End Sub

    ''' <summary>
    ''' 起動時：部分係数の既定値（PIR_PATH\B_KS_COF.bks）を読み、新規データの値にもする。
    ''' </summary>
    Public Sub Open_B_KS_COF()

        ' If the default file cannot be read, Open_B_KS only shows a message. The copies below
        ' then take the values Blgdata already holds.
        Open_B_KS(Path.Combine(PIR_PATH, BKS_COF_NAME))

        COF_BK = Data_Clone(Blgdata.BK)
        COF_KK = Data_Clone(Blgdata.KK)
        COF_MK = Data_Clone(Blgdata.MK)

        '既定値は変更扱いにしない
        Chk_Blg.BK = Data_Clone(Blgdata.BK)
        Chk_Blg.KK = Data_Clone(Blgdata.KK)
        Chk_Blg.MK = Data_Clone(Blgdata.MK)

    End Sub

    '************************************************************************************
    '  XML と構造体の変換（フィールドを名前で対応させる）
    '************************************************************************************
    Private Sub Save_Xml(ByVal Root As XElement, ByVal FileName As String)
        Dim St As New XmlWriterSettings

        ' The file is UTF-8 without a byte-order mark. Entitize writes line breaks inside text
        ' values as character references, so they survive the round trip.
        St.Indent = True
        St.Encoding = New System.Text.UTF8Encoding(False)
        St.NewLineHandling = NewLineHandling.Entitize

        Using w As XmlWriter = XmlWriter.Create(FileName, St)
            Root.Save(w)
        End Using

    End Sub

    Private Function Load_Xml(ByVal FileName As String) As XElement

        ' Whitespace is kept so string values with leading or trailing spaces read back exactly.
        ' Numeric arrays split on any whitespace.
        Return XElement.Load(FileName, LoadOptions.PreserveWhitespace)

    End Function

    Private Function Is_Plain(ByVal t As Type) As Boolean

        ' These types are written as one text value. Strings are plain, but they are not
        ' primitive, so string arrays use <v> elements.
        Return t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(Date)

    End Function

    Private Function Data_Fields(ByVal t As Type) As List(Of System.Reflection.FieldInfo)
        Dim Lst As New List(Of System.Reflection.FieldInfo)

        ' Private fields are included, so a structure round-trips in full. Fields typed Object or
        ' as a delegate are neither written nor read.
        For Each f As System.Reflection.FieldInfo In t.GetFields(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic)
            If f.FieldType Is GetType(Object) Then Continue For
            If GetType([Delegate]).IsAssignableFrom(f.FieldType) Then Continue For
            Lst.Add(f)
        Next

        Return Lst

    End Function

    Private Function Plain_ToStr(ByVal v As Object) As String
        Dim Inv As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture

        ' The "R" format gives text that parses back to the same Double or Single. Dates use the
        ' ISO "o" format, and enums are written as their integer value.
        If TypeOf v Is Double Then Return DirectCast(v, Double).ToString("R", Inv)
        If TypeOf v Is Single Then Return DirectCast(v, Single).ToString("R", Inv)
        If TypeOf v Is Date Then Return DirectCast(v, Date).ToString("o", Inv)
        If TypeOf v Is [Enum] Then Return Convert.ToInt64(v).ToString(Inv)

        Return Convert.ToString(v, Inv)

    End Function

    Private Function Plain_FromStr(ByVal s As String, ByVal t As Type) As Object
        Dim Inv As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture

        If t Is GetType(String) Then Return s
        ' Each branch mirrors Plain_ToStr: enums from an integer, dates round-trip with their
        ' kind, and everything else goes through Convert with InvariantCulture.
        If t.IsEnum Then Return [Enum].ToObject(t, Long.Parse(s, Inv))
        If t Is GetType(Date) Then Return Date.Parse(s, Inv, System.Globalization.DateTimeStyles.RoundtripKind)

        Return Convert.ChangeType(s, t, Inv)

    End Function

    ''' <summary>
    ''' 値を要素にする。t は宣言の型（配列・構造体・クラス・単純型）。
    ''' </summary>
    Friend Function Data_ToXml(ByVal Name As String, ByVal v As Object, ByVal t As Type) As XElement
        Dim el As New XElement(Name)
        Dim a As Array
        Dim ub() As String
        Dim r As Integer

        ' Nothing is written as an empty element with nil="1", and Data_FromXml returns Nothing
        ' for it.
        If v Is Nothing Then
            el.SetAttributeValue("nil", "1")
            Return el
        End If

        If t.IsArray Then
            a = DirectCast(v, Array)
            ' One upper bound is written per dimension. Example: a (0..3, 0..6) array gives
            ' ub="3,6".
            ReDim ub(a.Rank - 1)
            For r = 0 To a.Rank - 1
                ub(r) = CStr(a.GetUpperBound(r))
            Next
            el.SetAttributeValue("ub", String.Join(",", ub))
            If t.GetElementType().IsPrimitive Then
                '数値の配列は空白区切りの1行（末尾の 0 は省く）
                Dim Vals As New List(Of String)
                Dim n As Integer = 0
                ' Values equal to the element type's default are trailing candidates. Example:
                ' {1.5, 0, 2, 0, 0} is written as "1.5 0 2", and an all-zero array as empty text.
                Dim Def As Object = Activator.CreateInstance(t.GetElementType())
                For Each x As Object In a
                    Vals.Add(Plain_ToStr(x))
                    If Not x.Equals(Def) Then n = Vals.Count
                Next
                el.Value = String.Join(" ", Vals.GetRange(0, n))
            Else
                ' For Each visits the elements in row-major order, and Lin_Index relies on that
                ' order when reading them back.
                For Each x As Object In a
                    el.Add(Data_ToXml("v", x, t.GetElementType()))
                Next
            End If
        ElseIf Is_Plain(t) Then
            el.Value = Plain_ToStr(v)
        Else
            ' Each field becomes a child named after the field, recursing with its declared type.
            For Each f As System.Reflection.FieldInfo In Data_Fields(t)
                el.Add(Data_ToXml(f.Name, f.GetValue(v), f.FieldType))
            Next
        End If

        Return el

    End Function

    ''' <summary>
    ''' 要素から値を作る。構造体・クラスは Cur（なければ新しいインスタンス）に、
    ''' ファイルにあるフィールドだけを書き込む。
    ''' </summary>
    Friend Function Data_FromXml(ByVal el As XElement, ByVal t As Type, ByVal Cur As Object) As Object
        Dim a As Array
        Dim ub() As String
        Dim Lens() As Integer
        Dim Items As List(Of XElement)
        Dim Vals() As String
        Dim k As Integer
        Dim r As Integer
        Dim obj As Object
        Dim Box As ValueType
        Dim c As XElement

        ' A required element that is missing raises an error that names no field. Callers catch it
        ' and show the message.
        If el Is Nothing Then Throw New InvalidDataException("データがありません")
        If el.Attribute("nil") IsNot Nothing Then Return Nothing

        If t.IsArray Then
            ub = el.Attribute("ub").Value.Split(","c)
            ReDim Lens(ub.Length - 1)
            For r = 0 To ub.Length - 1
                Lens(r) = CInt(ub(r)) + 1
            Next
            ' The array is created at full size from ub, so elements missing from the file keep
            ' their default value. This matches the omitted trailing zeros.
            a = Array.CreateInstance(t.GetElementType(), Lens)
            If t.GetElementType().IsPrimitive Then
                Vals = el.Value.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                ' Values past the array size are ignored.
                For k = 0 To Math.Min(Vals.Length, a.Length) - 1
                    a.SetValue(Plain_FromStr(Vals(k), t.GetElementType()), Lin_Index(a, k))
                Next
                Return a
            End If
            Items = el.Elements("v").ToList()
            For k = 0 To Math.Min(Items.Count, a.Length) - 1
                ' Array elements get no base value, so each element starts from a new instance.
                a.SetValue(Data_FromXml(Items(k), t.GetElementType(), Nothing), Lin_Index(a, k))
            Next
            Return a
        End If

        If Is_Plain(t) Then Return Plain_FromStr(el.Value, t)

        '構造体は ValueType の変数で持つ（Object の変数だと代入のたびに複製され、SetValue が効かない）
        If Cur Is Nothing Then Cur = Activator.CreateInstance(t)
        If t.IsValueType Then obj = Nothing : Box = DirectCast(Cur, ValueType) Else obj = Cur : Box = Nothing
        For Each f As System.Reflection.FieldInfo In Data_Fields(t)
            c = el.Element(f.Name)
            If c IsNot Nothing Then
                If Box IsNot Nothing Then
                    f.SetValue(Box, Data_FromXml(c, f.FieldType, f.GetValue(Box)))
                Else
                    f.SetValue(obj, Data_FromXml(c, f.FieldType, f.GetValue(obj)))
                End If
            End If
        Next

        If Box IsNot Nothing Then Return Box
        Return obj

    End Function

    ''' <summary>
    ''' 値の複製（配列・構造体の中の配列まで新しく作る）。
    ''' </summary>
    Friend Function Data_Clone(ByVal v As Object) As Object
        Dim t As Type
        Dim a, b As Array
        Dim k As Integer
        Dim obj As Object
        Dim Box As ValueType

        If v Is Nothing Then Return Nothing
        t = v.GetType()
        ' Plain values are returned as they are. Strings and boxed values need no copy.
        If Is_Plain(t) Then Return v

        If t.IsArray Then
            a = DirectCast(v, Array)
            ' Array.Clone copies only one level. Structure and class elements are then cloned one
            ' by one, so nested arrays are not shared.
            b = DirectCast(a.Clone(), Array)
            If Not Is_Plain(t.GetElementType()) Then
                For k = 0 To a.Length - 1
                    b.SetValue(Data_Clone(a.GetValue(Lin_Index(a, k))), Lin_Index(a, k))
                Next
            End If
            Return b
        End If

        ' Unlike Data_Fields, every instance field is copied here, including fields typed Object.
        ' Classes need a parameterless constructor.
        If t.IsValueType Then obj = Nothing : Box = DirectCast(Activator.CreateInstance(t), ValueType) Else obj = Activator.CreateInstance(t) : Box = Nothing
        For Each f As System.Reflection.FieldInfo In t.GetFields(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic)
            If Box IsNot Nothing Then
                f.SetValue(Box, Data_Clone(f.GetValue(v)))
            Else
                f.SetValue(obj, Data_Clone(f.GetValue(v)))
            End If
        Next

        If Box IsNot Nothing Then Return Box
        Return obj

    End Function

    '行優先の通し番号 k を各次元の添字にする
    Private Function Lin_Index(ByVal a As Array, ByVal k As Integer) As Integer()
        Dim Idx(a.Rank - 1) As Integer
        Dim r As Integer
        Dim n As Integer

        ' The last index varies fastest. Example: for a 3 × 4 array and k = 7, 7 Mod 4 = 3 and 1
        ' Mod 3 = 1 give (1, 3).
        For r = a.Rank - 1 To 0 Step -1
            n = a.GetLength(r)
            Idx(r) = k Mod n
            k = k \ n
        Next

        Return Idx

    End Function

End Module
