Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "根入れ長"
        Me.Panel123.Controls.Add(Me.Lbl_gm2023)
        Me.Panel123.Controls.Add(Me.Lbl_nm2046)
        Me.Panel123.Controls.Add(Me.Lbl_gm2022)
        Me.Panel123.Controls.Add(Me.Lbl_gm2024)
        Me.Panel123.Location = New System.Drawing.Point(80, 3)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(214, 18)
        Me.Panel123.TabIndex = 10
        '
        'Lbl_gm2023
        '
        Me.Lbl_gm2023.AutoSize = True
        Me.Lbl_gm2023.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm2023.Name = "Lbl_gm2023"
        Me.Lbl_gm2023.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2023.TabIndex = 7
        Me.Lbl_gm2023.Text = "***.***"
        '
        'Lbl_nm2046
        '
        Me.Lbl_nm2046.AutoSize = True
        Me.Lbl_nm2046.Location = New System.Drawing.Point(185, 3)
        Me.Lbl_nm2046.Name = "Lbl_nm2046"
        Me.Lbl_nm2046.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm2046.TabIndex = 9
        Me.Lbl_nm2046.Text = "(m)"
        '
        'Lbl_gm2022
        '
        Me.Lbl_gm2022.AutoSize = True
        Me.Lbl_gm2022.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm2022.Name = "Lbl_gm2022"
        Me.Lbl_gm2022.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2022.TabIndex = 5
        Me.Lbl_gm2022.Text = "***.***"
        '
        'Lbl_gm2024
        '
        Me.Lbl_gm2024.AutoSize = True
        Me.Lbl_gm2024.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm2024.Name = "Lbl_gm2024"
        Me.Lbl_gm2024.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2024.TabIndex = 6
        Me.Lbl_gm2024.Text = "≦"
        '
        'Panel128
        '
        Me.Panel128.Controls.Add(Me.Lbl_gm2061)
        Me.Panel128.Controls.Add(Me.Lbl_gm2060)
        Me.Panel128.Controls.Add(Me.Lbl_nm2045)
        Me.Panel128.Controls.Add(Me.Lbl_gm2062)
        Me.Panel128.Location = New System.Drawing.Point(80, 21)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(214, 18)
        Me.Panel128.TabIndex = 12
        '
        'Lbl_gm2061
        '
        Me.Lbl_gm2061.AutoSize = True
        Me.Lbl_gm2061.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm2061.Name = "Lbl_gm2061"
        Me.Lbl_gm2061.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2061.TabIndex = 7
        Me.Lbl_gm2061.Text = "***.***"
        '
        'Lbl_gm2060
        '
        Me.Lbl_gm2060.AutoSize = True
        Me.Lbl_gm2060.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm2060.Name = "Lbl_gm2060"
        Me.Lbl_gm2060.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2060.TabIndex = 5
        Me.Lbl_gm2060.Text = "***.***"
        '
        'Lbl_nm2045
        '
        Me.Lbl_nm2045.AutoSize = True
        Me.Lbl_nm2045.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_nm2045.Name = "Lbl_nm2045"
        Me.Lbl_nm2045.Size = New System.Drawing.Size(33, 12)
        Me.Lbl_nm2045.TabIndex = 8
        Me.Lbl_nm2045.Text = "  L = "
        '
        'Lbl_gm2062
        '
        Me.Lbl_gm2062.AutoSize = True
        Me.Lbl_gm2062.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm2062.Name = "Lbl_gm2062"
        Me.Lbl_gm2062.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2062.TabIndex = 6
        Me.Lbl_gm2062.Text = "≦"
        '
        'Lbl_gm2021
        '
        Me.Lbl_gm2021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2021.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm2021.Name = "Lbl_gm2021"
        Me.Lbl_gm2021.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm2021.TabIndex = 4
        Me.Lbl_gm2021.Text = "Label43"
        Me.Lbl_gm2021.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2002
        '
        Me.Pnl_gm2002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2002.Controls.Add(Me.Btn_gm211)
        Me.Pnl_gm2002.Controls.Add(Me.Btn_gm210)
        Me.Pnl_gm2002.Controls.Add(Me.Btn_gm209)
        Me.Pnl_gm2002.Controls.Add(Me.Btn_gm208)
        Me.Pnl_gm2002.Controls.Add(Me.Cmb_gm202)
        Me.Pnl_gm2002.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm2002.Name = "Pnl_gm2002"
        Me.Pnl_gm2002.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm2002.TabIndex = 0
        '
        'Btn_gm211
        '
        Me.Btn_gm211.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm211.Name = "Btn_gm211"
        Me.Btn_gm211.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm211.TabIndex = 8
        Me.Btn_gm211.Text = ">>"
        Me.Btn_gm211.UseVisualStyleBackColor = True
        '
        'Btn_gm210
        '
        Me.Btn_gm210.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm210.Name = "Btn_gm210"
        Me.Btn_gm210.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm210.TabIndex = 7
        Me.Btn_gm210.Text = ">"
        Me.Btn_gm210.UseVisualStyleBackColor = True
        '
        'Btn_gm209
        '
        Me.Btn_gm209.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm209.Name = "Btn_gm209"
        Me.Btn_gm209.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm209.TabIndex = 6
        Me.Btn_gm209.Text = "<"
        Me.Btn_gm209.UseVisualStyleBackColor = True
        '
        'Btn_gm208
        '
        Me.Btn_gm208.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm208.Name = "Btn_gm208"
        Me.Btn_gm208.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm208.TabIndex = 5
        Me.Btn_gm208.Text = "<<"
        Me.Btn_gm208.UseVisualStyleBackColor = True
        '
        'Cmb_gm202
        '
        Me.Cmb_gm202.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm202.FormattingEnabled = True
        Me.Cmb_gm202.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm202.Name = "Cmb_gm202"
        Me.Cmb_gm202.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm202.TabIndex = 1
        '
        'Tab_P033
        '
        Me.Tab_P033.Controls.Add(Me.Panel100)
        Me.Tab_P033.Controls.Add(Me.Panel125)
        Me.Tab_P033.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P033.Name = "Tab_P033"
        Me.Tab_P033.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P033.TabIndex = 3
        Me.Tab_P033.Text = "負の周面摩擦"
        Me.Tab_P033.UseVisualStyleBackColor = True
        '
        'Panel100
        '
        Me.Panel100.Controls.Add(Me.Lbl_gmKnt2003)
        Me.Panel100.Location = New System.Drawing.Point(122, 220)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(204, 23)
        Me.Panel100.TabIndex = 8
        Me.Panel100.Visible = False
        '
        'Lbl_gmKnt2003
        '
        Me.Lbl_gmKnt2003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2003.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt2003.Name = "Lbl_gmKnt2003"
        Me.Lbl_gmKnt2003.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt2003.TabIndex = 6
        Me.Lbl_gmKnt2003.Text = "14/14"
        Me.Lbl_gmKnt2003.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel125
        '
        Me.Panel125.Controls.Add(Me.Panel126)
        Me.Panel125.Controls.Add(Me.Panel127)
        Me.Panel125.Controls.Add(Me.Lbl_gm2025)
        Me.Panel125.Controls.Add(Me.Pnl_gm2003)
        Me.Panel125.Location = New System.Drawing.Point(122, 6)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(415, 198)
        Me.Panel125.TabIndex = 5
        '
        'Panel126
        '
        Me.Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel126.Controls.Add(Me.Lbl_nm2054)
        Me.Panel126.Controls.Add(Me.Lbl_nm2053)
        Me.Panel126.Controls.Add(Me.Lbl_nm2055)
        Me.Panel126.Controls.Add(Me.Lbl_gm2030)
        Me.Panel126.Controls.Add(Me.Lbl_gm2031)
        Me.Panel126.Controls.Add(Me.Lbl_gm2029)
        Me.Panel126.Controls.Add(Me.ShapeContainer73)
        Me.Panel126.Location = New System.Drawing.Point(3, 120)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(409, 73)
        Me.Panel126.TabIndex = 12
        '
        'Lbl_nm2054
        '
        Me.Lbl_nm2054.AutoSize = True
        Me.Lbl_nm2054.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2054.Location = New System.Drawing.Point(156, 34)
        Me.Lbl_nm2054.Name = "Lbl_nm2054"
        Me.Lbl_nm2054.Size = New System.Drawing.Size(17, 9)
        Me.Lbl_nm2054.TabIndex = 10
        Me.Lbl_nm2054.Text = "σf"
        '
        'Lbl_nm2053
        '
        Me.Lbl_nm2053.AutoSize = True
        Me.Lbl_nm2053.Location = New System.Drawing.Point(147, 28)
        Me.Lbl_nm2053.Name = "Lbl_nm2053"
        Me.Lbl_nm2053.Size = New System.Drawing.Size(136, 12)
        Me.Lbl_nm2053.TabIndex = 9
        Me.Lbl_nm2053.Text = "γ   ・σf・Ae - Rnf,max ="
        '
        'Lbl_nm2055
        '
        Me.Lbl_nm2055.AutoSize = True
        Me.Lbl_nm2055.Location = New System.Drawing.Point(358, 29)
        Me.Lbl_nm2055.Name = "Lbl_nm2055"
        Me.Lbl_nm2055.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_nm2055.TabIndex = 8
        Me.Lbl_nm2055.Text = "(kN)"
        '
        'Lbl_gm2030
        '
        Me.Lbl_gm2030.AutoSize = True
        Me.Lbl_gm2030.Location = New System.Drawing.Point(288, 28)
        Me.Lbl_gm2030.Name = "Lbl_gm2030"
        Me.Lbl_gm2030.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gm2030.TabIndex = 7
        Me.Lbl_gm2030.Text = "****.***"
        '
        'Lbl_gm2031
        '
        Me.Lbl_gm2031.AutoSize = True
        Me.Lbl_gm2031.Location = New System.Drawing.Point(123, 29)
        Me.Lbl_gm2031.Name = "Lbl_gm2031"
        Me.Lbl_gm2031.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2031.TabIndex = 6
        Me.Lbl_gm2031.Text = "≦"
        '
        'Lbl_gm2029
        '
        Me.Lbl_gm2029.AutoSize = True
        Me.Lbl_gm2029.Location = New System.Drawing.Point(25, 29)
        Me.Lbl_gm2029.Name = "Lbl_gm2029"
        Me.Lbl_gm2029.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm2029.TabIndex = 5
        Me.Lbl_gm2029.Text = "Ru = ****.***"
        '
        'ShapeContainer73
        '
        Me.ShapeContainer73.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer73.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer73.Name = "ShapeContainer73"
        Me.ShapeContainer73.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2031})
        Me.ShapeContainer73.Size = New System.Drawing.Size(407, 71)
        Me.ShapeContainer73.TabIndex = 11
        Me.ShapeContainer73.TabStop = False
        '
        'Lin_gm2031
        '
        Me.Lin_gm2031.Name = "Lin_gm2031"
        Me.Lin_gm2031.X1 = 0
        Me.Lin_gm2031.X2 = 406
        Me.Lin_gm2031.Y1 = 70
        Me.Lin_gm2031.Y2 = 0
        '
        'Panel127
        '
        Me.Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel127.Controls.Add(Me.Lbl_nm2051)
        Me.Panel127.Controls.Add(Me.Lbl_nm2050)
        Me.Panel127.Controls.Add(Me.Lbl_nm2052)
        Me.Panel127.Controls.Add(Me.Lbl_gm2027)
        Me.Panel127.Controls.Add(Me.Lbl_gm2028)
        Me.Panel127.Controls.Add(Me.Lbl_gm2026)
        Me.Panel127.Controls.Add(Me.ShapeContainer72)
        Me.Panel127.Location = New System.Drawing.Point(3, 48)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(409, 73)
        Me.Panel127.TabIndex = 11
        '
        'Lbl_nm2051
        '
        Me.Lbl_nm2051.AutoSize = True
        Me.Lbl_nm2051.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2051.Location = New System.Drawing.Point(156, 34)
        Me.Lbl_nm2051.Name = "Lbl_nm2051"
        Me.Lbl_nm2051.Size = New System.Drawing.Size(15, 9)
        Me.Lbl_nm2051.TabIndex = 10
        Me.Lbl_nm2051.Text = "Rp"
        '
        'Lbl_nm2050
        '
        Me.Lbl_nm2050.AutoSize = True
        Me.Lbl_nm2050.Location = New System.Drawing.Point(147, 28)
        Me.Lbl_nm2050.Name = "Lbl_nm2050"
        Me.Lbl_nm2050.Size = New System.Drawing.Size(134, 12)
        Me.Lbl_nm2050.TabIndex = 9
        Me.Lbl_nm2050.Text = "γ   ・Rp - Rnf,max      ="
        '
        'Lbl_nm2052
        '
        Me.Lbl_nm2052.AutoSize = True
        Me.Lbl_nm2052.Location = New System.Drawing.Point(358, 29)
        Me.Lbl_nm2052.Name = "Lbl_nm2052"
        Me.Lbl_nm2052.Size = New System.Drawing.Size(27, 12)
        Me.Lbl_nm2052.TabIndex = 8
        Me.Lbl_nm2052.Text = "(kN)"
        '
        'Lbl_gm2027
        '
        Me.Lbl_gm2027.AutoSize = True
        Me.Lbl_gm2027.Location = New System.Drawing.Point(288, 28)
        Me.Lbl_gm2027.Name = "Lbl_gm2027"
        Me.Lbl_gm2027.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gm2027.TabIndex = 7
        Me.Lbl_gm2027.Text = "****.***"
        '
        'Lbl_gm2028
        '
        Me.Lbl_gm2028.AutoSize = True
        Me.Lbl_gm2028.Location = New System.Drawing.Point(123, 29)
        Me.Lbl_gm2028.Name = "Lbl_gm2028"
        Me.Lbl_gm2028.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2028.TabIndex = 6
        Me.Lbl_gm2028.Text = "≦"
        '
        'Lbl_gm2026
        '
        Me.Lbl_gm2026.AutoSize = True
        Me.Lbl_gm2026.Location = New System.Drawing.Point(25, 29)
        Me.Lbl_gm2026.Name = "Lbl_gm2026"
        Me.Lbl_gm2026.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm2026.TabIndex = 5
        Me.Lbl_gm2026.Text = "Ru = ****.***"
        '
        'ShapeContainer72
        '
        Me.ShapeContainer72.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer72.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer72.Name = "ShapeContainer72"
        Me.ShapeContainer72.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2030})
        Me.ShapeContainer72.Size = New System.Drawing.Size(407, 71)
        Me.ShapeContainer72.TabIndex = 11
        Me.ShapeContainer72.TabStop = False
        '
        'Lin_gm2030
        '
        Me.Lin_gm2030.Name = "Lin_gm2030"
        Me.Lin_gm2030.X1 = 0
        Me.Lin_gm2030.X2 = 406
        Me.Lin_gm2030.Y1 = 70
        Me.Lin_gm2030.Y2 = 0
        '
        'Lbl_gm2025
        '
        Me.Lbl_gm2025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2025.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm2025.Name = "Lbl_gm2025"
        Me.Lbl_gm2025.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm2025.TabIndex = 4
        Me.Lbl_gm2025.Text = "Label58"
        Me.Lbl_gm2025.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2003
        '
        Me.Pnl_gm2003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2003.Controls.Add(Me.Btn_gm215)
        Me.Pnl_gm2003.Controls.Add(Me.Btn_gm214)
        Me.Pnl_gm2003.Controls.Add(Me.Btn_gm213)
        Me.Pnl_gm2003.Controls.Add(Me.Btn_gm212)
        Me.Pnl_gm2003.Controls.Add(Me.Cmb_gm203)
        Me.Pnl_gm2003.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm2003.Name = "Pnl_gm2003"
        Me.Pnl_gm2003.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm2003.TabIndex = 0
        '
        'Btn_gm215
        '
        Me.Btn_gm215.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm215.Name = "Btn_gm215"
        Me.Btn_gm215.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm215.TabIndex = 8
        Me.Btn_gm215.Text = ">>"
        Me.Btn_gm215.UseVisualStyleBackColor = True
        '
        'Btn_gm214
        '
        Me.Btn_gm214.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm214.Name = "Btn_gm214"
        Me.Btn_gm214.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm214.TabIndex = 7
        Me.Btn_gm214.Text = ">"
        Me.Btn_gm214.UseVisualStyleBackColor = True
        '
        'Btn_gm213
        '
        Me.Btn_gm213.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm213.Name = "Btn_gm213"
        Me.Btn_gm213.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm213.TabIndex = 6
        Me.Btn_gm213.Text = "<"
        Me.Btn_gm213.UseVisualStyleBackColor = True
        '
        'Btn_gm212
        '
        Me.Btn_gm212.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm212.Name = "Btn_gm212"
        Me.Btn_gm212.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm212.TabIndex = 5
        Me.Btn_gm212.Text = "<<"
        Me.Btn_gm212.UseVisualStyleBackColor = True
        '
        'Cmb_gm203
        '
        Me.Cmb_gm203.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm203.FormattingEnabled = True
        Me.Cmb_gm203.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm203.Name = "Cmb_gm203"
        Me.Cmb_gm203.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm203.TabIndex = 1
        '
        'Tab_P034
        '
        Me.Tab_P034.Controls.Add(Me.Panel72)
        Me.Tab_P034.Controls.Add(Me.Panel129)
        Me.Tab_P034.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P034.Name = "Tab_P034"
        Me.Tab_P034.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P034.TabIndex = 4
        Me.Tab_P034.Text = "コンクリート被覆"
        Me.Tab_P034.UseVisualStyleBackColor = True
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.Btn_gm239)
        Me.Panel72.Controls.Add(Me.Btn_gm238)
        Me.Panel72.Controls.Add(Me.Btn_gm237)
        Me.Panel72.Controls.Add(Me.Btn_gm236)
        Me.Panel72.Controls.Add(Me.Lbl_gmKnt2004)
        Me.Panel72.Location = New System.Drawing.Point(122, 220)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(204, 23)
        Me.Panel72.TabIndex = 7
        '
        'Btn_gm239
        '
        Me.Btn_gm239.Location = New System.Drawing.Point(144, -1)
        Me.Btn_gm239.Name = "Btn_gm239"
        Me.Btn_gm239.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm239.TabIndex = 12
        Me.Btn_gm239.Text = ">>"
        Me.Btn_gm239.UseVisualStyleBackColor = True
        '
        'Btn_gm238
        '
        Me.Btn_gm238.Location = New System.Drawing.Point(113, -1)
        Me.Btn_gm238.Name = "Btn_gm238"
        Me.Btn_gm238.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm238.TabIndex = 11
        Me.Btn_gm238.Text = ">"
        Me.Btn_gm238.UseVisualStyleBackColor = True
        '
        'Btn_gm237
        '
        Me.Btn_gm237.Location = New System.Drawing.Point(82, -1)
        Me.Btn_gm237.Name = "Btn_gm237"
        Me.Btn_gm237.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm237.TabIndex = 10
        Me.Btn_gm237.Text = "<"
        Me.Btn_gm237.UseVisualStyleBackColor = True
        '
        'Btn_gm236
        '
        Me.Btn_gm236.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm236.Name = "Btn_gm236"
        Me.Btn_gm236.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm236.TabIndex = 9
        Me.Btn_gm236.Text = "<<"
        Me.Btn_gm236.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt2004
        '
        Me.Lbl_gmKnt2004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2004.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt2004.Name = "Lbl_gmKnt2004"
        Me.Lbl_gmKnt2004.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt2004.TabIndex = 6
        Me.Lbl_gmKnt2004.Text = "14/14"
        Me.Lbl_gmKnt2004.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel129
        '
        Me.Panel129.Controls.Add(Me.Pnl_hk2002)
        Me.Panel129.Controls.Add(Me.Pnl_hk2001)
        Me.Panel129.Controls.Add(Me.Pnl_hk2000)
        Me.Panel129.Controls.Add(Me.Panel137)
        Me.Panel129.Controls.Add(Me.Lbl_gm2032)
        Me.Panel129.Controls.Add(Me.Pnl_gm2004)
        Me.Panel129.Location = New System.Drawing.Point(122, 6)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(481, 197)
        Me.Panel129.TabIndex = 5
        '
        'Pnl_hk2002
        '
        Me.Pnl_hk2002.Controls.Add(Me.Label406)
        Me.Pnl_hk2002.Controls.Add(Me.Panel133)
        Me.Pnl_hk2002.Controls.Add(Me.Label412)
        Me.Pnl_hk2002.Controls.Add(Me.Panel136)
        Me.Pnl_hk2002.Controls.Add(Me.Label405)
        Me.Pnl_hk2002.Location = New System.Drawing.Point(3, 120)
        Me.Pnl_hk2002.Name = "Pnl_hk2002"
        Me.Pnl_hk2002.Size = New System.Drawing.Size(474, 73)
        Me.Pnl_hk2002.TabIndex = 9
        '
        'Label406
        '
        Me.Label406.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label406.Location = New System.Drawing.Point(0, 0)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(124, 73)
        Me.Label406.TabIndex = 12
        Me.Label406.Text = "スタッド"
        Me.Label406.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel133
        '
        Me.Panel133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel133.Controls.Add(Me.Label389)
        Me.Panel133.Controls.Add(Me.Lbl_gm2049)
        Me.Panel133.Controls.Add(Me.Lbl_gm2050)
        Me.Panel133.Controls.Add(Me.Lbl_gm2048)
        Me.Panel133.Location = New System.Drawing.Point(189, 36)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(220, 37)
        Me.Panel133.TabIndex = 14
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.Location = New System.Drawing.Point(185, 11)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(25, 12)
        Me.Label389.TabIndex = 8
        Me.Label389.Text = "(本)"
        '
        'Lbl_gm2049
        '
        Me.Lbl_gm2049.AutoSize = True
        Me.Lbl_gm2049.Location = New System.Drawing.Point(98, 11)
        Me.Lbl_gm2049.Name = "Lbl_gm2049"
        Me.Lbl_gm2049.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2049.TabIndex = 7
        Me.Lbl_gm2049.Text = "***.***"
        '
        'Lbl_gm2050
        '
        Me.Lbl_gm2050.AutoSize = True
        Me.Lbl_gm2050.Location = New System.Drawing.Point(69, 11)
        Me.Lbl_gm2050.Name = "Lbl_gm2050"
        Me.Lbl_gm2050.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2050.TabIndex = 6
        Me.Lbl_gm2050.Text = "≦"
        '
        'Lbl_gm2048
        '
        Me.Lbl_gm2048.AutoSize = True
        Me.Lbl_gm2048.Location = New System.Drawing.Point(15, 11)
        Me.Lbl_gm2048.Name = "Lbl_gm2048"
        Me.Lbl_gm2048.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2048.TabIndex = 5
        Me.Lbl_gm2048.Text = "***.***"
        '
        'Label412
        '
        Me.Label412.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label412.Location = New System.Drawing.Point(123, 0)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(67, 37)
        Me.Label412.TabIndex = 9
        Me.Label412.Text = "上部"
        Me.Label412.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel136
        '
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel136.Controls.Add(Me.Label407)
        Me.Panel136.Controls.Add(Me.Lbl_gm2046)
        Me.Panel136.Controls.Add(Me.Lbl_gm2047)
        Me.Panel136.Controls.Add(Me.Lbl_gm2045)
        Me.Panel136.Location = New System.Drawing.Point(189, 0)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(220, 37)
        Me.Panel136.TabIndex = 11
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Location = New System.Drawing.Point(185, 11)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(25, 12)
        Me.Label407.TabIndex = 8
        Me.Label407.Text = "(本)"
        '
        'Lbl_gm2046
        '
        Me.Lbl_gm2046.AutoSize = True
        Me.Lbl_gm2046.Location = New System.Drawing.Point(98, 11)
        Me.Lbl_gm2046.Name = "Lbl_gm2046"
        Me.Lbl_gm2046.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2046.TabIndex = 7
        Me.Lbl_gm2046.Text = "***.***"
        '
        'Lbl_gm2047
        '
        Me.Lbl_gm2047.AutoSize = True
        Me.Lbl_gm2047.Location = New System.Drawing.Point(69, 11)
        Me.Lbl_gm2047.Name = "Lbl_gm2047"
        Me.Lbl_gm2047.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2047.TabIndex = 6
        Me.Lbl_gm2047.Text = "≦"
        '
        'Lbl_gm2045
        '
        Me.Lbl_gm2045.AutoSize = True
        Me.Lbl_gm2045.Location = New System.Drawing.Point(15, 11)
        Me.Lbl_gm2045.Name = "Lbl_gm2045"
        Me.Lbl_gm2045.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2045.TabIndex = 5
        Me.Lbl_gm2045.Text = "***.***"
        '
        'Label405
        '
        Me.Label405.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label405.Location = New System.Drawing.Point(123, 36)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(67, 37)
        Me.Label405.TabIndex = 13
        Me.Label405.Text = "下部"
        Me.Label405.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_hk2001
        '
        Me.Pnl_hk2001.Controls.Add(Me.Panel131)
        Me.Pnl_hk2001.Controls.Add(Me.Label382)
        Me.Pnl_hk2001.Controls.Add(Me.Label383)
        Me.Pnl_hk2001.Controls.Add(Me.Label384)
        Me.Pnl_hk2001.Controls.Add(Me.Label385)
        Me.Pnl_hk2001.Controls.Add(Me.Panel132)
        Me.Pnl_hk2001.Location = New System.Drawing.Point(17, 199)
        Me.Pnl_hk2001.Name = "Pnl_hk2001"
        Me.Pnl_hk2001.Size = New System.Drawing.Size(474, 73)
        Me.Pnl_hk2001.TabIndex = 7
        '
        'Panel131
        '
        Me.Panel131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel131.Controls.Add(Me.Lbl_gm2043)
        Me.Panel131.Controls.Add(Me.Lbl_gm2044)
        Me.Panel131.Controls.Add(Me.Lbl_gm2042)
        Me.Panel131.Location = New System.Drawing.Point(189, 36)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(220, 37)
        Me.Panel131.TabIndex = 13
        '
        'Lbl_gm2043
        '
        Me.Lbl_gm2043.AutoSize = True
        Me.Lbl_gm2043.Location = New System.Drawing.Point(98, 12)
        Me.Lbl_gm2043.Name = "Lbl_gm2043"
        Me.Lbl_gm2043.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2043.TabIndex = 7
        Me.Lbl_gm2043.Text = "***.***"
        '
        'Lbl_gm2044
        '
        Me.Lbl_gm2044.AutoSize = True
        Me.Lbl_gm2044.Location = New System.Drawing.Point(69, 12)
        Me.Lbl_gm2044.Name = "Lbl_gm2044"
        Me.Lbl_gm2044.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2044.TabIndex = 6
        Me.Lbl_gm2044.Text = "≦"
        '
        'Lbl_gm2042
        '
        Me.Lbl_gm2042.AutoSize = True
        Me.Lbl_gm2042.Location = New System.Drawing.Point(15, 12)
        Me.Lbl_gm2042.Name = "Lbl_gm2042"
        Me.Lbl_gm2042.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2042.TabIndex = 5
        Me.Lbl_gm2042.Text = "***.***"
        '
        'Label382
        '
        Me.Label382.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label382.Location = New System.Drawing.Point(123, 36)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(67, 37)
        Me.Label382.TabIndex = 12
        Me.Label382.Text = "曲げ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ひび割れ"
        Me.Label382.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label383
        '
        Me.Label383.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label383.Location = New System.Drawing.Point(0, 36)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(124, 37)
        Me.Label383.TabIndex = 11
        Me.Label383.Text = "使用限界"
        Me.Label383.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label384
        '
        Me.Label384.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label384.Location = New System.Drawing.Point(0, 0)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(124, 37)
        Me.Label384.TabIndex = 5
        Me.Label384.Text = "終局限界"
        Me.Label384.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label385
        '
        Me.Label385.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label385.Location = New System.Drawing.Point(123, 0)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(67, 37)
        Me.Label385.TabIndex = 8
        Me.Label385.Text = "曲げ"
        Me.Label385.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel132
        '
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel132.Controls.Add(Me.Lbl_gm2040)
        Me.Panel132.Controls.Add(Me.Lbl_gm2041)
        Me.Panel132.Controls.Add(Me.Lbl_gm2039)
        Me.Panel132.Location = New System.Drawing.Point(189, 0)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(220, 37)
        Me.Panel132.TabIndex = 10
        '
        'Lbl_gm2040
        '
        Me.Lbl_gm2040.AutoSize = True
        Me.Lbl_gm2040.Location = New System.Drawing.Point(98, 12)
        Me.Lbl_gm2040.Name = "Lbl_gm2040"
        Me.Lbl_gm2040.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2040.TabIndex = 7
        Me.Lbl_gm2040.Text = "***.***"
        '
        'Lbl_gm2041
        '
        Me.Lbl_gm2041.AutoSize = True
        Me.Lbl_gm2041.Location = New System.Drawing.Point(69, 12)
        Me.Lbl_gm2041.Name = "Lbl_gm2041"
        Me.Lbl_gm2041.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2041.TabIndex = 6
        Me.Lbl_gm2041.Text = "≦"
        '
        'Lbl_gm2039
        '
        Me.Lbl_gm2039.AutoSize = True
        Me.Lbl_gm2039.Location = New System.Drawing.Point(15, 12)
        Me.Lbl_gm2039.Name = "Lbl_gm2039"
        Me.Lbl_gm2039.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2039.TabIndex = 5
        Me.Lbl_gm2039.Text = "***.***"
        '
        'Pnl_hk2000
        '
        Me.Pnl_hk2000.Controls.Add(Me.Label393)
        Me.Pnl_hk2000.Controls.Add(Me.Lbl_gm2051)
        Me.Pnl_hk2000.Controls.Add(Me.Panel135)
        Me.Pnl_hk2000.Location = New System.Drawing.Point(3, 48)
        Me.Pnl_hk2000.Name = "Pnl_hk2000"
        Me.Pnl_hk2000.Size = New System.Drawing.Size(474, 73)
        Me.Pnl_hk2000.TabIndex = 6
        '
        'Label393
        '
        Me.Label393.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label393.Location = New System.Drawing.Point(0, 0)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(124, 73)
        Me.Label393.TabIndex = 5
        Me.Label393.Text = "応力度"
        Me.Label393.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm2051
        '
        Me.Lbl_gm2051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2051.Location = New System.Drawing.Point(123, 0)
        Me.Lbl_gm2051.Name = "Lbl_gm2051"
        Me.Lbl_gm2051.Size = New System.Drawing.Size(67, 73)
        Me.Lbl_gm2051.TabIndex = 8
        Me.Lbl_gm2051.Text = "圧縮"
        Me.Lbl_gm2051.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel135
        '
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel135.Controls.Add(Me.Pnl_hk2004)
        Me.Panel135.Controls.Add(Me.Pnl_hk2003)
        Me.Panel135.Location = New System.Drawing.Point(189, 0)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(220, 73)
        Me.Panel135.TabIndex = 10
        '
        'Pnl_hk2004
        '
        Me.Pnl_hk2004.Controls.Add(Me.Label395)
        Me.Pnl_hk2004.Controls.Add(Me.Lbl_gm2036)
        Me.Pnl_hk2004.Controls.Add(Me.Label396)
        Me.Pnl_hk2004.Controls.Add(Me.Lbl_gm2037)
        Me.Pnl_hk2004.Controls.Add(Me.Lbl_gm2038)
        Me.Pnl_hk2004.Location = New System.Drawing.Point(12, 40)
        Me.Pnl_hk2004.Name = "Pnl_hk2004"
        Me.Pnl_hk2004.Size = New System.Drawing.Size(211, 25)
        Me.Pnl_hk2004.TabIndex = 11
        '
        'Label395
        '
        Me.Label395.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label395.Location = New System.Drawing.Point(182, 4)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(7, 9)
        Me.Label395.TabIndex = 15
        Me.Label395.Text = "2"
        '
        'Lbl_gm2036
        '
        Me.Lbl_gm2036.AutoSize = True
        Me.Lbl_gm2036.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_gm2036.Name = "Lbl_gm2036"
        Me.Lbl_gm2036.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2036.TabIndex = 11
        Me.Lbl_gm2036.Text = "***.***"
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(144, 7)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(53, 12)
        Me.Label396.TabIndex = 14
        Me.Label396.Text = "(N/mm  )"
        '
        'Lbl_gm2037
        '
        Me.Lbl_gm2037.AutoSize = True
        Me.Lbl_gm2037.Location = New System.Drawing.Point(86, 8)
        Me.Lbl_gm2037.Name = "Lbl_gm2037"
        Me.Lbl_gm2037.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2037.TabIndex = 13
        Me.Lbl_gm2037.Text = "***.***"
        '
        'Lbl_gm2038
        '
        Me.Lbl_gm2038.AutoSize = True
        Me.Lbl_gm2038.Location = New System.Drawing.Point(57, 8)
        Me.Lbl_gm2038.Name = "Lbl_gm2038"
        Me.Lbl_gm2038.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2038.TabIndex = 12
        Me.Lbl_gm2038.Text = "≦"
        '
        'Pnl_hk2003
        '
        Me.Pnl_hk2003.Controls.Add(Me.Lbl_gm2033)
        Me.Pnl_hk2003.Controls.Add(Me.Lbl_gm2035)
        Me.Pnl_hk2003.Controls.Add(Me.Lbl_gm2034)
        Me.Pnl_hk2003.Controls.Add(Me.Label400)
        Me.Pnl_hk2003.Controls.Add(Me.Label401)
        Me.Pnl_hk2003.Location = New System.Drawing.Point(12, 10)
        Me.Pnl_hk2003.Name = "Pnl_hk2003"
        Me.Pnl_hk2003.Size = New System.Drawing.Size(211, 25)
        Me.Pnl_hk2003.TabIndex = 10
        '
        'Lbl_gm2033
        '
        Me.Lbl_gm2033.AutoSize = True
        Me.Lbl_gm2033.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_gm2033.Name = "Lbl_gm2033"
        Me.Lbl_gm2033.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2033.TabIndex = 5
        Me.Lbl_gm2033.Text = "***.***"
        '
        'Lbl_gm2035
        '
        Me.Lbl_gm2035.AutoSize = True
        Me.Lbl_gm2035.Location = New System.Drawing.Point(57, 8)
        Me.Lbl_gm2035.Name = "Lbl_gm2035"
        Me.Lbl_gm2035.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2035.TabIndex = 6
        Me.Lbl_gm2035.Text = "≦"
        '
        'Lbl_gm2034
        '
        Me.Lbl_gm2034.AutoSize = True
        Me.Lbl_gm2034.Location = New System.Drawing.Point(86, 8)
        Me.Lbl_gm2034.Name = "Lbl_gm2034"
        Me.Lbl_gm2034.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2034.TabIndex = 7
        Me.Lbl_gm2034.Text = "***.***"
        '
        'Label400
        '
        Me.Label400.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label400.Location = New System.Drawing.Point(182, 4)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(7, 9)
        Me.Label400.TabIndex = 10
        Me.Label400.Text = "2"
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(144, 7)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(53, 12)
        Me.Label401.TabIndex = 9
        Me.Label401.Text = "(N/mm  )"
        '
        'Panel137
        '
        Me.Panel137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel137.Controls.Add(Me.Cmb_hk002)
        Me.Panel137.Controls.Add(Me.Label411)
        Me.Panel137.Location = New System.Drawing.Point(365, 3)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(47, 46)
        Me.Panel137.TabIndex = 3
        '
        'Cmb_hk002
        '
        Me.Cmb_hk002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_hk002.FormattingEnabled = True
        Me.Cmb_hk002.Location = New System.Drawing.Point(-1, 25)
        Me.Cmb_hk002.Name = "Cmb_hk002"
        Me.Cmb_hk002.Size = New System.Drawing.Size(47, 20)
        Me.Cmb_hk002.TabIndex = 6
        '
        'Label411
        '
        Me.Label411.AutoSize = True
        Me.Label411.Location = New System.Drawing.Point(2, 7)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(41, 12)
        Me.Label411.TabIndex = 5
        Me.Label411.Text = "鉄筋径"
        '
        'Lbl_gm2032
        '
        Me.Lbl_gm2032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2032.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm2032.Name = "Lbl_gm2032"
        Me.Lbl_gm2032.Size = New System.Drawing.Size(240, 46)
        Me.Lbl_gm2032.TabIndex = 4
        Me.Lbl_gm2032.Text = "Label73"
        Me.Lbl_gm2032.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2004
        '
        Me.Pnl_gm2004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2004.Controls.Add(Me.Btn_gm219)
        Me.Pnl_gm2004.Controls.Add(Me.Btn_gm218)
        Me.Pnl_gm2004.Controls.Add(Me.Btn_gm217)
        Me.Pnl_gm2004.Controls.Add(Me.Btn_gm216)
        Me.Pnl_gm2004.Controls.Add(Me.Cmb_gm204)
        Me.Pnl_gm2004.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm2004.Name = "Pnl_gm2004"
        Me.Pnl_gm2004.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm2004.TabIndex = 0
        '
        'Btn_gm219
        '
        Me.Btn_gm219.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm219.Name = "Btn_gm219"
        Me.Btn_gm219.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm219.TabIndex = 8
        Me.Btn_gm219.Text = ">>"
        Me.Btn_gm219.UseVisualStyleBackColor = True
        '
        'Btn_gm218
        '
        Me.Btn_gm218.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm218.Name = "Btn_gm218"
        Me.Btn_gm218.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm218.TabIndex = 7
        Me.Btn_gm218.Text = ">"
        Me.Btn_gm218.UseVisualStyleBackColor = True
        '
        'Btn_gm217
        '
        Me.Btn_gm217.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm217.Name = "Btn_gm217"
        Me.Btn_gm217.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm217.TabIndex = 6
        Me.Btn_gm217.Text = "<"
        Me.Btn_gm217.UseVisualStyleBackColor = True
        '
        'Btn_gm216
        '
        Me.Btn_gm216.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm216.Name = "Btn_gm216"
        Me.Btn_gm216.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm216.TabIndex = 5
        Me.Btn_gm216.Text = "<<"
        Me.Btn_gm216.UseVisualStyleBackColor = True
        '
        'Cmb_gm204
        '
        Me.Cmb_gm204.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm204.FormattingEnabled = True
        Me.Cmb_gm204.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm204.Name = "Cmb_gm204"
        Me.Cmb_gm204.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm204.TabIndex = 1
        '
        'GridofRslt02
        '
        Me.GridofRslt02.AEC_Cell_Col_Flg = True
        Me.GridofRslt02.AEC_Cell_EditFlg = True
        Me.GridofRslt02.AEC_Cell_MAX_Value = 0
        Me.GridofRslt02.AEC_Cell_MIN_Value = 0
        Me.GridofRslt02.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt02.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt02.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt02.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRslt02.AEC_EnterFlg = False
        Me.GridofRslt02.AEC_GridName = ""
        Me.GridofRslt02.AEC_Gyo_CFlg = False
        Me.GridofRslt02.AEC_Gyo_Nmax = 0
        Me.GridofRslt02.AEC_HelpMsgCtl = Nothing
        Me.GridofRslt02.AEC_HelpMsgFlag = False
        Me.GridofRslt02.Aec_Img_Click_Flg = True
        Me.GridofRslt02.AEC_Img_Enb_Change = 0
        Me.GridofRslt02.AEC_KeyCmdDelFlg = False
        Me.GridofRslt02.AEC_LeaveEv_Flg = 0
        Me.GridofRslt02.AEC_LineMenuFlag = False
        Me.GridofRslt02.AEC_LineNoFlag = False
        Me.GridofRslt02.AEC_ReadOnly_Flg = False
        Me.GridofRslt02.AEC_RowCount = 0
        Me.GridofRslt02.AEC_SelectCellColor_Flg = False
        Me.GridofRslt02.AEC_Txt_Enb_Change = 0
        Me.GridofRslt02.AllowUserToAddRows = False
        Me.GridofRslt02.AllowUserToDeleteRows = False
        Me.GridofRslt02.AllowUserToResizeColumns = False
        Me.GridofRslt02.AllowUserToResizeRows = False
        Me.GridofRslt02.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofRslt02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt02.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofRslt02.Location = New System.Drawing.Point(7, 6)
        Me.GridofRslt02.Name = "GridofRslt02"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt02.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofRslt02.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRslt02.RowTemplate.Height = 18
        Me.GridofRslt02.ShowCellToolTips = False
        Me.GridofRslt02.Size = New System.Drawing.Size(572, 155)
        Me.GridofRslt02.TabIndex = 2
        '
        'Tab_P003
        '
        Me.Tab_P003.Controls.Add(Me.Tab_C003)
        Me.Tab_P003.Controls.Add(Me.GridofRslt03)
        Me.Tab_P003.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P003.Name = "Tab_P003"
        Me.Tab_P003.Size = New System.Drawing.Size(675, 450)
        Me.Tab_P003.TabIndex = 3
        Me.Tab_P003.Text = "法線直角方向2"
        Me.Tab_P003.UseVisualStyleBackColor = True
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P040)
        Me.Tab_C003.Controls.Add(Me.Tab_P041)
        Me.Tab_C003.Controls.Add(Me.Tab_P042)
        Me.Tab_C003.Controls.Add(Me.Tab_P043)
        Me.Tab_C003.Controls.Add(Me.Tab_P044)
        Me.Tab_C003.ItemSize = New System.Drawing.Size(131, 18)
        Me.Tab_C003.Location = New System.Drawing.Point(7, 167)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(662, 277)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 3
        '
        'Tab_P040
        '
        Me.Tab_P040.Controls.Add(Me.Panel24)
        Me.Tab_P040.Controls.Add(Me.Panel139)
        Me.Tab_P040.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P040.Name = "Tab_P040"
        Me.Tab_P040.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P040.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P040.TabIndex = 0
        Me.Tab_P040.Text = "応力・支持力"
        Me.Tab_P040.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Btn_gm323)
        Me.Panel24.Controls.Add(Me.Btn_gm322)
        Me.Panel24.Controls.Add(Me.Btn_gm321)
        Me.Panel24.Controls.Add(Me.Btn_gm320)
        Me.Panel24.Controls.Add(Me.Lbl_gmKnt3000)
        Me.Panel24.Location = New System.Drawing.Point(122, 220)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(204, 23)
        Me.Panel24.TabIndex = 6
        '
        'Btn_gm323
        '
        Me.Btn_gm323.Location = New System.Drawing.Point(144, -1)
        Me.Btn_gm323.Name = "Btn_gm323"
        Me.Btn_gm323.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm323.TabIndex = 12
        Me.Btn_gm323.Text = ">>"
        Me.Btn_gm323.UseVisualStyleBackColor = True
        '
        'Btn_gm322
        '
        Me.Btn_gm322.Location = New System.Drawing.Point(113, -1)
        Me.Btn_gm322.Name = "Btn_gm322"
        Me.Btn_gm322.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm322.TabIndex = 11
        Me.Btn_gm322.Text = ">"
        Me.Btn_gm322.UseVisualStyleBackColor = True
        '
        'Btn_gm321
        '
        Me.Btn_gm321.Location = New System.Drawing.Point(82, -1)
        Me.Btn_gm321.Name = "Btn_gm321"
        Me.Btn_gm321.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm321.TabIndex = 10
        Me.Btn_gm321.Text = "<"
        Me.Btn_gm321.UseVisualStyleBackColor = True
        '
        'Btn_gm320
        '
        Me.Btn_gm320.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm320.Name = "Btn_gm320"
        Me.Btn_gm320.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm320.TabIndex = 9
        Me.Btn_gm320.Text = "<<"
        Me.Btn_gm320.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt3000
        '
        Me.Lbl_gmKnt3000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt3000.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt3000.Name = "Lbl_gmKnt3000"
        Me.Lbl_gmKnt3000.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt3000.TabIndex = 6
        Me.Lbl_gmKnt3000.Text = "14/14"
        Me.Lbl_gmKnt3000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel139
        '
        Me.Panel139.Controls.Add(Me.Pnl_ys300)
        Me.Panel139.Controls.Add(Me.Panel143)
        Me.Panel139.Controls.Add(Me.Panel144)
        Me.Panel139.Controls.Add(Me.Lbl_gm3006)
        Me.Panel139.Controls.Add(Me.Lbl_gm3001)
        Me.Panel139.Controls.Add(Me.Label436)
        Me.Panel139.Controls.Add(Me.Label437)
        Me.Panel139.Controls.Add(Me.Label438)
        Me.Panel139.Controls.Add(Me.Lbl_gm3000)
        Me.Panel139.Controls.Add(Me.Pnl_gm3000)
        Me.Panel139.Controls.Add(Me.Panel146)
        Me.Panel139.Location = New System.Drawing.Point(122, 6)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(415, 206)
        Me.Panel139.TabIndex = 4
        '
        'Pnl_ys300
        '
        Me.Pnl_ys300.Controls.Add(Me.Label414)
        Me.Pnl_ys300.Controls.Add(Me.Panel141)
        Me.Pnl_ys300.Controls.Add(Me.Label419)
        Me.Pnl_ys300.Controls.Add(Me.Panel142)
        Me.Pnl_ys300.Controls.Add(Me.Label424)
        Me.Pnl_ys300.Location = New System.Drawing.Point(3, 156)
        Me.Pnl_ys300.Name = "Pnl_ys300"
        Me.Pnl_ys300.Size = New System.Drawing.Size(433, 45)
        Me.Pnl_ys300.TabIndex = 17
        '
        'Label414
        '
        Me.Label414.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label414.Location = New System.Drawing.Point(0, 0)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(124, 37)
        Me.Label414.TabIndex = 12
        Me.Label414.Text = "溶接の検討"
        Me.Label414.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel141
        '
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.Label415)
        Me.Panel141.Controls.Add(Me.Lbl_gm3014)
        Me.Panel141.Controls.Add(Me.Lbl_gm3015)
        Me.Panel141.Controls.Add(Me.Lbl_gm3013)
        Me.Panel141.Location = New System.Drawing.Point(189, 18)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(220, 19)
        Me.Panel141.TabIndex = 16
        '
        'Label415
        '
        Me.Label415.AutoSize = True
        Me.Label415.Location = New System.Drawing.Point(163, 3)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(31, 12)
        Me.Label415.TabIndex = 8
        Me.Label415.Text = "(mm)"
        '
        'Lbl_gm3014
        '
        Me.Lbl_gm3014.AutoSize = True
        Me.Lbl_gm3014.Location = New System.Drawing.Point(98, 2)
        Me.Lbl_gm3014.Name = "Lbl_gm3014"
        Me.Lbl_gm3014.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3014.TabIndex = 7
        Me.Lbl_gm3014.Text = "***.***"
        '
        'Lbl_gm3015
        '
        Me.Lbl_gm3015.AutoSize = True
        Me.Lbl_gm3015.Location = New System.Drawing.Point(69, 2)
        Me.Lbl_gm3015.Name = "Lbl_gm3015"
        Me.Lbl_gm3015.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3015.TabIndex = 6
        Me.Lbl_gm3015.Text = "≦"
        '
        'Lbl_gm3013
        '
        Me.Lbl_gm3013.AutoSize = True
        Me.Lbl_gm3013.Location = New System.Drawing.Point(15, 2)
        Me.Lbl_gm3013.Name = "Lbl_gm3013"
        Me.Lbl_gm3013.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3013.TabIndex = 5
        Me.Lbl_gm3013.Text = "***.***"
        '
        'Label419
        '
        Me.Label419.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label419.Location = New System.Drawing.Point(123, 0)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(67, 19)
        Me.Label419.TabIndex = 13
        Me.Label419.Text = "上部"
        Me.Label419.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel142
        '
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel142.Controls.Add(Me.Label420)
        Me.Panel142.Controls.Add(Me.Lbl_gm3011)
        Me.Panel142.Controls.Add(Me.Lbl_gm3012)
        Me.Panel142.Controls.Add(Me.Lbl_gm3010)
        Me.Panel142.Location = New System.Drawing.Point(189, 0)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(220, 19)
        Me.Panel142.TabIndex = 15
        '
        'Label420
        '
        Me.Label420.AutoSize = True
        Me.Label420.Location = New System.Drawing.Point(163, 3)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(31, 12)
        Me.Label420.TabIndex = 8
        Me.Label420.Text = "(mm)"
        '
        'Lbl_gm3011
        '
        Me.Lbl_gm3011.AutoSize = True
        Me.Lbl_gm3011.Location = New System.Drawing.Point(98, 2)
        Me.Lbl_gm3011.Name = "Lbl_gm3011"
        Me.Lbl_gm3011.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3011.TabIndex = 7
        Me.Lbl_gm3011.Text = "***.***"
        '
        'Lbl_gm3012
        '
        Me.Lbl_gm3012.AutoSize = True
        Me.Lbl_gm3012.Location = New System.Drawing.Point(69, 2)
        Me.Lbl_gm3012.Name = "Lbl_gm3012"
        Me.Lbl_gm3012.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3012.TabIndex = 6
        Me.Lbl_gm3012.Text = "≦"
        '
        'Lbl_gm3010
        '
        Me.Lbl_gm3010.AutoSize = True
        Me.Lbl_gm3010.Location = New System.Drawing.Point(15, 2)
        Me.Lbl_gm3010.Name = "Lbl_gm3010"
        Me.Lbl_gm3010.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3010.TabIndex = 5
        Me.Lbl_gm3010.Text = "***.***"
        '
        'Label424
        '
        Me.Label424.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label424.Location = New System.Drawing.Point(123, 18)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(67, 19)
        Me.Label424.TabIndex = 14
        Me.Label424.Text = "下部"
        Me.Label424.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel143
        '
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.Label425)
        Me.Panel143.Controls.Add(Me.Lbl_gm3008)
        Me.Panel143.Controls.Add(Me.Lbl_gm3009)
        Me.Panel143.Controls.Add(Me.Lbl_gm3007)
        Me.Panel143.Location = New System.Drawing.Point(192, 120)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(220, 37)
        Me.Panel143.TabIndex = 11
        '
        'Label425
        '
        Me.Label425.AutoSize = True
        Me.Label425.Location = New System.Drawing.Point(167, 21)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(27, 12)
        Me.Label425.TabIndex = 8
        Me.Label425.Text = "(kN)"
        '
        'Lbl_gm3008
        '
        Me.Lbl_gm3008.AutoSize = True
        Me.Lbl_gm3008.Location = New System.Drawing.Point(69, 21)
        Me.Lbl_gm3008.Name = "Lbl_gm3008"
        Me.Lbl_gm3008.Size = New System.Drawing.Size(71, 12)
        Me.Lbl_gm3008.TabIndex = 7
        Me.Lbl_gm3008.Text = "R = ****.***"
        '
        'Lbl_gm3009
        '
        Me.Lbl_gm3009.AutoSize = True
        Me.Lbl_gm3009.Location = New System.Drawing.Point(15, 21)
        Me.Lbl_gm3009.Name = "Lbl_gm3009"
        Me.Lbl_gm3009.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3009.TabIndex = 6
        Me.Lbl_gm3009.Text = "≦"
        '
        'Lbl_gm3007
        '
        Me.Lbl_gm3007.AutoSize = True
        Me.Lbl_gm3007.Location = New System.Drawing.Point(15, 4)
        Me.Lbl_gm3007.Name = "Lbl_gm3007"
        Me.Lbl_gm3007.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm3007.TabIndex = 5
        Me.Lbl_gm3007.Text = "Ra = ****.***"
        '
        'Panel144
        '
        Me.Panel144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel144.Controls.Add(Me.Lbl_nm3001)
        Me.Panel144.Controls.Add(Me.Lbl_gm3003)
        Me.Panel144.Controls.Add(Me.Lbl_gm3004)
        Me.Panel144.Controls.Add(Me.Lbl_gm3002)
        Me.Panel144.Controls.Add(Me.Lbl_nm3000)
        Me.Panel144.Location = New System.Drawing.Point(192, 48)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(220, 37)
        Me.Panel144.TabIndex = 10
        '
        'Lbl_nm3001
        '
        Me.Lbl_nm3001.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm3001.Location = New System.Drawing.Point(182, 5)
        Me.Lbl_nm3001.Name = "Lbl_nm3001"
        Me.Lbl_nm3001.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm3001.TabIndex = 7
        Me.Lbl_nm3001.Text = "2"
        '
        'Lbl_gm3003
        '
        Me.Lbl_gm3003.AutoSize = True
        Me.Lbl_gm3003.Location = New System.Drawing.Point(98, 13)
        Me.Lbl_gm3003.Name = "Lbl_gm3003"
        Me.Lbl_gm3003.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3003.TabIndex = 7
        Me.Lbl_gm3003.Text = "***.***"
        '
        'Lbl_gm3004
        '
        Me.Lbl_gm3004.AutoSize = True
        Me.Lbl_gm3004.Location = New System.Drawing.Point(69, 13)
        Me.Lbl_gm3004.Name = "Lbl_gm3004"
    End Sub

End Class
