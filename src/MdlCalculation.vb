' Computes bond figures in Excel through Office automation. Each function starts its own Excel
' Application object and passes dates, rates, frequency and day-count basis to Excel's bond
' functions, with redemption fixed at 100 per 100 face. GetBndYield evaluates a formula string,
' while the other three call WorksheetFunction methods with Date and Double values. Freq and Basis
' take Excel's codes: 1, 2 or 4 payments a year, and basis 0 to 4.
Imports Microsoft.Office.Interop.Excel
Module MdlCalculation

#Region "Bond Calculation"

    ''' <summary>
    ''' The Object that Evaluate returns is converted to Double on return; Price is per 100 face,
    ''' matching the fixed redemption of 100.
    ''' </summary>
    Public Function GetBndYield(ByVal Valuedate As Date, _
                             ByVal MaturityDate As Date, _
                             ByVal Freq As Integer, _
                             ByVal Basis As Integer, _
                             ByVal Coupon As Double, _
                             ByVal Price As Double, _
                             ByVal LCDNCDHol As Boolean) As Double

        Dim oXL As New Microsoft.Office.Interop.Excel.Application

        ' Dates go in as dd-MMM-yyyy text, and numbers are joined in the invariant culture's format,
        ' so the formula uses "." as the decimal separator under any locale. With Coupon 0.05, Price
        ' 98.5, Freq 2 and Basis 0, it ends ",0.05,98.5,100,2,0)".
        Return oXL.Evaluate("=Yield(""" & Format(Valuedate, "dd-MMM-yyyy").ToString _
                            & """,""" & Format(MaturityDate, "dd-MMM-yyyy").ToString _
                            & """," & Coupon.ToString(System.Globalization.CultureInfo.InvariantCulture) _
                            & "," & Price.ToString(System.Globalization.CultureInfo.InvariantCulture) _
                            & ",100," & Freq & "," & Basis & ")")

    End Function

    Public Function GetBndPrice(ByVal ValueDate As Date, _
                           ByVal MaturityDate As Date, _
                           ByVal Freq As Integer, _
                           ByVal Basis As Integer, _
                           ByVal Coupon As Double, _
                           ByVal Yield As Double) As Double

        Dim oXL As New Microsoft.Office.Interop.Excel.Application
        ' Coupon and Yield are annual fractions; when they are equal and the valuation date is a
        ' coupon date the result is exactly 100. WorksheetFunction raises a runtime error wherever
        ' Excel would show an error value, such as a valuation date on or after maturity.
        Return oXL.WorksheetFunction.Price(ValueDate _
                                           , MaturityDate _
                                           , Coupon _
                                           , Yield _
                                           , 100 _
                                           , Freq _
                                           , Basis)

    End Function

    Public Function GetBndYieldDisc(ByVal ValueDate As Date, _
                                    ByVal MaturityDate As Date, _
                                    ByVal Basis As Integer, _
                                    ByVal dPrice As Double) As Double

        Dim oXL As New Microsoft.Office.Interop.Excel.Application
        ' Gives (100 - dPrice) / dPrice scaled to a year: dPrice 98, basis 2 (actual/360) and 180
        ' days give 2/98 × 360/180 ≈ 0.0408.
        Return oXL.WorksheetFunction.YieldDisc(ValueDate _
                                           , MaturityDate _
                                           , dPrice _
                                           , 100 _
                                           , Basis)
    End Function

    Public Function GetBndPriceDisc(ByVal ValueDate As Date, _
                                 ByVal MaturityDate As Date, _
                                 ByVal Yield As Double, _
                                 ByVal Basis As Integer) As Double

        Dim oXL As New Microsoft.Office.Interop.Excel.Application
        ' Yield is used as the discount rate: 100 - Yield × 100 × days / year basis, so 0.04 over
        ' 180 days on basis 2 gives 98.
        Return oXL.WorksheetFunction.PriceDisc(ValueDate _
                                           , MaturityDate _
                                           , Yield _
                                           , 100 _
                                           , Basis)
    End Function
#End Region


End Module
