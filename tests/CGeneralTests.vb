Imports System.Globalization
Imports System.Threading
Imports FentaRo

''' <summary>
''' CGeneral's date helpers; no window calls them. The program runs in the machine's culture, so
''' GetZodiak is also tried in Indonesian, which writes the day first.
''' </summary>
Public Class CGeneralTests

    <Fact>
    Public Sub GetZodiakTakesTheDayWhateverTheCultureAndTime()
        Dim Culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            Thread.CurrentThread.CurrentCulture = New CultureInfo("id-ID")
            Assert.Equal("Scorpio", CGeneral.GetZodiak(New Date(1990, 11, 1)))
            Assert.Equal("Sagitarius", CGeneral.GetZodiak(New Date(1990, 12, 21, 10, 0, 0)))
            Assert.Equal("Capricorn", CGeneral.GetZodiak(New Date(1990, 12, 31, 10, 0, 0)))
            Assert.Equal("Capricorn", CGeneral.GetZodiak(New Date(1991, 1, 19, 10, 0, 0)))
        Finally
            Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub

    <Fact>
    Public Sub GetAgeCountsOnlyCompletedYearsMonthsAndDays()
        Assert.Equal("0 Tahun 0 Bulan 1 Hari", CGeneral.GetAge(New Date(2000, 12, 31), New Date(2001, 1, 1)))
        Assert.Equal("0 Tahun 11 Bulan 30 Hari", CGeneral.GetAge(New Date(2000, 1, 2), New Date(2001, 1, 1)))
        Assert.Equal("10 Tahun 2 Bulan 3 Hari", CGeneral.GetAge(New Date(1990, 3, 10), New Date(2000, 5, 13)))
    End Sub
End Class
