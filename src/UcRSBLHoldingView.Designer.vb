<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRSBLHoldingView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRSBLHoldingView))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GrpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.DtDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSecCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRulesAllowed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRulesPerc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColLendingOut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAvailableForLend = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAvgCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUGNL = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpFilter.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSecCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpFilter
        '
        Me.GrpFilter.Controls.Add(Me.PanelControl1)
        Me.GrpFilter.Controls.Add(Me.lblDate)
        Me.GrpFilter.Controls.Add(Me.DtDate)
        Me.GrpFilter.Controls.Add(Me.cmbFundCode)
        Me.GrpFilter.Controls.Add(Me.lblFundCode)
        Me.GrpFilter.Controls.Add(Me.cmbSecCode)
        Me.GrpFilter.Controls.Add(Me.lblSecCode)
        Me.GrpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpFilter.Location = New System.Drawing.Point(0, 0)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(800, 135)
        Me.GrpFilter.TabIndex = 1
        Me.GrpFilter.Text = "GrpFilter"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.BtnPrint)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(623, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(175, 113)
        Me.PanelControl1.TabIndex = 17
        '
        'BtnPrint
        '
        Me.BtnPrint.Image = CType(resources.GetObject("BtnPrint.Image"), System.Drawing.Image)
        Me.BtnPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnPrint.Location = New System.Drawing.Point(72, 38)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(100, 56)
        Me.BtnPrint.TabIndex = 3
        Me.BtnPrint.Text = "BtnPrint"
        '
        'lblDate
        '
        Me.lblDate.Appearance.Image = CType(resources.GetObject("lblDate.Appearance.Image"), System.Drawing.Image)
        Me.lblDate.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDate.Location = New System.Drawing.Point(27, 41)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(125, 22)
        Me.lblDate.TabIndex = 16
        Me.lblDate.Text = "lblDate"
        '
        'DtDate
        '
        Me.DtDate.EditValue = Nothing
        Me.DtDate.Location = New System.Drawing.Point(157, 42)
        Me.DtDate.Name = "DtDate"
        Me.DtDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtDate.Size = New System.Drawing.Size(100, 20)
        Me.DtDate.TabIndex = 0
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(157, 68)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 1
        '
        'lblFundCode
        '
        Me.lblFundCode.Appearance.Image = CType(resources.GetObject("lblFundCode.Appearance.Image"), System.Drawing.Image)
        Me.lblFundCode.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFundCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblFundCode.Location = New System.Drawing.Point(27, 67)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(125, 22)
        Me.lblFundCode.TabIndex = 14
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbSecCode
        '
        Me.cmbSecCode.Location = New System.Drawing.Point(157, 94)
        Me.cmbSecCode.Name = "cmbSecCode"
        Me.cmbSecCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSecCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSecCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, False)})
        Me.cmbSecCode.Properties.DropDownRows = 8
        Me.cmbSecCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSecCode.Properties.HotTrackItems = False
        Me.cmbSecCode.Properties.NullText = ""
        Me.cmbSecCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSecCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSecCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSecCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbSecCode.TabIndex = 2
        '
        'lblSecCode
        '
        Me.lblSecCode.Appearance.Image = CType(resources.GetObject("lblSecCode.Appearance.Image"), System.Drawing.Image)
        Me.lblSecCode.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSecCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSecCode.Location = New System.Drawing.Point(27, 93)
        Me.lblSecCode.Name = "lblSecCode"
        Me.lblSecCode.Size = New System.Drawing.Size(125, 22)
        Me.lblSecCode.TabIndex = 1
        Me.lblSecCode.Text = "lblSecCode"
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Location = New System.Drawing.Point(0, 135)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(800, 465)
        Me.GridData.TabIndex = 4
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColFundCode, Me.GvColStockCode, Me.GvColStockName, Me.GvColUnitFaceValue, Me.GvColRulesAllowed, Me.GvColRulesPerc, Me.GvColLendingOut, Me.GvColAvailableForLend, Me.GvColCostFC, Me.GvColAvgCost, Me.GvColPrice, Me.GvColMarketValue, Me.GvColUGNL})
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", Me.GvColUnitFaceValue, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RulesAllowed", Me.GvColRulesAllowed, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LendingOut", Me.GvColLendingOut, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AvailableForLend", Me.GvColAvailableForLend, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CostFC", Me.GvColCostFC, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValueFC", Me.GvColMarketValue, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnrealisedGainsStock", Me.GvColUGNL, "{0:n}")})
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewData.OptionsBehavior.Editable = False
        Me.GridViewData.OptionsCustomization.AllowFilter = False
        Me.GridViewData.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewData.OptionsCustomization.AllowRowSizing = True
        Me.GridViewData.OptionsView.ShowGroupedColumns = True
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 0
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "GvColStockCode"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 1
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "GvColStockName"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 2
        '
        'GvColUnitFaceValue
        '
        Me.GvColUnitFaceValue.Caption = "GvColUnitFaceValue"
        Me.GvColUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnitFaceValue.FieldName = "UnitFaceValue"
        Me.GvColUnitFaceValue.Name = "GvColUnitFaceValue"
        Me.GvColUnitFaceValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "SUM={0:n}")})
        Me.GvColUnitFaceValue.Visible = True
        Me.GvColUnitFaceValue.VisibleIndex = 3
        '
        'GvColRulesAllowed
        '
        Me.GvColRulesAllowed.Caption = "GvColRulesAllowed"
        Me.GvColRulesAllowed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColRulesAllowed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRulesAllowed.FieldName = "RulesAllowed"
        Me.GvColRulesAllowed.Name = "GvColRulesAllowed"
        Me.GvColRulesAllowed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "RulesAllowed", "SUM={0:n}")})
        Me.GvColRulesAllowed.Visible = True
        Me.GvColRulesAllowed.VisibleIndex = 4
        '
        'GvColRulesPerc
        '
        Me.GvColRulesPerc.Caption = "GvColRulesPerc"
        Me.GvColRulesPerc.DisplayFormat.FormatString = "{0:n}"
        Me.GvColRulesPerc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColRulesPerc.FieldName = "Limit_MAX"
        Me.GvColRulesPerc.Name = "GvColRulesPerc"
        '
        'GvColLendingOut
        '
        Me.GvColLendingOut.Caption = "GvColLendingOut"
        Me.GvColLendingOut.DisplayFormat.FormatString = "{0:n}"
        Me.GvColLendingOut.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColLendingOut.FieldName = "LendingOut"
        Me.GvColLendingOut.Name = "GvColLendingOut"
        Me.GvColLendingOut.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "LendingOut", "SUM={0:n}")})
        Me.GvColLendingOut.Visible = True
        Me.GvColLendingOut.VisibleIndex = 5
        '
        'GvColAvailableForLend
        '
        Me.GvColAvailableForLend.Caption = "GvColAvailableForLend"
        Me.GvColAvailableForLend.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAvailableForLend.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAvailableForLend.FieldName = "AvailableForLend"
        Me.GvColAvailableForLend.Name = "GvColAvailableForLend"
        Me.GvColAvailableForLend.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AvailableForLend", "SUM={0:n}")})
        Me.GvColAvailableForLend.Visible = True
        Me.GvColAvailableForLend.VisibleIndex = 6
        '
        'GvColCostFC
        '
        Me.GvColCostFC.Caption = "GvColCostFC"
        Me.GvColCostFC.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCostFC.FieldName = "CostFC"
        Me.GvColCostFC.Name = "GvColCostFC"
        Me.GvColCostFC.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CostFC", "SUM={0:n}")})
        Me.GvColCostFC.Visible = True
        Me.GvColCostFC.VisibleIndex = 7
        '
        'GvColAvgCost
        '
        Me.GvColAvgCost.Caption = "GvColAvgCost"
        Me.GvColAvgCost.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAvgCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAvgCost.FieldName = "AverageCost"
        Me.GvColAvgCost.Name = "GvColAvgCost"
        Me.GvColAvgCost.Visible = True
        Me.GvColAvgCost.VisibleIndex = 8
        '
        'GvColPrice
        '
        Me.GvColPrice.Caption = "GvColPrice"
        Me.GvColPrice.DisplayFormat.FormatString = "f6"
        Me.GvColPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColPrice.FieldName = "PriceCurr"
        Me.GvColPrice.Name = "GvColPrice"
        Me.GvColPrice.Visible = True
        Me.GvColPrice.VisibleIndex = 9
        '
        'GvColMarketValue
        '
        Me.GvColMarketValue.Caption = "GvColMarketValue"
        Me.GvColMarketValue.DisplayFormat.FormatString = "{0:n}"
        Me.GvColMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMarketValue.FieldName = "MarketValueFC"
        Me.GvColMarketValue.Name = "GvColMarketValue"
        Me.GvColMarketValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MarketValueFC", "SUM={0:n}")})
        Me.GvColMarketValue.Visible = True
        Me.GvColMarketValue.VisibleIndex = 10
        '
        'GvColUGNL
        '
        Me.GvColUGNL.Caption = "GvColUGNL"
        Me.GvColUGNL.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUGNL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUGNL.FieldName = "UnrealisedGainsStock"
        Me.GvColUGNL.Name = "GvColUGNL"
        Me.GvColUGNL.Visible = True
        Me.GvColUGNL.VisibleIndex = 11
        '
        'UcRSBLHoldingView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.GrpFilter)
        Me.Name = "UcRSBLHoldingView"
        Me.Size = New System.Drawing.Size(800, 600)
        CType(Me.GrpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpFilter.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.DtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSecCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSecCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblSecCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRulesAllowed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRulesPerc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColLendingOut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAvailableForLend As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAvgCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUGNL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnPrint As DevExpress.XtraEditors.SimpleButton

End Class
