' Supports two agent payment workflows on this control: paying agents from the commission summary
' grid, and listing, reversing or re-referencing payment transactions already made. On save, the
' rows picked in gcAgentCommSum are compared with a fresh server summary, and the save stops if
' any of them differ. Edit events on bgvSum keep TaxAmt and NetAmtPayable in step with the gross
' amount. On the list side, the grid selection is copied into the Select column of DT, and
' GetSelectedPaymentRows reads that column to build the table sent for reversal or update.
' _isSaving is set during those operations, and the selection handler does nothing while it is
' set.
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraEditors.Text
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFCP
Imports Microsoft.VisualBasic.PowerPacks
Imports DevExpress.Data
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Public Class UcRAGAgentPayment
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Agent Payment Processing"

    ''' <summary>
    ''' Only rows that are ticked and have a nonzero net amount are paid. A ticked row with
    ''' NetAmtPayable of 0 is silently left out.
    ''' </summary>
    Private Sub SaveAgentPayment()
        Try
            Dim DTSumX As DataTable = gcAgentCommSum.DataSource
            Dim DTPayable As DataTable = GetSelectedRows(DTSumX, "Select=True AND NetAmtPayable <> 0")

            ' Returning here still runs the Finally block, so the wait form is closed and
            ' Initialise resets the screen even when nothing was selected.
            If DTPayable.Rows.Count = 0 Then
                MsgBox("No Payable Record Selected!", MsgBoxStyle.Information, "No Record")
                Return
            End If

            ShowWaitForm(True)

            ' Compares every column of the payable rows with the current agent summary. This
            ' catches amounts that changed on the server after the grid was loaded.
            Dim DTDifferent As DataTable = GetRowsNotInDatabase_FullCompare(DTPayable, GetCurrentAgentSummary)

            ' If even one row differs, the whole save is abandoned. The user is shown the
            ' differing rows and must reload before trying again.
            If DTDifferent.Rows.Count > 0 Then
                Using frm As New FormRAGAgentPaymentDifference(DTDifferent)
                    frm.ShowDialog()
                End Using

                MsgBox("The Agent Payment Amount for the following records has changed and is no longer aligned with the latest system data." & vbCrLf & vbCrLf &
                       "To prevent incorrect payments, the system has stopped the save process for the affected agents." & vbCrLf & vbCrLf &
                       "Please reload the record to retrieve the latest data before saving again.", MsgBoxStyle.Exclamation, "Agent Payment Out of Sync")

                Return
            End If

            ' To reach this point DTDifferent must have no rows, because any difference has
            ' already returned above.
            Dim DTSave As DataTable = FilterOutDiffRows(DTPayable, DTDifferent, "qAgentCode")

            SetWaitFormText("Save Agent Payment", "Saving Agent Payment.")

            ' The grid's "ALL" choice is sent to the service as "%%". Any other asset class is
            ' passed through unchanged, and the same mapping is used for the details form and the
            ' transaction list.
            Dim sAssetClass As String = If(cmbComAssetClass.EditValue = "ALL", "%%", cmbComAssetClass.EditValue)
            FendarenServices.SDFCPService.AddAgentPayment(DTSave, dtpPayDate.EditValue, sAssetClass, rdgBusinessType.EditValue)

            MsgBox("Agent Payment Done!", vbOKOnly + vbInformation, "Agent Payment Completed")
            ' The snapshot is reset only after a successful save. A failed save leaves it as it
            ' was.
            ResetSnapshot()
        Catch ex As Exception
            ' The exception policy decides whether the error is rethrown or only handled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
            Initialise()
        End Try
    End Sub

    Private Sub btnList_Click(sender As Object, e As EventArgs) Handles btnList.Click
        Try
            LoadAgentAccDetails()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            SaveAgentPayment()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        Try
            ' Rows whose select flag is 0 are skipped. Every other row, including those flagged
            ' -1, receives the check box state.
            For i As Integer = 0 To bgvSum.RowCount - 1
                If Not bgvSum.GetRowCellValue(i, gccSelectFlag) = 0 Then
                    bgvSum.SetRowCellValue(i, gccSSelect, chkAll.CheckState)
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The editor is built only for the three bank account columns. It is rebuilt on every edit and
    ''' filled with the accounts of the agent in the focused row, so each row offers only its own
    ''' agent's accounts.
    ''' </summary>
    Private Sub bgvSum_CustomRowCellEditForEditing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles bgvSum.CustomRowCellEditForEditing
        Try
            If e.Column.FieldName = "BankAccNo1" Or e.Column.FieldName = "BankAccNo2" Or e.Column.FieldName = "BankAccNo3" Then
                cmbBankAcc = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
                cmbBankAcc.Name = "cmbBankAcc"
                gcAgentCommSum.RepositoryItems.Remove(cmbBankAcc)

                LoadCmb(cmbBankAcc, bgvSum.GetFocusedRowCellValue(gccSAgentCode))

                e.RepositoryItem = cmbBankAcc
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub bgvSum_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles bgvSum.CellValueChanged
        ' Row handles follow the grid's sort and grouping order. The handle is mapped to the
        ' underlying DataTable index so the correct data row is updated.
        Dim intRowIndex As Integer = bgvSum.GetDataSourceRowIndex(e.RowHandle)

        DTSum = gcAgentCommSum.DataSource

        ' A typed tax overrides the computed one. Net is gross minus tax, and a blank tax counts
        ' as 0.
        If e.Column.FieldName = "TaxAmt" Then
            DTSum.Rows(intRowIndex).Item("NetAmtPayable") = DTSum.Rows(intRowIndex).Item("GrossAmtPayable") - If(IsDBNull(DTSum.Rows(intRowIndex).Item("TaxAmt")), 0, DTSum.Rows(intRowIndex).Item("TaxAmt"))
        End If

        If e.Column.FieldName = "WTHRate" Then
            ' The rate is used as a fraction of gross, not as a percentage. For example, gross
            ' 1000 with rate 0.1 gives TaxAmt 100.00 and net 900. A blank or zero rate sets tax to
            ' 0, so net equals gross.
            If DTSum.Rows(intRowIndex).Item("WTHRate") Is DBNull.Value OrElse DTSum.Rows(intRowIndex).Item("WTHRate") = 0 Then
                DTSum.Rows(intRowIndex).Item("TaxAmt") = 0
            Else
                DTSum.Rows(intRowIndex).Item("TaxAmt") = Math.Round(DTSum.Rows(intRowIndex).Item("GrossAmtPayable") * DTSum.Rows(intRowIndex).Item("WTHRate"), 2)
            End If
            DTSum.Rows(intRowIndex).Item("NetAmtPayable") = DTSum.Rows(intRowIndex).Item("GrossAmtPayable") - DTSum.Rows(intRowIndex).Item("TaxAmt")
        End If

        ' Committing the edits marks every row unchanged before the table is bound to the grid
        ' again.
        DTSum.AcceptChanges()
        gcAgentCommSum.DataSource = DTSum
    End Sub

    Private Sub bgvSum_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles bgvSum.ShowingEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' Rows flagged -1 cannot have their Select cell edited by hand.
            If view.FocusedColumn.FieldName = "Select" And view.GetRowCellValue(view.FocusedRowHandle, gccSelectFlag) = -1 Then
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub bgvSum_DoubleClick(sender As Object, e As EventArgs) Handles bgvSum.DoubleClick
        Try
            Dim sAgentCode As String = bgvSum.GetFocusedRowCellValue(gccSAgentCode)
            Dim sCurrency As String = bgvSum.GetFocusedRowCellValue(gccSCurrency)
            Dim sCoBankAccountNo As String = bgvSum.GetFocusedRowCellValue(gccCoBankAccountNo)
            Dim decAmt As Decimal = bgvSum.GetFocusedRowCellValue(gccSGrossAmtPayable)

            ' Opens the details form in mode 0 with no transaction ID, using the row's gross
            ' payable and the same "ALL" to "%%" asset class mapping as the save.
            Using frmtemp As New FormRAGAgentPaymentDetails(sAgentCode, 0, "", sCurrency, rdgBusinessType.EditValue, IIf(cmbComAssetClass.EditValue = "ALL", "%%", cmbComAssetClass.EditValue), sCoBankAccountNo, False, "%%", decAmt)
                frmtemp.ShowDialog()
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Try
            Dim s As String
            Dim S2 As New SaveFileDialog
            S2.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            ' The dialog result is not checked. On cancel the file name stays empty, so nothing is
            ' exported.
            S2.ShowDialog()

            s = S2.FileName

            If s <> "" Then
                gcAgentCommSum.ExportToXls(s)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbComAssetClass_EditValueChanged(sender As Object, e As EventArgs) Handles cmbComAssetClass.EditValueChanged
        Try
            ' Changing the asset class always moves the business type back to the first option.
            rdgBusinessType.SelectedIndex = 0

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "Agent Payment List Transaction"

    ''' <summary>
    ''' Both the reversal date and the payment date default to the business date, and the grid is
    ''' cleared until the user lists again.
    ''' </summary>
    Private Sub InitialisePaymentList()
        dtpERevDate.EditValue = dtBizDate
        dtpEPaymentDate.EditValue = dtBizDate
        cmbEAgentCode.SetMyValue("")
        gcPmtTran.DataSource = Nothing

        _isSaving = False
    End Sub

    Private Sub LoadAgentPaymentTrn()
        _isSaving = False

        ' Listing stops if the validation provider rejects the filter inputs.
        If Not dvpList.Validate() Then
            Exit Sub
        End If

        gcPmtTran.DataSource = Nothing

        DT = New RS_SDFCP.DsProAgyBo.pvGetAgentPaymentTrnDataDataTable
        DT = FendarenServices.SDFCPService.GetAgentPaymentTranView(IIf(cmbEAgentCode.EditValue = "ALL", "%%", cmbEAgentCode.EditValue), dtpEPaymentDate.EditValue)

        ' The service result may not have a Select column, so one is added. Every row is then
        ' cleared, because the selection handler and GetSelectedPaymentRows depend on that column.
        If Not DT.Columns.Contains("Select") Then
            DT.Columns.Add("Select", GetType(Boolean))
            DT.Columns("Select").DefaultValue = False
        End If

        For Each row As RS_SDFCP.DsProAgyBo.pvGetAgentPaymentTrnDataRow In DT
            row("Select") = False
        Next

        gcPmtTran.DataSource = DT
        gvPmtTran.BestFitColumns()
        ' Groups are expanded so their detail rows can be selected straight away.
        gvPmtTran.ExpandAllGroups()
    End Sub

    Private Sub RevAgentPaymentTrn()

        ' The flag is raised before the selection is read and cleared in Finally. Clearing happens
        ' whether the user cancels, nothing is selected, or the service call fails.
        _isSaving = True
        Try
        Dim dtRevData As DataTable = GetSelectedPaymentRows()
        ' The table is named before it is sent to the reversal service.
        dtRevData.TableName = "RevAgentPmt"

        If dtRevData.Rows.Count = 0 Then
            MsgBox("Please select at least one transaction.", MsgBoxStyle.Exclamation, "No Selection")
            _isSaving = False
            Exit Sub
        End If

        If MsgBox("Confirm REVERSE Agent Payment Transaction(s)?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Reverse Transaction") = vbYes Then

            ' Reverses the selected transactions using the chosen reversal date, not their payment
            ' date, and then reloads the list so reversed rows show their new state.
            FendarenServices.SDFCPService.RevAgentPayment(dtRevData, dtpERevDate.EditValue)
            MsgBox("Agent Payment Reversal Done!", vbOKOnly + vbInformation, "Agent Payment Reversal Completed")

            LoadAgentPaymentTrn()

        End If

        Finally
            _isSaving = False
        End Try
    End Sub

    Private Sub UpdateAgentPaymentTrn()

        _isSaving = True
        Try
        Dim dtUpdData As DataTable = GetSelectedPaymentRows()
        ' Uses the same selection as the reversal, but the table name differs and only the payment
        ' reference update is called.
        dtUpdData.TableName = "UpdAgentPmt"

        If dtUpdData.Rows.Count = 0 Then
            MsgBox("Please select at least one transaction.", MsgBoxStyle.Exclamation, "No Selection")
            _isSaving = False
            Exit Sub
        End If

        If MsgBox("Confirm UPDATE Agent Payment Transaction's Payment Reference?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Update Payment Reference") = vbYes Then
            FendarenServices.SDFCPService.UpdateAgentPmtReference(dtUpdData)
            MsgBox("Agent Payment Reference Update Done!", vbOKOnly + vbInformation, "Agent Payment Reference Updated")

            LoadAgentPaymentTrn()

        End If

        Finally
            _isSaving = False
        End Try
    End Sub

    Private Sub btnEList_Click(sender As Object, e As EventArgs) Handles BtnEList.Click
        Try
            LoadAgentPaymentTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnERev_Click(sender As Object, e As EventArgs) Handles btnERev.Click
        Try
            RevAgentPaymentTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnEUpdate_Click(sender As Object, e As EventArgs) Handles btnEUpdate.Click
        Try
            UpdateAgentPaymentTrn()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub chkEAll_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub gvPmtTran_DoubleClick(sender As Object, e As EventArgs) Handles gvPmtTran.DoubleClick
        Try
            Dim sAgentCode As String = gvPmtTran.GetFocusedRowCellValue(gccAgentCode)
            Dim stranid As String = gvPmtTran.GetFocusedRowCellValue(gccTranID)
            Dim sCurrency As String = gvPmtTran.GetFocusedRowCellValue(gccSCurrency)
            ' Opens the details form in mode 1 for the focused transaction ID. All other filters
            ' are set to "%%" or -1 and no amount is passed.
            Dim frmtemp As New FormRAGAgentPaymentDetails(sAgentCode, 1, stranid, sCurrency, -1, "%%", "%%", False, "%%", Nothing)
            frmtemp.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnEExcel_Click(sender As Object, e As EventArgs) Handles btnEExcel.Click
        Try
            Dim s As String
            Dim S2 As New SaveFileDialog
            S2.Filter = "Excel SpreadSheet (*.xls)|*.xls"
            S2.ShowDialog()

            s = S2.FileName

            If s <> "" Then
                gcPmtTran.ExportToXls(s)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            ' Any wait form already open is closed first, so only one is ever shown.
            If bCaption Then
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' " Please wait..." is always appended. For example, "Saving Agent Payment." is
            ' displayed as "Saving Agent Payment. Please wait...".
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        Try
            Dim uc As New UCRRReportPreview

            With uc
                Try
                    .SetRptID = "crAgentPaymentListing"
                    .SetParameter(Nothing, Nothing, False)
                Catch ex As Exception
                    ' An exception with the message "CANCEL" from the parameter step means the
                    ' user backed out, so no preview opens. Any other error goes to the outer
                    ' handler.
                    If ex.Message = "CANCEL" Then
                        Exit Sub
                    Else
                        Throw ex
                    End If
                End Try

                .Dock = DockStyle.Fill
                .Visible = True

                ' The report preview is hosted in a new maximised window that is shown without
                ' blocking this control.
                Dim f As New Form()
                f.Controls.Add(uc)
                f.WindowState = FormWindowState.Maximized
                f.Show()
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnCommAdj_Click(sender As Object, e As EventArgs) Handles btnCommAdj.Click
        Try
            Dim frmtemp As New FormRAGAgentCommAdjustment
            frmtemp.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub gvPmtTran_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles gvPmtTran.SelectionChanged
        Try

            ' Selection changes are ignored while an operation is running and when no list has
            ' been loaded.
            If _isSaving Then Exit Sub
            If DT Is Nothing OrElse DT.Rows.Count = 0 Then Exit Sub

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim selection() As Integer = view.GetSelectedRows()

            ' Every Select flag is cleared first and then set again from the current selection.
            ' Rows the user deselected therefore drop out instead of staying flagged.
            DT.Rows.Cast(Of DataRow).ToList().ForEach(Sub(r) r("Select") = False)

            For i As Integer = 0 To selection.Count - 1
                ' Group rows have no data row, so they are skipped. Each selected handle is mapped
                ' to its DataTable index, because sorting and grouping reorder handles.
                If Not view.IsGroupRow(selection(i)) Then
                    Dim rowHandle As Integer = selection(i)
                    Dim dsIndex As Integer = view.GetDataSourceRowIndex(rowHandle)
                    Dim isSelected As Boolean = view.IsRowSelected(rowHandle)
                    DT.Rows(dsIndex).Item("Select") = isSelected
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Function GetSelectedPaymentRows() As DataTable
        Dim paymentRows = DT.AsEnumerable().
            Where(Function(r) Not IsDBNull(r("Select")) AndAlso CBool(r("Select")))

        ' CopyToDataTable throws when there are no rows. An empty clone keeps the same schema,
        ' which lets callers check Rows.Count instead.
        If paymentRows.Any() Then
            Return paymentRows.CopyToDataTable()
        Else
            Return DT.Clone()
        End If
    End Function

#End Region

End Class
