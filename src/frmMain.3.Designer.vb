Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.F_ToolStripMenuItem01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Input000, Me.MenuItem_Input001, Me.MenuItem_Input002, Me.MenuItem_Input004, Me.MenuItem_Input005, Me.MenuItem_Input007, Me.MenuItem_Input008, Me.MenuItem_Input003, Me.MenuItem_Input006, Me.MenuItem_Chinka, Me.MenuItem_Dsp_KuiPos, Me.MenuItem_Dsp_Moshiki})
        Me.F_ToolStripMenuItem01.Name = "F_ToolStripMenuItem01"
        Me.F_ToolStripMenuItem01.Size = New System.Drawing.Size(80, 20)
        Me.F_ToolStripMenuItem01.Text = "データ入力(&I)"
        '
        'MenuItem_Input000
        '
        Me.MenuItem_Input000.Name = "MenuItem_Input000"
        Me.MenuItem_Input000.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input000.Text = "基本条件(&A)"
        '
        'MenuItem_Input001
        '
        Me.MenuItem_Input001.Name = "MenuItem_Input001"
        Me.MenuItem_Input001.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input001.Text = "杭寸法(&B)"
        '
        'MenuItem_Input002
        '
        Me.MenuItem_Input002.Name = "MenuItem_Input002"
        Me.MenuItem_Input002.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input002.Text = "上部工(&C)"
        '
        'MenuItem_Input004
        '
        Me.MenuItem_Input004.Name = "MenuItem_Input004"
        Me.MenuItem_Input004.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input004.Text = "土質条件(&D)"
        '
        'MenuItem_Input005
        '
        Me.MenuItem_Input005.Name = "MenuItem_Input005"
        Me.MenuItem_Input005.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input005.Text = "他外力(&E)"
        '
        'MenuItem_Input007
        '
        Me.MenuItem_Input007.Name = "MenuItem_Input007"
        Me.MenuItem_Input007.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input007.Text = "計算条件(&F)"
        '
        'MenuItem_Input008
        '
        Me.MenuItem_Input008.Name = "MenuItem_Input008"
        Me.MenuItem_Input008.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input008.Text = "限界状態(&G)"
        '
        'MenuItem_Input003
        '
        Me.MenuItem_Input003.Name = "MenuItem_Input003"
        Me.MenuItem_Input003.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input003.Text = "補強・補修(&H)"
        '
        'MenuItem_Input006
        '
        Me.MenuItem_Input006.Name = "MenuItem_Input006"
        Me.MenuItem_Input006.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Input006.Text = "検討模式図(&I)"
        '
        'MenuItem_Chinka
        '
        Me.MenuItem_Chinka.Name = "MenuItem_Chinka"
        Me.MenuItem_Chinka.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Chinka.Text = "沈下によるデータ移動(&S)"
        '
        'MenuItem_Dsp_KuiPos
        '
        Me.MenuItem_Dsp_KuiPos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Dsp_KuiPos_00, Me.MenuItem_Dsp_KuiPos_01, Me.MenuItem_Dsp_KuiPos_02, Me.MenuItem_Dsp_KuiPos_03})
        Me.MenuItem_Dsp_KuiPos.Name = "MenuItem_Dsp_KuiPos"
        Me.MenuItem_Dsp_KuiPos.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Dsp_KuiPos.Text = "杭配置位置の表示(&T)"
        '
        'MenuItem_Dsp_KuiPos_00
        '
        Me.MenuItem_Dsp_KuiPos_00.Name = "MenuItem_Dsp_KuiPos_00"
        Me.MenuItem_Dsp_KuiPos_00.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_00.Text = "上固定"
        '
        'MenuItem_Dsp_KuiPos_01
        '
        Me.MenuItem_Dsp_KuiPos_01.Name = "MenuItem_Dsp_KuiPos_01"
        Me.MenuItem_Dsp_KuiPos_01.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_01.Text = "下固定"
        '
        'MenuItem_Dsp_KuiPos_02
        '
        Me.MenuItem_Dsp_KuiPos_02.Name = "MenuItem_Dsp_KuiPos_02"
        Me.MenuItem_Dsp_KuiPos_02.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_02.Text = "左固定"
        '
        'MenuItem_Dsp_KuiPos_03
        '
        Me.MenuItem_Dsp_KuiPos_03.Name = "MenuItem_Dsp_KuiPos_03"
        Me.MenuItem_Dsp_KuiPos_03.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_KuiPos_03.Text = "右固定"
        '
        'MenuItem_Dsp_Moshiki
        '
        Me.MenuItem_Dsp_Moshiki.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Dsp_Moshiki_00, Me.MenuItem_Dsp_Moshiki_01, Me.MenuItem_Dsp_Moshiki_02, Me.MenuItem_Dsp_Moshiki_03})
        Me.MenuItem_Dsp_Moshiki.Name = "MenuItem_Dsp_Moshiki"
        Me.MenuItem_Dsp_Moshiki.Size = New System.Drawing.Size(189, 22)
        Me.MenuItem_Dsp_Moshiki.Text = "検討模式図の表示(&U)"
        '
        'MenuItem_Dsp_Moshiki_00
        '
        Me.MenuItem_Dsp_Moshiki_00.Name = "MenuItem_Dsp_Moshiki_00"
        Me.MenuItem_Dsp_Moshiki_00.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_00.Text = "上固定"
        '
        'MenuItem_Dsp_Moshiki_01
        '
        Me.MenuItem_Dsp_Moshiki_01.Name = "MenuItem_Dsp_Moshiki_01"
        Me.MenuItem_Dsp_Moshiki_01.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_01.Text = "下固定"
        '
        'MenuItem_Dsp_Moshiki_02
        '
        Me.MenuItem_Dsp_Moshiki_02.Name = "MenuItem_Dsp_Moshiki_02"
        Me.MenuItem_Dsp_Moshiki_02.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_02.Text = "左固定"
        '
        'MenuItem_Dsp_Moshiki_03
        '
        Me.MenuItem_Dsp_Moshiki_03.Name = "MenuItem_Dsp_Moshiki_03"
        Me.MenuItem_Dsp_Moshiki_03.Size = New System.Drawing.Size(110, 22)
        Me.MenuItem_Dsp_Moshiki_03.Text = "右固定"
        '
        'F_ToolStripMenuItem02
        '
        Me.F_ToolStripMenuItem02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_CalRun, Me.MenuItem_RstDisp})
        Me.F_ToolStripMenuItem02.Name = "F_ToolStripMenuItem02"
        Me.F_ToolStripMenuItem02.Size = New System.Drawing.Size(58, 20)
        Me.F_ToolStripMenuItem02.Text = "計算(&C)"
        '
        'MenuItem_CalRun
        '
        Me.MenuItem_CalRun.Name = "MenuItem_CalRun"
        Me.MenuItem_CalRun.Size = New System.Drawing.Size(137, 22)
        Me.MenuItem_CalRun.Text = "実行(&D)"
        '
        'MenuItem_RstDisp
        '
        Me.MenuItem_RstDisp.Name = "MenuItem_RstDisp"
        Me.MenuItem_RstDisp.Size = New System.Drawing.Size(137, 22)
        Me.MenuItem_RstDisp.Text = "計算結果(&R)"
        '
        'F_ToolStripMenuItem03
        '
        Me.F_ToolStripMenuItem03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_HelpM, Me.MenuItem_HelpN, Me.ToolStripSeparator6, Me.MenuItem_HelpV, Me.ToolStripSeparator7, Me.MenuItem_RevRec, Me.MenuItem_Update, Me.MenuItem_NewVer})
        Me.F_ToolStripMenuItem03.Name = "F_ToolStripMenuItem03"
        Me.F_ToolStripMenuItem03.Size = New System.Drawing.Size(65, 20)
        Me.F_ToolStripMenuItem03.Text = "ヘルプ(&H)"
        '
        'MenuItem_HelpM
        '
        Me.MenuItem_HelpM.Name = "MenuItem_HelpM"
        Me.MenuItem_HelpM.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpM.Text = "操作説明(&M)"
        '
        'MenuItem_HelpN
        '
        Me.MenuItem_HelpN.Name = "MenuItem_HelpN"
        Me.MenuItem_HelpN.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpN.Text = "商品概説(&N)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(241, 6)
        '
        'MenuItem_HelpV
        '
        Me.MenuItem_HelpV.Name = "MenuItem_HelpV"
        Me.MenuItem_HelpV.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpV.Text = "バージョン情報(&A)"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(241, 6)
        '
        'MenuItem_RevRec
        '
        Me.MenuItem_RevRec.Name = "MenuItem_RevRec"
        Me.MenuItem_RevRec.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_RevRec.Text = "更新履歴の確認(&R)"
        '
        'MenuItem_Update
        '
        Me.MenuItem_Update.Name = "MenuItem_Update"
        Me.MenuItem_Update.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_Update.Text = "最新バージョンの確認(&U)"
        '
        'MenuItem_NewVer
        '
        Me.MenuItem_NewVer.Name = "MenuItem_NewVer"
        Me.MenuItem_NewVer.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_NewVer.Text = "起動時に最新バージョンをチェック(&V)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator4, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator5, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1264, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "新規"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "開く"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "名前を付けて保存"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "計算実行"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "帳票印刷"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "ヘルプ"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Bt00, Me.Tool_Bt01, Me.Tool_Bt02, Me.Tool_Bt04, Me.Tool_Bt05, Me.Tool_Bt07, Me.Tool_Bt08, Me.Tool_Bt03, Me.Tool_Bt06})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1264, 35)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Tool_Bt00
        '
        Me.Tool_Bt00.AutoSize = False
        Me.Tool_Bt00.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt00.Image = CType(resources.GetObject("Tool_Bt00.Image"), System.Drawing.Image)
        Me.Tool_Bt00.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt00.Name = "Tool_Bt00"
        Me.Tool_Bt00.Size = New System.Drawing.Size(58, 32)
        Me.Tool_Bt00.Text = "基本条件"
        Me.Tool_Bt00.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt01
        '
        Me.Tool_Bt01.AutoSize = False
        Me.Tool_Bt01.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt01.Image = CType(resources.GetObject("Tool_Bt01.Image"), System.Drawing.Image)
        Me.Tool_Bt01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt01.Name = "Tool_Bt01"
        Me.Tool_Bt01.Size = New System.Drawing.Size(58, 32)
        Me.Tool_Bt01.Text = "杭寸法"
        Me.Tool_Bt01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt02
        '
        Me.Tool_Bt02.AutoSize = False
        Me.Tool_Bt02.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt02.Image = CType(resources.GetObject("Tool_Bt02.Image"), System.Drawing.Image)
        Me.Tool_Bt02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt02.Name = "Tool_Bt02"
        Me.Tool_Bt02.Size = New System.Drawing.Size(58, 32)
        Me.Tool_Bt02.Text = "上部工"
        Me.Tool_Bt02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt04
        '
        Me.Tool_Bt04.AutoSize = False
        Me.Tool_Bt04.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt04.Image = CType(resources.GetObject("Tool_Bt04.Image"), System.Drawing.Image)
        Me.Tool_Bt04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt04.Name = "Tool_Bt04"
        Me.Tool_Bt04.Size = New System.Drawing.Size(58, 32)
        Me.Tool_Bt04.Text = "土質条件"
        Me.Tool_Bt04.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt05
        '
        Me.Tool_Bt05.AutoSize = False
        Me.Tool_Bt05.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt05.Image = CType(resources.GetObject("Tool_Bt05.Image"), System.Drawing.Image)
        Me.Tool_Bt05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt05.Name = "Tool_Bt05"
        Me.Tool_Bt05.Size = New System.Drawing.Size(58, 32)
        Me.Tool_Bt05.Text = "他外力"
        Me.Tool_Bt05.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt07
        '
        Me.Tool_Bt07.AutoSize = False
        Me.Tool_Bt07.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt07.Image = CType(resources.GetObject("Tool_Bt07.Image"), System.Drawing.Image)
        Me.Tool_Bt07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt07.Name = "Tool_Bt07"
        Me.Tool_Bt07.Size = New System.Drawing.Size(58, 32)
        Me.Tool_Bt07.Text = "計算条件"
        Me.Tool_Bt07.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt08
        '
        Me.Tool_Bt08.AutoSize = False
        Me.Tool_Bt08.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt08.Image = CType(resources.GetObject("Tool_Bt08.Image"), System.Drawing.Image)
        Me.Tool_Bt08.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt08.Name = "Tool_Bt08"
        Me.Tool_Bt08.Size = New System.Drawing.Size(58, 32)
        Me.Tool_Bt08.Text = "限界状態"
        Me.Tool_Bt08.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt03
        '
        Me.Tool_Bt03.AutoSize = False
        Me.Tool_Bt03.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt03.Image = CType(resources.GetObject("Tool_Bt03.Image"), System.Drawing.Image)
        Me.Tool_Bt03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt03.Name = "Tool_Bt03"
        Me.Tool_Bt03.Size = New System.Drawing.Size(58, 32)
        Me.Tool_Bt03.Text = "補強･補修"
        Me.Tool_Bt03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tool_Bt06
        '
        Me.Tool_Bt06.AutoSize = False
        Me.Tool_Bt06.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt06.Image = CType(resources.GetObject("Tool_Bt06.Image"), System.Drawing.Image)
        Me.Tool_Bt06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt06.Name = "Tool_Bt06"
        Me.Tool_Bt06.Size = New System.Drawing.Size(58, 32)
        Me.Tool_Bt06.Text = "模式図"
        Me.Tool_Bt06.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 965)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1264, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Column2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Tab_C006
        '
        Me.Tab_C006.Controls.Add(Me.Tab_P600)
        Me.Tab_C006.ItemSize = New System.Drawing.Size(129, 20)
        Me.Tab_C006.Location = New System.Drawing.Point(328, 163)
        Me.Tab_C006.Name = "Tab_C006"
        Me.Tab_C006.SelectedIndex = 0
        Me.Tab_C006.Size = New System.Drawing.Size(781, 453)
        Me.Tab_C006.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C006.TabIndex = 8
        '
        'Tab_P600
        '
        Me.Tab_P600.Controls.Add(Me.Bt_Help0600)
        Me.Tab_P600.Controls.Add(Me.Btn_gm0610)
        Me.Tab_P600.Controls.Add(Me.Opt_gm0603)
        Me.Tab_P600.Controls.Add(Me.Opt_gm0602)
        Me.Tab_P600.Controls.Add(Me.GroupBox60)
        Me.Tab_P600.Controls.Add(Me.GroupBox59)
        Me.Tab_P600.Controls.Add(Me.Pic_gm0600)
        Me.Tab_P600.Controls.Add(Me.Sb_V_gm)
        Me.Tab_P600.Controls.Add(Me.Sb_H_gm)
        Me.Tab_P600.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P600.Name = "Tab_P600"
        Me.Tab_P600.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P600.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P600.TabIndex = 0
        Me.Tab_P600.Text = "検討模式図"
        Me.Tab_P600.UseVisualStyleBackColor = True
        '
        'Bt_Help0600
        '
        Me.Bt_Help0600.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0600.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0600.Name = "Bt_Help0600"
        Me.Bt_Help0600.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0600.TabIndex = 6
        Me.Bt_Help0600.Text = "ヘルプ"
        Me.Bt_Help0600.UseVisualStyleBackColor = True
        '
        'Btn_gm0610
        '
        Me.Btn_gm0610.Location = New System.Drawing.Point(599, 307)
        Me.Btn_gm0610.Name = "Btn_gm0610"
        Me.Btn_gm0610.Size = New System.Drawing.Size(77, 37)
        Me.Btn_gm0610.TabIndex = 4
        Me.Btn_gm0610.Text = "全　体"
        Me.Btn_gm0610.UseVisualStyleBackColor = True
        '
        'Opt_gm0603
        '
        Me.Opt_gm0603.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0603.AutoEllipsis = True
        Me.Opt_gm0603.Location = New System.Drawing.Point(599, 257)
        Me.Opt_gm0603.Name = "Opt_gm0603"
        Me.Opt_gm0603.Size = New System.Drawing.Size(77, 37)
        Me.Opt_gm0603.TabIndex = 3
        Me.Opt_gm0603.TabStop = True
        Me.Opt_gm0603.Text = "縮　小"
        Me.Opt_gm0603.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0603.UseVisualStyleBackColor = True
        '
        'Opt_gm0602
        '
        Me.Opt_gm0602.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0602.AutoEllipsis = True
        Me.Opt_gm0602.Location = New System.Drawing.Point(599, 206)
        Me.Opt_gm0602.Name = "Opt_gm0602"
        Me.Opt_gm0602.Size = New System.Drawing.Size(77, 37)
        Me.Opt_gm0602.TabIndex = 2
        Me.Opt_gm0602.TabStop = True
        Me.Opt_gm0602.Text = "拡　大"
        Me.Opt_gm0602.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0602.UseVisualStyleBackColor = True
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.Btn_gm0603)
        Me.GroupBox60.Controls.Add(Me.Btn_gm0602)
        Me.GroupBox60.Controls.Add(Me.Btn_gm0601)
        Me.GroupBox60.Controls.Add(Me.Btn_gm0600)
        Me.GroupBox60.Controls.Add(Me.Cmb_gm0600)
        Me.GroupBox60.Location = New System.Drawing.Point(521, 107)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(242, 75)
        Me.GroupBox60.TabIndex = 1
        Me.GroupBox60.TabStop = False
        '
        'Btn_gm0603
        '
        Me.Btn_gm0603.Location = New System.Drawing.Point(176, 41)
        Me.Btn_gm0603.Name = "Btn_gm0603"
        Me.Btn_gm0603.Size = New System.Drawing.Size(56, 20)
        Me.Btn_gm0603.TabIndex = 4
        Me.Btn_gm0603.Text = ">>"
        Me.Btn_gm0603.UseVisualStyleBackColor = True
        '
        'Btn_gm0602
        '
        Me.Btn_gm0602.Location = New System.Drawing.Point(121, 41)
        Me.Btn_gm0602.Name = "Btn_gm0602"
        Me.Btn_gm0602.Size = New System.Drawing.Size(56, 20)
        Me.Btn_gm0602.TabIndex = 3
        Me.Btn_gm0602.Text = ">"
        Me.Btn_gm0602.UseVisualStyleBackColor = True
        '
        'Btn_gm0601
        '
        Me.Btn_gm0601.Location = New System.Drawing.Point(66, 41)
        Me.Btn_gm0601.Name = "Btn_gm0601"
        Me.Btn_gm0601.Size = New System.Drawing.Size(56, 20)
        Me.Btn_gm0601.TabIndex = 2
        Me.Btn_gm0601.Text = "<"
        Me.Btn_gm0601.UseVisualStyleBackColor = True
        '
        'Btn_gm0600
        '
        Me.Btn_gm0600.Location = New System.Drawing.Point(11, 41)
        Me.Btn_gm0600.Name = "Btn_gm0600"
        Me.Btn_gm0600.Size = New System.Drawing.Size(56, 20)
        Me.Btn_gm0600.TabIndex = 1
        Me.Btn_gm0600.Text = "<<"
        Me.Btn_gm0600.UseVisualStyleBackColor = True
        '
        'Cmb_gm0600
        '
        Me.Cmb_gm0600.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0600.FormattingEnabled = True
        Me.Cmb_gm0600.Location = New System.Drawing.Point(9, 17)
        Me.Cmb_gm0600.Name = "Cmb_gm0600"
        Me.Cmb_gm0600.Size = New System.Drawing.Size(224, 20)
        Me.Cmb_gm0600.TabIndex = 0
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.Opt_gm0601)
        Me.GroupBox59.Controls.Add(Me.Opt_gm0600)
        Me.GroupBox59.Location = New System.Drawing.Point(521, 35)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(242, 60)
        Me.GroupBox59.TabIndex = 0
        Me.GroupBox59.TabStop = False
        '
        'Opt_gm0601
        '
        Me.Opt_gm0601.AutoSize = True
        Me.Opt_gm0601.Location = New System.Drawing.Point(15, 35)
        Me.Opt_gm0601.Name = "Opt_gm0601"
        Me.Opt_gm0601.Size = New System.Drawing.Size(95, 16)
        Me.Opt_gm0601.TabIndex = 1
        Me.Opt_gm0601.TabStop = True
        Me.Opt_gm0601.Text = "法線平行方向"
        Me.Opt_gm0601.UseVisualStyleBackColor = True
        '
        'Opt_gm0600
        '
        Me.Opt_gm0600.AutoSize = True
        Me.Opt_gm0600.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0600.Name = "Opt_gm0600"
        Me.Opt_gm0600.Size = New System.Drawing.Size(95, 16)
        Me.Opt_gm0600.TabIndex = 0
        Me.Opt_gm0600.TabStop = True
        Me.Opt_gm0600.Text = "法線直角方向"
        Me.Opt_gm0600.UseVisualStyleBackColor = True
        '
        'Pic_gm0600
        '
        Me.Pic_gm0600.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0600.Location = New System.Drawing.Point(25, 20)
        Me.Pic_gm0600.Name = "Pic_gm0600"
        Me.Pic_gm0600.Size = New System.Drawing.Size(473, 385)
        Me.Pic_gm0600.TabIndex = 13
        Me.Pic_gm0600.TabStop = False
        '
        'Sb_V_gm
        '
        Me.Sb_V_gm.Location = New System.Drawing.Point(25, 4)
        Me.Sb_V_gm.Minimum = -100
        Me.Sb_V_gm.Name = "Sb_V_gm"
        Me.Sb_V_gm.Size = New System.Drawing.Size(473, 417)
        Me.Sb_V_gm.TabIndex = 0
        '
        'Sb_H_gm
        '
        Me.Sb_H_gm.Location = New System.Drawing.Point(9, 19)
        Me.Sb_H_gm.Minimum = -100
        Me.Sb_H_gm.Name = "Sb_H_gm"
        Me.Sb_H_gm.Size = New System.Drawing.Size(505, 386)
        Me.Sb_H_gm.TabIndex = 1
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.Controls.Add(Me.Tab_P001)
        Me.Tab_C000.Controls.Add(Me.Tab_P002)
        Me.Tab_C000.Controls.Add(Me.Tab_P004)
        Me.Tab_C000.Controls.Add(Me.Tab_P003)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(129, 20)
        Me.Tab_C000.Location = New System.Drawing.Point(9, 403)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(781, 453)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 9
        '
        'Tab_P000
        '
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0012)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0023)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0005)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0004)
        Me.Tab_P000.Controls.Add(Me.GroupBox89)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0001)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0002)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0000)
        Me.Tab_P000.Controls.Add(Me.Bt_Help0000)
        Me.Tab_P000.Controls.Add(Me.Pic_gm0001)
        Me.Tab_P000.Controls.Add(Me.Pic_gm0000)
        Me.Tab_P000.Controls.Add(Me.Pic_gm0002)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P000.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P000.TabIndex = 0
        Me.Tab_P000.Text = "条件その１"
        Me.Tab_P000.UseVisualStyleBackColor = True
        '
        'Gpb_gm0012
        '
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0017)
        Me.Gpb_gm0012.Controls.Add(Me.Label142)
        Me.Gpb_gm0012.Location = New System.Drawing.Point(209, 140)
        Me.Gpb_gm0012.Name = "Gpb_gm0012"
        Me.Gpb_gm0012.Size = New System.Drawing.Size(176, 37)
        Me.Gpb_gm0012.TabIndex = 4
        Me.Gpb_gm0012.TabStop = False
        Me.Gpb_gm0012.Text = "設計水位"
        '
        'Txt_gm0017
        '
        Me.Txt_gm0017.Location = New System.Drawing.Point(63, 12)
        Me.Txt_gm0017.Name = "Txt_gm0017"
        Me.Txt_gm0017.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0017.TabIndex = 0
        Me.Txt_gm0017.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(137, 18)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(22, 12)
        Me.Label142.TabIndex = 15
        Me.Label142.Text = "(m)"
        '
        'Gpb_gm0023
        '
        Me.Gpb_gm0023.Controls.Add(Me.Opt_gm0009)
        Me.Gpb_gm0023.Controls.Add(Me.Opt_gm0008)
        Me.Gpb_gm0023.Controls.Add(Me.Opt_gm0010)
        Me.Gpb_gm0023.Location = New System.Drawing.Point(210, 60)
        Me.Gpb_gm0023.Name = "Gpb_gm0023"
        Me.Gpb_gm0023.Size = New System.Drawing.Size(175, 76)
        Me.Gpb_gm0023.TabIndex = 2
        Me.Gpb_gm0023.TabStop = False
        Me.Gpb_gm0023.Text = "設計法"
        '
        'Opt_gm0009
        '
        Me.Opt_gm0009.AutoSize = True
        Me.Opt_gm0009.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0009.Name = "Opt_gm0009"
        Me.Opt_gm0009.Size = New System.Drawing.Size(103, 16)
        Me.Opt_gm0009.TabIndex = 1
        Me.Opt_gm0009.TabStop = True
        Me.Opt_gm0009.Text = "港湾基準（H11）"
        Me.Opt_gm0009.UseVisualStyleBackColor = True
        '
        'Opt_gm0008
        '
        Me.Opt_gm0008.AutoSize = True
        Me.Opt_gm0008.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0008.Name = "Opt_gm0008"
        Me.Opt_gm0008.Size = New System.Drawing.Size(95, 16)
        Me.Opt_gm0008.TabIndex = 0
        Me.Opt_gm0008.TabStop = True
        Me.Opt_gm0008.Text = "許容応力度法"
        Me.Opt_gm0008.UseVisualStyleBackColor = True
        '
        'Opt_gm0010
        '
        Me.Opt_gm0010.AutoSize = True
        Me.Opt_gm0010.Location = New System.Drawing.Point(15, 53)
        Me.Opt_gm0010.Name = "Opt_gm0010"
        Me.Opt_gm0010.Size = New System.Drawing.Size(103, 16)
        Me.Opt_gm0010.TabIndex = 2
        Me.Opt_gm0010.TabStop = True
        Me.Opt_gm0010.Text = "港湾基準（H19）"
        Me.Opt_gm0010.UseVisualStyleBackColor = True
        '
        'Gpb_gm0005
        '
        Me.Gpb_gm0005.Controls.Add(Me.Label13)
        Me.Gpb_gm0005.Controls.Add(Me.Label14)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0009)
        Me.Gpb_gm0005.Controls.Add(Me.Label15)
        Me.Gpb_gm0005.Controls.Add(Me.Label16)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0008)
        Me.Gpb_gm0005.Controls.Add(Me.Label17)
        Me.Gpb_gm0005.Controls.Add(Me.Label18)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0007)
        Me.Gpb_gm0005.Controls.Add(Me.Label19)
        Me.Gpb_gm0005.Controls.Add(Me.Label20)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0006)
        Me.Gpb_gm0005.Location = New System.Drawing.Point(20, 313)
        Me.Gpb_gm0005.Name = "Gpb_gm0005"
        Me.Gpb_gm0005.Size = New System.Drawing.Size(364, 98)
        Me.Gpb_gm0005.TabIndex = 6
        Me.Gpb_gm0005.TabStop = False
        Me.Gpb_gm0005.Text = "地表面の設定"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(321, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 12)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "(m)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(13, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 12)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "法勾配終点位置"
        '
        'Txt_gm0009
        '
        Me.Txt_gm0009.Location = New System.Drawing.Point(251, 73)
        Me.Txt_gm0009.Name = "Txt_gm0009"
        Me.Txt_gm0009.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0009.TabIndex = 3
        Me.Txt_gm0009.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(321, 60)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 12)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "(m)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 12)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "法勾配開始位置"
        '
        'Txt_gm0008
        '
        Me.Txt_gm0008.Location = New System.Drawing.Point(251, 53)
        Me.Txt_gm0008.Name = "Txt_gm0008"
        Me.Txt_gm0008.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0008.TabIndex = 2
        Me.Txt_gm0008.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(321, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 12)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "(m)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(13, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 12)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "設計水深　背面"
        '
        'Txt_gm0007
        '
        Me.Txt_gm0007.Location = New System.Drawing.Point(251, 33)
        Me.Txt_gm0007.Name = "Txt_gm0007"
        Me.Txt_gm0007.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0007.TabIndex = 1
        Me.Txt_gm0007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(321, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 12)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "(m)"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(13, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 12)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "設計水深　前面"
        '
        'Txt_gm0006
        '
        Me.Txt_gm0006.Location = New System.Drawing.Point(251, 13)
        Me.Txt_gm0006.Name = "Txt_gm0006"
        Me.Txt_gm0006.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0006.TabIndex = 0
        Me.Txt_gm0006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0004
        '
        Me.Gpb_gm0004.Controls.Add(Me.Label10)
        Me.Gpb_gm0004.Controls.Add(Me.Label11)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0005)
        Me.Gpb_gm0004.Controls.Add(Me.Label7)
        Me.Gpb_gm0004.Controls.Add(Me.Label8)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0004)
        Me.Gpb_gm0004.Controls.Add(Me.Label5)
        Me.Gpb_gm0004.Controls.Add(Me.Label6)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0003)
        Me.Gpb_gm0004.Controls.Add(Me.Label3)
        Me.Gpb_gm0004.Controls.Add(Me.Label4)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0002)
        Me.Gpb_gm0004.Controls.Add(Me.Label2)
        Me.Gpb_gm0004.Controls.Add(Me.Label1)
        Me.Gpb_gm0004.Controls.Add(Me.Txt_gm0001)
        Me.Gpb_gm0004.Location = New System.Drawing.Point(20, 184)
        Me.Gpb_gm0004.Name = "Gpb_gm0004"
        Me.Gpb_gm0004.Size = New System.Drawing.Size(364, 122)
        Me.Gpb_gm0004.TabIndex = 5
        Me.Gpb_gm0004.TabStop = False
        Me.Gpb_gm0004.Text = "上部工形状"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(322, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 12)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "(m)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 99)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "渡版幅"
        '
        'Txt_gm0005
        '
        Me.Txt_gm0005.Location = New System.Drawing.Point(251, 95)
        Me.Txt_gm0005.Name = "Txt_gm0005"
        Me.Txt_gm0005.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0005.TabIndex = 4
        Me.Txt_gm0005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(322, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 12)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "(m)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "上部工下端高"
        '
        'Txt_gm0004
        '
        Me.Txt_gm0004.Location = New System.Drawing.Point(251, 75)
        Me.Txt_gm0004.Name = "Txt_gm0004"
        Me.Txt_gm0004.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0004.TabIndex = 3
        Me.Txt_gm0004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(322, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "(m)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "上部工天端高"
        '
        'Txt_gm0003
        '
        Me.Txt_gm0003.Location = New System.Drawing.Point(251, 55)
        Me.Txt_gm0003.Name = "Txt_gm0003"
        Me.Txt_gm0003.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0003.TabIndex = 2
        Me.Txt_gm0003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(322, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "(m)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "幅"
        '
        'Txt_gm0002
        '
        Me.Txt_gm0002.Location = New System.Drawing.Point(251, 35)
        Me.Txt_gm0002.Name = "Txt_gm0002"
        Me.Txt_gm0002.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0002.TabIndex = 1
        Me.Txt_gm0002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(322, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "(m)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "延長"
        '
        'Txt_gm0001
        '
        Me.Txt_gm0001.Location = New System.Drawing.Point(251, 15)
        Me.Txt_gm0001.Name = "Txt_gm0001"
        Me.Txt_gm0001.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0001.TabIndex = 0
        Me.Txt_gm0001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox89
        '
        Me.GroupBox89.Controls.Add(Me.CheckBox21)
        Me.GroupBox89.Controls.Add(Me.CheckBox8)
        Me.GroupBox89.Controls.Add(Me.GroupBox91)
        Me.GroupBox89.Controls.Add(Me.GroupBox90)
        Me.GroupBox89.Location = New System.Drawing.Point(756, 317)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Size = New System.Drawing.Size(137, 163)
        Me.GroupBox89.TabIndex = 32
        Me.GroupBox89.TabStop = False
        Me.GroupBox89.Text = "桟橋の計算"
        Me.GroupBox89.Visible = False
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(14, 90)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(116, 16)
        Me.CheckBox21.TabIndex = 33
        Me.CheckBox21.Text = "耐用期間での照査"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(14, 18)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(92, 16)
        Me.CheckBox8.TabIndex = 7
        Me.CheckBox8.Text = "現況での照査"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox91
        '
        Me.GroupBox91.Controls.Add(Me.CheckBox19)
        Me.GroupBox91.Controls.Add(Me.CheckBox20)
        Me.GroupBox91.Location = New System.Drawing.Point(8, 102)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Size = New System.Drawing.Size(122, 48)
        Me.GroupBox91.TabIndex = 34
        Me.GroupBox91.TabStop = False
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(7, 29)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox19.TabIndex = 9
        Me.CheckBox19.Text = "補強後"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(7, 12)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox20.TabIndex = 8
        Me.CheckBox20.Text = "補強前"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'GroupBox90
        '
        Me.GroupBox90.Controls.Add(Me.CheckBox18)
        Me.GroupBox90.Controls.Add(Me.CheckBox9)
        Me.GroupBox90.Location = New System.Drawing.Point(8, 29)
        Me.GroupBox90.Name = "GroupBox90"
        Me.GroupBox90.Size = New System.Drawing.Size(122, 48)
        Me.GroupBox90.TabIndex = 32
        Me.GroupBox90.TabStop = False
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(7, 29)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox18.TabIndex = 9
        Me.CheckBox18.Text = "補強後"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(7, 12)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox9.TabIndex = 8
        Me.CheckBox9.Text = "補強前"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Gpb_gm0001
        '
        Me.Gpb_gm0001.Controls.Add(Me.Opt_gm0001)
        Me.Gpb_gm0001.Controls.Add(Me.Opt_gm0000)
        Me.Gpb_gm0001.Location = New System.Drawing.Point(20, 60)
        Me.Gpb_gm0001.Name = "Gpb_gm0001"
        Me.Gpb_gm0001.Size = New System.Drawing.Size(175, 55)
        Me.Gpb_gm0001.TabIndex = 1
        Me.Gpb_gm0001.TabStop = False
        Me.Gpb_gm0001.Text = "桟橋種類"
        '
        'Opt_gm0001
        '
        Me.Opt_gm0001.AutoSize = True
        Me.Opt_gm0001.Location = New System.Drawing.Point(15, 33)
        Me.Opt_gm0001.Name = "Opt_gm0001"
        Me.Opt_gm0001.Size = New System.Drawing.Size(62, 16)
        Me.Opt_gm0001.TabIndex = 1
        Me.Opt_gm0001.TabStop = True
        Me.Opt_gm0001.Text = "PC桟橋"
        Me.Opt_gm0001.UseVisualStyleBackColor = True
        '
        'Opt_gm0000
        '
        Me.Opt_gm0000.AutoSize = True
        Me.Opt_gm0000.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0000.Name = "Opt_gm0000"
        Me.Opt_gm0000.Size = New System.Drawing.Size(63, 16)
        Me.Opt_gm0000.TabIndex = 0
        Me.Opt_gm0000.TabStop = True
        Me.Opt_gm0000.Text = "RC桟橋"
        Me.Opt_gm0000.UseVisualStyleBackColor = True
        '
        'Gpb_gm0002
        '
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0003)
        Me.Gpb_gm0002.Controls.Add(Me.Opt_gm0002)
        Me.Gpb_gm0002.Location = New System.Drawing.Point(20, 123)
        Me.Gpb_gm0002.Name = "Gpb_gm0002"
        Me.Gpb_gm0002.Size = New System.Drawing.Size(175, 55)
        Me.Gpb_gm0002.TabIndex = 3
        Me.Gpb_gm0002.TabStop = False
        Me.Gpb_gm0002.Text = "受梁の設置方向"
        '
        'Opt_gm0003
        '
        Me.Opt_gm0003.AutoSize = True
        Me.Opt_gm0003.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0003.Name = "Opt_gm0003"
        Me.Opt_gm0003.Size = New System.Drawing.Size(95, 16)
        Me.Opt_gm0003.TabIndex = 1
        Me.Opt_gm0003.TabStop = True
        Me.Opt_gm0003.Text = "法線平行方向"
        Me.Opt_gm0003.UseVisualStyleBackColor = True
        '
        'Opt_gm0002
        '
        Me.Opt_gm0002.AutoSize = True
        Me.Opt_gm0002.Location = New System.Drawing.Point(15, 16)
        Me.Opt_gm0002.Name = "Opt_gm0002"
        Me.Opt_gm0002.Size = New System.Drawing.Size(95, 16)
        Me.Opt_gm0002.TabIndex = 0
        Me.Opt_gm0002.TabStop = True
        Me.Opt_gm0002.Text = "法線直角方向"
        Me.Opt_gm0002.UseVisualStyleBackColor = True
        '
        'Gpb_gm0000
        '
        Me.Gpb_gm0000.Controls.Add(Me.Txt_gm0000)
        Me.Gpb_gm0000.Location = New System.Drawing.Point(20, 17)
        Me.Gpb_gm0000.Name = "Gpb_gm0000"
        Me.Gpb_gm0000.Size = New System.Drawing.Size(364, 40)
        Me.Gpb_gm0000.TabIndex = 0
        Me.Gpb_gm0000.TabStop = False
        Me.Gpb_gm0000.Text = "業務名称　（半角６０文字まで）"
        '
        'Txt_gm0000
        '
        Me.Txt_gm0000.Location = New System.Drawing.Point(10, 16)
        Me.Txt_gm0000.Name = "Txt_gm0000"
        Me.Txt_gm0000.Size = New System.Drawing.Size(343, 19)
        Me.Txt_gm0000.TabIndex = 0
        '
        'Bt_Help0000
        '
        Me.Bt_Help0000.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0000.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0000.Name = "Bt_Help0000"
        Me.Bt_Help0000.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0000.TabIndex = 20
        Me.Bt_Help0000.Text = "ヘルプ"
        Me.Bt_Help0000.UseVisualStyleBackColor = True
        '
        'Pic_gm0001
        '
        Me.Pic_gm0001.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0001.Image = CType(resources.GetObject("Pic_gm0001.Image"), System.Drawing.Image)
        Me.Pic_gm0001.Location = New System.Drawing.Point(390, 23)
        Me.Pic_gm0001.Name = "Pic_gm0001"
        Me.Pic_gm0001.Size = New System.Drawing.Size(360, 387)
        Me.Pic_gm0001.TabIndex = 28
        Me.Pic_gm0001.TabStop = False
        '
        'Pic_gm0000
        '
        Me.Pic_gm0000.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0000.Image = CType(resources.GetObject("Pic_gm0000.Image"), System.Drawing.Image)
        Me.Pic_gm0000.Location = New System.Drawing.Point(390, 23)
        Me.Pic_gm0000.Name = "Pic_gm0000"
        Me.Pic_gm0000.Size = New System.Drawing.Size(360, 387)
        Me.Pic_gm0000.TabIndex = 26
        Me.Pic_gm0000.TabStop = False
        '
        'Pic_gm0002
        '
        Me.Pic_gm0002.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0002.Image = CType(resources.GetObject("Pic_gm0002.Image"), System.Drawing.Image)
        Me.Pic_gm0002.Location = New System.Drawing.Point(390, 23)
        Me.Pic_gm0002.Name = "Pic_gm0002"
        Me.Pic_gm0002.Size = New System.Drawing.Size(360, 387)
        Me.Pic_gm0002.TabIndex = 27
        Me.Pic_gm0002.TabStop = False
        '
        'Tab_P001
        '
        Me.Tab_P001.Controls.Add(Me.Bt_Help0001)
        Me.Tab_P001.Controls.Add(Me.Pic_gm0010)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0006)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0007)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P001.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "条件その２"
        Me.Tab_P001.UseVisualStyleBackColor = True
        '
        'Bt_Help0001
        '
        Me.Bt_Help0001.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0001.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0001.Name = "Bt_Help0001"
        Me.Bt_Help0001.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0001.TabIndex = 2
        Me.Bt_Help0001.Text = "ヘルプ"
        Me.Bt_Help0001.UseVisualStyleBackColor = True
        '
        'Pic_gm0010
        '
        Me.Pic_gm0010.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0010.Location = New System.Drawing.Point(390, 23)
        Me.Pic_gm0010.Name = "Pic_gm0010"
        Me.Pic_gm0010.Size = New System.Drawing.Size(360, 387)
        Me.Pic_gm0010.TabIndex = 21
        Me.Pic_gm0010.TabStop = False
        '
        'Gpb_gm0006
        '
        Me.Gpb_gm0006.Controls.Add(Me.GridofPile1)
        Me.Gpb_gm0006.Controls.Add(Me.GridofPile0)
        Me.Gpb_gm0006.Controls.Add(Me.Label22)
        Me.Gpb_gm0006.Controls.Add(Me.Label21)
        Me.Gpb_gm0006.Controls.Add(Me.Txt_gm0011)
        Me.Gpb_gm0006.Controls.Add(Me.Txt_gm0010)
        Me.Gpb_gm0006.Controls.Add(Me.Label24)
        Me.Gpb_gm0006.Controls.Add(Me.Label23)
        Me.Gpb_gm0006.Location = New System.Drawing.Point(20, 23)
        Me.Gpb_gm0006.Name = "Gpb_gm0006"
        Me.Gpb_gm0006.Size = New System.Drawing.Size(337, 259)
        Me.Gpb_gm0006.TabIndex = 0
        Me.Gpb_gm0006.TabStop = False
        Me.Gpb_gm0006.Text = "杭配置位置"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(43, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 12)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "法線直角方向の杭の列数（本）"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(43, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 12)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "法線平行方向の杭の列数（本）"
        '
        'Txt_gm0011
        '
        Me.Txt_gm0011.Location = New System.Drawing.Point(222, 45)
        Me.Txt_gm0011.Name = "Txt_gm0011"
        Me.Txt_gm0011.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0011.TabIndex = 1
        Me.Txt_gm0011.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0010
        '
        Me.Txt_gm0010.Location = New System.Drawing.Point(222, 24)
        Me.Txt_gm0010.Name = "Txt_gm0010"
        Me.Txt_gm0010.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0010.TabIndex = 0
        Me.Txt_gm0010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(170, 89)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 12)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "法線直角方向"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(11, 89)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(77, 12)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "法線平行方向"
        '
        'Gpb_gm0007
        '
        Me.Gpb_gm0007.Controls.Add(Me.Chk_gm0083)
        Me.Gpb_gm0007.Controls.Add(Me.Chk_gm0082)
        Me.Gpb_gm0007.Controls.Add(Me.Chk_gm0081)
        Me.Gpb_gm0007.Controls.Add(Me.Chk_gm0080)
        Me.Gpb_gm0007.Controls.Add(Me.Cmb_gm0011)
        Me.Gpb_gm0007.Controls.Add(Me.Cmb_gm0013)
        Me.Gpb_gm0007.Controls.Add(Me.Cmb_gm0012)
        Me.Gpb_gm0007.Controls.Add(Me.Cmb_gm0010)
        Me.Gpb_gm0007.Location = New System.Drawing.Point(20, 285)
        Me.Gpb_gm0007.Name = "Gpb_gm0007"
        Me.Gpb_gm0007.Size = New System.Drawing.Size(337, 125)
        Me.Gpb_gm0007.TabIndex = 1
        Me.Gpb_gm0007.TabStop = False
        Me.Gpb_gm0007.Text = "計算検討箇所"
        '
        'Chk_gm0083
        '
        Me.Chk_gm0083.AutoSize = True
        Me.Chk_gm0083.Location = New System.Drawing.Point(10, 93)
        Me.Chk_gm0083.Name = "Chk_gm0083"
        Me.Chk_gm0083.Size = New System.Drawing.Size(104, 16)
        Me.Chk_gm0083.TabIndex = 6
        Me.Chk_gm0083.Text = "法線直角方向２"
        Me.Chk_gm0083.UseVisualStyleBackColor = True
        '
        'Chk_gm0082
        '
        Me.Chk_gm0082.AutoSize = True
        Me.Chk_gm0082.Location = New System.Drawing.Point(10, 69)
        Me.Chk_gm0082.Name = "Chk_gm0082"
        Me.Chk_gm0082.Size = New System.Drawing.Size(104, 16)
        Me.Chk_gm0082.TabIndex = 4
        Me.Chk_gm0082.Text = "法線直角方向１"
        Me.Chk_gm0082.UseVisualStyleBackColor = True
        '
        'Chk_gm0081
        '
        Me.Chk_gm0081.AutoSize = True
        Me.Chk_gm0081.Location = New System.Drawing.Point(10, 47)
        Me.Chk_gm0081.Name = "Chk_gm0081"
        Me.Chk_gm0081.Size = New System.Drawing.Size(104, 16)
        Me.Chk_gm0081.TabIndex = 2
        Me.Chk_gm0081.Text = "法線平行方向２"
        Me.Chk_gm0081.UseVisualStyleBackColor = True
        '
        'Chk_gm0080
        '
        Me.Chk_gm0080.AutoSize = True
        Me.Chk_gm0080.Location = New System.Drawing.Point(10, 24)
        Me.Chk_gm0080.Name = "Chk_gm0080"
        Me.Chk_gm0080.Size = New System.Drawing.Size(104, 16)
        Me.Chk_gm0080.TabIndex = 0
        Me.Chk_gm0080.Text = "法線平行方向１"
        Me.Chk_gm0080.UseVisualStyleBackColor = True
        '
        'Cmb_gm0011
        '
        Me.Cmb_gm0011.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0011.FormattingEnabled = True
        Me.Cmb_gm0011.Location = New System.Drawing.Point(116, 45)
        Me.Cmb_gm0011.Name = "Cmb_gm0011"
        Me.Cmb_gm0011.Size = New System.Drawing.Size(210, 20)
        Me.Cmb_gm0011.TabIndex = 3
        '
        'Cmb_gm0013
        '
        Me.Cmb_gm0013.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0013.FormattingEnabled = True
        Me.Cmb_gm0013.Location = New System.Drawing.Point(116, 91)
        Me.Cmb_gm0013.Name = "Cmb_gm0013"
        Me.Cmb_gm0013.Size = New System.Drawing.Size(210, 20)
        Me.Cmb_gm0013.TabIndex = 7
        '
        'Cmb_gm0012
        '
        Me.Cmb_gm0012.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0012.FormattingEnabled = True
        Me.Cmb_gm0012.Location = New System.Drawing.Point(116, 68)
        Me.Cmb_gm0012.Name = "Cmb_gm0012"
        Me.Cmb_gm0012.Size = New System.Drawing.Size(210, 20)
        Me.Cmb_gm0012.TabIndex = 5
        '
        'Cmb_gm0010
        '
        Me.Cmb_gm0010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0010.FormattingEnabled = True
        Me.Cmb_gm0010.Location = New System.Drawing.Point(116, 22)
        Me.Cmb_gm0010.Name = "Cmb_gm0010"
        Me.Cmb_gm0010.Size = New System.Drawing.Size(210, 20)
        Me.Cmb_gm0010.TabIndex = 1
        '
        'Tab_P002
        '
        Me.Tab_P002.Controls.Add(Me.Bt_Help0002)
        Me.Tab_P002.Controls.Add(Me.Pic_gm0011)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0010)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0008)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0013)
        Me.Tab_P002.Controls.Add(Me.Gpb_gm0011)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P002.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "条件その３"
        Me.Tab_P002.UseVisualStyleBackColor = True
        '
        'Bt_Help0002
        '
        Me.Bt_Help0002.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0002.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0002.Name = "Bt_Help0002"
        Me.Bt_Help0002.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0002.TabIndex = 5
        Me.Bt_Help0002.Text = "ヘルプ"
        Me.Bt_Help0002.UseVisualStyleBackColor = True
        '
        'Pic_gm0011
        '
        Me.Pic_gm0011.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0011.Location = New System.Drawing.Point(390, 23)
        Me.Pic_gm0011.Name = "Pic_gm0011"
        Me.Pic_gm0011.Size = New System.Drawing.Size(360, 387)
        Me.Pic_gm0011.TabIndex = 28
        Me.Pic_gm0011.TabStop = False
        '
        'Gpb_gm0010
        '
        Me.Gpb_gm0010.Controls.Add(Me.Label30)
        Me.Gpb_gm0010.Controls.Add(Me.Label29)
        Me.Gpb_gm0010.Controls.Add(Me.Label115)
        Me.Gpb_gm0010.Controls.Add(Me.Label116)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0016)
        Me.Gpb_gm0010.Controls.Add(Me.Label109)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0015)
        Me.Gpb_gm0010.Controls.Add(Me.Label106)

    End Sub

End Class
