<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMSK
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMSK))
        Me.Pic_gm = New System.Windows.Forms.PictureBox()
        Me.Sb_V_gm = New System.Windows.Forms.VScrollBar()
        Me.Sb_H_gm = New System.Windows.Forms.HScrollBar()
        Me.Btn_gm0610 = New System.Windows.Forms.Button()
        Me.Opt_gm0603 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0602 = New System.Windows.Forms.RadioButton()
        Me.GroupBox60 = New System.Windows.Forms.GroupBox()
        Me.Btn_gm0603 = New System.Windows.Forms.Button()
        Me.Btn_gm0602 = New System.Windows.Forms.Button()
        Me.Btn_gm0601 = New System.Windows.Forms.Button()
        Me.Btn_gm0600 = New System.Windows.Forms.Button()
        Me.Cmb_gm0600 = New System.Windows.Forms.ComboBox()
        Me.GroupBox59 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0601 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0600 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm = New System.Windows.Forms.Panel()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox60.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.Pnl_gm.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pic_gm
        '
        Me.Pic_gm.BackColor = System.Drawing.Color.Black
        Me.Pic_gm.Location = New System.Drawing.Point(25, 20)
        Me.Pic_gm.Name = "Pic_gm"
        Me.Pic_gm.Size = New System.Drawing.Size(473, 385)
        Me.Pic_gm.TabIndex = 16
        Me.Pic_gm.TabStop = False
        '
        'Sb_V_gm
        '
        Me.Sb_V_gm.Location = New System.Drawing.Point(25, 4)
        Me.Sb_V_gm.Minimum = -100
        Me.Sb_V_gm.Name = "Sb_V_gm"
        Me.Sb_V_gm.Size = New System.Drawing.Size(473, 417)
        Me.Sb_V_gm.TabIndex = 0
        '
        'Sb_H_gm
        '
        Me.Sb_H_gm.Location = New System.Drawing.Point(9, 19)
        Me.Sb_H_gm.Minimum = -100
        Me.Sb_H_gm.Name = "Sb_H_gm"
        Me.Sb_H_gm.Size = New System.Drawing.Size(505, 386)
        Me.Sb_H_gm.TabIndex = 1
        '
        'Btn_gm0610
        '
        Me.Btn_gm0610.Location = New System.Drawing.Point(599, 307)
        Me.Btn_gm0610.Name = "Btn_gm0610"
        Me.Btn_gm0610.Size = New System.Drawing.Size(77, 37)
        Me.Btn_gm0610.TabIndex = 6
        Me.Btn_gm0610.Text = "全　体"
        Me.Btn_gm0610.UseVisualStyleBackColor = True
        '
        'Opt_gm0603
        '
        Me.Opt_gm0603.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0603.AutoEllipsis = True
        Me.Opt_gm0603.Location = New System.Drawing.Point(599, 257)
        Me.Opt_gm0603.Name = "Opt_gm0603"
        Me.Opt_gm0603.Size = New System.Drawing.Size(77, 37)
        Me.Opt_gm0603.TabIndex = 5
        Me.Opt_gm0603.TabStop = True
        Me.Opt_gm0603.Text = "縮　小"
        Me.Opt_gm0603.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0603.UseVisualStyleBackColor = True
        '
        'Opt_gm0602
        '
        Me.Opt_gm0602.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0602.AutoEllipsis = True
        Me.Opt_gm0602.Location = New System.Drawing.Point(599, 206)
        Me.Opt_gm0602.Name = "Opt_gm0602"
        Me.Opt_gm0602.Size = New System.Drawing.Size(77, 37)
        Me.Opt_gm0602.TabIndex = 4
        Me.Opt_gm0602.TabStop = True
        Me.Opt_gm0602.Text = "拡　大"
        Me.Opt_gm0602.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0602.UseVisualStyleBackColor = True
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.Btn_gm0603)
        Me.GroupBox60.Controls.Add(Me.Btn_gm0602)
        Me.GroupBox60.Controls.Add(Me.Btn_gm0601)
        Me.GroupBox60.Controls.Add(Me.Btn_gm0600)
        Me.GroupBox60.Controls.Add(Me.Cmb_gm0600)
        Me.GroupBox60.Location = New System.Drawing.Point(521, 107)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Size = New System.Drawing.Size(242, 75)
        Me.GroupBox60.TabIndex = 3
        Me.GroupBox60.TabStop = False
        '
        'Btn_gm0603
        '
        Me.Btn_gm0603.Location = New System.Drawing.Point(176, 41)
        Me.Btn_gm0603.Name = "Btn_gm0603"
        Me.Btn_gm0603.Size = New System.Drawing.Size(56, 20)
        Me.Btn_gm0603.TabIndex = 4
        Me.Btn_gm0603.Text = ">>"
        Me.Btn_gm0603.UseVisualStyleBackColor = True
        '
        'Btn_gm0602
        '
        Me.Btn_gm0602.Location = New System.Drawing.Point(121, 41)
        Me.Btn_gm0602.Name = "Btn_gm0602"
        Me.Btn_gm0602.Size = New System.Drawing.Size(56, 20)
        Me.Btn_gm0602.TabIndex = 3
        Me.Btn_gm0602.Text = ">"
        Me.Btn_gm0602.UseVisualStyleBackColor = True
        '
        'Btn_gm0601
        '
        Me.Btn_gm0601.Location = New System.Drawing.Point(66, 41)
        Me.Btn_gm0601.Name = "Btn_gm0601"
        Me.Btn_gm0601.Size = New System.Drawing.Size(56, 20)
        Me.Btn_gm0601.TabIndex = 2
        Me.Btn_gm0601.Text = "<"
        Me.Btn_gm0601.UseVisualStyleBackColor = True
        '
        'Btn_gm0600
        '
        Me.Btn_gm0600.Location = New System.Drawing.Point(11, 41)
        Me.Btn_gm0600.Name = "Btn_gm0600"
        Me.Btn_gm0600.Size = New System.Drawing.Size(56, 20)
        Me.Btn_gm0600.TabIndex = 1
        Me.Btn_gm0600.Text = "<<"
        Me.Btn_gm0600.UseVisualStyleBackColor = True
        '
        'Cmb_gm0600
        '
        Me.Cmb_gm0600.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0600.FormattingEnabled = True
        Me.Cmb_gm0600.Location = New System.Drawing.Point(9, 17)
        Me.Cmb_gm0600.Name = "Cmb_gm0600"
        Me.Cmb_gm0600.Size = New System.Drawing.Size(224, 20)
        Me.Cmb_gm0600.TabIndex = 0
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.Opt_gm0601)
        Me.GroupBox59.Controls.Add(Me.Opt_gm0600)
        Me.GroupBox59.Location = New System.Drawing.Point(521, 35)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Size = New System.Drawing.Size(242, 60)
        Me.GroupBox59.TabIndex = 2
        Me.GroupBox59.TabStop = False
        '
        'Opt_gm0601
        '
        Me.Opt_gm0601.AutoSize = True
        Me.Opt_gm0601.Location = New System.Drawing.Point(15, 35)
        Me.Opt_gm0601.Name = "Opt_gm0601"
        Me.Opt_gm0601.Size = New System.Drawing.Size(95, 16)
        Me.Opt_gm0601.TabIndex = 1
        Me.Opt_gm0601.TabStop = True
        Me.Opt_gm0601.Text = "法線平行方向"
        Me.Opt_gm0601.UseVisualStyleBackColor = True
        '
        'Opt_gm0600
        '
        Me.Opt_gm0600.AutoSize = True
        Me.Opt_gm0600.Location = New System.Drawing.Point(15, 15)
        Me.Opt_gm0600.Name = "Opt_gm0600"
        Me.Opt_gm0600.Size = New System.Drawing.Size(95, 16)
        Me.Opt_gm0600.TabIndex = 0
        Me.Opt_gm0600.TabStop = True
        Me.Opt_gm0600.Text = "法線直角方向"
        Me.Opt_gm0600.UseVisualStyleBackColor = True
        '
        'Pnl_gm
        '
        Me.Pnl_gm.Controls.Add(Me.Btn_gm0610)
        Me.Pnl_gm.Controls.Add(Me.Opt_gm0603)
        Me.Pnl_gm.Controls.Add(Me.Pic_gm)
        Me.Pnl_gm.Controls.Add(Me.Opt_gm0602)
        Me.Pnl_gm.Controls.Add(Me.GroupBox59)
        Me.Pnl_gm.Controls.Add(Me.GroupBox60)
        Me.Pnl_gm.Controls.Add(Me.Sb_V_gm)
        Me.Pnl_gm.Controls.Add(Me.Sb_H_gm)
        Me.Pnl_gm.Location = New System.Drawing.Point(8, 2)
        Me.Pnl_gm.Name = "Pnl_gm"
        Me.Pnl_gm.Size = New System.Drawing.Size(779, 431)
        Me.Pnl_gm.TabIndex = 22
        '
        'frmMSK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 436)
        Me.Controls.Add(Me.Pnl_gm)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMSK"
        Me.Text = "検討模式図"
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.Pnl_gm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pic_gm As System.Windows.Forms.PictureBox
    Friend WithEvents Sb_V_gm As System.Windows.Forms.VScrollBar
    Friend WithEvents Sb_H_gm As System.Windows.Forms.HScrollBar
    Friend WithEvents Btn_gm0610 As System.Windows.Forms.Button
    Friend WithEvents Opt_gm0603 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0602 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox60 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_gm0603 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0602 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0601 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0600 As System.Windows.Forms.Button
    Friend WithEvents Cmb_gm0600 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox59 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0601 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0600 As System.Windows.Forms.RadioButton
    Friend WithEvents Pnl_gm As System.Windows.Forms.Panel
End Class
