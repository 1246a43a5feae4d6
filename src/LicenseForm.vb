Public Class LicenseForm

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
        ' Closing this window also closes Main, not just itself.
        Main.Close()
    End Sub

    Private Sub LicenseForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filled on every load; the box is read-only.
        TextBoxCPUID.Text = CPUID.GetCPUID()
    End Sub
End Class
