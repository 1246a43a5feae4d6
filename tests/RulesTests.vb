''' <summary>
''' Checks the financial formulas and the cipher with small worked numbers.
''' </summary>
Public Class FinancialTests
    <Fact>
    Sub ImConvertsAnAprToItsNominalRate()
        ' 12 × ((1.12)^(1/12) - 1) ≈ 0.1139.
        Assert.Equal(0.1139, Debt_Reducer.Financial.Im(12, 12), 4)
    End Sub

    <Fact>
    Sub PayoffCountsThePaymentsFromAnAprOrAMonthlyRate()
        ' At 12% APR the monthly rate is (1.12)^(1/12) - 1 ≈ 0.009489, giving -ln(1 - 0.09489) /
        ' ln(1.009489) ≈ 10.56. With False, the figures fit 0.12 taken as 1% a month, which gives
        ' 10.59.
        Assert.Equal(10.56, Debt_Reducer.Financial.Payoff(1000, 12, 100), 2)
        Assert.Equal(10.59, Debt_Reducer.Financial.Payoff(1000, 0.12, 100, False), 2)
        Assert.Equal(10, Debt_Reducer.Financial.Payoff(1000, 0, 100))
        ' A payment that only covers the interest never pays the debt off.
        Assert.True(Double.IsInfinity(Debt_Reducer.Financial.Payoff(1000, 0.12, 10, False)))
    End Sub

    <Fact>
    Sub SnIsTheFutureValueOfTheMonthlyPayments()
        ' 100 × ((1.01)^12 - 1) / 0.01 = 1268.25. At a zero rate the value is just 12 × 100.
        Assert.Equal(1268.25, CDbl(Debt_Reducer.Financial.Sn(100, 12, 0.01)), 2)
        Assert.Equal(1200, CDbl(Debt_Reducer.Financial.Sn(100, 12, 0)))
    End Sub

    <Fact>
    Sub AnIsThePresentValueOfTheMonthlyPayments()
        Assert.Equal(1125.51, CDbl(Debt_Reducer.Financial.An(100, 12, 0.01)), 2)
    End Sub
End Class

Public Class PolyalphabeticTests
    <Fact>
    Sub CipherAndDecipherShiftByTheKeyModulo36()
        Assert.Equal("1", Polyalphabetic.Cipher("H", "K"))
        Assert.Equal("H", Polyalphabetic.Decipher("1", "K"))
    End Sub

    <Fact>
    Sub EncodeKeepsNonAlphanumericsAndDecodeRestoresTheText()
        ' The short key repeats; "-" passes through but still uses up a key character.
        Assert.Equal("UP-LG", Polyalphabetic.Encode("ab-12", "KEY"))
        ' Decoding returns the letters in upper case.
        Assert.Equal("AB-12", Polyalphabetic.Decode("UP-LG", "KEY"))
    End Sub
End Class
