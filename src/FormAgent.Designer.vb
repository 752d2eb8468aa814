Partial Class FormAgent
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gcAgentDetails = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbPaymentFlag = New FendarenControls.FendarenLookUpEdit()
        Me.ChkWithholdingTax = New DevExpress.XtraEditors.CheckEdit()
        Me.LblWithholdingTaxFlag = New DevExpress.XtraEditors.LabelControl()
        Me.LblSuspendPaymentFlag = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgentGroup = New FendarenControls.FendarenLookUpEdit()
        Me.LblAgentGroup = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAccessAgent = New FendarenControls.FendarenLookUpEdit()
        Me.LblAccessAgent = New DevExpress.XtraEditors.LabelControl()
        Me.LblIndTINNo = New DevExpress.XtraEditors.LabelControl()
        Me.LblCompTINNo = New DevExpress.XtraEditors.LabelControl()
        Me.LblLeader = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFax = New DevExpress.XtraEditors.TextEdit()
        Me.LblFax = New DevExpress.XtraEditors.LabelControl()
        Me.cmbReferralType = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBranchCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblReferralType = New DevExpress.XtraEditors.LabelControl()
        Me.LblBranchCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAgentName = New DevExpress.XtraEditors.TextEdit()
        Me.LblAgentName = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStatus = New FendarenControls.FendarenLookUpEdit()
        Me.TxtCode = New DevExpress.XtraEditors.TextEdit()
        Me.CmbSalutation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblAgencyCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblTerminationDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgentCom = New FendarenControls.FendarenLookUpEdit()
        Me.dtpTerminationDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAgentComCat = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRank = New FendarenControls.FendarenLookUpEdit()
        Me.dtStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFXSource = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.chkUpAgtCode = New DevExpress.XtraEditors.CheckEdit()
        Me.LblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.LblFXSource = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCompanyID = New FendarenControls.FendarenLookUpEdit()
        Me.LblCompanyID = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTel = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSubAgentType = New FendarenControls.FendarenLookUpEdit()
        Me.LblTel = New DevExpress.XtraEditors.LabelControl()
        Me.LblSubAgentType = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMobile = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCrSettLag = New DevExpress.XtraEditors.TextEdit()
        Me.LblMobile = New DevExpress.XtraEditors.LabelControl()
        Me.LblCrSettLag = New DevExpress.XtraEditors.LabelControl()
        Me.LblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgencyCode = New FendarenControls.FendarenLookUpEdit()
        Me.TxtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.TxtIncorNo = New DevExpress.XtraEditors.TextEdit()
        Me.TxtIC = New DevExpress.XtraEditors.TextEdit()
        Me.LblIncNo = New DevExpress.XtraEditors.LabelControl()
        Me.LblICNo = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBankAccount1 = New FendarenControls.FendarenLookUpEdit()
        Me.LBLRecruiter = New DevExpress.XtraEditors.LabelControl()
        Me.LblRank = New DevExpress.XtraEditors.LabelControl()
        Me.CmbUpline = New FendarenControls.FendarenLookUpEdit()
        Me.LblUpline = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBankAccount = New FendarenControls.FendarenLookUpEdit()
        Me.LblBankAccNo1 = New DevExpress.XtraEditors.LabelControl()
        Me.LblTrailerFlag = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDesignation = New DevExpress.XtraEditors.TextEdit()
        Me.ChkTrailerFlag = New DevExpress.XtraEditors.CheckEdit()
        Me.TxtConPerson = New DevExpress.XtraEditors.TextEdit()
        Me.cmbAgentType = New FendarenControls.FendarenLookUpEdit()
        Me.LblBankAccNo2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblAgentType = New DevExpress.XtraEditors.LabelControl()
        Me.DtGSTRegDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblGSTRegDate = New DevExpress.XtraEditors.LabelControl()
        Me.TxtGSTNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LblGSTRegNo = New DevExpress.XtraEditors.LabelControl()
        Me.LblDesignation = New DevExpress.XtraEditors.LabelControl()
        Me.LblContactPerson = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLeader = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtIndTINNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCompTINNo = New DevExpress.XtraEditors.TextEdit()
        Me.CmbRecruiter = New DevExpress.XtraEditors.TextEdit()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.TxtAddress = New DevExpress.XtraEditors.TextEdit()
        Me.TxtMailAddress = New DevExpress.XtraEditors.TextEdit()
        Me.dtDOB = New DevExpress.XtraEditors.DateEdit()
        Me.cmbRace = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbSex = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtEmpBusAdd = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEmpContact = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEmployerName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.gcAgentExtraDetails = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.CmbMailAddress5 = New FendarenControls.FendarenLookUpEdit()
        Me.CmbMailAddress4 = New FendarenControls.FendarenLookUpEdit()
        Me.CmbMailAddress3 = New FendarenControls.FendarenLookUpEdit()
        Me.CmbAddress5 = New FendarenControls.FendarenLookUpEdit()
        Me.CmbAddress4 = New FendarenControls.FendarenLookUpEdit()
        Me.CmbAddress3 = New FendarenControls.FendarenLookUpEdit()
        Me.TxtEmpBusAdd4 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEmpBusAdd3 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEmpBusAdd2 = New DevExpress.XtraEditors.TextEdit()
        Me.LblEmployerBusAddress4 = New DevExpress.XtraEditors.LabelControl()
        Me.LblEmployerBusAddress3 = New DevExpress.XtraEditors.LabelControl()
        Me.LblEmployerBusAddress2 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMailAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.LblMailAddress5 = New DevExpress.XtraEditors.LabelControl()
        Me.LblMailAddress4 = New DevExpress.XtraEditors.LabelControl()
        Me.LblMailAddress3 = New DevExpress.XtraEditors.LabelControl()
        Me.LblMailAddress2 = New DevExpress.XtraEditors.LabelControl()
        Me.ChkBumi = New DevExpress.XtraEditors.CheckEdit()
        Me.LblSex = New DevExpress.XtraEditors.LabelControl()
        Me.LblBumi = New DevExpress.XtraEditors.LabelControl()
        Me.LblRace = New DevExpress.XtraEditors.LabelControl()
        Me.LblDOB = New DevExpress.XtraEditors.LabelControl()
        Me.LblEmployerContact = New DevExpress.XtraEditors.LabelControl()
        Me.LblEmployerBusAddress = New DevExpress.XtraEditors.LabelControl()
        Me.LblEmployerName = New DevExpress.XtraEditors.LabelControl()
        Me.LblAddress5 = New DevExpress.XtraEditors.LabelControl()
        Me.LblAddress4 = New DevExpress.XtraEditors.LabelControl()
        Me.LblAddress3 = New DevExpress.XtraEditors.LabelControl()
        Me.LblAddress2 = New DevExpress.XtraEditors.LabelControl()
        Me.ChkMailAddress = New DevExpress.XtraEditors.CheckEdit()
        Me.LblMailAddress = New DevExpress.XtraEditors.LabelControl()
        Me.LblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage8 = New DevExpress.XtraTab.XtraTabPage()
        Me.gcContactPersonDetails = New DevExpress.XtraEditors.GroupControl()
        Me.TxtSecEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LblSecEmail = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSecMobile = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSecTel = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSecIC = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSecDesignation = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSecConPerson = New DevExpress.XtraEditors.TextEdit()
        Me.LblSecMobile = New DevExpress.XtraEditors.LabelControl()
        Me.LblSecTel = New DevExpress.XtraEditors.LabelControl()
        Me.LblSecICNo = New DevExpress.XtraEditors.LabelControl()
        Me.LblSecDesignation = New DevExpress.XtraEditors.LabelControl()
        Me.LblSecContactPerson = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.gcAgentLicense = New DevExpress.XtraGrid.GridControl()
        Me.gvAgentLicense = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccLicenseType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLicenseNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLicenseEffectiveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLicenseSuspendedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLicenseRenewalDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLicenseTerminationDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RBtnEditChange = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.gcAgentLending = New DevExpress.XtraGrid.GridControl()
        Me.gvAgentLending = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccLendingLicenseType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccqLicenseAgent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSharingRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.BtnNewLending = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEditLending = New System.Windows.Forms.ToolStripButton()
        Me.BtnRefreshLending = New System.Windows.Forms.ToolStripButton()
        Me.BtnDeleteLending = New System.Windows.Forms.ToolStripButton()
        Me.BtnExcelLending = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.gcAgtProduct = New DevExpress.XtraGrid.GridControl()
        Me.gvAgtProduct = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCommAssetClassDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEligible = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkEligible = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccEffectiveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBaseRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtRate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkAll = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.gcAgentOthCode = New DevExpress.XtraGrid.GridControl()
        Me.gvAgentOthCode = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSourceType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccqAgentCodeMap = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.BtnNewOthCode = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEditOthCode = New System.Windows.Forms.ToolStripButton()
        Me.BtnRefreshOthCode = New System.Windows.Forms.ToolStripButton()
        Me.BtnDeleteOthCode = New System.Windows.Forms.ToolStripButton()
        Me.BtnExcelOthCode = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.XtraTabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.gcSpecialRate = New DevExpress.XtraGrid.GridControl()
        Me.gvSpecialRate = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSEffectiveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccqCommAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccountCAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSBaseRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtSpecialRate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemButtonEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.BtnNewBaseRate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnEditBaseRate = New System.Windows.Forms.ToolStripButton()
        Me.BtnRefreshBaseRate = New System.Windows.Forms.ToolStripButton()
        Me.BtnDeleteBaseRate = New System.Windows.Forms.ToolStripButton()
        Me.BtnExcelBaseRate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gcAgentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcAgentDetails.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.cmbPaymentFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkWithholdingTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAccessAgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbReferralType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBranchCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAgentName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSalutation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTerminationDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTerminationDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFXSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUpAgtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCompanyID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSubAgentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCrSettLag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgencyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIncorNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBankAccount1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbUpline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBankAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDesignation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTrailerFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtConPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtGSTRegDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtGSTRegDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGSTNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIndTINNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompTINNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRecruiter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOB.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmpBusAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmpContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmployerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.gcAgentExtraDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcAgentExtraDetails.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.CmbMailAddress5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMailAddress4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMailAddress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAddress5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAddress4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAddress3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmpBusAdd4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmpBusAdd3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEmpBusAdd2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMailAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBumi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMailAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage8.SuspendLayout()
        CType(Me.gcContactPersonDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcContactPersonDetails.SuspendLayout()
        CType(Me.TxtSecEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecMobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecDesignation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecConPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.gcAgentLicense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAgentLicense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RBtnEditChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.gcAgentLending, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAgentLending, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.gcAgtProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAgtProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEligible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.gcAgentOthCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAgentOthCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.XtraTabPage7.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.gcSpecialRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSpecialRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpecialRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip4.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcAgentDetails
        '
        Me.gcAgentDetails.Controls.Add(Me.PanelControl3)
        Me.gcAgentDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAgentDetails.Location = New System.Drawing.Point(0, 0)
        Me.gcAgentDetails.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.gcAgentDetails.Name = "gcAgentDetails"
        Me.gcAgentDetails.Size = New System.Drawing.Size(1083, 654)
        Me.gcAgentDetails.TabIndex = 13
        Me.gcAgentDetails.Text = "Agent/Referral Details"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.cmbPaymentFlag)
        Me.PanelControl3.Controls.Add(Me.ChkWithholdingTax)
        Me.PanelControl3.Controls.Add(Me.LblWithholdingTaxFlag)
        Me.PanelControl3.Controls.Add(Me.LblSuspendPaymentFlag)
        Me.PanelControl3.Controls.Add(Me.CmbAgentGroup)
        Me.PanelControl3.Controls.Add(Me.LblAgentGroup)
        Me.PanelControl3.Controls.Add(Me.CmbAccessAgent)
        Me.PanelControl3.Controls.Add(Me.LblAccessAgent)
        Me.PanelControl3.Controls.Add(Me.LblIndTINNo)
        Me.PanelControl3.Controls.Add(Me.LblCompTINNo)
        Me.PanelControl3.Controls.Add(Me.LblLeader)
        Me.PanelControl3.Controls.Add(Me.TxtFax)
        Me.PanelControl3.Controls.Add(Me.LblFax)
        Me.PanelControl3.Controls.Add(Me.cmbReferralType)
        Me.PanelControl3.Controls.Add(Me.cmbBranchCode)
        Me.PanelControl3.Controls.Add(Me.LblReferralType)
        Me.PanelControl3.Controls.Add(Me.LblBranchCode)
        Me.PanelControl3.Controls.Add(Me.LblCode)
        Me.PanelControl3.Controls.Add(Me.TxtAgentName)
        Me.PanelControl3.Controls.Add(Me.LblAgentName)
        Me.PanelControl3.Controls.Add(Me.cmbStatus)
        Me.PanelControl3.Controls.Add(Me.TxtCode)
        Me.PanelControl3.Controls.Add(Me.CmbSalutation)
        Me.PanelControl3.Controls.Add(Me.LblAgencyCode)
        Me.PanelControl3.Controls.Add(Me.lblTerminationDate)
        Me.PanelControl3.Controls.Add(Me.CmbAgentCom)
        Me.PanelControl3.Controls.Add(Me.dtpTerminationDate)
        Me.PanelControl3.Controls.Add(Me.LblAgentComCat)
        Me.PanelControl3.Controls.Add(Me.cmbRank)
        Me.PanelControl3.Controls.Add(Me.dtStartDate)
        Me.PanelControl3.Controls.Add(Me.cmbFXSource)
        Me.PanelControl3.Controls.Add(Me.LblStartDate)
        Me.PanelControl3.Controls.Add(Me.chkUpAgtCode)
        Me.PanelControl3.Controls.Add(Me.LblStatus)
        Me.PanelControl3.Controls.Add(Me.LblFXSource)
        Me.PanelControl3.Controls.Add(Me.CmbCompanyID)
        Me.PanelControl3.Controls.Add(Me.LblCompanyID)
        Me.PanelControl3.Controls.Add(Me.TxtTel)
        Me.PanelControl3.Controls.Add(Me.cmbSubAgentType)
        Me.PanelControl3.Controls.Add(Me.LblTel)
        Me.PanelControl3.Controls.Add(Me.LblSubAgentType)
        Me.PanelControl3.Controls.Add(Me.TxtMobile)
        Me.PanelControl3.Controls.Add(Me.TxtCrSettLag)
        Me.PanelControl3.Controls.Add(Me.LblMobile)
        Me.PanelControl3.Controls.Add(Me.LblCrSettLag)
        Me.PanelControl3.Controls.Add(Me.LblEmail)
        Me.PanelControl3.Controls.Add(Me.CmbAgencyCode)
        Me.PanelControl3.Controls.Add(Me.TxtEmail)
        Me.PanelControl3.Controls.Add(Me.TxtIncorNo)
        Me.PanelControl3.Controls.Add(Me.TxtIC)
        Me.PanelControl3.Controls.Add(Me.LblIncNo)
        Me.PanelControl3.Controls.Add(Me.LblICNo)
        Me.PanelControl3.Controls.Add(Me.CmbBankAccount1)
        Me.PanelControl3.Controls.Add(Me.LBLRecruiter)
        Me.PanelControl3.Controls.Add(Me.LblRank)
        Me.PanelControl3.Controls.Add(Me.CmbUpline)
        Me.PanelControl3.Controls.Add(Me.LblUpline)
        Me.PanelControl3.Controls.Add(Me.CmbBankAccount)
        Me.PanelControl3.Controls.Add(Me.LblBankAccNo1)
        Me.PanelControl3.Controls.Add(Me.LblTrailerFlag)
        Me.PanelControl3.Controls.Add(Me.TxtDesignation)
        Me.PanelControl3.Controls.Add(Me.ChkTrailerFlag)
        Me.PanelControl3.Controls.Add(Me.TxtConPerson)
        Me.PanelControl3.Controls.Add(Me.cmbAgentType)
        Me.PanelControl3.Controls.Add(Me.LblBankAccNo2)
        Me.PanelControl3.Controls.Add(Me.LblAgentType)
        Me.PanelControl3.Controls.Add(Me.DtGSTRegDate)
        Me.PanelControl3.Controls.Add(Me.LblGSTRegDate)
        Me.PanelControl3.Controls.Add(Me.TxtGSTNumber)
        Me.PanelControl3.Controls.Add(Me.LblGSTRegNo)
        Me.PanelControl3.Controls.Add(Me.LblDesignation)
        Me.PanelControl3.Controls.Add(Me.LblContactPerson)
        Me.PanelControl3.Controls.Add(Me.cmbLeader)
        Me.PanelControl3.Controls.Add(Me.txtIndTINNo)
        Me.PanelControl3.Controls.Add(Me.txtCompTINNo)
        Me.PanelControl3.Controls.Add(Me.CmbRecruiter)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1079, 624)
        Me.PanelControl3.TabIndex = 0
        '
        'cmbPaymentFlag
        '
        Me.cmbPaymentFlag.Location = New System.Drawing.Point(734, 419)
        Me.cmbPaymentFlag.Name = "cmbPaymentFlag"
        Me.cmbPaymentFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPaymentFlag.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPaymentFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbPaymentFlag.Properties.DropDownRows = 8
        Me.cmbPaymentFlag.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbPaymentFlag.Properties.HotTrackItems = False
        Me.cmbPaymentFlag.Properties.NullText = ""
        Me.cmbPaymentFlag.Properties.PopupWidth = 408
        Me.cmbPaymentFlag.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbPaymentFlag.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbPaymentFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbPaymentFlag.Size = New System.Drawing.Size(175, 22)
        Me.cmbPaymentFlag.TabIndex = 149
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbPaymentFlag, ConditionValidationRule1)
        '
        'ChkWithholdingTax
        '
        Me.ChkWithholdingTax.Location = New System.Drawing.Point(734, 387)
        Me.ChkWithholdingTax.Name = "ChkWithholdingTax"
        Me.ChkWithholdingTax.Properties.Caption = "Withhold Tax"
        Me.ChkWithholdingTax.Size = New System.Drawing.Size(128, 21)
        Me.ChkWithholdingTax.TabIndex = 148
        '
        'LblWithholdingTaxFlag
        '
        Me.LblWithholdingTaxFlag.Location = New System.Drawing.Point(580, 390)
        Me.LblWithholdingTaxFlag.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblWithholdingTaxFlag.Name = "LblWithholdingTaxFlag"
        Me.LblWithholdingTaxFlag.Size = New System.Drawing.Size(125, 16)
        Me.LblWithholdingTaxFlag.TabIndex = 146
        Me.LblWithholdingTaxFlag.Text = "Withholding Tax Flag:"
        '
        'LblSuspendPaymentFlag
        '
        Me.LblSuspendPaymentFlag.Location = New System.Drawing.Point(580, 421)
        Me.LblSuspendPaymentFlag.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblSuspendPaymentFlag.Name = "LblSuspendPaymentFlag"
        Me.LblSuspendPaymentFlag.Size = New System.Drawing.Size(82, 16)
        Me.LblSuspendPaymentFlag.TabIndex = 145
        Me.LblSuspendPaymentFlag.Text = "Payment Flag:"
        '
        'CmbAgentGroup
        '
        Me.CmbAgentGroup.Location = New System.Drawing.Point(212, 127)
        Me.CmbAgentGroup.Name = "CmbAgentGroup"
        Me.CmbAgentGroup.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentGroup.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbAgentGroup.Properties.DropDownRows = 8
        Me.CmbAgentGroup.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAgentGroup.Properties.HotTrackItems = False
        Me.CmbAgentGroup.Properties.NullText = ""
        Me.CmbAgentGroup.Properties.PopupWidth = 408
        Me.CmbAgentGroup.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAgentGroup.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAgentGroup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentGroup.Size = New System.Drawing.Size(175, 22)
        Me.CmbAgentGroup.TabIndex = 144
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.CmbAgentGroup, ConditionValidationRule2)
        '
        'LblAgentGroup
        '
        Me.LblAgentGroup.Location = New System.Drawing.Point(42, 129)
        Me.LblAgentGroup.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAgentGroup.Name = "LblAgentGroup"
        Me.LblAgentGroup.Size = New System.Drawing.Size(113, 16)
        Me.LblAgentGroup.TabIndex = 143
        Me.LblAgentGroup.Text = "Agent Group Name:"
        '
        'CmbAccessAgent
        '
        Me.CmbAccessAgent.Location = New System.Drawing.Point(734, 490)
        Me.CmbAccessAgent.Name = "CmbAccessAgent"
        Me.CmbAccessAgent.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAccessAgent.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAccessAgent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbAccessAgent.Properties.DropDownRows = 8
        Me.CmbAccessAgent.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAccessAgent.Properties.HotTrackItems = False
        Me.CmbAccessAgent.Properties.NullText = ""
        Me.CmbAccessAgent.Properties.PopupWidth = 408
        Me.CmbAccessAgent.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAccessAgent.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAccessAgent.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAccessAgent.Size = New System.Drawing.Size(156, 22)
        Me.CmbAccessAgent.TabIndex = 142
        '
        'LblAccessAgent
        '
        Me.LblAccessAgent.Location = New System.Drawing.Point(580, 495)
        Me.LblAccessAgent.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblAccessAgent.Name = "LblAccessAgent"
        Me.LblAccessAgent.Size = New System.Drawing.Size(132, 16)
        Me.LblAccessAgent.TabIndex = 141
        Me.LblAccessAgent.Text = "Agent/Referral Access:"
        '
        'LblIndTINNo
        '
        Me.LblIndTINNo.Location = New System.Drawing.Point(40, 447)
        Me.LblIndTINNo.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblIndTINNo.Name = "LblIndTINNo"
        Me.LblIndTINNo.Size = New System.Drawing.Size(107, 16)
        Me.LblIndTINNo.TabIndex = 139
        Me.LblIndTINNo.Text = "TIN for Individual :"
        '
        'LblCompTINNo
        '
        Me.LblCompTINNo.Location = New System.Drawing.Point(40, 474)
        Me.LblCompTINNo.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCompTINNo.Name = "LblCompTINNo"
        Me.LblCompTINNo.Size = New System.Drawing.Size(102, 16)
        Me.LblCompTINNo.TabIndex = 140
        Me.LblCompTINNo.Text = "TIN for Company:"
        '
        'LblLeader
        '
        Me.LblLeader.Location = New System.Drawing.Point(40, 275)
        Me.LblLeader.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblLeader.Name = "LblLeader"
        Me.LblLeader.Size = New System.Drawing.Size(48, 16)
        Me.LblLeader.TabIndex = 136
        Me.LblLeader.Text = "Leader :"
        '
        'TxtFax
        '
        Me.TxtFax.Location = New System.Drawing.Point(734, 240)
        Me.TxtFax.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtFax.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFax.Properties.MaxLength = 64
        Me.TxtFax.Size = New System.Drawing.Size(124, 22)
        Me.TxtFax.TabIndex = 134
        '
        'LblFax
        '
        Me.LblFax.Location = New System.Drawing.Point(580, 245)
        Me.LblFax.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(25, 16)
        Me.LblFax.TabIndex = 133
        Me.LblFax.Text = "Fax:"
        '
        'cmbReferralType
        '
        Me.cmbReferralType.Location = New System.Drawing.Point(212, 182)
        Me.cmbReferralType.Name = "cmbReferralType"
        Me.cmbReferralType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbReferralType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbReferralType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbReferralType.Properties.DropDownRows = 8
        Me.cmbReferralType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbReferralType.Properties.HotTrackItems = False
        Me.cmbReferralType.Properties.NullText = ""
        Me.cmbReferralType.Properties.PopupWidth = 408
        Me.cmbReferralType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbReferralType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbReferralType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbReferralType.Size = New System.Drawing.Size(175, 22)
        Me.cmbReferralType.TabIndex = 130
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbReferralType, ConditionValidationRule3)
        '
        'cmbBranchCode
        '
        Me.cmbBranchCode.Location = New System.Drawing.Point(734, 104)
        Me.cmbBranchCode.Name = "cmbBranchCode"
        Me.cmbBranchCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBranchCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBranchCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.cmbBranchCode.Properties.DropDownRows = 8
        Me.cmbBranchCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBranchCode.Properties.HotTrackItems = False
        Me.cmbBranchCode.Properties.NullText = ""
        Me.cmbBranchCode.Properties.PopupWidth = 408
        Me.cmbBranchCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbBranchCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBranchCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBranchCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbBranchCode.TabIndex = 129
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.cmbBranchCode, ConditionValidationRule4)
        '
        'LblReferralType
        '
        Me.LblReferralType.Location = New System.Drawing.Point(42, 189)
        Me.LblReferralType.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblReferralType.Name = "LblReferralType"
        Me.LblReferralType.Size = New System.Drawing.Size(83, 16)
        Me.LblReferralType.TabIndex = 128
        Me.LblReferralType.Text = "Referral Type:"
        '
        'LblBranchCode
        '
        Me.LblBranchCode.Location = New System.Drawing.Point(580, 107)
        Me.LblBranchCode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblBranchCode.Name = "LblBranchCode"
        Me.LblBranchCode.Size = New System.Drawing.Size(77, 16)
        Me.LblBranchCode.TabIndex = 127
        Me.LblBranchCode.Text = "Branch Code:"
        '
        'LblCode
        '
        Me.LblCode.Location = New System.Drawing.Point(40, 15)
        Me.LblCode.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(122, 16)
        Me.LblCode.TabIndex = 6
        Me.LblCode.Text = "Agent/Referral Code:"
        '
        'TxtAgentName
        '
        Me.TxtAgentName.Location = New System.Drawing.Point(291, 42)
        Me.TxtAgentName.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.TxtAgentName.Name = "TxtAgentName"
        Me.TxtAgentName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
