<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Me.Lbl_Ver = New System.Windows.Forms.Label()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_Name
        '
        Me.Lbl_Name.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Name.Location = New System.Drawing.Point(12, 20)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(316, 28)
        Me.Lbl_Name.TabIndex = 0
        Me.Lbl_Name.Text = "Sanbashi"
        Me.Lbl_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Ver
        '
        Me.Lbl_Ver.Location = New System.Drawing.Point(12, 56)
        Me.Lbl_Ver.Name = "Lbl_Ver"
        Me.Lbl_Ver.Size = New System.Drawing.Size(316, 20)
        Me.Lbl_Ver.TabIndex = 1
        Me.Lbl_Ver.Text = "バージョン"
        Me.Lbl_Ver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bt_OK
        '
        Me.Bt_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Bt_OK.Location = New System.Drawing.Point(125, 92)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(90, 24)
        Me.Bt_OK.TabIndex = 2
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'frmAbout
        '
        Me.AcceptButton = Me.Bt_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Bt_OK
        Me.ClientSize = New System.Drawing.Size(340, 128)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Lbl_Ver)
        Me.Controls.Add(Me.Lbl_Name)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ver As System.Windows.Forms.Label
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
End Class
