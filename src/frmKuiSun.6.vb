' Moves pile section data between this form's controls and the record
' Pile(KuHNum(0)).KRow(p).kui.kks. Set_KuiSgnKKS_Data fills the option buttons, the combo box and
' both grids from row Pil_Ret. Get_KuiSgnKKS_Data reads them back into row p, and
' Get_Grid_TgtKKS_Data copies the target grid.
Imports GARDENIA.Application
Imports GARDENIA.Math
Imports GARDENIA.Drawing

Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

    Private Sub Get_Grid_TgtKKS_Data(ByVal Grid As GARDENIA_GRID, ByVal p As Integer)

        Dim i As Integer, n As Integer

        n = 0

        ' Commits any cell still being edited, so its text is read by the loop below.
        Grid.EndEdit()
        ' Rows count only while all six cells are non-empty, and the first incomplete row ends the
        ' count. For example, if rows 0 and 1 are full, row 2 lacks a cell and row 3 is full, then
        ' n = 2.
        For i = 0 To Grid.RowCount - 1
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" And Grid.Rows(i).Cells(2).Value <> "" And Grid.Rows(i).Cells(3).Value <> "" And Grid.Rows(i).Cells(4).Value <> "" And Grid.Rows(i).Cells(5).Value <> "" Then
                n = n + 1
            Else
                Exit For
            End If
        Next i
        If n <> Pile(KuHNum(0)).KRow(p).kui.kks.m_in Then
            Pile(KuHNum(0)).KRow(p).kui.kks.m_in = n
        End If
        ' Arrays are filled from index 1 because kui_s(0) holds the combo selection stored by
        ' Get_KuiSgnKKS_Data.
        For i = 0 To Pile(KuHNum(0)).KRow(p).kui.kks.m_in - 1
            Pile(KuHNum(0)).KRow(p).kui.kks.m_dHyoko(i + 1) = Val(Grid.Rows(i).Cells(0).Value)
            ' When KUI_S_FLG is 0, every grade except SKK400 maps to 1. Otherwise SKK490 maps to 1
            ' and any other text maps to 2.
            If KUI_S_FLG = 0 Then
                If Grid.Rows(i).Cells(1).Value = "SKK400" Then
                    Pile(KuHNum(0)).KRow(p).kui.kks.kui_s(i + 1) = 0
                Else
                    Pile(KuHNum(0)).KRow(p).kui.kks.kui_s(i + 1) = 1
                End If
            Else
                If Grid.Rows(i).Cells(1).Value = "SKK400" Then
                    Pile(KuHNum(0)).KRow(p).kui.kks.kui_s(i + 1) = 0
                ElseIf Grid.Rows(i).Cells(1).Value = "SKK490" Then
                    Pile(KuHNum(0)).KRow(p).kui.kks.kui_s(i + 1) = 1
                Else
                    Pile(KuHNum(0)).KRow(p).kui.kks.kui_s(i + 1) = 2
                End If
            End If
            Pile(KuHNum(0)).KRow(p).kui.kks.m_dAs(i + 1) = Val(Grid.Rows(i).Cells(2).Value)
            Pile(KuHNum(0)).KRow(p).kui.kks.m_dIs(i + 1) = Val(Grid.Rows(i).Cells(3).Value)
            Pile(KuHNum(0)).KRow(p).kui.kks.m_dI2(i + 1) = Val(Grid.Rows(i).Cells(4).Value)
            Pile(KuHNum(0)).KRow(p).kui.kks.m_dTgn(i + 1) = Val(Grid.Rows(i).Cells(5).Value)
        Next i

    End Sub

    Private Sub Set_KuiSgnKKS_Data()

        ' An m_iH of 0 selects Opt_gm20 and any other value selects Opt_gm21, while
        ' Get_KuiSgnKKS_Data writes back only 0 or 1.
        If Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_iH = 0 Then
            Opt_gm20.Checked = True
        Else
            Opt_gm21.Checked = True
        End If
        ' The stored kui_s(0) is used directly as the combo index, so it must be a valid index for
        ' Cmb_gm30.
        Cmb_gm30.SelectedIndex = Pile(KuHNum(0)).KRow(Pil_Ret).kui.kks.kui_s(0)

        Call Set_Grid_KuiSgnKKS_Data(GridofKuiSgn)
        Call Set_Grid_TgtKKS_Data(GridofKuiTgtSgn)

    End Sub

    Private Sub Get_KuiSgnKKS_Data(ByVal p As Integer)

        If Opt_gm20.Checked = True Then
            Pile(KuHNum(0)).KRow(p).kui.kks.m_iH = 0
        Else
            Pile(KuHNum(0)).KRow(p).kui.kks.m_iH = 1
        End If
        Pile(KuHNum(0)).KRow(p).kui.kks.kui_s(0) = Cmb_gm30.SelectedIndex

        Call Get_Grid_KuiSgnKKS_Data(GridofKuiSgn, p)
        Call Get_Grid_TgtKKS_Data(GridofKuiTgtSgn, p)

    End Sub

    Private Sub Opt_gm20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm20.CheckedChanged, Opt_gm21.CheckedChanged
        If Opt_gm20.Checked = True Then
            GridofKuiSgn.Rows(1).HeaderCell.Value = "部材肉厚(mm)"
        Else
            GridofKuiSgn.Rows(1).HeaderCell.Value = "部材高さ(mm)"
        End If
    End Sub
End Class
