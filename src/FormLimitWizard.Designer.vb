Partial Class FormLimitWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLimitWizard))
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.WizardControl = New DevExpress.XtraWizard.WizardControl()
        Me.PageLimitWizard = New DevExpress.XtraWizard.WizardPage()
        Me.GrpSelection = New DevExpress.XtraEditors.GroupControl()
        Me.lblThresholdTier = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSetupTier = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbThresholdAlertLevel = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnNewDTAlert = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnRefreshDTAlert = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnEditDTAlert = New System.Windows.Forms.ToolStripButton()
        Me.btnDeleteDTAlert = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnExcelDTAlert = New System.Windows.Forms.ToolStripButton()
        Me.GridEmailAlertList = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDT = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColRecipient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDepartment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblThresholdAlertLevel = New DevExpress.XtraEditors.LabelControl()
        Me.ChkDailyThresholdAlert = New DevExpress.XtraEditors.CheckEdit()
        Me.BtnFundGroupAssign = New DevExpress.XtraEditors.SimpleButton()
        Me.CmbAttribute = New FendarenControls.FendarenLookUpEdit()
        Me.lblAttribute = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStep2 = New FendarenControls.FendarenLookUpEdit()
        Me.lblStep2 = New DevExpress.XtraEditors.LabelControl()
        Me.GrpStep1 = New DevExpress.XtraEditors.GroupControl()
        Me.RadioGrpStep1 = New DevExpress.XtraEditors.RadioGroup()
        Me.PageLimitFund = New DevExpress.XtraWizard.WizardPage()
        Me.GridLimitFund = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLF = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColLFLimitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFMin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFThreshold = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFValueField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFDenominator = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFDenoUDV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFActiveFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFLimitClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStripLimitFund = New System.Windows.Forms.ToolStrip()
        Me.BtnLFNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLFRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLFEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnLFDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLFExcel = New System.Windows.Forms.ToolStripButton()
        Me.PageLimitFundGroup = New DevExpress.XtraWizard.WizardPage()
        Me.GridLimitFundGrp = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLFG = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColLFGLimitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFGMin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFGMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFGThreshold = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFGValueField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFGDenominator = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFGDenominatorUDV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFGActiveFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLFGLimitClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStripLimitFundGrp = New System.Windows.Forms.ToolStrip()
        Me.BtnLFGNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLFGRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLFGEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnLFGDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLFGExcel = New System.Windows.Forms.ToolStripButton()
        Me.PageLimitType = New DevExpress.XtraWizard.WizardPage()
        Me.GridLimitType = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLimitType = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColLTCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTMin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTThreshold = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTValueField = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTDenominator = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTDenoUDV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTActiveFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTLimitClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTSourceType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStripLimitType = New System.Windows.Forms.ToolStrip()
        Me.BtnLTNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLTRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLTEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnLTDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLTExcel = New System.Windows.Forms.ToolStripButton()
        Me.PageCompletionWizard = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.PageLimitSecurity = New DevExpress.XtraWizard.WizardPage()
        Me.GridLimitSecurity = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLS = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColLSLimitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLSAttribute = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStripLimitSecurity = New System.Windows.Forms.ToolStrip()
        Me.BtnLSNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLSRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLSEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnLSDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLSExcel = New System.Windows.Forms.ToolStripButton()
        Me.PageLimitSecurityAttribute = New DevExpress.XtraWizard.WizardPage()
        Me.GridLimitSecurityAttribute = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLSA = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColLSASecurityode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLSASecurityName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStripLSA = New System.Windows.Forms.ToolStrip()
        Me.BtnLSANew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLSARefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLSADelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLSAExcel = New System.Windows.Forms.ToolStripButton()
        Me.PageLimitTransaction = New DevExpress.XtraWizard.WizardPage()
        Me.GridLimitTransaction = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLTL = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColLTLComplianceAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTLTransactionLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTLThreshold = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTLAdditionalLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTLActive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTLType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTLCheckLevel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStripTransactionLimit = New System.Windows.Forms.ToolStrip()
        Me.BtnLTLNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLTLRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLTLEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnLTLDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLTLExcel = New System.Windows.Forms.ToolStripButton()
        Me.PageLimitPrice = New DevExpress.XtraWizard.WizardPage()
        Me.GridLimitPrice = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLPL = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColLPLqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLPLStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLPLMaxPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLPLMinPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLPLActive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStripLimitPrice = New System.Windows.Forms.ToolStrip()
        Me.BtnLPLNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLPLRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLPLEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnLPLDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLPLExcel = New System.Windows.Forms.ToolStripButton()
        Me.PageLimitTenor = New DevExpress.XtraWizard.WizardPage()
        Me.GridLimitTenor = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLTenor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColLTenorProduct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTenor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLTenorActiveFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BtnLTenorNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLTenorRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLTenorEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnLTenorDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnLTenorExcel = New System.Windows.Forms.ToolStripButton()
        Me.PageLimitApproval = New DevExpress.XtraWizard.WizardPage()
        Me.GridAL = New DevExpress.XtraGrid.GridControl()
        Me.GridViewAL = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColALUser = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColALAssetClass = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColALCompanyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColALApprovalLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColALActiveFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.BtnALNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnALRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnALEdit = New System.Windows.Forms.ToolStripButton()
        Me.BtnALDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnALExcel = New System.Windows.Forms.ToolStripButton()
        Me.dvpSelection = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpAttribute = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl.SuspendLayout()
        Me.PageLimitWizard.SuspendLayout()
        CType(Me.GrpSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSelection.SuspendLayout()
        CType(Me.CmbThresholdAlertLevel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.GridEmailAlertList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDailyThresholdAlert.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAttribute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStep2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpStep1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStep1.SuspendLayout()
        CType(Me.RadioGrpStep1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageLimitFund.SuspendLayout()
        CType(Me.GridLimitFund, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripLimitFund.SuspendLayout()
        Me.PageLimitFundGroup.SuspendLayout()
        CType(Me.GridLimitFundGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLFG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripLimitFundGrp.SuspendLayout()
        Me.PageLimitType.SuspendLayout()
        CType(Me.GridLimitType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLimitType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripLimitType.SuspendLayout()
        Me.PageLimitSecurity.SuspendLayout()
        CType(Me.GridLimitSecurity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripLimitSecurity.SuspendLayout()
        Me.PageLimitSecurityAttribute.SuspendLayout()
        CType(Me.GridLimitSecurityAttribute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLSA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripLSA.SuspendLayout()
        Me.PageLimitTransaction.SuspendLayout()
        CType(Me.GridLimitTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLTL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripTransactionLimit.SuspendLayout()
        Me.PageLimitPrice.SuspendLayout()
        CType(Me.GridLimitPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLPL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripLimitPrice.SuspendLayout()
        Me.PageLimitTenor.SuspendLayout()
        CType(Me.GridLimitTenor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLTenor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.PageLimitApproval.SuspendLayout()
        CType(Me.GridAL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        CType(Me.dvpSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAttribute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl
        '
        Me.WizardControl.Appearance.Page.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WizardControl.Appearance.Page.Options.UseFont = True
        Me.WizardControl.Appearance.PageTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WizardControl.Appearance.PageTitle.Options.UseFont = True
        Me.WizardControl.Controls.Add(Me.PageLimitWizard)
        Me.WizardControl.Controls.Add(Me.PageLimitFund)
        Me.WizardControl.Controls.Add(Me.PageLimitFundGroup)
        Me.WizardControl.Controls.Add(Me.PageLimitType)
        Me.WizardControl.Controls.Add(Me.PageCompletionWizard)
        Me.WizardControl.Controls.Add(Me.PageLimitSecurity)
        Me.WizardControl.Controls.Add(Me.PageLimitSecurityAttribute)
        Me.WizardControl.Controls.Add(Me.PageLimitTransaction)
        Me.WizardControl.Controls.Add(Me.PageLimitPrice)
        Me.WizardControl.Controls.Add(Me.PageLimitTenor)
        Me.WizardControl.Controls.Add(Me.PageLimitApproval)
        Me.WizardControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl.HeaderImage = My.Resources.Resources.Fendaren_Icon_Wizard_B
        Me.WizardControl.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl.Name = "WizardControl"
        Me.WizardControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.PageLimitWizard, Me.PageLimitFund, Me.PageLimitFundGroup, Me.PageLimitType, Me.PageLimitSecurity, Me.PageLimitSecurityAttribute, Me.PageLimitTransaction, Me.PageLimitPrice, Me.PageLimitTenor, Me.PageLimitApproval, Me.PageCompletionWizard})
        Me.WizardControl.Size = New System.Drawing.Size(792, 520)
        Me.WizardControl.UseAcceptButton = False
        '
        'PageLimitWizard
        '
        Me.PageLimitWizard.Controls.Add(Me.GrpSelection)
        Me.PageLimitWizard.Controls.Add(Me.GrpStep1)
        Me.PageLimitWizard.DescriptionText = ""
        Me.PageLimitWizard.Name = "PageLimitWizard"
        Me.PageLimitWizard.Size = New System.Drawing.Size(760, 375)
        Me.PageLimitWizard.Text = "PageLimitWizard"
        '
        'GrpSelection
        '
        Me.GrpSelection.Controls.Add(Me.lblThresholdTier)
        Me.GrpSelection.Controls.Add(Me.BtnSetupTier)
        Me.GrpSelection.Controls.Add(Me.CmbThresholdAlertLevel)
        Me.GrpSelection.Controls.Add(Me.ToolStrip2)
        Me.GrpSelection.Controls.Add(Me.GridEmailAlertList)
        Me.GrpSelection.Controls.Add(Me.lblThresholdAlertLevel)
        Me.GrpSelection.Controls.Add(Me.ChkDailyThresholdAlert)
        Me.GrpSelection.Controls.Add(Me.BtnFundGroupAssign)
        Me.GrpSelection.Controls.Add(Me.CmbAttribute)
        Me.GrpSelection.Controls.Add(Me.lblAttribute)
        Me.GrpSelection.Controls.Add(Me.CmbStep2)
        Me.GrpSelection.Controls.Add(Me.lblStep2)
        Me.GrpSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpSelection.Location = New System.Drawing.Point(215, 0)
        Me.GrpSelection.Name = "GrpSelection"
        Me.GrpSelection.Size = New System.Drawing.Size(545, 375)
        Me.GrpSelection.TabIndex = 1
        Me.GrpSelection.Text = "GrpSelection"
        '
        'lblThresholdTier
        '
        Me.lblThresholdTier.Location = New System.Drawing.Point(31, 89)
        Me.lblThresholdTier.Name = "lblThresholdTier"
        Me.lblThresholdTier.Size = New System.Drawing.Size(75, 13)
        Me.lblThresholdTier.TabIndex = 107
        Me.lblThresholdTier.Text = "lblThresholdTier"
        Me.lblThresholdTier.Visible = False
        '
        'BtnSetupTier
        '
        Me.BtnSetupTier.Location = New System.Drawing.Point(212, 84)
        Me.BtnSetupTier.Name = "BtnSetupTier"
        Me.BtnSetupTier.Size = New System.Drawing.Size(75, 23)
        Me.BtnSetupTier.TabIndex = 106
        Me.BtnSetupTier.Text = "BtnSetupTier"
        Me.BtnSetupTier.Visible = False
        '
        'CmbThresholdAlertLevel
        '
        Me.CmbThresholdAlertLevel.Location = New System.Drawing.Point(212, 58)
        Me.CmbThresholdAlertLevel.Name = "CmbThresholdAlertLevel"
        Me.CmbThresholdAlertLevel.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbThresholdAlertLevel.Properties.Appearance.Options.UseBackColor = True
        Me.CmbThresholdAlertLevel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbThresholdAlertLevel.Properties.Items.AddRange(New Object() {"Order", "Allocation"})
        Me.CmbThresholdAlertLevel.Size = New System.Drawing.Size(150, 20)
        Me.CmbThresholdAlertLevel.TabIndex = 105
        Me.CmbThresholdAlertLevel.Visible = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNewDTAlert, Me.ToolStripSeparator25, Me.btnRefreshDTAlert, Me.ToolStripSeparator26, Me.btnEditDTAlert, Me.btnDeleteDTAlert, Me.ToolStripSeparator27, Me.btnExcelDTAlert})
        Me.ToolStrip2.Location = New System.Drawing.Point(31, 112)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(164, 25)
        Me.ToolStrip2.TabIndex = 104
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnNewDTAlert
        '
        Me.btnNewDTAlert.Image = CType(resources.GetObject("btnNewDTAlert.Image"), System.Drawing.Image)
        Me.btnNewDTAlert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNewDTAlert.Name = "btnNewDTAlert"
        Me.btnNewDTAlert.Size = New System.Drawing.Size(51, 22)
        Me.btnNewDTAlert.Text = "New"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 25)
        '
        'btnRefreshDTAlert
        '
        Me.btnRefreshDTAlert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefreshDTAlert.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.btnRefreshDTAlert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefreshDTAlert.Name = "btnRefreshDTAlert"
        Me.btnRefreshDTAlert.Size = New System.Drawing.Size(23, 22)
        Me.btnRefreshDTAlert.Text = "Refresh"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 25)
        '
        'btnEditDTAlert
        '
        Me.btnEditDTAlert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEditDTAlert.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.btnEditDTAlert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEditDTAlert.Name = "btnEditDTAlert"
        Me.btnEditDTAlert.Size = New System.Drawing.Size(23, 22)
        Me.btnEditDTAlert.Text = "Edit"
        '
        'btnDeleteDTAlert
        '
        Me.btnDeleteDTAlert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteDTAlert.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.btnDeleteDTAlert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteDTAlert.Name = "btnDeleteDTAlert"
        Me.btnDeleteDTAlert.Size = New System.Drawing.Size(23, 22)
        Me.btnDeleteDTAlert.Text = "Delete"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 25)
        '
        'btnExcelDTAlert
        '
        Me.btnExcelDTAlert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExcelDTAlert.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.btnExcelDTAlert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExcelDTAlert.Name = "btnExcelDTAlert"
        Me.btnExcelDTAlert.Size = New System.Drawing.Size(23, 22)
        Me.btnExcelDTAlert.Text = "Excel"
        Me.btnExcelDTAlert.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnExcelDTAlert.ToolTipText = "Export To Excel"
        '
        'GridEmailAlertList
        '
        Me.GridEmailAlertList.Location = New System.Drawing.Point(31, 141)
        Me.GridEmailAlertList.MainView = Me.GridViewDT
        Me.GridEmailAlertList.Name = "GridEmailAlertList"
        Me.GridEmailAlertList.Size = New System.Drawing.Size(478, 225)
        Me.GridEmailAlertList.TabIndex = 103
        Me.GridEmailAlertList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDT})
        '
        'GridViewDT
        '
        Me.GridViewDT.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColRecipient, Me.gvColDepartment, Me.gvColEmail})
        Me.GridViewDT.GridControl = Me.GridEmailAlertList
        Me.GridViewDT.Name = "GridViewDT"
        Me.GridViewDT.OptionsBehavior.Editable = False
        Me.GridViewDT.OptionsView.ShowGroupPanel = False
        '
        'gvColRecipient
        '
        Me.gvColRecipient.Caption = "gvColRecipient"
        Me.gvColRecipient.FieldName = "Recipient"
        Me.gvColRecipient.Name = "gvColRecipient"
        Me.gvColRecipient.Visible = True
        Me.gvColRecipient.VisibleIndex = 0
        '
        'gvColDepartment
        '
        Me.gvColDepartment.Caption = "gvColDepartment"
        Me.gvColDepartment.FieldName = "Department"
        Me.gvColDepartment.Name = "gvColDepartment"
        Me.gvColDepartment.Visible = True
        Me.gvColDepartment.VisibleIndex = 1
        '
        'gvColEmail
        '
        Me.gvColEmail.Caption = "gvColEmail"
        Me.gvColEmail.FieldName = "Email"
        Me.gvColEmail.Name = "gvColEmail"
        Me.gvColEmail.Visible = True
        Me.gvColEmail.VisibleIndex = 2
        '
        'lblThresholdAlertLevel
        '
        Me.lblThresholdAlertLevel.Location = New System.Drawing.Point(31, 61)
        Me.lblThresholdAlertLevel.Name = "lblThresholdAlertLevel"
        Me.lblThresholdAlertLevel.Size = New System.Drawing.Size(105, 13)
        Me.lblThresholdAlertLevel.TabIndex = 101
        Me.lblThresholdAlertLevel.Text = "lblThresholdAlertLevel"
        Me.lblThresholdAlertLevel.Visible = False
        '
        'ChkDailyThresholdAlert
        '
        Me.ChkDailyThresholdAlert.Location = New System.Drawing.Point(212, 33)
        Me.ChkDailyThresholdAlert.Name = "ChkDailyThresholdAlert"
        Me.ChkDailyThresholdAlert.Properties.Caption = ""
        Me.ChkDailyThresholdAlert.Size = New System.Drawing.Size(30, 19)
        Me.ChkDailyThresholdAlert.TabIndex = 100
        Me.ChkDailyThresholdAlert.Visible = False
        '
        'BtnFundGroupAssign
        '
        Me.BtnFundGroupAssign.Location = New System.Drawing.Point(31, 81)
        Me.BtnFundGroupAssign.Name = "BtnFundGroupAssign"
        Me.BtnFundGroupAssign.Size = New System.Drawing.Size(175, 23)
        Me.BtnFundGroupAssign.TabIndex = 99
        Me.BtnFundGroupAssign.Text = "Compliance Fund Group Tagging"
        Me.BtnFundGroupAssign.Visible = False
        '
        'CmbAttribute
        '
        Me.CmbAttribute.Location = New System.Drawing.Point(31, 100)
        Me.CmbAttribute.Name = "CmbAttribute"
        Me.CmbAttribute.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAttribute.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAttribute.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CmbAttribute.Properties.DropDownRows = 8
        Me.CmbAttribute.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAttribute.Properties.HotTrackItems = False
        Me.CmbAttribute.Properties.NullText = ""
        Me.CmbAttribute.Properties.PopupWidth = 350
        Me.CmbAttribute.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAttribute.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbAttribute.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbAttribute.Size = New System.Drawing.Size(175, 20)
        Me.CmbAttribute.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpAttribute.SetValidationRule(Me.CmbAttribute, ConditionValidationRule3)
        '
        'lblAttribute
        '
        Me.lblAttribute.Location = New System.Drawing.Point(31, 81)
        Me.lblAttribute.Name = "lblAttribute"
        Me.lblAttribute.Size = New System.Drawing.Size(53, 13)
        Me.lblAttribute.TabIndex = 3
        Me.lblAttribute.Text = "lblAttribute"
        '
        'CmbStep2
        '
        Me.CmbStep2.Location = New System.Drawing.Point(31, 55)
        Me.CmbStep2.Name = "CmbStep2"
        Me.CmbStep2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStep2.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStep2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CmbStep2.Properties.DropDownRows = 8
        Me.CmbStep2.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStep2.Properties.HotTrackItems = False
        Me.CmbStep2.Properties.NullText = ""
        Me.CmbStep2.Properties.PopupWidth = 350
        Me.CmbStep2.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStep2.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbStep2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbStep2.Size = New System.Drawing.Size(175, 20)
        Me.CmbStep2.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSelection.SetValidationRule(Me.CmbStep2, ConditionValidationRule4)
        '
        'lblStep2
        '
        Me.lblStep2.Location = New System.Drawing.Point(31, 36)
        Me.lblStep2.Name = "lblStep2"
        Me.lblStep2.Size = New System.Drawing.Size(38, 13)
        Me.lblStep2.TabIndex = 2
        Me.lblStep2.Text = "lblStep2"
        '
        'GrpStep1
        '
        Me.GrpStep1.Controls.Add(Me.RadioGrpStep1)
        Me.GrpStep1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpStep1.Location = New System.Drawing.Point(0, 0)
        Me.GrpStep1.Name = "GrpStep1"
        Me.GrpStep1.Size = New System.Drawing.Size(215, 375)
        Me.GrpStep1.TabIndex = 0
        Me.GrpStep1.Text = "GrpStep1"
        '
        'RadioGrpStep1
        '
        Me.RadioGrpStep1.Location = New System.Drawing.Point(22, 24)
        Me.RadioGrpStep1.Name = "RadioGrpStep1"
        Me.RadioGrpStep1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGrpStep1.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGrpStep1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGrpStep1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Fund"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Fund Group"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Limit Type"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Security"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Security Attribute"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Transaction Limit"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Price Limit"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Tenor Limit"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Daily Threshold"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Transaction Approval Limit")})
        Me.RadioGrpStep1.Size = New System.Drawing.Size(187, 276)
        Me.RadioGrpStep1.TabIndex = 0
        '
        'PageLimitFund
        '
        Me.PageLimitFund.Controls.Add(Me.GridLimitFund)
        Me.PageLimitFund.Controls.Add(Me.ToolStripLimitFund)
        Me.PageLimitFund.DescriptionText = ""
        Me.PageLimitFund.Name = "PageLimitFund"
        Me.PageLimitFund.Size = New System.Drawing.Size(760, 375)
        Me.PageLimitFund.Text = "PageLimitFund"
        '
        'GridLimitFund
        '
        Me.GridLimitFund.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridLimitFund.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLimitFund.Location = New System.Drawing.Point(0, 25)
        Me.GridLimitFund.MainView = Me.GridViewLF
        Me.GridLimitFund.Name = "GridLimitFund"
        Me.GridLimitFund.Size = New System.Drawing.Size(760, 350)
        Me.GridLimitFund.TabIndex = 3
        Me.GridLimitFund.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLF})
        '
        'GridViewLF
        '
        Me.GridViewLF.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColLFLimitType, Me.gvColLFMin, Me.gvColLFMax, Me.gvColLFThreshold, Me.gvColLFValueField, Me.gvColLFDenominator, Me.gvColLFDenoUDV, Me.gvColLFActiveFlag, Me.gvColLFLimitClass})
        Me.GridViewLF.GridControl = Me.GridLimitFund
        Me.GridViewLF.Name = "GridViewLF"
        Me.GridViewLF.OptionsBehavior.Editable = False
        Me.GridViewLF.OptionsFind.AlwaysVisible = True
        Me.GridViewLF.OptionsView.ShowGroupPanel = False
        '
        'gvColLFLimitType
        '
        Me.gvColLFLimitType.Caption = "gvColLFLimitType"
        Me.gvColLFLimitType.FieldName = "LimitType"
        Me.gvColLFLimitType.Name = "gvColLFLimitType"
        Me.gvColLFLimitType.Visible = True
        Me.gvColLFLimitType.VisibleIndex = 0
        '
        'gvColLFMin
        '
        Me.gvColLFMin.Caption = "gvColLFMin"
        Me.gvColLFMin.DisplayFormat.FormatString = "n"
        Me.gvColLFMin.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLFMin.FieldName = "Limit_MIN"
        Me.gvColLFMin.Name = "gvColLFMin"
        Me.gvColLFMin.Visible = True
        Me.gvColLFMin.VisibleIndex = 1
        '
        'gvColLFMax
        '
        Me.gvColLFMax.Caption = "gvColLFMax"
        Me.gvColLFMax.DisplayFormat.FormatString = "n"
        Me.gvColLFMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLFMax.FieldName = "Limit_MAX"
        Me.gvColLFMax.Name = "gvColLFMax"
        Me.gvColLFMax.Visible = True
        Me.gvColLFMax.VisibleIndex = 2
        '
        'gvColLFThreshold
        '
        Me.gvColLFThreshold.Caption = "gvColLFThreshold"
        Me.gvColLFThreshold.DisplayFormat.FormatString = "n"
        Me.gvColLFThreshold.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLFThreshold.FieldName = "ThresHold"
        Me.gvColLFThreshold.Name = "gvColLFThreshold"
        Me.gvColLFThreshold.Visible = True
        Me.gvColLFThreshold.VisibleIndex = 3
        '
        'gvColLFValueField
        '
        Me.gvColLFValueField.Caption = "gvColLFValueField"
        Me.gvColLFValueField.FieldName = "ValueField"
        Me.gvColLFValueField.Name = "gvColLFValueField"
        Me.gvColLFValueField.Visible = True
        Me.gvColLFValueField.VisibleIndex = 4
        '
        'gvColLFDenominator
        '
        Me.gvColLFDenominator.AppearanceCell.Options.UseTextOptions = True
        Me.gvColLFDenominator.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLFDenominator.Caption = "gvColLFDenominator"
        Me.gvColLFDenominator.FieldName = "Denominator"
        Me.gvColLFDenominator.Name = "gvColLFDenominator"
        Me.gvColLFDenominator.OptionsColumn.AllowEdit = False
        Me.gvColLFDenominator.Visible = True
        Me.gvColLFDenominator.VisibleIndex = 5
        '
        'gvColLFDenoUDV
        '
        Me.gvColLFDenoUDV.Caption = "gvColLFDenoUDV"
        Me.gvColLFDenoUDV.DisplayFormat.FormatString = "n"
        Me.gvColLFDenoUDV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLFDenoUDV.FieldName = "DenoUDV"
        Me.gvColLFDenoUDV.Name = "gvColLFDenoUDV"
        Me.gvColLFDenoUDV.OptionsColumn.AllowEdit = False
        Me.gvColLFDenoUDV.Visible = True
        Me.gvColLFDenoUDV.VisibleIndex = 6
        '
        'gvColLFActiveFlag
        '
        Me.gvColLFActiveFlag.Caption = "gvColLFActiveFlag"
        Me.gvColLFActiveFlag.FieldName = "ActiveFlag"
        Me.gvColLFActiveFlag.Name = "gvColLFActiveFlag"
        Me.gvColLFActiveFlag.Visible = True
        Me.gvColLFActiveFlag.VisibleIndex = 7
        '
        'gvColLFLimitClass
        '
        Me.gvColLFLimitClass.AppearanceCell.Options.UseTextOptions = True
        Me.gvColLFLimitClass.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLFLimitClass.Caption = "gvColLFLimitClass"
        Me.gvColLFLimitClass.FieldName = "LimitClassDesc"
        Me.gvColLFLimitClass.Name = "gvColLFLimitClass"
        Me.gvColLFLimitClass.Visible = True
        Me.gvColLFLimitClass.VisibleIndex = 8
        '
        'ToolStripLimitFund
        '
        Me.ToolStripLimitFund.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripLimitFund.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStripLimitFund.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnLFNew, Me.ToolStripSeparator4, Me.BtnLFRefresh, Me.ToolStripSeparator5, Me.BtnLFEdit, Me.BtnLFDelete, Me.ToolStripSeparator6, Me.BtnLFExcel})
        Me.ToolStripLimitFund.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripLimitFund.Name = "ToolStripLimitFund"
        Me.ToolStripLimitFund.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripLimitFund.Size = New System.Drawing.Size(760, 25)
        Me.ToolStripLimitFund.TabIndex = 2
        Me.ToolStripLimitFund.Text = "ToolStrip1"
        '
        'BtnLFNew
        '
        Me.BtnLFNew.Image = CType(resources.GetObject("BtnLFNew.Image"), System.Drawing.Image)
        Me.BtnLFNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLFNew.Name = "BtnLFNew"
        Me.BtnLFNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnLFNew.Text = "New"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLFRefresh
        '
        Me.BtnLFRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLFRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnLFRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLFRefresh.Name = "BtnLFRefresh"
        Me.BtnLFRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnLFRefresh.Text = "Refresh"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLFEdit
        '
        Me.BtnLFEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLFEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnLFEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLFEdit.Name = "BtnLFEdit"
        Me.BtnLFEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnLFEdit.Text = "Edit"
        '
        'BtnLFDelete
        '
        Me.BtnLFDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLFDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnLFDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLFDelete.Name = "BtnLFDelete"
        Me.BtnLFDelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnLFDelete.Text = "Delete"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLFExcel
        '
        Me.BtnLFExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLFExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnLFExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLFExcel.Name = "BtnLFExcel"
        Me.BtnLFExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnLFExcel.Text = "Excel"
        Me.BtnLFExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLFExcel.ToolTipText = "Export To Excel"
        '
        'PageLimitFundGroup
        '
        Me.PageLimitFundGroup.Controls.Add(Me.GridLimitFundGrp)
        Me.PageLimitFundGroup.Controls.Add(Me.ToolStripLimitFundGrp)
        Me.PageLimitFundGroup.DescriptionText = ""
        Me.PageLimitFundGroup.Name = "PageLimitFundGroup"
        Me.PageLimitFundGroup.Size = New System.Drawing.Size(760, 375)
        Me.PageLimitFundGroup.Text = "PageLimitFundGroup"
        '
        'GridLimitFundGrp
        '
        Me.GridLimitFundGrp.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridLimitFundGrp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLimitFundGrp.Location = New System.Drawing.Point(0, 25)
        Me.GridLimitFundGrp.MainView = Me.GridViewLFG
        Me.GridLimitFundGrp.Name = "GridLimitFundGrp"
        Me.GridLimitFundGrp.Size = New System.Drawing.Size(760, 350)
        Me.GridLimitFundGrp.TabIndex = 5
        Me.GridLimitFundGrp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLFG})
        '
        'GridViewLFG
        '
        Me.GridViewLFG.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColLFGLimitType, Me.gvColLFGMin, Me.gvColLFGMax, Me.gvColLFGThreshold, Me.gvColLFGValueField, Me.gvColLFGDenominator, Me.gvColLFGDenominatorUDV, Me.gvColLFGActiveFlag, Me.gvColLFGLimitClass})
        Me.GridViewLFG.GridControl = Me.GridLimitFundGrp
        Me.GridViewLFG.Name = "GridViewLFG"
        Me.GridViewLFG.OptionsBehavior.Editable = False
        Me.GridViewLFG.OptionsFind.AlwaysVisible = True
        Me.GridViewLFG.OptionsView.ShowGroupPanel = False
        '
        'gvColLFGLimitType
        '
        Me.gvColLFGLimitType.Caption = "gvColLFGLimitType"
        Me.gvColLFGLimitType.FieldName = "LimitType"
        Me.gvColLFGLimitType.Name = "gvColLFGLimitType"
        Me.gvColLFGLimitType.Visible = True
        Me.gvColLFGLimitType.VisibleIndex = 0
        '
        'gvColLFGMin
        '
        Me.gvColLFGMin.Caption = "gvColLFGMin"
        Me.gvColLFGMin.DisplayFormat.FormatString = "n"
        Me.gvColLFGMin.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLFGMin.FieldName = "Limit_MIN"
        Me.gvColLFGMin.Name = "gvColLFGMin"
        Me.gvColLFGMin.Visible = True
        Me.gvColLFGMin.VisibleIndex = 1
        '
        'gvColLFGMax
        '
        Me.gvColLFGMax.Caption = "gvColLFGMax"
        Me.gvColLFGMax.DisplayFormat.FormatString = "n"
        Me.gvColLFGMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLFGMax.FieldName = "Limit_MAX"
        Me.gvColLFGMax.Name = "gvColLFGMax"
        Me.gvColLFGMax.Visible = True
        Me.gvColLFGMax.VisibleIndex = 2
        '
        'gvColLFGThreshold
        '
        Me.gvColLFGThreshold.Caption = "gvColLFGThreshold"
        Me.gvColLFGThreshold.DisplayFormat.FormatString = "n"
        Me.gvColLFGThreshold.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLFGThreshold.FieldName = "ThresHold"
        Me.gvColLFGThreshold.Name = "gvColLFGThreshold"
        Me.gvColLFGThreshold.Visible = True
        Me.gvColLFGThreshold.VisibleIndex = 3
        '
        'gvColLFGValueField
        '
        Me.gvColLFGValueField.Caption = "gvColLFGValueField"
        Me.gvColLFGValueField.FieldName = "ValueField"
        Me.gvColLFGValueField.Name = "gvColLFGValueField"
        Me.gvColLFGValueField.Visible = True
        Me.gvColLFGValueField.VisibleIndex = 4
        '
        'gvColLFGDenominator
        '
        Me.gvColLFGDenominator.AppearanceCell.Options.UseTextOptions = True
        Me.gvColLFGDenominator.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLFGDenominator.Caption = "gvColLFGDenominator"
        Me.gvColLFGDenominator.FieldName = "Denominator"
        Me.gvColLFGDenominator.Name = "gvColLFGDenominator"
        Me.gvColLFGDenominator.OptionsColumn.AllowEdit = False
        Me.gvColLFGDenominator.Visible = True
        Me.gvColLFGDenominator.VisibleIndex = 5
        '
        'gvColLFGDenominatorUDV
        '
        Me.gvColLFGDenominatorUDV.Caption = "gvColLFGDenominatorUDV"
        Me.gvColLFGDenominatorUDV.DisplayFormat.FormatString = "n"
        Me.gvColLFGDenominatorUDV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLFGDenominatorUDV.FieldName = "DenoUDV"
        Me.gvColLFGDenominatorUDV.Name = "gvColLFGDenominatorUDV"
        Me.gvColLFGDenominatorUDV.OptionsColumn.AllowEdit = False
        Me.gvColLFGDenominatorUDV.Visible = True
        Me.gvColLFGDenominatorUDV.VisibleIndex = 6
        '
        'gvColLFGActiveFlag
        '
        Me.gvColLFGActiveFlag.Caption = "gvColLFGActiveFlag"
        Me.gvColLFGActiveFlag.FieldName = "ActiveFlag"
        Me.gvColLFGActiveFlag.Name = "gvColLFGActiveFlag"
        Me.gvColLFGActiveFlag.Visible = True
        Me.gvColLFGActiveFlag.VisibleIndex = 7
        '
        'gvColLFGLimitClass
        '
        Me.gvColLFGLimitClass.AppearanceCell.Options.UseTextOptions = True
        Me.gvColLFGLimitClass.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLFGLimitClass.Caption = "gvColLFGLimitClass"
        Me.gvColLFGLimitClass.FieldName = "LimitClassDesc"
        Me.gvColLFGLimitClass.Name = "gvColLFGLimitClass"
        Me.gvColLFGLimitClass.Visible = True
        Me.gvColLFGLimitClass.VisibleIndex = 8
        '
        'ToolStripLimitFundGrp
        '
        Me.ToolStripLimitFundGrp.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripLimitFundGrp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStripLimitFundGrp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnLFGNew, Me.ToolStripSeparator1, Me.BtnLFGRefresh, Me.ToolStripSeparator2, Me.BtnLFGEdit, Me.BtnLFGDelete, Me.ToolStripSeparator3, Me.BtnLFGExcel})
        Me.ToolStripLimitFundGrp.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripLimitFundGrp.Name = "ToolStripLimitFundGrp"
        Me.ToolStripLimitFundGrp.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripLimitFundGrp.Size = New System.Drawing.Size(760, 25)
        Me.ToolStripLimitFundGrp.TabIndex = 4
        Me.ToolStripLimitFundGrp.Text = "ToolStrip1"
        '
        'BtnLFGNew
        '
        Me.BtnLFGNew.Image = CType(resources.GetObject("BtnLFGNew.Image"), System.Drawing.Image)
        Me.BtnLFGNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLFGNew.Name = "BtnLFGNew"
        Me.BtnLFGNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnLFGNew.Text = "New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLFGRefresh
        '
        Me.BtnLFGRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLFGRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnLFGRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLFGRefresh.Name = "BtnLFGRefresh"
        Me.BtnLFGRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnLFGRefresh.Text = "Refresh"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLFGEdit
        '
        Me.BtnLFGEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLFGEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnLFGEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLFGEdit.Name = "BtnLFGEdit"
        Me.BtnLFGEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnLFGEdit.Text = "Edit"
        '
        'BtnLFGDelete
        '
        Me.BtnLFGDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLFGDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnLFGDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLFGDelete.Name = "BtnLFGDelete"
        Me.BtnLFGDelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnLFGDelete.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLFGExcel
        '
        Me.BtnLFGExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLFGExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnLFGExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLFGExcel.Name = "BtnLFGExcel"
        Me.BtnLFGExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnLFGExcel.Text = "Excel"
        Me.BtnLFGExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLFGExcel.ToolTipText = "Export To Excel"
        '
        'PageLimitType
        '
        Me.PageLimitType.Controls.Add(Me.GridLimitType)
        Me.PageLimitType.Controls.Add(Me.ToolStripLimitType)
        Me.PageLimitType.DescriptionText = ""
        Me.PageLimitType.Name = "PageLimitType"
        Me.PageLimitType.Size = New System.Drawing.Size(760, 375)
        Me.PageLimitType.Text = "PageLimitType"
        '
        'GridLimitType
        '
        Me.GridLimitType.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridLimitType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLimitType.Location = New System.Drawing.Point(0, 25)
        Me.GridLimitType.MainView = Me.GridViewLimitType
        Me.GridLimitType.Name = "GridLimitType"
        Me.GridLimitType.Size = New System.Drawing.Size(760, 350)
        Me.GridLimitType.TabIndex = 6
        Me.GridLimitType.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLimitType})
        '
        'GridViewLimitType
        '
        Me.GridViewLimitType.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColLTCode, Me.gvColLTFund, Me.gvColLTMin, Me.gvColLTMax, Me.gvColLTThreshold, Me.gvColLTValueField, Me.gvColLTDenominator, Me.gvColLTDenoUDV, Me.gvColLTActiveFlag, Me.gvColLTLimitClass, Me.gvColLTSourceType})
        Me.GridViewLimitType.GridControl = Me.GridLimitType
        Me.GridViewLimitType.Name = "GridViewLimitType"
        Me.GridViewLimitType.OptionsBehavior.Editable = False
        Me.GridViewLimitType.OptionsFind.AlwaysVisible = True
        Me.GridViewLimitType.OptionsView.ShowGroupPanel = False
        '
        'gvColLTCode
        '
        Me.gvColLTCode.Caption = "gvColLTCode"
        Me.gvColLTCode.FieldName = "Fund"
        Me.gvColLTCode.Name = "gvColLTCode"
        '
        'gvColLTFund
        '
        Me.gvColLTFund.Caption = "gvColLTFund"
        Me.gvColLTFund.FieldName = "qFundCode"
        Me.gvColLTFund.Name = "gvColLTFund"
        Me.gvColLTFund.Visible = True
        Me.gvColLTFund.VisibleIndex = 0
        '
        'gvColLTMin
        '
        Me.gvColLTMin.Caption = "gvColLTMin"
        Me.gvColLTMin.DisplayFormat.FormatString = "n"
        Me.gvColLTMin.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLTMin.FieldName = "Limit_MIN"
        Me.gvColLTMin.Name = "gvColLTMin"
        Me.gvColLTMin.Visible = True
        Me.gvColLTMin.VisibleIndex = 1
        '
        'gvColLTMax
        '
        Me.gvColLTMax.Caption = "gvColLTMax"
        Me.gvColLTMax.DisplayFormat.FormatString = "n"
        Me.gvColLTMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLTMax.FieldName = "Limit_MAX"
        Me.gvColLTMax.Name = "gvColLTMax"
        Me.gvColLTMax.Visible = True
        Me.gvColLTMax.VisibleIndex = 2
        '
        'gvColLTThreshold
        '
        Me.gvColLTThreshold.Caption = "gvColLTThreshold"
        Me.gvColLTThreshold.DisplayFormat.FormatString = "n"
        Me.gvColLTThreshold.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLTThreshold.FieldName = "ThresHold"
        Me.gvColLTThreshold.Name = "gvColLTThreshold"
        Me.gvColLTThreshold.Visible = True
        Me.gvColLTThreshold.VisibleIndex = 4
        '
        'gvColLTValueField
        '
        Me.gvColLTValueField.Caption = "gvColLTValueField"
        Me.gvColLTValueField.FieldName = "ValueField"
        Me.gvColLTValueField.Name = "gvColLTValueField"
        Me.gvColLTValueField.OptionsColumn.AllowEdit = False
        Me.gvColLTValueField.Visible = True
        Me.gvColLTValueField.VisibleIndex = 5
        '
        'gvColLTDenominator
        '
        Me.gvColLTDenominator.Caption = "gvColLTDenominator"
        Me.gvColLTDenominator.FieldName = "Denominator"
        Me.gvColLTDenominator.Name = "gvColLTDenominator"
        Me.gvColLTDenominator.Visible = True
        Me.gvColLTDenominator.VisibleIndex = 6
        '
        'gvColLTDenoUDV
        '
        Me.gvColLTDenoUDV.Caption = "gvColLTDenoUDV"
        Me.gvColLTDenoUDV.DisplayFormat.FormatString = "n"
        Me.gvColLTDenoUDV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLTDenoUDV.FieldName = "DenoUDV"
        Me.gvColLTDenoUDV.Name = "gvColLTDenoUDV"
        Me.gvColLTDenoUDV.OptionsColumn.AllowEdit = False
        Me.gvColLTDenoUDV.Visible = True
        Me.gvColLTDenoUDV.VisibleIndex = 7
        '
        'gvColLTActiveFlag
        '
        Me.gvColLTActiveFlag.Caption = "gvColLTActiveFlag"
        Me.gvColLTActiveFlag.FieldName = "ActiveFlag"
        Me.gvColLTActiveFlag.Name = "gvColLTActiveFlag"
        Me.gvColLTActiveFlag.Visible = True
        Me.gvColLTActiveFlag.VisibleIndex = 3
        '
        'gvColLTLimitClass
        '
        Me.gvColLTLimitClass.AppearanceCell.Options.UseTextOptions = True
        Me.gvColLTLimitClass.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvColLTLimitClass.Caption = "gvColLTLimitClass"
        Me.gvColLTLimitClass.FieldName = "LimitClassDesc"
        Me.gvColLTLimitClass.Name = "gvColLTLimitClass"
        Me.gvColLTLimitClass.Visible = True
        Me.gvColLTLimitClass.VisibleIndex = 8
        '
        'gvColLTSourceType
        '
        Me.gvColLTSourceType.Caption = "gvColLTSourceType"
        Me.gvColLTSourceType.FieldName = "SourceType"
        Me.gvColLTSourceType.Name = "gvColLTSourceType"
        '
        'ToolStripLimitType
        '
        Me.ToolStripLimitType.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripLimitType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStripLimitType.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnLTNew, Me.ToolStripSeparator7, Me.BtnLTRefresh, Me.ToolStripSeparator8, Me.BtnLTEdit, Me.BtnLTDelete, Me.ToolStripSeparator9, Me.BtnLTExcel})
        Me.ToolStripLimitType.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripLimitType.Name = "ToolStripLimitType"
        Me.ToolStripLimitType.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripLimitType.Size = New System.Drawing.Size(760, 25)
        Me.ToolStripLimitType.TabIndex = 5
        Me.ToolStripLimitType.Text = "ToolStrip1"
        '
        'BtnLTNew
        '
        Me.BtnLTNew.Image = CType(resources.GetObject("BtnLTNew.Image"), System.Drawing.Image)
        Me.BtnLTNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTNew.Name = "BtnLTNew"
        Me.BtnLTNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnLTNew.Text = "New"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLTRefresh
        '
        Me.BtnLTRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnLTRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTRefresh.Name = "BtnLTRefresh"
        Me.BtnLTRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTRefresh.Text = "Refresh"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLTEdit
        '
        Me.BtnLTEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnLTEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTEdit.Name = "BtnLTEdit"
        Me.BtnLTEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTEdit.Text = "Edit"
        '
        'BtnLTDelete
        '
        Me.BtnLTDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnLTDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTDelete.Name = "BtnLTDelete"
        Me.BtnLTDelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTDelete.Text = "Delete"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLTExcel
        '
        Me.BtnLTExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnLTExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTExcel.Name = "BtnLTExcel"
        Me.BtnLTExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTExcel.Text = "Excel"
        Me.BtnLTExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLTExcel.ToolTipText = "Export To Excel"
        '
        'PageCompletionWizard
        '
        Me.PageCompletionWizard.Name = "PageCompletionWizard"
        Me.PageCompletionWizard.Size = New System.Drawing.Size(575, 387)
        '
        'PageLimitSecurity
        '
        Me.PageLimitSecurity.Controls.Add(Me.GridLimitSecurity)
        Me.PageLimitSecurity.Controls.Add(Me.ToolStripLimitSecurity)
        Me.PageLimitSecurity.DescriptionText = ""
        Me.PageLimitSecurity.Name = "PageLimitSecurity"
        Me.PageLimitSecurity.Size = New System.Drawing.Size(760, 375)
        Me.PageLimitSecurity.Text = "PageLimitSecurity"
        '
        'GridLimitSecurity
        '
        Me.GridLimitSecurity.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridLimitSecurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLimitSecurity.Location = New System.Drawing.Point(0, 25)
        Me.GridLimitSecurity.MainView = Me.GridViewLS
        Me.GridLimitSecurity.Name = "GridLimitSecurity"
        Me.GridLimitSecurity.Size = New System.Drawing.Size(760, 350)
        Me.GridLimitSecurity.TabIndex = 8
        Me.GridLimitSecurity.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLS})
        '
        'GridViewLS
        '
        Me.GridViewLS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColLSLimitType, Me.gvColLSAttribute})
        Me.GridViewLS.GridControl = Me.GridLimitSecurity
        Me.GridViewLS.Name = "GridViewLS"
        Me.GridViewLS.OptionsBehavior.Editable = False
        Me.GridViewLS.OptionsFind.AlwaysVisible = True
        Me.GridViewLS.OptionsView.ShowGroupPanel = False
        '
        'gvColLSLimitType
        '
        Me.gvColLSLimitType.Caption = "gvColLSLimitType"
        Me.gvColLSLimitType.FieldName = "LimitType"
        Me.gvColLSLimitType.Name = "gvColLSLimitType"
        Me.gvColLSLimitType.Visible = True
        Me.gvColLSLimitType.VisibleIndex = 0
        '
        'gvColLSAttribute
        '
        Me.gvColLSAttribute.Caption = "gvColLSAttribute"
        Me.gvColLSAttribute.FieldName = "Attribute"
        Me.gvColLSAttribute.Name = "gvColLSAttribute"
        Me.gvColLSAttribute.Visible = True
        Me.gvColLSAttribute.VisibleIndex = 1
        '
        'ToolStripLimitSecurity
        '
        Me.ToolStripLimitSecurity.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripLimitSecurity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStripLimitSecurity.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnLSNew, Me.ToolStripSeparator10, Me.BtnLSRefresh, Me.ToolStripSeparator11, Me.BtnLSEdit, Me.BtnLSDelete, Me.ToolStripSeparator12, Me.BtnLSExcel})
        Me.ToolStripLimitSecurity.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripLimitSecurity.Name = "ToolStripLimitSecurity"
        Me.ToolStripLimitSecurity.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripLimitSecurity.Size = New System.Drawing.Size(760, 25)
        Me.ToolStripLimitSecurity.TabIndex = 7
        Me.ToolStripLimitSecurity.Text = "ToolStrip1"
        '
        'BtnLSNew
        '
        Me.BtnLSNew.Image = CType(resources.GetObject("BtnLSNew.Image"), System.Drawing.Image)
        Me.BtnLSNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLSNew.Name = "BtnLSNew"
        Me.BtnLSNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnLSNew.Text = "New"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLSRefresh
        '
        Me.BtnLSRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLSRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnLSRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLSRefresh.Name = "BtnLSRefresh"
        Me.BtnLSRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnLSRefresh.Text = "Refresh"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLSEdit
        '
        Me.BtnLSEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLSEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnLSEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLSEdit.Name = "BtnLSEdit"
        Me.BtnLSEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnLSEdit.Text = "Edit"
        '
        'BtnLSDelete
        '
        Me.BtnLSDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLSDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnLSDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLSDelete.Name = "BtnLSDelete"
        Me.BtnLSDelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnLSDelete.Text = "Delete"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLSExcel
        '
        Me.BtnLSExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLSExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnLSExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLSExcel.Name = "BtnLSExcel"
        Me.BtnLSExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnLSExcel.Text = "Excel"
        Me.BtnLSExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLSExcel.ToolTipText = "Export To Excel"
        '
        'PageLimitSecurityAttribute
        '
        Me.PageLimitSecurityAttribute.Controls.Add(Me.GridLimitSecurityAttribute)
        Me.PageLimitSecurityAttribute.Controls.Add(Me.ToolStripLSA)
        Me.PageLimitSecurityAttribute.DescriptionText = ""
        Me.PageLimitSecurityAttribute.Name = "PageLimitSecurityAttribute"
        Me.PageLimitSecurityAttribute.Size = New System.Drawing.Size(760, 375)
        Me.PageLimitSecurityAttribute.Text = "PageLimitSecurityAttribute"
        '
        'GridLimitSecurityAttribute
        '
        Me.GridLimitSecurityAttribute.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridLimitSecurityAttribute.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLimitSecurityAttribute.Location = New System.Drawing.Point(0, 25)
        Me.GridLimitSecurityAttribute.MainView = Me.GridViewLSA
        Me.GridLimitSecurityAttribute.Name = "GridLimitSecurityAttribute"
        Me.GridLimitSecurityAttribute.Size = New System.Drawing.Size(760, 350)
        Me.GridLimitSecurityAttribute.TabIndex = 10
        Me.GridLimitSecurityAttribute.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLSA})
        '
        'GridViewLSA
        '
        Me.GridViewLSA.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColLSASecurityode, Me.gvColLSASecurityName})
        Me.GridViewLSA.GridControl = Me.GridLimitSecurityAttribute
        Me.GridViewLSA.Name = "GridViewLSA"
        Me.GridViewLSA.OptionsBehavior.Editable = False
        Me.GridViewLSA.OptionsFind.AlwaysVisible = True
        Me.GridViewLSA.OptionsView.ShowGroupPanel = False
        '
        'gvColLSASecurityode
        '
        Me.gvColLSASecurityode.Caption = "gvColLSASecurityode"
        Me.gvColLSASecurityode.FieldName = "qStockCode"
        Me.gvColLSASecurityode.Name = "gvColLSASecurityode"
        Me.gvColLSASecurityode.Visible = True
        Me.gvColLSASecurityode.VisibleIndex = 0
        '
        'gvColLSASecurityName
        '
        Me.gvColLSASecurityName.Caption = "gvColLSASecurityName"
        Me.gvColLSASecurityName.FieldName = "StockName"
        Me.gvColLSASecurityName.Name = "gvColLSASecurityName"
        Me.gvColLSASecurityName.Visible = True
        Me.gvColLSASecurityName.VisibleIndex = 1
        '
        'ToolStripLSA
        '
        Me.ToolStripLSA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripLSA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStripLSA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnLSANew, Me.ToolStripSeparator13, Me.BtnLSARefresh, Me.ToolStripSeparator14, Me.BtnLSADelete, Me.ToolStripSeparator15, Me.BtnLSAExcel})
        Me.ToolStripLSA.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripLSA.Name = "ToolStripLSA"
        Me.ToolStripLSA.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripLSA.Size = New System.Drawing.Size(760, 25)
        Me.ToolStripLSA.TabIndex = 9
        Me.ToolStripLSA.Text = "ToolStrip1"
        '
        'BtnLSANew
        '
        Me.BtnLSANew.Image = CType(resources.GetObject("BtnLSANew.Image"), System.Drawing.Image)
        Me.BtnLSANew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLSANew.Name = "BtnLSANew"
        Me.BtnLSANew.Size = New System.Drawing.Size(51, 22)
        Me.BtnLSANew.Text = "New"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLSARefresh
        '
        Me.BtnLSARefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLSARefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnLSARefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLSARefresh.Name = "BtnLSARefresh"
        Me.BtnLSARefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnLSARefresh.Text = "Refresh"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLSADelete
        '
        Me.BtnLSADelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLSADelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnLSADelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLSADelete.Name = "BtnLSADelete"
        Me.BtnLSADelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnLSADelete.Text = "Delete"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLSAExcel
        '
        Me.BtnLSAExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLSAExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnLSAExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLSAExcel.Name = "BtnLSAExcel"
        Me.BtnLSAExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnLSAExcel.Text = "Excel"
        Me.BtnLSAExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLSAExcel.ToolTipText = "Export To Excel"
        '
        'PageLimitTransaction
        '
        Me.PageLimitTransaction.Controls.Add(Me.GridLimitTransaction)
        Me.PageLimitTransaction.Controls.Add(Me.ToolStripTransactionLimit)
        Me.PageLimitTransaction.DescriptionText = ""
        Me.PageLimitTransaction.Name = "PageLimitTransaction"
        Me.PageLimitTransaction.Size = New System.Drawing.Size(760, 375)
        Me.PageLimitTransaction.Text = "PageLimitTransaction"
        '
        'GridLimitTransaction
        '
        Me.GridLimitTransaction.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridLimitTransaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLimitTransaction.Location = New System.Drawing.Point(0, 25)
        Me.GridLimitTransaction.MainView = Me.GridViewLTL
        Me.GridLimitTransaction.Name = "GridLimitTransaction"
        Me.GridLimitTransaction.Size = New System.Drawing.Size(760, 350)
        Me.GridLimitTransaction.TabIndex = 12
        Me.GridLimitTransaction.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLTL})
        '
        'GridViewLTL
        '
        Me.GridViewLTL.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColLTLComplianceAssetClass, Me.gvColLTLTransactionLimit, Me.gvColLTLThreshold, Me.gvColLTLAdditionalLimit, Me.gvColLTLActive, Me.gvColLTLType, Me.gvColLTLCheckLevel})
        Me.GridViewLTL.GridControl = Me.GridLimitTransaction
        Me.GridViewLTL.Name = "GridViewLTL"
        Me.GridViewLTL.OptionsBehavior.Editable = False
        Me.GridViewLTL.OptionsFind.AlwaysVisible = True
        Me.GridViewLTL.OptionsView.ShowGroupPanel = False
        '
        'gvColLTLComplianceAssetClass
        '
        Me.gvColLTLComplianceAssetClass.Caption = "gvColLTLComplianceAssetClass"
        Me.gvColLTLComplianceAssetClass.FieldName = "ComplianceAssetClass"
        Me.gvColLTLComplianceAssetClass.Name = "gvColLTLComplianceAssetClass"
        Me.gvColLTLComplianceAssetClass.Visible = True
        Me.gvColLTLComplianceAssetClass.VisibleIndex = 0
        '
        'gvColLTLTransactionLimit
        '
        Me.gvColLTLTransactionLimit.Caption = "gvColLTLTransactionLimit"
        Me.gvColLTLTransactionLimit.DisplayFormat.FormatString = "n"
        Me.gvColLTLTransactionLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLTLTransactionLimit.FieldName = "TransactionLimit"
        Me.gvColLTLTransactionLimit.Name = "gvColLTLTransactionLimit"
        Me.gvColLTLTransactionLimit.Visible = True
        Me.gvColLTLTransactionLimit.VisibleIndex = 1
        '
        'gvColLTLThreshold
        '
        Me.gvColLTLThreshold.Caption = "gvColLTLThreshold"
        Me.gvColLTLThreshold.DisplayFormat.FormatString = "n"
        Me.gvColLTLThreshold.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLTLThreshold.FieldName = "Threshold"
        Me.gvColLTLThreshold.Name = "gvColLTLThreshold"
        Me.gvColLTLThreshold.Visible = True
        Me.gvColLTLThreshold.VisibleIndex = 2
        '
        'gvColLTLAdditionalLimit
        '
        Me.gvColLTLAdditionalLimit.Caption = "gvColLTLAdditionalLimit"
        Me.gvColLTLAdditionalLimit.DisplayFormat.FormatString = "n"
        Me.gvColLTLAdditionalLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColLTLAdditionalLimit.FieldName = "AdditionalLimit"
        Me.gvColLTLAdditionalLimit.Name = "gvColLTLAdditionalLimit"
        Me.gvColLTLAdditionalLimit.Visible = True
        Me.gvColLTLAdditionalLimit.VisibleIndex = 3
        '
        'gvColLTLActive
        '
        Me.gvColLTLActive.Caption = "gvColLTLActive"
        Me.gvColLTLActive.FieldName = "ActiveFlag"
        Me.gvColLTLActive.Name = "gvColLTLActive"
        Me.gvColLTLActive.Visible = True
        Me.gvColLTLActive.VisibleIndex = 4
        '
        'gvColLTLType
        '
        Me.gvColLTLType.Caption = "gvColLTLType"
        Me.gvColLTLType.FieldName = "Type"
        Me.gvColLTLType.Name = "gvColLTLType"
        Me.gvColLTLType.OptionsColumn.AllowEdit = False
        Me.gvColLTLType.Visible = True
        Me.gvColLTLType.VisibleIndex = 5
        '
        'gvColLTLCheckLevel
        '
        Me.gvColLTLCheckLevel.Caption = "gvColLTLCheckLevel"
        Me.gvColLTLCheckLevel.FieldName = "CheckLevel"
        Me.gvColLTLCheckLevel.Name = "gvColLTLCheckLevel"
        Me.gvColLTLCheckLevel.Visible = True
        Me.gvColLTLCheckLevel.VisibleIndex = 6
        '
        'ToolStripTransactionLimit
        '
        Me.ToolStripTransactionLimit.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripTransactionLimit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStripTransactionLimit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnLTLNew, Me.ToolStripSeparator16, Me.BtnLTLRefresh, Me.ToolStripSeparator17, Me.BtnLTLEdit, Me.BtnLTLDelete, Me.ToolStripSeparator18, Me.BtnLTLExcel})
        Me.ToolStripTransactionLimit.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripTransactionLimit.Name = "ToolStripTransactionLimit"
        Me.ToolStripTransactionLimit.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripTransactionLimit.Size = New System.Drawing.Size(760, 25)
        Me.ToolStripTransactionLimit.TabIndex = 11
        Me.ToolStripTransactionLimit.Text = "ToolStrip1"
        '
        'BtnLTLNew
        '
        Me.BtnLTLNew.Image = CType(resources.GetObject("BtnLTLNew.Image"), System.Drawing.Image)
        Me.BtnLTLNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTLNew.Name = "BtnLTLNew"
        Me.BtnLTLNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnLTLNew.Text = "New"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLTLRefresh
        '
        Me.BtnLTLRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTLRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnLTLRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTLRefresh.Name = "BtnLTLRefresh"
        Me.BtnLTLRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTLRefresh.Text = "Refresh"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLTLEdit
        '
        Me.BtnLTLEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTLEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnLTLEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTLEdit.Name = "BtnLTLEdit"
        Me.BtnLTLEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTLEdit.Text = "Edit"
        '
        'BtnLTLDelete
        '
        Me.BtnLTLDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTLDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnLTLDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTLDelete.Name = "BtnLTLDelete"
        Me.BtnLTLDelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTLDelete.Text = "Delete"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLTLExcel
        '
        Me.BtnLTLExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTLExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnLTLExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTLExcel.Name = "BtnLTLExcel"
        Me.BtnLTLExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTLExcel.Text = "Excel"
        Me.BtnLTLExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLTLExcel.ToolTipText = "Export To Excel"
        '
        'PageLimitPrice
        '
        Me.PageLimitPrice.Controls.Add(Me.GridLimitPrice)
        Me.PageLimitPrice.Controls.Add(Me.ToolStripLimitPrice)
        Me.PageLimitPrice.DescriptionText = ""
        Me.PageLimitPrice.Name = "PageLimitPrice"
        Me.PageLimitPrice.Size = New System.Drawing.Size(760, 375)
        Me.PageLimitPrice.Text = "PageLimitPrice"
        '
        'GridLimitPrice
        '
        Me.GridLimitPrice.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridLimitPrice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLimitPrice.Location = New System.Drawing.Point(0, 25)
        Me.GridLimitPrice.MainView = Me.GridViewLPL
        Me.GridLimitPrice.Name = "GridLimitPrice"
        Me.GridLimitPrice.Size = New System.Drawing.Size(760, 350)
        Me.GridLimitPrice.TabIndex = 14
        Me.GridLimitPrice.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLPL})
        '
        'GridViewLPL
        '
        Me.GridViewLPL.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColLPLqStockCode, Me.gvColLPLStockName, Me.gvColLPLMaxPrice, Me.gvColLPLMinPrice, Me.gvColLPLActive})
        Me.GridViewLPL.GridControl = Me.GridLimitPrice
        Me.GridViewLPL.Name = "GridViewLPL"
        Me.GridViewLPL.OptionsBehavior.Editable = False
        Me.GridViewLPL.OptionsFind.AlwaysVisible = True
        Me.GridViewLPL.OptionsView.ShowGroupPanel = False
        '
        'gvColLPLqStockCode
        '
        Me.gvColLPLqStockCode.Caption = "gvColLPLqStockCode"
        Me.gvColLPLqStockCode.FieldName = "qStockCode"
        Me.gvColLPLqStockCode.Name = "gvColLPLqStockCode"
        Me.gvColLPLqStockCode.Visible = True
        Me.gvColLPLqStockCode.VisibleIndex = 0
        '
        'gvColLPLStockName
        '
        Me.gvColLPLStockName.Caption = "gvColLPLStockName"
        Me.gvColLPLStockName.FieldName = "StockName"
        Me.gvColLPLStockName.Name = "gvColLPLStockName"
        Me.gvColLPLStockName.OptionsColumn.AllowEdit = False
        Me.gvColLPLStockName.Visible = True
        Me.gvColLPLStockName.VisibleIndex = 1
        '
        'gvColLPLMaxPrice
        '
        Me.gvColLPLMaxPrice.Caption = "gvColLPLMaxPrice"
        Me.gvColLPLMaxPrice.FieldName = "MAX_Price"
        Me.gvColLPLMaxPrice.Name = "gvColLPLMaxPrice"
        Me.gvColLPLMaxPrice.Visible = True
        Me.gvColLPLMaxPrice.VisibleIndex = 2
        '
        'gvColLPLMinPrice
        '
        Me.gvColLPLMinPrice.Caption = "gvColLPLMinPrice"
        Me.gvColLPLMinPrice.FieldName = "MIN_Price"
        Me.gvColLPLMinPrice.Name = "gvColLPLMinPrice"
        Me.gvColLPLMinPrice.Visible = True
        Me.gvColLPLMinPrice.VisibleIndex = 3
        '
        'gvColLPLActive
        '
        Me.gvColLPLActive.Caption = "gvColLPLActive"
        Me.gvColLPLActive.FieldName = "ActiveFlag"
        Me.gvColLPLActive.Name = "gvColLPLActive"
        Me.gvColLPLActive.Visible = True
        Me.gvColLPLActive.VisibleIndex = 4
        '
        'ToolStripLimitPrice
        '
        Me.ToolStripLimitPrice.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripLimitPrice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStripLimitPrice.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnLPLNew, Me.ToolStripSeparator19, Me.BtnLPLRefresh, Me.ToolStripSeparator20, Me.BtnLPLEdit, Me.BtnLPLDelete, Me.ToolStripSeparator21, Me.BtnLPLExcel})
        Me.ToolStripLimitPrice.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripLimitPrice.Name = "ToolStripLimitPrice"
        Me.ToolStripLimitPrice.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripLimitPrice.Size = New System.Drawing.Size(760, 25)
        Me.ToolStripLimitPrice.TabIndex = 13
        Me.ToolStripLimitPrice.Text = "ToolStrip1"
        '
        'BtnLPLNew
        '
        Me.BtnLPLNew.Image = CType(resources.GetObject("BtnLPLNew.Image"), System.Drawing.Image)
        Me.BtnLPLNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLPLNew.Name = "BtnLPLNew"
        Me.BtnLPLNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnLPLNew.Text = "New"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLPLRefresh
        '
        Me.BtnLPLRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLPLRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnLPLRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLPLRefresh.Name = "BtnLPLRefresh"
        Me.BtnLPLRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnLPLRefresh.Text = "Refresh"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLPLEdit
        '
        Me.BtnLPLEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLPLEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnLPLEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLPLEdit.Name = "BtnLPLEdit"
        Me.BtnLPLEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnLPLEdit.Text = "Edit"
        '
        'BtnLPLDelete
        '
        Me.BtnLPLDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLPLDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnLPLDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLPLDelete.Name = "BtnLPLDelete"
        Me.BtnLPLDelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnLPLDelete.Text = "Delete"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLPLExcel
        '
        Me.BtnLPLExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLPLExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnLPLExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLPLExcel.Name = "BtnLPLExcel"
        Me.BtnLPLExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnLPLExcel.Text = "Excel"
        Me.BtnLPLExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLPLExcel.ToolTipText = "Export To Excel"
        '
        'PageLimitTenor
        '
        Me.PageLimitTenor.Controls.Add(Me.GridLimitTenor)
        Me.PageLimitTenor.Controls.Add(Me.ToolStrip1)
        Me.PageLimitTenor.DescriptionText = ""
        Me.PageLimitTenor.Name = "PageLimitTenor"
        Me.PageLimitTenor.Size = New System.Drawing.Size(760, 375)
        Me.PageLimitTenor.Text = "PageLimitTenor"
        '
        'GridLimitTenor
        '
        Me.GridLimitTenor.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridLimitTenor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridLimitTenor.Location = New System.Drawing.Point(0, 25)
        Me.GridLimitTenor.MainView = Me.GridViewLTenor
        Me.GridLimitTenor.Name = "GridLimitTenor"
        Me.GridLimitTenor.Size = New System.Drawing.Size(760, 350)
        Me.GridLimitTenor.TabIndex = 16
        Me.GridLimitTenor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLTenor})
        '
        'GridViewLTenor
        '
        Me.GridViewLTenor.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColLTenorProduct, Me.gvColLTenor, Me.gvColLTenorActiveFlag})
        Me.GridViewLTenor.GridControl = Me.GridLimitTenor
        Me.GridViewLTenor.Name = "GridViewLTenor"
        Me.GridViewLTenor.OptionsBehavior.Editable = False
        Me.GridViewLTenor.OptionsFind.AlwaysVisible = True
        Me.GridViewLTenor.OptionsView.ShowGroupPanel = False
        '
        'gvColLTenorProduct
        '
        Me.gvColLTenorProduct.Caption = "gvColLTenorProduct"
        Me.gvColLTenorProduct.FieldName = "qProductType"
        Me.gvColLTenorProduct.Name = "gvColLTenorProduct"
        Me.gvColLTenorProduct.Visible = True
        Me.gvColLTenorProduct.VisibleIndex = 0
        '
        'gvColLTenor
        '
        Me.gvColLTenor.Caption = "gvColLTenor"
        Me.gvColLTenor.FieldName = "Tenor"
        Me.gvColLTenor.Name = "gvColLTenor"
        Me.gvColLTenor.Visible = True
        Me.gvColLTenor.VisibleIndex = 1
        '
        'gvColLTenorActiveFlag
        '
        Me.gvColLTenorActiveFlag.Caption = "gvColLTenorActiveFlag"
        Me.gvColLTenorActiveFlag.FieldName = "ActiveFlag"
        Me.gvColLTenorActiveFlag.Name = "gvColLTenorActiveFlag"
        Me.gvColLTenorActiveFlag.Visible = True
        Me.gvColLTenorActiveFlag.VisibleIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnLTenorNew, Me.ToolStripSeparator22, Me.BtnLTenorRefresh, Me.ToolStripSeparator23, Me.BtnLTenorEdit, Me.BtnLTenorDelete, Me.ToolStripSeparator24, Me.BtnLTenorExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(760, 25)
        Me.ToolStrip1.TabIndex = 15
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BtnLTenorNew
        '
        Me.BtnLTenorNew.Image = CType(resources.GetObject("BtnLTenorNew.Image"), System.Drawing.Image)
        Me.BtnLTenorNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTenorNew.Name = "BtnLTenorNew"
        Me.BtnLTenorNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnLTenorNew.Text = "New"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLTenorRefresh
        '
        Me.BtnLTenorRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTenorRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnLTenorRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTenorRefresh.Name = "BtnLTenorRefresh"
        Me.BtnLTenorRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTenorRefresh.Text = "Refresh"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLTenorEdit
        '
        Me.BtnLTenorEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTenorEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnLTenorEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTenorEdit.Name = "BtnLTenorEdit"
        Me.BtnLTenorEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTenorEdit.Text = "Edit"
        '
        'BtnLTenorDelete
        '
        Me.BtnLTenorDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTenorDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnLTenorDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTenorDelete.Name = "BtnLTenorDelete"
        Me.BtnLTenorDelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTenorDelete.Text = "Delete"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 25)
        '
        'BtnLTenorExcel
        '
        Me.BtnLTenorExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnLTenorExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnLTenorExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnLTenorExcel.Name = "BtnLTenorExcel"
        Me.BtnLTenorExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnLTenorExcel.Text = "Excel"
        Me.BtnLTenorExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnLTenorExcel.ToolTipText = "Export To Excel"
        '
        'PageLimitApproval
        '
        Me.PageLimitApproval.Controls.Add(Me.GridAL)
        Me.PageLimitApproval.Controls.Add(Me.ToolStrip3)
        Me.PageLimitApproval.DescriptionText = ""
        Me.PageLimitApproval.Name = "PageLimitApproval"
        Me.PageLimitApproval.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PageLimitApproval.Size = New System.Drawing.Size(760, 375)
        Me.PageLimitApproval.Text = "PageLimitApproval"
        '
        'GridAL
        '
        Me.GridAL.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridAL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAL.Location = New System.Drawing.Point(0, 25)
        Me.GridAL.MainView = Me.GridViewAL
        Me.GridAL.Name = "GridAL"
        Me.GridAL.Size = New System.Drawing.Size(760, 350)
        Me.GridAL.TabIndex = 15
        Me.GridAL.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAL})
        '
        'GridViewAL
        '
        Me.GridViewAL.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColALUser, Me.gvColALAssetClass, Me.gvColALCompanyID, Me.gvColALApprovalLimit, Me.gvColALActiveFlag})
        Me.GridViewAL.GridControl = Me.GridAL
        Me.GridViewAL.Name = "GridViewAL"
        Me.GridViewAL.OptionsBehavior.Editable = False
        Me.GridViewAL.OptionsFind.AlwaysVisible = True
        Me.GridViewAL.OptionsView.ShowGroupPanel = False
        '
        'gvColALUser
        '
        Me.gvColALUser.Caption = "gvColALUser"
        Me.gvColALUser.FieldName = "qUserID"
        Me.gvColALUser.Name = "gvColALUser"
        Me.gvColALUser.Visible = True
        Me.gvColALUser.VisibleIndex = 0
        '
        'gvColALAssetClass
        '
        Me.gvColALAssetClass.Caption = "gvColALAssetClass"
        Me.gvColALAssetClass.FieldName = "ComplianceAssetClass"
        Me.gvColALAssetClass.Name = "gvColALAssetClass"
        Me.gvColALAssetClass.Visible = True
        Me.gvColALAssetClass.VisibleIndex = 1
        '
        'gvColALCompanyID
        '
        Me.gvColALCompanyID.Caption = "gvColALCompanyID"
        Me.gvColALCompanyID.FieldName = "qCompanyID"
        Me.gvColALCompanyID.Name = "gvColALCompanyID"
        Me.gvColALCompanyID.Visible = True
        Me.gvColALCompanyID.VisibleIndex = 2
        '
        'gvColALApprovalLimit
        '
        Me.gvColALApprovalLimit.Caption = "gvColALApprovalLimit"
        Me.gvColALApprovalLimit.DisplayFormat.FormatString = "n"
        Me.gvColALApprovalLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColALApprovalLimit.FieldName = "ApprovalLimit"
        Me.gvColALApprovalLimit.Name = "gvColALApprovalLimit"
        Me.gvColALApprovalLimit.Visible = True
        Me.gvColALApprovalLimit.VisibleIndex = 3
        '
        'gvColALActiveFlag
        '
        Me.gvColALActiveFlag.Caption = "gvColALActiveFlag"
        Me.gvColALActiveFlag.FieldName = "ActiveFlag"
        Me.gvColALActiveFlag.Name = "gvColALActiveFlag"
        Me.gvColALActiveFlag.Visible = True
        Me.gvColALActiveFlag.VisibleIndex = 4
        '
        'ToolStrip3
        '
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnALNew, Me.ToolStripSeparator28, Me.BtnALRefresh, Me.ToolStripSeparator29, Me.BtnALEdit, Me.BtnALDelete, Me.ToolStripSeparator30, Me.BtnALExcel})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip3.Size = New System.Drawing.Size(760, 25)
        Me.ToolStrip3.TabIndex = 14
        Me.ToolStrip3.Text = "ToolStrip1"
        '
        'BtnALNew
        '
        Me.BtnALNew.Image = CType(resources.GetObject("BtnALNew.Image"), System.Drawing.Image)
        Me.BtnALNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnALNew.Name = "BtnALNew"
        Me.BtnALNew.Size = New System.Drawing.Size(51, 22)
        Me.BtnALNew.Text = "New"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 25)
        '
        'BtnALRefresh
        '
        Me.BtnALRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnALRefresh.Image = My.Resources.Resources.Fendaren_Refresh_S
        Me.BtnALRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnALRefresh.Name = "BtnALRefresh"
        Me.BtnALRefresh.Size = New System.Drawing.Size(23, 22)
        Me.BtnALRefresh.Text = "Refresh"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 25)
        '
        'BtnALEdit
        '
        Me.BtnALEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnALEdit.Image = My.Resources.Resources.Fendaren_Edit_S
        Me.BtnALEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnALEdit.Name = "BtnALEdit"
        Me.BtnALEdit.Size = New System.Drawing.Size(23, 22)
        Me.BtnALEdit.Text = "Edit"
        '
        'BtnALDelete
        '
        Me.BtnALDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnALDelete.Image = My.Resources.Resources.Fendaren_Delete_S
        Me.BtnALDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnALDelete.Name = "BtnALDelete"
        Me.BtnALDelete.Size = New System.Drawing.Size(23, 22)
        Me.BtnALDelete.Text = "Delete"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 25)
        '
        'BtnALExcel
        '
        Me.BtnALExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnALExcel.Image = My.Resources.Resources.Fendaren_Excel_S
        Me.BtnALExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnALExcel.Name = "BtnALExcel"
        Me.BtnALExcel.Size = New System.Drawing.Size(23, 22)
        Me.BtnALExcel.Text = "Excel"
        Me.BtnALExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnALExcel.ToolTipText = "Export To Excel"
        '
        'dvpSelection
        '
        Me.dvpSelection.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpAttribute
        '
        Me.dvpAttribute.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormLimitWizard
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 520)
        Me.Controls.Add(Me.WizardControl)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormLimitWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLimitWizard"
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl.ResumeLayout(False)
        Me.PageLimitWizard.ResumeLayout(False)
        CType(Me.GrpSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSelection.ResumeLayout(False)
        Me.GrpSelection.PerformLayout()
        CType(Me.CmbThresholdAlertLevel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.GridEmailAlertList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDailyThresholdAlert.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAttribute.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStep2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpStep1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStep1.ResumeLayout(False)
        CType(Me.RadioGrpStep1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageLimitFund.ResumeLayout(False)
        Me.PageLimitFund.PerformLayout()
        CType(Me.GridLimitFund, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripLimitFund.ResumeLayout(False)
        Me.ToolStripLimitFund.PerformLayout()
        Me.PageLimitFundGroup.ResumeLayout(False)
        Me.PageLimitFundGroup.PerformLayout()
        CType(Me.GridLimitFundGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLFG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripLimitFundGrp.ResumeLayout(False)
        Me.ToolStripLimitFundGrp.PerformLayout()
        Me.PageLimitType.ResumeLayout(False)
        Me.PageLimitType.PerformLayout()
        CType(Me.GridLimitType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLimitType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripLimitType.ResumeLayout(False)
        Me.ToolStripLimitType.PerformLayout()
        Me.PageLimitSecurity.ResumeLayout(False)
        Me.PageLimitSecurity.PerformLayout()
        CType(Me.GridLimitSecurity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripLimitSecurity.ResumeLayout(False)
        Me.ToolStripLimitSecurity.PerformLayout()
        Me.PageLimitSecurityAttribute.ResumeLayout(False)
        Me.PageLimitSecurityAttribute.PerformLayout()
        CType(Me.GridLimitSecurityAttribute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLSA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripLSA.ResumeLayout(False)
        Me.ToolStripLSA.PerformLayout()
        Me.PageLimitTransaction.ResumeLayout(False)
        Me.PageLimitTransaction.PerformLayout()
        CType(Me.GridLimitTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLTL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripTransactionLimit.ResumeLayout(False)
        Me.ToolStripTransactionLimit.PerformLayout()
        Me.PageLimitPrice.ResumeLayout(False)
        Me.PageLimitPrice.PerformLayout()
        CType(Me.GridLimitPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLPL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripLimitPrice.ResumeLayout(False)
        Me.ToolStripLimitPrice.PerformLayout()
        Me.PageLimitTenor.ResumeLayout(False)
        Me.PageLimitTenor.PerformLayout()
        CType(Me.GridLimitTenor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewLTenor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.PageLimitApproval.ResumeLayout(False)
        Me.PageLimitApproval.PerformLayout()
        CType(Me.GridAL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        CType(Me.dvpSelection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAttribute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
