' Stand-in for ERES_pir.exe, the maker's acceleration response spectrum program (started by
' frmShindo "応答スペクトルの算定" in PIR_PATH, no arguments).
' Reads spc_inp.dat (written by FileOpen_spc): line 1 damping constant h, time step dt (s) and
' sample count n in 11-character fields; then n lines, the ground acceleration (gal) in the first
' 15 characters.
' Writes spc.dat in the layout frmShindo.ReadFile_spc reads: line 1 the point count in columns
' 1-11, then per point the period (s) in columns 1-11 and the response acceleration (gal) in
' columns 12-22.
' Method: the absolute acceleration response of a damped single-degree-of-freedom oscillator,
' u'' + 2 h w u' + w^2 u = -a_g(t), integrated by Newmark's average acceleration method (the
' record is interpolated linearly when a step would exceed T/20), for 101 periods spaced evenly
' on a log scale from 0.1 s to 10 s. Sa(T) = max |2 h w u' + w^2 u|.
' Exit code 0 = spc.dat written, 1 = input missing or unusable (no spc.dat).

Imports System.IO
Imports System.Text

Module Program

    Function Main() As Integer
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Dim SJ As Encoding = Encoding.GetEncoding("Shift-JIS")
        Dim h, dt As Double
        Dim n As Integer
        Dim ag() As Double

        If File.Exists("spc.dat") Then File.Delete("spc.dat")
        Try
            Dim lines() As String = File.ReadAllLines("spc_inp.dat", SJ)
            h = Val(Mid(lines(0), 1, 11))
            dt = Val(Mid(lines(0), 12, 11))
            n = CInt(Val(Mid(lines(0), 23, 11)))
            ReDim ag(n - 1)
            For i As Integer = 0 To n - 1
                ag(i) = Val(Mid(lines(1 + i), 1, 15))
            Next
        Catch ex As Exception
            Console.Error.WriteLine("ERES_pir: spc_inp.dat: " & ex.Message)
            Return 1
        End Try
        If dt <= 0 Or n < 2 Or h < 0 Then
            Console.Error.WriteLine("ERES_pir: time step, sample count or damping out of range")
            Return 1
        End If

        Const NT As Integer = 101
        Dim sb As New StringBuilder()
        sb.AppendLine(NT.ToString().PadLeft(11))
        For it As Integer = 0 To NT - 1
            Dim T As Double = 10 ^ (-1 + 2.0 * it / (NT - 1))
            sb.AppendLine(T.ToString("0.0000").PadLeft(11) & Sa(ag, dt, h, T).ToString("0.0000").PadLeft(11))
        Next
        File.WriteAllText("spc.dat", sb.ToString(), SJ)
        Return 0
    End Function

    ''' Largest absolute acceleration of the oscillator of period T and damping h.
    Function Sa(ByVal ag() As Double, ByVal dt As Double, ByVal h As Double, ByVal T As Double) As Double
        Dim w As Double = 2 * Math.PI / T
        Dim c As Double = 2 * h * w
        Dim k As Double = w * w
        Dim m As Integer = CInt(Math.Ceiling(dt / (T / 20)))
        If m < 1 Then m = 1
        Dim d As Double = dt / m
        Const be As Double = 0.25, ga As Double = 0.5
        Dim kh As Double = k + ga / (be * d) * c + 1 / (be * d * d)
        Dim u As Double = 0, v As Double = 0, a As Double = -ag(0)
        Dim mx As Double = Math.Abs(c * v + k * u)
        For i As Integer = 0 To ag.Length - 2
            For j As Integer = 1 To m
                Dim g As Double = ag(i) + (ag(i + 1) - ag(i)) * j / m
                Dim p As Double = -g + (u / (be * d * d) + v / (be * d) + (1 / (2 * be) - 1) * a) _
                                  + c * (ga / (be * d) * u + (ga / be - 1) * v + d * (ga / (2 * be) - 1) * a)
                Dim u1 As Double = p / kh
                Dim a1 As Double = (u1 - u) / (be * d * d) - v / (be * d) - (1 / (2 * be) - 1) * a
                Dim v1 As Double = v + d * ((1 - ga) * a + ga * a1)
                u = u1 : v = v1 : a = a1
                mx = Math.Max(mx, Math.Abs(c * v + k * u))
            Next
        Next
        Return mx
    End Function

End Module
