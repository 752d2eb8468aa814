<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRAGLodgement
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRAGLodgement))
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcLodId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccPolicyNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSubProductID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCommissionAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqAgentCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCovenantCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEffectiveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMatchDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPaidStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUploadFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKeyInBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKeyInDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEventID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccrematch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gcEnquiry = New DevExpress.XtraEditors.GroupControl()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUploadCommision = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.BtnExcel = New System.Windows.Forms.ToolStripButton()
        Me.cmbStatus = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAccPolicyNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbFundGrp = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpUploadDateTo = New DevExpress.XtraEditors.DateEdit()
        Me.btnListAgentLodge = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpUploadDateFr = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.grpAgentComm = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnReMatch = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnPerformMatch = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.gcContributionAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRecordType = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcEnquiry.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccPolicyNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpUploadDateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpUploadDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpUploadDateFr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpUploadDateFr.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAgentComm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAgentComm.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridControl1
        '
        Me.gridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        GridLevelNode1.RelationName = "Level1"
        Me.gridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gridControl1.Location = New System.Drawing.Point(2, 28)
        Me.gridControl1.MainView = Me.GridView1
        Me.gridControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gridControl1.Name = "gridControl1"
        Me.gridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3})
        Me.gridControl1.Size = New System.Drawing.Size(1265, 513)
        Me.gridControl1.TabIndex = 0
        Me.gridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcDelete, Me.gcLodId, Me.gcAccPolicyNo, Me.gcqStockCode, Me.gcRecordType, Me.gccSubProductID, Me.gcContributionAmount, Me.gcCommissionAmount, Me.gcClientName, Me.gcqAgentCode, Me.gcCovenantCode, Me.gcEffectiveDate, Me.gcMatchDate, Me.gcqFundCode, Me.gcStatus, Me.gccPaidStatus, Me.gcUploadFileName, Me.gcKeyInBy, Me.gcKeyInDate, Me.gcEventID, Me.gccrematch})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridView1.FormatRules.Add(GridFormatRule1)
        Me.GridView1.GridControl = Me.gridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gcDelete
        '
        Me.gcDelete.Caption = "Delete"
        Me.gcDelete.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.gcDelete.FieldName = "Delete"
        Me.gcDelete.MinWidth = 24
        Me.gcDelete.Name = "gcDelete"
        Me.gcDelete.Width = 94
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'gcLodId
        '
        Me.gcLodId.Caption = "Lod ID"
        Me.gcLodId.FieldName = "LodID"
        Me.gcLodId.MinWidth = 24
        Me.gcLodId.Name = "gcLodId"
        Me.gcLodId.OptionsColumn.AllowEdit = False
        Me.gcLodId.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "LodId", "Result Count : {0}")})
        Me.gcLodId.Visible = True
        Me.gcLodId.VisibleIndex = 1
        Me.gcLodId.Width = 94
        '
        'gcAccPolicyNo
        '
        Me.gcAccPolicyNo.Caption = "Account/Policy No"
        Me.gcAccPolicyNo.FieldName = "AccPolicyNo"
        Me.gcAccPolicyNo.MinWidth = 24
        Me.gcAccPolicyNo.Name = "gcAccPolicyNo"
        Me.gcAccPolicyNo.OptionsColumn.ReadOnly = True
        Me.gcAccPolicyNo.Visible = True
        Me.gcAccPolicyNo.VisibleIndex = 2
        Me.gcAccPolicyNo.Width = 94
        '
        'gcqStockCode
        '
        Me.gcqStockCode.Caption = "Stock Code"
        Me.gcqStockCode.FieldName = "qStockCode"
        Me.gcqStockCode.MinWidth = 24
        Me.gcqStockCode.Name = "gcqStockCode"
        Me.gcqStockCode.OptionsColumn.AllowEdit = False
        Me.gcqStockCode.Visible = True
        Me.gcqStockCode.VisibleIndex = 3
        Me.gcqStockCode.Width = 94
        '
        'gccSubProductID
        '
        Me.gccSubProductID.Caption = "Product ID"
        Me.gccSubProductID.FieldName = "SubProductID"
        Me.gccSubProductID.MinWidth = 25
        Me.gccSubProductID.Name = "gccSubProductID"
        Me.gccSubProductID.OptionsColumn.AllowEdit = False
        Me.gccSubProductID.Visible = True
        Me.gccSubProductID.VisibleIndex = 5
        Me.gccSubProductID.Width = 94
        '
        'gcCommissionAmount
        '
        Me.gcCommissionAmount.Caption = "Commission Amount"
        Me.gcCommissionAmount.DisplayFormat.FormatString = "n2"
        Me.gcCommissionAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcCommissionAmount.FieldName = "CommissionAmount"
        Me.gcCommissionAmount.MinWidth = 24
        Me.gcCommissionAmount.Name = "gcCommissionAmount"
        Me.gcCommissionAmount.OptionsColumn.AllowEdit = False
        Me.gcCommissionAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CommissionAmount", "SUM={0:n2}")})
        Me.gcCommissionAmount.Visible = True
        Me.gcCommissionAmount.VisibleIndex = 7
        Me.gcCommissionAmount.Width = 94
        '
        'gcClientName
        '
        Me.gcClientName.Caption = "Client Name"
        Me.gcClientName.FieldName = "ClientName"
        Me.gcClientName.MinWidth = 24
        Me.gcClientName.Name = "gcClientName"
        Me.gcClientName.OptionsColumn.AllowEdit = False
        Me.gcClientName.Visible = True
        Me.gcClientName.VisibleIndex = 8
        Me.gcClientName.Width = 94
        '
        'gcqAgentCode
        '
        Me.gcqAgentCode.Caption = "Agent Code"
        Me.gcqAgentCode.FieldName = "qAgentCode"
        Me.gcqAgentCode.MinWidth = 24
        Me.gcqAgentCode.Name = "gcqAgentCode"
        Me.gcqAgentCode.OptionsColumn.AllowEdit = False
        Me.gcqAgentCode.Visible = True
        Me.gcqAgentCode.VisibleIndex = 9
        Me.gcqAgentCode.Width = 94
        '
        'gcCovenantCode
        '
        Me.gcCovenantCode.Caption = "Covenant Code"
        Me.gcCovenantCode.FieldName = "CovenantCode"
        Me.gcCovenantCode.MinWidth = 23
        Me.gcCovenantCode.Name = "gcCovenantCode"
        Me.gcCovenantCode.OptionsColumn.AllowEdit = False
        Me.gcCovenantCode.Visible = True
        Me.gcCovenantCode.VisibleIndex = 10
        Me.gcCovenantCode.Width = 87
        '
        'gcEffectiveDate
        '
        Me.gcEffectiveDate.Caption = "Effective | Commission Date"
        Me.gcEffectiveDate.FieldName = "EffectiveDate"
        Me.gcEffectiveDate.MinWidth = 24
        Me.gcEffectiveDate.Name = "gcEffectiveDate"
        Me.gcEffectiveDate.OptionsColumn.AllowEdit = False
        Me.gcEffectiveDate.Visible = True
        Me.gcEffectiveDate.VisibleIndex = 11
        Me.gcEffectiveDate.Width = 94
        '
        'gcMatchDate
        '
        Me.gcMatchDate.Caption = "Match Date"
        Me.gcMatchDate.FieldName = "MatchDate"
        Me.gcMatchDate.MinWidth = 24
        Me.gcMatchDate.Name = "gcMatchDate"
        Me.gcMatchDate.OptionsColumn.AllowEdit = False
        Me.gcMatchDate.Visible = True
        Me.gcMatchDate.VisibleIndex = 12
        Me.gcMatchDate.Width = 94
        '
        'gcqFundCode
        '
        Me.gcqFundCode.Caption = "Fund Code"
        Me.gcqFundCode.FieldName = "qFundCode"
        Me.gcqFundCode.MinWidth = 24
        Me.gcqFundCode.Name = "gcqFundCode"
        Me.gcqFundCode.OptionsColumn.AllowEdit = False
        Me.gcqFundCode.Visible = True
        Me.gcqFundCode.VisibleIndex = 13
        Me.gcqFundCode.Width = 94
        '
        'gcStatus
        '
        Me.gcStatus.Caption = "Status"
        Me.gcStatus.FieldName = "Status"
        Me.gcStatus.MinWidth = 24
        Me.gcStatus.Name = "gcStatus"
        Me.gcStatus.OptionsColumn.AllowEdit = False
        Me.gcStatus.Visible = True
        Me.gcStatus.VisibleIndex = 14
        Me.gcStatus.Width = 94
        '
        'gccPaidStatus
        '
        Me.gccPaidStatus.Caption = "Payment Status"
        Me.gccPaidStatus.FieldName = "PaidStatus"
        Me.gccPaidStatus.MinWidth = 25
        Me.gccPaidStatus.Name = "gccPaidStatus"
        Me.gccPaidStatus.OptionsColumn.AllowEdit = False
        Me.gccPaidStatus.Visible = True
        Me.gccPaidStatus.VisibleIndex = 15
        Me.gccPaidStatus.Width = 94
        '
        'gcUploadFileName
        '
        Me.gcUploadFileName.Caption = "File Name"
        Me.gcUploadFileName.FieldName = "UploadFileName"
        Me.gcUploadFileName.MinWidth = 24
        Me.gcUploadFileName.Name = "gcUploadFileName"
        Me.gcUploadFileName.OptionsColumn.AllowEdit = False
        Me.gcUploadFileName.Visible = True
        Me.gcUploadFileName.VisibleIndex = 16
        Me.gcUploadFileName.Width = 94
        '
        'gcKeyInBy
        '
        Me.gcKeyInBy.Caption = "KeyInBy"
        Me.gcKeyInBy.FieldName = "KeyInBy"
        Me.gcKeyInBy.MinWidth = 24
        Me.gcKeyInBy.Name = "gcKeyInBy"
        Me.gcKeyInBy.OptionsColumn.AllowEdit = False
        Me.gcKeyInBy.Visible = True
        Me.gcKeyInBy.VisibleIndex = 17
        Me.gcKeyInBy.Width = 94
        '
        'gcKeyInDate
        '
        Me.gcKeyInDate.Caption = "KeyInDate"
        Me.gcKeyInDate.FieldName = "KeyInDate"
        Me.gcKeyInDate.MinWidth = 24
        Me.gcKeyInDate.Name = "gcKeyInDate"
        Me.gcKeyInDate.OptionsColumn.AllowEdit = False
        Me.gcKeyInDate.Visible = True
        Me.gcKeyInDate.VisibleIndex = 18
        Me.gcKeyInDate.Width = 94
        '
        'gcEventID
        '
        Me.gcEventID.Caption = "Event ID"
        Me.gcEventID.FieldName = "qEventTrxID"
        Me.gcEventID.MinWidth = 25
        Me.gcEventID.Name = "gcEventID"
        Me.gcEventID.Width = 94
        '
        'gccrematch
        '
        Me.gccrematch.Caption = "Re-match"
        Me.gccrematch.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.gccrematch.FieldName = "Rematch"
        Me.gccrematch.MinWidth = 25
        Me.gccrematch.Name = "gccrematch"
        Me.gccrematch.Visible = True
        Me.gccrematch.VisibleIndex = 19
        Me.gccrematch.Width = 94
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'gcEnquiry
        '
        Me.gcEnquiry.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gcEnquiry.Controls.Add(Me.BtnSearch)
        Me.gcEnquiry.Controls.Add(Me.btnUploadCommision)
        Me.gcEnquiry.Controls.Add(Me.ToolStrip)
        Me.gcEnquiry.Controls.Add(Me.cmbStatus)
        Me.gcEnquiry.Controls.Add(Me.LabelControl7)
        Me.gcEnquiry.Controls.Add(Me.txtAccPolicyNo)
        Me.gcEnquiry.Controls.Add(Me.LabelControl6)
        Me.gcEnquiry.Controls.Add(Me.CmbStockCode)
        Me.gcEnquiry.Controls.Add(Me.CmbFundGrp)
        Me.gcEnquiry.Controls.Add(Me.LabelControl5)
        Me.gcEnquiry.Controls.Add(Me.dtpUploadDateTo)
        Me.gcEnquiry.Controls.Add(Me.btnListAgentLodge)
        Me.gcEnquiry.Controls.Add(Me.dtpUploadDateFr)
        Me.gcEnquiry.Controls.Add(Me.LabelControl4)
        Me.gcEnquiry.Controls.Add(Me.LabelControl3)
        Me.gcEnquiry.Controls.Add(Me.LabelControl2)
        Me.gcEnquiry.Controls.Add(Me.CmbAgentCode)
        Me.gcEnquiry.Controls.Add(Me.LabelControl1)
        Me.gcEnquiry.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcEnquiry.Location = New System.Drawing.Point(0, 0)
        Me.gcEnquiry.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.gcEnquiry.Name = "gcEnquiry"
        Me.gcEnquiry.Size = New System.Drawing.Size(1273, 220)
        Me.gcEnquiry.TabIndex = 18
        Me.gcEnquiry.Text = "Filter Informations"
        '
        'BtnSearch
        '
        Me.BtnSearch.Appearance.Options.UseTextOptions = True
        Me.BtnSearch.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Default
        Me.BtnSearch.Location = New System.Drawing.Point(356, 118)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(119, 77)
        Me.BtnSearch.TabIndex = 70
        Me.BtnSearch.Text = "Search"
        '
        'btnUploadCommision
        '
        Me.btnUploadCommision.Appearance.Options.UseTextOptions = True
        Me.btnUploadCommision.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnUploadCommision.ImageOptions.Image = CType(resources.GetObject("btnUploadCommision.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUploadCommision.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Default
        Me.btnUploadCommision.Location = New System.Drawing.Point(587, 50)
        Me.btnUploadCommision.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnUploadCommision.Name = "btnUploadCommision"
        Me.btnUploadCommision.Size = New System.Drawing.Size(133, 95)
        Me.btnUploadCommision.TabIndex = 69
        Me.btnUploadCommision.Text = "Upload Commission"
        '
        'ToolStrip
        '
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnExcel})
        Me.ToolStrip.Location = New System.Drawing.Point(2, 181)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip.Size = New System.Drawing.Size(32, 27)
        Me.ToolStrip.TabIndex = 68
        Me.ToolStrip.Text = "ToolStrip"
        '
        'BtnExcel
        '
        Me.BtnExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnExcel.Image = CType(resources.GetObject("BtnExcel.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(29, 24)
        Me.BtnExcel.ToolTipText = "Export Data To Excel"
        '
        'cmbStatus
        '
        Me.cmbStatus.Location = New System.Drawing.Point(138, 173)
        Me.cmbStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbStatus.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStatus.Properties.DropDownRows = 8
        Me.cmbStatus.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStatus.Properties.HotTrackItems = False
        Me.cmbStatus.Properties.NullText = ""
        Me.cmbStatus.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStatus.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStatus.Size = New System.Drawing.Size(150, 22)
        Me.cmbStatus.TabIndex = 67
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(32, 176)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl7.TabIndex = 66
        Me.LabelControl7.Text = "Status : "
        '
        'txtAccPolicyNo
        '
        Me.txtAccPolicyNo.Location = New System.Drawing.Point(138, 147)
        Me.txtAccPolicyNo.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtAccPolicyNo.Name = "txtAccPolicyNo"
        Me.txtAccPolicyNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAccPolicyNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtAccPolicyNo.Properties.MaxLength = 500
        Me.txtAccPolicyNo.Size = New System.Drawing.Size(150, 22)
        Me.txtAccPolicyNo.TabIndex = 65
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(32, 150)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl6.TabIndex = 56
        Me.LabelControl6.Text = "Acc/Policy No :"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(138, 121)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions3.EnableTransparency = False
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbStockCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 175, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 175, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 175, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default)})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem1.Text = "Stock Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please select the stock code"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbStockCode.SuperTip = SuperToolTip1
        Me.CmbStockCode.TabIndex = 55
        '
        'CmbFundGrp
        '
        Me.CmbFundGrp.Location = New System.Drawing.Point(138, 93)
        Me.CmbFundGrp.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbFundGrp.Name = "CmbFundGrp"
        Me.CmbFundGrp.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbFundGrp.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundGrp.Properties.DropDownRows = 8
        Me.CmbFundGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundGrp.Properties.HotTrackItems = False
        Me.CmbFundGrp.Properties.NullText = ""
        Me.CmbFundGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbFundGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundGrp.Size = New System.Drawing.Size(150, 22)
        Me.CmbFundGrp.TabIndex = 54
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(294, 69)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl5.TabIndex = 52
        Me.LabelControl5.Text = " To "
        '
        'dtpUploadDateTo
        '
        Me.dtpUploadDateTo.EditValue = Nothing
        Me.dtpUploadDateTo.EnterMoveNextControl = True
        Me.dtpUploadDateTo.Location = New System.Drawing.Point(325, 66)
        Me.dtpUploadDateTo.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpUploadDateTo.Name = "dtpUploadDateTo"
        Me.dtpUploadDateTo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpUploadDateTo.Properties.Appearance.Options.UseBackColor = True
        Me.dtpUploadDateTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpUploadDateTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpUploadDateTo.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem2.Text = "Payment Date"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Please Select Payment Date"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.dtpUploadDateTo.SuperTip = SuperToolTip2
        Me.dtpUploadDateTo.TabIndex = 51
        '
        'btnListAgentLodge
        '
        Me.btnListAgentLodge.Appearance.Options.UseTextOptions = True
        Me.btnListAgentLodge.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnListAgentLodge.ImageOptions.Image = My.Resources.Resources.List
        Me.btnListAgentLodge.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Default
        Me.btnListAgentLodge.Location = New System.Drawing.Point(728, 50)
        Me.btnListAgentLodge.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnListAgentLodge.Name = "btnListAgentLodge"
        Me.btnListAgentLodge.Size = New System.Drawing.Size(133, 95)
        Me.btnListAgentLodge.TabIndex = 5
        Me.btnListAgentLodge.Text = "View Agent's Lodgement "
        '
        'dtpUploadDateFr
        '
        Me.dtpUploadDateFr.EditValue = Nothing
        Me.dtpUploadDateFr.EnterMoveNextControl = True
        Me.dtpUploadDateFr.Location = New System.Drawing.Point(138, 66)
        Me.dtpUploadDateFr.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpUploadDateFr.Name = "dtpUploadDateFr"
        Me.dtpUploadDateFr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpUploadDateFr.Properties.Appearance.Options.UseBackColor = True
        Me.dtpUploadDateFr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpUploadDateFr.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpUploadDateFr.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem3.Text = "Payment Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Please Select Payment Date"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtpUploadDateFr.SuperTip = SuperToolTip3
        Me.dtpUploadDateFr.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(32, 124)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl4.TabIndex = 48
        Me.LabelControl4.Text = "Product Code :"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(32, 69)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(74, 16)
        Me.LabelControl3.TabIndex = 47
        Me.LabelControl3.Text = "Upload Date:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(32, 96)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl2.TabIndex = 45
        Me.LabelControl2.Text = "Fund Code:"
        '
        'CmbAgentCode
        '
        Me.CmbAgentCode.Location = New System.Drawing.Point(138, 40)
        Me.CmbAgentCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbAgentCode.Name = "CmbAgentCode"
        Me.CmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbAgentCode.Properties.DropDownRows = 8
        Me.CmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbAgentCode.Properties.HotTrackItems = False
        Me.CmbAgentCode.Properties.NullText = ""
        Me.CmbAgentCode.Properties.PopupWidth = 408
        Me.CmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbAgentCode.Size = New System.Drawing.Size(150, 22)
        ToolTipTitleItem4.Text = "Agent Code"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Please Select Agent Code"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbAgentCode.SuperTip = SuperToolTip4
        Me.CmbAgentCode.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(32, 43)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl1.TabIndex = 14
        Me.LabelControl1.Text = "Agent Code:"
        '
        'grpAgentComm
        '
        Me.grpAgentComm.Controls.Add(Me.gridControl1)
        Me.grpAgentComm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAgentComm.Location = New System.Drawing.Point(2, 2)
        Me.grpAgentComm.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.grpAgentComm.Name = "grpAgentComm"
        Me.grpAgentComm.Size = New System.Drawing.Size(1269, 543)
        Me.grpAgentComm.TabIndex = 20
        Me.grpAgentComm.Text = "Agent Account Commission Details"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnReMatch)
        Me.PanelControl1.Controls.Add(Me.BtnDelete)
        Me.PanelControl1.Controls.Add(Me.BtnPerformMatch)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1269, 81)
        Me.PanelControl1.TabIndex = 21
        '
        'btnReMatch
        '
        Me.btnReMatch.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnReMatch.ImageOptions.Image = CType(resources.GetObject("btnReMatch.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReMatch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Default
        Me.btnReMatch.Location = New System.Drawing.Point(112, 2)
        Me.btnReMatch.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnReMatch.Name = "btnReMatch"
        Me.btnReMatch.Size = New System.Drawing.Size(110, 77)
        Me.btnReMatch.TabIndex = 11
        Me.btnReMatch.Text = "Re-Match"
        '
        'BtnDelete
        '
        Me.BtnDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnDelete.ImageOptions.Image = CType(resources.GetObject("BtnDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnDelete.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Default
        Me.BtnDelete.Location = New System.Drawing.Point(2, 2)
        Me.BtnDelete.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(110, 77)
        ToolTipTitleItem5.Text = "Delete"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Action will Delete the selected (checkbox) Commisssion"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.BtnDelete.SuperTip = SuperToolTip5
        Me.BtnDelete.TabIndex = 10
        Me.BtnDelete.Text = "Delete"
        '
        'BtnPerformMatch
        '
        Me.BtnPerformMatch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPerformMatch.ImageOptions.Image = CType(resources.GetObject("BtnPerformMatch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnPerformMatch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.Default
        Me.BtnPerformMatch.Location = New System.Drawing.Point(1123, 2)
        Me.BtnPerformMatch.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.BtnPerformMatch.Name = "BtnPerformMatch"
        Me.BtnPerformMatch.Size = New System.Drawing.Size(144, 77)
        ToolTipTitleItem6.Text = "Save"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Matching will perform on all ""P-Pending"" status transaction"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.BtnPerformMatch.SuperTip = SuperToolTip6
        Me.BtnPerformMatch.TabIndex = 8
        Me.BtnPerformMatch.Text = "Perform Matching"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.PanelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 767)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1273, 85)
        Me.PanelControl2.TabIndex = 22
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.grpAgentComm)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 220)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1273, 547)
        Me.PanelControl3.TabIndex = 23
        '
        'gcContributionAmount
        '
        Me.gcContributionAmount.Caption = "Contribution Amount"
        Me.gcContributionAmount.DisplayFormat.FormatString = "n2"
        Me.gcContributionAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcContributionAmount.FieldName = "ContributionAmount"
        Me.gcContributionAmount.MinWidth = 25
        Me.gcContributionAmount.Name = "gcContributionAmount"
        Me.gcContributionAmount.OptionsColumn.AllowEdit = False
        Me.gcContributionAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ContributionAmount", "SUM={0:n2}")})
        Me.gcContributionAmount.Visible = True
        Me.gcContributionAmount.VisibleIndex = 6
        Me.gcContributionAmount.Width = 94
        '
        'gcRecordType
        '
        Me.gcRecordType.Caption = "Record Type"
        Me.gcRecordType.FieldName = "RecordType"
        Me.gcRecordType.MinWidth = 25
        Me.gcRecordType.Name = "gcRecordType"
        Me.gcRecordType.OptionsColumn.AllowEdit = False
        Me.gcRecordType.Visible = True
        Me.gcRecordType.VisibleIndex = 4
        Me.gcRecordType.Width = 94
        '
        'UcRAGLodgement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.gcEnquiry)
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Name = "UcRAGLodgement"
        Me.Size = New System.Drawing.Size(1273, 852)
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcEnquiry.ResumeLayout(False)
        Me.gcEnquiry.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccPolicyNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpUploadDateTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpUploadDateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpUploadDateFr.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpUploadDateFr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAgentComm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAgentComm.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcEnquiry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnListAgentLodge As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpUploadDateFr As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpAgentComm As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpUploadDateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CmbFundGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BtnPerformMatch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAccPolicyNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gcDelete As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcLodId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccPolicyNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCommissionAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcClientName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqAgentCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEffectiveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMatchDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcKeyInBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcKeyInDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStatus As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gcqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUploadFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents gcCovenantCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents btnUploadCommision As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccPaidStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEventID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccSubProductID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccrematch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnReMatch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcRecordType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcContributionAmount As DevExpress.XtraGrid.Columns.GridColumn
End Class
