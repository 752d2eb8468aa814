' Sets the form's visible text from the MYLanguage resource object and fills lookup editors on
' demand. LoadCMB maps an editor's upper-cased Name to a QuickCMBLoad key. The state and city
' lists are filtered by the current country and state, and the counterparty list is chosen by the
' step-one radio index. CmbControl_ButtonPressed matches the editors' ButtonPressed event: a
' dropdown press loads the list and then opens it, and an OK press opens a screen for adding a
' related record. Country, state and city must be chosen in that order, because each list filters
' on the one before it. Exceptions go to ExceptionPolicy under "PresentationPolicy" and are
' rethrown only when it returns True.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenMultilingual
Imports DevExpress.XtraEditors

Partial Public Class FormCounterParty
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each assignment overwrites the control's current text, so calling this again re-applies
    ''' whatever MYLanguage returns at that moment.
    ''' </summary>
    Private Sub ApplyUIText()
        gcDupOrigin.Text = MYLanguage.Hdr_SourceCPInfo
        gcDupNew.Text = MYLanguage.Hdr_NewCPInfo

        ' The source and new duplicate panels take their labels from the same resource members, so
        ' both columns carry identical captions.
        LblDupOriCode.Text = MYLanguage.Lbl_CounterPartyCode
        LblDupOriName.Text = MYLanguage.Lbl_CounterPartyName
        LblDupOriCashCP.Text = MYLanguage.Lbl_CashCounterParty

        LblDupNewCode.Text = MYLanguage.Lbl_CounterPartyCode
        LblDupNewName.Text = MYLanguage.Lbl_CounterPartyName
        LblDupNewCashCP.Text = MYLanguage.Lbl_CashCounterParty

        PageDuplicate.Text = MYLanguage.Str_DuplicateCP
        PageCounterPartyType.Text = MYLanguage.Str_CounterPartyWizard

        GrpStep1.Text = MYLanguage.Hdr_Step1ChooseCPType
        GrpSelection.Text = MYLanguage.Hdr_Step2Selection

        LblCPCode.Text = MYLanguage.Lbl_Broker
        lblCounterPartyCode.Text = MYLanguage.Lbl_CounterPartyCode
        lblCPName.Text = MYLanguage.Lbl_CounterPartyName
        lblCPGrp.Text = MYLanguage.Lbl_CounterPartyGroup
        lblCPType.Text = MYLanguage.Lbl_CounterPartyType
        lblRatingAgency.Text = MYLanguage.Lbl_CPRatingAgency
        lblBankIDCode.Text = MYLanguage.Lbl_BankIdentifierCode
        lblComMethod.Text = MYLanguage.Lbl_CommunicationMethod
        lblTradeAccNo.Text = MYLanguage.Lbl_TradeAccountNo
        lblActive.Text = MYLanguage.Lbl_Active
        lblSwiftCode.Text = MYLanguage.Lbl_SwiftCode
        lblSwiftBankAccNo.Text = MYLanguage.Lbl_SwiftBankAccNo


        lblContactPerson.Text = MYLanguage.Lbl_ContactPerson
        lblAddress.Text = MYLanguage.Lbl_Address
        lblCountry.Text = MYLanguage.Lbl_Country
        lblState.Text = MYLanguage.Lbl_State
        lblCity.Text = MYLanguage.Lbl_City
        lblPostalCode.Text = MYLanguage.Lbl_PostalCode

        lblTel.Text = MYLanguage.Lbl_Telephone
        lblEmail.Text = MYLanguage.Lbl_EmailAddress
        lblBank.Text = MYLanguage.Lbl_BankName
        lblBankAcc.Text = MYLanguage.Lbl_BankAccount
        lblBankAddress.Text = MYLanguage.Lbl_BankAddress
        lblDealer.Text = MYLanguage.Lbl_Dealer
        lblFax.Text = MYLanguage.Lbl_Fax
        lblWebsite.Text = MYLanguage.Lbl_Website

        lblCashCP.Text = MYLanguage.Lbl_CashCounterParty
        lblCashCPType.Text = MYLanguage.Lbl_CashCounterPartyType
        lblRating.Text = MYLanguage.Lbl_Rating
        lblIssuerCode.Text = MYLanguage.Lbl_IssuerCode
        lblBankNegaraAccNo.Text = MYLanguage.Lbl_BankNegaraAccNo
        lblCPRank.Text = MYLanguage.Lbl_CounterPartyRank
        lblCPGSTNo.Text = MYLanguage.Lbl_GSTNo

        ' The radio items are addressed by position, so RgDecla must hold at least two items. Item
        ' 0 is captioned active and item 1 inactive.
        RgDecla.Properties.Items(0).Description = MYLanguage.Str_Active
        RgDecla.Properties.Items(1).Description = MYLanguage.Str_Inactive
        Me.Text = MYLanguage.Str_CounterPartyWizard
        PageBasicInformation.Text = MYLanguage.Str_CounterPartyBasicInformation
        PageContactDetail.Text = MYLanguage.Str_BankNContactDetails
        PageCash.Text = MYLanguage.Str_CashCounterPartySettings
        ' The completion page's finish and proceed texts are set here, together with the page
        ' titles above.
        CompletionWizardPage1.Text = MYLanguage.Str_CompletingTheWizard
        CompletionWizardPage1.FinishText = MYLanguage.Str_Youhavesuccessfullycompletedthecounterpartywizrad
        CompletionWizardPage1.ProceedText = MYLanguage.Str_Tosavethechangesclickfinish
        GrpCP.Text = MYLanguage.Str_CounterPartyBasicInformation
        GrpContacts.Text = MYLanguage.Str_BankNContactDetails
        GrpCashCP.Text = MYLanguage.Str_ValidCashCounterParty

        ' The Fund House captions are literal English strings, so unlike the rest of the form they
        ' stay the same whatever MYLanguage provides.
        PageFundHouse.Text = "Fund House"
        GrpFHDetails.Text = "Fund House Details"
        lblFHPaymentType.Text = "Payment Type:"
        lblFHCommRatio.Text = "Fund House Sharing Ratio:"
        lblFHCommCalcBasis.Text = "Comm Calc Basis:"
        lblFHUpfrontTaxCalcMethod.Text = "Upfront Tax Calc. Method:"

        ' Each super tip is built by GetSuperTips from an Stt_ member as the first argument and
        ' the matching Stc_ member as the second.
        TxtCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
        TxtCPName.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyName, MYLanguage.Stc_CounterPartyName)
        CmbCPGroup.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyGroup, MYLanguage.Stc_CounterPartyGroup)
        CmbCPType.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyType, MYLanguage.Stc_CounterPartyType)
        CmbCPRating.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyRank, MYLanguage.Stc_CounterPartyRank)
        CmbCPRatingAgency.SuperTip = GetSuperTips(MYLanguage.Stt_CPRatingAgency, MYLanguage.Stc_CPRatingAgency)
        TxtIdentifierCode.SuperTip = GetSuperTips(MYLanguage.Stt_BankIdentifierCode, MYLanguage.Stc_BankIdentifierCode)
        CmbCommunicationMethod.SuperTip = GetSuperTips(MYLanguage.Stt_CommMethod, MYLanguage.Stc_CommMethod)
        TxtTradeAccount.SuperTip = GetSuperTips(MYLanguage.Stt_TradeAccNo, MYLanguage.Stc_TradeAccNo)
        RgDecla.SuperTip = GetSuperTips(MYLanguage.Stt_Declaration, MYLanguage.Stc_Declaration)
        TxtContactPerson.SuperTip = GetSuperTips(MYLanguage.Stt_CPContactPerson, MYLanguage.Stc_CPContactPerson)
        TxtAddress.SuperTip = GetSuperTips(MYLanguage.Stt_CPAddress, MYLanguage.Stc_CPAddress)
        CmbCountry.SuperTip = GetSuperTips(MYLanguage.Stt_CPCountry, MYLanguage.Stc_CPCountry)
        CmbState.SuperTip = GetSuperTips(MYLanguage.Stt_CPState, MYLanguage.Stc_CPState)
        CmbCity.SuperTip = GetSuperTips(MYLanguage.Stt_CPCity, MYLanguage.Stc_CPCity)
        TxtPostalCode.SuperTip = GetSuperTips(MYLanguage.Stt_CPPostalCode, MYLanguage.Stc_CPPostalCode)
        TxtTel.SuperTip = GetSuperTips(MYLanguage.Stt_CPTelephone, MYLanguage.Stc_CPTelephone)
        TxtEmail.SuperTip = GetSuperTips(MYLanguage.Stt_CPEmailAdd, MYLanguage.Stc_CPEmailAdd)
        txtBankName.SuperTip = GetSuperTips(MYLanguage.Stt_CPBankName, MYLanguage.Stc_CPBankName)
        txtBankAcc.SuperTip = GetSuperTips(MYLanguage.Stt_CPBankAcc, MYLanguage.Stc_CPBankAcc)
        txtBankAdd.SuperTip = GetSuperTips(MYLanguage.Stt_CPBankAdd, MYLanguage.Stc_CPBankAdd)
        txtDealer.SuperTip = GetSuperTips(MYLanguage.Stt_CPDealer, MYLanguage.Stc_CPDealer)
        TxtFax.SuperTip = GetSuperTips(MYLanguage.Stt_CPFax, MYLanguage.Stc_CPFax)
        TxtWebsite.SuperTip = GetSuperTips(MYLanguage.Stt_CPWebsite, MYLanguage.Stc_CPWebsite)
        TxtCashCP.SuperTip = GetSuperTips(MYLanguage.Stt_CashCP, MYLanguage.Stc_CashCP)
        CmbCashCPType.SuperTip = GetSuperTips(MYLanguage.Stt_CashCPType, MYLanguage.Stc_CashCPType)
        CmbRating.SuperTip = GetSuperTips(MYLanguage.Stt_CPRatng, MYLanguage.Stc_CPRating)
        CmbIssuerCode.SuperTip = GetSuperTips(MYLanguage.Stt_IssuerCode, MYLanguage.Stc_IssuerCode)
        TxtBankAccNo.SuperTip = GetSuperTips(MYLanguage.Stt_BNMAccNo, MYLanguage.Stc_BNMAccNo)

        txtSwiftCode.SuperTip = GetSuperTips(MYLanguage.Stt_SwiftCode, MYLanguage.Stc_SwiftCode)
        txtSwiftBankAccNo.SuperTip = GetSuperTips(MYLanguage.Stt_SwiftBankAccNo, MYLanguage.Stt_SwiftBankAccNo)


        CmbCPCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterParty, MYLanguage.Stc_CounterParty)

        ' The duplicate page's new code, name and cash fields reuse the tip texts of the
        ' corresponding main wizard fields.
        TxtDupNewCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
        TxtDupNewName.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyName, MYLanguage.Stc_CounterPartyName)
        TxtDupNewCashCP.SuperTip = GetSuperTips(MYLanguage.Stt_CashCP, MYLanguage.Stc_CashCP)

        txtCPGSTNo.SuperTip = GetSuperTips(MYLanguage.Stt_GSTNo, MYLanguage.Stc_GSTNo)

    End Sub

    ''' <summary>
    ''' When v_sKey is supplied it is passed straight through to QuickCMBLoad, along with the list
    ''' key chosen below. Editors not named in the Select are left untouched.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' Upper-casing the Name makes the match case-insensitive, so an editor named
            ' CmbCountry matches "CMBCOUNTRY". If the argument is Nothing, reading Name throws,
            ' and the Catch below handles it.
            Select Case (UCase(CType(v_ObjCmb, DevExpress.XtraEditors.LookUpEdit).Name))
                Case "CMBCPCODE"
                    ' The step-one choice picks the counterparty list; for example, index 3 loads
                    ' CP_CUSTODIAN_TRUSTEE and index 6 loads COUNTERPARTYSDF_FULL. An index
                    ' outside 0 to 6, such as -1 when nothing is selected, matches no case and
                    ' loads nothing.
                    Select Case RadioGrpStep1.SelectedIndex
                        Case 0
                            QuickCMBLoad("CP_BROKER", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                        Case 1
                            QuickCMBLoad("CP_FI", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                        Case 2
                            QuickCMBLoad("CP_BROKER_FI", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                        Case 3
                            QuickCMBLoad("CP_CUSTODIAN_TRUSTEE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                        Case 4
                            QuickCMBLoad("CP_CLA", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                        Case 5
                            QuickCMBLoad("CP_FUNDHOUSE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                        Case 6
                            QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                    End Select
                Case "CMBCPGROUP"
                    QuickCMBLoad("CPGROUPSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCPTYPE"
                    QuickCMBLoad("CPTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBFINANCIALINSTITUTION"
                    QuickCMBLoad("FINANCIALINSTITUTIONSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTATE"
                    ' The state list is filtered by the country's EditValue. If no country is set,
                    ' ToString on Nothing throws and the exception goes to the policy in the
                    ' Catch, which is why the button handler checks the country before calling
                    ' here.
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbCountry.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCITY"
                    ' The city list depends on the selected state in the same way that the state
                    ' list depends on the country.
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbState.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCASHCP"
                    QuickCMBLoad("CSHCPPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCASHCPTYPE"
                    QuickCMBLoad("CSHCPTYPEPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBISSUERCODE"
                    QuickCMBLoad("ISSUERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCPRATINGAGENCY"
                    QuickCMBLoad("BNDRATINGAGENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCPRATING"
                    ' The rating list is filtered by the chosen rating agency. When the agency
                    ' value is empty, the IIf yields Nothing, so no agency filter is passed.
                    QuickCMBLoad("BNDRATINGPDF", v_ObjCmb, v_sKey, CStr(IIf(CmbCPRatingAgency.EditValue <> "", CmbCPRatingAgency.EditValue, Nothing)), Nothing, Nothing, Nothing, 0, 0)

                Case "CMBFHCOMMCALCBASIS"
                    QuickCMBLoad("FHCOMMCALCBASIS", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace; when the
            ' policy returns False, the error is swallowed and the editor keeps its previous list.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    ''' <summary>
    ''' The sender is used late-bound for Name and ShowPopup, and it is passed to LoadCMB, which
    ''' expects a LookUpEdit. Any other sender type fails the conversion and lands in the Catch.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' The Combo kind is the dropdown arrow. The list is reloaded on every press, so
            ' records added through the OK button below appear the next time the list is opened.
            If e.Button.Kind = ButtonPredefines.Combo Then
                Select Case UCase(sender.Name)
                    Case "CMBSTATE"
                        ' Without a country there is nothing to filter states by. The user gets a
                        ' warning, and neither loading nor the popup happens.
                        If CmbCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_InvalidCountry, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            ' The load must come before ShowPopup so the popup opens on the
                            ' freshly fetched rows instead of the old ones.
                            LoadCMB(sender)
                            sender.ShowPopup()
                        End If
                    Case "CMBCITY"
                        ' A city needs a selected state, mirroring the country check for the state
                        ' list.
                        If CmbState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_InvalidCountry, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMB(sender)
                            sender.ShowPopup()
                        End If
                    Case Else
                        LoadCMB(sender)
                        sender.ShowPopup()
                End Select
            ElseIf e.Button.Kind = ButtonPredefines.OK Then
                Select Case UCase(sender.Name)

                    Case "CMBCPGROUP"
                        Call AutoWizard.ShowNewRecord("IaaAAACounterPartyGroupSdf")

                    ' Here the rating editor opens the rating agency form, not a rating screen. It
                    ' is shown modally, and Dispose is needed because a form shown with ShowDialog
                    ' is not disposed when it closes.
                    Case "CMBCPRATING"
                        Dim objForm As New FormBNDRatingAgency
                        objForm.ShowDialog()
                        objForm.Dispose()

                    Case "CMBCOUNTRY"
                        Call AutoWizard.ShowNewRecord("IaaAAACountrySdf")

                    Case "CMBSTATE"
                        Call AutoWizard.ShowNewRecord("IaaAAAStateSdf")

                    Case "CMBCITY"
                        Call AutoWizard.ShowNewRecord("IaaAAACitySdf")

                    Case "CMBISSUERCODE"

                        ' The issuer form follows the same modal pattern as the rating form:
                        ' ShowDialog blocks until it closes, and it is then disposed explicitly.
                        Dim objIssuerCode As New FormIssuerGroupCode
                        objIssuerCode.ShowDialog()
                        objIssuerCode.Dispose()

                    Case "CMBCPRATINGAGENCY"
                        Call AutoWizard.ShowNewRecord("IaaBndRatingAgencySdf")

                End Select
            Else
                ' Any other button kind loads and opens the list like the dropdown button, but
                ' without the country and state checks. For the state and city editors, that means
                ' a missing parent value raises an exception inside LoadCMB instead of showing the
                ' warning.
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' This follows the same policy as LoadCMB. Exceptions that LoadCMB has already handled
            ' without rethrowing never reach this Catch.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
