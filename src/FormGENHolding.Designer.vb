<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGENHolding
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.gccHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.rdgGENHolding = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnList = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcUPT = New DevExpress.XtraGrid.GridControl()
        Me.gvUPT = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDerTypeDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPurchaseYTM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccDerType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.dvpUPT = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rdgGENHolding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcUPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvUPT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpUPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccHolding
        '
        Me.gccHolding.Caption = "Units"
        Me.gccHolding.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccHolding.FieldName = "UnitFaceValue"
        Me.gccHolding.MinWidth = 40
        Me.gccHolding.Name = "gccHolding"
        Me.gccHolding.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccHolding.Visible = True
        Me.gccHolding.VisibleIndex = 5
        Me.gccHolding.Width = 180
        '
        'LblStockCode
        '
        Me.LblStockCode.Location = New System.Drawing.Point(60, 67)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(6)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(124, 25)
        Me.LblStockCode.TabIndex = 8
        Me.LblStockCode.Text = "LblStockCode"
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn1.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn1.Caption = "Fund Code"
        Me.GridColumn1.FieldName = "qFundCode"
        Me.GridColumn1.MinWidth = 40
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 230
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Holding"
        Me.GridColumn2.FieldName = "Holding"
        Me.GridColumn2.MinWidth = 40
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 150
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.Caption = "Unit Face Value"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "AllocateUnit"
        Me.GridColumn3.MinWidth = 40
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.ToolTip = "Key in the Unit for this transaction"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 162
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Proceed"
        Me.GridColumn4.FieldName = "Proceed"
        Me.GridColumn4.MinWidth = 40
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 144
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Market Value"
        Me.GridColumn5.FieldName = "MarketValue"
        Me.GridColumn5.MinWidth = 40
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 112
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Accrued Interest"
        Me.GridColumn6.FieldName = "AccruedInt"
        Me.GridColumn6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumn6.MinWidth = 40
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 176
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.GridColumn7.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn7.Caption = "Adjustment"
        Me.GridColumn7.FieldName = "Adjustment"
        Me.GridColumn7.MinWidth = 40
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.ToolTip = "Key in an amount to adjust this transaction"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 120
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "NAV"
        Me.GridColumn8.FieldName = "NAV"
        Me.GridColumn8.MinWidth = 40
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 140
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LblTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(1712, 108)
        Me.pRsOrderBanner.TabIndex = 64
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(490, 108)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.White
        Me.LblTitle.Location = New System.Drawing.Point(502, 17)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(409, 39)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "General Product Holding"
        '
        'btnSelect
        '
        Me.btnSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSelect.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSelect.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Select
        Me.btnSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSelect.Location = New System.Drawing.Point(1481, 3)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(6)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(228, 140)
        Me.btnSelect.TabIndex = 5
        Me.btnSelect.Text = "Select"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.rdgGENHolding)
        Me.PanelControl1.Controls.Add(Me.btnSelect)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 689)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1712, 146)
        Me.PanelControl1.TabIndex = 65
        '
        'rdgGENHolding
        '
        Me.rdgGENHolding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdgGENHolding.Location = New System.Drawing.Point(3, 3)
        Me.rdgGENHolding.Margin = New System.Windows.Forms.Padding(6)
        Me.rdgGENHolding.Name = "rdgGENHolding"
        Me.rdgGENHolding.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Select multiple Holding by Parcel ID"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Select Single Holding")})
        Me.rdgGENHolding.Size = New System.Drawing.Size(1478, 140)
        Me.rdgGENHolding.TabIndex = 6
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.btnList)
        Me.PanelControl2.Controls.Add(Me.cmbFundCode)
        Me.PanelControl2.Controls.Add(Me.lblFundCode)
        Me.PanelControl2.Controls.Add(Me.cmbStockCode)
        Me.PanelControl2.Controls.Add(Me.LblStockCode)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 108)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(6)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1712, 131)
        Me.PanelControl2.TabIndex = 66
        '
        'btnList
        '
        Me.btnList.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnList.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Search
        Me.btnList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnList.Location = New System.Drawing.Point(1517, 3)
        Me.btnList.Margin = New System.Windows.Forms.Padding(6)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(192, 125)
        Me.btnList.TabIndex = 3
        Me.btnList.Text = "List"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(316, 12)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(346, 40)
        Me.cmbFundCode.TabIndex = 1
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(60, 17)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(6)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(116, 25)
        Me.lblFundCode.TabIndex = 10
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(316, 62)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(6)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(346, 40)
        Me.cmbStockCode.TabIndex = 2
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpUPT.SetValidationRule(Me.cmbStockCode, ConditionValidationRule1)
        '
        'GridView1
        '
        Me.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView1.DetailHeight = 673
        Me.GridView1.FixedLineWidth = 4
        Me.GridView1.GridControl = Me.gcUPT
        Me.GridView1.IndicatorWidth = 60
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Press insert button to insert new row"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'gcUPT
        '
        Me.gcUPT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcUPT.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6)
        Me.gcUPT.Location = New System.Drawing.Point(0, 239)
        Me.gcUPT.MainView = Me.gvUPT
        Me.gcUPT.Margin = New System.Windows.Forms.Padding(6)
        Me.gcUPT.Name = "gcUPT"
        Me.gcUPT.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode})
        Me.gcUPT.Size = New System.Drawing.Size(1712, 450)
        Me.gcUPT.TabIndex = 63
        Me.gcUPT.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvUPT, Me.GridView1})
        '
        'gvUPT
        '
        Me.gvUPT.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gvUPT.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gvUPT.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gvUPT.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccParcelID, Me.gccMasterID, Me.gccFundCode, Me.gccStockCode, Me.gccDerTypeDesc, Me.gccHolding, Me.gccCostSC, Me.gccMarketValue, Me.gccPrice, Me.gccPurchaseDate, Me.gccMaturityDate, Me.gccLCD, Me.gccNCD, Me.gccPurchaseYTM, Me.gccDerType})
        Me.gvUPT.DetailHeight = 673
        Me.gvUPT.FixedLineWidth = 4
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gccHolding
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = 0.0R
        StyleFormatCondition2.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition2.Appearance.Options.UseForeColor = True
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition2.Value1 = 0.0R
        Me.gvUPT.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2})
        Me.gvUPT.GridControl = Me.gcUPT
        Me.gvUPT.IndicatorWidth = 60
        Me.gvUPT.Name = "gvUPT"
        Me.gvUPT.NewItemRowText = "Press insert button to insert new row"
        Me.gvUPT.OptionsBehavior.Editable = False
        Me.gvUPT.OptionsBehavior.ReadOnly = True
        Me.gvUPT.OptionsCustomization.AllowGroup = False
        Me.gvUPT.OptionsPrint.ExpandAllDetails = True
        Me.gvUPT.OptionsView.ColumnAutoWidth = False
        Me.gvUPT.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.gvUPT.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gvUPT.OptionsView.ShowGroupPanel = False
        '
        'gccParcelID
        '
        Me.gccParcelID.Caption = "Parcel ID"
        Me.gccParcelID.FieldName = "ParcelID"
        Me.gccParcelID.MinWidth = 40
        Me.gccParcelID.Name = "gccParcelID"
        Me.gccParcelID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.gccParcelID.Visible = True
        Me.gccParcelID.VisibleIndex = 0
        Me.gccParcelID.Width = 160
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "Master ID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.MinWidth = 40
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMasterID.OptionsColumn.ReadOnly = True
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 1
        Me.gccMasterID.Width = 160
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 40
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccFundCode.Tag = ""
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        Me.gccFundCode.Width = 146
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 40
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 3
        Me.gccStockCode.Width = 150
        '
        'gccDerTypeDesc
        '
        Me.gccDerTypeDesc.Caption = "Type"
        Me.gccDerTypeDesc.FieldName = "DerTypeDesc"
        Me.gccDerTypeDesc.MinWidth = 40
        Me.gccDerTypeDesc.Name = "gccDerTypeDesc"
        Me.gccDerTypeDesc.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccDerTypeDesc.Visible = True
        Me.gccDerTypeDesc.VisibleIndex = 4
        Me.gccDerTypeDesc.Width = 150
        '
        'gccCostSC
        '
        Me.gccCostSC.Caption = "Cost SC"
        Me.gccCostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCostSC.FieldName = "CostSC"
        Me.gccCostSC.MinWidth = 40
        Me.gccCostSC.Name = "gccCostSC"
        Me.gccCostSC.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccCostSC.Visible = True
        Me.gccCostSC.VisibleIndex = 6
        Me.gccCostSC.Width = 150
        '
        'gccMarketValue
        '
        Me.gccMarketValue.Caption = "Market Value"
        Me.gccMarketValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMarketValue.FieldName = "MarketValueSC"
        Me.gccMarketValue.MinWidth = 40
        Me.gccMarketValue.Name = "gccMarketValue"
        Me.gccMarketValue.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMarketValue.Visible = True
        Me.gccMarketValue.VisibleIndex = 7
        Me.gccMarketValue.Width = 150
        '
        'gccPrice
        '
        Me.gccPrice.Caption = "Price"
        Me.gccPrice.DisplayFormat.FormatString = "{0:n}"
        Me.gccPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPrice.FieldName = "PriceCurr"
        Me.gccPrice.MinWidth = 40
        Me.gccPrice.Name = "gccPrice"
        Me.gccPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccPrice.Visible = True
        Me.gccPrice.VisibleIndex = 8
        Me.gccPrice.Width = 150
        '
        'gccPurchaseDate
        '
        Me.gccPurchaseDate.Caption = "Purchase Date"
        Me.gccPurchaseDate.FieldName = "PurchaseDate"
        Me.gccPurchaseDate.MinWidth = 40
        Me.gccPurchaseDate.Name = "gccPurchaseDate"
        Me.gccPurchaseDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccPurchaseDate.Visible = True
        Me.gccPurchaseDate.VisibleIndex = 9
        Me.gccPurchaseDate.Width = 186
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.Caption = "MaturityDate"
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 40
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.VisibleIndex = 10
        Me.gccMaturityDate.Width = 186
        '
        'gccLCD
        '
        Me.gccLCD.Caption = "LCD"
        Me.gccLCD.FieldName = "LCD"
        Me.gccLCD.MinWidth = 40
        Me.gccLCD.Name = "gccLCD"
        Me.gccLCD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccLCD.Visible = True
        Me.gccLCD.VisibleIndex = 11
        Me.gccLCD.Width = 150
        '
        'gccNCD
        '
        Me.gccNCD.Caption = "NCD"
        Me.gccNCD.FieldName = "NCD"
        Me.gccNCD.MinWidth = 40
        Me.gccNCD.Name = "gccNCD"
        Me.gccNCD.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.gccNCD.Visible = True
        Me.gccNCD.VisibleIndex = 12
        Me.gccNCD.Width = 150
        '
        'gccPurchaseYTM
        '
        Me.gccPurchaseYTM.Caption = "Yield"
        Me.gccPurchaseYTM.FieldName = "PurchaseYTM"
        Me.gccPurchaseYTM.MinWidth = 40
        Me.gccPurchaseYTM.Name = "gccPurchaseYTM"
        Me.gccPurchaseYTM.Visible = True
        Me.gccPurchaseYTM.VisibleIndex = 13
        Me.gccPurchaseYTM.Width = 150
        '
        'gccDerType
        '
        Me.gccDerType.Caption = "gccDerType"
        Me.gccDerType.FieldName = "DerType"
        Me.gccDerType.MinWidth = 40
        Me.gccDerType.Name = "gccDerType"
        Me.gccDerType.Width = 150
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(460, 154)
        '
        'FormGENHolding
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1712, 835)
        Me.Controls.Add(Me.gcUPT)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Name = "FormGENHolding"
        Me.Text = "FormGENHolding"
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.rdgGENHolding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcUPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvUPT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpUPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LblTitle As Label
    Friend WithEvents btnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpUPT As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcUPT As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvUPT As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDerTypeDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccLCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDerType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents gccCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPurchaseYTM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rdgGENHolding As DevExpress.XtraEditors.RadioGroup
End Class
