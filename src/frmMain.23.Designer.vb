Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0702 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0701 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0524B As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0523B As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0522B As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0504 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0505 As System.Windows.Forms.Button
    Friend WithEvents Opt_gm0504 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0503 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0502 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0501 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0500 As System.Windows.Forms.RadioButton
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents Label236 As System.Windows.Forms.Label
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Opt_gm0528B As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0527B As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0523 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0524 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0525 As System.Windows.Forms.Button
    Friend WithEvents Opt_gm0524 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0523 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0522 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0521 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0520 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0522 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGPow21 As AEC_GRID
    Friend WithEvents Gpb_gm0520 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0521 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0520 As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Chk_gm0520 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_gm0524 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0523 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0522 As System.Windows.Forms.Button
End Class
