' Holds one part of the main form's control fields: two buttons, several group boxes, labels and
' text boxes, and three grids of the project's own AEC_GRID type. Every field is Friend, so code
' anywhere in the assembly can reach it, and WithEvents, so any method in the class with a
' matching Handles clause is bound to whatever instance the field currently holds. Assigning a new
' control to one of these fields moves those handler bindings to the new control.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as the project's Sanbashi.AEC_GRID rather than a Windows Forms grid, so its members
    ''' and events come from that type.
    ''' </summary>
    Friend WithEvents GridofRCJBK_Jiju0 As Sanbashi.AEC_GRID
    Friend WithEvents Bt_Help0204 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0206 As System.Windows.Forms.GroupBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0212 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0204 As System.Windows.Forms.GroupBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0209 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0208 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0203 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0210 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0211 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0210 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0207 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0206 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0205 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0204 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0203 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0207 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each WithEvents field starts as Nothing: until a control is assigned, it raises no events
    ''' and using its members throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents GridofHoro1 As Sanbashi.AEC_GRID
    Friend WithEvents GridofHoro0 As Sanbashi.AEC_GRID
    Friend WithEvents Btn_gm0223 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0222 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0221 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0220 As System.Windows.Forms.Button
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
End Class
