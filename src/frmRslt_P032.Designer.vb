Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.Panel104.Controls.Add(Me.Lbl_gk2011)
        Me.Panel104.Controls.Add(Me.Lbl_nm2024)
        Me.Panel104.Controls.Add(Me.ShapeContainer33)
        Me.Panel104.Location = New System.Drawing.Point(204, 60)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(205, 25)
        Me.Panel104.TabIndex = 16
        '
        'Lbl_nm2025
        '
        Me.Lbl_nm2025.AutoSize = True
        Me.Lbl_nm2025.Location = New System.Drawing.Point(149, 7)
        Me.Lbl_nm2025.Name = "Lbl_nm2025"
        Me.Lbl_nm2025.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm2025.TabIndex = 10
        Me.Lbl_nm2025.Text = "(m)"
        '
        'Lbl_gk2010
        '
        Me.Lbl_gk2010.AutoSize = True
        Me.Lbl_gk2010.Location = New System.Drawing.Point(116, 7)
        Me.Lbl_gk2010.Name = "Lbl_gk2010"
        Me.Lbl_gk2010.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk2010.TabIndex = 8
        Me.Lbl_gk2010.Text = "1.000"
        '
        'Lbl_gk2009
        '
        Me.Lbl_gk2009.AutoSize = True
        Me.Lbl_gk2009.Location = New System.Drawing.Point(47, 7)
        Me.Lbl_gk2009.Name = "Lbl_gk2009"
        Me.Lbl_gk2009.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk2009.TabIndex = 7
        Me.Lbl_gk2009.Text = "01.000"
        '
        'Lbl_gk2011
        '
        Me.Lbl_gk2011.AutoSize = True
        Me.Lbl_gk2011.Location = New System.Drawing.Point(93, 7)
        Me.Lbl_gk2011.Name = "Lbl_gk2011"
        Me.Lbl_gk2011.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk2011.TabIndex = 6
        Me.Lbl_gk2011.Text = "≦"
        '
        'Lbl_nm2024
        '
        Me.Lbl_nm2024.AutoSize = True
        Me.Lbl_nm2024.Location = New System.Drawing.Point(12, 7)
        Me.Lbl_nm2024.Name = "Lbl_nm2024"
        Me.Lbl_nm2024.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm2024.TabIndex = 5
        Me.Lbl_nm2024.Text = "L ="
        '
        'ShapeContainer33
        '
        Me.ShapeContainer33.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer33.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer33.Name = "ShapeContainer33"
        Me.ShapeContainer33.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2013})
        Me.ShapeContainer33.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer33.TabIndex = 11
        Me.ShapeContainer33.TabStop = False
        '
        'Lin_gm2013
        '
        Me.Lin_gm2013.Name = "Lin_gm2013"
        Me.Lin_gm2013.X1 = 0
        Me.Lin_gm2013.X2 = 203
        Me.Lin_gm2013.Y1 = 22
        Me.Lin_gm2013.Y2 = 0
        '
        'Label285
        '
        Me.Label285.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label285.Location = New System.Drawing.Point(204, 0)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(205, 19)
        Me.Label285.TabIndex = 12
        Me.Label285.Text = "引き抜きせん断に関する照査"
        Me.Label285.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label286
        '
        Me.Label286.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label286.Location = New System.Drawing.Point(204, 42)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(205, 19)
        Me.Label286.TabIndex = 15
        Me.Label286.Text = "杭頭モーメントに対する照査"
        Me.Label286.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel105
        '
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.Lbl_gk2004)
        Me.Panel105.Controls.Add(Me.Lbl_gk2003)
        Me.Panel105.Controls.Add(Me.Lbl_gk2005)
        Me.Panel105.Controls.Add(Me.Lbl_nm2021)
        Me.Panel105.Controls.Add(Me.ShapeContainer32)
        Me.Panel105.Location = New System.Drawing.Point(204, 18)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(205, 25)
        Me.Panel105.TabIndex = 13
        '
        'Lbl_gk2004
        '
        Me.Lbl_gk2004.AutoSize = True
        Me.Lbl_gk2004.Location = New System.Drawing.Point(167, 7)
        Me.Lbl_gk2004.Name = "Lbl_gk2004"
        Me.Lbl_gk2004.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk2004.TabIndex = 8
        Me.Lbl_gk2004.Text = "1.000"
        '
        'Lbl_gk2003
        '
        Me.Lbl_gk2003.AutoSize = True
        Me.Lbl_gk2003.Location = New System.Drawing.Point(98, 7)
        Me.Lbl_gk2003.Name = "Lbl_gk2003"
        Me.Lbl_gk2003.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk2003.TabIndex = 7
        Me.Lbl_gk2003.Text = "01.000"
        '
        'Lbl_gk2005
        '
        Me.Lbl_gk2005.AutoSize = True
        Me.Lbl_gk2005.Location = New System.Drawing.Point(144, 7)
        Me.Lbl_gk2005.Name = "Lbl_gk2005"
        Me.Lbl_gk2005.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk2005.TabIndex = 6
        Me.Lbl_gk2005.Text = "≦"
        '
        'Lbl_nm2021
        '
        Me.Lbl_nm2021.AutoSize = True
        Me.Lbl_nm2021.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_nm2021.Name = "Lbl_nm2021"
        Me.Lbl_nm2021.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm2021.TabIndex = 5
        Me.Lbl_nm2021.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer32
        '
        Me.ShapeContainer32.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer32.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer32.Name = "ShapeContainer32"
        Me.ShapeContainer32.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2011})
        Me.ShapeContainer32.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer32.TabIndex = 9
        Me.ShapeContainer32.TabStop = False
        '
        'Lin_gm2011
        '
        Me.Lin_gm2011.Name = "Lin_gm2011"
        Me.Lin_gm2011.X1 = 0
        Me.Lin_gm2011.X2 = 203
        Me.Lin_gm2011.Y1 = 22
        Me.Lin_gm2011.Y2 = 0
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Lbl_nm2023)
        Me.Panel106.Controls.Add(Me.Lbl_gk2007)
        Me.Panel106.Controls.Add(Me.Lbl_gk2006)
        Me.Panel106.Controls.Add(Me.Lbl_gk2008)
        Me.Panel106.Controls.Add(Me.Lbl_nm2022)
        Me.Panel106.Controls.Add(Me.ShapeContainer31)
        Me.Panel106.Location = New System.Drawing.Point(0, 60)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(205, 25)
        Me.Panel106.TabIndex = 14
        '
        'Lbl_nm2023
        '
        Me.Lbl_nm2023.AutoSize = True
        Me.Lbl_nm2023.Location = New System.Drawing.Point(149, 7)
        Me.Lbl_nm2023.Name = "Lbl_nm2023"
        Me.Lbl_nm2023.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm2023.TabIndex = 9
        Me.Lbl_nm2023.Text = "(m)"
        '
        'Lbl_gk2007
        '
        Me.Lbl_gk2007.AutoSize = True
        Me.Lbl_gk2007.Location = New System.Drawing.Point(116, 7)
        Me.Lbl_gk2007.Name = "Lbl_gk2007"
        Me.Lbl_gk2007.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk2007.TabIndex = 8
        Me.Lbl_gk2007.Text = "1.000"
        '
        'Lbl_gk2006
        '
        Me.Lbl_gk2006.AutoSize = True
        Me.Lbl_gk2006.Location = New System.Drawing.Point(47, 7)
        Me.Lbl_gk2006.Name = "Lbl_gk2006"
        Me.Lbl_gk2006.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk2006.TabIndex = 7
        Me.Lbl_gk2006.Text = "01.000"
        '
        'Lbl_gk2008
        '
        Me.Lbl_gk2008.AutoSize = True
        Me.Lbl_gk2008.Location = New System.Drawing.Point(93, 7)
        Me.Lbl_gk2008.Name = "Lbl_gk2008"
        Me.Lbl_gk2008.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk2008.TabIndex = 6
        Me.Lbl_gk2008.Text = "≦"
        '
        'Lbl_nm2022
        '
        Me.Lbl_nm2022.AutoSize = True
        Me.Lbl_nm2022.Location = New System.Drawing.Point(12, 7)
        Me.Lbl_nm2022.Name = "Lbl_nm2022"
        Me.Lbl_nm2022.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm2022.TabIndex = 5
        Me.Lbl_nm2022.Text = "L ="
        '
        'ShapeContainer31
        '
        Me.ShapeContainer31.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer31.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer31.Name = "ShapeContainer31"
        Me.ShapeContainer31.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2012})
        Me.ShapeContainer31.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer31.TabIndex = 10
        Me.ShapeContainer31.TabStop = False
        '
        'Lin_gm2012
        '
        Me.Lin_gm2012.Name = "Lin_gm2012"
        Me.Lin_gm2012.X1 = 0
        Me.Lin_gm2012.X2 = 203
        Me.Lin_gm2012.Y1 = 22
        Me.Lin_gm2012.Y2 = 0
        '
        'Pnl_kt2000
        '
        Me.Pnl_kt2000.Controls.Add(Me.Lbl_ky2000)
        Me.Pnl_kt2000.Controls.Add(Me.Panel114)
        Me.Pnl_kt2000.Controls.Add(Me.Label327)
        Me.Pnl_kt2000.Controls.Add(Me.Label328)
        Me.Pnl_kt2000.Controls.Add(Me.Panel113)
        Me.Pnl_kt2000.Controls.Add(Me.Label334)
        Me.Pnl_kt2000.Controls.Add(Me.Panel116)
        Me.Pnl_kt2000.Controls.Add(Me.Label340)
        Me.Pnl_kt2000.Controls.Add(Me.Label341)
        Me.Pnl_kt2000.Controls.Add(Me.Panel117)
        Me.Pnl_kt2000.Controls.Add(Me.Label347)
        Me.Pnl_kt2000.Controls.Add(Me.Panel118)
        Me.Pnl_kt2000.Controls.Add(Me.Label353)
        Me.Pnl_kt2000.Controls.Add(Me.Panel119)
        Me.Pnl_kt2000.Location = New System.Drawing.Point(8, 54)
        Me.Pnl_kt2000.Name = "Pnl_kt2000"
        Me.Pnl_kt2000.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt2000.TabIndex = 21
        '
        'Lbl_ky2000
        '
        Me.Lbl_ky2000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ky2000.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_ky2000.Name = "Lbl_ky2000"
        Me.Lbl_ky2000.Size = New System.Drawing.Size(116, 55)
        Me.Lbl_ky2000.TabIndex = 27
        Me.Lbl_ky2000.Text = "押込み力に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Lbl_ky2000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel114
        '
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.Lbl_nm2063)
        Me.Panel114.Controls.Add(Me.Lbl_ky2005)
        Me.Panel114.Controls.Add(Me.Lbl_ky2006)
        Me.Panel114.Controls.Add(Me.Lbl_ky2004)
        Me.Panel114.Controls.Add(Me.ShapeContainer63)
        Me.Panel114.Controls.Add(Me.Lbl_nm2062)
        Me.Panel114.Location = New System.Drawing.Point(261, 18)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(147, 37)
        Me.Panel114.TabIndex = 26
        '
        'Lbl_nm2063
        '
        Me.Lbl_nm2063.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2063.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm2063.Name = "Lbl_nm2063"
        Me.Lbl_nm2063.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm2063.TabIndex = 10
        Me.Lbl_nm2063.Text = "2"
        '
        'Lbl_ky2005
        '
        Me.Lbl_ky2005.AutoSize = True
        Me.Lbl_ky2005.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky2005.Name = "Lbl_ky2005"
        Me.Lbl_ky2005.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky2005.TabIndex = 9
        Me.Lbl_ky2005.Text = "τv = **.**"
        '
        'Lbl_ky2006
        '
        Me.Lbl_ky2006.AutoSize = True
        Me.Lbl_ky2006.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky2006.Name = "Lbl_ky2006"
        Me.Lbl_ky2006.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky2006.TabIndex = 6
        Me.Lbl_ky2006.Text = "≦"
        '
        'Lbl_ky2004
        '
        Me.Lbl_ky2004.AutoSize = True
        Me.Lbl_ky2004.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky2004.Name = "Lbl_ky2004"
        Me.Lbl_ky2004.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky2004.TabIndex = 5
        Me.Lbl_ky2004.Text = "τa = **.**"
        '
        'ShapeContainer63
        '
        Me.ShapeContainer63.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer63.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer63.Name = "ShapeContainer63"
        Me.ShapeContainer63.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2021})
        Me.ShapeContainer63.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer63.TabIndex = 12
        Me.ShapeContainer63.TabStop = False
        '
        'Lin_gm2021
        '
        Me.Lin_gm2021.Name = "Lin_gm2021"
        Me.Lin_gm2021.X1 = -1
        Me.Lin_gm2021.X2 = 146
        Me.Lin_gm2021.Y1 = 34
        Me.Lin_gm2021.Y2 = -1
        '
        'Lbl_nm2062
        '
        Me.Lbl_nm2062.AutoSize = True
        Me.Lbl_nm2062.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm2062.Name = "Lbl_nm2062"
        Me.Lbl_nm2062.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm2062.TabIndex = 11
        Me.Lbl_nm2062.Text = "(N/mm )"
        '
        'Label327
        '
        Me.Label327.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label327.Location = New System.Drawing.Point(261, 0)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(147, 19)
        Me.Label327.TabIndex = 25
        Me.Label327.Text = "上部工のせん断応力度"
        Me.Label327.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label328
        '
        Me.Label328.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label328.Location = New System.Drawing.Point(115, 0)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(147, 19)
        Me.Label328.TabIndex = 24
        Me.Label328.Text = "上部工の垂直支圧応力度"
        Me.Label328.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel113
        '
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.Lbl_nm2061)
        Me.Panel113.Controls.Add(Me.Lbl_ky2002)
        Me.Panel113.Controls.Add(Me.Lbl_ky2003)
        Me.Panel113.Controls.Add(Me.Lbl_ky2001)
        Me.Panel113.Controls.Add(Me.ShapeContainer76)
        Me.Panel113.Controls.Add(Me.Lbl_nm2060)
        Me.Panel113.Location = New System.Drawing.Point(115, 18)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(147, 37)
        Me.Panel113.TabIndex = 23
        '
        'Lbl_nm2061
        '
        Me.Lbl_nm2061.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2061.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm2061.Name = "Lbl_nm2061"
        Me.Lbl_nm2061.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm2061.TabIndex = 10
        Me.Lbl_nm2061.Text = "2"
        '
        'Lbl_ky2002
        '
        Me.Lbl_ky2002.AutoSize = True
        Me.Lbl_ky2002.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky2002.Name = "Lbl_ky2002"
        Me.Lbl_ky2002.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky2002.TabIndex = 9
        Me.Lbl_ky2002.Text = "σcv = **.**"
        '
        'Lbl_ky2003
        '
        Me.Lbl_ky2003.AutoSize = True
        Me.Lbl_ky2003.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky2003.Name = "Lbl_ky2003"
        Me.Lbl_ky2003.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky2003.TabIndex = 6
        Me.Lbl_ky2003.Text = "≦"
        '
        'Lbl_ky2001
        '
        Me.Lbl_ky2001.AutoSize = True
        Me.Lbl_ky2001.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky2001.Name = "Lbl_ky2001"
        Me.Lbl_ky2001.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky2001.TabIndex = 5
        Me.Lbl_ky2001.Text = "σca = **.**"
        '
        'ShapeContainer76
        '
        Me.ShapeContainer76.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer76.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer76.Name = "ShapeContainer76"
        Me.ShapeContainer76.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2020})
        Me.ShapeContainer76.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer76.TabIndex = 12
        Me.ShapeContainer76.TabStop = False
        '
        'Lin_gm2020
        '
        Me.Lin_gm2020.Name = "Lin_gm2020"
        Me.Lin_gm2020.X1 = -1
        Me.Lin_gm2020.X2 = 146
        Me.Lin_gm2020.Y1 = 34
        Me.Lin_gm2020.Y2 = -1
        '
        'Lbl_nm2060
        '
        Me.Lbl_nm2060.AutoSize = True
        Me.Lbl_nm2060.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm2060.Name = "Lbl_nm2060"
        Me.Lbl_nm2060.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm2060.TabIndex = 11
        Me.Lbl_nm2060.Text = "(N/mm )"
        '
        'Label334
        '
        Me.Label334.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label334.Location = New System.Drawing.Point(0, 90)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(116, 55)
        Me.Label334.TabIndex = 22
        Me.Label334.Text = "水平力及び" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメントに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Label334.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel116
        '
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel116.Controls.Add(Me.Lbl_nm2071)
        Me.Panel116.Controls.Add(Me.Lbl_ky2017)
        Me.Panel116.Controls.Add(Me.Lbl_ky2018)
        Me.Panel116.Controls.Add(Me.Lbl_ky2016)
        Me.Panel116.Controls.Add(Me.ShapeContainer65)
        Me.Panel116.Controls.Add(Me.Lbl_nm2070)
        Me.Panel116.Location = New System.Drawing.Point(261, 108)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(147, 37)
        Me.Panel116.TabIndex = 21
        '
        'Lbl_nm2071
        '
        Me.Lbl_nm2071.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2071.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm2071.Name = "Lbl_nm2071"
        Me.Lbl_nm2071.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm2071.TabIndex = 10
        Me.Lbl_nm2071.Text = "2"
        '
        'Lbl_ky2017
        '
        Me.Lbl_ky2017.AutoSize = True
        Me.Lbl_ky2017.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky2017.Name = "Lbl_ky2017"
        Me.Lbl_ky2017.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky2017.TabIndex = 9
        Me.Lbl_ky2017.Text = "τh = **.**"
        '
        'Lbl_ky2018
        '
        Me.Lbl_ky2018.AutoSize = True
        Me.Lbl_ky2018.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky2018.Name = "Lbl_ky2018"
        Me.Lbl_ky2018.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky2018.TabIndex = 6
        Me.Lbl_ky2018.Text = "≦"
        '
        'Lbl_ky2016
        '
        Me.Lbl_ky2016.AutoSize = True
        Me.Lbl_ky2016.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky2016.Name = "Lbl_ky2016"
        Me.Lbl_ky2016.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky2016.TabIndex = 5
        Me.Lbl_ky2016.Text = "τa = **.**"
        '
        'ShapeContainer65
        '
        Me.ShapeContainer65.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer65.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer65.Name = "ShapeContainer65"
        Me.ShapeContainer65.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2025})
        Me.ShapeContainer65.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer65.TabIndex = 12
        Me.ShapeContainer65.TabStop = False
        '
        'Lin_gm2025
        '
        Me.Lin_gm2025.Name = "Lin_gm2025"
        Me.Lin_gm2025.X1 = -1
        Me.Lin_gm2025.X2 = 146
        Me.Lin_gm2025.Y1 = 34
        Me.Lin_gm2025.Y2 = -1
        '
        'Lbl_nm2070
        '
        Me.Lbl_nm2070.AutoSize = True
        Me.Lbl_nm2070.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm2070.Name = "Lbl_nm2070"
        Me.Lbl_nm2070.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm2070.TabIndex = 11
        Me.Lbl_nm2070.Text = "(N/mm )"
        '
        'Label340
        '
        Me.Label340.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label340.Location = New System.Drawing.Point(261, 90)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(147, 19)
        Me.Label340.TabIndex = 20
        Me.Label340.Text = "上部工の水平支圧応力度"
        Me.Label340.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label341
        '
        Me.Label341.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label341.Location = New System.Drawing.Point(115, 90)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(147, 19)
        Me.Label341.TabIndex = 19
        Me.Label341.Text = "上部工の垂直支圧応力度"
        Me.Label341.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel117
        '
        Me.Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel117.Controls.Add(Me.Lbl_nm2069)
        Me.Panel117.Controls.Add(Me.Lbl_ky2014)
        Me.Panel117.Controls.Add(Me.Lbl_ky2015)
        Me.Panel117.Controls.Add(Me.Lbl_ky2013)
        Me.Panel117.Controls.Add(Me.ShapeContainer64)
        Me.Panel117.Controls.Add(Me.Lbl_nm2068)
        Me.Panel117.Location = New System.Drawing.Point(115, 108)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(147, 37)
        Me.Panel117.TabIndex = 18
        '
        'Lbl_nm2069
        '
        Me.Lbl_nm2069.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2069.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm2069.Name = "Lbl_nm2069"
        Me.Lbl_nm2069.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm2069.TabIndex = 10
        Me.Lbl_nm2069.Text = "2"
        '
        'Lbl_ky2014
        '
        Me.Lbl_ky2014.AutoSize = True
        Me.Lbl_ky2014.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky2014.Name = "Lbl_ky2014"
        Me.Lbl_ky2014.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky2014.TabIndex = 9
        Me.Lbl_ky2014.Text = "σch = **.**"
        '
        'Lbl_ky2015
        '
        Me.Lbl_ky2015.AutoSize = True
        Me.Lbl_ky2015.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky2015.Name = "Lbl_ky2015"
        Me.Lbl_ky2015.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky2015.TabIndex = 6
        Me.Lbl_ky2015.Text = "≦"
        '
        'Lbl_ky2013
        '
        Me.Lbl_ky2013.AutoSize = True
        Me.Lbl_ky2013.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky2013.Name = "Lbl_ky2013"
        Me.Lbl_ky2013.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky2013.TabIndex = 5
        Me.Lbl_ky2013.Text = "σca = **.**"
        '
        'ShapeContainer64
        '
        Me.ShapeContainer64.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer64.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer64.Name = "ShapeContainer64"
        Me.ShapeContainer64.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2024})
        Me.ShapeContainer64.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer64.TabIndex = 12
        Me.ShapeContainer64.TabStop = False
        '
        'Lin_gm2024
        '
        Me.Lin_gm2024.Name = "Lin_gm2024"
        Me.Lin_gm2024.X1 = -1
        Me.Lin_gm2024.X2 = 146
        Me.Lin_gm2024.Y1 = 34
        Me.Lin_gm2024.Y2 = -1
        '
        'Lbl_nm2068
        '
        Me.Lbl_nm2068.AutoSize = True
        Me.Lbl_nm2068.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm2068.Name = "Lbl_nm2068"
        Me.Lbl_nm2068.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm2068.TabIndex = 11
        Me.Lbl_nm2068.Text = "(N/mm )"
        '
        'Label347
        '
        Me.Label347.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label347.Location = New System.Drawing.Point(0, 54)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(205, 19)
        Me.Label347.TabIndex = 8
        Me.Label347.Text = "軸方向力に対する照査"
        Me.Label347.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel118
        '
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.Lbl_nm2067)
        Me.Panel118.Controls.Add(Me.Lbl_ky2011)
        Me.Panel118.Controls.Add(Me.Lbl_ky2010)
        Me.Panel118.Controls.Add(Me.Lbl_ky2012)
        Me.Panel118.Controls.Add(Me.Lbl_nm2066)
        Me.Panel118.Controls.Add(Me.ShapeContainer51)
        Me.Panel118.Location = New System.Drawing.Point(204, 72)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(204, 19)
        Me.Panel118.TabIndex = 16
        '
        'Lbl_nm2067
        '
        Me.Lbl_nm2067.AutoSize = True
        Me.Lbl_nm2067.Location = New System.Drawing.Point(149, 3)
        Me.Lbl_nm2067.Name = "Lbl_nm2067"
        Me.Lbl_nm2067.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm2067.TabIndex = 10
        Me.Lbl_nm2067.Text = "(m)"
        '
        'Lbl_ky2011
        '
        Me.Lbl_ky2011.AutoSize = True
        Me.Lbl_ky2011.Location = New System.Drawing.Point(116, 3)
        Me.Lbl_ky2011.Name = "Lbl_ky2011"
        Me.Lbl_ky2011.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_ky2011.TabIndex = 8
        Me.Lbl_ky2011.Text = "1.000"
        '
        'Lbl_ky2010
        '
        Me.Lbl_ky2010.AutoSize = True
        Me.Lbl_ky2010.Location = New System.Drawing.Point(47, 3)
        Me.Lbl_ky2010.Name = "Lbl_ky2010"
        Me.Lbl_ky2010.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_ky2010.TabIndex = 7
        Me.Lbl_ky2010.Text = "01.000"
        '
        'Lbl_ky2012
        '
        Me.Lbl_ky2012.AutoSize = True
        Me.Lbl_ky2012.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_ky2012.Name = "Lbl_ky2012"
        Me.Lbl_ky2012.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky2012.TabIndex = 6
        Me.Lbl_ky2012.Text = "≦"
        '
        'Lbl_nm2066
        '
        Me.Lbl_nm2066.AutoSize = True
        Me.Lbl_nm2066.Location = New System.Drawing.Point(12, 3)
        Me.Lbl_nm2066.Name = "Lbl_nm2066"
        Me.Lbl_nm2066.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm2066.TabIndex = 5
        Me.Lbl_nm2066.Text = "L ="
        '
        'ShapeContainer51
        '
        Me.ShapeContainer51.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer51.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer51.Name = "ShapeContainer51"
        Me.ShapeContainer51.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2023})
        Me.ShapeContainer51.Size = New System.Drawing.Size(202, 17)
        Me.ShapeContainer51.TabIndex = 11
        Me.ShapeContainer51.TabStop = False
        '
        'Lin_gm2023
        '
        Me.Lin_gm2023.Name = "Lin_gm2023"
        Me.Lin_gm2023.X1 = -1
        Me.Lin_gm2023.X2 = 203
        Me.Lin_gm2023.Y1 = 16
        Me.Lin_gm2023.Y2 = 0
        '
        'Label353
        '
        Me.Label353.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label353.Location = New System.Drawing.Point(204, 54)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(204, 19)
        Me.Label353.TabIndex = 15
        Me.Label353.Text = "杭頭モーメントに対する照査"
        Me.Label353.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.Lbl_nm2065)
        Me.Panel119.Controls.Add(Me.Lbl_ky2008)
        Me.Panel119.Controls.Add(Me.Lbl_ky2007)
        Me.Panel119.Controls.Add(Me.Lbl_ky2009)
        Me.Panel119.Controls.Add(Me.Lbl_nm2064)
        Me.Panel119.Controls.Add(Me.ShapeContainer50)
        Me.Panel119.Location = New System.Drawing.Point(0, 72)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(205, 19)
        Me.Panel119.TabIndex = 14
        '
        'Lbl_nm2065
        '
        Me.Lbl_nm2065.AutoSize = True
        Me.Lbl_nm2065.Location = New System.Drawing.Point(149, 2)
        Me.Lbl_nm2065.Name = "Lbl_nm2065"
        Me.Lbl_nm2065.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm2065.TabIndex = 9
        Me.Lbl_nm2065.Text = "(m)"
        '
        'Lbl_ky2008
        '
        Me.Lbl_ky2008.AutoSize = True
        Me.Lbl_ky2008.Location = New System.Drawing.Point(116, 3)
        Me.Lbl_ky2008.Name = "Lbl_ky2008"
        Me.Lbl_ky2008.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_ky2008.TabIndex = 8
        Me.Lbl_ky2008.Text = "1.000"
        '
        'Lbl_ky2007
        '
        Me.Lbl_ky2007.AutoSize = True
        Me.Lbl_ky2007.Location = New System.Drawing.Point(47, 3)
        Me.Lbl_ky2007.Name = "Lbl_ky2007"
        Me.Lbl_ky2007.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_ky2007.TabIndex = 7
        Me.Lbl_ky2007.Text = "01.000"
        '
        'Lbl_ky2009
        '
        Me.Lbl_ky2009.AutoSize = True
        Me.Lbl_ky2009.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_ky2009.Name = "Lbl_ky2009"
        Me.Lbl_ky2009.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky2009.TabIndex = 6
        Me.Lbl_ky2009.Text = "≦"
        '
        'Lbl_nm2064
        '
        Me.Lbl_nm2064.AutoSize = True
        Me.Lbl_nm2064.Location = New System.Drawing.Point(12, 3)
        Me.Lbl_nm2064.Name = "Lbl_nm2064"
        Me.Lbl_nm2064.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm2064.TabIndex = 5
        Me.Lbl_nm2064.Text = "L ="
        '
        'ShapeContainer50
        '
        Me.ShapeContainer50.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer50.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer50.Name = "ShapeContainer50"
        Me.ShapeContainer50.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2022})
        Me.ShapeContainer50.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer50.TabIndex = 10
        Me.ShapeContainer50.TabStop = False
        '
        'Lin_gm2022
        '
        Me.Lin_gm2022.Name = "Lin_gm2022"
        Me.Lin_gm2022.X1 = -1
        Me.Lin_gm2022.X2 = 203
        Me.Lin_gm2022.Y1 = 16
        Me.Lin_gm2022.Y2 = 0
        '
        'Pnl_kt2002
        '
        Me.Pnl_kt2002.Controls.Add(Me.Label296)
        Me.Pnl_kt2002.Controls.Add(Me.Panel108)
        Me.Pnl_kt2002.Controls.Add(Me.Label301)
        Me.Pnl_kt2002.Controls.Add(Me.Label302)
        Me.Pnl_kt2002.Controls.Add(Me.Panel109)
        Me.Pnl_kt2002.Controls.Add(Me.Panel110)
        Me.Pnl_kt2002.Controls.Add(Me.Label311)
        Me.Pnl_kt2002.Controls.Add(Me.Label312)
        Me.Pnl_kt2002.Controls.Add(Me.Panel111)
        Me.Pnl_kt2002.Controls.Add(Me.Panel112)
        Me.Pnl_kt2002.Location = New System.Drawing.Point(365, 184)
        Me.Pnl_kt2002.Name = "Pnl_kt2002"
        Me.Pnl_kt2002.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt2002.TabIndex = 19
        '
        'Label296
        '
        Me.Label296.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label296.Location = New System.Drawing.Point(0, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(205, 19)
        Me.Label296.TabIndex = 5
        Me.Label296.Text = "押し抜きせん断に関する照査"
        Me.Label296.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel108
        '
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.Lbl_gH2013)
        Me.Panel108.Controls.Add(Me.Lbl_gH2012)
        Me.Panel108.Controls.Add(Me.Lbl_gH2014)
        Me.Panel108.Controls.Add(Me.Lbl_nm2044)
        Me.Panel108.Controls.Add(Me.ShapeContainer18)
        Me.Panel108.Location = New System.Drawing.Point(0, 126)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(409, 19)
        Me.Panel108.TabIndex = 18
        '
        'Lbl_gH2013
        '
        Me.Lbl_gH2013.AutoSize = True
        Me.Lbl_gH2013.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH2013.Name = "Lbl_gH2013"
        Me.Lbl_gH2013.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH2013.TabIndex = 8
        Me.Lbl_gH2013.Text = "1.000"
        '
        'Lbl_gH2012
        '
        Me.Lbl_gH2012.AutoSize = True
        Me.Lbl_gH2012.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH2012.Name = "Lbl_gH2012"
        Me.Lbl_gH2012.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH2012.TabIndex = 7
        Me.Lbl_gH2012.Text = "01.000"
        '
        'Lbl_gH2014
        '
        Me.Lbl_gH2014.AutoSize = True
        Me.Lbl_gH2014.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH2014.Name = "Lbl_gH2014"
        Me.Lbl_gH2014.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH2014.TabIndex = 6
        Me.Lbl_gH2014.Text = "≦"
        '
        'Lbl_nm2044
        '
        Me.Lbl_nm2044.AutoSize = True
        Me.Lbl_nm2044.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm2044.Name = "Lbl_nm2044"
        Me.Lbl_nm2044.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_nm2044.TabIndex = 5
        Me.Lbl_nm2044.Text = "γi・Sd・Vud ="
        '
        'ShapeContainer18
        '
        Me.ShapeContainer18.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer18.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer18.Name = "ShapeContainer18"
        Me.ShapeContainer18.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2004})
        Me.ShapeContainer18.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer18.TabIndex = 9
        Me.ShapeContainer18.TabStop = False
        '
        'Lin_gm2004
        '
        Me.Lin_gm2004.Name = "Lin_gm2004"
        Me.Lin_gm2004.X1 = -1
        Me.Lin_gm2004.X2 = 407
        Me.Lin_gm2004.Y1 = 16
        Me.Lin_gm2004.Y2 = 0
        '
        'Label301
        '
        Me.Label301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label301.Location = New System.Drawing.Point(0, 36)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(409, 19)
        Me.Label301.TabIndex = 8
        Me.Label301.Text = "軸方向力に対する照査"
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label302
        '
        Me.Label302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label302.Location = New System.Drawing.Point(0, 108)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(409, 19)
        Me.Label302.TabIndex = 17
        Me.Label302.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label302.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.Lbl_gH2001)
        Me.Panel109.Controls.Add(Me.Lbl_gH2000)
        Me.Panel109.Controls.Add(Me.Lbl_gH2002)
        Me.Panel109.Controls.Add(Me.Lbl_nm2040)
        Me.Panel109.Controls.Add(Me.ShapeContainer6)
        Me.Panel109.Location = New System.Drawing.Point(0, 18)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(205, 19)
        Me.Panel109.TabIndex = 11
        '
        'Lbl_gH2001
        '
        Me.Lbl_gH2001.AutoSize = True
        Me.Lbl_gH2001.Location = New System.Drawing.Point(167, 3)
        Me.Lbl_gH2001.Name = "Lbl_gH2001"
        Me.Lbl_gH2001.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH2001.TabIndex = 8
        Me.Lbl_gH2001.Text = "1.000"
        '
        'Lbl_gH2000
        '
        Me.Lbl_gH2000.AutoSize = True
        Me.Lbl_gH2000.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gH2000.Name = "Lbl_gH2000"
        Me.Lbl_gH2000.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH2000.TabIndex = 7
        Me.Lbl_gH2000.Text = "01.000"
        '
        'Lbl_gH2002
        '
        Me.Lbl_gH2002.AutoSize = True
        Me.Lbl_gH2002.Location = New System.Drawing.Point(144, 3)
        Me.Lbl_gH2002.Name = "Lbl_gH2002"
        Me.Lbl_gH2002.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH2002.TabIndex = 6
        Me.Lbl_gH2002.Text = "≦"
        '
        'Lbl_nm2040
        '
        Me.Lbl_nm2040.AutoSize = True
        Me.Lbl_nm2040.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_nm2040.Name = "Lbl_nm2040"
        Me.Lbl_nm2040.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm2040.TabIndex = 5
        Me.Lbl_nm2040.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer6
        '
        Me.ShapeContainer6.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer6.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2000})
        Me.ShapeContainer6.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer6.TabIndex = 9
        Me.ShapeContainer6.TabStop = False
        '
        'Lin_gm2000
        '
        Me.Lin_gm2000.Name = "Lin_gm2000"
        Me.Lin_gm2000.X1 = -1
        Me.Lin_gm2000.X2 = 203
        Me.Lin_gm2000.Y1 = 16
        Me.Lin_gm2000.Y2 = 0
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.Lbl_gH2010)
        Me.Panel110.Controls.Add(Me.Lbl_gH2009)
        Me.Panel110.Controls.Add(Me.Lbl_gH2011)
        Me.Panel110.Controls.Add(Me.Lbl_nm2043)
        Me.Panel110.Controls.Add(Me.ShapeContainer17)
        Me.Panel110.Location = New System.Drawing.Point(0, 90)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(409, 19)
        Me.Panel110.TabIndex = 16
        '
        'Lbl_gH2010
        '
        Me.Lbl_gH2010.AutoSize = True
        Me.Lbl_gH2010.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH2010.Name = "Lbl_gH2010"
        Me.Lbl_gH2010.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH2010.TabIndex = 8
        Me.Lbl_gH2010.Text = "1.000"
        '
        'Lbl_gH2009
        '
        Me.Lbl_gH2009.AutoSize = True
        Me.Lbl_gH2009.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH2009.Name = "Lbl_gH2009"
        Me.Lbl_gH2009.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH2009.TabIndex = 7
        Me.Lbl_gH2009.Text = "01.000"
        '
        'Lbl_gH2011
        '
        Me.Lbl_gH2011.AutoSize = True
        Me.Lbl_gH2011.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH2011.Name = "Lbl_gH2011"
        Me.Lbl_gH2011.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH2011.TabIndex = 6
        Me.Lbl_gH2011.Text = "≦"
        '
        'Lbl_nm2043
        '
        Me.Lbl_nm2043.AutoSize = True
        Me.Lbl_nm2043.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm2043.Name = "Lbl_nm2043"
        Me.Lbl_nm2043.Size = New System.Drawing.Size(78, 12)
        Me.Lbl_nm2043.TabIndex = 5
        Me.Lbl_nm2043.Text = "γi・Md・Mud ="
        '
        'ShapeContainer17
        '
        Me.ShapeContainer17.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer17.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer17.Name = "ShapeContainer17"
        Me.ShapeContainer17.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2003})
        Me.ShapeContainer17.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer17.TabIndex = 9
        Me.ShapeContainer17.TabStop = False
        '
        'Lin_gm2003
        '
        Me.Lin_gm2003.Name = "Lin_gm2003"
        Me.Lin_gm2003.X1 = -1
        Me.Lin_gm2003.X2 = 407
        Me.Lin_gm2003.Y1 = 16
        Me.Lin_gm2003.Y2 = 0
        '
        'Label311
        '
        Me.Label311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label311.Location = New System.Drawing.Point(204, 0)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(205, 19)
        Me.Label311.TabIndex = 12
        Me.Label311.Text = "引き抜きせん断に関する照査"
        Me.Label311.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label312
        '
        Me.Label312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label312.Location = New System.Drawing.Point(0, 72)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(409, 19)
        Me.Label312.TabIndex = 15
        Me.Label312.Text = "杭頭モーメントに対する照査"
        Me.Label312.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.Lbl_gH2004)
        Me.Panel111.Controls.Add(Me.Lbl_gH2003)
        Me.Panel111.Controls.Add(Me.Lbl_gH2005)
        Me.Panel111.Controls.Add(Me.Lbl_nm2041)
        Me.Panel111.Controls.Add(Me.ShapeContainer7)
        Me.Panel111.Location = New System.Drawing.Point(204, 18)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(205, 19)
        Me.Panel111.TabIndex = 13
        '
        'Lbl_gH2004
        '
        Me.Lbl_gH2004.AutoSize = True
        Me.Lbl_gH2004.Location = New System.Drawing.Point(167, 3)
        Me.Lbl_gH2004.Name = "Lbl_gH2004"
        Me.Lbl_gH2004.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH2004.TabIndex = 8
        Me.Lbl_gH2004.Text = "1.000"
        '
        'Lbl_gH2003
        '
        Me.Lbl_gH2003.AutoSize = True
        Me.Lbl_gH2003.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gH2003.Name = "Lbl_gH2003"
        Me.Lbl_gH2003.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH2003.TabIndex = 7
        Me.Lbl_gH2003.Text = "01.000"
        '
        'Lbl_gH2005
        '
        Me.Lbl_gH2005.AutoSize = True
        Me.Lbl_gH2005.Location = New System.Drawing.Point(144, 3)
        Me.Lbl_gH2005.Name = "Lbl_gH2005"
        Me.Lbl_gH2005.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH2005.TabIndex = 6
        Me.Lbl_gH2005.Text = "≦"
        '
        'Lbl_nm2041
        '
        Me.Lbl_nm2041.AutoSize = True
        Me.Lbl_nm2041.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_nm2041.Name = "Lbl_nm2041"
        Me.Lbl_nm2041.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm2041.TabIndex = 5
        Me.Lbl_nm2041.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer7
        '
        Me.ShapeContainer7.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer7.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer7.Name = "ShapeContainer7"
        Me.ShapeContainer7.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2001})
        Me.ShapeContainer7.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer7.TabIndex = 9
        Me.ShapeContainer7.TabStop = False
        '
        'Lin_gm2001
        '
        Me.Lin_gm2001.Name = "Lin_gm2001"
        Me.Lin_gm2001.X1 = -1
        Me.Lin_gm2001.X2 = 203
        Me.Lin_gm2001.Y1 = 16
        Me.Lin_gm2001.Y2 = 0
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.Lbl_gH2007)
        Me.Panel112.Controls.Add(Me.Lbl_gH2006)
        Me.Panel112.Controls.Add(Me.Lbl_gH2008)
        Me.Panel112.Controls.Add(Me.Lbl_nm2042)
        Me.Panel112.Controls.Add(Me.ShapeContainer16)
        Me.Panel112.Location = New System.Drawing.Point(0, 54)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(409, 19)
        Me.Panel112.TabIndex = 14
        '
        'Lbl_gH2007
        '
        Me.Lbl_gH2007.AutoSize = True
        Me.Lbl_gH2007.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH2007.Name = "Lbl_gH2007"
        Me.Lbl_gH2007.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH2007.TabIndex = 8
        Me.Lbl_gH2007.Text = "1.000"
        '
        'Lbl_gH2006
        '
        Me.Lbl_gH2006.AutoSize = True
        Me.Lbl_gH2006.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH2006.Name = "Lbl_gH2006"
        Me.Lbl_gH2006.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH2006.TabIndex = 7
        Me.Lbl_gH2006.Text = "01.000"
        '
        'Lbl_gH2008
        '
        Me.Lbl_gH2008.AutoSize = True
        Me.Lbl_gH2008.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH2008.Name = "Lbl_gH2008"
        Me.Lbl_gH2008.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH2008.TabIndex = 6
        Me.Lbl_gH2008.Text = "≦"
        '
        'Lbl_nm2042
        '
        Me.Lbl_nm2042.AutoSize = True
        Me.Lbl_nm2042.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm2042.Name = "Lbl_nm2042"
        Me.Lbl_nm2042.Size = New System.Drawing.Size(74, 12)
        Me.Lbl_nm2042.TabIndex = 5
        Me.Lbl_nm2042.Text = "γi・Pd・Pud ="
        '
        'ShapeContainer16
        '
        Me.ShapeContainer16.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer16.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer16.Name = "ShapeContainer16"
        Me.ShapeContainer16.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2002})
        Me.ShapeContainer16.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer16.TabIndex = 9
        Me.ShapeContainer16.TabStop = False
        '
        'Lin_gm2002
        '
        Me.Lin_gm2002.Name = "Lin_gm2002"
        Me.Lin_gm2002.X1 = -1
        Me.Lin_gm2002.X2 = 407
        Me.Lin_gm2002.Y1 = 16
        Me.Lin_gm2002.Y2 = 0
        '
        'Lbl_gm2020
        '
        Me.Lbl_gm2020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2020.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm2020.Name = "Lbl_gm2020"
        Me.Lbl_gm2020.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm2020.TabIndex = 4
        Me.Lbl_gm2020.Text = "Label28"
        Me.Lbl_gm2020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2001
        '
        Me.Pnl_gm2001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2001.Controls.Add(Me.Btn_gm207)
        Me.Pnl_gm2001.Controls.Add(Me.Btn_gm206)
        Me.Pnl_gm2001.Controls.Add(Me.Btn_gm205)
        Me.Pnl_gm2001.Controls.Add(Me.Btn_gm204)
        Me.Pnl_gm2001.Controls.Add(Me.Cmb_gm201)
        Me.Pnl_gm2001.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm2001.Name = "Pnl_gm2001"
        Me.Pnl_gm2001.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm2001.TabIndex = 0
        '
        'Btn_gm207
        '
        Me.Btn_gm207.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm207.Name = "Btn_gm207"
        Me.Btn_gm207.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm207.TabIndex = 8
        Me.Btn_gm207.Text = ">>"
        Me.Btn_gm207.UseVisualStyleBackColor = True
        '
        'Btn_gm206
        '
        Me.Btn_gm206.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm206.Name = "Btn_gm206"
        Me.Btn_gm206.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm206.TabIndex = 7
        Me.Btn_gm206.Text = ">"
        Me.Btn_gm206.UseVisualStyleBackColor = True
        '
        'Btn_gm205
        '
        Me.Btn_gm205.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm205.Name = "Btn_gm205"
        Me.Btn_gm205.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm205.TabIndex = 6
        Me.Btn_gm205.Text = "<"
        Me.Btn_gm205.UseVisualStyleBackColor = True
        '
        'Btn_gm204
        '
        Me.Btn_gm204.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm204.Name = "Btn_gm204"
        Me.Btn_gm204.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm204.TabIndex = 5
        Me.Btn_gm204.Text = "<<"
        Me.Btn_gm204.UseVisualStyleBackColor = True
        '
        'Cmb_gm201
        '
        Me.Cmb_gm201.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm201.FormattingEnabled = True
        Me.Cmb_gm201.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm201.Name = "Cmb_gm201"
        Me.Cmb_gm201.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm201.TabIndex = 1
        '
        'Tab_P032
        '
        Me.Tab_P032.Controls.Add(Me.Panel97)
        Me.Tab_P032.Controls.Add(Me.Panel121)
        Me.Tab_P032.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P032.Name = "Tab_P032"
        Me.Tab_P032.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P032.TabIndex = 2
        Me.Tab_P032.Text = "根入れ長"
        Me.Tab_P032.UseVisualStyleBackColor = True
        '
        'Panel97
        '
        Me.Panel97.Controls.Add(Me.Lbl_gmKnt2002)
        Me.Panel97.Location = New System.Drawing.Point(122, 220)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(204, 23)
        Me.Panel97.TabIndex = 8
        Me.Panel97.Visible = False
        '
        'Lbl_gmKnt2002
        '
        Me.Lbl_gmKnt2002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2002.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt2002.Name = "Lbl_gmKnt2002"
        Me.Lbl_gmKnt2002.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt2002.TabIndex = 6
        Me.Lbl_gmKnt2002.Text = "14/14"
        Me.Lbl_gmKnt2002.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel121
        '
        Me.Panel121.Controls.Add(Me.Panel122)
        Me.Panel121.Controls.Add(Me.Lbl_gm2021)
        Me.Panel121.Controls.Add(Me.Pnl_gm2002)
        Me.Panel121.Location = New System.Drawing.Point(122, 6)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(415, 199)
        Me.Panel121.TabIndex = 5
        '
        'Panel122
        '
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.Pnl_gm2011)
        Me.Panel122.Controls.Add(Me.Pnl_gm2010)
        Me.Panel122.Location = New System.Drawing.Point(3, 48)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(409, 145)
        Me.Panel122.TabIndex = 10
        '
        'Pnl_gm2011
        '
        Me.Pnl_gm2011.Controls.Add(Me.Panel172)
        Me.Pnl_gm2011.Controls.Add(Me.Panel176)
        Me.Pnl_gm2011.Controls.Add(Me.Label18)
        Me.Pnl_gm2011.Location = New System.Drawing.Point(45, 76)
        Me.Pnl_gm2011.Name = "Pnl_gm2011"
        Me.Pnl_gm2011.Size = New System.Drawing.Size(311, 42)
        Me.Pnl_gm2011.TabIndex = 15
        '
        'Panel172
        '
        Me.Panel172.Controls.Add(Me.Lbl_gm2064)
        Me.Panel172.Controls.Add(Me.Lbl_nm2048)
        Me.Panel172.Controls.Add(Me.Lbl_gm2063)
        Me.Panel172.Controls.Add(Me.Lbl_gm2065)
        Me.Panel172.Location = New System.Drawing.Point(80, 3)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(214, 18)
        Me.Panel172.TabIndex = 14
        '
        'Lbl_gm2064
        '
        Me.Lbl_gm2064.AutoSize = True
        Me.Lbl_gm2064.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm2064.Name = "Lbl_gm2064"
        Me.Lbl_gm2064.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2064.TabIndex = 7
        Me.Lbl_gm2064.Text = "***.***"
        '
        'Lbl_nm2048
        '
        Me.Lbl_nm2048.AutoSize = True
        Me.Lbl_nm2048.Location = New System.Drawing.Point(185, 3)
        Me.Lbl_nm2048.Name = "Lbl_nm2048"
        Me.Lbl_nm2048.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm2048.TabIndex = 9
        Me.Lbl_nm2048.Text = "(m)"
        '
        'Lbl_gm2063
        '
        Me.Lbl_gm2063.AutoSize = True
        Me.Lbl_gm2063.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm2063.Name = "Lbl_gm2063"
        Me.Lbl_gm2063.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2063.TabIndex = 5
        Me.Lbl_gm2063.Text = "***.***"
        '
        'Lbl_gm2065
        '
        Me.Lbl_gm2065.AutoSize = True
        Me.Lbl_gm2065.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm2065.Name = "Lbl_gm2065"
        Me.Lbl_gm2065.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2065.TabIndex = 6
        Me.Lbl_gm2065.Text = "≦"
        '
        'Panel176
        '
        Me.Panel176.Controls.Add(Me.Lbl_gm2067)
        Me.Panel176.Controls.Add(Me.Lbl_gm2066)
        Me.Panel176.Controls.Add(Me.Lbl_nm2047)
        Me.Panel176.Controls.Add(Me.Lbl_gm2068)
        Me.Panel176.Location = New System.Drawing.Point(80, 21)
        Me.Panel176.Name = "Panel176"
        Me.Panel176.Size = New System.Drawing.Size(214, 18)
        Me.Panel176.TabIndex = 15
        '
        'Lbl_gm2067
        '
        Me.Lbl_gm2067.AutoSize = True
        Me.Lbl_gm2067.Location = New System.Drawing.Point(136, 3)
        Me.Lbl_gm2067.Name = "Lbl_gm2067"
        Me.Lbl_gm2067.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2067.TabIndex = 7
        Me.Lbl_gm2067.Text = "***.***"
        '
        'Lbl_gm2066
        '
        Me.Lbl_gm2066.AutoSize = True
        Me.Lbl_gm2066.Location = New System.Drawing.Point(53, 3)
        Me.Lbl_gm2066.Name = "Lbl_gm2066"
        Me.Lbl_gm2066.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2066.TabIndex = 5
        Me.Lbl_gm2066.Text = "***.***"
        '
        'Lbl_nm2047
        '
        Me.Lbl_nm2047.AutoSize = True
        Me.Lbl_nm2047.Location = New System.Drawing.Point(0, 3)
        Me.Lbl_nm2047.Name = "Lbl_nm2047"
        Me.Lbl_nm2047.Size = New System.Drawing.Size(33, 12)
        Me.Lbl_nm2047.TabIndex = 8
        Me.Lbl_nm2047.Text = "  L = "
        '
        'Lbl_gm2068
        '
        Me.Lbl_gm2068.AutoSize = True
        Me.Lbl_gm2068.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_gm2068.Name = "Lbl_gm2068"
        Me.Lbl_gm2068.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2068.TabIndex = 6
        Me.Lbl_gm2068.Text = "≦"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(14, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "継手位置"
        '
        'Pnl_gm2010
        '
        Me.Pnl_gm2010.Controls.Add(Me.Label22)
        Me.Pnl_gm2010.Controls.Add(Me.Panel123)
        Me.Pnl_gm2010.Controls.Add(Me.Panel128)
        Me.Pnl_gm2010.Location = New System.Drawing.Point(45, 28)
        Me.Pnl_gm2010.Name = "Pnl_gm2010"
        Me.Pnl_gm2010.Size = New System.Drawing.Size(311, 42)
        Me.Pnl_gm2010.TabIndex = 14
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 12)
    End Sub

End Class
