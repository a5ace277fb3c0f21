Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.Pnl_hk1004.Controls.Add(Me.Label212)
        Me.Pnl_hk1004.Controls.Add(Me.Label213)
        Me.Pnl_hk1004.Controls.Add(Me.Lbl_gm1037)
        Me.Pnl_hk1004.Controls.Add(Me.Lbl_gm1038)
        Me.Pnl_hk1004.Location = New System.Drawing.Point(12, 40)
        Me.Pnl_hk1004.Name = "Pnl_hk1004"
        Me.Pnl_hk1004.Size = New System.Drawing.Size(211, 25)
        Me.Pnl_hk1004.TabIndex = 9
        '
        'Lbl_gm1036
        '
        Me.Lbl_gm1036.AutoSize = True
        Me.Lbl_gm1036.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_gm1036.Name = "Lbl_gm1036"
        Me.Lbl_gm1036.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1036.TabIndex = 11
        Me.Lbl_gm1036.Text = "***.***"
        '
        'Label212
        '
        Me.Label212.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label212.Location = New System.Drawing.Point(182, 4)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(7, 9)
        Me.Label212.TabIndex = 15
        Me.Label212.Text = "2"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(144, 7)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(53, 12)
        Me.Label213.TabIndex = 14
        Me.Label213.Text = "(N/mm  )"
        '
        'Lbl_gm1037
        '
        Me.Lbl_gm1037.AutoSize = True
        Me.Lbl_gm1037.Location = New System.Drawing.Point(86, 8)
        Me.Lbl_gm1037.Name = "Lbl_gm1037"
        Me.Lbl_gm1037.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1037.TabIndex = 13
        Me.Lbl_gm1037.Text = "***.***"
        '
        'Lbl_gm1038
        '
        Me.Lbl_gm1038.AutoSize = True
        Me.Lbl_gm1038.Location = New System.Drawing.Point(57, 8)
        Me.Lbl_gm1038.Name = "Lbl_gm1038"
        Me.Lbl_gm1038.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1038.TabIndex = 12
        Me.Lbl_gm1038.Text = "≦"
        '
        'Pnl_hk1003
        '
        Me.Pnl_hk1003.Controls.Add(Me.Lbl_gm1033)
        Me.Pnl_hk1003.Controls.Add(Me.Lbl_gm1035)
        Me.Pnl_hk1003.Controls.Add(Me.Lbl_gm1034)
        Me.Pnl_hk1003.Controls.Add(Me.Label217)
        Me.Pnl_hk1003.Controls.Add(Me.Label218)
        Me.Pnl_hk1003.Location = New System.Drawing.Point(12, 10)
        Me.Pnl_hk1003.Name = "Pnl_hk1003"
        Me.Pnl_hk1003.Size = New System.Drawing.Size(211, 25)
        Me.Pnl_hk1003.TabIndex = 10
        '
        'Lbl_gm1033
        '
        Me.Lbl_gm1033.AutoSize = True
        Me.Lbl_gm1033.Location = New System.Drawing.Point(3, 8)
        Me.Lbl_gm1033.Name = "Lbl_gm1033"
        Me.Lbl_gm1033.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1033.TabIndex = 5
        Me.Lbl_gm1033.Text = "***.***"
        '
        'Lbl_gm1035
        '
        Me.Lbl_gm1035.AutoSize = True
        Me.Lbl_gm1035.Location = New System.Drawing.Point(57, 8)
        Me.Lbl_gm1035.Name = "Lbl_gm1035"
        Me.Lbl_gm1035.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1035.TabIndex = 6
        Me.Lbl_gm1035.Text = "≦"
        '
        'Lbl_gm1034
        '
        Me.Lbl_gm1034.AutoSize = True
        Me.Lbl_gm1034.Location = New System.Drawing.Point(86, 8)
        Me.Lbl_gm1034.Name = "Lbl_gm1034"
        Me.Lbl_gm1034.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1034.TabIndex = 7
        Me.Lbl_gm1034.Text = "***.***"
        '
        'Label217
        '
        Me.Label217.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label217.Location = New System.Drawing.Point(182, 4)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(7, 9)
        Me.Label217.TabIndex = 10
        Me.Label217.Text = "2"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(144, 7)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(53, 12)
        Me.Label218.TabIndex = 9
        Me.Label218.Text = "(N/mm  )"
        '
        'Pnl_hk1002
        '
        Me.Pnl_hk1002.Controls.Add(Me.Label223)
        Me.Pnl_hk1002.Controls.Add(Me.Panel85)
        Me.Pnl_hk1002.Controls.Add(Me.Label229)
        Me.Pnl_hk1002.Controls.Add(Me.Panel88)
        Me.Pnl_hk1002.Controls.Add(Me.Label222)
        Me.Pnl_hk1002.Location = New System.Drawing.Point(3, 120)
        Me.Pnl_hk1002.Name = "Pnl_hk1002"
        Me.Pnl_hk1002.Size = New System.Drawing.Size(474, 73)
        Me.Pnl_hk1002.TabIndex = 9
        '
        'Label223
        '
        Me.Label223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label223.Location = New System.Drawing.Point(0, 0)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(124, 73)
        Me.Label223.TabIndex = 12
        Me.Label223.Text = "スタッド"
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label206)
        Me.Panel85.Controls.Add(Me.Lbl_gm1049)
        Me.Panel85.Controls.Add(Me.Lbl_gm1050)
        Me.Panel85.Controls.Add(Me.Lbl_gm1048)
        Me.Panel85.Location = New System.Drawing.Point(189, 36)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(220, 37)
        Me.Panel85.TabIndex = 14
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(185, 11)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(25, 12)
        Me.Label206.TabIndex = 8
        Me.Label206.Text = "(本)"
        '
        'Lbl_gm1049
        '
        Me.Lbl_gm1049.AutoSize = True
        Me.Lbl_gm1049.Location = New System.Drawing.Point(98, 11)
        Me.Lbl_gm1049.Name = "Lbl_gm1049"
        Me.Lbl_gm1049.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1049.TabIndex = 7
        Me.Lbl_gm1049.Text = "***.***"
        '
        'Lbl_gm1050
        '
        Me.Lbl_gm1050.AutoSize = True
        Me.Lbl_gm1050.Location = New System.Drawing.Point(69, 11)
        Me.Lbl_gm1050.Name = "Lbl_gm1050"
        Me.Lbl_gm1050.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1050.TabIndex = 6
        Me.Lbl_gm1050.Text = "≦"
        '
        'Lbl_gm1048
        '
        Me.Lbl_gm1048.AutoSize = True
        Me.Lbl_gm1048.Location = New System.Drawing.Point(15, 11)
        Me.Lbl_gm1048.Name = "Lbl_gm1048"
        Me.Lbl_gm1048.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1048.TabIndex = 5
        Me.Lbl_gm1048.Text = "***.***"
        '
        'Label229
        '
        Me.Label229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label229.Location = New System.Drawing.Point(123, 0)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(67, 37)
        Me.Label229.TabIndex = 9
        Me.Label229.Text = "上部"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label224)
        Me.Panel88.Controls.Add(Me.Lbl_gm1046)
        Me.Panel88.Controls.Add(Me.Lbl_gm1047)
        Me.Panel88.Controls.Add(Me.Lbl_gm1045)
        Me.Panel88.Location = New System.Drawing.Point(189, 0)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(220, 37)
        Me.Panel88.TabIndex = 11
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(185, 11)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(25, 12)
        Me.Label224.TabIndex = 8
        Me.Label224.Text = "(本)"
        '
        'Lbl_gm1046
        '
        Me.Lbl_gm1046.AutoSize = True
        Me.Lbl_gm1046.Location = New System.Drawing.Point(98, 11)
        Me.Lbl_gm1046.Name = "Lbl_gm1046"
        Me.Lbl_gm1046.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1046.TabIndex = 7
        Me.Lbl_gm1046.Text = "***.***"
        '
        'Lbl_gm1047
        '
        Me.Lbl_gm1047.AutoSize = True
        Me.Lbl_gm1047.Location = New System.Drawing.Point(69, 11)
        Me.Lbl_gm1047.Name = "Lbl_gm1047"
        Me.Lbl_gm1047.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1047.TabIndex = 6
        Me.Lbl_gm1047.Text = "≦"
        '
        'Lbl_gm1045
        '
        Me.Lbl_gm1045.AutoSize = True
        Me.Lbl_gm1045.Location = New System.Drawing.Point(15, 11)
        Me.Lbl_gm1045.Name = "Lbl_gm1045"
        Me.Lbl_gm1045.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1045.TabIndex = 5
        Me.Lbl_gm1045.Text = "***.***"
        '
        'Label222
        '
        Me.Label222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label222.Location = New System.Drawing.Point(123, 36)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(67, 37)
        Me.Label222.TabIndex = 13
        Me.Label222.Text = "下部"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_hk1001
        '
        Me.Pnl_hk1001.Controls.Add(Me.Panel83)
        Me.Pnl_hk1001.Controls.Add(Me.Label199)
        Me.Pnl_hk1001.Controls.Add(Me.Label200)
        Me.Pnl_hk1001.Controls.Add(Me.Label201)
        Me.Pnl_hk1001.Controls.Add(Me.Label202)
        Me.Pnl_hk1001.Controls.Add(Me.Panel84)
        Me.Pnl_hk1001.Location = New System.Drawing.Point(357, 103)
        Me.Pnl_hk1001.Name = "Pnl_hk1001"
        Me.Pnl_hk1001.Size = New System.Drawing.Size(474, 73)
        Me.Pnl_hk1001.TabIndex = 7
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Lbl_gm1043)
        Me.Panel83.Controls.Add(Me.Lbl_gm1044)
        Me.Panel83.Controls.Add(Me.Lbl_gm1042)
        Me.Panel83.Location = New System.Drawing.Point(189, 36)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(220, 37)
        Me.Panel83.TabIndex = 13
        '
        'Lbl_gm1043
        '
        Me.Lbl_gm1043.AutoSize = True
        Me.Lbl_gm1043.Location = New System.Drawing.Point(98, 12)
        Me.Lbl_gm1043.Name = "Lbl_gm1043"
        Me.Lbl_gm1043.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1043.TabIndex = 7
        Me.Lbl_gm1043.Text = "***.***"
        '
        'Lbl_gm1044
        '
        Me.Lbl_gm1044.AutoSize = True
        Me.Lbl_gm1044.Location = New System.Drawing.Point(69, 12)
        Me.Lbl_gm1044.Name = "Lbl_gm1044"
        Me.Lbl_gm1044.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1044.TabIndex = 6
        Me.Lbl_gm1044.Text = "≦"
        '
        'Lbl_gm1042
        '
        Me.Lbl_gm1042.AutoSize = True
        Me.Lbl_gm1042.Location = New System.Drawing.Point(15, 12)
        Me.Lbl_gm1042.Name = "Lbl_gm1042"
        Me.Lbl_gm1042.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1042.TabIndex = 5
        Me.Lbl_gm1042.Text = "***.***"
        '
        'Label199
        '
        Me.Label199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label199.Location = New System.Drawing.Point(123, 36)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(67, 37)
        Me.Label199.TabIndex = 12
        Me.Label199.Text = "曲げ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ひび割れ"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label200
        '
        Me.Label200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label200.Location = New System.Drawing.Point(0, 36)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(124, 37)
        Me.Label200.TabIndex = 11
        Me.Label200.Text = "使用限界"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label201
        '
        Me.Label201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label201.Location = New System.Drawing.Point(0, 0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(124, 37)
        Me.Label201.TabIndex = 5
        Me.Label201.Text = "終局限界"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label202.Location = New System.Drawing.Point(123, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(67, 37)
        Me.Label202.TabIndex = 8
        Me.Label202.Text = "曲げ"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Lbl_gm1040)
        Me.Panel84.Controls.Add(Me.Lbl_gm1041)
        Me.Panel84.Controls.Add(Me.Lbl_gm1039)
        Me.Panel84.Location = New System.Drawing.Point(189, 0)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(220, 37)
        Me.Panel84.TabIndex = 10
        '
        'Lbl_gm1040
        '
        Me.Lbl_gm1040.AutoSize = True
        Me.Lbl_gm1040.Location = New System.Drawing.Point(98, 12)
        Me.Lbl_gm1040.Name = "Lbl_gm1040"
        Me.Lbl_gm1040.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1040.TabIndex = 7
        Me.Lbl_gm1040.Text = "***.***"
        '
        'Lbl_gm1041
        '
        Me.Lbl_gm1041.AutoSize = True
        Me.Lbl_gm1041.Location = New System.Drawing.Point(69, 12)
        Me.Lbl_gm1041.Name = "Lbl_gm1041"
        Me.Lbl_gm1041.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm1041.TabIndex = 6
        Me.Lbl_gm1041.Text = "≦"
        '
        'Lbl_gm1039
        '
        Me.Lbl_gm1039.AutoSize = True
        Me.Lbl_gm1039.Location = New System.Drawing.Point(15, 12)
        Me.Lbl_gm1039.Name = "Lbl_gm1039"
        Me.Lbl_gm1039.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm1039.TabIndex = 5
        Me.Lbl_gm1039.Text = "***.***"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Cmb_hk001)
        Me.Panel89.Controls.Add(Me.Label228)
        Me.Panel89.Location = New System.Drawing.Point(365, 3)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(47, 46)
        Me.Panel89.TabIndex = 3
        '
        'Cmb_hk001
        '
        Me.Cmb_hk001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_hk001.FormattingEnabled = True
        Me.Cmb_hk001.Location = New System.Drawing.Point(-1, 25)
        Me.Cmb_hk001.Name = "Cmb_hk001"
        Me.Cmb_hk001.Size = New System.Drawing.Size(47, 20)
        Me.Cmb_hk001.TabIndex = 6
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(2, 7)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(41, 12)
        Me.Label228.TabIndex = 5
        Me.Label228.Text = "鉄筋径"
        '
        'Lbl_gm1032
        '
        Me.Lbl_gm1032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm1032.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm1032.Name = "Lbl_gm1032"
        Me.Lbl_gm1032.Size = New System.Drawing.Size(240, 46)
        Me.Lbl_gm1032.TabIndex = 4
        Me.Lbl_gm1032.Text = "Label73"
        Me.Lbl_gm1032.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm1004
        '
        Me.Pnl_gm1004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm1004.Controls.Add(Me.Btn_gm119)
        Me.Pnl_gm1004.Controls.Add(Me.Btn_gm118)
        Me.Pnl_gm1004.Controls.Add(Me.Btn_gm117)
        Me.Pnl_gm1004.Controls.Add(Me.Btn_gm116)
        Me.Pnl_gm1004.Controls.Add(Me.Cmb_gm104)
        Me.Pnl_gm1004.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm1004.Name = "Pnl_gm1004"
        Me.Pnl_gm1004.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm1004.TabIndex = 0
        '
        'Btn_gm119
        '
        Me.Btn_gm119.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm119.Name = "Btn_gm119"
        Me.Btn_gm119.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm119.TabIndex = 8
        Me.Btn_gm119.Text = ">>"
        Me.Btn_gm119.UseVisualStyleBackColor = True
        '
        'Btn_gm118
        '
        Me.Btn_gm118.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm118.Name = "Btn_gm118"
        Me.Btn_gm118.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm118.TabIndex = 7
        Me.Btn_gm118.Text = ">"
        Me.Btn_gm118.UseVisualStyleBackColor = True
        '
        'Btn_gm117
        '
        Me.Btn_gm117.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm117.Name = "Btn_gm117"
        Me.Btn_gm117.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm117.TabIndex = 6
        Me.Btn_gm117.Text = "<"
        Me.Btn_gm117.UseVisualStyleBackColor = True
        '
        'Btn_gm116
        '
        Me.Btn_gm116.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm116.Name = "Btn_gm116"
        Me.Btn_gm116.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm116.TabIndex = 5
        Me.Btn_gm116.Text = "<<"
        Me.Btn_gm116.UseVisualStyleBackColor = True
        '
        'Cmb_gm104
        '
        Me.Cmb_gm104.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm104.FormattingEnabled = True
        Me.Cmb_gm104.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm104.Name = "Cmb_gm104"
        Me.Cmb_gm104.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm104.TabIndex = 1
        '
        'GridofRslt01
        '
        Me.GridofRslt01.AEC_Cell_Col_Flg = True
        Me.GridofRslt01.AEC_Cell_EditFlg = True
        Me.GridofRslt01.AEC_Cell_MAX_Value = 0.0R
        Me.GridofRslt01.AEC_Cell_MIN_Value = 0.0R
        Me.GridofRslt01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRslt01.AEC_EnterFlg = False
        Me.GridofRslt01.AEC_GridName = ""
        Me.GridofRslt01.AEC_Gyo_CFlg = False
        Me.GridofRslt01.AEC_Gyo_Nmax = 0
        Me.GridofRslt01.AEC_HelpMsgCtl = Nothing
        Me.GridofRslt01.AEC_HelpMsgFlag = False
        Me.GridofRslt01.Aec_Img_Click_Flg = True
        Me.GridofRslt01.AEC_Img_Enb_Change = 0
        Me.GridofRslt01.AEC_KeyCmdDelFlg = False
        Me.GridofRslt01.AEC_LeaveEv_Flg = 0
        Me.GridofRslt01.AEC_LineMenuFlag = False
        Me.GridofRslt01.AEC_LineNoFlag = False
        Me.GridofRslt01.AEC_ReadOnly_Flg = False
        Me.GridofRslt01.AEC_RowCount = 0
        Me.GridofRslt01.AEC_SelectCellColor_Flg = False
        Me.GridofRslt01.AEC_Txt_Enb_Change = 0
        Me.GridofRslt01.AllowUserToAddRows = False
        Me.GridofRslt01.AllowUserToDeleteRows = False
        Me.GridofRslt01.AllowUserToResizeColumns = False
        Me.GridofRslt01.AllowUserToResizeRows = False
        Me.GridofRslt01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle55.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle55.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle55.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle55.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle55
        Me.GridofRslt01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle56.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt01.DefaultCellStyle = DataGridViewCellStyle56
        Me.GridofRslt01.Location = New System.Drawing.Point(7, 6)
        Me.GridofRslt01.Name = "GridofRslt01"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt01.RowHeadersDefaultCellStyle = DataGridViewCellStyle57
        Me.GridofRslt01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRslt01.RowTemplate.Height = 18
        Me.GridofRslt01.ShowCellToolTips = False
        Me.GridofRslt01.Size = New System.Drawing.Size(572, 155)
        Me.GridofRslt01.TabIndex = 2
        '
        'Tab_P002
        '
        Me.Tab_P002.Controls.Add(Me.Tab_C002)
        Me.Tab_P002.Controls.Add(Me.GridofRslt02)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 24)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Size = New System.Drawing.Size(675, 450)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "法線直角方向1"
        Me.Tab_P002.UseVisualStyleBackColor = True
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.Tab_P030)
        Me.Tab_C002.Controls.Add(Me.Tab_P031)
        Me.Tab_C002.Controls.Add(Me.Tab_P032)
        Me.Tab_C002.Controls.Add(Me.Tab_P033)
        Me.Tab_C002.Controls.Add(Me.Tab_P034)
        Me.Tab_C002.ItemSize = New System.Drawing.Size(131, 18)
        Me.Tab_C002.Location = New System.Drawing.Point(7, 167)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(662, 277)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 3
        '
        'Tab_P030
        '
        Me.Tab_P030.Controls.Add(Me.Panel19)
        Me.Tab_P030.Controls.Add(Me.Panel91)
        Me.Tab_P030.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P030.Name = "Tab_P030"
        Me.Tab_P030.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P030.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P030.TabIndex = 0
        Me.Tab_P030.Text = "応力・支持力"
        Me.Tab_P030.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Btn_gm223)
        Me.Panel19.Controls.Add(Me.Btn_gm222)
        Me.Panel19.Controls.Add(Me.Btn_gm221)
        Me.Panel19.Controls.Add(Me.Btn_gm220)
        Me.Panel19.Controls.Add(Me.Lbl_gmKnt2000)
        Me.Panel19.Location = New System.Drawing.Point(122, 220)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(204, 23)
        Me.Panel19.TabIndex = 6
        '
        'Btn_gm223
        '
        Me.Btn_gm223.Location = New System.Drawing.Point(144, -1)
        Me.Btn_gm223.Name = "Btn_gm223"
        Me.Btn_gm223.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm223.TabIndex = 12
        Me.Btn_gm223.Text = ">>"
        Me.Btn_gm223.UseVisualStyleBackColor = True
        '
        'Btn_gm222
        '
        Me.Btn_gm222.Location = New System.Drawing.Point(113, -1)
        Me.Btn_gm222.Name = "Btn_gm222"
        Me.Btn_gm222.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm222.TabIndex = 11
        Me.Btn_gm222.Text = ">"
        Me.Btn_gm222.UseVisualStyleBackColor = True
        '
        'Btn_gm221
        '
        Me.Btn_gm221.Location = New System.Drawing.Point(82, -1)
        Me.Btn_gm221.Name = "Btn_gm221"
        Me.Btn_gm221.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm221.TabIndex = 10
        Me.Btn_gm221.Text = "<"
        Me.Btn_gm221.UseVisualStyleBackColor = True
        '
        'Btn_gm220
        '
        Me.Btn_gm220.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm220.Name = "Btn_gm220"
        Me.Btn_gm220.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm220.TabIndex = 9
        Me.Btn_gm220.Text = "<<"
        Me.Btn_gm220.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt2000
        '
        Me.Lbl_gmKnt2000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2000.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt2000.Name = "Lbl_gmKnt2000"
        Me.Lbl_gmKnt2000.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt2000.TabIndex = 6
        Me.Lbl_gmKnt2000.Text = "14/14"
        Me.Lbl_gmKnt2000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel91
        '
        Me.Panel91.Controls.Add(Me.Pnl_ys200)
        Me.Panel91.Controls.Add(Me.Panel95)
        Me.Panel91.Controls.Add(Me.Panel96)
        Me.Panel91.Controls.Add(Me.Lbl_gm2006)
        Me.Panel91.Controls.Add(Me.Lbl_gm2001)
        Me.Panel91.Controls.Add(Me.Label253)
        Me.Panel91.Controls.Add(Me.Label254)
        Me.Panel91.Controls.Add(Me.Label255)
        Me.Panel91.Controls.Add(Me.Lbl_gm2000)
        Me.Panel91.Controls.Add(Me.Pnl_gm2000)
        Me.Panel91.Controls.Add(Me.Panel98)
        Me.Panel91.Location = New System.Drawing.Point(122, 6)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(415, 206)
        Me.Panel91.TabIndex = 4
        '
        'Pnl_ys200
        '
        Me.Pnl_ys200.Controls.Add(Me.Label231)
        Me.Pnl_ys200.Controls.Add(Me.Panel93)
        Me.Pnl_ys200.Controls.Add(Me.Label236)
        Me.Pnl_ys200.Controls.Add(Me.Panel94)
        Me.Pnl_ys200.Controls.Add(Me.Label241)
        Me.Pnl_ys200.Location = New System.Drawing.Point(3, 156)
        Me.Pnl_ys200.Name = "Pnl_ys200"
        Me.Pnl_ys200.Size = New System.Drawing.Size(433, 45)
        Me.Pnl_ys200.TabIndex = 17
        '
        'Label231
        '
        Me.Label231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label231.Location = New System.Drawing.Point(0, 0)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(124, 37)
        Me.Label231.TabIndex = 12
        Me.Label231.Text = "溶接の検討"
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Label232)
        Me.Panel93.Controls.Add(Me.Lbl_gm2014)
        Me.Panel93.Controls.Add(Me.Lbl_gm2015)
        Me.Panel93.Controls.Add(Me.Lbl_gm2013)
        Me.Panel93.Location = New System.Drawing.Point(189, 18)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(220, 19)
        Me.Panel93.TabIndex = 16
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(163, 3)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(31, 12)
        Me.Label232.TabIndex = 8
        Me.Label232.Text = "(mm)"
        '
        'Lbl_gm2014
        '
        Me.Lbl_gm2014.AutoSize = True
        Me.Lbl_gm2014.Location = New System.Drawing.Point(98, 2)
        Me.Lbl_gm2014.Name = "Lbl_gm2014"
        Me.Lbl_gm2014.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2014.TabIndex = 7
        Me.Lbl_gm2014.Text = "***.***"
        '
        'Lbl_gm2015
        '
        Me.Lbl_gm2015.AutoSize = True
        Me.Lbl_gm2015.Location = New System.Drawing.Point(69, 2)
        Me.Lbl_gm2015.Name = "Lbl_gm2015"
        Me.Lbl_gm2015.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2015.TabIndex = 6
        Me.Lbl_gm2015.Text = "≦"
        '
        'Lbl_gm2013
        '
        Me.Lbl_gm2013.AutoSize = True
        Me.Lbl_gm2013.Location = New System.Drawing.Point(15, 2)
        Me.Lbl_gm2013.Name = "Lbl_gm2013"
        Me.Lbl_gm2013.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2013.TabIndex = 5
        Me.Lbl_gm2013.Text = "***.***"
        '
        'Label236
        '
        Me.Label236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label236.Location = New System.Drawing.Point(123, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(67, 19)
        Me.Label236.TabIndex = 13
        Me.Label236.Text = "上部"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.Label237)
        Me.Panel94.Controls.Add(Me.Lbl_gm2011)
        Me.Panel94.Controls.Add(Me.Lbl_gm2012)
        Me.Panel94.Controls.Add(Me.Lbl_gm2010)
        Me.Panel94.Location = New System.Drawing.Point(189, 0)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(220, 19)
        Me.Panel94.TabIndex = 15
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(163, 3)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(31, 12)
        Me.Label237.TabIndex = 8
        Me.Label237.Text = "(mm)"
        '
        'Lbl_gm2011
        '
        Me.Lbl_gm2011.AutoSize = True
        Me.Lbl_gm2011.Location = New System.Drawing.Point(98, 2)
        Me.Lbl_gm2011.Name = "Lbl_gm2011"
        Me.Lbl_gm2011.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2011.TabIndex = 7
        Me.Lbl_gm2011.Text = "***.***"
        '
        'Lbl_gm2012
        '
        Me.Lbl_gm2012.AutoSize = True
        Me.Lbl_gm2012.Location = New System.Drawing.Point(69, 2)
        Me.Lbl_gm2012.Name = "Lbl_gm2012"
        Me.Lbl_gm2012.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2012.TabIndex = 6
        Me.Lbl_gm2012.Text = "≦"
        '
        'Lbl_gm2010
        '
        Me.Lbl_gm2010.AutoSize = True
        Me.Lbl_gm2010.Location = New System.Drawing.Point(15, 2)
        Me.Lbl_gm2010.Name = "Lbl_gm2010"
        Me.Lbl_gm2010.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2010.TabIndex = 5
        Me.Lbl_gm2010.Text = "***.***"
        '
        'Label241
        '
        Me.Label241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label241.Location = New System.Drawing.Point(123, 18)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(67, 19)
        Me.Label241.TabIndex = 14
        Me.Label241.Text = "下部"
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Label242)
        Me.Panel95.Controls.Add(Me.Lbl_gm2008)
        Me.Panel95.Controls.Add(Me.Lbl_gm2009)
        Me.Panel95.Controls.Add(Me.Lbl_gm2007)
        Me.Panel95.Location = New System.Drawing.Point(192, 120)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(220, 37)
        Me.Panel95.TabIndex = 11
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(167, 21)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(27, 12)
        Me.Label242.TabIndex = 8
        Me.Label242.Text = "(kN)"
        '
        'Lbl_gm2008
        '
        Me.Lbl_gm2008.AutoSize = True
        Me.Lbl_gm2008.Location = New System.Drawing.Point(69, 21)
        Me.Lbl_gm2008.Name = "Lbl_gm2008"
        Me.Lbl_gm2008.Size = New System.Drawing.Size(71, 12)
        Me.Lbl_gm2008.TabIndex = 7
        Me.Lbl_gm2008.Text = "R = ****.***"
        '
        'Lbl_gm2009
        '
        Me.Lbl_gm2009.AutoSize = True
        Me.Lbl_gm2009.Location = New System.Drawing.Point(15, 21)
        Me.Lbl_gm2009.Name = "Lbl_gm2009"
        Me.Lbl_gm2009.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2009.TabIndex = 6
        Me.Lbl_gm2009.Text = "≦"
        '
        'Lbl_gm2007
        '
        Me.Lbl_gm2007.AutoSize = True
        Me.Lbl_gm2007.Location = New System.Drawing.Point(15, 4)
        Me.Lbl_gm2007.Name = "Lbl_gm2007"
        Me.Lbl_gm2007.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_gm2007.TabIndex = 5
        Me.Lbl_gm2007.Text = "Ra = ****.***"
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Lbl_nm2001)
        Me.Panel96.Controls.Add(Me.Lbl_gm2003)
        Me.Panel96.Controls.Add(Me.Lbl_gm2004)
        Me.Panel96.Controls.Add(Me.Lbl_gm2002)
        Me.Panel96.Controls.Add(Me.Lbl_nm2000)
        Me.Panel96.Location = New System.Drawing.Point(192, 48)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(220, 37)
        Me.Panel96.TabIndex = 10
        '
        'Lbl_nm2001
        '
        Me.Lbl_nm2001.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2001.Location = New System.Drawing.Point(182, 5)
        Me.Lbl_nm2001.Name = "Lbl_nm2001"
        Me.Lbl_nm2001.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm2001.TabIndex = 7
        Me.Lbl_nm2001.Text = "2"
        '
        'Lbl_gm2003
        '
        Me.Lbl_gm2003.AutoSize = True
        Me.Lbl_gm2003.Location = New System.Drawing.Point(98, 13)
        Me.Lbl_gm2003.Name = "Lbl_gm2003"
        Me.Lbl_gm2003.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2003.TabIndex = 7
        Me.Lbl_gm2003.Text = "***.***"
        '
        'Lbl_gm2004
        '
        Me.Lbl_gm2004.AutoSize = True
        Me.Lbl_gm2004.Location = New System.Drawing.Point(69, 13)
        Me.Lbl_gm2004.Name = "Lbl_gm2004"
        Me.Lbl_gm2004.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm2004.TabIndex = 6
        Me.Lbl_gm2004.Text = "≦"
        '
        'Lbl_gm2002
        '
        Me.Lbl_gm2002.AutoSize = True
        Me.Lbl_gm2002.Location = New System.Drawing.Point(15, 13)
        Me.Lbl_gm2002.Name = "Lbl_gm2002"
        Me.Lbl_gm2002.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2002.TabIndex = 5
        Me.Lbl_gm2002.Text = "***.***"
        '
        'Lbl_nm2000
        '
        Me.Lbl_nm2000.AutoSize = True
        Me.Lbl_nm2000.Location = New System.Drawing.Point(148, 11)
        Me.Lbl_nm2000.Name = "Lbl_nm2000"
        Me.Lbl_nm2000.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_nm2000.TabIndex = 9
        Me.Lbl_nm2000.Text = "(N/mm )"
        '
        'Lbl_gm2006
        '
        Me.Lbl_gm2006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2006.Location = New System.Drawing.Point(126, 120)
        Me.Lbl_gm2006.Name = "Lbl_gm2006"
        Me.Lbl_gm2006.Size = New System.Drawing.Size(67, 37)
        Me.Lbl_gm2006.TabIndex = 9
        Me.Lbl_gm2006.Text = "押し込み"
        Me.Lbl_gm2006.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm2001
        '
        Me.Lbl_gm2001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2001.Location = New System.Drawing.Point(126, 48)
        Me.Lbl_gm2001.Name = "Lbl_gm2001"
        Me.Lbl_gm2001.Size = New System.Drawing.Size(67, 37)
        Me.Lbl_gm2001.TabIndex = 8
        Me.Lbl_gm2001.Text = "圧縮"
        Me.Lbl_gm2001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label253
        '
        Me.Label253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label253.Location = New System.Drawing.Point(3, 120)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(124, 37)
        Me.Label253.TabIndex = 7
        Me.Label253.Text = "支持力"
        Me.Label253.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label254
        '
        Me.Label254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label254.Location = New System.Drawing.Point(3, 84)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(124, 37)
        Me.Label254.TabIndex = 6
        Me.Label254.Text = "変位量"
        Me.Label254.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label255
        '
        Me.Label255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label255.Location = New System.Drawing.Point(3, 48)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(124, 37)
        Me.Label255.TabIndex = 5
        Me.Label255.Text = "応力度"
        Me.Label255.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_gm2000
        '
        Me.Lbl_gm2000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm2000.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm2000.Name = "Lbl_gm2000"
        Me.Lbl_gm2000.Size = New System.Drawing.Size(286, 46)
        Me.Lbl_gm2000.TabIndex = 4
        Me.Lbl_gm2000.Text = "Label1"
        Me.Lbl_gm2000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm2000
        '
        Me.Pnl_gm2000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm2000.Controls.Add(Me.Btn_gm203)
        Me.Pnl_gm2000.Controls.Add(Me.Btn_gm202)
        Me.Pnl_gm2000.Controls.Add(Me.Btn_gm201)
        Me.Pnl_gm2000.Controls.Add(Me.Btn_gm200)
        Me.Pnl_gm2000.Controls.Add(Me.Cmb_gm200)
        Me.Pnl_gm2000.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm2000.Name = "Pnl_gm2000"
        Me.Pnl_gm2000.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm2000.TabIndex = 0
        '
        'Btn_gm203
        '
        Me.Btn_gm203.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm203.Name = "Btn_gm203"
        Me.Btn_gm203.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm203.TabIndex = 8
        Me.Btn_gm203.Text = ">>"
        Me.Btn_gm203.UseVisualStyleBackColor = True
        '
        'Btn_gm202
        '
        Me.Btn_gm202.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm202.Name = "Btn_gm202"
        Me.Btn_gm202.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm202.TabIndex = 7
        Me.Btn_gm202.Text = ">"
        Me.Btn_gm202.UseVisualStyleBackColor = True
        '
        'Btn_gm201
        '
        Me.Btn_gm201.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm201.Name = "Btn_gm201"
        Me.Btn_gm201.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm201.TabIndex = 6
        Me.Btn_gm201.Text = "<"
        Me.Btn_gm201.UseVisualStyleBackColor = True
        '
        'Btn_gm200
        '
        Me.Btn_gm200.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm200.Name = "Btn_gm200"
        Me.Btn_gm200.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm200.TabIndex = 5
        Me.Btn_gm200.Text = "<<"
        Me.Btn_gm200.UseVisualStyleBackColor = True
        '
        'Cmb_gm200
        '
        Me.Cmb_gm200.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm200.FormattingEnabled = True
        Me.Cmb_gm200.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm200.Name = "Cmb_gm200"
        Me.Cmb_gm200.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm200.TabIndex = 1
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Label257)
        Me.Panel98.Controls.Add(Me.Lbl_gm2005)
        Me.Panel98.Location = New System.Drawing.Point(126, 84)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(286, 37)
        Me.Panel98.TabIndex = 3
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(229, 13)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(31, 12)
        Me.Label257.TabIndex = 6
        Me.Label257.Text = "(mm)"
        '
        'Lbl_gm2005
        '
        Me.Lbl_gm2005.AutoSize = True
        Me.Lbl_gm2005.Location = New System.Drawing.Point(121, 13)
        Me.Lbl_gm2005.Name = "Lbl_gm2005"
        Me.Lbl_gm2005.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm2005.TabIndex = 5
        Me.Lbl_gm2005.Text = "***.***"
        '
        'Tab_P031
        '
        Me.Tab_P031.Controls.Add(Me.Panel65)
        Me.Tab_P031.Controls.Add(Me.Panel99)
        Me.Tab_P031.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P031.Name = "Tab_P031"
        Me.Tab_P031.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P031.Size = New System.Drawing.Size(654, 251)
        Me.Tab_P031.TabIndex = 1
        Me.Tab_P031.Text = "杭頭部"
        Me.Tab_P031.UseVisualStyleBackColor = True
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.Btn_gm227)
        Me.Panel65.Controls.Add(Me.Btn_gm226)
        Me.Panel65.Controls.Add(Me.Btn_gm225)
        Me.Panel65.Controls.Add(Me.Btn_gm224)
        Me.Panel65.Controls.Add(Me.Lbl_gmKnt2001)
        Me.Panel65.Location = New System.Drawing.Point(122, 220)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(204, 23)
        Me.Panel65.TabIndex = 7
        '
        'Btn_gm227
        '
        Me.Btn_gm227.Location = New System.Drawing.Point(144, -1)
        Me.Btn_gm227.Name = "Btn_gm227"
        Me.Btn_gm227.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm227.TabIndex = 12
        Me.Btn_gm227.Text = ">>"
        Me.Btn_gm227.UseVisualStyleBackColor = True
        '
        'Btn_gm226
        '
        Me.Btn_gm226.Location = New System.Drawing.Point(113, -1)
        Me.Btn_gm226.Name = "Btn_gm226"
        Me.Btn_gm226.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm226.TabIndex = 11
        Me.Btn_gm226.Text = ">"
        Me.Btn_gm226.UseVisualStyleBackColor = True
        '
        'Btn_gm225
        '
        Me.Btn_gm225.Location = New System.Drawing.Point(82, -1)
        Me.Btn_gm225.Name = "Btn_gm225"
        Me.Btn_gm225.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm225.TabIndex = 10
        Me.Btn_gm225.Text = "<"
        Me.Btn_gm225.UseVisualStyleBackColor = True
        '
        'Btn_gm224
        '
        Me.Btn_gm224.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm224.Name = "Btn_gm224"
        Me.Btn_gm224.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm224.TabIndex = 9
        Me.Btn_gm224.Text = "<<"
        Me.Btn_gm224.UseVisualStyleBackColor = True
        '
        'Lbl_gmKnt2001
        '
        Me.Lbl_gmKnt2001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gmKnt2001.Location = New System.Drawing.Point(3, 3)
        Me.Lbl_gmKnt2001.Name = "Lbl_gmKnt2001"
        Me.Lbl_gmKnt2001.Size = New System.Drawing.Size(47, 16)
        Me.Lbl_gmKnt2001.TabIndex = 6
        Me.Lbl_gmKnt2001.Text = "14/14"
        Me.Lbl_gmKnt2001.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel99
        '
        Me.Panel99.Controls.Add(Me.Pnl_kt2001)
        Me.Panel99.Controls.Add(Me.Pnl_kt2000)
        Me.Panel99.Controls.Add(Me.Pnl_kt2002)
        Me.Panel99.Controls.Add(Me.Lbl_gm2020)
        Me.Panel99.Controls.Add(Me.Pnl_gm2001)
        Me.Panel99.Location = New System.Drawing.Point(122, 6)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(488, 206)
        Me.Panel99.TabIndex = 5
        '
        'Pnl_kt2001
        '
        Me.Pnl_kt2001.Controls.Add(Me.Panel101)
        Me.Pnl_kt2001.Controls.Add(Me.Panel102)
        Me.Pnl_kt2001.Controls.Add(Me.Label273)
        Me.Pnl_kt2001.Controls.Add(Me.Label274)
        Me.Pnl_kt2001.Controls.Add(Me.Label275)
        Me.Pnl_kt2001.Controls.Add(Me.Panel103)
        Me.Pnl_kt2001.Controls.Add(Me.Panel104)
        Me.Pnl_kt2001.Controls.Add(Me.Label285)
        Me.Pnl_kt2001.Controls.Add(Me.Label286)
        Me.Pnl_kt2001.Controls.Add(Me.Panel105)
        Me.Pnl_kt2001.Controls.Add(Me.Panel106)
        Me.Pnl_kt2001.Location = New System.Drawing.Point(365, 105)
        Me.Pnl_kt2001.Name = "Pnl_kt2001"
        Me.Pnl_kt2001.Size = New System.Drawing.Size(432, 154)
        Me.Pnl_kt2001.TabIndex = 20
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.Lbl_nm2033)
        Me.Panel101.Controls.Add(Me.Lbl_nm2031)
        Me.Panel101.Controls.Add(Me.Lbl_gk2016)
        Me.Panel101.Controls.Add(Me.Lbl_gk2015)
        Me.Panel101.Controls.Add(Me.Lbl_gk2017)
        Me.Panel101.Controls.Add(Me.Lbl_nm2030)
        Me.Panel101.Controls.Add(Me.ShapeContainer43)
        Me.Panel101.Controls.Add(Me.Lbl_nm2032)
        Me.Panel101.Location = New System.Drawing.Point(204, 102)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(205, 43)
        Me.Panel101.TabIndex = 19
        '
        'Lbl_nm2033
        '
        Me.Lbl_nm2033.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2033.Location = New System.Drawing.Point(175, 19)
        Me.Lbl_nm2033.Name = "Lbl_nm2033"
        Me.Lbl_nm2033.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm2033.TabIndex = 10
        Me.Lbl_nm2033.Text = "2"
        '
        'Lbl_nm2031
        '
        Me.Lbl_nm2031.AutoSize = True
        Me.Lbl_nm2031.Location = New System.Drawing.Point(13, 25)
        Me.Lbl_nm2031.Name = "Lbl_nm2031"
        Me.Lbl_nm2031.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_nm2031.TabIndex = 9
        Me.Lbl_nm2031.Text = "fpcd/γb ="
        '
        'Lbl_gk2016
        '
        Me.Lbl_gk2016.AutoSize = True
        Me.Lbl_gk2016.Location = New System.Drawing.Point(80, 25)
        Me.Lbl_gk2016.Name = "Lbl_gk2016"
        Me.Lbl_gk2016.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gk2016.TabIndex = 8
        Me.Lbl_gk2016.Text = "****.***"
        '
        'Lbl_gk2015
        '
        Me.Lbl_gk2015.AutoSize = True
        Me.Lbl_gk2015.Location = New System.Drawing.Point(58, 8)
        Me.Lbl_gk2015.Name = "Lbl_gk2015"
        Me.Lbl_gk2015.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk2015.TabIndex = 7
        Me.Lbl_gk2015.Text = "01.000"
        '
        'Lbl_gk2017
        '
        Me.Lbl_gk2017.AutoSize = True
        Me.Lbl_gk2017.Location = New System.Drawing.Point(104, 9)
        Me.Lbl_gk2017.Name = "Lbl_gk2017"
        Me.Lbl_gk2017.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk2017.TabIndex = 6
        Me.Lbl_gk2017.Text = "≦"
        '
        'Lbl_nm2030
        '
        Me.Lbl_nm2030.AutoSize = True
        Me.Lbl_nm2030.Location = New System.Drawing.Point(13, 8)
        Me.Lbl_nm2030.Name = "Lbl_nm2030"
        Me.Lbl_nm2030.Size = New System.Drawing.Size(39, 12)
        Me.Lbl_nm2030.TabIndex = 5
        Me.Lbl_nm2030.Text = "τh- ="
        '
        'ShapeContainer43
        '
        Me.ShapeContainer43.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer43.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer43.Name = "ShapeContainer43"
        Me.ShapeContainer43.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2015})
        Me.ShapeContainer43.Size = New System.Drawing.Size(203, 41)
        Me.ShapeContainer43.TabIndex = 12
        Me.ShapeContainer43.TabStop = False
        '
        'Lin_gm2015
        '
        Me.Lin_gm2015.Name = "Lin_gm2015"
        Me.Lin_gm2015.X1 = 0
        Me.Lin_gm2015.X2 = 203
        Me.Lin_gm2015.Y1 = 40
        Me.Lin_gm2015.Y2 = 0
        '
        'Lbl_nm2032
        '
        Me.Lbl_nm2032.AutoSize = True
        Me.Lbl_nm2032.Location = New System.Drawing.Point(144, 25)
        Me.Lbl_nm2032.Name = "Lbl_nm2032"
        Me.Lbl_nm2032.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_nm2032.TabIndex = 11
        Me.Lbl_nm2032.Text = "(kN/m )"
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.Lbl_nm2029)
        Me.Panel102.Controls.Add(Me.Lbl_nm2027)
        Me.Panel102.Controls.Add(Me.Lbl_gk2013)
        Me.Panel102.Controls.Add(Me.Lbl_gk2012)
        Me.Panel102.Controls.Add(Me.Lbl_gk2014)
        Me.Panel102.Controls.Add(Me.Lbl_nm2026)
        Me.Panel102.Controls.Add(Me.ShapeContainer42)
        Me.Panel102.Controls.Add(Me.Lbl_nm2028)
        Me.Panel102.Location = New System.Drawing.Point(0, 102)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(205, 43)
        Me.Panel102.TabIndex = 18
        '
        'Lbl_nm2029
        '
        Me.Lbl_nm2029.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_nm2029.Location = New System.Drawing.Point(175, 20)
        Me.Lbl_nm2029.Name = "Lbl_nm2029"
        Me.Lbl_nm2029.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_nm2029.TabIndex = 10
        Me.Lbl_nm2029.Text = "2"
        '
        'Lbl_nm2027
        '
        Me.Lbl_nm2027.AutoSize = True
        Me.Lbl_nm2027.Location = New System.Drawing.Point(13, 26)
        Me.Lbl_nm2027.Name = "Lbl_nm2027"
        Me.Lbl_nm2027.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_nm2027.TabIndex = 9
        Me.Lbl_nm2027.Text = "fpcd/γb ="
        '
        'Lbl_gk2013
        '
        Me.Lbl_gk2013.AutoSize = True
        Me.Lbl_gk2013.Location = New System.Drawing.Point(80, 26)
        Me.Lbl_gk2013.Name = "Lbl_gk2013"
        Me.Lbl_gk2013.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_gk2013.TabIndex = 8
        Me.Lbl_gk2013.Text = "****.***"
        '
        'Lbl_gk2012
        '
        Me.Lbl_gk2012.AutoSize = True
        Me.Lbl_gk2012.Location = New System.Drawing.Point(58, 8)
        Me.Lbl_gk2012.Name = "Lbl_gk2012"
        Me.Lbl_gk2012.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk2012.TabIndex = 7
        Me.Lbl_gk2012.Text = "01.000"
        '
        'Lbl_gk2014
        '
        Me.Lbl_gk2014.AutoSize = True
        Me.Lbl_gk2014.Location = New System.Drawing.Point(104, 9)
        Me.Lbl_gk2014.Name = "Lbl_gk2014"
        Me.Lbl_gk2014.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk2014.TabIndex = 6
        Me.Lbl_gk2014.Text = "≦"
        '
        'Lbl_nm2026
        '
        Me.Lbl_nm2026.AutoSize = True
        Me.Lbl_nm2026.Location = New System.Drawing.Point(13, 8)
        Me.Lbl_nm2026.Name = "Lbl_nm2026"
        Me.Lbl_nm2026.Size = New System.Drawing.Size(39, 12)
        Me.Lbl_nm2026.TabIndex = 5
        Me.Lbl_nm2026.Text = "τh+ ="
        '
        'ShapeContainer42
        '
        Me.ShapeContainer42.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer42.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer42.Name = "ShapeContainer42"
        Me.ShapeContainer42.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2014})
        Me.ShapeContainer42.Size = New System.Drawing.Size(203, 41)
        Me.ShapeContainer42.TabIndex = 12
        Me.ShapeContainer42.TabStop = False
        '
        'Lin_gm2014
        '
        Me.Lin_gm2014.Name = "Lin_gm2014"
        Me.Lin_gm2014.X1 = 0
        Me.Lin_gm2014.X2 = 203
        Me.Lin_gm2014.Y1 = 40
        Me.Lin_gm2014.Y2 = 0
        '
        'Lbl_nm2028
        '
        Me.Lbl_nm2028.AutoSize = True
        Me.Lbl_nm2028.Location = New System.Drawing.Point(144, 26)
        Me.Lbl_nm2028.Name = "Lbl_nm2028"
        Me.Lbl_nm2028.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_nm2028.TabIndex = 11
        Me.Lbl_nm2028.Text = "(kN/m )"
        '
        'Label273
        '
        Me.Label273.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label273.Location = New System.Drawing.Point(0, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(205, 19)
        Me.Label273.TabIndex = 5
        Me.Label273.Text = "押し抜きせん断に関する照査"
        Me.Label273.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label274
        '
        Me.Label274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label274.Location = New System.Drawing.Point(0, 42)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(205, 19)
        Me.Label274.TabIndex = 8
        Me.Label274.Text = "軸方向力に対する照査"
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label275
        '
        Me.Label275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label275.Location = New System.Drawing.Point(0, 84)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(409, 19)
        Me.Label275.TabIndex = 17
        Me.Label275.Text = "水平方向の押し抜きせん断に対する照査"
        Me.Label275.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.Lbl_gk2001)
        Me.Panel103.Controls.Add(Me.Lbl_gk2000)
        Me.Panel103.Controls.Add(Me.Lbl_gk2002)
        Me.Panel103.Controls.Add(Me.Lbl_nm2020)
        Me.Panel103.Controls.Add(Me.ShapeContainer30)
        Me.Panel103.Location = New System.Drawing.Point(0, 18)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(205, 25)
        Me.Panel103.TabIndex = 11
        '
        'Lbl_gk2001
        '
        Me.Lbl_gk2001.AutoSize = True
        Me.Lbl_gk2001.Location = New System.Drawing.Point(167, 7)
        Me.Lbl_gk2001.Name = "Lbl_gk2001"
        Me.Lbl_gk2001.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_gk2001.TabIndex = 8
        Me.Lbl_gk2001.Text = "1.000"
        '
        'Lbl_gk2000
        '
        Me.Lbl_gk2000.AutoSize = True
        Me.Lbl_gk2000.Location = New System.Drawing.Point(98, 7)
        Me.Lbl_gk2000.Name = "Lbl_gk2000"
        Me.Lbl_gk2000.Size = New System.Drawing.Size(37, 12)
        Me.Lbl_gk2000.TabIndex = 7
        Me.Lbl_gk2000.Text = "01.000"
        '
        'Lbl_gk2002
        '
        Me.Lbl_gk2002.AutoSize = True
        Me.Lbl_gk2002.Location = New System.Drawing.Point(144, 7)
        Me.Lbl_gk2002.Name = "Lbl_gk2002"
        Me.Lbl_gk2002.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gk2002.TabIndex = 6
        Me.Lbl_gk2002.Text = "≦"
        '
        'Lbl_nm2020
        '
        Me.Lbl_nm2020.AutoSize = True
        Me.Lbl_nm2020.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_nm2020.Name = "Lbl_nm2020"
        Me.Lbl_nm2020.Size = New System.Drawing.Size(82, 12)
        Me.Lbl_nm2020.TabIndex = 5
        Me.Lbl_nm2020.Text = "γi・Vd・Vpcd ="
        '
        'ShapeContainer30
        '
        Me.ShapeContainer30.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer30.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer30.Name = "ShapeContainer30"
        Me.ShapeContainer30.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_gm2010})
        Me.ShapeContainer30.Size = New System.Drawing.Size(203, 23)
        Me.ShapeContainer30.TabIndex = 9
        Me.ShapeContainer30.TabStop = False
        '
        'Lin_gm2010
        '
        Me.Lin_gm2010.Name = "Lin_gm2010"
        Me.Lin_gm2010.X1 = 0
        Me.Lin_gm2010.X2 = 203
        Me.Lin_gm2010.Y1 = 22
        Me.Lin_gm2010.Y2 = 0
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.Lbl_nm2025)
        Me.Panel104.Controls.Add(Me.Lbl_gk2010)
        Me.Panel104.Controls.Add(Me.Lbl_gk2009)
    End Sub

#End Region

End Class
