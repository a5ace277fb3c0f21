Partial Public Class frmTKList

    ''' <summary>
    ''' Under Mono, a form without a control box whose FormBorderStyle is set after its ClientSize loses
    ''' the caption height from its client area, which hides the buttons at the bottom. The designer's
    ''' client size is set again before the form is shown.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Me.ClientSize = New Size(790, 619)
        MyBase.OnLoad(e)
    End Sub

End Class
