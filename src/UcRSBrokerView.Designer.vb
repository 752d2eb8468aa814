<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRSBrokerView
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSBrokerView))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gvColChecking = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpStock = New DevExpress.XtraEditors.GroupControl()
        Me.CmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbEntity = New FendarenControls.FendarenLookUpEdit()
        Me.LblEntity = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockName = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInitial = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GridBrokerView = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCpCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCpName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAssetAccTypeDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColCDSNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAsPerCDS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColVariances = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAssetAccType = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GrpStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpStock.SuspendLayout()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbEntity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridBrokerView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvColChecking
        '
        Me.gvColChecking.Caption = "Checking"
        Me.gvColChecking.FieldName = "Checking"
        Me.gvColChecking.MinWidth = 50
        Me.gvColChecking.Name = "gvColChecking"
        Me.gvColChecking.OptionsColumn.AllowEdit = False
        Me.gvColChecking.Visible = True
        Me.gvColChecking.VisibleIndex = 10
        Me.gvColChecking.Width = 112
        '
        'GrpStock
        '
        Me.GrpStock.Controls.Add(Me.CmbCPCode)
        Me.GrpStock.Controls.Add(Me.LblCPCode)
        Me.GrpStock.Controls.Add(Me.CmbFundCode)
        Me.GrpStock.Controls.Add(Me.LblFundCode)
        Me.GrpStock.Controls.Add(Me.CmbEntity)
        Me.GrpStock.Controls.Add(Me.LblEntity)
        Me.GrpStock.Controls.Add(Me.LblStockName)
        Me.GrpStock.Controls.Add(Me.LblStockCode)
        Me.GrpStock.Controls.Add(Me.CmbStockCode)
        Me.GrpStock.Controls.Add(Me.PanelControl1)
        Me.GrpStock.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpStock.Location = New System.Drawing.Point(0, 0)
        Me.GrpStock.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpStock.Name = "GrpStock"
        Me.GrpStock.Size = New System.Drawing.Size(1536, 219)
        Me.GrpStock.TabIndex = 0
        Me.GrpStock.Text = "GrpSelection"
        '
        'CmbCPCode
        '
        Me.CmbCPCode.Location = New System.Drawing.Point(130, 161)
        Me.CmbCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbCPCode.Name = "CmbCPCode"
        Me.CmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbCPCode.Properties.DropDownRows = 8
        Me.CmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPCode.Properties.HotTrackItems = False
        Me.CmbCPCode.Properties.NullText = ""
        Me.CmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPCode.Size = New System.Drawing.Size(225, 26)
        Me.CmbCPCode.TabIndex = 3
        '
        'LblCPCode
        '
        Me.LblCPCode.Location = New System.Drawing.Point(26, 165)
        Me.LblCPCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblCPCode.Name = "LblCPCode"
        Me.LblCPCode.Size = New System.Drawing.Size(76, 19)
        Me.LblCPCode.TabIndex = 32
        Me.LblCPCode.Text = "LblCPCode"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(130, 124)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(225, 26)
        Me.CmbFundCode.TabIndex = 2
        '
        'LblFundCode
        '
        Me.LblFundCode.Location = New System.Drawing.Point(26, 129)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(92, 19)
        Me.LblFundCode.TabIndex = 30
        Me.LblFundCode.Text = "LblFundCode"
        '
        'CmbEntity
        '
        Me.CmbEntity.Location = New System.Drawing.Point(130, 88)
        Me.CmbEntity.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbEntity.Name = "CmbEntity"
        Me.CmbEntity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbEntity.Properties.DropDownRows = 8
        Me.CmbEntity.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbEntity.Properties.HotTrackItems = False
        Me.CmbEntity.Properties.NullText = ""
        Me.CmbEntity.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbEntity.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbEntity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbEntity.Size = New System.Drawing.Size(225, 26)
        Me.CmbEntity.TabIndex = 1
        '
        'LblEntity
        '
        Me.LblEntity.Location = New System.Drawing.Point(26, 92)
        Me.LblEntity.Margin = New System.Windows.Forms.Padding(4)
        Me.LblEntity.Name = "LblEntity"
        Me.LblEntity.Size = New System.Drawing.Size(61, 19)
        Me.LblEntity.TabIndex = 28
        Me.LblEntity.Text = "LblEntity"
        '
        'LblStockName
        '
        Me.LblStockName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblStockName.Location = New System.Drawing.Point(399, 56)
        Me.LblStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(466, 19)
        Me.LblStockName.TabIndex = 11
        Me.LblStockName.Text = "LblStockName"
        Me.LblStockName.Visible = False
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(26, 56)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(95, 19)
        Me.LblStockCode.TabIndex = 10
        Me.LblStockCode.Text = "LblStockCode"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(130, 51)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem1.Text = "List All"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click To Retrive Full List Of Stock"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupWidth = 525
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(225, 26)
        Me.CmbStockCode.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.btnExcel)
        Me.PanelControl1.Controls.Add(Me.btnInitial)
        Me.PanelControl1.Controls.Add(Me.PanelControl4)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(1112, 34)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(422, 183)
        Me.PanelControl1.TabIndex = 0
        '
        'btnExcel
        '
        Me.btnExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExcel.ImageOptions.Image = CType(resources.GetObject("btnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExcel.Location = New System.Drawing.Point(47, 50)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(150, 91)
        Me.btnExcel.TabIndex = 4
        Me.btnExcel.Text = "btnExcel"
        '
        'btnInitial
        '
        Me.btnInitial.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnInitial.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Calendar
        Me.btnInitial.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnInitial.Location = New System.Drawing.Point(197, 50)
        Me.btnInitial.Margin = New System.Windows.Forms.Padding(4)
        Me.btnInitial.Name = "btnInitial"
        Me.btnInitial.Size = New System.Drawing.Size(150, 91)
        Me.btnInitial.TabIndex = 5
        Me.btnInitial.Text = "btnInitial"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl4.Location = New System.Drawing.Point(347, 50)
        Me.PanelControl4.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(75, 91)
        Me.PanelControl4.TabIndex = 3
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(422, 50)
        Me.PanelControl3.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 141)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(422, 42)
        Me.PanelControl2.TabIndex = 1
        '
        'GridBrokerView
        '
        Me.GridBrokerView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBrokerView.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridBrokerView.Location = New System.Drawing.Point(0, 219)
        Me.GridBrokerView.MainView = Me.GridView
        Me.GridBrokerView.Margin = New System.Windows.Forms.Padding(4)
        Me.GridBrokerView.Name = "GridBrokerView"
        Me.GridBrokerView.Size = New System.Drawing.Size(1536, 658)
        Me.GridBrokerView.TabIndex = 1
        Me.GridBrokerView.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColFundCode, Me.gvColFundName, Me.gvColStockCode, Me.gvColStockDesc, Me.gvColCpCode, Me.gvColCpName, Me.gvColAssetAccTypeDesc, Me.gvColCDSNo, Me.gvColUnit, Me.gvColAsPerCDS, Me.gvColVariances, Me.gvColChecking, Me.gvColAssetAccType})
        Me.GridView.DetailHeight = 512
        GridFormatRule1.Column = Me.gvColChecking
        GridFormatRule1.ColumnApplyTo = Me.gvColChecking
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "True"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gvColChecking
        GridFormatRule2.ColumnApplyTo = Me.gvColChecking
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightPink
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "False"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.GridView.FormatRules.Add(GridFormatRule1)
        Me.GridView.FormatRules.Add(GridFormatRule2)
        Me.GridView.GridControl = Me.GridBrokerView
        Me.GridView.GroupCount = 1
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Unit", Me.gvColUnit, "Total: {0:n2}")})
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColFundCode, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColFundName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColCpCode, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColStockCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "gvColFundCode"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 150
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 0
        Me.gvColFundCode.Width = 150
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "gvColFundName"
        Me.gvColFundName.FieldName = "FundName"
        Me.gvColFundName.MinWidth = 300
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.OptionsColumn.AllowEdit = False
        Me.gvColFundName.Visible = True
        Me.gvColFundName.VisibleIndex = 0
        Me.gvColFundName.Width = 363
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "gvColStockCode"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 150
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.OptionsColumn.AllowEdit = False
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 1
        Me.gvColStockCode.Width = 150
        '
        'gvColStockDesc
        '
        Me.gvColStockDesc.Caption = "gvColStockDesc"
        Me.gvColStockDesc.FieldName = "StockName"
        Me.gvColStockDesc.MinWidth = 150
        Me.gvColStockDesc.Name = "gvColStockDesc"
        Me.gvColStockDesc.OptionsColumn.AllowEdit = False
        Me.gvColStockDesc.Visible = True
        Me.gvColStockDesc.VisibleIndex = 2
        Me.gvColStockDesc.Width = 150
        '
        'gvColCpCode
        '
        Me.gvColCpCode.Caption = "gvColCpCode"
        Me.gvColCpCode.FieldName = "qCPCode"
        Me.gvColCpCode.MinWidth = 150
        Me.gvColCpCode.Name = "gvColCpCode"
        Me.gvColCpCode.OptionsColumn.AllowEdit = False
        Me.gvColCpCode.Visible = True
        Me.gvColCpCode.VisibleIndex = 3
        Me.gvColCpCode.Width = 150
        '
        'gvColCpName
        '
        Me.gvColCpName.Caption = "gvColCpName"
        Me.gvColCpName.FieldName = "CPName"
        Me.gvColCpName.MinWidth = 300
        Me.gvColCpName.Name = "gvColCpName"
        Me.gvColCpName.OptionsColumn.AllowEdit = False
        Me.gvColCpName.Visible = True
        Me.gvColCpName.VisibleIndex = 4
        Me.gvColCpName.Width = 300
        '
        'gvColAssetAccTypeDesc
        '
        Me.gvColAssetAccTypeDesc.Caption = "gvColAssetAccTypeDesc"
        Me.gvColAssetAccTypeDesc.FieldName = "qAssetAccTypeDesc"
        Me.gvColAssetAccTypeDesc.MinWidth = 300
        Me.gvColAssetAccTypeDesc.Name = "gvColAssetAccTypeDesc"
        Me.gvColAssetAccTypeDesc.OptionsColumn.AllowEdit = False
        Me.gvColAssetAccTypeDesc.Visible = True
        Me.gvColAssetAccTypeDesc.VisibleIndex = 5
        Me.gvColAssetAccTypeDesc.Width = 300
        '
        'gvColCDSNo
        '
        Me.gvColCDSNo.Caption = "gvColCDSNo"
        Me.gvColCDSNo.FieldName = "qCDSAcc"
        Me.gvColCDSNo.MinWidth = 150
        Me.gvColCDSNo.Name = "gvColCDSNo"
        Me.gvColCDSNo.OptionsColumn.AllowEdit = False
        Me.gvColCDSNo.Visible = True
        Me.gvColCDSNo.VisibleIndex = 6
        Me.gvColCDSNo.Width = 150
        '
        'gvColUnit
        '
        Me.gvColUnit.Caption = "gvColUnit"
        Me.gvColUnit.DisplayFormat.FormatString = "n"
        Me.gvColUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUnit.FieldName = "Unit"
        Me.gvColUnit.MinWidth = 375
        Me.gvColUnit.Name = "gvColUnit"
        Me.gvColUnit.OptionsColumn.AllowEdit = False
        Me.gvColUnit.Visible = True
        Me.gvColUnit.VisibleIndex = 7
        Me.gvColUnit.Width = 375
        '
        'gvColAsPerCDS
        '
        Me.gvColAsPerCDS.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColAsPerCDS.AppearanceCell.Options.UseBackColor = True
        Me.gvColAsPerCDS.Caption = "As Per CDS"
        Me.gvColAsPerCDS.DisplayFormat.FormatString = "n"
        Me.gvColAsPerCDS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAsPerCDS.FieldName = "AsPerCDS"
        Me.gvColAsPerCDS.MinWidth = 50
        Me.gvColAsPerCDS.Name = "gvColAsPerCDS"
        Me.gvColAsPerCDS.Visible = True
        Me.gvColAsPerCDS.VisibleIndex = 8
        Me.gvColAsPerCDS.Width = 112
        '
        'gvColVariances
        '
        Me.gvColVariances.Caption = "Variances"
        Me.gvColVariances.DisplayFormat.FormatString = "n"
        Me.gvColVariances.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColVariances.FieldName = "Variances"
        Me.gvColVariances.MinWidth = 50
        Me.gvColVariances.Name = "gvColVariances"
        Me.gvColVariances.OptionsColumn.AllowEdit = False
        Me.gvColVariances.UnboundExpression = "[Unit] - [AsPerCDS]"
        Me.gvColVariances.Visible = True
        Me.gvColVariances.VisibleIndex = 9
        Me.gvColVariances.Width = 112
        '
        'gvColAssetAccType
        '
        Me.gvColAssetAccType.Caption = "gvColAssetAccType"
        Me.gvColAssetAccType.FieldName = "qAssetAccType"
        Me.gvColAssetAccType.MinWidth = 30
        Me.gvColAssetAccType.Name = "gvColAssetAccType"
        Me.gvColAssetAccType.Width = 112
        '
        'UcRSBrokerView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridBrokerView)
        Me.Controls.Add(Me.GrpStock)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UcRSBrokerView"
        Me.Size = New System.Drawing.Size(1536, 877)
        CType(Me.GrpStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpStock.ResumeLayout(False)
        Me.GrpStock.PerformLayout()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbEntity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridBrokerView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpStock As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnInitial As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridBrokerView As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCpCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCpName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbEntity As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblEntity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColCDSNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gvColAssetAccTypeDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAssetAccType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAsPerCDS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColVariances As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColChecking As DevExpress.XtraGrid.Columns.GridColumn

End Class
