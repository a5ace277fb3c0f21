<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKuiNum
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKuiNum))
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.GridofKuiNum = New AEC_GRID()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.GridofKuiNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_gm
        '
        Me.Lbl_gm.AutoSize = True
        Me.Lbl_gm.Location = New System.Drawing.Point(12, 7)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.Size = New System.Drawing.Size(38, 12)
        Me.Lbl_gm.TabIndex = 21
        Me.Lbl_gm.Text = "Label1"
        '
        'Bt_OK
        '
        Me.Bt_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_OK.Location = New System.Drawing.Point(1, 391)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(90, 24)
        Me.Bt_OK.TabIndex = 1
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_Cancel.Location = New System.Drawing.Point(91, 391)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(90, 24)
        Me.Bt_Cancel.TabIndex = 2
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'GridofKuiNum
        '
        Me.GridofKuiNum.AEC_Cell_Col_Flg = True
        Me.GridofKuiNum.AEC_Cell_EditFlg = True
        Me.GridofKuiNum.AEC_Cell_MAX_Value = 0
        Me.GridofKuiNum.AEC_Cell_MIN_Value = 0
        Me.GridofKuiNum.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiNum.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiNum.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiNum.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiNum.AEC_EnterFlg = False
        Me.GridofKuiNum.AEC_GridName = ""
        Me.GridofKuiNum.AEC_Gyo_CFlg = False
        Me.GridofKuiNum.AEC_Gyo_Nmax = 0
        Me.GridofKuiNum.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiNum.AEC_HelpMsgFlag = False
        Me.GridofKuiNum.Aec_Img_Click_Flg = True
        Me.GridofKuiNum.AEC_Img_Enb_Change = 0
        Me.GridofKuiNum.AEC_KeyCmdDelFlg = False
        Me.GridofKuiNum.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofKuiNum.AEC_LineMenuFlag = False
        Me.GridofKuiNum.AEC_LineNoFlag = False
        Me.GridofKuiNum.AEC_RowCount = CType(0, Long)
        Me.GridofKuiNum.AEC_SelectCellColor_Flg = False
        Me.GridofKuiNum.AEC_Txt_Enb_Change = 0
        Me.GridofKuiNum.AllowUserToAddRows = False
        Me.GridofKuiNum.AllowUserToDeleteRows = False
        Me.GridofKuiNum.AllowUserToResizeColumns = False
        Me.GridofKuiNum.AllowUserToResizeRows = False
        Me.GridofKuiNum.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiNum.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofKuiNum.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiNum.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofKuiNum.Location = New System.Drawing.Point(45, 22)
        Me.GridofKuiNum.Name = "GridofKuiNum"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiNum.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofKuiNum.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiNum.RowTemplate.Height = 18
        Me.GridofKuiNum.ShowCellToolTips = False
        Me.GridofKuiNum.Size = New System.Drawing.Size(90, 338)
        Me.GridofKuiNum.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(12, 363)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 24)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "※設定した杭本数分の諸元で" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　 計算を行います"
        '
        'frmKuiNum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(183, 421)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GridofKuiNum)
        Me.Controls.Add(Me.Lbl_gm)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKuiNum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "杭本数の設定"
        CType(Me.GridofKuiNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_gm As System.Windows.Forms.Label
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents GridofKuiNum As AEC_GRID
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
