' A user control for reviewing loan applications. It filters them by account code and application
' date range, lists them for approval, rejection or editing, and summarises every status per
' currency. The constructor wires the account-code lookup, applies captions, builds the summary
' table's columns and resets the filters. btnList fills the list grid through LoadLoanApp and the
' summary grid through GetLoanAppSum. Approve, Edit and Reject each change the focused application
' and then call both loaders again. Switching rgMode clears the list and swaps the action columns,
' so List has to be pressed again after a mode change.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef
Public Class UcRLAppApproval
    ''' <summary>
    ''' Fetched once, when the control is constructed. Initialise and Clear reuse this value, so a
    ''' business-date change while the control is open is not picked up.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Holds the table bound to the list grid. LoadLoanApp replaces it on every load; GetLoanAppSum
    ''' uses its own local table of the same name, so the summary never touches this one.
    ''' </summary>
    Dim DT As New RS_RadarLoan.DSProLonBo.pvGetLoanAppDataForApprovalDataTable
    ''' <summary>
    ''' Reused for every summary. Its columns are defined once in the constructor, and GetLoanAppSum
    ''' only clears and refills its rows.
    ''' </summary>
    Dim DTSum As New DataTable

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' The lookup data is loaded on demand: pressing the combo button loads the full list, and
        ' typing a value that is not in the list reloads it filtered by the typed text.
        AddHandler CmbLoanAccCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler CmbLoanAccCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ApplyUIText()
        ' Four columns separated by "|"; these are the names GetLoanAppSum fills for each status
        ' and currency pair.
        Dim strColumn As String = "LoanDetail,String|DataCount,Integer,0|Value,Decimal,0|qCurrencyCode,String"
        QuickDTColumn(DTSum, strColumn)
        DTSum.TableName = "LoanAppSummary"
        Initialise()
    End Sub

    Private Sub Initialise()
        dtpAppStartDate.EditValue = dtBizDate
        dtpAppEndDate.EditValue = dtBizDate
        ' "%%" is the same value LoadCMB inserts as the first lookup row, and it is passed
        ' unchanged to the service as the account-code filter.
        CmbLoanAccCode.SetMyValue("%%")
        ' Only the list grid is emptied here; the summary grid keeps whatever it last showed.
        gcLoanApp.DataSource = Nothing
        gvLoanApp.BestFitColumns()
        ' If the control was in edit mode, moving back to index 0 raises
        ' rgMode_SelectedIndexChanged, which restores the approval column layout.
        rgMode.SelectedIndex = 0
    End Sub

    Private Sub ApplyUIText()
        Dim Lang As FendarenMultilingual.Class_EN_US = MYLanguage
        grpAppDate.Text = Lang.Hdr_ApplicationDate
        dpFilter.Text = Lang.Hdr_FilterInformation
        dpSummary.Text = Lang.Str_SummaryData
        grpAppList.Text = Lang.Hdr_LoanAppList
        dpAppList.Text = "Application List"
        lblAccCode.Text = Lang.Lbl_LoanAccCode
        lblAppStartDate.Text = MYLanguage.Lbl_StartDate
        lblAppEndDate.Text = MYLanguage.Lbl_EndDate
        lblMode.Text = MYLanguage.Lbl_Mode
        btnList.Text = Lang.Btn_ListOnly
        btnClear.Text = Lang.Btn_Clear

        gccApprove.Caption = "Approve"
        gccLoanAccCode.Caption = Lang.Stt_LoanAccCode
        gccAppDate.Caption = Lang.Stt_AppDate
        gccBorrowerCode.Caption = Lang.Stt_BorrowerCode
        gccStatus.Caption = Lang.Col_Status
        gccEdit.Caption = Lang.Col_Edit
        gccReject.Caption = "Reject"
        gccStatusDesc.Caption = Lang.Col_Status
        gccBorrowerName.Caption = Lang.Stt_BorrowerName
        gccCurrencyCode.Caption = Lang.Col_CurrencyCode
        gccLoanPurpose.Caption = Lang.Stt_LoanPurpose
        gccLoanAmt.Caption = "Loan Amount"
        gccLoanDetail.Caption = "Loan Status"
        gccValue.Caption = "Loan Amount"
        gccDataCount.Caption = "Count"
        gccCurrency.Caption = Lang.Col_CurrencyCode

        rgMode.Properties.Items.Item(0).Description = "Approval"
        rgMode.Properties.Items.Item(1).Description = "Edit Approval"

        cmbLoanAccCode.SuperTip = GetSuperTips(Lang.Stt_LoanAccCode, Lang.Stc_LoanAccCode)
        dtpAppStartDate.SuperTip = GetSuperTips(Lang.Stt_StartDate, Lang.Stc_StartDate)
        dtpAppEndDate.SuperTip = GetSuperTips(Lang.Stt_StartDate, Lang.Stc_StartDate)
        btnList.SuperTip = GetSuperTips(Lang.Stt_List, Lang.Stc_List)
        btnClear.SuperTip = GetSuperTips(Lang.Stt_Clear, Lang.Stc_Clear)
        Lang = Nothing
    End Sub

    Private Sub LoadLoanApp()
        gcLoanApp.DataSource = Nothing
        ' The status argument is a "|"-separated list of status codes: approval mode (0) lists
        ' pending and rejected applications, and edit approval mode lists approved ones only.
        If rgMode.SelectedIndex = 0 Then
            DT = FendarenServices.RadarLoanService.GetLoanAppByLoanAccCodeNAppDate(CmbLoanAccCode.EditValue, dtpAppStartDate.EditValue, dtpAppEndDate.EditValue, "P|R")
        Else
            DT = FendarenServices.RadarLoanService.GetLoanAppByLoanAccCodeNAppDate(CmbLoanAccCode.EditValue, dtpAppStartDate.EditValue, dtpAppEndDate.EditValue, "A")
        End If


        ' The display column is added only when the service table lacks it. The empty default
        ' leaves any status other than P, A or R with blank text.
        If Not DT.Columns.Contains("StatusDesc") Then
            DT.Columns.Add("StatusDesc", GetType(String))
            DT.Columns("StatusDesc").DefaultValue = ""
        End If
        ' Turns each status code into its display text; for example, a row with Status "R" shows
        ' "Rejected".
        For intCount As Integer = 0 To DT.Rows.Count - 1
            Dim STATUS As String = DT(intCount).Status
            Select Case STATUS
                Case "P"
                    DT(intCount)("StatusDesc") = "Pending"
                Case "A"
                    DT(intCount)("StatusDesc") = "Approved"
                Case "R"
                    DT(intCount)("StatusDesc") = "Rejected"
            End Select
        Next
        gcLoanApp.DataSource = DT
        gvLoanApp.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Ignores the mode and always fetches all three statuses for the current filters. It emits one
    ''' row for each status and distinct currency, in the order Approved, Rejected, Pending. With
    ''' two currencies that makes six rows, and pairs with no loans still appear with Count 0. If
    ''' nothing matches, there are no currencies and the summary is empty.
    ''' </summary>
    Private Sub GetLoanAppSum()
        Dim DT As New RS_RadarLoan.DSProLonBo.pvGetLoanAppDataForApprovalDataTable
        DT = FendarenServices.RadarLoanService.GetLoanAppByLoanAccCodeNAppDate(CmbLoanAccCode.EditValue, dtpAppStartDate.EditValue, dtpAppEndDate.EditValue, "A|P|R")
        gcLoanAppSum.DataSource = Nothing
        Dim LoanDesc() = {"Approved", "Rejected", "Pending"}
        Dim OnStatus() = {"A", "R", "P"}
        DTSum.Rows.Clear()
        Dim DTCur As New DataTable
        ' ToTable with distinct set to True yields each currency code once.
        DTCur = DT.DefaultView.ToTable(True, {"qCurrencyCode"})
        Dim intCount As Integer
        For intX As Integer = 0 To 2
            For intY As Integer = 0 To DTCur.Rows.Count - 1
                Dim NewRow As DataRow = DTSum.NewRow
                NewRow("LoanDetail") = LoanDesc(intX)
                ' The view's RowFilter supplies the count, while Compute below evaluates its own
                ' identical filter against the table rather than the view.
                DT.DefaultView.RowFilter = "Status = '" + OnStatus(intX) + "' And qCurrencyCode ='" & DTCur(intY)("qCurrencyCode") & "'"
                intCount = DT.DefaultView.Count
                NewRow("DataCount") = intCount
                NewRow("qCurrencyCode") = DTCur(intY)("qCurrencyCode")
                ' Sum over zero matching rows returns DBNull; for example, no pending loans in a
                ' currency gives DBNull, which the next check turns into 0 so the Value column
                ' stays numeric.
                NewRow("Value") = DT.Compute("Sum(LoanAmount)", "Status = '" + OnStatus(intX) + "' And qCurrencyCode ='" & DTCur(intY)("qCurrencyCode") & "'")
                If IsDBNull(NewRow("Value")) Then
                    NewRow("Value") = 0
                End If
                DTSum.Rows.Add(NewRow)
            Next
        Next
        gcLoanAppSum.DataSource = DTSum
        gvLoanAppSum.BestFitColumns()
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Dispatches on the control's upper-cased name; only the loan account code combo is
            ' handled, and any other control is left untouched.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBLOANACCCODE"
                    Dim sTable As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qLoanAccCode|qBorrowerCode", "BoLonApplicationSdf", v_sKey, Nothing, Nothing, Nothing)
                    ' With no search key the full lookup is loaded and a "%%" row is placed first,
                    ' so the reset value in Initialise can be selected. Filtered loads by typed
                    ' text get no such row.
                    If v_sKey = Nothing Then
                        Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = sTable.NewGeneralLookUpRow()
                        dr("qLoanAccCode") = "%%"
                        dr("qBorrowerCode") = "%%"
                        sTable.Rows.InsertAt(dr, 0)
                    End If
                    SetCMB(v_ObjCmb, sTable, "qLoanAccCode|qBorrowerCode", MYLanguage.Stt_LoanAccCode + "|" + MYLanguage.Stt_BorrowerCode, "100|250", 0, 0)
            End Select
        Catch ex As Exception
            ' The PresentationPolicy decides how the exception is handled; it is rethrown only
            ' when HandleException returns True. Every handler in this control follows this
            ' pattern.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCMB(sender)
                ' sender is typed as Object, so LoadCMB's LookUpEdit parameter and ShowPopup are
                ' resolved late-bound at run time.
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text skips the reload, leaving the current lookup list in place.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            LoadLoanApp()
            GetLoanAppSum()
            ' The list panel is shown only after both loads succeed; an exception in either one
            ' leaves its visibility unchanged.
            dpAppList.Visibility = DockVisibility.Visible
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub btnApprove_Click(sender As Object, e As EventArgs) Handles btnApprove.Click
        Try
            Dim Status As String = gvLoanApp.GetFocusedRowCellValue(gccStatus)
            Dim LoanAccCode As String = gvLoanApp.GetFocusedRowCellValue(gccLoanAccCode)
            ' Approved applications are refused here, since the Edit button with "E" is the path
            ' for them.
            If Status = "A" Then
                MessageBox.Show("Loan application with account code " + LoanAccCode + " already approved.", "Loan Application Approval", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim FormApp As New FormRLAppApproval
                FormApp.SetLoanAccCode(LoanAccCode, "N")
                ' ShowDialog blocks until the form closes; both grids are then reloaded whatever
                ' the outcome, so the list and summary reflect any change made in the form.
                FormApp.ShowDialog()
                LoadLoanApp()
                GetLoanAppSum()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub btnReject_Click(sender As Object, e As EventArgs) Handles btnReject.Click
        Try
            Dim LoanAccCode As String = gvLoanApp.GetFocusedRowCellValue(gccLoanAccCode)
            If MessageBox.Show("Are you sure you want to Reject " + LoanAccCode + " application?", "Reject Application", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim DT As New RS_RadarLoan.DSProLonBo.BoLonApplicationSdfDataTable
                DT = FendarenServices.RadarLoanService.GetLoanAppDetails(LoanAccCode)
                ' Exactly one detail row is required; zero or several rows raise an exception that
                ' the catch block passes to the policy.
                If DT.Rows.Count = 1 Then
                    DT(0).Status = "R"
                    ' Rejection overwrites the key-in user and time with the current user and the
                    ' local clock time.
                    DT(0).KeyInBy = SecurityManager.CurrentUser.U_ID
                    DT(0).KeyInDate = Date.Now
                    FendarenServices.RadarLoanService.UpdateLonApp(DT, False, Nothing, Nothing)
                    MessageBox.Show("Loan application account code " + LoanAccCode + " rejected.", "Reject Loan Application", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LoadLoanApp()
                    GetLoanAppSum()
                Else
                    Throw New Exception(MYLanguage.Str_GetLoanAppFail + LoanAccCode + "!")
                End If
            Else
                MessageBox.Show("Action cancelled!", "Action", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            Dim LoanAccCode As String = gvLoanApp.GetFocusedRowCellValue(gccLoanAccCode)
            Dim Status As String = gvLoanApp.GetFocusedRowCellValue(gccStatus)
            ' A status other than P, A or R matches no case and does nothing. Only approved
            ' applications open the form, in "E" mode.
            Select Case Status
                Case "P"
                    MessageBox.Show("Please approve loan application with account code " + LoanAccCode + " to enable editing", "Unable to Edit", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case "A"
                    Dim FormApp As New FormRLAppApproval
                    FormApp.SetLoanAccCode(LoanAccCode, "E")
                    FormApp.ShowDialog()
                    LoadLoanApp()
                    GetLoanAppSum()
                Case "R"
                    MessageBox.Show("Loan application with account code " + LoanAccCode + " already rejected.", "Unable to Edit", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub rgMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgMode.SelectedIndexChanged
        Try
            ' Each mode gives Reject position 1. The Approve column is shown in approval mode and
            ' the Edit column in edit approval mode, and a VisibleIndex of -1 hides a column.
            ' Clearing the data source means rows from the other mode's status filter cannot stay
            ' on screen.
            Select Case sender.selectedindex
                Case 0
                    gcLoanApp.DataSource = Nothing
                    gccApprove.VisibleIndex = 0
                    gccReject.VisibleIndex = 1
                    gccEdit.VisibleIndex = -1
                Case 1
                    gcLoanApp.DataSource = Nothing
                    gccApprove.VisibleIndex = -1
                    gccReject.VisibleIndex = 1
                    gccEdit.VisibleIndex = 0
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            ' Resets the filters, the list grid and the mode, but the summary grid and the list
            ' panel's visibility stay as they were.
            Initialise()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
End Class
