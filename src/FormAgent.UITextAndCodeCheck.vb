' Localizes the agent reference form and guards the agent code field. ApplyUIText reads caption
' and tooltip strings from the language object MainMdl.MYLanguage and pushes them onto the form
' title, labels, check boxes, save button and input editors. A few captions and tooltips are
' filled with fixed English text instead of language entries. TxtCode_Validating runs when focus
' leaves the code box and blocks leaving it while the text has leading or trailing whitespace. The
' two members share no state, and ApplyUIText depends only on the designer controls already
' existing.
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Partial Public Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Assigns captions and SuperTips by plain overwrite, so calling it again re-applies whatever
    ''' strings MYLanguage holds at that moment. It dereferences each control directly, so it must
    ''' run after the designer has created them or it raises a NullReferenceException.
    ''' </summary>
    Private Sub ApplyUIText()
        ' Inside the With block every leading-dot member below is a property of
        ' MainMdl.MYLanguage; plain string literals bypass it.
        With MainMdl.MYLanguage
            Me.Text = .Hdr_AgentRefSdf
            LblTitle.Text = .Hdr_AgentRefSdf
            LblCode.Text = .Lbl_AgentCodeRef
            LblAccessAgent.Text = .Lbl_AgentAccessCode
            LblAgentName.Text = .Lbl_AgentNameRef
            LblAgencyCode.Text = .Lbl_AgencyCode
            ' The commission category and group captions are literals, so they stay English
            ' whatever language is loaded.
            LblAgentComCat.Text = "Agent Comm. Category:"
            LblAgentGroup.Text = "Agent Group Name:"
            LblAgentType.Text = .Lbl_AgentType
            LblSubAgentType.Text = .Lbl_SubAgentType
            LblStartDate.Text = .Lbl_StartDate
            ' The termination date caption is fixed text, as are the bank account, city, state and
            ' country captions further down.
            lblTerminationDate.Text = "Termination Date:"
            LblStatus.Text = .Lbl_Status
            LblTrailerFlag.Text = .Lbl_TrailerFlag
            LblSuspendPaymentFlag.Text = .Lbl_SuspendPaymentFlag
            LblWithholdingTaxFlag.Text = .Lbl_WithholdingTaxFlag
            LblGSTRegNo.Text = .Lbl_GSTRegNo
            LblGSTRegDate.Text = .Lbl_GSTRegDate
            LBLRecruiter.Text = .Lbl_Recruiter
            LblUpline.Text = .Lbl_Upline
            LblRank.Text = .Lbl_Rank
            ' The residential address label reads Lbl_ResAddress, while the mailing block below
            ' has its own entries for its second and later lines.
            LblAddress.Text = .Lbl_ResAddress
            LblMailAddress.Text = .Lbl_MailingAddress
            ' The primary contact label uses the preferred-name text, while the secondary contact
            ' at LblSecContactPerson uses Lbl_ContactPerson. Designation, IC, telephone, mobile
            ' and email reuse the same entries for both contacts.
            LblContactPerson.Text = .Lbl_PreferredName
            LblDesignation.Text = .Lbl_Designation
            LblICNo.Text = .Lbl_ICNumber
            LblTel.Text = .Lbl_Telephone
            LblMobile.Text = .Lbl_Mobile
            LblEmail.Text = .Lbl_Email
            LblSecContactPerson.Text = .Lbl_ContactPerson
            LblSecDesignation.Text = .Lbl_Designation
            LblSecICNo.Text = .Lbl_ICNumber
            LblSecTel.Text = .Lbl_Telephone
            LblSecMobile.Text = .Lbl_Mobile
            LblSecEmail.Text = .Lbl_Email
            LblIncNo.Text = .LblIncorporationNo
            LblLeader.Text = .LblLeader
            LblIndTINNo.Text = .LblIndTINNo
            LblCompTINNo.Text = .LblCompTINNo
            LblBankAccNo1.Text = "Individual Bank Account :"
            LblBankAccNo2.Text = "Corporate Bank Account :"
            LblCrSettLag.Text = .Lbl_CrSettLag
            LblCompanyID.Text = .Lbl_CompanyId
            LblFXSource.Text = .Lbl_FXSource
            LblBranchCode.Text = .Lbl_BranchCode
            LblReferralType.Text = .Lbl_ReferralType
            LblFax.Text = .Lbl_Fax
            LblDOB.Text = .Lbl_DOB
            LblRace.Text = .Lbl_Race
            LblBumi.Text = .Lbl_Bumi
            LblSex.Text = .Lbl_Sex
            LblAddress2.Text = .Lbl_Address2
            ' Address lines three to five are captioned City, State and Country, and their editors
            ' are combo boxes (CmbAddress3 to CmbAddress5), unlike the text boxes for lines one
            ' and two.
            LblAddress3.Text = "City:"
            LblAddress4.Text = "State:"
            LblAddress5.Text = "Country:"
            LblEmployerName.Text = .Lbl_EmployerName1
            LblEmployerBusAddress.Text = .Lbl_EmployerBusinessAddress
            LblEmployerBusAddress2.Text = .Lbl_EmployerBusinessAddress2
            LblEmployerBusAddress3.Text = .Lbl_EmployerBusinessAddress3
            LblEmployerBusAddress4.Text = .Lbl_EmployerBusinessAddress4
            LblMailAddress2.Text = .Lbl_MailAddress2
            LblMailAddress3.Text = "Mailing City:"
            LblMailAddress4.Text = "Mailing State:"
            LblMailAddress5.Text = "Mailing Country:"
            ' Check box captions come from Str_ entries rather than Lbl_ entries.
            chkUpAgtCode.Text = .Str_SetCurrentAgent
            ChkMailAddress.Text = .Str_SameAsResAdd
            ChkTrailerFlag.Text = .Str_ReceiveTrailer
            ChkWithholdingTax.Text = .Str_WithholdTax
            BtnSave.Text = .Btn_Save

            '------------------------------------------------------------
            ' Tool Tips
            '------------------------------------------------------------
            TxtCode.SuperTip = ModClientUtility.GetSuperTips(.Stt_AgentCodeRef, .Stc_AgentCodeEnterRef)
            ' Unqualified GetSuperTips is called here with literal text, so this tooltip and the
            ' other literal ones stay in English. The rest pass an Stt_ entry first and the
            ' matching Stc_ entry second, both from the language object.
            CmbSalutation.SuperTip = GetSuperTips("Salutation", "Please Select Salutation if Applicable")
            TxtAgentName.SuperTip = ModClientUtility.GetSuperTips(.Stt_AgentNameRef, .Stc_AgentNameRef)
            CmbAgencyCode.SuperTip = ModClientUtility.GetSuperTips(.Stt_AgencyCode, .Stc_AgencyCode)
            CmbAgentCom.SuperTip = GetSuperTips("Agent Commission Category", "Please Select Agent Commission Category")
            CmbAgentGroup.SuperTip = GetSuperTips("Agent Group Name", "Please Select Agent Group Name")
            cmbAgentType.SuperTip = ModClientUtility.GetSuperTips(.Stt_AgentType, .Stc_AgentType)
            CmbAccessAgent.SuperTip = ModClientUtility.GetSuperTips(.Stt_AccessAgent, .Stc_AccessAgent)
            cmbSubAgentType.SuperTip = ModClientUtility.GetSuperTips(.Stt_SubAgentType, .Stc_SubAgentType)
            dtStartDate.SuperTip = ModClientUtility.GetSuperTips(.Stt_AgentStartDate, .Stc_AgentStartDate)
            dtpTerminationDate.SuperTip = GetSuperTips("Termination Date", "Please Enter Termination Date")
            cmbStatus.SuperTip = ModClientUtility.GetSuperTips(.Stt_AgentStatus, .Stc_AgentStatus)
            ChkTrailerFlag.SuperTip = ModClientUtility.GetSuperTips(.Stt_TrailerFlag, .Stc_CheckTrailerFlag)
            cmbPaymentFlag.SuperTip = ModClientUtility.GetSuperTips(.Stt_PaymentFlag, .Stc_PaymentFlag)
            ChkWithholdingTax.SuperTip = ModClientUtility.GetSuperTips(.Stt_WithholdingTaxFlag, .Stc_CheckWithholdingTaxFlag)
            TxtGSTNumber.SuperTip = ModClientUtility.GetSuperTips(.Stt_GSTRegNo, .Stc_GSTRegNo)
            DtGSTRegDate.SuperTip = ModClientUtility.GetSuperTips(.Stt_GSTRegDate, .Stc_GSTRegDate)
            CmbRecruiter.SuperTip = ModClientUtility.GetSuperTips(.Stt_AGRecruiter, .Stc_AGRecruiter)
            CmbUpline.SuperTip = ModClientUtility.GetSuperTips(.Stt_AGUpline, .Stc_AGUpline)
            chkUpAgtCode.SuperTip = ModClientUtility.GetSuperTips(.Stt_SetAgentAsUpline, .Stc_SetAgentAsUpline)
            cmbRank.SuperTip = ModClientUtility.GetSuperTips(.Stt_AGRank, .Stc_AGRank)
            TxtAddress.SuperTip = ModClientUtility.GetSuperTips(.Stt_Address, .Stc_Address)
            TxtMailAddress.SuperTip = ModClientUtility.GetSuperTips(.Stt_MailAddress, .Stc_MailAddress)
            ChkMailAddress.SuperTip = ModClientUtility.GetSuperTips(.Stt_ChkSameAsBizAdd, .Stc_ChkSameAsBizAdd)
            TxtConPerson.SuperTip = ModClientUtility.GetSuperTips(.Stt_Preferredname, .Stc_Preferredname)
            TxtDesignation.SuperTip = ModClientUtility.GetSuperTips(.Stt_Designation, .Stc_Designation)
            TxtIC.SuperTip = ModClientUtility.GetSuperTips(.Stt_ICNumber, .Stc_ICNumber)
            TxtTel.SuperTip = ModClientUtility.GetSuperTips(.Stt_Tel, .Stc_Tel)
            TxtMobile.SuperTip = ModClientUtility.GetSuperTips(.Stt_Mobile, .Stc_Mobile)
            TxtEmail.SuperTip = ModClientUtility.GetSuperTips(.Stt_Email, .Stc_Email)
            TxtSecConPerson.SuperTip = ModClientUtility.GetSuperTips(.Stt_ContactPerson, .Stc_ContactPerson)
            TxtSecDesignation.SuperTip = ModClientUtility.GetSuperTips(.Stt_Designation, .Stc_Designation)
            TxtSecIC.SuperTip = ModClientUtility.GetSuperTips(.Stt_ICNumber, .Stc_ICNumber)
            TxtSecTel.SuperTip = ModClientUtility.GetSuperTips(.Stt_Tel, .Stc_Tel)
            TxtSecMobile.SuperTip = ModClientUtility.GetSuperTips(.Stt_Mobile, .Stc_Mobile)
            TxtSecEmail.SuperTip = ModClientUtility.GetSuperTips(.Stt_Email, .Stc_Email)
            TxtIncorNo.SuperTip = ModClientUtility.GetSuperTips(.Stt_IncorporationNo, .Stc_IncorporationNo)
            cmbLeader.SuperTip = ModClientUtility.GetSuperTips(.Stt_Leader, .Stc_Leader)
            txtIndTINNo.SuperTip = ModClientUtility.GetSuperTips(.Stt_IndTINNo, .Stc_IndTINNo)
            txtCompTINNo.SuperTip = ModClientUtility.GetSuperTips(.Stt_CompTINNo, .Stc_CompTINNo)
            ' Both bank account combos share one Stt_/Stc_ pair with " 1" or " 2" appended to each
            ' string. For example, if Stt_BankAccNo held "Bank Account No", the first tooltip
            ' heading would read "Bank Account No 1" and the second "Bank Account No 2".
            CmbBankAccount.SuperTip = ModClientUtility.GetSuperTips(.Stt_BankAccNo & " 1", .Stc_AGBankAcc & " 1")
            CmbBankAccount1.SuperTip = ModClientUtility.GetSuperTips(.Stt_BankAccNo & " 2", .Stc_AGBankAcc & " 2")
            TxtCrSettLag.SuperTip = ModClientUtility.GetSuperTips(.Stt_CrSettLag, .Stc_CrSettLag)
            CmbCompanyID.SuperTip = ModClientUtility.GetSuperTips(.Stt_CompanyId, .Stc_CompanyId)
            cmbFXSource.SuperTip = ModClientUtility.GetSuperTips(.Stt_FXSource, .Stc_FXSource)
            BtnSave.SuperTip = ModClientUtility.GetSuperTips(.Stt_SaveAGDetails, .Stc_SaveAGDetails)
            cmbBranchCode.SuperTip = ModClientUtility.GetSuperTips(.Stt_BranchCode, .Stc_BranchCode)
            cmbReferralType.SuperTip = ModClientUtility.GetSuperTips(.Stt_ReferralType, .Stc_ReferralType)
            TxtFax.SuperTip = ModClientUtility.GetSuperTips(.Stt_Fax, .Stc_Fax)
            dtDOB.SuperTip = ModClientUtility.GetSuperTips(.Stt_DOB, .Stc_DOB)
            cmbRace.SuperTip = ModClientUtility.GetSuperTips(.Stt_Race, .Stc_Race)
            ChkBumi.SuperTip = ModClientUtility.GetSuperTips(.Stt_Bumi, .Stc_Bumi)
            cmbSex.SuperTip = ModClientUtility.GetSuperTips(.Stt_Sex, .Stc_Sex)
            TxtAddress2.SuperTip = ModClientUtility.GetSuperTips(.Stt_Address2, .Stc_Address2)
            CmbAddress3.SuperTip = ModClientUtility.GetSuperTips(.Stt_City, .Stc_City)
            CmbAddress4.SuperTip = ModClientUtility.GetSuperTips(.Stt_State, .Stc_State)
            CmbAddress5.SuperTip = ModClientUtility.GetSuperTips(.Stt_Country, .Stc_Country)
            TxtEmployerName.SuperTip = ModClientUtility.GetSuperTips(.Stt_EmployerName, .Stc_EmployerName)
            TxtEmpBusAdd.SuperTip = ModClientUtility.GetSuperTips(.Stt_EmployerBusinessAddress, .Stc_EmployerBusinessAddress)
            TxtEmpBusAdd2.SuperTip = ModClientUtility.GetSuperTips(.Stt_EmployerBusinessAddress2, .Stc_EmployerBusinessAddress2)
            TxtEmpBusAdd3.SuperTip = ModClientUtility.GetSuperTips(.Stt_EmployerBusinessAddress3, .Stc_EmployerBusinessAddress3)
            TxtEmpBusAdd4.SuperTip = ModClientUtility.GetSuperTips(.Stt_EmployerBusinessAddress4, .Stc_EmployerBusinessAddress4)
            TxtEmpContact.SuperTip = ModClientUtility.GetSuperTips(.Stt_EmployerContact, .Stc_EmployerContact)
            TxtMailAddress2.SuperTip = ModClientUtility.GetSuperTips(.Stt_MailAddress2, .Stc_MailAddress2)
            ' Mailing city, state and country reuse the residential Stt_City/Stc_City,
            ' Stt_State/Stc_State and Stt_Country/Stc_Country entries, so one change to a language
            ' entry alters both address blocks.
            CmbMailAddress3.SuperTip = ModClientUtility.GetSuperTips(.Stt_City, .Stc_City)
            CmbMailAddress4.SuperTip = ModClientUtility.GetSuperTips(.Stt_State, .Stc_State)
            CmbMailAddress5.SuperTip = ModClientUtility.GetSuperTips(.Stt_Country, .Stc_Country)

        End With
    End Sub


    ''' <summary>
    ''' Handles the standard WinForms Validating event, raised as focus moves away from TxtCode to a
    ''' control that causes validation. Setting e.Cancel keeps focus in the box, and the edit is not
    ''' committed.
    ''' </summary>
    Private Sub TxtCode_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtCode.Validating
        ' Prevent leading or trailing spaces in agent code
        Dim agentCode As String = TxtCode.Text
        ' String.Trim strips all leading and trailing whitespace, including tabs and line breaks,
        ' so any such character makes the two strings differ. For example, " A01" trims to "A01"
        ' and fails, while "A 01" has no edge whitespace and passes. An empty box equals its own
        ' trim and passes, so this check does not make a code mandatory.
        If agentCode <> agentCode.Trim() Then
            MessageBox.Show("Agent code cannot have spaces at the beginning or end.",
                       "Validation Error",
                       MessageBoxButtons.OK,
                       MessageBoxIcon.Warning)
            ' Cancelling holds the user in the field until the text is corrected. Because the
            ' message box comes before the cancel, the warning appears again on every failed
            ' attempt to leave.
            e.Cancel = True
        End If
    End Sub

End Class
