Partial Class FormRLApplicationSdf
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbWarning = New DevExpress.XtraEditors.ListBoxControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.gcLoanApp = New DevExpress.XtraEditors.GroupControl()
        Me.lblAccCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblAppDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAppDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtLoanAccCode = New DevExpress.XtraEditors.TextEdit()
        Me.xtcLoanApp = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpLoanInfo = New DevExpress.XtraTab.XtraTabPage()
        Me.gcLoanInfo = New DevExpress.XtraEditors.GroupControl()
        Me.picStatus = New DevExpress.XtraEditors.PictureEdit()
        Me.lblOthLoanType = New DevExpress.XtraEditors.LabelControl()
        Me.txtOthLoanType = New DevExpress.XtraEditors.TextEdit()
        Me.calcMinCmitAllow = New DevExpress.XtraEditors.CalcEdit()
        Me.calcCompanyCmit = New DevExpress.XtraEditors.CalcEdit()
        Me.calcTotCmitSyn = New DevExpress.XtraEditors.CalcEdit()
        Me.lblCompanyCmit = New DevExpress.XtraEditors.LabelControl()
        Me.lblMinCmitAllow = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotCmitSyn = New DevExpress.XtraEditors.LabelControl()
        Me.lblLoanPurpose = New DevExpress.XtraEditors.LabelControl()
        Me.lblLoanPurposeOth = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLoanNature = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCurrCode = New FendarenControls.FendarenLookUpEdit()
        Me.txtOthLoanPurpose = New DevExpress.XtraEditors.TextEdit()
        Me.lblCurrencyCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLoanType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSyndicateID = New DevExpress.XtraEditors.LabelControl()
        Me.calcProposeAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.txtSyndicateID = New DevExpress.XtraEditors.TextEdit()
        Me.lblLoanType = New DevExpress.XtraEditors.LabelControl()
        Me.lblLoanNature = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLoanPurpose = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblProposeAmt = New DevExpress.XtraEditors.LabelControl()
        Me.xtpBorrower = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gcBorrowerInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblPaidUpCapital = New DevExpress.XtraEditors.LabelControl()
        Me.calcPaidUpcCapital = New DevExpress.XtraEditors.CalcEdit()
        Me.lblRating = New DevExpress.XtraEditors.LabelControl()
        Me.txtRating = New DevExpress.XtraEditors.TextEdit()
        Me.txtContactNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtContactPerson = New DevExpress.XtraEditors.TextEdit()
        Me.txtBorrowerName = New DevExpress.XtraEditors.TextEdit()
        Me.lblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.lblContactPerson = New DevExpress.XtraEditors.LabelControl()
        Me.lblContactNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblBorrowerName = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.lblBorrowerCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBorrower = New FendarenControls.FendarenLookUpEdit()
        Me.xtpOtherLoanInfo = New DevExpress.XtraTab.XtraTabPage()
        Me.gcOthLoanInfo = New DevExpress.XtraEditors.GroupControl()
        Me.cmbIntBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblIntBasis = New DevExpress.XtraEditors.LabelControl()
        Me.calcBasisPtSpread = New DevExpress.XtraEditors.CalcEdit()
        Me.lblBasisPtSpread = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmortisationPeriod = New DevExpress.XtraEditors.TextEdit()
        Me.calcPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.lblAmortisationPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.lblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.txtRoundDecPoint = New DevExpress.XtraEditors.TextEdit()
        Me.lblHoldingBasis = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRoundOption = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.calcSaleAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblRoundOption = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDateOfSale = New DevExpress.XtraEditors.DateEdit()
        Me.cmbHoldingBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSaleAmount = New DevExpress.XtraEditors.LabelControl()
        Me.lblRoundDecPoint = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateOfSale = New DevExpress.XtraEditors.LabelControl()
        Me.dtpContEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblConstEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblClientBankAcc = New DevExpress.XtraEditors.LabelControl()
        Me.txtClientBankAcc = New DevExpress.XtraEditors.TextEdit()
        Me.txtAccPolicy = New DevExpress.XtraEditors.TextEdit()
        Me.lblAccPolicy = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLoanCallable = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCountryCal = New FendarenControls.FendarenLookUpEdit()
        Me.lblAgreementDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCountryCal = New DevExpress.XtraEditors.LabelControl()
        Me.lblAvailStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblLoanCallable = New DevExpress.XtraEditors.LabelControl()
        Me.txtLeadDayNft = New DevExpress.XtraEditors.TextEdit()
        Me.lblAvailExpDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFinApprovalDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblEstCloseDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpRateLockDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblCmitExpDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpCmitExpDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblRateLockDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEstCloseDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpAgreementDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFinApprovalDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAvailStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpAvailExpDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblLeadDayNft = New DevExpress.XtraEditors.LabelControl()
        Me.xtpSecAgent = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gcSecAgent = New DevExpress.XtraEditors.GroupControl()
        Me.txtSAContactNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtSAContactPerson = New DevExpress.XtraEditors.TextEdit()
        Me.txtSecAgentName = New DevExpress.XtraEditors.TextEdit()
        Me.lblSAAddress = New DevExpress.XtraEditors.LabelControl()
        Me.lblSAContactPerson = New DevExpress.XtraEditors.LabelControl()
        Me.lblSAContactNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecAgentName = New DevExpress.XtraEditors.LabelControl()
        Me.txtSAAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.lblSecAgentCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSecAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.xtpCollateral = New DevExpress.XtraTab.XtraTabPage()
        Me.gcCollateral = New DevExpress.XtraEditors.GroupControl()
        Me.gcCollateralDetails = New DevExpress.XtraEditors.GroupControl()
        Me.gcCollateralMst = New DevExpress.XtraGrid.GridControl()
        Me.gvCollateralMst = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccCAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbAssetClass = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccCValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.calcAmt = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccCSecurityRatio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCLastValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dtpDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccCRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCLoanAccCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblCollateral = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnDelCollateral = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddCollateral = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbCollateral = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.xtpRemarks = New DevExpress.XtraTab.XtraTabPage()
        Me.gcRemarks = New DevExpress.XtraEditors.GroupControl()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.mmOtherTerms = New DevExpress.XtraEditors.MemoEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.lblOtherTerms = New DevExpress.XtraEditors.LabelControl()
        Me.dvpLoanInfo = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpBorrower = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpOther = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpAccCode = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpCollateral = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.Panel4.SuspendLayout()
        CType(Me.lbWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLoanApp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcLoanApp.SuspendLayout()
        CType(Me.dtpAppDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAppDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcLoanApp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcLoanApp.SuspendLayout()
        Me.xtpLoanInfo.SuspendLayout()
        CType(Me.gcLoanInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcLoanInfo.SuspendLayout()
        CType(Me.picStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOthLoanType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcMinCmitAllow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcCompanyCmit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcTotCmitSyn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanNature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOthLoanPurpose.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcProposeAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSyndicateID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanPurpose.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpBorrower.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.gcBorrowerInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcBorrowerInfo.SuspendLayout()
        CType(Me.calcPaidUpcCapital.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBorrowerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBorrower.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpOtherLoanInfo.SuspendLayout()
        CType(Me.gcOthLoanInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcOthLoanInfo.SuspendLayout()
        CType(Me.cmbIntBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcBasisPtSpread.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmortisationPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoundDecPoint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRoundOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcSaleAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateOfSale.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateOfSale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHoldingBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpContEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpContEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClientBankAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccPolicy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanCallable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCountryCal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLeadDayNft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinApprovalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinApprovalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRateLockDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRateLockDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCmitExpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCmitExpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEstCloseDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEstCloseDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAgreementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAgreementDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAvailStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAvailStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAvailExpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAvailExpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpSecAgent.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.gcSecAgent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcSecAgent.SuspendLayout()
        CType(Me.txtSAContactNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSAContactPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSecAgentName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSAAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSecAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpCollateral.SuspendLayout()
        CType(Me.gcCollateral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcCollateral.SuspendLayout()
        CType(Me.gcCollateralDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcCollateralDetails.SuspendLayout()
        CType(Me.gcCollateralMst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCollateralMst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAssetClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cmbCollateral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpRemarks.SuspendLayout()
        CType(Me.gcRemarks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcRemarks.SuspendLayout()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmOtherTerms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpLoanInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBorrower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpOther, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAccCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCollateral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lbWarning)
        Me.Panel4.Controls.Add(Me.btnSave)
        Me.Panel4.Controls.Add(Me.btnCancel)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 670)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(953, 71)
        Me.Panel4.TabIndex = 99
        '
        'lbWarning
        '
        Me.lbWarning.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lbWarning.Appearance.Options.UseForeColor = True
        Me.lbWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbWarning.Location = New System.Drawing.Point(0, 0)
        Me.lbWarning.Name = "lbWarning"
        Me.lbWarning.Size = New System.Drawing.Size(751, 69)
        Me.lbWarning.TabIndex = 65
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(751, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 69)
        Me.btnSave.TabIndex = 20
        Me.btnSave.Text = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Cancel
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(851, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 69)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "btnCancel"
        '
        'gcLoanApp
        '
        Me.gcLoanApp.Controls.Add(Me.lblAccCode)
        Me.gcLoanApp.Controls.Add(Me.lblAppDate)
        Me.gcLoanApp.Controls.Add(Me.dtpAppDate)
        Me.gcLoanApp.Controls.Add(Me.txtLoanAccCode)
        Me.gcLoanApp.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcLoanApp.Location = New System.Drawing.Point(0, 0)
        Me.gcLoanApp.Name = "gcLoanApp"
        Me.gcLoanApp.Size = New System.Drawing.Size(953, 87)
        Me.gcLoanApp.TabIndex = 100
        Me.gcLoanApp.Text = "gcLoanApp"
        '
        'lblAccCode
        '
        Me.lblAccCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAccCode.Location = New System.Drawing.Point(32, 31)
        Me.lblAccCode.Name = "lblAccCode"
        Me.lblAccCode.Size = New System.Drawing.Size(52, 13)
        Me.lblAccCode.TabIndex = 8
        Me.lblAccCode.Text = "lblAccCode"
        '
        'lblAppDate
        '
        Me.lblAppDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAppDate.Location = New System.Drawing.Point(32, 57)
        Me.lblAppDate.Name = "lblAppDate"
        Me.lblAppDate.Size = New System.Drawing.Size(52, 13)
        Me.lblAppDate.TabIndex = 9
        Me.lblAppDate.Text = "lblAppDate"
        '
        'dtpAppDate
        '
        Me.dtpAppDate.EditValue = Nothing
        Me.dtpAppDate.Location = New System.Drawing.Point(137, 54)
        Me.dtpAppDate.Name = "dtpAppDate"
        Me.dtpAppDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAppDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAppDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpAppDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAppDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpAppDate.TabIndex = 2
        '
        'txtLoanAccCode
        '
        Me.txtLoanAccCode.Location = New System.Drawing.Point(137, 28)
        Me.txtLoanAccCode.Name = "txtLoanAccCode"
        Me.txtLoanAccCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLoanAccCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtLoanAccCode.Size = New System.Drawing.Size(150, 20)
        Me.txtLoanAccCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAccCode.SetValidationRule(Me.txtLoanAccCode, ConditionValidationRule1)
        '
        'xtcLoanApp
        '
        Me.xtcLoanApp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcLoanApp.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        Me.xtcLoanApp.HeaderOrientation = DevExpress.XtraTab.TabOrientation.Horizontal
        Me.xtcLoanApp.Location = New System.Drawing.Point(0, 87)
        Me.xtcLoanApp.Name = "xtcLoanApp"
        Me.xtcLoanApp.SelectedTabPage = Me.xtpOtherLoanInfo
        Me.xtcLoanApp.Size = New System.Drawing.Size(953, 583)
        Me.xtcLoanApp.TabIndex = 101
        Me.xtcLoanApp.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpLoanInfo, Me.xtpBorrower, Me.xtpOtherLoanInfo, Me.xtpSecAgent, Me.xtpCollateral, Me.xtpRemarks})
        '
        'xtpLoanInfo
        '
        Me.xtpLoanInfo.Controls.Add(Me.gcLoanInfo)
        Me.xtpLoanInfo.Image = Global.ObreRo.My.Resources.Resources.Calculator
        Me.xtpLoanInfo.Name = "xtpLoanInfo"
        Me.xtpLoanInfo.Size = New System.Drawing.Size(811, 577)
        Me.xtpLoanInfo.Text = "xtpLoanInfo"
        '
        'gcLoanInfo
        '
        Me.gcLoanInfo.Controls.Add(Me.picStatus)
        Me.gcLoanInfo.Controls.Add(Me.lblOthLoanType)
        Me.gcLoanInfo.Controls.Add(Me.txtOthLoanType)
        Me.gcLoanInfo.Controls.Add(Me.calcMinCmitAllow)
        Me.gcLoanInfo.Controls.Add(Me.calcCompanyCmit)
        Me.gcLoanInfo.Controls.Add(Me.calcTotCmitSyn)
        Me.gcLoanInfo.Controls.Add(Me.lblCompanyCmit)
        Me.gcLoanInfo.Controls.Add(Me.lblMinCmitAllow)
        Me.gcLoanInfo.Controls.Add(Me.lblTotCmitSyn)
        Me.gcLoanInfo.Controls.Add(Me.lblLoanPurpose)
        Me.gcLoanInfo.Controls.Add(Me.lblLoanPurposeOth)
        Me.gcLoanInfo.Controls.Add(Me.cmbLoanNature)
        Me.gcLoanInfo.Controls.Add(Me.cmbCurrCode)
        Me.gcLoanInfo.Controls.Add(Me.txtOthLoanPurpose)
        Me.gcLoanInfo.Controls.Add(Me.lblCurrencyCode)
        Me.gcLoanInfo.Controls.Add(Me.cmbLoanType)
        Me.gcLoanInfo.Controls.Add(Me.lblSyndicateID)
        Me.gcLoanInfo.Controls.Add(Me.calcProposeAmt)
        Me.gcLoanInfo.Controls.Add(Me.txtSyndicateID)
        Me.gcLoanInfo.Controls.Add(Me.lblLoanType)
        Me.gcLoanInfo.Controls.Add(Me.lblLoanNature)
        Me.gcLoanInfo.Controls.Add(Me.cmbLoanPurpose)
        Me.gcLoanInfo.Controls.Add(Me.lblProposeAmt)
        Me.gcLoanInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLoanInfo.Location = New System.Drawing.Point(0, 0)
        Me.gcLoanInfo.Name = "gcLoanInfo"
        Me.gcLoanInfo.Size = New System.Drawing.Size(811, 577)
        Me.gcLoanInfo.TabIndex = 5
        Me.gcLoanInfo.Text = "gcLoanInfo"
        '
        'picStatus
        '
        Me.picStatus.EditValue = Global.ObreRo.My.Resources.Resources.Fendaren_Loan_Approved
        Me.picStatus.Location = New System.Drawing.Point(669, 36)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.picStatus.Properties.Appearance.Options.UseBackColor = True
        Me.picStatus.Size = New System.Drawing.Size(122, 118)
        Me.picStatus.TabIndex = 12
        '
        'lblOthLoanType
        '
        Me.lblOthLoanType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblOthLoanType.Location = New System.Drawing.Point(38, 116)
        Me.lblOthLoanType.Name = "lblOthLoanType"
        Me.lblOthLoanType.Size = New System.Drawing.Size(75, 13)
        Me.lblOthLoanType.TabIndex = 159
        Me.lblOthLoanType.Text = "lblOthLoanType"
        '
        'txtOthLoanType
        '
        Me.txtOthLoanType.Location = New System.Drawing.Point(200, 113)
        Me.txtOthLoanType.Name = "txtOthLoanType"
        Me.txtOthLoanType.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOthLoanType.Properties.Appearance.Options.UseBackColor = True
        Me.txtOthLoanType.Size = New System.Drawing.Size(335, 20)
        Me.txtOthLoanType.TabIndex = 9
        '
        'calcMinCmitAllow
        '
        Me.calcMinCmitAllow.Location = New System.Drawing.Point(200, 293)
        Me.calcMinCmitAllow.Name = "calcMinCmitAllow"
        Me.calcMinCmitAllow.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcMinCmitAllow.Properties.Appearance.Options.UseBackColor = True
        Me.calcMinCmitAllow.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcMinCmitAllow.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcMinCmitAllow.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcMinCmitAllow.Properties.Mask.EditMask = "n"
        Me.calcMinCmitAllow.Size = New System.Drawing.Size(150, 20)
        Me.calcMinCmitAllow.TabIndex = 16
        '
        'calcCompanyCmit
        '
        Me.calcCompanyCmit.Location = New System.Drawing.Point(200, 267)
        Me.calcCompanyCmit.Name = "calcCompanyCmit"
        Me.calcCompanyCmit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcCompanyCmit.Properties.Appearance.Options.UseBackColor = True
        Me.calcCompanyCmit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcCompanyCmit.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcCompanyCmit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcCompanyCmit.Properties.Mask.EditMask = "n"
        Me.calcCompanyCmit.Size = New System.Drawing.Size(150, 20)
        Me.calcCompanyCmit.TabIndex = 15
        '
        'calcTotCmitSyn
        '
        Me.calcTotCmitSyn.Location = New System.Drawing.Point(200, 241)
        Me.calcTotCmitSyn.Name = "calcTotCmitSyn"
        Me.calcTotCmitSyn.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.calcTotCmitSyn.Properties.Appearance.Options.UseBackColor = True
        Me.calcTotCmitSyn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcTotCmitSyn.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcTotCmitSyn.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcTotCmitSyn.Properties.Mask.EditMask = "n"
        Me.calcTotCmitSyn.Size = New System.Drawing.Size(150, 20)
        Me.calcTotCmitSyn.TabIndex = 14
        '
        'lblCompanyCmit
        '
        Me.lblCompanyCmit.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCompanyCmit.Location = New System.Drawing.Point(38, 270)
        Me.lblCompanyCmit.Name = "lblCompanyCmit"
        Me.lblCompanyCmit.Size = New System.Drawing.Size(76, 13)
        Me.lblCompanyCmit.TabIndex = 144
        Me.lblCompanyCmit.Text = "lblCompanyCmit"
        '
        'lblMinCmitAllow
        '
        Me.lblMinCmitAllow.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblMinCmitAllow.Location = New System.Drawing.Point(38, 296)
        Me.lblMinCmitAllow.Name = "lblMinCmitAllow"
        Me.lblMinCmitAllow.Size = New System.Drawing.Size(72, 13)
        Me.lblMinCmitAllow.TabIndex = 143
        Me.lblMinCmitAllow.Text = "lblMinCmitAllow"
        '
        'lblTotCmitSyn
        '
        Me.lblTotCmitSyn.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblTotCmitSyn.Location = New System.Drawing.Point(38, 244)
        Me.lblTotCmitSyn.Name = "lblTotCmitSyn"
        Me.lblTotCmitSyn.Size = New System.Drawing.Size(65, 13)
        Me.lblTotCmitSyn.TabIndex = 142
        Me.lblTotCmitSyn.Text = "lblTotCmitSyn"
        '
        'lblLoanPurpose
        '
        Me.lblLoanPurpose.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanPurpose.Location = New System.Drawing.Point(38, 40)
        Me.lblLoanPurpose.Name = "lblLoanPurpose"
        Me.lblLoanPurpose.Size = New System.Drawing.Size(72, 13)
        Me.lblLoanPurpose.TabIndex = 40
        Me.lblLoanPurpose.Text = "lblLoanPurpose"
        '
        'lblLoanPurposeOth
        '
        Me.lblLoanPurposeOth.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanPurposeOth.Location = New System.Drawing.Point(38, 66)
        Me.lblLoanPurposeOth.Name = "lblLoanPurposeOth"
        Me.lblLoanPurposeOth.Size = New System.Drawing.Size(90, 13)
        Me.lblLoanPurposeOth.TabIndex = 141
        Me.lblLoanPurposeOth.Text = "lblLoanPurposeOth"
        '
        'cmbLoanNature
        '
        Me.cmbLoanNature.Location = New System.Drawing.Point(200, 138)
        Me.cmbLoanNature.Name = "cmbLoanNature"
        Me.cmbLoanNature.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanNature.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanNature.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbLoanNature.Size = New System.Drawing.Size(150, 20)
        Me.cmbLoanNature.TabIndex = 10
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpLoanInfo.SetValidationRule(Me.cmbLoanNature, ConditionValidationRule2)
        '
        'cmbCurrCode
        '
        Me.cmbCurrCode.Location = New System.Drawing.Point(200, 190)
        Me.cmbCurrCode.Name = "cmbCurrCode"
        Me.cmbCurrCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurrCode.Properties.DropDownRows = 8
        Me.cmbCurrCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrCode.Properties.HotTrackItems = False
        Me.cmbCurrCode.Properties.NullText = ""
        Me.cmbCurrCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCurrCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbCurrCode.TabIndex = 12
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpLoanInfo.SetValidationRule(Me.cmbCurrCode, ConditionValidationRule3)
        '
        'txtOthLoanPurpose
        '
        Me.txtOthLoanPurpose.Location = New System.Drawing.Point(200, 63)
        Me.txtOthLoanPurpose.Name = "txtOthLoanPurpose"
        Me.txtOthLoanPurpose.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOthLoanPurpose.Properties.Appearance.Options.UseBackColor = True
        Me.txtOthLoanPurpose.Size = New System.Drawing.Size(335, 20)
        Me.txtOthLoanPurpose.TabIndex = 7
        '
        'lblCurrencyCode
        '
        Me.lblCurrencyCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCurrencyCode.Location = New System.Drawing.Point(38, 193)
        Me.lblCurrencyCode.Name = "lblCurrencyCode"
        Me.lblCurrencyCode.Size = New System.Drawing.Size(79, 13)
        Me.lblCurrencyCode.TabIndex = 128
        Me.lblCurrencyCode.Text = "lblCurrencyCode"
        '
        'cmbLoanType
        '
        Me.cmbLoanType.Location = New System.Drawing.Point(200, 88)
        Me.cmbLoanType.Name = "cmbLoanType"
        Me.cmbLoanType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbLoanType.Size = New System.Drawing.Size(150, 20)
        Me.cmbLoanType.TabIndex = 8
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpLoanInfo.SetValidationRule(Me.cmbLoanType, ConditionValidationRule4)
        '
        'lblSyndicateID
        '
        Me.lblSyndicateID.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSyndicateID.Location = New System.Drawing.Point(38, 167)
        Me.lblSyndicateID.Name = "lblSyndicateID"
        Me.lblSyndicateID.Size = New System.Drawing.Size(68, 13)
        Me.lblSyndicateID.TabIndex = 62
        Me.lblSyndicateID.Text = "lblSyndicateID"
        '
        'calcProposeAmt
        '
        Me.calcProposeAmt.Location = New System.Drawing.Point(200, 216)
        Me.calcProposeAmt.Name = "calcProposeAmt"
        Me.calcProposeAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcProposeAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcProposeAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcProposeAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcProposeAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcProposeAmt.Properties.Mask.EditMask = "n"
        Me.calcProposeAmt.Size = New System.Drawing.Size(150, 20)
        Me.calcProposeAmt.TabIndex = 13
        '
        'txtSyndicateID
        '
        Me.txtSyndicateID.Location = New System.Drawing.Point(200, 164)
        Me.txtSyndicateID.Name = "txtSyndicateID"
        Me.txtSyndicateID.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSyndicateID.Properties.Appearance.Options.UseBackColor = True
        Me.txtSyndicateID.Size = New System.Drawing.Size(336, 20)
        Me.txtSyndicateID.TabIndex = 11
        '
        'lblLoanType
        '
        Me.lblLoanType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanType.Location = New System.Drawing.Point(38, 91)
        Me.lblLoanType.Name = "lblLoanType"
        Me.lblLoanType.Size = New System.Drawing.Size(57, 13)
        Me.lblLoanType.TabIndex = 44
        Me.lblLoanType.Text = "lblLoanType"
        '
        'lblLoanNature
        '
        Me.lblLoanNature.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanNature.Location = New System.Drawing.Point(38, 141)
        Me.lblLoanNature.Name = "lblLoanNature"
        Me.lblLoanNature.Size = New System.Drawing.Size(66, 13)
        Me.lblLoanNature.TabIndex = 42
        Me.lblLoanNature.Text = "lblLoanNature"
        '
        'cmbLoanPurpose
        '
        Me.cmbLoanPurpose.Location = New System.Drawing.Point(200, 37)
        Me.cmbLoanPurpose.Name = "cmbLoanPurpose"
        Me.cmbLoanPurpose.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanPurpose.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanPurpose.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbLoanPurpose.Size = New System.Drawing.Size(150, 20)
        Me.cmbLoanPurpose.TabIndex = 6
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpLoanInfo.SetValidationRule(Me.cmbLoanPurpose, ConditionValidationRule5)
        '
        'lblProposeAmt
        '
        Me.lblProposeAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblProposeAmt.Location = New System.Drawing.Point(38, 219)
        Me.lblProposeAmt.Name = "lblProposeAmt"
        Me.lblProposeAmt.Size = New System.Drawing.Size(68, 13)
        Me.lblProposeAmt.TabIndex = 107
        Me.lblProposeAmt.Text = "lblProposeAmt"
        '
        'xtpBorrower
        '
        Me.xtpBorrower.Controls.Add(Me.Panel1)
        Me.xtpBorrower.Image = Global.ObreRo.My.Resources.Resources.Broker2
        Me.xtpBorrower.Name = "xtpBorrower"
        Me.xtpBorrower.Size = New System.Drawing.Size(811, 577)
        Me.xtpBorrower.Text = "xtpBorrower"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gcBorrowerInfo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(811, 577)
        Me.Panel1.TabIndex = 66
        '
        'gcBorrowerInfo
        '
        Me.gcBorrowerInfo.Controls.Add(Me.lblPaidUpCapital)
        Me.gcBorrowerInfo.Controls.Add(Me.calcPaidUpcCapital)
        Me.gcBorrowerInfo.Controls.Add(Me.lblRating)
        Me.gcBorrowerInfo.Controls.Add(Me.txtRating)
        Me.gcBorrowerInfo.Controls.Add(Me.txtContactNo)
        Me.gcBorrowerInfo.Controls.Add(Me.txtContactPerson)
        Me.gcBorrowerInfo.Controls.Add(Me.txtBorrowerName)
        Me.gcBorrowerInfo.Controls.Add(Me.lblAddress)
        Me.gcBorrowerInfo.Controls.Add(Me.lblContactPerson)
        Me.gcBorrowerInfo.Controls.Add(Me.lblContactNo)
        Me.gcBorrowerInfo.Controls.Add(Me.lblBorrowerName)
        Me.gcBorrowerInfo.Controls.Add(Me.txtAddress)
        Me.gcBorrowerInfo.Controls.Add(Me.lblBorrowerCode)
        Me.gcBorrowerInfo.Controls.Add(Me.cmbBorrower)
        Me.gcBorrowerInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBorrowerInfo.Location = New System.Drawing.Point(0, 0)
        Me.gcBorrowerInfo.Name = "gcBorrowerInfo"
        Me.gcBorrowerInfo.Size = New System.Drawing.Size(811, 577)
        Me.gcBorrowerInfo.TabIndex = 18
        Me.gcBorrowerInfo.Text = "gcBorrowerInfo"
        '
        'lblPaidUpCapital
        '
        Me.lblPaidUpCapital.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPaidUpCapital.Location = New System.Drawing.Point(38, 191)
        Me.lblPaidUpCapital.Name = "lblPaidUpCapital"
        Me.lblPaidUpCapital.Size = New System.Drawing.Size(76, 13)
        Me.lblPaidUpCapital.TabIndex = 158
        Me.lblPaidUpCapital.Text = "lblPaidUpCapital"
        '
        'calcPaidUpcCapital
        '
        Me.calcPaidUpcCapital.Location = New System.Drawing.Point(200, 188)
        Me.calcPaidUpcCapital.Name = "calcPaidUpcCapital"
        Me.calcPaidUpcCapital.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.calcPaidUpcCapital.Properties.Appearance.Options.UseBackColor = True
        Me.calcPaidUpcCapital.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcPaidUpcCapital.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcPaidUpcCapital.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPaidUpcCapital.Properties.Mask.EditMask = "n"
        Me.calcPaidUpcCapital.Properties.ReadOnly = True
        Me.calcPaidUpcCapital.Size = New System.Drawing.Size(150, 20)
        Me.calcPaidUpcCapital.TabIndex = 24
        '
        'lblRating
        '
        Me.lblRating.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblRating.Location = New System.Drawing.Point(38, 217)
        Me.lblRating.Name = "lblRating"
        Me.lblRating.Size = New System.Drawing.Size(41, 13)
        Me.lblRating.TabIndex = 157
        Me.lblRating.Text = "lblRating"
        '
        'txtRating
        '
        Me.txtRating.Location = New System.Drawing.Point(200, 214)
        Me.txtRating.Name = "txtRating"
        Me.txtRating.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRating.Properties.Appearance.Options.UseBackColor = True
        Me.txtRating.Properties.ReadOnly = True
        Me.txtRating.Size = New System.Drawing.Size(150, 20)
        Me.txtRating.TabIndex = 25
        '
        'txtContactNo
        '
        Me.txtContactNo.Location = New System.Drawing.Point(200, 162)
        Me.txtContactNo.Name = "txtContactNo"
        Me.txtContactNo.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtContactNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtContactNo.Properties.ReadOnly = True
        Me.txtContactNo.Size = New System.Drawing.Size(150, 20)
        Me.txtContactNo.TabIndex = 23
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Location = New System.Drawing.Point(200, 136)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtContactPerson.Properties.Appearance.Options.UseBackColor = True
        Me.txtContactPerson.Properties.ReadOnly = True
        Me.txtContactPerson.Size = New System.Drawing.Size(337, 20)
        Me.txtContactPerson.TabIndex = 22
        '
        'txtBorrowerName
        '
        Me.txtBorrowerName.Location = New System.Drawing.Point(200, 63)
        Me.txtBorrowerName.Name = "txtBorrowerName"
        Me.txtBorrowerName.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBorrowerName.Properties.Appearance.Options.UseBackColor = True
        Me.txtBorrowerName.Properties.ReadOnly = True
        Me.txtBorrowerName.Size = New System.Drawing.Size(339, 20)
        Me.txtBorrowerName.TabIndex = 20
        '
        'lblAddress
        '
        Me.lblAddress.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAddress.Location = New System.Drawing.Point(38, 92)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(49, 13)
        Me.lblAddress.TabIndex = 156
        Me.lblAddress.Text = "lblAddress"
        '
        'lblContactPerson
        '
        Me.lblContactPerson.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblContactPerson.Location = New System.Drawing.Point(38, 139)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(81, 13)
        Me.lblContactPerson.TabIndex = 155
        Me.lblContactPerson.Text = "lblContactPerson"
        '
        'lblContactNo
        '
        Me.lblContactNo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblContactNo.Location = New System.Drawing.Point(38, 165)
        Me.lblContactNo.Name = "lblContactNo"
        Me.lblContactNo.Size = New System.Drawing.Size(61, 13)
        Me.lblContactNo.TabIndex = 154
        Me.lblContactNo.Text = "lblContactNo"
        '
        'lblBorrowerName
        '
        Me.lblBorrowerName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblBorrowerName.Location = New System.Drawing.Point(38, 66)
        Me.lblBorrowerName.Name = "lblBorrowerName"
        Me.lblBorrowerName.Size = New System.Drawing.Size(81, 13)
        Me.lblBorrowerName.TabIndex = 153
        Me.lblBorrowerName.Text = "lblBorrowerName"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(200, 89)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAddress.Properties.Appearance.Options.UseBackColor = True
        Me.txtAddress.Properties.ReadOnly = True
        Me.txtAddress.Size = New System.Drawing.Size(339, 41)
        Me.txtAddress.TabIndex = 21
        '
        'lblBorrowerCode
        '
        Me.lblBorrowerCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblBorrowerCode.Location = New System.Drawing.Point(38, 40)
        Me.lblBorrowerCode.Name = "lblBorrowerCode"
        Me.lblBorrowerCode.Size = New System.Drawing.Size(79, 13)
        Me.lblBorrowerCode.TabIndex = 7
        Me.lblBorrowerCode.Text = "lblBorrowerCode"
        '
        'cmbBorrower
        '
        Me.cmbBorrower.Location = New System.Drawing.Point(200, 37)
        Me.cmbBorrower.Name = "cmbBorrower"
        Me.cmbBorrower.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBorrower.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBorrower.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBorrower.Properties.DropDownRows = 8
        Me.cmbBorrower.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBorrower.Properties.HotTrackItems = False
        Me.cmbBorrower.Properties.NullText = ""
        Me.cmbBorrower.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBorrower.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbBorrower.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBorrower.Size = New System.Drawing.Size(150, 20)
        Me.cmbBorrower.TabIndex = 19
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpBorrower.SetValidationRule(Me.cmbBorrower, ConditionValidationRule6)
        '
        'xtpOtherLoanInfo
        '
        Me.xtpOtherLoanInfo.Controls.Add(Me.gcOthLoanInfo)
        Me.xtpOtherLoanInfo.Image = Global.ObreRo.My.Resources.Resources.List
        Me.xtpOtherLoanInfo.Name = "xtpOtherLoanInfo"
        Me.xtpOtherLoanInfo.Size = New System.Drawing.Size(811, 577)
        Me.xtpOtherLoanInfo.Text = "xtpOtherLoanInfo"
        '
        'gcOthLoanInfo
        '
        Me.gcOthLoanInfo.Controls.Add(Me.cmbIntBasis)
        Me.gcOthLoanInfo.Controls.Add(Me.lblIntBasis)
        Me.gcOthLoanInfo.Controls.Add(Me.calcBasisPtSpread)
        Me.gcOthLoanInfo.Controls.Add(Me.lblBasisPtSpread)
        Me.gcOthLoanInfo.Controls.Add(Me.txtAmortisationPeriod)
        Me.gcOthLoanInfo.Controls.Add(Me.calcPrice)
        Me.gcOthLoanInfo.Controls.Add(Me.lblAmortisationPeriod)
        Me.gcOthLoanInfo.Controls.Add(Me.lblPrice)
        Me.gcOthLoanInfo.Controls.Add(Me.txtRoundDecPoint)
        Me.gcOthLoanInfo.Controls.Add(Me.lblHoldingBasis)
        Me.gcOthLoanInfo.Controls.Add(Me.cmbRoundOption)
        Me.gcOthLoanInfo.Controls.Add(Me.calcSaleAmount)
        Me.gcOthLoanInfo.Controls.Add(Me.lblRoundOption)
        Me.gcOthLoanInfo.Controls.Add(Me.dtpDateOfSale)
        Me.gcOthLoanInfo.Controls.Add(Me.cmbHoldingBasis)
        Me.gcOthLoanInfo.Controls.Add(Me.lblSaleAmount)
        Me.gcOthLoanInfo.Controls.Add(Me.lblRoundDecPoint)
        Me.gcOthLoanInfo.Controls.Add(Me.lblDateOfSale)
        Me.gcOthLoanInfo.Controls.Add(Me.dtpContEndDate)
        Me.gcOthLoanInfo.Controls.Add(Me.lblConstEndDate)
        Me.gcOthLoanInfo.Controls.Add(Me.lblClientBankAcc)
        Me.gcOthLoanInfo.Controls.Add(Me.txtClientBankAcc)
        Me.gcOthLoanInfo.Controls.Add(Me.txtAccPolicy)
        Me.gcOthLoanInfo.Controls.Add(Me.lblAccPolicy)
        Me.gcOthLoanInfo.Controls.Add(Me.cmbLoanCallable)
        Me.gcOthLoanInfo.Controls.Add(Me.cmbCountryCal)
        Me.gcOthLoanInfo.Controls.Add(Me.lblAgreementDate)
        Me.gcOthLoanInfo.Controls.Add(Me.lblCountryCal)
        Me.gcOthLoanInfo.Controls.Add(Me.lblAvailStartDate)
        Me.gcOthLoanInfo.Controls.Add(Me.lblLoanCallable)
        Me.gcOthLoanInfo.Controls.Add(Me.txtLeadDayNft)
        Me.gcOthLoanInfo.Controls.Add(Me.lblAvailExpDate)
        Me.gcOthLoanInfo.Controls.Add(Me.dtpFinApprovalDate)
        Me.gcOthLoanInfo.Controls.Add(Me.lblEstCloseDate)
        Me.gcOthLoanInfo.Controls.Add(Me.dtpRateLockDate)
        Me.gcOthLoanInfo.Controls.Add(Me.lblCmitExpDate)
        Me.gcOthLoanInfo.Controls.Add(Me.dtpCmitExpDate)
        Me.gcOthLoanInfo.Controls.Add(Me.lblRateLockDate)
        Me.gcOthLoanInfo.Controls.Add(Me.dtpEstCloseDate)
        Me.gcOthLoanInfo.Controls.Add(Me.dtpAgreementDate)
        Me.gcOthLoanInfo.Controls.Add(Me.lblFinApprovalDate)
        Me.gcOthLoanInfo.Controls.Add(Me.dtpAvailStartDate)
        Me.gcOthLoanInfo.Controls.Add(Me.dtpAvailExpDate)
        Me.gcOthLoanInfo.Controls.Add(Me.lblLeadDayNft)
        Me.gcOthLoanInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcOthLoanInfo.Location = New System.Drawing.Point(0, 0)
        Me.gcOthLoanInfo.Name = "gcOthLoanInfo"
        Me.gcOthLoanInfo.Size = New System.Drawing.Size(811, 577)
        Me.gcOthLoanInfo.TabIndex = 27
        Me.gcOthLoanInfo.Text = "gcOthLoanInfo"
        '
        'cmbIntBasis
        '
        Me.cmbIntBasis.Location = New System.Drawing.Point(592, 269)
        Me.cmbIntBasis.Name = "cmbIntBasis"
        Me.cmbIntBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIntBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIntBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbIntBasis.Properties.Items.AddRange(New Object() {"1 - Actual / Actual", "2 - Actual / 360", "3 - Actual / 365"})
        Me.cmbIntBasis.Size = New System.Drawing.Size(150, 20)
        Me.cmbIntBasis.TabIndex = 50
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpOther.SetValidationRule(Me.cmbIntBasis, ConditionValidationRule7)
        '
        'lblIntBasis
        '
        Me.lblIntBasis.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblIntBasis.Location = New System.Drawing.Point(430, 272)
        Me.lblIntBasis.Name = "lblIntBasis"
        Me.lblIntBasis.Size = New System.Drawing.Size(48, 13)
        Me.lblIntBasis.TabIndex = 195
        Me.lblIntBasis.Text = "lblIntBasis"
        '
        'calcBasisPtSpread
        '
        Me.calcBasisPtSpread.Location = New System.Drawing.Point(592, 165)
        Me.calcBasisPtSpread.Name = "calcBasisPtSpread"
        Me.calcBasisPtSpread.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcBasisPtSpread.Properties.Appearance.Options.UseBackColor = True
        Me.calcBasisPtSpread.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcBasisPtSpread.Properties.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);0.0000"
        Me.calcBasisPtSpread.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcBasisPtSpread.Properties.Mask.EditMask = "n8"
        Me.calcBasisPtSpread.Size = New System.Drawing.Size(150, 20)
        Me.calcBasisPtSpread.TabIndex = 46
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpOther.SetValidationRule(Me.calcBasisPtSpread, ConditionValidationRule8)
        '
        'lblBasisPtSpread
        '
        Me.lblBasisPtSpread.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblBasisPtSpread.Location = New System.Drawing.Point(430, 168)
        Me.lblBasisPtSpread.Name = "lblBasisPtSpread"
        Me.lblBasisPtSpread.Size = New System.Drawing.Size(78, 13)
        Me.lblBasisPtSpread.TabIndex = 193
        Me.lblBasisPtSpread.Text = "lblBasisPtSpread"
        '
        'txtAmortisationPeriod
        '
        Me.txtAmortisationPeriod.Location = New System.Drawing.Point(592, 113)
        Me.txtAmortisationPeriod.Name = "txtAmortisationPeriod"
        Me.txtAmortisationPeriod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmortisationPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.txtAmortisationPeriod.Properties.Mask.EditMask = "n0"
        Me.txtAmortisationPeriod.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmortisationPeriod.Size = New System.Drawing.Size(150, 20)
        Me.txtAmortisationPeriod.TabIndex = 44
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpOther.SetValidationRule(Me.txtAmortisationPeriod, ConditionValidationRule9)
        '
        'calcPrice
        '
        Me.calcPrice.Location = New System.Drawing.Point(592, 139)
        Me.calcPrice.Name = "calcPrice"
        Me.calcPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcPrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcPrice.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.calcPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPrice.Properties.Mask.EditMask = "p"
        Me.calcPrice.Size = New System.Drawing.Size(150, 20)
        Me.calcPrice.TabIndex = 45
        '
        'lblAmortisationPeriod
        '
        Me.lblAmortisationPeriod.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAmortisationPeriod.Location = New System.Drawing.Point(430, 116)
        Me.lblAmortisationPeriod.Name = "lblAmortisationPeriod"
        Me.lblAmortisationPeriod.Size = New System.Drawing.Size(100, 13)
        Me.lblAmortisationPeriod.TabIndex = 189
        Me.lblAmortisationPeriod.Text = "lblAmortisationPeriod"
        '
        'lblPrice
        '
        Me.lblPrice.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPrice.Location = New System.Drawing.Point(430, 142)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(33, 13)
        Me.lblPrice.TabIndex = 192
        Me.lblPrice.Text = "lblPrice"
        '
        'txtRoundDecPoint
        '
        Me.txtRoundDecPoint.Location = New System.Drawing.Point(592, 243)
        Me.txtRoundDecPoint.Name = "txtRoundDecPoint"
        Me.txtRoundDecPoint.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRoundDecPoint.Properties.Appearance.Options.UseBackColor = True
        Me.txtRoundDecPoint.Properties.Mask.EditMask = "f0"
        Me.txtRoundDecPoint.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtRoundDecPoint.Size = New System.Drawing.Size(150, 20)
        Me.txtRoundDecPoint.TabIndex = 49
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpOther.SetValidationRule(Me.txtRoundDecPoint, ConditionValidationRule10)
        '
        'lblHoldingBasis
        '
        Me.lblHoldingBasis.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblHoldingBasis.Location = New System.Drawing.Point(430, 194)
        Me.lblHoldingBasis.Name = "lblHoldingBasis"
        Me.lblHoldingBasis.Size = New System.Drawing.Size(69, 13)
        Me.lblHoldingBasis.TabIndex = 184
        Me.lblHoldingBasis.Text = "lblHoldingBasis"
        '
        'cmbRoundOption
        '
        Me.cmbRoundOption.Location = New System.Drawing.Point(592, 217)
        Me.cmbRoundOption.Name = "cmbRoundOption"
        Me.cmbRoundOption.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbRoundOption.Properties.Appearance.Options.UseBackColor = True
        Me.cmbRoundOption.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbRoundOption.Size = New System.Drawing.Size(150, 20)
        Me.cmbRoundOption.TabIndex = 48
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpOther.SetValidationRule(Me.cmbRoundOption, ConditionValidationRule11)
        '
        'calcSaleAmount
        '
        Me.calcSaleAmount.Location = New System.Drawing.Point(592, 88)
        Me.calcSaleAmount.Name = "calcSaleAmount"
        Me.calcSaleAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcSaleAmount.Properties.Appearance.Options.UseBackColor = True
        Me.calcSaleAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcSaleAmount.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcSaleAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcSaleAmount.Properties.Mask.EditMask = "n"
        Me.calcSaleAmount.Size = New System.Drawing.Size(150, 20)
        Me.calcSaleAmount.TabIndex = 43
        '
        'lblRoundOption
        '
        Me.lblRoundOption.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblRoundOption.Location = New System.Drawing.Point(430, 220)
        Me.lblRoundOption.Name = "lblRoundOption"
        Me.lblRoundOption.Size = New System.Drawing.Size(73, 13)
        Me.lblRoundOption.TabIndex = 186
        Me.lblRoundOption.Text = "lblRoundOption"
        '
        'dtpDateOfSale
        '
        Me.dtpDateOfSale.EditValue = Nothing
        Me.dtpDateOfSale.Location = New System.Drawing.Point(592, 62)
        Me.dtpDateOfSale.Name = "dtpDateOfSale"
        Me.dtpDateOfSale.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDateOfSale.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDateOfSale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDateOfSale.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDateOfSale.Size = New System.Drawing.Size(150, 20)
        Me.dtpDateOfSale.TabIndex = 42
        '
        'cmbHoldingBasis
        '
        Me.cmbHoldingBasis.Location = New System.Drawing.Point(592, 191)
        Me.cmbHoldingBasis.Name = "cmbHoldingBasis"
        Me.cmbHoldingBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbHoldingBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbHoldingBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbHoldingBasis.Size = New System.Drawing.Size(150, 20)
        Me.cmbHoldingBasis.TabIndex = 47
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpOther.SetValidationRule(Me.cmbHoldingBasis, ConditionValidationRule12)
        '
        'lblSaleAmount
        '
        Me.lblSaleAmount.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSaleAmount.Location = New System.Drawing.Point(430, 91)
        Me.lblSaleAmount.Name = "lblSaleAmount"
        Me.lblSaleAmount.Size = New System.Drawing.Size(67, 13)
        Me.lblSaleAmount.TabIndex = 185
        Me.lblSaleAmount.Text = "lblSaleAmount"
        '
        'lblRoundDecPoint
        '
        Me.lblRoundDecPoint.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblRoundDecPoint.Location = New System.Drawing.Point(430, 246)
        Me.lblRoundDecPoint.Name = "lblRoundDecPoint"
        Me.lblRoundDecPoint.Size = New System.Drawing.Size(83, 13)
        Me.lblRoundDecPoint.TabIndex = 187
        Me.lblRoundDecPoint.Text = "lblRoundDecPoint"
        '
        'lblDateOfSale
        '
        Me.lblDateOfSale.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblDateOfSale.Location = New System.Drawing.Point(430, 65)
        Me.lblDateOfSale.Name = "lblDateOfSale"
        Me.lblDateOfSale.Size = New System.Drawing.Size(65, 13)
        Me.lblDateOfSale.TabIndex = 183
        Me.lblDateOfSale.Text = "lblDateOfSale"
        '
        'dtpContEndDate
        '
        Me.dtpContEndDate.EditValue = Nothing
        Me.dtpContEndDate.Location = New System.Drawing.Point(200, 243)
        Me.dtpContEndDate.Name = "dtpContEndDate"
        Me.dtpContEndDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpContEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpContEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpContEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpContEndDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpContEndDate.TabIndex = 36
        '
        'lblConstEndDate
        '
        Me.lblConstEndDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblConstEndDate.Location = New System.Drawing.Point(38, 246)
        Me.lblConstEndDate.Name = "lblConstEndDate"
        Me.lblConstEndDate.Size = New System.Drawing.Size(79, 13)
        Me.lblConstEndDate.TabIndex = 169
        Me.lblConstEndDate.Text = "lblConstEndDate"
        '
        'lblClientBankAcc
        '
        Me.lblClientBankAcc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblClientBankAcc.Location = New System.Drawing.Point(38, 40)
        Me.lblClientBankAcc.Name = "lblClientBankAcc"
        Me.lblClientBankAcc.Size = New System.Drawing.Size(77, 13)
        Me.lblClientBankAcc.TabIndex = 159
        Me.lblClientBankAcc.Text = "lblClientBankAcc"
        '
        'txtClientBankAcc
        '
        Me.txtClientBankAcc.Location = New System.Drawing.Point(200, 37)
        Me.txtClientBankAcc.Name = "txtClientBankAcc"
        Me.txtClientBankAcc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtClientBankAcc.Properties.Appearance.Options.UseBackColor = True
        Me.txtClientBankAcc.Size = New System.Drawing.Size(150, 20)
        Me.txtClientBankAcc.TabIndex = 28
        '
        'txtAccPolicy
        '
        Me.txtAccPolicy.Location = New System.Drawing.Point(200, 321)
        Me.txtAccPolicy.Name = "txtAccPolicy"
        Me.txtAccPolicy.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAccPolicy.Properties.Appearance.Options.UseBackColor = True
        Me.txtAccPolicy.Size = New System.Drawing.Size(150, 20)
        Me.txtAccPolicy.TabIndex = 39
        '
        'lblAccPolicy
        '
        Me.lblAccPolicy.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAccPolicy.Location = New System.Drawing.Point(38, 324)
        Me.lblAccPolicy.Name = "lblAccPolicy"
        Me.lblAccPolicy.Size = New System.Drawing.Size(54, 13)
        Me.lblAccPolicy.TabIndex = 146
        Me.lblAccPolicy.Text = "lblAccPolicy"
        '
        'cmbLoanCallable
        '
        Me.cmbLoanCallable.Location = New System.Drawing.Point(592, 37)
        Me.cmbLoanCallable.Name = "cmbLoanCallable"
        Me.cmbLoanCallable.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanCallable.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanCallable.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbLoanCallable.Size = New System.Drawing.Size(150, 20)
        Me.cmbLoanCallable.TabIndex = 41
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpOther.SetValidationRule(Me.cmbLoanCallable, ConditionValidationRule13)
        '
        'cmbCountryCal
        '
        Me.cmbCountryCal.Location = New System.Drawing.Point(200, 295)
        Me.cmbCountryCal.Name = "cmbCountryCal"
        Me.cmbCountryCal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCountryCal.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCountryCal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCountryCal.Properties.DropDownRows = 8
        Me.cmbCountryCal.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCountryCal.Properties.HotTrackItems = False
        Me.cmbCountryCal.Properties.NullText = ""
        Me.cmbCountryCal.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCountryCal.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCountryCal.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCountryCal.Size = New System.Drawing.Size(150, 20)
        Me.cmbCountryCal.TabIndex = 38
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpOther.SetValidationRule(Me.cmbCountryCal, ConditionValidationRule14)
        '
        'lblAgreementDate
        '
        Me.lblAgreementDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAgreementDate.Location = New System.Drawing.Point(38, 65)
        Me.lblAgreementDate.Name = "lblAgreementDate"
        Me.lblAgreementDate.Size = New System.Drawing.Size(86, 13)
        Me.lblAgreementDate.TabIndex = 129
        Me.lblAgreementDate.Text = "lblAgreementDate"
        '
        'lblCountryCal
        '
        Me.lblCountryCal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCountryCal.Location = New System.Drawing.Point(38, 298)
        Me.lblCountryCal.Name = "lblCountryCal"
        Me.lblCountryCal.Size = New System.Drawing.Size(64, 13)
        Me.lblCountryCal.TabIndex = 144
        Me.lblCountryCal.Text = "lblCountryCal"
        '
        'lblAvailStartDate
        '
        Me.lblAvailStartDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAvailStartDate.Location = New System.Drawing.Point(38, 91)
        Me.lblAvailStartDate.Name = "lblAvailStartDate"
        Me.lblAvailStartDate.Size = New System.Drawing.Size(80, 13)
        Me.lblAvailStartDate.TabIndex = 131
        Me.lblAvailStartDate.Text = "lblAvailStartDate"
        '
        'lblLoanCallable
        '
        Me.lblLoanCallable.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanCallable.Location = New System.Drawing.Point(430, 40)
        Me.lblLoanCallable.Name = "lblLoanCallable"
        Me.lblLoanCallable.Size = New System.Drawing.Size(70, 13)
        Me.lblLoanCallable.TabIndex = 116
        Me.lblLoanCallable.Text = "lblLoanCallable"
        '
        'txtLeadDayNft
        '
        Me.txtLeadDayNft.Location = New System.Drawing.Point(200, 269)
        Me.txtLeadDayNft.Name = "txtLeadDayNft"
        Me.txtLeadDayNft.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtLeadDayNft.Properties.Appearance.Options.UseBackColor = True
        Me.txtLeadDayNft.Properties.Mask.EditMask = "n0"
        Me.txtLeadDayNft.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLeadDayNft.Size = New System.Drawing.Size(150, 20)
        Me.txtLeadDayNft.TabIndex = 37
        '
        'lblAvailExpDate
        '
        Me.lblAvailExpDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAvailExpDate.Location = New System.Drawing.Point(38, 117)
        Me.lblAvailExpDate.Name = "lblAvailExpDate"
        Me.lblAvailExpDate.Size = New System.Drawing.Size(74, 13)
        Me.lblAvailExpDate.TabIndex = 133
        Me.lblAvailExpDate.Text = "lblAvailExpDate"
        '
        'dtpFinApprovalDate
        '
        Me.dtpFinApprovalDate.EditValue = Nothing
        Me.dtpFinApprovalDate.Location = New System.Drawing.Point(200, 218)
        Me.dtpFinApprovalDate.Name = "dtpFinApprovalDate"
        Me.dtpFinApprovalDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpFinApprovalDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpFinApprovalDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpFinApprovalDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpFinApprovalDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpFinApprovalDate.TabIndex = 35
        '
        'lblEstCloseDate
        '
        Me.lblEstCloseDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblEstCloseDate.Location = New System.Drawing.Point(38, 143)
        Me.lblEstCloseDate.Name = "lblEstCloseDate"
        Me.lblEstCloseDate.Size = New System.Drawing.Size(74, 13)
        Me.lblEstCloseDate.TabIndex = 135
        Me.lblEstCloseDate.Text = "lblEstCloseDate"
        '
        'dtpRateLockDate
        '
        Me.dtpRateLockDate.EditValue = Nothing
        Me.dtpRateLockDate.Location = New System.Drawing.Point(200, 192)
        Me.dtpRateLockDate.Name = "dtpRateLockDate"
        Me.dtpRateLockDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpRateLockDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpRateLockDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpRateLockDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRateLockDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpRateLockDate.TabIndex = 34
        '
        'lblCmitExpDate
        '
        Me.lblCmitExpDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCmitExpDate.Location = New System.Drawing.Point(38, 169)
        Me.lblCmitExpDate.Name = "lblCmitExpDate"
        Me.lblCmitExpDate.Size = New System.Drawing.Size(72, 13)
        Me.lblCmitExpDate.TabIndex = 137
        Me.lblCmitExpDate.Text = "lblCmitExpDate"
        '
        'dtpCmitExpDate
        '
        Me.dtpCmitExpDate.EditValue = Nothing
        Me.dtpCmitExpDate.Location = New System.Drawing.Point(200, 166)
        Me.dtpCmitExpDate.Name = "dtpCmitExpDate"
        Me.dtpCmitExpDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpCmitExpDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCmitExpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpCmitExpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCmitExpDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpCmitExpDate.TabIndex = 33
        '
        'lblRateLockDate
        '
        Me.lblRateLockDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblRateLockDate.Location = New System.Drawing.Point(38, 195)
        Me.lblRateLockDate.Name = "lblRateLockDate"
        Me.lblRateLockDate.Size = New System.Drawing.Size(77, 13)
        Me.lblRateLockDate.TabIndex = 138
        Me.lblRateLockDate.Text = "lblRateLockDate"
        '
        'dtpEstCloseDate
        '
        Me.dtpEstCloseDate.EditValue = Nothing
        Me.dtpEstCloseDate.Location = New System.Drawing.Point(200, 140)
        Me.dtpEstCloseDate.Name = "dtpEstCloseDate"
        Me.dtpEstCloseDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEstCloseDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEstCloseDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpEstCloseDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEstCloseDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpEstCloseDate.TabIndex = 32
        '
        'dtpAgreementDate
        '
        Me.dtpAgreementDate.EditValue = Nothing
        Me.dtpAgreementDate.Location = New System.Drawing.Point(200, 62)
        Me.dtpAgreementDate.Name = "dtpAgreementDate"
        Me.dtpAgreementDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAgreementDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAgreementDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpAgreementDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAgreementDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpAgreementDate.TabIndex = 29
        '
        'lblFinApprovalDate
        '
        Me.lblFinApprovalDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblFinApprovalDate.Location = New System.Drawing.Point(38, 221)
        Me.lblFinApprovalDate.Name = "lblFinApprovalDate"
        Me.lblFinApprovalDate.Size = New System.Drawing.Size(90, 13)
        Me.lblFinApprovalDate.TabIndex = 140
        Me.lblFinApprovalDate.Text = "lblFinApprovalDate"
        '
        'dtpAvailStartDate
        '
        Me.dtpAvailStartDate.EditValue = Nothing
        Me.dtpAvailStartDate.Location = New System.Drawing.Point(200, 88)
        Me.dtpAvailStartDate.Name = "dtpAvailStartDate"
        Me.dtpAvailStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAvailStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAvailStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpAvailStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAvailStartDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpAvailStartDate.TabIndex = 30
        '
        'dtpAvailExpDate
        '
        Me.dtpAvailExpDate.EditValue = Nothing
        Me.dtpAvailExpDate.Location = New System.Drawing.Point(200, 114)
        Me.dtpAvailExpDate.Name = "dtpAvailExpDate"
        Me.dtpAvailExpDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAvailExpDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAvailExpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpAvailExpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAvailExpDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpAvailExpDate.TabIndex = 31
        '
        'lblLeadDayNft
        '
        Me.lblLeadDayNft.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLeadDayNft.Location = New System.Drawing.Point(38, 272)
        Me.lblLeadDayNft.Name = "lblLeadDayNft"
        Me.lblLeadDayNft.Size = New System.Drawing.Size(67, 13)
        Me.lblLeadDayNft.TabIndex = 142
        Me.lblLeadDayNft.Text = "lblLeadDayNft"
        '
        'xtpSecAgent
        '
        Me.xtpSecAgent.Controls.Add(Me.Panel2)
        Me.xtpSecAgent.Image = Global.ObreRo.My.Resources.Resources.Broker
        Me.xtpSecAgent.Name = "xtpSecAgent"
        Me.xtpSecAgent.Size = New System.Drawing.Size(811, 577)
        Me.xtpSecAgent.Text = "xtpSecAgent"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.gcSecAgent)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(811, 577)
        Me.Panel2.TabIndex = 97
        '
        'gcSecAgent
        '
        Me.gcSecAgent.Controls.Add(Me.txtSAContactNo)
        Me.gcSecAgent.Controls.Add(Me.txtSAContactPerson)
        Me.gcSecAgent.Controls.Add(Me.txtSecAgentName)
        Me.gcSecAgent.Controls.Add(Me.lblSAAddress)
        Me.gcSecAgent.Controls.Add(Me.lblSAContactPerson)
        Me.gcSecAgent.Controls.Add(Me.lblSAContactNo)
        Me.gcSecAgent.Controls.Add(Me.lblSecAgentName)
        Me.gcSecAgent.Controls.Add(Me.txtSAAddress)
        Me.gcSecAgent.Controls.Add(Me.lblSecAgentCode)
        Me.gcSecAgent.Controls.Add(Me.cmbSecAgentCode)
        Me.gcSecAgent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSecAgent.Location = New System.Drawing.Point(0, 0)
        Me.gcSecAgent.Name = "gcSecAgent"
        Me.gcSecAgent.Size = New System.Drawing.Size(811, 577)
        Me.gcSecAgent.TabIndex = 51
        Me.gcSecAgent.Text = "gcSecAgent"
        '
        'txtSAContactNo
        '
        Me.txtSAContactNo.Location = New System.Drawing.Point(200, 160)
        Me.txtSAContactNo.Name = "txtSAContactNo"
        Me.txtSAContactNo.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSAContactNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtSAContactNo.Properties.ReadOnly = True
        Me.txtSAContactNo.Size = New System.Drawing.Size(150, 20)
        Me.txtSAContactNo.TabIndex = 56
        '
        'txtSAContactPerson
        '
        Me.txtSAContactPerson.Location = New System.Drawing.Point(200, 134)
        Me.txtSAContactPerson.Name = "txtSAContactPerson"
        Me.txtSAContactPerson.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSAContactPerson.Properties.Appearance.Options.UseBackColor = True
        Me.txtSAContactPerson.Properties.ReadOnly = True
        Me.txtSAContactPerson.Size = New System.Drawing.Size(337, 20)
        Me.txtSAContactPerson.TabIndex = 55
        '
        'txtSecAgentName
        '
        Me.txtSecAgentName.Location = New System.Drawing.Point(200, 61)
        Me.txtSecAgentName.Name = "txtSecAgentName"
        Me.txtSecAgentName.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSecAgentName.Properties.Appearance.Options.UseBackColor = True
        Me.txtSecAgentName.Properties.ReadOnly = True
        Me.txtSecAgentName.Size = New System.Drawing.Size(339, 20)
        Me.txtSecAgentName.TabIndex = 53
        '
        'lblSAAddress
        '
        Me.lblSAAddress.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSAAddress.Location = New System.Drawing.Point(38, 90)
        Me.lblSAAddress.Name = "lblSAAddress"
        Me.lblSAAddress.Size = New System.Drawing.Size(62, 13)
        Me.lblSAAddress.TabIndex = 164
        Me.lblSAAddress.Text = "lblSAAddress"
        '
        'lblSAContactPerson
        '
        Me.lblSAContactPerson.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSAContactPerson.Location = New System.Drawing.Point(38, 137)
        Me.lblSAContactPerson.Name = "lblSAContactPerson"
        Me.lblSAContactPerson.Size = New System.Drawing.Size(94, 13)
        Me.lblSAContactPerson.TabIndex = 163
        Me.lblSAContactPerson.Text = "lblSAContactPerson"
        '
        'lblSAContactNo
        '
        Me.lblSAContactNo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSAContactNo.Location = New System.Drawing.Point(38, 163)
        Me.lblSAContactNo.Name = "lblSAContactNo"
        Me.lblSAContactNo.Size = New System.Drawing.Size(74, 13)
        Me.lblSAContactNo.TabIndex = 162
        Me.lblSAContactNo.Text = "lblSAContactNo"
        '
        'lblSecAgentName
        '
        Me.lblSecAgentName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSecAgentName.Location = New System.Drawing.Point(38, 64)
        Me.lblSecAgentName.Name = "lblSecAgentName"
        Me.lblSecAgentName.Size = New System.Drawing.Size(83, 13)
        Me.lblSecAgentName.TabIndex = 161
        Me.lblSecAgentName.Text = "lblSecAgentName"
        '
        'txtSAAddress
        '
        Me.txtSAAddress.Location = New System.Drawing.Point(200, 87)
        Me.txtSAAddress.Name = "txtSAAddress"
        Me.txtSAAddress.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSAAddress.Properties.Appearance.Options.UseBackColor = True
        Me.txtSAAddress.Properties.ReadOnly = True
        Me.txtSAAddress.Size = New System.Drawing.Size(339, 41)
        Me.txtSAAddress.TabIndex = 54
        '
        'lblSecAgentCode
        '
        Me.lblSecAgentCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblSecAgentCode.Location = New System.Drawing.Point(38, 40)
        Me.lblSecAgentCode.Name = "lblSecAgentCode"
        Me.lblSecAgentCode.Size = New System.Drawing.Size(81, 13)
        Me.lblSecAgentCode.TabIndex = 67
        Me.lblSecAgentCode.Text = "lblSecAgentCode"
        '
        'cmbSecAgentCode
        '
        Me.cmbSecAgentCode.Location = New System.Drawing.Point(200, 37)
        Me.cmbSecAgentCode.Name = "cmbSecAgentCode"
        Me.cmbSecAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbSecAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSecAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSecAgentCode.Properties.DropDownRows = 8
        Me.cmbSecAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSecAgentCode.Properties.HotTrackItems = False
        Me.cmbSecAgentCode.Properties.NullText = ""
        Me.cmbSecAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSecAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSecAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSecAgentCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbSecAgentCode.TabIndex = 52
        '
        'xtpCollateral
        '
        Me.xtpCollateral.Controls.Add(Me.gcCollateral)
        Me.xtpCollateral.Image = Global.ObreRo.My.Resources.Resources.PriceCheck
        Me.xtpCollateral.Name = "xtpCollateral"
        Me.xtpCollateral.Size = New System.Drawing.Size(811, 577)
        Me.xtpCollateral.Text = "xtpCollateral"
        '
        'gcCollateral
        '
        Me.gcCollateral.Controls.Add(Me.gcCollateralDetails)
        Me.gcCollateral.Controls.Add(Me.lblCollateral)
        Me.gcCollateral.Controls.Add(Me.PanelControl1)
        Me.gcCollateral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCollateral.Location = New System.Drawing.Point(0, 0)
        Me.gcCollateral.Name = "gcCollateral"
        Me.gcCollateral.Size = New System.Drawing.Size(811, 577)
        Me.gcCollateral.TabIndex = 57
        Me.gcCollateral.Text = "gcCollateral"
        '
        'gcCollateralDetails
        '
        Me.gcCollateralDetails.Controls.Add(Me.gcCollateralMst)
        Me.gcCollateralDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCollateralDetails.Location = New System.Drawing.Point(2, 100)
        Me.gcCollateralDetails.Name = "gcCollateralDetails"
        Me.gcCollateralDetails.Size = New System.Drawing.Size(807, 475)
        Me.gcCollateralDetails.TabIndex = 149
        Me.gcCollateralDetails.Text = "gcCollateralDetails"
        '
        'gcCollateralMst
        '
        Me.gcCollateralMst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCollateralMst.Location = New System.Drawing.Point(2, 20)
        Me.gcCollateralMst.MainView = Me.gvCollateralMst
        Me.gcCollateralMst.Name = "gcCollateralMst"
        Me.gcCollateralMst.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dtpDate, Me.calcAmt, Me.cmbAssetClass})
        Me.gcCollateralMst.Size = New System.Drawing.Size(803, 453)
        Me.gcCollateralMst.TabIndex = 148
        Me.gcCollateralMst.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCollateralMst})
        '
        'gvCollateralMst
        '
        Me.gvCollateralMst.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccCAssetClass, Me.gccCValue, Me.gccCSecurityRatio, Me.gccCLastValueDate, Me.gccCRemarks, Me.gccCLoanAccCode})
        Me.gvCollateralMst.GridControl = Me.gcCollateralMst
        Me.gvCollateralMst.Name = "gvCollateralMst"
        Me.gvCollateralMst.OptionsCustomization.AllowSort = False
        Me.gvCollateralMst.OptionsPrint.EnableAppearanceOddRow = True
        Me.gvCollateralMst.OptionsView.ColumnAutoWidth = False
        Me.gvCollateralMst.OptionsView.ShowFooter = True
        Me.gvCollateralMst.OptionsView.ShowGroupPanel = False
        '
        'gccCAssetClass
        '
        Me.gccCAssetClass.Caption = "gccCAssetClass"
        Me.gccCAssetClass.ColumnEdit = Me.cmbAssetClass
        Me.gccCAssetClass.FieldName = "qAssetClass"
        Me.gccCAssetClass.Name = "gccCAssetClass"
        Me.gccCAssetClass.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "qAssetClass", "Total")})
        Me.gccCAssetClass.Visible = True
        Me.gccCAssetClass.VisibleIndex = 0
        '
        'cmbAssetClass
        '
        Me.cmbAssetClass.AutoHeight = False
        Me.cmbAssetClass.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbAssetClass.Name = "cmbAssetClass"
        Me.cmbAssetClass.NullText = ""
        '
        'gccCValue
        '
        Me.gccCValue.Caption = "gccCValue"
        Me.gccCValue.ColumnEdit = Me.calcAmt
        Me.gccCValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCValue.FieldName = "Value"
        Me.gccCValue.Name = "gccCValue"
        Me.gccCValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Value", "{0:n2}")})
        Me.gccCValue.Visible = True
        Me.gccCValue.VisibleIndex = 1
        '
        'calcAmt
        '
        Me.calcAmt.AutoHeight = False
        Me.calcAmt.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcAmt.Mask.EditMask = "n"
        Me.calcAmt.Name = "calcAmt"
        '
        'gccCSecurityRatio
        '
        Me.gccCSecurityRatio.Caption = "gccCSecurityRatio"
        Me.gccCSecurityRatio.ColumnEdit = Me.calcAmt
        Me.gccCSecurityRatio.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCSecurityRatio.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCSecurityRatio.FieldName = "SecurityRatio"
        Me.gccCSecurityRatio.Name = "gccCSecurityRatio"
        Me.gccCSecurityRatio.Visible = True
        Me.gccCSecurityRatio.VisibleIndex = 2
        '
        'gccCLastValueDate
        '
        Me.gccCLastValueDate.Caption = "gccCLastValueDate"
        Me.gccCLastValueDate.ColumnEdit = Me.dtpDate
        Me.gccCLastValueDate.FieldName = "LastValueDate"
        Me.gccCLastValueDate.Name = "gccCLastValueDate"
        Me.gccCLastValueDate.Visible = True
        Me.gccCLastValueDate.VisibleIndex = 3
        '
        'dtpDate
        '
        Me.dtpDate.AutoHeight = False
        Me.dtpDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDate.Name = "dtpDate"
        '
        'gccCRemarks
        '
        Me.gccCRemarks.Caption = "gccCRemarks"
        Me.gccCRemarks.FieldName = "Remarks"
        Me.gccCRemarks.MinWidth = 300
        Me.gccCRemarks.Name = "gccCRemarks"
        Me.gccCRemarks.Visible = True
        Me.gccCRemarks.VisibleIndex = 4
        Me.gccCRemarks.Width = 300
        '
        'gccCLoanAccCode
        '
        Me.gccCLoanAccCode.Caption = "gccCLoanAccCode"
        Me.gccCLoanAccCode.FieldName = "qLoanAccCode"
        Me.gccCLoanAccCode.Name = "gccCLoanAccCode"
        '
        'lblCollateral
        '
        Me.lblCollateral.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCollateral.Location = New System.Drawing.Point(38, 40)
        Me.lblCollateral.Name = "lblCollateral"
        Me.lblCollateral.Size = New System.Drawing.Size(55, 13)
        Me.lblCollateral.TabIndex = 147
        Me.lblCollateral.Text = "lblCollateral"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnDelCollateral)
        Me.PanelControl1.Controls.Add(Me.btnAddCollateral)
        Me.PanelControl1.Controls.Add(Me.cmbCollateral)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(807, 80)
        Me.PanelControl1.TabIndex = 150
        '
        'btnDelCollateral
        '
        Me.btnDelCollateral.Location = New System.Drawing.Point(148, 51)
        Me.btnDelCollateral.Name = "btnDelCollateral"
        Me.btnDelCollateral.Size = New System.Drawing.Size(113, 23)
        Me.btnDelCollateral.TabIndex = 60
        Me.btnDelCollateral.Text = "btnDelCollateral"
        '
        'btnAddCollateral
        '
        Me.btnAddCollateral.Location = New System.Drawing.Point(24, 51)
        Me.btnAddCollateral.Name = "btnAddCollateral"
        Me.btnAddCollateral.Size = New System.Drawing.Size(113, 23)
        Me.btnAddCollateral.TabIndex = 59
        Me.btnAddCollateral.Text = "btnAddCollateral"
        '
        'cmbCollateral
        '
        Me.cmbCollateral.Location = New System.Drawing.Point(148, 16)
        Me.cmbCollateral.Name = "cmbCollateral"
        Me.cmbCollateral.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCollateral.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCollateral.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbCollateral.Size = New System.Drawing.Size(150, 20)
        Me.cmbCollateral.TabIndex = 58
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpCollateral.SetValidationRule(Me.cmbCollateral, ConditionValidationRule15)
        '
        'xtpRemarks
        '
        Me.xtpRemarks.Controls.Add(Me.gcRemarks)
        Me.xtpRemarks.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Icon_Adjust
        Me.xtpRemarks.Name = "xtpRemarks"
        Me.xtpRemarks.Size = New System.Drawing.Size(811, 577)
        Me.xtpRemarks.Text = "xtpRemarks"
        '
        'gcRemarks
        '
        Me.gcRemarks.Controls.Add(Me.mmRemarks)
        Me.gcRemarks.Controls.Add(Me.mmOtherTerms)
        Me.gcRemarks.Controls.Add(Me.lblRemarks)
        Me.gcRemarks.Controls.Add(Me.lblOtherTerms)
        Me.gcRemarks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcRemarks.Location = New System.Drawing.Point(0, 0)
        Me.gcRemarks.Name = "gcRemarks"
        Me.gcRemarks.Size = New System.Drawing.Size(811, 577)
        Me.gcRemarks.TabIndex = 59
        Me.gcRemarks.Text = "gcRemarks"
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(146, 97)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Size = New System.Drawing.Size(367, 45)
        Me.mmRemarks.TabIndex = 61
        '
        'mmOtherTerms
        '
        Me.mmOtherTerms.Location = New System.Drawing.Point(146, 46)
        Me.mmOtherTerms.Name = "mmOtherTerms"
        Me.mmOtherTerms.Size = New System.Drawing.Size(367, 45)
        Me.mmOtherTerms.TabIndex = 60
        '
        'lblRemarks
        '
        Me.lblRemarks.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblRemarks.Location = New System.Drawing.Point(37, 100)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 156
        Me.lblRemarks.Text = "lblRemarks"
        '
        'lblOtherTerms
        '
        Me.lblOtherTerms.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblOtherTerms.Location = New System.Drawing.Point(37, 49)
        Me.lblOtherTerms.Name = "lblOtherTerms"
        Me.lblOtherTerms.Size = New System.Drawing.Size(67, 13)
        Me.lblOtherTerms.TabIndex = 155
        Me.lblOtherTerms.Text = "lblOtherTerms"
        '
        'FormRLApplicationSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(953, 741)
        Me.Controls.Add(Me.xtcLoanApp)
        Me.Controls.Add(Me.gcLoanApp)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "FormRLApplicationSdf"
        Me.Text = "FormRLApplication"
        Me.Panel4.ResumeLayout(False)
        CType(Me.lbWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLoanApp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcLoanApp.ResumeLayout(False)
        Me.gcLoanApp.PerformLayout()
        CType(Me.dtpAppDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAppDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcLoanApp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcLoanApp.ResumeLayout(False)
        Me.xtpLoanInfo.ResumeLayout(False)
        CType(Me.gcLoanInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcLoanInfo.ResumeLayout(False)
        Me.gcLoanInfo.PerformLayout()
        CType(Me.picStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOthLoanType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcMinCmitAllow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcCompanyCmit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcTotCmitSyn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanNature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOthLoanPurpose.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcProposeAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSyndicateID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanPurpose.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpBorrower.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.gcBorrowerInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcBorrowerInfo.ResumeLayout(False)
        Me.gcBorrowerInfo.PerformLayout()
        CType(Me.calcPaidUpcCapital.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBorrowerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBorrower.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpOtherLoanInfo.ResumeLayout(False)
        CType(Me.gcOthLoanInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcOthLoanInfo.ResumeLayout(False)
        Me.gcOthLoanInfo.PerformLayout()
        CType(Me.cmbIntBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcBasisPtSpread.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmortisationPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoundDecPoint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRoundOption.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcSaleAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateOfSale.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateOfSale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHoldingBasis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpContEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpContEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClientBankAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccPolicy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanCallable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCountryCal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLeadDayNft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinApprovalDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinApprovalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRateLockDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRateLockDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCmitExpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCmitExpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEstCloseDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEstCloseDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAgreementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAgreementDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAvailStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAvailStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAvailExpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAvailExpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpSecAgent.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.gcSecAgent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcSecAgent.ResumeLayout(False)
        Me.gcSecAgent.PerformLayout()
        CType(Me.txtSAContactNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSAContactPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSecAgentName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSAAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSecAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpCollateral.ResumeLayout(False)
        CType(Me.gcCollateral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCollateral.ResumeLayout(False)
        Me.gcCollateral.PerformLayout()
        CType(Me.gcCollateralDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcCollateralDetails.ResumeLayout(False)
        CType(Me.gcCollateralMst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCollateralMst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAssetClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.cmbCollateral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpRemarks.ResumeLayout(False)
        CType(Me.gcRemarks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcRemarks.ResumeLayout(False)
        Me.gcRemarks.PerformLayout()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmOtherTerms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpLoanInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBorrower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpOther, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAccCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCollateral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
