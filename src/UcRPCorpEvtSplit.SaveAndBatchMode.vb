' Edits and saves stock split corporate-event transactions, in a single mode and a batch mode.
' When a proceeds, UFV or cost cell changes in the batch grid, the handler finds the matching
' original row in DTSOB by EventID. It takes the ratio of the new value to the original value and
' rescales that row's other amounts in DTSB by it, then rebuilds the dependent proceeds totals and
' calls ReCalc. Save commits pending changes on DTS, DTSO or DTSB, sends the chosen table to
' SaveSplitCorpEvtTrn and reinitialises the matching screen on success. Every handler here passes
' exceptions to the "PresentationPolicy" policy and rethrows when it returns True.
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.LookAndFeel
Imports FendarenMultilingual.LocalizationServices
Imports DevExpress.Utils
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenServiceRef.RS_RadarPortFolio.DsProEqtBo
Imports FendarenServiceRef
Imports DevExpress.Utils.Svg.CommonSvgImages
Imports Newtonsoft.Json

Partial Public Class UcRPCorpEvtSplit
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Ratio example: an original SCNetProceed of 1000 edited to 500 gives dQty 0.5, so an original
    ''' SCTaxDiv of 12.30 becomes 6.15.
    ''' </summary>
    Private Sub gvBSplitTran_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvBSplitTran.CellValueChanged
        Try
            Dim sEventID As String = gvBSplitTran.GetRowCellValue(e.RowHandle, "EventID")
            Dim DR() As DsProEqtBo.spGetCorpEvtSplitDataRow
            ' Only the first match, DR(0), is used as the source of original amounts; with no
            ' match nothing is recalculated and ReCalc is not called.
            DR = DTSOB.Select("EventID = '" & sEventID & "'")
            If DR.Count > 0 Then
                With gvBSplitTran
                    If e.Column.FieldName = "SCNetProceed" Or e.Column.FieldName = "SCGrossProceed" Or e.Column.FieldName = "UFV" Or e.Column.FieldName = "CostSC" Then
                        Dim dQty As Double
                        ' DTSB is indexed by its underlying position, so the row handle is
                        ' converted first; handles and source positions differ once the grid is
                        ' sorted or filtered.
                        Dim iNewRowIndex As Integer = gvBSplitTran.GetDataSourceRowIndex(e.RowHandle)
                        ' The new value comes from the focused row, and the old one comes from the
                        ' same column of the original row.
                        dQty = .GetFocusedRowCellValue(e.Column.FieldName) / DR(0)(e.Column.FieldName)
                        ' Each tax, charge, income and FC cost column is scaled by the same ratio
                        ' and rounded to 2 decimals, with halves rounded away from zero.
                        DTSB(iNewRowIndex).SCTaxDiv = Math.Round((Convert.ToDouble(DR(0).SCTaxDiv) * dQty), 2, MidpointRounding.AwayFromZero)
                        DTSB(iNewRowIndex).SCTEDiv = Math.Round((Convert.ToDouble(DR(0).SCTEDiv) * dQty), 2, MidpointRounding.AwayFromZero)
                        DTSB(iNewRowIndex).SCTaxAmt = Math.Round((Convert.ToDouble(DR(0).SCTaxAmt) * dQty), 2, MidpointRounding.AwayFromZero)
                        DTSB(iNewRowIndex).SCOthCharges = Math.Round((Convert.ToDouble(DR(0).SCOthCharges) * dQty), 2, MidpointRounding.AwayFromZero)
                        DTSB(iNewRowIndex).SCIncPur = Math.Round((Convert.ToDouble(DR(0).SCIncPur) * dQty), 2, MidpointRounding.AwayFromZero)
                        DTSB(iNewRowIndex).FCTaxDiv = Math.Round((Convert.ToDouble(DR(0).FCTaxDiv) * dQty), 2, MidpointRounding.AwayFromZero)
                        DTSB(iNewRowIndex).FCTEDiv = Math.Round((Convert.ToDouble(DR(0).FCTEDiv) * dQty), 2, MidpointRounding.AwayFromZero)
                        DTSB(iNewRowIndex).FCTaxAmt = Math.Round((Convert.ToDouble(DR(0).FCTaxAmt) * dQty), 2, MidpointRounding.AwayFromZero)
                        DTSB(iNewRowIndex).FCOthCharges = Math.Round((Convert.ToDouble(DR(0).FCOthCharges) * dQty), 2, MidpointRounding.AwayFromZero)
                        DTSB(iNewRowIndex).FCIncPur = Math.Round((Convert.ToDouble(DR(0).FCIncPur) * dQty), 2, MidpointRounding.AwayFromZero)
                        DTSB(iNewRowIndex).CostFC = Math.Round((Convert.ToDouble(DR(0).CostFC) * dQty), 2, MidpointRounding.AwayFromZero)
                        ' The edited column itself is left as typed; only the columns derived from
                        ' it are rebuilt below.
                        If e.Column.FieldName = "SCNetProceed" Then
                            ''if sell net proceed modified, then calculate back the gross proceed
                            DTSB(iNewRowIndex).CostSC = Math.Round((Convert.ToDouble(DR(0).CostSC) * dQty), 2, MidpointRounding.AwayFromZero)
                            ' Gross is rebuilt as TE dividend plus tax dividend plus cost, and
                            ' cost is left out when the batch transaction code is "SI". Example:
                            ' 10 + 5 + 100 gives 115, or 15 under "SI".
                            DTSB(iNewRowIndex).SCGrossProceed = DTSB(iNewRowIndex).SCTEDiv + DTSB(iNewRowIndex).SCTaxDiv + IIf(cmbBatchTrnCode.EditValue = "SI", 0, DTSB(iNewRowIndex).CostSC)
                            DTSB(iNewRowIndex).UFV = Math.Round((Convert.ToDouble(DR(0).UFV) * dQty), 2, MidpointRounding.AwayFromZero)
                        End If
                        If e.Column.FieldName = "SCGrossProceed" Then
                            ''if sell gross proceed modified, then calculate back the net proceed
                            DTSB(iNewRowIndex).CostSC = Math.Round((Convert.ToDouble(DR(0).CostSC) * dQty), 2, MidpointRounding.AwayFromZero)
                            ' Net uses the gross parts plus other charges and tax amount, all
                            ' taken from the rescaled row.
                            DTSB(iNewRowIndex).SCNetProceed = DTSB(iNewRowIndex).SCTEDiv + DTSB(iNewRowIndex).SCTaxDiv + DTSB(iNewRowIndex).SCOthCharges + DTSB(iNewRowIndex).SCTaxAmt + IIf(cmbBatchTrnCode.EditValue = "SI", 0, DTSB(iNewRowIndex).CostSC)
                            DTSB(iNewRowIndex).UFV = Math.Round((Convert.ToDouble(DR(0).UFV) * dQty), 2, MidpointRounding.AwayFromZero)

                        End If
                        ' An edited UFV rescales cost, then rebuilds both gross and net from the
                        ' scaled parts.
                        If e.Column.FieldName = "UFV" Then
                            ''if UFV modified, then re-calc gross and net proceed
                            DTSB(iNewRowIndex).CostSC = Math.Round((Convert.ToDouble(DR(0).CostSC) * dQty), 2, MidpointRounding.AwayFromZero)
                            DTSB(iNewRowIndex).SCGrossProceed = DTSB(iNewRowIndex).SCTEDiv + DTSB(iNewRowIndex).SCTaxDiv + IIf(cmbBatchTrnCode.EditValue = "SI", 0, DTSB(iNewRowIndex).CostSC)
                            DTSB(iNewRowIndex).SCNetProceed = DTSB(iNewRowIndex).SCTEDiv + DTSB(iNewRowIndex).SCTaxDiv + DTSB(iNewRowIndex).SCOthCharges + DTSB(iNewRowIndex).SCTaxAmt + IIf(cmbBatchTrnCode.EditValue = "SI", 0, DTSB(iNewRowIndex).CostSC)
                        End If
                        ' The user's CostSC is kept rather than rescaled, so both totals include
                        ' the typed cost; UFV is still scaled by the cost ratio.
                        If e.Column.FieldName = "CostSC" Then
                            DTSB(iNewRowIndex).SCGrossProceed = DTSB(iNewRowIndex).SCTEDiv + DTSB(iNewRowIndex).SCTaxDiv + IIf(cmbBatchTrnCode.EditValue = "SI", 0, DTSB(iNewRowIndex).CostSC)
                            DTSB(iNewRowIndex).SCNetProceed = DTSB(iNewRowIndex).SCTEDiv + DTSB(iNewRowIndex).SCTaxDiv + DTSB(iNewRowIndex).SCOthCharges + DTSB(iNewRowIndex).SCTaxAmt + IIf(cmbBatchTrnCode.EditValue = "SI", 0, DTSB(iNewRowIndex).CostSC)
                            DTSB(iNewRowIndex).UFV = Math.Round((Convert.ToDouble(DR(0).UFV) * dQty), 2, MidpointRounding.AwayFromZero)
                        End If
                    End If
                End With
                ' Runs after the row has been updated, so ReCalc sees the new amounts for this
                ' EventID.
                ReCalc(DTSB, DTSOB, sEventID)
            End If
        Catch ex As Exception
            ' Returns True when the policy asks for the exception to be rethrown.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "Button Handler"
    ''' <summary>
    ''' Serves both save buttons and branches on the uppercased name of the clicking control.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click, btnBatchSave.Click
        Try
            Select Case UCase(sender.Name)
                Case "BTNSAVE"
                    ' Both tables are committed first, so their rows reach the service in the
                    ' Unchanged state.
                    DTS.AcceptChanges()
                    DTSO.AcceptChanges()
                    ' Edit type index 0 works on DTS; any other index works on DTSO.
                    If IIf(rgEditType.SelectedIndex = 0, DTS, DTSO).Rows.Count > 0 Then
                        ' A single row in DTS under edit type 0 is reported as no changes and is
                        ' not saved.
                        If DTS.Rows.Count = 1 And rgEditType.SelectedIndex = 0 Then
                            MessageBox.Show("No Changes Detected!", "Validation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ' The fifth argument is True only for edit type 0, and the sixth is
                            ' False here but True for the batch save; the form resets only when
                            ' the service returns True.
                            If FendarenServices.RadarPortFolioService.SaveSplitCorpEvtTrn _
                            (IIf(rgEditType.SelectedIndex = 0, DTS, DTSO), dtpAccDate.EditValue, dtpRevDate.EditValue, mnRemarks.Text, IIf(rgEditType.SelectedIndex = 0, True, False), False) Then
                                MessageBox.Show("Record Saved!", "Saving Record", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Call Initialise()
                            End If
                        End If
                    End If
                Case "BTNBATCHSAVE"
                    ' Commits pending grid edits in DTSB before the count check and save.
                    DTSB.AcceptChanges()
                    If DTSB.Rows.Count > 0 Then
                        ' The batch save passes empty remarks and sets both flags to True, then
                        ' resets only the batch section on success.
                        If FendarenServices.RadarPortFolioService.SaveSplitCorpEvtTrn _
                            (DTSB, dtpAccDate.EditValue, dtpRevDate.EditValue, "", True, True) Then
                            MessageBox.Show("Record Saved!", "Saving Record", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Call InitBatch()
                        End If
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Changing either the edit type or the transaction code reloads the form through LoadInit.
    ''' </summary>
    Private Sub cmbTrnCode_EditValueChanged(sender As Object, e As System.EventArgs) Handles rgEditType.SelectedIndexChanged, cmbTrnCode.EditValueChanged
        Try
            LoadInit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Batch Corp Evt"
    Private Sub btnBatchSearch_Click(sender As Object, e As EventArgs) Handles btnBatchSearch.Click
        Try
            ' The search runs only when the batch validation provider accepts its controls.
            If dvpBatchCorpEvt.Validate Then
                LoadData("BATCH")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnBatchClear_Click(sender As Object, e As System.EventArgs) Handles btnBatchClear.Click
        Try
            ' Resets the batch section through the same routine that runs after a successful batch
            ' save.
            Call InitBatch()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Pushes the single grid's active in-place editor value into its data source whenever one of
    ''' these header editors changes.
    ''' </summary>
    Private Sub txtSN2_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCPCode.EditValueChanged, txtSN2.EditValueChanged, txtSF12.EditValueChanged, txtCN.EditValueChanged
        Try
            gvSplitTran.PostEditor()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Does the same for the batch grid when its header editors change, so typed cell values are
    ''' posted before other work reads them.
    ''' </summary>
    Private Sub txtBNoN2_EditValueChanged(sender As Object, e As EventArgs) Handles cmbBCPCode.EditValueChanged, txtBNoN2.EditValueChanged, txtBF12.EditValueChanged, txtBCN.EditValueChanged
        Try
            gvBSplitTran.PostEditor()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region
End Class
