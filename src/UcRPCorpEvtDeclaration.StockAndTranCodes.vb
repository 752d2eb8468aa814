' Drives the corporate event declaration form: lookup editors for stock, transaction code and
' entitlement stock, plus resetting the form and loading a saved declaration into it. The exchange
' must be chosen before either stock lookup will open, and a stock must be chosen before a
' transaction code is accepted. Validating a stock fills its name and currency. Validating a
' transaction code toggles the reinvestment date and the handling-fee columns, which read
' sEnableHandlingFee; InitUserControl loads that value from the settings table, so it must run
' first. Many paths also raise the shared bSaveRefreshGrid flag.
Imports FendarenControls
Imports FendarenServiceRef
Imports FendarenMultilingual
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class UcRPCorpEvtDeclaration
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Control Event"
    ''' <summary>
    ''' Runs when typed text is not in the list. It asks the service for securities on the chosen
    ''' exchange that match the typed text, rebinds the lookup to them and opens the popup so the
    ''' user can pick one.
    ''' </summary>
    Private Sub CmbStock_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles CmbStock.ProcessNewValue
        Try
            If CmbExchange.Text = "" Then
                MessageBox.Show(MYLanguage.Hdr_PleaseSelectExchange, MYLanguage.Str_ExchangeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CmbExchange.Focus()
                Return
            End If

            If CmbStock.Text = String.Empty Then
                CmbStock.Text = ""
                Return
            End If

            Dim v_dt As New RS_SDFEquity.dsSDFEquity.v_aaEqtSecPdfDataTable

            v_dt = FendarenServices.SDFEquityService.GetEqtSecurityListByExchangeByLookup(CmbExchange.Text, CmbStock.Text)

            ' With no match, the lookup keeps its previous list and no popup opens.
            If v_dt.Rows.Count > 0 Then

                ' The data source is detached first so the column set is rebuilt before the new
                ' table is bound.
                CmbStock.Properties.DataSource = Nothing
                CmbStock.Properties.Columns.Clear()
                CmbStock.Properties.Columns.Add(New LookUpColumnInfo("qStockCode", 100, MYLanguage.Str_StockCode))
                CmbStock.Properties.Columns.Add(New LookUpColumnInfo("StockName", 250, MYLanguage.Str_StockName))

                ' Display and value are both qStockCode, so CmbStock.Text holds the bare stock
                ' code that later service calls use.
                CmbStock.Properties.DisplayMember = "qStockCode"
                CmbStock.Properties.ValueMember = "qStockCode"

                CmbStock.Properties.DataSource = v_dt
                BestFitColumns(CmbStock)

                CmbStock.ShowPopup()
            End If
        Catch ex As Exception

            ' HandleException decides from the named policy whether to rethrow. When it returns
            ' True, Throw rethrows the original exception with its stack. Every handler in this
            ' file uses the same pattern.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fetches stock details for the current code with the fixed "Buy" argument and shows StockName
    ''' from the first row. A blank or whitespace-only code leaves txtStockName as it was. Called
    ''' after a stock is validated and when a saved declaration is loaded.
    ''' </summary>
    Private Sub LoadStockName()
        Try
            If Trim(CmbStock.Text) = String.Empty Then
                Exit Sub
            End If

            Dim dt As DataTable

            dt = FendarenServices.RadarStockService.GetStockDetails(CmbStock.Text, "Buy")

            txtStockName.Text = dt(0).Item("StockName")

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Fetches the "EQT" transaction code detail for the current code and shows its TrnDesc. An
    ''' empty code leaves txtTranDesc unchanged.
    ''' </summary>
    Private Sub LoadTranCodeDesc()
        Try
            If CmbTranCode.Text = Nothing Then Exit Sub

            Dim v_dt As DataTable

            v_dt = FendarenServices.SDFSystemService.GetTransactionCodeDetail("EQT", CmbTranCode.Text)

            txtTranDesc.Text = v_dt(0).Item("TrnDesc")

        Catch ex As Exception

            ' Unlike the other handlers here, any exception is shown as a warning and not
            ' rethrown, so a failed lookup never stops the caller, CmbTranCode_Validated or
            ' LoadCorpEvtTran.
            MessageBox.Show(ex.Message, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub

    ''' <summary>
    ''' Confirms the typed stock code exists before filling in dependent fields. An unknown code
    ''' only raises a warning, so the text stays in the editor and the name and currency keep their
    ''' old values.
    ''' </summary>
    Private Sub CmbStock_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbStock.Validated
        Try

            If CmbStock.Text = "" Then Exit Sub


            Dim v_dt As New DataTable
            v_dt = FendarenServices.SDFEquityService.GetEqtSecurityByStockCode(CmbStock.Text)

            If v_dt.Rows.Count < 1 Then
                MessageBox.Show(MYLanguage.Str_StockCodeNotFound & " (" & CmbStock.Text & ") !", MYLanguage.Hdr_PleaseSelectStockCode, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            LoadStockName()
            ' Raises the shared flag that the form's other load and validate paths also set.
            bSaveRefreshGrid = True

            ' The settlement currency always follows the stock, replacing whatever the user had
            ' chosen.
            CmbCurr.Text = FendarenServices.UtilityService.GetStockCurrency(CmbStock.Text)

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Only the dropdown arrow loads the list. It passes the fixed pattern "%%" and an empty second
    ''' argument, where typing passes the typed text and "Top".
    ''' </summary>
    Private Sub CmbTranCode_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbTranCode.ButtonPressed
        Try

            If (e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Down) Then
                LoadTranCodeList("%%", "")

            End If

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw

            End If

        End Try

    End Sub

    ''' <summary>
    ''' Typed text that is not in the list is sent as the lookup filter together with "Top".
    ''' </summary>
    Private Sub CmbTranCode_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles CmbTranCode.ProcessNewValue
        Try

            If CmbTranCode.Text = String.Empty Then Exit Sub

            LoadTranCodeList(CmbTranCode.Text.ToString, "Top")

        Catch ex As Exception

            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw

            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the dropdown button and typed input. It rebinds CmbTranCode in the same way as the
    ''' stock lookup. An empty result leaves the current list and opens no popup.
    ''' </summary>
    Private Sub LoadTranCodeList(ByVal v_sTranCode As String, ByVal v_sTop As String)
        Try

            Dim v_dt As New RS_SDFSystem.dsSDFSystem.paaAAATransactionSdfCorpLookUpDataTable

            v_dt = FendarenServices.SDFSystemService.GetCorpTransactionLookup(v_sTranCode, v_sTop)

            If v_dt.Rows.Count > 0 Then

                CmbTranCode.Properties.DataSource = Nothing
                CmbTranCode.Properties.Columns.Clear()
                CmbTranCode.Properties.Columns.Add(New LookUpColumnInfo("qTrnCode", 50, MYLanguage.Str_TrnCode))
                CmbTranCode.Properties.Columns.Add(New LookUpColumnInfo("TrnDesc", 225, MYLanguage.Str_TransactionDesc))
                CmbTranCode.Properties.DisplayMember = "qTrnCode"
                CmbTranCode.Properties.ValueMember = "qTrnCode"


                CmbTranCode.Properties.DataSource = v_dt

                BestFitColumns(CmbTranCode)

                CmbTranCode.ShowPopup()
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Runs once a transaction code is accepted. It applies the code-dependent settings in a fixed
    ''' order: the stock check, reinvestment date, fee columns, currency, then TranLock,
    ''' ValidateTaxField and the description.
    ''' </summary>
    Private Sub CmbTranCode_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTranCode.Validated
        Try
            If CmbTranCode.Text = String.Empty Then Exit Sub

            ' A code cannot stand without a stock. The code is cleared and focus goes back to the
            ' stock editor, so nothing below runs.
            If CmbStock.Text = "" Then
                MessageBox.Show(MYLanguage.Hdr_PleaseSelectStockCode, MYLanguage.Str_StockCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CmbTranCode.Text = String.Empty
                CmbStock.Focus()
                Exit Sub
            End If

            ' Only "SD" enables the reinvestment date, defaulting it to the business date from
            ' GetBoBizDate(0, 0). Any other code disables the date and resets it to 1-JAN-3000,
            ' the same value InitUserControl uses.
            If CmbTranCode.Text = "SD" Then
                dtReinvestmentDate.Enabled = True
                ChkAllowReinvestDt1.Enabled = False
                dtReinvestmentDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            Else
                dtReinvestmentDate.Enabled = False
                ChkAllowReinvestDt1.Enabled = True
                dtReinvestmentDate.DateTime = CDate("1-JAN-3000")
            End If

            ' sEnableHandlingFee is stored upper-cased by InitUserControl. Only the exact text
            ' "TRUE" shows the two fee columns. An unset or other value hides them.
            Dim v_sEnableHandlingFee As String
            v_sEnableHandlingFee = sEnableHandlingFee

            If v_sEnableHandlingFee = "TRUE" Then
                gcAfCorpCustFeeFC.Visible = True
                gcAfCorpCustFeeCC.Visible = True
            Else
                gcAfCorpCustFeeFC.Visible = False
                gcAfCorpCustFeeCC.Visible = False
            End If

            ' The currency is refreshed again here because the stock may have changed since
            ' CmbStock_Validated last ran.
            CmbCurr.Text = FendarenServices.UtilityService.GetStockCurrency(CmbStock.Text)

            Call TranLock()

            Call ValidateTaxField()

            Call LoadTranCodeDesc()

            bSaveRefreshGrid = True

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw

            End If
        End Try
    End Sub

#End Region

#Region "Load Data"

    ''' <summary>
    ''' Resets every field to its default for a fresh entry. Passing v_bNewRec = True keeps
    ''' ChkNewEvt as it is. Otherwise ChkNewEvt is cleared.
    ''' </summary>
    Private Sub InitUserControl(Optional ByVal v_bNewRec As Boolean = False)
        Try

            CmbEvtDeclareID.SetMyValue(String.Empty)

            If Not v_bNewRec Then ChkNewEvt.EditValue = False

            CmbExchange.SetMyValue(String.Empty)
            CmbStock.SetMyValue(String.Empty)
            txtStockName.Text = String.Empty
            CmbTranCode.SetMyValue(String.Empty)
            CmbCurr.SetMyValue(String.Empty)
            txtTranDesc.Text = String.Empty
            dtDeclareDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtExDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtReinvestmentDate.DateTime = CDate("1-JAN-3000")
            ChkAllowReinvestDt1.Enabled = False
            ' The CheckState assignment further down runs later and wins, so the box ends
            ' unchecked and disabled.
            ChkAllowReinvestDt1.Checked = True
            RadioGroupRatio.SelectedIndex = 0
            txtOldUnit.Text = 0
            txtNewBonusUnit1.Text = 0
            txtOldUnit2.Text = 0
            txtTotalUnit1.Text = 0
            txtRatio.Text = 0
            txtDividendRate.Text = 0
            txtTEDividendRate.Text = 0
            txtTax.Text = 0
            txtOthDivFeeRate.Text = 0
            txtReinvestPrice.Text = 0
            ChkAllow0Tax.CheckState = CheckState.Unchecked
            ChkByGrossProceed.CheckState = CheckState.Unchecked
            ChkAllowReinvestDt1.CheckState = CheckState.Unchecked
            dtReinvestmentDate.Enabled = False

            CmbEntStockCode.SetMyValue(String.Empty)
            ChkEntCode.EditValue = False
            txtEntStockName.Text = String.Empty
            txtEntStockDesc.Text = String.Empty
            txtExePrice.Text = 0
            dtMaturityDate.DateTime = CDate("1-jan-3000")

            cboRoundingOpt.SelectedIndex = 0
            ' The rounding decimal point starts at the third entry of its list.
            cboRoundingDecPoint.SelectedIndex = 2
            MemoEditRemarks.Text = String.Empty

            dtAccDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            ' Capping the maximum at the business date stops an accounting date later than the
            ' current business date from being picked.
            dtAccDate.Properties.MaxValue = FendarenServices.UtilityService.GetBoBizDate(0, 0)
            dtSettleDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

            TxtRegistrationMoney.Text = 0

            EditMode(False)
            BtnCorpNew.Text = MYLanguage.Btn_New

            ' Everything from here on runs after the fields are cleared, so the grid refresh and
            ' column setup see an empty form.
            Call RefreshUnDecCorpEvt()

            CmbEvtDeclareID.Focus()

            SetGridCorpColumn(0)

            lblGrossDividendCents.Text = MYLanguage.Lbl_GrossDividendCents

            bSaveRefreshGrid = True
            Dim v_dt As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
            ' Reads the EQTHandlingFee row of the settings table. It feeds sEnableHandlingFee,
            ' which CmbTranCode_Validated uses to show or hide the fee columns.
            v_dt = FendarenServices.UtilityService.GetLookUpData("S_Value", "_Setting", Nothing _
                                                              , "S_Name = 'EQTHandlingFee'", Nothing, Nothing)
            If v_dt.Rows.Count > 0 Then
                ' Upper-casing makes "true" and "True" match "TRUE" later. With no settings row,
                ' the field keeps whatever value it already had.
                sEnableHandlingFee = v_dt.Rows(0).Item("S_Value").ToString.ToUpper
            End If


        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Copies a saved declaration into the form by its ID. A declaration ID of "N" loads nothing.
    ''' An ID with no rows leaves the fields unchanged but still raises bSaveRefreshGrid.
    ''' </summary>
    Private Sub LoadCorpEvtTran()
        Try
            If CmbEvtDeclareID.Text = "N" Then Exit Sub

            Dim v_dtEvtTrn As New RS_Transaction.DsProEqtBo.BoEqtEvtDeclareTrnDataTable
            Dim v_dtStk As New RS_SDFEquity.dsSDFEquity.aaEqtSecurityPdfDataTable

            v_dtEvtTrn = FendarenServices.TransactionService.GetEvtDeclareTrnByID(CmbEvtDeclareID.Text.ToString)

            If v_dtEvtTrn.Rows.Count > 0 Then
                ChkNewEvt.EditValue = False

                ' The declaration row has no exchange, so the exchange is taken from the first
                ' security row for its stock code.
                v_dtStk = FendarenServices.SDFEquityService.GetEqtSecurityByStockCode(v_dtEvtTrn(0).qStockCode)
                CmbExchange.SetMyValue(v_dtStk(0).Exchange)
                CmbTranCode.SetMyValue(v_dtEvtTrn(0).qTrnCode)
                CmbCurr.SetMyValue(v_dtEvtTrn(0).SettleCurr)
                CmbStock.SetMyValue(v_dtEvtTrn(0).qStockCode)
                dtDeclareDate.DateTime = v_dtEvtTrn(0).DeclareDate
                dtExDate.DateTime = v_dtEvtTrn(0).ExecuteDate
                cboHoldBasis.SelectedIndex = v_dtEvtTrn(0).TBasis

                ' The name and description come from their own services because the declaration
                ' row carries only the codes.
                Call LoadStockName()
                Call LoadTranCodeDesc()

                ' RatioType is stored one-based while the radio index is zero-based. For example,
                ' RatioType 1 selects the first option and RatioType 2 the second.
                RadioGroupRatio.SelectedIndex = v_dtEvtTrn(0).RatioType - 1
                txtOldUnit.Text = v_dtEvtTrn(0).OldUnit1
                txtNewBonusUnit1.Text = v_dtEvtTrn(0).NewBonusUnit
                txtOldUnit2.Text = v_dtEvtTrn(0).OldUnit2
                txtTotalUnit1.Text = v_dtEvtTrn(0).NewTotalUnit
                txtRatio.Text = v_dtEvtTrn(0).Ratio
                txtDividendRate.Text = v_dtEvtTrn(0).DivRate
                txtTEDividendRate.Text = v_dtEvtTrn(0).TEDivRate
                txtTax.Text = v_dtEvtTrn(0).TaxRate
                txtOthDivFeeRate.Text = v_dtEvtTrn(0).OthDivFeeRate
                CmbEntStockCode.SetMyValue(v_dtEvtTrn(0).RightsCode)
                txtEntStockName.Text = v_dtEvtTrn(0).RightsName
                txtEntStockDesc.Text = v_dtEvtTrn(0).RightsDesc
                txtExePrice.Text = v_dtEvtTrn(0).ExercisePrice
                dtMaturityDate.DateTime = v_dtEvtTrn(0).MaturityDate

                cboRoundingOpt.SelectedIndex = v_dtEvtTrn(0).RoundOption
                cboRoundingDecPoint.SelectedIndex = v_dtEvtTrn(0).RoundDecPoint
                MemoEditRemarks.Text = v_dtEvtTrn(0).Remarks.Trim

                ' The save button now reads Edit because an existing declaration is shown.
                BtnCorpSave.Text = MYLanguage.Btn_Edit

                txtReinvestPrice.Text = v_dtEvtTrn(0).ReinvestmentPrice
                If v_dtEvtTrn(0).qTrnCode.Trim = "SD" Or v_dtEvtTrn(0).qTrnCode.Trim = "SI" Then
                    dtReinvestmentDate.Text = v_dtEvtTrn(0).MaturityDate
                    dtReinvestmentDate.Enabled = True
                Else
                    dtReinvestmentDate.DateTime = CDate("1-JAN-3000")
                    dtReinvestmentDate.Enabled = False
                End If

                ' Saving stays possible only while the declaration's Uploaded flag is "F". Any
                ' other value disables the save button.
                If v_dtEvtTrn(0).Uploaded = "F" Then
                    BtnCorpSave.Enabled = True
                Else
                    BtnCorpSave.Enabled = False
                End If

                If v_dtEvtTrn(0).RightsDesc = "1" Then
                    ChkByGrossProceed.Checked = True
                Else
                    ChkByGrossProceed.Checked = False
                End If

            End If

            bSaveRefreshGrid = True

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Leaving the ID editor loads that declaration, so choosing an ID is enough to fill the form.
    ''' </summary>
    Private Sub CmbEvtDeclareID_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEvtDeclareID.Validated
        Try
            Call LoadCorpEvtTran()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the typed stock lookup, the dropdown lists every security on the chosen exchange
    ''' without a text filter. It still requires an exchange first.
    ''' </summary>
    Private Sub CmbEntStockCode_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbEntStockCode.ButtonClick
        Try
            If (e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Down) Then

                If CmbExchange.Text = "" Then
                    MessageBox.Show(MYLanguage.Hdr_PleaseSelectExchange, MYLanguage.Str_ExchangeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    CmbExchange.Focus()
                    Exit Sub
                End If

                Dim v_dt As New RS_SDFEquity.dsSDFEquity.v_aaEqtSecPdfDataTable

                v_dt = FendarenServices.SDFEquityService.GetEqtSecurityListByExchange(CmbExchange.Text)

                If v_dt.Rows.Count > 0 Then
                    CmbEntStockCode.Properties.DataSource = Nothing
                    CmbEntStockCode.Properties.Columns.Clear()
                    CmbEntStockCode.Properties.Columns.Add(New LookUpColumnInfo("qStockCode", 100, MYLanguage.Str_StockCode))
                    CmbEntStockCode.Properties.Columns.Add(New LookUpColumnInfo("StockName", 250, MYLanguage.Str_StockName))
                    CmbEntStockCode.Properties.DisplayMember = "qStockCode"
                    CmbEntStockCode.Properties.ValueMember = "qStockCode"

                    CmbEntStockCode.Properties.DataSource = v_dt

                    BestFitColumns(CmbEntStockCode)

                    CmbEntStockCode.ShowPopup()
                End If
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Resolves the entitlement stock code when focus leaves the editor. A blank code does nothing.
    ''' </summary>
    Private Sub CmbEntStockCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbEntStockCode.Leave
        Try
            If Trim(CmbEntStockCode.Text) = String.Empty Then
                Exit Sub
            End If

            Dim v_dt As RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable

            v_dt = FendarenServices.SDFTranService.GetSecurityByStockCode(CmbEntStockCode.Text)

            ' An unknown code is kept as typed and ChkEntCode is set, marking the entitlement
            ' stock as a new record. The name and description fields keep their previous text.
            If v_dt.Rows.Count = 0 Then
                MsgBox(MYLanguage.Str_NewRecord)
                CmbEntStockCode.SetMyValue(CmbEntStockCode.Text)
                ChkEntCode.EditValue = True
            Else
                ' A known code is replaced by the stored qStockCode, and ChkEntCode is cleared.
                CmbEntStockCode.SetMyValue(v_dt(0).qStockCode)
                txtEntStockName.Text = v_dt(0).StockName
                txtEntStockDesc.Text = v_dt(0).Description
                ChkEntCode.EditValue = False

                Dim v_dtStkDetail As New RS_SDFEquity.dsSDFEquity.aaEqtSecurityPdfDataTable
                v_dtStkDetail = FendarenServices.SDFEquityService.GetEqtSecurityByStockCode(v_dt(0).qStockCode)

                ' The maturity date comes from the equity record and is only changed when that
                ' record exists.
                If v_dtStkDetail.Rows.Count > 0 Then
                    dtMaturityDate.DateTime = v_dtStkDetail.Item(0).MaturityDate
                End If

            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If

        End Try

    End Sub

End Class
