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

    Private Sub ButtonRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRegister.Click
        Dim FolderPath As String
        FolderPath = System.AppDomain.CurrentDomain.GetData("DataDirectory") & "License.Txt"
        Dim LicenseWriter As IO.StreamWriter = New IO.StreamWriter(FolderPath)
        'Write the Key as the one line of the License.txt file
        LicenseWriter.WriteLine(TextBoxCode.Text)
        LicenseWriter.Close()
        Me.Close()
        ' Main is given back and checks the new Key as at start.
        Main.Enabled = True
        Main.WindowState = FormWindowState.Normal
        Main.ValidateLicense()
    End Sub
End Class
