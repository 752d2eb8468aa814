<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPPriceChangeCheck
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPPriceChangeCheck))
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.gcPriceChange = New DevExpress.XtraGrid.GridControl()
        Me.gvPriceChange = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEditLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbUTFlag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblUTFlag = New DevExpress.XtraEditors.LabelControl()
        Me.dtStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.gcPriceChgLimit = New DevExpress.XtraGrid.GridControl()
        Me.gvPriceChgLimit = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpSearch = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.CompositeLink1 = New DevExpress.XtraPrintingLinks.CompositeLink(Me.components)
        Me.Link1 = New DevExpress.XtraPrinting.Link(Me.components)
        Me.PrintableComponentLink2 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PnButton = New System.Windows.Forms.Panel()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.gcPriceChange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPriceChange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbUTFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcPriceChgLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPriceChgLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "fAlert"
        Me.GridColumn19.FieldName = "Alert"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.ToolTip = "Displays ""1"" when SC Price Change % > Price Change Limit for the corresponding pr" & _
    "oduct type"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 12
        Me.GridColumn19.Width = 76
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "fCount"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2.FieldName = "Counts"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 110
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.gcPriceChange)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1099, 435)
        Me.GroupControl1.TabIndex = 0
        '
        'gcPriceChange
        '
        Me.gcPriceChange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPriceChange.Location = New System.Drawing.Point(2, 320)
        Me.gcPriceChange.MainView = Me.gvPriceChange
        Me.gcPriceChange.Name = "gcPriceChange"
        Me.gcPriceChange.Size = New System.Drawing.Size(1095, 113)
        Me.gcPriceChange.TabIndex = 1
        Me.gcPriceChange.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPriceChange, Me.GridView2})
        '
        'gvPriceChange
        '
        Me.gvPriceChange.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9, Me.GridColumn5, Me.GridColumn6, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.GridColumn19
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = 1.0!
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.gvPriceChange.FormatRules.Add(GridFormatRule1)
        Me.gvPriceChange.GridControl = Me.gcPriceChange
        Me.gvPriceChange.Name = "gvPriceChange"
        Me.gvPriceChange.OptionsView.ShowGroupPanel = False
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "fType"
        Me.GridColumn9.FieldName = "qAssetClass"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.ToolTip = "Product type"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        Me.GridColumn9.Width = 60
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "fSymbol"
        Me.GridColumn5.FieldName = "qStockCode"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.ToolTip = "Stock Code"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 61
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "fSecurity"
        Me.GridColumn6.FieldName = "Description"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.ToolTip = "Stock Name"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 98
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "fMV t-1"
        Me.GridColumn10.DisplayFormat.FormatString = "N2"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "MV_1"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.ToolTip = "Market Value t-1"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        Me.GridColumn10.Width = 92
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "fValgains t"
        Me.GridColumn11.DisplayFormat.FormatString = "N2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "ValGain_2"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.ToolTip = "Valgains t"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 4
        Me.GridColumn11.Width = 103
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn12.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn12.Caption = "fAfter Corp Event %"
        Me.GridColumn12.DisplayFormat.FormatString = "n2"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn12.FieldName = "ABFChange"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 5
        Me.GridColumn12.Width = 96
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "fPrice FC t-1"
        Me.GridColumn13.DisplayFormat.FormatString = "{0:0.0000}"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "PriceFC_1"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 6
        Me.GridColumn13.Width = 77
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "fPrice FC t"
        Me.GridColumn14.DisplayFormat.FormatString = "{0:0.0000}"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn14.FieldName = "PriceFC_2"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 7
        Me.GridColumn14.Width = 68
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn15.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn15.Caption = "fFC Price Change %"
        Me.GridColumn15.DisplayFormat.FormatString = "n2"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "PriceChangeFC"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 8
        Me.GridColumn15.Width = 93
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "fPrice SC t-1"
        Me.GridColumn16.DisplayFormat.FormatString = "{0:0.0000}"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn16.FieldName = "PriceSC_1"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 9
        Me.GridColumn16.Width = 77
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "fPrice SC t"
        Me.GridColumn17.DisplayFormat.FormatString = "{0:0.0000}"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "PriceSC_2"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 10
        Me.GridColumn17.Width = 73
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumn18.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn18.Caption = "fSC Price Change %"
        Me.GridColumn18.DisplayFormat.FormatString = "n2"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn18.FieldName = "PriceChangeSC"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 11
        Me.GridColumn18.Width = 100
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.gcPriceChange
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gcPriceChgLimit)
        Me.PanelControl1.Controls.Add(Me.PnButton)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1095, 300)
        Me.PanelControl1.TabIndex = 40
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(10, 78)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(104, 23)
        Me.btnExport.TabIndex = 11
        Me.btnExport.Text = "fExport Report"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(11, 49)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 23)
        Me.btnPrint.TabIndex = 10
        Me.btnPrint.Text = "fPrint Report"
        '
        'btnEditLimit
        '
        Me.btnEditLimit.Location = New System.Drawing.Point(10, 20)
        Me.btnEditLimit.Name = "btnEditLimit"
        Me.btnEditLimit.Size = New System.Drawing.Size(104, 23)
        Me.btnEditLimit.TabIndex = 9
        Me.btnEditLimit.Text = "fEdit Limit"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.cmbUTFlag)
        Me.PanelControl2.Controls.Add(Me.lblUTFlag)
        Me.PanelControl2.Controls.Add(Me.dtStartDate)
        Me.PanelControl2.Controls.Add(Me.cmbFundCode)
        Me.PanelControl2.Controls.Add(Me.lblStartDate)
        Me.PanelControl2.Controls.Add(Me.btnLoad)
        Me.PanelControl2.Controls.Add(Me.lblEndDate)
        Me.PanelControl2.Controls.Add(Me.dtEndDate)
        Me.PanelControl2.Controls.Add(Me.lblFund)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(339, 296)
        Me.PanelControl2.TabIndex = 8
        '
        'cmbUTFlag
        '
        Me.cmbUTFlag.Location = New System.Drawing.Point(111, 99)
        Me.cmbUTFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbUTFlag.Name = "cmbUTFlag"
        Me.cmbUTFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUTFlag.Properties.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbUTFlag.Size = New System.Drawing.Size(100, 20)
        Me.cmbUTFlag.TabIndex = 6
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpSearch.SetValidationRule(Me.cmbUTFlag, ConditionValidationRule7)
        '
        'lblUTFlag
        '
        Me.lblUTFlag.Location = New System.Drawing.Point(38, 102)
        Me.lblUTFlag.Name = "lblUTFlag"
        Me.lblUTFlag.Size = New System.Drawing.Size(47, 13)
        Me.lblUTFlag.TabIndex = 40
        Me.lblUTFlag.Text = "lblUTFlag:"
        '
        'dtStartDate
        '
        Me.dtStartDate.EditValue = Nothing
        Me.dtStartDate.Location = New System.Drawing.Point(111, 22)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtStartDate.Size = New System.Drawing.Size(100, 20)
        Me.dtStartDate.TabIndex = 3
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpSearch.SetValidationRule(Me.dtStartDate, ConditionValidationRule8)
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(111, 74)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundCode.TabIndex = 5
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(38, 25)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(64, 13)
        Me.lblStartDate.TabIndex = 0
        Me.lblStartDate.Text = "lblStart Date:"
        '
        'btnLoad
        '
        Me.btnLoad.ImageOptions.Image = CType(resources.GetObject("btnLoad.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLoad.Location = New System.Drawing.Point(111, 124)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(100, 40)
        Me.btnLoad.TabIndex = 7
        Me.btnLoad.Text = "fSearch"
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(38, 51)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(58, 13)
        Me.lblEndDate.TabIndex = 1
        Me.lblEndDate.Text = "lblEnd Date:"
        '
        'dtEndDate
        '
        Me.dtEndDate.EditValue = Nothing
        Me.dtEndDate.Location = New System.Drawing.Point(111, 48)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtEndDate.TabIndex = 4
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpSearch.SetValidationRule(Me.dtEndDate, ConditionValidationRule9)
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(38, 74)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(38, 13)
        Me.lblFund.TabIndex = 2
        Me.lblFund.Text = "lblFund:"
        '
        'gcPriceChgLimit
        '
        Me.gcPriceChgLimit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPriceChgLimit.Location = New System.Drawing.Point(341, 2)
        Me.gcPriceChgLimit.MainView = Me.gvPriceChgLimit
        Me.gcPriceChgLimit.Name = "gcPriceChgLimit"
        Me.gcPriceChgLimit.Size = New System.Drawing.Size(629, 296)
        Me.gcPriceChgLimit.TabIndex = 7
        Me.gcPriceChgLimit.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPriceChgLimit})
        '
        'gvPriceChgLimit
        '
        Me.gvPriceChgLimit.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn8})
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.GridColumn2
        GridFormatRule2.Name = "Format0"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        FormatConditionRuleValue2.Value1 = "0"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.gvPriceChgLimit.FormatRules.Add(GridFormatRule2)
        Me.gvPriceChgLimit.GridControl = Me.gcPriceChgLimit
        Me.gvPriceChgLimit.GroupCount = 1
        Me.gvPriceChgLimit.Name = "gvPriceChgLimit"
        Me.gvPriceChgLimit.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvPriceChgLimit.OptionsCustomization.AllowSort = False
        Me.gvPriceChgLimit.OptionsView.ShowGroupPanel = False
        Me.gvPriceChgLimit.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn8, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn7, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "fType"
        Me.GridColumn7.FieldName = "LimitType"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        Me.GridColumn7.Width = 123
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "fLimits"
        Me.GridColumn1.DisplayFormat.FormatString = "{0:P2}"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn1.FieldName = "LimitPercentage"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 117
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "fMax % PL"
        Me.GridColumn3.DisplayFormat.FormatString = "n2"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "Max"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        Me.GridColumn3.Width = 165
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "fMin % P/L"
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "Min"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 4
        Me.GridColumn4.Width = 169
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "After/Before Corp Event"
        Me.GridColumn8.FieldName = "Description"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 5
        Me.GridColumn8.Width = 99
        '
        'dvpSearch
        '
        Me.dvpSearch.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1, Me.CompositeLink1, Me.PrintableComponentLink2, Me.Link1})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.gcPriceChgLimit
        Me.PrintableComponentLink1.Landscape = True
        Me.PrintableComponentLink1.MinMargins = New System.Drawing.Printing.Margins(7, 7, 15, 15)
        Me.PrintableComponentLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'CompositeLink1
        '
        Me.CompositeLink1.Landscape = True
        Me.CompositeLink1.Links.AddRange(New Object() {Me.PrintableComponentLink1, Me.Link1, Me.PrintableComponentLink2})
        Me.CompositeLink1.Margins = New System.Drawing.Printing.Margins(10, 10, 20, 20)
        Me.CompositeLink1.MinMargins = New System.Drawing.Printing.Margins(7, 7, 15, 15)
        Me.CompositeLink1.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Me.CompositeLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'Link1
        '
        Me.Link1.Landscape = True
        Me.Link1.PrintingSystemBase = Me.PrintingSystem1
        '
        'PrintableComponentLink2
        '
        Me.PrintableComponentLink2.Component = Me.gcPriceChange
        Me.PrintableComponentLink2.PrintingSystemBase = Me.PrintingSystem1
        '
        'PnButton
        '
        Me.PnButton.Controls.Add(Me.btnEditLimit)
        Me.PnButton.Controls.Add(Me.btnExport)
        Me.PnButton.Controls.Add(Me.btnPrint)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(970, 2)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(123, 296)
        Me.PnButton.TabIndex = 12
        '
        'UcRPPriceChangeCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "UcRPPriceChangeCheck"
        Me.Size = New System.Drawing.Size(1099, 435)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.gcPriceChange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPriceChange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cmbUTFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcPriceChgLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPriceChgLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFund As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcPriceChange As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPriceChange As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcPriceChgLimit As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPriceChgLimit As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEditLimit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpSearch As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents CompositeLink1 As DevExpress.XtraPrintingLinks.CompositeLink
    Friend WithEvents PrintableComponentLink2 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents Link1 As DevExpress.XtraPrinting.Link
    Friend WithEvents cmbUTFlag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblUTFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnButton As System.Windows.Forms.Panel

End Class
