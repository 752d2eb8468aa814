' Drives a cash placement batch screen in three modes chosen by rgType: uploading new placements
' from the grid, batch uplifting selected placements on a chosen date, and batch reversing
' selected placements. In upload mode the grid table is copied and its rates converted, and every
' row is checked. Breach approval and detail rows are built in memory. The placements are sent to
' the processing service before any breach rows are saved, and for UPS/UPE the temporary working
' rows for m_SectionID are then deleted. GenerateFile builds a one-row Excel template through
' AddNewSheet, and the Excel application object is quit and released on the cancel, success and
' failure paths.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO
Imports System.Transactions
Imports DevExpress.XtraBars.Docking2010.Views.NativeMdi
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_LimitEngine.DsProRskMo
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_Transaction.DsTransactionGL

Partial Public Class UCRPPlacementBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Mode 0 validates and uploads the grid's placements, mode 1 uplifts ticked rows of
    ''' DTCashMstHst, mode 2 reverses ticked rows of DTCashRev; any other index does nothing but
    ''' hide the wait form.
    ''' </summary>
    Private Sub btnUpload_Click(sender As Object, e As EventArgs) Handles btnUpload.Click
        Try
            If rgType.SelectedIndex = 0 Then
                Dim DTTrans As DataTable
                DTTrans = gcPlacement.DataSource
                ' When the grid has no data source, DTTrans stays Nothing and the Else branch
                ' below sets noError False, so nothing is uploaded and no message is shown.
                If DTTrans IsNot Nothing Then DTTrans = DTTrans.Copy()
                Dim noError As Boolean = True
                ' count tracks unselected FPM/FPE rows whose maturity has reached the cycle's
                ' business date, while countAAError and countCheckMat track amount and tenor limit
                ' breaches; any positive counter triggers the confirmation prompt.
                Dim count As Integer = 0
                Dim countAAError As Integer = 0
                Dim countCheckNot As Integer = 0
                Dim countCheckMat As Integer = 0
                ' Breach approval rows, breach detail rows and the breaching placement rows are
                ' gathered here and sent to the limit engine only after the placements upload
                ' returns, and only for UPS/UPE.
                Dim dtAAMesg As New _FoAAABreachAprTrnDataTable
                Dim dtAADetl As New _FoAAABreachDetailTrnDataTable
                Dim breachRows As New List(Of DataRow)
                If DTTrans IsNot Nothing Then
                    ' A table with no rows leaves noError True, so the flow still reaches the
                    ' upload with an empty table.
                    If DTTrans.Rows.Count > 0 Then
                        'Sum Grid 
                        For Each r As DataRow In DTTrans.Rows
                            ' The percentage typed in the grid (for example 3.5) becomes a
                            ' fraction (0.035). The change is made on a copy of the bound table, so
                            ' the checks, the breach rows at 153 and the upload at 216 all see the
                            ' fraction while the grid keeps the typed value. The template header at 370 ("Rate (%)") relies on this
                            ' division.
                            r("rate") = r("rate") / 100
                            ' FPM and FPE rows are checked for auto-settle selection and row
                            ' messages only; every other case goes through the veto and limit
                            ' checks instead.
                            If CasePlacement = CasePlacementCategory.FPM Or CasePlacement = CasePlacementCategory.FPE Then
                                ' Cycle 0 compares the maturity date with sysBizDatecyc1 and any
                                ' other cycle with sysBizDatecyc2; for example, an unselected row
                                ' with cycle 1 maturing on or before sysBizDatecyc2 adds one to
                                ' count.
                                If r("cycle") = 0 Then
                                    If r("selection") = False And r("maturedate") <= sysBizDatecyc1 Then
                                        count += 1
                                    End If
                                Else
                                    If r("selection") = False And r("maturedate") <= sysBizDatecyc2 Then
                                        count += 1
                                    End If
                                End If
                                ' The first row carrying a message stops the scan and blocks the
                                ' whole upload, so rows after it are never checked.
                                If r("msg").ToString <> "" Then
                                    noError = False
                                    MsgBox(r("msg").ToString, MsgBoxStyle.Critical, "Error")
                                    Exit For
                                End If
                            Else
                                ' Veto text containing False on any single row stops the scan and
                                ' blocks every row of the batch.
                                If r.Item("Veto").ToString.Contains("False") Then
                                    MessageBox.Show("Veto Check Failed!", "Veto Failed", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                    noError = False
                                    Exit For
                                End If
                                ' Funds flagged to skip limit checks are left out of the breach
                                ' counts; the same test is repeated in the second pass, so those
                                ' rows never get a breach ID.
                                If FendarenServices.UtilityService.GetDesc("SkipLimitCheck", "aaAAAFundSdf", "qFundCode", r("fund"), "") = True Then 'No AA for client selected fund.
                                    Continue For
                                End If
                                ' A zero limit means the amount check is off: LimitRuleMax
                                ' 1,000,000 with fundamount 1,200,000 counts one breach, while
                                ' LimitRuleMax 0 never counts one.
                                If r("LimitRuleMax") <> 0 AndAlso r("fundamount") > r("LimitRuleMax") Then
                                    countAAError = countAAError + 1
                                End If

                                ' Likewise a zero LimitTenor turns the check off; LimitTenor 90
                                ' with tenor 120 counts one tenor breach.
                                If r("LimitTenor") <> 0 AndAlso r("tenor") > r("LimitTenor") Then
                                    countCheckMat += 1
                                End If


                            End If
                        Next

                    End If
                Else
                    noError = False
                End If



                Dim msgConfirm As String = "Are you sure to continue : "
                Dim msgCountConfirm As Integer = 0
                If noError Then
                    ' For example, count 2 and countAAError 1 produce the numbered lines "1) 2
                    ' placements unchecked for auto settle." and "2) Breaches found in transaction
                    ' list."; amount and tenor breaches share one line.
                    If count > 0 Or countCheckNot > 0 Or countAAError > 0 Or countCheckMat > 0 Then

                        If count > 0 Then
                            msgCountConfirm = msgCountConfirm + 1
                            msgConfirm = msgConfirm & vbNewLine & msgCountConfirm & ") " & count.ToString & " placements unchecked for auto settle."
                        End If

                        If countCheckNot > 0 Then
                            msgCountConfirm = msgCountConfirm + 1
                            msgConfirm = msgConfirm & vbNewLine & msgCountConfirm & ") " & countCheckNot.ToString & " placement's Acc Maturity Date greater than System BizDate."
                        End If

                        If countAAError > 0 Or countCheckMat > 0 Then
                            msgCountConfirm = msgCountConfirm + 1
                            msgConfirm = msgConfirm & vbNewLine & msgCountConfirm & ") Breaches found in transaction list."
                        End If
                        If msgCountConfirm > 0 Then
                            ' Answering No leaves before the wait form is shown and before
                            ' anything is uploaded; the converted copy is simply dropped.
                            If MessageBox.Show(msgConfirm, MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                Exit Sub
                            End If

                            ' This second pass runs whenever the prompt was shown, FPM/FPE batches
                            ' included, and rebuilds the breach data from the same conditions as
                            ' the first pass.
                            For Each r As DataRow In DTTrans.Rows
                                'for nBreach Result
                                If FendarenServices.UtilityService.GetDesc("SkipLimitCheck", "aaAAAFundSdf", "qFundCode", r("fund"), "") = True Then 'No AA for client selected fund.
                                    Continue For
                                End If
                                ' BreachID stays empty for rows without a breach; one run number
                                ' is drawn per breaching row, so an amount breach and a tenor
                                ' breach on the same row share a single ID across approval and
                                ' detail rows.
                                Dim BreachID As String = ""
                                Dim Solved As Boolean = False
                                If r("LimitRuleMax") <> 0 AndAlso r("fundamount") > r("LimitRuleMax") Then
                                    Solved = True
                                End If
                                If r("LimitTenor") <> 0 AndAlso r("tenor") > r("LimitTenor") Then
                                    Solved = True
                                End If
                                If Solved Then
                                    BreachID = FendarenServices.UtilityService.GetFendarenRunNo("BRT")
                                End If

                                If r("LimitRuleMax") <> 0 AndAlso r("fundamount") > r("LimitRuleMax") Then
                                    ' The counters are incremented again on top of the first pass;
                                    ' later code only tests them for being above zero.
                                    countAAError = countAAError + 1

                                    Dim Rate As Double = 0
                                    Dim FXSource As Integer = 0
                                    ' FXSource comes from the fund setup and is passed to
                                    ' GetExchangeRate together with the placement date, the fund
                                    ' currency and the stock currency.
                                    FXSource = CInt(FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", r("fund"), ""))
                                    Dim rateText1 As String = ""
                                    Dim rateText2 As String = ""
                                    Rate = FendarenServices.UtilityService.GetExchangeRate(r("placedate"), FendarenServices.UtilityService.GetFundCurrency(r("fund")),
                                                                                   FendarenServices.UtilityService.GetStockCurrency(r("stock")), 1, "F", 3, rateText1, rateText2, FXSource)
                                    ' Only amount breaches create an approval row, flagged P with
                                    ' product type CSH and breach type ALO; a row that breaches
                                    ' only its tenor adds a detail row but no approval row.
                                    Dim drNew As _FoAAABreachAprTrnRow = dtAAMesg.New_FoAAABreachAprTrnRow()
                                    drNew.TradeDate = r("placedate")
                                    drNew.qBreachID = BreachID
                                    drNew.qFundCode = r("fund")
                                    drNew.qStockCode = r("stock")
                                    drNew.qProductType = "CSH"
                                    drNew.BreachType = "ALO"
                                    drNew.Price = r("rate")
                                    drNew.ExchangeRate = Rate
                                    drNew.FaceValue = CDec(r("amount"))
                                    drNew.ApprovalFlag = "P"
                                    drNew.Remarks = ""
                                    drNew.ApprovedTime = FendarenServices.UtilityService.g_dtSysNow
                                    drNew.ApprovedBy = "N/A"
                                    drNew.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                    drNew.KeyInBy = SecurityManager.CurrentUser.U_ID
                                    dtAAMesg.Rows.Add(drNew)

                                    ' The limit engine's breach details for this fund, stock,
                                    ' amount and TempTranID are copied one for one into detail
                                    ' rows under the same breach ID; an empty result adds no
                                    ' detail rows.
                                    Dim dstemp As DataTable = FendarenServices.LimitEngineService.GetBreachDetails_Transaction(r("fund"), r("stock"), r("amount"), "B", "A", 0, 0, r("TempTranID"))
                                    If dstemp.Rows.Count > 0 Then
                                        For j As Integer = 0 To dstemp.Rows.Count - 1
                                            Dim dr As _FoAAABreachDetailTrnRow = dtAADetl.New_FoAAABreachDetailTrnRow

                                            dr.qBreachID = BreachID
                                            dr.LimitType = dstemp(j).Item("LimitType").ToString
                                            dr.Attribute = dstemp(j).Item("Attribute").ToString
                                            dr.qFundCode = r("fund")
                                            dr.qStockCode = r("stock")
                                            dr.RuleMax = dstemp(j).Item("RuleMax")
                                            dr.OrderUsed = r("amount")
                                            dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                            dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                                            dtAADetl.Rows.Add(dr)
                                        Next
                                    End If
                                End If


                                ' A tenor breach adds one detail row of its own, recording
                                ' LimitTenor as RuleMax and the placement tenor as OrderUsed.
                                If r("LimitTenor") <> 0 AndAlso r("tenor") > r("LimitTenor") Then
                                    countCheckMat = countCheckMat + 1
                                    'Tenor
                                    Dim dr As _FoAAABreachDetailTrnRow = dtAADetl.New_FoAAABreachDetailTrnRow

                                    dr.qBreachID = BreachID
                                    dr.LimitType = "Tenor Limit (D)"
                                    dr.Attribute = "Tenor Limit (D)"
                                    dr.qFundCode = r("fund")
                                    dr.qStockCode = r("stock")
                                    dr.RuleMax = r("LimitTenor")
                                    dr.OrderUsed = r("tenor")
                                    dr.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                    dr.KeyInBy = SecurityManager.CurrentUser.U_ID
                                    dtAADetl.Rows.Add(dr)
                                End If

                                If Solved Then
                                    ' The breach ID is written into the row before the upload
                                    ' at 216, so the uploaded placement carries it.
                                    r("breachid") = BreachID
                                    ' Each kept row gets one breach notification after the breach
                                    ' tables are saved.
                                    breachRows.Add(r)
                                End If
                            Next
                        End If
                    End If

                    ' The wait form is hidden after the upload, at the end of the Try and in the
                    ' Catch, so every later exit closes it.
                    ShowWaitForm(True)

                    ' A non-empty custodian selection overrides the custodian on every row,
                    ' breaching or not; an empty selection leaves each row's own value.
                    If cmbCustodianCode.Text <> "" Then
                        For i As Integer = 0 To DTTrans.Rows.Count - 1
                            DTTrans(i)("custodian") = cmbCustodianCode.Text
                        Next
                    End If
                    ' The upload runs before the breach rows are saved at 220. Notifications for
                    ' breaching rows go out only after that save. If this call throws, control
                    ' goes to the catch, and neither the breach rows, their notifications nor the temp cleanup at 223
                    ' run.
                    FendarenServices.ProcessingService.UploadAllTypeCashBatchUpload(DTTrans, CasePlacement, True)
                    ShowWaitForm(False)
                    ' Breach saving, notifications and temp-row cleanup happen only for UPS/UPE;
                    ' for other cases the breach data built above is discarded.
                    If CasePlacement = CasePlacementCategory.UPS Or CasePlacement = CasePlacementCategory.UPE Then
                        If countAAError > 0 Or countCheckMat > 0 Then
                            ' Approval rows are saved before detail rows, and notifications go out
                            ' only after both saves have returned.
                            FendarenServices.LimitEngineService.UpdateBreachAprTrn(dtAAMesg)
                            FendarenServices.LimitEngineService.UpdateBreachDetailTrn(dtAADetl)
                            For Each br As DataRow In breachRows
                                ModClientUtility.SendBreachRequestNotification(CStr(br("breachid")), "CSH", br.Item("fund"), br.Item("stock"))
                            Next
                        End If
                        ' Every temporary working row held for this screen's m_SectionID is
                        ' fetched, marked deleted and written back in one update.
                        Dim dtTemp As New FoTempWorkingTrnDataTable
                        dtTemp = FendarenServices.LimitEngineService.GetFoTempWorkingTrnBySectionID(m_SectionID)
                        For k As Integer = 0 To dtTemp.Rows.Count - 1
                            dtTemp(k).Delete()
                        Next
                        FendarenServices.LimitEngineService.UpdateFoTempWorkingTrn(dtTemp)
                    End If
                    ' Cases other than UPS/UPE remind the user to roll the cash transaction
                    ' afterwards.
                    If CasePlacement = CasePlacementCategory.UPS Or CasePlacement = CasePlacementCategory.UPE Then
                        XtraMessageBox.Show("Placements Upload Done.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        XtraMessageBox.Show("Placements Upload Done." & vbNewLine & "Please kindly ROLL cash transaction.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' Init resets the screen only after a completed upload; an exception anywhere
                    ' above skips it.
                    Init()
                End If
            ElseIf rgType.SelectedIndex = 1 Then
                ' An empty history table does nothing and shows no message.
                If DTCashMstHst.Rows.Count > 0 Then
                    Dim selected As Boolean = False
                    ' The scan only confirms that at least one row is ticked; the whole table,
                    ' ticked and unticked rows alike, is passed to MMBatchUplift.
                    For i As Integer = 0 To DTCashMstHst.Rows.Count - 1
                        If DTCashMstHst(i)("Select") = True Then
                            selected = True
                            Exit For
                        End If
                    Next
                    If selected Then
                        Dim msgboxtrans As String

                        ' The prompt shows the uplift date, which is then passed to MMBatchUplift
                        ' with the interest option and remarks.
                        msgboxtrans = String.Concat(MYLanguage.Str_AreYouSuretoUplift, vbNewLine, "Pre-Mature on ", deUpliftDate.EditValue.ToString)
                        If MessageBox.Show(msgboxtrans, MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ShowWaitForm(True)
                            FendarenServices.ProcessingService.MMBatchUplift(DTCashMstHst, deUpliftDate.EditValue, rgInterest.EditValue, teRemarks.Text)
                            ShowWaitForm(False)
                            MessageBox.Show("Upliftment Done." & vbNewLine & "Please kindly roll Trial Balance and NAV from uplift date", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        MessageBox.Show("No Data Selected. Please check.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If

            ElseIf rgType.SelectedIndex = 2 Then
                If DTCashRev.Rows.Count > 0 Then
                    Dim selected As Boolean = False
                    For i As Integer = 0 To DTCashRev.Rows.Count - 1
                        If DTCashRev(i)("Select") = True Then
                            selected = True
                            Exit For
                        End If
                    Next
                    If selected Then
                        ' The checkbox chooses the wording "with" or "without" and is also passed
                        ' to the reversal as the backdated flag.
                        Dim chequeOption As String = IIf(ceRevBackDated.Checked, "with", "without")

                        If MessageBox.Show("Are you sure to reverse " & chequeOption & " Backdated?", MYLanguage.Str_AreYouSure, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ShowWaitForm(True)
                            FendarenServices.CashService.BatchPlacementReversal(DTCashRev, ceRevBackDated.Checked)
                            ' The reversal grid is reloaded before the wait form closes, so the
                            ' grid shows the data as it stands after the reversal.
                            loadRevGrid()
                            ShowWaitForm(False)

                            MessageBox.Show("Reversal Done." & vbNewLine & "Please kindly roll Trial Balance and NAV if needed.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        MessageBox.Show("No Data Selected. Please check.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            End If

            ' Every mode that finishes without an exception reaches this call, so the wait form is
            ' closed whichever mode ran.
            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            ' The exception policy decides whether the error propagates; Throw rethrows while
            ' keeping the original stack trace, and otherwise the error ends here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub


    ''' <summary>
    ''' Builds a one-row template workbook for the cash batch upload, lets the user pick an .xls
    ''' path, saves it there and closes Excel afterwards.
    ''' </summary>
    Private Sub GenerateFile()
        ' Excel is started before the save dialog, so a cancelled dialog must quit and release it
        ' before returning.
        Dim ObjExcel As New Microsoft.Office.Interop.Excel.Application

        Try

            Dim filepath As String = Nothing
            Using dlg As New SaveFileDialog
                dlg.RestoreDirectory = True

                dlg.Filter = "Excel XLS Files(*.xls)|*.xls"
                dlg.FilterIndex = 3

                If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    filepath = dlg.FileName
                Else
                    ObjExcel.Quit()
                    releaseObject(ObjExcel)
                    Return
                End If

                Dim ds As New DataSet
                Dim dt As New DataTable
                Dim dtTemp As New DataTable
                Dim oBook As Microsoft.Office.Interop.Excel.Workbook
                Dim oDoc As Object = System.Reflection.Missing.Value
                ' One sheet in the new workbook plus the sheet AddNewSheet adds gives two sheets,
                ' with CSH the active one.
                ObjExcel.SheetsInNewWorkbook = 1
                With ObjExcel
                    oBook = .Workbooks.Add(oDoc)

                    'Add Column into the datatable
                    dtTemp.Columns.Add(New DataColumn("Group", GetType(String)))
                    dtTemp.Columns.Add(New DataColumn("FundCode", GetType(String)))
                    dtTemp.Columns.Add(New DataColumn("Rate", GetType(Decimal)))
                    dtTemp.Columns.Add(New DataColumn("Tenor", GetType(Integer)))
                    dtTemp.Columns.Add(New DataColumn("PlacementDate", GetType(Date)))
                    dtTemp.Columns.Add(New DataColumn("MaturityDate", GetType(Date)))
                    dtTemp.Columns.Add(New DataColumn("FinancialInstitution", GetType(String)))
                    dtTemp.Columns.Add(New DataColumn("PlacementType", GetType(String)))
                    dtTemp.Columns.Add(New DataColumn("UnitFaceValue", GetType(Decimal)))
                    dtTemp.Columns.Add(New DataColumn("FIDealer", GetType(String)))
                    dtTemp.Columns.Add(New DataColumn("BankAccount", GetType(String)))
                    dtTemp.Columns.Add(New DataColumn("Currency", GetType(String)))
                    dtTemp.Columns.Add(New DataColumn("RolloverFlag", GetType(Integer)))
                    dtTemp.Columns.Add(New DataColumn("MaturityPrinciple", GetType(Decimal)))
                    dtTemp.Columns.Add(New DataColumn("MaturityProfit", GetType(Decimal)))
                    dtTemp.Columns.Add(New DataColumn("AccruedValuation", GetType(Integer)))
                    dtTemp.Columns.Add(New DataColumn("Remark", GetType(String)))

                    'Default value for dtTemp
                    Dim dr As DataRow
                    ' The sample row shows the expected types and defaults: tenor 1, placement
                    ' date from GetBoBizDate(0, 0) and maturity from GetWeekDay applied to that
                    ' date with 1.
                    dr = dtTemp.NewRow
                    dr("Group") = "A"
                    dr("FundCode") = "N/A"
                    dr("Rate") = 0
                    dr("Tenor") = 1
                    dr("PlacementDate") = FendarenServices.UtilityService.GetBoBizDate(0, 0)
                    dr("MaturityDate") = FendarenServices.UtilityService.GetWeekDay(dr("PlacementDate"), 1)
                    dr("FinancialInstitution") = "N/A"
                    dr("PlacementType") = "N/A"
                    dr("UnitFaceValue") = 0
                    dr("FIDealer") = "N/A"
                    dr("BankAccount") = "DF"
                    dr("Currency") = "MYR"
                    dr("RolloverFlag") = 0
                    dr("MaturityPrinciple") = 0
                    dr("MaturityProfit") = 0
                    dr("AccruedValuation") = 1
                    dr("Remark") = ""

                    dtTemp.Rows.Add(dr)

                    ' AddNewSheet names the added sheet CSH, writes the headers on row 1 and the
                    ' sample row from row 2, then autofits the columns.
                    AddNewSheet(ObjExcel, dtTemp, True, "CSH", 1)

                    'Set Format and AutoFit the excel.
                    .Range("C1").Value = "Rate (%)"
                    .Range("C:C").ColumnWidth = 7.27

                    .Caption = "Cash Batch Upload"
                    .Visible = True
                    .WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
                    .UserControl = True


                    ' The dialog returned OK, so filepath is set here; turning DisplayAlerts off
                    ' suppresses Excel's prompt when the file already exists.
                    If filepath IsNot Nothing AndAlso filepath.Trim <> "" Then
                        oBook.Application.DisplayAlerts = False

                        ' xlWorkbookNormal matches the .xls filter; every other argument is
                        ' Missing, so Excel applies its defaults.
                        oBook.SaveAs(filepath, _
                           FileFormat:=Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, _
                           Password:=oDoc, _
                           WriteResPassword:=oDoc, _
                           ReadOnlyRecommended:=oDoc, _
                           CreateBackup:=oDoc, _
                           AccessMode:=Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, _
                           ConflictResolution:=oDoc, _
                           AddToMru:=oDoc, _
                           TextCodepage:=oDoc, _
                           TextVisualLayout:=oDoc, _
                           Local:=oDoc)
                    End If


                    ' Closing with True saves any remaining changes; Excel then quits although it
                    ' was made visible, and both COM objects are released before the success
                    ' message.
                    oBook.Close(True, oDoc, oDoc)
                    ObjExcel.Quit()

                    releaseObject(oBook)
                    releaseObject(ObjExcel)
                    MessageBox.Show("Your File is successfully saved " + filepath)
                End With
            End Using

        Catch ex As Exception
            ' On failure the message is shown first, then all workbooks are closed without prompts
            ' and Excel is quit and released.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ObjExcel.DisplayAlerts = False
            ObjExcel.Workbooks.Close()
            ObjExcel.Quit()
            releaseObject(ObjExcel)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a DataTable to a worksheet: it can add a sheet, names the active sheet, writes
    ''' headers on v_iHeaderRow and data from the row below, then autofits the columns.
    ''' </summary>
    Public Sub AddNewSheet(ByVal Excel As Microsoft.Office.Interop.Excel.Application, ByVal v_Dt As DataTable, ByVal v_bAddNewSheet As Boolean, ByVal v_sSheetName As String, ByVal v_iHeaderRow As Integer)

        Dim Range As Microsoft.Office.Interop.Excel.Range

        If v_bAddNewSheet Then
            ' Sheets.Add makes the new sheet active, so the naming and writing below act on it.
            Excel.Sheets.Add()

        End If

        'Set the Sheet name
        Excel.ActiveSheet.Name = v_sSheetName
        'Write the Header
        WriteHeader(Excel.ActiveSheet, v_Dt, v_iHeaderRow, 1)

        'Set the Range to take the data
        Range = CType(Excel, Microsoft.Office.Interop.Excel._Application).Range("A" & (v_iHeaderRow + 1))
        ' The one-row, 17-column template with header row 1 grows A2 into A2:Q2; an empty table
        ' leaves the single cell A2 as the target.
        If v_Dt.Rows.Count <> 0 Then
            Range = Range.Resize(v_Dt.Rows.Count, v_Dt.Columns.Count)
        End If

        'Write the Data
        Range.Value = ConvertDTToArray(v_Dt)

        'AutoFit the excel.
        Excel.Columns.AutoFit()

    End Sub
End Class
