' Declares the form's control fields: file dialogs, menu, tool, context and status strips, two
' grid text columns, several tab controls with tab pages, and buttons, radio buttons, group boxes,
' a picture box and two scroll bars. Each field is Friend WithEvents, so any handler using a
' Handles clause on one of these fields follows whatever control the field holds, and assigning a
' new control moves the handlers to it. Nothing here creates the controls, so each field stays
' Nothing until it is assigned.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "コントロール"
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' Column2 is declared before Column1, but field order does not set column order; a grid shows
    ''' its columns in the order they are added to it.
    ''' </summary>
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tab_C006 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P600 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help0600 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0610 As System.Windows.Forms.Button
    Friend WithEvents Opt_gm0603 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0602 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox60 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0603 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0602 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0601 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0600 As System.Windows.Forms.Button
    Friend WithEvents GroupBox59 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0600 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The picture box and the two scroll bars are separate controls, and declaring them together
    ''' does not link them.
    ''' </summary>
    Friend WithEvents Pic_gm0600 As System.Windows.Forms.PictureBox
    Friend WithEvents Sb_V_gm As System.Windows.Forms.VScrollBar
    Friend WithEvents Sb_H_gm As System.Windows.Forms.HScrollBar
    ''' <summary>
    ''' Field order does not decide which tab page belongs to which tab control; that depends on
    ''' which control's TabPages collection each page is added to.
    ''' </summary>
    Friend WithEvents Tab_C000 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P000 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help0000 As System.Windows.Forms.Button
    Friend WithEvents Tab_P001 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_P002 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_P003 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_C001 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P100 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help0100 As System.Windows.Forms.Button
    Friend WithEvents Tab_P200 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help0202 As System.Windows.Forms.Button
    Friend WithEvents Tab_C003 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P101 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help0101 As System.Windows.Forms.Button
    Friend WithEvents Tab_C004 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P400 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_C005 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P500 As System.Windows.Forms.TabPage
#End Region
End Class
