Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0201 As System.Windows.Forms.TextBox
    Friend WithEvents Label218 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0220 As System.Windows.Forms.GroupBox
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0219 As System.Windows.Forms.TextBox
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0222 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0204 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0203 As System.Windows.Forms.RadioButton
    Friend WithEvents Pic_gm0205 As System.Windows.Forms.PictureBox
    Friend WithEvents GridofHoroLen As Sanbashi.GARDENIA_GRID
    Friend WithEvents Gpb_gm0301 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0321 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0320 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0302 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0304 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0305 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0300 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0301 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0303 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0300 As System.Windows.Forms.RadioButton
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Opt_gm0325 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0324 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0323 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0322 As System.Windows.Forms.RadioButton
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents GridofDoso As Sanbashi.GARDENIA_GRID
    Friend WithEvents Bt_Help0400 As System.Windows.Forms.Button
    Friend WithEvents GroupBox69 As System.Windows.Forms.GroupBox
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents GroupBox68 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0402 As System.Windows.Forms.TextBox

End Class
