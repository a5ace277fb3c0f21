''' <summary>
''' Shows a topmost window with the pile position diagram, drawn into an off-screen bitmap with the
''' current selection marked on it. Load creates the bitmap and its Graphics object in Pic_bm and
''' sets the shared frmBKDsp_Flg to 1. Closing resets that flag and unchecks the main menu item, and
''' disposal frees both objects. Get_KuiPos_Data picks the selection from KuHNum, kuiNum and the
''' link flags in Blgdata, then redraws using settings read from frmMain's controls. Load must run
''' before Get_KuiPos_Data, because Pic_bm is created there.
''' </summary>
Public Class frmBKDsp

    Public Pic_bm As Graphics
    Public Sel_HH As Integer
    Public Sel_HT As Integer
    Public sw_HT As Integer
    Public sw_Dsp As Integer

    Private Sub frmBKDsp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        frmBKDsp_Flg = 0
        frmMain.MenuItem_Dsp_KuiPos.Checked = False
    End Sub

    Private Sub frmBKDsp_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If Pic_bm IsNot Nothing Then Pic_bm.Dispose()
        If Pic_gm.Image IsNot Nothing Then Pic_gm.Image.Dispose()
    End Sub

    Private Sub frmBKDsp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        ' The bitmap is sized to the client area once at load, so a later resize of Pic_gm does
        ' not enlarge the drawing surface.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)
        frmBKDsp_Flg = 1
    End Sub

    Public Sub Get_KuiPos_Data(ByVal Index As Integer, ByVal S_Tab As Integer)

        sw_Dsp = Index

        ' Each case sets Sel_HH, and for two-flag kinds also Sel_HT, plus a mode sw_HT for
        ' DrawSel_KuiPos. With two link flags, both zero gives 2, only the first zero gives 1,
        ' only the second zero gives 0, and both nonzero leaves 3.
        Select Case Index
            Case 1 '単一杭
                ' With one link flag, sw_HT is 2 when the flag is 0 and 0 otherwise. Any S_Tab
                ' other than 0 or 1 takes the two-flag branch, which uses slot 2.
                If S_Tab = 0 Then
                    sw_HT = 0
                    Sel_HH = KuHNum(0)
                    If Blgdata.sw_cpy_Kui(0) = 0 Then '連結フラグ
                        sw_HT = 2
                    End If
                ElseIf S_Tab = 1 Then '斜杭
                    sw_HT = 0
                    Sel_HH = KuHNum(1)
                    If Blgdata.sw_cpy_Kui(1) = 0 Then '連結フラグ
                        sw_HT = 2
                    End If
                Else
                    sw_HT = 3
                    Sel_HH = KuHNum(2)
                    Sel_HT = kuiNum(2)
                    If Blgdata.sw_cpy_Fsk(0) = 0 And Blgdata.sw_cpy_Fsk(1) = 0 Then '連結フラグ
                        sw_HT = 2
                    ElseIf Blgdata.sw_cpy_Fsk(0) = 0 And Blgdata.sw_cpy_Fsk(1) <> 0 Then '連結フラグ
                        sw_HT = 1
                    ElseIf Blgdata.sw_cpy_Fsk(0) <> 0 And Blgdata.sw_cpy_Fsk(1) = 0 Then '連結フラグ
                        sw_HT = 0
                    End If
                End If
            Case 4 'ドースキング杆
                sw_HT = 3
                Sel_HH = KuHNum(3)
                Sel_HT = kuiNum(3)
                If Blgdata.sw_cpy_Dos(0) = 0 And Blgdata.sw_cpy_Dos(1) = 0 Then '連結フラグ
                    sw_HT = 2
                ElseIf Blgdata.sw_cpy_Dos(0) = 0 And Blgdata.sw_cpy_Dos(1) <> 0 Then '連結フラグ
                    sw_HT = 1
                ElseIf Blgdata.sw_cpy_Dos(0) <> 0 And Blgdata.sw_cpy_Dos(1) = 0 Then '連結フラグ
                    sw_HT = 0
                End If
            Case 5
                If S_Tab = 0 Then
                    sw_HT = 3
                    Sel_HH = KuHNum(7)
                    Sel_HT = kuiNum(7)
                    If Blgdata.sw_cpy_Gyk(0) = 0 And Blgdata.sw_cpy_Gyk(1) = 0 Then '連結フラグ
                        sw_HT = 2
                    ElseIf Blgdata.sw_cpy_Gyk(0) = 0 And Blgdata.sw_cpy_Gyk(1) <> 0 Then '連結フラグ
                        sw_HT = 1
                    ElseIf Blgdata.sw_cpy_Gyk(0) <> 0 And Blgdata.sw_cpy_Gyk(1) = 0 Then '連結フラグ
                        sw_HT = 0
                    End If
                Else
                    sw_HT = 3
                    Sel_HH = KuHNum(8)
                    Sel_HT = kuiNum(8)
                    If Blgdata.sw_cpy_Gyk(2) = 0 And Blgdata.sw_cpy_Gyk(3) = 0 Then '連結フラグ
                        sw_HT = 2
                    ElseIf Blgdata.sw_cpy_Gyk(2) = 0 And Blgdata.sw_cpy_Gyk(3) <> 0 Then '連結フラグ
                        sw_HT = 1
                    ElseIf Blgdata.sw_cpy_Gyk(2) <> 0 And Blgdata.sw_cpy_Gyk(3) = 0 Then '連結フラグ
                        sw_HT = 0
                    End If
                End If
            Case 7 'アースアンカー
                If S_Tab = 0 Then
                    sw_HT = 0
                    Sel_HH = KuHNum(4)
                    If Blgdata.sw_cpy_Cal(0) = 0 Then '連結フラグ
                        sw_HT = 2
                    End If
                Else
                    sw_HT = 0
                    Sel_HH = KuHNum(5)
                    If Blgdata.sw_cpy_Cal(1) = 0 Then '連結フラグ
                        sw_HT = 2
                    End If
                End If
            ' Unknown indexes reset sw_Dsp to 0, so the diagram is redrawn without a selection
            ' mark and the old Sel_HH and Sel_HT are not used.
            Case Else
                sw_Dsp = 0
        End Select
        If sw_Dsp >= 0 Then
            ' The diagram is drawn before DrawSel_KuiPos so that the selection mark ends up on top
            ' of it.
            Call DrawBlock_Knt_Pos(Pic_bm, Pic_gm, frmMain.Cmb_gm00, frmMain.Chk_gm01, frmMain.Opt_gm0001.Checked, frmMain.Opt_gm0002.Checked, 1, 0, 45, 40) '杭位置図
            If sw_Dsp > 0 Then
                Call DrawSel_KuiPos(Pic_bm, sw_HT, Sel_HH, Sel_HT)
            End If
            ' Drawing through Pic_bm changes only the bitmap, so Invalidate is needed to repaint
            ' the picture box.
            Pic_gm.Invalidate()
        End If
    End Sub
End Class
