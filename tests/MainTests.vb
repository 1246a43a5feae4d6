''' <summary>
''' Tests Main's Calculate button and its currency formatting, with rows entered straight into the
''' Debts table.
''' </summary>
Public Class MainTests
    Inherits FormsTest

    <Fact>
    Sub CalculateFillsTermsAndOpensTheSchedule()
        Calculate(Visa, Car)

        Dim visaRow As DataRow = Forms.Main.DataSet.Tables("Debts").Rows(0)
        ' 0.0139 is the monthly rate that compounds to 18% a year, (1.18)^(1/12) - 1 ≈ 0.01389.
        ' The term is then -ln(1 - 1000 × 0.01389 / 100) / ln(1.01389) ≈ 10.84.
        Assert.Equal(0.0139, CDbl(visaRow("Interest")), 4)
        Assert.Equal(10.84, CDbl(visaRow("Term")), 2)
        With Forms.PaymentSchedule
            Assert.True(.Visible)
            Assert.Equal("$6,428.45", .TextBoxRepaid1.Text)
            Assert.Equal("27", .TextBoxPayments1.Text)
            Assert.Equal("$6,387.48", .TextBoxRepaid2.Text)
            Assert.Equal("22", .TextBoxPayments2.Text)
        End With
    End Sub

    ''' <summary>
    ''' The first case leaves APR empty. The second pays $10 a month, which is under the roughly
    ''' $13.89 of monthly interest on $1,000.
    ''' </summary>
    <Theory>
    <InlineData(Nothing, "100")>
    <InlineData(18, "10")>
    Sub CalculateWithAFieldLeftEmptyOrAPaymentUnderTheInterestSaysMissingValues(ByVal APR As Object, ByVal Payment As String)
        ' APR comes in as Object so that Nothing can become DBNull.Value, the empty cell.
        Dim messages = MessagesOf(Sub() Calculate(New Object() {"Visa", "1000", If(APR, DBNull.Value), Payment}))

        Assert.Equal({"Missing Values"}, messages)
        Assert.Empty(Application.OpenForms.OfType(Of PaymentSchedule))
    End Sub

    <Fact>
    Sub AmountsAreFormattedAsCurrency()
        Forms.Main.AddAmount.Text = "50"
        Raise(Forms.Main.AddAmount, "Leave")
        Forms.Main.DataSet.Tables("Debts").Rows.Add(Visa)
        Raise(Forms.Main.DataGridView1, "SelectionChanged")

        Assert.Equal("$50.00", Forms.Main.AddAmount.Text)
        Assert.Equal("$1,000.00", Forms.Main.DataSet.Tables("Debts").Rows(0)("Amount"))
        Assert.Equal("$100.00", Forms.Main.DataSet.Tables("Debts").Rows(0)("Payment"))
    End Sub
End Class
