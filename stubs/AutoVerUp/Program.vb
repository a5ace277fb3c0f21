' Stand-in for the online updater AutoVerUp.exe. The real updater asks the maker's update
' server for a newer version; that server cannot be reached here, so this one never finds an
' update. It reads AutoVerUp.inf in the current folder (line 2: program name, line 3: the
' program file whose version is installed), reports that no newer version is available and
' exits with 0, the code the program takes as "no update" (3 would end the program).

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

        If ver <> "" Then
            Console.WriteLine(name & " Ver" & ver & " : 新しいバージョンはありません。")
        Else
            Console.WriteLine(name & " : 新しいバージョンはありません。")
        End If
        If args.Length > 0 AndAlso args(0).ToLower() = "/update" Then
            Console.WriteLine("更新は行いませんでした。")
        End If
        Return 0
    End Function

End Module
