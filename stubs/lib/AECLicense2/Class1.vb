' Stand-in for the web licence service library AECLicense2 (class AECLicense2.Class1), which
' talks to the maker's licence server and cannot be had here. It always refuses: no seat is
' ever granted, no remaining time is ever reported, and logout reports no licence held.

Namespace Global.AECLicense2

    Public Class Class1

        ''' <summary>Releases a seat. Nothing is held here: returns -1 (no licence).</summary>
        Public Function logout(ByVal prod As Integer, ByVal code As String, ByVal serial As String, _
                               ByVal uid As String, ByVal pass As String, ByVal name As String) As Integer
            Return -1
        End Function

        ''' <summary>Asks for a seat. Always refused.</summary>
        Public Function lock(ByVal prod As Integer, ByVal code As String, ByVal serial As String, _
                             ByVal uid As String, ByVal pass As String, ByVal name As String) As Boolean
            Return False
        End Function

        ''' <summary>Asks for the remaining licence time. Always refused: remain 0.</summary>
        Public Function hms(ByVal prod As Integer, ByVal code As String, ByVal serial As String, _
                            ByVal uid As String, ByVal pass As String, ByVal name As String, _
                            ByRef remain As Long, ByRef result As String, ByVal mode As Object) As Boolean
            remain = 0
            result = "ライセンスが見つかりません"
            Return False
        End Function

    End Class

End Namespace
