<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShindo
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShindo))
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.MenuItem_Gamen = New System.Windows.Forms.ToolStripMenuItem()
    Me.MenuItem_All = New System.Windows.Forms.ToolStripMenuItem()
    Me.MenuItem_Big = New System.Windows.Forms.ToolStripMenuItem()
    Me.MenuItem_Small = New System.Windows.Forms.ToolStripMenuItem()
    Me.計算CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.MenuItem_Cal_Spc = New System.Windows.Forms.ToolStripMenuItem()
    Me.MenuItem_Cal_Tim = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
    Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
    Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
    Me.Tab_C006 = New System.Windows.Forms.TabControl()
    Me.Tab_P000 = New System.Windows.Forms.TabPage()
    Me.Gpb_gm02 = New System.Windows.Forms.GroupBox()
    Me.Chk_gm01 = New System.Windows.Forms.CheckBox()
    Me.Chk_gm00 = New System.Windows.Forms.CheckBox()
    Me.Gpb_gm03 = New System.Windows.Forms.GroupBox()
    Me.Chk_gm02 = New System.Windows.Forms.CheckBox()
    Me.Bt_Help0000 = New System.Windows.Forms.Button()
    Me.Btn_gm01 = New System.Windows.Forms.Button()
    Me.Btn_gm00 = New System.Windows.Forms.Button()
    Me.Bt_OK = New System.Windows.Forms.Button()
    Me.Bt_Cancel = New System.Windows.Forms.Button()
    Me.Gpb_gm01 = New System.Windows.Forms.GroupBox()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Lbl_gm11 = New System.Windows.Forms.Label()
    Me.Lbl_gm10 = New System.Windows.Forms.Label()
    Me.Lbl_gm09 = New System.Windows.Forms.Label()
    Me.Lbl_gm08 = New System.Windows.Forms.Label()
    Me.Lbl_gm07 = New System.Windows.Forms.Label()
    Me.Lbl_gm06 = New System.Windows.Forms.Label()
    Me.Lbl_gm05 = New System.Windows.Forms.Label()
    Me.Lbl_gm04 = New System.Windows.Forms.Label()
    Me.Lbl_gm03 = New System.Windows.Forms.Label()
    Me.Panel2 = New System.Windows.Forms.Panel()
    Me.Txt_gm06 = New System.Windows.Forms.TextBox()
    Me.Txt_gm05 = New System.Windows.Forms.TextBox()
    Me.Txt_gm04 = New System.Windows.Forms.TextBox()
    Me.Txt_gm03 = New System.Windows.Forms.TextBox()
    Me.Txt_gm02 = New System.Windows.Forms.TextBox()
    Me.Btn_gm05 = New System.Windows.Forms.Button()
    Me.Btn_gm04 = New System.Windows.Forms.Button()
    Me.Btn_gm03 = New System.Windows.Forms.Button()
    Me.Btn_gm02 = New System.Windows.Forms.Button()
    Me.Cmb_gm = New System.Windows.Forms.ComboBox()
    Me.Gpb_gm00 = New System.Windows.Forms.GroupBox()
    Me.Lbl_gm02 = New System.Windows.Forms.Label()
    Me.Lbl_gm01 = New System.Windows.Forms.Label()
    Me.Lbl_gm00 = New System.Windows.Forms.Label()
    Me.Txt_gm01 = New System.Windows.Forms.TextBox()
    Me.Txt_gm00 = New System.Windows.Forms.TextBox()
    Me.Pic_gm = New System.Windows.Forms.PictureBox()
    Me.Sb_V_gm = New System.Windows.Forms.VScrollBar()
    Me.Sb_H_gm = New System.Windows.Forms.HScrollBar()
    Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
    Me.MenuStrip1.SuspendLayout
    Me.ToolStrip1.SuspendLayout
    Me.Tab_C006.SuspendLayout
    Me.Tab_P000.SuspendLayout
    Me.Gpb_gm02.SuspendLayout
    Me.Gpb_gm03.SuspendLayout
    Me.Gpb_gm01.SuspendLayout
    Me.Panel1.SuspendLayout
    Me.Panel2.SuspendLayout
    Me.Gpb_gm00.SuspendLayout
    CType(Me.Pic_gm,System.ComponentModel.ISupportInitialize).BeginInit
    Me.SuspendLayout
    '
    'MenuStrip1
    '
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Gamen, Me.計算CToolStripMenuItem})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(792, 26)
    Me.MenuStrip1.TabIndex = 0
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'MenuItem_Gamen
    '
    Me.MenuItem_Gamen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_All, Me.MenuItem_Big, Me.MenuItem_Small})
    Me.MenuItem_Gamen.Name = "MenuItem_Gamen"
    Me.MenuItem_Gamen.Size = New System.Drawing.Size(62, 22)
    Me.MenuItem_Gamen.Text = "表示(&V)"
    '
    'MenuItem_All
    '
    Me.MenuItem_All.Name = "MenuItem_All"
    Me.MenuItem_All.Size = New System.Drawing.Size(142, 22)
    Me.MenuItem_All.Text = "全体表示(&A)"
    '
    'MenuItem_Big
    '
    Me.MenuItem_Big.Name = "MenuItem_Big"
    Me.MenuItem_Big.Size = New System.Drawing.Size(142, 22)
    Me.MenuItem_Big.Text = "拡大(&B)"
    '
    'MenuItem_Small
    '
    Me.MenuItem_Small.Name = "MenuItem_Small"
    Me.MenuItem_Small.Size = New System.Drawing.Size(142, 22)
    Me.MenuItem_Small.Text = "縮小(&S)"
    '
    '計算CToolStripMenuItem
    '
    Me.計算CToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Cal_Spc, Me.MenuItem_Cal_Tim})
    Me.計算CToolStripMenuItem.Name = "計算CToolStripMenuItem"
    Me.計算CToolStripMenuItem.Size = New System.Drawing.Size(62, 22)
    Me.計算CToolStripMenuItem.Text = "計算(&C)"
    '
    'MenuItem_Cal_Spc
    '
    Me.MenuItem_Cal_Spc.Name = "MenuItem_Cal_Spc"
    Me.MenuItem_Cal_Spc.Size = New System.Drawing.Size(178, 22)
    Me.MenuItem_Cal_Spc.Text = "応答スペクトル(&S)"
    '
    'MenuItem_Cal_Tim
    '
    Me.MenuItem_Cal_Tim.Name = "MenuItem_Cal_Tim"
    Me.MenuItem_Cal_Tim.Size = New System.Drawing.Size(178, 22)
    Me.MenuItem_Cal_Tim.Text = "固有周期(&T)"
    '
    'ToolStrip1
    '
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator1, Me.ToolStripButton4, Me.ToolStripButton5})
    Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.Size = New System.Drawing.Size(792, 25)
    Me.ToolStrip1.TabIndex = 1
    Me.ToolStrip1.Text = "ToolStrip1"
    '
    'ToolStripButton1
    '
    Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"),System.Drawing.Image)
    Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButton1.Name = "ToolStripButton1"
    Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
    Me.ToolStripButton1.Text = "全体表示"
    '
    'ToolStripButton2
    '
    Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"),System.Drawing.Image)
    Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButton2.Name = "ToolStripButton2"
    Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
    Me.ToolStripButton2.Text = "拡大"
    '
    'ToolStripButton3
    '
    Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"),System.Drawing.Image)
    Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButton3.Name = "ToolStripButton3"
    Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
    Me.ToolStripButton3.Text = "縮小"
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
    '
    'ToolStripButton4
    '
    Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"),System.Drawing.Image)
    Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButton4.Name = "ToolStripButton4"
    Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
    Me.ToolStripButton4.Text = "応答スペクトルの計算"
    '
    'ToolStripButton5
    '
    Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"),System.Drawing.Image)
    Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripButton5.Name = "ToolStripButton5"
    Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
    Me.ToolStripButton5.Text = "固有周期の計算"
    '
    'Tab_C006
    '
    Me.Tab_C006.Controls.Add(Me.Tab_P000)
    Me.Tab_C006.ItemSize = New System.Drawing.Size(155, 20)
    Me.Tab_C006.Location = New System.Drawing.Point(5, 52)
    Me.Tab_C006.Name = "Tab_C006"
    Me.Tab_C006.SelectedIndex = 0
    Me.Tab_C006.Size = New System.Drawing.Size(781, 494)
    Me.Tab_C006.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
    Me.Tab_C006.TabIndex = 2
    '
    'Tab_P000
    '
    Me.Tab_P000.Controls.Add(Me.Gpb_gm02)
    Me.Tab_P000.Controls.Add(Me.Gpb_gm03)
    Me.Tab_P000.Controls.Add(Me.Bt_Help0000)
    Me.Tab_P000.Controls.Add(Me.Btn_gm01)
    Me.Tab_P000.Controls.Add(Me.Btn_gm00)
    Me.Tab_P000.Controls.Add(Me.Bt_OK)
    Me.Tab_P000.Controls.Add(Me.Bt_Cancel)
    Me.Tab_P000.Controls.Add(Me.Gpb_gm01)
    Me.Tab_P000.Controls.Add(Me.Gpb_gm00)
    Me.Tab_P000.Controls.Add(Me.Pic_gm)
    Me.Tab_P000.Controls.Add(Me.Sb_V_gm)
    Me.Tab_P000.Controls.Add(Me.Sb_H_gm)
    Me.Tab_P000.Location = New System.Drawing.Point(4, 24)
    Me.Tab_P000.Name = "Tab_P000"
    Me.Tab_P000.Padding = New System.Windows.Forms.Padding(3)
    Me.Tab_P000.Size = New System.Drawing.Size(773, 466)
    Me.Tab_P000.TabIndex = 0
    Me.Tab_P000.Text = "設計震度の算定"
    Me.Tab_P000.UseVisualStyleBackColor = true
    '
    'Gpb_gm02
    '
    Me.Gpb_gm02.Controls.Add(Me.Chk_gm01)
    Me.Gpb_gm02.Controls.Add(Me.Chk_gm00)
    Me.Gpb_gm02.Location = New System.Drawing.Point(521, 151)
    Me.Gpb_gm02.Name = "Gpb_gm02"
    Me.Gpb_gm02.Size = New System.Drawing.Size(242, 42)
    Me.Gpb_gm02.TabIndex = 5
    Me.Gpb_gm02.TabStop = false
    Me.Gpb_gm02.Text = "地表面"
    '
    'Chk_gm01
    '
    Me.Chk_gm01.AutoSize = true
    Me.Chk_gm01.Location = New System.Drawing.Point(17, 18)
    Me.Chk_gm01.Name = "Chk_gm01"
    Me.Chk_gm01.Size = New System.Drawing.Size(72, 16)
    Me.Chk_gm01.TabIndex = 1
    Me.Chk_gm01.Text = "実地表面"
    Me.Chk_gm01.UseVisualStyleBackColor = true
    '
    'Chk_gm00
    '
    Me.Chk_gm00.AutoSize = true
    Me.Chk_gm00.Location = New System.Drawing.Point(17, 64)
    Me.Chk_gm00.Name = "Chk_gm00"
    Me.Chk_gm00.Size = New System.Drawing.Size(84, 16)
    Me.Chk_gm00.TabIndex = 0
    Me.Chk_gm00.Text = "仮想地表面"
    Me.Chk_gm00.UseVisualStyleBackColor = true
    '
    'Gpb_gm03
    '
    Me.Gpb_gm03.Controls.Add(Me.Chk_gm02)
    Me.Gpb_gm03.Location = New System.Drawing.Point(521, 203)
    Me.Gpb_gm03.Name = "Gpb_gm03"
    Me.Gpb_gm03.Size = New System.Drawing.Size(242, 42)
    Me.Gpb_gm03.TabIndex = 6
    Me.Gpb_gm03.TabStop = false
    Me.Gpb_gm03.Text = "地盤反力係数"
    '
    'Chk_gm02
    '
    Me.Chk_gm02.AutoSize = true
    Me.Chk_gm02.Location = New System.Drawing.Point(17, 18)
    Me.Chk_gm02.Name = "Chk_gm02"
    Me.Chk_gm02.Size = New System.Drawing.Size(129, 16)
    Me.Chk_gm02.TabIndex = 1
    Me.Chk_gm02.Text = "２×Khでの設定を行う"
    Me.Chk_gm02.UseVisualStyleBackColor = true
    '
    'Bt_Help0000
    '
    Me.Bt_Help0000.Font = New System.Drawing.Font("MS UI Gothic", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
    Me.Bt_Help0000.Location = New System.Drawing.Point(727, 1)
    Me.Bt_Help0000.Name = "Bt_Help0000"
    Me.Bt_Help0000.Size = New System.Drawing.Size(45, 18)
    Me.Bt_Help0000.TabIndex = 20
    Me.Bt_Help0000.Text = "ヘルプ"
    Me.Bt_Help0000.UseVisualStyleBackColor = true
    '
    'Btn_gm01
    '
    Me.Btn_gm01.Location = New System.Drawing.Point(521, 113)
    Me.Btn_gm01.Name = "Btn_gm01"
    Me.Btn_gm01.Size = New System.Drawing.Size(242, 30)
    Me.Btn_gm01.TabIndex = 4
    Me.Btn_gm01.Text = "固有周期の算定"
    Me.Btn_gm01.UseVisualStyleBackColor = true
    '
    'Btn_gm00
    '
    Me.Btn_gm00.Location = New System.Drawing.Point(521, 84)
    Me.Btn_gm00.Name = "Btn_gm00"
    Me.Btn_gm00.Size = New System.Drawing.Size(242, 30)
    Me.Btn_gm00.TabIndex = 3
    Me.Btn_gm00.Text = "応答スペクトルの算定"
    Me.Btn_gm00.UseVisualStyleBackColor = true
    '
    'Bt_OK
    '
    Me.Bt_OK.Location = New System.Drawing.Point(587, 434)
    Me.Bt_OK.Name = "Bt_OK"
    Me.Bt_OK.Size = New System.Drawing.Size(90, 24)
    Me.Bt_OK.TabIndex = 8
    Me.Bt_OK.Text = "OK"
    Me.Bt_OK.UseVisualStyleBackColor = true
    '
    'Bt_Cancel
    '
    Me.Bt_Cancel.Location = New System.Drawing.Point(677, 434)
    Me.Bt_Cancel.Name = "Bt_Cancel"
    Me.Bt_Cancel.Size = New System.Drawing.Size(90, 24)
    Me.Bt_Cancel.TabIndex = 9
    Me.Bt_Cancel.Text = "キャンセル"
    Me.Bt_Cancel.UseVisualStyleBackColor = true
    '
    'Gpb_gm01
    '
    Me.Gpb_gm01.Controls.Add(Me.Panel1)
    Me.Gpb_gm01.Controls.Add(Me.Btn_gm05)
    Me.Gpb_gm01.Controls.Add(Me.Btn_gm04)
    Me.Gpb_gm01.Controls.Add(Me.Btn_gm03)
    Me.Gpb_gm01.Controls.Add(Me.Btn_gm02)
    Me.Gpb_gm01.Controls.Add(Me.Cmb_gm)
    Me.Gpb_gm01.Location = New System.Drawing.Point(512, 250)
    Me.Gpb_gm01.Name = "Gpb_gm01"
    Me.Gpb_gm01.Size = New System.Drawing.Size(257, 181)
    Me.Gpb_gm01.TabIndex = 7
    Me.Gpb_gm01.TabStop = false
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.Lbl_gm11)
    Me.Panel1.Controls.Add(Me.Lbl_gm10)
    Me.Panel1.Controls.Add(Me.Lbl_gm09)
    Me.Panel1.Controls.Add(Me.Lbl_gm08)
    Me.Panel1.Controls.Add(Me.Lbl_gm07)
    Me.Panel1.Controls.Add(Me.Lbl_gm06)
    Me.Panel1.Controls.Add(Me.Lbl_gm05)
    Me.Panel1.Controls.Add(Me.Lbl_gm04)
    Me.Panel1.Controls.Add(Me.Lbl_gm03)
    Me.Panel1.Controls.Add(Me.Panel2)
    Me.Panel1.Location = New System.Drawing.Point(15, 57)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(227, 118)
    Me.Panel1.TabIndex = 5
    '
    'Lbl_gm11
    '
    Me.Lbl_gm11.AutoSize = true
    Me.Lbl_gm11.Location = New System.Drawing.Point(100, 73)
    Me.Lbl_gm11.Name = "Lbl_gm11"
    Me.Lbl_gm11.Size = New System.Drawing.Size(28, 12)
    Me.Lbl_gm11.TabIndex = 28
    Me.Lbl_gm11.Text = "(gal)"
    '
    'Lbl_gm10
    '
    Me.Lbl_gm10.AutoSize = true
    Me.Lbl_gm10.Location = New System.Drawing.Point(109, 52)
    Me.Lbl_gm10.Name = "Lbl_gm10"
    Me.Lbl_gm10.Size = New System.Drawing.Size(19, 12)
    Me.Lbl_gm10.TabIndex = 27
    Me.Lbl_gm10.Text = "(s)"
    '
    'Lbl_gm09
    '
    Me.Lbl_gm09.AutoSize = true
    Me.Lbl_gm09.Location = New System.Drawing.Point(86, 31)
    Me.Lbl_gm09.Name = "Lbl_gm09"
    Me.Lbl_gm09.Size = New System.Drawing.Size(42, 12)
    Me.Lbl_gm09.TabIndex = 26
    Me.Lbl_gm09.Text = "(kN/m)"
    '
    'Lbl_gm08
    '
    Me.Lbl_gm08.AutoSize = true
    Me.Lbl_gm08.Location = New System.Drawing.Point(101, 10)
    Me.Lbl_gm08.Name = "Lbl_gm08"
    Me.Lbl_gm08.Size = New System.Drawing.Size(27, 12)
    Me.Lbl_gm08.TabIndex = 25
    Me.Lbl_gm08.Text = "(kN)"
    '
    'Lbl_gm07
    '
    Me.Lbl_gm07.AutoSize = true
    Me.Lbl_gm07.Location = New System.Drawing.Point(7, 94)
    Me.Lbl_gm07.Name = "Lbl_gm07"
    Me.Lbl_gm07.Size = New System.Drawing.Size(75, 12)
    Me.Lbl_gm07.TabIndex = 24
    Me.Lbl_gm07.Text = "震度の特性値"
    '
    'Lbl_gm06
    '
    Me.Lbl_gm06.AutoSize = true
    Me.Lbl_gm06.Location = New System.Drawing.Point(7, 73)
    Me.Lbl_gm06.Name = "Lbl_gm06"
    Me.Lbl_gm06.Size = New System.Drawing.Size(65, 12)
    Me.Lbl_gm06.TabIndex = 23
    Me.Lbl_gm06.Text = "応答加速度"
    '
    'Lbl_gm05
    '
    Me.Lbl_gm05.AutoSize = true
    Me.Lbl_gm05.Location = New System.Drawing.Point(7, 52)
    Me.Lbl_gm05.Name = "Lbl_gm05"
    Me.Lbl_gm05.Size = New System.Drawing.Size(53, 12)
    Me.Lbl_gm05.TabIndex = 22
    Me.Lbl_gm05.Text = "固有周期"
    '
    'Lbl_gm04
    '
    Me.Lbl_gm04.AutoSize = true
    Me.Lbl_gm04.Location = New System.Drawing.Point(7, 31)
    Me.Lbl_gm04.Name = "Lbl_gm04"
    Me.Lbl_gm04.Size = New System.Drawing.Size(49, 12)
    Me.Lbl_gm04.TabIndex = 21
    Me.Lbl_gm04.Text = "バネ定数"
    '
    'Lbl_gm03
    '
    Me.Lbl_gm03.AutoSize = true
    Me.Lbl_gm03.Location = New System.Drawing.Point(7, 10)
    Me.Lbl_gm03.Name = "Lbl_gm03"
    Me.Lbl_gm03.Size = New System.Drawing.Size(87, 12)
    Me.Lbl_gm03.TabIndex = 20
    Me.Lbl_gm03.Text = "自重及び載荷重"
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.Txt_gm06)
    Me.Panel2.Controls.Add(Me.Txt_gm05)
    Me.Panel2.Controls.Add(Me.Txt_gm04)
    Me.Panel2.Controls.Add(Me.Txt_gm03)
    Me.Panel2.Controls.Add(Me.Txt_gm02)
    Me.Panel2.Location = New System.Drawing.Point(134, 3)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(80, 111)
    Me.Panel2.TabIndex = 0
    '
    'Txt_gm06
    '
    Me.Txt_gm06.Location = New System.Drawing.Point(3, 88)
    Me.Txt_gm06.Name = "Txt_gm06"
    Me.Txt_gm06.Size = New System.Drawing.Size(69, 19)
    Me.Txt_gm06.TabIndex = 6
    '
    'Txt_gm05
    '
    Me.Txt_gm05.Location = New System.Drawing.Point(3, 67)
    Me.Txt_gm05.Name = "Txt_gm05"
    Me.Txt_gm05.Size = New System.Drawing.Size(69, 19)
    Me.Txt_gm05.TabIndex = 5
    '
    'Txt_gm04
    '
    Me.Txt_gm04.Location = New System.Drawing.Point(3, 46)
    Me.Txt_gm04.Name = "Txt_gm04"
    Me.Txt_gm04.Size = New System.Drawing.Size(69, 19)
    Me.Txt_gm04.TabIndex = 4
    '
    'Txt_gm03
    '
    Me.Txt_gm03.Location = New System.Drawing.Point(3, 25)
    Me.Txt_gm03.Name = "Txt_gm03"
    Me.Txt_gm03.Size = New System.Drawing.Size(69, 19)
    Me.Txt_gm03.TabIndex = 3
    '
    'Txt_gm02
    '
    Me.Txt_gm02.Location = New System.Drawing.Point(3, 4)
    Me.Txt_gm02.Name = "Txt_gm02"
    Me.Txt_gm02.Size = New System.Drawing.Size(69, 19)
    Me.Txt_gm02.TabIndex = 2
    '
    'Btn_gm05
    '
    Me.Btn_gm05.Location = New System.Drawing.Point(190, 34)
    Me.Btn_gm05.Name = "Btn_gm05"
    Me.Btn_gm05.Size = New System.Drawing.Size(63, 20)
    Me.Btn_gm05.TabIndex = 4
    Me.Btn_gm05.Text = ">>"
    Me.Btn_gm05.UseVisualStyleBackColor = true
    '
    'Btn_gm04
    '
    Me.Btn_gm04.Location = New System.Drawing.Point(128, 34)
    Me.Btn_gm04.Name = "Btn_gm04"
    Me.Btn_gm04.Size = New System.Drawing.Size(63, 20)
    Me.Btn_gm04.TabIndex = 3
    Me.Btn_gm04.Text = ">"
    Me.Btn_gm04.UseVisualStyleBackColor = true
    '
    'Btn_gm03
    '
    Me.Btn_gm03.Location = New System.Drawing.Point(66, 34)
    Me.Btn_gm03.Name = "Btn_gm03"
    Me.Btn_gm03.Size = New System.Drawing.Size(63, 20)
    Me.Btn_gm03.TabIndex = 2
    Me.Btn_gm03.Text = "<"
    Me.Btn_gm03.UseVisualStyleBackColor = true
    '
    'Btn_gm02
    '
    Me.Btn_gm02.Location = New System.Drawing.Point(4, 34)
    Me.Btn_gm02.Name = "Btn_gm02"
    Me.Btn_gm02.Size = New System.Drawing.Size(63, 20)
    Me.Btn_gm02.TabIndex = 1
    Me.Btn_gm02.Text = "<<"
    Me.Btn_gm02.UseVisualStyleBackColor = true
    '
    'Cmb_gm
    '
    Me.Cmb_gm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.Cmb_gm.FormattingEnabled = true
    Me.Cmb_gm.Location = New System.Drawing.Point(5, 13)
    Me.Cmb_gm.Name = "Cmb_gm"
    Me.Cmb_gm.Size = New System.Drawing.Size(247, 20)
    Me.Cmb_gm.TabIndex = 0
    '
    'Gpb_gm00
    '
    Me.Gpb_gm00.Controls.Add(Me.Lbl_gm02)
    Me.Gpb_gm00.Controls.Add(Me.Lbl_gm01)
    Me.Gpb_gm00.Controls.Add(Me.Lbl_gm00)
    Me.Gpb_gm00.Controls.Add(Me.Txt_gm01)
    Me.Gpb_gm00.Controls.Add(Me.Txt_gm00)
    Me.Gpb_gm00.Location = New System.Drawing.Point(521, 21)
    Me.Gpb_gm00.Name = "Gpb_gm00"
    Me.Gpb_gm00.Size = New System.Drawing.Size(242, 60)
    Me.Gpb_gm00.TabIndex = 2
    Me.Gpb_gm00.TabStop = false
    '
    'Lbl_gm02
    '
    Me.Lbl_gm02.AutoSize = true
    Me.Lbl_gm02.Location = New System.Drawing.Point(118, 36)
    Me.Lbl_gm02.Name = "Lbl_gm02"
    Me.Lbl_gm02.Size = New System.Drawing.Size(19, 12)
    Me.Lbl_gm02.TabIndex = 20
    Me.Lbl_gm02.Text = "(s)"
    '
    'Lbl_gm01
    '
    Me.Lbl_gm01.AutoSize = true
    Me.Lbl_gm01.Location = New System.Drawing.Point(14, 36)
    Me.Lbl_gm01.Name = "Lbl_gm01"
    Me.Lbl_gm01.Size = New System.Drawing.Size(53, 12)
    Me.Lbl_gm01.TabIndex = 5
    Me.Lbl_gm01.Text = "時間間隔"
    '
    'Lbl_gm00
    '
    Me.Lbl_gm00.AutoSize = true
    Me.Lbl_gm00.Location = New System.Drawing.Point(14, 15)
    Me.Lbl_gm00.Name = "Lbl_gm00"
    Me.Lbl_gm00.Size = New System.Drawing.Size(53, 12)
    Me.Lbl_gm00.TabIndex = 4
    Me.Lbl_gm00.Text = "減衰定数"
    '
    'Txt_gm01
    '
    Me.Txt_gm01.Location = New System.Drawing.Point(143, 33)
    Me.Txt_gm01.Name = "Txt_gm01"
    Me.Txt_gm01.Size = New System.Drawing.Size(69, 19)
    Me.Txt_gm01.TabIndex = 3
    '
    'Txt_gm00
    '
    Me.Txt_gm00.Location = New System.Drawing.Point(143, 12)
    Me.Txt_gm00.Name = "Txt_gm00"
    Me.Txt_gm00.Size = New System.Drawing.Size(69, 19)
    Me.Txt_gm00.TabIndex = 1
    '
    'Pic_gm
    '
    Me.Pic_gm.BackColor = System.Drawing.Color.Black
    Me.Pic_gm.Location = New System.Drawing.Point(20, 20)
    Me.Pic_gm.Name = "Pic_gm"
    Me.Pic_gm.Size = New System.Drawing.Size(473, 418)
    Me.Pic_gm.TabIndex = 13
    Me.Pic_gm.TabStop = false
    '
    'Sb_V_gm
    '
    Me.Sb_V_gm.Location = New System.Drawing.Point(20, 4)
    Me.Sb_V_gm.Minimum = -100
    Me.Sb_V_gm.Name = "Sb_V_gm"
    Me.Sb_V_gm.Size = New System.Drawing.Size(473, 451)
    Me.Sb_V_gm.TabIndex = 0
    '
    'Sb_H_gm
    '
    Me.Sb_H_gm.Location = New System.Drawing.Point(4, 19)
    Me.Sb_H_gm.Minimum = -100
    Me.Sb_H_gm.Name = "Sb_H_gm"
    Me.Sb_H_gm.Size = New System.Drawing.Size(505, 419)
    Me.Sb_H_gm.TabIndex = 1
    '
    'OpenFileDialog1
    '
    Me.OpenFileDialog1.FileName = "OpenFileDialog1"
    '
    'frmShindo
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(792, 566)
    Me.ControlBox = false
    Me.Controls.Add(Me.Tab_C006)
    Me.Controls.Add(Me.ToolStrip1)
    Me.Controls.Add(Me.MenuStrip1)
    Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
    Me.MainMenuStrip = Me.MenuStrip1
    Me.Name = "frmShindo"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "設計震度の算定"
    Me.MenuStrip1.ResumeLayout(false)
    Me.MenuStrip1.PerformLayout
    Me.ToolStrip1.ResumeLayout(false)
    Me.ToolStrip1.PerformLayout
    Me.Tab_C006.ResumeLayout(false)
    Me.Tab_P000.ResumeLayout(false)
    Me.Gpb_gm02.ResumeLayout(false)
    Me.Gpb_gm02.PerformLayout
    Me.Gpb_gm03.ResumeLayout(false)
    Me.Gpb_gm03.PerformLayout
    Me.Gpb_gm01.ResumeLayout(false)
    Me.Panel1.ResumeLayout(false)
    Me.Panel1.PerformLayout
    Me.Panel2.ResumeLayout(false)
    Me.Panel2.PerformLayout
    Me.Gpb_gm00.ResumeLayout(false)
    Me.Gpb_gm00.PerformLayout
    CType(Me.Pic_gm,System.ComponentModel.ISupportInitialize).EndInit
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents MenuItem_Gamen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_All As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Big As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Small As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 計算CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Cal_Spc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Cal_Tim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tab_C006 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P000 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm01 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm05 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm04 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm03 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm02 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_gm00 As System.Windows.Forms.GroupBox
    Friend WithEvents Pic_gm As System.Windows.Forms.PictureBox
    Friend WithEvents Sb_V_gm As System.Windows.Forms.VScrollBar
    Friend WithEvents Sb_H_gm As System.Windows.Forms.HScrollBar
    Friend WithEvents Txt_gm00 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm01 As System.Windows.Forms.TextBox
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_gm01 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm00 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Txt_gm06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm02 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm10 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm08 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm07 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm06 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm05 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm04 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm03 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm00 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Bt_Help0000 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm03 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm02 As System.Windows.Forms.CheckBox
    Friend WithEvents Gpb_gm02 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm01 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm00 As System.Windows.Forms.CheckBox

End Class
