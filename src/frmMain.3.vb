' Runs the main form's file, print, calculation, help and update commands, and groups the form's
' numbered text boxes into arrays so they can be reached by index. The open and recent-file
' commands follow a shared sequence: they reset the recalculation flags, run ChkPirData, load the
' file, rebuild external data with Run_PirFileCreate(1, 0), and then activate tool button 0 so its
' page is shown. Printing and calculation work in the folder named by Include.PIR_PATH. There they
' write CAL files, compare them, and start external programs one after another, waiting for each
' before going on. Both walk four direction slots through the table 1, 3, 0, 2 into
' Blgdata.Kihon.sw_Cal and handle only the enabled slots. A running counter s numbers the slots as
' they are written. The new, open and recent-file commands each select tool button 0 the same way,
' and the calculation command leaves its results for frmRslt.
Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '********************************************************
    Private Sub Set_Control_Gnk()
        '********************************************************
        '内  容：コントロールの設定
        '戻り値：なし
        '備  考：2011/11/29 Created
        '********************************************************

        '===<メニュー [海上工作物の構造形式]>=====================================
        ReDim Txt_gm80(5)
        ' These two boxes are hidden here but are still stored in Txt_gm80 below, at indices 2 and
        ' 3.
        Txt_gm0852.Visible = False
        Txt_gm0853.Visible = False

        ' These labels and group boxes are hidden as soon as the controls are set up.
        Label577.Visible = False
        Label578.Visible = False
        Label579.Visible = False
        Label580.Visible = False
        Gpb_gm0811.Visible = False
        Gpb_gm0820.Visible = False

        '---<桟橋[gm00]コントロール定義>--------------------------------------
        ' 変数：1.作業・管理用：[gm00][8FIX][9FIX]
        '       2.施設諸元　　：[gm08][][]
        ReDim Txt_gm8F(8, 2)                 '床版・上部工（配置形状）
        ' Row r, column c holds Txt_gm08NN with NN = 3*r + c. For example, row 4, column 2 gives
        ' 3*4 + 2 = 14, which is Txt_gm0814. The nine rows therefore cover Txt_gm0800 through
        ' Txt_gm0826 without gaps.
        Txt_gm8F(0, 0) = Txt_gm0800 : Txt_gm8F(0, 1) = Txt_gm0801 : Txt_gm8F(0, 2) = Txt_gm0802
        Txt_gm8F(1, 0) = Txt_gm0803 : Txt_gm8F(1, 1) = Txt_gm0804 : Txt_gm8F(1, 2) = Txt_gm0805
        Txt_gm8F(2, 0) = Txt_gm0806 : Txt_gm8F(2, 1) = Txt_gm0807 : Txt_gm8F(2, 2) = Txt_gm0808
        Txt_gm8F(3, 0) = Txt_gm0809 : Txt_gm8F(3, 1) = Txt_gm0810 : Txt_gm8F(3, 2) = Txt_gm0811
        Txt_gm8F(4, 0) = Txt_gm0812 : Txt_gm8F(4, 1) = Txt_gm0813 : Txt_gm8F(4, 2) = Txt_gm0814
        Txt_gm8F(5, 0) = Txt_gm0815 : Txt_gm8F(5, 1) = Txt_gm0816 : Txt_gm8F(5, 2) = Txt_gm0817
        Txt_gm8F(6, 0) = Txt_gm0818 : Txt_gm8F(6, 1) = Txt_gm0819 : Txt_gm8F(6, 2) = Txt_gm0820
        Txt_gm8F(7, 0) = Txt_gm0821 : Txt_gm8F(7, 1) = Txt_gm0822 : Txt_gm8F(7, 2) = Txt_gm0823
        Txt_gm8F(8, 0) = Txt_gm0824 : Txt_gm8F(8, 1) = Txt_gm0825 : Txt_gm8F(8, 2) = Txt_gm0826

        ' This is a two-by-two array filled row by row from Txt_gm0838 to Txt_gm0841, so (1, 0) is
        ' Txt_gm0840.
        ReDim Txt_gm8M(1, 1)                 '係留施設（係船柱）
        Txt_gm8M(0, 0) = Txt_gm0838 : Txt_gm8M(0, 1) = Txt_gm0839
        Txt_gm8M(1, 0) = Txt_gm0840 : Txt_gm8M(1, 1) = Txt_gm0841

        ' Txt_gm8B starts its numbering at 0830 with NN = 30 + 3*r + c, so (1, 1) is Txt_gm0834.
        ' The third slot of Txt_gm8S skips ahead to Txt_gm0847 instead of following on from 0837.
        ReDim Txt_gm8B(1, 2) : ReDim Txt_gm8S(2)
        Txt_gm8B(0, 0) = Txt_gm0830 : Txt_gm8B(0, 1) = Txt_gm0831 : Txt_gm8B(0, 2) = Txt_gm0832
        Txt_gm8B(1, 0) = Txt_gm0833 : Txt_gm8B(1, 1) = Txt_gm0834 : Txt_gm8B(1, 2) = Txt_gm0835
        Txt_gm8S(0) = Txt_gm0836 : Txt_gm8S(1) = Txt_gm0837 : Txt_gm8S(2) = Txt_gm0847

        ' Five consecutive boxes, Txt_gm0842 to Txt_gm0846, fill indices 0 to 4 in order.
        ReDim Txt_gm8I(4)
        Txt_gm8I(0) = Txt_gm0842 : Txt_gm8I(1) = Txt_gm0843
        Txt_gm8I(2) = Txt_gm0844 : Txt_gm8I(3) = Txt_gm0845
        Txt_gm8I(4) = Txt_gm0846

        ' This ReDim has no Preserve, so the six-element array made at the top of the method is
        ' replaced by 17 empty slots. Index k then holds Txt_gm08 followed by 50 + k, so index 16
        ' is Txt_gm0866.
        ReDim Txt_gm80(16)
        Txt_gm80(0) = Txt_gm0850 : Txt_gm80(1) = Txt_gm0851
        Txt_gm80(2) = Txt_gm0852 : Txt_gm80(3) = Txt_gm0853
        Txt_gm80(4) = Txt_gm0854 : Txt_gm80(5) = Txt_gm0855
        Txt_gm80(6) = Txt_gm0856 : Txt_gm80(7) = Txt_gm0857
        Txt_gm80(8) = Txt_gm0858 : Txt_gm80(9) = Txt_gm0859
        Txt_gm80(10) = Txt_gm0860 : Txt_gm80(11) = Txt_gm0861
        Txt_gm80(12) = Txt_gm0862 : Txt_gm80(13) = Txt_gm0863
        Txt_gm80(14) = Txt_gm0864 : Txt_gm80(15) = Txt_gm0865
        Txt_gm80(16) = Txt_gm0866
        '----------------------------------------------------------------------

    End Sub

    '************************************************************************************
    Private Sub MenuItem_New_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_New.Click, ToolStripButton1.Click
        '************************************************************************************
        '  機能：[新規作成]
        '  入力：なし
        '  出力：なし 
        '  備考：
        '   ケアレスミス：
        '************************************************************************************
        '---<データチェック:このルーチンは削除可?>---
        ChkPirData()

        Dim iRet As Integer           '2008/04/24　異常系が出たとき終了させる

        '---<新規EXCELの読込[ファイルダイアログ表示]>----------
        iRet = CInt(FILE_IO.File_Open_New())

        ' When the new-file dialog returns 2, the command ends before any flag, grid, title or
        ' combo box is touched, so the previous document's state stays as it was.
        If iRet = 2 Then Exit Sub     '2008/04/24　異常系が出たとき終了させる

        '--------------------------------------------------------------------

        '=========================================================
        '2008/05/13　「FILE_IO.Private Function File_Open_New() As Integer」へ追加、修正
        '2009/11/30　変更。マルチターミナル対応  

        FILE_NEW_FLG = 1    '新規ファイル作成

        Include.sw_KntPos = 0

        'Dirty、CALフラグ初期化          
        FILE_IO.FState.Dirty = 0
        ' Clearing Dirty and CAL marks the new document as unmodified and not yet calculated.
        FILE_IO.FState.CAL = 0

        '外部ファイル出力用 
        FILE_IO.Dirty_state = 0

        'ツールボタン　再計算
        For ii As Integer = 0 To ToolBL.Length - 1
            ' Every ToolBL entry and File_Moshiki_Flg are cleared here. The open and recent-file
            ' commands repeat the same reset, so the recalculation state starts fresh on every
            ' document change.
            ToolBL(ii) = False
        Next
        File_Moshiki_Flg = False

        '桟橋メニューに遷移できなくしておく
        For ii As Integer = 1 To ToolBt.Length - 2
            ' Only buttons 1 through Length-2 and their matching ToolSt items are disabled. The
            ' first and last buttons keep whatever state they had.
            ToolBt(ii).Enabled = False
            ToolSt(ii).Enabled = False
        Next

        '仮ドルフィンのタブが選択されているとき、データを変えるとエラーになるため
        Tab_gm(0).TabPages(1).Enabled = False

        '-----< 杭設計用フラグのON OFF >--2012/05/25---
        SAVEDATA_Pil = True                 ' Blgdata.Flg_dirty データの更新時にマスターデータを更新する
        '-----< GridofPile 行数のクリア処理追加>--------------------2012/08/24-----
        GridofPile(0).RowCount = 0
        ' Both pile grids are emptied while SAVEDATA_Pil is True, and the flag goes back to False
        ' right after. It is therefore set only while the rows are cleared.
        GridofPile(1).RowCount = 0
        ' ----------------

        SAVEDATA_Pil = False               ' Blgdata.Flg_dirty データの更新時にマスターデータを更新する


        '--------------------------------------------------------------------
        'タイトルを表示
        Me.Text = pir_newName                 '2009/11/30　追加

        '-----------------------------
        '　GNK・GM00 地盤情報 条件設定
        '-----------------------------

        If ToolBt(0).Checked Then           '2011/08/22　変更
            ' In Windows Forms, setting Checked to the value it already has raises no change
            ' event. So when button 0 is already checked, Set_Tool_Bt_Click(0) is called directly;
            ' otherwise the button is simply checked.
            Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If

        ' Every Cmb_gm00 box loses its items and its text, so no entry from the previous document
        ' remains selectable.
        For i As Integer = 0 To Cmb_gm00.Length - 1
            Cmb_gm00(i).Items.Clear()
            Cmb_gm00(i).Text = ""
        Next i

    End Sub

    '************************************************************************************
    Private Sub MenuItem_Open_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_Open.Click, ToolStripButton2.Click
        '************************************************************************************
        '  機能：[開く]
        '  入力：なし              
        '  出力：なし  
        '  備考：
        '   ケアレスミス：
        '************************************************************************************
        Dim iRet As Integer       '2008/04/24　

        '2009/08/11
        '【共通対応】
        '管理ツールの「初期化」を行うとパス情報がレジストリから削除される
        'このため、初期化後に形状、波力などを選択するとエラー終了する
        '下記処理の場合
        'EXCELの起動パスがわからなくなるため参照が失敗する
        'パスが見つけることが出来る処理を追加する
        ChDrive(Include.PIR_PATH)
        ' Both the drive and the directory are set from Include.PIR_PATH, so the relative file
        ' names used later resolve inside the program folder.
        ChDir(Include.PIR_PATH)

        FILE_NEW_FLG = 0    '2008/04/09                  ' 新規保存対策      0：保存した
        Include.sw_KntPos = 0

        'ツールボタン　再計算      
        For ii As Integer = 0 To ToolBL.Length - 1
            ToolBL(ii) = False
        Next
        File_Moshiki_Flg = False                  '2011/06/16　変更

        '2007/11/11
        'データチェック
        ChkPirData()

        '----<開くダイアログ>----------
        iRet = File_Open(0, "")             '2010/08/23　'2009/11/30
        ' Any nonzero result from File_Open ends the command here, before the external data is
        ' rebuilt or the grids are cleared.
        If iRet <> 0 Then Return
        '------------------------------

        '杭設計用外部データ作成   2010/12/15　変更
        iRet = Run_PirFileCreate(1, 0)
        ' A positive result is reported as an open CSV file. frmError reads ErrIndex, ErNumber,
        ' ErMsgMoji and ErMsgTitl, so these must be set before ShowDialog. The same block appears
        ' in the print, progress and recent-file code.
        If iRet > 0 Then
            ErrIndex = 0
            ErNumber = 4
            ErMsgMoji = "CSVファイルが開かれています"
            ErMsgTitl = "ファイルエラー"
            frmError.ShowDialog()
            Exit Sub
        End If

        '2007/12/07
        SAVEDATA_Pil = True    '   データ更新時はマスターデータも更新する
        ' The pile grids are emptied under the same temporary SAVEDATA_Pil flag as in the new-file
        ' command.
        GridofPile(0).RowCount = 0                '2008/07/17
        GridofPile(1).RowCount = 0                '2010/04/12

        '2008/06/16
        SAVEDATA_Pil = False   '   データ更新時はマスターデータも更新する

        '######################################################
        SelPtnB = -1                  '係留杭選択パターン非選択に初期化
        '######################################################

        If ToolBt(0).Checked Then           '2011/08/22　変更
            ' Tool button 0 is activated the same way as after a new file, calling its handler
            ' directly when the button is already checked.
            Set_Tool_Bt_Click(0)

        Else
            ToolBt(0).Checked = True
        End If

    End Sub

    '************************************************************************************
    Private Sub MenuItem_Save_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_Save.Click, ToolStripButton3.Click
        '************************************************************************************
        '  機能：[上書き保存]
        '  入力：なし
        '  出力：なし
        '  備考：
        '   ケアレスミス：
        '************************************************************************************
        '2007/11/11
        'データチェック
        ChkPirData()

        '----<上書き保存>----------
        File_Save()
        '------------------------------

    End Sub

    '************************************************************************************
    Private Sub MenuItem_SaveAs_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_SaveAs.Click
        '************************************************************************************
        '  機能：[名前を付けて保存]
        '  入力：なし
        '  出力：なし 
        '  備考：
        '   ケアレスミス：
        '************************************************************************************
        '2007/11/11
        'データチェック
        ChkPirData()
        '----<名前を付けて保存>----------
        File_SaveAs()
        '------------------------------

    End Sub

    '************************************************************************************
    Private Sub MenuItem_Print_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_Print.Click, ToolStripButton5.Click
        '************************************************************************************
        '  機能：[印刷]
        '  入力：なし
        '  出力：なし 
        '  備考：
        '   ケアレスミス：
        '************************************************************************************
        Dim iAns As Integer     '2008/11/11
        Dim Style As MsgBoxStyle

        '---<プロテクトフラグ再確認>-----------------------------------
        '計算の実行直前でも必ずプロテクト確認を行う
        Chk_Protect_Attest()

        '計算機能：無効時は
        If SP_MODE < 0 Then Exit Sub     'スタンドアロンライセンス以外は実行出来ない
        '--------------------------------------------------------------------

        'ブック印刷用の外部データを削除  2011/07/07　追加
        If Dir("*.pfm") <> "" Then
            ' Kill with a wildcard deletes every matching file in the current directory. Each
            ' pattern is checked with Dir first because Kill raises an error when nothing matches.
            Kill("*.pfm")
        End If

        'ブック印刷用の外部データを削除  2011/07/07　追加
        If Dir("*.pdt") <> "" Then
            Kill("*.pdt")
        End If

        If Dir("*.pzk") <> "" Then
            Kill("*.pzk")
        End If


        '帳票計算          2010/12/15　外部データ段階確認
        If FILE_IO.Run_PirFileCreate(1, 0) > 0 Then
            ' The print stops here if the CSV check fails, before any CAL file is written or
            ' compared.
            ErrIndex = 0
            ErNumber = 4
            ErMsgMoji = "CSVファイルが開かれています"
            ErMsgTitl = "ファイルエラー"
            frmError.ShowDialog()
            Exit Sub
        End If


        ' The call with second argument 1 is made only after the check with 0 found nothing open.
        ' Its return value is not used.
        FILE_IO.Run_PirFileCreate(1, 1)    'フラグをリセット

        '2008/08/07　作成
        Save_TIME_AND_CAL_DATA()

        '2010/04/19
        ChkPirData()

        ' S_Calcu is zeroed before PIR_WIN.CAL is written. The calculation command also zeroes it
        ' before writing both PIR_WIN.CAL and PIR_WIN_SI.CAL, so the files being compared are all
        ' written with this field at 0.
        Blgdata.Kihon.S_Calcu = 0            '2013/02/18

        FILE_IO.SaveFileAs("PIR_WIN.CAL", 1) '2013/02/18　共通のCALファイルを作成

        'CALファイル比較チェック
        iAns = FILE_IO_CK.OpenFileAs_CHK(Include.PIR_PATH & "\PIR_WIN.CAL", Include.PIR_PATH & "\PIR_WIN_SI.CAL")

        ' OpenFileAs_CHK compares the PIR_WIN.CAL just written with the PIR_WIN_SI.CAL left by the
        ' last calculation. Going by the messages, 1 or 2 means a different version and 3 means
        ' different data; both ask whether to go on, with No as the default. A result of 4 means
        ' no calculation has been run and stops outright. Any other result goes straight on to
        ' printing.
        If iAns = 1 Or iAns = 2 Then
            '処理（クエスチョンで選択）
            Msg = _
                "計算を行ったバージョンと現在使用しているバージョンが異なります" & vbCr & vbCr & _
                "計算結果を表示しますか？"
            Style = vbExclamation + vbYesNo + vbDefaultButton2
            Title = "確認"

            If MsgBox(Msg, Style, Title) = vbNo Then Exit Sub   '帳票の作成の中断
        ElseIf iAns = 3 Then
            '処理（クエスチョンで選択）
            Msg = _
                "計算を行ったデータと現在のデータが異なります" & vbCr & vbCr & _
                "計算結果を表示しますか？"
            Style = vbExclamation + vbYesNo + vbDefaultButton2
            Title = "確認"

            If MsgBox(Msg, Style, Title) = vbNo Then Exit Sub   '帳票の作成の中断
        ElseIf iAns = 4 Then
            MsgBox("計算が実行されておりません" & vbCr & "計算を行ってから帳票印刷を行って下さい", vbCritical, "注意")
            Exit Sub
        End If

        ' The dialog runs ProgressDialog_DoWork, whose sender is cast to a BackgroundWorker.
        ' ShowDialog blocks until the work finishes, and the dialog is disposed right after.
        Dim prdlg As New ProgressDialog( _
                        "横桟橋設計計算2007", _
                        AddressOf ProgressDialog_DoWork, _
                        100)

        'プログレスバー表示
        prdlg.ShowDialog(Me)

        prdlg.Dispose()

        'C:\Sanbashi\VIEWAEC2007.EXE、C:\Sanbashi\VIEWAEC2007.CFG必要

        ' ViewAEC起動
        Dim ps As Process

        ' The viewer's exit is polled every 10 ms, so this handler and the UI thread stay busy
        ' until the viewer is closed. The process object is disposed only once it has exited.
        ps = Process.Start("VIEWAEC2007.EXE", "/NotEdit" & " " & "/PDTOPEN")
        Do
            If ps.HasExited = True Then
                ps.Dispose()
                Exit Do
            End If
            System.Threading.Thread.Sleep(10)
        Loop

    End Sub

    '************************************************************************************
    Private Sub ProgressDialog_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        '************************************************************************************
        '  機能：[プログレスバー表示]
        '  入力：なし
        '  出力：なし 
        '  備考：
        '   
        '************************************************************************************

        Dim i As Integer
        Dim s As Integer
        Dim iRet() As Integer

        Dim backWorker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)

        ' The table maps the loop slot i to the sw_Cal index: slot 0 to 1, slot 1 to 3, slot 2 to
        ' 0 and slot 3 to 2. The calculation command uses the same table.
        ReDim iRet(3)

        'bas_Pckでは波向き１９２にしか対応していないため　２０１２．０６（１８ー１９）
        iRet(0) = 1                       ' 法線直角方向１
        iRet(1) = 3                       ' 法線平行方向１
        iRet(2) = 0                       ' 法線直角方向２
        iRet(3) = 2                       ' 法線平行方向２

        ' The result of the call with 2 is not used. Only the following call with 0 decides
        ' whether the work may go on.
        Run_PirFileCreate(1, 2)           ' CALデータ計算の可否を判断するためにシンクロナイズドイベントを起動
        s = Run_PirFileCreate(1, 0)       ' CALデータ計算の可否を判断するためにシンクロナイズドイベントを起動

        If s > 0 Then
            ErrIndex = 0
            ErNumber = 4
            ErMsgMoji = "CSVファイルが開かれています"
            ErMsgTitl = "ファイルエラー"
            frmError.ShowDialog()
            Exit Sub
        End If

        '横桟橋チェックリスト出力   2010/09/13
        Dim ps As Process

        ' The check-list program must finish before any result is read, so the handler waits for
        ' it to exit.
        ps = Process.Start("PirChkList.exe")

        ps.WaitForExit()
        ps.Dispose()

        ' s counts only the slots actually written, so Save_CAL_DATA receives 0, 1, 2 and so on in
        ' output order rather than by slot number. For example, if only slots 1 and 3 qualify,
        ' they are saved with s = 0 and s = 1.
        s = 0
        For i = 0 To 3

            'CHK boxのチェック確認
            kek(i).SWK = CInt(FILE_IO_RT.Read_Result(i))

            '外部データ作成　2010/07/20
            If Blgdata.Kihon.sw_Cal(iRet(i)) <> 0 And kek(i).SWK <> 0 Then

                '　スタンドアロン専用　2008/06/06　
                FILE_IO.Save_CAL_DATA(i, s)

                s = s + 1

                ' After a one-second pause the print program is started, and the loop waits for it
                ' to exit before the next slot.
                System.Threading.Thread.Sleep(1000)

                Dim psChkLst As Process

                psChkLst = Process.Start("PirPrint.exe")
                psChkLst.WaitForExit()
                psChkLst.Dispose()

            End If

            System.Threading.Thread.Sleep(100)

            '進捗状況を伝える
            backWorker.ReportProgress(3 + i, "帳票作成中")

        Next

        System.Threading.Thread.Sleep(100)

        'バックグラウンドタスク 終了報告
        e.Result = 6

    End Sub

    '************************************************************************************
    Private Sub MenuItem_RecentFile_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_RecentFile00.Click, MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click _
                , MenuItem_RecentFile03.Click, MenuItem_RecentFile04.Click
        '************************************************************************************
        '  機能：[最近使ったファイル]
        '  入力：なし
        '  出力：なし 
        '  備考：
        '   
        '************************************************************************************
        Dim ii As Integer      'カウンタ
        Dim index As Integer      '最近使ったファイル
        Dim iRet As Integer

        Include.sw_KntPos = 0

        'ツールボタン　再計算      '2011/06/16　変更
        For ii = 0 To ToolBL.Length - 1
            ToolBL(ii) = False
        Next
        File_Moshiki_Flg = False


        ' "MenuItem_RecentFile" is 19 characters long, so Mid from position 20 returns only the
        ' digits. For MenuItem_RecentFile03 it returns "03", and Val turns that into index 3.
        index = Val(Mid(CStr(sender.name), 20))   'メニューコントロール番号：sender.name="MenuItem_RecentFile??"

        '2007/11/11
        'データチェック
        ChkPirData()

        'カレントディレクトリの設定
        ChDrive(Include.PIR_PATH)
        ChDir(Include.PIR_PATH)

        '存在チェック
        If File.Exists(RecentFile(index).Text) = False Then

            ' For a missing file, the entry is deleted and the later entries move up. The menu is
            ' then rebuilt and nothing is opened.
            MsgBox(RecentFile(index).Text & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")

            '履歴の削除
            DeleteSetting("PIR_SI3", "Recent Files", "RecentFile" & CStr(index))

            'リストを下位に移し、最下位を1つ上にコピー
            For ii = index + 1 To 4
                ' Each entry ii from index+1 to 4 is copied into slot ii-1 and its own key is
                ' deleted; empty entries are skipped. For example, removing entry 1 moves 2 to 1,
                ' 3 to 2 and 4 to 3, leaving slot 4 empty.
                Dim Path As String
                Path = GetSetting("PIR_SI3", "Recent Files", "RecentFile" & CStr(ii), "")
                If Path <> "" Then
                    SaveSetting("PIR_SI3", "Recent Files", "RecentFile" & CStr(ii - 1), Path)
                    DeleteSetting("PIR_SI3", "Recent Files", "RecentFile" & CStr(ii))
                End If
            Next

            'メニュー表示変更
            GetRecentFile()
            ' GetRecentFile rebuilds the menu from the registry before the handler returns.
            Exit Sub
        End If

        '存在していれば
        iRet = File_Open(1, RecentFile(index).Text)      '2010/08/23
        ' This is the same File_Open used by the open command, here given 1 and the stored path
        ' instead of 0 and an empty string. Any nonzero result ends the command.
        If iRet <> 0 Then Return

        '2008/07/03
        '2008/03/03　スクロールバーが見えない不具合
        FILE_NEW_FLG = 0

        '######################################################
        SelPtnB = -1                  '係留杭選択パターン非選択に初期化
        '######################################################

        '杭設計用外部データ作成   2010/12/15　変更
        iRet = Run_PirFileCreate(1, 0)
        ' The external data is rebuilt just as after a normal open, and an open CSV file is
        ' reported through frmError.
        If iRet > 0 Then
            ErrIndex = 0
            ErNumber = 4
            ErMsgMoji = "CSVファイルが開かれています"
            ErMsgTitl = "ファイルエラー"
            frmError.ShowDialog()
            Exit Sub
        End If

        If ToolBt(0).Checked Then           '2011/08/22　変更
            Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If

    End Sub

    '************************************************************************************
    Private Sub MenuItem_Exit_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_Exit.Click
        '************************************************************************************
        '  機能：[終了]
        '  入力：なし
        '  出力：なし
        '  備考：
        '   ケアレスミス：
        '************************************************************************************

        Me.Close()

    End Sub

    '************************************************************************************
    Private Sub MenuItem_Input000_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_Input000.Click, MenuItem_Input001.Click, MenuItem_Input002.Click, MenuItem_Input003.Click _
                , MenuItem_Input004.Click, MenuItem_Input005.Click, MenuItem_Input006.Click, MenuItem_Input007.Click _
                , MenuItem_Input008.Click
        '************************************************************************************
        '  機能：[入力 --> ISMの場合]
        '  入力：なし
        '  出力：なし 
        '  備考：
        '   ケアレスミス：
        '************************************************************************************
        Dim iRet As Integer             '-- 　2011/08/22　追加

        ' "MenuItem_Input" is 14 characters long, so Mid from position 16 skips the leading 0 of
        ' the three-digit suffix. For MenuItem_Input005 it returns "05", and Val gives 5, which
        ' selects the tool button.
        iRet = Val(Mid(CStr(sender.name), 16))        'メニューコントロール番号：sender.name="MenuItem_Input???"

        '-- 2011/08/22　このルーチンには　２回目の実行盤で桟橋位置のチェックが抜ける可能性あり
        '通常、メニュー選択では使用されない
        ToolBt(iRet).Checked = True          '2009/09/29

    End Sub

    '***************************************************************************************
    Private Sub MenuItem_CalRun_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_CalRun.Click, ToolStripButton4.Click
        '***************************************************************************************
        '  機能：「横桟橋」計算実行 --> PIR_PCKのRUNから
        '  入力：なし
        '  出力：なし 
        '  備考：呼び出し元 -- FILE_IO_TM.vb
        '       PIR-SIの起動時にファイル作成（Shell関数にて起動）
        '       以下の項目で処理の最後にFILE_IO_RT.vbのファイルが作成される
        '       同様の処理でPIR-SI 23_49Profileは処理が行われている
        '  ケアレスミス：
        '***************************************************************************************

        'プロテクト見直し No.1228 08/12/01
        '------------------------------------------------------------------------
        Dim iRet() As Integer
        Dim j As Integer
        Dim s As Integer
        Dim i As Integer

        '------------------------------------------------------------------------
        ReDim iRet(3)

        ' This is the same slot-to-sw_Cal table as in ProgressDialog_DoWork: 1, 3, 0, 2.
        iRet(0) = 1               ' 法線直角方向１ 2008/10/22　変更
        iRet(1) = 3               ' 法線平行方向１
        iRet(2) = 0               ' 法線直角方向２
        iRet(3) = 2               ' 法線平行方向２
        ' j tells the two ways into the kitai label apart. It becomes 1 only when Read_Cal_FLG
        ' reports a failure, and then frmError is not shown.
        j = 0                     '不測の事故の対応  2012/02/03

        'カレントディレクトリの設定
        ChDrive(Include.PIR_PATH)
        ' The CSV, result and CAL files below are deleted and written by relative name, so the
        ' current directory must be the program folder first.
        ChDir(Include.PIR_PATH)

        '----<プロテクトフラグ再確認>--------------------------------------
        '計算の実行直前でも必ずプロテクト確認を行う
        Chk_Protect_Attest()

        '計算機能：無効時は
        If SP_MODE < 0 Then Exit Sub     'スタンドアロンライセンス以外は実行出来ない

        '---<データチェック:必ずここに追加>---
        ChkPirData()

        '==================================================================
        '実行 ラインサポート計算データファームのチェック
        If Chk_Data() = 1 Then '2008/03/17 追加
            ' A result of 1 shows the errors and stops the calculation. A result of 2 shows
            ' warnings and the calculation continues.
            frmError.ShowDialog()
            Exit Sub
            '数値データエラー無しのとき
        ElseIf Chk_Data() = 2 Then    '2010/04/05　追加　警告表示
            frmError.ShowDialog()
        End If



        '2008/05/19  CSVファイルの削除
        '02.09.04  追加
        If Dir("*.csv") <> "" Then
            ' Output files left by an earlier run are deleted, so a result file that this run does
            ' not produce cannot be picked up as current.
            Kill("*.csv")
        End If

        'kekka*.dat  削除    '2010/07/13
        If Dir("kekka*.dat") <> "" Then
            Kill("kekka*.dat")
        End If

        'PIR_KUI用ファイルの削除  2011/06/16　追加
        If Dir("PIR_KUI.ANY") <> "" Then
            Kill("PIR_KUI.ANY")
        End If


        'CALファイル比較チェック 2013/02/18　追加
        If CInt(FILE_IO.SaveCheck) <> 2 Then   '2013/02/18　変更-->2013/09/09

            ' Everything from here to the end, including the calculation itself, runs only when
            ' FILE_IO.SaveCheck is not 2. When it is 2, the handler ends without a message.
            Blgdata.Kihon.S_Calcu = 0            '2013/02/18
            ' Both CAL files are written from the same data with S_Calcu at 0. PIR_WIN_SI.CAL is
            ' the file the print command later compares against, and the file each PIR_WIN_JS file
            ' is checked against below.
            FILE_IO.SaveFileAs("PIR_WIN.CAL", 1) '2013/02/18　共通のCALファイルを作成
            FILE_IO.SaveFileAs("PIR_WIN_SI.CAL", 1)

            'KuiSun = 0　⇒　KuiAny=1にする 2011/06/02
            If Blgdata.KuiSun.KuiAny <> 0 Then FILE_IO.SaveFileAs_KuiSgn("PIR_KUI.ANY")     '2011/06/16

            Save_Horo_Data_PCK(Include.PIR_PATH & "\HoroDataPC.hro")
            Save_KJ_Name()                                              '2012/06/08

            'JS2007(最大４組) CALデータの存在チェック           2010/01/09
            For i = 0 To 3
                ' All four slots are checked here, whether or not they are enabled in sw_Cal. The
                ' first nonzero comparison stops the whole calculation with a message naming its
                ' direction; for example, i = 2 names 法線直角方向２.
                If CInt(OpenFileAs_CHK_JS2007(Include.PIR_PATH & "\PIR_WIN_SI.CAL", Include.PIR_PATH & "\PIR_WIN_JS" & CStr(i) & ".CAL", i)) <> 0 Then
                    '処理（メッセージで選択）

                    If i = 0 Then
                        Include.Msg = "法線直角方向１"
                    ElseIf i = 1 Then
                        Include.Msg = "法線平行方向１"
                    ElseIf i = 2 Then
                        Include.Msg = "法線直角方向２"
                    ElseIf i = 3 Then
                        Include.Msg = "法線平行方向２"
                    End If

                    Include.Msg = Include.Msg & "での固有周期における設計震度が算出されておりません" & vbCr & vbCr & "先に設計震度の算出を行って下さい"
                    MsgBox(Include.Msg, vbOKOnly, "注意")
                    Exit Sub
                End If

            Next i

            '2013/02/18

            '計算実行時間の保存
            Save_TIME()

            ' CAL is cleared and the form is disabled while the external programs run. Both the
            ' normal ending and the kitai label enable it again.
            FILE_IO.FState.CAL = False
            Me.Enabled = False

            FILE_IO.k_sw = 0

            s = 0
            For i = 0 To 3

                If Blgdata.Kihon.sw_Cal(iRet(i)) <> 0 Then

                    '　スタンドアロン専用　2008/06/06　
                    FILE_IO.Save_CAL_DATA(i, s)
                    ' As in printing, s numbers only the enabled slots in the order they are
                    ' written.
                    s = s + 1
                    System.Threading.Thread.Sleep(1000)

                    Dim ps1 As Process
                    ' The data program must finish before Chk_Data_Kui(i) checks its output. A
                    ' nonzero result there jumps to kitai with j still 0, so frmError is shown.
                    ps1 = Process.Start("PirCreateData.exe")
                    ps1.WaitForExit()
                    ps1.Dispose()

                    '入力情報ファイルチェック   11/05/06
                    If Chk_Data_Kui(i) <> 0 Then GoTo kitai

                    'Chk_JS_Prn開始直後のシーケンス中の値が＊＊＊＊のときエラー
                    Dim ps2 As Process

                    ' The matrix program runs only after the slot's input check has passed.
                    ' Read_Cal_FLG then decides whether this slot succeeded.
                    ps2 = Process.Start("PirMatrix.exe")

                    ps2.WaitForExit()
                    ps2.Dispose()

                    'すべてが正常に行われた場合のみすべての画面にたいしてCalflgをオンにする
                    '２．６．４　全ての画面に対してCALファイル作成その他にかかわらず計算を行う

                    If Read_Cal_FLG() <> 0 Then

                        j = 1
                        GoTo kitai
                    Else
                        'OpenFile_Hky(鉛直) ２−２．９追加
                        HKhn(i).SWC = OpenFile_Hky_kg(i)
                        If HKhn(i).SWC Then
                            Call Cal_KuiHky(i)
                            'SaveFile_Hkyに鉛直の対応クラス追加　2011/11/24
                            Call SaveFile_Hky(i, HKhn(i).Sekkei)
                        End If

                    End If

                End If
            Next i

            ' Once every enabled slot has finished, the external data is rebuilt with 0, 0 (the
            ' result is not used), the form is enabled again and frmRslt is shown modally.
            Run_PirFileCreate(0, 0)
            Me.Enabled = True
            Me.Focus()
            Call frmRslt.ShowDialog()


            ' This exit keeps the successful path from falling through into the kitai label.
            Exit Sub

kitai:
            Me.Enabled = True
            Me.Focus()
            '2012/02/03  変更
            If j = 0 Then frmError.ShowDialog()

        End If

    End Sub

    '************************************************************************************
    Private Sub MenuItem_RstDisp_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_RstDisp.Click
        '************************************************************************************
        '  機能：[計算結果表示]
        '  入力：なし
        '  出力：なし
        '  備考：
        '   ケアレスミス：
        '************************************************************************************

        '計算結果表示
        frmRslt.ShowDialog()

    End Sub

    '************************************************************************************
    Private Sub MenuItem_HelpM_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_HelpM.Click, ToolStripButton6.Click
        '************************************************************************************
        '  機能：[操作説明]
        '  入力：なし
        '  出力：なし
        '  備考：
        '   ケアレスミス：
        '************************************************************************************
        'カレントディレクトリの設定
        ChDrive(Include.PIR_PATH)
        ChDir(Include.PIR_PATH)

        ' A return of 31 or less from ShellExecute is treated as failure to find an application
        ' for the PDF in the program folder.
        If Include.ShellExecute(Include.GetDesktopWindow(), "open", "操作説明.pdf", Nothing, Nothing, 5) <= 31 Then
            MsgBox("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation)
        End If

    End Sub

    '************************************************************************************
    Private Sub MenuItem_HelpN_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_HelpN.Click
        '************************************************************************************
        '  機能：[商品概説]
        '  入力：なし
        '  出力：なし 
        '  備考：
        '   ケアレスミス：プロテクトのデバッグモード追加　200901
        '************************************************************************************

        'カレントディレクトリの設定
        ChDrive(Include.PIR_PATH)
        ChDir(Include.PIR_PATH)

        ' This uses the same ShellExecute result test as the operation guide, applied to a
        ' different PDF.
        If Include.ShellExecute(Include.GetDesktopWindow(), "open", "商品概説.pdf", Nothing, Nothing, 5) <= 31 Then
            MsgBox("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation)
        End If

    End Sub

    '************************************************************************************
    Private Sub MenuItem_HelpV_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_HelpV.Click
        '************************************************************************************
        '  機能：[バージョン情報]
        '  入力：なし
        '  出力：なし 
        '  備考：
        '   ケアレスミス：
        '************************************************************************************

        frmAbout.ShowDialog()

    End Sub

    '************************************************************************************
    Private Sub MenuItem_RevRec_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_RevRec.Click
        '************************************************************************************
        '  機能：[更新歴の確認]
        '  入力：なし
        '  出力：なし
        '  備考：
        '   ケアレスミス：
        '************************************************************************************
        Dim strRead As String


        ' 2013.08.26 横桟橋07からのバージョン修正

        'カレントディレクトリの設定
        ChDrive(Include.PIR_PATH)
        ChDir(Include.PIR_PATH)

        ' The header line is skipped, then five more lines are read and thrown away, and the
        ' seventh line is kept and passed to ShellExecute. A file with fewer than seven lines
        ' makes LineInput raise an end-of-file error.
        FileOpen(1, "AutoVerUp.inf", OpenMode.Input)
        strRead = LineInput(1)         ' ヘッダーを飛ばす

        strRead = LineInput(1)
        strRead = LineInput(1)
        strRead = LineInput(1)
        strRead = LineInput(1)
        strRead = LineInput(1)

        strRead = LineInput(1)
        FileClose(1)

        Include.ShellExecute(Include.GetDesktopWindow(), "open", strRead, Nothing, Nothing, 5)

    End Sub

    '************************************************************************************
    Private Sub MenuItem_Update_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_Update.Click
        '************************************************************************************
        '  機能：[オンラインアップデート]
        '  入力：なし
        '  出力：なし 
        '  備考：
        '   ケアレスミス：
        '************************************************************************************

        Dim ps As Process

        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        ' WaitForExit blocks the UI thread until the updater ends. The pending messages are run
        ' first, so the menu closes and lets go of the mouse, and the window is drawn, before that.
        Application.DoEvents()
        ' DoEvents runs first so that the menu closes and the window is redrawn before WaitForExit
        ' blocks the UI thread.
        ps = Process.Start("AutoVerUp.exe", "/update")

        ps.WaitForExit()

        '"キャンセル"ボタン押下時、戻り値3となる
        If ps.ExitCode = 0 Then

            ' Exit code 0 and any unlisted code only release the process object, and 259 does
            ' nothing. Code 3 releases it and then End stops the whole application at once,
            ' without the forms' normal closing.
            ps.Close()
            ps.Dispose()

        ElseIf ps.ExitCode = 259 Then

        ElseIf ps.ExitCode = 3 Then
            ps.Close()
            ps.Dispose()

            End  '2009/02/13　クリーン終了へ

        Else
            ps.Close()
            ps.Dispose()

        End If


    End Sub

    '************************************************************************************
    Private Sub MenuItem_NewVer_Click(sender As System.Object, e As System.EventArgs) _
                Handles MenuItem_NewVer.Click
        '************************************************************************************
        '  機能：[新しいバージョンが公開されていればお知らせ]
        '  入力：なし
        '  出力：なし 
        '  備考：
        '   ケアレスミス：
        '************************************************************************************
        'メニューの確認マークも同時に変更 2010/08/04


        If g_VerCheckFlag Then
            ' The flag is toggled, and the menu check mark is set from it afterwards, so the two
            ' always match.
            g_VerCheckFlag = False
        Else
            g_VerCheckFlag = True
        End If

        '2010/08/04 チェック追加
        MenuItem_NewVer.Checked = g_VerCheckFlag


    End Sub

    ' 設定：任意ページのコントロール設定　2011/11/29
    '************************************
    Private Sub Set_Cmb_KJoken()
        '************************************
        '   機能：杭条件設定のコンボボックス初期設定
        '   引数：なし
        '   戻値：なし
        '************************************

        Dim i As Integer

        ' Both Cmb_gm01 boxes get the same five fixed choices in this order, with 固定 selected at
        ' index 0. DropDownList stops free text from being typed, so SelectedIndex always matches
        ' a position in this list.
        For i = 0 To 1
            Cmb_gm01(i).DropDownStyle = ComboBoxStyle.DropDownList
            Cmb_gm01(i).Items.Clear()
            Cmb_gm01(i).Items.Add("固定")
            Cmb_gm01(i).Items.Add("ピン")
            Cmb_gm01(i).Items.Add("水平ローラー")
            Cmb_gm01(i).Items.Add("剛結(自由)")
            Cmb_gm01(i).Items.Add("鉛直ローラー")
            Cmb_gm01(i).SelectedIndex = 0
        Next i

    End Sub

    '***************************************
End Class
