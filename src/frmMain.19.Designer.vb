Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Gpb_gm0019 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0019 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0039 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0038 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0018 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0037 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0017 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0036 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0016 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0035 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0015 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0018 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0034 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0014 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0033 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0013 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0032 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0012 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0031 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0011 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0030 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0010 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0009 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm0025 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0024 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0020 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0022 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0044 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0024 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0043 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0023 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0021 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0042 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0022 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0041 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0021 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0040 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0020 As System.Windows.Forms.Label
    Friend WithEvents GridofKuiSun As Sanbashi.GARDENIA_GRID
    Friend WithEvents GridofKuiHky0 As Sanbashi.GARDENIA_GRID
    Friend WithEvents GridofKuiFsk1 As Sanbashi.GARDENIA_GRID
    Friend WithEvents GridofKuiFsk0 As Sanbashi.GARDENIA_GRID
End Class
