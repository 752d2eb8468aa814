' Fills DevExpress lookup editors on the fund wizard and handles their buttons. LoadCMB matches an
' editor's name, ignoring case, to a data source key plus optional extra arguments, and hands
' everything to QuickCMBLoad. CmbControl_ButtonPressed drives it: the dropdown button reloads the
' list and then opens the popup, the glyph button clears the value, and the plus button opens
' entry of a new record. State depends on country and city depends on state, so those three
' editors must be filled in that order. Both methods send exceptions through ExceptionPolicy and
' rethrow only when it asks.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils
Imports ObreRo.LanguageResource
Imports ObreRo.FendarenServerClass
Imports DevExpress.Utils.Filtering
Imports DevExpress.Utils.Filtering.Internal
Imports DevExpress.XtraEditors.Controls


Partial Public Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Combo Box"

    ''' <summary>
    ''' Loads the list for one editor by calling QuickCMBLoad with a source key chosen from the
    ''' editor's name. v_sKey is passed through unchanged in every branch. A name with no matching
    ''' Case does nothing and raises no error. Several editors share a source, for example the three
    ''' fee editors all use FEEACCRUALCODESDF.
    ''' </summary>
    Private Sub LoadCMB(v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = Nothing)

        Try

            ' Names are upper-cased before matching, so "CmbCurCode" and "CMBCURCODE" take the
            ' same branch.
            Select Case UCase(v_ObjCmb.Name)
                Case Is = "CMBCURCODE"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBCOMPANYID"
                    QuickCMBLoad("COMPANYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBPAYMENTENTITYLOC"
                    QuickCMBLoad("PAYMENTENTITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBPAYMENTENTITYFOR"
                    QuickCMBLoad("PAYMENTENTITYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBFORIGNLIQUIDITYCURRENCY"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBFUNDMANAGER"
                    QuickCMBLoad("MANAGERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBADI"
                    QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBFUNDCUSTODIAN"
                    QuickCMBLoad("CUSTODIANSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBFUNDCDSACCOUNT"
                    QuickCMBLoad("CDSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBMANAGEMENTFEE"
                    QuickCMBLoad("FEEACCRUALCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBTRUSTEEFEE"
                    QuickCMBLoad("FEEACCRUALCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBWRAPFEE"
                    QuickCMBLoad("FEEACCRUALCODESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBFUNDTYPE"
                    QuickCMBLoad("FUNDTYPESDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBINVTYPE"
                    QuickCMBLoad("INVESTMENTTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBCSHINVTYPE"
                    QuickCMBLoad("INVESTMENTTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBBNDINVTYPE"
                    QuickCMBLoad("INVESTMENTTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBEQTINVTYPE"
                    QuickCMBLoad("INVESTMENTTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBINDEXBENCHMARK"
                    QuickCMBLoad("INDEXSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBCASHCPGROUP"
                    QuickCMBLoad("CSHCOUNTERPARTYGROUP", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBSTATE"
                    ' The state list is narrowed by the selected country's value. EditValue must
                    ' be set here, because ToString on a Nothing value throws;
                    ' CmbControl_ButtonPressed checks this before it calls LoadCMB.
                    QuickCMBLoad("STATESDF", v_ObjCmb, v_sKey, CmbCountry.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBCITY"
                    ' Narrows the city list by the selected state in the same way, with the same
                    ' need for CmbState to hold a value.
                    QuickCMBLoad("CITYSDF", v_ObjCmb, v_sKey, CmbState.EditValue.ToString, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBFUNDCYCLE"
                    QuickCMBLoad("FUNDCYCLE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBFUNDCOUNTRY"
                    QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBFUNDSTRATEGY"
                    QuickCMBLoad("STRATEGYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBMIRRORFUND"
                    ' Leaves the fund now being edited out of the mirror-fund list. Single quotes
                    ' are doubled so the code stays inside the quoted literal: a fund code AB'C
                    ' becomes the expression qFundCode <> 'AB''C'. This is the only branch that
                    ' passes 1 as the last argument.
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, "qFundCode <> '" & txtFundCode.Text.Replace("'", "''") & "'", Nothing, Nothing, Nothing, 0, 1)

                Case Is = "CMBCSHFUNDAUTOCAP"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBFG2"
                    ' Limits the shared attribute source to rows whose AttributeCode is FG2.
                    QuickCMBLoad("UTFATTRIBUTESDF", v_ObjCmb, v_sKey, "AttributeCode='FG2'", Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBPRICINGCUR"
                    QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBBNDTRANMETHOD"
                    QuickCMBLoad("TRANMETHOD", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBAGENTCODE"
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBBASEFUND"
                    ' Shows only funds with UPMultiClassType 4. The two pipe-separated strings
                    ' pair up by position: qFundCode is captioned "Portfolio Fund Code" and
                    ' FundName "Base Portfolio Fund Name".
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, "UPMultiClassType=4", "qFundCode|FundName", "Portfolio Fund Code|Base Portfolio Fund Name", Nothing, 0, 0)

                Case Is = "CMBFUNDCAT"
                    QuickCMBLoad("FUNDCATSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBINDIVIDUALINSTITUTIONRANK"
                    QuickCMBLoad("UTFINDINSTRANK", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBDISTRIBUTIONCHANNEL"
                    QuickCMBLoad("UTFDISTRIBUTIONCHANNEL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBNETWORTHMILLION"
                    QuickCMBLoad("UTFNETWORTHMILLION", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBTIMEHORIZON"
                    QuickCMBLoad("UTFTIMEHORIZON", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBRISKAPPETITE"
                    QuickCMBLoad("UTFRISKAPPETITE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBCASHFLOW"
                    QuickCMBLoad("UTFCASHFLOW", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBLICENSEAGENT"
                    QuickCMBLoad("AGENTSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBCOMMISSIONCAT"
                    QuickCMBLoad("COMMISSIONCATSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBMSIC"
                    QuickCMBLoad("MSICCODE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBCLASSIFICATION"
                    QuickCMBLoad("CLASSIFICATIONCODE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBTAXTYPE"
                    QuickCMBLoad("TAXTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

                Case Is = "CMBIDENTITY"
                    QuickCMBLoad("IDENTITYTYPE", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            End Select


        Catch ex As Exception
            ' HandleException applies the named policy and returns whether to rethrow. A bare
            ' Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Handles button presses for the lookup editors. sender is typed Object, so Name, EditValue
    ''' and ShowPopup are bound at run time. Any editor wired to this handler must have those
    ''' members, and LoadCMB must accept it as a LookUpEdit.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)

        Try
            ' The list is reloaded on every dropdown press rather than once, so records added with
            ' the plus button appear the next time the popup opens.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then

                Select Case UCase(sender.Name)
                    Case Is = "CMBSTATE"
                        ' A state list cannot be built without a country, so the user is warned
                        ' and no popup opens. A country cleared by the glyph button holds an empty
                        ' string, and this comparison with Nothing treats that empty string as
                        ' equal to Nothing.
                        If CmbCountry.EditValue = Nothing Then
                            MessageBox.Show(MYLanguage.Str_SelectCountry1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            ' Loading happens only after the check above, because the STATE branch
                            ' of LoadCMB reads CmbCountry.EditValue.ToString.
                            LoadCMB(sender)
                            sender.ShowPopup()
                        End If
                    Case Is = "CMBCITY"
                        If CmbState.EditValue = Nothing Then
                            ' The same rule holds one level down: a city list needs a selected
                            ' state.
                            MessageBox.Show(MYLanguage.Str_SelectState1st, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            LoadCMB(sender)
                            sender.ShowPopup()
                        End If
                    ' Every other editor loads and opens with no precondition. An editor whose
                    ' name is not matched in LoadCMB still opens its popup, showing whatever list
                    ' it already holds.
                    Case Else
                        LoadCMB(sender)
                        sender.ShowPopup()
                End Select

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                ' Clearing sets an empty string, not Nothing. Any code that tests these editors
                ' for "no selection" has to accept both values.
                sender.EditValue = ""

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then

                ' Opens entry of a new record of the type that backs this editor. Names without a
                ' Case here, such as CMBCOMPANYID or CMBADI, do nothing on the plus button. The
                ' list is not refreshed here; the next dropdown press reloads it.
                Select Case UCase(sender.Name)
                    Case Is = "CMBCURCODE"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case Is = "CMBPAYMENTENTITYLOC"
                        AutoWizard.ShowNewRecord("IaaAAANomineeSdf")
                    Case Is = "CMBPAYMENTENTITYFOR"
                        AutoWizard.ShowNewRecord("IaaAAANomineeSdf")
                    Case Is = "CMBFORIGNLIQUIDITYCURRENCY"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case Is = "CMBFUNDMANAGER"
                        AutoWizard.ShowNewRecord("IaaAAAMngSdf")
                    Case Is = "CMBFUNDCDSACCOUNT"
                        AutoWizard.ShowNewRecord("IaaAAACDSSdf")
                    Case Is = "CMBMANAGEMENTFEE"
                        AutoWizard.ShowNewRecord("IaaAAASettlementCodeSdf")
                    Case Is = "CMBTRUSTEEFEE"
                        AutoWizard.ShowNewRecord("IaaAAASettlementCodeSdf")
                    Case Is = "CMBWRAPFEE"
                        AutoWizard.ShowNewRecord("IaaAAASettlementCodeSdf")
                    Case Is = "CMBFUNDTYPE"
                        AutoWizard.ShowNewRecord("IaaAAAFundTypeSdf")
                    Case Is = "CMBINVTYPE"
                        AutoWizard.ShowNewRecord("IaaAAAInvestmentTypeSdf")
                    Case Is = "CMBCSHINVTYPE"
                        AutoWizard.ShowNewRecord("IaaAAAInvestmentTypeSdf")
                    Case Is = "CMBBNDINVTYPE"
                        AutoWizard.ShowNewRecord("IaaAAAInvestmentTypeSdf")
                    Case Is = "CMBEQTINVTYPE"
                        AutoWizard.ShowNewRecord("IaaAAAInvestmentTypeSdf")
                    Case Is = "CMBINDEXBENCHMARK"
                        AutoWizard.ShowNewRecord("IBoAAAIndexSdf")
                    Case Is = "CMBCOUNTRY"
                        AutoWizard.ShowNewRecord("IaaAAACountrySdf")
                    Case Is = "CMBFUNDSTRATEGY"
                        AutoWizard.ShowNewRecord("IaaAAAStrategySdf")
                    Case Is = "CMBPRICINGCUR"
                        AutoWizard.ShowNewRecord("IaaAAACurrencySdf")
                    Case Is = "CMBSTATE"
                        AutoWizard.ShowNewRecord("IaaAAAStateSdf")
                    Case Is = "CMBCITY"
                        AutoWizard.ShowNewRecord("IaaAAACitySdf")
                    Case Is = "CMBBNDTRANMETHOD"
                        AutoWizard.ShowNewRecord("IaaAAATranMethodSdf")
                    Case Is = "CMBAGENTCODE"
                        ' Agent editors open FormAgent modally instead of going through
                        ' AutoWizard, and the handler waits until that form closes.
                        Dim Dialog As New FormAgent
                        Dialog.ShowDialog()
                    Case Is = "CMBFUNDCAT"
                        AutoWizard.ShowNewRecord("IaaAAAFundCATSdf")
                    Case Is = "CMBLICENSEAGENT"
                        Dim Dialog As New FormAgent
                        Dialog.ShowDialog()
                    Case Is = "CMBCOMMISSIONCAT"
                        AutoWizard.ShowNewRecord("I_AgencyFundCommCatSdf")
                End Select

            End If


        Catch ex As Exception
            ' Uses the same exception policy as LoadCMB. Errors raised inside the LoadCMB calls
            ' never get here, because LoadCMB handles them itself.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try


    End Sub

#End Region

End Class
