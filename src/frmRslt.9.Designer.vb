Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.Lbl_nm3044.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_nm3044.TabIndex = 5
        Me.Lbl_nm3044.Text = "γi・Sd・Vud ="
        Me.ShapeContainer21.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer21.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer21.Name = "ShapeContainer21"
        Me.ShapeContainer21.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3004})
        Me.ShapeContainer21.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer21.TabIndex = 9
        Me.ShapeContainer21.TabStop = False
        '
        'Lin_gm3004
        '
        Me.Lin_gm3004.Name = "Lin_gm3004"
        Me.Lin_gm3004.X1 = -1
        Me.Lin_gm3004.X2 = 407
        Me.Lin_gm3004.Y1 = 16
        Me.Lin_gm3004.Y2 = 0
        '
        'Label484
        '
        Me.Label484.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label484.Location = New System.Drawing.Point(0, 36)
        Me.Label484.Name = "Label484"
        Me.Label484.Size = New System.Drawing.Size(409, 19)
        Me.Label484.TabIndex = 8
        Me.Label484.Text = "軸方向力に対する照査"
        Me.Label484.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label485
        '
        Me.Label485.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label485.Location = New System.Drawing.Point(0, 108)
        Me.Label485.Name = "Label485"
        Me.Label485.Size = New System.Drawing.Size(409, 19)
        Me.Label485.TabIndex = 17
        Me.Label485.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label485.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel157
        '
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.Lbl_gH3001)
        Me.Panel157.Controls.Add(Me.Lbl_gH3000)
        Me.Panel157.Controls.Add(Me.Lbl_gH3002)
        Me.Panel157.Controls.Add(Me.Lbl_nm3040)
        Me.Panel157.Controls.Add(Me.ShapeContainer8)
        Me.Panel157.Location = New System.Drawing.Point(0, 18)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(205, 19)
        Me.Panel157.TabIndex = 11
        '
        'Lbl_gH3001
        '
        Me.Lbl_gH3001.AutoSize = True
        Me.Lbl_gH3001.Location = New System.Drawing.Point(167, 3)
        Me.Lbl_gH3001.Name = "Lbl_gH3001"
        Me.Lbl_gH3001.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH3001.TabIndex = 8
        Me.Lbl_gH3001.Text = "1.000"
        '
        'Lbl_gH3000
        '
        Me.Lbl_gH3000.AutoSize = True
        Me.Lbl_gH3000.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gH3000.Name = "Lbl_gH3000"
        Me.Lbl_gH3000.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH3000.TabIndex = 7
        Me.Lbl_gH3000.Text = "01.000"
        '
        'Lbl_gH3002
        '
        Me.Lbl_gH3002.AutoSize = True
        Me.Lbl_gH3002.Location = New System.Drawing.Point(144, 3)
        Me.Lbl_gH3002.Name = "Lbl_gH3002"
        Me.Lbl_gH3002.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH3002.TabIndex = 6
        Me.Lbl_gH3002.Text = "≦"
        '
        'Lbl_nm3040
        '
        Me.Lbl_nm3040.AutoSize = True
        Me.Lbl_nm3040.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_nm3040.Name = "Lbl_nm3040"
        Me.Lbl_nm3040.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm3040.TabIndex = 5
        Me.Lbl_nm3040.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer8
        '
        Me.ShapeContainer8.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer8.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer8.Name = "ShapeContainer8"
        Me.ShapeContainer8.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3000})
        Me.ShapeContainer8.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer8.TabIndex = 9
        Me.ShapeContainer8.TabStop = False
        '
        'Lin_gm3000
        '
        Me.Lin_gm3000.Name = "Lin_gm3000"
        Me.Lin_gm3000.X1 = -1
        Me.Lin_gm3000.X2 = 203
        Me.Lin_gm3000.Y1 = 16
        Me.Lin_gm3000.Y2 = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lbl_gH3010)
        Me.Panel1.Controls.Add(Me.Lbl_gH3009)
        Me.Panel1.Controls.Add(Me.Lbl_gH3011)
        Me.Panel1.Controls.Add(Me.Lbl_nm3043)
        Me.Panel1.Controls.Add(Me.ShapeContainer20)
        Me.Panel1.Location = New System.Drawing.Point(0, 90)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(409, 19)
        Me.Panel1.TabIndex = 16
        '
        'Lbl_gH3010
        '
        Me.Lbl_gH3010.AutoSize = True
        Me.Lbl_gH3010.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH3010.Name = "Lbl_gH3010"
        Me.Lbl_gH3010.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH3010.TabIndex = 8
        Me.Lbl_gH3010.Text = "1.000"
        '
        'Lbl_gH3009
        '
        Me.Lbl_gH3009.AutoSize = True
        Me.Lbl_gH3009.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH3009.Name = "Lbl_gH3009"
        Me.Lbl_gH3009.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH3009.TabIndex = 7
        Me.Lbl_gH3009.Text = "01.000"
        '
        'Lbl_gH3011
        '
        Me.Lbl_gH3011.AutoSize = True
        Me.Lbl_gH3011.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH3011.Name = "Lbl_gH3011"
        Me.Lbl_gH3011.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH3011.TabIndex = 6
        Me.Lbl_gH3011.Text = "≦"
        '
        'Lbl_nm3043
        '
        Me.Lbl_nm3043.AutoSize = True
        Me.Lbl_nm3043.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm3043.Name = "Lbl_nm3043"
        Me.Lbl_nm3043.Size = New System.Drawing.Size(78, 12)
        Me.Lbl_nm3043.TabIndex = 5
        Me.Lbl_nm3043.Text = "γi・Md・Mud ="
        '
        'ShapeContainer20
        '
        Me.ShapeContainer20.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer20.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer20.Name = "ShapeContainer20"
        Me.ShapeContainer20.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3003})
        Me.ShapeContainer20.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer20.TabIndex = 9
        Me.ShapeContainer20.TabStop = False
        '
        'Lin_gm3003
        '
        Me.Lin_gm3003.Name = "Lin_gm3003"
        Me.Lin_gm3003.X1 = -1
        Me.Lin_gm3003.X2 = 407
        Me.Lin_gm3003.Y1 = 16
        Me.Lin_gm3003.Y2 = 0
        '
        'Label494
        '
        Me.Label494.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label494.Location = New System.Drawing.Point(204, 0)
        Me.Label494.Name = "Label494"
        Me.Label494.Size = New System.Drawing.Size(205, 19)
        Me.Label494.TabIndex = 12
        Me.Label494.Text = "引き抜きせん断に関する照査"
        Me.Label494.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label495
        '
        Me.Label495.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label495.Location = New System.Drawing.Point(0, 72)
        Me.Label495.Name = "Label495"
        Me.Label495.Size = New System.Drawing.Size(409, 19)
        Me.Label495.TabIndex = 15
        Me.Label495.Text = "杭頭モーメントに対する照査"
        Me.Label495.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel159
        '
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.Lbl_gH3004)
        Me.Panel159.Controls.Add(Me.Lbl_gH3003)
        Me.Panel159.Controls.Add(Me.Lbl_gH3005)
        Me.Panel159.Controls.Add(Me.Lbl_nm3041)
        Me.Panel159.Controls.Add(Me.ShapeContainer9)
        Me.Panel159.Location = New System.Drawing.Point(204, 18)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(205, 19)
        Me.Panel159.TabIndex = 13
        '
        'Lbl_gH3004
        '
        Me.Lbl_gH3004.AutoSize = True
        Me.Lbl_gH3004.Location = New System.Drawing.Point(167, 3)
        Me.Lbl_gH3004.Name = "Lbl_gH3004"
        Me.Lbl_gH3004.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH3004.TabIndex = 8
        Me.Lbl_gH3004.Text = "1.000"
        '
        'Lbl_gH3003
        '
        Me.Lbl_gH3003.AutoSize = True
        Me.Lbl_gH3003.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gH3003.Name = "Lbl_gH3003"
        Me.Lbl_gH3003.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH3003.TabIndex = 7
        Me.Lbl_gH3003.Text = "01.000"
        '
        'Lbl_gH3005
        '
        Me.Lbl_gH3005.AutoSize = True
        Me.Lbl_gH3005.Location = New System.Drawing.Point(144, 3)
        Me.Lbl_gH3005.Name = "Lbl_gH3005"
        Me.Lbl_gH3005.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH3005.TabIndex = 6
        Me.Lbl_gH3005.Text = "≦"
        '
        'Lbl_nm3041
        '
        Me.Lbl_nm3041.AutoSize = True
        Me.Lbl_nm3041.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_nm3041.Name = "Lbl_nm3041"
        Me.Lbl_nm3041.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm3041.TabIndex = 5
        Me.Lbl_nm3041.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer9
        '
        Me.ShapeContainer9.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer9.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer9.Name = "ShapeContainer9"
        Me.ShapeContainer9.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3001})
        Me.ShapeContainer9.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer9.TabIndex = 9
        Me.ShapeContainer9.TabStop = False
        '
        'Lin_gm3001
        '
        Me.Lin_gm3001.Name = "Lin_gm3001"
        Me.Lin_gm3001.X1 = -1
        Me.Lin_gm3001.X2 = 203
        Me.Lin_gm3001.Y1 = 16
        Me.Lin_gm3001.Y2 = 0
        '
        'Panel160
        '
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.Lbl_gH3007)
        Me.Panel160.Controls.Add(Me.Lbl_gH3006)
        Me.Panel160.Controls.Add(Me.Lbl_gH3008)
        Me.Panel160.Controls.Add(Me.Lbl_nm3042)
        Me.Panel160.Controls.Add(Me.ShapeContainer19)
        Me.Panel160.Location = New System.Drawing.Point(0, 54)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(409, 19)
        Me.Panel160.TabIndex = 14
        '
        'Lbl_gH3007
        '
        Me.Lbl_gH3007.AutoSize = True
        Me.Lbl_gH3007.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH3007.Name = "Lbl_gH3007"
        Me.Lbl_gH3007.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH3007.TabIndex = 8
        Me.Lbl_gH3007.Text = "1.000"
        '
        'Lbl_gH3006
        '
        Me.Lbl_gH3006.AutoSize = True
        Me.Lbl_gH3006.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH3006.Name = "Lbl_gH3006"
        Me.Lbl_gH3006.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH3006.TabIndex = 7
        Me.Lbl_gH3006.Text = "01.000"
        '
        'Lbl_gH3008
        '
        Me.Lbl_gH3008.AutoSize = True
        Me.Lbl_gH3008.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH3008.Name = "Lbl_gH3008"
        Me.Lbl_gH3008.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH3008.TabIndex = 6
        Me.Lbl_gH3008.Text = "≦"
        '
        'Lbl_nm3042
        '
        Me.Lbl_nm3042.AutoSize = True
        Me.Lbl_nm3042.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm3042.Name = "Lbl_nm3042"
        Me.Lbl_nm3042.Size = New System.Drawing.Size(74, 12)
        Me.Lbl_nm3042.TabIndex = 5
        Me.Lbl_nm3042.Text = "γi・Pd・Pud ="
        '
        'ShapeContainer19
        '
        Me.ShapeContainer19.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer19.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer19.Name = "ShapeContainer19"
        Me.ShapeContainer19.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3002})
        Me.ShapeContainer19.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer19.TabIndex = 9
        Me.ShapeContainer19.TabStop = False
        '
        'Lin_gm3002
        '
        Me.Lin_gm3002.Name = "Lin_gm3002"
        Me.Lin_gm3002.X1 = -1
        Me.Lin_gm3002.X2 = 407
        Me.Lin_gm3002.Y1 = 16
        Me.Lin_gm3002.Y2 = 0
        '
        'Lbl_gm3020
        '
        Me.Lbl_gm3020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3020.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm3020.Name = "Lbl_gm3020"
        Me.Lbl_gm3020.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm3020.TabIndex = 4
        Me.Lbl_gm3020.Text = "Label28"
        Me.Lbl_gm3020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm3001
        '
        Me.Pnl_gm3001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3001.Controls.Add(Me.Btn_gm307)
        Me.Pnl_gm3001.Controls.Add(Me.Btn_gm306)
        Me.Pnl_gm3001.Controls.Add(Me.Btn_gm305)
        Me.Pnl_gm3001.Controls.Add(Me.Btn_gm304)
        Me.Pnl_gm3001.Controls.Add(Me.Cmb_gm301)
        Me.Pnl_gm3001.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm3001.Name = "Pnl_gm3001"
        Me.Pnl_gm3001.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm3001.TabIndex = 0
        '
        'Btn_gm307
        '
        Me.Btn_gm307.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm307.Name = "Btn_gm307"
        Me.Btn_gm307.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm307.TabIndex = 8
        Me.Btn_gm307.Text = ">>"
        Me.Btn_gm307.UseVisualStyleBackColor = True
        '
        'Btn_gm306
        '
        Me.Btn_gm306.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm306.Name = "Btn_gm306"
        Me.Btn_gm306.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm306.TabIndex = 7
        Me.Btn_gm306.Text = ">"
        Me.Btn_gm306.UseVisualStyleBackColor = True
        '
        'Btn_gm305
        '
        Me.Btn_gm305.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm305.Name = "Btn_gm305"
        Me.Btn_gm305.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm305.TabIndex = 6
        Me.Btn_gm305.Text = "<"
        Me.Btn_gm305.UseVisualStyleBackColor = True
        '
        'Btn_gm304
        '
        Me.Btn_gm304.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm304.Name = "Btn_gm304"
        Me.Btn_gm304.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm304.TabIndex = 5
        Me.Btn_gm304.Text = "<<"
        Me.Btn_gm304.UseVisualStyleBackColor = True
        '
        'Cmb_gm301
        '
        Me.Cmb_gm301.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm301.FormattingEnabled = True
        Me.Cmb_gm301.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm301.Name = "Cmb_gm301"
        Me.Cmb_gm301.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm301.TabIndex = 1
        '
        'Tab_P042
        '
        Me.Tab_P042.Controls.Add(Me.Panel107)
        Me.Tab_P042.Controls.Add(Me.Panel169)
        Me.Tab_P042.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P042.Name = "Tab_P042"
        Me.Tab_P042.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P042.TabIndex = 2
        Me.Tab_P042.Text = "根入れ長"
        Me.Tab_P042.UseVisualStyleBackColor = True
        '
        'Panel107
        '
        Me.Panel107.Controls.Add(Me.Lbl_gmKnt3002)
        Me.Panel107.Location = New System.Drawing.Point(122, 220)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(204, 23)
        Me.Panel107.TabIndex = 8
        Me.Panel107.Visible = False
        '
        'Lbl_gmKnt3002
        '
        Me.Lbl_gmKnt3002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3002.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt3002.Name = "Lbl_gmKnt3002"
        Me.Lbl_gmKnt3002.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt3002.TabIndex = 6
        Me.Lbl_gmKnt3002.Text = "14/14"
        Me.Lbl_gmKnt3002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel169
        '
        Me.Panel169.Controls.Add(Me.Panel170)
        Me.Panel169.Controls.Add(Me.Lbl_gm3021)
        Me.Panel169.Controls.Add(Me.Pnl_gm3002)
        Me.Panel169.Location = New System.Drawing.Point(122, 6)
        Me.Panel169.Name = "Panel169"
        Me.Panel169.Size = New System.Drawing.Size(415, 198)
        Me.Panel169.TabIndex = 5
        '
        'Panel170
        '
        Me.Panel170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel170.Controls.Add(Me.Pnl_gm3011)
        Me.Panel170.Controls.Add(Me.Pnl_gm3010)
        Me.Panel170.Location = New System.Drawing.Point(3, 48)
        Me.Panel170.Name = "Panel170"
        Me.Panel170.Size = New System.Drawing.Size(409, 145)
        Me.Panel170.TabIndex = 10
        '
        'Pnl_gm3011
        '
        Me.Pnl_gm3011.Controls.Add(Me.Panel178)
        Me.Pnl_gm3011.Controls.Add(Me.Panel182)
        Me.Pnl_gm3011.Controls.Add(Me.Label23)
        Me.Pnl_gm3011.Location = New System.Drawing.Point(45, 76)
        Me.Pnl_gm3011.Name = "Pnl_gm3011"
        Me.Pnl_gm3011.Size = New System.Drawing.Size(311, 42)
        Me.Pnl_gm3011.TabIndex = 15
        '
        'Panel178
        '
        Me.Panel178.Controls.Add(Me.Lbl_gm3064)
        Me.Panel178.Controls.Add(Me.Lbl_nm3048)
        Me.Panel178.Controls.Add(Me.Lbl_gm3063)
        Me.Panel178.Controls.Add(Me.Lbl_gm3065)
        Me.Panel178.Location = New System.Drawing.Point(80, 3)
        Me.Panel178.Name = "Panel178"
        Me.Panel178.Size = New System.Drawing.Size(214, 18)
        Me.Panel178.TabIndex = 14
        '
        'Lbl_gm3064
        '
        Me.Lbl_gm3064.AutoSize = True
        Me.Lbl_gm3064.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm3064.Name = "Lbl_gm3064"
        Me.Lbl_gm3064.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3064.TabIndex = 7
        Me.Lbl_gm3064.Text = "***.***"
        '
        'Lbl_nm3048
        '
        Me.Lbl_nm3048.AutoSize = True
        Me.Lbl_nm3048.Location = New System.Drawing.Point(185, 3)
        Me.Lbl_nm3048.Name = "Lbl_nm3048"
        Me.Lbl_nm3048.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm3048.TabIndex = 9
        Me.Lbl_nm3048.Text = "(m)"
        '
        'Lbl_gm3063
        '
        Me.Lbl_gm3063.AutoSize = True
        Me.Lbl_gm3063.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm3063.Name = "Lbl_gm3063"
        Me.Lbl_gm3063.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3063.TabIndex = 5
        Me.Lbl_gm3063.Text = "***.***"
        '
        'Lbl_gm3065
        '
        Me.Lbl_gm3065.AutoSize = True
        Me.Lbl_gm3065.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm3065.Name = "Lbl_gm3065"
        Me.Lbl_gm3065.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3065.TabIndex = 6
        Me.Lbl_gm3065.Text = "≦"
        '
        'Panel182
        '
        Me.Panel182.Controls.Add(Me.Lbl_gm3067)
        Me.Panel182.Controls.Add(Me.Lbl_gm3066)
        Me.Panel182.Controls.Add(Me.Lbl_nm3047)
        Me.Panel182.Controls.Add(Me.Lbl_gm3068)
        Me.Panel182.Location = New System.Drawing.Point(80, 21)
        Me.Panel182.Name = "Panel182"
        Me.Panel182.Size = New System.Drawing.Size(214, 18)
        Me.Panel182.TabIndex = 15
        '
        'Lbl_gm3067
        '
        Me.Lbl_gm3067.AutoSize = True
        Me.Lbl_gm3067.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm3067.Name = "Lbl_gm3067"
        Me.Lbl_gm3067.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3067.TabIndex = 7
        Me.Lbl_gm3067.Text = "***.***"
        '
        'Lbl_gm3066
        '
        Me.Lbl_gm3066.AutoSize = True
        Me.Lbl_gm3066.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm3066.Name = "Lbl_gm3066"
        Me.Lbl_gm3066.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3066.TabIndex = 5
        Me.Lbl_gm3066.Text = "***.***"
        '
        'Lbl_nm3047
        '
        Me.Lbl_nm3047.AutoSize = True
        Me.Lbl_nm3047.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_nm3047.Name = "Lbl_nm3047"
        Me.Lbl_nm3047.Size = New System.Drawing.Size(33, 12)
        Me.Lbl_nm3047.TabIndex = 8
        Me.Lbl_nm3047.Text = "  L = "
        '
        'Lbl_gm3068
        '
        Me.Lbl_gm3068.AutoSize = True
        Me.Lbl_gm3068.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm3068.Name = "Lbl_gm3068"
        Me.Lbl_gm3068.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3068.TabIndex = 6
        Me.Lbl_gm3068.Text = "≦"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "継手位置"
        '
        'Pnl_gm3010
        '
        Me.Pnl_gm3010.Controls.Add(Me.Label25)
        Me.Pnl_gm3010.Controls.Add(Me.Panel171)
        Me.Pnl_gm3010.Controls.Add(Me.Panel130)
        Me.Pnl_gm3010.Location = New System.Drawing.Point(45, 28)
        Me.Pnl_gm3010.Name = "Pnl_gm3010"
        Me.Pnl_gm3010.Size = New System.Drawing.Size(311, 42)
        Me.Pnl_gm3010.TabIndex = 14
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(14, 14)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 12)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "根入れ長"
        '
        'Panel171
        '
        Me.Panel171.Controls.Add(Me.Lbl_gm3023)
        Me.Panel171.Controls.Add(Me.Lbl_nm3046)
        Me.Panel171.Controls.Add(Me.Lbl_gm3022)
        Me.Panel171.Controls.Add(Me.Lbl_gm3024)
        Me.Panel171.Location = New System.Drawing.Point(80, 3)
        Me.Panel171.Name = "Panel171"
        Me.Panel171.Size = New System.Drawing.Size(214, 18)
        Me.Panel171.TabIndex = 10
        '
        'Lbl_gm3023
        '
        Me.Lbl_gm3023.AutoSize = True
        Me.Lbl_gm3023.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm3023.Name = "Lbl_gm3023"
        Me.Lbl_gm3023.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3023.TabIndex = 7
        Me.Lbl_gm3023.Text = "***.***"
        '
        'Lbl_nm3046
        '
        Me.Lbl_nm3046.AutoSize = True
        Me.Lbl_nm3046.Location = New System.Drawing.Point(185, 3)
        Me.Lbl_nm3046.Name = "Lbl_nm3046"
        Me.Lbl_nm3046.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm3046.TabIndex = 9
        Me.Lbl_nm3046.Text = "(m)"
        '
        'Lbl_gm3022
        '
        Me.Lbl_gm3022.AutoSize = True
        Me.Lbl_gm3022.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm3022.Name = "Lbl_gm3022"
        Me.Lbl_gm3022.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3022.TabIndex = 5
        Me.Lbl_gm3022.Text = "***.***"
        '
        'Lbl_gm3024
        '
        Me.Lbl_gm3024.AutoSize = True
        Me.Lbl_gm3024.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm3024.Name = "Lbl_gm3024"
        Me.Lbl_gm3024.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3024.TabIndex = 6
        Me.Lbl_gm3024.Text = "≦"
        '
        'Panel130
        '
        Me.Panel130.Controls.Add(Me.Lbl_gm3061)
        Me.Panel130.Controls.Add(Me.Lbl_gm3060)
        Me.Panel130.Controls.Add(Me.Lbl_gm3062)
        Me.Panel130.Controls.Add(Me.Lbl_nm3045)
        Me.Panel130.Location = New System.Drawing.Point(80, 21)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(214, 18)
        Me.Panel130.TabIndex = 12
        '
        'Lbl_gm3061
        '
        Me.Lbl_gm3061.AutoSize = True
        Me.Lbl_gm3061.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm3061.Name = "Lbl_gm3061"
        Me.Lbl_gm3061.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3061.TabIndex = 7
        Me.Lbl_gm3061.Text = "***.***"
        '
        'Lbl_gm3060
        '
        Me.Lbl_gm3060.AutoSize = True
        Me.Lbl_gm3060.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm3060.Name = "Lbl_gm3060"
        Me.Lbl_gm3060.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3060.TabIndex = 5
        Me.Lbl_gm3060.Text = "***.***"
        '
        'Lbl_gm3062
        '
        Me.Lbl_gm3062.AutoSize = True
        Me.Lbl_gm3062.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm3062.Name = "Lbl_gm3062"
        Me.Lbl_gm3062.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3062.TabIndex = 6
        Me.Lbl_gm3062.Text = "≦"
        '
        'Lbl_nm3045
        '
        Me.Lbl_nm3045.AutoSize = True
        Me.Lbl_nm3045.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_nm3045.Name = "Lbl_nm3045"
        Me.Lbl_nm3045.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_nm3045.TabIndex = 8
        Me.Lbl_nm3045.Text = "3.0/β="
        '
        'Lbl_gm3021
        '
        Me.Lbl_gm3021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3021.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm3021.Name = "Lbl_gm3021"
        Me.Lbl_gm3021.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm3021.TabIndex = 4
        Me.Lbl_gm3021.Text = "Label43"
        Me.Lbl_gm3021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm3002
        '
        Me.Pnl_gm3002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3002.Controls.Add(Me.Btn_gm311)
        Me.Pnl_gm3002.Controls.Add(Me.Btn_gm310)
        Me.Pnl_gm3002.Controls.Add(Me.Btn_gm309)
        Me.Pnl_gm3002.Controls.Add(Me.Btn_gm308)
        Me.Pnl_gm3002.Controls.Add(Me.Cmb_gm302)
        Me.Pnl_gm3002.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm3002.Name = "Pnl_gm3002"
        Me.Pnl_gm3002.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm3002.TabIndex = 0
        '
        'Btn_gm311
        '
        Me.Btn_gm311.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm311.Name = "Btn_gm311"
        Me.Btn_gm311.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm311.TabIndex = 8
        Me.Btn_gm311.Text = ">>"
        Me.Btn_gm311.UseVisualStyleBackColor = True
        '
        'Btn_gm310
        '
        Me.Btn_gm310.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm310.Name = "Btn_gm310"
        Me.Btn_gm310.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm310.TabIndex = 7
        Me.Btn_gm310.Text = ">"
        Me.Btn_gm310.UseVisualStyleBackColor = True
        '
        'Btn_gm309
        '
        Me.Btn_gm309.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm309.Name = "Btn_gm309"
        Me.Btn_gm309.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm309.TabIndex = 6
        Me.Btn_gm309.Text = "<"
        Me.Btn_gm309.UseVisualStyleBackColor = True
        '
        'Btn_gm308
        '
        Me.Btn_gm308.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm308.Name = "Btn_gm308"
        Me.Btn_gm308.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm308.TabIndex = 5
        Me.Btn_gm308.Text = "<<"
        Me.Btn_gm308.UseVisualStyleBackColor = True
        '
        'Cmb_gm302
        '
        Me.Cmb_gm302.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm302.FormattingEnabled = True
        Me.Cmb_gm302.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm302.Name = "Cmb_gm302"
        Me.Cmb_gm302.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm302.TabIndex = 1
        '
        'Tab_P043
        '
        Me.Tab_P043.Controls.Add(Me.Panel115)
        Me.Tab_P043.Controls.Add(Me.Panel173)
        Me.Tab_P043.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P043.Name = "Tab_P043"
        Me.Tab_P043.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P043.TabIndex = 3
        Me.Tab_P043.Text = "負の周面摩擦"
        Me.Tab_P043.UseVisualStyleBackColor = True
        '
        'Panel115
        '
        Me.Panel115.Controls.Add(Me.Lbl_gmKnt3003)
        Me.Panel115.Location = New System.Drawing.Point(122, 220)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(204, 23)
        Me.Panel115.TabIndex = 8
        Me.Panel115.Visible = False
        '
        'Lbl_gmKnt3003
        '
        Me.Lbl_gmKnt3003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3003.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt3003.Name = "Lbl_gmKnt3003"
        Me.Lbl_gmKnt3003.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt3003.TabIndex = 6
        Me.Lbl_gmKnt3003.Text = "14/14"
        Me.Lbl_gmKnt3003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel173
        '
        Me.Panel173.Controls.Add(Me.Panel174)
        Me.Panel173.Controls.Add(Me.Panel175)
        Me.Panel173.Controls.Add(Me.Lbl_gm3025)
        Me.Panel173.Controls.Add(Me.Pnl_gm3003)
        Me.Panel173.Location = New System.Drawing.Point(122, 6)
        Me.Panel173.Name = "Panel173"
        Me.Panel173.Size = New System.Drawing.Size(415, 198)
        Me.Panel173.TabIndex = 5
        '
        'Panel174
        '
        Me.Panel174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel174.Controls.Add(Me.Lbl_nm3054)
        Me.Panel174.Controls.Add(Me.Lbl_nm3053)
        Me.Panel174.Controls.Add(Me.Lbl_nm3055)
        Me.Panel174.Controls.Add(Me.Lbl_gm3030)
        Me.Panel174.Controls.Add(Me.Lbl_gm3031)
        Me.Panel174.Controls.Add(Me.Lbl_gm3029)
        Me.Panel174.Controls.Add(Me.ShapeContainer75)
        Me.Panel174.Location = New System.Drawing.Point(3, 120)
        Me.Panel174.Name = "Panel174"
        Me.Panel174.Size = New System.Drawing.Size(409, 73)
        Me.Panel174.TabIndex = 12
        '
        'Lbl_nm3054
        '
        Me.Lbl_nm3054.AutoSize = True
        Me.Lbl_nm3054.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3054.Location = New System.Drawing.Point(156, 34)
        Me.Lbl_nm3054.Name = "Lbl_nm3054"
        Me.Lbl_nm3054.Size = New System.Drawing.Size(17, 9)
        Me.Lbl_nm3054.TabIndex = 10
        Me.Lbl_nm3054.Text = "σf"
        '
        'Lbl_nm3053
        '
        Me.Lbl_nm3053.AutoSize = True
        Me.Lbl_nm3053.Location = New System.Drawing.Point(147, 28)
        Me.Lbl_nm3053.Name = "Lbl_nm3053"
        Me.Lbl_nm3053.Size = New System.Drawing.Size(136, 12)
        Me.Lbl_nm3053.TabIndex = 9
        Me.Lbl_nm3053.Text = "γ   ・σf・Ae - Rnf,max ="
        '
        'Lbl_nm3055
        '
        Me.Lbl_nm3055.AutoSize = True
        Me.Lbl_nm3055.Location = New System.Drawing.Point(358, 29)
        Me.Lbl_nm3055.Name = "Lbl_nm3055"
        Me.Lbl_nm3055.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_nm3055.TabIndex = 8
        Me.Lbl_nm3055.Text = "(kN)"
        '
        'Lbl_gm3030
        '
        Me.Lbl_gm3030.AutoSize = True
        Me.Lbl_gm3030.Location = New System.Drawing.Point(288, 28)
        Me.Lbl_gm3030.Name = "Lbl_gm3030"
        Me.Lbl_gm3030.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gm3030.TabIndex = 7
        Me.Lbl_gm3030.Text = "****.***"
        '
        'Lbl_gm3031
        '
        Me.Lbl_gm3031.AutoSize = True
        Me.Lbl_gm3031.Location = New System.Drawing.Point(123, 29)
        Me.Lbl_gm3031.Name = "Lbl_gm3031"
        Me.Lbl_gm3031.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3031.TabIndex = 6
        Me.Lbl_gm3031.Text = "≦"
        '
        'Lbl_gm3029
        '
        Me.Lbl_gm3029.AutoSize = True
        Me.Lbl_gm3029.Location = New System.Drawing.Point(25, 29)
        Me.Lbl_gm3029.Name = "Lbl_gm3029"
        Me.Lbl_gm3029.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm3029.TabIndex = 5
        Me.Lbl_gm3029.Text = "Ru = ****.***"
        '
        'ShapeContainer75
        '
        Me.ShapeContainer75.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer75.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer75.Name = "ShapeContainer75"
        Me.ShapeContainer75.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3031})
        Me.ShapeContainer75.Size = New System.Drawing.Size(407, 71)
        Me.ShapeContainer75.TabIndex = 11
        Me.ShapeContainer75.TabStop = False
        '
        'Lin_gm3031
        '
        Me.Lin_gm3031.Name = "Lin_gm3031"
        Me.Lin_gm3031.X1 = 0
        Me.Lin_gm3031.X2 = 406
        Me.Lin_gm3031.Y1 = 70
        Me.Lin_gm3031.Y2 = 0
        '
        'Panel175
        '
        Me.Panel175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel175.Controls.Add(Me.Lbl_nm3051)
        Me.Panel175.Controls.Add(Me.Lbl_nm3050)
        Me.Panel175.Controls.Add(Me.Lbl_nm3052)
        Me.Panel175.Controls.Add(Me.Lbl_gm3027)
        Me.Panel175.Controls.Add(Me.Lbl_gm3028)
        Me.Panel175.Controls.Add(Me.Lbl_gm3026)
        Me.Panel175.Controls.Add(Me.ShapeContainer74)
        Me.Panel175.Location = New System.Drawing.Point(3, 48)
        Me.Panel175.Name = "Panel175"
        Me.Panel175.Size = New System.Drawing.Size(409, 73)
        Me.Panel175.TabIndex = 11
        '
        'Lbl_nm3051
        '
        Me.Lbl_nm3051.AutoSize = True
        Me.Lbl_nm3051.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3051.Location = New System.Drawing.Point(156, 34)
        Me.Lbl_nm3051.Name = "Lbl_nm3051"
        Me.Lbl_nm3051.Size = New System.Drawing.Size(15, 9)
        Me.Lbl_nm3051.TabIndex = 10
        Me.Lbl_nm3051.Text = "Rp"
        '
        'Lbl_nm3050
        '
        Me.Lbl_nm3050.AutoSize = True
        Me.Lbl_nm3050.Location = New System.Drawing.Point(147, 28)
        Me.Lbl_nm3050.Name = "Lbl_nm3050"
        Me.Lbl_nm3050.Size = New System.Drawing.Size(134, 12)
        Me.Lbl_nm3050.TabIndex = 9
        Me.Lbl_nm3050.Text = "γ   ・Rp - Rnf,max      ="
        '
        'Lbl_nm3052
        '
        Me.Lbl_nm3052.AutoSize = True
        Me.Lbl_nm3052.Location = New System.Drawing.Point(358, 29)
        Me.Lbl_nm3052.Name = "Lbl_nm3052"
        Me.Lbl_nm3052.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_nm3052.TabIndex = 8
        Me.Lbl_nm3052.Text = "(kN)"
        '
        'Lbl_gm3027
        '
        Me.Lbl_gm3027.AutoSize = True
        Me.Lbl_gm3027.Location = New System.Drawing.Point(288, 28)
        Me.Lbl_gm3027.Name = "Lbl_gm3027"
        Me.Lbl_gm3027.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gm3027.TabIndex = 7
        Me.Lbl_gm3027.Text = "****.***"
        '
        'Lbl_gm3028
        '
        Me.Lbl_gm3028.AutoSize = True
        Me.Lbl_gm3028.Location = New System.Drawing.Point(123, 29)
        Me.Lbl_gm3028.Name = "Lbl_gm3028"
        Me.Lbl_gm3028.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3028.TabIndex = 6
        Me.Lbl_gm3028.Text = "≦"
        '
        'Lbl_gm3026
        '
        Me.Lbl_gm3026.AutoSize = True
        Me.Lbl_gm3026.Location = New System.Drawing.Point(25, 29)
        Me.Lbl_gm3026.Name = "Lbl_gm3026"
        Me.Lbl_gm3026.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm3026.TabIndex = 5
        Me.Lbl_gm3026.Text = "Ru = ****.***"
        '
        'ShapeContainer74
        '
        Me.ShapeContainer74.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer74.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer74.Name = "ShapeContainer74"
        Me.ShapeContainer74.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm3030})
        Me.ShapeContainer74.Size = New System.Drawing.Size(407, 71)
        Me.ShapeContainer74.TabIndex = 11
        Me.ShapeContainer74.TabStop = False
        '
        'Lin_gm3030
        '
        Me.Lin_gm3030.Name = "Lin_gm3030"
        Me.Lin_gm3030.X1 = 0
        Me.Lin_gm3030.X2 = 406
        Me.Lin_gm3030.Y1 = 70
        Me.Lin_gm3030.Y2 = 0
        '
        'Lbl_gm3025
        '
        Me.Lbl_gm3025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3025.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm3025.Name = "Lbl_gm3025"
        Me.Lbl_gm3025.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm3025.TabIndex = 4
        Me.Lbl_gm3025.Text = "Label58"
        Me.Lbl_gm3025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm3003
        '
        Me.Pnl_gm3003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3003.Controls.Add(Me.Btn_gm315)
        Me.Pnl_gm3003.Controls.Add(Me.Btn_gm314)
        Me.Pnl_gm3003.Controls.Add(Me.Btn_gm313)
        Me.Pnl_gm3003.Controls.Add(Me.Btn_gm312)
        Me.Pnl_gm3003.Controls.Add(Me.Cmb_gm303)
        Me.Pnl_gm3003.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm3003.Name = "Pnl_gm3003"
        Me.Pnl_gm3003.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm3003.TabIndex = 0
        '
        'Btn_gm315
        '
        Me.Btn_gm315.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm315.Name = "Btn_gm315"
        Me.Btn_gm315.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm315.TabIndex = 8
        Me.Btn_gm315.Text = ">>"
        Me.Btn_gm315.UseVisualStyleBackColor = True
        '
        'Btn_gm314
        '
        Me.Btn_gm314.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm314.Name = "Btn_gm314"
        Me.Btn_gm314.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm314.TabIndex = 7
        Me.Btn_gm314.Text = ">"
        Me.Btn_gm314.UseVisualStyleBackColor = True
        '
        'Btn_gm313
        '
        Me.Btn_gm313.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm313.Name = "Btn_gm313"
        Me.Btn_gm313.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm313.TabIndex = 6
        Me.Btn_gm313.Text = "<"
        Me.Btn_gm313.UseVisualStyleBackColor = True
        '
        'Btn_gm312
        '
        Me.Btn_gm312.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm312.Name = "Btn_gm312"
        Me.Btn_gm312.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm312.TabIndex = 5
        Me.Btn_gm312.Text = "<<"
        Me.Btn_gm312.UseVisualStyleBackColor = True
        '
        'Cmb_gm303
        '
        Me.Cmb_gm303.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm303.FormattingEnabled = True
        Me.Cmb_gm303.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm303.Name = "Cmb_gm303"
        Me.Cmb_gm303.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm303.TabIndex = 1
        '
        'Tab_P044
        '
        Me.Tab_P044.Controls.Add(Me.Panel80)
        Me.Tab_P044.Controls.Add(Me.Panel177)
        Me.Tab_P044.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P044.Name = "Tab_P044"
        Me.Tab_P044.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P044.TabIndex = 4
        Me.Tab_P044.Text = "コンクリート被覆"
        Me.Tab_P044.UseVisualStyleBackColor = True
        '
        'Panel80
        '
        Me.Panel80.Controls.Add(Me.Btn_gm339)
        Me.Panel80.Controls.Add(Me.Btn_gm338)
        Me.Panel80.Controls.Add(Me.Btn_gm337)
        Me.Panel80.Controls.Add(Me.Btn_gm336)
        Me.Panel80.Controls.Add(Me.Lbl_gmKnt3004)
        Me.Panel80.Location = New System.Drawing.Point(122, 220)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(204, 23)
        Me.Panel80.TabIndex = 7
        '
        'Btn_gm339
        '
        Me.Btn_gm339.Location = New System.Drawing.Point(144, -1)
        Me.Btn_gm339.Name = "Btn_gm339"
        Me.Btn_gm339.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm339.TabIndex = 12
        Me.Btn_gm339.Text = ">>"
        Me.Btn_gm339.UseVisualStyleBackColor = True
        '
        'Btn_gm338
        '
        Me.Btn_gm338.Location = New System.Drawing.Point(113, -1)
        Me.Btn_gm338.Name = "Btn_gm338"
        Me.Btn_gm338.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm338.TabIndex = 11
        Me.Btn_gm338.Text = ">"
        Me.Btn_gm338.UseVisualStyleBackColor = True
        '
        'Btn_gm337
        '
        Me.Btn_gm337.Location = New System.Drawing.Point(82, -1)
        Me.Btn_gm337.Name = "Btn_gm337"
        Me.Btn_gm337.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm337.TabIndex = 10
        Me.Btn_gm337.Text = "<"
        Me.Btn_gm337.UseVisualStyleBackColor = True
        '
        'Btn_gm336
        '
        Me.Btn_gm336.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm336.Name = "Btn_gm336"
        Me.Btn_gm336.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm336.TabIndex = 9
        Me.Btn_gm336.Text = "<<"
        Me.Btn_gm336.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt3004
        '
        Me.Lbl_gmKnt3004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3004.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt3004.Name = "Lbl_gmKnt3004"
        Me.Lbl_gmKnt3004.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt3004.TabIndex = 6
        Me.Lbl_gmKnt3004.Text = "14/14"
        Me.Lbl_gmKnt3004.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel177
        '
        Me.Panel177.Controls.Add(Me.Pnl_hk3002)
        Me.Panel177.Controls.Add(Me.Pnl_hk3001)
        Me.Panel177.Controls.Add(Me.Pnl_hk3000)
        Me.Panel177.Controls.Add(Me.Panel185)
        Me.Panel177.Controls.Add(Me.Lbl_gm3032)
        Me.Panel177.Controls.Add(Me.Pnl_gm3004)
        Me.Panel177.Location = New System.Drawing.Point(122, 6)
        Me.Panel177.Name = "Panel177"
        Me.Panel177.Size = New System.Drawing.Size(481, 198)
        Me.Panel177.TabIndex = 5
        '
        'Pnl_hk3002
        '
        Me.Pnl_hk3002.Controls.Add(Me.Label589)
        Me.Pnl_hk3002.Controls.Add(Me.Panel181)
        Me.Pnl_hk3002.Controls.Add(Me.Label595)
        Me.Pnl_hk3002.Controls.Add(Me.Panel184)
        Me.Pnl_hk3002.Controls.Add(Me.Label588)
        Me.Pnl_hk3002.Location = New System.Drawing.Point(3, 120)
        Me.Pnl_hk3002.Name = "Pnl_hk3002"
        Me.Pnl_hk3002.Size = New System.Drawing.Size(474, 73)
        Me.Pnl_hk3002.TabIndex = 9
        '
        'Label589
        '
        Me.Label589.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label589.Location = New System.Drawing.Point(0, 0)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(124, 73)
        Me.Label589.TabIndex = 12
        Me.Label589.Text = "スタッド"
        Me.Label589.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel181
        '
        Me.Panel181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel181.Controls.Add(Me.Label572)
        Me.Panel181.Controls.Add(Me.Lbl_gm3049)
        Me.Panel181.Controls.Add(Me.Lbl_gm3050)
        Me.Panel181.Controls.Add(Me.Lbl_gm3048)
        Me.Panel181.Location = New System.Drawing.Point(189, 36)
        Me.Panel181.Name = "Panel181"
        Me.Panel181.Size = New System.Drawing.Size(220, 37)
        Me.Panel181.TabIndex = 14
        '
        'Label572
        '
        Me.Label572.AutoSize = True
        Me.Label572.Location = New System.Drawing.Point(185, 11)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(25, 12)
        Me.Label572.TabIndex = 8
        Me.Label572.Text = "(本)"
        '
        'Lbl_gm3049
        '
        Me.Lbl_gm3049.AutoSize = True
        Me.Lbl_gm3049.Location = New System.Drawing.Point(98, 11)
        Me.Lbl_gm3049.Name = "Lbl_gm3049"
        Me.Lbl_gm3049.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3049.TabIndex = 7
        Me.Lbl_gm3049.Text = "***.***"
        '
        'Lbl_gm3050
        '
        Me.Lbl_gm3050.AutoSize = True
        Me.Lbl_gm3050.Location = New System.Drawing.Point(69, 11)
        Me.Lbl_gm3050.Name = "Lbl_gm3050"
        Me.Lbl_gm3050.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3050.TabIndex = 6
        Me.Lbl_gm3050.Text = "≦"
        '
        'Lbl_gm3048
        '
        Me.Lbl_gm3048.AutoSize = True
        Me.Lbl_gm3048.Location = New System.Drawing.Point(15, 11)
        Me.Lbl_gm3048.Name = "Lbl_gm3048"
        Me.Lbl_gm3048.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3048.TabIndex = 5
        Me.Lbl_gm3048.Text = "***.***"
        '
        'Label595
        '
        Me.Label595.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label595.Location = New System.Drawing.Point(123, 0)
        Me.Label595.Name = "Label595"
        Me.Label595.Size = New System.Drawing.Size(67, 37)
        Me.Label595.TabIndex = 9
        Me.Label595.Text = "上部"
        Me.Label595.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel184
        '
        Me.Panel184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel184.Controls.Add(Me.Label590)
        Me.Panel184.Controls.Add(Me.Lbl_gm3046)
        Me.Panel184.Controls.Add(Me.Lbl_gm3047)
        Me.Panel184.Controls.Add(Me.Lbl_gm3045)
        Me.Panel184.Location = New System.Drawing.Point(189, 0)
        Me.Panel184.Name = "Panel184"
        Me.Panel184.Size = New System.Drawing.Size(220, 37)
        Me.Panel184.TabIndex = 11
        '
        'Label590
        '
        Me.Label590.AutoSize = True
        Me.Label590.Location = New System.Drawing.Point(185, 11)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(25, 12)
        Me.Label590.TabIndex = 8
        Me.Label590.Text = "(本)"
        '
        'Lbl_gm3046
        '
        Me.Lbl_gm3046.AutoSize = True
        Me.Lbl_gm3046.Location = New System.Drawing.Point(98, 11)
        Me.Lbl_gm3046.Name = "Lbl_gm3046"
        Me.Lbl_gm3046.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3046.TabIndex = 7
        Me.Lbl_gm3046.Text = "***.***"
        '
        'Lbl_gm3047
        '
        Me.Lbl_gm3047.AutoSize = True
        Me.Lbl_gm3047.Location = New System.Drawing.Point(69, 11)
        Me.Lbl_gm3047.Name = "Lbl_gm3047"
        Me.Lbl_gm3047.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3047.TabIndex = 6
        Me.Lbl_gm3047.Text = "≦"
        '
        'Lbl_gm3045
        '
        Me.Lbl_gm3045.AutoSize = True
        Me.Lbl_gm3045.Location = New System.Drawing.Point(15, 11)
        Me.Lbl_gm3045.Name = "Lbl_gm3045"
        Me.Lbl_gm3045.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3045.TabIndex = 5
        Me.Lbl_gm3045.Text = "***.***"
        '
        'Label588
        '
        Me.Label588.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label588.Location = New System.Drawing.Point(123, 36)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(67, 37)
        Me.Label588.TabIndex = 13
        Me.Label588.Text = "下部"
        Me.Label588.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_hk3001
        '
        Me.Pnl_hk3001.Controls.Add(Me.Panel179)
        Me.Pnl_hk3001.Controls.Add(Me.Label565)
        Me.Pnl_hk3001.Controls.Add(Me.Label566)
        Me.Pnl_hk3001.Controls.Add(Me.Label567)
        Me.Pnl_hk3001.Controls.Add(Me.Label568)
        Me.Pnl_hk3001.Controls.Add(Me.Panel180)
        Me.Pnl_hk3001.Location = New System.Drawing.Point(17, 201)
        Me.Pnl_hk3001.Name = "Pnl_hk3001"
        Me.Pnl_hk3001.Size = New System.Drawing.Size(474, 73)
        Me.Pnl_hk3001.TabIndex = 7
        '
        'Panel179
        '
        Me.Panel179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel179.Controls.Add(Me.Lbl_gm3043)
        Me.Panel179.Controls.Add(Me.Lbl_gm3044)
        Me.Panel179.Controls.Add(Me.Lbl_gm3042)
        Me.Panel179.Location = New System.Drawing.Point(189, 36)
        Me.Panel179.Name = "Panel179"
        Me.Panel179.Size = New System.Drawing.Size(220, 37)
        Me.Panel179.TabIndex = 13
        '
        'Lbl_gm3043
        '
        Me.Lbl_gm3043.AutoSize = True
        Me.Lbl_gm3043.Location = New System.Drawing.Point(98, 12)
        Me.Lbl_gm3043.Name = "Lbl_gm3043"
        Me.Lbl_gm3043.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3043.TabIndex = 7
        Me.Lbl_gm3043.Text = "***.***"
        '
        'Lbl_gm3044
        '
        Me.Lbl_gm3044.AutoSize = True
        Me.Lbl_gm3044.Location = New System.Drawing.Point(69, 12)
        Me.Lbl_gm3044.Name = "Lbl_gm3044"
        Me.Lbl_gm3044.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3044.TabIndex = 6
        Me.Lbl_gm3044.Text = "≦"
        '
        'Lbl_gm3042
        '
        Me.Lbl_gm3042.AutoSize = True
        Me.Lbl_gm3042.Location = New System.Drawing.Point(15, 12)
        Me.Lbl_gm3042.Name = "Lbl_gm3042"
        Me.Lbl_gm3042.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3042.TabIndex = 5
        Me.Lbl_gm3042.Text = "***.***"
        '
        'Label565
        '
        Me.Label565.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label565.Location = New System.Drawing.Point(123, 36)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(67, 37)
        Me.Label565.TabIndex = 12
        Me.Label565.Text = "曲げ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ひび割れ"
        Me.Label565.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label566
        '
        Me.Label566.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label566.Location = New System.Drawing.Point(0, 36)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(124, 37)
        Me.Label566.TabIndex = 11
        Me.Label566.Text = "使用限界"
        Me.Label566.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label567
        '
        Me.Label567.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label567.Location = New System.Drawing.Point(0, 0)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(124, 37)
        Me.Label567.TabIndex = 5
        Me.Label567.Text = "終局限界"
        Me.Label567.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label568
        '
        Me.Label568.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label568.Location = New System.Drawing.Point(123, 0)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(67, 37)
        Me.Label568.TabIndex = 8
        Me.Label568.Text = "曲げ"
        Me.Label568.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel180
        '
        Me.Panel180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel180.Controls.Add(Me.Lbl_gm3040)
        Me.Panel180.Controls.Add(Me.Lbl_gm3041)
        Me.Panel180.Controls.Add(Me.Lbl_gm3039)
        Me.Panel180.Location = New System.Drawing.Point(189, 0)
        Me.Panel180.Name = "Panel180"
        Me.Panel180.Size = New System.Drawing.Size(220, 37)
        Me.Panel180.TabIndex = 10
        '
        'Lbl_gm3040
        '
        Me.Lbl_gm3040.AutoSize = True
        Me.Lbl_gm3040.Location = New System.Drawing.Point(98, 12)
        Me.Lbl_gm3040.Name = "Lbl_gm3040"
        Me.Lbl_gm3040.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3040.TabIndex = 7
        Me.Lbl_gm3040.Text = "***.***"
        '
        'Lbl_gm3041
        '
        Me.Lbl_gm3041.AutoSize = True
        Me.Lbl_gm3041.Location = New System.Drawing.Point(69, 12)
        Me.Lbl_gm3041.Name = "Lbl_gm3041"
        Me.Lbl_gm3041.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3041.TabIndex = 6
        Me.Lbl_gm3041.Text = "≦"
        '
        'Lbl_gm3039
        '
        Me.Lbl_gm3039.AutoSize = True
        Me.Lbl_gm3039.Location = New System.Drawing.Point(15, 12)
        Me.Lbl_gm3039.Name = "Lbl_gm3039"
        Me.Lbl_gm3039.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3039.TabIndex = 5
        Me.Lbl_gm3039.Text = "***.***"
        '
        'Pnl_hk3000
        '
        Me.Pnl_hk3000.Controls.Add(Me.Label576)
        Me.Pnl_hk3000.Controls.Add(Me.Lbl_gm3051)
        Me.Pnl_hk3000.Controls.Add(Me.Panel183)
        Me.Pnl_hk3000.Location = New System.Drawing.Point(3, 48)
        Me.Pnl_hk3000.Name = "Pnl_hk3000"
        Me.Pnl_hk3000.Size = New System.Drawing.Size(474, 73)
        Me.Pnl_hk3000.TabIndex = 6
        '
        'Label576
        '
        Me.Label576.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label576.Location = New System.Drawing.Point(0, 0)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(124, 73)
        Me.Label576.TabIndex = 5
        Me.Label576.Text = "応力度"
        Me.Label576.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm3051
        '
        Me.Lbl_gm3051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3051.Location = New System.Drawing.Point(123, 0)
        Me.Lbl_gm3051.Name = "Lbl_gm3051"
        Me.Lbl_gm3051.Size = New System.Drawing.Size(67, 73)
        Me.Lbl_gm3051.TabIndex = 8
        Me.Lbl_gm3051.Text = "圧縮"
        Me.Lbl_gm3051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel183
        '
        Me.Panel183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel183.Controls.Add(Me.Pnl_hk3004)
        Me.Panel183.Controls.Add(Me.Pnl_hk3003)
        Me.Panel183.Location = New System.Drawing.Point(189, 0)
        Me.Panel183.Name = "Panel183"
        Me.Panel183.Size = New System.Drawing.Size(220, 73)
        Me.Panel183.TabIndex = 10
        '
        'Pnl_hk3004
        '
        Me.Pnl_hk3004.Controls.Add(Me.Label578)
        Me.Pnl_hk3004.Controls.Add(Me.Lbl_gm3036)
        Me.Pnl_hk3004.Controls.Add(Me.Label579)
        Me.Pnl_hk3004.Controls.Add(Me.Lbl_gm3037)
        Me.Pnl_hk3004.Controls.Add(Me.Lbl_gm3038)
        Me.Pnl_hk3004.Location = New System.Drawing.Point(12, 40)
        Me.Pnl_hk3004.Name = "Pnl_hk3004"
        Me.Pnl_hk3004.Size = New System.Drawing.Size(211, 25)
        Me.Pnl_hk3004.TabIndex = 11
        '
        'Label578
        '
        Me.Label578.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label578.Location = New System.Drawing.Point(182, 4)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(7, 9)
        Me.Label578.TabIndex = 15
        Me.Label578.Text = "2"
        '
        'Lbl_gm3036
        '
        Me.Lbl_gm3036.AutoSize = True
        Me.Lbl_gm3036.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_gm3036.Name = "Lbl_gm3036"
        Me.Lbl_gm3036.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3036.TabIndex = 11
        Me.Lbl_gm3036.Text = "***.***"
        '
        'Label579
        '
        Me.Label579.AutoSize = True
        Me.Label579.Location = New System.Drawing.Point(144, 7)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(53, 12)
        Me.Label579.TabIndex = 14
        Me.Label579.Text = "(N/mm  )"
        '
        'Lbl_gm3037
        '
        Me.Lbl_gm3037.AutoSize = True
        Me.Lbl_gm3037.Location = New System.Drawing.Point(86, 8)
        Me.Lbl_gm3037.Name = "Lbl_gm3037"
        Me.Lbl_gm3037.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3037.TabIndex = 13
        Me.Lbl_gm3037.Text = "***.***"
        '
        'Lbl_gm3038
        '
        Me.Lbl_gm3038.AutoSize = True
        Me.Lbl_gm3038.Location = New System.Drawing.Point(57, 8)
        Me.Lbl_gm3038.Name = "Lbl_gm3038"
        Me.Lbl_gm3038.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3038.TabIndex = 12
        Me.Lbl_gm3038.Text = "≦"
        '
        'Pnl_hk3003
        '
        Me.Pnl_hk3003.Controls.Add(Me.Lbl_gm3033)
        Me.Pnl_hk3003.Controls.Add(Me.Lbl_gm3035)
        Me.Pnl_hk3003.Controls.Add(Me.Lbl_gm3034)
        Me.Pnl_hk3003.Controls.Add(Me.Label583)
        Me.Pnl_hk3003.Controls.Add(Me.Label584)
        Me.Pnl_hk3003.Location = New System.Drawing.Point(12, 10)
        Me.Pnl_hk3003.Name = "Pnl_hk3003"
        Me.Pnl_hk3003.Size = New System.Drawing.Size(211, 25)
        Me.Pnl_hk3003.TabIndex = 10
        '
        'Lbl_gm3033
        '
        Me.Lbl_gm3033.AutoSize = True
        Me.Lbl_gm3033.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_gm3033.Name = "Lbl_gm3033"
        Me.Lbl_gm3033.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3033.TabIndex = 5
    End Sub

End Class
