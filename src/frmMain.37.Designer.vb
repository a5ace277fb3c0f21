Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridofPCJBK_Uke As GARDENIA_GRID
    Friend WithEvents Chk_gm0201 As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_gm0200 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm0705 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0704 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0703 As System.Windows.Forms.TextBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm0706 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0715 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0728 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0727 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0712 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0714 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0726 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0725 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0713 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0724 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0723 As System.Windows.Forms.RadioButton
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents MenuItem_HelpM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_HelpV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_RevRec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_NewVer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Gpb_gm0717 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0721 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0722 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0302 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0506A As System.Windows.Forms.GroupBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0504A As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0503A As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0502A As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0507A As System.Windows.Forms.GroupBox
End Class
