Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Transactions.Transaction
Imports System.Transactions.TransactionScope
Imports Fendaren5.PresentationLogic
Imports FendarenServiceRef

Partial Public Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        Try
            ' Marking the spin as handled stops the mouse wheel and arrow keys from changing the
            ' combo value.
            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As System.EventArgs) Handles BtnReset.Click
        Try
            ' If the box was checked, unchecking it already runs Initialise through
            ' chkNewEvent_CheckedChanged, so Initialise runs twice.
            chkNewEvent.Checked = False
            Initialise()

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

            ' A zero net distribution needs confirmation, and answering No saves nothing.
            If calcNetDist.Value = 0 Then
                If MsgBox("Net Distribution Amount 0. Continue to Save?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Validation") = MsgBoxResult.No Then Exit Sub
            End If

            ' On success, ErrMsg carries the message shown to the user.
            If SaveEvent(ErrMsg) = True Then
                MessageBox.Show(ErrMsg, "Save Event Declaration", MessageBoxButtons.OK, MessageBoxIcon.Information)

                chkNewEvent.Checked = False
                Initialise()

                ' The list is refreshed using the Ex Date filter from the list tab.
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
            bCalc = False

            Dim imViewDigit As Integer = CInt(FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "RoundDecPoint", "").ToString.Trim)

            With gvGenIncDist
                cmbEventID.SetMyValue(.GetFocusedRowCellValue(gccEventID))
                txtDescription.Text = .GetFocusedRowCellValue(gccDescription)
                txtDistNo.Text = .GetFocusedRowCellValue(gccDistNo)
                CmbCashEPF.Text = .GetFocusedRowCellValue(gccCashEPF)
                cmbDistType.SetMyValue(.GetFocusedRowCellValue(gccDistType))
                cmbCompanyID.SetMyValue(.GetFocusedRowCellValue(gccCompanyID))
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

                calcTotUnits.Value = Math.Round(.GetFocusedRowCellValue(gccTotalUnits), imViewDigit, MidpointRounding.AwayFromZero)
                cmbStockCode.EditValue = .GetFocusedRowCellValue(gccStockCode)

            End With

            ' Status N reopens every new-event field. R or S allows only the reinvestment fields.
            ' Any other status leaves the event read-only.
            If txtStatus.Text = "N" Then
                ControlsEnable(objNewEvent, True)

            ElseIf txtStatus.Text = "R" Or txtStatus.Text = "S" Then
                ControlsEnable(objNewEvent, False)
                ControlsEnable(objReInv, True)
            Else
                ControlsEnable(objNewEvent, False)
            End If

            xtcEvent.SelectedTabPage = xtpDeclareEvent
            bCalc = True

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            Dim ErrMsg As String = ""

            ' The buttons stay disabled for the whole run so generation cannot be started twice.
            ' Both result branches re-enable them.
            ControlsEnable(btnGenerate, btnResetStatus, btnList, False)
            If GenerateIncomeDist(ErrMsg) = True Then

                If ErrMsg <> "" Then
                    ' Segments separated by ';' become separate list lines: a timestamp, a header,
                    ' then the details. The leading ';' adds a blank separator line when the list
                    ' already has entries.
                    ErrMsg = "[" & Date.Now & "];Generate Income Distribution::;" & ErrMsg
                    If ListMessage.Items.Count > 0 Then ErrMsg = ";" & ErrMsg
                    Dim strMessage() As String = ErrMsg.Split(";")
                    For Each itemMessage As String In strMessage
                        ListMessage.Items.Add(itemMessage.ToString())
                    Next
                End If

                MsgBox("Process Done!", MsgBoxStyle.Information, "Generate Income Distribution")
                ControlsEnable(btnGenerate, btnResetStatus, btnList, True)

                Call ListEvent(dtpGenExDate.EditValue)
            Else
                ControlsEnable(btnGenerate, btnResetStatus, btnList, True)
            End If

        Catch ex As SqlException
            ' SQL errors are shown directly rather than passed to the exception policy.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnResetStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetStatus.Click
        Try
            Dim ResetErr As String = ""

            If ResetIncomeDist(ResetErr) = True Then

                If ResetErr <> "" Then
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

            ' Event IDs of ticked rows are joined with '|', for example "E1|E2", which is the
            ' format passed to CancelIncomeDistEvent.
            For intI As Integer = 0 To gvGenIncDist.RowCount - 1

                If gvGenIncDist.GetRowCellValue(intI, gccSelect) = True Then

                    If selectedEvents = "" Then
                        selectedEvents = gvGenIncDist.GetRowCellValue(intI, gccEventID)
                    Else
                        selectedEvents = selectedEvents + "|" & gvGenIncDist.GetRowCellValue(intI, gccEventID)
                    End If
                End If
            Next

            ' With nothing ticked, the cancel service is never called.
            If selectedEvents = "" Then
                MessageBox.Show("No Record Selected!", "Cancel Income Distribution Event", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            FendarenServices.RadarUTFService.CancelIncomeDistEvent(selectedEvents, ErrMsg)

            If ErrMsg <> "" Then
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

            Call FDetails.setCode(cmbEventID.EditValue, cmbStockCode.EditValue, dtpEntitlementDate.EditValue, dtpExDate.EditValue, dtpAccDate.EditValue, dtpReInvAccDate.EditValue, txtDistNo.Text, calcGDistPerUnit.Value, Math.Round(calcTotUnits.Value, imViewDigit, MidpointRounding.AwayFromZero), calcNewUnitPrice.Value, txtStatus.Text, calcTotDist.Value, calcTaxIncome.Value, calcLocTaxation.Value, calcForTaxation.Value, calcNonAllowExp.Value, calcNonTaxInc.Value, CalcWTHTax.Value, calcWTHTaxUnit.Value, CmbCashEPF.Text, cmbCompanyID.EditValue)
            FDetails.Show()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub chkNewEvent_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNewEvent.CheckedChanged
        Try
            ' A new event uses the placeholder ID "N" with status N. The ID combo is locked so the
            ' placeholder cannot be edited.
            If chkNewEvent.Checked = True Then
                Initialise()
                txtStatus.Text = "N"
                cmbEventID.SetMyValue("N")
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
            ' The grid's DataSource must be a DataTable with a "Select" column; the empty table
            ' created above is discarded.
            objDt = gcGenIncDist.DataSource

            For Each objDRow In objDt.Rows
                objDRow("Select") = chkAll.Checked
            Next

            ' Unbinding and rebinding makes the grid show the changed Select values.
            gcGenIncDist.DataSource = Nothing
            gcGenIncDist.DataSource = objDt

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' This runs on every text change, not only on validation, so each keystroke reloads the event.
    ''' </summary>
    Private Sub CmbEventID_Validated(sender As Object, e As EventArgs) Handles cmbEventID.TextChanged

        Try
            Call LoadIncomeDistEvent()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Assigning CalcWTHTax below raises this handler again and also AutoCalc_WTHTaxAmount,
    ''' whenever the value actually changes.
    ''' </summary>
    Private Sub AutoCalc_TotalUnits(sender As Object, e As EventArgs) Handles CalcWTHTax.EditValueChanged, dtpEntitlementDate.EditValueChanged, cmbStockCode.EditValueChanged, CmbCashEPF.EditValueChanged, cmbCompanyID.EditValueChanged
        Dim dRate As Double = 0
        Dim dUnits As Double = 0
        Dim sSCType As String = ""

        Try
            ' This gate keeps grid loading from triggering service calls and recalculation.
            If bCalc = False Then Exit Sub

            If cmbStockCode.EditValue <> "" Then
                sSCType = FendarenServices.UtilityService.GetDesc("qUTFType", "aaUTFSecurityPdf", "qUTFLink", cmbStockCode.EditValue, "")
                ' The withholding rate applies only when the security type from aaUTFSecurityPdf
                ' is in sWTHTaxStockType. Otherwise the rate becomes 0.
                If sWTHTaxStockType.Contains(sSCType) Then
                    CalcWTHTax.Value = dWTHTaxRate
                Else
                    CalcWTHTax.Value = 0
                End If
            End If

            ' The service call runs only when all four inputs are filled. If any is blank, the
            ' current units stay unchanged.
            If cmbStockCode.EditValue <> "" And cmbCompanyID.EditValue <> "" And CStr(dtpEntitlementDate.EditValue) <> "" And CmbCashEPF.EditValue <> "" Then
                FendarenServices.RadarUTFService.GetIncomeDistUnitbyStock(cmbStockCode.EditValue, dtpEntitlementDate.EditValue, "%%", calcDistPerUnit.Value, dRate, dUnits, CmbCashEPF.EditValue, cmbCompanyID.EditValue)
                ' The value returned in dRate is what fills the total units field.
                calcTotUnits.Value = dRate

                ' Withholding units are kept only while a withholding rate is set, so a zero rate
                ' also zeroes the units.
                If CalcWTHTax.Value <> 0 Then
                    calcWTHTaxUnit.Value = dUnits
                Else
                    calcWTHTaxUnit.Value = 0
                End If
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

            ' The rate is used directly as a multiplier, so it is a fraction. For example, 0.24 ×
            ' 1,000.55 = 240.132, which rounds to 240.13. Setting calcLocTaxation then fires
            ' AutoCalc_CalcDist and, through it, AutoCalc_ReInvestUnit.
            calcLocTaxation.Value = Math.Round(calcTaxRate.Value * calcTaxIncome.Value, 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub AutoCalc_CalcDist(sender As Object, e As EventArgs) Handles calcGDistPerUnit.EditValueChanged, calcTotUnits.EditValueChanged, calcForTaxation.EditValueChanged, calcLocTaxation.EditValueChanged, calcDistPerUnit.EditValueChanged
        Try
            If bCalc = False Then Exit Sub

            ' The gross amount is rounded to 2 places before both taxes are subtracted. For
            ' example, 0.0525 × 10,000.50 = 525.02625, which rounds to 525.03; minus 100.00 local
            ' and 20.00 foreign gives 405.03.
            calcReInvestAmt.Value = Math.Round(calcGDistPerUnit.Value * calcTotUnits.Value, 2, MidpointRounding.AwayFromZero) - calcLocTaxation.Value - calcForTaxation.Value

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub AutoCalc_ReInvestUnit(sender As Object, e As EventArgs) Handles calcReInvestAmt.EditValueChanged, calcNewUnitPrice.EditValueChanged
        Try
            If bCalc = False Then Exit Sub
            ' A zero price would cause division by zero, so the previous reinvest units are kept
            ' instead.
            If calcNewUnitPrice.Value = 0 Then Exit Sub

            ' For example, 405.03 / 1.25 = 324.024, which rounds to 324.02 units.
            calcReinvestUnit.Value = Math.Round(calcReInvestAmt.Value / calcNewUnitPrice.Value, 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' calcGDistPerUnit also drives AutoCalc_CalcDist, so one edit updates both the reinvest amount
    ''' and the withholding amount.
    ''' </summary>
    Private Sub AutoCalc_WTHTaxAmount(sender As Object, e As EventArgs) Handles calcWTHTaxUnit.EditValueChanged, CalcWTHTax.EditValueChanged, calcGDistPerUnit.EditValueChanged
        Try
            If bCalc = False Then Exit Sub

            ' A zero rate leaves the existing withholding amount as it is, not reset to 0.
            If CalcWTHTax.Value = 0 Then Exit Sub

            ' Two roundings happen here. Gross is rounded to 2 places first, then rounded again
            ' after the rate. For example, 1,000 units × 0.0525 = 52.50, and 52.50 × 0.10 = 5.25.
            CalcWTHTaxAmt.Value = Math.Round(Math.Round(calcWTHTaxUnit.Value * calcGDistPerUnit.Value, 2, MidpointRounding.AwayFromZero) * CalcWTHTax.Value, 2, MidpointRounding.AwayFromZero)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
