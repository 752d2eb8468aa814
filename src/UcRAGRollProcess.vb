' A user control that runs one of three agency batch jobs, chosen by the index of CmbTranType: 0
' is a monthly roll, 1 is an ad hoc recalculation of agent base commission over a date range, and
' 2 moves business from one agent code to another. Changing the index calls EnableCtrl, which
' shows or enables only the inputs that mode uses. The five lookup editors share two handlers that
' fill each list on demand through LoadCmb, which picks its query by control name.
' BtnProcess_Click runs that mode's validator, opens a splash wait form, calls the remote
' processing service, and then reports the returned error text or "Done!". ShowWaitForm(True) has
' to run before SetWaitFormText, because the text is written to the form that
' SplashScreenManager.Default is showing.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef
Public Class UcRAGRollProcess
    ''' <summary>
    ''' Fetched once when the control is created, so both date pickers start from the business date
    ''' as it stood at that moment.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim dtCurCloseDate As Date = FendarenServices.UtilityService.GetAgencyCurrCloseDate()

    ''' <summary>
    ''' Init runs after InitializeComponent because it writes to controls the designer creates. If
    ''' setting CmbTranType to index 0 changes the index, the Handles clause calls EnableCtrl from
    ''' inside Init.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Init()

        ' One handler serves all five lookups: the ellipsis button loads the full list and the
        ' delete button clears the value.
        AddHandler cmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAgentCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbAgentTo.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCommAssetClass.ButtonPressed, AddressOf CmbControl_ButtonPressed

        ' ProcessNewValue fires when the typed text matches no list entry, so the text is used as
        ' a search key for reloading that list.
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbAgentTo.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbCommAssetClass.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    Private Sub Init()
        CmbTranType.SelectedIndex = 0
        dtpStartDate.EditValue = dtBizDate
        dtpEndDate.EditValue = dtBizDate
    End Sub

    ''' <summary>
    ''' The agent code and the start date are enabled first; each case then sets the rest, and
    ''' Change Agent disables the start date again. Any index other than 0, 1 or 2 leaves visibility
    ''' as it was.
    ''' </summary>
    Private Sub EnableCtrl()
        cmbAgentCode.Enabled = True
        dtpStartDate.Enabled = True

        Select Case CmbTranType.SelectedIndex
            Case 0 'Monthly
                ' Monthly uses only the start date, and the batch option checkboxes in PanelBatch
                ' apply only to this mode.
                dtpEndDate.Enabled = False
                PanelBatch.Enabled = True
                cmbAgentTo.Visible = False
                LblAgentTo.Visible = False
                cmbFundCode.Visible = True
                lblFundCode.Visible = True
                cmbUTFStockCode.Visible = True
                cmbCommAssetClass.Visible = True
                lblStockCode.Visible = True

            ' Ad hoc uses a start and end date. lblStockCode is shared by the stock-code and
            ' asset-class editors, so all three are hidden together.
            Case 1 'AdHoc
                dtpEndDate.Enabled = True
                PanelBatch.Enabled = False
                cmbAgentTo.Visible = False
                LblAgentTo.Visible = False
                cmbFundCode.Visible = True
                lblFundCode.Visible = True
                cmbUTFStockCode.Visible = False
                cmbCommAssetClass.Visible = False
                lblStockCode.Visible = False

            ' Change Agent needs only the source agent (cmbAgentCode) and the target agent
            ' (cmbAgentTo).
            Case 2 'Change Agent
                dtpEndDate.Enabled = False
                dtpStartDate.Enabled = False
                PanelBatch.Enabled = False
                cmbAgentTo.Visible = True
                LblAgentTo.Visible = True
                cmbFundCode.Visible = False
                lblFundCode.Visible = False
                cmbUTFStockCode.Visible = False
                cmbCommAssetClass.Visible = False
                lblStockCode.Visible = False

        End Select

        'Reset Progress Bar and text
        PBarBatch.Position = Math.Round(Decimal.Zero, 0)
        ' Math.Round(Decimal.Zero, 0) is 0, so the label reads "0 %".
        LblPercent.Text = Math.Round(Decimal.Zero, 0) & " %"
        LblMsg.Text = "Process - "
    End Sub

    ''' <summary>
    ''' The query is chosen by the control's Name, so renaming an editor in the designer stops its
    ''' list from loading. An empty v_sKey loads the full list; a non-empty key narrows it.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name
                Case "cmbStartPeriod"
                    Dim dtTemp As New FendarenServiceRef.RS_SDFCP.DsProAgyBo.pvAgencyClosingDateHstSortDescDataTable
                    Dim dtMTemp As New DataTable

                    dtTemp = FendarenServices.SDFCPService.GetAgencyClosingDateHstSortDesc()
                    ' Single quotes are doubled so that a key containing an apostrophe does not
                    ' break the filter expression. For example, the key Jan gives the filter
                    ' ClosingDate Like '%Jan%'.
                    If v_sKey <> "" Then dtTemp.DefaultView.RowFilter = "ClosingDate Like '%" & Replace(v_sKey, "'", "''") & "%'"
                    dtMTemp = dtTemp.DefaultView.ToTable

                    SetCMB(v_ObjCmb, dtMTemp, "ClosingDate", "Closing Date", "200", 0, 0)

                Case "cmbFundCode"

                    ' The column, header and width strings are pipe-separated and must line up by
                    ' position: qFundCode gets the header "Fund Code" and width 100, and FundName
                    ' gets "Fund Name" and width 250.
                    Dim dtFund As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", $"dbo.fn_GetFundListByCompany('{g_CurrentCompanyID}')", v_sKey, "ShadowFlag = 0", Nothing, Nothing)
                    ' In Visual Basic, comparing a string to Nothing with = treats Nothing as "".
                    ' An ellipsis load, which passes "", therefore gets the "ALL" row, while a
                    ' typed search such as "AB" does not.
                    If v_sKey = Nothing Then
                        Dim drFund = dtFund.NewGeneralLookUpRow()
                        drFund("qFundCode") = "%%"
                        drFund("FundName") = "ALL Funds"
                        ' Inserted at index 0 so the "%%" wildcard entry is the first row in the
                        ' popup.
                        dtFund.Rows.InsertAt(drFund, 0)
                    End If
                    SetCMB(v_ObjCmb, dtFund, "qFundCode|FundName", "Fund Code|Fund Name", "100|250", 0, 0)

                Case "cmbAgentCode"
                    ' In Change Agent mode the list has no "ALL" row, because the process needs
                    ' one specific source agent.
                    If CmbTranType.SelectedIndex = 2 Then
                        QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)
                    Else
                        Dim dtAgent As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qAgentCode|AgentName", "_AgentSdf", v_sKey, "", Nothing, Nothing)
                        If v_sKey = Nothing Then
                            Dim drAgent = dtAgent.NewGeneralLookUpRow()
                            drAgent("qAgentCode") = "%%"
                            drAgent("AgentName") = "ALL Agents"
                            dtAgent.Rows.InsertAt(drAgent, 0)
                        End If

                        SetCMB(v_ObjCmb, dtAgent, "qAgentCode|AgentName", "Agent Code|Agent Name", "100|250", 0, 0)
                    End If

                Case "cmbAgentTo"
                    ' The target list holds only agents with status 'A' and leaves out the agent
                    ' chosen in cmbAgentCode, so the source agent should be chosen first.
                    ' Convert.ToString turns Nothing into "", which leaves the exclusion matching
                    ' no code.
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, "Status = 'A' And qAgentCode <> '" & Replace(Convert.ToString(cmbAgentCode.EditValue), "'", "''") & "'", Nothing, Nothing, Nothing, 0, 0)

                Case "cmbUTFStockCode"
                    ' Only securities whose product type is UTF are listed.
                    Dim dtStock As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySdf", v_sKey, "qProductType = 'UTF'", Nothing, Nothing)
                    If v_sKey = Nothing Then
                        Dim drAgent = dtStock.NewGeneralLookUpRow()
                        drAgent("qStockCode") = "%%"
                        drAgent("StockName") = "ALL UTF Code"
                        dtStock.Rows.InsertAt(drAgent, 0)
                    End If

                    SetCMB(v_ObjCmb, dtStock, "qStockCode|StockName", "UTF Code|Stock Name", "100|250", 0, 0)

                Case "cmbCommAssetClass"
                    Dim dtStock As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qCommAssetClass|CommAssetClassDesc", "_AgentCommAssetClassSdf", v_sKey, "", Nothing, Nothing)
                    If v_sKey = Nothing Then
                        Dim drAgent = dtStock.NewGeneralLookUpRow()
                        drAgent("qCommAssetClass") = "%%"
                        drAgent("CommAssetClassDesc") = "ALL Comm Class"
                        dtStock.Rows.InsertAt(drAgent, 0)
                    End If

                    SetCMB(v_ObjCmb, dtStock, "qCommAssetClass|CommAssetClassDesc", "Comm Asset Class|Description", "100|250", 0, 0)

            End Select

        Catch ex As Exception
            ' Every handler follows this pattern: the exception is rethrown, with its original
            ' stack, only when the policy's result asks for it; otherwise it is handled by the
            ' policy alone.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' sender is typed as Object, so ShowPopup and SetMyValue are late-bound calls on whichever
    ''' editor raised the event.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender, "")
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.SetMyValue("")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The editor's current text is used as the search key, and the narrowed list opens straight
    ''' away.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbTranType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTranType.SelectedIndexChanged
        Try
            EnableCtrl()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The progress display is reset on every click. Each mode checks its own validator before the
    ''' wait form is shown, so a failed validation returns with no splash left open.
    ''' </summary>
    Private Sub BtnProcess_Click(sender As Object, e As EventArgs) Handles BtnProcess.Click
        Try
            Dim sMsg As String = ""
            Dim sErr As String = ""

            PBarBatch.Position = Math.Round(Decimal.Zero, 0)
            LblPercent.Text = Math.Round(Decimal.Zero, 0) & " %"
            LblMsg.Text = "Process - "

            Select Case CmbTranType.SelectedIndex
                Case 0 'Monthly
                    If Not DxVMonthly.Validate() Then Exit Sub
                    ShowWaitForm(True)
                    SetWaitFormText("Roll Monthly Processes", $"Rolling Batch Processes from {dtpStartDate.DateTime.ToString("dd-MMM-yyyy")}.")

                    ' A value of "ALL" is sent as the wildcard "%%"; any other value is sent as it
                    ' is. The check below expects the call to fill sErr with any error text.
                    FendarenServices.ProcessingService.AgencyMonthEndRecalc(dtpStartDate.EditValue, If(cmbFundCode.EditValue = "ALL", "%%", cmbFundCode.EditValue),
                                                                        If(cmbAgentCode.EditValue = "ALL", "%%", cmbAgentCode.EditValue), sErr, chkAgentAcc.Checked, chkAgentOvr.Checked, chkAgentTrailer.Checked, chkAgentPmt.Checked,
                                                                        If(Not (cmbUTFStockCode.EditValue = "ALL" Or cmbUTFStockCode.EditValue = ""), cmbUTFStockCode.EditValue, "%%"),
                                                                        If(Not (cmbCommAssetClass.EditValue = "ALL" Or cmbCommAssetClass.EditValue = ""), cmbCommAssetClass.EditValue, "%%"))

                    ' The wait form is closed before the message box appears, and the early exit
                    ' leaves the progress bar at 0.
                    If sErr <> "" Then
                        LblMsg.Text = ""
                        ShowWaitForm(False)
                        MsgBox(sErr, vbCritical, "Error")
                        Exit Sub
                    End If

                    LblMsg.Text = $"Rolling Done from {dtpStartDate.DateTime.ToString("dd-MMM-yyyy")}!"
                    sMsg = "Done!"

                Case 1 'AdHoc
                    If Not DxVAdHoc.Validate() Then Exit Sub
                    ShowWaitForm(True)
                    SetWaitFormText("Recalculate Agent Base Commission", $"From {dtpStartDate.DateTime.ToString("dd-MMM-yyyy")} to {dtpEndDate.DateTime.ToString("dd-MMM-yyyy")}.")

                    FendarenServices.ProcessingService.AgencyRecalcAgentBaseComm(dtpStartDate.EditValue, dtpEndDate.EditValue, If(cmbFundCode.EditValue = "ALL", "%%", cmbFundCode.EditValue), If(cmbAgentCode.EditValue = "ALL", "%%", cmbAgentCode.EditValue), sErr)

                    If sErr <> "" Then
                        LblMsg.Text = ""
                        ShowWaitForm(False)
                        MsgBox(sErr, vbCritical, "Error")
                        Exit Sub
                    End If

                    LblMsg.Text = $"Rolling Done from {dtpStartDate.DateTime.ToString("dd-MMM-yyyy")} to {dtpEndDate.DateTime.ToString("dd-MMM-yyyy")}!"
                    sMsg = "Done!"

                Case 2 'Change Agent
                    If Not DxChgAgent.Validate() Then Exit Sub
                    ShowWaitForm(True)

                    ' If either agent code is empty, no service call runs; sMsg stays "", and the
                    ' completion message below appears with empty text while progress shows 100.
                    If cmbAgentCode.EditValue <> "" And cmbAgentTo.EditValue <> "" Then
                        SetWaitFormText("Change Agent Code", $"From {cmbAgentCode.EditValue} to {cmbAgentTo.EditValue}.")

                        ' The call returns a Boolean; False takes the same error path as the other
                        ' modes.
                        If Not FendarenServices.SDFCPService.ChangeAgentProcess(cmbAgentCode.EditValue, cmbAgentTo.EditValue) Then
                            LblMsg.Text = ""
                            ShowWaitForm(False)
                            MsgBox(sErr, vbCritical, "Error")
                            Exit Sub
                        End If

                        LblMsg.Text = $"Change Agent Code Done from {cmbAgentCode.EditValue} to {cmbAgentTo.EditValue}!"
                        sMsg = "Done!"
                    End If
            End Select

            ' Progress jumps straight from 0 to 100 after the service returns, with no steps in
            ' between.
            PBarBatch.Position = Math.Round(100, 0)
            LblPercent.Text = Math.Round(100, 0) & " %"

            ShowWaitForm(False)
            MsgBox(sMsg, MsgBoxStyle.Information, "Process Done")

        Catch ex As Exception
            ' The wait form is closed here as well, so an exception from a service call does not
            ' leave the splash open.
            ShowWaitForm(False)

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Passing True closes any open wait form before showing a new one, so at most one is open at a
    ''' time. CloseForm(False) does not throw when no form is open.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' " Please wait..." is always appended, so an empty description shows only that text.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The master checkbox copies its state to the four monthly options, so unchecking it clears
    ''' all four, including any the user ticked one by one.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        Try
            chkAgentAcc.Checked = chkAll.Checked
            chkAgentOvr.Checked = chkAll.Checked
            chkAgentTrailer.Checked = chkAll.Checked
            chkAgentPmt.Checked = chkAll.Checked
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
