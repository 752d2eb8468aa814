' Runs a multi-page wizard that creates, modifies or duplicates a counterparty record, along with
' a cash counterparty row for types 2 and 3 or a fund house row for type 6. RadioGrpMode picks the
' path: 0 builds a new record, 1 edits the loaded one, and 2 copies an existing record under a new
' code. The Next and Prev handlers jump between pages by index. They share the counter i with
' Wizard_SelectedPageChanging, which lets through only one page change after i is reset to 0.
' Wizard_FinishClick fills up to three DataTables and sends the non-empty ones to the update
' services inside a TransactionScope. Most handlers pass exceptions to ExceptionPolicy under
' "PresentationPolicy" and rethrow only when it returns True.
Imports System.ComponentModel
Imports FendarenServiceRef
Imports DevExpress.XtraWizard
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Transactions


Partial Public Class FormCounterParty
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles text typed into a lookup combo that is not yet in its list: it reloads that combo
    ''' using the typed text and opens its popup. State lookups need a country first, and city
    ''' lookups need a state first, so the parent is checked before loading.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' sender is typed Object, so Text, Name, ShowPopup and the Nothing comparison are all
            ' resolved at run time. In a late-bound string comparison Nothing counts as an empty
            ' string, so an empty text loads nothing.
            If sender.Text <> Nothing Then
                ' UCase makes the control-name match case-insensitive, so "CmbState" and
                ' "CMBSTATE" both reach the state branch.
                Select Case UCase(sender.Name)
                    Case "CMBSTATE"
                        If CmbCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_InvalidCountry, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMB(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    Case "CMBCITY"
                        If CmbState.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_InvalidCountry, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Else
                            LoadCMB(sender, sender.text)
                            sender.ShowPopup()
                        End If
                    Case Else
                        LoadCMB(sender, sender.text)
                        sender.ShowPopup()
                End Select
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    ''' <summary>
    ''' The image tracks the value saved into Inactive on finish, which takes RgDecla.SelectedIndex
    ''' directly. Index 1 therefore stores Inactive = 1 and shows the inactive picture; any other
    ''' index shows the active one.
    ''' </summary>
    Private Sub RgDecla_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RgDecla.SelectedIndexChanged
        Try
            If RgDecla.SelectedIndex = 1 Then
                picDecla.Image = My.Resources.Fendaren_Char_Inactive
            Else
                picDecla.Image = My.Resources.Fendaren_Char_Active
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' All three tables start empty and are always created. Only the tables that end up with rows
    ''' are sent for update, so a counterparty of a type other than 2, 3 or 6 saves just the main
    ''' record.
    ''' </summary>
    Private Sub Wizard_FinishClick(sender As Object, e As CancelEventArgs) Handles Wizard.FinishClick
        Try
            Dim dtAAACounterParty As New RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable

            Dim drAAACounterParty As RS_SDFCP.dsSDFCP.aaAAACounterPartySdfRow
            Dim dtCshCounterParty As New RS_SDFCash.dsSDFCash.aaCshCounterPartyPdfDataTable
            Dim drCshCounterParty As RS_SDFCash.dsSDFCash.aaCshCounterPartyPdfRow
            Dim dt3Fundhouse As New RS_SDFCP.dsSDFCP.aaUTFFundHouseSdfDataTable
            Dim dr3Fundhouse As RS_SDFCP.dsSDFCP.aaUTFFundHouseSdfRow
            ' Duplicate mode: fetches the source record chosen in CmbCPCode and copies every field
            ' from its first row into a new detached row. Only the code and name come from the
            ' duplicate page, and the key-in date and user are stamped fresh.
            If RadioGrpMode.SelectedIndex = 2 Then

                Dim DTemp As New RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable
                DTemp = FendarenServices.SDFCPService.GetCounterPartyByCPCode(CmbCPCode.Text)

                drAAACounterParty = dtAAACounterParty.NewaaAAACounterPartySdfRow
                drAAACounterParty.qCPCode = TxtDupNewCode.Text
                drAAACounterParty.CPName = TxtDupNewName.Text
                drAAACounterParty.qCPType = DTemp(0).qCPType
                drAAACounterParty.qCPGroup = DTemp(0).qCPGroup
                drAAACounterParty.Inactive = DTemp(0).Inactive
                drAAACounterParty.qFinancialInst = DTemp(0).qFinancialInst
                drAAACounterParty.CPBankName = DTemp(0).CPBankName
                drAAACounterParty.CPBankAcc = DTemp(0).CPBankAcc
                drAAACounterParty.CPBankAdd = DTemp(0).CPBankAdd
                drAAACounterParty.Dealer = DTemp(0).Dealer
                drAAACounterParty.CPContactPerson = DTemp(0).CPContactPerson
                drAAACounterParty.CPAddress = DTemp(0).CPAddress
                drAAACounterParty.qCity = DTemp(0).qCity
                drAAACounterParty.CPPostCode = DTemp(0).CPPostCode
                drAAACounterParty.qState = DTemp(0).qState
                drAAACounterParty.qCountry = DTemp(0).qCountry
                drAAACounterParty.CPEmail = DTemp(0).CPEmail
                drAAACounterParty.CPWebsite = DTemp(0).CPWebsite
                drAAACounterParty.CPTel = DTemp(0).CPTel
                drAAACounterParty.CPFax = DTemp(0).CPFax
                drAAACounterParty.BICCode = DTemp(0).BICCode
                drAAACounterParty.qRank = DTemp(0).qRank
                drAAACounterParty.Agency = DTemp(0).Agency
                drAAACounterParty.CommunicationMethod = DTemp(0).CommunicationMethod
                drAAACounterParty.TradeAccount = DTemp(0).TradeAccount
                drAAACounterParty.SwiftCode = DTemp(0).SwiftCode
                drAAACounterParty.SwiftBankAccNo = DTemp(0).SwiftBankAccNo
                drAAACounterParty.CPGSTNo = DTemp(0).CPGSTNo
                drAAACounterParty.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()

                drAAACounterParty.KeyInBy = SecurityManager.CurrentUser.U_ID

                dtAAACounterParty.Rows.Add(drAAACounterParty)

                ' Types 2 and 3 also carry a cash counterparty row. It is copied only if the
                ' source code has one, and its cash CP value comes from the duplicate page instead
                ' of the source.
                If DTemp(0).qCPType = 3 Or DTemp(0).qCPType = 2 Then
                    Dim dtTemp As New RS_SDFCash.dsSDFCash.aaCshCounterPartyPdfDataTable
                    dtTemp = FendarenServices.SDFCashService.GetCshCounterParty(CmbCPCode.Text)
                    If dtTemp.Rows.Count > 0 Then
                        drCshCounterParty = dtCshCounterParty.NewaaCshCounterPartyPdfRow
                        drCshCounterParty.qCPCode = TxtDupNewCode.Text
                        drCshCounterParty.qCshCPType = dtTemp(0).qCshCPType
                        drCshCounterParty.CshCP = TxtDupNewCashCP.Text
                        drCshCounterParty.qIssuerCode = dtTemp(0).qIssuerCode
                        drCshCounterParty.Rating = dtTemp(0).Rating
                        drCshCounterParty.BNMAcc = dtTemp(0).BNMAcc
                        drCshCounterParty.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        drCshCounterParty.KeyInBy = SecurityManager.CurrentUser.U_ID
                        dtCshCounterParty.Rows.Add(drCshCounterParty)
                    End If
                End If

                ' Type 6 carries a fund house row, copied under the new code in the same way when
                ' the source has one.
                If DTemp(0).qCPType = 6 Then
                    Dim dtTemp As New RS_SDFCP.dsSDFCP.aaUTFFundHouseSdfDataTable
                    dtTemp = FendarenServices.SDFCPService.GetUTFFundHouseByCPCode(CmbCPCode.Text)
                    If dtTemp.Rows.Count > 0 Then
                        dr3Fundhouse = dt3Fundhouse.NewaaUTFFundHouseSdfRow
                        dr3Fundhouse.qCPCode = TxtDupNewCode.Text
                        dr3Fundhouse.PaymentType = dtTemp(0).PaymentType
                        dr3Fundhouse.CommRatio = dtTemp(0).CommRatio
                        dr3Fundhouse.CommCalcBasis = dtTemp(0).CommCalcBasis
                        dr3Fundhouse.UpfrontTaxCalcMethod = dtTemp(0).UpfrontTaxCalcMethod
                        dr3Fundhouse.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                        dr3Fundhouse.KeyInBy = SecurityManager.CurrentUser.U_ID
                        dt3Fundhouse.Rows.Add(dr3Fundhouse)
                    End If
                End If
            Else
                ' Mode 0 starts from a detached new row. Mode 1 edits the first row of the fetched
                ' table in place, so the update sees a modified existing row rather than an
                ' insert.
                If RadioGrpMode.SelectedIndex = 0 Then
                    drAAACounterParty = dtAAACounterParty.NewaaAAACounterPartySdfRow

                Else
                    dtAAACounterParty = FendarenServices.SDFCPService.GetCounterPartyByCPCode(CmbCPCode.Text)
                    drAAACounterParty = dtAAACounterParty(0)
                End If

                drAAACounterParty.qCPCode = TxtCPCode.Text
                drAAACounterParty.CPName = TxtCPName.Text
                ' The combo text is implicitly converted to the column type on assignment. A
                ' non-numeric text would raise a conversion error that is caught by the outer
                ' handler.
                drAAACounterParty.qCPType = CmbCPType.Text
                ' An empty group is stored as "N/A" instead of an empty string.
                drAAACounterParty.qCPGroup = If(CmbCPGroup.Text = "", "N/A", CmbCPGroup.Text)
                drAAACounterParty.Inactive = RgDecla.SelectedIndex
                drAAACounterParty.qFinancialInst = "N/A"
                drAAACounterParty.CPBankName = txtBankName.Text
                drAAACounterParty.CPBankAcc = txtBankAcc.Text
                drAAACounterParty.CPBankAdd = txtBankAdd.Text
                drAAACounterParty.Dealer = txtDealer.Text
                drAAACounterParty.CPContactPerson = TxtContactPerson.Text
                drAAACounterParty.CPAddress = TxtAddress.Text
                drAAACounterParty.qCity = CmbCity.Text
                drAAACounterParty.CPPostCode = TxtPostalCode.Text
                drAAACounterParty.qState = CmbState.Text
                drAAACounterParty.qCountry = CmbCountry.Text
                drAAACounterParty.CPEmail = TxtEmail.Text
                drAAACounterParty.CPWebsite = TxtWebsite.Text
                drAAACounterParty.CPTel = TxtTel.Text
                drAAACounterParty.CPFax = TxtFax.Text
                drAAACounterParty.BICCode = TxtIdentifierCode.Text
                ' An empty rating is stored as 0; otherwise the text is parsed, so "3.5" becomes
                ' 3.5.
                drAAACounterParty.qRank = If(CmbCPRating.Text = "", 0, CDbl(CmbCPRating.Text))
                ' When the first-page option is 4, the same option that makes Next call LoadCLA,
                ' the rank takes the agent-rate text instead and overrides the value just set.
                If RadioGrpStep1.SelectedIndex = 4 Then 'CLA
                    drAAACounterParty.qRank = txtAgentRate.Text
                End If
                drAAACounterParty.Agency = CmbCPRatingAgency.Text
                drAAACounterParty.CommunicationMethod = CmbCommunicationMethod.Text
                drAAACounterParty.TradeAccount = TxtTradeAccount.Text
                drAAACounterParty.SwiftCode = txtSwiftCode.Text
                drAAACounterParty.SwiftBankAccNo = txtSwiftBankAccNo.Text
                drAAACounterParty.CPGSTNo = txtCPGSTNo.Text
                drAAACounterParty.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                drAAACounterParty.KeyInBy = SecurityManager.CurrentUser.U_ID
                ' Only the new row needs adding. In mode 1 the row already belongs to
                ' dtAAACounterParty because it came from the service.
                If RadioGrpMode.SelectedIndex = 0 Then

                    dtAAACounterParty.Rows.Add(drAAACounterParty)
                End If

                ' Upsert: the table is replaced by whatever the service holds for this code. The
                ' first row is edited if one exists; otherwise a new row is filled and added.
                If CInt(CmbCPType.Text) = 3 Or CInt(CmbCPType.Text) = 2 Then

                    dtCshCounterParty = FendarenServices.SDFCashService.GetCshCounterParty(TxtCPCode.Text)
                    If dtCshCounterParty.Rows.Count > 0 Then
                        drCshCounterParty = dtCshCounterParty(0)
                    Else
                        drCshCounterParty = dtCshCounterParty.NewaaCshCounterPartyPdfRow
                    End If
                    drCshCounterParty.qCPCode = TxtCPCode.Text
                    drCshCounterParty.qCshCPType = CmbCPType.Text
                    drCshCounterParty.CshCP = TxtCashCP.Text
                    drCshCounterParty.qIssuerCode = CmbIssuerCode.Text
                    drCshCounterParty.Rating = CmbRating.Text
                    drCshCounterParty.BNMAcc = TxtBankAccNo.Text
                    drCshCounterParty.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    drCshCounterParty.KeyInBy = SecurityManager.CurrentUser.U_ID
                    ' The count is still 0 here because the new row has not been added yet, so
                    ' this test tells the insert case apart from the edit case.
                    If dtCshCounterParty.Rows.Count = 0 Then

                        dtCshCounterParty.Rows.Add(drCshCounterParty)
                    End If
                End If

                ' Same upsert pattern for the fund house row of a type 6 counterparty.
                If CInt(CmbCPType.Text) = 6 Then

                    dt3Fundhouse = FendarenServices.SDFCPService.GetUTFFundHouseByCPCode(TxtCPCode.Text)
                    If dt3Fundhouse.Rows.Count > 0 Then
                        dr3Fundhouse = dt3Fundhouse(0)
                    Else
                        dr3Fundhouse = dt3Fundhouse.NewaaUTFFundHouseSdfRow
                    End If
                    dr3Fundhouse.qCPCode = TxtCPCode.Text
                    dr3Fundhouse.PaymentType = cmbFHPaymentType.EditValue
                    dr3Fundhouse.CommRatio = calcFHCommRatio.EditValue
                    dr3Fundhouse.CommCalcBasis = cmbFHCommCalcBasis.EditValue
                    ' This stores the selected index of the combo, not its displayed value or
                    ' EditValue, unlike the three fields above it.
                    dr3Fundhouse.UpfrontTaxCalcMethod = cmbFHUpfrontTaxCalcMethod.SelectedIndex
                    dr3Fundhouse.KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    dr3Fundhouse.KeyInBy = SecurityManager.CurrentUser.U_ID
                    If dt3Fundhouse.Rows.Count = 0 Then

                        dt3Fundhouse.Rows.Add(dr3Fundhouse)
                    End If
                End If

            End If

            ' Complete is reached only after every update call has returned and the success
            ' message has been shown. If any call throws, the scope ends without Complete, and the
            ' form stays open.
            Using transaction As New TransactionScope
                Try

                    FendarenServices.SDFCPService.UpdateCounterParty(dtAAACounterParty)
                    ' Empty tables are skipped, so the services receive only the rows built for
                    ' this counterparty type.
                    If dtCshCounterParty.Rows.Count > 0 Then

                        FendarenServices.SDFCashService.UpdateCshCounterParty(dtCshCounterParty)
                    End If

                    If dt3Fundhouse.Rows.Count > 0 Then

                        FendarenServices.SDFCPService.UpdateUTFFundHouse(dt3Fundhouse)
                    End If

                    MessageBox.Show(MYLanguage.Str_CPChangesSaveSuccessfully, MYLanguage.Str_SuccessfullySaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    transaction.Complete()
                    Me.Close()

                Catch ex As Exception
                    ' After disposing the scope, the exception is rethrown so the outer handler
                    ' can route it through the presentation policy.
                    transaction.Dispose()
                    Throw


                End Try


            End Using

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Both status labels are hidden first, so a stale availability result does not carry over.
    ''' Each branch sets i to 0 just before its explicit page jump, which uses up the single page
    ''' change that Wizard_SelectedPageChanging allows. The page indexes used are 2 contact, 3 cash,
    ''' 4 duplicate, 5 fund house and 6 completion.
    ''' </summary>
    Private Sub Wizard_NextClick(sender As Object, e As WizardCommandButtonClickEventArgs) Handles Wizard.NextClick
        Try
            lblCodeCheck.Visible = False
            lblDupNewCodeStatus.Visible = False

            Select Case e.Page.Name
                Case "PageCounterPartyType"
                    ' Modify and duplicate need a valid existing code. The record is loaded into
                    ' the pages, and its code box is locked so the key cannot be edited.
                    If RadioGrpMode.SelectedIndex <> 0 Then
                        If dvpType.Validate = True Then
                            TxtCPCode.Enabled = False
                            LoadData(CmbCPCode.Text)
                            ' i never exceeds 1, because it only increments while below 1, so this
                            ' always leaves i at 0 for the jump that follows.
                            If i = 1 Then
                                i = 0
                            End If
                            ' Duplicate skips straight to the duplicate page; modify continues to
                            ' basic information.
                            If RadioGrpMode.SelectedIndex = 2 Then
                                Wizard.SelectedPageIndex = 4
                            Else
                                Wizard.SelectedPageIndex = 1
                            End If
                        End If
                    ElseIf RadioGrpMode.SelectedIndex = 0 Then
                        ' New mode makes no explicit jump. Resetting i lets the wizard's own
                        ' next-page move through. The counterparty type is the option index plus
                        ' one, so option 2 gives type "3", while option 7 maps to type "1".
                        i = 0
                        CmbCPType.SetMyValue(CStr(RadioGrpStep1.SelectedIndex + 1))

                        If RadioGrpStep1.SelectedIndex = 7 Then
                            CmbCPType.SetMyValue("1")
                        End If


                        TxtCPCode.Enabled = True
                        ' Restores the default rating widgets before the type-specific loader
                        ' runs. Option 7 has no loader branch.
                        txtAgentRate.Visible = False
                        CmbCPRating.Visible = True

                        If RadioGrpStep1.SelectedIndex = 0 Then
                            LoadBroker()
                        ElseIf RadioGrpStep1.SelectedIndex = 1 Then
                            LoadFI()
                        ElseIf RadioGrpStep1.SelectedIndex = 2 Then
                            LoadBrokerFI()
                        ElseIf RadioGrpStep1.SelectedIndex = 3 Then
                            LoadCustodianTrustee()
                        ElseIf RadioGrpStep1.SelectedIndex = 4 Then
                            LoadCLA()
                        ElseIf RadioGrpStep1.SelectedIndex = 5 Then
                            LoadFundHouse()
                        ElseIf RadioGrpStep1.SelectedIndex = 6 Then
                            LoadAll()
                        End If
                    End If


                Case "PageBasicInformation"

                    ' A failed validation leaves i unchanged, so if it is already 1 the wizard's
                    ' default move is cancelled and the user stays on the page.
                    If DxVPageBasic.Validate = True Then
                        i = 0
                        Wizard.SelectedPageIndex = 2
                    End If

                ' This page has no validator. Types 2 and 3 go to the cash page, type 6 to the
                ' fund house page, and any other type straight to completion.
                Case "PageContactDetail"
                    i = 0
                    If CInt(CmbCPType.EditValue) = 3 Or CInt(CmbCPType.EditValue) = 2 Then
                        Wizard.SelectedPageIndex = 3

                    Else
                        If CInt(CmbCPType.EditValue) = 6 Then
                            Wizard.SelectedPageIndex = 5
                        Else
                            Wizard.SelectedPageIndex = 6
                        End If


                    End If


                Case "PageCash"
                    If DxVPageCash.Validate = True Then
                        i = 0
                        Wizard.SelectedPageIndex = 6
                    End If


                Case "PageFundHouse"
                    If DxVPageFundHouse.Validate = True Then
                        i = 0
                        Wizard.SelectedPageIndex = 6
                    End If

                ' Cash types need the extra cash CP field filled in, so they use a different
                ' validator than other types.
                Case "PageDuplicate"
                    If CInt(CmbCPType.Text) = 2 Or CInt(CmbCPType.Text) = 3 Then
                        If dvpDuplicateCashCP.Validate = True Then
                            i = 0
                            Wizard.SelectedPageIndex = 6
                        End If
                    Else
                        If dvpDuplicate.Validate = True Then
                            i = 0
                            Wizard.SelectedPageIndex = 6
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
    ''' i is reset once at the start, so each branch gets one page change. Branches without an
    ''' explicit jump leave that change to the wizard's default back move.
    ''' </summary>
    Private Sub Wizard_PrevClick(sender As Object, e As WizardCommandButtonClickEventArgs) Handles Wizard.PrevClick
        Try
            i = 0
            Select Case e.Page.Name
                ' Back from completion returns to whichever page led there, mirroring the forward
                ' routing in Wizard_NextClick.
                Case "CompletionWizardPage1"
                    If RadioGrpMode.SelectedIndex = 2 Then
                        Wizard.SelectedPageIndex = 4
                    Else
                        If CInt(CmbCPType.Text) = 3 Or CInt(CmbCPType.Text) = 2 Then
                            Wizard.SelectedPageIndex = 3
                        ElseIf CInt(CmbCPType.Text) = 6 Then
                            Wizard.SelectedPageIndex = 5
                        Else
                            Wizard.SelectedPageIndex = 2
                        End If
                    End If

                ' Clears the chosen code before returning to the first page, so a different source
                ' record can be picked.
                Case "PageDuplicate"
                    CmbCPCode.SetMyValue("")
                    Wizard.SelectedPageIndex = 0

                Case "PageBasicInformation"
                    CmbCPCode.SetMyValue("")


                ' Both optional pages were reached from the contact page, so back always returns
                ' there.
                Case "PageFundHouse", "PageCash"
                    Wizard.SelectedPageIndex = 2


            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Allows one page change after a handler resets i, then cancels every further change until the
    ''' next reset. Example: Next on the basic page sets i to 0 and jumps to page 2, which raises i
    ''' to 1; the wizard's own next move that follows is cancelled, so the explicit jump wins.
    ''' </summary>
    Private Sub Wizard_SelectedPageChanging(sender As Object, e As WizardPageChangingEventArgs) Handles Wizard.SelectedPageChanging
        Try
            If i < 1 Then
                i = i + 1
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only modify and duplicate need an existing code, so the picker is shown just for those
    ''' modes.
    ''' </summary>
    Private Sub RadioGrpMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGrpMode.SelectedIndexChanged
        Try
            If RadioGrpMode.SelectedIndex = 0 Then ''New Booking
                LblCPCode.Visible = False
                CmbCPCode.Visible = False

            Else ''Modify/Duplicate
                LblCPCode.Visible = True
                CmbCPCode.Visible = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub Wizard_CancelClick(sender As Object, e As CancelEventArgs) Handles Wizard.CancelClick
        Me.Close()
    End Sub

    Private Sub FormCounterParty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Checks the proposed duplicate code against existing counterparties. Any match marks it not
    ''' available in red and returns focus to the box; no match marks it available in green.
    ''' </summary>
    Private Sub TxtDupNewCode_Validated(sender As Object, e As EventArgs) Handles TxtDupNewCode.Validated
        Try
            lblDupNewCodeStatus.Visible = True
            Dim dt As New RS_SDFCP.dsSDFCP.aaAAACounterPartySdfDataTable
            dt = FendarenServices.SDFCPService.GetCounterPartyByCPCode(TxtDupNewCode.Text)
            If dt.Rows.Count > 0 Then
                lblDupNewCodeStatus.Text = MYLanguage.Str_NotAvailable
                lblDupNewCodeStatus.ForeColor = Color.Red
                lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_No
                TxtDupNewCode.Focus()
            Else
                lblDupNewCodeStatus.Text = MYLanguage.Str_Available
                lblDupNewCodeStatus.ForeColor = Color.Green
                lblDupNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
