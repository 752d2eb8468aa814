' Drives the corporate-event control's screen state: it locks or unlocks the header, switches
' between live and declaration modes, and shows how many undeclared announcements are waiting. It
' also sets which grid columns can be edited for each event status and recomputes each row's
' holding and cost totals when a cell changes. The flag bSaveRefreshGrid links these steps.
' Rounding edits set it, while cell recalculation and row deletion clear it. Switching to the
' preview tab reloads the grid only while it is set. Most handlers pass exceptions to the
' "PresentationPolicy" handler and rethrow only when that handler returns True.
Imports FendarenControls.FendarenControlsConst
Imports DevExpress.XtraNavBar

Partial Public Class UcUTFCorporateEvt
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The two branches mirror each other: when not editing, only the declaration selector and the
    ''' new-event checkbox are usable; when editing, those two are locked and every header field
    ''' plus Save is opened. The Save caption and image are reset in both cases.
    ''' </summary>
    Private Sub EditMode(ByVal v_bEditMode As Boolean)
        Try
            If v_bEditMode = False Then
                ' Header
                CmbEvtDeclareID.Enabled = True
                ChkNewEvt.Enabled = True
                CmbStock.Enabled = False
                CmbTranCode.Enabled = False
                dtDeclareDate.Enabled = False
                dtExDate.Enabled = False
                dtSettleDate.Enabled = False
                cboHoldBasis.Enabled = False
                GrpCorpEvtRatio.Enabled = False
                CalcPrice.Enabled = False
                GrpCorpEvtRounding.Enabled = False
                BtnCorpSave.Enabled = False
            Else
                ' Header
                CmbEvtDeclareID.Enabled = False
                ChkNewEvt.Enabled = False
                CmbStock.Enabled = True
                CmbTranCode.Enabled = True
                dtDeclareDate.Enabled = True
                dtExDate.Enabled = True
                dtSettleDate.Enabled = True
                cboHoldBasis.Enabled = True
                GrpCorpEvtRatio.Enabled = True
                CalcPrice.Enabled = True
                GrpCorpEvtRounding.Enabled = True
                BtnCorpSave.Enabled = True
            End If
            BtnCorpSave.Text = MYLanguage.Btn_Save
            BtnCorpSave.Image = My.Resources.Fendaren_Save()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RefreshUnDecCorpEvt()
        Try
            Dim arrData As New FendarenServiceRef.RS_Transaction.DsProEqtBo.BoEqtEvtDecTmpDataTable
            ' Only the row count of the service result is used. For example, 3 rows turns the
            ' button red with the text "3 " plus the announcements label, and 0 rows turns it
            ' black.
            Dim iCount As Integer = FendarenServiceRef.FendarenServices.TransactionService.GetUnDeclareCorpEvt().Rows().Count

            If iCount > 0 Then
                BtnAnn.ForeColor = Color.Red
            Else
                BtnAnn.ForeColor = Color.Black

            End If
            BtnAnn.Text = (iCount & " " & MYLanguage.Str_NewAnnoucements)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnAnn_Click(sender As Object, e As EventArgs) Handles BtnAnn.Click
        Try
            FormUnDeclareCorpEvt.ShowDialog(Me)
            ' An empty m_qEvtID after the modal dialog closes means nothing was picked, so the
            ' control is left unchanged.
            If FormUnDeclareCorpEvt.m_qEvtID <> String.Empty Then
                ' The control is reset, set to new event ("N") and put into edit mode before the
                ' dialog values are copied in, so the reset cannot wipe them.
                Me.InitUserControl(True)
                CmbEvtDeclareID.SetMyValue("N")
                ChkNewEvt.Checked = True
                EditMode(True)
                dtExDate.Focus()

                sTmpEvtID = FormUnDeclareCorpEvt.m_qEvtID
                sStockCode = FormUnDeclareCorpEvt.m_StockCode

                ' The stock is preselected and its name loaded only when this lookup does not
                ' return "0"; the dates and remarks are copied either way.
                Dim sqEqtLink As String = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", sStockCode, "")

                dtDeclareDate.DateTime = FormUnDeclareCorpEvt.m_DecDate
                dtExDate.DateTime = FormUnDeclareCorpEvt.m_ExDate
                dtSettleDate.DateTime = FormUnDeclareCorpEvt.m_PayDate
                MemoEditRemarks.Text = FormUnDeclareCorpEvt.m_Remarks

                If sqEqtLink <> "0" Then
                    CmbStock.SetMyValue(sStockCode)
                    LoadStockName()
                End If

            End If
            ' Runs whether or not an announcement was picked, so the button count reflects any
            ' change made in the dialog.
            RefreshUnDecCorpEvt()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnSwitch_Click(sender As Object, e As EventArgs) Handles BtnSwitch.Click
        Try
            ' The control is reinitialised before the mode flips; CheckStatus then applies the
            ' labels and defaults of the new mode.
            Me.InitUserControl(False)
            If bLiveMode = True Then
                bLiveMode = False
            Else
                bLiveMode = True
            End If
            CheckStatus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Live mode selects the second hold-basis entry and enables the accounting date. Declaration
    ''' mode selects the first entry, enables the hold-basis box and disables the accounting date.
    ''' </summary>
    Private Sub CheckStatus()
        Try
            If bLiveMode = True Then
                lblStatus.Text = MYLanguage.Str_LiveMode
                lblStatus.ForeColor = Color.Red
                ChkNewEvt.Checked = True
                cboHoldBasis.SelectedIndex = 1
                dtAccDate.Enabled = True
            Else
                lblStatus.Text = MYLanguage.Str_DeclarationMode
                lblStatus.ForeColor = Color.Blue
                ChkNewEvt.Checked = False
                cboHoldBasis.SelectedIndex = 0
                cboHoldBasis.Enabled = True
                dtAccDate.Enabled = False

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same start-up sequence as init, but it leaves the new-event checkbox and Save as
    ''' EditMode(True) set them.
    ''' </summary>
    Private Sub LiveMode()
        Try
            Me.InitUserControl(True)
            EditMode(True)
            dtExDate.Focus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub SetGridCorpColumn(v_iSetStatus As Integer)
        Try
            ' Every column is first locked and given a white background, so each call starts from
            ' the same baseline and no unlock from an earlier status carries over.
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

            ' Ann and Dec leave everything locked. Rec unlocks only TranUFV. Paid unlocks TranUFV
            ' and TranCostSC, and unlocked cells are shown yellow. Any other value stays fully
            ' locked.
            Select Case v_iSetStatus
                Case ECorpEvtStatus.Ann

                Case ECorpEvtStatus.Dec

                Case ECorpEvtStatus.Rec
                    gcAfCorpTranUFV.OptionsColumn.AllowEdit = True
                    gcAfCorpTranUFV.AppearanceCell.BackColor = Color.LightGoldenrodYellow

                Case ECorpEvtStatus.Paid
                    gcAfCorpTranUFV.OptionsColumn.AllowEdit = True
                    gcAfCorpTranUFV.AppearanceCell.BackColor = Color.LightGoldenrodYellow

                    gcAfCorpTranCostSC.OptionsColumn.AllowEdit = True
                    gcAfCorpTranCostSC.AppearanceCell.BackColor = Color.LightGoldenrodYellow

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BandedGridViewAfCorp_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridViewAfCorp.KeyDown
        Try
            ' Deleting rows from the keyboard is only possible in live mode and only after the
            ' user confirms.
            If e.KeyCode = Keys.Delete Then
                If bLiveMode = True Then
                    If MessageBox.Show(MYLanguage.Str_DeleteRowQues, MYLanguage.Hdr_Confirmation, MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                        Dim v As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = sender
                        v.DeleteRow(v.FocusedRowHandle)
                    End If

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ValidatedCheaker(sender As Object, e As EventArgs) Handles cboRoundingOpt.Validated, cboRoundingDecPoint.Validated
        Try
            ' A rounding change marks the preview grid as stale, so the next visit to the preview
            ' tab reloads it.
            bSaveRefreshGrid = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ReloadTable(sender As Object, e As EventArgs) Handles BandedGridViewAfCorp.CellValueChanged
        Try
            Dim m_DtTempDec As New DataTable
            ' The grid's data source must be a DataTable with Holding, TranUFV, PrevUFV, CostSC,
            ' TranCostSC and PrevCostSC columns, or the cast or column lookups fail.
            m_DtTempDec = CType(GridControlCorp.DataSource, DataTable)
            Dim iCount As Integer

            Dim arrData(m_DtTempDec.Columns.Count) As String
            ' Every row is recomputed, not just the edited one. For example, TranUFV 100 and
            ' PrevUFV 400 give Holding 500, and TranCostSC 20 and PrevCostSC 80 give CostSC 100.
            For iCount = 0 To m_DtTempDec.Rows.Count - 1
                m_DtTempDec.Rows(iCount).Item("Holding") = m_DtTempDec.Rows(iCount).Item("TranUFV") + m_DtTempDec.Rows(iCount).Item("PrevUFV")
                m_DtTempDec.Rows(iCount).Item("CostSC") = m_DtTempDec.Rows(iCount).Item("TranCostSC") + m_DtTempDec.Rows(iCount).Item("PrevCostSC")
            Next
            GridControlCorp.DataSource = m_DtTempDec

            ' Clearing the flag stops the preview tab from reloading and overwriting these freshly
            ' computed totals.
            bSaveRefreshGrid = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Public entry point that opens a blank new event for editing.
    ''' </summary>
    Public Sub init()
        Me.InitUserControl(True)
        CmbEvtDeclareID.SetMyValue("N")
        EditMode(True)
        dtExDate.Focus()
        ' These lines must come after EditMode(True), which had locked the checkbox and enabled
        ' Save; they re-enable the checkbox and keep Save off until further input.
        ChkNewEvt.Enabled = True
        BtnCorpSave.Enabled = False
        ChkNewEvt.Checked = False
    End Sub

    Private Sub DeleteRow(sender As Object, e As EventArgs) Handles BandedGridViewAfCorp.RowDeleted
        Try
            ' A deleted row keeps the current table the source of truth, so the preview tab will
            ' not reload it.
            bSaveRefreshGrid = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub XtraTabCorpEvt_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabCorpEvt.SelectedPageChanged
        Try
            ' The page is matched by its Name string; renaming the tab page in the designer would
            ' silently stop the reload.
            If e.Page.Name = "XtraTabPageCorpEvtPreview" Then
                If bSaveRefreshGrid = True Then
                    LoadGridDetail()
                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
