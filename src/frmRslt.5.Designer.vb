Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'GridofRslt00
        '
        Me.GridofRslt00.RowTemplate.Height = 18
        Me.GridofRslt00.ShowCellToolTips = False
        Me.GridofRslt00.Size = New System.Drawing.Size(660, 155)
        Me.GridofRslt00.TabIndex = 0
        '
        'Tab_P001
        '
        Me.Tab_P001.Controls.Add(Me.Tab_C001)
        Me.Tab_P001.Controls.Add(Me.GridofRslt01)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P001.Size = New System.Drawing.Size(675, 450)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "法線平行方向2"
        Me.Tab_P001.UseVisualStyleBackColor = True
        '
        'Tab_C001
        '
        Me.Tab_C001.Controls.Add(Me.Tab_P020)
        Me.Tab_C001.Controls.Add(Me.Tab_P021)
        Me.Tab_C001.Controls.Add(Me.Tab_P022)
        Me.Tab_C001.Controls.Add(Me.Tab_P023)
        Me.Tab_C001.Controls.Add(Me.Tab_P024)
        Me.Tab_C001.ItemSize = New System.Drawing.Size(131, 18)
        Me.Tab_C001.Location = New System.Drawing.Point(7, 167)
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(662, 277)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 3
        '
        'Tab_P020
        '
        Me.Tab_P020.Controls.Add(Me.Panel14)
        Me.Tab_P020.Controls.Add(Me.Panel28)
        Me.Tab_P020.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P020.Name = "Tab_P020"
        Me.Tab_P020.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P020.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P020.TabIndex = 0
        Me.Tab_P020.Text = "応力・支持力"
        Me.Tab_P020.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Btn_gm123)
        Me.Panel14.Controls.Add(Me.Btn_gm122)
        Me.Panel14.Controls.Add(Me.Btn_gm121)
        Me.Panel14.Controls.Add(Me.Btn_gm120)
        Me.Panel14.Controls.Add(Me.Lbl_gmKnt1000)
        Me.Panel14.Location = New System.Drawing.Point(122, 220)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(204, 23)
        Me.Panel14.TabIndex = 6
        '
        'Btn_gm123
        '
        Me.Btn_gm123.Location = New System.Drawing.Point(144, -1)
        Me.Btn_gm123.Name = "Btn_gm123"
        Me.Btn_gm123.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm123.TabIndex = 12
        Me.Btn_gm123.Text = ">>"
        Me.Btn_gm123.UseVisualStyleBackColor = True
        '
        'Btn_gm122
        '
        Me.Btn_gm122.Location = New System.Drawing.Point(113, -1)
        Me.Btn_gm122.Name = "Btn_gm122"
        Me.Btn_gm122.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm122.TabIndex = 11
        Me.Btn_gm122.Text = ">"
        Me.Btn_gm122.UseVisualStyleBackColor = True
        '
        'Btn_gm121
        '
        Me.Btn_gm121.Location = New System.Drawing.Point(82, -1)
        Me.Btn_gm121.Name = "Btn_gm121"
        Me.Btn_gm121.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm121.TabIndex = 10
        Me.Btn_gm121.Text = "<"
        Me.Btn_gm121.UseVisualStyleBackColor = True
        '
        'Btn_gm120
        '
        Me.Btn_gm120.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm120.Name = "Btn_gm120"
        Me.Btn_gm120.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm120.TabIndex = 9
        Me.Btn_gm120.Text = "<<"
        Me.Btn_gm120.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt1000
        '
        Me.Lbl_gmKnt1000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt1000.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt1000.Name = "Lbl_gmKnt1000"
        Me.Lbl_gmKnt1000.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt1000.TabIndex = 6
        Me.Lbl_gmKnt1000.Text = "14/14"
        Me.Lbl_gmKnt1000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Pnl_ys100)
        Me.Panel28.Controls.Add(Me.Panel47)
        Me.Panel28.Controls.Add(Me.Panel48)
        Me.Panel28.Controls.Add(Me.Lbl_gm1006)
        Me.Panel28.Controls.Add(Me.Lbl_gm1001)
        Me.Panel28.Controls.Add(Me.Label36)
        Me.Panel28.Controls.Add(Me.Label37)
        Me.Panel28.Controls.Add(Me.Label38)
        Me.Panel28.Controls.Add(Me.Lbl_gm1000)
        Me.Panel28.Controls.Add(Me.Pnl_gm1000)
        Me.Panel28.Controls.Add(Me.Panel50)
        Me.Panel28.Location = New System.Drawing.Point(122, 6)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(415, 207)
        Me.Panel28.TabIndex = 4
        '
        'Pnl_ys100
        '
        Me.Pnl_ys100.Controls.Add(Me.Label2)
        Me.Pnl_ys100.Controls.Add(Me.Panel33)
        Me.Pnl_ys100.Controls.Add(Me.Label13)
        Me.Pnl_ys100.Controls.Add(Me.Panel40)
        Me.Pnl_ys100.Controls.Add(Me.Label19)
        Me.Pnl_ys100.Location = New System.Drawing.Point(3, 156)
        Me.Pnl_ys100.Name = "Pnl_ys100"
        Me.Pnl_ys100.Size = New System.Drawing.Size(433, 45)
        Me.Pnl_ys100.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 37)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "溶接の検討"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label6)
        Me.Panel33.Controls.Add(Me.Lbl_gm1014)
        Me.Panel33.Controls.Add(Me.Lbl_gm1015)
        Me.Panel33.Controls.Add(Me.Lbl_gm1013)
        Me.Panel33.Location = New System.Drawing.Point(189, 18)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(220, 19)
        Me.Panel33.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(163, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "(mm)"
        '
        'Lbl_gm1014
        '
        Me.Lbl_gm1014.AutoSize = True
        Me.Lbl_gm1014.Location = New System.Drawing.Point(98, 2)
        Me.Lbl_gm1014.Name = "Lbl_gm1014"
        Me.Lbl_gm1014.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1014.TabIndex = 7
        Me.Lbl_gm1014.Text = "***.***"
        '
        'Lbl_gm1015
        '
        Me.Lbl_gm1015.AutoSize = True
        Me.Lbl_gm1015.Location = New System.Drawing.Point(69, 2)
        Me.Lbl_gm1015.Name = "Lbl_gm1015"
        Me.Lbl_gm1015.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1015.TabIndex = 6
        Me.Lbl_gm1015.Text = "≦"
        '
        'Lbl_gm1013
        '
        Me.Lbl_gm1013.AutoSize = True
        Me.Lbl_gm1013.Location = New System.Drawing.Point(15, 2)
        Me.Lbl_gm1013.Name = "Lbl_gm1013"
        Me.Lbl_gm1013.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1013.TabIndex = 5
        Me.Lbl_gm1013.Text = "***.***"
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(123, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 19)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "上部"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label14)
        Me.Panel40.Controls.Add(Me.Lbl_gm1011)
        Me.Panel40.Controls.Add(Me.Lbl_gm1012)
        Me.Panel40.Controls.Add(Me.Lbl_gm1010)
        Me.Panel40.Location = New System.Drawing.Point(189, 0)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(220, 19)
        Me.Panel40.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(163, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 12)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "(mm)"
        '
        'Lbl_gm1011
        '
        Me.Lbl_gm1011.AutoSize = True
        Me.Lbl_gm1011.Location = New System.Drawing.Point(98, 2)
        Me.Lbl_gm1011.Name = "Lbl_gm1011"
        Me.Lbl_gm1011.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1011.TabIndex = 7
        Me.Lbl_gm1011.Text = "***.***"
        '
        'Lbl_gm1012
        '
        Me.Lbl_gm1012.AutoSize = True
        Me.Lbl_gm1012.Location = New System.Drawing.Point(69, 2)
        Me.Lbl_gm1012.Name = "Lbl_gm1012"
        Me.Lbl_gm1012.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1012.TabIndex = 6
        Me.Lbl_gm1012.Text = "≦"
        '
        'Lbl_gm1010
        '
        Me.Lbl_gm1010.AutoSize = True
        Me.Lbl_gm1010.Location = New System.Drawing.Point(15, 2)
        Me.Lbl_gm1010.Name = "Lbl_gm1010"
        Me.Lbl_gm1010.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1010.TabIndex = 5
        Me.Lbl_gm1010.Text = "***.***"
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(123, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 19)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "下部"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label20)
        Me.Panel47.Controls.Add(Me.Lbl_gm1008)
        Me.Panel47.Controls.Add(Me.Lbl_gm1009)
        Me.Panel47.Controls.Add(Me.Lbl_gm1007)
        Me.Panel47.Location = New System.Drawing.Point(192, 120)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(220, 37)
        Me.Panel47.TabIndex = 11
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(167, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 12)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "(kN)"
        '
        'Lbl_gm1008
        '
        Me.Lbl_gm1008.AutoSize = True
        Me.Lbl_gm1008.Location = New System.Drawing.Point(69, 21)
        Me.Lbl_gm1008.Name = "Lbl_gm1008"
        Me.Lbl_gm1008.Size = New System.Drawing.Size(71, 12)
        Me.Lbl_gm1008.TabIndex = 7
        Me.Lbl_gm1008.Text = "R = ****.***"
        '
        'Lbl_gm1009
        '
        Me.Lbl_gm1009.AutoSize = True
        Me.Lbl_gm1009.Location = New System.Drawing.Point(15, 21)
        Me.Lbl_gm1009.Name = "Lbl_gm1009"
        Me.Lbl_gm1009.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1009.TabIndex = 6
        Me.Lbl_gm1009.Text = "≦"
        '
        'Lbl_gm1007
        '
        Me.Lbl_gm1007.AutoSize = True
        Me.Lbl_gm1007.Location = New System.Drawing.Point(15, 4)
        Me.Lbl_gm1007.Name = "Lbl_gm1007"
        Me.Lbl_gm1007.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm1007.TabIndex = 5
        Me.Lbl_gm1007.Text = "Ra = ****.***"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Lbl_nm1001)
        Me.Panel48.Controls.Add(Me.Lbl_gm1003)
        Me.Panel48.Controls.Add(Me.Lbl_gm1004)
        Me.Panel48.Controls.Add(Me.Lbl_gm1002)
        Me.Panel48.Controls.Add(Me.Lbl_nm1000)
        Me.Panel48.Location = New System.Drawing.Point(192, 48)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(220, 37)
        Me.Panel48.TabIndex = 10
        '
        'Lbl_nm1001
        '
        Me.Lbl_nm1001.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1001.Location = New System.Drawing.Point(182, 5)
        Me.Lbl_nm1001.Name = "Lbl_nm1001"
        Me.Lbl_nm1001.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm1001.TabIndex = 7
        Me.Lbl_nm1001.Text = "2"
        '
        'Lbl_gm1003
        '
        Me.Lbl_gm1003.AutoSize = True
        Me.Lbl_gm1003.Location = New System.Drawing.Point(98, 13)
        Me.Lbl_gm1003.Name = "Lbl_gm1003"
        Me.Lbl_gm1003.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1003.TabIndex = 7
        Me.Lbl_gm1003.Text = "***.***"
        '
        'Lbl_gm1004
        '
        Me.Lbl_gm1004.AutoSize = True
        Me.Lbl_gm1004.Location = New System.Drawing.Point(69, 13)
        Me.Lbl_gm1004.Name = "Lbl_gm1004"
        Me.Lbl_gm1004.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1004.TabIndex = 6
        Me.Lbl_gm1004.Text = "≦"
        '
        'Lbl_gm1002
        '
        Me.Lbl_gm1002.AutoSize = True
        Me.Lbl_gm1002.Location = New System.Drawing.Point(15, 13)
        Me.Lbl_gm1002.Name = "Lbl_gm1002"
        Me.Lbl_gm1002.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1002.TabIndex = 5
        Me.Lbl_gm1002.Text = "***.***"
        '
        'Lbl_nm1000
        '
        Me.Lbl_nm1000.AutoSize = True
        Me.Lbl_nm1000.Location = New System.Drawing.Point(148, 11)
        Me.Lbl_nm1000.Name = "Lbl_nm1000"
        Me.Lbl_nm1000.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm1000.TabIndex = 9
        Me.Lbl_nm1000.Text = "(N/mm )"
        '
        'Lbl_gm1006
        '
        Me.Lbl_gm1006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1006.Location = New System.Drawing.Point(126, 120)
        Me.Lbl_gm1006.Name = "Lbl_gm1006"
        Me.Lbl_gm1006.Size = New System.Drawing.Size(67, 37)
        Me.Lbl_gm1006.TabIndex = 9
        Me.Lbl_gm1006.Text = "押し込み"
        Me.Lbl_gm1006.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm1001
        '
        Me.Lbl_gm1001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1001.Location = New System.Drawing.Point(126, 48)
        Me.Lbl_gm1001.Name = "Lbl_gm1001"
        Me.Lbl_gm1001.Size = New System.Drawing.Size(67, 37)
        Me.Lbl_gm1001.TabIndex = 8
        Me.Lbl_gm1001.Text = "圧縮"
        Me.Lbl_gm1001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(3, 120)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(124, 37)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "支持力"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(3, 84)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(124, 37)
        Me.Label37.TabIndex = 6
        Me.Label37.Text = "変位量"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(3, 48)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(124, 37)
        Me.Label38.TabIndex = 5
        Me.Label38.Text = "応力度"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm1000
        '
        Me.Lbl_gm1000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1000.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm1000.Name = "Lbl_gm1000"
        Me.Lbl_gm1000.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm1000.TabIndex = 4
        Me.Lbl_gm1000.Text = "Label1"
        Me.Lbl_gm1000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm1000
        '
        Me.Pnl_gm1000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm1000.Controls.Add(Me.Btn_gm103)
        Me.Pnl_gm1000.Controls.Add(Me.Btn_gm102)
        Me.Pnl_gm1000.Controls.Add(Me.Btn_gm101)
        Me.Pnl_gm1000.Controls.Add(Me.Btn_gm100)
        Me.Pnl_gm1000.Controls.Add(Me.Cmb_gm100)
        Me.Pnl_gm1000.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm1000.Name = "Pnl_gm1000"
        Me.Pnl_gm1000.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm1000.TabIndex = 0
        '
        'Btn_gm103
        '
        Me.Btn_gm103.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm103.Name = "Btn_gm103"
        Me.Btn_gm103.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm103.TabIndex = 8
        Me.Btn_gm103.Text = ">>"
        Me.Btn_gm103.UseVisualStyleBackColor = True
        '
        'Btn_gm102
        '
        Me.Btn_gm102.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm102.Name = "Btn_gm102"
        Me.Btn_gm102.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm102.TabIndex = 7
        Me.Btn_gm102.Text = ">"
        Me.Btn_gm102.UseVisualStyleBackColor = True
        '
        'Btn_gm101
        '
        Me.Btn_gm101.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm101.Name = "Btn_gm101"
        Me.Btn_gm101.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm101.TabIndex = 6
        Me.Btn_gm101.Text = "<"
        Me.Btn_gm101.UseVisualStyleBackColor = True
        '
        'Btn_gm100
        '
        Me.Btn_gm100.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm100.Name = "Btn_gm100"
        Me.Btn_gm100.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm100.TabIndex = 5
        Me.Btn_gm100.Text = "<<"
        Me.Btn_gm100.UseVisualStyleBackColor = True
        '
        'Cmb_gm100
        '
        Me.Cmb_gm100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm100.FormattingEnabled = True
        Me.Cmb_gm100.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm100.Name = "Cmb_gm100"
        Me.Cmb_gm100.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm100.TabIndex = 1
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label40)
        Me.Panel50.Controls.Add(Me.Lbl_gm1005)
        Me.Panel50.Location = New System.Drawing.Point(126, 84)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(286, 37)
        Me.Panel50.TabIndex = 3
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(229, 13)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(31, 12)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "(mm)"
        '
        'Lbl_gm1005
        '
        Me.Lbl_gm1005.AutoSize = True
        Me.Lbl_gm1005.Location = New System.Drawing.Point(121, 13)
        Me.Lbl_gm1005.Name = "Lbl_gm1005"
        Me.Lbl_gm1005.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1005.TabIndex = 5
        Me.Lbl_gm1005.Text = "***.***"
        '
        'Tab_P021
        '
        Me.Tab_P021.Controls.Add(Me.Panel52)
        Me.Tab_P021.Controls.Add(Me.Panel51)
        Me.Tab_P021.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P021.Name = "Tab_P021"
        Me.Tab_P021.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P021.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P021.TabIndex = 1
        Me.Tab_P021.Text = "杭頭部"
        Me.Tab_P021.UseVisualStyleBackColor = True
        '
        'Panel52
        '
        Me.Panel52.Controls.Add(Me.Btn_gm127)
        Me.Panel52.Controls.Add(Me.Btn_gm126)
        Me.Panel52.Controls.Add(Me.Btn_gm125)
        Me.Panel52.Controls.Add(Me.Btn_gm124)
        Me.Panel52.Controls.Add(Me.Lbl_gmKnt1001)
        Me.Panel52.Location = New System.Drawing.Point(122, 220)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(204, 23)
        Me.Panel52.TabIndex = 7
        '
        'Btn_gm127
        '
        Me.Btn_gm127.Location = New System.Drawing.Point(144, -1)
        Me.Btn_gm127.Name = "Btn_gm127"
        Me.Btn_gm127.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm127.TabIndex = 12
        Me.Btn_gm127.Text = ">>"
        Me.Btn_gm127.UseVisualStyleBackColor = True
        '
        'Btn_gm126
        '
        Me.Btn_gm126.Location = New System.Drawing.Point(113, -1)
        Me.Btn_gm126.Name = "Btn_gm126"
        Me.Btn_gm126.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm126.TabIndex = 11
        Me.Btn_gm126.Text = ">"
        Me.Btn_gm126.UseVisualStyleBackColor = True
        '
        'Btn_gm125
        '
        Me.Btn_gm125.Location = New System.Drawing.Point(82, -1)
        Me.Btn_gm125.Name = "Btn_gm125"
        Me.Btn_gm125.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm125.TabIndex = 10
        Me.Btn_gm125.Text = "<"
        Me.Btn_gm125.UseVisualStyleBackColor = True
        '
        'Btn_gm124
        '
        Me.Btn_gm124.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm124.Name = "Btn_gm124"
        Me.Btn_gm124.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm124.TabIndex = 9
        Me.Btn_gm124.Text = "<<"
        Me.Btn_gm124.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt1001
        '
        Me.Lbl_gmKnt1001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt1001.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt1001.Name = "Lbl_gmKnt1001"
        Me.Lbl_gmKnt1001.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt1001.TabIndex = 6
        Me.Lbl_gmKnt1001.Text = "14/14"
        Me.Lbl_gmKnt1001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.Pnl_kt1001)
        Me.Panel51.Controls.Add(Me.Pnl_kt1000)
        Me.Panel51.Controls.Add(Me.Pnl_kt1002)
        Me.Panel51.Controls.Add(Me.Lbl_gm1020)
        Me.Panel51.Controls.Add(Me.Pnl_gm1001)
        Me.Panel51.Location = New System.Drawing.Point(122, 6)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(488, 206)
        Me.Panel51.TabIndex = 5
        '
        'Pnl_kt1001
        '
        Me.Pnl_kt1001.Controls.Add(Me.Panel53)
        Me.Pnl_kt1001.Controls.Add(Me.Panel54)
        Me.Pnl_kt1001.Controls.Add(Me.Label62)
        Me.Pnl_kt1001.Controls.Add(Me.Label63)
        Me.Pnl_kt1001.Controls.Add(Me.Label64)
        Me.Pnl_kt1001.Controls.Add(Me.Panel55)
        Me.Pnl_kt1001.Controls.Add(Me.Panel56)
        Me.Pnl_kt1001.Controls.Add(Me.Label79)
        Me.Pnl_kt1001.Controls.Add(Me.Label80)
        Me.Pnl_kt1001.Controls.Add(Me.Panel57)
        Me.Pnl_kt1001.Controls.Add(Me.Panel58)
        Me.Pnl_kt1001.Location = New System.Drawing.Point(421, 12)
        Me.Pnl_kt1001.Name = "Pnl_kt1001"
        Me.Pnl_kt1001.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt1001.TabIndex = 20
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Lbl_nm1033)
        Me.Panel53.Controls.Add(Me.Lbl_nm1031)
        Me.Panel53.Controls.Add(Me.Lbl_gk1016)
        Me.Panel53.Controls.Add(Me.Lbl_gk1015)
        Me.Panel53.Controls.Add(Me.Lbl_gk1017)
        Me.Panel53.Controls.Add(Me.Lbl_nm1030)
        Me.Panel53.Controls.Add(Me.ShapeContainer41)
        Me.Panel53.Controls.Add(Me.Lbl_nm1032)
        Me.Panel53.Location = New System.Drawing.Point(204, 102)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(205, 43)
        Me.Panel53.TabIndex = 19
        '
        'Lbl_nm1033
        '
        Me.Lbl_nm1033.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1033.Location = New System.Drawing.Point(175, 19)
        Me.Lbl_nm1033.Name = "Lbl_nm1033"
        Me.Lbl_nm1033.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm1033.TabIndex = 10
        Me.Lbl_nm1033.Text = "2"
        '
        'Lbl_nm1031
        '
        Me.Lbl_nm1031.AutoSize = True
        Me.Lbl_nm1031.Location = New System.Drawing.Point(13, 25)
        Me.Lbl_nm1031.Name = "Lbl_nm1031"
        Me.Lbl_nm1031.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_nm1031.TabIndex = 9
        Me.Lbl_nm1031.Text = "fpcd/γb ="
        '
        'Lbl_gk1016
        '
        Me.Lbl_gk1016.AutoSize = True
        Me.Lbl_gk1016.Location = New System.Drawing.Point(80, 25)
        Me.Lbl_gk1016.Name = "Lbl_gk1016"
        Me.Lbl_gk1016.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gk1016.TabIndex = 8
        Me.Lbl_gk1016.Text = "****.***"
        '
        'Lbl_gk1015
        '
        Me.Lbl_gk1015.AutoSize = True
        Me.Lbl_gk1015.Location = New System.Drawing.Point(58, 8)
        Me.Lbl_gk1015.Name = "Lbl_gk1015"
        Me.Lbl_gk1015.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk1015.TabIndex = 7
        Me.Lbl_gk1015.Text = "01.000"
        '
        'Lbl_gk1017
        '
        Me.Lbl_gk1017.AutoSize = True
        Me.Lbl_gk1017.Location = New System.Drawing.Point(104, 9)
        Me.Lbl_gk1017.Name = "Lbl_gk1017"
        Me.Lbl_gk1017.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk1017.TabIndex = 6
        Me.Lbl_gk1017.Text = "≦"
        '
        'Lbl_nm1030
        '
        Me.Lbl_nm1030.AutoSize = True
        Me.Lbl_nm1030.Location = New System.Drawing.Point(13, 8)
        Me.Lbl_nm1030.Name = "Lbl_nm1030"
        Me.Lbl_nm1030.Size = New System.Drawing.Size(39, 12)
        Me.Lbl_nm1030.TabIndex = 5
        Me.Lbl_nm1030.Text = "τh- ="
        '
        'ShapeContainer41
        '
        Me.ShapeContainer41.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer41.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer41.Name = "ShapeContainer41"
        Me.ShapeContainer41.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1015})
        Me.ShapeContainer41.Size = New System.Drawing.Size(203, 41)
        Me.ShapeContainer41.TabIndex = 12
        Me.ShapeContainer41.TabStop = False
        '
        'Lin_gm1015
        '
        Me.Lin_gm1015.Name = "Lin_gm1015"
        Me.Lin_gm1015.X1 = 0
        Me.Lin_gm1015.X2 = 203
        Me.Lin_gm1015.Y1 = 40
        Me.Lin_gm1015.Y2 = 0
        '
        'Lbl_nm1032
        '
        Me.Lbl_nm1032.AutoSize = True
        Me.Lbl_nm1032.Location = New System.Drawing.Point(144, 25)
        Me.Lbl_nm1032.Name = "Lbl_nm1032"
        Me.Lbl_nm1032.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_nm1032.TabIndex = 11
        Me.Lbl_nm1032.Text = "(kN/m )"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Lbl_nm1029)
        Me.Panel54.Controls.Add(Me.Lbl_nm1027)
        Me.Panel54.Controls.Add(Me.Lbl_gk1013)
        Me.Panel54.Controls.Add(Me.Lbl_gk1012)
        Me.Panel54.Controls.Add(Me.Lbl_gk1014)
        Me.Panel54.Controls.Add(Me.Lbl_nm1026)
        Me.Panel54.Controls.Add(Me.ShapeContainer40)
        Me.Panel54.Controls.Add(Me.Lbl_nm1028)
        Me.Panel54.Location = New System.Drawing.Point(0, 102)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(205, 43)
        Me.Panel54.TabIndex = 18
        '
        'Lbl_nm1029
        '
        Me.Lbl_nm1029.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1029.Location = New System.Drawing.Point(175, 20)
        Me.Lbl_nm1029.Name = "Lbl_nm1029"
        Me.Lbl_nm1029.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm1029.TabIndex = 10
        Me.Lbl_nm1029.Text = "2"
        '
        'Lbl_nm1027
        '
        Me.Lbl_nm1027.AutoSize = True
        Me.Lbl_nm1027.Location = New System.Drawing.Point(13, 26)
        Me.Lbl_nm1027.Name = "Lbl_nm1027"
        Me.Lbl_nm1027.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_nm1027.TabIndex = 9
        Me.Lbl_nm1027.Text = "fpcd/γb ="
        '
        'Lbl_gk1013
        '
        Me.Lbl_gk1013.AutoSize = True
        Me.Lbl_gk1013.Location = New System.Drawing.Point(80, 26)
        Me.Lbl_gk1013.Name = "Lbl_gk1013"
        Me.Lbl_gk1013.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gk1013.TabIndex = 8
        Me.Lbl_gk1013.Text = "****.***"
        '
        'Lbl_gk1012
        '
        Me.Lbl_gk1012.AutoSize = True
        Me.Lbl_gk1012.Location = New System.Drawing.Point(58, 8)
        Me.Lbl_gk1012.Name = "Lbl_gk1012"
        Me.Lbl_gk1012.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk1012.TabIndex = 7
        Me.Lbl_gk1012.Text = "01.000"
        '
        'Lbl_gk1014
        '
        Me.Lbl_gk1014.AutoSize = True
        Me.Lbl_gk1014.Location = New System.Drawing.Point(104, 9)
        Me.Lbl_gk1014.Name = "Lbl_gk1014"
        Me.Lbl_gk1014.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk1014.TabIndex = 6
        Me.Lbl_gk1014.Text = "≦"
        '
        'Lbl_nm1026
        '
        Me.Lbl_nm1026.AutoSize = True
        Me.Lbl_nm1026.Location = New System.Drawing.Point(13, 8)
        Me.Lbl_nm1026.Name = "Lbl_nm1026"
        Me.Lbl_nm1026.Size = New System.Drawing.Size(39, 12)
        Me.Lbl_nm1026.TabIndex = 5
        Me.Lbl_nm1026.Text = "τh+ ="
        '
        'ShapeContainer40
        '
        Me.ShapeContainer40.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer40.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer40.Name = "ShapeContainer40"
        Me.ShapeContainer40.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1014})
        Me.ShapeContainer40.Size = New System.Drawing.Size(203, 41)
        Me.ShapeContainer40.TabIndex = 12
        Me.ShapeContainer40.TabStop = False
        '
        'Lin_gm1014
        '
        Me.Lin_gm1014.Name = "Lin_gm1014"
        Me.Lin_gm1014.X1 = 0
        Me.Lin_gm1014.X2 = 203
        Me.Lin_gm1014.Y1 = 40
        Me.Lin_gm1014.Y2 = 0
        '
        'Lbl_nm1028
        '
        Me.Lbl_nm1028.AutoSize = True
        Me.Lbl_nm1028.Location = New System.Drawing.Point(144, 26)
        Me.Lbl_nm1028.Name = "Lbl_nm1028"
        Me.Lbl_nm1028.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_nm1028.TabIndex = 11
        Me.Lbl_nm1028.Text = "(kN/m )"
        '
        'Label62
        '
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Location = New System.Drawing.Point(0, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(205, 19)
        Me.Label62.TabIndex = 5
        Me.Label62.Text = "押し抜きせん断に関する照査"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Location = New System.Drawing.Point(0, 42)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(205, 19)
        Me.Label63.TabIndex = 8
        Me.Label63.Text = "軸方向力に対する照査"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Location = New System.Drawing.Point(0, 84)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(409, 19)
        Me.Label64.TabIndex = 17
        Me.Label64.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Lbl_gk1001)
        Me.Panel55.Controls.Add(Me.Lbl_gk1000)
        Me.Panel55.Controls.Add(Me.Lbl_gk1002)
        Me.Panel55.Controls.Add(Me.Lbl_nm1020)
        Me.Panel55.Controls.Add(Me.ShapeContainer26)
        Me.Panel55.Location = New System.Drawing.Point(0, 18)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(205, 25)
        Me.Panel55.TabIndex = 11
        '
        'Lbl_gk1001
        '
        Me.Lbl_gk1001.AutoSize = True
        Me.Lbl_gk1001.Location = New System.Drawing.Point(167, 7)
        Me.Lbl_gk1001.Name = "Lbl_gk1001"
        Me.Lbl_gk1001.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk1001.TabIndex = 8
        Me.Lbl_gk1001.Text = "1.000"
        '
        'Lbl_gk1000
        '
        Me.Lbl_gk1000.AutoSize = True
        Me.Lbl_gk1000.Location = New System.Drawing.Point(98, 7)
        Me.Lbl_gk1000.Name = "Lbl_gk1000"
        Me.Lbl_gk1000.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk1000.TabIndex = 7
        Me.Lbl_gk1000.Text = "01.000"
        '
        'Lbl_gk1002
        '
        Me.Lbl_gk1002.AutoSize = True
        Me.Lbl_gk1002.Location = New System.Drawing.Point(144, 7)
        Me.Lbl_gk1002.Name = "Lbl_gk1002"
        Me.Lbl_gk1002.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk1002.TabIndex = 6
        Me.Lbl_gk1002.Text = "≦"
        '
        'Lbl_nm1020
        '
        Me.Lbl_nm1020.AutoSize = True
        Me.Lbl_nm1020.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_nm1020.Name = "Lbl_nm1020"
        Me.Lbl_nm1020.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm1020.TabIndex = 5
        Me.Lbl_nm1020.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer26
        '
        Me.ShapeContainer26.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer26.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer26.Name = "ShapeContainer26"
        Me.ShapeContainer26.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1010})
        Me.ShapeContainer26.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer26.TabIndex = 9
        Me.ShapeContainer26.TabStop = False
        '
        'Lin_gm1010
        '
        Me.Lin_gm1010.Name = "Lin_gm1010"
        Me.Lin_gm1010.X1 = 0
        Me.Lin_gm1010.X2 = 203
        Me.Lin_gm1010.Y1 = 22
        Me.Lin_gm1010.Y2 = 0
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Lbl_nm1025)
        Me.Panel56.Controls.Add(Me.Lbl_gk1010)
        Me.Panel56.Controls.Add(Me.Lbl_gk1009)
        Me.Panel56.Controls.Add(Me.Lbl_gk1011)
        Me.Panel56.Controls.Add(Me.Lbl_nm1024)
        Me.Panel56.Controls.Add(Me.ShapeContainer29)
        Me.Panel56.Location = New System.Drawing.Point(204, 60)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(205, 25)
        Me.Panel56.TabIndex = 16
        '
        'Lbl_nm1025
        '
        Me.Lbl_nm1025.AutoSize = True
        Me.Lbl_nm1025.Location = New System.Drawing.Point(149, 7)
        Me.Lbl_nm1025.Name = "Lbl_nm1025"
        Me.Lbl_nm1025.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm1025.TabIndex = 10
        Me.Lbl_nm1025.Text = "(m)"
        '
        'Lbl_gk1010
        '
        Me.Lbl_gk1010.AutoSize = True
        Me.Lbl_gk1010.Location = New System.Drawing.Point(116, 7)
        Me.Lbl_gk1010.Name = "Lbl_gk1010"
        Me.Lbl_gk1010.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk1010.TabIndex = 8
        Me.Lbl_gk1010.Text = "1.000"
        '
        'Lbl_gk1009
        '
        Me.Lbl_gk1009.AutoSize = True
        Me.Lbl_gk1009.Location = New System.Drawing.Point(47, 7)
        Me.Lbl_gk1009.Name = "Lbl_gk1009"
        Me.Lbl_gk1009.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk1009.TabIndex = 7
        Me.Lbl_gk1009.Text = "01.000"
        '
        'Lbl_gk1011
        '
        Me.Lbl_gk1011.AutoSize = True
        Me.Lbl_gk1011.Location = New System.Drawing.Point(93, 7)
        Me.Lbl_gk1011.Name = "Lbl_gk1011"
        Me.Lbl_gk1011.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk1011.TabIndex = 6
        Me.Lbl_gk1011.Text = "≦"
        '
        'Lbl_nm1024
        '
        Me.Lbl_nm1024.AutoSize = True
        Me.Lbl_nm1024.Location = New System.Drawing.Point(12, 7)
        Me.Lbl_nm1024.Name = "Lbl_nm1024"
        Me.Lbl_nm1024.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm1024.TabIndex = 5
        Me.Lbl_nm1024.Text = "L ="
        '
        'ShapeContainer29
        '
        Me.ShapeContainer29.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer29.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer29.Name = "ShapeContainer29"
        Me.ShapeContainer29.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1013})
        Me.ShapeContainer29.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer29.TabIndex = 11
        Me.ShapeContainer29.TabStop = False
        '
        'Lin_gm1013
        '
        Me.Lin_gm1013.Name = "Lin_gm1013"
        Me.Lin_gm1013.X1 = 0
        Me.Lin_gm1013.X2 = 203
        Me.Lin_gm1013.Y1 = 22
        Me.Lin_gm1013.Y2 = 0
        '
        'Label79
        '
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label79.Location = New System.Drawing.Point(204, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(205, 19)
        Me.Label79.TabIndex = 12
        Me.Label79.Text = "引き抜きせん断に関する照査"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label80.Location = New System.Drawing.Point(204, 42)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(205, 19)
        Me.Label80.TabIndex = 15
        Me.Label80.Text = "杭頭モーメントに対する照査"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Lbl_gk1004)
        Me.Panel57.Controls.Add(Me.Lbl_gk1003)
        Me.Panel57.Controls.Add(Me.Lbl_gk1005)
        Me.Panel57.Controls.Add(Me.Lbl_nm1021)
        Me.Panel57.Controls.Add(Me.ShapeContainer27)
        Me.Panel57.Location = New System.Drawing.Point(204, 18)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(205, 25)
        Me.Panel57.TabIndex = 13
        '
        'Lbl_gk1004
        '
        Me.Lbl_gk1004.AutoSize = True
        Me.Lbl_gk1004.Location = New System.Drawing.Point(167, 7)
        Me.Lbl_gk1004.Name = "Lbl_gk1004"
        Me.Lbl_gk1004.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk1004.TabIndex = 8
        Me.Lbl_gk1004.Text = "1.000"
        '
        'Lbl_gk1003
        '
        Me.Lbl_gk1003.AutoSize = True
        Me.Lbl_gk1003.Location = New System.Drawing.Point(98, 7)
        Me.Lbl_gk1003.Name = "Lbl_gk1003"
        Me.Lbl_gk1003.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk1003.TabIndex = 7
        Me.Lbl_gk1003.Text = "01.000"
        '
        'Lbl_gk1005
        '
        Me.Lbl_gk1005.AutoSize = True
        Me.Lbl_gk1005.Location = New System.Drawing.Point(144, 7)
        Me.Lbl_gk1005.Name = "Lbl_gk1005"
        Me.Lbl_gk1005.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk1005.TabIndex = 6
        Me.Lbl_gk1005.Text = "≦"
        '
        'Lbl_nm1021
        '
        Me.Lbl_nm1021.AutoSize = True
        Me.Lbl_nm1021.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_nm1021.Name = "Lbl_nm1021"
        Me.Lbl_nm1021.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm1021.TabIndex = 5
        Me.Lbl_nm1021.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer27
        '
        Me.ShapeContainer27.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer27.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer27.Name = "ShapeContainer27"
        Me.ShapeContainer27.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1011})
        Me.ShapeContainer27.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer27.TabIndex = 9
        Me.ShapeContainer27.TabStop = False
        '
        'Lin_gm1011
        '
        Me.Lin_gm1011.Name = "Lin_gm1011"
        Me.Lin_gm1011.X1 = 0
        Me.Lin_gm1011.X2 = 203
        Me.Lin_gm1011.Y1 = 22
        Me.Lin_gm1011.Y2 = 0
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Lbl_nm1023)
        Me.Panel58.Controls.Add(Me.Lbl_gk1007)
        Me.Panel58.Controls.Add(Me.Lbl_gk1006)
        Me.Panel58.Controls.Add(Me.Lbl_gk1008)
        Me.Panel58.Controls.Add(Me.Lbl_nm1022)
        Me.Panel58.Controls.Add(Me.ShapeContainer28)
        Me.Panel58.Location = New System.Drawing.Point(0, 60)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(205, 25)
        Me.Panel58.TabIndex = 14
        '
        'Lbl_nm1023
        '
        Me.Lbl_nm1023.AutoSize = True
        Me.Lbl_nm1023.Location = New System.Drawing.Point(149, 7)
        Me.Lbl_nm1023.Name = "Lbl_nm1023"
        Me.Lbl_nm1023.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm1023.TabIndex = 9
        Me.Lbl_nm1023.Text = "(m)"
        '
        'Lbl_gk1007
        '
        Me.Lbl_gk1007.AutoSize = True
        Me.Lbl_gk1007.Location = New System.Drawing.Point(116, 7)
        Me.Lbl_gk1007.Name = "Lbl_gk1007"
        Me.Lbl_gk1007.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk1007.TabIndex = 8
        Me.Lbl_gk1007.Text = "1.000"
        '
        'Lbl_gk1006
        '
        Me.Lbl_gk1006.AutoSize = True
        Me.Lbl_gk1006.Location = New System.Drawing.Point(47, 7)
        Me.Lbl_gk1006.Name = "Lbl_gk1006"
        Me.Lbl_gk1006.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk1006.TabIndex = 7
        Me.Lbl_gk1006.Text = "01.000"
        '
        'Lbl_gk1008
        '
        Me.Lbl_gk1008.AutoSize = True
        Me.Lbl_gk1008.Location = New System.Drawing.Point(93, 7)
        Me.Lbl_gk1008.Name = "Lbl_gk1008"
        Me.Lbl_gk1008.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk1008.TabIndex = 6
        Me.Lbl_gk1008.Text = "≦"
        '
        'Lbl_nm1022
        '
        Me.Lbl_nm1022.AutoSize = True
        Me.Lbl_nm1022.Location = New System.Drawing.Point(12, 7)
        Me.Lbl_nm1022.Name = "Lbl_nm1022"
        Me.Lbl_nm1022.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm1022.TabIndex = 5
        Me.Lbl_nm1022.Text = "L ="
        '
        'ShapeContainer28
        '
        Me.ShapeContainer28.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer28.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer28.Name = "ShapeContainer28"
        Me.ShapeContainer28.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1012})
        Me.ShapeContainer28.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer28.TabIndex = 10
        Me.ShapeContainer28.TabStop = False
        '
        'Lin_gm1012
        '
        Me.Lin_gm1012.Name = "Lin_gm1012"
        Me.Lin_gm1012.X1 = 0
        Me.Lin_gm1012.X2 = 203
        Me.Lin_gm1012.Y1 = 22
        Me.Lin_gm1012.Y2 = 0
        '
        'Pnl_kt1000
        '
        Me.Pnl_kt1000.Controls.Add(Me.Lbl_ky1000)
        Me.Pnl_kt1000.Controls.Add(Me.Panel66)
        Me.Pnl_kt1000.Controls.Add(Me.Label137)
        Me.Pnl_kt1000.Controls.Add(Me.Label138)
        Me.Pnl_kt1000.Controls.Add(Me.Panel67)
        Me.Pnl_kt1000.Controls.Add(Me.Label145)
        Me.Pnl_kt1000.Controls.Add(Me.Panel68)
        Me.Pnl_kt1000.Controls.Add(Me.Label152)
        Me.Pnl_kt1000.Controls.Add(Me.Label153)
        Me.Pnl_kt1000.Controls.Add(Me.Panel69)
        Me.Pnl_kt1000.Controls.Add(Me.Label163)
        Me.Pnl_kt1000.Controls.Add(Me.Panel70)
        Me.Pnl_kt1000.Controls.Add(Me.Label169)
        Me.Pnl_kt1000.Controls.Add(Me.Panel71)
        Me.Pnl_kt1000.Location = New System.Drawing.Point(3, 54)
        Me.Pnl_kt1000.Name = "Pnl_kt1000"
        Me.Pnl_kt1000.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt1000.TabIndex = 21
        '
        'Lbl_ky1000
        '
        Me.Lbl_ky1000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ky1000.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_ky1000.Name = "Lbl_ky1000"
        Me.Lbl_ky1000.Size = New System.Drawing.Size(116, 55)
        Me.Lbl_ky1000.TabIndex = 27
        Me.Lbl_ky1000.Text = "押込み力に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Lbl_ky1000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Lbl_nm1063)
        Me.Panel66.Controls.Add(Me.Lbl_ky1005)
        Me.Panel66.Controls.Add(Me.Lbl_ky1006)
        Me.Panel66.Controls.Add(Me.Lbl_ky1004)
        Me.Panel66.Controls.Add(Me.ShapeContainer59)
        Me.Panel66.Controls.Add(Me.Lbl_nm1062)
        Me.Panel66.Location = New System.Drawing.Point(261, 18)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(147, 37)
        Me.Panel66.TabIndex = 26
        '
        'Lbl_nm1063
        '
        Me.Lbl_nm1063.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1063.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm1063.Name = "Lbl_nm1063"
        Me.Lbl_nm1063.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm1063.TabIndex = 10
        Me.Lbl_nm1063.Text = "2"
        '
        'Lbl_ky1005
        '
        Me.Lbl_ky1005.AutoSize = True
        Me.Lbl_ky1005.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky1005.Name = "Lbl_ky1005"
        Me.Lbl_ky1005.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky1005.TabIndex = 9
        Me.Lbl_ky1005.Text = "τv = **.**"
        '
        'Lbl_ky1006
        '
        Me.Lbl_ky1006.AutoSize = True
        Me.Lbl_ky1006.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky1006.Name = "Lbl_ky1006"
        Me.Lbl_ky1006.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky1006.TabIndex = 6
        Me.Lbl_ky1006.Text = "≦"
        '
        'Lbl_ky1004
        '
        Me.Lbl_ky1004.AutoSize = True
        Me.Lbl_ky1004.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky1004.Name = "Lbl_ky1004"
        Me.Lbl_ky1004.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky1004.TabIndex = 5
        Me.Lbl_ky1004.Text = "τa = **.**"
        '
        'ShapeContainer59
        '
        Me.ShapeContainer59.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer59.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer59.Name = "ShapeContainer59"
        Me.ShapeContainer59.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1021})
        Me.ShapeContainer59.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer59.TabIndex = 12
        Me.ShapeContainer59.TabStop = False
        '
        'Lin_gm1021
        '
        Me.Lin_gm1021.Name = "Lin_gm1021"
        Me.Lin_gm1021.X1 = -1
        Me.Lin_gm1021.X2 = 146
        Me.Lin_gm1021.Y1 = 34
        Me.Lin_gm1021.Y2 = -1
        '
        'Lbl_nm1062
        '
        Me.Lbl_nm1062.AutoSize = True
        Me.Lbl_nm1062.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm1062.Name = "Lbl_nm1062"
        Me.Lbl_nm1062.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm1062.TabIndex = 11
        Me.Lbl_nm1062.Text = "(N/mm )"
        '
        'Label137
        '
        Me.Label137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label137.Location = New System.Drawing.Point(261, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(147, 19)
        Me.Label137.TabIndex = 25
        Me.Label137.Text = "上部工のせん断応力度"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label138
        '
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label138.Location = New System.Drawing.Point(115, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(147, 19)
        Me.Label138.TabIndex = 24
        Me.Label138.Text = "上部工の垂直支圧応力度"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Lbl_nm1061)
        Me.Panel67.Controls.Add(Me.Lbl_ky1002)
        Me.Panel67.Controls.Add(Me.Lbl_ky1003)
        Me.Panel67.Controls.Add(Me.Lbl_ky1001)
        Me.Panel67.Controls.Add(Me.ShapeContainer58)
        Me.Panel67.Controls.Add(Me.Lbl_nm1060)
        Me.Panel67.Location = New System.Drawing.Point(115, 18)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(147, 37)
        Me.Panel67.TabIndex = 23
        '
        'Lbl_nm1061
        '
        Me.Lbl_nm1061.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1061.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm1061.Name = "Lbl_nm1061"
        Me.Lbl_nm1061.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm1061.TabIndex = 10
        Me.Lbl_nm1061.Text = "2"
        '
        'Lbl_ky1002
        '
        Me.Lbl_ky1002.AutoSize = True
        Me.Lbl_ky1002.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky1002.Name = "Lbl_ky1002"
        Me.Lbl_ky1002.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky1002.TabIndex = 9
        Me.Lbl_ky1002.Text = "σcv = **.**"
        '
        'Lbl_ky1003
        '
        Me.Lbl_ky1003.AutoSize = True
        Me.Lbl_ky1003.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky1003.Name = "Lbl_ky1003"
        Me.Lbl_ky1003.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky1003.TabIndex = 6
        Me.Lbl_ky1003.Text = "≦"
        '
        'Lbl_ky1001
        '
        Me.Lbl_ky1001.AutoSize = True
        Me.Lbl_ky1001.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky1001.Name = "Lbl_ky1001"
        Me.Lbl_ky1001.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky1001.TabIndex = 5
        Me.Lbl_ky1001.Text = "σca = **.**"
        '
        'ShapeContainer58
        '
        Me.ShapeContainer58.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer58.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer58.Name = "ShapeContainer58"
        Me.ShapeContainer58.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1020})
        Me.ShapeContainer58.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer58.TabIndex = 12
        Me.ShapeContainer58.TabStop = False
        '
        'Lin_gm1020
        '
        Me.Lin_gm1020.Name = "Lin_gm1020"
        Me.Lin_gm1020.X1 = -1
        Me.Lin_gm1020.X2 = 146
        Me.Lin_gm1020.Y1 = 34
        Me.Lin_gm1020.Y2 = -1
        '
        'Lbl_nm1060
        '
        Me.Lbl_nm1060.AutoSize = True
        Me.Lbl_nm1060.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm1060.Name = "Lbl_nm1060"
        Me.Lbl_nm1060.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm1060.TabIndex = 11
        Me.Lbl_nm1060.Text = "(N/mm )"
        '
        'Label145
        '
        Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label145.Location = New System.Drawing.Point(0, 90)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(116, 55)
        Me.Label145.TabIndex = 22
        Me.Label145.Text = "水平力及び" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメントに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Lbl_nm1071)
        Me.Panel68.Controls.Add(Me.Lbl_ky1017)
        Me.Panel68.Controls.Add(Me.Lbl_ky1018)
        Me.Panel68.Controls.Add(Me.Lbl_ky1016)
        Me.Panel68.Controls.Add(Me.ShapeContainer61)
        Me.Panel68.Controls.Add(Me.Lbl_nm1070)
        Me.Panel68.Location = New System.Drawing.Point(261, 108)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(147, 37)
        Me.Panel68.TabIndex = 21
        '
        'Lbl_nm1071
        '
        Me.Lbl_nm1071.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1071.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm1071.Name = "Lbl_nm1071"
        Me.Lbl_nm1071.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm1071.TabIndex = 10
        Me.Lbl_nm1071.Text = "2"
        '
        'Lbl_ky1017
        '
        Me.Lbl_ky1017.AutoSize = True
        Me.Lbl_ky1017.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky1017.Name = "Lbl_ky1017"
        Me.Lbl_ky1017.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky1017.TabIndex = 9
        Me.Lbl_ky1017.Text = "τh = **.**"
        '
        'Lbl_ky1018
        '
        Me.Lbl_ky1018.AutoSize = True
        Me.Lbl_ky1018.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky1018.Name = "Lbl_ky1018"
        Me.Lbl_ky1018.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky1018.TabIndex = 6
        Me.Lbl_ky1018.Text = "≦"
        '
        'Lbl_ky1016
        '
        Me.Lbl_ky1016.AutoSize = True
        Me.Lbl_ky1016.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky1016.Name = "Lbl_ky1016"
        Me.Lbl_ky1016.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky1016.TabIndex = 5
        Me.Lbl_ky1016.Text = "τa = **.**"
        '
        'ShapeContainer61
        '
        Me.ShapeContainer61.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer61.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer61.Name = "ShapeContainer61"
        Me.ShapeContainer61.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1025})
        Me.ShapeContainer61.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer61.TabIndex = 12
        Me.ShapeContainer61.TabStop = False
        '
        'Lin_gm1025
        '
        Me.Lin_gm1025.Name = "Lin_gm1025"
        Me.Lin_gm1025.X1 = -1
        Me.Lin_gm1025.X2 = 146
        Me.Lin_gm1025.Y1 = 34
        Me.Lin_gm1025.Y2 = -1
        '
        'Lbl_nm1070
        '
        Me.Lbl_nm1070.AutoSize = True
        Me.Lbl_nm1070.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm1070.Name = "Lbl_nm1070"
        Me.Lbl_nm1070.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm1070.TabIndex = 11
        Me.Lbl_nm1070.Text = "(N/mm )"
        '
        'Label152
        '
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label152.Location = New System.Drawing.Point(261, 90)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(147, 19)
        Me.Label152.TabIndex = 20
        Me.Label152.Text = "上部工の水平支圧応力度"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.Location = New System.Drawing.Point(115, 90)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(147, 19)
    End Sub
End Class
