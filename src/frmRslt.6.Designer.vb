Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Label153
        '
        Me.Label153.TabIndex = 19
        Me.Label153.Text = "上部工の垂直支圧応力度"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Lbl_nm1069)
        Me.Panel69.Controls.Add(Me.Lbl_nm1068)
        Me.Panel69.Controls.Add(Me.Lbl_ky1014)
        Me.Panel69.Controls.Add(Me.Lbl_ky1015)
        Me.Panel69.Controls.Add(Me.Lbl_ky1013)
        Me.Panel69.Controls.Add(Me.ShapeContainer60)
        Me.Panel69.Location = New System.Drawing.Point(115, 108)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(147, 37)
        Me.Panel69.TabIndex = 18
        '
        'Lbl_nm1069
        '
        Me.Lbl_nm1069.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1069.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm1069.Name = "Lbl_nm1069"
        Me.Lbl_nm1069.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm1069.TabIndex = 10
        Me.Lbl_nm1069.Text = "2"
        '
        'Lbl_nm1068
        '
        Me.Lbl_nm1068.AutoSize = True
        Me.Lbl_nm1068.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm1068.Name = "Lbl_nm1068"
        Me.Lbl_nm1068.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm1068.TabIndex = 11
        Me.Lbl_nm1068.Text = "(N/mm )"
        '
        'Lbl_ky1014
        '
        Me.Lbl_ky1014.AutoSize = True
        Me.Lbl_ky1014.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky1014.Name = "Lbl_ky1014"
        Me.Lbl_ky1014.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky1014.TabIndex = 9
        Me.Lbl_ky1014.Text = "σch = **.**"
        '
        'Lbl_ky1015
        '
        Me.Lbl_ky1015.AutoSize = True
        Me.Lbl_ky1015.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky1015.Name = "Lbl_ky1015"
        Me.Lbl_ky1015.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky1015.TabIndex = 6
        Me.Lbl_ky1015.Text = "≦"
        '
        'Lbl_ky1013
        '
        Me.Lbl_ky1013.AutoSize = True
        Me.Lbl_ky1013.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky1013.Name = "Lbl_ky1013"
        Me.Lbl_ky1013.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky1013.TabIndex = 5
        Me.Lbl_ky1013.Text = "σca = **.**"
        '
        'ShapeContainer60
        '
        Me.ShapeContainer60.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer60.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer60.Name = "ShapeContainer60"
        Me.ShapeContainer60.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1024})
        Me.ShapeContainer60.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer60.TabIndex = 12
        Me.ShapeContainer60.TabStop = False
        '
        'Lin_gm1024
        '
        Me.Lin_gm1024.Name = "Lin_gm1024"
        Me.Lin_gm1024.X1 = -1
        Me.Lin_gm1024.X2 = 146
        Me.Lin_gm1024.Y1 = 34
        Me.Lin_gm1024.Y2 = -1
        '
        'Label163
        '
        Me.Label163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label163.Location = New System.Drawing.Point(0, 54)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(205, 19)
        Me.Label163.TabIndex = 8
        Me.Label163.Text = "軸方向力に対する照査"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Lbl_nm1067)
        Me.Panel70.Controls.Add(Me.Lbl_ky1011)
        Me.Panel70.Controls.Add(Me.Lbl_ky1010)
        Me.Panel70.Controls.Add(Me.Lbl_ky1012)
        Me.Panel70.Controls.Add(Me.Lbl_nm1066)
        Me.Panel70.Controls.Add(Me.ShapeContainer49)
        Me.Panel70.Location = New System.Drawing.Point(204, 72)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(204, 19)
        Me.Panel70.TabIndex = 16
        '
        'Lbl_nm1067
        '
        Me.Lbl_nm1067.AutoSize = True
        Me.Lbl_nm1067.Location = New System.Drawing.Point(149, 3)
        Me.Lbl_nm1067.Name = "Lbl_nm1067"
        Me.Lbl_nm1067.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm1067.TabIndex = 10
        Me.Lbl_nm1067.Text = "(m)"
        '
        'Lbl_ky1011
        '
        Me.Lbl_ky1011.AutoSize = True
        Me.Lbl_ky1011.Location = New System.Drawing.Point(116, 3)
        Me.Lbl_ky1011.Name = "Lbl_ky1011"
        Me.Lbl_ky1011.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_ky1011.TabIndex = 8
        Me.Lbl_ky1011.Text = "1.000"
        '
        'Lbl_ky1010
        '
        Me.Lbl_ky1010.AutoSize = True
        Me.Lbl_ky1010.Location = New System.Drawing.Point(47, 3)
        Me.Lbl_ky1010.Name = "Lbl_ky1010"
        Me.Lbl_ky1010.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_ky1010.TabIndex = 7
        Me.Lbl_ky1010.Text = "01.000"
        '
        'Lbl_ky1012
        '
        Me.Lbl_ky1012.AutoSize = True
        Me.Lbl_ky1012.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_ky1012.Name = "Lbl_ky1012"
        Me.Lbl_ky1012.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky1012.TabIndex = 6
        Me.Lbl_ky1012.Text = "≦"
        '
        'Lbl_nm1066
        '
        Me.Lbl_nm1066.AutoSize = True
        Me.Lbl_nm1066.Location = New System.Drawing.Point(12, 3)
        Me.Lbl_nm1066.Name = "Lbl_nm1066"
        Me.Lbl_nm1066.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm1066.TabIndex = 5
        Me.Lbl_nm1066.Text = "L ="
        '
        'ShapeContainer49
        '
        Me.ShapeContainer49.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer49.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer49.Name = "ShapeContainer49"
        Me.ShapeContainer49.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1023})
        Me.ShapeContainer49.Size = New System.Drawing.Size(202, 17)
        Me.ShapeContainer49.TabIndex = 11
        Me.ShapeContainer49.TabStop = False
        '
        'Lin_gm1023
        '
        Me.Lin_gm1023.Name = "Lin_gm1023"
        Me.Lin_gm1023.X1 = -1
        Me.Lin_gm1023.X2 = 203
        Me.Lin_gm1023.Y1 = 16
        Me.Lin_gm1023.Y2 = 0
        '
        'Label169
        '
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label169.Location = New System.Drawing.Point(204, 54)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(204, 19)
        Me.Label169.TabIndex = 15
        Me.Label169.Text = "杭頭モーメントに対する照査"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Lbl_nm1065)
        Me.Panel71.Controls.Add(Me.Lbl_ky1008)
        Me.Panel71.Controls.Add(Me.Lbl_ky1007)
        Me.Panel71.Controls.Add(Me.Lbl_ky1009)
        Me.Panel71.Controls.Add(Me.Lbl_nm1064)
        Me.Panel71.Controls.Add(Me.ShapeContainer48)
        Me.Panel71.Location = New System.Drawing.Point(0, 72)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(205, 19)
        Me.Panel71.TabIndex = 14
        '
        'Lbl_nm1065
        '
        Me.Lbl_nm1065.AutoSize = True
        Me.Lbl_nm1065.Location = New System.Drawing.Point(149, 2)
        Me.Lbl_nm1065.Name = "Lbl_nm1065"
        Me.Lbl_nm1065.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm1065.TabIndex = 9
        Me.Lbl_nm1065.Text = "(m)"
        '
        'Lbl_ky1008
        '
        Me.Lbl_ky1008.AutoSize = True
        Me.Lbl_ky1008.Location = New System.Drawing.Point(116, 3)
        Me.Lbl_ky1008.Name = "Lbl_ky1008"
        Me.Lbl_ky1008.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_ky1008.TabIndex = 8
        Me.Lbl_ky1008.Text = "1.000"
        '
        'Lbl_ky1007
        '
        Me.Lbl_ky1007.AutoSize = True
        Me.Lbl_ky1007.Location = New System.Drawing.Point(47, 3)
        Me.Lbl_ky1007.Name = "Lbl_ky1007"
        Me.Lbl_ky1007.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_ky1007.TabIndex = 7
        Me.Lbl_ky1007.Text = "01.000"
        '
        'Lbl_ky1009
        '
        Me.Lbl_ky1009.AutoSize = True
        Me.Lbl_ky1009.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_ky1009.Name = "Lbl_ky1009"
        Me.Lbl_ky1009.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky1009.TabIndex = 6
        Me.Lbl_ky1009.Text = "≦"
        '
        'Lbl_nm1064
        '
        Me.Lbl_nm1064.AutoSize = True
        Me.Lbl_nm1064.Location = New System.Drawing.Point(12, 3)
        Me.Lbl_nm1064.Name = "Lbl_nm1064"
        Me.Lbl_nm1064.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm1064.TabIndex = 5
        Me.Lbl_nm1064.Text = "L ="
        '
        'ShapeContainer48
        '
        Me.ShapeContainer48.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer48.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer48.Name = "ShapeContainer48"
        Me.ShapeContainer48.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1022})
        Me.ShapeContainer48.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer48.TabIndex = 10
        Me.ShapeContainer48.TabStop = False
        '
        'Lin_gm1022
        '
        Me.Lin_gm1022.Name = "Lin_gm1022"
        Me.Lin_gm1022.X1 = -1
        Me.Lin_gm1022.X2 = 203
        Me.Lin_gm1022.Y1 = 16
        Me.Lin_gm1022.Y2 = 0
        '
        'Pnl_kt1002
        '
        Me.Pnl_kt1002.Controls.Add(Me.Label96)
        Me.Pnl_kt1002.Controls.Add(Me.Panel60)
        Me.Pnl_kt1002.Controls.Add(Me.Label105)
        Me.Pnl_kt1002.Controls.Add(Me.Label106)
        Me.Pnl_kt1002.Controls.Add(Me.Panel61)
        Me.Pnl_kt1002.Controls.Add(Me.Panel62)
        Me.Pnl_kt1002.Controls.Add(Me.Label119)
        Me.Pnl_kt1002.Controls.Add(Me.Label120)
        Me.Pnl_kt1002.Controls.Add(Me.Panel63)
        Me.Pnl_kt1002.Controls.Add(Me.Panel64)
        Me.Pnl_kt1002.Location = New System.Drawing.Point(359, 67)
        Me.Pnl_kt1002.Name = "Pnl_kt1002"
        Me.Pnl_kt1002.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt1002.TabIndex = 19
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Location = New System.Drawing.Point(0, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(205, 19)
        Me.Label96.TabIndex = 5
        Me.Label96.Text = "押し抜きせん断に関する照査"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Lbl_gH1013)
        Me.Panel60.Controls.Add(Me.Lbl_gH1012)
        Me.Panel60.Controls.Add(Me.Lbl_gH1014)
        Me.Panel60.Controls.Add(Me.Lbl_nm1044)
        Me.Panel60.Controls.Add(Me.ShapeContainer15)
        Me.Panel60.Location = New System.Drawing.Point(0, 126)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(409, 19)
        Me.Panel60.TabIndex = 18
        '
        'Lbl_gH1013
        '
        Me.Lbl_gH1013.AutoSize = True
        Me.Lbl_gH1013.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH1013.Name = "Lbl_gH1013"
        Me.Lbl_gH1013.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH1013.TabIndex = 8
        Me.Lbl_gH1013.Text = "1.000"
        '
        'Lbl_gH1012
        '
        Me.Lbl_gH1012.AutoSize = True
        Me.Lbl_gH1012.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH1012.Name = "Lbl_gH1012"
        Me.Lbl_gH1012.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH1012.TabIndex = 7
        Me.Lbl_gH1012.Text = "01.000"
        '
        'Lbl_gH1014
        '
        Me.Lbl_gH1014.AutoSize = True
        Me.Lbl_gH1014.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH1014.Name = "Lbl_gH1014"
        Me.Lbl_gH1014.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH1014.TabIndex = 6
        Me.Lbl_gH1014.Text = "≦"
        '
        'Lbl_nm1044
        '
        Me.Lbl_nm1044.AutoSize = True
        Me.Lbl_nm1044.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm1044.Name = "Lbl_nm1044"
        Me.Lbl_nm1044.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_nm1044.TabIndex = 5
        Me.Lbl_nm1044.Text = "γi・Sd・Vud ="
        '
        'ShapeContainer15
        '
        Me.ShapeContainer15.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer15.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer15.Name = "ShapeContainer15"
        Me.ShapeContainer15.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1004})
        Me.ShapeContainer15.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer15.TabIndex = 9
        Me.ShapeContainer15.TabStop = False
        '
        'Lin_gm1004
        '
        Me.Lin_gm1004.Name = "Lin_gm1004"
        Me.Lin_gm1004.X1 = -1
        Me.Lin_gm1004.X2 = 407
        Me.Lin_gm1004.Y1 = 16
        Me.Lin_gm1004.Y2 = 0
        '
        'Label105
        '
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label105.Location = New System.Drawing.Point(0, 36)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(409, 19)
        Me.Label105.TabIndex = 8
        Me.Label105.Text = "軸方向力に対する照査"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label106.Location = New System.Drawing.Point(0, 108)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(409, 19)
        Me.Label106.TabIndex = 17
        Me.Label106.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Lbl_gH1001)
        Me.Panel61.Controls.Add(Me.Lbl_gH1000)
        Me.Panel61.Controls.Add(Me.Lbl_gH1002)
        Me.Panel61.Controls.Add(Me.Lbl_nm1040)
        Me.Panel61.Controls.Add(Me.ShapeContainer4)
        Me.Panel61.Location = New System.Drawing.Point(0, 18)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(205, 19)
        Me.Panel61.TabIndex = 11
        '
        'Lbl_gH1001
        '
        Me.Lbl_gH1001.AutoSize = True
        Me.Lbl_gH1001.Location = New System.Drawing.Point(167, 3)
        Me.Lbl_gH1001.Name = "Lbl_gH1001"
        Me.Lbl_gH1001.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH1001.TabIndex = 8
        Me.Lbl_gH1001.Text = "1.000"
        '
        'Lbl_gH1000
        '
        Me.Lbl_gH1000.AutoSize = True
        Me.Lbl_gH1000.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gH1000.Name = "Lbl_gH1000"
        Me.Lbl_gH1000.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH1000.TabIndex = 7
        Me.Lbl_gH1000.Text = "01.000"
        '
        'Lbl_gH1002
        '
        Me.Lbl_gH1002.AutoSize = True
        Me.Lbl_gH1002.Location = New System.Drawing.Point(144, 3)
        Me.Lbl_gH1002.Name = "Lbl_gH1002"
        Me.Lbl_gH1002.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH1002.TabIndex = 6
        Me.Lbl_gH1002.Text = "≦"
        '
        'Lbl_nm1040
        '
        Me.Lbl_nm1040.AutoSize = True
        Me.Lbl_nm1040.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_nm1040.Name = "Lbl_nm1040"
        Me.Lbl_nm1040.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm1040.TabIndex = 5
        Me.Lbl_nm1040.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1000})
        Me.ShapeContainer4.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer4.TabIndex = 9
        Me.ShapeContainer4.TabStop = False
        '
        'Lin_gm1000
        '
        Me.Lin_gm1000.Name = "Lin_gm1000"
        Me.Lin_gm1000.X1 = -1
        Me.Lin_gm1000.X2 = 203
        Me.Lin_gm1000.Y1 = 16
        Me.Lin_gm1000.Y2 = 0
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Lbl_gH1010)
        Me.Panel62.Controls.Add(Me.Lbl_gH1009)
        Me.Panel62.Controls.Add(Me.Lbl_gH1011)
        Me.Panel62.Controls.Add(Me.Lbl_nm1043)
        Me.Panel62.Controls.Add(Me.ShapeContainer14)
        Me.Panel62.Location = New System.Drawing.Point(0, 90)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(409, 19)
        Me.Panel62.TabIndex = 16
        '
        'Lbl_gH1010
        '
        Me.Lbl_gH1010.AutoSize = True
        Me.Lbl_gH1010.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH1010.Name = "Lbl_gH1010"
        Me.Lbl_gH1010.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH1010.TabIndex = 8
        Me.Lbl_gH1010.Text = "1.000"
        '
        'Lbl_gH1009
        '
        Me.Lbl_gH1009.AutoSize = True
        Me.Lbl_gH1009.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH1009.Name = "Lbl_gH1009"
        Me.Lbl_gH1009.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH1009.TabIndex = 7
        Me.Lbl_gH1009.Text = "01.000"
        '
        'Lbl_gH1011
        '
        Me.Lbl_gH1011.AutoSize = True
        Me.Lbl_gH1011.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH1011.Name = "Lbl_gH1011"
        Me.Lbl_gH1011.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH1011.TabIndex = 6
        Me.Lbl_gH1011.Text = "≦"
        '
        'Lbl_nm1043
        '
        Me.Lbl_nm1043.AutoSize = True
        Me.Lbl_nm1043.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm1043.Name = "Lbl_nm1043"
        Me.Lbl_nm1043.Size = New System.Drawing.Size(78, 12)
        Me.Lbl_nm1043.TabIndex = 5
        Me.Lbl_nm1043.Text = "γi・Md・Mud ="
        '
        'ShapeContainer14
        '
        Me.ShapeContainer14.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer14.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer14.Name = "ShapeContainer14"
        Me.ShapeContainer14.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1003})
        Me.ShapeContainer14.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer14.TabIndex = 9
        Me.ShapeContainer14.TabStop = False
        '
        'Lin_gm1003
        '
        Me.Lin_gm1003.Name = "Lin_gm1003"
        Me.Lin_gm1003.X1 = -1
        Me.Lin_gm1003.X2 = 407
        Me.Lin_gm1003.Y1 = 16
        Me.Lin_gm1003.Y2 = 0
        '
        'Label119
        '
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Location = New System.Drawing.Point(204, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(205, 19)
        Me.Label119.TabIndex = 12
        Me.Label119.Text = "引き抜きせん断に関する照査"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label120.Location = New System.Drawing.Point(0, 72)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(409, 19)
        Me.Label120.TabIndex = 15
        Me.Label120.Text = "杭頭モーメントに対する照査"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Lbl_gH1004)
        Me.Panel63.Controls.Add(Me.Lbl_gH1003)
        Me.Panel63.Controls.Add(Me.Lbl_gH1005)
        Me.Panel63.Controls.Add(Me.Lbl_nm1041)
        Me.Panel63.Controls.Add(Me.ShapeContainer5)
        Me.Panel63.Location = New System.Drawing.Point(204, 18)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(205, 19)
        Me.Panel63.TabIndex = 13
        '
        'Lbl_gH1004
        '
        Me.Lbl_gH1004.AutoSize = True
        Me.Lbl_gH1004.Location = New System.Drawing.Point(167, 3)
        Me.Lbl_gH1004.Name = "Lbl_gH1004"
        Me.Lbl_gH1004.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH1004.TabIndex = 8
        Me.Lbl_gH1004.Text = "1.000"
        '
        'Lbl_gH1003
        '
        Me.Lbl_gH1003.AutoSize = True
        Me.Lbl_gH1003.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gH1003.Name = "Lbl_gH1003"
        Me.Lbl_gH1003.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH1003.TabIndex = 7
        Me.Lbl_gH1003.Text = "01.000"
        '
        'Lbl_gH1005
        '
        Me.Lbl_gH1005.AutoSize = True
        Me.Lbl_gH1005.Location = New System.Drawing.Point(144, 3)
        Me.Lbl_gH1005.Name = "Lbl_gH1005"
        Me.Lbl_gH1005.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH1005.TabIndex = 6
        Me.Lbl_gH1005.Text = "≦"
        '
        'Lbl_nm1041
        '
        Me.Lbl_nm1041.AutoSize = True
        Me.Lbl_nm1041.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_nm1041.Name = "Lbl_nm1041"
        Me.Lbl_nm1041.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm1041.TabIndex = 5
        Me.Lbl_nm1041.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1001})
        Me.ShapeContainer5.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer5.TabIndex = 9
        Me.ShapeContainer5.TabStop = False
        '
        'Lin_gm1001
        '
        Me.Lin_gm1001.Name = "Lin_gm1001"
        Me.Lin_gm1001.X1 = -1
        Me.Lin_gm1001.X2 = 203
        Me.Lin_gm1001.Y1 = 16
        Me.Lin_gm1001.Y2 = 0
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Lbl_gH1007)
        Me.Panel64.Controls.Add(Me.Lbl_gH1006)
        Me.Panel64.Controls.Add(Me.Lbl_gH1008)
        Me.Panel64.Controls.Add(Me.Lbl_nm1042)
        Me.Panel64.Controls.Add(Me.ShapeContainer13)
        Me.Panel64.Location = New System.Drawing.Point(0, 54)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(409, 19)
        Me.Panel64.TabIndex = 14
        '
        'Lbl_gH1007
        '
        Me.Lbl_gH1007.AutoSize = True
        Me.Lbl_gH1007.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH1007.Name = "Lbl_gH1007"
        Me.Lbl_gH1007.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH1007.TabIndex = 8
        Me.Lbl_gH1007.Text = "1.000"
        '
        'Lbl_gH1006
        '
        Me.Lbl_gH1006.AutoSize = True
        Me.Lbl_gH1006.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH1006.Name = "Lbl_gH1006"
        Me.Lbl_gH1006.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH1006.TabIndex = 7
        Me.Lbl_gH1006.Text = "01.000"
        '
        'Lbl_gH1008
        '
        Me.Lbl_gH1008.AutoSize = True
        Me.Lbl_gH1008.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH1008.Name = "Lbl_gH1008"
        Me.Lbl_gH1008.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH1008.TabIndex = 6
        Me.Lbl_gH1008.Text = "≦"
        '
        'Lbl_nm1042
        '
        Me.Lbl_nm1042.AutoSize = True
        Me.Lbl_nm1042.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm1042.Name = "Lbl_nm1042"
        Me.Lbl_nm1042.Size = New System.Drawing.Size(74, 12)
        Me.Lbl_nm1042.TabIndex = 5
        Me.Lbl_nm1042.Text = "γi・Pd・Pud ="
        '
        'ShapeContainer13
        '
        Me.ShapeContainer13.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer13.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer13.Name = "ShapeContainer13"
        Me.ShapeContainer13.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1002})
        Me.ShapeContainer13.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer13.TabIndex = 9
        Me.ShapeContainer13.TabStop = False
        '
        'Lin_gm1002
        '
        Me.Lin_gm1002.Name = "Lin_gm1002"
        Me.Lin_gm1002.X1 = -1
        Me.Lin_gm1002.X2 = 407
        Me.Lin_gm1002.Y1 = 16
        Me.Lin_gm1002.Y2 = 0
        '
        'Lbl_gm1020
        '
        Me.Lbl_gm1020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1020.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm1020.Name = "Lbl_gm1020"
        Me.Lbl_gm1020.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm1020.TabIndex = 4
        Me.Lbl_gm1020.Text = "Label28"
        Me.Lbl_gm1020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm1001
        '
        Me.Pnl_gm1001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm1001.Controls.Add(Me.Btn_gm107)
        Me.Pnl_gm1001.Controls.Add(Me.Btn_gm106)
        Me.Pnl_gm1001.Controls.Add(Me.Btn_gm105)
        Me.Pnl_gm1001.Controls.Add(Me.Btn_gm104)
        Me.Pnl_gm1001.Controls.Add(Me.Cmb_gm101)
        Me.Pnl_gm1001.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm1001.Name = "Pnl_gm1001"
        Me.Pnl_gm1001.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm1001.TabIndex = 0
        '
        'Btn_gm107
        '
        Me.Btn_gm107.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm107.Name = "Btn_gm107"
        Me.Btn_gm107.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm107.TabIndex = 8
        Me.Btn_gm107.Text = ">>"
        Me.Btn_gm107.UseVisualStyleBackColor = True
        '
        'Btn_gm106
        '
        Me.Btn_gm106.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm106.Name = "Btn_gm106"
        Me.Btn_gm106.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm106.TabIndex = 7
        Me.Btn_gm106.Text = ">"
        Me.Btn_gm106.UseVisualStyleBackColor = True
        '
        'Btn_gm105
        '
        Me.Btn_gm105.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm105.Name = "Btn_gm105"
        Me.Btn_gm105.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm105.TabIndex = 6
        Me.Btn_gm105.Text = "<"
        Me.Btn_gm105.UseVisualStyleBackColor = True
        '
        'Btn_gm104
        '
        Me.Btn_gm104.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm104.Name = "Btn_gm104"
        Me.Btn_gm104.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm104.TabIndex = 5
        Me.Btn_gm104.Text = "<<"
        Me.Btn_gm104.UseVisualStyleBackColor = True
        '
        'Cmb_gm101
        '
        Me.Cmb_gm101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm101.FormattingEnabled = True
        Me.Cmb_gm101.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm101.Name = "Cmb_gm101"
        Me.Cmb_gm101.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm101.TabIndex = 1
        '
        'Tab_P022
        '
        Me.Tab_P022.Controls.Add(Me.Panel90)
        Me.Tab_P022.Controls.Add(Me.Panel73)
        Me.Tab_P022.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P022.Name = "Tab_P022"
        Me.Tab_P022.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P022.TabIndex = 2
        Me.Tab_P022.Text = "根入れ長"
        Me.Tab_P022.UseVisualStyleBackColor = True
        '
        'Panel90
        '
        Me.Panel90.Controls.Add(Me.Lbl_gmKnt1002)
        Me.Panel90.Location = New System.Drawing.Point(122, 220)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(204, 23)
        Me.Panel90.TabIndex = 8
        Me.Panel90.Visible = False
        '
        'Lbl_gmKnt1002
        '
        Me.Lbl_gmKnt1002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt1002.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt1002.Name = "Lbl_gmKnt1002"
        Me.Lbl_gmKnt1002.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt1002.TabIndex = 6
        Me.Lbl_gmKnt1002.Text = "14/14"
        Me.Lbl_gmKnt1002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel73
        '
        Me.Panel73.Controls.Add(Me.Panel74)
        Me.Panel73.Controls.Add(Me.Lbl_gm1021)
        Me.Panel73.Controls.Add(Me.Pnl_gm1002)
        Me.Panel73.Location = New System.Drawing.Point(122, 6)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(415, 197)
        Me.Panel73.TabIndex = 5
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Pnl_gm1011)
        Me.Panel74.Controls.Add(Me.Pnl_gm1010)
        Me.Panel74.Location = New System.Drawing.Point(3, 48)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(409, 145)
        Me.Panel74.TabIndex = 10
        '
        'Pnl_gm1011
        '
        Me.Pnl_gm1011.Controls.Add(Me.Panel161)
        Me.Pnl_gm1011.Controls.Add(Me.Panel168)
        Me.Pnl_gm1011.Controls.Add(Me.Label17)
        Me.Pnl_gm1011.Location = New System.Drawing.Point(45, 76)
        Me.Pnl_gm1011.Name = "Pnl_gm1011"
        Me.Pnl_gm1011.Size = New System.Drawing.Size(311, 42)
        Me.Pnl_gm1011.TabIndex = 13
        '
        'Panel161
        '
        Me.Panel161.Controls.Add(Me.Lbl_gm1064)
        Me.Panel161.Controls.Add(Me.Lbl_nm1048)
        Me.Panel161.Controls.Add(Me.Lbl_gm1063)
        Me.Panel161.Controls.Add(Me.Lbl_gm1065)
        Me.Panel161.Location = New System.Drawing.Point(80, 3)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(214, 18)
        Me.Panel161.TabIndex = 14
        '
        'Lbl_gm1064
        '
        Me.Lbl_gm1064.AutoSize = True
        Me.Lbl_gm1064.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm1064.Name = "Lbl_gm1064"
        Me.Lbl_gm1064.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1064.TabIndex = 7
        Me.Lbl_gm1064.Text = "***.***"
        '
        'Lbl_nm1048
        '
        Me.Lbl_nm1048.AutoSize = True
        Me.Lbl_nm1048.Location = New System.Drawing.Point(185, 3)
        Me.Lbl_nm1048.Name = "Lbl_nm1048"
        Me.Lbl_nm1048.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm1048.TabIndex = 9
        Me.Lbl_nm1048.Text = "(m)"
        '
        'Lbl_gm1063
        '
        Me.Lbl_gm1063.AutoSize = True
        Me.Lbl_gm1063.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm1063.Name = "Lbl_gm1063"
        Me.Lbl_gm1063.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1063.TabIndex = 5
        Me.Lbl_gm1063.Text = "***.***"
        '
        'Lbl_gm1065
        '
        Me.Lbl_gm1065.AutoSize = True
        Me.Lbl_gm1065.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm1065.Name = "Lbl_gm1065"
        Me.Lbl_gm1065.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1065.TabIndex = 6
        Me.Lbl_gm1065.Text = "≦"
        '
        'Panel168
        '
        Me.Panel168.Controls.Add(Me.Lbl_gm1067)
        Me.Panel168.Controls.Add(Me.Lbl_gm1066)
        Me.Panel168.Controls.Add(Me.Lbl_nm1047)
        Me.Panel168.Controls.Add(Me.Lbl_gm1068)
        Me.Panel168.Location = New System.Drawing.Point(80, 21)
        Me.Panel168.Name = "Panel168"
        Me.Panel168.Size = New System.Drawing.Size(214, 18)
        Me.Panel168.TabIndex = 15
        '
        'Lbl_gm1067
        '
        Me.Lbl_gm1067.AutoSize = True
        Me.Lbl_gm1067.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm1067.Name = "Lbl_gm1067"
        Me.Lbl_gm1067.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1067.TabIndex = 7
        Me.Lbl_gm1067.Text = "***.***"
        '
        'Lbl_gm1066
        '
        Me.Lbl_gm1066.AutoSize = True
        Me.Lbl_gm1066.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm1066.Name = "Lbl_gm1066"
        Me.Lbl_gm1066.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1066.TabIndex = 5
        Me.Lbl_gm1066.Text = "***.***"
        '
        'Lbl_nm1047
        '
        Me.Lbl_nm1047.AutoSize = True
        Me.Lbl_nm1047.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_nm1047.Name = "Lbl_nm1047"
        Me.Lbl_nm1047.Size = New System.Drawing.Size(33, 12)
        Me.Lbl_nm1047.TabIndex = 8
        Me.Lbl_nm1047.Text = "  L = "
        '
        'Lbl_gm1068
        '
        Me.Lbl_gm1068.AutoSize = True
        Me.Lbl_gm1068.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm1068.Name = "Lbl_gm1068"
        Me.Lbl_gm1068.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1068.TabIndex = 6
        Me.Lbl_gm1068.Text = "≦"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(14, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "継手位置"
        '
        'Pnl_gm1010
        '
        Me.Pnl_gm1010.Controls.Add(Me.Label16)
        Me.Pnl_gm1010.Controls.Add(Me.Panel75)
        Me.Pnl_gm1010.Controls.Add(Me.Panel124)
        Me.Pnl_gm1010.Location = New System.Drawing.Point(45, 28)
        Me.Pnl_gm1010.Name = "Pnl_gm1010"
        Me.Pnl_gm1010.Size = New System.Drawing.Size(311, 42)
        Me.Pnl_gm1010.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(14, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 12)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "根入れ長"
        '
        'Panel75
        '
        Me.Panel75.Controls.Add(Me.Lbl_gm1023)
        Me.Panel75.Controls.Add(Me.Lbl_nm1046)
        Me.Panel75.Controls.Add(Me.Lbl_gm1022)
        Me.Panel75.Controls.Add(Me.Lbl_gm1024)
        Me.Panel75.Location = New System.Drawing.Point(80, 3)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(214, 18)
        Me.Panel75.TabIndex = 10
        '
        'Lbl_gm1023
        '
        Me.Lbl_gm1023.AutoSize = True
        Me.Lbl_gm1023.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm1023.Name = "Lbl_gm1023"
        Me.Lbl_gm1023.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1023.TabIndex = 7
        Me.Lbl_gm1023.Text = "***.***"
        '
        'Lbl_nm1046
        '
        Me.Lbl_nm1046.AutoSize = True
        Me.Lbl_nm1046.Location = New System.Drawing.Point(185, 3)
        Me.Lbl_nm1046.Name = "Lbl_nm1046"
        Me.Lbl_nm1046.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm1046.TabIndex = 9
        Me.Lbl_nm1046.Text = "(m)"
        '
        'Lbl_gm1022
        '
        Me.Lbl_gm1022.AutoSize = True
        Me.Lbl_gm1022.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm1022.Name = "Lbl_gm1022"
        Me.Lbl_gm1022.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1022.TabIndex = 5
        Me.Lbl_gm1022.Text = "***.***"
        '
        'Lbl_gm1024
        '
        Me.Lbl_gm1024.AutoSize = True
        Me.Lbl_gm1024.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm1024.Name = "Lbl_gm1024"
        Me.Lbl_gm1024.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1024.TabIndex = 6
        Me.Lbl_gm1024.Text = "≦"
        '
        'Panel124
        '
        Me.Panel124.Controls.Add(Me.Lbl_gm1061)
        Me.Panel124.Controls.Add(Me.Lbl_gm1060)
        Me.Panel124.Controls.Add(Me.Lbl_nm1045)
        Me.Panel124.Controls.Add(Me.Lbl_gm1062)
        Me.Panel124.Location = New System.Drawing.Point(80, 21)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(214, 18)
        Me.Panel124.TabIndex = 12
        '
        'Lbl_gm1061
        '
        Me.Lbl_gm1061.AutoSize = True
        Me.Lbl_gm1061.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm1061.Name = "Lbl_gm1061"
        Me.Lbl_gm1061.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1061.TabIndex = 7
        Me.Lbl_gm1061.Text = "***.***"
        '
        'Lbl_gm1060
        '
        Me.Lbl_gm1060.AutoSize = True
        Me.Lbl_gm1060.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm1060.Name = "Lbl_gm1060"
        Me.Lbl_gm1060.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1060.TabIndex = 5
        Me.Lbl_gm1060.Text = "***.***"
        '
        'Lbl_nm1045
        '
        Me.Lbl_nm1045.AutoSize = True
        Me.Lbl_nm1045.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_nm1045.Name = "Lbl_nm1045"
        Me.Lbl_nm1045.Size = New System.Drawing.Size(33, 12)
        Me.Lbl_nm1045.TabIndex = 8
        Me.Lbl_nm1045.Text = "  L = "
        '
        'Lbl_gm1062
        '
        Me.Lbl_gm1062.AutoSize = True
        Me.Lbl_gm1062.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm1062.Name = "Lbl_gm1062"
        Me.Lbl_gm1062.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1062.TabIndex = 6
        Me.Lbl_gm1062.Text = "≦"
        '
        'Lbl_gm1021
        '
        Me.Lbl_gm1021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1021.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm1021.Name = "Lbl_gm1021"
        Me.Lbl_gm1021.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm1021.TabIndex = 4
        Me.Lbl_gm1021.Text = "Label43"
        Me.Lbl_gm1021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm1002
        '
        Me.Pnl_gm1002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm1002.Controls.Add(Me.Btn_gm111)
        Me.Pnl_gm1002.Controls.Add(Me.Btn_gm110)
        Me.Pnl_gm1002.Controls.Add(Me.Btn_gm109)
        Me.Pnl_gm1002.Controls.Add(Me.Btn_gm108)
        Me.Pnl_gm1002.Controls.Add(Me.Cmb_gm102)
        Me.Pnl_gm1002.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm1002.Name = "Pnl_gm1002"
        Me.Pnl_gm1002.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm1002.TabIndex = 0
        '
        'Btn_gm111
        '
        Me.Btn_gm111.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm111.Name = "Btn_gm111"
        Me.Btn_gm111.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm111.TabIndex = 8
        Me.Btn_gm111.Text = ">>"
        Me.Btn_gm111.UseVisualStyleBackColor = True
        '
        'Btn_gm110
        '
        Me.Btn_gm110.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm110.Name = "Btn_gm110"
        Me.Btn_gm110.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm110.TabIndex = 7
        Me.Btn_gm110.Text = ">"
        Me.Btn_gm110.UseVisualStyleBackColor = True
        '
        'Btn_gm109
        '
        Me.Btn_gm109.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm109.Name = "Btn_gm109"
        Me.Btn_gm109.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm109.TabIndex = 6
        Me.Btn_gm109.Text = "<"
        Me.Btn_gm109.UseVisualStyleBackColor = True
        '
        'Btn_gm108
        '
        Me.Btn_gm108.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm108.Name = "Btn_gm108"
        Me.Btn_gm108.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm108.TabIndex = 5
        Me.Btn_gm108.Text = "<<"
        Me.Btn_gm108.UseVisualStyleBackColor = True
        '
        'Cmb_gm102
        '
        Me.Cmb_gm102.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm102.FormattingEnabled = True
        Me.Cmb_gm102.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm102.Name = "Cmb_gm102"
        Me.Cmb_gm102.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm102.TabIndex = 1
        '
        'Tab_P023
        '
        Me.Tab_P023.Controls.Add(Me.Panel92)
        Me.Tab_P023.Controls.Add(Me.Panel77)
        Me.Tab_P023.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P023.Name = "Tab_P023"
        Me.Tab_P023.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P023.TabIndex = 3
        Me.Tab_P023.Text = "負の周面摩擦"
        Me.Tab_P023.UseVisualStyleBackColor = True
        '
        'Panel92
        '
        Me.Panel92.Controls.Add(Me.Lbl_gmKnt1003)
        Me.Panel92.Location = New System.Drawing.Point(122, 220)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(204, 23)
        Me.Panel92.TabIndex = 8
        Me.Panel92.Visible = False
        '
        'Lbl_gmKnt1003
        '
        Me.Lbl_gmKnt1003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt1003.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt1003.Name = "Lbl_gmKnt1003"
        Me.Lbl_gmKnt1003.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt1003.TabIndex = 6
        Me.Lbl_gmKnt1003.Text = "14/14"
        Me.Lbl_gmKnt1003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel77
        '
        Me.Panel77.Controls.Add(Me.Panel78)
        Me.Panel77.Controls.Add(Me.Panel79)
        Me.Panel77.Controls.Add(Me.Lbl_gm1025)
        Me.Panel77.Controls.Add(Me.Pnl_gm1003)
        Me.Panel77.Location = New System.Drawing.Point(122, 6)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(415, 197)
        Me.Panel77.TabIndex = 5
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Lbl_nm1054)
        Me.Panel78.Controls.Add(Me.Lbl_nm1053)
        Me.Panel78.Controls.Add(Me.Lbl_nm1055)
        Me.Panel78.Controls.Add(Me.Lbl_gm1030)
        Me.Panel78.Controls.Add(Me.Lbl_gm1031)
        Me.Panel78.Controls.Add(Me.Lbl_gm1029)
        Me.Panel78.Controls.Add(Me.ShapeContainer71)
        Me.Panel78.Location = New System.Drawing.Point(3, 120)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(409, 73)
        Me.Panel78.TabIndex = 12
        '
        'Lbl_nm1054
        '
        Me.Lbl_nm1054.AutoSize = True
        Me.Lbl_nm1054.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1054.Location = New System.Drawing.Point(156, 34)
        Me.Lbl_nm1054.Name = "Lbl_nm1054"
        Me.Lbl_nm1054.Size = New System.Drawing.Size(17, 9)
        Me.Lbl_nm1054.TabIndex = 10
        Me.Lbl_nm1054.Text = "σf"
        '
        'Lbl_nm1053
        '
        Me.Lbl_nm1053.AutoSize = True
        Me.Lbl_nm1053.Location = New System.Drawing.Point(147, 28)
        Me.Lbl_nm1053.Name = "Lbl_nm1053"
        Me.Lbl_nm1053.Size = New System.Drawing.Size(136, 12)
        Me.Lbl_nm1053.TabIndex = 9
        Me.Lbl_nm1053.Text = "γ   ・σf・Ae - Rnf,max ="
        '
        'Lbl_nm1055
        '
        Me.Lbl_nm1055.AutoSize = True
        Me.Lbl_nm1055.Location = New System.Drawing.Point(358, 29)
        Me.Lbl_nm1055.Name = "Lbl_nm1055"
        Me.Lbl_nm1055.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_nm1055.TabIndex = 8
        Me.Lbl_nm1055.Text = "(kN)"
        '
        'Lbl_gm1030
        '
        Me.Lbl_gm1030.AutoSize = True
        Me.Lbl_gm1030.Location = New System.Drawing.Point(288, 28)
        Me.Lbl_gm1030.Name = "Lbl_gm1030"
        Me.Lbl_gm1030.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gm1030.TabIndex = 7
        Me.Lbl_gm1030.Text = "****.***"
        '
        'Lbl_gm1031
        '
        Me.Lbl_gm1031.AutoSize = True
        Me.Lbl_gm1031.Location = New System.Drawing.Point(123, 29)
        Me.Lbl_gm1031.Name = "Lbl_gm1031"
        Me.Lbl_gm1031.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1031.TabIndex = 6
        Me.Lbl_gm1031.Text = "≦"
        '
        'Lbl_gm1029
        '
        Me.Lbl_gm1029.AutoSize = True
        Me.Lbl_gm1029.Location = New System.Drawing.Point(25, 29)
        Me.Lbl_gm1029.Name = "Lbl_gm1029"
        Me.Lbl_gm1029.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm1029.TabIndex = 5
        Me.Lbl_gm1029.Text = "Ru = ****.***"
        '
        'ShapeContainer71
        '
        Me.ShapeContainer71.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer71.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer71.Name = "ShapeContainer71"
        Me.ShapeContainer71.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1031})
        Me.ShapeContainer71.Size = New System.Drawing.Size(407, 71)
        Me.ShapeContainer71.TabIndex = 11
        Me.ShapeContainer71.TabStop = False
        '
        'Lin_gm1031
        '
        Me.Lin_gm1031.Name = "Lin_gm1031"
        Me.Lin_gm1031.X1 = 0
        Me.Lin_gm1031.X2 = 406
        Me.Lin_gm1031.Y1 = 70
        Me.Lin_gm1031.Y2 = 0
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.Lbl_nm1051)
        Me.Panel79.Controls.Add(Me.Lbl_nm1050)
        Me.Panel79.Controls.Add(Me.Lbl_nm1052)
        Me.Panel79.Controls.Add(Me.Lbl_gm1027)
        Me.Panel79.Controls.Add(Me.Lbl_gm1028)
        Me.Panel79.Controls.Add(Me.Lbl_gm1026)
        Me.Panel79.Controls.Add(Me.ShapeContainer70)
        Me.Panel79.Location = New System.Drawing.Point(3, 48)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(409, 73)
        Me.Panel79.TabIndex = 11
        '
        'Lbl_nm1051
        '
        Me.Lbl_nm1051.AutoSize = True
        Me.Lbl_nm1051.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm1051.Location = New System.Drawing.Point(156, 34)
        Me.Lbl_nm1051.Name = "Lbl_nm1051"
        Me.Lbl_nm1051.Size = New System.Drawing.Size(15, 9)
        Me.Lbl_nm1051.TabIndex = 10
        Me.Lbl_nm1051.Text = "Rp"
        '
        'Lbl_nm1050
        '
        Me.Lbl_nm1050.AutoSize = True
        Me.Lbl_nm1050.Location = New System.Drawing.Point(147, 28)
        Me.Lbl_nm1050.Name = "Lbl_nm1050"
        Me.Lbl_nm1050.Size = New System.Drawing.Size(134, 12)
        Me.Lbl_nm1050.TabIndex = 9
        Me.Lbl_nm1050.Text = "γ   ・Rp - Rnf,max      ="
        '
        'Lbl_nm1052
        '
        Me.Lbl_nm1052.AutoSize = True
        Me.Lbl_nm1052.Location = New System.Drawing.Point(358, 29)
        Me.Lbl_nm1052.Name = "Lbl_nm1052"
        Me.Lbl_nm1052.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_nm1052.TabIndex = 8
        Me.Lbl_nm1052.Text = "(kN)"
        '
        'Lbl_gm1027
        '
        Me.Lbl_gm1027.AutoSize = True
        Me.Lbl_gm1027.Location = New System.Drawing.Point(288, 28)
        Me.Lbl_gm1027.Name = "Lbl_gm1027"
        Me.Lbl_gm1027.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gm1027.TabIndex = 7
        Me.Lbl_gm1027.Text = "****.***"
        '
        'Lbl_gm1028
        '
        Me.Lbl_gm1028.AutoSize = True
        Me.Lbl_gm1028.Location = New System.Drawing.Point(123, 29)
        Me.Lbl_gm1028.Name = "Lbl_gm1028"
        Me.Lbl_gm1028.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1028.TabIndex = 6
        Me.Lbl_gm1028.Text = "≦"
        '
        'Lbl_gm1026
        '
        Me.Lbl_gm1026.AutoSize = True
        Me.Lbl_gm1026.Location = New System.Drawing.Point(25, 29)
        Me.Lbl_gm1026.Name = "Lbl_gm1026"
        Me.Lbl_gm1026.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm1026.TabIndex = 5
        Me.Lbl_gm1026.Text = "Ru = ****.***"
        '
        'ShapeContainer70
        '
        Me.ShapeContainer70.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer70.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer70.Name = "ShapeContainer70"
        Me.ShapeContainer70.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm1030})
        Me.ShapeContainer70.Size = New System.Drawing.Size(407, 71)
        Me.ShapeContainer70.TabIndex = 11
        Me.ShapeContainer70.TabStop = False
        '
        'Lin_gm1030
        '
        Me.Lin_gm1030.Name = "Lin_gm1030"
        Me.Lin_gm1030.X1 = 0
        Me.Lin_gm1030.X2 = 406
        Me.Lin_gm1030.Y1 = 70
        Me.Lin_gm1030.Y2 = 0
        '
        'Lbl_gm1025
        '
        Me.Lbl_gm1025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1025.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm1025.Name = "Lbl_gm1025"
        Me.Lbl_gm1025.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm1025.TabIndex = 4
        Me.Lbl_gm1025.Text = "Label58"
        Me.Lbl_gm1025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm1003
        '
        Me.Pnl_gm1003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm1003.Controls.Add(Me.Btn_gm115)
        Me.Pnl_gm1003.Controls.Add(Me.Btn_gm114)
        Me.Pnl_gm1003.Controls.Add(Me.Btn_gm113)
        Me.Pnl_gm1003.Controls.Add(Me.Btn_gm112)
        Me.Pnl_gm1003.Controls.Add(Me.Cmb_gm103)
        Me.Pnl_gm1003.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm1003.Name = "Pnl_gm1003"
        Me.Pnl_gm1003.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm1003.TabIndex = 0
        '
        'Btn_gm115
        '
        Me.Btn_gm115.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm115.Name = "Btn_gm115"
        Me.Btn_gm115.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm115.TabIndex = 8
        Me.Btn_gm115.Text = ">>"
        Me.Btn_gm115.UseVisualStyleBackColor = True
        '
        'Btn_gm114
        '
        Me.Btn_gm114.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm114.Name = "Btn_gm114"
        Me.Btn_gm114.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm114.TabIndex = 7
        Me.Btn_gm114.Text = ">"
        Me.Btn_gm114.UseVisualStyleBackColor = True
        '
        'Btn_gm113
        '
        Me.Btn_gm113.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm113.Name = "Btn_gm113"
        Me.Btn_gm113.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm113.TabIndex = 6
        Me.Btn_gm113.Text = "<"
        Me.Btn_gm113.UseVisualStyleBackColor = True
        '
        'Btn_gm112
        '
        Me.Btn_gm112.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm112.Name = "Btn_gm112"
        Me.Btn_gm112.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm112.TabIndex = 5
        Me.Btn_gm112.Text = "<<"
        Me.Btn_gm112.UseVisualStyleBackColor = True
        '
        'Cmb_gm103
        '
        Me.Cmb_gm103.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm103.FormattingEnabled = True
        Me.Cmb_gm103.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm103.Name = "Cmb_gm103"
        Me.Cmb_gm103.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm103.TabIndex = 1
        '
        'Tab_P024
        '
        Me.Tab_P024.Controls.Add(Me.Panel59)
        Me.Tab_P024.Controls.Add(Me.Panel81)
        Me.Tab_P024.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P024.Name = "Tab_P024"
        Me.Tab_P024.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P024.TabIndex = 4
        Me.Tab_P024.Text = "コンクリート被覆"
        Me.Tab_P024.UseVisualStyleBackColor = True
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.Btn_gm139)
        Me.Panel59.Controls.Add(Me.Btn_gm138)
        Me.Panel59.Controls.Add(Me.Btn_gm137)
        Me.Panel59.Controls.Add(Me.Btn_gm136)
        Me.Panel59.Controls.Add(Me.Lbl_gmKnt1004)
        Me.Panel59.Location = New System.Drawing.Point(122, 220)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(204, 23)
        Me.Panel59.TabIndex = 7
        '
        'Btn_gm139
        '
        Me.Btn_gm139.Location = New System.Drawing.Point(144, -1)
        Me.Btn_gm139.Name = "Btn_gm139"
        Me.Btn_gm139.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm139.TabIndex = 12
        Me.Btn_gm139.Text = ">>"
        Me.Btn_gm139.UseVisualStyleBackColor = True
        '
        'Btn_gm138
        '
        Me.Btn_gm138.Location = New System.Drawing.Point(113, -1)
        Me.Btn_gm138.Name = "Btn_gm138"
        Me.Btn_gm138.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm138.TabIndex = 11
        Me.Btn_gm138.Text = ">"
        Me.Btn_gm138.UseVisualStyleBackColor = True
        '
        'Btn_gm137
        '
        Me.Btn_gm137.Location = New System.Drawing.Point(82, -1)
        Me.Btn_gm137.Name = "Btn_gm137"
        Me.Btn_gm137.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm137.TabIndex = 10
        Me.Btn_gm137.Text = "<"
        Me.Btn_gm137.UseVisualStyleBackColor = True
        '
        'Btn_gm136
        '
        Me.Btn_gm136.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm136.Name = "Btn_gm136"
        Me.Btn_gm136.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm136.TabIndex = 9
        Me.Btn_gm136.Text = "<<"
        Me.Btn_gm136.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt1004
        '
        Me.Lbl_gmKnt1004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt1004.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt1004.Name = "Lbl_gmKnt1004"
        Me.Lbl_gmKnt1004.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt1004.TabIndex = 6
        Me.Lbl_gmKnt1004.Text = "14/14"
        Me.Lbl_gmKnt1004.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel81
        '
        Me.Panel81.Controls.Add(Me.Pnl_hk1000)
        Me.Panel81.Controls.Add(Me.Pnl_hk1002)
        Me.Panel81.Controls.Add(Me.Pnl_hk1001)
        Me.Panel81.Controls.Add(Me.Panel89)
        Me.Panel81.Controls.Add(Me.Lbl_gm1032)
        Me.Panel81.Controls.Add(Me.Pnl_gm1004)
        Me.Panel81.Location = New System.Drawing.Point(122, 6)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(481, 198)
        Me.Panel81.TabIndex = 5
        '
        'Pnl_hk1000
        '
        Me.Pnl_hk1000.Controls.Add(Me.Label210)
        Me.Pnl_hk1000.Controls.Add(Me.Lbl_gm1051)
        Me.Pnl_hk1000.Controls.Add(Me.Panel87)
        Me.Pnl_hk1000.Location = New System.Drawing.Point(3, 48)
        Me.Pnl_hk1000.Name = "Pnl_hk1000"
        Me.Pnl_hk1000.Size = New System.Drawing.Size(474, 73)
        Me.Pnl_hk1000.TabIndex = 6
        '
        'Label210
        '
        Me.Label210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label210.Location = New System.Drawing.Point(0, 0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(124, 73)
        Me.Label210.TabIndex = 5
        Me.Label210.Text = "応力度"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm1051
        '
        Me.Lbl_gm1051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1051.Location = New System.Drawing.Point(123, 0)
        Me.Lbl_gm1051.Name = "Lbl_gm1051"
        Me.Lbl_gm1051.Size = New System.Drawing.Size(67, 73)
        Me.Lbl_gm1051.TabIndex = 8
        Me.Lbl_gm1051.Text = "圧縮"
        Me.Lbl_gm1051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Pnl_hk1004)
        Me.Panel87.Controls.Add(Me.Pnl_hk1003)
        Me.Panel87.Location = New System.Drawing.Point(189, 0)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(220, 73)
        Me.Panel87.TabIndex = 10
        '
        'Pnl_hk1004
        '
        Me.Pnl_hk1004.Controls.Add(Me.Lbl_gm1036)

    End Sub
End Class
