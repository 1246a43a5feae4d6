Public Class Savings


    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Text boxes convert implicitly, so empty or non-numeric age, retirement age or rate input
    ''' raises a conversion error.
    ''' </summary>
    Private Sub ButtonCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalculate.Click

        'Calculate the number of years to save
        'Subtract amount of payment from annual savings
        'Take the difference of saving years and age for years to save
        'Multiply years to save by 12
        Dim IRate
        Dim J As Integer
        Dim NumSaveMonths
        Dim TotalPayment As Double
        Dim NumSaveYears As Double

        'Number of years to save is the retirement age minus the age
        NumSaveYears = TextBoxRAge.Text - TextBoxAge.Text

        'Reduce the number of years based on the number
        'of months to pay off the debt. There is 12 months in 1 year
        NumSaveYears = NumSaveYears - (PaymentSchedule.DataSet.Tables("Payments").Rows.Count / 12)
        ' Each Payments row counts as one payoff month: ages 40 and 65 with 30 rows give 22.5
        ' years, or 270 months.
        NumSaveMonths = NumSaveYears * 12
        TextBoxSaveN.Text = NumSaveMonths

        'Calculate the total amount to save per month
        TotalPayment = 0
        ' Columns before index 2 are skipped and only the first row is summed; with no payments
        ' the total stays zero.
        If PaymentSchedule.DataSet.Tables("Payments").Rows.Count > 0 Then
            For J = 2 To PaymentSchedule.DataSet.Tables("Payments").Columns.Count - 1
                TotalPayment += PaymentSchedule.DataSet.Tables("Payments").Rows(0).Item(J)
            Next J
        End If
        TextBoxPayment.Text = Format(TotalPayment, "Currency")

        'Calculate the total saving at retirement 
        'Convert interest rate to decimal form by dividing by 100
        'Divide interest rate by 12 to convert to monthly rate
        IRate = Financial.Im(TextBoxAPR.Text, 12)
        TextBoxSavings.Text = Format(Financial.Sn(TotalPayment, NumSaveMonths, (IRate / 12)), "Currency")

    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click

        'Print the form
        FormUtilities.PrintForm(Me, 70, 70)

    End Sub
End Class
