<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSBLTransaction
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
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CompareAgainstControlValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSBLTransaction))
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.grpSecLending = New DevExpress.XtraEditors.GroupControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbTranType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblTranType = New DevExpress.XtraEditors.LabelControl()
        Me.lblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpLendingDetails = New DevExpress.XtraEditors.GroupControl()
        Me.LblDLMaximum = New DevExpress.XtraEditors.LabelControl()
        Me.LblDealerLimit = New DevExpress.XtraEditors.LabelControl()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.ChkEndDate = New DevExpress.XtraEditors.CheckEdit()
        Me.lblUnitMaximum = New DevExpress.XtraEditors.LabelControl()
        Me.lblRuleMaximum = New DevExpress.XtraEditors.LabelControl()
        Me.lblLendingRate = New DevExpress.XtraEditors.LabelControl()
        Me.txtLendingFeeRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblLA = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCP = New FendarenControls.FendarenLookUpEdit()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnit = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnit = New DevExpress.XtraEditors.TextEdit()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpEndDate = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnIncreaseLimit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSecLending, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSecLending.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpLendingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLendingDetails.SuspendLayout()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLendingFeeRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(157, 57)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Size = New System.Drawing.Size(100, 20)
        Me.dtTradeDate.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.dtTradeDate, ConditionValidationRule1)
        '
        'grpSecLending
        '
        Me.grpSecLending.Controls.Add(Me.cmbStockCode)
        Me.grpSecLending.Controls.Add(Me.lblFundCode)
        Me.grpSecLending.Controls.Add(Me.cmbFundCode)
        Me.grpSecLending.Controls.Add(Me.cmbTranType)
        Me.grpSecLending.Controls.Add(Me.lblTranType)
        Me.grpSecLending.Controls.Add(Me.lblSecCode)
        Me.grpSecLending.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpSecLending.Location = New System.Drawing.Point(0, 50)
        Me.grpSecLending.Name = "grpSecLending"
        Me.grpSecLending.Size = New System.Drawing.Size(688, 115)
        Me.grpSecLending.TabIndex = 0
        Me.grpSecLending.Text = "grpSecLending"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(162, 56)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions14.EnableTransparency = False
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbStockCode.TabIndex = 2
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbStockCode, ConditionValidationRule2)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(45, 85)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 3
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(162, 82)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions15.EnableTransparency = False
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundCode.TabIndex = 3
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbFundCode, ConditionValidationRule3)
        '
        'cmbTranType
        '
        Me.cmbTranType.Location = New System.Drawing.Point(162, 30)
        Me.cmbTranType.Name = "cmbTranType"
        Me.cmbTranType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbTranType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbTranType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTranType.Properties.Items.AddRange(New Object() {"Securities Lending (ZO)", "Securities Borrowing (ZI)"})
        Me.cmbTranType.Size = New System.Drawing.Size(150, 20)
        Me.cmbTranType.TabIndex = 1
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbTranType, ConditionValidationRule4)
        '
        'lblTranType
        '
        Me.lblTranType.Location = New System.Drawing.Point(45, 33)
        Me.lblTranType.Name = "lblTranType"
        Me.lblTranType.Size = New System.Drawing.Size(56, 13)
        Me.lblTranType.TabIndex = 0
        Me.lblTranType.Text = "lblTranType"
        '
        'lblSecCode
        '
        Me.lblSecCode.Location = New System.Drawing.Point(45, 59)
        Me.lblSecCode.Name = "lblSecCode"
        Me.lblSecCode.Size = New System.Drawing.Size(52, 13)
        Me.lblSecCode.TabIndex = 5
        Me.lblSecCode.Text = "lblSecCode"
        '
        'grpLendingDetails
        '
        Me.grpLendingDetails.Controls.Add(Me.LblDLMaximum)
        Me.grpLendingDetails.Controls.Add(Me.LblDealerLimit)
        Me.grpLendingDetails.Controls.Add(Me.lblSettleDate)
        Me.grpLendingDetails.Controls.Add(Me.dtSettleDate)
        Me.grpLendingDetails.Controls.Add(Me.ChkEndDate)
        Me.grpLendingDetails.Controls.Add(Me.lblUnitMaximum)
        Me.grpLendingDetails.Controls.Add(Me.lblRuleMaximum)
        Me.grpLendingDetails.Controls.Add(Me.lblLendingRate)
        Me.grpLendingDetails.Controls.Add(Me.txtLendingFeeRate)
        Me.grpLendingDetails.Controls.Add(Me.lblLA)
        Me.grpLendingDetails.Controls.Add(Me.cmbCP)
        Me.grpLendingDetails.Controls.Add(Me.lblMaturityDate)
        Me.grpLendingDetails.Controls.Add(Me.dtMaturityDate)
        Me.grpLendingDetails.Controls.Add(Me.lblTradeDate)
        Me.grpLendingDetails.Controls.Add(Me.dtTradeDate)
        Me.grpLendingDetails.Controls.Add(Me.lblUnit)
        Me.grpLendingDetails.Controls.Add(Me.txtUnit)
        Me.grpLendingDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpLendingDetails.Location = New System.Drawing.Point(0, 165)
        Me.grpLendingDetails.Name = "grpLendingDetails"
        Me.grpLendingDetails.Size = New System.Drawing.Size(688, 285)
        Me.grpLendingDetails.TabIndex = 4
        Me.grpLendingDetails.Text = "grpLendingDetails"
        '
        'LblDLMaximum
        '
        Me.LblDLMaximum.Location = New System.Drawing.Point(541, 153)
        Me.LblDLMaximum.Name = "LblDLMaximum"
        Me.LblDLMaximum.Size = New System.Drawing.Size(4, 13)
        Me.LblDLMaximum.TabIndex = 25
        Me.LblDLMaximum.Text = "-"
        '
        'LblDealerLimit
        '
        Me.LblDealerLimit.Location = New System.Drawing.Point(541, 138)
        Me.LblDealerLimit.Name = "LblDealerLimit"
        Me.LblDealerLimit.Size = New System.Drawing.Size(59, 13)
        Me.LblDealerLimit.TabIndex = 24
        Me.LblDealerLimit.Text = "Dealer Limit:"
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(40, 86)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 21
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(157, 83)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Size = New System.Drawing.Size(100, 20)
        Me.dtSettleDate.TabIndex = 7
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.dtSettleDate, ConditionValidationRule5)
        '
        'ChkEndDate
        '
        Me.ChkEndDate.Location = New System.Drawing.Point(263, 109)
        Me.ChkEndDate.Name = "ChkEndDate"
        Me.ChkEndDate.Properties.Caption = ""
        Me.ChkEndDate.Size = New System.Drawing.Size(20, 19)
        Me.ChkEndDate.TabIndex = 19
        '
        'lblUnitMaximum
        '
        Me.lblUnitMaximum.Location = New System.Drawing.Point(415, 150)
        Me.lblUnitMaximum.Name = "lblUnitMaximum"
        Me.lblUnitMaximum.Size = New System.Drawing.Size(4, 13)
        Me.lblUnitMaximum.TabIndex = 18
        Me.lblUnitMaximum.Text = "-"
        '
        'lblRuleMaximum
        '
        Me.lblRuleMaximum.Location = New System.Drawing.Point(415, 135)
        Me.lblRuleMaximum.Name = "lblRuleMaximum"
        Me.lblRuleMaximum.Size = New System.Drawing.Size(72, 13)
        Me.lblRuleMaximum.TabIndex = 17
        Me.lblRuleMaximum.Text = "Rule Maximum:"
        '
        'lblLendingRate
        '
        Me.lblLendingRate.Location = New System.Drawing.Point(40, 174)
        Me.lblLendingRate.Name = "lblLendingRate"
        Me.lblLendingRate.Size = New System.Drawing.Size(70, 13)
        Me.lblLendingRate.TabIndex = 16
        Me.lblLendingRate.Text = "lblLendingRate"
        '
        'txtLendingFeeRate
        '
        Me.txtLendingFeeRate.EditValue = ""
        Me.txtLendingFeeRate.Location = New System.Drawing.Point(157, 171)
        Me.txtLendingFeeRate.Name = "txtLendingFeeRate"
        Me.txtLendingFeeRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLendingFeeRate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.txtLendingFeeRate.Properties.Appearance.Options.UseBackColor = True
        Me.txtLendingFeeRate.Properties.Appearance.Options.UseFont = True
        Me.txtLendingFeeRate.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLendingFeeRate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLendingFeeRate.Properties.Mask.EditMask = "p"
        Me.txtLendingFeeRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLendingFeeRate.Size = New System.Drawing.Size(250, 30)
        Me.txtLendingFeeRate.TabIndex = 10
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        ConditionValidationRule6.Value1 = "0"
        Me.dvpSave.SetValidationRule(Me.txtLendingFeeRate, ConditionValidationRule6)
        '
        'lblLA
        '
        Me.lblLA.Location = New System.Drawing.Point(40, 34)
        Me.lblLA.Name = "lblLA"
        Me.lblLA.Size = New System.Drawing.Size(22, 13)
        Me.lblLA.TabIndex = 14
        Me.lblLA.Text = "lblLA"
        '
        'cmbCP
        '
        Me.cmbCP.Location = New System.Drawing.Point(157, 31)
        Me.cmbCP.Name = "cmbCP"
        Me.cmbCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCP.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions16.EnableTransparency = False
        Me.cmbCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbCP.Properties.DropDownRows = 8
        Me.cmbCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.cmbCP.Properties.HotTrackItems = False
        Me.cmbCP.Properties.NullText = ""
        Me.cmbCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCP.Size = New System.Drawing.Size(175, 20)
        Me.cmbCP.TabIndex = 5
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbCP, ConditionValidationRule7)
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.Location = New System.Drawing.Point(40, 112)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(73, 13)
        Me.lblMaturityDate.TabIndex = 12
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'dtMaturityDate
        '
        Me.dtMaturityDate.EditValue = Nothing
        Me.dtMaturityDate.Location = New System.Drawing.Point(157, 109)
        Me.dtMaturityDate.Name = "dtMaturityDate"
        Me.dtMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtMaturityDate.Size = New System.Drawing.Size(100, 20)
        Me.dtMaturityDate.TabIndex = 8
        CompareAgainstControlValidationRule1.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.GreaterOrEqual
        CompareAgainstControlValidationRule1.Control = Me.dtTradeDate
        CompareAgainstControlValidationRule1.ErrorText = "End Date must Greater or Equal to Start Date"
        Me.dvpEndDate.SetValidationRule(Me.dtMaturityDate, CompareAgainstControlValidationRule1)
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.dtMaturityDate, ConditionValidationRule8)
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(40, 60)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 10
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'lblUnit
        '
        Me.lblUnit.Location = New System.Drawing.Point(40, 138)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(29, 13)
        Me.lblUnit.TabIndex = 8
        Me.lblUnit.Text = "lblUnit"
        '
        'txtUnit
        '
        Me.txtUnit.EditValue = ""
        Me.txtUnit.Location = New System.Drawing.Point(157, 135)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUnit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.txtUnit.Properties.Appearance.Options.UseBackColor = True
        Me.txtUnit.Properties.Appearance.Options.UseFont = True
        Me.txtUnit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtUnit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtUnit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtUnit.Size = New System.Drawing.Size(250, 30)
        Me.txtUnit.TabIndex = 9
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule9.ErrorText = "This value is not valid"
        ConditionValidationRule9.Value1 = "0"
        Me.dvpSave.SetValidationRule(Me.txtUnit, ConditionValidationRule9)
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'dvpEndDate
        '
        Me.dvpEndDate.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(688, 50)
        Me.PnHeader.TabIndex = 66
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(45, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(33, 13)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnIncreaseLimit)
        Me.PnFooter.Controls.Add(Me.btnSave)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 390)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(688, 60)
        Me.PnFooter.TabIndex = 67
        '
        'BtnIncreaseLimit
        '
        Me.BtnIncreaseLimit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnIncreaseLimit.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnIncreaseLimit.ImageOptions.Image = CType(resources.GetObject("BtnIncreaseLimit.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnIncreaseLimit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnIncreaseLimit.Location = New System.Drawing.Point(2, 2)
        Me.BtnIncreaseLimit.Name = "BtnIncreaseLimit"
        Me.BtnIncreaseLimit.Size = New System.Drawing.Size(100, 56)
        Me.BtnIncreaseLimit.TabIndex = 107
        Me.BtnIncreaseLimit.Text = "BtnIncreaseLimit"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(586, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 56)
        Me.btnSave.TabIndex = 12
        Me.btnSave.Text = "btnSave"
        '
        'FormSBLTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 450)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.grpLendingDetails)
        Me.Controls.Add(Me.grpSecLending)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormSBLTransaction"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormSecLendingTrn"
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSecLending, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSecLending.ResumeLayout(False)
        Me.grpSecLending.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpLendingDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLendingDetails.ResumeLayout(False)
        Me.grpLendingDetails.PerformLayout()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLendingFeeRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpSecLending As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblTranType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbTranType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents grpLendingDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblSecCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMaturityDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblLendingRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLendingFeeRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLA As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCP As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblRuleMaximum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUnitMaximum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpEndDate As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents ChkEndDate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnIncreaseLimit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblDLMaximum As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDealerLimit As DevExpress.XtraEditors.LabelControl
End Class
