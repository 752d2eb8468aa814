' Runs the enquiry-side actions of the deal entry control: it sends the grid's order table to the
' remote UTF service as a save, reverse or cancel, exports the grid to Excel, and keeps the
' redemption and upfront-charge inputs consistent with each other. The save handler takes its
' action code from the action selector and, on success, clears and reloads the grid through
' LoadOrder. The charge handlers share the bCalc and reCalOnOff flags with CalcCharges, so that
' the rate and amount editors do not keep updating each other. Every handler passes its exceptions
' to the "PresentationPolicy" exception policy and rethrows when the policy asks for it.
Imports FendarenServiceRef.FendarenServices.RadarUTFService
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Public Class UCRPUTFDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub btnESave_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnESave.Click
        Try

            Dim msgCode As String = ""
            Dim msgDesc As String = ""

            ' Nothing is sent unless the user confirms. After each service call, msgDesc is
            ' checked for a message from the service, and a generic text is shown when it is
            ' empty.
            If MsgBox("Are you sure to continue? ", MsgBoxStyle.YesNo, "Are you sure?") = MsgBoxResult.Yes Then
                ShowWaitForm(True)

                '0 - Save
                '1 - Reverse
                '2 - Cancel


                Select Case ceActionType.SelectedIndex
                    ' The selector index is passed to EditOrReverseUTFTran unchanged as the action
                    ' code (0 save, 1 reverse, 2 cancel).
                    Case 0 'Save
                        Dim dtSave As New DataTable
                        dtSave.TableName = "Save"
                        ' What is sent is the grid's own bound table; this assignment replaces the
                        ' newly created table and the name set on it.
                        dtSave = gcOrderList.DataSource

                        If Not FendarenServiceRef.FendarenServices.RadarUTFService.EditOrReverseUTFTran(dtSave, deAccBackDated.EditValue, 0, ceReturnUpFrChar.Checked, msgCode, msgDesc) Then
                            ' The wait form is closed before any message box so the dialog is not
                            ' left underneath it.
                            ShowWaitForm(False)
                            If msgDesc <> "" Then
                                MessageBox.Show(msgDesc, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Else
                                MessageBox.Show("Reversal failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                        Else
                            ShowWaitForm(False)
                            MessageBox.Show("Done", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' The data source is cleared first so that LoadOrder rebinds the grid
                            ' from fresh data rather than leaving the submitted rows in place.
                            gcOrderList.DataSource = Nothing
                            LoadOrder()
                        End If
                    Case 1 'Reverse
                        Dim dtReverse As New DataTable
                        dtReverse.TableName = "Reverse"
                        dtReverse = gcOrderList.DataSource

                        If Not FendarenServiceRef.FendarenServices.RadarUTFService.EditOrReverseUTFTran(dtReverse, deAccBackDated.EditValue, 1, ceReturnUpFrChar.Checked, msgCode, msgDesc) Then
                            ShowWaitForm(False)
                            If msgDesc <> "" Then
                                MessageBox.Show(msgDesc, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Else
                                MessageBox.Show("Reversal failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                        Else
                            ShowWaitForm(False)
                            MessageBox.Show("Done", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            gcOrderList.DataSource = Nothing
                            LoadOrder()
                        End If
                    Case 2 'Cancel
                        Dim dtReverse As New DataTable
                        dtReverse.TableName = "Cancel"
                        dtReverse = gcOrderList.DataSource

                        If Not FendarenServiceRef.FendarenServices.RadarUTFService.EditOrReverseUTFTran(dtReverse, deAccBackDated.EditValue, 2, ceReturnUpFrChar.Checked, msgCode, msgDesc) Then
                            ShowWaitForm(False)
                            If msgDesc <> "" Then
                                MessageBox.Show(msgDesc, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Else
                                MessageBox.Show("Cancellation failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                        Else
                            ShowWaitForm(False)
                            MessageBox.Show("Done", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            gcOrderList.DataSource = Nothing
                            LoadOrder()
                        End If
                End Select
            End If
        Catch ex As Exception
            ' Closes the wait form here so that a failure inside the service call does not leave
            ' it on screen.
            ShowWaitForm(False)
            ' When the policy returns True, a bare Throw rethrows the original exception with its
            ' stack trace intact.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub calcUpfChargeRate_EditValueChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles calcUpfChargeRate.EditValueChanged
        Try
            ' bCalc is False while calcUpfChargeAmt_EditValueChanged writes the rate from code, so
            ' that write does not lead back into CalcCharges.
            If bCalc Then
                Call CalcCharges(True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnExcel_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try

            Dim dlg As New SaveFileDialog()
            dlg.Filter = "Excel file|*.xls"

            ' If the dialog is cancelled, FileName stays empty on this new dialog and nothing is
            ' exported.
            dlg.ShowDialog()
            If dlg.FileName <> "" Then
                gcOrderList.ExportToXls(dlg.FileName)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkFullRedeem_CheckedChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles chkFullRedeem.CheckedChanged
        Try
            ' Both inputs are reset whenever the box is toggled, whether it is being checked or
            ' unchecked.
            calcOrderUnits.Value = 0
            calcGrossProceed.Value = 0
            If Me.chkFullRedeem.Checked Then
                ' Full redemption is blocked only when units and value are both zero; for example,
                ' 0 units with a value of 500 passes.
                If dCheckTotalUnit = 0 And dCheckTotalValue = 0 Then
                    MessageBox.Show("Total Units and Value available is 0!", "Validation Failed!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Unchecking here raises this handler again, which takes the Else branch and
                    ' re-enables the inputs for the current invest mode.
                    Me.chkFullRedeem.Checked = False
                    Exit Sub
                End If
                Me.calcOrderUnits.Enabled = False
                Me.calcGrossProceed.Enabled = False
            Else
                ' Index 0 makes gross proceeds the editable input; any other index makes units
                ' editable. This matches RGInvestMode_SelectedIndexChanged.
                If RGInvestMode.SelectedIndex = 0 Then
                    Me.calcOrderUnits.Enabled = False
                    Me.calcGrossProceed.Enabled = True
                Else
                    Me.calcOrderUnits.Enabled = True
                    Me.calcGrossProceed.Enabled = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub calcUpfChargeAmt_EditValueChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles calcUpfChargeAmt.EditValueChanged
        Try

            ' The derived rate is only written back while reCalOnOff is set. bCalc is turned off
            ' for the duration so that the rate change does not start a charge recalculation.
            If reCalOnOff Then
                bCalc = False
                dUpFrontAmount = calcUpfChargeAmt.Value
                ' The typed amount is stored before CalcOthers runs, and the rate below is then
                ' computed from dGrossProceed as it stands after that call.
                CalcOthers()

                If iUpfrCalMethod = 0 Then

                    ' Method 0 takes the charge as a share of gross proceeds: 250 / 10000 gives
                    ' 0.025. A zero gross gives 0, and the absolute value is used.
                    calcUpfChargeRate.Value = IIf(dGrossProceed = 0, 0, Math.Abs(Math.Round(dUpFrontAmount / dGrossProceed, 4, MidpointRounding.AwayFromZero)))

                Else

                    ' Other methods take the charge as a mark-up on the net: 10000 / (10000 - 250)
                    ' - 1 = 0.025641, which rounds to 0.0256 at four places, away from zero. A
                    ' zero net gives 0.
                    calcUpfChargeRate.Value = IIf(dGrossProceed - dUpFrontAmount = 0, 0, Math.Round(dGrossProceed / (dGrossProceed - dUpFrontAmount) - 1, 4, MidpointRounding.AwayFromZero))

                End If

                bCalc = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RGInvestMode_SelectedIndexChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles RGInvestMode.SelectedIndexChanged
        Try
            ' Sender is read late-bound. Index 0 switches to gross-proceeds entry and clears
            ' units; any other index switches to units entry and clears both editors. Both paths
            ' then recalculate the charges.
            If Sender.selectedindex = 0 Then
                Me.calcGrossProceed.Enabled = True
                Me.calcOrderUnits.Enabled = False
                dOrderUnit = 0
                calcOrderUnits.Value = 0

                Call CalcCharges(False)
            Else
                Me.calcOrderUnits.Enabled = True
                Me.calcGrossProceed.Enabled = False
                dGrossProceed = 0
                calcOrderUnits.Value = 0
                calcGrossProceed.Value = 0

                Call CalcCharges(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvOrderList_RowStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Try

            ' Rows with Remark "N" are shaded azure and rows with "E" yellow; every other row
            ' keeps the default appearance.
            If gvOrderList.GetRowCellValue(e.RowHandle, "Remark") = "N" Then
                e.Appearance.BackColor = Color.Azure
            ElseIf gvOrderList.GetRowCellValue(e.RowHandle, "Remark") = "E" Then
                e.Appearance.BackColor = Color.Yellow
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvOrderList_CustomRowCellEdit(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs) Handles gvOrderList.CustomRowCellEdit
        Try
            ' Only the qCPCode and qBankAccNo columns receive the combo editors; every other
            ' column keeps the editor the grid assigns by default.
            Select Case e.Column.FieldName
                Case "qCPCode"
                    e.RepositoryItem = cmbgCPCode
                Case "qBankAccNo"
                    e.RepositoryItem = cmbgBankAcc
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
