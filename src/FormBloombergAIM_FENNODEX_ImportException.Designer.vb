<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBloombergAIM_FENNODEX_ImportException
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBloombergAIM_FENNODEX_ImportException))
        Me.GvColClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExpTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColForTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColErrorMsg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSaveFixes = New DevExpress.XtraEditors.SimpleButton()
        Me.ChkIncludeC = New DevExpress.XtraEditors.CheckEdit()
        Me.GvColProcessFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExpBrokerageFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridException = New DevExpress.XtraGrid.GridControl()
        Me.GridViewException = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbTrnCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqUniqueRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColYieldRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCancelFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExchgRateSF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFileName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColImportDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbAssetAccType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CmbProductType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.LblDesc = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.ChkIncludeC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridException, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewException, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTrnCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAssetAccType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProductType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColClearingFee
        '
        Me.GvColClearingFee.Caption = "Clearing Fee"
        Me.GvColClearingFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColClearingFee.FieldName = "ClearingFee"
        Me.GvColClearingFee.MinWidth = 30
        Me.GvColClearingFee.Name = "GvColClearingFee"
        Me.GvColClearingFee.Visible = True
        Me.GvColClearingFee.VisibleIndex = 16
        Me.GvColClearingFee.Width = 112
        '
        'GvColExpTax
        '
        Me.GvColExpTax.Caption = "Gst SST"
        Me.GvColExpTax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColExpTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColExpTax.FieldName = "GstSST"
        Me.GvColExpTax.MinWidth = 30
        Me.GvColExpTax.Name = "GvColExpTax"
        Me.GvColExpTax.Visible = True
        Me.GvColExpTax.VisibleIndex = 18
        Me.GvColExpTax.Width = 112
        '
        'GvColForTax
        '
        Me.GvColForTax.Caption = "ForTax"
        Me.GvColForTax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColForTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColForTax.FieldName = "ForTax"
        Me.GvColForTax.MinWidth = 30
        Me.GvColForTax.Name = "GvColForTax"
        Me.GvColForTax.Visible = True
        Me.GvColForTax.VisibleIndex = 19
        Me.GvColForTax.Width = 112
        '
        'GvColStampDuty
        '
        Me.GvColStampDuty.Caption = "Stamp Duty"
        Me.GvColStampDuty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColStampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColStampDuty.FieldName = "StampDuty"
        Me.GvColStampDuty.MinWidth = 30
        Me.GvColStampDuty.Name = "GvColStampDuty"
        Me.GvColStampDuty.Visible = True
        Me.GvColStampDuty.VisibleIndex = 17
        Me.GvColStampDuty.Width = 112
        '
        'GvColErrorMsg
        '
        Me.GvColErrorMsg.Caption = "Error Msg"
        Me.GvColErrorMsg.FieldName = "ErrorMsg"
        Me.GvColErrorMsg.MinWidth = 30
        Me.GvColErrorMsg.Name = "GvColErrorMsg"
        Me.GvColErrorMsg.OptionsColumn.AllowEdit = False
        Me.GvColErrorMsg.Visible = True
        Me.GvColErrorMsg.VisibleIndex = 15
        Me.GvColErrorMsg.Width = 112
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.LblDesc)
        Me.PnTop.Controls.Add(Me.PicHeader)
        Me.PnTop.Controls.Add(Me.LblTitle)
        Me.PnTop.Controls.Add(Me.PnButton)
        Me.PnTop.Controls.Add(Me.ChkIncludeC)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Margin = New System.Windows.Forms.Padding(4)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1364, 125)
        Me.PnTop.TabIndex = 8
        '
        'BtnSaveFixes
        '
        Me.BtnSaveFixes.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSaveFixes.ImageOptions.Image = CType(resources.GetObject("BtnSaveFixes.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSaveFixes.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSaveFixes.Location = New System.Drawing.Point(48, 15)
        Me.BtnSaveFixes.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSaveFixes.Name = "BtnSaveFixes"
        Me.BtnSaveFixes.Size = New System.Drawing.Size(125, 86)
        Me.BtnSaveFixes.TabIndex = 5
        Me.BtnSaveFixes.Text = "Save | Process"
        '
        'ChkIncludeC
        '
        Me.ChkIncludeC.Location = New System.Drawing.Point(485, 150)
        Me.ChkIncludeC.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkIncludeC.Name = "ChkIncludeC"
        Me.ChkIncludeC.Properties.Caption = "Include ""C"" Flagged Record?"
        Me.ChkIncludeC.Size = New System.Drawing.Size(244, 25)
        Me.ChkIncludeC.TabIndex = 3
        Me.ChkIncludeC.Visible = False
        '
        'GvColProcessFlag
        '
        Me.GvColProcessFlag.Caption = "Process Flag"
        Me.GvColProcessFlag.FieldName = "ProcessFlag"
        Me.GvColProcessFlag.MinWidth = 30
        Me.GvColProcessFlag.Name = "GvColProcessFlag"
        Me.GvColProcessFlag.Visible = True
        Me.GvColProcessFlag.VisibleIndex = 0
        Me.GvColProcessFlag.Width = 112
        '
        'GvColExpBrokerageFee
        '
        Me.GvColExpBrokerageFee.Caption = "Brokerage"
        Me.GvColExpBrokerageFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColExpBrokerageFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColExpBrokerageFee.FieldName = "Brokerage"
        Me.GvColExpBrokerageFee.MinWidth = 30
        Me.GvColExpBrokerageFee.Name = "GvColExpBrokerageFee"
        Me.GvColExpBrokerageFee.Visible = True
        Me.GvColExpBrokerageFee.VisibleIndex = 15
        Me.GvColExpBrokerageFee.Width = 112
        '
        'GridException
        '
        Me.GridException.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridException.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridException.Location = New System.Drawing.Point(0, 125)
        Me.GridException.MainView = Me.GridViewException
        Me.GridException.Margin = New System.Windows.Forms.Padding(4)
        Me.GridException.Name = "GridException"
        Me.GridException.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CmbAssetAccType, Me.CmbTrnCode, Me.CmbProductType})
        Me.GridException.Size = New System.Drawing.Size(1364, 596)
        Me.GridException.TabIndex = 9
        Me.GridException.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewException})
        '
        'GridViewException
        '
        Me.GridViewException.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColProcessFlag, Me.GvColErrorMsg, Me.GvColqFundCode, Me.GvColqStockCode, Me.GvColqTrnCode, Me.GvColTradeDate, Me.GvColSettleDate, Me.GvColUnitFaceValue, Me.GvColTranPrice, Me.GvColqCPCode, Me.GvColExpBrokerageFee, Me.GvColStampDuty, Me.GvColClearingFee, Me.GvColExpTax, Me.GvColForTax, Me.GvColqUniqueRef, Me.GvColYieldRate, Me.GvColCancelFlag, Me.GvColExchgRateSF, Me.GvColFileName, Me.GvColImportDate})
        Me.GridViewException.DetailHeight = 512
        Me.GridViewException.GridControl = Me.GridException
        Me.GridViewException.GroupCount = 1
        Me.GridViewException.Name = "GridViewException"
        Me.GridViewException.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewException.OptionsView.ColumnAutoWidth = False
        Me.GridViewException.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColErrorMsg, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColqFundCode
        '
        Me.GvColqFundCode.Caption = "Fund Name"
        Me.GvColqFundCode.FieldName = "FundName"
        Me.GvColqFundCode.MinWidth = 30
        Me.GvColqFundCode.Name = "GvColqFundCode"
        Me.GvColqFundCode.Visible = True
        Me.GvColqFundCode.VisibleIndex = 1
        Me.GvColqFundCode.Width = 112
        '
        'GvColqStockCode
        '
        Me.GvColqStockCode.Caption = "Stock Code"
        Me.GvColqStockCode.FieldName = "StockCode"
        Me.GvColqStockCode.MinWidth = 30
        Me.GvColqStockCode.Name = "GvColqStockCode"
        Me.GvColqStockCode.Visible = True
        Me.GvColqStockCode.VisibleIndex = 2
        Me.GvColqStockCode.Width = 112
        '
        'GvColqTrnCode
        '
        Me.GvColqTrnCode.Caption = "Buy Sell Flag"
        Me.GvColqTrnCode.ColumnEdit = Me.CmbTrnCode
        Me.GvColqTrnCode.FieldName = "BuySellFlag"
        Me.GvColqTrnCode.MinWidth = 30
        Me.GvColqTrnCode.Name = "GvColqTrnCode"
        Me.GvColqTrnCode.OptionsColumn.AllowEdit = False
        Me.GvColqTrnCode.Visible = True
        Me.GvColqTrnCode.VisibleIndex = 3
        Me.GvColqTrnCode.Width = 112
        '
        'CmbTrnCode
        '
        Me.CmbTrnCode.AutoHeight = False
        Me.CmbTrnCode.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.CmbTrnCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTrnCode.Name = "CmbTrnCode"
        Me.CmbTrnCode.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "Trade Date"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.MinWidth = 30
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.Visible = True
        Me.GvColTradeDate.VisibleIndex = 8
        Me.GvColTradeDate.Width = 112
        '
        'GvColSettleDate
        '
        Me.GvColSettleDate.Caption = "Settle Date"
        Me.GvColSettleDate.FieldName = "SettleDate"
        Me.GvColSettleDate.MinWidth = 30
        Me.GvColSettleDate.Name = "GvColSettleDate"
        Me.GvColSettleDate.Visible = True
        Me.GvColSettleDate.VisibleIndex = 9
        Me.GvColSettleDate.Width = 112
        '
        'GvColUnitFaceValue
        '
        Me.GvColUnitFaceValue.Caption = "Quantity"
        Me.GvColUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnitFaceValue.FieldName = "Quantity"
        Me.GvColUnitFaceValue.MinWidth = 30
        Me.GvColUnitFaceValue.Name = "GvColUnitFaceValue"
        Me.GvColUnitFaceValue.Visible = True
        Me.GvColUnitFaceValue.VisibleIndex = 11
        Me.GvColUnitFaceValue.Width = 112
        '
        'GvColTranPrice
        '
        Me.GvColTranPrice.Caption = "Tran Price"
        Me.GvColTranPrice.FieldName = "Price"
        Me.GvColTranPrice.MinWidth = 30
        Me.GvColTranPrice.Name = "GvColTranPrice"
        Me.GvColTranPrice.Visible = True
        Me.GvColTranPrice.VisibleIndex = 12
        Me.GvColTranPrice.Width = 112
        '
        'GvColqCPCode
        '
        Me.GvColqCPCode.Caption = "Broker"
        Me.GvColqCPCode.FieldName = "Broker"
        Me.GvColqCPCode.MinWidth = 30
        Me.GvColqCPCode.Name = "GvColqCPCode"
        Me.GvColqCPCode.Visible = True
        Me.GvColqCPCode.VisibleIndex = 6
        Me.GvColqCPCode.Width = 112
        '
        'GvColqUniqueRef
        '
        Me.GvColqUniqueRef.Caption = "TranNo"
        Me.GvColqUniqueRef.FieldName = "TranNo"
        Me.GvColqUniqueRef.MinWidth = 30
        Me.GvColqUniqueRef.Name = "GvColqUniqueRef"
        Me.GvColqUniqueRef.OptionsColumn.AllowEdit = False
        Me.GvColqUniqueRef.Visible = True
        Me.GvColqUniqueRef.VisibleIndex = 7
        Me.GvColqUniqueRef.Width = 112
        '
        'GvColYieldRate
        '
        Me.GvColYieldRate.Caption = "Coupon Rate"
        Me.GvColYieldRate.FieldName = "CouponRate"
        Me.GvColYieldRate.MinWidth = 30
        Me.GvColYieldRate.Name = "GvColYieldRate"
        Me.GvColYieldRate.Visible = True
        Me.GvColYieldRate.VisibleIndex = 14
        Me.GvColYieldRate.Width = 112
        '
        'GvColCancelFlag
        '
        Me.GvColCancelFlag.Caption = "Cancel Flag"
        Me.GvColCancelFlag.FieldName = "CancelFlag"
        Me.GvColCancelFlag.MinWidth = 30
        Me.GvColCancelFlag.Name = "GvColCancelFlag"
        Me.GvColCancelFlag.OptionsColumn.AllowEdit = False
        Me.GvColCancelFlag.Visible = True
        Me.GvColCancelFlag.VisibleIndex = 4
        Me.GvColCancelFlag.Width = 112
        '
        'GvColExchgRateSF
        '
        Me.GvColExchgRateSF.Caption = "Exchange Rate"
        Me.GvColExchgRateSF.FieldName = "ExchangeRate"
        Me.GvColExchgRateSF.MinWidth = 30
        Me.GvColExchgRateSF.Name = "GvColExchgRateSF"
        Me.GvColExchgRateSF.Visible = True
        Me.GvColExchgRateSF.VisibleIndex = 13
        Me.GvColExchgRateSF.Width = 112
        '
        'GvColFileName
        '
        Me.GvColFileName.Caption = "File Name"
        Me.GvColFileName.FieldName = "FileName"
        Me.GvColFileName.MinWidth = 30
        Me.GvColFileName.Name = "GvColFileName"
        Me.GvColFileName.OptionsColumn.AllowEdit = False
        Me.GvColFileName.Visible = True
        Me.GvColFileName.VisibleIndex = 5
        Me.GvColFileName.Width = 112
        '
        'GvColImportDate
        '
        Me.GvColImportDate.Caption = "Import Date"
        Me.GvColImportDate.FieldName = "ImportDate"
        Me.GvColImportDate.MinWidth = 30
        Me.GvColImportDate.Name = "GvColImportDate"
        Me.GvColImportDate.OptionsColumn.AllowEdit = False
        Me.GvColImportDate.Visible = True
        Me.GvColImportDate.VisibleIndex = 10
        Me.GvColImportDate.Width = 112
        '
        'CmbAssetAccType
        '
        Me.CmbAssetAccType.AutoHeight = False
        Me.CmbAssetAccType.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.CmbAssetAccType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbAssetAccType.Name = "CmbAssetAccType"
        Me.CmbAssetAccType.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        '
        'CmbProductType
        '
        Me.CmbProductType.AutoHeight = False
        Me.CmbProductType.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.CmbProductType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnSaveFixes)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(1162, 2)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(200, 121)
        Me.PnButton.TabIndex = 6
        '
        'LblDesc
        '
        Me.LblDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LblDesc.Appearance.Options.UseFont = True
        Me.LblDesc.Location = New System.Drawing.Point(138, 71)
        Me.LblDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.LblDesc.Name = "LblDesc"
        Me.LblDesc.Size = New System.Drawing.Size(231, 27)
        Me.LblDesc.TabIndex = 15
        Me.LblDesc.Text = "List of Import Exception"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(34, 13)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(96, 94)
        Me.PicHeader.TabIndex = 14
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(138, 29)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(238, 31)
        Me.LblTitle.TabIndex = 13
        Me.LblTitle.Text = "Integration: AIMS"
        '
        'FormBloombergAIM_FENNODEX_ImportException
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1364, 721)
        Me.Controls.Add(Me.GridException)
        Me.Controls.Add(Me.PnTop)
        Me.IconOptions.ShowIcon = False
        Me.Name = "FormBloombergAIM_FENNODEX_ImportException"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AIMS Integration - Import Exceptions"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        CType(Me.ChkIncludeC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridException, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewException, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTrnCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAssetAccType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProductType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GvColClearingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExpTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColForTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStampDuty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColErrorMsg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSaveFixes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChkIncludeC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GvColProcessFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExpBrokerageFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridException As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewException As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbAssetAccType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbTrnCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GvColCancelFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbProductType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GvColqCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqUniqueRef As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColImportDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExchgRateSF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColYieldRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
End Class
