' Drives the event-declaration page of the income distribution control. Events of the chosen Ex
' Date are listed into gcGenIncDist with an added Select column, and a double-click copies the
' focused row into the editors. SaveEvent writes the editors back through RadarUTFService. The
' AutoCalc handlers chain through EditValueChanged, so one edited amount can ripple through the
' units, taxes, reinvestment and net figures. bCalc switches that chain and must be False while
' code fills the editors, or stored values get recomputed. Generate, Reset and Cancel send the
' ticked event IDs joined with '|' and append the server's messages to ListMessage.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Transactions.Transaction
Imports System.Transactions.TransactionScope
Imports Fendaren5.PresentationLogic
Imports FendarenServiceRef

Partial Public Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Setting Handled suppresses the editor's own spin, so the mouse wheel or the up and down keys
    ''' do not change the selected value.
    ''' </summary>
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As System.EventArgs) Handles BtnReset.Click
        Try
            ' Unticking chkNewEvent runs its CheckedChanged handler, which already calls
            ' Initialise; the explicit call below still clears the form when the box was already
            ' unticked and no change event fires.
            chkNewEvent.Checked = False
            Initialise()

            ' Clears error icons left on these three editors by an earlier failed validation.
            Call RemoveControlValidateError(cmbStockCode, calcDistPerUnit, calcGDistPerUnit)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            Dim ErrMsg As String = ""

            ' A zero net amount needs confirmation; answering No leaves the form untouched and
            ' saves nothing.
            If calcNetDist.Value = 0 Then
                If MsgBox("Net Distribution Amount 0. Continue to Save?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Validation") = MsgBoxResult.No Then Exit Sub
            End If

            ' SaveEvent returns False on failed validation or when a stored event is not found; on
            ' success ErrMsg holds the confirmation text shown below.
            If SaveEvent(ErrMsg) = True Then
                MessageBox.Show(ErrMsg, "Save Event Declaration", MessageBoxButtons.OK, MessageBoxIcon.Information)

                chkNewEvent.Checked = False
                Initialise()

                ' The list reloads for the Ex Date chosen on the generate page, not for the saved
                ' event's own Ex Date.
                Call ListEvent(dtpGenExDate.EditValue)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnList.Click
        Try
            ' Rebuilding the list also clears every tick in the Select column.
            Call ListEvent(dtpGenExDate.EditValue)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub gcGenIncDist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcGenIncDist.DoubleClick
        Try
            chkNewEvent.Checked = False
            ' With bCalc False the AutoCalc handlers return at once while fields are filled one by
            ' one; otherwise setting calcTotUnits below would rerun AutoCalc_CalcDist and
            ' overwrite the stored reinvestment amount loaded just before it.
            bCalc = False

            ' The decimal places for displayed units come from the RoundDecPoint setting; a value
            ' CInt cannot convert throws into the handler below.
            Dim imViewDigit As Integer = CInt(FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "RoundDecPoint", "").ToString.Trim)

            With gvGenIncDist
                cmbEventID.SetMyValue(.GetFocusedRowCellValue(gccEventID))
                txtDescription.Text = .GetFocusedRowCellValue(gccDescription)
                txtDistNo.Text = .GetFocusedRowCellValue(gccDistNo)
                CmbCashEPF.Text = .GetFocusedRowCellValue(gccCashEPF)
                cmbDistType.SetMyValue(.GetFocusedRowCellValue(gccDistType))
                cmbCompanyID.SetMyValue(.GetFocusedRowCellValue(gccCompanyID))
                ' LoadCmb gets the row's stock code as key; cmbStockCode.EditValue itself is
                ' assigned at the end of this block.
                LoadCmb(cmbStockCode, .GetFocusedRowCellValue(gccStockCode))
                dtpEntitlementDate.EditValue = .GetFocusedRowCellValue(gccEntitlementDate)
                dtpExDate.EditValue = .GetFocusedRowCellValue(gccExDate)
                dtpAccDate.EditValue = .GetFocusedRowCellValue(gccAccDate)
                dtpPayDate.EditValue = .GetFocusedRowCellValue(gccPaymentDate)
                calcDistPerUnit.Value = .GetFocusedRowCellValue(gccDistPerUnit)
                calcGDistPerUnit.Value = .GetFocusedRowCellValue(gccGDistPerUnit)
                calcTaxRate.Value = .GetFocusedRowCellValue(gccTaxRate)
                CalcWTHTax.Value = .GetFocusedRowCellValue(gccWTHTaxRate)
                CalcWTHTaxAmt.Value = .GetFocusedRowCellValue(gccWTHTaxAmt)
                calcWTHTaxUnit.Value = .GetFocusedRowCellValue(gccWTHTaxUnit)
                calcDivEqualization.Value = .GetFocusedRowCellValue(gccDivEqualization)
                calcTotDist.Value = .GetFocusedRowCellValue(gccTotDist)
                calcNAVBeforeDist.Value = .GetFocusedRowCellValue(gccNAVBeforeDist)
                calcNewUnitPrice.Value = .GetFocusedRowCellValue(gccNewUnitPrice)
                dtpReInvestDate.EditValue = .GetFocusedRowCellValue(gccReinvestDate)
                dtpReInvAccDate.EditValue = .GetFocusedRowCellValue(gccReInvAccDate)
                calcReinvestUnit.Value = .GetFocusedRowCellValue(gccReinvestUnit)
                calcReInvestAmt.Value = .GetFocusedRowCellValue(gccReinvestAmt)
                calcNetDist.Value = .GetFocusedRowCellValue(gccNetDistAmount)
                calcLocTaxation.Value = .GetFocusedRowCellValue(gccLocalTaxation)
                calcForTaxation.Value = .GetFocusedRowCellValue(gccForTaxation)
                calcTaxIncome.Value = .GetFocusedRowCellValue(gccTaxIncome)
                calcNonAllowExp.Value = .GetFocusedRowCellValue(gccNonAllowExp)
                calcNonTaxInc.Value = .GetFocusedRowCellValue(gccNonTaxableInc)
                txtStatus.Text = .GetFocusedRowCellValue(gccStatus)

                ' Away-from-zero rounding moves a midpoint away from zero: with two places, 10.125
                ' becomes 10.13, where the default banker's rounding would give 10.12.
                calcTotUnits.Value = Math.Round(.GetFocusedRowCellValue(gccTotalUnits), imViewDigit, MidpointRounding.AwayFromZero)
                cmbStockCode.EditValue = .GetFocusedRowCellValue(gccStockCode)

            End With

            ' Status N leaves every declaration field editable, R or S keeps only the reinvestment
            ' group editable, and any other status locks the declaration.
            If txtStatus.Text = "N" Then
                ControlsEnable(objNewEvent, True)

            ElseIf txtStatus.Text = "R" Or txtStatus.Text = "S" Then
                ' The declaration group is disabled before objReInv is enabled, so a control in
                ' both groups ends up enabled.
                ControlsEnable(objNewEvent, False)
                ControlsEnable(objReInv, True)
            Else
                ControlsEnable(objNewEvent, False)
            End If

            xtcEvent.SelectedTabPage = xtpDeclareEvent
            ' Re-enabled only after every field is loaded; the Catch below restores it too, so an
            ' error does not leave the auto-calculation switched off.
            bCalc = True

        Catch ex As Exception
            bCalc = True
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            Dim ErrMsg As String = ""

            ' The buttons stay disabled for the whole run so generation cannot be started twice.
            ' Both result branches re-enable them, and the Finally does so after an error too.
            ControlsEnable({btnGenerate, btnResetStatus, btnList}, False)
            ' False when no row is ticked or the service reports failure; then nothing is logged
            ' and the list is not refreshed.
            If GenerateIncomeDist(ErrMsg) = True Then

                If ErrMsg <> "" Then
                    ' The server text is split on ';' into list lines behind a time stamp and a
                    ' title: "E1 failed;E2 failed" adds the stamp, "Generate Income
                    ' Distribution::", "E1 failed" and "E2 failed", preceded by an empty line when
                    ' earlier messages exist.
                    ErrMsg = "[" & Date.Now & "];Generate Income Distribution::;" & ErrMsg
                    If ListMessage.Items.Count > 0 Then ErrMsg = ";" & ErrMsg
                    Dim strMessage() As String = ErrMsg.Split(";")
                    For Each itemMessage As String In strMessage
                        ListMessage.Items.Add(itemMessage.ToString())
                    Next
                End If

                MsgBox("Process Done!", MsgBoxStyle.Information, "Generate Income Distribution")
                ControlsEnable({btnGenerate, btnResetStatus, btnList}, True)

                Call ListEvent(dtpGenExDate.EditValue)
            Else
                ControlsEnable({btnGenerate, btnResetStatus, btnList}, True)
            End If

        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            ' Runs on every exit path, including caught errors and the early False return, so the
            ' three buttons are never left disabled.
            ControlsEnable({btnGenerate, btnResetStatus, btnList}, True)
        End Try
    End Sub
    Private Sub btnResetStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetStatus.Click
        Try
            Dim ResetErr As String = ""

            ' False when nothing is ticked or the service reports failure; unlike Generate, the
            ' buttons stay enabled during this call.
            If ResetIncomeDist(ResetErr) = True Then

                If ResetErr <> "" Then
                    ' Same log layout as Generate, under the title "Reversed Income
                    ' Distribution.::".
                    ResetErr = "[" & Date.Now & "];Reversed Income Distribution.::;" & ResetErr
                    If ListMessage.Items.Count > 0 Then ResetErr = ";" & ResetErr
                    Dim strMessage() As String = ResetErr.Split(";")
                    For Each itemMessage As String In strMessage
                        ListMessage.Items.Add(itemMessage.ToString())
                    Next
                End If

                MessageBox.Show("Reversal Done!", "Reset Income Distribution", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Call ListEvent(dtpGenExDate.EditValue)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Dim ErrMsg As String = ""
            Dim selectedEvents As String = ""

            ' Row handles 0 to RowCount - 1 are the rows the view currently shows, so a ticked row
            ' hidden by a grid filter is not sent; ticked E1 and E3 give "E1|E3".
            For intI As Integer = 0 To gvGenIncDist.RowCount - 1

                If gvGenIncDist.GetRowCellValue(intI, gccSelect) = True Then

                    If selectedEvents = "" Then
                        selectedEvents = gvGenIncDist.GetRowCellValue(intI, gccEventID)
                    Else
                        selectedEvents = selectedEvents + "|" & gvGenIncDist.GetRowCellValue(intI, gccEventID)
                    End If
                End If
            Next

            If selectedEvents = "" Then
                MessageBox.Show("No Record Selected!", "Cancel Income Distribution Event", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The server's messages come back in ErrMsg; the Done box below is shown whatever they
            ' say and points the user to the message list.
            FendarenServices.RadarUTFService.CancelIncomeDistEvent(selectedEvents, ErrMsg)

            If ErrMsg <> "" Then
                ' Same log layout as Generate, under the title "Cancel Income Distribution.::".
                ErrMsg = "[" & Date.Now & "];Cancel Income Distribution.::;" & ErrMsg
                If ListMessage.Items.Count > 0 Then ErrMsg = ";" & ErrMsg
                Dim strMessage() As String = ErrMsg.Split(";")
                For Each itemMessage As String In strMessage
                    ListMessage.Items.Add(itemMessage.ToString())
                Next
            End If

            MessageBox.Show("Done! Please refer Message(s) Box for Details.", "Cancel Income Distribution Event", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Call ListEvent(dtpGenExDate.EditValue)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnHolDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHolDetails.Click
        Try
            Dim imViewDigit As Integer = CInt(FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "RoundDecPoint", "").ToString.Trim)

            Dim FDetails As New FormUTFIncomeDistCumUnits

            ' The details form gets the current editor values, with total units rounded to the
            ' same RoundDecPoint places as when a row is loaded.
            Call FDetails.setCode(cmbEventID.EditValue, cmbStockCode.EditValue, dtpEntitlementDate.EditValue, dtpExDate.EditValue, dtpAccDate.EditValue, dtpReInvAccDate.EditValue, txtDistNo.Text, calcGDistPerUnit.Value, Math.Round(calcTotUnits.Value, imViewDigit, MidpointRounding.AwayFromZero), calcNewUnitPrice.Value, txtStatus.Text, calcTotDist.Value, calcTaxIncome.Value, calcLocTaxation.Value, calcForTaxation.Value, calcNonAllowExp.Value, calcNonTaxInc.Value, CalcWTHTax.Value, calcWTHTaxUnit.Value, CmbCashEPF.Text, cmbCompanyID.EditValue)
            ' Show is modeless, so this control stays usable while the details form is open.
            FDetails.Show()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub chkNewEvent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNewEvent.CheckedChanged
        Try
            If chkNewEvent.Checked = True Then
                Initialise()
                ' A new event is marked by status N and event ID "N", which SaveEvent and
                ' GetDistNo check to take a new run number and the next distribution number.
                txtStatus.Text = "N"
                cmbEventID.SetMyValue("N")
                ' Locked so the ID stays "N" for the new event.
                cmbEventID.Enabled = False
                ControlsEnable(objNewEvent, True)
            Else
                Initialise()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkReinvest_CheckedChanged(sender As Object, e As EventArgs) Handles chkReinvest.CheckedChanged
    End Sub
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        Dim objDt As DataTable
        Dim objDRow As Object

        Try

            objDt = New DataTable
            ' The grid's source is the table ListEvent bound, including its added Select column.
            objDt = gcGenIncDist.DataSource

            ' Every row of the table is set, including rows the view may hide.
            For Each objDRow In objDt.Rows
                objDRow("Select") = chkAll.Checked
            Next

            ' Rebinding makes the grid show the changed cell values.
            gcGenIncDist.DataSource = Nothing
            gcGenIncDist.DataSource = objDt

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbEventID_TextChanged(sender As Object, e As EventArgs) Handles cmbEventID.TextChanged

        Try
            ' Fires on each change of the event ID text, including changes made by code.
            Call LoadIncomeDistEvent()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub AutoCalc_TotalUnits(sender As Object, e As EventArgs) Handles CalcWTHTax.EditValueChanged, dtpEntitlementDate.EditValueChanged, cmbStockCode.EditValueChanged, CmbCashEPF.EditValueChanged, cmbCompanyID.EditValueChanged
        Dim dRate As Double = 0
        Dim dUnits As Double = 0
        Dim sSCType As String = ""

        Try
            ' Off while a stored row is being loaded by a double-click.
            If bCalc = False Then Exit Sub

            ' The stock's type decides the withholding rate: types in sWTHTaxStockType take
            ' dWTHTaxRate, others 0; an empty stock code skips this and keeps the current rate.
            If cmbStockCode.EditValue <> "" Then
                sSCType = FendarenServices.UtilityService.GetDesc("qUTFType", "aaUTFSecurityPdf", "qUTFLink", cmbStockCode.EditValue, "")
                If sWTHTaxStockType.Contains(sSCType) Then
                    ' CalcWTHTax is itself in this method's Handles list, so a changed rate
                    ' re-enters the method; the nested run sets the same rate, raises no further
                    ' change and does the unit lookup, which the outer run then repeats.
                    CalcWTHTax.Value = dWTHTaxRate
                Else
                    CalcWTHTax.Value = 0
                End If
            End If

            ' Stock, company, entitlement date and cash/EPF must all be filled before units are
            ' fetched; otherwise the units are left as they are.
            If cmbStockCode.EditValue <> "" And cmbCompanyID.EditValue <> "" And CStr(dtpEntitlementDate.EditValue) <> "" And CmbCashEPF.EditValue <> "" Then
                ' After the call dRate is taken as the total units and dUnits as the units subject
                ' to withholding tax, which count only while a withholding rate is set.
                FendarenServices.RadarUTFService.GetIncomeDistUnitbyStock(cmbStockCode.EditValue, dtpEntitlementDate.EditValue, "%%", calcDistPerUnit.Value, dRate, dUnits, CmbCashEPF.EditValue, cmbCompanyID.EditValue)
                calcTotUnits.Value = dRate

                If CalcWTHTax.Value <> 0 Then
                    calcWTHTaxUnit.Value = dUnits
                Else
                    calcWTHTaxUnit.Value = 0
                End If
                ' GetDistNo acts only for a new event.
                Call GetDistNo()
            Else
                Exit Sub
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub AutoCalc_calcLocTaxation(sender As Object, e As EventArgs) Handles calcTaxIncome.EditValueChanged, calcTaxRate.EditValueChanged
        Try
            If bCalc = False Then Exit Sub

            ' Rate 0.24 on taxable income 1,234.56 gives 296.2944, stored as 296.29; that change
            ' then drives AutoCalc_CalcDist and AutoCalc_NetDist.
            calcLocTaxation.Value = Math.Round(calcTaxRate.Value * calcTaxIncome.Value, 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub AutoCalc_CalcDist(sender As Object, e As EventArgs) Handles calcGDistPerUnit.EditValueChanged, calcTotUnits.EditValueChanged, calcForTaxation.EditValueChanged, calcLocTaxation.EditValueChanged, calcDistPerUnit.EditValueChanged
        Try
            If bCalc = False Then Exit Sub

            ' The rounded gross distribution less local and foreign tax: 0.05 per unit on 10,000
            ' units gives 500.00, less 60.00 and 10.00 leaves 430.00.
            calcReInvestAmt.Value = Math.Round(calcGDistPerUnit.Value * calcTotUnits.Value, 2, MidpointRounding.AwayFromZero) - calcLocTaxation.Value - calcForTaxation.Value

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub AutoCalc_ReInvestUnit(sender As Object, e As EventArgs) Handles calcReInvestAmt.EditValueChanged, calcNewUnitPrice.EditValueChanged
        Try
            If bCalc = False Then Exit Sub
            ' A zero price leaves the reinvested units as they were instead of dividing by zero.
            If calcNewUnitPrice.Value = 0 Then Exit Sub

            ' 430.00 at a new price of 1.25 gives 344.00 units; units are kept to two places here,
            ' not to the RoundDecPoint setting.
            calcReinvestUnit.Value = Math.Round(calcReInvestAmt.Value / calcNewUnitPrice.Value, 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub AutoCalc_WTHTaxAmount(sender As Object, e As EventArgs) Handles calcWTHTaxUnit.EditValueChanged, CalcWTHTax.EditValueChanged, calcGDistPerUnit.EditValueChanged
        Try
            If bCalc = False Then Exit Sub

            ' A zero rate returns early, leaving the withholding amount as it was.
            If CalcWTHTax.Value = 0 Then Exit Sub

            ' The gross amount is rounded before the rate is applied: 3,333 units at 0.0515 give
            ' 171.6495, rounded to 171.65, and a rate of 0.1 makes that 17.165, stored as 17.17.
            CalcWTHTaxAmt.Value = Math.Round(Math.Round(calcWTHTaxUnit.Value * calcGDistPerUnit.Value, 2, MidpointRounding.AwayFromZero) * CalcWTHTax.Value, 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Total distribution is the taxable income plus non-taxable income and equalisation, less the
    ''' non-allowable expenses; the net amount is that total less local, foreign and withholding tax.
    ''' For example, 1,000 + 200 + 50 - 30 gives 1,220.00, and less 20, 10 and 40 gives 1,150.00.
    ''' </summary>
    Private Sub AutoCalc_NetDist(sender As Object, e As EventArgs) Handles calcDivEqualization.EditValueChanged, calcNonAllowExp.EditValueChanged, calcNonTaxInc.EditValueChanged, CalcWTHTaxAmt.EditValueChanged, _
                                                                           calcTaxIncome.EditValueChanged, calcLocTaxation.EditValueChanged, calcForTaxation.EditValueChanged
        Try
            If bCalc = False Then Exit Sub

            ' calcTotDist is set first because the net line reads it back; it is in no Handles
            ' list, so its change starts no further calculation.
            calcTotDist.Value = Math.Round(calcTaxIncome.Value + calcNonTaxInc.Value + calcDivEqualization.Value - calcNonAllowExp.Value, 2, MidpointRounding.AwayFromZero)
            calcNetDist.Value = Math.Round(calcTotDist.Value - calcLocTaxation.Value - calcForTaxation.Value - CalcWTHTaxAmt.Value, 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The distribution number is a whole number, so only digits and editing keys get through.
    ''' </summary>
    Private Sub txtDistNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDistNo.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Clears the error icons of the event's validation rules for the controls given.
    ''' </summary>
    Private Sub RemoveControlValidateError(ByVal ParamArray v_objControl() As Object)
        Try
            For Each objControl As Object In v_objControl
                DxValidationEvent.RemoveControlError(objControl)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = "")
        Try
            ' The source is chosen by the control's Name, so a lookup whose name is not listed is
            ' left as it is.
            Select Case v_ObjCmb.Name
                Case "cmbStockCode", "cmbManualStockCode", "cmbDailyStockCode"
                    ModClientUtility.QuickCMBLoad("UTFSECURITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbDistType"
                    ModClientUtility.QuickCMBLoad("UTFATTRIBUTESDF", v_ObjCmb, v_sKey, "AttributeCode = 'DistType'", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbCompanyID"
                    ModClientUtility.QuickCMBLoad("COMPANYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "cmbEventID", "cmbManualEventID"
                    ' The events of the Ex Date chosen on the same page.
                    Dim dtEvent As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistEventDataTable = FendarenServices.RadarUTFService.GetIncomeDistEventByExDate(IIf(v_ObjCmb Is cmbEventID, dtpGenExDate.EditValue, dtpManualExDate.EditValue))
                    ModClientUtility.SetCMB(v_ObjCmb, dtEvent, "qEventID|qStockCode|Description", "Event ID|Stock Code|Description", "100|100|200", 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Ellipsis loads the list with no key and opens it; Delete clears the value. sender is
            ' late-bound and must be a LookUpEdit for LoadCmb to accept it.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender)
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

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Text not found in the list reloads the lookup with that text as key and reopens it.
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.Text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Lists the events of the Ex Date given, each with an unticked Select box for Generate, Reset
    ''' and Cancel.
    ''' </summary>
    Private Sub ListEvent(ByVal v_dtExDate As Date)
        Try
            Dim dtEvent As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistEventDataTable = FendarenServices.RadarUTFService.GetIncomeDistEventByExDate(v_dtExDate)
            ' The Select column exists on the client only, and every row starts unticked, so each
            ' relisting clears earlier ticks.
            dtEvent.Columns.Add("Select", GetType(Boolean))
            For Each dr As DataRow In dtEvent.Rows
                dr("Select") = False
            Next
            gcGenIncDist.DataSource = dtEvent
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A new event (ID "N") takes the next distribution number of its stock.
    ''' </summary>
    Private Sub GetDistNo()
        Try
            ' Stored events keep their own distribution number.
            If cmbEventID.Text <> "N" Then Exit Sub

            Dim iDistNo As Integer = 0
            Dim dtEvent As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistEventDataTable = FendarenServices.RadarUTFService.GetIncomeDistEventByStock(cmbStockCode.EditValue)
            For Each dr As DataRow In dtEvent.Rows
                ' Non-numeric numbers are skipped: stored 1, 3 and "A" give 4, and a stock with no
                ' events gives 1.
                If IsNumeric(dr("DistNo").ToString) AndAlso CInt(dr("DistNo")) > iDistNo Then iDistNo = CInt(dr("DistNo"))
            Next
            txtDistNo.Text = CStr(iDistNo + 1)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Saves the declared event: a new one (ID "N") under a new event ID, a stored one over its row.
    ''' On success r_sMsg holds the message shown to the user.
    ''' </summary>
    Private Function SaveEvent(ByRef r_sMsg As String) As Boolean
        ' On failed validation r_sMsg stays unset and btnSave_Click shows no message box.
        If Not DxValidationEvent.Validate() Then Return False

        Dim dtEvent As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistEventDataTable
        Dim drEvent As RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistEventRow
        If cmbEventID.Text = "N" Then
            dtEvent = New RS_RadarUTF.DsProUTFFo.aaUTFIncomeDistEventDataTable
            drEvent = dtEvent.NewaaUTFIncomeDistEventRow
            drEvent.qEventID = FendarenServices.UtilityService.GetFendarenRunNo("UID")
        Else
            dtEvent = FendarenServices.RadarUTFService.GetIncomeDistEventByID(cmbEventID.Text)
            ' An ID with no stored row stops the save with a warning instead of creating a row.
            If dtEvent.Rows.Count = 0 Then
                MessageBox.Show("Event " & cmbEventID.Text & " not found.", "Save Event Declaration", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            drEvent = dtEvent(0)
        End If

        With drEvent
            .qStockCode = cmbStockCode.EditValue
            .Description = txtDescription.Text
            .DistType = cmbDistType.EditValue
            .qCompanyID = cmbCompanyID.EditValue
            .DistNo = txtDistNo.Text
            .CashEPF = CmbCashEPF.Text
            .EntitlementDate = dtpEntitlementDate.EditValue
            .ExDate = dtpExDate.EditValue
            .AccDate = dtpAccDate.EditValue
            .PaymentDate = dtpPayDate.EditValue
            .ReInvestDate = dtpReInvestDate.EditValue
            .ReInvAccDate = dtpReInvAccDate.EditValue
            .DistributionPerUnit = calcDistPerUnit.Value
            .GrossDistPerUnit = calcGDistPerUnit.Value
            .TaxRate = calcTaxRate.Value
            .WTHTaxRate = CalcWTHTax.Value
            .DividendEqualization = calcDivEqualization.Value
            .TotalDistribution = calcTotDist.Value
            .NAVBeforeDistribution = calcNAVBeforeDist.Value
            .NewUnitPrice = calcNewUnitPrice.Value
            .TaxableIncome = calcTaxIncome.Value
            .NonAllowableExp = calcNonAllowExp.Value
            .NetDistAmount = calcNetDist.Value
            .NonTaxableInc = calcNonTaxInc.Value
            .LocalTaxation = calcLocTaxation.Value
            .ForeignTaxation = calcForTaxation.Value
            .Status = txtStatus.Text
            .ReinvestAmt = calcReInvestAmt.Value
            .TotalUnits = calcTotUnits.Value
            .ReinvestUnit = calcReinvestUnit.Value
            .WTHTaxUnit = calcWTHTaxUnit.Value
            .WTHTaxAmt = CalcWTHTaxAmt.Value
        End With
        ' Only a new row is still detached; a stored row already belongs to dtEvent and adding it
        ' again would throw.
        If drEvent.RowState = DataRowState.Detached Then dtEvent.Rows.Add(drEvent)

        ' An error from the service goes up to btnSave_Click's handler, so r_sMsg stays unset and
        ' the form is not reset.
        FendarenServices.RadarUTFService.UpdateIncomeDistEvent(dtEvent)
        r_sMsg = "Event " & drEvent.qEventID & " saved."
        Return True
    End Function

    ''' <summary>The event IDs of the ticked rows of the list, joined with '|'.</summary>
    Private Function SelectedEvents() As String
        Dim sEvents As String = ""
        For intI As Integer = 0 To gvGenIncDist.RowCount - 1
            If gvGenIncDist.GetRowCellValue(intI, gccSelect) = True Then
                ' Ticked E1 and E3 give "E1|E3"; IIf adds the separator only after the first ID.
                sEvents = IIf(sEvents = "", "", sEvents & "|") & gvGenIncDist.GetRowCellValue(intI, gccEventID)
            End If
        Next
        Return sEvents
    End Function

    ''' <summary>
    ''' Generates the income distribution of the ticked events; r_sErrMsg carries the server's
    ''' messages. False when nothing is ticked.
    ''' </summary>
    Private Function GenerateIncomeDist(ByRef r_sErrMsg As String) As Boolean
        Dim sEvents As String = SelectedEvents()
        If sEvents = "" Then
            MessageBox.Show("No Record Selected!", "Generate Income Distribution", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return FendarenServices.RadarUTFService.GenerateIncomeDist(sEvents, r_sErrMsg)
    End Function

    ''' <summary>
    ''' Reverses the generated income distribution of the ticked events; r_sErrMsg carries the
    ''' server's messages. False when nothing is ticked.
    ''' </summary>
    Private Function ResetIncomeDist(ByRef r_sErrMsg As String) As Boolean
        Dim sEvents As String = SelectedEvents()
        If sEvents = "" Then
            MessageBox.Show("No Record Selected!", "Reset Income Distribution", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return FendarenServices.RadarUTFService.ResetIncomeDist(sEvents, r_sErrMsg)
    End Function

End Class
