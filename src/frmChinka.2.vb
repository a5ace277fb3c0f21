Partial Public Class frmChinka

    ''' <summary>
    ''' Under Mono, a form without a control box whose FormBorderStyle is set after its ClientSize loses
    ''' the caption height from its client area, which hides the buttons at the bottom. The designer's
    ''' client size is set again before the form is shown.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Me.ClientSize = New Size(284, 55)
        MyBase.OnLoad(e)
    End Sub

End Class
