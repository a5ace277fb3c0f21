' A form that draws a pile diagram into an off-screen bitmap shown in Pic_gm. The user picks which
' pile row to show with a combo box and step buttons, and zooms or pans with a mouse rectangle and
' the scroll bars. Pic_bm is a Graphics over Pic_gm.Image, created in New. Each Paint clears it to
' black, rebuilds the drawing through Msk_Build and Mk_Pir_Disp, then adds the yellow drag
' rectangle. Set_Cmb_Msk_Data must fill the combo before its index is passed to Draw_Moshiki.
' Mouse_sw and Disp_mode together decide what a click does.
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Public Class frmMSK
    ''' <summary>
    ''' Drag state: 0 waits for a first left click, 1 means the first corner is fixed and the second
    ''' follows the pointer, and -1 (set by Btn_gm0610) ignores clicks until Disp_mode is
    ''' non-negative again.
    ''' </summary>
    Public Mouse_sw As Integer
    Public Mouse_xa As Integer
    Public Mouse_ya As Integer
    Public Mouse_xb As Integer
    Public Mouse_yb As Integer
    ''' <summary>
    ''' The first corner as converted by Draw_Dan.GzToKz, so it can be mapped back with KzToGz after
    ''' a scroll moves the view.
    ''' </summary>
    Public Mouse_kx As Double
    Public Mouse_ky As Double
    ''' <summary>
    ''' 0 (Opt_gm0602) makes the closing click call Big_Disp, 1 (Opt_gm0603) calls Small_Disp, and
    ''' -1 (Btn_gm0610) blocks dragging.
    ''' </summary>
    Public Disp_mode As Integer
    ''' <summary>
    ''' When True, Paint outlines the rectangle between the two mouse corners in yellow.
    ''' </summary>
    Public Raver_DispSW As Boolean = False

    Public Pic_bm As Graphics
    Public Sel_HH As Integer             '選択杭
    Public Sel_HT As Integer             '選択杭（段）
    ''' <summary>
    ''' Set by Get_Sanbashi_Data; only the value 0 lets that method move the combo selection to
    ''' Sel_HH.
    ''' </summary>
    Public sw_HT As Integer             '選択杭（段）スイッチ
    Public sw_Dsp As Integer
    Private Sub frmMSK_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the flag and the main-form menu check keeps both in step with the form being
        ' closed.
        frmMSK_Flg = 0
        frmMain.MenuItem_Dsp_Moshiki.Checked = False

    End Sub

    Private Sub frmMSK_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The Graphics is released before the bitmap it draws on; New creates both.
        If Pic_bm IsNot Nothing Then Pic_bm.Dispose()
        If Pic_gm.Image IsNot Nothing Then Pic_gm.Image.Dispose()
    End Sub

    Private Sub frmMSK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim idx As Integer
        TopMost = True
        frmMSK_Flg = 1
        ' Filling and drawing happen only when both Kui_P counts are positive. Otherwise
        ' File_Moshiki_Flg stays unset and Paint leaves the picture black.
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then
            File_Moshiki_Flg = True
            Call Set_Cmb_Msk_Data()
            Opt_gm0602.Checked = False
            Opt_gm0603.Checked = False
            ' Checking Opt_gm0600 selects the parallel direction, so idx is 0 here.
            Opt_gm0600.Checked = True
            If Opt_gm0600.Checked = True Then
                idx = 0
            Else
                idx = 1
            End If
            Call Draw_Moshiki(Pic_bm, Pic_gm, idx, Cmb_gm0600.SelectedIndex)
            Pic_gm.Refresh()
            Pic_gm.Invalidate()
        End If

    End Sub
    ''' <summary>
    ''' Chooses which row to show from the caller's Index and S_Tab. Index 1 takes the row from
    ''' KuHNum for the tab, and keeps sw_HT at 0 only when Blgdata.sw_cpy_Kui for that tab is
    ''' non-zero. Indexes 4, 5 and 7 set sw_HT to 2. Any other Index sets sw_Dsp to 0 and leaves
    ''' sw_HT as it was.
    ''' </summary>
    Public Sub Get_Sanbashi_Data(Index As Integer, S_Tab As Integer)
        Dim idx As Integer
        Dim Ml As Integer
        Dim Row(1) As Integer
        sw_Dsp = Index
        Row(0) = Pile.Length
        Row(1) = Pile(0).KRow.Length
        Select Case Index
            Case 1
                If S_Tab = 0 Then
                    sw_HT = 0
                    ' KuHNum counts rows from 1, hence the minus one; a value of 0 gives -1, which
                    ' is clamped to 0 below.
                    Sel_HH = KuHNum(0) - 1
                    If Blgdata.sw_cpy_Kui(0) = 0 Then
                        sw_HT = 2
                    End If
                ElseIf S_Tab = 1 Then
                    sw_HT = 0
                    Sel_HH = KuHNum(1) - 1
                    If Blgdata.sw_cpy_Kui(1) = 0 Then
                        sw_HT = 2
                    End If
                Else
                    sw_HT = 3
                    Sel_HH = KuHNum(2) - 1
                    Sel_HT = kuiNum(2)

                End If
            Case 4
                sw_HT = 2
                Sel_HH = KuHNum(3) - 1
                Sel_HT = kuiNum(3)
            Case 5
                sw_HT = 2
            Case 7
                sw_HT = 2
            Case Else
                sw_Dsp = 0
        End Select
        If Opt_gm0600.Checked Then
            Ml = 0
        Else
            Ml = 1
        End If
        If Sel_HH < 0 Then Sel_HH = 0
        ' The combo moves only for sw_HT 0 in the parallel direction. For example, KuHNum(0)=3
        ' with five items selects index 2, but with two items it falls back to 0. Setting
        ' SelectedIndex also raises Cmb_gm0600_SelectedIndexChanged, which draws.
        If sw_HT = 0 AndAlso Ml = 0 Then
            If Cmb_gm0600.Items.Count > Sel_HH Then
                Cmb_gm0600.SelectedIndex = Sel_HH
            Else
                Cmb_gm0600.SelectedIndex = 0

            End If
        End If
        idx = Cmb_gm0600.SelectedIndex
        If Kui_P(0) > 0 And Kui_P(1) > 0 AndAlso sw_Pile_KRow <> 0 Then
            Call Draw_Moshiki(Pic_bm, Pic_gm, Ml, Cmb_gm0600.SelectedIndex)
        End If
        Pic_gm.Refresh()
        Pic_gm.Invalidate()
    End Sub


    Public Sub New()
        'フォームの初期化
        InitializeComponent()
        ' The bitmap is sized to the picture's client area at construction, and Pic_bm draws into
        ' it for the life of the form.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)
    End Sub

    Private Sub Sb_H_gm_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sb_H_gm.ValueChanged

        ' Each bar acts as a one-step button: a nonzero value pans once in the direction of its
        ' sign, then the bar is reset to 0. That reset raises this event again, and this test
        ' makes the second call do nothing.
        If Sb_H_gm.Value <> 0 Then
            If Mouse_sw > 0 Then
                ' During a drag, the first corner is converted before the pan and back after it,
                ' so it stays on the same point of the drawing.
                Call Draw_Dan.GzToKz(Mouse_xa, Mouse_ya, Mouse_kx, Mouse_ky)
            End If
            If Sb_H_gm.Value > 0 Then
                Call Draw_Dan.Move_Disp(2, Pic_gm)
            Else
                Call Draw_Dan.Move_Disp(3, Pic_gm)
            End If
            Pic_gm.Refresh()
            Pic_gm.Invalidate()                                     'Paint発生
            If Mouse_sw > 0 Then
                Call Draw_Dan.KzToGz(Mouse_kx, Mouse_ky, Mouse_xa, Mouse_ya)
                Pic_bm.DrawRectangle(Pens.White, Math.Min(Mouse_xa, Mouse_xb), Math.Min(Mouse_ya, Mouse_yb), Math.Abs(Mouse_xb - Mouse_xa), Math.Abs(Mouse_yb - Mouse_ya))
            End If
            Sb_H_gm.Value = 0
        End If
    End Sub

    Private Sub Sb_V_gm_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sb_V_gm.ValueChanged

        ' Works like the horizontal bar, with Move_Disp codes 0 and 1 instead of 2 and 3.
        If Sb_V_gm.Value <> 0 Then
            If Mouse_sw > 0 Then
                Call Draw_Dan.GzToKz(Mouse_xa, Mouse_ya, Mouse_kx, Mouse_ky)
            End If
            If Sb_V_gm.Value > 0 Then
                Call Draw_Dan.Move_Disp(0, Pic_gm)
            Else
                Call Draw_Dan.Move_Disp(1, Pic_gm)
            End If
            Pic_gm.Refresh()
            Pic_gm.Invalidate()                                     'Paint発生
            If Mouse_sw > 0 Then
                Call Draw_Dan.KzToGz(Mouse_kx, Mouse_ky, Mouse_xa, Mouse_ya)
                Pic_bm.DrawRectangle(Pens.White, Math.Min(Mouse_xa, Mouse_xb), Math.Min(Mouse_ya, Mouse_yb), Math.Abs(Mouse_xb - Mouse_xa), Math.Abs(Mouse_yb - Mouse_ya))
            End If
            Sb_V_gm.Value = 0
        End If
    End Sub

    Private Sub Pic_gm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_gm.MouseMove
        If Mouse_sw = 1 Then
            ' The picture is invalidated only when the pointer actually moved, so repaints are not
            ' repeated for an unchanged rectangle.
            If Mouse_xb <> e.X Or Mouse_yb <> e.Y Then
                Mouse_xb = e.X
                Mouse_yb = e.Y
                Pic_gm.Invalidate()
            End If
        End If
    End Sub
    Private Sub Pic_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_gm.MouseDown
        ' While idle, any button but the left one is ignored.
        If Mouse_sw = 0 And e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If
        ' A blocked state is released only once a zoom mode has been picked. Without this, clicks
        ' after Btn_gm0610 would start no rectangle.
        If Mouse_sw < 0 Then
            If Disp_mode >= 0 Then
                Mouse_sw = 0
            Else
                Exit Sub                                            'モード確定
            End If
        End If
        If Mouse_sw = 0 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Mouse_xa = e.X
                Mouse_ya = e.Y
                Mouse_xb = e.X
                Mouse_yb = e.Y
                Mouse_sw = 1
                Raver_DispSW = True
            End If
        Else
            ' The second left click fixes the opposite corner and zooms to the rectangle:
            ' Disp_mode 0 uses Big_Disp, any other value uses Small_Disp.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Mouse_xb = e.X
                Mouse_yb = e.Y
                Mouse_sw = 0
                If Disp_mode = 0 Then
                    Raver_DispSW = False
                    Call Draw_Dan.Big_Disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb, Pic_gm)
                    Pic_gm.Refresh()
                    Pic_gm.Invalidate()
                Else
                    Raver_DispSW = False
                    Call Draw_Dan.Small_Disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb, Pic_gm)
                    Pic_gm.Refresh()
                    Pic_gm.Invalidate()
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                Mouse_sw = 0
                Raver_DispSW = False

            End If
        End If
    End Sub

    Private Sub Pic_gm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pic_gm.Paint
        Dim idx As Integer
        ' The whole image is rebuilt on every paint, so nothing drawn earlier survives.
        Pic_bm.Clear(Color.Black)
        If File_Moshiki_Flg Then
            If Opt_gm0600.Checked = True Then
                idx = 0
            Else
                idx = 1
            End If
            If sw_Pile_KRow <> 0 Then
                Call Msk_Build(Pic_bm, Pic_gm, idx, Cmb_gm0600.SelectedIndex)
                Call Mk_Pir_Disp(0, Pic_bm, Pic_gm, idx)
            Else
                Pic_bm.Clear(Color.Black)
            End If
            If Raver_DispSW = True Then
                ' Four lines join the corners, so the outline is correct whichever way the mouse
                ' was dragged.
                Pic_bm.DrawLine(Pens.Yellow, Mouse_xa, Mouse_ya, Mouse_xa, Mouse_yb)
                Pic_bm.DrawLine(Pens.Yellow, Mouse_xa, Mouse_yb, Mouse_xb, Mouse_yb)
                Pic_bm.DrawLine(Pens.Yellow, Mouse_xb, Mouse_yb, Mouse_xb, Mouse_ya)
                Pic_bm.DrawLine(Pens.Yellow, Mouse_xb, Mouse_ya, Mouse_xa, Mouse_ya)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles both direction buttons, so one switch runs it twice. The second Set_Cmb_Msk_Data
    ''' call finds the list already matching and returns early.
    ''' </summary>
    Private Sub Opt_gm0600_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0601.CheckedChanged, Opt_gm0600.CheckedChanged
        Dim idx As Integer
        If Opt_gm0600.Checked = True Then
            idx = 0
        Else
            idx = 1
        End If
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then
            Call Set_Cmb_Msk_Data()
            Call Draw_Moshiki(Pic_bm, Pic_gm, idx, Cmb_gm0600.SelectedIndex)
            Pic_gm.Refresh()
            Pic_gm.Invalidate()
        End If
    End Sub

    Private Sub Cmb_gm0600_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm0600.SelectedIndexChanged
        Dim idx As Integer
        If Opt_gm0600.Checked = True Then
            idx = 0
        Else
            idx = 1
        End If
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then
            If sw_Pile_KRow <> 0 Then
                Call Draw_Moshiki(Pic_bm, Pic_gm, idx, Cmb_gm0600.SelectedIndex)
            Else
                Pic_bm.Clear(Color.Black)
            End If
        End If
        Pic_gm.Refresh()
        Pic_gm.Invalidate()
    End Sub

    Private Sub Btn_gm0600_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0600.Click, Btn_gm0601.Click, Btn_gm0602.Click, Btn_gm0603.Click
        Dim Kui_Idx As Integer
        Dim Sel_idx As Integer
        ' The step comes from the button's name: Mid from character 7 of "Btn_gm0602" gives
        ' "0602", Val gives 602, and minus 600 gives 2, meaning the next row.
        Kui_Idx = CInt(Val(Mid(CType(sender, Button).Name, 7)) - 600)
        Sel_idx = Cmb_gm0600.SelectedIndex
        Select Case Kui_Idx
            Case 0
                Sel_idx = 0
            Case 1
                ' Previous row, held at the first entry.
                Sel_idx = Sel_idx - 1
                If Sel_idx <= 0 Then Sel_idx = 0
            Case 2
                Sel_idx = Sel_idx + 1
                ' Next row, held at the last entry.
                If Sel_idx >= Cmb_gm0600.Items.Count Then Sel_idx = Cmb_gm0600.Items.Count - 1
            Case 3
                Sel_idx = Cmb_gm0600.Items.Count - 1
        End Select
        ' Assigning the index raises SelectedIndexChanged, which does the redraw.
        Cmb_gm0600.SelectedIndex = Sel_idx
    End Sub


    Private Sub Opt_gm0602_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0602.CheckedChanged
        If (CType(sender, RadioButton).Checked) Then
            Disp_mode = 0
        End If
    End Sub

    Private Sub Opt_gm0603_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0603.CheckedChanged
        If (CType(sender, RadioButton).Checked) Then
            Disp_mode = 1
        End If
    End Sub

    Private Sub Btn_gm0610_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0610.Click
        ' After the scale is reset, dragging is blocked and both zoom options are cleared, so the
        ' user must pick a mode again.
        Mouse_sw = -1
        Disp_mode = -1
        Raver_DispSW = False
        Call Draw_Dan.MK_PIR_MIN_MAX(0)
        Call Draw_Dan.Mk_Pir_Scl()
        Opt_gm0602.Checked = False
        Opt_gm0603.Checked = False
        Pic_gm.Refresh()
        Pic_gm.Invalidate()

    End Sub


    Public Function Set_Cmb_Msk_Data() As Integer
        Dim i As Integer
        ' With Opt_gm0601 checked, the list holds Kui_P(1) perpendicular rows and the function
        ' returns 1. Otherwise it holds Kui_P(0) parallel rows and returns 0; the early exits also
        ' return 0.
        If Opt_gm0601.Checked = True Then                   '法方向と列数が異なる場合
            ' The list is rebuilt only when its count or direction differs from the current one, so
            ' the current selection survives repeated calls.
            If Cmb_gm0600.Items.Count = Kui_P(1) AndAlso (Kui_P(1) = 0 OrElse CStr(Cmb_gm0600.Items(0)).StartsWith("法線直角方向")) Then
                Set_Cmb_Msk_Data = 0
                Exit Function
            End If
        Else                                                '平行方向と列数が異なる場合
            If Cmb_gm0600.Items.Count = Kui_P(0) AndAlso (Kui_P(0) = 0 OrElse CStr(Cmb_gm0600.Items(0)).StartsWith("法線平行方向")) Then
                Set_Cmb_Msk_Data = 0
                Exit Function
            End If
        End If
        Cmb_gm0600.Items.Clear()
        If Opt_gm0601.Checked = True Then
            ' Entries are numbered from 1, so combo index i-1 is pile row i.
            For i = 1 To Kui_P(1)
                Cmb_gm0600.Items.Add("法線直角方向　杭" & ValToStr(i, "#0", 8) & "  " & "列目")
            Next
            Set_Cmb_Msk_Data = 1
        Else
            For i = 1 To Kui_P(0)
                Cmb_gm0600.Items.Add("法線平行方向　杭" & ValToStr(i, "#0", 8) & "  " & "列目")
            Next
            Set_Cmb_Msk_Data = 0
        End If
        ' Restarting at the first row raises SelectedIndexChanged and redraws that row.
        Cmb_gm0600.SelectedIndex = 0
    End Function

End Class
