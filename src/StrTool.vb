Option Strict Off
Option Explicit On

''' <summary>
''' 数値→固定幅文字列の変換。固定長ファイル（11桁フィールドを Val(Mid(…, n, 11)) で読む側）や
''' コンボ項目（「杭" & ValToStr(n, "#0", 4) & "列目」を Mid$(…, 9, 4) で読み戻す側）が使う。
''' </summary>
Module StrTool

    '********************************************************
    '　機能： 数値を書式化して指定桁数の文字列にする（右詰め）
    '　引数： Value  : 数値
    '　　　： Fmt    : 書式（Format と同じ。例 "##0.000"）
    '　　　： Width  : 桁数（文字数）
    '　返送： 書式化した数値の左に空白を補い、Width 文字にした文字列。
    '　　　　 書式化した結果が Width より長いときは切り詰めずにそのまま返す。
    '********************************************************
    Public Function ValToStr(ByVal Value As Double, ByVal Fmt As String, ByVal Width As Integer) As String
        Dim s As String

        s = Format(Value, Fmt)
        If s.Length < Width Then
            s = s.PadLeft(Width)
        End If
        Return s
    End Function

End Module
