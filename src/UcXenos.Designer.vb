<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcXenos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcXenos))
        Me.GridException = New DevExpress.XtraGrid.GridControl()
        Me.GridViewException = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqAssetAccType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbAssetAccType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbTrnCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvColqTranMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CmbProductType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GvColqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqUniqueRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExchgRateSF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSaleCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSaleCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBuyParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColYieldRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAccInt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColInterestToMaturity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRollOverFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColIslamicFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExpBrokerageFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExpTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExpOtherFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCorpExIncome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCorpExTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCorpExFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCorpExSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOtherRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExercisePrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExerciseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCallDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNewStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCurrencyPair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUploadFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColErrDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColValidationResult = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFileCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRecordSeq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.LblDesc = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnImportException = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnImportStatic = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnImportBatch1 = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSaveFixes = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnImportBatch2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ChkIncludeC = New DevExpress.XtraEditors.CheckEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GridException, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewException, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbAssetAccType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTrnCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbProductType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.ChkIncludeC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridException
        '
        Me.GridException.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridException.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.GridException.Location = New System.Drawing.Point(0, 126)
        Me.GridException.MainView = Me.GridViewException
        Me.GridException.Margin = New System.Windows.Forms.Padding(4)
        Me.GridException.Name = "GridException"
        Me.GridException.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CmbAssetAccType, Me.CmbTrnCode, Me.CmbProductType})
        Me.GridException.Size = New System.Drawing.Size(1594, 696)
        Me.GridException.TabIndex = 7
        Me.GridException.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewException})
        '
        'GridViewException
        '
        Me.GridViewException.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColqFundCode, Me.GvColqAssetAccType, Me.GvColqStockCode, Me.GvColqTrnCode, Me.GvColqTranMethod, Me.GvColqProductType, Me.GvColqCPCode, Me.GvColqUniqueRef, Me.GvColAccDate, Me.GvColTradeDate, Me.GvColSettleDate, Me.GvColMaturityDate, Me.GvColSettCurrency, Me.GvColUnitFaceValue, Me.GvColTranPrice, Me.GvColExchgRateSF, Me.GvColGrossProceed, Me.GvColNetProceed, Me.GvColSaleCostFC, Me.GvColSaleCostSC, Me.GvColBuyParcelID, Me.GvColYieldRate, Me.GvColAccInt, Me.GvColInterestToMaturity, Me.GvColRollOverFlag, Me.GvColIslamicFlag, Me.GvColExpBrokerageFee, Me.GvColClearingFee, Me.GvColStampDuty, Me.GvColExpTax, Me.GvColExpOtherFee, Me.GvColCorpExIncome, Me.GvColCorpExTax, Me.GvColCorpExFee, Me.GvColCorpExSettCurrency, Me.GvColOtherRef, Me.GvColExercisePrice, Me.GvColExerciseDate, Me.GvColCallDate, Me.GvColLCD, Me.GvColNCD, Me.GvColNewStockCode, Me.GvColCurrencyPair, Me.GvColUploadFlag, Me.GvColErrDesc, Me.GvColValidationResult, Me.GvColFileCategory, Me.GvColRecordSeq})
        Me.GridViewException.DetailHeight = 431
        Me.GridViewException.GridControl = Me.GridException
        Me.GridViewException.GroupCount = 2
        Me.GridViewException.Name = "GridViewException"
        Me.GridViewException.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewException.OptionsEditForm.PopupEditFormWidth = 933
        Me.GridViewException.OptionsView.ColumnAutoWidth = False
        Me.GridViewException.OptionsView.ShowGroupedColumns = True
        Me.GridViewException.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColUploadFlag, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColErrDesc, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColqFundCode
        '
        Me.GvColqFundCode.Caption = "Fund Code"
        Me.GvColqFundCode.FieldName = "qFundCode"
        Me.GvColqFundCode.MinWidth = 23
        Me.GvColqFundCode.Name = "GvColqFundCode"
        Me.GvColqFundCode.Visible = True
        Me.GvColqFundCode.VisibleIndex = 0
        Me.GvColqFundCode.Width = 87
        '
        'GvColqAssetAccType
        '
        Me.GvColqAssetAccType.Caption = "Acc Type"
        Me.GvColqAssetAccType.ColumnEdit = Me.CmbAssetAccType
        Me.GvColqAssetAccType.FieldName = "qAssetAccType"
        Me.GvColqAssetAccType.MinWidth = 23
        Me.GvColqAssetAccType.Name = "GvColqAssetAccType"
        Me.GvColqAssetAccType.Visible = True
        Me.GvColqAssetAccType.VisibleIndex = 1
        Me.GvColqAssetAccType.Width = 87
        '
        'CmbAssetAccType
        '
        Me.CmbAssetAccType.AutoHeight = False
        Me.CmbAssetAccType.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.CmbAssetAccType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton([DevExpress].XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbAssetAccType.Name = "CmbAssetAccType"
        Me.CmbAssetAccType.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoSearch
        '
        'GvColqStockCode
        '
        Me.GvColqStockCode.Caption = "Stock Code"
        Me.GvColqStockCode.FieldName = "qStockCode"
        Me.GvColqStockCode.MinWidth = 23
        Me.GvColqStockCode.Name = "GvColqStockCode"
        Me.GvColqStockCode.Visible = True
        Me.GvColqStockCode.VisibleIndex = 2
        Me.GvColqStockCode.Width = 87
        '
        'GvColqTrnCode
        '
        Me.GvColqTrnCode.Caption = "Tran Code"
        Me.GvColqTrnCode.ColumnEdit = Me.CmbTrnCode
        Me.GvColqTrnCode.FieldName = "qTrnCode"
        Me.GvColqTrnCode.MinWidth = 23
        Me.GvColqTrnCode.Name = "GvColqTrnCode"
        Me.GvColqTrnCode.Visible = True
        Me.GvColqTrnCode.VisibleIndex = 3
        Me.GvColqTrnCode.Width = 87
        '
        'CmbTrnCode
        '
        Me.CmbTrnCode.AutoHeight = False
        Me.CmbTrnCode.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.CmbTrnCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton([DevExpress].XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTrnCode.Name = "CmbTrnCode"
        Me.CmbTrnCode.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoSearch
        '
        'GvColqTranMethod
        '
        Me.GvColqTranMethod.Caption = "Tran Method"
        Me.GvColqTranMethod.FieldName = "qTranMethod"
        Me.GvColqTranMethod.MinWidth = 23
        Me.GvColqTranMethod.Name = "GvColqTranMethod"
        Me.GvColqTranMethod.Visible = True
        Me.GvColqTranMethod.VisibleIndex = 4
        Me.GvColqTranMethod.Width = 87
        '
        'GvColqProductType
        '
        Me.GvColqProductType.Caption = "Product Type"
        Me.GvColqProductType.ColumnEdit = Me.CmbProductType
        Me.GvColqProductType.FieldName = "qProductType"
        Me.GvColqProductType.MinWidth = 23
        Me.GvColqProductType.Name = "GvColqProductType"
        Me.GvColqProductType.Visible = True
        Me.GvColqProductType.VisibleIndex = 5
        Me.GvColqProductType.Width = 87
        '
        'CmbProductType
        '
        Me.CmbProductType.AutoHeight = False
        Me.CmbProductType.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.CmbProductType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton([DevExpress].XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbProductType.Name = "CmbProductType"
        Me.CmbProductType.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoSearch
        '
        'GvColqCPCode
        '
        Me.GvColqCPCode.Caption = "Broker"
        Me.GvColqCPCode.FieldName = "qCPCode"
        Me.GvColqCPCode.MinWidth = 23
        Me.GvColqCPCode.Name = "GvColqCPCode"
        Me.GvColqCPCode.Visible = True
        Me.GvColqCPCode.VisibleIndex = 6
        Me.GvColqCPCode.Width = 87
        '
        'GvColqUniqueRef
        '
        Me.GvColqUniqueRef.Caption = "Reference Number"
        Me.GvColqUniqueRef.FieldName = "qUniqueRef"
        Me.GvColqUniqueRef.MinWidth = 23
        Me.GvColqUniqueRef.Name = "GvColqUniqueRef"
        Me.GvColqUniqueRef.Visible = True
        Me.GvColqUniqueRef.VisibleIndex = 7
        Me.GvColqUniqueRef.Width = 87
        '
        'GvColAccDate
        '
        Me.GvColAccDate.Caption = "Acc Date"
        Me.GvColAccDate.FieldName = "AccDate"
        Me.GvColAccDate.MinWidth = 23
        Me.GvColAccDate.Name = "GvColAccDate"
        Me.GvColAccDate.Visible = True
        Me.GvColAccDate.VisibleIndex = 8
        Me.GvColAccDate.Width = 87
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "Trade Date"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.MinWidth = 23
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.Visible = True
        Me.GvColTradeDate.VisibleIndex = 9
        Me.GvColTradeDate.Width = 87
        '
        'GvColSettleDate
        '
        Me.GvColSettleDate.Caption = "Settle Date"
        Me.GvColSettleDate.FieldName = "SettleDate"
        Me.GvColSettleDate.MinWidth = 23
        Me.GvColSettleDate.Name = "GvColSettleDate"
        Me.GvColSettleDate.Visible = True
        Me.GvColSettleDate.VisibleIndex = 10
        Me.GvColSettleDate.Width = 87
        '
        'GvColMaturityDate
        '
        Me.GvColMaturityDate.Caption = "Maturity Date"
        Me.GvColMaturityDate.FieldName = "MaturityDate"
        Me.GvColMaturityDate.MinWidth = 23
        Me.GvColMaturityDate.Name = "GvColMaturityDate"
        Me.GvColMaturityDate.Visible = True
        Me.GvColMaturityDate.VisibleIndex = 11
        Me.GvColMaturityDate.Width = 87
        '
        'GvColSettCurrency
        '
        Me.GvColSettCurrency.Caption = "Sett Currency"
        Me.GvColSettCurrency.FieldName = "SettCurrency"
        Me.GvColSettCurrency.MinWidth = 23
        Me.GvColSettCurrency.Name = "GvColSettCurrency"
        Me.GvColSettCurrency.Visible = True
        Me.GvColSettCurrency.VisibleIndex = 12
        Me.GvColSettCurrency.Width = 87
        '
        'GvColUnitFaceValue
        '
        Me.GvColUnitFaceValue.Caption = "Unit Face Value"
        Me.GvColUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUnitFaceValue.FieldName = "UnitFaceValue"
        Me.GvColUnitFaceValue.MinWidth = 23
        Me.GvColUnitFaceValue.Name = "GvColUnitFaceValue"
        Me.GvColUnitFaceValue.Visible = True
        Me.GvColUnitFaceValue.VisibleIndex = 13
        Me.GvColUnitFaceValue.Width = 87
        '
        'GvColTranPrice
        '
        Me.GvColTranPrice.Caption = "Tran Price"
        Me.GvColTranPrice.FieldName = "TranPrice"
        Me.GvColTranPrice.MinWidth = 23
        Me.GvColTranPrice.Name = "GvColTranPrice"
        Me.GvColTranPrice.Visible = True
        Me.GvColTranPrice.VisibleIndex = 14
        Me.GvColTranPrice.Width = 87
        '
        'GvColExchgRateSF
        '
        Me.GvColExchgRateSF.Caption = "Exchange Rate"
        Me.GvColExchgRateSF.FieldName = "ExchgRateSF"
        Me.GvColExchgRateSF.MinWidth = 23
        Me.GvColExchgRateSF.Name = "GvColExchgRateSF"
        Me.GvColExchgRateSF.Visible = True
        Me.GvColExchgRateSF.VisibleIndex = 15
        Me.GvColExchgRateSF.Width = 87
        '
        'GvColGrossProceed
        '
        Me.GvColGrossProceed.Caption = "Gross Proceed"
        Me.GvColGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGrossProceed.FieldName = "GrossProceed"
        Me.GvColGrossProceed.MinWidth = 23
        Me.GvColGrossProceed.Name = "GvColGrossProceed"
        Me.GvColGrossProceed.Visible = True
        Me.GvColGrossProceed.VisibleIndex = 16
        Me.GvColGrossProceed.Width = 87
        '
        'GvColNetProceed
        '
        Me.GvColNetProceed.Caption = "Net Proceed"
        Me.GvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNetProceed.FieldName = "NetProceed"
        Me.GvColNetProceed.MinWidth = 23
        Me.GvColNetProceed.Name = "GvColNetProceed"
        Me.GvColNetProceed.Visible = True
        Me.GvColNetProceed.VisibleIndex = 17
        Me.GvColNetProceed.Width = 87
        '
        'GvColSaleCostFC
        '
        Me.GvColSaleCostFC.Caption = "Sale Cost FC"
        Me.GvColSaleCostFC.DisplayFormat.FormatString = "{0:n}"
        Me.GvColSaleCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSaleCostFC.FieldName = "SaleCostFC"
        Me.GvColSaleCostFC.MinWidth = 23
        Me.GvColSaleCostFC.Name = "GvColSaleCostFC"
        Me.GvColSaleCostFC.Visible = True
        Me.GvColSaleCostFC.VisibleIndex = 18
        Me.GvColSaleCostFC.Width = 87
        '
        'GvColSaleCostSC
        '
        Me.GvColSaleCostSC.Caption = "Sale Cost SC"
        Me.GvColSaleCostSC.DisplayFormat.FormatString = "{0:n}"
        Me.GvColSaleCostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColSaleCostSC.FieldName = "SaleCostSC"
        Me.GvColSaleCostSC.MinWidth = 23
        Me.GvColSaleCostSC.Name = "GvColSaleCostSC"
        Me.GvColSaleCostSC.Visible = True
        Me.GvColSaleCostSC.VisibleIndex = 19
        Me.GvColSaleCostSC.Width = 87
        '
        'GvColBuyParcelID
        '
        Me.GvColBuyParcelID.Caption = "Buy Parcel ID"
        Me.GvColBuyParcelID.FieldName = "BuyParcelID"
        Me.GvColBuyParcelID.MinWidth = 23
        Me.GvColBuyParcelID.Name = "GvColBuyParcelID"
        Me.GvColBuyParcelID.Visible = True
        Me.GvColBuyParcelID.VisibleIndex = 20
        Me.GvColBuyParcelID.Width = 87
        '
        'GvColYieldRate
        '
        Me.GvColYieldRate.Caption = "Yield Rate"
        Me.GvColYieldRate.FieldName = "YieldRate"
        Me.GvColYieldRate.MinWidth = 23
        Me.GvColYieldRate.Name = "GvColYieldRate"
        Me.GvColYieldRate.Visible = True
        Me.GvColYieldRate.VisibleIndex = 21
        Me.GvColYieldRate.Width = 87
        '
        'GvColAccInt
        '
        Me.GvColAccInt.Caption = "Acc Int"
        Me.GvColAccInt.FieldName = "AccInt"
        Me.GvColAccInt.MinWidth = 23
        Me.GvColAccInt.Name = "GvColAccInt"
        Me.GvColAccInt.Visible = True
        Me.GvColAccInt.VisibleIndex = 22
        Me.GvColAccInt.Width = 87
        '
        'GvColInterestToMaturity
        '
        Me.GvColInterestToMaturity.Caption = "Interest To Maturity"
        Me.GvColInterestToMaturity.FieldName = "InterestToMaturity"
        Me.GvColInterestToMaturity.MinWidth = 23
        Me.GvColInterestToMaturity.Name = "GvColInterestToMaturity"
        Me.GvColInterestToMaturity.Visible = True
        Me.GvColInterestToMaturity.VisibleIndex = 23
        Me.GvColInterestToMaturity.Width = 87
        '
        'GvColRollOverFlag
        '
        Me.GvColRollOverFlag.Caption = "Roll Over Flag"
        Me.GvColRollOverFlag.FieldName = "RollOverFlag"
        Me.GvColRollOverFlag.MinWidth = 23
        Me.GvColRollOverFlag.Name = "GvColRollOverFlag"
        Me.GvColRollOverFlag.Visible = True
        Me.GvColRollOverFlag.VisibleIndex = 24
        Me.GvColRollOverFlag.Width = 87
        '
        'GvColIslamicFlag
        '
        Me.GvColIslamicFlag.Caption = "Islamic Flag"
        Me.GvColIslamicFlag.FieldName = "IslamicFlag"
        Me.GvColIslamicFlag.MinWidth = 23
        Me.GvColIslamicFlag.Name = "GvColIslamicFlag"
        Me.GvColIslamicFlag.Visible = True
        Me.GvColIslamicFlag.VisibleIndex = 25
        Me.GvColIslamicFlag.Width = 87
        '
        'GvColExpBrokerageFee
        '
        Me.GvColExpBrokerageFee.Caption = "Brokerage Fee"
        Me.GvColExpBrokerageFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColExpBrokerageFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColExpBrokerageFee.FieldName = "ExpBrokerageFee"
        Me.GvColExpBrokerageFee.MinWidth = 23
        Me.GvColExpBrokerageFee.Name = "GvColExpBrokerageFee"
        Me.GvColExpBrokerageFee.Visible = True
        Me.GvColExpBrokerageFee.VisibleIndex = 26
        Me.GvColExpBrokerageFee.Width = 87
        '
        'GvColClearingFee
        '
        Me.GvColClearingFee.Caption = "Clearing Fee"
        Me.GvColClearingFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColClearingFee.FieldName = "ExpClearingFee"
        Me.GvColClearingFee.MinWidth = 23
        Me.GvColClearingFee.Name = "GvColClearingFee"
        Me.GvColClearingFee.Visible = True
        Me.GvColClearingFee.VisibleIndex = 27
        Me.GvColClearingFee.Width = 87
        '
        'GvColStampDuty
        '
        Me.GvColStampDuty.Caption = "Stamp Duty"
        Me.GvColStampDuty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColStampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColStampDuty.FieldName = "ExpStampDuty"
        Me.GvColStampDuty.MinWidth = 23
        Me.GvColStampDuty.Name = "GvColStampDuty"
        Me.GvColStampDuty.Visible = True
        Me.GvColStampDuty.VisibleIndex = 28
        Me.GvColStampDuty.Width = 87
        '
        'GvColExpTax
        '
        Me.GvColExpTax.Caption = "Tax"
        Me.GvColExpTax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColExpTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColExpTax.FieldName = "ExpTax"
        Me.GvColExpTax.MinWidth = 23
        Me.GvColExpTax.Name = "GvColExpTax"
        Me.GvColExpTax.Visible = True
        Me.GvColExpTax.VisibleIndex = 29
        Me.GvColExpTax.Width = 87
        '
        'GvColExpOtherFee
        '
        Me.GvColExpOtherFee.Caption = "Other Fee"
        Me.GvColExpOtherFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColExpOtherFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColExpOtherFee.FieldName = "ExpOtherFee"
        Me.GvColExpOtherFee.MinWidth = 23
        Me.GvColExpOtherFee.Name = "GvColExpOtherFee"
        Me.GvColExpOtherFee.Visible = True
        Me.GvColExpOtherFee.VisibleIndex = 30
        Me.GvColExpOtherFee.Width = 87
        '
        'GvColCorpExIncome
        '
        Me.GvColCorpExIncome.Caption = "Corp Ex Income"
        Me.GvColCorpExIncome.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCorpExIncome.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCorpExIncome.FieldName = "CorpExIncome"
        Me.GvColCorpExIncome.MinWidth = 23
        Me.GvColCorpExIncome.Name = "GvColCorpExIncome"
        Me.GvColCorpExIncome.Visible = True
        Me.GvColCorpExIncome.VisibleIndex = 31
        Me.GvColCorpExIncome.Width = 87
        '
        'GvColCorpExTax
        '
        Me.GvColCorpExTax.Caption = "Corp Ex Tax"
        Me.GvColCorpExTax.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCorpExTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCorpExTax.FieldName = "CorpExTax"
        Me.GvColCorpExTax.MinWidth = 23
        Me.GvColCorpExTax.Name = "GvColCorpExTax"
        Me.GvColCorpExTax.Visible = True
        Me.GvColCorpExTax.VisibleIndex = 32
        Me.GvColCorpExTax.Width = 87
        '
        'GvColCorpExFee
        '
        Me.GvColCorpExFee.Caption = "Corp Ex Fee"
        Me.GvColCorpExFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCorpExFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCorpExFee.FieldName = "CorpExFee"
        Me.GvColCorpExFee.MinWidth = 23
        Me.GvColCorpExFee.Name = "GvColCorpExFee"
        Me.GvColCorpExFee.Visible = True
        Me.GvColCorpExFee.VisibleIndex = 33
        Me.GvColCorpExFee.Width = 87
        '
        'GvColCorpExSettCurrency
        '
        Me.GvColCorpExSettCurrency.Caption = "Corp Ex Sett Currency"
        Me.GvColCorpExSettCurrency.FieldName = "CorpExSettCurrency"
        Me.GvColCorpExSettCurrency.MinWidth = 23
        Me.GvColCorpExSettCurrency.Name = "GvColCorpExSettCurrency"
        Me.GvColCorpExSettCurrency.Visible = True
        Me.GvColCorpExSettCurrency.VisibleIndex = 34
        Me.GvColCorpExSettCurrency.Width = 87
        '
        'GvColOtherRef
        '
        Me.GvColOtherRef.Caption = "Other Reference"
        Me.GvColOtherRef.FieldName = "OtherRef"
        Me.GvColOtherRef.MinWidth = 23
        Me.GvColOtherRef.Name = "GvColOtherRef"
        Me.GvColOtherRef.Visible = True
        Me.GvColOtherRef.VisibleIndex = 35
        Me.GvColOtherRef.Width = 87
        '
        'GvColExercisePrice
        '
        Me.GvColExercisePrice.Caption = "Exercise Price"
        Me.GvColExercisePrice.FieldName = "ExercisePrice"
        Me.GvColExercisePrice.MinWidth = 23
        Me.GvColExercisePrice.Name = "GvColExercisePrice"
        Me.GvColExercisePrice.Visible = True
        Me.GvColExercisePrice.VisibleIndex = 36
        Me.GvColExercisePrice.Width = 87
        '
        'GvColExerciseDate
        '
        Me.GvColExerciseDate.Caption = "Exercise Date"
        Me.GvColExerciseDate.FieldName = "ExerciseDate"
        Me.GvColExerciseDate.MinWidth = 23
        Me.GvColExerciseDate.Name = "GvColExerciseDate"
        Me.GvColExerciseDate.Visible = True
        Me.GvColExerciseDate.VisibleIndex = 37
        Me.GvColExerciseDate.Width = 87
        '
        'GvColCallDate
        '
        Me.GvColCallDate.Caption = "Call Date"
        Me.GvColCallDate.FieldName = "CallDate"
        Me.GvColCallDate.MinWidth = 23
        Me.GvColCallDate.Name = "GvColCallDate"
        Me.GvColCallDate.Visible = True
        Me.GvColCallDate.VisibleIndex = 38
        Me.GvColCallDate.Width = 87
        '
        'GvColLCD
        '
        Me.GvColLCD.Caption = "LCD"
        Me.GvColLCD.FieldName = "LCD"
        Me.GvColLCD.MinWidth = 23
        Me.GvColLCD.Name = "GvColLCD"
        Me.GvColLCD.Visible = True
        Me.GvColLCD.VisibleIndex = 39
        Me.GvColLCD.Width = 87
        '
        'GvColNCD
        '
        Me.GvColNCD.Caption = "NCD"
        Me.GvColNCD.FieldName = "NCD"
        Me.GvColNCD.MinWidth = 23
        Me.GvColNCD.Name = "GvColNCD"
        Me.GvColNCD.Visible = True
        Me.GvColNCD.VisibleIndex = 40
        Me.GvColNCD.Width = 87
        '
        'GvColNewStockCode
        '
        Me.GvColNewStockCode.Caption = "New Stock Code"
        Me.GvColNewStockCode.FieldName = "NewStockCode"
        Me.GvColNewStockCode.MinWidth = 23
        Me.GvColNewStockCode.Name = "GvColNewStockCode"
        Me.GvColNewStockCode.Visible = True
        Me.GvColNewStockCode.VisibleIndex = 41
        Me.GvColNewStockCode.Width = 87
        '
        'GvColCurrencyPair
        '
        Me.GvColCurrencyPair.Caption = "Currency Pair"
        Me.GvColCurrencyPair.FieldName = "CurrencyPair"
        Me.GvColCurrencyPair.MinWidth = 23
        Me.GvColCurrencyPair.Name = "GvColCurrencyPair"
        Me.GvColCurrencyPair.Visible = True
        Me.GvColCurrencyPair.VisibleIndex = 42
        Me.GvColCurrencyPair.Width = 87
        '
        'GvColUploadFlag
        '
        Me.GvColUploadFlag.Caption = "Upload Flag"
        Me.GvColUploadFlag.FieldName = "UploadFlag"
        Me.GvColUploadFlag.MinWidth = 23
        Me.GvColUploadFlag.Name = "GvColUploadFlag"
        Me.GvColUploadFlag.Visible = True
        Me.GvColUploadFlag.VisibleIndex = 43
        Me.GvColUploadFlag.Width = 87
        '
        'GvColErrDesc
        '
        Me.GvColErrDesc.Caption = "Description"
        Me.GvColErrDesc.FieldName = "ErrDesc"
        Me.GvColErrDesc.MinWidth = 23
        Me.GvColErrDesc.Name = "GvColErrDesc"
        Me.GvColErrDesc.Visible = True
        Me.GvColErrDesc.VisibleIndex = 44
        Me.GvColErrDesc.Width = 87
        '
        'GvColValidationResult
        '
        Me.GvColValidationResult.Caption = "Validation Result"
        Me.GvColValidationResult.FieldName = "ValidationResult"
        Me.GvColValidationResult.MinWidth = 23
        Me.GvColValidationResult.Name = "GvColValidationResult"
        Me.GvColValidationResult.Visible = True
        Me.GvColValidationResult.VisibleIndex = 45
        Me.GvColValidationResult.Width = 87
        '
        'GvColFileCategory
        '
        Me.GvColFileCategory.Caption = "File Category"
        Me.GvColFileCategory.FieldName = "FileCategory"
        Me.GvColFileCategory.MinWidth = 23
        Me.GvColFileCategory.Name = "GvColFileCategory"
        Me.GvColFileCategory.Visible = True
        Me.GvColFileCategory.VisibleIndex = 46
        Me.GvColFileCategory.Width = 87
        '
        'GvColRecordSeq
        '
        Me.GvColRecordSeq.Caption = "Record Sequence"
        Me.GvColRecordSeq.FieldName = "RecordSeq"
        Me.GvColRecordSeq.MinWidth = 23
        Me.GvColRecordSeq.Name = "GvColRecordSeq"
        Me.GvColRecordSeq.Visible = True
        Me.GvColRecordSeq.VisibleIndex = 47
        Me.GvColRecordSeq.Width = 87
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.LblDesc)
        Me.PnTop.Controls.Add(Me.PicHeader)
        Me.PnTop.Controls.Add(Me.PnButton)
        Me.PnTop.Controls.Add(Me.ChkIncludeC)
        Me.PnTop.Controls.Add(Me.LblTitle)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Margin = New System.Windows.Forms.Padding(4)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1594, 126)
        Me.PnTop.TabIndex = 6
        '
        'LblDesc
        '
        Me.LblDesc.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.LblDesc.Appearance.Options.UseFont = True
        Me.LblDesc.Location = New System.Drawing.Point(114, 58)
        Me.LblDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.LblDesc.Name = "LblDesc"
        Me.LblDesc.Size = New System.Drawing.Size(156, 18)
        Me.LblDesc.TabIndex = 12
        Me.LblDesc.Text = "List of Import Exception"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(32, 8)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(75, 79)
        Me.PicHeader.TabIndex = 11
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.SimpleButton1)
        Me.PnButton.Controls.Add(Me.BtnImportException)
        Me.PnButton.Controls.Add(Me.BtnImportStatic)
        Me.PnButton.Controls.Add(Me.BtnImportBatch1)
        Me.PnButton.Controls.Add(Me.BtnSaveFixes)
        Me.PnButton.Controls.Add(Me.BtnImportBatch2)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(625, 2)
        Me.PnButton.Margin = New System.Windows.Forms.Padding(4)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(967, 122)
        Me.PnButton.TabIndex = 11
        '
        'BtnImportException
        '
        Me.BtnImportException.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnImportException.Appearance.Options.UseTextOptions = True
        Me.BtnImportException.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnImportException.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnImportException.ImageOptions.SvgImage = CType(resources.GetObject("BtnImportException.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnImportException.Location = New System.Drawing.Point(172, 25)
        Me.BtnImportException.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnImportException.Name = "BtnImportException"
        Me.BtnImportException.Size = New System.Drawing.Size(100, 60)
        Me.BtnImportException.TabIndex = 100
        Me.BtnImportException.Text = "Import Exception"
        '
        'BtnImportStatic
        '
        Me.BtnImportStatic.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnImportStatic.Appearance.Options.UseTextOptions = True
        Me.BtnImportStatic.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnImportStatic.ImageOptions.Image = My.Resources.Resources.IconProcess32
        Me.BtnImportStatic.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnImportStatic.Location = New System.Drawing.Point(448, 26)
        Me.BtnImportStatic.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnImportStatic.Name = "BtnImportStatic"
        Me.BtnImportStatic.Size = New System.Drawing.Size(100, 60)
        Me.BtnImportStatic.TabIndex = 102
        Me.BtnImportStatic.Text = "Import Static"
        '
        'BtnImportBatch1
        '
        Me.BtnImportBatch1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnImportBatch1.Appearance.Options.UseTextOptions = True
        Me.BtnImportBatch1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnImportBatch1.ImageOptions.Image = My.Resources.Resources.IconProcess32
        Me.BtnImportBatch1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnImportBatch1.Location = New System.Drawing.Point(556, 26)
        Me.BtnImportBatch1.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnImportBatch1.Name = "BtnImportBatch1"
        Me.BtnImportBatch1.Size = New System.Drawing.Size(100, 75)
        Me.BtnImportBatch1.TabIndex = 103
        Me.BtnImportBatch1.Text = "Import Batch 1 (Local)"
        '
        'BtnSaveFixes
        '
        Me.BtnSaveFixes.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSaveFixes.ImageOptions.Image = CType(resources.GetObject("BtnSaveFixes.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSaveFixes.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSaveFixes.Location = New System.Drawing.Point(827, 26)
        Me.BtnSaveFixes.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSaveFixes.Name = "BtnSaveFixes"
        Me.BtnSaveFixes.Size = New System.Drawing.Size(100, 75)
        Me.BtnSaveFixes.TabIndex = 0
        Me.BtnSaveFixes.Text = "Save | Process"
        '
        'BtnImportBatch2
        '
        Me.BtnImportBatch2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnImportBatch2.Appearance.Options.UseTextOptions = True
        Me.BtnImportBatch2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnImportBatch2.ImageOptions.Image = My.Resources.Resources.IconProcess32
        Me.BtnImportBatch2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnImportBatch2.Location = New System.Drawing.Point(664, 26)
        Me.BtnImportBatch2.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnImportBatch2.Name = "BtnImportBatch2"
        Me.BtnImportBatch2.Size = New System.Drawing.Size(100, 75)
        Me.BtnImportBatch2.TabIndex = 104
        Me.BtnImportBatch2.Text = "Import Batch 2 (Foreign)"
        '
        'ChkIncludeC
        '
        Me.ChkIncludeC.Location = New System.Drawing.Point(6, 102)
        Me.ChkIncludeC.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkIncludeC.Name = "ChkIncludeC"
        Me.ChkIncludeC.Properties.Caption = "Include ""C"" Flagged Record?"
        Me.ChkIncludeC.Size = New System.Drawing.Size(190, 18)
        Me.ChkIncludeC.TabIndex = 3
        Me.ChkIncludeC.Visible = False
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(114, 22)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(180, 23)
        Me.LblTitle.TabIndex = 5
        Me.LblTitle.Text = "Integration: Xenos"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.SimpleButton1.Appearance.Options.UseTextOptions = True
        Me.SimpleButton1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(280, 25)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(100, 60)
        Me.SimpleButton1.TabIndex = 101
        Me.SimpleButton1.Text = "Map Fund"
        '
        'UcXenos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.GridException)
        Me.Controls.Add(Me.PnTop)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UcXenos"
        Me.Size = New System.Drawing.Size(1594, 822)
        CType(Me.GridException, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewException, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbAssetAccType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTrnCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbProductType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        Me.PnTop.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.ChkIncludeC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridException As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewException As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ChkIncludeC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqTranMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqUniqueRef As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExchgRateSF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSaleCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSaleCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColBuyParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColYieldRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAccInt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColInterestToMaturity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRollOverFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColIslamicFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExpBrokerageFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColClearingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStampDuty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExpTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExpOtherFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCorpExIncome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCorpExTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCorpExFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCorpExSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOtherRef As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExercisePrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExerciseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCallDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColLCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNewStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCurrencyPair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUploadFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColErrDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColValidationResult As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFileCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRecordSeq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnImportException As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnImportStatic As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnImportBatch1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSaveFixes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnImportBatch2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColqAssetAccType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbAssetAccType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CmbTrnCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents CmbProductType As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
