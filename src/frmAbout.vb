''' <summary>
''' バージョン情報（プログラム名とバージョン）。
''' </summary>
Public Class frmAbout

    ''' <summary>
    ''' SYSTEM_VER is the three-part version set by Get_SystemVer, e.g. "Ver1.2.3"; before that call
    ''' it is empty.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lbl_Ver.Text = "Ver" & SYSTEM_VER
    End Sub

    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        Me.Close()
    End Sub

End Class
