Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStockWizard))
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        CType(Me.cmbUTFUpfrontCalMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTFMaxSettLagR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTFSettLagR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTFMinRedeemUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTFMinSwitchUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFClearBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFReInvWithCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFTrailerFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFRedeemMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFSwitchFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTFFXSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UTFSec.SuspendLayout()
        CType(Me.gcUTFSec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcUTFSec.SuspendLayout()
        CType(Me.cmbUTFCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTFCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFValMethod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFIDSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFRebatableFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFIslamicFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFListedFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFStockCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFAssetAccType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFIntSector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFKLSESector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFIssuerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTFIssuedSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFCountryID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFStockCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFCompAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTFStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFInactive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTFISINCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUTFDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFRebateFeeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUTFLowCostMV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBndP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBndMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSecTypeNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpEqtP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpEqtMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDerCF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDerFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDerOP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDerRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDerLN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDerDCI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFrx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFwd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDuplicate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpLinkedNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBndP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBndP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDupCSH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDupCshExclCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpUTFP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpUTFP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpUTF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpDerSP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SecurityType
        '
        Me.SecurityType.Controls.Add(Me.GrpSelection)
        Me.SecurityType.Controls.Add(Me.GrpStep1)
        Me.SecurityType.DescriptionText = ""
        Me.SecurityType.Margin = New System.Windows.Forms.Padding(4)
        Me.SecurityType.Name = "SecurityType"
        Me.SecurityType.Size = New System.Drawing.Size(925, 543)
        Me.SecurityType.Text = "SecurityTypeText"
        '
        'GrpSelection
        '
        Me.GrpSelection.Controls.Add(Me.RadioGrpMode)
        Me.GrpSelection.Controls.Add(Me.CmbStockCode)
        Me.GrpSelection.Controls.Add(Me.LblType)
        Me.GrpSelection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpSelection.Location = New System.Drawing.Point(262, 0)
        Me.GrpSelection.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpSelection.Name = "GrpSelection"
        Me.GrpSelection.Size = New System.Drawing.Size(663, 543)
        Me.GrpSelection.TabIndex = 4
        Me.GrpSelection.Text = "GrpSelection"
        '
        'RadioGrpMode
        '
        Me.RadioGrpMode.Location = New System.Drawing.Point(27, 38)
        Me.RadioGrpMode.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGrpMode.Name = "RadioGrpMode"
        Me.RadioGrpMode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGrpMode.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGrpMode.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGrpMode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "New"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Edit"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Duplicate")})
        Me.RadioGrpMode.Size = New System.Drawing.Size(434, 46)
        Me.RadioGrpMode.TabIndex = 10
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(31, 127)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(233, 22)
        Me.CmbStockCode.TabIndex = 3
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpMain.SetValidationRule(Me.CmbStockCode, ConditionValidationRule2)
        '
        'LblType
        '
        Me.LblType.Location = New System.Drawing.Point(31, 103)
        Me.LblType.Margin = New System.Windows.Forms.Padding(4)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(44, 16)
        Me.LblType.TabIndex = 9
        Me.LblType.Text = "LblType"
        '
        'GrpStep1
        '
        Me.GrpStep1.Controls.Add(Me.RadioGrpStep1)
        Me.GrpStep1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpStep1.Location = New System.Drawing.Point(0, 0)
        Me.GrpStep1.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpStep1.Name = "GrpStep1"
        Me.GrpStep1.Size = New System.Drawing.Size(262, 543)
        Me.GrpStep1.TabIndex = 5
        Me.GrpStep1.Text = "GrpStep1"
        '
        'RadioGrpStep1
        '
        Me.RadioGrpStep1.Location = New System.Drawing.Point(28, 39)
        Me.RadioGrpStep1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioGrpStep1.Name = "RadioGrpStep1"
        Me.RadioGrpStep1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGrpStep1.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGrpStep1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGrpStep1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Bond Security"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Cash Security"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Currency Forward Security"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Derivative Security"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Equity Security"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Forex Security"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Swap Security"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Linked Note Security"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Unit Trust Fund")})
        Me.RadioGrpStep1.Size = New System.Drawing.Size(196, 277)
        Me.RadioGrpStep1.TabIndex = 1
        '
        'Wizard
        '
        Me.Wizard.Appearance.PageTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wizard.Appearance.PageTitle.Options.UseFont = True
        Me.Wizard.CancelText = "btnWizCancel"
        Me.Wizard.Controls.Add(Me.SecurityType)
        Me.Wizard.Controls.Add(Me.CompletionWizardPage1)
        Me.Wizard.Controls.Add(Me.EquityMainPage)
        Me.Wizard.Controls.Add(Me.CashMainPage)
        Me.Wizard.Controls.Add(Me.BondMainPage)
        Me.Wizard.Controls.Add(Me.BondP2)
        Me.Wizard.Controls.Add(Me.EquityP2)
        Me.Wizard.Controls.Add(Me.DerMain)
        Me.Wizard.Controls.Add(Me.DerP2)
        Me.Wizard.Controls.Add(Me.ForexMain)
        Me.Wizard.Controls.Add(Me.ForwardMain)
        Me.Wizard.Controls.Add(Me.PageDuplicate)
        Me.Wizard.Controls.Add(Me.BondP3)
        Me.Wizard.Controls.Add(Me.IRSMain)
        Me.Wizard.Controls.Add(Me.PageProperty)
        Me.Wizard.Controls.Add(Me.LinkedNoteMain)
        Me.Wizard.Controls.Add(Me.BondP4)
        Me.Wizard.Controls.Add(Me.UTFMain)
        Me.Wizard.Controls.Add(Me.UTFP2)
        Me.Wizard.Controls.Add(Me.UTFSec)
        Me.Wizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard.FinishText = "btnWizFinish"
        Me.Wizard.HeaderImageOptions.Image = CType(resources.GetObject("Wizard.HeaderImageOptions.Image"), System.Drawing.Image)
        Me.Wizard.Margin = New System.Windows.Forms.Padding(4)
        Me.Wizard.MinimumSize = New System.Drawing.Size(117, 123)
        Me.Wizard.Name = "Wizard"
        Me.Wizard.NextText = "btnWizNext"
        Me.Wizard.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.SecurityType, Me.CashMainPage, Me.EquityMainPage, Me.EquityP2, Me.BondMainPage, Me.BondP2, Me.BondP3, Me.BondP4, Me.DerMain, Me.DerP2, Me.ForexMain, Me.ForwardMain, Me.IRSMain, Me.PageProperty, Me.PageDuplicate, Me.LinkedNoteMain, Me.UTFSec, Me.UTFMain, Me.UTFP2, Me.CompletionWizardPage1})
        Me.Wizard.PreviousText = "btnWizBack"
        Me.Wizard.Size = New System.Drawing.Size(965, 721)
        Me.Wizard.UseAcceptButton = False
        Me.Wizard.UseCancelButton = False
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.Controls.Add(Me.chkDevEvtWiz)
        Me.CompletionWizardPage1.Controls.Add(Me.chkLimitWiz)
        Me.CompletionWizardPage1.Controls.Add(Me.chkVetoWiz)
        Me.CompletionWizardPage1.Controls.Add(Me.chkRptAttWiz)
        Me.CompletionWizardPage1.FinishText = "CompletionWizardPage1FinishText"
        Me.CompletionWizardPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = "CompletionWizardPage1ProceedText"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(740, 557)
        Me.CompletionWizardPage1.Text = "CompletionWizardPage1Text"
        '
        'chkDevEvtWiz
        '
        Me.chkDevEvtWiz.Location = New System.Drawing.Point(28, 161)
        Me.chkDevEvtWiz.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDevEvtWiz.Name = "chkDevEvtWiz"
        Me.chkDevEvtWiz.Properties.Caption = "chkDevEvtWiz"
        Me.chkDevEvtWiz.Size = New System.Drawing.Size(292, 21)
        Me.chkDevEvtWiz.TabIndex = 3
        '
        'chkLimitWiz
        '
        Me.chkLimitWiz.Location = New System.Drawing.Point(28, 132)
        Me.chkLimitWiz.Margin = New System.Windows.Forms.Padding(4)
        Me.chkLimitWiz.Name = "chkLimitWiz"
        Me.chkLimitWiz.Properties.Caption = "chkLimitWiz"
        Me.chkLimitWiz.Size = New System.Drawing.Size(292, 21)
        Me.chkLimitWiz.TabIndex = 2
        '
        'chkVetoWiz
        '
        Me.chkVetoWiz.Location = New System.Drawing.Point(28, 101)
        Me.chkVetoWiz.Margin = New System.Windows.Forms.Padding(4)
        Me.chkVetoWiz.Name = "chkVetoWiz"
        Me.chkVetoWiz.Properties.Caption = "chkVetoWiz"
        Me.chkVetoWiz.Size = New System.Drawing.Size(292, 21)
        Me.chkVetoWiz.TabIndex = 1
        '
        'chkRptAttWiz
        '
        Me.chkRptAttWiz.Location = New System.Drawing.Point(28, 70)
        Me.chkRptAttWiz.Margin = New System.Windows.Forms.Padding(4)
        Me.chkRptAttWiz.Name = "chkRptAttWiz"
        Me.chkRptAttWiz.Properties.Caption = "chkRptAttWiz"
        Me.chkRptAttWiz.Size = New System.Drawing.Size(292, 21)
        Me.chkRptAttWiz.TabIndex = 0
        '
        'EquityMainPage
        '
        Me.EquityMainPage.Controls.Add(Me.gcEquityMain)
        Me.EquityMainPage.DescriptionText = ""
        Me.EquityMainPage.Margin = New System.Windows.Forms.Padding(4)
        Me.EquityMainPage.Name = "EquityMainPage"
        Me.EquityMainPage.Size = New System.Drawing.Size(925, 543)
        Me.EquityMainPage.Text = "EquityMainPageText"
        '
        'gcEquityMain
        '
        Me.gcEquityMain.Controls.Add(Me.CmbEqtCommAssetClass)
        Me.gcEquityMain.Controls.Add(Me.lblEqtCommAssetClass)
        Me.gcEquityMain.Controls.Add(Me.BtnMapStock)
        Me.gcEquityMain.Controls.Add(Me.lblEqtComplianceAssetClass)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtComplianceAssetClass)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtStockCycle)
        Me.gcEquityMain.Controls.Add(Me.TxtEqtIssuedSize)
        Me.gcEquityMain.Controls.Add(Me.lblEqtDecla)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtDecla)
        Me.gcEquityMain.Controls.Add(Me.lblEqtIDSource)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtIDSource)
        Me.gcEquityMain.Controls.Add(Me.lblEQTNewCodeStatus)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtLowerCostMV)
        Me.gcEquityMain.Controls.Add(Me.lblEqtLowerCostMV)
        Me.gcEquityMain.Controls.Add(Me.lblEqtRebatableFlag)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtRebatableFlag)
        Me.gcEquityMain.Controls.Add(Me.lblEqtRebatableRate)
        Me.gcEquityMain.Controls.Add(Me.calEqtRebatableRate)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtCountryID)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtCurCode)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtAssetClass)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtAccType)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtIntSector)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtKLSESector)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtIssuerCode)
        Me.gcEquityMain.Controls.Add(Me.txtEqtDescription)
        Me.gcEquityMain.Controls.Add(Me.txtEqtStockName)
        Me.gcEquityMain.Controls.Add(Me.txtEqtStockCode)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtIslamicFlag)
        Me.gcEquityMain.Controls.Add(Me.lblEqtIslamic)
        Me.gcEquityMain.Controls.Add(Me.lblEqtListed)
        Me.gcEquityMain.Controls.Add(Me.CmbEqtListedTrade)
        Me.gcEquityMain.Controls.Add(Me.lblEqtISINCode)
        Me.gcEquityMain.Controls.Add(Me.txtEqtISINCode)
        Me.gcEquityMain.Controls.Add(Me.lblEqtCountryID)
        Me.gcEquityMain.Controls.Add(Me.lblEqtStockCycle)
        Me.gcEquityMain.Controls.Add(Me.lblEqtAssetClass)
        Me.gcEquityMain.Controls.Add(Me.lblEqtCurrCode)
        Me.gcEquityMain.Controls.Add(Me.lblEqtAccType)
        Me.gcEquityMain.Controls.Add(Me.lblEqtInternalSector)
        Me.gcEquityMain.Controls.Add(Me.lblEqtKLSESector)
        Me.gcEquityMain.Controls.Add(Me.lblEqtIssuerCode)
        Me.gcEquityMain.Controls.Add(Me.lblEqtIssuedSize)
        Me.gcEquityMain.Controls.Add(Me.lblEqtDesc)
        Me.gcEquityMain.Controls.Add(Me.lblEqtStockName)
        Me.gcEquityMain.Controls.Add(Me.lblEqtStokCode)
        Me.gcEquityMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcEquityMain.Location = New System.Drawing.Point(0, 0)
        Me.gcEquityMain.Margin = New System.Windows.Forms.Padding(4)
        Me.gcEquityMain.Name = "gcEquityMain"
        Me.gcEquityMain.Size = New System.Drawing.Size(925, 543)
        Me.gcEquityMain.TabIndex = 0
        Me.gcEquityMain.Text = "gcEquityMain"
        '
        'CmbEqtCommAssetClass
        '
        Me.CmbEqtCommAssetClass.Location = New System.Drawing.Point(257, 370)
        Me.CmbEqtCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtCommAssetClass.Name = "CmbEqtCommAssetClass"
        Me.CmbEqtCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEqtCommAssetClass.Properties.DropDownRows = 8
        Me.CmbEqtCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtCommAssetClass.Properties.HotTrackItems = False
        Me.CmbEqtCommAssetClass.Properties.NullText = ""
        Me.CmbEqtCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEqtCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEqtCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtCommAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtCommAssetClass.TabIndex = 10
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtCommAssetClass, ConditionValidationRule3)
        '
        'lblEqtCommAssetClass
        '
        Me.lblEqtCommAssetClass.Location = New System.Drawing.Point(88, 374)
        Me.lblEqtCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtCommAssetClass.Name = "lblEqtCommAssetClass"
        Me.lblEqtCommAssetClass.Size = New System.Drawing.Size(129, 16)
        Me.lblEqtCommAssetClass.TabIndex = 80
        Me.lblEqtCommAssetClass.Text = "lblEqtCommAssetClass"
        '
        'BtnMapStock
        '
        Me.BtnMapStock.Location = New System.Drawing.Point(812, 207)
        Me.BtnMapStock.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnMapStock.Name = "BtnMapStock"
        Me.BtnMapStock.Size = New System.Drawing.Size(88, 28)
        Me.BtnMapStock.TabIndex = 14
        Me.BtnMapStock.Text = "Mapping"
        '
        'lblEqtComplianceAssetClass
        '
        Me.lblEqtComplianceAssetClass.Location = New System.Drawing.Point(88, 340)
        Me.lblEqtComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtComplianceAssetClass.Name = "lblEqtComplianceAssetClass"
        Me.lblEqtComplianceAssetClass.Size = New System.Drawing.Size(158, 16)
        Me.lblEqtComplianceAssetClass.TabIndex = 79
        Me.lblEqtComplianceAssetClass.Text = "lblEqtComplianceAssetClass"
        '
        'CmbEqtComplianceAssetClass
        '
        Me.CmbEqtComplianceAssetClass.Location = New System.Drawing.Point(257, 337)
        Me.CmbEqtComplianceAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtComplianceAssetClass.Name = "CmbEqtComplianceAssetClass"
        Me.CmbEqtComplianceAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtComplianceAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtComplianceAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbEqtComplianceAssetClass.Properties.DropDownRows = 8
        Me.CmbEqtComplianceAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtComplianceAssetClass.Properties.HotTrackItems = False
        Me.CmbEqtComplianceAssetClass.Properties.NullText = ""
        Me.CmbEqtComplianceAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEqtComplianceAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEqtComplianceAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtComplianceAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtComplianceAssetClass.TabIndex = 9
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtComplianceAssetClass, ConditionValidationRule4)
        '
        'CmbEqtStockCycle
        '
        Me.CmbEqtStockCycle.Location = New System.Drawing.Point(659, 273)
        Me.CmbEqtStockCycle.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtStockCycle.Name = "CmbEqtStockCycle"
        Me.CmbEqtStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtStockCycle.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEqtStockCycle.Properties.DropDownRows = 8
        Me.CmbEqtStockCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtStockCycle.Properties.HotTrackItems = False
        Me.CmbEqtStockCycle.Properties.NullText = ""
        Me.CmbEqtStockCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEqtStockCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEqtStockCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtStockCycle.Size = New System.Drawing.Size(146, 22)
        Me.CmbEqtStockCycle.TabIndex = 16
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtStockCycle, ConditionValidationRule5)
        '
        'TxtEqtIssuedSize
        '
        Me.TxtEqtIssuedSize.Location = New System.Drawing.Point(257, 177)
        Me.TxtEqtIssuedSize.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEqtIssuedSize.Name = "TxtEqtIssuedSize"
        Me.TxtEqtIssuedSize.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtEqtIssuedSize.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEqtIssuedSize.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtEqtIssuedSize.Size = New System.Drawing.Size(175, 22)
        Me.TxtEqtIssuedSize.TabIndex = 4
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.TxtEqtIssuedSize, ConditionValidationRule6)
        '
        'lblEqtDecla
        '
        Me.lblEqtDecla.Location = New System.Drawing.Point(481, 245)
        Me.lblEqtDecla.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtDecla.Name = "lblEqtDecla"
        Me.lblEqtDecla.Size = New System.Drawing.Size(62, 16)
        Me.lblEqtDecla.TabIndex = 77
        Me.lblEqtDecla.Text = "lblEqtDecla"
        '
        'CmbEqtDecla
        '
        Me.CmbEqtDecla.Location = New System.Drawing.Point(659, 241)
        Me.CmbEqtDecla.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtDecla.Name = "CmbEqtDecla"
        Me.CmbEqtDecla.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtDecla.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtDecla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbEqtDecla.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbEqtDecla.Size = New System.Drawing.Size(146, 22)
        Me.CmbEqtDecla.TabIndex = 15
        '
        'lblEqtIDSource
        '
        Me.lblEqtIDSource.Location = New System.Drawing.Point(481, 180)
        Me.lblEqtIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtIDSource.Name = "lblEqtIDSource"
        Me.lblEqtIDSource.Size = New System.Drawing.Size(83, 16)
        Me.lblEqtIDSource.TabIndex = 75
        Me.lblEqtIDSource.Text = "lblEqtIDSource"
        '
        'CmbEqtIDSource
        '
        Me.CmbEqtIDSource.Location = New System.Drawing.Point(658, 177)
        Me.CmbEqtIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtIDSource.Name = "CmbEqtIDSource"
        Me.CmbEqtIDSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtIDSource.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtIDSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbEqtIDSource.Properties.DropDownRows = 8
        Me.CmbEqtIDSource.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtIDSource.Properties.HotTrackItems = False
        Me.CmbEqtIDSource.Properties.NullText = ""
        Me.CmbEqtIDSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEqtIDSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEqtIDSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtIDSource.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtIDSource.TabIndex = 13
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtIDSource, ConditionValidationRule10)
        '
        'lblEQTNewCodeStatus
        '
        Me.lblEQTNewCodeStatus.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblEQTNewCodeStatus.Appearance.Image = CType(resources.GetObject("lblEQTNewCodeStatus.Appearance.Image"), System.Drawing.Image)
        Me.lblEQTNewCodeStatus.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEQTNewCodeStatus.Appearance.Options.UseForeColor = True
        Me.lblEQTNewCodeStatus.Appearance.Options.UseImage = True
        Me.lblEQTNewCodeStatus.Appearance.Options.UseImageAlign = True
        Me.lblEQTNewCodeStatus.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblEQTNewCodeStatus.Location = New System.Drawing.Point(439, 52)
        Me.lblEQTNewCodeStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEQTNewCodeStatus.Name = "lblEQTNewCodeStatus"
        Me.lblEQTNewCodeStatus.Size = New System.Drawing.Size(23, 16)
        Me.lblEQTNewCodeStatus.TabIndex = 73
        Me.lblEQTNewCodeStatus.Text = "-"
        Me.lblEQTNewCodeStatus.Visible = False
        '
        'CmbEqtLowerCostMV
        '
        Me.CmbEqtLowerCostMV.Location = New System.Drawing.Point(659, 369)
        Me.CmbEqtLowerCostMV.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtLowerCostMV.Name = "CmbEqtLowerCostMV"
        Me.CmbEqtLowerCostMV.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtLowerCostMV.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtLowerCostMV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbEqtLowerCostMV.Size = New System.Drawing.Size(146, 22)
        Me.CmbEqtLowerCostMV.TabIndex = 19
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtLowerCostMV, ConditionValidationRule7)
        '
        'lblEqtLowerCostMV
        '
        Me.lblEqtLowerCostMV.Location = New System.Drawing.Point(481, 373)
        Me.lblEqtLowerCostMV.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtLowerCostMV.Name = "lblEqtLowerCostMV"
        Me.lblEqtLowerCostMV.Size = New System.Drawing.Size(109, 16)
        Me.lblEqtLowerCostMV.TabIndex = 72
        Me.lblEqtLowerCostMV.Text = "lblEqtLowerCostMV"
        '
        'lblEqtRebatableFlag
        '
        Me.lblEqtRebatableFlag.Location = New System.Drawing.Point(481, 405)
        Me.lblEqtRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtRebatableFlag.Name = "lblEqtRebatableFlag"
        Me.lblEqtRebatableFlag.Size = New System.Drawing.Size(112, 16)
        Me.lblEqtRebatableFlag.TabIndex = 70
        Me.lblEqtRebatableFlag.Text = "lblEqtRebatableFlag"
        '
        'CmbEqtRebatableFlag
        '
        Me.CmbEqtRebatableFlag.Location = New System.Drawing.Point(659, 401)
        Me.CmbEqtRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtRebatableFlag.Name = "CmbEqtRebatableFlag"
        Me.CmbEqtRebatableFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtRebatableFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtRebatableFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbEqtRebatableFlag.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbEqtRebatableFlag.Size = New System.Drawing.Size(146, 22)
        Me.CmbEqtRebatableFlag.TabIndex = 20
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtRebatableFlag, ConditionValidationRule8)
        '
        'lblEqtRebatableRate
        '
        Me.lblEqtRebatableRate.Location = New System.Drawing.Point(481, 437)
        Me.lblEqtRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblEqtRebatableRate.Name = "lblEqtRebatableRate"
        Me.lblEqtRebatableRate.Size = New System.Drawing.Size(114, 16)
        Me.lblEqtRebatableRate.TabIndex = 68
        Me.lblEqtRebatableRate.Text = "lblEqtRebatableRate"
        '
        'calEqtRebatableRate
        '
        Me.calEqtRebatableRate.Location = New System.Drawing.Point(658, 433)
        Me.calEqtRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        Me.calEqtRebatableRate.Name = "calEqtRebatableRate"
        Me.calEqtRebatableRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calEqtRebatableRate.Properties.Appearance.Options.UseBackColor = True
        Me.calEqtRebatableRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.calEqtRebatableRate.Size = New System.Drawing.Size(175, 22)
        Me.calEqtRebatableRate.TabIndex = 21
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.calEqtRebatableRate, ConditionValidationRule9)
        '
        'CmbEqtCountryID
        '
        Me.CmbEqtCountryID.Location = New System.Drawing.Point(257, 436)
        Me.CmbEqtCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtCountryID.Name = "CmbEqtCountryID"
        Me.CmbEqtCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtCountryID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbEqtCountryID.Properties.DropDownRows = 8
        Me.CmbEqtCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtCountryID.Properties.HotTrackItems = False
        Me.CmbEqtCountryID.Properties.NullText = ""
        Me.CmbEqtCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEqtCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEqtCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtCountryID.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtCountryID.TabIndex = 12
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpEqtMain.SetValidationRule(Me.CmbEqtCountryID, ConditionValidationRule1)
        '
        'CmbEqtCurCode
        '
        Me.CmbEqtCurCode.Location = New System.Drawing.Point(257, 404)
        Me.CmbEqtCurCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEqtCurCode.Name = "CmbEqtCurCode"
        Me.CmbEqtCurCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbEqtCurCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbEqtCurCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbEqtCurCode.Properties.DropDownRows = 8
        Me.CmbEqtCurCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEqtCurCode.Properties.HotTrackItems = False
        Me.CmbEqtCurCode.Properties.NullText = ""
        Me.CmbEqtCurCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEqtCurCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbEqtCurCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEqtCurCode.Size = New System.Drawing.Size(175, 22)
        Me.CmbEqtCurCode.TabIndex = 11
    End Sub

End Class
