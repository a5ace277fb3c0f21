Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Opt_gm0508A As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0507A As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0526A As System.Windows.Forms.GroupBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0524A As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0523A As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0522A As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0527A As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0528A As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0527A As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0023 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0009 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0008 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0506 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0508 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0507 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0516 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0518 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0517 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0526 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0528 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0527 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0536 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0538 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0537 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0508A As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0506A As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0505A As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0508B As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0506B As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0505B As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0528A As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0526A As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0525A As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0528B As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0526B As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0525B As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_gm0203 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0707 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0732 As System.Windows.Forms.RadioButton
End Class
