Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.Chk_gm0531.UseVisualStyleBackColor = True
        '
        'Cmb_gm0530
        '
        Me.Cmb_gm0530.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0530.FormattingEnabled = True
        Me.Cmb_gm0530.Location = New System.Drawing.Point(3, 3)
        Me.Cmb_gm0530.Name = "Cmb_gm0530"
        Me.Cmb_gm0530.Size = New System.Drawing.Size(225, 20)
        Me.Cmb_gm0530.TabIndex = 1
        '
        'Btn_gm0530
        '
        Me.Btn_gm0530.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0530.Location = New System.Drawing.Point(3, 24)
        Me.Btn_gm0530.Name = "Btn_gm0530"
        Me.Btn_gm0530.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0530.TabIndex = 2
        Me.Btn_gm0530.Text = "<<"
        Me.Btn_gm0530.UseVisualStyleBackColor = True
        '
        'Btn_gm0534
        '
        Me.Btn_gm0534.Location = New System.Drawing.Point(230, 2)
        Me.Btn_gm0534.Name = "Btn_gm0534"
        Me.Btn_gm0534.Size = New System.Drawing.Size(100, 40)
        Me.Btn_gm0534.TabIndex = 6
        Me.Btn_gm0534.Text = "一括コピー"
        Me.Btn_gm0534.UseVisualStyleBackColor = True
        '
        'Btn_gm0531
        '
        Me.Btn_gm0531.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0531.Location = New System.Drawing.Point(59, 24)
        Me.Btn_gm0531.Name = "Btn_gm0531"
        Me.Btn_gm0531.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0531.TabIndex = 3
        Me.Btn_gm0531.Text = "<"
        Me.Btn_gm0531.UseVisualStyleBackColor = True
        '
        'Btn_gm0533
        '
        Me.Btn_gm0533.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0533.Location = New System.Drawing.Point(171, 24)
        Me.Btn_gm0533.Name = "Btn_gm0533"
        Me.Btn_gm0533.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0533.TabIndex = 5
        Me.Btn_gm0533.Text = ">>"
        Me.Btn_gm0533.UseVisualStyleBackColor = True
        '
        'Btn_gm0532
        '
        Me.Btn_gm0532.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0532.Location = New System.Drawing.Point(115, 24)
        Me.Btn_gm0532.Name = "Btn_gm0532"
        Me.Btn_gm0532.Size = New System.Drawing.Size(57, 19)
        Me.Btn_gm0532.TabIndex = 4
        Me.Btn_gm0532.Text = ">"
        Me.Btn_gm0532.UseVisualStyleBackColor = True
        '
        'Bt_Help0503
        '
        Me.Bt_Help0503.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0503.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0503.Name = "Bt_Help0503"
        Me.Bt_Help0503.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0503.TabIndex = 6
        Me.Bt_Help0503.Text = "ヘルプ"
        Me.Bt_Help0503.UseVisualStyleBackColor = True
        '
        'Gpb_gm0533
        '
        Me.Gpb_gm0533.Controls.Add(Me.Gpb_gm0539)
        Me.Gpb_gm0533.Controls.Add(Me.Gpb_gm0536)
        Me.Gpb_gm0533.Controls.Add(Me.Gpb_gm0534)
        Me.Gpb_gm0533.Controls.Add(Me.Opt_gm0531)
        Me.Gpb_gm0533.Controls.Add(Me.Opt_gm0530)
        Me.Gpb_gm0533.Location = New System.Drawing.Point(253, 269)
        Me.Gpb_gm0533.Name = "Gpb_gm0533"
        Me.Gpb_gm0533.Size = New System.Drawing.Size(208, 152)
        Me.Gpb_gm0533.TabIndex = 3
        Me.Gpb_gm0533.TabStop = False
        Me.Gpb_gm0533.Text = "揚圧力の考慮"
        '
        'Gpb_gm0539
        '
        Me.Gpb_gm0539.Controls.Add(Me.Txt_gm0531)
        Me.Gpb_gm0539.Location = New System.Drawing.Point(106, 89)
        Me.Gpb_gm0539.Name = "Gpb_gm0539"
        Me.Gpb_gm0539.Size = New System.Drawing.Size(96, 58)
        Me.Gpb_gm0539.TabIndex = 20
        Me.Gpb_gm0539.TabStop = False
        Me.Gpb_gm0539.Text = "入射波高H (m)"
        '
        'Txt_gm0531
        '
        Me.Txt_gm0531.Location = New System.Drawing.Point(15, 24)
        Me.Txt_gm0531.Name = "Txt_gm0531"
        Me.Txt_gm0531.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0531.TabIndex = 1
        Me.Txt_gm0531.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0536
        '
        Me.Gpb_gm0536.Controls.Add(Me.Opt_gm0538)
        Me.Gpb_gm0536.Controls.Add(Me.Opt_gm0537)
        Me.Gpb_gm0536.Location = New System.Drawing.Point(5, 89)
        Me.Gpb_gm0536.Name = "Gpb_gm0536"
        Me.Gpb_gm0536.Size = New System.Drawing.Size(98, 58)
        Me.Gpb_gm0536.TabIndex = 3
        Me.Gpb_gm0536.TabStop = False
        Me.Gpb_gm0536.Text = "揚圧力の考え方"
        '
        'Opt_gm0538
        '
        Me.Opt_gm0538.AutoSize = True
        Me.Opt_gm0538.Location = New System.Drawing.Point(18, 36)
        Me.Opt_gm0538.Name = "Opt_gm0538"
        Me.Opt_gm0538.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0538.TabIndex = 3
        Me.Opt_gm0538.TabStop = True
        Me.Opt_gm0538.Text = "異常時"
        Me.Opt_gm0538.UseVisualStyleBackColor = True
        '
        'Opt_gm0537
        '
        Me.Opt_gm0537.AutoSize = True
        Me.Opt_gm0537.Location = New System.Drawing.Point(18, 17)
        Me.Opt_gm0537.Name = "Opt_gm0537"
        Me.Opt_gm0537.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm0537.TabIndex = 2
        Me.Opt_gm0537.TabStop = True
        Me.Opt_gm0537.Text = "常時"
        Me.Opt_gm0537.UseVisualStyleBackColor = True
        '
        'Gpb_gm0534
        '
        Me.Gpb_gm0534.Controls.Add(Me.Btn_gm0535)
        Me.Gpb_gm0534.Controls.Add(Me.Opt_gm0534)
        Me.Gpb_gm0534.Controls.Add(Me.Opt_gm0533)
        Me.Gpb_gm0534.Controls.Add(Me.Opt_gm0532)
        Me.Gpb_gm0534.Location = New System.Drawing.Point(73, 15)
        Me.Gpb_gm0534.Name = "Gpb_gm0534"
        Me.Gpb_gm0534.Size = New System.Drawing.Size(123, 68)
        Me.Gpb_gm0534.TabIndex = 2
        Me.Gpb_gm0534.TabStop = False
        Me.Gpb_gm0534.Text = "揚圧力の計算式"
        '
        'Btn_gm0535
        '
        Me.Btn_gm0535.Location = New System.Drawing.Point(80, 44)
        Me.Btn_gm0535.Name = "Btn_gm0535"
        Me.Btn_gm0535.Size = New System.Drawing.Size(37, 20)
        Me.Btn_gm0535.TabIndex = 4
        Me.Btn_gm0535.Text = "設定"
        Me.Btn_gm0535.UseVisualStyleBackColor = True
        '
        'Opt_gm0534
        '
        Me.Opt_gm0534.AutoSize = True
        Me.Opt_gm0534.Location = New System.Drawing.Point(11, 45)
        Me.Opt_gm0534.Name = "Opt_gm0534"
        Me.Opt_gm0534.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0534.TabIndex = 3
        Me.Opt_gm0534.TabStop = True
        Me.Opt_gm0534.Text = "任意指定"
        Me.Opt_gm0534.UseVisualStyleBackColor = True
        '
        'Opt_gm0533
        '
        Me.Opt_gm0533.AutoSize = True
        Me.Opt_gm0533.Location = New System.Drawing.Point(11, 29)
        Me.Opt_gm0533.Name = "Opt_gm0533"
        Me.Opt_gm0533.Size = New System.Drawing.Size(90, 16)
        Me.Opt_gm0533.TabIndex = 2
        Me.Opt_gm0533.TabStop = True
        Me.Opt_gm0533.Text = "P = 4・γw・H"
        Me.Opt_gm0533.UseVisualStyleBackColor = True
        '
        'Opt_gm0532
        '
        Me.Opt_gm0532.AutoSize = True
        Me.Opt_gm0532.Location = New System.Drawing.Point(11, 13)
        Me.Opt_gm0532.Name = "Opt_gm0532"
        Me.Opt_gm0532.Size = New System.Drawing.Size(90, 16)
        Me.Opt_gm0532.TabIndex = 1
        Me.Opt_gm0532.TabStop = True
        Me.Opt_gm0532.Text = "P = 2・γw・H"
        Me.Opt_gm0532.UseVisualStyleBackColor = True
        '
        'Opt_gm0531
        '
        Me.Opt_gm0531.AutoSize = True
        Me.Opt_gm0531.Location = New System.Drawing.Point(18, 39)
        Me.Opt_gm0531.Name = "Opt_gm0531"
        Me.Opt_gm0531.Size = New System.Drawing.Size(52, 16)
        Me.Opt_gm0531.TabIndex = 1
        Me.Opt_gm0531.TabStop = True
        Me.Opt_gm0531.Text = "しない"
        Me.Opt_gm0531.UseVisualStyleBackColor = True
        '
        'Opt_gm0530
        '
        Me.Opt_gm0530.AutoSize = True
        Me.Opt_gm0530.Location = New System.Drawing.Point(18, 20)
        Me.Opt_gm0530.Name = "Opt_gm0530"
        Me.Opt_gm0530.Size = New System.Drawing.Size(42, 16)
        Me.Opt_gm0530.TabIndex = 0
        Me.Opt_gm0530.TabStop = True
        Me.Opt_gm0530.Text = "する"
        Me.Opt_gm0530.UseVisualStyleBackColor = True
        '
        'Gpb_gm0532
        '
        Me.Gpb_gm0532.Controls.Add(Me.GridofGPow31)
        Me.Gpb_gm0532.Controls.Add(Me.Gpb_gm0535)
        Me.Gpb_gm0532.Location = New System.Drawing.Point(5, 269)
        Me.Gpb_gm0532.Name = "Gpb_gm0532"
        Me.Gpb_gm0532.Size = New System.Drawing.Size(208, 152)
        Me.Gpb_gm0532.TabIndex = 2
        Me.Gpb_gm0532.TabStop = False
        Me.Gpb_gm0532.Text = "上載荷重"
        '
        'Gpb_gm0535
        '
        Me.Gpb_gm0535.Controls.Add(Me.Txt_gm0535)
        Me.Gpb_gm0535.Controls.Add(Me.Label123)
        Me.Gpb_gm0535.Controls.Add(Me.Chk_gm0532)
        Me.Gpb_gm0535.Location = New System.Drawing.Point(5, 96)
        Me.Gpb_gm0535.Name = "Gpb_gm0535"
        Me.Gpb_gm0535.Size = New System.Drawing.Size(198, 52)
        Me.Gpb_gm0535.TabIndex = 10
        Me.Gpb_gm0535.TabStop = False
        '
        'Txt_gm0535
        '
        Me.Txt_gm0535.Location = New System.Drawing.Point(108, 29)
        Me.Txt_gm0535.Name = "Txt_gm0535"
        Me.Txt_gm0535.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0535.TabIndex = 2
        Me.Txt_gm0535.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(16, 32)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(66, 12)
        Me.Label123.TabIndex = 1
        Me.Label123.Text = "作用長さ(m)"
        '
        'Chk_gm0532
        '
        Me.Chk_gm0532.AutoSize = True
        Me.Chk_gm0532.Location = New System.Drawing.Point(11, 12)
        Me.Chk_gm0532.Name = "Chk_gm0532"
        Me.Chk_gm0532.Size = New System.Drawing.Size(146, 16)
        Me.Chk_gm0532.TabIndex = 0
        Me.Chk_gm0532.Text = "地震時にモーメントを作用"
        Me.Chk_gm0532.UseVisualStyleBackColor = True
        '
        'Gpb_gm0530
        '
        Me.Gpb_gm0530.Controls.Add(Me.GridofGPow30)
        Me.Gpb_gm0530.Controls.Add(Me.Gpb_gm0531)
        Me.Gpb_gm0530.Location = New System.Drawing.Point(5, 59)
        Me.Gpb_gm0530.Name = "Gpb_gm0530"
        Me.Gpb_gm0530.Size = New System.Drawing.Size(456, 208)
        Me.Gpb_gm0530.TabIndex = 1
        Me.Gpb_gm0530.TabStop = False
        Me.Gpb_gm0530.Text = "集中荷重"
        '
        'Gpb_gm0531
        '
        Me.Gpb_gm0531.Controls.Add(Me.Txt_gm0530)
        Me.Gpb_gm0531.Controls.Add(Me.Label149)
        Me.Gpb_gm0531.Controls.Add(Me.Chk_gm0530)
        Me.Gpb_gm0531.Location = New System.Drawing.Point(126, 171)
        Me.Gpb_gm0531.Name = "Gpb_gm0531"
        Me.Gpb_gm0531.Size = New System.Drawing.Size(327, 34)
        Me.Gpb_gm0531.TabIndex = 8
        Me.Gpb_gm0531.TabStop = False
        '
        'Txt_gm0530
        '
        Me.Txt_gm0530.Location = New System.Drawing.Point(252, 11)
        Me.Txt_gm0530.Name = "Txt_gm0530"
        Me.Txt_gm0530.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0530.TabIndex = 2
        Me.Txt_gm0530.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(180, 15)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(66, 12)
        Me.Label149.TabIndex = 1
        Me.Label149.Text = "作用長さ(m)"
        '
        'Chk_gm0530
        '
        Me.Chk_gm0530.AutoSize = True
        Me.Chk_gm0530.Location = New System.Drawing.Point(10, 13)
        Me.Chk_gm0530.Name = "Chk_gm0530"
        Me.Chk_gm0530.Size = New System.Drawing.Size(146, 16)
        Me.Chk_gm0530.TabIndex = 0
        Me.Chk_gm0530.Text = "地震時にモーメントを作用"
        Me.Chk_gm0530.UseVisualStyleBackColor = True
        '
        'Pic_gm0503
        '
        Me.Pic_gm0503.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0503.Location = New System.Drawing.Point(465, 19)
        Me.Pic_gm0503.Name = "Pic_gm0503"
        Me.Pic_gm0503.Size = New System.Drawing.Size(302, 245)
        Me.Pic_gm0503.TabIndex = 35
        Me.Pic_gm0503.TabStop = False
        '
        'Tab_P504
        '
        Me.Tab_P504.Controls.Add(Me.Panel34)
        Me.Tab_P504.Controls.Add(Me.Bt_Help0504)
        Me.Tab_P504.Controls.Add(Me.Gpb_gm0551)
        Me.Tab_P504.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P504.Name = "Tab_P504"
        Me.Tab_P504.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P504.TabIndex = 2
        Me.Tab_P504.Text = "杭外力－法線直角方向"
        Me.Tab_P504.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.Cmb_gm0540)
        Me.Panel34.Controls.Add(Me.Pic_gm0504)
        Me.Panel34.Controls.Add(Me.Btn_gm0540)
        Me.Panel34.Controls.Add(Me.Btn_gm0541)
        Me.Panel34.Controls.Add(Me.Btn_gm0544)
        Me.Panel34.Controls.Add(Me.Btn_gm0542)
        Me.Panel34.Controls.Add(Me.Btn_gm0543)
        Me.Panel34.Location = New System.Drawing.Point(2, 10)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(309, 405)
        Me.Panel34.TabIndex = 0
        '
        'Cmb_gm0540
        '
        Me.Cmb_gm0540.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0540.FormattingEnabled = True
        Me.Cmb_gm0540.Location = New System.Drawing.Point(5, 4)
        Me.Cmb_gm0540.Name = "Cmb_gm0540"
        Me.Cmb_gm0540.Size = New System.Drawing.Size(230, 20)
        Me.Cmb_gm0540.TabIndex = 0
        '
        'Pic_gm0504
        '
        Me.Pic_gm0504.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0504.Location = New System.Drawing.Point(4, 46)
        Me.Pic_gm0504.Name = "Pic_gm0504"
        Me.Pic_gm0504.Size = New System.Drawing.Size(300, 354)
        Me.Pic_gm0504.TabIndex = 34
        Me.Pic_gm0504.TabStop = False
        '
        'Btn_gm0540
        '
        Me.Btn_gm0540.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0540.Location = New System.Drawing.Point(4, 24)
        Me.Btn_gm0540.Name = "Btn_gm0540"
        Me.Btn_gm0540.Size = New System.Drawing.Size(58, 19)
        Me.Btn_gm0540.TabIndex = 1
        Me.Btn_gm0540.Text = "<<"
        Me.Btn_gm0540.UseVisualStyleBackColor = True
        '
        'Btn_gm0541
        '
        Me.Btn_gm0541.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0541.Location = New System.Drawing.Point(62, 24)
        Me.Btn_gm0541.Name = "Btn_gm0541"
        Me.Btn_gm0541.Size = New System.Drawing.Size(58, 19)
        Me.Btn_gm0541.TabIndex = 2
        Me.Btn_gm0541.Text = "<"
        Me.Btn_gm0541.UseVisualStyleBackColor = True
        '
        'Btn_gm0544
        '
        Me.Btn_gm0544.Location = New System.Drawing.Point(236, 2)
        Me.Btn_gm0544.Name = "Btn_gm0544"
        Me.Btn_gm0544.Size = New System.Drawing.Size(68, 41)
        Me.Btn_gm0544.TabIndex = 5
        Me.Btn_gm0544.Text = "一括コピー"
        Me.Btn_gm0544.UseVisualStyleBackColor = True
        '
        'Btn_gm0542
        '
        Me.Btn_gm0542.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0542.Location = New System.Drawing.Point(120, 24)
        Me.Btn_gm0542.Name = "Btn_gm0542"
        Me.Btn_gm0542.Size = New System.Drawing.Size(58, 19)
        Me.Btn_gm0542.TabIndex = 3
        Me.Btn_gm0542.Text = ">"
        Me.Btn_gm0542.UseVisualStyleBackColor = True
        '
        'Btn_gm0543
        '
        Me.Btn_gm0543.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0543.Location = New System.Drawing.Point(178, 24)
        Me.Btn_gm0543.Name = "Btn_gm0543"
        Me.Btn_gm0543.Size = New System.Drawing.Size(58, 19)
        Me.Btn_gm0543.TabIndex = 4
        Me.Btn_gm0543.Text = ">>"
        Me.Btn_gm0543.UseVisualStyleBackColor = True
        '
        'Bt_Help0504
        '
        Me.Bt_Help0504.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0504.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0504.Name = "Bt_Help0504"
        Me.Bt_Help0504.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0504.TabIndex = 20
        Me.Bt_Help0504.Text = "ヘルプ"
        Me.Bt_Help0504.UseVisualStyleBackColor = True
        '
        'Gpb_gm0551
        '
        Me.Gpb_gm0551.Controls.Add(Me.Chk_gm0541)
        Me.Gpb_gm0551.Controls.Add(Me.Pnl_gm0501)
        Me.Gpb_gm0551.Controls.Add(Me.Chk_gm0540)
        Me.Gpb_gm0551.Controls.Add(Me.Pnl_gm0500)
        Me.Gpb_gm0551.Controls.Add(Me.GridofGPow40)
        Me.Gpb_gm0551.Location = New System.Drawing.Point(313, 13)
        Me.Gpb_gm0551.Name = "Gpb_gm0551"
        Me.Gpb_gm0551.Size = New System.Drawing.Size(456, 402)
        Me.Gpb_gm0551.TabIndex = 1
        Me.Gpb_gm0551.TabStop = False
        Me.Gpb_gm0551.Text = "杭外力"
        '
        'Chk_gm0541
        '
        Me.Chk_gm0541.Location = New System.Drawing.Point(6, 79)
        Me.Chk_gm0541.Name = "Chk_gm0541"
        Me.Chk_gm0541.Size = New System.Drawing.Size(141, 20)
        Me.Chk_gm0541.TabIndex = 2
        Me.Chk_gm0541.Text = "法線直角方向毎に設定"
        Me.Chk_gm0541.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0541.UseVisualStyleBackColor = True
        '
        'Pnl_gm0501
        '
        Me.Pnl_gm0501.Controls.Add(Me.Cmb_gm0542)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0555)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0559)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0556)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0557)
        Me.Pnl_gm0501.Controls.Add(Me.Btn_gm0558)
        Me.Pnl_gm0501.Location = New System.Drawing.Point(5, 99)
        Me.Pnl_gm0501.Name = "Pnl_gm0501"
        Me.Pnl_gm0501.Size = New System.Drawing.Size(446, 41)
        Me.Pnl_gm0501.TabIndex = 3
        '
        'Cmb_gm0542
        '
        Me.Cmb_gm0542.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0542.FormattingEnabled = True
        Me.Cmb_gm0542.Location = New System.Drawing.Point(1, 1)
        Me.Cmb_gm0542.Name = "Cmb_gm0542"
        Me.Cmb_gm0542.Size = New System.Drawing.Size(191, 20)
        Me.Cmb_gm0542.TabIndex = 0
        '
        'Btn_gm0555
        '
        Me.Btn_gm0555.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0555.Location = New System.Drawing.Point(0, 21)
        Me.Btn_gm0555.Name = "Btn_gm0555"
        Me.Btn_gm0555.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0555.TabIndex = 1
        Me.Btn_gm0555.Text = "<<"
        Me.Btn_gm0555.UseVisualStyleBackColor = True
        '
        'Btn_gm0559
        '
        Me.Btn_gm0559.Location = New System.Drawing.Point(193, 1)
        Me.Btn_gm0559.Name = "Btn_gm0559"
        Me.Btn_gm0559.Size = New System.Drawing.Size(137, 39)
        Me.Btn_gm0559.TabIndex = 5
        Me.Btn_gm0559.Text = "法線直角方向一括コピー"
        Me.Btn_gm0559.UseVisualStyleBackColor = True
        '
        'Btn_gm0556
        '
        Me.Btn_gm0556.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0556.Location = New System.Drawing.Point(48, 21)
        Me.Btn_gm0556.Name = "Btn_gm0556"
        Me.Btn_gm0556.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0556.TabIndex = 2
        Me.Btn_gm0556.Text = "<"
        Me.Btn_gm0556.UseVisualStyleBackColor = True
        '
        'Btn_gm0557
        '
        Me.Btn_gm0557.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0557.Location = New System.Drawing.Point(96, 21)
        Me.Btn_gm0557.Name = "Btn_gm0557"
        Me.Btn_gm0557.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0557.TabIndex = 3
        Me.Btn_gm0557.Text = ">"
        Me.Btn_gm0557.UseVisualStyleBackColor = True
        '
        'Btn_gm0558
        '
        Me.Btn_gm0558.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0558.Location = New System.Drawing.Point(144, 21)
        Me.Btn_gm0558.Name = "Btn_gm0558"
        Me.Btn_gm0558.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0558.TabIndex = 4
        Me.Btn_gm0558.Text = ">>"
        Me.Btn_gm0558.UseVisualStyleBackColor = True
        '
        'Chk_gm0540
        '
        Me.Chk_gm0540.Location = New System.Drawing.Point(6, 14)
        Me.Chk_gm0540.Name = "Chk_gm0540"
        Me.Chk_gm0540.Size = New System.Drawing.Size(141, 20)
        Me.Chk_gm0540.TabIndex = 0
        Me.Chk_gm0540.Text = "法線平行方向毎に設定"
        Me.Chk_gm0540.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0540.UseVisualStyleBackColor = True
        '
        'Pnl_gm0500
        '
        Me.Pnl_gm0500.Controls.Add(Me.Cmb_gm0541)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0554)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0550)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0551)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0552)
        Me.Pnl_gm0500.Controls.Add(Me.Btn_gm0553)
        Me.Pnl_gm0500.Location = New System.Drawing.Point(5, 34)
        Me.Pnl_gm0500.Name = "Pnl_gm0500"
        Me.Pnl_gm0500.Size = New System.Drawing.Size(446, 41)
        Me.Pnl_gm0500.TabIndex = 1
        '
        'Cmb_gm0541
        '
        Me.Cmb_gm0541.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0541.FormattingEnabled = True
        Me.Cmb_gm0541.Location = New System.Drawing.Point(1, 1)
        Me.Cmb_gm0541.Name = "Cmb_gm0541"
        Me.Cmb_gm0541.Size = New System.Drawing.Size(191, 20)
        Me.Cmb_gm0541.TabIndex = 0
        '
        'Btn_gm0554
        '
        Me.Btn_gm0554.Location = New System.Drawing.Point(193, 1)
        Me.Btn_gm0554.Name = "Btn_gm0554"
        Me.Btn_gm0554.Size = New System.Drawing.Size(137, 39)
        Me.Btn_gm0554.TabIndex = 5
        Me.Btn_gm0554.Text = "法線平行方向一括コピー"
        Me.Btn_gm0554.UseVisualStyleBackColor = True
        '
        'Btn_gm0550
        '
        Me.Btn_gm0550.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0550.Location = New System.Drawing.Point(0, 21)
        Me.Btn_gm0550.Name = "Btn_gm0550"
        Me.Btn_gm0550.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0550.TabIndex = 1
        Me.Btn_gm0550.Text = "<<"
        Me.Btn_gm0550.UseVisualStyleBackColor = True
        '
        'Btn_gm0551
        '
        Me.Btn_gm0551.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0551.Location = New System.Drawing.Point(48, 21)
        Me.Btn_gm0551.Name = "Btn_gm0551"
        Me.Btn_gm0551.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0551.TabIndex = 2
        Me.Btn_gm0551.Text = "<"
        Me.Btn_gm0551.UseVisualStyleBackColor = True
        '
        'Btn_gm0552
        '
        Me.Btn_gm0552.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0552.Location = New System.Drawing.Point(96, 21)
        Me.Btn_gm0552.Name = "Btn_gm0552"
        Me.Btn_gm0552.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0552.TabIndex = 3
        Me.Btn_gm0552.Text = ">"
        Me.Btn_gm0552.UseVisualStyleBackColor = True
        '
        'Btn_gm0553
        '
        Me.Btn_gm0553.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0553.Location = New System.Drawing.Point(144, 21)
        Me.Btn_gm0553.Name = "Btn_gm0553"
        Me.Btn_gm0553.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0553.TabIndex = 4
        Me.Btn_gm0553.Text = ">>"
        Me.Btn_gm0553.UseVisualStyleBackColor = True
        '
        'Tab_P505
        '
        Me.Tab_P505.Controls.Add(Me.Bt_Help0505)
        Me.Tab_P505.Controls.Add(Me.Panel35)
        Me.Tab_P505.Controls.Add(Me.Gpb_gm0552)
        Me.Tab_P505.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P505.Name = "Tab_P505"
        Me.Tab_P505.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P505.TabIndex = 5
        Me.Tab_P505.Text = "杭外力－法線平行方向"
        Me.Tab_P505.UseVisualStyleBackColor = True
        '
        'Bt_Help0505
        '
        Me.Bt_Help0505.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0505.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0505.Name = "Bt_Help0505"
        Me.Bt_Help0505.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0505.TabIndex = 20
        Me.Bt_Help0505.Text = "ヘルプ"
        Me.Bt_Help0505.UseVisualStyleBackColor = True
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.Cmb_gm0543)
        Me.Panel35.Controls.Add(Me.Pic_gm0505)
        Me.Panel35.Controls.Add(Me.Btn_gm0545)
        Me.Panel35.Controls.Add(Me.Btn_gm0546)
        Me.Panel35.Controls.Add(Me.Btn_gm0549)
        Me.Panel35.Controls.Add(Me.Btn_gm0547)
        Me.Panel35.Controls.Add(Me.Btn_gm0548)
        Me.Panel35.Location = New System.Drawing.Point(2, 10)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(309, 405)
        Me.Panel35.TabIndex = 0
        '
        'Cmb_gm0543
        '
        Me.Cmb_gm0543.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0543.FormattingEnabled = True
        Me.Cmb_gm0543.Location = New System.Drawing.Point(5, 4)
        Me.Cmb_gm0543.Name = "Cmb_gm0543"
        Me.Cmb_gm0543.Size = New System.Drawing.Size(230, 20)
        Me.Cmb_gm0543.TabIndex = 0
        '
        'Pic_gm0505
        '
        Me.Pic_gm0505.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0505.Location = New System.Drawing.Point(4, 46)
        Me.Pic_gm0505.Name = "Pic_gm0505"
        Me.Pic_gm0505.Size = New System.Drawing.Size(300, 354)
        Me.Pic_gm0505.TabIndex = 34
        Me.Pic_gm0505.TabStop = False
        '
        'Btn_gm0545
        '
        Me.Btn_gm0545.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0545.Location = New System.Drawing.Point(4, 24)
        Me.Btn_gm0545.Name = "Btn_gm0545"
        Me.Btn_gm0545.Size = New System.Drawing.Size(58, 19)
        Me.Btn_gm0545.TabIndex = 1
        Me.Btn_gm0545.Text = "<<"
        Me.Btn_gm0545.UseVisualStyleBackColor = True
        '
        'Btn_gm0546
        '
        Me.Btn_gm0546.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0546.Location = New System.Drawing.Point(62, 24)
        Me.Btn_gm0546.Name = "Btn_gm0546"
        Me.Btn_gm0546.Size = New System.Drawing.Size(58, 19)
        Me.Btn_gm0546.TabIndex = 2
        Me.Btn_gm0546.Text = "<"
        Me.Btn_gm0546.UseVisualStyleBackColor = True
        '
        'Btn_gm0549
        '
        Me.Btn_gm0549.Location = New System.Drawing.Point(236, 2)
        Me.Btn_gm0549.Name = "Btn_gm0549"
        Me.Btn_gm0549.Size = New System.Drawing.Size(68, 41)
        Me.Btn_gm0549.TabIndex = 5
        Me.Btn_gm0549.Text = "一括コピー"
        Me.Btn_gm0549.UseVisualStyleBackColor = True
        '
        'Btn_gm0547
        '
        Me.Btn_gm0547.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0547.Location = New System.Drawing.Point(120, 24)
        Me.Btn_gm0547.Name = "Btn_gm0547"
        Me.Btn_gm0547.Size = New System.Drawing.Size(58, 19)
        Me.Btn_gm0547.TabIndex = 3
        Me.Btn_gm0547.Text = ">"
        Me.Btn_gm0547.UseVisualStyleBackColor = True
        '
        'Btn_gm0548
        '
        Me.Btn_gm0548.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0548.Location = New System.Drawing.Point(178, 24)
        Me.Btn_gm0548.Name = "Btn_gm0548"
        Me.Btn_gm0548.Size = New System.Drawing.Size(58, 19)
        Me.Btn_gm0548.TabIndex = 4
        Me.Btn_gm0548.Text = ">>"
        Me.Btn_gm0548.UseVisualStyleBackColor = True
        '
        'Gpb_gm0552
        '
        Me.Gpb_gm0552.Controls.Add(Me.Chk_gm0543)
        Me.Gpb_gm0552.Controls.Add(Me.Chk_gm0542)
        Me.Gpb_gm0552.Controls.Add(Me.Pnl_gm0503)
        Me.Gpb_gm0552.Controls.Add(Me.GridofGPow41)
        Me.Gpb_gm0552.Controls.Add(Me.Pnl_gm0502)
        Me.Gpb_gm0552.Location = New System.Drawing.Point(313, 13)
        Me.Gpb_gm0552.Name = "Gpb_gm0552"
        Me.Gpb_gm0552.Size = New System.Drawing.Size(456, 402)
        Me.Gpb_gm0552.TabIndex = 1
        Me.Gpb_gm0552.TabStop = False
        Me.Gpb_gm0552.Text = "杭外力"
        '
        'Chk_gm0543
        '
        Me.Chk_gm0543.Location = New System.Drawing.Point(6, 79)
        Me.Chk_gm0543.Name = "Chk_gm0543"
        Me.Chk_gm0543.Size = New System.Drawing.Size(141, 20)
        Me.Chk_gm0543.TabIndex = 2
        Me.Chk_gm0543.Text = "法線直角方向毎に設定"
        Me.Chk_gm0543.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0543.UseVisualStyleBackColor = True
        '
        'Chk_gm0542
        '
        Me.Chk_gm0542.Location = New System.Drawing.Point(6, 14)
        Me.Chk_gm0542.Name = "Chk_gm0542"
        Me.Chk_gm0542.Size = New System.Drawing.Size(141, 20)
        Me.Chk_gm0542.TabIndex = 0
        Me.Chk_gm0542.Text = "法線平行方向毎に設定"
        Me.Chk_gm0542.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0542.UseVisualStyleBackColor = True
        '
        'Pnl_gm0503
        '
        Me.Pnl_gm0503.Controls.Add(Me.Cmb_gm0545)
        Me.Pnl_gm0503.Controls.Add(Me.Btn_gm0565)
        Me.Pnl_gm0503.Controls.Add(Me.Btn_gm0566)
        Me.Pnl_gm0503.Controls.Add(Me.Btn_gm0569)
        Me.Pnl_gm0503.Controls.Add(Me.Btn_gm0568)
        Me.Pnl_gm0503.Controls.Add(Me.Btn_gm0567)
        Me.Pnl_gm0503.Location = New System.Drawing.Point(5, 99)
        Me.Pnl_gm0503.Name = "Pnl_gm0503"
        Me.Pnl_gm0503.Size = New System.Drawing.Size(446, 41)
        Me.Pnl_gm0503.TabIndex = 3
        '
        'Cmb_gm0545
        '
        Me.Cmb_gm0545.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0545.FormattingEnabled = True
        Me.Cmb_gm0545.Location = New System.Drawing.Point(1, 1)
        Me.Cmb_gm0545.Name = "Cmb_gm0545"
        Me.Cmb_gm0545.Size = New System.Drawing.Size(191, 20)
        Me.Cmb_gm0545.TabIndex = 0
        '
        'Btn_gm0565
        '
        Me.Btn_gm0565.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0565.Location = New System.Drawing.Point(0, 21)
        Me.Btn_gm0565.Name = "Btn_gm0565"
        Me.Btn_gm0565.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0565.TabIndex = 2
        Me.Btn_gm0565.Text = "<<"
        Me.Btn_gm0565.UseVisualStyleBackColor = True
        '
        'Btn_gm0566
        '
        Me.Btn_gm0566.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0566.Location = New System.Drawing.Point(48, 21)
        Me.Btn_gm0566.Name = "Btn_gm0566"
        Me.Btn_gm0566.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0566.TabIndex = 2
        Me.Btn_gm0566.Text = "<"
        Me.Btn_gm0566.UseVisualStyleBackColor = True
        '
        'Btn_gm0569
        '
        Me.Btn_gm0569.Location = New System.Drawing.Point(193, 1)
        Me.Btn_gm0569.Name = "Btn_gm0569"
        Me.Btn_gm0569.Size = New System.Drawing.Size(137, 39)
        Me.Btn_gm0569.TabIndex = 5
        Me.Btn_gm0569.Text = "法線直角方向一括コピー"
        Me.Btn_gm0569.UseVisualStyleBackColor = True
        '
        'Btn_gm0568
        '
        Me.Btn_gm0568.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0568.Location = New System.Drawing.Point(144, 21)
        Me.Btn_gm0568.Name = "Btn_gm0568"
        Me.Btn_gm0568.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0568.TabIndex = 4
        Me.Btn_gm0568.Text = ">>"
        Me.Btn_gm0568.UseVisualStyleBackColor = True
        '
        'Btn_gm0567
        '
        Me.Btn_gm0567.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0567.Location = New System.Drawing.Point(96, 21)
        Me.Btn_gm0567.Name = "Btn_gm0567"
        Me.Btn_gm0567.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0567.TabIndex = 3
        Me.Btn_gm0567.Text = ">"
        Me.Btn_gm0567.UseVisualStyleBackColor = True
        '
        'Pnl_gm0502
        '
        Me.Pnl_gm0502.Controls.Add(Me.Cmb_gm0544)
        Me.Pnl_gm0502.Controls.Add(Me.Btn_gm0560)
        Me.Pnl_gm0502.Controls.Add(Me.Btn_gm0561)
        Me.Pnl_gm0502.Controls.Add(Me.Btn_gm0564)
        Me.Pnl_gm0502.Controls.Add(Me.Btn_gm0562)
        Me.Pnl_gm0502.Controls.Add(Me.Btn_gm0563)
        Me.Pnl_gm0502.Location = New System.Drawing.Point(5, 34)
        Me.Pnl_gm0502.Name = "Pnl_gm0502"
        Me.Pnl_gm0502.Size = New System.Drawing.Size(446, 41)
        Me.Pnl_gm0502.TabIndex = 1
        '
        'Cmb_gm0544
        '
        Me.Cmb_gm0544.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0544.FormattingEnabled = True
        Me.Cmb_gm0544.Location = New System.Drawing.Point(1, 1)
        Me.Cmb_gm0544.Name = "Cmb_gm0544"
        Me.Cmb_gm0544.Size = New System.Drawing.Size(191, 20)
        Me.Cmb_gm0544.TabIndex = 0
        '
        'Btn_gm0560
        '
        Me.Btn_gm0560.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0560.Location = New System.Drawing.Point(0, 21)
        Me.Btn_gm0560.Name = "Btn_gm0560"
        Me.Btn_gm0560.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0560.TabIndex = 1
        Me.Btn_gm0560.Text = "<<"
        Me.Btn_gm0560.UseVisualStyleBackColor = True
        '
        'Btn_gm0561
        '
        Me.Btn_gm0561.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0561.Location = New System.Drawing.Point(48, 21)
        Me.Btn_gm0561.Name = "Btn_gm0561"
        Me.Btn_gm0561.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0561.TabIndex = 2
        Me.Btn_gm0561.Text = "<"
        Me.Btn_gm0561.UseVisualStyleBackColor = True
        '
        'Btn_gm0564
        '
        Me.Btn_gm0564.Location = New System.Drawing.Point(193, 1)
        Me.Btn_gm0564.Name = "Btn_gm0564"
        Me.Btn_gm0564.Size = New System.Drawing.Size(137, 39)
        Me.Btn_gm0564.TabIndex = 10
        Me.Btn_gm0564.Text = "法線平行方向一括コピー"
        Me.Btn_gm0564.UseVisualStyleBackColor = True
        '
        'Btn_gm0562
        '
        Me.Btn_gm0562.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0562.Location = New System.Drawing.Point(96, 21)
        Me.Btn_gm0562.Name = "Btn_gm0562"
        Me.Btn_gm0562.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0562.TabIndex = 3
        Me.Btn_gm0562.Text = ">"
        Me.Btn_gm0562.UseVisualStyleBackColor = True
        '
        'Btn_gm0563
        '
        Me.Btn_gm0563.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_gm0563.Location = New System.Drawing.Point(144, 21)
        Me.Btn_gm0563.Name = "Btn_gm0563"
        Me.Btn_gm0563.Size = New System.Drawing.Size(49, 19)
        Me.Btn_gm0563.TabIndex = 4
        Me.Btn_gm0563.Text = ">>"
        Me.Btn_gm0563.UseVisualStyleBackColor = True
        '
        'Gpb_gm0711
        '
        Me.Gpb_gm0711.Controls.Add(Me.Label233)
        Me.Gpb_gm0711.Controls.Add(Me.Label234)
        Me.Gpb_gm0711.Controls.Add(Me.Label235)
        Me.Gpb_gm0711.Controls.Add(Me.Label236)
        Me.Gpb_gm0711.Controls.Add(Me.Label237)
        Me.Gpb_gm0711.Controls.Add(Me.Txt_gm0702)
        Me.Gpb_gm0711.Controls.Add(Me.Txt_gm0701)
        Me.Gpb_gm0711.Location = New System.Drawing.Point(565, 371)
        Me.Gpb_gm0711.Name = "Gpb_gm0711"
        Me.Gpb_gm0711.Size = New System.Drawing.Size(174, 46)
        Me.Gpb_gm0711.TabIndex = 6
        Me.Gpb_gm0711.TabStop = False
        Me.Gpb_gm0711.Text = "水の単位体積重量"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(155, 55)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(22, 12)
        Me.Label233.TabIndex = 34
        Me.Label233.Text = "(m)"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(19, 51)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(61, 12)
        Me.Label234.TabIndex = 33
        Me.Label234.Text = "入射波高H"
        '
        'Label235
        '
        Me.Label235.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label235.Location = New System.Drawing.Point(150, 20)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(6, 8)
        Me.Label235.TabIndex = 31
        Me.Label235.Text = "3"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(119, 24)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(46, 12)
        Me.Label236.TabIndex = 32
        Me.Label236.Text = "(kN/m )"
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(13, 21)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(25, 12)
        Me.Label237.TabIndex = 30
        Me.Label237.Text = "γw"
        '
        'Txt_gm0702
        '
        Me.Txt_gm0702.Location = New System.Drawing.Point(85, 48)
        Me.Txt_gm0702.Name = "Txt_gm0702"
        Me.Txt_gm0702.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0702.TabIndex = 1
        Me.Txt_gm0702.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0701
        '
        Me.Txt_gm0701.Location = New System.Drawing.Point(47, 19)
        Me.Txt_gm0701.Name = "Txt_gm0701"
        Me.Txt_gm0701.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0701.TabIndex = 0
        Me.Txt_gm0701.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Tab_C007
        '
        Me.Tab_C007.Controls.Add(Me.Tab_P700)
        Me.Tab_C007.Controls.Add(Me.Tab_P701)
        Me.Tab_C007.Controls.Add(Me.Tab_P702)
        Me.Tab_C007.Controls.Add(Me.Tab_P703)
        Me.Tab_C007.ItemSize = New System.Drawing.Size(129, 20)
        Me.Tab_C007.Location = New System.Drawing.Point(353, 132)
        Me.Tab_C007.Name = "Tab_C007"
        Me.Tab_C007.SelectedIndex = 0
        Me.Tab_C007.Size = New System.Drawing.Size(781, 453)
        Me.Tab_C007.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C007.TabIndex = 15
        '
        'Tab_P700
        '
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0728)
        Me.Tab_P700.Controls.Add(Me.Bt_Help0700)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0722)
        Me.Tab_P700.Controls.Add(Me.GridofCalJoken)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0711)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0709)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0706)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0700)
        Me.Tab_P700.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P700.Name = "Tab_P700"
        Me.Tab_P700.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P700.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P700.TabIndex = 0
        Me.Tab_P700.Text = "計算条件"
        Me.Tab_P700.UseVisualStyleBackColor = True
        '
        'Gpb_gm0728
        '
        Me.Gpb_gm0728.Controls.Add(Me.Chk_gm0711)
        Me.Gpb_gm0728.Location = New System.Drawing.Point(440, 371)
        Me.Gpb_gm0728.Name = "Gpb_gm0728"
        Me.Gpb_gm0728.Size = New System.Drawing.Size(122, 46)
        Me.Gpb_gm0728.TabIndex = 21
        Me.Gpb_gm0728.TabStop = False
        Me.Gpb_gm0728.Text = "腐食前の取扱"
        '
        'Chk_gm0711
        '
        Me.Chk_gm0711.Location = New System.Drawing.Point(6, 13)
        Me.Chk_gm0711.Name = "Chk_gm0711"
        Me.Chk_gm0711.Size = New System.Drawing.Size(108, 28)
        Me.Chk_gm0711.TabIndex = 23
        Me.Chk_gm0711.Text = "腐食しろ(現況)を考慮"
        Me.Chk_gm0711.UseVisualStyleBackColor = True
        '
        'Bt_Help0700
        '
        Me.Bt_Help0700.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0700.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0700.Name = "Bt_Help0700"
        Me.Bt_Help0700.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0700.TabIndex = 20
        Me.Bt_Help0700.Text = "ヘルプ"
        Me.Bt_Help0700.UseVisualStyleBackColor = True
        '
        'Gpb_gm0722
        '
        Me.Gpb_gm0722.Controls.Add(Me.Pnl_gm0702)
        Me.Gpb_gm0722.Controls.Add(Me.Pnl_gm0701)
        Me.Gpb_gm0722.Controls.Add(Me.Opt_gm0738)
        Me.Gpb_gm0722.Controls.Add(Me.Opt_gm0737)
        Me.Gpb_gm0722.Location = New System.Drawing.Point(440, 13)
        Me.Gpb_gm0722.Name = "Gpb_gm0722"
        Me.Gpb_gm0722.Size = New System.Drawing.Size(300, 115)
        Me.Gpb_gm0722.TabIndex = 1
        Me.Gpb_gm0722.TabStop = False
        Me.Gpb_gm0722.Text = "設計震度"
        '
        'Pnl_gm0702
        '
        Me.Pnl_gm0702.Controls.Add(Me.Label38)
        Me.Pnl_gm0702.Controls.Add(Me.Txt_gm0708)
        Me.Pnl_gm0702.Controls.Add(Me.Txt_gm0709)
        Me.Pnl_gm0702.Controls.Add(Me.Label37)
        Me.Pnl_gm0702.Controls.Add(Me.Txt_gm0710)
        Me.Pnl_gm0702.Controls.Add(Me.Label36)
        Me.Pnl_gm0702.Location = New System.Drawing.Point(117, 37)
        Me.Pnl_gm0702.Name = "Pnl_gm0702"
        Me.Pnl_gm0702.Size = New System.Drawing.Size(172, 65)
        Me.Pnl_gm0702.TabIndex = 3
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(22, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 12)
        Me.Label38.TabIndex = 38
        Me.Label38.Text = "地域別震度"
        '
        'Txt_gm0708
        '
        Me.Txt_gm0708.Location = New System.Drawing.Point(98, 0)
        Me.Txt_gm0708.Name = "Txt_gm0708"
        Me.Txt_gm0708.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0708.TabIndex = 5
        Me.Txt_gm0708.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0709
        '
        Me.Txt_gm0709.Location = New System.Drawing.Point(98, 21)
        Me.Txt_gm0709.Name = "Txt_gm0709"
        Me.Txt_gm0709.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0709.TabIndex = 6
        Me.Txt_gm0709.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(22, 46)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(65, 12)
        Me.Label37.TabIndex = 37
        Me.Label37.Text = "重要度係数"
        '
        'Txt_gm0710
        '
        Me.Txt_gm0710.Location = New System.Drawing.Point(98, 42)
        Me.Txt_gm0710.Name = "Txt_gm0710"
        Me.Txt_gm0710.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0710.TabIndex = 7
        Me.Txt_gm0710.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(10, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(77, 12)
        Me.Label36.TabIndex = 36
        Me.Label36.Text = "地域種別係数"
        '
        'Pnl_gm0701
        '
        Me.Pnl_gm0701.Controls.Add(Me.Txt_gm0707)
        Me.Pnl_gm0701.Location = New System.Drawing.Point(117, 13)
        Me.Pnl_gm0701.Name = "Pnl_gm0701"
        Me.Pnl_gm0701.Size = New System.Drawing.Size(172, 23)
        Me.Pnl_gm0701.TabIndex = 2
        '
        'Txt_gm0707
        '
        Me.Txt_gm0707.Location = New System.Drawing.Point(98, 2)
        Me.Txt_gm0707.Name = "Txt_gm0707"
        Me.Txt_gm0707.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0707.TabIndex = 4
        Me.Txt_gm0707.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Opt_gm0738
        '
        Me.Opt_gm0738.AutoSize = True
        Me.Opt_gm0738.Location = New System.Drawing.Point(22, 32)
        Me.Opt_gm0738.Name = "Opt_gm0738"
        Me.Opt_gm0738.Size = New System.Drawing.Size(88, 16)
        Me.Opt_gm0738.TabIndex = 1
        Me.Opt_gm0738.TabStop = True
        Me.Opt_gm0738.Text = "係数より計算"
        Me.Opt_gm0738.UseVisualStyleBackColor = True
        '
        'Opt_gm0737
        '
        Me.Opt_gm0737.AutoSize = True
        Me.Opt_gm0737.Location = New System.Drawing.Point(22, 13)
        Me.Opt_gm0737.Name = "Opt_gm0737"
        Me.Opt_gm0737.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm0737.TabIndex = 0
        Me.Opt_gm0737.TabStop = True
        Me.Opt_gm0737.Text = "直接入力"
        Me.Opt_gm0737.UseVisualStyleBackColor = True
        '
        'Gpb_gm0709
        '
        Me.Gpb_gm0709.Controls.Add(Me.Label248)
        Me.Gpb_gm0709.Controls.Add(Me.Label247)
        Me.Gpb_gm0709.Controls.Add(Me.Txt_gm0713)
        Me.Gpb_gm0709.Controls.Add(Me.Label117)
        Me.Gpb_gm0709.Controls.Add(Me.Opt_gm0716)
        Me.Gpb_gm0709.Controls.Add(Me.Opt_gm0715)
        Me.Gpb_gm0709.Controls.Add(Me.Txt_gm0700)
        Me.Gpb_gm0709.Location = New System.Drawing.Point(440, 293)
        Me.Gpb_gm0709.Name = "Gpb_gm0709"
        Me.Gpb_gm0709.Size = New System.Drawing.Size(300, 74)
        Me.Gpb_gm0709.TabIndex = 4
        Me.Gpb_gm0709.TabStop = False
        Me.Gpb_gm0709.Text = "根入れ長の検討"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(163, 51)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(53, 12)
        Me.Label248.TabIndex = 38
        Me.Label248.Text = "継手位置"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(164, 31)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(52, 12)
        Me.Label247.TabIndex = 37
        Me.Label247.Text = "根入れ長"
        '
        'Txt_gm0713
        '
        Me.Txt_gm0713.Location = New System.Drawing.Point(218, 48)
        Me.Txt_gm0713.Name = "Txt_gm0713"
        Me.Txt_gm0713.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0713.TabIndex = 36
        Me.Txt_gm0713.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(217, 14)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(58, 12)
        Me.Label117.TabIndex = 35
        Me.Label117.Text = "分子Xの値"
        '
        'Opt_gm0716
        '
        Me.Opt_gm0716.AutoSize = True
        Me.Opt_gm0716.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Opt_gm0716.Location = New System.Drawing.Point(21, 33)
        Me.Opt_gm0716.Name = "Opt_gm0716"
        Me.Opt_gm0716.Size = New System.Drawing.Size(137, 16)
        Me.Opt_gm0716.TabIndex = 1
        Me.Opt_gm0716.TabStop = True
        Me.Opt_gm0716.Text = "ΣβiLi≧X　 で検討"
        Me.Opt_gm0716.UseVisualStyleBackColor = True
        '
        'Opt_gm0715
        '
        Me.Opt_gm0715.AutoSize = True
        Me.Opt_gm0715.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Opt_gm0715.Location = New System.Drawing.Point(21, 14)
        Me.Opt_gm0715.Name = "Opt_gm0715"
        Me.Opt_gm0715.Size = New System.Drawing.Size(137, 16)
        Me.Opt_gm0715.TabIndex = 0
        Me.Opt_gm0715.TabStop = True
        Me.Opt_gm0715.Text = "L　　　≧X/βで検討"
        Me.Opt_gm0715.UseVisualStyleBackColor = True
        '
        'Txt_gm0700
        '
        Me.Txt_gm0700.Location = New System.Drawing.Point(218, 28)
        Me.Txt_gm0700.Name = "Txt_gm0700"
        Me.Txt_gm0700.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0700.TabIndex = 2
        Me.Txt_gm0700.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0706
        '
        Me.Gpb_gm0706.Controls.Add(Me.Opt_gm0745)
        Me.Gpb_gm0706.Controls.Add(Me.Gpb_gm0721)
        Me.Gpb_gm0706.Controls.Add(Me.Chk_gm0710)
        Me.Gpb_gm0706.Controls.Add(Me.Opt_gm0712)
        Me.Gpb_gm0706.Controls.Add(Me.Gpb_gm0707)
        Me.Gpb_gm0706.Controls.Add(Me.Opt_gm0711)
        Me.Gpb_gm0706.Controls.Add(Me.Gpb_gm0708)
        Me.Gpb_gm0706.Location = New System.Drawing.Point(440, 132)
        Me.Gpb_gm0706.Name = "Gpb_gm0706"
        Me.Gpb_gm0706.Size = New System.Drawing.Size(300, 158)
        Me.Gpb_gm0706.TabIndex = 3
        Me.Gpb_gm0706.TabStop = False
        Me.Gpb_gm0706.Text = "杭の応力照査"
        '
        'Opt_gm0745
        '
        Me.Opt_gm0745.AutoSize = True
        Me.Opt_gm0745.Location = New System.Drawing.Point(21, 53)
        Me.Opt_gm0745.Name = "Opt_gm0745"
        Me.Opt_gm0745.Size = New System.Drawing.Size(127, 16)
        Me.Opt_gm0745.TabIndex = 2
        Me.Opt_gm0745.TabStop = True
        Me.Opt_gm0745.Text = "照査値の最大で照査"
        Me.Opt_gm0745.UseVisualStyleBackColor = True
        '
        'Gpb_gm0721
        '
        Me.Gpb_gm0721.Controls.Add(Me.Opt_gm0736)
        Me.Gpb_gm0721.Controls.Add(Me.Opt_gm0735)
        Me.Gpb_gm0721.Location = New System.Drawing.Point(160, 11)
        Me.Gpb_gm0721.Name = "Gpb_gm0721"
        Me.Gpb_gm0721.Size = New System.Drawing.Size(132, 58)
        Me.Gpb_gm0721.TabIndex = 3
        Me.Gpb_gm0721.TabStop = False
        Me.Gpb_gm0721.Text = "各断面諸元で照査"
        '
        'Opt_gm0736
        '
        Me.Opt_gm0736.AutoSize = True
        Me.Opt_gm0736.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0736.Name = "Opt_gm0736"
        Me.Opt_gm0736.Size = New System.Drawing.Size(117, 16)
        Me.Opt_gm0736.TabIndex = 1
        Me.Opt_gm0736.TabStop = True
        Me.Opt_gm0736.Text = "全断面区間で照査"
        Me.Opt_gm0736.UseVisualStyleBackColor = True
        '
        'Opt_gm0735
        '
        Me.Opt_gm0735.AutoSize = True
        Me.Opt_gm0735.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0735.Name = "Opt_gm0735"
        Me.Opt_gm0735.Size = New System.Drawing.Size(114, 16)
        Me.Opt_gm0735.TabIndex = 0
        Me.Opt_gm0735.TabStop = True
        Me.Opt_gm0735.Text = "継手位置まで照査"
        Me.Opt_gm0735.UseVisualStyleBackColor = True
        '
        'Chk_gm0710
        '
        Me.Chk_gm0710.Location = New System.Drawing.Point(21, 135)
        Me.Chk_gm0710.Name = "Chk_gm0710"
        Me.Chk_gm0710.Size = New System.Drawing.Size(282, 18)
        Me.Chk_gm0710.TabIndex = 6
        Me.Chk_gm0710.Text = "腐食しろの一番厳しい箇所で照査を行う"
        Me.Chk_gm0710.UseVisualStyleBackColor = True
        '
        'Opt_gm0712
        '
        Me.Opt_gm0712.AutoSize = True
        Me.Opt_gm0712.Location = New System.Drawing.Point(21, 34)
        Me.Opt_gm0712.Name = "Opt_gm0712"
        Me.Opt_gm0712.Size = New System.Drawing.Size(117, 16)
        Me.Opt_gm0712.TabIndex = 1
        Me.Opt_gm0712.TabStop = True
        Me.Opt_gm0712.Text = "各断面諸元で照査"
        Me.Opt_gm0712.UseVisualStyleBackColor = True
        '
        'Gpb_gm0707
        '
        Me.Gpb_gm0707.Controls.Add(Me.Opt_gm0732)
        Me.Gpb_gm0707.Controls.Add(Me.Opt_gm0731)
        Me.Gpb_gm0707.Location = New System.Drawing.Point(161, 74)
        Me.Gpb_gm0707.Name = "Gpb_gm0707"
        Me.Gpb_gm0707.Size = New System.Drawing.Size(132, 58)
        Me.Gpb_gm0707.TabIndex = 5
        Me.Gpb_gm0707.TabStop = False
        Me.Gpb_gm0707.Text = "杭鋼材の断面諸元"
        '
        'Opt_gm0732
        '
        Me.Opt_gm0732.AutoSize = True
        Me.Opt_gm0732.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0732.Name = "Opt_gm0732"
        Me.Opt_gm0732.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0732.TabIndex = 1
        Me.Opt_gm0732.TabStop = True
        Me.Opt_gm0732.Text = "腐食後"
        Me.Opt_gm0732.UseVisualStyleBackColor = True
        '
        'Opt_gm0731
        '
        Me.Opt_gm0731.AutoSize = True
        Me.Opt_gm0731.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0731.Name = "Opt_gm0731"
        Me.Opt_gm0731.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0731.TabIndex = 0
        Me.Opt_gm0731.TabStop = True
        Me.Opt_gm0731.Text = "腐食前"
        Me.Opt_gm0731.UseVisualStyleBackColor = True
        '
        'Opt_gm0711
        '
        Me.Opt_gm0711.AutoSize = True
        Me.Opt_gm0711.Location = New System.Drawing.Point(21, 15)
        Me.Opt_gm0711.Name = "Opt_gm0711"
        Me.Opt_gm0711.Size = New System.Drawing.Size(125, 16)
        Me.Opt_gm0711.TabIndex = 0
        Me.Opt_gm0711.TabStop = True
        Me.Opt_gm0711.Text = "最大モーメントで照査"
        Me.Opt_gm0711.UseVisualStyleBackColor = True
        '
        'Gpb_gm0708
        '
        Me.Gpb_gm0708.Controls.Add(Me.Opt_gm0714)
        Me.Gpb_gm0708.Controls.Add(Me.Opt_gm0713)
        Me.Gpb_gm0708.Location = New System.Drawing.Point(7, 75)
        Me.Gpb_gm0708.Name = "Gpb_gm0708"
        Me.Gpb_gm0708.Size = New System.Drawing.Size(132, 58)
        Me.Gpb_gm0708.TabIndex = 4
        Me.Gpb_gm0708.TabStop = False
        Me.Gpb_gm0708.Text = "座屈長計算方法"
        '
        'Opt_gm0714
        '
        Me.Opt_gm0714.AutoSize = True
        Me.Opt_gm0714.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0714.Name = "Opt_gm0714"
        Me.Opt_gm0714.Size = New System.Drawing.Size(97, 16)
        Me.Opt_gm0714.TabIndex = 1
        Me.Opt_gm0714.TabStop = True
        Me.Opt_gm0714.Text = "突出長 + 1/β"
        Me.Opt_gm0714.UseVisualStyleBackColor = True
        '
        'Opt_gm0713
        '
        Me.Opt_gm0713.AutoSize = True
        Me.Opt_gm0713.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0713.Name = "Opt_gm0713"
        Me.Opt_gm0713.Size = New System.Drawing.Size(80, 16)
        Me.Opt_gm0713.TabIndex = 0
        Me.Opt_gm0713.TabStop = True
        Me.Opt_gm0713.Text = "突出長のみ"
        Me.Opt_gm0713.UseVisualStyleBackColor = True
        '
        'Gpb_gm0700
        '
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0726)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0723)
        Me.Gpb_gm0700.Controls.Add(Me.GroupBox23)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0704)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0702)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0701)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0302)
        Me.Gpb_gm0700.Controls.Add(Me.Gpb_gm0703)
        Me.Gpb_gm0700.Location = New System.Drawing.Point(30, 135)
        Me.Gpb_gm0700.Name = "Gpb_gm0700"
        Me.Gpb_gm0700.Size = New System.Drawing.Size(370, 286)
        Me.Gpb_gm0700.TabIndex = 2
        Me.Gpb_gm0700.TabStop = False
        Me.Gpb_gm0700.Text = "フレーム計算"
        '
        'Gpb_gm0726
        '
        Me.Gpb_gm0726.Controls.Add(Me.Opt_gm0751)
        Me.Gpb_gm0726.Controls.Add(Me.Opt_gm0750)
        Me.Gpb_gm0726.Location = New System.Drawing.Point(126, 15)
        Me.Gpb_gm0726.Name = "Gpb_gm0726"
        Me.Gpb_gm0726.Size = New System.Drawing.Size(114, 56)
        Me.Gpb_gm0726.TabIndex = 1
        Me.Gpb_gm0726.TabStop = False
        Me.Gpb_gm0726.Text = "杭頭部結合条件"
        '
        'Opt_gm0751
        '
        Me.Opt_gm0751.AutoSize = True
        Me.Opt_gm0751.Location = New System.Drawing.Point(15, 33)
        Me.Opt_gm0751.Name = "Opt_gm0751"
        Me.Opt_gm0751.Size = New System.Drawing.Size(41, 16)
        Me.Opt_gm0751.TabIndex = 1
        Me.Opt_gm0751.TabStop = True
        Me.Opt_gm0751.Text = "ピン"
        Me.Opt_gm0751.UseVisualStyleBackColor = True
        '
        'Opt_gm0750
        '
        Me.Opt_gm0750.AutoSize = True
        Me.Opt_gm0750.Location = New System.Drawing.Point(15, 14)
        Me.Opt_gm0750.Name = "Opt_gm0750"
        Me.Opt_gm0750.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm0750.TabIndex = 0
        Me.Opt_gm0750.TabStop = True
        Me.Opt_gm0750.Text = "剛結"
        Me.Opt_gm0750.UseVisualStyleBackColor = True
        '
        'Gpb_gm0723
        '
        Me.Gpb_gm0723.Controls.Add(Me.Opt_gm0742)
        Me.Gpb_gm0723.Controls.Add(Me.Opt_gm0741)
        Me.Gpb_gm0723.Location = New System.Drawing.Point(244, 153)
        Me.Gpb_gm0723.Name = "Gpb_gm0723"
        Me.Gpb_gm0723.Size = New System.Drawing.Size(114, 56)
        Me.Gpb_gm0723.TabIndex = 6
        Me.Gpb_gm0723.TabStop = False
        Me.Gpb_gm0723.Text = "特性値での杭径"
        '
        'Opt_gm0742
        '
        Me.Opt_gm0742.AutoSize = True
        Me.Opt_gm0742.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0742.Name = "Opt_gm0742"
        Me.Opt_gm0742.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0742.TabIndex = 1
        Me.Opt_gm0742.TabStop = True
        Me.Opt_gm0742.Text = "腐食後"
        Me.Opt_gm0742.UseVisualStyleBackColor = True
        '
        'Opt_gm0741
        '
        Me.Opt_gm0741.AutoSize = True
        Me.Opt_gm0741.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0741.Name = "Opt_gm0741"
        Me.Opt_gm0741.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0741.TabIndex = 0
        Me.Opt_gm0741.TabStop = True
        Me.Opt_gm0741.Text = "腐食前"
        Me.Opt_gm0741.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Opt_gm0307)
        Me.GroupBox23.Controls.Add(Me.Opt_gm0306)
        Me.GroupBox23.Location = New System.Drawing.Point(8, 153)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(232, 56)
        Me.GroupBox23.TabIndex = 5
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "杭－断面積の考え方"
        '
        'Opt_gm0307
        '
        Me.Opt_gm0307.AutoSize = True
        Me.Opt_gm0307.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0307.Name = "Opt_gm0307"
        Me.Opt_gm0307.Size = New System.Drawing.Size(185, 16)
        Me.Opt_gm0307.TabIndex = 1
        Me.Opt_gm0307.TabStop = True
        Me.Opt_gm0307.Text = "充填材、補強・補修材を考慮する"
        Me.Opt_gm0307.UseVisualStyleBackColor = True
        '
        'Opt_gm0306
        '
        Me.Opt_gm0306.AutoSize = True
        Me.Opt_gm0306.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0306.Name = "Opt_gm0306"
        Me.Opt_gm0306.Size = New System.Drawing.Size(195, 16)
        Me.Opt_gm0306.TabIndex = 0
        Me.Opt_gm0306.TabStop = True
        Me.Opt_gm0306.Text = "充填材、補強・補修材を考慮しない"
        Me.Opt_gm0306.UseVisualStyleBackColor = True
        '
        'Gpb_gm0704
        '
        Me.Gpb_gm0704.Controls.Add(Me.GroupBox21)
        Me.Gpb_gm0704.Controls.Add(Me.Gpb_gm0705)
        Me.Gpb_gm0704.Controls.Add(Me.Opt_gm0708)
        Me.Gpb_gm0704.Controls.Add(Me.Opt_gm0707)
        Me.Gpb_gm0704.Location = New System.Drawing.Point(8, 212)
        Me.Gpb_gm0704.Name = "Gpb_gm0704"
        Me.Gpb_gm0704.Size = New System.Drawing.Size(349, 70)
        Me.Gpb_gm0704.TabIndex = 7
        Me.Gpb_gm0704.TabStop = False
        Me.Gpb_gm0704.Text = "仮想固定点"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Opt_gm0749)
        Me.GroupBox21.Controls.Add(Me.Opt_gm0748)
        Me.GroupBox21.Location = New System.Drawing.Point(230, 10)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(114, 56)
        Me.GroupBox21.TabIndex = 3
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "計算方法"
        '
        'Opt_gm0749
        '
        Me.Opt_gm0749.AutoSize = True
        Me.Opt_gm0749.Location = New System.Drawing.Point(15, 32)
        Me.Opt_gm0749.Name = "Opt_gm0749"
        Me.Opt_gm0749.Size = New System.Drawing.Size(79, 16)
        Me.Opt_gm0749.TabIndex = 1
        Me.Opt_gm0749.TabStop = True
        Me.Opt_gm0749.Text = "ΣβＬ平均"
        Me.Opt_gm0749.UseVisualStyleBackColor = True
        '
        'Opt_gm0748
        '
        Me.Opt_gm0748.AutoSize = True
        Me.Opt_gm0748.Location = New System.Drawing.Point(15, 13)
        Me.Opt_gm0748.Name = "Opt_gm0748"
        Me.Opt_gm0748.Size = New System.Drawing.Size(79, 16)
        Me.Opt_gm0748.TabIndex = 0
        Me.Opt_gm0748.TabStop = True
        Me.Opt_gm0748.Text = "1.0/β平均"
        Me.Opt_gm0748.UseVisualStyleBackColor = True
        '
        'Gpb_gm0705
        '
        Me.Gpb_gm0705.Controls.Add(Me.Opt_gm0710)
        Me.Gpb_gm0705.Controls.Add(Me.Opt_gm0709)
        Me.Gpb_gm0705.Location = New System.Drawing.Point(102, 10)
        Me.Gpb_gm0705.Name = "Gpb_gm0705"
        Me.Gpb_gm0705.Size = New System.Drawing.Size(124, 56)
    End Sub

End Class
