Option Strict Off
Option Explicit On

''========================================================================================
''' <summary>
''' プロテクト（ライセンス確認）とシステムバージョン
''' </summary>
''' <remarks>
''' Chk_Protect_Attest looks for a licence each time it is called (at start-up and right before
''' 計算実行 and 帳票印刷). The only source it asks is the web licence service (g_WebLicense);
''' the hardware key (oSuperPro) is only constructed, as the program does. When no licence is
''' granted, SP_MODE stays below 0 and the callers stop. No setting, file (NetKey.DAT included),
''' date or start option grants one.
''' </remarks>
Module Protect

    ''' <summary>
    ''' Licence state. Below 0: no licence found, 帳票印刷 and 計算実行 refused. 0: stand-alone
    ''' licence. Above 0: a seat of the web licence is held and is released at close.
    ''' -1 would also skip the save prompt at close (frmMain.10.vb), so "no licence" is -2: the
    ''' user is still asked to save.
    ''' </summary>
    Public SP_MODE As Integer = SP_NOLICENSE
    ''' <summary>0 スタンドアロン, 1 ネットワーク, 2 Webライセンス, 99 期限付きキーファイル</summary>
    Public NetMode As Integer

    Public Const SP_NOLICENSE As Integer = -2

    Public Srial_No As String = ""                  'シリアル番号（Webライセンス用）
    Public g_UserName As String = ""                '使用者名
    Public g_UserID As String = ""                  'ユーザーID
    Public g_UserPass As String = ""                'パスワード
    Public g_UserPcno As String = ""                'PC番号
    Public g_PDC As Integer                         'PDC
    Public g_ModeFlag As Integer                    'Webライセンスの動作モード

    Public g_WebLicense As AECLicense2.Class1        'Webライセンス
    Public oSuperPro As Superpro                    'ハードウェアキー

    Public SYSTEM_VER As String = ""                'タイトルに表示するバージョン
    Public SysVerNum As Integer                     '数値のバージョン（例 1.2.3 → 10203）
    Public g_VerCheckFlag As Boolean                '起動時に最新バージョンをチェック

    Private Const PRODUCT_NO As Integer = 210
    Private Const PRODUCT_CODE As String = "WPIR5"
    Private Const KEY_FILE As String = "NetKey.DAT"

    ''' <summary>
    ''' プロテクト確認。SP_MODE と NetMode を見つかったライセンスから設定する。
    ''' Called with the main form at start-up (no message then) and without an owner right before
    ''' 計算実行 and 帳票印刷, where a refusal is told to the user before the caller stops.
    ''' </summary>
    Public Sub Chk_Protect_Attest(Optional ByVal owner As Form = Nothing)

        ' A seat already held (web licence) stays valid until it is released at close.
        If NetMode = 2 And SP_MODE > 0 Then Exit Sub

        SP_MODE = SP_NOLICENSE
        NetMode = 0

        ' Webライセンス：座席の確保
        If Not g_WebLicense Is Nothing Then
            If g_WebLicense.lock(PRODUCT_NO, PRODUCT_CODE, Srial_No, g_UserID, g_UserPass, g_UserName) = True Then
                NetMode = 2
                SP_MODE = 1
            End If
        End If

        If SP_MODE < 0 And owner Is Nothing Then
            MsgBox("ライセンスが確認できません。" & vbCr & vbCr & _
                   "スタンドアロンライセンス以外は計算実行・帳票印刷を実行出来ません。", _
                   MsgBoxStyle.Exclamation, "プロテクト確認")
        End If

    End Sub

    ''' <summary>
    ''' ネットワークライセンスのログアウト。戻り値は新しい SP_MODE。
    ''' No network licence can be held here, so there is nothing to release.
    ''' </summary>
    Public Function funLogout() As Integer
        Return SP_NOLICENSE
    End Function

    ''' <summary>
    ''' キーファイル NetKey.DAT（PIR_PATH）に s を書く。
    ''' </summary>
    Public Sub NetKey_Create(ByVal s As String)
        System.IO.File.WriteAllText(System.IO.Path.Combine(PIR_PATH, KEY_FILE), s)
    End Sub

    ''' <summary>
    ''' キーファイル NetKey.DAT の内容を返す。flag は、ファイルがあれば True。
    ''' The value is only written back by NetKey_Create; it never counts as a licence.
    ''' </summary>
    Public Function NetKey_Limit(ByRef flag As Boolean) As String
        Dim f As String = System.IO.Path.Combine(PIR_PATH, KEY_FILE)

        flag = System.IO.File.Exists(f)
        If Not flag Then Return "0"
        Return System.IO.File.ReadAllText(f).Trim()
    End Function

    ''' <summary>
    ''' システムバージョン（SYSTEM_VER）をアセンブリのバージョンから設定し、
    ''' 起動時バージョンチェックの設定（終了時に保存したもの）を読み込む。
    ''' </summary>
    Public Sub Get_SystemVer()
        SYSTEM_VER = GetType(Protect).Assembly.GetName().Version.ToString(3)

        g_VerCheckFlag = (GetSetting("PIR_SI3", "Settings", "VerCheckFlag", CStr(False)) = CStr(True))
    End Sub

    ''' <summary>
    ''' 数値のバージョン SysVerNum（Major*10000 + Minor*100 + Build）を設定する。
    ''' </summary>
    Public Sub Get_SysVerNum()
        Dim v As Version = GetType(Protect).Assembly.GetName().Version

        SysVerNum = v.Major * 10000 + v.Minor * 100 + v.Build
    End Sub

End Module
