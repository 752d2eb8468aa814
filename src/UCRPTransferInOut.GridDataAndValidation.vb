' Turns the transfer entry editors into rows of dtTransferData, checks that the entry is complete,
' converts between bond price and yield, and reacts to changes of master ID and destination fund.
' LoadDataToGrid appends one row for the entered transfer and, when the transfer-to box is ticked,
' a paired row for the destination fund, then rebinds GridControl1. GetBondYield and GetBondPrice
' each call GetTerm first, which refreshes the class fields term and dtMatDate that both formulas
' read. Every method passes exceptions to ExceptionPolicy with "PresentationPolicy" and rethrows
' only when the policy returns True.
Imports System.Data
Imports System.Data.SqlClient

Imports DevExpress
Imports DevExpress.XtraEditors
Imports FendarenMultilingual
Imports FendarenControls.FendarenLookUpEdit
Imports FendarenServiceRef

Partial Public Class UcRPTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub LoadDataToGrid()

        ' Proceed is the clean value plus accrued interest; amountUnit is kept apart so it can
        ' also fill the Cost column.
        Dim accInt, purchPrice, purchvalue, amountUnit, Proceed As Double

        Dim cmdInstruct As Object

        Try

            ' The price is a percentage of face value, so it is divided by 100: UFV 1,000,000 at
            ' price 98.5 gives 985,000, and with 1,200 accrued interest Proceed is 986,200.
            Dim ufv As Double = CDbl(CalcUFV.Text)
            purchPrice = CDbl(CalcPurchasePrice.Text)
            accInt = CDbl(CalcAccruedInterest.Text)
            purchvalue = ufv * purchPrice / 100


            amountUnit = purchvalue
            Proceed = amountUnit + accInt

            ' productType and transferType are read just below, so this call must run before the
            ' row is built.
            GetProductAndTransferType()

            ' row is a class-level field, not a local; it is reused for the paired destination row
            ' further down.
            row = dtTransferData.NewRow


            row.Item(dtTransferData.Columns("qProductType")) = productType
            row.Item(dtTransferData.Columns("qTrnCode")) = transferType

            row.Item(dtTransferData.Columns("qFundCode")) = cmbFundCode.Text
            row.Item(dtTransferData.Columns("qStockCode")) = cmbStockCode.Text

            ' Grid values are stored as formatted strings with thousands separators, using 12
            ' decimals for price and rate and 2 for amounts.
            row.Item(dtTransferData.Columns("PurchasePrice")) = Format(CalcPurchasePrice.Value, "#,##0.000000000000")
            row.Item(dtTransferData.Columns("UnitFaceValue")) = Format(CalcUFV.Value, "#,##0.00")

            row.Item(dtTransferData.Columns("AccDate")) = dtpAccDate.DateTime
            row.Item(dtTransferData.Columns("Amount")) = Format(CalcUFV.Value * CalcPurchasePrice.Value, "#,##0.00")
            row.Item(dtTransferData.Columns("ExchangeRate")) = Format(CalcExchangeRate.Value, "#,##0.000000000000")
            row.Item(dtTransferData.Columns("Proceed")) = Format(Proceed, "#,##0.00")

            row.Item(dtTransferData.Columns("Remarks")) = txtRemarks.Text

            ' Only the fields of the selected product type index are filled; index 0 adds yield,
            ' coupon dates and Cost, and index 2 adds the money-market yield, dates and bank
            ' account.
            If rgProductType.SelectedIndex = 0 Then
                row.Item(dtTransferData.Columns("PurchaseDate")) = dtpPurchaseDate.Text
                row.Item(dtTransferData.Columns("PurchaseYield")) = calcPurchYield.Value
                row.Item(dtTransferData.Columns("AccruedInterest")) = Format(CalcAccruedInterest.Value, "#,##0.00")
                row.Item(dtTransferData.Columns("LCD")) = dtpLCD.Text
                row.Item(dtTransferData.Columns("NCD")) = dtpNCD.Text
                ' Transfer type index 0 leaves the master ID empty; any other index takes the
                ' chosen master ID, which ValidateEntry requires for index 1.
                If rgTransferType.SelectedIndex = 0 Then
                    row.Item(dtTransferData.Columns("qMasterID")) = ""
                Else
                    row.Item(dtTransferData.Columns("qMasterID")) = cmbMasterID.Text
                End If
                row.Item(dtTransferData.Columns("Cost")) = Format(amountUnit, "#,##0.00")
            ElseIf rgProductType.SelectedIndex = 2 Then
                row.Item(dtTransferData.Columns("TranYTM")) = Format(CalcTranYTM.Value, "#,##0.00")
                row.Item(dtTransferData.Columns("AccruedInterest")) = Format(CalcAccruedInterestMM.Value, "#,##0.00")
                row.Item(dtTransferData.Columns("Amount")) = Format(CalcAmountMM.Value, "#,##0.00")
                If rgTransferType.SelectedIndex = 0 Then
                    row.Item(dtTransferData.Columns("qMasterID")) = ""
                    row.Item(dtTransferData.Columns("PurchaseDate")) = dtePurchaseDateMM.Text
                    row.Item(dtTransferData.Columns("MaturityDate")) = dteMaturityDateMM.Text
                    row.Item(dtTransferData.Columns("qBankAccNo")) = cmbBankAccMM.Text
                Else
                    row.Item(dtTransferData.Columns("qMasterID")) = cmbMasterID.Text
                    row.Item(dtTransferData.Columns("PurchaseDate")) = dtePurchaseDateMM.Text
                    row.Item(dtTransferData.Columns("MaturityDate")) = dteMaturityDateMM.Text
                    ' For an existing placement the bank account comes from the BoAAAPositionTrn
                    ' record whose qEventTrxID matches the master ID.
                    row.Item(dtTransferData.Columns("qBankAccNo")) = FendarenServices.UtilityService.GetDesc("qBankAccNo", "BoAAAPositionTrn", "qEventTrxID", cmbMasterID.Text, "")
                End If

                ' A placement or maturity date strictly earlier than dtTodayBizDate is flagged as
                ' back-dated; a date equal to today's business date is not.
                If row.Item(dtTransferData.Columns("PurchaseDate")) < dtTodayBizDate Then
                    row.Item(dtTransferData.Columns("IsBackDatedPlace")) = True
                Else
                    row.Item(dtTransferData.Columns("IsBackDatedPlace")) = False
                End If
                If row.Item(dtTransferData.Columns("MaturityDate")) < dtTodayBizDate Then
                    row.Item(dtTransferData.Columns("IsBackDatedMature")) = True
                Else
                    row.Item(dtTransferData.Columns("IsBackDatedMature")) = False
                End If
            ElseIf rgProductType.SelectedIndex = 1 Then
                If rgTransferType.SelectedIndex = 0 Then
                    row.Item(dtTransferData.Columns("qMasterID")) = ""
                Else
                    row.Item(dtTransferData.Columns("qMasterID")) = cmbMasterID.Text
                End If

            End If

            ' The source row is added before the paired row is built, because the same row field
            ' is then reassigned.
            dtTransferData.Rows.Add(row)

            ' transfer to
            If ChkTransferTo.Checked And (transferType Like "BK" Or transferType Like "SK" Or transferType Like "RK" Or transferType Like "FK") Then


                ' The paired row is built only when the transfer-to box is ticked, transferType is
                ' one of BK, SK, RK or FK (Like with no wildcard acts as an equality test here),
                ' and a destination fund has been chosen.
                If cmbFundTran.Text <> "" Then


                    ' Each qualifying code maps to the code with K replaced by J, e.g. SK gives
                    ' SJ.
                    If transferType Like "BK" Then
                        cmdInstruct = "BJ"
                    ElseIf transferType Like "SK" Then
                        cmdInstruct = "SJ"
                    ElseIf transferType Like "RK" Then
                        cmdInstruct = "RJ"

                    ElseIf transferType Like "FK" Then
                        cmdInstruct = "FJ"
                    End If

                    ' The paired row uses the destination fund but copies the stock, price, face
                    ' value, proceed and remarks of the source row.
                    row = dtTransferData.NewRow

                    row.Item(dtTransferData.Columns("qProductType")) = productType
                    row.Item(dtTransferData.Columns("qTrnCode")) = cmdInstruct

                    row.Item(dtTransferData.Columns("qFundCode")) = cmbFundTran.Text
                    row.Item(dtTransferData.Columns("qStockCode")) = cmbStockCode.Text


                    row.Item(dtTransferData.Columns("PurchasePrice")) = Format(CalcPurchasePrice.Value, "#,##0.000000000000")
                    row.Item(dtTransferData.Columns("UnitFaceValue")) = Format(CalcUFV.Value, "#,##0.00")

                    row.Item(dtTransferData.Columns("AccDate")) = dtpAccDate.Text
                    row.Item(dtTransferData.Columns("Amount")) = Format(CalcUFV.Value * CalcPurchasePrice.Value, "#,##0.00")

                    ' RK and FK take the rate from CalcExchangeRateIn, which
                    ' cmbFundTran_EditValueChanged computes for the destination fund; BK and SK
                    ' reuse the source rate.
                    If transferType Like "RK" Or transferType Like "FK" Then
                        row.Item(dtTransferData.Columns("ExchangeRate")) = Format(CalcExchangeRateIn.Value, "#,##0.000000000000")
                    Else
                        row.Item(dtTransferData.Columns("ExchangeRate")) = Format(CalcExchangeRate.Value, "#,##0.000000000000")
                    End If


                    row.Item(dtTransferData.Columns("Proceed")) = Format(Proceed, "#,##0.00")

                    row.Item(dtTransferData.Columns("Remarks")) = txtRemarks.Text

                    If rgProductType.SelectedIndex = 0 Then

                        row.Item(dtTransferData.Columns("PurchaseDate")) = dtpPurchaseDate.Text
                        row.Item(dtTransferData.Columns("PurchaseYield")) = calcPurchYield.Value
                        row.Item(dtTransferData.Columns("AccruedInterest")) = Format(CalcAccruedInterest.Value, "#,##0.00")
                        row.Item(dtTransferData.Columns("LCD")) = dtpLCD.Text
                        row.Item(dtTransferData.Columns("NCD")) = dtpNCD.Text

                        If rgTransferType.SelectedIndex = 0 Then
                            row.Item(dtTransferData.Columns("qMasterID")) = ""
                        Else
                            row.Item(dtTransferData.Columns("qMasterID")) = cmbMasterID.Text
                        End If

                        row.Item(dtTransferData.Columns("Cost")) = Format(amountUnit, "#,##0.00")

                    ElseIf rgProductType.SelectedIndex = 2 Then
                        ' For index 2 the paired row always has an empty master ID and uses
                        ' cmbBankAccMM, whatever the transfer type.
                        row.Item(dtTransferData.Columns("PurchaseDate")) = dtePurchaseDateMM.Text
                        row.Item(dtTransferData.Columns("MaturityDate")) = dteMaturityDateMM.Text
                        row.Item(dtTransferData.Columns("TranYTM")) = Format(CalcTranYTM.Value, "#,##0.00")
                        row.Item(dtTransferData.Columns("AccruedInterest")) = Format(CalcAccruedInterestMM.Value, "#,##0.00")
                        row.Item(dtTransferData.Columns("UnitFaceValue")) = Format(CalcUFV.Value, "#,##0.00")
                        row.Item(dtTransferData.Columns("Amount")) = Format(CalcAmountMM.Value, "#,##0.00")
                        row.Item(dtTransferData.Columns("qMasterID")) = ""
                        row.Item(dtTransferData.Columns("qBankAccNo")) = cmbBankAccMM.Text
                        ' The paired row judges a back-dated placement by AccDate rather than
                        ' PurchaseDate, and its maturity flag is always False.
                        If row.Item(dtTransferData.Columns("AccDate")) < dtTodayBizDate Then
                            row.Item(dtTransferData.Columns("IsBackDatedPlace")) = True
                        Else
                            row.Item(dtTransferData.Columns("IsBackDatedPlace")) = False
                        End If

                        row.Item(dtTransferData.Columns("IsBackDatedMature")) = False
                    ElseIf rgProductType.SelectedIndex = 1 Then
                        row.Item(dtTransferData.Columns("qMasterID")) = ""
                    End If

                    dtTransferData.Rows.Add(row)

                End If

            End If

            ' Rebinding and fitting columns shows both new rows; every row ends up selected, which
            ' DeleteRecord acts on.
            GridControl1.DataSource = dtTransferData
            GridView1.BestFitColumns()
            GridView1.SelectAll()
        Catch ex As Exception
            ' When the policy returns False the error is swallowed and any row already added stays
            ' in dtTransferData.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub



    ''' <summary>
    ''' Reads the first bond security row for the stock code and stores its term and effective
    ''' maturity in the class fields term and dtMatDate as a side effect. With an empty stock code
    ''' nothing is read and the current term is returned. An empty result makes the index 0 access
    ''' throw; if the policy swallows that, the function ends without a Return and yields 0.
    ''' </summary>
    Private Function GetTerm() As Integer

        Dim drw As RS_SDFBond.dsSDFBond.pvaaBndSecurityWithBndTypePdfRow
        Dim dtBndSecurityWithBndType As RS_SDFBond.dsSDFBond.pvaaBndSecurityWithBndTypePdfDataTable
        Try
            If cmbStockCode.Text <> "" Then
                dtBndSecurityWithBndType = FendarenServices.SDFBondService.GetBndSecurityWithBndType(CStr(cmbStockCode.Text))
                drw = dtBndSecurityWithBndType(0)
                term = CInt(drw.Term)
                dtMatDate = CDate(drw.EffectiveMaturity)

            End If
            Return term
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Function

    ''' <summary>
    ''' Derives the purchase yield from the purchase price, but only when the price is non-zero. A
    ''' term of 0 selects the discount formula, which takes no coupon or frequency; any other term
    ''' selects the coupon formula using iFreq and dCoupon. dtValueDate, iExcelBasis, iFreq and
    ''' dCoupon are class fields that must be set before this call.
    ''' </summary>
    Private Sub GetBondYield()

        Dim bondYield As Double
        Try
            If Not IsDBNull(term) And CalcPurchasePrice.Value <> 0 Then
                term = GetTerm()
                If term = 0 Then
                    bondYield = MdlCalculation.GetBndYieldDisc(dtValueDate, dtMatDate, iExcelBasis, CDbl(CalcPurchasePrice.Value))
                Else
                    bondYield = MdlCalculation.GetBndYield(dtValueDate, dtMatDate, iFreq, iExcelBasis, dCoupon, CDbl(CalcPurchasePrice.Value), False)
                End If
            End If

            ' A zero result leaves the existing yield untouched. Rounding is to 8 places, away
            ' from zero, so 4.123456785 becomes 4.12345679.
            If bondYield <> 0 Then
                calcPurchYield.Value = CDec(Math.Round(bondYield, 8, MidpointRounding.AwayFromZero))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of GetBondYield: derives the purchase price from a non-zero yield, using the discount
    ''' formula when term is 0.
    ''' </summary>
    Private Sub GetBondPrice()

        Dim bondPrice As Double
        Try
            If Not IsDBNull(term) And calcPurchYield.Value <> 0 Then
                term = GetTerm()
                If term = 0 Then
                    bondPrice = MdlCalculation.GetBndPriceDisc(dtValueDate, dtMatDate, CDbl(calcPurchYield.Value), iExcelBasis)
                Else
                    bondPrice = MdlCalculation.GetBndPrice(dtValueDate, dtMatDate, iFreq, iExcelBasis, dCoupon, CDbl(calcPurchYield.Value))
                End If
            End If

            ' A zero result leaves the price untouched; otherwise the price is rounded to 8
            ' places, away from zero.
            If bondPrice <> 0 Then
                CalcPurchasePrice.Value = CDec(Math.Round(bondPrice, 8, MidpointRounding.AwayFromZero))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Returns True unless a condition in the ElseIf chain matches, and only the first match
    ''' counts, so the order sets which failure is reported. The bond and money-market groups are
    ''' checked whatever product type is selected. GoTo skip only jumps to the end of the chain.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try

            ValidateEntry = True

            If Trim(cmbFundCode.Text) = "" Then

                ValidateEntry = False
                GoTo skip


            ElseIf Trim(cmbStockCode.Text) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf Trim(CalcPurchasePrice.Value) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf Trim(CalcUFV.Value) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf Trim(dtpAccDate.DateTime) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf Trim(CalcExchangeRate.Value) = "" Then

                ValidateEntry = False
                GoTo skip


                'blok bond only
            ElseIf Trim(dtpPurchaseDate.DateTime) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf Trim(calcPurchYield.Value) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf Trim(CalcAccruedInterest.Value) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf Trim(dtpLCD.DateTime) = "" Then

                ValidateEntry = False
                GoTo skip


            ElseIf Trim(dtpNCD.DateTime) = "" Then

                ValidateEntry = False
                GoTo skip

                'blok moneymarket
            ElseIf Trim(CalcTranYTM.Value) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf Trim(dteMaturityDateMM.DateTime) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf Trim(CalcAccruedInterestMM.Value) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf Trim(CalcAmountMM.Value) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf rgTransferType.SelectedIndex = 1 AndAlso Trim(cmbMasterID.Text) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf rgProductType.SelectedIndex = 2 AndAlso (rgTransferType.SelectedIndex = 0 Or ChkTransferTo.Checked = True) AndAlso Trim(cmbBankAccMM.Text) = "" Then

                ValidateEntry = False
                GoTo skip

            ElseIf proType AndAlso Trim(txtRemarks.Text) = "" Then
                bndRemark = False
                ValidateEntry = False
                GoTo skip

            End If

skip:

        Catch ex As Exception
            ' If an exception is swallowed after the first assignment, the method returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Function

    Private Sub DeleteRecord()

        Try

            'Loop through the selected rows
            Dim rowHandlers(GridView1.SelectedRowsCount - 1) As DataRow
            For i As Integer = 0 To GridView1.SelectedRowsCount - 1
                rowHandlers(i) = GridView1.GetDataRow(GridView1.GetSelectedRows()(i))
            Next i

            Dim r As DataRow
            ' BeginSort and EndSort hold back re-sorting while rows go, and Finally makes sure
            ' sorting resumes even if a Delete throws.
            GridView1.BeginSort()
            Try
                For Each r In rowHandlers
                    ' DataRow.Delete removes a row that was only added and not yet accepted, and
                    ' marks any other row as Deleted.
                    r.Delete()
                Next
            Finally
                GridView1.EndSort()
            End Try
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the master ID changes. The first branch fills the investment type from the bond
    ''' position for proType with transfer type index 1. The second branch loads a money-market
    ''' position into the editors for proTypeMM. An empty result makes dtStock(0) throw, and that is
    ''' passed to the exception policy.
    ''' </summary>
    Private Sub getInvType() Handles cmbMasterID.EditValueChanged

        Try
            Dim invType As String
            Dim dtStock As New RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstDataTable
            Dim drStock As RS_RadarPortFolio.DsProGenBo.BoAAAPositionMstHstRow

            If proType AndAlso (cmbFundCode.Text <> "" And cmbStockCode.Text <> "" And cmbMasterID.Text <> "" And rgTransferType.SelectedIndex = 1) Then
                dtStock = FendarenServices.RadarPortFolioService.GetStock(1, cmbFundCode.Text, cmbStockCode.Text, cmbMasterID.Text, "BND")
                drStock = dtStock(0)
                invType = drStock.qInvType
                cmbInvType.Text = invType
            End If

            If proTypeMM Then
                If cmbFundCode.Text <> "" And cmbStockCode.Text <> "" And cmbMasterID.Text <> "" Then
                    dtStock = FendarenServices.RadarPortFolioService.GetStock(1, cmbFundCode.Text, cmbStockCode.Text, cmbMasterID.Text, "CSH")
                    Dim trnCode As String = FendarenServices.UtilityService.GetDesc("qTrnCode", "BoAAAPositionTrn", "qEventTrxID", cmbMasterID.Text, "")

                    ' When the accounting date differs from dtAccDate, the current position is
                    ' replaced by the snapshot from the previous working day, and that date is
                    ' shown in lblEffectiveDate.
                    If dtpAccDate.DateTime <> dtAccDate Then
                        Dim historyDate As Date = FendarenServices.UtilityService.GetWorkDay(dtpAccDate.DateTime, -1, "MY")
                        dtStock = FendarenServices.RadarPortFolioService.GetDataByHistoryDateNMasterID(historyDate, cmbMasterID.Text, 0)
                        lblEffectiveDate.Text = "(As of " & historyDate.Date & ")"
                    End If

                    drStock = dtStock(0)

                    ' A transaction code starting with R selects rgMMType index 0; any other code
                    ' selects index 1.
                    If trnCode.Substring(0, 1) = "R" Then
                        rgMMType.SelectedIndex = 0
                    Else
                        rgMMType.SelectedIndex = 1
                    End If

                    ' The stored yield is a fraction, so 0.0325 is shown as 3.25.
                    CalcTranYTM.Value = CDec(drStock.PurchaseYTM * 100)
                    dtePurchaseDateMM.DateTime = drStock.PurchaseDate
                    dteMaturityDateMM.DateTime = drStock.MaturityDate
                    CalcUFV.Value = drStock.UnitFaceValue

                    ' When the position's exchange rate is not 1, the SC accrued interest is shown
                    ' instead of the plain one.
                    If drStock.ExchgRate <> 1 Then
                        CalcAccruedInterestMM.Value = drStock.AccruedInterestSC
                    Else
                        CalcAccruedInterestMM.Value = drStock.AccruedInterest
                    End If

                    CalcAmountMM.Value = drStock.MarketValueSC
                ElseIf cmbMasterID.Text = "" Then
                    ' Clearing the master ID resets the placement editors through
                    ' RefreshPlacementMM.
                    RefreshPlacementMM()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' For a transfer-to entry of product index 2, clears the bank account and recomputes
    ''' CalcExchangeRateIn from the destination fund's currency to the stock's currency on the
    ''' accounting date, using the FXSource set on that fund. LoadDataToGrid uses this rate for RK
    ''' and FK paired rows.
    ''' </summary>
    Private Sub cmbFundTran_EditValueChanged() Handles cmbFundTran.EditValueChanged

        Dim accDate As Date
        Dim exRate As Double
        Try
            If ChkTransferTo.Checked And rgProductType.SelectedIndex = 2 Then
                cmbBankAccMM.SetMyValue("")

                If cmbFundTran.EditValue <> "" And cmbStockCode.Text <> "" Then
                    Dim stockCurrency As String = FendarenServices.UtilityService.GetStockCurrency(cmbStockCode.Text)
                    Dim fundCurrency As String = FendarenServices.UtilityService.GetFundCurrency(CStr(cmbFundTran.EditValue))
                    accDate = dtpAccDate.DateTime

                    Dim fxSource As Integer = 0
                    fxSource = CInt(FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", CStr(cmbFundTran.EditValue), ""))

                    exRate = FendarenServices.UtilityService.GetExchangeRate(accDate, fundCurrency, stockCurrency, 1, "T", 1, "", "", fxSource)
                End If

                ' If the fund or stock is empty, exRate keeps its default of 0 and the editor
                ' shows 0.
                CalcExchangeRateIn.Text = CStr(exRate)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

End Class
