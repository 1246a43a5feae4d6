''' <summary>
''' Builds a month-by-month repayment schedule for the debts in the Main form's Debts table, shows
''' it in a grid, and offers buttons that open the graph and savings forms or copy the schedule into
''' Excel. On load it ranks the debts by APR or by term and writes each rank into the debt's Order
''' column. It then fills three tables in this form's DataSet: Payments, Payoff (balances when freed
''' and extra payments roll to the top-ranked debt) and Original (balances when each debt keeps its
''' own payment). Both plans run until the summed balance is zero or less, and their month counts
''' and repaid totals go to text boxes for comparison. OB and OB2 hold the running Payoff and
''' Original totals during those loops.
''' </summary>
Public Class PaymentSchedule

    Public OB As Double
    Public OB2 As Double

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub PaymentSchedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Debt As System.Int64
        Dim i As Integer, j As Integer, k As Integer, N As Integer
        Dim a As Integer, d As Integer, e2 As Integer
        Dim NCP As System.Int64, NCP2 As System.Int64
        Dim IR() As Double
        Dim BB() As Double
        Dim BB2() As Double
        Dim RC() As Double
        Dim RC2() As Double
        Dim PUP() As Double
        Dim Row As DataRow
        Dim Row2 As DataRow
        Dim Row4 As DataRow
        Dim TR As Double
        Dim IP() As Double, ib As Integer
        Dim ih As Integer, PaymentIndex As System.Int64


        ' Every debt starts at -1, and the ranking loops assign only rows still at -1, so rows
        ' with equal keys each get a distinct rank. If neither option is checked, all debts stay
        ' at -1.
        For i = 0 To Main.RowCount - 1

            Main.DataSet.Tables("Debts").Rows(i).Item("Order") = -1

        Next i


        ' Highest APR first. The APRs are sorted descending, and each rank ib goes to the first
        ' unranked row with that APR. For APRs 18, 24, 18 the sorted list is 24, 18, 18, so row 1
        ' gets 0, row 0 gets 1 and row 2 gets 2.
        If Main.RadioButton1.Checked Then
            ReDim IP(Main.RowCount - 1)
            For ib = 0 To Main.RowCount - 1
                IP(ib) = Main.DataSet.Tables("Debts").Rows(ib).Item("APR")
            Next ib
            Array.Sort(IP)
            Array.Reverse(IP)
            For ib = 0 To Main.RowCount - 1
                For ih = 0 To Main.RowCount - 1
                    If Main.DataSet.Tables("Debts").Rows(ih).Item("APR") = IP(ib) And Main.DataSet.Tables("Debts").Rows(ih).Item("Order") = -1 Then
                        Main.DataSet.Tables("Debts").Rows(ih).Item("Order") = ib
                        Exit For
                    End If
                Next ih
            Next ib

        ElseIf Main.RadioButton2.Checked Then
            ' Shortest term first, ranked the same way but with terms sorted ascending. Terms 36
            ' and 12 give the second debt rank 0.
            ReDim IP(Main.RowCount - 1)
            For ib = 0 To Main.RowCount - 1
                IP(ib) = Main.DataSet.Tables("Debts").Rows(ib).Item("Term")
            Next ib
            Array.Sort(IP)
            For ib = 0 To Main.RowCount - 1
                For ih = 0 To Main.RowCount - 1
                    If Main.DataSet.Tables("Debts").Rows(ih).Item("Term") = IP(ib) And Main.DataSet.Tables("Debts").Rows(ih).Item("Order") = -1 Then
                        Main.DataSet.Tables("Debts").Rows(ih).Item("Order") = ib
                        Exit For
                    End If
                Next ih
            Next ib

        End If

        ' Columns are rebuilt on each load to match the current debts: Payment and Total first,
        ' then one column per debt, titled by the debt's first field or "Debt n" when that field
        ' is null.
        DataGridView2.Columns.Clear()

        DataSet.Tables("Payments").Columns.Clear()
        DataSet.Tables("Payoff").Columns.Clear()
        DataSet.Tables("Original").Columns.Clear()

        DataSet.Tables("Payments").Columns.Add("Payment", System.Type.GetType("System.Int64"))
        DataSet.Tables("Payoff").Columns.Add("Payment", System.Type.GetType("System.Int64"))
        DataSet.Tables("Original").Columns.Add("Payment", System.Type.GetType("System.Int64"))

        DataSet.Tables("Payments").Columns.Add("Total", System.Type.GetType("System.String"))
        DataSet.Tables("Payoff").Columns.Add("Total", System.Type.GetType("System.String"))
        DataSet.Tables("Original").Columns.Add("Total", System.Type.GetType("System.String"))

        For Debt = 0 To Main.RowCount - 1
            If IsDBNull(Main.DataSet.Tables("Debts").Rows(Debt).Item(0)) Then
                DataSet.Tables("Payments").Columns.Add("Debt " & Debt + 1, System.Type.GetType("System.String"))
                DataSet.Tables("Payoff").Columns.Add("Debt " & Debt + 1, System.Type.GetType("System.String"))
                DataSet.Tables("Original").Columns.Add("Debt " & Debt + 1, System.Type.GetType("System.String"))
            Else
                DataSet.Tables("Payments").Columns.Add(Main.DataSet.Tables("Debts").Rows(Debt).Item(0), System.Type.GetType("System.String"))
                DataSet.Tables("Payoff").Columns.Add(Main.DataSet.Tables("Debts").Rows(Debt).Item(0), System.Type.GetType("System.String"))
                DataSet.Tables("Original").Columns.Add(Main.DataSet.Tables("Debts").Rows(Debt).Item(0), System.Type.GetType("System.String"))

            End If

        Next Debt


        DataGridView2.AutoGenerateColumns = True
        ' Bound again, since Mono builds no columns when AutoGenerateColumns turns True.
        DataGridView2.DataMember = ""
        DataGridView2.DataMember = "Payments"
        DataGridView2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        DataGridView2.Refresh()

        ' Arrays are indexed like the table columns, so debt i sits at slot i + 2 and lines up
        ' with Row.Item(i + 2). Slots 0 and 1 hold no debt.
        ReDim IR(Main.RowCount + 2)
        ReDim BB(Main.RowCount + 2)
        ReDim BB2(Main.RowCount + 2)
        ReDim RC(Main.RowCount + 2)
        ReDim RC2(Main.RowCount + 2)
        ReDim PUP(Main.RowCount + 2)

        Row = DataSet.Tables("Payments").NewRow()
        Row.Item(0) = 0
        Row.Item(1) = 0

        For i = 0 To Main.RowCount - 1
            Row.Item(i + 2) = Main.DataSet.Tables("Debts").Rows(i).Item("Payment")
            Row.Item(1) = Format(CStr(CDbl(Row.Item(1)) + CDbl(Row.Item(i + 2))), "Currency")
            IR(i + 2) = Main.DataSet.Tables("Debts").Rows(i).Item("Interest")
            RC(i + 2) = Row.Item(i + 2)
            RC2(i + 2) = Row.Item(i + 2)
            PUP(i + 2) = Main.DataSet.Tables("Debts").Rows(i).Item("Order")

        Next i

        ' The extra amount goes only to the debt ranked 0, so with neither ranking option chosen
        ' no debt receives it. RC2 never gets it, so the Original plan uses the bare payments.
        If Main.AddAmount.Text <> "" Then
            For i = 0 To Main.RowCount - 1
                If PUP(i + 2) = 0 Then
                    RC(i + 2) = RC(i + 2) + Main.AddAmount.Text
                    Row.Item(i + 2) += CDbl(Main.AddAmount.Text)
                End If
            Next i
        End If

        DataSet.Tables("Payments").Rows.Add(Row)



        DataGridView2.Update()

        '*****************************************

        Row2 = DataSet.Tables("Payoff").NewRow()
        Row2.Item(0) = 0
        Row2.Item(1) = 0

        For i = 0 To Main.RowCount - 1
            Row2.Item(i + 2) = Main.DataSet.Tables("Debts").Rows(i).Item("Amount")
            Row2.Item(1) = Format(CStr(CDbl(Row2.Item(1)) + CDbl(Row2.Item(i + 2))), "Currency")
            BB(i + 2) = Row2.Item(i + 2)

        Next i

        ' Total holds a currency string. Assigning it to a Double relies on implicit conversion
        ' and yields the summed starting balance that drives the loop below.
        OB = Row2.Item(1)
        DataSet.Tables("Payoff").Rows.Add(Row2)

        '********************************************************
        Row4 = DataSet.Tables("Original").NewRow()
        Row4.Item(0) = 0
        Row4.Item(1) = 0

        For i = 0 To Main.RowCount - 1
            Row4.Item(i + 2) = Main.DataSet.Tables("Debts").Rows(i).Item("Amount")
            Row4.Item(1) = Format(CStr(CDbl(Row4.Item(1)) + CDbl(Row4.Item(i + 2))), "Currency")
            BB2(i + 2) = Row4.Item(i + 2)

        Next i
        OB2 = Row4.Item(1)
        DataSet.Tables("Original").Rows.Add(Row4)
        '*********************************************


        NCP = 1
        ' Clearing drops the period-0 row just added, so Payments holds only simulated months from
        ' 1 on. The raised payments survive in RC, and Payoff and Original keep their period-0
        ' balance rows.
        DataSet.Tables("Payments").Rows.Clear()
        While OB > 0

            Row2 = DataSet.Tables("Payoff").NewRow()
            Row = DataSet.Tables("Payments").NewRow()


            Row2.Item(0) = NCP
            Row2.Item(1) = 0

            Row.Item(0) = NCP
            Row.Item(1) = 0

            For i = 2 To Main.RowCount + 1

                ' When a payment is more than the balance plus interest, it is cut to the payoff
                ' amount and the surplus goes to the lowest-ranked debt still owing more than its
                ' payment. For example, a balance of 30 at 0.01 with a payment of 100 pays 30.30
                ' and passes 69.70 on. The raised payment stays in place for later months, so
                ' freed payments roll forward. When no debt still owes more than its payment, the
                ' surplus goes to slot 0, which no debt uses. When the debt that takes it was
                ' checked earlier this month, the check goes back to that debt to cap it too.
                If RC(i) > BB(i) * (1 + IR(i)) Then

                    TR = RC(i) - BB(i) * (1 + IR(i))
                    RC(i) = BB(i) * (1 + IR(i))
                    N = 0
                    a = Main.RowCount
                    For j = 2 To Main.RowCount + 1
                        ' Picks the debt with the smallest Order whose balance before interest
                        ' still exceeds its current payment. When nothing is ranked, every Order
                        ' is -1, so the first such debt in table order wins.
                        If PUP(j) < a And BB(j) - RC(j) > 0 Then
                            N = j
                            a = PUP(j)
                        End If
                    Next j

                    RC(N) = RC(N) + TR
                    If N > 0 And N < i Then i = N - 1
                End If
            Next i

            For k = 2 To Main.RowCount + 1
                ' The new balance is the old balance plus one period of interest minus the
                ' payment; for example, 1000 at 0.01 paying 100 gives 910.00. It is stored as a
                ' currency string and read back into BB, so each balance is rounded to displayed
                ' cents before the next month.
                Row2.Item(k) = Format(BB(k) * (1 + IR(k)) - RC(k), "Currency")
                Row2.Item(1) = Format(CDbl(Row2.Item(1)) + Row2.Item(k), "Currency")
                BB(k) = Row2.Item(k)
                Row.Item(k) = Format(RC(k), "Currency")
                Row.Item(1) = Format(CDbl(Row.Item(1)) + Row.Item(k), "Currency")
            Next k

            ' The row total is the loop's stop test. A capped final payment leaves each balance at
            ' 0, which ends the loop.
            OB = Row2.Item(1)
            DataSet.Tables("Payoff").Rows.Add(Row2)
            DataSet.Tables("Payments").Rows.Add(Row)

            NCP = NCP + 1
            DataGridView2.Refresh()
        End While
        '*******************************************************************************

        NCP2 = 1
        ' Same monthly step for the Original plan, except that a payment above the payoff amount
        ' is only cut down. The surplus is dropped, so nothing rolls over to other debts.
        While OB2 > 0

            Row4 = DataSet.Tables("Original").NewRow()
            Row4.Item(0) = NCP2
            Row4.Item(1) = 0

            For d = 2 To Main.RowCount + 1
                If RC2(d) > BB2(d) * (1 + IR(d)) Then
                    RC2(d) = BB2(d) * (1 + IR(d))
                End If
            Next d

            For e2 = 2 To Main.RowCount + 1
                Row4.Item(e2) = Format(BB2(e2) * (1 + IR(e2)) - RC2(e2), "Currency")
                Row4.Item(1) = Format(CDbl(Row4.Item(1)) + Row4.Item(e2), "Currency")
                BB2(e2) = Row4.Item(e2)
            Next e2
            OB2 = Row4.Item(1)

            DataSet.Tables("Original").Rows.Add(Row4)

            NCP2 = NCP2 + 1

        End While

        ' Each count is reduced by one because both tables keep their period-0 starting row.
        TextBoxPayments1.Text = DataSet.Tables("Original").Rows.Count - 1
        TextBoxPayments2.Text = DataSet.Tables("Payoff").Rows.Count - 1

        Dim TotalOriginal As Double
        Dim TotalPayoff As Double
        TotalOriginal = 0
        TotalPayoff = 0

        ' The Original repaid total comes from each debt's payment times its term, not from the
        ' simulated Original table. The loop reuses Row as its iteration variable.
        For Each Row In Main.DataSet.Tables("Debts").Rows
            TotalOriginal += (Row.Item("Payment") * Row.Item("Term"))
        Next


        For PaymentIndex = 0 To DataSet.Tables("Payments").Rows.Count - 1

            ' Each Total is a currency string, summed through implicit conversion to Double.
            TotalPayoff += DataSet.Tables("Payments").Rows(PaymentIndex).Item("Total")

        Next

        TextBoxRepaid1.Text = Format(TotalOriginal, "Currency")
        TextBoxRepaid2.Text = Format(TotalPayoff, "Currency")

    End Sub

    Private Sub ButtonGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGraph.Click
        Graphs.Show()
    End Sub

    Private Sub ButtonExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExcel.Click

        Dim i As Integer, j As Integer

        ' Excel is started through COM with CreateObject, so it must be installed. The workbook is
        ' filled cell by cell and left open and unsaved for the user.
        Dim app As Excel.Application = CreateObject("Excel.Application")
        Dim book As Excel.Workbook = app.Workbooks.Add
        Dim sheet As Excel.Worksheet = book.Worksheets("Sheet1")

        sheet.Name = "Payments"

        For j = 0 To DataSet.Tables("Payments").Columns.Count - 1
            ' Excel cells are 1-based, so headers go in row 1 and data starts in row 2, with table
            ' column j written to cell column j + 1.
            sheet.Cells(1, j + 1) = DataSet.Tables("Payments").Columns(j).ColumnName
        Next

        For i = 0 To DataSet.Tables("Payments").Rows.Count - 1
            For j = 0 To DataSet.Tables("Payments").Columns.Count - 1
                sheet.Cells(i + 2, j + 1) = DataSet.Tables("Payments").Rows(i).Item(j)
            Next
        Next

        app.Visible = True

    End Sub

    Private Sub ButtonSavings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSavings.Click
        Savings.Show()
    End Sub

End Class
