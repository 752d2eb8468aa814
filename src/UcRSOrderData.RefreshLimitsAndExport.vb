' Loads, shows and exports the equity order and allocation data behind this control, and computes
' the limit and threshold figures shown beside it. RefreshGrid fetches position transaction rows
' for the selected stock, or for every active row, and adds display-only columns filled by per-row
' service lookups before binding them to GridOrder. BtnToBloomberg_Click branches on
' sBloombergMode: export passes a service table to ExportToExcel, which writes it through Excel
' COM interop and frees each COM object with ReleaseObject, and upload shows the service's
' returned message. RefreshDailyThreshold fills the purchase level labels, and SendEmailAlert
' reads their text into its mail body, so the labels must be refreshed first. Most routines pass
' exceptions to the "PresentationPolicy" handler and rethrow only when it asks.
Imports FendarenServiceRef

Imports DevExpress.Data

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports FendarenControls
Imports System.Transactions

Partial Public Class UcRSOrderData
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Setting NoAction suppresses the grid's own error prompt, and HideEditor closes the editor
    ''' without saving, so an invalid entry reverts to the cell's previous value instead of keeping
    ''' focus in the cell.
    ''' </summary>
    Private Sub GridView_InvalidValueException(sender As Object, e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs) Handles GridView.InvalidValueException
        Try
            e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
            GridView.HideEditor()

        Catch ex As Exception
            ' The policy's return value decides the outcome: True rethrows to the caller, and
            ' False swallows the exception here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Opens the additional limit request dialog modally for the current user, using the same "EQT"
    ''' code that RefreshDealerLimit_SingleRow passes to its limit lookup.
    ''' </summary>
    Private Sub BtnIncreaseLimit_Click(sender As Object, e As System.EventArgs) Handles BtnIncreaseLimit.Click
        Try
            Dim ff As New FormLimitAdditionalLimitRequest
            ff.Set_Para(SecurityManager.CurrentUser.U_ID, "EQT")
            ff.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Highlights the five order, allocation and remark columns on every row; all other columns
    ''' keep the view's default appearance.
    ''' </summary>
    Private Sub GridView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        Try
            Dim sFieldName As String = e.Column.FieldName
            Select Case sFieldName
                Case "OrderPrice", "OrderQty", "AlloPrice", "AlloQty", "Remark"
                    e.Appearance.BackColor = Color.LightGoldenrodYellow
                    Exit Select

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnToBloomberg_Click(sender As System.Object, e As System.EventArgs) Handles BtnToBloomberg.Click
        Try
            ' Any mode other than "EXPORT" or "UPLOAD" makes the click do nothing.
            Select Case sBloombergMode
                Case "EXPORT"
                    ' An empty stock selection gets the same no-record message as an export that
                    ' returns no rows.
                    If CmbStock.Text.Length > 0 Then
                        Dim dtBloomFinal As New RS_RadarStock.DsProEqtFo.BloombergOrderExportDataTable
                        dtBloomFinal = FendarenServices.RadarStockService.GetBloombergExport(CmbStock.Text)
                        If dtBloomFinal.Rows.Count > 0 Then
                            Dim dlg1 As New SaveFileDialog
                            dlg1.Filter = "Excel File|*.xlsx"
                            ' The dialog's own overwrite prompt is off because ExportToExcel asks
                            ' its own replace question and deletes the old file itself.
                            dlg1.OverwritePrompt = False
                            dlg1.ShowDialog()

                            ' Cancelling the dialog leaves FileName empty, so the handler returns
                            ' without exporting or showing any message.
                            If dlg1.FileName = "" Then
                                Return
                            End If

                            ExportToExcel(dtBloomFinal, dlg1.FileName)
                            XtraMessageBox.Show(MYLanguage.Str_ExportSuccess, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            XtraMessageBox.Show(MYLanguage.Str_NoRecordToExport, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        XtraMessageBox.Show(MYLanguage.Str_NoRecordToExport, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                Case "UPLOAD"
                    Dim sError As String = ""
                    ' The service returns its message through the ByRef sError both on success and
                    ' on failure; the Boolean result only chooses the title and icon.
                    If FendarenServices.RadarPortFolioService.FENNODEX_ProcessBloombergAIMTradeFiles(sError) Then
                        XtraMessageBox.Show(sError, MYLanguage.Str_Uploaded, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        XtraMessageBox.Show(sError, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds DTStock from the service on each call, so the display columns below are always
    ''' added to a freshly loaded table. With no stock selected, the grid is unbound.
    ''' </summary>
    Private Sub RefreshGrid()
        Try
            DTStock = New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
            If (CmbStock.EditValue <> Nothing) Then
                ' "ALL" loads every active row; any other value is treated as a single stock code.
                If CmbStock.EditValue.ToString = "ALL" Then
                    DTStock = FendarenServices.RadarStockService.GetFoEqtPositionTrnByActive()
                Else
                    DTStock = FendarenServices.RadarStockService.GetFoEqtPositionTrnByStockCode_Active(CmbStock.EditValue.ToString)

                End If

                ' Adding a column name that already exists would throw, which is why DTStock is
                ' reloaded before these nine columns are added.
                Dim dcFundName As New DataColumn("FundName", GetType(String))
                DTStock.Columns.Add(dcFundName)

                Dim dcStockName As New DataColumn("StockName", GetType(String))
                DTStock.Columns.Add(dcStockName)

                Dim dcCPName As New DataColumn("CPName", GetType(String))
                DTStock.Columns.Add(dcCPName)

                Dim dcCurrentHolding As New DataColumn("CurrentHolding", GetType(String))
                DTStock.Columns.Add(dcCurrentHolding)

                Dim dcBuySell As New DataColumn("BuySell", GetType(String))
                DTStock.Columns.Add(dcBuySell)

                Dim dcOrderQtyDisplay As New DataColumn("OrderQtyDisplay", GetType(Double))
                DTStock.Columns.Add(dcOrderQtyDisplay)

                Dim dcAlloQtyDisplay As New DataColumn("AlloQtyDisplay", GetType(Double))
                DTStock.Columns.Add(dcAlloQtyDisplay)

                Dim dcOmnibusGrp As New DataColumn("OmnibusGrp", GetType(String))
                DTStock.Columns.Add(dcOmnibusGrp)

                Dim dcStatus As New DataColumn("Status", GetType(String))
                DTStock.Columns.Add(dcStatus)

                ' Each row makes five service calls: three name lookups, one holding query and one
                ' omnibus group lookup. For example, 200 rows cost 1,000 calls before the grid is
                ' bound.
                For i = 0 To DTStock.Rows.Count - 1
                    DTStock(i).Item("FundName") = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", DTStock(i).qFundCode, "")
                    DTStock(i).Item("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", DTStock(i).qStockCode, "")
                    DTStock(i).Item("CPName") = FendarenServices.UtilityService.GetDesc("CPName", "aaAAACounterPartySdf", "qCPCode", DTStock(i).qCPCode, "")
                    ' The result goes into a String column. For example, a service holding of
                    ' 10,000 plus an AlloQty of 500 is stored as "10500". AlloQty is added as
                    ' stored, whatever the row's side.
                    DTStock(i).Item("CurrentHolding") = FendarenServices.RadarStockService.GetCurrentHolding(DTStock(i).qFundCode, DTStock(i).qStockCode) + CDbl(DTStock(i).Item("AlloQty"))

                    ' Maps the Uploaded code to localized status text; any code outside the five
                    ' listed falls to the NA text.
                    Select Case DTStock(i).Uploaded
                        Case "A"
                            DTStock(i).Item("Status") = MYLanguage.Str_PendingAllocation
                        Case "OB"
                            DTStock(i).Item("Status") = MYLanguage.Str_PendingOrderBreachApproval
                        Case "F"
                            DTStock(i).Item("Status") = MYLanguage.Str_AllocationCompleted
                        Case "AB"
                            DTStock(i).Item("Status") = MYLanguage.Str_PendingAllocationBreachApproval
                        Case "OK"
                            DTStock(i).Item("Status") = MYLanguage.Str_PendingTransactionApproval
                        Case Else
                            DTStock(i).Item("Status") = MYLanguage.Str_NA
                    End Select

                    ' A row with "SS" shows as SELL with negated quantities, so an OrderQty of
                    ' 1,000 displays as -1000. A row with "SP" keeps the sign. Rows with any other
                    ' code leave BuySell and both display columns unset.
                    Select Case DTStock(i).Item("qTrnCode")
                        Case "SS"
                            DTStock(i).Item("BuySell") = "SELL"
                            DTStock(i).Item("OrderQtyDisplay") = CDbl(DTStock(i).Item("OrderQty")) * -1
                            DTStock(i).Item("AlloQtyDisplay") = CDbl(DTStock(i).Item("AlloQty")) * -1
                        Case "SP"
                            DTStock(i).Item("BuySell") = "BUY"
                            DTStock(i).Item("OrderQtyDisplay") = CDbl(DTStock(i).Item("OrderQty"))
                            DTStock(i).Item("AlloQtyDisplay") = CDbl(DTStock(i).Item("AlloQty"))

                    End Select

                    ' The table argument is a join expression, and the last argument appends a
                    ' filter that keeps only groups of type OMNIBUS, yielding the omnibus group
                    ' code the fund is assigned to.
                    DTStock(i).Item("OmnibusGrp") = FendarenServices.UtilityService.GetDesc("FGA.qFundGrpCode", "aaAAAFundGrpSdf FG LEFT JOIN aaAAAFundGrpAssignSdf FGA ON FG .qFundGrpCode = FGA.qFundGrpCode", "FGA.qFundCode", DTStock(i).qFundCode, " AND FG.FundGrpType = 'OMNIBUS'")
                Next

                GridOrder.DataSource = DTStock
                ' Column widths are fitted after binding so they match the freshly filled display
                ' columns; the cast requires the focused view to be a GridView.
                DirectCast(GridOrder.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Else

                GridOrder.DataSource = Nothing
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the remaining unit and value allowance through the ByRef parameters. Both start at
    ''' 999999999999, which is what the caller receives when the user has no limit rows or no active
    ''' row of a type. For each active row, the used total is subtracted from TransactionLimit plus
    ''' AdditionalLimit. A later active row of the same type overwrites an earlier one, so the last
    ''' such row wins.
    ''' </summary>
    Private Sub RefreshDealerLimit_SingleRow(ByVal v_sFundCode As String,
                                             ByVal v_sBroker As String,
                                             ByVal v_sStockCode As String,
                                             ByVal v_sOrderAllo As String,
                                             ByVal v_dERate As Double,
                                             ByRef r_dUnit As Double,
                                             ByRef r_dValue As Double)
        Try
            Dim dcUnitLimit As Double = 999999999999
            Dim dcValueLimit As Double = 999999999999
            ' Both outputs are set before the early exit so that callers always receive a value.
            r_dUnit = dcUnitLimit
            r_dValue = dcValueLimit


            ' The dealer code is kept because v_sBroker is overwritten to "N/A" by rows with a
            ' non-zero CheckLevel. A later CheckLevel 0 row can then restore it, so its totals are
            ' scoped to that broker again.
            Dim sDealerCode As String = v_sBroker

            Dim dt As New RS_SDFCompliance.dsSDFCompliance._Limit_TransactionLimitSdfDataTable
            dt = FendarenServices.SDFComplianceService.Get_Limit_TransactionLimit_UserComplianceAssetClass(SecurityManager.CurrentUser.U_ID, "EQT")

            If dt.Rows.Count <= 0 Then
                Exit Sub
            End If
            For i = 0 To dt.Rows.Count - 1

                If dt(i).ActiveFlag = True Then
                    If dt(i).CheckLevel = 0 Then
                        v_sBroker = sDealerCode
                    Else
                        v_sBroker = "N/A"
                    End If

                    If dt(i).Type.ToUpper = "UNIT" Then
                        Dim iLimit As Double = 0
                        Dim dTotal As Double = 0
                        dTotal = FendarenServices.LimitEngineService.GetDealerFOTotal(v_sFundCode, v_sStockCode, v_sBroker, "UNIT", SecurityManager.CurrentUser.U_ID, v_sOrderAllo)
                        iLimit = dt(i).TransactionLimit + dt(i).AdditionalLimit - dTotal
                        ' A negative remainder is clamped to zero. For example, 50,000 + 10,000 -
                        ' 45,000 gives 15,000 units, while 50,000 + 0 - 52,000 gives 0.
                        r_dUnit = IIf(iLimit < 0, 0, iLimit)


                    ElseIf dt(i).Type.ToUpper = "VALUE" Then
                        Dim iLimit As Double = 0
                        Dim dTotal As Double = 0
                        dTotal = FendarenServices.LimitEngineService.GetDealerFOTotal(v_sFundCode, v_sStockCode, v_sBroker, "VALUE", SecurityManager.CurrentUser.U_ID, v_sOrderAllo)
                        iLimit = dt(i).TransactionLimit + dt(i).AdditionalLimit - dTotal
                        ' The value remainder is multiplied by v_dERate and rounded to a whole
                        ' number away from zero before clamping. For example, 2,000 × 4.25 gives
                        ' 8500, and a product of 1234.5 becomes 1235.
                        r_dValue = IIf(Math.Round(iLimit * v_dERate, 0, MidpointRounding.AwayFromZero) < 0, 0, Math.Round(iLimit * v_dERate, 0, MidpointRounding.AwayFromZero))

                    End If

                End If

            Next


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The company setting toggles all four labels together. FormatNumber uses two decimals, digit
    ''' grouping and no leading zero, so 1234567.891 shows as "RM 1,234,567.89" and 0.5 shows as "RM
    ''' .50".
    ''' </summary>
    Private Sub RefreshDailyThreshold()
        Try
            If FendarenServices.UtilityService.GetCompanySetting("DailyThresHold") Then
                LblCPL.Visible = True
                LblCPLAmt.Visible = True
                LblNPT.Visible = True
                LblNPTAmt.Visible = True
                Dim dCurrentPurchaseLevel As Double = FendarenServices.RadarStockService.GetCurrentPurchaseLevel(FendarenServices.UtilityService.GetBoBizDate(0, 0))
                Dim dNettPurchaseThreshold As Double = FendarenServices.RadarStockService.GetCurrentThresholdTierAmt

                LblCPLAmt.Text = "RM " & FormatNumber(dCurrentPurchaseLevel, 2, TriState.False, TriState.UseDefault, TriState.True)
                LblNPTAmt.Text = "RM " & FormatNumber(dNettPurchaseThreshold, 2, TriState.False, TriState.UseDefault, TriState.True)

                ' The amount turns crimson only when the level strictly exceeds the threshold:
                ' 1,200,000 / 1,000,000 = 1.2 is crimson, and an exact 1.0 stays black.
                If dCurrentPurchaseLevel / dNettPurchaseThreshold > 1 Then
                    LblCPLAmt.ForeColor = Color.Crimson
                Else
                    LblCPLAmt.ForeColor = Color.Black
                End If
            Else
                LblCPL.Visible = False
                LblCPLAmt.Visible = False
                LblNPT.Visible = False
                LblNPTAmt.Visible = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The HTML body embeds the current label text, so it reflects whatever RefreshDailyThreshold
    ''' last displayed. Recipients are the list for alert type "DT".
    ''' </summary>
    Private Sub SendEmailAlert()
        Try
            Dim sSubject As String = "Nett Purchase Threshold Alert"
            Dim sMsgAlert1 As String = "This is an automated email to notify you that the Current Purchase Level are breached the Nett Purchase Threshold. <BR /><BR />" &
"Current Purchase Level: &nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;" & LblCPLAmt.Text & "<BR />" &
"Nett Purchase Threshold: &nbsp;&nbsp;&nbsp;&nbsp;&nbsp;" & LblNPTAmt.Text & "<BR /><BR />" &
"You are receiving this message because you are set to receive these notifications or someone else thought you should know about this particular notification."

            Dim dtEmailListRM As New RS_SDFCompliance.dsSDFCompliance._Limit_EmailAlertListSdfDataTable
            dtEmailListRM = FendarenServices.SDFComplianceService.Get_Limit_EmailAlertListSdfByAlertType("DT")
            Dim mulAddress As System.Net.Mail.MailAddressCollection

            ' MailAddressCollection.Add parses each entry, so a malformed address throws before
            ' any mail is sent. The collection is then joined into one comma-separated string for
            ' SendMail.
            mulAddress = New Net.Mail.MailAddressCollection()
            For i = 0 To dtEmailListRM.Rows.Count - 1
                mulAddress.Add(dtEmailListRM(i).Email)
            Next
            ModClientUtility.SendMail(String.Join(",", mulAddress), sSubject, sMsgAlert1)

            Dim dtThresholdAlertTrigger As New RS_SDFCompliance.dsSDFCompliance.aaAAAThresholdTierSdfDataTable
            dtThresholdAlertTrigger = FendarenServices.SDFComplianceService.GetaaAAAThresholdTierSdfByActiveNoTrigger()
            ' Only the first active untriggered tier returned is marked as triggered, stamped with
            ' the current time and user, and saved.
            If dtThresholdAlertTrigger.Rows.Count > 0 Then
                dtThresholdAlertTrigger(0).TriggerFlag = True
                dtThresholdAlertTrigger(0).KeyInDate = Date.Now
                dtThresholdAlertTrigger(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                FendarenServices.SDFComplianceService.UpdateaaAAAThresholdTierSdf(dtThresholdAlertTrigger)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes column names to row 1 and data from row 2 on, using Excel's 1-based cells. For
    ''' example, three columns and two rows fill A1:C1 with headers and A2:C3 with values. Cells are
    ''' written one at a time over COM. There is no Catch here, so errors reach the caller's
    ''' handler, while Finally still shuts Excel down.
    ''' </summary>
    Private Sub ExportToExcel(ByVal dtTemp As System.Data.DataTable, ByVal filepath As String)
        Dim sArg As String = filepath
        If System.IO.File.Exists(sArg) = True Then
            ' The replace prompt defaults to No; declining leaves the existing file untouched and
            ' writes nothing.
            If XtraMessageBox.Show("Do you want to replace from the existing file?", "Export to Excel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                System.IO.File.Delete(sArg)
            Else
                Exit Sub
            End If
        End If

        Dim oExcelApp As Microsoft.Office.Interop.Excel.Application
        Dim oExcelWorkBook As Microsoft.Office.Interop.Excel.Workbook = Nothing
        Dim oExcelWorkSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing

        oExcelApp = New Microsoft.Office.Interop.Excel.Application
        Try
        oExcelWorkBook = oExcelApp.Workbooks.Add

        oExcelWorkSheet = oExcelWorkBook.ActiveSheet

        With dtTemp
            Dim dcRow As System.Data.DataColumn
            Dim drRow As System.Data.DataRow
            Dim iCol As Integer = 0
            Dim iRow As Integer = 0

            For Each dcRow In .Columns
                iCol = iCol + 1
                oExcelWorkSheet.Cells.Item(1, iCol) = dcRow.ColumnName
            Next

            For Each drRow In .Rows
                iRow = iRow + 1
                iCol = 0

                For Each dcRow In .Columns
                    iCol = iCol + 1
                    oExcelWorkSheet.Cells.Item(iRow + 1, iCol) = drRow(dcRow.ColumnName)
                Next

            Next


        End With

        oExcelWorkSheet.Columns.AutoFit()

        ' SaveAs writes the file, so the Close in the Finally block passes SaveChanges False to
        ' avoid a second save or prompt.
        oExcelWorkBook.SaveAs(sArg)

        Finally
        If oExcelWorkSheet IsNot Nothing Then ReleaseObject(oExcelWorkSheet)

        If oExcelWorkBook IsNot Nothing Then
            oExcelWorkBook.Close(SaveChanges:=False)
            ReleaseObject(oExcelWorkBook)
        End If

        ' The workbook is closed and released before Quit, so the Excel process has no open
        ' workbook blocking its exit.
        oExcelApp.Quit()
        ReleaseObject(oExcelApp)

        ' Forcing a collection finalizes any remaining COM wrappers, such as those created for
        ' Cells and Columns, so the Excel process can end.
        GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Calls ReleaseComObject until the wrapper's count reaches zero, fully detaching it. Any
    ''' error, such as passing a non-COM object, is swallowed. Setting o to Nothing clears only this
    ''' ByVal copy, not the caller's variable.
    ''' </summary>
    Private Sub ReleaseObject(ByVal o As Object)
        Try
            While (System.Runtime.InteropServices.Marshal.ReleaseComObject(o) > 0)
            End While
        Catch
        Finally
            o = Nothing
        End Try
    End Sub


End Class
