Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0700 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0803 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0806 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0841 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0840 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0805 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0804 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0839 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0803 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0838 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0802 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0826 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0846 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0825 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0845 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0802 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0844 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0824 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0843 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0823 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0842 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0801 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0821 As System.Windows.Forms.Label
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0837 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0836 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0835 As System.Windows.Forms.TextBox
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0834 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0833 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0832 As System.Windows.Forms.TextBox
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0822 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0831 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0820 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0830 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0800 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0818 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0817 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0816 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0815 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0826 As System.Windows.Forms.TextBox
End Class
