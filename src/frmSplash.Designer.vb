<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
        Me.Lbl_Load = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Lbl_Name
        '
        Me.Lbl_Name.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Name.ForeColor = System.Drawing.Color.White
        Me.Lbl_Name.Location = New System.Drawing.Point(12, 40)
        Me.Lbl_Name.Name = "Lbl_Name"
        Me.Lbl_Name.Size = New System.Drawing.Size(396, 40)
        Me.Lbl_Name.TabIndex = 0
        Me.Lbl_Name.Text = "Sanbashi"
        Me.Lbl_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Ver
        '
        Me.Lbl_Ver.ForeColor = System.Drawing.Color.White
        Me.Lbl_Ver.Location = New System.Drawing.Point(12, 90)
        Me.Lbl_Ver.Name = "Lbl_Ver"
        Me.Lbl_Ver.Size = New System.Drawing.Size(396, 20)
        Me.Lbl_Ver.TabIndex = 1
        Me.Lbl_Ver.Text = "Ver"
        Me.Lbl_Ver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Load
        '
        Me.Lbl_Load.ForeColor = System.Drawing.Color.White
        Me.Lbl_Load.Location = New System.Drawing.Point(12, 150)
        Me.Lbl_Load.Name = "Lbl_Load"
        Me.Lbl_Load.Size = New System.Drawing.Size(396, 20)
        Me.Lbl_Load.TabIndex = 2
        Me.Lbl_Load.Text = "起動中..."
        Me.Lbl_Load.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(420, 190)
        Me.ControlBox = False
        Me.Controls.Add(Me.Lbl_Load)
        Me.Controls.Add(Me.Lbl_Ver)
        Me.Controls.Add(Me.Lbl_Name)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sanbashi"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl_Name As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ver As System.Windows.Forms.Label
    Friend WithEvents Lbl_Load As System.Windows.Forms.Label
End Class
