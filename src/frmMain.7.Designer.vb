Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.Bt_Help0203.UseVisualStyleBackColor = True
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Location = New System.Drawing.Point(96, 193)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(523, 212)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "上部工諸元"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Txt_gm0240)
        Me.GroupBox9.Controls.Add(Me.Label201)
        Me.GroupBox9.Controls.Add(Me.Label202)
        Me.GroupBox9.Controls.Add(Me.Txt_gm0235)
        Me.GroupBox9.Controls.Add(Me.Txt_gm0234)
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.Label49)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Controls.Add(Me.Label51)
        Me.GroupBox9.Location = New System.Drawing.Point(11, 14)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(501, 38)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "ブロック諸元"
        '
        'Txt_gm0240
        '
        Me.Txt_gm0240.Location = New System.Drawing.Point(67, 14)
        Me.Txt_gm0240.Name = "Txt_gm0240"
        Me.Txt_gm0240.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0240.TabIndex = 0
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(136, 20)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(22, 12)
        Me.Label201.TabIndex = 38
        Me.Label201.Text = "(m)"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(22, 18)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(41, 12)
        Me.Label202.TabIndex = 37
        Me.Label202.Text = "床版厚"
        '
        'Txt_gm0235
        '
        Me.Txt_gm0235.Location = New System.Drawing.Point(408, 14)
        Me.Txt_gm0235.Name = "Txt_gm0235"
        Me.Txt_gm0235.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0235.TabIndex = 2
        '
        'Txt_gm0234
        '
        Me.Txt_gm0234.Location = New System.Drawing.Point(229, 14)
        Me.Txt_gm0234.Name = "Txt_gm0234"
        Me.Txt_gm0234.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0234.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(475, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 12)
        Me.Label34.TabIndex = 31
        Me.Label34.Text = "(%)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(339, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(65, 12)
        Me.Label49.TabIndex = 30
        Me.Label49.Text = "上部工勾配"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(298, 20)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(22, 12)
        Me.Label50.TabIndex = 28
        Me.Label50.Text = "(m)"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(184, 18)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(41, 12)
        Me.Label51.TabIndex = 27
        Me.Label51.Text = "舗装厚"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.GridofRCJBK_Jiju2)
        Me.GroupBox8.Location = New System.Drawing.Point(24, 55)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(183, 154)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "自重"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Chk_gm0205)
        Me.GroupBox10.Controls.Add(Me.GridofRCJBK_Sun2)
        Me.GroupBox10.Location = New System.Drawing.Point(259, 55)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(242, 154)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "上部工形状"
        '
        'Chk_gm0205
        '
        Me.Chk_gm0205.AutoSize = True
        Me.Chk_gm0205.Location = New System.Drawing.Point(8, 135)
        Me.Chk_gm0205.Name = "Chk_gm0205"
        Me.Chk_gm0205.Size = New System.Drawing.Size(159, 16)
        Me.Chk_gm0205.TabIndex = 1
        Me.Chk_gm0205.Text = "上部工梁幅－入力値とする"
        Me.Chk_gm0205.UseVisualStyleBackColor = True
        '
        'Pic_gm0220
        '
        Me.Pic_gm0220.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0220.Location = New System.Drawing.Point(96, 9)
        Me.Pic_gm0220.Name = "Pic_gm0220"
        Me.Pic_gm0220.Size = New System.Drawing.Size(523, 180)
        Me.Pic_gm0220.TabIndex = 31
        Me.Pic_gm0220.TabStop = False
        '
        'Tab_P204
        '
        Me.Tab_P204.Controls.Add(Me.Gpb_gm0206)
        Me.Tab_P204.Controls.Add(Me.GroupBox33)
        Me.Tab_P204.Controls.Add(Me.Bt_Help0204)
        Me.Tab_P204.Controls.Add(Me.Gpb_gm0205)
        Me.Tab_P204.Controls.Add(Me.Gpb_gm0204)
        Me.Tab_P204.Controls.Add(Me.Gpb_gm0203)
        Me.Tab_P204.Controls.Add(Me.Pic_gm0201)
        Me.Tab_P204.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P204.Name = "Tab_P204"
        Me.Tab_P204.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P204.TabIndex = 1
        Me.Tab_P204.Text = "受梁"
        Me.Tab_P204.UseVisualStyleBackColor = True
        '
        'Gpb_gm0206
        '
        Me.Gpb_gm0206.Controls.Add(Me.Label54)
        Me.Gpb_gm0206.Controls.Add(Me.Label55)
        Me.Gpb_gm0206.Controls.Add(Me.Txt_gm0212)
        Me.Gpb_gm0206.Location = New System.Drawing.Point(234, 326)
        Me.Gpb_gm0206.Name = "Gpb_gm0206"
        Me.Gpb_gm0206.Size = New System.Drawing.Size(143, 80)
        Me.Gpb_gm0206.TabIndex = 3
        Me.Gpb_gm0206.TabStop = False
        Me.Gpb_gm0206.Text = "単位体積重量"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(113, 33)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(6, 8)
        Me.Label54.TabIndex = 11
        Me.Label54.Text = "3"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(82, 37)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(46, 12)
        Me.Label55.TabIndex = 10
        Me.Label55.Text = "(kN/m )"
        '
        'Txt_gm0212
        '
        Me.Txt_gm0212.Location = New System.Drawing.Point(10, 32)
        Me.Txt_gm0212.Name = "Txt_gm0212"
        Me.Txt_gm0212.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0212.TabIndex = 0
        Me.Txt_gm0212.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Gpb_gm0225)
        Me.GroupBox33.Controls.Add(Me.GridofPil_Mode)
        Me.GroupBox33.Controls.Add(Me.Gpb_gm0224)
        Me.GroupBox33.Location = New System.Drawing.Point(393, 292)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(344, 116)
        Me.GroupBox33.TabIndex = 4
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "杭の考え方"
        '
        'Gpb_gm0225
        '
        Me.Gpb_gm0225.Controls.Add(Me.Opt_gm0212)
        Me.Gpb_gm0225.Controls.Add(Me.Opt_gm0211)
        Me.Gpb_gm0225.Location = New System.Drawing.Point(178, 56)
        Me.Gpb_gm0225.Name = "Gpb_gm0225"
        Me.Gpb_gm0225.Size = New System.Drawing.Size(144, 55)
        Me.Gpb_gm0225.TabIndex = 2
        Me.Gpb_gm0225.TabStop = False
        Me.Gpb_gm0225.Text = "支点部１－受梁の考慮"
        '
        'Opt_gm0212
        '
        Me.Opt_gm0212.AutoSize = True
        Me.Opt_gm0212.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0212.Name = "Opt_gm0212"
        Me.Opt_gm0212.Size = New System.Drawing.Size(76, 16)
        Me.Opt_gm0212.TabIndex = 1
        Me.Opt_gm0212.TabStop = True
        Me.Opt_gm0212.Text = "考慮しない"
        Me.Opt_gm0212.UseVisualStyleBackColor = True
        '
        'Opt_gm0211
        '
        Me.Opt_gm0211.AutoSize = True
        Me.Opt_gm0211.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0211.Name = "Opt_gm0211"
        Me.Opt_gm0211.Size = New System.Drawing.Size(66, 16)
        Me.Opt_gm0211.TabIndex = 0
        Me.Opt_gm0211.TabStop = True
        Me.Opt_gm0211.Text = "考慮する"
        Me.Opt_gm0211.UseVisualStyleBackColor = True
        '
        'Gpb_gm0224
        '
        Me.Gpb_gm0224.Controls.Add(Me.Opt_gm0210)
        Me.Gpb_gm0224.Controls.Add(Me.Opt_gm0209)
        Me.Gpb_gm0224.Location = New System.Drawing.Point(24, 56)
        Me.Gpb_gm0224.Name = "Gpb_gm0224"
        Me.Gpb_gm0224.Size = New System.Drawing.Size(144, 55)
        Me.Gpb_gm0224.TabIndex = 1
        Me.Gpb_gm0224.TabStop = False
        Me.Gpb_gm0224.Text = "支点部１－受梁の考慮"
        '
        'Opt_gm0210
        '
        Me.Opt_gm0210.AutoSize = True
        Me.Opt_gm0210.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0210.Name = "Opt_gm0210"
        Me.Opt_gm0210.Size = New System.Drawing.Size(76, 16)
        Me.Opt_gm0210.TabIndex = 1
        Me.Opt_gm0210.TabStop = True
        Me.Opt_gm0210.Text = "考慮しない"
        Me.Opt_gm0210.UseVisualStyleBackColor = True
        '
        'Opt_gm0209
        '
        Me.Opt_gm0209.AutoSize = True
        Me.Opt_gm0209.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0209.Name = "Opt_gm0209"
        Me.Opt_gm0209.Size = New System.Drawing.Size(66, 16)
        Me.Opt_gm0209.TabIndex = 0
        Me.Opt_gm0209.TabStop = True
        Me.Opt_gm0209.Text = "考慮する"
        Me.Opt_gm0209.UseVisualStyleBackColor = True
        '
        'Bt_Help0204
        '
        Me.Bt_Help0204.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0204.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0204.Name = "Bt_Help0204"
        Me.Bt_Help0204.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0204.TabIndex = 20
        Me.Bt_Help0204.Text = "ヘルプ"
        Me.Bt_Help0204.UseVisualStyleBackColor = True
        '
        'Gpb_gm0205
        '
        Me.Gpb_gm0205.Controls.Add(Me.Opt_gm0202)
        Me.Gpb_gm0205.Controls.Add(Me.Opt_gm0201)
        Me.Gpb_gm0205.Controls.Add(Me.Opt_gm0200)
        Me.Gpb_gm0205.Location = New System.Drawing.Point(27, 326)
        Me.Gpb_gm0205.Name = "Gpb_gm0205"
        Me.Gpb_gm0205.Size = New System.Drawing.Size(203, 80)
        Me.Gpb_gm0205.TabIndex = 2
        Me.Gpb_gm0205.TabStop = False
        Me.Gpb_gm0205.Text = "受梁（水平部）の断面のとり方"
        '
        'Opt_gm0202
        '
        Me.Opt_gm0202.AutoSize = True
        Me.Opt_gm0202.Location = New System.Drawing.Point(10, 56)
        Me.Opt_gm0202.Name = "Opt_gm0202"
        Me.Opt_gm0202.Size = New System.Drawing.Size(122, 16)
        Me.Opt_gm0202.TabIndex = 2
        Me.Opt_gm0202.TabStop = True
        Me.Opt_gm0202.Text = "連接部の長さを使用"
        Me.Opt_gm0202.UseVisualStyleBackColor = True
        '
        'Opt_gm0201
        '
        Me.Opt_gm0201.AutoSize = True
        Me.Opt_gm0201.Location = New System.Drawing.Point(10, 36)
        Me.Opt_gm0201.Name = "Opt_gm0201"
        Me.Opt_gm0201.Size = New System.Drawing.Size(172, 16)
        Me.Opt_gm0201.TabIndex = 1
        Me.Opt_gm0201.TabStop = True
        Me.Opt_gm0201.Text = "連接部 + 一般部の長さを使用"
        Me.Opt_gm0201.UseVisualStyleBackColor = True
        '
        'Opt_gm0200
        '
        Me.Opt_gm0200.AutoSize = True
        Me.Opt_gm0200.Location = New System.Drawing.Point(10, 16)
        Me.Opt_gm0200.Name = "Opt_gm0200"
        Me.Opt_gm0200.Size = New System.Drawing.Size(172, 16)
        Me.Opt_gm0200.TabIndex = 0
        Me.Opt_gm0200.TabStop = True
        Me.Opt_gm0200.Text = "連接部 + 杭頭部の長さを使用"
        Me.Opt_gm0200.UseVisualStyleBackColor = True
        '
        'Gpb_gm0204
        '
        Me.Gpb_gm0204.Controls.Add(Me.Chk_gm0212)
        Me.Gpb_gm0204.Controls.Add(Me.Chk_gm0211)
        Me.Gpb_gm0204.Controls.Add(Me.Pnl_gm0207)
        Me.Gpb_gm0204.Controls.Add(Me.Pnl_gm0206)
        Me.Gpb_gm0204.Controls.Add(Me.GridofGLength)
        Me.Gpb_gm0204.Controls.Add(Me.Label57)
        Me.Gpb_gm0204.Controls.Add(Me.Label58)
        Me.Gpb_gm0204.Controls.Add(Me.Txt_gm0209)
        Me.Gpb_gm0204.Controls.Add(Me.Label59)
        Me.Gpb_gm0204.Controls.Add(Me.Label60)
        Me.Gpb_gm0204.Controls.Add(Me.Txt_gm0208)
        Me.Gpb_gm0204.Location = New System.Drawing.Point(27, 160)
        Me.Gpb_gm0204.Name = "Gpb_gm0204"
        Me.Gpb_gm0204.Size = New System.Drawing.Size(350, 162)
        Me.Gpb_gm0204.TabIndex = 1
        Me.Gpb_gm0204.TabStop = False
        Me.Gpb_gm0204.Text = "受梁－断面諸元"
        '
        'Chk_gm0212
        '
        Me.Chk_gm0212.AutoSize = True
        Me.Chk_gm0212.Location = New System.Drawing.Point(199, 40)
        Me.Chk_gm0212.Name = "Chk_gm0212"
        Me.Chk_gm0212.Size = New System.Drawing.Size(120, 16)
        Me.Chk_gm0212.TabIndex = 4
        Me.Chk_gm0212.Text = "XX列目の形状変更"
        Me.Chk_gm0212.UseVisualStyleBackColor = True
        '
        'Chk_gm0211
        '
        Me.Chk_gm0211.AutoSize = True
        Me.Chk_gm0211.Location = New System.Drawing.Point(199, 19)
        Me.Chk_gm0211.Name = "Chk_gm0211"
        Me.Chk_gm0211.Size = New System.Drawing.Size(120, 16)
        Me.Chk_gm0211.TabIndex = 3
        Me.Chk_gm0211.Text = "XX列目の形状変更"
        Me.Chk_gm0211.UseVisualStyleBackColor = True
        '
        'Pnl_gm0207
        '
        Me.Pnl_gm0207.Controls.Add(Me.Label255)
        Me.Pnl_gm0207.Controls.Add(Me.Label256)
        Me.Pnl_gm0207.Controls.Add(Me.Label257)
        Me.Pnl_gm0207.Controls.Add(Me.Label258)
        Me.Pnl_gm0207.Controls.Add(Me.Txt_gm0243)
        Me.Pnl_gm0207.Controls.Add(Me.Txt_gm0245)
        Me.Pnl_gm0207.Location = New System.Drawing.Point(223, 108)
        Me.Pnl_gm0207.Name = "Pnl_gm0207"
        Me.Pnl_gm0207.Size = New System.Drawing.Size(123, 45)
        Me.Pnl_gm0207.TabIndex = 6
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(4, 27)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(20, 12)
        Me.Label255.TabIndex = 12
        Me.Label255.Text = "l' ："
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(1, 6)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(23, 12)
        Me.Label256.TabIndex = 11
        Me.Label256.Text = "k' ："
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(98, 29)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(22, 12)
        Me.Label257.TabIndex = 10
        Me.Label257.Text = "(m)"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(98, 8)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(22, 12)
        Me.Label258.TabIndex = 9
        Me.Label258.Text = "(m)"
        '
        'Txt_gm0243
        '
        Me.Txt_gm0243.Location = New System.Drawing.Point(27, 2)
        Me.Txt_gm0243.Name = "Txt_gm0243"
        Me.Txt_gm0243.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0243.TabIndex = 3
        Me.Txt_gm0243.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0245
        '
        Me.Txt_gm0245.Location = New System.Drawing.Point(27, 23)
        Me.Txt_gm0245.Name = "Txt_gm0245"
        Me.Txt_gm0245.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0245.TabIndex = 3
        Me.Txt_gm0245.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnl_gm0206
        '
        Me.Pnl_gm0206.Controls.Add(Me.Label260)
        Me.Pnl_gm0206.Controls.Add(Me.Label399)
        Me.Pnl_gm0206.Controls.Add(Me.Label277)
        Me.Pnl_gm0206.Controls.Add(Me.Label275)
        Me.Pnl_gm0206.Controls.Add(Me.Txt_gm0242)
        Me.Pnl_gm0206.Controls.Add(Me.Txt_gm0244)
        Me.Pnl_gm0206.Location = New System.Drawing.Point(223, 60)
        Me.Pnl_gm0206.Name = "Pnl_gm0206"
        Me.Pnl_gm0206.Size = New System.Drawing.Size(123, 45)
        Me.Pnl_gm0206.TabIndex = 5
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(6, 27)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(18, 12)
        Me.Label260.TabIndex = 12
        Me.Label260.Text = "l ："
        '
        'Label399
        '
        Me.Label399.AutoSize = True
        Me.Label399.Location = New System.Drawing.Point(3, 6)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(21, 12)
        Me.Label399.TabIndex = 11
        Me.Label399.Text = "k ："
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(98, 29)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(22, 12)
        Me.Label277.TabIndex = 10
        Me.Label277.Text = "(m)"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(98, 8)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(22, 12)
        Me.Label275.TabIndex = 9
        Me.Label275.Text = "(m)"
        '
        'Txt_gm0242
        '
        Me.Txt_gm0242.Location = New System.Drawing.Point(27, 2)
        Me.Txt_gm0242.Name = "Txt_gm0242"
        Me.Txt_gm0242.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0242.TabIndex = 2
        Me.Txt_gm0242.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0244
        '
        Me.Txt_gm0244.Location = New System.Drawing.Point(27, 23)
        Me.Txt_gm0244.Name = "Txt_gm0244"
        Me.Txt_gm0244.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0244.TabIndex = 2
        Me.Txt_gm0244.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(168, 44)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(22, 12)
        Me.Label57.TabIndex = 8
        Me.Label57.Text = "(m)"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(30, 41)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(49, 12)
        Me.Label58.TabIndex = 7
        Me.Label58.Text = "g        ："
        '
        'Txt_gm0209
        '
        Me.Txt_gm0209.Location = New System.Drawing.Point(80, 37)
        Me.Txt_gm0209.Name = "Txt_gm0209"
        Me.Txt_gm0209.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0209.TabIndex = 1
        Me.Txt_gm0209.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(168, 24)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(22, 12)
        Me.Label59.TabIndex = 5
        Me.Label59.Text = "(m)"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(32, 21)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(47, 12)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "f        ："
        '
        'Txt_gm0208
        '
        Me.Txt_gm0208.Location = New System.Drawing.Point(80, 17)
        Me.Txt_gm0208.Name = "Txt_gm0208"
        Me.Txt_gm0208.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0208.TabIndex = 0
        Me.Txt_gm0208.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0203
        '
        Me.Gpb_gm0203.Controls.Add(Me.Lbl_gm0212)
        Me.Gpb_gm0203.Controls.Add(Me.Chk_gm0201)
        Me.Gpb_gm0203.Controls.Add(Me.GridofPCJBK_Uke)
        Me.Gpb_gm0203.Controls.Add(Me.Lbl_gm0211)
        Me.Gpb_gm0203.Controls.Add(Me.Lbl_gm0210)
        Me.Gpb_gm0203.Controls.Add(Me.Txt_gm0211)
        Me.Gpb_gm0203.Controls.Add(Me.Txt_gm0210)
        Me.Gpb_gm0203.Controls.Add(Me.Pnl_gm0200)
        Me.Gpb_gm0203.Location = New System.Drawing.Point(27, 19)
        Me.Gpb_gm0203.Name = "Gpb_gm0203"
        Me.Gpb_gm0203.Size = New System.Drawing.Size(350, 136)
        Me.Gpb_gm0203.TabIndex = 0
        Me.Gpb_gm0203.TabStop = False
        Me.Gpb_gm0203.Text = "受梁－桁長諸元"
        '
        'Lbl_gm0212
        '
        Me.Lbl_gm0212.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_gm0212.Location = New System.Drawing.Point(238, 109)
        Me.Lbl_gm0212.Name = "Lbl_gm0212"
        Me.Lbl_gm0212.Size = New System.Drawing.Size(69, 19)
        Me.Lbl_gm0212.TabIndex = 10
        Me.Lbl_gm0212.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Chk_gm0201
        '
        Me.Chk_gm0201.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk_gm0201.Location = New System.Drawing.Point(228, 14)
        Me.Chk_gm0201.Name = "Chk_gm0201"
        Me.Chk_gm0201.Size = New System.Drawing.Size(85, 24)
        Me.Chk_gm0201.TabIndex = 2
        Me.Chk_gm0201.Text = "入力切替"
        Me.Chk_gm0201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0201.UseVisualStyleBackColor = True
        '
        'Lbl_gm0211
        '
        Me.Lbl_gm0211.Location = New System.Drawing.Point(216, 83)
        Me.Lbl_gm0211.Name = "Lbl_gm0211"
        Me.Lbl_gm0211.Size = New System.Drawing.Size(100, 24)
        Me.Lbl_gm0211.TabIndex = 24
        Me.Lbl_gm0211.Text = "桁長諸元により　　算定した受梁長(m)"
        '
        'Lbl_gm0210
        '
        Me.Lbl_gm0210.AutoSize = True
        Me.Lbl_gm0210.Location = New System.Drawing.Point(218, 45)
        Me.Lbl_gm0210.Name = "Lbl_gm0210"
        Me.Lbl_gm0210.Size = New System.Drawing.Size(98, 12)
        Me.Lbl_gm0210.TabIndex = 23
        Me.Lbl_gm0210.Text = "受梁長　　　　  (m)"
        '
        'Txt_gm0211
        '
        Me.Txt_gm0211.Location = New System.Drawing.Point(525, 86)
        Me.Txt_gm0211.Name = "Txt_gm0211"
        Me.Txt_gm0211.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0211.TabIndex = 4
        Me.Txt_gm0211.TabStop = False
        Me.Txt_gm0211.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0210
        '
        Me.Txt_gm0210.Location = New System.Drawing.Point(238, 59)
        Me.Txt_gm0210.Name = "Txt_gm0210"
        Me.Txt_gm0210.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0210.TabIndex = 3
        Me.Txt_gm0210.TabStop = False
        Me.Txt_gm0210.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnl_gm0200
        '
        Me.Pnl_gm0200.Controls.Add(Me.Label70)
        Me.Pnl_gm0200.Controls.Add(Me.Txt_gm0203)
        Me.Pnl_gm0200.Controls.Add(Me.Label69)
        Me.Pnl_gm0200.Controls.Add(Me.Txt_gm0204)
        Me.Pnl_gm0200.Controls.Add(Me.Label68)
        Me.Pnl_gm0200.Controls.Add(Me.Label67)
        Me.Pnl_gm0200.Controls.Add(Me.Label61)
        Me.Pnl_gm0200.Controls.Add(Me.Txt_gm0205)
        Me.Pnl_gm0200.Controls.Add(Me.Label66)
        Me.Pnl_gm0200.Controls.Add(Me.Label62)
        Me.Pnl_gm0200.Controls.Add(Me.Label65)
        Me.Pnl_gm0200.Controls.Add(Me.Txt_gm0207)
        Me.Pnl_gm0200.Controls.Add(Me.Txt_gm0206)
        Me.Pnl_gm0200.Controls.Add(Me.Label63)
        Me.Pnl_gm0200.Controls.Add(Me.Label64)
        Me.Pnl_gm0200.Location = New System.Drawing.Point(26, 17)
        Me.Pnl_gm0200.Name = "Pnl_gm0200"
        Me.Pnl_gm0200.Size = New System.Drawing.Size(176, 110)
        Me.Pnl_gm0200.TabIndex = 0
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(4, 6)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(49, 12)
        Me.Label70.TabIndex = 1
        Me.Label70.Text = "a        ："
        '
        'Txt_gm0203
        '
        Me.Txt_gm0203.Location = New System.Drawing.Point(54, 2)
        Me.Txt_gm0203.Name = "Txt_gm0203"
        Me.Txt_gm0203.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0203.TabIndex = 0
        Me.Txt_gm0203.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(142, 9)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(22, 12)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "(m)"
        '
        'Txt_gm0204
        '
        Me.Txt_gm0204.Location = New System.Drawing.Point(54, 23)
        Me.Txt_gm0204.Name = "Txt_gm0204"
        Me.Txt_gm0204.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0204.TabIndex = 1
        Me.Txt_gm0204.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(4, 27)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(49, 12)
        Me.Label68.TabIndex = 4
        Me.Label68.Text = "b        ："
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(142, 30)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(22, 12)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = "(m)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(142, 93)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(22, 12)
        Me.Label61.TabIndex = 14
        Me.Label61.Text = "(m)"
        '
        'Txt_gm0205
        '
        Me.Txt_gm0205.Location = New System.Drawing.Point(54, 44)
        Me.Txt_gm0205.Name = "Txt_gm0205"
        Me.Txt_gm0205.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0205.TabIndex = 2
        Me.Txt_gm0205.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(4, 48)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(49, 12)
        Me.Label66.TabIndex = 7
        Me.Label66.Text = "c        ："
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(4, 90)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(49, 12)
        Me.Label62.TabIndex = 13
        Me.Label62.Text = "e        ："
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(142, 51)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(22, 12)
        Me.Label65.TabIndex = 8
        Me.Label65.Text = "(m)"
        '
        'Txt_gm0207
        '
        Me.Txt_gm0207.Location = New System.Drawing.Point(54, 86)
        Me.Txt_gm0207.Name = "Txt_gm0207"
        Me.Txt_gm0207.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0207.TabIndex = 4
        Me.Txt_gm0207.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0206
        '
        Me.Txt_gm0206.Location = New System.Drawing.Point(54, 65)
        Me.Txt_gm0206.Name = "Txt_gm0206"
        Me.Txt_gm0206.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0206.TabIndex = 3
        Me.Txt_gm0206.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(142, 72)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(22, 12)
        Me.Label63.TabIndex = 11
        Me.Label63.Text = "(m)"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(4, 69)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(49, 12)
        Me.Label64.TabIndex = 10
        Me.Label64.Text = "d        ："
        '
        'Pic_gm0201
        '
        Me.Pic_gm0201.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0201.Location = New System.Drawing.Point(393, 24)
        Me.Pic_gm0201.Name = "Pic_gm0201"
        Me.Pic_gm0201.Size = New System.Drawing.Size(344, 266)
        Me.Pic_gm0201.TabIndex = 25
        Me.Pic_gm0201.TabStop = False
        '
        'Tab_P205
        '
        Me.Tab_P205.Controls.Add(Me.Gpb_gm0207)
        Me.Tab_P205.Controls.Add(Me.Pic_gm0202)
        Me.Tab_P205.Controls.Add(Me.Gpb_gm0208)
        Me.Tab_P205.Controls.Add(Me.Bt_Help0205)
        Me.Tab_P205.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P205.Name = "Tab_P205"
        Me.Tab_P205.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P205.TabIndex = 2
        Me.Tab_P205.Text = "ホロー桁（断面）"
        Me.Tab_P205.UseVisualStyleBackColor = True
        '
        'Gpb_gm0207
        '
        Me.Gpb_gm0207.Controls.Add(Me.Chk_gm0202)
        Me.Gpb_gm0207.Controls.Add(Me.GridofHoro1)
        Me.Gpb_gm0207.Controls.Add(Me.GridofHoro0)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0224)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0223)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0222)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0221)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0220)
        Me.Gpb_gm0207.Controls.Add(Me.Label160)
        Me.Gpb_gm0207.Controls.Add(Me.Label159)
        Me.Gpb_gm0207.Controls.Add(Me.Label158)
        Me.Gpb_gm0207.Controls.Add(Me.Txt_gm0214)
        Me.Gpb_gm0207.Controls.Add(Me.Label71)
        Me.Gpb_gm0207.Controls.Add(Me.Txt_gm0213)
        Me.Gpb_gm0207.Controls.Add(Me.Label72)
        Me.Gpb_gm0207.Controls.Add(Me.Label73)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0203)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0202)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0201)
        Me.Gpb_gm0207.Controls.Add(Me.Btn_gm0200)
        Me.Gpb_gm0207.Controls.Add(Me.Label74)
        Me.Gpb_gm0207.Controls.Add(Me.Cmb_gm0200)
        Me.Gpb_gm0207.Location = New System.Drawing.Point(41, 12)
        Me.Gpb_gm0207.Name = "Gpb_gm0207"
        Me.Gpb_gm0207.Size = New System.Drawing.Size(300, 280)
        Me.Gpb_gm0207.TabIndex = 0
        Me.Gpb_gm0207.TabStop = False
        Me.Gpb_gm0207.Text = "断面性能"
        '
        'Chk_gm0202
        '
        Me.Chk_gm0202.AutoSize = True
        Me.Chk_gm0202.Location = New System.Drawing.Point(10, 256)
        Me.Chk_gm0202.Name = "Chk_gm0202"
        Me.Chk_gm0202.Size = New System.Drawing.Size(187, 16)
        Me.Chk_gm0202.TabIndex = 13
        Me.Chk_gm0202.Text = "ホロー桁　支点部　中空部の変更"
        Me.Chk_gm0202.UseVisualStyleBackColor = True
        '
        'Btn_gm0224
        '
        Me.Btn_gm0224.Location = New System.Drawing.Point(201, 252)
        Me.Btn_gm0224.Name = "Btn_gm0224"
        Me.Btn_gm0224.Size = New System.Drawing.Size(89, 23)
        Me.Btn_gm0224.TabIndex = 1
        Me.Btn_gm0224.Text = "中空部　編集"
        Me.Btn_gm0224.UseVisualStyleBackColor = True
        '
        'Btn_gm0223
        '
        Me.Btn_gm0223.Location = New System.Drawing.Point(220, 16)
        Me.Btn_gm0223.Name = "Btn_gm0223"
        Me.Btn_gm0223.Size = New System.Drawing.Size(68, 21)
        Me.Btn_gm0223.TabIndex = 6
        Me.Btn_gm0223.Text = "ﾌｧｲﾙ読込"
        Me.Btn_gm0223.UseVisualStyleBackColor = True
        '
        'Btn_gm0222
        '
        Me.Btn_gm0222.Location = New System.Drawing.Point(220, 37)
        Me.Btn_gm0222.Name = "Btn_gm0222"
        Me.Btn_gm0222.Size = New System.Drawing.Size(68, 21)
        Me.Btn_gm0222.TabIndex = 8
        Me.Btn_gm0222.Text = "削除"
        Me.Btn_gm0222.UseVisualStyleBackColor = True
        '
        'Btn_gm0221
        '
        Me.Btn_gm0221.Location = New System.Drawing.Point(152, 37)
        Me.Btn_gm0221.Name = "Btn_gm0221"
        Me.Btn_gm0221.Size = New System.Drawing.Size(68, 21)
        Me.Btn_gm0221.TabIndex = 7
        Me.Btn_gm0221.Text = "編集"
        Me.Btn_gm0221.UseVisualStyleBackColor = True
        '
        'Btn_gm0220
        '
        Me.Btn_gm0220.Location = New System.Drawing.Point(152, 16)
        Me.Btn_gm0220.Name = "Btn_gm0220"
        Me.Btn_gm0220.Size = New System.Drawing.Size(68, 21)
        Me.Btn_gm0220.TabIndex = 5
        Me.Btn_gm0220.Text = "新規追加"
        Me.Btn_gm0220.UseVisualStyleBackColor = True
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(211, 215)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(25, 12)
        Me.Label160.TabIndex = 17
        Me.Label160.Text = "(本)"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(212, 237)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(22, 12)
        Me.Label159.TabIndex = 16
        Me.Label159.Text = "(m)"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(30, 233)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(87, 12)
        Me.Label158.TabIndex = 15
        Me.Label158.Text = "連結部の割増厚"
        '
        'Txt_gm0214
        '
        Me.Txt_gm0214.Location = New System.Drawing.Point(143, 230)
        Me.Txt_gm0214.Name = "Txt_gm0214"
        Me.Txt_gm0214.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0214.TabIndex = 12
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(30, 212)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(41, 12)
        Me.Label71.TabIndex = 13
        Me.Label71.Text = "桁本数"
        '
        'Txt_gm0213
        '
        Me.Txt_gm0213.Location = New System.Drawing.Point(143, 209)
        Me.Txt_gm0213.Name = "Txt_gm0213"
        Me.Txt_gm0213.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0213.TabIndex = 11
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(150, 62)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(92, 12)
        Me.Label72.TabIndex = 11
        Me.Label72.Text = "PC鋼材換算断面"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(11, 63)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(91, 12)
        Me.Label73.TabIndex = 10
        Me.Label73.Text = "コンクリート総断面"
        '
        'Btn_gm0203
        '
        Me.Btn_gm0203.Location = New System.Drawing.Point(117, 38)
        Me.Btn_gm0203.Name = "Btn_gm0203"
        Me.Btn_gm0203.Size = New System.Drawing.Size(31, 20)
        Me.Btn_gm0203.TabIndex = 4
        Me.Btn_gm0203.Text = ">>"
        Me.Btn_gm0203.UseVisualStyleBackColor = True
        '
        'Btn_gm0202
        '
        Me.Btn_gm0202.Location = New System.Drawing.Point(87, 38)
        Me.Btn_gm0202.Name = "Btn_gm0202"
        Me.Btn_gm0202.Size = New System.Drawing.Size(31, 20)
        Me.Btn_gm0202.TabIndex = 3
        Me.Btn_gm0202.Text = ">"
        Me.Btn_gm0202.UseVisualStyleBackColor = True
        '
        'Btn_gm0201
        '
        Me.Btn_gm0201.Location = New System.Drawing.Point(57, 38)
        Me.Btn_gm0201.Name = "Btn_gm0201"
        Me.Btn_gm0201.Size = New System.Drawing.Size(31, 20)
        Me.Btn_gm0201.TabIndex = 2
        Me.Btn_gm0201.Text = "<"
        Me.Btn_gm0201.UseVisualStyleBackColor = True
        '
        'Btn_gm0200
        '
        Me.Btn_gm0200.Location = New System.Drawing.Point(27, 38)
        Me.Btn_gm0200.Name = "Btn_gm0200"
        Me.Btn_gm0200.Size = New System.Drawing.Size(31, 20)
        Me.Btn_gm0200.TabIndex = 1
        Me.Btn_gm0200.Text = "<<"
        Me.Btn_gm0200.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(9, 18)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(17, 30)
        Me.Label74.TabIndex = 2
        Me.Label74.Text = "名称"
        '
        'Cmb_gm0200
        '
        Me.Cmb_gm0200.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0200.FormattingEnabled = True
        Me.Cmb_gm0200.Location = New System.Drawing.Point(28, 17)
        Me.Cmb_gm0200.Name = "Cmb_gm0200"
        Me.Cmb_gm0200.Size = New System.Drawing.Size(120, 20)
        Me.Cmb_gm0200.TabIndex = 0
        '
        'Pic_gm0202
        '
        Me.Pic_gm0202.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0202.Location = New System.Drawing.Point(383, 28)
        Me.Pic_gm0202.Name = "Pic_gm0202"
        Me.Pic_gm0202.Size = New System.Drawing.Size(344, 350)
        Me.Pic_gm0202.TabIndex = 24
        Me.Pic_gm0202.TabStop = False
        '
        'Gpb_gm0208
        '
        Me.Gpb_gm0208.Controls.Add(Me.Label75)
        Me.Gpb_gm0208.Controls.Add(Me.Label76)
        Me.Gpb_gm0208.Controls.Add(Me.Label161)
        Me.Gpb_gm0208.Controls.Add(Me.Label77)
        Me.Gpb_gm0208.Controls.Add(Me.Txt_gm0218)
        Me.Gpb_gm0208.Controls.Add(Me.Txt_gm0217)
        Me.Gpb_gm0208.Controls.Add(Me.Txt_gm0216)
        Me.Gpb_gm0208.Controls.Add(Me.Label78)
        Me.Gpb_gm0208.Controls.Add(Me.Label79)
        Me.Gpb_gm0208.Controls.Add(Me.Txt_gm0215)
        Me.Gpb_gm0208.Controls.Add(Me.Label164)
        Me.Gpb_gm0208.Controls.Add(Me.Label80)
        Me.Gpb_gm0208.Location = New System.Drawing.Point(41, 289)
        Me.Gpb_gm0208.Name = "Gpb_gm0208"
        Me.Gpb_gm0208.Size = New System.Drawing.Size(300, 88)
        Me.Gpb_gm0208.TabIndex = 1
        Me.Gpb_gm0208.TabStop = False
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(265, 24)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(6, 8)
        Me.Label75.TabIndex = 10
        Me.Label75.Text = "2"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(225, 28)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(55, 12)
        Me.Label76.TabIndex = 11
        Me.Label76.Text = "(kN/mm )"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(226, 14)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(57, 12)
        Me.Label161.TabIndex = 24
        Me.Label161.Text = "ヤング係数"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(13, 62)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(79, 12)
        Me.Label77.TabIndex = 9
        Me.Label77.Text = "桁間コンクリート"
        '
        'Txt_gm0218
        '
        Me.Txt_gm0218.Location = New System.Drawing.Point(222, 62)
        Me.Txt_gm0218.Name = "Txt_gm0218"
        Me.Txt_gm0218.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0218.TabIndex = 3
        '
        'Txt_gm0217
        '
        Me.Txt_gm0217.Location = New System.Drawing.Point(143, 62)
        Me.Txt_gm0217.Name = "Txt_gm0217"
        Me.Txt_gm0217.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0217.TabIndex = 1
        '
        'Txt_gm0216
        '
        Me.Txt_gm0216.Location = New System.Drawing.Point(222, 42)
        Me.Txt_gm0216.Name = "Txt_gm0216"
        Me.Txt_gm0216.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0216.TabIndex = 2
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(186, 23)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(6, 8)
        Me.Label78.TabIndex = 6
        Me.Label78.Text = "3"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(15, 42)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(46, 12)
        Me.Label79.TabIndex = 5
        Me.Label79.Text = "ホロー桁"
        '
        'Txt_gm0215
        '
        Me.Txt_gm0215.Location = New System.Drawing.Point(143, 42)
        Me.Txt_gm0215.Name = "Txt_gm0215"
        Me.Txt_gm0215.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0215.TabIndex = 0
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(137, 12)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(77, 12)
        Me.Label164.TabIndex = 21
        Me.Label164.Text = "単位体積重量"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(155, 28)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(46, 12)
        Me.Label80.TabIndex = 7
        Me.Label80.Text = "(kN/m )"
        '
        'Bt_Help0205
        '
        Me.Bt_Help0205.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0205.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0205.Name = "Bt_Help0205"
        Me.Bt_Help0205.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0205.TabIndex = 2
        Me.Bt_Help0205.Text = "ヘルプ"
        Me.Bt_Help0205.UseVisualStyleBackColor = True
        '
        'Tab_P206
        '
        Me.Tab_P206.Controls.Add(Me.Bt_Help0206)
        Me.Tab_P206.Controls.Add(Me.Gpb_gm0209)
        Me.Tab_P206.Controls.Add(Me.Pic_gm0203)
        Me.Tab_P206.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P206.Name = "Tab_P206"
        Me.Tab_P206.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P206.TabIndex = 5
        Me.Tab_P206.Text = "ホロー桁（断面・支点部）"
        Me.Tab_P206.UseVisualStyleBackColor = True
        '
        'Bt_Help0206
        '
        Me.Bt_Help0206.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0206.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0206.Name = "Bt_Help0206"
        Me.Bt_Help0206.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0206.TabIndex = 27
        Me.Bt_Help0206.Text = "ヘルプ"
        Me.Bt_Help0206.UseVisualStyleBackColor = True
        '
        'Gpb_gm0209
        '
        Me.Gpb_gm0209.Controls.Add(Me.Lbl_gm0220)
        Me.Gpb_gm0209.Controls.Add(Me.GridofHoro3)
        Me.Gpb_gm0209.Controls.Add(Me.GridofHoro2)
        Me.Gpb_gm0209.Controls.Add(Me.Label188)
        Me.Gpb_gm0209.Controls.Add(Me.Label198)
        Me.Gpb_gm0209.Controls.Add(Me.Label199)
        Me.Gpb_gm0209.Location = New System.Drawing.Point(41, 12)
        Me.Gpb_gm0209.Name = "Gpb_gm0209"
        Me.Gpb_gm0209.Size = New System.Drawing.Size(300, 216)
        Me.Gpb_gm0209.TabIndex = 0
        Me.Gpb_gm0209.TabStop = False
        Me.Gpb_gm0209.Text = "断面性能"
        '
        'Lbl_gm0220
        '
        Me.Lbl_gm0220.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_gm0220.Location = New System.Drawing.Point(28, 17)
        Me.Lbl_gm0220.Name = "Lbl_gm0220"
        Me.Lbl_gm0220.Size = New System.Drawing.Size(120, 20)
        Me.Lbl_gm0220.TabIndex = 0
        Me.Lbl_gm0220.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(150, 62)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(92, 12)
        Me.Label188.TabIndex = 11
        Me.Label188.Text = "PC鋼材換算断面"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(11, 63)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(91, 12)
        Me.Label198.TabIndex = 10
        Me.Label198.Text = "コンクリート総断面"
        '
        'Label199
        '
        Me.Label199.Location = New System.Drawing.Point(9, 18)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(17, 30)
        Me.Label199.TabIndex = 2
        Me.Label199.Text = "名称"
        '
        'Pic_gm0203
        '
        Me.Pic_gm0203.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0203.Location = New System.Drawing.Point(383, 28)
        Me.Pic_gm0203.Name = "Pic_gm0203"
        Me.Pic_gm0203.Size = New System.Drawing.Size(344, 350)
        Me.Pic_gm0203.TabIndex = 26
        Me.Pic_gm0203.TabStop = False
        '
        'Tab_P207
        '
        Me.Tab_P207.Controls.Add(Me.Bt_Help0207)
        Me.Tab_P207.Controls.Add(Me.Gpb_gm0211)
        Me.Tab_P207.Controls.Add(Me.Pic_gm0204)
        Me.Tab_P207.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P207.Name = "Tab_P207"
        Me.Tab_P207.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P207.TabIndex = 3
        Me.Tab_P207.Text = "ホロー桁（桁長）"
        Me.Tab_P207.UseVisualStyleBackColor = True
        '
        'Bt_Help0207
        '
        Me.Bt_Help0207.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0207.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0207.Name = "Bt_Help0207"
        Me.Bt_Help0207.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0207.TabIndex = 2
        Me.Bt_Help0207.Text = "ヘルプ"
        Me.Bt_Help0207.UseVisualStyleBackColor = True
        '
        'Gpb_gm0211
        '
        Me.Gpb_gm0211.Controls.Add(Me.GridofHoroLen)
        Me.Gpb_gm0211.Controls.Add(Me.GroupBox5)
        Me.Gpb_gm0211.Controls.Add(Me.Chk_gm0200)
        Me.Gpb_gm0211.Location = New System.Drawing.Point(7, 17)
        Me.Gpb_gm0211.Name = "Gpb_gm0211"
        Me.Gpb_gm0211.Size = New System.Drawing.Size(753, 200)
        Me.Gpb_gm0211.TabIndex = 1
        Me.Gpb_gm0211.TabStop = False
        Me.Gpb_gm0211.Text = "桁長諸元"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Opt_gm0214)
        Me.GroupBox5.Controls.Add(Me.Opt_gm0213)
        Me.GroupBox5.Location = New System.Drawing.Point(62, 14)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(282, 35)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "荷重の考え方"
        '
        'Opt_gm0214
        '
        Me.Opt_gm0214.AutoSize = True
        Me.Opt_gm0214.Location = New System.Drawing.Point(144, 14)
        Me.Opt_gm0214.Name = "Opt_gm0214"
        Me.Opt_gm0214.Size = New System.Drawing.Size(109, 16)
        Me.Opt_gm0214.TabIndex = 1
        Me.Opt_gm0214.TabStop = True
        Me.Opt_gm0214.Text = "GLの長さから算定"
        Me.Opt_gm0214.UseVisualStyleBackColor = True
        '
        'Opt_gm0213
        '
        Me.Opt_gm0213.AutoSize = True
        Me.Opt_gm0213.Location = New System.Drawing.Point(15, 14)
        Me.Opt_gm0213.Name = "Opt_gm0213"
        Me.Opt_gm0213.Size = New System.Drawing.Size(109, 16)
        Me.Opt_gm0213.TabIndex = 0
        Me.Opt_gm0213.TabStop = True
        Me.Opt_gm0213.Text = "KSの長さから算定"
        Me.Opt_gm0213.UseVisualStyleBackColor = True
        '
        'Chk_gm0200
        '
        Me.Chk_gm0200.AutoSize = True
        Me.Chk_gm0200.Location = New System.Drawing.Point(385, 28)
        Me.Chk_gm0200.Name = "Chk_gm0200"
        Me.Chk_gm0200.Size = New System.Drawing.Size(106, 16)
        Me.Chk_gm0200.TabIndex = 0
        Me.Chk_gm0200.Text = "桁長の入力判定"
        Me.Chk_gm0200.UseVisualStyleBackColor = True
        '
        'Pic_gm0204
        '
        Me.Pic_gm0204.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0204.Location = New System.Drawing.Point(19, 220)
        Me.Pic_gm0204.Name = "Pic_gm0204"
        Me.Pic_gm0204.Size = New System.Drawing.Size(724, 200)
        Me.Pic_gm0204.TabIndex = 24
        Me.Pic_gm0204.TabStop = False
        '
        'Tab_P208
        '
        Me.Tab_P208.Controls.Add(Me.GroupBox34)
        Me.Tab_P208.Controls.Add(Me.GroupBox31)
        Me.Tab_P208.Controls.Add(Me.Bt_Help0208)
        Me.Tab_P208.Controls.Add(Me.Gpb_gm0212)
        Me.Tab_P208.Controls.Add(Me.Pic_gm0205)
        Me.Tab_P208.Controls.Add(Me.Gpb_gm0213)
        Me.Tab_P208.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P208.Name = "Tab_P208"
        Me.Tab_P208.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P208.TabIndex = 4
        Me.Tab_P208.Text = "橋面工"
        Me.Tab_P208.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Chk_gm0214)
        Me.GroupBox34.Controls.Add(Me.Chk_gm0213)
        Me.GroupBox34.Location = New System.Drawing.Point(365, 374)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(367, 40)
        Me.GroupBox34.TabIndex = 24
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "連結部－舗装厚の考慮"
        '
        'Chk_gm0214
        '
        Me.Chk_gm0214.AutoSize = True
        Me.Chk_gm0214.Location = New System.Drawing.Point(221, 17)
        Me.Chk_gm0214.Name = "Chk_gm0214"
        Me.Chk_gm0214.Size = New System.Drawing.Size(96, 16)
        Me.Chk_gm0214.TabIndex = 24
        Me.Chk_gm0214.Text = "受梁平行方向"
        Me.Chk_gm0214.UseVisualStyleBackColor = True
        '
        'Chk_gm0213
        '
        Me.Chk_gm0213.AutoSize = True
        Me.Chk_gm0213.Location = New System.Drawing.Point(47, 17)
        Me.Chk_gm0213.Name = "Chk_gm0213"
        Me.Chk_gm0213.Size = New System.Drawing.Size(96, 16)
        Me.Chk_gm0213.TabIndex = 23
        Me.Chk_gm0213.Text = "受梁直角方向"
        Me.Chk_gm0213.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label549)
        Me.GroupBox31.Controls.Add(Me.Label548)
        Me.GroupBox31.Controls.Add(Me.Label546)
        Me.GroupBox31.Controls.Add(Me.Label547)
        Me.GroupBox31.Controls.Add(Me.Txt_gm0228)
        Me.GroupBox31.Controls.Add(Me.Txt_gm0227)
        Me.GroupBox31.Controls.Add(Me.GroupBox32)
        Me.GroupBox31.Location = New System.Drawing.Point(33, 205)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(304, 125)
        Me.GroupBox31.TabIndex = 1
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "車止め"
        '
        'Label549
        '
        Me.Label549.AutoSize = True
        Me.Label549.Location = New System.Drawing.Point(23, 64)
        Me.Label549.Name = "Label549"
        Me.Label549.Size = New System.Drawing.Size(25, 12)
        Me.Label549.TabIndex = 56
        Me.Label549.Text = "高さ"
        '
        'Label548
        '
        Me.Label548.AutoSize = True
        Me.Label548.Location = New System.Drawing.Point(23, 23)
        Me.Label548.Name = "Label548"
        Me.Label548.Size = New System.Drawing.Size(17, 12)
        Me.Label548.TabIndex = 55
        Me.Label548.Text = "幅"
        '
        'Label546
        '
        Me.Label546.AutoSize = True
        Me.Label546.Location = New System.Drawing.Point(87, 83)
        Me.Label546.Name = "Label546"
        Me.Label546.Size = New System.Drawing.Size(22, 12)
        Me.Label546.TabIndex = 54
        Me.Label546.Text = "(m)"
        '
        'Label547
        '
        Me.Label547.AutoSize = True
        Me.Label547.Location = New System.Drawing.Point(87, 43)
        Me.Label547.Name = "Label547"
        Me.Label547.Size = New System.Drawing.Size(22, 12)
        Me.Label547.TabIndex = 53
        Me.Label547.Text = "(m)"
        '
        'Txt_gm0228
        '
        Me.Txt_gm0228.Location = New System.Drawing.Point(19, 79)
        Me.Txt_gm0228.Name = "Txt_gm0228"
        Me.Txt_gm0228.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0228.TabIndex = 1
        '
        'Txt_gm0227
        '
        Me.Txt_gm0227.Location = New System.Drawing.Point(19, 39)
        Me.Txt_gm0227.Name = "Txt_gm0227"
        Me.Txt_gm0227.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0227.TabIndex = 0
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Chk_gm0210)
        Me.GroupBox32.Controls.Add(Me.Chk_gm0209)
        Me.GroupBox32.Controls.Add(Me.Chk_gm0208)
        Me.GroupBox32.Controls.Add(Me.Lbl_gm0204)
        Me.GroupBox32.Controls.Add(Me.Lbl_gm0203)
        Me.GroupBox32.Controls.Add(Me.Lbl_gm0202)
        Me.GroupBox32.Controls.Add(Me.Lbl_gm0201)
        Me.GroupBox32.Controls.Add(Me.Txt_gm0226)
        Me.GroupBox32.Controls.Add(Me.Txt_gm0225)
        Me.GroupBox32.Controls.Add(Me.Txt_gm0224)
        Me.GroupBox32.Controls.Add(Me.Txt_gm0223)
        Me.GroupBox32.Controls.Add(Me.Chk_gm0207)
        Me.GroupBox32.Location = New System.Drawing.Point(121, 14)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(172, 105)
        Me.GroupBox32.TabIndex = 2
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "設置箇所及び作用位置の設定"
        '
        'Chk_gm0210
        '
        Me.Chk_gm0210.AutoSize = True
        Me.Chk_gm0210.Location = New System.Drawing.Point(13, 81)
        Me.Chk_gm0210.Name = "Chk_gm0210"
        Me.Chk_gm0210.Size = New System.Drawing.Size(48, 16)
        Me.Chk_gm0210.TabIndex = 6
        Me.Chk_gm0210.Text = "右側"
        Me.Chk_gm0210.UseVisualStyleBackColor = True
        '
        'Chk_gm0209
        '
        Me.Chk_gm0209.AutoSize = True
        Me.Chk_gm0209.Location = New System.Drawing.Point(13, 60)
        Me.Chk_gm0209.Name = "Chk_gm0209"
        Me.Chk_gm0209.Size = New System.Drawing.Size(48, 16)
        Me.Chk_gm0209.TabIndex = 4
        Me.Chk_gm0209.Text = "左側"
        Me.Chk_gm0209.UseVisualStyleBackColor = True
        '
        'Chk_gm0208
        '
        Me.Chk_gm0208.AutoSize = True
        Me.Chk_gm0208.Location = New System.Drawing.Point(13, 38)
        Me.Chk_gm0208.Name = "Chk_gm0208"
        Me.Chk_gm0208.Size = New System.Drawing.Size(48, 16)
        Me.Chk_gm0208.TabIndex = 2
        Me.Chk_gm0208.Text = "陸側"
        Me.Chk_gm0208.UseVisualStyleBackColor = True
        '
        'Lbl_gm0204
        '
        Me.Lbl_gm0204.AutoSize = True
        Me.Lbl_gm0204.Location = New System.Drawing.Point(132, 83)
        Me.Lbl_gm0204.Name = "Lbl_gm0204"
        Me.Lbl_gm0204.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_gm0204.TabIndex = 52
        Me.Lbl_gm0204.Text = "(m)"
        '
        'Lbl_gm0203
        '
        Me.Lbl_gm0203.AutoSize = True
        Me.Lbl_gm0203.Location = New System.Drawing.Point(132, 62)
        Me.Lbl_gm0203.Name = "Lbl_gm0203"
        Me.Lbl_gm0203.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_gm0203.TabIndex = 51
        Me.Lbl_gm0203.Text = "(m)"
        '
        'Lbl_gm0202
        '
        Me.Lbl_gm0202.AutoSize = True
        Me.Lbl_gm0202.Location = New System.Drawing.Point(132, 41)
        Me.Lbl_gm0202.Name = "Lbl_gm0202"
        Me.Lbl_gm0202.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_gm0202.TabIndex = 50
        Me.Lbl_gm0202.Text = "(m)"
        '
        'Lbl_gm0201
        '
        Me.Lbl_gm0201.AutoSize = True
        Me.Lbl_gm0201.Location = New System.Drawing.Point(132, 20)
        Me.Lbl_gm0201.Name = "Lbl_gm0201"
        Me.Lbl_gm0201.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_gm0201.TabIndex = 49
        Me.Lbl_gm0201.Text = "(m)"
        '
        'Txt_gm0226
        '
        Me.Txt_gm0226.Location = New System.Drawing.Point(64, 79)
        Me.Txt_gm0226.Name = "Txt_gm0226"
        Me.Txt_gm0226.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0226.TabIndex = 7
        '
        'Txt_gm0225
        '
        Me.Txt_gm0225.Location = New System.Drawing.Point(64, 58)
        Me.Txt_gm0225.Name = "Txt_gm0225"
        Me.Txt_gm0225.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0225.TabIndex = 5
        '
        'Txt_gm0224
        '
        Me.Txt_gm0224.Location = New System.Drawing.Point(64, 37)
        Me.Txt_gm0224.Name = "Txt_gm0224"
        Me.Txt_gm0224.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0224.TabIndex = 3
        '
        'Txt_gm0223
        '
        Me.Txt_gm0223.Location = New System.Drawing.Point(64, 16)
        Me.Txt_gm0223.Name = "Txt_gm0223"
        Me.Txt_gm0223.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0223.TabIndex = 1
        '
        'Chk_gm0207
        '
        Me.Chk_gm0207.AutoSize = True
        Me.Chk_gm0207.Location = New System.Drawing.Point(13, 17)
        Me.Chk_gm0207.Name = "Chk_gm0207"
        Me.Chk_gm0207.Size = New System.Drawing.Size(48, 16)
        Me.Chk_gm0207.TabIndex = 0
    End Sub
End Class
