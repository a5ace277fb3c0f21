Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Label190
        '
        Me.Label190.Size = New System.Drawing.Size(19, 12)
        Me.Label190.TabIndex = 6
        Me.Label190.Text = "(%)"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(14, 1)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(65, 12)
        Me.Label175.TabIndex = 3
        Me.Label175.Text = "溶接低減率"
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label245)
        Me.Panel38.Controls.Add(Me.Label246)
        Me.Panel38.Location = New System.Drawing.Point(3, 187)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(165, 16)
        Me.Panel38.TabIndex = 148
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(124, 2)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(31, 12)
        Me.Label245.TabIndex = 4
        Me.Label245.Text = "(mm)"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(14, 1)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(41, 12)
        Me.Label246.TabIndex = 3
        Me.Label246.Text = "鋼板径"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label189)
        Me.Panel12.Controls.Add(Me.Label177)
        Me.Panel12.Location = New System.Drawing.Point(3, 232)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(165, 16)
        Me.Panel12.TabIndex = 145
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(124, 2)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(31, 12)
        Me.Label189.TabIndex = 5
        Me.Label189.Text = "(mm)"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(14, 1)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(60, 12)
        Me.Label177.TabIndex = 3
        Me.Label177.Text = "溶接のど厚"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label173)
        Me.Panel10.Controls.Add(Me.Label174)
        Me.Panel10.Location = New System.Drawing.Point(3, 157)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(165, 16)
        Me.Panel10.TabIndex = 143
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(124, 3)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(31, 12)
        Me.Label173.TabIndex = 4
        Me.Label173.Text = "(mm)"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(14, 1)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(66, 12)
        Me.Label174.TabIndex = 3
        Me.Label174.Text = "スタッド　高さ"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label171)
        Me.Panel9.Controls.Add(Me.Label172)
        Me.Panel9.Location = New System.Drawing.Point(3, 142)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(165, 16)
        Me.Panel9.TabIndex = 142
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(124, 3)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(31, 12)
        Me.Label171.TabIndex = 4
        Me.Label171.Text = "(mm)"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(14, 1)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(70, 12)
        Me.Label172.TabIndex = 3
        Me.Label172.Text = "スタッド　軸径"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label169)
        Me.Panel8.Controls.Add(Me.Label170)
        Me.Panel8.Controls.Add(Me.Panel37)
        Me.Panel8.Location = New System.Drawing.Point(3, 127)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(165, 16)
        Me.Panel8.TabIndex = 141
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(124, 3)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(31, 12)
        Me.Label169.TabIndex = 4
        Me.Label169.Text = "(mm)"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(14, 1)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(57, 12)
        Me.Label170.TabIndex = 3
        Me.Label170.Text = "有効かぶり"
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Label242)
        Me.Panel37.Controls.Add(Me.Label244)
        Me.Panel37.Location = New System.Drawing.Point(-1, 14)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(165, 16)
        Me.Panel37.TabIndex = 142
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(124, 3)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(31, 12)
        Me.Label242.TabIndex = 4
        Me.Label242.Text = "(mm)"
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(14, 1)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(70, 12)
        Me.Label244.TabIndex = 3
        Me.Label244.Text = "スタッド　軸径"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label176)
        Me.Panel11.Location = New System.Drawing.Point(3, 217)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(165, 16)
        Me.Panel11.TabIndex = 144
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(14, 1)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(53, 12)
        Me.Label176.TabIndex = 3
        Me.Label176.Text = "鋼材種類"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label166)
        Me.Panel7.Controls.Add(Me.Label168)
        Me.Panel7.Location = New System.Drawing.Point(3, 112)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(165, 16)
        Me.Panel7.TabIndex = 140
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(124, 3)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(25, 12)
        Me.Label166.TabIndex = 4
        Me.Label166.Text = "(本)"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(14, 1)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(53, 12)
        Me.Label168.TabIndex = 3
        Me.Label168.Text = "鉄筋本数"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label167)
        Me.Panel6.Location = New System.Drawing.Point(17, 274)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(165, 16)
        Me.Panel6.TabIndex = 139
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(14, 1)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(41, 12)
        Me.Label167.TabIndex = 3
        Me.Label167.Text = "鉄筋径"
        '
        'Panel410
        '
        Me.Panel410.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel410.Controls.Add(Me.Label666)
        Me.Panel410.Location = New System.Drawing.Point(3, 3)
        Me.Panel410.Name = "Panel410"
        Me.Panel410.Size = New System.Drawing.Size(165, 20)
        Me.Panel410.TabIndex = 127
        '
        'Label666
        '
        Me.Label666.AutoSize = True
        Me.Label666.Location = New System.Drawing.Point(14, 3)
        Me.Label666.Name = "Label666"
        Me.Label666.Size = New System.Drawing.Size(77, 12)
        Me.Label666.TabIndex = 3
        Me.Label666.Text = "法線直角方向"
        '
        'Panel411
        '
        Me.Panel411.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel411.Controls.Add(Me.Label667)
        Me.Panel411.Controls.Add(Me.Label668)
        Me.Panel411.Location = New System.Drawing.Point(3, 37)
        Me.Panel411.Name = "Panel411"
        Me.Panel411.Size = New System.Drawing.Size(165, 16)
        Me.Panel411.TabIndex = 128
        '
        'Label667
        '
        Me.Label667.AutoSize = True
        Me.Label667.Location = New System.Drawing.Point(133, 3)
        Me.Label667.Name = "Label667"
        Me.Label667.Size = New System.Drawing.Size(22, 12)
        Me.Label667.TabIndex = 4
        Me.Label667.Text = "(m)"
        '
        'Label668
        '
        Me.Label668.AutoSize = True
        Me.Label668.Location = New System.Drawing.Point(14, 1)
        Me.Label668.Name = "Label668"
        Me.Label668.Size = New System.Drawing.Size(115, 12)
        Me.Label668.TabIndex = 3
        Me.Label668.Text = "補強・補修位置　上限"
        '
        'Panel413
        '
        Me.Panel413.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel413.Controls.Add(Me.Label672)
        Me.Panel413.Location = New System.Drawing.Point(3, 172)
        Me.Panel413.Name = "Panel413"
        Me.Panel413.Size = New System.Drawing.Size(165, 16)
        Me.Panel413.TabIndex = 130
        '
        'Label672
        '
        Me.Label672.AutoSize = True
        Me.Label672.Location = New System.Drawing.Point(14, 1)
        Me.Label672.Name = "Label672"
        Me.Label672.Size = New System.Drawing.Size(41, 12)
        Me.Label672.TabIndex = 3
        Me.Label672.Text = "鉄筋径"
        '
        'Panel414
        '
        Me.Panel414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel414.Controls.Add(Me.Label673)
        Me.Panel414.Controls.Add(Me.Label674)
        Me.Panel414.Location = New System.Drawing.Point(3, 97)
        Me.Panel414.Name = "Panel414"
        Me.Panel414.Size = New System.Drawing.Size(165, 16)
        Me.Panel414.TabIndex = 138
        '
        'Label673
        '
        Me.Label673.AutoSize = True
        Me.Label673.Location = New System.Drawing.Point(124, 3)
        Me.Label673.Name = "Label673"
        Me.Label673.Size = New System.Drawing.Size(31, 12)
        Me.Label673.TabIndex = 4
        Me.Label673.Text = "(mm)"
        '
        'Label674
        '
        Me.Label674.AutoSize = True
        Me.Label674.Location = New System.Drawing.Point(14, 1)
        Me.Label674.Name = "Label674"
        Me.Label674.Size = New System.Drawing.Size(67, 12)
        Me.Label674.TabIndex = 3
        Me.Label674.Text = "コンクリート厚"
        '
        'Panel415
        '
        Me.Panel415.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel415.Controls.Add(Me.Label675)
        Me.Panel415.Controls.Add(Me.Label676)
        Me.Panel415.Location = New System.Drawing.Point(3, 52)
        Me.Panel415.Name = "Panel415"
        Me.Panel415.Size = New System.Drawing.Size(165, 16)
        Me.Panel415.TabIndex = 131
        '
        'Label675
        '
        Me.Label675.AutoSize = True
        Me.Label675.Location = New System.Drawing.Point(132, 2)
        Me.Label675.Name = "Label675"
        Me.Label675.Size = New System.Drawing.Size(22, 12)
        Me.Label675.TabIndex = 4
        Me.Label675.Text = "(m)"
        '
        'Label676
        '
        Me.Label676.AutoSize = True
        Me.Label676.Location = New System.Drawing.Point(14, 1)
        Me.Label676.Name = "Label676"
        Me.Label676.Size = New System.Drawing.Size(115, 12)
        Me.Label676.TabIndex = 3
        Me.Label676.Text = "補強・補修位置　下限"
        '
        'Panel416
        '
        Me.Panel416.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel416.Controls.Add(Me.Label677)
        Me.Panel416.Location = New System.Drawing.Point(3, 22)
        Me.Panel416.Name = "Panel416"
        Me.Panel416.Size = New System.Drawing.Size(165, 16)
        Me.Panel416.TabIndex = 137
        '
        'Label677
        '
        Me.Label677.AutoSize = True
        Me.Label677.Location = New System.Drawing.Point(14, 1)
        Me.Label677.Name = "Label677"
        Me.Label677.Size = New System.Drawing.Size(83, 12)
        Me.Label677.TabIndex = 3
        Me.Label677.Text = "補強・補修方法"
        '
        'Panel420
        '
        Me.Panel420.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel420.Controls.Add(Me.Label682)
        Me.Panel420.Controls.Add(Me.Label683)
        Me.Panel420.Controls.Add(Me.Label684)
        Me.Panel420.Location = New System.Drawing.Point(3, 82)
        Me.Panel420.Name = "Panel420"
        Me.Panel420.Size = New System.Drawing.Size(165, 16)
        Me.Panel420.TabIndex = 135
        '
        'Label682
        '
        Me.Label682.AutoSize = True
        Me.Label682.Location = New System.Drawing.Point(14, 1)
        Me.Label682.Name = "Label682"
        Me.Label682.Size = New System.Drawing.Size(57, 12)
        Me.Label682.TabIndex = 3
        Me.Label682.Text = "ヤング係数"
        '
        'Label683
        '
        Me.Label683.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label683.Location = New System.Drawing.Point(140, -1)
        Me.Label683.Name = "Label683"
        Me.Label683.Size = New System.Drawing.Size(6, 8)
        Me.Label683.TabIndex = 4
        Me.Label683.Text = "2"
        '
        'Label684
        '
        Me.Label684.AutoSize = True
        Me.Label684.Location = New System.Drawing.Point(99, 2)
        Me.Label684.Name = "Label684"
        Me.Label684.Size = New System.Drawing.Size(55, 12)
        Me.Label684.TabIndex = 4
        Me.Label684.Text = "(kN/mm )"
        '
        'Panel421
        '
        Me.Panel421.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel421.Controls.Add(Me.Label685)
        Me.Panel421.Controls.Add(Me.Label686)
        Me.Panel421.Controls.Add(Me.Label687)
        Me.Panel421.Location = New System.Drawing.Point(3, 67)
        Me.Panel421.Name = "Panel421"
        Me.Panel421.Size = New System.Drawing.Size(165, 16)
        Me.Panel421.TabIndex = 134
        '
        'Label685
        '
        Me.Label685.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label685.Location = New System.Drawing.Point(140, -1)
        Me.Label685.Name = "Label685"
        Me.Label685.Size = New System.Drawing.Size(6, 8)
        Me.Label685.TabIndex = 5
        Me.Label685.Text = "3"
        '
        'Label686
        '
        Me.Label686.AutoSize = True
        Me.Label686.Location = New System.Drawing.Point(108, 2)
        Me.Label686.Name = "Label686"
        Me.Label686.Size = New System.Drawing.Size(46, 12)
        Me.Label686.TabIndex = 4
        Me.Label686.Text = "(kN/m )"
        '
        'Label687
        '
        Me.Label687.AutoSize = True
        Me.Label687.Location = New System.Drawing.Point(14, 1)
        Me.Label687.Name = "Label687"
        Me.Label687.Size = New System.Drawing.Size(77, 12)
        Me.Label687.TabIndex = 3
        Me.Label687.Text = "単位体積重量"
        '
        'Tab_P102
        '
        Me.Tab_P102.Controls.Add(Me.GroupBox22)
        Me.Tab_P102.Controls.Add(Me.Bt_Help0102)
        Me.Tab_P102.Controls.Add(Me.Gpb_gm0103)
        Me.Tab_P102.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P102.Name = "Tab_P102"
        Me.Tab_P102.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P102.TabIndex = 2
        Me.Tab_P102.Text = "腐食"
        Me.Tab_P102.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Chk_gm0104)
        Me.GroupBox22.Controls.Add(Me.Pnl_gm0112)
        Me.GroupBox22.Controls.Add(Me.Chk_gm0105)
        Me.GroupBox22.Controls.Add(Me.Pnl_gm0111)
        Me.GroupBox22.Location = New System.Drawing.Point(697, 54)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(316, 178)
        Me.GroupBox22.TabIndex = 1
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "腐食しろの設定"
        Me.GroupBox22.Visible = False
        '
        'Chk_gm0104
        '
        Me.Chk_gm0104.Location = New System.Drawing.Point(35, 28)
        Me.Chk_gm0104.Name = "Chk_gm0104"
        Me.Chk_gm0104.Size = New System.Drawing.Size(142, 16)
        Me.Chk_gm0104.TabIndex = 0
        Me.Chk_gm0104.Text = "法線平行方向毎に設定"
        Me.Chk_gm0104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0104.UseVisualStyleBackColor = True
        '
        'Pnl_gm0112
        '
        Me.Pnl_gm0112.Controls.Add(Me.Cmb_gm0105)
        Me.Pnl_gm0112.Controls.Add(Me.Btn_gm0150)
        Me.Pnl_gm0112.Controls.Add(Me.Btn_gm0151)
        Me.Pnl_gm0112.Controls.Add(Me.Btn_gm0153)
        Me.Pnl_gm0112.Controls.Add(Me.Btn_gm0152)
        Me.Pnl_gm0112.Location = New System.Drawing.Point(23, 117)
        Me.Pnl_gm0112.Name = "Pnl_gm0112"
        Me.Pnl_gm0112.Size = New System.Drawing.Size(273, 44)
        Me.Pnl_gm0112.TabIndex = 3
        '
        'Cmb_gm0105
        '
        Me.Cmb_gm0105.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0105.FormattingEnabled = True
        Me.Cmb_gm0105.Location = New System.Drawing.Point(2, 2)
        Me.Cmb_gm0105.Name = "Cmb_gm0105"
        Me.Cmb_gm0105.Size = New System.Drawing.Size(167, 20)
        Me.Cmb_gm0105.TabIndex = 7
        '
        'Btn_gm0150
        '
        Me.Btn_gm0150.Location = New System.Drawing.Point(1, 23)
        Me.Btn_gm0150.Name = "Btn_gm0150"
        Me.Btn_gm0150.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0150.TabIndex = 8
        Me.Btn_gm0150.Text = "<<"
        Me.Btn_gm0150.UseVisualStyleBackColor = True
        '
        'Btn_gm0151
        '
        Me.Btn_gm0151.Location = New System.Drawing.Point(43, 23)
        Me.Btn_gm0151.Name = "Btn_gm0151"
        Me.Btn_gm0151.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0151.TabIndex = 9
        Me.Btn_gm0151.Text = "<"
        Me.Btn_gm0151.UseVisualStyleBackColor = True
        '
        'Btn_gm0153
        '
        Me.Btn_gm0153.Location = New System.Drawing.Point(127, 23)
        Me.Btn_gm0153.Name = "Btn_gm0153"
        Me.Btn_gm0153.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0153.TabIndex = 11
        Me.Btn_gm0153.Text = ">>"
        Me.Btn_gm0153.UseVisualStyleBackColor = True
        '
        'Btn_gm0152
        '
        Me.Btn_gm0152.Location = New System.Drawing.Point(85, 23)
        Me.Btn_gm0152.Name = "Btn_gm0152"
        Me.Btn_gm0152.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0152.TabIndex = 10
        Me.Btn_gm0152.Text = ">"
        Me.Btn_gm0152.UseVisualStyleBackColor = True
        '
        'Chk_gm0105
        '
        Me.Chk_gm0105.Location = New System.Drawing.Point(35, 47)
        Me.Chk_gm0105.Name = "Chk_gm0105"
        Me.Chk_gm0105.Size = New System.Drawing.Size(142, 16)
        Me.Chk_gm0105.TabIndex = 2
        Me.Chk_gm0105.Text = "法線直角方向毎に設定"
        Me.Chk_gm0105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0105.UseVisualStyleBackColor = True
        '
        'Pnl_gm0111
        '
        Me.Pnl_gm0111.Controls.Add(Me.Cmb_gm0104)
        Me.Pnl_gm0111.Controls.Add(Me.Btn_gm0143)
        Me.Pnl_gm0111.Controls.Add(Me.Btn_gm0142)
        Me.Pnl_gm0111.Controls.Add(Me.Btn_gm0141)
        Me.Pnl_gm0111.Controls.Add(Me.Btn_gm0140)
        Me.Pnl_gm0111.Location = New System.Drawing.Point(22, 68)
        Me.Pnl_gm0111.Name = "Pnl_gm0111"
        Me.Pnl_gm0111.Size = New System.Drawing.Size(274, 44)
        Me.Pnl_gm0111.TabIndex = 1
        '
        'Cmb_gm0104
        '
        Me.Cmb_gm0104.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0104.FormattingEnabled = True
        Me.Cmb_gm0104.Location = New System.Drawing.Point(2, 2)
        Me.Cmb_gm0104.Name = "Cmb_gm0104"
        Me.Cmb_gm0104.Size = New System.Drawing.Size(167, 20)
        Me.Cmb_gm0104.TabIndex = 0
        '
        'Btn_gm0143
        '
        Me.Btn_gm0143.Location = New System.Drawing.Point(127, 23)
        Me.Btn_gm0143.Name = "Btn_gm0143"
        Me.Btn_gm0143.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0143.TabIndex = 4
        Me.Btn_gm0143.Text = ">>"
        Me.Btn_gm0143.UseVisualStyleBackColor = True
        '
        'Btn_gm0142
        '
        Me.Btn_gm0142.Location = New System.Drawing.Point(85, 23)
        Me.Btn_gm0142.Name = "Btn_gm0142"
        Me.Btn_gm0142.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0142.TabIndex = 3
        Me.Btn_gm0142.Text = ">"
        Me.Btn_gm0142.UseVisualStyleBackColor = True
        '
        'Btn_gm0141
        '
        Me.Btn_gm0141.Location = New System.Drawing.Point(43, 23)
        Me.Btn_gm0141.Name = "Btn_gm0141"
        Me.Btn_gm0141.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0141.TabIndex = 2
        Me.Btn_gm0141.Text = "<"
        Me.Btn_gm0141.UseVisualStyleBackColor = True
        '
        'Btn_gm0140
        '
        Me.Btn_gm0140.Location = New System.Drawing.Point(1, 23)
        Me.Btn_gm0140.Name = "Btn_gm0140"
        Me.Btn_gm0140.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0140.TabIndex = 1
        Me.Btn_gm0140.Text = "<<"
        Me.Btn_gm0140.UseVisualStyleBackColor = True
        '
        'Bt_Help0102
        '
        Me.Bt_Help0102.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0102.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0102.Name = "Bt_Help0102"
        Me.Bt_Help0102.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0102.TabIndex = 1
        Me.Bt_Help0102.Text = "ヘルプ"
        Me.Bt_Help0102.UseVisualStyleBackColor = True
        '
        'Gpb_gm0103
        '
        Me.Gpb_gm0103.Controls.Add(Me.Gpb_gm0104)
        Me.Gpb_gm0103.Controls.Add(Me.Chk_gm0102)
        Me.Gpb_gm0103.Controls.Add(Me.Pnl_gm0104)
        Me.Gpb_gm0103.Controls.Add(Me.Gpb_gm0105)
        Me.Gpb_gm0103.Controls.Add(Me.Chk_gm0101)
        Me.Gpb_gm0103.Controls.Add(Me.Pnl_gm0103)
        Me.Gpb_gm0103.Location = New System.Drawing.Point(25, 27)
        Me.Gpb_gm0103.Name = "Gpb_gm0103"
        Me.Gpb_gm0103.Size = New System.Drawing.Size(661, 347)
        Me.Gpb_gm0103.TabIndex = 0
        Me.Gpb_gm0103.TabStop = False
        Me.Gpb_gm0103.Text = "腐食の設定"
        '
        'Gpb_gm0104
        '
        Me.Gpb_gm0104.Controls.Add(Me.Pnl_gm0100)
        Me.Gpb_gm0104.Controls.Add(Me.GridofKuiFsk0)
        Me.Gpb_gm0104.Location = New System.Drawing.Point(326, 120)
        Me.Gpb_gm0104.Name = "Gpb_gm0104"
        Me.Gpb_gm0104.Size = New System.Drawing.Size(306, 222)
        Me.Gpb_gm0104.TabIndex = 0
        Me.Gpb_gm0104.TabStop = False
        Me.Gpb_gm0104.Text = "現状"
        '
        'Pnl_gm0100
        '
        Me.Pnl_gm0100.Controls.Add(Me.Label606)
        Me.Pnl_gm0100.Controls.Add(Me.Txt_gm0100)
        Me.Pnl_gm0100.Controls.Add(Me.Txt_gm0102)
        Me.Pnl_gm0100.Controls.Add(Me.Label25)
        Me.Pnl_gm0100.Controls.Add(Me.Label605)
        Me.Pnl_gm0100.Controls.Add(Me.Txt_gm0101)
        Me.Pnl_gm0100.Location = New System.Drawing.Point(30, 149)
        Me.Pnl_gm0100.Name = "Pnl_gm0100"
        Me.Pnl_gm0100.Size = New System.Drawing.Size(245, 68)
        Me.Pnl_gm0100.TabIndex = 1
        '
        'Label606
        '
        Me.Label606.AutoSize = True
        Me.Label606.Location = New System.Drawing.Point(9, 48)
        Me.Label606.Name = "Label606"
        Me.Label606.Size = New System.Drawing.Size(101, 12)
        Me.Label606.TabIndex = 60
        Me.Label606.Text = "施工経過年数（年）"
        '
        'Txt_gm0100
        '
        Me.Txt_gm0100.Location = New System.Drawing.Point(171, 3)
        Me.Txt_gm0100.Name = "Txt_gm0100"
        Me.Txt_gm0100.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0100.TabIndex = 0
        Me.Txt_gm0100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0102
        '
        Me.Txt_gm0102.Location = New System.Drawing.Point(171, 45)
        Me.Txt_gm0102.Name = "Txt_gm0102"
        Me.Txt_gm0102.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0102.TabIndex = 2
        Me.Txt_gm0102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(9, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 12)
        Me.Label25.TabIndex = 56
        Me.Label25.Text = "電気防食率"
        '
        'Label605
        '
        Me.Label605.AutoSize = True
        Me.Label605.Location = New System.Drawing.Point(9, 27)
        Me.Label605.Name = "Label605"
        Me.Label605.Size = New System.Drawing.Size(125, 12)
        Me.Label605.TabIndex = 58
        Me.Label605.Text = "電気防食有効年数（年）"
        '
        'Txt_gm0101
        '
        Me.Txt_gm0101.Location = New System.Drawing.Point(171, 24)
        Me.Txt_gm0101.Name = "Txt_gm0101"
        Me.Txt_gm0101.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0101.TabIndex = 1
        Me.Txt_gm0101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Chk_gm0102
        '
        Me.Chk_gm0102.Location = New System.Drawing.Point(10, 86)
        Me.Chk_gm0102.Name = "Chk_gm0102"
        Me.Chk_gm0102.Size = New System.Drawing.Size(142, 16)
        Me.Chk_gm0102.TabIndex = 2
        Me.Chk_gm0102.Text = "法線直角方向毎に設定"
        Me.Chk_gm0102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0102.UseVisualStyleBackColor = True
        '
        'Pnl_gm0104
        '
        Me.Pnl_gm0104.Controls.Add(Me.Cmb_gm0103)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0130)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0134)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0131)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0132)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0135)
        Me.Pnl_gm0104.Controls.Add(Me.Btn_gm0133)
        Me.Pnl_gm0104.Location = New System.Drawing.Point(152, 66)
        Me.Pnl_gm0104.Name = "Pnl_gm0104"
        Me.Pnl_gm0104.Size = New System.Drawing.Size(441, 44)
        Me.Pnl_gm0104.TabIndex = 3
        '
        'Cmb_gm0103
        '
        Me.Cmb_gm0103.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0103.FormattingEnabled = True
        Me.Cmb_gm0103.Location = New System.Drawing.Point(2, 2)
        Me.Cmb_gm0103.Name = "Cmb_gm0103"
        Me.Cmb_gm0103.Size = New System.Drawing.Size(167, 20)
        Me.Cmb_gm0103.TabIndex = 7
        '
        'Btn_gm0130
        '
        Me.Btn_gm0130.Location = New System.Drawing.Point(1, 23)
        Me.Btn_gm0130.Name = "Btn_gm0130"
        Me.Btn_gm0130.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0130.TabIndex = 8
        Me.Btn_gm0130.Text = "<<"
        Me.Btn_gm0130.UseVisualStyleBackColor = True
        '
        'Btn_gm0134
        '
        Me.Btn_gm0134.Location = New System.Drawing.Point(170, 23)
        Me.Btn_gm0134.Name = "Btn_gm0134"
        Me.Btn_gm0134.Size = New System.Drawing.Size(191, 20)
        Me.Btn_gm0134.TabIndex = 12
        Me.Btn_gm0134.Text = "現状 法線直角方向一括コピー"
        Me.Btn_gm0134.UseVisualStyleBackColor = True
        '
        'Btn_gm0131
        '
        Me.Btn_gm0131.Location = New System.Drawing.Point(43, 23)
        Me.Btn_gm0131.Name = "Btn_gm0131"
        Me.Btn_gm0131.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0131.TabIndex = 9
        Me.Btn_gm0131.Text = "<"
        Me.Btn_gm0131.UseVisualStyleBackColor = True
        '
        'Btn_gm0132
        '
        Me.Btn_gm0132.Location = New System.Drawing.Point(85, 23)
        Me.Btn_gm0132.Name = "Btn_gm0132"
        Me.Btn_gm0132.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0132.TabIndex = 10
        Me.Btn_gm0132.Text = ">"
        Me.Btn_gm0132.UseVisualStyleBackColor = True
        '
        'Btn_gm0135
        '
        Me.Btn_gm0135.Location = New System.Drawing.Point(170, 2)
        Me.Btn_gm0135.Name = "Btn_gm0135"
        Me.Btn_gm0135.Size = New System.Drawing.Size(191, 20)
        Me.Btn_gm0135.TabIndex = 12
        Me.Btn_gm0135.Text = "耐用期間 法線直角方向一括コピー"
        Me.Btn_gm0135.UseVisualStyleBackColor = True
        '
        'Btn_gm0133
        '
        Me.Btn_gm0133.Location = New System.Drawing.Point(127, 23)
        Me.Btn_gm0133.Name = "Btn_gm0133"
        Me.Btn_gm0133.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0133.TabIndex = 11
        Me.Btn_gm0133.Text = ">>"
        Me.Btn_gm0133.UseVisualStyleBackColor = True
        '
        'Gpb_gm0105
        '
        Me.Gpb_gm0105.Controls.Add(Me.Pnl_gm0101)
        Me.Gpb_gm0105.Controls.Add(Me.GridofKuiFsk1)
        Me.Gpb_gm0105.Location = New System.Drawing.Point(6, 120)
        Me.Gpb_gm0105.Name = "Gpb_gm0105"
        Me.Gpb_gm0105.Size = New System.Drawing.Size(306, 222)
        Me.Gpb_gm0105.TabIndex = 0
        Me.Gpb_gm0105.TabStop = False
        Me.Gpb_gm0105.Text = "耐用期間"
        '
        'Pnl_gm0101
        '
        Me.Pnl_gm0101.Controls.Add(Me.Label607)
        Me.Pnl_gm0101.Controls.Add(Me.Txt_gm0103)
        Me.Pnl_gm0101.Controls.Add(Me.Txt_gm0105)
        Me.Pnl_gm0101.Controls.Add(Me.Label609)
        Me.Pnl_gm0101.Controls.Add(Me.Label608)
        Me.Pnl_gm0101.Controls.Add(Me.Txt_gm0104)
        Me.Pnl_gm0101.Location = New System.Drawing.Point(30, 150)
        Me.Pnl_gm0101.Name = "Pnl_gm0101"
        Me.Pnl_gm0101.Size = New System.Drawing.Size(245, 68)
        Me.Pnl_gm0101.TabIndex = 1
        '
        'Label607
        '
        Me.Label607.AutoSize = True
        Me.Label607.Location = New System.Drawing.Point(9, 48)
        Me.Label607.Name = "Label607"
        Me.Label607.Size = New System.Drawing.Size(77, 12)
        Me.Label607.TabIndex = 66
        Me.Label607.Text = "耐用年数（年）"
        '
        'Txt_gm0103
        '
        Me.Txt_gm0103.Location = New System.Drawing.Point(171, 3)
        Me.Txt_gm0103.Name = "Txt_gm0103"
        Me.Txt_gm0103.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0103.TabIndex = 0
        Me.Txt_gm0103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0105
        '
        Me.Txt_gm0105.Location = New System.Drawing.Point(171, 45)
        Me.Txt_gm0105.Name = "Txt_gm0105"
        Me.Txt_gm0105.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0105.TabIndex = 2
        Me.Txt_gm0105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label609
        '
        Me.Label609.AutoSize = True
        Me.Label609.Location = New System.Drawing.Point(9, 6)
        Me.Label609.Name = "Label609"
        Me.Label609.Size = New System.Drawing.Size(65, 12)
        Me.Label609.TabIndex = 62
        Me.Label609.Text = "電気防食率"
        '
        'Label608
        '
        Me.Label608.AutoSize = True
        Me.Label608.Location = New System.Drawing.Point(9, 27)
        Me.Label608.Name = "Label608"
        Me.Label608.Size = New System.Drawing.Size(125, 12)
        Me.Label608.TabIndex = 64
        Me.Label608.Text = "電気防食有効年数（年）"
        '
        'Txt_gm0104
        '
        Me.Txt_gm0104.Location = New System.Drawing.Point(171, 24)
        Me.Txt_gm0104.Name = "Txt_gm0104"
        Me.Txt_gm0104.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0104.TabIndex = 1
        Me.Txt_gm0104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Chk_gm0101
        '
        Me.Chk_gm0101.Location = New System.Drawing.Point(10, 34)
        Me.Chk_gm0101.Name = "Chk_gm0101"
        Me.Chk_gm0101.Size = New System.Drawing.Size(142, 16)
        Me.Chk_gm0101.TabIndex = 0
        Me.Chk_gm0101.Text = "法線平行方向毎に設定"
        Me.Chk_gm0101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0101.UseVisualStyleBackColor = True
        '
        'Pnl_gm0103
        '
        Me.Pnl_gm0103.Controls.Add(Me.Cmb_gm0102)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0123)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0124)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0122)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0125)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0121)
        Me.Pnl_gm0103.Controls.Add(Me.Btn_gm0120)
        Me.Pnl_gm0103.Location = New System.Drawing.Point(152, 14)
        Me.Pnl_gm0103.Name = "Pnl_gm0103"
        Me.Pnl_gm0103.Size = New System.Drawing.Size(441, 44)
        Me.Pnl_gm0103.TabIndex = 1
        '
        'Cmb_gm0102
        '
        Me.Cmb_gm0102.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0102.FormattingEnabled = True
        Me.Cmb_gm0102.Location = New System.Drawing.Point(2, 2)
        Me.Cmb_gm0102.Name = "Cmb_gm0102"
        Me.Cmb_gm0102.Size = New System.Drawing.Size(167, 20)
        Me.Cmb_gm0102.TabIndex = 0
        '
        'Btn_gm0123
        '
        Me.Btn_gm0123.Location = New System.Drawing.Point(127, 23)
        Me.Btn_gm0123.Name = "Btn_gm0123"
        Me.Btn_gm0123.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0123.TabIndex = 4
        Me.Btn_gm0123.Text = ">>"
        Me.Btn_gm0123.UseVisualStyleBackColor = True
        '
        'Btn_gm0124
        '
        Me.Btn_gm0124.Location = New System.Drawing.Point(170, 23)
        Me.Btn_gm0124.Name = "Btn_gm0124"
        Me.Btn_gm0124.Size = New System.Drawing.Size(191, 20)
        Me.Btn_gm0124.TabIndex = 5
        Me.Btn_gm0124.Text = "現状 法線平行方向一括コピー"
        Me.Btn_gm0124.UseVisualStyleBackColor = True
        '
        'Btn_gm0122
        '
        Me.Btn_gm0122.Location = New System.Drawing.Point(85, 23)
        Me.Btn_gm0122.Name = "Btn_gm0122"
        Me.Btn_gm0122.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0122.TabIndex = 3
        Me.Btn_gm0122.Text = ">"
        Me.Btn_gm0122.UseVisualStyleBackColor = True
        '
        'Btn_gm0125
        '
        Me.Btn_gm0125.Location = New System.Drawing.Point(170, 2)
        Me.Btn_gm0125.Name = "Btn_gm0125"
        Me.Btn_gm0125.Size = New System.Drawing.Size(191, 20)
        Me.Btn_gm0125.TabIndex = 5
        Me.Btn_gm0125.Text = "耐用期間 法線平行方向一括コピー"
        Me.Btn_gm0125.UseVisualStyleBackColor = True
        '
        'Btn_gm0121
        '
        Me.Btn_gm0121.Location = New System.Drawing.Point(43, 23)
        Me.Btn_gm0121.Name = "Btn_gm0121"
        Me.Btn_gm0121.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0121.TabIndex = 2
        Me.Btn_gm0121.Text = "<"
        Me.Btn_gm0121.UseVisualStyleBackColor = True
        '
        'Btn_gm0120
        '
        Me.Btn_gm0120.Location = New System.Drawing.Point(1, 23)
        Me.Btn_gm0120.Name = "Btn_gm0120"
        Me.Btn_gm0120.Size = New System.Drawing.Size(43, 20)
        Me.Btn_gm0120.TabIndex = 1
        Me.Btn_gm0120.Text = "<<"
        Me.Btn_gm0120.UseVisualStyleBackColor = True
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.Tab_P201)
        Me.Tab_C002.Controls.Add(Me.Tab_P203)
        Me.Tab_C002.Controls.Add(Me.Tab_P200)
        Me.Tab_C002.Controls.Add(Me.Tab_P202)
        Me.Tab_C002.Controls.Add(Me.Tab_P204)
        Me.Tab_C002.Controls.Add(Me.Tab_P205)
        Me.Tab_C002.Controls.Add(Me.Tab_P206)
        Me.Tab_C002.Controls.Add(Me.Tab_P207)
        Me.Tab_C002.Controls.Add(Me.Tab_P208)
        Me.Tab_C002.ItemSize = New System.Drawing.Size(130, 20)
        Me.Tab_C002.Location = New System.Drawing.Point(84, 336)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(781, 453)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 11
        '
        'Tab_P201
        '
        Me.Tab_P201.Controls.Add(Me.Label205)
        Me.Tab_P201.Controls.Add(Me.Bt_Help0200)
        Me.Tab_P201.Controls.Add(Me.GroupBox1)
        Me.Tab_P201.Controls.Add(Me.Pic_gm0210)
        Me.Tab_P201.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P201.Name = "Tab_P201"
        Me.Tab_P201.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P201.TabIndex = 6
        Me.Tab_P201.Text = "ブロック－法線平行方向1"
        Me.Tab_P201.UseVisualStyleBackColor = True
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.ForeColor = System.Drawing.Color.Blue
        Me.Label205.Location = New System.Drawing.Point(192, 407)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(425, 12)
        Me.Label205.TabIndex = 33
        Me.Label205.Text = "※解析時に用いる上部工の高さは　【上部工形状・高さ＋床版厚－舗装厚】　になります"
        '
        'Bt_Help0200
        '
        Me.Bt_Help0200.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0200.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0200.Name = "Bt_Help0200"
        Me.Bt_Help0200.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0200.TabIndex = 32
        Me.Bt_Help0200.Text = "ヘルプ"
        Me.Bt_Help0200.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Location = New System.Drawing.Point(96, 193)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(523, 212)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "上部工諸元"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Txt_gm0239)
        Me.GroupBox3.Controls.Add(Me.Label191)
        Me.GroupBox3.Controls.Add(Me.Label192)
        Me.GroupBox3.Controls.Add(Me.Txt_gm0233)
        Me.GroupBox3.Controls.Add(Me.Txt_gm0232)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 14)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(501, 38)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ブロック諸元"
        '
        'Txt_gm0239
        '
        Me.Txt_gm0239.Location = New System.Drawing.Point(67, 14)
        Me.Txt_gm0239.Name = "Txt_gm0239"
        Me.Txt_gm0239.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0239.TabIndex = 0
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(136, 20)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(22, 12)
        Me.Label191.TabIndex = 35
        Me.Label191.Text = "(m)"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(22, 18)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(41, 12)
        Me.Label192.TabIndex = 34
        Me.Label192.Text = "床版厚"
        '
        'Txt_gm0233
        '
        Me.Txt_gm0233.Location = New System.Drawing.Point(408, 14)
        Me.Txt_gm0233.Name = "Txt_gm0233"
        Me.Txt_gm0233.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0233.TabIndex = 2
        '
        'Txt_gm0232
        '
        Me.Txt_gm0232.Location = New System.Drawing.Point(229, 14)
        Me.Txt_gm0232.Name = "Txt_gm0232"
        Me.Txt_gm0232.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0232.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(475, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 12)
        Me.Label26.TabIndex = 31
        Me.Label26.Text = "(%)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(339, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 12)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "上部工勾配"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(298, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(22, 12)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "(m)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(184, 18)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(41, 12)
        Me.Label33.TabIndex = 27
        Me.Label33.Text = "舗装厚"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GridofRCJBK_Jiju1)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 55)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(183, 154)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "自重"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Chk_gm0204)
        Me.GroupBox6.Controls.Add(Me.GridofRCJBK_Sun1)
        Me.GroupBox6.Location = New System.Drawing.Point(259, 55)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(242, 154)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "上部工形状"
        '
        'Chk_gm0204
        '
        Me.Chk_gm0204.AutoSize = True
        Me.Chk_gm0204.Location = New System.Drawing.Point(8, 135)
        Me.Chk_gm0204.Name = "Chk_gm0204"
        Me.Chk_gm0204.Size = New System.Drawing.Size(159, 16)
        Me.Chk_gm0204.TabIndex = 1
        Me.Chk_gm0204.Text = "上部工梁幅－入力値とする"
        Me.Chk_gm0204.UseVisualStyleBackColor = True
        '
        'Pic_gm0210
        '
        Me.Pic_gm0210.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0210.Location = New System.Drawing.Point(96, 9)
        Me.Pic_gm0210.Name = "Pic_gm0210"
        Me.Pic_gm0210.Size = New System.Drawing.Size(523, 180)
        Me.Pic_gm0210.TabIndex = 31
        Me.Pic_gm0210.TabStop = False
        '
        'Tab_P203
        '
        Me.Tab_P203.Controls.Add(Me.Label206)
        Me.Tab_P203.Controls.Add(Me.Bt_Help0201)
        Me.Tab_P203.Controls.Add(Me.GroupBox11)
        Me.Tab_P203.Controls.Add(Me.Pic_gm0230)
        Me.Tab_P203.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P203.Name = "Tab_P203"
        Me.Tab_P203.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P203.TabIndex = 8
        Me.Tab_P203.Text = "ブロック－法線平行方向2"
        Me.Tab_P203.UseVisualStyleBackColor = True
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.ForeColor = System.Drawing.Color.Blue
        Me.Label206.Location = New System.Drawing.Point(192, 407)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(425, 12)
        Me.Label206.TabIndex = 34
        Me.Label206.Text = "※解析時に用いる上部工の高さは　【上部工形状・高さ＋床版厚－舗装厚】　になります"
        '
        'Bt_Help0201
        '
        Me.Bt_Help0201.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0201.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0201.Name = "Bt_Help0201"
        Me.Bt_Help0201.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0201.TabIndex = 32
        Me.Bt_Help0201.Text = "ヘルプ"
        Me.Bt_Help0201.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.GroupBox13)
        Me.GroupBox11.Controls.Add(Me.GroupBox12)
        Me.GroupBox11.Controls.Add(Me.GroupBox14)
        Me.GroupBox11.Location = New System.Drawing.Point(96, 193)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(523, 212)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "上部工諸元"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Txt_gm0241)
        Me.GroupBox13.Controls.Add(Me.Label193)
        Me.GroupBox13.Controls.Add(Me.Label195)
        Me.GroupBox13.Controls.Add(Me.Txt_gm0237)
        Me.GroupBox13.Controls.Add(Me.Txt_gm0236)
        Me.GroupBox13.Controls.Add(Me.Label52)
        Me.GroupBox13.Controls.Add(Me.Label53)
        Me.GroupBox13.Controls.Add(Me.Label121)
        Me.GroupBox13.Controls.Add(Me.Label122)
        Me.GroupBox13.Location = New System.Drawing.Point(11, 14)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(501, 38)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "ブロック諸元"
        '
        'Txt_gm0241
        '
        Me.Txt_gm0241.Location = New System.Drawing.Point(67, 14)
        Me.Txt_gm0241.Name = "Txt_gm0241"
        Me.Txt_gm0241.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0241.TabIndex = 0
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(136, 20)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(22, 12)
        Me.Label193.TabIndex = 38
        Me.Label193.Text = "(m)"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(22, 18)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(41, 12)
        Me.Label195.TabIndex = 37
        Me.Label195.Text = "床版厚"
        '
        'Txt_gm0237
        '
        Me.Txt_gm0237.Location = New System.Drawing.Point(408, 14)
        Me.Txt_gm0237.Name = "Txt_gm0237"
        Me.Txt_gm0237.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0237.TabIndex = 2
        '
        'Txt_gm0236
        '
        Me.Txt_gm0236.Location = New System.Drawing.Point(229, 14)
        Me.Txt_gm0236.Name = "Txt_gm0236"
        Me.Txt_gm0236.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0236.TabIndex = 1
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(475, 20)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(19, 12)
        Me.Label52.TabIndex = 31
        Me.Label52.Text = "(%)"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(339, 18)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 12)
        Me.Label53.TabIndex = 30
        Me.Label53.Text = "上部工勾配"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(298, 20)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(22, 12)
        Me.Label121.TabIndex = 28
        Me.Label121.Text = "(m)"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(184, 18)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(41, 12)
        Me.Label122.TabIndex = 27
        Me.Label122.Text = "舗装厚"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.GridofRCJBK_Jiju3)
        Me.GroupBox12.Location = New System.Drawing.Point(24, 55)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(183, 154)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "自重"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Chk_gm0206)
        Me.GroupBox14.Controls.Add(Me.GridofRCJBK_Sun3)
        Me.GroupBox14.Location = New System.Drawing.Point(259, 55)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(242, 154)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "上部工形状"
        '
        'Chk_gm0206
        '
        Me.Chk_gm0206.AutoSize = True
        Me.Chk_gm0206.Location = New System.Drawing.Point(8, 135)
        Me.Chk_gm0206.Name = "Chk_gm0206"
        Me.Chk_gm0206.Size = New System.Drawing.Size(159, 16)
        Me.Chk_gm0206.TabIndex = 1
        Me.Chk_gm0206.Text = "上部工梁幅－入力値とする"
        Me.Chk_gm0206.UseVisualStyleBackColor = True
        '
        'Pic_gm0230
        '
        Me.Pic_gm0230.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0230.Location = New System.Drawing.Point(96, 9)
        Me.Pic_gm0230.Name = "Pic_gm0230"
        Me.Pic_gm0230.Size = New System.Drawing.Size(523, 180)
        Me.Pic_gm0230.TabIndex = 31
        Me.Pic_gm0230.TabStop = False
        '
        'Tab_P200
        '
        Me.Tab_P200.Controls.Add(Me.Label224)
        Me.Tab_P200.Controls.Add(Me.Bt_Help0202)
        Me.Tab_P200.Controls.Add(Me.Pic_gm0200)
        Me.Tab_P200.Controls.Add(Me.Gpb_gm0200)
        Me.Tab_P200.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P200.Name = "Tab_P200"
        Me.Tab_P200.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P200.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P200.TabIndex = 0
        Me.Tab_P200.Text = "ブロック－法線直角方向1"
        Me.Tab_P200.UseVisualStyleBackColor = True
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.ForeColor = System.Drawing.Color.Blue
        Me.Label224.Location = New System.Drawing.Point(192, 407)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(425, 12)
        Me.Label224.TabIndex = 34
        Me.Label224.Text = "※解析時に用いる上部工の高さは　【上部工形状・高さ＋床版厚－舗装厚】　になります"
        '
        'Bt_Help0202
        '
        Me.Bt_Help0202.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0202.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0202.Name = "Bt_Help0202"
        Me.Bt_Help0202.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0202.TabIndex = 21
        Me.Bt_Help0202.Text = "ヘルプ"
        Me.Bt_Help0202.UseVisualStyleBackColor = True
        '
        'Pic_gm0200
        '
        Me.Pic_gm0200.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0200.Location = New System.Drawing.Point(96, 9)
        Me.Pic_gm0200.Name = "Pic_gm0200"
        Me.Pic_gm0200.Size = New System.Drawing.Size(523, 180)
        Me.Pic_gm0200.TabIndex = 29
        Me.Pic_gm0200.TabStop = False
        '
        'Gpb_gm0200
        '
        Me.Gpb_gm0200.Controls.Add(Me.Gpb_gm0210)
        Me.Gpb_gm0200.Controls.Add(Me.Gpb_gm0201)
        Me.Gpb_gm0200.Controls.Add(Me.Gpb_gm0202)
        Me.Gpb_gm0200.Location = New System.Drawing.Point(96, 193)
        Me.Gpb_gm0200.Name = "Gpb_gm0200"
        Me.Gpb_gm0200.Size = New System.Drawing.Size(523, 212)
        Me.Gpb_gm0200.TabIndex = 0
        Me.Gpb_gm0200.TabStop = False
        Me.Gpb_gm0200.Text = "上部工諸元"
        '
        'Gpb_gm0210
        '
        Me.Gpb_gm0210.Controls.Add(Me.Txt_gm0238)
        Me.Gpb_gm0210.Controls.Add(Me.Label196)
        Me.Gpb_gm0210.Controls.Add(Me.Label200)
        Me.Gpb_gm0210.Controls.Add(Me.Txt_gm0231)
        Me.Gpb_gm0210.Controls.Add(Me.Txt_gm0230)
        Me.Gpb_gm0210.Controls.Add(Me.Label100)
        Me.Gpb_gm0210.Controls.Add(Me.Label101)
        Me.Gpb_gm0210.Controls.Add(Me.Label98)
        Me.Gpb_gm0210.Controls.Add(Me.Label99)
        Me.Gpb_gm0210.Location = New System.Drawing.Point(11, 14)
        Me.Gpb_gm0210.Name = "Gpb_gm0210"
        Me.Gpb_gm0210.Size = New System.Drawing.Size(501, 38)
        Me.Gpb_gm0210.TabIndex = 0
        Me.Gpb_gm0210.TabStop = False
        Me.Gpb_gm0210.Text = "ブロック諸元"
        '
        'Txt_gm0238
        '
        Me.Txt_gm0238.Location = New System.Drawing.Point(67, 14)
        Me.Txt_gm0238.Name = "Txt_gm0238"
        Me.Txt_gm0238.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0238.TabIndex = 0
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(136, 20)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(22, 12)
        Me.Label196.TabIndex = 38
        Me.Label196.Text = "(m)"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(22, 18)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(41, 12)
        Me.Label200.TabIndex = 37
        Me.Label200.Text = "床版厚"
        '
        'Txt_gm0231
        '
        Me.Txt_gm0231.Location = New System.Drawing.Point(408, 14)
        Me.Txt_gm0231.Name = "Txt_gm0231"
        Me.Txt_gm0231.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0231.TabIndex = 2
        '
        'Txt_gm0230
        '
        Me.Txt_gm0230.Location = New System.Drawing.Point(229, 14)
        Me.Txt_gm0230.Name = "Txt_gm0230"
        Me.Txt_gm0230.Size = New System.Drawing.Size(65, 19)
        Me.Txt_gm0230.TabIndex = 1
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(475, 20)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(19, 12)
        Me.Label100.TabIndex = 31
        Me.Label100.Text = "(%)"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(339, 18)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(65, 12)
        Me.Label101.TabIndex = 30
        Me.Label101.Text = "上部工勾配"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(298, 20)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(22, 12)
        Me.Label98.TabIndex = 28
        Me.Label98.Text = "(m)"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(184, 18)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(41, 12)
        Me.Label99.TabIndex = 27
        Me.Label99.Text = "舗装厚"
        '
        'Gpb_gm0201
        '
        Me.Gpb_gm0201.Controls.Add(Me.GridofRCJBK_Jiju0)
        Me.Gpb_gm0201.Location = New System.Drawing.Point(24, 55)
        Me.Gpb_gm0201.Name = "Gpb_gm0201"
        Me.Gpb_gm0201.Size = New System.Drawing.Size(183, 154)
        Me.Gpb_gm0201.TabIndex = 1
        Me.Gpb_gm0201.TabStop = False
        Me.Gpb_gm0201.Text = "自重"
        '
        'Gpb_gm0202
        '
        Me.Gpb_gm0202.Controls.Add(Me.Chk_gm0203)
        Me.Gpb_gm0202.Controls.Add(Me.GridofRCJBK_Sun0)
        Me.Gpb_gm0202.Location = New System.Drawing.Point(259, 55)
        Me.Gpb_gm0202.Name = "Gpb_gm0202"
        Me.Gpb_gm0202.Size = New System.Drawing.Size(242, 154)
        Me.Gpb_gm0202.TabIndex = 2
        Me.Gpb_gm0202.TabStop = False
        Me.Gpb_gm0202.Text = "上部工形状"
        '
        'Chk_gm0203
        '
        Me.Chk_gm0203.AutoSize = True
        Me.Chk_gm0203.Location = New System.Drawing.Point(8, 135)
        Me.Chk_gm0203.Name = "Chk_gm0203"
        Me.Chk_gm0203.Size = New System.Drawing.Size(159, 16)
        Me.Chk_gm0203.TabIndex = 1
        Me.Chk_gm0203.Text = "上部工梁幅－入力値とする"
        Me.Chk_gm0203.UseVisualStyleBackColor = True
        '
        'Tab_P202
        '
        Me.Tab_P202.Controls.Add(Me.Label225)
        Me.Tab_P202.Controls.Add(Me.Bt_Help0203)
        Me.Tab_P202.Controls.Add(Me.GroupBox7)
        Me.Tab_P202.Controls.Add(Me.Pic_gm0220)
        Me.Tab_P202.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P202.Name = "Tab_P202"
        Me.Tab_P202.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P202.TabIndex = 7
        Me.Tab_P202.Text = "ブロック－法線直角方向2"
        Me.Tab_P202.UseVisualStyleBackColor = True
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.ForeColor = System.Drawing.Color.Blue
        Me.Label225.Location = New System.Drawing.Point(192, 407)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(425, 12)
        Me.Label225.TabIndex = 35
        Me.Label225.Text = "※解析時に用いる上部工の高さは　【上部工形状・高さ＋床版厚－舗装厚】　になります"
        '
        'Bt_Help0203
        '
        Me.Bt_Help0203.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0203.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0203.Name = "Bt_Help0203"
        Me.Bt_Help0203.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0203.TabIndex = 32
        Me.Bt_Help0203.Text = "ヘルプ"
    End Sub

End Class
