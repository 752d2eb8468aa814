' Saves the fund-extension details entered in the wizard and exposes the wizard's flag fields to
' outside code. SaveFundExtension either fetches the existing extension row for the fund or makes
' a new one. It then overwrites the row's fields from the wizard controls and sends the table to
' the SDF transaction service. The PRS checkbox handler fills and locks or unlocks the PRS main
' fund box, and SaveFundExtension stores whatever that box holds.
Imports FendarenMultilingual
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Partial Public Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

#Region "API Declarations of Form"
#End Region

#Region "API Declarations of Variables"
#End Region

#Region "API Declarations of Proceduers"
    ''' <summary>
    ''' Works on a single row: the first row returned by the service, or a new row keyed by
    ''' txtFundCode. Exceptions go to the "PresentationPolicy" handler, which decides whether to
    ''' rethrow.
    ''' </summary>
    Private Sub SaveFundExtension()
        Try
            Dim dsFundExtension As New RS_SDFTran.dsSDFTran.aaAAAFundSdfExtDataTable
            Dim drFundExtension As RS_SDFTran.dsSDFTran.aaAAAFundSdfExtRow
            ' In Visual Basic a Nothing string also equals "", so an unset code takes the new-row
            ' path too. A new fund saved by an earlier Finish is looked up like an edited one.
            If CurrentFundCode = "" AndAlso m_sNewFundSaved = "" Then

                drFundExtension = dsFundExtension.NewaaAAAFundSdfExtRow
                drFundExtension.qFundCode = txtFundCode.Text
            Else
                ' When only m_sNewFundSaved is set, that code is the lookup key. The table the
                ' service returns is the same table submitted at the end.
                dsFundExtension = FendarenServices.SDFTranService.GetFundExtByCode(If(CurrentFundCode = "", m_sNewFundSaved, CurrentFundCode))
                If dsFundExtension.Rows.Count > 0 Then
                    drFundExtension = dsFundExtension(0)
                Else
                    drFundExtension = dsFundExtension.NewaaAAAFundSdfExtRow
                    drFundExtension.qFundCode = txtFundCode.Text
                End If
            End If
            Dim strGroup As String
            ' Index 0 and 1 map to their own wording. Any other index, including -1 when nothing
            ' is selected, gives "Both To Sign".
            If RadioGrpMode.SelectedIndex = 0 Then
                strGroup = "Principal Applicant To Sign"
            ElseIf RadioGrpMode.SelectedIndex = 1 Then
                strGroup = "Either One To Sign"
            Else
                strGroup = "Both To Sign"
            End If
            drFundExtension.AccountCAT = CmbFundCAT.Text
            drFundExtension.AccountRegDate = DtAccountRegDate.DateTime
            drFundExtension.IndividualInstitutionRank = CmbIndividualInstitutionRank.Text
            drFundExtension.DistributionChannel = CmbDistributionChannel.Text
            drFundExtension.WholesaleFlag = ChkWholesaleFlag.Checked
            drFundExtension.DormantAlert = TxtDormantAlert.Text
            drFundExtension.EPFInvestmentCode = TxtEPFInvestmentCode.Text
            drFundExtension.NetWorthMillion = CmbNetWorthMillion.Text
            drFundExtension.TimeHorizon = CmbTimeHorizon.Text
            drFundExtension.RiskAppetite = CmbRiskAppetite.Text
            drFundExtension.Cashflow = CmbCashflow.Text
            drFundExtension.EPFFlag = ChkEPFFlag.Checked
            drFundExtension.WrapFlag = ChkWrapFlag.Checked
            drFundExtension.WrapFee = CStr(CmbWrapFee.EditValue)
            drFundExtension.PRSFlag = ChkPRSFlag.Checked
            drFundExtension.PRSMainFund = TxtPRSMainFund.Text
            drFundExtension.PPAAccountNo = TxtPPAAccountNo.Text
            ' Stores the combo's index rather than its text, so an empty selection saves -1.
            drFundExtension.DiscretionaryFlag = CmbDiscretionaryFlag.SelectedIndex
            drFundExtension.CommissionCat = CmbCommissionCat.Text
            drFundExtension.ForceSell = ChkForceSell.Checked
            ' Each box is checked for Nothing before trimming, so Trim is never called on Nothing;
            ' for example, " 123 " is saved as "123".
            drFundExtension.TIN = If(TxtTINNo.Text IsNot Nothing, TxtTINNo.Text.Trim(), "")
            drFundExtension.SSTNo = If(txtSSTNo.Text IsNot Nothing, txtSSTNo.Text.Trim(), "")
            drFundExtension.RegistrationNo = If(txtRegNo.Text IsNot Nothing, txtRegNo.Text.Trim(), "")
            drFundExtension.MSICCode = If(CmbMSIC.Text IsNot Nothing, CmbMSIC.Text.Trim(), "")
            drFundExtension.ClassficationCode = If(CmbClassification.Text IsNot Nothing, CmbClassification.Text.Trim(), "")
            drFundExtension.TaxType = If(CmbTaxType.Text IsNot Nothing, CmbTaxType.Text.Trim(), "")
            drFundExtension.IdentityType = If(CmbIdentity.Text IsNot Nothing, CmbIdentity.Text.Trim(), "")
			' The e-invoice checkbox is stored as 1 or 0.
			If ChkEInvoice.Checked Then
				drFundExtension.EinvoiceFlag = 1
			Else
				drFundExtension.EinvoiceFlag = 0
			End If
			drFundExtension.AuthorizationToSign = strGroup
            ' Only a new, detached row is added. A row fetched from the service already belongs to
            ' the table, and adding it again would throw.
            If dsFundExtension.Rows.Count <= 0 Then
                dsFundExtension.Rows.Add(drFundExtension)
            End If
            FendarenServices.SDFTranService.UpdateFundExt(dsFundExtension)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "API Declarations of Fucntion"
    ''' <summary>
    ''' These accessors return the m_bCall fields as they stand; they do not set them.
    ''' </summary>
    Public Function CallRptAttWiz() As Boolean
        Return m_bCallRptAttWiz
    End Function
    Public Function CallVetoWiz() As Boolean
        Return m_bCallVetoWiz
    End Function
    Public Function CallLimitWiz() As Boolean
        Return m_bCallLimitWiz
    End Function
    Public Function CallFundGrpWiz() As Boolean
        Return m_bCallFundGrpWiz
    End Function

	Public Function CallFeeSetting() As String
		Return m_bCallFeeSetting
	End Function

#End Region

	Private Sub ChkPRSFlag_EditValueChanged(sender As Object, e As EventArgs) Handles ChkPRSFlag.EditValueChanged
		' Unchecked, the PRS main fund is set to "N/A" and locked. Checked, it defaults to the
		' current fund code and becomes editable.
		If ChkPRSFlag.Checked = False Then
			TxtPRSMainFund.Text = "N/A"
			TxtPRSMainFund.Enabled = False
		Else
			TxtPRSMainFund.Text = txtFundCode.Text
			TxtPRSMainFund.Enabled = True
		End If
	End Sub
End Class
