' Builds the drop-down lists of load conditions for each case, keeps them in step with the
' condition check boxes, and moves tab data between the form and the building data.
' Set_Cmb_KntJoken fills one list per case from that case's row of Chk_gm00. Set_Cmb_KntJoken_Pil
' merges two cases into one list, with one list per direction group. Both take their wording and
' direction labels from Blgdata.Kihon. ChkPirData first reads the selected tab into Blgdata, then
' validates it and copies it into Chk_Blg, and sets FState flags when validation returns -1.
' SetTabData fills a tab and refreshes the optional display windows.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Indexed by the same tab index that GetTabData, ChkTabData and SetTabData receive; SetTabData
    ''' reads Tab_gm(Index) for every index it is given, so the array must hold an element for each
    ''' index passed in.
    ''' </summary>
    Public Tab_gm() As TabControl
    ''' <summary>
    ''' First index is the case p (0 to 3 in this code), second is the condition box 0 to 6; by the
    ''' labels added, the columns are permanent/normal, seismic, crane, crane with seismic, towing,
    ''' berthing and storm.
    ''' </summary>
    Public Chk_gm00(,) As CheckBox
    ''' <summary>
    ''' One condition list per case p, rebuilt by Set_Cmb_KntJoken from row p of Chk_gm00.
    ''' </summary>
    Public Cmb_gm50() As ComboBox
    ''' <summary>
    ''' Index 0 merges cases 0 and 2, index 1 merges cases 1 and 3, as set up by
    ''' Set_Cmb_KntJoken_Pil.
    ''' </summary>
    Public Cmb_gm5GP() As ComboBox


    ''' <summary>
    ''' Rebuilds list p from scratch, so calling it again never duplicates items; the order of
    ''' additions is fixed (permanent, seismic, crane, crane with seismic, towing, berthing, storm),
    ''' and the new list always starts at item 0 when it is not empty.
    ''' </summary>
    Private Sub Set_Cmb_KntJoken(ByVal p As Integer)

        ' CmbSW stays at 10 while the list is cleared and refilled and returns to 0 only just
        ' before the first item is selected.
        CmbSW = 10
        Cmb_gm50(p).Items.Clear()

        If Chk_gm00(p, 0).Checked = True Then
            ' S_Sekkei = 2 selects the persistent-state and level 1 ground motion wording; any
            ' other value uses the normal and earthquake wording. The direction rules are the same
            ' either way.
            If Blgdata.Kihon.S_Sekkei = 2 Then
                Cmb_gm50(p).Items.Add("永続状態")
            Else
                Cmb_gm50(p).Items.Add("常時")
            End If
        End If
        ' Cases 0 and 2 use sea-to-land and land-to-sea labels, while cases 1 and 3 use
        ' left-to-right and right-to-left. Set_Cmb_KntJoken_Pil follows the same split with n = 0
        ' and n = 1.
        If p = 0 Or p = 2 Then
            If Chk_gm00(p, 1).Checked = True Then
                If Blgdata.Kihon.S_Sekkei = 2 Then
                    ' Direction rule used for every directional condition: sw_gHk(p) = 0 adds both
                    ' directions; otherwise gKt_Hk(p) = 0 adds only the first direction and any
                    ' other value adds only the reverse one. For example, sw_gHk = 1 with gKt_Hk =
                    ' 1 gives only land-to-sea.
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("レベル1地震動(海→陸)")
                        Cmb_gm50(p).Items.Add("レベル1地震動(陸→海)")
                    ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("レベル1地震動(海→陸)")
                    Else
                        Cmb_gm50(p).Items.Add("レベル1地震動(陸→海)")
                    End If
                Else
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("地震時(海→陸)")
                        Cmb_gm50(p).Items.Add("地震時(陸→海)")
                    ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("地震時(海→陸)")
                    Else
                        Cmb_gm50(p).Items.Add("地震時(陸→海)")
                    End If
                End If
            End If
            ' Crane condition has the same wording whatever S_Sekkei is; only its direction
            ' follows the rule above.
            If Chk_gm00(p, 2).Checked = True Then
                If Blgdata.Kihon.sw_gHk(p) = 0 Then
                    Cmb_gm50(p).Items.Add("クレーン設置時(海→陸)")
                    Cmb_gm50(p).Items.Add("クレーン設置時(陸→海)")
                ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                    Cmb_gm50(p).Items.Add("クレーン設置時(海→陸)")
                Else
                    Cmb_gm50(p).Items.Add("クレーン設置時(陸→海)")
                End If
            End If
            ' Crane with seismic combines the S_Sekkei wording choice with the direction rule.
            If Chk_gm00(p, 3).Checked = True Then
                If Blgdata.Kihon.S_Sekkei = 2 Then
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("クレーン設置時(レベル1地震動)(海→陸)")
                        Cmb_gm50(p).Items.Add("クレーン設置時(レベル1地震動)(陸→海)")
                    ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("クレーン設置時(レベル1地震動)(海→陸)")
                    Else
                        Cmb_gm50(p).Items.Add("クレーン設置時(レベル1地震動)(陸→海)")
                    End If
                Else
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("クレーン設置時(地震時)(海→陸)")
                        Cmb_gm50(p).Items.Add("クレーン設置時(地震時)(陸→海)")
                    ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("クレーン設置時(地震時)(海→陸)")
                    Else
                        Cmb_gm50(p).Items.Add("クレーン設置時(地震時)(陸→海)")
                    End If
                End If
            End If
        Else
            ' Same four conditions as above, with left/right labels for cases 1 and 3.
            If Chk_gm00(p, 1).Checked = True Then
                If Blgdata.Kihon.S_Sekkei = 2 Then
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("レベル1地震動(左→右)")
                        Cmb_gm50(p).Items.Add("レベル1地震動(右→左)")
                    ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("レベル1地震動(左→右)")
                    Else
                        Cmb_gm50(p).Items.Add("レベル1地震動(右→左)")
                    End If
                Else
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("地震時(左→右)")
                        Cmb_gm50(p).Items.Add("地震時(右→左)")
                    ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("地震時(左→右)")
                    Else
                        Cmb_gm50(p).Items.Add("地震時(右→左)")
                    End If
                End If
            End If
            If Chk_gm00(p, 2).Checked = True Then
                If Blgdata.Kihon.sw_gHk(p) = 0 Then
                    Cmb_gm50(p).Items.Add("クレーン設置時(左→右)")
                    Cmb_gm50(p).Items.Add("クレーン設置時(右→左)")
                ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                    Cmb_gm50(p).Items.Add("クレーン設置時(左→右)")
                Else
                    Cmb_gm50(p).Items.Add("クレーン設置時(右→左)")
                End If
            End If
            If Chk_gm00(p, 3).Checked = True Then
                If Blgdata.Kihon.S_Sekkei = 2 Then
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("クレーン設置時(レベル1地震動)(左→右)")
                        Cmb_gm50(p).Items.Add("クレーン設置時(レベル1地震動)(右→左)")
                    ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("クレーン設置時(レベル1地震動)(左→右)")
                    Else
                        Cmb_gm50(p).Items.Add("クレーン設置時(レベル1地震動)(右→左)")
                    End If
                Else
                    If Blgdata.Kihon.sw_gHk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("クレーン設置時(地震時)(左→右)")
                        Cmb_gm50(p).Items.Add("クレーン設置時(地震時)(右→左)")
                    ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                        Cmb_gm50(p).Items.Add("クレーン設置時(地震時)(左→右)")
                    Else
                        Cmb_gm50(p).Items.Add("クレーン設置時(地震時)(右→左)")
                    End If
                End If
            End If
        End If

        ' Towing and berthing have no direction and are offered only for cases 0 and 2; for cases
        ' 1 and 3 boxes 4 and 5 are never read.
        If p = 0 Or p = 2 Then
            If Chk_gm00(p, 4).Checked = True Then
                Cmb_gm50(p).Items.Add("牽引時")
            End If
            If Chk_gm00(p, 5).Checked = True Then
                Cmb_gm50(p).Items.Add("接岸時")
            End If
        End If

        ' Storm follows the direction rule, with sea/land labels for cases 0 and 2 and left/right
        ' labels otherwise.
        If p = 0 Or p = 2 Then
            If Chk_gm00(p, 6).Checked = True Then
                If Blgdata.Kihon.sw_gHk(p) = 0 Then
                    Cmb_gm50(p).Items.Add("暴風時(海→陸)")
                    Cmb_gm50(p).Items.Add("暴風時(陸→海)")
                ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                    Cmb_gm50(p).Items.Add("暴風時(海→陸)")
                Else
                    Cmb_gm50(p).Items.Add("暴風時(陸→海)")
                End If
            End If
        ElseIf Chk_gm00(p, 6).Checked = True Then
            If Blgdata.Kihon.sw_gHk(p) = 0 Then
                Cmb_gm50(p).Items.Add("暴風時(左→右)")
                Cmb_gm50(p).Items.Add("暴風時(右→左)")
            ElseIf Blgdata.Kihon.gKt_Hk(p) = 0 Then
                Cmb_gm50(p).Items.Add("暴風時(左→右)")
            Else
                Cmb_gm50(p).Items.Add("暴風時(右→左)")
            End If
        End If
        CmbSW = 0
        ' If no box is ticked, the list stays empty with no selection, and nothing signals this to
        ' the caller.
        If Cmb_gm50(p).Items.Count > 0 Then
            Cmb_gm50(p).SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Merges two cases into one list: a condition is offered when at least one of the pair has
    ''' sw_Cal non-zero and its box ticked. Returns 0 when the list has items (and selects item 0)
    ''' and 1 when it is empty.
    ''' </summary>
    Private Function Set_Cmb_KntJoken_Pil(ByVal n As Integer) As Integer

        Dim p As Integer
        Dim i As Integer
        Dim KA As Integer
        Dim u(1) As Integer
        Dim k(1) As Integer

        CbGSW = 10
        Cmb_gm5GP(n).Items.Clear()
        ' Pairs cases by direction group: n = 0 gives cases 0 and 2 (sea/land labels), and any
        ' other n gives cases 1 and 3 (left/right labels).
        If n = 0 Then
            k(0) = 0
            k(1) = 2
        Else
            k(0) = 1
            k(1) = 3
        End If

        KA = 0
        p = 0
        ' KA counts how many of the two cases are active with the permanent box ticked; one is
        ' enough to add the single undirected item.
        Do While p <= 1
            If Blgdata.Kihon.sw_Cal(k(p)) <> 0 AndAlso
                Chk_gm00(k(p), 0).Checked = True Then
                KA = KA + 1
            End If
            p = p + 1
        Loop
        If KA <> 0 Then
            If Blgdata.Kihon.S_Sekkei = 2 Then
                Cmb_gm5GP(n).Items.Add("永続状態")
            Else
                Cmb_gm5GP(n).Items.Add("常時")
            End If
        End If
        KA = 0
        u(0) = 0
        u(1) = 0
        p = 0
        ' u(0) and u(1) count, across both cases, how many need the first and the reverse
        ' direction. For example, case 0 with sw_gHk = 0 gives (1,1), then case 2 with gKt_Hk = 0
        ' gives (2,1), so both labels are added. If both cases have gKt_Hk non-zero the counts are
        ' (0,2) and only the reverse label is added.
        Do While p <= 1
            If Blgdata.Kihon.sw_Cal(k(p)) <> 0 AndAlso
                Chk_gm00(k(p), 1).Checked = True Then
                KA = KA + 1

                If Blgdata.Kihon.sw_gHk(k(p)) = 0 Then
                    u(0) += 1
                    u(1) += 1
                ElseIf Blgdata.Kihon.gKt_Hk(k(p)) = 0 Then
                    u(0) += 1
                Else
                    u(1) += 1
                End If
            End If
            p = p + 1
        Loop
        ' Each direction label is added at most once, however many cases asked for it, so the
        ' merged list has no duplicates.
        If KA <> 0 Then
            If n = 0 Then
                If Blgdata.Kihon.S_Sekkei = 2 Then
                    If u(0) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("レベル1地震動(海→陸)")
                    End If
                    If u(1) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("レベル1地震動(陸→海)")
                    End If
                Else
                    If u(0) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("地震時(海→陸)")
                    End If
                    If u(1) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("地震時(陸→海)")
                    End If
                End If
            Else
                If Blgdata.Kihon.S_Sekkei = 2 Then
                    If u(0) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("レベル1地震動(左→右)")
                    End If
                    If u(1) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("レベル1地震動(右→左)")
                    End If
                Else
                    If u(0) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("地震時(左→右)")
                    End If
                    If u(1) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("地震時(右→左)")
                    End If
                End If
            End If
        End If

        ' KA and u are cleared before each condition, so counts from the previous condition never
        ' carry over.
        KA = 0
        u(0) = 0
        u(1) = 0
        p = 0
        Do While p <= 1
            If Blgdata.Kihon.sw_Cal(k(p)) <> 0 AndAlso
                Chk_gm00(k(p), 2).Checked = True Then
                KA = KA + 1
                If Blgdata.Kihon.sw_gHk(k(p)) = 0 Then
                    u(0) += 1
                    u(1) += 1
                ElseIf Blgdata.Kihon.gKt_Hk(k(p)) = 0 Then
                    u(0) += 1
                Else
                    u(1) += 1
                End If
            End If
            p = p + 1
        Loop
        If KA <> 0 Then
            If n = 0 Then
                If u(0) <> 0 Then
                    Cmb_gm5GP(n).Items.Add("クレーン設置時(海→陸)")
                End If
                If u(1) <> 0 Then
                    Cmb_gm5GP(n).Items.Add("クレーン設置時(陸→海)")
                End If
            Else
                If u(0) <> 0 Then
                    Cmb_gm5GP(n).Items.Add("クレーン設置時(左→右)")
                End If
                If u(1) <> 0 Then
                    Cmb_gm5GP(n).Items.Add("クレーン設置時(右→左)")
                End If
            End If
        End If

        KA = 0
        u(0) = 0
        u(1) = 0
        p = 0
        Do While p <= 1
            If Blgdata.Kihon.sw_Cal(k(p)) <> 0 AndAlso
                Chk_gm00(k(p), 3).Checked = True Then
                KA = KA + 1
                If Blgdata.Kihon.sw_gHk(k(p)) = 0 Then
                    u(0) += 1
                    u(1) += 1
                ElseIf Blgdata.Kihon.gKt_Hk(k(p)) = 0 Then
                    u(0) += 1
                Else
                    u(1) += 1
                End If
            End If
            p = p + 1
        Loop
        If KA <> 0 Then
            If n = 0 Then
                If Blgdata.Kihon.S_Sekkei = 2 Then
                    If u(0) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("クレーン設置時(レベル1地震動)(海→陸)")
                    End If
                    If u(1) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("クレーン設置時(レベル1地震動)(陸→海)")
                    End If
                Else
                    If u(0) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("クレーン設置時(地震時)(海→陸)")
                    End If
                    If u(1) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("クレーン設置時(地震時)(陸→海)")
                    End If
                End If
            Else
                If Blgdata.Kihon.S_Sekkei = 2 Then
                    If u(0) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("クレーン設置時(レベル1地震動)(左→右)")
                    End If
                    If u(1) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("クレーン設置時(レベル1地震動)(右→左)")
                    End If
                Else
                    If u(0) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("クレーン設置時(地震時)(左→右)")
                    End If
                    If u(1) <> 0 Then
                        Cmb_gm5GP(n).Items.Add("クレーン設置時(地震時)(右→左)")
                    End If
                End If
            End If
        End If


        ' Towing and berthing belong only to the sea/land group. Stepping p by 2 visits cases 0
        ' and 2, the same pair as k for n = 0.
        If n = 0 Then

            KA = 0
            p = 0
            Do While p <= 3
                If Blgdata.Kihon.sw_Cal(p) <> 0 AndAlso
                        Chk_gm00(p, 4).Checked = True Then
                    KA = KA + 1
                End If
                p = p + 2
            Loop
            If KA <> 0 Then
                Cmb_gm5GP(n).Items.Add("牽引時")
            End If

            KA = 0
            p = 0
            Do While p <= 3
                If Blgdata.Kihon.sw_Cal(p) <> 0 AndAlso
                        Chk_gm00(p, 5).Checked = True Then
                    KA = KA + 1
                End If
                p = p + 2
            Loop
            If KA <> 0 Then
                Cmb_gm5GP(n).Items.Add("接岸時")
            End If
        End If

        ' Storm uses the same counting as the seismic and crane conditions.
        KA = 0
        u(0) = 0
        u(1) = 0
        p = 0
        Do While p <= 1
            If Blgdata.Kihon.sw_Cal(k(p)) <> 0 AndAlso
                Chk_gm00(k(p), 6).Checked = True Then
                KA = KA + 1
                If Blgdata.Kihon.sw_gHk(k(p)) = 0 Then
                    u(0) += 1
                    u(1) += 1
                ElseIf Blgdata.Kihon.gKt_Hk(k(p)) = 0 Then
                    u(0) += 1
                Else
                    u(1) += 1
                End If
            End If
            p = p + 1
        Loop
        If KA <> 0 Then
            If n = 0 Then
                If u(0) <> 0 Then
                    Cmb_gm5GP(n).Items.Add("暴風時(海→陸)")
                End If
                If u(1) <> 0 Then
                    Cmb_gm5GP(n).Items.Add("暴風時(陸→海)")
                End If
            Else
                If u(0) <> 0 Then
                    Cmb_gm5GP(n).Items.Add("暴風時(左→右)")
                End If
                If u(1) <> 0 Then
                    Cmb_gm5GP(n).Items.Add("暴風時(右→左)")
                End If
            End If
        End If
        ' CbGSW plays the same role here that CmbSW plays for the per-case lists.
        CbGSW = 0

        If Cmb_gm5GP(n).Items.Count > 0 Then
            Cmb_gm5GP(n).SelectedIndex = 0
            i = 0
        Else
            i = 1
        End If
        Return i
    End Function

    ''' <summary>
    ''' Fills the two fixed option lists. Only Cmb_gm0020 is cleared first; Cmb_gm0021 gets its
    ''' items added again on each call and is set to its first item, while Cmb_gm0020 is left with
    ''' no selection.
    ''' </summary>
    Private Sub Set_Cmb_BKS()
        Cmb_gm0020.DropDownStyle = ComboBoxStyle.DropDownList
        Cmb_gm0020.Items.Clear()
        Cmb_gm0020.Items.Add("耐震強化桟橋（特定）")
        Cmb_gm0020.Items.Add("耐震強化桟橋（標準）")
        Cmb_gm0020.Items.Add("耐震、準耐震以外の桟橋")
        Cmb_gm0021.DropDownStyle = ComboBoxStyle.DropDownList
        Cmb_gm0021.Items.Add("船舶の作用による変動状態及びクレーン作業時")
        Cmb_gm0021.Items.Add("レベル1地震動による変動状態")
        Cmb_gm0021.Items.Add("暴風時の作用による変動状態")
        Cmb_gm0021.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Reading comes before checking: GetTabData moves the selected tab's controls into Blgdata,
    ''' and ChkTabData then validates that data and copies it into Chk_Blg.
    ''' </summary>
    Public Sub ChkPirData()
        Call GetTabData(SelPtnB)

        Call ChkTabData(SelPtnB)


    End Sub

    ''' <summary>
    ''' Validates the data behind tab Index and copies the matching parts of Blgdata into Chk_Blg. A
    ''' negative index does nothing, and indexes with no case (such as 3 or 6) neither check nor
    ''' copy.
    ''' </summary>
    Private Sub ChkTabData(ByVal Index As Integer)
        Dim KA As Integer
        Dim i As Integer
        KA = 0
        If Index < 0 Then Exit Sub
        ' i starts at 0 and KA is set to 1 at the end of the body, so the loop body always runs
        ' exactly once.
        Do While i = 0 And KA = 0
            Select Case Index
                Case 0
                    i = ChkTabData_Khn()
                    ' The copies run whatever the check returned, so Chk_Blg follows Blgdata even
                    ' when the data failed validation.
                    Call Copy_Kihon(Blgdata.Kihon, Chk_Blg.Kihon, Blgdata, Chk_Blg)
                    Call Copy_BKS(Blgdata, Chk_Blg) '2017/3/17
                    Call Copy_KuiData()
                Case 1
                    i = ChkTabData_Kui()
                    ' Tab 1 fails when either check fails: a -1 from ChkTabData_Hky overrides a
                    ' passing result from ChkTabData_Kui.
                    If ChkTabData_Hky() = -1 Then i = -1
                    Call Copy_KuiSun(Blgdata, Chk_Blg)
                    Call Copy_Kihon(Blgdata.Kihon, Chk_Blg.Kihon, Blgdata, Chk_Blg)
                    Call Copy_KuiData()
                Case 2
                    i = ChkTabData_Jbk()
                    Call Copy_Jobuko(Blgdata.Jobuko, Chk_Blg.Jobuko, Blgdata, Chk_Blg)
                Case 4
                    i = ChkTabData_Dos()
                    Call Copy_Doso(Blgdata, Chk_Blg) '2017/4/5
                    Call Copy_KuiData() '2017/04/18
                Case 5
                    '2017/3/21
                    i = ChkTabData_Gyk()
                    Call Copy_GPow(Blgdata.GPw, Chk_Blg.GPw)
                    Call Copy_KuiData()
                Case 7
                    i = ChkTabData_Cal()
                    Call Copy_CalJoken(Blgdata, Chk_Blg)

                    Call Copy_KuiSun(Blgdata, Chk_Blg)
                    Call Copy_KuiData()
                Case 8
                    i = ChkTabData_Gnk()
                    Call Copy_Genk(Blgdata, Chk_Blg)
                Case Else

            End Select
            KA = 1
        Loop
        ' Only a result of -1 sets the flags; any other result leaves FState.Dirty and FState.CAL
        ' unchanged.
        If i = -1 Then
            FState.Dirty = i
            FState.CAL = i
        End If
    End Sub
    ''' <summary>
    ''' Reads the controls of tab Index into Blgdata. Index 6 has a SetTabData case but no case
    ''' here, so nothing is read back for it.
    ''' </summary>
    Private Sub GetTabData(ByVal Index As Integer)

        Select Case Index
            Case 0
                Call GetTabData_Khn()
            Case 1
                Call GetTabData_Kui()
            Case 2
                Call GetTabData_Jbk()
            Case 4
                Call GetTabData_Dos()
            Case 5
                Call GetTabData_Gyk()
            Case 7
                Call GetTabData_Cal()
            Case 8
                Call GetTabData_Gnk()
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Fills tab Index from the data, then passes the tab control's name and its selected page's
    ''' name to Get_Tab_Index_Data.
    ''' </summary>
    Private Sub SetTabData(ByVal Index As Integer)
        Select Case Index
            Case 0
                Call SetTabData_Khn()
            Case 1
                Call SetTabData_Kui()

            Case 2
                Call SetTabData_Jbk()
            Case 4
                Call SetTabData_Dos()
            Case 5
                Call SetTabData_Gyk()
            Case 6
                Call SetTabData_Msk()
            Case 7
                Call SetTabData_Cal()
            Case 8
                Call SetTabData_Gnk()
            Case Else

        End Select

        ' Skipped for a tab control with no pages, because there is then no selected page to name.
        If Tab_gm(Index).TabPages.Count > 0 Then
            Call Get_Tab_Index_Data(Tab_gm(Index).Name, Tab_gm(Index).SelectedTab.Name)

        End If

        '支持杭位置の表示
        If MenuItem_Dsp_KuiPos.Checked = True And
           Sel_TabC_Index >= 0 Then
            ' The pile position window is shown only while its menu item is checked and a tab is
            ' selected, and it is fed data only when sw_KntPos is non-zero.
            Call frmBKDsp_Show()

            If sw_KntPos <> 0 Then Call frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
        End If
        ' The model diagram window is shown whenever its menu item is checked, with no check on
        ' Sel_TabC_Index, and it is also fed data only when sw_KntPos is non-zero.
        If MenuItem_Dsp_Moshiki.Checked = True Then

            Call frmMSK_Show()

            If sw_KntPos <> 0 Then
                Call frmMSK.Get_Sanbashi_Data(Sel_TabC_Index, Sel_TabP_Index)
            End If
        End If

    End Sub


End Class
