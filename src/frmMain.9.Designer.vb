Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Me.Opt_gm0508A.Location = New System.Drawing.Point(21, 34)
        Me.Opt_gm0508A.Name = "Opt_gm0508A"
        Me.Opt_gm0508A.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0508A.TabIndex = 3
        Me.Opt_gm0508A.TabStop = True
        Me.Opt_gm0508A.Text = "自動計算"
        Me.Opt_gm0508A.UseVisualStyleBackColor = True
        Me.Opt_gm0507A.AutoSize = True
        Me.Opt_gm0507A.Location = New System.Drawing.Point(21, 15)
        Me.Opt_gm0507A.Name = "Opt_gm0507A"
        Me.Opt_gm0507A.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0507A.TabIndex = 2
        Me.Opt_gm0507A.TabStop = True
        Me.Opt_gm0507A.Text = "直接入力"
        Me.Opt_gm0507A.UseVisualStyleBackColor = True
        Me.Pic_gm0500.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0500.Location = New System.Drawing.Point(465, 19)
        Me.Pic_gm0500.Name = "Pic_gm0500"
        Me.Pic_gm0500.Size = New System.Drawing.Size(302, 245)
        Me.Pic_gm0500.TabIndex = 33
        Me.Pic_gm0500.TabStop = False
        Me.Gpb_gm0506B.Controls.Add(Me.Gpb_gm0508B)
        Me.Gpb_gm0506B.Controls.Add(Me.Gpb_gm0507B)
        Me.Gpb_gm0506B.Controls.Add(Me.Pnl_gm0507B)
        Me.Gpb_gm0506B.Controls.Add(Me.Pnl_gm0508B)
        Me.Gpb_gm0506B.Location = New System.Drawing.Point(465, 269)
        Me.Gpb_gm0506B.Name = "Gpb_gm0506B"
        Me.Gpb_gm0506B.Size = New System.Drawing.Size(302, 151)
        Me.Gpb_gm0506B.TabIndex = 5
        Me.Gpb_gm0506B.TabStop = False
        Me.Gpb_gm0508B.Controls.Add(Me.Opt_gm0506B)
        Me.Gpb_gm0508B.Controls.Add(Me.Opt_gm0505B)
        Me.Gpb_gm0508B.Location = New System.Drawing.Point(155, 12)
        Me.Gpb_gm0508B.Name = "Gpb_gm0508B"
        Me.Gpb_gm0508B.Size = New System.Drawing.Size(140, 58)
        Me.Gpb_gm0508B.TabIndex = 1
        Me.Gpb_gm0508B.TabStop = False
        Me.Gpb_gm0508B.Text = "接岸力の考え方"
        Me.Opt_gm0506B.AutoSize = True
        Me.Opt_gm0506B.Location = New System.Drawing.Point(18, 36)
        Me.Opt_gm0506B.Name = "Opt_gm0506B"
        Me.Opt_gm0506B.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0506B.TabIndex = 3
        Me.Opt_gm0506B.TabStop = True
        Me.Opt_gm0506B.Text = "異常時"
        Me.Opt_gm0506B.UseVisualStyleBackColor = True
        Me.Opt_gm0505B.AutoSize = True
        Me.Opt_gm0505B.Location = New System.Drawing.Point(18, 17)
        Me.Opt_gm0505B.Name = "Opt_gm0505B"
        Me.Opt_gm0505B.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm0505B.TabIndex = 2
        Me.Opt_gm0505B.TabStop = True
        Me.Opt_gm0505B.Text = "常時"
        Me.Opt_gm0505B.UseVisualStyleBackColor = True
        Me.Gpb_gm0507B.Controls.Add(Me.Opt_gm0508B)
        Me.Gpb_gm0507B.Controls.Add(Me.Opt_gm0507B)
        Me.Gpb_gm0507B.Location = New System.Drawing.Point(7, 12)
        Me.Gpb_gm0507B.Name = "Gpb_gm0507B"
        Me.Gpb_gm0507B.Size = New System.Drawing.Size(140, 58)
        Me.Gpb_gm0507B.TabIndex = 0
        Me.Gpb_gm0507B.TabStop = False
        Me.Gpb_gm0507B.Text = "接岸力の計算"
        Me.Opt_gm0508B.AutoSize = True
        Me.Opt_gm0508B.Location = New System.Drawing.Point(21, 34)
        Me.Opt_gm0508B.Name = "Opt_gm0508B"
        Me.Opt_gm0508B.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0508B.TabIndex = 3
        Me.Opt_gm0508B.TabStop = True
        Me.Opt_gm0508B.Text = "自動計算"
        Me.Opt_gm0508B.UseVisualStyleBackColor = True
        Me.Opt_gm0507B.AutoSize = True
        Me.Opt_gm0507B.Location = New System.Drawing.Point(21, 15)
        Me.Opt_gm0507B.Name = "Opt_gm0507B"
        Me.Opt_gm0507B.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0507B.TabIndex = 2
        Me.Opt_gm0507B.TabStop = True
        Me.Opt_gm0507B.Text = "直接入力"
        Me.Opt_gm0507B.UseVisualStyleBackColor = True
        Me.Pnl_gm0507B.Controls.Add(Me.Txt_gm0502B)
        Me.Pnl_gm0507B.Controls.Add(Me.Label147)
        Me.Pnl_gm0507B.Location = New System.Drawing.Point(89, 80)
        Me.Pnl_gm0507B.Name = "Pnl_gm0507B"
        Me.Pnl_gm0507B.Size = New System.Drawing.Size(185, 24)
        Me.Pnl_gm0507B.TabIndex = 2
        Me.Txt_gm0502B.Location = New System.Drawing.Point(107, 2)
        Me.Txt_gm0502B.Name = "Txt_gm0502B"
        Me.Txt_gm0502B.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0502B.TabIndex = 2
        Me.Txt_gm0502B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(3, 6)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(63, 12)
        Me.Label147.TabIndex = 31
        Me.Label147.Text = "接岸力(kN)"
        Me.Pnl_gm0508B.Controls.Add(Me.Txt_gm0503B)
        Me.Pnl_gm0508B.Controls.Add(Me.Label145)
        Me.Pnl_gm0508B.Controls.Add(Me.Txt_gm0504B)
        Me.Pnl_gm0508B.Controls.Add(Me.Label146)
        Me.Pnl_gm0508B.Location = New System.Drawing.Point(89, 104)
        Me.Pnl_gm0508B.Name = "Pnl_gm0508B"
        Me.Pnl_gm0508B.Size = New System.Drawing.Size(185, 45)
        Me.Pnl_gm0508B.TabIndex = 3
        Me.Txt_gm0503B.Location = New System.Drawing.Point(107, 2)
        Me.Txt_gm0503B.Name = "Txt_gm0503B"
        Me.Txt_gm0503B.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0503B.TabIndex = 3
        Me.Txt_gm0503B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(3, 28)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(58, 12)
        Me.Label145.TabIndex = 33
        Me.Label145.Text = "偏心量(m)"
        Me.Txt_gm0504B.Location = New System.Drawing.Point(107, 24)
        Me.Txt_gm0504B.Name = "Txt_gm0504B"
        Me.Txt_gm0504B.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0504B.TabIndex = 4
        Me.Txt_gm0504B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(3, 6)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(102, 12)
        Me.Label146.TabIndex = 32
        Me.Label146.Text = "接岸力(kN/ブロック)"
        Me.Gpb_gm0503.Controls.Add(Me.Gpb_gm0509)
        Me.Gpb_gm0503.Controls.Add(Me.Gpb_gm0506)
        Me.Gpb_gm0503.Controls.Add(Me.Gpb_gm0504)
        Me.Gpb_gm0503.Controls.Add(Me.Opt_gm0501)
        Me.Gpb_gm0503.Controls.Add(Me.Opt_gm0500)
        Me.Gpb_gm0503.Location = New System.Drawing.Point(253, 269)
        Me.Gpb_gm0503.Name = "Gpb_gm0503"
        Me.Gpb_gm0503.Size = New System.Drawing.Size(208, 152)
        Me.Gpb_gm0503.TabIndex = 3
        Me.Gpb_gm0503.TabStop = False
        Me.Gpb_gm0503.Text = "揚圧力の考慮"
        Me.Gpb_gm0509.Controls.Add(Me.Txt_gm0501)
        Me.Gpb_gm0509.Location = New System.Drawing.Point(106, 89)
        Me.Gpb_gm0509.Name = "Gpb_gm0509"
        Me.Gpb_gm0509.Size = New System.Drawing.Size(96, 58)
        Me.Gpb_gm0509.TabIndex = 18
        Me.Gpb_gm0509.TabStop = False
        Me.Gpb_gm0509.Text = "入射波高H (m)"
        Me.Txt_gm0501.Location = New System.Drawing.Point(15, 24)
        Me.Txt_gm0501.Name = "Txt_gm0501"
        Me.Txt_gm0501.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0501.TabIndex = 1
        Me.Txt_gm0501.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Gpb_gm0506.Controls.Add(Me.Opt_gm0508)
        Me.Gpb_gm0506.Controls.Add(Me.Opt_gm0507)
        Me.Gpb_gm0506.Location = New System.Drawing.Point(5, 89)
        Me.Gpb_gm0506.Name = "Gpb_gm0506"
        Me.Gpb_gm0506.Size = New System.Drawing.Size(98, 58)
        Me.Gpb_gm0506.TabIndex = 3
        Me.Gpb_gm0506.TabStop = False
        Me.Gpb_gm0506.Text = "揚圧力の考え方"
        Me.Opt_gm0508.AutoSize = True
        Me.Opt_gm0508.Location = New System.Drawing.Point(18, 36)
        Me.Opt_gm0508.Name = "Opt_gm0508"
        Me.Opt_gm0508.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0508.TabIndex = 3
        Me.Opt_gm0508.TabStop = True
        Me.Opt_gm0508.Text = "異常時"
        Me.Opt_gm0508.UseVisualStyleBackColor = True
        Me.Opt_gm0507.AutoSize = True
        Me.Opt_gm0507.Location = New System.Drawing.Point(18, 17)
        Me.Opt_gm0507.Name = "Opt_gm0507"
        Me.Opt_gm0507.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm0507.TabIndex = 2
        Me.Opt_gm0507.TabStop = True
        Me.Opt_gm0507.Text = "常時"
        Me.Opt_gm0507.UseVisualStyleBackColor = True
        Me.Gpb_gm0504.Controls.Add(Me.Btn_gm0505)
        Me.Gpb_gm0504.Controls.Add(Me.Opt_gm0504)
        Me.Gpb_gm0504.Controls.Add(Me.Opt_gm0503)
        Me.Gpb_gm0504.Controls.Add(Me.Opt_gm0502)
        Me.Gpb_gm0504.Location = New System.Drawing.Point(73, 15)
        Me.Gpb_gm0504.Name = "Gpb_gm0504"
        Me.Gpb_gm0504.Size = New System.Drawing.Size(123, 68)
        Me.Gpb_gm0504.TabIndex = 2
        Me.Gpb_gm0504.TabStop = False
        Me.Gpb_gm0504.Text = "揚圧力の計算式"
        Me.Btn_gm0505.Location = New System.Drawing.Point(80, 44)
        Me.Btn_gm0505.Name = "Btn_gm0505"
        Me.Btn_gm0505.Size = New System.Drawing.Size(37, 20)
        Me.Btn_gm0505.TabIndex = 4
        Me.Btn_gm0505.Text = "設定"
        Me.Btn_gm0505.UseVisualStyleBackColor = True
        Me.Opt_gm0504.AutoSize = True
        Me.Opt_gm0504.Location = New System.Drawing.Point(11, 45)
        Me.Opt_gm0504.Name = "Opt_gm0504"
        Me.Opt_gm0504.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0504.TabIndex = 3
        Me.Opt_gm0504.TabStop = True
        Me.Opt_gm0504.Text = "任意指定"
        Me.Opt_gm0504.UseVisualStyleBackColor = True
        Me.Opt_gm0503.AutoSize = True
        Me.Opt_gm0503.Location = New System.Drawing.Point(11, 29)
        Me.Opt_gm0503.Name = "Opt_gm0503"
        Me.Opt_gm0503.Size = New System.Drawing.Size(90, 16)
        Me.Opt_gm0503.TabIndex = 2
        Me.Opt_gm0503.TabStop = True
        Me.Opt_gm0503.Text = "P = 4・γw・H"
        Me.Opt_gm0503.UseVisualStyleBackColor = True
        Me.Opt_gm0502.AutoSize = True
        Me.Opt_gm0502.Location = New System.Drawing.Point(11, 13)
        Me.Opt_gm0502.Name = "Opt_gm0502"
        Me.Opt_gm0502.Size = New System.Drawing.Size(90, 16)
        Me.Opt_gm0502.TabIndex = 1
        Me.Opt_gm0502.TabStop = True
        Me.Opt_gm0502.Text = "P = 2・γw・H"
        Me.Opt_gm0502.UseVisualStyleBackColor = True
        Me.Opt_gm0501.AutoSize = True
        Me.Opt_gm0501.Location = New System.Drawing.Point(18, 39)
        Me.Opt_gm0501.Name = "Opt_gm0501"
        Me.Opt_gm0501.Size = New System.Drawing.Size(52, 16)
        Me.Opt_gm0501.TabIndex = 1
        Me.Opt_gm0501.TabStop = True
        Me.Opt_gm0501.Text = "しない"
        Me.Opt_gm0501.UseVisualStyleBackColor = True
        Me.Opt_gm0500.AutoSize = True
        Me.Opt_gm0500.Location = New System.Drawing.Point(18, 20)
        Me.Opt_gm0500.Name = "Opt_gm0500"
        Me.Opt_gm0500.Size = New System.Drawing.Size(42, 16)
        Me.Opt_gm0500.TabIndex = 0
        Me.Opt_gm0500.TabStop = True
        Me.Opt_gm0500.Text = "する"
        Me.Opt_gm0500.UseVisualStyleBackColor = True
        Me.Gpb_gm0502.Controls.Add(Me.GridofGPow01)
        Me.Gpb_gm0502.Controls.Add(Me.Gpb_gm0505)
        Me.Gpb_gm0502.Location = New System.Drawing.Point(5, 269)
        Me.Gpb_gm0502.Name = "Gpb_gm0502"
        Me.Gpb_gm0502.Size = New System.Drawing.Size(208, 152)
        Me.Gpb_gm0502.TabIndex = 2
        Me.Gpb_gm0502.TabStop = False
        Me.Gpb_gm0502.Text = "上載荷重"
        Me.Gpb_gm0505.Controls.Add(Me.Txt_gm0505)
        Me.Gpb_gm0505.Controls.Add(Me.Label39)
        Me.Gpb_gm0505.Controls.Add(Me.Chk_gm0502)
        Me.Gpb_gm0505.Location = New System.Drawing.Point(5, 96)
        Me.Gpb_gm0505.Name = "Gpb_gm0505"
        Me.Gpb_gm0505.Size = New System.Drawing.Size(198, 52)
        Me.Gpb_gm0505.TabIndex = 9
        Me.Gpb_gm0505.TabStop = False
        Me.Txt_gm0505.Location = New System.Drawing.Point(108, 29)
        Me.Txt_gm0505.Name = "Txt_gm0505"
        Me.Txt_gm0505.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0505.TabIndex = 2
        Me.Txt_gm0505.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(16, 32)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(66, 12)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "作用長さ(m)"
        Me.Chk_gm0502.AutoSize = True
        Me.Chk_gm0502.Location = New System.Drawing.Point(11, 12)
        Me.Chk_gm0502.Name = "Chk_gm0502"
        Me.Chk_gm0502.Size = New System.Drawing.Size(146, 16)
        Me.Chk_gm0502.TabIndex = 0
        Me.Chk_gm0502.Text = "地震時にモーメントを作用"
        Me.Chk_gm0502.UseVisualStyleBackColor = True
        Me.Bt_Help0500.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0500.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0500.Name = "Bt_Help0500"
        Me.Bt_Help0500.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0500.TabIndex = 6
        Me.Bt_Help0500.Text = "ヘルプ"
        Me.Bt_Help0500.UseVisualStyleBackColor = True
        Me.Tab_P501.Controls.Add(Me.Panel31)
        Me.Tab_P501.Controls.Add(Me.Gpb_gm0513)
        Me.Tab_P501.Controls.Add(Me.Gpb_gm0512)
        Me.Tab_P501.Controls.Add(Me.Gpb_gm0510)
        Me.Tab_P501.Controls.Add(Me.Pic_gm0501)
        Me.Tab_P501.Controls.Add(Me.Bt_Help0501)
        Me.Tab_P501.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P501.Name = "Tab_P501"
        Me.Tab_P501.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P501.TabIndex = 3
        Me.Tab_P501.Text = "法線平行方向1"
        Me.Tab_P501.UseVisualStyleBackColor = True
        Me.Panel31.Controls.Add(Me.GroupBox17)
        Me.Panel31.Controls.Add(Me.Chk_gm0511)
        Me.Panel31.Controls.Add(Me.Cmb_gm0510)
        Me.Panel31.Controls.Add(Me.Btn_gm0510)
        Me.Panel31.Controls.Add(Me.Btn_gm0514)
        Me.Panel31.Controls.Add(Me.Btn_gm0511)
        Me.Panel31.Controls.Add(Me.Btn_gm0513)
        Me.Panel31.Controls.Add(Me.Btn_gm0512)
        Me.Panel31.Location = New System.Drawing.Point(7, 10)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(454, 44)
        Me.Panel31.TabIndex = 0
        Me.GroupBox17.Controls.Add(Me.Opt_gm0510B)
        Me.GroupBox17.Controls.Add(Me.Opt_gm0510A)
        Me.GroupBox17.Location = New System.Drawing.Point(331, 1)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(118, 41)
        Me.GroupBox17.TabIndex = 13
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "浮力の考慮"
        Me.Opt_gm0510B.AutoSize = True
        Me.Opt_gm0510B.Location = New System.Drawing.Point(60, 17)
        Me.Opt_gm0510B.Name = "Opt_gm0510B"
        Me.Opt_gm0510B.Size = New System.Drawing.Size(52, 16)
        Me.Opt_gm0510B.TabIndex = 2
        Me.Opt_gm0510B.TabStop = True
        Me.Opt_gm0510B.Text = "しない"
        Me.Opt_gm0510B.UseVisualStyleBackColor = True
        Me.Opt_gm0510A.AutoSize = True
        Me.Opt_gm0510A.Location = New System.Drawing.Point(8, 16)
        Me.Opt_gm0510A.Name = "Opt_gm0510A"
        Me.Opt_gm0510A.Size = New System.Drawing.Size(42, 16)
        Me.Opt_gm0510A.TabIndex = 1
        Me.Opt_gm0510A.TabStop = True
        Me.Opt_gm0510A.Text = "する"
        Me.Opt_gm0510A.UseVisualStyleBackColor = True
        Me.Chk_gm0511.AutoSize = True
        Me.Chk_gm0511.Location = New System.Drawing.Point(485, 18)
        Me.Chk_gm0511.Name = "Chk_gm0511"
        Me.Chk_gm0511.Size = New System.Drawing.Size(82, 16)
        Me.Chk_gm0511.TabIndex = 10
        Me.Chk_gm0511.Text = "浮力の考慮"
        Me.Chk_gm0511.UseVisualStyleBackColor = True
        Me.Cmb_gm0510.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0510.FormattingEnabled = True
        Me.Cmb_gm0510.Location = New System.Drawing.Point(3, 3)
        Me.Cmb_gm0510.Name = "Cmb_gm0510"
        Me.Cmb_gm0510.Size = New System.Drawing.Size(225, 20)
        Me.Cmb_gm0510.TabIndex = 1
        Me.Btn_gm0510.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0510.Location = New System.Drawing.Point(3, 24)
        Me.Btn_gm0510.Name = "Btn_gm0510"
        Me.Btn_gm0510.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0510.TabIndex = 2
        Me.Btn_gm0510.Text = "<<"
        Me.Btn_gm0510.UseVisualStyleBackColor = True
        Me.Btn_gm0514.Location = New System.Drawing.Point(230, 2)
        Me.Btn_gm0514.Name = "Btn_gm0514"
        Me.Btn_gm0514.Size = New System.Drawing.Size(100, 40)
        Me.Btn_gm0514.TabIndex = 6
        Me.Btn_gm0514.Text = "一括コピー"
        Me.Btn_gm0514.UseVisualStyleBackColor = True
        Me.Btn_gm0511.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0511.Location = New System.Drawing.Point(59, 24)
        Me.Btn_gm0511.Name = "Btn_gm0511"
        Me.Btn_gm0511.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0511.TabIndex = 3
        Me.Btn_gm0511.Text = "<"
        Me.Btn_gm0511.UseVisualStyleBackColor = True
        Me.Btn_gm0513.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0513.Location = New System.Drawing.Point(171, 24)
        Me.Btn_gm0513.Name = "Btn_gm0513"
        Me.Btn_gm0513.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0513.TabIndex = 5
        Me.Btn_gm0513.Text = ">>"
        Me.Btn_gm0513.UseVisualStyleBackColor = True
        Me.Btn_gm0512.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0512.Location = New System.Drawing.Point(115, 24)
        Me.Btn_gm0512.Name = "Btn_gm0512"
        Me.Btn_gm0512.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0512.TabIndex = 4
        Me.Btn_gm0512.Text = ">"
        Me.Btn_gm0512.UseVisualStyleBackColor = True
        Me.Gpb_gm0513.Controls.Add(Me.Gpb_gm0519)
        Me.Gpb_gm0513.Controls.Add(Me.Gpb_gm0516)
        Me.Gpb_gm0513.Controls.Add(Me.Gpb_gm0514)
        Me.Gpb_gm0513.Controls.Add(Me.Opt_gm0511)
        Me.Gpb_gm0513.Controls.Add(Me.Opt_gm0510)
        Me.Gpb_gm0513.Location = New System.Drawing.Point(253, 269)
        Me.Gpb_gm0513.Name = "Gpb_gm0513"
        Me.Gpb_gm0513.Size = New System.Drawing.Size(208, 152)
        Me.Gpb_gm0513.TabIndex = 3
        Me.Gpb_gm0513.TabStop = False
        Me.Gpb_gm0513.Text = "揚圧力の考慮"
        Me.Gpb_gm0519.Controls.Add(Me.Txt_gm0511)
        Me.Gpb_gm0519.Location = New System.Drawing.Point(106, 89)
        Me.Gpb_gm0519.Name = "Gpb_gm0519"
        Me.Gpb_gm0519.Size = New System.Drawing.Size(96, 58)
        Me.Gpb_gm0519.TabIndex = 19
        Me.Gpb_gm0519.TabStop = False
        Me.Gpb_gm0519.Text = "入射波高H (m)"
        Me.Txt_gm0511.Location = New System.Drawing.Point(15, 24)
        Me.Txt_gm0511.Name = "Txt_gm0511"
        Me.Txt_gm0511.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0511.TabIndex = 1
        Me.Txt_gm0511.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Gpb_gm0516.Controls.Add(Me.Opt_gm0518)
        Me.Gpb_gm0516.Controls.Add(Me.Opt_gm0517)
        Me.Gpb_gm0516.Location = New System.Drawing.Point(5, 89)
        Me.Gpb_gm0516.Name = "Gpb_gm0516"
        Me.Gpb_gm0516.Size = New System.Drawing.Size(98, 58)
        Me.Gpb_gm0516.TabIndex = 3
        Me.Gpb_gm0516.TabStop = False
        Me.Gpb_gm0516.Text = "揚圧力の考え方"
        Me.Opt_gm0518.AutoSize = True
        Me.Opt_gm0518.Location = New System.Drawing.Point(18, 36)
        Me.Opt_gm0518.Name = "Opt_gm0518"
        Me.Opt_gm0518.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0518.TabIndex = 3
        Me.Opt_gm0518.TabStop = True
        Me.Opt_gm0518.Text = "異常時"
        Me.Opt_gm0518.UseVisualStyleBackColor = True
        Me.Opt_gm0517.AutoSize = True
        Me.Opt_gm0517.Location = New System.Drawing.Point(18, 17)
        Me.Opt_gm0517.Name = "Opt_gm0517"
        Me.Opt_gm0517.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm0517.TabIndex = 2
        Me.Opt_gm0517.TabStop = True
        Me.Opt_gm0517.Text = "常時"
        Me.Opt_gm0517.UseVisualStyleBackColor = True
        Me.Gpb_gm0514.Controls.Add(Me.Btn_gm0515)
        Me.Gpb_gm0514.Controls.Add(Me.Opt_gm0514)
        Me.Gpb_gm0514.Controls.Add(Me.Opt_gm0513)
        Me.Gpb_gm0514.Controls.Add(Me.Opt_gm0512)
        Me.Gpb_gm0514.Location = New System.Drawing.Point(73, 15)
        Me.Gpb_gm0514.Name = "Gpb_gm0514"
        Me.Gpb_gm0514.Size = New System.Drawing.Size(123, 68)
        Me.Gpb_gm0514.TabIndex = 2
        Me.Gpb_gm0514.TabStop = False
        Me.Gpb_gm0514.Text = "揚圧力の計算式"
        Me.Btn_gm0515.Location = New System.Drawing.Point(80, 44)
        Me.Btn_gm0515.Name = "Btn_gm0515"
        Me.Btn_gm0515.Size = New System.Drawing.Size(37, 20)
        Me.Btn_gm0515.TabIndex = 4
        Me.Btn_gm0515.Text = "設定"
        Me.Btn_gm0515.UseVisualStyleBackColor = True
        Me.Opt_gm0514.AutoSize = True
        Me.Opt_gm0514.Location = New System.Drawing.Point(11, 45)
        Me.Opt_gm0514.Name = "Opt_gm0514"
        Me.Opt_gm0514.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0514.TabIndex = 3
        Me.Opt_gm0514.TabStop = True
        Me.Opt_gm0514.Text = "任意指定"
        Me.Opt_gm0514.UseVisualStyleBackColor = True
        Me.Opt_gm0513.AutoSize = True
        Me.Opt_gm0513.Location = New System.Drawing.Point(11, 29)
        Me.Opt_gm0513.Name = "Opt_gm0513"
        Me.Opt_gm0513.Size = New System.Drawing.Size(90, 16)
        Me.Opt_gm0513.TabIndex = 2
        Me.Opt_gm0513.TabStop = True
        Me.Opt_gm0513.Text = "P = 4・γw・H"
        Me.Opt_gm0513.UseVisualStyleBackColor = True
        Me.Opt_gm0512.AutoSize = True
        Me.Opt_gm0512.Location = New System.Drawing.Point(11, 13)
        Me.Opt_gm0512.Name = "Opt_gm0512"
        Me.Opt_gm0512.Size = New System.Drawing.Size(90, 16)
        Me.Opt_gm0512.TabIndex = 1
        Me.Opt_gm0512.TabStop = True
        Me.Opt_gm0512.Text = "P = 2・γw・H"
        Me.Opt_gm0512.UseVisualStyleBackColor = True
        Me.Opt_gm0511.AutoSize = True
        Me.Opt_gm0511.Location = New System.Drawing.Point(18, 39)
        Me.Opt_gm0511.Name = "Opt_gm0511"
        Me.Opt_gm0511.Size = New System.Drawing.Size(52, 16)
        Me.Opt_gm0511.TabIndex = 1
        Me.Opt_gm0511.TabStop = True
        Me.Opt_gm0511.Text = "しない"
        Me.Opt_gm0511.UseVisualStyleBackColor = True
        Me.Opt_gm0510.AutoSize = True
        Me.Opt_gm0510.Location = New System.Drawing.Point(18, 20)
        Me.Opt_gm0510.Name = "Opt_gm0510"
        Me.Opt_gm0510.Size = New System.Drawing.Size(42, 16)
        Me.Opt_gm0510.TabIndex = 0
        Me.Opt_gm0510.TabStop = True
        Me.Opt_gm0510.Text = "する"
        Me.Opt_gm0510.UseVisualStyleBackColor = True
        Me.Gpb_gm0512.Controls.Add(Me.GridofGPow11)
        Me.Gpb_gm0512.Controls.Add(Me.Gpb_gm0515)
        Me.Gpb_gm0512.Location = New System.Drawing.Point(5, 269)
        Me.Gpb_gm0512.Name = "Gpb_gm0512"
        Me.Gpb_gm0512.Size = New System.Drawing.Size(208, 152)
        Me.Gpb_gm0512.TabIndex = 2
        Me.Gpb_gm0512.TabStop = False
        Me.Gpb_gm0512.Text = "上載荷重"
        Me.Gpb_gm0515.Controls.Add(Me.Txt_gm0515)
        Me.Gpb_gm0515.Controls.Add(Me.Label40)
        Me.Gpb_gm0515.Controls.Add(Me.Chk_gm0512)
        Me.Gpb_gm0515.Location = New System.Drawing.Point(5, 96)
        Me.Gpb_gm0515.Name = "Gpb_gm0515"
        Me.Gpb_gm0515.Size = New System.Drawing.Size(198, 52)
        Me.Gpb_gm0515.TabIndex = 10
        Me.Gpb_gm0515.TabStop = False
        Me.Txt_gm0515.Location = New System.Drawing.Point(108, 29)
        Me.Txt_gm0515.Name = "Txt_gm0515"
        Me.Txt_gm0515.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0515.TabIndex = 2
        Me.Txt_gm0515.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(16, 32)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(66, 12)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "作用長さ(m)"
        Me.Chk_gm0512.AutoSize = True
        Me.Chk_gm0512.Location = New System.Drawing.Point(11, 12)
        Me.Chk_gm0512.Name = "Chk_gm0512"
        Me.Chk_gm0512.Size = New System.Drawing.Size(146, 16)
        Me.Chk_gm0512.TabIndex = 0
        Me.Chk_gm0512.Text = "地震時にモーメントを作用"
        Me.Chk_gm0512.UseVisualStyleBackColor = True
        Me.Gpb_gm0510.Controls.Add(Me.GridofGPow10)
        Me.Gpb_gm0510.Controls.Add(Me.Gpb_gm0511)
        Me.Gpb_gm0510.Location = New System.Drawing.Point(5, 59)
        Me.Gpb_gm0510.Name = "Gpb_gm0510"
        Me.Gpb_gm0510.Size = New System.Drawing.Size(456, 208)
        Me.Gpb_gm0510.TabIndex = 1
        Me.Gpb_gm0510.TabStop = False
        Me.Gpb_gm0510.Text = "集中荷重"
        Me.Gpb_gm0511.Controls.Add(Me.Txt_gm0510)
        Me.Gpb_gm0511.Controls.Add(Me.Label148)
        Me.Gpb_gm0511.Controls.Add(Me.Chk_gm0510)
        Me.Gpb_gm0511.Location = New System.Drawing.Point(126, 171)
        Me.Gpb_gm0511.Name = "Gpb_gm0511"
        Me.Gpb_gm0511.Size = New System.Drawing.Size(327, 34)
        Me.Gpb_gm0511.TabIndex = 8
        Me.Gpb_gm0511.TabStop = False
        Me.Txt_gm0510.Location = New System.Drawing.Point(252, 11)
        Me.Txt_gm0510.Name = "Txt_gm0510"
        Me.Txt_gm0510.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0510.TabIndex = 2
        Me.Txt_gm0510.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(180, 15)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(66, 12)
        Me.Label148.TabIndex = 1
        Me.Label148.Text = "作用長さ(m)"
        Me.Chk_gm0510.AutoSize = True
        Me.Chk_gm0510.Location = New System.Drawing.Point(10, 13)
        Me.Chk_gm0510.Name = "Chk_gm0510"
        Me.Chk_gm0510.Size = New System.Drawing.Size(146, 16)
        Me.Chk_gm0510.TabIndex = 0
        Me.Chk_gm0510.Text = "地震時にモーメントを作用"
        Me.Chk_gm0510.UseVisualStyleBackColor = True
        Me.Pic_gm0501.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0501.Location = New System.Drawing.Point(465, 19)
        Me.Pic_gm0501.Name = "Pic_gm0501"
        Me.Pic_gm0501.Size = New System.Drawing.Size(302, 245)
        Me.Pic_gm0501.TabIndex = 38
        Me.Pic_gm0501.TabStop = False
        Me.Bt_Help0501.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0501.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0501.Name = "Bt_Help0501"
        Me.Bt_Help0501.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0501.TabIndex = 6
        Me.Bt_Help0501.Text = "ヘルプ"
        Me.Bt_Help0501.UseVisualStyleBackColor = True
        Me.Tab_P502.Controls.Add(Me.Panel32)
        Me.Tab_P502.Controls.Add(Me.Gpb_gm0526A)
        Me.Tab_P502.Controls.Add(Me.Gpb_gm0526B)
        Me.Tab_P502.Controls.Add(Me.Gpb_gm0523)
        Me.Tab_P502.Controls.Add(Me.Gpb_gm0522)
        Me.Tab_P502.Controls.Add(Me.Gpb_gm0520)
        Me.Tab_P502.Controls.Add(Me.Bt_Help0502)
        Me.Tab_P502.Controls.Add(Me.Pic_gm0502)
        Me.Tab_P502.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P502.Name = "Tab_P502"
        Me.Tab_P502.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P502.TabIndex = 1
        Me.Tab_P502.Text = "法線直角方向２"
        Me.Tab_P502.UseVisualStyleBackColor = True
        Me.Panel32.Controls.Add(Me.GroupBox16)
        Me.Panel32.Controls.Add(Me.Chk_gm0521)
        Me.Panel32.Controls.Add(Me.Cmb_gm0520)
        Me.Panel32.Controls.Add(Me.Btn_gm0520)
        Me.Panel32.Controls.Add(Me.Btn_gm0521)
        Me.Panel32.Controls.Add(Me.Btn_gm0524)
        Me.Panel32.Controls.Add(Me.Btn_gm0523)
        Me.Panel32.Controls.Add(Me.Btn_gm0522)
        Me.Panel32.Location = New System.Drawing.Point(7, 10)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(454, 44)
        Me.Panel32.TabIndex = 0
        Me.GroupBox16.Controls.Add(Me.Opt_gm0520B)
        Me.GroupBox16.Controls.Add(Me.Opt_gm0520A)
        Me.GroupBox16.Location = New System.Drawing.Point(331, 1)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(118, 41)
        Me.GroupBox16.TabIndex = 13
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "浮力の考慮"
        Me.Opt_gm0520B.AutoSize = True
        Me.Opt_gm0520B.Location = New System.Drawing.Point(60, 17)
        Me.Opt_gm0520B.Name = "Opt_gm0520B"
        Me.Opt_gm0520B.Size = New System.Drawing.Size(52, 16)
        Me.Opt_gm0520B.TabIndex = 2
        Me.Opt_gm0520B.TabStop = True
        Me.Opt_gm0520B.Text = "しない"
        Me.Opt_gm0520B.UseVisualStyleBackColor = True
        Me.Opt_gm0520A.AutoSize = True
        Me.Opt_gm0520A.Location = New System.Drawing.Point(8, 16)
        Me.Opt_gm0520A.Name = "Opt_gm0520A"
        Me.Opt_gm0520A.Size = New System.Drawing.Size(42, 16)
        Me.Opt_gm0520A.TabIndex = 1
        Me.Opt_gm0520A.TabStop = True
        Me.Opt_gm0520A.Text = "する"
        Me.Opt_gm0520A.UseVisualStyleBackColor = True
        Me.Chk_gm0521.AutoSize = True
        Me.Chk_gm0521.Location = New System.Drawing.Point(508, 15)
        Me.Chk_gm0521.Name = "Chk_gm0521"
        Me.Chk_gm0521.Size = New System.Drawing.Size(82, 16)
        Me.Chk_gm0521.TabIndex = 10
        Me.Chk_gm0521.Text = "浮力の考慮"
        Me.Chk_gm0521.UseVisualStyleBackColor = True
        Me.Cmb_gm0520.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0520.FormattingEnabled = True
        Me.Cmb_gm0520.Location = New System.Drawing.Point(3, 3)
        Me.Cmb_gm0520.Name = "Cmb_gm0520"
        Me.Cmb_gm0520.Size = New System.Drawing.Size(225, 20)
        Me.Cmb_gm0520.TabIndex = 1
        Me.Btn_gm0520.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0520.Location = New System.Drawing.Point(3, 24)
        Me.Btn_gm0520.Name = "Btn_gm0520"
        Me.Btn_gm0520.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0520.TabIndex = 2
        Me.Btn_gm0520.Text = "<<"
        Me.Btn_gm0520.UseVisualStyleBackColor = True
        Me.Btn_gm0521.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0521.Location = New System.Drawing.Point(59, 24)
        Me.Btn_gm0521.Name = "Btn_gm0521"
        Me.Btn_gm0521.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0521.TabIndex = 3
        Me.Btn_gm0521.Text = "<"
        Me.Btn_gm0521.UseVisualStyleBackColor = True
        Me.Btn_gm0524.Location = New System.Drawing.Point(230, 2)
        Me.Btn_gm0524.Name = "Btn_gm0524"
        Me.Btn_gm0524.Size = New System.Drawing.Size(100, 40)
        Me.Btn_gm0524.TabIndex = 6
        Me.Btn_gm0524.Text = "一括コピー"
        Me.Btn_gm0524.UseVisualStyleBackColor = True
        Me.Btn_gm0523.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0523.Location = New System.Drawing.Point(171, 24)
        Me.Btn_gm0523.Name = "Btn_gm0523"
        Me.Btn_gm0523.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0523.TabIndex = 5
        Me.Btn_gm0523.Text = ">>"
        Me.Btn_gm0523.UseVisualStyleBackColor = True
        Me.Btn_gm0522.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0522.Location = New System.Drawing.Point(115, 24)
        Me.Btn_gm0522.Name = "Btn_gm0522"
        Me.Btn_gm0522.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0522.TabIndex = 4
        Me.Btn_gm0522.Text = ">"
        Me.Btn_gm0522.UseVisualStyleBackColor = True
        Me.Gpb_gm0526A.Controls.Add(Me.Pnl_gm0528A)
        Me.Gpb_gm0526A.Controls.Add(Me.Gpb_gm0528A)
        Me.Gpb_gm0526A.Controls.Add(Me.Pnl_gm0527A)
        Me.Gpb_gm0526A.Controls.Add(Me.Gpb_gm0527A)
        Me.Gpb_gm0526A.Location = New System.Drawing.Point(443, 79)
        Me.Gpb_gm0526A.Name = "Gpb_gm0526A"
        Me.Gpb_gm0526A.Size = New System.Drawing.Size(302, 151)
        Me.Gpb_gm0526A.TabIndex = 4
        Me.Gpb_gm0526A.TabStop = False
        Me.Pnl_gm0528A.Controls.Add(Me.Label46)
        Me.Pnl_gm0528A.Controls.Add(Me.Txt_gm0524A)
        Me.Pnl_gm0528A.Controls.Add(Me.Label45)
        Me.Pnl_gm0528A.Controls.Add(Me.Txt_gm0523A)
        Me.Pnl_gm0528A.Location = New System.Drawing.Point(89, 104)
        Me.Pnl_gm0528A.Name = "Pnl_gm0528A"
        Me.Pnl_gm0528A.Size = New System.Drawing.Size(185, 45)
        Me.Pnl_gm0528A.TabIndex = 3
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(3, 6)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(102, 12)
        Me.Label46.TabIndex = 32
        Me.Label46.Text = "牽引力(kN/ブロック)"
        Me.Txt_gm0524A.Location = New System.Drawing.Point(107, 24)
        Me.Txt_gm0524A.Name = "Txt_gm0524A"
        Me.Txt_gm0524A.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0524A.TabIndex = 4
        Me.Txt_gm0524A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(3, 28)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(58, 12)
        Me.Label45.TabIndex = 33
        Me.Label45.Text = "偏心量(m)"
        Me.Txt_gm0523A.Location = New System.Drawing.Point(107, 2)
        Me.Txt_gm0523A.Name = "Txt_gm0523A"
        Me.Txt_gm0523A.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0523A.TabIndex = 3
        Me.Txt_gm0523A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Gpb_gm0528A.Controls.Add(Me.Opt_gm0526A)
        Me.Gpb_gm0528A.Controls.Add(Me.Opt_gm0525A)
        Me.Gpb_gm0528A.Location = New System.Drawing.Point(155, 12)
        Me.Gpb_gm0528A.Name = "Gpb_gm0528A"
        Me.Gpb_gm0528A.Size = New System.Drawing.Size(140, 58)
        Me.Gpb_gm0528A.TabIndex = 1
        Me.Gpb_gm0528A.TabStop = False
        Me.Gpb_gm0528A.Text = "牽引力の考え方"
        Me.Opt_gm0526A.AutoSize = True
        Me.Opt_gm0526A.Location = New System.Drawing.Point(18, 36)
        Me.Opt_gm0526A.Name = "Opt_gm0526A"
        Me.Opt_gm0526A.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0526A.TabIndex = 3
        Me.Opt_gm0526A.TabStop = True
        Me.Opt_gm0526A.Text = "異常時"
        Me.Opt_gm0526A.UseVisualStyleBackColor = True
        Me.Opt_gm0525A.AutoSize = True
        Me.Opt_gm0525A.Location = New System.Drawing.Point(18, 17)
        Me.Opt_gm0525A.Name = "Opt_gm0525A"
        Me.Opt_gm0525A.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm0525A.TabIndex = 2
        Me.Opt_gm0525A.TabStop = True
        Me.Opt_gm0525A.Text = "常時"
        Me.Opt_gm0525A.UseVisualStyleBackColor = True
        Me.Pnl_gm0527A.Controls.Add(Me.Txt_gm0522A)
        Me.Pnl_gm0527A.Controls.Add(Me.Label47)
        Me.Pnl_gm0527A.Location = New System.Drawing.Point(89, 80)
        Me.Pnl_gm0527A.Name = "Pnl_gm0527A"
        Me.Pnl_gm0527A.Size = New System.Drawing.Size(185, 24)
        Me.Pnl_gm0527A.TabIndex = 2
        Me.Txt_gm0522A.Location = New System.Drawing.Point(107, 2)
        Me.Txt_gm0522A.Name = "Txt_gm0522A"
        Me.Txt_gm0522A.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0522A.TabIndex = 2
        Me.Txt_gm0522A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(3, 6)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(63, 12)
        Me.Label47.TabIndex = 31
        Me.Label47.Text = "牽引力(kN)"
        Me.Gpb_gm0527A.Controls.Add(Me.Opt_gm0528A)
        Me.Gpb_gm0527A.Controls.Add(Me.Opt_gm0527A)
        Me.Gpb_gm0527A.Location = New System.Drawing.Point(7, 12)
        Me.Gpb_gm0527A.Name = "Gpb_gm0527A"
        Me.Gpb_gm0527A.Size = New System.Drawing.Size(140, 58)
        Me.Gpb_gm0527A.TabIndex = 0
        Me.Gpb_gm0527A.TabStop = False
        Me.Gpb_gm0527A.Text = "牽引力の計算"
        Me.Opt_gm0528A.AutoSize = True
        Me.Opt_gm0528A.Location = New System.Drawing.Point(21, 34)
        Me.Opt_gm0528A.Name = "Opt_gm0528A"
        Me.Opt_gm0528A.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0528A.TabIndex = 3
        Me.Opt_gm0528A.TabStop = True
        Me.Opt_gm0528A.Text = "自動計算"
        Me.Opt_gm0528A.UseVisualStyleBackColor = True
        Me.Opt_gm0527A.AutoSize = True
        Me.Opt_gm0527A.Location = New System.Drawing.Point(21, 15)
        Me.Opt_gm0527A.Name = "Opt_gm0527A"
        Me.Opt_gm0527A.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0527A.TabIndex = 2
        Me.Opt_gm0527A.TabStop = True
        Me.Opt_gm0527A.Text = "直接入力"
        Me.Opt_gm0527A.UseVisualStyleBackColor = True
        Me.Gpb_gm0526B.Controls.Add(Me.Pnl_gm0528B)
        Me.Gpb_gm0526B.Controls.Add(Me.Gpb_gm0528B)
        Me.Gpb_gm0526B.Controls.Add(Me.Pnl_gm0527B)
        Me.Gpb_gm0526B.Controls.Add(Me.Gpb_gm0527B)
        Me.Gpb_gm0526B.Location = New System.Drawing.Point(465, 269)
        Me.Gpb_gm0526B.Name = "Gpb_gm0526B"
        Me.Gpb_gm0526B.Size = New System.Drawing.Size(302, 151)
        Me.Gpb_gm0526B.TabIndex = 5
        Me.Gpb_gm0526B.TabStop = False
        Me.Pnl_gm0528B.Controls.Add(Me.Label95)
        Me.Pnl_gm0528B.Controls.Add(Me.Txt_gm0524B)
        Me.Pnl_gm0528B.Controls.Add(Me.Label96)
        Me.Pnl_gm0528B.Controls.Add(Me.Txt_gm0523B)
        Me.Pnl_gm0528B.Location = New System.Drawing.Point(89, 104)
        Me.Pnl_gm0528B.Name = "Pnl_gm0528B"
        Me.Pnl_gm0528B.Size = New System.Drawing.Size(185, 45)
        Me.Pnl_gm0528B.TabIndex = 3
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(3, 6)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(102, 12)
        Me.Label95.TabIndex = 32
        Me.Label95.Text = "接岸力(kN/ブロック)"
        Me.Txt_gm0524B.Location = New System.Drawing.Point(107, 24)
        Me.Txt_gm0524B.Name = "Txt_gm0524B"
        Me.Txt_gm0524B.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0524B.TabIndex = 4
        Me.Txt_gm0524B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(3, 28)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(58, 12)
        Me.Label96.TabIndex = 33
        Me.Label96.Text = "偏心量(m)"
        Me.Txt_gm0523B.Location = New System.Drawing.Point(107, 2)
        Me.Txt_gm0523B.Name = "Txt_gm0523B"
        Me.Txt_gm0523B.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0523B.TabIndex = 3
        Me.Txt_gm0523B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Gpb_gm0528B.Controls.Add(Me.Opt_gm0526B)
        Me.Gpb_gm0528B.Controls.Add(Me.Opt_gm0525B)
        Me.Gpb_gm0528B.Location = New System.Drawing.Point(155, 12)
        Me.Gpb_gm0528B.Name = "Gpb_gm0528B"
        Me.Gpb_gm0528B.Size = New System.Drawing.Size(140, 58)
        Me.Gpb_gm0528B.TabIndex = 1
        Me.Gpb_gm0528B.TabStop = False
        Me.Gpb_gm0528B.Text = "接岸力の考え方"
        Me.Opt_gm0526B.AutoSize = True
        Me.Opt_gm0526B.Location = New System.Drawing.Point(18, 36)
        Me.Opt_gm0526B.Name = "Opt_gm0526B"
        Me.Opt_gm0526B.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0526B.TabIndex = 3
        Me.Opt_gm0526B.TabStop = True
        Me.Opt_gm0526B.Text = "異常時"
        Me.Opt_gm0526B.UseVisualStyleBackColor = True
        Me.Opt_gm0525B.AutoSize = True
        Me.Opt_gm0525B.Location = New System.Drawing.Point(18, 17)
        Me.Opt_gm0525B.Name = "Opt_gm0525B"
        Me.Opt_gm0525B.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm0525B.TabIndex = 2
        Me.Opt_gm0525B.TabStop = True
        Me.Opt_gm0525B.Text = "常時"
        Me.Opt_gm0525B.UseVisualStyleBackColor = True
        Me.Pnl_gm0527B.Controls.Add(Me.Label94)
        Me.Pnl_gm0527B.Controls.Add(Me.Txt_gm0522B)
        Me.Pnl_gm0527B.Location = New System.Drawing.Point(89, 80)
        Me.Pnl_gm0527B.Name = "Pnl_gm0527B"
        Me.Pnl_gm0527B.Size = New System.Drawing.Size(185, 24)
        Me.Pnl_gm0527B.TabIndex = 2
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(3, 6)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(63, 12)
        Me.Label94.TabIndex = 31
        Me.Label94.Text = "接岸力(kN)"
        Me.Txt_gm0522B.Location = New System.Drawing.Point(107, 2)
        Me.Txt_gm0522B.Name = "Txt_gm0522B"
        Me.Txt_gm0522B.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0522B.TabIndex = 2
        Me.Txt_gm0522B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Gpb_gm0527B.Controls.Add(Me.Opt_gm0528B)
        Me.Gpb_gm0527B.Controls.Add(Me.Opt_gm0527B)
        Me.Gpb_gm0527B.Location = New System.Drawing.Point(7, 12)
        Me.Gpb_gm0527B.Name = "Gpb_gm0527B"
        Me.Gpb_gm0527B.Size = New System.Drawing.Size(140, 58)
        Me.Gpb_gm0527B.TabIndex = 0
        Me.Gpb_gm0527B.TabStop = False
        Me.Gpb_gm0527B.Text = "接岸力の計算"
        Me.Opt_gm0528B.AutoSize = True
        Me.Opt_gm0528B.Location = New System.Drawing.Point(21, 34)
        Me.Opt_gm0528B.Name = "Opt_gm0528B"
        Me.Opt_gm0528B.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0528B.TabIndex = 3
        Me.Opt_gm0528B.TabStop = True
        Me.Opt_gm0528B.Text = "自動計算"
        Me.Opt_gm0528B.UseVisualStyleBackColor = True
        Me.Opt_gm0527B.AutoSize = True
        Me.Opt_gm0527B.Location = New System.Drawing.Point(21, 15)
        Me.Opt_gm0527B.Name = "Opt_gm0527B"
        Me.Opt_gm0527B.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0527B.TabIndex = 2
        Me.Opt_gm0527B.TabStop = True
        Me.Opt_gm0527B.Text = "直接入力"
        Me.Opt_gm0527B.UseVisualStyleBackColor = True
        Me.Gpb_gm0523.Controls.Add(Me.Gpb_gm0529)
        Me.Gpb_gm0523.Controls.Add(Me.Gpb_gm0526)
        Me.Gpb_gm0523.Controls.Add(Me.Gpb_gm0524)
        Me.Gpb_gm0523.Controls.Add(Me.Opt_gm0521)
        Me.Gpb_gm0523.Controls.Add(Me.Opt_gm0520)
        Me.Gpb_gm0523.Location = New System.Drawing.Point(253, 269)
        Me.Gpb_gm0523.Name = "Gpb_gm0523"
        Me.Gpb_gm0523.Size = New System.Drawing.Size(208, 152)
        Me.Gpb_gm0523.TabIndex = 3
        Me.Gpb_gm0523.TabStop = False
        Me.Gpb_gm0523.Text = "揚圧力の考慮"
        Me.Gpb_gm0529.Controls.Add(Me.Txt_gm0521)
        Me.Gpb_gm0529.Location = New System.Drawing.Point(106, 89)
        Me.Gpb_gm0529.Name = "Gpb_gm0529"
        Me.Gpb_gm0529.Size = New System.Drawing.Size(96, 58)
        Me.Gpb_gm0529.TabIndex = 20
        Me.Gpb_gm0529.TabStop = False
        Me.Gpb_gm0529.Text = "入射波高H (m)"
        Me.Txt_gm0521.Location = New System.Drawing.Point(15, 24)
        Me.Txt_gm0521.Name = "Txt_gm0521"
        Me.Txt_gm0521.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0521.TabIndex = 1
        Me.Txt_gm0521.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Gpb_gm0526.Controls.Add(Me.Opt_gm0528)
        Me.Gpb_gm0526.Controls.Add(Me.Opt_gm0527)
        Me.Gpb_gm0526.Location = New System.Drawing.Point(5, 89)
        Me.Gpb_gm0526.Name = "Gpb_gm0526"
        Me.Gpb_gm0526.Size = New System.Drawing.Size(98, 58)
        Me.Gpb_gm0526.TabIndex = 3
        Me.Gpb_gm0526.TabStop = False
        Me.Gpb_gm0526.Text = "揚圧力の考え方"
        Me.Opt_gm0528.AutoSize = True
        Me.Opt_gm0528.Location = New System.Drawing.Point(18, 36)
        Me.Opt_gm0528.Name = "Opt_gm0528"
        Me.Opt_gm0528.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0528.TabIndex = 3
        Me.Opt_gm0528.TabStop = True
        Me.Opt_gm0528.Text = "異常時"
        Me.Opt_gm0528.UseVisualStyleBackColor = True
        Me.Opt_gm0527.AutoSize = True
        Me.Opt_gm0527.Location = New System.Drawing.Point(18, 17)
        Me.Opt_gm0527.Name = "Opt_gm0527"
        Me.Opt_gm0527.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm0527.TabIndex = 2
        Me.Opt_gm0527.TabStop = True
        Me.Opt_gm0527.Text = "常時"
        Me.Opt_gm0527.UseVisualStyleBackColor = True
        Me.Gpb_gm0524.Controls.Add(Me.Btn_gm0525)
        Me.Gpb_gm0524.Controls.Add(Me.Opt_gm0524)
        Me.Gpb_gm0524.Controls.Add(Me.Opt_gm0523)
        Me.Gpb_gm0524.Controls.Add(Me.Opt_gm0522)
        Me.Gpb_gm0524.Location = New System.Drawing.Point(73, 15)
        Me.Gpb_gm0524.Name = "Gpb_gm0524"
        Me.Gpb_gm0524.Size = New System.Drawing.Size(123, 68)
        Me.Gpb_gm0524.TabIndex = 2
        Me.Gpb_gm0524.TabStop = False
        Me.Gpb_gm0524.Text = "揚圧力の計算式"
        Me.Btn_gm0525.Location = New System.Drawing.Point(80, 44)
        Me.Btn_gm0525.Name = "Btn_gm0525"
        Me.Btn_gm0525.Size = New System.Drawing.Size(37, 20)
        Me.Btn_gm0525.TabIndex = 4
        Me.Btn_gm0525.Text = "設定"
        Me.Btn_gm0525.UseVisualStyleBackColor = True
        Me.Opt_gm0524.AutoSize = True
        Me.Opt_gm0524.Location = New System.Drawing.Point(11, 45)
        Me.Opt_gm0524.Name = "Opt_gm0524"
        Me.Opt_gm0524.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0524.TabIndex = 3
        Me.Opt_gm0524.TabStop = True
        Me.Opt_gm0524.Text = "任意指定"
        Me.Opt_gm0524.UseVisualStyleBackColor = True
        Me.Opt_gm0523.AutoSize = True
        Me.Opt_gm0523.Location = New System.Drawing.Point(11, 29)
        Me.Opt_gm0523.Name = "Opt_gm0523"
        Me.Opt_gm0523.Size = New System.Drawing.Size(90, 16)
        Me.Opt_gm0523.TabIndex = 2
        Me.Opt_gm0523.TabStop = True
        Me.Opt_gm0523.Text = "P = 4・γw・H"
        Me.Opt_gm0523.UseVisualStyleBackColor = True
        Me.Opt_gm0522.AutoSize = True
        Me.Opt_gm0522.Location = New System.Drawing.Point(11, 13)
        Me.Opt_gm0522.Name = "Opt_gm0522"
        Me.Opt_gm0522.Size = New System.Drawing.Size(90, 16)
        Me.Opt_gm0522.TabIndex = 1
        Me.Opt_gm0522.TabStop = True
        Me.Opt_gm0522.Text = "P = 2・γw・H"
        Me.Opt_gm0522.UseVisualStyleBackColor = True
        Me.Opt_gm0521.AutoSize = True
        Me.Opt_gm0521.Location = New System.Drawing.Point(18, 39)
        Me.Opt_gm0521.Name = "Opt_gm0521"
        Me.Opt_gm0521.Size = New System.Drawing.Size(52, 16)
        Me.Opt_gm0521.TabIndex = 1
        Me.Opt_gm0521.TabStop = True
        Me.Opt_gm0521.Text = "しない"
        Me.Opt_gm0521.UseVisualStyleBackColor = True
        Me.Opt_gm0520.AutoSize = True
        Me.Opt_gm0520.Location = New System.Drawing.Point(18, 20)
        Me.Opt_gm0520.Name = "Opt_gm0520"
        Me.Opt_gm0520.Size = New System.Drawing.Size(42, 16)
        Me.Opt_gm0520.TabIndex = 0
        Me.Opt_gm0520.TabStop = True
        Me.Opt_gm0520.Text = "する"
        Me.Opt_gm0520.UseVisualStyleBackColor = True
        Me.Gpb_gm0522.Controls.Add(Me.GridofGPow21)
        Me.Gpb_gm0522.Controls.Add(Me.Gpb_gm0525)
        Me.Gpb_gm0522.Location = New System.Drawing.Point(5, 269)
        Me.Gpb_gm0522.Name = "Gpb_gm0522"
        Me.Gpb_gm0522.Size = New System.Drawing.Size(208, 152)
        Me.Gpb_gm0522.TabIndex = 2
        Me.Gpb_gm0522.TabStop = False
        Me.Gpb_gm0522.Text = "上載荷重"
        Me.Gpb_gm0525.Controls.Add(Me.Txt_gm0525)
        Me.Gpb_gm0525.Controls.Add(Me.Label41)
        Me.Gpb_gm0525.Controls.Add(Me.Chk_gm0522)
        Me.Gpb_gm0525.Location = New System.Drawing.Point(5, 96)
        Me.Gpb_gm0525.Name = "Gpb_gm0525"
        Me.Gpb_gm0525.Size = New System.Drawing.Size(198, 52)
        Me.Gpb_gm0525.TabIndex = 10
        Me.Gpb_gm0525.TabStop = False
        Me.Txt_gm0525.Location = New System.Drawing.Point(108, 29)
        Me.Txt_gm0525.Name = "Txt_gm0525"
        Me.Txt_gm0525.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0525.TabIndex = 2
        Me.Txt_gm0525.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(16, 32)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 12)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "作用長さ(m)"
        Me.Chk_gm0522.AutoSize = True
        Me.Chk_gm0522.Location = New System.Drawing.Point(11, 12)
        Me.Chk_gm0522.Name = "Chk_gm0522"
        Me.Chk_gm0522.Size = New System.Drawing.Size(146, 16)
        Me.Chk_gm0522.TabIndex = 0
        Me.Chk_gm0522.Text = "地震時にモーメントを作用"
        Me.Chk_gm0522.UseVisualStyleBackColor = True
        Me.Gpb_gm0520.Controls.Add(Me.GridofGPow20)
        Me.Gpb_gm0520.Controls.Add(Me.Gpb_gm0521)
        Me.Gpb_gm0520.Location = New System.Drawing.Point(5, 59)
        Me.Gpb_gm0520.Name = "Gpb_gm0520"
        Me.Gpb_gm0520.Size = New System.Drawing.Size(456, 208)
        Me.Gpb_gm0520.TabIndex = 1
        Me.Gpb_gm0520.TabStop = False
        Me.Gpb_gm0520.Text = "集中荷重"
        Me.Gpb_gm0521.Controls.Add(Me.Txt_gm0520)
        Me.Gpb_gm0521.Controls.Add(Me.Label97)
        Me.Gpb_gm0521.Controls.Add(Me.Chk_gm0520)
        Me.Gpb_gm0521.Location = New System.Drawing.Point(126, 171)
        Me.Gpb_gm0521.Name = "Gpb_gm0521"
        Me.Gpb_gm0521.Size = New System.Drawing.Size(327, 34)
        Me.Gpb_gm0521.TabIndex = 8
        Me.Gpb_gm0521.TabStop = False
        Me.Txt_gm0520.Location = New System.Drawing.Point(252, 11)
        Me.Txt_gm0520.Name = "Txt_gm0520"
        Me.Txt_gm0520.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0520.TabIndex = 2
        Me.Txt_gm0520.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(180, 15)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(66, 12)
        Me.Label97.TabIndex = 1
        Me.Label97.Text = "作用長さ(m)"
        Me.Chk_gm0520.AutoSize = True
        Me.Chk_gm0520.Location = New System.Drawing.Point(10, 13)
        Me.Chk_gm0520.Name = "Chk_gm0520"
        Me.Chk_gm0520.Size = New System.Drawing.Size(146, 16)
        Me.Chk_gm0520.TabIndex = 0
        Me.Chk_gm0520.Text = "地震時にモーメントを作用"
        Me.Chk_gm0520.UseVisualStyleBackColor = True
        Me.Bt_Help0502.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0502.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0502.Name = "Bt_Help0502"
        Me.Bt_Help0502.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0502.TabIndex = 6
        Me.Bt_Help0502.Text = "ヘルプ"
        Me.Bt_Help0502.UseVisualStyleBackColor = True
        Me.Pic_gm0502.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0502.Location = New System.Drawing.Point(465, 19)
        Me.Pic_gm0502.Name = "Pic_gm0502"
        Me.Pic_gm0502.Size = New System.Drawing.Size(302, 245)
        Me.Pic_gm0502.TabIndex = 28
        Me.Pic_gm0502.TabStop = False
        Me.Tab_P503.Controls.Add(Me.Panel33)
        Me.Tab_P503.Controls.Add(Me.Bt_Help0503)
        Me.Tab_P503.Controls.Add(Me.Gpb_gm0533)
        Me.Tab_P503.Controls.Add(Me.Gpb_gm0532)
        Me.Tab_P503.Controls.Add(Me.Gpb_gm0530)
        Me.Tab_P503.Controls.Add(Me.Pic_gm0503)
        Me.Tab_P503.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P503.Name = "Tab_P503"
        Me.Tab_P503.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P503.TabIndex = 4
        Me.Tab_P503.Text = "法線平行方向２"
        Me.Tab_P503.UseVisualStyleBackColor = True
        Me.Panel33.Controls.Add(Me.GroupBox18)
        Me.Panel33.Controls.Add(Me.Chk_gm0531)
        Me.Panel33.Controls.Add(Me.Cmb_gm0530)
        Me.Panel33.Controls.Add(Me.Btn_gm0530)
        Me.Panel33.Controls.Add(Me.Btn_gm0534)
        Me.Panel33.Controls.Add(Me.Btn_gm0531)
        Me.Panel33.Controls.Add(Me.Btn_gm0533)
        Me.Panel33.Controls.Add(Me.Btn_gm0532)
        Me.Panel33.Location = New System.Drawing.Point(7, 10)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(454, 44)
        Me.Panel33.TabIndex = 0
        Me.GroupBox18.Controls.Add(Me.Opt_gm0530B)
        Me.GroupBox18.Controls.Add(Me.Opt_gm0530A)
        Me.GroupBox18.Location = New System.Drawing.Point(331, 1)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(118, 41)
        Me.GroupBox18.TabIndex = 12
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "浮力の考慮"
        Me.Opt_gm0530B.AutoSize = True
        Me.Opt_gm0530B.Location = New System.Drawing.Point(60, 17)
        Me.Opt_gm0530B.Name = "Opt_gm0530B"
        Me.Opt_gm0530B.Size = New System.Drawing.Size(52, 16)
        Me.Opt_gm0530B.TabIndex = 2
        Me.Opt_gm0530B.TabStop = True
        Me.Opt_gm0530B.Text = "しない"
        Me.Opt_gm0530B.UseVisualStyleBackColor = True
        Me.Opt_gm0530A.AutoSize = True
        Me.Opt_gm0530A.Location = New System.Drawing.Point(8, 16)
        Me.Opt_gm0530A.Name = "Opt_gm0530A"
        Me.Opt_gm0530A.Size = New System.Drawing.Size(42, 16)
        Me.Opt_gm0530A.TabIndex = 1
        Me.Opt_gm0530A.TabStop = True
        Me.Opt_gm0530A.Text = "する"
        Me.Opt_gm0530A.UseVisualStyleBackColor = True
        Me.Chk_gm0531.AutoSize = True
        Me.Chk_gm0531.Location = New System.Drawing.Point(511, 11)
        Me.Chk_gm0531.Name = "Chk_gm0531"
        Me.Chk_gm0531.Size = New System.Drawing.Size(82, 16)
        Me.Chk_gm0531.TabIndex = 10
        Me.Chk_gm0531.Text = "浮力の考慮"
    End Sub

End Class
