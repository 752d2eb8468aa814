' Runs the import step of trade matching and drives the filter check boxes of the match grid. The
' import button first checks every selected broker row, then clears unmatched positions. Depending
' on iCTMMode, it either imports broker and local transactions and builds a grid comparing local
' positions with their CTM counterparts (mode 0), or downloads broker transactions and reloads
' broker status (mode 1). In mode 0 each local row gets Ext columns holding the CTM values and
' Match columns holding M or NM flags, which combine into one MatchStatus per row. The five filter
' check boxes act as a mutually exclusive group that sets the grid's find text, and two labels
' toggle their boxes so the same handlers run.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Math
Imports FendarenServiceRef


Partial Public Class UCRPTradeMatchingList
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Checks all selected rows before doing any work, so one refused or invalid row cancels the
    ''' whole click with nothing deleted or imported. Exceptions go to the PresentationPolicy
    ''' handler and are rethrown only when it returns True.
    ''' </summary>
    Private Sub BtnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImport.Click
        Try
            ' Cleared on each click so the unmapped-stock count and list tested after the grid is
            ' built start empty for this run.
            iNewStock = 0
            sNewStocks = ""

            ' GetSelectedRows returns row handles; negative handles denote group rows, which every
            ' loop below skips through the i > -1 test.
            Dim broker() As Integer = GridViewBroker.GetSelectedRows

            ' An empty selection stops here, before any service call.
            If broker.Count <= 0 Then
                MessageBox.Show(MYLanguage.Str_NoBrokerSelectedForTradeMatching, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The delete of unmatched positions runs only after the status and mapping checks
            ' below. A cancelled check leaves it undone.

            For Each i As Integer In broker
                If i > -1 Then
                    ' Ready passes without a prompt. Matched and Downloaded ask the user to
                    ' confirm a redo, and answering No returns from the whole handler, so earlier
                    ' confirmed rows are not processed either. Any other status ends the click
                    ' with an error.
                    Select Case GridViewBroker.GetRowCellValue(i, "Status").ToString
                        Case "Ready"

                        Case "Matched"
                            If MessageBox.Show(MYLanguage.Str_TradeMatchingCompletedForBroker & GridViewBroker.GetRowCellValue(i, "BICCode").ToString & vbNewLine & MYLanguage.Str_DoYouWantToReMatch, MYLanguage.Str_ReMatch, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                Return
                            End If

                        Case "Downloaded"
                            If MessageBox.Show(MYLanguage.Str_TradeDownloadedForBroker & GridViewBroker.GetRowCellValue(i, "BICCode").ToString & vbNewLine & MYLanguage.Str_DoYouWantToReDownload, "Download", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                Return
                            End If

                        Case Else
                            MessageBox.Show(MYLanguage.Str_ContainsInvalidStatus, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return
                    End Select


                    ' A broker with any unmapped fund or stock count above zero blocks the import
                    ' for every selected broker, since Return leaves the handler.
                    If GridViewBroker.GetRowCellValue(i, "UnMatchFund") > 0 Or GridViewBroker.GetRowCellValue(i, "UnMatchStock") > 0 Then
                        MessageBox.Show(MYLanguage.Str_ContainsUnMapFundStock, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If


                End If
            Next

            ' Runs once per click for the chosen trade date and the local/foreign index, before
            ' any per-broker work.
            FendarenServices.MatchingEngineService.DeleteFoCTMPositionTrnByUnMatched(DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)

            ' Mode 0 imports and compares; mode 1 only downloads. Any other value does nothing
            ' after the delete above.
            Select Case iCTMMode
                Case 0
                    For Each i As Integer In broker
                        If i > -1 Then
                            Select Case GridViewBroker.GetRowCellValue(i, "Status").ToString
                                ' Ready and Matched brokers have their stored CTM positions for
                                ' this date and index deleted by BIC before both sides are
                                ' imported again. Other statuses, such as Downloaded, import only
                                ' the local side.
                                Case "Ready", "Matched"
                                    FendarenServices.MatchingEngineService.DeleteFoCTMPositionTrnByBrokerBIC(GridViewBroker.GetRowCellValue(i, "BICCode").ToString, DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)
                                    ImportBrokerTransaction(GridViewBroker.GetRowCellValue(i, "BICCode").ToString)
                                    ImportLocalTransaction(GridViewBroker.GetRowCellValue(i, "qCPCode").ToString)
                                Case Else
                                    ImportLocalTransaction(GridViewBroker.GetRowCellValue(i, "qCPCode").ToString)
                            End Select
                        End If
                    Next

                    ' The grid is unbound while its rows are rebuilt.
                    GridMatch.DataSource = Nothing
                    Dim dt As New RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable
                    Dim dtc As DataColumn

                    ' Loads positions not yet matched for the chosen index, and the columns added
                    ' below extend that table. Ext columns carry the CTM counterpart values, Match
                    ' columns hold "M" or "NM", Select backs a check column, and BuySell and
                    ' StockName are display text.
                    dt = FendarenServices.MatchingEngineService.GetFoCTMPositionTrnByNotMatch(CmbLocalForeign.SelectedIndex)
                    dtc = New DataColumn("BlockQtyExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("BlockQtyMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("DealPriceExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("DealPriceMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("SettleDateExt", GetType(System.DateTime))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("QtyExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("QtyMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("GPExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("GPMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("NPExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("NPMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("BFExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("BFMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("CFExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("CFMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("SDExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("SDMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("GSTExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("GSTMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("AIExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("AIMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("OFExt", GetType(System.Decimal))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("OFMatch", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("RefCTM_ID", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("Select", GetType(System.Boolean))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("BuySell", GetType(System.String))
                    dt.Columns.Add(dtc)
                    dtc = New DataColumn("StockName", GetType(System.String))
                    dt.Columns.Add(dtc)

                    ' Each row starts unselected. A transaction code of "SP" shows as BUY and any
                    ' other code as SELL.
                    For i As Integer = 0 To dt.Rows.Count - 1
                        dt(i)("Select") = False
                        If dt(i).qTrnCode = "SP" Then
                            dt(i)("BuySell") = "BUY"
                        Else
                            dt(i)("BuySell") = "SELL"
                        End If

                        ' The stock name is looked up per row from the security table by stock
                        ' code.
                        dt(i)("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", dt(i).qStockCode, "")

                        Dim dtCTM As New RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable
                        ' The counterpart search keys on broker BIC, client BIC, stock,
                        ' transaction code, fund and the local/foreign index. When several rows
                        ' come back, only the first is used.
                        dtCTM = FendarenServices.MatchingEngineService.GetFoCTMPositionTrnByMatchTrade(dt(i).BrokerBIC, dt(i).ClientBIC, dt(i).qStockCode, dt(i).qTrnCode, dt(i).qFundCode, CmbLocalForeign.SelectedIndex)
                        If dtCTM.Rows.Count > 0 Then

                            ' The tolerance is read for the settlement currency of the CTM row and
                            ' is applied only to net proceeds further down.
                            Dim dTolerance As Decimal = FendarenServices.UtilityService.GetDesc("CTMTolerance", "aaAAACurrencySdf", "qCurrencyCode", dtCTM(0).SettCurrency, "")

                            dt(i)("RefCTM_ID") = dtCTM(0).qCTMID
                            dt(i)("BlockQtyExt") = dtCTM(0).Block_Quantity
                            dt(i)("DealPriceExt") = dtCTM(0).DealPrice
                            dt(i)("SettleDateExt") = dtCTM(0).SettleDate
                            dt(i)("QtyExt") = dtCTM(0).AllocationQuantity
                            dt(i)("GPExt") = dtCTM(0).AllocationGrossProceed
                            dt(i)("NPExt") = dtCTM(0).AllocationNetProceed
                            dt(i)("BFExt") = dtCTM(0).AllocationCommission
                            dt(i)("CFExt") = dtCTM(0).ClearingFee
                            dt(i)("SDExt") = dtCTM(0).StampDuty
                            dt(i)("GSTExt") = dtCTM(0).GST
                            dt(i)("AIExt") = dtCTM(0).AccInt
                            dt(i)("OFExt") = dtCTM(0).OtherFee

                            ' Each field comparison is exact equality on the stored values with no
                            ' tolerance, so a deal price of 10.50 against 10.5001 gives NM.
                            If dt(i)("DealPrice") = dt(i)("DealPriceExt") Then
                                dt(i)("DealPriceMatch") = "M"
                            Else
                                dt(i)("DealPriceMatch") = "NM"
                            End If
                            If dt(i)("AllocationQuantity") = dt(i)("QtyExt") Then
                                dt(i)("QtyMatch") = "M"
                            Else
                                dt(i)("QtyMatch") = "NM"
                            End If
                            If dt(i)("AllocationGrossProceed") = dt(i)("GPExt") Then
                                dt(i)("GPMatch") = "M"
                            Else
                                dt(i)("GPMatch") = "NM"
                            End If
                            If dt(i)("AllocationNetProceed") = dt(i)("NPExt") Then
                                dt(i)("NPMatch") = "M"
                            Else
                                dt(i)("NPMatch") = "NM"
                            End If

                            If dt(i)("AllocationCommission") = dt(i)("BFExt") Then
                                dt(i)("BFMatch") = "M"
                            Else
                                dt(i)("BFMatch") = "NM"
                            End If
                            If dt(i)("ClearingFee") = dt(i)("CFExt") Then
                                dt(i)("CFMatch") = "M"
                            Else
                                dt(i)("CFMatch") = "NM"
                            End If
                            If dt(i)("StampDuty") = dt(i)("SDExt") Then
                                dt(i)("SDMatch") = "M"
                            Else
                                dt(i)("SDMatch") = "NM"
                            End If
                            If dt(i)("GST") = dt(i)("GSTExt") Then
                                dt(i)("GSTMatch") = "M"
                            Else
                                dt(i)("GSTMatch") = "NM"
                            End If
                            If dt(i)("OtherFee") = dt(i)("OFExt") Then
                                dt(i)("OFMatch") = "M"
                            Else
                                dt(i)("OFMatch") = "NM"
                            End If
                            If dt(i).AccInt = dt(i)("AIExt") Then
                                dt(i)("AIMatch") = "M"
                            Else
                                dt(i)("AIMatch") = "NM"
                            End If
                            ' All ten field flags must be M for a full match; block quantity and
                            ' settle date take no part in it.
                            If (dt(i)("QtyMatch") = "M" And dt(i)("GPMatch") = "M" And dt(i)("DealPriceMatch") = "M" And dt(i)("NPMatch") = "M" And dt(i)("BFMatch") = "M" And dt(i)("CFMatch") = "M" And dt(i)("SDMatch") = "M" And dt(i)("GSTMatch") = "M" And dt(i)("OFMatch") = "M" And dt(i)("AIMatch") = "M") Then
                                dt(i)("MatchStatus") = "M"
                            Else
                                ' When any field differs, net proceeds alone decide between a
                                ' tolerance match and no match. Example: local 1000.00 against CTM
                                ' 1000.03 is a difference of 0.03. With a tolerance of 0.05 the
                                ' row becomes TM, and with 0.01 it becomes NM, whatever the other
                                ' fields hold.
                                If Abs(CDec(dt(i)("AllocationNetProceed")) - CDec(dt(i)("NPExt"))) <= dTolerance Then
                                    dt(i)("MatchStatus") = "TM"
                                Else
                                    dt(i)("MatchStatus") = "NM"
                                End If
                            End If

                            ' Passes the local position id and the chosen CTM id to
                            ' UpdateRefNumber, pairing the two records whatever MatchStatus the
                            ' row received.
                            FendarenServices.MatchingEngineService.UpdateRefNumber(CStr(dt(i)("qCTMID")), dtCTM(0).qCTMID)

                        Else
                            ' With no counterpart, the Ext values are zeroed, the settle date is
                            ' set to now and every field flag is set to NM.
                            dt(i)("RefCTM_ID") = ""
                            dt(i)("DealPriceExt") = 0
                            dt(i)("SettleDateExt") = Date.Now
                            dt(i)("QtyExt") = 0
                            dt(i)("GPExt") = 0
                            dt(i)("NPExt") = 0
                            dt(i)("BFExt") = 0
                            dt(i)("CFExt") = 0
                            dt(i)("SDExt") = 0
                            dt(i)("GSTExt") = 0
                            dt(i)("AIExt") = 0
                            dt(i)("OFExt") = 0
                            dt(i)("QtyMatch") = "NM"
                            dt(i)("GPMatch") = "NM"
                            dt(i)("NPMatch") = "NM"
                            dt(i)("BFMatch") = "NM"
                            dt(i)("CFMatch") = "NM"
                            dt(i)("SDMatch") = "NM"
                            dt(i)("GSTMatch") = "NM"
                            dt(i)("AIMatch") = "NM"
                            dt(i)("OFMatch") = "NM"
                        End If
                    Next
                    ' The grid is bound only after every row is filled, and BestFitColumns then
                    ' sizes the columns to the new content.
                    GridMatch.DataSource = dt
                    GridViewMatch.BestFitColumns()

                    ' When iNewStock is above zero, the stocks listed in sNewStocks are shown so
                    ' the user can map them and import again; the comparison grid stays bound
                    ' regardless.
                    If iNewStock > 0 Then
                        MessageBox.Show(iNewStock & " unmapped New Stock detected." & vbNewLine & _
                                        "Kindly perform Map Stock for below Security:" & vbNewLine & vbNewLine & sNewStocks & vbNewLine & vbNewLine & _
                                        "Please Import | Match again after mapping.", "Unmapped", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                    LoadMatchedTrade()

                Case 1
                    GridMatch.DataSource = Nothing
                    For Each i As Integer In broker
                        If i > -1 Then
                            Select Case GridViewBroker.GetRowCellValue(i, "Status").ToString
                                ' Ready and Downloaded brokers have their earlier CTM downloads
                                ' for this index deleted by counterparty code before downloading
                                ' again. Matched brokers are skipped.
                                Case "Ready", "Downloaded"
                                    FendarenServices.RadarStockService.DeleteAllCTMDownloadByBrokerByCycle(GridViewBroker.GetRowCellValue(i, "qCPCode").ToString, CmbLocalForeign.SelectedIndex)
                                    DownloadBrokerTransaction(GridViewBroker.GetRowCellValue(i, "BICCode").ToString, GridViewBroker.GetRowCellValue(i, "qCPCode").ToString)
                            End Select
                        End If
                    Next
                    ' The success message appears after the loop however many brokers were
                    ' downloaded, and LoadBrokerStatus then reloads the broker list.
                    XtraMessageBox.Show("All Transaction Imported Successfully.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    LoadBrokerStatus()

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "Check Field"
    ''' <summary>
    ''' The other boxes are unchecked first. Each one that was checked raises its own handler, which
    ''' clears FindFilterText, so setting this box's text afterwards keeps it from being wiped.
    ''' Unchecking this box clears the find text, leaving no filter.
    ''' </summary>
    Private Sub ChkFilterMatch_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFilterMatch.CheckStateChanged
        Try
            If ChkFilterMatch.CheckState = CheckState.Checked Then
                ChkFilterPending.CheckState = CheckState.Unchecked
                ChkFilterToleranceMatch.CheckState = CheckState.Unchecked
                ChkFilterForceMatch.CheckState = CheckState.Unchecked
                ChkFilterNotMatch.CheckState = CheckState.Unchecked
                ' The filter is find-panel search text over the grid's columns, not a test on a
                ' single column value.
                GridViewMatch.FindFilterText = "Matched"
            Else
                GridViewMatch.FindFilterText = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same exclusive pattern, with "Tolerance" as the search text; the order of
    ''' unchecking before setting the text matters for the same reason.
    ''' </summary>
    Private Sub ChkFilterToleranceMatch_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFilterToleranceMatch.CheckStateChanged
        Try
            If ChkFilterToleranceMatch.CheckState = CheckState.Checked Then
                ChkFilterPending.CheckState = CheckState.Unchecked
                ChkFilterMatch.CheckState = CheckState.Unchecked
                ChkFilterForceMatch.CheckState = CheckState.Unchecked
                ChkFilterNotMatch.CheckState = CheckState.Unchecked
                GridViewMatch.FindFilterText = "Tolerance"
            Else
                GridViewMatch.FindFilterText = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same exclusive pattern, with "Force" as the search text, set only after the
    ''' other boxes are cleared.
    ''' </summary>
    Private Sub ChkFilterForceMatch_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFilterForceMatch.CheckStateChanged
        Try
            If ChkFilterForceMatch.CheckState = CheckState.Checked Then
                ChkFilterPending.CheckState = CheckState.Unchecked
                ChkFilterMatch.CheckState = CheckState.Unchecked
                ChkFilterToleranceMatch.CheckState = CheckState.Unchecked
                ChkFilterNotMatch.CheckState = CheckState.Unchecked
                GridViewMatch.FindFilterText = "Force"
            Else
                GridViewMatch.FindFilterText = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same exclusive pattern, with "Pending" as the search text, set only after the
    ''' other boxes are cleared.
    ''' </summary>
    Private Sub ChkFilterPending_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFilterPending.CheckStateChanged
        Try
            If ChkFilterPending.CheckState = CheckState.Checked Then
                ChkFilterForceMatch.CheckState = CheckState.Unchecked
                ChkFilterMatch.CheckState = CheckState.Unchecked
                ChkFilterToleranceMatch.CheckState = CheckState.Unchecked
                ChkFilterNotMatch.CheckState = CheckState.Unchecked
                GridViewMatch.FindFilterText = "Pending"
            Else
                GridViewMatch.FindFilterText = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same exclusive pattern, with "Not" as the search text, set only after the other
    ''' boxes are cleared.
    ''' </summary>
    Private Sub ChkFilterNotMatch_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFilterNotMatch.CheckStateChanged
        Try
            If ChkFilterNotMatch.CheckState = CheckState.Checked Then
                ChkFilterForceMatch.CheckState = CheckState.Unchecked
                ChkFilterMatch.CheckState = CheckState.Unchecked
                ChkFilterToleranceMatch.CheckState = CheckState.Unchecked
                ChkFilterPending.CheckState = CheckState.Unchecked
                GridViewMatch.FindFilterText = "Not"
            Else
                GridViewMatch.FindFilterText = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Clicking the label toggles the box. The state change raises
    ''' ChkFilterMatch_CheckStateChanged, which applies or clears the filter and unchecks the
    ''' others.
    ''' </summary>
    Private Sub LblChkFilterMatch_Click(sender As Object, e As EventArgs) Handles lblChkFilterMatch.Click
        Try
            If ChkFilterMatch.CheckState <> CheckState.Checked Then
                ChkFilterMatch.CheckState = CheckState.Checked
            Else
                ChkFilterMatch.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works like the Match label: toggling the box raises ChkFilterPending_CheckStateChanged,
    ''' which applies or clears the "Pending" search.
    ''' </summary>
    Private Sub LblChkFilterPending_Click(sender As Object, e As EventArgs) Handles lblChkFilterPending.Click
        Try
            If ChkFilterPending.CheckState <> CheckState.Checked Then
                ChkFilterPending.CheckState = CheckState.Checked
            Else
                ChkFilterPending.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
