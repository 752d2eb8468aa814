Partial Class UcRPCorpEvtSplit
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPCorpEvtSplit))
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dvpCorpEvt = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.cmbTrnCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpTranDate = New DevExpress.XtraEditors.DateEdit()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.xtbCorpEvtSplit = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpBatchMode = New DevExpress.XtraTab.XtraTabPage()
        Me.grpBatchSplitDetails = New DevExpress.XtraEditors.GroupControl()
        Me.gcBSplitTran = New DevExpress.XtraGrid.GridControl()
        Me.gvBSplitTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccBEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBSplitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbBCPCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccBContractNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtBCN = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccBUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtBNoN2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccBGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBSCDivTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBSCDivTE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBSCTaxAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBSCOthCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBSCIncPur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtBF12 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.lblBatchAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpBatchAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.dtpBatchRevDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblBatchRevDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnBatchClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBatchSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.grpBatchFilter = New DevExpress.XtraEditors.GroupControl()
        Me.lblBatchNote = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBatchStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbBatchFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblBatchFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblBatchStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.grpBatchCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.dtpBatchStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblBatchStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnBatchSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbBatchTrnCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblBatchEventType = New DevExpress.XtraEditors.LabelControl()
        Me.lblBatchEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpBatchEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.xtpSingleMode = New DevExpress.XtraTab.XtraTabPage()
        Me.sccGrid = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpTranDetails = New DevExpress.XtraEditors.GroupControl()
        Me.gcOriTran = New DevExpress.XtraGrid.GridControl()
        Me.gvOriTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccContractNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpSelTran = New DevExpress.XtraEditors.GroupControl()
        Me.gcSplitTran = New DevExpress.XtraGrid.GridControl()
        Me.gvSplitTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccSplitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbCPCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccSContractNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtCN = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccSUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtSN2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccSGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCDivTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCDivTE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCTaxAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCOthCharges = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCIncPur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtSF12 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblSelection = New DevExpress.XtraEditors.LabelControl()
        Me.grpCriteria = New DevExpress.XtraEditors.GroupControl()
        Me.rgEditType = New DevExpress.XtraEditors.RadioGroup()
        Me.lblEditType = New DevExpress.XtraEditors.LabelControl()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.lblEventType = New DevExpress.XtraEditors.LabelControl()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.mnRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.dtpRevDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblRevDate = New DevExpress.XtraEditors.LabelControl()
        Me.dvpBatchCorpEvt = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.chkSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCorpEvt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTranDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTranDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtbCorpEvtSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtbCorpEvtSplit.SuspendLayout()
        Me.xtpBatchMode.SuspendLayout()
        CType(Me.grpBatchSplitDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBatchSplitDetails.SuspendLayout()
        CType(Me.gcBSplitTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBSplitTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBCPCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBCN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBNoN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBF12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.dtpBatchAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBatchAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.dtpBatchRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBatchRevDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.grpBatchFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBatchFilter.SuspendLayout()
        CType(Me.cmbBatchStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBatchFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBatchCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBatchCriteria.SuspendLayout()
        CType(Me.dtpBatchStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBatchStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBatchTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBatchEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpBatchEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpSingleMode.SuspendLayout()
        CType(Me.sccGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sccGrid.SuspendLayout()
        CType(Me.grpTranDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTranDetails.SuspendLayout()
        CType(Me.gcOriTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvOriTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSelTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSelTran.SuspendLayout()
        CType(Me.gcSplitTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSplitTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCPCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSF12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpCriteria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCriteria.SuspendLayout()
        CType(Me.rgEditType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.mnRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRevDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBatchCorpEvt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccUFV
        '
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UFV"
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.OptionsColumn.AllowEdit = False
        Me.gccUFV.OptionsColumn.ReadOnly = True
        Me.gccUFV.Visible = True
        Me.gccUFV.VisibleIndex = 8
        '
        'gccSCGrossProceed
        '
        Me.gccSCGrossProceed.Caption = "gccSCGrossProceed"
        Me.gccSCGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCGrossProceed.FieldName = "SCGrossProceed"
        Me.gccSCGrossProceed.Name = "gccSCGrossProceed"
        Me.gccSCGrossProceed.OptionsColumn.AllowEdit = False
        Me.gccSCGrossProceed.OptionsColumn.ReadOnly = True
        Me.gccSCGrossProceed.Visible = True
        Me.gccSCGrossProceed.VisibleIndex = 9
        '
        'gccSCNetProceed
        '
        Me.gccSCNetProceed.Caption = "gccSCNetProceed"
        Me.gccSCNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCNetProceed.FieldName = "SCNetProceed"
        Me.gccSCNetProceed.Name = "gccSCNetProceed"
        Me.gccSCNetProceed.OptionsColumn.AllowEdit = False
        Me.gccSCNetProceed.OptionsColumn.ReadOnly = True
        Me.gccSCNetProceed.Visible = True
        Me.gccSCNetProceed.VisibleIndex = 10
        '
        'gccSelect
        '
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.ColumnEdit = Me.chkSelect
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MaxWidth = 25
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.VisibleIndex = 0
        Me.gccSelect.Width = 25
        '
        'chkSelect
        '
        Me.chkSelect.AutoHeight = False
        Me.chkSelect.Name = "chkSelect"
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'cmbTrnCode
        '
        Me.cmbTrnCode.Location = New System.Drawing.Point(141, 76)
        Me.cmbTrnCode.Name = "cmbTrnCode"
        Me.cmbTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTrnCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbTrnCode.Properties.DropDownRows = 8
        Me.cmbTrnCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbTrnCode.Properties.HotTrackItems = False
        Me.cmbTrnCode.Properties.NullText = ""
        Me.cmbTrnCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbTrnCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbTrnCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbTrnCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbTrnCode.TabIndex = 3
        '
        'dvpCorpEvt
        '
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCorpEvt.SetValidationRule(Me.cmbTrnCode, ConditionValidationRule1)
        '
        'dtpTranDate
        '
        Me.dtpTranDate.EditValue = Nothing
        Me.dtpTranDate.Location = New System.Drawing.Point(141, 54)
        Me.dtpTranDate.Name = "dtpTranDate"
        Me.dtpTranDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTranDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTranDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTranDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTranDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpTranDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpTranDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpTranDate.TabIndex = 2
        '
        'dvpCorpEvt
        '
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCorpEvt.SetValidationRule(Me.dtpTranDate, ConditionValidationRule2)
        '
        'GridView2
        '
        Me.GridView2.Name = "GridView2"
        '
        'GridView3
        '
        Me.GridView3.Name = "GridView3"
        '
        'xtbCorpEvtSplit
        '
        Me.xtbCorpEvtSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtbCorpEvtSplit.Location = New System.Drawing.Point(0, 0)
        Me.xtbCorpEvtSplit.Name = "xtbCorpEvtSplit"
        Me.xtbCorpEvtSplit.SelectedTabPage = Me.xtpBatchMode
        Me.xtbCorpEvtSplit.Size = New System.Drawing.Size(1015, 638)
        Me.xtbCorpEvtSplit.TabIndex = 34
        Me.xtbCorpEvtSplit.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpSingleMode, Me.xtpBatchMode})
        '
        'xtpBatchMode
        '
        Me.xtpBatchMode.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.xtpBatchMode.Appearance.Header.Options.UseFont = True
        Me.xtpBatchMode.Controls.Add(Me.grpBatchSplitDetails)
        Me.xtpBatchMode.Controls.Add(Me.PanelControl5)
        Me.xtpBatchMode.Controls.Add(Me.PanelControl3)
        Me.xtpBatchMode.Image = CType(resources.GetObject("xtpBatchMode.Image"), System.Drawing.Image)
        Me.xtpBatchMode.Name = "xtpBatchMode"
        Me.xtpBatchMode.Size = New System.Drawing.Size(1009, 607)
        Me.xtpBatchMode.Text = "xtpBatchMode"
        '
        'grpBatchSplitDetails
        '
        Me.grpBatchSplitDetails.Controls.Add(Me.gcBSplitTran)
        Me.grpBatchSplitDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBatchSplitDetails.Location = New System.Drawing.Point(0, 125)
        Me.grpBatchSplitDetails.Name = "grpBatchSplitDetails"
        Me.grpBatchSplitDetails.Size = New System.Drawing.Size(1009, 392)
        Me.grpBatchSplitDetails.TabIndex = 7
        Me.grpBatchSplitDetails.Text = "grpBatchSplitDetails"
        '
        'gcBSplitTran
        '
        Me.gcBSplitTran.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.RelationName = "Level1"
        Me.gcBSplitTran.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gcBSplitTran.Location = New System.Drawing.Point(2, 20)
        Me.gcBSplitTran.MainView = Me.gvBSplitTran
        Me.gcBSplitTran.Name = "gcBSplitTran"
        Me.gcBSplitTran.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtBNoN2, Me.txtBF12, Me.cmbBCPCode, Me.txtBCN})
        Me.gcBSplitTran.Size = New System.Drawing.Size(1005, 370)
        Me.gcBSplitTran.TabIndex = 8
        Me.gcBSplitTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBSplitTran})
        '
        'gvBSplitTran
        '
        Me.gvBSplitTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccBEventID, Me.gccBFundCode, Me.gccBStockCode, Me.gccBStockName, Me.gccBTradeDate, Me.gccBAccDate, Me.gccBSplitType, Me.gccBStatus, Me.gccBCPCode, Me.gccBContractNote, Me.gccBUFV, Me.gccBCostSC, Me.gccBGrossProceed, Me.gccBNetProceed, Me.gccBSCDivTax, Me.gccBSCDivTE, Me.gccBSCTaxAmt, Me.gccBSCOthCharges, Me.gccBSCIncPur, Me.gccBExchgRate})
        Me.gvBSplitTran.GridControl = Me.gcBSplitTran
        Me.gvBSplitTran.GroupCount = 1
        Me.gvBSplitTran.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UFV", Me.gccBUFV, "{0:#,##0.00;(#,##0.00);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CostSC", Me.gccBCostSC, "{0:#,##0.00;(#,##0.00);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCGrossProceed", Me.gccBGrossProceed, "{0:#,##0.00;(#,##0.00);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCNetProceed", Me.gccBNetProceed, "{0:#,##0.00;(#,##0.00);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCTaxDiv", Me.gccBSCDivTax, "{0:#,##0.00;(#,##0.00);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCTEDiv", Me.gccBSCDivTE, "{0:#,##0.00;(#,##0.00);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCTaxAmt", Me.gccBSCTaxAmt, "{0:#,##0.00;(#,##0.00);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCOthCharges", Me.gccBSCOthCharges, "{0:#,##0.00;(#,##0.00);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCIncPur", Me.gccBSCIncPur, "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gvBSplitTran.Name = "gvBSplitTran"
        Me.gvBSplitTran.OptionsCustomization.AllowFilter = False
        Me.gvBSplitTran.OptionsCustomization.AllowGroup = False
        Me.gvBSplitTran.OptionsCustomization.AllowSort = False
        Me.gvBSplitTran.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.gvBSplitTran.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvBSplitTran.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvBSplitTran.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccBEventID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccBEventID
        '
        Me.gccBEventID.Caption = "gccBEventID"
        Me.gccBEventID.FieldName = "EventID"
        Me.gccBEventID.Name = "gccBEventID"
        Me.gccBEventID.OptionsColumn.AllowEdit = False
        Me.gccBEventID.OptionsColumn.ReadOnly = True
        Me.gccBEventID.Visible = True
        Me.gccBEventID.VisibleIndex = 0
        '
        'gccBFundCode
        '
        Me.gccBFundCode.Caption = "gccBFundCode"
        Me.gccBFundCode.FieldName = "qFundCode"
        Me.gccBFundCode.Name = "gccBFundCode"
        Me.gccBFundCode.OptionsColumn.AllowEdit = False
        Me.gccBFundCode.OptionsColumn.ReadOnly = True
        Me.gccBFundCode.Visible = True
        Me.gccBFundCode.VisibleIndex = 0
        '
        'gccBStockCode
        '
        Me.gccBStockCode.Caption = "gccBStockCode"
        Me.gccBStockCode.FieldName = "qStockCode"
        Me.gccBStockCode.Name = "gccBStockCode"
        Me.gccBStockCode.OptionsColumn.AllowEdit = False
        Me.gccBStockCode.OptionsColumn.ReadOnly = True
        Me.gccBStockCode.Visible = True
        Me.gccBStockCode.VisibleIndex = 1
        '
        'gccBStockName
        '
        Me.gccBStockName.Caption = "gccBStockName"
        Me.gccBStockName.FieldName = "StockName"
        Me.gccBStockName.Name = "gccBStockName"
        Me.gccBStockName.OptionsColumn.AllowEdit = False
        Me.gccBStockName.OptionsColumn.ReadOnly = True
        Me.gccBStockName.Visible = True
        Me.gccBStockName.VisibleIndex = 2
        '
        'gccBTradeDate
        '
        Me.gccBTradeDate.Caption = "gccBTradeDate"
        Me.gccBTradeDate.FieldName = "TradeDate"
        Me.gccBTradeDate.Name = "gccBTradeDate"
        Me.gccBTradeDate.OptionsColumn.AllowEdit = False
        Me.gccBTradeDate.OptionsColumn.ReadOnly = True
        Me.gccBTradeDate.Visible = True
        Me.gccBTradeDate.VisibleIndex = 3
        '
        'gccBAccDate
        '
        Me.gccBAccDate.Caption = "gccBAccDate"
        Me.gccBAccDate.FieldName = "AccDate"
        Me.gccBAccDate.Name = "gccBAccDate"
        Me.gccBAccDate.OptionsColumn.AllowEdit = False
        Me.gccBAccDate.OptionsColumn.ReadOnly = True
        Me.gccBAccDate.Visible = True
        Me.gccBAccDate.VisibleIndex = 4
        '
        'gccBSplitType
        '
        Me.gccBSplitType.Caption = "gccBSplitType"
        Me.gccBSplitType.FieldName = "SplitType"
        Me.gccBSplitType.Name = "gccBSplitType"
        Me.gccBSplitType.OptionsColumn.AllowEdit = False
        Me.gccBSplitType.OptionsColumn.ReadOnly = True
        Me.gccBSplitType.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SplitType", "Total")})
        '
        'gccBStatus
        '
        Me.gccBStatus.Caption = "gccBStatus"
        Me.gccBStatus.FieldName = "Status"
        Me.gccBStatus.Name = "gccBStatus"
        Me.gccBStatus.OptionsColumn.AllowEdit = False
        Me.gccBStatus.OptionsColumn.ReadOnly = True
        Me.gccBStatus.Visible = True
        Me.gccBStatus.VisibleIndex = 5
        '
        'gccBCPCode
        '
        Me.gccBCPCode.Caption = "gccBCPCode"
        Me.gccBCPCode.ColumnEdit = Me.cmbBCPCode
        Me.gccBCPCode.FieldName = "qCPCode"
        Me.gccBCPCode.Name = "gccBCPCode"
        Me.gccBCPCode.Visible = True
        Me.gccBCPCode.VisibleIndex = 6
        '
        'cmbBCPCode
        '
        Me.cmbBCPCode.AutoHeight = False
        Me.cmbBCPCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBCPCode.Name = "cmbBCPCode"
        Me.cmbBCPCode.NullText = ""
        '
        'gccBContractNote
        '
        Me.gccBContractNote.Caption = "gccBContractNote"
        Me.gccBContractNote.ColumnEdit = Me.txtBCN
        Me.gccBContractNote.FieldName = "ContractNote"
        Me.gccBContractNote.Name = "gccBContractNote"
        Me.gccBContractNote.Visible = True
        Me.gccBContractNote.VisibleIndex = 7
        '
        'txtBCN
        '
        Me.txtBCN.AutoHeight = False
        Me.txtBCN.Name = "txtBCN"
        '
        'gccBUFV
        '
        Me.gccBUFV.Caption = "gccBUFV"
        Me.gccBUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBUFV.FieldName = "UFV"
        Me.gccBUFV.Name = "gccBUFV"
        Me.gccBUFV.Visible = True
        Me.gccBUFV.VisibleIndex = 8
        '
        'gccBCostSC
        '
        Me.gccBCostSC.Caption = "gccBCostSC"
        Me.gccBCostSC.ColumnEdit = Me.txtBNoN2
        Me.gccBCostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBCostSC.FieldName = "CostSC"
        Me.gccBCostSC.Name = "gccBCostSC"
        Me.gccBCostSC.Visible = True
        Me.gccBCostSC.VisibleIndex = 9
        '
        'txtBNoN2
        '
        Me.txtBNoN2.AutoHeight = False
        Me.txtBNoN2.Mask.EditMask = "n2"
        Me.txtBNoN2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBNoN2.Name = "txtBNoN2"
        '
        'gccBGrossProceed
        '
        Me.gccBGrossProceed.Caption = "gccBGrossProceed"
        Me.gccBGrossProceed.ColumnEdit = Me.txtBNoN2
        Me.gccBGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBGrossProceed.FieldName = "SCGrossProceed"
        Me.gccBGrossProceed.Name = "gccBGrossProceed"
        Me.gccBGrossProceed.Visible = True
        Me.gccBGrossProceed.VisibleIndex = 10
        '
        'gccBNetProceed
        '
        Me.gccBNetProceed.Caption = "gccBNetProceed"
        Me.gccBNetProceed.ColumnEdit = Me.txtBNoN2
        Me.gccBNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBNetProceed.FieldName = "SCNetProceed"
        Me.gccBNetProceed.Name = "gccBNetProceed"
        Me.gccBNetProceed.Visible = True
        Me.gccBNetProceed.VisibleIndex = 11
        '
        'gccBSCDivTax
        '
        Me.gccBSCDivTax.Caption = "gccBSCDivTax"
        Me.gccBSCDivTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBSCDivTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBSCDivTax.FieldName = "SCTaxDiv"
        Me.gccBSCDivTax.Name = "gccBSCDivTax"
        Me.gccBSCDivTax.OptionsColumn.AllowEdit = False
        Me.gccBSCDivTax.OptionsColumn.ReadOnly = True
        Me.gccBSCDivTax.Visible = True
        Me.gccBSCDivTax.VisibleIndex = 12
        '
        'gccBSCDivTE
        '
        Me.gccBSCDivTE.Caption = "gccBSCDivTE"
        Me.gccBSCDivTE.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBSCDivTE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBSCDivTE.FieldName = "SCTEDiv"
        Me.gccBSCDivTE.Name = "gccBSCDivTE"
        Me.gccBSCDivTE.OptionsColumn.AllowEdit = False
        Me.gccBSCDivTE.OptionsColumn.ReadOnly = True
        Me.gccBSCDivTE.Visible = True
        Me.gccBSCDivTE.VisibleIndex = 13
        '
        'gccBSCTaxAmt
        '
        Me.gccBSCTaxAmt.Caption = "gccBSCTaxAmt"
        Me.gccBSCTaxAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBSCTaxAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBSCTaxAmt.FieldName = "SCTaxAmt"
        Me.gccBSCTaxAmt.Name = "gccBSCTaxAmt"
        Me.gccBSCTaxAmt.OptionsColumn.AllowEdit = False
        Me.gccBSCTaxAmt.OptionsColumn.ReadOnly = True
        Me.gccBSCTaxAmt.Visible = True
        Me.gccBSCTaxAmt.VisibleIndex = 14
        '
        'gccBSCOthCharges
        '
        Me.gccBSCOthCharges.Caption = "gccBSCOthCharges"
        Me.gccBSCOthCharges.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBSCOthCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBSCOthCharges.FieldName = "SCOthCharges"
        Me.gccBSCOthCharges.Name = "gccBSCOthCharges"
        Me.gccBSCOthCharges.OptionsColumn.AllowEdit = False
        Me.gccBSCOthCharges.OptionsColumn.ReadOnly = True
        Me.gccBSCOthCharges.Visible = True
        Me.gccBSCOthCharges.VisibleIndex = 15
        '
        'gccBSCIncPur
        '
        Me.gccBSCIncPur.Caption = "gccBSCIncPur"
        Me.gccBSCIncPur.ColumnEdit = Me.txtBNoN2
        Me.gccBSCIncPur.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccBSCIncPur.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBSCIncPur.FieldName = "SCIncPur"
        Me.gccBSCIncPur.Name = "gccBSCIncPur"
        Me.gccBSCIncPur.Visible = True
        Me.gccBSCIncPur.VisibleIndex = 16
        '
        'gccBExchgRate
        '
        Me.gccBExchgRate.Caption = "gccBExchgRate"
        Me.gccBExchgRate.ColumnEdit = Me.txtBF12
        Me.gccBExchgRate.FieldName = "ExchgRateSF"
        Me.gccBExchgRate.Name = "gccBExchgRate"
        Me.gccBExchgRate.OptionsColumn.AllowEdit = False
        Me.gccBExchgRate.OptionsColumn.ReadOnly = True
        Me.gccBExchgRate.Visible = True
        Me.gccBExchgRate.VisibleIndex = 17
        '
        'txtBF12
        '
        Me.txtBF12.AutoHeight = False
        Me.txtBF12.Mask.EditMask = "f12"
        Me.txtBF12.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBF12.Name = "txtBF12"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.lblBatchAccDate)
        Me.PanelControl5.Controls.Add(Me.dtpBatchAccDate)
        Me.PanelControl5.Controls.Add(Me.PanelControl6)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(0, 517)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1009, 90)
        Me.PanelControl5.TabIndex = 53
        '
        'lblBatchAccDate
        '
        Me.lblBatchAccDate.Location = New System.Drawing.Point(27, 10)
        Me.lblBatchAccDate.Name = "lblBatchAccDate"
        Me.lblBatchAccDate.Size = New System.Drawing.Size(77, 13)
        Me.lblBatchAccDate.TabIndex = 69
        Me.lblBatchAccDate.Text = "lblBatchAccDate"
        '
        'dtpBatchAccDate
        '
        Me.dtpBatchAccDate.EditValue = Nothing
        Me.dtpBatchAccDate.Location = New System.Drawing.Point(143, 7)
        Me.dtpBatchAccDate.Name = "dtpBatchAccDate"
        Me.dtpBatchAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpBatchAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpBatchAccDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpBatchAccDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpBatchAccDate.Size = New System.Drawing.Size(140, 20)
        Me.dtpBatchAccDate.TabIndex = 9
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.dtpBatchRevDate)
        Me.PanelControl6.Controls.Add(Me.lblBatchRevDate)
        Me.PanelControl6.Controls.Add(Me.btnBatchClear)
        Me.PanelControl6.Controls.Add(Me.btnBatchSave)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl6.Location = New System.Drawing.Point(2, 29)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1005, 59)
        Me.PanelControl6.TabIndex = 76
        '
        'dtpBatchRevDate
        '
        Me.dtpBatchRevDate.EditValue = Nothing
        Me.dtpBatchRevDate.Location = New System.Drawing.Point(141, 3)
        Me.dtpBatchRevDate.Name = "dtpBatchRevDate"
        Me.dtpBatchRevDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpBatchRevDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpBatchRevDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpBatchRevDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpBatchRevDate.Size = New System.Drawing.Size(140, 20)
        Me.dtpBatchRevDate.TabIndex = 10
        '
        'lblBatchRevDate
        '
        Me.lblBatchRevDate.Location = New System.Drawing.Point(25, 6)
        Me.lblBatchRevDate.Name = "lblBatchRevDate"
        Me.lblBatchRevDate.Size = New System.Drawing.Size(79, 13)
        Me.lblBatchRevDate.TabIndex = 73
        Me.lblBatchRevDate.Text = "lblBatchRevDate"
        '
        'btnBatchClear
        '
        Me.btnBatchClear.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBatchClear.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnBatchClear.Appearance.Options.UseFont = True
        Me.btnBatchClear.Appearance.Options.UseForeColor = True
        Me.btnBatchClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBatchClear.ImageOptions.Image = CType(resources.GetObject("btnBatchClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchClear.Location = New System.Drawing.Point(849, 0)
        Me.btnBatchClear.Name = "btnBatchClear"
        Me.btnBatchClear.Size = New System.Drawing.Size(78, 59)
        Me.btnBatchClear.TabIndex = 11
        Me.btnBatchClear.Text = "btnBatchClear"
        '
        'btnBatchSave
        '
        Me.btnBatchSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBatchSave.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnBatchSave.Appearance.Options.UseFont = True
        Me.btnBatchSave.Appearance.Options.UseForeColor = True
        Me.btnBatchSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBatchSave.ImageOptions.Image = CType(resources.GetObject("btnBatchSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchSave.Location = New System.Drawing.Point(927, 0)
        Me.btnBatchSave.Name = "btnBatchSave"
        Me.btnBatchSave.Size = New System.Drawing.Size(78, 59)
        Me.btnBatchSave.TabIndex = 12
        Me.btnBatchSave.Text = "btnBatchSave"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.grpBatchFilter)
        Me.PanelControl3.Controls.Add(Me.grpBatchCriteria)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1009, 125)
        Me.PanelControl3.TabIndex = 51
        '
        'grpBatchFilter
        '
        Me.grpBatchFilter.Controls.Add(Me.lblBatchNote)
        Me.grpBatchFilter.Controls.Add(Me.cmbBatchStockCode)
        Me.grpBatchFilter.Controls.Add(Me.cmbBatchFundCode)
        Me.grpBatchFilter.Controls.Add(Me.lblBatchFundCode)
        Me.grpBatchFilter.Controls.Add(Me.lblBatchStockCode)
        Me.grpBatchFilter.Controls.Add(Me.LabelControl3)
        Me.grpBatchFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBatchFilter.Location = New System.Drawing.Point(428, 2)
        Me.grpBatchFilter.Name = "grpBatchFilter"
        Me.grpBatchFilter.Size = New System.Drawing.Size(579, 121)
        Me.grpBatchFilter.TabIndex = 44
        Me.grpBatchFilter.Text = "grpBatchFilter"
        '
        'lblBatchNote
        '
        Me.lblBatchNote.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblBatchNote.Appearance.Options.UseForeColor = True
        Me.lblBatchNote.Location = New System.Drawing.Point(28, 83)
        Me.lblBatchNote.Name = "lblBatchNote"
        Me.lblBatchNote.Size = New System.Drawing.Size(60, 13)
        Me.lblBatchNote.TabIndex = 70
        Me.lblBatchNote.Text = "lblBatchNote"
        '
        'cmbBatchStockCode
        '
        Me.cmbBatchStockCode.Location = New System.Drawing.Point(136, 54)
        Me.cmbBatchStockCode.Name = "cmbBatchStockCode"
        Me.cmbBatchStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbBatchStockCode.Properties.DropDownRows = 8
        Me.cmbBatchStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBatchStockCode.Properties.HotTrackItems = False
        Me.cmbBatchStockCode.Properties.NullText = ""
        Me.cmbBatchStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBatchStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBatchStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBatchStockCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbBatchStockCode.TabIndex = 6
        '
        'cmbBatchFundCode
        '
        Me.cmbBatchFundCode.Location = New System.Drawing.Point(136, 29)
        Me.cmbBatchFundCode.Name = "cmbBatchFundCode"
        Me.cmbBatchFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbBatchFundCode.Properties.DropDownRows = 8
        Me.cmbBatchFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBatchFundCode.Properties.HotTrackItems = False
        Me.cmbBatchFundCode.Properties.NullText = ""
        Me.cmbBatchFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBatchFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBatchFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBatchFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbBatchFundCode.TabIndex = 5
        '
        'lblBatchFundCode
        '
        Me.lblBatchFundCode.Location = New System.Drawing.Point(28, 32)
        Me.lblBatchFundCode.Name = "lblBatchFundCode"
        Me.lblBatchFundCode.Size = New System.Drawing.Size(86, 13)
        Me.lblBatchFundCode.TabIndex = 26
        Me.lblBatchFundCode.Text = "lblBatchFundCode"
        '
        'lblBatchStockCode
        '
        Me.lblBatchStockCode.Location = New System.Drawing.Point(28, 57)
        Me.lblBatchStockCode.Name = "lblBatchStockCode"
        Me.lblBatchStockCode.Size = New System.Drawing.Size(88, 13)
        Me.lblBatchStockCode.TabIndex = 24
        Me.lblBatchStockCode.Text = "lblBatchStockCode"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(242, 32)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(0, 13)
        Me.LabelControl3.TabIndex = 23
        '
        'grpBatchCriteria
        '
        Me.grpBatchCriteria.Controls.Add(Me.dtpBatchStartDate)
        Me.grpBatchCriteria.Controls.Add(Me.lblBatchStartDate)
        Me.grpBatchCriteria.Controls.Add(Me.btnBatchSearch)
        Me.grpBatchCriteria.Controls.Add(Me.cmbBatchTrnCode)
        Me.grpBatchCriteria.Controls.Add(Me.lblBatchEventType)
        Me.grpBatchCriteria.Controls.Add(Me.lblBatchEndDate)
        Me.grpBatchCriteria.Controls.Add(Me.dtpBatchEndDate)
        Me.grpBatchCriteria.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpBatchCriteria.Location = New System.Drawing.Point(2, 2)
        Me.grpBatchCriteria.Name = "grpBatchCriteria"
        Me.grpBatchCriteria.Size = New System.Drawing.Size(426, 121)
        Me.grpBatchCriteria.TabIndex = 43
        Me.grpBatchCriteria.Text = "grpBatchCriteria"
        '
        'dtpBatchStartDate
        '
        Me.dtpBatchStartDate.EditValue = Nothing
        Me.dtpBatchStartDate.Location = New System.Drawing.Point(141, 29)
        Me.dtpBatchStartDate.Name = "dtpBatchStartDate"
        Me.dtpBatchStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpBatchStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpBatchStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpBatchStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpBatchStartDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpBatchStartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpBatchStartDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpBatchStartDate.TabIndex = 1
        '
        'dvpBatchCorpEvt
        '
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpBatchCorpEvt.SetValidationRule(Me.dtpBatchStartDate, ConditionValidationRule3)
        '
        'lblBatchStartDate
        '
        Me.lblBatchStartDate.Location = New System.Drawing.Point(25, 32)
        Me.lblBatchStartDate.Name = "lblBatchStartDate"
        Me.lblBatchStartDate.Size = New System.Drawing.Size(84, 13)
        Me.lblBatchStartDate.TabIndex = 66
        Me.lblBatchStartDate.Text = "lblBatchStartDate"
        '
        'btnBatchSearch
        '
        Me.btnBatchSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBatchSearch.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnBatchSearch.Appearance.Options.UseFont = True
        Me.btnBatchSearch.Appearance.Options.UseForeColor = True
        Me.btnBatchSearch.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Search
        Me.btnBatchSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBatchSearch.Location = New System.Drawing.Point(320, 40)
        Me.btnBatchSearch.Name = "btnBatchSearch"
        Me.btnBatchSearch.Size = New System.Drawing.Size(78, 56)
        Me.btnBatchSearch.TabIndex = 4
        Me.btnBatchSearch.Text = "btnBatchSearch"
        '
        'cmbBatchTrnCode
        '
        Me.cmbBatchTrnCode.Location = New System.Drawing.Point(141, 76)
        Me.cmbBatchTrnCode.Name = "cmbBatchTrnCode"
        Me.cmbBatchTrnCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBatchTrnCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBatchTrnCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbBatchTrnCode.Properties.DropDownRows = 8
        Me.cmbBatchTrnCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbBatchTrnCode.Properties.HotTrackItems = False
        Me.cmbBatchTrnCode.Properties.NullText = ""
        Me.cmbBatchTrnCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBatchTrnCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBatchTrnCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBatchTrnCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbBatchTrnCode.TabIndex = 3
        '
        'dvpBatchCorpEvt
        '
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpBatchCorpEvt.SetValidationRule(Me.cmbBatchTrnCode, ConditionValidationRule4)
        '
        'lblBatchEventType
        '
        Me.lblBatchEventType.Location = New System.Drawing.Point(25, 79)
        Me.lblBatchEventType.Name = "lblBatchEventType"
        Me.lblBatchEventType.Size = New System.Drawing.Size(89, 13)
        Me.lblBatchEventType.TabIndex = 22
        Me.lblBatchEventType.Text = "lblBatchEventType"
        '
        'lblBatchEndDate
        '
        Me.lblBatchEndDate.Location = New System.Drawing.Point(25, 57)
        Me.lblBatchEndDate.Name = "lblBatchEndDate"
        Me.lblBatchEndDate.Size = New System.Drawing.Size(78, 13)
        Me.lblBatchEndDate.TabIndex = 0
        Me.lblBatchEndDate.Text = "lblBatchEndDate"
        '
        'dtpBatchEndDate
        '
        Me.dtpBatchEndDate.EditValue = Nothing
        Me.dtpBatchEndDate.Location = New System.Drawing.Point(141, 54)
        Me.dtpBatchEndDate.Name = "dtpBatchEndDate"
        Me.dtpBatchEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpBatchEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpBatchEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpBatchEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpBatchEndDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpBatchEndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpBatchEndDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpBatchEndDate.TabIndex = 2
        '
        'dvpBatchCorpEvt
        '
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpBatchCorpEvt.SetValidationRule(Me.dtpBatchEndDate, ConditionValidationRule5)
        '
        'xtpSingleMode
        '
        Me.xtpSingleMode.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.xtpSingleMode.Appearance.Header.Options.UseFont = True
        Me.xtpSingleMode.Controls.Add(Me.sccGrid)
        Me.xtpSingleMode.Controls.Add(Me.PanelControl1)
        Me.xtpSingleMode.Controls.Add(Me.PanelControl4)
        Me.xtpSingleMode.Image = CType(resources.GetObject("xtpSingleMode.Image"), System.Drawing.Image)
        Me.xtpSingleMode.Name = "xtpSingleMode"
        Me.xtpSingleMode.Size = New System.Drawing.Size(1009, 607)
        Me.xtpSingleMode.Text = "xtpSingleMode"
        '
        'sccGrid
        '
        Me.sccGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sccGrid.Horizontal = False
        Me.sccGrid.Location = New System.Drawing.Point(0, 129)
        Me.sccGrid.Name = "sccGrid"
        '
        'sccGrid.Panel1
        '
        Me.sccGrid.Panel1.Controls.Add(Me.grpTranDetails)
        Me.sccGrid.Panel1.Text = "Panel1"
        '
        'sccGrid.Panel2
        '
        Me.sccGrid.Panel2.Controls.Add(Me.grpSelTran)
        Me.sccGrid.Panel2.Text = "Panel2"
        Me.sccGrid.Size = New System.Drawing.Size(1009, 349)
        Me.sccGrid.SplitterPosition = 185
        Me.sccGrid.TabIndex = 49
        Me.sccGrid.Text = "gccGrid"
        '
        'grpTranDetails
        '
        Me.grpTranDetails.Controls.Add(Me.gcOriTran)
        Me.grpTranDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpTranDetails.Location = New System.Drawing.Point(0, 0)
        Me.grpTranDetails.Name = "grpTranDetails"
        Me.grpTranDetails.Size = New System.Drawing.Size(1009, 185)
        Me.grpTranDetails.TabIndex = 7
        Me.grpTranDetails.Text = "grpTranDetails"
        '
        'gcOriTran
        '
        Me.gcOriTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcOriTran.Location = New System.Drawing.Point(2, 20)
        Me.gcOriTran.MainView = Me.gvOriTran
        Me.gcOriTran.Name = "gcOriTran"
        Me.gcOriTran.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkSelect})
        Me.gcOriTran.Size = New System.Drawing.Size(1005, 163)
        Me.gcOriTran.TabIndex = 8
        Me.gcOriTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvOriTran})
        '
        'gvOriTran
        '
        Me.gvOriTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSelect, Me.gccEventID, Me.gccFundCode, Me.gccStockCode, Me.gccStockName, Me.gccTradeDate, Me.gccAccDate, Me.gccSettCurrency, Me.gccUFV, Me.gccSCGrossProceed, Me.gccSCNetProceed, Me.gccSettFlag, Me.gccCPCode, Me.gccContractNote, Me.gccTranMethod})
        GridFormatRule1.Column = Me.gccUFV
        GridFormatRule1.ColumnApplyTo = Me.gccUFV
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccSCGrossProceed
        GridFormatRule2.ColumnApplyTo = Me.gccSCGrossProceed
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccSCNetProceed
        GridFormatRule3.ColumnApplyTo = Me.gccSCNetProceed
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.ApplyToRow = True
        GridFormatRule4.Column = Me.gccSelect
        GridFormatRule4.ColumnApplyTo = Me.gccSelect
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.Lime
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = True
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.gvOriTran.FormatRules.Add(GridFormatRule1)
        Me.gvOriTran.FormatRules.Add(GridFormatRule2)
        Me.gvOriTran.FormatRules.Add(GridFormatRule3)
        Me.gvOriTran.FormatRules.Add(GridFormatRule4)
        Me.gvOriTran.GridControl = Me.gcOriTran
        Me.gvOriTran.Name = "gvOriTran"
        Me.gvOriTran.OptionsCustomization.AllowGroup = False
        Me.gvOriTran.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.gvOriTran.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvOriTran.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvOriTran.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvOriTran.OptionsView.ShowGroupPanel = False
        '
        'gccEventID
        '
        Me.gccEventID.Caption = "gccEventID"
        Me.gccEventID.FieldName = "qEventTrxID"
        Me.gccEventID.Name = "gccEventID"
        Me.gccEventID.OptionsColumn.AllowEdit = False
        Me.gccEventID.OptionsColumn.ReadOnly = True
        Me.gccEventID.Visible = True
        Me.gccEventID.VisibleIndex = 1
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 3
        '
        'gccStockName
        '
        Me.gccStockName.Caption = "gccStockName"
        Me.gccStockName.FieldName = "StockName"
        Me.gccStockName.Name = "gccStockName"
        Me.gccStockName.OptionsColumn.AllowEdit = False
        Me.gccStockName.OptionsColumn.ReadOnly = True
        Me.gccStockName.Visible = True
        Me.gccStockName.VisibleIndex = 4
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "gccTradeDate"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.OptionsColumn.ReadOnly = True
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 5
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "gccAccDate"
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.OptionsColumn.AllowEdit = False
        Me.gccAccDate.OptionsColumn.ReadOnly = True
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 6
        '
        'gccSettCurrency
        '
        Me.gccSettCurrency.Caption = "gccSettCurrency"
        Me.gccSettCurrency.FieldName = "SettCurrency"
        Me.gccSettCurrency.Name = "gccSettCurrency"
        Me.gccSettCurrency.OptionsColumn.AllowEdit = False
        Me.gccSettCurrency.OptionsColumn.ReadOnly = True
        Me.gccSettCurrency.Visible = True
        Me.gccSettCurrency.VisibleIndex = 7
        '
        'gccSettFlag
        '
        Me.gccSettFlag.Caption = "gccSettFlag"
        Me.gccSettFlag.FieldName = "SettFlag"
        Me.gccSettFlag.Name = "gccSettFlag"
        Me.gccSettFlag.OptionsColumn.AllowEdit = False
        Me.gccSettFlag.OptionsColumn.ReadOnly = True
        '
        'gccCPCode
        '
        Me.gccCPCode.Caption = "gccCPCode"
        Me.gccCPCode.FieldName = "qCPCode"
        Me.gccCPCode.Name = "gccCPCode"
        Me.gccCPCode.OptionsColumn.AllowEdit = False
        Me.gccCPCode.OptionsColumn.ReadOnly = True
        Me.gccCPCode.Visible = True
        Me.gccCPCode.VisibleIndex = 11
        '
        'gccContractNote
        '
        Me.gccContractNote.Caption = "gccContractNote"
        Me.gccContractNote.FieldName = "ContractNote"
        Me.gccContractNote.Name = "gccContractNote"
        Me.gccContractNote.OptionsColumn.AllowEdit = False
        Me.gccContractNote.OptionsColumn.ReadOnly = True
        Me.gccContractNote.Visible = True
        Me.gccContractNote.VisibleIndex = 12
        '
        'gccTranMethod
        '
        Me.gccTranMethod.Caption = "gccTranMethod"
        Me.gccTranMethod.FieldName = "qTranMethod"
        Me.gccTranMethod.Name = "gccTranMethod"
        Me.gccTranMethod.OptionsColumn.AllowEdit = False
        Me.gccTranMethod.OptionsColumn.ReadOnly = True
        Me.gccTranMethod.Visible = True
        Me.gccTranMethod.VisibleIndex = 13
        '
        'grpSelTran
        '
        Me.grpSelTran.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpSelTran.Appearance.Options.UseForeColor = True
        Me.grpSelTran.Controls.Add(Me.gcSplitTran)
        Me.grpSelTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSelTran.Location = New System.Drawing.Point(0, 0)
        Me.grpSelTran.Name = "grpSelTran"
        Me.grpSelTran.Size = New System.Drawing.Size(1009, 159)
        Me.grpSelTran.TabIndex = 9
        Me.grpSelTran.Text = "grpSelTran"
        '
        'gcSplitTran
        '
        Me.gcSplitTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcSplitTran.Location = New System.Drawing.Point(2, 20)
        Me.gcSplitTran.MainView = Me.gvSplitTran
        Me.gcSplitTran.Name = "gcSplitTran"
        Me.gcSplitTran.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtSN2, Me.txtSF12, Me.cmbCPCode, Me.txtCN})
        Me.gcSplitTran.Size = New System.Drawing.Size(1005, 137)
        Me.gcSplitTran.TabIndex = 10
        Me.gcSplitTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSplitTran})
        '
        'gvSplitTran
        '
        Me.gvSplitTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccSplitType, Me.gccStatus, Me.gccSCPCode, Me.gccSContractNote, Me.gccSUFV, Me.gccSCostSC, Me.gccSGrossProceed, Me.gccSNetProceed, Me.gccSCDivTax, Me.gccSCDivTE, Me.gccSCTaxAmt, Me.gccSCOthCharges, Me.gccSCIncPur, Me.gccExchgRate})
        Me.gvSplitTran.GridControl = Me.gcSplitTran
        Me.gvSplitTran.Name = "gvSplitTran"
        Me.gvSplitTran.OptionsCustomization.AllowFilter = False
        Me.gvSplitTran.OptionsCustomization.AllowGroup = False
        Me.gvSplitTran.OptionsCustomization.AllowSort = False
        Me.gvSplitTran.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvSplitTran.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvSplitTran.OptionsView.ShowFooter = True
        Me.gvSplitTran.OptionsView.ShowGroupPanel = False
        '
        'gccSplitType
        '
        Me.gccSplitType.Caption = "gccSplitType"
        Me.gccSplitType.FieldName = "SplitType"
        Me.gccSplitType.Name = "gccSplitType"
        Me.gccSplitType.OptionsColumn.AllowEdit = False
        Me.gccSplitType.OptionsColumn.ReadOnly = True
        Me.gccSplitType.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SplitType", "Total")})
        '
        'gccStatus
        '
        Me.gccStatus.Caption = "gccStatus"
        Me.gccStatus.FieldName = "Status"
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.OptionsColumn.AllowEdit = False
        Me.gccStatus.OptionsColumn.ReadOnly = True
        Me.gccStatus.Visible = True
        Me.gccStatus.VisibleIndex = 0
        '
        'gccSCPCode
        '
        Me.gccSCPCode.Caption = "gccSCPCode"
        Me.gccSCPCode.ColumnEdit = Me.cmbCPCode
        Me.gccSCPCode.FieldName = "qCPCode"
        Me.gccSCPCode.Name = "gccSCPCode"
        Me.gccSCPCode.Visible = True
        Me.gccSCPCode.VisibleIndex = 1
        '
        'cmbCPCode
        '
        Me.cmbCPCode.AutoHeight = False
        Me.cmbCPCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCPCode.Name = "cmbCPCode"
        Me.cmbCPCode.NullText = ""
        '
        'gccSContractNote
        '
        Me.gccSContractNote.Caption = "gccSContractNote"
        Me.gccSContractNote.ColumnEdit = Me.txtCN
        Me.gccSContractNote.FieldName = "ContractNote"
        Me.gccSContractNote.Name = "gccSContractNote"
        Me.gccSContractNote.Visible = True
        Me.gccSContractNote.VisibleIndex = 2
        '
        'txtCN
        '
        Me.txtCN.AutoHeight = False
        Me.txtCN.Name = "txtCN"
        '
        'gccSUFV
        '
        Me.gccSUFV.Caption = "gccSUFV"
        Me.gccSUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSUFV.FieldName = "UFV"
        Me.gccSUFV.Name = "gccSUFV"
        Me.gccSUFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UFV", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccSUFV.Visible = True
        Me.gccSUFV.VisibleIndex = 3
        '
        'gccSCostSC
        '
        Me.gccSCostSC.Caption = "gccSCostSC"
        Me.gccSCostSC.ColumnEdit = Me.txtSN2
        Me.gccSCostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCostSC.FieldName = "CostSC"
        Me.gccSCostSC.Name = "gccSCostSC"
        Me.gccSCostSC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CostSC", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccSCostSC.Visible = True
        Me.gccSCostSC.VisibleIndex = 4
        '
        'txtSN2
        '
        Me.txtSN2.AutoHeight = False
        Me.txtSN2.Mask.EditMask = "n2"
        Me.txtSN2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSN2.Name = "txtSN2"
        '
        'gccSGrossProceed
        '
        Me.gccSGrossProceed.Caption = "gccSGrossProceed"
        Me.gccSGrossProceed.ColumnEdit = Me.txtSN2
        Me.gccSGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSGrossProceed.FieldName = "SCGrossProceed"
        Me.gccSGrossProceed.Name = "gccSGrossProceed"
        Me.gccSGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCGrossProceed", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccSGrossProceed.Visible = True
        Me.gccSGrossProceed.VisibleIndex = 5
        '
        'gccSNetProceed
        '
        Me.gccSNetProceed.Caption = "gccSNetProceed"
        Me.gccSNetProceed.ColumnEdit = Me.txtSN2
        Me.gccSNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSNetProceed.FieldName = "SCNetProceed"
        Me.gccSNetProceed.Name = "gccSNetProceed"
        Me.gccSNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCNetProceed", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccSNetProceed.Visible = True
        Me.gccSNetProceed.VisibleIndex = 6
        '
        'gccSCDivTax
        '
        Me.gccSCDivTax.Caption = "gccSCDivTax"
        Me.gccSCDivTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCDivTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCDivTax.FieldName = "SCTaxDiv"
        Me.gccSCDivTax.Name = "gccSCDivTax"
        Me.gccSCDivTax.OptionsColumn.AllowEdit = False
        Me.gccSCDivTax.OptionsColumn.ReadOnly = True
        Me.gccSCDivTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCTaxDiv", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccSCDivTax.Visible = True
        Me.gccSCDivTax.VisibleIndex = 7
        '
        'gccSCDivTE
        '
        Me.gccSCDivTE.Caption = "gccSCDivTE"
        Me.gccSCDivTE.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCDivTE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCDivTE.FieldName = "SCTEDiv"
        Me.gccSCDivTE.Name = "gccSCDivTE"
        Me.gccSCDivTE.OptionsColumn.AllowEdit = False
        Me.gccSCDivTE.OptionsColumn.ReadOnly = True
        Me.gccSCDivTE.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCTEDiv", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccSCDivTE.Visible = True
        Me.gccSCDivTE.VisibleIndex = 8
        '
        'gccSCTaxAmt
        '
        Me.gccSCTaxAmt.Caption = "gccSCTaxAmt"
        Me.gccSCTaxAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCTaxAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCTaxAmt.FieldName = "SCTaxAmt"
        Me.gccSCTaxAmt.Name = "gccSCTaxAmt"
        Me.gccSCTaxAmt.OptionsColumn.AllowEdit = False
        Me.gccSCTaxAmt.OptionsColumn.ReadOnly = True
        Me.gccSCTaxAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCTaxAmt", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccSCTaxAmt.Visible = True
        Me.gccSCTaxAmt.VisibleIndex = 9
        '
        'gccSCOthCharges
        '
        Me.gccSCOthCharges.Caption = "gccSCOthCharges"
        Me.gccSCOthCharges.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCOthCharges.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCOthCharges.FieldName = "SCOthCharges"
        Me.gccSCOthCharges.Name = "gccSCOthCharges"
        Me.gccSCOthCharges.OptionsColumn.AllowEdit = False
        Me.gccSCOthCharges.OptionsColumn.ReadOnly = True
        Me.gccSCOthCharges.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCOthCharges", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccSCOthCharges.Visible = True
        Me.gccSCOthCharges.VisibleIndex = 10
        '
        'gccSCIncPur
        '
        Me.gccSCIncPur.Caption = "gccSCIncPur"
        Me.gccSCIncPur.ColumnEdit = Me.txtSN2
        Me.gccSCIncPur.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCIncPur.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCIncPur.FieldName = "SCIncPur"
        Me.gccSCIncPur.Name = "gccSCIncPur"
        Me.gccSCIncPur.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCIncPur", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gccSCIncPur.Visible = True
        Me.gccSCIncPur.VisibleIndex = 11
        '
        'gccExchgRate
        '
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.ColumnEdit = Me.txtSF12
        Me.gccExchgRate.FieldName = "ExchgRateSF"
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.OptionsColumn.AllowEdit = False
        Me.gccExchgRate.OptionsColumn.ReadOnly = True
        Me.gccExchgRate.Visible = True
        Me.gccExchgRate.VisibleIndex = 12
        '
        'txtSF12
        '
        Me.txtSF12.AutoHeight = False
        Me.txtSF12.Mask.EditMask = "f12"
        Me.txtSF12.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSF12.Name = "txtSF12"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grpFilter)
        Me.PanelControl1.Controls.Add(Me.grpCriteria)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1009, 129)
        Me.PanelControl1.TabIndex = 50
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.lblNote)
        Me.grpFilter.Controls.Add(Me.cmbStockCode)
        Me.grpFilter.Controls.Add(Me.cmbFundCode)
        Me.grpFilter.Controls.Add(Me.lblFundCode)
        Me.grpFilter.Controls.Add(Me.lblStockCode)
        Me.grpFilter.Controls.Add(Me.lblSelection)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFilter.Location = New System.Drawing.Point(428, 2)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(579, 125)
        Me.grpFilter.TabIndex = 44
        Me.grpFilter.Text = "grpFilter"
        '
        'lblNote
        '
        Me.lblNote.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblNote.Appearance.Options.UseForeColor = True
        Me.lblNote.Location = New System.Drawing.Point(28, 79)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(33, 13)
        Me.lblNote.TabIndex = 69
        Me.lblNote.Text = "lblNote"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(136, 54)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbStockCode.TabIndex = 6
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(136, 29)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 5
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(28, 32)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 26
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(28, 57)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(61, 13)
        Me.lblStockCode.TabIndex = 24
        Me.lblStockCode.Text = "lblStockCode"
        '
        'lblSelection
        '
        Me.lblSelection.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSelection.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.lblSelection.Appearance.Options.UseFont = True
        Me.lblSelection.Appearance.Options.UseForeColor = True
        Me.lblSelection.Location = New System.Drawing.Point(242, 32)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(0, 13)
        Me.lblSelection.TabIndex = 23
        '
        'grpCriteria
        '
        Me.grpCriteria.Controls.Add(Me.rgEditType)
        Me.grpCriteria.Controls.Add(Me.lblEditType)
        Me.grpCriteria.Controls.Add(Me.btnSearch)
        Me.grpCriteria.Controls.Add(Me.cmbTrnCode)
        Me.grpCriteria.Controls.Add(Me.lblEventType)
        Me.grpCriteria.Controls.Add(Me.lblTradeDate)
        Me.grpCriteria.Controls.Add(Me.dtpTranDate)
        Me.grpCriteria.Dock = System.Windows.Forms.DockStyle.Left
        Me.grpCriteria.Location = New System.Drawing.Point(2, 2)
        Me.grpCriteria.Name = "grpCriteria"
        Me.grpCriteria.Size = New System.Drawing.Size(426, 125)
        Me.grpCriteria.TabIndex = 43
        Me.grpCriteria.Text = "grpCriteria"
        '
        'rgEditType
        '
        Me.rgEditType.Location = New System.Drawing.Point(141, 26)
        Me.rgEditType.Name = "rgEditType"
        Me.rgEditType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.rgEditType.Properties.Appearance.Options.UseBackColor = True
        Me.rgEditType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Split"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Edit")})
        Me.rgEditType.Size = New System.Drawing.Size(150, 23)
        Me.rgEditType.TabIndex = 1
        '
        'lblEditType
        '
        Me.lblEditType.Location = New System.Drawing.Point(25, 32)
        Me.lblEditType.Name = "lblEditType"
        Me.lblEditType.Size = New System.Drawing.Size(52, 13)
        Me.lblEditType.TabIndex = 66
        Me.lblEditType.Text = "lblEditType"
        '
        'btnSearch
        '
        Me.btnSearch.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnSearch.Appearance.Options.UseFont = True
        Me.btnSearch.Appearance.Options.UseForeColor = True
        Me.btnSearch.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSearch.Location = New System.Drawing.Point(320, 40)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(78, 56)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "btnSearch"
        '
        'lblEventType
        '
        Me.lblEventType.Location = New System.Drawing.Point(25, 79)
        Me.lblEventType.Name = "lblEventType"
        Me.lblEventType.Size = New System.Drawing.Size(62, 13)
        Me.lblEventType.TabIndex = 22
        Me.lblEventType.Text = "lblEventType"
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(25, 57)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 0
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.PanelControl2)
        Me.PanelControl4.Controls.Add(Me.mnRemarks)
        Me.PanelControl4.Controls.Add(Me.lblRemarks)
        Me.PanelControl4.Controls.Add(Me.dtpRevDate)
        Me.PanelControl4.Controls.Add(Me.lblAccDate)
        Me.PanelControl4.Controls.Add(Me.dtpAccDate)
        Me.PanelControl4.Controls.Add(Me.lblRevDate)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(0, 478)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1009, 129)
        Me.PanelControl4.TabIndex = 51
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnClear)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 68)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1005, 59)
        Me.PanelControl2.TabIndex = 76
        '
        'btnClear
        '
        Me.btnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Appearance.Options.UseFont = True
        Me.btnClear.Appearance.Options.UseForeColor = True
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = CType(resources.GetObject("btnClear.ImageOptions.Image"), System.Drawing.Image)
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(849, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(78, 59)
        Me.btnClear.TabIndex = 14
        Me.btnClear.Text = "btnClear"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Appearance.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Appearance.Options.UseForeColor = True
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(927, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(78, 59)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "btnSave"
        '
        'mnRemarks
        '
        Me.mnRemarks.Location = New System.Drawing.Point(111, 12)
        Me.mnRemarks.Name = "mnRemarks"
        Me.mnRemarks.Size = New System.Drawing.Size(267, 40)
        Me.mnRemarks.TabIndex = 11
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(27, 18)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 74
        Me.lblRemarks.Text = "lblRemarks"
        '
        'dtpRevDate
        '
        Me.dtpRevDate.EditValue = Nothing
        Me.dtpRevDate.Location = New System.Drawing.Point(532, 39)
        Me.dtpRevDate.Name = "dtpRevDate"
        Me.dtpRevDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpRevDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpRevDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpRevDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpRevDate.Size = New System.Drawing.Size(140, 20)
        Me.dtpRevDate.TabIndex = 13
        '
        'lblAccDate
        '
        Me.lblAccDate.Location = New System.Drawing.Point(446, 14)
        Me.lblAccDate.Name = "lblAccDate"
        Me.lblAccDate.Size = New System.Drawing.Size(50, 13)
        Me.lblAccDate.TabIndex = 69
        Me.lblAccDate.Text = "lblAccDate"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.Location = New System.Drawing.Point(533, 13)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtpAccDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpAccDate.Size = New System.Drawing.Size(140, 20)
        Me.dtpAccDate.TabIndex = 12
        '
        'lblRevDate
        '
        Me.lblRevDate.Location = New System.Drawing.Point(446, 40)
        Me.lblRevDate.Name = "lblRevDate"
        Me.lblRevDate.Size = New System.Drawing.Size(52, 13)
        Me.lblRevDate.TabIndex = 73
        Me.lblRevDate.Text = "lblRevDate"
        '
        'UcRPCorpEvtSplit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.xtbCorpEvtSplit)
        Me.Name = "UcRPCorpEvtSplit"
        Me.Size = New System.Drawing.Size(1015, 638)
        CType(Me.chkSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpCorpEvt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTranDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTranDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtbCorpEvtSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtbCorpEvtSplit.ResumeLayout(False)
        Me.xtpBatchMode.ResumeLayout(False)
        CType(Me.grpBatchSplitDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBatchSplitDetails.ResumeLayout(False)
        CType(Me.gcBSplitTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBSplitTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBCPCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBCN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBNoN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBF12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.dtpBatchAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBatchAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.dtpBatchRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBatchRevDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.grpBatchFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBatchFilter.ResumeLayout(False)
        Me.grpBatchFilter.PerformLayout()
        CType(Me.cmbBatchStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBatchFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBatchCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBatchCriteria.ResumeLayout(False)
        Me.grpBatchCriteria.PerformLayout()
        CType(Me.dtpBatchStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBatchStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBatchTrnCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBatchEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpBatchEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpSingleMode.ResumeLayout(False)
        CType(Me.sccGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sccGrid.ResumeLayout(False)
        CType(Me.grpTranDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTranDetails.ResumeLayout(False)
        CType(Me.gcOriTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvOriTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSelTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSelTran.ResumeLayout(False)
        CType(Me.gcSplitTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSplitTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCPCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSF12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpCriteria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCriteria.ResumeLayout(False)
        Me.grpCriteria.PerformLayout()
        CType(Me.rgEditType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.mnRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpRevDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBatchCorpEvt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
