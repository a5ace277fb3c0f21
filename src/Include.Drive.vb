Partial Module Include

    ''' <summary>
    ''' ChDrive of the program's own calls. A path without a drive letter (the folders of a system with one
    ''' root, where the program runs under Mono) has no drive to change to, so the call leaves the current
    ''' drive as it is; a path with a drive letter goes on to Microsoft.VisualBasic's ChDrive.
    ''' </summary>
    Public Sub ChDrive(ByVal Drive As String)
        If Drive Is Nothing OrElse Drive.Length < 2 OrElse Drive.Chars(1) <> ":"c Then Exit Sub
        FileSystem.ChDrive(Drive)
    End Sub

End Module
