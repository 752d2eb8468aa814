' A panel for recording a property purchase or sale against a fund. Choosing the transaction type
' switches the layout. A purchase takes a new property code typed in by the user and checked
' against the property detail and security master tables; a sale picks a property from the fund's
' current holdings. The lookups load their lists only when asked, and the amount boxes reformat
' their own text as it changes. Saving posts the deal and, for a purchase, adds the new property
' and security rows in the same transaction, then resets the panel. The fund code must come before
' the property code and the functional currency, because the holdings list, the fund currency and
' the exchange rate are all read from it.
Imports FendarenServiceRef

Public Class UcRProBuySell
    ''' <summary>
    ''' Returns the panel to its blank state: no transaction type, the default picture, the typed
    ''' code box shown and the holdings combo hidden, and the property fields cleared and disabled.
    ''' It runs from New and again after each successful save.
    ''' </summary>
    Private Sub Initial()
        Me.picBuySell.Image = My.Resources.Fendaren_Char_Default
        ' Index -1 matches neither branch of CmbTranMode_SelectedIndexChanged, so the layout stays
        ' as set below until the user picks a mode.
        Me.CmbTranMode.SelectedIndex = -1
        Me.TxtFundCurrency.Text = ""
        Me.TxtStockCode.Text = ""
        Me.TxtPropertyName.Text = ""
        Me.TxtDesc.Text = ""
        Me.CmbCountry.SetMyValue("")
        Me.CmbFunCurrency.SetMyValue("")
        Me.CmbPropertyType.SetMyValue("")
        Me.TxtAddress.Text = ""
        Me.TxtLocationCode.Text = ""
        Me.TxtLocationRating.Text = ""

        ' Hiding the availability label keeps a stale green or red result from the last entry from
        ' showing.
        Me.lblNewCodeStatus.Visible = False
        Me.TxtStockCode.Visible = True
        Me.CmbStockCode.Visible = False

        Me.CmbFundCode.SetMyValue("")

        ' These fields are enabled only by the purchase branch of
        ' CmbTranMode_SelectedIndexChanged.
        Me.TxtStockCode.Enabled = False
        Me.CmbStockCode.Enabled = False
        Me.TxtPropertyName.Enabled = False
        Me.TxtDesc.Enabled = False
        Me.CmbCountry.Enabled = False
        Me.CmbFunCurrency.Enabled = False
        Me.CmbPropertyType.Enabled = False
        Me.TxtAddress.Enabled = False
        Me.TxtLocationCode.Enabled = False
        Me.TxtLocationRating.Enabled = False

        Me.TxtCostSC.Text = ""
        Me.TxtExchangeRate.Text = ""
        Me.TxtCommission.Text = ""
        Me.TxtStampDuty.Text = ""
        Me.TxtTaxes.Text = ""
        Me.TxtOtherExpenses.Text = ""
        Me.TxtRealisedGain.Text = ""
        Me.TxtFXGain.Text = ""
        ' Both dates start at the back-office business date held in dtBoBizDate, not at the
        ' machine clock.
        Me.dtTradeDate.DateTime = dtBoBizDate
        Me.dtSettleDate.DateTime = dtBoBizDate

        Me.TxtRemark.Text = ""

        Me.CmbCP.SetMyValue("")
    End Sub
    ''' <summary>
    ''' Sets every caption and hover tip from the MYLanguage strings. New calls it once, before
    ''' Initial. Each tip is built by GetSuperTips from a title string and a content string.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.lblTransactionType.Text = MYLanguage.Lbl_TransactionType
        Me.lblFundCurrency.Text = MYLanguage.Lbl_FundCurrency
        Me.lblFundCode.Text = MYLanguage.Lbl_FundCode
        Me.lblPropertyCode.Text = MYLanguage.Lbl_PropertyCode
        Me.lblPropertyName.Text = MYLanguage.Lbl_PropertyName
        Me.lblCountry.Text = MYLanguage.Lbl_Country
        Me.lblFunctionalCurrency.Text = MYLanguage.Lbl_FunctionalCurrency
        Me.lblPropertyType.Text = MYLanguage.Lbl_PropertyType
        Me.lblAddress.Text = MYLanguage.Lbl_Address
        Me.BtnSave.Text = MYLanguage.Btn_SaveOrder
        Me.lblLocationCode.Text = MYLanguage.Lbl_LocationCode
        Me.lblLocationRating.Text = MYLanguage.Lbl_LocationRating
        Me.lblCostSC.Text = MYLanguage.Lbl_CostSC
        Me.lblCommission.Text = MYLanguage.Lbl_Commission
        Me.lblStampDuty.Text = MYLanguage.Lbl_StampDuty
        Me.lblTaxes.Text = MYLanguage.Lbl_Taxes
        Me.lblOtherExpenses.Text = MYLanguage.Lbl_OtherExpenses
        Me.lblExchangeRate.Text = MYLanguage.Lbl_ExchangeRate
        Me.lblRealisedGain.Text = MYLanguage.Lbl_RealisedGain
        Me.lblFXGain.Text = MYLanguage.Lbl_FXGainLoss
        Me.lblDescription.Text = MYLanguage.Lbl_Description
        Me.lblTradeDate.Text = MYLanguage.Lbl_TradeDate
        Me.lblSettleDate.Text = MYLanguage.Lbl_SettlementDate
        Me.lblRemark.Text = MYLanguage.Lbl_Remarks
        Me.lblCP.Text = MYLanguage.Lbl_CounterParty

        Me.TxtFundCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_Currency, MYLanguage.Stc_Currency)
        Me.CmbTranMode.SuperTip = GetSuperTips(MYLanguage.Stt_TransactionType, MYLanguage.Stc_TransactionType)
        Me.CmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_MJFundCode)
        Me.BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveOrder)

        Me.CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_PropertyCode, MYLanguage.Stc_PropertyCode)
        Me.TxtStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_PropertyCode, MYLanguage.Stc_PropertyCode)
        Me.CmbCountry.SuperTip = GetSuperTips(MYLanguage.Stt_Country, MYLanguage.Stc_Country)
        Me.CmbFunCurrency.SuperTip = GetSuperTips(MYLanguage.Stt_FunctionalCurrency, MYLanguage.Stc_FunctionalCurrency)
        Me.CmbPropertyType.SuperTip = GetSuperTips(MYLanguage.Stt_PropertyType, MYLanguage.Stc_PropertyType)
        Me.TxtAddress.SuperTip = GetSuperTips(MYLanguage.Stt_Address, MYLanguage.Stc_Address)
        Me.TxtLocationCode.SuperTip = GetSuperTips(MYLanguage.Stc_LocationCode, MYLanguage.Stc_LocationCode)
        Me.TxtLocationRating.SuperTip = GetSuperTips(MYLanguage.Stc_LocationRating, MYLanguage.Stc_LocationRating)
        Me.TxtCostSC.SuperTip = GetSuperTips(MYLanguage.Stt_CostSC, MYLanguage.Stc_CostSC)
        Me.TxtCommission.SuperTip = GetSuperTips(MYLanguage.Stt_Commission, MYLanguage.Stc_Commission)
        Me.TxtStampDuty.SuperTip = GetSuperTips(MYLanguage.Stt_StampDuty, MYLanguage.Stc_StampDuty)
        Me.TxtTaxes.SuperTip = GetSuperTips(MYLanguage.Stt_Taxes, MYLanguage.Stc_Taxes)
        Me.TxtOtherExpenses.SuperTip = GetSuperTips(MYLanguage.Stt_OtherExpenses, MYLanguage.Stc_OtherExpenses)
        Me.TxtExchangeRate.SuperTip = GetSuperTips(MYLanguage.Stt_ExchangeRate, MYLanguage.Stc_ExchangeRate)
        Me.TxtRealisedGain.SuperTip = GetSuperTips(MYLanguage.Stt_RealisedGain, MYLanguage.Stc_RealisedGain)
        Me.TxtFXGain.SuperTip = GetSuperTips(MYLanguage.Stt_FXGainLoss, MYLanguage.Stc_FXGainLoss)
        Me.TxtDesc.SuperTip = GetSuperTips(MYLanguage.Stt_Description, MYLanguage.Stc_Description)
        Me.dtTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        Me.dtSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        Me.TxtRemark.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)
        Me.CmbCP.SuperTip = GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)

    End Sub
    ''' <summary>
    ''' Read once, when the control is built. Every reset of the date pickers and every
    ''' exchange-rate lookup on this panel reuses this value.
    ''' </summary>
    Dim dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Order matters here. The designer controls must exist before captions and blank values are
    ''' set on them, and the handlers are wired only after Initial has cleared the lookups.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ApplyUIText()
        Initial()
        ' All six lookups share the same three handlers. The handlers tell the lookups apart only
        ' by control Name, inside LoadCMB.
        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFundCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbCountry.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCountry.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCountry.Spin, AddressOf CmbControl_Spin
        AddHandler CmbFunCurrency.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbFunCurrency.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbFunCurrency.Spin, AddressOf CmbControl_Spin
        AddHandler CmbPropertyType.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbPropertyType.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbPropertyType.Spin, AddressOf CmbControl_Spin
        AddHandler CmbCP.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCP.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCP.Spin, AddressOf CmbControl_Spin
    End Sub
    ''' <summary>
    ''' Fills a lookup's list, choosing the source by the upper-cased control Name. A name that
    ''' matches no Case loads nothing and raises no error. v_sKey carries typed text through to
    ''' QuickCMBLoad. Errors go to the PresentationPolicy handler and are rethrown only when that
    ''' policy asks for it.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' For example, CmbCountry becomes "CMBCOUNTRY" and loads the COUNTRYSDF list.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    ' The holdings list ignores v_sKey. It is fetched for whatever fund code
                    ' CmbFundCode shows at the moment of the call, so picking a fund first decides
                    ' which holdings a sale can choose from.
                    Dim dtCMB As New RS_RadarProperty.dsProProFo.BoAAAPositionMstHst_CurrentHoldPropertyDataTable
                    dtCMB = FendarenServices.RadarPropertyService.GetCurrentHoldPropertyByFund(Me.CmbFundCode.Text)
                    ' The field names and captions pair up by their position in the pipe-separated
                    ' strings, so qStockCode shows under "Property Code" and StockName under
                    ' "Property Name".
                    ModClientUtility.SetCMB(v_ObjCmb, dtCMB, "qStockCode|StockName", "Property Code|Property Name", "0|0", 0, 0)
                Case "CMBCOUNTRY"
                    ModClientUtility.QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFUNCURRENCY"
                    ModClientUtility.QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBPROPERTYTYPE"
                    ModClientUtility.QuickCMBLoad("PROPERTYTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCP"
                    ModClientUtility.QuickCMBLoad("CP_VALUER", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Only the ellipsis button triggers a full load here, with no key, followed by opening the
    ''' list. Any other button is left to the control's own behaviour.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit))
                ' sender is typed Object, so ShowPopup is a late-bound call on the lookup.
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the text typed into a lookup is not already in its list. The list is reloaded with
    ''' that text as the key and opened again, so the user can choose from the matches.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string to Nothing treats Nothing as an empty string, so a blank
            ' entry skips the reload.
            If sender.Text <> Nothing Then
                LoadCMB(DirectCast(sender, DevExpress.XtraEditors.LookUpEdit), sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Marking the spin as handled stops the mouse wheel or arrow keys from moving the lookup to
    ''' another entry in its list.
    ''' </summary>
    Private Sub CmbControl_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Index 0 sets up a purchase and index 1 a sale; any other index changes nothing. A light
    ''' yellow background marks the fields the user fills in for the chosen mode, and white marks
    ''' the rest.
    ''' </summary>
    Private Sub CmbTranMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTranMode.SelectedIndexChanged
        Try
            If CmbTranMode.SelectedIndex = 0 Then 'PURCHARSE
                Me.picBuySell.Image = My.Resources.Fendaren_Char_Buy

                Me.TxtStockCode.Visible = True
                Me.TxtStockCode.Enabled = True
                Me.TxtPropertyName.Enabled = True
                Me.TxtPropertyName.BackColor = Color.LightGoldenrodYellow
                Me.TxtDesc.Enabled = True
                Me.TxtDesc.BackColor = Color.LightGoldenrodYellow
                Me.CmbCountry.Enabled = True
                DirectCast(Me.CmbCountry, DevExpress.XtraEditors.TextEdit).BackColor = Color.LightGoldenrodYellow
                Me.CmbFunCurrency.Enabled = True
                DirectCast(Me.CmbFunCurrency, DevExpress.XtraEditors.TextEdit).BackColor = Color.LightGoldenrodYellow
                Me.CmbPropertyType.Enabled = True
                DirectCast(Me.CmbPropertyType, DevExpress.XtraEditors.TextEdit).BackColor = Color.LightGoldenrodYellow
                Me.TxtAddress.Enabled = True
                DirectCast(Me.TxtAddress, DevExpress.XtraEditors.TextEdit).BackColor = Color.LightGoldenrodYellow
                Me.TxtLocationCode.Enabled = True
                Me.TxtLocationCode.BackColor = Color.LightGoldenrodYellow
                Me.TxtLocationRating.Enabled = True
                Me.TxtLocationRating.BackColor = Color.LightGoldenrodYellow

                ' A purchase uses only the typed code, so the holdings combo is hidden.
                Me.CmbStockCode.Visible = False

                ' A purchase locks commission, taxes, realised gain and FX gain at zero. Assigning
                ' "0" fires each box's change handler, which reformats that text.
                Me.TxtCommission.Enabled = False
                Me.TxtCommission.BackColor = Color.White
                Me.TxtCommission.Text = "0"
                Me.TxtTaxes.Enabled = False
                Me.TxtTaxes.BackColor = Color.White
                Me.TxtTaxes.Text = "0"
                Me.TxtRealisedGain.Enabled = False
                Me.TxtRealisedGain.BackColor = Color.White
                Me.TxtRealisedGain.Text = "0"
                Me.TxtFXGain.Enabled = False
                Me.TxtFXGain.BackColor = Color.White
                Me.TxtFXGain.Text = "0"
            ElseIf CmbTranMode.SelectedIndex = 1 Then 'SELL
                ' A sale swaps the typed code box for the holdings combo and hides the
                ' availability label, because there is no new code to check.
                Me.lblNewCodeStatus.Visible = False
                Me.TxtStockCode.Visible = False
                Me.CmbStockCode.Visible = True
                Me.CmbStockCode.Enabled = True
                Me.picBuySell.Image = My.Resources.Fendaren_Char_Sell

                ' These four boxes are unlocked for a sale. Stamp duty, other expenses and cost
                ' are never locked by either mode.
                Me.TxtCommission.Enabled = True
                Me.TxtCommission.BackColor = Color.LightGoldenrodYellow
                Me.TxtTaxes.Enabled = True
                Me.TxtTaxes.BackColor = Color.LightGoldenrodYellow

                Me.TxtRealisedGain.Enabled = True
                Me.TxtRealisedGain.BackColor = Color.LightGoldenrodYellow
                Me.TxtFXGain.Enabled = True
                Me.TxtFXGain.BackColor = Color.LightGoldenrodYellow
                Me.TxtPropertyName.BackColor = Color.White
                Me.TxtDesc.BackColor = Color.White
                DirectCast(Me.CmbCountry, DevExpress.XtraEditors.TextEdit).BackColor = Color.White
                DirectCast(Me.CmbFunCurrency, DevExpress.XtraEditors.TextEdit).BackColor = Color.White
                DirectCast(Me.CmbPropertyType, DevExpress.XtraEditors.TextEdit).BackColor = Color.White
                DirectCast(Me.TxtAddress, DevExpress.XtraEditors.TextEdit).BackColor = Color.White

                Me.TxtLocationCode.BackColor = Color.White
                Me.TxtLocationRating.BackColor = Color.White
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' When the fund lookup loses focus, the fund's currency is read from aaAAAFundSdf by
    ''' qFundCode. A blank fund code leaves the currency box as it was. CmbFunCurrency_Validated
    ''' uses this currency as the source side of the exchange rate.
    ''' </summary>
    Private Sub CmbFundCode_Validated(sender As Object, e As EventArgs) Handles CmbFundCode.Validated
        Try
            If Me.CmbFundCode.Text <> "" Then
                Me.TxtFundCurrency.Text = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", Me.CmbFundCode.Text, "")

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reformats the cost to two decimals with digit grouping whenever it changes; for example
    ''' "1234.5" becomes "1,234.50". IncludeLeadingDigit is False, so a value below one is shown
    ''' without its leading zero. Writing Text fires this handler again, but the second pass
    ''' produces the same text, so the cycle stops there. Text that is not a number makes
    ''' FormatNumber throw, and that goes to the policy handler.
    ''' </summary>
    Private Sub TxtCostSC_EditValueChanged(sender As Object, e As EventArgs) Handles TxtCostSC.EditValueChanged
        Try
            If Me.TxtCostSC.Text.Length > 0 Then
                Me.TxtCostSC.Text = FormatNumber(Me.TxtCostSC.Text, 2, TriState.False, , True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The rate keeps twelve decimals, so "4.2" becomes "4.200000000000". The same text also
    ''' arrives from CmbFunCurrency_Validated.
    ''' </summary>
    Private Sub TxtExchangeRate_EditValueChanged(sender As Object, e As EventArgs) Handles TxtExchangeRate.EditValueChanged
        Try
            If Me.TxtExchangeRate.Text.Length > 0 Then
                Me.TxtExchangeRate.Text = FormatNumber(Me.TxtExchangeRate.Text, 12, TriState.False, , True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same two-decimal reformatting as the cost. The purchase branch also writes to this box when
    ''' it locks the commission at zero.
    ''' </summary>
    Private Sub TxtCommission_EditValueChanged(sender As Object, e As EventArgs) Handles TxtCommission.EditValueChanged
        Try
            If Me.TxtCommission.Text.Length > 0 Then
                Me.TxtCommission.Text = FormatNumber(Me.TxtCommission.Text, 2, TriState.False, , True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same two-decimal reformatting. Stamp duty stays editable in both modes.
    ''' </summary>
    Private Sub TxtStampDuty_EditValueChanged(sender As Object, e As EventArgs) Handles TxtStampDuty.EditValueChanged
        Try
            If Me.TxtStampDuty.Text.Length > 0 Then
                Me.TxtStampDuty.Text = FormatNumber(Me.TxtStampDuty.Text, 2, TriState.False, , True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same two-decimal reformatting. Taxes are locked at zero for a purchase.
    ''' </summary>
    Private Sub TxtTaxes_EditValueChanged(sender As Object, e As EventArgs) Handles TxtTaxes.EditValueChanged
        Try
            If Me.TxtTaxes.Text.Length > 0 Then
                Me.TxtTaxes.Text = FormatNumber(Me.TxtTaxes.Text, 2, TriState.False, , True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same two-decimal reformatting. Other expenses stay editable in both modes.
    ''' </summary>
    Private Sub TxtOtherExpenses_EditValueChanged(sender As Object, e As EventArgs) Handles TxtOtherExpenses.EditValueChanged
        Try
            If Me.TxtOtherExpenses.Text.Length > 0 Then
                Me.TxtOtherExpenses.Text = FormatNumber(Me.TxtOtherExpenses.Text, 2, TriState.False, , True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same two-decimal reformatting. Realised gain is locked at zero for a purchase.
    ''' </summary>
    Private Sub TxtRealisedGain_EditValueChanged(sender As Object, e As EventArgs) Handles TxtRealisedGain.EditValueChanged
        Try
            If Me.TxtRealisedGain.Text.Length > 0 Then
                Me.TxtRealisedGain.Text = FormatNumber(Me.TxtRealisedGain.Text, 2, TriState.False, , True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Same two-decimal reformatting. FX gain is locked at zero for a purchase.
    ''' </summary>
    Private Sub TxtFXGain_EditValueChanged(sender As Object, e As EventArgs) Handles TxtFXGain.EditValueChanged
        Try
            If Me.TxtFXGain.Text.Length > 0 Then
                Me.TxtFXGain.Text = FormatNumber(Me.TxtFXGain.Text, 2, TriState.False, , True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Nothing is saved unless every rule on the dvpBuy validation provider passes. The property
    ''' detail and security master rows are built in every mode, but they are written only for a
    ''' purchase.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            If Me.dvpBuy.Validate Then
                ' The property detail row comes from the typed code and the property fields: type,
                ' address, location code and rating.
                Dim dtProSecurityPdf As New RS_RadarProperty.dsProProFo.aaProSecurityPdfDataTable
                Dim drNewProSecurityPdf As RS_RadarProperty.dsProProFo.aaProSecurityPdfRow = dtProSecurityPdf.NewaaProSecurityPdfRow
                drNewProSecurityPdf.qStockCode = Me.TxtStockCode.Text
                drNewProSecurityPdf.qProType = Me.CmbPropertyType.Text
                drNewProSecurityPdf.Address = Me.TxtAddress.Text
                drNewProSecurityPdf.LocationCode = Me.TxtLocationCode.Text
                drNewProSecurityPdf.LocationRating = Me.TxtLocationRating.Text
                dtProSecurityPdf.Rows.Add(drNewProSecurityPdf)

                ' The security master row fixes the asset class and product type as "PRO" and the
                ' account type as "PROP". Every link code and the ISIN code are "N/A" and the
                ' numeric flags are zero. Currency and country come from the lookups.
                Dim dtSecuritySdf As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                Dim drNewSecuritySdf As RS_SDFTran.dsSDFTran.aaAAASecuritySdfRow = dtSecuritySdf.NewaaAAASecuritySdfRow
                drNewSecuritySdf.qStockCode = Me.TxtStockCode.Text
                drNewSecuritySdf.qEqtLink = "N/A"
                drNewSecuritySdf.qBndLink = "N/A"
                drNewSecuritySdf.qCshLink = "N/A"
                drNewSecuritySdf.qDerLink = "N/A"
                drNewSecuritySdf.ISINCode = "N/A"
                drNewSecuritySdf.qAssetClass = "PRO"
                drNewSecuritySdf.StockName = Me.TxtPropertyName.Text
                drNewSecuritySdf.Description = Me.TxtDesc.Text
                drNewSecuritySdf.qProductType = "PRO"
                drNewSecuritySdf.IssuedSize = 0
                drNewSecuritySdf.qIssuerCode = "N/A"
                drNewSecuritySdf.qKLSESector = 0
                drNewSecuritySdf.qIntSector = 0
                drNewSecuritySdf.qAssetAccType = "PROP"
                drNewSecuritySdf.StockCurrency = Me.CmbFunCurrency.Text
                drNewSecuritySdf.qCountryID = Me.CmbCountry.Text
                drNewSecuritySdf.Inactive = 0
                drNewSecuritySdf.StockCycle = 0
                drNewSecuritySdf.LowCostMV = 0
                drNewSecuritySdf.ListedFlag = 0
                drNewSecuritySdf.IslamicFlag = 0
                ' The key-in time comes from the service's clock, not the client's, and the key-in
                ' user is the signed-in user.
                drNewSecuritySdf.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                drNewSecuritySdf.KeyInBy = SecurityManager.CurrentUser.U_ID
                drNewSecuritySdf.RebatableFlag = False
                drNewSecuritySdf.RebateFeeRate = 0
                drNewSecuritySdf.IDSource = 2
                dtSecuritySdf.Rows.Add(drNewSecuritySdf)

                ' The deal and, for a purchase, the property detail row and the security master row
                ' are written inside one TransactionScope. Services that enlist in the ambient transaction commit
                ' together only if ts.Complete is reached. Any exception before that point leaves
                ' the scope uncompleted, so the enlisted work is rolled back.
                Using ts As New Transactions.TransactionScope
                    Try
                        Dim sTranType As String = ""
                        Dim sErrMsg As String = ""

                        ' Only the text "BUY" gives a purchase code of "PB". Any other text,
                        ' including an empty one, posts as "PS".
                        If Me.CmbTranMode.Text = "BUY" Then
                            sTranType = "PB"
                        Else
                            sTranType = "PS"
                        End If

                        ' Amounts go to the service as the formatted text of their boxes, such as
                        ' "1,234.50", not as parsed numbers.
                        ' A purchase's property code is the new one typed in TxtStockCode, a sale's the holding picked.
                        If Not FendarenServices.TransactionService.PropDeal(Me.CmbFundCode.Text, If(sTranType = "PB", Me.TxtStockCode.Text, Me.CmbStockCode.Text), "", sTranType, Me.dtTradeDate.DateTime, False, 0, 0, CDate("01-01-3000"), 0, 0, 0, "CSH", 0, "N/A", sErrMsg, Me.dtTradeDate.DateTime, Me.CmbCP.Text, Me.TxtExchangeRate.Text, Me.TxtCommission.Text, Me.TxtOtherExpenses.Text, Me.TxtStampDuty.Text, Me.dtSettleDate.DateTime, Me.TxtCostSC.text, Me.TxtRemark.Text, Me.TxtTaxes.Text) Then
                            ' Shows sErrMsg as it stands after the PropDeal call. Exit Sub leaves
                            ' the Using block, which disposes the scope without Complete, so any
                            ' enlisted work is rolled back.
                            MessageBox.Show(sErrMsg)
                            ' A refused deal writes nothing more and keeps the entry on the panel.
                            Exit Sub
                        End If
                        ' Only a purchase brings a new property; a sale's holding is already on file.
                        If sTranType = "PB" Then
                            ' The property detail row is written before the security master row.
                            ' Both are inside the scope together with the deal.
                            FendarenServices.RadarPropertyService.Update_aaProSecurityPdf(dtProSecurityPdf)
                            FendarenServices.SDFTranService.AddGeneralSecurity(dtSecuritySdf)
                        End If

                        ' Complete only marks the scope as successful. The commit happens when End
                        ' Using disposes it.
                        ts.Complete()
                    Catch ex As Exception
                        ts.Dispose()
                        ' The failure goes on to the outer handler, so no success is shown and the panel keeps its entry.
                        Throw
                    End Try
                End Using
                ' The message and the reset are reached only after the scope has closed without an
                ' exception.
                MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Save, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The reset also clears the fund code and the transaction type, so the next entry
                ' starts from scratch.
                Initial()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' When the functional currency loses focus, this fetches the rate from the fund currency to
    ''' that currency on the business date. iBID is 1 for "BUY" and 2 for anything else, and is
    ''' passed to GetExchangeRate. A blank functional currency leaves the rate box unchanged. The
    ''' result is formatted to twelve decimals, the same as the rate box's own change handler.
    ''' </summary>
    Private Sub CmbFunCurrency_Validated(sender As Object, e As EventArgs) Handles CmbFunCurrency.Validated
        Try
            Dim iBID As Integer
            If Me.CmbTranMode.Text = "BUY" Then
                iBID = 1
            Else
                iBID = 2
            End If
            If Me.CmbFunCurrency.Text <> "" Then
                Dim sFXSource As Integer = 0
                ' The fund's FXSource is read from aaAAAFundSdf for the current fund code and
                ' passed to GetExchangeRate as its last argument.
                sFXSource = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", Me.CmbFundCode.Text, "")
                Me.TxtExchangeRate.Text = FormatNumber(FendarenServices.UtilityService.GetExchangeRate(dtBoBizDate, Me.TxtFundCurrency.text, Me.CmbFunCurrency.Text, iBID, "T", 1, "", "", sFXSource), 12, TriState.False, , True)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Entering the property code box with no fund chosen shows a warning and sends the focus back
    ''' to the fund lookup, since the deal is posted against the fund.
    ''' </summary>
    Private Sub TxtStockCode_Enter(sender As Object, e As EventArgs) Handles TxtStockCode.Enter
        Try
            If Me.CmbFundCode.Text = "" Then
                MessageBox.Show("Please Enter Fund Code", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.CmbFundCode.Focus()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Checks that a typed code is not already in use. The code is looked up in the property detail
    ''' table and then in the security master. If either has it, the label turns red and focus
    ''' returns to the box; if neither has it, the label turns green. BtnSave_Click does not read
    ''' this label.
    ''' </summary>
    Private Sub TxtStockCode_Validated(sender As Object, e As EventArgs) Handles TxtStockCode.Validated
        Try
            ' A blank code hides the label instead of reporting a result.
            If Me.TxtStockCode.EditValue = Nothing Then
                Me.lblNewCodeStatus.Visible = False
            Else
                Me.lblNewCodeStatus.Visible = True

                Dim dt As New RS_RadarProperty.dsProProFo.aaProSecurityPdfDataTable
                dt = FendarenServices.RadarPropertyService.GetaaProSecurityPdfByStockCode(Me.TxtStockCode.Text)
                ' The property detail table is checked first. The security master is queried only
                ' when the code is free there.
                If dt.Rows.Count > 0 Then
                    Me.lblNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                    Me.lblNewCodeStatus.ForeColor = Color.Red
                    Me.lblNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                    Me.TxtStockCode.Focus()
                Else
                    Dim dt2 As New RS_SDFTran.dsSDFTran.aaAAASecuritySdfDataTable
                    dt2 = FendarenServices.SDFTranService.GetSecurityByStockCode(Me.TxtStockCode.Text)
                    If dt2.Rows.Count > 0 Then
                        Me.lblNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                        Me.lblNewCodeStatus.ForeColor = Color.Red
                        Me.lblNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                        Me.TxtStockCode.Focus()
                    Else
                        Me.lblNewCodeStatus.Text = MYLanguage.Str_Available
                        Me.lblNewCodeStatus.ForeColor = Color.Green
                        Me.lblNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
                    End If
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
