''' <summary>
''' 起動画面。frmMain の New で表示し（モードレス）、frmMain_Shown で破棄する。
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Get_SystemVer has run before the splash is shown.
        Lbl_Ver.Text = "Ver" & SYSTEM_VER
    End Sub

    ' frmMain's New shows the splash and reads data with no message loop; under Mono Refresh paints
    ' the form alone, so the labels are painted here too, and PointToScreen (a round trip to the X
    ' server) sends the last label's drawing on.
    Public Overrides Sub Refresh()
        MyBase.Refresh()
        For Each c As Control In Controls
            c.Update()
        Next
        PointToScreen(Point.Empty)
    End Sub

End Class
