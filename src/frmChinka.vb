''' <summary>
''' Dialog that takes one number, kept at three decimals, and passes it to frmMain.Set_Cal_Chinka
''' when OK is pressed.
''' </summary>
Public Class frmChinka

    Private Sub frmChinka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Txt_gm.Text = "0.000"
    End Sub

    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm.Leave
        ' Val yields 0 for non-numeric text, so the box always ends up holding a value such as
        ' 0.000.
        Txt_gm.Text = Format(Val(Txt_gm.Text), "#0.000")
    End Sub

    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        Call frmMain.Set_Cal_Chinka(Val(Txt_gm.Text)) '沈下計算
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click
        Me.Close() : Me.Dispose()
    End Sub
End Class
