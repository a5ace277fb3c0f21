''' <summary>
''' Rounds a Double to kt decimal places by scaling the magnitude by 10^kt and restoring the sign
''' afterwards. rnd455 rounds half up, or half to even when Blgdata.Cal.Keta is 1, and MrmDW
''' truncates toward zero; zero is returned unchanged.
''' </summary>
Module Marume
    Public Function rnd455(ByVal Value As Double, ByVal kt As Double) As Double

        Dim st As Integer = 0
        If Value = 0 Then
            Return Value
        End If

        If Value < 0 Then
            st = 1
            Value = -Value
        End If

        Dim i As Double
        i = Math.Pow(10, kt)
        Value = Value * i

        If Blgdata.Cal.Keta = 1 Then
            Dim s1 As Double
            s1 = Value - Fix(Value)
            ' A fraction within 0.0001 of .5 counts as a tie, so 2.5 goes to 2 and 3.5 goes to 4.
            If s1 > 0.4999 And s1 < 0.5001 Then
                If (Fix(Value) Mod 2) = 0 Then ' Fix()で切り捨て
                    Value = Fix(Value)
                Else
                    Value = Fix(Value) + 1
                End If
            Else
                ' Adding 0.5 then applying Fix rounds half up. The extra 10^-(14 - digits) term,
                ' 1e-12 for 125, lifts a tie stored slightly below .5 over the threshold.
                Value = Value + 0.5 + 1 / 10 ^ (14 - Int(Log10(Value)))
                Value = Fix(Value) ' Int()で切り捨てに変更．
            End If
        Else
            Value = Value + 0.5 + 1 / 10 ^ (14 - Int(Log10(Value)))
            Value = Fix(Value) ' Int()で切り捨てに変更．
        End If

        Value = Value / i

        If st = 1 Then
            Value = -Value
        End If

        Return Value

    End Function

    Public Function Log10(ByVal x As Double)
        Log10 = Math.Log(x) / Math.Log(10)
    End Function

    Public Function MrmDW(ByVal Value As Double, ByVal kt As Double) As Double

        Dim st As Integer = 0
        If Value = 0 Then
            Return Value
        End If

        If Value < 0 Then
            st = 1
            Value = -Value
        End If

        Dim i As Double
        i = Math.Pow(10, kt)
        Value = Value * i

        ' Fix drops the fraction of the magnitude, so with kt = 1, -2.37 becomes -2.3.
        Value = Fix(Value) ' Int()で切り捨てに変更．

        Value = Value / i

        If st = 1 Then
            Value = -Value
        End If

        Return Value

    End Function
End Module
