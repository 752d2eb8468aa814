<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormCTMMatchedTradeRpt
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCTMMatchedTradeRpt))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GvColAllocationCommission = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpHeader = New DevExpress.XtraEditors.GroupControl()
        Me.BtnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.LblLocalForeign = New DevExpress.XtraEditors.LabelControl()
        Me.CmbLocalForeign = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.DtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblTradeDate = New System.Windows.Forms.Label()
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColSource = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDealPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAllocationQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAllocationGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOtherFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAllocationNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColValidatedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColValidatedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCPName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        CType(Me.CmbLocalForeign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColAllocationCommission
        '
        Me.GvColAllocationCommission.Caption = "Brokerage Fee"
        Me.GvColAllocationCommission.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAllocationCommission.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAllocationCommission.FieldName = "AllocationCommission"
        Me.GvColAllocationCommission.Name = "GvColAllocationCommission"
        Me.GvColAllocationCommission.Visible = True
        Me.GvColAllocationCommission.VisibleIndex = 10
        '
        'GrpHeader
        '
        Me.GrpHeader.Controls.Add(Me.BtnLoad)
        Me.GrpHeader.Controls.Add(Me.LblLocalForeign)
        Me.GrpHeader.Controls.Add(Me.CmbLocalForeign)
        Me.GrpHeader.Controls.Add(Me.PnButton)
        Me.GrpHeader.Controls.Add(Me.DtTradeDate)
        Me.GrpHeader.Controls.Add(Me.LblTradeDate)
        Me.GrpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpHeader.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GrpHeader.Location = New System.Drawing.Point(0, 0)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(1308, 80)
        Me.GrpHeader.TabIndex = 5
        Me.GrpHeader.Text = "Report Parameters"
        '
        'BtnLoad
        '
        Me.BtnLoad.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnLoad.ImageOptions.Image = CType(resources.GetObject("BtnLoad.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnLoad.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnLoad.Location = New System.Drawing.Point(289, 29)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(100, 40)
        Me.BtnLoad.TabIndex = 16
        Me.BtnLoad.Text = "Search"
        '
        'LblLocalForeign
        '
        Me.LblLocalForeign.Location = New System.Drawing.Point(33, 55)
        Me.LblLocalForeign.Name = "LblLocalForeign"
        Me.LblLocalForeign.Size = New System.Drawing.Size(73, 13)
        Me.LblLocalForeign.TabIndex = 15
        Me.LblLocalForeign.Text = "LblLocalForeign"
        '
        'CmbLocalForeign
        '
        Me.CmbLocalForeign.EnterMoveNextControl = True
        Me.CmbLocalForeign.Location = New System.Drawing.Point(130, 52)
        Me.CmbLocalForeign.Name = "CmbLocalForeign"
        Me.CmbLocalForeign.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbLocalForeign.Properties.Appearance.Options.UseBackColor = True
        Me.CmbLocalForeign.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbLocalForeign.Properties.Items.AddRange(New Object() {"LOCAL", "FOREIGN"})
        Me.CmbLocalForeign.Size = New System.Drawing.Size(100, 20)
        Me.CmbLocalForeign.TabIndex = 1
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnExport)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(1106, 21)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(200, 57)
        Me.PnButton.TabIndex = 13
        '
        'BtnExport
        '
        Me.BtnExport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnExport.ImageOptions.Image = CType(resources.GetObject("BtnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.BtnExport.Location = New System.Drawing.Point(93, 7)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(100, 40)
        Me.BtnExport.TabIndex = 2
        Me.BtnExport.Text = "Export"
        '
        'DtTradeDate
        '
        Me.DtTradeDate.EditValue = Nothing
        Me.DtTradeDate.EnterMoveNextControl = True
        Me.DtTradeDate.Location = New System.Drawing.Point(130, 29)
        Me.DtTradeDate.Name = "DtTradeDate"
        Me.DtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtTradeDate.Size = New System.Drawing.Size(150, 20)
        Me.DtTradeDate.TabIndex = 0
        '
        'LblTradeDate
        '
        Me.LblTradeDate.AutoSize = True
        Me.LblTradeDate.Location = New System.Drawing.Point(30, 32)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(71, 13)
        Me.LblTradeDate.TabIndex = 11
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Location = New System.Drawing.Point(0, 80)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(1308, 481)
        Me.GridData.TabIndex = 6
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColSource, Me.GvColFundCode, Me.GvColStockCode, Me.GvColStockName, Me.GvColSettCurrency, Me.GvColTradeDate, Me.GvColSettleDate, Me.GvColDealPrice, Me.GvColAllocationQuantity, Me.GvColAllocationGrossProceed, Me.GvColAllocationCommission, Me.GvColClearingFee, Me.GvColStampDuty, Me.GvColGST, Me.GvColOtherFee, Me.GvColAllocationNetProceed, Me.GvColValidatedDate, Me.GvColValidatedBy, Me.GvColCPName})
        GridFormatRule1.Column = Me.GvColAllocationCommission
        GridFormatRule1.ColumnApplyTo = Me.GvColAllocationCommission
        GridFormatRule1.Name = "Pass"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "PASS"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColAllocationCommission
        GridFormatRule2.ColumnApplyTo = Me.GvColAllocationCommission
        GridFormatRule2.Name = "Fail"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "FAIL"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.GridViewData.FormatRules.Add(GridFormatRule1)
        Me.GridViewData.FormatRules.Add(GridFormatRule2)
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.GroupCount = 2
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewData.OptionsBehavior.Editable = False
        Me.GridViewData.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewData.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewData.OptionsView.ColumnAutoWidth = False
        Me.GridViewData.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewData.OptionsView.ShowGroupedColumns = True
        Me.GridViewData.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColCPName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColStockCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColSource
        '
        Me.GvColSource.Caption = "Source"
        Me.GvColSource.FieldName = "Source"
        Me.GvColSource.Name = "GvColSource"
        Me.GvColSource.Visible = True
        Me.GvColSource.VisibleIndex = 0
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "Stock Code"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 2
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "Stock Name"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 3
        '
        'GvColSettCurrency
        '
        Me.GvColSettCurrency.Caption = "Currency"
        Me.GvColSettCurrency.FieldName = "SettCurrency"
        Me.GvColSettCurrency.Name = "GvColSettCurrency"
        Me.GvColSettCurrency.Visible = True
        Me.GvColSettCurrency.VisibleIndex = 4
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "Trade Date"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.Visible = True
        Me.GvColTradeDate.VisibleIndex = 5
        '
        'GvColSettleDate
        '
        Me.GvColSettleDate.Caption = "Settle Date"
        Me.GvColSettleDate.FieldName = "SettleDate"
        Me.GvColSettleDate.Name = "GvColSettleDate"
        Me.GvColSettleDate.Visible = True
        Me.GvColSettleDate.VisibleIndex = 6
        '
        'GvColDealPrice
        '
        Me.GvColDealPrice.Caption = "Deal Price"
        Me.GvColDealPrice.DisplayFormat.FormatString = "f8"
        Me.GvColDealPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColDealPrice.FieldName = "DealPrice"
        Me.GvColDealPrice.Name = "GvColDealPrice"
        Me.GvColDealPrice.Visible = True
        Me.GvColDealPrice.VisibleIndex = 7
        '
        'GvColAllocationQuantity
        '
        Me.GvColAllocationQuantity.Caption = "Quantity"
        Me.GvColAllocationQuantity.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAllocationQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAllocationQuantity.FieldName = "AllocationQuantity"
        Me.GvColAllocationQuantity.Name = "GvColAllocationQuantity"
        Me.GvColAllocationQuantity.Visible = True
        Me.GvColAllocationQuantity.VisibleIndex = 8
        '
        'GvColAllocationGrossProceed
        '
        Me.GvColAllocationGrossProceed.Caption = "Gross Proceed"
        Me.GvColAllocationGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAllocationGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAllocationGrossProceed.FieldName = "AllocationGrossProceed"
        Me.GvColAllocationGrossProceed.Name = "GvColAllocationGrossProceed"
        Me.GvColAllocationGrossProceed.Visible = True
        Me.GvColAllocationGrossProceed.VisibleIndex = 9
        '
        'GvColClearingFee
        '
        Me.GvColClearingFee.Caption = "Clearing Fee"
        Me.GvColClearingFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColClearingFee.FieldName = "ClearingFee"
        Me.GvColClearingFee.Name = "GvColClearingFee"
        Me.GvColClearingFee.Visible = True
        Me.GvColClearingFee.VisibleIndex = 11
        '
        'GvColStampDuty
        '
        Me.GvColStampDuty.Caption = "Stamp Duty"
        Me.GvColStampDuty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColStampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColStampDuty.FieldName = "StampDuty"
        Me.GvColStampDuty.Name = "GvColStampDuty"
        Me.GvColStampDuty.Visible = True
        Me.GvColStampDuty.VisibleIndex = 12
        '
        'GvColGST
        '
        Me.GvColGST.Caption = "SST"
        Me.GvColGST.DisplayFormat.FormatString = "{0:n}"
        Me.GvColGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGST.FieldName = "GST"
        Me.GvColGST.Name = "GvColGST"
        Me.GvColGST.Visible = True
        Me.GvColGST.VisibleIndex = 13
        '
        'GvColOtherFee
        '
        Me.GvColOtherFee.Caption = "Other Fee"
        Me.GvColOtherFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColOtherFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOtherFee.FieldName = "OtherFee"
        Me.GvColOtherFee.Name = "GvColOtherFee"
        Me.GvColOtherFee.Visible = True
        Me.GvColOtherFee.VisibleIndex = 14
        '
        'GvColAllocationNetProceed
        '
        Me.GvColAllocationNetProceed.Caption = "NetProceed"
        Me.GvColAllocationNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAllocationNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAllocationNetProceed.FieldName = "AllocationNetProceed"
        Me.GvColAllocationNetProceed.Name = "GvColAllocationNetProceed"
        Me.GvColAllocationNetProceed.Visible = True
        Me.GvColAllocationNetProceed.VisibleIndex = 15
        '
        'GvColValidatedDate
        '
        Me.GvColValidatedDate.Caption = "Matched Date Time"
        Me.GvColValidatedDate.DisplayFormat.FormatString = "dd-MMM-yyyy HH:mm:ss"
        Me.GvColValidatedDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GvColValidatedDate.FieldName = "ValidatedDate"
        Me.GvColValidatedDate.Name = "GvColValidatedDate"
        Me.GvColValidatedDate.Visible = True
        Me.GvColValidatedDate.VisibleIndex = 16
        '
        'GvColValidatedBy
        '
        Me.GvColValidatedBy.Caption = "Matched By"
        Me.GvColValidatedBy.FieldName = "ValidatedBy"
        Me.GvColValidatedBy.Name = "GvColValidatedBy"
        Me.GvColValidatedBy.Visible = True
        Me.GvColValidatedBy.VisibleIndex = 17
        '
        'GvColCPName
        '
        Me.GvColCPName.Caption = "Broker"
        Me.GvColCPName.FieldName = "CPName"
        Me.GvColCPName.Name = "GvColCPName"
        Me.GvColCPName.Visible = True
        Me.GvColCPName.VisibleIndex = 18
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "Fund Code"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 1
        '
        'FormCTMMatchedTradeRpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1308, 561)
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.GrpHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormCTMMatchedTradeRpt.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FormCTMMatchedTradeRpt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CTM Matched Trade Report"
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.CmbLocalForeign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.DtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblTradeDate As System.Windows.Forms.Label
    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColSource As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDealPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAllocationQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAllocationGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAllocationCommission As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColClearingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStampDuty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOtherFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAllocationNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColValidatedDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColValidatedBy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCPName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblLocalForeign As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbLocalForeign As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents BtnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
End Class
