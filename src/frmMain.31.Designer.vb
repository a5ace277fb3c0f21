Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0503B As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0502B As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0507B As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0508B As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0507B As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0513 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0514 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0515 As System.Windows.Forms.Button
    Friend WithEvents Opt_gm0514 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0513 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0512 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0511 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0510 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0512 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGPow11 As GARDENIA_GRID
    Friend WithEvents Gpb_gm0510 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0511 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0510 As System.Windows.Forms.TextBox
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Chk_gm0510 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_gm0514 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0513 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0512 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0511 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0510 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0510 As System.Windows.Forms.ComboBox
    Friend WithEvents GridofGPow10 As GARDENIA_GRID
    Friend WithEvents Pic_gm0503 As System.Windows.Forms.PictureBox
    Friend WithEvents Bt_Help0501 As System.Windows.Forms.Button
    Friend WithEvents Bt_Help0503 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0533 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0534 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0535 As System.Windows.Forms.Button
    Friend WithEvents Opt_gm0534 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0533 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0532 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0531 As System.Windows.Forms.RadioButton
End Class
