''' <summary>
''' Tests the licence check that showing Main runs. xUnit builds a new instance for each test, so
''' the constructor's delete starts every test with no License.Txt. With no key file, Main stays
''' disabled behind the licence window, which shows the processor id.
''' </summary>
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
    Sub RegisterWritesEachKeyOverTheLastAndRefusesAWrongOne()
        IO.File.WriteAllText("License.Txt", "OLD-WRONG-KEY" & Environment.NewLine)
        Assert.Equal({"Invalid License File"}, MessagesOf(Sub() Forms.Main.Show()))

        For Each key In {"NEW-KEY-77", "WRONG-KEY-1234"}
            ' This is fetched again on each pass because registering disposes the licence window.
            ' The default form instance then gives a new one, which the refused key opens again.
            Dim licence = Forms.LicenseForm
            licence.TextBoxCode.Text = key

            Dim messages = MessagesOf(Sub() licence.ButtonRegister.PerformClick())

            Assert.Equal({"Invalid License File"}, messages)
            Assert.Equal(key & Environment.NewLine, IO.File.ReadAllText("License.Txt"))
            Assert.True(licence.IsDisposed)
            Assert.False(Forms.Main.Enabled)
            Assert.True(Forms.LicenseForm.Visible)
        Next
        IO.File.Delete("License.Txt")
    End Sub
End Class
