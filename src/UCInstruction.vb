' Lists instruction transactions from the portfolio service in a grid and offers buttons to add,
' cancel, export and refresh them. Captions, button texts and tooltips come from language
' resources, set once in the constructor. The grid loads on Load and reloads after each action
' that may change data. Cancelling re-reads the focused instruction by ID, checks its status, asks
' for confirmation, emails the representative and writes the row back. Each handler passes
' exceptions to the "PresentationPolicy" exception policy and rethrows only when the policy says
' so.
Imports FendarenServiceRef

Public Class UCInstruction

    ''' <summary>
    ''' Runs from the constructor after InitializeComponent, because the grid columns and buttons it
    ''' labels must already exist.
    ''' </summary>
    Private Sub ApplyUIText()
        ' Grid Column Captions
        gvColqInstructionID.Caption = MYLanguage.Col_InstructionID
        gvColqRepresentativeID.Caption = MYLanguage.Col_RepresentativeID
        gvColqFundCode.Caption = MYLanguage.Col_FundCode
        gvColqTrnCode.Caption = MYLanguage.Col_TransactionCode
        gvColqStockCode.Caption = MYLanguage.Col_StockCode
        gvColqProductType.Caption = MYLanguage.Col_ProductType
        gvColqCPCode.Caption = MYLanguage.Col_CounterPartyCode
        gvColUnit.Caption = MYLanguage.Col_Unit
        gvColPriceType.Caption = MYLanguage.Col_PriceType
        gvColPriceMin.Caption = MYLanguage.Col_PriceMin
        gvColPriceMax.Caption = MYLanguage.Col_PriceMax
        gvColExpiryDate.Caption = MYLanguage.Col_ExpiryDate
        gvColEmail_Status.Caption = MYLanguage.Col_EmailStatus
        gvColRemark.Caption = MYLanguage.Col_Remarks
        gvColStatus.Caption = MYLanguage.Col_Status
        gvColCreated_TimeStamp.Caption = MYLanguage.Col_Timestamp_Created
        gvColCreated_User.Caption = MYLanguage.Col_User_Created
        gvColCancelled_TimeStamp.Caption = MYLanguage.Col_Timestamp_Cancelled
        gvColCancelled_User.Caption = MYLanguage.Col_User_Cancelled
        gvColExecuted_TimeStamp.Caption = MYLanguage.Col_Timestamp_Executed
        gvColExecuted_User.Caption = MYLanguage.Col_User_Executed

        ' Buttons
        btnNew.Text = MYLanguage.Btn_NewInstruction
        btnCancel.Text = MYLanguage.Btn_Cancel
        btnExcel.Text = MYLanguage.Btn_Export
        btnRefresh.Text = MYLanguage.Btn_Refresh

        ' ToolTips
        btnNew.SuperTip = GetSuperTips(MYLanguage.Stt_NewInstruction, MYLanguage.Stc_NewInstruction)
        btnCancel.SuperTip = GetSuperTips(MYLanguage.Stt_Cancel, MYLanguage.Stc_CancelInstruction)
        btnExcel.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
        btnRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_Refresh)
    End Sub

    Sub LoadGrid()
        Try
            ' Unbinding first means that if the service call below throws, the grid is left empty
            ' rather than showing stale rows.
            Grid_Data.DataSource = Nothing
            ' This empty table is replaced at once by the table the service returns.
            Dim dt As New RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable

            dt = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrn()
            Grid_Data.DataSource = dt
            ' Column widths are refitted to the newly bound data on every load.
            GridView.BestFitColumns()

        Catch ex As Exception
            ' When the policy returns False, the error is swallowed and the grid stays unbound.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub UCInstruction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ApplyUIText()
    End Sub

    Private Sub ntnNew_Click(sender As Object, e As EventArgs)
        Try


            Dim NewForm As New FormInstruction
            NewForm.ShowDialog()
            ' Reloads after the dialog closes, whatever its result, so a newly saved instruction
            ' shows up.
            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnRefresh_Click_1(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnExcel_Click_1(sender As Object, e As EventArgs) Handles btnExcel.Click
        Try
            Dim dlg As New SaveFileDialog
            dlg.Filter = "Excel file|*.xls"
            ' The dialog result is not checked; an empty FileName is what marks a cancelled save.
            dlg.ShowDialog()
            If dlg.FileName <> "" Then
                ' Exports the grid as it is displayed, which may differ from the full underlying
                ' table.
                Grid_Data.ExportToXls(dlg.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Try

            ' A negative handle means no data row is focused, so nothing is cancelled and the grid
            ' is not reloaded.
            If GridView.FocusedRowHandle >= 0 Then
                Dim qInstructionID As String = GridView.GetFocusedRowCellValue("qInstructionID").ToString
                Dim dt As New RS_RadarPortFolio.DsProGenFo.FoAAAInstructionTrnDataTable
                ' Fetches the current row from the service instead of using the grid, so a status
                ' changed since the last load is caught.
                dt = FendarenServices.RadarPortFolioService.GetFoAAAInstructionTrnByID(qInstructionID)
                If dt.Rows.Count > 0 Then
                    ' Only "CANCELLED" and "DONE" block the action; any other status value goes on
                    ' to the confirmation prompt.
                    If dt(0).Status = "CANCELLED" Then
                        MessageBox.Show(MYLanguage.Str_RecordAlreadyCancelled, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ElseIf dt(0).Status = "DONE" Then
                        MessageBox.Show(MYLanguage.Str_RecordAlreadyExecuted, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else

                        If MessageBox.Show(MYLanguage.Str_ConfirmCancelInstruction & qInstructionID & "?", MYLanguage.Hdr_Delete,
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            dt(0).Status = "CANCELLED"
                            dt(0).Cancelled_TimeStamp = FendarenServices.UtilityService.g_dtSysNow()
                            dt(0).Cancelled_User = SecurityManager.CurrentUser.U_ID
                            ' Looks up the representative's Email from aaAAARepresentativeSdf,
                            ' keyed by the qRepresentativeID on this instruction.
                            Dim Email As String = FendarenServices.UtilityService.GetDesc("Email", "aaAAARepresentativeSdf", "qRepresentativeID", dt(0).qRepresentativeID, "")
                            Dim sTitle As String = "Instruction Cancelled. - " & qInstructionID
                            ' If SendMail throws, the update below is skipped, so the service
                            ' record stays uncancelled even though the row was changed locally.
                            SendMail(Email, sTitle, sTitle)
                            dt(0).Email_Status = "Sent"
                            ' Writes the whole one-row table back, carrying the new status, cancel
                            ' time, user and Email_Status together.
                            FendarenServices.RadarPortFolioService.UpdateFoAAAInstructionTrn(dt)

                            MessageBox.Show(qInstructionID & " - " & MYLanguage.Str_InstructionCancelled, MYLanguage.Str_CancelSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                End If
                ' Reloads whether or not the user confirmed, so the grid shows the status just
                ' read from the service.
                LoadGrid()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try

            Dim NewForm As New FormInstruction
            NewForm.ShowDialog()
            ' Reloads after the dialog closes so any instruction it created appears in the grid.
            LoadGrid()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
End Class
