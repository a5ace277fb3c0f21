''' <summary>
''' 入力エラー・ファイルエラーのメッセージ表示。
''' The caller sets ErrIndex, ErNumber (1 入力エラー, 2 警告, 4 ファイルエラー), ErMsgMoji (text)
''' and ErMsgTitl (title) before ShowDialog; the form shows them each time it becomes visible.
''' </summary>
Public Class frmError

    Private Sub frmError_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub

        Me.Text = ErMsgTitl
        Lbl_Msg.Text = ErMsgMoji
        ' The window grows with the message; the OK button stays at the bottom.
        Me.ClientSize = New Size(Me.ClientSize.Width, Math.Max(Lbl_Msg.Bottom, Pic_Icon.Bottom) + 56)

        ' ErNumber 1 (入力エラー) and 2 (警告) are warnings; a file error and anything else is an error.
        Select Case ErNumber
            Case 1, 2
                Pic_Icon.Image = SystemIcons.Warning.ToBitmap()
            Case Else
                Pic_Icon.Image = SystemIcons.Error.ToBitmap()
        End Select
    End Sub

    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        Me.Close()
    End Sub

End Class
