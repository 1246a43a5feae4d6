Public Class LicenseTests
    Inherits FormsTest

    Public Sub New()
        IO.File.Delete("License.Txt")
    End Sub

    <Fact>
    Sub AtStartWithNoLicenseMainIsDisabledAndTheLicenceWindowShowsTheProcessorID()
        Forms.Main.Show()

        Assert.False(Forms.Main.Enabled)
        Assert.True(Forms.LicenseForm.Visible)
        Assert.Equal(CPUID.GetCPUID(), Forms.LicenseForm.TextBoxCPUID.Text)
    End Sub

    <Fact>
    Sub WithNoLicenseDateMainCloses()
        Dim main = Forms.Main
        main.ValidateDate()

        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Sub RegisterWritesTheKeyAndRefusesAWrongOne()
        Forms.Main.ValidateLicense()
        Dim licence = Forms.LicenseForm
        licence.TextBoxCode.Text = "WRONG-KEY-1234"

        Dim messages = MessagesOf(Sub() licence.ButtonRegister.PerformClick())

        Assert.Equal({"Invalid License File"}, messages)
        Assert.Equal("WRONG-KEY-1234" & Environment.NewLine, IO.File.ReadAllText("License.Txt"))
        Assert.True(licence.IsDisposed)
        Assert.False(Forms.Main.Enabled)
        Assert.True(Forms.LicenseForm.Visible)
        IO.File.Delete("License.Txt")
    End Sub
End Class
