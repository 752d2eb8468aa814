' Generates wrap fee accruals for a fund group and fund company, shows them grouped in a grid,
' exports them, and creates payment journals for the selected rows. The constructor wires the
' lookup handlers, sets captions and resets the filters. It then picks action 0, which puts the
' control in generate mode; action 1 switches to payment mode. The business date and two company
' settings are read once when the control is created, and they drive the default date range and
' how the payment date is chosen. Generate, view, payment upload and balance set-off all end by
' calling LoadAccrualData, which re-reads the filter controls, so the grid reflects the current
' filters after each action.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports System.Transactions
Imports FendarenServiceRef
Public Class UCRPWrapFee


    ''' <summary>
    ''' Fetched once when the control is built, so Initialise and Clear reset the pickers to this
    ''' cached date even if the back-office business date has since moved.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Set True by Generate and False by View and Initialise.
    ''' </summary>
    Dim bGen As Boolean = False
    Dim dCustomWrapFee As Double = 0.0
    Dim dCustomWrapFeePending As Double = 0.0
    Dim dCustomWrapFeeBal As Double = 0.0
    Dim dCustomWrapFeeBalPending As Double = 0.0



    ''' <summary>
    ''' Number of calendar months, counting the month of the end date, that the default start date
    ''' reaches back.
    ''' </summary>
    Dim iWrapFeeMth As Integer = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("PMGenWrapFeeNoOfMts")

    ''' <summary>
    ''' CStr(CBool(...)) yields exactly "True" or "False" (0 gives "False", any other integer
    ''' "True"), and Initialise and the payment upload compare against those literal strings.
    ''' </summary>
    Dim sWrapFeePmtByBizDate As String = CStr(CBool(CInt(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("WrapFeePmtByBizDate"))))

    ''' <summary>
    ''' ApplyUIText and Initialise run before SelectedIndex is set, because changing the index fires
    ''' cmbAction_SelectedIndexChanged, which calls Initialise again and applies the generate-mode
    ''' enable states.
    ''' </summary>
    Sub New()
        InitializeComponent()
        ' Both lookups share one pair of handlers; LoadCMB tells them apart by control name.
        AddHandler CType(cmbFundGrp, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler CType(cmbFundGrp, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf cmbControl_ProcessNewValue

        AddHandler CType(cmbFundCoID, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler CType(cmbFundCoID, DevExpress.XtraEditors.LookUpEditBase).ProcessNewValue, AddressOf cmbControl_ProcessNewValue


        ApplyUIText()
        Initialise()
        cmbAction.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Captions mix shared MYLanguage strings with fixed English text for the wrap-fee-specific
    ''' labels and columns.
    ''' </summary>
    Private Sub ApplyUIText()

        grpFilter.Text = "Filter Informations"
        grpView.Text = "Accrual Details"
        grpPaymentDetails.Text = "Payment Details"
        gbWrapFee.Caption = "Wrap Fee"
        gbDetails.Caption = "Details"


        lblStartDate.Text = MYLanguage.Lbl_StartDate
        lblEndDate.Text = MYLanguage.Lbl_EndDate
        lblFundCode.Text = MYLanguage.Lbl_FundGroupCode
        lblPayDate.Text = MYLanguage.Lbl_PaymentDate
        lblAction.Text = MYLanguage.Lbl_Action
        lblFundCoID.Text = "Port. Fund Co ID:"
        LblPostDate.Text = "Acc Date:"

        btnGenerate.Text = MYLanguage.Btn_Generate
        btnShow.Text = MYLanguage.Btn_View
        btnExport.Text = MYLanguage.Btn_Export
        btnClear.Text = MYLanguage.Btn_Clear
        btnUpPayment.Text = "Upload Payment"
        btnSetOffBal.Text = "Set Off Balance"

        gccAccDate.Caption = MYLanguage.Col_AccDate
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccFeeType.Caption = "Fee Type"
        gccJouDesc.Caption = MYLanguage.Col_Description
        gccCurrencyCode.Caption = MYLanguage.Col_CurrencyCode
        gccAmount.Caption = MYLanguage.Col_Amount


        gccEOMDate.Caption = "Value Date"
        gccEOMWrapFeePaidFlag.Caption = "Payment Status"
        gccEOMWrapFee.Caption = "Wrap Fee"
        gccEOMWrapFeeTax.Caption = "Tax Amount"
        gccEOMFundCode.Caption = MYLanguage.Col_FundCode
        gccEOMFundCurr.Caption = MYLanguage.Col_Currency
        gccEOMAgentCode.Caption = MYLanguage.Col_Agent
        gccEOMWrapFeeBal.Caption = "Unpaid Balance"
        gccEOMWrapFeePayDate.Caption = "Payment Date"

        btnGenerate.SuperTip = GetSuperTips(MYLanguage.Stt_Generate, "Click to Generate Accrual Fees")
        btnShow.SuperTip = GetSuperTips(MYLanguage.Stt_Show, MYLanguage.Stc_Show)
        btnExport.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
        btnClear.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_Clear)

        btnUpPayment.SuperTip = GetSuperTips("Upload Payment Journal", "Click to Upload Payment Journal")

        dtpStartdate.SuperTip = GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        dtpEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        dtpPayDate.SuperTip = GetSuperTips("Payment Date", "Select Payment Date")
        cmbFundGrp.SuperTip = GetSuperTips(MYLanguage.Stt_FundGrp, MYLanguage.Stc_FundGrp)
        cmbAction.SuperTip = GetSuperTips("Accrual Engine Action", "Generate Fee - Calculate and Generate Fee" & vbCrLf & "Payment - Create Payment Journal")
        cmbFundCoID.SuperTip = GetSuperTips("Fund Company ID", "Please Select Fund Company ID")

    End Sub

    Private Sub Initialise()

        ' Moves to the first of the business month, then back iWrapFeeMth - 1 months; for business
        ' date 15 Mar and a setting of 3, 15 Mar becomes 1 Mar and then 1 Jan.
        dtpStartdate.EditValue = DateAdd(DateInterval.Month, 0 - (iWrapFeeMth - 1), DateAdd(DateInterval.Day, 0 - dtBoBizDate.Date.Day + 1, dtBoBizDate))
        dtpEndDate.EditValue = dtBoBizDate
        dtpPayDate.EditValue = dtBoBizDate
        dtpPostDate.EditValue = dtBoBizDate
        ' Default fund group selection.
        cmbFundGrp.SetMyValue("ALLFUNDS")

        gcAccEngine.DataSource = Nothing
        bGen = False

        lblStartDate.Visible = True
        dtpStartdate.Visible = True
        dtpStartdate.Enabled = False
        lblEndDate.Visible = True
        dtpEndDate.Visible = True
        ' "%%" is the same key LoadCMB inserts for the "ALL" fund company row, so the default
        ' matches that entry.
        cmbFundCoID.SetMyValue("%%")

        ' The payment date is made editable only when payments are not tied to the business date.
        If sWrapFeePmtByBizDate = "False" Then
            dtpPayDate.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Binds the accrual history for the selected fund group, date range and fund company to gvEOM;
    ''' each action that changes data calls this afterwards to refresh the grid.
    ''' </summary>
    Public Sub LoadAccrualData()

        gcAccEngine.DataSource = Nothing
        Dim dtAccrual As New RS_SDFAccounting.dsSDFAccounting.pvBoAAAWrapFeeAccrualHstSelectByFundGrpNDateDataTable

        dtAccrual = FendarenServices.SDFAccoutingService.GetWrapFeeAccrualByFundGrpNDate(cmbFundGrp.EditValue, dtpStartdate.EditValue, dtpEndDate.EditValue, cmbFundCoID.EditValue)
        gcAccEngine.DataSource = dtAccrual
        ' gvEOM must be the main view because the payment upload and the export both read from it.
        gcAccEngine.MainView = gvEOM
        gvEOM.BestFitColumns()
        ' Groups are expanded so that their detail rows are visible for selection.
        gvEOM.ExpandAllGroups()

    End Sub

#Region "Control Events"


    ''' <summary>
    ''' The ellipsis button loads the lookup list only on demand and then opens its popup.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then

                LoadCMB(sender)
                sender.ShowPopup()

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Left Then
                UCase(sender.name)
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try

    End Sub


    ''' <summary>
    ''' Fires when typed text does not match an existing item; the list is reloaded filtered by that
    ''' text and then reopened.
    ''' </summary>
    Private Sub cmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' When nothing has been typed, no reload takes place.
            If sender.text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads a lookup list chosen by the upper-cased control name; v_sKey, when given, narrows the
    ''' list to the typed search text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            Dim v_Cmbname As String = v_ObjCmb.name
            ' Falls back to the properties name when the editor itself carries no name.
            If Len(v_Cmbname) = 0 Then
                v_Cmbname = v_ObjCmb.properties.name
            End If

            Select Case UCase(v_Cmbname)

                Case Is = "CMBFUNDGRP"
                    ' Limits fund groups to those the table function returns for the current user;
                    ' single quotes in the user ID are doubled so it stays inside the SQL string
                    ' literal.
                    Call ModClientUtility.QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, "qFundGrpCode IN (SELECT qFundGrpCode " & " FROM dbo.fn_GetFundGrpListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS FundGrp)", Nothing, Nothing, Nothing, 0, 0)

                Case "CMBADHOCCURRENCY"
                    Call ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFUNDCOID"
                    Dim dtFundCompany As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qCompanyID|CompanyName", String.Format("aaAAACompanySdf", MdlGlobalVariable.g_CurrentCompanyID), v_sKey, "", Nothing, Nothing)

                    ' The "ALL" (%%) row is added at the top only for an unfiltered load, so it
                    ' does not appear among search results.
                    If v_sKey = Nothing Then
                        Dim drNew As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dtFundCompany.NewGeneralLookUpRow
                        drNew("qCompanyID") = "%%"
                        drNew("CompanyName") = "ALL"
                        dtFundCompany.Rows.InsertAt(drNew, 0)
                    End If
                    ' Shows ID and name columns at widths of 100 and 250.
                    Call ModClientUtility.SetCMB(v_ObjCmb, dtFundCompany, "qCompanyID|CompanyName", "Company ID|Company Name", "100|250", 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates accruals up to the end date after the user confirms, because the service
    ''' reverses existing payment journals first.
    ''' </summary>
    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Try

            bGen = True

            If dvpWrapFee.Validate() Then
                If MessageBox.Show("This Process will reverse all the payment journal done and recalculate fee. Confirm to Generate?", "Generate Wrap Fee", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                    ShowWaitForm(True)
                    SetWaitFormText("Generate Wrap Fee", "Generating.")

                    ' The end date is passed both as the value and as a date, together with the
                    ' fund company and the accounting (post) date; only a True result shows the
                    ' completion message.
                    If FendarenServices.ProcessingService.GenWrapFeeAccrual(cmbFundGrp.EditValue, dtpEndDate.EditValue, 1, "N", CDate(dtpEndDate.EditValue), 0.0, cmbFundCoID.EditValue, dtpPostDate.EditValue) = True Then
                        ShowWaitForm(False)
                        DevExpress.XtraEditors.XtraMessageBox.Show("Process Done!", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                    End If

                    ' The grid reloads whether or not the service reported success.
                    LoadAccrualData()

                End If
            End If

        Catch ex As Exception
            ' Closes the wait form before handling the error, so the splash screen does not remain
            ' open after a failure.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid only when the validation provider accepts the filter inputs.
    ''' </summary>
    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        Try

            bGen = False
            If dvpWrapFee.Validate() = True Then

                LoadAccrualData()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            Dim dlgSaveFile As New SaveFileDialog

            dlgSaveFile.Filter = "Excel file|*.xls"

            dlgSaveFile.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so nothing is exported.
            If dlgSaveFile.FileName <> "" Then
                gvEOM.ExportToXls(dlgSaveFile.FileName)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Resets the filters but keeps the current action; because Initialise disables the start date,
    ''' in payment mode it stays disabled until the action is selected again.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try

            Initialise()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtpEndDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpEndDate.EditValueChanged
        Try
            ' Uses the same rule as Initialise; for an end date of 20 Jun and a setting of 3, the
            ' start becomes 1 Apr.
            If dtpEndDate.EditValue Is Nothing = False Then
                dtpStartdate.EditValue = DateAdd(DateInterval.Month, 0 - (iWrapFeeMth - 1), DateAdd(DateInterval.Day, 0 - dtpEndDate.DateTime.Day + 1, CDate(dtpEndDate.EditValue)))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds one payment row for each selected detail row and sends them to the service, which
    ''' creates the payment journal and reports force-sell results in dtForceSell.
    ''' </summary>
    Private Sub btnUpPayment_Click(sender As Object, e As EventArgs) Handles btnUpPayment.Click
        Try

            Dim dtPayment As New RS_SDFAccounting.dsSDFAccounting.BoAAAWrapFeeAccrualTmpPmtDataTable
            Dim drPayment As RS_SDFAccounting.dsSDFAccounting.BoAAAWrapFeeAccrualTmpPmtRow
            Dim selectedRows() As Integer
            Dim sFeedback As String = ""
            Dim dtForceSell As New RS_SDFAccounting.dsSDFAccounting.spWrapAccountForceSellingDataTable

            ' The selection can include group rows, which are filtered out below.
            selectedRows = gvEOM.GetSelectedRows()

            If selectedRows.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("No record(s) selected!", MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' When payments follow the business date, it is re-fetched from the server at upload
            ' time rather than taken from the cached dtBoBizDate.
            If sWrapFeePmtByBizDate = "True" Then
                dtpPayDate.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
            End If

            For i As Integer = 0 To selectedRows.Length - 1

                If gvEOM.IsGroupRow(selectedRows(i)) = False Then

                    drPayment = dtPayment.NewBoAAAWrapFeeAccrualTmpPmtRow
                    drPayment.qFundCode = gvEOM.GetRowCellValue(selectedRows(i), gccEOMFundCode)

                    drPayment.EOMDate = gvEOM.GetRowCellValue(selectedRows(i), gccEOMDate)
                    ' Only rows whose status reads "Pending" get the chosen payment date; every
                    ' other row is sent with the fixed date 01-JAN-3000.
                    drPayment.WrapFeePayDate = IIf(gvEOM.GetRowCellValue(selectedRows(i), gccEOMWrapFeePaidFlag) = "Pending", dtpPayDate.EditValue, CDate("01-JAN-3000"))
                    dtPayment.Rows.Add(drPayment)

                End If

            Next

            If FendarenServices.SDFAccoutingService.CreateWrapFeePmtJournal(dtPayment, dtpPayDate.EditValue, dtForceSell) Then

                ' dtForceSell is read after the service call, so its rows come back from
                ' CreateWrapFeePmtJournal.
                If dtForceSell.Rows.Count > 0 Then
                    Dim iSuccess As Integer
                    ' Counts the rows whose SuccessFlag is 1.
                    iSuccess = dtForceSell.Compute("Count(SuccessFlag)", "SuccessFlag=" & 1)
                    sFeedback = "Force Sell done for " & iSuccess.ToString & " Accounts."

                    ' Each failed fund code is appended on its own line; for example, two
                    ' successes and one failure on F1 give "Force Sell done for 2 Accounts."
                    ' followed by "Force Sell failed for F1!".
                    For i As Integer = 0 To dtForceSell.Rows.Count - 1
                        If dtForceSell(i).SuccessFlag = 0 Then
                            If sFeedback = "" Then
                                sFeedback = "Force Sell failed for " & dtForceSell(i).qFundCode.ToString & "!"
                            Else
                                sFeedback = sFeedback & vbCrLf & "Force Sell failed for " & dtForceSell(i).qFundCode.ToString & "!"
                            End If
                        End If
                    Next

                End If
                ' The force-sell summary is appended only when there is one.
                DevExpress.XtraEditors.XtraMessageBox.Show("Payment Journal Done!" + IIf(sFeedback = "", "", vbCrLf & sFeedback), MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                LoadAccrualData()
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 is generate mode and index 1 is payment mode; Initialise runs first so that the
    ''' enable states set afterwards are not overwritten.
    ''' </summary>
    Private Sub cmbAction_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAction.SelectedIndexChanged
        Try
            If cmbAction.SelectedIndex = 0 Then
                Initialise()
                grpPaymentDetails.Enabled = False
                btnGenerate.Enabled = True

                ' The summary caption follows the mode: selected totals for generation, pending
                ' totals for payment.
                gccEOMDate.SummaryItem.DisplayFormat = "Total Selected"

                dtpStartdate.Enabled = False
                dtpPostDate.Enabled = True


            ElseIf cmbAction.SelectedIndex = 1 Then
                Initialise()
                grpPaymentDetails.Enabled = True
                btnGenerate.Enabled = False
                gccEOMDate.SummaryItem.DisplayFormat = "Total Pending"

                ' In payment mode the user may widen the range, while the posting date applies
                ' only to generation.
                dtpStartdate.Enabled = True
                dtpPostDate.Enabled = False


            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Any open splash is closed before a new one is shown, so only one wait form exists at a time.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)

        Try


            If bCaption = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)

            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw

        End Try
    End Sub


    ''' <summary>
    ''' Called right after ShowWaitForm(True), so there is an open wait form to update; " Please
    ''' wait..." is appended to every description.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional v_sDesc As String = "")
        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs the server-side balance set-off without any of the filter values, then refreshes the
    ''' grid only on a True result.
    ''' </summary>
    Private Sub btnSetOffBal_Click(sender As Object, e As EventArgs) Handles btnSetOffBal.Click
        Try
            If FendarenServices.SDFAccoutingService.AutoWrapFeeBalSetOff() = True Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Auto Set Off Balance Wrap Fee Process Done!", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                LoadAccrualData()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region


End Class
