Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0231 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0230 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0233 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0232 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0235 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0234 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0237 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0236 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Chk_gm0204 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0205 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0206 As System.Windows.Forms.CheckBox
    Friend WithEvents Tab_P004 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0031 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0036 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0035 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0034 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0033 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0032 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0031 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0030 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm0033 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0026 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0025 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0024 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0023 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0022 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0021 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0020 As System.Windows.Forms.CheckBox
End Class
