<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRCCashProjectionSummary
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
        Dim FormatConditionRuleValue1 As DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition = New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition()
        Dim CustomTotal1 As DevExpress.XtraPivotGrid.PivotGridCustomTotal = New DevExpress.XtraPivotGrid.PivotGridCustomTotal()
        Dim CustomTotal2 As DevExpress.XtraPivotGrid.PivotGridCustomTotal = New DevExpress.XtraPivotGrid.PivotGridCustomTotal()
        Dim CustomTotal3 As DevExpress.XtraPivotGrid.PivotGridCustomTotal = New DevExpress.XtraPivotGrid.PivotGridCustomTotal()
        Dim CustomTotal4 As DevExpress.XtraPivotGrid.PivotGridCustomTotal = New DevExpress.XtraPivotGrid.PivotGridCustomTotal()
        Dim CustomTotal5 As DevExpress.XtraPivotGrid.PivotGridCustomTotal = New DevExpress.XtraPivotGrid.PivotGridCustomTotal()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRCCashProjectionSummary))
        Me.dTotalSum = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PanelDeal = New DevExpress.XtraEditors.PanelControl()
        Me.PivotGridControl1 = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.dSetDate = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.dFundCode = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.dFundName = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.dCategory = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.dStockCurrency = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCashProjectionSummaryInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.pTran = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.GcCashProjectionSummary = New DevExpress.XtraEditors.GroupControl()
        Me.chkGLBankBalance = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCumalative = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdForeign = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbl_LocalForeignCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnToExcel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelDeal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDeal.SuspendLayout()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTran.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GcCashProjectionSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcCashProjectionSummary.SuspendLayout()
        CType(Me.chkGLBankBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCumalative.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdForeign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dTotalSum
        '
        Me.dTotalSum.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.dTotalSum.AreaIndex = 0
        Me.dTotalSum.Caption = "Total Cash Flow"
        Me.dTotalSum.CellFormat.FormatString = "{0:n}"
        Me.dTotalSum.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dTotalSum.FieldName = "TotalSum"
        Me.dTotalSum.MinWidth = 23
        Me.dTotalSum.Name = "dTotalSum"
        Me.dTotalSum.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dTotalSum.Width = 117
        '
        'PanelDeal
        '
        Me.PanelDeal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelDeal.Controls.Add(Me.PivotGridControl1)
        Me.PanelDeal.Controls.Add(Me.PanelControl1)
        Me.PanelDeal.Controls.Add(Me.pTran)
        Me.PanelDeal.Location = New System.Drawing.Point(3, 4)
        Me.PanelDeal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelDeal.Name = "PanelDeal"
        Me.PanelDeal.Size = New System.Drawing.Size(1450, 726)
        Me.PanelDeal.TabIndex = 4
        '
        'PivotGridControl1
        '
        Me.PivotGridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PivotGridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGridControl1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.dSetDate, Me.dFundCode, Me.dTotalSum, Me.dFundName, Me.dCategory, Me.dStockCurrency})
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        FormatConditionRuleValue1.Field = Me.dTotalSum
        FormatConditionRuleValue1.FieldName = "dTotalSum"
        FormatConditionRuleValue1.Value1 = "0"
        Me.PivotGridControl1.FormatConditions.AddRange(New DevExpress.XtraPivotGrid.PivotGridStyleFormatCondition() {FormatConditionRuleValue1})
        Me.PivotGridControl1.Location = New System.Drawing.Point(2, 130)
        Me.PivotGridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PivotGridControl1.Name = "PivotGridControl1"
        Me.PivotGridControl1.OptionsLayout.Columns.StoreAllOptions = True
        Me.PivotGridControl1.OptionsLayout.StoreAllOptions = True
        Me.PivotGridControl1.OptionsPrint.PageSettings.Landscape = True
        Me.PivotGridControl1.OptionsPrint.PageSettings.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
        Me.PivotGridControl1.OptionsPrint.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PivotGridControl1.OptionsPrint.PrintColumnAreaOnEveryPage = True
        Me.PivotGridControl1.OptionsPrint.PrintColumnHeaders = DevExpress.Utils.DefaultBoolean.[True]
        Me.PivotGridControl1.OptionsPrint.PrintDataHeaders = DevExpress.Utils.DefaultBoolean.[True]
        Me.PivotGridControl1.OptionsPrint.PrintFilterHeaders = DevExpress.Utils.DefaultBoolean.[True]
        Me.PivotGridControl1.OptionsPrint.PrintHorzLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.PivotGridControl1.OptionsPrint.PrintRowHeaders = DevExpress.Utils.DefaultBoolean.[True]
        Me.PivotGridControl1.OptionsPrint.PrintUnusedFilterFields = False
        Me.PivotGridControl1.OptionsPrint.PrintVertLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotGridControl1.OptionsPrint.UsePrintAppearance = True
        Me.PivotGridControl1.OptionsView.ShowColumnGrandTotals = False
        Me.PivotGridControl1.OptionsView.ShowCustomTotalsForSingleValues = True
        Me.PivotGridControl1.OptionsView.ShowFilterHeaders = False
        Me.PivotGridControl1.OptionsView.ShowRowGrandTotalHeader = False
        Me.PivotGridControl1.OptionsView.ShowRowGrandTotals = False
        Me.PivotGridControl1.Size = New System.Drawing.Size(1446, 594)
        Me.PivotGridControl1.TabIndex = 9
        '
        'dSetDate
        '
        Me.dSetDate.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.dSetDate.AreaIndex = 0
        Me.dSetDate.Caption = "Settlement Date"
        Me.dSetDate.CellFormat.FormatString = "dd-MMM-yyyy"
        Me.dSetDate.CellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dSetDate.FieldName = "SetDate"
        Me.dSetDate.GrandTotalCellFormat.FormatString = "dd-MMM-yyyy"
        Me.dSetDate.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dSetDate.MinWidth = 23
        Me.dSetDate.Name = "dSetDate"
        Me.dSetDate.ValueFormat.FormatString = "dd-MMM-yyyy"
        Me.dSetDate.ValueFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dSetDate.Width = 117
        '
        'dFundCode
        '
        Me.dFundCode.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.dFundCode.AreaIndex = 1
        Me.dFundCode.Caption = "Fund Code"
        Me.dFundCode.FieldName = "qFundCode"
        Me.dFundCode.MinWidth = 23
        Me.dFundCode.Name = "dFundCode"
        Me.dFundCode.Options.ShowTotals = False
        Me.dFundCode.Width = 117
        '
        'dFundName
        '
        Me.dFundName.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.dFundName.AreaIndex = 0
        Me.dFundName.Caption = "Fund Name"
        Me.dFundName.FieldName = "FundName"
        Me.dFundName.MinWidth = 23
        Me.dFundName.Name = "dFundName"
        Me.dFundName.Width = 117
        '
        'dCategory
        '
        Me.dCategory.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.dCategory.AreaIndex = 3
        CustomTotal1.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Custom
        Me.dCategory.CustomTotals.AddRange(New DevExpress.XtraPivotGrid.PivotGridCustomTotal() {CustomTotal1, CustomTotal2, CustomTotal3, CustomTotal4, CustomTotal5})
        Me.dCategory.EmptyCellText = "0"
        Me.dCategory.EmptyValueText = "0"
        Me.dCategory.FieldName = "Category"
        Me.dCategory.MinWidth = 58
        Me.dCategory.Name = "dCategory"
        Me.dCategory.TopValueShowOthers = True
        Me.dCategory.UnboundFieldName = "dCategory"
        Me.dCategory.Width = 117
        '
        'dStockCurrency
        '
        Me.dStockCurrency.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.dStockCurrency.AreaIndex = 2
        Me.dStockCurrency.Caption = "Stock Currency"
        Me.dStockCurrency.FieldName = "StockCurrency"
        Me.dStockCurrency.MinWidth = 23
        Me.dStockCurrency.Name = "dStockCurrency"
        Me.dStockCurrency.Width = 117
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblCashProjectionSummaryInstruction)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 105)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1446, 25)
        Me.PanelControl1.TabIndex = 11
        '
        'lblCashProjectionSummaryInstruction
        '
        Me.lblCashProjectionSummaryInstruction.Appearance.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashProjectionSummaryInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblCashProjectionSummaryInstruction.Appearance.Options.UseFont = True
        Me.lblCashProjectionSummaryInstruction.Appearance.Options.UseForeColor = True
        Me.lblCashProjectionSummaryInstruction.Location = New System.Drawing.Point(3, 6)
        Me.lblCashProjectionSummaryInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCashProjectionSummaryInstruction.Name = "lblCashProjectionSummaryInstruction"
        Me.lblCashProjectionSummaryInstruction.Size = New System.Drawing.Size(200, 14)
        Me.lblCashProjectionSummaryInstruction.TabIndex = 10
        Me.lblCashProjectionSummaryInstruction.Text = "lblCashProjectionSummaryInstruction"
        '
        'pTran
        '
        Me.pTran.Controls.Add(Me.PanelControl3)
        Me.pTran.Controls.Add(Me.GcCashProjectionSummary)
        Me.pTran.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTran.Location = New System.Drawing.Point(2, 2)
        Me.pTran.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pTran.Name = "pTran"
        Me.pTran.Size = New System.Drawing.Size(1446, 103)
        Me.pTran.TabIndex = 2
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl3.Location = New System.Drawing.Point(1002, 2)
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(442, 99)
        Me.PanelControl3.TabIndex = 27
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnToExcel)
        Me.PanelControl2.Controls.Add(Me.btnLoad)
        Me.PanelControl2.Controls.Add(Me.btnPrint)
        Me.PanelControl2.Location = New System.Drawing.Point(66, 27)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(376, 69)
        Me.PanelControl2.TabIndex = 26
        '
        'btnLoad
        '
        Me.btnLoad.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnLoad.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnLoad.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLoad.Location = New System.Drawing.Point(49, 0)
        Me.btnLoad.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(105, 69)
        Me.btnLoad.TabIndex = 23
        Me.btnLoad.Text = "btnLoad"
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnPrint.ImageOptions.Image = My.Resources.Resources.Print
        Me.btnPrint.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPrint.Location = New System.Drawing.Point(160, 0)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(105, 69)
        Me.btnPrint.TabIndex = 24
        Me.btnPrint.Text = "btnPrint"
        '
        'GcCashProjectionSummary
        '
        Me.GcCashProjectionSummary.Controls.Add(Me.chkGLBankBalance)
        Me.GcCashProjectionSummary.Controls.Add(Me.chkCumalative)
        Me.GcCashProjectionSummary.Controls.Add(Me.cmdForeign)
        Me.GcCashProjectionSummary.Controls.Add(Me.lbl_LocalForeignCurrency)
        Me.GcCashProjectionSummary.Controls.Add(Me.cmbFundCode)
        Me.GcCashProjectionSummary.Controls.Add(Me.lblFundCode)
        Me.GcCashProjectionSummary.Dock = System.Windows.Forms.DockStyle.Left
        Me.GcCashProjectionSummary.Location = New System.Drawing.Point(2, 2)
        Me.GcCashProjectionSummary.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GcCashProjectionSummary.Name = "GcCashProjectionSummary"
        Me.GcCashProjectionSummary.Size = New System.Drawing.Size(850, 99)
        Me.GcCashProjectionSummary.TabIndex = 26
        Me.GcCashProjectionSummary.Text = "GcCashProjectionSummary"
        '
        'chkGLBankBalance
        '
        Me.chkGLBankBalance.EditValue = True
        Me.chkGLBankBalance.Location = New System.Drawing.Point(419, 66)
        Me.chkGLBankBalance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkGLBankBalance.Name = "chkGLBankBalance"
        Me.chkGLBankBalance.Properties.Caption = "chkGLBankBalance"
        Me.chkGLBankBalance.Size = New System.Drawing.Size(308, 21)
        Me.chkGLBankBalance.TabIndex = 86
        '
        'chkCumalative
        '
        Me.chkCumalative.EditValue = True
        Me.chkCumalative.Location = New System.Drawing.Point(419, 34)
        Me.chkCumalative.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCumalative.Name = "chkCumalative"
        Me.chkCumalative.Properties.Caption = "chkCumalative"
        Me.chkCumalative.Size = New System.Drawing.Size(308, 21)
        Me.chkCumalative.TabIndex = 85
        '
        'cmdForeign
        '
        Me.cmdForeign.EditValue = "Local Currency"
        Me.cmdForeign.Location = New System.Drawing.Point(173, 65)
        Me.cmdForeign.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdForeign.Name = "cmdForeign"
        Me.cmdForeign.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmdForeign.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cmdForeign.Properties.Appearance.Options.UseBackColor = True
        Me.cmdForeign.Properties.Appearance.Options.UseForeColor = True
        Me.cmdForeign.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmdForeign.Properties.Items.AddRange(New Object() {"""Local Currency""", """Foreign Currency"""})
        Me.cmdForeign.Size = New System.Drawing.Size(204, 22)
        ToolTipTitleItem9.Text = "Stock Settlement Currency"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please select stock currency."
        SuperToolTip3.Items.Add(ToolTipTitleItem9)
        SuperToolTip3.Items.Add(ToolTipItem9)
        Me.cmdForeign.SuperTip = SuperToolTip3
        Me.cmdForeign.TabIndex = 84
        '
        'lbl_LocalForeignCurrency
        '
        Me.lbl_LocalForeignCurrency.Location = New System.Drawing.Point(17, 69)
        Me.lbl_LocalForeignCurrency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lbl_LocalForeignCurrency.Name = "lbl_LocalForeignCurrency"
        Me.lbl_LocalForeignCurrency.Size = New System.Drawing.Size(143, 16)
        Me.lbl_LocalForeignCurrency.TabIndex = 1
        Me.lbl_LocalForeignCurrency.Text = "lbl_LocalForeignCurrency"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(173, 32)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions2.EnableTransparency = False
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...")})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(204, 22)
        Me.cmbFundCode.TabIndex = 0
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(17, 37)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 0
        Me.lblFundCode.Text = "lblFundCode"
        '
        'GridView2
        '
        Me.GridView2.Name = "GridView2"
        '
        'btnToExcel
        '
        Me.btnToExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnToExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnToExcel.ImageOptions.Image = CType(resources.GetObject("btnToExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnToExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnToExcel.Location = New System.Drawing.Point(271, 0)
        Me.btnToExcel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnToExcel.Name = "btnToExcel"
        Me.btnToExcel.Size = New System.Drawing.Size(105, 69)
        Me.btnToExcel.TabIndex = 25
        Me.btnToExcel.Text = "btnToExcel"
        '
        'UCRCCashProjectionSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelDeal)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UCRCCashProjectionSummary"
        Me.Size = New System.Drawing.Size(1457, 745)
        CType(Me.PanelDeal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDeal.ResumeLayout(False)
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.pTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTran.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GcCashProjectionSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GcCashProjectionSummary.ResumeLayout(False)
        Me.GcCashProjectionSummary.PerformLayout()
        CType(Me.chkGLBankBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCumalative.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdForeign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelDeal As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pTran As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PivotGridControl1 As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents dSetDate As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents dFundCode As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents dTotalSum As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents dCategory As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents dFundName As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents lblCashProjectionSummaryInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GcCashProjectionSummary As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dStockCurrency As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents lbl_LocalForeignCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkCumalative As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGLBankBalance As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdForeign As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnToExcel As DevExpress.XtraEditors.SimpleButton
End Class
