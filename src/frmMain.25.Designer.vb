Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Gpb_gm0706 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0704 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0703 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0702 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0701 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0700 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0700 As System.Windows.Forms.ComboBox
    Friend WithEvents GridofKuiSeko As AEC_GRID
    Friend WithEvents GridofKuiTob As AEC_GRID
    Friend WithEvents Btn_gm0714 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0713 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0712 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0711 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0710 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0701 As System.Windows.Forms.ComboBox
    Friend WithEvents F_ToolStripMenuItem00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_SaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_RecentFile00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tool_Bt00 As System.Windows.Forms.ToolStripButton
End Class
