Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0222 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0205 As System.Windows.Forms.Panel
    Friend WithEvents Opt_gm0208 As System.Windows.Forms.RadioButton
    Friend WithEvents Pnl_gm0202 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label249 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0221 As System.Windows.Forms.TextBox
    Friend WithEvents Opt_gm0205 As System.Windows.Forms.RadioButton
    Friend WithEvents Pnl_gm0203 As System.Windows.Forms.Panel
    Friend WithEvents Label252 As System.Windows.Forms.Label
    Friend WithEvents Label253 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0229 As System.Windows.Forms.TextBox
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofPil_Mode As GARDENIA_GRID
    Friend WithEvents Pnl_gm0204 As System.Windows.Forms.Panel
    Friend WithEvents Chk_gm0212 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0211 As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_gm0207 As System.Windows.Forms.Panel
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0243 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0245 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0206 As System.Windows.Forms.Panel
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents Label399 As System.Windows.Forms.Label
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0242 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0244 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_gm0711 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0213 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm0214 As System.Windows.Forms.CheckBox
End Class
