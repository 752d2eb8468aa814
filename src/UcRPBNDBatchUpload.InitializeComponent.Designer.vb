Partial Class UcRPBNDBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcRPBNDBatchUpload))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition3 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim StyleFormatCondition4 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LblTransactionLevy = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTransactionLevy = New DevExpress.XtraEditors.TextEdit()
        Me.LblSalesTax = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSalesTax = New DevExpress.XtraEditors.TextEdit()
        Me.TxtVATF = New DevExpress.XtraEditors.TextEdit()
        Me.LblVATF = New DevExpress.XtraEditors.LabelControl()
        Me.TxtOtherFee = New DevExpress.XtraEditors.TextEdit()
        Me.LblOtherFee = New DevExpress.XtraEditors.LabelControl()
        Me.TxtGSTReverseCharge = New DevExpress.XtraEditors.TextEdit()
        Me.TxtGST = New DevExpress.XtraEditors.TextEdit()
        Me.LblGST = New DevExpress.XtraEditors.LabelControl()
        Me.LblGSTReverseCharge = New DevExpress.XtraEditors.LabelControl()
        Me.CalcGross = New DevExpress.XtraEditors.CalcEdit()
        Me.GrpTradeInformation = New DevExpress.XtraEditors.GroupControl()
        Me.BtnSaveToGrid = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.BtnEntry = New DevExpress.XtraEditors.SimpleButton()
        Me.CalcNet = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcCustodianFee = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcStampDuty = New DevExpress.XtraEditors.CalcEdit()
        Me.BtnBatchUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.CalcClearingFee = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcExRate = New DevExpress.XtraEditors.CalcEdit()
        Me.CalcBrokerageFee = New DevExpress.XtraEditors.CalcEdit()
        Me.LblStampDuty = New DevExpress.XtraEditors.LabelControl()
        Me.ChkShortSell = New DevExpress.XtraEditors.CheckEdit()
        Me.LblCustodianFee = New DevExpress.XtraEditors.LabelControl()
        Me.CalcBMargin = New DevExpress.XtraEditors.CalcEdit()
        Me.LblClearingFee = New DevExpress.XtraEditors.LabelControl()
        Me.LblBMargin = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCustodian = New FendarenControls.FendarenLookUpEdit()
        Me.LblBrokerageFee = New DevExpress.XtraEditors.LabelControl()
        Me.CalcWSSettledValue = New DevExpress.XtraEditors.CalcEdit()
        Me.LblCustodian = New DevExpress.XtraEditors.LabelControl()
        Me.LblNetProceed = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTranCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblWSProfit = New DevExpress.XtraEditors.LabelControl()
        Me.DtpAccDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblExchgRate = New DevExpress.XtraEditors.LabelControl()
        Me.DtpSettDate = New DevExpress.XtraEditors.DateEdit()
        Me.CalcWSProfit = New DevExpress.XtraEditors.CalcEdit()
        Me.LblWSSettledValue = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTranID = New DevExpress.XtraEditors.TextEdit()
        Me.LblGrossProceed = New DevExpress.XtraEditors.LabelControl()
        Me.LblTranID = New DevExpress.XtraEditors.LabelControl()
        Me.ChkSkipLimit = New DevExpress.XtraEditors.CheckEdit()
        Me.DtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.TxtSettCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.LblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.CalcUnitFaceValue = New DevExpress.XtraEditors.CalcEdit()
        Me.LblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.LblSettCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblQuantity = New DevExpress.XtraEditors.LabelControl()
        Me.LblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblAccDate = New DevExpress.XtraEditors.LabelControl()
        Me.CmbBrokerCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblSettDate = New DevExpress.XtraEditors.LabelControl()
        Me.LblBrokerCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.LblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.DvpFundCode = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.GvColBrokerFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColWSSettledValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColWSProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBMargin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridViewTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColEvtTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOtherFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColVAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColVATF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSalesTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTransactionLevy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGSTRevCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCustFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSCGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMarriedDeal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCustCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettCurr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridMst = New DevExpress.XtraGrid.GridControl()
        Me.BtnUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.MandatoryValidater = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.TxtTransactionLevy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSalesTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVATF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGSTReverseCharge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcGross.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpTradeInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTradeInformation.SuspendLayout()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcNet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcCustodianFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcStampDuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcClearingFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcExRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcBrokerageFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkShortSell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcBMargin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCustodian.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWSSettledValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpSettDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpSettDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcWSProfit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTranID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSkipLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSettCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcUnitFaceValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbBrokerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.DvpFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.MandatoryValidater, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTransactionLevy
        '
        Me.LblTransactionLevy.Location = New System.Drawing.Point(1053, 128)
        Me.LblTransactionLevy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblTransactionLevy.Name = "LblTransactionLevy"
        Me.LblTransactionLevy.Size = New System.Drawing.Size(135, 19)
        Me.LblTransactionLevy.TabIndex = 115
        Me.LblTransactionLevy.Text = "LblTransactionLevy"
        '
        'TxtTransactionLevy
        '
        Me.TxtTransactionLevy.EditValue = "0.00"
        Me.TxtTransactionLevy.Enabled = False
        Me.TxtTransactionLevy.Location = New System.Drawing.Point(1228, 125)
        Me.TxtTransactionLevy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTransactionLevy.Name = "TxtTransactionLevy"
        Me.TxtTransactionLevy.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTransactionLevy.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTransactionLevy.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtTransactionLevy.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtTransactionLevy.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtTransactionLevy.Size = New System.Drawing.Size(225, 26)
        Me.TxtTransactionLevy.TabIndex = 22
        '
        'LblSalesTax
        '
        Me.LblSalesTax.Location = New System.Drawing.Point(1053, 94)
        Me.LblSalesTax.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblSalesTax.Name = "LblSalesTax"
        Me.LblSalesTax.Size = New System.Drawing.Size(83, 19)
        Me.LblSalesTax.TabIndex = 113
        Me.LblSalesTax.Text = "LblSalesTax"
        '
        'TxtSalesTax
        '
        Me.TxtSalesTax.EditValue = "0.00"
        Me.TxtSalesTax.Enabled = False
        Me.TxtSalesTax.Location = New System.Drawing.Point(1228, 89)
        Me.TxtSalesTax.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtSalesTax.Name = "TxtSalesTax"
        Me.TxtSalesTax.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtSalesTax.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSalesTax.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtSalesTax.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtSalesTax.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtSalesTax.Size = New System.Drawing.Size(225, 26)
        Me.TxtSalesTax.TabIndex = 21
        '
        'TxtVATF
        '
        Me.TxtVATF.EditValue = "0.00"
        Me.TxtVATF.Enabled = False
        Me.TxtVATF.Location = New System.Drawing.Point(1228, 55)
        Me.TxtVATF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtVATF.Name = "TxtVATF"
        Me.TxtVATF.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtVATF.Properties.Appearance.Options.UseBackColor = True
        Me.TxtVATF.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtVATF.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtVATF.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtVATF.Size = New System.Drawing.Size(225, 26)
        Me.TxtVATF.TabIndex = 20
        '
        'LblVATF
        '
        Me.LblVATF.Location = New System.Drawing.Point(1053, 58)
        Me.LblVATF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblVATF.Name = "LblVATF"
        Me.LblVATF.Size = New System.Drawing.Size(60, 19)
        Me.LblVATF.TabIndex = 111
        Me.LblVATF.Text = "LblVATF"
        '
        'TxtOtherFee
        '
        Me.TxtOtherFee.EditValue = "0.00"
        Me.TxtOtherFee.Enabled = False
        Me.TxtOtherFee.Location = New System.Drawing.Point(747, 299)
        Me.TxtOtherFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtOtherFee.Name = "TxtOtherFee"
        Me.TxtOtherFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOtherFee.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOtherFee.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtOtherFee.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtOtherFee.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtOtherFee.Size = New System.Drawing.Size(225, 26)
        Me.TxtOtherFee.TabIndex = 17
        '
        'LblOtherFee
        '
        Me.LblOtherFee.Location = New System.Drawing.Point(555, 304)
        Me.LblOtherFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblOtherFee.Name = "LblOtherFee"
        Me.LblOtherFee.Size = New System.Drawing.Size(85, 19)
        Me.LblOtherFee.TabIndex = 109
        Me.LblOtherFee.Text = "LblOtherFee"
        '
        'TxtGSTReverseCharge
        '
        Me.TxtGSTReverseCharge.EditValue = "0.00"
        Me.TxtGSTReverseCharge.Enabled = False
        Me.TxtGSTReverseCharge.Location = New System.Drawing.Point(747, 369)
        Me.TxtGSTReverseCharge.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtGSTReverseCharge.Name = "TxtGSTReverseCharge"
        Me.TxtGSTReverseCharge.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtGSTReverseCharge.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGSTReverseCharge.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtGSTReverseCharge.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtGSTReverseCharge.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtGSTReverseCharge.Size = New System.Drawing.Size(225, 26)
        Me.TxtGSTReverseCharge.TabIndex = 19
        Me.TxtGSTReverseCharge.Visible = False
        '
        'TxtGST
        '
        Me.TxtGST.EditValue = "0.00"
        Me.TxtGST.Enabled = False
        Me.TxtGST.Location = New System.Drawing.Point(747, 335)
        Me.TxtGST.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtGST.Name = "TxtGST"
        Me.TxtGST.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtGST.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGST.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtGST.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtGST.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtGST.Size = New System.Drawing.Size(225, 26)
        Me.TxtGST.TabIndex = 18
        '
        'LblGST
        '
        Me.LblGST.Location = New System.Drawing.Point(555, 340)
        Me.LblGST.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblGST.Name = "LblGST"
        Me.LblGST.Size = New System.Drawing.Size(51, 19)
        Me.LblGST.TabIndex = 105
        Me.LblGST.Text = "LblGST"
        '
        'LblGSTReverseCharge
        '
        Me.LblGSTReverseCharge.Location = New System.Drawing.Point(555, 374)
        Me.LblGSTReverseCharge.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblGSTReverseCharge.Name = "LblGSTReverseCharge"
        Me.LblGSTReverseCharge.Size = New System.Drawing.Size(156, 19)
        Me.LblGSTReverseCharge.TabIndex = 106
        Me.LblGSTReverseCharge.Text = "LblGSTReverseCharge"
        Me.LblGSTReverseCharge.Visible = False
        '
        'CalcGross
        '
        Me.CalcGross.Enabled = False
        Me.CalcGross.Location = New System.Drawing.Point(1228, 233)
        Me.CalcGross.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcGross.Name = "CalcGross"
        Me.CalcGross.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CalcGross.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcGross.Properties.Appearance.Options.UseBackColor = True
        Me.CalcGross.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcGross.Properties.DisplayFormat.FormatString = "##,##0.#0;(##,##0.#0)"
        Me.CalcGross.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcGross.Properties.ReadOnly = True
        Me.CalcGross.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem1.Text = "Gross Proceed"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Gross Proceed"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CalcGross.SuperTip = SuperToolTip1
        Me.CalcGross.TabIndex = 27
        Me.CalcGross.TabStop = False
        '
        'GrpTradeInformation
        '
        Me.GrpTradeInformation.Controls.Add(Me.LblTransactionLevy)
        Me.GrpTradeInformation.Controls.Add(Me.TxtTransactionLevy)
        Me.GrpTradeInformation.Controls.Add(Me.LblSalesTax)
        Me.GrpTradeInformation.Controls.Add(Me.TxtSalesTax)
        Me.GrpTradeInformation.Controls.Add(Me.TxtVATF)
        Me.GrpTradeInformation.Controls.Add(Me.LblVATF)
        Me.GrpTradeInformation.Controls.Add(Me.TxtOtherFee)
        Me.GrpTradeInformation.Controls.Add(Me.LblOtherFee)
        Me.GrpTradeInformation.Controls.Add(Me.TxtGSTReverseCharge)
        Me.GrpTradeInformation.Controls.Add(Me.TxtGST)
        Me.GrpTradeInformation.Controls.Add(Me.LblGST)
        Me.GrpTradeInformation.Controls.Add(Me.LblGSTReverseCharge)
        Me.GrpTradeInformation.Controls.Add(Me.BtnSaveToGrid)
        Me.GrpTradeInformation.Controls.Add(Me.TxtPrice)
        Me.GrpTradeInformation.Controls.Add(Me.BtnEntry)
        Me.GrpTradeInformation.Controls.Add(Me.CalcNet)
        Me.GrpTradeInformation.Controls.Add(Me.CalcCustodianFee)
        Me.GrpTradeInformation.Controls.Add(Me.CalcGross)
        Me.GrpTradeInformation.Controls.Add(Me.CalcStampDuty)
        Me.GrpTradeInformation.Controls.Add(Me.BtnBatchUpload)
        Me.GrpTradeInformation.Controls.Add(Me.CalcClearingFee)
        Me.GrpTradeInformation.Controls.Add(Me.CalcExRate)
        Me.GrpTradeInformation.Controls.Add(Me.CalcBrokerageFee)
        Me.GrpTradeInformation.Controls.Add(Me.LblStampDuty)
        Me.GrpTradeInformation.Controls.Add(Me.ChkShortSell)
        Me.GrpTradeInformation.Controls.Add(Me.LblCustodianFee)
        Me.GrpTradeInformation.Controls.Add(Me.CalcBMargin)
        Me.GrpTradeInformation.Controls.Add(Me.LblClearingFee)
        Me.GrpTradeInformation.Controls.Add(Me.LblBMargin)
        Me.GrpTradeInformation.Controls.Add(Me.CmbCustodian)
        Me.GrpTradeInformation.Controls.Add(Me.LblBrokerageFee)
        Me.GrpTradeInformation.Controls.Add(Me.CalcWSSettledValue)
        Me.GrpTradeInformation.Controls.Add(Me.LblCustodian)
        Me.GrpTradeInformation.Controls.Add(Me.LblNetProceed)
        Me.GrpTradeInformation.Controls.Add(Me.CmbTranCode)
        Me.GrpTradeInformation.Controls.Add(Me.LblWSProfit)
        Me.GrpTradeInformation.Controls.Add(Me.DtpAccDate)
        Me.GrpTradeInformation.Controls.Add(Me.LblExchgRate)
        Me.GrpTradeInformation.Controls.Add(Me.DtpSettDate)
        Me.GrpTradeInformation.Controls.Add(Me.CalcWSProfit)
        Me.GrpTradeInformation.Controls.Add(Me.LblWSSettledValue)
        Me.GrpTradeInformation.Controls.Add(Me.TxtTranID)
        Me.GrpTradeInformation.Controls.Add(Me.LblGrossProceed)
        Me.GrpTradeInformation.Controls.Add(Me.LblTranID)
        Me.GrpTradeInformation.Controls.Add(Me.ChkSkipLimit)
        Me.GrpTradeInformation.Controls.Add(Me.DtpTradeDate)
        Me.GrpTradeInformation.Controls.Add(Me.TxtSettCurrency)
        Me.GrpTradeInformation.Controls.Add(Me.LblTradeDate)
        Me.GrpTradeInformation.Controls.Add(Me.CalcUnitFaceValue)
        Me.GrpTradeInformation.Controls.Add(Me.LblTranType)
        Me.GrpTradeInformation.Controls.Add(Me.LblSettCurrency)
        Me.GrpTradeInformation.Controls.Add(Me.CmbFundCode)
        Me.GrpTradeInformation.Controls.Add(Me.LblQuantity)
        Me.GrpTradeInformation.Controls.Add(Me.LblPrice)
        Me.GrpTradeInformation.Controls.Add(Me.LblFundCode)
        Me.GrpTradeInformation.Controls.Add(Me.LblAccDate)
        Me.GrpTradeInformation.Controls.Add(Me.CmbBrokerCode)
        Me.GrpTradeInformation.Controls.Add(Me.LblSettDate)
        Me.GrpTradeInformation.Controls.Add(Me.LblBrokerCode)
        Me.GrpTradeInformation.Controls.Add(Me.CmbStockCode)
        Me.GrpTradeInformation.Controls.Add(Me.LblStockCode)
        Me.GrpTradeInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpTradeInformation.Location = New System.Drawing.Point(2, 2)
        Me.GrpTradeInformation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GrpTradeInformation.Name = "GrpTradeInformation"
        Me.GrpTradeInformation.Size = New System.Drawing.Size(2045, 439)
        Me.GrpTradeInformation.TabIndex = 0
        Me.GrpTradeInformation.Text = "GrpTradeInformation"
        '
        'BtnSaveToGrid
        '
        Me.BtnSaveToGrid.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnSaveToGrid.Enabled = False
        Me.BtnSaveToGrid.ImageOptions.Image = CType(resources.GetObject("BtnSaveToGrid.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSaveToGrid.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSaveToGrid.Location = New System.Drawing.Point(1228, 312)
        Me.BtnSaveToGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnSaveToGrid.Name = "BtnSaveToGrid"
        Me.BtnSaveToGrid.Size = New System.Drawing.Size(150, 82)
        Me.BtnSaveToGrid.TabIndex = 29
        Me.BtnSaveToGrid.Text = "BtnSaveToGrid"
        Me.BtnSaveToGrid.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'TxtPrice
        '
        Me.TxtPrice.EditValue = "0"
        Me.TxtPrice.Enabled = False
        Me.TxtPrice.Location = New System.Drawing.Point(747, 89)
        Me.TxtPrice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtPrice.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtPrice.Size = New System.Drawing.Size(225, 26)
        Me.TxtPrice.TabIndex = 11
        '
        'BtnEntry
        '
        Me.BtnEntry.ImageOptions.Image = CType(resources.GetObject("BtnEntry.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnEntry.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnEntry.Location = New System.Drawing.Point(111, 33)
        Me.BtnEntry.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnEntry.Name = "BtnEntry"
        Me.BtnEntry.Size = New System.Drawing.Size(150, 82)
        Me.BtnEntry.TabIndex = 0
        Me.BtnEntry.Text = "BtnEntry"
        '
        'CalcNet
        '
        Me.CalcNet.Enabled = False
        Me.CalcNet.Location = New System.Drawing.Point(1228, 270)
        Me.CalcNet.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcNet.Name = "CalcNet"
        Me.CalcNet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CalcNet.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcNet.Properties.Appearance.Options.UseBackColor = True
        Me.CalcNet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcNet.Properties.DisplayFormat.FormatString = "##,##0.#0;(##,##0.#0)"
        Me.CalcNet.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcNet.Properties.ReadOnly = True
        Me.CalcNet.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem2.Text = "Net Proceed "
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Net Proceed "
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CalcNet.SuperTip = SuperToolTip2
        Me.CalcNet.TabIndex = 28
        Me.CalcNet.TabStop = False
        '
        'CalcCustodianFee
        '
        Me.CalcCustodianFee.Enabled = False
        Me.CalcCustodianFee.Location = New System.Drawing.Point(747, 265)
        Me.CalcCustodianFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcCustodianFee.Name = "CalcCustodianFee"
        Me.CalcCustodianFee.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CalcCustodianFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcCustodianFee.Properties.Appearance.Options.UseBackColor = True
        Me.CalcCustodianFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcCustodianFee.Properties.DisplayFormat.FormatString = "##,##0.#0;(##,##0.#0)"
        Me.CalcCustodianFee.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcCustodianFee.Properties.Mask.BeepOnError = True
        Me.CalcCustodianFee.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem3.Text = "Custodian Fee"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Custodian Fee"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CalcCustodianFee.SuperTip = SuperToolTip3
        Me.CalcCustodianFee.TabIndex = 16
        '
        'CalcStampDuty
        '
        Me.CalcStampDuty.Enabled = False
        Me.CalcStampDuty.Location = New System.Drawing.Point(747, 229)
        Me.CalcStampDuty.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcStampDuty.Name = "CalcStampDuty"
        Me.CalcStampDuty.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CalcStampDuty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcStampDuty.Properties.Appearance.Options.UseBackColor = True
        Me.CalcStampDuty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcStampDuty.Properties.DisplayFormat.FormatString = "##,##0.#0;(##,##0.#0)"
        Me.CalcStampDuty.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcStampDuty.Properties.Mask.BeepOnError = True
        Me.CalcStampDuty.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem4.Text = "Stamp Duty"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Stamp Duty"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CalcStampDuty.SuperTip = SuperToolTip4
        Me.CalcStampDuty.TabIndex = 15
        '
        'BtnBatchUpload
        '
        Me.BtnBatchUpload.ImageOptions.Image = CType(resources.GetObject("BtnBatchUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnBatchUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnBatchUpload.Location = New System.Drawing.Point(269, 33)
        Me.BtnBatchUpload.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnBatchUpload.Name = "BtnBatchUpload"
        Me.BtnBatchUpload.Size = New System.Drawing.Size(150, 82)
        Me.BtnBatchUpload.TabIndex = 1
        Me.BtnBatchUpload.Text = "BtnBatchUpload"
        '
        'CalcClearingFee
        '
        Me.CalcClearingFee.Enabled = False
        Me.CalcClearingFee.Location = New System.Drawing.Point(747, 195)
        Me.CalcClearingFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcClearingFee.Name = "CalcClearingFee"
        Me.CalcClearingFee.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CalcClearingFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcClearingFee.Properties.Appearance.Options.UseBackColor = True
        Me.CalcClearingFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcClearingFee.Properties.DisplayFormat.FormatString = "##,##0.#0;(##,##0.#0)"
        Me.CalcClearingFee.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcClearingFee.Properties.Mask.BeepOnError = True
        Me.CalcClearingFee.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem5.Text = "Clearing Fee"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Clearing Fee"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CalcClearingFee.SuperTip = SuperToolTip5
        Me.CalcClearingFee.TabIndex = 14
        '
        'CalcExRate
        '
        Me.CalcExRate.Enabled = False
        Me.CalcExRate.Location = New System.Drawing.Point(747, 125)
        Me.CalcExRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcExRate.Name = "CalcExRate"
        Me.CalcExRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcExRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcExRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcExRate.Properties.DisplayFormat.FormatString = "##,##0.####0;(##,##0.####0)"
        Me.CalcExRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcExRate.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem6.Text = "Exchange Rate"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Please key in the exchange rate"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.CalcExRate.SuperTip = SuperToolTip6
        Me.CalcExRate.TabIndex = 12
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule1.ErrorText = "This value is not valid"
        ConditionValidationRule1.Value1 = 0
        Me.MandatoryValidater.SetValidationRule(Me.CalcExRate, ConditionValidationRule1)
        '
        'CalcBrokerageFee
        '
        Me.CalcBrokerageFee.Enabled = False
        Me.CalcBrokerageFee.Location = New System.Drawing.Point(747, 159)
        Me.CalcBrokerageFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcBrokerageFee.Name = "CalcBrokerageFee"
        Me.CalcBrokerageFee.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CalcBrokerageFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcBrokerageFee.Properties.Appearance.Options.UseBackColor = True
        Me.CalcBrokerageFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcBrokerageFee.Properties.DisplayFormat.FormatString = "##,##0.#0;(##,##0.#0)"
        Me.CalcBrokerageFee.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcBrokerageFee.Properties.Mask.BeepOnError = True
        Me.CalcBrokerageFee.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem7.Text = "Brokerage Fee"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Brokerage Fee"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.CalcBrokerageFee.SuperTip = SuperToolTip7
        Me.CalcBrokerageFee.TabIndex = 13
        '
        'LblStampDuty
        '
        Me.LblStampDuty.Location = New System.Drawing.Point(555, 234)
        Me.LblStampDuty.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblStampDuty.Name = "LblStampDuty"
        Me.LblStampDuty.Size = New System.Drawing.Size(99, 19)
        Me.LblStampDuty.TabIndex = 0
        Me.LblStampDuty.Text = "LblStampDuty"
        '
        'ChkShortSell
        '
        Me.ChkShortSell.EditValue = True
        Me.ChkShortSell.Enabled = False
        Me.ChkShortSell.Location = New System.Drawing.Point(1053, 329)
        Me.ChkShortSell.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ChkShortSell.Name = "ChkShortSell"
        Me.ChkShortSell.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ChkShortSell.Properties.Appearance.Options.UseBackColor = True
        Me.ChkShortSell.Properties.Caption = "ChkShortSell"
        Me.ChkShortSell.Properties.ValueChecked = False
        Me.ChkShortSell.Properties.ValueGrayed = True
        Me.ChkShortSell.Properties.ValueUnchecked = True
        Me.ChkShortSell.Size = New System.Drawing.Size(112, 25)
        Me.ChkShortSell.TabIndex = 51
        '
        'LblCustodianFee
        '
        Me.LblCustodianFee.Location = New System.Drawing.Point(555, 268)
        Me.LblCustodianFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblCustodianFee.Name = "LblCustodianFee"
        Me.LblCustodianFee.Size = New System.Drawing.Size(115, 19)
        Me.LblCustodianFee.TabIndex = 0
        Me.LblCustodianFee.Text = "LblCustodianFee"
        '
        'CalcBMargin
        '
        Me.CalcBMargin.Enabled = False
        Me.CalcBMargin.Location = New System.Drawing.Point(1786, 303)
        Me.CalcBMargin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcBMargin.Name = "CalcBMargin"
        Me.CalcBMargin.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcBMargin.Properties.Appearance.Options.UseBackColor = True
        Me.CalcBMargin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcBMargin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcBMargin.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcBMargin.Properties.MaskSettings.Set("mask", "n2")
        Me.CalcBMargin.Size = New System.Drawing.Size(225, 26)
        Me.CalcBMargin.TabIndex = 61
        '
        'LblClearingFee
        '
        Me.LblClearingFee.Location = New System.Drawing.Point(555, 198)
        Me.LblClearingFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblClearingFee.Name = "LblClearingFee"
        Me.LblClearingFee.Size = New System.Drawing.Size(103, 19)
        Me.LblClearingFee.TabIndex = 0
        Me.LblClearingFee.Text = "LblClearingFee"
        '
        'LblBMargin
        '
        Me.LblBMargin.Location = New System.Drawing.Point(1610, 304)
        Me.LblBMargin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblBMargin.Name = "LblBMargin"
        Me.LblBMargin.Size = New System.Drawing.Size(78, 19)
        Me.LblBMargin.TabIndex = 96
        Me.LblBMargin.Text = "LblBMargin"
        '
        'CmbCustodian
        '
        Me.CmbCustodian.Enabled = False
        Me.CmbCustodian.Location = New System.Drawing.Point(249, 369)
        Me.CmbCustodian.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbCustodian.Name = "CmbCustodian"
        Me.CmbCustodian.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCustodian.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions1.EnableTransparency = False
        Me.CmbCustodian.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbCustodian.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.CmbCustodian.Properties.DropDownRows = 8
        Me.CmbCustodian.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCustodian.Properties.HotTrackItems = False
        Me.CmbCustodian.Properties.NullText = ""
        Me.CmbCustodian.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCustodian.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCustodian.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCustodian.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem8.Text = "Custodian"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Please select the custodian"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.CmbCustodian.SuperTip = SuperToolTip8
        Me.CmbCustodian.TabIndex = 9
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Mandatory Field"
        ConditionValidationRule2.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.MandatoryValidater.SetValidationRule(Me.CmbCustodian, ConditionValidationRule2)
        '
        'LblBrokerageFee
        '
        Me.LblBrokerageFee.Location = New System.Drawing.Point(555, 164)
        Me.LblBrokerageFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblBrokerageFee.Name = "LblBrokerageFee"
        Me.LblBrokerageFee.Size = New System.Drawing.Size(116, 19)
        Me.LblBrokerageFee.TabIndex = 0
        Me.LblBrokerageFee.Text = "LblBrokerageFee"
        '
        'CalcWSSettledValue
        '
        Me.CalcWSSettledValue.Enabled = False
        Me.CalcWSSettledValue.Location = New System.Drawing.Point(1786, 375)
        Me.CalcWSSettledValue.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcWSSettledValue.Name = "CalcWSSettledValue"
        Me.CalcWSSettledValue.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CalcWSSettledValue.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcWSSettledValue.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSSettledValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcWSSettledValue.Properties.DisplayFormat.FormatString = "##,##0.#0;(##,##0.#0)"
        Me.CalcWSSettledValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSSettledValue.Properties.ReadOnly = True
        Me.CalcWSSettledValue.Size = New System.Drawing.Size(225, 26)
        Me.CalcWSSettledValue.TabIndex = 63
        Me.CalcWSSettledValue.TabStop = False
        '
        'LblCustodian
        '
        Me.LblCustodian.Location = New System.Drawing.Point(73, 374)
        Me.LblCustodian.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblCustodian.Name = "LblCustodian"
        Me.LblCustodian.Size = New System.Drawing.Size(91, 19)
        Me.LblCustodian.TabIndex = 84
        Me.LblCustodian.Text = "LblCustodian"
        '
        'LblNetProceed
        '
        Me.LblNetProceed.Location = New System.Drawing.Point(1053, 274)
        Me.LblNetProceed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblNetProceed.Name = "LblNetProceed"
        Me.LblNetProceed.Size = New System.Drawing.Size(101, 19)
        Me.LblNetProceed.TabIndex = 102
        Me.LblNetProceed.Text = "LblNetProceed"
        '
        'CmbTranCode
        '
        Me.CmbTranCode.EditValue = ""
        Me.CmbTranCode.Enabled = False
        Me.CmbTranCode.Location = New System.Drawing.Point(249, 125)
        Me.CmbTranCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbTranCode.Name = "CmbTranCode"
        Me.CmbTranCode.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CmbTranCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTranCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CmbTranCode.Properties.Items.AddRange(New Object() {"", "Purchase", "Sale"})
        Me.CmbTranCode.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem9.Text = "Transaction Type"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Please select the transaction type"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.CmbTranCode.SuperTip = SuperToolTip9
        Me.CmbTranCode.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Mandatory Field"
        ConditionValidationRule3.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        ConditionValidationRule3.Value1 = ""
        Me.MandatoryValidater.SetValidationRule(Me.CmbTranCode, ConditionValidationRule3)
        '
        'LblWSProfit
        '
        Me.LblWSProfit.Location = New System.Drawing.Point(1610, 340)
        Me.LblWSProfit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblWSProfit.Name = "LblWSProfit"
        Me.LblWSProfit.Size = New System.Drawing.Size(82, 19)
        Me.LblWSProfit.TabIndex = 97
        Me.LblWSProfit.Text = "LblWSProfit"
        '
        'DtpAccDate
        '
        Me.DtpAccDate.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.DtpAccDate.Enabled = False
        Me.DtpAccDate.Location = New System.Drawing.Point(249, 299)
        Me.DtpAccDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DtpAccDate.Name = "DtpAccDate"
        Me.DtpAccDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DtpAccDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtpAccDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtpAccDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.DtpAccDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtpAccDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.DtpAccDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DtpAccDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.DtpAccDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DtpAccDate.Properties.MaskSettings.Set("mask", "dd-MMM-yyyy")
        Me.DtpAccDate.Size = New System.Drawing.Size(161, 26)
        ToolTipTitleItem10.Text = "Accounting Date"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Accounting Date"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.DtpAccDate.SuperTip = SuperToolTip10
        Me.DtpAccDate.TabIndex = 7
        Me.DtpAccDate.ToolTip = "Accounting Date"
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "Mandatory Field"
        ConditionValidationRule4.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.MandatoryValidater.SetValidationRule(Me.DtpAccDate, ConditionValidationRule4)
        '
        'LblExchgRate
        '
        Me.LblExchgRate.Location = New System.Drawing.Point(555, 128)
        Me.LblExchgRate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblExchgRate.Name = "LblExchgRate"
        Me.LblExchgRate.Size = New System.Drawing.Size(94, 19)
        Me.LblExchgRate.TabIndex = 103
        Me.LblExchgRate.Text = "LblExchgRate"
        '
        'DtpSettDate
        '
        Me.DtpSettDate.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.DtpSettDate.Enabled = False
        Me.DtpSettDate.Location = New System.Drawing.Point(249, 265)
        Me.DtpSettDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DtpSettDate.Name = "DtpSettDate"
        Me.DtpSettDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DtpSettDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtpSettDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtpSettDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.DtpSettDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtpSettDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.DtpSettDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DtpSettDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.DtpSettDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DtpSettDate.Properties.Mask.BeepOnError = True
        Me.DtpSettDate.Properties.MaskSettings.Set("mask", "dd-MMM-yyyy")
        Me.DtpSettDate.Size = New System.Drawing.Size(161, 26)
        ToolTipTitleItem11.Text = "Settlement Date"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Settlement Date"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.DtpSettDate.SuperTip = SuperToolTip11
        Me.DtpSettDate.TabIndex = 6
        Me.DtpSettDate.ToolTip = "Settlement Date"
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "Mandatory Field"
        ConditionValidationRule5.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.MandatoryValidater.SetValidationRule(Me.DtpSettDate, ConditionValidationRule5)
        '
        'CalcWSProfit
        '
        Me.CalcWSProfit.Enabled = False
        Me.CalcWSProfit.Location = New System.Drawing.Point(1786, 340)
        Me.CalcWSProfit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcWSProfit.Name = "CalcWSProfit"
        Me.CalcWSProfit.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcWSProfit.Properties.Appearance.Options.UseBackColor = True
        Me.CalcWSProfit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcWSProfit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcWSProfit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcWSProfit.Properties.MaskSettings.Set("mask", "n8")
        Me.CalcWSProfit.Size = New System.Drawing.Size(225, 26)
        Me.CalcWSProfit.TabIndex = 62
        '
        'LblWSSettledValue
        '
        Me.LblWSSettledValue.Location = New System.Drawing.Point(1610, 376)
        Me.LblWSSettledValue.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblWSSettledValue.Name = "LblWSSettledValue"
        Me.LblWSSettledValue.Size = New System.Drawing.Size(131, 19)
        Me.LblWSSettledValue.TabIndex = 98
        Me.LblWSSettledValue.Text = "LblWSSettledValue"
        '
        'TxtTranID
        '
        Me.TxtTranID.Enabled = False
        Me.TxtTranID.Location = New System.Drawing.Point(1228, 159)
        Me.TxtTranID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTranID.Name = "TxtTranID"
        Me.TxtTranID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtTranID.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTranID.Properties.ReadOnly = True
        Me.TxtTranID.Size = New System.Drawing.Size(150, 26)
        ToolTipTitleItem12.Text = "Transaction ID"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Transaction ID"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.TxtTranID.SuperTip = SuperToolTip12
        Me.TxtTranID.TabIndex = 23
        '
        'LblGrossProceed
        '
        Me.LblGrossProceed.Location = New System.Drawing.Point(1053, 236)
        Me.LblGrossProceed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblGrossProceed.Name = "LblGrossProceed"
        Me.LblGrossProceed.Size = New System.Drawing.Size(117, 19)
        Me.LblGrossProceed.TabIndex = 104
        Me.LblGrossProceed.Text = "LblGrossProceed"
        '
        'LblTranID
        '
        Me.LblTranID.Location = New System.Drawing.Point(1053, 164)
        Me.LblTranID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblTranID.Name = "LblTranID"
        Me.LblTranID.Size = New System.Drawing.Size(71, 19)
        Me.LblTranID.TabIndex = 0
        Me.LblTranID.Text = "LblTranID"
        '
        'ChkSkipLimit
        '
        Me.ChkSkipLimit.EditValue = True
        Me.ChkSkipLimit.Enabled = False
        Me.ChkSkipLimit.Location = New System.Drawing.Point(1053, 366)
        Me.ChkSkipLimit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ChkSkipLimit.Name = "ChkSkipLimit"
        Me.ChkSkipLimit.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ChkSkipLimit.Properties.Appearance.Options.UseBackColor = True
        Me.ChkSkipLimit.Properties.Caption = "ChkSkipLimit"
        Me.ChkSkipLimit.Properties.ValueChecked = False
        Me.ChkSkipLimit.Properties.ValueGrayed = True
        Me.ChkSkipLimit.Properties.ValueUnchecked = True
        Me.ChkSkipLimit.Size = New System.Drawing.Size(141, 25)
        Me.ChkSkipLimit.TabIndex = 54
        Me.ChkSkipLimit.Visible = False
        '
        'DtpTradeDate
        '
        Me.DtpTradeDate.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.DtpTradeDate.Enabled = False
        Me.DtpTradeDate.Location = New System.Drawing.Point(249, 229)
        Me.DtpTradeDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DtpTradeDate.Name = "DtpTradeDate"
        Me.DtpTradeDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.DtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DtpTradeDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.DtpTradeDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DtpTradeDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.DtpTradeDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.DtpTradeDate.Properties.Mask.BeepOnError = True
        Me.DtpTradeDate.Properties.MaskSettings.Set("mask", "dd-MMM-yyyy")
        Me.DtpTradeDate.Size = New System.Drawing.Size(161, 26)
        ToolTipTitleItem13.Text = "Trade Date"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Please select the Trade Date"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.DtpTradeDate.SuperTip = SuperToolTip13
        Me.DtpTradeDate.TabIndex = 5
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "Mandatory Field"
        ConditionValidationRule6.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.MandatoryValidater.SetValidationRule(Me.DtpTradeDate, ConditionValidationRule6)
        '
        'TxtSettCurrency
        '
        Me.TxtSettCurrency.Enabled = False
        Me.TxtSettCurrency.Location = New System.Drawing.Point(1228, 196)
        Me.TxtSettCurrency.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtSettCurrency.Name = "TxtSettCurrency"
        Me.TxtSettCurrency.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtSettCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.TxtSettCurrency.Properties.ReadOnly = True
        Me.TxtSettCurrency.Size = New System.Drawing.Size(75, 26)
        ToolTipTitleItem14.Text = "Settlement Currency"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Settlement Currency"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.TxtSettCurrency.SuperTip = SuperToolTip14
        Me.TxtSettCurrency.TabIndex = 26
        Me.TxtSettCurrency.TabStop = False
        '
        'LblTradeDate
        '
        Me.LblTradeDate.Appearance.Image = CType(resources.GetObject("LblTradeDate.Appearance.Image"), System.Drawing.Image)
        Me.LblTradeDate.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTradeDate.Appearance.Options.UseImage = True
        Me.LblTradeDate.Appearance.Options.UseImageAlign = True
        Me.LblTradeDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTradeDate.Location = New System.Drawing.Point(73, 229)
        Me.LblTradeDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblTradeDate.Name = "LblTradeDate"
        Me.LblTradeDate.Size = New System.Drawing.Size(166, 27)
        Me.LblTradeDate.TabIndex = 0
        Me.LblTradeDate.Text = "LblTradeDate"
        '
        'CalcUnitFaceValue
        '
        Me.CalcUnitFaceValue.Enabled = False
        Me.CalcUnitFaceValue.Location = New System.Drawing.Point(747, 55)
        Me.CalcUnitFaceValue.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CalcUnitFaceValue.Name = "CalcUnitFaceValue"
        Me.CalcUnitFaceValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcUnitFaceValue.Properties.Appearance.Options.UseBackColor = True
        Me.CalcUnitFaceValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.CalcUnitFaceValue.Properties.DisplayFormat.FormatString = "##,###,##0;(##,###,##0)"
        Me.CalcUnitFaceValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CalcUnitFaceValue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcUnitFaceValue.Properties.MaskSettings.Set("mask", "n4")
        Me.CalcUnitFaceValue.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem15.Text = "Quantity"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Please key in the quantity"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.CalcUnitFaceValue.SuperTip = SuperToolTip15
        Me.CalcUnitFaceValue.TabIndex = 10
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule7.ErrorText = "This value is not valid"
        ConditionValidationRule7.Value1 = 0
        Me.MandatoryValidater.SetValidationRule(Me.CalcUnitFaceValue, ConditionValidationRule7)
        '
        'LblTranType
        '
        Me.LblTranType.Appearance.Image = CType(resources.GetObject("LblTranType.Appearance.Image"), System.Drawing.Image)
        Me.LblTranType.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTranType.Appearance.Options.UseImage = True
        Me.LblTranType.Appearance.Options.UseImageAlign = True
        Me.LblTranType.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTranType.Location = New System.Drawing.Point(73, 121)
        Me.LblTranType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblTranType.Name = "LblTranType"
        Me.LblTranType.Size = New System.Drawing.Size(166, 32)
        Me.LblTranType.TabIndex = 0
        Me.LblTranType.Text = "LblTranType"
        '
        'LblSettCurrency
        '
        Me.LblSettCurrency.Location = New System.Drawing.Point(1053, 201)
        Me.LblSettCurrency.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblSettCurrency.Name = "LblSettCurrency"
        Me.LblSettCurrency.Size = New System.Drawing.Size(111, 19)
        Me.LblSettCurrency.TabIndex = 0
        Me.LblSettCurrency.Text = "LblSettCurrency"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Enabled = False
        Me.CmbFundCode.Location = New System.Drawing.Point(249, 159)
        Me.CmbFundCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions2.EnableTransparency = False
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbFundCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...", 26, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem16.Text = "Fund Code"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Please select the fund code"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.CmbFundCode.SuperTip = SuperToolTip16
        Me.CmbFundCode.TabIndex = 3
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "Mandatory Field"
        ConditionValidationRule8.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.MandatoryValidater.SetValidationRule(Me.CmbFundCode, ConditionValidationRule8)
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.DvpFundCode.SetValidationRule(Me.CmbFundCode, ConditionValidationRule9)
        '
        'LblQuantity
        '
        Me.LblQuantity.Location = New System.Drawing.Point(555, 58)
        Me.LblQuantity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblQuantity.Name = "LblQuantity"
        Me.LblQuantity.Size = New System.Drawing.Size(81, 19)
        Me.LblQuantity.TabIndex = 0
        Me.LblQuantity.Text = "LblQuantity"
        '
        'LblPrice
        '
        Me.LblPrice.Location = New System.Drawing.Point(555, 94)
        Me.LblPrice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblPrice.Name = "LblPrice"
        Me.LblPrice.Size = New System.Drawing.Size(55, 19)
        Me.LblPrice.TabIndex = 0
        Me.LblPrice.Text = "LblPrice"
        '
        'LblFundCode
        '
        Me.LblFundCode.Appearance.Image = CType(resources.GetObject("LblFundCode.Appearance.Image"), System.Drawing.Image)
        Me.LblFundCode.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblFundCode.Appearance.Options.UseImage = True
        Me.LblFundCode.Appearance.Options.UseImageAlign = True
        Me.LblFundCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblFundCode.Location = New System.Drawing.Point(73, 163)
        Me.LblFundCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblFundCode.Name = "LblFundCode"
        Me.LblFundCode.Size = New System.Drawing.Size(166, 21)
        Me.LblFundCode.TabIndex = 0
        Me.LblFundCode.Text = "LblFundCode"
        '
        'LblAccDate
        '
        Me.LblAccDate.Location = New System.Drawing.Point(73, 304)
        Me.LblAccDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblAccDate.Name = "LblAccDate"
        Me.LblAccDate.Size = New System.Drawing.Size(78, 19)
        Me.LblAccDate.TabIndex = 0
        Me.LblAccDate.Text = "LblAccDate"
        '
        'CmbBrokerCode
        '
        Me.CmbBrokerCode.Enabled = False
        Me.CmbBrokerCode.Location = New System.Drawing.Point(249, 335)
        Me.CmbBrokerCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbBrokerCode.Name = "CmbBrokerCode"
        Me.CmbBrokerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBrokerCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions3.EnableTransparency = False
        Me.CmbBrokerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbBrokerCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.CmbBrokerCode.Properties.DropDownRows = 8
        Me.CmbBrokerCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBrokerCode.Properties.HotTrackItems = False
        Me.CmbBrokerCode.Properties.NullText = ""
        Me.CmbBrokerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBrokerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBrokerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBrokerCode.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem17.Text = "Broker Code"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Please select the broker code"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.CmbBrokerCode.SuperTip = SuperToolTip17
        Me.CmbBrokerCode.TabIndex = 8
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "Mandatory Field"
        ConditionValidationRule10.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.MandatoryValidater.SetValidationRule(Me.CmbBrokerCode, ConditionValidationRule10)
        '
        'LblSettDate
        '
        Me.LblSettDate.Location = New System.Drawing.Point(73, 268)
        Me.LblSettDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblSettDate.Name = "LblSettDate"
        Me.LblSettDate.Size = New System.Drawing.Size(80, 19)
        Me.LblSettDate.TabIndex = 0
        Me.LblSettDate.Text = "LblSettDate"
        '
        'LblBrokerCode
        '
        Me.LblBrokerCode.Location = New System.Drawing.Point(73, 340)
        Me.LblBrokerCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblBrokerCode.Name = "LblBrokerCode"
        Me.LblBrokerCode.Size = New System.Drawing.Size(103, 19)
        Me.LblBrokerCode.TabIndex = 0
        Me.LblBrokerCode.Text = "LblBrokerCode"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Enabled = False
        Me.CmbStockCode.Location = New System.Drawing.Point(249, 195)
        Me.CmbStockCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions4.EnableTransparency = False
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "...", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbStockCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 225, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem18.Text = "Stock Code"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Please select the stock code"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.CmbStockCode.SuperTip = SuperToolTip18
        Me.CmbStockCode.TabIndex = 4
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "Mandatory Field"
        ConditionValidationRule11.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        Me.MandatoryValidater.SetValidationRule(Me.CmbStockCode, ConditionValidationRule11)
        '
        'LblStockCode
        '
        Me.LblStockCode.Appearance.Image = CType(resources.GetObject("LblStockCode.Appearance.Image"), System.Drawing.Image)
        Me.LblStockCode.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblStockCode.Appearance.Options.UseImage = True
        Me.LblStockCode.Appearance.Options.UseImageAlign = True
        Me.LblStockCode.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblStockCode.Location = New System.Drawing.Point(73, 198)
        Me.LblStockCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(166, 19)
        Me.LblStockCode.TabIndex = 0
        Me.LblStockCode.Text = "LblStockCode"
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.GrpTradeInformation)
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(2049, 443)
        Me.PnTop.TabIndex = 100
        '
        'DvpFundCode
        '
        Me.DvpFundCode.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'GvColBrokerFee
        '
        Me.GvColBrokerFee.Caption = "GvColBrokerFee"
        Me.GvColBrokerFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvColBrokerFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColBrokerFee.FieldName = "BrokerageFee"
        Me.GvColBrokerFee.MinWidth = 30
        Me.GvColBrokerFee.Name = "GvColBrokerFee"
        Me.GvColBrokerFee.OptionsColumn.AllowEdit = False
        Me.GvColBrokerFee.Visible = True
        Me.GvColBrokerFee.VisibleIndex = 11
        Me.GvColBrokerFee.Width = 112
        '
        'GvColWSSettledValue
        '
        Me.GvColWSSettledValue.Caption = "GvColWSSettledValue"
        Me.GvColWSSettledValue.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);-"
        Me.GvColWSSettledValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColWSSettledValue.FieldName = "WSSettledValue"
        Me.GvColWSSettledValue.MinWidth = 30
        Me.GvColWSSettledValue.Name = "GvColWSSettledValue"
        Me.GvColWSSettledValue.Visible = True
        Me.GvColWSSettledValue.VisibleIndex = 9
        Me.GvColWSSettledValue.Width = 112
        '
        'GvColWSProfit
        '
        Me.GvColWSProfit.Caption = "GvColWSProfit"
        Me.GvColWSProfit.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);-"
        Me.GvColWSProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColWSProfit.FieldName = "WSProfit"
        Me.GvColWSProfit.MinWidth = 30
        Me.GvColWSProfit.Name = "GvColWSProfit"
        Me.GvColWSProfit.Visible = True
        Me.GvColWSProfit.VisibleIndex = 8
        Me.GvColWSProfit.Width = 112
        '
        'GvColBMargin
        '
        Me.GvColBMargin.Caption = "GvColBMargin"
        Me.GvColBMargin.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvColBMargin.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColBMargin.FieldName = "WSPrice"
        Me.GvColBMargin.MinWidth = 30
        Me.GvColBMargin.Name = "GvColBMargin"
        Me.GvColBMargin.Visible = True
        Me.GvColBMargin.VisibleIndex = 7
        Me.GvColBMargin.Width = 112
        '
        'GvColTranPrice
        '
        Me.GvColTranPrice.Caption = "GvColTranPrice"
        Me.GvColTranPrice.DisplayFormat.FormatString = "#,##0.0000;(#,##0.0000);-"
        Me.GvColTranPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColTranPrice.FieldName = "TranPrice"
        Me.GvColTranPrice.MinWidth = 30
        Me.GvColTranPrice.Name = "GvColTranPrice"
        Me.GvColTranPrice.OptionsColumn.AllowEdit = False
        Me.GvColTranPrice.Visible = True
        Me.GvColTranPrice.VisibleIndex = 6
        Me.GvColTranPrice.Width = 112
        '
        'GvColUFV
        '
        Me.GvColUFV.Caption = "GvColUFV"
        Me.GvColUFV.DisplayFormat.FormatString = "n"
        Me.GvColUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUFV.FieldName = "UnitFaceValue"
        Me.GvColUFV.MinWidth = 30
        Me.GvColUFV.Name = "GvColUFV"
        Me.GvColUFV.OptionsColumn.AllowEdit = False
        Me.GvColUFV.Visible = True
        Me.GvColUFV.VisibleIndex = 5
        Me.GvColUFV.Width = 112
        '
        'GvColTranCode
        '
        Me.GvColTranCode.Caption = "GvColTranCode"
        Me.GvColTranCode.FieldName = "qTrnCode"
        Me.GvColTranCode.MinWidth = 30
        Me.GvColTranCode.Name = "GvColTranCode"
        Me.GvColTranCode.OptionsColumn.AllowEdit = False
        Me.GvColTranCode.Visible = True
        Me.GvColTranCode.VisibleIndex = 4
        Me.GvColTranCode.Width = 112
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "GvColStockCode"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.MinWidth = 30
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.OptionsColumn.AllowEdit = False
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 3
        Me.GvColStockCode.Width = 112
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.MinWidth = 30
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.OptionsColumn.AllowEdit = False
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 2
        Me.GvColFundCode.Width = 112
        '
        'GridViewTran
        '
        Me.GridViewTran.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewTran.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColDelete, Me.GvColFundCode, Me.GvColStockCode, Me.GvColEvtTrxID, Me.GvColTranCode, Me.GvColUFV, Me.GvColTranPrice, Me.GvColBMargin, Me.GvColWSProfit, Me.GvColWSSettledValue, Me.GvColExchgRate, Me.GvColBrokerFee, Me.GvColClearingFee, Me.GvColStampDuty, Me.GvColOtherFee, Me.GvColVAT, Me.GvColVATF, Me.GvColSalesTax, Me.GvColTransactionLevy, Me.GvColGSTRevCharge, Me.GvColCustFee, Me.GvColSCGrossProceed, Me.GvColSCNetProceed, Me.GvColMarriedDeal, Me.GvColCustCode, Me.GvColCPCode, Me.GvColSettCurr, Me.GvColTradeDate, Me.GvColPayDate, Me.GvColAccDate, Me.GvColStatus})
        Me.GridViewTran.DetailHeight = 512
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(202, Byte), Integer))
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.GvColEvtTrxID
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = ""
        StyleFormatCondition2.Appearance.BackColor = System.Drawing.Color.LightCoral
        StyleFormatCondition2.Appearance.Options.UseBackColor = True
        StyleFormatCondition2.ApplyToRow = True
        StyleFormatCondition2.Column = Me.GvColDelete
        StyleFormatCondition2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition2.Value1 = 1
        StyleFormatCondition3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(174, Byte), Integer))
        StyleFormatCondition3.Appearance.Options.UseBackColor = True
        StyleFormatCondition3.ApplyToRow = True
        StyleFormatCondition3.Column = Me.GvColDelete
        StyleFormatCondition3.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition3.Value1 = "2"
        StyleFormatCondition4.Appearance.BackColor = System.Drawing.Color.LightGreen
        StyleFormatCondition4.Appearance.Options.UseBackColor = True
        StyleFormatCondition4.ApplyToRow = True
        StyleFormatCondition4.Column = Me.GvColStatus
        StyleFormatCondition4.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition4.Value1 = "Uploaded"
        Me.GridViewTran.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1, StyleFormatCondition2, StyleFormatCondition3, StyleFormatCondition4})
        Me.GridViewTran.GridControl = Me.GridMst
        Me.GridViewTran.Name = "GridViewTran"
        Me.GridViewTran.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewTran.OptionsCustomization.AllowGroup = False
        Me.GridViewTran.OptionsCustomization.AllowSort = False
        Me.GridViewTran.OptionsMenu.EnableColumnMenu = False
        Me.GridViewTran.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewTran.OptionsView.ColumnAutoWidth = False
        Me.GridViewTran.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridViewTran.OptionsView.ShowGroupPanel = False
        '
        'GvColDelete
        '
        Me.GvColDelete.Caption = "GvColDelete"
        Me.GvColDelete.FieldName = "Delete"
        Me.GvColDelete.MinWidth = 30
        Me.GvColDelete.Name = "GvColDelete"
        Me.GvColDelete.ToolTip = "Check to delete this transaction"
        Me.GvColDelete.Width = 112
        '
        'GvColEvtTrxID
        '
        Me.GvColEvtTrxID.Caption = "GvColEvtTrxID"
        Me.GvColEvtTrxID.FieldName = "qEventTrxID"
        Me.GvColEvtTrxID.MinWidth = 30
        Me.GvColEvtTrxID.Name = "GvColEvtTrxID"
        Me.GvColEvtTrxID.OptionsColumn.AllowEdit = False
        Me.GvColEvtTrxID.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColEvtTrxID.Visible = True
        Me.GvColEvtTrxID.VisibleIndex = 1
        Me.GvColEvtTrxID.Width = 112
        '
        'GvColExchgRate
        '
        Me.GvColExchgRate.Caption = "GvColExchgRate"
        Me.GvColExchgRate.DisplayFormat.FormatString = "#,##0.00000;(#,##0.00000);-"
        Me.GvColExchgRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColExchgRate.FieldName = "ExchgRateSF"
        Me.GvColExchgRate.MinWidth = 30
        Me.GvColExchgRate.Name = "GvColExchgRate"
        Me.GvColExchgRate.OptionsColumn.AllowEdit = False
        Me.GvColExchgRate.Visible = True
        Me.GvColExchgRate.VisibleIndex = 22
        Me.GvColExchgRate.Width = 112
        '
        'GvColClearingFee
        '
        Me.GvColClearingFee.Caption = "GvColClearingFee"
        Me.GvColClearingFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvColClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColClearingFee.FieldName = "ClearingFee"
        Me.GvColClearingFee.MinWidth = 30
        Me.GvColClearingFee.Name = "GvColClearingFee"
        Me.GvColClearingFee.OptionsColumn.AllowEdit = False
        Me.GvColClearingFee.Visible = True
        Me.GvColClearingFee.VisibleIndex = 12
        Me.GvColClearingFee.Width = 112
        '
        'GvColStampDuty
        '
        Me.GvColStampDuty.Caption = "GvColStampDuty"
        Me.GvColStampDuty.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvColStampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColStampDuty.FieldName = "StampDuty"
        Me.GvColStampDuty.MinWidth = 30
        Me.GvColStampDuty.Name = "GvColStampDuty"
        Me.GvColStampDuty.OptionsColumn.AllowEdit = False
        Me.GvColStampDuty.Visible = True
        Me.GvColStampDuty.VisibleIndex = 13
        Me.GvColStampDuty.Width = 112
        '
        'GvColOtherFee
        '
        Me.GvColOtherFee.Caption = "GvColOtherFee"
        Me.GvColOtherFee.FieldName = "OtherFee"
        Me.GvColOtherFee.MinWidth = 30
        Me.GvColOtherFee.Name = "GvColOtherFee"
        Me.GvColOtherFee.OptionsColumn.AllowEdit = False
        Me.GvColOtherFee.Visible = True
        Me.GvColOtherFee.VisibleIndex = 14
        Me.GvColOtherFee.Width = 112
        '
        'GvColVAT
        '
        Me.GvColVAT.Caption = "GvColVAT"
        Me.GvColVAT.FieldName = "VAT"
        Me.GvColVAT.MinWidth = 30
        Me.GvColVAT.Name = "GvColVAT"
        Me.GvColVAT.OptionsColumn.AllowEdit = False
        Me.GvColVAT.Visible = True
        Me.GvColVAT.VisibleIndex = 15
        Me.GvColVAT.Width = 112
        '
        'GvColVATF
        '
        Me.GvColVATF.Caption = "GvColVATF"
        Me.GvColVATF.FieldName = "VATF"
        Me.GvColVATF.MinWidth = 30
        Me.GvColVATF.Name = "GvColVATF"
        Me.GvColVATF.OptionsColumn.AllowEdit = False
        Me.GvColVATF.Visible = True
        Me.GvColVATF.VisibleIndex = 16
        Me.GvColVATF.Width = 112
        '
        'GvColSalesTax
        '
        Me.GvColSalesTax.Caption = "GvColSalesTax"
        Me.GvColSalesTax.FieldName = "SalesTax"
        Me.GvColSalesTax.MinWidth = 30
        Me.GvColSalesTax.Name = "GvColSalesTax"
        Me.GvColSalesTax.OptionsColumn.AllowEdit = False
        Me.GvColSalesTax.Visible = True
        Me.GvColSalesTax.VisibleIndex = 17
        Me.GvColSalesTax.Width = 112
        '
        'GvColTransactionLevy
        '
        Me.GvColTransactionLevy.Caption = "GvColTransactionLevy"
        Me.GvColTransactionLevy.FieldName = "TransactionLevy"
        Me.GvColTransactionLevy.MinWidth = 30
        Me.GvColTransactionLevy.Name = "GvColTransactionLevy"
        Me.GvColTransactionLevy.OptionsColumn.AllowEdit = False
        Me.GvColTransactionLevy.Visible = True
        Me.GvColTransactionLevy.VisibleIndex = 18
        Me.GvColTransactionLevy.Width = 112
        '
        'GvColGSTRevCharge
        '
        Me.GvColGSTRevCharge.Caption = "GvColGSTRevCharge"
        Me.GvColGSTRevCharge.FieldName = "GSTRevCharge"
        Me.GvColGSTRevCharge.MinWidth = 30
        Me.GvColGSTRevCharge.Name = "GvColGSTRevCharge"
        Me.GvColGSTRevCharge.OptionsColumn.AllowEdit = False
        Me.GvColGSTRevCharge.Visible = True
        Me.GvColGSTRevCharge.VisibleIndex = 19
        Me.GvColGSTRevCharge.Width = 112
        '
        'GvColCustFee
        '
        Me.GvColCustFee.Caption = "GvColCustFee"
        Me.GvColCustFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvColCustFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColCustFee.FieldName = "CustodianFeeCC"
        Me.GvColCustFee.MinWidth = 30
        Me.GvColCustFee.Name = "GvColCustFee"
        Me.GvColCustFee.OptionsColumn.AllowEdit = False
        Me.GvColCustFee.Visible = True
        Me.GvColCustFee.VisibleIndex = 20
        Me.GvColCustFee.Width = 112
        '
        'GvColSCGrossProceed
        '
        Me.GvColSCGrossProceed.Caption = "GvColSCGrossProceed"
        Me.GvColSCGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvColSCGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColSCGrossProceed.FieldName = "SCGrossProceed"
        Me.GvColSCGrossProceed.MinWidth = 30
        Me.GvColSCGrossProceed.Name = "GvColSCGrossProceed"
        Me.GvColSCGrossProceed.OptionsColumn.AllowEdit = False
        Me.GvColSCGrossProceed.Visible = True
        Me.GvColSCGrossProceed.VisibleIndex = 10
        Me.GvColSCGrossProceed.Width = 112
        '
        'GvColSCNetProceed
        '
        Me.GvColSCNetProceed.Caption = "GvColSCNetProceed"
        Me.GvColSCNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvColSCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvColSCNetProceed.FieldName = "SCNetProceed"
        Me.GvColSCNetProceed.MinWidth = 30
        Me.GvColSCNetProceed.Name = "GvColSCNetProceed"
        Me.GvColSCNetProceed.OptionsColumn.AllowEdit = False
        Me.GvColSCNetProceed.Visible = True
        Me.GvColSCNetProceed.VisibleIndex = 21
        Me.GvColSCNetProceed.Width = 112
        '
        'GvColMarriedDeal
        '
        Me.GvColMarriedDeal.Caption = "GvColMarriedDeal"
        Me.GvColMarriedDeal.FieldName = "MarriedDeal"
        Me.GvColMarriedDeal.MinWidth = 30
        Me.GvColMarriedDeal.Name = "GvColMarriedDeal"
        Me.GvColMarriedDeal.OptionsColumn.AllowEdit = False
        Me.GvColMarriedDeal.Visible = True
        Me.GvColMarriedDeal.VisibleIndex = 24
        Me.GvColMarriedDeal.Width = 112
        '
        'GvColCustCode
        '
        Me.GvColCustCode.Caption = "GvColCustCode"
        Me.GvColCustCode.FieldName = "CustodianCode"
        Me.GvColCustCode.MinWidth = 30
        Me.GvColCustCode.Name = "GvColCustCode"
        Me.GvColCustCode.OptionsColumn.AllowEdit = False
        Me.GvColCustCode.Visible = True
        Me.GvColCustCode.VisibleIndex = 23
        Me.GvColCustCode.Width = 112
        '
        'GvColCPCode
        '
        Me.GvColCPCode.Caption = "GvColCPCode"
        Me.GvColCPCode.FieldName = "qCPCode"
        Me.GvColCPCode.MinWidth = 30
        Me.GvColCPCode.Name = "GvColCPCode"
        Me.GvColCPCode.OptionsColumn.AllowEdit = False
        Me.GvColCPCode.Visible = True
        Me.GvColCPCode.VisibleIndex = 25
        Me.GvColCPCode.Width = 112
        '
        'GvColSettCurr
        '
        Me.GvColSettCurr.Caption = "GvColSettCurr"
        Me.GvColSettCurr.FieldName = "SettCurrency"
        Me.GvColSettCurr.MinWidth = 30
        Me.GvColSettCurr.Name = "GvColSettCurr"
        Me.GvColSettCurr.OptionsColumn.AllowEdit = False
        Me.GvColSettCurr.Visible = True
        Me.GvColSettCurr.VisibleIndex = 26
        Me.GvColSettCurr.Width = 112
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "GvColTradeDate"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.MinWidth = 30
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.OptionsColumn.AllowEdit = False
        Me.GvColTradeDate.Visible = True
        Me.GvColTradeDate.VisibleIndex = 27
        Me.GvColTradeDate.Width = 112
        '
        'GvColPayDate
        '
        Me.GvColPayDate.Caption = "GvColPayDate"
        Me.GvColPayDate.FieldName = "PayDate"
        Me.GvColPayDate.MinWidth = 30
        Me.GvColPayDate.Name = "GvColPayDate"
        Me.GvColPayDate.OptionsColumn.AllowEdit = False
        Me.GvColPayDate.Visible = True
        Me.GvColPayDate.VisibleIndex = 28
        Me.GvColPayDate.Width = 112
        '
        'GvColAccDate
        '
        Me.GvColAccDate.Caption = "GvColAccDate"
        Me.GvColAccDate.FieldName = "AccDate"
        Me.GvColAccDate.MinWidth = 30
        Me.GvColAccDate.Name = "GvColAccDate"
        Me.GvColAccDate.OptionsColumn.AllowEdit = False
        Me.GvColAccDate.Visible = True
        Me.GvColAccDate.VisibleIndex = 29
        Me.GvColAccDate.Width = 112
        '
        'GvColStatus
        '
        Me.GvColStatus.Caption = "GvColStatus"
        Me.GvColStatus.FieldName = "Status"
        Me.GvColStatus.MinWidth = 30
        Me.GvColStatus.Name = "GvColStatus"
        Me.GvColStatus.OptionsColumn.AllowEdit = False
        Me.GvColStatus.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColStatus.Visible = True
        Me.GvColStatus.VisibleIndex = 0
        Me.GvColStatus.Width = 112
        '
        'GridMst
        '
        Me.GridMst.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridMst.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridMst.Location = New System.Drawing.Point(0, 531)
        Me.GridMst.MainView = Me.GridViewTran
        Me.GridMst.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridMst.Name = "GridMst"
        Me.GridMst.Size = New System.Drawing.Size(2049, 345)
        Me.GridMst.TabIndex = 102
        Me.GridMst.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTran})
        '
        'BtnUpload
        '
        Me.BtnUpload.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnUpload.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnUpload.Enabled = False
        Me.BtnUpload.ImageOptions.Image = CType(resources.GetObject("BtnUpload.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnUpload.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnUpload.Location = New System.Drawing.Point(1855, 2)
        Me.BtnUpload.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(188, 84)
        Me.BtnUpload.TabIndex = 30
        Me.BtnUpload.Text = "BtnUpload"
        '
        'BtnReset
        '
        Me.BtnReset.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnReset.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnReset.Enabled = False
        Me.BtnReset.ImageOptions.Image = CType(resources.GetObject("BtnReset.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnReset.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnReset.Location = New System.Drawing.Point(152, 2)
        Me.BtnReset.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(75, 84)
        Me.BtnReset.TabIndex = 59
        Me.BtnReset.Text = "BtnReset"
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSearch.Enabled = False
        Me.BtnSearch.ImageOptions.Image = CType(resources.GetObject("BtnSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSearch.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSearch.Location = New System.Drawing.Point(2, 2)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(150, 84)
        ToolTipTitleItem19.Text = "Search"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Load All Unsettled Trades based on above filter."
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.BtnSearch.SuperTip = SuperToolTip19
        Me.BtnSearch.TabIndex = 58
        Me.BtnSearch.Text = "BtnSearch"
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'PnButton
        '
        Me.PnButton.Controls.Add(Me.BtnUpload)
        Me.PnButton.Controls.Add(Me.BtnReset)
        Me.PnButton.Controls.Add(Me.BtnSearch)
        Me.PnButton.Location = New System.Drawing.Point(4, 442)
        Me.PnButton.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(2045, 88)
        Me.PnButton.TabIndex = 101
        '
        'MandatoryValidater
        '
        Me.MandatoryValidater.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'UcRPBNDBatchUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PnTop)
        Me.Controls.Add(Me.PnButton)
        Me.Controls.Add(Me.GridMst)
        Me.Name = "UcRPBNDBatchUpload"
        Me.Size = New System.Drawing.Size(1928, 825)
        CType(Me.TxtTransactionLevy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSalesTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVATF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGSTReverseCharge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGST.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcGross.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpTradeInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTradeInformation.ResumeLayout(False)
        Me.GrpTradeInformation.PerformLayout()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcNet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcCustodianFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcStampDuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcClearingFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcExRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcBrokerageFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkShortSell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcBMargin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCustodian.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWSSettledValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpAccDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpSettDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpSettDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcWSProfit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTranID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSkipLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSettCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcUnitFaceValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbBrokerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        CType(Me.DvpFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.MandatoryValidater, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
