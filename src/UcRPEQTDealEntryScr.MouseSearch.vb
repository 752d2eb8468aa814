' Builds equity deal rows for the master grid, either by batch-loading an Excel sheet or through
' manual entry, where field validation fills in defaults. BtnBatchUpload_Click clears the grid's
' DataTable and checks every sheet row's transaction, fund, stock and broker codes against lookup
' tables. Only when every row passes does a second pass call UploadTrans per row to append
' "Pending Upload" rows. The fund and stock Validated handlers share class fields (sStockCurrency,
' sExchgCode, iSettLeg, dSellHolding, sSellMasterID, dtBoBizDate). They refresh exchange rate,
' settlement date and custodian fee from whichever combo was validated last.
Option Explicit On
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.ServiceModel
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.Utils.Serialization
Imports DevExpress.XtraLayout
Imports System.IO
Imports DevExpress.Data.Filtering.Helpers
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports FendarenControls
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.Spreadsheet

Partial Public Class UcRPEQTDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Appends one detached-then-added row to the grid's DataTable from values BtnBatchUpload_Click
    ''' has already checked; nothing is saved, the row is only marked pending.
    ''' </summary>
    Private Sub UploadTrans(ByVal sTrnCode As String, ByVal sFundCode As String, ByVal sStockCode As String, ByVal sBroker As String, ByVal dtTradeDate As Date, _
                           ByVal dtSettleDate As Date, ByVal dtAccDate As Date, ByVal dUFV As Double, ByVal dPrice As Double, ByVal dBrokerageFee As Double, _
                           ByVal dClearingFee As Double, ByVal dStampDuty As Double, ByVal dExchangeRate As Double, ByVal dOtherFee As Double, ByVal dVAT As Double, _
                           ByVal dGSTRevCharge As Double, ByVal dVATF As Double, ByVal dSalesTax As Double, ByVal dTransactionLevy As Double)

        Try
            Dim sSettlementCycle As String = ""
            ' The stock's exchange, looked up by qEqtLink, is passed to GetCustodianFee in the
            ' settlement-cycle slot.
            sSettlementCycle = UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", sStockCode)

            Dim drNew As DataRow
            ' NewRow gives a row with the table's schema that stays outside the table until
            ' Rows.Add below, so a failure while filling it leaves the table unchanged.
            drNew = CType(GridMst.DataSource, DataTable).NewRow()
            drNew("Delete") = 0
            drNew("qEventTrxID") = ""
            drNew("qTrnCode") = sTrnCode
            drNew("qFundCode") = sFundCode
            drNew("qStockCode") = sStockCode
            drNew("qCPCode") = sBroker
            drNew("TradeDate") = dtTradeDate
            drNew("PayDate") = dtSettleDate
            drNew("AccDate") = dtAccDate

            ' Only SP and SZ keep units positive; every other code is made negative whatever sign
            ' the sheet held, e.g. SP with -1000 gives 1000, SS with 1000 gives -1000.
            drNew("UnitFaceValue") = CDec(IIf((sTrnCode = "SP" Or sTrnCode = "SZ"), Math.Abs(dUFV), Math.Abs(dUFV) * -1))
            drNew("TranPrice") = dPrice
            ' Gross proceeds take the opposite sign to units: buying 1000 at 2.5 gives -2500,
            ' selling -1000 at 2.5 gives 2500.
            drNew("SCGrossProceed") = drNew("UnitFaceValue") * -1 * dPrice
            ' Only brokerage, clearing, stamp duty, other fee and VAT are deducted, e.g. 2500 - 10
            ' - 2 - 1 - 0 - 0.6 = 2486.4; VATF, sales tax, levy and GST reverse charge are stored
            ' but not netted.
            drNew("SCNetProceed") = drNew("SCGrossProceed") - dBrokerageFee - dClearingFee - dStampDuty - dOtherFee - dVAT
            drNew("MarriedDeal") = "NO"
            drNew("BrokerageFee") = dBrokerageFee
            drNew("ClearingFee") = dClearingFee
            drNew("StampDuty") = dStampDuty
            drNew("OtherFee") = dOtherFee
            drNew("VAT") = dVAT
            drNew("VATF") = dVATF
            drNew("SalesTax") = dSalesTax
            drNew("TransactionLevy") = dTransactionLevy
            drNew("GSTRevCharge") = dGSTRevCharge
            ' The fund's qCPCode becomes the custodian and must be set before the next line, which
            ' reads it back from the row.
            drNew("CustodianCode") = UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", sFundCode)
            drNew("CustodianFeeCC") = FendarenServices.SDFCPService.GetCustodianFee(CType(drNew("qFundCode"), String), "", CType(drNew("CustodianCode"), String), sSettlementCycle, sTrnCode)
            drNew("ExchgRateSF") = dExchangeRate
            drNew("SettCurrency") = UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", sStockCode)
            ' Empty IDs and zeroed WS fields together with this status mark the row as not yet
            ' posted.
            drNew("Status") = "Pending Upload"
            drNew("WSPrice") = 0
            drNew("WSProfit") = 0
            drNew("WSSettledValue") = 0
            drNew("qMasterID") = ""

            ' A row from NewRow is always detached here, so this adds it exactly once.
            If drNew.RowState = DataRowState.Detached Then
                drNew.Table.Rows.Add(drNew)
            End If

        Catch ex As Exception
            ' Unless the policy asks for a rethrow, the error is absorbed and the caller's loop
            ' goes on to the next sheet row without this one.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

#Disable Warning BC42105
    ''' <summary>
    ''' Runs as two passes over the sheet: the first only validates and collects bad codes, and the
    ''' second converts and adds rows, so any invalid code leaves the grid empty.
    ''' </summary>
    Private Sub BtnBatchUpload_Click(sender As Object, e As EventArgs) Handles BtnBatchUpload.Click
        Try
            Dim bValid As Boolean = True

            ' Clearing comes before the dialog, so prior rows are discarded even if the user then
            ' cancels.
            CType(GridMst.DataSource, DataTable).Clear()

            Dim fDialog As OpenFileDialog = New OpenFileDialog
            fDialog.Filter = "Excel Files|*.xls;*.xlsx"
            fDialog.ShowDialog()

            ' A cancelled dialog leaves FileName empty; the handler returns with the grid already
            ' cleared.
            If fDialog.FileName = "" Then
                Exit Sub
            End If

            ' Each string collects comma-separated bad values per category; the same bad value is
            ' listed once per row it appears on.
            Dim sTranCodeNotValid, sStockNotValid, sFundNotValid, sBrokerNotValid, sCodeProductId As String: sTranCodeNotValid = "": sStockNotValid = "": sFundNotValid = "": sBrokerNotValid = "": sCodeProductId = ""
            Using oWorkbook As Workbook = New Workbook
            oWorkbook.LoadDocument(fDialog.FileName, DevExpress.Spreadsheet.DocumentFormat.Xls)
            ' Reading begins at row index 4, so rows above it are never read.
            Dim iStartRow As Integer = 4
            Dim i As Integer = iStartRow

            Do
                ' The first row with an empty column A ends the sheet, so rows after a gap are
                ' ignored.
                If String.IsNullOrEmpty(oWorkbook.Worksheets.ActiveWorksheet.Columns("A").Item(i).DisplayText.Trim.ToString) Then
                    Exit Do
                End If

                ' Only SS and SP pass here, although UploadTrans also gives SZ positive units.
                If oWorkbook.Worksheets.ActiveWorksheet.Columns("A").Item(i).DisplayText.Trim.ToString = "SS" Or oWorkbook.Worksheets.ActiveWorksheet.Columns("A").Item(i).DisplayText.Trim.ToString = "SP" Then
                Else
                    If sTranCodeNotValid = "" Then
                        sTranCodeNotValid = oWorkbook.Worksheets.ActiveWorksheet.Columns("A").Item(i).DisplayText.Trim.ToString
                    Else
                        sTranCodeNotValid = sTranCodeNotValid & ", " + oWorkbook.Worksheets.ActiveWorksheet.Columns("A").Item(i).DisplayText.Trim.ToString
                    End If
                    bValid = False
                End If
                ' A lookup result of "0" is treated as not found, for the fund here and for stock
                ' and broker below.
                If UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", oWorkbook.Worksheets.ActiveWorksheet.Columns("B").Item(i).DisplayText.Trim.ToString) = "0" Then
                    If sFundNotValid = "" Then
                        sFundNotValid = oWorkbook.Worksheets.ActiveWorksheet.Columns("B").Item(i).DisplayText.Trim.ToString
                    Else
                        sFundNotValid = sFundNotValid & ", " + oWorkbook.Worksheets.ActiveWorksheet.Columns("B").Item(i).DisplayText.Trim.ToString
                    End If
                    bValid = False
                End If
                ' The stock must exist with product type EQT, not just any security.
                If UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", oWorkbook.Worksheets.ActiveWorksheet.Columns("C").Item(i).DisplayText.Trim.ToString, " AND qProductType='EQT'") = "0" Then
                    If sStockNotValid = "" Then
                        sStockNotValid = oWorkbook.Worksheets.ActiveWorksheet.Columns("C").Item(i).DisplayText.Trim.ToString
                    Else
                        sStockNotValid = sStockNotValid & ", " + oWorkbook.Worksheets.ActiveWorksheet.Columns("C").Item(i).DisplayText.Trim.ToString
                    End If
                    bValid = False
                End If

                ' The stock's exchange scopes the broker check that follows.
                sCodeProductId = UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", oWorkbook.Worksheets.ActiveWorksheet.Columns("C").Item(i).DisplayText.Trim.ToString)

                ' A broker is valid only if it is set up for that fund on that exchange; single
                ' quotes are doubled because column L and the exchange are concatenated into the
                ' filter text.
                If UtilityService.GetDesc("qCPCode", "FoEqtBrokerPdf", "qFundCode", oWorkbook.Worksheets.ActiveWorksheet.Columns("B").Item(i).DisplayText.Trim.ToString, " AND qCPCode ='" & Replace(oWorkbook.Worksheets.ActiveWorksheet.Columns("L").Item(i).DisplayText.Trim.ToString, "'", "''") & "'" & " AND qExchgCode = '" & Replace(sCodeProductId, "'", "''") & "'") = "0" Then
                    If sBrokerNotValid = "" Then
                        ' Broker errors are reported as fund-broker pairs, since the same broker
                        ' can be valid for one fund and not another.
                        sBrokerNotValid = oWorkbook.Worksheets.ActiveWorksheet.Columns("B").Item(i).DisplayText.Trim.ToString + "-" + oWorkbook.Worksheets.ActiveWorksheet.Columns("L").Item(i).DisplayText.Trim.ToString
                    Else
                        sBrokerNotValid = sBrokerNotValid & ", " + oWorkbook.Worksheets.ActiveWorksheet.Columns("B").Item(i).DisplayText.Trim.ToString + "-" + oWorkbook.Worksheets.ActiveWorksheet.Columns("L").Item(i).DisplayText.Trim.ToString
                    End If
                    bValid = False
                End If
                i += 1
            Loop
            ' CDate and CDbl run only in this pass, so a bad date or number throws after earlier
            ' rows were added, and the Catch below clears them.
            If bValid = True Then
                i = iStartRow
                Do
                    If String.IsNullOrEmpty(oWorkbook.Worksheets.ActiveWorksheet.Columns("A").Item(i).DisplayText.Trim.ToString) Then
                        Exit Do
                    End If
                    UploadTrans(oWorkbook.Worksheets.ActiveWorksheet.Columns("A").Item(i).DisplayText.Trim.ToString,
                                oWorkbook.Worksheets.ActiveWorksheet.Columns("B").Item(i).DisplayText.Trim.ToString,
                                oWorkbook.Worksheets.ActiveWorksheet.Columns("C").Item(i).DisplayText.Trim.ToString,
                                oWorkbook.Worksheets.ActiveWorksheet.Columns("L").Item(i).DisplayText.Trim.ToString,
                                CDate(oWorkbook.Worksheets.ActiveWorksheet.Columns("D").Item(i).DisplayText.Trim.ToString), CDate(oWorkbook.Worksheets.ActiveWorksheet.Columns("E").Item(i).DisplayText.Trim.ToString),
                                CDate(oWorkbook.Worksheets.ActiveWorksheet.Columns("F").Item(i).DisplayText.Trim.ToString), CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("G").Item(i).DisplayText.Trim.ToString),
                                CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("H").Item(i).DisplayText.Trim.ToString), CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("I").Item(i).DisplayText.Trim.ToString),
                                CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("J").Item(i).DisplayText.Trim.ToString), CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("K").Item(i).DisplayText.Trim.ToString),
                                CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("M").Item(i).DisplayText.Trim.ToString), CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("N").Item(i).DisplayText.Trim.ToString),
                                CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("O").Item(i).DisplayText.Trim.ToString), CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("P").Item(i).DisplayText.Trim.ToString),
                                CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("Q").Item(i).DisplayText.Trim.ToString), CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("R").Item(i).DisplayText.Trim.ToString), CDbl(oWorkbook.Worksheets.ActiveWorksheet.Columns("S").Item(i).DisplayText.Trim.ToString))
                    i += 1
                Loop
                ' Once loaded, search is locked, and upload and reset are offered.
                Me.BtnReset.Enabled = True
                Me.BtnSearch.Enabled = False
                Me.BtnUpload.Enabled = True
                CType(GridMst.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Else

                ' Empty categories show "-" so each heading in the message has a value.
                If sTranCodeNotValid = "" Then
                    sTranCodeNotValid = "-"
                End If
                If sStockNotValid = "" Then
                    sStockNotValid = "-"
                End If
                If sFundNotValid = "" Then
                    sFundNotValid = "-"
                End If
                If sBrokerNotValid = "" Then
                    sBrokerNotValid = "-"
                End If

                MessageBox.Show("Invalid Fund Code: " + Environment.NewLine + sFundNotValid + Environment.NewLine + Environment.NewLine + "Invalid Stock Code: " + Environment.NewLine + sStockNotValid + Environment.NewLine + Environment.NewLine + _
                                "Invalid Broker: " + Environment.NewLine + sBrokerNotValid + Environment.NewLine + Environment.NewLine + "Invalid Transaction Code: " + Environment.NewLine + sTranCodeNotValid, "Invalid Code in Upload File", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                CType(GridMst.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            End If
            End Using
        Catch ex As Exception
            ' Any failure, including a conversion error mid-way through the second pass, empties
            ' the table so the grid never keeps a partial batch; the type check covers a
            ' non-DataTable source.
            If TypeOf GridMst.DataSource Is DataTable Then CType(GridMst.DataSource, DataTable).Clear()
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


#Enable Warning BC42105

    ''' <summary>
    ''' Switches to manual entry by locking batch upload and unlocking the entry fields and search.
    ''' </summary>
    Private Sub BtnEntry_Click(sender As Object, e As EventArgs) Handles BtnEntry.Click
        Try
            BtnBatchUpload.Enabled = False
            EnableControl()
            BtnSearch.Enabled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only enables controls and never disables any; disabling is left to other handlers.
    ''' </summary>
    Private Sub EnableControl()
        CmbTranCode.Enabled = True
        CmbFundCode.Enabled = True
        DtpTradeDate.Enabled = True
        DtpSettDate.Enabled = True
        DtpAccDate.Enabled = True
        CmbBrokerCode.Enabled = True
        CmbCustodian.Enabled = True
        CmbStockCode.Enabled = True
        CalcUnitFaceValue.Enabled = True
        TxtPrice.Enabled = True
        CalcExRate.Enabled = True
        CalcBrokerageFee.Enabled = True
        CalcClearingFee.Enabled = True
        CalcStampDuty.Enabled = True
        CalcCustodianFee.Enabled = True
        TxtOtherFee.Enabled = True
        TxtGST.Enabled = True
        TxtGSTReverseCharge.Enabled = True
        BtnSaveToGrid.Enabled = True
        TxtVATF.Enabled = True
        TxtSalesTax.Enabled = True
        TxtTransactionLevy.Enabled = True
    End Sub

    Private Sub CmbFundCode_Validated(sender As Object, e As EventArgs) Handles CmbFundCode.Validated
        Try
            ' The fund's default custodian is filled only for a new deal (empty TxtTranID), so an
            ' existing transaction keeps its custodian.
            If (CmbFundCode.Text <> "" And TxtTranID.EditValue = "") Then
                CmbCustodian.SetMyValue(CmbFundCode.Properties.DataSource(CmbFundCode.ItemIndex)("qCPCode").ToString)
            End If

            ' The rate needs both fund and stock currency, so whichever of this handler and
            ' CmbStockCode_Validated runs last refreshes it.
            If CmbStockCode.Text <> "" AndAlso CmbFundCode.Text <> "" Then
                sStockCurrency = ""
                Dim iFXSourceID As Integer = 0

                Dim dt As DataTable = CType(CmbStockCode.Properties.DataSource, DataTable)
                Dim sFundCurrency As String = CmbFundCode.Properties.DataSource(CmbFundCode.ItemIndex)("FundCurrency").ToString
                sStockCurrency = dt(CmbStockCode.ItemIndex)("StockCurrency").ToString
                ' The fund's FX source selects which rate set GetExchangeRate uses.
                iFXSourceID = UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text)

                ' The rate converts the fund currency to the stock currency at the trade date; the
                ' other literal arguments are passed unchanged.
                CalcExRate.EditValue = UtilityService.GetExchangeRate(CDate(DtpTradeDate.EditValue), sFundCurrency, sStockCurrency, 1, "T", 3, "", "", iFXSourceID)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbStockCode_Validated(sender As Object, e As EventArgs) Handles CmbStockCode.Validated

        Try
            ' Shared fields are reset first so an empty stock or a failed fund check leaves no
            ' values from the previous stock.
            sStockCurrency = ""
            sExchgCode = ""
            iSettLeg = 0
            If CmbStockCode.Text <> "" Then
                ' Defaults are filled only when fund validation passes, because fund currency and
                ' custodian come from the fund combo.
                If DvpFundCode.Validate Then
                    ' The business date depends on the fund and stock pair through its close
                    ' cycle.
                    dtBoBizDate = UtilityService.GetBoBizDate(UtilityService.GetCloseCycle(CmbFundCode.EditValue, CmbStockCode.EditValue))

                    Dim dUnitFaceValue As Decimal = 0
                    Dim iFXSourceID As Integer = 0

                    Dim dt As DataTable = CType(CmbStockCode.Properties.DataSource, DataTable)
                    Dim sFundCurrency As String = CmbFundCode.Properties.DataSource(CmbFundCode.ItemIndex)("FundCurrency").ToString

                    dSellHolding = 0

                    sStockCurrency = dt(CmbStockCode.ItemIndex)("StockCurrency").ToString

                    Dim colName As System.Data.DataColumnCollection = dt.Columns

                    ' Stock lists without a UnitFaceValue column leave units and dSellHolding at
                    ' 0.
                    If colName.Contains("UnitFaceValue") = True Then
                        dUnitFaceValue = dt(CmbStockCode.ItemIndex)("UnitFaceValue")
                    End If

                    iFXSourceID = UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", CmbFundCode.Text)

                    TxtSettCurrency.EditValue = sStockCurrency

                    sExchgCode = CmbStockCode.Properties.DataSource(CmbStockCode.ItemIndex)("Exchange").ToString
                    sExchgCountry = UtilityService.GetDesc("qCountryID", "aaAAAExchangeSDF", "qExchgCode", sExchgCode)
                    iSettLeg = UtilityService.GetNoOfSettleDays(sExchgCode, CmbStockCode.EditValue)

                    CalcExRate.EditValue = UtilityService.GetExchangeRate(CDate(DtpTradeDate.EditValue), sFundCurrency, sStockCurrency, 1, "T", 3, "", "", iFXSourceID)
                    ' The selected stock row's units become the sell holding and the default
                    ' quantity.
                    dSellHolding = dUnitFaceValue
                    CalcUnitFaceValue.EditValue = dUnitFaceValue
                    ' Settlement date is derived from the trade date, the exchange's
                    ' settlement-day count and its country, so a different stock can move it.
                    DtpSettDate.EditValue = UtilityService.GetWorkDay(DtpTradeDate.EditValue, iSettLeg, sExchgCountry)
                    ' The exchange code goes in the same slot that UploadTrans fills with its
                    ' Exchange lookup.
                    CalcCustodianFee.EditValue = FendarenServices.SDFCPService.GetCustodianFee(CmbFundCode.EditValue, "", CmbCustodian.EditValue, sExchgCode, GetTrnCode)

                    ' For SS and SY, the stock row's qMasterID is kept so the sale can refer to
                    ' that holding.
                    If GetTrnCode() = "SS" Or GetTrnCode() = "SY" Then
                        sSellMasterID = dt(CmbStockCode.ItemIndex)("qMasterID").ToString
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbBrokerCode_Validated(sender As Object, e As EventArgs) Handles CmbBrokerCode.Validated
        Try
            ' sender is late-bound; a negative numeric value is flipped positive, e.g. -5 becomes
            ' 5, before CalcValue recalculates.
            If Not IsNothing(sender) AndAlso IsNumeric(sender.EditValue) AndAlso sender.editvalue < 0 Then
                sender.editValue *= -1
            End If
            CalcValue(sender, True, False)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
