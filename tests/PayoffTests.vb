Public Class PayoffTests
    Inherits FormsTest

    Private Shared ReadOnly Card() As Object = {"Card", "2000", 20, "100"}
    Private Shared ReadOnly Store() As Object = {"Store", "1000", 20, "100"}
    Private Shared ReadOnly Loan() As Object = {"Loan", "500", 6, "100"}

    <Theory>
    <InlineData(True, "0,1,2")>
    <InlineData(False, "2,1,0")>
    Sub TheChosenOptionRanksTheDebts(ByVal HighestInterest As Boolean, ByVal Orders As String)
        Forms.Main.RadioButton1.Checked = HighestInterest
        Forms.Main.RadioButton2.Checked = Not HighestInterest
        Calculate(Card, Store, Loan)

        Assert.Equal(Orders, String.Join(",", Column(Forms.Main.DataSet.Tables("Debts"), "Order")))
    End Sub

    <Fact>
    Sub TheExtraAmountAndFreedPaymentsGoToTheDebtRanked0()
        Forms.Main.AddAmount.Text = "50"
        Calculate(Card, Loan)

        Dim payments = Forms.PaymentSchedule.DataSet.Tables("Payments")
        Assert.Equal("$150.00", payments.Rows(0)("Card"))
        Assert.Equal("$100.00", payments.Rows(0)("Loan"))
        ' The loan is paid off in month 6, and its payment then goes to the card as well.
        Assert.Equal("$250.00", payments.Rows(6)("Card"))
    End Sub

    <Fact>
    Sub TheLastPaymentDoesNotOverpay()
        Calculate(Visa, Car)

        Dim payoff = Forms.PaymentSchedule.DataSet.Tables("Payoff").Rows.Cast(Of DataRow)
        Assert.Equal("$0.00", payoff.Last()("Total"))
        Assert.All(payoff.SelectMany(Function(r) r.ItemArray.Skip(1)), Sub(b) Assert.True(CDbl(b) >= 0))
        Assert.True(CDbl(Forms.PaymentSchedule.TextBoxRepaid2.Text) < CDbl(Forms.PaymentSchedule.TextBoxRepaid1.Text))
    End Sub

    <Fact>
    Sub FreedPaymentsAreCappedOnADebtCheckedEarlierThatMonth()
        ' The card, ranked 0 but second in the table, is paid off in month 1 and passes its
        ' surplus to the store, which was checked first and now owes less than it is given.
        Calculate({"Store", "120", 6, "100"}, {"Card", "50", 20, "100"})

        Dim payoff = Forms.PaymentSchedule.DataSet.Tables("Payoff")
        Assert.Equal({"$0.00", "$0.00", "$0.00"}, payoff.Rows(1).ItemArray.Skip(1).Select(Function(b) CStr(b)))
        Assert.Equal("$171.35", Forms.PaymentSchedule.DataSet.Tables("Payments").Rows(0)("Total"))
    End Sub
End Class
