' A user control that shows a log of sent emails, filtered by date range, fund, report type and
' status, and can open a print preview of the grid or refresh the statuses. The fund lookup is
' filled only when its dropdown is pressed or text is typed into it. The Load button calls
' LoadGrid, which fetches the log from the SDF general service and rewrites the EmailTo and
' StatusReason columns into multi-line text before binding them. The update button asks the
' service to refresh statuses for the same fund, report type and dates under a splash form, then
' reloads the grid. Every handler passes exceptions to the presentation policy and rethrows only
' when the policy returns True.
Imports DevExpress.XtraEditors.Controls
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports System.ServiceModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts

Public Class UcEmailLog

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ApplyUIText()

        ' These are attached here instead of with Handles, so the fund list is fetched on demand
        ' rather than when the control is built.
        AddHandler cmbFund.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFund.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

    End Sub

#Region "Common (create, load ... whenever)"

    Private Sub ApplyUIText()

        Me.Text = "Email Log"

        GrpFilterCriteria.Text = MYLanguage.Hdr_FilterCriteria
        LblDataRange.Text = MYLanguage.Lbl_DateRange
        BtnLoad.Text = MYLanguage.Btn_Load
        BtnPrintPreview.Text = "Export"
    End Sub

#Region "ComboBox"

    ''' <summary>
    ''' Chooses the data source by the control's upper-cased Name, so only cmbFund is filled and any
    ''' other control does nothing. v_sKey carries typed text to filter the list.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            Select Case v_ObjCmb.Name.ToUpper()
                Case "CMBFUND"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#Region "User Fund ComboBox Event Handlers"

    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the dropdown button reloads the list, and the popup is then opened by hand.
            ' Other buttons on the editor fall through.
            If e.Button.Kind = ButtonPredefines.DropDown Then
                LoadCMB(sender)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Both sender members are late-bound. Text that is Nothing or empty counts as equal to
            ' Nothing, so only non-empty typed text reloads a filtered list.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

#End Region

    Private Sub UcAuditLogUser_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            DtEnd.DateTime = Date.Now
            ' The default window is the last 30 days, ending now.
            DtStart.DateTime = DateAdd(DateInterval.Day, -30, Date.Now)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

    Private Sub BtnPrintPreview_Click(sender As Object, e As EventArgs) Handles BtnPrintPreview.Click
        Try
            ' The "Export" button opens the grid's print preview, which handles printing and
            ' export.
            GridData.ShowPrintPreview()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnLoad_Click(sender As Object, e As EventArgs) Handles BtnLoad.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadGrid()
        Try
            ' Maps the displayed status to the single-letter code the service expects. Any other
            ' value, such as an empty selection, is passed unchanged.
            Dim v_Status As Object = cmbStatus.EditValue
            If cmbStatus.EditValue = "Failed" Then
                v_Status = "F"
            ElseIf cmbStatus.EditValue = "Success" Then
                v_Status = "S"
            ElseIf cmbStatus.EditValue = "Pending" Then
                v_Status = "P"
            End If

            Dim v_FundCode As String = ""
            If cmbFund.EditValue IsNot Nothing Then v_FundCode = cmbFund.EditValue.ToString

            ' The end bound is the end date's midnight plus one day, so every email sent on the
            ' end day is included. Picking the same day for both dates gives a 24-hour window.
            Dim dt As RS_SDFGeneral.dsSDFGeneral._EmailNotificationDataTable = FendarenServices.SDFGeneralService.Email_GetLog(DtStart.DateTime.Date, DtEnd.DateTime.Date.AddDays(1), v_FundCode, cmbReportType.EditValue.ToString, v_Status)

            For Each row In dt.Rows
                ' Merges the semicolon-separated To and Cc lists, tags each Cc entry with "(Cc)",
                ' sorts them together and joins them one per line. For example, To "b; a" and Cc
                ' "c" give the lines a, b, c(Cc).
                Dim newListTo = row("EmailTo").ToString.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim()).ToList()
                Dim EmailTo As String = ""

                For Each Cc As String In row("EmailCc").ToString.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)
                    newListTo.Add(Cc.Trim() & "(Cc)")
                Next
                newListTo.Sort()
                For Each emailAddr In newListTo
                    EmailTo = EmailTo & emailAddr & Environment.NewLine
                Next

                row("EmailTo") = EmailTo.Trim

                Dim statusValue = ""

                ' Status holds ';'-separated codes and StatusReason holds '||'-separated reasons,
                ' matched by position. For example, "S;F" with "||timeout" gives "Success"
                ' followed by "Failed: timeout". An unknown code adds no line.
                Dim arrStatus As String() = row("Status").ToString().Split(New String() {";"}, StringSplitOptions.None)
                Dim reasons As String() = New String(0 - 1) {}
                reasons = row("StatusReason").ToString().Split(New String() {"||"}, StringSplitOptions.None)

                ' Loop through the status array
                For i As Integer = 0 To arrStatus.Length - 1
                    Dim statusCode As String = arrStatus(i)
                    If statusCode.Equals("S", StringComparison.OrdinalIgnoreCase) Then
                        statusValue &= "Success" & Environment.NewLine
                    ElseIf statusCode.Equals("P", StringComparison.OrdinalIgnoreCase) Then
                        statusValue &= "Pending" & Environment.NewLine
                    ElseIf statusCode.Equals("F", StringComparison.OrdinalIgnoreCase) Then
                        If reasons.Length > i Then
                            statusValue &= "Failed: " & reasons(i) & Environment.NewLine
                        Else
                            statusValue &= "Failed" & Environment.NewLine
                        End If
                    End If
                Next

                row("StatusReason") = statusValue.Trim

            Next

            ' Clearing the source first makes the grid drop its old binding before it takes the
            ' new table.
            GridData.DataSource = Nothing
            GridData.DataSource = dt
            ' Sizes the columns to fit the multi-line address and status text.
            GridViewData.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnUpdateStatus_Click(sender As Object, e As EventArgs) Handles btnUpdateStatus.Click
        Try
            ' Closes any splash that is still open, so only one is shown.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(FormOnePortFolioMain, GetType(FormProcessing), False, False, False)

            Dim v_FundCode As String = ""
            If cmbFund.EditValue IsNot Nothing Then v_FundCode = cmbFund.EditValue.ToString

            ' Here the end bound is the last tick of the end day, while LoadGrid uses the next
            ' midnight. Both cover the whole end day.
            FendarenServices.SDFGeneralService.Email_RefreshEmailStatus(v_FundCode, cmbReportType.EditValue.ToString, DtStart.DateTime.Date, DtEnd.DateTime.Date.AddDays(1).AddTicks(-1))
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ' The splash is closed on success and on failure.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
