Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Gpb_gm0705.TabIndex = 2
        Me.Gpb_gm0705.TabStop = False
        Me.Gpb_gm0705.Text = "傾斜角の補正の考慮"
        '
        'Opt_gm0710
        '
        Me.Opt_gm0710.AutoSize = True
        Me.Opt_gm0710.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0710.Name = "Opt_gm0710"
        Me.Opt_gm0710.Size = New System.Drawing.Size(66, 16)
        Me.Opt_gm0710.TabIndex = 1
        Me.Opt_gm0710.TabStop = True
        Me.Opt_gm0710.Text = "考慮する"
        Me.Opt_gm0710.UseVisualStyleBackColor = True
        '
        'Opt_gm0709
        '
        Me.Opt_gm0709.AutoSize = True
        Me.Opt_gm0709.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0709.Name = "Opt_gm0709"
        Me.Opt_gm0709.Size = New System.Drawing.Size(76, 16)
        Me.Opt_gm0709.TabIndex = 0
        Me.Opt_gm0709.TabStop = True
        Me.Opt_gm0709.Text = "考慮しない"
        Me.Opt_gm0709.UseVisualStyleBackColor = True
        '
        'Opt_gm0708
        '
        Me.Opt_gm0708.AutoSize = True
        Me.Opt_gm0708.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0708.Name = "Opt_gm0708"
        Me.Opt_gm0708.Size = New System.Drawing.Size(66, 16)
        Me.Opt_gm0708.TabIndex = 1
        Me.Opt_gm0708.TabStop = True
        Me.Opt_gm0708.Text = "設定する"
        Me.Opt_gm0708.UseVisualStyleBackColor = True
        '
        'Opt_gm0707
        '
        Me.Opt_gm0707.AutoSize = True
        Me.Opt_gm0707.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0707.Name = "Opt_gm0707"
        Me.Opt_gm0707.Size = New System.Drawing.Size(76, 16)
        Me.Opt_gm0707.TabIndex = 0
        Me.Opt_gm0707.TabStop = True
        Me.Opt_gm0707.Text = "設定しない"
        Me.Opt_gm0707.UseVisualStyleBackColor = True
        '
        'Gpb_gm0702
        '
        Me.Gpb_gm0702.Controls.Add(Me.Opt_gm0704)
        Me.Gpb_gm0702.Controls.Add(Me.Opt_gm0703)
        Me.Gpb_gm0702.Location = New System.Drawing.Point(244, 92)
        Me.Gpb_gm0702.Name = "Gpb_gm0702"
        Me.Gpb_gm0702.Size = New System.Drawing.Size(114, 56)
        Me.Gpb_gm0702.TabIndex = 4
        Me.Gpb_gm0702.TabStop = False
        Me.Gpb_gm0702.Text = "杭鋼材の断面諸元"
        '
        'Opt_gm0704
        '
        Me.Opt_gm0704.AutoSize = True
        Me.Opt_gm0704.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0704.Name = "Opt_gm0704"
        Me.Opt_gm0704.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0704.TabIndex = 1
        Me.Opt_gm0704.TabStop = True
        Me.Opt_gm0704.Text = "腐食後"
        Me.Opt_gm0704.UseVisualStyleBackColor = True
        '
        'Opt_gm0703
        '
        Me.Opt_gm0703.AutoSize = True
        Me.Opt_gm0703.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0703.Name = "Opt_gm0703"
        Me.Opt_gm0703.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0703.TabIndex = 0
        Me.Opt_gm0703.TabStop = True
        Me.Opt_gm0703.Text = "腐食前"
        Me.Opt_gm0703.UseVisualStyleBackColor = True
        '
        'Gpb_gm0701
        '
        Me.Gpb_gm0701.Controls.Add(Me.Opt_gm0702)
        Me.Gpb_gm0701.Controls.Add(Me.Opt_gm0701)
        Me.Gpb_gm0701.Controls.Add(Me.Opt_gm0700)
        Me.Gpb_gm0701.Location = New System.Drawing.Point(8, 14)
        Me.Gpb_gm0701.Name = "Gpb_gm0701"
        Me.Gpb_gm0701.Size = New System.Drawing.Size(114, 74)
        Me.Gpb_gm0701.TabIndex = 0
        Me.Gpb_gm0701.TabStop = False
        Me.Gpb_gm0701.Text = "杭先端支持条件"
        '
        'Opt_gm0702
        '
        Me.Opt_gm0702.AutoSize = True
        Me.Opt_gm0702.Location = New System.Drawing.Point(15, 51)
        Me.Opt_gm0702.Name = "Opt_gm0702"
        Me.Opt_gm0702.Size = New System.Drawing.Size(84, 16)
        Me.Opt_gm0702.TabIndex = 2
        Me.Opt_gm0702.TabStop = True
        Me.Opt_gm0702.Text = "水平ローラー"
        Me.Opt_gm0702.UseVisualStyleBackColor = True
        '
        'Opt_gm0701
        '
        Me.Opt_gm0701.AutoSize = True
        Me.Opt_gm0701.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0701.Name = "Opt_gm0701"
        Me.Opt_gm0701.Size = New System.Drawing.Size(41, 16)
        Me.Opt_gm0701.TabIndex = 1
        Me.Opt_gm0701.TabStop = True
        Me.Opt_gm0701.Text = "ピン"
        Me.Opt_gm0701.UseVisualStyleBackColor = True
        '
        'Opt_gm0700
        '
        Me.Opt_gm0700.AutoSize = True
        Me.Opt_gm0700.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0700.Name = "Opt_gm0700"
        Me.Opt_gm0700.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm0700.TabIndex = 0
        Me.Opt_gm0700.TabStop = True
        Me.Opt_gm0700.Text = "固定"
        Me.Opt_gm0700.UseVisualStyleBackColor = True
        '
        'Gpb_gm0703
        '
        Me.Gpb_gm0703.Controls.Add(Me.Opt_gm0706)
        Me.Gpb_gm0703.Controls.Add(Me.Opt_gm0705)
        Me.Gpb_gm0703.Location = New System.Drawing.Point(244, 15)
        Me.Gpb_gm0703.Name = "Gpb_gm0703"
        Me.Gpb_gm0703.Size = New System.Drawing.Size(114, 56)
        Me.Gpb_gm0703.TabIndex = 2
        Me.Gpb_gm0703.TabStop = False
        Me.Gpb_gm0703.Text = "杭自重の考慮"
        '
        'Opt_gm0706
        '
        Me.Opt_gm0706.AutoSize = True
        Me.Opt_gm0706.Location = New System.Drawing.Point(15, 33)
        Me.Opt_gm0706.Name = "Opt_gm0706"
        Me.Opt_gm0706.Size = New System.Drawing.Size(66, 16)
        Me.Opt_gm0706.TabIndex = 1
        Me.Opt_gm0706.TabStop = True
        Me.Opt_gm0706.Text = "考慮する"
        Me.Opt_gm0706.UseVisualStyleBackColor = True
        '
        'Opt_gm0705
        '
        Me.Opt_gm0705.AutoSize = True
        Me.Opt_gm0705.Location = New System.Drawing.Point(15, 14)
        Me.Opt_gm0705.Name = "Opt_gm0705"
        Me.Opt_gm0705.Size = New System.Drawing.Size(76, 16)
        Me.Opt_gm0705.TabIndex = 0
        Me.Opt_gm0705.TabStop = True
        Me.Opt_gm0705.Text = "考慮しない"
        Me.Opt_gm0705.UseVisualStyleBackColor = True
        '
        'Tab_P701
        '
        Me.Tab_P701.Controls.Add(Me.GroupBox24)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0710)
        Me.Tab_P701.Controls.Add(Me.Bt_Help0701)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0301)
        Me.Tab_P701.Controls.Add(Me.Panel22)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0715)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0712)
        Me.Tab_P701.Controls.Add(Me.Gpb_gm0300)
        Me.Tab_P701.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P701.Name = "Tab_P701"
        Me.Tab_P701.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P701.TabIndex = 1
        Me.Tab_P701.Text = "支持力"
        Me.Tab_P701.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Opt_gm0744)
        Me.GroupBox24.Controls.Add(Me.Opt_gm0743)
        Me.GroupBox24.Location = New System.Drawing.Point(27, 120)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(132, 58)
        Me.GroupBox24.TabIndex = 2
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "照査に用いる杭軸力"
        '
        'Opt_gm0744
        '
        Me.Opt_gm0744.AutoSize = True
        Me.Opt_gm0744.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0744.Name = "Opt_gm0744"
        Me.Opt_gm0744.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0744.TabIndex = 1
        Me.Opt_gm0744.TabStop = True
        Me.Opt_gm0744.Text = "杭先端"
        Me.Opt_gm0744.UseVisualStyleBackColor = True
        '
        'Opt_gm0743
        '
        Me.Opt_gm0743.AutoSize = True
        Me.Opt_gm0743.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0743.Name = "Opt_gm0743"
        Me.Opt_gm0743.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0743.TabIndex = 0
        Me.Opt_gm0743.TabStop = True
        Me.Opt_gm0743.Text = "杭頭部"
        Me.Opt_gm0743.UseVisualStyleBackColor = True
        '
        'Gpb_gm0710
        '
        Me.Gpb_gm0710.Controls.Add(Me.Opt_gm0730)
        Me.Gpb_gm0710.Controls.Add(Me.Opt_gm0729)
        Me.Gpb_gm0710.Location = New System.Drawing.Point(204, 120)
        Me.Gpb_gm0710.Name = "Gpb_gm0710"
        Me.Gpb_gm0710.Size = New System.Drawing.Size(124, 58)
        Me.Gpb_gm0710.TabIndex = 3
        Me.Gpb_gm0710.TabStop = False
        Me.Gpb_gm0710.Text = "負の周面摩擦の検討"
        '
        'Opt_gm0730
        '
        Me.Opt_gm0730.AutoSize = True
        Me.Opt_gm0730.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0730.Name = "Opt_gm0730"
        Me.Opt_gm0730.Size = New System.Drawing.Size(52, 16)
        Me.Opt_gm0730.TabIndex = 1
        Me.Opt_gm0730.TabStop = True
        Me.Opt_gm0730.Text = "しない"
        Me.Opt_gm0730.UseVisualStyleBackColor = True
        '
        'Opt_gm0729
        '
        Me.Opt_gm0729.AutoSize = True
        Me.Opt_gm0729.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0729.Name = "Opt_gm0729"
        Me.Opt_gm0729.Size = New System.Drawing.Size(42, 16)
        Me.Opt_gm0729.TabIndex = 0
        Me.Opt_gm0729.TabStop = True
        Me.Opt_gm0729.Text = "する"
        Me.Opt_gm0729.UseVisualStyleBackColor = True
        '
        'Bt_Help0701
        '
        Me.Bt_Help0701.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0701.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0701.Name = "Bt_Help0701"
        Me.Bt_Help0701.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0701.TabIndex = 21
        Me.Bt_Help0701.Text = "ヘルプ"
        Me.Bt_Help0701.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Chk_gm0720)
        Me.Panel22.Controls.Add(Me.Pnl_gm0710)
        Me.Panel22.Controls.Add(Me.GridofKuiSeko)
        Me.Panel22.Location = New System.Drawing.Point(25, 267)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(725, 146)
        Me.Panel22.TabIndex = 6
        '
        'Chk_gm0720
        '
        Me.Chk_gm0720.Location = New System.Drawing.Point(2, 10)
        Me.Chk_gm0720.Name = "Chk_gm0720"
        Me.Chk_gm0720.Size = New System.Drawing.Size(142, 16)
        Me.Chk_gm0720.TabIndex = 0
        Me.Chk_gm0720.Text = "法線平行方向毎に設定"
        Me.Chk_gm0720.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0720.UseVisualStyleBackColor = True
        '
        'Pnl_gm0710
        '
        Me.Pnl_gm0710.Controls.Add(Me.Cmb_gm0700)
        Me.Pnl_gm0710.Controls.Add(Me.Btn_gm0701)
        Me.Pnl_gm0710.Controls.Add(Me.Btn_gm0704)
        Me.Pnl_gm0710.Controls.Add(Me.Btn_gm0702)
        Me.Pnl_gm0710.Controls.Add(Me.Btn_gm0700)
        Me.Pnl_gm0710.Controls.Add(Me.Btn_gm0703)
        Me.Pnl_gm0710.Location = New System.Drawing.Point(147, 3)
        Me.Pnl_gm0710.Name = "Pnl_gm0710"
        Me.Pnl_gm0710.Size = New System.Drawing.Size(516, 23)
        Me.Pnl_gm0710.TabIndex = 1
        '
        'Cmb_gm0700
        '
        Me.Cmb_gm0700.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0700.FormattingEnabled = True
        Me.Cmb_gm0700.Location = New System.Drawing.Point(2, 2)
        Me.Cmb_gm0700.Name = "Cmb_gm0700"
        Me.Cmb_gm0700.Size = New System.Drawing.Size(193, 20)
        Me.Cmb_gm0700.TabIndex = 0
        '
        'Btn_gm0701
        '
        Me.Btn_gm0701.Location = New System.Drawing.Point(229, 2)
        Me.Btn_gm0701.Name = "Btn_gm0701"
        Me.Btn_gm0701.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0701.TabIndex = 2
        Me.Btn_gm0701.Text = "<"
        Me.Btn_gm0701.UseVisualStyleBackColor = True
        '
        'Btn_gm0704
        '
        Me.Btn_gm0704.Location = New System.Drawing.Point(331, 2)
        Me.Btn_gm0704.Name = "Btn_gm0704"
        Me.Btn_gm0704.Size = New System.Drawing.Size(167, 20)
        Me.Btn_gm0704.TabIndex = 5
        Me.Btn_gm0704.Text = "法線平行方向一括コピー"
        Me.Btn_gm0704.UseVisualStyleBackColor = True
        '
        'Btn_gm0702
        '
        Me.Btn_gm0702.Location = New System.Drawing.Point(263, 2)
        Me.Btn_gm0702.Name = "Btn_gm0702"
        Me.Btn_gm0702.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0702.TabIndex = 3
        Me.Btn_gm0702.Text = ">"
        Me.Btn_gm0702.UseVisualStyleBackColor = True
        '
        'Btn_gm0700
        '
        Me.Btn_gm0700.Location = New System.Drawing.Point(195, 2)
        Me.Btn_gm0700.Name = "Btn_gm0700"
        Me.Btn_gm0700.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0700.TabIndex = 1
        Me.Btn_gm0700.Text = "<<"
        Me.Btn_gm0700.UseVisualStyleBackColor = True
        '
        'Btn_gm0703
        '
        Me.Btn_gm0703.Location = New System.Drawing.Point(297, 2)
        Me.Btn_gm0703.Name = "Btn_gm0703"
        Me.Btn_gm0703.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0703.TabIndex = 4
        Me.Btn_gm0703.Text = ">>"
        Me.Btn_gm0703.UseVisualStyleBackColor = True
        '
        'Gpb_gm0715
        '
        Me.Gpb_gm0715.Controls.Add(Me.Opt_gm0728)
        Me.Gpb_gm0715.Controls.Add(Me.Opt_gm0727)
        Me.Gpb_gm0715.Location = New System.Drawing.Point(357, 207)
        Me.Gpb_gm0715.Name = "Gpb_gm0715"
        Me.Gpb_gm0715.Size = New System.Drawing.Size(172, 58)
        Me.Gpb_gm0715.TabIndex = 5
        Me.Gpb_gm0715.TabStop = False
        Me.Gpb_gm0715.Text = "打込鋼管－杭先端N値の設定"
        '
        'Opt_gm0728
        '
        Me.Opt_gm0728.AutoSize = True
        Me.Opt_gm0728.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0728.Name = "Opt_gm0728"
        Me.Opt_gm0728.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0728.TabIndex = 1
        Me.Opt_gm0728.TabStop = True
        Me.Opt_gm0728.Text = "自動計算"
        Me.Opt_gm0728.UseVisualStyleBackColor = True
        '
        'Opt_gm0727
        '
        Me.Opt_gm0727.AutoSize = True
        Me.Opt_gm0727.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0727.Name = "Opt_gm0727"
        Me.Opt_gm0727.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0727.TabIndex = 0
        Me.Opt_gm0727.TabStop = True
        Me.Opt_gm0727.Text = "入力値"
        Me.Opt_gm0727.UseVisualStyleBackColor = True
        '
        'Gpb_gm0712
        '
        Me.Gpb_gm0712.Controls.Add(Me.Gpb_gm0714)
        Me.Gpb_gm0712.Controls.Add(Me.Gpb_gm0713)
        Me.Gpb_gm0712.Location = New System.Drawing.Point(27, 186)
        Me.Gpb_gm0712.Name = "Gpb_gm0712"
        Me.Gpb_gm0712.Size = New System.Drawing.Size(301, 80)
        Me.Gpb_gm0712.TabIndex = 4
        Me.Gpb_gm0712.TabStop = False
        Me.Gpb_gm0712.Text = "支持力計算で使用する杭重量"
        '
        'Gpb_gm0714
        '
        Me.Gpb_gm0714.Controls.Add(Me.Opt_gm0726)
        Me.Gpb_gm0714.Controls.Add(Me.Opt_gm0725)
        Me.Gpb_gm0714.Location = New System.Drawing.Point(158, 17)
        Me.Gpb_gm0714.Name = "Gpb_gm0714"
        Me.Gpb_gm0714.Size = New System.Drawing.Size(132, 58)
        Me.Gpb_gm0714.TabIndex = 6
        Me.Gpb_gm0714.TabStop = False
        Me.Gpb_gm0714.Text = "引抜き杭"
        '
        'Opt_gm0726
        '
        Me.Opt_gm0726.AutoSize = True
        Me.Opt_gm0726.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0726.Name = "Opt_gm0726"
        Me.Opt_gm0726.Size = New System.Drawing.Size(92, 16)
        Me.Opt_gm0726.TabIndex = 1
        Me.Opt_gm0726.TabStop = True
        Me.Opt_gm0726.Text = "腐食後を使用"
        Me.Opt_gm0726.UseVisualStyleBackColor = True
        '
        'Opt_gm0725
        '
        Me.Opt_gm0725.AutoSize = True
        Me.Opt_gm0725.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0725.Name = "Opt_gm0725"
        Me.Opt_gm0725.Size = New System.Drawing.Size(92, 16)
        Me.Opt_gm0725.TabIndex = 0
        Me.Opt_gm0725.TabStop = True
        Me.Opt_gm0725.Text = "腐食前を使用"
        Me.Opt_gm0725.UseVisualStyleBackColor = True
        '
        'Gpb_gm0713
        '
        Me.Gpb_gm0713.Controls.Add(Me.Opt_gm0724)
        Me.Gpb_gm0713.Controls.Add(Me.Opt_gm0723)
        Me.Gpb_gm0713.Location = New System.Drawing.Point(9, 17)
        Me.Gpb_gm0713.Name = "Gpb_gm0713"
        Me.Gpb_gm0713.Size = New System.Drawing.Size(132, 58)
        Me.Gpb_gm0713.TabIndex = 5
        Me.Gpb_gm0713.TabStop = False
        Me.Gpb_gm0713.Text = "押込み杭"
        '
        'Opt_gm0724
        '
        Me.Opt_gm0724.AutoSize = True
        Me.Opt_gm0724.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0724.Name = "Opt_gm0724"
        Me.Opt_gm0724.Size = New System.Drawing.Size(92, 16)
        Me.Opt_gm0724.TabIndex = 1
        Me.Opt_gm0724.TabStop = True
        Me.Opt_gm0724.Text = "腐食後を使用"
        Me.Opt_gm0724.UseVisualStyleBackColor = True
        '
        'Opt_gm0723
        '
        Me.Opt_gm0723.AutoSize = True
        Me.Opt_gm0723.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0723.Name = "Opt_gm0723"
        Me.Opt_gm0723.Size = New System.Drawing.Size(92, 16)
        Me.Opt_gm0723.TabIndex = 0
        Me.Opt_gm0723.TabStop = True
        Me.Opt_gm0723.Text = "腐食前を使用"
        Me.Opt_gm0723.UseVisualStyleBackColor = True
        '
        'Tab_P702
        '
        Me.Tab_P702.Controls.Add(Me.Bt_Help0702)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0725)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0724)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0720)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0717)
        Me.Tab_P702.Controls.Add(Me.Panel28)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0716)
        Me.Tab_P702.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P702.Name = "Tab_P702"
        Me.Tab_P702.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P702.TabIndex = 2
        Me.Tab_P702.Text = "杭頭部"
        Me.Tab_P702.UseVisualStyleBackColor = True
        '
        'Bt_Help0702
        '
        Me.Bt_Help0702.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0702.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0702.Name = "Bt_Help0702"
        Me.Bt_Help0702.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0702.TabIndex = 20
        Me.Bt_Help0702.Text = "ヘルプ"
        Me.Bt_Help0702.UseVisualStyleBackColor = True
        '
        'Gpb_gm0725
        '
        Me.Gpb_gm0725.Controls.Add(Me.Pnl_gm0705)
        Me.Gpb_gm0725.Controls.Add(Me.Opt_gm0746)
        Me.Gpb_gm0725.Controls.Add(Me.Opt_gm0747)
        Me.Gpb_gm0725.Location = New System.Drawing.Point(557, 75)
        Me.Gpb_gm0725.Name = "Gpb_gm0725"
        Me.Gpb_gm0725.Size = New System.Drawing.Size(197, 55)
        Me.Gpb_gm0725.TabIndex = 21
        Me.Gpb_gm0725.TabStop = False
        Me.Gpb_gm0725.Text = "付着強度－材料係数の設定"
        '
        'Pnl_gm0705
        '
        Me.Pnl_gm0705.Controls.Add(Me.Label243)
        Me.Pnl_gm0705.Controls.Add(Me.Txt_gm0712)
        Me.Pnl_gm0705.Location = New System.Drawing.Point(105, 13)
        Me.Pnl_gm0705.Name = "Pnl_gm0705"
        Me.Pnl_gm0705.Size = New System.Drawing.Size(88, 40)
        Me.Pnl_gm0705.TabIndex = 36
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(2, 3)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(53, 12)
        Me.Label243.TabIndex = 34
        Me.Label243.Text = "材料係数"
        '
        'Txt_gm0712
        '
        Me.Txt_gm0712.Location = New System.Drawing.Point(9, 18)
        Me.Txt_gm0712.Name = "Txt_gm0712"
        Me.Txt_gm0712.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0712.TabIndex = 6
        Me.Txt_gm0712.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Opt_gm0746
        '
        Me.Opt_gm0746.AutoSize = True
        Me.Opt_gm0746.Location = New System.Drawing.Point(10, 16)
        Me.Opt_gm0746.Name = "Opt_gm0746"
        Me.Opt_gm0746.Size = New System.Drawing.Size(54, 16)
        Me.Opt_gm0746.TabIndex = 0
        Me.Opt_gm0746.TabStop = True
        Me.Opt_gm0746.Text = "用いる"
        Me.Opt_gm0746.UseVisualStyleBackColor = True
        '
        'Opt_gm0747
        '
        Me.Opt_gm0747.AutoSize = True
        Me.Opt_gm0747.Location = New System.Drawing.Point(10, 34)
        Me.Opt_gm0747.Name = "Opt_gm0747"
        Me.Opt_gm0747.Size = New System.Drawing.Size(65, 16)
        Me.Opt_gm0747.TabIndex = 1
        Me.Opt_gm0747.TabStop = True
        Me.Opt_gm0747.Text = "用いない"
        Me.Opt_gm0747.UseVisualStyleBackColor = True
        '
        'Gpb_gm0724
        '
        Me.Gpb_gm0724.Controls.Add(Me.Pnl_gm0703)
        Me.Gpb_gm0724.Controls.Add(Me.Opt_gm0739)
        Me.Gpb_gm0724.Controls.Add(Me.Opt_gm0740)
        Me.Gpb_gm0724.Location = New System.Drawing.Point(557, 16)
        Me.Gpb_gm0724.Name = "Gpb_gm0724"
        Me.Gpb_gm0724.Size = New System.Drawing.Size(197, 55)
        Me.Gpb_gm0724.TabIndex = 3
        Me.Gpb_gm0724.TabStop = False
        Me.Gpb_gm0724.Text = "コンクリート支圧強度の設定"
        '
        'Pnl_gm0703
        '
        Me.Pnl_gm0703.Controls.Add(Me.Label204)
        Me.Pnl_gm0703.Controls.Add(Me.Label203)
        Me.Pnl_gm0703.Controls.Add(Me.Txt_gm0711)
        Me.Pnl_gm0703.Location = New System.Drawing.Point(105, 13)
        Me.Pnl_gm0703.Name = "Pnl_gm0703"
        Me.Pnl_gm0703.Size = New System.Drawing.Size(88, 40)
        Me.Pnl_gm0703.TabIndex = 36
        '
        'Label204
        '
        Me.Label204.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label204.Location = New System.Drawing.Point(73, -1)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(6, 8)
        Me.Label204.TabIndex = 35
        Me.Label204.Text = "2"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(2, 3)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(85, 12)
        Me.Label203.TabIndex = 34
        Me.Label203.Text = "上限値(N/mm )"
        '
        'Txt_gm0711
        '
        Me.Txt_gm0711.Location = New System.Drawing.Point(9, 18)
        Me.Txt_gm0711.Name = "Txt_gm0711"
        Me.Txt_gm0711.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0711.TabIndex = 6
        Me.Txt_gm0711.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Opt_gm0739
        '
        Me.Opt_gm0739.AutoSize = True
        Me.Opt_gm0739.Location = New System.Drawing.Point(10, 16)
        Me.Opt_gm0739.Name = "Opt_gm0739"
        Me.Opt_gm0739.Size = New System.Drawing.Size(97, 16)
        Me.Opt_gm0739.TabIndex = 0
        Me.Opt_gm0739.TabStop = True
        Me.Opt_gm0739.Text = "鉄筋コンクリート"
        Me.Opt_gm0739.UseVisualStyleBackColor = True
        '
        'Opt_gm0740
        '
        Me.Opt_gm0740.AutoSize = True
        Me.Opt_gm0740.Location = New System.Drawing.Point(10, 34)
        Me.Opt_gm0740.Name = "Opt_gm0740"
        Me.Opt_gm0740.Size = New System.Drawing.Size(97, 16)
        Me.Opt_gm0740.TabIndex = 1
        Me.Opt_gm0740.TabStop = True
        Me.Opt_gm0740.Text = "無筋コンクリート"
        Me.Opt_gm0740.UseVisualStyleBackColor = True
        '
        'Gpb_gm0720
        '
        Me.Gpb_gm0720.Controls.Add(Me.Opt_gm0733)
        Me.Gpb_gm0720.Controls.Add(Me.Opt_gm0734)
        Me.Gpb_gm0720.Location = New System.Drawing.Point(391, 75)
        Me.Gpb_gm0720.Name = "Gpb_gm0720"
        Me.Gpb_gm0720.Size = New System.Drawing.Size(160, 55)
        Me.Gpb_gm0720.TabIndex = 2
        Me.Gpb_gm0720.TabStop = False
        Me.Gpb_gm0720.Text = "照査に用いる埋め込み長"
        '
        'Opt_gm0733
        '
        Me.Opt_gm0733.AutoSize = True
        Me.Opt_gm0733.Location = New System.Drawing.Point(10, 16)
        Me.Opt_gm0733.Name = "Opt_gm0733"
        Me.Opt_gm0733.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0733.TabIndex = 0
        Me.Opt_gm0733.TabStop = True
        Me.Opt_gm0733.Text = "実寸長"
        Me.Opt_gm0733.UseVisualStyleBackColor = True
        '
        'Opt_gm0734
        '
        Me.Opt_gm0734.AutoSize = True
        Me.Opt_gm0734.Location = New System.Drawing.Point(10, 34)
        Me.Opt_gm0734.Name = "Opt_gm0734"
        Me.Opt_gm0734.Size = New System.Drawing.Size(91, 16)
        Me.Opt_gm0734.TabIndex = 1
        Me.Opt_gm0734.TabStop = True
        Me.Opt_gm0734.Text = "鉛直方向長さ"
        Me.Opt_gm0734.UseVisualStyleBackColor = True
        '
        'Gpb_gm0717
        '
        Me.Gpb_gm0717.Controls.Add(Me.Opt_gm0721)
        Me.Gpb_gm0717.Controls.Add(Me.Opt_gm0722)
        Me.Gpb_gm0717.Location = New System.Drawing.Point(391, 16)
        Me.Gpb_gm0717.Name = "Gpb_gm0717"
        Me.Gpb_gm0717.Size = New System.Drawing.Size(160, 55)
        Me.Gpb_gm0717.TabIndex = 1
        Me.Gpb_gm0717.TabStop = False
        Me.Gpb_gm0717.Text = "杭頭部水平カット"
        '
        'Opt_gm0721
        '
        Me.Opt_gm0721.AutoSize = True
        Me.Opt_gm0721.Location = New System.Drawing.Point(10, 16)
        Me.Opt_gm0721.Name = "Opt_gm0721"
        Me.Opt_gm0721.Size = New System.Drawing.Size(76, 16)
        Me.Opt_gm0721.TabIndex = 0
        Me.Opt_gm0721.TabStop = True
        Me.Opt_gm0721.Text = "カットしない"
        Me.Opt_gm0721.UseVisualStyleBackColor = True
        '
        'Opt_gm0722
        '
        Me.Opt_gm0722.AutoSize = True
        Me.Opt_gm0722.Location = New System.Drawing.Point(10, 34)
        Me.Opt_gm0722.Name = "Opt_gm0722"
        Me.Opt_gm0722.Size = New System.Drawing.Size(66, 16)
        Me.Opt_gm0722.TabIndex = 1
        Me.Opt_gm0722.TabStop = True
        Me.Opt_gm0722.Text = "カットする"
        Me.Opt_gm0722.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Pnl_gm0711)
        Me.Panel28.Controls.Add(Me.Chk_gm0721)
        Me.Panel28.Controls.Add(Me.Label179)
        Me.Panel28.Controls.Add(Me.GridofKuiTob)
        Me.Panel28.Location = New System.Drawing.Point(14, 131)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(740, 280)
        Me.Panel28.TabIndex = 4
        '
        'Pnl_gm0711
        '
        Me.Pnl_gm0711.Controls.Add(Me.Cmb_gm0701)
        Me.Pnl_gm0711.Controls.Add(Me.Btn_gm0712)
        Me.Pnl_gm0711.Controls.Add(Me.Btn_gm0714)
        Me.Pnl_gm0711.Controls.Add(Me.Btn_gm0710)
        Me.Pnl_gm0711.Controls.Add(Me.Btn_gm0711)
        Me.Pnl_gm0711.Controls.Add(Me.Btn_gm0713)
        Me.Pnl_gm0711.Location = New System.Drawing.Point(147, 3)
        Me.Pnl_gm0711.Name = "Pnl_gm0711"
        Me.Pnl_gm0711.Size = New System.Drawing.Size(518, 22)
        Me.Pnl_gm0711.TabIndex = 1
        '
        'Cmb_gm0701
        '
        Me.Cmb_gm0701.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0701.FormattingEnabled = True
        Me.Cmb_gm0701.Location = New System.Drawing.Point(2, 2)
        Me.Cmb_gm0701.Name = "Cmb_gm0701"
        Me.Cmb_gm0701.Size = New System.Drawing.Size(193, 20)
        Me.Cmb_gm0701.TabIndex = 0
        '
        'Btn_gm0712
        '
        Me.Btn_gm0712.Location = New System.Drawing.Point(263, 2)
        Me.Btn_gm0712.Name = "Btn_gm0712"
        Me.Btn_gm0712.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0712.TabIndex = 3
        Me.Btn_gm0712.Text = ">"
        Me.Btn_gm0712.UseVisualStyleBackColor = True
        '
        'Btn_gm0714
        '
        Me.Btn_gm0714.Location = New System.Drawing.Point(331, 2)
        Me.Btn_gm0714.Name = "Btn_gm0714"
        Me.Btn_gm0714.Size = New System.Drawing.Size(167, 20)
        Me.Btn_gm0714.TabIndex = 5
        Me.Btn_gm0714.Text = "法線平行方向一括コピー"
        Me.Btn_gm0714.UseVisualStyleBackColor = True
        '
        'Btn_gm0710
        '
        Me.Btn_gm0710.Location = New System.Drawing.Point(195, 2)
        Me.Btn_gm0710.Name = "Btn_gm0710"
        Me.Btn_gm0710.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0710.TabIndex = 1
        Me.Btn_gm0710.Text = "<<"
        Me.Btn_gm0710.UseVisualStyleBackColor = True
        '
        'Btn_gm0711
        '
        Me.Btn_gm0711.Location = New System.Drawing.Point(229, 2)
        Me.Btn_gm0711.Name = "Btn_gm0711"
        Me.Btn_gm0711.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0711.TabIndex = 2
        Me.Btn_gm0711.Text = "<"
        Me.Btn_gm0711.UseVisualStyleBackColor = True
        '
        'Btn_gm0713
        '
        Me.Btn_gm0713.Location = New System.Drawing.Point(297, 2)
        Me.Btn_gm0713.Name = "Btn_gm0713"
        Me.Btn_gm0713.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0713.TabIndex = 4
        Me.Btn_gm0713.Text = ">>"
        Me.Btn_gm0713.UseVisualStyleBackColor = True
        '
        'Chk_gm0721
        '
        Me.Chk_gm0721.Location = New System.Drawing.Point(2, 10)
        Me.Chk_gm0721.Name = "Chk_gm0721"
        Me.Chk_gm0721.Size = New System.Drawing.Size(142, 16)
        Me.Chk_gm0721.TabIndex = 0
        Me.Chk_gm0721.Text = "法線平行方向毎に設定"
        Me.Chk_gm0721.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0721.UseVisualStyleBackColor = True
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.ForeColor = System.Drawing.Color.Blue
        Me.Label179.Location = New System.Drawing.Point(0, 251)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(263, 12)
        Me.Label179.TabIndex = 145
        Me.Label179.Text = "※杭頭部諸元をダブルクリックする事で編集が可能です"
        '
        'Gpb_gm0716
        '
        Me.Gpb_gm0716.Controls.Add(Me.Pnl_gm0704)
        Me.Gpb_gm0716.Controls.Add(Me.Pnl_gm0700)
        Me.Gpb_gm0716.Controls.Add(Me.Chk_gm0704)
        Me.Gpb_gm0716.Controls.Add(Me.Chk_gm0703)
        Me.Gpb_gm0716.Controls.Add(Me.Chk_gm0702)
        Me.Gpb_gm0716.Controls.Add(Me.Chk_gm0701)
        Me.Gpb_gm0716.Location = New System.Drawing.Point(14, 14)
        Me.Gpb_gm0716.Name = "Gpb_gm0716"
        Me.Gpb_gm0716.Size = New System.Drawing.Size(372, 116)
        Me.Gpb_gm0716.TabIndex = 0
        Me.Gpb_gm0716.TabStop = False
        '
        'Pnl_gm0704
        '
        Me.Pnl_gm0704.Controls.Add(Me.Chk_gm0708)
        Me.Pnl_gm0704.Controls.Add(Me.Chk_gm0707)
        Me.Pnl_gm0704.Controls.Add(Me.Chk_gm0706)
        Me.Pnl_gm0704.Controls.Add(Me.Chk_gm0705)
        Me.Pnl_gm0704.Controls.Add(Me.Label241)
        Me.Pnl_gm0704.Location = New System.Drawing.Point(189, 11)
        Me.Pnl_gm0704.Name = "Pnl_gm0704"
        Me.Pnl_gm0704.Size = New System.Drawing.Size(88, 102)
        Me.Pnl_gm0704.TabIndex = 36
        '
        'Chk_gm0708
        '
        Me.Chk_gm0708.AutoSize = True
        Me.Chk_gm0708.Location = New System.Drawing.Point(3, 83)
        Me.Chk_gm0708.Name = "Chk_gm0708"
        Me.Chk_gm0708.Size = New System.Drawing.Size(43, 16)
        Me.Chk_gm0708.TabIndex = 38
        Me.Chk_gm0708.Text = "する"
        Me.Chk_gm0708.UseVisualStyleBackColor = True
        '
        'Chk_gm0707
        '
        Me.Chk_gm0707.AutoSize = True
        Me.Chk_gm0707.Location = New System.Drawing.Point(3, 64)
        Me.Chk_gm0707.Name = "Chk_gm0707"
        Me.Chk_gm0707.Size = New System.Drawing.Size(43, 16)
        Me.Chk_gm0707.TabIndex = 37
        Me.Chk_gm0707.Text = "する"
        Me.Chk_gm0707.UseVisualStyleBackColor = True
        '
        'Chk_gm0706
        '
        Me.Chk_gm0706.AutoSize = True
        Me.Chk_gm0706.Location = New System.Drawing.Point(3, 44)
        Me.Chk_gm0706.Name = "Chk_gm0706"
        Me.Chk_gm0706.Size = New System.Drawing.Size(43, 16)
        Me.Chk_gm0706.TabIndex = 36
        Me.Chk_gm0706.Text = "する"
        Me.Chk_gm0706.UseVisualStyleBackColor = True
        '
        'Chk_gm0705
        '
        Me.Chk_gm0705.AutoSize = True
        Me.Chk_gm0705.Location = New System.Drawing.Point(3, 24)
        Me.Chk_gm0705.Name = "Chk_gm0705"
        Me.Chk_gm0705.Size = New System.Drawing.Size(43, 16)
        Me.Chk_gm0705.TabIndex = 35
        Me.Chk_gm0705.Text = "する"
        Me.Chk_gm0705.UseVisualStyleBackColor = True
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(4, 7)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(46, 12)
        Me.Label241.TabIndex = 34
        Me.Label241.Text = "割り増し"
        '
        'Pnl_gm0700
        '
        Me.Pnl_gm0700.Controls.Add(Me.Label35)
        Me.Pnl_gm0700.Controls.Add(Me.Txt_gm0703)
        Me.Pnl_gm0700.Controls.Add(Me.Txt_gm0706)
        Me.Pnl_gm0700.Controls.Add(Me.Txt_gm0704)
        Me.Pnl_gm0700.Controls.Add(Me.Txt_gm0705)
        Me.Pnl_gm0700.Location = New System.Drawing.Point(281, 11)
        Me.Pnl_gm0700.Name = "Pnl_gm0700"
        Me.Pnl_gm0700.Size = New System.Drawing.Size(88, 102)
        Me.Pnl_gm0700.TabIndex = 35
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(4, 7)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(75, 12)
        Me.Label35.TabIndex = 34
        Me.Label35.Text = "部材係数 γb"
        '
        'Txt_gm0703
        '
        Me.Txt_gm0703.Location = New System.Drawing.Point(2, 22)
        Me.Txt_gm0703.Name = "Txt_gm0703"
        Me.Txt_gm0703.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0703.TabIndex = 6
        Me.Txt_gm0703.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0706
        '
        Me.Txt_gm0706.Location = New System.Drawing.Point(2, 82)
        Me.Txt_gm0706.Name = "Txt_gm0706"
        Me.Txt_gm0706.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0706.TabIndex = 9
        Me.Txt_gm0706.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0704
        '
        Me.Txt_gm0704.Location = New System.Drawing.Point(2, 42)
        Me.Txt_gm0704.Name = "Txt_gm0704"
        Me.Txt_gm0704.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0704.TabIndex = 7
        Me.Txt_gm0704.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0705
        '
        Me.Txt_gm0705.Location = New System.Drawing.Point(2, 62)
        Me.Txt_gm0705.Name = "Txt_gm0705"
        Me.Txt_gm0705.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0705.TabIndex = 8
        Me.Txt_gm0705.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Chk_gm0704
        '
        Me.Chk_gm0704.AutoSize = True
        Me.Chk_gm0704.Location = New System.Drawing.Point(25, 94)
        Me.Chk_gm0704.Name = "Chk_gm0704"
        Me.Chk_gm0704.Size = New System.Drawing.Size(190, 16)
        Me.Chk_gm0704.TabIndex = 5
        Me.Chk_gm0704.Text = "水平方向の押し抜きせん断の検討"
        Me.Chk_gm0704.UseVisualStyleBackColor = True
        '
        'Chk_gm0703
        '
        Me.Chk_gm0703.AutoSize = True
        Me.Chk_gm0703.Location = New System.Drawing.Point(25, 74)
        Me.Chk_gm0703.Name = "Chk_gm0703"
        Me.Chk_gm0703.Size = New System.Drawing.Size(156, 16)
        Me.Chk_gm0703.TabIndex = 4
        Me.Chk_gm0703.Text = "杭頭モーメントに対する検討"
        Me.Chk_gm0703.UseVisualStyleBackColor = True
        '
        'Chk_gm0702
        '
        Me.Chk_gm0702.AutoSize = True
        Me.Chk_gm0702.Location = New System.Drawing.Point(25, 54)
        Me.Chk_gm0702.Name = "Chk_gm0702"
        Me.Chk_gm0702.Size = New System.Drawing.Size(136, 16)
        Me.Chk_gm0702.TabIndex = 3
        Me.Chk_gm0702.Text = "軸方向力に対する検討"
        Me.Chk_gm0702.UseVisualStyleBackColor = True
        '
        'Chk_gm0701
        '
        Me.Chk_gm0701.AutoSize = True
        Me.Chk_gm0701.Location = New System.Drawing.Point(25, 34)
        Me.Chk_gm0701.Name = "Chk_gm0701"
        Me.Chk_gm0701.Size = New System.Drawing.Size(179, 16)
        Me.Chk_gm0701.TabIndex = 2
        Me.Chk_gm0701.Text = "押込み／引き抜きせん断の検討"
        Me.Chk_gm0701.UseVisualStyleBackColor = True
        '
        'Tab_P703
        '
        Me.Tab_P703.Controls.Add(Me.Bt_Help0703)
        Me.Tab_P703.Controls.Add(Me.Gpb_gm0727)
        Me.Tab_P703.Controls.Add(Me.GroupBox29)
        Me.Tab_P703.Controls.Add(Me.Gpb_gm0719)
        Me.Tab_P703.Controls.Add(Me.Gpb_gm0718)
        Me.Tab_P703.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P703.Name = "Tab_P703"
        Me.Tab_P703.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P703.TabIndex = 4
        Me.Tab_P703.Text = "その他"
        Me.Tab_P703.UseVisualStyleBackColor = True
        '
        'Bt_Help0703
        '
        Me.Bt_Help0703.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0703.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0703.Name = "Bt_Help0703"
        Me.Bt_Help0703.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0703.TabIndex = 21
        Me.Bt_Help0703.Text = "ヘルプ"
        Me.Bt_Help0703.UseVisualStyleBackColor = True
        '
        'Gpb_gm0727
        '
        Me.Gpb_gm0727.Controls.Add(Me.Opt_gm0753)
        Me.Gpb_gm0727.Controls.Add(Me.Opt_gm0752)
        Me.Gpb_gm0727.Location = New System.Drawing.Point(232, 19)
        Me.Gpb_gm0727.Name = "Gpb_gm0727"
        Me.Gpb_gm0727.Size = New System.Drawing.Size(161, 56)
        Me.Gpb_gm0727.TabIndex = 1
        Me.Gpb_gm0727.TabStop = False
        Me.Gpb_gm0727.Text = "設計震度－桁表記"
        '
        'Opt_gm0753
        '
        Me.Opt_gm0753.AutoSize = True
        Me.Opt_gm0753.Location = New System.Drawing.Point(15, 33)
        Me.Opt_gm0753.Name = "Opt_gm0753"
        Me.Opt_gm0753.Size = New System.Drawing.Size(43, 16)
        Me.Opt_gm0753.TabIndex = 1
        Me.Opt_gm0753.TabStop = True
        Me.Opt_gm0753.Text = "２桁"
        Me.Opt_gm0753.UseVisualStyleBackColor = True
        '
        'Opt_gm0752
        '
        Me.Opt_gm0752.AutoSize = True
        Me.Opt_gm0752.Location = New System.Drawing.Point(15, 14)
        Me.Opt_gm0752.Name = "Opt_gm0752"
        Me.Opt_gm0752.Size = New System.Drawing.Size(43, 16)
        Me.Opt_gm0752.TabIndex = 0
        Me.Opt_gm0752.TabStop = True
        Me.Opt_gm0752.Text = "３桁"
        Me.Opt_gm0752.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.GroupBox30)
        Me.GroupBox29.Controls.Add(Me.GroupBox27)
        Me.GroupBox29.Location = New System.Drawing.Point(403, 14)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(328, 78)
        Me.GroupBox29.TabIndex = 2
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "鉄板被覆－応力照査"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Opt_gm0757)
        Me.GroupBox30.Controls.Add(Me.Opt_gm0756)
        Me.GroupBox30.Location = New System.Drawing.Point(169, 14)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(150, 58)
        Me.GroupBox30.TabIndex = 2
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "断面係数"
        '
        'Opt_gm0757
        '
        Me.Opt_gm0757.AutoSize = True
        Me.Opt_gm0757.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0757.Name = "Opt_gm0757"
        Me.Opt_gm0757.Size = New System.Drawing.Size(107, 16)
        Me.Opt_gm0757.TabIndex = 1
        Me.Opt_gm0757.TabStop = True
        Me.Opt_gm0757.Text = "補強材＋鋼管杭"
        Me.Opt_gm0757.UseVisualStyleBackColor = True
        '
        'Opt_gm0756
        '
        Me.Opt_gm0756.AutoSize = True
        Me.Opt_gm0756.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0756.Name = "Opt_gm0756"
        Me.Opt_gm0756.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0756.TabIndex = 0
        Me.Opt_gm0756.TabStop = True
        Me.Opt_gm0756.Text = "補強材"
        Me.Opt_gm0756.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Opt_gm0755)
        Me.GroupBox27.Controls.Add(Me.Opt_gm0754)
        Me.GroupBox27.Location = New System.Drawing.Point(13, 15)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(150, 58)
        Me.GroupBox27.TabIndex = 1
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "断面積"
        '
        'Opt_gm0755
        '
        Me.Opt_gm0755.AutoSize = True
        Me.Opt_gm0755.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0755.Name = "Opt_gm0755"
        Me.Opt_gm0755.Size = New System.Drawing.Size(107, 16)
        Me.Opt_gm0755.TabIndex = 1
        Me.Opt_gm0755.TabStop = True
        Me.Opt_gm0755.Text = "補強材＋鋼管杭"
        Me.Opt_gm0755.UseVisualStyleBackColor = True
        '
        'Opt_gm0754
        '
        Me.Opt_gm0754.AutoSize = True
        Me.Opt_gm0754.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0754.Name = "Opt_gm0754"
        Me.Opt_gm0754.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0754.TabIndex = 0
        Me.Opt_gm0754.TabStop = True
        Me.Opt_gm0754.Text = "補強材"
        Me.Opt_gm0754.UseVisualStyleBackColor = True
        '
        'Gpb_gm0719
        '
        Me.Gpb_gm0719.Controls.Add(Me.GridofBKS_Name)
        Me.Gpb_gm0719.Controls.Add(Me.Opt_gm0720)
        Me.Gpb_gm0719.Controls.Add(Me.Opt_gm0719)
        Me.Gpb_gm0719.Controls.Add(Me.GridofCaseName)
        Me.Gpb_gm0719.Location = New System.Drawing.Point(9, 92)
        Me.Gpb_gm0719.Name = "Gpb_gm0719"
        Me.Gpb_gm0719.Size = New System.Drawing.Size(753, 305)
        Me.Gpb_gm0719.TabIndex = 3
        Me.Gpb_gm0719.TabStop = False
        Me.Gpb_gm0719.Text = "検討条件名称の変更－帳票印刷"
        '
        'Opt_gm0720
        '
        Me.Opt_gm0720.AutoSize = True
        Me.Opt_gm0720.Location = New System.Drawing.Point(108, 18)
        Me.Opt_gm0720.Name = "Opt_gm0720"
        Me.Opt_gm0720.Size = New System.Drawing.Size(42, 16)
        Me.Opt_gm0720.TabIndex = 1
        Me.Opt_gm0720.TabStop = True
        Me.Opt_gm0720.Text = "する"
        Me.Opt_gm0720.UseVisualStyleBackColor = True
        '
        'Opt_gm0719
        '
        Me.Opt_gm0719.AutoSize = True
        Me.Opt_gm0719.Location = New System.Drawing.Point(27, 18)
        Me.Opt_gm0719.Name = "Opt_gm0719"
        Me.Opt_gm0719.Size = New System.Drawing.Size(52, 16)
        Me.Opt_gm0719.TabIndex = 0
        Me.Opt_gm0719.TabStop = True
        Me.Opt_gm0719.Text = "しない"
        Me.Opt_gm0719.UseVisualStyleBackColor = True
        '
        'Gpb_gm0718
        '
        Me.Gpb_gm0718.Controls.Add(Me.Opt_gm0718)
        Me.Gpb_gm0718.Controls.Add(Me.Opt_gm0717)
        Me.Gpb_gm0718.Location = New System.Drawing.Point(9, 18)
        Me.Gpb_gm0718.Name = "Gpb_gm0718"
        Me.Gpb_gm0718.Size = New System.Drawing.Size(216, 58)
        Me.Gpb_gm0718.TabIndex = 0
        Me.Gpb_gm0718.TabStop = False
        Me.Gpb_gm0718.Text = "丸め方法"
        '
        'Opt_gm0718
        '
        Me.Opt_gm0718.AutoSize = True
        Me.Opt_gm0718.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0718.Name = "Opt_gm0718"
        Me.Opt_gm0718.Size = New System.Drawing.Size(171, 16)
        Me.Opt_gm0718.TabIndex = 1
        Me.Opt_gm0718.TabStop = True
        Me.Opt_gm0718.Text = "四捨五入（JIS Z8401 規則B）"
        Me.Opt_gm0718.UseVisualStyleBackColor = True
        '
        'Opt_gm0717
        '
        Me.Opt_gm0717.AutoSize = True
        Me.Opt_gm0717.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0717.Name = "Opt_gm0717"
        Me.Opt_gm0717.Size = New System.Drawing.Size(171, 16)
        Me.Opt_gm0717.TabIndex = 0
        Me.Opt_gm0717.TabStop = True
        Me.Opt_gm0717.Text = "五捨五入（JIS Z8401 規則A）"
        Me.Opt_gm0717.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn5.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn7.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Cyan
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn8.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Gpb_gm0803
        '
        Me.Gpb_gm0803.Controls.Add(Me.Lbl_gm0806)
        Me.Gpb_gm0803.Controls.Add(Me.Txt_gm0841)
        Me.Gpb_gm0803.Controls.Add(Me.Txt_gm0840)
        Me.Gpb_gm0803.Controls.Add(Me.Lbl_gm0805)
        Me.Gpb_gm0803.Controls.Add(Me.Lbl_gm0804)
        Me.Gpb_gm0803.Controls.Add(Me.Txt_gm0839)
        Me.Gpb_gm0803.Controls.Add(Me.Lbl_gm0803)
        Me.Gpb_gm0803.Controls.Add(Me.Txt_gm0838)
        Me.Gpb_gm0803.Location = New System.Drawing.Point(379, 201)
        Me.Gpb_gm0803.Name = "Gpb_gm0803"
        Me.Gpb_gm0803.Size = New System.Drawing.Size(318, 71)
        Me.Gpb_gm0803.TabIndex = 3
        Me.Gpb_gm0803.TabStop = False
        Me.Gpb_gm0803.Text = "材料係数 γm"
        '
        'Lbl_gm0806
        '
        Me.Lbl_gm0806.AutoSize = True
        Me.Lbl_gm0806.Location = New System.Drawing.Point(12, 49)
        Me.Lbl_gm0806.Name = "Lbl_gm0806"
        Me.Lbl_gm0806.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_gm0806.TabIndex = 32
        Me.Lbl_gm0806.Text = "鉄筋"
        '
        'Txt_gm0841
        '
        Me.Txt_gm0841.Location = New System.Drawing.Point(167, 46)
        Me.Txt_gm0841.Name = "Txt_gm0841"
        Me.Txt_gm0841.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0841.TabIndex = 3
        Me.Txt_gm0841.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0840
        '
        Me.Txt_gm0840.Location = New System.Drawing.Point(96, 46)
        Me.Txt_gm0840.Name = "Txt_gm0840"
        Me.Txt_gm0840.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0840.TabIndex = 2
        Me.Txt_gm0840.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0805
        '
        Me.Lbl_gm0805.AutoSize = True
        Me.Lbl_gm0805.Location = New System.Drawing.Point(12, 28)
        Me.Lbl_gm0805.Name = "Lbl_gm0805"
        Me.Lbl_gm0805.Size = New System.Drawing.Size(55, 12)
        Me.Lbl_gm0805.TabIndex = 29
        Me.Lbl_gm0805.Text = "コンクリート"
        '
        'Lbl_gm0804
        '
        Me.Lbl_gm0804.AutoSize = True
        Me.Lbl_gm0804.Location = New System.Drawing.Point(174, 11)
        Me.Lbl_gm0804.Name = "Lbl_gm0804"
        Me.Lbl_gm0804.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_gm0804.TabIndex = 28
        Me.Lbl_gm0804.Text = "使用限界"
        '
        'Txt_gm0839
        '
        Me.Txt_gm0839.Location = New System.Drawing.Point(167, 25)
        Me.Txt_gm0839.Name = "Txt_gm0839"
        Me.Txt_gm0839.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0839.TabIndex = 1
        Me.Txt_gm0839.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0803
        '
        Me.Lbl_gm0803.AutoSize = True
        Me.Lbl_gm0803.Location = New System.Drawing.Point(103, 11)
        Me.Lbl_gm0803.Name = "Lbl_gm0803"
        Me.Lbl_gm0803.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_gm0803.TabIndex = 26
        Me.Lbl_gm0803.Text = "終局限界"
        '
        'Txt_gm0838
        '
        Me.Txt_gm0838.Location = New System.Drawing.Point(96, 25)
        Me.Txt_gm0838.Name = "Txt_gm0838"
        Me.Txt_gm0838.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0838.TabIndex = 0
        Me.Txt_gm0838.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0802
        '
        Me.Gpb_gm0802.Controls.Add(Me.Lbl_gm0826)
        Me.Gpb_gm0802.Controls.Add(Me.Txt_gm0846)
        Me.Gpb_gm0802.Controls.Add(Me.Lbl_gm0825)
        Me.Gpb_gm0802.Controls.Add(Me.Txt_gm0845)
        Me.Gpb_gm0802.Controls.Add(Me.Lbl_gm0802)
        Me.Gpb_gm0802.Controls.Add(Me.Txt_gm0844)
        Me.Gpb_gm0802.Controls.Add(Me.Lbl_gm0824)
        Me.Gpb_gm0802.Controls.Add(Me.Txt_gm0843)
        Me.Gpb_gm0802.Controls.Add(Me.Lbl_gm0823)
        Me.Gpb_gm0802.Controls.Add(Me.Txt_gm0842)
        Me.Gpb_gm0802.Location = New System.Drawing.Point(379, 113)
        Me.Gpb_gm0802.Name = "Gpb_gm0802"
        Me.Gpb_gm0802.Size = New System.Drawing.Size(318, 80)
        Me.Gpb_gm0802.TabIndex = 2
        Me.Gpb_gm0802.TabStop = False
        Me.Gpb_gm0802.Text = "構造物係数 γi"
        '
        'Lbl_gm0826
        '
        Me.Lbl_gm0826.AutoSize = True
        Me.Lbl_gm0826.Location = New System.Drawing.Point(176, 38)
        Me.Lbl_gm0826.Name = "Lbl_gm0826"
        Me.Lbl_gm0826.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0826.TabIndex = 39
        Me.Lbl_gm0826.Text = "接岸時"
        '
        'Txt_gm0846
        '
        Me.Txt_gm0846.Location = New System.Drawing.Point(238, 55)
        Me.Txt_gm0846.Name = "Txt_gm0846"
        Me.Txt_gm0846.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0846.TabIndex = 4
        Me.Txt_gm0846.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0825
        '
        Me.Lbl_gm0825.AutoSize = True
        Me.Lbl_gm0825.Location = New System.Drawing.Point(176, 17)
        Me.Lbl_gm0825.Name = "Lbl_gm0825"
        Me.Lbl_gm0825.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0825.TabIndex = 37
        Me.Lbl_gm0825.Text = "牽引時"
        '
        'Txt_gm0845
        '
        Me.Txt_gm0845.Location = New System.Drawing.Point(238, 34)
        Me.Txt_gm0845.Name = "Txt_gm0845"
        Me.Txt_gm0845.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0845.TabIndex = 3
        Me.Txt_gm0845.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0802
        '
        Me.Lbl_gm0802.AutoSize = True
        Me.Lbl_gm0802.Location = New System.Drawing.Point(174, 58)
        Me.Lbl_gm0802.Name = "Lbl_gm0802"
        Me.Lbl_gm0802.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_gm0802.TabIndex = 35
        Me.Lbl_gm0802.Text = "使用限界"
        '
        'Txt_gm0844
        '
        Me.Txt_gm0844.Location = New System.Drawing.Point(238, 13)
        Me.Txt_gm0844.Name = "Txt_gm0844"
        Me.Txt_gm0844.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0844.TabIndex = 2
        Me.Txt_gm0844.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0824
        '
        Me.Lbl_gm0824.AutoSize = True
        Me.Lbl_gm0824.Location = New System.Drawing.Point(12, 37)
        Me.Lbl_gm0824.Name = "Lbl_gm0824"
        Me.Lbl_gm0824.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_gm0824.TabIndex = 33
        Me.Lbl_gm0824.Text = "変動状態"
        '
        'Txt_gm0843
        '
        Me.Txt_gm0843.Location = New System.Drawing.Point(96, 34)
        Me.Txt_gm0843.Name = "Txt_gm0843"
        Me.Txt_gm0843.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0843.TabIndex = 1
        Me.Txt_gm0843.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0823
        '
        Me.Lbl_gm0823.AutoSize = True
        Me.Lbl_gm0823.Location = New System.Drawing.Point(12, 16)
        Me.Lbl_gm0823.Name = "Lbl_gm0823"
        Me.Lbl_gm0823.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_gm0823.TabIndex = 31
        Me.Lbl_gm0823.Text = "永続状態"
        '
        'Txt_gm0842
        '
        Me.Txt_gm0842.Location = New System.Drawing.Point(96, 13)
        Me.Txt_gm0842.Name = "Txt_gm0842"
        Me.Txt_gm0842.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0842.TabIndex = 0
        Me.Txt_gm0842.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0801
        '
        Me.Gpb_gm0801.Controls.Add(Me.Lbl_gm0821)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0835)
        Me.Gpb_gm0801.Controls.Add(Me.Label197)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0834)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0833)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0832)
        Me.Gpb_gm0801.Controls.Add(Me.Label194)
        Me.Gpb_gm0801.Controls.Add(Me.Lbl_gm0822)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0831)
        Me.Gpb_gm0801.Controls.Add(Me.Lbl_gm0820)
        Me.Gpb_gm0801.Controls.Add(Me.Txt_gm0830)
        Me.Gpb_gm0801.Location = New System.Drawing.Point(379, 34)
        Me.Gpb_gm0801.Name = "Gpb_gm0801"
        Me.Gpb_gm0801.Size = New System.Drawing.Size(318, 73)
        Me.Gpb_gm0801.TabIndex = 1
        Me.Gpb_gm0801.TabStop = False
        Me.Gpb_gm0801.Text = "部材係数 γb"
        '
        'Lbl_gm0821
        '
        Me.Lbl_gm0821.AutoSize = True
        Me.Lbl_gm0821.Location = New System.Drawing.Point(174, 11)
        Me.Lbl_gm0821.Name = "Lbl_gm0821"
        Me.Lbl_gm0821.Size = New System.Drawing.Size(57, 12)
        Me.Lbl_gm0821.TabIndex = 32
        Me.Lbl_gm0821.Text = "終局 変動"
        '
        'Txt_gm0835
        '
        Me.Txt_gm0835.Location = New System.Drawing.Point(238, 46)
        Me.Txt_gm0835.Name = "Txt_gm0835"
        Me.Txt_gm0835.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0835.TabIndex = 5
        Me.Txt_gm0835.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(12, 49)
        Me.Label197.Name = "Label197"
    End Sub

End Class
