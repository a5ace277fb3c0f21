<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmError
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
        Me.Pic_Icon = New System.Windows.Forms.PictureBox()
        Me.Lbl_Msg = New System.Windows.Forms.Label()
        Me.Bt_OK = New System.Windows.Forms.Button()
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic_Icon
        '
        Me.Pic_Icon.Location = New System.Drawing.Point(16, 16)
        Me.Pic_Icon.Name = "Pic_Icon"
        Me.Pic_Icon.Size = New System.Drawing.Size(32, 32)
        Me.Pic_Icon.TabIndex = 0
        Me.Pic_Icon.TabStop = False
        '
        'Lbl_Msg
        '
        Me.Lbl_Msg.AutoSize = True
        Me.Lbl_Msg.Location = New System.Drawing.Point(60, 16)
        Me.Lbl_Msg.MaximumSize = New System.Drawing.Size(340, 0)
        Me.Lbl_Msg.Name = "Lbl_Msg"
        Me.Lbl_Msg.Size = New System.Drawing.Size(41, 12)
        Me.Lbl_Msg.TabIndex = 1
        Me.Lbl_Msg.Text = "エラー"
        '
        'Bt_OK
        '
        Me.Bt_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Bt_OK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Bt_OK.Location = New System.Drawing.Point(165, 104)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(90, 24)
        Me.Bt_OK.TabIndex = 2
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'frmError
        '
        Me.AcceptButton = Me.Bt_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Bt_OK
        Me.ClientSize = New System.Drawing.Size(420, 140)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Lbl_Msg)
        Me.Controls.Add(Me.Pic_Icon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmError"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "エラー"
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pic_Icon As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_Msg As System.Windows.Forms.Label
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
End Class
