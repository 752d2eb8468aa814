' UpdateGrid keeps the deal grid and the entry controls in step, choosing its work from a mode
' string. "ADD" builds a row from the controls and appends it to the grid's table. "GET" copies
' the focused row into the controls, sets bEditOn and then calls itself with "REMOVE" to take that
' row out. "SEARCH" replaces the grid's table with rows from the lookup service. bEditOn ties GET
' to ADD: GET refuses to run while it is set, and ADD clears it.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.FendarenServices
Imports FendarenCommonLib.Globals.ModApp
Imports Fendaren

Partial Public Class UcRPEQTDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Overides Procedures"

    ''' <summary>
    ''' The mode is upper-cased before matching, so "add" and "ADD" act alike; any other mode only
    ''' reaches the refresh at the end.
    ''' </summary>
    Private Sub UpdateGrid(ByVal v_sMode As String)
        Try
            Dim dtGrid As DataTable = GridMst.DataSource
            Dim icurRow As Integer = GridViewTran.FocusedRowHandle
            Dim iRowIndex As Integer = -1

            ' Maps the view's focused row to a table index by matching qEventTrxID against the
            ' view's column at index 3; iRowIndex stays -1 when nothing matches.
            For i As Integer = 0 To dtGrid.Rows.Count - 1
                If dtGrid.AsEnumerable.ElementAtOrDefault(i)("qEventTrxID").ToString = GridViewTran.GetRowCellValue(icurRow, GridViewTran.Columns(3)).ToString Then
                    iRowIndex = i
                    Exit For
                End If
            Next

            Select Case UCase(v_sMode)
                Case "ADD"
                    Dim dtrNew As DataRow = dtGrid.NewRow
                    ' Delete is 2 when a transaction ID is already present (a row brought back
                    ' after GET) and 0 for a fresh entry; Len of an empty value gives 0.
                    dtrNew("Delete") = CInt(IIf(Len(TxtTranID.EditValue) > 0, 2, 0))
                    ' An empty ID gets a new run number from the service under the "TID" key.
                    If TxtTranID.EditValue = "" Then
                        dtrNew("qEventTrxID") = UtilityService.GetFendarenRunNo("TID")
                    Else
                        dtrNew("qEventTrxID") = TxtTranID.EditValue
                    End If
                    dtrNew("qTrnCode") = GetTrnCode()
                    dtrNew("qFundCode") = CmbFundCode.EditValue
                    dtrNew("qStockCode") = CmbStockCode.EditValue
                    dtrNew("qCPCode") = CmbBrokerCode.EditValue
                    dtrNew("TradeDate") = DtpTradeDate.EditValue
                    dtrNew("PayDate") = DtpSettDate.EditValue
                    dtrNew("AccDate") = DtpAccDate.EditValue

                    ' SP and SZ keep the entered face value; every other code stores it negated,
                    ' e.g. 1000 entered for SS is stored as -1000. GET undoes this with Math.Abs.
                    dtrNew("UnitFaceValue") = CDec(IIf(
                                                  GetTrnCode() = "SP" Or
                                                  GetTrnCode() = "SZ",
                                                  CalcUnitFaceValue.EditValue,
                                                  -CalcUnitFaceValue.EditValue
                                                 ))
                    dtrNew("TranPrice") = TxtPrice.EditValue

                    dtrNew("SCGrossProceed") = CalcGross.EditValue
                    dtrNew("SCNetProceed") = CalcNet.EditValue
                    dtrNew("MarriedDeal") = "NO"
                    dtrNew("BrokerageFee") = CalcBrokerageFee.EditValue
                    dtrNew("ClearingFee") = CalcClearingFee.EditValue
                    dtrNew("StampDuty") = CalcStampDuty.EditValue
                    dtrNew("OtherFee") = CType(TxtOtherFee.EditValue, Decimal)
                    dtrNew("VAT") = CType(TxtGST.EditValue, Decimal)
                    dtrNew("VATF") = CType(TxtVATF.EditValue, Decimal)
                    dtrNew("SalesTax") = CType(TxtSalesTax.EditValue, Decimal)
                    dtrNew("TransactionLevy") = CType(TxtTransactionLevy.EditValue, Decimal)
                    dtrNew("GSTRevCharge") = CType(TxtGSTReverseCharge.EditValue, Decimal)
                    dtrNew("CustodianFeeCC") = CalcCustodianFee.EditValue
                    dtrNew("ExchgRateSF") = CalcExRate.EditValue
                    dtrNew("SettCurrency") = TxtSettCurrency.EditValue
                    dtrNew("CustodianCode") = CmbCustodian.EditValue

                    ' The Status column exists only on screen; SEARCH adds it so rows added
                    ' afterwards can carry this text.
                    dtrNew("Status") = "Pending Upload"

                    dtrNew("WSPrice") = CalcBMargin.EditValue
                    dtrNew("WSProfit") = CalcWSProfit.EditValue
                    dtrNew("WSSettledValue") = CalcWSSettledValue.EditValue

                    ' Only SS and SY carry sSellMasterID; GET restores that field from the row it
                    ' loads.
                    dtrNew("qMasterID") = IIf(
                                                GetTrnCode() = "SS" Or GetTrnCode() = "SY",
                                                sSellMasterID,
                                                "")

                    ' A row from NewRow stays Detached until added, so this appends it exactly
                    ' once.
                    If dtrNew.RowState = DataRowState.Detached Then dtrNew.Table.Rows.Add(dtrNew)

                    ' Clearing the flag ends the edit begun by GET and lets the next GET proceed.
                    If bEditOn = True Then
                        bEditOn = False
                    End If

                    ' Init runs only after every value has been copied into the new row.
                    Init()

                Case "REMOVE"
                    Dim dtr As DataRow = dtGrid.AsEnumerable.ElementAtOrDefault(iRowIndex)
                    dtGrid.Rows.Remove(dtr)
                    ' AcceptChanges covers the whole table, so rows added earlier by ADD also lose
                    ' their Added state here.
                    dtGrid.AcceptChanges()

                Case "SEARCH"
                    ' Pipe-separated list of what the lookup returns; it covers the columns ADD
                    ' fills, except Status.
                    Dim sCol As String = "[Delete]=0|qTrnCode|qEventTrxID|qFundCode|qStockCode|qCPCode|CustodianCode|UnitFaceValue|TranPrice|WSPrice|WSProfit|WSSettledValue|SCGrossProceed|SCNetProceed|MarriedDeal"
                    sCol = sCol & "|TradeDate|PayDate|AccDate|BrokerageFee|ClearingFee|StampDuty|OtherFee|VAT|VATF|SalesTax|TransactionLevy|GSTRevCharge|CustodianFeeCC|SettCurrency|ExchgRateSF|qMasterID"

                    Dim sFund As String = ""
                    Dim sStock As String = ""
                    Dim CriteriaString As String
                    ' With no transaction code chosen, the search covers SP, SS, SY and SZ; a
                    ' chosen code narrows it to that code alone.
                    Dim TrnCriteria As String = " And qTrnCode In ('SP','SS','SY','SZ') "

                    ' The filter is built as text: trade date on or after the picker's date,
                    ' formatted dd-MMM-yy, unsettled, unreversed EQT rows only.
                    CriteriaString = " TradeDate>='" & Format(DtpTradeDate.EditValue, "dd-MMM-yy") & "' And SettFlag=0 And ReversalFlag=0 And qProductType='EQT' "

                    If GetTrnCode() <> "" Then TrnCriteria = " And qTrnCode='" & GetTrnCode() & "' "

                    ' Fund and stock filters are added only when chosen, with single quotes
                    ' doubled so the value stays inside its quoted literal.
                    If CmbFundCode.EditValue <> "" Then sFund = " And qFundCode='" & Replace(CmbFundCode.EditValue.ToString, "'", "''") & "' "
                    If CmbStockCode.EditValue <> "" Then sStock = " And qStockCode='" & Replace(CmbStockCode.EditValue.ToString, "'", "''") & "' "


                    dtGrid = New FendarenServiceRef.RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    ' The service result replaces the table just created and is sorted by AccDate.
                    dtGrid = UtilityService.GetLookUpData(sCol, "BoAAAPositionTrn", Nothing, CriteriaString & sFund & sStock & TrnCriteria, Nothing, "AccDate")
                    dtGrid.Columns.Add("Status")
                    GridMst.DataSource = dtGrid

                Case "GET"
                    If bEditOn = True Then
                        ' Loading a second row while one is already in the controls would take it
                        ' out of the grid as well, so GET stops here until ADD has run.
                        MessageBox.Show("Double Editing Detected, Please Add back to grid before attend to Edit another", "Double Editing Detected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        Dim fendarenRow As DataRow = dtGrid.AsEnumerable.ElementAtOrDefault(iRowIndex)

                        TxtTranID.EditValue = fendarenRow("qEventTrxID")

                        SetTrnCode(fendarenRow("qTrnCode"))

                        ' Each combo is loaded with only the row's value, and ItemIndex 0 then
                        ' selects that single entry; the broker code is passed as given, without
                        ' quote doubling.
                        LoadCMB(CmbFundCode, Nothing, "qFundCode='" & Replace(fendarenRow("qFundCode").ToString, "'", "''") & "' ")
                        CmbFundCode.ItemIndex = 0
                        LoadCMB(CmbStockCode, Nothing, "qStockCode='" & Replace(fendarenRow("qStockCode").ToString, "'", "''") & "' ")
                        CmbStockCode.ItemIndex = 0
                        LoadCMB(CmbBrokerCode, Nothing, CStr(fendarenRow("qCPCode")))
                        CmbBrokerCode.ItemIndex = 0
                        CmbCustodian.SetMyValue(CStr(fendarenRow("CustodianCode")))

                        DtpTradeDate.EditValue = fendarenRow("TradeDate")
                        DtpSettDate.EditValue = fendarenRow("PayDate")
                        DtpAccDate.EditValue = fendarenRow("AccDate")
                        CalcUnitFaceValue.EditValue = Math.Abs(fendarenRow("UnitFaceValue"))

                        TxtPrice.EditValue = CDbl(fendarenRow("TranPrice"))

                        CalcBMargin.EditValue = fendarenRow("WSPrice")
                        CalcWSProfit.EditValue = fendarenRow("WSProfit")
                        CalcWSSettledValue.EditValue = fendarenRow("WSSettledValue")
                        CalcGross.EditValue = fendarenRow("SCGrossProceed")
                        CalcNet.EditValue = fendarenRow("SCNetProceed")

                        ' The Tag values are set before the fee values below are assigned; keep
                        ' that order when moving either block.
                        CalcBrokerageFee.Tag = "O"
                        CalcClearingFee.Tag = "O"
                        CalcStampDuty.Tag = "O"

                        CalcCustodianFee.Tag = "O"
                        TxtOtherFee.Tag = "O"
                        TxtGST.Tag = "O"
                        TxtVATF.Tag = "O"
                        TxtSalesTax.Tag = "O"
                        TxtTransactionLevy.Tag = "O"

                        CalcBrokerageFee.EditValue = fendarenRow("BrokerageFee")
                        CalcClearingFee.EditValue = fendarenRow("ClearingFee")
                        CalcStampDuty.EditValue = fendarenRow("StampDuty")

                        TxtOtherFee.EditValue = fendarenRow("OtherFee")
                        TxtGST.EditValue = fendarenRow("VAT")
                        TxtVATF.EditValue = fendarenRow("VATF")
                        TxtSalesTax.EditValue = fendarenRow("SalesTax")
                        TxtTransactionLevy.EditValue = fendarenRow("TransactionLevy")
                        TxtGSTReverseCharge.EditValue = fendarenRow("GSTRevCharge")

                        CalcCustodianFee.EditValue = fendarenRow("CustodianFeeCC")
                        CalcExRate.EditValue = fendarenRow("ExchgRateSF")
                        TxtSettCurrency.EditValue = fendarenRow("SettCurrency")

                        ' Only SS and SY rows keep their master ID; every other code clears it.
                        sSellMasterID = IIf(fendarenRow("qTrnCode") = "SS" Or fendarenRow("qTrnCode") = "SY", fendarenRow("qMasterID"), "")

                        ' The flag is set before the row is removed, so the loaded deal lives only
                        ' in the controls until ADD puts it back with Delete set to 2.
                        bEditOn = True
                        ' The recursive call reuses the iRowIndex search above, which still finds
                        ' this row because it has not been removed yet; the refresh at the end
                        ' then runs once for each call.
                        UpdateGrid("REMOVE")
                        EnableControl()
                    End If

            End Select

            ' Runs after every mode so the grid shows the current table and fits its columns; the
            ' Delete column is then reset to width 75.
            GridMst.RefreshDataSource()
            GridViewTran.BestFitColumns()
            GvColDelete.Width = 75
        Catch ex As Exception
            ' The policy decides whether the exception is re-thrown to the caller or handled here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
