Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Gpb_gm0030 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0016 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0015 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0014 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0013 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0012 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0011 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0010 As System.Windows.Forms.CheckBox
    Friend WithEvents GridofBKS_Name As Sanbashi.AEC_GRID
    Friend WithEvents Chk_gm0501 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0511 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0521 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0531 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0035 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0016 As System.Windows.Forms.ComboBox
    Friend WithEvents Opt_gm0016 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0015 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0036 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0017 As System.Windows.Forms.ComboBox
    Friend WithEvents Opt_gm0018 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0017 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0003 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0014 As System.Windows.Forms.ComboBox
    Friend WithEvents Opt_gm0012 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0011 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0034 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0015 As System.Windows.Forms.ComboBox
    Friend WithEvents Opt_gm0014 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0013 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0024 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0020 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0019 As System.Windows.Forms.RadioButton
    Friend WithEvents Tab_P301 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_gm0104 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0153 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0140 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0152 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0141 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0151 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0142 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0150 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0143 As System.Windows.Forms.Button

End Class
