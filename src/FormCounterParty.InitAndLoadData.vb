' Drives a counterparty maintenance form by checking whether a typed code is already taken,
' filling the form from service lookups for an existing code, and resetting fields to defaults
' before a new entry. LoadData queries three service tables with the same code: the main
' counterparty table, an optional cash counterparty table and an optional fund house table. It
' copies only the first row of each into the controls. The Load reset routines all clear the same
' common fields and differ in which extra groups they reset and which defaults they set. Each
' handler passes exceptions to the same presentation policy and rethrows only when that policy
' asks for it.
Imports ObreRo.My.Resources

Partial Public Class FormCounterParty
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs after the code box has passed validation and shows the result in lblCodeCheck, which
    ''' Init hides until this first runs.
    ''' </summary>
    Private Sub TxtCPCode_Validated(sender As Object, e As System.EventArgs) Handles TxtCPCode.Validated
        Try
            lblCodeCheck.Visible = True
            Dim objCounterPartyBO As New FendarenServiceRef.RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable
            Dim objCounterParty As FendarenServiceRef.RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable
            ' The text is sent as typed, without trimming, even when it is empty; LoadData trims
            ' only the values it reads back.
            objCounterParty = FendarenServiceRef.FendarenServices.SDFCPService.GetCounterPartyByCPCode(TxtCPCode.Text)
            ' Any number of matching rows, even one, means the code is already used.
            If objCounterParty.Rows.Count > 0 Then
                lblCodeCheck.Text = MYLanguage.Str_NotAvailable
                lblCodeCheck.ForeColor = System.Drawing.Color.Red
                lblCodeCheck.Appearance.Image = Fendaren_Indicator_No
                ' Focus returns to the code box so the user can change a code that is taken.
                TxtCPCode.Focus()
            Else
                lblCodeCheck.Text = MYLanguage.Str_Available
                lblCodeCheck.ForeColor = System.Drawing.Color.Green
                lblCodeCheck.Appearance.Image = Fendaren_Indicator_Yes
            End If
        Catch ex As Exception
            ' HandleException returns True when the named policy wants the exception rethrown; a
            ' bare Throw keeps the original stack trace. Every other handler in this class uses
            ' the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub RadioGrpStep1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles RadioGrpStep1.SelectedIndexChanged
        Try
            ' The label takes the selected option's description plus a colon, so an item described
            ' as "Broker" gives "Broker:".
            LblCPCode.Text = RadioGrpStep1.Properties.Items(RadioGrpStep1.SelectedIndex).Description & ":"
            ' Clears the code picker so that a code chosen under the previous option does not stay
            ' selected.
            CmbCPCode.SetMyValue("")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Puts RgDecla on its first option and hides both status labels, which stay hidden until a
    ''' code check or a duplicate check shows them.
    ''' </summary>
    Public Sub Init()
        Try
            RgDecla.SelectedIndex = 0
            lblCodeCheck.Visible = False
            lblDupNewCodeStatus.Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Loads one counterparty into every section of the form. If the main lookup returns no row,
    ''' nothing is changed and the controls keep their earlier values.
    ''' </summary>
    Private Sub LoadData(ByVal CPCode As String)
        Try
            Dim objCounterParty As FendarenServiceRef.RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable = New FendarenServiceRef.RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable
            objCounterParty = FendarenServiceRef.FendarenServices.SDFCPService.GetCounterPartyByCPCode(CPCode)
            If objCounterParty.Count > 0 Then
                ' Only the first returned row is used. The duplicate-section originals are filled
                ' from the same values, so that section starts out showing the record being
                ' copied.
                TxtCPCode.Text = objCounterParty(0).qCPCode.Trim
                TxtCPName.Text = objCounterParty(0).CPName.Trim
                TxtDupOriCode.Text = objCounterParty(0).qCPCode.Trim
                TxtDupOriName.Text = objCounterParty(0).CPName.Trim
                CmbCPType.SetMyValue(objCounterParty(0).qCPType)
                CmbCPGroup.SetMyValue(objCounterParty(0).qCPGroup.Trim)
                CmbCPRatingAgency.SetMyValue(objCounterParty(0).Agency.Trim)
                ' With option index 4 selected, the rank is shown in the free-text agent rate box
                ' instead of the rating combo. LoadCLA makes the same visibility switch.
                If RadioGrpStep1.SelectedIndex = 4 Then
                    txtAgentRate.Visible = True
                    CmbCPRating.Visible = False
                    ' Writing Text raises TxtAgentRate_EditValueChanged, so a stored rank above 1
                    ' is divided by 100 on display. For example, a rank of 5 shows as 0.05.
                    txtAgentRate.Text = objCounterParty(0).qRank
                Else
                    txtAgentRate.Visible = False
                    CmbCPRating.Visible = True
                    CmbCPRating.SetMyValue(objCounterParty(0).qRank)
                End If
                TxtIdentifierCode.Text = objCounterParty(0).BICCode.Trim
                CmbCommunicationMethod.SelectedItem = objCounterParty(0).CommunicationMethod.Trim
                TxtTradeAccount.Text = objCounterParty(0).TradeAccount.Trim
                ' The stored Inactive value is used directly as the radio index, so its values
                ' must match the item order. For example, 0 selects the first item, which is the
                ' same one Init selects.
                RgDecla.SelectedIndex = objCounterParty(0).Inactive
                txtSwiftCode.Text = objCounterParty(0).SwiftCode.Trim
                txtSwiftBankAccNo.Text = objCounterParty(0).SwiftBankAccNo.Trim
                txtCPGSTNo.Text = objCounterParty(0).CPGSTNo.Trim
                TxtContactPerson.Text = objCounterParty(0).CPContactPerson.Trim
                TxtAddress.Text = objCounterParty(0).CPAddress.Trim
                CmbCountry.SetMyValue(objCounterParty(0).qCountry.Trim)
                CmbState.SetMyValue(objCounterParty(0).qState.Trim)
                CmbCity.SetMyValue(objCounterParty(0).qCity.Trim)
                TxtPostalCode.Text = objCounterParty(0).CPPostCode.Trim
                TxtTel.Text = objCounterParty(0).CPTel.Trim
                TxtEmail.Text = objCounterParty(0).CPEmail.Trim
                txtBankName.Text = objCounterParty(0).CPBankName.Trim
                txtBankAcc.Text = objCounterParty(0).CPBankAcc.Trim
                txtBankAdd.Text = objCounterParty(0).CPBankAdd.Trim
                txtDealer.Text = objCounterParty(0).Dealer.Trim
                TxtFax.Text = objCounterParty(0).CPFax.Trim
                TxtWebsite.Text = objCounterParty(0).CPWebsite.Trim
                Dim objCashCounterParty As New FendarenServiceRef.RS_SDFCash.dsSDFCash.aaCshCounterPartyPdfDataTable
                ' The cash lookup uses the same untrimmed code. Whether a row comes back decides
                ' whether the four duplicate-cash controls are shown or hidden together.
                objCashCounterParty = FendarenServiceRef.FendarenServices.SDFCashService.GetCshCounterParty(CPCode)
                If objCashCounterParty.Count > 0 Then
                    LblDupOriCashCP.Visible = True
                    TxtDupOriCashCP.Visible = True
                    TxtDupNewCashCP.Visible = True
                    LblDupNewCashCP.Visible = True
                    TxtBankAccNo.Text = objCashCounterParty(0).BNMAcc.Trim
                    CmbCashCPType.SetMyValue(objCashCounterParty(0).qCshCPType)
                    TxtCashCP.Text = objCashCounterParty(0).CshCP.Trim
                    TxtDupOriCashCP.Text = objCashCounterParty(0).CshCP.Trim
                    CmbIssuerCode.SetMyValue(objCashCounterParty(0).qIssuerCode.Trim)
                    ' The stored rating is one-based and the combo index is zero-based. A rating
                    ' of 3 selects index 2, and a rating of 0 gives -1, which leaves nothing
                    ' selected.
                    CmbRating.SelectedIndex = objCashCounterParty(0).Rating - 1
                Else
                    ' Only visibility changes in this branch. The cash field values are left as
                    ' they are, so they hold whatever the last reset or load put there.
                    LblDupOriCashCP.Visible = False
                    TxtDupOriCashCP.Visible = False
                    TxtDupNewCashCP.Visible = False
                    LblDupNewCashCP.Visible = False
                End If
                Dim objUTFFundHouse As New FendarenServiceRef.RS_SDFCP.dsSDFCP.aaUTFFundHouseSdfDataTable
                ' Fund house settings are optional per counterparty, and the first row found is
                ' used.
                objUTFFundHouse = FendarenServiceRef.FendarenServices.SDFCPService.GetUTFFundHouseByCPCode(CPCode)
                If objUTFFundHouse.Count > 0 Then
                    cmbFHPaymentType.EditValue = objUTFFundHouse(0).PaymentType
                    calcFHCommRatio.EditValue = objUTFFundHouse(0).CommRatio
                    cmbFHCommCalcBasis.SetMyValue(objUTFFundHouse(0).CommCalcBasis)
                    ' The stored method is used directly as the combo index, so its values must
                    ' follow the combo's item order.
                    cmbFHUpfrontTaxCalcMethod.SelectedIndex = objUTFFundHouse(0).UpfrontTaxCalcMethod
                Else
                    ' Without a fund house row, the ratio becomes 0 and the tax method index
                    ' becomes 1, the same defaults LoadFundHouse sets. The payment type and
                    ' calculation basis keep their current values.
                    calcFHCommRatio.EditValue = 0
                    cmbFHUpfrontTaxCalcMethod.SelectedIndex = 1
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Clears the common name, contact, address, bank and rating fields. Cash and fund house fields
    ''' are not touched, and neither is CmbCPType. An empty string passed to SetMyValue and an index
    ''' of -1 are the clearing values used throughout these routines.
    ''' </summary>
    Private Sub LoadBroker()
        Try
            TxtCPCode.Text = ""
            TxtCPName.Text = ""
            CmbCPGroup.SetMyValue("")
            CmbCPRatingAgency.SetMyValue("")
            CmbCPRating.SetMyValue("")
            TxtIdentifierCode.Text = ""
            CmbCommunicationMethod.SelectedIndex = -1
            TxtTradeAccount.Text = ""
            txtSwiftCode.Text = ""
            txtSwiftBankAccNo.Text = ""
            txtCPGSTNo.Text = ""
            TxtContactPerson.Text = ""
            TxtAddress.Text = ""
            CmbCountry.SetMyValue("")
            CmbState.SetMyValue("")
            CmbCity.SetMyValue("")
            TxtPostalCode.Text = ""
            TxtTel.Text = ""
            TxtEmail.Text = ""
            txtBankName.Text = ""
            txtBankAcc.Text = ""
            txtBankAdd.Text = ""
            txtDealer.Text = ""
            TxtFax.Text = ""
            TxtWebsite.Text = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Clears the same common fields as LoadBroker, plus the cash counterparty group: cash code,
    ''' type, rating, issuer and bank account.
    ''' </summary>
    Private Sub LoadFI()
        Try
            TxtCPCode.Text = ""
            TxtCPName.Text = ""
            CmbCPGroup.SetMyValue("")
            CmbCPRatingAgency.SetMyValue("")
            CmbCPRating.SetMyValue("")
            TxtIdentifierCode.Text = ""
            CmbCommunicationMethod.SelectedIndex = -1
            TxtTradeAccount.Text = ""
            txtSwiftCode.Text = ""
            txtSwiftBankAccNo.Text = ""
            txtCPGSTNo.Text = ""
            TxtContactPerson.Text = ""
            TxtAddress.Text = ""
            CmbCountry.SetMyValue("")
            CmbState.SetMyValue("")
            CmbCity.SetMyValue("")
            TxtPostalCode.Text = ""
            TxtTel.Text = ""
            TxtEmail.Text = ""
            txtBankName.Text = ""
            txtBankAcc.Text = ""
            txtBankAdd.Text = ""
            txtDealer.Text = ""
            TxtFax.Text = ""
            TxtWebsite.Text = ""
            TxtCashCP.Text = ""
            CmbCashCPType.SetMyValue("")
            CmbRating.SelectedIndex = -1
            CmbIssuerCode.SetMyValue("")
            TxtBankAccNo.Text = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Resets exactly the same fields as LoadFI.
    ''' </summary>
    Private Sub LoadBrokerFI()
        Try
            TxtCPCode.Text = ""
            TxtCPName.Text = ""
            CmbCPGroup.SetMyValue("")
            CmbCPRatingAgency.SetMyValue("")
            CmbCPRating.SetMyValue("")
            TxtIdentifierCode.Text = ""
            CmbCommunicationMethod.SelectedIndex = -1
            TxtTradeAccount.Text = ""
            txtSwiftCode.Text = ""
            txtSwiftBankAccNo.Text = ""
            txtCPGSTNo.Text = ""
            TxtContactPerson.Text = ""
            TxtAddress.Text = ""
            CmbCountry.SetMyValue("")
            CmbState.SetMyValue("")
            CmbCity.SetMyValue("")
            TxtPostalCode.Text = ""
            TxtTel.Text = ""
            TxtEmail.Text = ""
            txtBankName.Text = ""
            txtBankAcc.Text = ""
            txtBankAdd.Text = ""
            txtDealer.Text = ""
            TxtFax.Text = ""
            TxtWebsite.Text = ""
            TxtCashCP.Text = ""
            CmbCashCPType.SetMyValue("")
            CmbRating.SelectedIndex = -1
            CmbIssuerCode.SetMyValue("")
            TxtBankAccNo.Text = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Resets exactly the same fields as LoadBroker and leaves the cash and fund house groups as
    ''' they were.
    ''' </summary>
    Private Sub LoadCustodianTrustee()
        Try
            TxtCPCode.Text = ""
            TxtCPName.Text = ""
            CmbCPGroup.SetMyValue("")
            CmbCPRatingAgency.SetMyValue("")
            CmbCPRating.SetMyValue("")
            TxtIdentifierCode.Text = ""
            CmbCommunicationMethod.SelectedIndex = -1
            TxtTradeAccount.Text = ""
            txtSwiftCode.Text = ""
            txtSwiftBankAccNo.Text = ""
            txtCPGSTNo.Text = ""
            TxtContactPerson.Text = ""
            TxtAddress.Text = ""
            CmbCountry.SetMyValue("")
            CmbState.SetMyValue("")
            CmbCity.SetMyValue("")
            TxtPostalCode.Text = ""
            TxtTel.Text = ""
            TxtEmail.Text = ""
            txtBankName.Text = ""
            txtBankAcc.Text = ""
            txtBankAdd.Text = ""
            txtDealer.Text = ""
            TxtFax.Text = ""
            TxtWebsite.Text = ""
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Resets the same fields as LoadFI, then switches the rank input from the rating combo to the
    ''' agent rate box. LoadData makes the same switch when option index 4 is selected.
    ''' </summary>
    Private Sub LoadCLA()
        Try
            TxtCPCode.Text = ""
            TxtCPName.Text = ""
            CmbCPGroup.SetMyValue("")
            CmbCPRatingAgency.SetMyValue("")
            CmbCPRating.SetMyValue("")
            TxtIdentifierCode.Text = ""
            CmbCommunicationMethod.SelectedIndex = -1
            TxtTradeAccount.Text = ""
            txtSwiftCode.Text = ""
            txtSwiftBankAccNo.Text = ""
            txtCPGSTNo.Text = ""
            TxtContactPerson.Text = ""
            TxtAddress.Text = ""
            CmbCountry.SetMyValue("")
            CmbState.SetMyValue("")
            CmbCity.SetMyValue("")
            TxtPostalCode.Text = ""
            TxtTel.Text = ""
            TxtEmail.Text = ""
            txtBankName.Text = ""
            txtBankAcc.Text = ""
            txtBankAdd.Text = ""
            txtDealer.Text = ""
            TxtFax.Text = ""
            TxtWebsite.Text = ""
            TxtCashCP.Text = ""
            CmbCashCPType.SetMyValue("")
            CmbRating.SelectedIndex = -1
            CmbIssuerCode.SetMyValue("")
            TxtBankAccNo.Text = ""
            lblCPRank.Text = MYLanguage.Lbl_AgentRate
            txtAgentRate.Visible = True
            CmbCPRating.Visible = False
            ' The number is converted to the text "0". The change handler then runs, and 0 is not
            ' above 1, so it stays unchanged.
            txtAgentRate.Text = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Resets every group, including the fund house settings, starting with the same fields cleared
    ''' by LoadFI.
    ''' </summary>
    Private Sub LoadAll()
        Try
            TxtCPCode.Text = ""
            TxtCPName.Text = ""
            CmbCPGroup.SetMyValue("")
            CmbCPRatingAgency.SetMyValue("")
            CmbCPRating.SetMyValue("")
            TxtIdentifierCode.Text = ""
            CmbCommunicationMethod.SelectedIndex = -1
            TxtTradeAccount.Text = ""
            txtSwiftCode.Text = ""
            txtSwiftBankAccNo.Text = ""
            txtCPGSTNo.Text = ""
            TxtContactPerson.Text = ""
            TxtAddress.Text = ""
            CmbCountry.SetMyValue("")
            CmbState.SetMyValue("")
            CmbCity.SetMyValue("")
            TxtPostalCode.Text = ""
            TxtTel.Text = ""
            TxtEmail.Text = ""
            txtBankName.Text = ""
            txtBankAcc.Text = ""
            txtBankAdd.Text = ""
            txtDealer.Text = ""
            TxtFax.Text = ""
            TxtWebsite.Text = ""
            TxtCashCP.Text = ""
            CmbCashCPType.SetMyValue("")
            CmbRating.SelectedIndex = -1
            CmbIssuerCode.SetMyValue("")
            TxtBankAccNo.Text = ""
            cmbFHPaymentType.SelectedIndex = -1
            ' The commission ratio starts at 1.0 here. LoadFundHouse, and LoadData when no fund
            ' house row exists, use 0 instead.
            calcFHCommRatio.EditValue = 1.0
            cmbFHCommCalcBasis.SetMyValue("")
            cmbFHUpfrontTaxCalcMethod.SelectedIndex = 1
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Resets the same fields as LoadAll, but the commission ratio starts at 0.
    ''' </summary>
    Private Sub LoadFundHouse()
        Try
            TxtCPCode.Text = ""
            TxtCPName.Text = ""
            CmbCPGroup.SetMyValue("")
            CmbCPRatingAgency.SetMyValue("")
            CmbCPRating.SetMyValue("")
            TxtIdentifierCode.Text = ""
            CmbCommunicationMethod.SelectedIndex = -1
            TxtTradeAccount.Text = ""
            txtSwiftCode.Text = ""
            txtSwiftBankAccNo.Text = ""
            txtCPGSTNo.Text = ""
            TxtContactPerson.Text = ""
            TxtAddress.Text = ""
            CmbCountry.SetMyValue("")
            CmbState.SetMyValue("")
            CmbCity.SetMyValue("")
            TxtPostalCode.Text = ""
            TxtTel.Text = ""
            TxtEmail.Text = ""
            txtBankName.Text = ""
            txtBankAcc.Text = ""
            txtBankAdd.Text = ""
            txtDealer.Text = ""
            TxtFax.Text = ""
            TxtWebsite.Text = ""
            TxtCashCP.Text = ""
            CmbCashCPType.SetMyValue("")
            CmbRating.SelectedIndex = -1
            CmbIssuerCode.SetMyValue("")
            TxtBankAccNo.Text = ""
            cmbFHPaymentType.SelectedIndex = -1
            calcFHCommRatio.EditValue = 0
            cmbFHCommCalcBasis.SetMyValue("")
            cmbFHUpfrontTaxCalcMethod.SelectedIndex = 1
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' True only while TxtAgentRate_EditValueChanged is writing its own converted value back, so
    ''' that the nested event skips the conversion.
    ''' </summary>
    Private mbSettingAgentRate As Boolean

    Private Sub TxtAgentRate_EditValueChanged(sender As Object, e As EventArgs) Handles txtAgentRate.EditValueChanged
        Try
            ' Rates above 1 are taken as percentages and turned into fractions, so 5 becomes 0.05.
            ' Writing Text raises this event again, and that nested call is skipped.
            ' Empty or non-numeric text makes CDbl throw, and the exception goes to the
            ' presentation policy.
            If Not mbSettingAgentRate AndAlso CDbl(txtAgentRate.Text) > 1 Then
                mbSettingAgentRate = True
                Try
                    ' Only one division happens per edit. For example, 250 becomes 2.5, and
                    ' although 2.5 is still above 1, the nested event it raises is skipped.
                    txtAgentRate.Text = CDbl(txtAgentRate.Text) / 100
                Finally
                    ' Resetting the flag in Finally means an exception during the write cannot
                    ' leave it stuck True, which would turn off the conversion for every later
                    ' edit.
                    mbSettingAgentRate = False
                End Try
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
