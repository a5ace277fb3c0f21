Option Strict Off
Option Explicit On

Imports System.IO

''' <summary>
''' Windows の ShellExecute / GetDesktopWindow と同じ呼び出し形で、ファイルを関連付けられた
''' プログラムで開く。
''' </summary>
Partial Module Include

    ''' <summary>ShellExecute の失敗値（ファイルが見つからない）</summary>
    Private Const SE_ERR_FNF As Integer = 2
    ''' <summary>ShellExecute の失敗値（関連付けが無い）</summary>
    Private Const SE_ERR_NOASSOC As Integer = 31

    ''' <summary>
    ''' デスクトップウィンドウのハンドル。ここでは親ウィンドウを持たないので 0。
    ''' </summary>
    Public Function GetDesktopWindow() As Integer
        Return 0
    End Function

    ''' <summary>
    ''' lpFile を lpOperation（"open"）で開く。成功したときは 32 より大きい値、開けないときは
    ''' 31 以下（2: ファイルが無い、31: 開くプログラムが無い）を返す。
    ''' The file is resolved against lpDirectory, or the current folder when that is empty;
    ''' "\" in the name is taken as the folder separator. It is opened with the system's opener
    ''' (xdg-open) or, on Windows, the shell.
    ''' </summary>
    Public Function ShellExecute(ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, _
                                 ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        Dim f As String
        Dim psi As ProcessStartInfo

        If lpFile Is Nothing OrElse lpFile.Trim() = "" Then Return SE_ERR_FNF

        f = lpFile.Replace("\"c, Path.DirectorySeparatorChar)
        If lpDirectory IsNot Nothing AndAlso lpDirectory <> "" Then
            f = Path.Combine(lpDirectory.Replace("\"c, Path.DirectorySeparatorChar), f)
        End If
        f = Path.GetFullPath(f)
        If Not File.Exists(f) Then Return SE_ERR_FNF

        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            psi = New ProcessStartInfo(f)
            psi.UseShellExecute = True
            If lpParameters IsNot Nothing Then psi.Arguments = lpParameters
        Else
            Dim opener As String = FindOpener()
            If opener = "" Then Return SE_ERR_NOASSOC
            psi = New ProcessStartInfo(opener, """" & f & """")
            psi.UseShellExecute = False
        End If

        Try
            Using ps As Process = Process.Start(psi)
                ' xdg-open ends soon after handing the file over; ending with an error code means
                ' no program took it. One still running after a few seconds is taken as opened.
                If Not psi.UseShellExecute AndAlso ps.WaitForExit(5000) AndAlso ps.ExitCode <> 0 Then
                    Return SE_ERR_NOASSOC
                End If
            End Using
        Catch ex As Exception
            Return SE_ERR_NOASSOC
        End Try

        Return 42
    End Function

    ''' <summary>
    ''' PATH から xdg-open を探す。無いときは ""。
    ''' </summary>
    Private Function FindOpener() As String
        Dim p As String = Environment.GetEnvironmentVariable("PATH")

        If p Is Nothing Then Return ""
        For Each d As String In p.Split(Path.PathSeparator)
            If d <> "" AndAlso File.Exists(Path.Combine(d, "xdg-open")) Then
                Return Path.Combine(d, "xdg-open")
            End If
        Next
        Return ""
    End Function

End Module
