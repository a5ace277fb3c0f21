Partial Public Class frmTKList

    ''' <summary>
    ''' Under Mono, a form without a control box is sized for no caption when its FormBorderStyle is set
    ''' while its Text is still empty; its window is then made with a caption, whose height comes off
    ''' the client area and hides the buttons at the bottom. The size is taken again from the client
    ''' size, with the caption, before the window is made.
    ''' </summary>
    Protected Overrides Sub CreateHandle()
        Me.ClientSize = Me.ClientSize
        MyBase.CreateHandle()
    End Sub

End Class
