' Stand-in for PirEffect.exe, the maker's influence-line program for crane moving loads (started
' by frmTKList after PirCreateData.exe and PirMatrix.exe, no arguments, in PIR_PATH).
' It reads, in the current folder:
'   EKN_DATA.csv   (Sanbashi, Save_EKN_DATA)  r,TK_Index,TK_Joken,EKN(0 前面 1 後面),S_Calcu
'   TK_Data.csv    (Sanbashi, Save_File_TK)   fixed 11-character fields: sw_TK_Ptn,sw_EK_Ptn,R_Wrms,
'                  sw_EK_Cal / TK_leng,Sk_Ds,Ns / Ns lines DDx,Dpv,Dph / direction,TK_Index,TK_Joken
'   EKmtx{r}.csv   (PirMatrix stand-in)       EK,r,n,npos / PILEPOS,pos_1..pos_n /
'                  npos lines V,x,N_1..N_n (pile axial force for 1 kN vertical at deck position x) /
'                  H,S_1..S_n,M_1..M_n (pile head shear and moment for 1 kN horizontal)
' and writes:
'   fb_sss{I}{r}.csw (EKN 0) or cj_sss{I}{r}.csw (EKN 1), I = 0 vertical, 1 horizontal: the
'                  influence line of every pile: "n" then per pile "position,np" and np "x,value"
'   cs_ek{r}{TK_Index:00}{TK_Joken:00}.csw: the critical placement of the wheel train for every
'                  pile (see Draw_EK.Read_File_Cs_Ek in the program for the layout)
' Method: the train (Sk_Ds cranes one overall length TK_leng apart, wheels at DDx) is moved along
' the deck; for every pile the placement with the largest |sum P * f(eta)| is kept, eta being the
' pile's influence value under each wheel (linear between the matrix positions, 0 off the deck;
' the horizontal line is the constant pile head shear share). f follows sw_EK_Ptn: 0 positive part,
' 1 whole line, 2 negative part, 3 absolute value. sw_TK_Ptn 1 keeps the whole train on the deck.
' SF 0 takes the train as entered, SF 1 turned round. The design force is the largest of these
' times (1 + R_Wrms / 100). Exit code 0 = written, 1 = input missing or unusable.

Imports System.IO
Imports System.Text

Module Program

    Dim SJ As Encoding = Encoding.GetEncoding("Shift-JIS")

    ' Input
    Dim r, TK_Index, TK_Joken, EKN As Integer
    Dim sw_TK_Ptn, sw_EK_Ptn, Ns, Sk_Ds As Integer
    Dim R_Wrms, TK_leng As Double
    Dim DDx(), Dpv(), Dph() As Double
    Dim nPile, nPos As Integer
    Dim PilePos() As Double
    Dim Xp() As Double          ' deck positions of the matrix
    Dim Nv(,) As Double         ' Nv(position, pile)
    Dim Sh() As Double          ' horizontal share of each pile

    Function Main() As Integer
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Try
            Read_Input()
        Catch ex As Exception
            Console.Error.WriteLine("PirEffect: " & ex.Message)
            Return 1
        End Try
        If nPile < 1 Or nPos < 2 Or Ns < 1 Then
            Console.Error.WriteLine("PirEffect: no piles, deck positions or wheels")
            Return 1
        End If
        Write_Lines()
        Write_Cs_Ek()
        Return 0
    End Function

    Function Fld(ByVal s As String, ByVal n As Integer) As Double
        ' n-th 11-character field (0-based).
        If s Is Nothing OrElse s.Length <= n * 11 Then Return 0
        Return Val(Mid(s, n * 11 + 1, 11))
    End Function

    Sub Read_Input()
        Dim ya() As String = File.ReadAllLines("EKN_DATA.csv", SJ)(0).Split(","c)
        r = CInt(Val(ya(0))) : TK_Index = CInt(Val(ya(1))) : TK_Joken = CInt(Val(ya(2))) : EKN = CInt(Val(ya(3)))

        Dim tk() As String = File.ReadAllLines("TK_Data.csv", SJ)
        sw_TK_Ptn = CInt(Fld(tk(0), 0)) : sw_EK_Ptn = CInt(Fld(tk(0), 1)) : R_Wrms = Fld(tk(0), 2)
        TK_leng = Fld(tk(1), 0) : Sk_Ds = CInt(Fld(tk(1), 1)) : Ns = CInt(Fld(tk(1), 2))
        If Sk_Ds < 1 Then Sk_Ds = 1
        ReDim DDx(Ns - 1), Dpv(Ns - 1), Dph(Ns - 1)
        For i As Integer = 0 To Ns - 1
            DDx(i) = Fld(tk(2 + i), 0) : Dpv(i) = Fld(tk(2 + i), 1) : Dph(i) = Fld(tk(2 + i), 2)
        Next

        Dim mx() As String = File.ReadAllLines("EKmtx" & r & ".csv", SJ)
        Dim k As Integer = 0
        Dim p As Integer = 0
        For Each ln As String In mx
            ya = ln.Split(","c)
            Select Case ya(0).Trim()
                Case "EK"
                    nPile = CInt(Val(ya(2))) : nPos = CInt(Val(ya(3)))
                    ReDim PilePos(nPile - 1), Xp(nPos - 1), Nv(nPos - 1, nPile - 1), Sh(nPile - 1)
                Case "PILEPOS"
                    For k = 0 To nPile - 1
                        PilePos(k) = Val(ya(1 + k))
                    Next
                Case "V"
                    Xp(p) = Val(ya(1))
                    For k = 0 To nPile - 1
                        Nv(p, k) = Val(ya(2 + k))
                    Next
                    p += 1
                Case "H"
                    For k = 0 To nPile - 1
                        Sh(k) = Val(ya(1 + k))
                    Next
            End Select
        Next
        nPos = p
    End Sub

    ''' Influence value of pile k for load direction vh at deck position x.
    Function Eta(ByVal vh As Integer, ByVal k As Integer, ByVal x As Double) As Double
        If x < Xp(0) - 0.000001 Or x > Xp(nPos - 1) + 0.000001 Then Return 0
        If vh = 1 Then Return Sh(k)
        For p As Integer = 0 To nPos - 2
            If x <= Xp(p + 1) Then
                Dim d As Double = Xp(p + 1) - Xp(p)
                If d <= 0 Then Return Nv(p, k)
                Return Nv(p, k) + (Nv(p + 1, k) - Nv(p, k)) * (x - Xp(p)) / d
            End If
        Next
        Return Nv(nPos - 1, k)
    End Function

    ''' The part of the influence line that is used (sw_EK_Ptn).
    Function Use(ByVal e As Double) As Double
        Select Case sw_EK_Ptn
            Case 0 : Return Math.Max(e, 0)
            Case 2 : Return Math.Min(e, 0)
            Case 3 : Return Math.Abs(e)
        End Select
        Return e
    End Function

    Sub Write_Lines()
        Dim tp As String = If(EKN = 0, "fb_sss", "cj_sss")
        For vh As Integer = 0 To 1
            Dim sb As New StringBuilder()
            sb.AppendLine(nPile.ToString())
            For k As Integer = 0 To nPile - 1
                If vh = 0 Then
                    sb.AppendLine(PilePos(k).ToString("0.000") & "," & nPos)
                    For p As Integer = 0 To nPos - 1
                        sb.AppendLine(Xp(p).ToString("0.000") & "," & Nv(p, k).ToString("0.000000"))
                    Next
                Else
                    sb.AppendLine(PilePos(k).ToString("0.000") & ",2")
                    sb.AppendLine(Xp(0).ToString("0.000") & "," & Sh(k).ToString("0.000000"))
                    sb.AppendLine(Xp(nPos - 1).ToString("0.000") & "," & Sh(k).ToString("0.000000"))
                End If
            Next
            File.WriteAllText(tp & vh & r & ".csw", sb.ToString(), SJ)
        Next
    End Sub

    Sub Write_Cs_Ek()
        Dim nw As Integer = Sk_Ds * Ns
        Dim Wx(nw - 1), WPv(nw - 1), WPh(nw - 1) As Double
        Dim i, c As Integer
        ' The wheel train as entered: crane c is shifted by c overall lengths.
        For c = 0 To Sk_Ds - 1
            For i = 0 To Ns - 1
                Wx(c * Ns + i) = c * TK_leng + DDx(i)
                WPv(c * Ns + i) = Dpv(i)
                WPh(c * Ns + i) = Dph(i)
            Next
        Next
        Dim Lt As Double = Math.Max(Sk_Ds * TK_leng, Wx.Max())
        ' Orientation 1: turned round, wheels listed from the left again.
        Dim Tx(1, nw - 1), TP(3, nw - 1) As Double
        For i = 0 To nw - 1
            Tx(0, i) = Wx(i)
            Tx(1, i) = Lt - Wx(nw - 1 - i)
            TP(0, i) = WPv(i) : TP(1, i) = WPh(i)
            TP(2, i) = WPv(nw - 1 - i) : TP(3, i) = WPh(nw - 1 - i)
        Next

        Dim best(1) As Double
        Dim blk As New StringBuilder()
        For vh As Integer = 0 To 1
            For sf As Integer = 0 To 1
                blk.AppendLine(nPile.ToString())
                For k As Integer = 0 To nPile - 1
                    Dim xmn As Double = Tx(sf, 0), xmx As Double = Tx(sf, 0)
                    For i = 0 To nw - 1
                        xmn = Math.Min(xmn, Tx(sf, i)) : xmx = Math.Max(xmx, Tx(sf, i))
                    Next
                    ' Candidate offsets: every wheel on every matrix position, and the train
                    ' against either deck end.
                    Dim cand As New List(Of Double)
                    cand.Add(Xp(0) - xmn)
                    cand.Add(Xp(nPos - 1) - xmx)
                    cand.Add(PilePos(k) - xmn)
                    For i = 0 To nw - 1
                        For p As Integer = 0 To nPos - 1
                            cand.Add(Xp(p) - Tx(sf, i))
                        Next
                    Next
                    Dim aBest As Double = cand(0), vBest As Double = 0, found As Boolean = False
                    For Each a As Double In cand
                        If sw_TK_Ptn = 1 Then
                            If a + xmn < Xp(0) - 0.000001 Or a + xmx > Xp(nPos - 1) + 0.000001 Then Continue For
                        End If
                        Dim v As Double = 0
                        For i = 0 To nw - 1
                            v += TP(vh + 2 * sf, i) * Use(Eta(vh, k, a + Tx(sf, i)))
                        Next
                        If Not found OrElse Math.Abs(v) > Math.Abs(vBest) + 0.0000000001 Then
                            vBest = v : aBest = a : found = True
                        End If
                    Next
                    If Math.Abs(vBest) > Math.Abs(best(vh)) Then best(vh) = vBest
                    blk.AppendLine(PilePos(k).ToString("0.000") & "," & nw & "," & sf)
                    For i = 0 To nw - 1
                        Dim e As Double = Use(Eta(vh, k, aBest + Tx(sf, i)))
                        blk.AppendLine((aBest + Tx(sf, i)).ToString("0.000") & "," & e.ToString("0.000000") & "," & _
                                       (e * TP(vh + 2 * sf, i)).ToString("0.000"))
                    Next
                Next
            Next
        Next

        Dim f As Double = 1 + R_Wrms / 100
        Dim sb As New StringBuilder()
        sb.AppendLine(EKN & "," & (best(0) * f).ToString("0.000") & "," & (best(1) * f).ToString("0.000") & "," & nw)
        For row As Integer = 0 To 3
            Dim s(nw - 1) As String
            For i = 0 To nw - 1
                s(i) = TP(row, i).ToString("0.000")
            Next
            sb.AppendLine(String.Join(",", s))
        Next
        sb.Append(blk.ToString())
        File.WriteAllText("cs_ek" & r & TK_Index.ToString("00") & TK_Joken.ToString("00") & ".csw", sb.ToString(), SJ)
    End Sub

End Module
