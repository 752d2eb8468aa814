<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRPOverview
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPOverview))
        Dim PivotGridFormatRule1 As DevExpress.XtraPivotGrid.PivotGridFormatRule = New DevExpress.XtraPivotGrid.PivotGridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim FormatRuleTotalTypeSettings1 As DevExpress.XtraPivotGrid.FormatRuleTotalTypeSettings = New DevExpress.XtraPivotGrid.FormatRuleTotalTypeSettings()
        Dim PivotGridFormatRule2 As DevExpress.XtraPivotGrid.PivotGridFormatRule = New DevExpress.XtraPivotGrid.PivotGridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim FormatRuleTotalTypeSettings2 As DevExpress.XtraPivotGrid.FormatRuleTotalTypeSettings = New DevExpress.XtraPivotGrid.FormatRuleTotalTypeSettings()
        Dim PivotGridGroup1 As DevExpress.XtraPivotGrid.PivotGridGroup = New DevExpress.XtraPivotGrid.PivotGridGroup()
        Me.PivotGridFieldUnitFaceValue = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.CmbDataField = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LblDataField = New DevExpress.XtraEditors.LabelControl()
        Me.LblDate = New DevExpress.XtraEditors.LabelControl()
        Me.DtDate = New DevExpress.XtraEditors.DateEdit()
        Me.CmbFundGrp = New FendarenControls.FendarenLookUpEdit()
        Me.LblFundGrp = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.PvGridData = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.PivotGridFieldFundCode = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldProductType = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldStockName = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldStockCode = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldMarketValue = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldUnGnL = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldUnGnLPerc = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldMVPerc = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldAvgCost = New DevExpress.XtraPivotGrid.PivotGridField()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.CmbDataField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PvGridData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PivotGridFieldUnitFaceValue
        '
        Me.PivotGridFieldUnitFaceValue.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridFieldUnitFaceValue.AreaIndex = 0
        Me.PivotGridFieldUnitFaceValue.Caption = "Holding"
        Me.PivotGridFieldUnitFaceValue.CellFormat.FormatString = "n"
        Me.PivotGridFieldUnitFaceValue.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldUnitFaceValue.FieldName = "UnitFaceValue"
        Me.PivotGridFieldUnitFaceValue.Name = "PivotGridFieldUnitFaceValue"
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.CmbDataField)
        Me.PnHeader.Controls.Add(Me.LblDataField)
        Me.PnHeader.Controls.Add(Me.LblDate)
        Me.PnHeader.Controls.Add(Me.DtDate)
        Me.PnHeader.Controls.Add(Me.CmbFundGrp)
        Me.PnHeader.Controls.Add(Me.LblFundGrp)
        Me.PnHeader.Controls.Add(Me.PanelControl1)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1280, 110)
        Me.PnHeader.TabIndex = 0
        '
        'CmbDataField
        '
        Me.CmbDataField.EditValue = ""
        Me.CmbDataField.Location = New System.Drawing.Point(157, 77)
        Me.CmbDataField.Name = "CmbDataField"
        Me.CmbDataField.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDataField.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDataField.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbDataField.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("Holding", "Holding"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("MarketValue", "Market Value (FC)"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("MarketValuePerc", "% Of NAV"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("UnGnL", "Unrealised Gain (Loss) (FC)"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("UnGnLPerc", "Unrealised Gain (Loss) %"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("AvgCost", "Average Cost (FC)")})
        Me.CmbDataField.Size = New System.Drawing.Size(150, 20)
        Me.CmbDataField.TabIndex = 2
        '
        'LblDataField
        '
        Me.LblDataField.Location = New System.Drawing.Point(41, 80)
        Me.LblDataField.Name = "LblDataField"
        Me.LblDataField.Size = New System.Drawing.Size(58, 13)
        Me.LblDataField.TabIndex = 25
        Me.LblDataField.Text = "LblDataField"
        '
        'LblDate
        '
        Me.LblDate.Location = New System.Drawing.Point(41, 54)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(36, 13)
        Me.LblDate.TabIndex = 23
        Me.LblDate.Text = "LblDate"
        '
        'DtDate
        '
        Me.DtDate.EditValue = Nothing
        Me.DtDate.Location = New System.Drawing.Point(157, 51)
        Me.DtDate.Name = "DtDate"
        Me.DtDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtDate.Size = New System.Drawing.Size(150, 20)
        Me.DtDate.TabIndex = 1
        '
        'CmbFundGrp
        '
        Me.CmbFundGrp.Location = New System.Drawing.Point(157, 28)
        Me.CmbFundGrp.Name = "CmbFundGrp"
        Me.CmbFundGrp.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundGrp.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundGrp.Properties.DropDownRows = 8
        Me.CmbFundGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundGrp.Properties.HotTrackItems = False
        Me.CmbFundGrp.Properties.NullText = ""
        Me.CmbFundGrp.Properties.PopupWidth = 350
        Me.CmbFundGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundGrp.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundGrp.TabIndex = 0
        '
        'LblFundGrp
        '
        Me.LblFundGrp.Location = New System.Drawing.Point(41, 31)
        Me.LblFundGrp.Name = "LblFundGrp"
        Me.LblFundGrp.Size = New System.Drawing.Size(54, 13)
        Me.LblFundGrp.TabIndex = 19
        Me.LblFundGrp.Text = "LblFundGrp"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.BtnExcel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(1125, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(153, 106)
        Me.PanelControl1.TabIndex = 17
        '
        'BtnExcel
        '
        Me.BtnExcel.ImageOptions.Image = CType(resources.GetObject("BtnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExcel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnExcel.Location = New System.Drawing.Point(50, 29)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(100, 56)
        Me.BtnExcel.TabIndex = 3
        Me.BtnExcel.Text = "BtnExcel"
        '
        'PvGridData
        '
        Me.PvGridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PvGridData.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.PivotGridFieldFundCode, Me.PivotGridFieldUnitFaceValue, Me.PivotGridFieldProductType, Me.PivotGridFieldStockName, Me.PivotGridFieldStockCode, Me.PivotGridFieldMarketValue, Me.PivotGridFieldUnGnL, Me.PivotGridFieldUnGnLPerc, Me.PivotGridFieldMVPerc, Me.PivotGridFieldAvgCost})
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Crimson
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = "0"
        PivotGridFormatRule1.Measure = Me.PivotGridFieldUnGnL
        PivotGridFormatRule1.Name = "Format0"
        PivotGridFormatRule1.Rule = FormatConditionRuleValue1
        PivotGridFormatRule1.Settings = FormatRuleTotalTypeSettings1
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Crimson
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = "0"
        PivotGridFormatRule2.Measure = Me.PivotGridFieldUnGnLPerc
        PivotGridFormatRule2.Name = "Format1"
        PivotGridFormatRule2.Rule = FormatConditionRuleValue2
        PivotGridFormatRule2.Settings = FormatRuleTotalTypeSettings2
        Me.PvGridData.FormatRules.Add(PivotGridFormatRule1)
        Me.PvGridData.FormatRules.Add(PivotGridFormatRule2)
        PivotGridGroup1.Caption = "Grand Total"
        PivotGridGroup1.Fields.Add(Me.PivotGridFieldUnitFaceValue)
        PivotGridGroup1.Hierarchy = Nothing
        PivotGridGroup1.ShowNewValues = True
        Me.PvGridData.Groups.AddRange(New DevExpress.XtraPivotGrid.PivotGridGroup() {PivotGridGroup1})
        Me.PvGridData.Location = New System.Drawing.Point(0, 110)
        Me.PvGridData.Name = "PvGridData"
        Me.PvGridData.OptionsData.DataProcessingEngine = DevExpress.XtraPivotGrid.PivotDataProcessingEngine.Optimized
        Me.PvGridData.Size = New System.Drawing.Size(1280, 490)
        Me.PvGridData.TabIndex = 1
        '
        'PivotGridFieldFundCode
        '
        Me.PivotGridFieldFundCode.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridFieldFundCode.AreaIndex = 0
        Me.PivotGridFieldFundCode.Caption = "Fund Code"
        Me.PivotGridFieldFundCode.FieldName = "qFundCode"
        Me.PivotGridFieldFundCode.Name = "PivotGridFieldFundCode"
        '
        'PivotGridFieldProductType
        '
        Me.PivotGridFieldProductType.AreaIndex = 0
        Me.PivotGridFieldProductType.Caption = "Product Type"
        Me.PivotGridFieldProductType.FieldName = "qProductType"
        Me.PivotGridFieldProductType.Name = "PivotGridFieldProductType"
        '
        'PivotGridFieldStockName
        '
        Me.PivotGridFieldStockName.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldStockName.AreaIndex = 0
        Me.PivotGridFieldStockName.Caption = "Stock Name"
        Me.PivotGridFieldStockName.FieldName = "StockName"
        Me.PivotGridFieldStockName.Name = "PivotGridFieldStockName"
        Me.PivotGridFieldStockName.Width = 198
        '
        'PivotGridFieldStockCode
        '
        Me.PivotGridFieldStockCode.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridFieldStockCode.AreaIndex = 3
        Me.PivotGridFieldStockCode.Caption = "Stock Code"
        Me.PivotGridFieldStockCode.FieldName = "qStockCode"
        Me.PivotGridFieldStockCode.Name = "PivotGridFieldStockCode"
        Me.PivotGridFieldStockCode.Visible = False
        '
        'PivotGridFieldMarketValue
        '
        Me.PivotGridFieldMarketValue.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridFieldMarketValue.AreaIndex = 2
        Me.PivotGridFieldMarketValue.Caption = "Market Value (FC)"
        Me.PivotGridFieldMarketValue.CellFormat.FormatString = "n"
        Me.PivotGridFieldMarketValue.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldMarketValue.FieldName = "MarketValueFC"
        Me.PivotGridFieldMarketValue.Name = "PivotGridFieldMarketValue"
        '
        'PivotGridFieldUnGnL
        '
        Me.PivotGridFieldUnGnL.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridFieldUnGnL.AreaIndex = 4
        Me.PivotGridFieldUnGnL.Caption = "Unrealised Gain (Loss) (FC)"
        Me.PivotGridFieldUnGnL.CellFormat.FormatString = "n"
        Me.PivotGridFieldUnGnL.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldUnGnL.FieldName = "UnrealisedGainsStock"
        Me.PivotGridFieldUnGnL.Name = "PivotGridFieldUnGnL"
        Me.PivotGridFieldUnGnL.Width = 147
        '
        'PivotGridFieldUnGnLPerc
        '
        Me.PivotGridFieldUnGnLPerc.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridFieldUnGnLPerc.AreaIndex = 5
        Me.PivotGridFieldUnGnLPerc.Caption = "Unrealised Gain (Loss) %"
        Me.PivotGridFieldUnGnLPerc.CellFormat.FormatString = "f4"
        Me.PivotGridFieldUnGnLPerc.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldUnGnLPerc.FieldName = "UnrealisedGainsStockPerc"
        Me.PivotGridFieldUnGnLPerc.Name = "PivotGridFieldUnGnLPerc"
        Me.PivotGridFieldUnGnLPerc.Width = 154
        '
        'PivotGridFieldMVPerc
        '
        Me.PivotGridFieldMVPerc.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridFieldMVPerc.AreaIndex = 3
        Me.PivotGridFieldMVPerc.Caption = "% Of NAV"
        Me.PivotGridFieldMVPerc.CellFormat.FormatString = "f4"
        Me.PivotGridFieldMVPerc.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldMVPerc.FieldName = "MarketValuePerc"
        Me.PivotGridFieldMVPerc.Name = "PivotGridFieldMVPerc"
        '
        'PivotGridFieldAvgCost
        '
        Me.PivotGridFieldAvgCost.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridFieldAvgCost.AreaIndex = 1
        Me.PivotGridFieldAvgCost.Caption = "Average Cost (FC)"
        Me.PivotGridFieldAvgCost.CellFormat.FormatString = "f4"
        Me.PivotGridFieldAvgCost.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldAvgCost.FieldName = "AvgCost"
        Me.PivotGridFieldAvgCost.Name = "PivotGridFieldAvgCost"
        '
        'UcRPOverview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PvGridData)
        Me.Controls.Add(Me.PnHeader)
        Me.Name = "UcRPOverview"
        Me.Size = New System.Drawing.Size(1280, 600)
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.CmbDataField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PvGridData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmbFundGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblFundGrp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PvGridData As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents PivotGridFieldFundCode As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldUnitFaceValue As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents LblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PivotGridFieldProductType As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldStockName As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldStockCode As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldMarketValue As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldUnGnL As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldUnGnLPerc As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldMVPerc As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldAvgCost As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents LblDataField As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbDataField As DevExpress.XtraEditors.CheckedComboBoxEdit
End Class
