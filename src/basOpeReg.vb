Option Strict Off
Option Explicit On

''========================================================================================
''' <summary>
''' レジストリの読み込み（ライセンス使用者情報）
''' </summary>
''' <remarks>
''' Values are read from HKEY_CURRENT_USER under the key the caller names. Mono keeps a
''' registry of its own, so on Linux they are read from there. A missing key or value gives
''' "" or 0.
''' </remarks>
Module basOpeReg

    ''' <summary>
    ''' 文字列の値を読む。無いときは ""。
    ''' </summary>
    Public Function GetRegValue(ByVal subKey As String, ByVal valueName As String) As String
        Dim v As Object = GetRegObject(subKey, valueName)

        If v Is Nothing Then Return ""
        Return CStr(v)
    End Function

    ''' <summary>
    ''' DWORD の値を読む。無いとき、数値でないときは 0。
    ''' </summary>
    Public Function GetRegWORD(ByVal subKey As String, ByVal valueName As String) As Integer
        Dim v As Object = GetRegObject(subKey, valueName)

        If v Is Nothing Then Return 0
        If Not IsNumeric(v) Then Return 0
        Return CInt(v)
    End Function

    Private Function GetRegObject(ByVal subKey As String, ByVal valueName As String) As Object
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(subKey)
            If key Is Nothing Then Return Nothing
            Return key.GetValue(valueName)
        End Using
    End Function

End Module
