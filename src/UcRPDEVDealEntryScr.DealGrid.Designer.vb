Partial Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.qEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Delete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ChkDelete = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gvColUpload = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Status = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelDeal = New DevExpress.XtraEditors.PanelControl()
        Me.grdMain = New DevExpress.XtraGrid.GridControl()
        Me.grdVTrn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.qFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.qStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExchgRateSF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MaturityDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.fTranRefPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BrokerageFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustodianFeeCC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CostSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SCGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MasterBuyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvWSPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvUnderLyingAsset = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCapValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFloorValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvDigitalBarrier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvCallPut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvDerType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.btnFinalize = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnSearchTrnID = New DevExpress.XtraEditors.SimpleButton()
        Me.txtMasterBuyID = New DevExpress.XtraEditors.TextEdit()
        Me.GrpCalc = New DevExpress.XtraEditors.GroupControl()
        Me.CalcLimit = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcNet = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcGross = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcCost = New DevExpress.XtraEditors.CalcEdit()
        Me.LblGrossProceed = New DevExpress.XtraEditors.LabelControl()
        Me.LblNetProceed = New DevExpress.XtraEditors.LabelControl()
        Me.LblCost = New DevExpress.XtraEditors.LabelControl()
        Me.LblTradeLimit = New DevExpress.XtraEditors.LabelControl()
        Me.txtTrnID = New DevExpress.XtraEditors.TextEdit()
        Me.LblTransactionID = New DevExpress.XtraEditors.LabelControl()
        Me.LblBuyTranID = New DevExpress.XtraEditors.LabelControl()
        Me.GrpTran = New DevExpress.XtraEditors.GroupControl()
        Me.CalcDefZero = New DevExpress.XtraEditors.CalcEdit()
        Me.LblBrokerCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.dtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBrokerCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblSettlementDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpSettDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblAccountingDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.TabType = New DevExpress.XtraTab.XtraTabControl()
        Me.TPDCF = New DevExpress.XtraTab.XtraTabPage()
        Me.CalcCalcProfit = New DevExpress.XtraEditors.CalcEdit()
        Me.lblCalcProfit = New DevExpress.XtraEditors.LabelControl()
        Me.CalcCFWSPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.lblWSPrice = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCFBreachDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCFAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCFClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCFSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.RadioCFLongShort = New DevExpress.XtraEditors.RadioGroup()
        Me.LblLongShort = New DevExpress.XtraEditors.LabelControl()
        Me.CalcCFCustodianFeeCC = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbCFStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblCustodianFee = New DevExpress.XtraEditors.LabelControl()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.CalcCFStampDuty = New DevExpress.XtraEditors.CalcEdit()
        Me.LblStampDuty = New DevExpress.XtraEditors.LabelControl()
        Me.RadioCFTrnCode = New DevExpress.XtraEditors.RadioGroup()
        Me.LblTransactionType = New DevExpress.XtraEditors.LabelControl()
        Me.CalcCFClearingFee = New DevExpress.XtraEditors.CalcEdit()
        Me.LblClearingFee = New DevExpress.XtraEditors.LabelControl()
        Me.dtpCFMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.CalcCFBrokerage = New DevExpress.XtraEditors.CalcEdit()
        Me.LblBrokerageFee = New DevExpress.XtraEditors.LabelControl()
        Me.CalcCFUnitFaceValue = New DevExpress.XtraEditors.CalcEdit()
        Me.LblQuantity = New DevExpress.XtraEditors.LabelControl()
        Me.CalcCFCostPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.CalcCFOpenPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcCFExRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LblOpenRefPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LblExchangeRate = New DevExpress.XtraEditors.LabelControl()
        Me.TPDFA = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnFABreachDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFAAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFAClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFASearch = New DevExpress.XtraEditors.SimpleButton()
        Me.RadioFALongShort = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcFACust = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcFAStamp = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcFAClearing = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcFABrokerage = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcFAExRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.calcFAUnitFaceValue = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcFACostPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcFAOpenPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFAStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioFATrnCode = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFAMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.TPDLN = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.btnLNBreachDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLNAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLNClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLNSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.CalcLNCustodian = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbLNStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcLNStamp = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioLNTrnCode = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcLNClearing = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLNMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcLNBrokerage = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcLNUnitFaceValue = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcLNCostPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcLNExRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.TPDOP = New DevExpress.XtraTab.XtraTabPage()
        Me.lblDerType = New DevExpress.XtraEditors.LabelControl()
        Me.RadioOPDType = New DevExpress.XtraEditors.RadioGroup()
        Me.CalcOPStrikePrice = New DevExpress.XtraEditors.CalcEdit()
        Me.lblStrikePrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblDigitalBarrier = New DevExpress.XtraEditors.LabelControl()
        Me.CalcOPFloorValue = New DevExpress.XtraEditors.CalcEdit()
        Me.lblFloorValue = New DevExpress.XtraEditors.LabelControl()
        Me.CalcOPCapValue = New DevExpress.XtraEditors.CalcEdit()
        Me.lblCapValue = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOPUnderlyingAsset = New FendarenControls.FendarenLookUpEdit()
        Me.lblUnderlyingAsset = New DevExpress.XtraEditors.LabelControl()
        Me.RadioOPCallPut = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcOPWSPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcOPCalcProfit = New DevExpress.XtraEditors.CalcEdit()
        Me.lblCalcProfitOpt = New DevExpress.XtraEditors.LabelControl()
        Me.lblWSPriceOpt = New DevExpress.XtraEditors.LabelControl()
        Me.CalcOPCostPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.RadioOPLongShort = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.btnOPBreachDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOPAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOPClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOPSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.CalcOPCustodian = New DevExpress.XtraEditors.CalcEdit()
        Me.cmbOPStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl60 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcOPStamp = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioOPTrnCode = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcOPClearing = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpOPMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcOPBrokerage = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcOPUnitFaceValue = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl66 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl67 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcOPOpenPrice = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcOPExRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl68 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl69 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbOPDigitalBarrier = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TPIRS = New DevExpress.XtraTab.XtraTabPage()
        Me.grdCashFlow = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CalcRSExRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl71 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRSCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.CalcRSFloatRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl70 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcRSFixRate = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.btnRSBreach = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRSAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRSClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRSSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl78 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioRSLongShort = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbRSStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.RadioRSTrnCode = New DevExpress.XtraEditors.RadioGroup()
        Me.dtpRSMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl72 = New DevExpress.XtraEditors.LabelControl()
        Me.CalcRSUnitFaceValue = New DevExpress.XtraEditors.CalcEdit()
        Me.LabelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.DxCF = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxGeneral = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxFA = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxLN = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxOP = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxCFDO = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxCFDC = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxFADO = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DxRS = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.ChkDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDeal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDeal.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtMasterBuyID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCalc.SuspendLayout()
        CType(Me.CalcLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcNet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcGross.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrnID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTran.SuspendLayout()
        CType(Me.CalcDefZero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBrokerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSettDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabType.SuspendLayout()
        Me.TPDCF.SuspendLayout()
        CType(Me.CalcCalcProfit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCFWSPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.RadioCFLongShort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCFCustodianFeeCC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCFStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCFStampDuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioCFTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCFClearingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCFMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCFMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCFBrokerage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCFUnitFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCFCostPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCFOpenPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCFExRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPDFA.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.RadioFALongShort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcFACust.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcFAStamp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcFAClearing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcFABrokerage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcFAExRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcFAUnitFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcFACostPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcFAOpenPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFAStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioFATrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFAMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFAMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPDLN.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.CalcLNCustodian.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLNStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcLNStamp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioLNTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcLNClearing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLNMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLNMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcLNBrokerage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcLNUnitFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcLNCostPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcLNExRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPDOP.SuspendLayout()
        CType(Me.RadioOPDType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPStrikePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPFloorValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPCapValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOPUnderlyingAsset.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioOPCallPut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPWSPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPCalcProfit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPCostPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioOPLongShort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.CalcOPCustodian.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOPStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPStamp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioOPTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPClearing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpOPMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpOPMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPBrokerage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPUnitFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPOpenPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcOPExRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbOPDigitalBarrier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPIRS.SuspendLayout()
        CType(Me.grdCashFlow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRSExRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRSCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRSFloatRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRSFixRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.RadioRSLongShort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRSStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioRSTrnCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRSMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpRSMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcRSUnitFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxCF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxLN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxOP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxCFDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxCFDC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxFADO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxRS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'qEventTrxID
        '
        Me.qEventTrxID.AppearanceCell.Options.UseTextOptions = True
        Me.qEventTrxID.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.qEventTrxID.AppearanceHeader.Options.UseTextOptions = True
        Me.qEventTrxID.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.qEventTrxID.Caption = "ColTran ID"
        Me.qEventTrxID.FieldName = "qEventTrxID"
        Me.qEventTrxID.MinWidth = 23
        Me.qEventTrxID.Name = "qEventTrxID"
        Me.qEventTrxID.OptionsColumn.AllowEdit = False
        Me.qEventTrxID.Visible = True
        Me.qEventTrxID.VisibleIndex = 19
        Me.qEventTrxID.Width = 272
        '
        'Delete
        '
        Me.Delete.Caption = "Delete"
        Me.Delete.ColumnEdit = Me.ChkDelete
        Me.Delete.FieldName = "Delete"
        Me.Delete.MinWidth = 23
        Me.Delete.Name = "Delete"
        Me.Delete.Width = 63
        '
        'ChkDelete
        '
        Me.ChkDelete.AutoHeight = False
        Me.ChkDelete.Caption = "Check"
        Me.ChkDelete.Name = "ChkDelete"
        Me.ChkDelete.NullText = "0"
        Me.ChkDelete.ValueChecked = 1
        Me.ChkDelete.ValueGrayed = 0
        Me.ChkDelete.ValueUnchecked = 0
        '
        'gvColUpload
        '
        Me.gvColUpload.Caption = "ColUpload"
        Me.gvColUpload.FieldName = "Upload"
        Me.gvColUpload.MinWidth = 23
        Me.gvColUpload.Name = "gvColUpload"
        Me.gvColUpload.OptionsColumn.AllowEdit = False
        Me.gvColUpload.OptionsColumn.ReadOnly = True
        Me.gvColUpload.Visible = True
        Me.gvColUpload.VisibleIndex = 0
        Me.gvColUpload.Width = 87
        '
        'Status
        '
        Me.Status.AppearanceCell.Options.UseTextOptions = True
        Me.Status.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Status.AppearanceHeader.Options.UseTextOptions = True
        Me.Status.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Status.Caption = "Status"
        Me.Status.FieldName = "Status"
        Me.Status.MinWidth = 23
        Me.Status.Name = "Status"
        Me.Status.OptionsColumn.AllowEdit = False
        Me.Status.Width = 50
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'PanelDeal
        '
        Me.PanelDeal.Controls.Add(Me.grdMain)
        Me.PanelDeal.Controls.Add(Me.PanelControl5)
        Me.PanelDeal.Controls.Add(Me.PanelControl7)
        Me.PanelDeal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDeal.Location = New System.Drawing.Point(0, 0)
        Me.PanelDeal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelDeal.Name = "PanelDeal"
        Me.PanelDeal.Size = New System.Drawing.Size(1570, 718)
        Me.PanelDeal.TabIndex = 0
        '
        'grdMain
        '
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdMain.Location = New System.Drawing.Point(2, 473)
        Me.grdMain.MainView = Me.grdVTrn
        Me.grdMain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdMain.Name = "grdMain"
        Me.grdMain.Size = New System.Drawing.Size(1566, 243)
        Me.grdMain.TabIndex = 30
        Me.grdMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVTrn})
        '
        'grdVTrn
        '
        Me.grdVTrn.ColumnPanelRowHeight = 37
        Me.grdVTrn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Delete, Me.qFundCode, Me.qTrnCode, Me.qStockCode, Me.SettCurrency, Me.ExchgRateSF, Me.MaturityDate, Me.TradeDate, Me.AccDate, Me.PayDate, Me.UnitFaceValue, Me.fTranRefPrice, Me.TranPrice, Me.BrokerageFee, Me.ClearingFee, Me.StampDuty, Me.CustodianFeeCC, Me.CostSC, Me.SCGrossProceed, Me.SCNetProceed, Me.qEventTrxID, Me.MasterBuyID, Me.Status, Me.gvColUpload, Me.gvWSPrice, Me.gvUnderLyingAsset, Me.gvCapValue, Me.gvFloorValue, Me.gvDigitalBarrier, Me.gvCallPut, Me.gvDerType})
        Me.grdVTrn.DetailHeight = 431
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(202, Byte), Integer))
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.qEventTrxID
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = ""
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.LightCoral
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.Delete
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = 1
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.gvColUpload
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "Uploaded"
        Me.grdVTrn.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3})
        Me.grdVTrn.GridControl = Me.grdMain
        Me.grdVTrn.Name = "grdVTrn"
        Me.grdVTrn.OptionsCustomization.AllowRowSizing = True
        Me.grdVTrn.OptionsCustomization.AllowSort = False
        Me.grdVTrn.OptionsDetail.AllowZoomDetail = False
        Me.grdVTrn.OptionsDetail.EnableMasterViewMode = False
        Me.grdVTrn.OptionsDetail.ShowDetailTabs = False
        Me.grdVTrn.OptionsDetail.SmartDetailExpand = False
        Me.grdVTrn.OptionsView.RowAutoHeight = True
        Me.grdVTrn.OptionsView.ShowDetailButtons = False
        Me.grdVTrn.OptionsView.ShowGroupPanel = False
        Me.grdVTrn.RowHeight = 0
        Me.grdVTrn.SynchronizeClones = False
        '
        'qFundCode
        '
        Me.qFundCode.AppearanceCell.Options.UseTextOptions = True
        Me.qFundCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.qFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.qFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.qFundCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.qFundCode.Caption = "ColFund Code"
        Me.qFundCode.FieldName = "qFundCode"
        Me.qFundCode.MinWidth = 23
        Me.qFundCode.Name = "qFundCode"
        Me.qFundCode.OptionsColumn.AllowEdit = False
        Me.qFundCode.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.qFundCode.Visible = True
        Me.qFundCode.VisibleIndex = 1
        Me.qFundCode.Width = 61
        '
        'qTrnCode
        '
        Me.qTrnCode.AppearanceCell.Options.UseTextOptions = True
        Me.qTrnCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.qTrnCode.AppearanceHeader.Options.UseTextOptions = True
        Me.qTrnCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.qTrnCode.Caption = "ColType"
        Me.qTrnCode.FieldName = "qTrnCode"
        Me.qTrnCode.MinWidth = 23
        Me.qTrnCode.Name = "qTrnCode"
        Me.qTrnCode.OptionsColumn.AllowEdit = False
        Me.qTrnCode.Visible = True
        Me.qTrnCode.VisibleIndex = 2
        Me.qTrnCode.Width = 45
        '
        'qStockCode
        '
        Me.qStockCode.AppearanceCell.Options.UseTextOptions = True
        Me.qStockCode.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.qStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.qStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.qStockCode.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.qStockCode.Caption = "ColStock Code"
        Me.qStockCode.FieldName = "qStockCode"
        Me.qStockCode.MinWidth = 23
        Me.qStockCode.Name = "qStockCode"
        Me.qStockCode.OptionsColumn.AllowEdit = False
        Me.qStockCode.Visible = True
        Me.qStockCode.VisibleIndex = 3
        Me.qStockCode.Width = 68
        '
        'SettCurrency
        '
        Me.SettCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.SettCurrency.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SettCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.SettCurrency.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SettCurrency.Caption = "Settle Currency"
        Me.SettCurrency.FieldName = "SettCurrency"
        Me.SettCurrency.MinWidth = 23
        Me.SettCurrency.Name = "SettCurrency"
        Me.SettCurrency.OptionsColumn.AllowEdit = False
        Me.SettCurrency.Width = 101
        '
        'ExchgRateSF
        '
        Me.ExchgRateSF.AppearanceCell.Options.UseTextOptions = True
        Me.ExchgRateSF.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ExchgRateSF.AppearanceHeader.Options.UseTextOptions = True
        Me.ExchgRateSF.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ExchgRateSF.Caption = "ColExchg Rate"
        Me.ExchgRateSF.FieldName = "ExchgRateSF"
        Me.ExchgRateSF.MinWidth = 23
        Me.ExchgRateSF.Name = "ExchgRateSF"
        Me.ExchgRateSF.OptionsColumn.AllowEdit = False
        Me.ExchgRateSF.Visible = True
        Me.ExchgRateSF.VisibleIndex = 4
        Me.ExchgRateSF.Width = 59
        '
        'MaturityDate
        '
        Me.MaturityDate.AppearanceCell.Options.UseTextOptions = True
        Me.MaturityDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.MaturityDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MaturityDate.Caption = "ColMaturity Date"
        Me.MaturityDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.MaturityDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.MaturityDate.FieldName = "MaturityDate"
        Me.MaturityDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.MaturityDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.MaturityDate.MinWidth = 23
        Me.MaturityDate.Name = "MaturityDate"
        Me.MaturityDate.OptionsColumn.AllowEdit = False
        Me.MaturityDate.Visible = True
        Me.MaturityDate.VisibleIndex = 5
        Me.MaturityDate.Width = 68
        '
        'TradeDate
        '
        Me.TradeDate.AppearanceCell.Options.UseTextOptions = True
        Me.TradeDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.TradeDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TradeDate.Caption = "ColTrade Date"
        Me.TradeDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.TradeDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TradeDate.FieldName = "TradeDate"
        Me.TradeDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.TradeDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TradeDate.MinWidth = 23
        Me.TradeDate.Name = "TradeDate"
        Me.TradeDate.OptionsColumn.AllowEdit = False
        Me.TradeDate.Visible = True
        Me.TradeDate.VisibleIndex = 6
        Me.TradeDate.Width = 84
        '
        'AccDate
        '
        Me.AccDate.AppearanceCell.Options.UseTextOptions = True
        Me.AccDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.AccDate.AppearanceHeader.Options.UseTextOptions = True
        Me.AccDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.AccDate.Caption = "ColAcc Date"
        Me.AccDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.AccDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.AccDate.FieldName = "AccDate"
        Me.AccDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.AccDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.AccDate.MinWidth = 23
        Me.AccDate.Name = "AccDate"
        Me.AccDate.OptionsColumn.AllowEdit = False
        Me.AccDate.Visible = True
        Me.AccDate.VisibleIndex = 7
        '
        'PayDate
        '
        Me.PayDate.AppearanceCell.Options.UseTextOptions = True
        Me.PayDate.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.PayDate.AppearanceHeader.Options.UseTextOptions = True
        Me.PayDate.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.PayDate.Caption = "ColSettle Date"
        Me.PayDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.PayDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.PayDate.FieldName = "PayDate"
        Me.PayDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.PayDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.PayDate.MinWidth = 23
        Me.PayDate.Name = "PayDate"
        Me.PayDate.OptionsColumn.AllowEdit = False
        Me.PayDate.Visible = True
        Me.PayDate.VisibleIndex = 8
        Me.PayDate.Width = 65
        '
        'UnitFaceValue
        '
        Me.UnitFaceValue.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UnitFaceValue.AppearanceCell.Options.UseBackColor = True
        Me.UnitFaceValue.AppearanceCell.Options.UseTextOptions = True
        Me.UnitFaceValue.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.UnitFaceValue.AppearanceHeader.Options.UseTextOptions = True
        Me.UnitFaceValue.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.UnitFaceValue.Caption = "ColUnit Face Value"
        Me.UnitFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.UnitFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.UnitFaceValue.FieldName = "UnitFaceValue"
        Me.UnitFaceValue.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.UnitFaceValue.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.UnitFaceValue.MinWidth = 23
        Me.UnitFaceValue.Name = "UnitFaceValue"
        Me.UnitFaceValue.OptionsColumn.AllowEdit = False
        Me.UnitFaceValue.Visible = True
        Me.UnitFaceValue.VisibleIndex = 9
        Me.UnitFaceValue.Width = 96
        '
        'fTranRefPrice
        '
        Me.fTranRefPrice.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fTranRefPrice.AppearanceCell.Options.UseBackColor = True
        Me.fTranRefPrice.AppearanceCell.Options.UseTextOptions = True
        Me.fTranRefPrice.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fTranRefPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.fTranRefPrice.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.fTranRefPrice.Caption = "ColRef Price"
        Me.fTranRefPrice.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.fTranRefPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.fTranRefPrice.FieldName = "fTranRefPrice"
        Me.fTranRefPrice.GroupFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.fTranRefPrice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.fTranRefPrice.MinWidth = 23
        Me.fTranRefPrice.Name = "fTranRefPrice"
        Me.fTranRefPrice.OptionsColumn.AllowEdit = False
        Me.fTranRefPrice.Visible = True
        Me.fTranRefPrice.VisibleIndex = 10
        Me.fTranRefPrice.Width = 90
        '
        'TranPrice
        '
        Me.TranPrice.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TranPrice.AppearanceCell.Options.UseBackColor = True
        Me.TranPrice.AppearanceCell.Options.UseTextOptions = True
        Me.TranPrice.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TranPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.TranPrice.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TranPrice.Caption = "ColCost Price"
        Me.TranPrice.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.TranPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TranPrice.FieldName = "TranPrice"
        Me.TranPrice.GroupFormat.FormatString = "#,##0.0000;(#,##0.0000)"
        Me.TranPrice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TranPrice.MinWidth = 23
        Me.TranPrice.Name = "TranPrice"
        Me.TranPrice.OptionsColumn.AllowEdit = False
        Me.TranPrice.Visible = True
        Me.TranPrice.VisibleIndex = 11
        Me.TranPrice.Width = 76
        '
        'BrokerageFee
        '
        Me.BrokerageFee.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BrokerageFee.AppearanceCell.Options.UseBackColor = True
        Me.BrokerageFee.AppearanceCell.Options.UseTextOptions = True
        Me.BrokerageFee.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BrokerageFee.AppearanceHeader.Options.UseTextOptions = True
        Me.BrokerageFee.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BrokerageFee.Caption = "ColBrokerage"
        Me.BrokerageFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.BrokerageFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BrokerageFee.FieldName = "BrokerageFee"
        Me.BrokerageFee.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.BrokerageFee.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BrokerageFee.MinWidth = 23
        Me.BrokerageFee.Name = "BrokerageFee"
        Me.BrokerageFee.OptionsColumn.AllowEdit = False
        Me.BrokerageFee.Visible = True
        Me.BrokerageFee.VisibleIndex = 13
        Me.BrokerageFee.Width = 34
        '
        'ClearingFee
        '
        Me.ClearingFee.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClearingFee.AppearanceCell.Options.UseBackColor = True
        Me.ClearingFee.AppearanceCell.Options.UseTextOptions = True
        Me.ClearingFee.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ClearingFee.AppearanceHeader.Options.UseTextOptions = True
        Me.ClearingFee.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ClearingFee.Caption = "ColClearing Fee"
        Me.ClearingFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.ClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ClearingFee.FieldName = "ClearingFee"
        Me.ClearingFee.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.ClearingFee.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.ClearingFee.MinWidth = 23
        Me.ClearingFee.Name = "ClearingFee"
        Me.ClearingFee.OptionsColumn.AllowEdit = False
        Me.ClearingFee.Visible = True
        Me.ClearingFee.VisibleIndex = 14
        Me.ClearingFee.Width = 34
        '
        'StampDuty
        '
        Me.StampDuty.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StampDuty.AppearanceCell.Options.UseBackColor = True
        Me.StampDuty.AppearanceCell.Options.UseTextOptions = True
        Me.StampDuty.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.StampDuty.AppearanceHeader.Options.UseTextOptions = True
        Me.StampDuty.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.StampDuty.Caption = "ColStamp Duty"
        Me.StampDuty.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.StampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.StampDuty.FieldName = "StampDuty"
        Me.StampDuty.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.StampDuty.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.StampDuty.MinWidth = 23
        Me.StampDuty.Name = "StampDuty"
        Me.StampDuty.OptionsColumn.AllowEdit = False
        Me.StampDuty.Visible = True
        Me.StampDuty.VisibleIndex = 15
        Me.StampDuty.Width = 34
        '
        'CustodianFeeCC
        '
        Me.CustodianFeeCC.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CustodianFeeCC.AppearanceCell.Options.UseBackColor = True
        Me.CustodianFeeCC.AppearanceCell.Options.UseTextOptions = True
        Me.CustodianFeeCC.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CustodianFeeCC.AppearanceHeader.Options.UseTextOptions = True
        Me.CustodianFeeCC.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CustodianFeeCC.Caption = "ColCustodian Fee"
        Me.CustodianFeeCC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.CustodianFeeCC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CustodianFeeCC.FieldName = "CustodianFeeCC"
        Me.CustodianFeeCC.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.CustodianFeeCC.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CustodianFeeCC.MinWidth = 23
        Me.CustodianFeeCC.Name = "CustodianFeeCC"
        Me.CustodianFeeCC.OptionsColumn.AllowEdit = False
        Me.CustodianFeeCC.Visible = True
        Me.CustodianFeeCC.VisibleIndex = 16
        Me.CustodianFeeCC.Width = 135
        '
        'CostSC
        '
        Me.CostSC.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CostSC.AppearanceCell.Options.UseBackColor = True
        Me.CostSC.AppearanceCell.Options.UseTextOptions = True
        Me.CostSC.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CostSC.AppearanceHeader.Options.UseTextOptions = True
        Me.CostSC.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CostSC.Caption = "ColCost SC"
        Me.CostSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.CostSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CostSC.FieldName = "CostSC"
        Me.CostSC.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.CostSC.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.CostSC.MinWidth = 23
        Me.CostSC.Name = "CostSC"
        Me.CostSC.OptionsColumn.AllowEdit = False
        Me.CostSC.Visible = True
        Me.CostSC.VisibleIndex = 12
        Me.CostSC.Width = 66
        '
        'SCGrossProceed
        '
        Me.SCGrossProceed.AppearanceCell.BackColor = System.Drawing.Color.Silver
        Me.SCGrossProceed.AppearanceCell.Options.UseBackColor = True
        Me.SCGrossProceed.AppearanceCell.Options.UseTextOptions = True
        Me.SCGrossProceed.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SCGrossProceed.AppearanceHeader.Options.UseTextOptions = True
        Me.SCGrossProceed.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SCGrossProceed.Caption = "ColGross Proceed"
        Me.SCGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.SCGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.SCGrossProceed.FieldName = "SCGrossProceed"
        Me.SCGrossProceed.GroupFormat.FormatString = "#,##0.00;(#,##0.00)"
        Me.SCGrossProceed.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.SCGrossProceed.MinWidth = 23
        Me.SCGrossProceed.Name = "SCGrossProceed"
        Me.SCGrossProceed.OptionsColumn.AllowEdit = False
        Me.SCGrossProceed.Visible = True
        Me.SCGrossProceed.VisibleIndex = 17
        Me.SCGrossProceed.Width = 45
        '
        'SCNetProceed
        '
        Me.SCNetProceed.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SCNetProceed.AppearanceCell.Options.UseBackColor = True
        Me.SCNetProceed.AppearanceCell.Options.UseTextOptions = True
        Me.SCNetProceed.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SCNetProceed.AppearanceHeader.Options.UseTextOptions = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
