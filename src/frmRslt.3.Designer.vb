Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Lbl_gmKnt0001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt0001.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt0001.Name = "Lbl_gmKnt0001"
        Me.Lbl_gmKnt0001.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt0001.TabIndex = 6
        Me.Lbl_gmKnt0001.Text = "14/14"
        Me.Lbl_gmKnt0001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Pnl_kt0000)
        Me.Panel6.Controls.Add(Me.Pnl_kt0001)
        Me.Panel6.Controls.Add(Me.Pnl_kt0002)
        Me.Panel6.Controls.Add(Me.Lbl_gm0020)
        Me.Panel6.Controls.Add(Me.Pnl_gm0001)
        Me.Panel6.Location = New System.Drawing.Point(122, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(488, 212)
        Me.Panel6.TabIndex = 5
        '
        'Pnl_kt0000
        '
        Me.Pnl_kt0000.Controls.Add(Me.Lbl_ky0000)
        Me.Pnl_kt0000.Controls.Add(Me.Panel43)
        Me.Pnl_kt0000.Controls.Add(Me.Label162)
        Me.Pnl_kt0000.Controls.Add(Me.Panel45)
        Me.Pnl_kt0000.Controls.Add(Me.Label144)
        Me.Pnl_kt0000.Controls.Add(Me.Panel41)
        Me.Pnl_kt0000.Controls.Add(Me.Label135)
        Me.Pnl_kt0000.Controls.Add(Me.Label134)
        Me.Pnl_kt0000.Controls.Add(Me.Panel42)
        Me.Pnl_kt0000.Controls.Add(Me.Label149)
        Me.Pnl_kt0000.Controls.Add(Me.Panel44)
        Me.Pnl_kt0000.Controls.Add(Me.Label161)
        Me.Pnl_kt0000.Controls.Add(Me.Panel46)
        Me.Pnl_kt0000.Controls.Add(Me.Label160)
        Me.Pnl_kt0000.Location = New System.Drawing.Point(28, 55)
        Me.Pnl_kt0000.Name = "Pnl_kt0000"
        Me.Pnl_kt0000.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt0000.TabIndex = 21
        '
        'Lbl_ky0000
        '
        Me.Lbl_ky0000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_ky0000.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_ky0000.Name = "Lbl_ky0000"
        Me.Lbl_ky0000.Size = New System.Drawing.Size(116, 55)
        Me.Lbl_ky0000.TabIndex = 27
        Me.Lbl_ky0000.Text = "押込み力に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Lbl_ky0000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Lbl_nm0063)
        Me.Panel43.Controls.Add(Me.Lbl_ky0005)
        Me.Panel43.Controls.Add(Me.Lbl_ky0006)
        Me.Panel43.Controls.Add(Me.Lbl_ky0004)
        Me.Panel43.Controls.Add(Me.ShapeContainer55)
        Me.Panel43.Controls.Add(Me.Lbl_nm0062)
        Me.Panel43.Location = New System.Drawing.Point(261, 18)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(147, 37)
        Me.Panel43.TabIndex = 26
        '
        'Lbl_nm0063
        '
        Me.Lbl_nm0063.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0063.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm0063.Name = "Lbl_nm0063"
        Me.Lbl_nm0063.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm0063.TabIndex = 10
        Me.Lbl_nm0063.Text = "2"
        '
        'Lbl_ky0005
        '
        Me.Lbl_ky0005.AutoSize = True
        Me.Lbl_ky0005.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky0005.Name = "Lbl_ky0005"
        Me.Lbl_ky0005.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky0005.TabIndex = 9
        Me.Lbl_ky0005.Text = "τv = **.**"
        '
        'Lbl_ky0006
        '
        Me.Lbl_ky0006.AutoSize = True
        Me.Lbl_ky0006.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky0006.Name = "Lbl_ky0006"
        Me.Lbl_ky0006.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky0006.TabIndex = 6
        Me.Lbl_ky0006.Text = "≦"
        '
        'Lbl_ky0004
        '
        Me.Lbl_ky0004.AutoSize = True
        Me.Lbl_ky0004.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky0004.Name = "Lbl_ky0004"
        Me.Lbl_ky0004.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky0004.TabIndex = 5
        Me.Lbl_ky0004.Text = "τa = **.**"
        '
        'ShapeContainer55
        '
        Me.ShapeContainer55.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer55.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer55.Name = "ShapeContainer55"
        Me.ShapeContainer55.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0021})
        Me.ShapeContainer55.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer55.TabIndex = 12
        Me.ShapeContainer55.TabStop = False
        '
        'Lin_gm0021
        '
        Me.Lin_gm0021.Name = "Lin_gm0021"
        Me.Lin_gm0021.X1 = -1
        Me.Lin_gm0021.X2 = 146
        Me.Lin_gm0021.Y1 = 34
        Me.Lin_gm0021.Y2 = -1
        '
        'Lbl_nm0062
        '
        Me.Lbl_nm0062.AutoSize = True
        Me.Lbl_nm0062.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm0062.Name = "Lbl_nm0062"
        Me.Lbl_nm0062.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm0062.TabIndex = 11
        Me.Lbl_nm0062.Text = "(N/mm )"
        '
        'Label160
        '
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label160.Location = New System.Drawing.Point(261, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(147, 19)
        Me.Label160.TabIndex = 25
        Me.Label160.Text = "上部工のせん断応力度"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label162.Location = New System.Drawing.Point(115, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(147, 19)
        Me.Label162.TabIndex = 24
        Me.Label162.Text = "上部工の垂直支圧応力度"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Lbl_nm0061)
        Me.Panel45.Controls.Add(Me.Lbl_ky0002)
        Me.Panel45.Controls.Add(Me.Lbl_ky0003)
        Me.Panel45.Controls.Add(Me.Lbl_ky0001)
        Me.Panel45.Controls.Add(Me.ShapeContainer54)
        Me.Panel45.Controls.Add(Me.Lbl_nm0060)
        Me.Panel45.Location = New System.Drawing.Point(115, 18)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(147, 37)
        Me.Panel45.TabIndex = 23
        '
        'Lbl_nm0061
        '
        Me.Lbl_nm0061.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0061.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm0061.Name = "Lbl_nm0061"
        Me.Lbl_nm0061.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm0061.TabIndex = 10
        Me.Lbl_nm0061.Text = "2"
        '
        'Lbl_ky0002
        '
        Me.Lbl_ky0002.AutoSize = True
        Me.Lbl_ky0002.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky0002.Name = "Lbl_ky0002"
        Me.Lbl_ky0002.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky0002.TabIndex = 9
        Me.Lbl_ky0002.Text = "σcv = **.**"
        '
        'Lbl_ky0003
        '
        Me.Lbl_ky0003.AutoSize = True
        Me.Lbl_ky0003.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky0003.Name = "Lbl_ky0003"
        Me.Lbl_ky0003.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky0003.TabIndex = 6
        Me.Lbl_ky0003.Text = "≦"
        '
        'Lbl_ky0001
        '
        Me.Lbl_ky0001.AutoSize = True
        Me.Lbl_ky0001.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky0001.Name = "Lbl_ky0001"
        Me.Lbl_ky0001.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky0001.TabIndex = 5
        Me.Lbl_ky0001.Text = "σca = **.**"
        '
        'ShapeContainer54
        '
        Me.ShapeContainer54.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer54.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer54.Name = "ShapeContainer54"
        Me.ShapeContainer54.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0020})
        Me.ShapeContainer54.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer54.TabIndex = 12
        Me.ShapeContainer54.TabStop = False
        '
        'Lin_gm0020
        '
        Me.Lin_gm0020.Name = "Lin_gm0020"
        Me.Lin_gm0020.X1 = -1
        Me.Lin_gm0020.X2 = 146
        Me.Lin_gm0020.Y1 = 34
        Me.Lin_gm0020.Y2 = -1
        '
        'Lbl_nm0060
        '
        Me.Lbl_nm0060.AutoSize = True
        Me.Lbl_nm0060.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm0060.Name = "Lbl_nm0060"
        Me.Lbl_nm0060.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm0060.TabIndex = 11
        Me.Lbl_nm0060.Text = "(N/mm )"
        '
        'Label144
        '
        Me.Label144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label144.Location = New System.Drawing.Point(0, 90)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(116, 55)
        Me.Label144.TabIndex = 22
        Me.Label144.Text = "水平力及び" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメントに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "対する照査"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Lbl_nm0071)
        Me.Panel41.Controls.Add(Me.Lbl_ky0017)
        Me.Panel41.Controls.Add(Me.Lbl_ky0018)
        Me.Panel41.Controls.Add(Me.Lbl_ky0016)
        Me.Panel41.Controls.Add(Me.ShapeContainer57)
        Me.Panel41.Controls.Add(Me.Lbl_nm0070)
        Me.Panel41.Location = New System.Drawing.Point(261, 108)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(147, 37)
        Me.Panel41.TabIndex = 21
        '
        'Lbl_nm0071
        '
        Me.Lbl_nm0071.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0071.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm0071.Name = "Lbl_nm0071"
        Me.Lbl_nm0071.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm0071.TabIndex = 10
        Me.Lbl_nm0071.Text = "2"
        '
        'Lbl_ky0017
        '
        Me.Lbl_ky0017.AutoSize = True
        Me.Lbl_ky0017.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky0017.Name = "Lbl_ky0017"
        Me.Lbl_ky0017.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky0017.TabIndex = 9
        Me.Lbl_ky0017.Text = "τh = **.**"
        '
        'Lbl_ky0018
        '
        Me.Lbl_ky0018.AutoSize = True
        Me.Lbl_ky0018.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky0018.Name = "Lbl_ky0018"
        Me.Lbl_ky0018.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky0018.TabIndex = 6
        Me.Lbl_ky0018.Text = "≦"
        '
        'Lbl_ky0016
        '
        Me.Lbl_ky0016.AutoSize = True
        Me.Lbl_ky0016.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky0016.Name = "Lbl_ky0016"
        Me.Lbl_ky0016.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_ky0016.TabIndex = 5
        Me.Lbl_ky0016.Text = "τa = **.**"
        '
        'ShapeContainer57
        '
        Me.ShapeContainer57.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer57.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer57.Name = "ShapeContainer57"
        Me.ShapeContainer57.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0025})
        Me.ShapeContainer57.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer57.TabIndex = 12
        Me.ShapeContainer57.TabStop = False
        '
        'Lin_gm0025
        '
        Me.Lin_gm0025.Name = "Lin_gm0025"
        Me.Lin_gm0025.X1 = -1
        Me.Lin_gm0025.X2 = 146
        Me.Lin_gm0025.Y1 = 34
        Me.Lin_gm0025.Y2 = -1
        '
        'Lbl_nm0070
        '
        Me.Lbl_nm0070.AutoSize = True
        Me.Lbl_nm0070.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm0070.Name = "Lbl_nm0070"
        Me.Lbl_nm0070.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm0070.TabIndex = 11
        Me.Lbl_nm0070.Text = "(N/mm )"
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label135.Location = New System.Drawing.Point(261, 90)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(147, 19)
        Me.Label135.TabIndex = 20
        Me.Label135.Text = "上部工の水平支圧応力度"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label134.Location = New System.Drawing.Point(115, 90)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(147, 19)
        Me.Label134.TabIndex = 19
        Me.Label134.Text = "上部工の垂直支圧応力度"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Lbl_nm0069)
        Me.Panel42.Controls.Add(Me.Lbl_ky0014)
        Me.Panel42.Controls.Add(Me.Lbl_ky0015)
        Me.Panel42.Controls.Add(Me.Lbl_ky0013)
        Me.Panel42.Controls.Add(Me.ShapeContainer56)
        Me.Panel42.Controls.Add(Me.Lbl_nm0068)
        Me.Panel42.Location = New System.Drawing.Point(115, 108)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(147, 37)
        Me.Panel42.TabIndex = 18
        '
        'Lbl_nm0069
        '
        Me.Lbl_nm0069.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0069.Location = New System.Drawing.Point(126, 0)
        Me.Lbl_nm0069.Name = "Lbl_nm0069"
        Me.Lbl_nm0069.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm0069.TabIndex = 10
        Me.Lbl_nm0069.Text = "2"
        '
        'Lbl_ky0014
        '
        Me.Lbl_ky0014.AutoSize = True
        Me.Lbl_ky0014.Location = New System.Drawing.Point(47, 20)
        Me.Lbl_ky0014.Name = "Lbl_ky0014"
        Me.Lbl_ky0014.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky0014.TabIndex = 9
        Me.Lbl_ky0014.Text = "σch = **.**"
        '
        'Lbl_ky0015
        '
        Me.Lbl_ky0015.AutoSize = True
        Me.Lbl_ky0015.Location = New System.Drawing.Point(14, 20)
        Me.Lbl_ky0015.Name = "Lbl_ky0015"
        Me.Lbl_ky0015.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky0015.TabIndex = 6
        Me.Lbl_ky0015.Text = "≦"
        '
        'Lbl_ky0013
        '
        Me.Lbl_ky0013.AutoSize = True
        Me.Lbl_ky0013.Location = New System.Drawing.Point(13, 2)
        Me.Lbl_ky0013.Name = "Lbl_ky0013"
        Me.Lbl_ky0013.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_ky0013.TabIndex = 5
        Me.Lbl_ky0013.Text = "σca = **.**"
        '
        'ShapeContainer56
        '
        Me.ShapeContainer56.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer56.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer56.Name = "ShapeContainer56"
        Me.ShapeContainer56.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0024})
        Me.ShapeContainer56.Size = New System.Drawing.Size(145, 35)
        Me.ShapeContainer56.TabIndex = 12
        Me.ShapeContainer56.TabStop = False
        '
        'Lin_gm0024
        '
        Me.Lin_gm0024.Name = "Lin_gm0024"
        Me.Lin_gm0024.X1 = -1
        Me.Lin_gm0024.X2 = 146
        Me.Lin_gm0024.Y1 = 34
        Me.Lin_gm0024.Y2 = -1
        '
        'Lbl_nm0068
        '
        Me.Lbl_nm0068.AutoSize = True
        Me.Lbl_nm0068.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_nm0068.Location = New System.Drawing.Point(91, 5)
        Me.Lbl_nm0068.Name = "Lbl_nm0068"
        Me.Lbl_nm0068.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm0068.TabIndex = 11
        Me.Lbl_nm0068.Text = "(N/mm )"
        '
        'Label149
        '
        Me.Label149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label149.Location = New System.Drawing.Point(0, 54)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(205, 19)
        Me.Label149.TabIndex = 8
        Me.Label149.Text = "軸方向力に対する照査"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Lbl_nm0067)
        Me.Panel44.Controls.Add(Me.Lbl_ky0011)
        Me.Panel44.Controls.Add(Me.Lbl_ky0010)
        Me.Panel44.Controls.Add(Me.Lbl_ky0012)
        Me.Panel44.Controls.Add(Me.Lbl_nm0066)
        Me.Panel44.Controls.Add(Me.ShapeContainer47)
        Me.Panel44.Location = New System.Drawing.Point(204, 72)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(204, 19)
        Me.Panel44.TabIndex = 16
        '
        'Lbl_nm0067
        '
        Me.Lbl_nm0067.AutoSize = True
        Me.Lbl_nm0067.Location = New System.Drawing.Point(149, 3)
        Me.Lbl_nm0067.Name = "Lbl_nm0067"
        Me.Lbl_nm0067.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm0067.TabIndex = 10
        Me.Lbl_nm0067.Text = "(m)"
        '
        'Lbl_ky0011
        '
        Me.Lbl_ky0011.AutoSize = True
        Me.Lbl_ky0011.Location = New System.Drawing.Point(116, 3)
        Me.Lbl_ky0011.Name = "Lbl_ky0011"
        Me.Lbl_ky0011.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_ky0011.TabIndex = 8
        Me.Lbl_ky0011.Text = "1.000"
        '
        'Lbl_ky0010
        '
        Me.Lbl_ky0010.AutoSize = True
        Me.Lbl_ky0010.Location = New System.Drawing.Point(47, 3)
        Me.Lbl_ky0010.Name = "Lbl_ky0010"
        Me.Lbl_ky0010.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_ky0010.TabIndex = 7
        Me.Lbl_ky0010.Text = "01.000"
        '
        'Lbl_ky0012
        '
        Me.Lbl_ky0012.AutoSize = True
        Me.Lbl_ky0012.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_ky0012.Name = "Lbl_ky0012"
        Me.Lbl_ky0012.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky0012.TabIndex = 6
        Me.Lbl_ky0012.Text = "≦"
        '
        'Lbl_nm0066
        '
        Me.Lbl_nm0066.AutoSize = True
        Me.Lbl_nm0066.Location = New System.Drawing.Point(12, 3)
        Me.Lbl_nm0066.Name = "Lbl_nm0066"
        Me.Lbl_nm0066.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm0066.TabIndex = 5
        Me.Lbl_nm0066.Text = "L ="
        '
        'ShapeContainer47
        '
        Me.ShapeContainer47.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer47.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer47.Name = "ShapeContainer47"
        Me.ShapeContainer47.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0023})
        Me.ShapeContainer47.Size = New System.Drawing.Size(202, 17)
        Me.ShapeContainer47.TabIndex = 11
        Me.ShapeContainer47.TabStop = False
        '
        'Lin_gm0023
        '
        Me.Lin_gm0023.Name = "Lin_gm0023"
        Me.Lin_gm0023.X1 = -1
        Me.Lin_gm0023.X2 = 203
        Me.Lin_gm0023.Y1 = 16
        Me.Lin_gm0023.Y2 = 0
        '
        'Label161
        '
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label161.Location = New System.Drawing.Point(204, 54)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(204, 19)
        Me.Label161.TabIndex = 15
        Me.Label161.Text = "杭頭モーメントに対する照査"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Lbl_nm0065)
        Me.Panel46.Controls.Add(Me.Lbl_ky0008)
        Me.Panel46.Controls.Add(Me.Lbl_ky0007)
        Me.Panel46.Controls.Add(Me.Lbl_ky0009)
        Me.Panel46.Controls.Add(Me.Lbl_nm0064)
        Me.Panel46.Controls.Add(Me.ShapeContainer46)
        Me.Panel46.Location = New System.Drawing.Point(0, 72)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(205, 19)
        Me.Panel46.TabIndex = 14
        '
        'Lbl_nm0065
        '
        Me.Lbl_nm0065.AutoSize = True
        Me.Lbl_nm0065.Location = New System.Drawing.Point(149, 2)
        Me.Lbl_nm0065.Name = "Lbl_nm0065"
        Me.Lbl_nm0065.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm0065.TabIndex = 9
        Me.Lbl_nm0065.Text = "(m)"
        '
        'Lbl_ky0008
        '
        Me.Lbl_ky0008.AutoSize = True
        Me.Lbl_ky0008.Location = New System.Drawing.Point(116, 3)
        Me.Lbl_ky0008.Name = "Lbl_ky0008"
        Me.Lbl_ky0008.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_ky0008.TabIndex = 8
        Me.Lbl_ky0008.Text = "1.000"
        '
        'Lbl_ky0007
        '
        Me.Lbl_ky0007.AutoSize = True
        Me.Lbl_ky0007.Location = New System.Drawing.Point(47, 3)
        Me.Lbl_ky0007.Name = "Lbl_ky0007"
        Me.Lbl_ky0007.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_ky0007.TabIndex = 7
        Me.Lbl_ky0007.Text = "01.000"
        '
        'Lbl_ky0009
        '
        Me.Lbl_ky0009.AutoSize = True
        Me.Lbl_ky0009.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_ky0009.Name = "Lbl_ky0009"
        Me.Lbl_ky0009.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_ky0009.TabIndex = 6
        Me.Lbl_ky0009.Text = "≦"
        '
        'Lbl_nm0064
        '
        Me.Lbl_nm0064.AutoSize = True
        Me.Lbl_nm0064.Location = New System.Drawing.Point(12, 3)
        Me.Lbl_nm0064.Name = "Lbl_nm0064"
        Me.Lbl_nm0064.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm0064.TabIndex = 5
        Me.Lbl_nm0064.Text = "L ="
        '
        'ShapeContainer46
        '
        Me.ShapeContainer46.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer46.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer46.Name = "ShapeContainer46"
        Me.ShapeContainer46.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0022})
        Me.ShapeContainer46.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer46.TabIndex = 10
        Me.ShapeContainer46.TabStop = False
        '
        'Lin_gm0022
        '
        Me.Lin_gm0022.Name = "Lin_gm0022"
        Me.Lin_gm0022.X1 = -1
        Me.Lin_gm0022.X2 = 203
        Me.Lin_gm0022.Y1 = 16
        Me.Lin_gm0022.Y2 = 0
        '
        'Pnl_kt0001
        '
        Me.Pnl_kt0001.Controls.Add(Me.Panel39)
        Me.Pnl_kt0001.Controls.Add(Me.Panel34)
        Me.Pnl_kt0001.Controls.Add(Me.Label1)
        Me.Pnl_kt0001.Controls.Add(Me.Label10)
        Me.Pnl_kt0001.Controls.Add(Me.Label11)
        Me.Pnl_kt0001.Controls.Add(Me.Panel35)
        Me.Pnl_kt0001.Controls.Add(Me.Panel36)
        Me.Pnl_kt0001.Controls.Add(Me.Label107)
        Me.Pnl_kt0001.Controls.Add(Me.Label108)
        Me.Pnl_kt0001.Controls.Add(Me.Panel37)
        Me.Pnl_kt0001.Controls.Add(Me.Panel38)
        Me.Pnl_kt0001.Location = New System.Drawing.Point(212, 123)
        Me.Pnl_kt0001.Name = "Pnl_kt0001"
        Me.Pnl_kt0001.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt0001.TabIndex = 20
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Lbl_nm0033)
        Me.Panel39.Controls.Add(Me.Lbl_nm0031)
        Me.Panel39.Controls.Add(Me.Lbl_gk0016)
        Me.Panel39.Controls.Add(Me.Lbl_gk0015)
        Me.Panel39.Controls.Add(Me.Lbl_gk0017)
        Me.Panel39.Controls.Add(Me.Lbl_nm0030)
        Me.Panel39.Controls.Add(Me.ShapeContainer39)
        Me.Panel39.Controls.Add(Me.Lbl_nm0032)
        Me.Panel39.Location = New System.Drawing.Point(204, 102)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(205, 43)
        Me.Panel39.TabIndex = 19
        '
        'Lbl_nm0033
        '
        Me.Lbl_nm0033.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0033.Location = New System.Drawing.Point(175, 19)
        Me.Lbl_nm0033.Name = "Lbl_nm0033"
        Me.Lbl_nm0033.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm0033.TabIndex = 10
        Me.Lbl_nm0033.Text = "2"
        '
        'Lbl_nm0031
        '
        Me.Lbl_nm0031.AutoSize = True
        Me.Lbl_nm0031.Location = New System.Drawing.Point(13, 25)
        Me.Lbl_nm0031.Name = "Lbl_nm0031"
        Me.Lbl_nm0031.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_nm0031.TabIndex = 9
        Me.Lbl_nm0031.Text = "fpcd/γb ="
        '
        'Lbl_gk0016
        '
        Me.Lbl_gk0016.AutoSize = True
        Me.Lbl_gk0016.Location = New System.Drawing.Point(80, 25)
        Me.Lbl_gk0016.Name = "Lbl_gk0016"
        Me.Lbl_gk0016.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gk0016.TabIndex = 8
        Me.Lbl_gk0016.Text = "****.***"
        '
        'Lbl_gk0015
        '
        Me.Lbl_gk0015.AutoSize = True
        Me.Lbl_gk0015.Location = New System.Drawing.Point(58, 8)
        Me.Lbl_gk0015.Name = "Lbl_gk0015"
        Me.Lbl_gk0015.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk0015.TabIndex = 7
        Me.Lbl_gk0015.Text = "01.000"
        '
        'Lbl_gk0017
        '
        Me.Lbl_gk0017.AutoSize = True
        Me.Lbl_gk0017.Location = New System.Drawing.Point(104, 9)
        Me.Lbl_gk0017.Name = "Lbl_gk0017"
        Me.Lbl_gk0017.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk0017.TabIndex = 6
        Me.Lbl_gk0017.Text = "≦"
        '
        'Lbl_nm0030
        '
        Me.Lbl_nm0030.AutoSize = True
        Me.Lbl_nm0030.Location = New System.Drawing.Point(13, 8)
        Me.Lbl_nm0030.Name = "Lbl_nm0030"
        Me.Lbl_nm0030.Size = New System.Drawing.Size(39, 12)
        Me.Lbl_nm0030.TabIndex = 5
        Me.Lbl_nm0030.Text = "τh- ="
        '
        'ShapeContainer39
        '
        Me.ShapeContainer39.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer39.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer39.Name = "ShapeContainer39"
        Me.ShapeContainer39.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0015})
        Me.ShapeContainer39.Size = New System.Drawing.Size(203, 41)
        Me.ShapeContainer39.TabIndex = 12
        Me.ShapeContainer39.TabStop = False
        '
        'Lin_gm0015
        '
        Me.Lin_gm0015.Name = "Lin_gm0015"
        Me.Lin_gm0015.X1 = 0
        Me.Lin_gm0015.X2 = 203
        Me.Lin_gm0015.Y1 = 40
        Me.Lin_gm0015.Y2 = 0
        '
        'Lbl_nm0032
        '
        Me.Lbl_nm0032.AutoSize = True
        Me.Lbl_nm0032.Location = New System.Drawing.Point(144, 25)
        Me.Lbl_nm0032.Name = "Lbl_nm0032"
        Me.Lbl_nm0032.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_nm0032.TabIndex = 11
        Me.Lbl_nm0032.Text = "(kN/m )"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Lbl_nm0029)
        Me.Panel34.Controls.Add(Me.Lbl_nm0027)
        Me.Panel34.Controls.Add(Me.Lbl_gk0013)
        Me.Panel34.Controls.Add(Me.Lbl_gk0012)
        Me.Panel34.Controls.Add(Me.Lbl_gk0014)
        Me.Panel34.Controls.Add(Me.Lbl_nm0026)
        Me.Panel34.Controls.Add(Me.ShapeContainer38)
        Me.Panel34.Controls.Add(Me.Lbl_nm0028)
        Me.Panel34.Location = New System.Drawing.Point(0, 102)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(205, 43)
        Me.Panel34.TabIndex = 18
        '
        'Lbl_nm0029
        '
        Me.Lbl_nm0029.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm0029.Location = New System.Drawing.Point(175, 20)
        Me.Lbl_nm0029.Name = "Lbl_nm0029"
        Me.Lbl_nm0029.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm0029.TabIndex = 10
        Me.Lbl_nm0029.Text = "2"
        '
        'Lbl_nm0027
        '
        Me.Lbl_nm0027.AutoSize = True
        Me.Lbl_nm0027.Location = New System.Drawing.Point(13, 26)
        Me.Lbl_nm0027.Name = "Lbl_nm0027"
        Me.Lbl_nm0027.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_nm0027.TabIndex = 9
        Me.Lbl_nm0027.Text = "fpcd/γb ="
        '
        'Lbl_gk0013
        '
        Me.Lbl_gk0013.AutoSize = True
        Me.Lbl_gk0013.Location = New System.Drawing.Point(80, 26)
        Me.Lbl_gk0013.Name = "Lbl_gk0013"
        Me.Lbl_gk0013.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gk0013.TabIndex = 8
        Me.Lbl_gk0013.Text = "****.***"
        '
        'Lbl_gk0012
        '
        Me.Lbl_gk0012.AutoSize = True
        Me.Lbl_gk0012.Location = New System.Drawing.Point(58, 8)
        Me.Lbl_gk0012.Name = "Lbl_gk0012"
        Me.Lbl_gk0012.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk0012.TabIndex = 7
        Me.Lbl_gk0012.Text = "01.000"
        '
        'Lbl_gk0014
        '
        Me.Lbl_gk0014.AutoSize = True
        Me.Lbl_gk0014.Location = New System.Drawing.Point(104, 9)
        Me.Lbl_gk0014.Name = "Lbl_gk0014"
        Me.Lbl_gk0014.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk0014.TabIndex = 6
        Me.Lbl_gk0014.Text = "≦"
        '
        'Lbl_nm0026
        '
        Me.Lbl_nm0026.AutoSize = True
        Me.Lbl_nm0026.Location = New System.Drawing.Point(13, 8)
        Me.Lbl_nm0026.Name = "Lbl_nm0026"
        Me.Lbl_nm0026.Size = New System.Drawing.Size(39, 12)
        Me.Lbl_nm0026.TabIndex = 5
        Me.Lbl_nm0026.Text = "τh+ ="
        '
        'ShapeContainer38
        '
        Me.ShapeContainer38.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer38.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer38.Name = "ShapeContainer38"
        Me.ShapeContainer38.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0014})
        Me.ShapeContainer38.Size = New System.Drawing.Size(203, 41)
        Me.ShapeContainer38.TabIndex = 12
        Me.ShapeContainer38.TabStop = False
        '
        'Lin_gm0014
        '
        Me.Lin_gm0014.Name = "Lin_gm0014"
        Me.Lin_gm0014.X1 = 0
        Me.Lin_gm0014.X2 = 203
        Me.Lin_gm0014.Y1 = 40
        Me.Lin_gm0014.Y2 = 0
        '
        'Lbl_nm0028
        '
        Me.Lbl_nm0028.AutoSize = True
        Me.Lbl_nm0028.Location = New System.Drawing.Point(144, 26)
        Me.Lbl_nm0028.Name = "Lbl_nm0028"
        Me.Lbl_nm0028.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_nm0028.TabIndex = 11
        Me.Lbl_nm0028.Text = "(kN/m )"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 19)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "押し抜きせん断に関する照査"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(0, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(205, 19)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "軸方向力に対する照査"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(0, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(409, 19)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Lbl_gk0001)
        Me.Panel35.Controls.Add(Me.Lbl_gk0000)
        Me.Panel35.Controls.Add(Me.Lbl_gk0002)
        Me.Panel35.Controls.Add(Me.Lbl_nm0020)
        Me.Panel35.Controls.Add(Me.ShapeContainer22)
        Me.Panel35.Location = New System.Drawing.Point(0, 18)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(205, 25)
        Me.Panel35.TabIndex = 11
        '
        'Lbl_gk0001
        '
        Me.Lbl_gk0001.AutoSize = True
        Me.Lbl_gk0001.Location = New System.Drawing.Point(167, 7)
        Me.Lbl_gk0001.Name = "Lbl_gk0001"
        Me.Lbl_gk0001.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk0001.TabIndex = 8
        Me.Lbl_gk0001.Text = "1.000"
        '
        'Lbl_gk0000
        '
        Me.Lbl_gk0000.AutoSize = True
        Me.Lbl_gk0000.Location = New System.Drawing.Point(98, 7)
        Me.Lbl_gk0000.Name = "Lbl_gk0000"
        Me.Lbl_gk0000.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk0000.TabIndex = 7
        Me.Lbl_gk0000.Text = "01.000"
        '
        'Lbl_gk0002
        '
        Me.Lbl_gk0002.AutoSize = True
        Me.Lbl_gk0002.Location = New System.Drawing.Point(144, 7)
        Me.Lbl_gk0002.Name = "Lbl_gk0002"
        Me.Lbl_gk0002.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk0002.TabIndex = 6
        Me.Lbl_gk0002.Text = "≦"
        '
        'Lbl_nm0020
        '
        Me.Lbl_nm0020.AutoSize = True
        Me.Lbl_nm0020.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_nm0020.Name = "Lbl_nm0020"
        Me.Lbl_nm0020.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm0020.TabIndex = 5
        Me.Lbl_nm0020.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer22
        '
        Me.ShapeContainer22.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer22.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer22.Name = "ShapeContainer22"
        Me.ShapeContainer22.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0010})
        Me.ShapeContainer22.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer22.TabIndex = 9
        Me.ShapeContainer22.TabStop = False
        '
        'Lin_gm0010
        '
        Me.Lin_gm0010.Name = "Lin_gm0010"
        Me.Lin_gm0010.X1 = 1
        Me.Lin_gm0010.X2 = 204
        Me.Lin_gm0010.Y1 = 22
        Me.Lin_gm0010.Y2 = 0
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Lbl_nm0025)
        Me.Panel36.Controls.Add(Me.Lbl_gk0010)
        Me.Panel36.Controls.Add(Me.Lbl_gk0009)
        Me.Panel36.Controls.Add(Me.Lbl_gk0011)
        Me.Panel36.Controls.Add(Me.Lbl_nm0024)
        Me.Panel36.Controls.Add(Me.ShapeContainer25)
        Me.Panel36.Location = New System.Drawing.Point(204, 60)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(205, 25)
        Me.Panel36.TabIndex = 16
        '
        'Lbl_nm0025
        '
        Me.Lbl_nm0025.AutoSize = True
        Me.Lbl_nm0025.Location = New System.Drawing.Point(149, 7)
        Me.Lbl_nm0025.Name = "Lbl_nm0025"
        Me.Lbl_nm0025.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm0025.TabIndex = 10
        Me.Lbl_nm0025.Text = "(m)"
        '
        'Lbl_gk0010
        '
        Me.Lbl_gk0010.AutoSize = True
        Me.Lbl_gk0010.Location = New System.Drawing.Point(116, 7)
        Me.Lbl_gk0010.Name = "Lbl_gk0010"
        Me.Lbl_gk0010.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk0010.TabIndex = 8
        Me.Lbl_gk0010.Text = "1.000"
        '
        'Lbl_gk0009
        '
        Me.Lbl_gk0009.AutoSize = True
        Me.Lbl_gk0009.Location = New System.Drawing.Point(47, 7)
        Me.Lbl_gk0009.Name = "Lbl_gk0009"
        Me.Lbl_gk0009.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk0009.TabIndex = 7
        Me.Lbl_gk0009.Text = "01.000"
        '
        'Lbl_gk0011
        '
        Me.Lbl_gk0011.AutoSize = True
        Me.Lbl_gk0011.Location = New System.Drawing.Point(93, 7)
        Me.Lbl_gk0011.Name = "Lbl_gk0011"
        Me.Lbl_gk0011.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk0011.TabIndex = 6
        Me.Lbl_gk0011.Text = "≦"
        '
        'Lbl_nm0024
        '
        Me.Lbl_nm0024.AutoSize = True
        Me.Lbl_nm0024.Location = New System.Drawing.Point(12, 7)
        Me.Lbl_nm0024.Name = "Lbl_nm0024"
        Me.Lbl_nm0024.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm0024.TabIndex = 5
        Me.Lbl_nm0024.Text = "L ="
        '
        'ShapeContainer25
        '
        Me.ShapeContainer25.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer25.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer25.Name = "ShapeContainer25"
        Me.ShapeContainer25.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0013})
        Me.ShapeContainer25.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer25.TabIndex = 11
        Me.ShapeContainer25.TabStop = False
        '
        'Lin_gm0013
        '
        Me.Lin_gm0013.Name = "Lin_gm0013"
        Me.Lin_gm0013.X1 = 0
        Me.Lin_gm0013.X2 = 203
        Me.Lin_gm0013.Y1 = 22
        Me.Lin_gm0013.Y2 = 0
        '
        'Label107
        '
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Location = New System.Drawing.Point(204, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(205, 19)
        Me.Label107.TabIndex = 12
        Me.Label107.Text = "引き抜きせん断に関する照査"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.Location = New System.Drawing.Point(204, 42)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(205, 19)
        Me.Label108.TabIndex = 15
        Me.Label108.Text = "杭頭モーメントに対する照査"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Lbl_gk0004)
        Me.Panel37.Controls.Add(Me.Lbl_gk0003)
        Me.Panel37.Controls.Add(Me.Lbl_gk0005)
        Me.Panel37.Controls.Add(Me.Lbl_nm0021)
        Me.Panel37.Controls.Add(Me.ShapeContainer23)
        Me.Panel37.Location = New System.Drawing.Point(204, 18)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(205, 25)
        Me.Panel37.TabIndex = 13
        '
        'Lbl_gk0004
        '
        Me.Lbl_gk0004.AutoSize = True
        Me.Lbl_gk0004.Location = New System.Drawing.Point(167, 7)
        Me.Lbl_gk0004.Name = "Lbl_gk0004"
        Me.Lbl_gk0004.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk0004.TabIndex = 8
        Me.Lbl_gk0004.Text = "1.000"
        '
        'Lbl_gk0003
        '
        Me.Lbl_gk0003.AutoSize = True
        Me.Lbl_gk0003.Location = New System.Drawing.Point(98, 7)
        Me.Lbl_gk0003.Name = "Lbl_gk0003"
        Me.Lbl_gk0003.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk0003.TabIndex = 7
        Me.Lbl_gk0003.Text = "01.000"
        '
        'Lbl_gk0005
        '
        Me.Lbl_gk0005.AutoSize = True
        Me.Lbl_gk0005.Location = New System.Drawing.Point(144, 7)
        Me.Lbl_gk0005.Name = "Lbl_gk0005"
        Me.Lbl_gk0005.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk0005.TabIndex = 6
        Me.Lbl_gk0005.Text = "≦"
        '
        'Lbl_nm0021
        '
        Me.Lbl_nm0021.AutoSize = True
        Me.Lbl_nm0021.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_nm0021.Name = "Lbl_nm0021"
        Me.Lbl_nm0021.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm0021.TabIndex = 5
        Me.Lbl_nm0021.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer23
        '
        Me.ShapeContainer23.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer23.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer23.Name = "ShapeContainer23"
        Me.ShapeContainer23.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0011})
        Me.ShapeContainer23.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer23.TabIndex = 9
        Me.ShapeContainer23.TabStop = False
        '
        'Lin_gm0011
        '
        Me.Lin_gm0011.Name = "Lin_gm0011"
        Me.Lin_gm0011.X1 = 0
        Me.Lin_gm0011.X2 = 203
        Me.Lin_gm0011.Y1 = 22
        Me.Lin_gm0011.Y2 = 0
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Lbl_nm0023)
        Me.Panel38.Controls.Add(Me.Lbl_gk0007)
        Me.Panel38.Controls.Add(Me.Lbl_gk0006)
        Me.Panel38.Controls.Add(Me.Lbl_gk0008)
        Me.Panel38.Controls.Add(Me.Lbl_nm0022)
        Me.Panel38.Controls.Add(Me.ShapeContainer24)
        Me.Panel38.Location = New System.Drawing.Point(0, 60)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(205, 25)
        Me.Panel38.TabIndex = 14
        '
        'Lbl_nm0023
        '
        Me.Lbl_nm0023.AutoSize = True
        Me.Lbl_nm0023.Location = New System.Drawing.Point(149, 7)
        Me.Lbl_nm0023.Name = "Lbl_nm0023"
        Me.Lbl_nm0023.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_nm0023.TabIndex = 9
        Me.Lbl_nm0023.Text = "(m)"
        '
        'Lbl_gk0007
        '
        Me.Lbl_gk0007.AutoSize = True
        Me.Lbl_gk0007.Location = New System.Drawing.Point(116, 7)
        Me.Lbl_gk0007.Name = "Lbl_gk0007"
        Me.Lbl_gk0007.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk0007.TabIndex = 8
        Me.Lbl_gk0007.Text = "1.000"
        '
        'Lbl_gk0006
        '
        Me.Lbl_gk0006.AutoSize = True
        Me.Lbl_gk0006.Location = New System.Drawing.Point(47, 7)
        Me.Lbl_gk0006.Name = "Lbl_gk0006"
        Me.Lbl_gk0006.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk0006.TabIndex = 7
        Me.Lbl_gk0006.Text = "01.000"
        '
        'Lbl_gk0008
        '
        Me.Lbl_gk0008.AutoSize = True
        Me.Lbl_gk0008.Location = New System.Drawing.Point(93, 7)
        Me.Lbl_gk0008.Name = "Lbl_gk0008"
        Me.Lbl_gk0008.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk0008.TabIndex = 6
        Me.Lbl_gk0008.Text = "≦"
        '
        'Lbl_nm0022
        '
        Me.Lbl_nm0022.AutoSize = True
        Me.Lbl_nm0022.Location = New System.Drawing.Point(12, 7)
        Me.Lbl_nm0022.Name = "Lbl_nm0022"
        Me.Lbl_nm0022.Size = New System.Drawing.Size(21, 12)
        Me.Lbl_nm0022.TabIndex = 5
        Me.Lbl_nm0022.Text = "L ="
        '
        'ShapeContainer24
        '
        Me.ShapeContainer24.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer24.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer24.Name = "ShapeContainer24"
        Me.ShapeContainer24.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0012})
        Me.ShapeContainer24.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer24.TabIndex = 10
        Me.ShapeContainer24.TabStop = False
        '
        'Lin_gm0012
        '
        Me.Lin_gm0012.Name = "Lin_gm0012"
        Me.Lin_gm0012.X1 = 0
        Me.Lin_gm0012.X2 = 203
        Me.Lin_gm0012.Y1 = 22
        Me.Lin_gm0012.Y2 = 0
        '
        'Pnl_kt0002
        '
        Me.Pnl_kt0002.Controls.Add(Me.Label27)
        Me.Pnl_kt0002.Controls.Add(Me.Panel27)
        Me.Pnl_kt0002.Controls.Add(Me.Label24)
        Me.Pnl_kt0002.Controls.Add(Me.Label86)
        Me.Pnl_kt0002.Controls.Add(Me.Panel7)
        Me.Pnl_kt0002.Controls.Add(Me.Panel26)
        Me.Pnl_kt0002.Controls.Add(Me.Label29)
        Me.Pnl_kt0002.Controls.Add(Me.Label81)
        Me.Pnl_kt0002.Controls.Add(Me.Panel10)
        Me.Pnl_kt0002.Controls.Add(Me.Panel8)
        Me.Pnl_kt0002.Location = New System.Drawing.Point(278, 77)
        Me.Pnl_kt0002.Name = "Pnl_kt0002"
        Me.Pnl_kt0002.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt0002.TabIndex = 19
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(0, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(205, 19)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "押し抜きせん断に関する照査"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Lbl_gH0013)
        Me.Panel27.Controls.Add(Me.Lbl_gH0012)
        Me.Panel27.Controls.Add(Me.Lbl_gH0014)
        Me.Panel27.Controls.Add(Me.Lbl_nm0044)
        Me.Panel27.Controls.Add(Me.ShapeContainer12)
        Me.Panel27.Location = New System.Drawing.Point(0, 126)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(409, 19)
        Me.Panel27.TabIndex = 18
        '
        'Lbl_gH0013
        '
        Me.Lbl_gH0013.AutoSize = True
        Me.Lbl_gH0013.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH0013.Name = "Lbl_gH0013"
        Me.Lbl_gH0013.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH0013.TabIndex = 8
        Me.Lbl_gH0013.Text = "1.000"
        '
        'Lbl_gH0012
        '
        Me.Lbl_gH0012.AutoSize = True
        Me.Lbl_gH0012.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH0012.Name = "Lbl_gH0012"
        Me.Lbl_gH0012.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH0012.TabIndex = 7
        Me.Lbl_gH0012.Text = "01.000"
        '
        'Lbl_gH0014
        '
        Me.Lbl_gH0014.AutoSize = True
        Me.Lbl_gH0014.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH0014.Name = "Lbl_gH0014"
        Me.Lbl_gH0014.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH0014.TabIndex = 6
        Me.Lbl_gH0014.Text = "≦"
        '
        'Lbl_nm0044
        '
        Me.Lbl_nm0044.AutoSize = True
        Me.Lbl_nm0044.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm0044.Name = "Lbl_nm0044"
        Me.Lbl_nm0044.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_nm0044.TabIndex = 5
        Me.Lbl_nm0044.Text = "γi・Sd・Vud ="
        '
        'ShapeContainer12
        '
        Me.ShapeContainer12.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer12.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer12.Name = "ShapeContainer12"
        Me.ShapeContainer12.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0004})
        Me.ShapeContainer12.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer12.TabIndex = 9
        Me.ShapeContainer12.TabStop = False
        '
        'Lin_gm0004
        '
        Me.Lin_gm0004.Name = "Lin_gm0004"
        Me.Lin_gm0004.X1 = -1
        Me.Lin_gm0004.X2 = 407
        Me.Lin_gm0004.Y1 = 16
        Me.Lin_gm0004.Y2 = 0
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(0, 36)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(409, 19)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "軸方向力に対する照査"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Location = New System.Drawing.Point(0, 108)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(409, 19)
        Me.Label86.TabIndex = 17
        Me.Label86.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Lbl_gH0001)
        Me.Panel7.Controls.Add(Me.Lbl_gH0000)
        Me.Panel7.Controls.Add(Me.Lbl_gH0002)
        Me.Panel7.Controls.Add(Me.Lbl_nm0040)
        Me.Panel7.Controls.Add(Me.ShapeContainer2)
        Me.Panel7.Location = New System.Drawing.Point(0, 18)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(205, 19)
        Me.Panel7.TabIndex = 11
        '
        'Lbl_gH0001
        '
        Me.Lbl_gH0001.AutoSize = True
        Me.Lbl_gH0001.Location = New System.Drawing.Point(167, 3)
        Me.Lbl_gH0001.Name = "Lbl_gH0001"
        Me.Lbl_gH0001.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH0001.TabIndex = 8
        Me.Lbl_gH0001.Text = "1.000"
        '
        'Lbl_gH0000
        '
        Me.Lbl_gH0000.AutoSize = True
        Me.Lbl_gH0000.Location = New System.Drawing.Point(98, 3)
        Me.Lbl_gH0000.Name = "Lbl_gH0000"
        Me.Lbl_gH0000.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH0000.TabIndex = 7
        Me.Lbl_gH0000.Text = "01.000"
        '
        'Lbl_gH0002
        '
        Me.Lbl_gH0002.AutoSize = True
        Me.Lbl_gH0002.Location = New System.Drawing.Point(144, 3)
        Me.Lbl_gH0002.Name = "Lbl_gH0002"
        Me.Lbl_gH0002.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH0002.TabIndex = 6
        Me.Lbl_gH0002.Text = "≦"
        '
        'Lbl_nm0040
        '
        Me.Lbl_nm0040.AutoSize = True
        Me.Lbl_nm0040.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_nm0040.Name = "Lbl_nm0040"
        Me.Lbl_nm0040.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm0040.TabIndex = 5
        Me.Lbl_nm0040.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0000})
        Me.ShapeContainer2.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer2.TabIndex = 9
        Me.ShapeContainer2.TabStop = False
        '
        'Lin_gm0000
        '
        Me.Lin_gm0000.Name = "Lin_gm0000"
        Me.Lin_gm0000.X1 = -1
        Me.Lin_gm0000.X2 = 203
        Me.Lin_gm0000.Y1 = 16
        Me.Lin_gm0000.Y2 = 0
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Lbl_gH0010)
        Me.Panel26.Controls.Add(Me.Lbl_gH0009)
        Me.Panel26.Controls.Add(Me.Lbl_gH0011)
        Me.Panel26.Controls.Add(Me.Lbl_nm0043)
        Me.Panel26.Controls.Add(Me.ShapeContainer11)
        Me.Panel26.Location = New System.Drawing.Point(0, 90)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(409, 19)
        Me.Panel26.TabIndex = 16
        '
        'Lbl_gH0010
        '
        Me.Lbl_gH0010.AutoSize = True
        Me.Lbl_gH0010.Location = New System.Drawing.Point(271, 3)
        Me.Lbl_gH0010.Name = "Lbl_gH0010"
        Me.Lbl_gH0010.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gH0010.TabIndex = 8
        Me.Lbl_gH0010.Text = "1.000"
        '
        'Lbl_gH0009
        '
        Me.Lbl_gH0009.AutoSize = True
        Me.Lbl_gH0009.Location = New System.Drawing.Point(202, 3)
        Me.Lbl_gH0009.Name = "Lbl_gH0009"
        Me.Lbl_gH0009.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gH0009.TabIndex = 7
        Me.Lbl_gH0009.Text = "01.000"
        '
        'Lbl_gH0011
        '
        Me.Lbl_gH0011.AutoSize = True
        Me.Lbl_gH0011.Location = New System.Drawing.Point(248, 3)
        Me.Lbl_gH0011.Name = "Lbl_gH0011"
        Me.Lbl_gH0011.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gH0011.TabIndex = 6
        Me.Lbl_gH0011.Text = "≦"
        '
        'Lbl_nm0043
        '
        Me.Lbl_nm0043.AutoSize = True
        Me.Lbl_nm0043.Location = New System.Drawing.Point(107, 3)
        Me.Lbl_nm0043.Name = "Lbl_nm0043"
        Me.Lbl_nm0043.Size = New System.Drawing.Size(78, 12)
        Me.Lbl_nm0043.TabIndex = 5
        Me.Lbl_nm0043.Text = "γi・Md・Mud ="
        '
        'ShapeContainer11
        '
        Me.ShapeContainer11.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer11.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer11.Name = "ShapeContainer11"
        Me.ShapeContainer11.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm0003})
        Me.ShapeContainer11.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer11.TabIndex = 9
        Me.ShapeContainer11.TabStop = False
        '
        'Lin_gm0003
        '
        Me.Lin_gm0003.Name = "Lin_gm0003"
        Me.Lin_gm0003.X1 = -1
        Me.Lin_gm0003.X2 = 407
        Me.Lin_gm0003.Y1 = 16
        Me.Lin_gm0003.Y2 = 0
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(204, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(205, 19)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "引き抜きせん断に関する照査"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label81.Location = New System.Drawing.Point(0, 72)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(409, 19)
        Me.Label81.TabIndex = 15
        Me.Label81.Text = "杭頭モーメントに対する照査"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Lbl_gH0004)
        Me.Panel10.Controls.Add(Me.Lbl_gH0003)
        Me.Panel10.Controls.Add(Me.Lbl_gH0005)
        Me.Panel10.Controls.Add(Me.Lbl_nm0041)
        Me.Panel10.Controls.Add(Me.ShapeContainer3)
        Me.Panel10.Location = New System.Drawing.Point(204, 18)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(205, 19)
        Me.Panel10.TabIndex = 13
        '
        'Lbl_gH0004
        '
        Me.Lbl_gH0004.AutoSize = True
        Me.Lbl_gH0004.Location = New System.Drawing.Point(167, 3)
        Me.Lbl_gH0004.Name = "Lbl_gH0004"
    End Sub

End Class
