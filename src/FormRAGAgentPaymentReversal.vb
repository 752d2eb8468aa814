' Lists agent payment transactions for a chosen agent and payment date, and lets the user tick
' rows and send them to the SDFCP service, either to reverse them on a reversal date or to update
' their payment reference. The agent lookup is filled from the utility service only when its
' ellipsis button is pressed or when unmatched text is typed. Listing binds a table with an added
' Boolean "Select" column to the grid. Reverse, update and the select-all box all work on that
' same bound table, so they act on whatever the last listing loaded. After a confirmed reverse or
' update, the form resets and the grid is emptied.
Imports DevExpress.XtraEditors
Imports FendarenCommonLib.FendaRenCommonLibTranslationDirective
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCP

Public Class FormRAGAgentPaymentReversal
    ''' <summary>
    ''' The business date is fetched once, when the form is created, and Initialise uses it as the
    ''' default for both date pickers, so it is not refreshed while the form stays open.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Public Sub New()
        'This call is required by the designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        Initialise()
        AddHandler Me.CmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' Called from the constructor and after each completed reverse or update; clearing the
    ''' DataSource also discards the previous list's ticks.
    ''' </summary>
    Private Sub Initialise()
        dtpRevDate.EditValue = dtBizDate
        dtpPayDate.EditValue = dtBizDate

        CmbAgentCode.SetMyValue("")

        gcPmtTran.DataSource = Nothing

        chkAll.Checked = False
    End Sub
    Private Sub LoadCmb(v_ObjCmb As LookUpEdit, Optional v_sKey As String = "")

        Try
            ' The lookup to load is picked by control name, compared in upper case, so the match
            ' does not depend on the letter case of the designer name.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBAGENTCODE"
                    Dim dt As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    dt = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("qAgentCode|AgentName", "_AgentSdf", v_sKey, "", Nothing, Nothing)

                    ' In VB an empty string compares equal to Nothing, so the default "" key also
                    ' adds the "%%" ALL row; a typed filter such as "A1" gets no ALL row.
                    If v_sKey = Nothing Then
                        Dim row As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = dt.NewGeneralLookUpRow()
                        row("qAgentCode") = "%%"
                        row("AgentName") = "ALL Agents"
                        dt.Rows.InsertAt(row, 0)
                    End If

                    SetCMB(v_ObjCmb, dt, "qAgentCode|AgentName", ("Agent Code|Agent Name"), ("100|250"), 0, 0)
                Case "CMBCLOSEDATE"
                    Dim dt As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    ' Closing dates are loaded unfiltered, newest first.
                    dt = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData("ClosingDate", "_AgencyClosingDateHst", "", "", Nothing, "ClosingDate Desc")
                    SetCMB(v_ObjCmb, dt, "ClosingDate", ("Closing Date"), ("200"), 0, 0)

            End Select
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is handled
            ' there and the handler returns normally.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    Private Sub CmbControl_ButtonPressed(
           ByVal sender As Object,
           ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button reloads, with no key, so the full agent list plus the ALL
            ' row is fetched before the popup opens.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(CType(sender, LookUpEdit))
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(
            ByVal sender As Object,
            ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' ProcessNewValue fires for text not found in the list; that text becomes the lookup
            ' filter and the popup reopens with the matches.
            If sender.Text Is Nothing = False Then
                LoadCmb(CType(sender, LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadAgentPaymentTrn()
        ' If validation fails, nothing is fetched and the grid keeps its current rows.
        If dvpPmt.Validate Then
            gcPmtTran.DataSource = Nothing
            Dim dt As New DsProAgyBo._AgentPaymentTrnDataTable
            ' An edit value of "ALL" is sent as the "%%" wildcard; any other value, including the
            ' lookup's own "%%", passes through unchanged.
            dt = FendarenServices.SDFCPService.GetAgentPaymentTran(IIf(CmbAgentCode.EditValue = "ALL", "%%", CmbAgentCode.EditValue), dtpPayDate.EditValue)

            ' DefaultValue only affects rows added later, so the loop below sets False on the rows
            ' the service already returned.
            If dt.Columns.Contains("Select") = False Then
                dt.Columns.Add("Select", GetType(Boolean))
                dt.Columns("Select").DefaultValue = False
            End If
            'Just to Ensure False
            For Each dr As DsProAgyBo._AgentPaymentTrnRow In dt
                dr("Select") = False
            Next

            gcPmtTran.DataSource = dt
        End If
    End Sub
    Private Sub RevAgentPaymentTrn()
        Dim dtRev As New DataTable
        Dim dt As New DataTable
        Dim dtOri As DataTable

        dtOri = gcPmtTran.DataSource
        ' Filtering the bound table's view copies only the ticked rows into a new table; the
        ' filter is then cleared so the grid shows every row again. The copy happens before
        ' confirmation, so answering No leaves the grid untouched.
        dtOri.DefaultView.RowFilter = "Select = True"
        dt = dtOri.DefaultView.ToTable()
        dtOri.DefaultView.RowFilter = ""

        If MsgBox("Confirm REVERSE Agent Payment Transaction(s)?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Reverse Transaction") = MsgBoxResult.Yes Then
            ' The reversal date comes from its own picker and is independent of the payment date
            ' used for listing.
            FendarenServices.SDFCPService.RevAgentPayment(dt, dtpRevDate.EditValue)
            MsgBox("Agent Payment Reversal Done!", MsgBoxStyle.Information, "Agent Payment Reversal Completed")
            Initialise()
        End If
    End Sub
    Private Sub UpdateAgentPaymentTrn()
        Dim dtRev As New DataTable
        Dim dt As New DataTable
        Dim dtOri As DataTable

        dtOri = gcPmtTran.DataSource
        ' The same selection pattern as the reverse: only ticked rows, with their current grid
        ' values, are sent, and no date is passed.
        dtOri.DefaultView.RowFilter = "Select = True"
        dt = dtOri.DefaultView.ToTable()
        dtOri.DefaultView.RowFilter = ""

        If MsgBox("Confirm UPDATE Agent Payment Transaction's Payment Reference?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Update Payment Reference") = MsgBoxResult.Yes Then
            FendarenServices.SDFCPService.UpdateAgentPmtReference(dt)
            MsgBox("Agent Payment Reference Update Done!", MsgBoxStyle.Information, "Agent Payment Reference Updated")
            Initialise()
        End If
    End Sub
    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            LoadAgentPaymentTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnRev_Click(sender As Object, e As EventArgs) Handles btnRev.Click
        Try
            RevAgentPaymentTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Try
            UpdateAgentPaymentTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        Try
            ' Initialise clears the DataSource before unchecking this box, so the change it
            ' triggers there finds no table and does nothing.
            If gcPmtTran.DataSource Is Nothing = False Then
                Dim dt As New DataTable
                dt = gcPmtTran.DataSource
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Every row follows the box, so unchecking clears all ticks, including ones
                    ' set by hand.
                    dt(i)("Select") = chkAll.Checked
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvPmtTran_DoubleClick(sender As Object, e As EventArgs) Handles gvPmtTran.DoubleClick
        Try
            ' The details form is opened modally for the focused row's agent, transaction and
            ' currency; the remaining arguments are fixed "%%", -1, False and Nothing values.
            Dim sAgentCode As String = gvPmtTran.GetFocusedRowCellValue(gccAgentCode)
            Dim sTranID As String = gvPmtTran.GetFocusedRowCellValue(gccTranID)
            Dim sCcy As String = gvPmtTran.GetFocusedRowCellValue(gccCurrency)

            Dim o As New FormRAGAgentPaymentDetails(sAgentCode,
                                                    FormRAGAgentPaymentDetails.EnuCallFrom.Client,
                                                    sTranID,
                                                    sCcy,
                                                    -1,
                                                    "%%",
                                                    "%%",
                                                    False,
                                                    "%%",
                                                    Nothing)
            o.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
