' Confirms the matching of the selected trades in the grid once every data row is selected, no
' listed broker still has a row with status "P" or "NM", and the user answers Yes. For each
' selected data row it stamps two FoCTMPositionTrn records: the one found by RefCTM_ID and the one
' found by qCTMID. It then updates either the current or the history equity allocations, depending
' on whether the trade date is before the date returned by GetBoBizDate, and spreads amount
' differences over grouped allocations by quantity. Back-office transactions tied to allocations
' whose Uploaded is "T" are recomputed and saved as they are reached, and the row's CTM and equity
' tables are saved after them. After all rows, and only when no debugger is attached, one summary
' mail goes out per broker BIC, then a success message shows and the broker status reloads.
Imports FendarenControls
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports FendarenServiceRef
Imports ObreRo.ExcelFunctions
Imports ObreRo.ModMsg
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Linq
Imports ObreRo.ModEnum
Imports DevExpress.XtraBars
Imports FendarenServiceRef.COARef
Imports System.Net.Mail
Imports System.Windows.Forms
Imports FendarenServiceRef.RS_RadarStock.DsProEqtFo
Imports FendarenServiceRef.RS_MatchingEngine.DsProGenFo
Imports DevExpress.Export

Partial Public Class UCRPTradeMatchingList
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs the whole confirmation in one handler: checks against the grid, a Yes/No prompt,
    ''' per-row record updates, per-broker mails and a reload. The checks before the prompt write
    ''' nothing. Once the row loop starts, each service save happens as the loop reaches it, so an
    ''' exception partway through leaves earlier rows and back-office records saved.
    ''' </summary>
    Private Sub BtnConfirmMatch_Click(sender As Object, e As EventArgs) Handles BtnConfirmMatch.Click
        Try
            ' Read once, so every FO_Alloc ValidatedDate and every allocation KeyInDate written in
            ' this run carries the same timestamp, however long the loop takes. Broker_Alloc is
            ' stamped from a different source further down.
            Dim sysDateTime As DateTime = DateTime.Now

            Dim dtMatch As New DataTable
            ' dtMatch ends up as the grid's bound table itself. Its Rows.Count is therefore every
            ' row in the source, and the check below compares the selection against that full
            ' count.
            dtMatch = GridMatch.DataSource

            Dim selectedRows As Integer()
            Dim listBroker As New ArrayList
            Dim selectedCount As Integer = 0

            selectedRows = GridViewMatch.GetSelectedRows()
            ' An empty selection stops here with a warning before any service call.
            If selectedRows.Count <= 0 Then
                MessageBox.Show(MYLanguage.Str_NoCheckedTrade, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' Only non-negative handles count, because XtraGrid gives group rows negative handles.
            ' A selected group row is neither counted here nor processed in the later loops.
            ' Example: handles {-1, 0, 3} give selectedCount 2.
            For Each rowHandle As Integer In selectedRows
                If rowHandle > -1 Then
                    selectedCount += 1
                End If
            Next

            ' Partial confirmation is refused: every data row in the source must be selected. With
            ' 5 rows and 4 selected, control goes to the PartialMatchingNotAllowed message at the
            ' end and nothing is written.
            If selectedCount = dtMatch.Rows.Count Then

                Dim allMatch As Boolean = True
                ' Builds listBroker as the distinct BrokerBIC values of the selection, in
                ' first-seen order, using a linear scan for duplicates. Selected BICs A, B, A give
                ' the list [A, B]. The list later drives both the status check and the mails.
                For Each rowHandle As Integer In selectedRows
                    If rowHandle > -1 Then
                        'Get broker BIC from selected row
                        '----------------------------------------
                        Dim sBrokerBIC As String = GridViewMatch.GetRowCellValue(rowHandle, "BrokerBIC").ToString

                        Dim isExist As Boolean = False
                        For i As Integer = 0 To listBroker.Count - 1
                            If listBroker(i).ToString = sBrokerBIC Then
                                isExist = True
                                Exit For
                            End If
                        Next

                        If Not isExist Then
                            listBroker.Add(GridViewMatch.GetRowCellValue(rowHandle, "BrokerBIC").ToString)
                        End If

                    End If
                Next

                ' For each listed broker, any row in dtMatch with MatchStatus "P" or "NM" clears
                ' allMatch. Exit For only leaves the inner row loop, which is enough because
                ' allMatch never turns back to True. Every row is selected at this point, so every
                ' broker in dtMatch is in the list.
                For n As Integer = 0 To listBroker.Count - 1
                    For i As Integer = 0 To dtMatch.Rows.Count - 1
                        If dtMatch(i).Item("BrokerBIC") = listBroker(n).ToString Then
                            If dtMatch(i).Item("MatchStatus") = "P" Or dtMatch(i).Item("MatchStatus") = "NM" Then
                                allMatch = False
                                Exit For
                            End If
                        End If
                    Next
                Next

                ' One blocked row refuses the confirmation for all brokers, not only for the
                ' broker that owns the row.
                If allMatch = False Then
                    MessageBox.Show(MYLanguage.Str_ConfirmMatchFailed, MYLanguage.Str_NotAllowed, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                'If selected Total No. of Trx is equal to Count of FO total Trx, saving process will start.
                '--------------------------------------------------------------------------------------------
                If selectedCount = GetSelectedBrokersTotalTranCount() Then
                    ' Reached only when selectedCount equals the value returned by
                    ' GetSelectedBrokersTotalTranCount; otherwise the Else branch reports both
                    ' numbers. Answering No ends the handler with no change.
                    Dim dsResult As DialogResult = MessageBox.Show(MYLanguage.Str_ConfirmMatching, MYLanguage.Str_Confirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If dsResult = Windows.Forms.DialogResult.Yes Then
                        ' These hold the per-row differences between the grid's *Ext amounts and
                        ' the Broker_Alloc amounts. The group branches spread dTotalGP, dTotalBF,
                        ' dTotalCF, dTotalSD, dTotalGST and dTotalOF over the allocations by
                        ' quantity, then reuse the same variables for the leftover rounding
                        ' residue.
                        Dim dTotalBF As Double
                        Dim dTotalCF As Double
                        Dim dTotalSD As Double
                        Dim dTotalGST As Double
                        Dim dTotalNP As Double
                        Dim dTotalGP As Double
                        Dim dTotalOF As Double
                        Dim dTotalVATF As Double
                        Dim dTotalST As Double
                        Dim dTotalTL As Double
                        ' Each selected data row is handled on its own. The totals are reset and
                        ' fresh tables are created, so nothing from the previous row carries into
                        ' this row's updates or saves.
                        For Each rowHandle As Integer In selectedRows
                            If rowHandle > -1 Then
                                dTotalBF = 0
                                dTotalCF = 0
                                dTotalSD = 0
                                dTotalGST = 0
                                dTotalNP = 0
                                dTotalGP = 0
                                dTotalOF = 0
                                dTotalVATF = 0
                                dTotalST = 0
                                dTotalTL = 0

                                ' Starting with empty equity tables matters. The saves at the end
                                ' of the row check Rows.Count, and only the table filled by the
                                ' date branch below has rows, so the other one is skipped.
                                Dim FO_Alloc As New RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable
                                Dim Broker_Alloc As New RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable
                                Dim FO_Radar_AllocEqt As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
                                Dim FO_Radar_AllocEqt_Hst As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnHstDataTable

                                '1. Update FO CTM Trans record
                                '---------------------------------
                                FO_Alloc = FendarenServices.MatchingEngineService.GetFoCTMPositionTrnByCTMID(GridViewMatch.GetRowCellValue(rowHandle, "RefCTM_ID").ToString)
                                ' FO_Alloc is the record found by the row's RefCTM_ID. When found,
                                ' its first row takes the grid's MatchStatus and is marked
                                ' validated by the current user. When not found, the empty table
                                ' is still passed to the update call later.
                                If FO_Alloc.Rows.Count > 0 Then
                                    FO_Alloc(0).MatchStatus = GridViewMatch.GetRowCellValue(rowHandle, "MatchStatus").ToString
                                    FO_Alloc(0).Validated = True
                                    FO_Alloc(0).ValidatedDate = sysDateTime
                                    FO_Alloc(0).ValidatedBy = SecurityManager.CurrentUser.U_ID
                                End If

                                '2. Update FO Radar Trans record
                                '---------------------------------
                                '2a: Get FO CTM Trans record
                                Broker_Alloc = FendarenServices.MatchingEngineService.GetFoCTMPositionTrnByCTMID(GridViewMatch.GetRowCellValue(rowHandle, "qCTMID").ToString)
                                ' Broker_Alloc is the record found by qCTMID. Everything up to the
                                ' end of this If depends on it: without a row, no equity or
                                ' back-office record is touched for this grid row.
                                If Broker_Alloc.Rows.Count > 0 Then
                                    ' Each difference is the grid amount minus the broker record
                                    ' amount. Example: GPExt 10000.50 against
                                    ' AllocationGrossProceed 10000.00 gives dTotalGP 0.50, which
                                    ' the group branch spreads over the allocations. The
                                    ' single-allocation branch does not use these differences and
                                    ' copies the grid amounts directly.
                                    dTotalGP = CDec(GridViewMatch.GetRowCellValue(rowHandle, "GPExt")) - Broker_Alloc(0).AllocationGrossProceed
                                    dTotalBF = CDec(GridViewMatch.GetRowCellValue(rowHandle, "BFExt")) - Broker_Alloc(0).AllocationCommission
                                    dTotalCF = CDec(GridViewMatch.GetRowCellValue(rowHandle, "CFExt")) - Broker_Alloc(0).ClearingFee
                                    dTotalSD = CDec(GridViewMatch.GetRowCellValue(rowHandle, "SDExt")) - Broker_Alloc(0).StampDuty
                                    dTotalGST = CDec(GridViewMatch.GetRowCellValue(rowHandle, "GSTExt")) - Broker_Alloc(0).GST
                                    dTotalNP = CDec(GridViewMatch.GetRowCellValue(rowHandle, "NPExt")) - Broker_Alloc(0).AllocationNetProceed
                                    dTotalOF = CDec(GridViewMatch.GetRowCellValue(rowHandle, "OFExt")) - Broker_Alloc(0).OtherFee

                                    ' Trade dates earlier than the date GetBoBizDate returns for
                                    ' CmbLocalForeign's selected index are handled in the history
                                    ' table FoEqtPositionTrnHst; other dates use FoEqtPositionTrn.
                                    ' For a given grid row, only one of the two equity tables gets
                                    ' rows.
                                    If DtTradeDate.DateTime.Date < FendarenServices.UtilityService.GetBoBizDate(CmbLocalForeign.SelectedIndex, 0) Then
                                        '2b-1: Get FO Radar Trans History record
                                        If CInt(GridViewMatch.GetRowCellValue(rowHandle, "Remarks").ToString) = 0 Then
                                            '2b-1: Loop updating the Allocation Data Table
                                            FO_Radar_AllocEqt_Hst = FendarenServices.RadarStockService.GetFoEqtPositionTrnHstByqStkTrnID(GridViewMatch.GetRowCellValue(rowHandle, "qAllocationID").ToString)
                                            ' A Remarks value of 0 maps the grid row to a single
                                            ' allocation found by qAllocationID. A MatchStatus
                                            ' other than "M" overwrites price, amounts and settle
                                            ' date from the grid's *Ext columns. Status "M" only
                                            ' sets settle date, flag and key-in stamp, and keeps
                                            ' the stored amounts.
                                            If Not GridViewMatch.GetRowCellValue(rowHandle, "MatchStatus").ToString = "M" Then
                                                ' Price and gross proceed are made absolute first
                                                ' and only then negated for qTrnCode "SP", so the
                                                ' stored sign follows the transaction code, not the
                                                ' grid value. GPExt -5000 gives -5000 for "SP" and
                                                ' 5000 for any other code.
                                                FO_Radar_AllocEqt_Hst(0).AlloPrice = Math.Abs(CDec(GridViewMatch.GetRowCellValue(rowHandle, "DealPriceExt")))
                                                FO_Radar_AllocEqt_Hst(0).GrossProceed = Math.Abs(CDec(GridViewMatch.GetRowCellValue(rowHandle, "GPExt")))
                                                If FO_Radar_AllocEqt_Hst(0).qTrnCode = "SP" Then
                                                    FO_Radar_AllocEqt_Hst(0).GrossProceed *= -1
                                                End If

                                                ' Fees are copied with their grid sign, without
                                                ' Math.Abs, through implicit conversion from the
                                                ' cell's Object value.
                                                FO_Radar_AllocEqt_Hst(0).BrokerageFee = GridViewMatch.GetRowCellValue(rowHandle, "BFExt")
                                                FO_Radar_AllocEqt_Hst(0).ClearingFee = GridViewMatch.GetRowCellValue(rowHandle, "CFExt")
                                                FO_Radar_AllocEqt_Hst(0).StampDuty = GridViewMatch.GetRowCellValue(rowHandle, "SDExt")
                                                FO_Radar_AllocEqt_Hst(0).VAT = GridViewMatch.GetRowCellValue(rowHandle, "GSTExt")
                                                FO_Radar_AllocEqt_Hst(0).OtherFee = GridViewMatch.GetRowCellValue(rowHandle, "OFExt")
                                                ' IIf evaluates both arguments; both read the same
                                                ' NPExt cell, and one is negated for "SP". No
                                                ' Math.Abs is applied here, unlike gross proceed, so
                                                ' a negative NPExt on another code is stored as
                                                ' negative.
                                                FO_Radar_AllocEqt_Hst(0).NetProceed = IIf(FO_Radar_AllocEqt_Hst(0).qTrnCode = "SP", CDec(GridViewMatch.GetRowCellValue(rowHandle, "NPExt")) * -1, CDec(GridViewMatch.GetRowCellValue(rowHandle, "NPExt")))
                                                FO_Radar_AllocEqt_Hst(0).SettleDate = GridViewMatch.GetRowCellValue(rowHandle, "SettleDateExt")
                                                FO_Radar_AllocEqt_Hst(0).OmgeoFlag = "M"
                                                FO_Radar_AllocEqt_Hst(0).KeyInDate = sysDateTime
                                                FO_Radar_AllocEqt_Hst(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                            Else
                                                ' Status "M" keeps the stored amounts. Only the grid
                                                ' settle date, the flag and the key-in user and time
                                                ' change.
                                                FO_Radar_AllocEqt_Hst(0).SettleDate = GridViewMatch.GetRowCellValue(rowHandle, "SettleDateExt")
                                                FO_Radar_AllocEqt_Hst(0).OmgeoFlag = "M"
                                                FO_Radar_AllocEqt_Hst(0).KeyInDate = sysDateTime
                                                FO_Radar_AllocEqt_Hst(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                            End If
                                        Else
                                            '2b-2: Get FO Radar Trans History record
                                            FO_Radar_AllocEqt_Hst = FendarenServices.RadarStockService.GetFoEqtPositionTrnHstByOrdGrpID_OmnibusFundGrpCode(GridViewMatch.GetRowCellValue(rowHandle, "qBlockID").ToString, GridViewMatch.GetRowCellValue(rowHandle, "qFundCode").ToString)
                                            Dim dTotalAlloQty As Double = Convert.ToDouble(FO_Radar_AllocEqt_Hst.Compute("SUM(AlloQty)", String.Empty))
                                            '2b-2: Loop updating the Allocation Data Table
                                            If Not GridViewMatch.GetRowCellValue(rowHandle, "MatchStatus").ToString = "M" Then
                                                Dim bRatio As Double
                                                ' Spreads the Broker_Alloc differences pro rata by
                                                ' quantity, with the ratio rounded to 8 places.
                                                ' Example: three rows of 100 each give a ratio of
                                                ' 0.33333333. A dTotalGP of 1.00 then adds
                                                ' Math.Round(0.33333333, 2) = 0.33 to each row, 0.99
                                                ' in total, and the missing 0.01 goes onto row 0
                                                ' after the loop.
                                                For i As Integer = 0 To FO_Radar_AllocEqt_Hst.Rows.Count - 1
                                                    '2b-2: Get Broker back data
                                                    bRatio = Math.Round(FO_Radar_AllocEqt_Hst(i).AlloQty / dTotalAlloQty, 8)
                                                    FO_Radar_AllocEqt_Hst(i).OmgeoFlag = "M"
                                                    FO_Radar_AllocEqt_Hst(i).AlloPrice = Math.Abs(CDec(GridViewMatch.GetRowCellValue(rowHandle, "DealPriceExt")))
                                                    ' The share is added to the absolute stored gross
                                                    ' proceed, and the result is negated for "SP", so
                                                    ' the sign again follows qTrnCode. The fee shares
                                                    ' below are added to the stored values without any
                                                    ' sign change.
                                                    FO_Radar_AllocEqt_Hst(i).GrossProceed = Math.Abs(FO_Radar_AllocEqt_Hst(i).GrossProceed) + Math.Round(dTotalGP * bRatio, 2)
                                                    If FO_Radar_AllocEqt_Hst(i).qTrnCode = "SP" Then
                                                        FO_Radar_AllocEqt_Hst(i).GrossProceed *= -1
                                                    End If
                                                    FO_Radar_AllocEqt_Hst(i).BrokerageFee += Math.Round(dTotalBF * bRatio, 2)
                                                    FO_Radar_AllocEqt_Hst(i).ClearingFee += Math.Round(dTotalCF * bRatio, 2)
                                                    FO_Radar_AllocEqt_Hst(i).StampDuty += Math.Round(dTotalSD * bRatio, 2)
                                                    FO_Radar_AllocEqt_Hst(i).VAT += Math.Round(dTotalGST * bRatio, 2)
                                                    FO_Radar_AllocEqt_Hst(i).OtherFee += Math.Round(dTotalOF * bRatio, 2)
                                                    'GST Enhancement
                                                    FO_Radar_AllocEqt_Hst(i).VATF = 0
                                                    FO_Radar_AllocEqt_Hst(i).SalesTax = 0
                                                    FO_Radar_AllocEqt_Hst(i).TransactionLevy = 0

                                                    ' VATF, SalesTax and TransactionLevy were just
                                                    ' zeroed, so net proceed uses gross proceed and the
                                                    ' five remaining fees. Example: |GrossProceed| of
                                                    ' 1000 with fees totalling 13.60 gives -1013.60 for
                                                    ' "SP" and 986.40 otherwise.
                                                    If FO_Radar_AllocEqt_Hst(i).qTrnCode = "SP" Then
                                                        FO_Radar_AllocEqt_Hst(i).NetProceed = (Math.Abs(FO_Radar_AllocEqt_Hst(i).GrossProceed) + FO_Radar_AllocEqt_Hst(i).BrokerageFee + FO_Radar_AllocEqt_Hst(i).ClearingFee + FO_Radar_AllocEqt_Hst(i).StampDuty + FO_Radar_AllocEqt_Hst(i).OtherFee + FO_Radar_AllocEqt_Hst(i).VAT) * -1
                                                    Else
                                                        FO_Radar_AllocEqt_Hst(i).NetProceed = Math.Abs(FO_Radar_AllocEqt_Hst(i).GrossProceed) - (FO_Radar_AllocEqt_Hst(i).BrokerageFee + FO_Radar_AllocEqt_Hst(i).ClearingFee + FO_Radar_AllocEqt_Hst(i).StampDuty + FO_Radar_AllocEqt_Hst(i).OtherFee + FO_Radar_AllocEqt_Hst(i).VAT)  'Need to recompute the NP after allocate the ratio onto the Sell Trx
                                                    End If
                                                    FO_Radar_AllocEqt_Hst(i).SettleDate = GridViewMatch.GetRowCellValue(rowHandle, "SettleDateExt")
                                                    FO_Radar_AllocEqt_Hst(i).KeyInDate = sysDateTime
                                                    FO_Radar_AllocEqt_Hst(i).KeyInBy = SecurityManager.CurrentUser.U_ID
                                                Next
                                                'Calculate fee difference which needs to update on first row
                                                dTotalGP = CDec(GridViewMatch.GetRowCellValue(rowHandle, "GPExt")) - Math.Abs(Convert.ToDouble(FO_Radar_AllocEqt_Hst.Compute("SUM(GrossProceed)", String.Empty)))
                                                dTotalBF = CDec(GridViewMatch.GetRowCellValue(rowHandle, "BFExt")) - Convert.ToDouble(FO_Radar_AllocEqt_Hst.Compute("SUM(BrokerageFee)", String.Empty))
                                                dTotalCF = CDec(GridViewMatch.GetRowCellValue(rowHandle, "CFExt")) - Convert.ToDouble(FO_Radar_AllocEqt_Hst.Compute("SUM(ClearingFee)", String.Empty))
                                                dTotalSD = CDec(GridViewMatch.GetRowCellValue(rowHandle, "SDExt")) - Convert.ToDouble(FO_Radar_AllocEqt_Hst.Compute("SUM(StampDuty)", String.Empty))
                                                dTotalGST = CDec(GridViewMatch.GetRowCellValue(rowHandle, "GSTExt")) - Convert.ToDouble(FO_Radar_AllocEqt_Hst.Compute("SUM(VAT)", String.Empty))
                                                dTotalOF = CDec(GridViewMatch.GetRowCellValue(rowHandle, "OFExt")) - Convert.ToDouble(FO_Radar_AllocEqt_Hst.Compute("SUM(OtherFee)", String.Empty))


                                                ' Any non-zero residue, however small, is added in
                                                ' full to row 0 and its net proceed is recomputed,
                                                ' so the group's totals meet the grid's *Ext totals.
                                                ' Residues left by Double arithmetic also count as
                                                ' non-zero.
                                                If dTotalGP <> 0 Or dTotalBF <> 0 Or dTotalCF <> 0 Or dTotalSD <> 0 Or dTotalGST <> 0 Or dTotalOF <> 0 Then
                                                    ' Same sign handling as in the spread: add to the
                                                    ' absolute value, then negate for "SP".
                                                    FO_Radar_AllocEqt_Hst(0).GrossProceed = Math.Abs(FO_Radar_AllocEqt_Hst(0).GrossProceed) + dTotalGP

                                                    If FO_Radar_AllocEqt_Hst(0).qTrnCode = "SP" Then
                                                        FO_Radar_AllocEqt_Hst(0).GrossProceed *= -1
                                                    End If
                                                    FO_Radar_AllocEqt_Hst(0).BrokerageFee = FO_Radar_AllocEqt_Hst(0).BrokerageFee + dTotalBF
                                                    FO_Radar_AllocEqt_Hst(0).ClearingFee = FO_Radar_AllocEqt_Hst(0).ClearingFee + dTotalCF
                                                    FO_Radar_AllocEqt_Hst(0).StampDuty = FO_Radar_AllocEqt_Hst(0).StampDuty + dTotalSD
                                                    FO_Radar_AllocEqt_Hst(0).VAT = FO_Radar_AllocEqt_Hst(0).VAT + dTotalGST
                                                    FO_Radar_AllocEqt_Hst(0).OtherFee = FO_Radar_AllocEqt_Hst(0).OtherFee + dTotalOF

                                                    'GST Enhancement
                                                    FO_Radar_AllocEqt_Hst(0).VATF = 0
                                                    FO_Radar_AllocEqt_Hst(0).SalesTax = 0
                                                    FO_Radar_AllocEqt_Hst(0).TransactionLevy = 0

                                                    ' Row 0's net proceed is rebuilt from its adjusted
                                                    ' amounts, using the same formula as in the spread
                                                    ' loop.
                                                    If FO_Radar_AllocEqt_Hst(0).qTrnCode = "SP" Then
                                                        FO_Radar_AllocEqt_Hst(0).NetProceed = (Math.Abs(FO_Radar_AllocEqt_Hst(0).GrossProceed) + FO_Radar_AllocEqt_Hst(0).BrokerageFee + FO_Radar_AllocEqt_Hst(0).ClearingFee + FO_Radar_AllocEqt_Hst(0).StampDuty + FO_Radar_AllocEqt_Hst(0).OtherFee + FO_Radar_AllocEqt_Hst(0).VAT) * -1
                                                    Else
                                                        FO_Radar_AllocEqt_Hst(0).NetProceed = Math.Abs(FO_Radar_AllocEqt_Hst(0).GrossProceed) - (FO_Radar_AllocEqt_Hst(0).BrokerageFee + FO_Radar_AllocEqt_Hst(0).ClearingFee + FO_Radar_AllocEqt_Hst(0).StampDuty + FO_Radar_AllocEqt_Hst(0).OtherFee + FO_Radar_AllocEqt_Hst(0).VAT)  'Need to recompute the NP after allocate the ratio onto the Sell Trx
                                                    End If
                                                End If
                                            Else
                                                ' Status "M" on a group gives every allocation the
                                                ' grid settle date, the flag and the key-in stamp;
                                                ' amounts stay unchanged.
                                                For i As Integer = 0 To FO_Radar_AllocEqt_Hst.Rows.Count - 1
                                                    FO_Radar_AllocEqt_Hst(i).SettleDate = GridViewMatch.GetRowCellValue(rowHandle, "SettleDateExt")
                                                    FO_Radar_AllocEqt_Hst(i).OmgeoFlag = "M"
                                                    FO_Radar_AllocEqt_Hst(i).KeyInDate = sysDateTime
                                                    FO_Radar_AllocEqt_Hst(i).KeyInBy = SecurityManager.CurrentUser.U_ID
                                                Next
                                            End If
                                        End If

                                        ' For history allocations whose Uploaded is "T", the
                                        ' back-office transaction found by qStkTrnID through
                                        ' GetTranByEventID is brought in line with the allocation.
                                        ' Only the first returned record changes. Allocations with
                                        ' another Uploaded value, or with no back-office record,
                                        ' are skipped.
                                        For i As Integer = 0 To FO_Radar_AllocEqt_Hst.Rows.Count - 1
                                            If FO_Radar_AllocEqt_Hst(i).Uploaded = "T" Then
                                                Dim FoRadar_AllocBo As New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable

                                                FoRadar_AllocBo = FendarenServices.TransactionService.GetTranByEventID(FO_Radar_AllocEqt_Hst(i).qStkTrnID)

                                                If FoRadar_AllocBo.Rows.Count > 0 Then

                                                    FoRadar_AllocBo(0).TranPrice = FO_Radar_AllocEqt_Hst(i).AlloPrice
                                                    FoRadar_AllocBo(0).SCGrossProceed = FO_Radar_AllocEqt_Hst(i).GrossProceed
                                                    FoRadar_AllocBo(0).BrokerageFee = FO_Radar_AllocEqt_Hst(i).BrokerageFee
                                                    FoRadar_AllocBo(0).ClearingFee = FO_Radar_AllocEqt_Hst(i).ClearingFee
                                                    FoRadar_AllocBo(0).StampDuty = FO_Radar_AllocEqt_Hst(i).StampDuty
                                                    FoRadar_AllocBo(0).VAT = FO_Radar_AllocEqt_Hst(i).VAT
                                                    FoRadar_AllocBo(0).OtherFee = FO_Radar_AllocEqt_Hst(i).OtherFee
                                                    FoRadar_AllocBo(0).VATF = FO_Radar_AllocEqt_Hst(i).VATF
                                                    FoRadar_AllocBo(0).SalesTax = FO_Radar_AllocEqt_Hst(i).SalesTax
                                                    FoRadar_AllocBo(0).TransactionLevy = FO_Radar_AllocEqt_Hst(i).TransactionLevy
                                                    FoRadar_AllocBo(0).SCNetProceed = FO_Radar_AllocEqt_Hst(i).NetProceed
                                                    FoRadar_AllocBo(0).PayDate = FO_Radar_AllocEqt_Hst(i).SettleDate

                                                    ' Expenses leaves out VAT, which is held apart in
                                                    ' Environmental_No_Rec. Both are divided by
                                                    ' ExchgRateSF below.
                                                    Dim Expenses As Double = FoRadar_AllocBo(0).BrokerageFee + FoRadar_AllocBo(0).ClearingFee + FoRadar_AllocBo(0).StampDuty + FoRadar_AllocBo(0).OtherFee + FoRadar_AllocBo(0).VATF + FoRadar_AllocBo(0).SalesTax + FoRadar_AllocBo(0).TransactionLevy
                                                    Dim Environmental_No_Rec As Double = FoRadar_AllocBo(0).VAT

                                                    ' Fund flags decide what is booked. If
                                                    ' GetExpFlagByFund is true, both amounts are
                                                    ' converted. Otherwise, if GetGSTExpFlagByFund is
                                                    ' true, only the VAT is converted. If neither is
                                                    ' true, both are set to 0. Example: Expenses 30.00,
                                                    ' VAT 1.80 and ExchgRateSF 4 give TranExpenses 7.50
                                                    ' and TranAmortAccre 0.45 under the first flag.
                                                    If FendarenServices.UtilityService.GetExpFlagByFund(FoRadar_AllocBo(0).qFundCode) Then
                                                        FoRadar_AllocBo(0).TranExpenses = Math.Round(Expenses / FoRadar_AllocBo(0).ExchgRateSF, 2)
                                                        FoRadar_AllocBo(0).TranAmortAccre = Math.Round(Environmental_No_Rec / FoRadar_AllocBo(0).ExchgRateSF, 2)

                                                    Else
                                                        If FendarenServices.UtilityService.GetGSTExpFlagByFund(FoRadar_AllocBo(0).qFundCode) Then
                                                            FoRadar_AllocBo(0).TranExpenses = 0
                                                            FoRadar_AllocBo(0).TranAmortAccre = Math.Round(Environmental_No_Rec / FoRadar_AllocBo(0).ExchgRateSF, 2)
                                                        Else
                                                            FoRadar_AllocBo(0).TranExpenses = 0
                                                            FoRadar_AllocBo(0).TranAmortAccre = 0
                                                        End If
                                                    End If


                                                    ' For "SP", CostSC becomes minus SCNetProceed unless
                                                    ' the fund's GST flag is on, in which case the
                                                    ' stored CostSC is kept; CostFC and TranBuyCapital
                                                    ' follow from it. Example: SCNetProceed -1013.60
                                                    ' with ExchgRateSF 4 gives CostSC 1013.60, CostFC
                                                    ' 253.40, TranSCControl 1013.60 and TranProceed
                                                    ' -253.40. With a rate of exactly 1, the last two
                                                    ' are 0.
                                                    If FoRadar_AllocBo(0).qTrnCode = "SP" Then
                                                        'SELL
                                                        If Not FendarenServices.UtilityService.GetGSTExpFlagByFund(FoRadar_AllocBo(0).qFundCode) Then
                                                            FoRadar_AllocBo(0).CostSC = -FoRadar_AllocBo(0).SCNetProceed
                                                        End If
                                                        FoRadar_AllocBo(0).CostFC = Math.Round(CDec(FoRadar_AllocBo(0).CostSC / FoRadar_AllocBo(0).ExchgRateSF), 2)
                                                        FoRadar_AllocBo(0).TranBuyCapital = FoRadar_AllocBo(0).CostFC
                                                        If FoRadar_AllocBo(0).ExchgRateSF <> 1 Then
                                                            FoRadar_AllocBo(0).TranSCControl = FoRadar_AllocBo(0).SCNetProceed * -1
                                                            FoRadar_AllocBo(0).TranProceed = Math.Round(FoRadar_AllocBo(0).SCNetProceed / FoRadar_AllocBo(0).ExchgRateSF, 2)
                                                        Else
                                                            FoRadar_AllocBo(0).TranSCControl = 0
                                                            FoRadar_AllocBo(0).TranProceed = 0
                                                        End If
                                                    Else
                                                        'BUY
                                                        If FoRadar_AllocBo(0).ExchgRateSF <> 1 Then
                                                            FoRadar_AllocBo(0).TranSCControl = FoRadar_AllocBo(0).SCNetProceed * -1
                                                        Else
                                                            FoRadar_AllocBo(0).TranSCControl = 0
                                                        End If
                                                    End If
                                                    ' Saved at once, inside the loop, before this grid
                                                    ' row's CTM and equity tables are saved further
                                                    ' down.
                                                    FendarenServices.TransactionService.UpdateBoAAAPositionTrn(FoRadar_AllocBo)
                                                End If
                                            End If
                                        Next

                                    Else
                                        '2b-1: Get FO Radar Trans record

                                        If CInt(GridViewMatch.GetRowCellValue(rowHandle, "Remarks").ToString) = 0 Then
                                            ' Same split as the history branch, but against
                                            ' FoEqtPositionTrn. Remarks 0 fetches one allocation
                                            ' by qAllocationID; other values fetch the group by
                                            ' qBlockID and qFundCode.
                                            FO_Radar_AllocEqt = FendarenServices.RadarStockService.GetFoEqtPositionTrnByqStkTrnID(GridViewMatch.GetRowCellValue(rowHandle, "qAllocationID").ToString)
                                            '1b-1: Loop updating the Allocation Data Table
                                            If Not GridViewMatch.GetRowCellValue(rowHandle, "MatchStatus").ToString = "M" Then
                                                ' Prices and proceeds are made positive first, and
                                                ' then purchases (SP) are negated, as in the
                                                ' history branch.
                                                FO_Radar_AllocEqt(0).AlloPrice = Math.Abs(CDec(GridViewMatch.GetRowCellValue(rowHandle, "DealPriceExt")))
                                                FO_Radar_AllocEqt(0).GrossProceed = Math.Abs(CDec(GridViewMatch.GetRowCellValue(rowHandle, "GPExt")))
                                                If FO_Radar_AllocEqt(0).qTrnCode = "SP" Then
                                                    FO_Radar_AllocEqt(0).GrossProceed *= -1
                                                End If

                                                ' As in the history branch, fees come from the grid
                                                ' with their sign unchanged, and net proceed is
                                                ' negated for "SP" without Math.Abs.
                                                FO_Radar_AllocEqt(0).BrokerageFee = GridViewMatch.GetRowCellValue(rowHandle, "BFExt")
                                                FO_Radar_AllocEqt(0).ClearingFee = GridViewMatch.GetRowCellValue(rowHandle, "CFExt")
                                                FO_Radar_AllocEqt(0).StampDuty = GridViewMatch.GetRowCellValue(rowHandle, "SDExt")
                                                FO_Radar_AllocEqt(0).VAT = GridViewMatch.GetRowCellValue(rowHandle, "GSTExt")
                                                FO_Radar_AllocEqt(0).OtherFee = GridViewMatch.GetRowCellValue(rowHandle, "OFExt")
                                                FO_Radar_AllocEqt(0).NetProceed = IIf(FO_Radar_AllocEqt(0).qTrnCode = "SP", CDec(GridViewMatch.GetRowCellValue(rowHandle, "NPExt")) * -1, CDec(GridViewMatch.GetRowCellValue(rowHandle, "NPExt")))
                                                FO_Radar_AllocEqt(0).SettleDate = GridViewMatch.GetRowCellValue(rowHandle, "SettleDateExt")
                                                FO_Radar_AllocEqt(0).OmgeoFlag = "M"
                                                FO_Radar_AllocEqt(0).KeyInDate = sysDateTime
                                                FO_Radar_AllocEqt(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                            Else
                                                ' Status "M" keeps the stored amounts and only
                                                ' refreshes settle date, flag and key-in stamp.
                                                FO_Radar_AllocEqt(0).SettleDate = GridViewMatch.GetRowCellValue(rowHandle, "SettleDateExt")
                                                FO_Radar_AllocEqt(0).OmgeoFlag = "M"
                                                FO_Radar_AllocEqt(0).KeyInDate = sysDateTime
                                                FO_Radar_AllocEqt(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                                            End If
                                        Else
                                            FO_Radar_AllocEqt = FendarenServices.RadarStockService.GetFoEqtPositionTrnByOrdGrpID_OmnibusFundGrpCode(GridViewMatch.GetRowCellValue(rowHandle, "qBlockID").ToString, GridViewMatch.GetRowCellValue(rowHandle, "qFundCode").ToString)
                                            ' Denominator for the quantity shares. An empty group
                                            ' makes the sum DBNull, and the conversion throws into
                                            ' the Catch block.
                                            Dim dTotalAlloQty As Double = Convert.ToDouble(FO_Radar_AllocEqt.Compute("SUM(AlloQty)", String.Empty))
                                            '2b-2: Loop updating the Allocation Data Table
                                            If Not GridViewMatch.GetRowCellValue(rowHandle, "MatchStatus").ToString = "M" Then
                                                Dim bRatio As Double
                                                For i As Integer = 0 To FO_Radar_AllocEqt.Rows.Count - 1
                                                    '2b-2: Get Broker back data
                                                    bRatio = Math.Round(FO_Radar_AllocEqt(i).AlloQty / dTotalAlloQty, 8)
                                                    ' Unlike the history branch, the price set next
                                                    ' takes DealPriceExt with its sign, without
                                                    ' Math.Abs. The spread, zeroing and net proceed
                                                    ' steps that follow mirror the history loop.
                                                    FO_Radar_AllocEqt(i).OmgeoFlag = "M"
                                                    '2c-1: Loop updating the Allocation Data Table
                                                    FO_Radar_AllocEqt(i).AlloPrice = CDec(GridViewMatch.GetRowCellValue(rowHandle, "DealPriceExt"))
                                                    FO_Radar_AllocEqt(i).GrossProceed = Math.Abs(FO_Radar_AllocEqt(i).GrossProceed) + Math.Round(dTotalGP * bRatio, 2)
                                                    If FO_Radar_AllocEqt(i).qTrnCode = "SP" Then
                                                        FO_Radar_AllocEqt(i).GrossProceed *= -1
                                                    End If
                                                    FO_Radar_AllocEqt(i).BrokerageFee += Math.Round(dTotalBF * bRatio, 2)
                                                    FO_Radar_AllocEqt(i).ClearingFee += Math.Round(dTotalCF * bRatio, 2)
                                                    FO_Radar_AllocEqt(i).StampDuty += Math.Round(dTotalSD * bRatio, 2)
                                                    FO_Radar_AllocEqt(i).VAT += Math.Round(dTotalGST * bRatio, 2)
                                                    FO_Radar_AllocEqt(i).OtherFee += Math.Round(dTotalOF * bRatio, 2)
                                                    'GST Enhancement
                                                    FO_Radar_AllocEqt(i).VATF = 0
                                                    FO_Radar_AllocEqt(i).SalesTax = 0
                                                    FO_Radar_AllocEqt(i).TransactionLevy = 0

                                                    If FO_Radar_AllocEqt(i).qTrnCode = "SP" Then
                                                        FO_Radar_AllocEqt(i).NetProceed = (Math.Abs(FO_Radar_AllocEqt(i).GrossProceed) + FO_Radar_AllocEqt(i).BrokerageFee + FO_Radar_AllocEqt(i).ClearingFee + FO_Radar_AllocEqt(i).StampDuty + FO_Radar_AllocEqt(i).OtherFee + FO_Radar_AllocEqt(i).VAT) * -1
                                                    Else
                                                        FO_Radar_AllocEqt(i).NetProceed = Math.Abs(FO_Radar_AllocEqt(i).GrossProceed) - (FO_Radar_AllocEqt(i).BrokerageFee + FO_Radar_AllocEqt(i).ClearingFee + FO_Radar_AllocEqt(i).StampDuty + FO_Radar_AllocEqt(i).OtherFee + FO_Radar_AllocEqt(i).VAT)  'Need to recompute the NP after allocate the ratio onto the Sell Trx
                                                    End If
                                                    FO_Radar_AllocEqt(i).SettleDate = GridViewMatch.GetRowCellValue(rowHandle, "SettleDateExt")
                                                    FO_Radar_AllocEqt(i).KeyInDate = sysDateTime
                                                    FO_Radar_AllocEqt(i).KeyInBy = SecurityManager.CurrentUser.U_ID

                                                Next
                                                'Calculate fee difference which needs to update on first row
                                                dTotalGP = CDec(GridViewMatch.GetRowCellValue(rowHandle, "GPExt")) - Math.Abs(Convert.ToDouble(FO_Radar_AllocEqt.Compute("SUM(GrossProceed)", String.Empty)))
                                                ' Residue against the grid totals, computed the same
                                                ' way as for history rows; it is added to row 0
                                                ' below when any part of it is non-zero.
                                                dTotalBF = CDec(GridViewMatch.GetRowCellValue(rowHandle, "BFExt")) - Convert.ToDouble(FO_Radar_AllocEqt.Compute("SUM(BrokerageFee)", String.Empty))
                                                dTotalCF = CDec(GridViewMatch.GetRowCellValue(rowHandle, "CFExt")) - Convert.ToDouble(FO_Radar_AllocEqt.Compute("SUM(ClearingFee)", String.Empty))
                                                dTotalSD = CDec(GridViewMatch.GetRowCellValue(rowHandle, "SDExt")) - Convert.ToDouble(FO_Radar_AllocEqt.Compute("SUM(StampDuty)", String.Empty))
                                                dTotalGST = CDec(GridViewMatch.GetRowCellValue(rowHandle, "GSTExt")) - Convert.ToDouble(FO_Radar_AllocEqt.Compute("SUM(VAT)", String.Empty))
                                                dTotalOF = CDec(GridViewMatch.GetRowCellValue(rowHandle, "OFExt")) - Convert.ToDouble(FO_Radar_AllocEqt.Compute("SUM(OtherFee)", String.Empty))

                                                ' Row 0 absorbs the whole residue and gets its net
                                                ' proceed rebuilt.
                                                If dTotalGP <> 0 Or dTotalBF <> 0 Or dTotalCF <> 0 Or dTotalSD <> 0 Or dTotalGST <> 0 Or dTotalOF <> 0 Then
                                                    FO_Radar_AllocEqt(0).GrossProceed = Math.Abs(FO_Radar_AllocEqt(0).GrossProceed) + dTotalGP
                                                    If FO_Radar_AllocEqt(0).qTrnCode = "SP" Then
                                                        FO_Radar_AllocEqt(0).GrossProceed *= -1
                                                    End If
                                                    FO_Radar_AllocEqt(0).BrokerageFee = FO_Radar_AllocEqt(0).BrokerageFee + dTotalBF
                                                    FO_Radar_AllocEqt(0).ClearingFee = FO_Radar_AllocEqt(0).ClearingFee + dTotalCF
                                                    FO_Radar_AllocEqt(0).StampDuty = FO_Radar_AllocEqt(0).StampDuty + dTotalSD
                                                    FO_Radar_AllocEqt(0).VAT = FO_Radar_AllocEqt(0).VAT + dTotalGST
                                                    FO_Radar_AllocEqt(0).OtherFee = FO_Radar_AllocEqt(0).OtherFee + dTotalOF
                                                    'GST Enhancement
                                                    FO_Radar_AllocEqt(0).VATF = 0
                                                    FO_Radar_AllocEqt(0).SalesTax = 0
                                                    FO_Radar_AllocEqt(0).TransactionLevy = 0

                                                    If FO_Radar_AllocEqt(0).qTrnCode = "SP" Then
                                                        FO_Radar_AllocEqt(0).NetProceed = (Math.Abs(FO_Radar_AllocEqt(0).GrossProceed) + FO_Radar_AllocEqt(0).BrokerageFee + FO_Radar_AllocEqt(0).ClearingFee + FO_Radar_AllocEqt(0).StampDuty + FO_Radar_AllocEqt(0).OtherFee + FO_Radar_AllocEqt(0).VAT) * -1
                                                    Else
                                                        FO_Radar_AllocEqt(0).NetProceed = Math.Abs(FO_Radar_AllocEqt(0).GrossProceed) - (FO_Radar_AllocEqt(0).BrokerageFee + FO_Radar_AllocEqt(0).ClearingFee + FO_Radar_AllocEqt(0).StampDuty + FO_Radar_AllocEqt(0).OtherFee + FO_Radar_AllocEqt(0).VAT)  'Need to recompute the NP after allocate the ratio onto the Sell Trx
                                                    End If
                                                End If
                                            Else
                                                ' Status "M" on a current group changes only settle
                                                ' date, flag and key-in stamp on each allocation.
                                                For i As Integer = 0 To FO_Radar_AllocEqt.Rows.Count - 1
                                                    FO_Radar_AllocEqt(i).SettleDate = GridViewMatch.GetRowCellValue(rowHandle, "SettleDateExt")
                                                    FO_Radar_AllocEqt(i).OmgeoFlag = "M"
                                                    FO_Radar_AllocEqt(i).KeyInDate = sysDateTime
                                                    FO_Radar_AllocEqt(i).KeyInBy = SecurityManager.CurrentUser.U_ID
                                                Next
                                            End If
                                        End If

                                        ' Back-office sync for current allocations, with the same
                                        ' steps as the history case. Only Uploaded "T" rows that
                                        ' have a record from GetTranByEventID are changed, and
                                        ' only that record's first row.
                                        For i As Integer = 0 To FO_Radar_AllocEqt.Rows.Count - 1
                                            If FO_Radar_AllocEqt(i).Uploaded = "T" Then
                                                Dim FoRadar_AllocBo As New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable

                                                FoRadar_AllocBo = FendarenServices.TransactionService.GetTranByEventID(FO_Radar_AllocEqt(i).qStkTrnID)

                                                If FoRadar_AllocBo.Rows.Count > 0 Then

                                                    ' This branch copies price, amounts and pay date.
                                                    FoRadar_AllocBo(0).TranPrice = FO_Radar_AllocEqt(i).AlloPrice
                                                    FoRadar_AllocBo(0).SCGrossProceed = FO_Radar_AllocEqt(i).GrossProceed
                                                    FoRadar_AllocBo(0).BrokerageFee = FO_Radar_AllocEqt(i).BrokerageFee
                                                    FoRadar_AllocBo(0).ClearingFee = FO_Radar_AllocEqt(i).ClearingFee
                                                    FoRadar_AllocBo(0).StampDuty = FO_Radar_AllocEqt(i).StampDuty
                                                    FoRadar_AllocBo(0).VAT = FO_Radar_AllocEqt(i).VAT
                                                    FoRadar_AllocBo(0).OtherFee = FO_Radar_AllocEqt(i).OtherFee
                                                    FoRadar_AllocBo(0).VATF = FO_Radar_AllocEqt(i).VATF
                                                    FoRadar_AllocBo(0).SalesTax = FO_Radar_AllocEqt(i).SalesTax
                                                    FoRadar_AllocBo(0).TransactionLevy = FO_Radar_AllocEqt(i).TransactionLevy
                                                    FoRadar_AllocBo(0).SCNetProceed = FO_Radar_AllocEqt(i).NetProceed
                                                    FoRadar_AllocBo(0).PayDate = FO_Radar_AllocEqt(i).SettleDate

                                                    ' Expense and VAT totals are built as in the history
                                                    ' branch, from the values just copied from the
                                                    ' allocation.
                                                    Dim Expenses As Double = FoRadar_AllocBo(0).BrokerageFee + FoRadar_AllocBo(0).ClearingFee + FoRadar_AllocBo(0).StampDuty + FoRadar_AllocBo(0).OtherFee + FoRadar_AllocBo(0).VATF + FoRadar_AllocBo(0).SalesTax + FoRadar_AllocBo(0).TransactionLevy
                                                    Dim Environmental_No_Rec As Double = FoRadar_AllocBo(0).VAT

                                                    ' Same fund-flag rule as in the history branch for
                                                    ' TranExpenses and TranAmortAccre.
                                                    If FendarenServices.UtilityService.GetExpFlagByFund(FoRadar_AllocBo(0).qFundCode) Then
                                                        FoRadar_AllocBo(0).TranExpenses = Math.Round(Expenses / FoRadar_AllocBo(0).ExchgRateSF, 2)
                                                        FoRadar_AllocBo(0).TranAmortAccre = Math.Round(Environmental_No_Rec / FoRadar_AllocBo(0).ExchgRateSF, 2)

                                                    Else
                                                        If FendarenServices.UtilityService.GetGSTExpFlagByFund(FoRadar_AllocBo(0).qFundCode) Then
                                                            FoRadar_AllocBo(0).TranExpenses = 0
                                                            FoRadar_AllocBo(0).TranAmortAccre = Math.Round(Environmental_No_Rec / FoRadar_AllocBo(0).ExchgRateSF, 2)
                                                        Else
                                                            FoRadar_AllocBo(0).TranExpenses = 0
                                                            FoRadar_AllocBo(0).TranAmortAccre = 0
                                                        End If
                                                    End If


                                                    ' Same rules as in the history branch for cost and
                                                    ' control fields, for "SP" and for other codes.
                                                    If FoRadar_AllocBo(0).qTrnCode = "SP" Then
                                                        'SELL
                                                        If Not FendarenServices.UtilityService.GetGSTExpFlagByFund(FoRadar_AllocBo(0).qFundCode) Then
                                                            FoRadar_AllocBo(0).CostSC = -FoRadar_AllocBo(0).SCNetProceed
                                                        End If
                                                        FoRadar_AllocBo(0).CostFC = Math.Round(CDec(FoRadar_AllocBo(0).CostSC / FoRadar_AllocBo(0).ExchgRateSF), 2)
                                                        FoRadar_AllocBo(0).TranBuyCapital = FoRadar_AllocBo(0).CostFC
                                                        If FoRadar_AllocBo(0).ExchgRateSF <> 1 Then
                                                            FoRadar_AllocBo(0).TranSCControl = FoRadar_AllocBo(0).SCNetProceed * -1
                                                            FoRadar_AllocBo(0).TranProceed = Math.Round(FoRadar_AllocBo(0).SCNetProceed / FoRadar_AllocBo(0).ExchgRateSF, 2)
                                                        Else
                                                            FoRadar_AllocBo(0).TranSCControl = 0
                                                            FoRadar_AllocBo(0).TranProceed = 0
                                                        End If
                                                    Else
                                                        'BUY
                                                        If FoRadar_AllocBo(0).ExchgRateSF <> 1 Then
                                                            FoRadar_AllocBo(0).TranSCControl = FoRadar_AllocBo(0).SCNetProceed * -1
                                                        Else
                                                            FoRadar_AllocBo(0).TranSCControl = 0
                                                        End If
                                                    End If

                                                    ' Saved for each allocation as the loop reaches it.
                                                    FendarenServices.TransactionService.UpdateBoAAAPositionTrn(FoRadar_AllocBo)
                                                End If
                                            End If
                                        Next

                                    End If

                                    ' Broker_Alloc takes the grid status and, through BrokerRefNo,
                                    ' the RefCTM_ID that identifies FO_Alloc, which links the two
                                    ' records.
                                    Broker_Alloc(0).MatchStatus = GridViewMatch.GetRowCellValue(rowHandle, "MatchStatus").ToString
                                    Broker_Alloc(0).BrokerRefNo = GridViewMatch.GetRowCellValue(rowHandle, "RefCTM_ID").ToString
                                    Broker_Alloc(0).Validated = True
                                    ' Stamped from UtilityService.g_dtSysNow, while FO_Alloc and
                                    ' the allocations use the sysDateTime read at the start.
                                    Broker_Alloc(0).ValidatedDate = FendarenServices.UtilityService.g_dtSysNow
                                    Broker_Alloc(0).ValidatedBy = SecurityManager.CurrentUser.U_ID

                                End If
                                '3. Update DB
                                '---------------------------------
                                FendarenServices.MatchingEngineService.UpdateFoCTMPositionTrn(Broker_Alloc)
                                ' Both CTM tables are passed to UpdateFoCTMPositionTrn even when
                                ' their lookup returned no rows. The equity tables are saved only
                                ' when filled, and the date branch fills at most one of them.
                                FendarenServices.MatchingEngineService.UpdateFoCTMPositionTrn(FO_Alloc)
                                If FO_Radar_AllocEqt.Rows.Count > 0 Then
                                    FendarenServices.RadarStockService.UpdateFoEqtPositionTrn(FO_Radar_AllocEqt)
                                End If
                                If FO_Radar_AllocEqt_Hst.Rows.Count > 0 Then
                                    FendarenServices.RadarStockService.UpdateFoEqtPositionTrnHst(FO_Radar_AllocEqt_Hst)
                                End If

                            End If

                        Next

                        '4. Send confirm email for broker side
                        If Not Debugger.IsAttached Then
                            ' Mails go out only when no debugger is attached, one per distinct
                            ' broker in listBroker, after all rows are updated.
                            For i As Integer = 0 To listBroker.Count - 1

                                Dim FoCTMPositions As New RS_MatchingEngine.DsProGenFo.FoCTMPositionTrnDataTable
                                Dim tCountAllTran As Integer = 0
                                ' The matched count in the mail is every FoCTMPositionTrn row for
                                ' this broker, trade date and CmbLocalForeign index, not the
                                ' number selected in the grid.
                                FoCTMPositions = FendarenServices.MatchingEngineService.GetFoCTMPositionTrnByBrokerBIC_TradeDate_All(listBroker(i).ToString, DtTradeDate.DateTime.Date, CmbLocalForeign.SelectedIndex)
                                tCountAllTran = FoCTMPositions.Rows.Count

                                ' Subject and body show the trade date in the current culture's
                                ' short date format. The body uses HTML line breaks.
                                Dim subject As String = "[MATCHED] Fendaren CTM- E-Trade Confirmation for " _
                                    & FendarenServices.UtilityService.GetCompanySetting("CTM_MY_BIC") & " " _
                                    & DtTradeDate.DateTime.ToShortDateString

                                Dim body As String = "Hi,<br><br>" _
                                            & "The E-Trade Confirmation For Date (" & DtTradeDate.DateTime.ToShortDateString() & ") completed As below result:<br><br>" _
                                            & "Broker BIC:        " & listBroker(i).ToString & "<br>" _
                                            & "Matched:       " & tCountAllTran & " transaction(s)<br><br>" _
                                            & "This email is automatically generated by system. Please do not reply." & "<br>"

                                ' SendMail receives the broker BIC as its first argument, not an
                                ' address.
                                SendMail(listBroker(i).ToString, subject, body)

                                ' A copy goes to the CTM_MY_BIC setting only when
                                ' CTM_Email_Confirmation reads "True".
                                If FendarenServices.UtilityService.GetCompanySetting("CTM_Email_Confirmation") = "True" Then
                                    SendMail(FendarenServices.UtilityService.GetCompanySetting("CTM_MY_BIC"), subject, body)
                                End If
                            Next
                        End If

                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' Runs after the success message, and only on the Yes path.
                        LoadBrokerStatus()
                    End If

                Else
                    ' selectedCount and GetSelectedBrokersTotalTranCount disagree, so both numbers
                    ' are shown and nothing is saved. The helper is called again to build the
                    ' message.
                    MessageBox.Show("Total number of transaction are different." & vbCrLf & vbCrLf _
                                    & "Broker(s) - " & GetSelectedBrokersTotalTranCount() & vbCrLf _
                                    & "Front Office - " & selectedCount, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                ' Shown when not every data row in the source is selected.
                MessageBox.Show(MYLanguage.Str_PartialMatchingNotAllowed, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Catch ex As Exception
            ' When HandleException returns True under the "PresentationPolicy" policy, Throw
            ' rethrows with the original stack. Saves made before the exception are not undone
            ' here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
