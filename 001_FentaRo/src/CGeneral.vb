Public Class CGeneral
    ''' <summary>
    ''' One generator for every call: a new Random per call would be seeded from the system clock,
    ''' and calls within the same clock tick would return the same numbers.
    ''' </summary>
    Private Shared ReadOnly rnd As New System.Random

    ''' <summary>
    ''' The value runs from 0 to Integer.MaxValue - 1.
    ''' </summary>
    Public Shared ReadOnly Property GetRandomNumber() As Integer
        Get
            Return rnd.Next
        End Get
    End Property

    ''' <summary>
    ''' A StringLength of 0 or less gives an empty string.
    ''' </summary>
    Public Shared Function GetRandomString(Optional ByVal StringLength As Integer = 20) As String
        Dim res As String = "", charCode As Integer
        For i As Integer = 1 To StringLength
            ' 25 * NextDouble lies in [0, 25), and assigning it to an Integer rounds .5 to the
            ' nearest even number, giving codes 97 to 122 (a to z). For example, 0.5 gives 12.5,
            ' which rounds to 12, the letter m.
            charCode = 97 + 25 * rnd.NextDouble()
            res &= Chr(charCode)
        Next
        Return res
    End Function

    ''' <summary>
    ''' Returns the first code from 0 to 255 whose Chr equals Chars. Chr above 127 follows the
    ''' system ANSI code page. With no match, Nothing is returned, which is 0 as a Byte.
    ''' </summary>
    Public Shared Function FindByteNumberFromChar(ByVal Chars As Char) As Byte
        Dim al As New ArrayList
        Dim i As Integer = 0

        For i = 0 To 255
            al.Add(Chr(i))
            If al.Item(i) = Chars Then Return i
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Rounds up to one leading digit followed by zeros. 347 becomes 4 x 100 = 400, 950 becomes 10
    ''' x 100 = 1000, and 400 becomes 500.
    ''' </summary>
    Public Shared Function ClosestIntegerValue(ByVal Inputx As Long) As Long
        Dim i As Integer

        Dim InputString As String = CStr(Inputx)
        Dim InputLength As Integer = InputString.Length
        Dim AdditionalNumber As Integer
        AdditionalNumber = Mid(InputString, 1, 1) + 1

        Dim result As Long = 0
        result = AdditionalNumber
        For i = 1 To InputLength - 1
            result *= 10
        Next

        Return result
    End Function

    ''' <summary>
    ''' Row 0 is read first, so the table needs at least one row. Every value in the column must
    ''' convert to Long.
    ''' </summary>
    Public Shared Function MaxValue(ByVal dtx As DataTable, ByVal KolomIndeks As Integer) As Long
        Dim i As Integer

        Dim maxResult As Long = CLng(dtx.Rows(0).Item(KolomIndeks))
        For i = 0 To dtx.Rows.Count - 1
            If maxResult < dtx.Rows(i).Item(KolomIndeks) Then maxResult = CLng(dtx.Rows(i).Item(KolomIndeks))
        Next

        Return maxResult
    End Function

    ''' <summary>
    ''' Counts completed years, months and days: from 31 December to 1 January of the next year the
    ''' result is 0 Tahun 0 Bulan 1 Hari.
    ''' </summary>
    Public Shared Function GetAge(ByVal TanggalAwal As Date, ByVal TanggalAkhir As Date) As String
        ' DateDiff counts the month boundaries crossed, one more than the completed months when
        ' the end falls earlier in its month than the start did.
        Dim Bulan As Long = DateDiff(DateInterval.Month, TanggalAwal, TanggalAkhir)
        If DateAdd(DateInterval.Month, Bulan, TanggalAwal) > TanggalAkhir Then Bulan -= 1
        GetAge = CStr(Bulan \ 12) & " Tahun " _
       & CStr(Bulan Mod 12) & " Bulan " _
       & CStr(DateDiff(DateInterval.Day, DateAdd(DateInterval.Month, Bulan, TanggalAwal), TanggalAkhir)) & " Hari"
    End Function

    ''' <summary>
    ''' Dapat Zodiak berdasar tanggal lahir
    ''' </summary>
    ''' <param name="BirthDate">Tanggal Lahir</param>
    ''' <returns>Zodiac</returns>
    Public Shared Function GetZodiak(ByVal BirthDate As DateTime) As String
        Dim zscorpio1, zscorpio2, zsagitarious1, zsagitarious2, zcapricorn1, zcapricorn2, zcapricorn3, zcapricorn4 As String
        Dim zaquarius1, zaquarius2, zpisces1, zpisces2, zaries1, zaries2, ztaurus1, ztaurus2 As String
        Dim zgemini1, zgemini2, zcancer1, zcancer2, zleo1, zleo2, zvirgo1, zvirgo2, zlibra1, zlibra2 As String

        ' Boundaries are built in the birth year, so only month and day decide the sign. They are
        ' midnights, so the time of day is dropped from the birth date.
        Dim BirthYear As String = CStr(BirthDate.Year)
        BirthDate = BirthDate.Date

        zscorpio1 = BirthYear & "-10-23"
        zscorpio2 = BirthYear & "-11-21"

        zsagitarious1 = BirthYear & "-11-21"
        zsagitarious2 = BirthYear & "-12-21"

        zcapricorn1 = BirthYear & "-12-22"
        zcapricorn2 = BirthYear & "-12-31"
        zcapricorn3 = BirthYear & "-01-01"
        zcapricorn4 = BirthYear & "-01-19"
        zaquarius1 = BirthYear & "-01-20"
        zaquarius2 = BirthYear & "-02-17"

        zpisces1 = BirthYear & "-02-18"
        zpisces2 = BirthYear & "-03-19"

        zaries1 = BirthYear & "-03-20"
        zaries2 = BirthYear & "-04-19"
        ztaurus1 = BirthYear & "-04-20"
        ztaurus2 = BirthYear & "-05-19"

        zgemini1 = BirthYear & "-05-20"
        zgemini2 = BirthYear & "-06-20"
        zcancer1 = BirthYear & "-06-21"
        zcancer2 = BirthYear & "-07-21"

        zleo1 = BirthYear & "-07-22"
        zleo2 = BirthYear & "-08-22"
        zvirgo1 = BirthYear & "-08-23"
        zvirgo2 = BirthYear & "-09-21"

        zlibra1 = BirthYear & "-09-22"
        zlibra2 = BirthYear & "-10-22"

        ' The strings are year-month-day, which CDate reads the same in every culture. Ranges are
        ' tested in order, so 21 November, listed for both Scorpio and Sagittarius, returns Scorpio.
        If BirthDate >= CDate(zscorpio1) AndAlso BirthDate <= CDate(zscorpio2) Then
            Return "Scorpio"
        ElseIf BirthDate >= CDate(zsagitarious1) AndAlso BirthDate <= CDate(zsagitarious2) Then
            Return "Sagitarius"
        ElseIf (BirthDate >= CDate(zcapricorn1) AndAlso BirthDate <= CDate(zcapricorn2)) OrElse _
            (BirthDate >= CDate(zcapricorn3) AndAlso BirthDate <= CDate(zcapricorn4)) Then
            Return "Capricorn"
        ElseIf (BirthDate >= CDate(zaquarius1) AndAlso BirthDate <= CDate(zaquarius2)) Then
            Return "Aquarius"
        ElseIf (BirthDate >= CDate(zpisces1) AndAlso BirthDate <= CDate(zpisces2)) Then
            Return "Pisces"
        ElseIf (BirthDate >= CDate(zaries1) AndAlso BirthDate <= CDate(zaries2)) Then
            Return "Aries"
        ElseIf (BirthDate >= CDate(ztaurus1) AndAlso BirthDate <= CDate(ztaurus2)) Then
            Return "Taurus"
        ElseIf (BirthDate >= CDate(zgemini1) AndAlso BirthDate <= CDate(zgemini2)) Then
            Return "Gemini"
        ElseIf (BirthDate >= CDate(zcancer1) AndAlso BirthDate <= CDate(zcancer2)) Then
            Return "Cancer"
        ElseIf (BirthDate >= CDate(zleo1) AndAlso BirthDate <= CDate(zleo2)) Then
            Return "Leo"
        ElseIf (BirthDate >= CDate(zvirgo1) AndAlso BirthDate <= CDate(zvirgo2)) Then
            Return "Virgo"
        ElseIf (BirthDate >= CDate(zlibra1) AndAlso BirthDate <= CDate(zlibra2)) Then
            Return "Libra"
        End If

        ' This is reached only when no range matched, and the caller gets Nothing.
        Return Nothing
    End Function

End Class
