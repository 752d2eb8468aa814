' Resets the deal-entry screen for a new entry. It empties the fund and broker lookups and clears
' the four tab panels through their Clear handlers. It then sets the dates to dtBoBizDate with a
' lower limit of dtRollCheckDate. It builds an empty grid table and binds it only on request. When
' WholeSaleFlag is set, it shows the wholesale price and profit controls and moves nearby controls
' to fit them.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.CalcEdit
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls
Imports FendarenServiceRef.FendarenServices

Partial Public Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Passing False keeps the grid's current rows while every other control is still reset.
    ''' </summary>
    Public Sub Init(Optional v_bClearGrid As Boolean = True)
        With cmbFundCode
            .Properties.DataSource = Nothing
        End With
        With cmbBrokerCode
            .Properties.DataSource = Nothing
        End With
        dtpTradeDate.DateTime = Today
        dtpSettDate.DateTime = Today
        dtpAccDate.DateTime = Today

        ' Each call runs a Clear handler as if clicked, with that button as sender and no event
        ' arguments.
        btnClear_Click(btnCFClear, Nothing)
        btnClear_Click(btnFAClear, Nothing)
        btnClear_Click(btnLNClear, Nothing)
        btnClear_Click(btnOPClear, Nothing)

        ' These dates are set again after the Clear handlers, so they end as dtBoBizDate whatever
        ' the handlers did; the Today values above only fill the gap.
        dtpTradeDate.DateTime = dtBoBizDate
        dtpAccDate.DateTime = dtBoBizDate
        dtpSettDate.DateTime = dtBoBizDate
        dtpRSMaturityDate.EditValue = dtBoBizDate

        dtpCFMaturityDate.Properties.MinValue = dtRollCheckDate
        dtpFAMaturityDate.Properties.MinValue = dtRollCheckDate
        dtpLNMaturityDate.Properties.MinValue = dtRollCheckDate
        dtpOPMaturityDate.Properties.MinValue = dtRollCheckDate
        ' Trade and accounting dates are held between dtRollCheckDate and dtBoBizDate, while
        ' settlement and maturity dates get only the lower bound and may lie after the business
        ' date.
        dtpAccDate.Properties.MinValue = dtRollCheckDate
        dtpTradeDate.Properties.MinValue = dtRollCheckDate
        dtpSettDate.Properties.MinValue = dtRollCheckDate

        dtpAccDate.Properties.MaxValue = dtBoBizDate
        dtpTradeDate.Properties.MaxValue = dtBoBizDate

        Dim dt As New DataTable

        sGridColList = "Delete,Integer,0|qFundCode|qTrnCode|TradeDate,Date|PayDate,Date|AccDate,Date|qCPCode|qDerType"
        sGridColList += "|qStockCode|MaturityDate,Date|UnitFaceValue,Decimal,0|fTranRefPrice,Decimal,0|TranPrice,Decimal,0|ExchgRateSF,Decimal,0"
        sGridColList += "|BrokerageFee,Double,0|ClearingFee,Double,0|StampDuty,Double,0|CustodianFeeCC,Double,0"
        sGridColList += "|CostSC,Double,0|SCGrossProceed,Double,0|SCNetProceed,Double,0"
        sGridColList += "|Status|MasterBuyID|qEventTrxID|SettCurrency|LCD,Date|NCD,Date|PurchaseDate,Date|TranYTM,Decimal,0|Upload|WSPrice,Double,0"
        sGridColList += "|WSProfit,Double,0|WSSettledValue,Double,0"
        sGridColList += "|UnderLyingAsset|CapValue,Double,0|FloorValue,Double,0|DigitalBarrierInOut|StrikePrice,Double,0|CallPut|DerType"
        ' QuickDTColumn builds the columns from the pipe-separated list, and the table has no
        ' rows, so binding it empties the grid.
        dt = QuickDTColumn(dt, sGridColList)

        ' The grid gets a new empty table only when v_bClearGrid is True.
        If v_bClearGrid Then grdMain.DataSource = dt
        dtpFAMaturityDate.Enabled = False
        dtpLNMaturityDate.Enabled = False
        dtpOPMaturityDate.Enabled = False
        btnOPBreachDetail.Enabled = False
        btnRSBreach.Enabled = False
        btnFinalize.Enabled = True
        If CBool(UtilityService.GetCompanySetting("WholeSaleFlag")) Then
            lblWSPrice.Visible = True
            CalcCFWSPrice.Visible = True
            lblCalcProfit.Visible = True
            CalcCalcProfit.Visible = True
            ' The calculated profit fields are shown but disabled, so the user can read them but
            ' not type into them.
            CalcCalcProfit.Enabled = False
            lblWSPriceOpt.Visible = True
            CalcOPWSPrice.Visible = True
            lblCalcProfitOpt.Visible = True
            CalcOPCalcProfit.Visible = True
            CalcOPCalcProfit.Enabled = False
            gvWSPrice.Visible = True

            ' Fixed pixel positions shift the price, rate and reference-price controls down to
            ' make room for the wholesale price row.
            LblPrice.Location = New System.Drawing.Point(310, 100)
            LblExchangeRate.Location = New System.Drawing.Point(310, 129)
            lblWSPrice.Location = New System.Drawing.Point(310, 46)
            LblOpenRefPrice.Location = New System.Drawing.Point(310, 75)
            CalcCFWSPrice.Location = New System.Drawing.Point(388, 44)
            CalcCFCostPrice.Location = New System.Drawing.Point(388, 98)
            CalcCFExRate.Location = New System.Drawing.Point(388, 124)
            CalcCFOpenPrice.Location = New System.Drawing.Point(388, 70)
            LabelControl67.Location = New System.Drawing.Point(299, 94)
            LabelControl69.Location = New System.Drawing.Point(299, 123)
            lblWSPriceOpt.Location = New System.Drawing.Point(299, 69)
            CalcOPWSPrice.Location = New System.Drawing.Point(376, 66)
            CalcOPCostPrice.Location = New System.Drawing.Point(376, 92)
            CalcOPExRate.Location = New System.Drawing.Point(376, 118)

        End If

    End Sub

End Class
