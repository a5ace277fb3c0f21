Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRslt))
        Me.Lbl_gm3033.Text = "***.***"
        Me.Lbl_gm3035.AutoSize = True
        Me.Lbl_gm3035.Location = New System.Drawing.Point(57, 8)
        Me.Lbl_gm3035.Name = "Lbl_gm3035"
        Me.Lbl_gm3035.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_gm3035.TabIndex = 6
        Me.Lbl_gm3035.Text = "≦"
        Me.Lbl_gm3034.AutoSize = True
        Me.Lbl_gm3034.Location = New System.Drawing.Point(86, 8)
        Me.Lbl_gm3034.Name = "Lbl_gm3034"
        Me.Lbl_gm3034.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_gm3034.TabIndex = 7
        Me.Lbl_gm3034.Text = "***.***"
        Me.Label583.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label583.Location = New System.Drawing.Point(182, 4)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(7, 9)
        Me.Label583.TabIndex = 10
        Me.Label583.Text = "2"
        Me.Label584.AutoSize = True
        Me.Label584.Location = New System.Drawing.Point(144, 7)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(53, 12)
        Me.Label584.TabIndex = 9
        Me.Label584.Text = "(N/mm  )"
        Me.Panel185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel185.Controls.Add(Me.Cmb_hk003)
        Me.Panel185.Controls.Add(Me.Label594)
        Me.Panel185.Location = New System.Drawing.Point(365, 3)
        Me.Panel185.Name = "Panel185"
        Me.Panel185.Size = New System.Drawing.Size(47, 46)
        Me.Panel185.TabIndex = 3
        Me.Cmb_hk003.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_hk003.FormattingEnabled = True
        Me.Cmb_hk003.Location = New System.Drawing.Point(-1, 25)
        Me.Cmb_hk003.Name = "Cmb_hk003"
        Me.Cmb_hk003.Size = New System.Drawing.Size(47, 20)
        Me.Cmb_hk003.TabIndex = 6
        Me.Label594.AutoSize = True
        Me.Label594.Location = New System.Drawing.Point(2, 7)
        Me.Label594.Name = "Label594"
        Me.Label594.Size = New System.Drawing.Size(41, 12)
        Me.Label594.TabIndex = 5
        Me.Label594.Text = "鉄筋径"
        Me.Lbl_gm3032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_gm3032.Location = New System.Drawing.Point(126, 3)
        Me.Lbl_gm3032.Name = "Lbl_gm3032"
        Me.Lbl_gm3032.Size = New System.Drawing.Size(240, 46)
        Me.Lbl_gm3032.TabIndex = 4
        Me.Lbl_gm3032.Text = "Label73"
        Me.Lbl_gm3032.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Pnl_gm3004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm3004.Controls.Add(Me.Btn_gm319)
        Me.Pnl_gm3004.Controls.Add(Me.Btn_gm318)
        Me.Pnl_gm3004.Controls.Add(Me.Btn_gm317)
        Me.Pnl_gm3004.Controls.Add(Me.Btn_gm316)
        Me.Pnl_gm3004.Controls.Add(Me.Cmb_gm304)
        Me.Pnl_gm3004.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm3004.Name = "Pnl_gm3004"
        Me.Pnl_gm3004.Size = New System.Drawing.Size(124, 46)
        Me.Pnl_gm3004.TabIndex = 0
        Me.Btn_gm319.Location = New System.Drawing.Point(92, 20)
        Me.Btn_gm319.Name = "Btn_gm319"
        Me.Btn_gm319.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm319.TabIndex = 8
        Me.Btn_gm319.Text = ">>"
        Me.Btn_gm319.UseVisualStyleBackColor = True
        Me.Btn_gm318.Location = New System.Drawing.Point(61, 20)
        Me.Btn_gm318.Name = "Btn_gm318"
        Me.Btn_gm318.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm318.TabIndex = 7
        Me.Btn_gm318.Text = ">"
        Me.Btn_gm318.UseVisualStyleBackColor = True
        Me.Btn_gm317.Location = New System.Drawing.Point(30, 20)
        Me.Btn_gm317.Name = "Btn_gm317"
        Me.Btn_gm317.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm317.TabIndex = 6
        Me.Btn_gm317.Text = "<"
        Me.Btn_gm317.UseVisualStyleBackColor = True
        Me.Btn_gm316.Location = New System.Drawing.Point(-1, 20)
        Me.Btn_gm316.Name = "Btn_gm316"
        Me.Btn_gm316.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm316.TabIndex = 5
        Me.Btn_gm316.Text = "<<"
        Me.Btn_gm316.UseVisualStyleBackColor = True
        Me.Cmb_gm304.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm304.FormattingEnabled = True
        Me.Cmb_gm304.Location = New System.Drawing.Point(-1, -1)
        Me.Cmb_gm304.Name = "Cmb_gm304"
        Me.Cmb_gm304.Size = New System.Drawing.Size(124, 20)
        Me.Cmb_gm304.TabIndex = 1
        Me.GridofRslt03.AEC_Cell_Col_Flg = True
        Me.GridofRslt03.AEC_Cell_EditFlg = True
        Me.GridofRslt03.AEC_Cell_MAX_Value = 0
        Me.GridofRslt03.AEC_Cell_MIN_Value = 0
        Me.GridofRslt03.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt03.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt03.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt03.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRslt03.AEC_EnterFlg = False
        Me.GridofRslt03.AEC_GridName = ""
        Me.GridofRslt03.AEC_Gyo_CFlg = False
        Me.GridofRslt03.AEC_Gyo_Nmax = 0
        Me.GridofRslt03.AEC_HelpMsgCtl = Nothing
        Me.GridofRslt03.AEC_HelpMsgFlag = False
        Me.GridofRslt03.Aec_Img_Click_Flg = True
        Me.GridofRslt03.AEC_Img_Enb_Change = CType(0, Byte)
        Me.GridofRslt03.AEC_KeyCmdDelFlg = False
        Me.GridofRslt03.AEC_LeaveEv_Flg = 0
        Me.GridofRslt03.AEC_LineMenuFlag = False
        Me.GridofRslt03.AEC_LineNoFlag = False
        Me.GridofRslt03.AEC_ReadOnly_Flg = False
        Me.GridofRslt03.AEC_RowCount = 0
        Me.GridofRslt03.AEC_SelectCellColor_Flg = False
        Me.GridofRslt03.AEC_Txt_Enb_Change = CType(0, Byte)
        Me.GridofRslt03.AllowUserToAddRows = False
        Me.GridofRslt03.AllowUserToDeleteRows = False
        Me.GridofRslt03.AllowUserToResizeColumns = False
        Me.GridofRslt03.AllowUserToResizeRows = False
        Me.GridofRslt03.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofRslt03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt03.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofRslt03.Location = New System.Drawing.Point(7, 6)
        Me.GridofRslt03.Name = "GridofRslt03"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt03.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofRslt03.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRslt03.RowTemplate.Height = 18
        Me.GridofRslt03.ShowCellToolTips = False
        Me.GridofRslt03.Size = New System.Drawing.Size(572, 155)
        Me.GridofRslt03.TabIndex = 2
        Me.Btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_OK.Location = New System.Drawing.Point(491, 482)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(97, 24)
        Me.Btn_OK.TabIndex = 1
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        Me.Btn_gm0028.Location = New System.Drawing.Point(51, -1)
        Me.Btn_gm0028.Name = "Btn_gm0028"
        Me.Btn_gm0028.Size = New System.Drawing.Size(32, 25)
        Me.Btn_gm0028.TabIndex = 9
        Me.Btn_gm0028.Text = "<<"
        Me.Btn_gm0028.UseVisualStyleBackColor = True
        Me.Bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Cancel.Location = New System.Drawing.Point(587, 482)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(97, 24)
        Me.Bt_Cancel.TabIndex = 2
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 507)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.Tab_Rslt)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRslt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "検討結果一覧"
        Me.Tab_Rslt.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P010.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Pnl_ys000.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Pnl_gm0000.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Tab_P011.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Pnl_kt0000.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Pnl_kt0001.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Pnl_kt0002.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Pnl_gm0001.ResumeLayout(False)
        Me.Tab_P012.ResumeLayout(False)
        Me.Panel82.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Pnl_gm0011.ResumeLayout(False)
        Me.Pnl_gm0011.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.Panel140.PerformLayout()
        Me.Panel145.ResumeLayout(False)
        Me.Panel145.PerformLayout()
        Me.Pnl_gm0010.ResumeLayout(False)
        Me.Pnl_gm0010.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel120.ResumeLayout(False)
        Me.Panel120.PerformLayout()
        Me.Pnl_gm0002.ResumeLayout(False)
        Me.Tab_P013.ResumeLayout(False)
        Me.Panel86.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Pnl_gm0003.ResumeLayout(False)
        Me.Tab_P014.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Pnl_hk0002.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Pnl_hk0001.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Pnl_hk0000.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Pnl_hk0004.ResumeLayout(False)
        Me.Pnl_hk0004.PerformLayout()
        Me.Pnl_hk0003.ResumeLayout(False)
        Me.Pnl_hk0003.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Pnl_gm0004.ResumeLayout(False)
        CType(Me.GridofRslt00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P001.ResumeLayout(False)
        Me.Tab_C001.ResumeLayout(False)
        Me.Tab_P020.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Pnl_ys100.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Pnl_gm1000.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Tab_P021.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Pnl_kt1001.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Pnl_kt1000.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Pnl_kt1002.ResumeLayout(False)
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Pnl_gm1001.ResumeLayout(False)
        Me.Tab_P022.ResumeLayout(False)
        Me.Panel90.ResumeLayout(False)
        Me.Panel73.ResumeLayout(False)
        Me.Panel74.ResumeLayout(False)
        Me.Pnl_gm1011.ResumeLayout(False)
        Me.Pnl_gm1011.PerformLayout()
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel168.ResumeLayout(False)
        Me.Panel168.PerformLayout()
        Me.Pnl_gm1010.ResumeLayout(False)
        Me.Pnl_gm1010.PerformLayout()
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Pnl_gm1002.ResumeLayout(False)
        Me.Tab_P023.ResumeLayout(False)
        Me.Panel92.ResumeLayout(False)
        Me.Panel77.ResumeLayout(False)
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Pnl_gm1003.ResumeLayout(False)
        Me.Tab_P024.ResumeLayout(False)
        Me.Panel59.ResumeLayout(False)
        Me.Panel81.ResumeLayout(False)
        Me.Pnl_hk1000.ResumeLayout(False)
        Me.Panel87.ResumeLayout(False)
        Me.Pnl_hk1004.ResumeLayout(False)
        Me.Pnl_hk1004.PerformLayout()
        Me.Pnl_hk1003.ResumeLayout(False)
        Me.Pnl_hk1003.PerformLayout()
        Me.Pnl_hk1002.ResumeLayout(False)
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.Panel88.PerformLayout()
        Me.Pnl_hk1001.ResumeLayout(False)
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Pnl_gm1004.ResumeLayout(False)
        CType(Me.GridofRslt01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P002.ResumeLayout(False)
        Me.Tab_C002.ResumeLayout(False)
        Me.Tab_P030.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel91.ResumeLayout(False)
        Me.Pnl_ys200.ResumeLayout(False)
        Me.Panel93.ResumeLayout(False)
        Me.Panel93.PerformLayout()
        Me.Panel94.ResumeLayout(False)
        Me.Panel94.PerformLayout()
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel96.PerformLayout()
        Me.Pnl_gm2000.ResumeLayout(False)
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        Me.Tab_P031.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel99.ResumeLayout(False)
        Me.Pnl_kt2001.ResumeLayout(False)
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel105.ResumeLayout(False)
        Me.Panel105.PerformLayout()
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Pnl_kt2000.ResumeLayout(False)
        Me.Panel114.ResumeLayout(False)
        Me.Panel114.PerformLayout()
        Me.Panel113.ResumeLayout(False)
        Me.Panel113.PerformLayout()
        Me.Panel116.ResumeLayout(False)
        Me.Panel116.PerformLayout()
        Me.Panel117.ResumeLayout(False)
        Me.Panel117.PerformLayout()
        Me.Panel118.ResumeLayout(False)
        Me.Panel118.PerformLayout()
        Me.Panel119.ResumeLayout(False)
        Me.Panel119.PerformLayout()
        Me.Pnl_kt2002.ResumeLayout(False)
        Me.Panel108.ResumeLayout(False)
        Me.Panel108.PerformLayout()
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        Me.Panel110.ResumeLayout(False)
        Me.Panel110.PerformLayout()
        Me.Panel111.ResumeLayout(False)
        Me.Panel111.PerformLayout()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        Me.Pnl_gm2001.ResumeLayout(False)
        Me.Tab_P032.ResumeLayout(False)
        Me.Panel97.ResumeLayout(False)
        Me.Panel121.ResumeLayout(False)
        Me.Panel122.ResumeLayout(False)
        Me.Pnl_gm2011.ResumeLayout(False)
        Me.Pnl_gm2011.PerformLayout()
        Me.Panel172.ResumeLayout(False)
        Me.Panel172.PerformLayout()
        Me.Panel176.ResumeLayout(False)
        Me.Panel176.PerformLayout()
        Me.Pnl_gm2010.ResumeLayout(False)
        Me.Pnl_gm2010.PerformLayout()
        Me.Panel123.ResumeLayout(False)
        Me.Panel123.PerformLayout()
        Me.Panel128.ResumeLayout(False)
        Me.Panel128.PerformLayout()
        Me.Pnl_gm2002.ResumeLayout(False)
        Me.Tab_P033.ResumeLayout(False)
        Me.Panel100.ResumeLayout(False)
        Me.Panel125.ResumeLayout(False)
        Me.Panel126.ResumeLayout(False)
        Me.Panel126.PerformLayout()
        Me.Panel127.ResumeLayout(False)
        Me.Panel127.PerformLayout()
        Me.Pnl_gm2003.ResumeLayout(False)
        Me.Tab_P034.ResumeLayout(False)
        Me.Panel72.ResumeLayout(False)
        Me.Panel129.ResumeLayout(False)
        Me.Pnl_hk2002.ResumeLayout(False)
        Me.Panel133.ResumeLayout(False)
        Me.Panel133.PerformLayout()
        Me.Panel136.ResumeLayout(False)
        Me.Panel136.PerformLayout()
        Me.Pnl_hk2001.ResumeLayout(False)
        Me.Panel131.ResumeLayout(False)
        Me.Panel131.PerformLayout()
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout()
        Me.Pnl_hk2000.ResumeLayout(False)
        Me.Panel135.ResumeLayout(False)
        Me.Pnl_hk2004.ResumeLayout(False)
        Me.Pnl_hk2004.PerformLayout()
        Me.Pnl_hk2003.ResumeLayout(False)
        Me.Pnl_hk2003.PerformLayout()
        Me.Panel137.ResumeLayout(False)
        Me.Panel137.PerformLayout()
        Me.Pnl_gm2004.ResumeLayout(False)
        CType(Me.GridofRslt02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P003.ResumeLayout(False)
        Me.Tab_C003.ResumeLayout(False)
        Me.Tab_P040.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel139.ResumeLayout(False)
        Me.Pnl_ys300.ResumeLayout(False)
        Me.Panel141.ResumeLayout(False)
        Me.Panel141.PerformLayout()
        Me.Panel142.ResumeLayout(False)
        Me.Panel142.PerformLayout()
        Me.Panel143.ResumeLayout(False)
        Me.Panel143.PerformLayout()
        Me.Panel144.ResumeLayout(False)
        Me.Panel144.PerformLayout()
        Me.Pnl_gm3000.ResumeLayout(False)
        Me.Panel146.ResumeLayout(False)
        Me.Panel146.PerformLayout()
        Me.Tab_P041.ResumeLayout(False)
        Me.Panel76.ResumeLayout(False)
        Me.Panel147.ResumeLayout(False)
        Me.Pnl_kt3001.ResumeLayout(False)
        Me.Panel149.ResumeLayout(False)
        Me.Panel149.PerformLayout()
        Me.Panel150.ResumeLayout(False)
        Me.Panel150.PerformLayout()
        Me.Panel151.ResumeLayout(False)
        Me.Panel151.PerformLayout()
        Me.Panel152.ResumeLayout(False)
        Me.Panel152.PerformLayout()
        Me.Panel153.ResumeLayout(False)
        Me.Panel153.PerformLayout()
        Me.Panel154.ResumeLayout(False)
        Me.Panel154.PerformLayout()
        Me.Pnl_kt3000.ResumeLayout(False)
        Me.Panel162.ResumeLayout(False)
        Me.Panel162.PerformLayout()
        Me.Panel163.ResumeLayout(False)
        Me.Panel163.PerformLayout()
        Me.Panel164.ResumeLayout(False)
        Me.Panel164.PerformLayout()
        Me.Panel165.ResumeLayout(False)
        Me.Panel165.PerformLayout()
        Me.Panel166.ResumeLayout(False)
        Me.Panel166.PerformLayout()
        Me.Panel167.ResumeLayout(False)
        Me.Panel167.PerformLayout()
        Me.Pnl_kt3002.ResumeLayout(False)
        Me.Panel0.ResumeLayout(False)
        Me.Panel0.PerformLayout()
        Me.Panel157.ResumeLayout(False)
        Me.Panel157.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel159.ResumeLayout(False)
        Me.Panel159.PerformLayout()
        Me.Panel160.ResumeLayout(False)
        Me.Panel160.PerformLayout()
        Me.Pnl_gm3001.ResumeLayout(False)
        Me.Tab_P042.ResumeLayout(False)
        Me.Panel107.ResumeLayout(False)
        Me.Panel169.ResumeLayout(False)
        Me.Panel170.ResumeLayout(False)
        Me.Pnl_gm3011.ResumeLayout(False)
        Me.Pnl_gm3011.PerformLayout()
        Me.Panel178.ResumeLayout(False)
        Me.Panel178.PerformLayout()
        Me.Panel182.ResumeLayout(False)
        Me.Panel182.PerformLayout()
        Me.Pnl_gm3010.ResumeLayout(False)
        Me.Pnl_gm3010.PerformLayout()
        Me.Panel171.ResumeLayout(False)
        Me.Panel171.PerformLayout()
        Me.Panel130.ResumeLayout(False)
        Me.Panel130.PerformLayout()
        Me.Pnl_gm3002.ResumeLayout(False)
        Me.Tab_P043.ResumeLayout(False)
        Me.Panel115.ResumeLayout(False)
        Me.Panel173.ResumeLayout(False)
        Me.Panel174.ResumeLayout(False)
        Me.Panel174.PerformLayout()
        Me.Panel175.ResumeLayout(False)
        Me.Panel175.PerformLayout()
        Me.Pnl_gm3003.ResumeLayout(False)
        Me.Tab_P044.ResumeLayout(False)
        Me.Panel80.ResumeLayout(False)
        Me.Panel177.ResumeLayout(False)
        Me.Pnl_hk3002.ResumeLayout(False)
        Me.Panel181.ResumeLayout(False)
        Me.Panel181.PerformLayout()
        Me.Panel184.ResumeLayout(False)
        Me.Panel184.PerformLayout()
        Me.Pnl_hk3001.ResumeLayout(False)
        Me.Panel179.ResumeLayout(False)
        Me.Panel179.PerformLayout()
        Me.Panel180.ResumeLayout(False)
        Me.Panel180.PerformLayout()
        Me.Pnl_hk3000.ResumeLayout(False)
        Me.Panel183.ResumeLayout(False)
        Me.Pnl_hk3004.ResumeLayout(False)
        Me.Pnl_hk3004.PerformLayout()
        Me.Pnl_hk3003.ResumeLayout(False)
        Me.Pnl_hk3003.PerformLayout()
        Me.Panel185.ResumeLayout(False)
        Me.Panel185.PerformLayout()
        Me.Pnl_gm3004.ResumeLayout(False)
        CType(Me.GridofRslt03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
