' Stand-in for the online updater AutoVerUp.exe. The real updater asks the maker's update
' server for a newer version; that server cannot be reached here, so this one never finds an
' update. It reads AutoVerUp.inf in the current folder (line 2: program name, line 3: the
' program file whose version is installed), shows in a message box that no newer version is
' available and, once it is closed, exits with 0, the code the program takes as "no update" (3
' would end the program). Like the updater, it is a window program.

Imports System.IO

Module Program

    Function Main(ByVal args() As String) As Integer
        Dim name As String = "Sanbashi"
        Dim exe As String = ""
        Dim ver As String = ""

        If File.Exists("AutoVerUp.inf") Then
            Dim lines() As String = File.ReadAllLines("AutoVerUp.inf", System.Text.Encoding.UTF8)
            If lines.Length > 1 AndAlso lines(1).Trim() <> "" Then name = lines(1).Trim()
            If lines.Length > 2 Then exe = lines(2).Trim()
        End If
        If exe <> "" AndAlso File.Exists(exe) Then
            ver = System.Reflection.AssemblyName.GetAssemblyName(Path.GetFullPath(exe)).Version.ToString(3)
        End If

        Dim msg As String
        If ver <> "" Then
            msg = name & " Ver" & ver & " : 新しいバージョンはありません。"
        Else
            msg = name & " : 新しいバージョンはありません。"
        End If
        If args.Length > 0 AndAlso args(0).ToLower() = "/update" Then
            msg &= vbCrLf & "更新は行いませんでした。"
        End If
        MsgBox(msg, MsgBoxStyle.Information, "最新バージョンの確認")
        Return 0
    End Function

End Module
