Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Chk_gm0701 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0704 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0703 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm0702 As System.Windows.Forms.CheckBox
    Friend WithEvents Tool_Bt08 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tab_C008 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P800 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help0800 As System.Windows.Forms.Button
    Friend WithEvents Tab_P801 As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem_Input008 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_CalRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RstDisp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tab_P504 As System.Windows.Forms.TabPage
    Friend WithEvents Btn_gm0544 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0543 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0542 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0541 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0540 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0540 As System.Windows.Forms.ComboBox
    Friend WithEvents Pic_gm0504 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0551 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0559 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0554 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0558 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0557 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0556 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0555 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0553 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0552 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0551 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0550 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0542 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0541 As System.Windows.Forms.ComboBox
    Friend WithEvents GridofGPow40 As AEC_GRID
    Friend WithEvents Gpb_gm0552 As System.Windows.Forms.GroupBox
    Friend WithEvents GridofGPow41 As AEC_GRID
    Friend WithEvents Btn_gm0569 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0564 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0568 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0567 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0566 As System.Windows.Forms.Button
End Class
