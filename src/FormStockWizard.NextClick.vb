' Drives the Next button of a multi-page security wizard. On the first page, the chosen mode and
' security type pick a Load routine and a target page index. On later pages, the leaving page's
' validation provider must pass. Each type's last page then sets exactly one bNew flag (bNewDer
' holds its validation result) and clears the others, and bDupCase is cleared, before jumping to
' page index 19. The duplicate path instead clears every bNew flag, sets bDupCase and goes to page
' 14. Exceptions go to the PresentationPolicy handler.
Imports FendarenCommonLib
Imports FendarenControls
Imports FendarenMultilingual
Imports FendarenServiceRef.RS_SDFCash
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.XtraEditors.DXErrorProvider


Partial Public Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "NextClick_Event"
    ''' <summary>
    ''' Dispatch is by the Name of e.Page, the page being left, compared as a plain string, so a
    ''' designer page whose name matches no branch lands in the final Else.
    ''' </summary>
    Private Sub Wizard_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles Wizard.NextClick

        Try
            If CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "SecurityType" Then

                i = 1                 'to control the back chevron button if there is no next page to go if reach final page

                ' RadioGrpMode index 0 creates, 1 edits and 2 duplicates; any other index makes no
                ' change beyond setting i to 1.
                If RadioGrpMode.SelectedIndex = 0 Then


                    i = 0
                    ' RadioGrpStep1 maps to pages: 0 bond→4, 1 cash→1, 2 forward→11, 3
                    ' derivative→8, 4 equity→2, 5 forex→10, 6 IRS→12, 7 LN→15, 8 UTF→16. For
                    ' example, index 4 runs LoadEqt, clears the equity status label and jumps to
                    ' page 2. An index with no branch, such as 9, changes nothing beyond i.
                    If RadioGrpStep1.SelectedIndex = 0 Then

                        'move to bond first page
                        LoadBnd()

                        ' In create mode the new-code status label is shown but blanked (no image,
                        ' no text), so no earlier check result carries into this run; edit mode
                        ' hides it instead.
                        LblBndNewCodeStatus.Visible = True
                        LblBndNewCodeStatus.Appearance.Image = Nothing
                        LblBndNewCodeStatus.Text = ""

                        Wizard.SelectedPageIndex = 4

                    ElseIf RadioGrpStep1.SelectedIndex = 1 Then
                        'move to cash page
                        LoadCash()
                        Wizard.SelectedPageIndex = 1

                    ElseIf RadioGrpStep1.SelectedIndex = 2 Then
                        'move to fwd page
                        LoadFwd()
                        Wizard.SelectedPageIndex = 11

                    ElseIf RadioGrpStep1.SelectedIndex = 3 Then
                        'move to der page
                        LoadDer()
                        Wizard.SelectedPageIndex = 8
                    ElseIf RadioGrpStep1.SelectedIndex = 4 Then
                        'move to EQT first page
                        LoadEqt()

                        lblEQTNewCodeStatus.Visible = True
                        lblEQTNewCodeStatus.Appearance.Image = Nothing
                        lblEQTNewCodeStatus.Text = ""

                        Wizard.SelectedPageIndex = 2

                    ElseIf RadioGrpStep1.SelectedIndex = 5 Then
                        'move to frx page
                        LoadFrx()
                        Wizard.SelectedPageIndex = 10

                    ElseIf RadioGrpStep1.SelectedIndex = 6 Then
                        'move to IRS page
                        LoadIRS()
                        Wizard.SelectedPageIndex = 12

                    ElseIf RadioGrpStep1.SelectedIndex = 7 Then
                        'move to LN page
                        LoadLN()
                        Wizard.SelectedPageIndex = 15
                    ElseIf RadioGrpStep1.SelectedIndex = 18 Then
                        ' Index 18 cannot be created, only edited; after the message i goes back
                        ' to 1 and Exit Sub skips every later step.
                        MessageBox.Show(MYLanguage.Str_CannotCreateNewPropertySecurity, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        i = 1
                        Exit Sub
                    ElseIf RadioGrpStep1.SelectedIndex = 8 Then
                        LoadUTF()
                        lblUTFNewCodeStatus.Visible = True
                        lblUTFNewCodeStatus.Appearance.Image = Nothing
                        lblUTFNewCodeStatus.Text = ""

                        Wizard.SelectedPageIndex = 16

                    End If


                ElseIf RadioGrpMode.SelectedIndex = 1 Then
                    ' Edit mode loads nothing unless dvpMain passes; on failure no page index is
                    ' set.
                    If dvpMain.Validate Then

                        i = 0
                        ' Uses the same index-to-page mapping as create mode, but calls the
                        ' LoadEdit routines, which fill the pages from the chosen security.
                        If RadioGrpStep1.SelectedIndex = 0 Then
                            'bond
                            LoadEditBondData()
                            LblBndNewCodeStatus.Visible = False
                            Wizard.SelectedPageIndex = 4
                        ElseIf RadioGrpStep1.SelectedIndex = 1 Then
                            'cash
                            LoadCash()
                            LoadEditCashData()
                            Wizard.SelectedPageIndex = 1

                        ElseIf RadioGrpStep1.SelectedIndex = 2 Then
                            'fwd
                            LoadFwd()
                            LoadEditFwdData()
                            Wizard.SelectedPageIndex = 11

                        ElseIf RadioGrpStep1.SelectedIndex = 3 Then
                            'der
                            LoadDer()
                            LoadEditDerData()
                            Wizard.SelectedPageIndex = 8
                        ElseIf RadioGrpStep1.SelectedIndex = 4 Then
                            'eqt
                            LoadEqt()
                            LoadEditEQTData()
                            lblEQTNewCodeStatus.Visible = False
                            Wizard.SelectedPageIndex = 2

                        ElseIf RadioGrpStep1.SelectedIndex = 5 Then
                            'frx
                            LoadFrx()
                            LoadEditFrxData()
                            Wizard.SelectedPageIndex = 10

                        ElseIf RadioGrpStep1.SelectedIndex = 6 Then
                            'IRS
                            LoadIRS()
                            LoadEditIRSData()
                            Wizard.SelectedPageIndex = 12

                        ElseIf RadioGrpStep1.SelectedIndex = 7 Then
                            'LN
                            LoadLN()
                            LoadEditLNData()
                            Wizard.SelectedPageIndex = 15

                        ElseIf RadioGrpStep1.SelectedIndex = 18 Then
                            ' Load property
                            LoadProperty()
                            LoadEditPropertyData()
                            ' Page 13 is reachable from this first page only through edit mode,
                            ' because create mode rejects index 18 above.
                            Wizard.SelectedPageIndex = 13
                        ElseIf RadioGrpStep1.SelectedIndex = 8 Then
                            'UTF
                            LoadUTF()
                            LoadEditUTFData()

                            lblUTFNewCodeStatus.Visible = False
                            Wizard.SelectedPageIndex = 16

                        End If

                    End If

                ElseIf RadioGrpMode.SelectedIndex = 2 Then 'duplicate

                    ' Duplication covers only bond (0), equity (4), cash (1), derivative (3) and
                    ' UTF (8); forward, forex, IRS, LN and index 18 get the message at the Else
                    ' below.
                    If RadioGrpStep1.SelectedIndex = 0 Or RadioGrpStep1.SelectedIndex = 4 Or RadioGrpStep1.SelectedIndex = 1 Or RadioGrpStep1.SelectedIndex = 3 Or RadioGrpStep1.SelectedIndex = 8 Then
                        If dvpMain.Validate Then

                            i = 0

                            ' The duplicate page's status label is reset the same way as the
                            ' create-mode labels before LoadDuplicateSecurity runs.
                            lblDupNewCodeStatus.Visible = True
                            lblDupNewCodeStatus.Appearance.Image = Nothing
                            lblDupNewCodeStatus.Text = ""

                            LoadDuplicateSecurity()


                            Wizard.SelectedPageIndex = 14
                            bDupCase = True    'the variable is needed to turn on because the duplicate will look at other page to load security for eqt/bnd and combobox in PageDuplicate
                            ' Every bNew flag is cleared so that none of the single-type paths
                            ' stays set while bDupCase is on.
                            bNewBond = False
                            bNewEQT = False
                            bNewDer = False
                            bNewCash = False
                            bNewFrx = False
                            bNewFwd = False
                            bNewIRS = False
                            bNewPro = False
                            bNewLN = False
                            bNewUTF = False

                            If RadioGrpStep1.SelectedIndex = 1 Then 'cash
                                Dim oCsh As New dsSDFCash.aaCshSecurityPdfDataTable
                                ' The source cash row supplies the type shown on the duplicate
                                ' page. The code reads row 0 with no row-count check, so an empty
                                ' result raises an exception that goes to the Catch block.
                                oCsh = SDFCashService.GetCshSecurityByStockCode(CmbStockCode.EditValue.ToString) 'the cash data is used to update cbo in duplicate page

                                ' Types CAP and CUR hide cmbDupNewCshCP; any other type shows it.
                                ' This matches the choice of validator on PageDuplicate, where CAP
                                ' and CUR use dvpDupCshExclCP.
                                If oCsh(0).qCshType = "CAP" Or oCsh(0).qCshType = "CUR" Then
                                    cmbDupNewCshCP.Visible = False
                                Else
                                    cmbDupNewCshCP.Visible = True
                                End If

                                cmbDupNewCshType.SetMyValue(oCsh(0).qCshType)
                                ' Cash duplicates show pcDupNewCshCode and disable TxtDupNewCode.
                                ' Every other type reverses both, so the pair is reset on each
                                ' pass whatever the previous choice.
                                pcDupNewCshCode.Visible = True
                                TxtDupNewCode.Enabled = False
                            Else
                                pcDupNewCshCode.Visible = False
                                TxtDupNewCode.Enabled = True
                            End If

                        End If

                    Else

                        MessageBox.Show(MYLanguage.Str_DuplicateFunctionOnlyEQTBndCshDev, MYLanguage.Str_Invalid, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                End If

            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "CashMainPage" Then
                ' Cash is a single page, so passing dvpCash ends the cash path: only bNewCash is
                ' set, and the wizard jumps to page 19.
                If dvpCash.Validate Then
                    i = 0
                    bNewBond = False
                    bNewEQT = False
                    bNewDer = False
                    bNewCash = True
                    bNewFrx = False
                    bNewFwd = False
                    bNewIRS = False
                    bNewPro = False
                    bNewLN = False


                    bDupCase = False
                    bNewUTF = False
                    Wizard.SelectedPageIndex = 19
                End If

            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "EquityP2" Then
                ' EquityP2 is the last equity page; it sets only bNewEQT.
                If dvpEqtP2.Validate Then
                    i = 0
                    bNewCash = False
                    bNewBond = False
                    bNewDer = False
                    bNewEQT = True
                    bNewFrx = False
                    bNewFwd = False
                    bNewIRS = False
                    bNewPro = False
                    bNewLN = False

                    bDupCase = False
                    bNewUTF = False
                    Wizard.SelectedPageIndex = 19
                End If

            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "BondP4" Then
                ' BondP4 is the last bond page; it sets only bNewBond.
                If dvpBndP4.Validate Then
                    i = 0
                    bNewCash = False
                    bNewDer = False
                    bNewEQT = False
                    bNewBond = True
                    bNewFrx = False
                    bNewFwd = False
                    bNewIRS = False
                    bNewPro = False
                    bNewLN = False

                    bDupCase = False
                    bNewUTF = False
                    Wizard.SelectedPageIndex = 19
                End If


            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "EquityMainPage" Then
                ' EquityMainPage, BondMainPage, BondP2 and BondP3 are middle pages: they only
                ' validate, and they set no flag and no page index here.
                If dvpEqtMain.Validate Then
                    i = 0
                End If

            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "BondMainPage" Then
                If dvpBndMain.Validate Then
                    i = 0
                End If
            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "BondP2" Then
                If dvpBndP2.Validate Then
                    ' BondP2 also needs CheckDate to return True after the provider passes.
                    If CBool(CheckDate()) = True Then 'if function returns true means good else error message already pop inside and return false
                        i = 0

                    End If

                End If
            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "BondP3" Then
                If dvpBndP3.Validate Then
                    i = 0
                End If
            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "DerMain" Then
                If dvpDerMain.Validate Then
                    ' The derivative main page additionally needs CheckDCICshCPExist to pass
                    ' before jumping to page 9.
                    If CheckDCICshCPExist() = True Then
                        i = 0
                        Wizard.SelectedPageIndex = 9
                    Else
                        MessageBox.Show(MYLanguage.Str_DCICPValidation, MYLanguage.Hdr_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' On that failure the counterparty combo is emptied and focused, and no
                        ' page index is set, so the user must pick again.
                        CmbDerCPCode.SetMyValue("")


                        CmbDerCPCode.Focus()
                    End If

                End If
            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "DerP2" Then
                ' The flags are cleared before validation. If the derivative validation fails,
                ' bNewDer ends False too, so every bNew flag is off.
                bNewFrx = False
                bNewBond = False
                bNewCash = False
                bNewEQT = False
                bNewFwd = False
                bNewIRS = False
                bNewPro = False
                bNewLN = False
                bDupCase = False
                bNewUTF = False
                ' The derivative type picks which provider validates the page; any type not
                ' listed, including an empty value, falls to dvpDerSP.
                Select Case UCase(CmbDerType.EditValue)
                    Case "DCF"
                        bNewDer = dvpDerCF.Validate
                    Case "DRS"
                        bNewDer = dvpDerRS.Validate
                    Case "DFA"
                        bNewDer = dvpDerFA.Validate
                    Case "DOP"
                        bNewDer = dvpDerOP.Validate
                    Case "DLN"
                        bNewDer = dvpDerLN.Validate
                    Case "DCI"
                        bNewDer = dvpDerDCI.Validate
                    Case Else
                        bNewDer = dvpDerSP.Validate
                End Select
                ' The 50-character stock code limit is enforced only while the current page's
                ' caption equals the localized other-details text. Len of an unset value is 0, so
                ' an empty code passes, and since And does not short-circuit, both sides are
                ' evaluated.
                If Len(txtDerStockCode.EditValue) > 50 And Wizard.SelectedPage.Text = MYLanguage.Str_DevSecOtherDetails Then
                    MsgBox(MYLanguage.Str_DevStockCodeLengthCheck, MsgBoxStyle.Critical, MYLanguage.Str_InvalidStockCodeLength)
                    bNewDer = False
                End If
                ' bNewDer now holds the combined result of the provider and the length check, and
                ' it alone decides the jump to page 19.
                If bNewDer Then
                    i = 0
                    Wizard.SelectedPageIndex = 19
                End If
            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "ForexMain" Then
                ' Forex, like cash, is a single page that ends its path with only bNewFrx set.
                If dvpFrx.Validate Then
                    i = 0
                    bNewBond = False
                    bNewEQT = False
                    bNewDer = False
                    bNewCash = False
                    bNewFrx = True
                    bNewFwd = False
                    bNewIRS = False
                    bNewPro = False
                    bNewLN = False
                    bDupCase = False
                    bNewUTF = False
                    Wizard.SelectedPageIndex = 19
                End If
            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "ForwardMain" Then
                ' Forward is a single page; only bNewFwd is set.
                If dvpFwd.Validate Then
                    i = 0
                    bNewBond = False
                    bNewEQT = False
                    bNewDer = False
                    bNewCash = False
                    bNewFrx = False
                    bNewFwd = True
                    bNewIRS = False
                    bNewPro = False
                    bNewLN = False
                    bDupCase = False
                    bNewUTF = False
                    Wizard.SelectedPageIndex = 19
                End If
            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "IRSMain" Then
                ' IRS is a single page; only bNewIRS is set.
                If dvpIRS.Validate Then
                    i = 0
                    bNewBond = False
                    bNewEQT = False
                    bNewDer = False
                    bNewCash = False
                    bNewFrx = False
                    bNewFwd = False
                    bNewIRS = True
                    bNewPro = False
                    bNewLN = False
                    bDupCase = False
                    bNewUTF = False
                    Wizard.SelectedPageIndex = 19
                End If

            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "PageProperty" Then
                ' The property page, reached only in edit mode, sets bNewPro.
                If dvpProperty.Validate Then
                    i = 0
                    bNewBond = False
                    bNewEQT = False
                    bNewDer = False
                    bNewCash = False
                    bNewFrx = False
                    bNewFwd = False
                    bNewIRS = False
                    bNewPro = True
                    bNewLN = False
                    bDupCase = False
                    bNewUTF = False
                    Wizard.SelectedPageIndex = 19
                End If

            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "PageDuplicate" Then


                ' Cash duplicates need extra checks; every other duplicated type needs only
                ' dvpDuplicate. The duplicate branch on the first page leaves the bNew flags and
                ' bDupCase as it set them.
                If RadioGrpMode.SelectedIndex = 2 And RadioGrpStep1.SelectedIndex = 1 Then

                    If cmbDupNewCshType.EditValue = "CAP" Or cmbDupNewCshType.EditValue = "CUR" Then
                        ' And evaluates every operand, so both providers run and show their errors
                        ' even when the first fails. bCshDupValidate must also be True before the
                        ' jump.
                        If dvpDuplicate.Validate And dvpDupCshExclCP.Validate And bCshDupValidate = True Then
                            i = 0
                            Wizard.SelectedPageIndex = 19

                        End If
                    Else
                        ' For cash types other than CAP and CUR, dvpDupCSH is used instead of
                        ' dvpDupCshExclCP.
                        If dvpDuplicate.Validate And dvpDupCSH.Validate And bCshDupValidate = True Then
                            i = 0
                            Wizard.SelectedPageIndex = 19

                        End If
                    End If

                Else
                    If dvpDuplicate.Validate Then
                        i = 0
                        Wizard.SelectedPageIndex = 19
                    End If
                End If

            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "LinkedNoteMain" Then
                ' Linked note is a single page; only bNewLN is set.
                If dvpLinkedNote.Validate Then
                    i = 0
                    bNewBond = False
                    bNewEQT = False
                    bNewDer = False
                    bNewCash = False
                    bNewFrx = False
                    bNewFwd = False
                    bNewIRS = False
                    bNewPro = False
                    bNewLN = True
                    bDupCase = False
                    bNewUTF = False
                    Wizard.SelectedPageIndex = 19
                End If
            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "UTFSec" Then
                ' UTFSec and UTFMain are middle UTF pages that only validate.
                If dvpUTF.Validate Then
                    i = 0

                End If
            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "UTFMain" Then
                If dvpUTFP1.Validate Then
                    i = 0

                End If

            ElseIf CType(e.Page, DevExpress.XtraWizard.WizardPage).Name = "UTFP2" Then
                ' UTFP2 is the last UTF page; it sets only bNewUTF and jumps to page 19.
                If dvpUTFP2.Validate Then
                    i = 0
                    bNewCash = False
                    bNewBond = False
                    bNewDer = False
                    bNewEQT = False
                    bNewFrx = False
                    bNewFwd = False
                    bNewIRS = False
                    bNewPro = False
                    bNewLN = False
                    bDupCase = False
                    bNewUTF = True
                    Wizard.SelectedPageIndex = 19
                End If
            Else

                ' Any page not named above sets i to 0 with no validation.
                i = 0
            End If

        Catch Ex As Exception
            ' The exception is rethrown with Throw, which keeps the original stack trace, only
            ' when the PresentationPolicy handler returns True; otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(Ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub
#End Region

End Class
