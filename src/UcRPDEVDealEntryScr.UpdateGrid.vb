' Adds, removes, reloads and searches the derivative deal rows held in the grid's DataTable,
' choosing the action by the upper-cased v_sFunction. ADD copies the editors of the tab for
' v_sDerType, reached through GetValue, into a new row and applies signs to some values. GET
' copies the focused row back into those editors and then removes it, so an edited deal returns to
' the grid only through a later ADD. SEARCH and SEARCH_TRNID rebuild sGridColList as a select list
' and replace the grid's source with the table fetched through GetLookUpData. Every branch ends by
' refreshing the view and fitting columns, except an ADD the user cancels.
#Region "Imports"
Imports System.Data.SqlClient
Imports FendarenServiceRef.FendarenServiceRef
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
#End Region

Partial Public Class UcRPDEVDealEntryScr
    Inherits XtraUserControl

    ''' <summary>
    ''' Returns True only when ADD stores a row; REMOVE, GET, SEARCH and a declined breach prompt
    ''' leave it False. The grid's DataSource is read as a DataTable here and written back by the
    ''' branches, so the grid must be bound to one, as Init does.
    ''' </summary>
    Private Function UpdateGrid(v_sDerType As String, v_sFunction As String) As Boolean
        Dim L_dtTemp As DataTable = grdMain.DataSource
        Dim L_sFund, L_sSecCode, L_sBrokerCode, L_sTrnCode, L_sCP, L_sUA, L_sDerType, L_sSettCurrency As String
        Dim L_dUFV, L_dCost, L_dGross, L_dNet, L_dPurchase As Double
        Dim L_iNetPurchase, L_iCostPrice As Integer
        UpdateGrid = False

        Dim L_dMaturityDate, L_dTradeDate, L_dSettleDate, L_dAccDate, L_dLCD, L_dNCD As Date

        ' Both multipliers default to 1, so an unlisted transaction code counts as a purchase and
        ' any Long/Short value other than S counts as long.
        L_iNetPurchase = 1
        L_iCostPrice = 1

        Select Case UCase(v_sFunction)
            Case "ADD"
                ' A detected breach only asks the user; answering No exits before any row is
                ' built, which also skips the grid refresh at the end.
                If isBreach(v_sDerType) Then
                    If MessageBox.Show(MYLanguage.Str_BreachDetectedMsg, MYLanguage.Str_BreachDetected, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        MessageBox.Show(MYLanguage.Str_ActionCanceled, MYLanguage.Str_ActionCanceled, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Function
                    End If
                End If

                L_dCost = CalcCost.EditValue
                L_dGross = CalcGross.EditValue
                L_dNet = CalcNet.EditValue
                ' Security code, currency, purchase date and coupon dates come from the lookup's
                ' source row at ItemIndex, so a stock must be picked before ADD.
                L_sSecCode = GetValue(v_sDerType, "StockCode").Properties.DataSource(GetValue(v_sDerType, "StockCode").ItemIndex)("qStockCode").ToString
                L_sSettCurrency = GetValue(v_sDerType, "StockCode").Properties.DataSource(GetValue(v_sDerType, "StockCode").ItemIndex)("StockCurrency").ToString
                L_dTradeDate = GetValue(v_sDerType, "StockCode").Properties.DataSource(GetValue(v_sDerType, "StockCode").ItemIndex)("PurchaseDate")
                L_dLCD = GetValue(v_sDerType, "StockCode").Properties.DataSource(GetValue(v_sDerType, "StockCode").ItemIndex)("LCD")
                L_dNCD = GetValue(v_sDerType, "StockCode").Properties.DataSource(GetValue(v_sDerType, "StockCode").ItemIndex)("NCD")

                L_sTrnCode = GetValue(v_sDerType, "TrnCode").EditValue
                L_dUFV = GetValue(v_sDerType, "UnitFaceValue").EditValue
                L_sCP = GetValue(v_sDerType, "LongShort").EditValue
                L_sUA = GetValue(v_sDerType, "UnderLyingAsset").EditValue
                L_sDerType = GetValue(v_sDerType, "DType").EditValue

                ' Opening codes give +1 and closing codes give -1; the multiplier feeds only
                ' CostSC below.
                Select Case L_sTrnCode
                    Case "DO", "DF", "DP", "IO"
                        L_iNetPurchase = 1
                    Case "DC", "DS", "IC"
                        L_iNetPurchase = -1
                End Select

                ' A short position stores a negative face value, and GET later reads that sign
                ' back as Long/Short.
                If L_sCP = "S" Then L_iCostPrice = -1

                Dim dr As DataRow
                dr = L_dtTemp.NewRow()
                With dr
                    .Item("Delete") = 0

                    .Item("qFundCode") = cmbFundCode.EditValue
                    .Item("qCPCode") = GetValue(v_sDerType, "CP").EditValue
                    .Item("qEventTrxID") = txtTrnID.EditValue
                    .Item("MasterBuyID") = txtMasterBuyID.EditValue
                    .Item("TradeDate") = dtpTradeDate.EditValue
                    .Item("PayDate") = dtpSettDate.EditValue
                    .Item("AccDate") = dtpAccDate.EditValue

                    .Item("qStockCode") = L_sSecCode
                    .Item("qTrnCode") = L_sTrnCode
                    .Item("UnitFaceValue") = L_dUFV * L_iCostPrice
                    .Item("TranPrice") = CDec(GetValue(v_sDerType, "CostPrice").EditValue)
                    .Item("fTranRefPrice") = CDec(GetValue(v_sDerType, "OpenPrice").EditValue)
                    .Item("BrokerageFee") = CDbl(GetValue(v_sDerType, "Brokerage").EditValue)
                    .Item("ClearingFee") = CDbl(GetValue(v_sDerType, "ClearingFee").EditValue)
                    .Item("StampDuty") = CDbl(GetValue(v_sDerType, "StampDuty").EditValue)
                    .Item("CustodianFeeCC") = CDbl(GetValue(v_sDerType, "CustodianFee").EditValue)
                    .Item("MaturityDate") = CDate(GetValue(v_sDerType, "MaturityDate").EditValue)
                    .Item("SettCurrency") = L_sSettCurrency
                    .Item("ExchgRateSF") = CDec(GetValue(v_sDerType, "ExRate").EditValue)
                    ' Len of an empty or Nothing ID is 0, so a new deal is marked A and one
                    ' reloaded with an event ID is marked E.
                    .Item("Status") = CStr(IIf(Len(txtTrnID.EditValue) = 0, "A", "E"))
                    ' With a cost of 1,000, DO gives 1,000 × 1 × -1 = -1,000, while DC gives
                    ' +1,000.
                    .Item("CostSC") = L_dCost * L_iNetPurchase * -1
                    .Item("SCGrossProceed") = L_dGross
                    .Item("SCNetProceed") = L_dNet

                    ' The type is stored with a leading D, so OP becomes DOP; GET strips that
                    ' first character to find the tab again.
                    .Item("qDerType") = "D" & v_sDerType
                    .Item("PurchaseDate") = L_dTradeDate
                    .Item("TranYTM") = CDec(GetValue(v_sDerType, "CostPrice").EditValue)
                    .Item("Upload") = "Pending Upload"
                    .Item("LCD") = L_dLCD
                    .Item("NCD") = L_dNCD

                    .Item("WSPrice") = CDec(GetValue(v_sDerType, "WSPrice").EditValue)
                    .Item("WSProfit") = CDec(GetValue(v_sDerType, "WSProfit").EditValue)

                    ' Only options get a settled value, taken from the signed face value: WS price
                    ' 2 on a short face of 500 gives 2 × -500 = -1,000.
                    If v_sDerType = "OP" Then
                        .Item("WSSettledValue") = .Item("WSPrice") * .Item("UnitFaceValue")
                    Else
                        .Item("WSSettledValue") = 0
                    End If

                    .Item("UnderLyingAsset") = L_sUA
                    .Item("CapValue") = CDec(GetValue(v_sDerType, "CapValue").EditValue)
                    .Item("FloorValue") = CDec(GetValue(v_sDerType, "FloorValue").EditValue)
                    .Item("StrikePrice") = CDec(GetValue(v_sDerType, "StrikePrice").EditValue)
                    .Item("DerType") = L_sDerType
                    .Item("DigitalBarrierInOut") = GetValue(v_sDerType, "DigitalBarrier").EditValue
                    .Item("CallPut") = GetValue(v_sDerType, "CallPut").EditValue

                    ' NewRow always returns a detached row, so at this point the row is always
                    ' added to the table.
                    If .RowState = DataRowState.Detached Then
                        .Table.Rows.Add(dr)
                    End If
                End With

                UpdateGrid = True
            Case "REMOVE"
                Dim iRowHandle As Integer
                ' The focused row handle is used directly as the table index, which points at the
                ' same row only while the view shows rows in table order.
                iRowHandle = grdVTrn.FocusedRowHandle
                If iRowHandle > -1 Then
                    L_dtTemp(iRowHandle).Delete()
                End If
                ' AcceptChanges turns the deletion into physical removal, so the row leaves the
                ' table instead of staying as a Deleted row; it runs even when no row is focused.
                L_dtTemp.AcceptChanges()
            Case "GET"
                If grdVTrn.FocusedRowHandle > -1 Then
                    Dim drTemp As DataRow
                    drTemp = L_dtTemp(grdVTrn.FocusedRowHandle)
                    ' Dropping the first character reverses ADD's prefix, so DFA gives FA; a code
                    ' outside the five listed leaves the current tab in place.
                    v_sDerType = drTemp("qDerType").ToString.Substring(1)

                    Select Case v_sDerType
                        Case "CF"
                            TabType.SelectedTabPage = TPDCF
                        Case "FA"
                            TabType.SelectedTabPage = TPDFA
                        Case "LN"
                            TabType.SelectedTabPage = TPDLN
                        Case "OP"
                            TabType.SelectedTabPage = TPDOP
                        Case "RS"
                            TabType.SelectedTabPage = TPIRS
                    End Select

                    txtTrnID.EditValue = drTemp("qEventTrxID")
                    txtMasterBuyID.EditValue = drTemp("MasterBuyID")
                    ' Each lookup is loaded with only the stored code, its quotes doubled for the
                    ' filter, and then its first item is selected so EditValue matches the row.
                    LoadCMB(cmbFundCode, Nothing, "qFundCode='" & Replace(Convert.ToString(drTemp("qFundCode")), "'", "''") & "' ", Nothing)
                    cmbFundCode.ItemIndex = 0
                    ' For RS the stored counterparty goes into the RS tab's own CP lookup, and the
                    ' broker lookup gets only the N/A entry.
                    If v_sDerType = "RS" Then
                        LoadCMB(cmbBrokerCode, Nothing, "qCPCode='N/A' ", Nothing)

                        LoadCMB(GetValue(v_sDerType, "CP"), Nothing, "qCPCode='" & Replace(Convert.ToString(drTemp("qCPCode")), "'", "''") & "' ", Nothing)
                        GetValue(v_sDerType, "CP").ItemIndex = 0
                    Else
                        LoadCMB(cmbBrokerCode, Nothing, "qCPCode='" & Replace(Convert.ToString(drTemp("qCPCode")), "'", "''") & "' ", Nothing)
                    End If
                    cmbBrokerCode.ItemIndex = 0
                    dtpTradeDate.EditValue = drTemp("TradeDate")
                    dtpSettDate.EditValue = drTemp("PayDate")
                    dtpAccDate.EditValue = drTemp("AccDate")

                    GetValue(v_sDerType, "TrnCode").EditValue = drTemp("qTrnCode")
                    L_sCP = "L"
                    Select Case drTemp("qTrnCode")
                        Case "DO", "DF", "DP", "IO"
                            L_iNetPurchase = 1
                        Case "DC", "DS", "IC"
                            L_iNetPurchase = -1
                    End Select
                    ' The sign of the stored face value rebuilds Long/Short: -500 gives S and the
                    ' editor shows 500, and zero counts as long.
                    If drTemp("UnitFaceValue") >= 0 Then
                        L_sCP = "L"
                    Else
                        L_sCP = "S"
                    End If

                    LoadCMB(GetValue(v_sDerType, "StockCode"), Nothing, "qStockCode='" & Replace(Convert.ToString(drTemp("qStockCode")), "'", "''") & "' ", "GET")
                    GetValue(v_sDerType, "StockCode").ItemIndex = 0

                    GetValue(v_sDerType, "UnitFaceValue").EditValue = Math.Abs(drTemp("UnitFaceValue"))
                    GetValue(v_sDerType, "CostPrice").EditValue = drTemp("TranPrice")
                    GetValue(v_sDerType, "OpenPrice").EditValue = drTemp("fTranRefPrice")
                    GetValue(v_sDerType, "Brokerage").EditValue = drTemp("BrokerageFee")
                    GetValue(v_sDerType, "ClearingFee").EditValue = drTemp("ClearingFee")
                    GetValue(v_sDerType, "StampDuty").EditValue = drTemp("StampDuty")
                    GetValue(v_sDerType, "CustodianFee").EditValue = drTemp("CustodianFeeCC")
                    GetValue(v_sDerType, "MaturityDate").EditValue = drTemp("MaturityDate")
                    GetValue(v_sDerType, "LongShort").EditValue = L_sCP
                    GetValue(v_sDerType, "ExRate").EditValue = Math.Abs(drTemp("ExchgRateSF"))
                    GetValue(v_sDerType, "WSPrice").EditValue = drTemp("WSPrice")
                    GetValue(v_sDerType, "CapValue").EditValue = drTemp("CapValue")
                    GetValue(v_sDerType, "UnderLyingAsset").EditValue = drTemp("UnderLyingAsset")
                    GetValue(v_sDerType, "FloorValue").EditValue = drTemp("FloorValue")
                    GetValue(v_sDerType, "StrikePrice").EditValue = drTemp("StrikePrice")
                    GetValue(v_sDerType, "CallPut").EditValue = drTemp("CallPut")
                    GetValue(v_sDerType, "DigitalBarrier").EditValue = drTemp("DigitalBarrierInOut")
                    GetValue(v_sDerType, "DType").EditValue = drTemp("DerType")
                End If

                ' Values are recalculated from the restored editors before the focused row is
                ' removed, so the deal then lives only in the editors until ADD puts it back. Both
                ' calls run even when no row is focused.
                CalcValue(v_sDerType)
                UpdateGrid(v_sDerType, "REMOVE")
            Case "SEARCH", "SEARCH_TRNID"
                ' The select list follows Init's column layout, with blank Status and Upload and
                ' with StrikePrice read from A.TranYTM.
                sGridColList = "[Delete]=0|A.qFundCode|A.qTrnCode|A.TradeDate|A.PayDate|A.AccDate|A.qCPCode|qDerType=C.Dev_qDerType"
                sGridColList += "|A.qStockCode|A.MaturityDate|A.UnitFaceValue|A.fTranRefPrice|A.TranPrice|A.ExchgRateSF"
                sGridColList += "|A.BrokerageFee|A.ClearingFee|A.StampDuty|A.CustodianFeeCC|A.CostSC|A.SCGrossProceed|A.SCNetProceed"
                sGridColList += "|Status=''|Upload=''|A.MasterBuyID|A.qEventTrxID|A.SettCurrency|A.LCD|A.NCD|A.PurchaseDate|A.TranYTM|A.WSPrice"
                sGridColList += "|A.WSProfit|A.WSSettledValue"
                sGridColList += "|D.UnderLyingAsset|D.CapValue|D.FloorValue|D.DigitalBarrierInOut|D.CallPut|D.DerType|StrikePrice=A.TranYTM"

                Dim sCondition, sCP As String
                ' This test is case-sensitive, unlike the UCase Select above, so only the exact
                ' upper-case SEARCH_TRNID filters by transaction ID alone.
                If v_sFunction = "SEARCH_TRNID" Then
                    sCondition = "And A.qEventTrxID='" & Replace(Convert.ToString(txtTrnID.EditValue), "'", "''") & "' And ReversalFlag<>1 "
                Else
                    If cmbFundCode.ItemIndex > -1 Then L_sFund = cmbFundCode.EditValue
                    If GetValue(v_sDerType, "StockCode").ItemIndex > -1 Then L_sSecCode = GetValue(v_sDerType, "StockCode").Properties.DataSource(GetValue(v_sDerType, "StockCode").ItemIndex)("qStockCode").ToString

                    L_sTrnCode = GetValue(v_sDerType, "TrnCode").EditValue
                    L_dTradeDate = dtpTradeDate.EditValue
                    sCP = GetValue(v_sDerType, "CP").EditValue

                    ' The filter always includes the derivative type and trade dates on or after
                    ' the picker date, written in invariant ISO format so the text does not depend
                    ' on the user's locale. Reversed rows are left out.
                    sCondition = "And C.DEV_qDerType='D" & v_sDerType & "' And A.TradeDate>='" & L_dTradeDate.ToString("yyyy-MM-dd'T'HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' And ReversalFlag<>1 "
                    ' Fund, stock, transaction code and counterparty are added only when
                    ' non-empty, each with its quotes doubled.
                    sCondition += IIf(Len(L_sFund) > 0, "And A.qFundCode='" & Replace(L_sFund, "'", "''") & "' ", "").ToString
                    sCondition += IIf(Len(L_sSecCode) > 0, "And A.qStockCode='" & Replace(L_sSecCode, "'", "''") & "' ", "").ToString
                    sCondition += IIf(Len(L_sTrnCode) > 0, "And A.qTrnCode='" & Replace(L_sTrnCode, "'", "''") & "' ", "").ToString
                    sCondition += IIf(Len(sCP) > 0, "And A.qCPCode='" & Replace(sCP, "'", "''") & "' ", "").ToString
                End If

                ' The joins limit rows to funds of g_CurrentCompanyID and require a matching
                ' security, while the left join keeps positions that have no extension data.
                L_dtTemp = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(sGridColList, "BoAAAPositionTrn A Inner Join dbo.fn_GetFundListByCompany('" & g_CurrentCompanyID & "') B On A.qFundCode=B.qFundCode Left Outer Join BoAAAMasterExt D On A.qEventTrxID = D.qEventTrxID AND A.qMasterID = D.qMasterID Inner Join v_SecurityAll C On A.qStockCode=C.qStockCode", Nothing, "A.qProductType='DEV' " & sCondition, Nothing, "A.qEventTrxID")
                ' The IDs are cleared, so a following ADD is marked A.
                txtMasterBuyID.EditValue = ""
                txtTrnID.EditValue = ""

                grdMain.DataSource = L_dtTemp
        End Select

        ' This runs for every branch that reaches it, including the REMOVE call made from GET.
        grdVTrn.RefreshData()
        grdVTrn.BestFitColumns()
    End Function

End Class
