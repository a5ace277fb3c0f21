Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Cmb_gm0001 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0002 As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gpb_gm0009 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0007 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0006 As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0020 As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm0014 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0016 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0015 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0023 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0022 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0021 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0021 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0020 As System.Windows.Forms.Button
    Friend WithEvents Txt_gm0029 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0028 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0008 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0027 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0007 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0026 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0006 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0025 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0005 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0024 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0004 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0023 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0003 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0022 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0002 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0021 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0001 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0020 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0000 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0017 As System.Windows.Forms.GroupBox

End Class
