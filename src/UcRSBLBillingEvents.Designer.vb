<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRSBLBillingEvents
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.GridViewReversal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GcRSelectReverse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRStock = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcRRevDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DtpRevDate2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GcREventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBillingTran = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkSelect = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gccSCProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccBillingAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMonthEndDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSettCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.GcStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbAgency = New FendarenControls.FendarenLookUpEdit()
        Me.GrpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.chkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me.CmbMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblMode = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblAgency = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbSecCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.lstRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LblRevDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControlBillingInfo = New DevExpress.XtraEditors.GroupControl()
        Me.dtpReverseDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpSettDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblSettDate = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.gcAgentSoftComm = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridViewReversal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpRevDate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpRevDate2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBillingTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilter.SuspendLayout()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSecCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GroupControlBillingInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlBillingInfo.SuspendLayout()
        CType(Me.dtpReverseDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpReverseDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridViewReversal
        '
        Me.GridViewReversal.Appearance.SelectedRow.BackColor = System.Drawing.Color.Yellow
        Me.GridViewReversal.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewReversal.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GcRSelectReverse, Me.gcCPCode, Me.GcRFund, Me.GcRStock, Me.GcRNetProceed, Me.GcRDescription, Me.GcRAccDate, Me.GcRRevDate, Me.GcREventTrxID})
        Me.GridViewReversal.GridControl = Me.gcBillingTran
        Me.GridViewReversal.Name = "GridViewReversal"
        Me.GridViewReversal.OptionsCustomization.AllowGroup = False
        Me.GridViewReversal.OptionsPrint.ExpandAllDetails = True
        Me.GridViewReversal.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewReversal.OptionsView.ColumnAutoWidth = False
        Me.GridViewReversal.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridViewReversal.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridViewReversal.OptionsView.ShowFooter = True
        Me.GridViewReversal.OptionsView.ShowGroupPanel = False
        '
        'GcRSelectReverse
        '
        Me.GcRSelectReverse.Caption = "GcRSelectReverse"
        Me.GcRSelectReverse.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GcRSelectReverse.FieldName = "Selection"
        Me.GcRSelectReverse.Name = "GcRSelectReverse"
        Me.GcRSelectReverse.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GcRSelectReverse.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GcRSelectReverse.Visible = True
        Me.GcRSelectReverse.VisibleIndex = 0
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'gcCPCode
        '
        Me.gcCPCode.Caption = "gcCPCode"
        Me.gcCPCode.FieldName = "qCPCode"
        Me.gcCPCode.Name = "gcCPCode"
        Me.gcCPCode.Visible = True
        Me.gcCPCode.VisibleIndex = 1
        '
        'GcRFund
        '
        Me.GcRFund.Caption = "GcRFund"
        Me.GcRFund.FieldName = "qFundCode"
        Me.GcRFund.Name = "GcRFund"
        Me.GcRFund.OptionsColumn.AllowEdit = False
        Me.GcRFund.Visible = True
        Me.GcRFund.VisibleIndex = 3
        '
        'GcRStock
        '
        Me.GcRStock.Caption = "GcRStock"
        Me.GcRStock.FieldName = "qStockCode"
        Me.GcRStock.Name = "GcRStock"
        Me.GcRStock.OptionsColumn.AllowEdit = False
        Me.GcRStock.Visible = True
        Me.GcRStock.VisibleIndex = 2
        '
        'GcRNetProceed
        '
        Me.GcRNetProceed.Caption = "GcRNetProceed"
        Me.GcRNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GcRNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GcRNetProceed.FieldName = "SCNetProceed"
        Me.GcRNetProceed.Name = "GcRNetProceed"
        Me.GcRNetProceed.OptionsColumn.AllowEdit = False
        Me.GcRNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "SettleAmt", "Total = {0:N2}", "1")})
        Me.GcRNetProceed.Visible = True
        Me.GcRNetProceed.VisibleIndex = 7
        '
        'GcRDescription
        '
        Me.GcRDescription.Caption = "GcRDescription"
        Me.GcRDescription.FieldName = "Remarks"
        Me.GcRDescription.Name = "GcRDescription"
        Me.GcRDescription.OptionsColumn.AllowEdit = False
        Me.GcRDescription.Visible = True
        Me.GcRDescription.VisibleIndex = 4
        '
        'GcRAccDate
        '
        Me.GcRAccDate.Caption = "GcRAccDate"
        Me.GcRAccDate.FieldName = "AccDate"
        Me.GcRAccDate.Name = "GcRAccDate"
        Me.GcRAccDate.OptionsColumn.AllowEdit = False
        Me.GcRAccDate.Visible = True
        Me.GcRAccDate.VisibleIndex = 5
        '
        'GcRRevDate
        '
        Me.GcRRevDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.GcRRevDate.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.GcRRevDate.AppearanceCell.Options.UseBackColor = True
        Me.GcRRevDate.AppearanceCell.Options.UseForeColor = True
        Me.GcRRevDate.Caption = "GcRRevDate"
        Me.GcRRevDate.ColumnEdit = Me.DtpRevDate2
        Me.GcRRevDate.FieldName = "RevDate"
        Me.GcRRevDate.Name = "GcRRevDate"
        Me.GcRRevDate.Visible = True
        Me.GcRRevDate.VisibleIndex = 6
        '
        'DtpRevDate2
        '
        Me.DtpRevDate2.AutoHeight = False
        Me.DtpRevDate2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpRevDate2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtpRevDate2.Name = "DtpRevDate2"
        '
        'GcREventTrxID
        '
        Me.GcREventTrxID.Caption = "GcREventTrxID"
        Me.GcREventTrxID.FieldName = "qEventTrxID"
        Me.GcREventTrxID.Name = "GcREventTrxID"
        Me.GcREventTrxID.OptionsColumn.AllowEdit = False
        Me.GcREventTrxID.Visible = True
        Me.GcREventTrxID.VisibleIndex = 8
        '
        'gcBillingTran
        '
        Me.gcBillingTran.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridViewReversal
        GridLevelNode1.RelationName = "Level1"
        Me.gcBillingTran.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gcBillingTran.Location = New System.Drawing.Point(0, 168)
        Me.gcBillingTran.MainView = Me.GridView1
        Me.gcBillingTran.Name = "gcBillingTran"
        Me.gcBillingTran.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2})
        Me.gcBillingTran.Size = New System.Drawing.Size(1236, 480)
        Me.gcBillingTran.TabIndex = 39
        Me.gcBillingTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridViewReversal})
        '
        'GridView1
        '
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.Yellow
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.chkSelect, Me.gccSCProceed, Me.gccBillingAmt, Me.gccCPCode, Me.gccFundCode, Me.gccStockCode, Me.gccMonthEndDate, Me.gcAccDate, Me.gccMaturityDate, Me.gccMasterID, Me.gccEventID, Me.gccSettCurr, Me.gvColExchgRate, Me.GcStatus, Me.GridColumn1, Me.gcAgentSoftComm})
        Me.GridView1.GridControl = Me.gcBillingTran
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'chkSelect
        '
        Me.chkSelect.Caption = "Select"
        Me.chkSelect.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.chkSelect.FieldName = "Select"
        Me.chkSelect.Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.OptionsColumn.AllowMove = False
        Me.chkSelect.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.chkSelect.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.chkSelect.Visible = True
        Me.chkSelect.VisibleIndex = 0
        Me.chkSelect.Width = 50
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'gccSCProceed
        '
        Me.gccSCProceed.Caption = "BillingAmt"
        Me.gccSCProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gccSCProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCProceed.FieldName = "BillingAmt"
        Me.gccSCProceed.Name = "gccSCProceed"
        Me.gccSCProceed.OptionsColumn.AllowEdit = False
        Me.gccSCProceed.Visible = True
        Me.gccSCProceed.VisibleIndex = 1
        Me.gccSCProceed.Width = 67
        '
        'gccBillingAmt
        '
        Me.gccBillingAmt.Caption = "gccBillingAmt"
        Me.gccBillingAmt.DisplayFormat.FormatString = "{0:n}"
        Me.gccBillingAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccBillingAmt.FieldName = "SCNetProceed"
        Me.gccBillingAmt.Name = "gccBillingAmt"
        Me.gccBillingAmt.Visible = True
        Me.gccBillingAmt.VisibleIndex = 2
        '
        'gccCPCode
        '
        Me.gccCPCode.Caption = "gccCPCode"
        Me.gccCPCode.FieldName = "qCPCode"
        Me.gccCPCode.Name = "gccCPCode"
        Me.gccCPCode.OptionsColumn.AllowEdit = False
        Me.gccCPCode.Visible = True
        Me.gccCPCode.VisibleIndex = 3
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 4
        Me.gccFundCode.Width = 64
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 5
        Me.gccStockCode.Width = 66
        '
        'gccMonthEndDate
        '
        Me.gccMonthEndDate.Caption = "gccMonthEndDate"
        Me.gccMonthEndDate.DisplayFormat.FormatString = "d"
        Me.gccMonthEndDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gccMonthEndDate.FieldName = "MonthEndDate"
        Me.gccMonthEndDate.Name = "gccMonthEndDate"
        Me.gccMonthEndDate.OptionsColumn.AllowEdit = False
        Me.gccMonthEndDate.Visible = True
        Me.gccMonthEndDate.VisibleIndex = 6
        Me.gccMonthEndDate.Width = 66
        '
        'gcAccDate
        '
        Me.gcAccDate.Caption = "gcAccDate"
        Me.gcAccDate.FieldName = "AccDate"
        Me.gcAccDate.Name = "gcAccDate"
        Me.gcAccDate.OptionsColumn.AllowEdit = False
        Me.gcAccDate.Visible = True
        Me.gcAccDate.VisibleIndex = 7
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 8
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 9
        Me.gccMasterID.Width = 82
        '
        'gccEventID
        '
        Me.gccEventID.Caption = "gccEventID"
        Me.gccEventID.FieldName = "qEventTrxID"
        Me.gccEventID.Name = "gccEventID"
        '
        'gccSettCurr
        '
        Me.gccSettCurr.Caption = "Settlement Currency"
        Me.gccSettCurr.FieldName = "SettCurrency"
        Me.gccSettCurr.Name = "gccSettCurr"
        Me.gccSettCurr.OptionsColumn.AllowEdit = False
        Me.gccSettCurr.Visible = True
        Me.gccSettCurr.VisibleIndex = 10
        Me.gccSettCurr.Width = 34
        '
        'gvColExchgRate
        '
        Me.gvColExchgRate.Caption = "gvColExchgRate"
        Me.gvColExchgRate.ColumnEdit = Me.RepositoryItemCalcEdit2
        Me.gvColExchgRate.FieldName = "CurrExchgRate"
        Me.gvColExchgRate.Name = "gvColExchgRate"
        Me.gvColExchgRate.OptionsColumn.AllowEdit = False
        '
        'RepositoryItemCalcEdit2
        '
        Me.RepositoryItemCalcEdit2.AutoHeight = False
        Me.RepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEdit2.Name = "RepositoryItemCalcEdit2"
        '
        'GcStatus
        '
        Me.GcStatus.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Italic
        Me.GcStatus.AppearanceCell.Options.UseFont = True
        Me.GcStatus.Caption = "GcStatus"
        Me.GcStatus.FieldName = "Status"
        Me.GcStatus.Name = "GcStatus"
        Me.GcStatus.OptionsColumn.AllowEdit = False
        Me.GcStatus.Visible = True
        Me.GcStatus.VisibleIndex = 11
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "CshRollOverFlag"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'cmbAgency
        '
        Me.cmbAgency.Location = New System.Drawing.Point(164, 52)
        Me.cmbAgency.Name = "cmbAgency"
        Me.cmbAgency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.cmbAgency.Properties.DropDownRows = 8
        Me.cmbAgency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAgency.Properties.HotTrackItems = False
        Me.cmbAgency.Properties.NullText = ""
        Me.cmbAgency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbAgency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgency.Size = New System.Drawing.Size(150, 20)
        Me.cmbAgency.TabIndex = 15
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSearch.SetValidationRule(Me.cmbAgency, ConditionValidationRule1)
        '
        'GrpFilter
        '
        Me.GrpFilter.Controls.Add(Me.chkSelectAll)
        Me.GrpFilter.Controls.Add(Me.CmbMode)
        Me.GrpFilter.Controls.Add(Me.LblMode)
        Me.GrpFilter.Controls.Add(Me.dtpAccDate)
        Me.GrpFilter.Controls.Add(Me.LblAccountingDate)
        Me.GrpFilter.Controls.Add(Me.cmbAgency)
        Me.GrpFilter.Controls.Add(Me.LblAgency)
        Me.GrpFilter.Controls.Add(Me.BtnSearch)
        Me.GrpFilter.Controls.Add(Me.cmbSecCode)
        Me.GrpFilter.Controls.Add(Me.lblSecCode)
        Me.GrpFilter.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpFilter.Location = New System.Drawing.Point(2, 2)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(452, 164)
        Me.GrpFilter.TabIndex = 4
        Me.GrpFilter.Text = "GrpFilter"
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(34, 140)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Properties.Caption = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(83, 19)
        Me.chkSelectAll.TabIndex = 10
        '
        'CmbMode
        '
        Me.CmbMode.Location = New System.Drawing.Point(164, 26)
        Me.CmbMode.Name = "CmbMode"
        Me.CmbMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbMode.Properties.Items.AddRange(New Object() {"Enquiry Billing", "Generate Billing"})
        Me.CmbMode.Size = New System.Drawing.Size(150, 20)
        Me.CmbMode.TabIndex = 83
        '
        'LblMode
        '
        Me.LblMode.Location = New System.Drawing.Point(34, 29)
        Me.LblMode.Name = "LblMode"
        Me.LblMode.Size = New System.Drawing.Size(39, 13)
        Me.LblMode.TabIndex = 82
        Me.LblMode.Text = "LblMode"
        '
        'dtpAccDate
        '
        Me.dtpAccDate.EditValue = Nothing
        Me.dtpAccDate.EnterMoveNextControl = True
        Me.dtpAccDate.Location = New System.Drawing.Point(164, 106)
        Me.dtpAccDate.Name = "dtpAccDate"
        Me.dtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAccDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpAccDate.TabIndex = 80
        '
        'LblAccountingDate
        '
        Me.LblAccountingDate.Location = New System.Drawing.Point(34, 109)
        Me.LblAccountingDate.Name = "LblAccountingDate"
        Me.LblAccountingDate.Size = New System.Drawing.Size(89, 13)
        Me.LblAccountingDate.TabIndex = 81
        Me.LblAccountingDate.Text = "LblAccountingDate"
        '
        'LblAgency
        '
        Me.LblAgency.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblAgency.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LblAgency.Location = New System.Drawing.Point(34, 51)
        Me.LblAgency.Name = "LblAgency"
        Me.LblAgency.Size = New System.Drawing.Size(125, 22)
        Me.LblAgency.TabIndex = 16
        Me.LblAgency.Text = "LblAgency"
        '
        'BtnSearch
        '
        Me.BtnSearch.Image = My.Resources.Resources.Fendaren_Search
        Me.BtnSearch.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnSearch.Location = New System.Drawing.Point(346, 103)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(100, 56)
        Me.BtnSearch.TabIndex = 3
        Me.BtnSearch.Text = "BtnSearch"
        '
        'cmbSecCode
        '
        Me.cmbSecCode.Location = New System.Drawing.Point(164, 80)
        Me.cmbSecCode.Name = "cmbSecCode"
        Me.cmbSecCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, False)})
        Me.cmbSecCode.Properties.DropDownRows = 8
        Me.cmbSecCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSecCode.Properties.HotTrackItems = False
        Me.cmbSecCode.Properties.NullText = ""
        Me.cmbSecCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSecCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSecCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSecCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbSecCode.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSearch.SetValidationRule(Me.cmbSecCode, ConditionValidationRule2)
        '
        'lblSecCode
        '
        Me.lblSecCode.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSecCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblSecCode.Location = New System.Drawing.Point(34, 78)
        Me.lblSecCode.Name = "lblSecCode"
        Me.lblSecCode.Size = New System.Drawing.Size(125, 22)
        Me.lblSecCode.TabIndex = 1
        Me.lblSecCode.Text = "lblSecCode"
        '
        'lstRemarks
        '
        Me.lstRemarks.Location = New System.Drawing.Point(148, 79)
        Me.lstRemarks.Name = "lstRemarks"
        Me.lstRemarks.Size = New System.Drawing.Size(332, 20)
        Me.lstRemarks.TabIndex = 85
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(18, 82)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(54, 13)
        Me.LblRemarks.TabIndex = 84
        Me.LblRemarks.Text = "LblRemarks"
        '
        'LblRevDate
        '
        Me.LblRevDate.Location = New System.Drawing.Point(18, 56)
        Me.LblRevDate.Name = "LblRevDate"
        Me.LblRevDate.Size = New System.Drawing.Size(55, 13)
        Me.LblRevDate.TabIndex = 0
        Me.LblRevDate.Text = "LblRevDate"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(213, 94)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 66)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "btnSave"
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.Fendaren_New
        Me.btnNew.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnNew.Location = New System.Drawing.Point(3, 94)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(100, 66)
        Me.btnNew.TabIndex = 3
        Me.btnNew.Text = "btnNew"
        '
        'dvpSearch
        '
        Me.dvpSearch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GroupControlBillingInfo)
        Me.PanelControl2.Controls.Add(Me.PanelControl1)
        Me.PanelControl2.Controls.Add(Me.GrpFilter)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1236, 168)
        Me.PanelControl2.TabIndex = 40
        '
        'GroupControlBillingInfo
        '
        Me.GroupControlBillingInfo.Controls.Add(Me.dtpReverseDate)
        Me.GroupControlBillingInfo.Controls.Add(Me.dtpSettDate)
        Me.GroupControlBillingInfo.Controls.Add(Me.LblSettDate)
        Me.GroupControlBillingInfo.Controls.Add(Me.lstRemarks)
        Me.GroupControlBillingInfo.Controls.Add(Me.LblRemarks)
        Me.GroupControlBillingInfo.Controls.Add(Me.LblRevDate)
        Me.GroupControlBillingInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControlBillingInfo.Location = New System.Drawing.Point(454, 2)
        Me.GroupControlBillingInfo.Name = "GroupControlBillingInfo"
        Me.GroupControlBillingInfo.Size = New System.Drawing.Size(462, 164)
        Me.GroupControlBillingInfo.TabIndex = 5
        Me.GroupControlBillingInfo.Text = "GroupControlBillingInfo"
        '
        'dtpReverseDate
        '
        Me.dtpReverseDate.EditValue = Nothing
        Me.dtpReverseDate.EnterMoveNextControl = True
        Me.dtpReverseDate.Location = New System.Drawing.Point(148, 52)
        Me.dtpReverseDate.Name = "dtpReverseDate"
        Me.dtpReverseDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpReverseDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpReverseDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpReverseDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpReverseDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpReverseDate.TabIndex = 90
        '
        'dtpSettDate
        '
        Me.dtpSettDate.EditValue = Nothing
        Me.dtpSettDate.EnterMoveNextControl = True
        Me.dtpSettDate.Location = New System.Drawing.Point(148, 26)
        Me.dtpSettDate.Name = "dtpSettDate"
        Me.dtpSettDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpSettDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpSettDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpSettDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpSettDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpSettDate.TabIndex = 88
        '
        'LblSettDate
        '
        Me.LblSettDate.Location = New System.Drawing.Point(18, 29)
        Me.LblSettDate.Name = "LblSettDate"
        Me.LblSettDate.Size = New System.Drawing.Size(56, 13)
        Me.LblSettDate.TabIndex = 89
        Me.LblSettDate.Text = "LblSettDate"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnExport)
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Controls.Add(Me.btnNew)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(916, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(318, 164)
        Me.PanelControl1.TabIndex = 6
        '
        'btnExport
        '
        Me.btnExport.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(108, 94)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(101, 66)
        Me.btnExport.TabIndex = 33
        Me.btnExport.Text = "btnExport"
        '
        'SaveFile
        '
        Me.SaveFile.DefaultExt = "xls"
        Me.SaveFile.FileName = "SBLBilling"
        '
        'gcAgentSoftComm
        '
        Me.gcAgentSoftComm.Caption = "gcAgentSoftComm"
        Me.gcAgentSoftComm.FieldName = "TranExpenses"
        Me.gcAgentSoftComm.Name = "gcAgentSoftComm"
        Me.gcAgentSoftComm.OptionsFilter.AllowAutoFilter = False
        '
        'UcRSBLBillingEvents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcBillingTran)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "UcRSBLBillingEvents"
        Me.Size = New System.Drawing.Size(1236, 648)
        CType(Me.GridViewReversal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpRevDate2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpRevDate2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBillingTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAgency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilter.ResumeLayout(False)
        Me.GrpFilter.PerformLayout()
        CType(Me.chkSelectAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSecCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControlBillingInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlBillingInfo.ResumeLayout(False)
        Me.GroupControlBillingInfo.PerformLayout()
        CType(Me.dtpReverseDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpReverseDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSettDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbAgency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents GrpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblMode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpAccDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblAccountingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblAgency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstRemarks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcBillingTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkSelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSCProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMonthEndDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSettCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewReversal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GcRSelectReverse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRStock As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRRevDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcRNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcREventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtpRevDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblRevDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSecCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblSecCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControlBillingInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpSettDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblSettDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents DtpRevDate2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents dtpReverseDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBillingAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccEventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveFile As SaveFileDialog
    Friend WithEvents gcAgentSoftComm As DevExpress.XtraGrid.Columns.GridColumn
End Class
