' Lets the user generate AML breach cases and then review them in a grid. On load it sets the
' labels, puts the business date in the start date, fills the grid with breach actions, works out
' the lookback window and applies role-based visibility. Generate checks the input, asks the
' transaction service to build breaches for the start date, then resets the dates and reloads the
' grid. The grid's button columns act on the BreachSerialCode of the focused row. Closing a case
' archives its breach work rows and breach action rows, stamping them with the business date that
' is fetched once for the whole control.
Imports System.Windows.Forms
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls

Public Class UcRAAMLTransactionMonitoring

    ''' <summary>
    ''' Fetched once when the control is constructed. Both the start-date default and the
    ''' ArchiveDate stamped on closed cases use this value for the life of the control.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private DTAMLBreachWork As New RS_SDFCompliance.dsSDFCompliance.AML_BreachWorkDataTable
    ''' <summary>
    ''' Holds the table from the latest LoadGrid call. Each load replaces it, and the grid is bound
    ''' either to it or to a sorted copy of it.
    ''' </summary>
    Private DTAMLBreachAction As New RS_SDFCompliance.dsSDFCompliance.AML_BreachActionDataTable

    Private Sub ApplyUIText()
        lblMaxLookbackMonth.Text = "Lookback Month(s):"
        lblDate.Text = MYLanguage.Lbl_StartDate
        LabelControl2.Text = MYLanguage.Lbl_Date
        btnGenerate.Text = MYLanguage.Btn_Generate
        btnExport.Text = MYLanguage.Btn_ExportToExcel
        btnViewClosedCase.Text = "View Closed Breach"

        GroupControl1.Text = "AML Breach Action Details"

        btnGenerate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Generate, "Click to Generate AML Transaction Monitoring.")
        btnExport.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
        btnViewClosedCase.SuperTip = ModClientUtility.GetSuperTips("View Closed Breach", "Click to View Closed Breach.")
    End Sub

    ''' <summary>
    ''' Sets only the start date. The lookback count and the from-date are filled in afterwards by
    ''' UpdateLookbackInfo in the Load handler.
    ''' </summary>
    Private Sub Initialize()
        Try
            dtpStartdate.EditValue = dtBizDate

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs after a generation. It resets the start date and reads the lookback count again, so a
    ''' changed algorithm parameter shows without reopening the screen.
    ''' </summary>
    Private Sub ReInitialize()
        dtpStartdate.EditValue = dtBizDate
        UpdateLookbackInfo()
    End Sub

    Private Sub btnViewClosedCase_Click(sender As Object, e As EventArgs) Handles btnViewClosedCase.Click
        Try
            Dim status As Integer = 1

            Dim formBreachHistorical As New FormRAAMLBreachActionHistorical(status)
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click
        Try
            If ValidateControl() Then

                ' The button is disabled so a second click cannot start another run. The generate
                ' method enables it again on both its success and failure paths.
                btnGenerate.Enabled = False
                generate()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub generate()
        Try
            ShowWaitForm(True)
            ' DateEdit1 (the start date minus the lookback months) is formatted first and the
            ' start date second.
            SetWaitFormText("Generating AML Potential Breaches Transaction", String.Format(MYLanguage.Str_GenFromToDate, DateEdit1.DateTime.ToString("dd-MMM-yyyy"), dtpStartdate.DateTime.ToString("dd-MMM-yyyy")))

            Dim vTotalNoOfRecord As Integer = 0
            Dim vDate As Date = CDate(dtpStartdate.EditValue)
            ' The record count is read back from vTotalNoOfRecord after this call. If it is still
            ' 0, the no-record message is shown.
            FendarenServices.TransactionService.GetAMLTransactionMonitoring(vDate, vTotalNoOfRecord)

            ' The wait form is closed before either message box appears.
            ShowWaitForm(False)
            If vTotalNoOfRecord = 0 Then
                XtraMessageBox.Show(MYLanguage.Str_NoRecordFoundMsg + "!", MYLanguage.Str_NoRecord, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                XtraMessageBox.Show(String.Format("Done. Total {0} record(s) generated! ", vTotalNoOfRecord, dtpStartdate.DateTime.ToString("dd-MMM-yyyy")), MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            btnGenerate.Enabled = True

            ReInitialize()
            LoadGrid()

        Catch ex As Exception
            ' On failure the wait form is closed and Generate is enabled again before the policy
            ' decides whether to rethrow.
            ShowWaitForm(False)
            btnGenerate.Enabled = True
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadGrid()
        Try
            DTAMLBreachAction.Clear()
            ' The result replaces the field, so the Clear above empties only the previous table.
            DTAMLBreachAction = FendarenServices.SDFComplianceService.GetAMLBreachActionByFundCodeNMaxResNumber("%%")
            ' With no rows, the grid is bound to the empty table.
            If DTAMLBreachAction.Rows.Count > 0 Then

                ' The column is added only when absent, because adding a column whose name already
                ' exists throws.
                If Not DTAMLBreachAction.Columns.Contains("FundSeq") Then
                    DTAMLBreachAction.Columns.Add("FundSeq", GetType(Integer))
                End If

                DTAMLBreachAction.DefaultView.Sort = "qFundCode, BreachSerialCode"
                ' ToTable copies the sorted view into a new table whose rows run in qFundCode
                ' order, then BreachSerialCode order, so the numbering below follows that order.
                Dim dtSort = DTAMLBreachAction.DefaultView.ToTable()
                ' Counts rows per trimmed fund code, ignoring case, so "abc " and "ABC" share one
                ' sequence.
                Dim fCounter As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)

                For Each rowX As System.Data.DataRow In dtSort.Rows
                    Dim sFundCode = rowX("qFundCode").ToString().Trim()

                    If fCounter.ContainsKey(sFundCode) Then
                        fCounter(sFundCode) += 1
                    Else

                        fCounter.Add(sFundCode, 1)
                    End If

                    ' For example, sorted rows with fund codes A, A, B get FundSeq 1, 2, 1.
                    rowX("FundSeq") = fCounter(sFundCode)
                Next

                ' The grid is bound to the sorted copy, which is the only table holding FundSeq
                ' values.
                gcAMLTrnMonitoring.DataSource = dtSort
                GridView1.BestFitColumns()
            Else
                gcAMLTrnMonitoring.DataSource = DTAMLBreachAction
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Try
            ' Matching is by column Name, not field name, so only these three grid columns are
            ' shaded and centred.
            If e.Column.Name = "gcCaseAction" OrElse
           e.Column.Name = "gcBreachTrn" OrElse
           e.Column.Name = "gcCloseCase" Then

                e.Appearance.BackColor = Color.LightSkyBlue
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption = True Then
                ' Any open wait form is closed first, so a new one never stacks on an earlier one.
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets text on the default splash manager's wait form, so it needs ShowWaitForm(True) to have
    ''' run first. " Please wait..." is always appended to the description.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when dvpSPAMLA.Validate reports a failure.
    ''' </summary>
    Private Function ValidateControl() As Boolean
        Dim ValidationFlag As Boolean
        Try
            ValidationFlag = True
            If Not dvpSPAMLA.Validate Then
                ValidationFlag = False
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
        Return ValidationFlag
    End Function

    ''' <summary>
    ''' The start date must be set before UpdateLookbackInfo derives the from-date from it.
    ''' </summary>
    Private Sub UcRPAMLTranMonitoring_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ApplyUIText()
            Initialize()
            LoadGrid()
            UpdateLookbackInfo()
            ApplyAccess()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ApplyAccess()
        ' Each role is checked by a separate service call for the current user.
        Dim validAMLMaker As Boolean = FendarenServices.SecurityService.GetDataByUserID_RoleID(SecurityManager.CurrentUser.U_ID, "AMLMaker")
        Dim validAMLChecker As Boolean = FendarenServices.SecurityService.GetDataByUserID_RoleID(SecurityManager.CurrentUser.U_ID, "AMLChecker")
        Dim validAMLManager As Boolean = FendarenServices.SecurityService.GetDataByUserID_RoleID(SecurityManager.CurrentUser.U_ID, "AMLCompliance")

        Dim colCloseCase = GridView1.Columns.ColumnByName("gcCloseCase")
        ' ColumnByName returns Nothing when no column has that name. Only AMLMaker users see the
        ' close-case column and the Generate button.
        If colCloseCase IsNot Nothing Then
            colCloseCase.Visible = validAMLMaker
        End If

        btnGenerate.Visible = validAMLMaker
    End Sub

    Private Sub btnViewCase_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnViewCase.ButtonClick
        Try
            ' The case is identified by the BreachSerialCode in the focused row. The grid is
            ' reloaded after the form is created.
            Dim sBreachSerialCode As String = GridView1.GetFocusedRowCellValue("BreachSerialCode").ToString()
            Dim formBreachAction As New FormRAAMLBreachAction(sBreachSerialCode, False)
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnBreachTrn_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnBreachTrn.ButtonClick
        Try
            ' Uses the BreachSerialCode of the focused row, like the other button columns.
            Dim sBreachSerialCode As String = GridView1.GetFocusedRowCellValue("BreachSerialCode").ToString()
            Dim formBreachTran As New FormRAAMLBreachTran(sBreachSerialCode)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCloseCase_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnCloseCase.ButtonClick
        Try
            Dim sBreachSerialCode As String = GridView1.GetFocusedRowCellValue("BreachSerialCode").ToString()

            ' An empty serial code stops here, before any confirmation or service call.
            If String.IsNullOrEmpty(sBreachSerialCode) Then
                MessageBox.Show("Please select a case from the grid first.", "No Selection")
                Return
            End If

            Dim result As DialogResult = MessageBox.Show(String.Format("Are you sure you want to close Case: {0}?", sBreachSerialCode), "Confirm Closure", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                Dim dtBreachWork As RS_SDFCompliance.dsSDFCompliance.AML_BreachWorkDataTable
                ' All breach work rows of the case get ArchiveFlag and the business date and are
                ' saved in one update call. This happens before the action rows are handled.
                dtBreachWork = FendarenServices.SDFComplianceService.GetAMLBreachWorkByBreachSerialCode(sBreachSerialCode)
                For i As Integer = 0 To dtBreachWork.Rows.Count - 1
                    dtBreachWork(i).ArchiveFlag = True
                    dtBreachWork(i).ArchiveDate = dtBizDate
                Next
                FendarenServices.SDFComplianceService.UpdateAMLBreachWork(dtBreachWork)


                Dim dtBreachAct As RS_SDFCompliance.dsSDFCompliance.AML_BreachActionDataTable
                ' The case's breach action rows are archived the same way, with the same business
                ' date.
                dtBreachAct = FendarenServices.SDFComplianceService.GetAMLBreachActionByBreachSerialCode(sBreachSerialCode)
                For i As Integer = 0 To dtBreachAct.Rows.Count - 1
                    dtBreachAct(i).ArchiveFlag = True
                    dtBreachAct(i).ArchiveDate = dtBizDate
                Next
                FendarenServices.SDFComplianceService.UpdateAMLBreachAction(dtBreachAct)

                MessageBox.Show(String.Format("Case {0} has been successfully closed and archived.", sBreachSerialCode), "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' The grid reloads whether or not the user confirmed the closure.
            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UpdateLookbackInfo()
        Try
            Dim dsData As New DataSet()
            ' Reads the largest LookbackMonths across all AML_AlgoParam rows.
            dsData = FendarenServices.CommonService.RunQuery("select MAX(LookbackMonths) from AML_AlgoParam")

            ' Stays 0 when the query returns no table, no row or a NULL value; in that case the
            ' from-date equals the start date.
            Dim maxLookback As Integer = 0
            If dsData IsNot Nothing AndAlso dsData.Tables.Count > 0 AndAlso dsData.Tables(0).Rows.Count > 0 Then
                Dim dr As DataRow = dsData.Tables(0).Rows(0)
                If Not IsDBNull(dr(0)) Then
                    maxLookback = Convert.ToInt32(dr(0))
                End If
            End If

            TextEdit1.EditValue = maxLookback

            If dtpStartdate.EditValue IsNot Nothing Then
                Dim breachDate As Date = CDate(dtpStartdate.EditValue)
                ' AddMonths clamps to the last valid day. For example, 31-Mar with a lookback of 1
                ' gives the last day of February.
                Dim resultingDate As Date = breachDate.AddMonths(-maxLookback)

                DateEdit1.EditValue = resultingDate
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the from-date in step when the start date changes, using the month count already shown
    ''' in TextEdit1. It does nothing until that field holds a number.
    ''' </summary>
    Private Sub dtpStartDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpStartdate.EditValueChanged
        Try
            If dtpStartdate.EditValue IsNot Nothing AndAlso IsNumeric(TextEdit1.EditValue) Then
                Dim breachDate As Date = CDate(dtpStartdate.EditValue)
                ' For example, a start date of 15-Jun with a count of 3 puts 15-Mar in DateEdit1.
                Dim maxLookback As Integer = CInt(TextEdit1.EditValue)
                Dim resultingDate As Date = breachDate.AddMonths(-maxLookback)
                DateEdit1.EditValue = resultingDate
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        If SaveFile.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        ' These settings are applied after ShowDialog has returned, so they take effect the next
        ' time SaveFile is shown.
        SaveFile.OverwritePrompt = True
        SaveFile.AddExtension = True

        ' The button columns are hidden so the file holds only data columns. They are restored to
        ' their prior visibility right after the export.
        Dim closeCaseVisible As Boolean = gcCloseCase.Visible
        gcCaseAction.Visible = False
        gcBreachTrn.Visible = False
        gcCloseCase.Visible = False

        ' The file is written from the grid's current view, with the button columns hidden just
        ' above.
        gcAMLTrnMonitoring.ExportToXls(SaveFile.FileName)

        gcCaseAction.Visible = True
        gcBreachTrn.Visible = True
        gcCloseCase.Visible = closeCaseVisible
    End Sub

End Class
