Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0025)
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0005)
        Me.Gpb_gm0016.Location = New System.Drawing.Point(10, 145)
        Me.Gpb_gm0016.Name = "Gpb_gm0016"
        Me.Gpb_gm0016.Size = New System.Drawing.Size(200, 141)
        Me.Gpb_gm0016.TabIndex = 1
        Me.Gpb_gm0016.TabStop = False
        Me.Gpb_gm0016.Text = "支持力"
        '
        'Lbl_gm0009
        '
        Me.Lbl_gm0009.Location = New System.Drawing.Point(16, 110)
        Me.Lbl_gm0009.Name = "Lbl_gm0009"
        Me.Lbl_gm0009.Size = New System.Drawing.Size(91, 26)
        Me.Lbl_gm0009.TabIndex = 29
        Me.Lbl_gm0009.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（押込－摩擦杭）"
        '
        'Txt_gm0029
        '
        Me.Txt_gm0029.Location = New System.Drawing.Point(115, 111)
        Me.Txt_gm0029.Name = "Txt_gm0029"
        Me.Txt_gm0029.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0029.TabIndex = 4
        Me.Txt_gm0029.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm0028
        '
        Me.Txt_gm0028.Location = New System.Drawing.Point(115, 85)
        Me.Txt_gm0028.Name = "Txt_gm0028"
        Me.Txt_gm0028.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0028.TabIndex = 3
        Me.Txt_gm0028.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0008
        '
        Me.Lbl_gm0008.Location = New System.Drawing.Point(16, 83)
        Me.Lbl_gm0008.Name = "Lbl_gm0008"
        Me.Lbl_gm0008.Size = New System.Drawing.Size(91, 26)
        Me.Lbl_gm0008.TabIndex = 25
        Me.Lbl_gm0008.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（押込－支持杭）"
        '
        'Txt_gm0027
        '
        Me.Txt_gm0027.Location = New System.Drawing.Point(115, 58)
        Me.Txt_gm0027.Name = "Txt_gm0027"
        Me.Txt_gm0027.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0027.TabIndex = 2
        Me.Txt_gm0027.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0007
        '
        Me.Lbl_gm0007.Location = New System.Drawing.Point(16, 56)
        Me.Lbl_gm0007.Name = "Lbl_gm0007"
        Me.Lbl_gm0007.Size = New System.Drawing.Size(77, 32)
        Me.Lbl_gm0007.TabIndex = 23
        Me.Lbl_gm0007.Text = "構造解析係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（引抜杭）"
        '
        'Txt_gm0026
        '
        Me.Txt_gm0026.Location = New System.Drawing.Point(115, 33)
        Me.Txt_gm0026.Name = "Txt_gm0026"
        Me.Txt_gm0026.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0026.TabIndex = 1
        Me.Txt_gm0026.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0006
        '
        Me.Lbl_gm0006.AutoSize = True
        Me.Lbl_gm0006.Location = New System.Drawing.Point(16, 36)
        Me.Lbl_gm0006.Name = "Lbl_gm0006"
        Me.Lbl_gm0006.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_gm0006.TabIndex = 21
        Me.Lbl_gm0006.Text = "N値"
        '
        'Txt_gm0025
        '
        Me.Txt_gm0025.Location = New System.Drawing.Point(115, 13)
        Me.Txt_gm0025.Name = "Txt_gm0025"
        Me.Txt_gm0025.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0025.TabIndex = 0
        Me.Txt_gm0025.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0005
        '
        Me.Lbl_gm0005.AutoSize = True
        Me.Lbl_gm0005.Location = New System.Drawing.Point(16, 16)
        Me.Lbl_gm0005.Name = "Lbl_gm0005"
        Me.Lbl_gm0005.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0005.TabIndex = 19
        Me.Lbl_gm0005.Text = "粘着力"
        '
        'Gpb_gm0015
        '
        Me.Gpb_gm0015.Controls.Add(Me.Txt_gm0024)
        Me.Gpb_gm0015.Controls.Add(Me.Lbl_gm0004)
        Me.Gpb_gm0015.Controls.Add(Me.Txt_gm0023)
        Me.Gpb_gm0015.Controls.Add(Me.Lbl_gm0003)
        Me.Gpb_gm0015.Controls.Add(Me.Txt_gm0022)
        Me.Gpb_gm0015.Controls.Add(Me.Lbl_gm0002)
        Me.Gpb_gm0015.Controls.Add(Me.Txt_gm0021)
        Me.Gpb_gm0015.Controls.Add(Me.Lbl_gm0001)
        Me.Gpb_gm0015.Controls.Add(Me.Txt_gm0020)
        Me.Gpb_gm0015.Controls.Add(Me.Lbl_gm0000)
        Me.Gpb_gm0015.Location = New System.Drawing.Point(10, 18)
        Me.Gpb_gm0015.Name = "Gpb_gm0015"
        Me.Gpb_gm0015.Size = New System.Drawing.Size(200, 121)
        Me.Gpb_gm0015.TabIndex = 0
        Me.Gpb_gm0015.TabStop = False
        Me.Gpb_gm0015.Text = "応力"
        '
        'Txt_gm0024
        '
        Me.Txt_gm0024.Location = New System.Drawing.Point(115, 94)
        Me.Txt_gm0024.Name = "Txt_gm0024"
        Me.Txt_gm0024.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0024.TabIndex = 4
        Me.Txt_gm0024.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0004
        '
        Me.Lbl_gm0004.AutoSize = True
        Me.Lbl_gm0004.Location = New System.Drawing.Point(16, 97)
        Me.Lbl_gm0004.Name = "Lbl_gm0004"
        Me.Lbl_gm0004.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm0004.TabIndex = 17
        Me.Lbl_gm0004.Text = "構造解析係数"
        '
        'Txt_gm0023
        '
        Me.Txt_gm0023.Location = New System.Drawing.Point(115, 74)
        Me.Txt_gm0023.Name = "Txt_gm0023"
        Me.Txt_gm0023.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0023.TabIndex = 3
        Me.Txt_gm0023.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0003
        '
        Me.Lbl_gm0003.AutoSize = True
        Me.Lbl_gm0003.Location = New System.Drawing.Point(16, 77)
        Me.Lbl_gm0003.Name = "Lbl_gm0003"
        Me.Lbl_gm0003.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0003.TabIndex = 15
        Me.Lbl_gm0003.Text = "載荷重"
        '
        'Txt_gm0022
        '
        Me.Txt_gm0022.Location = New System.Drawing.Point(115, 54)
        Me.Txt_gm0022.Name = "Txt_gm0022"
        Me.Txt_gm0022.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0022.TabIndex = 2
        Me.Txt_gm0022.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0002
        '
        Me.Lbl_gm0002.AutoSize = True
        Me.Lbl_gm0002.Location = New System.Drawing.Point(16, 57)
        Me.Lbl_gm0002.Name = "Lbl_gm0002"
        Me.Lbl_gm0002.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_gm0002.TabIndex = 13
        Me.Lbl_gm0002.Text = "水平力"
        '
        'Txt_gm0021
        '
        Me.Txt_gm0021.Location = New System.Drawing.Point(115, 34)
        Me.Txt_gm0021.Name = "Txt_gm0021"
        Me.Txt_gm0021.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0021.TabIndex = 1
        Me.Txt_gm0021.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0001
        '
        Me.Lbl_gm0001.AutoSize = True
        Me.Lbl_gm0001.Location = New System.Drawing.Point(16, 37)
        Me.Lbl_gm0001.Name = "Lbl_gm0001"
        Me.Lbl_gm0001.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm0001.TabIndex = 11
        Me.Lbl_gm0001.Text = "地盤反力係数"
        '
        'Txt_gm0020
        '
        Me.Txt_gm0020.Location = New System.Drawing.Point(115, 14)
        Me.Txt_gm0020.Name = "Txt_gm0020"
        Me.Txt_gm0020.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0020.TabIndex = 0
        Me.Txt_gm0020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm0000
        '
        Me.Lbl_gm0000.AutoSize = True
        Me.Lbl_gm0000.Location = New System.Drawing.Point(16, 17)
        Me.Lbl_gm0000.Name = "Lbl_gm0000"
        Me.Lbl_gm0000.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm0000.TabIndex = 9
        Me.Lbl_gm0000.Text = "鋼材降伏強度"
        '
        'Btn_gm0023
        '
        Me.Btn_gm0023.Location = New System.Drawing.Point(546, 28)
        Me.Btn_gm0023.Name = "Btn_gm0023"
        Me.Btn_gm0023.Size = New System.Drawing.Size(16, 20)
        Me.Btn_gm0023.TabIndex = 5
        Me.Btn_gm0023.Text = ">"
        Me.Btn_gm0023.UseVisualStyleBackColor = True
        '
        'Btn_gm0022
        '
        Me.Btn_gm0022.Location = New System.Drawing.Point(531, 28)
        Me.Btn_gm0022.Name = "Btn_gm0022"
        Me.Btn_gm0022.Size = New System.Drawing.Size(16, 20)
        Me.Btn_gm0022.TabIndex = 4
        Me.Btn_gm0022.Text = "<"
        Me.Btn_gm0022.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(275, 13)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 12)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "検討条件"
        '
        'Cmb_gm0021
        '
        Me.Cmb_gm0021.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0021.FormattingEnabled = True
        Me.Cmb_gm0021.Location = New System.Drawing.Point(277, 28)
        Me.Cmb_gm0021.Name = "Cmb_gm0021"
        Me.Cmb_gm0021.Size = New System.Drawing.Size(251, 20)
        Me.Cmb_gm0021.TabIndex = 3
        '
        'Btn_gm0021
        '
        Me.Btn_gm0021.Location = New System.Drawing.Point(208, 28)
        Me.Btn_gm0021.Name = "Btn_gm0021"
        Me.Btn_gm0021.Size = New System.Drawing.Size(16, 20)
        Me.Btn_gm0021.TabIndex = 2
        Me.Btn_gm0021.Text = ">"
        Me.Btn_gm0021.UseVisualStyleBackColor = True
        '
        'Btn_gm0020
        '
        Me.Btn_gm0020.Location = New System.Drawing.Point(193, 28)
        Me.Btn_gm0020.Name = "Btn_gm0020"
        Me.Btn_gm0020.Size = New System.Drawing.Size(16, 20)
        Me.Btn_gm0020.TabIndex = 1
        Me.Btn_gm0020.Text = "<"
        Me.Btn_gm0020.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(28, 13)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "桟橋種類"
        '
        'Cmb_gm0020
        '
        Me.Cmb_gm0020.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0020.FormattingEnabled = True
        Me.Cmb_gm0020.Location = New System.Drawing.Point(30, 28)
        Me.Cmb_gm0020.Name = "Cmb_gm0020"
        Me.Cmb_gm0020.Size = New System.Drawing.Size(160, 20)
        Me.Cmb_gm0020.TabIndex = 0
        '
        'Tab_C001
        '
        Me.Tab_C001.Controls.Add(Me.Tab_P100)
        Me.Tab_C001.Controls.Add(Me.Tab_P101)
        Me.Tab_C001.Controls.Add(Me.Tab_P102)
        Me.Tab_C001.ItemSize = New System.Drawing.Size(129, 20)
        Me.Tab_C001.Location = New System.Drawing.Point(46, 371)
        Me.Tab_C001.Multiline = True
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(781, 453)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 10
        '
        'Tab_P100
        '
        Me.Tab_P100.Controls.Add(Me.Chk_gm0110)
        Me.Tab_P100.Controls.Add(Me.Pnl_gm0102)
        Me.Tab_P100.Controls.Add(Me.Chk_gm0100)
        Me.Tab_P100.Controls.Add(Me.Label178)
        Me.Tab_P100.Controls.Add(Me.Panel392)
        Me.Tab_P100.Controls.Add(Me.Gpb_gm0102)
        Me.Tab_P100.Controls.Add(Me.Gpb_gm0100)
        Me.Tab_P100.Controls.Add(Me.Gpb_gm0101)
        Me.Tab_P100.Controls.Add(Me.GridofKuiSun)
        Me.Tab_P100.Controls.Add(Me.Bt_Help0100)
        Me.Tab_P100.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P100.Name = "Tab_P100"
        Me.Tab_P100.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P100.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P100.TabIndex = 0
        Me.Tab_P100.Text = "杭寸法"
        Me.Tab_P100.UseVisualStyleBackColor = True
        '
        'Chk_gm0110
        '
        Me.Chk_gm0110.Location = New System.Drawing.Point(197, 390)
        Me.Chk_gm0110.Name = "Chk_gm0110"
        Me.Chk_gm0110.Size = New System.Drawing.Size(158, 16)
        Me.Chk_gm0110.TabIndex = 145
        Me.Chk_gm0110.Text = "杭断面諸元の任意入力"
        Me.Chk_gm0110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0110.UseVisualStyleBackColor = True
        '
        'Pnl_gm0102
        '
        Me.Pnl_gm0102.Controls.Add(Me.Cmb_gm0100)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0100)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0101)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0102)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0103)
        Me.Pnl_gm0102.Controls.Add(Me.Btn_gm0104)
        Me.Pnl_gm0102.Location = New System.Drawing.Point(196, 71)
        Me.Pnl_gm0102.Name = "Pnl_gm0102"
        Me.Pnl_gm0102.Size = New System.Drawing.Size(511, 28)
        Me.Pnl_gm0102.TabIndex = 4
        '
        'Cmb_gm0100
        '
        Me.Cmb_gm0100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0100.FormattingEnabled = True
        Me.Cmb_gm0100.Location = New System.Drawing.Point(2, 5)
        Me.Cmb_gm0100.Name = "Cmb_gm0100"
        Me.Cmb_gm0100.Size = New System.Drawing.Size(193, 20)
        Me.Cmb_gm0100.TabIndex = 3
        '
        'Btn_gm0100
        '
        Me.Btn_gm0100.Location = New System.Drawing.Point(198, 5)
        Me.Btn_gm0100.Name = "Btn_gm0100"
        Me.Btn_gm0100.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0100.TabIndex = 4
        Me.Btn_gm0100.Text = "<<"
        Me.Btn_gm0100.UseVisualStyleBackColor = True
        '
        'Btn_gm0101
        '
        Me.Btn_gm0101.Location = New System.Drawing.Point(232, 5)
        Me.Btn_gm0101.Name = "Btn_gm0101"
        Me.Btn_gm0101.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0101.TabIndex = 5
        Me.Btn_gm0101.Text = "<"
        Me.Btn_gm0101.UseVisualStyleBackColor = True
        '
        'Btn_gm0102
        '
        Me.Btn_gm0102.Location = New System.Drawing.Point(266, 5)
        Me.Btn_gm0102.Name = "Btn_gm0102"
        Me.Btn_gm0102.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0102.TabIndex = 6
        Me.Btn_gm0102.Text = ">"
        Me.Btn_gm0102.UseVisualStyleBackColor = True
        '
        'Btn_gm0103
        '
        Me.Btn_gm0103.Location = New System.Drawing.Point(300, 5)
        Me.Btn_gm0103.Name = "Btn_gm0103"
        Me.Btn_gm0103.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0103.TabIndex = 7
        Me.Btn_gm0103.Text = ">>"
        Me.Btn_gm0103.UseVisualStyleBackColor = True
        '
        'Btn_gm0104
        '
        Me.Btn_gm0104.Location = New System.Drawing.Point(334, 5)
        Me.Btn_gm0104.Name = "Btn_gm0104"
        Me.Btn_gm0104.Size = New System.Drawing.Size(167, 20)
        Me.Btn_gm0104.TabIndex = 8
        Me.Btn_gm0104.Text = "法線平行方向一括コピー"
        Me.Btn_gm0104.UseVisualStyleBackColor = True
        '
        'Chk_gm0100
        '
        Me.Chk_gm0100.Location = New System.Drawing.Point(32, 78)
        Me.Chk_gm0100.Name = "Chk_gm0100"
        Me.Chk_gm0100.Size = New System.Drawing.Size(141, 16)
        Me.Chk_gm0100.TabIndex = 3
        Me.Chk_gm0100.Text = "法線平行方向毎に設定"
        Me.Chk_gm0100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0100.UseVisualStyleBackColor = True
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.ForeColor = System.Drawing.Color.Blue
        Me.Label178.Location = New System.Drawing.Point(195, 367)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(239, 12)
        Me.Label178.TabIndex = 144
        Me.Label178.Text = "※杭諸元をダブルクリックする事で編集が可能です"
        '
        'Panel392
        '
        Me.Panel392.Controls.Add(Me.Panel5)
        Me.Panel392.Controls.Add(Me.Panel3)
        Me.Panel392.Controls.Add(Me.Panel382)
        Me.Panel392.Controls.Add(Me.Panel389)
        Me.Panel392.Controls.Add(Me.Panel2)
        Me.Panel392.Controls.Add(Me.Panel390)
        Me.Panel392.Controls.Add(Me.Panel1)
        Me.Panel392.Controls.Add(Me.Panel290)
        Me.Panel392.Controls.Add(Me.Panel292)
        Me.Panel392.Controls.Add(Me.Panel311)
        Me.Panel392.Controls.Add(Me.Panel312)
        Me.Panel392.Controls.Add(Me.Panel391)
        Me.Panel392.Controls.Add(Me.Panel338)
        Me.Panel392.Controls.Add(Me.Panel340)
        Me.Panel392.Controls.Add(Me.Panel359)
        Me.Panel392.Controls.Add(Me.Panel360)
        Me.Panel392.Location = New System.Drawing.Point(30, 98)
        Me.Panel392.Name = "Panel392"
        Me.Panel392.Size = New System.Drawing.Size(168, 248)
        Me.Panel392.TabIndex = 143
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label163)
        Me.Panel5.Controls.Add(Me.Label165)
        Me.Panel5.Location = New System.Drawing.Point(3, 187)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(165, 16)
        Me.Panel5.TabIndex = 147
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(132, 2)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(22, 12)
        Me.Label163.TabIndex = 4
        Me.Label163.Text = "(m)"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(14, 1)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(41, 12)
        Me.Label165.TabIndex = 3
        Me.Label165.Text = "突出長"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label48)
        Me.Panel3.Controls.Add(Me.Label162)
        Me.Panel3.Location = New System.Drawing.Point(3, 142)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(165, 16)
        Me.Panel3.TabIndex = 146
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(135, 2)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(19, 12)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "(%)"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(14, 1)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(89, 12)
        Me.Label162.TabIndex = 3
        Me.Label162.Text = "継手位置低減率"
        '
        'Panel382
        '
        Me.Panel382.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel382.Controls.Add(Me.Label629)
        Me.Panel382.Controls.Add(Me.Label624)
        Me.Panel382.Controls.Add(Me.Label628)
        Me.Panel382.Location = New System.Drawing.Point(3, 202)
        Me.Panel382.Name = "Panel382"
        Me.Panel382.Size = New System.Drawing.Size(165, 16)
        Me.Panel382.TabIndex = 135
        '
        'Label629
        '
        Me.Label629.AutoSize = True
        Me.Label629.Location = New System.Drawing.Point(14, 1)
        Me.Label629.Name = "Label629"
        Me.Label629.Size = New System.Drawing.Size(57, 12)
        Me.Label629.TabIndex = 3
        Me.Label629.Text = "ヤング係数"
        '
        'Label624
        '
        Me.Label624.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label624.Location = New System.Drawing.Point(138, 0)
        Me.Label624.Name = "Label624"
        Me.Label624.Size = New System.Drawing.Size(6, 8)
        Me.Label624.TabIndex = 4
        Me.Label624.Text = "2"
        '
        'Label628
        '
        Me.Label628.AutoSize = True
        Me.Label628.Location = New System.Drawing.Point(95, 2)
        Me.Label628.Name = "Label628"
        Me.Label628.Size = New System.Drawing.Size(59, 12)
        Me.Label628.TabIndex = 4
        Me.Label628.Text = "(kN/mm  )"
        '
        'Panel389
        '
        Me.Panel389.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel389.Controls.Add(Me.Label631)
        Me.Panel389.Location = New System.Drawing.Point(3, 217)
        Me.Panel389.Name = "Panel389"
        Me.Panel389.Size = New System.Drawing.Size(165, 16)
        Me.Panel389.TabIndex = 136
        '
        'Label631
        '
        Me.Label631.AutoSize = True
        Me.Label631.Location = New System.Drawing.Point(14, 1)
        Me.Label631.Name = "Label631"
        Me.Label631.Size = New System.Drawing.Size(119, 12)
        Me.Label631.TabIndex = 3
        Me.Label631.Text = "中空部に充填材を注入"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label155)
        Me.Panel2.Controls.Add(Me.Label156)
        Me.Panel2.Location = New System.Drawing.Point(3, 127)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(165, 16)
        Me.Panel2.TabIndex = 145
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(272, 74)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(31, 12)
        Me.Label155.TabIndex = 4
        Me.Label155.Text = "(mm)"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(14, 1)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(37, 12)
        Me.Label156.TabIndex = 3
        Me.Label156.Text = "杭種２"
        '
        'Panel390
        '
        Me.Panel390.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel390.Controls.Add(Me.Label633)
        Me.Panel390.Location = New System.Drawing.Point(3, 232)
        Me.Panel390.Name = "Panel390"
        Me.Panel390.Size = New System.Drawing.Size(165, 16)
        Me.Panel390.TabIndex = 137
        '
        'Label633
        '
        Me.Label633.AutoSize = True
        Me.Label633.Location = New System.Drawing.Point(14, 1)
        Me.Label633.Name = "Label633"
        Me.Label633.Size = New System.Drawing.Size(52, 12)
        Me.Label633.TabIndex = 3
        Me.Label633.Text = "カタログ値"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label153)
        Me.Panel1.Controls.Add(Me.Label154)
        Me.Panel1.Location = New System.Drawing.Point(3, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(165, 16)
        Me.Panel1.TabIndex = 144
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(133, 3)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(22, 12)
        Me.Label153.TabIndex = 4
        Me.Label153.Text = "(m)"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(14, 1)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(29, 12)
        Me.Label154.TabIndex = 3
        Me.Label154.Text = "杭長"
        '
        'Panel290
        '
        Me.Panel290.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel290.Controls.Add(Me.Label613)
        Me.Panel290.Location = New System.Drawing.Point(3, 3)
        Me.Panel290.Name = "Panel290"
        Me.Panel290.Size = New System.Drawing.Size(165, 20)
        Me.Panel290.TabIndex = 127
        '
        'Label613
        '
        Me.Label613.AutoSize = True
        Me.Label613.Location = New System.Drawing.Point(14, 3)
        Me.Label613.Name = "Label613"
        Me.Label613.Size = New System.Drawing.Size(77, 12)
        Me.Label613.TabIndex = 3
        Me.Label613.Text = "法線直角方向"
        '
        'Panel292
        '
        Me.Panel292.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel292.Controls.Add(Me.Label614)
        Me.Panel292.Location = New System.Drawing.Point(3, 22)
        Me.Panel292.Name = "Panel292"
        Me.Panel292.Size = New System.Drawing.Size(165, 16)
        Me.Panel292.TabIndex = 128
        '
        'Label614
        '
        Me.Label614.AutoSize = True
        Me.Label614.Location = New System.Drawing.Point(14, 1)
        Me.Label614.Name = "Label614"
        Me.Label614.Size = New System.Drawing.Size(29, 12)
        Me.Label614.TabIndex = 3
        Me.Label614.Text = "杭種"
        '
        'Panel311
        '
        Me.Panel311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel311.Controls.Add(Me.Label616)
        Me.Panel311.Controls.Add(Me.Label617)
        Me.Panel311.Location = New System.Drawing.Point(3, 52)
        Me.Panel311.Name = "Panel311"
        Me.Panel311.Size = New System.Drawing.Size(165, 16)
        Me.Panel311.TabIndex = 129
        '
        'Label616
        '
        Me.Label616.AutoSize = True
        Me.Label616.Location = New System.Drawing.Point(130, 2)
        Me.Label616.Name = "Label616"
        Me.Label616.Size = New System.Drawing.Size(25, 12)
        Me.Label616.TabIndex = 4
        Me.Label616.Text = "(度)"
        '
        'Label617
        '
        Me.Label617.AutoSize = True
        Me.Label617.Location = New System.Drawing.Point(14, 1)
        Me.Label617.Name = "Label617"
        Me.Label617.Size = New System.Drawing.Size(41, 12)
        Me.Label617.TabIndex = 3
        Me.Label617.Text = "傾斜角"
        '
        'Panel312
        '
        Me.Panel312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel312.Controls.Add(Me.Label618)
        Me.Panel312.Controls.Add(Me.Label619)
        Me.Panel312.Location = New System.Drawing.Point(3, 82)
        Me.Panel312.Name = "Panel312"
        Me.Panel312.Size = New System.Drawing.Size(165, 16)
        Me.Panel312.TabIndex = 130
        '
        'Label618
        '
        Me.Label618.AutoSize = True
        Me.Label618.Location = New System.Drawing.Point(124, 2)
        Me.Label618.Name = "Label618"
        Me.Label618.Size = New System.Drawing.Size(31, 12)
        Me.Label618.TabIndex = 4
        Me.Label618.Text = "(mm)"
        '
        'Label619
        '
        Me.Label619.AutoSize = True
        Me.Label619.Location = New System.Drawing.Point(14, 1)
        Me.Label619.Name = "Label619"
        Me.Label619.Size = New System.Drawing.Size(45, 12)
        Me.Label619.TabIndex = 3
        Me.Label619.Text = "杭厚さ１"
        '
        'Panel391
        '
        Me.Panel391.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel391.Controls.Add(Me.Label634)
        Me.Panel391.Controls.Add(Me.Label635)
        Me.Panel391.Location = New System.Drawing.Point(3, 67)
        Me.Panel391.Name = "Panel391"
        Me.Panel391.Size = New System.Drawing.Size(165, 16)
        Me.Panel391.TabIndex = 138
        '
        'Label634
        '
        Me.Label634.AutoSize = True
        Me.Label634.Location = New System.Drawing.Point(124, 3)
        Me.Label634.Name = "Label634"
        Me.Label634.Size = New System.Drawing.Size(31, 12)
        Me.Label634.TabIndex = 4
        Me.Label634.Text = "(mm)"
        '
        'Label635
        '
        Me.Label635.AutoSize = True
        Me.Label635.Location = New System.Drawing.Point(14, 1)
        Me.Label635.Name = "Label635"
        Me.Label635.Size = New System.Drawing.Size(29, 12)
        Me.Label635.TabIndex = 3
        Me.Label635.Text = "杭径"
        '
        'Panel338
        '
        Me.Panel338.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel338.Controls.Add(Me.Label620)
        Me.Panel338.Controls.Add(Me.Label621)
        Me.Panel338.Location = New System.Drawing.Point(3, 97)
        Me.Panel338.Name = "Panel338"
        Me.Panel338.Size = New System.Drawing.Size(165, 16)
        Me.Panel338.TabIndex = 131
        '
        'Label620
        '
        Me.Label620.AutoSize = True
        Me.Label620.Location = New System.Drawing.Point(132, 2)
        Me.Label620.Name = "Label620"
        Me.Label620.Size = New System.Drawing.Size(22, 12)
        Me.Label620.TabIndex = 4
        Me.Label620.Text = "(m)"
        '
        'Label621
        '
        Me.Label621.AutoSize = True
        Me.Label621.Location = New System.Drawing.Point(14, 1)
        Me.Label621.Name = "Label621"
        Me.Label621.Size = New System.Drawing.Size(85, 12)
        Me.Label621.TabIndex = 3
        Me.Label621.Text = "継杭－上杭長さ"
        '
        'Panel340
        '
        Me.Panel340.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel340.Controls.Add(Me.Label157)
        Me.Panel340.Controls.Add(Me.Label622)
        Me.Panel340.Controls.Add(Me.Label623)
        Me.Panel340.Location = New System.Drawing.Point(3, 112)
        Me.Panel340.Name = "Panel340"
        Me.Panel340.Size = New System.Drawing.Size(165, 16)
        Me.Panel340.TabIndex = 132
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(124, 2)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(31, 12)
        Me.Label157.TabIndex = 5
        Me.Label157.Text = "(mm)"
        '
        'Label622
        '
        Me.Label622.AutoSize = True
        Me.Label622.Location = New System.Drawing.Point(272, 74)
        Me.Label622.Name = "Label622"
        Me.Label622.Size = New System.Drawing.Size(31, 12)
        Me.Label622.TabIndex = 4
        Me.Label622.Text = "(mm)"
        '
        'Label623
        '
        Me.Label623.AutoSize = True
        Me.Label623.Location = New System.Drawing.Point(14, 1)
        Me.Label623.Name = "Label623"
        Me.Label623.Size = New System.Drawing.Size(45, 12)
        Me.Label623.TabIndex = 3
        Me.Label623.Text = "杭厚さ２"
        '
        'Panel359
        '
        Me.Panel359.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel359.Controls.Add(Me.Label625)
        Me.Panel359.Location = New System.Drawing.Point(3, 157)
        Me.Panel359.Name = "Panel359"
        Me.Panel359.Size = New System.Drawing.Size(165, 16)
        Me.Panel359.TabIndex = 133
        '
        'Label625
        '
        Me.Label625.AutoSize = True
        Me.Label625.Location = New System.Drawing.Point(14, 1)
        Me.Label625.Name = "Label625"
        Me.Label625.Size = New System.Drawing.Size(99, 12)
        Me.Label625.TabIndex = 3
        Me.Label625.Text = "杭自重の計算方法"
        '
        'Panel360
        '
        Me.Panel360.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel360.Controls.Add(Me.Label626)
        Me.Panel360.Controls.Add(Me.Label627)
        Me.Panel360.Location = New System.Drawing.Point(3, 172)
        Me.Panel360.Name = "Panel360"
        Me.Panel360.Size = New System.Drawing.Size(165, 16)
        Me.Panel360.TabIndex = 134
        '
        'Label626
        '
        Me.Label626.AutoSize = True
        Me.Label626.Location = New System.Drawing.Point(112, 2)
        Me.Label626.Name = "Label626"
        Me.Label626.Size = New System.Drawing.Size(42, 12)
        Me.Label626.TabIndex = 4
        Me.Label626.Text = "(kN/m)"
        '
        'Label627
        '
        Me.Label627.AutoSize = True
        Me.Label627.Location = New System.Drawing.Point(14, 1)
        Me.Label627.Name = "Label627"
        Me.Label627.Size = New System.Drawing.Size(51, 12)
        Me.Label627.TabIndex = 3
        Me.Label627.Text = "杭の自重"
        '
        'Gpb_gm0102
        '
        Me.Gpb_gm0102.Controls.Add(Me.Opt_gm0104)
        Me.Gpb_gm0102.Controls.Add(Me.Opt_gm0105)
        Me.Gpb_gm0102.Location = New System.Drawing.Point(558, 12)
        Me.Gpb_gm0102.Name = "Gpb_gm0102"
        Me.Gpb_gm0102.Size = New System.Drawing.Size(146, 60)
        Me.Gpb_gm0102.TabIndex = 2
        Me.Gpb_gm0102.TabStop = False
        Me.Gpb_gm0102.Text = "杭の補強"
        '
        'Opt_gm0104
        '
        Me.Opt_gm0104.AutoSize = True
        Me.Opt_gm0104.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0104.Name = "Opt_gm0104"
        Me.Opt_gm0104.Size = New System.Drawing.Size(52, 16)
        Me.Opt_gm0104.TabIndex = 0
        Me.Opt_gm0104.TabStop = True
        Me.Opt_gm0104.Text = "しない"
        Me.Opt_gm0104.UseVisualStyleBackColor = True
        '
        'Opt_gm0105
        '
        Me.Opt_gm0105.AutoSize = True
        Me.Opt_gm0105.Location = New System.Drawing.Point(15, 35)
        Me.Opt_gm0105.Name = "Opt_gm0105"
        Me.Opt_gm0105.Size = New System.Drawing.Size(42, 16)
        Me.Opt_gm0105.TabIndex = 1
        Me.Opt_gm0105.TabStop = True
        Me.Opt_gm0105.Text = "する"
        Me.Opt_gm0105.UseVisualStyleBackColor = True
        '
        'Gpb_gm0100
        '
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0100)
        Me.Gpb_gm0100.Controls.Add(Me.Opt_gm0101)
        Me.Gpb_gm0100.Location = New System.Drawing.Point(30, 12)
        Me.Gpb_gm0100.Name = "Gpb_gm0100"
        Me.Gpb_gm0100.Size = New System.Drawing.Size(258, 60)
        Me.Gpb_gm0100.TabIndex = 0
        Me.Gpb_gm0100.TabStop = False
        Me.Gpb_gm0100.Text = "杭頭位置の設定"
        '
        'Opt_gm0100
        '
        Me.Opt_gm0100.AutoSize = True
        Me.Opt_gm0100.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0100.Name = "Opt_gm0100"
        Me.Opt_gm0100.Size = New System.Drawing.Size(129, 16)
        Me.Opt_gm0100.TabIndex = 0
        Me.Opt_gm0100.TabStop = True
        Me.Opt_gm0100.Text = "上部工厚の1/2の高さ"
        Me.Opt_gm0100.UseVisualStyleBackColor = True
        '
        'Opt_gm0101
        '
        Me.Opt_gm0101.AutoSize = True
        Me.Opt_gm0101.Location = New System.Drawing.Point(15, 35)
        Me.Opt_gm0101.Name = "Opt_gm0101"
        Me.Opt_gm0101.Size = New System.Drawing.Size(83, 16)
        Me.Opt_gm0101.TabIndex = 1
        Me.Opt_gm0101.TabStop = True
        Me.Opt_gm0101.Text = "上部工下端"
        Me.Opt_gm0101.UseVisualStyleBackColor = True
        '
        'Gpb_gm0101
        '
        Me.Gpb_gm0101.Controls.Add(Me.Opt_gm0103)
        Me.Gpb_gm0101.Controls.Add(Me.Opt_gm0102)
        Me.Gpb_gm0101.Location = New System.Drawing.Point(295, 12)
        Me.Gpb_gm0101.Name = "Gpb_gm0101"
        Me.Gpb_gm0101.Size = New System.Drawing.Size(256, 60)
        Me.Gpb_gm0101.TabIndex = 1
        Me.Gpb_gm0101.TabStop = False
        Me.Gpb_gm0101.Text = "杭長の設定方法"
        '
        'Opt_gm0103
        '
        Me.Opt_gm0103.AutoSize = True
        Me.Opt_gm0103.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0103.Name = "Opt_gm0103"
        Me.Opt_gm0103.Size = New System.Drawing.Size(180, 16)
        Me.Opt_gm0103.TabIndex = 0
        Me.Opt_gm0103.TabStop = True
        Me.Opt_gm0103.Text = "上部工下端～杭先端までの長さ"
        Me.Opt_gm0103.UseVisualStyleBackColor = True
        '
        'Opt_gm0102
        '
        Me.Opt_gm0102.AutoSize = True
        Me.Opt_gm0102.Location = New System.Drawing.Point(15, 35)
        Me.Opt_gm0102.Name = "Opt_gm0102"
        Me.Opt_gm0102.Size = New System.Drawing.Size(226, 16)
        Me.Opt_gm0102.TabIndex = 1
        Me.Opt_gm0102.TabStop = True
        Me.Opt_gm0102.Text = "上部工厚の1/2の高さ～杭先端までの長さ"
        Me.Opt_gm0102.UseVisualStyleBackColor = True
        '
        'Bt_Help0100
        '
        Me.Bt_Help0100.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0100.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0100.Name = "Bt_Help0100"
        Me.Bt_Help0100.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0100.TabIndex = 10
        Me.Bt_Help0100.Text = "ヘルプ"
        Me.Bt_Help0100.UseVisualStyleBackColor = True
        '
        'Tab_P101
        '
        Me.Tab_P101.Controls.Add(Me.GroupBox25)
        Me.Tab_P101.Controls.Add(Me.Chk_gm0103)
        Me.Tab_P101.Controls.Add(Me.Pnl_gm0110)
        Me.Tab_P101.Controls.Add(Me.Label180)
        Me.Tab_P101.Controls.Add(Me.Panel29)
        Me.Tab_P101.Controls.Add(Me.Bt_Help0101)
        Me.Tab_P101.Controls.Add(Me.GroupBox57)
        Me.Tab_P101.Controls.Add(Me.GroupBox4)
        Me.Tab_P101.Controls.Add(Me.Panel409)
        Me.Tab_P101.Controls.Add(Me.GridofKuiHky0)
        Me.Tab_P101.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P101.Name = "Tab_P101"
        Me.Tab_P101.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P101.Size = New System.Drawing.Size(773, 425)
        Me.Tab_P101.TabIndex = 0
        Me.Tab_P101.Text = "補強"
        Me.Tab_P101.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Panel36)
        Me.GroupBox25.Location = New System.Drawing.Point(517, 346)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(217, 45)
        Me.GroupBox25.TabIndex = 9
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "コンクリート被覆部"
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.Label238)
        Me.Panel36.Controls.Add(Me.Label239)
        Me.Panel36.Controls.Add(Me.Label240)
        Me.Panel36.Controls.Add(Me.Txt_gm0404)
        Me.Panel36.Location = New System.Drawing.Point(1, 12)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(212, 29)
        Me.Panel36.TabIndex = 152
        '
        'Label238
        '
        Me.Label238.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label238.Location = New System.Drawing.Point(199, 6)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(6, 8)
        Me.Label238.TabIndex = 38
        Me.Label238.Text = "2"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(164, 10)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(49, 12)
        Me.Label239.TabIndex = 37
        Me.Label239.Text = "(N/mm )"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(3, 8)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(77, 12)
        Me.Label240.TabIndex = 36
        Me.Label240.Text = "設計基準強度"
        '
        'Txt_gm0404
        '
        Me.Txt_gm0404.Location = New System.Drawing.Point(92, 3)
        Me.Txt_gm0404.Name = "Txt_gm0404"
        Me.Txt_gm0404.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0404.TabIndex = 0
        Me.Txt_gm0404.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Chk_gm0103
        '
        Me.Chk_gm0103.Location = New System.Drawing.Point(13, 16)
        Me.Chk_gm0103.Name = "Chk_gm0103"
        Me.Chk_gm0103.Size = New System.Drawing.Size(141, 16)
        Me.Chk_gm0103.TabIndex = 0
        Me.Chk_gm0103.Text = "法線平行方向毎に設定"
        Me.Chk_gm0103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0103.UseVisualStyleBackColor = True
        '
        'Pnl_gm0110
        '
        Me.Pnl_gm0110.Controls.Add(Me.Cmb_gm0101)
        Me.Pnl_gm0110.Controls.Add(Me.Btn_gm0112)
        Me.Pnl_gm0110.Controls.Add(Me.Btn_gm0113)
        Me.Pnl_gm0110.Controls.Add(Me.Btn_gm0111)
        Me.Pnl_gm0110.Controls.Add(Me.Btn_gm0114)
        Me.Pnl_gm0110.Controls.Add(Me.Btn_gm0110)
        Me.Pnl_gm0110.Location = New System.Drawing.Point(177, 10)
        Me.Pnl_gm0110.Name = "Pnl_gm0110"
        Me.Pnl_gm0110.Size = New System.Drawing.Size(505, 26)
        Me.Pnl_gm0110.TabIndex = 1
        '
        'Cmb_gm0101
        '
        Me.Cmb_gm0101.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0101.FormattingEnabled = True
        Me.Cmb_gm0101.Location = New System.Drawing.Point(1, 3)
        Me.Cmb_gm0101.Name = "Cmb_gm0101"
        Me.Cmb_gm0101.Size = New System.Drawing.Size(193, 20)
        Me.Cmb_gm0101.TabIndex = 0
        '
        'Btn_gm0112
        '
        Me.Btn_gm0112.Location = New System.Drawing.Point(265, 3)
        Me.Btn_gm0112.Name = "Btn_gm0112"
        Me.Btn_gm0112.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0112.TabIndex = 3
        Me.Btn_gm0112.Text = ">"
        Me.Btn_gm0112.UseVisualStyleBackColor = True
        '
        'Btn_gm0113
        '
        Me.Btn_gm0113.Location = New System.Drawing.Point(299, 3)
        Me.Btn_gm0113.Name = "Btn_gm0113"
        Me.Btn_gm0113.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0113.TabIndex = 4
        Me.Btn_gm0113.Text = ">>"
        Me.Btn_gm0113.UseVisualStyleBackColor = True
        '
        'Btn_gm0111
        '
        Me.Btn_gm0111.Location = New System.Drawing.Point(231, 3)
        Me.Btn_gm0111.Name = "Btn_gm0111"
        Me.Btn_gm0111.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0111.TabIndex = 2
        Me.Btn_gm0111.Text = "<"
        Me.Btn_gm0111.UseVisualStyleBackColor = True
        '
        'Btn_gm0114
        '
        Me.Btn_gm0114.Location = New System.Drawing.Point(333, 3)
        Me.Btn_gm0114.Name = "Btn_gm0114"
        Me.Btn_gm0114.Size = New System.Drawing.Size(167, 20)
        Me.Btn_gm0114.TabIndex = 5
        Me.Btn_gm0114.Text = "法線平行方向一括コピー"
        Me.Btn_gm0114.UseVisualStyleBackColor = True
        '
        'Btn_gm0110
        '
        Me.Btn_gm0110.Location = New System.Drawing.Point(197, 3)
        Me.Btn_gm0110.Name = "Btn_gm0110"
        Me.Btn_gm0110.Size = New System.Drawing.Size(35, 20)
        Me.Btn_gm0110.TabIndex = 1
        Me.Btn_gm0110.Text = "<<"
        Me.Btn_gm0110.UseVisualStyleBackColor = True
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.ForeColor = System.Drawing.Color.Blue
        Me.Label180.Location = New System.Drawing.Point(513, 319)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(194, 24)
        Me.Label180.TabIndex = 150
        Me.Label180.Text = "※杭補強・補修諸元を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   ダブルクリックする事で編集が可能です"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label143)
        Me.Panel29.Controls.Add(Me.Label144)
        Me.Panel29.Controls.Add(Me.Label150)
        Me.Panel29.Controls.Add(Me.Txt_gm0403)
        Me.Panel29.Location = New System.Drawing.Point(518, 392)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(215, 29)
        Me.Panel29.TabIndex = 10
        '
        'Label143
        '
        Me.Label143.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label143.Location = New System.Drawing.Point(199, 6)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(6, 8)
        Me.Label143.TabIndex = 38
        Me.Label143.Text = "2"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(164, 10)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(49, 12)
        Me.Label144.TabIndex = 37
        Me.Label144.Text = "(N/mm )"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(3, 8)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(86, 12)
        Me.Label150.TabIndex = 36
        Me.Label150.Text = "スタッド引張強度"
        '
        'Txt_gm0403
        '
        Me.Txt_gm0403.Location = New System.Drawing.Point(92, 3)
        Me.Txt_gm0403.Name = "Txt_gm0403"
        Me.Txt_gm0403.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm0403.TabIndex = 35
        Me.Txt_gm0403.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Bt_Help0101
        '
        Me.Bt_Help0101.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help0101.Location = New System.Drawing.Point(727, 1)
        Me.Bt_Help0101.Name = "Bt_Help0101"
        Me.Bt_Help0101.Size = New System.Drawing.Size(45, 18)
        Me.Bt_Help0101.TabIndex = 20
        Me.Bt_Help0101.Text = "ヘルプ"
        Me.Bt_Help0101.UseVisualStyleBackColor = True
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.Panel21)
        Me.GroupBox57.Controls.Add(Me.Panel23)
        Me.GroupBox57.Controls.Add(Me.Panel24)
        Me.GroupBox57.Controls.Add(Me.Panel25)
        Me.GroupBox57.Controls.Add(Me.Panel26)
        Me.GroupBox57.Controls.Add(Me.Panel27)
        Me.GroupBox57.Controls.Add(Me.GridofKuiHky2)
        Me.GroupBox57.Location = New System.Drawing.Point(268, 320)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Size = New System.Drawing.Size(242, 101)
        Me.GroupBox57.TabIndex = 8
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "溶接スリット"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label214)
        Me.Panel21.Location = New System.Drawing.Point(172, 13)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(61, 18)
        Me.Panel21.TabIndex = 158
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(14, 2)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(29, 12)
        Me.Label214.TabIndex = 3
        Me.Label214.Text = "下部"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label226)
        Me.Panel23.Controls.Add(Me.Label227)
        Me.Panel23.Location = New System.Drawing.Point(8, 62)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(105, 17)
        Me.Panel23.TabIndex = 156
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(65, 2)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(31, 12)
        Me.Label226.TabIndex = 4
        Me.Label226.Text = "(mm)"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(14, 2)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(48, 12)
        Me.Label227.TabIndex = 3
        Me.Label227.Text = "スリット幅"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label228)
        Me.Panel24.Controls.Add(Me.Label229)
        Me.Panel24.Location = New System.Drawing.Point(8, 46)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(105, 17)
        Me.Panel24.TabIndex = 155
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(65, 2)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(31, 12)
        Me.Label228.TabIndex = 4
        Me.Label228.Text = "(mm)"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(14, 2)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(48, 12)
        Me.Label229.TabIndex = 3
        Me.Label229.Text = "スリット長"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Location = New System.Drawing.Point(8, 13)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(105, 18)
        Me.Panel25.TabIndex = 154
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label230)
        Me.Panel26.Controls.Add(Me.Label231)
        Me.Panel26.Location = New System.Drawing.Point(8, 30)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(105, 17)
        Me.Panel26.TabIndex = 153
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(71, 2)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(25, 12)
        Me.Label230.TabIndex = 4
        Me.Label230.Text = "(個)"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(14, 2)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(48, 12)
        Me.Label231.TabIndex = 3
        Me.Label231.Text = "スリット数"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label232)
        Me.Panel27.Location = New System.Drawing.Point(112, 13)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(61, 18)
        Me.Panel27.TabIndex = 152
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(14, 2)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(29, 12)
        Me.Label232.TabIndex = 3
        Me.Label232.Text = "上部"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel20)
        Me.GroupBox4.Controls.Add(Me.Panel19)
        Me.GroupBox4.Controls.Add(Me.Panel18)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Controls.Add(Me.Panel15)
        Me.GroupBox4.Controls.Add(Me.Panel17)
        Me.GroupBox4.Controls.Add(Me.Panel16)
        Me.GroupBox4.Controls.Add(Me.GridofKuiHky1)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 320)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(242, 101)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "スタッド"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label213)
        Me.Panel20.Location = New System.Drawing.Point(172, 13)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(61, 18)
        Me.Panel20.TabIndex = 158
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(14, 2)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(29, 12)
        Me.Label213.TabIndex = 3
        Me.Label213.Text = "下部"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label211)
        Me.Panel19.Controls.Add(Me.Label212)
        Me.Panel19.Location = New System.Drawing.Point(8, 78)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(105, 17)
        Me.Panel19.TabIndex = 157
        Me.Panel19.Visible = False
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(65, 2)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(31, 12)
        Me.Label211.TabIndex = 4
        Me.Label211.Text = "(mm)"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(14, 2)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(29, 12)
        Me.Label212.TabIndex = 3
        Me.Label212.Text = "下端"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label209)
        Me.Panel18.Controls.Add(Me.Label210)
        Me.Panel18.Location = New System.Drawing.Point(8, 62)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(105, 17)
        Me.Panel18.TabIndex = 156
        Me.Panel18.Visible = False
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(65, 2)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(31, 12)
        Me.Label209.TabIndex = 4
        Me.Label209.Text = "(mm)"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(14, 2)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(29, 12)
        Me.Label210.TabIndex = 3
        Me.Label210.Text = "上端"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label207)
        Me.Panel4.Controls.Add(Me.Label208)
        Me.Panel4.Location = New System.Drawing.Point(8, 46)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(105, 17)
        Me.Panel4.TabIndex = 155
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(53, 2)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(43, 12)
        Me.Label207.TabIndex = 4
        Me.Label207.Text = "(本/段)"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(14, 2)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(29, 12)
        Me.Label208.TabIndex = 3
        Me.Label208.Text = "本数"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Location = New System.Drawing.Point(8, 13)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(105, 18)
        Me.Panel15.TabIndex = 154
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label185)
        Me.Panel17.Controls.Add(Me.Label186)
        Me.Panel17.Location = New System.Drawing.Point(8, 30)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(105, 17)
        Me.Panel17.TabIndex = 153
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(71, 2)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(25, 12)
        Me.Label185.TabIndex = 4
        Me.Label185.Text = "(段)"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(14, 2)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(29, 12)
        Me.Label186.TabIndex = 3
        Me.Label186.Text = "段数"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label184)
        Me.Panel16.Location = New System.Drawing.Point(112, 13)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(61, 18)
        Me.Panel16.TabIndex = 152
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(14, 2)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(29, 12)
        Me.Label184.TabIndex = 3
        Me.Label184.Text = "上部"
        '
        'Panel409
        '
        Me.Panel409.Controls.Add(Me.Panel14)
        Me.Panel409.Controls.Add(Me.Panel13)
        Me.Panel409.Controls.Add(Me.Panel38)
        Me.Panel409.Controls.Add(Me.Panel12)
        Me.Panel409.Controls.Add(Me.Panel10)
        Me.Panel409.Controls.Add(Me.Panel9)
        Me.Panel409.Controls.Add(Me.Panel8)
        Me.Panel409.Controls.Add(Me.Panel11)
        Me.Panel409.Controls.Add(Me.Panel7)
        Me.Panel409.Controls.Add(Me.Panel6)
        Me.Panel409.Controls.Add(Me.Panel410)
        Me.Panel409.Controls.Add(Me.Panel411)
        Me.Panel409.Controls.Add(Me.Panel413)
        Me.Panel409.Controls.Add(Me.Panel414)
        Me.Panel409.Controls.Add(Me.Panel415)
        Me.Panel409.Controls.Add(Me.Panel416)
        Me.Panel409.Controls.Add(Me.Panel420)
        Me.Panel409.Controls.Add(Me.Panel421)
        Me.Panel409.Location = New System.Drawing.Point(10, 35)
        Me.Panel409.Name = "Panel409"
        Me.Panel409.Size = New System.Drawing.Size(168, 263)
        Me.Panel409.TabIndex = 144
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label9)
        Me.Panel14.Controls.Add(Me.Label12)
        Me.Panel14.Location = New System.Drawing.Point(3, 202)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(165, 16)
        Me.Panel14.TabIndex = 147
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(124, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 12)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "(mm)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "鋼板厚"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label190)
        Me.Panel13.Controls.Add(Me.Label175)
        Me.Panel13.Location = New System.Drawing.Point(3, 247)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(165, 16)
        Me.Panel13.TabIndex = 146
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(135, 2)
        Me.Label190.Name = "Label190"
    End Sub

End Class
