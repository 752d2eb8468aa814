' Saves the agent form. Once the data-layout validator passes, it does one of two things. It
' builds a new agent row from the editors when there is no code yet or in duplicate mode.
' Otherwise it loads the stored row for m_Code and overwrites it. Either way it then brings the
' agent's asset-class product rows and "ALL" base-rate chart in line with the product grid. Rows
' removed from the license, lending, other-code and special-rate grids are held in form-level
' tables and deleted through the service first, and then the agent, license, product, lending,
' other-code and two base-rate tables are sent in that order. The form-level fields m_Code, m_Mode
' and the DT tables are read here, not built, and any exception goes to the presentation exception
' policy.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenCommonLib
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraDataLayout.Helpers
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils.MVVM
Imports DevExpress.XtraGrid.Localization
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports FendarenServiceRef.SharedDataSet
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_Cashnet
Imports FendarenServiceRef.RS_SDFCP


Partial Public Class FormAgent
    Inherits XtraForm


#Region "Save"
    '************************************************************************************
    'Procedure  : BtnSave_Click
    'Purpose    : Save to database
    'Date       : 15/08/23
    '************************************************************************************
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim strErrorMsg As String = ""
        Dim strSuccess As String = "Data Successfully Saved!"

        Try
            ' dvpData.Validate runs the editors' validation rules, and only a True result lets any
            ' service call happen. A failed check leaves storage untouched and shows the tab
            ' warning further down.
            If dvpData.Validate Then

                ' An empty m_Code, or m_Mode "Dup", inserts a fresh agent row under the code typed
                ' in TxtCode. Any other state updates the row stored under m_Code.
                If m_Code = "" Or m_Mode = "Dup" Then

                    ' If the code editor has validation switched off, the save stops here with no
                    ' message and nothing sent.
                    If Not TxtCode.CausesValidation Then Exit Sub

                    ''ADD NEW AGENT'

                    Dim DTDataAgent As New RS_SDFCP.DsProAgyBo._AgentSdfDataTable

                    Dim DRDataAgent As RS_SDFCP.DsProAgyBo._AgentSdfRow
                    ' The row comes from the typed table's factory, so it carries the schema
                    ' columns. It stays detached until Rows.Add below, so UpdateAgent receives
                    ' exactly this one added row.
                    DRDataAgent = DTDataAgent.New_AgentSdfRow

                    With DRDataAgent

                        ' TxtCode.Text is the key for this agent row and for every product and
                        ' base-rate row written below.
                        .qAgentCode = TxtCode.Text
                        .qAgentComCategory = CmbAgentCom.Text

                        .qAgentType = cmbAgentType.Text
                        .qAccessAgent = CmbAccessAgent.Text
                        .qAgentGroup = CmbAgentGroup.Text
                        .qAgencyCode = CmbAgencyCode.Text
                        .Salutation = CmbSalutation.EditValue
                        .AgentName = TxtAgentName.Text
                        ' Dates take .Date so the time part of the editor value is dropped.
                        ' GSTRegDate below takes DateTime whole, so its time part is kept.
                        .StartDate = dtStartDate.DateTime.Date

                        ' A blank termination editor is stored as 1 Jan 3000 instead of an empty
                        ' value, so the column always holds a date. Any other entry is saved as
                        ' its date part.
                        If String.IsNullOrWhiteSpace(dtpTerminationDate.Text) Then
                            .TerminationDate = New Date(3000, 1, 1)
                        Else
                            .TerminationDate = dtpTerminationDate.DateTime.Date
                        End If

                        .Status = cmbStatus.EditValue
                        .IncorporationNo = TxtIncorNo.Text
                        .Leader = cmbLeader.EditValue
                        .IndTINNo = txtIndTINNo.Text
                        .CompTINNo = txtCompTINNo.Text
                        .ContactPerson = TxtConPerson.Text
                        .Designation = TxtDesignation.Text
                        .ICNumber = TxtIC.Text
                        .Tel = TxtTel.Text
                        .Mobile = TxtMobile.Text
                        .Email = TxtEmail.Text
                        .SecContactPerson = TxtSecConPerson.Text
                        .SecDesignation = TxtSecDesignation.Text
                        .SecICNumber = TxtSecIC.Text
                        .SecTel = TxtSecTel.Text
                        .SecMobile = TxtSecMobile.Text
                        .SecEmail = TxtSecEmail.Text
                        .Address = TxtAddress.Text
                        .MailAddress = TxtMailAddress.Text
                        .Recruiter = CmbRecruiter.Text

                        ' With the checkbox ticked, the agent is its own upline, so Upline equals
                        ' the new code. Otherwise the upline combo value is used, and an empty
                        ' combo value is saved as "N/A".
                        If chkUpAgtCode.Checked = True Then
                            .Upline = TxtCode.Text
                        Else
                            .Upline = IIf(CmbUpline.EditValue = "", "N/A", CmbUpline.EditValue)
                        End If

                        .Rank = cmbRank.EditValue
                        ' Checkboxes are stored as 1 or 0 through IIf. IIf evaluates both
                        ' branches, which has no side effect here because both are constants.
                        .TrailerFlag = IIf(ChkTrailerFlag.Checked = True, 1, 0)
                        .SuspendPaymentFlag = cmbPaymentFlag.EditValue
                        .WithholdingTaxFlag = IIf(ChkWithholdingTax.Checked = True, 1, 0)
                        .BankAccount1 = CmbBankAccount.Text
                        .BankAccount2 = CmbBankAccount1.Text
                        .GSTRegNo = TxtGSTNumber.Text
                        .GSTRegDate = DtGSTRegDate.DateTime
                        ' An empty settlement lag becomes 0, and other text goes through CInt, so
                        ' "5" gives 5. Non-numeric text throws, and the save ends in the catch
                        ' block before anything is written.
                        If TxtCrSettLag.Text = "" Then
                            .CrSettlementLag = 0
                        Else
                            .CrSettlementLag = CInt(TxtCrSettLag.Text)
                        End If
                        .SubAgentType = cmbSubAgentType.Text
                        .qCompanyID = CmbCompanyID.Text
                        .FXSource = cmbFXSource.EditValue
                        .qBranchCode = cmbBranchCode.EditValue
                        .ReferralType = cmbReferralType.EditValue
                        .Fax = TxtFax.Text
                        .DOB = dtDOB.DateTime.Date
                        ' Race is chosen by list position, not by text. Index 0 gives "M", 1 gives
                        ' "C", 2 gives "I", and any other index, including -1 for no selection,
                        ' gives "O". Reordering the combo items therefore changes what is saved.
                        If cmbRace.SelectedIndex = 0 Then
                            .Race = "M"
                        ElseIf cmbRace.SelectedIndex = 1 Then
                            .Race = "C"
                        ElseIf cmbRace.SelectedIndex = 2 Then
                            .Race = "I"
                        Else
                            .Race = "O"
                        End If

                        .Bumi = IIf(ChkBumi.Checked = True, 1, 0)
                        .Sex = cmbSex.EditValue

                        .Address2 = TxtAddress2.Text
                        .Address3 = CmbAddress3.Text
                        .Address4 = CmbAddress4.Text
                        .Address5 = CmbAddress5.Text
                        .MailAddress2 = TxtMailAddress2.Text
                        .MailAddress3 = CmbMailAddress3.Text
                        .MailAddress4 = CmbMailAddress4.Text
                        .MailAddress5 = CmbMailAddress5.Text
                        .EmployerName = TxtEmployerName.Text
                        .EmployerBusinessAddress = TxtEmpBusAdd.Text
                        .EmployerBusinessAddress2 = TxtEmpBusAdd2.Text
                        .EmployerBusinessAddress3 = TxtEmpBusAdd3.Text
                        .EmployerBusinessAddress4 = TxtEmpBusAdd4.Text
                        .EmployerContact = TxtEmpContact.Text
                        ' Every written row is stamped with the current user's id and the
                        ' service's system time, here and on the product and base-rate rows below.
                        .KeyInBy = SecurityManager.CurrentUser.U_ID
                        .KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                    End With
                    DTDataAgent.Rows.Add(DRDataAgent)

                    ''ADD NEW AGENT PRODUCT'

                    Dim DTDataAgentProduct As New RS_SDFCP.DsProAgyBo._AgentAssetClassSdfDataTable
                    ' The agent's current product rows are loaded so the loop can add missing
                    ' eligible asset classes and mark ineligible ones deleted against the stored
                    ' set.
                    DTDataAgentProduct = FendarenServices.SDFCPService.GetAgentProductByAgent(TxtCode.Text)

                    ''ADD NEW BASE RATE
                    Dim DTBaseRate As New RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfDataTable
                    ' All stored base-rate rows for the agent with AccountCAT "ALL" are loaded
                    ' once. The loop deletes and adds rows in this table, and it is sent as a
                    ' whole after the loop.
                    DTBaseRate = FendarenServices.SDFCPService.GetAgentAccountCAT(TxtCode.Text, "ALL")

                    Dim DTBaseRateCheck As New RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfDataTable

                    Dim strCommAsset As String = ""
                    Dim StartDate As Date
                    Dim BaseRate As Double

                    Dim DTAgentAssetClass As New DataTable
                    ' The product grid must be bound to a DataTable with qCommAssetClass,
                    ' EffectiveDate, BaseRate and Eligible columns. Every grid row, ticked or not,
                    ' is visited.
                    DTAgentAssetClass = gcAgtProduct.DataSource

                    For i = 0 To DTAgentAssetClass.Rows.Count - 1

                        ' Cells are read late-bound, so a DBNull in EffectiveDate or BaseRate
                        ' fails the conversion and ends the save in the catch block.
                        strCommAsset = DTAgentAssetClass(i).Item("qCommAssetClass")
                        StartDate = DTAgentAssetClass(i).Item("EffectiveDate")
                        BaseRate = DTAgentAssetClass(i).Item("BaseRate")

                        ' Three lookups are made for each grid row before eligibility is checked.
                        ' The first is an exact-date match for this agent, asset class and "ALL".
                        ' The other two are the tables returned by the Small and Big queries for
                        ' the same keys.
                        DTBaseRateCheck = FendarenServices.SDFCPService.GetAgentAssetClassDate(TxtCode.Text, StartDate, strCommAsset, "ALL")

                        'add 20082025
                        Dim DTBaseRateSmall As New RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfDataTable
                        DTBaseRateSmall = FendarenServices.SDFCPService.GetAgentAssetClassDateSmall(TxtCode.Text, StartDate, strCommAsset, "ALL")
                        Dim DTBaseRateBig As New RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfDataTable
                        DTBaseRateBig = FendarenServices.SDFCPService.GetAgentAssetClassDateBig(TxtCode.Text, StartDate, strCommAsset, "ALL")

                        ' An eligible row makes sure a product row exists and records its rate. An
                        ' unticked row only removes the product row and leaves that asset class's
                        ' base rates as they are.
                        If DTAgentAssetClass(i).Item("Eligible") = True Then

                            ' The product table is keyed by agent code and asset class. Adding
                            ' only when Find returns Nothing keeps one product row per class, even
                            ' if a class appears twice in the grid.
                            If DTDataAgentProduct.FindByqAgentCodeqComAssetClass(TxtCode.Text, strCommAsset) Is Nothing Then
                                Dim DRDataAgentProduct As RS_SDFCP.DsProAgyBo._AgentAssetClassSdfRow = DTDataAgentProduct.New_AgentAssetClassSdfRow
                                DRDataAgentProduct.qAgentCode = TxtCode.Text
                                DRDataAgentProduct.qComAssetClass = strCommAsset
                                DRDataAgentProduct.KeyInBy = SecurityManager.CurrentUser.U_ID
                                DRDataAgentProduct.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                                DTDataAgentProduct.Rows.Add(DRDataAgentProduct)
                            End If


                            ''if new data base rate exist
                            '// Confirm Update Base Rate
                            If DTBaseRateCheck.Rows.Count > 0 Then
                                ' When a rate already exists for the exact effective date, the
                                ' first matching row gets the new rate. No new row is added, so
                                ' one date never gets two rates.
                                With DTBaseRateCheck(0)
                                    .BaseRate = BaseRate
                                    .KeyInBy = SecurityManager.CurrentUser.U_ID
                                    .KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                End With
                                ' This exact-date change is sent at once, on its own, separately
                                ' from DTBaseRate, which is only sent after the loop.
                                FendarenServices.SDFCPService.UpdateAgentBaseRate(DTBaseRateCheck)

                            Else
                                '// Delete BR yang sama tahun
                                'Cth custumer letak BR pada 2025 tapi sebelum itu satu tahun sama 2025 BR
                                If DTBaseRateSmall.Rows.Count > 0 Then
                                    ' Both branches end the same way. For each row in
                                    ' DTBaseRateBig, the row in DTBaseRate with that
                                    ' EffectiveDate, this agent, this class and "ALL" is marked
                                    ' deleted, and an empty DTBaseRateBig deletes nothing.
                                    ' Example: with Big rows dated D1 and D2, those two chart rows
                                    ' are removed before the grid's date is added.
                                    If DTBaseRateBig.Rows.Count > 0 Then
                                        For BR = 0 To DTBaseRateBig.Rows.Count - 1
                                            ' Find returns Nothing when DTBaseRate lacks that key,
                                            ' and calling Delete on Nothing throws, ending the
                                            ' save in the catch block. The code relies on each Big
                                            ' row also being among the "ALL" rows loaded into
                                            ' DTBaseRate.
                                            DTBaseRate.FindByEffectiveDateqAgentCodeqCommAssetClassAccountCAT(DTBaseRateBig(BR).EffectiveDate, TxtCode.Text, strCommAsset, "ALL").Delete()
                                        Next
                                    End If
                                Else
                                    For BR = 0 To DTBaseRateBig.Rows.Count - 1
                                        DTBaseRate.FindByEffectiveDateqAgentCodeqCommAssetClassAccountCAT(DTBaseRateBig(BR).EffectiveDate, TxtCode.Text, strCommAsset, "ALL").Delete()
                                    Next
                                End If
                                ' The new rate row takes the grid's EffectiveDate as its key date
                                ' with AccountCAT "ALL". It joins DTBaseRate so it is written
                                ' together with the deletions in one call after the loop.
                                Dim addBaseRate As RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfRow = DTBaseRate.New_AgentBaseRateChartSdfRow

                                addBaseRate.EffectiveDate = StartDate
                                addBaseRate.qAgentCode = TxtCode.Text
                                addBaseRate.qCommAssetClass = strCommAsset
                                addBaseRate.AccountCAT = "ALL"
                                addBaseRate.BaseRate = BaseRate
                                addBaseRate.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                addBaseRate.KeyInBy = SecurityManager.CurrentUser.U_ID
                                DTBaseRate.Rows.Add(addBaseRate)
                            End If

                        Else
                            If DTDataAgentProduct.FindByqAgentCodeqComAssetClass(TxtCode.Text, strCommAsset) IsNot Nothing Then
                                ' Delete on a row loaded from storage only marks it Deleted, so
                                ' the row still travels in DTDataAgentProduct and is acted on when
                                ' that table is sent.
                                DTDataAgentProduct.FindByqAgentCodeqComAssetClass(TxtCode.Text, strCommAsset).Delete()
                            End If
                        End If

                    Next

                    ' The license, lending, other-code and special-rate grids are edited in place,
                    ' so their bound tables are taken as they are, with the user's added and
                    ' changed rows.
                    DTLicense = gcAgentLicense.DataSource
                    DTLending = gcAgentLending.DataSource
                    DTOtherCode = gcAgentOthCode.DataSource
                    DTSpecialRate = gcSpecialRate.DataSource

                    ' Each removal table holds rows the user took out of a grid. Their key columns
                    ' go to the matching Delete call one at a time, and all deletes run before any
                    ' Update call below.
                    For i = 0 To DTRemoveLicense.Rows.Count - 1
                        FendarenServices.SDFCPService.DeleteLicenseInfo(TxtCode.Text, DTRemoveLicense(i).LicenseType)
                    Next

                    For i = 0 To DTRemoveLending.Rows.Count - 1
                        ' Lending rows are removed by agent code, qLicenseAgent and LicenseType
                        ' together.
                        FendarenServices.SDFCPService.DeleteLendingInfo(TxtCode.Text, DTRemoveLending(i).qLicenseAgent, DTRemoveLending(i).LicenseType)
                    Next


                    For i = 0 To DTRemoveOthCode.Rows.Count - 1
                        FendarenServices.SDFCPService.DeleteOthCodeMapinfo(TxtCode.Text, DTRemoveOthCode(i).SourceType)
                    Next

                    For i = 0 To DTRemoveSpecialRate.Rows.Count - 1
                        ' Special-rate rows are removed by the full four-part key: agent,
                        ' EffectiveDate, asset class and AccountCAT.
                        FendarenServices.SDFCPService.DeleteAgentBaseRate(TxtCode.Text, DTRemoveSpecialRate(i).EffectiveDate, DTRemoveSpecialRate(i).qCommAssetClass, DTRemoveSpecialRate(i).AccountCAT)
                    Next

                    ' Write order is agent first, then license, product, lending and other-code.
                    ' The rebuilt base-rate chart and then the special-rate grid follow, both
                    ' through UpdateAgentBaseRate. These are separate calls, so if one throws, the
                    ' earlier ones stay in place.
                    FendarenServices.SDFCPService.UpdateAgent(DTDataAgent)
                    FendarenServices.SDFCPService.UpdateAgentLicenseInfo(DTLicense)
                    FendarenServices.SDFCPService.UpdateAgentProduct(DTDataAgentProduct)
                    FendarenServices.SDFCPService.UpdateAgentLendingTagging(DTLending)
                    FendarenServices.SDFCPService.UpdateAgentOtherCode(DTOtherCode)
                    FendarenServices.SDFCPService.UpdateAgentBaseRate(DTBaseRate)
                    FendarenServices.SDFCPService.UpdateAgentBaseRate(DTSpecialRate)


                Else ''UPDATE EXISTING AGENT
                    Dim DTDataAgentDup As New RS_SDFCP.DsProAgyBo._AgentSdfDataTable
                    ' The stored row is loaded by m_Code, the code the form was opened with. If no
                    ' row comes back, nothing is copied and UpdateAgent receives an empty table,
                    ' but the product, rate and grid saves still run.
                    DTDataAgentDup = FendarenServices.SDFCPService.GetAgentData(m_Code)

                    If DTDataAgentDup.Rows.Count > 0 Then
                        Dim DRCurRowDup = DTDataAgentDup(0)

                        ' This is the same editor-to-column copy as the insert branch, except that
                        ' qAgentCode is not assigned. The row keeps its loaded code, while every
                        ' child table below is keyed by TxtCode.Text.
                        With DRCurRowDup
                            .qAgentComCategory = CmbAgentCom.Text
                            .qAgentType = cmbAgentType.Text
                            .qAccessAgent = CmbAccessAgent.Text
                            .qAgentGroup = CmbAgentGroup.Text
                            .qAgencyCode = CmbAgencyCode.Text
                            .Salutation = CmbSalutation.EditValue
                            .AgentName = TxtAgentName.Text
                            .StartDate = dtStartDate.DateTime.Date

                            If String.IsNullOrWhiteSpace(dtpTerminationDate.Text) Then
                                .TerminationDate = New Date(3000, 1, 1)
                            Else
                                .TerminationDate = dtpTerminationDate.DateTime.Date
                            End If
                            .Status = cmbStatus.EditValue
                            .IncorporationNo = TxtIncorNo.Text
                            .Leader = cmbLeader.EditValue
                            .IndTINNo = txtIndTINNo.Text
                            .CompTINNo = txtCompTINNo.Text
                            .ContactPerson = TxtConPerson.Text
                            .Designation = TxtDesignation.Text
                            .ICNumber = TxtIC.Text
                            .Tel = TxtTel.Text
                            .Mobile = TxtMobile.Text
                            .Email = TxtEmail.Text
                            .SecContactPerson = TxtSecConPerson.Text
                            .SecDesignation = TxtSecDesignation.Text
                            .SecICNumber = TxtSecIC.Text
                            .SecTel = TxtSecTel.Text
                            .SecMobile = TxtSecMobile.Text
                            .SecEmail = TxtSecEmail.Text
                            .Address = TxtAddress.Text
                            .MailAddress = TxtMailAddress.Text
                            .Recruiter = CmbRecruiter.Text
                            If chkUpAgtCode.Checked = True Then
                                .Upline = TxtCode.Text
                            Else
                                .Upline = IIf(CmbUpline.EditValue = "", "N/A", CmbUpline.EditValue)
                            End If
                            .Rank = cmbRank.EditValue
                            .TrailerFlag = IIf(ChkTrailerFlag.Checked = True, 1, 0)
                            .SuspendPaymentFlag = cmbPaymentFlag.EditValue
                            .WithholdingTaxFlag = IIf(ChkWithholdingTax.Checked = True, 1, 0)
                            .BankAccount1 = CmbBankAccount.Text
                            .BankAccount2 = CmbBankAccount1.Text
                            .GSTRegNo = TxtGSTNumber.Text
                            .GSTRegDate = DtGSTRegDate.DateTime
                            If TxtCrSettLag.Text = "" Then
                                .CrSettlementLag = 0
                            Else
                                ' The same empty-to-0 rule applies. Here a CInt failure comes
                                ' after the agent row was read but before any write.
                                .CrSettlementLag = CInt(TxtCrSettLag.Text)
                            End If
                            .SubAgentType = cmbSubAgentType.Text
                            .qCompanyID = CmbCompanyID.Text
                            .FXSource = cmbFXSource.EditValue
                            .qBranchCode = cmbBranchCode.EditValue
                            .ReferralType = cmbReferralType.EditValue
                            .Fax = TxtFax.Text
                            .DOB = dtDOB.DateTime.Date

                            If cmbRace.SelectedIndex = 0 Then
                                .Race = "M"
                            ElseIf cmbRace.SelectedIndex = 1 Then
                                .Race = "C"
                            ElseIf cmbRace.SelectedIndex = 2 Then
                                .Race = "I"
                            Else
                                .Race = "O"
                            End If


                            .Bumi = IIf(ChkBumi.Checked = True, 1, 0)
                            .Sex = cmbSex.EditValue
                            .Address2 = TxtAddress2.Text
                            .Address3 = CmbAddress3.Text
                            .Address4 = CmbAddress4.Text
                            .Address5 = CmbAddress5.Text
                            .MailAddress2 = TxtMailAddress2.Text
                            .MailAddress3 = CmbMailAddress3.Text
                            .MailAddress4 = CmbMailAddress4.Text
                            .MailAddress5 = CmbMailAddress5.Text
                            .EmployerName = TxtEmployerName.Text
                            .EmployerBusinessAddress = TxtEmpBusAdd.Text
                            .EmployerBusinessAddress2 = TxtEmpBusAdd2.Text
                            .EmployerBusinessAddress3 = TxtEmpBusAdd3.Text
                            .EmployerBusinessAddress4 = TxtEmpBusAdd4.Text
                            .EmployerContact = TxtEmpContact.Text
                            .KeyInBy = SecurityManager.CurrentUser.U_ID
                            .KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        End With

                    End If

                    Dim DTDataAgentProduct As New RS_SDFCP.DsProAgyBo._AgentAssetClassSdfDataTable

                    DTDataAgentProduct = FendarenServices.SDFCPService.GetAgentProductByAgent(TxtCode.Text)

                    ''ADD NEW BASE RATE   
                    'BR Agent APC Based
                    Dim DTBaseRate As New RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfDataTable
                    ' This is the same chart, loaded once, as in the insert branch, and it is sent
                    ' after the loop.
                    DTBaseRate = FendarenServices.SDFCPService.GetAgentAccountCAT(TxtCode.Text, "ALL")

                    Dim DTBaseRateCheck As New RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfDataTable

                    Dim strCommAsset As String = ""
                    Dim StartDate As Date
                    Dim BaseRate As Double

                    Dim DTAgentAssetClass As New DataTable
                    DTAgentAssetClass = gcAgtProduct.DataSource

                    ' From here the product and base-rate handling matches the insert branch step
                    ' for step, keyed by TxtCode.Text.
                    For i = 0 To DTAgentAssetClass.Rows.Count - 1

                        strCommAsset = DTAgentAssetClass(i).Item("qCommAssetClass")
                        StartDate = DTAgentAssetClass(i).Item("EffectiveDate")
                        BaseRate = DTAgentAssetClass(i).Item("BaseRate")

                        DTBaseRateCheck = FendarenServices.SDFCPService.GetAgentAssetClassDate(TxtCode.Text, StartDate, strCommAsset, "ALL")

                        'add 20082025
                        Dim DTBaseRateSmall As New RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfDataTable
                        DTBaseRateSmall = FendarenServices.SDFCPService.GetAgentAssetClassDateSmall(TxtCode.Text, StartDate, strCommAsset, "ALL")
                        Dim DTBaseRateBig As New RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfDataTable
                        DTBaseRateBig = FendarenServices.SDFCPService.GetAgentAssetClassDateBig(TxtCode.Text, StartDate, strCommAsset, "ALL")
                        If DTAgentAssetClass(i).Item("Eligible") = True Then

                            If DTDataAgentProduct.FindByqAgentCodeqComAssetClass(TxtCode.Text, strCommAsset) Is Nothing Then
                                Dim DRDataAgentProduct As RS_SDFCP.DsProAgyBo._AgentAssetClassSdfRow = DTDataAgentProduct.New_AgentAssetClassSdfRow
                                DRDataAgentProduct.qAgentCode = TxtCode.Text
                                DRDataAgentProduct.qComAssetClass = strCommAsset
                                DRDataAgentProduct.KeyInBy = SecurityManager.CurrentUser.U_ID
                                DRDataAgentProduct.KeyInDate = FendarenServices.UtilityService.g_dtSysNow

                                DTDataAgentProduct.Rows.Add(DRDataAgentProduct)

                            End If

                            ''if new data base rate exist
                            '// Confirm Update Base Rate
                            If DTBaseRateCheck.Rows.Count > 0 Then
                                ' On an exact-date match the rate is overwritten and sent
                                ' immediately, as in the insert branch, and no row is added to
                                ' DTBaseRate.
                                With DTBaseRateCheck(0)
                                    .BaseRate = BaseRate
                                    .KeyInBy = SecurityManager.CurrentUser.U_ID
                                    .KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                End With
                                FendarenServices.SDFCPService.UpdateAgentBaseRate(DTBaseRateCheck)

                            Else
                                '// Delete BR yang sama tahun
                                'Cth custumer letak BR pada 2025 tapi sebelum itu satu tahun sama 2025 BR
                                If DTBaseRateSmall.Rows.Count > 0 Then
                                    If DTBaseRateBig.Rows.Count > 0 Then
                                        For BR = 0 To DTBaseRateBig.Rows.Count - 1
                                            ' The same Nothing-then-Delete failure applies if a
                                            ' Big row has no match in DTBaseRate.
                                            DTBaseRate.FindByEffectiveDateqAgentCodeqCommAssetClassAccountCAT(DTBaseRateBig(BR).EffectiveDate, TxtCode.Text, strCommAsset, "ALL").Delete()
                                        Next
                                    End If
                                Else
                                    For BR = 0 To DTBaseRateBig.Rows.Count - 1
                                        DTBaseRate.FindByEffectiveDateqAgentCodeqCommAssetClassAccountCAT(DTBaseRateBig(BR).EffectiveDate, TxtCode.Text, strCommAsset, "ALL").Delete()
                                    Next
                                End If
                                Dim addBaseRate As RS_SDFCP.DsProAgyBo._AgentBaseRateChartSdfRow = DTBaseRate.New_AgentBaseRateChartSdfRow
                                addBaseRate.EffectiveDate = StartDate
                                addBaseRate.qAgentCode = TxtCode.Text
                                addBaseRate.qCommAssetClass = strCommAsset
                                addBaseRate.AccountCAT = "ALL"
                                addBaseRate.BaseRate = BaseRate
                                addBaseRate.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                addBaseRate.KeyInBy = SecurityManager.CurrentUser.U_ID
                                DTBaseRate.Rows.Add(addBaseRate)
                            End If
                        Else
                            If DTDataAgentProduct.FindByqAgentCodeqComAssetClass(TxtCode.Text, strCommAsset) IsNot Nothing Then
                                ' This marks the stored product row Deleted, so it is acted on
                                ' when DTDataAgentProduct is sent below.
                                DTDataAgentProduct.FindByqAgentCodeqComAssetClass(TxtCode.Text, strCommAsset).Delete()
                            End If
                        End If

                    Next

                    DTLicense = gcAgentLicense.DataSource
                    DTLending = gcAgentLending.DataSource
                    DTOtherCode = gcAgentOthCode.DataSource
                    DTSpecialRate = gcSpecialRate.DataSource

                    For i = 0 To DTRemoveLicense.Rows.Count - 1
                        FendarenServices.SDFCPService.DeleteLicenseInfo(TxtCode.Text, DTRemoveLicense(i).LicenseType)
                    Next

                    For i = 0 To DTRemoveLending.Rows.Count - 1
                        FendarenServices.SDFCPService.DeleteLendingInfo(TxtCode.Text, DTRemoveLending(i).qLicenseAgent, DTRemoveLending(i).LicenseType)
                    Next

                    For i = 0 To DTRemoveOthCode.Rows.Count - 1
                        FendarenServices.SDFCPService.DeleteOthCodeMapinfo(TxtCode.Text, DTRemoveOthCode(i).SourceType)
                    Next


                    For i = 0 To DTRemoveOthCode.Rows.Count - 1
                        FendarenServices.SDFCPService.DeleteOthCodeMapinfo(TxtCode.Text, DTRemoveOthCode(i).SourceType)
                    Next

                    For i = 0 To DTRemoveSpecialRate.Rows.Count - 1
                        FendarenServices.SDFCPService.DeleteAgentBaseRate(TxtCode.Text, DTRemoveSpecialRate(i).EffectiveDate, DTRemoveSpecialRate(i).qCommAssetClass, DTRemoveSpecialRate(i).AccountCAT)
                    Next

                    ' UpdateAgent gets the loaded table carrying its modified row rather than a
                    ' new row, so the stored agent is changed, not inserted.
                    FendarenServices.SDFCPService.UpdateAgent(DTDataAgentDup)
                    FendarenServices.SDFCPService.UpdateAgentLicenseInfo(DTLicense)
                    FendarenServices.SDFCPService.UpdateAgentProduct(DTDataAgentProduct)
                    FendarenServices.SDFCPService.UpdateAgentLendingTagging(DTLending)
                    FendarenServices.SDFCPService.UpdateAgentOtherCode(DTOtherCode)
                    FendarenServices.SDFCPService.UpdateAgentBaseRate(DTBaseRate)
                    FendarenServices.SDFCPService.UpdateAgentBaseRate(DTSpecialRate)

                End If

                strSuccess = strSuccess & " " & strErrorMsg
                ' The success dialog is modal. The form closes only after it is dismissed, and
                ' only when every call above returned without throwing.
                MessageBox.Show(strSuccess, "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                ' No service call has been made on this path, and the form stays open so the user
                ' can correct the flagged fields.
                MessageBox.Show("Unable to Save! Please check ALL tabs for Validation Error!", "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        Catch ex As Exception
            ' HandleException runs the PresentationPolicy handlers. A True result rethrows the
            ' original exception with Throw, keeping its stack trace. False swallows it and leaves
            ' the form open. Service calls made before the exception are not undone here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
#End Region

End Class
