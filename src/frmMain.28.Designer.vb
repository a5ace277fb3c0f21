Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0825 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0824 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0823 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0822 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0821 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0820 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0819 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0818 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0817 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0816 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0815 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0814 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0814 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0813 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0812 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0811 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0813 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0810 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0809 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0808 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0812 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0807 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0806 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0805 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0811 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0804 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0803 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0802 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0810 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0801 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0801 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0800 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0800 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0716 As System.Windows.Forms.GroupBox
End Class
