Imports FendarenServiceRef.FendarenServices.UtilityService

Imports System.Diagnostics.CodeAnalysis
Imports System.Net.Security
Imports System.Runtime.Remoting.Messaging
Imports DevExpress.Charts.Native
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef
Imports System.ServiceModel

Partial Public Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Works out cost, gross and net for the deal type given by TrnCode, shows them in CalcCost,
    ''' CalcGross and CalcNet, and flags a breach. An unmatched code leaves all three at 0.
    ''' </summary>
    Private Sub CalcValue(ByVal v_sDerType As String)
        Dim dCost As Double, dGross As Double, dNet As Double, dOpenPrice As Double, dCostPrice As Double,
            dUnitFaceValue As Double, dBrokerage As Double, dClearingFee As Double,
            dStampDuty As Double, dLevy As Double, dExRate As Double
        ' iLS stays 1 unless a case sets it. DF and DO map Long to 1, but the swap cases map Long
        ' to -1.
        Dim sTrnCode As String = GetValue(v_sDerType, "TrnCode").EditValue, iLS As Integer = 1
        ' The currency comes from the selected lookup row, so a stock must be selected (ItemIndex
        ' of 0 or more) before this runs.
        Dim sCurrencyCode As String = GetValue(v_sDerType, "StockCode").Properties.DataSource(GetValue(v_sDerType, "StockCode").ItemIndex)("StockCurrency").ToString 'get instrument currency code
        Dim dLimitBase As Double, dYield As Double, dMaturityYTM As Double, dLimitDifference As Double, dAI As Double, dHoldingPeriodDays As Double
        Dim dNum As Double, dDenum As Double, dAccMaturity As Double
        Dim dtAccDate As Date, dtMature As Date, dtLCD As Date, dtNCD As Date, iDealBasis As Integer, iCnt As Integer, iFrecuency As Integer
        dOpenPrice = GetValue(v_sDerType, "OpenPrice").EditValue
        dCostPrice = GetValue(v_sDerType, "CostPrice").EditValue
        dUnitFaceValue = GetValue(v_sDerType, "UnitFaceValue").EditValue
        dBrokerage = GetValue(v_sDerType, "Brokerage").EditValue
        dClearingFee = GetValue(v_sDerType, "ClearingFee").EditValue
        dStampDuty = GetValue(v_sDerType, "StampDuty").EditValue
        dLevy = GetValue(v_sDerType, "CustodianFee").EditValue
        dExRate = GetValue(v_sDerType, "ExRate").editValue
        dLimitBase = CalcLimit.EditValue

        Select Case sTrnCode
            Case "DF"
                iLS = IIf(GetValue(v_sDerType, "LongShort").EditValue = "L", 1, -1) '"L" then 1 else -1
                ' Long costs are negative. For example, face 10 at price 100 long gives -1000,
                ' then the fees are taken off. Fees are subtracted after rounding, so they are not
                ' rounded. Gross and net equal cost because the fees are already in it.
                dCost = FendarenServices.UtilityService.CurrencyRound(dUnitFaceValue * -dCostPrice * iLS, sCurrencyCode) - dBrokerage - dClearingFee - dStampDuty - dLevy
                dGross = dCost
                dNet = dGross

            Case "DO"
                iLS = IIf(GetValue(v_sDerType, "LongShort").EditValue = "L", 1, -1) '"L" then 1 else -1
                ' Same as DF, scaled by the price multiple. For example, face 2 at price 5 with
                ' multiple 100 long gives -1000.
                dCost = FendarenServices.UtilityService.CurrencyRound(dUnitFaceValue * -dCostPrice * iLS * CDbl(DT_StockDetail(0)("fPriceMultiple")), sCurrencyCode) - dBrokerage - dClearingFee - dStampDuty - dLevy
                dGross = dCost
                dNet = dGross

            Case "DC"
                Dim vPrice As Object = GetValue(v_sDerType, "StockCode")
                Dim dt As DataTable = vPrice.Properties.DataSource
                ' With no data source or no selection, cost, gross and net all stay 0.
                If Not IsNothing(dt) AndAlso Not vPrice.ItemIndex < 0 Then
                    If dt.Columns.Contains("CostSC") Then
                        Dim dLookupUnitFaceValue As Double
                        ' Only its sign is used.
                        dLookupUnitFaceValue = dt(vPrice.ItemIndex)("UnitFaceValue")
                        dCost = dBrokerage + dClearingFee + dStampDuty + dLevy
                        ' For example, face 10 opened at 100 and closed at 105 with multiple 1 and
                        ' a positive sign gives gross 50. Net is gross less the fees.
                        dGross = FendarenServices.UtilityService.CurrencyRound(dUnitFaceValue * (dCostPrice - dOpenPrice) * CDbl(DT_StockDetail(0)("fPriceMultiple")) * CInt(IIf(dLookupUnitFaceValue < 0, -1, 1)), sCurrencyCode)
                        dNet = dGross - dCost

                    Else
                        dCost = dBrokerage + dClearingFee + dStampDuty + dLevy
                        ' Multiplying by the sign of the entered face value makes gross use its
                        ' absolute size.
                        dGross = FendarenServices.UtilityService.CurrencyRound(dUnitFaceValue * (dCostPrice - dOpenPrice) * CDbl(DT_StockDetail(0)("fPriceMultiple")) * CInt(IIf(dUnitFaceValue < 0, -1, 1)), sCurrencyCode)
                        dNet = dGross - dCost

                    End If
                End If
            Case "IO", "II" 'interest rate swap

                Dim dtSwap As DataTable = GetValue(v_sDerType, "StockCode").Properties.DataSource
                ' Basis and the swap fields come from the first row of the data source, not the
                ' selected row.
                Dim iBasis As Integer = dtSwap(0)("Basis")
                'IRS Formula
                'For one stock code. (as receiving leg)
                'if deal date happens earlier than maturity date then
                'the formula is: “existing accrued interest transform from dealer.
                'Example: FV $5,000,000, start date 15/02/2016, the contract receive 5% interest every 6 months, which means 2016, August 15th received 5% on 5’mill. Note here USD have 360 days/year. New deal done on 15/04/2016
                'Accrued interest taken from dealer would be = (5% on 5’mill)/180 x (62 days)- (day jump from 15 April to August 15)
                'So for an asset the accrued interest taken from dealer is a negative value, meaning, you need give your back this amount of interest to dealer.
                'As well, will impact to your realized PL.
                '==========================================================================
                'For the liability side. When paying interest, the national does not have to give accrued interest to the dealer.
                'Therefore, formula is: “existing accrued interest transform to the dealer”.
                'Example: FV $4,000,000, start date 31/01/2016, semi-annual pay 4% end of July and Jan, USD 360 days/year.
                'new deal done on 31/05/2016.
                'accrued interest paid to dealer = 4% on 4’mill/180 x (120 days)
                'The dealer expects to earn those interests. But actually we have not earned them, So they will be taken away when receiving coupons. That will be impact to our realized PL as well, cause what we have gotten this amount of money has been used. Therefore, it’s a value that taken from us by dealer’s.

                'DF = Existing Accrued Interest * Multiplier
                'DO = (Outright Deal + Change in Accrued Interest) * Multiplier

                Dim iHoldingPeriodDays As Int32 = GetDayCount(GetValue(v_sDerType, "MaturityDate").EditValue, iBasis)
                iFrecuency = dtSwap(0)("iFrecuency")
                ' Long is -1 here, the reverse of DF and DO.
                If GetValue(v_sDerType, "LongShort").EditValue = "L" Then iLS = -1

                dtLCD = dtSwap(0)("LCD")
                dtNCD = dtSwap(0)("NCD")

                If sTrnCode = "II" Then
                    dtLCD = dtpAccDate.EditValue
                    ' The next coupon date is the accrual date plus 12/iFrecuency months, moved to
                    ' a working day for the country. A frequency of 2 gives 6 months, and 4 gives
                    ' 3 months.
                    dtNCD = FendarenServices.UtilityService.GetWorkDay(DateAdd(DateInterval.Month, 12 / iFrecuency, dtLCD), 0, DT_StockDetail(0)("qCountryID"))
                    ' The new dates are written back into the lookup's first row, so later reads
                    ' of that row see them.
                    dtSwap(0)("LCD") = dtLCD
                    dtSwap(0)("NCD") = dtNCD

                End If

                dMaturityYTM = GetValue(v_sDerType, "OpenPrice").EditValue
                dYield = GetValue(v_sDerType, "CostPrice").EditValue

                dCost = 0
                dGross = dCost
                ' Only the fees count. For example, fees of 30 give net -30.
                dNet = dGross - (dBrokerage + dClearingFee + dStampDuty + dLevy)

            Case "IC" '=interest rate swap
                'IRS Formula 
                'For liability, we have to make a new deal start from the date we pick the option and transfer the value from another account to current.
                'Example: due on 1jun2017, $100,000 borrowed from dealer pay 4.35%. we have chosen to close deal a month prior. Pick date is 1May2017. The deal will start form 1May2017 to 1jun2017(33days, take A/360 as example)
                'the interest = (4.35%*$100,000/360) *32days
                'It means in this swap target we have pay out this amount of interest.
                'As a portion of realized.

                Dim dtSwap As DataTable = GetValue(v_sDerType, "StockCode").Properties.DataSource
                Dim iBasis As Integer = dtSwap(0)("Basis")

                'IRS Formula
                'For one stock code. (as receiving leg)
                'if deal date happens earlier than maturity date then
                'the formula is: “existing accrued interest transform from dealer.
                'Example: FV $5,000,000, start date 15/02/2016, the contract receive 5% interest every 6 months, which means 2016, August 15th received 5% on 5’mill. Note here USD have 360 days/year. New deal done on 15/04/2016
                'Accrued interest taken from dealer would be = (5% on 5’mill)/180 x (62 days)- (day jump from 15 April to August 15)
                'So for an asset the accrued interest taken from dealer is a negative value, meaning, you need give your back this amount of interest to dealer.
                'As well, will impact to your realized PL.
                '==========================================================================
                'For the liability side. When paying interest, the national does not have to give accrued interest to the dealer.
                'Therefore, formula is: “existing accrued interest transform to the dealer”.
                'Example: FV $4,000,000, start date 31/01/2016, semi-annual pay 4% end of July and Jan, USD 360 days/year.
                'new deal done on 31/05/2016.
                'accrued interest paid to dealer = 4% on 4’mill/180 x (120 days)
                'The dealer expects to earn those interests. But actually we have not earned them, So they will be taken away when receiving coupons. That will be impact to our realized PL as well, cause what we have gotten this amount of money has been used. Therefore, it’s a value that taken from us by dealer’s.

                'DF = Existing Accrued Interest * Multiplier
                'DO = (Outright Deal + Change in Accrued Interest) * Multiplier

                Dim iHoldingPeriodDays As Int32 = GetDayCount(GetValue(v_sDerType, "MaturityDate").EditValue, iBasis)
                Dim iFrequency As Integer = dtSwap(0)("iFrecuency")

                If GetValue(v_sDerType, "LongShort").EditValue = "L" Then iLS = -1

                ' Both dates are the accrual date, so the day count in the formula below is 0 and
                ' gross reduces to the rounded iLS * face value. For example, a long with face
                ' 1,000,000 gives -1,000,000.
                dtLCD = dtpAccDate.EditValue
                dtNCD = dtpAccDate.EditValue

                dMaturityYTM = GetValue(v_sDerType, "OpenPrice").EditValue
                dYield = GetValue(v_sDerType, "CostPrice").EditValue

                dCost = 0
                ' Gross = face * (1 + (YTM - yield)/100 * days/holding days), with the sign from
                ' iLS.
                dGross = FendarenServices.UtilityService.CurrencyRound(iLS * dUnitFaceValue * (1 + ((dMaturityYTM - dYield) / 100 * (DateDiff(DateInterval.Day, dtLCD, dtNCD, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) / iHoldingPeriodDays))), sCurrencyCode)
                dNet = dGross

        End Select

        ' The highlight and button are reset first so a breach from an earlier calculation does
        ' not stay shown.
        CalcNet.BackColor = color_Lock

        GetValue(v_sDerType, "BtnBreach").Enabled = False


        ' The breach check runs before the new amounts are written to the edits below.
        If isBreach(v_sDerType) Then
            CalcNet.BackColor = color_Attention
            GetValue(v_sDerType, "BtnBreach").Enabled = True
        End If

        CalcCost.EditValue = dCost
        CalcGross.EditValue = dGross
        CalcNet.EditValue = dNet
    End Sub

End Class
