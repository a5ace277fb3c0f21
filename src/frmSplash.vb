''' <summary>
''' 起動画面。frmMain の New で表示し（モードレス）、frmMain_Shown で破棄する。
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Get_SystemVer has run before the splash is shown.
        Lbl_Ver.Text = "Ver" & SYSTEM_VER
    End Sub

End Class
