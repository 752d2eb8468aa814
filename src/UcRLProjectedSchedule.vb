' Looks up a loan account, shows its terms, and projects its repayment schedule as a grid and a
' yearly chart. The account combo's lookup list is loaded only on demand, when its ellipsis button
' is pressed or text is typed. The Project button reads the selected account from that combo and
' fetches both the master record and the schedule. The schedule is projected from a business date
' captured once when the control is built. Clear returns everything to the blank state set at
' construction, and Export writes the grid's current contents to an Excel file.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_UtilityService.DSSDFGeneral
Imports FendarenServiceRef.RS_RadarLoan.DSProLonBo
Imports DevExpress.XtraGrid.Views.Grid

Public Class UcRLProjectedSchedule

    ''' <summary>
    ''' The field initializer runs when the control is created, so every projection made while this
    ''' control stays open uses this same date.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
        ' Wired after the captions are set; no lookup data is fetched until one of these events
        ' fires.
        AddHandler cmbLoanAccCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbLoanAccCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        ' Runs last so the labels, grid and chart start blank; it indexes chart series 0 to 2 and
        ' title 0, so the chart must define them.
        Initialise()
    End Sub

    Private Sub ApplyUIText()
        With MYLanguage
            lblLoanAccCode.Text = .Lbl_LoanAccCode
            lblAmount.Text = .Lbl_AuthorizedAmt
            lblIntRate.Text = .Lbl_InterestRate
            lblMatDate.Text = .Lbl_MaturityDate
            lblAmortPeriod.Text = .Lbl_AmortPeriod
            lblPymtFreq.Text = .Lbl_PymtFreq
            lblPymtStructure.Text = .Lbl_PymtStructure
            lblIntCmpdFreq.Text = .Lbl_IntCmpdFreq
            lblBorrowerCode.Text = .Lbl_BorrowerCode
            btnProject.Text = "Project"
            btnClear.Text = .Btn_Clear
            btnExport.Text = .Btn_Export
            Me.Text = "Loan Holding"

            grpLoanAccInfo.Text = "Loan Account Information"
            grpProjSchedule.Text = "Projected Schedule"
            grpFilter.Text = "Search Criteria"
            xtpSchedule.Text = "Schedule"
            xtpGraph.Text = "Graph"

            gccNo.Caption = "No"
            gccNPD.Caption = "Payment Date"
            gccOpenBal.Caption = "Open Balance"
            gccAccruedInt.Caption = .Col_AccruedInterest
            gccPrincipalPaid.Caption = "Principal Paid"
            gccIntPaid.Caption = "Interest Paid"
            gccExpensePaid.Caption = "Expense Paid"
            gccPenaltyIntPaid.Caption = "Penalty Paid"
            gccIntCapitalise.Caption = "Interest Capitalise"
            gccEndBal.Caption = .Col_EndBalance
            gccNPDYear.Caption = "Year"
            gccYrEndBal.Caption = "Year End Balance"
        End With
    End Sub

    ''' <summary>
    ''' Also reached through the Clear button. It leaves the combo empty and drops the grid data
    ''' source, so the grid shows no rows.
    ''' </summary>
    Private Sub Initialise()
        cmbLoanAccCode.SetMyValue("")
        gcProjSchedule.DataSource = Nothing
        gvProjSchedule.BestFitColumns()
        lblAmountInfo.Text = ""
        lblAmortPeriodInfo.Text = ""
        lblIntRateInfo.Text = ""
        lblIntCmpdFreqInfo.Text = ""
        lblPymtFreqInfo.Text = ""
        lblPymtStructureInfo.Text = ""
        lblMatDateInfo.Text = ""
        lblBorrowerCodeInfo.Text = ""
        grpProjSchedule.Text = "Projected Schedule"

        chartProjSchedule.Series(0).Points.Clear()
        chartProjSchedule.Series(1).Points.Clear()
        chartProjSchedule.Series(2).Points.Clear()
        chartProjSchedule.Titles(0).Text = ""

    End Sub

    ''' <summary>
    ''' Dispatches on the control's upper-cased name, and only the loan account combo is handled, so
    ''' any other control passes through without effect. A Nothing key gives an unfiltered list, and
    ''' only applications with status A are listed. The pipe-separated field list, captions and
    ''' widths (100 and 250) must stay aligned column for column.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As Object, Optional v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBLOANACCCODE"
                    Dim dsGeneral As GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qLoanAccCode|qBorrowerCode", "BoLonApplicationSdf", v_sKey, "Status = 'A'", Nothing, Nothing)
                    SetCMB(v_ObjCmb, dsGeneral, "qLoanAccCode|qBorrowerCode", MYLanguage.Stt_LoanAccCode & "|" & MYLanguage.Stt_BorrowerCode, "100|250", 0, 0)
            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy call returns True; otherwise it stops
            ' here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' Other buttons on the combo are ignored; the ellipsis reloads the full, unkeyed list
            ' each time.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' VB treats a Nothing string as empty, so a blank entry is skipped; otherwise the
            ' typed text becomes the lookup key.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnProject_Click(sender As Object, e As EventArgs) Handles btnProject.Click
        Try
            If cmbLoanAccCode.EditValue <> "" Then
                Dim dt As New pvBoLonApplicationMstSdfDataTable
                dt = FendarenServices.RadarLoanService.GetLoanAppMstByAccCodeView(cmbLoanAccCode.EditValue)
                ' The labels are filled only when exactly one master row comes back; with zero or
                ' several rows they keep whatever they showed before, while the schedule below is
                ' still loaded.
                If dt.Rows.Count = 1 Then
                    With dt(0)
                        lblAmountInfo.Text = .qCurrencyCode & " " & .AuthorizedAmt.ToString("N2")
                        lblAmortPeriodInfo.Text = .AmortPeriod & " years"
                        ' The rate and its add-on are stored as fractions, so 0.05 plus 0.015 is
                        ' shown as 6.5 %.
                        lblIntRateInfo.Text = (.IntRate + .IntPlus) * 100 & " %"
                        lblMatDateInfo.Text = .MaturityDate
                        lblBorrowerCodeInfo.Text = .qBorrowerCode
                        lblPymtFreqInfo.Text = FendarenServices.RadarLoanService.GetFreqDesc(.PymtFreq)
                        lblIntCmpdFreqInfo.Text = FendarenServices.RadarLoanService.GetFreqDesc(.IntCmpdFreq)
                        lblPymtStructureInfo.Text = FendarenServices.RadarLoanService.GetPymtStructure(.PymtStructure)
                    End With
                End If

                Dim dtProj As New DataTable
                ' Cleared before the call, so when no rows come back the grid is left empty rather
                ' than showing the previous account.
                gcProjSchedule.DataSource = Nothing
                dtProj = FendarenServices.RadarLoanService.GetLoanProjSchedule(cmbLoanAccCode.EditValue, dtBizDate)
                If dtProj.Rows.Count > 0 Then
                    gcProjSchedule.DataSource = dtProj
                    gvProjSchedule.BestFitColumns()
                    gvProjSchedule.ExpandAllGroups()
                    grpProjSchedule.Text = cmbLoanAccCode.EditValue & " Projected Schedule"

                    Dim dtGroup As New DataTable
                    chartProjSchedule.Series(0).Points.Clear()
                    chartProjSchedule.Series(1).Points.Clear()
                    chartProjSchedule.Series(2).Points.Clear()
                    ' Takes the distinct NPDYear values in view order, giving one chart point per
                    ' year on each series.
                    dtGroup = dtProj.DefaultView.ToTable(True, "NPDYear")
                    Dim sYear As String
                    For i As Integer = 0 To dtGroup.Rows.Count - 1
                        sYear = dtGroup(i).Item("NPDYear")
                        ' Each point sums the column over all schedule rows of that year, with the
                        ' year quoted as a string in the filter. For example, a year with 12 rows
                        ' each paying 1,000 of principal gives a principal point of 12,000.
                        chartProjSchedule.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint(sYear, {dtProj.Compute("sum(YrEndBal)", "NPDYear = '" & sYear & "'")}))
                        chartProjSchedule.Series(1).Points.Add(New DevExpress.XtraCharts.SeriesPoint(sYear, {dtProj.Compute("sum(PrincipalPaid)", "NPDYear = '" & sYear & "'")}))
                        chartProjSchedule.Series(2).Points.Add(New DevExpress.XtraCharts.SeriesPoint(sYear, {dtProj.Compute("sum(IntPaid)", "NPDYear = '" & sYear & "'")}))
                    Next
                    chartProjSchedule.Titles(0).Text = cmbLoanAccCode.EditValue & " Projected Payment Schedule"
                Else
                    ' The chart and title are reset here. The account labels filled above are left
                    ' in place.
                    grpProjSchedule.Text = "Projected Schedule"
                    chartProjSchedule.Series(0).Points.Clear()
                    chartProjSchedule.Series(1).Points.Clear()
                    chartProjSchedule.Series(2).Points.Clear()
                    chartProjSchedule.Titles(0).Text = ""
                    MessageBox.Show("No data found!", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Else
                MessageBox.Show("Please Select Loan Account Code!", "Select", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Failures from the reset go through the same exception policy as the other handlers.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            Dim dlg As New SaveFileDialog()
            dlg.Filter = "Excel file|*.xls"
            ' The dialog result is not checked; a cancelled dialog leaves FileName empty, and the
            ' check below skips the export.
            dlg.ShowDialog()
            If dlg.FileName <> "" Then
                Dim SFile As String = dlg.FileName
                ' An existing file is deleted first so the export writes a new file. A locked file
                ' makes the delete throw, which the policy handler then receives.
                If System.IO.File.Exists(SFile) Then
                    System.IO.File.Delete(SFile)
                End If

                ' Exports the grid view as it is shown, so an empty grid gives a file with no
                ' schedule rows.
                Me.gvProjSchedule.ExportToXls(SFile)
                MessageBox.Show(MYLanguage.Str_ExportDone, MYLanguage.Str_Export, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
