' Loads and prepares the agent maintenance form. Load picks one of three paths from m_Code and
' m_Mode, fills the header controls from the agent record, and binds the license, lending,
' other-code, special-rate and asset-class grids to service results. The license and lending
' tables are kept in the DTLicense and DTLending fields because the agency-code handler later
' reads them to recompute which asset classes are eligible. That handler also needs the Eligible
' column that Load adds to the asset-class table. Init sets defaults for a blank form, and the
' other handlers keep dependent controls in step with the fields they follow.
Imports FendarenMultilingual.TextResources
Imports FendarenServiceRef
Imports FendarenCommonLib
Imports DevExpress.XtraEditors
Imports FendarenControls.TextBoxEx
Imports FendarenControls

Partial Public Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs when the form loads. An empty m_Code only fills the grids. An empty m_Mode shows an
    ''' existing agent with its code locked. Any other mode copies most of the agent's fields but
    ''' starts the license, lending, other-code and special-rate grids empty. A service failure in
    ''' any path goes to the presentation exception policy, which decides whether to rethrow.
    ''' </summary>
    Private Sub FormAgent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            ' With no agent code, each grid is fetched with the empty code, so it binds to
            ' whatever the service returns for that key rather than to a loaded agent.
            If m_Code = "" Then

                ' DTLicense and DTLending are kept as fields, not locals, because
                ' CmbAgencyCode_LostFocus reads them later to rebuild the Eligible flags.
                DTLicense = FendarenServices.SDFCPService.GetAgentLicenseInfo(m_Code)
                gcAgentLicense.DataSource = DTLicense
                gvAgentLicense.BestFitColumns()

                DTLending = FendarenServices.SDFCPService.GetAgentLendingTagging(m_Code)
                gcAgentLending.DataSource = DTLending
                gvAgentLending.BestFitColumns()

                DTOtherCode = FendarenServices.SDFCPService.GetAgentOtherCode(m_Code)
                gcAgentOthCode.DataSource = DTOtherCode
                gvAgentOthCode.BestFitColumns()

                DTSpecialRate = FendarenServices.SDFCPService.GetAgentNotAccountCAT(m_Code, "ALL")
                gcSpecialRate.DataSource = DTSpecialRate
                gvSpecialRate.BestFitColumns()

                ' The New table is replaced at once by the service result; only the returned
                ' instance is bound.
                Dim ds As New FendarenServiceRef.RS_SDFCP.DsProAgyBo.spGetAgentAssetClassByAgentDataTable

                ds = FendarenServices.SDFCPService.GetAgentAssetClassByAgentView(m_Code)

                If ds.Rows.Count >= 0 Then
                    ' Eligible is added on the client side, so it exists only in this bound copy.
                    ' CmbAgencyCode_LostFocus writes to this column and needs it to be present.
                    ds.Columns.Add("Eligible", GetType(Boolean))

                    Dim i As Integer = 0

                    For i = 0 To ds.Rows.Count - 1 Step 1
                        ' A row is marked eligible only when VetoFlag is exactly 1. For example, a
                        ' VetoFlag of 0 or 2 gives False.
                        ds(i)("Eligible") = IIf(ds(i).VetoFlag = 1, True, False)
                    Next
                    gcAgtProduct.DataSource = ds
                    gvAgtProduct.BestFitColumns()
                End If

            ElseIf m_Mode = "" Then
                ' This path shows an existing agent, so the code box is filled from m_Code and
                ' locked against editing.
                TxtCode.Enabled = False

                TxtCode.Text = m_Code

                Dim ds As New RS_SDFCP.DsProAgyBo._AgentSdfDataTable

                ds = FendarenServices.SDFCPService.GetAgentData(m_Code)

                ' Controls are filled only when the service returns at least one row, and only row
                ' 0 is used. With no rows, the controls keep their current values and no grid is
                ' bound.
                If ds.Rows.Count > 0 Then
                    CmbAgentCom.SetMyValue(ds(0).qAgentComCategory)
                    cmbAgentType.SetMyValue(ds(0).qAgentType)
                    CmbAccessAgent.SetMyValue(ds(0).qAccessAgent)
                    ' The agent group is set before the upline and recruiter.
                    ' CmbAgentGroup_EditValueChanged clears those two controls, so setting them
                    ' afterwards keeps the loaded values in place.
                    CmbAgentGroup.SetMyValue(ds(0).qAgentGroup)
                    CmbAgencyCode.SetMyValue(ds(0).qAgencyCode)
                    CmbSalutation.EditValue = ds(0).Salutation
                    TxtAgentName.Text = ds(0).AgentName
                    dtStartDate.DateTime = ds(0).StartDate
                    dtpTerminationDate.DateTime = ds(0).TerminationDate
                    cmbStatus.SetMyValue(ds(0).Status)
                    TxtIncorNo.Text = ds(0).IncorporationNo
                    cmbLeader.EditValue = ds(0).Leader
                    txtIndTINNo.Text = ds(0).IndTINNo
                    txtCompTINNo.Text = ds(0).CompTINNo
                    TxtConPerson.Text = ds(0).ContactPerson
                    TxtDesignation.Text = ds(0).Designation
                    TxtIC.Text = ds(0).ICNumber
                    TxtTel.Text = ds(0).Tel
                    TxtMobile.Text = ds(0).Mobile
                    TxtEmail.Text = ds(0).Email
                    TxtSecConPerson.Text = ds(0).SecContactPerson
                    TxtSecDesignation.Text = ds(0).SecDesignation
                    TxtSecIC.Text = ds(0).SecICNumber
                    TxtSecTel.Text = ds(0).SecTel
                    TxtSecMobile.Text = ds(0).SecMobile
                    TxtSecEmail.Text = ds(0).SecEmail
                    TxtAddress.Text = ds(0).Address
                    TxtMailAddress.Text = ds(0).MailAddress
                    CmbRecruiter.Text = ds(0).Recruiter
                    CmbUpline.SetMyValue(ds(0).Upline)
                    cmbRank.SetMyValue(ds(0).Rank)
                    ' IIf yields 1 or 0, which converts to True or False when assigned to Checked.
                    ChkTrailerFlag.Checked = IIf(ds(0).TrailerFlag, 1, 0)
                    cmbPaymentFlag.SetMyValue(ds(0).SuspendPaymentFlag)
                    ChkWithholdingTax.Checked = IIf(ds(0).WithholdingTaxFlag, 1, 0)
                    CmbBankAccount.SetMyValue(ds(0).BankAccount1)
                    CmbBankAccount1.SetMyValue(ds(0).BankAccount2)
                    TxtGSTNumber.Text = ds(0).GSTRegNo
                    DtGSTRegDate.DateTime = ds(0).GSTRegDate
                    TxtCrSettLag.Text = ds(0).CrSettlementLag
                    cmbSubAgentType.SetMyValue(ds(0).SubAgentType)
                    CmbCompanyID.SetMyValue(ds(0).qCompanyID)
                    cmbFXSource.EditValue = ds(0).FXSource
                    cmbBranchCode.SetMyValue(ds(0).qBranchCode)

                    ' The referral type is enabled only for REFERRAL agents. Its value is set on
                    ' the next line, after the agent type, so the reset to N/A in
                    ' cmbAgentType_EditValueChanged does not overwrite the loaded value.
                    If ds(0).qAgentType = "REFERRAL" Then cmbReferralType.Enabled = True
                    cmbReferralType.SetMyValue(ds(0).ReferralType)

                    TxtFax.Text = ds(0).Fax
                    dtDOB.DateTime = ds(0).DOB
                    If ds(0).Race = "M" Then
                        cmbRace.SelectedIndex = 0
                    ElseIf ds(0).Race = "C" Then
                        cmbRace.SelectedIndex = 1
                    ElseIf ds(0).Race = "I" Then
                        cmbRace.SelectedIndex = 2
                    Else
                        cmbRace.SelectedIndex = 3
                    End If
                    ChkBumi.Checked = ds(0).Bumi
                    cmbSex.EditValue = ds(0).Sex
                    TxtAddress2.Text = ds(0).Address2
                    ' In this path the address combos are set through SetMyValue. The copy path
                    ' below assigns their Text directly instead.
                    CmbAddress3.SetMyValue(ds(0).Address3)
                    CmbAddress4.SetMyValue(ds(0).Address4)
                    CmbAddress5.SetMyValue(ds(0).Address5)
                    TxtMailAddress2.Text = ds(0).MailAddress2
                    CmbMailAddress3.SetMyValue(ds(0).MailAddress3)
                    CmbMailAddress4.SetMyValue(ds(0).MailAddress4)
                    CmbMailAddress5.SetMyValue(ds(0).MailAddress5)
                    TxtEmployerName.Text = ds(0).EmployerName
                    TxtEmpBusAdd.Text = ds(0).EmployerBusinessAddress
                    TxtEmpBusAdd2.Text = ds(0).EmployerBusinessAddress2
                    TxtEmpBusAdd3.Text = ds(0).EmployerBusinessAddress3
                    TxtEmpBusAdd4.Text = ds(0).EmployerBusinessAddress4
                    TxtEmpContact.Text = ds(0).EmployerContact

                    ' The four grids are loaded for the same agent code only after the header
                    ' fields are filled, and only when the agent record exists.
                    DTLicense = FendarenServices.SDFCPService.GetAgentLicenseInfo(m_Code)
                    gcAgentLicense.DataSource = DTLicense
                    gvAgentLicense.BestFitColumns()

                    DTLending = FendarenServices.SDFCPService.GetAgentLendingTagging(m_Code)
                    gcAgentLending.DataSource = DTLending
                    gvAgentLending.BestFitColumns()

                    DTOtherCode = FendarenServices.SDFCPService.GetAgentOtherCode(m_Code)
                    gcAgentOthCode.DataSource = DTOtherCode
                    gvAgentOthCode.BestFitColumns()

                    DTSpecialRate = FendarenServices.SDFCPService.GetAgentNotAccountCAT(m_Code, "ALL")
                    gcSpecialRate.DataSource = DTSpecialRate
                    gvSpecialRate.BestFitColumns()

                    Dim ds1 As New FendarenServiceRef.RS_SDFCP.DsProAgyBo.spGetAgentAssetClassByAgentDataTable

                    ds1 = FendarenServices.SDFCPService.GetAgentAssetClassByAgentView(m_Code)

                    ' Same Eligible derivation as in the empty-code path: True only where VetoFlag
                    ' equals 1.
                    If ds1.Rows.Count >= 0 Then
                        ds1.Columns.Add("Eligible", GetType(Boolean))

                        Dim i As Integer = 0

                        For i = 0 To ds1.Rows.Count - 1 Step 1
                            ds1(i)("Eligible") = IIf(ds1(i).VetoFlag = 1, True, False)
                        Next
                        gcAgtProduct.DataSource = ds1
                        gvAgtProduct.BestFitColumns()
                    End If


                End If

            Else

                ' Copy path: the header is taken from the agent m_Code, but TxtCode, CmbSalutation
                ' and TxtAgentName are not filled and the code box stays editable.
                Dim ds As New RS_SDFCP.DsProAgyBo._AgentSdfDataTable

                ds = FendarenServices.SDFCPService.GetAgentData(m_Code)

                If ds.Rows.Count > 0 Then
                    CmbAgentCom.SetMyValue(ds(0).qAgentComCategory)
                    cmbAgentType.SetMyValue(ds(0).qAgentType)
                    CmbAccessAgent.SetMyValue(ds(0).qAccessAgent)
                    CmbAgentGroup.SetMyValue(ds(0).qAgentGroup)
                    CmbAgencyCode.SetMyValue(ds(0).qAgencyCode)
                    dtStartDate.DateTime = ds(0).StartDate
                    dtpTerminationDate.DateTime = ds(0).TerminationDate
                    cmbStatus.SetMyValue(ds(0).Status)
                    TxtIncorNo.Text = ds(0).IncorporationNo
                    cmbLeader.EditValue = ds(0).Leader
                    txtIndTINNo.Text = ds(0).IndTINNo
                    txtCompTINNo.Text = ds(0).CompTINNo
                    TxtConPerson.Text = ds(0).ContactPerson
                    TxtDesignation.Text = ds(0).Designation
                    TxtIC.Text = ds(0).ICNumber
                    TxtTel.Text = ds(0).Tel
                    TxtMobile.Text = ds(0).Mobile
                    TxtEmail.Text = ds(0).Email
                    TxtSecConPerson.Text = ds(0).SecContactPerson
                    TxtSecDesignation.Text = ds(0).SecDesignation
                    TxtSecIC.Text = ds(0).SecICNumber
                    TxtSecTel.Text = ds(0).SecTel
                    TxtSecMobile.Text = ds(0).SecMobile
                    TxtSecEmail.Text = ds(0).SecEmail
                    TxtAddress.Text = ds(0).Address
                    TxtMailAddress.Text = ds(0).MailAddress
                    CmbRecruiter.Text = ds(0).Recruiter
                    CmbUpline.SetMyValue(ds(0).Upline)
                    cmbRank.SetMyValue(ds(0).Rank)
                    ChkTrailerFlag.Checked = IIf(ds(0).TrailerFlag, 1, 0)
                    cmbPaymentFlag.SetMyValue(ds(0).SuspendPaymentFlag)
                    ChkWithholdingTax.Checked = IIf(ds(0).WithholdingTaxFlag, 1, 0)

                    CmbBankAccount.SetMyValue(ds(0).BankAccount1)
                    CmbBankAccount1.SetMyValue(ds(0).BankAccount2)
                    TxtGSTNumber.Text = ds(0).GSTRegNo
                    DtGSTRegDate.DateTime = ds(0).GSTRegDate
                    TxtCrSettLag.Text = ds(0).CrSettlementLag
                    cmbSubAgentType.SetMyValue(ds(0).SubAgentType)
                    CmbCompanyID.SetMyValue(ds(0).qCompanyID)
                    cmbFXSource.EditValue = ds(0).FXSource
                    cmbBranchCode.SetMyValue(ds(0).qBranchCode)
                    If ds(0).qAgentType = "REFERRAL" Then cmbReferralType.Enabled = True
                    cmbReferralType.SetMyValue(ds(0).ReferralType)

                    TxtFax.Text = ds(0).Fax
                    dtDOB.DateTime = ds(0).DOB
                    If ds(0).Race = "M" Then
                        cmbRace.SelectedIndex = 0
                    ElseIf ds(0).Race = "C" Then
                        cmbRace.SelectedIndex = 1
                    ElseIf ds(0).Race = "I" Then
                        cmbRace.SelectedIndex = 2
                    Else
                        cmbRace.SelectedIndex = 3
                    End If
                    ChkBumi.Checked = ds(0).Bumi
                    cmbSex.EditValue = ds(0).Sex
                    TxtAddress2.Text = ds(0).Address2
                    ' These combos get their text directly, unlike the edit path, which uses
                    ' SetMyValue for the same fields.
                    CmbAddress3.Text = ds(0).Address3
                    CmbAddress4.Text = ds(0).Address4
                    CmbAddress5.Text = ds(0).Address5
                    TxtMailAddress2.Text = ds(0).MailAddress2
                    CmbMailAddress3.Text = ds(0).MailAddress3
                    CmbMailAddress4.Text = ds(0).MailAddress4
                    CmbMailAddress5.Text = ds(0).MailAddress5
                    TxtEmployerName.Text = ds(0).EmployerName
                    TxtEmpBusAdd.Text = ds(0).EmployerBusinessAddress
                    TxtEmpBusAdd2.Text = ds(0).EmployerBusinessAddress2
                    TxtEmpBusAdd3.Text = ds(0).EmployerBusinessAddress3
                    TxtEmpBusAdd4.Text = ds(0).EmployerBusinessAddress4
                    TxtEmpContact.Text = ds(0).EmployerContact


                    ' The four detail grids are fetched with an empty code, so nothing is carried
                    ' over from the source agent's licenses, lending tags, other codes or special
                    ' rates.
                    DTLicense = FendarenServices.SDFCPService.GetAgentLicenseInfo("")
                    gcAgentLicense.DataSource = DTLicense
                    gvAgentLicense.BestFitColumns()

                    DTLending = FendarenServices.SDFCPService.GetAgentLendingTagging("")
                    gcAgentLending.DataSource = DTLending
                    gvAgentLending.BestFitColumns()

                    DTOtherCode = FendarenServices.SDFCPService.GetAgentOtherCode("")
                    gcAgentOthCode.DataSource = DTOtherCode
                    gvAgentOthCode.BestFitColumns()

                    DTSpecialRate = FendarenServices.SDFCPService.GetAgentNotAccountCAT("", "ALL")
                    gcSpecialRate.DataSource = DTSpecialRate
                    gvSpecialRate.BestFitColumns()

                    Dim ds1 As New FendarenServiceRef.RS_SDFCP.DsProAgyBo.spGetAgentAssetClassByAgentDataTable

                    ' The asset-class grid, unlike the four above, is still loaded for m_Code, so
                    ' the source agent's VetoFlag values set the initial Eligible flags.
                    ds1 = FendarenServices.SDFCPService.GetAgentAssetClassByAgentView(m_Code)

                    If ds1.Rows.Count >= 0 Then
                        ds1.Columns.Add("Eligible", GetType(Boolean))

                        Dim i As Integer = 0

                        For i = 0 To ds1.Rows.Count - 1 Step 1
                            ds1(i)("Eligible") = IIf(ds1(i).VetoFlag = 1, True, False)
                        Next
                        gcAgtProduct.DataSource = ds1
                        gvAgtProduct.BestFitColumns()
                    End If


                End If

            End If
        Catch ex As Exception
            ' Every handler in this class uses this pattern: the policy decides whether the
            ' exception is rethrown or swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try


    End Sub
    ''' <summary>
    ''' Puts default values into a blank form: far-future GST and termination dates, the business
    ''' date as the start date, hidden incorporation and access-agent fields, a disabled referral
    ''' type set to N/A, and N/A in every secondary-contact box.
    ''' </summary>
    Private Sub Init()
        Try

            DtGSTRegDate.EditValue = CDate("01-JAN-3000")
            dtStartDate.EditValue = g_dtBizDate
            dtpTerminationDate.EditValue = CDate("01-JAN-3000")

            ' The sharing-rate grid column is hidden in all cases.
            gccSharingRate.Visible = False

            LblIncNo.Visible = False
            TxtIncorNo.Visible = False
            TxtIncorNo.Text = ""


            LblReferralType.Visible = True
            cmbReferralType.Visible = True
            ' The referral type stays visible but disabled until cmbAgentType_EditValueChanged
            ' sees REFERRAL.
            cmbReferralType.Enabled = False
            cmbReferralType.SetMyValue("N/A")


            TxtSecConPerson.Text = "N/A"
            TxtSecDesignation.Text = "N/A"
            TxtSecIC.Text = "N/A"
            TxtSecTel.Text = "N/A"
            TxtSecMobile.Text = "N/A"
            TxtSecEmail.Text = "N/A"

            ' XtraTabPage8 is hidden only for the UK and UA company IDs and stays as designed for
            ' all others.
            If dtCompanyID = "UK" Or dtCompanyID = "UA" Then
                XtraTabPage8.PageVisible = False
            End If

            LblAccessAgent.Visible = False
            CmbAccessAgent.Visible = False
            CmbAccessAgent.SetMyValue("N/A")

            ' The FX source combo starts at the value 1.
            cmbFXSource.EditValue = 1
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the Eligible flags on the asset-class grid each time the agency code loses focus.
    ''' The agency-dependent combos are also cleared, so the user must pick them again for the new
    ''' agency. It needs DTLicense, DTLending and a bound grid with an Eligible column, all of which
    ''' Load sets up.
    ''' </summary>
    Private Sub CmbAgencyCode_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAgencyCode.LostFocus
        Try

            CmbAgentCom.SetMyValue("")
            CmbAgentGroup.SetMyValue("")
            cmbBranchCode.SetMyValue("")

            ' The cast to DataTable keeps a reference to the bound table, so the changes below act
            ' on the rows the grid already shows.
            Dim oAssetClass As DataTable = gcAgtProduct.DataSource
            Dim i As Integer = 0

            ' Every flag is cleared first, so only classes justified by the current agency's rules
            ' end up True.
            For i = 0 To oAssetClass.Rows.Count - 1 Step 1
                oAssetClass(i)("Eligible") = False
            Next

            Dim ii As Integer = 0
            ' For each license the agent holds, two lookups are made in _AgentLicenseAssetSdf for
            ' that license type and agency. The first returns the pipe-separated asset classes the
            ' license grants. The second returns the pipe-separated license types that must also
            ' be held.
            For ii = 0 To DTLicense.Rows.Count - 1 Step 1
                ' Single quotes in the agency code are doubled because the value is placed inside
                ' a quoted SQL fragment. Appending "" turns a null EditValue into an empty string.
                Dim LicseType As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType", DTLicense(ii).LicenseType, "AND qAgencyCode = '" & Replace(CmbAgencyCode.EditValue & "", "'", "''") & "'")
                Dim LicseType2 As String = FendarenServices.UtilityService.GetDesc("LicenseType2", "_AgentLicenseAssetSdf", "LicenseType", DTLicense(ii).LicenseType, "AND qAgencyCode = '" & Replace(CmbAgencyCode.EditValue & "", "'", "''") & "'")
                ' An empty or "0" lookup means the license grants no asset class for this agency,
                ' so the row is skipped.
                If Not (LicseType = "" Or LicseType = "0") Then
                    Dim tLicenseType() As String
                    Dim tLicenseType2() As String

                    tLicenseType = LicseType.Split("|")
                    tLicenseType2 = LicseType2.Split("|")

                    Dim LicenseFlag As Boolean, LendingFlag As Boolean
                    LicenseFlag = False
                    LendingFlag = False

                    ' With no second requirement, the license alone grants its classes. Otherwise
                    ' at least one listed type must appear among the agent's licenses or lending
                    ' tags. For example, a second requirement of "L1|L2" passes if any license or
                    ' lending row has type L2.
                    If LicseType2 = "" Then
                        LicenseFlag = True
                        LendingFlag = True

                    Else

                        For aa As Integer = 0 To tLicenseType2.Length - 1 Step 1
                            For ss As Integer = 0 To DTLicense.Rows.Count - 1 Step 1
                                If DTLicense(ss).LicenseType = tLicenseType2(aa) Then
                                    LicenseFlag = True
                                End If
                            Next
                            For ll As Integer = 0 To DTLending.Rows.Count - 1 Step 1
                                If DTLending(ll).LicenseType = tLicenseType2(aa) Then
                                    LendingFlag = True
                                End If
                            Next
                        Next
                    End If

                    ' Each granted class is matched against qCommAssetClass. For example, a lookup
                    ' of "EQ|FI" sets Eligible on every row whose class is EQ or FI. Flags are
                    ' only ever set to True here, so classes granted by several licenses stay
                    ' eligible.
                    If LicenseFlag Or LendingFlag Then
                        For x As Integer = 0 To tLicenseType.Length - 1 Step 1
                            For r As Integer = 0 To oAssetClass.Rows.Count - 1 Step 1
                                If oAssetClass(r)("qCommAssetClass") = tLicenseType(x) Then
                                    oAssetClass(r)("Eligible") = True
                                End If
                            Next
                        Next
                    End If
                End If
            Next

            ' The same rules are applied to each lending tag's license type. A class can therefore
            ' become eligible through either a held license or a lending tag.
            Dim iii As Integer = 0
            For iii = 0 To DTLending.Rows.Count - 1 Step 1
                Dim LicseType As String = FendarenServices.UtilityService.GetDesc("qComAssetClass", "_AgentLicenseAssetSdf", "LicenseType", DTLending(iii).LicenseType, "AND qAgencyCode = '" & Replace(CmbAgencyCode.EditValue & "", "'", "''") & "'")
                Dim LicseType2 As String = FendarenServices.UtilityService.GetDesc("LicenseType2", "_AgentLicenseAssetSdf", "LicenseType", DTLending(iii).LicenseType, "AND qAgencyCode = '" & Replace(CmbAgencyCode.EditValue & "", "'", "''") & "'")
                If Not (LicseType = "" Or LicseType = "0") Then
                    Dim tLicenseType() As String
                    Dim tLicenseType2() As String

                    tLicenseType = LicseType.Split("|")
                    tLicenseType2 = LicseType2.Split("|")

                    Dim LicenseFlag As Boolean, LendingFlag As Boolean
                    LicenseFlag = False
                    LendingFlag = False

                    If LicseType2 = "" Then
                        LicenseFlag = True
                        LendingFlag = True
                    Else
                        For aa As Integer = 0 To tLicenseType2.Length - 1 Step 1
                            For ll As Integer = 0 To DTLending.Rows.Count - 1 Step 1
                                If DTLending(ll).LicenseType = tLicenseType2(aa) Then
                                    LendingFlag = True
                                End If
                            Next
                            For ss As Integer = 0 To DTLicense.Rows.Count - 1 Step 1
                                If DTLicense(ss).LicenseType = tLicenseType2(aa) Then
                                    LicenseFlag = True
                                End If
                            Next
                        Next
                    End If

                    If LicenseFlag Or LendingFlag Then
                        For x As Integer = 0 To tLicenseType.Length - 1 Step 1
                            For r As Integer = 0 To oAssetClass.Rows.Count - 1 Step 1
                                If oAssetClass(r)("qCommAssetClass") = tLicenseType(x) Then
                                    oAssetClass(r)("Eligible") = True
                                End If
                            Next
                        Next
                    End If
                End If
            Next

            ' Rebinding the same table makes the grid show the updated flags.
            gcAgtProduct.DataSource = oAssetClass
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A new agent group clears the upline and recruiter, since earlier choices may not fit the new
    ''' group.
    ''' </summary>
    Private Sub CmbAgentGroup_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAgentGroup.EditValueChanged
        Try
            CmbUpline.SetMyValue("")
            CmbRecruiter.Text = ""

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only REFERRAL agents can pick a referral type. For any other type the combo is disabled and
    ''' reset to N/A, so no stale referral type is kept.
    ''' </summary>
    Private Sub cmbAgentType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAgentType.EditValueChanged
        Try


            If cmbAgentType.EditValue = "REFERRAL" Then
                cmbReferralType.Enabled = True
            Else
                cmbReferralType.Enabled = False
                cmbReferralType.SetMyValue("N/A")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills the date of birth from the first six characters of a 14-character IC number that
    ''' contains a dash. Those characters are read as two digits each for year, month and day.
    ''' Non-digit text or an impossible month or day raises an exception, which goes to the
    ''' presentation policy.
    ''' </summary>
    Private Sub txtIC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIC.TextChanged
        Try

            Dim vCurYear As Integer = Year(g_dtBizDate)
            If TxtIC.Text.Contains("-") And Len(TxtIC.Text) = 14 Then
                Dim vYY As Integer = Strings.Left(TxtIC.Text, 2)
                Dim vMM As Integer = Mid(TxtIC.Text, 3, 2)
                Dim vDD As Integer = Mid(TxtIC.Text, 5, 2)
                ' The two-digit year is placed in the 1900s when the same year in the 2000s would
                ' be the business year or later; otherwise it goes in the 2000s. For example, with
                ' a business year of 2030, 85 gives 1985 and 05 gives 2005.
                If vYY + 2000 >= vCurYear Then
                    dtDOB.DateTime = New Date(1900 + vYY, vMM, vDD)
                Else
                    dtDOB.DateTime = New Date(2000 + vYY, vMM, vDD)
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
