Partial Class UcRAGAgentPayment
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGAgentPayment))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gccSSelect = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.chkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccSelectFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblHeader = New DevExpress.XtraEditors.LabelControl()
        Me.dvpPmt = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.CmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbComAssetClass = New FendarenControls.FendarenLookUpEdit()
        Me.dtpPayDate = New DevExpress.XtraEditors.DateEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.xtcAgentPayment = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpAgentPayment = New DevExpress.XtraTab.XtraTabPage()
        Me.grpAgentComm = New DevExpress.XtraEditors.GroupControl()
        Me.gcAgentCommSum = New DevExpress.XtraGrid.GridControl()
        Me.bgvSum = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccSPaymentStatus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSAgentCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSAgentName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccSGrossAmtPayable = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSWTHTaxRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtRate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccSTaxAmount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtTaxAmt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccSNetAmtPayable = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccSReference = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCoBankAccountNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSPayFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCommAdj = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.gcEnquiry = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.rdgBusinessType = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.chkAll = New DevExpress.XtraEditors.CheckEdit()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.xtpAgentListing = New DevExpress.XtraTab.XtraTabPage()
        Me.grpAgentPmtTran = New DevExpress.XtraEditors.GroupControl()
        Me.gcPmtTran = New DevExpress.XtraGrid.GridControl()
        Me.gvPmtTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAgentName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CloseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTaxRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTaxAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNetAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVoucherNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCoBankAccNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPaymentRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpERevDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnERev = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.dtpEPaymentDate = New DevExpress.XtraEditors.DateEdit()
        Me.BtnEList = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbEAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.dvpList = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.chkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpPmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbComAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcAgentPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcAgentPayment.SuspendLayout()
        Me.xtpAgentPayment.SuspendLayout()
        CType(Me.grpAgentComm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAgentComm.SuspendLayout()
        CType(Me.gcAgentCommSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bgvSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcEnquiry.SuspendLayout()
        CType(Me.rdgBusinessType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpAgentListing.SuspendLayout()
        CType(Me.grpAgentPmtTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAgentPmtTran.SuspendLayout()
        CType(Me.gcPmtTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPmtTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dtpERevDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpERevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.dtpEPaymentDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEPaymentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccSSelect
        '
        Me.gccSSelect.Caption = "Select"
        Me.gccSSelect.ColumnEdit = Me.chkEdit
        Me.gccSSelect.FieldName = "Select"
        Me.gccSSelect.MinWidth = 25
        Me.gccSSelect.Name = "gccSSelect"
        Me.gccSSelect.Visible = True
        Me.gccSSelect.Width = 57
        '
        'chkEdit
        '
        Me.chkEdit.AutoHeight = False
        Me.chkEdit.Name = "chkEdit"
        '
        'gccSelectFlag
        '
        Me.gccSelectFlag.Caption = "Select Flag"
        Me.gccSelectFlag.FieldName = "SelectFlag"
        Me.gccSelectFlag.MinWidth = 25
        Me.gccSelectFlag.Name = "gccSelectFlag"
        Me.gccSelectFlag.Width = 94
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "Select"
        Me.gccSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 12
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Width = 50
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gccAmount
        '
        Me.gccAmount.Caption = "Amount Paid"
        Me.gccAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmount.FieldName = "Amount"
        Me.gccAmount.MinWidth = 25
        Me.gccAmount.Name = "gccAmount"
        Me.gccAmount.OptionsColumn.AllowEdit = False
        Me.gccAmount.OptionsColumn.ReadOnly = True
        Me.gccAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Selection, "Amount", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccAmount.Visible = True
        Me.gccAmount.VisibleIndex = 4
        Me.gccAmount.Width = 94
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Controls.Add(Me.LblHeader)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1277, 67)
        Me.pHeader.TabIndex = 16
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(27, 0)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 7
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(125, 34)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(241, 20)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Unit Registry Payment Screen for Agent"
        '
        'LblHeader
        '
        Me.LblHeader.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeader.Appearance.Options.UseFont = True
        Me.LblHeader.Appearance.Options.UseForeColor = True
        Me.LblHeader.Location = New System.Drawing.Point(125, 5)
        Me.LblHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(191, 28)
        Me.LblHeader.TabIndex = 0
        Me.LblHeader.Text = "Agent Payment Screen"
        '
        'dvpPmt
        '
        '
        'CmbAgentCode
        '
        Me.CmbAgentCode.Location = New System.Drawing.Point(152, 40)
        Me.CmbAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbAgentCode.Name = "CmbAgentCode"
        Me.CmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbAgentCode.Properties.DropDownRows = 8
        Me.CmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentCode.Properties.HotTrackItems = False
        Me.CmbAgentCode.Properties.NullText = ""
        Me.CmbAgentCode.Properties.PopupWidth = 408
        Me.CmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCode.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem17.Text = "Agent Code"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Please Select Agent Code"
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem17)
        Me.CmbAgentCode.SuperTip = SuperToolTip9
        Me.CmbAgentCode.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpPmt.SetValidationRule(Me.CmbAgentCode, ConditionValidationRule4)
        '
        'cmbComAssetClass
        '
        Me.cmbComAssetClass.Location = New System.Drawing.Point(152, 66)
        Me.cmbComAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbComAssetClass.Name = "cmbComAssetClass"
        Me.cmbComAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbComAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbComAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbComAssetClass.Properties.DropDownRows = 8
        Me.cmbComAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbComAssetClass.Properties.HotTrackItems = False
        Me.cmbComAssetClass.Properties.NullText = ""
        Me.cmbComAssetClass.Properties.PopupWidth = 408
        Me.cmbComAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbComAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbComAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbComAssetClass.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem18.Text = "Agent Code"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Please Select Agent Code"
        SuperToolTip10.Items.Add(ToolTipTitleItem18)
        SuperToolTip10.Items.Add(ToolTipItem18)
        Me.cmbComAssetClass.SuperTip = SuperToolTip10
        Me.cmbComAssetClass.TabIndex = 50
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpPmt.SetValidationRule(Me.cmbComAssetClass, ConditionValidationRule5)
        '
        'dtpPayDate
        '
        Me.dtpPayDate.EditValue = Nothing
        Me.dtpPayDate.EnterMoveNextControl = True
        Me.dtpPayDate.Location = New System.Drawing.Point(166, 24)
        Me.dtpPayDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPayDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPayDate.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem19.Text = "Payment Date"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Please Select Payment Date"
        SuperToolTip11.Items.Add(ToolTipTitleItem19)
        SuperToolTip11.Items.Add(ToolTipItem19)
        Me.dtpPayDate.SuperTip = SuperToolTip11
        Me.dtpPayDate.TabIndex = 48
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpPmt.SetValidationRule(Me.dtpPayDate, ConditionValidationRule6)
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'xtcAgentPayment
        '
        Me.xtcAgentPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcAgentPayment.Location = New System.Drawing.Point(0, 67)
        Me.xtcAgentPayment.Name = "xtcAgentPayment"
        Me.xtcAgentPayment.SelectedTabPage = Me.xtpAgentPayment
        Me.xtcAgentPayment.Size = New System.Drawing.Size(1277, 728)
        Me.xtcAgentPayment.TabIndex = 1
        Me.xtcAgentPayment.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpAgentPayment, Me.xtpAgentListing})
        '
        'xtpAgentPayment
        '
        Me.xtpAgentPayment.Controls.Add(Me.grpAgentComm)
        Me.xtpAgentPayment.Controls.Add(Me.PanelControl1)
        Me.xtpAgentPayment.Controls.Add(Me.gcEnquiry)
        Me.xtpAgentPayment.Name = "xtpAgentPayment"
        Me.xtpAgentPayment.Size = New System.Drawing.Size(1275, 700)
        Me.xtpAgentPayment.Text = "Agent Payment"
        '
        'grpAgentComm
        '
        Me.grpAgentComm.Controls.Add(Me.gcAgentCommSum)
        Me.grpAgentComm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAgentComm.Location = New System.Drawing.Point(0, 169)
        Me.grpAgentComm.Name = "grpAgentComm"
        Me.grpAgentComm.Size = New System.Drawing.Size(1275, 452)
        Me.grpAgentComm.TabIndex = 22
        Me.grpAgentComm.Text = "Agent Account Commission Details"
        '
        'gcAgentCommSum
        '
        Me.gcAgentCommSum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAgentCommSum.Location = New System.Drawing.Point(2, 28)
        Me.gcAgentCommSum.MainView = Me.bgvSum
        Me.gcAgentCommSum.Name = "gcAgentCommSum"
        Me.gcAgentCommSum.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkEdit, Me.txtTaxAmt, Me.txtRate})
        Me.gcAgentCommSum.Size = New System.Drawing.Size(1271, 422)
        Me.gcAgentCommSum.TabIndex = 0
        Me.gcAgentCommSum.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.bgvSum})
        '
        'bgvSum
        '
        Me.bgvSum.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2, Me.gridBand3, Me.gridBand4, Me.gridBand5})
        Me.bgvSum.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccSSelect, Me.gccSPaymentStatus, Me.gccSAgentCode, Me.gccSAgentName, Me.gccSGrossAmtPayable, Me.gccSReference, Me.gccSCurrency, Me.gccSWTHTaxRate, Me.gccSTaxAmount, Me.gccSNetAmtPayable, Me.gccSelectFlag, Me.gccCoBankAccountNo, Me.gccSPayFlag})
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.gccSSelect
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format0"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = True
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Column = Me.gccSelectFlag
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format1"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.LightGray
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue3.Expression = "[Select] = False And [PayFlag] = 0"
        FormatConditionRuleValue3.Value1 = CType(0, Short)
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Column = Me.gccSelectFlag
        GridFormatRule4.Description = Nothing
        GridFormatRule4.Name = "Format2"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = CType(-1, Short)
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.bgvSum.FormatRules.Add(GridFormatRule2)
        Me.bgvSum.FormatRules.Add(GridFormatRule3)
        Me.bgvSum.FormatRules.Add(GridFormatRule4)
        Me.bgvSum.GridControl = Me.gcAgentCommSum
        Me.bgvSum.GroupCount = 2
        Me.bgvSum.Name = "bgvSum"
        Me.bgvSum.OptionsBehavior.AutoExpandAllGroups = True
        Me.bgvSum.OptionsCustomization.AllowGroup = False
        Me.bgvSum.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.bgvSum.OptionsView.ColumnAutoWidth = False
        Me.bgvSum.OptionsView.ShowFooter = True
        Me.bgvSum.OptionsView.ShowGroupPanel = False
        Me.bgvSum.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccCoBankAccountNo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccSCurrency, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.GridBand1.AppearanceHeader.Options.UseFont = True
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "Agent"
        Me.GridBand1.Columns.Add(Me.gccSSelect)
        Me.GridBand1.Columns.Add(Me.gccSPaymentStatus)
        Me.GridBand1.Columns.Add(Me.gccSAgentCode)
        Me.GridBand1.Columns.Add(Me.gccSAgentName)
        Me.GridBand1.MinWidth = 30
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 506
        '
        'gccSPaymentStatus
        '
        Me.gccSPaymentStatus.Caption = "Status"
        Me.gccSPaymentStatus.FieldName = "PaymentStatus"
        Me.gccSPaymentStatus.MinWidth = 25
        Me.gccSPaymentStatus.Name = "gccSPaymentStatus"
        Me.gccSPaymentStatus.OptionsColumn.AllowEdit = False
        Me.gccSPaymentStatus.OptionsColumn.ReadOnly = True
        Me.gccSPaymentStatus.Visible = True
        Me.gccSPaymentStatus.Width = 94
        '
        'gccSAgentCode
        '
        Me.gccSAgentCode.Caption = "Agent Code"
        Me.gccSAgentCode.FieldName = "qAgentCode"
        Me.gccSAgentCode.MinWidth = 25
        Me.gccSAgentCode.Name = "gccSAgentCode"
        Me.gccSAgentCode.OptionsColumn.AllowEdit = False
        Me.gccSAgentCode.OptionsColumn.ReadOnly = True
        Me.gccSAgentCode.Visible = True
        Me.gccSAgentCode.Width = 99
        '
        'gccSAgentName
        '
        Me.gccSAgentName.Caption = "Agent Name"
        Me.gccSAgentName.FieldName = "AgentName"
        Me.gccSAgentName.MinWidth = 25
        Me.gccSAgentName.Name = "gccSAgentName"
        Me.gccSAgentName.OptionsColumn.AllowEdit = False
        Me.gccSAgentName.OptionsColumn.ReadOnly = True
        Me.gccSAgentName.Visible = True
        Me.gccSAgentName.Width = 256
        '
        'gridBand2
        '
        Me.gridBand2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand2.AppearanceHeader.Options.UseFont = True
        Me.gridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand2.Caption = "Total Earned"
        Me.gridBand2.MinWidth = 25
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.Visible = False
        Me.gridBand2.VisibleIndex = -1
        Me.gridBand2.Width = 300
        '
        'gridBand3
        '
        Me.gridBand3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand3.AppearanceHeader.Options.UseFont = True
        Me.gridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand3.Caption = "Total Paid"
        Me.gridBand3.MinWidth = 26
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.Visible = False
        Me.gridBand3.VisibleIndex = -1
        Me.gridBand3.Width = 300
        '
        'gridBand4
        '
        Me.gridBand4.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand4.AppearanceHeader.Options.UseFont = True
        Me.gridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand4.Caption = "Payment"
        Me.gridBand4.Columns.Add(Me.gccSGrossAmtPayable)
        Me.gridBand4.Columns.Add(Me.gccSCurrency)
        Me.gridBand4.Columns.Add(Me.gccSWTHTaxRate)
        Me.gridBand4.Columns.Add(Me.gccSTaxAmount)
        Me.gridBand4.Columns.Add(Me.gccSNetAmtPayable)
        Me.gridBand4.MinWidth = 26
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.VisibleIndex = 1
        Me.gridBand4.Width = 414
        '
        'gccSGrossAmtPayable
        '
        Me.gccSGrossAmtPayable.Caption = "Amount"
        Me.gccSGrossAmtPayable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSGrossAmtPayable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSGrossAmtPayable.FieldName = "GrossAmtPayable"
        Me.gccSGrossAmtPayable.MinWidth = 25
        Me.gccSGrossAmtPayable.Name = "gccSGrossAmtPayable"
        Me.gccSGrossAmtPayable.OptionsColumn.AllowEdit = False
        Me.gccSGrossAmtPayable.OptionsColumn.ReadOnly = True
        Me.gccSGrossAmtPayable.Visible = True
        Me.gccSGrossAmtPayable.Width = 97
        '
        'gccSCurrency
        '
        Me.gccSCurrency.Caption = "Currency"
        Me.gccSCurrency.FieldName = "Currency"
        Me.gccSCurrency.MinWidth = 25
        Me.gccSCurrency.Name = "gccSCurrency"
        Me.gccSCurrency.OptionsColumn.AllowEdit = False
        Me.gccSCurrency.OptionsColumn.ReadOnly = True
        Me.gccSCurrency.Width = 149
        '
        'gccSWTHTaxRate
        '
        Me.gccSWTHTaxRate.Caption = "WHT Rate"
        Me.gccSWTHTaxRate.ColumnEdit = Me.txtRate
        Me.gccSWTHTaxRate.DisplayFormat.FormatString = "p4"
        Me.gccSWTHTaxRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSWTHTaxRate.FieldName = "WTHRate"
        Me.gccSWTHTaxRate.MinWidth = 25
        Me.gccSWTHTaxRate.Name = "gccSWTHTaxRate"
        Me.gccSWTHTaxRate.Visible = True
        Me.gccSWTHTaxRate.Width = 94
        '
        'txtRate
        '
        Me.txtRate.AutoHeight = False
        Me.txtRate.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtRate.MaskSettings.Set("mask", "p4")
        Me.txtRate.Name = "txtRate"
        Me.txtRate.UseMaskAsDisplayFormat = True
        '
        'gccSTaxAmount
        '
        Me.gccSTaxAmount.Caption = "Withholding Tax"
        Me.gccSTaxAmount.ColumnEdit = Me.txtTaxAmt
        Me.gccSTaxAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSTaxAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSTaxAmount.FieldName = "TaxAmt"
        Me.gccSTaxAmount.MinWidth = 25
        Me.gccSTaxAmount.Name = "gccSTaxAmount"
        Me.gccSTaxAmount.Visible = True
        Me.gccSTaxAmount.Width = 126
        '
        'txtTaxAmt
        '
        Me.txtTaxAmt.AutoHeight = False
        Me.txtTaxAmt.DisplayFormat.FormatString = "n2"
        Me.txtTaxAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTaxAmt.EditFormat.FormatString = "n2"
        Me.txtTaxAmt.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTaxAmt.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTaxAmt.MaskSettings.Set("mask", "n")
        Me.txtTaxAmt.Name = "txtTaxAmt"
        Me.txtTaxAmt.UseMaskAsDisplayFormat = True
        '
        'gccSNetAmtPayable
        '
        Me.gccSNetAmtPayable.Caption = "Net Amount"
        Me.gccSNetAmtPayable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSNetAmtPayable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSNetAmtPayable.FieldName = "NetAmtPayable"
        Me.gccSNetAmtPayable.MinWidth = 25
        Me.gccSNetAmtPayable.Name = "gccSNetAmtPayable"
        Me.gccSNetAmtPayable.OptionsColumn.AllowEdit = False
        Me.gccSNetAmtPayable.OptionsColumn.ReadOnly = True
        Me.gccSNetAmtPayable.Visible = True
        Me.gccSNetAmtPayable.Width = 97
        '
        'gridBand5
        '
        Me.gridBand5.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand5.AppearanceHeader.Options.UseFont = True
        Me.gridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand5.Caption = "Payment Reference"
        Me.gridBand5.Columns.Add(Me.gccSReference)
        Me.gridBand5.MinWidth = 500
        Me.gridBand5.Name = "gridBand5"
        Me.gridBand5.VisibleIndex = 2
        Me.gridBand5.Width = 500
        '
        'gccSReference
        '
        Me.gccSReference.Caption = "Payment Reference"
        Me.gccSReference.FieldName = "PaymentRef"
        Me.gccSReference.MinWidth = 25
        Me.gccSReference.Name = "gccSReference"
        Me.gccSReference.Visible = True
        Me.gccSReference.Width = 426
        '
        'gccCoBankAccountNo
        '
        Me.gccCoBankAccountNo.Caption = "Payment via Bank Account"
        Me.gccCoBankAccountNo.FieldName = "CoBankAccNo"
        Me.gccCoBankAccountNo.MinWidth = 25
        Me.gccCoBankAccountNo.Name = "gccCoBankAccountNo"
        Me.gccCoBankAccountNo.OptionsColumn.AllowEdit = False
        Me.gccCoBankAccountNo.OptionsColumn.ReadOnly = True
        Me.gccCoBankAccountNo.Visible = True
        Me.gccCoBankAccountNo.Width = 94
        '
        'gccSPayFlag
        '
        Me.gccSPayFlag.Caption = "PayFlag"
        Me.gccSPayFlag.FieldName = "PayFlag"
        Me.gccSPayFlag.MinWidth = 25
        Me.gccSPayFlag.Name = "gccSPayFlag"
        Me.gccSPayFlag.Width = 94
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnCommAdj)
        Me.PanelControl1.Controls.Add(Me.dtpPayDate)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.btnExcel)
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 621)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1275, 79)
        Me.PanelControl1.TabIndex = 21
        '
        'btnCommAdj
        '
        Me.btnCommAdj.Appearance.Options.UseTextOptions = True
        Me.btnCommAdj.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnCommAdj.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCommAdj.ImageOptions.Image = My.Resources.Resources.CashPlacementEdit
        Me.btnCommAdj.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnCommAdj.Location = New System.Drawing.Point(943, 2)
        Me.btnCommAdj.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCommAdj.Name = "btnCommAdj"
        Me.btnCommAdj.Size = New System.Drawing.Size(110, 75)
        Me.btnCommAdj.TabIndex = 51
        Me.btnCommAdj.Text = "Comm Adjustment"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(39, 27)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl3.TabIndex = 49
        Me.LabelControl3.Text = "Payment Date:"
        '
        'btnExcel
        '
        Me.btnExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExcel.ImageOptions.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnExcel.Location = New System.Drawing.Point(1053, 2)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(110, 75)
        Me.btnExcel.TabIndex = 10
        Me.btnExcel.Text = "Excel"
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnSave.Location = New System.Drawing.Point(1163, 2)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(110, 75)
        ToolTipTitleItem21.Text = "Save"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Click to Save Amount Paid to Agent"
        SuperToolTip13.Items.Add(ToolTipTitleItem21)
        SuperToolTip13.Items.Add(ToolTipItem21)
        Me.BtnSave.SuperTip = SuperToolTip13
        Me.BtnSave.TabIndex = 8
        Me.BtnSave.Text = "Save"
        '
        'gcEnquiry
        '
        Me.gcEnquiry.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.gcEnquiry.Controls.Add(Me.LabelControl6)
        Me.gcEnquiry.Controls.Add(Me.rdgBusinessType)
        Me.gcEnquiry.Controls.Add(Me.LabelControl5)
        Me.gcEnquiry.Controls.Add(Me.cmbComAssetClass)
        Me.gcEnquiry.Controls.Add(Me.chkAll)
        Me.gcEnquiry.Controls.Add(Me.btnList)
        Me.gcEnquiry.Controls.Add(Me.CmbAgentCode)
        Me.gcEnquiry.Controls.Add(Me.LabelControl1)
        Me.gcEnquiry.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcEnquiry.Location = New System.Drawing.Point(0, 0)
        Me.gcEnquiry.Name = "gcEnquiry"
        Me.gcEnquiry.Size = New System.Drawing.Size(1275, 169)
        Me.gcEnquiry.TabIndex = 18
        Me.gcEnquiry.Text = "Filter Informations"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(27, 105)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(86, 16)
        Me.LabelControl6.TabIndex = 53
        Me.LabelControl6.Text = "Business Type:"
        '
        'rdgBusinessType
        '
        Me.rdgBusinessType.Location = New System.Drawing.Point(152, 95)
        Me.rdgBusinessType.Name = "rdgBusinessType"
        Me.rdgBusinessType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("-1", "All"), New DevExpress.XtraEditors.Controls.RadioGroupItem("0", "Internal"), New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "External")})
        Me.rdgBusinessType.Size = New System.Drawing.Size(301, 35)
        Me.rdgBusinessType.TabIndex = 52
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(25, 69)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(111, 16)
        Me.LabelControl5.TabIndex = 51
        Me.LabelControl5.Text = "Comm Asset Class:"
        '
        'chkAll
        '
        Me.chkAll.Location = New System.Drawing.Point(25, 136)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Properties.Caption = "Select All"
        Me.chkAll.Size = New System.Drawing.Size(263, 21)
        Me.chkAll.TabIndex = 49
        '
        'btnList
        '
        Me.btnList.ImageOptions.Image = My.Resources.Resources.List
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnList.Location = New System.Drawing.Point(489, 59)
        Me.btnList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem23.Text = "List Agent Account Commission"
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = "Click to list Agent Commission Amount Earned and Paid"
        SuperToolTip14.Items.Add(ToolTipTitleItem23)
        SuperToolTip14.Items.Add(ToolTipItem23)
        Me.btnList.SuperTip = SuperToolTip14
        Me.btnList.TabIndex = 5
        Me.btnList.Text = "List"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(25, 43)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl1.TabIndex = 14
        Me.LabelControl1.Text = "Agent Code:"
        '
        'xtpAgentListing
        '
        Me.xtpAgentListing.Controls.Add(Me.grpAgentPmtTran)
        Me.xtpAgentListing.Controls.Add(Me.PanelControl2)
        Me.xtpAgentListing.Controls.Add(Me.GroupControl1)
        Me.xtpAgentListing.Name = "xtpAgentListing"
        Me.xtpAgentListing.Size = New System.Drawing.Size(1275, 700)
        Me.xtpAgentListing.Text = "Payment Listing | Reversal"
        '
        'grpAgentPmtTran
        '
        Me.grpAgentPmtTran.Controls.Add(Me.gcPmtTran)
        Me.grpAgentPmtTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAgentPmtTran.Location = New System.Drawing.Point(0, 133)
        Me.grpAgentPmtTran.Name = "grpAgentPmtTran"
        Me.grpAgentPmtTran.Size = New System.Drawing.Size(1275, 487)
        Me.grpAgentPmtTran.TabIndex = 52
        Me.grpAgentPmtTran.Text = "Agent Payment Transactions"
        '
        'gcPmtTran
        '
        Me.gcPmtTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPmtTran.Location = New System.Drawing.Point(2, 28)
        Me.gcPmtTran.MainView = Me.gvPmtTran
        Me.gcPmtTran.Name = "gcPmtTran"
        Me.gcPmtTran.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.gcPmtTran.Size = New System.Drawing.Size(1271, 457)
        Me.gcPmtTran.TabIndex = 5
        Me.gcPmtTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPmtTran})
        '
        'gvPmtTran
        '
        Me.gvPmtTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccTranID, Me.gccAgentCode, Me.gccAgentName, Me.CloseDate, Me.gccCurrency, Me.gccAmount, Me.gccTaxRate, Me.gccTaxAmount, Me.gccNetAmount, Me.gccPaymentDate, Me.gccBankAccNo, Me.gccVoucherNo, Me.gccCoBankAccNo, Me.gccPaymentRef})
        GridFormatRule5.ApplyToRow = True
        GridFormatRule5.Column = Me.gccSelect
        GridFormatRule5.Description = Nothing
        GridFormatRule5.Name = "Format0"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = True
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.gccAmount
        GridFormatRule6.ColumnApplyTo = Me.gccAmount
        GridFormatRule6.Description = Nothing
        GridFormatRule6.Name = "Format1"
        FormatConditionRuleValue6.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue6.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue6.Value1 = 0.0R
        GridFormatRule6.Rule = FormatConditionRuleValue6
        Me.gvPmtTran.FormatRules.Add(GridFormatRule5)
        Me.gvPmtTran.FormatRules.Add(GridFormatRule6)
        Me.gvPmtTran.GridControl = Me.gcPmtTran
        Me.gvPmtTran.GroupCount = 1
        Me.gvPmtTran.Name = "gvPmtTran"
        Me.gvPmtTran.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvPmtTran.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvPmtTran.OptionsSelection.MultiSelect = True
        Me.gvPmtTran.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvPmtTran.OptionsView.ShowFooter = True
        Me.gvPmtTran.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccCurrency, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccTranID
        '
        Me.gccTranID.Caption = "Tran ID"
        Me.gccTranID.FieldName = "qTranID"
        Me.gccTranID.MinWidth = 25
        Me.gccTranID.Name = "gccTranID"
        Me.gccTranID.OptionsColumn.AllowEdit = False
        Me.gccTranID.OptionsColumn.ReadOnly = True
        Me.gccTranID.Visible = True
        Me.gccTranID.VisibleIndex = 1
        Me.gccTranID.Width = 94
        '
        'gccAgentCode
        '
        Me.gccAgentCode.Caption = "Agent Code"
        Me.gccAgentCode.FieldName = "qAgentCode"
        Me.gccAgentCode.MinWidth = 25
        Me.gccAgentCode.Name = "gccAgentCode"
        Me.gccAgentCode.OptionsColumn.AllowEdit = False
        Me.gccAgentCode.OptionsColumn.ReadOnly = True
        Me.gccAgentCode.Visible = True
        Me.gccAgentCode.VisibleIndex = 2
        Me.gccAgentCode.Width = 94
        '
        'gccAgentName
        '
        Me.gccAgentName.Caption = "Agent Name"
        Me.gccAgentName.FieldName = "AgentName"
        Me.gccAgentName.MinWidth = 25
        Me.gccAgentName.Name = "gccAgentName"
        Me.gccAgentName.OptionsColumn.AllowEdit = False
        Me.gccAgentName.OptionsColumn.ReadOnly = True
        Me.gccAgentName.Visible = True
        Me.gccAgentName.VisibleIndex = 3
        Me.gccAgentName.Width = 94
        '
        'CloseDate
        '
        Me.CloseDate.Caption = "Close Date"
        Me.CloseDate.FieldName = "CloseDate"
        Me.CloseDate.MinWidth = 25
        Me.CloseDate.Name = "CloseDate"
        Me.CloseDate.OptionsColumn.AllowEdit = False
        Me.CloseDate.OptionsColumn.ReadOnly = True
        Me.CloseDate.Width = 94
        '
        'gccCurrency
        '
        Me.gccCurrency.Caption = "Currency"
        Me.gccCurrency.FieldName = "Currency"
        Me.gccCurrency.MinWidth = 25
        Me.gccCurrency.Name = "gccCurrency"
        Me.gccCurrency.OptionsColumn.AllowEdit = False
        Me.gccCurrency.OptionsColumn.ReadOnly = True
        Me.gccCurrency.Visible = True
        Me.gccCurrency.VisibleIndex = 3
        Me.gccCurrency.Width = 94
        '
        'gccTaxRate
        '
        Me.gccTaxRate.Caption = "WHT Tax Rate"
        Me.gccTaxRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccTaxRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTaxRate.FieldName = "TaxRate"
        Me.gccTaxRate.MinWidth = 25
        Me.gccTaxRate.Name = "gccTaxRate"
        Me.gccTaxRate.OptionsColumn.AllowEdit = False
        Me.gccTaxRate.OptionsColumn.ReadOnly = True
        Me.gccTaxRate.Visible = True
        Me.gccTaxRate.VisibleIndex = 5
        Me.gccTaxRate.Width = 94
        '
        'gccTaxAmount
        '
        Me.gccTaxAmount.Caption = "Withholding Tax"
        Me.gccTaxAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTaxAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTaxAmount.FieldName = "Tax"
        Me.gccTaxAmount.MinWidth = 25
        Me.gccTaxAmount.Name = "gccTaxAmount"
        Me.gccTaxAmount.OptionsColumn.AllowEdit = False
        Me.gccTaxAmount.OptionsColumn.ReadOnly = True
        Me.gccTaxAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Selection, "Tax", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccTaxAmount.Visible = True
        Me.gccTaxAmount.VisibleIndex = 6
        Me.gccTaxAmount.Width = 94
        '
        'gccNetAmount
        '
        Me.gccNetAmount.Caption = "Net Amount"
        Me.gccNetAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNetAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNetAmount.FieldName = "NetAmount"
        Me.gccNetAmount.MinWidth = 25
        Me.gccNetAmount.Name = "gccNetAmount"
        Me.gccNetAmount.OptionsColumn.AllowEdit = False
        Me.gccNetAmount.OptionsColumn.ReadOnly = True
        Me.gccNetAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Selection, "NetAmount", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccNetAmount.Visible = True
        Me.gccNetAmount.VisibleIndex = 7
        Me.gccNetAmount.Width = 94
        '
        'gccPaymentDate
        '
        Me.gccPaymentDate.Caption = "Payment Date"
        Me.gccPaymentDate.FieldName = "PaymentDate"
        Me.gccPaymentDate.MinWidth = 25
        Me.gccPaymentDate.Name = "gccPaymentDate"
        Me.gccPaymentDate.OptionsColumn.AllowEdit = False
        Me.gccPaymentDate.OptionsColumn.ReadOnly = True
        Me.gccPaymentDate.Visible = True
        Me.gccPaymentDate.VisibleIndex = 8
        Me.gccPaymentDate.Width = 94
        '
        'gccBankAccNo
        '
        Me.gccBankAccNo.Caption = "Bank Account No."
        Me.gccBankAccNo.FieldName = "qBankAccount"
        Me.gccBankAccNo.MinWidth = 25
        Me.gccBankAccNo.Name = "gccBankAccNo"
        Me.gccBankAccNo.OptionsColumn.AllowEdit = False
        Me.gccBankAccNo.OptionsColumn.ReadOnly = True
        Me.gccBankAccNo.Width = 94
        '
        'gccVoucherNo
        '
        Me.gccVoucherNo.Caption = "Invoice No"
        Me.gccVoucherNo.FieldName = "VoucherNo"
        Me.gccVoucherNo.MinWidth = 25
        Me.gccVoucherNo.Name = "gccVoucherNo"
        Me.gccVoucherNo.OptionsColumn.AllowEdit = False
        Me.gccVoucherNo.OptionsColumn.ReadOnly = True
        Me.gccVoucherNo.Visible = True
        Me.gccVoucherNo.VisibleIndex = 9
        Me.gccVoucherNo.Width = 94
        '
        'gccCoBankAccNo
        '
        Me.gccCoBankAccNo.Caption = "Payment via Bank Account"
        Me.gccCoBankAccNo.FieldName = "CoBankAccount"
        Me.gccCoBankAccNo.MinWidth = 25
        Me.gccCoBankAccNo.Name = "gccCoBankAccNo"
        Me.gccCoBankAccNo.Visible = True
        Me.gccCoBankAccNo.VisibleIndex = 10
        Me.gccCoBankAccNo.Width = 94
        '
        'gccPaymentRef
        '
        Me.gccPaymentRef.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccPaymentRef.AppearanceCell.Options.UseBackColor = True
        Me.gccPaymentRef.Caption = "Payment Reference"
        Me.gccPaymentRef.FieldName = "PaymentRef"
        Me.gccPaymentRef.MinWidth = 25
        Me.gccPaymentRef.Name = "gccPaymentRef"
        Me.gccPaymentRef.Visible = True
        Me.gccPaymentRef.VisibleIndex = 11
        Me.gccPaymentRef.Width = 94
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnReport)
        Me.PanelControl2.Controls.Add(Me.btnEExcel)
        Me.PanelControl2.Controls.Add(Me.btnEUpdate)
        Me.PanelControl2.Controls.Add(Me.dtpERevDate)
        Me.PanelControl2.Controls.Add(Me.btnERev)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 620)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1275, 80)
        Me.PanelControl2.TabIndex = 54
        '
        'btnReport
        '
        Me.btnReport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReport.ImageOptions.Image = My.Resources.Resources.Fendaren_Crystal_Report
        Me.btnReport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnReport.Location = New System.Drawing.Point(833, 2)
        Me.btnReport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(110, 76)
        Me.btnReport.TabIndex = 52
        Me.btnReport.Text = "Payment Report"
        '
        'btnEExcel
        '
        Me.btnEExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEExcel.ImageOptions.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnEExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnEExcel.Location = New System.Drawing.Point(943, 2)
        Me.btnEExcel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnEExcel.Name = "btnEExcel"
        Me.btnEExcel.Size = New System.Drawing.Size(110, 76)
        Me.btnEExcel.TabIndex = 51
        Me.btnEExcel.Text = "Excel"
        '
        'btnEUpdate
        '
        Me.btnEUpdate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEUpdate.ImageOptions.Image = CType(resources.GetObject("btnEUpdate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEUpdate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnEUpdate.Location = New System.Drawing.Point(1053, 2)
        Me.btnEUpdate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnEUpdate.Name = "btnEUpdate"
        Me.btnEUpdate.Size = New System.Drawing.Size(110, 76)
        ToolTipTitleItem25.Text = "Update"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Click to Update Payment Reference"
        SuperToolTip15.Items.Add(ToolTipTitleItem25)
        SuperToolTip15.Items.Add(ToolTipItem25)
        Me.btnEUpdate.SuperTip = SuperToolTip15
        Me.btnEUpdate.TabIndex = 7
        Me.btnEUpdate.Text = "Update"
        '
        'dtpERevDate
        '
        Me.dtpERevDate.EditValue = Nothing
        Me.dtpERevDate.EnterMoveNextControl = True
        Me.dtpERevDate.Location = New System.Drawing.Point(138, 17)
        Me.dtpERevDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpERevDate.Name = "dtpERevDate"
        Me.dtpERevDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpERevDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpERevDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpERevDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpERevDate.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem26.Text = "Payment Reversal Date"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = "Please Select Payment Reversal Date"
        SuperToolTip16.Items.Add(ToolTipTitleItem26)
        SuperToolTip16.Items.Add(ToolTipItem26)
        Me.dtpERevDate.SuperTip = SuperToolTip16
        Me.dtpERevDate.TabIndex = 6
        '
        'btnERev
        '
        Me.btnERev.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnERev.ImageOptions.Image = CType(resources.GetObject("btnERev.ImageOptions.Image"), System.Drawing.Image)
        Me.btnERev.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnERev.Location = New System.Drawing.Point(1163, 2)
        Me.btnERev.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnERev.Name = "btnERev"
        Me.btnERev.Size = New System.Drawing.Size(110, 76)
        ToolTipTitleItem27.Text = "Reverse"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = "Click to Reverse Agent Payment Transactions"
        SuperToolTip17.Items.Add(ToolTipTitleItem27)
        SuperToolTip17.Items.Add(ToolTipItem27)
        Me.btnERev.SuperTip = SuperToolTip17
        Me.btnERev.TabIndex = 8
        Me.btnERev.Text = "Reverse"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(25, 20)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl2.TabIndex = 49
        Me.LabelControl2.Text = "Reversal Date:"
        '
        'GroupControl1
        '
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.GroupControl1.Controls.Add(Me.dtpEPaymentDate)
        Me.GroupControl1.Controls.Add(Me.BtnEList)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.cmbEAgentCode)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1275, 133)
        Me.GroupControl1.TabIndex = 53
        Me.GroupControl1.Text = "Filter Informations"
        '
        'dtpEPaymentDate
        '
        Me.dtpEPaymentDate.EditValue = Nothing
        Me.dtpEPaymentDate.EnterMoveNextControl = True
        Me.dtpEPaymentDate.Location = New System.Drawing.Point(152, 66)
        Me.dtpEPaymentDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpEPaymentDate.Name = "dtpEPaymentDate"
        Me.dtpEPaymentDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEPaymentDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEPaymentDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEPaymentDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEPaymentDate.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem29.Text = "Payment Date"
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = "Please Select Payment Date"
        SuperToolTip19.Items.Add(ToolTipTitleItem29)
        SuperToolTip19.Items.Add(ToolTipItem29)
        Me.dtpEPaymentDate.SuperTip = SuperToolTip19
        Me.dtpEPaymentDate.TabIndex = 48
        '
        'BtnEList
        '
        Me.BtnEList.ImageOptions.Image = My.Resources.Resources.List
        Me.BtnEList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnEList.Location = New System.Drawing.Point(350, 31)
        Me.BtnEList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnEList.Name = "BtnEList"
        Me.BtnEList.Size = New System.Drawing.Size(110, 73)
        ToolTipTitleItem28.Text = "List Agent Account Commission"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "Click to list Agent Commission Amount Earned and Paid"
        SuperToolTip18.Items.Add(ToolTipTitleItem28)
        SuperToolTip18.Items.Add(ToolTipItem28)
        Me.BtnEList.SuperTip = SuperToolTip18
        Me.BtnEList.TabIndex = 3
        Me.BtnEList.Text = "List"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(25, 69)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl4.TabIndex = 47
        Me.LabelControl4.Text = "Payment Date (>=):"
        '
        'cmbEAgentCode
        '
        Me.cmbEAgentCode.Location = New System.Drawing.Point(152, 40)
        Me.cmbEAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbEAgentCode.Name = "cmbEAgentCode"
        Me.cmbEAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbEAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbEAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbEAgentCode.Properties.DropDownRows = 8
        Me.cmbEAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbEAgentCode.Properties.HotTrackItems = False
        Me.cmbEAgentCode.Properties.NullText = ""
        Me.cmbEAgentCode.Properties.PopupWidth = 408
        Me.cmbEAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbEAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbEAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbEAgentCode.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem30.Text = "Agent Code"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "Please Select Agent Code"
        SuperToolTip20.Items.Add(ToolTipTitleItem30)
        SuperToolTip20.Items.Add(ToolTipItem30)
        Me.cmbEAgentCode.SuperTip = SuperToolTip20
        Me.cmbEAgentCode.TabIndex = 1
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpList.SetValidationRule(Me.cmbEAgentCode, ConditionValidationRule7)
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(25, 43)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl7.TabIndex = 14
        Me.LabelControl7.Text = "Agent Code:"
        '
        'UcRAGAgentPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.xtcAgentPayment)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "UcRAGAgentPayment"
        Me.Size = New System.Drawing.Size(1277, 795)
        CType(Me.chkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpPmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbComAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtcAgentPayment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcAgentPayment.ResumeLayout(False)
        Me.xtpAgentPayment.ResumeLayout(False)
        CType(Me.grpAgentComm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAgentComm.ResumeLayout(False)
        CType(Me.gcAgentCommSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bgvSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.gcEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcEnquiry.ResumeLayout(False)
        Me.gcEnquiry.PerformLayout()
        CType(Me.rdgBusinessType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpAgentListing.ResumeLayout(False)
        CType(Me.grpAgentPmtTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAgentPmtTran.ResumeLayout(False)
        CType(Me.gcPmtTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPmtTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dtpERevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpERevDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.dtpEPaymentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEPaymentDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
