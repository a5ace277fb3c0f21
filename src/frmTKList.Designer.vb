<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTKList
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
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTKList))
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_gm00 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm002 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm010 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm101 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm100 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm004 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm001 = New System.Windows.Forms.Panel()
        Me.Cmb_gm001 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm002 = New System.Windows.Forms.Button()
        Me.Btn_gm003 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Txt_gm000 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_gm002 = New System.Windows.Forms.TextBox()
        Me.Txt_gm001 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_gm004 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_gm003 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm003 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Btn_gm005 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cmb_gm002 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm004 = New System.Windows.Forms.Button()
        Me.Pnl_gm000 = New System.Windows.Forms.Panel()
        Me.Cmb_gm000 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm000 = New System.Windows.Forms.Button()
        Me.Btn_gm001 = New System.Windows.Forms.Button()
        Me.GridofTKLst = New Sanbashi.GARDENIA_GRID()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pic_gm00 = New System.Windows.Forms.PictureBox()
        Me.Tab_gm01 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm000 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm003 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm002 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_gm006 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_gm005 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm000 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm001 = New System.Windows.Forms.GroupBox()
        Me.GridofTKData00 = New Sanbashi.GARDENIA_GRID()
        Me.GridofTKPos00 = New Sanbashi.GARDENIA_GRID()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Pic_gm01 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Bt_Read = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Bt_Save = New System.Windows.Forms.Button()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Btn_Cal = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Read = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Item_RunCal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Cal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_gm00.SuspendLayout()
        Me.Gpb_gm002.SuspendLayout()
        Me.Gpb_gm010.SuspendLayout()
        Me.Gpb_gm004.SuspendLayout()
        Me.Pnl_gm001.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Gpb_gm003.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Pnl_gm000.SuspendLayout()
        CType(Me.GridofTKLst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_gm01.SuspendLayout()
        Me.Gpb_gm000.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Gpb_gm001.SuspendLayout()
        CType(Me.GridofTKData00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofTKPos00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C000
        '
        Me.Tab_C000.Controls.Add(Me.Tab_gm00)
        Me.Tab_C000.Controls.Add(Me.Tab_gm01)
        Me.Tab_C000.ItemSize = New System.Drawing.Size(155, 20)
        Me.Tab_C000.Location = New System.Drawing.Point(0, 54)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(791, 531)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 2
        '
        'Tab_gm00
        '
        Me.Tab_gm00.Controls.Add(Me.Gpb_gm002)
        Me.Tab_gm00.Controls.Add(Me.GridofTKLst)
        Me.Tab_gm00.Controls.Add(Me.Panel1)
        Me.Tab_gm00.Location = New System.Drawing.Point(4, 24)
        Me.Tab_gm00.Name = "Tab_gm00"
        Me.Tab_gm00.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_gm00.Size = New System.Drawing.Size(783, 503)
        Me.Tab_gm00.TabIndex = 0
        Me.Tab_gm00.Text = "荷重諸元"
        Me.Tab_gm00.UseVisualStyleBackColor = True
        '
        'Gpb_gm002
        '
        Me.Gpb_gm002.Controls.Add(Me.Gpb_gm010)
        Me.Gpb_gm002.Controls.Add(Me.Gpb_gm004)
        Me.Gpb_gm002.Controls.Add(Me.Panel6)
        Me.Gpb_gm002.Controls.Add(Me.GroupBox3)
        Me.Gpb_gm002.Controls.Add(Me.Gpb_gm003)
        Me.Gpb_gm002.Location = New System.Drawing.Point(26, 302)
        Me.Gpb_gm002.Name = "Gpb_gm002"
        Me.Gpb_gm002.Size = New System.Drawing.Size(470, 198)
        Me.Gpb_gm002.TabIndex = 1
        Me.Gpb_gm002.TabStop = False
        '
        'Gpb_gm010
        '
        Me.Gpb_gm010.Controls.Add(Me.Opt_gm101)
        Me.Gpb_gm010.Controls.Add(Me.Opt_gm100)
        Me.Gpb_gm010.Location = New System.Drawing.Point(271, 128)
        Me.Gpb_gm010.Name = "Gpb_gm010"
        Me.Gpb_gm010.Size = New System.Drawing.Size(150, 61)
        Me.Gpb_gm010.TabIndex = 4
        Me.Gpb_gm010.TabStop = False
        Me.Gpb_gm010.Text = "計算方法"
        '
        'Opt_gm101
        '
        Me.Opt_gm101.AutoSize = True
        Me.Opt_gm101.Location = New System.Drawing.Point(10, 34)
        Me.Opt_gm101.Name = "Opt_gm101"
        Me.Opt_gm101.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm101.TabIndex = 1
        Me.Opt_gm101.TabStop = True
        Me.Opt_gm101.Text = "杭考慮"
        Me.Opt_gm101.UseVisualStyleBackColor = True
        '
        'Opt_gm100
        '
        Me.Opt_gm100.AutoSize = True
        Me.Opt_gm100.Location = New System.Drawing.Point(10, 15)
        Me.Opt_gm100.Name = "Opt_gm100"
        Me.Opt_gm100.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm100.TabIndex = 0
        Me.Opt_gm100.TabStop = True
        Me.Opt_gm100.Text = "連続梁"
        Me.Opt_gm100.UseVisualStyleBackColor = True
        '
        'Gpb_gm004
        '
        Me.Gpb_gm004.Controls.Add(Me.Pnl_gm001)
        Me.Gpb_gm004.Location = New System.Drawing.Point(237, 69)
        Me.Gpb_gm004.Name = "Gpb_gm004"
        Me.Gpb_gm004.Size = New System.Drawing.Size(151, 53)
        Me.Gpb_gm004.TabIndex = 2
        Me.Gpb_gm004.TabStop = False
        Me.Gpb_gm004.Text = "影響線の使用方法"
        '
        'Pnl_gm001
        '
        Me.Pnl_gm001.Controls.Add(Me.Cmb_gm001)
        Me.Pnl_gm001.Controls.Add(Me.Btn_gm002)
        Me.Pnl_gm001.Controls.Add(Me.Btn_gm003)
        Me.Pnl_gm001.Location = New System.Drawing.Point(3, 18)
        Me.Pnl_gm001.Name = "Pnl_gm001"
        Me.Pnl_gm001.Size = New System.Drawing.Size(144, 23)
        Me.Pnl_gm001.TabIndex = 39
        '
        'Cmb_gm001
        '
        Me.Cmb_gm001.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm001.FormattingEnabled = True
        Me.Cmb_gm001.Location = New System.Drawing.Point(2, 2)
        Me.Cmb_gm001.Name = "Cmb_gm001"
        Me.Cmb_gm001.Size = New System.Drawing.Size(100, 20)
        Me.Cmb_gm001.TabIndex = 0
        '
        'Btn_gm002
        '
        Me.Btn_gm002.Location = New System.Drawing.Point(104, 2)
        Me.Btn_gm002.Name = "Btn_gm002"
        Me.Btn_gm002.Size = New System.Drawing.Size(20, 20)
        Me.Btn_gm002.TabIndex = 1
        Me.Btn_gm002.Text = "<"
        Me.Btn_gm002.UseVisualStyleBackColor = True
        '
        'Btn_gm003
        '
        Me.Btn_gm003.Location = New System.Drawing.Point(123, 2)
        Me.Btn_gm003.Name = "Btn_gm003"
        Me.Btn_gm003.Size = New System.Drawing.Size(20, 20)
        Me.Btn_gm003.TabIndex = 2
        Me.Btn_gm003.Text = ">"
        Me.Btn_gm003.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Txt_gm000)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.Txt_gm002)
        Me.Panel6.Controls.Add(Me.Txt_gm001)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Location = New System.Drawing.Point(80, 15)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(308, 48)
        Me.Panel6.TabIndex = 0
        '
        'Txt_gm000
        '
        Me.Txt_gm000.Location = New System.Drawing.Point(82, 3)
        Me.Txt_gm000.Name = "Txt_gm000"
        Me.Txt_gm000.Size = New System.Drawing.Size(70, 19)
        Me.Txt_gm000.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(166, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 12)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "割増率(％)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(30, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 12)
        Me.Label12.TabIndex = 34
        Me.Label12.Text = "全長(m)"
        '
        'Txt_gm002
        '
        Me.Txt_gm002.Location = New System.Drawing.Point(233, 3)
        Me.Txt_gm002.Name = "Txt_gm002"
        Me.Txt_gm002.Size = New System.Drawing.Size(70, 19)
        Me.Txt_gm002.TabIndex = 2
        '
        'Txt_gm001
        '
        Me.Txt_gm001.Location = New System.Drawing.Point(82, 24)
        Me.Txt_gm001.Name = "Txt_gm001"
        Me.Txt_gm001.Size = New System.Drawing.Size(70, 19)
        Me.Txt_gm001.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 12)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "載荷台数(台)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Txt_gm004)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Txt_gm003)
        Me.GroupBox3.Location = New System.Drawing.Point(80, 128)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(172, 61)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "算定結果"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 12)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "水平力(kN)"
        '
        'Txt_gm004
        '
        Me.Txt_gm004.Location = New System.Drawing.Point(89, 33)
        Me.Txt_gm004.Name = "Txt_gm004"
        Me.Txt_gm004.Size = New System.Drawing.Size(70, 19)
        Me.Txt_gm004.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 12)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "鉛直力(kN)"
        '
        'Txt_gm003
        '
        Me.Txt_gm003.Location = New System.Drawing.Point(89, 12)
        Me.Txt_gm003.Name = "Txt_gm003"
        Me.Txt_gm003.Size = New System.Drawing.Size(70, 19)
        Me.Txt_gm003.TabIndex = 0
        '
        'Gpb_gm003
        '
        Me.Gpb_gm003.Controls.Add(Me.Panel4)
        Me.Gpb_gm003.Controls.Add(Me.Pnl_gm000)
        Me.Gpb_gm003.Location = New System.Drawing.Point(80, 69)
        Me.Gpb_gm003.Name = "Gpb_gm003"
        Me.Gpb_gm003.Size = New System.Drawing.Size(151, 53)
        Me.Gpb_gm003.TabIndex = 1
        Me.Gpb_gm003.TabStop = False
        Me.Gpb_gm003.Text = "移動荷重の設置方法"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Btn_gm005)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Cmb_gm002)
        Me.Panel4.Controls.Add(Me.Btn_gm004)
        Me.Panel4.Location = New System.Drawing.Point(9, 57)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(284, 24)
        Me.Panel4.TabIndex = 40
        '
        'Btn_gm005
        '
        Me.Btn_gm005.Location = New System.Drawing.Point(253, 3)
        Me.Btn_gm005.Name = "Btn_gm005"
        Me.Btn_gm005.Size = New System.Drawing.Size(20, 20)
        Me.Btn_gm005.TabIndex = 47
        Me.Btn_gm005.Text = ">"
        Me.Btn_gm005.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 12)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "影響線の計算方法"
        '
        'Cmb_gm002
        '
        Me.Cmb_gm002.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm002.FormattingEnabled = True
        Me.Cmb_gm002.Location = New System.Drawing.Point(122, 3)
        Me.Cmb_gm002.Name = "Cmb_gm002"
        Me.Cmb_gm002.Size = New System.Drawing.Size(110, 20)
        Me.Cmb_gm002.TabIndex = 45
        '
        'Btn_gm004
        '
        Me.Btn_gm004.Location = New System.Drawing.Point(234, 3)
        Me.Btn_gm004.Name = "Btn_gm004"
        Me.Btn_gm004.Size = New System.Drawing.Size(20, 20)
        Me.Btn_gm004.TabIndex = 46
        Me.Btn_gm004.Text = "<"
        Me.Btn_gm004.UseVisualStyleBackColor = True
        '
        'Pnl_gm000
        '
        Me.Pnl_gm000.Controls.Add(Me.Cmb_gm000)
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm000)
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm001)
        Me.Pnl_gm000.Location = New System.Drawing.Point(4, 18)
        Me.Pnl_gm000.Name = "Pnl_gm000"
        Me.Pnl_gm000.Size = New System.Drawing.Size(142, 23)
        Me.Pnl_gm000.TabIndex = 38
        '
        'Cmb_gm000
        '
        Me.Cmb_gm000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm000.FormattingEnabled = True
        Me.Cmb_gm000.Location = New System.Drawing.Point(2, 2)
        Me.Cmb_gm000.Name = "Cmb_gm000"
        Me.Cmb_gm000.Size = New System.Drawing.Size(100, 20)
        Me.Cmb_gm000.TabIndex = 0
        '
        'Btn_gm000
        '
        Me.Btn_gm000.Location = New System.Drawing.Point(102, 2)
        Me.Btn_gm000.Name = "Btn_gm000"
        Me.Btn_gm000.Size = New System.Drawing.Size(20, 20)
        Me.Btn_gm000.TabIndex = 1
        Me.Btn_gm000.Text = "<"
        Me.Btn_gm000.UseVisualStyleBackColor = True
        '
        'Btn_gm001
        '
        Me.Btn_gm001.Location = New System.Drawing.Point(121, 2)
        Me.Btn_gm001.Name = "Btn_gm001"
        Me.Btn_gm001.Size = New System.Drawing.Size(20, 20)
        Me.Btn_gm001.TabIndex = 2
        Me.Btn_gm001.Text = ">"
        Me.Btn_gm001.UseVisualStyleBackColor = True
        '
        'GridofTKLst
        '
        Me.GridofTKLst.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKLst.GARDENIA_Cell_EditFlg = True
        Me.GridofTKLst.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofTKLst.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofTKLst.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKLst.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKLst.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKLst.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKLst.GARDENIA_EnterFlg = False
        Me.GridofTKLst.GARDENIA_GridName = ""
        Me.GridofTKLst.GARDENIA_Gyo_CFlg = False
        Me.GridofTKLst.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKLst.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKLst.GARDENIA_HelpMsgFlag = False
        Me.GridofTKLst.Gardenia_Img_Click_Flg = True
        Me.GridofTKLst.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKLst.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKLst.GARDENIA_LeaveEv_Flg = 0
        Me.GridofTKLst.GARDENIA_LineMenuFlag = False
        Me.GridofTKLst.GARDENIA_LineNoFlag = False
        Me.GridofTKLst.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKLst.GARDENIA_RowCount = 0
        Me.GridofTKLst.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKLst.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKLst.AllowUserToAddRows = False
        Me.GridofTKLst.AllowUserToDeleteRows = False
        Me.GridofTKLst.AllowUserToResizeColumns = False
        Me.GridofTKLst.AllowUserToResizeRows = False
        Me.GridofTKLst.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLst.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.GridofTKLst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKLst.DefaultCellStyle = DataGridViewCellStyle37
        Me.GridofTKLst.Location = New System.Drawing.Point(502, 309)
        Me.GridofTKLst.Name = "GridofTKLst"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKLst.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.GridofTKLst.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKLst.RowTemplate.Height = 18
        Me.GridofTKLst.ShowCellToolTips = False
        Me.GridofTKLst.Size = New System.Drawing.Size(253, 191)
        Me.GridofTKLst.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Pic_gm00)
        Me.Panel1.Location = New System.Drawing.Point(21, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(741, 297)
        Me.Panel1.TabIndex = 0
        '
        'Pic_gm00
        '
        Me.Pic_gm00.BackColor = System.Drawing.Color.Black
        Me.Pic_gm00.Location = New System.Drawing.Point(5, 5)
        Me.Pic_gm00.Name = "Pic_gm00"
        Me.Pic_gm00.Size = New System.Drawing.Size(729, 288)
        Me.Pic_gm00.TabIndex = 30
        Me.Pic_gm00.TabStop = False
        '
        'Tab_gm01
        '
        Me.Tab_gm01.Controls.Add(Me.Gpb_gm000)
        Me.Tab_gm01.Controls.Add(Me.Panel5)
        Me.Tab_gm01.Location = New System.Drawing.Point(4, 24)
        Me.Tab_gm01.Name = "Tab_gm01"
        Me.Tab_gm01.Size = New System.Drawing.Size(783, 503)
        Me.Tab_gm01.TabIndex = 1
        Me.Tab_gm01.Text = "計算結果"
        Me.Tab_gm01.UseVisualStyleBackColor = True
        '
        'Gpb_gm000
        '
        Me.Gpb_gm000.Controls.Add(Me.GroupBox5)
        Me.Gpb_gm000.Controls.Add(Me.GroupBox6)
        Me.Gpb_gm000.Controls.Add(Me.GroupBox4)
        Me.Gpb_gm000.Controls.Add(Me.Gpb_gm001)
        Me.Gpb_gm000.Location = New System.Drawing.Point(26, 302)
        Me.Gpb_gm000.Name = "Gpb_gm000"
        Me.Gpb_gm000.Size = New System.Drawing.Size(729, 194)
        Me.Gpb_gm000.TabIndex = 1
        Me.Gpb_gm000.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Opt_gm003)
        Me.GroupBox5.Controls.Add(Me.Opt_gm002)
        Me.GroupBox5.Location = New System.Drawing.Point(21, 67)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(172, 54)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "方向"
        '
        'Opt_gm003
        '
        Me.Opt_gm003.AutoSize = True
        Me.Opt_gm003.Location = New System.Drawing.Point(23, 32)
        Me.Opt_gm003.Name = "Opt_gm003"
        Me.Opt_gm003.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm003.TabIndex = 1
        Me.Opt_gm003.TabStop = True
        Me.Opt_gm003.Text = "右側"
        Me.Opt_gm003.UseVisualStyleBackColor = True
        '
        'Opt_gm002
        '
        Me.Opt_gm002.AutoSize = True
        Me.Opt_gm002.Location = New System.Drawing.Point(23, 12)
        Me.Opt_gm002.Name = "Opt_gm002"
        Me.Opt_gm002.Size = New System.Drawing.Size(47, 16)
        Me.Opt_gm002.TabIndex = 0
        Me.Opt_gm002.TabStop = True
        Me.Opt_gm002.Text = "左側"
        Me.Opt_gm002.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Txt_gm006)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Txt_gm005)
        Me.GroupBox6.Location = New System.Drawing.Point(21, 127)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(172, 61)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "算定結果"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 12)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "水平力(kN)"
        '
        'Txt_gm006
        '
        Me.Txt_gm006.Location = New System.Drawing.Point(89, 33)
        Me.Txt_gm006.Name = "Txt_gm006"
        Me.Txt_gm006.Size = New System.Drawing.Size(70, 19)
        Me.Txt_gm006.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 12)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "鉛直力(kN)"
        '
        'Txt_gm005
        '
        Me.Txt_gm005.Location = New System.Drawing.Point(89, 12)
        Me.Txt_gm005.Name = "Txt_gm005"
        Me.Txt_gm005.Size = New System.Drawing.Size(70, 19)
        Me.Txt_gm005.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Opt_gm001)
        Me.GroupBox4.Controls.Add(Me.Opt_gm000)
        Me.GroupBox4.Location = New System.Drawing.Point(21, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(172, 54)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "荷重"
        '
        'Opt_gm001
        '
        Me.Opt_gm001.AutoSize = True
        Me.Opt_gm001.Location = New System.Drawing.Point(23, 32)
        Me.Opt_gm001.Name = "Opt_gm001"
        Me.Opt_gm001.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm001.TabIndex = 1
        Me.Opt_gm001.TabStop = True
        Me.Opt_gm001.Text = "水平力"
        Me.Opt_gm001.UseVisualStyleBackColor = True
        '
        'Opt_gm000
        '
        Me.Opt_gm000.AutoSize = True
        Me.Opt_gm000.Location = New System.Drawing.Point(23, 12)
        Me.Opt_gm000.Name = "Opt_gm000"
        Me.Opt_gm000.Size = New System.Drawing.Size(59, 16)
        Me.Opt_gm000.TabIndex = 0
        Me.Opt_gm000.TabStop = True
        Me.Opt_gm000.Text = "鉛直力"
        Me.Opt_gm000.UseVisualStyleBackColor = True
        '
        'Gpb_gm001
        '
        Me.Gpb_gm001.Controls.Add(Me.GridofTKData00)
        Me.Gpb_gm001.Controls.Add(Me.GridofTKPos00)
        Me.Gpb_gm001.Location = New System.Drawing.Point(199, 11)
        Me.Gpb_gm001.Name = "Gpb_gm001"
        Me.Gpb_gm001.Size = New System.Drawing.Size(524, 177)
        Me.Gpb_gm001.TabIndex = 3
        Me.Gpb_gm001.TabStop = False
        '
        'GridofTKData00
        '
        Me.GridofTKData00.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKData00.GARDENIA_Cell_EditFlg = True
        Me.GridofTKData00.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofTKData00.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofTKData00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKData00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKData00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKData00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKData00.GARDENIA_EnterFlg = False
        Me.GridofTKData00.GARDENIA_GridName = ""
        Me.GridofTKData00.GARDENIA_Gyo_CFlg = False
        Me.GridofTKData00.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKData00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKData00.GARDENIA_HelpMsgFlag = False
        Me.GridofTKData00.Gardenia_Img_Click_Flg = True
        Me.GridofTKData00.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKData00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKData00.GARDENIA_LeaveEv_Flg = 0
        Me.GridofTKData00.GARDENIA_LineMenuFlag = False
        Me.GridofTKData00.GARDENIA_LineNoFlag = False
        Me.GridofTKData00.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKData00.GARDENIA_RowCount = 0
        Me.GridofTKData00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKData00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKData00.AllowUserToAddRows = False
        Me.GridofTKData00.AllowUserToDeleteRows = False
        Me.GridofTKData00.AllowUserToResizeColumns = False
        Me.GridofTKData00.AllowUserToResizeRows = False
        Me.GridofTKData00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKData00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.GridofTKData00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKData00.DefaultCellStyle = DataGridViewCellStyle40
        Me.GridofTKData00.Location = New System.Drawing.Point(179, 16)
        Me.GridofTKData00.Name = "GridofTKData00"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKData00.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofTKData00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKData00.RowTemplate.Height = 18
        Me.GridofTKData00.ShowCellToolTips = False
        Me.GridofTKData00.Size = New System.Drawing.Size(322, 129)
        Me.GridofTKData00.TabIndex = 2
        '
        'GridofTKPos00
        '
        Me.GridofTKPos00.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKPos00.GARDENIA_Cell_EditFlg = True
        Me.GridofTKPos00.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofTKPos00.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofTKPos00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKPos00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKPos00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKPos00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKPos00.GARDENIA_EnterFlg = False
        Me.GridofTKPos00.GARDENIA_GridName = ""
        Me.GridofTKPos00.GARDENIA_Gyo_CFlg = False
        Me.GridofTKPos00.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKPos00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKPos00.GARDENIA_HelpMsgFlag = False
        Me.GridofTKPos00.Gardenia_Img_Click_Flg = True
        Me.GridofTKPos00.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKPos00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKPos00.GARDENIA_LeaveEv_Flg = 0
        Me.GridofTKPos00.GARDENIA_LineMenuFlag = False
        Me.GridofTKPos00.GARDENIA_LineNoFlag = False
        Me.GridofTKPos00.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKPos00.GARDENIA_RowCount = 0
        Me.GridofTKPos00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKPos00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKPos00.AllowUserToAddRows = False
        Me.GridofTKPos00.AllowUserToDeleteRows = False
        Me.GridofTKPos00.AllowUserToResizeColumns = False
        Me.GridofTKPos00.AllowUserToResizeRows = False
        Me.GridofTKPos00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKPos00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridofTKPos00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKPos00.DefaultCellStyle = DataGridViewCellStyle3
        Me.GridofTKPos00.Location = New System.Drawing.Point(6, 16)
        Me.GridofTKPos00.Name = "GridofTKPos00"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKPos00.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofTKPos00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKPos00.RowTemplate.Height = 18
        Me.GridofTKPos00.ShowCellToolTips = False
        Me.GridofTKPos00.Size = New System.Drawing.Size(146, 129)
        Me.GridofTKPos00.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Pic_gm01)
        Me.Panel5.Location = New System.Drawing.Point(21, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(741, 297)
        Me.Panel5.TabIndex = 0
        '
        'Pic_gm01
        '
        Me.Pic_gm01.BackColor = System.Drawing.Color.Black
        Me.Pic_gm01.Location = New System.Drawing.Point(5, 5)
        Me.Pic_gm01.Name = "Pic_gm01"
        Me.Pic_gm01.Size = New System.Drawing.Size(729, 288)
        Me.Pic_gm01.TabIndex = 31
        Me.Pic_gm01.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_Read, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_Cancel, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_Save, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Bt_OK, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Btn_Cal, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(309, 587)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(480, 30)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'Bt_Read
        '
        Me.Bt_Read.Location = New System.Drawing.Point(3, 3)
        Me.Bt_Read.Name = "Bt_Read"
        Me.Bt_Read.Size = New System.Drawing.Size(89, 24)
        Me.Bt_Read.TabIndex = 0
        Me.Bt_Read.Text = "荷重データ読込"
        Me.Bt_Read.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(387, 3)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(89, 24)
        Me.Bt_Cancel.TabIndex = 4
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Bt_Save
        '
        Me.Bt_Save.Location = New System.Drawing.Point(99, 3)
        Me.Bt_Save.Name = "Bt_Save"
        Me.Bt_Save.Size = New System.Drawing.Size(89, 24)
        Me.Bt_Save.TabIndex = 1
        Me.Bt_Save.Text = "荷重データ書込"
        Me.Bt_Save.UseVisualStyleBackColor = True
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(291, 3)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(89, 24)
        Me.Bt_OK.TabIndex = 3
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Btn_Cal
        '
        Me.Btn_Cal.Location = New System.Drawing.Point(195, 3)
        Me.Btn_Cal.Name = "Btn_Cal"
        Me.Btn_Cal.Size = New System.Drawing.Size(89, 24)
        Me.Btn_Cal.TabIndex = 2
        Me.Btn_Cal.Text = "計算"
        Me.Btn_Cal.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.Menu_Item_RunCal})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(790, 26)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Read, Me.MenuItem_Save})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'MenuItem_Read
        '
        Me.MenuItem_Read.Name = "MenuItem_Read"
        Me.MenuItem_Read.Size = New System.Drawing.Size(179, 22)
        Me.MenuItem_Read.Text = "荷重データ読込(&O)"
        '
        'MenuItem_Save
        '
        Me.MenuItem_Save.Name = "MenuItem_Save"
        Me.MenuItem_Save.Size = New System.Drawing.Size(179, 22)
        Me.MenuItem_Save.Text = "荷重データ書込(&S)"
        '
        'Menu_Item_RunCal
        '
        Me.Menu_Item_RunCal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Cal})
        Me.Menu_Item_RunCal.Name = "Menu_Item_RunCal"
        Me.Menu_Item_RunCal.Size = New System.Drawing.Size(62, 22)
        Me.Menu_Item_RunCal.Text = "計算(&C)"
        '
        'MenuItem_Cal
        '
        Me.MenuItem_Cal.Name = "MenuItem_Cal"
        Me.MenuItem_Cal.Size = New System.Drawing.Size(118, 22)
        Me.MenuItem_Cal.Text = "実行(&S)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(790, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "荷重データ読込"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "荷重データ書込"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "計算"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmTKList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 619)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Tab_C000)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTKList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "クレーン荷重"
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_gm00.ResumeLayout(False)
        Me.Gpb_gm002.ResumeLayout(False)
        Me.Gpb_gm010.ResumeLayout(False)
        Me.Gpb_gm010.PerformLayout()
        Me.Gpb_gm004.ResumeLayout(False)
        Me.Pnl_gm001.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Gpb_gm003.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Pnl_gm000.ResumeLayout(False)
        CType(Me.GridofTKLst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Pic_gm00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_gm01.ResumeLayout(False)
        Me.Gpb_gm000.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Gpb_gm001.ResumeLayout(False)
        CType(Me.GridofTKData00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofTKPos00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.Pic_gm01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tab_C000 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_gm00 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm002 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm003 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm005 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm004 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm002 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm003 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm002 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm001 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm001 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm000 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm000 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm001 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm000 As System.Windows.Forms.TextBox
    Friend WithEvents GridofTKLst As Sanbashi.GARDENIA_GRID
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Bt_Read As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_Cal As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Read As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Item_RunCal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Cal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm004 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm003 As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm000 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm001 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm002 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tab_gm01 As System.Windows.Forms.TabPage
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Pic_gm01 As System.Windows.Forms.PictureBox
    Friend WithEvents GridofTKPos00 As Sanbashi.GARDENIA_GRID
    Friend WithEvents Gpb_gm000 As System.Windows.Forms.GroupBox
    Friend WithEvents Pic_gm00 As System.Windows.Forms.PictureBox
    Friend WithEvents GridofTKData00 As Sanbashi.GARDENIA_GRID
    Friend WithEvents Gpb_gm001 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm003 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm002 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm001 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm000 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm006 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm005 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Gpb_gm004 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm010 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm101 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm100 As System.Windows.Forms.RadioButton

End Class
