Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Me.Label197.Size = New System.Drawing.Size(61, 12)
        Me.Label197.TabIndex = 27
        Me.Label197.Text = "せん断耐力"
        '
        'Txt_gm0834
        '
        Me.Txt_gm0834.Location = New System.Drawing.Point(167, 46)
        Me.Txt_gm0834.Name = "Txt_gm0834"
        Me.Txt_gm0834.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0834.TabIndex = 4
        Me.Txt_gm0834.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0833
        '
        Me.Txt_gm0833.Location = New System.Drawing.Point(96, 46)
        Me.Txt_gm0833.Name = "Txt_gm0833"
        Me.Txt_gm0833.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0833.TabIndex = 3
        Me.Txt_gm0833.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0832
        '
        Me.Txt_gm0832.Location = New System.Drawing.Point(238, 25)
        Me.Txt_gm0832.Name = "Txt_gm0832"
        Me.Txt_gm0832.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0832.TabIndex = 2
        Me.Txt_gm0832.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(12, 28)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(51, 12)
        Me.Label194.TabIndex = 23
        Me.Label194.Text = "曲げ耐力"
        '
        'Lbl_gm0822
        '
        Me.Lbl_gm0822.AutoSize = True
        Me.Lbl_gm0822.Location = New System.Drawing.Point(246, 11)
        Me.Lbl_gm0822.Name = "Lbl_gm0822"
        Me.Lbl_gm0822.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_gm0822.TabIndex = 22
        Me.Lbl_gm0822.Text = "使用限界"
        '
        'Txt_gm0831
        '
        Me.Txt_gm0831.Location = New System.Drawing.Point(167, 25)
        Me.Txt_gm0831.Name = "Txt_gm0831"
        Me.Txt_gm0831.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0831.TabIndex = 1
        Me.Txt_gm0831.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0820
        '
        Me.Lbl_gm0820.AutoSize = True
        Me.Lbl_gm0820.Location = New System.Drawing.Point(103, 11)
        Me.Lbl_gm0820.Name = "Lbl_gm0820"
        Me.Lbl_gm0820.Size = New System.Drawing.Size(57, 12)
        Me.Lbl_gm0820.TabIndex = 20
        Me.Lbl_gm0820.Text = "終局 永続"
        '
        'Txt_gm0830
        '
        Me.Txt_gm0830.Location = New System.Drawing.Point(96, 25)
        Me.Txt_gm0830.Name = "Txt_gm0830"
        Me.Txt_gm0830.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0830.TabIndex = 0
        Me.Txt_gm0830.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(12, 39)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(53, 12)
        Me.Label183.TabIndex = 31
        Me.Label183.Text = "部材係数"
        '
        'Txt_gm0836
        '
        Me.Txt_gm0836.Location = New System.Drawing.Point(166, 36)
        Me.Txt_gm0836.Name = "Txt_gm0836"
        Me.Txt_gm0836.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0836.TabIndex = 1
        Me.Txt_gm0836.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0837
        '
        Me.Txt_gm0837.Location = New System.Drawing.Point(166, 57)
        Me.Txt_gm0837.Name = "Txt_gm0837"
        Me.Txt_gm0837.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0837.TabIndex = 2
        Me.Txt_gm0837.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0800
        '
        Me.Gpb_gm0800.Controls.Add(Me.Pnl_gm0801)
        Me.Gpb_gm0800.Controls.Add(Me.Pnl_gm0800)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0818)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0817)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0816)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0815)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0814)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0813)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0812)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0811)
        Me.Gpb_gm0800.Controls.Add(Me.Lbl_gm0810)
        Me.Gpb_gm0800.Location = New System.Drawing.Point(44, 35)
        Me.Gpb_gm0800.Name = "Gpb_gm0800"
        Me.Gpb_gm0800.Size = New System.Drawing.Size(325, 224)
        Me.Gpb_gm0800.TabIndex = 0
        Me.Gpb_gm0800.TabStop = False
        Me.Gpb_gm0800.Text = "荷重係数 γf"
        '
        'Pnl_gm0801
        '
        Me.Pnl_gm0801.Controls.Add(Me.Lbl_gm0801)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0802)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0805)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0808)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0811)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0826)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0814)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0823)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0817)
        Me.Pnl_gm0801.Controls.Add(Me.Txt_gm0820)
        Me.Pnl_gm0801.Location = New System.Drawing.Point(240, 11)
        Me.Pnl_gm0801.Name = "Pnl_gm0801"
        Me.Pnl_gm0801.Size = New System.Drawing.Size(72, 205)
        Me.Pnl_gm0801.TabIndex = 1
        '
        'Lbl_gm0801
        '
        Me.Lbl_gm0801.AutoSize = True
        Me.Lbl_gm0801.Location = New System.Drawing.Point(10, 2)
        Me.Lbl_gm0801.Name = "Lbl_gm0801"
        Me.Lbl_gm0801.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_gm0801.TabIndex = 16
        Me.Lbl_gm0801.Text = "使用限界"
        '
        'Txt_gm0802
        '
        Me.Txt_gm0802.Location = New System.Drawing.Point(2, 17)
        Me.Txt_gm0802.Name = "Txt_gm0802"
        Me.Txt_gm0802.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0802.TabIndex = 2
        Me.Txt_gm0802.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0805
        '
        Me.Txt_gm0805.Location = New System.Drawing.Point(2, 38)
        Me.Txt_gm0805.Name = "Txt_gm0805"
        Me.Txt_gm0805.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0805.TabIndex = 5
        Me.Txt_gm0805.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0808
        '
        Me.Txt_gm0808.Location = New System.Drawing.Point(2, 59)
        Me.Txt_gm0808.Name = "Txt_gm0808"
        Me.Txt_gm0808.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0808.TabIndex = 8
        Me.Txt_gm0808.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0811
        '
        Me.Txt_gm0811.Location = New System.Drawing.Point(2, 80)
        Me.Txt_gm0811.Name = "Txt_gm0811"
        Me.Txt_gm0811.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0811.TabIndex = 11
        Me.Txt_gm0811.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0826
        '
        Me.Txt_gm0826.Location = New System.Drawing.Point(2, 185)
        Me.Txt_gm0826.Name = "Txt_gm0826"
        Me.Txt_gm0826.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0826.TabIndex = 26
        Me.Txt_gm0826.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0814
        '
        Me.Txt_gm0814.Location = New System.Drawing.Point(2, 101)
        Me.Txt_gm0814.Name = "Txt_gm0814"
        Me.Txt_gm0814.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0814.TabIndex = 14
        Me.Txt_gm0814.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0823
        '
        Me.Txt_gm0823.Location = New System.Drawing.Point(2, 164)
        Me.Txt_gm0823.Name = "Txt_gm0823"
        Me.Txt_gm0823.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0823.TabIndex = 23
        Me.Txt_gm0823.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0817
        '
        Me.Txt_gm0817.Location = New System.Drawing.Point(2, 122)
        Me.Txt_gm0817.Name = "Txt_gm0817"
        Me.Txt_gm0817.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0817.TabIndex = 17
        Me.Txt_gm0817.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0820
        '
        Me.Txt_gm0820.Location = New System.Drawing.Point(2, 143)
        Me.Txt_gm0820.Name = "Txt_gm0820"
        Me.Txt_gm0820.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0820.TabIndex = 20
        Me.Txt_gm0820.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnl_gm0800
        '
        Me.Pnl_gm0800.Controls.Add(Me.Lbl_gm0800)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0800)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0801)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0803)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0804)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0825)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0806)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0824)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0807)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0809)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0822)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0810)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0821)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0812)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0813)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0819)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0815)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0818)
        Me.Pnl_gm0800.Controls.Add(Me.Txt_gm0816)
        Me.Pnl_gm0800.Location = New System.Drawing.Point(93, 11)
        Me.Pnl_gm0800.Name = "Pnl_gm0800"
        Me.Pnl_gm0800.Size = New System.Drawing.Size(143, 205)
        Me.Pnl_gm0800.TabIndex = 0
        '
        'Lbl_gm0800
        '
        Me.Lbl_gm0800.AutoSize = True
        Me.Lbl_gm0800.Location = New System.Drawing.Point(50, 2)
        Me.Lbl_gm0800.Name = "Lbl_gm0800"
        Me.Lbl_gm0800.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_gm0800.TabIndex = 14
        Me.Lbl_gm0800.Text = "終局限界"
        '
        'Txt_gm0800
        '
        Me.Txt_gm0800.Location = New System.Drawing.Point(2, 17)
        Me.Txt_gm0800.Name = "Txt_gm0800"
        Me.Txt_gm0800.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0800.TabIndex = 0
        Me.Txt_gm0800.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0801
        '
        Me.Txt_gm0801.Location = New System.Drawing.Point(73, 17)
        Me.Txt_gm0801.Name = "Txt_gm0801"
        Me.Txt_gm0801.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0801.TabIndex = 1
        Me.Txt_gm0801.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0803
        '
        Me.Txt_gm0803.Location = New System.Drawing.Point(2, 38)
        Me.Txt_gm0803.Name = "Txt_gm0803"
        Me.Txt_gm0803.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0803.TabIndex = 3
        Me.Txt_gm0803.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0804
        '
        Me.Txt_gm0804.Location = New System.Drawing.Point(73, 38)
        Me.Txt_gm0804.Name = "Txt_gm0804"
        Me.Txt_gm0804.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0804.TabIndex = 4
        Me.Txt_gm0804.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0825
        '
        Me.Txt_gm0825.Location = New System.Drawing.Point(73, 185)
        Me.Txt_gm0825.Name = "Txt_gm0825"
        Me.Txt_gm0825.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0825.TabIndex = 25
        Me.Txt_gm0825.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0806
        '
        Me.Txt_gm0806.Location = New System.Drawing.Point(2, 59)
        Me.Txt_gm0806.Name = "Txt_gm0806"
        Me.Txt_gm0806.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0806.TabIndex = 6
        Me.Txt_gm0806.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0824
        '
        Me.Txt_gm0824.Location = New System.Drawing.Point(2, 185)
        Me.Txt_gm0824.Name = "Txt_gm0824"
        Me.Txt_gm0824.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0824.TabIndex = 24
        Me.Txt_gm0824.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0807
        '
        Me.Txt_gm0807.Location = New System.Drawing.Point(73, 59)
        Me.Txt_gm0807.Name = "Txt_gm0807"
        Me.Txt_gm0807.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0807.TabIndex = 7
        Me.Txt_gm0807.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0809
        '
        Me.Txt_gm0809.Location = New System.Drawing.Point(2, 80)
        Me.Txt_gm0809.Name = "Txt_gm0809"
        Me.Txt_gm0809.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0809.TabIndex = 9
        Me.Txt_gm0809.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0822
        '
        Me.Txt_gm0822.Location = New System.Drawing.Point(73, 164)
        Me.Txt_gm0822.Name = "Txt_gm0822"
        Me.Txt_gm0822.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0822.TabIndex = 22
        Me.Txt_gm0822.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0810
        '
        Me.Txt_gm0810.Location = New System.Drawing.Point(73, 80)
        Me.Txt_gm0810.Name = "Txt_gm0810"
        Me.Txt_gm0810.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0810.TabIndex = 10
        Me.Txt_gm0810.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0821
        '
        Me.Txt_gm0821.Location = New System.Drawing.Point(2, 164)
        Me.Txt_gm0821.Name = "Txt_gm0821"
        Me.Txt_gm0821.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0821.TabIndex = 21
        Me.Txt_gm0821.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0812
        '
        Me.Txt_gm0812.Location = New System.Drawing.Point(2, 101)
        Me.Txt_gm0812.Name = "Txt_gm0812"
        Me.Txt_gm0812.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0812.TabIndex = 12
        Me.Txt_gm0812.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0813
        '
        Me.Txt_gm0813.Location = New System.Drawing.Point(73, 101)
        Me.Txt_gm0813.Name = "Txt_gm0813"
        Me.Txt_gm0813.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0813.TabIndex = 13
        Me.Txt_gm0813.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0819
        '
        Me.Txt_gm0819.Location = New System.Drawing.Point(73, 143)
        Me.Txt_gm0819.Name = "Txt_gm0819"
        Me.Txt_gm0819.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0819.TabIndex = 19
        Me.Txt_gm0819.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0815
        '
        Me.Txt_gm0815.Location = New System.Drawing.Point(2, 122)
        Me.Txt_gm0815.Name = "Txt_gm0815"
        Me.Txt_gm0815.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0815.TabIndex = 15
        Me.Txt_gm0815.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0818
        '
        Me.Txt_gm0818.Location = New System.Drawing.Point(2, 143)
        Me.Txt_gm0818.Name = "Txt_gm0818"
        Me.Txt_gm0818.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0818.TabIndex = 18
        Me.Txt_gm0818.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0816
        '
        Me.Txt_gm0816.Location = New System.Drawing.Point(73, 122)
        Me.Txt_gm0816.Name = "Txt_gm0816"
        Me.Txt_gm0816.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0816.TabIndex = 16
        Me.Txt_gm0816.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0818
        '
        Me.Lbl_gm0818.AutoSize = True
        Me.Lbl_gm0818.Location = New System.Drawing.Point(12, 199)
        Me.Lbl_gm0818.Name = "Lbl_gm0818"
        Me.Lbl_gm0818.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm0818.TabIndex = 52
        Me.Lbl_gm0818.Text = "暴風時作用力"
        '
        'Lbl_gm0817
        '
        Me.Lbl_gm0817.AutoSize = True
        Me.Lbl_gm0817.Location = New System.Drawing.Point(12, 178)
        Me.Lbl_gm0817.Name = "Lbl_gm0817"
        Me.Lbl_gm0817.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0817.TabIndex = 51
        Me.Lbl_gm0817.Text = "揚圧力"
        '
        'Lbl_gm0816
        '
        Me.Lbl_gm0816.AutoSize = True
        Me.Lbl_gm0816.Location = New System.Drawing.Point(12, 157)
        Me.Lbl_gm0816.Name = "Lbl_gm0816"
        Me.Lbl_gm0816.Size = New System.Drawing.Size(83, 12)
        Me.Lbl_gm0816.TabIndex = 50
        Me.Lbl_gm0816.Text = "接岸力・牽引力"
        '
        'Lbl_gm0815
        '
        Me.Lbl_gm0815.AutoSize = True
        Me.Lbl_gm0815.Location = New System.Drawing.Point(12, 137)
        Me.Lbl_gm0815.Name = "Lbl_gm0815"
        Me.Lbl_gm0815.Size = New System.Drawing.Size(73, 12)
        Me.Lbl_gm0815.TabIndex = 49
        Me.Lbl_gm0815.Text = "地震　クレーン"
        '
        'Lbl_gm0814
        '
        Me.Lbl_gm0814.AutoSize = True
        Me.Lbl_gm0814.Location = New System.Drawing.Point(12, 115)
        Me.Lbl_gm0814.Name = "Lbl_gm0814"
        Me.Lbl_gm0814.Size = New System.Drawing.Size(73, 12)
        Me.Lbl_gm0814.TabIndex = 33
        Me.Lbl_gm0814.Text = "永続　クレーン"
        '
        'Lbl_gm0813
        '
        Me.Lbl_gm0813.AutoSize = True
        Me.Lbl_gm0813.Location = New System.Drawing.Point(12, 94)
        Me.Lbl_gm0813.Name = "Lbl_gm0813"
        Me.Lbl_gm0813.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0813.TabIndex = 29
        Me.Lbl_gm0813.Text = "地震力"
        '
        'Lbl_gm0812
        '
        Me.Lbl_gm0812.AutoSize = True
        Me.Lbl_gm0812.Location = New System.Drawing.Point(12, 73)
        Me.Lbl_gm0812.Name = "Lbl_gm0812"
        Me.Lbl_gm0812.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_gm0812.TabIndex = 25
        Me.Lbl_gm0812.Text = "地震　積載"
        '
        'Lbl_gm0811
        '
        Me.Lbl_gm0811.AutoSize = True
        Me.Lbl_gm0811.Location = New System.Drawing.Point(12, 52)
        Me.Lbl_gm0811.Name = "Lbl_gm0811"
        Me.Lbl_gm0811.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_gm0811.TabIndex = 21
        Me.Lbl_gm0811.Text = "永続　積載"
        '
        'Lbl_gm0810
        '
        Me.Lbl_gm0810.AutoSize = True
        Me.Lbl_gm0810.Location = New System.Drawing.Point(12, 31)
        Me.Lbl_gm0810.Name = "Lbl_gm0810"
        Me.Lbl_gm0810.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_gm0810.TabIndex = 17
        Me.Lbl_gm0810.Text = "自重"
        '
        'Tab_C008
        '
        Me.Tab_C008.Controls.Add(Me.Tab_P800)
        Me.Tab_C008.Controls.Add(Me.Tab_P801)
        Me.Tab_C008.ItemSize = New System.Drawing.Size(129, 20)
        Me.Tab_C008.Location = New System.Drawing.Point(412, 105)
        Me.Tab_C008.Name = "Tab_C008"
        Me.Tab_C008.SelectedIndex = 0
        Me.Tab_C008.Size = New System.Drawing.Size(781, 453)
        Me.Tab_C008.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C008.TabIndex = 16
        '
        'Tab_P800
        '
        Me.Tab_P800.Controls.Add(Me.GroupBox19)
        Me.Tab_P800.Controls.Add(Me.Gpb_gm0801)
        Me.Tab_P800.Controls.Add(Me.Bt_Help0800)
        Me.Tab_P800.Controls.Add(Me.Gpb_gm0803)
        Me.Tab_P800.Controls.Add(Me.Gpb_gm0800)
        Me.Tab_P800.Controls.Add(Me.Gpb_gm0802)
        Me.Tab_P800.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P800.Name = "Tab_P800"
        Me.Tab_P800.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P800.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P800.TabIndex = 0
        Me.Tab_P800.Text = "部分係数"
        Me.Tab_P800.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label187)
        Me.GroupBox19.Controls.Add(Me.Label182)
        Me.GroupBox19.Controls.Add(Me.Label181)
        Me.GroupBox19.Controls.Add(Me.Label152)
        Me.GroupBox19.Controls.Add(Me.Label151)
        Me.GroupBox19.Controls.Add(Me.Label183)
        Me.GroupBox19.Controls.Add(Me.Txt_gm0847)
        Me.GroupBox19.Controls.Add(Me.Txt_gm0836)
        Me.GroupBox19.Controls.Add(Me.Txt_gm0837)
        Me.GroupBox19.Location = New System.Drawing.Point(379, 283)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(248, 83)
        Me.GroupBox19.TabIndex = 4
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "スタッド"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(136, 61)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(26, 12)
        Me.Label187.TabIndex = 38
        Me.Label187.Text = "γm"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(136, 40)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(23, 12)
        Me.Label182.TabIndex = 37
        Me.Label182.Text = "γb"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(136, 19)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(23, 12)
        Me.Label181.TabIndex = 36
        Me.Label181.Text = "γa"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(12, 60)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(53, 12)
        Me.Label152.TabIndex = 35
        Me.Label152.Text = "材料係数"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(8, 19)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(77, 12)
        Me.Label151.TabIndex = 34
        Me.Label151.Text = "構造解析係数"
        '
        'Txt_gm0847
        '
        Me.Txt_gm0847.Location = New System.Drawing.Point(166, 15)
        Me.Txt_gm0847.Name = "Txt_gm0847"
        Me.Txt_gm0847.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0847.TabIndex = 0
        Me.Txt_gm0847.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Bt_Help0800
        '
        Me.Bt_Help0800.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0800.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0800.Name = "Bt_Help0800"
        Me.Bt_Help0800.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0800.TabIndex = 20
        Me.Bt_Help0800.Text = "ヘルプ"
        Me.Bt_Help0800.UseVisualStyleBackColor = True
        '
        'Tab_P801
        '
        Me.Tab_P801.Controls.Add(Me.Gpb_gm0810)
        Me.Tab_P801.Controls.Add(Me.Bt_Help0801)
        Me.Tab_P801.Controls.Add(Me.Gpb_gm0820)
        Me.Tab_P801.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P801.Name = "Tab_P801"
        Me.Tab_P801.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P801.TabIndex = 1
        Me.Tab_P801.Text = "使用限界"
        Me.Tab_P801.UseVisualStyleBackColor = True
        '
        'Gpb_gm0810
        '
        Me.Gpb_gm0810.Controls.Add(Me.Label582)
        Me.Gpb_gm0810.Controls.Add(Me.Gpb_gm0811)
        Me.Gpb_gm0810.Controls.Add(Me.Label581)
        Me.Gpb_gm0810.Controls.Add(Me.Txt_gm0853)
        Me.Gpb_gm0810.Controls.Add(Me.Txt_gm0851)
        Me.Gpb_gm0810.Controls.Add(Me.Txt_gm0852)
        Me.Gpb_gm0810.Controls.Add(Me.Txt_gm0850)
        Me.Gpb_gm0810.Controls.Add(Me.Label579)
        Me.Gpb_gm0810.Controls.Add(Me.Label577)
        Me.Gpb_gm0810.Controls.Add(Me.Label578)
        Me.Gpb_gm0810.Controls.Add(Me.Label580)
        Me.Gpb_gm0810.Location = New System.Drawing.Point(27, 11)
        Me.Gpb_gm0810.Name = "Gpb_gm0810"
        Me.Gpb_gm0810.Size = New System.Drawing.Size(290, 68)
        Me.Gpb_gm0810.TabIndex = 0
        Me.Gpb_gm0810.TabStop = False
        Me.Gpb_gm0810.Text = "使用限界の検討"
        '
        'Label582
        '
        Me.Label582.Location = New System.Drawing.Point(15, 47)
        Me.Label582.Name = "Label582"
        Me.Label582.Size = New System.Drawing.Size(120, 12)
        Me.Label582.TabIndex = 37
        Me.Label582.Text = "許容ひび割れ幅の係数"
        '
        'Gpb_gm0811
        '
        Me.Gpb_gm0811.Controls.Add(Me.Opt_gm0801)
        Me.Gpb_gm0811.Controls.Add(Me.Opt_gm0800)
        Me.Gpb_gm0811.Location = New System.Drawing.Point(11, 123)
        Me.Gpb_gm0811.Name = "Gpb_gm0811"
        Me.Gpb_gm0811.Size = New System.Drawing.Size(135, 57)
        Me.Gpb_gm0811.TabIndex = 0
        Me.Gpb_gm0811.TabStop = False
        Me.Gpb_gm0811.Text = "かぶり"
        '
        'Opt_gm0801
        '
        Me.Opt_gm0801.AutoSize = True
        Me.Opt_gm0801.Location = New System.Drawing.Point(15, 33)
        Me.Opt_gm0801.Name = "Opt_gm0801"
        Me.Opt_gm0801.Size = New System.Drawing.Size(92, 16)
        Me.Opt_gm0801.TabIndex = 1
        Me.Opt_gm0801.TabStop = True
        Me.Opt_gm0801.Text = "入力値を使用"
        Me.Opt_gm0801.UseVisualStyleBackColor = True
        '
        'Opt_gm0800
        '
        Me.Opt_gm0800.AutoSize = True
        Me.Opt_gm0800.Location = New System.Drawing.Point(15, 14)
        Me.Opt_gm0800.Name = "Opt_gm0800"
        Me.Opt_gm0800.Size = New System.Drawing.Size(108, 16)
        Me.Opt_gm0800.TabIndex = 0
        Me.Opt_gm0800.TabStop = True
        Me.Opt_gm0800.Text = "最小かぶりを使用"
        Me.Opt_gm0800.UseVisualStyleBackColor = True
        '
        'Label581
        '
        Me.Label581.Location = New System.Drawing.Point(13, 16)
        Me.Label581.Name = "Label581"
        Me.Label581.Size = New System.Drawing.Size(200, 25)
        Me.Label581.TabIndex = 36
        Me.Label581.Text = "コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための係数"
        '
        'Txt_gm0853
        '
        Me.Txt_gm0853.Location = New System.Drawing.Point(219, 82)
        Me.Txt_gm0853.Name = "Txt_gm0853"
        Me.Txt_gm0853.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0853.TabIndex = 4
        '
        'Txt_gm0851
        '
        Me.Txt_gm0851.Location = New System.Drawing.Point(219, 40)
        Me.Txt_gm0851.Name = "Txt_gm0851"
        Me.Txt_gm0851.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0851.TabIndex = 2
        Me.Txt_gm0851.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0852
        '
        Me.Txt_gm0852.Location = New System.Drawing.Point(219, 61)
        Me.Txt_gm0852.Name = "Txt_gm0852"
        Me.Txt_gm0852.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0852.TabIndex = 3
        Me.Txt_gm0852.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0850
        '
        Me.Txt_gm0850.Location = New System.Drawing.Point(219, 19)
        Me.Txt_gm0850.Name = "Txt_gm0850"
        Me.Txt_gm0850.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0850.TabIndex = 1
        Me.Txt_gm0850.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label579
        '
        Me.Label579.Location = New System.Drawing.Point(15, 68)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(148, 11)
        Me.Label579.TabIndex = 27
        Me.Label579.Text = "鉄筋応力度増加量の制限値"
        '
        'Label577
        '
        Me.Label577.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label577.Location = New System.Drawing.Point(200, 63)
        Me.Label577.Name = "Label577"
        Me.Label577.Size = New System.Drawing.Size(6, 8)
        Me.Label577.TabIndex = 28
        Me.Label577.Text = "2"
        '
        'Label578
        '
        Me.Label578.Location = New System.Drawing.Point(15, 89)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(201, 12)
        Me.Label578.TabIndex = 29
        Me.Label578.Text = "変動荷重の頻度の影響を考慮する係数"
        '
        'Label580
        '
        Me.Label580.Location = New System.Drawing.Point(162, 67)
        Me.Label580.Name = "Label580"
        Me.Label580.Size = New System.Drawing.Size(54, 12)
        Me.Label580.TabIndex = 35
        Me.Label580.Text = "(N/mm  )"
        '
        'Bt_Help0801
        '
        Me.Bt_Help0801.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0801.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0801.Name = "Bt_Help0801"
        Me.Bt_Help0801.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0801.TabIndex = 20
        Me.Bt_Help0801.Text = "ヘルプ"
        Me.Bt_Help0801.UseVisualStyleBackColor = True
        '
        'Gpb_gm0820
        '
        Me.Gpb_gm0820.Controls.Add(Me.Txt_gm0854)
        Me.Gpb_gm0820.Controls.Add(Me.Gpb_gm0823)
        Me.Gpb_gm0820.Controls.Add(Me.Label576)
        Me.Gpb_gm0820.Controls.Add(Me.Gpb_gm0822)
        Me.Gpb_gm0820.Controls.Add(Me.Gpb_gm0821)
        Me.Gpb_gm0820.Location = New System.Drawing.Point(27, 144)
        Me.Gpb_gm0820.Name = "Gpb_gm0820"
        Me.Gpb_gm0820.Size = New System.Drawing.Size(688, 270)
        Me.Gpb_gm0820.TabIndex = 1
        Me.Gpb_gm0820.TabStop = False
        Me.Gpb_gm0820.Text = "性能の経時変化に対する検討"
        '
        'Txt_gm0854
        '
        Me.Txt_gm0854.Location = New System.Drawing.Point(230, 48)
        Me.Txt_gm0854.Name = "Txt_gm0854"
        Me.Txt_gm0854.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0854.TabIndex = 2
        Me.Txt_gm0854.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0823
        '
        Me.Gpb_gm0823.Controls.Add(Me.Label590)
        Me.Gpb_gm0823.Controls.Add(Me.Label557)
        Me.Gpb_gm0823.Controls.Add(Me.Label558)
        Me.Gpb_gm0823.Controls.Add(Me.Txt_gm0866)
        Me.Gpb_gm0823.Controls.Add(Me.Gpb_gm0826)
        Me.Gpb_gm0823.Controls.Add(Me.Gpb_gm0825)
        Me.Gpb_gm0823.Controls.Add(Me.Gpb_gm0824)
        Me.Gpb_gm0823.Controls.Add(Me.Label562)
        Me.Gpb_gm0823.Controls.Add(Me.Txt_gm0862)
        Me.Gpb_gm0823.Controls.Add(Me.Label563)
        Me.Gpb_gm0823.Controls.Add(Me.Txt_gm0861)
        Me.Gpb_gm0823.Controls.Add(Me.Label564)
        Me.Gpb_gm0823.Controls.Add(Me.Txt_gm0860)
        Me.Gpb_gm0823.Controls.Add(Me.Label565)
        Me.Gpb_gm0823.Location = New System.Drawing.Point(314, 13)
        Me.Gpb_gm0823.Name = "Gpb_gm0823"
        Me.Gpb_gm0823.Size = New System.Drawing.Size(364, 252)
        Me.Gpb_gm0823.TabIndex = 4
        Me.Gpb_gm0823.TabStop = False
        Me.Gpb_gm0823.Text = "塩化物イオン濃度の侵入による鉄筋腐食"
        '
        'Label590
        '
        Me.Label590.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label590.Location = New System.Drawing.Point(76, 231)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(12, 8)
        Me.Label590.TabIndex = 47
        Me.Label590.Text = "cl"
        '
        'Label557
        '
        Me.Label557.Location = New System.Drawing.Point(96, 223)
        Me.Label557.Name = "Label557"
        Me.Label557.Size = New System.Drawing.Size(183, 27)
        Me.Label557.TabIndex = 46
        Me.Label557.Text = "鋼材一における塩化物イオン濃度の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "設計用値のばらつきを考慮した安全係数"
        '
        'Label558
        '
        Me.Label558.Location = New System.Drawing.Point(68, 226)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(34, 16)
        Me.Label558.TabIndex = 45
        Me.Label558.Text = "γ  ："
        '
        'Txt_gm0866
        '
        Me.Txt_gm0866.Location = New System.Drawing.Point(281, 227)
        Me.Txt_gm0866.Name = "Txt_gm0866"
        Me.Txt_gm0866.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0866.TabIndex = 6
        Me.Txt_gm0866.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0826
        '
        Me.Gpb_gm0826.Controls.Add(Me.Label589)
        Me.Gpb_gm0826.Controls.Add(Me.Label559)
        Me.Gpb_gm0826.Controls.Add(Me.Label560)
        Me.Gpb_gm0826.Controls.Add(Me.Label561)
        Me.Gpb_gm0826.Controls.Add(Me.Txt_gm0865)
        Me.Gpb_gm0826.Controls.Add(Me.Txt_gm0864)
        Me.Gpb_gm0826.Controls.Add(Me.Txt_gm0863)
        Me.Gpb_gm0826.Controls.Add(Me.Opt_gm0809)
        Me.Gpb_gm0826.Controls.Add(Me.Opt_gm0808)
        Me.Gpb_gm0826.Location = New System.Drawing.Point(6, 139)
        Me.Gpb_gm0826.Name = "Gpb_gm0826"
        Me.Gpb_gm0826.Size = New System.Drawing.Size(352, 81)
        Me.Gpb_gm0826.TabIndex = 5
        Me.Gpb_gm0826.TabStop = False
        Me.Gpb_gm0826.Text = "コンクリートの塩化物イオンに対する拡散係数の特性値"
        '
        'Label589
        '
        Me.Label589.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label589.Location = New System.Drawing.Point(72, 62)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(6, 12)
        Me.Label589.TabIndex = 43
        Me.Label589.Text = "p"
        '
        'Label559
        '
        Me.Label559.Location = New System.Drawing.Point(86, 51)
        Me.Label559.Name = "Label559"
        Me.Label559.Size = New System.Drawing.Size(183, 27)
        Me.Label559.TabIndex = 42
        Me.Label559.Text = "コンクリートの拡散係数の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "予測値の精度に関する安全係数"
        '
        'Label560
        '
        Me.Label560.Location = New System.Drawing.Point(63, 57)
        Me.Label560.Name = "Label560"
        Me.Label560.Size = New System.Drawing.Size(34, 16)
        Me.Label560.TabIndex = 41
        Me.Label560.Text = "γ ："
        '
        'Label561
        '
        Me.Label561.Location = New System.Drawing.Point(202, 36)
        Me.Label561.Name = "Label561"
        Me.Label561.Size = New System.Drawing.Size(71, 16)
        Me.Label561.TabIndex = 39
        Me.Label561.Text = "a：換算係数"
        '
        'Txt_gm0865
        '
        Me.Txt_gm0865.Location = New System.Drawing.Point(275, 55)
        Me.Txt_gm0865.Name = "Txt_gm0865"
        Me.Txt_gm0865.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0865.TabIndex = 4
        Me.Txt_gm0865.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0864
        '
        Me.Txt_gm0864.Location = New System.Drawing.Point(275, 34)
        Me.Txt_gm0864.Name = "Txt_gm0864"
        Me.Txt_gm0864.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0864.TabIndex = 3
        Me.Txt_gm0864.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0863
        '
        Me.Txt_gm0863.Location = New System.Drawing.Point(275, 13)
        Me.Txt_gm0863.Name = "Txt_gm0863"
        Me.Txt_gm0863.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0863.TabIndex = 2
        Me.Txt_gm0863.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Opt_gm0809
        '
        Me.Opt_gm0809.AutoSize = True
        Me.Opt_gm0809.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0809.Name = "Opt_gm0809"
        Me.Opt_gm0809.Size = New System.Drawing.Size(97, 16)
        Me.Opt_gm0809.TabIndex = 1
        Me.Opt_gm0809.TabStop = True
        Me.Opt_gm0809.Text = "係数により計算"
        Me.Opt_gm0809.UseVisualStyleBackColor = True
        '
        'Opt_gm0808
        '
        Me.Opt_gm0808.AutoSize = True
        Me.Opt_gm0808.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0808.Name = "Opt_gm0808"
        Me.Opt_gm0808.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0808.TabIndex = 0
        Me.Opt_gm0808.TabStop = True
        Me.Opt_gm0808.Text = "直接入力"
        Me.Opt_gm0808.UseVisualStyleBackColor = True
        '
        'Gpb_gm0825
        '
        Me.Gpb_gm0825.Controls.Add(Me.Opt_gm0807)
        Me.Gpb_gm0825.Controls.Add(Me.Opt_gm0806)
        Me.Gpb_gm0825.Location = New System.Drawing.Point(184, 79)
        Me.Gpb_gm0825.Name = "Gpb_gm0825"
        Me.Gpb_gm0825.Size = New System.Drawing.Size(174, 57)
        Me.Gpb_gm0825.TabIndex = 4
        Me.Gpb_gm0825.TabStop = False
        Me.Gpb_gm0825.Text = "使用するコンクリート"
        '
        'Opt_gm0807
        '
        Me.Opt_gm0807.AutoSize = True
        Me.Opt_gm0807.Location = New System.Drawing.Point(14, 34)
        Me.Opt_gm0807.Name = "Opt_gm0807"
        Me.Opt_gm0807.Size = New System.Drawing.Size(150, 16)
        Me.Opt_gm0807.TabIndex = 1
        Me.Opt_gm0807.TabStop = True
        Me.Opt_gm0807.Text = "高炉セメント・シリカフューム"
        Me.Opt_gm0807.UseVisualStyleBackColor = True
        '
        'Opt_gm0806
        '
        Me.Opt_gm0806.AutoSize = True
        Me.Opt_gm0806.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0806.Name = "Opt_gm0806"
        Me.Opt_gm0806.Size = New System.Drawing.Size(136, 16)
        Me.Opt_gm0806.TabIndex = 0
        Me.Opt_gm0806.TabStop = True
        Me.Opt_gm0806.Text = "普通ポルトランドセメント"
        Me.Opt_gm0806.UseVisualStyleBackColor = True
        '
        'Gpb_gm0824
        '
        Me.Gpb_gm0824.Controls.Add(Me.Opt_gm0805)
        Me.Gpb_gm0824.Controls.Add(Me.Opt_gm0804)
        Me.Gpb_gm0824.Location = New System.Drawing.Point(6, 79)
        Me.Gpb_gm0824.Name = "Gpb_gm0824"
        Me.Gpb_gm0824.Size = New System.Drawing.Size(174, 57)
        Me.Gpb_gm0824.TabIndex = 3
        Me.Gpb_gm0824.TabStop = False
        Me.Gpb_gm0824.Text = "塩化物イオンの設計拡散係数"
        '
        'Opt_gm0805
        '
        Me.Opt_gm0805.AutoSize = True
        Me.Opt_gm0805.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0805.Name = "Opt_gm0805"
        Me.Opt_gm0805.Size = New System.Drawing.Size(137, 16)
        Me.Opt_gm0805.TabIndex = 1
        Me.Opt_gm0805.TabStop = True
        Me.Opt_gm0805.Text = "水セメント比のみで算定"
        Me.Opt_gm0805.UseVisualStyleBackColor = True
        '
        'Opt_gm0804
        '
        Me.Opt_gm0804.AutoSize = True
        Me.Opt_gm0804.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0804.Name = "Opt_gm0804"
        Me.Opt_gm0804.Size = New System.Drawing.Size(142, 16)
        Me.Opt_gm0804.TabIndex = 0
        Me.Opt_gm0804.TabStop = True
        Me.Opt_gm0804.Text = "ひび割れ幅を用いて算定"
        Me.Opt_gm0804.UseVisualStyleBackColor = True
        '
        'Label562
        '
        Me.Label562.Location = New System.Drawing.Point(37, 51)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(183, 27)
        Me.Label562.TabIndex = 40
        Me.Label562.Text = "コンクリート中の塩化物イオンの移動に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "及ぼすひび割れの影響を表す定数"
        '
        'Txt_gm0862
        '
        Me.Txt_gm0862.Location = New System.Drawing.Point(281, 54)
        Me.Txt_gm0862.Name = "Txt_gm0862"
        Me.Txt_gm0862.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0862.TabIndex = 2
        Me.Txt_gm0862.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label563
        '
        Me.Label563.Location = New System.Drawing.Point(14, 55)
        Me.Label563.Name = "Label563"
        Me.Label563.Size = New System.Drawing.Size(34, 16)
        Me.Label563.TabIndex = 38
        Me.Label563.Text = "Do："
        '
        'Txt_gm0861
        '
        Me.Txt_gm0861.Location = New System.Drawing.Point(281, 33)
        Me.Txt_gm0861.Name = "Txt_gm0861"
        Me.Txt_gm0861.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0861.TabIndex = 1
        Me.Txt_gm0861.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label564
        '
        Me.Label564.Location = New System.Drawing.Point(14, 36)
        Me.Label564.Name = "Label564"
        Me.Label564.Size = New System.Drawing.Size(207, 14)
        Me.Label564.TabIndex = 36
        Me.Label564.Text = "Co：鉄筋腐食発生限界濃度"
        '
        'Txt_gm0860
        '
        Me.Txt_gm0860.Location = New System.Drawing.Point(281, 12)
        Me.Txt_gm0860.Name = "Txt_gm0860"
        Me.Txt_gm0860.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0860.TabIndex = 0
        Me.Txt_gm0860.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label565
        '
        Me.Label565.Location = New System.Drawing.Point(14, 16)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(207, 14)
        Me.Label565.TabIndex = 34
        Me.Label565.Text = "Clim：鉄筋腐食発生限界濃度"
        '
        'Label576
        '
        Me.Label576.AutoSize = True
        Me.Label576.Location = New System.Drawing.Point(202, 33)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(86, 12)
        Me.Label576.TabIndex = 25
        Me.Label576.Text = "水セメント比　(%)"
        '
        'Gpb_gm0822
        '
        Me.Gpb_gm0822.Controls.Add(Me.Label588)
        Me.Gpb_gm0822.Controls.Add(Me.Label587)
        Me.Gpb_gm0822.Controls.Add(Me.Label586)
        Me.Gpb_gm0822.Controls.Add(Me.Label585)
        Me.Gpb_gm0822.Controls.Add(Me.Label584)
        Me.Gpb_gm0822.Controls.Add(Me.Label583)
        Me.Gpb_gm0822.Controls.Add(Me.Label566)
        Me.Gpb_gm0822.Controls.Add(Me.Label567)
        Me.Gpb_gm0822.Controls.Add(Me.Label568)
        Me.Gpb_gm0822.Controls.Add(Me.Label569)
        Me.Gpb_gm0822.Controls.Add(Me.Txt_gm0855)
        Me.Gpb_gm0822.Controls.Add(Me.Label570)
        Me.Gpb_gm0822.Controls.Add(Me.Label571)
        Me.Gpb_gm0822.Controls.Add(Me.Txt_gm0859)
        Me.Gpb_gm0822.Controls.Add(Me.Label572)
        Me.Gpb_gm0822.Controls.Add(Me.Label573)
        Me.Gpb_gm0822.Controls.Add(Me.Label574)
        Me.Gpb_gm0822.Controls.Add(Me.Label575)
        Me.Gpb_gm0822.Controls.Add(Me.Txt_gm0856)
        Me.Gpb_gm0822.Controls.Add(Me.Txt_gm0857)
        Me.Gpb_gm0822.Controls.Add(Me.Txt_gm0858)
        Me.Gpb_gm0822.Location = New System.Drawing.Point(12, 86)
        Me.Gpb_gm0822.Name = "Gpb_gm0822"
        Me.Gpb_gm0822.Size = New System.Drawing.Size(288, 129)
        Me.Gpb_gm0822.TabIndex = 3
        Me.Gpb_gm0822.TabStop = False
        Me.Gpb_gm0822.Text = "中性化による鉄筋腐食"
        '
        'Label588
        '
        Me.Label588.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label588.Location = New System.Drawing.Point(23, 69)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(6, 8)
        Me.Label588.TabIndex = 42
        Me.Label588.Text = "e"
        '
        'Label587
        '
        Me.Label587.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label587.Location = New System.Drawing.Point(24, 46)
        Me.Label587.Name = "Label587"
        Me.Label587.Size = New System.Drawing.Size(6, 11)
        Me.Label587.TabIndex = 41
        Me.Label587.Text = "p"
        '
        'Label586
        '
        Me.Label586.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label586.Location = New System.Drawing.Point(23, 27)
        Me.Label586.Name = "Label586"
        Me.Label586.Size = New System.Drawing.Size(14, 9)
        Me.Label586.TabIndex = 40
        Me.Label586.Text = "cb"
        '
        'Label585
        '
        Me.Label585.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label585.Location = New System.Drawing.Point(26, 111)
        Me.Label585.Name = "Label585"
        Me.Label585.Size = New System.Drawing.Size(6, 8)
        Me.Label585.TabIndex = 39
        Me.Label585.Text = "k"
        '
        'Label584
        '
        Me.Label584.Location = New System.Drawing.Point(184, 110)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(33, 12)
        Me.Label584.TabIndex = 38
        Me.Label584.Text = "(mm)"
        '
        'Label583
        '
        Me.Label583.Location = New System.Drawing.Point(184, 87)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(33, 12)
        Me.Label583.TabIndex = 37
        Me.Label583.Text = "(mm)"
        '
        'Label566
        '
        Me.Label566.Location = New System.Drawing.Point(45, 107)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(74, 13)
        Me.Label566.TabIndex = 36
        Me.Label566.Text = "中性化残り"
        '
        'Label567
        '
        Me.Label567.Location = New System.Drawing.Point(43, 88)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(84, 12)
        Me.Label567.TabIndex = 35
        Me.Label567.Text = "かぶりの設計値"
        '
        'Label568
        '
        Me.Label568.Location = New System.Drawing.Point(42, 60)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(167, 25)
        Me.Label568.TabIndex = 34
        Me.Label568.Text = "コンクリートの中性化速度係数の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "予測値の精度に関する安全係数"
        '
        'Label569
        '
        Me.Label569.Location = New System.Drawing.Point(43, 44)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(143, 15)
        Me.Label569.TabIndex = 33
        Me.Label569.Text = "環境作用の程度を表す係数"
        '
        'Txt_gm0855
        '
        Me.Txt_gm0855.Location = New System.Drawing.Point(218, 19)
        Me.Txt_gm0855.Name = "Txt_gm0855"
        Me.Txt_gm0855.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0855.TabIndex = 1
        Me.Txt_gm0855.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label570
        '
        Me.Label570.Location = New System.Drawing.Point(41, 15)
        Me.Label570.Name = "Label570"
        Me.Label570.Size = New System.Drawing.Size(143, 25)
        Me.Label570.TabIndex = 32
        Me.Label570.Text = "中性化深さの設計用値の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ばらつきを考慮した部分係数"
        '
        'Label571
        '
        Me.Label571.AutoSize = True
        Me.Label571.Location = New System.Drawing.Point(18, 106)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(11, 12)
        Me.Label571.TabIndex = 27
        Me.Label571.Text = "c"
        '
        'Txt_gm0859
        '
        Me.Txt_gm0859.Location = New System.Drawing.Point(218, 103)
        Me.Txt_gm0859.Name = "Txt_gm0859"
        Me.Txt_gm0859.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0859.TabIndex = 6
        Me.Txt_gm0859.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label572
        '
        Me.Label572.AutoSize = True
        Me.Label572.Location = New System.Drawing.Point(18, 86)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(11, 12)
        Me.Label572.TabIndex = 26
        Me.Label572.Text = "c"
        '
        'Label573
        '
        Me.Label573.AutoSize = True
        Me.Label573.Location = New System.Drawing.Point(14, 21)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(17, 12)
        Me.Label573.TabIndex = 24
        Me.Label573.Text = "γ"
        '
        'Label574
        '
        Me.Label574.AutoSize = True
        Me.Label574.Location = New System.Drawing.Point(14, 43)
        Me.Label574.Name = "Label574"
        Me.Label574.Size = New System.Drawing.Size(17, 12)
        Me.Label574.TabIndex = 25
        Me.Label574.Text = "β"
        '
        'Label575
        '
        Me.Label575.AutoSize = True
        Me.Label575.Location = New System.Drawing.Point(14, 64)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(17, 12)
        Me.Label575.TabIndex = 26
        Me.Label575.Text = "γ"
        '
        'Txt_gm0856
        '
        Me.Txt_gm0856.Location = New System.Drawing.Point(218, 40)
        Me.Txt_gm0856.Name = "Txt_gm0856"
        Me.Txt_gm0856.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0856.TabIndex = 3
        Me.Txt_gm0856.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0857
        '
        Me.Txt_gm0857.Location = New System.Drawing.Point(218, 61)
        Me.Txt_gm0857.Name = "Txt_gm0857"
        Me.Txt_gm0857.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0857.TabIndex = 4
        Me.Txt_gm0857.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0858
        '
        Me.Txt_gm0858.Location = New System.Drawing.Point(218, 82)
        Me.Txt_gm0858.Name = "Txt_gm0858"
        Me.Txt_gm0858.Size = New System.Drawing.Size(60, 19)
        Me.Txt_gm0858.TabIndex = 5
        Me.Txt_gm0858.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0821
        '
        Me.Gpb_gm0821.Controls.Add(Me.Opt_gm0803)
        Me.Gpb_gm0821.Controls.Add(Me.Opt_gm0802)
        Me.Gpb_gm0821.Location = New System.Drawing.Point(13, 19)
        Me.Gpb_gm0821.Name = "Gpb_gm0821"
        Me.Gpb_gm0821.Size = New System.Drawing.Size(174, 57)
        Me.Gpb_gm0821.TabIndex = 1
        Me.Gpb_gm0821.TabStop = False
        Me.Gpb_gm0821.Text = "塩化物イオン濃度の照査方法"
        '
        'Opt_gm0803
        '
        Me.Opt_gm0803.AutoSize = True
        Me.Opt_gm0803.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0803.Name = "Opt_gm0803"
        Me.Opt_gm0803.Size = New System.Drawing.Size(138, 16)
        Me.Opt_gm0803.TabIndex = 1
        Me.Opt_gm0803.TabStop = True
        Me.Opt_gm0803.Text = "経過年数の関係を計算"
        Me.Opt_gm0803.UseVisualStyleBackColor = True
        '
        'Opt_gm0802
        '
        Me.Opt_gm0802.AutoSize = True
        Me.Opt_gm0802.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0802.Name = "Opt_gm0802"
        Me.Opt_gm0802.Size = New System.Drawing.Size(133, 16)
        Me.Opt_gm0802.TabIndex = 0
        Me.Opt_gm0802.TabStop = True
        Me.Opt_gm0802.Text = "経時変化の検討を行う"
        Me.Opt_gm0802.UseVisualStyleBackColor = True
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Location = New System.Drawing.Point(67, 321)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(136, 20)
        Me.ComboBox19.TabIndex = 56
        '
        'GroupBox87
        '
        Me.GroupBox87.Controls.Add(Me.Button90)
        Me.GroupBox87.Controls.Add(Me.Button91)
        Me.GroupBox87.Controls.Add(Me.ComboBox20)
        Me.GroupBox87.Controls.Add(Me.Button92)
        Me.GroupBox87.Controls.Add(Me.Button93)
        Me.GroupBox87.Controls.Add(Me.Button94)
        Me.GroupBox87.Controls.Add(Me.Button95)
        Me.GroupBox87.Controls.Add(Me.Button96)
        Me.GroupBox87.Controls.Add(Me.Button97)
        Me.GroupBox87.Controls.Add(Me.Button98)
        Me.GroupBox87.Controls.Add(Me.Button99)
        Me.GroupBox87.Controls.Add(Me.ComboBox21)
        Me.GroupBox87.Location = New System.Drawing.Point(373, 34)
        Me.GroupBox87.Name = "GroupBox87"
        Me.GroupBox87.Size = New System.Drawing.Size(363, 264)
        Me.GroupBox87.TabIndex = 55
        Me.GroupBox87.TabStop = False
        Me.GroupBox87.Text = "腐食の設定"
        '
        'Button90
        '
        Me.Button90.Location = New System.Drawing.Point(150, 18)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(92, 42)
        Me.Button90.TabIndex = 41
        Me.Button90.Text = "法線平行方向一括コピー"
        Me.Button90.UseVisualStyleBackColor = True
        '
        'Button91
        '
        Me.Button91.Location = New System.Drawing.Point(150, 61)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(92, 42)
        Me.Button91.TabIndex = 47
        Me.Button91.Text = "法線直角方向一括コピー"
        Me.Button91.UseVisualStyleBackColor = True
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Location = New System.Drawing.Point(13, 18)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(136, 20)
        Me.ComboBox20.TabIndex = 36
        '
        'Button92
        '
        Me.Button92.Location = New System.Drawing.Point(114, 83)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(35, 20)
        Me.Button92.TabIndex = 46
        Me.Button92.Text = ">>"
        Me.Button92.UseVisualStyleBackColor = True
        '
        'Button93
        '
        Me.Button93.Location = New System.Drawing.Point(12, 40)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(35, 20)
        Me.Button93.TabIndex = 37
        Me.Button93.Text = "<<"
        Me.Button93.UseVisualStyleBackColor = True
        '
        'Button94
        '
        Me.Button94.Location = New System.Drawing.Point(80, 83)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(35, 20)
        Me.Button94.TabIndex = 45
        Me.Button94.Text = ">"
        Me.Button94.UseVisualStyleBackColor = True
        '
        'Button95
        '
        Me.Button95.Location = New System.Drawing.Point(46, 40)
        Me.Button95.Name = "Button95"
        Me.Button95.Size = New System.Drawing.Size(35, 20)
        Me.Button95.TabIndex = 38
        Me.Button95.Text = "<"
        Me.Button95.UseVisualStyleBackColor = True
        '
        'Button96
        '
        Me.Button96.Location = New System.Drawing.Point(46, 83)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(35, 20)
        Me.Button96.TabIndex = 44
        Me.Button96.Text = "<"
        Me.Button96.UseVisualStyleBackColor = True
        '
        'Button97
        '
        Me.Button97.Location = New System.Drawing.Point(80, 40)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(35, 20)
        Me.Button97.TabIndex = 39
        Me.Button97.Text = ">"
        Me.Button97.UseVisualStyleBackColor = True
        '
        'Button98
        '
        Me.Button98.Location = New System.Drawing.Point(12, 83)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(35, 20)
        Me.Button98.TabIndex = 43
        Me.Button98.Text = "<<"
        Me.Button98.UseVisualStyleBackColor = True
        '
        'Button99
        '
        Me.Button99.Location = New System.Drawing.Point(114, 40)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(35, 20)
        Me.Button99.TabIndex = 40
        Me.Button99.Text = ">>"
        Me.Button99.UseVisualStyleBackColor = True
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Location = New System.Drawing.Point(13, 61)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(136, 20)
        Me.ComboBox21.TabIndex = 42
        '
        'GroupBox88
        '
        Me.GroupBox88.Controls.Add(Me.Button100)
        Me.GroupBox88.Controls.Add(Me.Button101)
        Me.GroupBox88.Controls.Add(Me.ComboBox22)
        Me.GroupBox88.Controls.Add(Me.Button102)
        Me.GroupBox88.Controls.Add(Me.Button103)
        Me.GroupBox88.Controls.Add(Me.Button104)
        Me.GroupBox88.Controls.Add(Me.Button105)
        Me.GroupBox88.Controls.Add(Me.Button106)
        Me.GroupBox88.Controls.Add(Me.Button107)
        Me.GroupBox88.Controls.Add(Me.Button108)
        Me.GroupBox88.Controls.Add(Me.Button109)
        Me.GroupBox88.Controls.Add(Me.ComboBox23)
        Me.GroupBox88.Location = New System.Drawing.Point(67, 33)
        Me.GroupBox88.Name = "GroupBox88"
        Me.GroupBox88.Size = New System.Drawing.Size(295, 265)
        Me.GroupBox88.TabIndex = 54
        Me.GroupBox88.TabStop = False
        Me.GroupBox88.Text = "現状の設定"
        '
        'Button100
        '
        Me.Button100.Location = New System.Drawing.Point(150, 16)
        Me.Button100.Name = "Button100"
        Me.Button100.Size = New System.Drawing.Size(92, 42)
        Me.Button100.TabIndex = 35
        Me.Button100.Text = "法線平行方向一括コピー"
        Me.Button100.UseVisualStyleBackColor = True
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(150, 59)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(92, 42)
        Me.Button101.TabIndex = 53
        Me.Button101.Text = "法線直角方向一括コピー"
        Me.Button101.UseVisualStyleBackColor = True
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Location = New System.Drawing.Point(13, 16)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(136, 20)
        Me.ComboBox22.TabIndex = 30
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(114, 81)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(35, 20)
        Me.Button102.TabIndex = 52
        Me.Button102.Text = ">>"
        Me.Button102.UseVisualStyleBackColor = True
        '
        'Button103
        '
        Me.Button103.Location = New System.Drawing.Point(12, 38)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(35, 20)
        Me.Button103.TabIndex = 31
        Me.Button103.Text = "<<"
        Me.Button103.UseVisualStyleBackColor = True
        '
        'Button104
        '
        Me.Button104.Location = New System.Drawing.Point(80, 81)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(35, 20)
        Me.Button104.TabIndex = 51
        Me.Button104.Text = ">"
        Me.Button104.UseVisualStyleBackColor = True
        '
        'Button105
        '
        Me.Button105.Location = New System.Drawing.Point(46, 38)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(35, 20)
        Me.Button105.TabIndex = 32
        Me.Button105.Text = "<"
        Me.Button105.UseVisualStyleBackColor = True
        '
        'Button106
        '
        Me.Button106.Location = New System.Drawing.Point(46, 81)
    End Sub

End Class
