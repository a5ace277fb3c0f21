Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_gm0401 As System.Windows.Forms.TextBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0400 As System.Windows.Forms.TextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm0420 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0414 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0404 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0413 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0412 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0411 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0410 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0403 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0402 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0401 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0400 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0401 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0400 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0500 As System.Windows.Forms.GroupBox
    Friend WithEvents Pic_gm0502 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_gm0503 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0502 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0501 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0500 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0500 As System.Windows.Forms.ComboBox
    Friend WithEvents GridofGPow00 As AEC_GRID
    Friend WithEvents Gpb_gm0526B As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0527B As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0503 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0502 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGPow01 As AEC_GRID
    Friend WithEvents Gpb_gm0501 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0504 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0711 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0500 As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Chk_gm0500 As System.Windows.Forms.CheckBox
End Class
