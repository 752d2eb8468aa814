' Handles button presses on the wizard's lookup editors and chooses what to do from the kind of
' button pressed. Glyph, and any kind not matched otherwise, reloads the editor's list through
' LoadCMB and then opens its popup. Kind -10 clears the value. Plus opens a record-creation
' dialog, chosen by the upper-cased name of the editor that raised the event. Record creation goes
' either through AutoWizard.ShowNewRecord with a fixed string per editor, or through a dedicated
' form that is created, optionally initialised with Init, shown modally and disposed.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FormStockWizard
    Inherits XtraForm

#Region "DevExpress"
    ''' <summary>
    ''' The signature matches the DevExpress ButtonPressed event; with no Handles clause it runs
    ''' only for editors attached to it with AddHandler. Because sender is typed Object, Name,
    ''' EditValue and ShowPopup are late-bound and resolved at run time, so an editor lacking one of
    ''' them raises MissingMemberException, which the Catch block passes to the policy.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        ' A single Try covers loading, clearing and every dialog, so a failure inside any
        ' new-record form also reaches the policy call at the end.
        Try
            ' Glyph and the final Else perform the same two steps, so every button kind other than
            ' -10 and Plus behaves like Glyph.
            If e.Button.Kind = ButtonPredefines.Glyph Then
                ' The list is loaded before ShowPopup so the popup opens on the data just loaded;
                ' the two Nothing arguments fill the remaining LoadCMB parameters.
                LoadCMB(sender, Nothing, Nothing)
                sender.ShowPopup()
            ElseIf CInt(e.Button.Kind) = -10 Then
                ' Clearing sets an empty string rather than Nothing, and this branch neither
                ' reloads the list nor opens the popup.
                sender.EditValue = ""
            ElseIf e.Button.Kind = ButtonPredefines.Plus Then
                ' UCase makes the match case-insensitive: an editor named cmbBndIssuerCode becomes
                ' CMBBNDISSUERCODE and hits the first case. A name not listed falls through End
                ' Select, and the press does nothing. Several editors share one target, either
                ' through comma-separated cases or through repeated bodies, so wiring a new editor
                ' to this handler also means adding its upper-cased name here.
                Select Case UCase(sender.Name)
                    Case "CMBBNDISSUERCODE"
                        ' Issuer-code editors open FormIssuerGroupCode directly, with no Init
                        ' call, unlike the counterparty and currency-pair forms.
                        Dim newForm As New FormIssuerGroupCode
                        newForm.ShowDialog()
                        ' ShowDialog blocks until the form closes, and a form shown modally is not
                        ' disposed when it closes, so Dispose releases it here; the same create,
                        ' show, dispose sequence repeats for each dedicated form below.
                        newForm.Dispose()
                    Case "CMBBNDACCTYPE"
                        ' ShowNewRecord receives only a fixed string per editor, and the same
                        ' string is reused wherever editors share a target, for example the
                        ' asset-class and compliance asset-class editors of each section.
                        AutoWizard.ShowNewRecord("IBoAAAGLAssetCodeSdf")
                    Case "CMBBNDKLSESECTOR"
                        AutoWizard.ShowNewRecord("IaaAAASectorKLSESdf")
                    Case "CMBBNDINTSECTOR"
                        AutoWizard.ShowNewRecord("IaaAAASectorInternalSdf")
                    Case "CMBBNDCURCODE"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBBNDASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBBNDCOMPLIANCEASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBBNDCOMMASSETCLASS"
                    Case "CMBBNDCOUNTRYID"
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case "CMBBNDBONDTYPE"
                        AutoWizard.ShowNewRecord("IaaBndTypePdf")
                    Case "CMBBNDCUSTODIAN"
                        Dim newForm As New FormCounterParty
                        ' Custodian and trustee both open FormCounterParty, and every use of that
                        ' form in this handler calls Init before ShowDialog.
                        newForm.Init()
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBBNDTRUSTEE"
                        Dim newForm As New FormCounterParty
                        newForm.Init()
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBBNDVALMETHOD"
                        AutoWizard.ShowNewRecord("IaaAAAValuationMethodSdf")
                    Case "CMBBNDRATINGAGENCY"
                        AutoWizard.ShowNewRecord("IaaBndRatingAgencySdf")
                        ' Rating agency is the only case that does extra work after ShowNewRecord
                        ' returns: it calls CheckNewAgencyForSecurityRating with an empty string
                        ' and zero.
                        CheckNewAgencyForSecurityRating("", 0)
                    ' Comma-separated case lists let an editor and its duplicate-entry
                    ' counterpart, such as CMBCSHTYPE and CMBDUPNEWCSHTYPE, share one target.
                    Case "CMBCSHTYPE", "CMBDUPNEWCSHTYPE"
                        AutoWizard.ShowNewRecord("IaaCshTypeSdf")
                    Case "CMBCSHCURCODE", "CMBDUPNEWCSHCURR"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBCSHCP", "CMBDUPNEWCSHCP"
                        Dim newForm As New FormCounterParty
                        newForm.Init()
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBCSHACCTYPE"
                        AutoWizard.ShowNewRecord("IBoAAAGLAssetCodeSdf")
                    Case "CMBCSHASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBCSHCOMPLIANCEASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBCSHCOMMASSETCLASS"

                    Case "CMBCSHCOUNTRYID"
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case "CMBCSHVALMETHOD"
                        AutoWizard.ShowNewRecord("IaaAAAValuationMethodSdf")
                    Case "CMBCSHUPFRONTRATE"
                        ' CMBCSHUPFRONTRATE is the only editor mapped to the settlement-code
                        ' target.
                        AutoWizard.ShowNewRecord("IaaAAASettlementCodeSdf")
                    Case "CMBEQTISSUERCODE"
                        Dim newForm As New FormIssuerGroupCode
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBEQTKLSESECTOR"
                        AutoWizard.ShowNewRecord("IaaAAASectorKLSESdf")
                    Case "CMBEQTINTSECTOR"
                        AutoWizard.ShowNewRecord("IaaAAASectorInternalSdf")
                    Case "CMBEQTACCTYPE"
                        AutoWizard.ShowNewRecord("IBoAAAGLAssetCodeSdf")
                    Case "CMBEQTASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBEQTCOMPLIANCEASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBEQTCOMMASSETCLASS"

                    Case "CMBEQTCURCODE"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBEQTCOUNTRYID"
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case "CMBEQTSTOCKEXCHANGE"
                        AutoWizard.ShowNewRecord("IaaAAAExchangeSdf")
                    Case "CMBEQTSTOCKTYPE"
                        AutoWizard.ShowNewRecord("IaaEqtTypePdf")
                    Case "CMBEQTVALMETHOD"
                        AutoWizard.ShowNewRecord("IaaAAAValuationMethodSdf")
                    Case "CMBDERCPCODE"
                        Dim newForm As New FormCounterParty
                        newForm.Init()
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBDERCURCODE"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBDERTYPE"
                        AutoWizard.ShowNewRecord("IaaDerTypeSdf")
                    Case "CMBDERASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBDERCOMPLIANCEASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBDERCOMMASSETCLASS"

                    Case "CMBDERACCTYPE"
                        AutoWizard.ShowNewRecord("IBoAAAGLAssetCodeSdf")
                    Case "CMBDERCOUNTRYID"
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case "CMBDEREXCHANGE"
                        AutoWizard.ShowNewRecord("IaaAAAExchangeSdf")
                    ' Three currency editors of the derivative section map to the currency target
                    ' in one case.
                    Case "CMBDERCURFORWARD", "CMBDERDCIBASECURR", "CMBDERDCIALTCURR"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBDERISSUERCODE"
                        Dim newForm As New FormIssuerGroupCode
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBDERDCICURRPAIR"
                        ' Currency-pair editors use FormCurrencyPairSdf with Init before
                        ' ShowDialog. NewForm is the same identifier as newForm in
                        ' case-insensitive VB, and declaring it again is legal because each Case
                        ' body is its own block scope.
                        Dim NewForm As New FormCurrencyPairSdf
                        NewForm.Init()
                        NewForm.ShowDialog()
                        NewForm.Dispose()
                    Case "CMBDERVALMETHOD"
                        AutoWizard.ShowNewRecord("IaaAAAValuationMethodSdf")
                    Case "CMBDERCFFIXCURR", "CMBDERCFFLOATCURR"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBFRXCURR1", "CMBFRXCURR2"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBFRXCP"
                        Dim newForm As New FormCounterParty
                        newForm.Init()
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBFRXACCTYPE"
                        AutoWizard.ShowNewRecord("IBoAAAGLAssetCodeSdf")
                    Case "CMBFRXASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBFRXCOMPLIANCEASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBFRXCOMMASSETCLASS"

                    Case "CMBFRXCOUNTRYID"
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case "CMBFRXVALMETHOD"
                        AutoWizard.ShowNewRecord("IaaAAAValuationMethodSdf")
                    Case "CMBFWDHEDGECURR", "CMBFWDSETTLECURR", "CMBFWDSTOCKCURR"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBFWDCPCODE"
                        Dim newForm As New FormCounterParty
                        newForm.Init()
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBFWDACCTYPE"
                        AutoWizard.ShowNewRecord("IBoAAAGLAssetCodeSdf")
                    Case "CMBFWDVALMETHOD"
                        AutoWizard.ShowNewRecord("IaaAAAValuationMethodSdf")
                    Case "CMBFWDASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBFWDCOMPLIANCEASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBFWDCOMMASSETCLASS"

                    Case "CMBFWDCOUNTRYID"
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case "CMBFWDCURRPAIR"
                        Dim NewForm As New FormCurrencyPairSdf
                        NewForm.Init()
                        NewForm.ShowDialog()
                        NewForm.Dispose()
                    Case "CMBFWDEXCHANGE"
                        AutoWizard.ShowNewRecord("IaaAAAExchangeSdf")
                    Case "CMBFWDISSUERCODE"
                        Dim newForm As New FormIssuerGroupCode
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBIRSCURRPAIR"
                        Dim NewForm As New FormCurrencyPairSdf
                        NewForm.Init()
                        NewForm.ShowDialog()
                        NewForm.Dispose()
                    Case "CMBIRSROUNDCURR", "CMBIRSSETTLECURR", "CMBIRSSTOCKCURRENCY"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBIRSCPCODE"
                        Dim newForm As New FormCounterParty
                        newForm.Init()
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBIRSASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBIRSCOMPLIANCEASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBIRSCOMMASSETCLASS"

                    Case "CMBIRSCOUNTRYID"
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case "CMBIRSEXCHANGE"
                        AutoWizard.ShowNewRecord("IaaAAAExchangeSdf")
                    Case "CMBIRSISSUERCODE"
                        Dim newForm As New FormIssuerGroupCode
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBIRSVALMETHOD"
                        AutoWizard.ShowNewRecord("IaaAAAValuationMethodSdf")
                    Case "CMBLNCURRPAIR"
                        Dim NewForm As New FormCurrencyPairSdf
                        NewForm.Init()
                        NewForm.ShowDialog()
                        NewForm.Dispose()
                    Case "CMBLNROUNDCURR", "CMBLNSETTLECURR", "CMBLNSTOCKCURRENCY"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBLNCPCODE"
                        Dim newForm As New FormCounterParty
                        newForm.Init()
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBLNASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBLNCOMPLIANCEASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBLNCOMMASSETCLASS"

                    Case "CMBLNCOUNTRYID"
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case "CMBLNEXCHANGE"
                        AutoWizard.ShowNewRecord("IaaAAAExchangeSdf")
                    Case "CMBLNISSUERCODE"
                        Dim newForm As New FormIssuerGroupCode
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBLNVALMETHOD"
                        AutoWizard.ShowNewRecord("IaaAAAValuationMethodSdf")
                    Case "CMBUTFCPCODE"
                        Dim newForm As New FormCounterParty
                        newForm.Init()
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBUTFCOMPANYID"
                        ' The company editor opens FormCompanyWizard, shown modally without Init
                        ' and disposed after it closes.
                        Dim newCompany As New FormCompanyWizard
                        newCompany.ShowDialog()
                        newCompany.Dispose()
                    Case "CMBUTFBANKACCCODE"
                        ' From here, the unit-trust section uses targets found nowhere else in
                        ' this handler: bank account, benchmark, commission, class, type,
                        ' structure, process group and switch group.
                        AutoWizard.ShowNewRecord("IaaAAABankAccountSdf")
                    Case "CMBUTFBENCHMARK"
                        AutoWizard.ShowNewRecord("IBoAAAIndexSdf")
                    Case "CMBUTFCOMMISSION"
                        AutoWizard.ShowNewRecord("IaaUTFComCategorySdf")
                    Case "CMBUTFCLASS"
                        AutoWizard.ShowNewRecord("IaaUTFClassSdf")
                    Case "CMBUTFTYPE"
                        AutoWizard.ShowNewRecord("IaaUTFTypeSdf")
                    Case "CMBUTFSTRUCTURE"
                        AutoWizard.ShowNewRecord("IaaUTFStructureSdf")
                    Case "CMBUTFPROCESSGRPID"
                        AutoWizard.ShowNewRecord("IBoUTFProcessGrpSdf")
                    Case "CMBUTFSWITCHGRP"
                        AutoWizard.ShowNewRecord("IaaUTFSwitchGroupSdf")
                    Case "CMBUTFISSUERCODE"
                        Dim newForm As New FormIssuerGroupCode
                        newForm.ShowDialog()
                        newForm.Dispose()
                    Case "CMBUTFKLSESECTOR"
                        AutoWizard.ShowNewRecord("IaaAAASectorKLSESdf")
                    Case "CMBUTFINTSECTOR"
                        AutoWizard.ShowNewRecord("IaaAAASectorInternalSdf")
                    Case "CMBUTFASSETACCTYPE"
                        AutoWizard.ShowNewRecord("IBoAAAGLAssetCodeSdf")
                    Case "CMBUTFASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBUTFCOMPASSETCLASS"
                        AutoWizard.ShowNewRecord("IaaAAAAssetClassSdf")
                    Case "CMBUTFCOMMASSETCLASS"

                    Case "CMBUTFSTOCKCURR"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case "CMBUTFCOUNTRYID"
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case "CMBUTFVALMETHOD"
                        AutoWizard.ShowNewRecord("IaaAAAValuationMethodSdf")
                End Select
            Else
                ' Any kind not matched above, such as an ellipsis or combo button, gets the same
                ' reload-then-popup treatment as Glyph.
                LoadCMB(sender, Nothing, Nothing)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            ' When HandleException returns True, Throw with no argument rethrows ex and keeps its
            ' original stack trace. When it returns False, the exception is swallowed and the
            ' handler ends without further action.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

End Class
