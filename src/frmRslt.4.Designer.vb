Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Lbl_gH0004
        '
        Me.Lbl_gH0004.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH0004.TabIndex = 8
        Me.Lbl_gH0004.Text = "1.000"
        '
        'Lbl_gH0003
        '
        Me.Lbl_gH0003.AutoSize = True
        Me.Lbl_gH0003.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gH0003.Name = "Lbl_gH0003"
        Me.Lbl_gH0003.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH0003.TabIndex = 7
        Me.Lbl_gH0003.Text = "01.000"
        '
        'Lbl_gH0005
        '
        Me.Lbl_gH0005.AutoSize = True
        Me.Lbl_gH0005.Location = New System.Drawing.Point(144, 3)
        Me.Lbl_gH0005.Name = "Lbl_gH0005"
        Me.Lbl_gH0005.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH0005.TabIndex = 6
        Me.Lbl_gH0005.Text = "≦"
        '
        'Lbl_nm0041
        '
        Me.Lbl_nm0041.AutoSize = True
        Me.Lbl_nm0041.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_nm0041.Name = "Lbl_nm0041"
        Me.Lbl_nm0041.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm0041.TabIndex = 5
        Me.Lbl_nm0041.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0001})
        Me.ShapeContainer3.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer3.TabIndex = 9
        Me.ShapeContainer3.TabStop = False
        '
        'Lin_gm0001
        '
        Me.Lin_gm0001.Name = "Lin_gm0001"
        Me.Lin_gm0001.X1 = -1
        Me.Lin_gm0001.X2 = 203
        Me.Lin_gm0001.Y1 = 16
        Me.Lin_gm0001.Y2 = 0
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Lbl_gH0007)
        Me.Panel8.Controls.Add(Me.Lbl_gH0006)
        Me.Panel8.Controls.Add(Me.Lbl_gH0008)
        Me.Panel8.Controls.Add(Me.Lbl_nm0042)
        Me.Panel8.Controls.Add(Me.ShapeContainer10)
        Me.Panel8.Location = New System.Drawing.Point(0, 54)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(409, 19)
        Me.Panel8.TabIndex = 14
        '
        'Lbl_gH0007
        '
        Me.Lbl_gH0007.AutoSize = True
        Me.Lbl_gH0007.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH0007.Name = "Lbl_gH0007"
        Me.Lbl_gH0007.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH0007.TabIndex = 8
        Me.Lbl_gH0007.Text = "1.000"
        '
        'Lbl_gH0006
        '
        Me.Lbl_gH0006.AutoSize = True
        Me.Lbl_gH0006.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH0006.Name = "Lbl_gH0006"
        Me.Lbl_gH0006.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH0006.TabIndex = 7
        Me.Lbl_gH0006.Text = "01.000"
        '
        'Lbl_gH0008
        '
        Me.Lbl_gH0008.AutoSize = True
        Me.Lbl_gH0008.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH0008.Name = "Lbl_gH0008"
        Me.Lbl_gH0008.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH0008.TabIndex = 6
        Me.Lbl_gH0008.Text = "≦"
        '
        'Lbl_nm0042
        '
        Me.Lbl_nm0042.AutoSize = True
        Me.Lbl_nm0042.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm0042.Name = "Lbl_nm0042"
        Me.Lbl_nm0042.Size = New System.Drawing.Size(74, 12)
        Me.Lbl_nm0042.TabIndex = 5
        Me.Lbl_nm0042.Text = "γi・Pd・Pud ="
        '
        'ShapeContainer10
        '
        Me.ShapeContainer10.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer10.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer10.Name = "ShapeContainer10"
        Me.ShapeContainer10.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0002})
        Me.ShapeContainer10.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer10.TabIndex = 9
        Me.ShapeContainer10.TabStop = False
        '
        'Lin_gm0002
        '
        Me.Lin_gm0002.Name = "Lin_gm0002"
        Me.Lin_gm0002.X1 = -2
        Me.Lin_gm0002.X2 = 406
        Me.Lin_gm0002.Y1 = 16
        Me.Lin_gm0002.Y2 = 0
        '
        'Lbl_gm0020
        '
        Me.Lbl_gm0020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0020.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm0020.Name = "Lbl_gm0020"
        Me.Lbl_gm0020.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm0020.TabIndex = 4
        Me.Lbl_gm0020.Text = "Label28"
        Me.Lbl_gm0020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0001
        '
        Me.Pnl_gm0001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm007)
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm006)
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm005)
        Me.Pnl_gm0001.Controls.Add(Me.Btn_gm004)
        Me.Pnl_gm0001.Controls.Add(Me.Cmb_gm001)
        Me.Pnl_gm0001.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm0001.Name = "Pnl_gm0001"
        Me.Pnl_gm0001.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm0001.TabIndex = 0
        '
        'Btn_gm007
        '
        Me.Btn_gm007.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm007.Name = "Btn_gm007"
        Me.Btn_gm007.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm007.TabIndex = 8
        Me.Btn_gm007.Text = ">>"
        Me.Btn_gm007.UseVisualStyleBackColor = True
        '
        'Btn_gm006
        '
        Me.Btn_gm006.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm006.Name = "Btn_gm006"
        Me.Btn_gm006.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm006.TabIndex = 7
        Me.Btn_gm006.Text = ">"
        Me.Btn_gm006.UseVisualStyleBackColor = True
        '
        'Btn_gm005
        '
        Me.Btn_gm005.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm005.Name = "Btn_gm005"
        Me.Btn_gm005.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm005.TabIndex = 6
        Me.Btn_gm005.Text = "<"
        Me.Btn_gm005.UseVisualStyleBackColor = True
        '
        'Btn_gm004
        '
        Me.Btn_gm004.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm004.Name = "Btn_gm004"
        Me.Btn_gm004.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm004.TabIndex = 5
        Me.Btn_gm004.Text = "<<"
        Me.Btn_gm004.UseVisualStyleBackColor = True
        '
        'Cmb_gm001
        '
        Me.Cmb_gm001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm001.FormattingEnabled = True
        Me.Cmb_gm001.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm001.Name = "Cmb_gm001"
        Me.Cmb_gm001.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm001.TabIndex = 1
        '
        'Tab_P012
        '
        Me.Tab_P012.Controls.Add(Me.Panel82)
        Me.Tab_P012.Controls.Add(Me.Panel11)
        Me.Tab_P012.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P012.Name = "Tab_P012"
        Me.Tab_P012.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P012.TabIndex = 2
        Me.Tab_P012.Text = "根入れ長"
        Me.Tab_P012.UseVisualStyleBackColor = True
        '
        'Panel82
        '
        Me.Panel82.Controls.Add(Me.Lbl_gmKnt0002)
        Me.Panel82.Location = New System.Drawing.Point(122, 220)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(204, 23)
        Me.Panel82.TabIndex = 7
        Me.Panel82.Visible = False
        '
        'Lbl_gmKnt0002
        '
        Me.Lbl_gmKnt0002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0002.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt0002.Name = "Lbl_gmKnt0002"
        Me.Lbl_gmKnt0002.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt0002.TabIndex = 6
        Me.Lbl_gmKnt0002.Text = "14/14"
        Me.Lbl_gmKnt0002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Panel13)
        Me.Panel11.Controls.Add(Me.Lbl_gm0021)
        Me.Panel11.Controls.Add(Me.Pnl_gm0002)
        Me.Panel11.Location = New System.Drawing.Point(122, 6)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(415, 198)
        Me.Panel11.TabIndex = 5
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Pnl_gm0011)
        Me.Panel13.Controls.Add(Me.Pnl_gm0010)
        Me.Panel13.Location = New System.Drawing.Point(3, 48)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(409, 145)
        Me.Panel13.TabIndex = 10
        '
        'Pnl_gm0011
        '
        Me.Pnl_gm0011.Controls.Add(Me.Label12)
        Me.Pnl_gm0011.Controls.Add(Me.Panel140)
        Me.Pnl_gm0011.Controls.Add(Me.Panel145)
        Me.Pnl_gm0011.Location = New System.Drawing.Point(45, 76)
        Me.Pnl_gm0011.Name = "Pnl_gm0011"
        Me.Pnl_gm0011.Size = New System.Drawing.Size(311, 42)
        Me.Pnl_gm0011.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "継手位置"
        '
        'Panel140
        '
        Me.Panel140.Controls.Add(Me.Lbl_gm0064)
        Me.Panel140.Controls.Add(Me.Lbl_nm0048)
        Me.Panel140.Controls.Add(Me.Lbl_gm0063)
        Me.Panel140.Controls.Add(Me.Lbl_gm0065)
        Me.Panel140.Location = New System.Drawing.Point(80, 3)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(214, 18)
        Me.Panel140.TabIndex = 10
        '
        'Lbl_gm0064
        '
        Me.Lbl_gm0064.AutoSize = True
        Me.Lbl_gm0064.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm0064.Name = "Lbl_gm0064"
        Me.Lbl_gm0064.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0064.TabIndex = 7
        Me.Lbl_gm0064.Text = "***.***"
        '
        'Lbl_nm0048
        '
        Me.Lbl_nm0048.AutoSize = True
        Me.Lbl_nm0048.Location = New System.Drawing.Point(185, 3)
        Me.Lbl_nm0048.Name = "Lbl_nm0048"
        Me.Lbl_nm0048.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm0048.TabIndex = 9
        Me.Lbl_nm0048.Text = "(m)"
        '
        'Lbl_gm0063
        '
        Me.Lbl_gm0063.AutoSize = True
        Me.Lbl_gm0063.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm0063.Name = "Lbl_gm0063"
        Me.Lbl_gm0063.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0063.TabIndex = 5
        Me.Lbl_gm0063.Text = "***.***"
        '
        'Lbl_gm0065
        '
        Me.Lbl_gm0065.AutoSize = True
        Me.Lbl_gm0065.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm0065.Name = "Lbl_gm0065"
        Me.Lbl_gm0065.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0065.TabIndex = 6
        Me.Lbl_gm0065.Text = "≦"
        '
        'Panel145
        '
        Me.Panel145.Controls.Add(Me.Lbl_gm0067)
        Me.Panel145.Controls.Add(Me.Lbl_gm0066)
        Me.Panel145.Controls.Add(Me.Lbl_nm0047)
        Me.Panel145.Controls.Add(Me.Lbl_gm0068)
        Me.Panel145.Location = New System.Drawing.Point(80, 21)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(214, 18)
        Me.Panel145.TabIndex = 11
        '
        'Lbl_gm0067
        '
        Me.Lbl_gm0067.AutoSize = True
        Me.Lbl_gm0067.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm0067.Name = "Lbl_gm0067"
        Me.Lbl_gm0067.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0067.TabIndex = 7
        Me.Lbl_gm0067.Text = "***.***"
        '
        'Lbl_gm0066
        '
        Me.Lbl_gm0066.AutoSize = True
        Me.Lbl_gm0066.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm0066.Name = "Lbl_gm0066"
        Me.Lbl_gm0066.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0066.TabIndex = 5
        Me.Lbl_gm0066.Text = "***.***"
        '
        'Lbl_nm0047
        '
        Me.Lbl_nm0047.AutoSize = True
        Me.Lbl_nm0047.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_nm0047.Name = "Lbl_nm0047"
        Me.Lbl_nm0047.Size = New System.Drawing.Size(33, 12)
        Me.Lbl_nm0047.TabIndex = 8
        Me.Lbl_nm0047.Text = "  L = "
        '
        'Lbl_gm0068
        '
        Me.Lbl_gm0068.AutoSize = True
        Me.Lbl_gm0068.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm0068.Name = "Lbl_gm0068"
        Me.Lbl_gm0068.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0068.TabIndex = 6
        Me.Lbl_gm0068.Text = "≦"
        '
        'Pnl_gm0010
        '
        Me.Pnl_gm0010.Controls.Add(Me.Label7)
        Me.Pnl_gm0010.Controls.Add(Me.Panel32)
        Me.Pnl_gm0010.Controls.Add(Me.Panel120)
        Me.Pnl_gm0010.Location = New System.Drawing.Point(45, 28)
        Me.Pnl_gm0010.Name = "Pnl_gm0010"
        Me.Pnl_gm0010.Size = New System.Drawing.Size(311, 42)
        Me.Pnl_gm0010.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 12)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "根入れ長"
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.Lbl_gm0023)
        Me.Panel32.Controls.Add(Me.Lbl_nm0046)
        Me.Panel32.Controls.Add(Me.Lbl_gm0022)
        Me.Panel32.Controls.Add(Me.Lbl_gm0024)
        Me.Panel32.Location = New System.Drawing.Point(80, 3)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(214, 18)
        Me.Panel32.TabIndex = 10
        '
        'Lbl_gm0023
        '
        Me.Lbl_gm0023.AutoSize = True
        Me.Lbl_gm0023.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm0023.Name = "Lbl_gm0023"
        Me.Lbl_gm0023.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0023.TabIndex = 7
        Me.Lbl_gm0023.Text = "***.***"
        '
        'Lbl_nm0046
        '
        Me.Lbl_nm0046.AutoSize = True
        Me.Lbl_nm0046.Location = New System.Drawing.Point(185, 3)
        Me.Lbl_nm0046.Name = "Lbl_nm0046"
        Me.Lbl_nm0046.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm0046.TabIndex = 9
        Me.Lbl_nm0046.Text = "(m)"
        '
        'Lbl_gm0022
        '
        Me.Lbl_gm0022.AutoSize = True
        Me.Lbl_gm0022.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm0022.Name = "Lbl_gm0022"
        Me.Lbl_gm0022.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0022.TabIndex = 5
        Me.Lbl_gm0022.Text = "***.***"
        '
        'Lbl_gm0024
        '
        Me.Lbl_gm0024.AutoSize = True
        Me.Lbl_gm0024.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm0024.Name = "Lbl_gm0024"
        Me.Lbl_gm0024.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0024.TabIndex = 6
        Me.Lbl_gm0024.Text = "≦"
        '
        'Panel120
        '
        Me.Panel120.Controls.Add(Me.Lbl_gm0061)
        Me.Panel120.Controls.Add(Me.Lbl_gm0060)
        Me.Panel120.Controls.Add(Me.Lbl_nm0045)
        Me.Panel120.Controls.Add(Me.Lbl_gm0062)
        Me.Panel120.Location = New System.Drawing.Point(80, 21)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(214, 18)
        Me.Panel120.TabIndex = 11
        '
        'Lbl_gm0061
        '
        Me.Lbl_gm0061.AutoSize = True
        Me.Lbl_gm0061.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm0061.Name = "Lbl_gm0061"
        Me.Lbl_gm0061.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0061.TabIndex = 7
        Me.Lbl_gm0061.Text = "***.***"
        '
        'Lbl_gm0060
        '
        Me.Lbl_gm0060.AutoSize = True
        Me.Lbl_gm0060.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm0060.Name = "Lbl_gm0060"
        Me.Lbl_gm0060.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0060.TabIndex = 5
        Me.Lbl_gm0060.Text = "***.***"
        '
        'Lbl_nm0045
        '
        Me.Lbl_nm0045.AutoSize = True
        Me.Lbl_nm0045.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_nm0045.Name = "Lbl_nm0045"
        Me.Lbl_nm0045.Size = New System.Drawing.Size(33, 12)
        Me.Lbl_nm0045.TabIndex = 8
        Me.Lbl_nm0045.Text = "  L = "
        '
        'Lbl_gm0062
        '
        Me.Lbl_gm0062.AutoSize = True
        Me.Lbl_gm0062.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm0062.Name = "Lbl_gm0062"
        Me.Lbl_gm0062.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0062.TabIndex = 6
        Me.Lbl_gm0062.Text = "≦"
        '
        'Lbl_gm0021
        '
        Me.Lbl_gm0021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0021.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm0021.Name = "Lbl_gm0021"
        Me.Lbl_gm0021.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm0021.TabIndex = 4
        Me.Lbl_gm0021.Text = "Label43"
        Me.Lbl_gm0021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0002
        '
        Me.Pnl_gm0002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm011)
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm010)
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm009)
        Me.Pnl_gm0002.Controls.Add(Me.Btn_gm008)
        Me.Pnl_gm0002.Controls.Add(Me.Cmb_gm002)
        Me.Pnl_gm0002.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm0002.Name = "Pnl_gm0002"
        Me.Pnl_gm0002.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm0002.TabIndex = 0
        '
        'Btn_gm011
        '
        Me.Btn_gm011.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm011.Name = "Btn_gm011"
        Me.Btn_gm011.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm011.TabIndex = 8
        Me.Btn_gm011.Text = ">>"
        Me.Btn_gm011.UseVisualStyleBackColor = True
        '
        'Btn_gm010
        '
        Me.Btn_gm010.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm010.Name = "Btn_gm010"
        Me.Btn_gm010.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm010.TabIndex = 7
        Me.Btn_gm010.Text = ">"
        Me.Btn_gm010.UseVisualStyleBackColor = True
        '
        'Btn_gm009
        '
        Me.Btn_gm009.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm009.Name = "Btn_gm009"
        Me.Btn_gm009.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm009.TabIndex = 6
        Me.Btn_gm009.Text = "<"
        Me.Btn_gm009.UseVisualStyleBackColor = True
        '
        'Btn_gm008
        '
        Me.Btn_gm008.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm008.Name = "Btn_gm008"
        Me.Btn_gm008.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm008.TabIndex = 5
        Me.Btn_gm008.Text = "<<"
        Me.Btn_gm008.UseVisualStyleBackColor = True
        '
        'Cmb_gm002
        '
        Me.Cmb_gm002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm002.FormattingEnabled = True
        Me.Cmb_gm002.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm002.Name = "Cmb_gm002"
        Me.Cmb_gm002.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm002.TabIndex = 1
        '
        'Tab_P013
        '
        Me.Tab_P013.Controls.Add(Me.Panel86)
        Me.Tab_P013.Controls.Add(Me.Panel16)
        Me.Tab_P013.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P013.Name = "Tab_P013"
        Me.Tab_P013.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P013.TabIndex = 3
        Me.Tab_P013.Text = "負の周面摩擦"
        Me.Tab_P013.UseVisualStyleBackColor = True
        '
        'Panel86
        '
        Me.Panel86.Controls.Add(Me.Lbl_gmKnt0003)
        Me.Panel86.Location = New System.Drawing.Point(122, 220)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(204, 23)
        Me.Panel86.TabIndex = 8
        Me.Panel86.Visible = False
        '
        'Lbl_gmKnt0003
        '
        Me.Lbl_gmKnt0003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0003.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt0003.Name = "Lbl_gmKnt0003"
        Me.Lbl_gmKnt0003.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt0003.TabIndex = 6
        Me.Lbl_gmKnt0003.Text = "14/14"
        Me.Lbl_gmKnt0003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Panel12)
        Me.Panel16.Controls.Add(Me.Panel17)
        Me.Panel16.Controls.Add(Me.Lbl_gm0025)
        Me.Panel16.Controls.Add(Me.Pnl_gm0003)
        Me.Panel16.Location = New System.Drawing.Point(122, 6)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(415, 199)
        Me.Panel16.TabIndex = 5
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Lbl_nm0054)
        Me.Panel12.Controls.Add(Me.Lbl_nm0053)
        Me.Panel12.Controls.Add(Me.Lbl_nm0055)
        Me.Panel12.Controls.Add(Me.Lbl_gm0030)
        Me.Panel12.Controls.Add(Me.Lbl_gm0031)
        Me.Panel12.Controls.Add(Me.Lbl_gm0029)
        Me.Panel12.Controls.Add(Me.ShapeContainer62)
        Me.Panel12.Location = New System.Drawing.Point(3, 120)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(409, 73)
        Me.Panel12.TabIndex = 12
        '
        'Lbl_nm0054
        '
        Me.Lbl_nm0054.AutoSize = True
        Me.Lbl_nm0054.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0054.Location = New System.Drawing.Point(156, 34)
        Me.Lbl_nm0054.Name = "Lbl_nm0054"
        Me.Lbl_nm0054.Size = New System.Drawing.Size(17, 9)
        Me.Lbl_nm0054.TabIndex = 10
        Me.Lbl_nm0054.Text = "σf"
        '
        'Lbl_nm0053
        '
        Me.Lbl_nm0053.AutoSize = True
        Me.Lbl_nm0053.Location = New System.Drawing.Point(147, 28)
        Me.Lbl_nm0053.Name = "Lbl_nm0053"
        Me.Lbl_nm0053.Size = New System.Drawing.Size(136, 12)
        Me.Lbl_nm0053.TabIndex = 9
        Me.Lbl_nm0053.Text = "γ   ・σf・Ae - Rnf,max ="
        '
        'Lbl_nm0055
        '
        Me.Lbl_nm0055.AutoSize = True
        Me.Lbl_nm0055.Location = New System.Drawing.Point(358, 29)
        Me.Lbl_nm0055.Name = "Lbl_nm0055"
        Me.Lbl_nm0055.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_nm0055.TabIndex = 8
        Me.Lbl_nm0055.Text = "(kN)"
        '
        'Lbl_gm0030
        '
        Me.Lbl_gm0030.AutoSize = True
        Me.Lbl_gm0030.Location = New System.Drawing.Point(288, 28)
        Me.Lbl_gm0030.Name = "Lbl_gm0030"
        Me.Lbl_gm0030.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gm0030.TabIndex = 7
        Me.Lbl_gm0030.Text = "****.***"
        '
        'Lbl_gm0031
        '
        Me.Lbl_gm0031.AutoSize = True
        Me.Lbl_gm0031.Location = New System.Drawing.Point(123, 29)
        Me.Lbl_gm0031.Name = "Lbl_gm0031"
        Me.Lbl_gm0031.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0031.TabIndex = 6
        Me.Lbl_gm0031.Text = "≦"
        '
        'Lbl_gm0029
        '
        Me.Lbl_gm0029.AutoSize = True
        Me.Lbl_gm0029.Location = New System.Drawing.Point(25, 29)
        Me.Lbl_gm0029.Name = "Lbl_gm0029"
        Me.Lbl_gm0029.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm0029.TabIndex = 5
        Me.Lbl_gm0029.Text = "Ru = ****.***"
        '
        'ShapeContainer62
        '
        Me.ShapeContainer62.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer62.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer62.Name = "ShapeContainer62"
        Me.ShapeContainer62.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0031})
        Me.ShapeContainer62.Size = New System.Drawing.Size(407, 71)
        Me.ShapeContainer62.TabIndex = 11
        Me.ShapeContainer62.TabStop = False
        '
        'Lin_gm0031
        '
        Me.Lin_gm0031.Name = "Lin_gm0031"
        Me.Lin_gm0031.X1 = 0
        Me.Lin_gm0031.X2 = 406
        Me.Lin_gm0031.Y1 = 70
        Me.Lin_gm0031.Y2 = 0
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Lbl_nm0051)
        Me.Panel17.Controls.Add(Me.Lbl_nm0050)
        Me.Panel17.Controls.Add(Me.Lbl_nm0052)
        Me.Panel17.Controls.Add(Me.Lbl_gm0027)
        Me.Panel17.Controls.Add(Me.Lbl_gm0028)
        Me.Panel17.Controls.Add(Me.Lbl_gm0026)
        Me.Panel17.Controls.Add(Me.ShapeContainer1)
        Me.Panel17.Location = New System.Drawing.Point(3, 48)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(409, 73)
        Me.Panel17.TabIndex = 11
        '
        'Lbl_nm0051
        '
        Me.Lbl_nm0051.AutoSize = True
        Me.Lbl_nm0051.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0051.Location = New System.Drawing.Point(156, 34)
        Me.Lbl_nm0051.Name = "Lbl_nm0051"
        Me.Lbl_nm0051.Size = New System.Drawing.Size(15, 9)
        Me.Lbl_nm0051.TabIndex = 10
        Me.Lbl_nm0051.Text = "Rp"
        '
        'Lbl_nm0050
        '
        Me.Lbl_nm0050.AutoSize = True
        Me.Lbl_nm0050.Location = New System.Drawing.Point(147, 28)
        Me.Lbl_nm0050.Name = "Lbl_nm0050"
        Me.Lbl_nm0050.Size = New System.Drawing.Size(134, 12)
        Me.Lbl_nm0050.TabIndex = 9
        Me.Lbl_nm0050.Text = "γ   ・Rp - Rnf,max      ="
        '
        'Lbl_nm0052
        '
        Me.Lbl_nm0052.AutoSize = True
        Me.Lbl_nm0052.Location = New System.Drawing.Point(358, 29)
        Me.Lbl_nm0052.Name = "Lbl_nm0052"
        Me.Lbl_nm0052.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_nm0052.TabIndex = 8
        Me.Lbl_nm0052.Text = "(kN)"
        '
        'Lbl_gm0027
        '
        Me.Lbl_gm0027.AutoSize = True
        Me.Lbl_gm0027.Location = New System.Drawing.Point(288, 28)
        Me.Lbl_gm0027.Name = "Lbl_gm0027"
        Me.Lbl_gm0027.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gm0027.TabIndex = 7
        Me.Lbl_gm0027.Text = "****.***"
        '
        'Lbl_gm0028
        '
        Me.Lbl_gm0028.AutoSize = True
        Me.Lbl_gm0028.Location = New System.Drawing.Point(123, 29)
        Me.Lbl_gm0028.Name = "Lbl_gm0028"
        Me.Lbl_gm0028.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0028.TabIndex = 6
        Me.Lbl_gm0028.Text = "≦"
        '
        'Lbl_gm0026
        '
        Me.Lbl_gm0026.AutoSize = True
        Me.Lbl_gm0026.Location = New System.Drawing.Point(25, 29)
        Me.Lbl_gm0026.Name = "Lbl_gm0026"
        Me.Lbl_gm0026.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm0026.TabIndex = 5
        Me.Lbl_gm0026.Text = "Ru = ****.***"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0030})
        Me.ShapeContainer1.Size = New System.Drawing.Size(407, 71)
        Me.ShapeContainer1.TabIndex = 11
        Me.ShapeContainer1.TabStop = False
        '
        'Lin_gm0030
        '
        Me.Lin_gm0030.Name = "Lin_gm0030"
        Me.Lin_gm0030.X1 = 0
        Me.Lin_gm0030.X2 = 406
        Me.Lin_gm0030.Y1 = 70
        Me.Lin_gm0030.Y2 = 0
        '
        'Lbl_gm0025
        '
        Me.Lbl_gm0025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0025.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm0025.Name = "Lbl_gm0025"
        Me.Lbl_gm0025.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm0025.TabIndex = 4
        Me.Lbl_gm0025.Text = "Label58"
        Me.Lbl_gm0025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0003
        '
        Me.Pnl_gm0003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm015)
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm014)
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm013)
        Me.Pnl_gm0003.Controls.Add(Me.Btn_gm012)
        Me.Pnl_gm0003.Controls.Add(Me.Cmb_gm003)
        Me.Pnl_gm0003.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm0003.Name = "Pnl_gm0003"
        Me.Pnl_gm0003.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm0003.TabIndex = 0
        '
        'Btn_gm015
        '
        Me.Btn_gm015.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm015.Name = "Btn_gm015"
        Me.Btn_gm015.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm015.TabIndex = 8
        Me.Btn_gm015.Text = ">>"
        Me.Btn_gm015.UseVisualStyleBackColor = True
        '
        'Btn_gm014
        '
        Me.Btn_gm014.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm014.Name = "Btn_gm014"
        Me.Btn_gm014.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm014.TabIndex = 7
        Me.Btn_gm014.Text = ">"
        Me.Btn_gm014.UseVisualStyleBackColor = True
        '
        'Btn_gm013
        '
        Me.Btn_gm013.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm013.Name = "Btn_gm013"
        Me.Btn_gm013.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm013.TabIndex = 6
        Me.Btn_gm013.Text = "<"
        Me.Btn_gm013.UseVisualStyleBackColor = True
        '
        'Btn_gm012
        '
        Me.Btn_gm012.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm012.Name = "Btn_gm012"
        Me.Btn_gm012.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm012.TabIndex = 5
        Me.Btn_gm012.Text = "<<"
        Me.Btn_gm012.UseVisualStyleBackColor = True
        '
        'Cmb_gm003
        '
        Me.Cmb_gm003.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm003.FormattingEnabled = True
        Me.Cmb_gm003.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm003.Name = "Cmb_gm003"
        Me.Cmb_gm003.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm003.TabIndex = 1
        '
        'Tab_P014
        '
        Me.Tab_P014.Controls.Add(Me.Panel49)
        Me.Tab_P014.Controls.Add(Me.Panel21)
        Me.Tab_P014.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P014.Name = "Tab_P014"
        Me.Tab_P014.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P014.TabIndex = 4
        Me.Tab_P014.Text = "コンクリート被覆"
        Me.Tab_P014.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.Btn_gm039)
        Me.Panel49.Controls.Add(Me.Btn_gm038)
        Me.Panel49.Controls.Add(Me.Btn_gm037)
        Me.Panel49.Controls.Add(Me.Btn_gm036)
        Me.Panel49.Controls.Add(Me.Lbl_gmKnt0004)
        Me.Panel49.Location = New System.Drawing.Point(122, 220)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(204, 23)
        Me.Panel49.TabIndex = 7
        '
        'Btn_gm039
        '
        Me.Btn_gm039.Location = New System.Drawing.Point(144, -1)
        Me.Btn_gm039.Name = "Btn_gm039"
        Me.Btn_gm039.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm039.TabIndex = 12
        Me.Btn_gm039.Text = ">>"
        Me.Btn_gm039.UseVisualStyleBackColor = True
        '
        'Btn_gm038
        '
        Me.Btn_gm038.Location = New System.Drawing.Point(113, -1)
        Me.Btn_gm038.Name = "Btn_gm038"
        Me.Btn_gm038.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm038.TabIndex = 11
        Me.Btn_gm038.Text = ">"
        Me.Btn_gm038.UseVisualStyleBackColor = True
        '
        'Btn_gm037
        '
        Me.Btn_gm037.Location = New System.Drawing.Point(82, -1)
        Me.Btn_gm037.Name = "Btn_gm037"
        Me.Btn_gm037.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm037.TabIndex = 10
        Me.Btn_gm037.Text = "<"
        Me.Btn_gm037.UseVisualStyleBackColor = True
        '
        'Btn_gm036
        '
        Me.Btn_gm036.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm036.Name = "Btn_gm036"
        Me.Btn_gm036.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm036.TabIndex = 9
        Me.Btn_gm036.Text = "<<"
        Me.Btn_gm036.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt0004
        '
        Me.Lbl_gmKnt0004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0004.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt0004.Name = "Lbl_gmKnt0004"
        Me.Lbl_gmKnt0004.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt0004.TabIndex = 6
        Me.Lbl_gmKnt0004.Text = "14/14"
        Me.Lbl_gmKnt0004.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Pnl_hk0002)
        Me.Panel21.Controls.Add(Me.Pnl_hk0001)
        Me.Panel21.Controls.Add(Me.Pnl_hk0000)
        Me.Panel21.Controls.Add(Me.Panel25)
        Me.Panel21.Controls.Add(Me.Lbl_gm0032)
        Me.Panel21.Controls.Add(Me.Pnl_gm0004)
        Me.Panel21.Location = New System.Drawing.Point(122, 6)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(481, 198)
        Me.Panel21.TabIndex = 5
        '
        'Pnl_hk0002
        '
        Me.Pnl_hk0002.Controls.Add(Me.Label54)
        Me.Pnl_hk0002.Controls.Add(Me.Panel20)
        Me.Pnl_hk0002.Controls.Add(Me.Label68)
        Me.Pnl_hk0002.Controls.Add(Me.Panel22)
        Me.Pnl_hk0002.Controls.Add(Me.Label97)
        Me.Pnl_hk0002.Location = New System.Drawing.Point(3, 120)
        Me.Pnl_hk0002.Name = "Pnl_hk0002"
        Me.Pnl_hk0002.Size = New System.Drawing.Size(447, 73)
        Me.Pnl_hk0002.TabIndex = 8
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(0, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(124, 73)
        Me.Label54.TabIndex = 12
        Me.Label54.Text = "スタッド"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label98)
        Me.Panel20.Controls.Add(Me.Lbl_gm0049)
        Me.Panel20.Controls.Add(Me.Lbl_gm0050)
        Me.Panel20.Controls.Add(Me.Lbl_gm0048)
        Me.Panel20.Location = New System.Drawing.Point(189, 36)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(220, 37)
        Me.Panel20.TabIndex = 14
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(185, 11)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(25, 12)
        Me.Label98.TabIndex = 8
        Me.Label98.Text = "(本)"
        '
        'Lbl_gm0049
        '
        Me.Lbl_gm0049.AutoSize = True
        Me.Lbl_gm0049.Location = New System.Drawing.Point(98, 11)
        Me.Lbl_gm0049.Name = "Lbl_gm0049"
        Me.Lbl_gm0049.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0049.TabIndex = 7
        Me.Lbl_gm0049.Text = "***.***"
        '
        'Lbl_gm0050
        '
        Me.Lbl_gm0050.AutoSize = True
        Me.Lbl_gm0050.Location = New System.Drawing.Point(69, 11)
        Me.Lbl_gm0050.Name = "Lbl_gm0050"
        Me.Lbl_gm0050.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0050.TabIndex = 6
        Me.Lbl_gm0050.Text = "≦"
        '
        'Lbl_gm0048
        '
        Me.Lbl_gm0048.AutoSize = True
        Me.Lbl_gm0048.Location = New System.Drawing.Point(15, 11)
        Me.Lbl_gm0048.Name = "Lbl_gm0048"
        Me.Lbl_gm0048.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0048.TabIndex = 5
        Me.Lbl_gm0048.Text = "***.***"
        '
        'Label68
        '
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Location = New System.Drawing.Point(123, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(67, 37)
        Me.Label68.TabIndex = 9
        Me.Label68.Text = "上部"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label61)
        Me.Panel22.Controls.Add(Me.Lbl_gm0046)
        Me.Panel22.Controls.Add(Me.Lbl_gm0047)
        Me.Panel22.Controls.Add(Me.Lbl_gm0045)
        Me.Panel22.Location = New System.Drawing.Point(189, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(220, 37)
        Me.Panel22.TabIndex = 11
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(185, 11)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(25, 12)
        Me.Label61.TabIndex = 8
        Me.Label61.Text = "(本)"
        '
        'Lbl_gm0046
        '
        Me.Lbl_gm0046.AutoSize = True
        Me.Lbl_gm0046.Location = New System.Drawing.Point(98, 11)
        Me.Lbl_gm0046.Name = "Lbl_gm0046"
        Me.Lbl_gm0046.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0046.TabIndex = 7
        Me.Lbl_gm0046.Text = "***.***"
        '
        'Lbl_gm0047
        '
        Me.Lbl_gm0047.AutoSize = True
        Me.Lbl_gm0047.Location = New System.Drawing.Point(69, 11)
        Me.Lbl_gm0047.Name = "Lbl_gm0047"
        Me.Lbl_gm0047.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0047.TabIndex = 6
        Me.Lbl_gm0047.Text = "≦"
        '
        'Lbl_gm0045
        '
        Me.Lbl_gm0045.AutoSize = True
        Me.Lbl_gm0045.Location = New System.Drawing.Point(15, 11)
        Me.Lbl_gm0045.Name = "Lbl_gm0045"
        Me.Lbl_gm0045.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0045.TabIndex = 5
        Me.Lbl_gm0045.Text = "***.***"
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Location = New System.Drawing.Point(123, 36)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(67, 37)
        Me.Label97.TabIndex = 13
        Me.Label97.Text = "下部"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_hk0001
        '
        Me.Pnl_hk0001.Controls.Add(Me.Panel31)
        Me.Pnl_hk0001.Controls.Add(Me.Label115)
        Me.Pnl_hk0001.Controls.Add(Me.Label114)
        Me.Pnl_hk0001.Controls.Add(Me.Label102)
        Me.Pnl_hk0001.Controls.Add(Me.Label103)
        Me.Pnl_hk0001.Controls.Add(Me.Panel30)
        Me.Pnl_hk0001.Location = New System.Drawing.Point(456, 11)
        Me.Pnl_hk0001.Name = "Pnl_hk0001"
        Me.Pnl_hk0001.Size = New System.Drawing.Size(474, 73)
        Me.Pnl_hk0001.TabIndex = 7
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Lbl_gm0043)
        Me.Panel31.Controls.Add(Me.Lbl_gm0044)
        Me.Panel31.Controls.Add(Me.Lbl_gm0042)
        Me.Panel31.Location = New System.Drawing.Point(189, 36)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(220, 37)
        Me.Panel31.TabIndex = 13
        '
        'Lbl_gm0043
        '
        Me.Lbl_gm0043.AutoSize = True
        Me.Lbl_gm0043.Location = New System.Drawing.Point(98, 12)
        Me.Lbl_gm0043.Name = "Lbl_gm0043"
        Me.Lbl_gm0043.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0043.TabIndex = 7
        Me.Lbl_gm0043.Text = "***.***"
        '
        'Lbl_gm0044
        '
        Me.Lbl_gm0044.AutoSize = True
        Me.Lbl_gm0044.Location = New System.Drawing.Point(69, 12)
        Me.Lbl_gm0044.Name = "Lbl_gm0044"
        Me.Lbl_gm0044.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0044.TabIndex = 6
        Me.Lbl_gm0044.Text = "≦"
        '
        'Lbl_gm0042
        '
        Me.Lbl_gm0042.AutoSize = True
        Me.Lbl_gm0042.Location = New System.Drawing.Point(15, 12)
        Me.Lbl_gm0042.Name = "Lbl_gm0042"
        Me.Lbl_gm0042.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0042.TabIndex = 5
        Me.Lbl_gm0042.Text = "***.***"
        '
        'Label115
        '
        Me.Label115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label115.Location = New System.Drawing.Point(123, 36)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(67, 37)
        Me.Label115.TabIndex = 12
        Me.Label115.Text = "曲げ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ひび割れ"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label114.Location = New System.Drawing.Point(0, 36)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(124, 37)
        Me.Label114.TabIndex = 11
        Me.Label114.Text = "使用限界"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label102
        '
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Location = New System.Drawing.Point(0, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(124, 37)
        Me.Label102.TabIndex = 5
        Me.Label102.Text = "終局限界"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Location = New System.Drawing.Point(123, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(67, 37)
        Me.Label103.TabIndex = 8
        Me.Label103.Text = "曲げ"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Lbl_gm0040)
        Me.Panel30.Controls.Add(Me.Lbl_gm0041)
        Me.Panel30.Controls.Add(Me.Lbl_gm0039)
        Me.Panel30.Location = New System.Drawing.Point(189, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(220, 37)
        Me.Panel30.TabIndex = 10
        '
        'Lbl_gm0040
        '
        Me.Lbl_gm0040.AutoSize = True
        Me.Lbl_gm0040.Location = New System.Drawing.Point(98, 12)
        Me.Lbl_gm0040.Name = "Lbl_gm0040"
        Me.Lbl_gm0040.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0040.TabIndex = 7
        Me.Lbl_gm0040.Text = "***.***"
        '
        'Lbl_gm0041
        '
        Me.Lbl_gm0041.AutoSize = True
        Me.Lbl_gm0041.Location = New System.Drawing.Point(69, 12)
        Me.Lbl_gm0041.Name = "Lbl_gm0041"
        Me.Lbl_gm0041.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0041.TabIndex = 6
        Me.Lbl_gm0041.Text = "≦"
        '
        'Lbl_gm0039
        '
        Me.Lbl_gm0039.AutoSize = True
        Me.Lbl_gm0039.Location = New System.Drawing.Point(15, 12)
        Me.Lbl_gm0039.Name = "Lbl_gm0039"
        Me.Lbl_gm0039.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0039.TabIndex = 5
        Me.Lbl_gm0039.Text = "***.***"
        '
        'Pnl_hk0000
        '
        Me.Pnl_hk0000.Controls.Add(Me.Label72)
        Me.Pnl_hk0000.Controls.Add(Me.Lbl_gm0051)
        Me.Pnl_hk0000.Controls.Add(Me.Panel23)
        Me.Pnl_hk0000.Location = New System.Drawing.Point(3, 48)
        Me.Pnl_hk0000.Name = "Pnl_hk0000"
        Me.Pnl_hk0000.Size = New System.Drawing.Size(447, 73)
        Me.Pnl_hk0000.TabIndex = 6
        '
        'Label72
        '
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label72.Location = New System.Drawing.Point(0, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(124, 73)
        Me.Label72.TabIndex = 5
        Me.Label72.Text = "応力度"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm0051
        '
        Me.Lbl_gm0051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0051.Location = New System.Drawing.Point(123, 0)
        Me.Lbl_gm0051.Name = "Lbl_gm0051"
        Me.Lbl_gm0051.Size = New System.Drawing.Size(67, 73)
        Me.Lbl_gm0051.TabIndex = 8
        Me.Lbl_gm0051.Text = "圧縮"
        Me.Lbl_gm0051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Pnl_hk0004)
        Me.Panel23.Controls.Add(Me.Pnl_hk0003)
        Me.Panel23.Location = New System.Drawing.Point(189, 0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(220, 73)
        Me.Panel23.TabIndex = 10
        '
        'Pnl_hk0004
        '
        Me.Pnl_hk0004.Controls.Add(Me.Lbl_gm0036)
        Me.Pnl_hk0004.Controls.Add(Me.Label57)
        Me.Pnl_hk0004.Controls.Add(Me.Label59)
        Me.Pnl_hk0004.Controls.Add(Me.Lbl_gm0037)
        Me.Pnl_hk0004.Controls.Add(Me.Lbl_gm0038)
        Me.Pnl_hk0004.Location = New System.Drawing.Point(12, 40)
        Me.Pnl_hk0004.Name = "Pnl_hk0004"
        Me.Pnl_hk0004.Size = New System.Drawing.Size(211, 25)
        Me.Pnl_hk0004.TabIndex = 8
        '
        'Lbl_gm0036
        '
        Me.Lbl_gm0036.AutoSize = True
        Me.Lbl_gm0036.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_gm0036.Name = "Lbl_gm0036"
        Me.Lbl_gm0036.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0036.TabIndex = 11
        Me.Lbl_gm0036.Text = "***.***"
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(182, 4)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(7, 9)
        Me.Label57.TabIndex = 15
        Me.Label57.Text = "2"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(144, 7)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 12)
        Me.Label59.TabIndex = 14
        Me.Label59.Text = "(N/mm  )"
        '
        'Lbl_gm0037
        '
        Me.Lbl_gm0037.AutoSize = True
        Me.Lbl_gm0037.Location = New System.Drawing.Point(86, 8)
        Me.Lbl_gm0037.Name = "Lbl_gm0037"
        Me.Lbl_gm0037.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0037.TabIndex = 13
        Me.Lbl_gm0037.Text = "***.***"
        '
        'Lbl_gm0038
        '
        Me.Lbl_gm0038.AutoSize = True
        Me.Lbl_gm0038.Location = New System.Drawing.Point(57, 8)
        Me.Lbl_gm0038.Name = "Lbl_gm0038"
        Me.Lbl_gm0038.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0038.TabIndex = 12
        Me.Lbl_gm0038.Text = "≦"
        '
        'Pnl_hk0003
        '
        Me.Pnl_hk0003.Controls.Add(Me.Lbl_gm0033)
        Me.Pnl_hk0003.Controls.Add(Me.Lbl_gm0035)
        Me.Pnl_hk0003.Controls.Add(Me.Lbl_gm0034)
        Me.Pnl_hk0003.Controls.Add(Me.Label56)
        Me.Pnl_hk0003.Controls.Add(Me.Label55)
        Me.Pnl_hk0003.Location = New System.Drawing.Point(12, 10)
        Me.Pnl_hk0003.Name = "Pnl_hk0003"
        Me.Pnl_hk0003.Size = New System.Drawing.Size(211, 25)
        Me.Pnl_hk0003.TabIndex = 8
        '
        'Lbl_gm0033
        '
        Me.Lbl_gm0033.AutoSize = True
        Me.Lbl_gm0033.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_gm0033.Name = "Lbl_gm0033"
        Me.Lbl_gm0033.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0033.TabIndex = 5
        Me.Lbl_gm0033.Text = "***.***"
        '
        'Lbl_gm0035
        '
        Me.Lbl_gm0035.AutoSize = True
        Me.Lbl_gm0035.Location = New System.Drawing.Point(57, 8)
        Me.Lbl_gm0035.Name = "Lbl_gm0035"
        Me.Lbl_gm0035.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm0035.TabIndex = 6
        Me.Lbl_gm0035.Text = "≦"
        '
        'Lbl_gm0034
        '
        Me.Lbl_gm0034.AutoSize = True
        Me.Lbl_gm0034.Location = New System.Drawing.Point(86, 8)
        Me.Lbl_gm0034.Name = "Lbl_gm0034"
        Me.Lbl_gm0034.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm0034.TabIndex = 7
        Me.Lbl_gm0034.Text = "***.***"
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(182, 4)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(7, 9)
        Me.Label56.TabIndex = 10
        Me.Label56.Text = "2"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(144, 7)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 12)
        Me.Label55.TabIndex = 9
        Me.Label55.Text = "(N/mm  )"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Cmb_hk000)
        Me.Panel25.Controls.Add(Me.Label75)
        Me.Panel25.Location = New System.Drawing.Point(365, 3)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(47, 46)
        Me.Panel25.TabIndex = 3
        '
        'Cmb_hk000
        '
        Me.Cmb_hk000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_hk000.FormattingEnabled = True
        Me.Cmb_hk000.Location = New System.Drawing.Point(-1, 25)
        Me.Cmb_hk000.Name = "Cmb_hk000"
        Me.Cmb_hk000.Size = New System.Drawing.Size(47, 20)
        Me.Cmb_hk000.TabIndex = 6
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(2, 7)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(41, 12)
        Me.Label75.TabIndex = 5
        Me.Label75.Text = "鉄筋径"
        '
        'Lbl_gm0032
        '
        Me.Lbl_gm0032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm0032.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm0032.Name = "Lbl_gm0032"
        Me.Lbl_gm0032.Size = New System.Drawing.Size(240, 46)
        Me.Lbl_gm0032.TabIndex = 4
        Me.Lbl_gm0032.Text = "Label73"
        Me.Lbl_gm0032.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0004
        '
        Me.Pnl_gm0004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0004.Controls.Add(Me.Btn_gm019)
        Me.Pnl_gm0004.Controls.Add(Me.Btn_gm018)
        Me.Pnl_gm0004.Controls.Add(Me.Btn_gm017)
        Me.Pnl_gm0004.Controls.Add(Me.Btn_gm016)
        Me.Pnl_gm0004.Controls.Add(Me.Cmb_gm004)
        Me.Pnl_gm0004.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm0004.Name = "Pnl_gm0004"
        Me.Pnl_gm0004.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm0004.TabIndex = 0
        '
        'Btn_gm019
        '
        Me.Btn_gm019.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm019.Name = "Btn_gm019"
        Me.Btn_gm019.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm019.TabIndex = 8
        Me.Btn_gm019.Text = ">>"
        Me.Btn_gm019.UseVisualStyleBackColor = True
        '
        'Btn_gm018
        '
        Me.Btn_gm018.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm018.Name = "Btn_gm018"
        Me.Btn_gm018.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm018.TabIndex = 7
        Me.Btn_gm018.Text = ">"
        Me.Btn_gm018.UseVisualStyleBackColor = True
        '
        'Btn_gm017
        '
        Me.Btn_gm017.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm017.Name = "Btn_gm017"
        Me.Btn_gm017.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm017.TabIndex = 6
        Me.Btn_gm017.Text = "<"
        Me.Btn_gm017.UseVisualStyleBackColor = True
        '
        'Btn_gm016
        '
        Me.Btn_gm016.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm016.Name = "Btn_gm016"
        Me.Btn_gm016.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm016.TabIndex = 5
        Me.Btn_gm016.Text = "<<"
        Me.Btn_gm016.UseVisualStyleBackColor = True
        '
        'Cmb_gm004
        '
        Me.Cmb_gm004.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm004.FormattingEnabled = True
        Me.Cmb_gm004.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm004.Name = "Cmb_gm004"
        Me.Cmb_gm004.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm004.TabIndex = 1
        '
        'GridofRslt00
        '
        Me.GridofRslt00.GARDENIA_Cell_Col_Flg = True
        Me.GridofRslt00.GARDENIA_Cell_EditFlg = True
        Me.GridofRslt00.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofRslt00.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofRslt00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofRslt00.GARDENIA_EnterFlg = False
        Me.GridofRslt00.GARDENIA_GridName = ""
        Me.GridofRslt00.GARDENIA_Gyo_CFlg = False
        Me.GridofRslt00.GARDENIA_Gyo_Nmax = 0
        Me.GridofRslt00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofRslt00.GARDENIA_HelpMsgFlag = False
        Me.GridofRslt00.Gardenia_Img_Click_Flg = True
        Me.GridofRslt00.GARDENIA_Img_Enb_Change = 0
        Me.GridofRslt00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofRslt00.GARDENIA_LeaveEv_Flg = 0
        Me.GridofRslt00.GARDENIA_LineMenuFlag = False
        Me.GridofRslt00.GARDENIA_LineNoFlag = False
        Me.GridofRslt00.GARDENIA_ReadOnly_Flg = False
        Me.GridofRslt00.GARDENIA_RowCount = 0
        Me.GridofRslt00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofRslt00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofRslt00.AllowUserToAddRows = False
        Me.GridofRslt00.AllowUserToDeleteRows = False
        Me.GridofRslt00.AllowUserToResizeColumns = False
        Me.GridofRslt00.AllowUserToResizeRows = False
        Me.GridofRslt00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofRslt00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt00.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofRslt00.Location = New System.Drawing.Point(7, 6)
        Me.GridofRslt00.Name = "GridofRslt00"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt00.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofRslt00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    End Sub

End Class
