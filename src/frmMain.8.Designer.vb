Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''　１．　フォームの初期化
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Chk_gm0207.Text = "海側"
        Chk_gm0207.UseVisualStyleBackColor = True
        '
        'Bt_Help0208
        '
        Bt_Help0208.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Bt_Help0208.Location = New System.Drawing.Point(727, 1)
        Bt_Help0208.Name = "Bt_Help0208"
        Bt_Help0208.Size = New System.Drawing.Size(45, 18)
        Bt_Help0208.TabIndex = 10
        Bt_Help0208.Text = "ヘルプ"
        Bt_Help0208.UseVisualStyleBackColor = True
        '
        'Gpb_gm0212
        '
        Gpb_gm0212.Controls.Add(Me.Txt_gm0200)
        Gpb_gm0212.Controls.Add(Me.Label217)
        Gpb_gm0212.Controls.Add(Me.Gpb_gm0221)
        Gpb_gm0212.Controls.Add(Me.Gpb_gm0220)
        Gpb_gm0212.Location = New System.Drawing.Point(33, 10)
        Gpb_gm0212.Name = "Gpb_gm0212"
        Gpb_gm0212.Size = New System.Drawing.Size(304, 193)
        Gpb_gm0212.TabIndex = 0
        Gpb_gm0212.TabStop = False
        Gpb_gm0212.Text = "地覆"
        '
        'Txt_gm0200
        '
        Txt_gm0200.Location = New System.Drawing.Point(166, 12)
        Txt_gm0200.Name = "Txt_gm0200"
        Txt_gm0200.Size = New System.Drawing.Size(65, 19)
        Txt_gm0200.TabIndex = 0
        '
        'Label217
        '
        Label217.AutoSize = True
        Label217.Location = New System.Drawing.Point(61, 15)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(62, 12)
        Label217.TabIndex = 41
        Label217.Text = "舗装厚 (m)"
        '
        'Gpb_gm0221
        '
        Gpb_gm0221.Controls.Add(Me.Pnl_gm0204)
        Gpb_gm0221.Controls.Add(Me.Pnl_gm0205)
        Gpb_gm0221.Controls.Add(Me.Gpb_gm0223)
        Gpb_gm0221.Location = New System.Drawing.Point(161, 38)
        Gpb_gm0221.Name = "Gpb_gm0221"
        Gpb_gm0221.Size = New System.Drawing.Size(132, 150)
        Gpb_gm0221.TabIndex = 2
        Gpb_gm0221.TabStop = False
        Gpb_gm0221.Text = "陸側地覆"
        '
        'Pnl_gm0204
        '
        Pnl_gm0204.Controls.Add(Me.Label250)
        Pnl_gm0204.Controls.Add(Me.Label251)
        Pnl_gm0204.Controls.Add(Me.Txt_gm0222)
        Pnl_gm0204.Location = New System.Drawing.Point(4, 16)
        Pnl_gm0204.Name = "Pnl_gm0204"
        Pnl_gm0204.Size = New System.Drawing.Size(124, 22)
        Pnl_gm0204.TabIndex = 0
        '
        'Label250
        '
        Label250.AutoSize = True
        Label250.Location = New System.Drawing.Point(100, 7)
        Label250.Name = "Label250"
        Label250.Size = New System.Drawing.Size(22, 12)
        Label250.TabIndex = 42
        Label250.Text = "(m)"
        '
        'Label251
        '
        Label251.AutoSize = True
        Label251.Location = New System.Drawing.Point(2, 4)
        Label251.Name = "Label251"
        Label251.Size = New System.Drawing.Size(29, 12)
        Label251.TabIndex = 4
        Label251.Text = "上幅"
        '
        'Txt_gm0222
        '
        Txt_gm0222.Location = New System.Drawing.Point(34, 1)
        Txt_gm0222.Name = "Txt_gm0222"
        Txt_gm0222.Size = New System.Drawing.Size(65, 19)
        Txt_gm0222.TabIndex = 0
        '
        'Pnl_gm0205
        '
        Pnl_gm0205.Controls.Add(Me.Label268)
        Pnl_gm0205.Controls.Add(Me.Label216)
        Pnl_gm0205.Controls.Add(Me.Txt_gm0220)
        Pnl_gm0205.Location = New System.Drawing.Point(4, 37)
        Pnl_gm0205.Name = "Pnl_gm0205"
        Pnl_gm0205.Size = New System.Drawing.Size(124, 22)
        Pnl_gm0205.TabIndex = 1
        '
        'Label268
        '
        Label268.AutoSize = True
        Label268.Location = New System.Drawing.Point(100, 7)
        Label268.Name = "Label268"
        Label268.Size = New System.Drawing.Size(22, 12)
        Label268.TabIndex = 43
        Label268.Text = "(m)"
        '
        'Label216
        '
        Label216.AutoSize = True
        Label216.Location = New System.Drawing.Point(2, 4)
        Label216.Name = "Label216"
        Label216.Size = New System.Drawing.Size(29, 12)
        Label216.TabIndex = 4
        Label216.Text = "下幅"
        '
        'Txt_gm0220
        '
        Txt_gm0220.Location = New System.Drawing.Point(34, 1)
        Txt_gm0220.Name = "Txt_gm0220"
        Txt_gm0220.Size = New System.Drawing.Size(65, 19)
        Txt_gm0220.TabIndex = 0
        '
        'Gpb_gm0223
        '
        Gpb_gm0223.Controls.Add(Me.Opt_gm0208)
        Gpb_gm0223.Controls.Add(Me.Opt_gm0207)
        Gpb_gm0223.Controls.Add(Me.Opt_gm0206)
        Gpb_gm0223.Location = New System.Drawing.Point(8, 65)
        Gpb_gm0223.Name = "Gpb_gm0223"
        Gpb_gm0223.Size = New System.Drawing.Size(115, 80)
        Gpb_gm0223.TabIndex = 2
        Gpb_gm0223.TabStop = False
        Gpb_gm0223.Text = "形状"
        '
        'Opt_gm0208
        '
        Opt_gm0208.AutoSize = True
        Opt_gm0208.Location = New System.Drawing.Point(15, 55)
        Opt_gm0208.Name = "Opt_gm0208"
        Opt_gm0208.Size = New System.Drawing.Size(68, 16)
        Opt_gm0208.TabIndex = 3
        Opt_gm0208.TabStop = True
        Opt_gm0208.Text = "パターンC"
        Opt_gm0208.UseVisualStyleBackColor = True
        '
        'Opt_gm0207
        '
        Opt_gm0207.AutoSize = True
        Opt_gm0207.Location = New System.Drawing.Point(15, 35)
        Opt_gm0207.Name = "Opt_gm0207"
        Opt_gm0207.Size = New System.Drawing.Size(68, 16)
        Opt_gm0207.TabIndex = 1
        Opt_gm0207.TabStop = True
        Opt_gm0207.Text = "パターンB"
        Opt_gm0207.UseVisualStyleBackColor = True
        '
        'Opt_gm0206
        '
        Opt_gm0206.AutoSize = True
        Opt_gm0206.Location = New System.Drawing.Point(15, 15)
        Opt_gm0206.Name = "Opt_gm0206"
        Opt_gm0206.Size = New System.Drawing.Size(68, 16)
        Opt_gm0206.TabIndex = 0
        Opt_gm0206.TabStop = True
        Opt_gm0206.Text = "パターンA"
        Opt_gm0206.UseVisualStyleBackColor = True
        '
        'Gpb_gm0220
        '
        Gpb_gm0220.Controls.Add(Me.Pnl_gm0202)
        Gpb_gm0220.Controls.Add(Me.Gpb_gm0222)
        Gpb_gm0220.Controls.Add(Me.Pnl_gm0203)
        Gpb_gm0220.Location = New System.Drawing.Point(11, 38)
        Gpb_gm0220.Name = "Gpb_gm0220"
        Gpb_gm0220.Size = New System.Drawing.Size(132, 150)
        Gpb_gm0220.TabIndex = 1
        Gpb_gm0220.TabStop = False
        Gpb_gm0220.Text = "海側地覆"
        '
        'Pnl_gm0202
        '
        Pnl_gm0202.Controls.Add(Me.Label56)
        Pnl_gm0202.Controls.Add(Me.Label249)
        Pnl_gm0202.Controls.Add(Me.Txt_gm0221)
        Pnl_gm0202.Location = New System.Drawing.Point(4, 16)
        Pnl_gm0202.Name = "Pnl_gm0202"
        Pnl_gm0202.Size = New System.Drawing.Size(124, 22)
        Pnl_gm0202.TabIndex = 0
        '
        'Label56
        '
        Label56.AutoSize = True
        Label56.Location = New System.Drawing.Point(100, 7)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(22, 12)
        Label56.TabIndex = 42
        Label56.Text = "(m)"
        '
        'Label249
        '
        Label249.AutoSize = True
        Label249.Location = New System.Drawing.Point(2, 4)
        Label249.Name = "Label249"
        Label249.Size = New System.Drawing.Size(29, 12)
        Label249.TabIndex = 4
        Label249.Text = "上幅"
        '
        'Txt_gm0221
        '
        Txt_gm0221.Location = New System.Drawing.Point(34, 1)
        Txt_gm0221.Name = "Txt_gm0221"
        Txt_gm0221.Size = New System.Drawing.Size(65, 19)
        Txt_gm0221.TabIndex = 0
        '
        'Gpb_gm0222
        '
        Gpb_gm0222.Controls.Add(Me.Opt_gm0205)
        Gpb_gm0222.Controls.Add(Me.Opt_gm0204)
        Gpb_gm0222.Controls.Add(Me.Opt_gm0203)
        Gpb_gm0222.Location = New System.Drawing.Point(8, 65)
        Gpb_gm0222.Name = "Gpb_gm0222"
        Gpb_gm0222.Size = New System.Drawing.Size(115, 80)
        Gpb_gm0222.TabIndex = 2
        Gpb_gm0222.TabStop = False
        Gpb_gm0222.Text = "形状"
        '
        'Opt_gm0205
        '
        Opt_gm0205.AutoSize = True
        Opt_gm0205.Location = New System.Drawing.Point(15, 55)
        Opt_gm0205.Name = "Opt_gm0205"
        Opt_gm0205.Size = New System.Drawing.Size(68, 16)
        Opt_gm0205.TabIndex = 2
        Opt_gm0205.TabStop = True
        Opt_gm0205.Text = "パターンC"
        Opt_gm0205.UseVisualStyleBackColor = True
        '
        'Opt_gm0204
        '
        Opt_gm0204.AutoSize = True
        Opt_gm0204.Location = New System.Drawing.Point(15, 35)
        Opt_gm0204.Name = "Opt_gm0204"
        Opt_gm0204.Size = New System.Drawing.Size(68, 16)
        Opt_gm0204.TabIndex = 1
        Opt_gm0204.TabStop = True
        Opt_gm0204.Text = "パターンB"
        Opt_gm0204.UseVisualStyleBackColor = True
        '
        'Opt_gm0203
        '
        Opt_gm0203.AutoSize = True
        Opt_gm0203.Location = New System.Drawing.Point(15, 15)
        Opt_gm0203.Name = "Opt_gm0203"
        Opt_gm0203.Size = New System.Drawing.Size(68, 16)
        Opt_gm0203.TabIndex = 0
        Opt_gm0203.TabStop = True
        Opt_gm0203.Text = "パターンA"
        Opt_gm0203.UseVisualStyleBackColor = True
        '
        'Pnl_gm0203
        '
        Pnl_gm0203.Controls.Add(Me.Label267)
        Pnl_gm0203.Controls.Add(Me.Label215)
        Pnl_gm0203.Controls.Add(Me.Txt_gm0219)
        Pnl_gm0203.Location = New System.Drawing.Point(4, 37)
        Pnl_gm0203.Name = "Pnl_gm0203"
        Pnl_gm0203.Size = New System.Drawing.Size(124, 22)
        Pnl_gm0203.TabIndex = 1
        '
        'Label267
        '
        Label267.AutoSize = True
        Label267.Location = New System.Drawing.Point(100, 7)
        Label267.Name = "Label267"
        Label267.Size = New System.Drawing.Size(22, 12)
        Label267.TabIndex = 42
        Label267.Text = "(m)"
        '
        'Label215
        '
        Label215.AutoSize = True
        Label215.Location = New System.Drawing.Point(2, 4)
        Label215.Name = "Label215"
        Label215.Size = New System.Drawing.Size(29, 12)
        Label215.TabIndex = 4
        Label215.Text = "下幅"
        '
        'Txt_gm0219
        '
        Txt_gm0219.Location = New System.Drawing.Point(34, 1)
        Txt_gm0219.Name = "Txt_gm0219"
        Txt_gm0219.Size = New System.Drawing.Size(65, 19)
        Txt_gm0219.TabIndex = 0
        '
        'Pic_gm0205
        '
        Pic_gm0205.BackColor = System.Drawing.Color.Black
        Pic_gm0205.InitialImage = Nothing
        Pic_gm0205.Location = New System.Drawing.Point(365, 35)
        Pic_gm0205.Name = "Pic_gm0205"
        Pic_gm0205.Size = New System.Drawing.Size(367, 333)
        Pic_gm0205.TabIndex = 22
        Pic_gm0205.TabStop = False
        '
        'Gpb_gm0213
        '
        Gpb_gm0213.Controls.Add(Me.Label252)
        Gpb_gm0213.Controls.Add(Me.Label253)
        Gpb_gm0213.Controls.Add(Me.Txt_gm0229)
        Gpb_gm0213.Controls.Add(Me.Label254)
        Gpb_gm0213.Controls.Add(Me.Label221)
        Gpb_gm0213.Controls.Add(Me.Label222)
        Gpb_gm0213.Controls.Add(Me.Txt_gm0202)
        Gpb_gm0213.Controls.Add(Me.Label223)
        Gpb_gm0213.Controls.Add(Me.Label220)
        Gpb_gm0213.Controls.Add(Me.Label219)
        Gpb_gm0213.Controls.Add(Me.Txt_gm0201)
        Gpb_gm0213.Controls.Add(Me.Label218)
        Gpb_gm0213.Location = New System.Drawing.Point(33, 333)
        Gpb_gm0213.Name = "Gpb_gm0213"
        Gpb_gm0213.Size = New System.Drawing.Size(304, 83)
        Gpb_gm0213.TabIndex = 3
        Gpb_gm0213.TabStop = False
        Gpb_gm0213.Text = "単位体積重量"
        '
        'Label252
        '
        Label252.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label252.Location = New System.Drawing.Point(242, 60)
        Label252.Name = "Label252"
        Label252.Size = New System.Drawing.Size(6, 8)
        Label252.TabIndex = 54
        Label252.Text = "3"
        '
        'Label253
        '
        Label253.AutoSize = True
        Label253.Location = New System.Drawing.Point(211, 64)
        Label253.Name = "Label253"
        Label253.Size = New System.Drawing.Size(46, 12)
        Label253.TabIndex = 53
        Label253.Text = "(kN/m )"
        '
        'Txt_gm0229
        '
        Txt_gm0229.Location = New System.Drawing.Point(140, 57)
        Txt_gm0229.Name = "Txt_gm0229"
        Txt_gm0229.Size = New System.Drawing.Size(65, 19)
        Txt_gm0229.TabIndex = 51
        '
        'Label254
        '
        Label254.AutoSize = True
        Label254.Location = New System.Drawing.Point(34, 60)
        Label254.Name = "Label254"
        Label254.Size = New System.Drawing.Size(39, 12)
        Label254.TabIndex = 52
        Label254.Text = "車止め"
        '
        'Label221
        '
        Label221.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label221.Location = New System.Drawing.Point(242, 39)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(6, 8)
        Label221.TabIndex = 50
        Label221.Text = "3"
        '
        'Label222
        '
        Label222.AutoSize = True
        Label222.Location = New System.Drawing.Point(211, 43)
        Label222.Name = "Label222"
        Label222.Size = New System.Drawing.Size(46, 12)
        Label222.TabIndex = 49
        Label222.Text = "(kN/m )"
        '
        'Txt_gm0202
        '
        Txt_gm0202.Location = New System.Drawing.Point(140, 36)
        Txt_gm0202.Name = "Txt_gm0202"
        Txt_gm0202.Size = New System.Drawing.Size(65, 19)
        Txt_gm0202.TabIndex = 1
        '
        'Label223
        '
        Label223.AutoSize = True
        Label223.Location = New System.Drawing.Point(34, 39)
        Label223.Name = "Label223"
        Label223.Size = New System.Drawing.Size(29, 12)
        Label223.TabIndex = 47
        Label223.Text = "舗装"
        '
        'Label220
        '
        Label220.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label220.Location = New System.Drawing.Point(242, 18)
        Label220.Name = "Label220"
        Label220.Size = New System.Drawing.Size(6, 8)
        Label220.TabIndex = 46
        Label220.Text = "3"
        '
        'Label219
        '
        Label219.AutoSize = True
        Label219.Location = New System.Drawing.Point(211, 22)
        Label219.Name = "Label219"
        Label219.Size = New System.Drawing.Size(46, 12)
        Label219.TabIndex = 45
        Label219.Text = "(kN/m )"
        '
        'Txt_gm0201
        '
        Txt_gm0201.Location = New System.Drawing.Point(140, 15)
        Txt_gm0201.Name = "Txt_gm0201"
        Txt_gm0201.Size = New System.Drawing.Size(65, 19)
        Txt_gm0201.TabIndex = 0
        '
        'Label218
        '
        Label218.AutoSize = True
        Label218.Location = New System.Drawing.Point(34, 18)
        Label218.Name = "Label218"
        Label218.Size = New System.Drawing.Size(29, 12)
        Label218.TabIndex = 43
        Label218.Text = "地覆"
        '
        'Tab_C003
        '
        Tab_C003.Controls.Add(Me.Tab_P301)
        Tab_C003.ItemSize = New System.Drawing.Size(129, 20)
        Tab_C003.Location = New System.Drawing.Point(169, 282)
        Tab_C003.Name = "Tab_C003"
        Tab_C003.SelectedIndex = 0
        Tab_C003.Size = New System.Drawing.Size(781, 453)
        Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Tab_C003.TabIndex = 12
        '
        'Tab_P301
        '
        Tab_P301.Controls.Add(Me.Bt_Help0301)
        Tab_P301.Location = New System.Drawing.Point(4, 24)
        Tab_P301.Name = "Tab_P301"
        Tab_P301.Size = New System.Drawing.Size(773, 425)
        Tab_P301.TabIndex = 1
        Tab_P301.Text = "腐食しろ"
        Tab_P301.UseVisualStyleBackColor = True
        '
        'Bt_Help0301
        '
        Bt_Help0301.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Bt_Help0301.Location = New System.Drawing.Point(727, 1)
        Bt_Help0301.Name = "Bt_Help0301"
        Bt_Help0301.Size = New System.Drawing.Size(45, 18)
        Bt_Help0301.TabIndex = 16
        Bt_Help0301.Text = "ヘルプ"
        Bt_Help0301.UseVisualStyleBackColor = True
        '
        'Gpb_gm0301
        '
        Gpb_gm0301.Controls.Add(Me.Label86)
        Gpb_gm0301.Controls.Add(Me.GroupBox15)
        Gpb_gm0301.Controls.Add(Me.Label85)
        Gpb_gm0301.Controls.Add(Me.Label84)
        Gpb_gm0301.Controls.Add(Me.Label83)
        Gpb_gm0301.Controls.Add(Me.Opt_gm0325)
        Gpb_gm0301.Controls.Add(Me.Opt_gm0324)
        Gpb_gm0301.Controls.Add(Me.Opt_gm0323)
        Gpb_gm0301.Controls.Add(Me.Opt_gm0322)
        Gpb_gm0301.Controls.Add(Me.Label82)
        Gpb_gm0301.Controls.Add(Me.Label81)
        Gpb_gm0301.Controls.Add(Me.Opt_gm0321)
        Gpb_gm0301.Controls.Add(Me.Opt_gm0320)
        Gpb_gm0301.Location = New System.Drawing.Point(357, 11)
        Gpb_gm0301.Name = "Gpb_gm0301"
        Gpb_gm0301.Size = New System.Drawing.Size(368, 193)
        Gpb_gm0301.TabIndex = 4
        Gpb_gm0301.TabStop = False
        Gpb_gm0301.Text = "中掘鋼管（道路橋示方書）"
        '
        'Label86
        '
        Label86.AutoSize = True
        Label86.Location = New System.Drawing.Point(251, 113)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(55, 12)
        Label86.TabIndex = 12
        Label86.Text = "[qd=3・qu]"
        '
        'GroupBox15
        '
        GroupBox15.Controls.Add(Me.Opt_gm0327)
        GroupBox15.Controls.Add(Me.Opt_gm0326)
        GroupBox15.Location = New System.Drawing.Point(11, 131)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.Size = New System.Drawing.Size(349, 58)
        GroupBox15.TabIndex = 22
        GroupBox15.TabStop = False
        GroupBox15.Text = "杭周面に働く最大周面摩擦応力度の推定"
        '
        'Opt_gm0327
        '
        Opt_gm0327.AutoSize = True
        Opt_gm0327.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Opt_gm0327.Location = New System.Drawing.Point(15, 34)
        Opt_gm0327.Name = "Opt_gm0327"
        Opt_gm0327.Size = New System.Drawing.Size(269, 16)
        Opt_gm0327.TabIndex = 1
        Opt_gm0327.TabStop = True
        Opt_gm0327.Text = "砂質土　2N（≦100）,粘性土　0.8c（≦100）"
        Opt_gm0327.UseVisualStyleBackColor = True
        '
        'Opt_gm0326
        '
        Opt_gm0326.AutoSize = True
        Opt_gm0326.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Opt_gm0326.Location = New System.Drawing.Point(15, 15)
        Opt_gm0326.Name = "Opt_gm0326"
        Opt_gm0326.Size = New System.Drawing.Size(269, 16)
        Opt_gm0326.TabIndex = 0
        Opt_gm0326.TabStop = True
        Opt_gm0326.Text = "砂質土　 N（≦ 50）,粘性土　0.5c（≦100）"
        Opt_gm0326.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Label85.AutoSize = True
        Label85.Location = New System.Drawing.Point(251, 96)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(55, 12)
        Label85.TabIndex = 11
        Label85.Text = "[qd=5000]"
        '
        'Label84
        '
        Label84.AutoSize = True
        Label84.Location = New System.Drawing.Point(251, 76)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(55, 12)
        Label84.TabIndex = 10
        Label84.Text = "[qd=3000]"
        '
        'Label83
        '
        Label83.AutoSize = True
        Label83.Location = New System.Drawing.Point(251, 56)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(63, 12)
        Label83.TabIndex = 9
        Label83.Text = "[qd=200・N]"
        '
        'Opt_gm0325
        '
        Opt_gm0325.AutoSize = True
        Opt_gm0325.Location = New System.Drawing.Point(15, 112)
        Opt_gm0325.Name = "Opt_gm0325"
        Opt_gm0325.Size = New System.Drawing.Size(194, 16)
        Opt_gm0325.TabIndex = 5
        Opt_gm0325.TabStop = True
        Opt_gm0325.Text = "ｺﾝｸﾘｰﾄ打設方式（硬質粘性土層）"
        Opt_gm0325.UseVisualStyleBackColor = True
        '
        'Opt_gm0324
        '
        Opt_gm0324.AutoSize = True
        Opt_gm0324.Location = New System.Drawing.Point(15, 93)
        Opt_gm0324.Name = "Opt_gm0324"
        Opt_gm0324.Size = New System.Drawing.Size(192, 16)
        Opt_gm0324.TabIndex = 4
        Opt_gm0324.TabStop = True
        Opt_gm0324.Text = "ｺﾝｸﾘｰﾄ打設方式（良質な砂礫層）"
        Opt_gm0324.UseVisualStyleBackColor = True
        '
        'Opt_gm0323
        '
        Opt_gm0323.AutoSize = True
        Opt_gm0323.Location = New System.Drawing.Point(15, 74)
        Opt_gm0323.Name = "Opt_gm0323"
        Opt_gm0323.Size = New System.Drawing.Size(204, 16)
        Opt_gm0323.TabIndex = 3
        Opt_gm0323.TabStop = True
        Opt_gm0323.Text = "ｺﾝｸﾘｰﾄ打設方式（砂礫層及び砂層）"
        Opt_gm0323.UseVisualStyleBackColor = True
        '
        'Opt_gm0322
        '
        Opt_gm0322.AutoSize = True
        Opt_gm0322.Location = New System.Drawing.Point(15, 54)
        Opt_gm0322.Name = "Opt_gm0322"
        Opt_gm0322.Size = New System.Drawing.Size(213, 16)
        Opt_gm0322.TabIndex = 2
        Opt_gm0322.TabStop = True
        Opt_gm0322.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂礫層）"
        Opt_gm0322.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Label82.AutoSize = True
        Label82.Location = New System.Drawing.Point(251, 36)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(63, 12)
        Label82.TabIndex = 4
        Label82.Text = "[qd=150・N]"
        '
        'Label81
        '
        Label81.AutoSize = True
        Label81.Location = New System.Drawing.Point(251, 17)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(87, 12)
        Label81.TabIndex = 3
        Label81.Text = "[qd=300/5・N・a]"
        '
        'Opt_gm0321
        '
        Opt_gm0321.AutoSize = True
        Opt_gm0321.Location = New System.Drawing.Point(15, 34)
        Opt_gm0321.Name = "Opt_gm0321"
        Opt_gm0321.Size = New System.Drawing.Size(201, 16)
        Opt_gm0321.TabIndex = 1
        Opt_gm0321.TabStop = True
        Opt_gm0321.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂層）"
        Opt_gm0321.UseVisualStyleBackColor = True
        '
        'Opt_gm0320
        '
        Opt_gm0320.AutoSize = True
        Opt_gm0320.Location = New System.Drawing.Point(15, 15)
        Opt_gm0320.Name = "Opt_gm0320"
        Opt_gm0320.Size = New System.Drawing.Size(95, 16)
        Opt_gm0320.TabIndex = 0
        Opt_gm0320.TabStop = True
        Opt_gm0320.Text = "最終打撃方式"
        Opt_gm0320.UseVisualStyleBackColor = True
        '
        'Gpb_gm0302
        '
        Gpb_gm0302.Controls.Add(Me.Opt_gm0304)
        Gpb_gm0302.Controls.Add(Me.Opt_gm0305)
        Gpb_gm0302.Location = New System.Drawing.Point(8, 92)
        Gpb_gm0302.Name = "Gpb_gm0302"
        Gpb_gm0302.Size = New System.Drawing.Size(232, 56)
        Gpb_gm0302.TabIndex = 3
        Gpb_gm0302.TabStop = False
        Gpb_gm0302.Text = "杭の軸方向バネ定数の係数aの設定"
        '
        'Opt_gm0304
        '
        Opt_gm0304.AutoSize = True
        Opt_gm0304.Location = New System.Drawing.Point(15, 32)
        Opt_gm0304.Name = "Opt_gm0304"
        Opt_gm0304.Size = New System.Drawing.Size(107, 16)
        Opt_gm0304.TabIndex = 1
        Opt_gm0304.TabStop = True
        Opt_gm0304.Text = "a = 1.0として算定"
        Opt_gm0304.UseVisualStyleBackColor = True
        '
        'Opt_gm0305
        '
        Opt_gm0305.AutoSize = True
        Opt_gm0305.Location = New System.Drawing.Point(15, 13)
        Opt_gm0305.Name = "Opt_gm0305"
        Opt_gm0305.Size = New System.Drawing.Size(158, 16)
        Opt_gm0305.TabIndex = 0
        Opt_gm0305.TabStop = True
        Opt_gm0305.Text = "鋼管杭打設工法による算定"
        Opt_gm0305.UseVisualStyleBackColor = True
        '
        'Gpb_gm0300
        '
        Gpb_gm0300.Controls.Add(Me.Opt_gm0302)
        Gpb_gm0300.Controls.Add(Me.Opt_gm0301)
        Gpb_gm0300.Controls.Add(Me.Opt_gm0303)
        Gpb_gm0300.Controls.Add(Me.Opt_gm0300)
        Gpb_gm0300.Location = New System.Drawing.Point(27, 11)
        Gpb_gm0300.Name = "Gpb_gm0300"
        Gpb_gm0300.Size = New System.Drawing.Size(301, 97)
        Gpb_gm0300.TabIndex = 0
        Gpb_gm0300.TabStop = False
        Gpb_gm0300.Text = "鋼管杭打設工法"
        '
        'Opt_gm0302
        '
        Opt_gm0302.AutoSize = True
        Opt_gm0302.Location = New System.Drawing.Point(15, 72)
        Opt_gm0302.Name = "Opt_gm0302"
        Opt_gm0302.Size = New System.Drawing.Size(204, 16)
        Opt_gm0302.TabIndex = 3
        Opt_gm0302.TabStop = True
        Opt_gm0302.Text = "埋込み杭（漁港構造物の設計ガイド）"
        Opt_gm0302.UseVisualStyleBackColor = True
        '
        'Opt_gm0301
        '
        Opt_gm0301.AutoSize = True
        Opt_gm0301.Location = New System.Drawing.Point(15, 53)
        Opt_gm0301.Name = "Opt_gm0301"
        Opt_gm0301.Size = New System.Drawing.Size(155, 16)
        Opt_gm0301.TabIndex = 2
        Opt_gm0301.TabStop = True
        Opt_gm0301.Text = "中掘鋼管（道路橋示方書）"
        Opt_gm0301.UseVisualStyleBackColor = True
        '
        'Opt_gm0303
        '
        Opt_gm0303.AutoSize = True
        Opt_gm0303.Location = New System.Drawing.Point(15, 34)
        Opt_gm0303.Name = "Opt_gm0303"
        Opt_gm0303.Size = New System.Drawing.Size(172, 16)
        Opt_gm0303.TabIndex = 1
        Opt_gm0303.TabStop = True
        Opt_gm0303.Text = "打込鋼管（バイブロハンマ工法）"
        Opt_gm0303.UseVisualStyleBackColor = True
        '
        'Opt_gm0300
        '
        Opt_gm0300.AutoSize = True
        Opt_gm0300.Location = New System.Drawing.Point(15, 15)
        Opt_gm0300.Name = "Opt_gm0300"
        Opt_gm0300.Size = New System.Drawing.Size(131, 16)
        Opt_gm0300.TabIndex = 0
        Opt_gm0300.TabStop = True
        Opt_gm0300.Text = "打込鋼管（打撃工法）"
        Opt_gm0300.UseVisualStyleBackColor = True
        '
        'Tab_C004
        '
        Tab_C004.Controls.Add(Me.Tab_P400)
        Tab_C004.ItemSize = New System.Drawing.Size(155, 20)
        Tab_C004.Location = New System.Drawing.Point(208, 240)
        Tab_C004.Name = "Tab_C004"
        Tab_C004.SelectedIndex = 0
        Tab_C004.Size = New System.Drawing.Size(781, 453)
        Tab_C004.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Tab_C004.TabIndex = 13
        '
        'Tab_P400
        '
        Tab_P400.Controls.Add(Me.Pnl_gm0403)
        Tab_P400.Controls.Add(Me.Pnl_gm0402)
        Tab_P400.Controls.Add(Me.Bt_Help0400)
        Tab_P400.Controls.Add(Me.Btn_gm0420)
        Tab_P400.Location = New System.Drawing.Point(4, 24)
        Tab_P400.Name = "Tab_P400"
        Tab_P400.Padding = New System.Windows.Forms.Padding(3)
        Tab_P400.Size = New System.Drawing.Size(773, 425)
        Tab_P400.TabIndex = 0
        Tab_P400.Text = "土質条件"
        Tab_P400.UseVisualStyleBackColor = True
        '
        'Pnl_gm0403
        '
        Pnl_gm0403.Controls.Add(Me.GridofDoso)
        Pnl_gm0403.Controls.Add(Me.GroupBox28)
        Pnl_gm0403.Controls.Add(Me.Label111)
        Pnl_gm0403.Controls.Add(Me.Txt_gm0400)
        Pnl_gm0403.Controls.Add(Me.GroupBox69)
        Pnl_gm0403.Controls.Add(Me.GroupBox68)
        Pnl_gm0403.Controls.Add(Me.Label110)
        Pnl_gm0403.Location = New System.Drawing.Point(7, 47)
        Pnl_gm0403.Name = "Pnl_gm0403"
        Pnl_gm0403.Size = New System.Drawing.Size(765, 376)
        Pnl_gm0403.TabIndex = 2
        '
        'GroupBox28
        '
        GroupBox28.Controls.Add(Me.Label92)
        GroupBox28.Controls.Add(Me.Label91)
        GroupBox28.Controls.Add(Me.Label90)
        GroupBox28.Controls.Add(Me.Label89)
        GroupBox28.Controls.Add(Me.Label88)
        GroupBox28.ForeColor = System.Drawing.Color.Green
        GroupBox28.Location = New System.Drawing.Point(595, 49)
        GroupBox28.Name = "GroupBox28"
        GroupBox28.Size = New System.Drawing.Size(167, 91)
        GroupBox28.TabIndex = 15
        GroupBox28.TabStop = False
        GroupBox28.Text = "周面の考え方"
        '
        'Label92
        '
        Label92.AutoSize = True
        Label92.Location = New System.Drawing.Point(10, 74)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(107, 12)
        Label92.TabIndex = 4
        Label92.Text = "支持地盤：支持地盤"
        '
        'Label91
        '
        Label91.AutoSize = True
        Label91.Location = New System.Drawing.Point(10, 59)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(76, 12)
        Label91.TabIndex = 3
        Label91.Text = "×：考慮しない"
        '
        'Label90
        '
        Label90.AutoSize = True
        Label90.Location = New System.Drawing.Point(10, 44)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(66, 12)
        Label90.TabIndex = 2
        Label90.Text = "○：考慮する"
        '
        'Label89
        '
        Label89.AutoSize = True
        Label89.Location = New System.Drawing.Point(10, 29)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(127, 12)
        Label89.TabIndex = 1
        Label89.Text = "負：負の周面摩擦の検討"
        '
        'Label88
        '
        Label88.AutoSize = True
        Label88.Location = New System.Drawing.Point(10, 14)
        Label88.Name = "Label88"
        Label88.Size = New System.Drawing.Size(93, 12)
        Label88.TabIndex = 0
        Label88.Text = "支：支持力の検討"
        '
        'Label111
        '
        Label111.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label111.Location = New System.Drawing.Point(688, 13)
        Label111.Name = "Label111"
        Label111.Size = New System.Drawing.Size(7, 10)
        Label111.TabIndex = 48
        Label111.Text = "2"
        '
        'Txt_gm0400
        '
        Txt_gm0400.Location = New System.Drawing.Point(682, 30)
        Txt_gm0400.Name = "Txt_gm0400"
        Txt_gm0400.Size = New System.Drawing.Size(69, 19)
        Txt_gm0400.TabIndex = 14
        Txt_gm0400.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox69
        '
        GroupBox69.Controls.Add(Me.Label264)
        GroupBox69.Controls.Add(Me.Label259)
        GroupBox69.Controls.Add(Me.Label263)
        GroupBox69.Controls.Add(Me.Label130)
        GroupBox69.Controls.Add(Me.Label131)
        GroupBox69.Controls.Add(Me.Label128)
        GroupBox69.Controls.Add(Me.Label129)
        GroupBox69.Controls.Add(Me.Label127)
        GroupBox69.Controls.Add(Me.Label126)
        GroupBox69.Controls.Add(Me.Label125)
        GroupBox69.Controls.Add(Me.Label87)
        GroupBox69.ForeColor = System.Drawing.Color.Blue
        GroupBox69.Location = New System.Drawing.Point(595, 221)
        GroupBox69.Name = "GroupBox69"
        GroupBox69.Size = New System.Drawing.Size(167, 153)
        GroupBox69.TabIndex = 17
        GroupBox69.TabStop = False
        GroupBox69.Text = "Kh値の計算方法"
        '
        'Label264
        '
        Label264.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label264.Location = New System.Drawing.Point(89, 133)
        Label264.Name = "Label264"
        Label264.Size = New System.Drawing.Size(32, 10)
        Label264.TabIndex = 10
        Label264.Text = "0.733"
        '
        'Label259
        '
        Label259.AutoSize = True
        Label259.Location = New System.Drawing.Point(29, 136)
        Label259.Name = "Label259"
        Label259.Size = New System.Drawing.Size(64, 12)
        Label259.TabIndex = 9
        Label259.Text = "Kh = 3910N"
        '
        'Label263
        '
        Label263.AutoSize = True
        Label263.Location = New System.Drawing.Point(15, 124)
        Label263.Name = "Label263"
        Label263.Size = New System.Drawing.Size(53, 12)
        Label263.TabIndex = 8
        Label263.Text = "6：相関式"
        '
        'Label130
        '
        Label130.AutoSize = True
        Label130.Location = New System.Drawing.Point(29, 109)
        Label130.Name = "Label130"
        Label130.Size = New System.Drawing.Size(89, 12)
        Label130.TabIndex = 7
        Label130.Text = "（道路橋示方書）"
        '
        'Label131
        '
        Label131.AutoSize = True
        Label131.Location = New System.Drawing.Point(15, 97)
        Label131.Name = "Label131"
        Label131.Size = New System.Drawing.Size(79, 12)
        Label131.TabIndex = 6
        Label131.Text = "5：E0値→Kh値"
        '
        'Label128
        '
        Label128.AutoSize = True
        Label128.Location = New System.Drawing.Point(29, 83)
        Label128.Name = "Label128"
        Label128.Size = New System.Drawing.Size(89, 12)
        Label128.TabIndex = 5
        Label128.Text = "（道路橋示方書）"
        '
        'Label129
        '
        Label129.AutoSize = True
        Label129.Location = New System.Drawing.Point(15, 71)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(74, 12)
        Label129.TabIndex = 4
        Label129.Text = "4：N値→Kh値"
        '
        'Label127
        '
        Label127.AutoSize = True
        Label127.Location = New System.Drawing.Point(29, 57)
        Label127.Name = "Label127"
        Label127.Size = New System.Drawing.Size(63, 12)
        Label127.TabIndex = 3
        Label127.Text = "（横山の図）"
        '
        'Label126
        '
        Label126.AutoSize = True
        Label126.Location = New System.Drawing.Point(15, 45)
        Label126.Name = "Label126"
        Label126.Size = New System.Drawing.Size(74, 12)
        Label126.TabIndex = 2
        Label126.Text = "3：N値→Kh値"
        '
        'Label125
        '
        Label125.AutoSize = True
        Label125.Location = New System.Drawing.Point(15, 30)
        Label125.Name = "Label125"
        Label125.Size = New System.Drawing.Size(82, 12)
        Label125.TabIndex = 1
        Label125.Text = "2：Kh = 1500・N"
        '
        'Label87
        '
        Label87.AutoSize = True
        Label87.Location = New System.Drawing.Point(15, 15)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(90, 12)
        Label87.TabIndex = 0
        Label87.Text = "1：Kh値直接入力"
        '
        'GroupBox68
        '
        GroupBox68.Controls.Add(Me.Txt_gm0402)
        GroupBox68.Controls.Add(Me.Txt_gm0401)
        GroupBox68.Controls.Add(Me.Label133)
        GroupBox68.Controls.Add(Me.Label132)
        GroupBox68.Location = New System.Drawing.Point(595, 144)
        GroupBox68.Name = "GroupBox68"
        GroupBox68.Size = New System.Drawing.Size(167, 73)
        GroupBox68.TabIndex = 16
        GroupBox68.TabStop = False
        GroupBox68.Text = "地盤反力係数の推定に用いる係数α（道路橋示方書）"
        '
        'Txt_gm0402
        '
        Txt_gm0402.Location = New System.Drawing.Point(86, 48)
        Txt_gm0402.Name = "Txt_gm0402"
        Txt_gm0402.Size = New System.Drawing.Size(69, 19)
        Txt_gm0402.TabIndex = 1
        Txt_gm0402.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0401
        '
        Txt_gm0401.Location = New System.Drawing.Point(86, 28)
        Txt_gm0401.Name = "Txt_gm0401"
        Txt_gm0401.Size = New System.Drawing.Size(69, 19)
        Txt_gm0401.TabIndex = 0
        Txt_gm0401.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label133
        '
        Label133.AutoSize = True
        Label133.Location = New System.Drawing.Point(17, 52)
        Label133.Name = "Label133"
        Label133.Size = New System.Drawing.Size(67, 12)
        Label133.TabIndex = 1
        Label133.Text = "E0値→Kh値"
        '
        'Label132
        '
        Label132.AutoSize = True
        Label132.Location = New System.Drawing.Point(22, 31)
        Label132.Name = "Label132"
        Label132.Size = New System.Drawing.Size(62, 12)
        Label132.TabIndex = 0
        Label132.Text = "N値→Kh値"
        '
        'Label110
        '
        Label110.Location = New System.Drawing.Point(604, 3)
        Label110.Name = "Label110"
        Label110.Size = New System.Drawing.Size(152, 38)
        Label110.TabIndex = 47
        Label110.Text = "粘性土C→N値計算時に使用する式[qu(N/mm  )=N/X]の分母の値(X)"
        '
        'Pnl_gm0402
        '
        Pnl_gm0402.Controls.Add(Me.Chk_gm0400)
        Pnl_gm0402.Controls.Add(Me.Chk_gm0401)
        Pnl_gm0402.Controls.Add(Me.Pnl_gm0400)
        Pnl_gm0402.Controls.Add(Me.Pnl_gm0401)
        Pnl_gm0402.Location = New System.Drawing.Point(107, 3)
        Pnl_gm0402.Name = "Pnl_gm0402"
        Pnl_gm0402.Size = New System.Drawing.Size(619, 45)
        Pnl_gm0402.TabIndex = 1
        '
        'Chk_gm0400
        '
        Chk_gm0400.Location = New System.Drawing.Point(2, 5)
        Chk_gm0400.Name = "Chk_gm0400"
        Chk_gm0400.Size = New System.Drawing.Size(141, 16)
        Chk_gm0400.TabIndex = 1
        Chk_gm0400.Text = "法線平行方向毎に設定"
        Chk_gm0400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Chk_gm0400.UseVisualStyleBackColor = True
        '
        'Chk_gm0401
        '
        Chk_gm0401.Location = New System.Drawing.Point(2, 26)
        Chk_gm0401.Name = "Chk_gm0401"
        Chk_gm0401.Size = New System.Drawing.Size(141, 16)
        Chk_gm0401.TabIndex = 3
        Chk_gm0401.Text = "法線直角方向毎に設定"
        Chk_gm0401.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Chk_gm0401.UseVisualStyleBackColor = True
        '
        'Pnl_gm0400
        '
        Pnl_gm0400.Controls.Add(Me.Btn_gm0400)
        Pnl_gm0400.Controls.Add(Me.Btn_gm0401)
        Pnl_gm0400.Controls.Add(Me.Btn_gm0402)
        Pnl_gm0400.Controls.Add(Me.Btn_gm0403)
        Pnl_gm0400.Controls.Add(Me.Btn_gm0404)
        Pnl_gm0400.Controls.Add(Me.Cmb_gm0400)
        Pnl_gm0400.Location = New System.Drawing.Point(145, 1)
        Pnl_gm0400.Name = "Pnl_gm0400"
        Pnl_gm0400.Size = New System.Drawing.Size(466, 22)
        Pnl_gm0400.TabIndex = 2
        '
        'Btn_gm0400
        '
        Btn_gm0400.Location = New System.Drawing.Point(186, 1)
        Btn_gm0400.Name = "Btn_gm0400"
        Btn_gm0400.Size = New System.Drawing.Size(25, 20)
        Btn_gm0400.TabIndex = 2
        Btn_gm0400.Text = "<<"
        Btn_gm0400.UseVisualStyleBackColor = True
        '
        'Btn_gm0401
        '
        Btn_gm0401.Location = New System.Drawing.Point(210, 1)
        Btn_gm0401.Name = "Btn_gm0401"
        Btn_gm0401.Size = New System.Drawing.Size(25, 20)
        Btn_gm0401.TabIndex = 3
        Btn_gm0401.Text = "<"
        Btn_gm0401.UseVisualStyleBackColor = True
        '
        'Btn_gm0402
        '
        Btn_gm0402.Location = New System.Drawing.Point(234, 1)
        Btn_gm0402.Name = "Btn_gm0402"
        Btn_gm0402.Size = New System.Drawing.Size(25, 20)
        Btn_gm0402.TabIndex = 4
        Btn_gm0402.Text = ">"
        Btn_gm0402.UseVisualStyleBackColor = True
        '
        'Btn_gm0403
        '
        Btn_gm0403.Location = New System.Drawing.Point(258, 1)
        Btn_gm0403.Name = "Btn_gm0403"
        Btn_gm0403.Size = New System.Drawing.Size(25, 20)
        Btn_gm0403.TabIndex = 5
        Btn_gm0403.Text = ">>"
        Btn_gm0403.UseVisualStyleBackColor = True
        '
        'Btn_gm0404
        '
        Btn_gm0404.Location = New System.Drawing.Point(282, 1)
        Btn_gm0404.Name = "Btn_gm0404"
        Btn_gm0404.Size = New System.Drawing.Size(151, 20)
        Btn_gm0404.TabIndex = 6
        Btn_gm0404.Text = "法線平行方向一括コピー"
        Btn_gm0404.UseVisualStyleBackColor = True
        '
        'Cmb_gm0400
        '
        Cmb_gm0400.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_gm0400.FormattingEnabled = True
        Cmb_gm0400.Location = New System.Drawing.Point(1, 1)
        Cmb_gm0400.Name = "Cmb_gm0400"
        Cmb_gm0400.Size = New System.Drawing.Size(185, 20)
        Cmb_gm0400.TabIndex = 1
        '
        'Pnl_gm0401
        '
        Pnl_gm0401.Controls.Add(Me.Btn_gm0410)
        Pnl_gm0401.Controls.Add(Me.Btn_gm0411)
        Pnl_gm0401.Controls.Add(Me.Btn_gm0412)
        Pnl_gm0401.Controls.Add(Me.Btn_gm0413)
        Pnl_gm0401.Controls.Add(Me.Btn_gm0414)
        Pnl_gm0401.Controls.Add(Me.Cmb_gm0401)
        Pnl_gm0401.Location = New System.Drawing.Point(145, 22)
        Pnl_gm0401.Name = "Pnl_gm0401"
        Pnl_gm0401.Size = New System.Drawing.Size(466, 22)
        Pnl_gm0401.TabIndex = 4
        '
        'Btn_gm0410
        '
        Btn_gm0410.Location = New System.Drawing.Point(186, 1)
        Btn_gm0410.Name = "Btn_gm0410"
        Btn_gm0410.Size = New System.Drawing.Size(25, 20)
        Btn_gm0410.TabIndex = 8
        Btn_gm0410.Text = "<<"
        Btn_gm0410.UseVisualStyleBackColor = True
        '
        'Btn_gm0411
        '
        Btn_gm0411.Location = New System.Drawing.Point(210, 1)
        Btn_gm0411.Name = "Btn_gm0411"
        Btn_gm0411.Size = New System.Drawing.Size(25, 20)
        Btn_gm0411.TabIndex = 9
        Btn_gm0411.Text = "<"
        Btn_gm0411.UseVisualStyleBackColor = True
        '
        'Btn_gm0412
        '
        Btn_gm0412.Location = New System.Drawing.Point(234, 1)
        Btn_gm0412.Name = "Btn_gm0412"
        Btn_gm0412.Size = New System.Drawing.Size(25, 20)
        Btn_gm0412.TabIndex = 10
        Btn_gm0412.Text = ">"
        Btn_gm0412.UseVisualStyleBackColor = True
        '
        'Btn_gm0413
        '
        Btn_gm0413.Location = New System.Drawing.Point(258, 1)
        Btn_gm0413.Name = "Btn_gm0413"
        Btn_gm0413.Size = New System.Drawing.Size(25, 20)
        Btn_gm0413.TabIndex = 11
        Btn_gm0413.Text = ">>"
        Btn_gm0413.UseVisualStyleBackColor = True
        '
        'Btn_gm0414
        '
        Btn_gm0414.Location = New System.Drawing.Point(282, 1)
        Btn_gm0414.Name = "Btn_gm0414"
        Btn_gm0414.Size = New System.Drawing.Size(151, 20)
        Btn_gm0414.TabIndex = 12
        Btn_gm0414.Text = "法線直角方向一括コピー"
        Btn_gm0414.UseVisualStyleBackColor = True
        '
        'Cmb_gm0401
        '
        Cmb_gm0401.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_gm0401.FormattingEnabled = True
        Cmb_gm0401.Location = New System.Drawing.Point(1, 1)
        Cmb_gm0401.Name = "Cmb_gm0401"
        Cmb_gm0401.Size = New System.Drawing.Size(185, 20)
        Cmb_gm0401.TabIndex = 7
        '
        'Bt_Help0400
        '
        Bt_Help0400.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Bt_Help0400.Location = New System.Drawing.Point(727, 1)
        Bt_Help0400.Name = "Bt_Help0400"
        Bt_Help0400.Size = New System.Drawing.Size(45, 18)
        Bt_Help0400.TabIndex = 100
        Bt_Help0400.Text = "ヘルプ"
        Bt_Help0400.UseVisualStyleBackColor = True
        '
        'Btn_gm0420
        '
        Btn_gm0420.Location = New System.Drawing.Point(9, 4)
        Btn_gm0420.Name = "Btn_gm0420"
        Btn_gm0420.Size = New System.Drawing.Size(97, 43)
        Btn_gm0420.TabIndex = 0
        Btn_gm0420.Text = "地表面計算"
        Btn_gm0420.UseVisualStyleBackColor = True
        '
        'Tab_C005
        '
        Tab_C005.Controls.Add(Me.Tab_P500)
        Tab_C005.Controls.Add(Me.Tab_P501)
        Tab_C005.Controls.Add(Me.Tab_P502)
        Tab_C005.Controls.Add(Me.Tab_P503)
        Tab_C005.Controls.Add(Me.Tab_P504)
        Tab_C005.Controls.Add(Me.Tab_P505)
        Tab_C005.ItemSize = New System.Drawing.Size(129, 20)
        Tab_C005.Location = New System.Drawing.Point(289, 199)
        Tab_C005.Name = "Tab_C005"
        Tab_C005.SelectedIndex = 0
        Tab_C005.Size = New System.Drawing.Size(781, 453)
        Tab_C005.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Tab_C005.TabIndex = 14
        '
        'Tab_P500
        '
        Tab_P500.Controls.Add(Me.Gpb_gm0500)
        Tab_P500.Controls.Add(Me.Panel30)
        Tab_P500.Controls.Add(Me.Gpb_gm0506A)
        Tab_P500.Controls.Add(Me.Pic_gm0500)
        Tab_P500.Controls.Add(Me.Gpb_gm0506B)
        Tab_P500.Controls.Add(Me.Gpb_gm0503)
        Tab_P500.Controls.Add(Me.Gpb_gm0502)
        Tab_P500.Controls.Add(Me.Bt_Help0500)
        Tab_P500.Location = New System.Drawing.Point(4, 24)
        Tab_P500.Name = "Tab_P500"
        Tab_P500.Padding = New System.Windows.Forms.Padding(3)
        Tab_P500.Size = New System.Drawing.Size(773, 425)
        Tab_P500.TabIndex = 0
        Tab_P500.Text = "法線直角方向1"
        Tab_P500.UseVisualStyleBackColor = True
        '
        'Gpb_gm0500
        '
        Gpb_gm0500.Controls.Add(Me.GridofGPow00)
        Gpb_gm0500.Controls.Add(Me.Gpb_gm0501)
        Gpb_gm0500.Location = New System.Drawing.Point(5, 59)
        Gpb_gm0500.Name = "Gpb_gm0500"
        Gpb_gm0500.Size = New System.Drawing.Size(456, 208)
        Gpb_gm0500.TabIndex = 1
        Gpb_gm0500.TabStop = False
        Gpb_gm0500.Text = "集中荷重"
        '
        'Gpb_gm0501
        '
        Gpb_gm0501.Controls.Add(Me.Txt_gm0500)
        Gpb_gm0501.Controls.Add(Me.Label93)
        Gpb_gm0501.Controls.Add(Me.Chk_gm0500)
        Gpb_gm0501.Location = New System.Drawing.Point(126, 171)
        Gpb_gm0501.Name = "Gpb_gm0501"
        Gpb_gm0501.Size = New System.Drawing.Size(327, 34)
        Gpb_gm0501.TabIndex = 8
        Gpb_gm0501.TabStop = False
        '
        'Txt_gm0500
        '
        Txt_gm0500.Location = New System.Drawing.Point(252, 11)
        Txt_gm0500.Name = "Txt_gm0500"
        Txt_gm0500.Size = New System.Drawing.Size(69, 19)
        Txt_gm0500.TabIndex = 2
        Txt_gm0500.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label93
        '
        Label93.AutoSize = True
        Label93.Location = New System.Drawing.Point(180, 15)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(66, 12)
        Label93.TabIndex = 1
        Label93.Text = "作用長さ(m)"
        '
        'Chk_gm0500
        '
        Chk_gm0500.AutoSize = True
        Chk_gm0500.Location = New System.Drawing.Point(10, 13)
        Chk_gm0500.Name = "Chk_gm0500"
        Chk_gm0500.Size = New System.Drawing.Size(146, 16)
        Chk_gm0500.TabIndex = 0
        Chk_gm0500.Text = "地震時にモーメントを作用"
        Chk_gm0500.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Panel30.Controls.Add(Me.GroupBox20)
        Panel30.Controls.Add(Me.Chk_gm0501)
        Panel30.Controls.Add(Me.Cmb_gm0500)
        Panel30.Controls.Add(Me.Btn_gm0500)
        Panel30.Controls.Add(Me.Btn_gm0504)
        Panel30.Controls.Add(Me.Btn_gm0501)
        Panel30.Controls.Add(Me.Btn_gm0503)
        Panel30.Controls.Add(Me.Btn_gm0502)
        Panel30.Location = New System.Drawing.Point(7, 10)
        Panel30.Name = "Panel30"
        Panel30.Size = New System.Drawing.Size(454, 44)
        Panel30.TabIndex = 0
        '
        'GroupBox20
        '
        GroupBox20.Controls.Add(Me.Opt_gm0500B)
        GroupBox20.Controls.Add(Me.Opt_gm0500A)
        GroupBox20.Location = New System.Drawing.Point(331, 1)
        GroupBox20.Name = "GroupBox20"
        GroupBox20.Size = New System.Drawing.Size(118, 41)
        GroupBox20.TabIndex = 7
        GroupBox20.TabStop = False
        GroupBox20.Text = "浮力の考慮"
        '
        'Opt_gm0500B
        '
        Opt_gm0500B.AutoSize = True
        Opt_gm0500B.Location = New System.Drawing.Point(60, 17)
        Opt_gm0500B.Name = "Opt_gm0500B"
        Opt_gm0500B.Size = New System.Drawing.Size(52, 16)
        Opt_gm0500B.TabIndex = 2
        Opt_gm0500B.TabStop = True
        Opt_gm0500B.Text = "しない"
        Opt_gm0500B.UseVisualStyleBackColor = True
        '
        'Opt_gm0500A
        '
        Opt_gm0500A.AutoSize = True
        Opt_gm0500A.Location = New System.Drawing.Point(8, 16)
        Opt_gm0500A.Name = "Opt_gm0500A"
        Opt_gm0500A.Size = New System.Drawing.Size(42, 16)
        Opt_gm0500A.TabIndex = 1
        Opt_gm0500A.TabStop = True
        Opt_gm0500A.Text = "する"
        Opt_gm0500A.UseVisualStyleBackColor = True
        '
        'Chk_gm0501
        '
        Chk_gm0501.Appearance = System.Windows.Forms.Appearance.Button
        Chk_gm0501.Checked = True
        Chk_gm0501.CheckState = System.Windows.Forms.CheckState.Checked
        Chk_gm0501.Location = New System.Drawing.Point(468, 2)
        Chk_gm0501.Name = "Chk_gm0501"
        Chk_gm0501.Size = New System.Drawing.Size(100, 40)
        Chk_gm0501.TabIndex = 9
        Chk_gm0501.Text = "浮力を考慮する"
        Chk_gm0501.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Chk_gm0501.UseVisualStyleBackColor = True
        '
        'Cmb_gm0500
        '
        Cmb_gm0500.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Cmb_gm0500.FormattingEnabled = True
        Cmb_gm0500.Location = New System.Drawing.Point(3, 3)
        Cmb_gm0500.Name = "Cmb_gm0500"
        Cmb_gm0500.Size = New System.Drawing.Size(225, 20)
        Cmb_gm0500.TabIndex = 1
        '
        'Btn_gm0500
        '
        Btn_gm0500.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Btn_gm0500.Location = New System.Drawing.Point(3, 24)
        Btn_gm0500.Name = "Btn_gm0500"
        Btn_gm0500.Size = New System.Drawing.Size(57, 19)
        Btn_gm0500.TabIndex = 2
        Btn_gm0500.Text = "<<"
        Btn_gm0500.UseVisualStyleBackColor = True
        '
        'Btn_gm0504
        '
        Btn_gm0504.Location = New System.Drawing.Point(230, 2)
        Btn_gm0504.Name = "Btn_gm0504"
        Btn_gm0504.Size = New System.Drawing.Size(100, 40)
        Btn_gm0504.TabIndex = 6
        Btn_gm0504.Text = "一括コピー"
        Btn_gm0504.UseVisualStyleBackColor = True
        '
        'Btn_gm0501
        '
        Btn_gm0501.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Btn_gm0501.Location = New System.Drawing.Point(59, 24)
        Btn_gm0501.Name = "Btn_gm0501"
        Btn_gm0501.Size = New System.Drawing.Size(57, 19)
        Btn_gm0501.TabIndex = 3
        Btn_gm0501.Text = "<"
        Btn_gm0501.UseVisualStyleBackColor = True
        '
        'Btn_gm0503
        '
        Btn_gm0503.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Btn_gm0503.Location = New System.Drawing.Point(171, 24)
        Btn_gm0503.Name = "Btn_gm0503"
        Btn_gm0503.Size = New System.Drawing.Size(57, 19)
        Btn_gm0503.TabIndex = 5
        Btn_gm0503.Text = ">>"
        Btn_gm0503.UseVisualStyleBackColor = True
        '
        'Btn_gm0502
        '
        Btn_gm0502.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Btn_gm0502.Location = New System.Drawing.Point(115, 24)
        Btn_gm0502.Name = "Btn_gm0502"
        Btn_gm0502.Size = New System.Drawing.Size(57, 19)
        Btn_gm0502.TabIndex = 4
        Btn_gm0502.Text = ">"
        Btn_gm0502.UseVisualStyleBackColor = True
        '
        'Gpb_gm0506A
        '
        Gpb_gm0506A.Controls.Add(Me.Pnl_gm0508A)
        Gpb_gm0506A.Controls.Add(Me.Pnl_gm0507A)
        Gpb_gm0506A.Controls.Add(Me.Gpb_gm0508A)
        Gpb_gm0506A.Controls.Add(Me.Gpb_gm0507A)
        Gpb_gm0506A.Location = New System.Drawing.Point(455, 72)
        Gpb_gm0506A.Name = "Gpb_gm0506A"
        Gpb_gm0506A.Size = New System.Drawing.Size(302, 151)
        Gpb_gm0506A.TabIndex = 4
        Gpb_gm0506A.TabStop = False
        '
        'Pnl_gm0508A
        '
        Pnl_gm0508A.Controls.Add(Me.Txt_gm0503A)
        Pnl_gm0508A.Controls.Add(Me.Txt_gm0504A)
        Pnl_gm0508A.Controls.Add(Me.Label43)
        Pnl_gm0508A.Controls.Add(Me.Label42)
        Pnl_gm0508A.Location = New System.Drawing.Point(89, 104)
        Pnl_gm0508A.Name = "Pnl_gm0508A"
        Pnl_gm0508A.Size = New System.Drawing.Size(185, 45)
        Pnl_gm0508A.TabIndex = 3
        '
        'Txt_gm0503A
        '
        Txt_gm0503A.Location = New System.Drawing.Point(107, 2)
        Txt_gm0503A.Name = "Txt_gm0503A"
        Txt_gm0503A.Size = New System.Drawing.Size(69, 19)
        Txt_gm0503A.TabIndex = 3
        Txt_gm0503A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0504A
        '
        Txt_gm0504A.Location = New System.Drawing.Point(107, 24)
        Txt_gm0504A.Name = "Txt_gm0504A"
        Txt_gm0504A.Size = New System.Drawing.Size(69, 19)
        Txt_gm0504A.TabIndex = 4
        Txt_gm0504A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Location = New System.Drawing.Point(3, 6)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(102, 12)
        Label43.TabIndex = 32
        Label43.Text = "牽引力(kN/ブロック)"
        '
        'Label42
        '
        Label42.AutoSize = True
        Label42.Location = New System.Drawing.Point(3, 28)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(58, 12)
        Label42.TabIndex = 33
        Label42.Text = "偏心量(m)"
        '
        'Pnl_gm0507A
        '
        Pnl_gm0507A.Controls.Add(Me.Label44)
        Pnl_gm0507A.Controls.Add(Me.Txt_gm0502A)
        Pnl_gm0507A.Location = New System.Drawing.Point(89, 80)
        Pnl_gm0507A.Name = "Pnl_gm0507A"
        Pnl_gm0507A.Size = New System.Drawing.Size(185, 24)
        Pnl_gm0507A.TabIndex = 2
        '
        'Label44
        '
        Label44.AutoSize = True
        Label44.Location = New System.Drawing.Point(3, 6)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(63, 12)
        Label44.TabIndex = 31
        Label44.Text = "牽引力(kN)"
        '
        'Txt_gm0502A
        '
        Txt_gm0502A.Location = New System.Drawing.Point(107, 2)
        Txt_gm0502A.Name = "Txt_gm0502A"
        Txt_gm0502A.Size = New System.Drawing.Size(69, 19)
        Txt_gm0502A.TabIndex = 2
        Txt_gm0502A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm0508A
        '
        Gpb_gm0508A.Controls.Add(Me.Opt_gm0506A)
        Gpb_gm0508A.Controls.Add(Me.Opt_gm0505A)
        Gpb_gm0508A.Location = New System.Drawing.Point(155, 12)
        Gpb_gm0508A.Name = "Gpb_gm0508A"
        Gpb_gm0508A.Size = New System.Drawing.Size(140, 58)
        Gpb_gm0508A.TabIndex = 1
        Gpb_gm0508A.TabStop = False
        Gpb_gm0508A.Text = "牽引力の考え方"
        '
        'Opt_gm0506A
        '
        Opt_gm0506A.AutoSize = True
        Opt_gm0506A.Location = New System.Drawing.Point(18, 36)
        Opt_gm0506A.Name = "Opt_gm0506A"
        Opt_gm0506A.Size = New System.Drawing.Size(59, 16)
        Opt_gm0506A.TabIndex = 3
        Opt_gm0506A.TabStop = True
        Opt_gm0506A.Text = "異常時"
        Opt_gm0506A.UseVisualStyleBackColor = True
        '
        'Opt_gm0505A
        '
        Opt_gm0505A.AutoSize = True
        Opt_gm0505A.Location = New System.Drawing.Point(18, 17)
        Opt_gm0505A.Name = "Opt_gm0505A"
        Opt_gm0505A.Size = New System.Drawing.Size(47, 16)
        Opt_gm0505A.TabIndex = 2
        Opt_gm0505A.TabStop = True
        Opt_gm0505A.Text = "常時"
        Opt_gm0505A.UseVisualStyleBackColor = True
        '
        'Gpb_gm0507A
        '
        Gpb_gm0507A.Controls.Add(Me.Opt_gm0508A)
        Gpb_gm0507A.Controls.Add(Me.Opt_gm0507A)
        Gpb_gm0507A.Location = New System.Drawing.Point(7, 12)
        Gpb_gm0507A.Name = "Gpb_gm0507A"
        Gpb_gm0507A.Size = New System.Drawing.Size(140, 58)
        Gpb_gm0507A.TabIndex = 0
        Gpb_gm0507A.TabStop = False
        Gpb_gm0507A.Text = "牽引力の計算"
        '
        'Opt_gm0508A
        '
        Opt_gm0508A.AutoSize = True

    End Sub

End Class
