Imports DevExpress.Office.Utils
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPCashAdjustment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPCashAdjustment))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.GcHeaderCashAdjustment = New DevExpress.XtraEditors.GroupControl()
        Me.GCTrn = New DevExpress.XtraGrid.GridControl()
        Me.GVTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvSelection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvPrinciple = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gvPlaceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gvFinancialInstitution = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCashType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcHeaderCashAdjustment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcHeaderCashAdjustment.SuspendLayout()
        CType(Me.GCTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.lblFund)
        Me.PanelControl1.Controls.Add(Me.picBuySell)
        Me.PanelControl1.Controls.Add(Me.lblTradeDate)
        Me.PanelControl1.Controls.Add(Me.dtTradeDate)
        Me.PanelControl1.Controls.Add(Me.cmbFundCode)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 28)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1289, 111)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(890, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(399, 111)
        Me.PanelControl3.TabIndex = 93
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnSearch)
        Me.PanelControl2.Controls.Add(Me.btnUpdate)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 37)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(399, 74)
        Me.PanelControl2.TabIndex = 92
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSearch.ImageOptions.Image = My.Resources.Resources.Fendaren_Search
        Me.btnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSearch.Location = New System.Drawing.Point(191, 0)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(104, 74)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "btnSearch"
        '
        'btnUpdate
        '
        Me.btnUpdate.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpdate.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnUpdate.ImageOptions.Image = My.Resources.Resources.Fendaren_Upload
        Me.btnUpdate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpdate.Location = New System.Drawing.Point(295, 0)
        Me.btnUpdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(104, 74)
        Me.btnUpdate.TabIndex = 8
        Me.btnUpdate.Text = "btnUpdate"
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(119, 26)
        Me.lblFund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(41, 16)
        Me.lblFund.TabIndex = 79
        Me.lblFund.Text = "lblFund"
        '
        'picBuySell
        '
        Me.picBuySell.BackColor = System.Drawing.Color.White
        Me.picBuySell.Image = CType(resources.GetObject("picBuySell.Image"), System.Drawing.Image)
        Me.picBuySell.Location = New System.Drawing.Point(12, 6)
        Me.picBuySell.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(87, 98)
        Me.picBuySell.TabIndex = 91
        Me.picBuySell.TabStop = False
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(119, 57)
        Me.lblTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(73, 16)
        Me.lblTradeDate.TabIndex = 87
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(258, 53)
        Me.dtTradeDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTradeDate.Size = New System.Drawing.Size(175, 22)
        Me.dtTradeDate.TabIndex = 1
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(258, 21)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "Fund Code"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 408
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCode.TabIndex = 0
        '
        'GcHeaderCashAdjustment
        '
        Me.GcHeaderCashAdjustment.Controls.Add(Me.GCTrn)
        Me.GcHeaderCashAdjustment.Controls.Add(Me.PanelControl1)
        Me.GcHeaderCashAdjustment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcHeaderCashAdjustment.Location = New System.Drawing.Point(0, 0)
        Me.GcHeaderCashAdjustment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GcHeaderCashAdjustment.Name = "GcHeaderCashAdjustment"
        Me.GcHeaderCashAdjustment.Size = New System.Drawing.Size(1293, 681)
        Me.GcHeaderCashAdjustment.TabIndex = 1
        Me.GcHeaderCashAdjustment.Text = "Cash Transaction Adjustment (Only Interest Rate /  Maturity Date)"
        '
        'GCTrn
        '
        Me.GCTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GCTrn.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GCTrn.Location = New System.Drawing.Point(2, 139)
        Me.GCTrn.MainView = Me.GVTrn
        Me.GCTrn.Margin = New System.Windows.Forms.Padding(2)
        Me.GCTrn.Name = "GCTrn"
        Me.GCTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2})
        Me.GCTrn.Size = New System.Drawing.Size(1289, 540)
        Me.GCTrn.TabIndex = 19
        Me.GCTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVTrn, Me.GridView3})
        '
        'GVTrn
        '
        Me.GVTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvSelection, Me.gvFund, Me.gvPrinciple, Me.gvRate, Me.gvAccDate, Me.gvPlaceDate, Me.gvMaturityDate, Me.gvFinancialInstitution, Me.gvCashType, Me.gvStockCode, Me.gvMasterID})
        Me.GVTrn.DetailHeight = 431
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.IndianRed
        StyleFormatCondition1.Appearance.Options.HighPriority = True
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        Me.GVTrn.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GVTrn.GridControl = Me.GCTrn
        Me.GVTrn.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GVTrn.Name = "GVTrn"
        Me.GVTrn.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.CheckDefaultDetail
        Me.GVTrn.OptionsView.BestFitMaxRowCount = 1
        Me.GVTrn.OptionsView.ColumnAutoWidth = False
        Me.GVTrn.OptionsView.ShowGroupPanel = False
        Me.GVTrn.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvFund, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GVTrn.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'gvSelection
        '
        Me.gvSelection.Caption = "gvSelection"
        Me.gvSelection.FieldName = "Selection"
        Me.gvSelection.MinWidth = 82
        Me.gvSelection.Name = "gvSelection"
        Me.gvSelection.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvSelection.OptionsColumn.FixedWidth = True
        Me.gvSelection.OptionsFilter.AllowAutoFilter = False
        Me.gvSelection.OptionsFilter.AllowFilter = False
        Me.gvSelection.OptionsFilter.ImmediateUpdateAutoFilter = False
        Me.gvSelection.Visible = True
        Me.gvSelection.VisibleIndex = 0
        Me.gvSelection.Width = 82
        '
        'gvFund
        '
        Me.gvFund.Caption = "gvFund"
        Me.gvFund.FieldName = "qFundCode"
        Me.gvFund.MinWidth = 175
        Me.gvFund.Name = "gvFund"
        Me.gvFund.OptionsColumn.AllowEdit = False
        Me.gvFund.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvFund.OptionsColumn.FixedWidth = True
        Me.gvFund.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.gvFund.Visible = True
        Me.gvFund.VisibleIndex = 1
        Me.gvFund.Width = 175
        '
        'gvPrinciple
        '
        Me.gvPrinciple.Caption = "gvPrinciple"
        Me.gvPrinciple.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.gvPrinciple.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvPrinciple.FieldName = "UnitFaceValue"
        Me.gvPrinciple.MinWidth = 292
        Me.gvPrinciple.Name = "gvPrinciple"
        Me.gvPrinciple.OptionsColumn.AllowEdit = False
        Me.gvPrinciple.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvPrinciple.OptionsColumn.FixedWidth = True
        Me.gvPrinciple.Visible = True
        Me.gvPrinciple.VisibleIndex = 2
        Me.gvPrinciple.Width = 93
        '
        'gvRate
        '
        Me.gvRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvRate.AppearanceCell.Options.UseBackColor = True
        Me.gvRate.Caption = "gvRate"
        Me.gvRate.FieldName = "PurchaseYTM"
        Me.gvRate.MinWidth = 140
        Me.gvRate.Name = "gvRate"
        Me.gvRate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvRate.OptionsColumn.FixedWidth = True
        Me.gvRate.Visible = True
        Me.gvRate.VisibleIndex = 3
        Me.gvRate.Width = 85
        '
        'gvAccDate
        '
        Me.gvAccDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvAccDate.AppearanceCell.Options.UseBackColor = True
        Me.gvAccDate.Caption = "gvAccDate"
        Me.gvAccDate.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.gvAccDate.FieldName = "AccDate"
        Me.gvAccDate.MinWidth = 25
        Me.gvAccDate.Name = "gvAccDate"
        Me.gvAccDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvAccDate.OptionsColumn.FixedWidth = True
        Me.gvAccDate.Visible = True
        Me.gvAccDate.VisibleIndex = 8
        Me.gvAccDate.Width = 94
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'gvPlaceDate
        '
        Me.gvPlaceDate.Caption = "gvPlaceDate"
        Me.gvPlaceDate.FieldName = "PurchaseDate"
        Me.gvPlaceDate.MinWidth = 140
        Me.gvPlaceDate.Name = "gvPlaceDate"
        Me.gvPlaceDate.OptionsColumn.AllowEdit = False
        Me.gvPlaceDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvPlaceDate.OptionsColumn.FixedWidth = True
        Me.gvPlaceDate.Visible = True
        Me.gvPlaceDate.VisibleIndex = 7
        Me.gvPlaceDate.Width = 87
        '
        'gvMaturityDate
        '
        Me.gvMaturityDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvMaturityDate.AppearanceCell.Options.UseBackColor = True
        Me.gvMaturityDate.Caption = "gvMaturityDate"
        Me.gvMaturityDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.gvMaturityDate.FieldName = "MaturityDate"
        Me.gvMaturityDate.MinWidth = 140
        Me.gvMaturityDate.Name = "gvMaturityDate"
        Me.gvMaturityDate.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvMaturityDate.OptionsColumn.FixedWidth = True
        Me.gvMaturityDate.Visible = True
        Me.gvMaturityDate.VisibleIndex = 9
        Me.gvMaturityDate.Width = 87
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'gvFinancialInstitution
        '
        Me.gvFinancialInstitution.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gvFinancialInstitution.AppearanceCell.Options.UseBackColor = True
        Me.gvFinancialInstitution.AppearanceHeader.BackColor = System.Drawing.Color.Transparent
        Me.gvFinancialInstitution.AppearanceHeader.Options.UseBackColor = True
        Me.gvFinancialInstitution.Caption = "gvFinancialInstitution"
        Me.gvFinancialInstitution.FieldName = "qCPCode"
        Me.gvFinancialInstitution.MinWidth = 175
        Me.gvFinancialInstitution.Name = "gvFinancialInstitution"
        Me.gvFinancialInstitution.OptionsColumn.AllowEdit = False
        Me.gvFinancialInstitution.ToolTip = "Financial Institution"
        Me.gvFinancialInstitution.Visible = True
        Me.gvFinancialInstitution.VisibleIndex = 4
        Me.gvFinancialInstitution.Width = 175
        '
        'gvCashType
        '
        Me.gvCashType.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gvCashType.AppearanceCell.Options.UseBackColor = True
        Me.gvCashType.AppearanceHeader.BackColor = System.Drawing.Color.Transparent
        Me.gvCashType.AppearanceHeader.Options.UseBackColor = True
        Me.gvCashType.Caption = "gvCashType"
        Me.gvCashType.FieldName = "qCshType"
        Me.gvCashType.MinWidth = 117
        Me.gvCashType.Name = "gvCashType"
        Me.gvCashType.OptionsColumn.AllowEdit = False
        Me.gvCashType.ToolTip = "Cash Type"
        Me.gvCashType.Visible = True
        Me.gvCashType.VisibleIndex = 6
        Me.gvCashType.Width = 117
        '
        'gvStockCode
        '
        Me.gvStockCode.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gvStockCode.AppearanceCell.Options.UseBackColor = True
        Me.gvStockCode.Caption = "gvStockCode"
        Me.gvStockCode.FieldName = "qStockCode"
        Me.gvStockCode.MinWidth = 175
        Me.gvStockCode.Name = "gvStockCode"
        Me.gvStockCode.OptionsColumn.AllowEdit = False
        Me.gvStockCode.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvStockCode.OptionsColumn.FixedWidth = True
        Me.gvStockCode.Visible = True
        Me.gvStockCode.VisibleIndex = 5
        Me.gvStockCode.Width = 117
        '
        'gvMasterID
        '
        Me.gvMasterID.Caption = "gvMasterID"
        Me.gvMasterID.FieldName = "qMasterID"
        Me.gvMasterID.MinWidth = 23
        Me.gvMasterID.Name = "gvMasterID"
        Me.gvMasterID.OptionsColumn.AllowEdit = False
        Me.gvMasterID.Visible = True
        Me.gvMasterID.VisibleIndex = 10
        Me.gvMasterID.Width = 131
        '
        'GridView3
        '
        Me.GridView3.Appearance.Row.BackColor = System.Drawing.Color.PeachPuff
        Me.GridView3.Appearance.Row.Options.UseBackColor = True
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.DetailHeight = 431
        Me.GridView3.GridControl = Me.GCTrn
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Fund"
        Me.GridColumn14.FieldName = "qFundCode"
        Me.GridColumn14.MinWidth = 23
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        Me.GridColumn14.Width = 87
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "TB Date"
        Me.GridColumn15.FieldName = "TBDate"
        Me.GridColumn15.MinWidth = 23
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 1
        Me.GridColumn15.Width = 87
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Total Cash Available"
        Me.GridColumn16.FieldName = "TotalCashAvailable"
        Me.GridColumn16.MinWidth = 23
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        Me.GridColumn16.Width = 87
        '
        'UCRPCashAdjustment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GcHeaderCashAdjustment)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRPCashAdjustment"
        Me.Size = New System.Drawing.Size(1293, 681)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcHeaderCashAdjustment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcHeaderCashAdjustment.ResumeLayout(False)
        CType(Me.GCTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GcHeaderCashAdjustment As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picBuySell As PictureBox
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GCTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents GVTrn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvSelection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvPrinciple As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvPlaceDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFinancialInstitution As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvCashType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents gvAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
End Class
