''' <summary>
''' A form for a table of debts: Calculate formats the Amount and Payment cells as currency, then
''' fills each row's Interest and Term and rejects rows whose payment cannot clear the interest
''' before PaymentSchedule is shown. On load, the form checks a license line against a value built
''' from CPUID.GetCPUID, and then an expiry date read from a second file. A failed license check
''' disables and minimizes the form and shows LicenseForm, while a failed date check closes it.
''' </summary>
Public Class Main
    Public RowCount As Long

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub ButtonCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalculate.Click
        FormatCurrency()
        Try
            ' RowCount is set before any row is processed, so it holds the full count even when a
            ' later row fails.
            RowCount = DataSet.Tables("Debts").Rows.Count
            Dim Row As DataRow
            For Each Row In DataSet.Tables("Debts").Rows
                ' The check below multiplies Amount by this stored value, so with Interest 0.01
                ' and Amount 1000, a payment of 10 or less throws.
                Row.Item("Interest") = Financial.Im(CDbl(Row.Item("APR")), 12) / 12
                Row.Item("Term") = Financial.Payoff(CDbl(Row.Item("Amount")), CDbl(Row.Item("APR")), CDbl(Row.Item("Payment")), True)
                ' A payment that does not cover the interest never pays the debt off.
                If CDbl(Row.Item("Amount")) > 0 And CDbl(Row.Item("Payment")) <= CDbl(Row.Item("Amount")) * Row.Item("Interest") Then Throw New ArithmeticException
            Next
        Catch
            ' The bare Catch takes a DBNull or text cast failure, any Financial error and the
            ' thrown ArithmeticException alike, and PaymentSchedule is then not shown.
            MsgBox("Missing Values")
            Exit Sub
        End Try
        PaymentSchedule.Show()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        FormatCurrency()
    End Sub

    ''' <summary>
    ''' Amount and Payment are overwritten with currency strings, which Calculate reads back through
    ''' CDbl. Null cells are skipped, so they stay null and make that CDbl fail.
    ''' </summary>
    Private Sub FormatCurrency()
        Dim Row As DataRow
        For Each Row In DataSet.Tables("Debts").Rows
            If Not IsDBNull(Row.Item("Amount")) Then
                Row.Item("Amount") = Format(Row.Item("Amount"), "Currency")
            End If
            If Not IsDBNull(Row.Item("Payment")) Then
                Row.Item("Payment") = Format(Row.Item("Payment"), "Currency")
            End If
        Next
    End Sub

    Private Sub ButtonSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Summary.Show()
    End Sub

    Private Sub ButtonGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Graphs.Show()
    End Sub

    ''' <summary>
    ''' This runs on every close, including the closes that ValidateDate triggers.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Web.OpenWeb("http://www.software-vendor.example")
    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The date check runs even when the license check has already failed.
        ValidateLicense()
        ValidateDate()
    End Sub

    ''' <summary>
    ''' Only the first line of License.Txt is compared. A mismatch or any exception, such as a
    ''' missing file, leaves the form open but disabled rather than closing it.
    ''' </summary>
    Public Sub ValidateLicense()
        Try
            Dim FolderPath As String
            FolderPath = System.AppDomain.CurrentDomain.GetData("DataDirectory") & "License.Txt"
            Dim LicenseReader As IO.StreamReader = New IO.StreamReader(FolderPath)
            'Read the contents of the License.txt file
            Dim LicenseNumber As String = LicenseReader.ReadLine
            LicenseReader.Close()
            If LicenseNumber = Polyalphabetic.Encode(CPUID.GetCPUID(), "LICENSE_KEY_PLACEHOLDER") Then
            Else
                MsgBox("Invalid License File")
                Me.Enabled = False
                Me.WindowState = FormWindowState.Minimized
                LicenseForm.Show()
            End If
        Catch
            Me.Enabled = False
            Me.WindowState = FormWindowState.Minimized
            LicenseForm.Show()
        End Try
    End Sub

    Public Sub ValidateDate()
        Dim TodayDateExact As Date = My.Computer.Clock.LocalTime
        ' The time of day is dropped, so the expiration day itself still passes the check below.
        Dim TodayDate As Date = TodayDateExact.Date
        Dim Expiration As Date
        Dim FolderPath As String
        Dim LicenseDate As String
        Try
            FolderPath = System.AppDomain.CurrentDomain.GetData("DataDirectory") & "LicenseDate.Txt"
            Dim LicenseReader As IO.StreamReader = New IO.StreamReader(FolderPath)
            'Read the contents of the LicenseDate.txt file
            LicenseDate = LicenseReader.ReadLine
            ' A line that does not decode to a valid date makes CDate throw, and the Catch closes
            ' the form.
            Expiration = CDate(Polyalphabetic.Decode(LicenseDate, "LICENSE_KEY_PLACEHOLDER"))
            If TodayDate <= Expiration Then
            Else
                Me.Close()
            End If
        Catch
            Me.Close()
        End Try
    End Sub

    Private Sub AddAmount_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAmount.Leave
        ' The text is reformatted each time focus leaves the AddAmount box.
        AddAmount.Text = Format(AddAmount.Text, "Currency")
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        FormUtilities.PrintForm(Me, 70, 70)
    End Sub

    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        Web.OpenWeb("http://www.software-vendor.example/software/help.html")
    End Sub

End Class
