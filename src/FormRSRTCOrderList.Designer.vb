<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRSRTCOrderList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRSRTCOrderList))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.GvColTranType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.BtnStockDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtStockName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblStockName = New System.Windows.Forms.Label()
        Me.LblStockCode = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.TxtStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColTranType
        '
        Me.GvColTranType.Caption = "Tran Type"
        Me.GvColTranType.FieldName = "TranType"
        Me.GvColTranType.Name = "GvColTranType"
        Me.GvColTranType.Visible = True
        Me.GvColTranType.VisibleIndex = 0
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.BtnStockDetail)
        Me.PnHeader.Controls.Add(Me.TxtStockName)
        Me.PnHeader.Controls.Add(Me.TxtStockCode)
        Me.PnHeader.Controls.Add(Me.LblStockName)
        Me.PnHeader.Controls.Add(Me.LblStockCode)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1150, 69)
        Me.PnHeader.TabIndex = 63
        '
        'BtnStockDetail
        '
        Me.BtnStockDetail.Appearance.Options.UseTextOptions = True
        Me.BtnStockDetail.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnStockDetail.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnStockDetail.ImageOptions.ImageToTextIndent = 5
        Me.BtnStockDetail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnStockDetail.ImageOptions.SvgImage = CType(resources.GetObject("BtnStockDetail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnStockDetail.Location = New System.Drawing.Point(1038, 18)
        Me.BtnStockDetail.Name = "BtnStockDetail"
        Me.BtnStockDetail.Size = New System.Drawing.Size(100, 45)
        Me.BtnStockDetail.TabIndex = 3
        Me.BtnStockDetail.Text = "Stock Details"
        '
        'TxtStockName
        '
        Me.TxtStockName.Location = New System.Drawing.Point(165, 37)
        Me.TxtStockName.Name = "TxtStockName"
        Me.TxtStockName.Properties.ReadOnly = True
        Me.TxtStockName.Size = New System.Drawing.Size(250, 20)
        Me.TxtStockName.TabIndex = 2
        '
        'TxtStockCode
        '
        Me.TxtStockCode.Location = New System.Drawing.Point(165, 15)
        Me.TxtStockCode.Name = "TxtStockCode"
        Me.TxtStockCode.Properties.ReadOnly = True
        Me.TxtStockCode.Size = New System.Drawing.Size(125, 20)
        Me.TxtStockCode.TabIndex = 1
        '
        'LblStockName
        '
        Me.LblStockName.AutoSize = True
        Me.LblStockName.Location = New System.Drawing.Point(81, 40)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(67, 13)
        Me.LblStockName.TabIndex = 2
        Me.LblStockName.Text = "Stock Name:"
        '
        'LblStockCode
        '
        Me.LblStockCode.AutoSize = True
        Me.LblStockCode.Location = New System.Drawing.Point(81, 18)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(65, 13)
        Me.LblStockCode.TabIndex = 1
        Me.LblStockCode.Text = "Stock Code:"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(35, 16)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Location = New System.Drawing.Point(0, 69)
        Me.GridData.MainView = Me.GvData
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(1150, 547)
        Me.GridData.TabIndex = 0
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvData})
        '
        'GvData
        '
        Me.GvData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColTranType, Me.GvColqFundCode, Me.GvColFundName, Me.GvColQuantity, Me.GvColGrossProceed})
        GridFormatRule1.Column = Me.GvColTranType
        GridFormatRule1.ColumnApplyTo = Me.GvColTranType
        GridFormatRule1.Name = "BUY"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "BUY"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColTranType
        GridFormatRule2.ColumnApplyTo = Me.GvColTranType
        GridFormatRule2.Name = "SELL"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightPink
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "SELL"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.GvData.FormatRules.Add(GridFormatRule1)
        Me.GvData.FormatRules.Add(GridFormatRule2)
        Me.GvData.GridControl = Me.GridData
        Me.GvData.GroupCount = 1
        Me.GvData.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OrderQty", Me.GvColQuantity, "{0:n}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OrderMV", Me.GvColGrossProceed, "{0:n}")})
        Me.GvData.Name = "GvData"
        Me.GvData.OptionsBehavior.AutoExpandAllGroups = True
        Me.GvData.OptionsBehavior.Editable = False
        Me.GvData.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GvData.OptionsView.ShowGroupedColumns = True
        Me.GvData.OptionsView.ShowGroupPanel = False
        Me.GvData.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColTranType, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColQuantity, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GvColqFundCode
        '
        Me.GvColqFundCode.Caption = "Fund Code"
        Me.GvColqFundCode.FieldName = "qFundCode"
        Me.GvColqFundCode.Name = "GvColqFundCode"
        Me.GvColqFundCode.Visible = True
        Me.GvColqFundCode.VisibleIndex = 1
        '
        'GvColFundName
        '
        Me.GvColFundName.Caption = "Fund Name"
        Me.GvColFundName.FieldName = "FundName"
        Me.GvColFundName.Name = "GvColFundName"
        Me.GvColFundName.Visible = True
        Me.GvColFundName.VisibleIndex = 2
        '
        'GvColQuantity
        '
        Me.GvColQuantity.AppearanceCell.Options.UseTextOptions = True
        Me.GvColQuantity.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColQuantity.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColQuantity.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColQuantity.Caption = "Quantity"
        Me.GvColQuantity.DisplayFormat.FormatString = "{0:n}"
        Me.GvColQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColQuantity.FieldName = "OrderQty"
        Me.GvColQuantity.Name = "GvColQuantity"
        Me.GvColQuantity.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OrderQty", "{0:n}")})
        Me.GvColQuantity.Visible = True
        Me.GvColQuantity.VisibleIndex = 3
        '
        'GvColGrossProceed
        '
        Me.GvColGrossProceed.AppearanceCell.Options.UseTextOptions = True
        Me.GvColGrossProceed.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColGrossProceed.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColGrossProceed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColGrossProceed.Caption = "Gross Proceed"
        Me.GvColGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGrossProceed.FieldName = "OrderMV"
        Me.GvColGrossProceed.Name = "GvColGrossProceed"
        Me.GvColGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OrderMV", "SUM={0:n}")})
        Me.GvColGrossProceed.Visible = True
        Me.GvColGrossProceed.VisibleIndex = 4
        '
        'FormRSRTCOrderList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 616)
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.Name = "FormRSRTCOrderList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Retail Client Order List"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.TxtStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblStockCode As Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblStockName As Label
    Friend WithEvents TxtStockName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GvColTranType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnStockDetail As DevExpress.XtraEditors.SimpleButton
End Class
