<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRSPoolOrder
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
        Dim FormatConditionRuleValue1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRSPoolOrder))
        Me.GvColTranType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridOrderSummary = New DevExpress.XtraGrid.GridControl()
        Me.GvOrderSummary = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRecCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HLRecDetail = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAdHoc = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnStrategy = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnOrderToMarket = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnRebalancing = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnWithdrawal = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnGenModalOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        CType(Me.GridOrderSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvOrderSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HLRecDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'GvColTranType
        '
        Me.GvColTranType.Caption = "Tran Type"
        Me.GvColTranType.FieldName = "TranType"
        Me.GvColTranType.MaxWidth = 75
        Me.GvColTranType.Name = "GvColTranType"
        Me.GvColTranType.OptionsColumn.AllowEdit = False
        Me.GvColTranType.Visible = True
        Me.GvColTranType.VisibleIndex = 0
        Me.GvColTranType.Width = 50
        '
        'GridOrderSummary
        '
        Me.GridOrderSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrderSummary.Location = New System.Drawing.Point(0, 88)
        Me.GridOrderSummary.MainView = Me.GvOrderSummary
        Me.GridOrderSummary.Name = "GridOrderSummary"
        Me.GridOrderSummary.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.HLRecDetail})
        Me.GridOrderSummary.Size = New System.Drawing.Size(1022, 456)
        Me.GridOrderSummary.TabIndex = 5
        Me.GridOrderSummary.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvOrderSummary})
        '
        'GvOrderSummary
        '
        Me.GvOrderSummary.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColTranType, Me.GvColqStockCode, Me.GvColStockName, Me.GvColQuantity, Me.GvColGrossProceed, Me.GvColOrderPrice, Me.GvColRecCount})
        FormatConditionRuleValue1.Column = Me.GvColTranType
        FormatConditionRuleValue1.ColumnApplyTo = Me.GvColTranType
        FormatConditionRuleValue1.Name = "BUY"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "BUY"
        FormatConditionRuleValue1.Rule = FormatConditionRuleValue2
        GridFormatRule1.Column = Me.GvColTranType
        GridFormatRule1.ColumnApplyTo = Me.GvColTranType
        GridFormatRule1.Name = "SELL"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.LightPink
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = "SELL"
        GridFormatRule1.Rule = FormatConditionRuleValue3
        Me.GvOrderSummary.FormatRules.Add(FormatConditionRuleValue1)
        Me.GvOrderSummary.FormatRules.Add(GridFormatRule1)
        Me.GvOrderSummary.GridControl = Me.GridOrderSummary
        Me.GvOrderSummary.Name = "GvOrderSummary"
        Me.GvOrderSummary.OptionsView.ShowGroupPanel = False
        Me.GvOrderSummary.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColQuantity, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GvColqStockCode
        '
        Me.GvColqStockCode.Caption = "Stock Code"
        Me.GvColqStockCode.FieldName = "qStockCode"
        Me.GvColqStockCode.Name = "GvColqStockCode"
        Me.GvColqStockCode.OptionsColumn.AllowEdit = False
        Me.GvColqStockCode.Visible = True
        Me.GvColqStockCode.VisibleIndex = 1
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "Stock Name"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.OptionsColumn.AllowEdit = False
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 2
        '
        'GvColQuantity
        '
        Me.GvColQuantity.AppearanceCell.Options.UseTextOptions = True
        Me.GvColQuantity.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColQuantity.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColQuantity.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColQuantity.Caption = "Order Quantity"
        Me.GvColQuantity.DisplayFormat.FormatString = "{0:n}"
        Me.GvColQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColQuantity.FieldName = "OrderQty"
        Me.GvColQuantity.Name = "GvColQuantity"
        Me.GvColQuantity.OptionsColumn.AllowEdit = False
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
        Me.GvColGrossProceed.FieldName = "GrossProceed"
        Me.GvColGrossProceed.Name = "GvColGrossProceed"
        Me.GvColGrossProceed.OptionsColumn.AllowEdit = False
        Me.GvColGrossProceed.Visible = True
        Me.GvColGrossProceed.VisibleIndex = 4
        '
        'GvColOrderPrice
        '
        Me.GvColOrderPrice.AppearanceCell.Options.UseTextOptions = True
        Me.GvColOrderPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColOrderPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColOrderPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColOrderPrice.Caption = "Order Price"
        Me.GvColOrderPrice.DisplayFormat.FormatString = "f6"
        Me.GvColOrderPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOrderPrice.FieldName = "OrderPrice"
        Me.GvColOrderPrice.Name = "GvColOrderPrice"
        Me.GvColOrderPrice.OptionsColumn.AllowEdit = False
        Me.GvColOrderPrice.Visible = True
        Me.GvColOrderPrice.VisibleIndex = 5
        '
        'GvColRecCount
        '
        Me.GvColRecCount.AppearanceCell.Options.UseTextOptions = True
        Me.GvColRecCount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColRecCount.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColRecCount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColRecCount.Caption = "Rec Count"
        Me.GvColRecCount.ColumnEdit = Me.HLRecDetail
        Me.GvColRecCount.FieldName = "RecCount"
        Me.GvColRecCount.MaxWidth = 75
        Me.GvColRecCount.Name = "GvColRecCount"
        Me.GvColRecCount.OptionsColumn.ReadOnly = True
        Me.GvColRecCount.Visible = True
        Me.GvColRecCount.VisibleIndex = 6
        Me.GvColRecCount.Width = 50
        '
        'HLRecDetail
        '
        Me.HLRecDetail.AutoHeight = False
        Me.HLRecDetail.Name = "HLRecDetail"
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.btnExport)
        Me.PnTop.Controls.Add(Me.BtnAdHoc)
        Me.PnTop.Controls.Add(Me.BtnStrategy)
        Me.PnTop.Controls.Add(Me.BtnOrderToMarket)
        Me.PnTop.Controls.Add(Me.BtnRebalancing)
        Me.PnTop.Controls.Add(Me.BtnWithdrawal)
        Me.PnTop.Controls.Add(Me.BtnGenModalOrder)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1022, 88)
        Me.PnTop.TabIndex = 1
        '
        'btnExport
        '
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnExport.Location = New System.Drawing.Point(891, 27)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(120, 45)
        Me.btnExport.TabIndex = 8
        Me.btnExport.Text = "To Excel"
        '
        'BtnAdHoc
        '
        Me.BtnAdHoc.Appearance.Options.UseTextOptions = True
        Me.BtnAdHoc.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnAdHoc.Enabled = False
        Me.BtnAdHoc.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnAdHoc.ImageOptions.ImageToTextIndent = 5
        Me.BtnAdHoc.ImageOptions.SvgImage = CType(resources.GetObject("BtnAdHoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnAdHoc.Location = New System.Drawing.Point(595, 27)
        Me.BtnAdHoc.Name = "BtnAdHoc"
        Me.BtnAdHoc.Size = New System.Drawing.Size(120, 45)
        Me.BtnAdHoc.TabIndex = 1
        Me.BtnAdHoc.Text = "New Adhoc Order"
        Me.BtnAdHoc.Visible = False
        '
        'BtnStrategy
        '
        Me.BtnStrategy.Appearance.Options.UseTextOptions = True
        Me.BtnStrategy.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnStrategy.Enabled = False
        Me.BtnStrategy.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnStrategy.ImageOptions.ImageToTextIndent = 10
        Me.BtnStrategy.ImageOptions.SvgImage = CType(resources.GetObject("BtnStrategy.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnStrategy.Location = New System.Drawing.Point(343, 27)
        Me.BtnStrategy.Name = "BtnStrategy"
        Me.BtnStrategy.Size = New System.Drawing.Size(120, 45)
        Me.BtnStrategy.TabIndex = 4
        Me.BtnStrategy.Text = "Manage Strategy"
        Me.BtnStrategy.Visible = False
        '
        'BtnOrderToMarket
        '
        Me.BtnOrderToMarket.Appearance.Options.UseTextOptions = True
        Me.BtnOrderToMarket.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnOrderToMarket.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnOrderToMarket.ImageOptions.ImageToTextIndent = 5
        Me.BtnOrderToMarket.ImageOptions.SvgImage = CType(resources.GetObject("BtnOrderToMarket.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnOrderToMarket.Location = New System.Drawing.Point(754, 27)
        Me.BtnOrderToMarket.Name = "BtnOrderToMarket"
        Me.BtnOrderToMarket.Size = New System.Drawing.Size(120, 45)
        Me.BtnOrderToMarket.TabIndex = 1
        Me.BtnOrderToMarket.Text = "Order to Market"
        '
        'BtnRebalancing
        '
        Me.BtnRebalancing.Appearance.Options.UseTextOptions = True
        Me.BtnRebalancing.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnRebalancing.Enabled = False
        Me.BtnRebalancing.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnRebalancing.ImageOptions.ImageToTextIndent = 5
        Me.BtnRebalancing.ImageOptions.SvgImage = CType(resources.GetObject("BtnRebalancing.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnRebalancing.Location = New System.Drawing.Point(469, 27)
        Me.BtnRebalancing.Name = "BtnRebalancing"
        Me.BtnRebalancing.Size = New System.Drawing.Size(120, 45)
        Me.BtnRebalancing.TabIndex = 3
        Me.BtnRebalancing.Text = "Fund Rebalancing"
        Me.BtnRebalancing.Visible = False
        '
        'BtnWithdrawal
        '
        Me.BtnWithdrawal.Appearance.Options.UseTextOptions = True
        Me.BtnWithdrawal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnWithdrawal.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnWithdrawal.ImageOptions.ImageToTextIndent = 5
        Me.BtnWithdrawal.ImageOptions.SvgImage = CType(resources.GetObject("BtnWithdrawal.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnWithdrawal.Location = New System.Drawing.Point(32, 18)
        Me.BtnWithdrawal.Name = "BtnWithdrawal"
        Me.BtnWithdrawal.Size = New System.Drawing.Size(120, 45)
        Me.BtnWithdrawal.TabIndex = 0
        Me.BtnWithdrawal.Text = "Fund Withdrawal"
        '
        'BtnGenModalOrder
        '
        Me.BtnGenModalOrder.Appearance.Options.UseTextOptions = True
        Me.BtnGenModalOrder.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnGenModalOrder.Enabled = False
        Me.BtnGenModalOrder.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnGenModalOrder.ImageOptions.ImageToTextIndent = 5
        Me.BtnGenModalOrder.ImageOptions.SvgImage = CType(resources.GetObject("BtnGenModalOrder.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnGenModalOrder.Location = New System.Drawing.Point(187, 27)
        Me.BtnGenModalOrder.Name = "BtnGenModalOrder"
        Me.BtnGenModalOrder.Size = New System.Drawing.Size(150, 60)
        Me.BtnGenModalOrder.TabIndex = 0
        Me.BtnGenModalOrder.Text = "Generate Strategy Order(s)"
        Me.BtnGenModalOrder.Visible = False
        '
        'SaveFile
        '
        Me.SaveFile.DefaultExt = "xls"
        Me.SaveFile.FileName = "Pool Orders"
        '
        'FormRSPoolOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 544)
        Me.Controls.Add(Me.GridOrderSummary)
        Me.Controls.Add(Me.PnTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.Name = "FormRSPoolOrder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generate Pool Orders"
        CType(Me.GridOrderSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvOrderSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HLRecDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridOrderSummary As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvOrderSummary As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnRebalancing As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnWithdrawal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnGenModalOrder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnOrderToMarket As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnStrategy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColTranType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRecCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HLRecDetail As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents BtnAdHoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveFile As SaveFileDialog
End Class
