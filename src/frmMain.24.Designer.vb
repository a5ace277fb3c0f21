Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_gm0521 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0520 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0520 As System.Windows.Forms.ComboBox
    Friend WithEvents GridofGPow20 As GARDENIA_GRID
    Friend WithEvents Pic_gm0500 As System.Windows.Forms.PictureBox
    Friend WithEvents Bt_Help0502 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0700 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0701 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0702 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0701 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0700 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0703 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0706 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0705 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0704 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0705 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0710 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0709 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0708 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0707 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0702 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0704 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0703 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_gm0104 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0103 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0102 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0101 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0100 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0100 As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm0101 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0103 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0102 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_gm0114 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0113 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0112 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0111 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0110 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0101 As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm0709 As System.Windows.Forms.GroupBox
End Class
