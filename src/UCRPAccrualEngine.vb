' Drives fee accruals through the back-office accounting and processing services: generating them,
' listing them, exporting them and turning them into payment journals. cmbType picks the fee kind
' (index 0 month-end fees, 1 regular accruals, 2 ad hoc fees). cmbAction picks between generating
' (0) and paying (1). Initialise puts every input back to the regular-accrual layout, so each
' selection handler calls it first and then re-applies its own enabled and visible settings.
' LoadCMB fills the four lookup combos whenever their shared handlers fire. LoadAccrualData picks
' a result set and a grid view from the mode, bGen and the Post Journal box.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFAccounting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Spreadsheet.Functions

Public Class UCRPAccrualEngine

    ''' <summary>
    ''' Read once when the control is created. Default dates and the ad hoc minimum date all come
    ''' from this value, so it stays fixed for the life of the control.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Together with chkPostJou, decides whether regular-mode viewing reads the temporary accrual
    ''' table or the posted history. Every assignment shown sets it to True.
    ''' </summary>
    Dim bGen As Boolean = True
    Dim dCustomMngFee As Double = 0
    Dim dCustomTrusteeFee As Double = 0
    Dim dCustomWrapFee As Double = 0
    Dim dCustomPerfFee As Double = 0
    Dim dCustomMngFeePending As Double = 0
    Dim dCustomTrusteeFeePending As Double = 0
    Dim dCustomPerfFeePending As Double = 0

    ''' <summary>
    ''' All four lookup combos share one pair of handlers, and LoadCMB tells them apart by control
    ''' name. Captions are applied before Initialise fills in values.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler cmbFundGrp.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundGrp.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        AddHandler cmbFeeType.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFeeType.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        AddHandler cmbAdHocCurrency.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbAdHocCurrency.ProcessNewValue, AddressOf cmbControl_ProcessNewValue
        AddHandler cmbFundCoID.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCoID.ProcessNewValue, AddressOf cmbControl_ProcessNewValue

        ApplyUIText()
        Initialise()
        ' Setting the action before the type matters. Each SelectedIndexChanged handler calls
        ' Initialise and then applies its own state, so the type handler's enable settings are the
        ' ones left in place.
        cmbAction.SelectedIndex = 0
        cmbType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Captions come partly from MYLanguage resources and partly from fixed English text. Only
    ''' display properties are set here; no values or enabled states change.
    ''' </summary>
    Private Sub ApplyUIText()
        grpFilter.Text = "Filter Informations"
        grpView.Text = "Accrual Details"
        grpPaymentDetails.Text = "Payment Details"
        gbMngFee.Caption = "Management Fee"
        gbTrusteeFee.Caption = "Trustee Fee"
        gbPerfFee.Caption = "Performance Fee"
        gbDetails.Caption = "Details"

        lblStartDate.Text = MYLanguage.Lbl_StartDate
        lblEndDate.Text = MYLanguage.Lbl_EndDate
        lblFundCode.Text = MYLanguage.Lbl_FundGroupCode
        lblFeeType.Text = MYLanguage.Lbl_FeeType
        lblType.Text = MYLanguage.Lbl_Mode
        lblPayDate.Text = MYLanguage.Lbl_PaymentDate
        lblWDLType.Text = "Withdrawal Type:"
        lblPWDLAmt.Text = "Partial WDL Amt:"
        lblAction.Text = MYLanguage.Lbl_Action
        lblAdHocDate.Text = MYLanguage.Lbl_TransactionDate
        lblAdHocCurrency.Text = MYLanguage.Lbl_CurrencyCode
        lblAdHocAmt.Text = MYLanguage.Lbl_TotalAmount
        lblFundCoID.Text = "Port. Fund Co ID:"

        btnGenerate.Text = MYLanguage.Btn_Generate
        btnShow.Text = MYLanguage.Btn_View
        btnExport.Text = MYLanguage.Btn_Export
        btnClear.Text = MYLanguage.Btn_Clear
        btnUpPayment.Text = "Upload Payment"

        chkPostJou.Text = "Post Journal"
        chkMngFee.Text = "Pay Management Fee"
        chkTrusteeFee.Text = "Pay Trustee Fee"
        chkPerfFee.Text = "Pay Performance Fee"
        chkWDL.Text = "Withdrawal"

        gccAccDate.Caption = MYLanguage.Col_AccDate
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccFeeType.Caption = "Fee Type"
        gccJouDesc.Caption = MYLanguage.Col_Description
        gccCurrencyCode.Caption = MYLanguage.Col_CurrencyCode
        gccAmount.Caption = MYLanguage.Col_Amount
        gccTaxAmount.Caption = MYLanguage.Col_TaxAmount

        gccEOMDate.Caption = "Value Date"
        gccEOMFundCode.Caption = MYLanguage.Col_FundCode
        gccEOMFundCurr.Caption = MYLanguage.Col_Currency
        gccEOMMngFeeRate.Caption = "Mng Fee Rate"
        gccEOMMngFee.Caption = MYLanguage.Col_ManagementFee
        gccEOMTrusteeFeeRate.Caption = "Trustee Fee Rate"
        gccEOMTrusteeFee.Caption = MYLanguage.Col_TrusteeFee
        gccEOMPerfFee.Caption = "Performance Fee"
        gccEOMMngFeePaidFlag.Caption = "Payment Status"
        gccEOMTrusteeFeePaidFlag.Caption = "Payment Status"
        gccEOMPerfFeePaidFlag.Caption = "Payment Status"
        gccEOMMngFeeTax.Caption = "Tax"
        gccEOMTrusteeFeeTax.Caption = "Tax"
        gccEOMPerfFeeTax.Caption = "Tax"


        ' GetSuperTips takes a title and a body. The action combo's body uses vbCrLf to show the
        ' two actions on separate lines.
        btnGenerate.SuperTip = GetSuperTips(MYLanguage.Stt_Generate, "Click to Generate Accrual Fees")
        btnShow.SuperTip = GetSuperTips(MYLanguage.Stt_Show, MYLanguage.Stc_Show)
        btnExport.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
        btnClear.SuperTip = GetSuperTips(MYLanguage.Stt_Clear, MYLanguage.Stc_Clear)
        btnUpPayment.SuperTip = GetSuperTips("Upload Payment Journal", "Click to Upload Payment Journal")

        dtpStartdate.SuperTip = GetSuperTips(MYLanguage.Stt_StartDate, MYLanguage.Stc_StartDate)
        dtpEndDate.SuperTip = GetSuperTips(MYLanguage.Stt_EndDate, MYLanguage.Stc_EndDate)
        dtpPayDate.SuperTip = GetSuperTips("Payment Date", "Select Payment Date")

        cmbFundGrp.SuperTip = GetSuperTips(MYLanguage.Stt_FundGrp, MYLanguage.Stc_FundGrp)
        cmbFeeType.SuperTip = GetSuperTips("Fee Type", "Please select Fee Type")
        cmbType.SuperTip = GetSuperTips("Accrual Engine Mode", "Please Select Accrual Engine Mode")
        cmbAction.SuperTip = GetSuperTips("Accrual Engine Action", "Generate Fee - Calculate and Generate Fee" & vbCrLf & "Payment - Create Payment Journal")

        txtAdHocAmt.SuperTip = GetSuperTips("Amount", "Enter Total Custodian Fee and Other Expenses")
        cmbAdHocCurrency.SuperTip = GetSuperTips("Currency", "Select Currency for Total Custodian Fee and Other Expenses")
        dtpAdHocDate.SuperTip = GetSuperTips("Transaction Date", "Select Transaction Date")
        cmbFundCoID.SuperTip = GetSuperTips("Fund Company ID", "Please Select Fund Company ID")

    End Sub
    ''' <summary>
    ''' Resets inputs to the layout used by regular accruals. It never touches cmbType, cmbAction or
    ''' the enabled state of the dates and fee type, so callers must set those afterwards. The start
    ''' date becomes the first of the business month: for a business date of 17 Mar, DateAdd adds
    ''' -17 + 1 = -16 days, giving 1 Mar.
    ''' </summary>
    Private Sub Initialise()
        dtpStartdate.EditValue = DateAdd(DateInterval.Day, -dtBoBizDate.Date.Day + 1, dtBoBizDate)
        ' Changing the end date raises dtpEndDate_EditValueChanged. In month-end mode that handler
        ' moves the start date again.
        dtpEndDate.EditValue = dtBoBizDate
        dtpPayDate.EditValue = dtBoBizDate

        cmbFundGrp.SetMyValue("")

        chkWDL.Checked = False
        chkWDL.Enabled = True
        cmbWDLType.SelectedIndex = 0

        ' Payment inputs stay disabled until cmbAction switches to payment.
        grpPaymentDetails.Enabled = False
        txtPWDLAmt.Enabled = False
        cmbWDLType.Enabled = False

        chkPostJou.Checked = True
        chkMngFee.Checked = False
        chkTrusteeFee.Checked = False
        chkPerfFee.Checked = False

        gcAccEngine.DataSource = Nothing
        ' The integer is converted to the text "0" by Visual Basic's implicit conversion.
        txtPWDLAmt.Text = 0
        bGen = True

        lblAdHocAmt.Visible = False
        lblAdHocCurrency.Visible = False
        lblAdHocDate.Visible = False
        dtpAdHocDate.Visible = False
        txtAdHocAmt.Visible = False
        cmbAdHocCurrency.Visible = False

        cmbType.Enabled = True
        lblStartDate.Visible = True
        dtpStartdate.Visible = True
        lblEndDate.Visible = True
        dtpEndDate.Visible = True
        lblWDLType.Visible = True
        cmbWDLType.Visible = True
        lblPWDLAmt.Visible = True
        txtPWDLAmt.Visible = True
        chkWDL.Visible = True
        gcAccEngine.Visible = True
        grpView.Visible = True

        cmbAdHocCurrency.SetMyValue("")
        txtAdHocAmt.Text = 0
        ' "%%" matches the "ALL" row that LoadCMB adds to the company lookup, so month-end queries
        ' start unfiltered by company.
        cmbFundCoID.SetMyValue("%%")
    End Sub


    ''' <summary>
    ''' Clears the grid first, so if a service call throws, stale rows from a previous query are not
    ''' left showing.
    ''' </summary>
    Public Sub LoadAccrualData()
        gcAccEngine.DataSource = Nothing

        ' Regular mode has two possible sources. Unposted generation is read from the temporary
        ' accrual table, while posted runs or plain viewing read the history table. Every other
        ' mode falls through to the month-end query.
        If cmbType.SelectedIndex = 1 Then
            If bGen = True And chkPostJou.Checked = False Then
                ' The new table is discarded straight away; the service result replaces it.
                Dim dt As New dsSDFAccounting.BoAAAFeeAccrualTempTrnDataTable
                dt = FendarenServices.SDFAccoutingService.GetTempAccrualDateByFundGrpFeeNDate(cmbFundGrp.EditValue, cmbFeeType.EditValue, dtpStartdate.EditValue, dtpEndDate.EditValue)
                gcAccEngine.DataSource = dt
            Else

                Dim dt As New dsSDFAccounting.BoAAAFeeAccrualTrnHstDataTable
                dt = FendarenServices.SDFAccoutingService.GetAccrualDateByFundGrpFeeNDate(cmbFundGrp.EditValue, cmbFeeType.EditValue, dtpStartdate.EditValue, dtpEndDate.EditValue)
                gcAccEngine.DataSource = dt
            End If
            ' The two result shapes have different columns, so the view is swapped along with the
            ' data. ExpandAllGroups opens any grouping defined on gvAccEngine.
            gcAccEngine.MainView = gvAccEngine
            gvAccEngine.BestFitColumns()
            gvAccEngine.ExpandAllGroups()
        Else
            Dim dt As New dsSDFAccounting.pvBoAAAFeeAccrualEOMHstSelectByFundGrpNDateDataTable
            ' Month-end data is filtered by fund company, not by fee type. This is why cmbFeeType
            ' is locked to "%%" in that mode.
            dt = FendarenServices.SDFAccoutingService.GetEOMPMFeeAccrualByFundGrpNDate(cmbFundGrp.EditValue, dtpStartdate.EditValue, dtpEndDate.EditValue, cmbFundCoID.EditValue)
            gcAccEngine.DataSource = dt
            gcAccEngine.MainView = gvEOM
            gvEOM.BestFitColumns()

        End If
    End Sub


    ''' <summary>
    ''' The ellipsis button reloads the whole list (no search key) and then opens the dropdown. The
    ''' sender is late-bound, so the Name, Text and ShowPopup members are resolved at run time.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = ButtonPredefines.Close Then
                UCase(sender.name)
            End If

        Catch ex As Exception
            ' The exception is rethrown only when the "PresentationPolicy" policy asks for it;
            ' otherwise the policy handles it. Every handler in this control follows the same
            ' pattern.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Text typed into a combo becomes a search key. The list is reloaded filtered by that text and
    ''' reopened. Nothing happens when the text is empty.
    ''' </summary>
    Private Sub cmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Picks a lookup by the control's upper-cased name and falls back to the editor properties'
    ''' name when the control has none. Any other name matches no case and loads nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Try
            Dim sCMB As String
            sCMB = v_ObjCmb.name
            If Len(sCMB) = 0 Then sCMB = v_ObjCmb.properties.name

            Select Case UCase(sCMB)
                Case "CMBFUNDGRP"
                    ' Only fund groups returned for the current user are offered. Single quotes in
                    ' the user ID are doubled before it is put into the SQL filter text.
                    QuickCMBLoad("FUNDGRPSDF", v_ObjCmb, v_sKey, "qFundGrpCode IN (SELECT qFundGrpCode  FROM dbo.fn_GetFundGrpListByUser('" & Replace(SecurityManager.CurrentUser.U_ID, "'", "''") & "') AS FundGrp)", Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFEETYPE"
                    Dim dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    Dim rw As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                    ' The fee-type list follows the mode. Month-end mode shows types starting with
                    ' EOM, ad hoc mode shows ADHOC types, and regular mode shows every type
                    ' matching neither prefix.
                    If cmbType.SelectedIndex = 0 Then
                        dt = FendarenServices.UtilityService.GetLookUpData("qFeeType|Description", String.Format("BoAAAFeeAccrualTypeSdf", g_CurrentCompanyID), v_sKey, " qFeeType like 'EOM%'", Nothing, Nothing)
                        ' The "ALL" row is added only on a full load, so filtered search results
                        ' are not prefixed with it. Its value "%%" is the same one the month-end
                        ' handler sets.
                        If (v_sKey = Nothing) Then
                            rw = dt.NewGeneralLookUpRow
                            rw("qFeeType") = "%%"
                            rw("Description") = "ALL"
                            dt.Rows.InsertAt(rw, 0)
                        End If
                    ElseIf cmbType.SelectedIndex = 2 Then
                        dt = FendarenServices.UtilityService.GetLookUpData("qFeeType|Description", String.Format("BoAAAFeeAccrualTypeSdf", g_CurrentCompanyID), v_sKey, " qFeeType like 'ADHOC%'", Nothing, Nothing)
                    Else
                        dt = FendarenServices.UtilityService.GetLookUpData("qFeeType|Description", String.Format("BoAAAFeeAccrualTypeSdf", g_CurrentCompanyID), v_sKey, "NOT qFeeType like 'ADHOC%' AND NOT qFeeType like 'EOM%'", Nothing, Nothing)
                    End If
                    ' Field names, column captions and widths (100 and 250) are paired by position
                    ' in the pipe-separated strings.
                    SetCMB(v_ObjCmb, dt, "qFeeType|Description", "Fee Type|Description", "100|250", 0, 0)
                Case "CMBADHOCCURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNDCOID"
                    Dim dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    Dim rw As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                    dt = FendarenServices.UtilityService.GetLookUpData("qCompanyID|CompanyName", String.Format("aaAAACompanySdf", g_CurrentCompanyID), v_sKey, "", Nothing, Nothing)
                    ' Same "ALL" row handling as the fee-type list. Initialise and the mode
                    ' handlers set this "%%" value directly.
                    If (v_sKey = Nothing) Then
                        rw = dt.NewGeneralLookUpRow
                        rw("qCompanyID") = "%%"
                        rw("CompanyName") = "ALL"
                        dt.Rows.InsertAt(rw, 0)
                    End If
                    SetCMB(v_ObjCmb, dt, "qCompanyID|CompanyName", "Company ID|Company Name", "100|250", 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each mode calls a different processing service. Regular and month-end runs go through
    ''' dvpAccEngine validation first; ad hoc runs only ask for confirmation. Resets bGen before
    ''' anything else.
    ''' </summary>
    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Try
            bGen = True
            If cmbType.SelectedIndex = 1 Then
                If dvpAccEngine.Validate Then
                    If MessageBox.Show("Confirm to Generate?", "Generate Accrual Fee", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                        ShowWaitForm(True)
                        SetWaitFormText("Generate Fee Accrual")
                        Dim intTransCount As Integer = 0
                        ' intTransCount goes in as 0 and is read afterwards. The count in the
                        ' messages below is therefore whatever the service sets it to.
                        Call FendarenServices.ProcessingService.GenFundAcrrualFee(cmbFundGrp.EditValue, dtpStartdate.EditValue, dtpEndDate.EditValue, chkPostJou.Checked, intTransCount)
                        If intTransCount = 0 Then
                            ShowWaitForm(False)
                            Dim sMsg As String = "Generate Fund's Fees: No record found!"
                            XtraMessageBox.Show(sMsg, "No Record", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ElseIf chkPostJou.Checked = True Then
                            ShowWaitForm(False)
                            Dim sMsg As String = "Done. Total " & intTransCount & " record(s) generated! Please Roll Trial Balance from " & dtpStartdate.DateTime.ToString("dd-MMM-yyyy") & "!"
                            XtraMessageBox.Show(sMsg, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ShowWaitForm(False)
                            Dim sMsg As String = "Done. Total " & intTransCount & " record(s) generated!"
                            XtraMessageBox.Show(sMsg, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            ElseIf cmbType.SelectedIndex = 0 Then
                If dvpAccEngine.Validate Then
                    ' The confirmation warns that earlier payment journals are reversed before the
                    ' fees are recalculated.
                    If MessageBox.Show("This Process will reverse all the payment journal done and recalculate fee. Confirm to Generate?", "Private Mandate EOM Fee", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                        ShowWaitForm(True)
                        SetWaitFormText("Generate PM EOM Fee")
                        ' Arguments are the post flag as 1 or 0 and a withdrawal code: N when
                        ' Withdrawal is unchecked, P for index 0, F otherwise. The partial amount
                        ' is sent only for P. For example, a ticked box with index 1 sends "F" and
                        ' 0, while index 0 with "5000" sends "P" and "5000". The end date is
                        ' passed twice.
                        If FendarenServices.ProcessingService.GenPMEOMFeeAccrual(cmbFundGrp.EditValue, dtpEndDate.EditValue, IIf(chkPostJou.Checked, 1, 0), IIf(chkWDL.Checked = False, "N", IIf(cmbWDLType.SelectedIndex = 0, "P", "F")), dtpEndDate.EditValue, IIf(chkWDL.Checked = True And cmbWDLType.SelectedIndex = 0, txtPWDLAmt.Text, 0), cmbFundCoID.EditValue) Then
                            ShowWaitForm(False)
                            XtraMessageBox.Show("Process Done!", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ShowWaitForm(False)
                        End If
                        ' Reloads the grid whether or not the service reported success, so the
                        ' month-end view always reflects the latest run.
                        LoadAccrualData()
                    End If
                End If
            Else
                If MessageBox.Show("Confirm to Generate?", "Generate AdHoc Fee", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                    ShowWaitForm(True)
                    SetWaitFormText("Generate AdHoc Fee")
                    ' Ad hoc fees use their own date, amount and currency inputs instead of the
                    ' date range. The result is not shown because the grid is hidden in this mode.
                    If FendarenServices.ProcessingService.GenAdHocMJ(cmbFundGrp.EditValue, dtpAdHocDate.EditValue, IIf(chkPostJou.Checked, 1, 0), txtAdHocAmt.EditValue, cmbAdHocCurrency.EditValue, cmbFeeType.EditValue) = True Then
                        ShowWaitForm(False)
                        XtraMessageBox.Show("Process Done!", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ShowWaitForm(False)
                    End If
                End If
            End If



        Catch ex As Exception
            ' Closes the wait form before the policy runs, so an error does not leave the splash
            ' screen covering the control.
            ShowWaitForm(False)
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resets bGen and validates before reloading. With Post Journal unchecked, regular mode then
    ''' shows the temporary table.
    ''' </summary>
    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        Try
            bGen = True
            If Not dvpAccEngine.Validate Then Exit Sub
            LoadAccrualData()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            Dim fd As New SaveFileDialog
            fd.Filter = "Excel file|*.xls"
            fd.ShowDialog()
            ' When the dialog is cancelled the file name stays empty, and the check skips
            ' exporting.
            If fd.FileName <> "" Then
                ' The grid's current main view is exported.
                gcAccEngine.ExportToXls(fd.FileName)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            ' Only resets inputs. Mode and action stay as they are, along with the enabled states
            ' their handlers set.
            Call Initialise()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Every branch calls Initialise first and then overrides the defaults for its mode. Control
    ''' settings applied before the call would be lost.
    ''' </summary>
    Private Sub cmbType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbType.SelectedIndexChanged
        Try
            If cmbType.SelectedIndex = 0 Then
                Initialise()
                If cmbAction.SelectedIndex = 0 Then
                    ' In month-end generation the start date is not editable, because
                    ' dtpEndDate_EditValueChanged derives it from the end date.
                    dtpStartdate.Enabled = False
                Else
                    dtpStartdate.Enabled = True
                End If
                cmbFeeType.Enabled = False
                chkPostJou.Enabled = False
                chkPostJou.Checked = True
                chkWDL.Enabled = True
                ' Month-end runs cover all fee types, and posting is forced on.
                cmbFeeType.SetMyValue("%%")
                gcAccEngine.MainView = gvEOM
                cmbFundCoID.Enabled = True
            ElseIf cmbType.SelectedIndex = 1 Then
                Initialise()
                ' Regular mode lets the user choose fee type and posting. Withdrawal and company
                ' filtering do not apply.
                cmbFeeType.SetMyValue("")
                dtpStartdate.Enabled = True
                chkPostJou.Enabled = True
                chkPostJou.Checked = True
                cmbFeeType.Enabled = True
                chkWDL.Enabled = False
                grpPaymentDetails.Enabled = False
                gcAccEngine.MainView = gvAccEngine
                cmbFundCoID.Enabled = False
                cmbFundCoID.SetMyValue("%%")
            Else
                Initialise()

                dtpAdHocDate.EditValue = dtBoBizDate
                ' Ad hoc transactions cannot be dated before the first day of the business month.
                ' For a business date of 17 Mar the earliest selectable date is 1 Mar.
                dtpAdHocDate.Properties.MinValue = New Date(dtBoBizDate.Year, dtBoBizDate.Month, 1)

                cmbFeeType.Enabled = True
                cmbFeeType.SetMyValue("")

                ' Hides the date range and withdrawal inputs and shows the ad hoc amount, date and
                ' currency. The grid is hidden too, since ad hoc runs are not listed here.
                lblStartDate.Visible = False
                dtpStartdate.Visible = False
                lblEndDate.Visible = False
                dtpEndDate.Visible = False

                lblWDLType.Visible = False
                cmbWDLType.Visible = False
                lblPWDLAmt.Visible = False
                txtPWDLAmt.Visible = False
                chkWDL.Enabled = False

                lblAdHocAmt.Visible = True
                lblAdHocAmt.Visible = True
                lblAdHocDate.Visible = True
                dtpAdHocDate.Visible = True
                txtAdHocAmt.Visible = True
                lblAdHocCurrency.Visible = True
                cmbAdHocCurrency.Visible = True

                chkWDL.Visible = False

                gcAccEngine.Visible = False
                grpView.Visible = False

                chkPostJou.Enabled = False
                chkPostJou.Checked = True


                cmbFundCoID.Enabled = False
                cmbFundCoID.SetMyValue("%%")
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only month-end mode keeps the start date tied to the end date. Picking 30 Apr adds -30 + 1 =
    ''' -29 days, so the start date becomes 1 Apr.
    ''' </summary>
    Private Sub dtpEndDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpEndDate.EditValueChanged
        Try
            If cmbType.SelectedIndex = 0 Then
                dtpStartdate.EditValue = DateAdd(DateInterval.Day, -dtpEndDate.DateTime.Day + 1, dtpEndDate.EditValue)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds one temporary payment row per selected month-end grid row and skips group rows. Only
    ''' the gvEOM selection is read, so payments come from the month-end view.
    ''' </summary>
    Private Sub btnUpPayment_Click(sender As Object, e As EventArgs) Handles btnUpPayment.Click
        Try
            Dim ds As New dsSDFAccounting.BoAAAFeeAccrualEOMTmpPmtDataTable
            Dim dr As dsSDFAccounting.BoAAAFeeAccrualEOMTmpPmtRow
            Dim rows() As Integer = gvEOM.GetSelectedRows
            If rows.Length = 0 Then
                XtraMessageBox.Show("No record(s) selected!", MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                For i As Integer = 0 To rows.Length - 1
                    If gvEOM.IsGroupRow(rows(i)) = False Then
                        dr = ds.NewBoAAAFeeAccrualEOMTmpPmtRow
                        dr.qFundCode = gvEOM.GetRowCellValue(rows(i), gccEOMFundCode)
                        dr.EOMDate = gvEOM.GetRowCellValue(rows(i), gccEOMDate)
                        ' A fee gets the chosen pay date only when its Pay box is ticked and its
                        ' status reads "Pending"; otherwise the fixed date 01-JAN-3000 is written.
                        ' For example, with both boxes ticked, a pending management fee and a paid
                        ' trustee fee give the pay date and 01-JAN-3000 respectively.
                        dr.MngFeePayDate = IIf(chkMngFee.Checked And (gvEOM.GetRowCellValue(rows(i), gccEOMMngFeePaidFlag) = "Pending"), dtpPayDate.EditValue, CDate("01-JAN-3000"))
                        dr.TrusteeFeePayDate = IIf(chkTrusteeFee.Checked And (gvEOM.GetRowCellValue(rows(i), gccEOMTrusteeFeePaidFlag) = "Pending"), dtpPayDate.EditValue, CDate("01-JAN-3000"))
                        dr.PerfFeePayDate = IIf(chkPerfFee.Checked And (gvEOM.GetRowCellValue(rows(i), gccEOMPerfFeePaidFlag) = "Pending"), dtpPayDate.EditValue, CDate("01-JAN-3000"))
                        ds.Rows.Add(dr)
                    End If
                Next
            End If
            ' The service receives all the rows and the pay date together. On success the control
            ' resets. On a False result no message is shown and the inputs are kept.
            If FendarenServices.SDFAccoutingService.CreatePMPmtJournal(ds, dtpPayDate.EditValue) Then
                XtraMessageBox.Show("Payment Journal Done!", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Initialise()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The withdrawal type and partial amount can be edited only while Withdrawal is ticked.
    ''' </summary>
    Private Sub chkWDL_CheckedChanged(sender As Object, e As EventArgs) Handles chkWDL.CheckedChanged
        Try
            If chkWDL.Checked = False Then
                cmbWDLType.Enabled = False
                txtPWDLAmt.Enabled = False
            Else
                cmbWDLType.Enabled = True
                txtPWDLAmt.Enabled = True
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 1 is the full withdrawal, which has no partial amount, so the amount is reset to zero.
    ''' </summary>
    Private Sub cmbWDLType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWDLType.SelectedIndexChanged
        Try
            If cmbWDLType.SelectedIndex = 1 Then
                txtPWDLAmt.Text = 0
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Switching action calls Initialise, and in the payment branch it also triggers the type
    ''' handler. The enable settings therefore come after those calls, so they are the ones left in
    ''' place.
    ''' </summary>
    Private Sub cmbAction_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAction.SelectedIndexChanged
        Try
            If cmbAction.SelectedIndex = 0 Then
                Initialise()
                cmbType.Enabled = True
                grpPaymentDetails.Enabled = False
                ' The start date is locked only for month-end generation, matching the type
                ' handler.
                dtpStartdate.Enabled = (cmbType.SelectedIndex <> 0)
                btnGenerate.Enabled = True
                chkWDL.Enabled = True
                gccEOMDate.SummaryItem.DisplayFormat = "Total Selected"
            ElseIf cmbAction.SelectedIndex = 1 Then
                Initialise()
                ' Payments exist only for month-end fees, so the mode is forced to 0 and locked.
                ' If the index changes, cmbType_SelectedIndexChanged runs, and the lines below
                ' then override what it enabled.
                cmbType.SelectedIndex = 0
                cmbType.Enabled = False
                grpPaymentDetails.Enabled = True
                btnGenerate.Enabled = False
                chkWDL.Enabled = False
                gccEOMDate.SummaryItem.DisplayFormat = "Total Pending"
                dtpStartdate.Enabled = True
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

#Region "Bar Progress"
    ''' <summary>
    ''' Any open wait form is closed before a new one is shown, so repeated calls do not stack
    ''' forms. CloseForm(False) does not raise an error when nothing is open.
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
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets the caption and description on the default wait form, so it must run after
    ''' ShowWaitForm(True). " Please wait..." is always appended to the description.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region
End Class
