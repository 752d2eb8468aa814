Partial Class UCRPIRSDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccAllocatedUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcBuyUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccVetoErr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseAlloUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcSellUnit = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccCVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCVetoErr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcIRS = New DevExpress.XtraGrid.GridControl()
        Me.gcIRSOpenView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gccGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOtherFees = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccSCProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFixedRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcRate = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gccWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccLimitChk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcExchg = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.gcIRSCloseView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccCloseFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCummFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseOtherFees = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseFixedRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseVeto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseLimit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseLimitChk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseBasis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseFrequency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccClosePurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCCIRS = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccCFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCSecondPrincipal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCSwapNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCFXExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcIRSTransaction = New DevExpress.XtraEditors.GroupControl()
        Me.PanelVIRS = New DevExpress.XtraEditors.PanelControl()
        Me.LblInformation = New DevExpress.XtraEditors.LabelControl()
        Me.PicIRS = New DevExpress.XtraEditors.PictureEdit()
        Me.lblID = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockApproval = New DevExpress.XtraEditors.LabelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListHolding = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListTrn = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.xtcIRS = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpPlainVaIRS = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelPlainVaIRS = New DevExpress.XtraEditors.PanelControl()
        Me.grpVIRSDetails = New DevExpress.XtraEditors.GroupControl()
        Me.xtsIRS = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblLCDFloatRate = New DevExpress.XtraEditors.LabelControl()
        Me.calcLCDFloatRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbExcelBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblExcelBasis = New DevExpress.XtraEditors.LabelControl()
        Me.txtFrequency = New DevExpress.XtraEditors.TextEdit()
        Me.lblNNCD = New DevExpress.XtraEditors.LabelControl()
        Me.LblFrequency = New DevExpress.XtraEditors.LabelControl()
        Me.dtpNNCD = New DevExpress.XtraEditors.DateEdit()
        Me.LblValCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtValCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.txtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblFloatRate = New DevExpress.XtraEditors.LabelControl()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.LblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.LblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.calcFloatRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbFixFloat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblFixFloat = New DevExpress.XtraEditors.LabelControl()
        Me.LblNCD = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSettCurr = New FendarenControls.FendarenLookUpEdit()
        Me.dtpNCD = New DevExpress.XtraEditors.DateEdit()
        Me.dtpDealDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbFloatIndex = New FendarenControls.FendarenLookUpEdit()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbCounterParty = New FendarenControls.FendarenLookUpEdit()
        Me.LblFloatIndex = New DevExpress.XtraEditors.LabelControl()
        Me.LblDealDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFixTenor = New DevExpress.XtraEditors.LabelControl()
        Me.LblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblFixedRate = New DevExpress.XtraEditors.LabelControl()
        Me.LblLCD = New DevExpress.XtraEditors.LabelControl()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtFixTenor = New DevExpress.XtraEditors.TextEdit()
        Me.LblCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpLCD = New DevExpress.XtraEditors.DateEdit()
        Me.LblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.calcFixedRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LblSettCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.xtpCCIRS = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.grpCCIRSDetails = New DevExpress.XtraEditors.GroupControl()
        Me.PanelCCIRSDetails = New DevExpress.XtraEditors.PanelControl()
        Me.xtcCCIRS = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.dtpCSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblCSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.calcCLCDRate = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcCLCDSwapRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblCLCDRate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCNNCD = New DevExpress.XtraEditors.LabelControl()
        Me.dtpCNNCD = New DevExpress.XtraEditors.DateEdit()
        Me.lblCNCD = New DevExpress.XtraEditors.LabelControl()
        Me.chkExchgPrincipal = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCSwapCurr = New DevExpress.XtraEditors.TextEdit()
        Me.lblPartyB = New DevExpress.XtraEditors.LabelControl()
        Me.lblPartyA = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCCurrencyPair = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCSettCurr = New FendarenControls.FendarenLookUpEdit()
        Me.lblCCurrencyCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCSwapFixFloat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpCValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblCValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCFrequency = New DevExpress.XtraEditors.LabelControl()
        Me.txtCFrequency = New DevExpress.XtraEditors.TextEdit()
        Me.lblCExcelBasis = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCExcelBasis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblCTranType = New DevExpress.XtraEditors.LabelControl()
        Me.lblCRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.LblCFixTenor = New DevExpress.XtraEditors.LabelControl()
        Me.mmCRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.LblCFloatIndex = New DevExpress.XtraEditors.LabelControl()
        Me.dtpCNCD = New DevExpress.XtraEditors.DateEdit()
        Me.LblCCounterParty = New DevExpress.XtraEditors.LabelControl()
        Me.dtpCDealDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblCSettCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.dtpCAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblCFixFloat = New DevExpress.XtraEditors.LabelControl()
        Me.dtpCMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblCStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.dtpCLCD = New DevExpress.XtraEditors.DateEdit()
        Me.LblCValCode = New DevExpress.XtraEditors.LabelControl()
        Me.calcCRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbCTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.calcCSwapRate = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbCFixFloat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCFloatIndex = New FendarenControls.FendarenLookUpEdit()
        Me.lblCLCD = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCSwapFloatIndex = New FendarenControls.FendarenLookUpEdit()
        Me.lblCRate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCCurr = New FendarenControls.FendarenLookUpEdit()
        Me.lblCMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCCounterParty = New FendarenControls.FendarenLookUpEdit()
        Me.lblCDealDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtCFixTenor = New DevExpress.XtraEditors.TextEdit()
        Me.lblCAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtCStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtCValCode = New DevExpress.XtraEditors.TextEdit()
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.LinkPrintApproval = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.dvpVIRS = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PanelButtonBack = New DevExpress.XtraEditors.PanelControl()
        Me.PanelCCIRS = New DevExpress.XtraEditors.PanelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.lblCInformation = New DevExpress.XtraEditors.LabelControl()
        Me.lblCID = New DevExpress.XtraEditors.LabelControl()
        Me.lblCStockApproval = New DevExpress.XtraEditors.LabelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCashFlow = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpCIRS = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.spcIRS = New DevExpress.XtraEditors.SplitContainerControl()
        CType(Me.CalcBuyUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcSellUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcIRSOpenView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcExchg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcIRSCloseView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCCIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcIRSTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GcIRSTransaction.SuspendLayout()
        CType(Me.PanelVIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVIRS.SuspendLayout()
        CType(Me.PicIRS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtcIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcIRS.SuspendLayout()
        Me.xtpPlainVaIRS.SuspendLayout()
        CType(Me.PanelPlainVaIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPlainVaIRS.SuspendLayout()
        CType(Me.grpVIRSDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVIRSDetails.SuspendLayout()
        Me.xtsIRS.SuspendLayout()
        CType(Me.dtpSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcLCDFloatRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbExcelBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFrequency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcFloatRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFixFloat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDealDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFloatIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCounterParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFixTenor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcFixedRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpCCIRS.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.grpCCIRSDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCCIRSDetails.SuspendLayout()
        CType(Me.PanelCCIRSDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCCIRSDetails.SuspendLayout()
        Me.xtcCCIRS.SuspendLayout()
        CType(Me.dtpCSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcCLCDRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCLCDSwapRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCNNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCNNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExchgPrincipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCSwapCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCSettCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCSwapFixFloat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCFrequency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCExcelBasis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmCRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCNCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCNCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCDealDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCDealDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCLCD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCLCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcCRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcCSwapRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCFixFloat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCFloatIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCSwapFloatIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCCounterParty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCFixTenor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCValCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpVIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelButtonBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtonBack.SuspendLayout()
        CType(Me.PanelCCIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCCIRS.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpCIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spcIRS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcIRS.SuspendLayout()
        Me.SuspendLayout()
        '
        'gccAllocatedUnit
        '
        Me.gccAllocatedUnit.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccAllocatedUnit.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccAllocatedUnit.AppearanceCell.Options.UseBackColor = True
        Me.gccAllocatedUnit.AppearanceCell.Options.UseForeColor = True
        Me.gccAllocatedUnit.Caption = "gccAllocatedUnit"
        Me.gccAllocatedUnit.ColumnEdit = Me.CalcBuyUnit
        Me.gccAllocatedUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAllocatedUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAllocatedUnit.FieldName = "UnitFaceValue"
        Me.gccAllocatedUnit.Name = "gccAllocatedUnit"
        Me.gccAllocatedUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", " {0:n} ", "1")})
        Me.gccAllocatedUnit.Visible = True
        Me.gccAllocatedUnit.VisibleIndex = 1
        Me.gccAllocatedUnit.Width = 92
        '
        'CalcBuyUnit
        '
        Me.CalcBuyUnit.AutoHeight = False
        Me.CalcBuyUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcBuyUnit.Name = "CalcBuyUnit"
        '
        'gccVeto
        '
        Me.gccVeto.Caption = "gccVeto"
        Me.gccVeto.FieldName = "Veto"
        Me.gccVeto.Name = "gccVeto"
        Me.gccVeto.OptionsColumn.AllowEdit = False
        Me.gccVeto.Width = 61
        '
        'gccVetoErr
        '
        Me.gccVetoErr.Caption = "gccVetoErr"
        Me.gccVetoErr.FieldName = "VetoErr"
        Me.gccVetoErr.Name = "gccVetoErr"
        Me.gccVetoErr.OptionsColumn.AllowEdit = False
        Me.gccVetoErr.OptionsColumn.ReadOnly = True
        Me.gccVetoErr.Visible = True
        Me.gccVetoErr.VisibleIndex = 3
        '
        'gccCloseAlloUnit
        '
        Me.gccCloseAlloUnit.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccCloseAlloUnit.AppearanceCell.Options.UseForeColor = True
        Me.gccCloseAlloUnit.Caption = "Allocate Unit"
        Me.gccCloseAlloUnit.ColumnEdit = Me.CalcSellUnit
        Me.gccCloseAlloUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCloseAlloUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCloseAlloUnit.FieldName = "UnitFaceValue"
        Me.gccCloseAlloUnit.Name = "gccCloseAlloUnit"
        Me.gccCloseAlloUnit.OptionsColumn.AllowEdit = False
        Me.gccCloseAlloUnit.OptionsColumn.ReadOnly = True
        Me.gccCloseAlloUnit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", " {0:n}")})
        Me.gccCloseAlloUnit.ToolTip = "Key in the Unit for this transaction"
        Me.gccCloseAlloUnit.Visible = True
        Me.gccCloseAlloUnit.VisibleIndex = 2
        Me.gccCloseAlloUnit.Width = 81
        '
        'CalcSellUnit
        '
        Me.CalcSellUnit.AutoHeight = False
        Me.CalcSellUnit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcSellUnit.Name = "CalcSellUnit"
        '
        'gccCVeto
        '
        Me.gccCVeto.Caption = "gccCVeto"
        Me.gccCVeto.FieldName = "Veto"
        Me.gccCVeto.Name = "gccCVeto"
        '
        'gccCVetoErr
        '
        Me.gccCVetoErr.Caption = "gccCVetoErr"
        Me.gccCVetoErr.FieldName = "VetoErr"
        Me.gccCVetoErr.Name = "gccCVetoErr"
        Me.gccCVetoErr.OptionsColumn.AllowEdit = False
        Me.gccCVetoErr.OptionsColumn.ReadOnly = True
        Me.gccCVetoErr.Visible = True
        Me.gccCVetoErr.VisibleIndex = 6
        '
        'gcIRS
        '
        Me.gcIRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcIRS.Location = New System.Drawing.Point(2, 21)
        Me.gcIRS.MainView = Me.gcIRSOpenView
        Me.gcIRS.Name = "gcIRS"
        Me.gcIRS.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode, Me.CalcBuyUnit, Me.CalcSellUnit, Me.CalcRate, Me.CalcExchg})
        Me.gcIRS.Size = New System.Drawing.Size(1154, 222)
        Me.gcIRS.TabIndex = 42
        Me.gcIRS.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcIRSOpenView, Me.gcIRSCloseView, Me.gvCCIRS})
        '
        'gcIRSOpenView
        '
        Me.gcIRSOpenView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcIRSOpenView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcIRSOpenView.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gcIRSOpenView.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gcIRSOpenView.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gcIRSOpenView.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gcIRSOpenView.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.gcIRSOpenView.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gcIRSOpenView.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gcIRSOpenView.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gcIRSOpenView.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.gcIRSOpenView.AppearancePrint.Preview.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gcIRSOpenView.AppearancePrint.Preview.Options.UseBackColor = True
        Me.gcIRSOpenView.AppearancePrint.Preview.Options.UseFont = True
        Me.gcIRSOpenView.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.gcIRSOpenView.AppearancePrint.Row.BackColor2 = System.Drawing.Color.White
        Me.gcIRSOpenView.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gcIRSOpenView.AppearancePrint.Row.Options.UseBackColor = True
        Me.gcIRSOpenView.AppearancePrint.Row.Options.UseFont = True
        Me.gcIRSOpenView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcIRSOpenView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccAllocatedUnit, Me.gccGrossProceed, Me.gccOtherFees, Me.gccSCProceed, Me.gccFixedRate, Me.gccWSProfit, Me.gccExchgRate, Me.gccNAV, Me.gccVeto, Me.gccLimit, Me.gccLimitChk, Me.gccVetoErr})
        GridFormatRule1.Column = Me.gccAllocatedUnit
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = 0.0R
        GridFormatRule1.Rule = FormatConditionRuleValue2
        GridFormatRule2.Column = Me.gccVeto
        GridFormatRule2.ColumnApplyTo = Me.gccVetoErr
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = False
        GridFormatRule2.Rule = FormatConditionRuleValue3
        Me.gcIRSOpenView.FormatRules.Add(GridFormatRule1)
        Me.gcIRSOpenView.FormatRules.Add(GridFormatRule2)
        Me.gcIRSOpenView.GridControl = Me.gcIRS
        Me.gcIRSOpenView.IndicatorWidth = 30
        Me.gcIRSOpenView.Name = "gcIRSOpenView"
        Me.gcIRSOpenView.NewItemRowText = "Press insert button to insert new row"
        Me.gcIRSOpenView.OptionsCustomization.AllowGroup = False
        Me.gcIRSOpenView.OptionsPrint.ExpandAllDetails = True
        Me.gcIRSOpenView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gcIRSOpenView.OptionsView.ColumnAutoWidth = False
        Me.gcIRSOpenView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcIRSOpenView.OptionsView.ShowFooter = True
        Me.gcIRSOpenView.OptionsView.ShowGroupPanel = False
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFundCode.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gccFundCode.AppearanceCell.Options.UseForeColor = True
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.ColumnEdit = Me.gccCmbFundCode
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        Me.gccFundCode.Tag = ""
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 97
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gccCmbFundCode.DisplayMember = "FundName"
        Me.gccCmbFundCode.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(230, 80)
        Me.gccCmbFundCode.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.gccCmbFundCode.ValueMember = "qFundCode"
        '
        'gccGrossProceed
        '
        Me.gccGrossProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccGrossProceed.AppearanceCell.Options.UseBackColor = True
        Me.gccGrossProceed.Caption = "gccGrossProceed"
        Me.gccGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGrossProceed.FieldName = "SCGrossProceed"
        Me.gccGrossProceed.Name = "gccGrossProceed"
        Me.gccGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCGrossProceed", " {0:n}")})
        '
        'gccOtherFees
        '
        Me.gccOtherFees.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccOtherFees.AppearanceCell.Options.UseBackColor = True
        Me.gccOtherFees.Caption = "gccOtherFees"
        Me.gccOtherFees.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOtherFees.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOtherFees.FieldName = "VAT"
        Me.gccOtherFees.Name = "gccOtherFees"
        Me.gccOtherFees.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "VAT", " {0:n}")})
        Me.gccOtherFees.Width = 95
        '
        'gccSCProceed
        '
        Me.gccSCProceed.Caption = "gccSCProceed"
        Me.gccSCProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSCProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSCProceed.FieldName = "SCNetProceed"
        Me.gccSCProceed.Name = "gccSCProceed"
        Me.gccSCProceed.OptionsColumn.AllowEdit = False
        Me.gccSCProceed.OptionsColumn.ReadOnly = True
        Me.gccSCProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCNetProceed", " {0:n}")})
        Me.gccSCProceed.Width = 78
        '
        'gccFixedRate
        '
        Me.gccFixedRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccFixedRate.AppearanceCell.Options.UseBackColor = True
        Me.gccFixedRate.Caption = "gccFixedRate"
        Me.gccFixedRate.ColumnEdit = Me.CalcRate
        Me.gccFixedRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccFixedRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFixedRate.FieldName = "TranPrice"
        Me.gccFixedRate.Name = "gccFixedRate"
        Me.gccFixedRate.Visible = True
        Me.gccFixedRate.VisibleIndex = 2
        Me.gccFixedRate.Width = 81
        '
        'CalcRate
        '
        Me.CalcRate.AutoHeight = False
        Me.CalcRate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.CalcRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcRate.Mask.EditMask = "p"
        Me.CalcRate.Name = "CalcRate"
        '
        'gccWSProfit
        '
        Me.gccWSProfit.Caption = "gccWSProfit"
        Me.gccWSProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccWSProfit.FieldName = "WSProfit"
        Me.gccWSProfit.Name = "gccWSProfit"
        Me.gccWSProfit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WSProfit", "{0:n2}")})
        '
        'gccExchgRate
        '
        Me.gccExchgRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccExchgRate.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccExchgRate.AppearanceCell.Options.UseBackColor = True
        Me.gccExchgRate.AppearanceCell.Options.UseForeColor = True
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.FieldName = "ExchgRateSF"
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.Width = 100
        '
        'gccNAV
        '
        Me.gccNAV.Caption = "gccNAV"
        Me.gccNAV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccNAV.FieldName = "NAV"
        Me.gccNAV.Name = "gccNAV"
        Me.gccNAV.OptionsColumn.AllowEdit = False
        Me.gccNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        Me.gccNAV.Width = 72
        '
        'gccLimit
        '
        Me.gccLimit.Caption = "gccLimit"
        Me.gccLimit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLimit.FieldName = "MaxLimitAdj"
        Me.gccLimit.Name = "gccLimit"
        Me.gccLimit.OptionsColumn.AllowEdit = False
        Me.gccLimit.Width = 80
        '
        'gccLimitChk
        '
        Me.gccLimitChk.Caption = "Uploaded Flag"
        Me.gccLimitChk.FieldName = "UpFlag"
        Me.gccLimitChk.Name = "gccLimitChk"
        Me.gccLimitChk.OptionsColumn.AllowEdit = False
        '
        'CalcExchg
        '
        Me.CalcExchg.AutoHeight = False
        Me.CalcExchg.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CalcExchg.DisplayFormat.FormatString = "f6"
        Me.CalcExchg.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcExchg.Mask.EditMask = "n12"
        Me.CalcExchg.Name = "CalcExchg"
        '
        'gcIRSCloseView
        '
        Me.gcIRSCloseView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcIRSCloseView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcIRSCloseView.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.gcIRSCloseView.AppearancePrint.FooterPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcIRSCloseView.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.gcIRSCloseView.AppearancePrint.FooterPanel.Options.UseFont = True
        Me.gcIRSCloseView.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.White
        Me.gcIRSCloseView.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.gcIRSCloseView.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.gcIRSCloseView.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcIRSCloseView.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.gcIRSCloseView.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.gcIRSCloseView.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.gcIRSCloseView.AppearancePrint.Preview.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcIRSCloseView.AppearancePrint.Preview.Options.UseBackColor = True
        Me.gcIRSCloseView.AppearancePrint.Preview.Options.UseFont = True
        Me.gcIRSCloseView.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.gcIRSCloseView.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gcIRSCloseView.AppearancePrint.Row.Options.UseBackColor = True
        Me.gcIRSCloseView.AppearancePrint.Row.Options.UseFont = True
        Me.gcIRSCloseView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gcIRSCloseView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccCloseFund, Me.gccCummFV, Me.gccCloseAlloUnit, Me.gccCloseGrossProceed, Me.gccCloseOtherFees, Me.gccCloseProceed, Me.gccCloseExchgRate, Me.gccCloseFixedRate, Me.gccCloseWSProfit, Me.gccCloseMasterID, Me.gccCloseNAV, Me.gccCloseVeto, Me.gccCloseLimit, Me.gccCloseLimitChk, Me.gccCloseBasis, Me.gccCloseFrequency, Me.gccClosePurchaseDate, Me.gccCloseParcelID})
        StyleFormatCondition1.Column = Me.gccCloseAlloUnit
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = 0.0R
        Me.gcIRSCloseView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.gcIRSCloseView.GridControl = Me.gcIRS
        Me.gcIRSCloseView.IndicatorWidth = 30
        Me.gcIRSCloseView.Name = "gcIRSCloseView"
        Me.gcIRSCloseView.OptionsCustomization.AllowGroup = False
        Me.gcIRSCloseView.OptionsPrint.ExpandAllDetails = True
        Me.gcIRSCloseView.OptionsPrint.PrintPreview = True
        Me.gcIRSCloseView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gcIRSCloseView.OptionsView.ColumnAutoWidth = False
        Me.gcIRSCloseView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcIRSCloseView.OptionsView.ShowFooter = True
        Me.gcIRSCloseView.OptionsView.ShowGroupPanel = False
        '
        'gccCloseFund
        '
        Me.gccCloseFund.Caption = "Fund Code"
        Me.gccCloseFund.FieldName = "qFundCode"
        Me.gccCloseFund.Name = "gccCloseFund"
        Me.gccCloseFund.OptionsColumn.AllowEdit = False
        Me.gccCloseFund.OptionsColumn.ReadOnly = True
        Me.gccCloseFund.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        Me.gccCloseFund.Visible = True
        Me.gccCloseFund.VisibleIndex = 0
        '
        'gccCummFV
        '
        Me.gccCummFV.Caption = "gccCummFV"
        Me.gccCummFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCummFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCummFV.FieldName = "CummFV"
        Me.gccCummFV.Name = "gccCummFV"
        Me.gccCummFV.OptionsColumn.AllowEdit = False
        Me.gccCummFV.OptionsColumn.ReadOnly = True
        Me.gccCummFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CummFV", "{0:n2}")})
        Me.gccCummFV.Visible = True
        Me.gccCummFV.VisibleIndex = 1
        '
        'gccCloseGrossProceed
        '
        Me.gccCloseGrossProceed.Caption = "gccCloseGrossProceed"
        Me.gccCloseGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCloseGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCloseGrossProceed.FieldName = "SCGrossProceed"
        Me.gccCloseGrossProceed.Name = "gccCloseGrossProceed"
        Me.gccCloseGrossProceed.OptionsColumn.AllowEdit = False
        Me.gccCloseGrossProceed.OptionsColumn.ReadOnly = True
        Me.gccCloseGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCGrossProceed", " {0:n}")})
        '
        'gccCloseOtherFees
        '
        Me.gccCloseOtherFees.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCloseOtherFees.AppearanceCell.Options.UseBackColor = True
        Me.gccCloseOtherFees.Caption = "gccCloseOtherFees"
        Me.gccCloseOtherFees.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCloseOtherFees.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCloseOtherFees.FieldName = "VAT"
        Me.gccCloseOtherFees.Name = "gccCloseOtherFees"
        Me.gccCloseOtherFees.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "VAT", "{0:n}")})
        Me.gccCloseOtherFees.Width = 91
        '
        'gccCloseProceed
        '
        Me.gccCloseProceed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCloseProceed.AppearanceCell.Options.UseBackColor = True
        Me.gccCloseProceed.Caption = "Proceed"
        Me.gccCloseProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCloseProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCloseProceed.FieldName = "SCNetProceed"
        Me.gccCloseProceed.Name = "gccCloseProceed"
        Me.gccCloseProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCNetProceed", " {0:n}")})
        Me.gccCloseProceed.Visible = True
        Me.gccCloseProceed.VisibleIndex = 3
        Me.gccCloseProceed.Width = 72
        '
        'gccCloseExchgRate
        '
        Me.gccCloseExchgRate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCloseExchgRate.AppearanceCell.ForeColor = System.Drawing.Color.Black
        Me.gccCloseExchgRate.AppearanceCell.Options.UseBackColor = True
        Me.gccCloseExchgRate.AppearanceCell.Options.UseForeColor = True
        Me.gccCloseExchgRate.Caption = "Exchg Rate"
        Me.gccCloseExchgRate.FieldName = "ExchgRateSF"
        Me.gccCloseExchgRate.Name = "gccCloseExchgRate"
        Me.gccCloseExchgRate.Visible = True
        Me.gccCloseExchgRate.VisibleIndex = 4
        '
        'gccCloseFixedRate
        '
        Me.gccCloseFixedRate.Caption = "gccCloseFixedRate"
        Me.gccCloseFixedRate.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.gccCloseFixedRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCloseFixedRate.FieldName = "TranPrice"
        Me.gccCloseFixedRate.Name = "gccCloseFixedRate"
        Me.gccCloseFixedRate.OptionsColumn.AllowEdit = False
        Me.gccCloseFixedRate.OptionsColumn.ReadOnly = True
        Me.gccCloseFixedRate.Visible = True
        Me.gccCloseFixedRate.VisibleIndex = 5
        '
        'gccCloseWSProfit
        '
        Me.gccCloseWSProfit.Caption = "gcSellWSProfit"
        Me.gccCloseWSProfit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCloseWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCloseWSProfit.FieldName = "WSProfit"
        Me.gccCloseWSProfit.Name = "gccCloseWSProfit"
        Me.gccCloseWSProfit.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "WSProfit", "{0:n2}")})
        Me.gccCloseWSProfit.Visible = True
        Me.gccCloseWSProfit.VisibleIndex = 6
        '
        'gccCloseMasterID
        '
        Me.gccCloseMasterID.Caption = "gccCloseMasterID"
        Me.gccCloseMasterID.FieldName = "qMasterID"
        Me.gccCloseMasterID.Name = "gccCloseMasterID"
        Me.gccCloseMasterID.OptionsColumn.AllowEdit = False
        Me.gccCloseMasterID.OptionsColumn.ReadOnly = True
        Me.gccCloseMasterID.Visible = True
        Me.gccCloseMasterID.VisibleIndex = 7
        '
        'gccCloseNAV
        '
        Me.gccCloseNAV.Caption = "NAV"
        Me.gccCloseNAV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCloseNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCloseNAV.FieldName = "NAV"
        Me.gccCloseNAV.Name = "gccCloseNAV"
        Me.gccCloseNAV.OptionsColumn.AllowEdit = False
        Me.gccCloseNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        Me.gccCloseNAV.Width = 70
        '
        'gccCloseVeto
        '
        Me.gccCloseVeto.Caption = "Veto Pass"
        Me.gccCloseVeto.FieldName = "Veto"
        Me.gccCloseVeto.Name = "gccCloseVeto"
        Me.gccCloseVeto.OptionsColumn.AllowEdit = False
        '
        'gccCloseLimit
        '
        Me.gccCloseLimit.Caption = "Max Limit"
        Me.gccCloseLimit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCloseLimit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCloseLimit.FieldName = "MaxLimitAdj"
        Me.gccCloseLimit.Name = "gccCloseLimit"
        Me.gccCloseLimit.OptionsColumn.AllowEdit = False
        '
        'gccCloseLimitChk
        '
        Me.gccCloseLimitChk.Caption = "Uploaded Flag"
        Me.gccCloseLimitChk.FieldName = "UpFlag"
        Me.gccCloseLimitChk.Name = "gccCloseLimitChk"
        Me.gccCloseLimitChk.OptionsColumn.AllowEdit = False
        '
        'gccCloseBasis
        '
        Me.gccCloseBasis.Caption = "gccCloseBasis"
        Me.gccCloseBasis.FieldName = "DayCountBasis"
        Me.gccCloseBasis.Name = "gccCloseBasis"
        Me.gccCloseBasis.OptionsColumn.AllowEdit = False
        Me.gccCloseBasis.OptionsColumn.ReadOnly = True
        '
        'gccCloseFrequency
        '
        Me.gccCloseFrequency.Caption = "gccCloseFrequency"
        Me.gccCloseFrequency.FieldName = "Frequency"
        Me.gccCloseFrequency.Name = "gccCloseFrequency"
        Me.gccCloseFrequency.OptionsColumn.AllowEdit = False
        Me.gccCloseFrequency.OptionsColumn.ReadOnly = True
        '
        'gccClosePurchaseDate
        '
        Me.gccClosePurchaseDate.Caption = "gccClosePurchaseDate"
        Me.gccClosePurchaseDate.FieldName = "PurchaseDate"
        Me.gccClosePurchaseDate.Name = "gccClosePurchaseDate"
        '
        'gccCloseParcelID
        '
        Me.gccCloseParcelID.Caption = "gccCloseParcelID"
        Me.gccCloseParcelID.FieldName = "ParcelID"
        Me.gccCloseParcelID.Name = "gccCloseParcelID"
        '
        'gvCCIRS
        '
        Me.gvCCIRS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccCFundCode, Me.gccCUFV, Me.gccCSecondPrincipal, Me.gccCNetProceed, Me.gccCSwapNetProceed, Me.gccCFXExchgRate, Me.gccCVeto, Me.gccCVetoErr})
        GridFormatRule3.Column = Me.gccCVeto
        GridFormatRule3.ColumnApplyTo = Me.gccCVetoErr
        GridFormatRule3.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = False
        GridFormatRule3.Rule = FormatConditionRuleValue1
        Me.gvCCIRS.FormatRules.Add(GridFormatRule3)
        Me.gvCCIRS.GridControl = Me.gcIRS
        Me.gvCCIRS.Name = "gvCCIRS"
        Me.gvCCIRS.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvCCIRS.OptionsView.ColumnAutoWidth = False
        Me.gvCCIRS.OptionsView.ShowFooter = True
        Me.gvCCIRS.OptionsView.ShowGroupPanel = False
        '
        'gccCFundCode
        '
        Me.gccCFundCode.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCFundCode.AppearanceCell.Options.UseBackColor = True
        Me.gccCFundCode.Caption = "gccCFundCode"
        Me.gccCFundCode.ColumnEdit = Me.gccCmbFundCode
        Me.gccCFundCode.FieldName = "qFundCode"
        Me.gccCFundCode.Name = "gccCFundCode"
        Me.gccCFundCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "qFundCode", "Total")})
        Me.gccCFundCode.Visible = True
        Me.gccCFundCode.VisibleIndex = 0
        '
        'gccCUFV
        '
        Me.gccCUFV.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccCUFV.AppearanceCell.Options.UseBackColor = True
        Me.gccCUFV.Caption = "gccCUFV"
        Me.gccCUFV.ColumnEdit = Me.CalcBuyUnit
        Me.gccCUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccCUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccCUFV.FieldName = "UnitFaceValue"
        Me.gccCUFV.Name = "gccCUFV"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
