Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Pic_gm0002 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_gm0001 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0001 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0001 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0000 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0032 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0000 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0005 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0004 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0003 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0002 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0001 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0006 As System.Windows.Forms.CheckBox
    Friend WithEvents Bt_Help0001 As System.Windows.Forms.Button
    Friend WithEvents Pic_gm0010 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0006 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofPile1 As Sanbashi.GARDENIA_GRID
    Friend WithEvents GridofPile0 As Sanbashi.GARDENIA_GRID
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0011 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0010 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0007 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0012 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0010 As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm0008 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0005 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0004 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0013 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0018 As System.Windows.Forms.TextBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0019 As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0011 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0031 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0032 As System.Windows.Forms.Label
End Class
