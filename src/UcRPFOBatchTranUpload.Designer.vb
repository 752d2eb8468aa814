<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcRPFOBatchTranUpload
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.gvColUploaded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grpJournalMode = New DevExpress.XtraEditors.GroupControl()
        Me.pButton = New DevExpress.XtraEditors.PanelControl()
        Me.lblResult = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnViewBreach = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.gcTrans = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColExchangeRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvcolStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvcolGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBrokerageFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColBrokerCode = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grpJournalMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpJournalMode.SuspendLayout()
        CType(Me.pButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.gcTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvColUploaded
        '
        Me.gvColUploaded.Caption = "Uploaded"
        Me.gvColUploaded.FieldName = "Uploaded"
        Me.gvColUploaded.Name = "gvColUploaded"
        Me.gvColUploaded.Visible = True
        Me.gvColUploaded.VisibleIndex = 14
        '
        'grpJournalMode
        '
        Me.grpJournalMode.Controls.Add(Me.pButton)
        Me.grpJournalMode.Controls.Add(Me.btnBatchUpload)
        Me.grpJournalMode.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpJournalMode.Location = New System.Drawing.Point(0, 0)
        Me.grpJournalMode.Name = "grpJournalMode"
        Me.grpJournalMode.Size = New System.Drawing.Size(640, 88)
        Me.grpJournalMode.TabIndex = 3
        Me.grpJournalMode.Text = "Select Entry Mode"
        '
        'pButton
        '
        Me.pButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pButton.Controls.Add(Me.lblResult)
        Me.pButton.Controls.Add(Me.btnSave)
        Me.pButton.Controls.Add(Me.LabelControl6)
        Me.pButton.Controls.Add(Me.btnViewBreach)
        Me.pButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pButton.Location = New System.Drawing.Point(202, 23)
        Me.pButton.Name = "pButton"
        Me.pButton.Size = New System.Drawing.Size(436, 63)
        Me.pButton.TabIndex = 13
        '
        'lblResult
        '
        Me.lblResult.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResult.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.lblResult.Appearance.Options.UseFont = True
        Me.lblResult.Appearance.Options.UseForeColor = True
        Me.lblResult.Location = New System.Drawing.Point(168, 24)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(7, 19)
        Me.lblResult.TabIndex = 15
        Me.lblResult.Text = "-"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(333, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 56)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save Transactions"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(10, 24)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(152, 19)
        Me.LabelControl6.TabIndex = 14
        Me.LabelControl6.Text = "Batch Limit Check:"
        '
        'btnViewBreach
        '
        Me.btnViewBreach.ImageOptions.Image = My.Resources.Resources.List
        Me.btnViewBreach.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnViewBreach.Location = New System.Drawing.Point(227, 5)
        Me.btnViewBreach.Name = "btnViewBreach"
        Me.btnViewBreach.Size = New System.Drawing.Size(100, 56)
        Me.btnViewBreach.TabIndex = 1
        Me.btnViewBreach.Text = "Limit Details"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.ImageOptions.Image = My.Resources.Resources.Fendaren_Excel
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(5, 26)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem2.Text = "Batch Upload"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Browse for Batch Upload Source File."
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.btnBatchUpload.SuperTip = SuperToolTip1
        Me.btnBatchUpload.TabIndex = 0
        Me.btnBatchUpload.Text = "Batch Upload"
        '
        'gcTrans
        '
        Me.gcTrans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcTrans.Location = New System.Drawing.Point(0, 88)
        Me.gcTrans.MainView = Me.GridView
        Me.gcTrans.Name = "gcTrans"
        Me.gcTrans.Size = New System.Drawing.Size(640, 392)
        Me.gcTrans.TabIndex = 4
        Me.gcTrans.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColTranCode, Me.gvColFundCode, Me.gvColTradeDate, Me.gvColPayDate, Me.gvColTranPrice, Me.gvColExchangeRate, Me.gvcolStockCode, Me.gvColUFV, Me.gvcolGrossProceed, Me.gvColNetProceed, Me.gvColBrokerageFee, Me.gvColClearingFee, Me.gvColStampDuty, Me.gvColBrokerCode, Me.gvColUploaded})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Column = Me.gvColUploaded
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = "Uploaded"
        Me.GridView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView.GridControl = Me.gcTrans
        Me.GridView.GroupCount = 2
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.ShowGroupedColumns = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColFundCode, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvcolStockCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColTranCode
        '
        Me.gvColTranCode.Caption = "Tran Code"
        Me.gvColTranCode.FieldName = "TranCode"
        Me.gvColTranCode.Name = "gvColTranCode"
        Me.gvColTranCode.OptionsColumn.AllowEdit = False
        Me.gvColTranCode.Visible = True
        Me.gvColTranCode.VisibleIndex = 2
        Me.gvColTranCode.Width = 95
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Fund Code"
        Me.gvColFundCode.FieldName = "FundCode"
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.OptionsColumn.AllowEdit = False
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 0
        Me.gvColFundCode.Width = 95
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "Trade Date"
        Me.gvColTradeDate.DisplayFormat.FormatString = "d"
        Me.gvColTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.OptionsColumn.AllowEdit = False
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 3
        Me.gvColTradeDate.Width = 95
        '
        'gvColPayDate
        '
        Me.gvColPayDate.Caption = "Pay Date"
        Me.gvColPayDate.DisplayFormat.FormatString = "d"
        Me.gvColPayDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gvColPayDate.FieldName = "PayDate"
        Me.gvColPayDate.Name = "gvColPayDate"
        Me.gvColPayDate.OptionsColumn.AllowEdit = False
        Me.gvColPayDate.Visible = True
        Me.gvColPayDate.VisibleIndex = 4
        Me.gvColPayDate.Width = 95
        '
        'gvColTranPrice
        '
        Me.gvColTranPrice.Caption = "Tran Price"
        Me.gvColTranPrice.FieldName = "TranPrice"
        Me.gvColTranPrice.Name = "gvColTranPrice"
        Me.gvColTranPrice.OptionsColumn.AllowEdit = False
        Me.gvColTranPrice.Visible = True
        Me.gvColTranPrice.VisibleIndex = 5
        Me.gvColTranPrice.Width = 95
        '
        'gvColExchangeRate
        '
        Me.gvColExchangeRate.Caption = "Exchange Rate"
        Me.gvColExchangeRate.FieldName = "ExchangeRate"
        Me.gvColExchangeRate.Name = "gvColExchangeRate"
        Me.gvColExchangeRate.OptionsColumn.AllowEdit = False
        Me.gvColExchangeRate.Visible = True
        Me.gvColExchangeRate.VisibleIndex = 6
        Me.gvColExchangeRate.Width = 95
        '
        'gvcolStockCode
        '
        Me.gvcolStockCode.Caption = "Stock Code"
        Me.gvcolStockCode.FieldName = "StockCode"
        Me.gvcolStockCode.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gvcolStockCode.Name = "gvcolStockCode"
        Me.gvcolStockCode.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.gvcolStockCode.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.gvcolStockCode.Visible = True
        Me.gvcolStockCode.VisibleIndex = 1
        Me.gvcolStockCode.Width = 50
        '
        'gvColUFV
        '
        Me.gvColUFV.Caption = "UnitFaceValue"
        Me.gvColUFV.DisplayFormat.FormatString = "{0:n}"
        Me.gvColUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColUFV.FieldName = "UnitFaceValue"
        Me.gvColUFV.Name = "gvColUFV"
        Me.gvColUFV.Visible = True
        Me.gvColUFV.VisibleIndex = 7
        '
        'gvcolGrossProceed
        '
        Me.gvcolGrossProceed.Caption = "Gross Proceed"
        Me.gvcolGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvcolGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvcolGrossProceed.FieldName = "GrossProceed"
        Me.gvcolGrossProceed.Name = "gvcolGrossProceed"
        Me.gvcolGrossProceed.Visible = True
        Me.gvcolGrossProceed.VisibleIndex = 8
        '
        'gvColNetProceed
        '
        Me.gvColNetProceed.Caption = "Net Proceed"
        Me.gvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColNetProceed.FieldName = "NetProceed"
        Me.gvColNetProceed.Name = "gvColNetProceed"
        Me.gvColNetProceed.Visible = True
        Me.gvColNetProceed.VisibleIndex = 9
        '
        'gvColBrokerageFee
        '
        Me.gvColBrokerageFee.Caption = "Brokerage Fee"
        Me.gvColBrokerageFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColBrokerageFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColBrokerageFee.FieldName = "BrokerageFee"
        Me.gvColBrokerageFee.Name = "gvColBrokerageFee"
        Me.gvColBrokerageFee.Visible = True
        Me.gvColBrokerageFee.VisibleIndex = 10
        '
        'gvColClearingFee
        '
        Me.gvColClearingFee.Caption = "Clearing Fee"
        Me.gvColClearingFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColClearingFee.FieldName = "ClearingFee"
        Me.gvColClearingFee.Name = "gvColClearingFee"
        Me.gvColClearingFee.Visible = True
        Me.gvColClearingFee.VisibleIndex = 11
        '
        'gvColStampDuty
        '
        Me.gvColStampDuty.Caption = "Stamp Duty"
        Me.gvColStampDuty.DisplayFormat.FormatString = "{0:n}"
        Me.gvColStampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColStampDuty.FieldName = "StampDuty"
        Me.gvColStampDuty.Name = "gvColStampDuty"
        Me.gvColStampDuty.Visible = True
        Me.gvColStampDuty.VisibleIndex = 12
        '
        'gvColBrokerCode
        '
        Me.gvColBrokerCode.Caption = "Broker Code"
        Me.gvColBrokerCode.FieldName = "BrokerCode"
        Me.gvColBrokerCode.Name = "gvColBrokerCode"
        Me.gvColBrokerCode.Visible = True
        Me.gvColBrokerCode.VisibleIndex = 13
        '
        'UcRPFOBatchTranUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcTrans)
        Me.Controls.Add(Me.grpJournalMode)
        Me.Name = "UcRPFOBatchTranUpload"
        Me.Size = New System.Drawing.Size(640, 480)
        CType(Me.grpJournalMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpJournalMode.ResumeLayout(False)
        CType(Me.pButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        Me.pButton.PerformLayout()
        CType(Me.gcTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpJournalMode As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnViewBreach As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcTrans As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColTranCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColPayDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColExchangeRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvcolStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gvColUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvcolGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBrokerageFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColClearingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStampDuty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColBrokerCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblResult As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvColUploaded As DevExpress.XtraGrid.Columns.GridColumn

End Class
