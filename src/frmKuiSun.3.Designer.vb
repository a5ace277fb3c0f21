Partial Class frmKuiSun
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm07 As System.Windows.Forms.TextBox
    Friend WithEvents Label235 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm06 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm03 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GridofJuten As AEC_GRID
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm11 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm01 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_gm02 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm15 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm12 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm14 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm13 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm07 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm04 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm03 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm02 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm08 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm28 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm27 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm26 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm25 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm02 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm32 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm31 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm30 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm29 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
