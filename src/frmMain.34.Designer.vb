Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0856 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0857 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0858 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0821 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0803 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0802 As System.Windows.Forms.RadioButton
    Friend WithEvents Pic_gm0011 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0102 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0104 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0105 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0103 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0125 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0135 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0134 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0124 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0104 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_gm0101 As System.Windows.Forms.Panel
    Friend WithEvents Label607 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0103 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0105 As System.Windows.Forms.TextBox
    Friend WithEvents Label609 As System.Windows.Forms.Label
    Friend WithEvents Label608 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0104 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0105 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_gm0100 As System.Windows.Forms.Panel
    Friend WithEvents Label606 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0100 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0102 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label605 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0101 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm0102 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0133 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0120 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0132 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0121 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0131 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0122 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0130 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0123 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0103 As System.Windows.Forms.ComboBox
    Friend WithEvents Tool_Bt03 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox72 As System.Windows.Forms.GroupBox
End Class
