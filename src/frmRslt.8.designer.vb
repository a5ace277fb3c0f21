Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.Lbl_gm3004.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3004.TabIndex = 6
        Me.Lbl_gm3004.Text = "≦"
        '
        'Lbl_gm3002
        '
        Me.Lbl_gm3002.AutoSize = True
        Me.Lbl_gm3002.Location = New System.Drawing.Point(15, 13)
        Me.Lbl_gm3002.Name = "Lbl_gm3002"
        Me.Lbl_gm3002.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3002.TabIndex = 5
        Me.Lbl_gm3002.Text = "***.***"
        '
        'Lbl_nm3000
        '
        Me.Lbl_nm3000.AutoSize = True
        Me.Lbl_nm3000.Location = New System.Drawing.Point(148, 11)
        Me.Lbl_nm3000.Name = "Lbl_nm3000"
        Me.Lbl_nm3000.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm3000.TabIndex = 9
        Me.Lbl_nm3000.Text = "(N/mm )"
        '
        'Lbl_gm3006
        '
        Me.Lbl_gm3006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3006.Location = New System.Drawing.Point(126, 120)
        Me.Lbl_gm3006.Name = "Lbl_gm3006"
        Me.Lbl_gm3006.Size = New System.Drawing.Size(67, 37)
        Me.Lbl_gm3006.TabIndex = 9
        Me.Lbl_gm3006.Text = "押し込み"
        Me.Lbl_gm3006.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm3001
        '
        Me.Lbl_gm3001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3001.Location = New System.Drawing.Point(126, 48)
        Me.Lbl_gm3001.Name = "Lbl_gm3001"
        Me.Lbl_gm3001.Size = New System.Drawing.Size(67, 37)
        Me.Lbl_gm3001.TabIndex = 8
        Me.Lbl_gm3001.Text = "圧縮"
        Me.Lbl_gm3001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label436
        '
        Me.Label436.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label436.Location = New System.Drawing.Point(3, 120)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(124, 37)
        Me.Label436.TabIndex = 7
        Me.Label436.Text = "支持力"
        Me.Label436.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label437
        '
        Me.Label437.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label437.Location = New System.Drawing.Point(3, 84)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(124, 37)
        Me.Label437.TabIndex = 6
        Me.Label437.Text = "変位量"
        Me.Label437.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label438
        '
        Me.Label438.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label438.Location = New System.Drawing.Point(3, 48)
        Me.Label438.Name = "Label438"
        Me.Label438.Size = New System.Drawing.Size(124, 37)
        Me.Label438.TabIndex = 5
        Me.Label438.Text = "応力度"
        Me.Label438.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm3000
        '
        Me.Lbl_gm3000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3000.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm3000.Name = "Lbl_gm3000"
        Me.Lbl_gm3000.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm3000.TabIndex = 4
        Me.Lbl_gm3000.Text = "Label1"
        Me.Lbl_gm3000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm3000
        '
        Me.Pnl_gm3000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3000.Controls.Add(Me.Btn_gm303)
        Me.Pnl_gm3000.Controls.Add(Me.Btn_gm302)
        Me.Pnl_gm3000.Controls.Add(Me.Btn_gm301)
        Me.Pnl_gm3000.Controls.Add(Me.Btn_gm300)
        Me.Pnl_gm3000.Controls.Add(Me.Cmb_gm300)
        Me.Pnl_gm3000.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm3000.Name = "Pnl_gm3000"
        Me.Pnl_gm3000.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm3000.TabIndex = 0
        '
        'Btn_gm303
        '
        Me.Btn_gm303.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm303.Name = "Btn_gm303"
        Me.Btn_gm303.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm303.TabIndex = 8
        Me.Btn_gm303.Text = ">>"
        Me.Btn_gm303.UseVisualStyleBackColor = True
        '
        'Btn_gm302
        '
        Me.Btn_gm302.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm302.Name = "Btn_gm302"
        Me.Btn_gm302.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm302.TabIndex = 7
        Me.Btn_gm302.Text = ">"
        Me.Btn_gm302.UseVisualStyleBackColor = True
        '
        'Btn_gm301
        '
        Me.Btn_gm301.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm301.Name = "Btn_gm301"
        Me.Btn_gm301.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm301.TabIndex = 6
        Me.Btn_gm301.Text = "<"
        Me.Btn_gm301.UseVisualStyleBackColor = True
        '
        'Btn_gm300
        '
        Me.Btn_gm300.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm300.Name = "Btn_gm300"
        Me.Btn_gm300.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm300.TabIndex = 5
        Me.Btn_gm300.Text = "<<"
        Me.Btn_gm300.UseVisualStyleBackColor = True
        '
        'Cmb_gm300
        '
        Me.Cmb_gm300.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm300.FormattingEnabled = True
        Me.Cmb_gm300.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm300.Name = "Cmb_gm300"
        Me.Cmb_gm300.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm300.TabIndex = 1
        '
        'Panel146
        '
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.Label440)
        Me.Panel146.Controls.Add(Me.Lbl_gm3005)
        Me.Panel146.Location = New System.Drawing.Point(126, 84)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(286, 37)
        Me.Panel146.TabIndex = 3
        '
        'Label440
        '
        Me.Label440.AutoSize = True
        Me.Label440.Location = New System.Drawing.Point(229, 13)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(31, 12)
        Me.Label440.TabIndex = 6
        Me.Label440.Text = "(mm)"
        '
        'Lbl_gm3005
        '
        Me.Lbl_gm3005.AutoSize = True
        Me.Lbl_gm3005.Location = New System.Drawing.Point(121, 13)
        Me.Lbl_gm3005.Name = "Lbl_gm3005"
        Me.Lbl_gm3005.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3005.TabIndex = 5
        Me.Lbl_gm3005.Text = "***.***"
        '
        'Tab_P041
        '
        Me.Tab_P041.Controls.Add(Me.Panel76)
        Me.Tab_P041.Controls.Add(Me.Panel147)
        Me.Tab_P041.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P041.Name = "Tab_P041"
        Me.Tab_P041.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P041.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P041.TabIndex = 1
        Me.Tab_P041.Text = "杭頭部"
        Me.Tab_P041.UseVisualStyleBackColor = True
        '
        'Panel76
        '
        Me.Panel76.Controls.Add(Me.Btn_gm327)
        Me.Panel76.Controls.Add(Me.Btn_gm326)
        Me.Panel76.Controls.Add(Me.Btn_gm325)
        Me.Panel76.Controls.Add(Me.Btn_gm324)
        Me.Panel76.Controls.Add(Me.Lbl_gmKnt3001)
        Me.Panel76.Location = New System.Drawing.Point(122, 220)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(204, 23)
        Me.Panel76.TabIndex = 7
        '
        'Btn_gm327
        '
        Me.Btn_gm327.Location = New System.Drawing.Point(144, -1)
        Me.Btn_gm327.Name = "Btn_gm327"
        Me.Btn_gm327.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm327.TabIndex = 12
        Me.Btn_gm327.Text = ">>"
        Me.Btn_gm327.UseVisualStyleBackColor = True
        '
        'Btn_gm326
        '
        Me.Btn_gm326.Location = New System.Drawing.Point(113, -1)
        Me.Btn_gm326.Name = "Btn_gm326"
        Me.Btn_gm326.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm326.TabIndex = 11
        Me.Btn_gm326.Text = ">"
        Me.Btn_gm326.UseVisualStyleBackColor = True
        '
        'Btn_gm325
        '
        Me.Btn_gm325.Location = New System.Drawing.Point(82, -1)
        Me.Btn_gm325.Name = "Btn_gm325"
        Me.Btn_gm325.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm325.TabIndex = 10
        Me.Btn_gm325.Text = "<"
        Me.Btn_gm325.UseVisualStyleBackColor = True
        '
        'Btn_gm324
        '
        Me.Btn_gm324.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm324.Name = "Btn_gm324"
        Me.Btn_gm324.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm324.TabIndex = 9
        Me.Btn_gm324.Text = "<<"
        Me.Btn_gm324.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt3001
        '
        Me.Lbl_gmKnt3001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3001.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt3001.Name = "Lbl_gmKnt3001"
        Me.Lbl_gmKnt3001.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt3001.TabIndex = 6
        Me.Lbl_gmKnt3001.Text = "14/14"
        Me.Lbl_gmKnt3001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel147
        '
        Me.Panel147.Controls.Add(Me.Pnl_kt3001)
        Me.Panel147.Controls.Add(Me.Pnl_kt3000)
        Me.Panel147.Controls.Add(Me.Pnl_kt3002)
        Me.Panel147.Controls.Add(Me.Lbl_gm3020)
        Me.Panel147.Controls.Add(Me.Pnl_gm3001)
        Me.Panel147.Location = New System.Drawing.Point(122, 6)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(488, 206)
        Me.Panel147.TabIndex = 5
        '
        'Pnl_kt3001
        '
        Me.Pnl_kt3001.Controls.Add(Me.Panel149)
        Me.Pnl_kt3001.Controls.Add(Me.Panel150)
        Me.Pnl_kt3001.Controls.Add(Me.Label456)
        Me.Pnl_kt3001.Controls.Add(Me.Label457)
        Me.Pnl_kt3001.Controls.Add(Me.Label458)
        Me.Pnl_kt3001.Controls.Add(Me.Panel151)
        Me.Pnl_kt3001.Controls.Add(Me.Panel152)
        Me.Pnl_kt3001.Controls.Add(Me.Label468)
        Me.Pnl_kt3001.Controls.Add(Me.Label469)
        Me.Pnl_kt3001.Controls.Add(Me.Panel153)
        Me.Pnl_kt3001.Controls.Add(Me.Panel154)
        Me.Pnl_kt3001.Location = New System.Drawing.Point(458, 13)
        Me.Pnl_kt3001.Name = "Pnl_kt3001"
        Me.Pnl_kt3001.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt3001.TabIndex = 20
        '
        'Panel149
        '
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.Lbl_nm3033)
        Me.Panel149.Controls.Add(Me.Lbl_nm3031)
        Me.Panel149.Controls.Add(Me.Lbl_gk3016)
        Me.Panel149.Controls.Add(Me.Lbl_gk3015)
        Me.Panel149.Controls.Add(Me.Lbl_gk3017)
        Me.Panel149.Controls.Add(Me.Lbl_nm3030)
        Me.Panel149.Controls.Add(Me.ShapeContainer45)
        Me.Panel149.Controls.Add(Me.Lbl_nm3032)
        Me.Panel149.Location = New System.Drawing.Point(204, 102)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(205, 43)
        Me.Panel149.TabIndex = 19
        '
        'Lbl_nm3033
        '
        Me.Lbl_nm3033.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3033.Location = New System.Drawing.Point(175, 19)
        Me.Lbl_nm3033.Name = "Lbl_nm3033"
        Me.Lbl_nm3033.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm3033.TabIndex = 10
        Me.Lbl_nm3033.Text = "2"
        '
        'Lbl_nm3031
        '
        Me.Lbl_nm3031.AutoSize = True
        Me.Lbl_nm3031.Location = New System.Drawing.Point(13, 25)
        Me.Lbl_nm3031.Name = "Lbl_nm3031"
        Me.Lbl_nm3031.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_nm3031.TabIndex = 9
        Me.Lbl_nm3031.Text = "fpcd/γb ="
        '
        'Lbl_gk3016
        '
        Me.Lbl_gk3016.AutoSize = True
        Me.Lbl_gk3016.Location = New System.Drawing.Point(80, 25)
        Me.Lbl_gk3016.Name = "Lbl_gk3016"
        Me.Lbl_gk3016.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gk3016.TabIndex = 8
        Me.Lbl_gk3016.Text = "****.***"
        '
        'Lbl_gk3015
        '
        Me.Lbl_gk3015.AutoSize = True
        Me.Lbl_gk3015.Location = New System.Drawing.Point(58, 8)
        Me.Lbl_gk3015.Name = "Lbl_gk3015"
        Me.Lbl_gk3015.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk3015.TabIndex = 7
        Me.Lbl_gk3015.Text = "01.000"
        '
        'Lbl_gk3017
        '
        Me.Lbl_gk3017.AutoSize = True
        Me.Lbl_gk3017.Location = New System.Drawing.Point(104, 9)
        Me.Lbl_gk3017.Name = "Lbl_gk3017"
        Me.Lbl_gk3017.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk3017.TabIndex = 6
        Me.Lbl_gk3017.Text = "≦"
        '
        'Lbl_nm3030
        '
        Me.Lbl_nm3030.AutoSize = True
        Me.Lbl_nm3030.Location = New System.Drawing.Point(13, 8)
        Me.Lbl_nm3030.Name = "Lbl_nm3030"
        Me.Lbl_nm3030.Size = New System.Drawing.Size(39, 12)
        Me.Lbl_nm3030.TabIndex = 5
        Me.Lbl_nm3030.Text = "τh- ="
        '
        'ShapeContainer45
        '
        Me.ShapeContainer45.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer45.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer45.Name = "ShapeContainer45"
        Me.ShapeContainer45.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3015})
        Me.ShapeContainer45.Size = New System.Drawing.Size(203, 41)
        Me.ShapeContainer45.TabIndex = 12
        Me.ShapeContainer45.TabStop = False
        '
        'Lin_gm3015
        '
        Me.Lin_gm3015.Name = "Lin_gm3015"
        Me.Lin_gm3015.X1 = 0
        Me.Lin_gm3015.X2 = 203
        Me.Lin_gm3015.Y1 = 40
        Me.Lin_gm3015.Y2 = 0
        '
        'Lbl_nm3032
        '
        Me.Lbl_nm3032.AutoSize = True
        Me.Lbl_nm3032.Location = New System.Drawing.Point(144, 25)
        Me.Lbl_nm3032.Name = "Lbl_nm3032"
        Me.Lbl_nm3032.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_nm3032.TabIndex = 11
        Me.Lbl_nm3032.Text = "(kN/m )"
        '
        'Panel150
        '
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.Lbl_nm3029)
        Me.Panel150.Controls.Add(Me.Lbl_nm3028)
        Me.Panel150.Controls.Add(Me.Lbl_nm3027)
        Me.Panel150.Controls.Add(Me.Lbl_gk3013)
        Me.Panel150.Controls.Add(Me.Lbl_gk3012)
        Me.Panel150.Controls.Add(Me.Lbl_gk3014)
        Me.Panel150.Controls.Add(Me.Lbl_nm3026)
        Me.Panel150.Controls.Add(Me.ShapeContainer44)
        Me.Panel150.Location = New System.Drawing.Point(0, 102)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(205, 43)
        Me.Panel150.TabIndex = 18
        '
        'Lbl_nm3029
        '
        Me.Lbl_nm3029.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3029.Location = New System.Drawing.Point(175, 20)
        Me.Lbl_nm3029.Name = "Lbl_nm3029"
        Me.Lbl_nm3029.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm3029.TabIndex = 10
        Me.Lbl_nm3029.Text = "2"
        '
        'Lbl_nm3028
        '
        Me.Lbl_nm3028.AutoSize = True
        Me.Lbl_nm3028.Location = New System.Drawing.Point(144, 26)
        Me.Lbl_nm3028.Name = "Lbl_nm3028"
        Me.Lbl_nm3028.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_nm3028.TabIndex = 11
        Me.Lbl_nm3028.Text = "(kN/m )"
        '
        'Lbl_nm3027
        '
        Me.Lbl_nm3027.AutoSize = True
        Me.Lbl_nm3027.Location = New System.Drawing.Point(13, 26)
        Me.Lbl_nm3027.Name = "Lbl_nm3027"
        Me.Lbl_nm3027.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_nm3027.TabIndex = 9
        Me.Lbl_nm3027.Text = "fpcd/γb ="
        '
        'Lbl_gk3013
        '
        Me.Lbl_gk3013.AutoSize = True
        Me.Lbl_gk3013.Location = New System.Drawing.Point(80, 26)
        Me.Lbl_gk3013.Name = "Lbl_gk3013"
        Me.Lbl_gk3013.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gk3013.TabIndex = 8
        Me.Lbl_gk3013.Text = "****.***"
        '
        'Lbl_gk3012
        '
        Me.Lbl_gk3012.AutoSize = True
        Me.Lbl_gk3012.Location = New System.Drawing.Point(58, 8)
        Me.Lbl_gk3012.Name = "Lbl_gk3012"
        Me.Lbl_gk3012.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk3012.TabIndex = 7
        Me.Lbl_gk3012.Text = "01.000"
        '
        'Lbl_gk3014
        '
        Me.Lbl_gk3014.AutoSize = True
        Me.Lbl_gk3014.Location = New System.Drawing.Point(104, 9)
        Me.Lbl_gk3014.Name = "Lbl_gk3014"
        Me.Lbl_gk3014.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk3014.TabIndex = 6
        Me.Lbl_gk3014.Text = "≦"
        '
        'Lbl_nm3026
        '
        Me.Lbl_nm3026.AutoSize = True
        Me.Lbl_nm3026.Location = New System.Drawing.Point(13, 8)
        Me.Lbl_nm3026.Name = "Lbl_nm3026"
        Me.Lbl_nm3026.Size = New System.Drawing.Size(39, 12)
        Me.Lbl_nm3026.TabIndex = 5
        Me.Lbl_nm3026.Text = "τh+ ="
        '
        'ShapeContainer44
        '
        Me.ShapeContainer44.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer44.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer44.Name = "ShapeContainer44"
        Me.ShapeContainer44.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3014})
        Me.ShapeContainer44.Size = New System.Drawing.Size(203, 41)
        Me.ShapeContainer44.TabIndex = 12
        Me.ShapeContainer44.TabStop = False
        '
        'Lin_gm3014
        '
        Me.Lin_gm3014.Name = "Lin_gm3014"
        Me.Lin_gm3014.X1 = 0
        Me.Lin_gm3014.X2 = 203
        Me.Lin_gm3014.Y1 = 40
        Me.Lin_gm3014.Y2 = 0
        '
        'Label456
        '
        Me.Label456.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label456.Location = New System.Drawing.Point(0, 0)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(205, 19)
        Me.Label456.TabIndex = 5
        Me.Label456.Text = "押し抜きせん断に関する照査"
        Me.Label456.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label457
        '
        Me.Label457.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label457.Location = New System.Drawing.Point(0, 42)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(205, 19)
        Me.Label457.TabIndex = 8
        Me.Label457.Text = "軸方向力に対する照査"
        Me.Label457.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label458
        '
        Me.Label458.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label458.Location = New System.Drawing.Point(0, 84)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(409, 19)
        Me.Label458.TabIndex = 17
        Me.Label458.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label458.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.Lbl_gk3001)
        Me.Panel151.Controls.Add(Me.Lbl_gk3000)
        Me.Panel151.Controls.Add(Me.Lbl_gk3002)
        Me.Panel151.Controls.Add(Me.Lbl_nm3020)
        Me.Panel151.Controls.Add(Me.ShapeContainer34)
        Me.Panel151.Location = New System.Drawing.Point(0, 18)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(205, 25)
        Me.Panel151.TabIndex = 11
        '
        'Lbl_gk3001
        '
        Me.Lbl_gk3001.AutoSize = True
        Me.Lbl_gk3001.Location = New System.Drawing.Point(167, 7)
        Me.Lbl_gk3001.Name = "Lbl_gk3001"
        Me.Lbl_gk3001.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk3001.TabIndex = 8
        Me.Lbl_gk3001.Text = "1.000"
        '
        'Lbl_gk3000
        '
        Me.Lbl_gk3000.AutoSize = True
        Me.Lbl_gk3000.Location = New System.Drawing.Point(98, 7)
        Me.Lbl_gk3000.Name = "Lbl_gk3000"
        Me.Lbl_gk3000.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk3000.TabIndex = 7
        Me.Lbl_gk3000.Text = "01.000"
        '
        'Lbl_gk3002
        '
        Me.Lbl_gk3002.AutoSize = True
        Me.Lbl_gk3002.Location = New System.Drawing.Point(144, 7)
        Me.Lbl_gk3002.Name = "Lbl_gk3002"
        Me.Lbl_gk3002.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk3002.TabIndex = 6
        Me.Lbl_gk3002.Text = "≦"
        '
        'Lbl_nm3020
        '
        Me.Lbl_nm3020.AutoSize = True
        Me.Lbl_nm3020.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_nm3020.Name = "Lbl_nm3020"
        Me.Lbl_nm3020.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm3020.TabIndex = 5
        Me.Lbl_nm3020.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer34
        '
        Me.ShapeContainer34.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer34.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer34.Name = "ShapeContainer34"
        Me.ShapeContainer34.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3010})
        Me.ShapeContainer34.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer34.TabIndex = 9
        Me.ShapeContainer34.TabStop = False
        '
        'Lin_gm3010
        '
        Me.Lin_gm3010.Name = "Lin_gm3010"
        Me.Lin_gm3010.X1 = 0
        Me.Lin_gm3010.X2 = 203
        Me.Lin_gm3010.Y1 = 22
        Me.Lin_gm3010.Y2 = 0
        '
        'Panel152
        '
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.Lbl_nm3025)
        Me.Panel152.Controls.Add(Me.Lbl_gk3010)
        Me.Panel152.Controls.Add(Me.Lbl_gk3009)
        Me.Panel152.Controls.Add(Me.Lbl_gk3011)
        Me.Panel152.Controls.Add(Me.Lbl_nm3024)
        Me.Panel152.Controls.Add(Me.ShapeContainer37)
        Me.Panel152.Location = New System.Drawing.Point(204, 60)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(205, 25)
        Me.Panel152.TabIndex = 16
        '
        'Lbl_nm3025
        '
        Me.Lbl_nm3025.AutoSize = True
        Me.Lbl_nm3025.Location = New System.Drawing.Point(149, 7)
        Me.Lbl_nm3025.Name = "Lbl_nm3025"
        Me.Lbl_nm3025.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm3025.TabIndex = 10
        Me.Lbl_nm3025.Text = "(m)"
        '
        'Lbl_gk3010
        '
        Me.Lbl_gk3010.AutoSize = True
        Me.Lbl_gk3010.Location = New System.Drawing.Point(116, 7)
        Me.Lbl_gk3010.Name = "Lbl_gk3010"
        Me.Lbl_gk3010.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk3010.TabIndex = 8
        Me.Lbl_gk3010.Text = "1.000"
        '
        'Lbl_gk3009
        '
        Me.Lbl_gk3009.AutoSize = True
        Me.Lbl_gk3009.Location = New System.Drawing.Point(47, 7)
        Me.Lbl_gk3009.Name = "Lbl_gk3009"
        Me.Lbl_gk3009.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk3009.TabIndex = 7
        Me.Lbl_gk3009.Text = "01.000"
        '
        'Lbl_gk3011
        '
        Me.Lbl_gk3011.AutoSize = True
        Me.Lbl_gk3011.Location = New System.Drawing.Point(93, 7)
        Me.Lbl_gk3011.Name = "Lbl_gk3011"
        Me.Lbl_gk3011.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk3011.TabIndex = 6
        Me.Lbl_gk3011.Text = "≦"
        '
        'Lbl_nm3024
        '
        Me.Lbl_nm3024.AutoSize = True
        Me.Lbl_nm3024.Location = New System.Drawing.Point(12, 7)
        Me.Lbl_nm3024.Name = "Lbl_nm3024"
        Me.Lbl_nm3024.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm3024.TabIndex = 5
        Me.Lbl_nm3024.Text = "L ="
        '
        'ShapeContainer37
        '
        Me.ShapeContainer37.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer37.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer37.Name = "ShapeContainer37"
        Me.ShapeContainer37.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3013})
        Me.ShapeContainer37.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer37.TabIndex = 11
        Me.ShapeContainer37.TabStop = False
        '
        'Lin_gm3013
        '
        Me.Lin_gm3013.Name = "Lin_gm3013"
        Me.Lin_gm3013.X1 = 0
        Me.Lin_gm3013.X2 = 203
        Me.Lin_gm3013.Y1 = 22
        Me.Lin_gm3013.Y2 = 0
        '
        'Label468
        '
        Me.Label468.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label468.Location = New System.Drawing.Point(204, 0)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(205, 19)
        Me.Label468.TabIndex = 12
        Me.Label468.Text = "引き抜きせん断に関する照査"
        Me.Label468.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label469
        '
        Me.Label469.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label469.Location = New System.Drawing.Point(204, 42)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(205, 19)
        Me.Label469.TabIndex = 15
        Me.Label469.Text = "杭頭モーメントに対する照査"
        Me.Label469.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel153
        '
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.Lbl_gk3004)
        Me.Panel153.Controls.Add(Me.Lbl_gk3003)
        Me.Panel153.Controls.Add(Me.Lbl_gk3005)
        Me.Panel153.Controls.Add(Me.Lbl_nm3021)
        Me.Panel153.Controls.Add(Me.ShapeContainer35)
        Me.Panel153.Location = New System.Drawing.Point(204, 18)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(205, 25)
        Me.Panel153.TabIndex = 13
        '
        'Lbl_gk3004
        '
        Me.Lbl_gk3004.AutoSize = True
        Me.Lbl_gk3004.Location = New System.Drawing.Point(167, 7)
        Me.Lbl_gk3004.Name = "Lbl_gk3004"
        Me.Lbl_gk3004.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk3004.TabIndex = 8
        Me.Lbl_gk3004.Text = "1.000"
        '
        'Lbl_gk3003
        '
        Me.Lbl_gk3003.AutoSize = True
        Me.Lbl_gk3003.Location = New System.Drawing.Point(98, 7)
        Me.Lbl_gk3003.Name = "Lbl_gk3003"
        Me.Lbl_gk3003.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk3003.TabIndex = 7
        Me.Lbl_gk3003.Text = "01.000"
        '
        'Lbl_gk3005
        '
        Me.Lbl_gk3005.AutoSize = True
        Me.Lbl_gk3005.Location = New System.Drawing.Point(144, 7)
        Me.Lbl_gk3005.Name = "Lbl_gk3005"
        Me.Lbl_gk3005.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk3005.TabIndex = 6
        Me.Lbl_gk3005.Text = "≦"
        '
        'Lbl_nm3021
        '
        Me.Lbl_nm3021.AutoSize = True
        Me.Lbl_nm3021.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_nm3021.Name = "Lbl_nm3021"
        Me.Lbl_nm3021.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm3021.TabIndex = 5
        Me.Lbl_nm3021.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer35
        '
        Me.ShapeContainer35.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer35.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer35.Name = "ShapeContainer35"
        Me.ShapeContainer35.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3011})
        Me.ShapeContainer35.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer35.TabIndex = 9
        Me.ShapeContainer35.TabStop = False
        '
        'Lin_gm3011
        '
        Me.Lin_gm3011.Name = "Lin_gm3011"
        Me.Lin_gm3011.X1 = 0
        Me.Lin_gm3011.X2 = 203
        Me.Lin_gm3011.Y1 = 22
        Me.Lin_gm3011.Y2 = 0
        '
        'Panel154
        '
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.Lbl_nm3023)
        Me.Panel154.Controls.Add(Me.Lbl_gk3007)
        Me.Panel154.Controls.Add(Me.Lbl_gk3006)
        Me.Panel154.Controls.Add(Me.Lbl_gk3008)
        Me.Panel154.Controls.Add(Me.Lbl_nm3022)
        Me.Panel154.Controls.Add(Me.ShapeContainer36)
        Me.Panel154.Location = New System.Drawing.Point(0, 60)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(205, 25)
        Me.Panel154.TabIndex = 14
        '
        'Lbl_nm3023
        '
        Me.Lbl_nm3023.AutoSize = True
        Me.Lbl_nm3023.Location = New System.Drawing.Point(149, 7)
        Me.Lbl_nm3023.Name = "Lbl_nm3023"
        Me.Lbl_nm3023.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm3023.TabIndex = 9
        Me.Lbl_nm3023.Text = "(m)"
        '
        'Lbl_gk3007
        '
        Me.Lbl_gk3007.AutoSize = True
        Me.Lbl_gk3007.Location = New System.Drawing.Point(116, 7)
        Me.Lbl_gk3007.Name = "Lbl_gk3007"
        Me.Lbl_gk3007.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk3007.TabIndex = 8
        Me.Lbl_gk3007.Text = "1.000"
        '
        'Lbl_gk3006
        '
        Me.Lbl_gk3006.AutoSize = True
        Me.Lbl_gk3006.Location = New System.Drawing.Point(47, 7)
        Me.Lbl_gk3006.Name = "Lbl_gk3006"
        Me.Lbl_gk3006.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk3006.TabIndex = 7
        Me.Lbl_gk3006.Text = "01.000"
        '
        'Lbl_gk3008
        '
        Me.Lbl_gk3008.AutoSize = True
        Me.Lbl_gk3008.Location = New System.Drawing.Point(93, 7)
        Me.Lbl_gk3008.Name = "Lbl_gk3008"
        Me.Lbl_gk3008.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk3008.TabIndex = 6
        Me.Lbl_gk3008.Text = "≦"
        '
        'Lbl_nm3022
        '
        Me.Lbl_nm3022.AutoSize = True
        Me.Lbl_nm3022.Location = New System.Drawing.Point(12, 7)
        Me.Lbl_nm3022.Name = "Lbl_nm3022"
        Me.Lbl_nm3022.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm3022.TabIndex = 5
        Me.Lbl_nm3022.Text = "L ="
        '
        'ShapeContainer36
        '
        Me.ShapeContainer36.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer36.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer36.Name = "ShapeContainer36"
        Me.ShapeContainer36.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3012})
        Me.ShapeContainer36.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer36.TabIndex = 10
        Me.ShapeContainer36.TabStop = False
        '
        'Lin_gm3012
        '
        Me.Lin_gm3012.Name = "Lin_gm3012"
        Me.Lin_gm3012.X1 = 0
        Me.Lin_gm3012.X2 = 203
        Me.Lin_gm3012.Y1 = 22
        Me.Lin_gm3012.Y2 = 0
        '
        'Pnl_kt3000
        '
        Me.Pnl_kt3000.Controls.Add(Me.Lbl_ky3000)
        Me.Pnl_kt3000.Controls.Add(Me.Panel162)
        Me.Pnl_kt3000.Controls.Add(Me.Label510)
        Me.Pnl_kt3000.Controls.Add(Me.Label511)
        Me.Pnl_kt3000.Controls.Add(Me.Panel163)
        Me.Pnl_kt3000.Controls.Add(Me.Label517)
        Me.Pnl_kt3000.Controls.Add(Me.Panel164)
        Me.Pnl_kt3000.Controls.Add(Me.Label523)
        Me.Pnl_kt3000.Controls.Add(Me.Label524)
        Me.Pnl_kt3000.Controls.Add(Me.Panel165)
        Me.Pnl_kt3000.Controls.Add(Me.Label530)
        Me.Pnl_kt3000.Controls.Add(Me.Panel166)
        Me.Pnl_kt3000.Controls.Add(Me.Label536)
        Me.Pnl_kt3000.Controls.Add(Me.Panel167)
        Me.Pnl_kt3000.Location = New System.Drawing.Point(14, 55)
        Me.Pnl_kt3000.Name = "Pnl_kt3000"
        Me.Pnl_kt3000.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt3000.TabIndex = 21
        '
        'Lbl_ky3000
        '
        Me.Lbl_ky3000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ky3000.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_ky3000.Name = "Lbl_ky3000"
        Me.Lbl_ky3000.Size = New System.Drawing.Size(116, 55)
        Me.Lbl_ky3000.TabIndex = 27
        Me.Lbl_ky3000.Text = "押込み力に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Lbl_ky3000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel162
        '
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel162.Controls.Add(Me.Lbl_nm3063)
        Me.Panel162.Controls.Add(Me.Lbl_ky3005)
        Me.Panel162.Controls.Add(Me.Lbl_ky3006)
        Me.Panel162.Controls.Add(Me.Lbl_ky3004)
        Me.Panel162.Controls.Add(Me.ShapeContainer67)
        Me.Panel162.Controls.Add(Me.Lbl_nm3062)
        Me.Panel162.Location = New System.Drawing.Point(261, 18)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(147, 37)
        Me.Panel162.TabIndex = 26
        '
        'Lbl_nm3063
        '
        Me.Lbl_nm3063.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3063.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm3063.Name = "Lbl_nm3063"
        Me.Lbl_nm3063.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm3063.TabIndex = 10
        Me.Lbl_nm3063.Text = "2"
        '
        'Lbl_ky3005
        '
        Me.Lbl_ky3005.AutoSize = True
        Me.Lbl_ky3005.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky3005.Name = "Lbl_ky3005"
        Me.Lbl_ky3005.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky3005.TabIndex = 9
        Me.Lbl_ky3005.Text = "τv = **.**"
        '
        'Lbl_ky3006
        '
        Me.Lbl_ky3006.AutoSize = True
        Me.Lbl_ky3006.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky3006.Name = "Lbl_ky3006"
        Me.Lbl_ky3006.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky3006.TabIndex = 6
        Me.Lbl_ky3006.Text = "≦"
        '
        'Lbl_ky3004
        '
        Me.Lbl_ky3004.AutoSize = True
        Me.Lbl_ky3004.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky3004.Name = "Lbl_ky3004"
        Me.Lbl_ky3004.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky3004.TabIndex = 5
        Me.Lbl_ky3004.Text = "τa = **.**"
        '
        'ShapeContainer67
        '
        Me.ShapeContainer67.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer67.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer67.Name = "ShapeContainer67"
        Me.ShapeContainer67.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3021})
        Me.ShapeContainer67.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer67.TabIndex = 12
        Me.ShapeContainer67.TabStop = False
        '
        'Lin_gm3021
        '
        Me.Lin_gm3021.Name = "Lin_gm3021"
        Me.Lin_gm3021.X1 = -1
        Me.Lin_gm3021.X2 = 146
        Me.Lin_gm3021.Y1 = 34
        Me.Lin_gm3021.Y2 = -1
        '
        'Lbl_nm3062
        '
        Me.Lbl_nm3062.AutoSize = True
        Me.Lbl_nm3062.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm3062.Name = "Lbl_nm3062"
        Me.Lbl_nm3062.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm3062.TabIndex = 11
        Me.Lbl_nm3062.Text = "(N/mm )"
        '
        'Label510
        '
        Me.Label510.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label510.Location = New System.Drawing.Point(261, 0)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(147, 19)
        Me.Label510.TabIndex = 25
        Me.Label510.Text = "上部工のせん断応力度"
        Me.Label510.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label511
        '
        Me.Label511.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label511.Location = New System.Drawing.Point(115, 0)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(147, 19)
        Me.Label511.TabIndex = 24
        Me.Label511.Text = "上部工の垂直支圧応力度"
        Me.Label511.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel163
        '
        Me.Panel163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel163.Controls.Add(Me.Lbl_nm3061)
        Me.Panel163.Controls.Add(Me.Lbl_ky3002)
        Me.Panel163.Controls.Add(Me.Lbl_ky3003)
        Me.Panel163.Controls.Add(Me.Lbl_ky3001)
        Me.Panel163.Controls.Add(Me.ShapeContainer66)
        Me.Panel163.Controls.Add(Me.Lbl_nm3060)
        Me.Panel163.Location = New System.Drawing.Point(115, 18)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(147, 37)
        Me.Panel163.TabIndex = 23
        '
        'Lbl_nm3061
        '
        Me.Lbl_nm3061.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3061.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm3061.Name = "Lbl_nm3061"
        Me.Lbl_nm3061.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm3061.TabIndex = 10
        Me.Lbl_nm3061.Text = "2"
        '
        'Lbl_ky3002
        '
        Me.Lbl_ky3002.AutoSize = True
        Me.Lbl_ky3002.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky3002.Name = "Lbl_ky3002"
        Me.Lbl_ky3002.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky3002.TabIndex = 9
        Me.Lbl_ky3002.Text = "σcv = **.**"
        '
        'Lbl_ky3003
        '
        Me.Lbl_ky3003.AutoSize = True
        Me.Lbl_ky3003.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky3003.Name = "Lbl_ky3003"
        Me.Lbl_ky3003.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky3003.TabIndex = 6
        Me.Lbl_ky3003.Text = "≦"
        '
        'Lbl_ky3001
        '
        Me.Lbl_ky3001.AutoSize = True
        Me.Lbl_ky3001.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky3001.Name = "Lbl_ky3001"
        Me.Lbl_ky3001.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky3001.TabIndex = 5
        Me.Lbl_ky3001.Text = "σca = **.**"
        '
        'ShapeContainer66
        '
        Me.ShapeContainer66.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer66.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer66.Name = "ShapeContainer66"
        Me.ShapeContainer66.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3020})
        Me.ShapeContainer66.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer66.TabIndex = 12
        Me.ShapeContainer66.TabStop = False
        '
        'Lin_gm3020
        '
        Me.Lin_gm3020.Name = "Lin_gm3020"
        Me.Lin_gm3020.X1 = -1
        Me.Lin_gm3020.X2 = 146
        Me.Lin_gm3020.Y1 = 34
        Me.Lin_gm3020.Y2 = -1
        '
        'Lbl_nm3060
        '
        Me.Lbl_nm3060.AutoSize = True
        Me.Lbl_nm3060.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm3060.Name = "Lbl_nm3060"
        Me.Lbl_nm3060.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm3060.TabIndex = 11
        Me.Lbl_nm3060.Text = "(N/mm )"
        '
        'Label517
        '
        Me.Label517.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label517.Location = New System.Drawing.Point(0, 90)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(116, 55)
        Me.Label517.TabIndex = 22
        Me.Label517.Text = "水平力及び" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメントに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Label517.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel164
        '
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel164.Controls.Add(Me.Lbl_nm3071)
        Me.Panel164.Controls.Add(Me.Lbl_ky3017)
        Me.Panel164.Controls.Add(Me.Lbl_ky3018)
        Me.Panel164.Controls.Add(Me.Lbl_ky3016)
        Me.Panel164.Controls.Add(Me.ShapeContainer69)
        Me.Panel164.Controls.Add(Me.Lbl_nm3070)
        Me.Panel164.Location = New System.Drawing.Point(261, 108)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(147, 37)
        Me.Panel164.TabIndex = 21
        '
        'Lbl_nm3071
        '
        Me.Lbl_nm3071.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3071.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm3071.Name = "Lbl_nm3071"
        Me.Lbl_nm3071.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm3071.TabIndex = 10
        Me.Lbl_nm3071.Text = "2"
        '
        'Lbl_ky3017
        '
        Me.Lbl_ky3017.AutoSize = True
        Me.Lbl_ky3017.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky3017.Name = "Lbl_ky3017"
        Me.Lbl_ky3017.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky3017.TabIndex = 9
        Me.Lbl_ky3017.Text = "τh = **.**"
        '
        'Lbl_ky3018
        '
        Me.Lbl_ky3018.AutoSize = True
        Me.Lbl_ky3018.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky3018.Name = "Lbl_ky3018"
        Me.Lbl_ky3018.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky3018.TabIndex = 6
        Me.Lbl_ky3018.Text = "≦"
        '
        'Lbl_ky3016
        '
        Me.Lbl_ky3016.AutoSize = True
        Me.Lbl_ky3016.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky3016.Name = "Lbl_ky3016"
        Me.Lbl_ky3016.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky3016.TabIndex = 5
        Me.Lbl_ky3016.Text = "τa = **.**"
        '
        'ShapeContainer69
        '
        Me.ShapeContainer69.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer69.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer69.Name = "ShapeContainer69"
        Me.ShapeContainer69.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3025})
        Me.ShapeContainer69.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer69.TabIndex = 12
        Me.ShapeContainer69.TabStop = False
        '
        'Lin_gm3025
        '
        Me.Lin_gm3025.Name = "Lin_gm3025"
        Me.Lin_gm3025.X1 = -1
        Me.Lin_gm3025.X2 = 146
        Me.Lin_gm3025.Y1 = 34
        Me.Lin_gm3025.Y2 = -1
        '
        'Lbl_nm3070
        '
        Me.Lbl_nm3070.AutoSize = True
        Me.Lbl_nm3070.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm3070.Name = "Lbl_nm3070"
        Me.Lbl_nm3070.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm3070.TabIndex = 11
        Me.Lbl_nm3070.Text = "(N/mm )"
        '
        'Label523
        '
        Me.Label523.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label523.Location = New System.Drawing.Point(261, 90)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(147, 19)
        Me.Label523.TabIndex = 20
        Me.Label523.Text = "上部工の水平支圧応力度"
        Me.Label523.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label524
        '
        Me.Label524.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label524.Location = New System.Drawing.Point(115, 90)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(147, 19)
        Me.Label524.TabIndex = 19
        Me.Label524.Text = "上部工の垂直支圧応力度"
        Me.Label524.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel165
        '
        Me.Panel165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel165.Controls.Add(Me.Lbl_nm3069)
        Me.Panel165.Controls.Add(Me.Lbl_ky3014)
        Me.Panel165.Controls.Add(Me.Lbl_ky3015)
        Me.Panel165.Controls.Add(Me.Lbl_ky3013)
        Me.Panel165.Controls.Add(Me.ShapeContainer68)
        Me.Panel165.Controls.Add(Me.Lbl_nm3068)
        Me.Panel165.Location = New System.Drawing.Point(115, 108)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(147, 37)
        Me.Panel165.TabIndex = 18
        '
        'Lbl_nm3069
        '
        Me.Lbl_nm3069.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3069.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm3069.Name = "Lbl_nm3069"
        Me.Lbl_nm3069.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm3069.TabIndex = 10
        Me.Lbl_nm3069.Text = "2"
        '
        'Lbl_ky3014
        '
        Me.Lbl_ky3014.AutoSize = True
        Me.Lbl_ky3014.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky3014.Name = "Lbl_ky3014"
        Me.Lbl_ky3014.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky3014.TabIndex = 9
        Me.Lbl_ky3014.Text = "σch = **.**"
        '
        'Lbl_ky3015
        '
        Me.Lbl_ky3015.AutoSize = True
        Me.Lbl_ky3015.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky3015.Name = "Lbl_ky3015"
        Me.Lbl_ky3015.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky3015.TabIndex = 6
        Me.Lbl_ky3015.Text = "≦"
        '
        'Lbl_ky3013
        '
        Me.Lbl_ky3013.AutoSize = True
        Me.Lbl_ky3013.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky3013.Name = "Lbl_ky3013"
        Me.Lbl_ky3013.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky3013.TabIndex = 5
        Me.Lbl_ky3013.Text = "σca = **.**"
        '
        'ShapeContainer68
        '
        Me.ShapeContainer68.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer68.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer68.Name = "ShapeContainer68"
        Me.ShapeContainer68.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3024})
        Me.ShapeContainer68.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer68.TabIndex = 12
        Me.ShapeContainer68.TabStop = False
        '
        'Lin_gm3024
        '
        Me.Lin_gm3024.Name = "Lin_gm3024"
        Me.Lin_gm3024.X1 = -1
        Me.Lin_gm3024.X2 = 146
        Me.Lin_gm3024.Y1 = 34
        Me.Lin_gm3024.Y2 = -1
        '
        'Lbl_nm3068
        '
        Me.Lbl_nm3068.AutoSize = True
        Me.Lbl_nm3068.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm3068.Name = "Lbl_nm3068"
        Me.Lbl_nm3068.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm3068.TabIndex = 11
        Me.Lbl_nm3068.Text = "(N/mm )"
        '
        'Label530
        '
        Me.Label530.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label530.Location = New System.Drawing.Point(0, 54)
        Me.Label530.Name = "Label530"
        Me.Label530.Size = New System.Drawing.Size(205, 19)
        Me.Label530.TabIndex = 8
        Me.Label530.Text = "軸方向力に対する照査"
        Me.Label530.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel166
        '
        Me.Panel166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel166.Controls.Add(Me.Lbl_nm3067)
        Me.Panel166.Controls.Add(Me.Lbl_ky3011)
        Me.Panel166.Controls.Add(Me.Lbl_ky3010)
        Me.Panel166.Controls.Add(Me.Lbl_ky3012)
        Me.Panel166.Controls.Add(Me.Lbl_nm3066)
        Me.Panel166.Controls.Add(Me.ShapeContainer53)
        Me.Panel166.Location = New System.Drawing.Point(204, 72)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(204, 19)
        Me.Panel166.TabIndex = 16
        '
        'Lbl_nm3067
        '
        Me.Lbl_nm3067.AutoSize = True
        Me.Lbl_nm3067.Location = New System.Drawing.Point(149, 3)
        Me.Lbl_nm3067.Name = "Lbl_nm3067"
        Me.Lbl_nm3067.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm3067.TabIndex = 10
        Me.Lbl_nm3067.Text = "(m)"
        '
        'Lbl_ky3011
        '
        Me.Lbl_ky3011.AutoSize = True
        Me.Lbl_ky3011.Location = New System.Drawing.Point(116, 3)
        Me.Lbl_ky3011.Name = "Lbl_ky3011"
        Me.Lbl_ky3011.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_ky3011.TabIndex = 8
        Me.Lbl_ky3011.Text = "1.000"
        '
        'Lbl_ky3010
        '
        Me.Lbl_ky3010.AutoSize = True
        Me.Lbl_ky3010.Location = New System.Drawing.Point(47, 3)
        Me.Lbl_ky3010.Name = "Lbl_ky3010"
        Me.Lbl_ky3010.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_ky3010.TabIndex = 7
        Me.Lbl_ky3010.Text = "01.000"
        '
        'Lbl_ky3012
        '
        Me.Lbl_ky3012.AutoSize = True
        Me.Lbl_ky3012.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_ky3012.Name = "Lbl_ky3012"
        Me.Lbl_ky3012.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky3012.TabIndex = 6
        Me.Lbl_ky3012.Text = "≦"
        '
        'Lbl_nm3066
        '
        Me.Lbl_nm3066.AutoSize = True
        Me.Lbl_nm3066.Location = New System.Drawing.Point(12, 3)
        Me.Lbl_nm3066.Name = "Lbl_nm3066"
        Me.Lbl_nm3066.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm3066.TabIndex = 5
        Me.Lbl_nm3066.Text = "L ="
        '
        'ShapeContainer53
        '
        Me.ShapeContainer53.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer53.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer53.Name = "ShapeContainer53"
        Me.ShapeContainer53.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3023})
        Me.ShapeContainer53.Size = New System.Drawing.Size(202, 17)
        Me.ShapeContainer53.TabIndex = 11
        Me.ShapeContainer53.TabStop = False
        '
        'Lin_gm3023
        '
        Me.Lin_gm3023.Name = "Lin_gm3023"
        Me.Lin_gm3023.X1 = -1
        Me.Lin_gm3023.X2 = 203
        Me.Lin_gm3023.Y1 = 16
        Me.Lin_gm3023.Y2 = 0
        '
        'Label536
        '
        Me.Label536.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label536.Location = New System.Drawing.Point(204, 54)
        Me.Label536.Name = "Label536"
        Me.Label536.Size = New System.Drawing.Size(204, 19)
        Me.Label536.TabIndex = 15
        Me.Label536.Text = "杭頭モーメントに対する照査"
        Me.Label536.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel167
        '
        Me.Panel167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel167.Controls.Add(Me.Lbl_nm3065)
        Me.Panel167.Controls.Add(Me.Lbl_ky3008)
        Me.Panel167.Controls.Add(Me.Lbl_ky3007)
        Me.Panel167.Controls.Add(Me.Lbl_ky3009)
        Me.Panel167.Controls.Add(Me.Lbl_nm3064)
        Me.Panel167.Controls.Add(Me.ShapeContainer52)
        Me.Panel167.Location = New System.Drawing.Point(0, 72)
        Me.Panel167.Name = "Panel167"
        Me.Panel167.Size = New System.Drawing.Size(205, 19)
        Me.Panel167.TabIndex = 14
        '
        'Lbl_nm3065
        '
        Me.Lbl_nm3065.AutoSize = True
        Me.Lbl_nm3065.Location = New System.Drawing.Point(149, 2)
        Me.Lbl_nm3065.Name = "Lbl_nm3065"
        Me.Lbl_nm3065.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm3065.TabIndex = 9
        Me.Lbl_nm3065.Text = "(m)"
        '
        'Lbl_ky3008
        '
        Me.Lbl_ky3008.AutoSize = True
        Me.Lbl_ky3008.Location = New System.Drawing.Point(116, 3)
        Me.Lbl_ky3008.Name = "Lbl_ky3008"
        Me.Lbl_ky3008.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_ky3008.TabIndex = 8
        Me.Lbl_ky3008.Text = "1.000"
        '
        'Lbl_ky3007
        '
        Me.Lbl_ky3007.AutoSize = True
        Me.Lbl_ky3007.Location = New System.Drawing.Point(47, 3)
        Me.Lbl_ky3007.Name = "Lbl_ky3007"
        Me.Lbl_ky3007.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_ky3007.TabIndex = 7
        Me.Lbl_ky3007.Text = "01.000"
        '
        'Lbl_ky3009
        '
        Me.Lbl_ky3009.AutoSize = True
        Me.Lbl_ky3009.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_ky3009.Name = "Lbl_ky3009"
        Me.Lbl_ky3009.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky3009.TabIndex = 6
        Me.Lbl_ky3009.Text = "≦"
        '
        'Lbl_nm3064
        '
        Me.Lbl_nm3064.AutoSize = True
        Me.Lbl_nm3064.Location = New System.Drawing.Point(12, 3)
        Me.Lbl_nm3064.Name = "Lbl_nm3064"
        Me.Lbl_nm3064.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm3064.TabIndex = 5
        Me.Lbl_nm3064.Text = "L ="
        '
        'ShapeContainer52
        '
        Me.ShapeContainer52.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer52.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer52.Name = "ShapeContainer52"
        Me.ShapeContainer52.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3022})
        Me.ShapeContainer52.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer52.TabIndex = 10
        Me.ShapeContainer52.TabStop = False
        '
        'Lin_gm3022
        '
        Me.Lin_gm3022.Name = "Lin_gm3022"
        Me.Lin_gm3022.X1 = -1
        Me.Lin_gm3022.X2 = 203
        Me.Lin_gm3022.Y1 = 16
        Me.Lin_gm3022.Y2 = 0
        '
        'Pnl_kt3002
        '
        Me.Pnl_kt3002.Controls.Add(Me.Label479)
        Me.Pnl_kt3002.Controls.Add(Me.Panel0)
        Me.Pnl_kt3002.Controls.Add(Me.Label484)
        Me.Pnl_kt3002.Controls.Add(Me.Label485)
        Me.Pnl_kt3002.Controls.Add(Me.Panel157)
        Me.Pnl_kt3002.Controls.Add(Me.Panel1)
        Me.Pnl_kt3002.Controls.Add(Me.Label494)
        Me.Pnl_kt3002.Controls.Add(Me.Label495)
        Me.Pnl_kt3002.Controls.Add(Me.Panel159)
        Me.Pnl_kt3002.Controls.Add(Me.Panel160)
        Me.Pnl_kt3002.Location = New System.Drawing.Point(268, 146)
        Me.Pnl_kt3002.Name = "Pnl_kt3002"
        Me.Pnl_kt3002.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt3002.TabIndex = 19
        '
        'Label479
        '
        Me.Label479.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label479.Location = New System.Drawing.Point(0, 0)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(205, 19)
        Me.Label479.TabIndex = 5
        Me.Label479.Text = "押し抜きせん断に関する照査"
        Me.Label479.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel0
        '
        Me.Panel0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel0.Controls.Add(Me.Lbl_gH3013)
        Me.Panel0.Controls.Add(Me.Lbl_gH3012)
        Me.Panel0.Controls.Add(Me.Lbl_gH3014)
        Me.Panel0.Controls.Add(Me.Lbl_nm3044)
        Me.Panel0.Controls.Add(Me.ShapeContainer21)
        Me.Panel0.Location = New System.Drawing.Point(0, 126)
        Me.Panel0.Name = "Panel0"
        Me.Panel0.Size = New System.Drawing.Size(409, 19)
        Me.Panel0.TabIndex = 18
        '
        'Lbl_gH3013
        '
        Me.Lbl_gH3013.AutoSize = True
        Me.Lbl_gH3013.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH3013.Name = "Lbl_gH3013"
        Me.Lbl_gH3013.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH3013.TabIndex = 8
        Me.Lbl_gH3013.Text = "1.000"
        '
        'Lbl_gH3012
        '
        Me.Lbl_gH3012.AutoSize = True
        Me.Lbl_gH3012.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH3012.Name = "Lbl_gH3012"
        Me.Lbl_gH3012.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH3012.TabIndex = 7
        Me.Lbl_gH3012.Text = "01.000"
        '
        'Lbl_gH3014
        '
        Me.Lbl_gH3014.AutoSize = True
        Me.Lbl_gH3014.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH3014.Name = "Lbl_gH3014"
        Me.Lbl_gH3014.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH3014.TabIndex = 6
        Me.Lbl_gH3014.Text = "≦"
        '
        'Lbl_nm3044
        '
        Me.Lbl_nm3044.AutoSize = True
        Me.Lbl_nm3044.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm3044.Name = "Lbl_nm3044"
    End Sub

End Class
