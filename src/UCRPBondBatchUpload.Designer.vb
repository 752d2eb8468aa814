<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPBondBatchUpload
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPBondBatchUpload))
        Me.gcPlacementBatchUpload = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gcBatchBondUpload = New DevExpress.XtraGrid.GridControl()
        Me.gvBatchBondUpload = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcqTempTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqBatchID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranMethod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcProductType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUniqueRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExchgRateSF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNetProceedFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSaleCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSaleCostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBuyParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcYieldRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccruedInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcInterestToMaturity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRollOverFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcIslamicFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExpBrokerageFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExpClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExpStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExpTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExpOtherFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCorpExIncome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCorpExTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCorpExFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCorpExSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcOtherRef = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcExerciseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCallDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNCD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNewStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCurrencyPair = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUploadFlag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErrDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcValidationResult = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFileCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcRecordSeq = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcqAssetAccType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnGenerateFile = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnUploadException = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gcPlacementBatchUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcPlacementBatchUpload.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcBatchBondUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBatchBondUpload, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gcPlacementBatchUpload
        '
        Me.gcPlacementBatchUpload.Controls.Add(Me.PanelControl1)
        Me.gcPlacementBatchUpload.Controls.Add(Me.PanelControl2)
        Me.gcPlacementBatchUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcPlacementBatchUpload.Location = New System.Drawing.Point(0, 0)
        Me.gcPlacementBatchUpload.Name = "gcPlacementBatchUpload"
        Me.gcPlacementBatchUpload.Size = New System.Drawing.Size(1117, 540)
        Me.gcPlacementBatchUpload.TabIndex = 1
        Me.gcPlacementBatchUpload.Text = "Bond Batch Upload"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.AutoSize = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gcBatchBondUpload)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(2, 208)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1113, 330)
        Me.PanelControl1.TabIndex = 9
        '
        'gcBatchBondUpload
        '
        Me.gcBatchBondUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gcBatchBondUpload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gcBatchBondUpload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBatchBondUpload.Location = New System.Drawing.Point(0, 0)
        Me.gcBatchBondUpload.MainView = Me.gvBatchBondUpload
        Me.gcBatchBondUpload.Name = "gcBatchBondUpload"
        Me.gcBatchBondUpload.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2})
        Me.gcBatchBondUpload.Size = New System.Drawing.Size(1113, 330)
        Me.gcBatchBondUpload.TabIndex = 52
        Me.gcBatchBondUpload.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBatchBondUpload})
        '
        'gvBatchBondUpload
        '
        Me.gvBatchBondUpload.Appearance.SelectedRow.BackColor = System.Drawing.Color.Yellow
        Me.gvBatchBondUpload.Appearance.SelectedRow.Options.UseBackColor = True
        Me.gvBatchBondUpload.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcqTempTrnID, Me.gcqBatchID, Me.gcqFundCode, Me.gcqStockCode, Me.gcTranCode, Me.gcTranMethod, Me.gcProductType, Me.gcqCPCode, Me.gcUniqueRef, Me.gcAccDate, Me.gcTradeDate, Me.gcSettleDate, Me.gcMaturityDate, Me.gcSettCurrency, Me.gcUnitFaceValue, Me.gcTranPrice, Me.gcExchgRateSF, Me.gcGrossProceed, Me.gcNetProceed, Me.gcNetProceedFC, Me.gcSaleCostFC, Me.gcSaleCostSC, Me.gcBuyParcelID, Me.gcYieldRate, Me.gcAccruedInterest, Me.gcInterestToMaturity, Me.gcRollOverFlag, Me.gcIslamicFlag, Me.gcExpBrokerageFee, Me.gcExpClearingFee, Me.gcExpStampDuty, Me.gcExpTax, Me.gcExpOtherFee, Me.gcCorpExIncome, Me.gcCorpExTax, Me.gcCorpExFee, Me.gcCorpExSettCurrency, Me.gcOtherRef, Me.gcExerciseDate, Me.gcCallDate, Me.gcLCD, Me.gcNCD, Me.gcNewStockCode, Me.gcCurrencyPair, Me.gcUploadFlag, Me.gcErrDesc, Me.gcValidationResult, Me.gcFileCategory, Me.gcRecordSeq, Me.gcqAssetAccType})
        Me.gvBatchBondUpload.GridControl = Me.gcBatchBondUpload
        Me.gvBatchBondUpload.IndicatorWidth = 30
        Me.gvBatchBondUpload.Name = "gvBatchBondUpload"
        Me.gvBatchBondUpload.OptionsCustomization.AllowGroup = False
        Me.gvBatchBondUpload.OptionsPrint.ExpandAllDetails = True
        Me.gvBatchBondUpload.OptionsPrint.PrintGroupFooter = False
        Me.gvBatchBondUpload.OptionsSelection.InvertSelection = True
        Me.gvBatchBondUpload.OptionsView.ColumnAutoWidth = False
        Me.gvBatchBondUpload.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvBatchBondUpload.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gvBatchBondUpload.OptionsView.ShowGroupPanel = False
        '
        'gcqTempTrnID
        '
        Me.gcqTempTrnID.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcqTempTrnID.AppearanceHeader.Options.UseFont = True
        Me.gcqTempTrnID.Caption = "qTempTrnID"
        Me.gcqTempTrnID.FieldName = "qTempTrnID"
        Me.gcqTempTrnID.Name = "gcqTempTrnID"
        Me.gcqTempTrnID.Visible = True
        Me.gcqTempTrnID.VisibleIndex = 2
        '
        'gcqBatchID
        '
        Me.gcqBatchID.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcqBatchID.AppearanceHeader.Options.UseFont = True
        Me.gcqBatchID.Caption = "qBatchID"
        Me.gcqBatchID.FieldName = "qBatchID"
        Me.gcqBatchID.Name = "gcqBatchID"
        Me.gcqBatchID.Visible = True
        Me.gcqBatchID.VisibleIndex = 3
        '
        'gcqFundCode
        '
        Me.gcqFundCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcqFundCode.AppearanceHeader.Options.UseFont = True
        Me.gcqFundCode.Caption = "qFundCode"
        Me.gcqFundCode.FieldName = "qFundCode"
        Me.gcqFundCode.Name = "gcqFundCode"
        Me.gcqFundCode.OptionsColumn.AllowEdit = False
        Me.gcqFundCode.Visible = True
        Me.gcqFundCode.VisibleIndex = 4
        Me.gcqFundCode.Width = 80
        '
        'gcqStockCode
        '
        Me.gcqStockCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcqStockCode.AppearanceHeader.Options.UseFont = True
        Me.gcqStockCode.Caption = "qStockCode"
        Me.gcqStockCode.FieldName = "qStockCode"
        Me.gcqStockCode.Name = "gcqStockCode"
        Me.gcqStockCode.OptionsColumn.AllowEdit = False
        Me.gcqStockCode.ToolTip = "Key in the value to adjustment the settlement amount"
        Me.gcqStockCode.Visible = True
        Me.gcqStockCode.VisibleIndex = 5
        Me.gcqStockCode.Width = 91
        '
        'gcTranCode
        '
        Me.gcTranCode.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcTranCode.AppearanceHeader.Options.UseFont = True
        Me.gcTranCode.Caption = "qTranCode"
        Me.gcTranCode.FieldName = "qTrnCode"
        Me.gcTranCode.Name = "gcTranCode"
        Me.gcTranCode.Visible = True
        Me.gcTranCode.VisibleIndex = 6
        '
        'gcTranMethod
        '
        Me.gcTranMethod.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcTranMethod.AppearanceHeader.Options.UseFont = True
        Me.gcTranMethod.Caption = "qTranMethod"
        Me.gcTranMethod.FieldName = "qTranMethod"
        Me.gcTranMethod.Name = "gcTranMethod"
        Me.gcTranMethod.Visible = True
        Me.gcTranMethod.VisibleIndex = 7
        '
        'gcProductType
        '
        Me.gcProductType.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcProductType.AppearanceHeader.Options.UseFont = True
        Me.gcProductType.Caption = "qProductType"
        Me.gcProductType.FieldName = "qProductType"
        Me.gcProductType.Name = "gcProductType"
        Me.gcProductType.Visible = True
        Me.gcProductType.VisibleIndex = 8
        '
        'gcqCPCode
        '
        Me.gcqCPCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcqCPCode.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcqCPCode.AppearanceHeader.Options.UseFont = True
        Me.gcqCPCode.Caption = "qCPCode"
        Me.gcqCPCode.FieldName = "qCPCode"
        Me.gcqCPCode.Name = "gcqCPCode"
        Me.gcqCPCode.OptionsColumn.AllowEdit = False
        Me.gcqCPCode.Visible = True
        Me.gcqCPCode.VisibleIndex = 9
        Me.gcqCPCode.Width = 105
        '
        'gcUniqueRef
        '
        Me.gcUniqueRef.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcUniqueRef.AppearanceHeader.Options.UseFont = True
        Me.gcUniqueRef.Caption = "UniqueRef"
        Me.gcUniqueRef.FieldName = "qUniqueRef"
        Me.gcUniqueRef.Name = "gcUniqueRef"
        Me.gcUniqueRef.Visible = True
        Me.gcUniqueRef.VisibleIndex = 24
        '
        'gcAccDate
        '
        Me.gcAccDate.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcAccDate.AppearanceHeader.Options.UseFont = True
        Me.gcAccDate.Caption = "AccDate"
        Me.gcAccDate.DisplayFormat.FormatString = "d"
        Me.gcAccDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcAccDate.FieldName = "AccDate"
        Me.gcAccDate.Name = "gcAccDate"
        Me.gcAccDate.UnboundDataType = GetType(Date)
        Me.gcAccDate.Visible = True
        Me.gcAccDate.VisibleIndex = 10
        '
        'gcTradeDate
        '
        Me.gcTradeDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcTradeDate.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcTradeDate.AppearanceHeader.Options.UseFont = True
        Me.gcTradeDate.Caption = "TradeDate"
        Me.gcTradeDate.DisplayFormat.FormatString = "d"
        Me.gcTradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcTradeDate.FieldName = "TradeDate"
        Me.gcTradeDate.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.gcTradeDate.Name = "gcTradeDate"
        Me.gcTradeDate.OptionsColumn.AllowEdit = False
        Me.gcTradeDate.UnboundDataType = GetType(Date)
        Me.gcTradeDate.Visible = True
        Me.gcTradeDate.VisibleIndex = 11
        Me.gcTradeDate.Width = 82
        '
        'gcSettleDate
        '
        Me.gcSettleDate.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcSettleDate.AppearanceHeader.Options.UseFont = True
        Me.gcSettleDate.Caption = "SettleDate"
        Me.gcSettleDate.DisplayFormat.FormatString = "d"
        Me.gcSettleDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcSettleDate.FieldName = "SettleDate"
        Me.gcSettleDate.Name = "gcSettleDate"
        Me.gcSettleDate.UnboundDataType = GetType(Date)
        Me.gcSettleDate.Visible = True
        Me.gcSettleDate.VisibleIndex = 12
        '
        'gcMaturityDate
        '
        Me.gcMaturityDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcMaturityDate.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcMaturityDate.AppearanceHeader.Options.UseFont = True
        Me.gcMaturityDate.Caption = "MaturityDate"
        Me.gcMaturityDate.DisplayFormat.FormatString = "d"
        Me.gcMaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcMaturityDate.FieldName = "MaturityDate"
        Me.gcMaturityDate.Name = "gcMaturityDate"
        Me.gcMaturityDate.OptionsColumn.AllowEdit = False
        Me.gcMaturityDate.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.gcMaturityDate.Visible = True
        Me.gcMaturityDate.VisibleIndex = 13
        Me.gcMaturityDate.Width = 94
        '
        'gcSettCurrency
        '
        Me.gcSettCurrency.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcSettCurrency.AppearanceHeader.Options.UseFont = True
        Me.gcSettCurrency.Caption = "SettCurrency"
        Me.gcSettCurrency.FieldName = "SettCurrency"
        Me.gcSettCurrency.Name = "gcSettCurrency"
        Me.gcSettCurrency.Visible = True
        Me.gcSettCurrency.VisibleIndex = 14
        '
        'gcUnitFaceValue
        '
        Me.gcUnitFaceValue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcUnitFaceValue.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcUnitFaceValue.AppearanceHeader.Options.UseFont = True
        Me.gcUnitFaceValue.Caption = "UnitFaceValue"
        Me.gcUnitFaceValue.DisplayFormat.FormatString = "{0:n}"
        Me.gcUnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcUnitFaceValue.FieldName = "UnitFaceValue"
        Me.gcUnitFaceValue.Name = "gcUnitFaceValue"
        Me.gcUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gcUnitFaceValue.Visible = True
        Me.gcUnitFaceValue.VisibleIndex = 15
        Me.gcUnitFaceValue.Width = 86
        '
        'gcTranPrice
        '
        Me.gcTranPrice.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcTranPrice.AppearanceHeader.Options.UseFont = True
        Me.gcTranPrice.Caption = "TranPrice"
        Me.gcTranPrice.FieldName = "TranPrice"
        Me.gcTranPrice.Name = "gcTranPrice"
        Me.gcTranPrice.Visible = True
        Me.gcTranPrice.VisibleIndex = 16
        '
        'gcExchgRateSF
        '
        Me.gcExchgRateSF.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcExchgRateSF.AppearanceHeader.Options.UseFont = True
        Me.gcExchgRateSF.Caption = "ExchgRateSF"
        Me.gcExchgRateSF.FieldName = "ExchgRateSF"
        Me.gcExchgRateSF.Name = "gcExchgRateSF"
        Me.gcExchgRateSF.Visible = True
        Me.gcExchgRateSF.VisibleIndex = 17
        '
        'gcGrossProceed
        '
        Me.gcGrossProceed.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcGrossProceed.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcGrossProceed.AppearanceHeader.Options.UseFont = True
        Me.gcGrossProceed.Caption = "GrossProceed"
        Me.gcGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gcGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcGrossProceed.FieldName = "GrossProceed"
        Me.gcGrossProceed.Name = "gcGrossProceed"
        Me.gcGrossProceed.OptionsColumn.AllowEdit = False
        Me.gcGrossProceed.Visible = True
        Me.gcGrossProceed.VisibleIndex = 18
        '
        'gcNetProceed
        '
        Me.gcNetProceed.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcNetProceed.AppearanceHeader.Options.UseFont = True
        Me.gcNetProceed.Caption = "NetProceed"
        Me.gcNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gcNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcNetProceed.FieldName = "NetProceed"
        Me.gcNetProceed.Name = "gcNetProceed"
        Me.gcNetProceed.Visible = True
        Me.gcNetProceed.VisibleIndex = 19
        '
        'gcNetProceedFC
        '
        Me.gcNetProceedFC.Caption = "NetProceedFC"
        Me.gcNetProceedFC.FieldName = "NetProceedFC"
        Me.gcNetProceedFC.Name = "gcNetProceedFC"
        '
        'gcSaleCostFC
        '
        Me.gcSaleCostFC.Caption = "SaleCostFC"
        Me.gcSaleCostFC.FieldName = "SaleCostFC"
        Me.gcSaleCostFC.Name = "gcSaleCostFC"
        '
        'gcSaleCostSC
        '
        Me.gcSaleCostSC.Caption = "SaleCostSC"
        Me.gcSaleCostSC.FieldName = "SaleCostSC"
        Me.gcSaleCostSC.Name = "gcSaleCostSC"
        '
        'gcBuyParcelID
        '
        Me.gcBuyParcelID.Caption = "BuyParcelID"
        Me.gcBuyParcelID.FieldName = "BuyParcelID"
        Me.gcBuyParcelID.Name = "gcBuyParcelID"
        '
        'gcYieldRate
        '
        Me.gcYieldRate.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcYieldRate.AppearanceHeader.Options.UseFont = True
        Me.gcYieldRate.Caption = "YieldRate"
        Me.gcYieldRate.FieldName = "YieldRate"
        Me.gcYieldRate.Name = "gcYieldRate"
        Me.gcYieldRate.Visible = True
        Me.gcYieldRate.VisibleIndex = 21
        '
        'gcAccruedInterest
        '
        Me.gcAccruedInterest.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gcAccruedInterest.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcAccruedInterest.AppearanceHeader.Options.UseFont = True
        Me.gcAccruedInterest.Caption = "AccruedInterest"
        Me.gcAccruedInterest.DisplayFormat.FormatString = "{0:n}"
        Me.gcAccruedInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcAccruedInterest.FieldName = "AccInt"
        Me.gcAccruedInterest.Name = "gcAccruedInterest"
        Me.gcAccruedInterest.OptionsColumn.AllowEdit = False
        Me.gcAccruedInterest.Visible = True
        Me.gcAccruedInterest.VisibleIndex = 20
        Me.gcAccruedInterest.Width = 90
        '
        'gcInterestToMaturity
        '
        Me.gcInterestToMaturity.Caption = "InterestToMaturity"
        Me.gcInterestToMaturity.FieldName = "InterestToMaturity"
        Me.gcInterestToMaturity.Name = "gcInterestToMaturity"
        '
        'gcRollOverFlag
        '
        Me.gcRollOverFlag.Caption = "RollOverFlag"
        Me.gcRollOverFlag.FieldName = "RollOverFlag"
        Me.gcRollOverFlag.Name = "gcRollOverFlag"
        '
        'gcIslamicFlag
        '
        Me.gcIslamicFlag.Caption = "IslamicFlag"
        Me.gcIslamicFlag.FieldName = "IslamicFlag"
        Me.gcIslamicFlag.Name = "gcIslamicFlag"
        '
        'gcExpBrokerageFee
        '
        Me.gcExpBrokerageFee.Caption = "ExpBrokerageFee"
        Me.gcExpBrokerageFee.FieldName = "ExpBrokerageFee"
        Me.gcExpBrokerageFee.Name = "gcExpBrokerageFee"
        '
        'gcExpClearingFee
        '
        Me.gcExpClearingFee.Caption = "ExpClearingFee"
        Me.gcExpClearingFee.FieldName = "ExpClearingFee"
        Me.gcExpClearingFee.Name = "gcExpClearingFee"
        '
        'gcExpStampDuty
        '
        Me.gcExpStampDuty.Caption = "ExpStampDuty"
        Me.gcExpStampDuty.FieldName = "ExpStampDuty"
        Me.gcExpStampDuty.Name = "gcExpStampDuty"
        '
        'gcExpTax
        '
        Me.gcExpTax.Caption = "Exp Tax"
        Me.gcExpTax.FieldName = "Exp Tax"
        Me.gcExpTax.Name = "gcExpTax"
        '
        'gcExpOtherFee
        '
        Me.gcExpOtherFee.Caption = "ExpOtherFee"
        Me.gcExpOtherFee.FieldName = "ExpOtherFee"
        Me.gcExpOtherFee.Name = "gcExpOtherFee"
        '
        'gcCorpExIncome
        '
        Me.gcCorpExIncome.Caption = "CorpExIncome"
        Me.gcCorpExIncome.FieldName = "CorpExIncome"
        Me.gcCorpExIncome.Name = "gcCorpExIncome"
        '
        'gcCorpExTax
        '
        Me.gcCorpExTax.Caption = "CorpExTax"
        Me.gcCorpExTax.FieldName = "CorpExTax"
        Me.gcCorpExTax.Name = "gcCorpExTax"
        '
        'gcCorpExFee
        '
        Me.gcCorpExFee.Caption = "CorpExFee"
        Me.gcCorpExFee.FieldName = "CorpExFee"
        Me.gcCorpExFee.Name = "gcCorpExFee"
        '
        'gcCorpExSettCurrency
        '
        Me.gcCorpExSettCurrency.Caption = "CorpExSettCurrency"
        Me.gcCorpExSettCurrency.FieldName = "CorpExSettCurrency"
        Me.gcCorpExSettCurrency.Name = "gcCorpExSettCurrency"
        '
        'gcOtherRef
        '
        Me.gcOtherRef.Caption = "OtherRef"
        Me.gcOtherRef.FieldName = "OtherRef"
        Me.gcOtherRef.Name = "gcOtherRef"
        '
        'gcExerciseDate
        '
        Me.gcExerciseDate.Caption = "ExerciseDate"
        Me.gcExerciseDate.DisplayFormat.FormatString = "d"
        Me.gcExerciseDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcExerciseDate.FieldName = "ExerciseDate"
        Me.gcExerciseDate.Name = "gcExerciseDate"
        Me.gcExerciseDate.UnboundDataType = GetType(Date)
        '
        'gcCallDate
        '
        Me.gcCallDate.Caption = "CallDate"
        Me.gcCallDate.DisplayFormat.FormatString = "d"
        Me.gcCallDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcCallDate.FieldName = "CallDate"
        Me.gcCallDate.Name = "gcCallDate"
        Me.gcCallDate.UnboundDataType = GetType(Date)
        '
        'gcLCD
        '
        Me.gcLCD.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcLCD.AppearanceHeader.Options.UseFont = True
        Me.gcLCD.Caption = "LCD"
        Me.gcLCD.DisplayFormat.FormatString = "d"
        Me.gcLCD.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcLCD.FieldName = "LCD"
        Me.gcLCD.Name = "gcLCD"
        Me.gcLCD.UnboundDataType = GetType(Date)
        Me.gcLCD.Visible = True
        Me.gcLCD.VisibleIndex = 22
        '
        'gcNCD
        '
        Me.gcNCD.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcNCD.AppearanceHeader.Options.UseFont = True
        Me.gcNCD.Caption = "NCD"
        Me.gcNCD.DisplayFormat.FormatString = "d"
        Me.gcNCD.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcNCD.FieldName = "NCD"
        Me.gcNCD.Name = "gcNCD"
        Me.gcNCD.UnboundDataType = GetType(Date)
        Me.gcNCD.Visible = True
        Me.gcNCD.VisibleIndex = 23
        '
        'gcNewStockCode
        '
        Me.gcNewStockCode.Caption = "NewStockCode"
        Me.gcNewStockCode.FieldName = "NewStockCode"
        Me.gcNewStockCode.Name = "gcNewStockCode"
        '
        'gcCurrencyPair
        '
        Me.gcCurrencyPair.Caption = "CurrencyPair"
        Me.gcCurrencyPair.FieldName = "CurrencyPair"
        Me.gcCurrencyPair.Name = "gcCurrencyPair"
        '
        'gcUploadFlag
        '
        Me.gcUploadFlag.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcUploadFlag.AppearanceHeader.Options.UseFont = True
        Me.gcUploadFlag.Caption = "UploadFlag"
        Me.gcUploadFlag.FieldName = "UploadFlag"
        Me.gcUploadFlag.Name = "gcUploadFlag"
        Me.gcUploadFlag.Visible = True
        Me.gcUploadFlag.VisibleIndex = 0
        '
        'gcErrDesc
        '
        Me.gcErrDesc.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcErrDesc.AppearanceHeader.Options.UseFont = True
        Me.gcErrDesc.Caption = "ErrDesc"
        Me.gcErrDesc.FieldName = "ErrDesc"
        Me.gcErrDesc.Name = "gcErrDesc"
        Me.gcErrDesc.Visible = True
        Me.gcErrDesc.VisibleIndex = 1
        '
        'gcValidationResult
        '
        Me.gcValidationResult.Caption = "ValidationResult"
        Me.gcValidationResult.FieldName = "ValidationResult"
        Me.gcValidationResult.Name = "gcValidationResult"
        '
        'gcFileCategory
        '
        Me.gcFileCategory.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcFileCategory.AppearanceHeader.Options.UseFont = True
        Me.gcFileCategory.Caption = "FileCategory"
        Me.gcFileCategory.FieldName = "FileCategory"
        Me.gcFileCategory.Name = "gcFileCategory"
        Me.gcFileCategory.Visible = True
        Me.gcFileCategory.VisibleIndex = 25
        '
        'gcRecordSeq
        '
        Me.gcRecordSeq.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.gcRecordSeq.AppearanceHeader.Options.UseFont = True
        Me.gcRecordSeq.Caption = "RecordSeq"
        Me.gcRecordSeq.FieldName = "RecordSeq"
        Me.gcRecordSeq.Name = "gcRecordSeq"
        Me.gcRecordSeq.Visible = True
        Me.gcRecordSeq.VisibleIndex = 26
        '
        'gcqAssetAccType
        '
        Me.gcqAssetAccType.Caption = "qAssetAccType"
        Me.gcqAssetAccType.FieldName = "qAssetAccType"
        Me.gcqAssetAccType.Name = "gcqAssetAccType"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.BtnUploadException)
        Me.PanelControl2.Controls.Add(Me.btnGenerateFile)
        Me.PanelControl2.Controls.Add(Me.btnBatchUpload)
        Me.PanelControl2.Controls.Add(Me.btnUpload)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 23)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1113, 185)
        Me.PanelControl2.TabIndex = 8
        '
        'btnGenerateFile
        '
        Me.btnGenerateFile.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnGenerateFile.ImageOptions.Image = CType(resources.GetObject("btnGenerateFile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenerateFile.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGenerateFile.Location = New System.Drawing.Point(65, 46)
        Me.btnGenerateFile.Name = "btnGenerateFile"
        Me.btnGenerateFile.Size = New System.Drawing.Size(138, 75)
        Me.btnGenerateFile.TabIndex = 20
        Me.btnGenerateFile.Text = "Generate File"
        '
        'btnBatchUpload
        '
        Me.btnBatchUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnBatchUpload.ImageOptions.Image = CType(resources.GetObject("btnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnBatchUpload.Location = New System.Drawing.Point(236, 46)
        Me.btnBatchUpload.Name = "btnBatchUpload"
        Me.btnBatchUpload.Size = New System.Drawing.Size(138, 75)
        Me.btnBatchUpload.TabIndex = 19
        Me.btnBatchUpload.Text = "Batch Import to Screen"
        '
        'btnUpload
        '
        Me.btnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpload.ImageOptions.Image = CType(resources.GetObject("btnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnUpload.Location = New System.Drawing.Point(408, 46)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(138, 75)
        Me.btnUpload.TabIndex = 18
        Me.btnUpload.Text = "Upload to Server"
        '
        'BtnUploadException
        '
        Me.BtnUploadException.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnUploadException.Appearance.Options.UseTextOptions = True
        Me.BtnUploadException.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnUploadException.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnUploadException.ImageOptions.SvgImage = CType(resources.GetObject("BtnImportException.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnUploadException.Location = New System.Drawing.Point(579, 46)
        Me.BtnUploadException.Name = "BtnUploadException"
        Me.BtnUploadException.Size = New System.Drawing.Size(138, 75)
        Me.BtnUploadException.TabIndex = 21
        Me.BtnUploadException.Text = "Upload Exception"
        '
        'UCRPBondBatchUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcPlacementBatchUpload)
        Me.Name = "UCRPBondBatchUpload"
        Me.Size = New System.Drawing.Size(1117, 540)
        CType(Me.gcPlacementBatchUpload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcPlacementBatchUpload.ResumeLayout(False)
        Me.gcPlacementBatchUpload.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcBatchBondUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBatchBondUpload, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcPlacementBatchUpload As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnGenerateFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBatchUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcBatchBondUpload As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvBatchBondUpload As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gcqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccruedInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcProductType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMaturityDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcExchgRateSF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcLCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNCD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUniqueRef As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNetProceedFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSaleCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSaleCostSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBuyParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcYieldRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcInterestToMaturity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRollOverFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcIslamicFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcExpBrokerageFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcExpClearingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcExpStampDuty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcExpTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcExpOtherFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCorpExIncome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCorpExTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCorpExFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCorpExSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcOtherRef As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcExerciseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCallDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNewStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCurrencyPair As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUploadFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcErrDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcValidationResult As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFileCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRecordSeq As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqAssetAccType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqTempTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcqBatchID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnUploadException As DevExpress.XtraEditors.SimpleButton
End Class
