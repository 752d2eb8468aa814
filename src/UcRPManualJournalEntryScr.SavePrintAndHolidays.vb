' Saves a manual journal built from the in-memory ledger table dtMJTrn, optionally prints it, and
' marks holidays on the accounting-date calendar. The save-and-print path checks an end-of-day
' company setting and the overall balance, then SaveMJTrn asks for confirmation, turns every
' ledger line into a service row and submits them in one call. After that it prints if asked and
' calls Init to rebuild the empty ledger table and the input state. CalculateChecking recomputes
' the totals after changes and switches the save buttons by fund and currency balance. GetHoliday
' fills the holiday lists that the calendar drawing and tooltip handlers read.
Imports FendarenMultilingual
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Win
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.Utils
Imports Ionic.Zip
Imports DevExpress.XtraEditors.Calendar
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class UcRPManualJournalEntryScr
    Inherits XtraUserControl

    Private Sub btnSavePrint_Click(sender As Object, e As EventArgs) Handles btnSavePrint.Click
        Try
            ' Saving is refused while this company setting reads False, meaning the end-of-day
            ' integration has not completed; the setting value is compared to False directly.
            If FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW") = False Then
                XtraMessageBox.Show("End of day integration for OnePortfolio and UWealth is in process, cannot proceed at this time.", "Cannot Proceed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If dtMJTrn.Rows.Count > 0 Then
                ' calOutOfBalance holds the rounded absolute debit-credit gap written by
                ' CalculateChecking; e.g. debits 100.004 against credits 100.00 gives 0.00 and is
                ' allowed, while 100.01 against 100.00 gives 0.01 and is blocked.
                If Math.Round(calOutOfBalance.Value, 2, MidpointRounding.AwayFromZero) > 0 Then
                    XtraMessageBox.Show(MYLanguage.Str_LedgerNotBalance, MYLanguage.Str_LedgerNotBalTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' True makes SaveMJTrn print the journal after a successful save.
                    SaveMJTrn(True)
                End If
            Else
                XtraMessageBox.Show(MYLanguage.Str_NoLedgerEntry, MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds dtMJTrn from scratch and returns every input to its starting state; the column
    ''' names created here are the ones the rest of the class reads by name, and Debit and Credit
    ''' are Double.
    ''' </summary>
    Public Sub Init()
        Try
            dtpAccDate.DateTime = dtBoBizDate

            ' Rows are emptied before columns so no data from the previous journal survives the
            ' schema rebuild.
            dtMJTrn.Rows.Clear()
            dtMJTrn.Columns.Clear()

            Dim qFundCode As New DataColumn("FundCode", GetType(System.String))
            dtMJTrn.Columns.Add(qFundCode)

            Dim GLCode As New DataColumn("GLCode", GetType(System.String))
            dtMJTrn.Columns.Add(GLCode)

            Dim Account As New DataColumn("Account", GetType(System.String))
            dtMJTrn.Columns.Add(Account)

            Dim Debit As New DataColumn("Debit", GetType(Double))
            dtMJTrn.Columns.Add(Debit)

            Dim Credit As New DataColumn("Credit", GetType(Double))
            dtMJTrn.Columns.Add(Credit)

            Dim Description As New DataColumn("Description", GetType(System.String))
            dtMJTrn.Columns.Add(Description)


            Dim AssetAccCode As New DataColumn("AssetAccCode", GetType(System.String))
            dtMJTrn.Columns.Add(AssetAccCode)

            Dim GL As New DataColumn("GL", GetType(System.String))
            dtMJTrn.Columns.Add(GL)

            Dim qCurrencyCode As New DataColumn("Currency", GetType(System.String))
            dtMJTrn.Columns.Add(qCurrencyCode)

            ' The grid is rebound after the schema change, and columns are re-fitted to the new
            ' layout.
            gcLedger.DataSource = dtMJTrn
            CType(gcLedger.FocusedView, GridView).BestFitColumns()
            CmbFundCode.SetMyValue("")
            CmbCurrency.SetMyValue("")
            CmbAccountCode.SetMyValue("")
            cmbAssetAccCode.SetMyValue("")
            mmDescription.Text = ""
            CmbLedgerType.SelectedIndex = -1
            calAmount.Value = 0
            ' On the now-empty table this shows zero totals, and if batch upload is enabled it
            ' also re-enables both save buttons.
            CalculateChecking()

            ' Fund, currency and date become editable again, while the fund, ledger and optional
            ' groups start disabled with both entry buttons enabled.
            strFundCurrency = ""
            gvcolSelection.Visible = True
            CmbFundCode.Enabled = True
            CmbCurrency.Enabled = True
            dtpAccDate.Enabled = True
            grpFund.Enabled = False
            grpLedger.Enabled = False
            grpOptional.Enabled = False
            btnSingleEntry.Enabled = True
            btnBatchUpload.Enabled = True

            cmbAssetAccCode.Enabled = True
            chkPymtJournal.Checked = False
            chkPymtJournal.Visible = False

            ' Clearing the ID and reference means the next save draws a fresh journal number
            ' unless a reference is typed.
            sJournalID = ""

            sGLCode = ""
            txtReferenceID.Text = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the ledger type and disables fund, currency and accounting date; only Init enables
    ''' those three again.
    ''' </summary>
    Private Sub ResetLedgerAndLockFundDetail()
        Try
            CmbLedgerType.SelectedIndex = -1
            CmbFundCode.Enabled = False
            CmbCurrency.Enabled = False
            dtpAccDate.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sums Debit and Credit over all rows, shows the totals and the absolute gap (red when
    ''' non-zero), and when batch upload is enabled also checks balance per fund and currency.
    ''' </summary>
    Private Sub CalculateChecking()
        Try
            Dim dDebit As Decimal = 0
            Dim dCredit As Decimal = 0
            Dim dOutOfBalance As Double = 0

            For i As Integer = 0 To dtMJTrn.Rows.Count - 1
                ' Each row needs non-null Debit and Credit; the Double values are added into
                ' Decimal totals.
                dDebit += dtMJTrn(i).Item("Debit")
                dCredit += dtMJTrn(i).Item("Credit")
            Next

            ' Example: debits 150.25 and credits 150.20 give an out-of-balance of 0.05, shown in
            ' OrangeRed.
            dOutOfBalance = CType(Math.Round(Math.Abs(dDebit - dCredit), 2, MidpointRounding.AwayFromZero), Double)
            calTotalDebit.Text = dDebit.ToString
            calTotalCredit.Text = dCredit.ToString

            If dOutOfBalance > 0 Then
                calOutOfBalance.BackColor = Color.OrangeRed
                calOutOfBalance.ForeColor = Color.White
            Else
                calOutOfBalance.BackColor = Color.White
                calOutOfBalance.ForeColor = Color.Black
            End If
            calOutOfBalance.Text = dOutOfBalance.ToString

            ' When this block is skipped, the error label and save buttons keep whatever state
            ' they already had.
            If btnBatchUpload.Enabled Then  'No need to check this if Batch Upload. Direct Disable Save function
                Dim strErrFundList As String = ""

                ' Field(Of Double) throws on a null Debit or Credit, so every row needs both
                ' amounts.
                Dim varMJTempList = (From row In dtMJTrn Select New MJTemp With {.qFundCode = row.Field(Of String)("FundCode"), .qCurrencyCode = row.Field(Of String)("Currency"), .Debit = row.Field(Of Double)("Debit"), .Credit = row.Field(Of Double)("Credit")}).ToList

                ' Groups by the fund-currency pair and keeps groups whose exact Double sums
                ' differ, with no rounding; e.g. fund A in one currency with 100/100 is dropped,
                ' fund A in another with 50/0 is kept.
                Dim varListOfUnBalanceFund = varMJTempList.GroupBy(Function(r) New With {Key r.qFundCode, Key r.qCurrencyCode}).Select(Function(r) New With {r.Key.qFundCode, r.Key.qCurrencyCode, .DebitSum = r.Sum(Function(x) x.Debit), .CreditSum = r.Sum(Function(x) x.Credit)}).Where(Function(r) r.DebitSum <> r.CreditSum).ToList

                If varListOfUnBalanceFund.Count > 0 Then
                    ' Codes are joined with ", " except after the last; a fund unbalanced in two
                    ' currencies is listed twice.
                    For i = 0 To varListOfUnBalanceFund.Count - 1
                        If i = varListOfUnBalanceFund.Count - 1 Then
                            strErrFundList = strErrFundList & varListOfUnBalanceFund(i).qFundCode
                        Else
                            strErrFundList = strErrFundList & varListOfUnBalanceFund(i).qFundCode & ", "
                        End If
                    Next
                End If

                ' Any unbalanced group disables both save buttons until a later recalculation
                ' finds none.
                If strErrFundList <> "" Then
                    lblErrorFundList.Text = MYLanguage.Lbl_Fund & " " & strErrFundList & " " & MYLanguage.Str_JournalEntryNotBal
                    lblErrorFundList.Visible = True
                    btnMJournalSave.Enabled = False
                    btnSavePrint.Enabled = False
                Else
                    lblErrorFundList.Visible = False
                    btnMJournalSave.Enabled = True
                    btnSavePrint.Enabled = True
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then writes one service row per ledger line under a single journal
    ''' ID, submits them together, optionally prints, and resets the screen through Init.
    ''' </summary>
    Private Sub SaveMJTrn(Optional ByVal ov_bPrint As Boolean = False)
        Try
            If XtraMessageBox.Show(MYLanguage.Str_ConfirmSaveManJournal, MYLanguage.Str_SaveManJournal, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim dtMJLTrn As New FendarenServiceRef.RS_Accounting.DsProGenBo.BoAAAManualJournalTrnDataTable

                ' An empty reference draws a new run number for "JV"; otherwise the typed
                ' reference becomes the journal ID.
                If txtReferenceID.Text = "" Then
                    sJournalID = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("JV")
                Else
                    sJournalID = txtReferenceID.Text
                End If

                Dim iUnitPricingFlag As Integer = 0
                ' The same flag goes on every line: 500 when batch upload is disabled and any
                ' Account starts with 5, or when it is enabled and the payment-journal box is
                ' checked; otherwise 0.
                If btnBatchUpload.Enabled = False Then
                    If dtMJTrn.Select("Account Like '5%'").Count > 0 Then
                        iUnitPricingFlag = 500
                    End If
                ElseIf chkPymtJournal.Checked = True Then
                    iUnitPricingFlag = 500
                End If
                For i As Integer = 0 To dtMJTrn.Rows.Count - 1
                    Dim dr As FendarenServiceRef.RS_Accounting.DsProGenBo.BoAAAManualJournalTrnRow
                    dr = dtMJLTrn.NewRow()
                    ' Every line gets its own key from a separate "MAN" run-number call.
                    dr.GLKey = FendarenServiceRef.FendarenServices.UtilityService.GetFendarenRunNo("MAN")
                    dr.JournalID = sJournalID
                    dr.GLCode = dtMJTrn(i).Item("GLCode")
                    dr.qFundCode = dtMJTrn(i).Item("FundCode")
                    dr.qCurrencyCode = dtMJTrn(i).Item("Currency")
                    dr.AccDate = dtpAccDate.DateTime
                    dr.Description = dtMJTrn(i).Item("Description")

                    ' Debits are stored positive and credits negative: Debit 0 with Credit 80
                    ' gives Amount -80, and a row with both amounts zero gives 0.
                    If dtMJTrn(i).Item("Debit") > 0 Then
                        dr.Amount = dtMJTrn(i).Item("Debit")
                    Else
                        dr.Amount = dtMJTrn(i).Item("Credit") * -1
                    End If
                    dr.TrialBalanceRef = ""

                    dr.UnitPricingFlag = iUnitPricingFlag
                    ' Lines are stored as pending, with fixed placeholders for approval time and
                    ' approver.
                    dr.ApprovalStatus = "P"
                    dr.AppDtTime = "1900-01-01"
                    dr.AppOrRejBy = "N/A"
                    dr.KeyInDate = FendarenServiceRef.FendarenServices.UtilityService.g_dtSysNow
                    dr.KeyInBy = FendarenServiceRef.SecurityManager.CurrentUser.U_ID
                    dr.AutoPostFlag = 0
                    dr.BCC = "N/A"

                    dtMJLTrn.Rows.Add(dr)

                    ' The accounting date is compared with the business date of the fund's own
                    ' cycle, so a back-dated entry is queued once per line, even for repeated
                    ' funds.
                    If dtpAccDate.DateTime < FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(FendarenServiceRef.FendarenServices.UtilityService.GetFundCycle(dtMJTrn(i).Item("FundCode")), 0) Then  'Back-Dated Activity
                        FendarenServiceRef.FendarenServices.SDFSystemService.AddBoAAARollPendingList(0, dtMJTrn(i).Item("FundCode"), "", dtpAccDate.DateTime, "Back-Dated Manual Journal", "MJ")
                    End If
                Next

                ' The roll-pending entries above are already added before this single update of
                ' all lines is sent.
                FendarenServiceRef.FendarenServices.AccountingService.UpdateBoAAAManualJournalTrn(dtMJLTrn)
                XtraMessageBox.Show(MYLanguage.Str_ManJournalSaved & sJournalID & "", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Printing runs before Init because PrintJournal reads sJournalID, the accounting
                ' date and the fund selection, which Init clears.
                If ov_bPrint Then
                    PrintJournal()
                End If
                Init()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the journal report in a new maximized form for the journal just saved.
    ''' </summary>
    Private Sub PrintJournal()
        Try
            Dim strReportPath As String
            Dim frmTrake As Form
            Dim StrSelectionFormula As String

            strReportPath = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "crManualJournalApproval.rpt"
            frmTrake = New Form
            ' Parameters are joined with semicolons in the order company, accounting date, fund,
            ' journal ID, user; an empty fund becomes "%%".
            StrSelectionFormula = g_CurrentCompanyID & ";" & dtpAccDate.EditValue & ";" & IIf(CmbFundCode.EditValue = "", "%%", CmbFundCode.EditValue) & ";" & sJournalID & ";" & FendarenServiceRef.SecurityManager.CurrentUser.U_ID
            ' ViewReport places the report into the new form's controls before the form is shown.
            ViewReport(StrSelectionFormula, strReportPath, frmTrake.Controls)
            frmTrake.WindowState = FormWindowState.Maximized
            frmTrake.Show()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens a maximized preview of the same report, with its parameters chosen through the preview
    ''' control rather than taken from this screen.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim ucRR = New UCRRReportPreview
            With ucRR
                Try
                    .SetRptID = "crManualJournalApproval"
                    .SetParameter()
                Catch ex As Exception
                    If ex.Message = "CANCEL" Then      'When Cancel Selection, will execute Exit Sub for caller as well
                        Exit Sub
                    Else
                        ' Any other failure goes to the outer catch and the exception policy.
                        Throw ex
                    End If
                End Try
                .Dock = DockStyle.Fill
                .Visible = True
            End With
            Dim rptForm = New Form
            With rptForm
                .Controls.Add(ucRR)
                .WindowState = FormWindowState.Maximized
                .Show()
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends to the holiday lists without clearing them, so a second call adds duplicates; each
    ''' name list stays index-aligned with its date list.
    ''' </summary>
    Private Sub GetHoliday()
        Dim dtHoliday As New FendarenServiceRef.RS_SDFCommon.dsSDFCommon.aaAAACommonHolidaySdfDataTable
        dtHoliday = FendarenServiceRef.FendarenServices.SDFCommonService.GetCommonHoliday(sCoCountryID)
        For i As Integer = 0 To dtHoliday.Rows.Count - 1
            arrComHolidays.Add(dtHoliday(i).ComHolidayDate)
            arrComHolidayNames.Add(dtHoliday(i).ComHolidayDesc)
        Next

        Dim dtP3Yr As New FendarenServiceRef.RS_SDFCommon.dsSDFCommon.aaAAAHolidaySdfDataTable
        ' Dated holidays are fetched for the country, the state and the year of the business date.
        dtP3Yr = FendarenServiceRef.FendarenServices.SDFCommonService.Get3YrsHoliday(sCoCountryID, sStateID, Year(dtBoBizDate))
        For i As Integer = 0 To dtP3Yr.Rows.Count - 1
            arrHolidays.Add(dtP3Yr(i).HolidayDate)
            arrHolidayNames.Add(dtP3Yr(i).HolidayDesc)
        Next
    End Sub

    ''' <summary>
    ''' Shades holiday cells in the month view only; common holidays are matched by a day-month
    ''' string, e.g. 5 March gives "0503", and dated holidays by exact date.
    ''' </summary>
    Private Sub dtp_ShowHoliday(ByVal sender As Object, ByVal e As Calendar.CustomDrawDayNumberCellEventArgs)
        Try
            If (arrComHolidays.IndexOf(e.Date.Day.ToString.PadLeft(2, "0") & e.Date.Month.ToString.PadLeft(2, "0"), 0) <> -1) And e.View = DevExpress.XtraEditors.Controls.DateEditCalendarViewType.MonthInfo Then
                Dim rect As Rectangle = New Rectangle(e.Bounds.Location, e.Bounds.Size)
                e.Graphics.FillRectangle(Brushes.Salmon, rect)
            End If
            If (arrHolidays.IndexOf(e.Date, 0) <> -1) And e.View = DevExpress.XtraEditors.Controls.DateEditCalendarViewType.MonthInfo Then
                Dim rect As Rectangle = New Rectangle(e.Bounds.Location, e.Bounds.Size)
                e.Graphics.FillRectangle(Brushes.Salmon, rect)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtp_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Both casts use TryCast, so a sender that is not a date-edit popup is ignored.
        Dim f As PopupDateEditForm = TryCast((TryCast(sender, IPopupControl)).PopupWindow, PopupDateEditForm)
        If f IsNot Nothing Then
            ' Removing before adding keeps one subscription when the popup opens repeatedly.
            RemoveHandler f.Calendar.MouseMove, AddressOf OnCalendarMouseMove
            AddHandler f.Calendar.MouseMove, AddressOf OnCalendarMouseMove
        End If
    End Sub

    Private Sub OnCalendarMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            ' GetHitInfo is called late-bound on the calendar control that raised the event.
            Dim chi As CalendarHitInfo = sender.GetHitInfo(e)
            If chi.HitTest = CalendarHitInfoType.DayNumberArea Or chi.HitTest = CalendarHitInfoType.HeaderViewCellCaption Then
                ' Only dated holidays get a tooltip, whose name is read at the same index as the
                ' date; common holidays are shaded but show no hint.
                If arrHolidays.IndexOf(chi.HitDate, 0) <> -1 Then
                    ToolTipController.DefaultController.ShowHint(arrHolidayNames(arrHolidays.IndexOf(chi.HitDate, 0)))
                Else
                    ToolTipController.DefaultController.HideHint()
                End If
            Else
                ToolTipController.DefaultController.HideHint()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
