Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Opt_gm0530 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0532 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGPow31 As Sanbashi.AEC_GRID
    Friend WithEvents Gpb_gm0530 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0531 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0530 As System.Windows.Forms.TextBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Chk_gm0530 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_gm0534 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0533 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0532 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0531 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0530 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0530 As System.Windows.Forms.ComboBox
    Friend WithEvents GridofGPow30 As Sanbashi.AEC_GRID
    Friend WithEvents Pic_gm0501 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0708 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0714 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0713 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0712 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0711 As System.Windows.Forms.RadioButton
    Friend WithEvents GridofCalJoken As Sanbashi.AEC_GRID
    Friend WithEvents Gpb_gm0718 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0718 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0717 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0719 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofCaseName As Sanbashi.AEC_GRID
    Friend WithEvents Opt_gm0720 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0719 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0810 As System.Windows.Forms.GroupBox
    Friend WithEvents Label582 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0811 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0801 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0800 As System.Windows.Forms.RadioButton
    Friend WithEvents Label581 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0853 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0851 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0852 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0850 As System.Windows.Forms.TextBox
    Friend WithEvents Label579 As System.Windows.Forms.Label
    Friend WithEvents Label577 As System.Windows.Forms.Label
End Class
