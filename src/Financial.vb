Module Financial

    ''' <summary>
    ''' APR is a percentage, so 12 means 12%. With APR 12 and m 12, (1.12^(1/12) - 1) * 12 gives
    ''' about 0.1139.
    ''' </summary>
    Public Function Im(ByVal APR As Double, ByVal m As Long) As Double
        ' i(m) = m[(1+APR)^(1/m) - 1]
        Im = (((1 + APR / 100) ^ (1 / m)) - 1) * m

    End Function

    Public Function Payoff(ByVal Amount As Double, ByVal Interest As Double, ByVal Payment As Double, Optional ByVal IsAPR As Boolean = True) As Double
        Dim i As Double
        If IsAPR Then
            i = Im(Interest, 12) / 12
        Else
            i = Interest / 12
        End If
        ' For example, 1000 at i 0.01 with payment 100 gives about 10.59 payments. If Amount*i
        ' reaches Payment, the result is not finite. At a zero rate it is Amount / Payment.
        If i = 0 Then Payoff = Amount / Payment Else Payoff = (Math.Log(1 / (1 - Amount * i / Payment))) / Math.Log(1 + i)

    End Function
    Public Function Sn(ByVal Payment As Double, ByVal N As Long, ByVal I As Double)
        'Future Value of Annuity
        'Geometric Sum, or N payments at a zero rate
        If I = 0 Then Sn = Payment * N Else Sn = Payment * (((1 + I) ^ N - 1) / I)
    End Function
    Public Function An(ByVal Payment As Double, ByVal N As Long, ByVal I As Double)
        'Present Value of Annuity
        An = Payment * ((1 - 1 / (1 + I) ^ N) / I)
    End Function
End Module
