Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "フォーム変数定義（コントロール配列）"
    ''' <summary>
    ''' Each array field in this region is declared without bounds, so it stays Nothing until it is
    ''' sized; fields written with (,) take two indices, the others one.
    ''' </summary>
    Public GridofHoro() As AEC_GRID                 'ホロー桁断面性能グリッド配列
    Public Opt_gm30() As RadioButton                '鋼管杭打設工法
    Public Opt_gm31() As RadioButton                '中掘鋼管 方式
    Public Opt_gm32() As RadioButton
    Public Opt_gmFrk(,) As RadioButton              '揚圧力 する/しない
    Public Opt_gm5y0(,) As RadioButton              '揚圧力 算定式
    Public Cmb_gm40() As ComboBox                   '土質条件 杭列
    Public Cmb_gm5Pl() As ComboBox                  '杭外力 杭列
    Public Cmb_gm70() As ComboBox                   '計算条件 杭列
    Public Cmb_gm10() As ComboBox                   '杭寸法 杭列
    Public Gpb_gm50(,) As GroupBox
    Public Gpb_gmHT1(,) As GroupBox
    Public Gpb_gmHT2(,) As GroupBox
    Public Gpb_gmYat() As GroupBox
    Public Gpb_gm00() As GroupBox                   '計算検討箇所
    Public Gpb_Fsk() As GroupBox                    '腐食
    Public Pnl_gmHT1(,) As Panel
    Public Btn_gm50() As Button                     '揚圧力係数 設定
    Public Btn_KC50() As Button
    Public Btn_Fsk() As Button
    Public Chk_gm50(,) As CheckBox
    Public Chk_gm71() As CheckBox                   '杭頭部 照査項目
    Public Txt_gm8F(,) As TextBox                   '限界状態 荷重係数
    Public Txt_gm8M(,) As TextBox
    Public Txt_gm8B(,) As TextBox
    Public Txt_gm8S() As TextBox
    Public Txt_gm8I() As TextBox
    Public Txt_gm80() As TextBox
    Public RecentFile() As ToolStripMenuItem        '最近使ったファイル
#End Region

#Region "フォーム変数定義（状態）"
    '模式図 拡大・縮小の範囲
    Public Mouse_xa As Integer, Mouse_ya As Integer
    ''' <summary>
    ''' This is the second pair of zoom-range coordinates for the schematic, held as whole numbers
    ''' like Mouse_xa and Mouse_ya.
    ''' </summary>
    Public Mouse_xb As Integer, Mouse_yb As Integer
    ''' <summary>
    ''' The k fields are Double, unlike the Integer coordinates above, so they can hold fractional
    ''' values.
    ''' </summary>
    Public Mouse_kx As Double, Mouse_ky As Double
    'ホロー桁（桁長）グリッドの選択セル（1から）
    Public HGyo As Integer, HRet As Integer
    'コンボボックス再設定中スイッチ（0以外：処理しない）
    Public CmbSW As Integer
    ''' <summary>
    ''' Like CmbSW, this is an Integer that starts at 0, the default for a numeric field.
    ''' </summary>
    Public CbGSW As Integer
    'ホロー桁一覧の表示区分（0：一覧　1：作業用）
    Public Horo_Index As Integer
    '桟橋種類（0：RC桟橋　1：PC桟橋）
    Public Syurui As Integer
    '変更前の杭本数
    Public PreKuiNum As Integer
    'フォームタイトル
    Public frmMainName As String
    ''' <summary>
    ''' Both title strings have no initializer, so they are Nothing until assigned.
    ''' </summary>
    Public pir_newName As String
#End Region

End Class
