Partial Class frmKuiSun
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コードエディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKuiSun))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Pic_gm = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm00 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm12 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Gpb_gm06 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm09 = New System.Windows.Forms.TextBox()
        Me.Opt_gm01 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm00 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm03 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GridofJuten = New Sanbashi.AEC_GRID()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_gm10 = New System.Windows.Forms.TextBox()
        Me.Txt_gm11 = New System.Windows.Forms.TextBox()
        Me.Txt_gm07 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_gm08 = New System.Windows.Forms.TextBox()
        Me.Chk_gm00 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm04 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm01 = New System.Windows.Forms.TextBox()
        Me.Txt_gm00 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm00 = New System.Windows.Forms.ComboBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Txt_gm02 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm20 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm03 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm21 = New System.Windows.Forms.ComboBox()
        Me.Gpb_gm05 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_gm06 = New System.Windows.Forms.TextBox()
        Me.Txt_gm05 = New System.Windows.Forms.TextBox()
        Me.Cmb_gm01 = New System.Windows.Forms.ComboBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Cmb_gm22 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm04 = New System.Windows.Forms.TextBox()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Pnl_gm10 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_gm10 = New System.Windows.Forms.Button()
        Me.Btn_gm03 = New System.Windows.Forms.Button()
        Me.Btn_gm02 = New System.Windows.Forms.Button()
        Me.Btn_gm01 = New System.Windows.Forms.Button()
        Me.Cmb_gm04 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm11 = New System.Windows.Forms.Button()
        Me.Btn_gm00 = New System.Windows.Forms.Button()
        Me.Gpb_gm01 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm01 = New System.Windows.Forms.Panel()
        Me.Pnl_gm11 = New System.Windows.Forms.Panel()
        Me.Opt_gm05 = New System.Windows.Forms.RadioButton()
        Me.Txt_gm40 = New System.Windows.Forms.TextBox()
        Me.Opt_gm06 = New System.Windows.Forms.RadioButton()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GridofHkyo1 = New Sanbashi.AEC_GRID()
        Me.Cmb_gm02 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm16 = New System.Windows.Forms.TextBox()
        Me.Txt_gm18 = New System.Windows.Forms.TextBox()
        Me.Txt_gm17 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Pnl_gm00 = New System.Windows.Forms.Panel()
        Me.Chk_gm01 = New System.Windows.Forms.CheckBox()
        Me.Cmb_gm05 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm24 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GridofHkyo0 = New Sanbashi.AEC_GRID()
        Me.Cmb_gm03 = New System.Windows.Forms.ComboBox()
        Me.Txt_gm23 = New System.Windows.Forms.TextBox()
        Me.Txt_gm19 = New System.Windows.Forms.TextBox()
        Me.Txt_gm22 = New System.Windows.Forms.TextBox()
        Me.Txt_gm21 = New System.Windows.Forms.TextBox()
        Me.Txt_gm20 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Pnl_gm02 = New System.Windows.Forms.Panel()
        Me.Txt_gm15 = New System.Windows.Forms.TextBox()
        Me.Txt_gm12 = New System.Windows.Forms.TextBox()
        Me.Txt_gm14 = New System.Windows.Forms.TextBox()
        Me.Txt_gm13 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Gpb_gm07 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm04 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm03 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm02 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm08 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm09 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt_gm28 = New System.Windows.Forms.TextBox()
        Me.Txt_gm29 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Pnl_gm03 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Txt_gm30 = New System.Windows.Forms.TextBox()
        Me.Txt_gm32 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Txt_gm31 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm07 = New System.Windows.Forms.Panel()
        Me.Txt_gm25 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Pnl_gm08 = New System.Windows.Forms.Panel()
        Me.Txt_gm26 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Txt_gm27 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Pnl_gm04 = New System.Windows.Forms.Panel()
        Me.Pnl_gm06 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Txt_gm38 = New System.Windows.Forms.TextBox()
        Me.Txt_gm39 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Pnl_gm05 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Txt_gm37 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Txt_gm36 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm02 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm09 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm35 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txt_gm34 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Txt_gm33 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Gpb_gm10 = New System.Windows.Forms.GroupBox()
        Me.GridofTgt = New Sanbashi.AEC_GRID()
        Me.Chk_gm02 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm11 = New System.Windows.Forms.GroupBox()
        Me.Cmb_gm30 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm21 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm20 = New System.Windows.Forms.RadioButton()
        Me.GridofKuiSgn = New Sanbashi.AEC_GRID()
        Me.Gpb_gm12 = New System.Windows.Forms.GroupBox()
        Me.GridofKuiTgtSgn = New Sanbashi.AEC_GRID()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm00.SuspendLayout()
        Me.Pnl_gm12.SuspendLayout()
        Me.Gpb_gm06.SuspendLayout()
        Me.Gpb_gm03.SuspendLayout()
        CType(Me.GridofJuten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm04.SuspendLayout()
        Me.Gpb_gm05.SuspendLayout()
        Me.Pnl_gm10.SuspendLayout()
        Me.Gpb_gm01.SuspendLayout()
        Me.Pnl_gm01.SuspendLayout()
        Me.Pnl_gm11.SuspendLayout()
        CType(Me.GridofHkyo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm00.SuspendLayout()
        CType(Me.GridofHkyo0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_gm02.SuspendLayout()
        Me.Gpb_gm07.SuspendLayout()
        Me.Gpb_gm08.SuspendLayout()
        Me.Pnl_gm09.SuspendLayout()
        Me.Pnl_gm03.SuspendLayout()
        Me.Pnl_gm07.SuspendLayout()
        Me.Pnl_gm08.SuspendLayout()
        Me.Pnl_gm04.SuspendLayout()
        Me.Pnl_gm06.SuspendLayout()
        Me.Pnl_gm05.SuspendLayout()
        Me.Gpb_gm02.SuspendLayout()
        Me.Gpb_gm09.SuspendLayout()
        Me.Gpb_gm10.SuspendLayout()
        CType(Me.GridofTgt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridofKuiSgn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm12.SuspendLayout()
        CType(Me.GridofKuiTgtSgn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 1138)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1072, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Pic_gm
        '
        Me.Pic_gm.BackColor = System.Drawing.Color.Black
        Me.Pic_gm.Location = New System.Drawing.Point(12, 12)
        Me.Pic_gm.Name = "Pic_gm"
        Me.Pic_gm.Size = New System.Drawing.Size(253, 385)
        Me.Pic_gm.TabIndex = 1
        Me.Pic_gm.TabStop = False
        '
        'Gpb_gm00
        '
        Me.Gpb_gm00.Controls.Add(Me.Pnl_gm12)
        Me.Gpb_gm00.Controls.Add(Me.Chk_gm00)
        Me.Gpb_gm00.Controls.Add(Me.Gpb_gm04)
        Me.Gpb_gm00.Location = New System.Drawing.Point(271, 6)
        Me.Gpb_gm00.Name = "Gpb_gm00"
        Me.Gpb_gm00.Size = New System.Drawing.Size(254, 391)
        Me.Gpb_gm00.TabIndex = 0
        Me.Gpb_gm00.TabStop = False
        Me.Gpb_gm00.Text = "形状寸法"
        '
        'Pnl_gm12
        '
        Me.Pnl_gm12.Controls.Add(Me.Txt_gm08)
        Me.Pnl_gm12.Controls.Add(Me.Label2)
        Me.Pnl_gm12.Controls.Add(Me.Label235)
        Me.Pnl_gm12.Controls.Add(Me.Gpb_gm06)
        Me.Pnl_gm12.Controls.Add(Me.Gpb_gm03)
        Me.Pnl_gm12.Controls.Add(Me.Txt_gm07)
        Me.Pnl_gm12.Controls.Add(Me.Label3)
        Me.Pnl_gm12.Location = New System.Drawing.Point(4, 140)
        Me.Pnl_gm12.Name = "Pnl_gm12"
        Me.Pnl_gm12.Size = New System.Drawing.Size(247, 246)
        Me.Pnl_gm12.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 12)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "突出長(座屈長)　(m)"
        '
        'Label235
        '
        Me.Label235.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label235.Location = New System.Drawing.Point(124, 25)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(6, 8)
        Me.Label235.TabIndex = 55
        Me.Label235.Text = "2"
        '
        'Gpb_gm06
        '
        Me.Gpb_gm06.Controls.Add(Me.Txt_gm09)
        Me.Gpb_gm06.Controls.Add(Me.Opt_gm01)
        Me.Gpb_gm06.Controls.Add(Me.Opt_gm00)
        Me.Gpb_gm06.Location = New System.Drawing.Point(7, 43)
        Me.Gpb_gm06.Name = "Gpb_gm06"
        Me.Gpb_gm06.Size = New System.Drawing.Size(238, 55)
        Me.Gpb_gm06.TabIndex = 5
        Me.Gpb_gm06.TabStop = False
        Me.Gpb_gm06.Text = "杭自重の計算方法"
        '
        'Txt_gm09
        '
        Me.Txt_gm09.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm09.Location = New System.Drawing.Point(159, 30)
        Me.Txt_gm09.Name = "Txt_gm09"
        Me.Txt_gm09.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm09.TabIndex = 2
        '
        'Opt_gm01
        '
        Me.Opt_gm01.AutoSize = True
        Me.Opt_gm01.Location = New System.Drawing.Point(22, 34)
        Me.Opt_gm01.Name = "Opt_gm01"
        Me.Opt_gm01.Size = New System.Drawing.Size(108, 16)
        Me.Opt_gm01.TabIndex = 1
        Me.Opt_gm01.TabStop = True
        Me.Opt_gm01.Text = "直接入力(kN/m)"
        Me.Opt_gm01.UseVisualStyleBackColor = True
        '
        'Opt_gm00
        '
        Me.Opt_gm00.AutoSize = True
        Me.Opt_gm00.Location = New System.Drawing.Point(22, 15)
        Me.Opt_gm00.Name = "Opt_gm00"
        Me.Opt_gm00.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm00.TabIndex = 0
        Me.Opt_gm00.TabStop = True
        Me.Opt_gm00.Text = "自動計算"
        Me.Opt_gm00.UseVisualStyleBackColor = True
        '
        'Gpb_gm03
        '
        Me.Gpb_gm03.Controls.Add(Me.Label7)
        Me.Gpb_gm03.Controls.Add(Me.Label13)
        Me.Gpb_gm03.Controls.Add(Me.Label5)
        Me.Gpb_gm03.Controls.Add(Me.GridofJuten)
        Me.Gpb_gm03.Controls.Add(Me.Label6)
        Me.Gpb_gm03.Controls.Add(Me.Txt_gm10)
        Me.Gpb_gm03.Controls.Add(Me.Txt_gm11)
        Me.Gpb_gm03.Location = New System.Drawing.Point(8, 100)
        Me.Gpb_gm03.Name = "Gpb_gm03"
        Me.Gpb_gm03.Size = New System.Drawing.Size(236, 144)
        Me.Gpb_gm03.TabIndex = 6
        Me.Gpb_gm03.TabStop = False
        Me.Gpb_gm03.Text = "充填材"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(110, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(6, 8)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 37)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(118, 12)
        Me.Label13.TabIndex = 65
        Me.Label13.Text = "単位体積重量(kN/m )"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(99, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(6, 8)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "2"
        '
        'GridofJuten
        '
        Me.GridofJuten.AEC_Cell_Col_Flg = True
        Me.GridofJuten.AEC_Cell_EditFlg = True
        Me.GridofJuten.AEC_Cell_MAX_Value = 0.0R
        Me.GridofJuten.AEC_Cell_MIN_Value = 0.0R
        Me.GridofJuten.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofJuten.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofJuten.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofJuten.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofJuten.AEC_EnterFlg = False
        Me.GridofJuten.AEC_GridName = ""
        Me.GridofJuten.AEC_Gyo_CFlg = False
        Me.GridofJuten.AEC_Gyo_Nmax = 0
        Me.GridofJuten.AEC_HelpMsgCtl = Nothing
        Me.GridofJuten.AEC_HelpMsgFlag = False
        Me.GridofJuten.Aec_Img_Click_Flg = True
        Me.GridofJuten.AEC_Img_Enb_Change = 0
        Me.GridofJuten.AEC_KeyCmdDelFlg = False
        Me.GridofJuten.AEC_LeaveEv_Flg = 0
        Me.GridofJuten.AEC_LineMenuFlag = False
        Me.GridofJuten.AEC_LineNoFlag = False
        Me.GridofJuten.AEC_ReadOnly_Flg = False
        Me.GridofJuten.AEC_RowCount = 0
        Me.GridofJuten.AEC_SelectCellColor_Flg = False
        Me.GridofJuten.AEC_Txt_Enb_Change = 0
        Me.GridofJuten.AllowUserToAddRows = False
        Me.GridofJuten.AllowUserToDeleteRows = False
        Me.GridofJuten.AllowUserToResizeColumns = False
        Me.GridofJuten.AllowUserToResizeRows = False
        Me.GridofJuten.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJuten.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofJuten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofJuten.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofJuten.Location = New System.Drawing.Point(13, 55)
        Me.GridofJuten.Name = "GridofJuten"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJuten.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofJuten.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofJuten.RowTemplate.Height = 18
        Me.GridofJuten.ShowCellToolTips = False
        Me.GridofJuten.Size = New System.Drawing.Size(207, 84)
        Me.GridofJuten.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 12)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "ヤング係数(kN/mm )"
        '
        'Txt_gm10
        '
        Me.Txt_gm10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm10.Location = New System.Drawing.Point(158, 12)
        Me.Txt_gm10.Name = "Txt_gm10"
        Me.Txt_gm10.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm10.TabIndex = 0
        '
        'Txt_gm11
        '
        Me.Txt_gm11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm11.Location = New System.Drawing.Point(158, 33)
        Me.Txt_gm11.Name = "Txt_gm11"
        Me.Txt_gm11.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm11.TabIndex = 1
        '
        'Txt_gm07
        '
        Me.Txt_gm07.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm07.Location = New System.Drawing.Point(167, 4)
        Me.Txt_gm07.Name = "Txt_gm07"
        Me.Txt_gm07.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm07.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 12)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "杭のヤング係数(kN/mm )"
        '
        'Txt_gm08
        '
        Me.Txt_gm08.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm08.Location = New System.Drawing.Point(167, 25)
        Me.Txt_gm08.Name = "Txt_gm08"
        Me.Txt_gm08.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm08.TabIndex = 4
        '
        'Chk_gm00
        '
        Me.Chk_gm00.AutoSize = True
        Me.Chk_gm00.Location = New System.Drawing.Point(131, 10)
        Me.Chk_gm00.Name = "Chk_gm00"
        Me.Chk_gm00.Size = New System.Drawing.Size(111, 16)
        Me.Chk_gm00.TabIndex = 0
        Me.Chk_gm00.Text = "カタログ値を用いる"
        Me.Chk_gm00.UseVisualStyleBackColor = True
        '
        'Gpb_gm04
        '
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm01)
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm00)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm00)
        Me.Gpb_gm04.Controls.Add(Me.Label183)
        Me.Gpb_gm04.Controls.Add(Me.Label182)
        Me.Gpb_gm04.Controls.Add(Me.Label181)
        Me.Gpb_gm04.Controls.Add(Me.Label180)
        Me.Gpb_gm04.Controls.Add(Me.Label179)
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm02)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm20)
        Me.Gpb_gm04.Controls.Add(Me.Txt_gm03)
        Me.Gpb_gm04.Controls.Add(Me.Cmb_gm21)
        Me.Gpb_gm04.Location = New System.Drawing.Point(11, 21)
        Me.Gpb_gm04.Name = "Gpb_gm04"
        Me.Gpb_gm04.Size = New System.Drawing.Size(238, 120)
        Me.Gpb_gm04.TabIndex = 1
        Me.Gpb_gm04.TabStop = False
        '
        'Txt_gm01
        '
        Me.Txt_gm01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm01.Location = New System.Drawing.Point(159, 53)
        Me.Txt_gm01.Name = "Txt_gm01"
        Me.Txt_gm01.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm01.TabIndex = 2
        '
        'Txt_gm00
        '
        Me.Txt_gm00.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm00.Location = New System.Drawing.Point(159, 32)
        Me.Txt_gm00.Name = "Txt_gm00"
        Me.Txt_gm00.Size = New System.Drawing.Size(69, 19)
        Me.Txt_gm00.TabIndex = 1
        '
        'Cmb_gm00
        '
        Me.Cmb_gm00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm00.FormattingEnabled = True
        Me.Cmb_gm00.Location = New System.Drawing.Point(159, 11)
        Me.Cmb_gm00.Name = "Cmb_gm00"
        Me.Cmb_gm00.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm00.TabIndex = 0
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(19, 100)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(99, 12)
        Me.Label183.TabIndex = 51
        Me.Label183.Text = "杭厚さ１       (mm)"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(19, 78)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(99, 12)
        Me.Label182.TabIndex = 50
        Me.Label182.Text = "杭径           (mm)"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(19, 57)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(97, 12)
        Me.Label181.TabIndex = 49
        Me.Label181.Text = "傾斜角         (度)"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(19, 36)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(98, 12)
        Me.Label180.TabIndex = 48
        Me.Label180.Text = "杭長             (m)"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(19, 15)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(29, 12)
        Me.Label179.TabIndex = 47
        Me.Label179.Text = "杭種"
        '
        'Txt_gm02
        '
        Me.Txt_gm02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm02.Location = New System.Drawing.Point(159, 74)
        Me.Txt_gm02.Name = "Txt_gm02"
        Me.Txt_gm02.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm02.TabIndex = 3
        '
        'Cmb_gm20
        '
        Me.Cmb_gm20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm20.FormattingEnabled = True
        Me.Cmb_gm20.Location = New System.Drawing.Point(159, 74)
        Me.Cmb_gm20.Name = "Cmb_gm20"
        Me.Cmb_gm20.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm20.TabIndex = 4
        '
        'Txt_gm03
        '
        Me.Txt_gm03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm03.Location = New System.Drawing.Point(159, 95)
        Me.Txt_gm03.Name = "Txt_gm03"
        Me.Txt_gm03.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm03.TabIndex = 5
        '
        'Cmb_gm21
        '
        Me.Cmb_gm21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm21.FormattingEnabled = True
        Me.Cmb_gm21.Location = New System.Drawing.Point(159, 95)
        Me.Cmb_gm21.Name = "Cmb_gm21"
        Me.Cmb_gm21.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm21.TabIndex = 6
        '
        'Gpb_gm05
        '
        Me.Gpb_gm05.Controls.Add(Me.Label4)
        Me.Gpb_gm05.Controls.Add(Me.Txt_gm06)
        Me.Gpb_gm05.Controls.Add(Me.Txt_gm05)
        Me.Gpb_gm05.Controls.Add(Me.Cmb_gm01)
        Me.Gpb_gm05.Controls.Add(Me.Label186)
        Me.Gpb_gm05.Controls.Add(Me.Label185)
        Me.Gpb_gm05.Controls.Add(Me.Label184)
        Me.Gpb_gm05.Controls.Add(Me.Cmb_gm22)
        Me.Gpb_gm05.Controls.Add(Me.Txt_gm04)
        Me.Gpb_gm05.Location = New System.Drawing.Point(12, 403)
        Me.Gpb_gm05.Name = "Gpb_gm05"
        Me.Gpb_gm05.Size = New System.Drawing.Size(238, 108)
        Me.Gpb_gm05.TabIndex = 2
        Me.Gpb_gm05.TabStop = False
        Me.Gpb_gm05.Text = "継手の設定"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 12)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "継手位置低減率 (%）"
        '
        'Txt_gm06
        '
        Me.Txt_gm06.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm06.Location = New System.Drawing.Point(159, 74)
        Me.Txt_gm06.Name = "Txt_gm06"
        Me.Txt_gm06.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm06.TabIndex = 4
        '
        'Txt_gm05
        '
        Me.Txt_gm05.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm05.Location = New System.Drawing.Point(159, 32)
        Me.Txt_gm05.Name = "Txt_gm05"
        Me.Txt_gm05.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm05.TabIndex = 2
        '
        'Cmb_gm01
        '
        Me.Cmb_gm01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm01.FormattingEnabled = True
        Me.Cmb_gm01.Location = New System.Drawing.Point(159, 53)
        Me.Cmb_gm01.Name = "Cmb_gm01"
        Me.Cmb_gm01.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm01.TabIndex = 3
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(19, 57)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(37, 12)
        Me.Label186.TabIndex = 52
        Me.Label186.Text = "杭種２"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(19, 36)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(110, 12)
        Me.Label185.TabIndex = 51
        Me.Label185.Text = "継杭－上杭長さ  (m)"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(19, 15)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(99, 12)
        Me.Label184.TabIndex = 50
        Me.Label184.Text = "杭厚さ２       (mm)"
        '
        'Cmb_gm22
        '
        Me.Cmb_gm22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm22.FormattingEnabled = True
        Me.Cmb_gm22.Location = New System.Drawing.Point(159, 11)
        Me.Cmb_gm22.Name = "Cmb_gm22"
        Me.Cmb_gm22.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm22.TabIndex = 1
        '
        'Txt_gm04
        '
        Me.Txt_gm04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm04.Location = New System.Drawing.Point(159, 11)
        Me.Txt_gm04.Name = "Txt_gm04"
        Me.Txt_gm04.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm04.TabIndex = 0
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_Cancel.Location = New System.Drawing.Point(429, 1107)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(90, 24)
        Me.Bt_Cancel.TabIndex = 12
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Bt_OK
        '
        Me.Bt_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_OK.Location = New System.Drawing.Point(338, 1107)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(90, 24)
        Me.Bt_OK.TabIndex = 11
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Pnl_gm10
        '
        Me.Pnl_gm10.Controls.Add(Me.Label1)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm10)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm03)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm02)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm01)
        Me.Pnl_gm10.Controls.Add(Me.Cmb_gm04)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm11)
        Me.Pnl_gm10.Controls.Add(Me.Btn_gm00)
        Me.Pnl_gm10.Location = New System.Drawing.Point(12, 511)
        Me.Pnl_gm10.Name = "Pnl_gm10"
        Me.Pnl_gm10.Size = New System.Drawing.Size(322, 62)
        Me.Pnl_gm10.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 12)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "コピー先"
        '
        'Btn_gm10
        '
        Me.Btn_gm10.Location = New System.Drawing.Point(214, 39)
        Me.Btn_gm10.Name = "Btn_gm10"
        Me.Btn_gm10.Size = New System.Drawing.Size(108, 20)
        Me.Btn_gm10.TabIndex = 5
        Me.Btn_gm10.Text = "コピー"
        Me.Btn_gm10.UseVisualStyleBackColor = True
        '
        'Btn_gm03
        '
        Me.Btn_gm03.Location = New System.Drawing.Point(293, 17)
        Me.Btn_gm03.Name = "Btn_gm03"
        Me.Btn_gm03.Size = New System.Drawing.Size(27, 20)
        Me.Btn_gm03.TabIndex = 4
        Me.Btn_gm03.Text = ">>"
        Me.Btn_gm03.UseVisualStyleBackColor = True
        '
        'Btn_gm02
        '
        Me.Btn_gm02.Location = New System.Drawing.Point(267, 17)
        Me.Btn_gm02.Name = "Btn_gm02"
        Me.Btn_gm02.Size = New System.Drawing.Size(27, 20)
        Me.Btn_gm02.TabIndex = 3
        Me.Btn_gm02.Text = ">"
        Me.Btn_gm02.UseVisualStyleBackColor = True
        '
        'Btn_gm01
        '
        Me.Btn_gm01.Location = New System.Drawing.Point(241, 17)
        Me.Btn_gm01.Name = "Btn_gm01"
        Me.Btn_gm01.Size = New System.Drawing.Size(27, 20)
        Me.Btn_gm01.TabIndex = 2
        Me.Btn_gm01.Text = "<"
        Me.Btn_gm01.UseVisualStyleBackColor = True
        '
        'Cmb_gm04
        '
        Me.Cmb_gm04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm04.FormattingEnabled = True
        Me.Cmb_gm04.Location = New System.Drawing.Point(3, 18)
        Me.Cmb_gm04.Name = "Cmb_gm04"
        Me.Cmb_gm04.Size = New System.Drawing.Size(212, 20)
        Me.Cmb_gm04.TabIndex = 0
        '
        'Btn_gm11
        '
        Me.Btn_gm11.Location = New System.Drawing.Point(3, 39)
        Me.Btn_gm11.Name = "Btn_gm11"
        Me.Btn_gm11.Size = New System.Drawing.Size(212, 20)
        Me.Btn_gm11.TabIndex = 6
        Me.Btn_gm11.Text = "一括コピー"
        Me.Btn_gm11.UseVisualStyleBackColor = True
        '
        'Btn_gm00
        '
        Me.Btn_gm00.Location = New System.Drawing.Point(215, 17)
        Me.Btn_gm00.Name = "Btn_gm00"
        Me.Btn_gm00.Size = New System.Drawing.Size(27, 20)
        Me.Btn_gm00.TabIndex = 1
        Me.Btn_gm00.Text = "<<"
        Me.Btn_gm00.UseVisualStyleBackColor = True
        '
        'Gpb_gm01
        '
        Me.Gpb_gm01.Controls.Add(Me.Pnl_gm01)
        Me.Gpb_gm01.Controls.Add(Me.Pnl_gm00)
        Me.Gpb_gm01.Controls.Add(Me.Pnl_gm02)
        Me.Gpb_gm01.Controls.Add(Me.Gpb_gm07)
        Me.Gpb_gm01.Location = New System.Drawing.Point(531, 5)
        Me.Gpb_gm01.Name = "Gpb_gm01"
        Me.Gpb_gm01.Size = New System.Drawing.Size(254, 391)
        Me.Gpb_gm01.TabIndex = 0
        Me.Gpb_gm01.TabStop = False
        Me.Gpb_gm01.Text = "杭補強"
        '
        'Pnl_gm01
        '
        Me.Pnl_gm01.Controls.Add(Me.Pnl_gm11)
        Me.Pnl_gm01.Controls.Add(Me.Label44)
        Me.Pnl_gm01.Controls.Add(Me.GridofHkyo1)
        Me.Pnl_gm01.Controls.Add(Me.Cmb_gm02)
        Me.Pnl_gm01.Controls.Add(Me.Txt_gm16)
        Me.Pnl_gm01.Controls.Add(Me.Txt_gm18)
        Me.Pnl_gm01.Controls.Add(Me.Txt_gm17)
        Me.Pnl_gm01.Controls.Add(Me.Label36)
        Me.Pnl_gm01.Controls.Add(Me.Label39)
        Me.Pnl_gm01.Controls.Add(Me.Label40)
        Me.Pnl_gm01.Controls.Add(Me.Label41)
        Me.Pnl_gm01.Location = New System.Drawing.Point(11, 187)
        Me.Pnl_gm01.Name = "Pnl_gm01"
        Me.Pnl_gm01.Size = New System.Drawing.Size(238, 198)
        Me.Pnl_gm01.TabIndex = 3
        '
        'Pnl_gm11
        '
        Me.Pnl_gm11.Controls.Add(Me.Opt_gm05)
        Me.Pnl_gm11.Controls.Add(Me.Txt_gm40)
        Me.Pnl_gm11.Controls.Add(Me.Opt_gm06)
        Me.Pnl_gm11.Location = New System.Drawing.Point(61, 4)
        Me.Pnl_gm11.Name = "Pnl_gm11"
        Me.Pnl_gm11.Size = New System.Drawing.Size(178, 40)
        Me.Pnl_gm11.TabIndex = 0
        '
        'Opt_gm05
        '
        Me.Opt_gm05.AutoSize = True
        Me.Opt_gm05.Location = New System.Drawing.Point(3, 4)
        Me.Opt_gm05.Name = "Opt_gm05"
        Me.Opt_gm05.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm05.TabIndex = 0
        Me.Opt_gm05.TabStop = True
        Me.Opt_gm05.Text = "自動計算"
        Me.Opt_gm05.UseVisualStyleBackColor = True
        '
        'Txt_gm40
        '
        Me.Txt_gm40.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm40.Location = New System.Drawing.Point(106, 19)
        Me.Txt_gm40.Name = "Txt_gm40"
        Me.Txt_gm40.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm40.TabIndex = 2
        Me.Txt_gm40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Opt_gm06
        '
        Me.Opt_gm06.AutoSize = True
        Me.Opt_gm06.Location = New System.Drawing.Point(3, 23)
        Me.Opt_gm06.Name = "Opt_gm06"
        Me.Opt_gm06.Size = New System.Drawing.Size(97, 16)
        Me.Opt_gm06.TabIndex = 1
        Me.Opt_gm06.TabStop = True
        Me.Opt_gm06.Text = "直接入力(mm)"
        Me.Opt_gm06.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(4, 3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(41, 12)
        Me.Label44.TabIndex = 57
        Me.Label44.Text = "鋼板径"
        '
        'GridofHkyo1
        '
        Me.GridofHkyo1.AEC_Cell_Col_Flg = True
        Me.GridofHkyo1.AEC_Cell_EditFlg = True
        Me.GridofHkyo1.AEC_Cell_MAX_Value = 0.0R
        Me.GridofHkyo1.AEC_Cell_MIN_Value = 0.0R
        Me.GridofHkyo1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofHkyo1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofHkyo1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofHkyo1.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofHkyo1.AEC_EnterFlg = False
        Me.GridofHkyo1.AEC_GridName = ""
        Me.GridofHkyo1.AEC_Gyo_CFlg = False
        Me.GridofHkyo1.AEC_Gyo_Nmax = 0
        Me.GridofHkyo1.AEC_HelpMsgCtl = Nothing
        Me.GridofHkyo1.AEC_HelpMsgFlag = False
        Me.GridofHkyo1.Aec_Img_Click_Flg = True
        Me.GridofHkyo1.AEC_Img_Enb_Change = 0
        Me.GridofHkyo1.AEC_KeyCmdDelFlg = False
        Me.GridofHkyo1.AEC_LeaveEv_Flg = 0
        Me.GridofHkyo1.AEC_LineMenuFlag = False
        Me.GridofHkyo1.AEC_LineNoFlag = False
        Me.GridofHkyo1.AEC_ReadOnly_Flg = False
        Me.GridofHkyo1.AEC_RowCount = 0
        Me.GridofHkyo1.AEC_SelectCellColor_Flg = False
        Me.GridofHkyo1.AEC_Txt_Enb_Change = 0
        Me.GridofHkyo1.AllowUserToAddRows = False
        Me.GridofHkyo1.AllowUserToDeleteRows = False
        Me.GridofHkyo1.AllowUserToResizeColumns = False
        Me.GridofHkyo1.AllowUserToResizeRows = False
        Me.GridofHkyo1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkyo1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofHkyo1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofHkyo1.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofHkyo1.Location = New System.Drawing.Point(4, 129)
        Me.GridofHkyo1.Name = "GridofHkyo1"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkyo1.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofHkyo1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofHkyo1.RowTemplate.Height = 18
        Me.GridofHkyo1.ShowCellToolTips = False
        Me.GridofHkyo1.Size = New System.Drawing.Size(232, 68)
        Me.GridofHkyo1.TabIndex = 5
        '
        'Cmb_gm02
        '
        Me.Cmb_gm02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm02.FormattingEnabled = True
        Me.Cmb_gm02.Location = New System.Drawing.Point(167, 65)
        Me.Cmb_gm02.Name = "Cmb_gm02"
        Me.Cmb_gm02.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm02.TabIndex = 2
        '
        'Txt_gm16
        '
        Me.Txt_gm16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm16.Location = New System.Drawing.Point(167, 44)
        Me.Txt_gm16.Name = "Txt_gm16"
        Me.Txt_gm16.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm16.TabIndex = 1
        Me.Txt_gm16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm18
        '
        Me.Txt_gm18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm18.Location = New System.Drawing.Point(167, 107)
        Me.Txt_gm18.Name = "Txt_gm18"
        Me.Txt_gm18.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm18.TabIndex = 4
        Me.Txt_gm18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm17
        '
        Me.Txt_gm17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm17.Location = New System.Drawing.Point(167, 86)
        Me.Txt_gm17.Name = "Txt_gm17"
        Me.Txt_gm17.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm17.TabIndex = 3
        Me.Txt_gm17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 50)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(163, 12)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "鋼板厚                        (mm)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(3, 71)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 52
        Me.Label39.Text = "鋼材種類"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 92)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(162, 12)
        Me.Label40.TabIndex = 54
        Me.Label40.Text = "溶接のど厚                   (mm)"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(4, 113)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(159, 12)
        Me.Label41.TabIndex = 56
        Me.Label41.Text = "溶接低減率                    (%)"
        '
        'Pnl_gm00
        '
        Me.Pnl_gm00.Controls.Add(Me.Chk_gm01)
        Me.Pnl_gm00.Controls.Add(Me.Cmb_gm05)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm24)
        Me.Pnl_gm00.Controls.Add(Me.Label12)
        Me.Pnl_gm00.Controls.Add(Me.GridofHkyo0)
        Me.Pnl_gm00.Controls.Add(Me.Cmb_gm03)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm23)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm19)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm22)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm21)
        Me.Pnl_gm00.Controls.Add(Me.Txt_gm20)
        Me.Pnl_gm00.Controls.Add(Me.Label29)
        Me.Pnl_gm00.Controls.Add(Me.Label30)
        Me.Pnl_gm00.Controls.Add(Me.Label32)
        Me.Pnl_gm00.Controls.Add(Me.Label33)
        Me.Pnl_gm00.Controls.Add(Me.Label34)
        Me.Pnl_gm00.Controls.Add(Me.Label35)
        Me.Pnl_gm00.Location = New System.Drawing.Point(6, 278)
        Me.Pnl_gm00.Name = "Pnl_gm00"
        Me.Pnl_gm00.Size = New System.Drawing.Size(238, 182)
        Me.Pnl_gm00.TabIndex = 2
        '
        'Chk_gm01
        '
        Me.Chk_gm01.AutoSize = True
        Me.Chk_gm01.Location = New System.Drawing.Point(3, 109)
        Me.Chk_gm01.Name = "Chk_gm01"
        Me.Chk_gm01.Size = New System.Drawing.Size(60, 16)
        Me.Chk_gm01.TabIndex = 5
        Me.Chk_gm01.Text = "鉄筋径"
        Me.Chk_gm01.UseVisualStyleBackColor = True
        '
        'Cmb_gm05
        '
        Me.Cmb_gm05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm05.FormattingEnabled = True
        Me.Cmb_gm05.Location = New System.Drawing.Point(167, 107)
        Me.Cmb_gm05.Name = "Cmb_gm05"
        Me.Cmb_gm05.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm05.TabIndex = 6
        '
        'Txt_gm24
        '
        Me.Txt_gm24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm24.Location = New System.Drawing.Point(166, 130)
        Me.Txt_gm24.Name = "Txt_gm24"
        Me.Txt_gm24.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm24.TabIndex = 5
        Me.Txt_gm24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(0, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(162, 12)
        Me.Label12.TabIndex = 69
        Me.Label12.Text = "水セメント比                     (%)"
        '
        'GridofHkyo0
        '
        Me.GridofHkyo0.AEC_Cell_Col_Flg = True
        Me.GridofHkyo0.AEC_Cell_EditFlg = True
        Me.GridofHkyo0.AEC_Cell_MAX_Value = 0.0R
        Me.GridofHkyo0.AEC_Cell_MIN_Value = 0.0R
        Me.GridofHkyo0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofHkyo0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofHkyo0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofHkyo0.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofHkyo0.AEC_EnterFlg = False
        Me.GridofHkyo0.AEC_GridName = ""
        Me.GridofHkyo0.AEC_Gyo_CFlg = False
        Me.GridofHkyo0.AEC_Gyo_Nmax = 0
        Me.GridofHkyo0.AEC_HelpMsgCtl = Nothing
        Me.GridofHkyo0.AEC_HelpMsgFlag = False
        Me.GridofHkyo0.Aec_Img_Click_Flg = True
        Me.GridofHkyo0.AEC_Img_Enb_Change = 0
        Me.GridofHkyo0.AEC_KeyCmdDelFlg = False
        Me.GridofHkyo0.AEC_LeaveEv_Flg = 0
        Me.GridofHkyo0.AEC_LineMenuFlag = False
        Me.GridofHkyo0.AEC_LineNoFlag = False
        Me.GridofHkyo0.AEC_ReadOnly_Flg = False
        Me.GridofHkyo0.AEC_RowCount = 0
        Me.GridofHkyo0.AEC_SelectCellColor_Flg = False
        Me.GridofHkyo0.AEC_Txt_Enb_Change = 0
        Me.GridofHkyo0.AllowUserToAddRows = False
        Me.GridofHkyo0.AllowUserToDeleteRows = False
        Me.GridofHkyo0.AllowUserToResizeColumns = False
        Me.GridofHkyo0.AllowUserToResizeRows = False
        Me.GridofHkyo0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkyo0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofHkyo0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofHkyo0.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofHkyo0.Location = New System.Drawing.Point(3, 128)
        Me.GridofHkyo0.Name = "GridofHkyo0"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkyo0.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofHkyo0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofHkyo0.RowTemplate.Height = 18
        Me.GridofHkyo0.ShowCellToolTips = False
        Me.GridofHkyo0.Size = New System.Drawing.Size(232, 52)
        Me.GridofHkyo0.TabIndex = 7
        '
        'Cmb_gm03
        '
        Me.Cmb_gm03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm03.FormattingEnabled = True
        Me.Cmb_gm03.Location = New System.Drawing.Point(166, 273)
        Me.Cmb_gm03.Name = "Cmb_gm03"
        Me.Cmb_gm03.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm03.TabIndex = 67
        '
        'Txt_gm23
        '
        Me.Txt_gm23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm23.Location = New System.Drawing.Point(167, 86)
        Me.Txt_gm23.Name = "Txt_gm23"
        Me.Txt_gm23.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm23.TabIndex = 4
        Me.Txt_gm23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm19
        '
        Me.Txt_gm19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm19.Location = New System.Drawing.Point(167, 2)
        Me.Txt_gm19.Name = "Txt_gm19"
        Me.Txt_gm19.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm19.TabIndex = 0
        Me.Txt_gm19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm22
        '
        Me.Txt_gm22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm22.Location = New System.Drawing.Point(167, 65)
        Me.Txt_gm22.Name = "Txt_gm22"
        Me.Txt_gm22.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm22.TabIndex = 3
        Me.Txt_gm22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm21
        '
        Me.Txt_gm21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm21.Location = New System.Drawing.Point(167, 44)
        Me.Txt_gm21.Name = "Txt_gm21"
        Me.Txt_gm21.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm21.TabIndex = 2
        Me.Txt_gm21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm20
        '
        Me.Txt_gm20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm20.Location = New System.Drawing.Point(167, 23)
        Me.Txt_gm20.Name = "Txt_gm20"
        Me.Txt_gm20.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm20.TabIndex = 1
        Me.Txt_gm20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(1, 91)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(164, 12)
        Me.Label29.TabIndex = 65
        Me.Label29.Text = "スタッド　高さ                  (mm)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(161, 12)
        Me.Label30.TabIndex = 50
        Me.Label30.Text = "コンクリート厚                 (mm)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(1, 70)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(164, 12)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "スタッド　軸径                 (mm)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(2, 279)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(41, 12)
        Me.Label33.TabIndex = 52
        Me.Label33.Text = "鉄筋径"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 29)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(161, 12)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "鉄筋本数                      (本)"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(1, 50)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(163, 12)
        Me.Label35.TabIndex = 56
        Me.Label35.Text = "有効かぶり                    (mm)"
        '
        'Pnl_gm02
        '
        Me.Pnl_gm02.Controls.Add(Me.Txt_gm15)
        Me.Pnl_gm02.Controls.Add(Me.Txt_gm12)
        Me.Pnl_gm02.Controls.Add(Me.Txt_gm14)
        Me.Pnl_gm02.Controls.Add(Me.Txt_gm13)
        Me.Pnl_gm02.Controls.Add(Me.Label14)
        Me.Pnl_gm02.Controls.Add(Me.Label15)
        Me.Pnl_gm02.Controls.Add(Me.Label8)
        Me.Pnl_gm02.Controls.Add(Me.Label10)
        Me.Pnl_gm02.Controls.Add(Me.Label11)
        Me.Pnl_gm02.Controls.Add(Me.Label9)
        Me.Pnl_gm02.Location = New System.Drawing.Point(11, 98)
        Me.Pnl_gm02.Name = "Pnl_gm02"
        Me.Pnl_gm02.Size = New System.Drawing.Size(238, 88)
        Me.Pnl_gm02.TabIndex = 1
        '
        'Txt_gm15
        '
        Me.Txt_gm15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm15.Location = New System.Drawing.Point(167, 66)
        Me.Txt_gm15.Name = "Txt_gm15"
        Me.Txt_gm15.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm15.TabIndex = 3
        Me.Txt_gm15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm12
        '
        Me.Txt_gm12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm12.Location = New System.Drawing.Point(167, 3)
        Me.Txt_gm12.Name = "Txt_gm12"
        Me.Txt_gm12.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm12.TabIndex = 0
        Me.Txt_gm12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm14
        '
        Me.Txt_gm14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm14.Location = New System.Drawing.Point(167, 45)
        Me.Txt_gm14.Name = "Txt_gm14"
        Me.Txt_gm14.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm14.TabIndex = 2
        Me.Txt_gm14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm13
        '
        Me.Txt_gm13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm13.Location = New System.Drawing.Point(167, 24)
        Me.Txt_gm13.Name = "Txt_gm13"
        Me.Txt_gm13.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm13.TabIndex = 1
        Me.Txt_gm13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(152, 67)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(6, 8)
        Me.Label14.TabIndex = 66
        Me.Label14.Text = "3"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(166, 12)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "単位体積重量　　　　　　(kN/m )" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 12)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "補強・補修位置　上限       (m)"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(154, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(6, 8)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "2"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(1, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(167, 12)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "ヤング係数　　　　　　　 (kN/mm )"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 12)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "補強・補修位置　下限       (m)"
        '
        'Gpb_gm07
        '
        Me.Gpb_gm07.Controls.Add(Me.Opt_gm04)
        Me.Gpb_gm07.Controls.Add(Me.Opt_gm03)
        Me.Gpb_gm07.Controls.Add(Me.Opt_gm02)
        Me.Gpb_gm07.Location = New System.Drawing.Point(11, 16)
        Me.Gpb_gm07.Name = "Gpb_gm07"
        Me.Gpb_gm07.Size = New System.Drawing.Size(237, 81)
        Me.Gpb_gm07.TabIndex = 0
        Me.Gpb_gm07.TabStop = False
        Me.Gpb_gm07.Text = "補強・補修方法"
        '
        'Opt_gm04
        '
        Me.Opt_gm04.AutoSize = True
        Me.Opt_gm04.Location = New System.Drawing.Point(22, 56)
        Me.Opt_gm04.Name = "Opt_gm04"
        Me.Opt_gm04.Size = New System.Drawing.Size(71, 16)
        Me.Opt_gm04.TabIndex = 2
        Me.Opt_gm04.TabStop = True
        Me.Opt_gm04.Text = "鉄板被覆"
        Me.Opt_gm04.UseVisualStyleBackColor = True
        '
        'Opt_gm03
        '
        Me.Opt_gm03.AutoSize = True
        Me.Opt_gm03.Location = New System.Drawing.Point(22, 37)
        Me.Opt_gm03.Name = "Opt_gm03"
        Me.Opt_gm03.Size = New System.Drawing.Size(97, 16)
        Me.Opt_gm03.TabIndex = 1
        Me.Opt_gm03.TabStop = True
        Me.Opt_gm03.Text = "コンクリート被覆"
        Me.Opt_gm03.UseVisualStyleBackColor = True
        '
        'Opt_gm02
        '
        Me.Opt_gm02.AutoSize = True
        Me.Opt_gm02.Location = New System.Drawing.Point(22, 18)
        Me.Opt_gm02.Name = "Opt_gm02"
        Me.Opt_gm02.Size = New System.Drawing.Size(66, 16)
        Me.Opt_gm02.TabIndex = 0
        Me.Opt_gm02.TabStop = True
        Me.Opt_gm02.Text = "補強なし"
        Me.Opt_gm02.UseVisualStyleBackColor = True
        '
        'Gpb_gm08
        '
        Me.Gpb_gm08.Controls.Add(Me.Pnl_gm09)
        Me.Gpb_gm08.Controls.Add(Me.Pnl_gm03)
        Me.Gpb_gm08.Controls.Add(Me.Pnl_gm07)
        Me.Gpb_gm08.Controls.Add(Me.Pnl_gm08)
        Me.Gpb_gm08.Controls.Add(Me.Pnl_gm04)
        Me.Gpb_gm08.Location = New System.Drawing.Point(11, 21)
        Me.Gpb_gm08.Name = "Gpb_gm08"
        Me.Gpb_gm08.Size = New System.Drawing.Size(238, 251)
        Me.Gpb_gm08.TabIndex = 0
        Me.Gpb_gm08.TabStop = False
        Me.Gpb_gm08.Text = "杭頭部"
        '
        'Pnl_gm09
        '
        Me.Pnl_gm09.Controls.Add(Me.Label18)
        Me.Pnl_gm09.Controls.Add(Me.Txt_gm28)
        Me.Pnl_gm09.Controls.Add(Me.Txt_gm29)
        Me.Pnl_gm09.Controls.Add(Me.Label21)
        Me.Pnl_gm09.Location = New System.Drawing.Point(15, 73)
        Me.Pnl_gm09.Name = "Pnl_gm09"
        Me.Pnl_gm09.Size = New System.Drawing.Size(220, 42)
        Me.Pnl_gm09.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 12)
        Me.Label18.TabIndex = 56
        Me.Label18.Text = "押し込み鉄筋比"
        '
        'Txt_gm28
        '
        Me.Txt_gm28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm28.Location = New System.Drawing.Point(144, 1)
        Me.Txt_gm28.Name = "Txt_gm28"
        Me.Txt_gm28.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm28.TabIndex = 3
        Me.Txt_gm28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm29
        '
        Me.Txt_gm29.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm29.Location = New System.Drawing.Point(144, 22)
        Me.Txt_gm29.Name = "Txt_gm29"
        Me.Txt_gm29.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm29.TabIndex = 4
        Me.Txt_gm29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 26)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 12)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "引き抜き鉄筋比"
        '
        'Pnl_gm03
        '
        Me.Pnl_gm03.Controls.Add(Me.Label27)
        Me.Pnl_gm03.Controls.Add(Me.Txt_gm30)
        Me.Pnl_gm03.Controls.Add(Me.Txt_gm32)
        Me.Pnl_gm03.Controls.Add(Me.Label20)
        Me.Pnl_gm03.Controls.Add(Me.Label22)
        Me.Pnl_gm03.Controls.Add(Me.Label23)
        Me.Pnl_gm03.Controls.Add(Me.Txt_gm31)
        Me.Pnl_gm03.Location = New System.Drawing.Point(6, 171)
        Me.Pnl_gm03.Name = "Pnl_gm03"
        Me.Pnl_gm03.Size = New System.Drawing.Size(220, 65)
        Me.Pnl_gm03.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(105, 42)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(6, 8)
        Me.Label27.TabIndex = 65
        Me.Label27.Text = "2"
        '
        'Txt_gm30
        '
        Me.Txt_gm30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm30.Location = New System.Drawing.Point(144, 1)
        Me.Txt_gm30.Name = "Txt_gm30"
        Me.Txt_gm30.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm30.TabIndex = 0
        Me.Txt_gm30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm32
        '
        Me.Txt_gm32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm32.Location = New System.Drawing.Point(144, 43)
        Me.Txt_gm32.Name = "Txt_gm32"
        Me.Txt_gm32.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm32.TabIndex = 2
        Me.Txt_gm32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "鉄筋比"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(2, 47)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(118, 12)
        Me.Label22.TabIndex = 64
        Me.Label22.Text = "せん断抵抗面積   (m )"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(2, 26)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(118, 12)
        Me.Label23.TabIndex = 62
        Me.Label23.Text = "有効高さ             (m)"
        '
        'Txt_gm31
        '
        Me.Txt_gm31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm31.Location = New System.Drawing.Point(144, 22)
        Me.Txt_gm31.Name = "Txt_gm31"
        Me.Txt_gm31.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm31.TabIndex = 1
        Me.Txt_gm31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Pnl_gm07
        '
        Me.Pnl_gm07.Controls.Add(Me.Txt_gm25)
        Me.Pnl_gm07.Controls.Add(Me.Label16)
        Me.Pnl_gm07.Location = New System.Drawing.Point(15, 11)
        Me.Pnl_gm07.Name = "Pnl_gm07"
        Me.Pnl_gm07.Size = New System.Drawing.Size(220, 21)
        Me.Pnl_gm07.TabIndex = 0
        '
        'Txt_gm25
        '
        Me.Txt_gm25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm25.Location = New System.Drawing.Point(144, 0)
        Me.Txt_gm25.Name = "Txt_gm25"
        Me.Txt_gm25.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm25.TabIndex = 0
        Me.Txt_gm25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 12)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "埋込長               (m)"
        '
        'Pnl_gm08
        '
        Me.Pnl_gm08.Controls.Add(Me.Txt_gm26)
        Me.Pnl_gm08.Controls.Add(Me.Label17)
        Me.Pnl_gm08.Controls.Add(Me.Txt_gm27)
        Me.Pnl_gm08.Controls.Add(Me.Label19)
        Me.Pnl_gm08.Location = New System.Drawing.Point(15, 32)
        Me.Pnl_gm08.Name = "Pnl_gm08"
        Me.Pnl_gm08.Size = New System.Drawing.Size(220, 41)
        Me.Pnl_gm08.TabIndex = 1
        '
        'Txt_gm26
        '
        Me.Txt_gm26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm26.Location = New System.Drawing.Point(144, 0)
        Me.Txt_gm26.Name = "Txt_gm26"
        Me.Txt_gm26.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm26.TabIndex = 1
        Me.Txt_gm26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(118, 12)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "押し込み有効厚    (m)"
        '
        'Txt_gm27
        '
        Me.Txt_gm27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm27.Location = New System.Drawing.Point(144, 21)
        Me.Txt_gm27.Name = "Txt_gm27"
        Me.Txt_gm27.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm27.TabIndex = 2
        Me.Txt_gm27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 12)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "引き抜き有効厚    (m)"
        '
        'Pnl_gm04
        '
        Me.Pnl_gm04.Controls.Add(Me.Pnl_gm06)
        Me.Pnl_gm04.Controls.Add(Me.Pnl_gm05)
        Me.Pnl_gm04.Location = New System.Drawing.Point(15, 115)
        Me.Pnl_gm04.Name = "Pnl_gm04"
        Me.Pnl_gm04.Size = New System.Drawing.Size(220, 127)
        Me.Pnl_gm04.TabIndex = 5
        '
        'Pnl_gm06
        '
        Me.Pnl_gm06.Controls.Add(Me.Label31)
        Me.Pnl_gm06.Controls.Add(Me.Txt_gm38)
        Me.Pnl_gm06.Controls.Add(Me.Txt_gm39)
        Me.Pnl_gm06.Controls.Add(Me.Label42)
        Me.Pnl_gm06.Controls.Add(Me.Label43)
        Me.Pnl_gm06.Location = New System.Drawing.Point(1, 64)
        Me.Pnl_gm06.Name = "Pnl_gm06"
        Me.Pnl_gm06.Size = New System.Drawing.Size(215, 60)
        Me.Pnl_gm06.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(2, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(178, 12)
        Me.Label31.TabIndex = 64
        Me.Label31.Text = "法線平行方向有効縁端距離   (m)"
        '
        'Txt_gm38
        '
        Me.Txt_gm38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm38.Location = New System.Drawing.Point(143, 16)
        Me.Txt_gm38.Name = "Txt_gm38"
        Me.Txt_gm38.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm38.TabIndex = 0
        Me.Txt_gm38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_gm39
        '
        Me.Txt_gm39.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm39.Location = New System.Drawing.Point(143, 37)
        Me.Txt_gm39.Name = "Txt_gm39"
        Me.Txt_gm39.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm39.TabIndex = 1
        Me.Txt_gm39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 20)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(51, 12)
        Me.Label42.TabIndex = 70
        Me.Label42.Text = "水平力 +"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 41)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(51, 12)
        Me.Label43.TabIndex = 72
        Me.Label43.Text = "水平力 -"
        '
        'Pnl_gm05
        '
        Me.Pnl_gm05.Controls.Add(Me.Label28)
        Me.Pnl_gm05.Controls.Add(Me.Txt_gm37)
        Me.Pnl_gm05.Controls.Add(Me.Label38)
        Me.Pnl_gm05.Controls.Add(Me.Label37)
        Me.Pnl_gm05.Controls.Add(Me.Txt_gm36)
        Me.Pnl_gm05.Location = New System.Drawing.Point(1, 1)
        Me.Pnl_gm05.Name = "Pnl_gm05"
        Me.Pnl_gm05.Size = New System.Drawing.Size(215, 60)
        Me.Pnl_gm05.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(2, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(178, 12)
        Me.Label28.TabIndex = 63
        Me.Label28.Text = "法線直角方向有効縁端距離   (m)"
        '
        'Txt_gm37
        '
        Me.Txt_gm37.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm37.Location = New System.Drawing.Point(143, 38)
        Me.Txt_gm37.Name = "Txt_gm37"
        Me.Txt_gm37.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm37.TabIndex = 1
        Me.Txt_gm37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(4, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(51, 12)
        Me.Label38.TabIndex = 68
        Me.Label38.Text = "水平力 -"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(4, 21)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(51, 12)
        Me.Label37.TabIndex = 66
        Me.Label37.Text = "水平力 +"
        '
        'Txt_gm36
        '
        Me.Txt_gm36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm36.Location = New System.Drawing.Point(143, 17)
        Me.Txt_gm36.Name = "Txt_gm36"
        Me.Txt_gm36.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm36.TabIndex = 0
        Me.Txt_gm36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Gpb_gm02
        '
        Me.Gpb_gm02.Controls.Add(Me.Gpb_gm09)
        Me.Gpb_gm02.Controls.Add(Me.Gpb_gm08)
        Me.Gpb_gm02.Location = New System.Drawing.Point(792, 6)
        Me.Gpb_gm02.Name = "Gpb_gm02"
        Me.Gpb_gm02.Size = New System.Drawing.Size(254, 391)
        Me.Gpb_gm02.TabIndex = 0
        Me.Gpb_gm02.TabStop = False
        Me.Gpb_gm02.Text = "形状寸法"
        '
        'Gpb_gm09
        '
        Me.Gpb_gm09.Controls.Add(Me.Txt_gm35)
        Me.Gpb_gm09.Controls.Add(Me.Label24)
        Me.Gpb_gm09.Controls.Add(Me.Txt_gm34)
        Me.Gpb_gm09.Controls.Add(Me.Label25)
        Me.Gpb_gm09.Controls.Add(Me.Txt_gm33)
        Me.Gpb_gm09.Controls.Add(Me.Label26)
        Me.Gpb_gm09.Location = New System.Drawing.Point(11, 281)
        Me.Gpb_gm09.Name = "Gpb_gm09"
        Me.Gpb_gm09.Size = New System.Drawing.Size(238, 80)
        Me.Gpb_gm09.TabIndex = 1
        Me.Gpb_gm09.TabStop = False
        Me.Gpb_gm09.Text = "縦リブ"
        '
        'Txt_gm35
        '
        Me.Txt_gm35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm35.Location = New System.Drawing.Point(159, 53)
        Me.Txt_gm35.Name = "Txt_gm35"
        Me.Txt_gm35.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm35.TabIndex = 2
        Me.Txt_gm35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(19, 57)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(115, 12)
        Me.Label24.TabIndex = 70
        Me.Label24.Text = "プレート幅         (mm)"
        '
        'Txt_gm34
        '
        Me.Txt_gm34.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm34.Location = New System.Drawing.Point(159, 32)
        Me.Txt_gm34.Name = "Txt_gm34"
        Me.Txt_gm34.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm34.TabIndex = 1
        Me.Txt_gm34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(19, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(115, 12)
        Me.Label25.TabIndex = 68
        Me.Label25.Text = "プレート長         (mm)"
        '
        'Txt_gm33
        '
        Me.Txt_gm33.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm33.Location = New System.Drawing.Point(159, 11)
        Me.Txt_gm33.Name = "Txt_gm33"
        Me.Txt_gm33.Size = New System.Drawing.Size(69, 20)
        Me.Txt_gm33.TabIndex = 0
        Me.Txt_gm33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(21, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(113, 12)
        Me.Label26.TabIndex = 66
        Me.Label26.Text = "枚数                (個)"
        '
        'Gpb_gm10
        '
        Me.Gpb_gm10.Controls.Add(Me.GridofTgt)
        Me.Gpb_gm10.Location = New System.Drawing.Point(253, 402)
        Me.Gpb_gm10.Name = "Gpb_gm10"
        Me.Gpb_gm10.Size = New System.Drawing.Size(513, 109)
        Me.Gpb_gm10.TabIndex = 14
        Me.Gpb_gm10.TabStop = False
        Me.Gpb_gm10.Text = "継手の設定"
        '
        'GridofTgt
        '
        Me.GridofTgt.AEC_Cell_Col_Flg = True
        Me.GridofTgt.AEC_Cell_EditFlg = True
        Me.GridofTgt.AEC_Cell_MAX_Value = 0.0R
        Me.GridofTgt.AEC_Cell_MIN_Value = 0.0R
        Me.GridofTgt.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTgt.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTgt.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTgt.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTgt.AEC_EnterFlg = False
        Me.GridofTgt.AEC_GridName = ""
        Me.GridofTgt.AEC_Gyo_CFlg = False
        Me.GridofTgt.AEC_Gyo_Nmax = 0
        Me.GridofTgt.AEC_HelpMsgCtl = Nothing
        Me.GridofTgt.AEC_HelpMsgFlag = False
        Me.GridofTgt.Aec_Img_Click_Flg = True
        Me.GridofTgt.AEC_Img_Enb_Change = 0
        Me.GridofTgt.AEC_KeyCmdDelFlg = False
        Me.GridofTgt.AEC_LeaveEv_Flg = 0
        Me.GridofTgt.AEC_LineMenuFlag = False
        Me.GridofTgt.AEC_LineNoFlag = False
        Me.GridofTgt.AEC_ReadOnly_Flg = False
        Me.GridofTgt.AEC_RowCount = 0
        Me.GridofTgt.AEC_SelectCellColor_Flg = False
        Me.GridofTgt.AEC_Txt_Enb_Change = 0
        Me.GridofTgt.AllowUserToAddRows = False
        Me.GridofTgt.AllowUserToDeleteRows = False
        Me.GridofTgt.AllowUserToResizeColumns = False
        Me.GridofTgt.AllowUserToResizeRows = False
        Me.GridofTgt.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTgt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofTgt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTgt.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridofTgt.Location = New System.Drawing.Point(10, 15)
        Me.GridofTgt.Name = "GridofTgt"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTgt.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridofTgt.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTgt.RowTemplate.Height = 18
        Me.GridofTgt.ShowCellToolTips = False
        Me.GridofTgt.Size = New System.Drawing.Size(487, 84)
        Me.GridofTgt.TabIndex = 13
        '
        'Chk_gm02
        '
        Me.Chk_gm02.AutoSize = True
        Me.Chk_gm02.Location = New System.Drawing.Point(399, 517)
        Me.Chk_gm02.Name = "Chk_gm02"
        Me.Chk_gm02.Size = New System.Drawing.Size(120, 16)
        Me.Chk_gm02.TabIndex = 15
        Me.Chk_gm02.Text = "継手位置詳細設定"
        Me.Chk_gm02.UseVisualStyleBackColor = True
        '
        'Gpb_gm11
        '
        Me.Gpb_gm11.Controls.Add(Me.Cmb_gm30)
        Me.Gpb_gm11.Controls.Add(Me.Label45)
        Me.Gpb_gm11.Controls.Add(Me.GroupBox1)
        Me.Gpb_gm11.Controls.Add(Me.GridofKuiSgn)
        Me.Gpb_gm11.Location = New System.Drawing.Point(633, 599)
        Me.Gpb_gm11.Name = "Gpb_gm11"
        Me.Gpb_gm11.Size = New System.Drawing.Size(254, 263)
        Me.Gpb_gm11.TabIndex = 16
        Me.Gpb_gm11.TabStop = False
        '
        'Cmb_gm30
        '
        Me.Cmb_gm30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm30.FormattingEnabled = True
        Me.Cmb_gm30.Location = New System.Drawing.Point(176, 63)
        Me.Cmb_gm30.Name = "Cmb_gm30"
        Me.Cmb_gm30.Size = New System.Drawing.Size(69, 20)
        Me.Cmb_gm30.TabIndex = 48
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(174, 48)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(29, 12)
        Me.Label45.TabIndex = 49
        Me.Label45.Text = "杭種"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Opt_gm21)
        Me.GroupBox1.Controls.Add(Me.Opt_gm20)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(154, 65)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "杭の種類"
        '
        'Opt_gm21
        '
        Me.Opt_gm21.AutoSize = True
        Me.Opt_gm21.Location = New System.Drawing.Point(18, 40)
        Me.Opt_gm21.Name = "Opt_gm21"
        Me.Opt_gm21.Size = New System.Drawing.Size(104, 16)
        Me.Opt_gm21.TabIndex = 2
        Me.Opt_gm21.TabStop = True
        Me.Opt_gm21.Text = "Ｈ形杭（四角型）"
        Me.Opt_gm21.UseVisualStyleBackColor = True
        '
        'Opt_gm20
        '
        Me.Opt_gm20.AutoSize = True
        Me.Opt_gm20.Location = New System.Drawing.Point(18, 18)
        Me.Opt_gm20.Name = "Opt_gm20"
        Me.Opt_gm20.Size = New System.Drawing.Size(95, 16)
        Me.Opt_gm20.TabIndex = 1
        Me.Opt_gm20.TabStop = True
        Me.Opt_gm20.Text = "鋼管杭（丸型）"
        Me.Opt_gm20.UseVisualStyleBackColor = True
        '
        'GridofKuiSgn
        '
        Me.GridofKuiSgn.AEC_Cell_Col_Flg = True
        Me.GridofKuiSgn.AEC_Cell_EditFlg = True
        Me.GridofKuiSgn.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiSgn.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiSgn.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiSgn.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiSgn.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiSgn.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiSgn.AEC_EnterFlg = False
        Me.GridofKuiSgn.AEC_GridName = ""
        Me.GridofKuiSgn.AEC_Gyo_CFlg = False
        Me.GridofKuiSgn.AEC_Gyo_Nmax = 0
        Me.GridofKuiSgn.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiSgn.AEC_HelpMsgFlag = False
        Me.GridofKuiSgn.Aec_Img_Click_Flg = True
        Me.GridofKuiSgn.AEC_Img_Enb_Change = 0
        Me.GridofKuiSgn.AEC_KeyCmdDelFlg = False
        Me.GridofKuiSgn.AEC_LeaveEv_Flg = 0
        Me.GridofKuiSgn.AEC_LineMenuFlag = False
        Me.GridofKuiSgn.AEC_LineNoFlag = False
        Me.GridofKuiSgn.AEC_ReadOnly_Flg = False
        Me.GridofKuiSgn.AEC_RowCount = 0
        Me.GridofKuiSgn.AEC_SelectCellColor_Flg = False
        Me.GridofKuiSgn.AEC_Txt_Enb_Change = 0
        Me.GridofKuiSgn.AllowUserToAddRows = False
        Me.GridofKuiSgn.AllowUserToDeleteRows = False
        Me.GridofKuiSgn.AllowUserToResizeColumns = False
        Me.GridofKuiSgn.AllowUserToResizeRows = False
        Me.GridofKuiSgn.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSgn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridofKuiSgn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiSgn.DefaultCellStyle = DataGridViewCellStyle22
        Me.GridofKuiSgn.Location = New System.Drawing.Point(6, 89)
        Me.GridofKuiSgn.Name = "GridofKuiSgn"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSgn.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.GridofKuiSgn.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiSgn.RowTemplate.Height = 18
        Me.GridofKuiSgn.ShowCellToolTips = False
        Me.GridofKuiSgn.Size = New System.Drawing.Size(242, 164)
        Me.GridofKuiSgn.TabIndex = 3
        '
        'Gpb_gm12
        '
        Me.Gpb_gm12.Controls.Add(Me.GridofKuiTgtSgn)
        Me.Gpb_gm12.Location = New System.Drawing.Point(15, 671)
        Me.Gpb_gm12.Name = "Gpb_gm12"
        Me.Gpb_gm12.Size = New System.Drawing.Size(513, 109)
        Me.Gpb_gm12.TabIndex = 17
        Me.Gpb_gm12.TabStop = False
        Me.Gpb_gm12.Text = "継手の設定"
        '
        'GridofKuiTgtSgn
        '
        Me.GridofKuiTgtSgn.AEC_Cell_Col_Flg = True
        Me.GridofKuiTgtSgn.AEC_Cell_EditFlg = True
        Me.GridofKuiTgtSgn.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiTgtSgn.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiTgtSgn.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiTgtSgn.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiTgtSgn.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiTgtSgn.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiTgtSgn.AEC_EnterFlg = False
        Me.GridofKuiTgtSgn.AEC_GridName = ""
        Me.GridofKuiTgtSgn.AEC_Gyo_CFlg = False
        Me.GridofKuiTgtSgn.AEC_Gyo_Nmax = 0
        Me.GridofKuiTgtSgn.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiTgtSgn.AEC_HelpMsgFlag = False
        Me.GridofKuiTgtSgn.Aec_Img_Click_Flg = True
        Me.GridofKuiTgtSgn.AEC_Img_Enb_Change = 0
        Me.GridofKuiTgtSgn.AEC_KeyCmdDelFlg = False
        Me.GridofKuiTgtSgn.AEC_LeaveEv_Flg = 0
        Me.GridofKuiTgtSgn.AEC_LineMenuFlag = False
        Me.GridofKuiTgtSgn.AEC_LineNoFlag = False
        Me.GridofKuiTgtSgn.AEC_ReadOnly_Flg = False
        Me.GridofKuiTgtSgn.AEC_RowCount = 0
        Me.GridofKuiTgtSgn.AEC_SelectCellColor_Flg = False
        Me.GridofKuiTgtSgn.AEC_Txt_Enb_Change = 0
        Me.GridofKuiTgtSgn.AllowUserToAddRows = False
        Me.GridofKuiTgtSgn.AllowUserToDeleteRows = False
        Me.GridofKuiTgtSgn.AllowUserToResizeColumns = False
        Me.GridofKuiTgtSgn.AllowUserToResizeRows = False
        Me.GridofKuiTgtSgn.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTgtSgn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.GridofKuiTgtSgn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiTgtSgn.DefaultCellStyle = DataGridViewCellStyle21
        Me.GridofKuiTgtSgn.Location = New System.Drawing.Point(10, 15)
        Me.GridofKuiTgtSgn.Name = "GridofKuiTgtSgn"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiTgtSgn.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GridofKuiTgtSgn.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiTgtSgn.RowTemplate.Height = 18
        Me.GridofKuiTgtSgn.ShowCellToolTips = False
        Me.GridofKuiTgtSgn.Size = New System.Drawing.Size(487, 84)
        Me.GridofKuiTgtSgn.TabIndex = 13
        '
        'frmKuiSun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1072, 1160)
        Me.ControlBox = False
        Me.Controls.Add(Me.Gpb_gm12)
        Me.Controls.Add(Me.Gpb_gm11)
        Me.Controls.Add(Me.Chk_gm02)
        Me.Controls.Add(Me.Gpb_gm10)
        Me.Controls.Add(Me.Gpb_gm02)
        Me.Controls.Add(Me.Gpb_gm05)
        Me.Controls.Add(Me.Gpb_gm01)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Pnl_gm10)
        Me.Controls.Add(Me.Gpb_gm00)
        Me.Controls.Add(Me.Pic_gm)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKuiSun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmKuiSun"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm00.ResumeLayout(False)
        Me.Gpb_gm00.PerformLayout()
        Me.Pnl_gm12.ResumeLayout(False)
        Me.Pnl_gm12.PerformLayout()
        Me.Gpb_gm06.ResumeLayout(False)
        Me.Gpb_gm06.PerformLayout()
        Me.Gpb_gm03.ResumeLayout(False)
        Me.Gpb_gm03.PerformLayout()
        CType(Me.GridofJuten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm04.ResumeLayout(False)
        Me.Gpb_gm04.PerformLayout()
        Me.Gpb_gm05.ResumeLayout(False)
        Me.Gpb_gm05.PerformLayout()
        Me.Pnl_gm10.ResumeLayout(False)
        Me.Pnl_gm10.PerformLayout()
        Me.Gpb_gm01.ResumeLayout(False)
        Me.Pnl_gm01.ResumeLayout(False)
        Me.Pnl_gm01.PerformLayout()
        Me.Pnl_gm11.ResumeLayout(False)
        Me.Pnl_gm11.PerformLayout()
        CType(Me.GridofHkyo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm00.ResumeLayout(False)
        Me.Pnl_gm00.PerformLayout()
        CType(Me.GridofHkyo0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm02.ResumeLayout(False)
        Me.Pnl_gm02.PerformLayout()
        Me.Gpb_gm07.ResumeLayout(False)
        Me.Gpb_gm07.PerformLayout()
        Me.Gpb_gm08.ResumeLayout(False)
        Me.Pnl_gm09.ResumeLayout(False)
        Me.Pnl_gm09.PerformLayout()
        Me.Pnl_gm03.ResumeLayout(False)
        Me.Pnl_gm03.PerformLayout()
        Me.Pnl_gm07.ResumeLayout(False)
        Me.Pnl_gm07.PerformLayout()
        Me.Pnl_gm08.ResumeLayout(False)
        Me.Pnl_gm08.PerformLayout()
        Me.Pnl_gm04.ResumeLayout(False)
        Me.Pnl_gm06.ResumeLayout(False)
        Me.Pnl_gm06.PerformLayout()
        Me.Pnl_gm05.ResumeLayout(False)
        Me.Pnl_gm05.PerformLayout()
        Me.Gpb_gm02.ResumeLayout(False)
        Me.Gpb_gm09.ResumeLayout(False)
        Me.Gpb_gm09.PerformLayout()
        Me.Gpb_gm10.ResumeLayout(False)
        CType(Me.GridofTgt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm11.ResumeLayout(False)
        Me.Gpb_gm11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridofKuiSgn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm12.ResumeLayout(False)
        CType(Me.GridofKuiTgtSgn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
