Partial Class UCRCBoCashDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip353 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem353 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem353 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip354 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem354 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem354 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip355 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem355 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem355 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule34 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip356 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem356 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem356 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip357 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem357 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem357 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip358 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem358 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem358 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip359 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem359 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem359 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip360 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem360 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem360 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRCBoCashDealEntry))
        Dim SuperToolTip361 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem361 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem361 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule35 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions35 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject139 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject140 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject141 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject142 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip362 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem362 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem362 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip363 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem363 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem363 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule36 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions36 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject143 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject144 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject145 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject146 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip364 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem364 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem364 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip365 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem365 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem365 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule37 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions37 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject147 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject148 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject149 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject150 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip366 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem366 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem366 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip367 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem367 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem367 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule38 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip368 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem368 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem368 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule39 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions38 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject151 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject152 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject153 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject154 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip369 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem369 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem369 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule40 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip370 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem370 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem370 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule41 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip371 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem371 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem371 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule42 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip372 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem372 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem372 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule43 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions39 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject155 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject156 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject157 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject158 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip373 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem373 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem373 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip374 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem374 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem374 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule44 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gcOrderInfo = New DevExpress.XtraEditors.GroupControl()
        Me.lblPaidAmount = New DevExpress.XtraEditors.LabelControl()
        Me.tePaidAmount = New DevExpress.XtraEditors.TextEdit()
        Me.lblBACode = New DevExpress.XtraEditors.LabelControl()
        Me.teBACode = New DevExpress.XtraEditors.TextEdit()
        Me.dtAccDateMature = New DevExpress.XtraEditors.DateEdit()
        Me.cmbCshAccruedValuation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblCshAccruedValuationMethod = New DevExpress.XtraEditors.LabelControl()
        Me.lblOmnibus = New DevExpress.XtraEditors.LabelControl()
        Me.txtOmnibus = New DevExpress.XtraEditors.TextEdit()
        Me.chkOmnibus = New DevExpress.XtraEditors.CheckEdit()
        Me.lblInterestReceived = New DevExpress.XtraEditors.LabelControl()
        Me.txtInterestReceived = New DevExpress.XtraEditors.TextEdit()
        Me.chkAutoSettleMaturity = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOverWriteAccDate = New DevExpress.XtraEditors.CheckEdit()
        Me.dtAccDatePlace = New DevExpress.XtraEditors.DateEdit()
        Me.txtTrnID = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSellBA = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReverse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbTrnType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblTransactionType = New DevExpress.XtraEditors.LabelControl()
        Me.calcIntRate = New DevExpress.XtraEditors.CalcEdit()
        Me.txtCustodianCode = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSourceBankAcc = New FendarenControls.FendarenLookUpEdit()
        Me.cmbSettCur = New FendarenControls.FendarenLookUpEdit()
        Me.cmbMMType = New FendarenControls.FendarenLookUpEdit()
        Me.CmdTranCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.rtbRemarks = New System.Windows.Forms.RichTextBox()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.lblCustodianFee = New DevExpress.XtraEditors.LabelControl()
        Me.txtCustodianFee = New DevExpress.XtraEditors.TextEdit()
        Me.lblCustodianCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettlementCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.dtMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccMature = New DevExpress.XtraEditors.LabelControl()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccTrade = New DevExpress.XtraEditors.LabelControl()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlacementAmount = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmount = New DevExpress.XtraEditors.TextEdit()
        Me.lblSourceBankAccount = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFI = New FendarenControls.FendarenLookUpEdit()
        Me.lblRate = New DevExpress.XtraEditors.LabelControl()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.lblMMPlacementType = New DevExpress.XtraEditors.LabelControl()
        Me.lblFI = New DevExpress.XtraEditors.LabelControl()
        Me.lblTransactionCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblFund = New DevExpress.XtraEditors.LabelControl()
        Me.pRsOrderInfo = New DevExpress.XtraEditors.PanelControl()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.gcOrderInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcOrderInfo.SuspendLayout()
        CType(Me.tePaidAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teBACode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDateMature.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDateMature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCshAccruedValuation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOmnibus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOmnibus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterestReceived.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoSettleMaturity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOverWriteAccDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDatePlace.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAccDatePlace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTrnID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbTrnType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcIntRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustodianCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSourceBankAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSettCur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMMType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmdTranCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustodianFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pRsOrderInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRsOrderInfo.SuspendLayout()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcOrderInfo
        '
        Me.gcOrderInfo.Controls.Add(Me.lblPaidAmount)
        Me.gcOrderInfo.Controls.Add(Me.tePaidAmount)
        Me.gcOrderInfo.Controls.Add(Me.lblBACode)
        Me.gcOrderInfo.Controls.Add(Me.teBACode)
        Me.gcOrderInfo.Controls.Add(Me.dtAccDateMature)
        Me.gcOrderInfo.Controls.Add(Me.cmbCshAccruedValuation)
        Me.gcOrderInfo.Controls.Add(Me.lblCshAccruedValuationMethod)
        Me.gcOrderInfo.Controls.Add(Me.lblOmnibus)
        Me.gcOrderInfo.Controls.Add(Me.txtOmnibus)
        Me.gcOrderInfo.Controls.Add(Me.chkOmnibus)
        Me.gcOrderInfo.Controls.Add(Me.lblInterestReceived)
        Me.gcOrderInfo.Controls.Add(Me.txtInterestReceived)
        Me.gcOrderInfo.Controls.Add(Me.chkAutoSettleMaturity)
        Me.gcOrderInfo.Controls.Add(Me.chkOverWriteAccDate)
        Me.gcOrderInfo.Controls.Add(Me.dtAccDatePlace)
        Me.gcOrderInfo.Controls.Add(Me.txtTrnID)
        Me.gcOrderInfo.Controls.Add(Me.PanelControl1)
        Me.gcOrderInfo.Controls.Add(Me.cmbTrnType)
        Me.gcOrderInfo.Controls.Add(Me.lblTransactionType)
        Me.gcOrderInfo.Controls.Add(Me.calcIntRate)
        Me.gcOrderInfo.Controls.Add(Me.txtCustodianCode)
        Me.gcOrderInfo.Controls.Add(Me.cmbSourceBankAcc)
        Me.gcOrderInfo.Controls.Add(Me.cmbSettCur)
        Me.gcOrderInfo.Controls.Add(Me.cmbMMType)
        Me.gcOrderInfo.Controls.Add(Me.CmdTranCode)
        Me.gcOrderInfo.Controls.Add(Me.cmbFundCode)
        Me.gcOrderInfo.Controls.Add(Me.rtbRemarks)
        Me.gcOrderInfo.Controls.Add(Me.lblRemarks)
        Me.gcOrderInfo.Controls.Add(Me.lblCustodianFee)
        Me.gcOrderInfo.Controls.Add(Me.txtCustodianFee)
        Me.gcOrderInfo.Controls.Add(Me.lblCustodianCode)
        Me.gcOrderInfo.Controls.Add(Me.lblSettlementCurrency)
        Me.gcOrderInfo.Controls.Add(Me.dtMaturityDate)
        Me.gcOrderInfo.Controls.Add(Me.lblAccMature)
        Me.gcOrderInfo.Controls.Add(Me.lblMaturityDate)
        Me.gcOrderInfo.Controls.Add(Me.lblAccTrade)
        Me.gcOrderInfo.Controls.Add(Me.dtTradeDate)
        Me.gcOrderInfo.Controls.Add(Me.lblTradeDate)
        Me.gcOrderInfo.Controls.Add(Me.lblPlacementAmount)
        Me.gcOrderInfo.Controls.Add(Me.txtAmount)
        Me.gcOrderInfo.Controls.Add(Me.lblSourceBankAccount)
        Me.gcOrderInfo.Controls.Add(Me.CmbFI)
        Me.gcOrderInfo.Controls.Add(Me.lblRate)
        Me.gcOrderInfo.Controls.Add(Me.picBuySell)
        Me.gcOrderInfo.Controls.Add(Me.lblMMPlacementType)
        Me.gcOrderInfo.Controls.Add(Me.lblFI)
        Me.gcOrderInfo.Controls.Add(Me.lblTransactionCode)
        Me.gcOrderInfo.Controls.Add(Me.lblFund)
        Me.gcOrderInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcOrderInfo.Location = New System.Drawing.Point(2, 2)
        Me.gcOrderInfo.Name = "gcOrderInfo"
        Me.gcOrderInfo.Size = New System.Drawing.Size(956, 546)
        Me.gcOrderInfo.TabIndex = 1
        Me.gcOrderInfo.Text = "gcOrderInfo"
        '
        'lblPaidAmount
        '
        Me.lblPaidAmount.Location = New System.Drawing.Point(115, 402)
        Me.lblPaidAmount.Name = "lblPaidAmount"
        Me.lblPaidAmount.Size = New System.Drawing.Size(67, 13)
        Me.lblPaidAmount.TabIndex = 90
        Me.lblPaidAmount.Text = "lblPaidAmount"
        '
        'tePaidAmount
        '
        Me.tePaidAmount.Location = New System.Drawing.Point(229, 399)
        Me.tePaidAmount.Name = "tePaidAmount"
        Me.tePaidAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.tePaidAmount.Properties.Appearance.Options.UseBackColor = True
        Me.tePaidAmount.Properties.Mask.EditMask = "n2"
        Me.tePaidAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.tePaidAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.tePaidAmount.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem353.Text = "Paid Amount"
        ToolTipItem353.LeftIndent = 6
        ToolTipItem353.Text = "Please Confirm Paid Amount." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip353.Items.Add(ToolTipTitleItem353)
        SuperToolTip353.Items.Add(ToolTipItem353)
        Me.tePaidAmount.SuperTip = SuperToolTip353
        Me.tePaidAmount.TabIndex = 89
        '
        'lblBACode
        '
        Me.lblBACode.Location = New System.Drawing.Point(115, 376)
        Me.lblBACode.Name = "lblBACode"
        Me.lblBACode.Size = New System.Drawing.Size(48, 13)
        Me.lblBACode.TabIndex = 88
        Me.lblBACode.Text = "lblBACode"
        '
        'teBACode
        '
        Me.teBACode.Location = New System.Drawing.Point(229, 373)
        Me.teBACode.Name = "teBACode"
        Me.teBACode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.teBACode.Properties.Appearance.Options.UseBackColor = True
        Me.teBACode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem354.Text = "BA Code"
        ToolTipItem354.LeftIndent = 6
        ToolTipItem354.Text = "Please Enter BA Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip354.Items.Add(ToolTipTitleItem354)
        SuperToolTip354.Items.Add(ToolTipItem354)
        Me.teBACode.SuperTip = SuperToolTip354
        Me.teBACode.TabIndex = 87
        '
        'dtAccDateMature
        '
        Me.dtAccDateMature.EditValue = Nothing
        Me.dtAccDateMature.Enabled = False
        Me.dtAccDateMature.Location = New System.Drawing.Point(512, 214)
        Me.dtAccDateMature.Name = "dtAccDateMature"
        Me.dtAccDateMature.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtAccDateMature.Properties.Appearance.Options.UseBackColor = True
        Me.dtAccDateMature.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAccDateMature.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAccDateMature.Size = New System.Drawing.Size(150, 20)
        Me.dtAccDateMature.TabIndex = 86
        '
        'cmbCshAccruedValuation
        '
        Me.cmbCshAccruedValuation.EditValue = ""
        Me.cmbCshAccruedValuation.Location = New System.Drawing.Point(229, 345)
        Me.cmbCshAccruedValuation.Name = "cmbCshAccruedValuation"
        Me.cmbCshAccruedValuation.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCshAccruedValuation.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cmbCshAccruedValuation.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCshAccruedValuation.Properties.Appearance.Options.UseForeColor = True
        Me.cmbCshAccruedValuation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCshAccruedValuation.Properties.Items.AddRange(New Object() {"RP - Repo Placement", "FD - FD Placement"})
        Me.cmbCshAccruedValuation.Size = New System.Drawing.Size(293, 20)
        ToolTipTitleItem355.Text = "Transaction Code"
        ToolTipItem355.LeftIndent = 6
        ToolTipItem355.Text = "Please select Transaction Code."
        SuperToolTip355.Items.Add(ToolTipTitleItem355)
        SuperToolTip355.Items.Add(ToolTipItem355)
        Me.cmbCshAccruedValuation.SuperTip = SuperToolTip355
        Me.cmbCshAccruedValuation.TabIndex = 84
        ConditionValidationRule34.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule34.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbCshAccruedValuation, ConditionValidationRule34)
        '
        'lblCshAccruedValuationMethod
        '
        Me.lblCshAccruedValuationMethod.Location = New System.Drawing.Point(117, 348)
        Me.lblCshAccruedValuationMethod.Name = "lblCshAccruedValuationMethod"
        Me.lblCshAccruedValuationMethod.Size = New System.Drawing.Size(147, 13)
        Me.lblCshAccruedValuationMethod.TabIndex = 82
        Me.lblCshAccruedValuationMethod.Tag = " "
        Me.lblCshAccruedValuationMethod.Text = "lblCshAccruedValuationMethod"
        '
        'lblOmnibus
        '
        Me.lblOmnibus.Location = New System.Drawing.Point(117, 316)
        Me.lblOmnibus.Name = "lblOmnibus"
        Me.lblOmnibus.Size = New System.Drawing.Size(51, 13)
        Me.lblOmnibus.TabIndex = 81
        Me.lblOmnibus.Tag = " "
        Me.lblOmnibus.Text = "lblOmnibus"
        '
        'txtOmnibus
        '
        Me.txtOmnibus.Location = New System.Drawing.Point(229, 313)
        Me.txtOmnibus.Name = "txtOmnibus"
        Me.txtOmnibus.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOmnibus.Properties.Appearance.Options.UseBackColor = True
        Me.txtOmnibus.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOmnibus.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem356.Text = "Placement Amount"
        ToolTipItem356.LeftIndent = 6
        ToolTipItem356.Text = "Please Enter Placement Amount." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip356.Items.Add(ToolTipTitleItem356)
        SuperToolTip356.Items.Add(ToolTipItem356)
        Me.txtOmnibus.SuperTip = SuperToolTip356
        Me.txtOmnibus.TabIndex = 80
        '
        'chkOmnibus
        '
        Me.chkOmnibus.Location = New System.Drawing.Point(398, 313)
        Me.chkOmnibus.Name = "chkOmnibus"
        Me.chkOmnibus.Properties.Caption = "chkOmnibus"
        Me.chkOmnibus.Size = New System.Drawing.Size(264, 18)
        ToolTipTitleItem357.Text = "Auto Settle?"
        ToolTipItem357.LeftIndent = 6
        ToolTipItem357.Text = "Check this to auto settle maturity transaction."
        SuperToolTip357.Items.Add(ToolTipTitleItem357)
        SuperToolTip357.Items.Add(ToolTipItem357)
        Me.chkOmnibus.SuperTip = SuperToolTip357
        Me.chkOmnibus.TabIndex = 79
        '
        'lblInterestReceived
        '
        Me.lblInterestReceived.Location = New System.Drawing.Point(117, 290)
        Me.lblInterestReceived.Name = "lblInterestReceived"
        Me.lblInterestReceived.Size = New System.Drawing.Size(93, 13)
        Me.lblInterestReceived.TabIndex = 78
        Me.lblInterestReceived.Tag = " "
        Me.lblInterestReceived.Text = "lblInterestReceived"
        '
        'txtInterestReceived
        '
        Me.txtInterestReceived.Location = New System.Drawing.Point(229, 287)
        Me.txtInterestReceived.Name = "txtInterestReceived"
        Me.txtInterestReceived.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInterestReceived.Properties.Appearance.Options.UseBackColor = True
        Me.txtInterestReceived.Properties.Mask.EditMask = "n2"
        Me.txtInterestReceived.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtInterestReceived.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInterestReceived.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem358.Text = "Placement Amount"
        ToolTipItem358.LeftIndent = 6
        ToolTipItem358.Text = "Please Enter Placement Amount." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip358.Items.Add(ToolTipTitleItem358)
        SuperToolTip358.Items.Add(ToolTipItem358)
        Me.txtInterestReceived.SuperTip = SuperToolTip358
        Me.txtInterestReceived.TabIndex = 77
        '
        'chkAutoSettleMaturity
        '
        Me.chkAutoSettleMaturity.EditValue = True
        Me.chkAutoSettleMaturity.Location = New System.Drawing.Point(398, 287)
        Me.chkAutoSettleMaturity.Name = "chkAutoSettleMaturity"
        Me.chkAutoSettleMaturity.Properties.Caption = "chkAutoSettleMaturity"
        Me.chkAutoSettleMaturity.Size = New System.Drawing.Size(264, 18)
        ToolTipTitleItem359.Text = "Auto Settle?"
        ToolTipItem359.LeftIndent = 6
        ToolTipItem359.Text = "Check this to auto settle maturity transaction."
        SuperToolTip359.Items.Add(ToolTipTitleItem359)
        SuperToolTip359.Items.Add(ToolTipItem359)
        Me.chkAutoSettleMaturity.SuperTip = SuperToolTip359
        Me.chkAutoSettleMaturity.TabIndex = 76
        '
        'chkOverWriteAccDate
        '
        Me.chkOverWriteAccDate.Location = New System.Drawing.Point(668, 192)
        Me.chkOverWriteAccDate.Name = "chkOverWriteAccDate"
        Me.chkOverWriteAccDate.Properties.Caption = "chkOverWriteAccDate"
        Me.chkOverWriteAccDate.Size = New System.Drawing.Size(220, 18)
        Me.chkOverWriteAccDate.TabIndex = 10
        '
        'dtAccDatePlace
        '
        Me.dtAccDatePlace.EditValue = Nothing
        Me.dtAccDatePlace.Enabled = False
        Me.dtAccDatePlace.Location = New System.Drawing.Point(512, 192)
        Me.dtAccDatePlace.Name = "dtAccDatePlace"
        Me.dtAccDatePlace.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dtAccDatePlace.Properties.Appearance.Options.UseBackColor = True
        Me.dtAccDatePlace.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAccDatePlace.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtAccDatePlace.Size = New System.Drawing.Size(150, 20)
        Me.dtAccDatePlace.TabIndex = 13
        '
        'txtTrnID
        '
        Me.txtTrnID.Enabled = False
        Me.txtTrnID.Location = New System.Drawing.Point(400, 47)
        Me.txtTrnID.Name = "txtTrnID"
        Me.txtTrnID.Properties.ReadOnly = True
        Me.txtTrnID.Size = New System.Drawing.Size(262, 20)
        ToolTipTitleItem360.Text = "EDIT"
        ToolTipItem360.LeftIndent = 6
        ToolTipItem360.Text = "To display transaction ID during EDIT process."
        SuperToolTip360.Items.Add(ToolTipTitleItem360)
        SuperToolTip360.Items.Add(ToolTipItem360)
        Me.txtTrnID.SuperTip = SuperToolTip360
        Me.txtTrnID.TabIndex = 73
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 470)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(952, 74)
        Me.PanelControl1.TabIndex = 72
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.btnSellBA)
        Me.PanelControl2.Controls.Add(Me.btnReverse)
        Me.PanelControl2.Controls.Add(Me.btnEdit)
        Me.PanelControl2.Controls.Add(Me.btnNew)
        Me.PanelControl2.Controls.Add(Me.btnSave)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(447, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(503, 70)
        Me.PanelControl2.TabIndex = 73
        '
        'btnSellBA
        '
        Me.btnSellBA.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSellBA.ImageOptions.Image = CType(resources.GetObject("btnSellBA.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSellBA.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSellBA.Location = New System.Drawing.Point(53, 10)
        Me.btnSellBA.Name = "btnSellBA"
        Me.btnSellBA.Size = New System.Drawing.Size(89, 56)
        Me.btnSellBA.TabIndex = 17
        Me.btnSellBA.Text = "btnSellBA"
        '
        'btnReverse
        '
        Me.btnReverse.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnReverse.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Refresh
        Me.btnReverse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnReverse.Location = New System.Drawing.Point(409, 10)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(89, 56)
        Me.btnReverse.TabIndex = 16
        Me.btnReverse.Text = "btnReverse"
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEdit.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Edit
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEdit.Location = New System.Drawing.Point(320, 10)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(89, 56)
        Me.btnEdit.TabIndex = 15
        Me.btnEdit.Text = "btnEdit"
        '
        'btnNew
        '
        Me.btnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnNew.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Add
        Me.btnNew.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnNew.Location = New System.Drawing.Point(142, 10)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(89, 56)
        Me.btnNew.TabIndex = 13
        Me.btnNew.Text = "btnNew"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(231, 10)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 56)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "btnSave"
        '
        'cmbTrnType
        '
        Me.cmbTrnType.EditValue = ""
        Me.cmbTrnType.Location = New System.Drawing.Point(229, 46)
        Me.cmbTrnType.Name = "cmbTrnType"
        Me.cmbTrnType.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.cmbTrnType.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.cmbTrnType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTrnType.Properties.Appearance.Options.UseForeColor = True
        Me.cmbTrnType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTrnType.Properties.Items.AddRange(New Object() {"New Placement", "Edit / Reversal"})
        Me.cmbTrnType.Size = New System.Drawing.Size(150, 20)
        Me.cmbTrnType.TabIndex = 0
        '
        'lblTransactionType
        '
        Me.lblTransactionType.Location = New System.Drawing.Point(115, 50)
        Me.lblTransactionType.Name = "lblTransactionType"
        Me.lblTransactionType.Size = New System.Drawing.Size(90, 13)
        Me.lblTransactionType.TabIndex = 71
        Me.lblTransactionType.Text = "lblTransactionType"
        '
        'calcIntRate
        '
        Me.calcIntRate.Location = New System.Drawing.Point(512, 118)
        Me.calcIntRate.Name = "calcIntRate"
        Me.calcIntRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcIntRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcIntRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcIntRate.Properties.Mask.EditMask = "f8"
        Me.calcIntRate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem361.Text = "Interest Rate"
        ToolTipItem361.LeftIndent = 6
        ToolTipItem361.Text = "Please Enter Interest Rate of this Placement. Please key in as 3.12345% format. I" &
    "t will auto convert it to a valid amount."
        SuperToolTip361.Items.Add(ToolTipTitleItem361)
        SuperToolTip361.Items.Add(ToolTipItem361)
        Me.calcIntRate.SuperTip = SuperToolTip361
        Me.calcIntRate.TabIndex = 6
        ConditionValidationRule35.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule35.ErrorText = "This value is not valid"
        ConditionValidationRule35.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpSave.SetValidationRule(Me.calcIntRate, ConditionValidationRule35)
        '
        'txtCustodianCode
        '
        Me.txtCustodianCode.Enabled = False
        Me.txtCustodianCode.Location = New System.Drawing.Point(512, 142)
        Me.txtCustodianCode.Name = "txtCustodianCode"
        Me.txtCustodianCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustodianCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtCustodianCode.Properties.ReadOnly = True
        Me.txtCustodianCode.Size = New System.Drawing.Size(150, 20)
        Me.txtCustodianCode.TabIndex = 68
        '
        'cmbSourceBankAcc
        '
        Me.cmbSourceBankAcc.Location = New System.Drawing.Point(229, 166)
        Me.cmbSourceBankAcc.Name = "cmbSourceBankAcc"
        Me.cmbSourceBankAcc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSourceBankAcc.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem362.Text = "Source Bank Account"
        ToolTipItem362.LeftIndent = 6
        ToolTipItem362.Text = "Click to view Source Bank Account."
        SuperToolTip362.Items.Add(ToolTipTitleItem362)
        SuperToolTip362.Items.Add(ToolTipItem362)
        Me.cmbSourceBankAcc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions35, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject139, SerializableAppearanceObject140, SerializableAppearanceObject141, SerializableAppearanceObject142, "", Nothing, SuperToolTip362, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbSourceBankAcc.Properties.DropDownRows = 8
        Me.cmbSourceBankAcc.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSourceBankAcc.Properties.HotTrackItems = False
        Me.cmbSourceBankAcc.Properties.NullText = ""
        Me.cmbSourceBankAcc.Properties.PopupWidth = 600
        Me.cmbSourceBankAcc.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSourceBankAcc.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSourceBankAcc.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSourceBankAcc.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem363.Text = "Source Bank Account"
        ToolTipItem363.LeftIndent = 6
        ToolTipItem363.Text = "Please Key In and Press ""Enter"""
        SuperToolTip363.Items.Add(ToolTipTitleItem363)
        SuperToolTip363.Items.Add(ToolTipItem363)
        Me.cmbSourceBankAcc.SuperTip = SuperToolTip363
        Me.cmbSourceBankAcc.TabIndex = 8
        ConditionValidationRule36.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule36.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbSourceBankAcc, ConditionValidationRule36)
        '
        'cmbSettCur
        '
        Me.cmbSettCur.Location = New System.Drawing.Point(512, 70)
        Me.cmbSettCur.Name = "cmbSettCur"
        Me.cmbSettCur.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSettCur.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem364.Text = "Settlement Currency"
        ToolTipItem364.LeftIndent = 6
        ToolTipItem364.Text = "Click to view Settlement Currency."
        SuperToolTip364.Items.Add(ToolTipTitleItem364)
        SuperToolTip364.Items.Add(ToolTipItem364)
        Me.cmbSettCur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions36, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject143, SerializableAppearanceObject144, SerializableAppearanceObject145, SerializableAppearanceObject146, "", Nothing, SuperToolTip364, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbSettCur.Properties.DropDownRows = 8
        Me.cmbSettCur.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSettCur.Properties.HotTrackItems = False
        Me.cmbSettCur.Properties.NullText = ""
        Me.cmbSettCur.Properties.PopupWidth = 350
        Me.cmbSettCur.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSettCur.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbSettCur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSettCur.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem365.Text = "Settlement Currency"
        ToolTipItem365.LeftIndent = 6
        ToolTipItem365.Text = "Please Key In and Press ""Enter"""
        SuperToolTip365.Items.Add(ToolTipTitleItem365)
        SuperToolTip365.Items.Add(ToolTipItem365)
        Me.cmbSettCur.SuperTip = SuperToolTip365
        Me.cmbSettCur.TabIndex = 2
        ConditionValidationRule37.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule37.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbSettCur, ConditionValidationRule37)
        '
        'cmbMMType
        '
        Me.cmbMMType.Location = New System.Drawing.Point(229, 143)
        Me.cmbMMType.Name = "cmbMMType"
        Me.cmbMMType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbMMType.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem366.Text = "Financial Institution"
        ToolTipItem366.LeftIndent = 6
        ToolTipItem366.Text = "Click to view Financial Institution."
        SuperToolTip366.Items.Add(ToolTipTitleItem366)
        SuperToolTip366.Items.Add(ToolTipItem366)
        Me.cmbMMType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions37, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject147, SerializableAppearanceObject148, SerializableAppearanceObject149, SerializableAppearanceObject150, "", Nothing, SuperToolTip366, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbMMType.Properties.DropDownRows = 8
        Me.cmbMMType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbMMType.Properties.HotTrackItems = False
        Me.cmbMMType.Properties.NullText = ""
        Me.cmbMMType.Properties.PopupWidth = 350
        Me.cmbMMType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbMMType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbMMType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMMType.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem367.Text = "Money Market Type"
        ToolTipItem367.LeftIndent = 6
        ToolTipItem367.Text = "Please Key In and Press ""Enter"""
        SuperToolTip367.Items.Add(ToolTipTitleItem367)
        SuperToolTip367.Items.Add(ToolTipItem367)
        Me.cmbMMType.SuperTip = SuperToolTip367
        Me.cmbMMType.TabIndex = 7
        ConditionValidationRule38.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule38.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbMMType, ConditionValidationRule38)
        '
        'CmdTranCode
        '
        Me.CmdTranCode.EditValue = ""
        Me.CmdTranCode.Location = New System.Drawing.Point(229, 95)
        Me.CmdTranCode.Name = "CmdTranCode"
        Me.CmdTranCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmdTranCode.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CmdTranCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmdTranCode.Properties.Appearance.Options.UseForeColor = True
        Me.CmdTranCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmdTranCode.Properties.Items.AddRange(New Object() {"RP - Repo Placement", "FP - FD Placement", "BA - Banker Acceptance", "RD - Overdraft"})
        Me.CmdTranCode.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem368.Text = "Transaction Code"
        ToolTipItem368.LeftIndent = 6
        ToolTipItem368.Text = "Please select Transaction Code."
        SuperToolTip368.Items.Add(ToolTipTitleItem368)
        SuperToolTip368.Items.Add(ToolTipItem368)
        Me.CmdTranCode.SuperTip = SuperToolTip368
        Me.CmdTranCode.TabIndex = 3
        ConditionValidationRule39.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule39.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmdTranCode, ConditionValidationRule39)
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(229, 70)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem369.Text = "Fund Code"
        ToolTipItem369.LeftIndent = 6
        ToolTipItem369.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip369.Items.Add(ToolTipTitleItem369)
        SuperToolTip369.Items.Add(ToolTipItem369)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions38, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject151, SerializableAppearanceObject152, SerializableAppearanceObject153, SerializableAppearanceObject154, "", Nothing, SuperToolTip369, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 350
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.cmbFundCode.TabIndex = 1
        ConditionValidationRule40.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule40.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbFundCode, ConditionValidationRule40)
        '
        'rtbRemarks
        '
        Me.rtbRemarks.Location = New System.Drawing.Point(229, 240)
        Me.rtbRemarks.Name = "rtbRemarks"
        Me.rtbRemarks.Size = New System.Drawing.Size(269, 41)
        Me.rtbRemarks.TabIndex = 12
        Me.rtbRemarks.Text = ""
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(115, 243)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(51, 13)
        Me.lblRemarks.TabIndex = 66
        Me.lblRemarks.Text = "lblRemarks"
        '
        'lblCustodianFee
        '
        Me.lblCustodianFee.Location = New System.Drawing.Point(400, 169)
        Me.lblCustodianFee.Name = "lblCustodianFee"
        Me.lblCustodianFee.Size = New System.Drawing.Size(76, 13)
        Me.lblCustodianFee.TabIndex = 65
        Me.lblCustodianFee.Text = "lblCustodianFee"
        '
        'txtCustodianFee
        '
        Me.txtCustodianFee.Enabled = False
        Me.txtCustodianFee.Location = New System.Drawing.Point(512, 166)
        Me.txtCustodianFee.Name = "txtCustodianFee"
        Me.txtCustodianFee.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustodianFee.Properties.Appearance.Options.UseBackColor = True
        Me.txtCustodianFee.Properties.Mask.EditMask = "[0-9]*\.[0-9]*"
        Me.txtCustodianFee.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtCustodianFee.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCustodianFee.Size = New System.Drawing.Size(150, 20)
        Me.txtCustodianFee.TabIndex = 64
        '
        'lblCustodianCode
        '
        Me.lblCustodianCode.Location = New System.Drawing.Point(400, 143)
        Me.lblCustodianCode.Name = "lblCustodianCode"
        Me.lblCustodianCode.Size = New System.Drawing.Size(83, 13)
        Me.lblCustodianCode.TabIndex = 63
        Me.lblCustodianCode.Text = "lblCustodianCode"
        '
        'lblSettlementCurrency
        '
        Me.lblSettlementCurrency.Location = New System.Drawing.Point(400, 73)
        Me.lblSettlementCurrency.Name = "lblSettlementCurrency"
        Me.lblSettlementCurrency.Size = New System.Drawing.Size(106, 13)
        Me.lblSettlementCurrency.TabIndex = 61
        Me.lblSettlementCurrency.Text = "lblSettlementCurrency"
        '
        'dtMaturityDate
        '
        Me.dtMaturityDate.AllowDrop = True
        Me.dtMaturityDate.EditValue = Nothing
        Me.dtMaturityDate.Location = New System.Drawing.Point(229, 214)
        Me.dtMaturityDate.Name = "dtMaturityDate"
        Me.dtMaturityDate.Properties.AllowFocused = False
        Me.dtMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtMaturityDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem370.Text = "Maturity Date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem370.LeftIndent = 6
        ToolTipItem370.Text = "Please select the Maturity Date."
        SuperToolTip370.Items.Add(ToolTipTitleItem370)
        SuperToolTip370.Items.Add(ToolTipItem370)
        Me.dtMaturityDate.SuperTip = SuperToolTip370
        Me.dtMaturityDate.TabIndex = 11
        ConditionValidationRule41.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule41.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.dtMaturityDate, ConditionValidationRule41)
        '
        'lblAccMature
        '
        Me.lblAccMature.Location = New System.Drawing.Point(400, 217)
        Me.lblAccMature.Name = "lblAccMature"
        Me.lblAccMature.Size = New System.Drawing.Size(61, 13)
        Me.lblAccMature.TabIndex = 58
        Me.lblAccMature.Text = "lblAccMature"
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Location = New System.Drawing.Point(115, 217)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(73, 13)
        Me.lblMaturityDate.TabIndex = 58
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'lblAccTrade
        '
        Me.lblAccTrade.Location = New System.Drawing.Point(400, 195)
        Me.lblAccTrade.Name = "lblAccTrade"
        Me.lblAccTrade.Size = New System.Drawing.Size(55, 13)
        Me.lblAccTrade.TabIndex = 58
        Me.lblAccTrade.Text = "lblAccTrade"
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(229, 191)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTradeDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem371.Text = "Trade Date"
        ToolTipItem371.LeftIndent = 6
        ToolTipItem371.Text = "Please select the Trade date."
        SuperToolTip371.Items.Add(ToolTipTitleItem371)
        SuperToolTip371.Items.Add(ToolTipItem371)
        Me.dtTradeDate.SuperTip = SuperToolTip371
        Me.dtTradeDate.TabIndex = 9
        ConditionValidationRule42.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule42.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.dtTradeDate, ConditionValidationRule42)
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(115, 194)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 58
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'lblPlacementAmount
        '
        Me.lblPlacementAmount.Location = New System.Drawing.Point(400, 97)
        Me.lblPlacementAmount.Name = "lblPlacementAmount"
        Me.lblPlacementAmount.Size = New System.Drawing.Size(96, 13)
        Me.lblPlacementAmount.TabIndex = 29
        Me.lblPlacementAmount.Text = "lblPlacementAmount"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(512, 94)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmount.Properties.Appearance.Options.UseBackColor = True
        Me.txtAmount.Properties.Mask.EditMask = "n2"
        Me.txtAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAmount.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem372.Text = "Placement Amount"
        ToolTipItem372.LeftIndent = 6
        ToolTipItem372.Text = "Please Enter Placement Amount." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip372.Items.Add(ToolTipTitleItem372)
        SuperToolTip372.Items.Add(ToolTipItem372)
        Me.txtAmount.SuperTip = SuperToolTip372
        Me.txtAmount.TabIndex = 4
        ConditionValidationRule43.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule43.ErrorText = "This value is not valid"
        ConditionValidationRule43.Value1 = 0.0R
        Me.dvpSave.SetValidationRule(Me.txtAmount, ConditionValidationRule43)
        '
        'lblSourceBankAccount
        '
        Me.lblSourceBankAccount.Location = New System.Drawing.Point(115, 169)
        Me.lblSourceBankAccount.Name = "lblSourceBankAccount"
        Me.lblSourceBankAccount.Size = New System.Drawing.Size(105, 13)
        Me.lblSourceBankAccount.TabIndex = 27
        Me.lblSourceBankAccount.Text = "lblSourceBankAccount"
        '
        'CmbFI
        '
        Me.CmbFI.Location = New System.Drawing.Point(229, 119)
        Me.CmbFI.Name = "CmbFI"
        Me.CmbFI.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFI.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem373.Text = "Financial Institution"
        ToolTipItem373.LeftIndent = 6
        ToolTipItem373.Text = "Click to view Financial Institution."
        SuperToolTip373.Items.Add(ToolTipTitleItem373)
        SuperToolTip373.Items.Add(ToolTipItem373)
        Me.CmbFI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "", -1, True, True, False, EditorButtonImageOptions39, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject155, SerializableAppearanceObject156, SerializableAppearanceObject157, SerializableAppearanceObject158, "", Nothing, SuperToolTip373, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.CmbFI.Properties.DropDownRows = 8
        Me.CmbFI.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFI.Properties.HotTrackItems = False
        Me.CmbFI.Properties.NullText = ""
        Me.CmbFI.Properties.PopupWidth = 350
        Me.CmbFI.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFI.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFI.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem374.Text = "Financial Institution"
        ToolTipItem374.LeftIndent = 6
        ToolTipItem374.Text = "Please Key In and Press ""Enter"""
        SuperToolTip374.Items.Add(ToolTipTitleItem374)
        SuperToolTip374.Items.Add(ToolTipItem374)
        Me.CmbFI.SuperTip = SuperToolTip374
        Me.CmbFI.TabIndex = 5
        ConditionValidationRule44.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule44.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.CmbFI, ConditionValidationRule44)
        '
        'lblRate
        '
        Me.lblRate.Location = New System.Drawing.Point(400, 121)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(33, 13)
        Me.lblRate.TabIndex = 25
        Me.lblRate.Text = "lblRate"
        '
        'picBuySell
        '
        Me.picBuySell.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Char_Cash
        Me.picBuySell.Location = New System.Drawing.Point(22, 36)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(75, 80)
        Me.picBuySell.TabIndex = 11
        Me.picBuySell.TabStop = False
        '
        'lblMMPlacementType
        '
        Me.lblMMPlacementType.Location = New System.Drawing.Point(115, 146)
        Me.lblMMPlacementType.Name = "lblMMPlacementType"
        Me.lblMMPlacementType.Size = New System.Drawing.Size(99, 13)
        Me.lblMMPlacementType.TabIndex = 21
        Me.lblMMPlacementType.Text = "lblMMPlacementType"
        '
        'lblFI
        '
        Me.lblFI.Location = New System.Drawing.Point(115, 122)
        Me.lblFI.Name = "lblFI"
        Me.lblFI.Size = New System.Drawing.Size(20, 13)
        Me.lblFI.TabIndex = 4
        Me.lblFI.Text = "lblFI"
        '
        'lblTransactionCode
        '
        Me.lblTransactionCode.Location = New System.Drawing.Point(115, 99)
        Me.lblTransactionCode.Name = "lblTransactionCode"
        Me.lblTransactionCode.Size = New System.Drawing.Size(91, 13)
        Me.lblTransactionCode.TabIndex = 2
        Me.lblTransactionCode.Text = "lblTransactionCode"
        '
        'lblFund
        '
        Me.lblFund.Location = New System.Drawing.Point(115, 75)
        Me.lblFund.Name = "lblFund"
        Me.lblFund.Size = New System.Drawing.Size(34, 13)
        Me.lblFund.TabIndex = 0
        Me.lblFund.Text = "lblFund"
        '
        'pRsOrderInfo
        '
        Me.pRsOrderInfo.Controls.Add(Me.gcOrderInfo)
        Me.pRsOrderInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pRsOrderInfo.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderInfo.Name = "pRsOrderInfo"
        Me.pRsOrderInfo.Size = New System.Drawing.Size(960, 550)
        Me.pRsOrderInfo.TabIndex = 11
        '
        'UCRCBoCashDealEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pRsOrderInfo)
        Me.Name = "UCRCBoCashDealEntry"
        Me.Size = New System.Drawing.Size(960, 550)
        CType(Me.gcOrderInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcOrderInfo.ResumeLayout(False)
        Me.gcOrderInfo.PerformLayout()
        CType(Me.tePaidAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teBACode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDateMature.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDateMature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCshAccruedValuation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOmnibus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOmnibus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterestReceived.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoSettleMaturity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOverWriteAccDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDatePlace.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAccDatePlace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTrnID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.cmbTrnType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcIntRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustodianCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSourceBankAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSettCur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMMType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmdTranCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustodianFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pRsOrderInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRsOrderInfo.ResumeLayout(False)
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
