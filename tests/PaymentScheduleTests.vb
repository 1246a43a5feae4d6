''' <summary>
''' Tests the schedule window that Calculate opens for Visa and Car: its Payments grid, the graph,
''' the Excel export and the savings calculation. Each test enters the debts through Main, then
''' clicks the schedule's buttons and reads the tables in its DataSet.
''' </summary>
Public Class PaymentScheduleTests
    Inherits FormsTest

    <Fact>
    Sub ScheduleGridShowsThePayments()
        Calculate(Visa, Car)

        Dim grid = Forms.PaymentSchedule.DataGridView2
        Dim payments = Forms.PaymentSchedule.DataSet.Tables("Payments")
        ' The grid shows a Payment column, then a Total, then one column per debt in the order the
        ' debts were entered.
        Assert.Equal({"Payment", "Total", "Visa", "Car"}, grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        ' There are 22 rows, one per month, matching the 22 payments Main reports for this pair of
        ' debts.
        Assert.Equal(22, payments.Rows.Count)
        Assert.Equal(22, grid.Rows.Count)
        Assert.Equal(payments.Rows(0)("Total"), grid.Rows(0).Cells("Total").Value)
    End Sub

    <Fact>
    Sub GraphSetsTheOriginalAndPayoffBalances()
        Calculate(Visa, Car)
        Forms.PaymentSchedule.ButtonGraph.PerformClick()

        Dim chart = Forms.Graphs.Chart1
        Assert.True(Forms.Graphs.Visible)
        For Each series In {0, 1}
            ' Series 0 of the chart holds the Original table's totals and series 1 holds the
            ' Payoff table's.
            Dim totals = Column(Forms.PaymentSchedule.DataSet.Tables({"Original", "Payoff"}(series)), "Total")
            For p As Integer = 0 To totals.Count - 1
                If CDbl(totals(p)) <> 0 Then Assert.Equal(CDbl(totals(p)), chart.Value(series, p))
            Next
        Next
    End Sub

    <Fact>
    Sub ExportWritesThePaymentsTableToExcel()
        Calculate(Visa, Car)
        Dim output As New IO.StringWriter
        Dim stdout = Console.Out
        ' Making the Excel application visible writes each sheet to standard output, so the
        ' click's output is captured here. Finally restores the console even if the click throws.
        Console.SetOut(output)
        Try
            Forms.PaymentSchedule.ButtonExcel.PerformClick()
        Finally
            Console.SetOut(stdout)
        End Try

        Dim payments = Forms.PaymentSchedule.DataSet.Tables("Payments")
        Dim lines = output.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal("Payments", lines(0))
        Assert.Equal("Payment" & vbTab & "Total" & vbTab & "Visa" & vbTab & "Car", lines(1))
        ' The sheet name and the header row come before one line per payment.
        Assert.Equal(payments.Rows.Count + 2, lines.Length)
        Assert.Equal(String.Join(vbTab, payments.Rows(0).ItemArray), lines(2))
    End Sub

    <Fact>
    Sub SavingsFillsMonthsPaymentAndSavings()
        Calculate(Visa, Car)
        With SavingsFrom40To65At5Percent()
            ' 25 years less the 22 months of payments, saving the first month's $300.
            Assert.Equal("278", .TextBoxSaveN.Text)
            Assert.Equal("$300.00", .TextBoxPayment.Text)
            Assert.Equal("$154,384.28", .TextBoxSavings.Text)
        End With
    End Sub

    <Fact>
    Sub SavingsWithNoPaymentsToMakeSavesNothing()
        Calculate({"Paid", "0", 6, "100"})
        With SavingsFrom40To65At5Percent()
            ' With nothing to repay, all 300 months from age 40 to 65 are saved, and at $0 a month
            ' that gives $0.
            Assert.Equal("300", .TextBoxSaveN.Text)
            Assert.Equal("$0.00", .TextBoxPayment.Text)
            Assert.Equal("$0.00", .TextBoxSavings.Text)
        End With
    End Sub

    ''' <summary>
    ''' Opens Savings from the schedule and calculates it for ages 40 to 65 at 5%.
    ''' </summary>
    Private Function SavingsFrom40To65At5Percent() As Savings
        Forms.PaymentSchedule.ButtonSavings.PerformClick()
        With Forms.Savings
            .TextBoxAge.Text = "40"
            .TextBoxRAge.Text = "65"
            .TextBoxAPR.Text = "5"
            .ButtonCalculate.PerformClick()
        End With
        Return Forms.Savings
    End Function
End Class
