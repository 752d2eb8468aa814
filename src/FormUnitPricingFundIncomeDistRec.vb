' Lets the user create or edit one fund income distribution event. When the event ID is "N" it is
' a new event; NewWithEventID switches the form to an existing event by filling every control from
' the service's first matching row. The four lookups share the button, new-value and spin handlers
' wired in New, and they load their lists only on demand through LoadCmb. Editing any of seven
' amount editors recomputes total, net and per-unit distribution. BtnSave validates, then either
' builds a new row with a fresh run number or overwrites the fetched rows, sends the table to the
' unit pricing service and closes the form.
Imports System.Data.OleDb
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraEditors
Imports System.Runtime.Remoting.Contexts

Public Class FormUnitPricingFundIncomeDistRec

    Dim objNewEvent() As Object
    Dim DTFundIncDist As New DataTable
    Dim FundIncDistAutoSupplierCode As String = ""

    ''' <summary>
    ''' Puts every input back to its blank state: lookups empty, amounts zero and all three dates
    ''' set to the same business date from the utility service.
    ''' </summary>
    Private Sub Initialise(Optional ByVal v_sEventID As String = "")
        Try


            ' "N" is the marker BtnSave_Click tests on cmbEventID.Text to choose insert over
            ' update, so this must match that check.
            cmbEventID.SetMyValue("N")
            cmbFundCode.EditValue = ""
            cmbSupplierCode.EditValue = ""

            txtDescription.Text = ""
            cmbDistType.SetMyValue("")
            txtDistNo.Text = ""
            dtpEntitlementDate.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtpExDate.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtpPayDate.EditValue = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

            calcCumPrice.Value = 0
            calcExPrice.Value = 0
            calcGDistPerUnit.Value = 0
            calcDistPerUnit.Value = 0
            calcNAVBeforeDist.Value = 0
            calcNAVAfterDist.Value = 0
            calcTotUnits.Value = 0
            calcTaxIncome.Value = 0
            calcTaxRate.Value = 0
            calcLocTaxation.Value = 0
            calcForTaxation.Value = 0
            calcNonAllowExp.Value = 0
            calcNonTaxInc.Value = 0
            calcDivEqualization.Value = 0
            calcTotDist.Value = 0
            calcWTHTax.Value = 0
            calcWTHTaxUnit.Value = 0
            calcWTHTaxAmt.Value = 0
            calcNetDist.Value = 0
            calcUnitSplitFactor.Value = 0
            calcReInvestAmt.Value = 0

        Catch ex As Exception
            ' Every handler in the form uses this pattern: the named policy decides whether the
            ' exception is swallowed or rethrown to the caller.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' The controls exist only after InitializeComponent, so handlers are attached afterwards, and
    ''' Initialise runs last so the form opens in new-event state.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.


        AddHandler cmbFundCode.ButtonPressed, AddressOf Me.CmbControl_ButtonPressed
        ' Raised when the user types text that is not in the list; the shared handler reloads the
        ' list filtered by that text.
        AddHandler cmbFundCode.ProcessNewValue, AddressOf Me.CmbControl_ProcessNewValue
        ' All four lookups route Spin to a handler that cancels it.
        AddHandler cmbFundCode.Spin, AddressOf Me.CmbControl_Spin

        AddHandler cmbSupplierCode.ButtonPressed, AddressOf Me.CmbControl_ButtonPressed
        AddHandler cmbSupplierCode.ProcessNewValue, AddressOf Me.CmbControl_ProcessNewValue
        AddHandler cmbSupplierCode.Spin, AddressOf Me.CmbControl_Spin

        AddHandler cmbDistType.ButtonPressed, AddressOf Me.CmbControl_ButtonPressed
        AddHandler cmbDistType.ProcessNewValue, AddressOf Me.CmbControl_ProcessNewValue
        AddHandler cmbDistType.Spin, AddressOf Me.CmbControl_Spin


        AddHandler cmbEventID.ButtonPressed, AddressOf Me.CmbControl_ButtonPressed
        AddHandler cmbEventID.ProcessNewValue, AddressOf Me.CmbControl_ProcessNewValue
        AddHandler cmbEventID.Spin, AddressOf Me.CmbControl_Spin

        Initialise()

    End Sub

    ''' <summary>
    ''' Call after construction to edit an existing event. Only the first returned row is used; if
    ''' none is found nothing changes and the form stays in new-event state with "N".
    ''' </summary>
    Public Sub NewWithEventID(ByVal v_sEventID As String)

        Dim DTEvent As New RS_UnitPricing.DsProGenUp.aaAAAFundIncomeDistEventDataTable
        DTEvent = FendarenServices.UnitPricingService.GetFundIncomeDistEventByEventID(v_sEventID)
        If DTEvent.Rows.Count > 0 Then
            cmbEventID.SetMyValue(v_sEventID)

            cmbFundCode.SetMyValue(DTEvent.Rows(0).Item("qFundCode"))
            ' The fund of a saved event is locked; Initialise does not re-enable it, so it stays
            ' locked after a reset.
            cmbFundCode.Enabled = False
            ' If setting the fund raises cmbFundCode_EditValueChanged, that handler defaults the
            ' supplier from the fund, and this line then replaces it with the stored supplier.
            cmbSupplierCode.SetMyValue(DTEvent.Rows(0).Item("SupplierCode"))

            txtDescription.Text = DTEvent.Rows(0).Item("Description")
            cmbDistType.SetMyValue(DTEvent.Rows(0).Item("DistType"))
            txtDistNo.Text = DTEvent.Rows(0).Item("DistNo")
            dtpEntitlementDate.EditValue = DTEvent.Rows(0).Item("EntitlementDate")
            dtpExDate.EditValue = DTEvent.Rows(0).Item("ExDate")
            dtpPayDate.EditValue = DTEvent.Rows(0).Item("PaymentDate")

            calcCumPrice.Value = DTEvent.Rows(0).Item("CumPrice")
            calcExPrice.Value = DTEvent.Rows(0).Item("ExPrice")
            calcGDistPerUnit.Value = DTEvent.Rows(0).Item("GrossDistPerUnit")
            calcDistPerUnit.Value = DTEvent.Rows(0).Item("DistributionPerUnit")
            calcNAVBeforeDist.Value = DTEvent.Rows(0).Item("NAVBeforeDistribution")
            calcNAVAfterDist.Value = DTEvent.Rows(0).Item("NAVAfterDistribution")
            calcReInvestAmt.Value = DTEvent.Rows(0).Item("ReinvestAmt")
            calcTotUnits.Value = DTEvent.Rows(0).Item("TotalUnits")
            calcTaxIncome.Value = DTEvent.Rows(0).Item("TaxableIncome")
            calcTaxRate.Value = DTEvent.Rows(0).Item("TaxRate")
            calcLocTaxation.Value = DTEvent.Rows(0).Item("LocalTaxation")
            calcForTaxation.Value = DTEvent.Rows(0).Item("ForeignTaxation")
            calcNonAllowExp.Value = DTEvent.Rows(0).Item("NonAllowableExp")
            calcNonTaxInc.Value = DTEvent.Rows(0).Item("NonTaxableInc")
            calcDivEqualization.Value = DTEvent.Rows(0).Item("DividendEqualization")
            ' The amount fields set above raise calc_EditValueChanged, which recalculates totals;
            ' assigning the stored total and net amounts after them keeps the saved figures rather
            ' than the recalculated ones.
            calcTotDist.Value = DTEvent.Rows(0).Item("TotalDistribution")
            calcWTHTax.Value = DTEvent.Rows(0).Item("WTHTaxRate")
            calcWTHTaxUnit.Value = DTEvent.Rows(0).Item("WTHTaxUnit")
            calcWTHTaxAmt.Value = DTEvent.Rows(0).Item("WTHTaxAmt")
            calcNetDist.Value = DTEvent.Rows(0).Item("NetDistAmount")
            calcUnitSplitFactor.Value = DTEvent.Rows(0).Item("UnitSplitFactor")

        End If

    End Sub
    ''' <summary>
    ''' Chooses the list source by the control's designer name, so renaming a lookup silently stops
    ''' it loading. v_sKey is the typed text used as a filter; cmbEventID has no case, so nothing
    ''' loads for it.
    ''' </summary>
    Public Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            Select Case v_ObjCmb.Name
                Case "cmbFundCode"
                    ' Only funds matching the UTFlag=1 filter are offered.
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, "UTFlag=1", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbSupplierCode"
                    QuickCMBLoad("EINVOICESUPPLIERCODE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbDistType"
                    ' Attribute rows are limited to the DistType attribute code; the same code is
                    ' passed to the maintenance dialog opened by the plus button.
                    QuickCMBLoad("UTFATTRIBUTESDF", v_ObjCmb, v_sKey, "AttributeCode = 'DistType'", Nothing, Nothing, Nothing, 0, 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' The ellipsis button loads the list and opens it. The plus button opens the DistType
    ''' maintenance dialog only for cmbDistType; the list is not reloaded afterwards, so new entries
    ''' appear the next time the ellipsis is pressed. Members are called late bound on sender.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender)
                sender.ShowPopup()

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then

                ' Other lookups have no plus action, so the button does nothing for them.
                Select Case sender.Name

                    Case "cmbDistType"

                        Dim frm As New FormUTFAttributeSDF
                        frm.SetAttriCode("DistType")
                        frm.ShowDialog()

                End Select

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the list filtered by the typed text and opens it; when Text is Nothing nothing
    ''' happens.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            If sender.Text Is Nothing Then
            Else
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Marking spin as handled stops the mouse wheel or arrow keys from stepping through lookup
    ''' values.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try
            e.Handled = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets Enabled on each element late bound, so each element must expose Enabled; any that does
    ''' not throws at run time and goes to the exception policy.
    ''' </summary>
    Private Sub ControlsEnable(ByVal v_ControlsObj() As Object, ByVal v_bEnable As Boolean)

        Try
            For Each v_ctrl In v_ControlsObj
                v_ctrl.Enabled = v_bEnable
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub


    ''' <summary>
    ''' Accepts only Backspace and digits. Keys.D0 to Keys.D9 are character codes 48 to 57, so for
    ''' example "a" (97) is above the range and is rejected, while "7" (55) passes.
    ''' </summary>
    Private Sub txtDistNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDistNo.KeyPress
        Try
            'Check valid key
            If (Asc(e.KeyChar) <> Keys.Back) Then
                'Check Digit
                If (Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9) Then
                    e.Handled = True
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Fires for the seven amounts that feed the totals; calcTotUnits is not among them, so
    ''' changing units alone does not refresh the per-unit figure.
    ''' </summary>
    Private Sub calc_EditValueChanged(sender As Object, e As EventArgs) Handles calcTaxIncome.EditValueChanged, calcNonTaxInc.EditValueChanged, calcDivEqualization.EditValueChanged, calcNonAllowExp.EditValueChanged, calcWTHTaxAmt.EditValueChanged, calcLocTaxation.EditValueChanged, calcForTaxation.EditValueChanged
        Try
            ' CALL FUNCTION TO CALCULATE NET DISTRIBUTION AMOUNT
            CalcNetDistribution()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Defaults the supplier to the selected fund's company ID. A blank fund, as set by Initialise,
    ''' skips the lookup; if the service returns no row, dtFund(0) throws and the exception goes to
    ''' the policy.
    ''' </summary>
    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try

            If cmbFundCode.Text = "" Then Exit Sub

            Dim dtFund As New RS_SDFTran.dsSDFTran.aaAAAFundSdfDataTable
            dtFund = FendarenServices.SDFTranService.GetFundByCode(cmbFundCode.EditValue)
            cmbSupplierCode.SetMyValue(dtFund(0).qCompanyID)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Computes three figures in sequence, each feeding the next: total distribution, net
    ''' distribution, then distribution per unit. The totals are rounded to 2 decimals with halves
    ''' away from zero. Example: taxable 1000.005 + non-taxable 200 + equalisation 50 -
    ''' non-allowable 100 gives 1150.01; minus local tax 100, foreign tax 0 and withholding 50 gives
    ''' 1000.01; over 10000 units that is 0.100001 per unit, which is left unrounded.
    ''' </summary>
    Private Sub CalcNetDistribution()


        ' When all four income inputs are zero the existing total is left as it is rather than set
        ' to zero.
        If (calcTaxIncome.Value = 0 And calcNonTaxInc.Value = 0 And calcDivEqualization.Value = 0 And calcNonAllowExp.Value = 0) = False Then
            calcTotDist.Value = Math.Round(calcTaxIncome.Value + calcNonTaxInc.Value + calcDivEqualization.Value - calcNonAllowExp.Value, 2, MidpointRounding.AwayFromZero)
        End If

        ' Likewise, net is only rewritten when at least one tax amount is non-zero, so with all
        ' taxes at zero a changed total does not reach the net amount.
        If (calcWTHTaxAmt.Value = 0 And calcLocTaxation.Value = 0 And calcForTaxation.Value = 0) = False Then
            calcNetDist.Value = Math.Round(calcTotDist.Value - calcLocTaxation.Value - calcForTaxation.Value - calcWTHTaxAmt.Value, 2, MidpointRounding.AwayFromZero)
        End If

        ' Zero units skips the division and keeps the previous per-unit value.
        If calcTotUnits.Value <> 0 Then
            calcDistPerUnit.Value = calcNetDist.Value / calcTotUnits.Value
        End If

    End Sub
    ''' <summary>
    ''' Clears the new-event checkbox, resets all inputs and removes the validation error marks left
    ''' on the validated controls.
    ''' </summary>
    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click
        Try
            chkNewEvent.Checked = False
            Initialise()

            RemoveControlValidateError({cmbFundCode, cmbSupplierCode, calcDistPerUnit, calcGDistPerUnit})

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Each element is cast to Control, so passing anything else raises InvalidCastException and
    ''' goes to the policy.
    ''' </summary>
    Private Sub RemoveControlValidateError(ByVal v_objControl As Object())
        Try
            For Each col In v_objControl
                Dim ctrl = CType(col, Control)
                DxValidationEvent.RemoveControlError(ctrl)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is written unless the validation rules pass and, for a zero net amount, the user
    ''' confirms. Both the insert and the update path close the form after the service call
    ''' succeeds.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            'validate on designer datavalidation event

            Dim v_sEventID As String = ""
            ' Runs the validation rules set up in the designer on this validation component; on
            ' failure the handler ends without saving.
            If DxValidationEvent.Validate Then
                If calcNetDist.Value = 0 Then
                    Dim v_msgbox = MsgBox("Net Distribution Amount 0. Continue to Save?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Validation")
                    If v_msgbox = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

                ' Typed table that carries the row or rows handed to UpdateFundIncomeDistEvent.
                Dim DTFundIncDist As New RS_UnitPricing.DsProGenUp.aaAAAFundIncomeDistEventDataTable

                ' The "N" marker set by Initialise selects the insert path; any other text is
                ' treated as an existing event ID.
                If cmbEventID.Text = "N" Then

                    Dim dtrFundEvent As RS_UnitPricing.DsProGenUp.aaAAAFundIncomeDistEventRow

                    dtrFundEvent = DTFundIncDist.NewaaAAAFundIncomeDistEventRow()

                    With dtrFundEvent
                        ' A new event ID is taken from the run-number service with the key "FID"
                        ' only on this path, and it is shown to the user after the save.
                        v_sEventID = FendarenServices.UtilityService.GetFendarenRunNo("FID")
                        .qEventID = v_sEventID
                        .Description = txtDescription.Text
                        .DistType = cmbDistType.EditValue
                        .DistNo = txtDistNo.Text
                        .qFundCode = cmbFundCode.EditValue
                        .SupplierCode = cmbSupplierCode.EditValue
                        ' Dates are stored as dd-MMM-yyyy strings formatted from the editors.
                        .EntitlementDate = Format(dtpEntitlementDate.EditValue, "dd-MMM-yyyy")
                        .ExDate = Format(dtpExDate.EditValue, "dd-MMM-yyyy")
                        .PaymentDate = Format(dtpPayDate.EditValue, "dd-MMM-yyyy")
                        ' The reinvestment date is taken from the payment date picker, so the two
                        ' always match on save.
                        .ReInvestDate = Format(dtpPayDate.DateTime, "dd-MMM-yyyy")
                        .GrossDistPerUnit = calcGDistPerUnit.Value
                        .DistributionPerUnit = calcDistPerUnit.Value
                        .TotalUnits = calcTotUnits.Value
                        .TaxRate = calcTaxRate.Value
                        .ReinvestAmt = calcReInvestAmt.Value
                        .DividendEqualization = calcDivEqualization.Value
                        .TotalDistribution = calcTotDist.Value
                        .TaxableIncome = calcTaxIncome.Value
                        .LocalTaxation = calcLocTaxation.Value
                        .ForeignTaxation = calcForTaxation.Value
                        .NonAllowableExp = calcNonAllowExp.Value
                        .NonTaxableInc = calcNonTaxInc.Value
                        .NetDistAmount = calcNetDist.Value
                        .ExPrice = calcExPrice.Value
                        .CumPrice = calcCumPrice.Value
                        .NAVBeforeDistribution = calcNAVBeforeDist.Value
                        .NAVAfterDistribution = calcNAVAfterDist.Value
                        .WTHTaxRate = calcWTHTax.Value
                        .WTHTaxAmt = calcWTHTaxAmt.Value
                        ' Reinvested units are always written as zero from this form.
                        .ReinvestUnit = 0
                        .WTHTaxUnit = calcWTHTaxUnit.Value
                        .UnitSplitFactor = calcUnitSplitFactor.Value
                        ' The row is written with status "A", and the current user and time are
                        ' recorded as both key-in and approval, on insert and on update alike.
                        .Status = "A"
                        .StatusDesc = "A"
                        .LastKeyInBy = SecurityManager.CurrentUser.U_ID
                        .LastKeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        .LastApprovedBy = SecurityManager.CurrentUser.U_ID
                        .LastApprovedDate = FendarenServices.UtilityService.g_dtSysNow

                    End With

                    ' The row must be added to the table before the update call, or the service
                    ' receives an empty table.
                    DTFundIncDist.Rows.Add(dtrFundEvent)

                    FendarenServices.UnitPricingService.UpdateFundIncomeDistEvent(DTFundIncDist)

                    MessageBox.Show("New Fund Income Distribution Event ID created: " & v_sEventID, MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()


                ElseIf FendarenServices.UnitPricingService.GetFundIncomeDistEventByEventID(cmbEventID.Text).Rows.Count > 0 Then

                    ' Fetches the event again and overwrites every returned row with the form
                    ' values; the fund code is written back even though it is locked in edit mode.
                    DTFundIncDist = FendarenServices.UnitPricingService.GetFundIncomeDistEventByEventID(cmbEventID.Text)

                    For Each dtrFundEvent As RS_UnitPricing.DsProGenUp.aaAAAFundIncomeDistEventRow In DTFundIncDist

                        With dtrFundEvent

                            .Description = txtDescription.Text
                            .DistType = cmbDistType.EditValue
                            .DistNo = txtDistNo.Text
                            .qFundCode = cmbFundCode.EditValue
                            .SupplierCode = cmbSupplierCode.EditValue
                            .EntitlementDate = Format(dtpEntitlementDate.EditValue, "dd-MMM-yyyy")
                            .ExDate = Format(dtpExDate.EditValue, "dd-MMM-yyyy")
                            .PaymentDate = Format(dtpPayDate.EditValue, "dd-MMM-yyyy")
                            .ReInvestDate = Format(dtpPayDate.DateTime, "dd-MMM-yyyy")
                            .GrossDistPerUnit = calcGDistPerUnit.Value
                            .DistributionPerUnit = calcDistPerUnit.Value
                            .TotalUnits = calcTotUnits.Value
                            .TaxRate = calcTaxRate.Value
                            .ReinvestAmt = calcReInvestAmt.Value
                            .DividendEqualization = calcDivEqualization.Value
                            .TotalDistribution = calcTotDist.Value
                            .TaxableIncome = calcTaxIncome.Value
                            .LocalTaxation = calcLocTaxation.Value
                            .ForeignTaxation = calcForTaxation.Value
                            .NonAllowableExp = calcNonAllowExp.Value
                            .NonTaxableInc = calcNonTaxInc.Value
                            .NetDistAmount = calcNetDist.Value
                            .ExPrice = calcExPrice.Value
                            .CumPrice = calcCumPrice.Value
                            .NAVBeforeDistribution = calcNAVBeforeDist.Value
                            .NAVAfterDistribution = calcNAVAfterDist.Value
                            .WTHTaxRate = calcWTHTax.Value
                            .WTHTaxAmt = calcWTHTaxAmt.Value
                            .ReinvestUnit = 0
                            .WTHTaxUnit = calcWTHTaxUnit.Value
                            .UnitSplitFactor = calcUnitSplitFactor.Value
                            .Status = "A"
                            .StatusDesc = "A"
                            .LastKeyInBy = SecurityManager.CurrentUser.U_ID
                            .LastKeyInDate = FendarenServices.UtilityService.g_dtSysNow
                            .LastApprovedBy = SecurityManager.CurrentUser.U_ID
                            .LastApprovedDate = FendarenServices.UtilityService.g_dtSysNow

                        End With

                    Next
                    ' Sends the modified rows back through the same update call used for inserts.
                    FendarenServices.UnitPricingService.UpdateFundIncomeDistEvent(DTFundIncDist)
                    MessageBox.Show("Fund Income Distribution Event ID: " & cmbEventID.Text & " Saved.", MYLanguage.Str_Successful, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Me.Close()


                Else
                    ' Reached when the typed event ID is neither "N" nor found by the service; the
                    ' form stays open.
                    MsgBox("Event not found.", MsgBoxStyle.Critical, "Unable to save")

                End If


            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
