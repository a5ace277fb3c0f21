<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHoroList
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
        Me.Lbl_Name = New System.Windows.Forms.Label()
        Me.Cmb_Name = New System.Windows.Forms.ComboBox()
        Me.Gpb_Gai = New System.Windows.Forms.GroupBox()
        Me.Grd_Gai = New System.Windows.Forms.DataGridView()
        Me.Gpb_Chu = New System.Windows.Forms.GroupBox()
        Me.Grd_Chu = New System.Windows.Forms.DataGridView()
        Me.Gpb_PCK = New System.Windows.Forms.GroupBox()
        Me.Grd_PCK = New System.Windows.Forms.DataGridView()
        Me.Pic_Horo = New System.Windows.Forms.PictureBox()
        Me.Gpb_Sei = New System.Windows.Forms.GroupBox()
        Me.Grd_Sei = New System.Windows.Forms.DataGridView()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Gpb_Gai.SuspendLayout()
        CType(Me.Grd_Gai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_Chu.SuspendLayout()
        CType(Me.Grd_Chu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_PCK.SuspendLayout()
        CType(Me.Grd_PCK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Horo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_Sei.SuspendLayout()
        CType(Me.Grd_Sei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lbl_Name
        '
        Me.Lbl_Name.AutoSize = True
        Me.Lbl_Name.Location = New System.Drawing.Point(12, 15)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Name.TabIndex = 0
        Me.Lbl_Name.Text = "名称"
        '
        'Cmb_Name
        '
        Me.Cmb_Name.Location = New System.Drawing.Point(56, 12)
        Me.Cmb_Name.Name = "Cmb_Name"
        Me.Cmb_Name.Size = New System.Drawing.Size(230, 20)
        Me.Cmb_Name.TabIndex = 1
        '
        'Gpb_Gai
        '
        Me.Gpb_Gai.Controls.Add(Me.Grd_Gai)
        Me.Gpb_Gai.Location = New System.Drawing.Point(12, 40)
        Me.Gpb_Gai.Name = "Gpb_Gai"
        Me.Gpb_Gai.Size = New System.Drawing.Size(274, 222)
        Me.Gpb_Gai.TabIndex = 2
        Me.Gpb_Gai.TabStop = False
        Me.Gpb_Gai.Text = "外形寸法 (mm)"
        '
        'Grd_Gai
        '
        Me.Grd_Gai.AllowUserToAddRows = False
        Me.Grd_Gai.AllowUserToDeleteRows = False
        Me.Grd_Gai.AllowUserToResizeRows = False
        Me.Grd_Gai.ColumnHeadersVisible = False
        Me.Grd_Gai.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_Gai.Name = "Grd_Gai"
        Me.Grd_Gai.RowHeadersWidth = 160
        Me.Grd_Gai.RowTemplate.Height = 21
        Me.Grd_Gai.TabIndex = 0
        '
        'Gpb_Chu
        '
        Me.Gpb_Chu.Controls.Add(Me.Grd_Chu)
        Me.Gpb_Chu.Location = New System.Drawing.Point(12, 268)
        Me.Gpb_Chu.Name = "Gpb_Chu"
        Me.Gpb_Chu.Size = New System.Drawing.Size(274, 146)
        Me.Gpb_Chu.TabIndex = 3
        Me.Gpb_Chu.TabStop = False
        Me.Gpb_Chu.Text = "中空部 (mm)"
        '
        'Grd_Chu
        '
        Me.Grd_Chu.AllowUserToAddRows = False
        Me.Grd_Chu.AllowUserToDeleteRows = False
        Me.Grd_Chu.AllowUserToResizeRows = False
        Me.Grd_Chu.ColumnHeadersVisible = False
        Me.Grd_Chu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_Chu.Name = "Grd_Chu"
        Me.Grd_Chu.RowHeadersWidth = 160
        Me.Grd_Chu.RowTemplate.Height = 21
        Me.Grd_Chu.TabIndex = 0
        '
        'Gpb_PCK
        '
        Me.Gpb_PCK.Controls.Add(Me.Grd_PCK)
        Me.Gpb_PCK.Location = New System.Drawing.Point(12, 420)
        Me.Gpb_PCK.Name = "Gpb_PCK"
        Me.Gpb_PCK.Size = New System.Drawing.Size(274, 190)
        Me.Gpb_PCK.TabIndex = 4
        Me.Gpb_PCK.TabStop = False
        Me.Gpb_PCK.Text = "PC鋼材位置 (mm)"
        '
        'Grd_PCK
        '
        Me.Grd_PCK.AllowUserToResizeRows = False
        Me.Grd_PCK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_PCK.Name = "Grd_PCK"
        Me.Grd_PCK.RowHeadersWidth = 40
        Me.Grd_PCK.RowTemplate.Height = 21
        Me.Grd_PCK.TabIndex = 0
        '
        'Pic_Horo
        '
        Me.Pic_Horo.BackColor = System.Drawing.Color.Black
        Me.Pic_Horo.Location = New System.Drawing.Point(296, 12)
        Me.Pic_Horo.Name = "Pic_Horo"
        Me.Pic_Horo.Size = New System.Drawing.Size(420, 400)
        Me.Pic_Horo.TabIndex = 5
        Me.Pic_Horo.TabStop = False
        '
        'Gpb_Sei
        '
        Me.Gpb_Sei.Controls.Add(Me.Grd_Sei)
        Me.Gpb_Sei.Location = New System.Drawing.Point(296, 420)
        Me.Gpb_Sei.Name = "Gpb_Sei"
        Me.Gpb_Sei.Size = New System.Drawing.Size(420, 190)
        Me.Gpb_Sei.TabIndex = 6
        Me.Gpb_Sei.TabStop = False
        Me.Gpb_Sei.Text = "断面性能"
        '
        'Grd_Sei
        '
        Me.Grd_Sei.AllowUserToAddRows = False
        Me.Grd_Sei.AllowUserToDeleteRows = False
        Me.Grd_Sei.AllowUserToResizeRows = False
        Me.Grd_Sei.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_Sei.Name = "Grd_Sei"
        Me.Grd_Sei.ReadOnly = True
        Me.Grd_Sei.RowHeadersWidth = 120
        Me.Grd_Sei.RowTemplate.Height = 18
        Me.Grd_Sei.TabIndex = 0
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(530, 620)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(90, 24)
        Me.Bt_OK.TabIndex = 7
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Bt_Cancel.Location = New System.Drawing.Point(626, 620)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(90, 24)
        Me.Bt_Cancel.TabIndex = 8
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'frmHoroList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Bt_Cancel
        Me.ClientSize = New System.Drawing.Size(728, 656)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Gpb_Sei)
        Me.Controls.Add(Me.Pic_Horo)
        Me.Controls.Add(Me.Gpb_PCK)
        Me.Controls.Add(Me.Gpb_Chu)
        Me.Controls.Add(Me.Gpb_Gai)
        Me.Controls.Add(Me.Cmb_Name)
        Me.Controls.Add(Me.Lbl_Name)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHoroList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ホロー桁"
        Me.Gpb_Gai.ResumeLayout()
        CType(Me.Grd_Gai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_Chu.ResumeLayout()
        CType(Me.Grd_Chu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_PCK.ResumeLayout()
        CType(Me.Grd_PCK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Horo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_Sei.ResumeLayout()
        CType(Me.Grd_Sei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Cmb_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Gpb_Gai As System.Windows.Forms.GroupBox
    Friend WithEvents Grd_Gai As System.Windows.Forms.DataGridView
    Friend WithEvents Gpb_Chu As System.Windows.Forms.GroupBox
    Friend WithEvents Grd_Chu As System.Windows.Forms.DataGridView
    Friend WithEvents Gpb_PCK As System.Windows.Forms.GroupBox
    Friend WithEvents Grd_PCK As System.Windows.Forms.DataGridView
    Friend WithEvents Pic_Horo As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_Sei As System.Windows.Forms.GroupBox
    Friend WithEvents Grd_Sei As System.Windows.Forms.DataGridView
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
End Class
