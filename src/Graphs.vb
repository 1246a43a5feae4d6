' Draws the Original and Payoff tables of PaymentSchedule.DataSet as two series of one chart when
' the form loads. The buttons close the form or print it through PrintForm, with the form image
' offset by 70 in each direction.
Imports SoftwareFX.ChartFX.Lite
Public Class Graphs

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Close()

    End Sub

    Private Sub Graphs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With Chart1
            ' Series 0 holds Original and series 1 holds Payoff. The point count comes from the
            ' longer of the two, and each Payment value is used as the point index.
            .OpenData(COD.Values, 2, Math.Max(PaymentSchedule.DataSet.Tables("Original").Rows.Count, PaymentSchedule.DataSet.Tables("Payoff").Rows.Count) - 1)
            Dim dr As DataRow
            For Each dr In PaymentSchedule.DataSet.Tables("Original").Rows
                ' Rows with a zero Total are skipped, so no point for that Payment is written in
                ' either loop.
                If dr("Total") = 0 Then
                    Continue For
                End If
                Chart1.Value(0, dr("Payment")) = dr("Total")
            Next
            Dim dp As DataRow
            For Each dp In PaymentSchedule.DataSet.Tables("Payoff").Rows
                If dp("Total") = 0 Then
                    Continue For
                End If
                Chart1.Value(1, dp("Payment")) = dp("Total")
            Next
            ' Closes the data session opened with OpenData above.
            .CloseData(COD.Values)
        End With
        ' Both axes are pinned to start at zero.
        Chart1.AxisX.Min = 0
        Chart1.AxisY.Min = 0
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        PrintForm(Me, 70, 70)
    End Sub

End Class
