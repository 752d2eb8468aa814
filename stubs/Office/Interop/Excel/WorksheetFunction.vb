' Stand-in for Office automation (Excel): Microsoft.Office.Interop.Excel.WorksheetFunction, the worksheet
' functions the program calls, computed here: COUNTA, COUNTIF, VLOOKUP and the bond functions PRICE, YIELD,
' PRICEDISC, YIELDDISC (day count basis 0 US 30/360, 1 actual/actual, 2 actual/360, 3 actual/365, 4 European 30/360).
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Excel
    Public Class WorksheetFunction

        Private Shared Function CellsOf(rng As Range) As IEnumerable(Of KeyValuePair(Of Long, Object))
            Return rng.Sheet.Values.Where(
                Function(kv)
                    Dim r = 0, c = 0
                    Worksheet.SplitKey(kv.Key, r, c)
                    Return r >= rng.Row1 AndAlso r <= rng.Row2 AndAlso c >= rng.Col1 AndAlso c <= rng.Col2
                End Function)
        End Function

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDbl(a) = CDbl(b)
            Return String.Equals(a.ToString(), b.ToString(), StringComparison.OrdinalIgnoreCase)
        End Function

        Public Function CountA(ParamArray Args As Object()) As Double
            Dim n = 0
            For Each a In Args
                If TypeOf a Is Range Then
                    n += CellsOf(CType(a, Range)).Count()
                ElseIf a IsNot Nothing AndAlso Not TypeOf a Is System.Reflection.Missing Then
                    n += 1
                End If
            Next
            Return n
        End Function

        Public Function CountIf(Arg1 As Range, Arg2 As Object) As Double
            ' Arg2 is matched only by equality, with case ignored, whereas Excel's COUNTIF also
            ' takes comparisons such as ">5" and the wildcards * and ?.
            Return CellsOf(Arg1).Count(Function(kv) SameValue(kv.Value, Arg2))
        End Function

        ''' <summary>Exact match in the table's first column; the value of column Arg3 of that row.</summary>
        Public Function VLookup(Arg1 As Object, Arg2 As Range, Arg3 As Object, Optional Arg4 As Object = Nothing) As Object
            Dim used = Arg2.Sheet.UsedRange
            ' Arg4 is ignored and the match is always exact, whereas Excel defaults to an
            ' approximate match on a sorted first column and gives an error when Arg3 is beyond
            ' the table's width.
            For r = Arg2.Row1 To Math.Min(Arg2.Row2, used.Row2)
                If SameValue(Arg2.Sheet.GetValue(r, Arg2.Col1), Arg1) Then Return Arg2.Sheet.GetValue(r, Arg2.Col1 + CInt(Arg3) - 1)
            Next
            Throw New COMException("Unable to get the VLookup property of the WorksheetFunction class")
        End Function

        Public Function PriceDisc(Arg1 As Object, Arg2 As Object, Arg3 As Object, Arg4 As Object, Optional Arg5 As Object = Nothing) As Double
            ' No inputs are checked here, whereas Excel gives #NUM! for a discount or redemption
            ' of zero or less, or for a settlement that is not before maturity.
            Return CDbl(Arg4) * (1 - CDbl(Arg3) * YearFrac(CDate(Arg1), CDate(Arg2), Basis(Arg5)))
        End Function

        Public Function YieldDisc(Arg1 As Object, Arg2 As Object, Arg3 As Object, Arg4 As Object, Optional Arg5 As Object = Nothing) As Double
            Dim pr = CDbl(Arg3)
            Return (CDbl(Arg4) - pr) / pr / YearFrac(CDate(Arg1), CDate(Arg2), Basis(Arg5))
        End Function

        ''' <summary>PRICE(settlement, maturity, rate, yld, redemption, frequency, basis), per 100 face.</summary>
        Public Function Price(Arg1 As Object, Arg2 As Object, Arg3 As Object, Arg4 As Object, Arg5 As Object, Arg6 As Object, Optional Arg7 As Object = Nothing) As Double
            ' A negative rate or yield and a redemption of zero or less are not rejected here,
            ' whereas Excel gives #NUM! for them.
            Return BondPrice(CDate(Arg1), CDate(Arg2), CDbl(Arg3), CDbl(Arg4), CDbl(Arg5), CInt(Arg6), Basis(Arg7))
        End Function

        ''' <summary>YIELD(settlement, maturity, rate, pr, redemption, frequency, basis).</summary>
        Friend Function Yield(Arg1 As Object, Arg2 As Object, Arg3 As Object, Arg4 As Object, Arg5 As Object, Arg6 As Object, Optional Arg7 As Object = Nothing) As Double
            ' A negative rate and a price or redemption of zero or less are not rejected here,
            ' whereas Excel gives #NUM! for them.
            Dim settle = CDate(Arg1), mat = CDate(Arg2), rate = CDbl(Arg3), pr = CDbl(Arg4), redemption = CDbl(Arg5)
            Dim freq = CInt(Arg6), b = Basis(Arg7)
            Dim n = 0, a = 0.0, e = 0.0, dsc = 0.0
            CouponPeriod(settle, mat, freq, b, n, a, e, dsc)
            If n <= 1 Then
                Dim coupon = 100 * rate / freq
                Return ((redemption + coupon) - (pr + a / e * coupon)) / (pr + a / e * coupon) * freq * e / dsc
            End If
            ' Newton's method on PRICE.
            Dim y = If(rate > 0, rate, 0.05)
            For i = 1 To 100
                Dim f = BondPrice(settle, mat, rate, y, redemption, freq, b) - pr
                Dim d = (BondPrice(settle, mat, rate, y + 0.000001, redemption, freq, b) - BondPrice(settle, mat, rate, y - 0.000001, redemption, freq, b)) / 0.000002
                If d = 0 Then Exit For
                Dim yNext = y - f / d
                If Math.Abs(yNext - y) < 0.0000000001 Then Return yNext
                y = yNext
            Next
            Return y
        End Function

        ''' <summary>Evaluates one call such as =YIELD("01-Jan-2020","01-Jan-2025",0.05,98.5,100,2,0).</summary>
        Friend Function EvaluateCall(formula As String) As Object
            Dim m = Regex.Match(formula.Trim().TrimStart("="c), "^(\w+)\((.*)\)$")
            If Not m.Success Then Throw New COMException("Cannot evaluate " & formula)
            Dim args As New List(Of Object)
            For Each part As Match In Regex.Matches(m.Groups(2).Value, """([^""]*)""|([^,]+)")
                If part.Groups(1).Success Then
                    args.Add(Date.Parse(part.Groups(1).Value, CultureInfo.InvariantCulture))
                Else
                    args.Add(Double.Parse(part.Groups(2).Value.Trim(), CultureInfo.InvariantCulture))
                End If
            Next
            While args.Count < 7
                args.Add(Nothing)
            End While
            Select Case m.Groups(1).Value.ToUpperInvariant()
                Case "YIELD" : Return Yield(args(0), args(1), args(2), args(3), args(4), args(5), args(6))
                Case "PRICE" : Return Price(args(0), args(1), args(2), args(3), args(4), args(5), args(6))
                Case Else : Throw New COMException("Cannot evaluate " & formula)
            End Select
        End Function

        Private Shared Function Basis(value As Object) As Integer
            If value Is Nothing OrElse TypeOf value Is System.Reflection.Missing Then Return 0
            ' CInt rounds, so a basis of 0.6 is taken as 1, whereas Excel truncates the basis to
            ' 0.
            Dim b = CInt(value)
            If b < 0 OrElse b > 4 Then Throw New COMException("Basis must be 0 to 4")
            Return b
        End Function

        Private Shared Function BondPrice(settle As Date, mat As Date, rate As Double, yld As Double, redemption As Double, freq As Integer, b As Integer) As Double
            Dim n = 0, a = 0.0, e = 0.0, dsc = 0.0
            CouponPeriod(settle, mat, freq, b, n, a, e, dsc)
            Dim coupon = 100 * rate / freq
            If n <= 1 Then Return (redemption + coupon) / (1 + dsc / e * yld / freq) - a / e * coupon
            Dim p = redemption / Math.Pow(1 + yld / freq, n - 1 + dsc / e)
            For k = 1 To n
                p += coupon / Math.Pow(1 + yld / freq, k - 1 + dsc / e)
            Next
            Return p - a / e * coupon
        End Function

        ''' <summary>Coupons left (n), days from the previous coupon to settlement (a), days in the coupon
        ''' period (e) and days from settlement to the next coupon (dsc).</summary>
        Private Shared Sub CouponPeriod(settle As Date, mat As Date, freq As Integer, b As Integer,
                                        ByRef n As Integer, ByRef a As Double, ByRef e As Double, ByRef dsc As Double)
            If freq <> 1 AndAlso freq <> 2 AndAlso freq <> 4 Then Throw New COMException("Frequency must be 1, 2 or 4")
            If settle >= mat Then Throw New COMException("Settlement must be before maturity")
            Dim months = 12 \ freq
            Dim eom = mat.Day = Date.DaysInMonth(mat.Year, mat.Month)
            n = 0
            Dim ncd = mat, pcd = mat
            Do
                n += 1
                ncd = pcd
                pcd = StepBack(mat, n * months, eom)
            Loop While pcd > settle
            a = Days(pcd, settle, b)
            Select Case b
                Case 1 : e = (ncd - pcd).TotalDays
                Case 3 : e = 365.0 / freq
                Case Else : e = 360.0 / freq
            End Select
            dsc = If(b = 0 OrElse b = 4, e - a, (ncd - settle).TotalDays)
        End Sub

        Private Shared Function StepBack(mat As Date, months As Integer, eom As Boolean) As Date
            Dim d = mat.AddMonths(-months)
            If eom Then d = New Date(d.Year, d.Month, Date.DaysInMonth(d.Year, d.Month))
            Return d
        End Function

        Private Shared Function Days(d1 As Date, d2 As Date, b As Integer) As Double
            If b <> 0 AndAlso b <> 4 Then Return (d2 - d1).TotalDays
            Dim day1 = d1.Day, day2 = d2.Day
            If b = 0 Then
                Dim lastFeb1 = d1.Month = 2 AndAlso day1 = Date.DaysInMonth(d1.Year, 2)
                Dim lastFeb2 = d2.Month = 2 AndAlso day2 = Date.DaysInMonth(d2.Year, 2)
                If lastFeb1 AndAlso lastFeb2 Then day2 = 30
                If lastFeb1 Then day1 = 30
                If day2 = 31 AndAlso day1 >= 30 Then day2 = 30
                If day1 = 31 Then day1 = 30
            Else
                If day1 = 31 Then day1 = 30
                If day2 = 31 Then day2 = 30
            End If
            Return (d2.Year - d1.Year) * 360 + (d2.Month - d1.Month) * 30 + (day2 - day1)
        End Function

        Private Shared Function YearFrac(d1 As Date, d2 As Date, b As Integer) As Double
            Select Case b
                Case 0, 4 : Return Days(d1, d2, b) / 360
                Case 2 : Return (d2 - d1).TotalDays / 360
                Case 3 : Return (d2 - d1).TotalDays / 365
                Case Else
                    Dim yearLength As Double
                    If d2 <= d1.AddYears(1) Then
                        Dim leap = (Date.IsLeapYear(d1.Year) AndAlso d1 <= New Date(d1.Year, 2, 29)) OrElse
                                   (Date.IsLeapYear(d2.Year) AndAlso d2 >= New Date(d2.Year, 2, 29))
                        yearLength = If(leap, 366, 365)
                    Else
                        yearLength = (New Date(d2.Year + 1, 1, 1) - New Date(d1.Year, 1, 1)).TotalDays / (d2.Year - d1.Year + 1)
                    End If
                    Return (d2 - d1).TotalDays / yearLength
            End Select
        End Function
    End Class
End Namespace
