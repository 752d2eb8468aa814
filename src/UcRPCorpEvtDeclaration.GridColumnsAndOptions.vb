' Sets up and reacts to the corporate-event grid on a DevExpress user control. SetGridCorpColumn
' locks every detail column, then unlocks and highlights the ones a given status allows. Grid
' events keep the bSaveRefreshGrid flag in step: validating a header control sets it, while
' editing a cell or deleting a row clears it. Switching to the preview tab reloads the grid
' details only while the flag is set. Cell edits on "SD" and "SI" transaction codes recompute the
' derived totals in the bound DataTable.
Partial Public Class UcRPCorpEvtDeclaration
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " ::> Sub Routine "

    ''' <summary>
    ''' Works in two passes. Every listed column is first made read-only, and most get a white
    ''' background. The Select then re-enables a subset and marks it LightGoldenrodYellow. With 1,
    ''' the proceeds, charges, tax, exchange-rate, income and fee columns open up. With 2, only
    ''' TranUFV opens. With 3, TranUFV and TranCostSC open. With 0 or any other value, everything
    ''' stays locked. The fund code, stock code, unit face value and cost columns stay read-only in
    ''' every case.
    ''' </summary>
    Private Sub SetGridCorpColumn(ByVal v_iSetStatus As Integer)
        ' Every handler here sends its exceptions to the "PresentationPolicy" Enterprise Library
        ' policy, and rethrows only when HandleException returns True.
        Try
            ' Resetting every column first means a later call with a different status never leaves
            ' behind edit rights granted by an earlier call.
            gcAfCorpFundCode.OptionsColumn.AllowEdit = False
            gcAfCorpStockCode.OptionsColumn.AllowEdit = False
            gvColUnitFaceValue.OptionsColumn.AllowEdit = False

            gcAfCorpCostSC.OptionsColumn.AllowEdit = False
            gcAfCorpCostFC.OptionsColumn.AllowEdit = False

            gcAfCorpTranUFV.OptionsColumn.AllowEdit = False
            gcAfCorpTranUFV.AppearanceCell.BackColor = Color.White
            gcAfCorpTranCostSC.OptionsColumn.AllowEdit = False
            gcAfCorpTranCostSC.AppearanceCell.BackColor = Color.White

            gcAfCorpHolding.OptionsColumn.AllowEdit = False
            gcAfCorpHolding.AppearanceCell.BackColor = Color.White
            gcAfCorpPrevUFV.OptionsColumn.AllowEdit = False
            gcAfCorpPrevUFV.AppearanceCell.BackColor = Color.White
            gcAfCorpPrevCostSC.OptionsColumn.AllowEdit = False
            gcAfCorpPrevCostSC.AppearanceCell.BackColor = Color.White

            gcAfCorpTaxAProceed.OptionsColumn.AllowEdit = False
            gcAfCorpTaxAProceed.AppearanceCell.BackColor = Color.White
            gcAfCorpTaxExProceed.OptionsColumn.AllowEdit = False
            gcAfCorpTaxExProceed.AppearanceCell.BackColor = Color.White
            gcAfCorpGrossProceed.OptionsColumn.AllowEdit = False
            gcAfCorpGrossProceed.AppearanceCell.BackColor = Color.White
            gcAfCorpOthCharges.OptionsColumn.AllowEdit = False
            gcAfCorpOthCharges.AppearanceCell.BackColor = Color.White
            gcAfCorpTax.OptionsColumn.AllowEdit = False
            gcAfCorpTax.AppearanceCell.BackColor = Color.White
            gcAfCorpNetProceed.OptionsColumn.AllowEdit = False
            gcAfCorpNetProceed.AppearanceCell.BackColor = Color.White
            gcAfCorpExRate.OptionsColumn.AllowEdit = False
            gcAfCorpExRate.AppearanceCell.BackColor = Color.White
            gcAfCorpIncomePur.OptionsColumn.AllowEdit = False
            gcAfCorpIncomePur.AppearanceCell.BackColor = Color.White

            gcAfCorpCustFeeFC.OptionsColumn.AllowEdit = False
            gcAfCorpCustFeeFC.AppearanceCell.BackColor = Color.White
            gcAfCorpCustFeeCC.OptionsColumn.AllowEdit = False
            gcAfCorpCustFeeCC.AppearanceCell.BackColor = Color.White

            Select Case v_iSetStatus
                Case 1
                    gcAfCorpTaxAProceed.OptionsColumn.AllowEdit = True
                    gcAfCorpTaxAProceed.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                    ' BestFit resizes the column to its content after it becomes editable.
                    ' GrossProceed is resized too but stays read-only, because ReloadTable derives
                    ' it for "SI".
                    gcAfCorpTaxAProceed.BestFit()

                    gcAfCorpTaxExProceed.OptionsColumn.AllowEdit = True
                    gcAfCorpTaxExProceed.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                    gcAfCorpTaxExProceed.BestFit()

                    gcAfCorpGrossProceed.BestFit()

                    gcAfCorpOthCharges.OptionsColumn.AllowEdit = True
                    gcAfCorpOthCharges.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                    gcAfCorpTax.OptionsColumn.AllowEdit = True
                    gcAfCorpTax.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                    gcAfCorpExRate.OptionsColumn.AllowEdit = True
                    gcAfCorpExRate.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                    gcAfCorpIncomePur.OptionsColumn.AllowEdit = True
                    gcAfCorpIncomePur.AppearanceCell.BackColor = Color.LightGoldenrodYellow

                    gcAfCorpCustFeeFC.OptionsColumn.AllowEdit = True
                    gcAfCorpCustFeeFC.AppearanceCell.BackColor = Color.LightGoldenrodYellow
                    gcAfCorpCustFeeCC.OptionsColumn.AllowEdit = True
                    gcAfCorpCustFeeCC.AppearanceCell.BackColor = Color.LightGoldenrodYellow

                Case 2
                    gcAfCorpTranUFV.OptionsColumn.AllowEdit = True
                    gcAfCorpTranUFV.AppearanceCell.BackColor = Color.LightGoldenrodYellow

                Case 3
                    gcAfCorpTranUFV.OptionsColumn.AllowEdit = True
                    gcAfCorpTranUFV.AppearanceCell.BackColor = Color.LightGoldenrodYellow

                    gcAfCorpTranCostSC.OptionsColumn.AllowEdit = True
                    gcAfCorpTranCostSC.AppearanceCell.BackColor = Color.LightGoldenrodYellow

                ' Status 0 adds nothing to the reset above, so the whole grid stays read-only.
                Case 0

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused row when Delete is pressed, but only when bLiveMode is set and the user
    ''' answers Yes. Any other answer leaves the row untouched. A successful delete raises
    ''' RowDeleted, which clears bSaveRefreshGrid in DeleteRow below.
    ''' </summary>
    Private Sub BandedGridViewAfCorp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BandedGridViewAfCorp.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                If bLiveMode Then
                    If MessageBox.Show(MYLanguage.Str_DeleteRowQues, MYLanguage.Hdr_Confirmation, MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                    Dim v_Grid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
                    v_Grid = CType(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
                    v_Grid.DeleteRow(v_Grid.FocusedRowHandle)
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Any listed header control that passes validation marks the grid stale. The next switch to
    ''' the preview tab then rebuilds it through LoadGridDetail.
    ''' </summary>
    Private Sub ValidatedCheaker(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOthDivFeeRate.Validated, txtTEDividendRate.Validated, cboRoundingOpt.Validated, _
                                                                                                CmbEntStockCode.Validated, cboRoundingDecPoint.Validated, ChkByGrossProceed.Validated
        Try
            bSaveRefreshGrid = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

    Private Sub TxtExePrice_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExePrice.EditValueChanged
        Try
            ' An empty price skips CalRatio entirely, so clearing the box keeps the last computed
            ' ratio.
            If txtExePrice.Text = String.Empty Then Exit Sub
            CalRatio()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ChkAllow0Tax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAllow0Tax.CheckedChanged
        Try
            ValidateTaxField()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the check box into iByGrossProceed as 1 when checked and 0 otherwise, keeping the
    ''' integer form in step with the control.
    ''' </summary>
    Private Sub ChkByGrossProceed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkByGrossProceed.CheckedChanged
        Try
            If ChkByGrossProceed.Checked = True Then
                iByGrossProceed = 1
            Else
                iByGrossProceed = 0
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub ChkAllowReinvestDT1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAllowReinvestDt1.CheckedChanged
        Try
            ValidateReinvestDateField()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs after any cell edit and recomputes derived columns on every row of the bound DataTable,
    ''' not just the edited one. For "SD": TranUFV 100 plus PrevUFV 400 gives Holding 500, and
    ''' CostSC is the sum of TranCostSC and PrevCostSC in the same way. For "SI": TaxAProceed 1000
    ''' and TaxExProceed 200 give GrossProceed 1200. Taking away OthCharges 30 and Tax 50 then gives
    ''' NetProceed 1120. Other transaction codes change no values.
    ''' </summary>
    Private Sub ReloadTable(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandedGridViewAfCorp.CellValueChanged
        Try
            If CmbTranCode.Text = "SD" Then
                Dim oDt As DataTable = New DataTable
                oDt = GridControlCorp.DataSource
                Dim Row(oDt.Columns.Count) As String
                For m As Integer = 0 To oDt.Rows.Count - 1
                    oDt.Rows(m).Item("Holding") = oDt.Rows(m).Item("TranUFV") + oDt.Rows(m).Item("PrevUFV")
                    oDt.Rows(m).Item("CostSC") = oDt.Rows(m).Item("TranCostSC") + oDt.Rows(m).Item("PrevCostSC")
                Next

                ' Writing the same table back to DataSource rebinds the grid, so the recomputed
                ' totals show up.
                GridControlCorp.DataSource = oDt
            ElseIf CmbTranCode.Text = "SI" Then
                Dim oDt As DataTable = New DataTable
                oDt = GridControlCorp.DataSource
                Dim Row(oDt.Columns.Count) As String
                For m As Integer = 0 To oDt.Rows.Count - 1
                    oDt.Rows(m).Item("GrossProceed") = oDt.Rows(m).Item("TaxAProceed") + oDt.Rows(m).Item("TaxExProceed")
                    oDt.Rows(m).Item("NetProceed") = oDt.Rows(m).Item("TaxAProceed") + oDt.Rows(m).Item("TaxExProceed") - oDt.Rows(m).Item("OthCharges") - oDt.Rows(m).Item("Tax")
                Next

                GridControlCorp.DataSource = oDt
            End If
            ' Clearing the flag after an edit keeps the preview tab from calling LoadGridDetail,
            ' which preserves the hand-edited and recomputed rows.
            bSaveRefreshGrid = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A deleted row is a user change to the grid, so the flag is cleared and the preview tab will
    ''' not reload over the deletion.
    ''' </summary>
    Private Sub DeleteRow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandedGridViewAfCorp.RowDeleted
        Try
            bSaveRefreshGrid = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub XtraTabCorpEvt_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabCorpEvt.SelectedPageChanged
        Try
            ' The page is matched by its Name string, so renaming the preview tab page would
            ' silently stop the reload.
            If e.Page.Name = "XtraTabPageCorpEvtPreview" Then
                ' The grid reloads only while the flag is True. That is the case after a header
                ' control validates and before any later cell edit or row delete.
                If bSaveRefreshGrid = True Then
                    LoadGridDetail()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
