Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Gpb_gm0010.Controls.Add(Me.Label107)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0014)
        Me.Gpb_gm0010.Controls.Add(Me.Label105)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0013)
        Me.Gpb_gm0010.Controls.Add(Me.Label102)
        Me.Gpb_gm0010.Controls.Add(Me.Label103)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0012)
        Me.Gpb_gm0010.Controls.Add(Me.Label108)
        Me.Gpb_gm0010.Controls.Add(Me.Label104)
        Me.Gpb_gm0010.Location = New System.Drawing.Point(20, 101)
        Me.Gpb_gm0010.Name = "Gpb_gm0010"
        Me.Gpb_gm0010.Size = New System.Drawing.Size(358, 120)
        Me.Gpb_gm0010.TabIndex = 1
        Me.Gpb_gm0010.TabStop = False
        Me.Gpb_gm0010.Text = "渡版諸元"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(284, 77)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(6, 8)
        Me.Label30.TabIndex = 45
        Me.Label30.Text = "3"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(284, 38)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(6, 8)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "3"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(252, 101)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(19, 12)
        Me.Label115.TabIndex = 43
        Me.Label115.Text = "(%)"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(29, 97)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(53, 12)
        Me.Label116.TabIndex = 42
        Me.Label116.Text = "渡版勾配"
        '
        'Txt_gm0016
        '
        Me.Txt_gm0016.Location = New System.Drawing.Point(180, 94)
        Me.Txt_gm0016.Name = "Txt_gm0016"
        Me.Txt_gm0016.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0016.TabIndex = 4
        Me.Txt_gm0016.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(29, 77)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(53, 12)
        Me.Label109.TabIndex = 39
        Me.Label109.Text = "舗装自重"
        '
        'Txt_gm0015
        '
        Me.Txt_gm0015.Location = New System.Drawing.Point(180, 74)
        Me.Txt_gm0015.Name = "Txt_gm0015"
        Me.Txt_gm0015.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0015.TabIndex = 3
        Me.Txt_gm0015.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(252, 61)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(22, 12)
        Me.Label106.TabIndex = 37
        Me.Label106.Text = "(m)"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(29, 57)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(65, 12)
        Me.Label107.TabIndex = 36
        Me.Label107.Text = "渡版舗装厚"
        '
        'Txt_gm0014
        '
        Me.Txt_gm0014.Location = New System.Drawing.Point(180, 54)
        Me.Txt_gm0014.Name = "Txt_gm0014"
        Me.Txt_gm0014.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0014.TabIndex = 2
        Me.Txt_gm0014.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(29, 37)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(53, 12)
        Me.Label105.TabIndex = 33
        Me.Label105.Text = "渡版自重"
        '
        'Txt_gm0013
        '
        Me.Txt_gm0013.Location = New System.Drawing.Point(180, 34)
        Me.Txt_gm0013.Name = "Txt_gm0013"
        Me.Txt_gm0013.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0013.TabIndex = 1
        Me.Txt_gm0013.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(252, 21)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(22, 12)
        Me.Label102.TabIndex = 31
        Me.Label102.Text = "(m)"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(29, 17)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(49, 12)
        Me.Label103.TabIndex = 30
        Me.Label103.Text = "渡版厚さ"
        '
        'Txt_gm0012
        '
        Me.Txt_gm0012.Location = New System.Drawing.Point(180, 14)
        Me.Txt_gm0012.Name = "Txt_gm0012"
        Me.Txt_gm0012.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0012.TabIndex = 0
        Me.Txt_gm0012.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(252, 81)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(46, 12)
        Me.Label108.TabIndex = 40
        Me.Label108.Text = "(kN/m )"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(252, 41)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(46, 12)
        Me.Label104.TabIndex = 34
        Me.Label104.Text = "(kN/m )"
        '
        'Gpb_gm0008
        '
        Me.Gpb_gm0008.Controls.Add(Me.Gpb_gm0024)
        Me.Gpb_gm0008.Controls.Add(Me.Opt_gm0005)
        Me.Gpb_gm0008.Controls.Add(Me.Gpb_gm0009)
        Me.Gpb_gm0008.Controls.Add(Me.Opt_gm0004)
        Me.Gpb_gm0008.Location = New System.Drawing.Point(19, 18)
        Me.Gpb_gm0008.Name = "Gpb_gm0008"
        Me.Gpb_gm0008.Size = New System.Drawing.Size(359, 81)
        Me.Gpb_gm0008.TabIndex = 0
        Me.Gpb_gm0008.TabStop = False
        Me.Gpb_gm0008.Text = "渡版の考え方"
        '
        'Gpb_gm0024
        '
        Me.Gpb_gm0024.Controls.Add(Me.Opt_gm0020)
        Me.Gpb_gm0024.Controls.Add(Me.Opt_gm0019)
        Me.Gpb_gm0024.Location = New System.Drawing.Point(110, 15)
        Me.Gpb_gm0024.Name = "Gpb_gm0024"
        Me.Gpb_gm0024.Size = New System.Drawing.Size(98, 59)
        Me.Gpb_gm0024.TabIndex = 2
        Me.Gpb_gm0024.TabStop = False
        Me.Gpb_gm0024.Text = "上部工との接合"
        '
        'Opt_gm0020
        '
        Me.Opt_gm0020.AutoSize = True
        Me.Opt_gm0020.Location = New System.Drawing.Point(12, 36)
        Me.Opt_gm0020.Name = "Opt_gm0020"
        Me.Opt_gm0020.Size = New System.Drawing.Size(50, 16)
        Me.Opt_gm0020.TabIndex = 1
        Me.Opt_gm0020.TabStop = True
        Me.Opt_gm0020.Text = "ヒンジ"
        Me.Opt_gm0020.UseVisualStyleBackColor = True
        '
        'Opt_gm0019
        '
        Me.Opt_gm0019.AutoSize = True
        Me.Opt_gm0019.Location = New System.Drawing.Point(12, 18)
        Me.Opt_gm0019.Name = "Opt_gm0019"
        Me.Opt_gm0019.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm0019.TabIndex = 0
        Me.Opt_gm0019.TabStop = True
        Me.Opt_gm0019.Text = "剛結"
        Me.Opt_gm0019.UseVisualStyleBackColor = True
        '
        'Opt_gm0005
        '
        Me.Opt_gm0005.AutoSize = True
        Me.Opt_gm0005.Location = New System.Drawing.Point(9, 18)
        Me.Opt_gm0005.Name = "Opt_gm0005"
        Me.Opt_gm0005.Size = New System.Drawing.Size(97, 16)
        Me.Opt_gm0005.TabIndex = 0
        Me.Opt_gm0005.TabStop = True
        Me.Opt_gm0005.Text = "荷重として計算"
        Me.Opt_gm0005.UseVisualStyleBackColor = True
        '
        'Gpb_gm0009
        '
        Me.Gpb_gm0009.Controls.Add(Me.Opt_gm0007)
        Me.Gpb_gm0009.Controls.Add(Me.Opt_gm0006)
        Me.Gpb_gm0009.Location = New System.Drawing.Point(215, 15)
        Me.Gpb_gm0009.Name = "Gpb_gm0009"
        Me.Gpb_gm0009.Size = New System.Drawing.Size(137, 59)
        Me.Gpb_gm0009.TabIndex = 3
        Me.Gpb_gm0009.TabStop = False
        Me.Gpb_gm0009.Text = "渡版－上載荷重の作用"
        '
        'Opt_gm0007
        '
        Me.Opt_gm0007.AutoSize = True
        Me.Opt_gm0007.Location = New System.Drawing.Point(12, 36)
        Me.Opt_gm0007.Name = "Opt_gm0007"
        Me.Opt_gm0007.Size = New System.Drawing.Size(76, 16)
        Me.Opt_gm0007.TabIndex = 1
        Me.Opt_gm0007.TabStop = True
        Me.Opt_gm0007.Text = "作用しない"
        Me.Opt_gm0007.UseVisualStyleBackColor = True
        '
        'Opt_gm0006
        '
        Me.Opt_gm0006.AutoSize = True
        Me.Opt_gm0006.Location = New System.Drawing.Point(12, 18)
        Me.Opt_gm0006.Name = "Opt_gm0006"
        Me.Opt_gm0006.Size = New System.Drawing.Size(66, 16)
        Me.Opt_gm0006.TabIndex = 0
        Me.Opt_gm0006.TabStop = True
        Me.Opt_gm0006.Text = "作用する"
        Me.Opt_gm0006.UseVisualStyleBackColor = True
        '
        'Opt_gm0004
        '
        Me.Opt_gm0004.AutoSize = True
        Me.Opt_gm0004.Location = New System.Drawing.Point(9, 36)
        Me.Opt_gm0004.Name = "Opt_gm0004"
        Me.Opt_gm0004.Size = New System.Drawing.Size(97, 16)
        Me.Opt_gm0004.TabIndex = 1
        Me.Opt_gm0004.TabStop = True
        Me.Opt_gm0004.Text = "部材として計算"
        Me.Opt_gm0004.UseVisualStyleBackColor = True
        '
        'Gpb_gm0013
        '
        Me.Gpb_gm0013.Controls.Add(Me.Label140)
        Me.Gpb_gm0013.Controls.Add(Me.Label141)
        Me.Gpb_gm0013.Controls.Add(Me.Label138)
        Me.Gpb_gm0013.Controls.Add(Me.Label139)
        Me.Gpb_gm0013.Controls.Add(Me.Label136)
        Me.Gpb_gm0013.Controls.Add(Me.Label137)
        Me.Gpb_gm0013.Controls.Add(Me.Label135)
        Me.Gpb_gm0013.Controls.Add(Me.Label134)
        Me.Gpb_gm0013.Controls.Add(Me.Label124)
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0047)
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0046)
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0045)
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0018)
        Me.Gpb_gm0013.Controls.Add(Me.Label112)
        Me.Gpb_gm0013.Controls.Add(Me.Label114)
        Me.Gpb_gm0013.Controls.Add(Me.Txt_gm0019)
        Me.Gpb_gm0013.Controls.Add(Me.Label118)
        Me.Gpb_gm0013.Controls.Add(Me.Label119)
        Me.Gpb_gm0013.Controls.Add(Me.Label113)
        Me.Gpb_gm0013.Controls.Add(Me.Label120)
        Me.Gpb_gm0013.Location = New System.Drawing.Point(19, 290)
        Me.Gpb_gm0013.Name = "Gpb_gm0013"
        Me.Gpb_gm0013.Size = New System.Drawing.Size(359, 122)
        Me.Gpb_gm0013.TabIndex = 4
        Me.Gpb_gm0013.TabStop = False
        Me.Gpb_gm0013.Text = "鉄筋コンクリート諸元"
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label140.Location = New System.Drawing.Point(288, 99)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(6, 8)
        Me.Label140.TabIndex = 34
        Me.Label140.Text = "2"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(253, 103)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(49, 12)
        Me.Label141.TabIndex = 33
        Me.Label141.Text = "(N/mm )"
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label138.Location = New System.Drawing.Point(288, 79)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(6, 8)
        Me.Label138.TabIndex = 32
        Me.Label138.Text = "2"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(253, 83)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(49, 12)
        Me.Label139.TabIndex = 31
        Me.Label139.Text = "(N/mm )"
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label136.Location = New System.Drawing.Point(288, 59)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(6, 8)
        Me.Label136.TabIndex = 30
        Me.Label136.Text = "2"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(253, 63)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(49, 12)
        Me.Label137.TabIndex = 29
        Me.Label137.Text = "(N/mm )"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(30, 99)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(99, 12)
        Me.Label135.TabIndex = 28
        Me.Label135.Text = "鉄筋の許容応力度"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(30, 79)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(87, 12)
        Me.Label134.TabIndex = 27
        Me.Label134.Text = "鉄筋の引張強度"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(30, 59)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(111, 12)
        Me.Label124.TabIndex = 26
        Me.Label124.Text = "鉄筋の引張降伏強度"
        '
        'Txt_gm0047
        '
        Me.Txt_gm0047.Location = New System.Drawing.Point(180, 96)
        Me.Txt_gm0047.Name = "Txt_gm0047"
        Me.Txt_gm0047.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0047.TabIndex = 4
        Me.Txt_gm0047.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0046
        '
        Me.Txt_gm0046.Location = New System.Drawing.Point(180, 76)
        Me.Txt_gm0046.Name = "Txt_gm0046"
        Me.Txt_gm0046.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0046.TabIndex = 3
        Me.Txt_gm0046.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0045
        '
        Me.Txt_gm0045.Location = New System.Drawing.Point(180, 56)
        Me.Txt_gm0045.Name = "Txt_gm0045"
        Me.Txt_gm0045.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0045.TabIndex = 2
        Me.Txt_gm0045.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0018
        '
        Me.Txt_gm0018.Location = New System.Drawing.Point(180, 16)
        Me.Txt_gm0018.Name = "Txt_gm0018"
        Me.Txt_gm0018.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0018.TabIndex = 0
        Me.Txt_gm0018.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(29, 19)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(77, 12)
        Me.Label112.TabIndex = 12
        Me.Label112.Text = "設計基準強度"
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label114.Location = New System.Drawing.Point(289, 18)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(6, 8)
        Me.Label114.TabIndex = 14
        Me.Label114.Text = "2"
        '
        'Txt_gm0019
        '
        Me.Txt_gm0019.Location = New System.Drawing.Point(180, 36)
        Me.Txt_gm0019.Name = "Txt_gm0019"
        Me.Txt_gm0019.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0019.TabIndex = 1
        Me.Txt_gm0019.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label118.Location = New System.Drawing.Point(295, 38)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(6, 8)
        Me.Label118.TabIndex = 22
        Me.Label118.Text = "2"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(29, 39)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(57, 12)
        Me.Label119.TabIndex = 20
        Me.Label119.Text = "ヤング係数"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(254, 22)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(49, 12)
        Me.Label113.TabIndex = 13
        Me.Label113.Text = "(N/mm )"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(254, 42)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(55, 12)
        Me.Label120.TabIndex = 21
        Me.Label120.Text = "(kN/mm )"
        '
        'Gpb_gm0011
        '
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0031)
        Me.Gpb_gm0011.Controls.Add(Me.Lbl_gm0032)
        Me.Gpb_gm0011.Controls.Add(Me.Cmb_gm0001)
        Me.Gpb_gm0011.Controls.Add(Me.Cmb_gm0002)
        Me.Gpb_gm0011.Location = New System.Drawing.Point(20, 223)
        Me.Gpb_gm0011.Name = "Gpb_gm0011"
        Me.Gpb_gm0011.Size = New System.Drawing.Size(358, 65)
        Me.Gpb_gm0011.TabIndex = 2
        Me.Gpb_gm0011.TabStop = False
        Me.Gpb_gm0011.Text = "結合条件"
        '
        'Lbl_gm0031
        '
        Me.Lbl_gm0031.AutoSize = True
        Me.Lbl_gm0031.Location = New System.Drawing.Point(21, 20)
        Me.Lbl_gm0031.Name = "Lbl_gm0031"
        Me.Lbl_gm0031.Size = New System.Drawing.Size(123, 12)
        Me.Lbl_gm0031.TabIndex = 16
        Me.Lbl_gm0031.Text = "上部工節点の結合条件"
        '
        'Lbl_gm0032
        '
        Me.Lbl_gm0032.AutoSize = True
        Me.Lbl_gm0032.Location = New System.Drawing.Point(21, 41)
        Me.Lbl_gm0032.Name = "Lbl_gm0032"
        Me.Lbl_gm0032.Size = New System.Drawing.Size(123, 12)
        Me.Lbl_gm0032.TabIndex = 15
        Me.Lbl_gm0032.Text = "渡　 版節点の結合条件"
        '
        'Cmb_gm0001
        '
        Me.Cmb_gm0001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0001.FormattingEnabled = True
        Me.Cmb_gm0001.Location = New System.Drawing.Point(180, 16)
        Me.Cmb_gm0001.Name = "Cmb_gm0001"
        Me.Cmb_gm0001.Size = New System.Drawing.Size(106, 20)
        Me.Cmb_gm0001.TabIndex = 0
        '
        'Cmb_gm0002
        '
        Me.Cmb_gm0002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0002.FormattingEnabled = True
        Me.Cmb_gm0002.Location = New System.Drawing.Point(180, 37)
        Me.Cmb_gm0002.Name = "Cmb_gm0002"
        Me.Cmb_gm0002.Size = New System.Drawing.Size(106, 20)
        Me.Cmb_gm0002.TabIndex = 1
        '
        'Tab_P004
        '
        Me.Tab_P004.Controls.Add(Me.Bt_Help0003)
        Me.Tab_P004.Controls.Add(Me.Gpb_gm0031)
        Me.Tab_P004.Controls.Add(Me.Gpb_gm0033)
        Me.Tab_P004.Controls.Add(Me.Gpb_gm0030)
        Me.Tab_P004.Controls.Add(Me.Gpb_gm0032)
        Me.Tab_P004.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P004.Name = "Tab_P004"
        Me.Tab_P004.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P004.TabIndex = 4
        Me.Tab_P004.Text = "検討条件"
        Me.Tab_P004.UseVisualStyleBackColor = True
        '
        'Bt_Help0003
        '
        Me.Bt_Help0003.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0003.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0003.Name = "Bt_Help0003"
        Me.Bt_Help0003.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0003.TabIndex = 12
        Me.Bt_Help0003.Text = "ヘルプ"
        Me.Bt_Help0003.UseVisualStyleBackColor = True
        '
        'Gpb_gm0031
        '
        Me.Gpb_gm0031.Controls.Add(Me.Gpb_gm0034)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0036)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0035)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0034)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0033)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0032)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0031)
        Me.Gpb_gm0031.Controls.Add(Me.Chk_gm0030)
        Me.Gpb_gm0031.Location = New System.Drawing.Point(396, 25)
        Me.Gpb_gm0031.Name = "Gpb_gm0031"
        Me.Gpb_gm0031.Size = New System.Drawing.Size(215, 157)
        Me.Gpb_gm0031.TabIndex = 1
        Me.Gpb_gm0031.TabStop = False
        Me.Gpb_gm0031.Text = "法線平行方向２"
        '
        'Gpb_gm0034
        '
        Me.Gpb_gm0034.Controls.Add(Me.Cmb_gm0015)
        Me.Gpb_gm0034.Controls.Add(Me.Opt_gm0014)
        Me.Gpb_gm0034.Controls.Add(Me.Opt_gm0013)
        Me.Gpb_gm0034.Location = New System.Drawing.Point(15, 95)
        Me.Gpb_gm0034.Name = "Gpb_gm0034"
        Me.Gpb_gm0034.Size = New System.Drawing.Size(175, 55)
        Me.Gpb_gm0034.TabIndex = 8
        Me.Gpb_gm0034.TabStop = False
        Me.Gpb_gm0034.Text = "検討方向"
        '
        'Cmb_gm0015
        '
        Me.Cmb_gm0015.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0015.FormattingEnabled = True
        Me.Cmb_gm0015.Location = New System.Drawing.Point(98, 31)
        Me.Cmb_gm0015.Name = "Cmb_gm0015"
        Me.Cmb_gm0015.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm0015.TabIndex = 2
        '
        'Opt_gm0014
        '
        Me.Opt_gm0014.AutoSize = True
        Me.Opt_gm0014.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0014.Name = "Opt_gm0014"
        Me.Opt_gm0014.Size = New System.Drawing.Size(80, 16)
        Me.Opt_gm0014.TabIndex = 1
        Me.Opt_gm0014.TabStop = True
        Me.Opt_gm0014.Text = "一方向のみ"
        Me.Opt_gm0014.UseVisualStyleBackColor = True
        '
        'Opt_gm0013
        '
        Me.Opt_gm0013.AutoSize = True
        Me.Opt_gm0013.Location = New System.Drawing.Point(15, 16)
        Me.Opt_gm0013.Name = "Opt_gm0013"
        Me.Opt_gm0013.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0013.TabIndex = 0
        Me.Opt_gm0013.TabStop = True
        Me.Opt_gm0013.Text = "両方向"
        Me.Opt_gm0013.UseVisualStyleBackColor = True
        '
        'Chk_gm0036
        '
        Me.Chk_gm0036.AutoSize = True
        Me.Chk_gm0036.Location = New System.Drawing.Point(15, 76)
        Me.Chk_gm0036.Name = "Chk_gm0036"
        Me.Chk_gm0036.Size = New System.Drawing.Size(60, 16)
        Me.Chk_gm0036.TabIndex = 6
        Me.Chk_gm0036.Text = "暴風時"
        Me.Chk_gm0036.UseVisualStyleBackColor = True
        '
        'Chk_gm0035
        '
        Me.Chk_gm0035.AutoSize = True
        Me.Chk_gm0035.Location = New System.Drawing.Point(18, 202)
        Me.Chk_gm0035.Name = "Chk_gm0035"
        Me.Chk_gm0035.Size = New System.Drawing.Size(165, 16)
        Me.Chk_gm0035.TabIndex = 5
        Me.Chk_gm0035.Text = "接岸時（法線直角方向のみ）"
        Me.Chk_gm0035.UseVisualStyleBackColor = True
        '
        'Chk_gm0034
        '
        Me.Chk_gm0034.AutoSize = True
        Me.Chk_gm0034.Location = New System.Drawing.Point(18, 187)
        Me.Chk_gm0034.Name = "Chk_gm0034"
        Me.Chk_gm0034.Size = New System.Drawing.Size(165, 16)
        Me.Chk_gm0034.TabIndex = 4
        Me.Chk_gm0034.Text = "牽引時（法線直角方向のみ）"
        Me.Chk_gm0034.UseVisualStyleBackColor = True
        '
        'Chk_gm0033
        '
        Me.Chk_gm0033.AutoSize = True
        Me.Chk_gm0033.Location = New System.Drawing.Point(15, 61)
        Me.Chk_gm0033.Name = "Chk_gm0033"
        Me.Chk_gm0033.Size = New System.Drawing.Size(181, 16)
        Me.Chk_gm0033.TabIndex = 3
        Me.Chk_gm0033.Text = "クレーン設置時（レベル１地震動）"
        Me.Chk_gm0033.UseVisualStyleBackColor = True
        '
        'Chk_gm0032
        '
        Me.Chk_gm0032.AutoSize = True
        Me.Chk_gm0032.Location = New System.Drawing.Point(15, 46)
        Me.Chk_gm0032.Name = "Chk_gm0032"
        Me.Chk_gm0032.Size = New System.Drawing.Size(96, 16)
        Me.Chk_gm0032.TabIndex = 2
        Me.Chk_gm0032.Text = "クレーン設置時"
        Me.Chk_gm0032.UseVisualStyleBackColor = True
        '
        'Chk_gm0031
        '
        Me.Chk_gm0031.AutoSize = True
        Me.Chk_gm0031.Location = New System.Drawing.Point(15, 31)
        Me.Chk_gm0031.Name = "Chk_gm0031"
        Me.Chk_gm0031.Size = New System.Drawing.Size(97, 16)
        Me.Chk_gm0031.TabIndex = 1
        Me.Chk_gm0031.Text = "レベル１地震動"
        Me.Chk_gm0031.UseVisualStyleBackColor = True
        '
        'Chk_gm0030
        '
        Me.Chk_gm0030.AutoSize = True
        Me.Chk_gm0030.Location = New System.Drawing.Point(15, 16)
        Me.Chk_gm0030.Name = "Chk_gm0030"
        Me.Chk_gm0030.Size = New System.Drawing.Size(72, 16)
        Me.Chk_gm0030.TabIndex = 0
        Me.Chk_gm0030.Text = "永続状態"
        Me.Chk_gm0030.UseVisualStyleBackColor = True
        '
        'Gpb_gm0033
        '
        Me.Gpb_gm0033.Controls.Add(Me.Gpb_gm0036)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0026)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0025)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0024)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0023)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0022)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0021)
        Me.Gpb_gm0033.Controls.Add(Me.Chk_gm0020)
        Me.Gpb_gm0033.Location = New System.Drawing.Point(395, 197)
        Me.Gpb_gm0033.Name = "Gpb_gm0033"
        Me.Gpb_gm0033.Size = New System.Drawing.Size(215, 187)
        Me.Gpb_gm0033.TabIndex = 3
        Me.Gpb_gm0033.TabStop = False
        Me.Gpb_gm0033.Text = "法線直角方向２"
        '
        'Gpb_gm0036
        '
        Me.Gpb_gm0036.Controls.Add(Me.Cmb_gm0017)
        Me.Gpb_gm0036.Controls.Add(Me.Opt_gm0018)
        Me.Gpb_gm0036.Controls.Add(Me.Opt_gm0017)
        Me.Gpb_gm0036.Location = New System.Drawing.Point(15, 125)
        Me.Gpb_gm0036.Name = "Gpb_gm0036"
        Me.Gpb_gm0036.Size = New System.Drawing.Size(175, 55)
        Me.Gpb_gm0036.TabIndex = 9
        Me.Gpb_gm0036.TabStop = False
        Me.Gpb_gm0036.Text = "検討方向"
        '
        'Cmb_gm0017
        '
        Me.Cmb_gm0017.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0017.FormattingEnabled = True
        Me.Cmb_gm0017.Location = New System.Drawing.Point(98, 31)
        Me.Cmb_gm0017.Name = "Cmb_gm0017"
        Me.Cmb_gm0017.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm0017.TabIndex = 2
        '
        'Opt_gm0018
        '
        Me.Opt_gm0018.AutoSize = True
        Me.Opt_gm0018.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0018.Name = "Opt_gm0018"
        Me.Opt_gm0018.Size = New System.Drawing.Size(80, 16)
        Me.Opt_gm0018.TabIndex = 1
        Me.Opt_gm0018.TabStop = True
        Me.Opt_gm0018.Text = "一方向のみ"
        Me.Opt_gm0018.UseVisualStyleBackColor = True
        '
        'Opt_gm0017
        '
        Me.Opt_gm0017.AutoSize = True
        Me.Opt_gm0017.Location = New System.Drawing.Point(15, 16)
        Me.Opt_gm0017.Name = "Opt_gm0017"
        Me.Opt_gm0017.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0017.TabIndex = 0
        Me.Opt_gm0017.TabStop = True
        Me.Opt_gm0017.Text = "両方向"
        Me.Opt_gm0017.UseVisualStyleBackColor = True
        '
        'Chk_gm0026
        '
        Me.Chk_gm0026.AutoSize = True
        Me.Chk_gm0026.Location = New System.Drawing.Point(15, 106)
        Me.Chk_gm0026.Name = "Chk_gm0026"
        Me.Chk_gm0026.Size = New System.Drawing.Size(60, 16)
        Me.Chk_gm0026.TabIndex = 6
        Me.Chk_gm0026.Text = "暴風時"
        Me.Chk_gm0026.UseVisualStyleBackColor = True
        '
        'Chk_gm0025
        '
        Me.Chk_gm0025.AutoSize = True
        Me.Chk_gm0025.Location = New System.Drawing.Point(15, 91)
        Me.Chk_gm0025.Name = "Chk_gm0025"
        Me.Chk_gm0025.Size = New System.Drawing.Size(60, 16)
        Me.Chk_gm0025.TabIndex = 5
        Me.Chk_gm0025.Text = "接岸時"
        Me.Chk_gm0025.UseVisualStyleBackColor = True
        '
        'Chk_gm0024
        '
        Me.Chk_gm0024.AutoSize = True
        Me.Chk_gm0024.Location = New System.Drawing.Point(15, 76)
        Me.Chk_gm0024.Name = "Chk_gm0024"
        Me.Chk_gm0024.Size = New System.Drawing.Size(60, 16)
        Me.Chk_gm0024.TabIndex = 4
        Me.Chk_gm0024.Text = "牽引時"
        Me.Chk_gm0024.UseVisualStyleBackColor = True
        '
        'Chk_gm0023
        '
        Me.Chk_gm0023.AutoSize = True
        Me.Chk_gm0023.Location = New System.Drawing.Point(15, 61)
        Me.Chk_gm0023.Name = "Chk_gm0023"
        Me.Chk_gm0023.Size = New System.Drawing.Size(181, 16)
        Me.Chk_gm0023.TabIndex = 3
        Me.Chk_gm0023.Text = "クレーン設置時（レベル１地震動）"
        Me.Chk_gm0023.UseVisualStyleBackColor = True
        '
        'Chk_gm0022
        '
        Me.Chk_gm0022.AutoSize = True
        Me.Chk_gm0022.Location = New System.Drawing.Point(15, 46)
        Me.Chk_gm0022.Name = "Chk_gm0022"
        Me.Chk_gm0022.Size = New System.Drawing.Size(96, 16)
        Me.Chk_gm0022.TabIndex = 2
        Me.Chk_gm0022.Text = "クレーン設置時"
        Me.Chk_gm0022.UseVisualStyleBackColor = True
        '
        'Chk_gm0021
        '
        Me.Chk_gm0021.AutoSize = True
        Me.Chk_gm0021.Location = New System.Drawing.Point(15, 31)
        Me.Chk_gm0021.Name = "Chk_gm0021"
        Me.Chk_gm0021.Size = New System.Drawing.Size(97, 16)
        Me.Chk_gm0021.TabIndex = 1
        Me.Chk_gm0021.Text = "レベル１地震動"
        Me.Chk_gm0021.UseVisualStyleBackColor = True
        '
        'Chk_gm0020
        '
        Me.Chk_gm0020.AutoSize = True
        Me.Chk_gm0020.Location = New System.Drawing.Point(15, 16)
        Me.Chk_gm0020.Name = "Chk_gm0020"
        Me.Chk_gm0020.Size = New System.Drawing.Size(72, 16)
        Me.Chk_gm0020.TabIndex = 0
        Me.Chk_gm0020.Text = "永続状態"
        Me.Chk_gm0020.UseVisualStyleBackColor = True
        '
        'Gpb_gm0030
        '
        Me.Gpb_gm0030.Controls.Add(Me.Gpb_gm0003)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0016)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0015)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0014)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0013)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0012)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0011)
        Me.Gpb_gm0030.Controls.Add(Me.Chk_gm0010)
        Me.Gpb_gm0030.Location = New System.Drawing.Point(93, 25)
        Me.Gpb_gm0030.Name = "Gpb_gm0030"
        Me.Gpb_gm0030.Size = New System.Drawing.Size(215, 157)
        Me.Gpb_gm0030.TabIndex = 0
        Me.Gpb_gm0030.TabStop = False
        Me.Gpb_gm0030.Text = "法線平行方向１"
        '
        'Gpb_gm0003
        '
        Me.Gpb_gm0003.Controls.Add(Me.Cmb_gm0014)
        Me.Gpb_gm0003.Controls.Add(Me.Opt_gm0012)
        Me.Gpb_gm0003.Controls.Add(Me.Opt_gm0011)
        Me.Gpb_gm0003.Location = New System.Drawing.Point(15, 95)
        Me.Gpb_gm0003.Name = "Gpb_gm0003"
        Me.Gpb_gm0003.Size = New System.Drawing.Size(175, 55)
        Me.Gpb_gm0003.TabIndex = 7
        Me.Gpb_gm0003.TabStop = False
        Me.Gpb_gm0003.Text = "検討方向"
        '
        'Cmb_gm0014
        '
        Me.Cmb_gm0014.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0014.FormattingEnabled = True
        Me.Cmb_gm0014.Location = New System.Drawing.Point(98, 31)
        Me.Cmb_gm0014.Name = "Cmb_gm0014"
        Me.Cmb_gm0014.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm0014.TabIndex = 2
        '
        'Opt_gm0012
        '
        Me.Opt_gm0012.AutoSize = True
        Me.Opt_gm0012.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0012.Name = "Opt_gm0012"
        Me.Opt_gm0012.Size = New System.Drawing.Size(80, 16)
        Me.Opt_gm0012.TabIndex = 1
        Me.Opt_gm0012.TabStop = True
        Me.Opt_gm0012.Text = "一方向のみ"
        Me.Opt_gm0012.UseVisualStyleBackColor = True
        '
        'Opt_gm0011
        '
        Me.Opt_gm0011.AutoSize = True
        Me.Opt_gm0011.Location = New System.Drawing.Point(15, 16)
        Me.Opt_gm0011.Name = "Opt_gm0011"
        Me.Opt_gm0011.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0011.TabIndex = 0
        Me.Opt_gm0011.TabStop = True
        Me.Opt_gm0011.Text = "両方向"
        Me.Opt_gm0011.UseVisualStyleBackColor = True
        '
        'Chk_gm0016
        '
        Me.Chk_gm0016.AutoSize = True
        Me.Chk_gm0016.Location = New System.Drawing.Point(15, 76)
        Me.Chk_gm0016.Name = "Chk_gm0016"
        Me.Chk_gm0016.Size = New System.Drawing.Size(60, 16)
        Me.Chk_gm0016.TabIndex = 6
        Me.Chk_gm0016.Text = "暴風時"
        Me.Chk_gm0016.UseVisualStyleBackColor = True
        '
        'Chk_gm0015
        '
        Me.Chk_gm0015.AutoSize = True
        Me.Chk_gm0015.Location = New System.Drawing.Point(18, 189)
        Me.Chk_gm0015.Name = "Chk_gm0015"
        Me.Chk_gm0015.Size = New System.Drawing.Size(165, 16)
        Me.Chk_gm0015.TabIndex = 5
        Me.Chk_gm0015.Text = "接岸時（法線直角方向のみ）"
        Me.Chk_gm0015.UseVisualStyleBackColor = True
        '
        'Chk_gm0014
        '
        Me.Chk_gm0014.AutoSize = True
        Me.Chk_gm0014.Location = New System.Drawing.Point(18, 174)
        Me.Chk_gm0014.Name = "Chk_gm0014"
        Me.Chk_gm0014.Size = New System.Drawing.Size(165, 16)
        Me.Chk_gm0014.TabIndex = 4
        Me.Chk_gm0014.Text = "牽引時（法線直角方向のみ）"
        Me.Chk_gm0014.UseVisualStyleBackColor = True
        '
        'Chk_gm0013
        '
        Me.Chk_gm0013.AutoSize = True
        Me.Chk_gm0013.Location = New System.Drawing.Point(15, 61)
        Me.Chk_gm0013.Name = "Chk_gm0013"
        Me.Chk_gm0013.Size = New System.Drawing.Size(181, 16)
        Me.Chk_gm0013.TabIndex = 3
        Me.Chk_gm0013.Text = "クレーン設置時（レベル１地震動）"
        Me.Chk_gm0013.UseVisualStyleBackColor = True
        '
        'Chk_gm0012
        '
        Me.Chk_gm0012.AutoSize = True
        Me.Chk_gm0012.Location = New System.Drawing.Point(15, 46)
        Me.Chk_gm0012.Name = "Chk_gm0012"
        Me.Chk_gm0012.Size = New System.Drawing.Size(96, 16)
        Me.Chk_gm0012.TabIndex = 2
        Me.Chk_gm0012.Text = "クレーン設置時"
        Me.Chk_gm0012.UseVisualStyleBackColor = True
        '
        'Chk_gm0011
        '
        Me.Chk_gm0011.AutoSize = True
        Me.Chk_gm0011.Location = New System.Drawing.Point(15, 31)
        Me.Chk_gm0011.Name = "Chk_gm0011"
        Me.Chk_gm0011.Size = New System.Drawing.Size(97, 16)
        Me.Chk_gm0011.TabIndex = 1
        Me.Chk_gm0011.Text = "レベル１地震動"
        Me.Chk_gm0011.UseVisualStyleBackColor = True
        '
        'Chk_gm0010
        '
        Me.Chk_gm0010.AutoSize = True
        Me.Chk_gm0010.Location = New System.Drawing.Point(15, 16)
        Me.Chk_gm0010.Name = "Chk_gm0010"
        Me.Chk_gm0010.Size = New System.Drawing.Size(72, 16)
        Me.Chk_gm0010.TabIndex = 0
        Me.Chk_gm0010.Text = "永続状態"
        Me.Chk_gm0010.UseVisualStyleBackColor = True
        '
        'Gpb_gm0032
        '
        Me.Gpb_gm0032.Controls.Add(Me.Gpb_gm0035)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0006)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0005)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0004)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0003)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0002)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0001)
        Me.Gpb_gm0032.Controls.Add(Me.Chk_gm0000)
        Me.Gpb_gm0032.Location = New System.Drawing.Point(93, 197)
        Me.Gpb_gm0032.Name = "Gpb_gm0032"
        Me.Gpb_gm0032.Size = New System.Drawing.Size(215, 187)
        Me.Gpb_gm0032.TabIndex = 2
        Me.Gpb_gm0032.TabStop = False
        Me.Gpb_gm0032.Text = "法線直角方向１"
        '
        'Gpb_gm0035
        '
        Me.Gpb_gm0035.Controls.Add(Me.Cmb_gm0016)
        Me.Gpb_gm0035.Controls.Add(Me.Opt_gm0016)
        Me.Gpb_gm0035.Controls.Add(Me.Opt_gm0015)
        Me.Gpb_gm0035.Location = New System.Drawing.Point(15, 125)
        Me.Gpb_gm0035.Name = "Gpb_gm0035"
        Me.Gpb_gm0035.Size = New System.Drawing.Size(175, 55)
        Me.Gpb_gm0035.TabIndex = 8
        Me.Gpb_gm0035.TabStop = False
        Me.Gpb_gm0035.Text = "検討方向"
        '
        'Cmb_gm0016
        '
        Me.Cmb_gm0016.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0016.FormattingEnabled = True
        Me.Cmb_gm0016.Location = New System.Drawing.Point(98, 31)
        Me.Cmb_gm0016.Name = "Cmb_gm0016"
        Me.Cmb_gm0016.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm0016.TabIndex = 2
        '
        'Opt_gm0016
        '
        Me.Opt_gm0016.AutoSize = True
        Me.Opt_gm0016.Location = New System.Drawing.Point(15, 34)
        Me.Opt_gm0016.Name = "Opt_gm0016"
        Me.Opt_gm0016.Size = New System.Drawing.Size(80, 16)
        Me.Opt_gm0016.TabIndex = 1
        Me.Opt_gm0016.TabStop = True
        Me.Opt_gm0016.Text = "一方向のみ"
        Me.Opt_gm0016.UseVisualStyleBackColor = True
        '
        'Opt_gm0015
        '
        Me.Opt_gm0015.AutoSize = True
        Me.Opt_gm0015.Location = New System.Drawing.Point(15, 16)
        Me.Opt_gm0015.Name = "Opt_gm0015"
        Me.Opt_gm0015.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm0015.TabIndex = 0
        Me.Opt_gm0015.TabStop = True
        Me.Opt_gm0015.Text = "両方向"
        Me.Opt_gm0015.UseVisualStyleBackColor = True
        '
        'Chk_gm0006
        '
        Me.Chk_gm0006.AutoSize = True
        Me.Chk_gm0006.Location = New System.Drawing.Point(15, 106)
        Me.Chk_gm0006.Name = "Chk_gm0006"
        Me.Chk_gm0006.Size = New System.Drawing.Size(60, 16)
        Me.Chk_gm0006.TabIndex = 6
        Me.Chk_gm0006.Text = "暴風時"
        Me.Chk_gm0006.UseVisualStyleBackColor = True
        '
        'Chk_gm0005
        '
        Me.Chk_gm0005.AutoSize = True
        Me.Chk_gm0005.Location = New System.Drawing.Point(15, 91)
        Me.Chk_gm0005.Name = "Chk_gm0005"
        Me.Chk_gm0005.Size = New System.Drawing.Size(60, 16)
        Me.Chk_gm0005.TabIndex = 5
        Me.Chk_gm0005.Text = "接岸時"
        Me.Chk_gm0005.UseVisualStyleBackColor = True
        '
        'Chk_gm0004
        '
        Me.Chk_gm0004.AutoSize = True
        Me.Chk_gm0004.Location = New System.Drawing.Point(15, 76)
        Me.Chk_gm0004.Name = "Chk_gm0004"
        Me.Chk_gm0004.Size = New System.Drawing.Size(60, 16)
        Me.Chk_gm0004.TabIndex = 4
        Me.Chk_gm0004.Text = "牽引時"
        Me.Chk_gm0004.UseVisualStyleBackColor = True
        '
        'Chk_gm0003
        '
        Me.Chk_gm0003.AutoSize = True
        Me.Chk_gm0003.Location = New System.Drawing.Point(15, 61)
        Me.Chk_gm0003.Name = "Chk_gm0003"
        Me.Chk_gm0003.Size = New System.Drawing.Size(181, 16)
        Me.Chk_gm0003.TabIndex = 3
        Me.Chk_gm0003.Text = "クレーン設置時（レベル１地震動）"
        Me.Chk_gm0003.UseVisualStyleBackColor = True
        '
        'Chk_gm0002
        '
        Me.Chk_gm0002.AutoSize = True
        Me.Chk_gm0002.Location = New System.Drawing.Point(15, 46)
        Me.Chk_gm0002.Name = "Chk_gm0002"
        Me.Chk_gm0002.Size = New System.Drawing.Size(96, 16)
        Me.Chk_gm0002.TabIndex = 2
        Me.Chk_gm0002.Text = "クレーン設置時"
        Me.Chk_gm0002.UseVisualStyleBackColor = True
        '
        'Chk_gm0001
        '
        Me.Chk_gm0001.AutoSize = True
        Me.Chk_gm0001.Location = New System.Drawing.Point(15, 31)
        Me.Chk_gm0001.Name = "Chk_gm0001"
        Me.Chk_gm0001.Size = New System.Drawing.Size(97, 16)
        Me.Chk_gm0001.TabIndex = 1
        Me.Chk_gm0001.Text = "レベル１地震動"
        Me.Chk_gm0001.UseVisualStyleBackColor = True
        '
        'Chk_gm0000
        '
        Me.Chk_gm0000.AutoSize = True
        Me.Chk_gm0000.Location = New System.Drawing.Point(15, 16)
        Me.Chk_gm0000.Name = "Chk_gm0000"
        Me.Chk_gm0000.Size = New System.Drawing.Size(72, 16)
        Me.Chk_gm0000.TabIndex = 0
        Me.Chk_gm0000.Text = "永続状態"
        Me.Chk_gm0000.UseVisualStyleBackColor = True
        '
        'Tab_P003
        '
        Me.Tab_P003.Controls.Add(Me.GroupBox26)
        Me.Tab_P003.Controls.Add(Me.Bt_Help0004)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0025)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0024)
        Me.Tab_P003.Controls.Add(Me.Gpb_gm0020)
        Me.Tab_P003.Controls.Add(Me.Gpb_gm0017)
        Me.Tab_P003.Controls.Add(Me.Gpb_gm0014)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0023)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0022)
        Me.Tab_P003.Controls.Add(Me.Label28)
        Me.Tab_P003.Controls.Add(Me.Cmb_gm0021)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0021)
        Me.Tab_P003.Controls.Add(Me.Btn_gm0020)
        Me.Tab_P003.Controls.Add(Me.Label27)
        Me.Tab_P003.Controls.Add(Me.Cmb_gm0020)
        Me.Tab_P003.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P003.Name = "Tab_P003"
        Me.Tab_P003.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P003.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P003.TabIndex = 3
        Me.Tab_P003.Text = "部分係数"
        Me.Tab_P003.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Opt_gm0022)
        Me.GroupBox26.Controls.Add(Me.Opt_gm0021)
        Me.GroupBox26.Location = New System.Drawing.Point(530, 340)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(175, 55)
        Me.GroupBox26.TabIndex = 11
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "部分係数の設定"
        '
        'Opt_gm0022
        '
        Me.Opt_gm0022.AutoSize = True
        Me.Opt_gm0022.Location = New System.Drawing.Point(15, 33)
        Me.Opt_gm0022.Name = "Opt_gm0022"
        Me.Opt_gm0022.Size = New System.Drawing.Size(75, 16)
        Me.Opt_gm0022.TabIndex = 1
        Me.Opt_gm0022.TabStop = True
        Me.Opt_gm0022.Text = "桟橋データ"
        Me.Opt_gm0022.UseVisualStyleBackColor = True
        '
        'Opt_gm0021
        '
        Me.Opt_gm0021.AutoSize = True
        Me.Opt_gm0021.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0021.Name = "Opt_gm0021"
        Me.Opt_gm0021.Size = New System.Drawing.Size(75, 16)
        Me.Opt_gm0021.TabIndex = 0
        Me.Opt_gm0021.TabStop = True
        Me.Opt_gm0021.Text = "解析データ"
        Me.Opt_gm0021.UseVisualStyleBackColor = True
        '
        'Bt_Help0004
        '
        Me.Bt_Help0004.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0004.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0004.Name = "Bt_Help0004"
        Me.Bt_Help0004.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0004.TabIndex = 20
        Me.Bt_Help0004.Text = "ヘルプ"
        Me.Bt_Help0004.UseVisualStyleBackColor = True
        '
        'Btn_gm0025
        '
        Me.Btn_gm0025.Location = New System.Drawing.Point(629, 308)
        Me.Btn_gm0025.Name = "Btn_gm0025"
        Me.Btn_gm0025.Size = New System.Drawing.Size(92, 25)
        Me.Btn_gm0025.TabIndex = 10
        Me.Btn_gm0025.Text = "エクスポート"
        Me.Btn_gm0025.UseVisualStyleBackColor = True
        '
        'Btn_gm0024
        '
        Me.Btn_gm0024.Location = New System.Drawing.Point(531, 308)
        Me.Btn_gm0024.Name = "Btn_gm0024"
        Me.Btn_gm0024.Size = New System.Drawing.Size(92, 25)
        Me.Btn_gm0024.TabIndex = 9
        Me.Btn_gm0024.Text = "インポート"
        Me.Btn_gm0024.UseVisualStyleBackColor = True
        '
        'Gpb_gm0020
        '
        Me.Gpb_gm0020.Controls.Add(Me.Gpb_gm0022)
        Me.Gpb_gm0020.Controls.Add(Me.Gpb_gm0021)
        Me.Gpb_gm0020.Location = New System.Drawing.Point(520, 68)
        Me.Gpb_gm0020.Name = "Gpb_gm0020"
        Me.Gpb_gm0020.Size = New System.Drawing.Size(220, 233)
        Me.Gpb_gm0020.TabIndex = 8
        Me.Gpb_gm0020.TabStop = False
        Me.Gpb_gm0020.Text = "混在型"
        '
        'Gpb_gm0022
        '
        Me.Gpb_gm0022.Controls.Add(Me.Txt_gm0044)
        Me.Gpb_gm0022.Controls.Add(Me.Lbl_gm0024)
        Me.Gpb_gm0022.Controls.Add(Me.Txt_gm0043)
        Me.Gpb_gm0022.Controls.Add(Me.Lbl_gm0023)
        Me.Gpb_gm0022.Location = New System.Drawing.Point(10, 152)
        Me.Gpb_gm0022.Name = "Gpb_gm0022"
        Me.Gpb_gm0022.Size = New System.Drawing.Size(200, 69)
        Me.Gpb_gm0022.TabIndex = 1
        Me.Gpb_gm0022.TabStop = False
        Me.Gpb_gm0022.Text = "断面力に関する部分係数"
        '
        'Txt_gm0044
        '
        Me.Txt_gm0044.Location = New System.Drawing.Point(115, 38)
        Me.Txt_gm0044.Name = "Txt_gm0044"
        Me.Txt_gm0044.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0044.TabIndex = 1
        Me.Txt_gm0044.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0024
        '
        Me.Lbl_gm0024.AutoSize = True
        Me.Lbl_gm0024.Location = New System.Drawing.Point(16, 41)
        Me.Lbl_gm0024.Name = "Lbl_gm0024"
        Me.Lbl_gm0024.Size = New System.Drawing.Size(44, 12)
        Me.Lbl_gm0024.TabIndex = 17
        Me.Lbl_gm0024.Text = "SKK490"
        '
        'Txt_gm0043
        '
        Me.Txt_gm0043.Location = New System.Drawing.Point(115, 18)
        Me.Txt_gm0043.Name = "Txt_gm0043"
        Me.Txt_gm0043.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0043.TabIndex = 0
        Me.Txt_gm0043.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0023
        '
        Me.Lbl_gm0023.AutoSize = True
        Me.Lbl_gm0023.Location = New System.Drawing.Point(16, 21)
        Me.Lbl_gm0023.Name = "Lbl_gm0023"
        Me.Lbl_gm0023.Size = New System.Drawing.Size(44, 12)
        Me.Lbl_gm0023.TabIndex = 9
        Me.Lbl_gm0023.Text = "SKK400"
        '
        'Gpb_gm0021
        '
        Me.Gpb_gm0021.Controls.Add(Me.Txt_gm0042)
        Me.Gpb_gm0021.Controls.Add(Me.Lbl_gm0022)
        Me.Gpb_gm0021.Controls.Add(Me.Txt_gm0041)
        Me.Gpb_gm0021.Controls.Add(Me.Lbl_gm0021)
        Me.Gpb_gm0021.Controls.Add(Me.Txt_gm0040)
        Me.Gpb_gm0021.Controls.Add(Me.Lbl_gm0020)
        Me.Gpb_gm0021.Location = New System.Drawing.Point(10, 18)
        Me.Gpb_gm0021.Name = "Gpb_gm0021"
        Me.Gpb_gm0021.Size = New System.Drawing.Size(200, 121)
        Me.Gpb_gm0021.TabIndex = 0
        Me.Gpb_gm0021.TabStop = False
        Me.Gpb_gm0021.Text = "応力"
        '
        'Txt_gm0042
        '
        Me.Txt_gm0042.Location = New System.Drawing.Point(115, 74)
        Me.Txt_gm0042.Name = "Txt_gm0042"
        Me.Txt_gm0042.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0042.TabIndex = 2
        Me.Txt_gm0042.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0022
        '
        Me.Lbl_gm0022.AutoSize = True
        Me.Lbl_gm0022.Location = New System.Drawing.Point(16, 77)
        Me.Lbl_gm0022.Name = "Lbl_gm0022"
        Me.Lbl_gm0022.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0022.TabIndex = 15
        Me.Lbl_gm0022.Text = "載荷重"
        '
        'Txt_gm0041
        '
        Me.Txt_gm0041.Location = New System.Drawing.Point(115, 54)
        Me.Txt_gm0041.Name = "Txt_gm0041"
        Me.Txt_gm0041.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0041.TabIndex = 1
        Me.Txt_gm0041.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0021
        '
        Me.Lbl_gm0021.AutoSize = True
        Me.Lbl_gm0021.Location = New System.Drawing.Point(16, 57)
        Me.Lbl_gm0021.Name = "Lbl_gm0021"
        Me.Lbl_gm0021.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0021.TabIndex = 13
        Me.Lbl_gm0021.Text = "水平力"
        '
        'Txt_gm0040
        '
        Me.Txt_gm0040.Location = New System.Drawing.Point(115, 34)
        Me.Txt_gm0040.Name = "Txt_gm0040"
        Me.Txt_gm0040.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0040.TabIndex = 0
        Me.Txt_gm0040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0020
        '
        Me.Lbl_gm0020.AutoSize = True
        Me.Lbl_gm0020.Location = New System.Drawing.Point(16, 37)
        Me.Lbl_gm0020.Name = "Lbl_gm0020"
        Me.Lbl_gm0020.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm0020.TabIndex = 11
        Me.Lbl_gm0020.Text = "地盤反力係数"
        '
        'Gpb_gm0017
        '
        Me.Gpb_gm0017.Controls.Add(Me.Gpb_gm0019)
        Me.Gpb_gm0017.Controls.Add(Me.Gpb_gm0018)
        Me.Gpb_gm0017.Location = New System.Drawing.Point(276, 68)
        Me.Gpb_gm0017.Name = "Gpb_gm0017"
        Me.Gpb_gm0017.Size = New System.Drawing.Size(220, 294)
        Me.Gpb_gm0017.TabIndex = 7
        Me.Gpb_gm0017.TabStop = False
        Me.Gpb_gm0017.Text = "SKK490"
        '
        'Gpb_gm0019
        '
        Me.Gpb_gm0019.Controls.Add(Me.Lbl_gm0019)
        Me.Gpb_gm0019.Controls.Add(Me.Txt_gm0039)
        Me.Gpb_gm0019.Controls.Add(Me.Txt_gm0038)
        Me.Gpb_gm0019.Controls.Add(Me.Lbl_gm0018)
        Me.Gpb_gm0019.Controls.Add(Me.Txt_gm0037)
        Me.Gpb_gm0019.Controls.Add(Me.Lbl_gm0017)
        Me.Gpb_gm0019.Controls.Add(Me.Txt_gm0036)
        Me.Gpb_gm0019.Controls.Add(Me.Lbl_gm0016)
        Me.Gpb_gm0019.Controls.Add(Me.Txt_gm0035)
        Me.Gpb_gm0019.Controls.Add(Me.Lbl_gm0015)
        Me.Gpb_gm0019.Location = New System.Drawing.Point(10, 145)
        Me.Gpb_gm0019.Name = "Gpb_gm0019"
        Me.Gpb_gm0019.Size = New System.Drawing.Size(200, 141)
        Me.Gpb_gm0019.TabIndex = 1
        Me.Gpb_gm0019.TabStop = False
        Me.Gpb_gm0019.Text = "支持力"
        '
        'Lbl_gm0019
        '
        Me.Lbl_gm0019.Location = New System.Drawing.Point(16, 110)
        Me.Lbl_gm0019.Name = "Lbl_gm0019"
        Me.Lbl_gm0019.Size = New System.Drawing.Size(91, 26)
        Me.Lbl_gm0019.TabIndex = 29
        Me.Lbl_gm0019.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（押込－摩擦杭）"
        '
        'Txt_gm0039
        '
        Me.Txt_gm0039.Location = New System.Drawing.Point(115, 111)
        Me.Txt_gm0039.Name = "Txt_gm0039"
        Me.Txt_gm0039.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0039.TabIndex = 4
        Me.Txt_gm0039.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0038
        '
        Me.Txt_gm0038.Location = New System.Drawing.Point(115, 85)
        Me.Txt_gm0038.Name = "Txt_gm0038"
        Me.Txt_gm0038.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0038.TabIndex = 3
        Me.Txt_gm0038.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0018
        '
        Me.Lbl_gm0018.Location = New System.Drawing.Point(16, 83)
        Me.Lbl_gm0018.Name = "Lbl_gm0018"
        Me.Lbl_gm0018.Size = New System.Drawing.Size(91, 26)
        Me.Lbl_gm0018.TabIndex = 25
        Me.Lbl_gm0018.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（押込－支持杭）"
        '
        'Txt_gm0037
        '
        Me.Txt_gm0037.Location = New System.Drawing.Point(115, 58)
        Me.Txt_gm0037.Name = "Txt_gm0037"
        Me.Txt_gm0037.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0037.TabIndex = 2
        Me.Txt_gm0037.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0017
        '
        Me.Lbl_gm0017.Location = New System.Drawing.Point(16, 56)
        Me.Lbl_gm0017.Name = "Lbl_gm0017"
        Me.Lbl_gm0017.Size = New System.Drawing.Size(77, 32)
        Me.Lbl_gm0017.TabIndex = 23
        Me.Lbl_gm0017.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（引抜杭）"
        '
        'Txt_gm0036
        '
        Me.Txt_gm0036.Location = New System.Drawing.Point(115, 33)
        Me.Txt_gm0036.Name = "Txt_gm0036"
        Me.Txt_gm0036.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0036.TabIndex = 1
        Me.Txt_gm0036.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0016
        '
        Me.Lbl_gm0016.AutoSize = True
        Me.Lbl_gm0016.Location = New System.Drawing.Point(16, 36)
        Me.Lbl_gm0016.Name = "Lbl_gm0016"
        Me.Lbl_gm0016.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_gm0016.TabIndex = 21
        Me.Lbl_gm0016.Text = "N値"
        '
        'Txt_gm0035
        '
        Me.Txt_gm0035.Location = New System.Drawing.Point(115, 13)
        Me.Txt_gm0035.Name = "Txt_gm0035"
        Me.Txt_gm0035.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0035.TabIndex = 0
        Me.Txt_gm0035.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0015
        '
        Me.Lbl_gm0015.AutoSize = True
        Me.Lbl_gm0015.Location = New System.Drawing.Point(16, 16)
        Me.Lbl_gm0015.Name = "Lbl_gm0015"
        Me.Lbl_gm0015.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0015.TabIndex = 19
        Me.Lbl_gm0015.Text = "粘着力"
        '
        'Gpb_gm0018
        '
        Me.Gpb_gm0018.Controls.Add(Me.Txt_gm0034)
        Me.Gpb_gm0018.Controls.Add(Me.Lbl_gm0014)
        Me.Gpb_gm0018.Controls.Add(Me.Txt_gm0033)
        Me.Gpb_gm0018.Controls.Add(Me.Lbl_gm0013)
        Me.Gpb_gm0018.Controls.Add(Me.Txt_gm0032)
        Me.Gpb_gm0018.Controls.Add(Me.Lbl_gm0012)
        Me.Gpb_gm0018.Controls.Add(Me.Txt_gm0031)
        Me.Gpb_gm0018.Controls.Add(Me.Lbl_gm0011)
        Me.Gpb_gm0018.Controls.Add(Me.Txt_gm0030)
        Me.Gpb_gm0018.Controls.Add(Me.Lbl_gm0010)
        Me.Gpb_gm0018.Location = New System.Drawing.Point(10, 18)
        Me.Gpb_gm0018.Name = "Gpb_gm0018"
        Me.Gpb_gm0018.Size = New System.Drawing.Size(200, 121)
        Me.Gpb_gm0018.TabIndex = 0
        Me.Gpb_gm0018.TabStop = False
        Me.Gpb_gm0018.Text = "応力"
        '
        'Txt_gm0034
        '
        Me.Txt_gm0034.Location = New System.Drawing.Point(115, 94)
        Me.Txt_gm0034.Name = "Txt_gm0034"
        Me.Txt_gm0034.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0034.TabIndex = 4
        Me.Txt_gm0034.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0014
        '
        Me.Lbl_gm0014.AutoSize = True
        Me.Lbl_gm0014.Location = New System.Drawing.Point(16, 97)
        Me.Lbl_gm0014.Name = "Lbl_gm0014"
        Me.Lbl_gm0014.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm0014.TabIndex = 17
        Me.Lbl_gm0014.Text = "構造解析係数"
        '
        'Txt_gm0033
        '
        Me.Txt_gm0033.Location = New System.Drawing.Point(115, 74)
        Me.Txt_gm0033.Name = "Txt_gm0033"
        Me.Txt_gm0033.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0033.TabIndex = 3
        Me.Txt_gm0033.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0013
        '
        Me.Lbl_gm0013.AutoSize = True
        Me.Lbl_gm0013.Location = New System.Drawing.Point(16, 77)
        Me.Lbl_gm0013.Name = "Lbl_gm0013"
        Me.Lbl_gm0013.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0013.TabIndex = 15
        Me.Lbl_gm0013.Text = "載荷重"
        '
        'Txt_gm0032
        '
        Me.Txt_gm0032.Location = New System.Drawing.Point(115, 54)
        Me.Txt_gm0032.Name = "Txt_gm0032"
        Me.Txt_gm0032.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0032.TabIndex = 2
        Me.Txt_gm0032.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0012
        '
        Me.Lbl_gm0012.AutoSize = True
        Me.Lbl_gm0012.Location = New System.Drawing.Point(16, 57)
        Me.Lbl_gm0012.Name = "Lbl_gm0012"
        Me.Lbl_gm0012.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0012.TabIndex = 13
        Me.Lbl_gm0012.Text = "水平力"
        '
        'Txt_gm0031
        '
        Me.Txt_gm0031.Location = New System.Drawing.Point(115, 34)
        Me.Txt_gm0031.Name = "Txt_gm0031"
        Me.Txt_gm0031.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0031.TabIndex = 1
        Me.Txt_gm0031.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0011
        '
        Me.Lbl_gm0011.AutoSize = True
        Me.Lbl_gm0011.Location = New System.Drawing.Point(16, 37)
        Me.Lbl_gm0011.Name = "Lbl_gm0011"
        Me.Lbl_gm0011.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm0011.TabIndex = 11
        Me.Lbl_gm0011.Text = "地盤反力係数"
        '
        'Txt_gm0030
        '
        Me.Txt_gm0030.Location = New System.Drawing.Point(115, 14)
        Me.Txt_gm0030.Name = "Txt_gm0030"
        Me.Txt_gm0030.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0030.TabIndex = 0
        Me.Txt_gm0030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0010
        '
        Me.Lbl_gm0010.AutoSize = True
        Me.Lbl_gm0010.Location = New System.Drawing.Point(16, 17)
        Me.Lbl_gm0010.Name = "Lbl_gm0010"
        Me.Lbl_gm0010.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm0010.TabIndex = 9
        Me.Lbl_gm0010.Text = "鋼材降伏強度"
        '
        'Gpb_gm0014
        '
        Me.Gpb_gm0014.Controls.Add(Me.Gpb_gm0016)
        Me.Gpb_gm0014.Controls.Add(Me.Gpb_gm0015)
        Me.Gpb_gm0014.Location = New System.Drawing.Point(30, 68)
        Me.Gpb_gm0014.Name = "Gpb_gm0014"
        Me.Gpb_gm0014.Size = New System.Drawing.Size(220, 294)
        Me.Gpb_gm0014.TabIndex = 6
        Me.Gpb_gm0014.TabStop = False
        Me.Gpb_gm0014.Text = "SKK400"
        '
        'Gpb_gm0016
        '
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0009)
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0029)
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0028)
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0008)
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0027)
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0007)
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0026)
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0006)

    End Sub

End Class
