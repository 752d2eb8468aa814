<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRProBuySell
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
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
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule23 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpTransaction = New DevExpress.XtraEditors.GroupControl()
        Me.GrpDetails = New DevExpress.XtraEditors.GroupControl()
        Me.lblCP = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCP = New FendarenControls.FendarenLookUpEdit()
        Me.lblRemark = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFXGain = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFXGain = New DevExpress.XtraEditors.TextEdit()
        Me.lblRealisedGain = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRealisedGain = New DevExpress.XtraEditors.TextEdit()
        Me.lblExchangeRate = New DevExpress.XtraEditors.LabelControl()
        Me.TxtExchangeRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblOtherExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.TxtOtherExpenses = New DevExpress.XtraEditors.TextEdit()
        Me.lblTaxes = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTaxes = New DevExpress.XtraEditors.TextEdit()
        Me.lblStampDuty = New DevExpress.XtraEditors.LabelControl()
        Me.TxtStampDuty = New DevExpress.XtraEditors.TextEdit()
        Me.lblCommission = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCommission = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCostSC = New DevExpress.XtraEditors.TextEdit()
        Me.lblCostSC = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFundCurrency = New DevExpress.XtraEditors.TextEdit()
        Me.lblFundCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.picBuySell = New System.Windows.Forms.PictureBox()
        Me.CmbTranMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblTransactionType = New DevExpress.XtraEditors.LabelControl()
        Me.GrpProperty = New DevExpress.XtraEditors.GroupControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDesc = New DevExpress.XtraEditors.TextEdit()
        Me.lblNewCodeStatus = New DevExpress.XtraEditors.LabelControl()
        Me.TxtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblLocationRating = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLocationRating = New DevExpress.XtraEditors.TextEdit()
        Me.lblLocationCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLocationCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.lblPropertyType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbPropertyType = New FendarenControls.FendarenLookUpEdit()
        Me.lblFunctionalCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFunCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.CmbCountry = New FendarenControls.FendarenLookUpEdit()
        Me.lblCountry = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPropertyName = New DevExpress.XtraEditors.TextEdit()
        Me.lblPropertyName = New DevExpress.XtraEditors.LabelControl()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPropertyCode = New DevExpress.XtraEditors.LabelControl()
        Me.dvpBuy = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.GrpTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpTransaction.SuspendLayout()
        CType(Me.GrpDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDetails.SuspendLayout()
        CType(Me.CmbCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFXGain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRealisedGain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtExchangeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTaxes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStampDuty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCommission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCostSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFundCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpProperty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpProperty.SuspendLayout()
        CType(Me.TxtDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLocationRating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLocationCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPropertyType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFunCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPropertyName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBuy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 708)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(1024, 60)
        Me.pFooter.TabIndex = 0
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(922, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 25
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpTransaction
        '
        Me.GrpTransaction.Controls.Add(Me.GrpDetails)
        Me.GrpTransaction.Controls.Add(Me.TxtFundCurrency)
        Me.GrpTransaction.Controls.Add(Me.lblFundCurrency)
        Me.GrpTransaction.Controls.Add(Me.CmbFundCode)
        Me.GrpTransaction.Controls.Add(Me.lblFundCode)
        Me.GrpTransaction.Controls.Add(Me.picBuySell)
        Me.GrpTransaction.Controls.Add(Me.CmbTranMode)
        Me.GrpTransaction.Controls.Add(Me.lblTransactionType)
        Me.GrpTransaction.Dock = System.Windows.Forms.DockStyle.Left
        Me.GrpTransaction.Location = New System.Drawing.Point(0, 0)
        Me.GrpTransaction.Name = "GrpTransaction"
        Me.GrpTransaction.Size = New System.Drawing.Size(510, 708)
        Me.GrpTransaction.TabIndex = 1
        Me.GrpTransaction.Text = "Transaction Information"
        '
        'GrpDetails
        '
        Me.GrpDetails.Controls.Add(Me.lblCP)
        Me.GrpDetails.Controls.Add(Me.CmbCP)
        Me.GrpDetails.Controls.Add(Me.lblRemark)
        Me.GrpDetails.Controls.Add(Me.TxtRemark)
        Me.GrpDetails.Controls.Add(Me.lblSettleDate)
        Me.GrpDetails.Controls.Add(Me.dtSettleDate)
        Me.GrpDetails.Controls.Add(Me.lblTradeDate)
        Me.GrpDetails.Controls.Add(Me.dtTradeDate)
        Me.GrpDetails.Controls.Add(Me.lblFXGain)
        Me.GrpDetails.Controls.Add(Me.TxtFXGain)
        Me.GrpDetails.Controls.Add(Me.lblRealisedGain)
        Me.GrpDetails.Controls.Add(Me.TxtRealisedGain)
        Me.GrpDetails.Controls.Add(Me.lblExchangeRate)
        Me.GrpDetails.Controls.Add(Me.TxtExchangeRate)
        Me.GrpDetails.Controls.Add(Me.lblOtherExpenses)
        Me.GrpDetails.Controls.Add(Me.TxtOtherExpenses)
        Me.GrpDetails.Controls.Add(Me.lblTaxes)
        Me.GrpDetails.Controls.Add(Me.TxtTaxes)
        Me.GrpDetails.Controls.Add(Me.lblStampDuty)
        Me.GrpDetails.Controls.Add(Me.TxtStampDuty)
        Me.GrpDetails.Controls.Add(Me.lblCommission)
        Me.GrpDetails.Controls.Add(Me.TxtCommission)
        Me.GrpDetails.Controls.Add(Me.TxtCostSC)
        Me.GrpDetails.Controls.Add(Me.lblCostSC)
        Me.GrpDetails.Location = New System.Drawing.Point(42, 122)
        Me.GrpDetails.Name = "GrpDetails"
        Me.GrpDetails.Size = New System.Drawing.Size(425, 549)
        Me.GrpDetails.TabIndex = 103
        Me.GrpDetails.Text = "Details"
        '
        'lblCP
        '
        Me.lblCP.Location = New System.Drawing.Point(23, 94)
        Me.lblCP.Name = "lblCP"
        Me.lblCP.Size = New System.Drawing.Size(23, 13)
        Me.lblCP.TabIndex = 122
        Me.lblCP.Text = "lblCP"
        '
        'CmbCP
        '
        Me.CmbCP.Location = New System.Drawing.Point(166, 91)
        Me.CmbCP.Name = "CmbCP"
        Me.CmbCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCP.Properties.DropDownRows = 8
        Me.CmbCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCP.Properties.HotTrackItems = False
        Me.CmbCP.Properties.NullText = ""
        Me.CmbCP.Properties.PopupWidth = 350
        Me.CmbCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCP.Size = New System.Drawing.Size(150, 20)
        Me.CmbCP.TabIndex = 15
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(23, 344)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(46, 13)
        Me.lblRemark.TabIndex = 120
        Me.lblRemark.Text = "lblRemark"
        '
        'TxtRemark
        '
        Me.TxtRemark.Location = New System.Drawing.Point(166, 341)
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtRemark.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRemark.Size = New System.Drawing.Size(225, 60)
        Me.TxtRemark.TabIndex = 24
        Me.TxtRemark.UseOptimizedRendering = True
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtRemark, ConditionValidationRule1)
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(23, 68)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 118
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(166, 65)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Size = New System.Drawing.Size(150, 20)
        Me.dtSettleDate.TabIndex = 14
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.dtSettleDate, ConditionValidationRule2)
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(23, 42)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 116
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(166, 39)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Size = New System.Drawing.Size(150, 20)
        Me.dtTradeDate.TabIndex = 13
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.dtTradeDate, ConditionValidationRule3)
        '
        'lblFXGain
        '
        Me.lblFXGain.Location = New System.Drawing.Point(23, 316)
        Me.lblFXGain.Name = "lblFXGain"
        Me.lblFXGain.Size = New System.Drawing.Size(43, 13)
        Me.lblFXGain.TabIndex = 114
        Me.lblFXGain.Text = "lblFXGain"
        '
        'TxtFXGain
        '
        Me.TxtFXGain.EditValue = ""
        Me.TxtFXGain.Location = New System.Drawing.Point(166, 313)
        Me.TxtFXGain.Name = "TxtFXGain"
        Me.TxtFXGain.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFXGain.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFXGain.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtFXGain.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtFXGain.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtFXGain.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtFXGain.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtFXGain.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtFXGain.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtFXGain.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtFXGain.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtFXGain.Size = New System.Drawing.Size(225, 20)
        Me.TxtFXGain.TabIndex = 23
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtFXGain, ConditionValidationRule4)
        '
        'lblRealisedGain
        '
        Me.lblRealisedGain.Location = New System.Drawing.Point(23, 288)
        Me.lblRealisedGain.Name = "lblRealisedGain"
        Me.lblRealisedGain.Size = New System.Drawing.Size(71, 13)
        Me.lblRealisedGain.TabIndex = 112
        Me.lblRealisedGain.Text = "lblRealisedGain"
        '
        'TxtRealisedGain
        '
        Me.TxtRealisedGain.EditValue = ""
        Me.TxtRealisedGain.Location = New System.Drawing.Point(166, 285)
        Me.TxtRealisedGain.Name = "TxtRealisedGain"
        Me.TxtRealisedGain.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRealisedGain.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRealisedGain.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtRealisedGain.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRealisedGain.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtRealisedGain.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRealisedGain.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtRealisedGain.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRealisedGain.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtRealisedGain.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRealisedGain.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRealisedGain.Size = New System.Drawing.Size(225, 20)
        Me.TxtRealisedGain.TabIndex = 22
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtRealisedGain, ConditionValidationRule5)
        '
        'lblExchangeRate
        '
        Me.lblExchangeRate.Location = New System.Drawing.Point(23, 148)
        Me.lblExchangeRate.Name = "lblExchangeRate"
        Me.lblExchangeRate.Size = New System.Drawing.Size(80, 13)
        Me.lblExchangeRate.TabIndex = 110
        Me.lblExchangeRate.Text = "lblExchangeRate"
        '
        'TxtExchangeRate
        '
        Me.TxtExchangeRate.EditValue = ""
        Me.TxtExchangeRate.Location = New System.Drawing.Point(166, 145)
        Me.TxtExchangeRate.Name = "TxtExchangeRate"
        Me.TxtExchangeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtExchangeRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtExchangeRate.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtExchangeRate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExchangeRate.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtExchangeRate.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExchangeRate.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtExchangeRate.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExchangeRate.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtExchangeRate.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtExchangeRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtExchangeRate.Size = New System.Drawing.Size(225, 20)
        Me.TxtExchangeRate.TabIndex = 17
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtExchangeRate, ConditionValidationRule6)
        '
        'lblOtherExpenses
        '
        Me.lblOtherExpenses.Location = New System.Drawing.Point(23, 260)
        Me.lblOtherExpenses.Name = "lblOtherExpenses"
        Me.lblOtherExpenses.Size = New System.Drawing.Size(84, 13)
        Me.lblOtherExpenses.TabIndex = 108
        Me.lblOtherExpenses.Text = "lblOtherExpenses"
        '
        'TxtOtherExpenses
        '
        Me.TxtOtherExpenses.EditValue = ""
        Me.TxtOtherExpenses.Location = New System.Drawing.Point(166, 257)
        Me.TxtOtherExpenses.Name = "TxtOtherExpenses"
        Me.TxtOtherExpenses.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOtherExpenses.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOtherExpenses.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtOtherExpenses.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtOtherExpenses.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtOtherExpenses.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtOtherExpenses.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtOtherExpenses.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtOtherExpenses.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtOtherExpenses.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtOtherExpenses.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtOtherExpenses.Size = New System.Drawing.Size(225, 20)
        Me.TxtOtherExpenses.TabIndex = 21
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtOtherExpenses, ConditionValidationRule7)
        '
        'lblTaxes
        '
        Me.lblTaxes.Location = New System.Drawing.Point(23, 232)
        Me.lblTaxes.Name = "lblTaxes"
        Me.lblTaxes.Size = New System.Drawing.Size(39, 13)
        Me.lblTaxes.TabIndex = 107
        Me.lblTaxes.Text = "lblTaxes"
        '
        'TxtTaxes
        '
        Me.TxtTaxes.EditValue = ""
        Me.TxtTaxes.Location = New System.Drawing.Point(166, 229)
        Me.TxtTaxes.Name = "TxtTaxes"
        Me.TxtTaxes.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTaxes.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTaxes.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtTaxes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtTaxes.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtTaxes.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtTaxes.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtTaxes.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtTaxes.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtTaxes.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtTaxes.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtTaxes.Size = New System.Drawing.Size(225, 20)
        Me.TxtTaxes.TabIndex = 20
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtTaxes, ConditionValidationRule8)
        '
        'lblStampDuty
        '
        Me.lblStampDuty.Location = New System.Drawing.Point(23, 204)
        Me.lblStampDuty.Name = "lblStampDuty"
        Me.lblStampDuty.Size = New System.Drawing.Size(63, 13)
        Me.lblStampDuty.TabIndex = 105
        Me.lblStampDuty.Text = "lblStampDuty"
        '
        'TxtStampDuty
        '
        Me.TxtStampDuty.EditValue = ""
        Me.TxtStampDuty.Location = New System.Drawing.Point(166, 201)
        Me.TxtStampDuty.Name = "TxtStampDuty"
        Me.TxtStampDuty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtStampDuty.Properties.Appearance.Options.UseBackColor = True
        Me.TxtStampDuty.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtStampDuty.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtStampDuty.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtStampDuty.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtStampDuty.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtStampDuty.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtStampDuty.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtStampDuty.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtStampDuty.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtStampDuty.Size = New System.Drawing.Size(225, 20)
        Me.TxtStampDuty.TabIndex = 19
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtStampDuty, ConditionValidationRule9)
        '
        'lblCommission
        '
        Me.lblCommission.Location = New System.Drawing.Point(23, 176)
        Me.lblCommission.Name = "lblCommission"
        Me.lblCommission.Size = New System.Drawing.Size(65, 13)
        Me.lblCommission.TabIndex = 103
        Me.lblCommission.Text = "lblCommission"
        '
        'TxtCommission
        '
        Me.TxtCommission.EditValue = ""
        Me.TxtCommission.Location = New System.Drawing.Point(166, 173)
        Me.TxtCommission.Name = "TxtCommission"
        Me.TxtCommission.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCommission.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCommission.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtCommission.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCommission.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtCommission.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCommission.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtCommission.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCommission.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtCommission.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCommission.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtCommission.Size = New System.Drawing.Size(225, 20)
        Me.TxtCommission.TabIndex = 18
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtCommission, ConditionValidationRule10)
        '
        'TxtCostSC
        '
        Me.TxtCostSC.EditValue = ""
        Me.TxtCostSC.Location = New System.Drawing.Point(166, 117)
        Me.TxtCostSC.Name = "TxtCostSC"
        Me.TxtCostSC.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCostSC.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCostSC.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtCostSC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCostSC.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtCostSC.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCostSC.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtCostSC.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCostSC.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtCostSC.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtCostSC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtCostSC.Size = New System.Drawing.Size(225, 20)
        Me.TxtCostSC.TabIndex = 16
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtCostSC, ConditionValidationRule11)
        '
        'lblCostSC
        '
        Me.lblCostSC.Location = New System.Drawing.Point(23, 120)
        Me.lblCostSC.Name = "lblCostSC"
        Me.lblCostSC.Size = New System.Drawing.Size(45, 13)
        Me.lblCostSC.TabIndex = 101
        Me.lblCostSC.Text = "lblCostSC"
        '
        'TxtFundCurrency
        '
        Me.TxtFundCurrency.Location = New System.Drawing.Point(294, 93)
        Me.TxtFundCurrency.Name = "TxtFundCurrency"
        Me.TxtFundCurrency.Size = New System.Drawing.Size(100, 20)
        Me.TxtFundCurrency.TabIndex = 2
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtFundCurrency, ConditionValidationRule12)
        '
        'lblFundCurrency
        '
        Me.lblFundCurrency.Location = New System.Drawing.Point(172, 96)
        Me.lblFundCurrency.Name = "lblFundCurrency"
        Me.lblFundCurrency.Size = New System.Drawing.Size(78, 13)
        Me.lblFundCurrency.TabIndex = 16
        Me.lblFundCurrency.Text = "lblFundCurrency"
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(294, 67)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.PopupWidth = 350
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundCode.TabIndex = 1
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.CmbFundCode, ConditionValidationRule13)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(172, 70)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 14
        Me.lblFundCode.Text = "lblFundCode"
        '
        'picBuySell
        '
        Me.picBuySell.Image = My.Resources.Resources.Fendaren_Char_Default
        Me.picBuySell.Location = New System.Drawing.Point(71, 33)
        Me.picBuySell.Name = "picBuySell"
        Me.picBuySell.Size = New System.Drawing.Size(75, 75)
        Me.picBuySell.TabIndex = 12
        Me.picBuySell.TabStop = False
        '
        'CmbTranMode
        '
        Me.CmbTranMode.Location = New System.Drawing.Point(294, 41)
        Me.CmbTranMode.Name = "CmbTranMode"
        Me.CmbTranMode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTranMode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTranMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbTranMode.Properties.Items.AddRange(New Object() {"BUY", "SELL"})
        Me.CmbTranMode.Size = New System.Drawing.Size(75, 20)
        Me.CmbTranMode.TabIndex = 0
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.CmbTranMode, ConditionValidationRule14)
        '
        'lblTransactionType
        '
        Me.lblTransactionType.Location = New System.Drawing.Point(172, 44)
        Me.lblTransactionType.Name = "lblTransactionType"
        Me.lblTransactionType.Size = New System.Drawing.Size(90, 13)
        Me.lblTransactionType.TabIndex = 3
        Me.lblTransactionType.Text = "lblTransactionType"
        '
        'GrpProperty
        '
        Me.GrpProperty.Controls.Add(Me.lblDescription)
        Me.GrpProperty.Controls.Add(Me.TxtDesc)
        Me.GrpProperty.Controls.Add(Me.lblNewCodeStatus)
        Me.GrpProperty.Controls.Add(Me.TxtStockCode)
        Me.GrpProperty.Controls.Add(Me.lblLocationRating)
        Me.GrpProperty.Controls.Add(Me.TxtLocationRating)
        Me.GrpProperty.Controls.Add(Me.lblLocationCode)
        Me.GrpProperty.Controls.Add(Me.TxtLocationCode)
        Me.GrpProperty.Controls.Add(Me.lblAddress)
        Me.GrpProperty.Controls.Add(Me.TxtAddress)
        Me.GrpProperty.Controls.Add(Me.lblPropertyType)
        Me.GrpProperty.Controls.Add(Me.CmbPropertyType)
        Me.GrpProperty.Controls.Add(Me.lblFunctionalCurrency)
        Me.GrpProperty.Controls.Add(Me.CmbFunCurrency)
        Me.GrpProperty.Controls.Add(Me.CmbCountry)
        Me.GrpProperty.Controls.Add(Me.lblCountry)
        Me.GrpProperty.Controls.Add(Me.TxtPropertyName)
        Me.GrpProperty.Controls.Add(Me.lblPropertyName)
        Me.GrpProperty.Controls.Add(Me.CmbStockCode)
        Me.GrpProperty.Controls.Add(Me.lblPropertyCode)
        Me.GrpProperty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpProperty.Location = New System.Drawing.Point(510, 0)
        Me.GrpProperty.Name = "GrpProperty"
        Me.GrpProperty.Size = New System.Drawing.Size(514, 708)
        Me.GrpProperty.TabIndex = 2
        Me.GrpProperty.Text = "Property Information"
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(30, 96)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(63, 13)
        Me.lblDescription.TabIndex = 106
        Me.lblDescription.Text = "lblDescription"
        '
        'TxtDesc
        '
        Me.TxtDesc.Location = New System.Drawing.Point(152, 93)
        Me.TxtDesc.Name = "TxtDesc"
        Me.TxtDesc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtDesc.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDesc.Size = New System.Drawing.Size(325, 20)
        Me.TxtDesc.TabIndex = 6
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtDesc, ConditionValidationRule15)
        '
        'lblNewCodeStatus
        '
        Me.lblNewCodeStatus.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblNewCodeStatus.Appearance.Image = My.Resources.Resources.Fendaren_Indicator_Yes
        Me.lblNewCodeStatus.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNewCodeStatus.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblNewCodeStatus.Location = New System.Drawing.Point(308, 43)
        Me.lblNewCodeStatus.Name = "lblNewCodeStatus"
        Me.lblNewCodeStatus.Size = New System.Drawing.Size(21, 16)
        Me.lblNewCodeStatus.TabIndex = 104
        Me.lblNewCodeStatus.Text = "-"
        Me.lblNewCodeStatus.Visible = False
        '
        'TxtStockCode
        '
        Me.TxtStockCode.Location = New System.Drawing.Point(152, 41)
        Me.TxtStockCode.Name = "TxtStockCode"
        Me.TxtStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtStockCode.Size = New System.Drawing.Size(150, 20)
        Me.TxtStockCode.TabIndex = 3
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtStockCode, ConditionValidationRule16)
        '
        'lblLocationRating
        '
        Me.lblLocationRating.Location = New System.Drawing.Point(30, 312)
        Me.lblLocationRating.Name = "lblLocationRating"
        Me.lblLocationRating.Size = New System.Drawing.Size(81, 13)
        Me.lblLocationRating.TabIndex = 103
        Me.lblLocationRating.Text = "lblLocationRating"
        '
        'TxtLocationRating
        '
        Me.TxtLocationRating.Location = New System.Drawing.Point(152, 309)
        Me.TxtLocationRating.Name = "TxtLocationRating"
        Me.TxtLocationRating.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtLocationRating.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLocationRating.Size = New System.Drawing.Size(150, 20)
        Me.TxtLocationRating.TabIndex = 12
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtLocationRating, ConditionValidationRule17)
        '
        'lblLocationCode
        '
        Me.lblLocationCode.Location = New System.Drawing.Point(30, 286)
        Me.lblLocationCode.Name = "lblLocationCode"
        Me.lblLocationCode.Size = New System.Drawing.Size(75, 13)
        Me.lblLocationCode.TabIndex = 102
        Me.lblLocationCode.Text = "lblLocationCode"
        '
        'TxtLocationCode
        '
        Me.TxtLocationCode.Location = New System.Drawing.Point(152, 283)
        Me.TxtLocationCode.Name = "TxtLocationCode"
        Me.TxtLocationCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtLocationCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLocationCode.Size = New System.Drawing.Size(150, 20)
        Me.TxtLocationCode.TabIndex = 11
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtLocationCode, ConditionValidationRule18)
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(30, 200)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(49, 13)
        Me.lblAddress.TabIndex = 24
        Me.lblAddress.Text = "lblAddress"
        '
        'TxtAddress
        '
        Me.TxtAddress.Location = New System.Drawing.Point(152, 197)
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtAddress.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAddress.Size = New System.Drawing.Size(325, 80)
        Me.TxtAddress.TabIndex = 10
        Me.TxtAddress.UseOptimizedRendering = True
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtAddress, ConditionValidationRule19)
        '
        'lblPropertyType
        '
        Me.lblPropertyType.Location = New System.Drawing.Point(30, 174)
        Me.lblPropertyType.Name = "lblPropertyType"
        Me.lblPropertyType.Size = New System.Drawing.Size(76, 13)
        Me.lblPropertyType.TabIndex = 22
        Me.lblPropertyType.Text = "lblPropertyType"
        '
        'CmbPropertyType
        '
        Me.CmbPropertyType.Location = New System.Drawing.Point(152, 171)
        Me.CmbPropertyType.Name = "CmbPropertyType"
        Me.CmbPropertyType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbPropertyType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPropertyType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbPropertyType.Properties.DropDownRows = 8
        Me.CmbPropertyType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbPropertyType.Properties.HotTrackItems = False
        Me.CmbPropertyType.Properties.NullText = ""
        Me.CmbPropertyType.Properties.PopupWidth = 350
        Me.CmbPropertyType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbPropertyType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbPropertyType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbPropertyType.Size = New System.Drawing.Size(150, 20)
        Me.CmbPropertyType.TabIndex = 9
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.CmbPropertyType, ConditionValidationRule20)
        '
        'lblFunctionalCurrency
        '
        Me.lblFunctionalCurrency.Location = New System.Drawing.Point(30, 148)
        Me.lblFunctionalCurrency.Name = "lblFunctionalCurrency"
        Me.lblFunctionalCurrency.Size = New System.Drawing.Size(103, 13)
        Me.lblFunctionalCurrency.TabIndex = 20
        Me.lblFunctionalCurrency.Text = "lblFunctionalCurrency"
        '
        'CmbFunCurrency
        '
        Me.CmbFunCurrency.Location = New System.Drawing.Point(152, 145)
        Me.CmbFunCurrency.Name = "CmbFunCurrency"
        Me.CmbFunCurrency.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbFunCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFunCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFunCurrency.Properties.DropDownRows = 8
        Me.CmbFunCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbFunCurrency.Properties.HotTrackItems = False
        Me.CmbFunCurrency.Properties.NullText = ""
        Me.CmbFunCurrency.Properties.PopupWidth = 350
        Me.CmbFunCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbFunCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbFunCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFunCurrency.Size = New System.Drawing.Size(150, 20)
        Me.CmbFunCurrency.TabIndex = 8
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.CmbFunCurrency, ConditionValidationRule21)
        '
        'CmbCountry
        '
        Me.CmbCountry.Location = New System.Drawing.Point(152, 119)
        Me.CmbCountry.Name = "CmbCountry"
        Me.CmbCountry.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbCountry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCountry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCountry.Properties.DropDownRows = 8
        Me.CmbCountry.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCountry.Properties.HotTrackItems = False
        Me.CmbCountry.Properties.NullText = ""
        Me.CmbCountry.Properties.PopupWidth = 350
        Me.CmbCountry.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbCountry.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbCountry.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCountry.Size = New System.Drawing.Size(150, 20)
        Me.CmbCountry.TabIndex = 7
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule22.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.CmbCountry, ConditionValidationRule22)
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(30, 122)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(49, 13)
        Me.lblCountry.TabIndex = 18
        Me.lblCountry.Text = "lblCountry"
        '
        'TxtPropertyName
        '
        Me.TxtPropertyName.Location = New System.Drawing.Point(152, 67)
        Me.TxtPropertyName.Name = "TxtPropertyName"
        Me.TxtPropertyName.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtPropertyName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPropertyName.Size = New System.Drawing.Size(325, 20)
        Me.TxtPropertyName.TabIndex = 5
        ConditionValidationRule23.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule23.ErrorText = "This value is not valid"
        Me.dvpBuy.SetValidationRule(Me.TxtPropertyName, ConditionValidationRule23)
        '
        'lblPropertyName
        '
        Me.lblPropertyName.Location = New System.Drawing.Point(30, 70)
        Me.lblPropertyName.Name = "lblPropertyName"
        Me.lblPropertyName.Size = New System.Drawing.Size(79, 13)
        Me.lblPropertyName.TabIndex = 17
        Me.lblPropertyName.Text = "lblPropertyName"
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(152, 41)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupWidth = 350
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbStockCode.TabIndex = 4
        '
        'lblPropertyCode
        '
        Me.lblPropertyCode.Location = New System.Drawing.Point(30, 44)
        Me.lblPropertyCode.Name = "lblPropertyCode"
        Me.lblPropertyCode.Size = New System.Drawing.Size(77, 13)
        Me.lblPropertyCode.TabIndex = 16
        Me.lblPropertyCode.Text = "lblPropertyCode"
        '
        'dvpBuy
        '
        Me.dvpBuy.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'UcRProBuySell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GrpProperty)
        Me.Controls.Add(Me.GrpTransaction)
        Me.Controls.Add(Me.pFooter)
        Me.Name = "UcRProBuySell"
        Me.Size = New System.Drawing.Size(1024, 768)
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.GrpTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpTransaction.ResumeLayout(False)
        Me.GrpTransaction.PerformLayout()
        CType(Me.GrpDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDetails.ResumeLayout(False)
        Me.GrpDetails.PerformLayout()
        CType(Me.CmbCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFXGain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRealisedGain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtExchangeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTaxes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStampDuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCommission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCostSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFundCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBuySell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTranMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpProperty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpProperty.ResumeLayout(False)
        Me.GrpProperty.PerformLayout()
        CType(Me.TxtDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLocationRating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLocationCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPropertyType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFunCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPropertyName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBuy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpTransaction As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbTranMode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblTransactionType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picBuySell As System.Windows.Forms.PictureBox
    Friend WithEvents GrpProperty As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtFundCurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFundCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPropertyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPropertyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPropertyName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCountry As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCountry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFunctionalCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbFunCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPropertyType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbPropertyType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblLocationCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLocationCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLocationRating As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLocationRating As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCostSC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrpDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtCostSC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCommission As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCommission As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStampDuty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtStampDuty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTaxes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTaxes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOtherExpenses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOtherExpenses As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblExchangeRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtExchangeRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRealisedGain As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRealisedGain As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFXGain As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtFXGain As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpBuy As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblNewCodeStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDesc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblCP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCP As FendarenControls.FendarenLookUpEdit
End Class
