' Shows a single loan application for entry or editing, keyed by its loan account code. When
' m_sLoanAccCode is empty, Initialise resets every field to defaults; otherwise it fills the
' fields from the stored row through LoadLoanApp. The constructor runs Initialise while the code
' is still empty, so opening an existing application needs SetLoanAccCode followed by another
' Initialise call. SaveLoanApp reads the controls back into one application row plus fresh
' collateral rows and sends both in a single UpdateLonApp call, then closes the form. Several
' combo indexes are stored with offsets, so LoadLoanApp and SaveLoanApp must keep inverse
' mappings.
#Region "Imports"
Imports System
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
#End Region

Partial Public Class FormRLApplicationSdf
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaration part..."
    Dim sMode As String = "N"
    ''' <summary>
    ''' Read once when the form is built and used as the default for every date picker Initialise
    ''' resets.
    ''' </summary>
    Dim dtBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Dim sBorrowerCode As String = ""
    Dim sSecAgentCode As String = ""
    ''' <summary>
    ''' An empty value means a new application. Initialise, SaveLoanApp and LoadLoanApp all branch
    ''' on or look up by this code.
    ''' </summary>
    Dim m_sLoanAccCode As String = ""

    ''' <summary>
    ''' Only stores the code. No field is reloaded until Initialise is called again.
    ''' </summary>
    Public Sub SetLoanAccCode(ByVal v_sLoanAccCode As String)
        Try
            m_sLoanAccCode = v_sLoanAccCode
        Catch ex As Exception
            ' The exception is rethrown only when the policy returns True; otherwise it is
            ' swallowed here.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Initialization..."
    ''' <summary>
    ''' Field initialisers run before this body, so dtBizDate is already set when Initialise uses
    ''' it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler cmbCurrCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        ' The same pair of handlers serves all four lookup combos wired here.
        AddHandler cmbCurrCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbCountryCal.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbCountryCal.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbBorrower.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbBorrower.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler cmbSecAgentCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbSecAgentCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue


        ApplyUIText()
        ' Only the asset class list is filled at construction. The other names LoadCMB accepts
        ' belong to the four combos wired above.
        LoadCMB(Me.cmbAssetClass)
        ' At this point m_sLoanAccCode is still empty, so this call always takes the new-record
        ' branch.
        Initialise()

        Me.StartPosition = FormStartPosition.CenterScreen

    End Sub

    Public Sub Initialise()

        ' New record: clear or default every field, hide the collateral grid and status image, and
        ' lock the dependent inputs.
        If m_sLoanAccCode = "" Then
            Me.txtLoanAccCode.Text = ""
            Me.dtpAppDate.EditValue = dtBizDate
            Me.cmbLoanPurpose.SelectedIndex = -1
            Me.txtOthLoanPurpose.Text = ""
            Me.cmbLoanType.SelectedIndex = -1
            Me.txtOthLoanType.Text = ""
            Me.cmbLoanNature.SelectedIndex = -1
            Me.txtSyndicateID.Text = ""
            Me.cmbCurrCode.SetMyValue("")
            Me.calcProposeAmt.Value = 0
            Me.calcPrice.Value = 0
            Me.calcBasisPtSpread.Value = 0
            Me.txtAmortisationPeriod.Text = ""
            Me.calcTotCmitSyn.Value = 0
            Me.calcCompanyCmit.Value = 0
            Me.calcMinCmitAllow.Value = 0
            Me.cmbBorrower.SetMyValue("")
            Me.txtBorrowerName.Text = ""
            Me.txtAddress.Text = ""
            Me.txtContactPerson.Text = ""
            Me.txtContactNo.Text = ""
            Me.calcPaidUpcCapital.Value = 0
            Me.txtRating.Text = ""
            Me.txtClientBankAcc.Text = ""
            Me.dtpAgreementDate.EditValue = dtBizDate
            Me.dtpAvailStartDate.EditValue = dtBizDate
            Me.dtpAvailExpDate.EditValue = dtBizDate
            Me.dtpEstCloseDate.EditValue = dtBizDate
            Me.dtpCmitExpDate.EditValue = dtBizDate
            Me.dtpRateLockDate.EditValue = dtBizDate
            Me.dtpFinApprovalDate.EditValue = dtBizDate
            ' The integer is converted to the text "0", which SaveLoanApp turns back into a number
            ' with CInt.
            Me.txtLeadDayNft.Text = 0
            Me.cmbCountryCal.SetMyValue("")
            Me.txtAccPolicy.Text = ""
            Me.cmbLoanCallable.SelectedIndex = -1
            Me.dtpDateOfSale.EditValue = dtBizDate
            Me.calcSaleAmount.Value = 0
            ' A far-future default for the contract end date, unlike the other dates, which
            ' default to the business date.
            Me.dtpContEndDate.EditValue = CDate("01-JAN-3000")
            Me.cmbHoldingBasis.SelectedIndex = -1
            Me.cmbRoundOption.SelectedIndex = -1
            Me.cmbIntBasis.SelectedIndex = -1
            Me.cmbSecAgentCode.SetMyValue("")
            Me.txtSecAgentName.Text = ""
            Me.txtSAAddress.Text = ""
            Me.txtSAContactPerson.Text = ""
            Me.txtSAContactNo.Text = ""
            Me.mmOtherTerms.Text = ""
            Me.mmRemarks.Text = ""

            Me.cmbCollateral.SelectedIndex = -1
            Me.gcCollateralMst.DataSource = Nothing
            Me.gcCollateralDetails.Visible = False
            Me.btnAddCollateral.Visible = False
            Me.btnDelCollateral.Visible = False

            'Disable code for new record
            Me.txtOthLoanPurpose.Enabled = False
            Me.txtOthLoanType.Enabled = False
            Me.txtSyndicateID.Enabled = False
            Me.calcTotCmitSyn.Enabled = False
            Me.picStatus.Visible = False
        Else
            ' LoadLoanApp throws when the code does not match exactly one row, so the two lines
            ' below then never run.
            Me.LoadLoanApp()

            ' The key is locked so that a later SaveLoanApp looks up the same row it loaded.
            Me.txtLoanAccCode.Enabled = False
            Me.picStatus.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Dispatches on the uppercased control name, and a name not listed does nothing. The control
    ''' is late-bound as Object. The two lookup cases fetch a code|name pair and show it as two
    ''' columns 100 and 250 wide.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBCURRCODE"
                Call QuickCMBLoad("CURRENCYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            Case "CMBCOUNTRYCAL"
                ModClientUtility.QuickCMBLoad("COUNTRYSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

            Case "CMBBORROWER"
                Dim dsBorrower = FendarenServices.UtilityService.GetLookUpData("qBorrowerCode|BorrowerName", "BoLonBorrowerSdf", v_sKey, Nothing, Nothing, Nothing)
                SetCMB(v_ObjCmb, dsBorrower, "qBorrowerCode|BorrowerName", MYLanguage.Stt_BorrowerCode + "|" + MYLanguage.Stt_BorrowerName, "100|250", 0, 0)

            Case "CMBSECAGENTCODE"
                Dim dsSecAgent = FendarenServices.UtilityService.GetLookUpData("qSecAgentCode|SecAgentName", "BoLonSecAgentSdf", v_sKey, Nothing, Nothing, Nothing)
                SetCMB(v_ObjCmb, dsSecAgent, "qSecAgentCode|SecAgentName", MYLanguage.Stt_SecAgentCode + "|" + MYLanguage.Stt_SecAgentName, "100|250", 0, 0)

            Case "CMBASSETCLASS"
                Call QuickCMBLoad("ASSETCLASSSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)

        End Select
    End Sub

    ''' <summary>
    ''' Fills the borrower detail boxes only when exactly one row comes back. With zero or several
    ''' rows, the boxes keep whatever they showed before.
    ''' </summary>
    Private Sub LoadBorrower(ByVal v_sBorrowerCode As String)
        Dim dtBorrower As New RS_RadarLoan.DSProLonBo.BoLonBorrowerSdfDataTable
        dtBorrower = FendarenServices.RadarLoanService.GetBorrowerCode(v_sBorrowerCode)
        If dtBorrower.Rows.Count = 1 Then
            Me.txtBorrowerName.Text = dtBorrower.Item(0).BorrowerName
            Me.txtAddress.Text = dtBorrower.Item(0).Address
            Me.txtContactPerson.Text = dtBorrower.Item(0).ContactPerson
            Me.txtContactNo.Text = dtBorrower.Item(0).ContactNumber
            Me.calcPaidUpcCapital.Value = dtBorrower.Item(0).PaidUpCapital
            Me.txtRating.Text = dtBorrower.Item(0).Rating
        End If
    End Sub

    ''' <summary>
    ''' Same one-row rule as LoadBorrower. A secondary agent carries no paid-up capital or rating.
    ''' </summary>
    Private Sub LoadSecAgent(ByVal v_sSecAgentCode As String)
        Dim dtSecAgent As New RS_RadarLoan.DSProLonBo.BoLonSecAgentSdfDataTable
        dtSecAgent = FendarenServices.RadarLoanService.GetSecAgentCode(v_sSecAgentCode)
        If dtSecAgent.Rows.Count = 1 Then
            Me.txtSecAgentName.Text = dtSecAgent.Item(0).SecAgentName
            Me.txtSAAddress.Text = dtSecAgent.Item(0).Address
            Me.txtSAContactPerson.Text = dtSecAgent.Item(0).ContactPerson
            Me.txtSAContactNo.Text = dtSecAgent.Item(0).ContactNumber
        End If
    End Sub

    Private Sub SaveLoanApp()
        'Load Loan App Master records
        Dim dtLoanApp As New RS_RadarLoan.DSProLonBo.BoLonApplicationSdfDataTable
        dtLoanApp = FendarenServices.RadarLoanService.GetLoanAppDetails(Me.txtLoanAccCode.Text)

        Dim drLoanApp As RS_RadarLoan.DSProLonBo.BoLonApplicationSdfRow
        ' The key typed in the box decides whether this is an update. A new application whose code
        ' already exists is refused; an opened one has its row edited in place, keeping its Status.
        If dtLoanApp.Rows.Count = 1 AndAlso m_sLoanAccCode = "" Then
            MessageBox.Show("Loan account code " & Me.txtLoanAccCode.Text & " already exists.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If dtLoanApp.Rows.Count = 1 Then 'Existing Loan App
            drLoanApp = dtLoanApp.Item(0)
        Else 'New Loan App
            ' A new row starts with Status "P", which LoadLoanApp shows with the review image.
            drLoanApp = dtLoanApp.NewBoLonApplicationSdfRow
            drLoanApp.qLoanAccCode = Me.txtLoanAccCode.Text
            drLoanApp.Status = "P"
        End If
        drLoanApp.AppDate = Me.dtpAppDate.EditValue
        ' "Other" is saved with the typed text appended after a hyphen. For example, "Other" plus
        ' "Bridge-Term" is saved as "Other-Bridge-Term", and LoadLoanApp splits only at the first
        ' hyphen, so it gets back "Bridge-Term".
        If (Me.cmbLoanPurpose.EditValue = "Other") Then drLoanApp.LoanPurpose = Me.cmbLoanPurpose.EditValue & "-" & Me.txtOthLoanPurpose.Text Else drLoanApp.LoanPurpose = Me.cmbLoanPurpose.EditValue
        If (Me.cmbLoanType.EditValue = "Other") Then drLoanApp.LoanType = Me.cmbLoanType.EditValue & "-" & Me.txtOthLoanType.Text Else drLoanApp.LoanType = Me.cmbLoanType.EditValue
        drLoanApp.LoanNature = Me.cmbLoanNature.EditValue
        drLoanApp.SyndicationID = Me.txtSyndicateID.Text
        drLoanApp.qCurrencyCode = Me.cmbCurrCode.EditValue
        drLoanApp.ProposedLoanAmt = Me.calcProposeAmt.Value
        drLoanApp.Price = Me.calcPrice.Value
        drLoanApp.BasisPtSpread = Me.calcBasisPtSpread.Value
        ' CInt throws when the box is empty or not numeric. The save then stops before anything is
        ' sent. After Initialise this box is empty.
        drLoanApp.AmortPeriod = CInt(Me.txtAmortisationPeriod.Text)
        drLoanApp.TotCmitSyn = Me.calcTotCmitSyn.Value
        drLoanApp.CompanyCmit = Me.calcCompanyCmit.Value
        drLoanApp.MinCmitAllowed = Me.calcMinCmitAllow.Value
        drLoanApp.qBorrowerCode = Me.cmbBorrower.EditValue
        drLoanApp.qClientBankAcc = Me.txtClientBankAcc.Text
        drLoanApp.AgreementDate = Me.dtpAgreementDate.EditValue
        drLoanApp.AvailStartDate = Me.dtpAvailStartDate.EditValue
        drLoanApp.AvailExpDate = Me.dtpAvailExpDate.EditValue
        drLoanApp.EstCloseDate = Me.dtpEstCloseDate.EditValue
        drLoanApp.CmitExpDate = Me.dtpCmitExpDate.EditValue
        drLoanApp.RateLockDate = Me.dtpRateLockDate.EditValue
        drLoanApp.FinApprovalDate = Me.dtpFinApprovalDate.EditValue
        ' Same CInt rule as the amortisation period, though this box starts as "0".
        drLoanApp.LeadDayNft = CInt(Me.txtLeadDayNft.Text)
        drLoanApp.qCountryCal = Me.cmbCountryCal.EditValue
        drLoanApp.AccPolicy = Me.txtAccPolicy.Text
        ' Only index 1 saves True. Index 0, and also no selection (-1), save False.
        If Me.cmbCollateral.SelectedIndex = 1 Then drLoanApp.CollateralFlag = True Else drLoanApp.CollateralFlag = False
        If Me.cmbLoanCallable.SelectedIndex = 1 Then drLoanApp.LoanCallable = True Else drLoanApp.LoanCallable = False
        drLoanApp.OtherTerms = Me.mmOtherTerms.Text
        drLoanApp.Remarks = Me.mmRemarks.Text
        ' Stored as the index minus one, so index 0 saves -1 and index 2 saves 1. With no
        ' selection it saves -2. LoadLoanApp adds the one back.
        drLoanApp.HoldingBasis = Me.cmbHoldingBasis.SelectedIndex - 1
        ' Stored unshifted, so no selection saves -1.
        drLoanApp.RndOption = Me.cmbRoundOption.SelectedIndex
        ' Initialise does not reset this box, so a new record keeps whatever text it already
        ' holds. A non-numeric value makes CInt throw.
        drLoanApp.RndDecPoint = CInt(Me.txtRoundDecPoint.Text)
        ' Stored as the index plus one, so index 0 saves 1 and no selection saves 0. LoadLoanApp
        ' subtracts the one again.
        drLoanApp.IntBasis = Me.cmbIntBasis.SelectedIndex + 1
        ' An empty agent code is stored as "N/A" rather than left blank.
        If Me.cmbSecAgentCode.EditValue = "" Then drLoanApp.qSecAgentCode = "N/A" Else drLoanApp.qSecAgentCode = Me.cmbSecAgentCode.EditValue
        drLoanApp.DateOfSale = Me.dtpDateOfSale.EditValue
        drLoanApp.SaleAmount = Me.calcSaleAmount.Value
        drLoanApp.ConstEndDate = Me.dtpContEndDate.EditValue
        ' Stamped on every save, edits included, so the prior key-in user and time are
        ' overwritten.
        drLoanApp.KeyInDate = Date.Now
        drLoanApp.KeyInBy = SecurityManager.CurrentUser.U_ID
        ' Only a newly created row is Detached. An edited row already belongs to the table, and
        ' adding it again would throw.
        If drLoanApp.RowState = DataRowState.Detached Then dtLoanApp.Rows.Add(drLoanApp)

        'Just bypass the Collateral Mst fields without validation
        Dim dtCollateralMst As New RS_RadarLoan.DSProLonBo.BoLonCollateralMstDataTable
        ' Collateral rows are always built fresh from the grid, so the grid's full contents form
        ' the list that is sent.
        Dim drCollateralMst As RS_RadarLoan.DSProLonBo.BoLonCollateralMstRow
        If Me.cmbCollateral.SelectedIndex = 1 Then
            ' GetRowCellValue returns Object, and each assignment below converts it implicitly to
            ' the typed column.
            For nRow As Integer = 0 To Me.gvCollateralMst.RowCount - 1
                drCollateralMst = dtCollateralMst.NewBoLonCollateralMstRow
                drCollateralMst.qLoanAccCode = Me.txtLoanAccCode.Text
                drCollateralMst.qAssetClass = Me.gvCollateralMst.GetRowCellValue(nRow, Me.gccCAssetClass)
                drCollateralMst.Value = Me.gvCollateralMst.GetRowCellValue(nRow, Me.gccCValue)
                drCollateralMst.SecurityRatio = Me.gvCollateralMst.GetRowCellValue(nRow, Me.gccCSecurityRatio)
                drCollateralMst.LastValueDate = Me.gvCollateralMst.GetRowCellValue(nRow, Me.gccCLastValueDate)
                drCollateralMst.Remarks = Me.gvCollateralMst.GetRowCellValue(nRow, Me.gccCRemarks)
                dtCollateralMst.Rows.Add(drCollateralMst)
            Next
        End If
        ' No collateral rows, either because the flag is not index 1 or because the grid is empty,
        ' results in Nothing being passed instead of an empty table.
        If dtCollateralMst.Rows.Count = 0 Then dtCollateralMst = Nothing

        'Update LoanApp and LoanCollateralMst records
        FendarenServices.RadarLoanService.UpdateLonApp(dtLoanApp, True, Me.txtLoanAccCode.Text, dtCollateralMst)

        'Update succeeded
        MessageBox.Show(MYLanguage.Str_RecordSaved, MYLanguage.Hdr_RecordSaved, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Reached only if UpdateLonApp returns without throwing. An exception skips the message
        ' and leaves the form open.
        Me.Close() 'Successfully save or edit will exit form and returned to calling form

    End Sub

    ''' <summary>
    ''' Fills every field from the row matching m_sLoanAccCode, reversing the encodings SaveLoanApp
    ''' applies.
    ''' </summary>
    Private Sub LoadLoanApp()
        Dim dtLoanApp As New RS_RadarLoan.DSProLonBo.BoLonApplicationSdfDataTable
        dtLoanApp = FendarenServices.RadarLoanService.GetLoanAppDetails(m_sLoanAccCode)

        If dtLoanApp.Rows.Count = 1 Then
            With dtLoanApp.Item(0)
                Me.txtLoanAccCode.Text = .qLoanAccCode
                Me.txtLoanAccCode.Properties.ReadOnly = True
                Me.dtpAppDate.EditValue = .AppDate

                ' Status codes map to images: P shows review, A approved, R denied, and any other
                ' code shows the default image.
                Select Case .Status
                    Case "P"
                        Me.picStatus.Image = My.Resources.Fendaren_Loan_Review
                    Case "A"
                        Me.picStatus.Image = My.Resources.Fendaren_Loan_Approved
                    Case "R"
                        Me.picStatus.Image = My.Resources.Fendaren_Loan_Denied
                    Case Else
                        Me.picStatus.Image = My.Resources.Fendaren_Default
                End Select

                ' Reverses the "Other-" encoding from SaveLoanApp. A stored value that starts with
                ' "Other" but has no hyphen leaves the split with one element, and indexing (1)
                ' throws.
                If Strings.Left(.LoanPurpose, 5) = "Other" Then
                    Me.cmbLoanPurpose.EditValue = "Other"
                    Me.txtOthLoanPurpose.Text = .LoanPurpose.Split(New Char() {"-"c}, 2)(1)
                Else
                    Me.cmbLoanPurpose.EditValue = .LoanPurpose
                End If
                If Strings.Left(.LoanType, 5) = "Other" Then
                    Me.cmbLoanType.EditValue = "Other"
                    Me.txtOthLoanType.Text = .LoanType.Split(New Char() {"-"c}, 2)(1)
                Else
                    Me.cmbLoanType.EditValue = .LoanType
                End If
                Me.cmbLoanNature.EditValue = .LoanNature
                Me.txtSyndicateID.EditValue = .SyndicationID
                Me.cmbCurrCode.SetMyValue(.qCurrencyCode)
                Me.calcProposeAmt.Value = .ProposedLoanAmt
                Me.calcTotCmitSyn.Value = .TotCmitSyn
                Me.calcCompanyCmit.Value = .CompanyCmit
                Me.calcMinCmitAllow.Value = .MinCmitAllowed
                Me.cmbBorrower.SetMyValue(.qBorrowerCode)
                Me.txtClientBankAcc.Text = .qClientBankAcc
                Me.dtpAgreementDate.EditValue = .AgreementDate
                Me.dtpAvailStartDate.EditValue = .AvailStartDate
                Me.dtpAvailExpDate.EditValue = .AvailExpDate
                Me.dtpEstCloseDate.EditValue = .EstCloseDate
                Me.dtpCmitExpDate.EditValue = .CmitExpDate
                Me.dtpRateLockDate.EditValue = .RateLockDate
                Me.dtpFinApprovalDate.EditValue = .FinApprovalDate
                Me.dtpContEndDate.EditValue = .ConstEndDate
                Me.txtLeadDayNft.EditValue = .LeadDayNft
                Me.cmbCountryCal.SetMyValue(.qCountryCal)
                Me.txtAccPolicy.Text = .AccPolicy
                ' A loaded record always gets a selection (0 or 1), whereas a new record starts at
                ' -1.
                If .CollateralFlag = True Then Me.cmbCollateral.SelectedIndex = 1 Else Me.cmbCollateral.SelectedIndex = 0
                If .LoanCallable = True Then Me.cmbLoanCallable.SelectedIndex = 1 Else Me.cmbLoanCallable.SelectedIndex = 0
                Me.dtpDateOfSale.EditValue = .DateOfSale
                Me.calcSaleAmount.Value = .SaleAmount
                Me.txtAmortisationPeriod.Text = .AmortPeriod
                Me.calcPrice.Value = .Price
                Me.calcBasisPtSpread.Value = .BasisPtSpread
                ' Inverse of the minus-one offset in SaveLoanApp, so a stored -1 selects index 0.
                Me.cmbHoldingBasis.SelectedIndex = .HoldingBasis + 1
                Me.cmbRoundOption.SelectedIndex = .RndOption
                Me.txtRoundDecPoint.Text = .RndDecPoint
                ' Inverse of the plus-one offset in SaveLoanApp, so a stored 1 selects index 0.
                Me.cmbIntBasis.SelectedIndex = .IntBasis - 1
                Me.cmbSecAgentCode.SetMyValue(.qSecAgentCode)
                Me.mmOtherTerms.Text = .OtherTerms
                Me.mmRemarks.Text = .Remarks
            End With
        Else
            ' Thrown when the code matches no row or several rows. Initialise does not catch it,
            ' so it reaches whoever called Initialise.
            Throw New Exception(MYLanguage.Str_GetLoanAppFail + m_sLoanAccCode + "!")
        End If

    End Sub
#End Region

End Class
