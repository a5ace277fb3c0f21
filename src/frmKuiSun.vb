' Declares the controls and shared state of a Windows Forms form: panels, check boxes, combo
' boxes, radio buttons, group boxes, a text box and three Sanbashi.AEC_GRID controls. WithEvents
' lets handlers in other parts of this partial class respond to these controls. The public arrays
' and binding sources declared here are not filled in this part, so code must assign them before
' indexing them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmKuiSun
   Inherits System.Windows.Forms.Form

   Private components As System.ComponentModel.IContainer
   Friend WithEvents Pnl_gm08 As System.Windows.Forms.Panel
   Friend WithEvents Pnl_gm07 As System.Windows.Forms.Panel
   Friend WithEvents Pnl_gm09 As System.Windows.Forms.Panel
   Friend WithEvents Chk_gm01 As System.Windows.Forms.CheckBox
   Friend WithEvents Cmb_gm05 As System.Windows.Forms.ComboBox
   Friend WithEvents Pnl_gm11 As System.Windows.Forms.Panel
   Friend WithEvents Opt_gm05 As System.Windows.Forms.RadioButton
   Friend WithEvents Txt_gm40 As System.Windows.Forms.TextBox
   Friend WithEvents Opt_gm06 As System.Windows.Forms.RadioButton
   Friend WithEvents Label44 As System.Windows.Forms.Label
   Friend WithEvents GridofTgt As Sanbashi.AEC_GRID
   Friend WithEvents Gpb_gm10 As System.Windows.Forms.GroupBox
   Friend WithEvents Pnl_gm12 As System.Windows.Forms.Panel
   Friend WithEvents Chk_gm02 As System.Windows.Forms.CheckBox
   Friend WithEvents Gpb_gm11 As System.Windows.Forms.GroupBox
   Friend WithEvents GridofKuiSgn As Sanbashi.AEC_GRID
   Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
   Friend WithEvents Opt_gm21 As System.Windows.Forms.RadioButton
   Friend WithEvents Opt_gm20 As System.Windows.Forms.RadioButton
   Friend WithEvents Cmb_gm30 As System.Windows.Forms.ComboBox
   Friend WithEvents Label45 As System.Windows.Forms.Label
   Friend WithEvents Gpb_gm12 As System.Windows.Forms.GroupBox
   Friend WithEvents GridofKuiTgtSgn As Sanbashi.AEC_GRID

   ''' <summary>
   ''' Dim at class level makes these private to the form, unlike the Public fields below.
   ''' </summary>
   Dim KMj As String
   Dim AMj As String()

   ''' <summary>
   ''' Each control array stays Nothing until assigned, so indexing it earlier throws
   ''' NullReferenceException.
   ''' </summary>
   Public Txt_gm() As TextBox
   Public Txt_Kz() As TextBox
   Public Gpb_gm() As GroupBox
   Public Cmb_gm() As ComboBox
   Public Cmb_Kz() As ComboBox

   Public Pnl_gm() As Panel
   Public Pic_bm As System.Drawing.Graphics

   Public Opt_gm() As RadioButton

   Public Cmb_Data_Kei As BindingSource                 ' 計算式、計算内容 24.09.20
   Public Cmb_Data_Ats() As BindingSource

   ''' <summary>
   ''' These numeric fields start at zero until code assigns them.
   ''' </summary>
   Public DGyo As Integer
   Public DRet As Integer
   Public DGXs As Single
   Public DGYs As Single

End Class
