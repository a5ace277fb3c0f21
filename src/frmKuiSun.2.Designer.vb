Partial Class frmKuiSun
    Inherits System.Windows.Forms.Form

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Pic_gm As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm00 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm04 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm01 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm00 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm00 As System.Windows.Forms.ComboBox
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm03 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm20 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm21 As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm05 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm05 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm01 As System.Windows.Forms.ComboBox
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm04 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_gm22 As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_gm00 As System.Windows.Forms.CheckBox
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Pnl_gm10 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm10 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm03 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm02 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm01 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm04 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm11 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm00 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm06 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm09 As System.Windows.Forms.TextBox
    Friend WithEvents Opt_gm01 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm00 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm08 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
