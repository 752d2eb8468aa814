<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInstructionFX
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
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblSettlementDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstructionDateTime = New DevExpress.XtraEditors.LabelControl()
        Me.lblDealerName = New DevExpress.XtraEditors.LabelControl()
        Me.lblRemark = New DevExpress.XtraEditors.LabelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRetailAmt = New DevExpress.XtraEditors.LabelControl()
        Me.lblClientCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblPCM = New DevExpress.XtraEditors.LabelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.mmRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.grpInstructionDetail = New DevExpress.XtraEditors.GroupControl()
        Me.cmbSettleType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtRetailAmt2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblSettCurr = New DevExpress.XtraEditors.LabelControl()
        Me.CmbSettCurr = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblRetailExchangeRate = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRetailExchangeRate = New DevExpress.XtraEditors.TextEdit()
        Me.CmbCurrency2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbCurrency1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CmbTranType2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.lblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTranType1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtClientName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtPenang = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTempatan = New DevExpress.XtraEditors.TextEdit()
        Me.lblCurrencyPair = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCurrencyPair = New FendarenControls.FendarenLookUpEdit()
        Me.lblPenang = New DevExpress.XtraEditors.LabelControl()
        Me.lblTempatanAsing = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRetailAmt1 = New DevExpress.XtraEditors.TextEdit()
        Me.CmbClientCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbPCM = New FendarenControls.FendarenLookUpEdit()
        Me.dvp_Data = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.dtpTradeDate = New DevExpress.XtraEditors.DateEdit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpInstructionDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInstructionDetail.SuspendLayout()
        CType(Me.cmbSettleType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRetailAmt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRetailExchangeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrency2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrency1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranType2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranType1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtClientName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPenang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTempatan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRetailAmt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbClientCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvp_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(259, 101)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.AllowFocused = False
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtSettleDate.Properties.ReadOnly = True
        Me.dtSettleDate.Size = New System.Drawing.Size(125, 20)
        Me.dtSettleDate.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.dtSettleDate, ConditionValidationRule1)
        '
        'lblSettlementDate
        '
        Me.lblSettlementDate.Location = New System.Drawing.Point(44, 104)
        Me.lblSettlementDate.Name = "lblSettlementDate"
        Me.lblSettlementDate.Size = New System.Drawing.Size(85, 13)
        Me.lblSettlementDate.TabIndex = 112
        Me.lblSettlementDate.Text = "lblSettlementDate"
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(44, 296)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(54, 13)
        Me.lblCurrency.TabIndex = 110
        Me.lblCurrency.Text = "lblCurrency"
        '
        'lblInstructionDateTime
        '
        Me.lblInstructionDateTime.Location = New System.Drawing.Point(44, 78)
        Me.lblInstructionDateTime.Name = "lblInstructionDateTime"
        Me.lblInstructionDateTime.Size = New System.Drawing.Size(107, 13)
        Me.lblInstructionDateTime.TabIndex = 35
        Me.lblInstructionDateTime.Text = "lblInstructionDateTime"
        '
        'lblDealerName
        '
        Me.lblDealerName.Location = New System.Drawing.Point(44, 40)
        Me.lblDealerName.Name = "lblDealerName"
        Me.lblDealerName.Size = New System.Drawing.Size(68, 13)
        Me.lblDealerName.TabIndex = 33
        Me.lblDealerName.Text = "lblDealerName"
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(44, 435)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(46, 13)
        Me.lblRemark.TabIndex = 30
        Me.lblRemark.Text = "lblRemark"
        '
        'BtnSave
        '
        Me.BtnSave.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(493, 487)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 12
        Me.BtnSave.Text = "btnSave"
        '
        'lblRetailAmt
        '
        Me.lblRetailAmt.Location = New System.Drawing.Point(44, 334)
        Me.lblRetailAmt.Name = "lblRetailAmt"
        Me.lblRetailAmt.Size = New System.Drawing.Size(56, 13)
        Me.lblRetailAmt.TabIndex = 20
        Me.lblRetailAmt.Text = "lblRetailAmt"
        '
        'lblClientCode
        '
        Me.lblClientCode.Location = New System.Drawing.Point(44, 156)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(62, 13)
        Me.lblClientCode.TabIndex = 4
        Me.lblClientCode.Text = "lblClientCode"
        '
        'lblPCM
        '
        Me.lblPCM.Location = New System.Drawing.Point(44, 130)
        Me.lblPCM.Name = "lblPCM"
        Me.lblPCM.Size = New System.Drawing.Size(31, 13)
        Me.lblPCM.TabIndex = 2
        Me.lblPCM.Text = "lblPCM"
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblTitle.ForeColor = System.Drawing.Color.White
        Me.LblTitle.Location = New System.Drawing.Point(12, 5)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(60, 21)
        Me.LblTitle.TabIndex = 0
        Me.LblTitle.Text = "LblTitle"
        '
        'mmRemark
        '
        Me.mmRemark.Location = New System.Drawing.Point(187, 432)
        Me.mmRemark.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.mmRemark.Name = "mmRemark"
        Me.mmRemark.Size = New System.Drawing.Size(406, 50)
        Me.mmRemark.TabIndex = 11
        Me.mmRemark.UseOptimizedRendering = True
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSubTitle.ForeColor = System.Drawing.Color.White
        Me.LblSubTitle.Location = New System.Drawing.Point(13, 26)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(59, 13)
        Me.LblSubTitle.TabIndex = 1
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'grpInstructionDetail
        '
        Me.grpInstructionDetail.Controls.Add(Me.dtpTradeDate)
        Me.grpInstructionDetail.Controls.Add(Me.cmbSettleType)
        Me.grpInstructionDetail.Controls.Add(Me.TxtRetailAmt2)
        Me.grpInstructionDetail.Controls.Add(Me.lblSettCurr)
        Me.grpInstructionDetail.Controls.Add(Me.CmbSettCurr)
        Me.grpInstructionDetail.Controls.Add(Me.lblRetailExchangeRate)
        Me.grpInstructionDetail.Controls.Add(Me.TxtRetailExchangeRate)
        Me.grpInstructionDetail.Controls.Add(Me.CmbCurrency2)
        Me.grpInstructionDetail.Controls.Add(Me.CmbCurrency1)
        Me.grpInstructionDetail.Controls.Add(Me.CmbTranType2)
        Me.grpInstructionDetail.Controls.Add(Me.picBuySell)
        Me.grpInstructionDetail.Controls.Add(Me.lblTranType)
        Me.grpInstructionDetail.Controls.Add(Me.CmbTranType1)
        Me.grpInstructionDetail.Controls.Add(Me.dtSettleDate)
        Me.grpInstructionDetail.Controls.Add(Me.lblSettlementDate)
        Me.grpInstructionDetail.Controls.Add(Me.lblCurrency)
        Me.grpInstructionDetail.Controls.Add(Me.TxtClientName)
        Me.grpInstructionDetail.Controls.Add(Me.TxtName)
        Me.grpInstructionDetail.Controls.Add(Me.TxtPenang)
        Me.grpInstructionDetail.Controls.Add(Me.TxtTempatan)
        Me.grpInstructionDetail.Controls.Add(Me.lblCurrencyPair)
        Me.grpInstructionDetail.Controls.Add(Me.CmbCurrencyPair)
        Me.grpInstructionDetail.Controls.Add(Me.lblPenang)
        Me.grpInstructionDetail.Controls.Add(Me.lblTempatanAsing)
        Me.grpInstructionDetail.Controls.Add(Me.lblInstructionDateTime)
        Me.grpInstructionDetail.Controls.Add(Me.lblDealerName)
        Me.grpInstructionDetail.Controls.Add(Me.lblRemark)
        Me.grpInstructionDetail.Controls.Add(Me.mmRemark)
        Me.grpInstructionDetail.Controls.Add(Me.BtnSave)
        Me.grpInstructionDetail.Controls.Add(Me.lblRetailAmt)
        Me.grpInstructionDetail.Controls.Add(Me.TxtRetailAmt1)
        Me.grpInstructionDetail.Controls.Add(Me.lblClientCode)
        Me.grpInstructionDetail.Controls.Add(Me.CmbClientCode)
        Me.grpInstructionDetail.Controls.Add(Me.lblPCM)
        Me.grpInstructionDetail.Controls.Add(Me.CmbPCM)
        Me.grpInstructionDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpInstructionDetail.Location = New System.Drawing.Point(0, 51)
        Me.grpInstructionDetail.Name = "grpInstructionDetail"
        Me.grpInstructionDetail.Size = New System.Drawing.Size(634, 560)
        Me.grpInstructionDetail.TabIndex = 58
        Me.grpInstructionDetail.Text = "grpInstructionDetail"
        '
        'cmbSettleType
        '
        Me.cmbSettleType.Location = New System.Drawing.Point(187, 101)
        Me.cmbSettleType.Name = "cmbSettleType"
        Me.cmbSettleType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSettleType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSettleType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSettleType.Size = New System.Drawing.Size(69, 20)
        Me.cmbSettleType.TabIndex = 131
        '
        'TxtRetailAmt2
        '
        Me.TxtRetailAmt2.EditValue = ""
        Me.TxtRetailAmt2.Location = New System.Drawing.Point(368, 331)
        Me.TxtRetailAmt2.Name = "TxtRetailAmt2"
        Me.TxtRetailAmt2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRetailAmt2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.TxtRetailAmt2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRetailAmt2.Properties.Appearance.Options.UseFont = True
        Me.TxtRetailAmt2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRetailAmt2.Size = New System.Drawing.Size(175, 32)
        Me.TxtRetailAmt2.TabIndex = 8
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.TxtRetailAmt2, ConditionValidationRule2)
        '
        'lblSettCurr
        '
        Me.lblSettCurr.Location = New System.Drawing.Point(44, 410)
        Me.lblSettCurr.Name = "lblSettCurr"
        Me.lblSettCurr.Size = New System.Drawing.Size(51, 13)
        Me.lblSettCurr.TabIndex = 130
        Me.lblSettCurr.Text = "lblSettCurr"
        '
        'CmbSettCurr
        '
        Me.CmbSettCurr.Location = New System.Drawing.Point(187, 407)
        Me.CmbSettCurr.Name = "CmbSettCurr"
        Me.CmbSettCurr.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbSettCurr.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSettCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbSettCurr.Properties.ReadOnly = True
        Me.CmbSettCurr.Size = New System.Drawing.Size(100, 20)
        Me.CmbSettCurr.TabIndex = 10
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbSettCurr, ConditionValidationRule3)
        '
        'lblRetailExchangeRate
        '
        Me.lblRetailExchangeRate.Location = New System.Drawing.Point(44, 372)
        Me.lblRetailExchangeRate.Name = "lblRetailExchangeRate"
        Me.lblRetailExchangeRate.Size = New System.Drawing.Size(107, 13)
        Me.lblRetailExchangeRate.TabIndex = 128
        Me.lblRetailExchangeRate.Text = "lblRetailExchangeRate"
        '
        'TxtRetailExchangeRate
        '
        Me.TxtRetailExchangeRate.EditValue = ""
        Me.TxtRetailExchangeRate.Location = New System.Drawing.Point(187, 369)
        Me.TxtRetailExchangeRate.Name = "TxtRetailExchangeRate"
        Me.TxtRetailExchangeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRetailExchangeRate.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.TxtRetailExchangeRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRetailExchangeRate.Properties.Appearance.Options.UseFont = True
        Me.TxtRetailExchangeRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRetailExchangeRate.Size = New System.Drawing.Size(175, 32)
        Me.TxtRetailExchangeRate.TabIndex = 9
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.TxtRetailExchangeRate, ConditionValidationRule4)
        '
        'CmbCurrency2
        '
        Me.CmbCurrency2.Location = New System.Drawing.Point(368, 293)
        Me.CmbCurrency2.Name = "CmbCurrency2"
        Me.CmbCurrency2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrency2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.CmbCurrency2.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurrency2.Properties.Appearance.Options.UseFont = True
        Me.CmbCurrency2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCurrency2.Size = New System.Drawing.Size(175, 32)
        Me.CmbCurrency2.TabIndex = 6
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbCurrency2, ConditionValidationRule5)
        '
        'CmbCurrency1
        '
        Me.CmbCurrency1.Location = New System.Drawing.Point(187, 293)
        Me.CmbCurrency1.Name = "CmbCurrency1"
        Me.CmbCurrency1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrency1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.CmbCurrency1.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurrency1.Properties.Appearance.Options.UseFont = True
        Me.CmbCurrency1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbCurrency1.Size = New System.Drawing.Size(175, 32)
        Me.CmbCurrency1.TabIndex = 5
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbCurrency1, ConditionValidationRule6)
        '
        'CmbTranType2
        '
        Me.CmbTranType2.Location = New System.Drawing.Point(368, 256)
        Me.CmbTranType2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTranType2.Name = "CmbTranType2"
        Me.CmbTranType2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.CmbTranType2.Properties.Appearance.Options.UseFont = True
        Me.CmbTranType2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranType2.Properties.Items.AddRange(New Object() {"BANK BUY", "BANK SELL"})
        Me.CmbTranType2.Properties.ReadOnly = True
        Me.CmbTranType2.Size = New System.Drawing.Size(175, 32)
        Me.CmbTranType2.TabIndex = 122
        '
        'picBuySell
        '
        Me.picBuySell.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Char_Buy
        Me.picBuySell.Location = New System.Drawing.Point(518, 40)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(75, 75)
        Me.picBuySell.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBuySell.TabIndex = 121
        Me.picBuySell.TabStop = False
        '
        'lblTranType
        '
        Me.lblTranType.Location = New System.Drawing.Point(44, 259)
        Me.lblTranType.Name = "lblTranType"
        Me.lblTranType.Size = New System.Drawing.Size(56, 13)
        Me.lblTranType.TabIndex = 120
        Me.lblTranType.Text = "lblTranType"
        '
        'CmbTranType1
        '
        Me.CmbTranType1.Location = New System.Drawing.Point(187, 256)
        Me.CmbTranType1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTranType1.Name = "CmbTranType1"
        Me.CmbTranType1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTranType1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.CmbTranType1.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranType1.Properties.Appearance.Options.UseFont = True
        Me.CmbTranType1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranType1.Properties.Items.AddRange(New Object() {"BANK BUY", "BANK SELL"})
        Me.CmbTranType1.Size = New System.Drawing.Size(175, 32)
        Me.CmbTranType1.TabIndex = 4
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbTranType1, ConditionValidationRule7)
        '
        'TxtClientName
        '
        Me.TxtClientName.Location = New System.Drawing.Point(318, 153)
        Me.TxtClientName.Name = "TxtClientName"
        Me.TxtClientName.Properties.ReadOnly = True
        Me.TxtClientName.Size = New System.Drawing.Size(275, 20)
        Me.TxtClientName.TabIndex = 102
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(187, 37)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Properties.AllowFocused = False
        Me.TxtName.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.TxtName.Properties.Appearance.Options.UseFont = True
        Me.TxtName.Properties.ReadOnly = True
        Me.TxtName.Size = New System.Drawing.Size(300, 32)
        Me.TxtName.TabIndex = 100
        '
        'TxtPenang
        '
        Me.TxtPenang.Location = New System.Drawing.Point(187, 205)
        Me.TxtPenang.Name = "TxtPenang"
        Me.TxtPenang.Properties.ReadOnly = True
        Me.TxtPenang.Size = New System.Drawing.Size(125, 20)
        Me.TxtPenang.TabIndex = 104
        '
        'TxtTempatan
        '
        Me.TxtTempatan.Location = New System.Drawing.Point(187, 179)
        Me.TxtTempatan.Name = "TxtTempatan"
        Me.TxtTempatan.Properties.ReadOnly = True
        Me.TxtTempatan.Size = New System.Drawing.Size(125, 20)
        Me.TxtTempatan.TabIndex = 103
        '
        'lblCurrencyPair
        '
        Me.lblCurrencyPair.Location = New System.Drawing.Point(44, 234)
        Me.lblCurrencyPair.Name = "lblCurrencyPair"
        Me.lblCurrencyPair.Size = New System.Drawing.Size(72, 13)
        Me.lblCurrencyPair.TabIndex = 43
        Me.lblCurrencyPair.Text = "lblCurrencyPair"
        '
        'CmbCurrencyPair
        '
        Me.CmbCurrencyPair.Location = New System.Drawing.Point(187, 231)
        Me.CmbCurrencyPair.Name = "CmbCurrencyPair"
        Me.CmbCurrencyPair.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCurrencyPair.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCurrencyPair.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCurrencyPair.Properties.DropDownRows = 8
        Me.CmbCurrencyPair.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCurrencyPair.Properties.HotTrackItems = False
        Me.CmbCurrencyPair.Properties.NullText = ""
        Me.CmbCurrencyPair.Properties.PopupWidth = 350
        Me.CmbCurrencyPair.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCurrencyPair.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCurrencyPair.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCurrencyPair.Size = New System.Drawing.Size(125, 20)
        Me.CmbCurrencyPair.TabIndex = 3
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbCurrencyPair, ConditionValidationRule8)
        '
        'lblPenang
        '
        Me.lblPenang.Location = New System.Drawing.Point(44, 208)
        Me.lblPenang.Name = "lblPenang"
        Me.lblPenang.Size = New System.Drawing.Size(46, 13)
        Me.lblPenang.TabIndex = 41
        Me.lblPenang.Text = "lblPenang"
        '
        'lblTempatanAsing
        '
        Me.lblTempatanAsing.Location = New System.Drawing.Point(44, 182)
        Me.lblTempatanAsing.Name = "lblTempatanAsing"
        Me.lblTempatanAsing.Size = New System.Drawing.Size(84, 13)
        Me.lblTempatanAsing.TabIndex = 40
        Me.lblTempatanAsing.Text = "lblTempatanAsing"
        '
        'TxtRetailAmt1
        '
        Me.TxtRetailAmt1.EditValue = ""
        Me.TxtRetailAmt1.Location = New System.Drawing.Point(187, 331)
        Me.TxtRetailAmt1.Name = "TxtRetailAmt1"
        Me.TxtRetailAmt1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRetailAmt1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.TxtRetailAmt1.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRetailAmt1.Properties.Appearance.Options.UseFont = True
        Me.TxtRetailAmt1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRetailAmt1.Size = New System.Drawing.Size(175, 32)
        Me.TxtRetailAmt1.TabIndex = 7
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.TxtRetailAmt1, ConditionValidationRule9)
        '
        'CmbClientCode
        '
        Me.CmbClientCode.Location = New System.Drawing.Point(187, 153)
        Me.CmbClientCode.Name = "CmbClientCode"
        Me.CmbClientCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbClientCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbClientCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbClientCode.Properties.DropDownRows = 8
        Me.CmbClientCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbClientCode.Properties.HotTrackItems = False
        Me.CmbClientCode.Properties.NullText = ""
        Me.CmbClientCode.Properties.PopupWidth = 350
        Me.CmbClientCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbClientCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbClientCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbClientCode.Size = New System.Drawing.Size(125, 20)
        Me.CmbClientCode.TabIndex = 2
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbClientCode, ConditionValidationRule10)
        '
        'CmbPCM
        '
        Me.CmbPCM.Location = New System.Drawing.Point(187, 127)
        Me.CmbPCM.Name = "CmbPCM"
        Me.CmbPCM.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPCM.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbPCM.Properties.DropDownRows = 8
        Me.CmbPCM.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbPCM.Properties.HotTrackItems = False
        Me.CmbPCM.Properties.NullText = ""
        Me.CmbPCM.Properties.PopupWidth = 350
        Me.CmbPCM.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbPCM.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbPCM.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbPCM.Size = New System.Drawing.Size(175, 20)
        Me.CmbPCM.TabIndex = 1
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbPCM, ConditionValidationRule11)
        '
        'dvp_Data
        '
        Me.dvp_Data.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'Timer
        '
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.LblSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LblTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(634, 51)
        Me.pRsOrderBanner.TabIndex = 57
        '
        'dtpTradeDate
        '
        Me.dtpTradeDate.EditValue = Nothing
        Me.dtpTradeDate.Location = New System.Drawing.Point(187, 75)
        Me.dtpTradeDate.Name = "dtpTradeDate"
        Me.dtpTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpTradeDate.Size = New System.Drawing.Size(150, 20)
        ToolTipTitleItem1.Text = "Trade Date"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Please select Trade Date."
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpTradeDate.SuperTip = SuperToolTip1
        Me.dtpTradeDate.TabIndex = 132
        '
        'FormInstructionFX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 611)
        Me.Controls.Add(Me.grpInstructionDetail)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.MaximizeBox = False
        Me.Name = "FormInstructionFX"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormInstructionFX"
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpInstructionDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInstructionDetail.ResumeLayout(False)
        Me.grpInstructionDetail.PerformLayout()
        CType(Me.cmbSettleType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRetailAmt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSettCurr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRetailExchangeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrency2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrency1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranType2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranType1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtClientName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPenang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTempatan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCurrencyPair.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRetailAmt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbClientCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvp_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.dtpTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblSettlementDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstructionDateTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDealerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRetailAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblClientCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPCM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents mmRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LblSubTitle As System.Windows.Forms.Label
    Friend WithEvents grpInstructionDetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dvp_Data As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents TxtClientName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtPenang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTempatan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCurrencyPair As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCurrencyPair As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPenang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTempatanAsing As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRetailAmt1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbClientCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents CmbPCM As FendarenControls.FendarenLookUpEdit
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents pRsOrderBanner As System.Windows.Forms.Panel
    Friend WithEvents lblTranType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTranType1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents picBuySell As PictureBox
    Friend WithEvents CmbCurrency2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CmbCurrency1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CmbTranType2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblSettCurr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbSettCurr As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblRetailExchangeRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRetailExchangeRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtRetailAmt2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbSettleType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtpTradeDate As DevExpress.XtraEditors.DateEdit
End Class
