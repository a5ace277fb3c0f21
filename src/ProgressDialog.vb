''' <summary>
''' 進捗表示ダイアログ。渡された処理を BackgroundWorker で実行し、ReportProgress の値を
''' プログレスバーに、userState の文字列を状態表示に出す。処理が終わると閉じる。
''' </summary>
Public Class ProgressDialog

    ''' <summary>
    ''' caption: タイトル, doWork: バックグラウンドで実行する処理（sender は BackgroundWorker）,
    ''' maximum: プログレスバーの最大値
    ''' </summary>
    Public Sub New(ByVal caption As String, ByVal doWork As System.ComponentModel.DoWorkEventHandler, ByVal maximum As Integer)
        InitializeComponent()
        ' Mono drops the caption height from ClientSize when FormBorderStyle follows it (no control box).
        Me.ClientSize = New System.Drawing.Size(360, 72)

        Me.Text = caption
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = maximum
        AddHandler BackgroundWorker1.DoWork, doWork
    End Sub

    Private Sub ProgressDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = Math.Max(ProgressBar1.Minimum, Math.Min(ProgressBar1.Maximum, e.ProgressPercentage))
        If e.UserState IsNot Nothing Then
            Lbl_Status.Text = CStr(e.UserState)
        End If
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' An exception in the work would otherwise be lost without a word.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, Me.Text)
        End If
        ' Mono ignores Close() while another modal form (the owner) is the active form.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
