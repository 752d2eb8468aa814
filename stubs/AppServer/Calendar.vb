' Stand-in for the application server's business calendar: working days are Monday to Friday.
''' <summary>Business dates and rounding as the stand-in answers them.</summary>
Public Module Calendar

    ''' <summary>
    ''' The business date of the cycle: the BizDate of its _aaAAACycleSdf row (today when none),
    ''' or the next working day where that day falls on a weekend, moved by offset working days
    ''' (-1 the last business date).
    ''' </summary>
    Public Function BizDate(ByVal cycle As Integer, ByVal offset As Integer) As Date
        Dim text As String = If(Store.Find("BoBizDate", "_aaAAACycleSdf", "qCycle", cycle.ToString()), "")
        Dim day As Date = If(text = "", Date.Today, CDate(Store.ToType(text, GetType(Date))))
        Return AddWorkDays(AddWorkDays(day, 0), offset)
    End Function

    ''' <summary>The date moved by that many working days (0: the date itself, or the next working day).</summary>
    Public Function AddWorkDays(ByVal day As Date, ByVal days As Integer) As Date
        Dim result As Date = day.Date
        Dim stepDays As Integer = If(days < 0, -1, 1)
        For i As Integer = 1 To Math.Abs(days)
            result = result.AddDays(stepDays)
            Do While IsWeekend(result)
                result = result.AddDays(stepDays)
            Loop
        Next
        Do While IsWeekend(result)
            result = result.AddDays(1)
        Loop
        Return result
    End Function

    ''' <summary>The day a corporate event takes its holdings on: the last business day before the
    ''' ex-date for holding basis 0 (T-1), else the ex-date itself (T).</summary>
    Public Function HoldingDate(ByVal exDate As Date, ByVal basis As Integer) As Date
        Return If(basis = 0, AddWorkDays(exDate, -1), exDate)
    End Function

    ''' <summary>Rounds to the decimal places: option 1 rounds up, 2 rounds down, else half away from zero.</summary>
    Public Function Round(ByVal amount As Decimal, ByVal decimals As Integer, ByVal roundOption As Integer) As Decimal
        Dim factor As Decimal = CDec(Math.Pow(10, Math.Max(0, decimals)))
        Select Case roundOption
            Case 1
                Return Math.Ceiling(amount * factor) / factor
            Case 2
                Return Math.Floor(amount * factor) / factor
            Case Else
                Return Math.Round(amount, Math.Max(0, decimals), MidpointRounding.AwayFromZero)
        End Select
    End Function

    ''' <summary>
    ''' The years from one date to another on the day-count basis the screens number as Excel does
    ''' (0 US 30/360, 1 actual/actual, 2 actual/360, 3 actual/365, 4 European 30/360): on actual/actual
    ''' the days over 366 where the span holds a 29 February (or lies in one leap year), else 365,
    ''' and over the average year of the years it touches where it runs past a year.
    ''' </summary>
    Public Function YearFraction(ByVal fromDate As Date, ByVal toDate As Date, ByVal basis As Integer) As Double
        Dim days As Double = (toDate.Date - fromDate.Date).TotalDays
        Select Case basis
            Case 0, 4 : Return Services.RadarBondService.DayCount(fromDate.Date, toDate.Date, basis) / 360
            Case 2 : Return days / 360
            Case 3 : Return days / 365
        End Select
        Dim years As IEnumerable(Of Integer) = Enumerable.Range(fromDate.Year, Math.Max(1, toDate.Year - fromDate.Year + 1))
        If toDate.Date <= fromDate.Date.AddYears(1) Then
            Dim leap As Boolean = (fromDate.Year = toDate.Year AndAlso Date.IsLeapYear(fromDate.Year)) OrElse
                years.Any(Function(y) Date.IsLeapYear(y) AndAlso New Date(y, 2, 29) >= fromDate.Date AndAlso New Date(y, 2, 29) <= toDate.Date)
            Return days / If(leap, 366, 365)
        End If
        Return days / years.Average(Function(y) If(Date.IsLeapYear(y), 366.0, 365.0))
    End Function

    Private Function IsWeekend(ByVal day As Date) As Boolean
        Return day.DayOfWeek = DayOfWeek.Saturday OrElse day.DayOfWeek = DayOfWeek.Sunday
    End Function

End Module
