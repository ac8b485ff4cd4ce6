Imports System.Globalization
Imports System.Threading

Public Class UtilitiesTests
    <Fact>
    Public Sub StandardDateRoundTripsWithAndWithoutTime()
        ' The expected string puts the day before the month, both zero-padded: 5 March 2024
        ' becomes "05/03/2024".
        Assert.Equal("05/03/2024 07:08:09", Dorvator.Utilities.Date.ConvertToStandard(New Date(2024, 3, 5, 7, 8, 9)))
        ' A value whose time of day is zero is expected to drop the time part entirely.
        Assert.Equal("05/03/2024", Dorvator.Utilities.Date.ConvertToStandard(New Date(2024, 3, 5)))
        Assert.Equal(New Date(2024, 3, 5, 7, 8, 9), Dorvator.Utilities.Date.ConvertFromStandard("05/03/2024 07:08:09"))
        Assert.Equal(New Date(2024, 3, 5), Dorvator.Utilities.Date.ConvertFromStandard("05/03/2024"))
    End Sub

    <Fact>
    Public Sub StandardNumberFormatIgnoresTheCulture()
        ' The culture is saved and restored in Finally so the German culture does not leak into
        ' later tests on this thread.
        Dim Saved As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            ' de-DE uses a comma as its decimal separator, so getting "8.25" back shows the
            ' culture is ignored.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
            Assert.Equal("8.25", Dorvator.Globalization.Number.ToStandardFormat(8.25F))
            Assert.Equal("-3.5", Dorvator.Globalization.Number.ToStandardFormat(-3.5F))
            Assert.Equal(12.5F, Dorvator.Globalization.Number.FromStandardFormat("12.5"))
            Assert.Equal(-0.75F, Dorvator.Globalization.Number.FromStandardFormat("-0.75"))
        Finally
            Thread.CurrentThread.CurrentCulture = Saved
        End Try
    End Sub
End Class
