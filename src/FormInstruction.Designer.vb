<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormInstruction
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.grpInstructionDetail = New DevExpress.XtraEditors.GroupControl()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.TxtCPName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSecurityName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtClientName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDateTime = New DevExpress.XtraEditors.TextEdit()
        Me.TxtName = New DevExpress.XtraEditors.TextEdit()
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.cmbPlaceVia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPlaceVia = New DevExpress.XtraEditors.LabelControl()
        Me.txtCPAcc = New DevExpress.XtraEditors.TextEdit()
        Me.lblCPAcc = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettlementDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.TxtPenang = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTempatan = New DevExpress.XtraEditors.TextEdit()
        Me.lblMarket = New DevExpress.XtraEditors.LabelControl()
        Me.CmbMarket = New FendarenControls.FendarenLookUpEdit()
        Me.lblPenang = New DevExpress.XtraEditors.LabelControl()
        Me.lblTempatanAsing = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstructionDateTime = New DevExpress.XtraEditors.LabelControl()
        Me.lblDealerName = New DevExpress.XtraEditors.LabelControl()
        Me.lblRemark = New DevExpress.XtraEditors.LabelControl()
        Me.mmRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.TxtPrice = New DevExpress.XtraEditors.TextEdit()
        Me.lblPrice = New DevExpress.XtraEditors.LabelControl()
        Me.lblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCPCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCPCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblSecurity = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnit = New DevExpress.XtraEditors.LabelControl()
        Me.CmbSecurityCode = New FendarenControls.FendarenLookUpEdit()
        Me.TxtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.lblClientCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbClientCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPCM = New DevExpress.XtraEditors.LabelControl()
        Me.CmbPCM = New FendarenControls.FendarenLookUpEdit()
        Me.dvp_Data = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.grpInstructionDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInstructionDetail.SuspendLayout()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSecurityName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtClientName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPlaceVia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPAcc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPenang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTempatan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbMarket.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbSecurityCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbClientCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPCM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvp_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.pRsOrderBanner.TabIndex = 53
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
        'grpInstructionDetail
        '
        Me.grpInstructionDetail.Controls.Add(Me.picBuySell)
        Me.grpInstructionDetail.Controls.Add(Me.TxtCPName)
        Me.grpInstructionDetail.Controls.Add(Me.TxtSecurityName)
        Me.grpInstructionDetail.Controls.Add(Me.TxtClientName)
        Me.grpInstructionDetail.Controls.Add(Me.TxtDateTime)
        Me.grpInstructionDetail.Controls.Add(Me.TxtName)
        Me.grpInstructionDetail.Controls.Add(Me.dtSettleDate)
        Me.grpInstructionDetail.Controls.Add(Me.cmbPlaceVia)
        Me.grpInstructionDetail.Controls.Add(Me.lblPlaceVia)
        Me.grpInstructionDetail.Controls.Add(Me.txtCPAcc)
        Me.grpInstructionDetail.Controls.Add(Me.lblCPAcc)
        Me.grpInstructionDetail.Controls.Add(Me.lblSettlementDate)
        Me.grpInstructionDetail.Controls.Add(Me.lblCurrency)
        Me.grpInstructionDetail.Controls.Add(Me.TxtCurrency)
        Me.grpInstructionDetail.Controls.Add(Me.TxtPenang)
        Me.grpInstructionDetail.Controls.Add(Me.TxtTempatan)
        Me.grpInstructionDetail.Controls.Add(Me.lblMarket)
        Me.grpInstructionDetail.Controls.Add(Me.CmbMarket)
        Me.grpInstructionDetail.Controls.Add(Me.lblPenang)
        Me.grpInstructionDetail.Controls.Add(Me.lblTempatanAsing)
        Me.grpInstructionDetail.Controls.Add(Me.lblInstructionDateTime)
        Me.grpInstructionDetail.Controls.Add(Me.lblDealerName)
        Me.grpInstructionDetail.Controls.Add(Me.lblRemark)
        Me.grpInstructionDetail.Controls.Add(Me.mmRemark)
        Me.grpInstructionDetail.Controls.Add(Me.TxtPrice)
        Me.grpInstructionDetail.Controls.Add(Me.lblPrice)
        Me.grpInstructionDetail.Controls.Add(Me.lblTranType)
        Me.grpInstructionDetail.Controls.Add(Me.CmbTranType)
        Me.grpInstructionDetail.Controls.Add(Me.BtnSave)
        Me.grpInstructionDetail.Controls.Add(Me.lblCPCode)
        Me.grpInstructionDetail.Controls.Add(Me.CmbCPCode)
        Me.grpInstructionDetail.Controls.Add(Me.lblSecurity)
        Me.grpInstructionDetail.Controls.Add(Me.lblUnit)
        Me.grpInstructionDetail.Controls.Add(Me.CmbSecurityCode)
        Me.grpInstructionDetail.Controls.Add(Me.TxtUnit)
        Me.grpInstructionDetail.Controls.Add(Me.lblClientCode)
        Me.grpInstructionDetail.Controls.Add(Me.CmbClientCode)
        Me.grpInstructionDetail.Controls.Add(Me.lblPCM)
        Me.grpInstructionDetail.Controls.Add(Me.CmbPCM)
        Me.grpInstructionDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpInstructionDetail.Location = New System.Drawing.Point(0, 51)
        Me.grpInstructionDetail.Name = "grpInstructionDetail"
        Me.grpInstructionDetail.Size = New System.Drawing.Size(634, 605)
        Me.grpInstructionDetail.TabIndex = 54
        Me.grpInstructionDetail.Text = "grpInstructionDetail"
        '
        'picBuySell
        '
        Me.picBuySell.Image = My.Resources.Resources.Fendaren_Char_Buy
        Me.picBuySell.Location = New System.Drawing.Point(518, 40)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(75, 75)
        Me.picBuySell.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBuySell.TabIndex = 109
        Me.picBuySell.TabStop = False
        '
        'TxtCPName
        '
        Me.TxtCPName.Location = New System.Drawing.Point(318, 333)
        Me.TxtCPName.Name = "TxtCPName"
        Me.TxtCPName.Properties.ReadOnly = True
        Me.TxtCPName.Size = New System.Drawing.Size(275, 20)
        Me.TxtCPName.TabIndex = 107
        '
        'TxtSecurityName
        '
        Me.TxtSecurityName.Location = New System.Drawing.Point(318, 255)
        Me.TxtSecurityName.Name = "TxtSecurityName"
        Me.TxtSecurityName.Properties.ReadOnly = True
        Me.TxtSecurityName.Size = New System.Drawing.Size(275, 20)
        Me.TxtSecurityName.TabIndex = 105
        '
        'TxtClientName
        '
        Me.TxtClientName.Location = New System.Drawing.Point(318, 151)
        Me.TxtClientName.Name = "TxtClientName"
        Me.TxtClientName.Properties.ReadOnly = True
        Me.TxtClientName.Size = New System.Drawing.Size(275, 20)
        Me.TxtClientName.TabIndex = 102
        '
        'TxtDateTime
        '
        Me.TxtDateTime.Location = New System.Drawing.Point(187, 75)
        Me.TxtDateTime.Name = "TxtDateTime"
        Me.TxtDateTime.Properties.ReadOnly = True
        Me.TxtDateTime.Size = New System.Drawing.Size(150, 20)
        Me.TxtDateTime.TabIndex = 101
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
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(187, 307)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.AllowFocused = False
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtSettleDate.Size = New System.Drawing.Size(125, 20)
        Me.dtSettleDate.TabIndex = 5
        '
        'cmbPlaceVia
        '
        Me.cmbPlaceVia.Location = New System.Drawing.Point(187, 460)
        Me.cmbPlaceVia.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbPlaceVia.Name = "cmbPlaceVia"
        Me.cmbPlaceVia.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPlaceVia.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPlaceVia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPlaceVia.Properties.Items.AddRange(New Object() {"Email", "Vocal", "Voice-Log"})
        Me.cmbPlaceVia.Size = New System.Drawing.Size(100, 20)
        Me.cmbPlaceVia.TabIndex = 9
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.cmbPlaceVia, ConditionValidationRule1)
        '
        'lblPlaceVia
        '
        Me.lblPlaceVia.Location = New System.Drawing.Point(44, 463)
        Me.lblPlaceVia.Name = "lblPlaceVia"
        Me.lblPlaceVia.Size = New System.Drawing.Size(49, 13)
        Me.lblPlaceVia.TabIndex = 51
        Me.lblPlaceVia.Text = "lblPlaceVia"
        '
        'txtCPAcc
        '
        Me.txtCPAcc.Location = New System.Drawing.Point(187, 359)
        Me.txtCPAcc.Name = "txtCPAcc"
        Me.txtCPAcc.Properties.ReadOnly = True
        Me.txtCPAcc.Size = New System.Drawing.Size(200, 20)
        Me.txtCPAcc.TabIndex = 108
        '
        'lblCPAcc
        '
        Me.lblCPAcc.Location = New System.Drawing.Point(44, 362)
        Me.lblCPAcc.Name = "lblCPAcc"
        Me.lblCPAcc.Size = New System.Drawing.Size(63, 13)
        Me.lblCPAcc.TabIndex = 50
        Me.lblCPAcc.Text = "lblCPBankAcc"
        '
        'lblSettlementDate
        '
        Me.lblSettlementDate.Location = New System.Drawing.Point(44, 310)
        Me.lblSettlementDate.Name = "lblSettlementDate"
        Me.lblSettlementDate.Size = New System.Drawing.Size(85, 13)
        Me.lblSettlementDate.TabIndex = 48
        Me.lblSettlementDate.Text = "lblSettlementDate"
        '
        'lblCurrency
        '
        Me.lblCurrency.Location = New System.Drawing.Point(44, 284)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(54, 13)
        Me.lblCurrency.TabIndex = 46
        Me.lblCurrency.Text = "lblCurrency"
        '
        'TxtCurrency
        '
        Me.TxtCurrency.Location = New System.Drawing.Point(187, 281)
        Me.TxtCurrency.Name = "TxtCurrency"
        Me.TxtCurrency.Properties.ReadOnly = True
        Me.TxtCurrency.Size = New System.Drawing.Size(125, 20)
        Me.TxtCurrency.TabIndex = 106
        '
        'TxtPenang
        '
        Me.TxtPenang.Location = New System.Drawing.Point(187, 203)
        Me.TxtPenang.Name = "TxtPenang"
        Me.TxtPenang.Properties.ReadOnly = True
        Me.TxtPenang.Size = New System.Drawing.Size(125, 20)
        Me.TxtPenang.TabIndex = 104
        '
        'TxtTempatan
        '
        Me.TxtTempatan.Location = New System.Drawing.Point(187, 177)
        Me.TxtTempatan.Name = "TxtTempatan"
        Me.TxtTempatan.Properties.ReadOnly = True
        Me.TxtTempatan.Size = New System.Drawing.Size(125, 20)
        Me.TxtTempatan.TabIndex = 103
        '
        'lblMarket
        '
        Me.lblMarket.Location = New System.Drawing.Point(44, 232)
        Me.lblMarket.Name = "lblMarket"
        Me.lblMarket.Size = New System.Drawing.Size(43, 13)
        Me.lblMarket.TabIndex = 43
        Me.lblMarket.Text = "lblMarket"
        '
        'CmbMarket
        '
        Me.CmbMarket.Location = New System.Drawing.Point(187, 229)
        Me.CmbMarket.Name = "CmbMarket"
        Me.CmbMarket.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbMarket.Properties.Appearance.Options.UseBackColor = True
        Me.CmbMarket.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbMarket.Properties.DropDownRows = 8
        Me.CmbMarket.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbMarket.Properties.HotTrackItems = False
        Me.CmbMarket.Properties.NullText = ""
        Me.CmbMarket.Properties.PopupWidth = 350
        Me.CmbMarket.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbMarket.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbMarket.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbMarket.Size = New System.Drawing.Size(125, 20)
        Me.CmbMarket.TabIndex = 3
        '
        'lblPenang
        '
        Me.lblPenang.Location = New System.Drawing.Point(44, 206)
        Me.lblPenang.Name = "lblPenang"
        Me.lblPenang.Size = New System.Drawing.Size(46, 13)
        Me.lblPenang.TabIndex = 41
        Me.lblPenang.Text = "lblPenang"
        '
        'lblTempatanAsing
        '
        Me.lblTempatanAsing.Location = New System.Drawing.Point(44, 180)
        Me.lblTempatanAsing.Name = "lblTempatanAsing"
        Me.lblTempatanAsing.Size = New System.Drawing.Size(84, 13)
        Me.lblTempatanAsing.TabIndex = 40
        Me.lblTempatanAsing.Text = "lblTempatanAsing"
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
        Me.lblRemark.Location = New System.Drawing.Point(44, 486)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(46, 13)
        Me.lblRemark.TabIndex = 30
        Me.lblRemark.Text = "lblRemark"
        '
        'mmRemark
        '
        Me.mmRemark.Location = New System.Drawing.Point(187, 484)
        Me.mmRemark.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.mmRemark.Name = "mmRemark"
        Me.mmRemark.Size = New System.Drawing.Size(406, 50)
        Me.mmRemark.TabIndex = 10
        Me.mmRemark.UseOptimizedRendering = True
        '
        'TxtPrice
        '
        Me.TxtPrice.EditValue = ""
        Me.TxtPrice.Location = New System.Drawing.Point(187, 423)
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPrice.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrice.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPrice.Properties.Appearance.Options.UseFont = True
        Me.TxtPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtPrice.Size = New System.Drawing.Size(200, 32)
        Me.TxtPrice.TabIndex = 8
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule2.ErrorText = "This value is not valid"
        ConditionValidationRule2.Value1 = "0"
        Me.dvp_Data.SetValidationRule(Me.TxtPrice, ConditionValidationRule2)
        '
        'lblPrice
        '
        Me.lblPrice.Location = New System.Drawing.Point(44, 426)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(33, 13)
        Me.lblPrice.TabIndex = 23
        Me.lblPrice.Text = "lblPrice"
        '
        'lblTranType
        '
        Me.lblTranType.Location = New System.Drawing.Point(44, 103)
        Me.lblTranType.Name = "lblTranType"
        Me.lblTranType.Size = New System.Drawing.Size(56, 13)
        Me.lblTranType.TabIndex = 23
        Me.lblTranType.Text = "lblTranType"
        '
        'CmbTranType
        '
        Me.CmbTranType.Location = New System.Drawing.Point(187, 100)
        Me.CmbTranType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTranType.Name = "CmbTranType"
        Me.CmbTranType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTranType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranType.Properties.Items.AddRange(New Object() {"BUY", "SELL"})
        Me.CmbTranType.Size = New System.Drawing.Size(100, 20)
        Me.CmbTranType.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbTranType, ConditionValidationRule3)
        '
        'BtnSave
        '
        Me.BtnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(493, 539)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 11
        Me.BtnSave.Text = "btnSave"
        '
        'lblCPCode
        '
        Me.lblCPCode.Location = New System.Drawing.Point(44, 336)
        Me.lblCPCode.Name = "lblCPCode"
        Me.lblCPCode.Size = New System.Drawing.Size(48, 13)
        Me.lblCPCode.TabIndex = 8
        Me.lblCPCode.Text = "lblCPCode"
        '
        'CmbCPCode
        '
        Me.CmbCPCode.Location = New System.Drawing.Point(187, 333)
        Me.CmbCPCode.Name = "CmbCPCode"
        Me.CmbCPCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCPCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCPCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCPCode.Properties.DropDownRows = 8
        Me.CmbCPCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCPCode.Properties.HotTrackItems = False
        Me.CmbCPCode.Properties.NullText = ""
        Me.CmbCPCode.Properties.PopupWidth = 350
        Me.CmbCPCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCPCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCPCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCPCode.Size = New System.Drawing.Size(125, 20)
        Me.CmbCPCode.TabIndex = 6
        '
        'lblSecurity
        '
        Me.lblSecurity.Location = New System.Drawing.Point(44, 258)
        Me.lblSecurity.Name = "lblSecurity"
        Me.lblSecurity.Size = New System.Drawing.Size(49, 13)
        Me.lblSecurity.TabIndex = 6
        Me.lblSecurity.Text = "lblSecurity"
        '
        'lblUnit
        '
        Me.lblUnit.Location = New System.Drawing.Point(44, 388)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(29, 13)
        Me.lblUnit.TabIndex = 20
        Me.lblUnit.Text = "lblUnit"
        '
        'CmbSecurityCode
        '
        Me.CmbSecurityCode.Location = New System.Drawing.Point(187, 255)
        Me.CmbSecurityCode.Name = "CmbSecurityCode"
        Me.CmbSecurityCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSecurityCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSecurityCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbSecurityCode.Properties.DropDownRows = 8
        Me.CmbSecurityCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbSecurityCode.Properties.HotTrackItems = False
        Me.CmbSecurityCode.Properties.NullText = ""
        Me.CmbSecurityCode.Properties.PopupWidth = 350
        Me.CmbSecurityCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbSecurityCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbSecurityCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbSecurityCode.Size = New System.Drawing.Size(125, 20)
        Me.CmbSecurityCode.TabIndex = 4
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbSecurityCode, ConditionValidationRule4)
        '
        'TxtUnit
        '
        Me.TxtUnit.EditValue = ""
        Me.TxtUnit.Location = New System.Drawing.Point(187, 385)
        Me.TxtUnit.Name = "TxtUnit"
        Me.TxtUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtUnit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.TxtUnit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtUnit.Properties.Appearance.Options.UseFont = True
        Me.TxtUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtUnit.Size = New System.Drawing.Size(200, 32)
        Me.TxtUnit.TabIndex = 7
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule5.ErrorText = "This value is not valid"
        ConditionValidationRule5.Value1 = "0"
        Me.dvp_Data.SetValidationRule(Me.TxtUnit, ConditionValidationRule5)
        '
        'lblClientCode
        '
        Me.lblClientCode.Location = New System.Drawing.Point(44, 154)
        Me.lblClientCode.Name = "lblClientCode"
        Me.lblClientCode.Size = New System.Drawing.Size(62, 13)
        Me.lblClientCode.TabIndex = 4
        Me.lblClientCode.Text = "lblClientCode"
        '
        'CmbClientCode
        '
        Me.CmbClientCode.Location = New System.Drawing.Point(187, 151)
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
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbClientCode, ConditionValidationRule6)
        '
        'lblPCM
        '
        Me.lblPCM.Location = New System.Drawing.Point(44, 128)
        Me.lblPCM.Name = "lblPCM"
        Me.lblPCM.Size = New System.Drawing.Size(31, 13)
        Me.lblPCM.TabIndex = 2
        Me.lblPCM.Text = "lblPCM"
        '
        'CmbPCM
        '
        Me.CmbPCM.Location = New System.Drawing.Point(187, 125)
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
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvp_Data.SetValidationRule(Me.CmbPCM, ConditionValidationRule7)
        '
        'dvp_Data
        '
        Me.dvp_Data.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'Timer
        '
        '
        'FormInstruction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 656)
        Me.Controls.Add(Me.grpInstructionDetail)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormInstruction"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormInstruction"
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.grpInstructionDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInstructionDetail.ResumeLayout(False)
        Me.grpInstructionDetail.PerformLayout()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCPName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSecurityName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtClientName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPlaceVia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPAcc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPenang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTempatan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbMarket.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCPCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbSecurityCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbClientCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPCM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvp_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents LblSubTitle As Label
    Friend WithEvents LblTitle As Label
    Friend WithEvents grpInstructionDetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblPCM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbPCM As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblClientCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbClientCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblSecurity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbSecurityCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCPCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCPCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvp_Data As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblTranType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTranType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mmRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblDealerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstructionDateTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents lblPenang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTempatanAsing As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMarket As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbMarket As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtPenang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTempatan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSettlementDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCPAcc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCPAcc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPlaceVia As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPlaceVia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TxtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtClientName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtSecurityName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtCPName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents picBuySell As PictureBox
End Class
