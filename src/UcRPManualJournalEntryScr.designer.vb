Partial Class UcRPManualJournalEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPManualJournalEntryScr))
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions1 As New DevExpress.XtraEditors.Controls.EditorButtonImageOptions
        Dim SerializableAppearanceObject1 As New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject2 As New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject3 As New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject4 As New DevExpress.Utils.SerializableAppearanceObject
        Dim EditorButtonImageOptions2 As New DevExpress.XtraEditors.Controls.EditorButtonImageOptions
        Dim SerializableAppearanceObject5 As New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject6 As New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject7 As New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject8 As New DevExpress.Utils.SerializableAppearanceObject
        Me.pLeft = New DevExpress.XtraEditors.PanelControl()
        Me.grpLedger = New DevExpress.XtraEditors.GroupControl()
        Me.lblAssetAccCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAssetAccCode = New FendarenControls.FendarenLookUpEdit()
        Me.btnAddLedger = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAmount = New DevExpress.XtraEditors.LabelControl()
        Me.calAmount = New DevExpress.XtraEditors.CalcEdit()
        Me.lblLedgerType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbLedgerType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblLedgerDesc = New DevExpress.XtraEditors.LabelControl()
        Me.mmDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.lblAccCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAccountCode = New FendarenControls.FendarenLookUpEdit()
        Me.grpOptional = New DevExpress.XtraEditors.GroupControl()
        Me.chkPymtJournal = New DevExpress.XtraEditors.CheckEdit()
        Me.lblReferenceID = New DevExpress.XtraEditors.LabelControl()
        Me.txtReferenceID = New DevExpress.XtraEditors.TextEdit()
        Me.grpFund = New DevExpress.XtraEditors.GroupControl()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpJournalMode = New DevExpress.XtraEditors.GroupControl()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSingleEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.pRight = New DevExpress.XtraEditors.PanelControl()
        Me.grpLedgerEntrys = New DevExpress.XtraEditors.GroupControl()
        Me.gcLedger = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGLCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAssetAccCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDebit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCredit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvcolSelection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpChecking = New DevExpress.XtraEditors.GroupControl()
        Me.pChecking = New DevExpress.XtraEditors.PanelControl()
        Me.calOutOfBalance = New DevExpress.XtraEditors.CalcEdit()
        Me.calTotalCredit = New DevExpress.XtraEditors.CalcEdit()
        Me.calTotalDebit = New DevExpress.XtraEditors.CalcEdit()
        Me.lblOutOfBalance = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalCredit = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalDebit = New DevExpress.XtraEditors.LabelControl()
        Me.pButton = New DevExpress.XtraEditors.PanelControl()
        Me.lblErrorFundList = New DevExpress.XtraEditors.LabelControl()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMJournalSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSavePrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpFundDetail = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpLedger = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DataGridLink1 = New DevExpress.XtraPrintingLinks.DataGridLink(Me.components)
        CType(Me.pLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pLeft.SuspendLayout()
        CType(Me.grpLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLedger.SuspendLayout()
        CType(Me.cmbAssetAccCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbLedgerType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAccountCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOptional, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOptional.SuspendLayout()
        CType(Me.chkPymtJournal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferenceID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFund, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFund.SuspendLayout()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpJournalMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpJournalMode.SuspendLayout()
        CType(Me.pRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRight.SuspendLayout()
        CType(Me.grpLedgerEntrys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLedgerEntrys.SuspendLayout()
        CType(Me.gcLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpChecking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpChecking.SuspendLayout()
        CType(Me.pChecking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pChecking.SuspendLayout()
        CType(Me.calOutOfBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calTotalCredit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calTotalDebit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.dvpFundDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pLeft
        '
        Me.pLeft.Controls.Add(Me.grpLedger)
        Me.pLeft.Controls.Add(Me.grpOptional)
        Me.pLeft.Controls.Add(Me.grpFund)
        Me.pLeft.Controls.Add(Me.grpJournalMode)
        Me.pLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pLeft.Location = New System.Drawing.Point(0, 0)
        Me.pLeft.Name = "pLeft"
        Me.pLeft.Size = New System.Drawing.Size(316, 587)
        Me.pLeft.TabIndex = 44
        '
        'grpLedger
        '
        Me.grpLedger.Controls.Add(Me.lblAssetAccCode)
        Me.grpLedger.Controls.Add(Me.cmbAssetAccCode)
        Me.grpLedger.Controls.Add(Me.btnAddLedger)
        Me.grpLedger.Controls.Add(Me.lblAmount)
        Me.grpLedger.Controls.Add(Me.calAmount)
        Me.grpLedger.Controls.Add(Me.lblLedgerType)
        Me.grpLedger.Controls.Add(Me.CmbLedgerType)
        Me.grpLedger.Controls.Add(Me.lblLedgerDesc)
        Me.grpLedger.Controls.Add(Me.mmDescription)
        Me.grpLedger.Controls.Add(Me.lblAccCode)
        Me.grpLedger.Controls.Add(Me.CmbAccountCode)
        Me.grpLedger.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLedger.Location = New System.Drawing.Point(2, 216)
        Me.grpLedger.Name = "grpLedger"
        Me.grpLedger.Size = New System.Drawing.Size(312, 281)
        Me.grpLedger.TabIndex = 1
        Me.grpLedger.Text = "grpLedger"
        '
        'lblAssetAccCode
        '
        Me.lblAssetAccCode.Location = New System.Drawing.Point(26, 63)
        Me.lblAssetAccCode.Name = "lblAssetAccCode"
        Me.lblAssetAccCode.Size = New System.Drawing.Size(79, 13)
        Me.lblAssetAccCode.TabIndex = 9
        Me.lblAssetAccCode.Text = "lblAssetAccCode"
        '
        'cmbAssetAccCode
        '
        Me.cmbAssetAccCode.Location = New System.Drawing.Point(120, 60)
        Me.cmbAssetAccCode.Name = "cmbAssetAccCode"
        Me.cmbAssetAccCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAssetAccCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAssetAccCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAssetAccCode.Properties.DropDownRows = 8
        Me.cmbAssetAccCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbAssetAccCode.Properties.HotTrackItems = False
        Me.cmbAssetAccCode.Properties.NullText = ""
        Me.cmbAssetAccCode.Properties.PopupWidth = 300
        Me.cmbAssetAccCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbAssetAccCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAssetAccCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAssetAccCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbAssetAccCode.TabIndex = 7
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpLedger.SetValidationRule(Me.cmbAssetAccCode, ConditionValidationRule1)
        '
        'btnAddLedger
        '
        Me.btnAddLedger.ImageOptions.Image = CType(resources.GetObject("btnAddLedger.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAddLedger.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnAddLedger.Location = New System.Drawing.Point(118, 215)
        Me.btnAddLedger.Name = "btnAddLedger"
        Me.btnAddLedger.Size = New System.Drawing.Size(100, 56)
        Me.btnAddLedger.TabIndex = 11
        Me.btnAddLedger.Text = "btnAddLedger"
        '
        'lblAmount
        '
        Me.lblAmount.Location = New System.Drawing.Point(26, 194)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(47, 13)
        Me.lblAmount.TabIndex = 8
        Me.lblAmount.Text = "lblAmount"
        '
        'calAmount
        '
        Me.calAmount.Location = New System.Drawing.Point(118, 191)
        Me.calAmount.Name = "calAmount"
        Me.calAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calAmount.Properties.Appearance.Options.UseBackColor = True
        Me.calAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calAmount.Size = New System.Drawing.Size(100, 20)
        Me.calAmount.TabIndex = 10
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule2.ErrorText = "This value is not valid"
        ConditionValidationRule2.Value1 = 0
        Me.dvpLedger.SetValidationRule(Me.calAmount, ConditionValidationRule2)
        '
        'lblLedgerType
        '
        Me.lblLedgerType.Location = New System.Drawing.Point(26, 168)
        Me.lblLedgerType.Name = "lblLedgerType"
        Me.lblLedgerType.Size = New System.Drawing.Size(67, 13)
        Me.lblLedgerType.TabIndex = 7
        Me.lblLedgerType.Text = "lblLedgerType"
        '
        'CmbLedgerType
        '
        Me.CmbLedgerType.Location = New System.Drawing.Point(118, 165)
        Me.CmbLedgerType.Name = "CmbLedgerType"
        Me.CmbLedgerType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbLedgerType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbLedgerType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbLedgerType.Size = New System.Drawing.Size(100, 20)
        Me.CmbLedgerType.TabIndex = 9
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpLedger.SetValidationRule(Me.CmbLedgerType, ConditionValidationRule3)
        '
        'lblLedgerDesc
        '
        Me.lblLedgerDesc.Location = New System.Drawing.Point(26, 88)
        Me.lblLedgerDesc.Name = "lblLedgerDesc"
        Me.lblLedgerDesc.Size = New System.Drawing.Size(66, 13)
        Me.lblLedgerDesc.TabIndex = 5
        Me.lblLedgerDesc.Text = "lblLedgerDesc"
        '
        'mmDescription
        '
        Me.mmDescription.Location = New System.Drawing.Point(118, 86)
        Me.mmDescription.Name = "mmDescription"
        Me.mmDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.mmDescription.Properties.Appearance.Options.UseBackColor = True
        Me.mmDescription.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.mmDescription.Size = New System.Drawing.Size(173, 75)
        Me.mmDescription.TabIndex = 8
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpLedger.SetValidationRule(Me.mmDescription, ConditionValidationRule4)
        '
        'lblAccCode
        '
        Me.lblAccCode.Location = New System.Drawing.Point(26, 37)
        Me.lblAccCode.Name = "lblAccCode"
        Me.lblAccCode.Size = New System.Drawing.Size(52, 13)
        Me.lblAccCode.TabIndex = 2
        Me.lblAccCode.Text = "lblAccCode"
        '
        'CmbAccountCode
        '
        Me.CmbAccountCode.Location = New System.Drawing.Point(120, 34)
        Me.CmbAccountCode.Name = "CmbAccountCode"
        Me.CmbAccountCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAccountCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAccountCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbAccountCode.Properties.DropDownRows = 8
        Me.CmbAccountCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbAccountCode.Properties.HotTrackItems = False
        Me.CmbAccountCode.Properties.NullText = ""
        Me.CmbAccountCode.Properties.PopupWidth = 300
        Me.CmbAccountCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAccountCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAccountCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAccountCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbAccountCode.TabIndex = 6
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpLedger.SetValidationRule(Me.CmbAccountCode, ConditionValidationRule5)
        '
        'grpOptional
        '
        Me.grpOptional.Controls.Add(Me.chkPymtJournal)
        Me.grpOptional.Controls.Add(Me.lblReferenceID)
        Me.grpOptional.Controls.Add(Me.txtReferenceID)
        Me.grpOptional.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpOptional.Location = New System.Drawing.Point(2, 497)
        Me.grpOptional.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpOptional.Name = "grpOptional"
        Me.grpOptional.Size = New System.Drawing.Size(312, 88)
        Me.grpOptional.TabIndex = 3
        Me.grpOptional.Text = "grpOptional"
        '
        'chkPymtJournal
        '
        Me.chkPymtJournal.Location = New System.Drawing.Point(117, 58)
        Me.chkPymtJournal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkPymtJournal.Name = "chkPymtJournal"
        Me.chkPymtJournal.Properties.AutoWidth = True
        Me.chkPymtJournal.Properties.Caption = "chkPymtJournal"
        Me.chkPymtJournal.Size = New System.Drawing.Size(96, 18)
        Me.chkPymtJournal.TabIndex = 18
        '
        'lblReferenceID
        '
        Me.lblReferenceID.Location = New System.Drawing.Point(24, 34)
        Me.lblReferenceID.Name = "lblReferenceID"
        Me.lblReferenceID.Size = New System.Drawing.Size(71, 13)
        Me.lblReferenceID.TabIndex = 6
        Me.lblReferenceID.Text = "lblReferenceID"
        '
        'txtReferenceID
        '
        Me.txtReferenceID.Location = New System.Drawing.Point(117, 32)
        Me.txtReferenceID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtReferenceID.Name = "txtReferenceID"
        Me.txtReferenceID.Properties.MaxLength = 19
        Me.txtReferenceID.Size = New System.Drawing.Size(150, 20)
        Me.txtReferenceID.TabIndex = 12
        '
        'grpFund
        '
        Me.grpFund.Controls.Add(Me.lblAccDate)
        Me.grpFund.Controls.Add(Me.dtpAccDate)
        Me.grpFund.Controls.Add(Me.lblCurrency)
        Me.grpFund.Controls.Add(Me.CmbCurrency)
        Me.grpFund.Controls.Add(Me.CmbFundCode)
        Me.grpFund.Controls.Add(Me.lblFundCode)
        Me.grpFund.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFund.Location = New System.Drawing.Point(2, 96)
        Me.grpFund.Name = "grpFund"
        Me.grpFund.Size = New System.Drawing.Size(312, 120)
        Me.grpFund.TabIndex = 0
        Me.grpFund.Text = "grpFund"
        '
        'lblAccDate
        '
        Me.lblAccDate.Location = New System.Drawing.Point(26, 88)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(50, 13)
        Me.lblAccDate.TabIndex = 5
        Me.lblAccDate.Text = "lblAccDate"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(120, 85)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpAccDate.TabIndex = 5
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpFundDetail.SetValidationRule(Me.dtpAccDate, ConditionValidationRule6)
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(26, 62)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(54, 13)
        Me.lblCurrency.TabIndex = 3
        Me.lblCurrency.Text = "lblCurrency"
        '
        'CmbCurrency
        '
        Me.CmbCurrency.Location = New System.Drawing.Point(120, 59)
        Me.CmbCurrency.Name = "CmbCurrency"
        Me.CmbCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCurrency.Properties.DropDownRows = 8
        Me.CmbCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCurrency.Properties.HotTrackItems = False
        Me.CmbCurrency.Properties.NullText = ""
        Me.CmbCurrency.Properties.PopupWidth = 300
        Me.CmbCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrency.Size = New System.Drawing.Size(150, 20)
        Me.CmbCurrency.TabIndex = 4
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpFundDetail.SetValidationRule(Me.CmbCurrency, ConditionValidationRule7)
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(120, 33)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.PopupWidth = 300
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundCode.TabIndex = 3
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpFundDetail.SetValidationRule(Me.CmbFundCode, ConditionValidationRule8)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(26, 36)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 0
        Me.lblFundCode.Text = "lblFundCode"
        '
        'grpJournalMode
        '
        Me.grpJournalMode.Controls.Add(Me.btnBatchUpload)
        Me.grpJournalMode.Controls.Add(Me.btnSingleEntry)
        Me.grpJournalMode.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpJournalMode.Location = New System.Drawing.Point(2, 2)
        Me.grpJournalMode.Name = "grpJournalMode"
        Me.grpJournalMode.Size = New System.Drawing.Size(312, 94)
        Me.grpJournalMode.TabIndex = 2
        Me.grpJournalMode.Text = "grpJournalMode"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(151, 31)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(100, 56)
        Me.btnBatchUpload.TabIndex = 2
        Me.btnBatchUpload.Text = "btnBatchUpload"
        '
        'btnSingleEntry
        '
        Me.btnSingleEntry.ImageOptions.Image = CType(resources.GetObject("btnSingleEntry.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSingleEntry.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSingleEntry.Location = New System.Drawing.Point(45, 31)
        Me.btnSingleEntry.Name = "btnSingleEntry"
        Me.btnSingleEntry.Size = New System.Drawing.Size(100, 56)
        Me.btnSingleEntry.TabIndex = 1
        Me.btnSingleEntry.Text = "btnSingleEntry"
        '
        'pRight
        '
        Me.pRight.Controls.Add(Me.grpLedgerEntrys)
        Me.pRight.Controls.Add(Me.pButton)
        Me.pRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pRight.Location = New System.Drawing.Point(316, 0)
        Me.pRight.Name = "pRight"
        Me.pRight.Size = New System.Drawing.Size(735, 587)
        Me.pRight.TabIndex = 45
        '
        'grpLedgerEntrys
        '
        Me.grpLedgerEntrys.Controls.Add(Me.gcLedger)
        Me.grpLedgerEntrys.Controls.Add(Me.grpChecking)
        Me.grpLedgerEntrys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLedgerEntrys.Location = New System.Drawing.Point(2, 2)
        Me.grpLedgerEntrys.Name = "grpLedgerEntrys"
        Me.grpLedgerEntrys.Size = New System.Drawing.Size(731, 517)
        Me.grpLedgerEntrys.TabIndex = 2
        Me.grpLedgerEntrys.Text = "grpLedgerEntrys"
        '
        'gcLedger
        '
        Me.gcLedger.Cursor = System.Windows.Forms.Cursors.Default
        Me.gcLedger.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcLedger.Location = New System.Drawing.Point(2, 23)
        Me.gcLedger.MainView = Me.GridView
        Me.gcLedger.Name = "gcLedger"
        Me.gcLedger.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCalcEdit1, Me.RepositoryItemCalcEdit2, Me.RepositoryItemPictureEdit1, Me.RepositoryItemButtonEdit1})
        Me.gcLedger.Size = New System.Drawing.Size(727, 432)
        Me.gcLedger.TabIndex = 0
        Me.gcLedger.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView, Me.GridView2})
        '
        'GridView
        '
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundCode, Me.gvColGLCode, Me.gvColAssetAccCode, Me.gvColAccount, Me.gvColDebit, Me.gvColCredit, Me.gvColDescription, Me.gvcolSelection})
        Me.GridView.DetailHeight = 284
        Me.GridView.GridControl = Me.gcLedger
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.ShowGroupedColumns = True
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "FundCode"
        Me.gvColFundCode.MinWidth = 17
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 0
        Me.gvColFundCode.Width = 81
        '
        'gvColGLCode
        '
        Me.gvColGLCode.Caption = "gvColGLCode"
        Me.gvColGLCode.FieldName = "GLCode"
        Me.gvColGLCode.MinWidth = 17
        Me.gvColGLCode.Name = "gvColGLCode"
        Me.gvColGLCode.OptionsColumn.AllowEdit = False
        Me.gvColGLCode.Visible = True
        Me.gvColGLCode.VisibleIndex = 1
        Me.gvColGLCode.Width = 81
        '
        'gvColAssetAccCode
        '
        Me.gvColAssetAccCode.Caption = "gvColAssetAccCode"
        Me.gvColAssetAccCode.FieldName = "AssetAccCode"
        Me.gvColAssetAccCode.MinWidth = 17
        Me.gvColAssetAccCode.Name = "gvColAssetAccCode"
        Me.gvColAssetAccCode.OptionsColumn.AllowEdit = False
        Me.gvColAssetAccCode.OptionsColumn.FixedWidth = True
        Me.gvColAssetAccCode.Visible = True
        Me.gvColAssetAccCode.VisibleIndex = 2
        Me.gvColAssetAccCode.Width = 103
        '
        'gvColAccount
        '
        Me.gvColAccount.Caption = "gvColAccount"
        Me.gvColAccount.FieldName = "Account"
        Me.gvColAccount.MinWidth = 17
        Me.gvColAccount.Name = "gvColAccount"
        Me.gvColAccount.OptionsColumn.AllowEdit = False
        Me.gvColAccount.Visible = True
        Me.gvColAccount.VisibleIndex = 3
        Me.gvColAccount.Width = 81
        '
        'gvColDebit
        '
        Me.gvColDebit.Caption = "gvColDebit"
        Me.gvColDebit.DisplayFormat.FormatString = "{0:n}"
        Me.gvColDebit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDebit.FieldName = "Debit"
        Me.gvColDebit.MinWidth = 17
        Me.gvColDebit.Name = "gvColDebit"
        Me.gvColDebit.OptionsColumn.AllowEdit = False
        Me.gvColDebit.Visible = True
        Me.gvColDebit.VisibleIndex = 4
        Me.gvColDebit.Width = 81
        '
        'gvColCredit
        '
        Me.gvColCredit.Caption = "gvColCredit"
        Me.gvColCredit.DisplayFormat.FormatString = "{0:n}"
        Me.gvColCredit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColCredit.FieldName = "Credit"
        Me.gvColCredit.MinWidth = 17
        Me.gvColCredit.Name = "gvColCredit"
        Me.gvColCredit.OptionsColumn.AllowEdit = False
        Me.gvColCredit.Visible = True
        Me.gvColCredit.VisibleIndex = 5
        Me.gvColCredit.Width = 81
        '
        'gvColDescription
        '
        Me.gvColDescription.Caption = "gvColDescription"
        Me.gvColDescription.FieldName = "Description"
        Me.gvColDescription.MinWidth = 17
        Me.gvColDescription.Name = "gvColDescription"
        Me.gvColDescription.OptionsColumn.AllowEdit = False
        Me.gvColDescription.Visible = True
        Me.gvColDescription.VisibleIndex = 6
        Me.gvColDescription.Width = 81
        '
        'gvcolSelection
        '
        Me.gvcolSelection.ColumnEdit = Me.RepositoryItemButtonEdit1
        Me.gvcolSelection.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gvcolSelection.MinWidth = 17
        Me.gvcolSelection.Name = "gvcolSelection"
        Me.gvcolSelection.OptionsColumn.ReadOnly = True
        Me.gvcolSelection.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvcolSelection.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.gvcolSelection.Visible = True
        Me.gvcolSelection.VisibleIndex = 7
        Me.gvcolSelection.Width = 43
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        EditorButtonImageOptions1.EnableTransparency = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        EditorButtonImageOptions2.EnableTransparency = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, True, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, True, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemCalcEdit1
        '
        Me.RepositoryItemCalcEdit1.AutoHeight = False
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        '
        'GridView2
        '
        Me.GridView2.DetailHeight = 284
        Me.GridView2.GridControl = Me.gcLedger
        Me.GridView2.Name = "GridView2"
        '
        'grpChecking
        '
        Me.grpChecking.Controls.Add(Me.pChecking)
        Me.grpChecking.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpChecking.Location = New System.Drawing.Point(2, 455)
        Me.grpChecking.Name = "grpChecking"
        Me.grpChecking.Size = New System.Drawing.Size(727, 60)
        Me.grpChecking.TabIndex = 0
        Me.grpChecking.Text = "grpChecking"
        '
        'pChecking
        '
        Me.pChecking.Controls.Add(Me.calOutOfBalance)
        Me.pChecking.Controls.Add(Me.calTotalCredit)
        Me.pChecking.Controls.Add(Me.calTotalDebit)
        Me.pChecking.Controls.Add(Me.lblOutOfBalance)
        Me.pChecking.Controls.Add(Me.lblTotalCredit)
        Me.pChecking.Controls.Add(Me.lblTotalDebit)
        Me.pChecking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pChecking.Location = New System.Drawing.Point(2, 23)
        Me.pChecking.Name = "pChecking"
        Me.pChecking.Size = New System.Drawing.Size(723, 35)
        Me.pChecking.TabIndex = 0
        '
        'calOutOfBalance
        '
        Me.calOutOfBalance.Location = New System.Drawing.Point(547, 9)
        Me.calOutOfBalance.Name = "calOutOfBalance"
        Me.calOutOfBalance.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calOutOfBalance.Properties.ReadOnly = True
        Me.calOutOfBalance.Size = New System.Drawing.Size(125, 20)
        Me.calOutOfBalance.TabIndex = 11
        '
        'calTotalCredit
        '
        Me.calTotalCredit.Location = New System.Drawing.Point(305, 9)
        Me.calTotalCredit.Name = "calTotalCredit"
        Me.calTotalCredit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calTotalCredit.Properties.ReadOnly = True
        Me.calTotalCredit.Size = New System.Drawing.Size(125, 20)
        Me.calTotalCredit.TabIndex = 10
        '
        'calTotalDebit
        '
        Me.calTotalDebit.Location = New System.Drawing.Point(84, 9)
        Me.calTotalDebit.Name = "calTotalDebit"
        Me.calTotalDebit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calTotalDebit.Properties.ReadOnly = True
        Me.calTotalDebit.Size = New System.Drawing.Size(125, 20)
        Me.calTotalDebit.TabIndex = 9
        '
        'lblOutOfBalance
        '
        Me.lblOutOfBalance.Location = New System.Drawing.Point(458, 12)
        Me.lblOutOfBalance.Name = "lblOutOfBalance"
        Me.lblOutOfBalance.Size = New System.Drawing.Size(77, 13)
        Me.lblOutOfBalance.TabIndex = 7
        Me.lblOutOfBalance.Text = "lblOutOfBalance"
        '
        'lblTotalCredit
        '
        Me.lblTotalCredit.Location = New System.Drawing.Point(233, 12)
        Me.lblTotalCredit.Name = "lblTotalCredit"
        Me.lblTotalCredit.Size = New System.Drawing.Size(63, 13)
        Me.lblTotalCredit.TabIndex = 6
        Me.lblTotalCredit.Text = "lblTotalCredit"
        '
        'lblTotalDebit
        '
        Me.lblTotalDebit.Location = New System.Drawing.Point(16, 12)
        Me.lblTotalDebit.Name = "lblTotalDebit"
        Me.lblTotalDebit.Size = New System.Drawing.Size(59, 13)
        Me.lblTotalDebit.TabIndex = 3
        Me.lblTotalDebit.Text = "lblTotalDebit"
        '
        'pButton
        '
        Me.pButton.Controls.Add(Me.lblErrorFundList)
        Me.pButton.Controls.Add(Me.btnReset)
        Me.pButton.Controls.Add(Me.btnMJournalSave)
        Me.pButton.Controls.Add(Me.btnSavePrint)
        Me.pButton.Controls.Add(Me.btnPrint)
        Me.pButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pButton.Location = New System.Drawing.Point(2, 519)
        Me.pButton.Name = "pButton"
        Me.pButton.Size = New System.Drawing.Size(731, 66)
        Me.pButton.TabIndex = 0
        '
        'lblErrorFundList
        '
        Me.lblErrorFundList.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblErrorFundList.Appearance.Options.UseForeColor = True
        Me.lblErrorFundList.Location = New System.Drawing.Point(20, 4)
        Me.lblErrorFundList.Name = "lblErrorFundList"
        Me.lblErrorFundList.Size = New System.Drawing.Size(74, 13)
        Me.lblErrorFundList.TabIndex = 10
        Me.lblErrorFundList.Text = "lblErrorFundList"
        Me.lblErrorFundList.Visible = False
        '
        'btnReset
        '
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReset.ImageOptions.Image = CType(resources.GetObject("btnReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReset.Location = New System.Drawing.Point(329, 2)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(100, 62)
        Me.btnReset.TabIndex = 13
        Me.btnReset.Text = "btnReset"
        '
        'btnMJournalSave
        '
        Me.btnMJournalSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMJournalSave.ImageOptions.Image = CType(resources.GetObject("btnMJournalSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMJournalSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnMJournalSave.Location = New System.Drawing.Point(429, 2)
        Me.btnMJournalSave.Name = "btnMJournalSave"
        Me.btnMJournalSave.Size = New System.Drawing.Size(100, 62)
        Me.btnMJournalSave.TabIndex = 14
        Me.btnMJournalSave.Text = "btnMJournalSave"
        '
        'btnSavePrint
        '
        Me.btnSavePrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSavePrint.ImageOptions.Image = CType(resources.GetObject("btnSavePrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSavePrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSavePrint.Location = New System.Drawing.Point(529, 2)
        Me.btnSavePrint.Name = "btnSavePrint"
        Me.btnSavePrint.Size = New System.Drawing.Size(100, 62)
        Me.btnSavePrint.TabIndex = 15
        Me.btnSavePrint.Text = "btnSavePrint"
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(629, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 62)
        Me.btnPrint.TabIndex = 16
        Me.btnPrint.Text = "btnPrint"
        '
        'dvpFundDetail
        '
        Me.dvpFundDetail.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'UcRPManualJournalEntryScr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pRight)
        Me.Controls.Add(Me.pLeft)
        Me.Name = "UcRPManualJournalEntryScr"
        Me.Size = New System.Drawing.Size(1051, 587)
        CType(Me.pLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pLeft.ResumeLayout(False)
        CType(Me.grpLedger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLedger.ResumeLayout(False)
        Me.grpLedger.PerformLayout()
        CType(Me.cmbAssetAccCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbLedgerType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAccountCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOptional, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOptional.ResumeLayout(False)
        Me.grpOptional.PerformLayout()
        CType(Me.chkPymtJournal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferenceID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFund, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFund.ResumeLayout(False)
        Me.grpFund.PerformLayout()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpJournalMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpJournalMode.ResumeLayout(False)
        CType(Me.pRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRight.ResumeLayout(False)
        CType(Me.grpLedgerEntrys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLedgerEntrys.ResumeLayout(False)
        CType(Me.gcLedger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpChecking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpChecking.ResumeLayout(False)
        CType(Me.pChecking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pChecking.ResumeLayout(False)
        Me.pChecking.PerformLayout()
        CType(Me.calOutOfBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calTotalCredit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calTotalDebit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        Me.pButton.PerformLayout()
        CType(Me.dvpFundDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpLedger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
