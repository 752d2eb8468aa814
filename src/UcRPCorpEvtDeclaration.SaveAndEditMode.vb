' Saves and edits corporate event declarations on this user control and switches it between
' declaration and live modes. SaveCorpEvtDec reads the selected declaration, copies the form's
' editors into one row and sends it to the transaction service. Outside Live mode it may then
' delete the matching undeclared announcement and optionally generate the event in two cycles.
' EditMode, TranLock and CheckStatus enable or disable editors from the edit state, the
' transaction code and the shared bLiveMode flag. BtnAnn_Click loads a chosen announcement into
' the form and records sTmpEvtID and sStockCode, which the later save reads.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports FendarenControls.FendarenUserControl
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_Transaction
Imports FendarenServiceRef.RS_UtilityService
Imports FendarenServiceRef.RS_QueryReport
Imports FendarenServiceRef.RS_DataCollection
Imports DevExpress.XtraEditors.Controls

Partial Public Class UcRPCorpEvtDeclaration
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Private Sub"
    ''' <summary>
    ''' Returns True only when the service hands back a non-blank event ID. sMode "Live" skips the
    ''' announcement cleanup and the generate prompt, but the optional temp-table save still runs in
    ''' both modes.
    ''' </summary>
    Private Function SaveCorpEvtDec(ByVal sMode As String) As Boolean
        Try
            ' Cleared first so that a failed or aborted save leaves no event ID from an earlier
            ' save behind.
            sEvtID = String.Empty
            Dim bNew As Boolean = False
            Dim iByGrossProceed As Integer = 0
            Dim dsTrn As New DsProEqtBo.BoEqtEvtDeclareTrnDataTable
            ' bNew comes from the checkbox, not from whether the lookup below found a row. It
            ' decides both whether the row is appended and the flag passed to UpdateEqtCorpEvt.
            bNew = CBool(ChkNewEvt.EditValue)
            ' Looked up by the combo's text. When nothing matches, the table is empty and a fresh
            ' row is built below.
            dsTrn = FendarenServices.TransactionService.GetEvtDeclareTrnByID(CmbEvtDeclareID.Text.ToString)

            If Me.ChkByGrossProceed.Checked = True Then
                iByGrossProceed = 1
            Else
                iByGrossProceed = 0
            End If
            Dim row As DsProEqtBo.BoEqtEvtDeclareTrnRow
            If dsTrn.Rows.Count > 0 Then
                ' Only the first returned row is edited, and it is edited in place inside dsTrn.
                row = dsTrn(0)
            Else
                row = dsTrn.NewRow()
                ' A new row gets the placeholder ID "L" in Live mode and "N" otherwise. The ID
                ' used afterwards is the one the service returns.
                If sMode = "Live" Then
                    row.qEvtDeclareID = "L"
                Else
                    row.qEvtDeclareID = "N"
                End If
            End If
            row.qStockCode = CmbStock.Text
            row.qTrnCode = CmbTranCode.Text
            row.DeclareDate = dtDeclareDate.DateTime
            row.ExecuteDate = dtExDate.DateTime
            row.RatioType = RadioGroupRatio.SelectedIndex
            ' CDbl throws on blank or non-numeric text. The exception goes to the policy handler
            ' and nothing reaches the service.
            row.OldUnit1 = CDbl(txtOldUnit.Text)
            row.OldUnit2 = CDbl(txtOldUnit2.Text)
            row.NewBonusUnit = CDbl(txtNewBonusUnit1.Text)
            row.NewTotalUnit = CDbl(txtTotalUnit1.Text)
            row.RightsCode = CmbEntStockCode.Text
            row.RightsName = txtEntStockName.Text
            'This column introduced for ByGrossProceed use.Slightly change the column's function
            If CmbTranCode.Text = "SI" Then
                ' Holds the 1 or 0 worked out from ChkByGrossProceed above, so a checked box
                ' stores 1.
                row.RightsDesc = iByGrossProceed
            Else
                row.RightsDesc = txtEntStockDesc.Text
            End If

            row.ExercisePrice = CDbl(txtExePrice.Text)
            row.Ratio = CDec(txtRatio.Text)
            row.DivRate = CDbl(txtDividendRate.Text)
            row.TEDivRate = CDbl(txtTEDividendRate.Text)

            row.TaxRate = CDbl(Me.txtTax.EditValue)
            row.OthDivFeeRate = CDbl(Me.txtOthDivFeeRate.EditValue)
            row.Remarks = MemoEditRemarks.Text.Trim
            ' SelectedIndex is stored as a Short, so an empty selection is saved as -1.
            row.RoundOption = CShort(cboRoundingOpt.SelectedIndex)
            row.RoundDecPoint = CShort(cboRoundingDecPoint.SelectedIndex)
            ' For "SI" and "SD" the MaturityDate column carries the reinvestment date picker's
            ' value. Every other code uses the maturity date picker.
            If CmbTranCode.Text = "SI" Or CmbTranCode.Text = "SD" Then
                row.MaturityDate = dtReinvestmentDate.DateTime
            Else
                row.MaturityDate = dtMaturityDate.DateTime
            End If

            row.TBasis = cboHoldBasis.SelectedIndex
            ' These columns are fixed values that do not depend on anything in the form.
            row.qProductType = "EQT"
            row.qTranMethod = 1
            row.CustodianFeeCC = 0
            row.CustodianCode = "DUMMY"
            row.Uploaded = "F"
            row.ErrDesc = " "
            row.CloseCycle = 0
            row.ReinvestmentPrice = CDbl(txtReinvestPrice.Text)
            ' The key-in date is the service's business date, not the client clock.
            row.KeyInDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            row.KeyInBy = " "
            row.SettleDate = dtSettleDate.DateTime
            row.SettleCurr = CmbCurr.Text

            ' Only new rows are appended. An existing row already belongs to dsTrn, so its edits
            ' travel as changes to that row.
            If bNew = True Then
                dsTrn.Rows.Add(row)
            End If

            ' A blank or whitespace-only return is treated as a failed save.
            sEvtID = FendarenServices.TransactionService.UpdateEqtCorpEvt(dsTrn, bNew)

            If Trim(sEvtID) = String.Empty Then
                MsgBox(MYLanguage.Str_CorpEventNotSave, MsgBoxStyle.Exclamation, MYLanguage.Hdr_RecordNotSave)
                Return False
            Else
                If sMode <> "Live" Then
                    '20140221: Once the corp evt in undeclared table has been declared hence the back end should delete the record. 20140219
                    If sTmpEvtID <> String.Empty Then
                        ' The announcement is deleted only when the stock still matches the one
                        ' loaded from it. If the user changed the stock, the announcement stays
                        ' pending.
                        If CmbStock.Text = sStockCode Then
                            FendarenServices.TransactionService.DeleteUnDeclareCorpEvt(sTmpEvtID)
                        End If
                    End If

                    MsgBox(MYLanguage.Str_Record & " " & sEvtID & " " & MYLanguage.Str_HasBeenSucSaved, MsgBoxStyle.Information, MYLanguage.Hdr_RecordSaved)
                    If MsgBox(MYLanguage.Str_WishToGenCorpEvt, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, MYLanguage.Hdr_CorporateEvt) = MsgBoxResult.Yes Then
                        Dim sMsgReturn As String = ""
                        ' Runs generation for cycle 0 and then cycle 1 with the same ex date and
                        ' currency. The first message is copied into sMsgReturn1 before the
                        ' variable is reused, so the dialog shows both cycles.
                        FendarenServices.TransactionService.GenerateCorpEvt(False, dtExDate.DateTime, sEvtID, 0, sMsgReturn, CmbCurr.Text)
                        Dim sMsgReturn1 As String = "Cycle 1 : " & sMsgReturn
                        FendarenServices.TransactionService.GenerateCorpEvt(False, dtExDate.DateTime, sEvtID, 1, sMsgReturn, CmbCurr.Text)
                        MsgBox(sMsgReturn1 & ControlChars.NewLine & "Cycle 2 : " & sMsgReturn, MsgBoxStyle.Information, MYLanguage.Hdr_CorporateEvt)
                        ' The status is updated only after both generation calls have been made.
                        FendarenServices.TransactionService.UpdateStatusByEvtID(sEvtID)
                    End If
                End If

                Dim dsSetting As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                ' Reads S_Value for the SaveTmpCorpEvtDeclare setting. The temp save runs only
                ' when a row exists and its value is "TRUE" in any letter case.
                dsSetting = FendarenServices.UtilityService.GetLookUpData("S_Value", "_Setting", Nothing, "S_Name = 'SaveTmpCorpEvtDeclare'", Nothing, Nothing)
                If dsSetting.Rows.Count > 0 Then
                    If dsSetting.Rows(0).Item("S_Value").ToString.ToUpper = "TRUE" Then
                        Dim dtCoprEvt As New Data.DataTable
                        ' The grid's DataSource must be a DataView, or the cast throws. Its
                        ' underlying Table is passed, not the view's filtered rows.
                        dtCoprEvt = CType(BandedGridViewAfCorp.DataSource, DataView).Table

                        'Call Back End to save to temporally table in db.
                        FendarenServices.TransactionService.SaveToTmpCorpEvtTable(dtCoprEvt,
                                                                             sEvtID,
                                                                             CmbStock.Text,
                                                                             CmbTranCode.Text,
                                                                             dtExDate.EditValue,
                                                                             dtAccDate.EditValue,
                                                                             dtSettleDate.EditValue,
                                                                             TxtRegistrationMoney.Text)
                    End If
                End If
                Return True
            End If
        Catch ex As Exception
            ' When the policy does not rethrow, the function ends without a Return and so yields
            ' False.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Function

#End Region

#Region "Event"

#Region "Click"

    ''' <summary>
    ''' The form is reset first, and then the mode label and defaults are applied again for the
    ''' current bLiveMode.
    ''' </summary>
    Private Sub BtnCorpNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnCorpNew.Click
        Try
            Call InitUserControl(False)
            Call CheckStatus()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' False gives browse mode: only the ID picker and the new-event checkbox are usable, and the
    ''' save button reads Edit but is disabled. True reverses every one of these enables and turns
    ''' the button into an enabled Save.
    ''' </summary>
    Private Sub EditMode(ByVal v_bEditMode As Boolean)
        Try
            If v_bEditMode = False Then
                CmbEvtDeclareID.Enabled = True
                ChkNewEvt.Enabled = True
                CmbExchange.Enabled = False
                CmbStock.Enabled = False
                CmbTranCode.Enabled = False
                dtDeclareDate.Enabled = False
                dtExDate.Enabled = False
                dtSettleDate.Enabled = False
                cboHoldBasis.Enabled = False

                GrpCorpEvtRatio.Enabled = False
                GrpCorpEvtDiv.Enabled = False
                GrpCorpEvtRights.Enabled = False
                GrpCorpEvtRounding.Enabled = False
                BtnCorpSave.Text = MYLanguage.Btn_Edit
                BtnCorpSave.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Adjustment
                BtnCorpSave.Enabled = False
            Else
                CmbEvtDeclareID.Enabled = False
                ChkNewEvt.Enabled = False
                CmbExchange.Enabled = True

                CmbStock.Enabled = True

                CmbTranCode.Enabled = True
                dtDeclareDate.Enabled = True
                dtExDate.Enabled = True
                dtSettleDate.Enabled = True
                cboHoldBasis.Enabled = True

                GrpCorpEvtRatio.Enabled = True
                GrpCorpEvtDiv.Enabled = True
                GrpCorpEvtRights.Enabled = True
                GrpCorpEvtRounding.Enabled = True
                BtnCorpSave.Text = MYLanguage.Btn_Save
                BtnCorpSave.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
                BtnCorpSave.Enabled = True
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resets the dividend editors to their defaults before the per-code switch, so disabling done
    ''' for a previous code does not carry over. In Live mode the grid gets layout 1, 2 or 3
    ''' depending on the code; in declaration mode every listed code gets layout 0.
    ''' </summary>
    Private Sub TranLock()
        Try
            Me.txtReinvestPrice.Enabled = False
            Me.txtDividendRate.Enabled = True
            Me.txtTEDividendRate.Enabled = True
            Me.txtTax.Enabled = True
            Me.txtOthDivFeeRate.Enabled = True
            Me.ChkAllow0Tax.Enabled = True
            Me.ChkByGrossProceed.Enabled = True
            Me.lblGrossDividendCents.Text = MYLanguage.Lbl_GrossDividendCents

            ' Codes not listed keep the defaults above and leave the group enables and the grid
            ' layout unchanged.
            Select Case CmbTranCode.Text
                Case "SU", "SC"
                    Me.GrpCorpEvtRatio.Enabled = True
                    Me.GrpCorpEvtDiv.Enabled = True
                    Me.GrpCorpEvtRights.Enabled = False
                    Me.txtDividendRate.Enabled = True
                    Me.txtTEDividendRate.Enabled = False
                    Me.txtTax.Enabled = False
                    Me.txtOthDivFeeRate.Enabled = False
                    Me.ChkAllow0Tax.Enabled = False
                    Me.ChkByGrossProceed.Enabled = False
                    ' SU and SC reuse the dividend field and relabel it with this fixed text.
                    Me.lblGrossDividendCents.Text = "Capital Repayment (Cents):"
                    If bLiveMode = True Then
                        Call SetGridCorpColumn(3)
                    Else
                        Call SetGridCorpColumn(0)
                    End If
                Case "SI"
                    Me.GrpCorpEvtRatio.Enabled = False
                    Me.GrpCorpEvtDiv.Enabled = True
                    Me.GrpCorpEvtRights.Enabled = False
                    If bLiveMode = True Then
                        Call SetGridCorpColumn(1)
                    Else
                        Call SetGridCorpColumn(0)
                    End If
                Case "SB"
                    Me.GrpCorpEvtRatio.Enabled = True
                    Me.GrpCorpEvtDiv.Enabled = False
                    Me.GrpCorpEvtRights.Enabled = False
                    If bLiveMode = True Then
                        Call SetGridCorpColumn(2)
                    Else
                        Call SetGridCorpColumn(0)
                    End If
                Case "SD"
                    ' The reinvestment price editor is enabled only for "SD". The reset above
                    ' disables it for every other code.
                    Me.txtReinvestPrice.Enabled = True
                    Me.GrpCorpEvtRatio.Enabled = False
                    Me.GrpCorpEvtDiv.Enabled = True
                    Me.GrpCorpEvtRights.Enabled = False
                    If bLiveMode = True Then
                        Call SetGridCorpColumn(3)
                    Else
                        Call SetGridCorpColumn(0)
                    End If
                Case "SR", "SM", "SL", "SO", "SQ"
                    Me.GrpCorpEvtRatio.Enabled = True
                    Me.GrpCorpEvtDiv.Enabled = False
                    Me.GrpCorpEvtRights.Enabled = True
                    If bLiveMode = True Then
                        Call SetGridCorpColumn(3)
                    Else
                        Call SetGridCorpColumn(0)
                    End If
                Case Else
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows the number of undeclared events on the announcement button. For example, 3 rows give
    ''' "3 " followed by the caption in red, and 0 rows give "0 " in black.
    ''' </summary>
    Private Sub RefreshUnDecCorpEvt()
        Try
            Dim dsTrn As New DsProEqtBo.BoEqtEvtDecTmpDataTable
            dsTrn = FendarenServices.TransactionService.GetUnDeclareCorpEvt()
            Dim iRowCount As Integer = dsTrn.Rows.Count
            If iRowCount > 0 Then
                BtnAnn.ForeColor = Color.Red
            Else
                BtnAnn.ForeColor = Color.Black
            End If
            BtnAnn.Text = iRowCount & " " & MYLanguage.Str_NewAnnoucements
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnAnn_Click(sender As System.Object, e As System.EventArgs) Handles BtnAnn.Click
        Try
            ' A non-empty m_qEvtID after the dialog closes means an announcement was picked. The
            ' count is refreshed below in either case.
            FormUnDeclareCorpEvt.ShowDialog(Me)
            If FormUnDeclareCorpEvt.m_qEvtID <> String.Empty Then
                ' InitUserControl must run before the fields are filled, or it would wipe them.
                Call InitUserControl(True) 'Remember to clear up the caption before load new information.
                ' With the ID set to "N" and ChkNewEvt checked, SaveCorpEvtDec treats the save as
                ' a new event.
                CmbEvtDeclareID.SetMyValue("N")
                ChkNewEvt.Checked = True
                Call EditMode(True)
                dtExDate.Focus()
                ' Kept so that SaveCorpEvtDec can delete this announcement once it has been
                ' declared for the same stock.
                sTmpEvtID = FormUnDeclareCorpEvt.m_qEvtID
                sStockCode = FormUnDeclareCorpEvt.m_StockCode
                ' Looks up the stock's exchange. A result of "0" skips loading the exchange, the
                ' stock and the stock name.
                Dim sExchange As String = FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", sStockCode, "")

                dtDeclareDate.DateTime = FormUnDeclareCorpEvt.m_DecDate
                dtExDate.DateTime = FormUnDeclareCorpEvt.m_ExDate
                dtSettleDate.DateTime = FormUnDeclareCorpEvt.m_PayDate
                MemoEditRemarks.Text = FormUnDeclareCorpEvt.m_Remarks.Trim()

                If sExchange <> "0" Then
                    ' The exchange must be set before the stock, because changing the exchange
                    ' clears CmbStock through CmbExchange_EditValueChanged.
                    CmbExchange.SetMyValue(sExchange)
                    CmbStock.SetMyValue(sStockCode)
                    Call LoadStockName()
                End If
            End If
            Call RefreshUnDecCorpEvt()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbExchange_EditValueChanged(sender As Object, e As EventArgs) Handles CmbExchange.EditValueChanged
        Try
            ' Any exchange change empties the stock, so a stock chosen earlier never survives an
            ' exchange switch.
            CmbStock.SetMyValue(String.Empty)
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the three below it all mark bSaveRefreshGrid and recheck the tax highlight.
    ''' </summary>
    Private Sub TxtDividendRate_Validated(sender As Object, e As EventArgs) Handles txtDividendRate.Validated
        Try
            bSaveRefreshGrid = True
            Call ValidateTaxField()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtTax_Validated(sender As Object, e As EventArgs) Handles txtTax.Validated
        Try
            bSaveRefreshGrid = True
            Call ValidateTaxField()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtReinvestPrice_Validated(sender As Object, e As EventArgs) Handles txtReinvestPrice.Validated
        Try
            bSaveRefreshGrid = True
            Call ValidateTaxField()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbCurr_Validated(sender As Object, e As EventArgs) Handles CmbCurr.Validated
        Try
            bSaveRefreshGrid = True
            Call ValidateTaxField()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Tax turns Tomato only for codes other than SU and SC when dividend &gt; 0, tax = 0 and
    ''' allow-zero-tax is unchecked. For example, "SI" with dividend 5 and tax 0 gives Tomato, and
    ''' ticking ChkAllow0Tax restores LightGoldenrodYellow.
    ''' </summary>
    Private Sub ValidateTaxField()
        Try
            If CmbTranCode.EditValue <> "SU" And CmbTranCode.EditValue <> "SC" Then
                ' All three conditions are evaluated, so non-numeric dividend or tax text throws
                ' and goes to the policy handler.
                If CDbl(Me.txtDividendRate.Text) > 0 And CDbl(Me.txtTax.EditValue) = 0 And Me.ChkAllow0Tax.CheckState = CheckState.Unchecked Then
                    Me.txtTax.BackColor = Color.Tomato
                Else
                    Me.txtTax.BackColor = Color.LightGoldenrodYellow
                End If
            Else
                Me.txtTax.BackColor = Color.LightGoldenrodYellow
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When checked, the reinvestment date becomes editable and starts at the service business
    ''' date. When unchecked, it is disabled and set to a fixed date.
    ''' </summary>
    Private Sub ValidateReinvestDateField()
        Try
            If Me.ChkAllowReinvestDt1.Checked = True Then
                Me.dtReinvestmentDate.Enabled = True
                Me.dtReinvestmentDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Else
                Me.dtReinvestmentDate.Enabled = False
                Me.dtReinvestmentDate.DateTime = "1-JAN-3000"
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

#End Region

#Region "Event"
    ''' <summary>
    ''' The form is cleared before bLiveMode is flipped, and CheckStatus then applies the defaults
    ''' for the new mode.
    ''' </summary>
    Private Sub BtnSwitch_Click(sender As System.Object, e As System.EventArgs) Handles BtnSwitch.Click
        Try
            Call InitUserControl(False)
            If bLiveMode = True Then
                bLiveMode = False
            Else
                bLiveMode = True
            End If
            Call CheckStatus()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Live mode forces ChkNewEvt on, sets hold basis index 1 and enables the accounting date.
    ''' Declaration mode unticks ChkNewEvt, sets index 0, enables hold basis and disables the
    ''' accounting date.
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
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form, switches to edit mode and puts the cursor on the ex date.
    ''' </summary>
    Private Sub LiveMode()
        Try
            Call InitUserControl(True)
            Call EditMode(True)
            dtExDate.Focus()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

#End Region

#End Region

End Class
