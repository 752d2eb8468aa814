<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGAgentCommAdjustment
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
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentCommAdjustment))
        Me.grpEntry = New DevExpress.XtraEditors.GroupControl()
        Me.lblCovenantCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCovenantCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblSubAgentCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSubAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblTotalCommIncTax = New DevExpress.XtraEditors.LabelControl()
        Me.txtTotalCommIncTax = New DevExpress.XtraEditors.TextEdit()
        Me.lblOptional = New DevExpress.XtraEditors.LabelControl()
        Me.lblStockCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblTaxCommTaxAmt = New DevExpress.XtraEditors.LabelControl()
        Me.txtCommTaxAmt = New DevExpress.XtraEditors.TextEdit()
        Me.lblDesc = New DevExpress.XtraEditors.LabelControl()
        Me.lblCommAmt = New DevExpress.XtraEditors.LabelControl()
        Me.txtCommAmt = New DevExpress.XtraEditors.TextEdit()
        Me.mmDesc = New DevExpress.XtraEditors.MemoEdit()
        Me.dtpDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCurrencyCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblAgentCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrencyCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.cmbCommAssetClass = New FendarenControls.FendarenLookUpEdit()
        Me.lblCommAssetClass = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.CalcTaxRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblTaxRate = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.dvpCommEntry = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grpEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEntry.SuspendLayout()
        CType(Me.cmbCovenantCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSubAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCommIncTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommTaxAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcTaxRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.dvpCommEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpEntry
        '
        Me.grpEntry.Controls.Add(Me.lblCovenantCode)
        Me.grpEntry.Controls.Add(Me.cmbCovenantCode)
        Me.grpEntry.Controls.Add(Me.lblSubAgentCode)
        Me.grpEntry.Controls.Add(Me.cmbSubAgentCode)
        Me.grpEntry.Controls.Add(Me.lblTotalCommIncTax)
        Me.grpEntry.Controls.Add(Me.txtTotalCommIncTax)
        Me.grpEntry.Controls.Add(Me.lblOptional)
        Me.grpEntry.Controls.Add(Me.lblStockCode)
        Me.grpEntry.Controls.Add(Me.cmbStockCode)
        Me.grpEntry.Controls.Add(Me.lblTaxCommTaxAmt)
        Me.grpEntry.Controls.Add(Me.txtCommTaxAmt)
        Me.grpEntry.Controls.Add(Me.lblDesc)
        Me.grpEntry.Controls.Add(Me.lblCommAmt)
        Me.grpEntry.Controls.Add(Me.txtCommAmt)
        Me.grpEntry.Controls.Add(Me.mmDesc)
        Me.grpEntry.Controls.Add(Me.dtpDate)
        Me.grpEntry.Controls.Add(Me.lblDate)
        Me.grpEntry.Controls.Add(Me.lblCurrencyCode)
        Me.grpEntry.Controls.Add(Me.lblFundCode)
        Me.grpEntry.Controls.Add(Me.lblAgentCode)
        Me.grpEntry.Controls.Add(Me.cmbCurrencyCode)
        Me.grpEntry.Controls.Add(Me.cmbFundCode)
        Me.grpEntry.Controls.Add(Me.cmbCommAssetClass)
        Me.grpEntry.Controls.Add(Me.lblCommAssetClass)
        Me.grpEntry.Controls.Add(Me.cmbAgentCode)
        Me.grpEntry.Controls.Add(Me.btnClear)
        Me.grpEntry.Controls.Add(Me.CalcTaxRate)
        Me.grpEntry.Controls.Add(Me.lblTaxRate)
        Me.grpEntry.Controls.Add(Me.btnSave)
        Me.grpEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEntry.Location = New System.Drawing.Point(0, 73)
        Me.grpEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpEntry.Name = "grpEntry"
        Me.grpEntry.Size = New System.Drawing.Size(596, 629)
        Me.grpEntry.TabIndex = 119
        Me.grpEntry.Text = "grpEntry"
        '
        'lblCovenantCode
        '
        Me.lblCovenantCode.Location = New System.Drawing.Point(52, 394)
        Me.lblCovenantCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCovenantCode.Name = "lblCovenantCode"
        Me.lblCovenantCode.Size = New System.Drawing.Size(95, 16)
        Me.lblCovenantCode.TabIndex = 137
        Me.lblCovenantCode.Text = "lblCovenantCode"
        '
        'cmbCovenantCode
        '
        Me.cmbCovenantCode.Location = New System.Drawing.Point(212, 391)
        Me.cmbCovenantCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCovenantCode.Name = "cmbCovenantCode"
        Me.cmbCovenantCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbCovenantCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCovenantCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCovenantCode.Properties.DropDownRows = 8
        Me.cmbCovenantCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCovenantCode.Properties.HotTrackItems = False
        Me.cmbCovenantCode.Properties.NullText = ""
        Me.cmbCovenantCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCovenantCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCovenantCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCovenantCode.Size = New System.Drawing.Size(152, 22)
        Me.cmbCovenantCode.TabIndex = 11
        '
        'lblSubAgentCode
        '
        Me.lblSubAgentCode.Location = New System.Drawing.Point(52, 153)
        Me.lblSubAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblSubAgentCode.Name = "lblSubAgentCode"
        Me.lblSubAgentCode.Size = New System.Drawing.Size(97, 16)
        Me.lblSubAgentCode.TabIndex = 135
        Me.lblSubAgentCode.Text = "lblSubAgentCode"
        '
        'cmbSubAgentCode
        '
        Me.cmbSubAgentCode.Location = New System.Drawing.Point(212, 150)
        Me.cmbSubAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSubAgentCode.Name = "cmbSubAgentCode"
        Me.cmbSubAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSubAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSubAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbSubAgentCode.Properties.DropDownRows = 8
        Me.cmbSubAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbSubAgentCode.Properties.HotTrackItems = False
        Me.cmbSubAgentCode.Properties.NullText = ""
        Me.cmbSubAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbSubAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbSubAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSubAgentCode.Size = New System.Drawing.Size(152, 22)
        Me.cmbSubAgentCode.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpCommEntry.SetValidationRule(Me.cmbSubAgentCode, ConditionValidationRule2)
        '
        'lblTotalCommIncTax
        '
        Me.lblTotalCommIncTax.Location = New System.Drawing.Point(52, 328)
        Me.lblTotalCommIncTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTotalCommIncTax.Name = "lblTotalCommIncTax"
        Me.lblTotalCommIncTax.Size = New System.Drawing.Size(118, 16)
        Me.lblTotalCommIncTax.TabIndex = 133
        Me.lblTotalCommIncTax.Text = "lblTotalCommIncTax"
        '
        'txtTotalCommIncTax
        '
        Me.txtTotalCommIncTax.Enabled = False
        Me.txtTotalCommIncTax.Location = New System.Drawing.Point(212, 325)
        Me.txtTotalCommIncTax.Name = "txtTotalCommIncTax"
        Me.txtTotalCommIncTax.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalCommIncTax.Properties.Appearance.Options.UseBackColor = True
        Me.txtTotalCommIncTax.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalCommIncTax.Properties.MaskSettings.Set("mask", "n")
        Me.txtTotalCommIncTax.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalCommIncTax.Size = New System.Drawing.Size(152, 22)
        Me.txtTotalCommIncTax.TabIndex = 10
        '
        'lblOptional
        '
        Me.lblOptional.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.lblOptional.Appearance.Options.UseFont = True
        Me.lblOptional.Location = New System.Drawing.Point(52, 361)
        Me.lblOptional.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblOptional.Name = "lblOptional"
        Me.lblOptional.Size = New System.Drawing.Size(58, 16)
        Me.lblOptional.TabIndex = 131
        Me.lblOptional.Text = "Optional:"
        '
        'lblStockCode
        '
        Me.lblStockCode.Location = New System.Drawing.Point(52, 421)
        Me.lblStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblStockCode.Name = "lblStockCode"
        Me.lblStockCode.Size = New System.Drawing.Size(73, 16)
        Me.lblStockCode.TabIndex = 130
        Me.lblStockCode.Text = "lblStockCode"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(212, 418)
        Me.cmbStockCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(152, 22)
        Me.cmbStockCode.TabIndex = 12
        '
        'lblTaxCommTaxAmt
        '
        Me.lblTaxCommTaxAmt.Location = New System.Drawing.Point(52, 300)
        Me.lblTaxCommTaxAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblTaxCommTaxAmt.Name = "lblTaxCommTaxAmt"
        Me.lblTaxCommTaxAmt.Size = New System.Drawing.Size(115, 16)
        Me.lblTaxCommTaxAmt.TabIndex = 128
        Me.lblTaxCommTaxAmt.Text = "lblTaxCommTaxAmt"
        '
        'txtCommTaxAmt
        '
        Me.txtCommTaxAmt.Location = New System.Drawing.Point(212, 297)
        Me.txtCommTaxAmt.Name = "txtCommTaxAmt"
        Me.txtCommTaxAmt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCommTaxAmt.Properties.Appearance.Options.UseBackColor = True
        Me.txtCommTaxAmt.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCommTaxAmt.Properties.MaskSettings.Set("mask", "n")
        Me.txtCommTaxAmt.Properties.UseMaskAsDisplayFormat = True
        Me.txtCommTaxAmt.Size = New System.Drawing.Size(152, 22)
        Me.txtCommTaxAmt.TabIndex = 9
        '
        'lblDesc
        '
        Me.lblDesc.Location = New System.Drawing.Point(52, 448)
        Me.lblDesc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(40, 16)
        Me.lblDesc.TabIndex = 126
        Me.lblDesc.Text = "lblDesc"
        '
        'lblCommAmt
        '
        Me.lblCommAmt.Location = New System.Drawing.Point(52, 242)
        Me.lblCommAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCommAmt.Name = "lblCommAmt"
        Me.lblCommAmt.Size = New System.Drawing.Size(73, 16)
        Me.lblCommAmt.TabIndex = 125
        Me.lblCommAmt.Text = "lblCommAmt"
        '
        'txtCommAmt
        '
        Me.txtCommAmt.Location = New System.Drawing.Point(212, 239)
        Me.txtCommAmt.Name = "txtCommAmt"
        Me.txtCommAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtCommAmt.Properties.Appearance.Options.UseBackColor = True
        Me.txtCommAmt.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCommAmt.Properties.MaskSettings.Set("mask", "n")
        Me.txtCommAmt.Properties.UseMaskAsDisplayFormat = True
        Me.txtCommAmt.Size = New System.Drawing.Size(152, 22)
        Me.txtCommAmt.TabIndex = 7
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.NotEquals
        ConditionValidationRule3.ErrorText = "This value is not valid"
        ConditionValidationRule3.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.dvpCommEntry.SetValidationRule(Me.txtCommAmt, ConditionValidationRule3)
        '
        'mmDesc
        '
        Me.mmDesc.Location = New System.Drawing.Point(212, 447)
        Me.mmDesc.Name = "mmDesc"
        Me.mmDesc.Size = New System.Drawing.Size(320, 50)
        Me.mmDesc.TabIndex = 13
        '
        'dtpDate
        '
        Me.dtpDate.EditValue = Nothing
        Me.dtpDate.Location = New System.Drawing.Point(212, 61)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.dtpDate.Size = New System.Drawing.Size(152, 22)
        Me.dtpDate.TabIndex = 1
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(52, 67)
        Me.lblDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(39, 16)
        Me.lblDate.TabIndex = 122
        Me.lblDate.Text = "lblDate"
        '
        'lblCurrencyCode
        '
        Me.lblCurrencyCode.Location = New System.Drawing.Point(52, 213)
        Me.lblCurrencyCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCurrencyCode.Name = "lblCurrencyCode"
        Me.lblCurrencyCode.Size = New System.Drawing.Size(93, 16)
        Me.lblCurrencyCode.TabIndex = 42
        Me.lblCurrencyCode.Text = "lblCurrencyCode"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(52, 183)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 40
        Me.lblFundCode.Text = "lblFundCode"
        '
        'lblAgentCode
        '
        Me.lblAgentCode.Location = New System.Drawing.Point(52, 123)
        Me.lblAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblAgentCode.Name = "lblAgentCode"
        Me.lblAgentCode.Size = New System.Drawing.Size(75, 16)
        Me.lblAgentCode.TabIndex = 39
        Me.lblAgentCode.Text = "lblAgentCode"
        '
        'cmbCurrencyCode
        '
        Me.cmbCurrencyCode.Location = New System.Drawing.Point(212, 210)
        Me.cmbCurrencyCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCurrencyCode.Name = "cmbCurrencyCode"
        Me.cmbCurrencyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCurrencyCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCurrencyCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCurrencyCode.Properties.DropDownRows = 8
        Me.cmbCurrencyCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCurrencyCode.Properties.HotTrackItems = False
        Me.cmbCurrencyCode.Properties.NullText = ""
        Me.cmbCurrencyCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCurrencyCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCurrencyCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCurrencyCode.Size = New System.Drawing.Size(152, 22)
        Me.cmbCurrencyCode.TabIndex = 6
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpCommEntry.SetValidationRule(Me.cmbCurrencyCode, ConditionValidationRule4)
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(212, 180)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(152, 22)
        Me.cmbFundCode.TabIndex = 5
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpCommEntry.SetValidationRule(Me.cmbFundCode, ConditionValidationRule5)
        '
        'cmbCommAssetClass
        '
        Me.cmbCommAssetClass.Location = New System.Drawing.Point(212, 90)
        Me.cmbCommAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCommAssetClass.Name = "cmbCommAssetClass"
        Me.cmbCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbCommAssetClass.Properties.DropDownRows = 8
        Me.cmbCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCommAssetClass.Properties.HotTrackItems = False
        Me.cmbCommAssetClass.Properties.NullText = ""
        Me.cmbCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCommAssetClass.Size = New System.Drawing.Size(152, 22)
        Me.cmbCommAssetClass.TabIndex = 2
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpCommEntry.SetValidationRule(Me.cmbCommAssetClass, ConditionValidationRule6)
        '
        'lblCommAssetClass
        '
        Me.lblCommAssetClass.Location = New System.Drawing.Point(52, 93)
        Me.lblCommAssetClass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCommAssetClass.Name = "lblCommAssetClass"
        Me.lblCommAssetClass.Size = New System.Drawing.Size(111, 16)
        Me.lblCommAssetClass.TabIndex = 35
        Me.lblCommAssetClass.Text = "lblCommAssetClass"
        '
        'cmbAgentCode
        '
        Me.cmbAgentCode.Location = New System.Drawing.Point(212, 120)
        Me.cmbAgentCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbAgentCode.Name = "cmbAgentCode"
        Me.cmbAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAgentCode.Properties.DropDownRows = 8
        Me.cmbAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAgentCode.Properties.HotTrackItems = False
        Me.cmbAgentCode.Properties.NullText = ""
        Me.cmbAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbAgentCode.Size = New System.Drawing.Size(152, 22)
        Me.cmbAgentCode.TabIndex = 3
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpCommEntry.SetValidationRule(Me.cmbAgentCode, ConditionValidationRule1)
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnClear.Location = New System.Drawing.Point(426, 519)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(104, 69)
        Me.btnClear.TabIndex = 15
        Me.btnClear.Text = "btnClear"
        '
        'CalcTaxRate
        '
        Me.CalcTaxRate.Location = New System.Drawing.Point(212, 268)
        Me.CalcTaxRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalcTaxRate.Name = "CalcTaxRate"
        Me.CalcTaxRate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CalcTaxRate.Properties.Appearance.Options.UseBackColor = True
        Me.CalcTaxRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.CalcTaxRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CalcTaxRate.Properties.MaskSettings.Set("mask", "p4")
        Me.CalcTaxRate.Size = New System.Drawing.Size(152, 22)
        Me.CalcTaxRate.TabIndex = 8
        '
        'lblTaxRate
        '
        Me.lblTaxRate.Location = New System.Drawing.Point(52, 271)
        Me.lblTaxRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblTaxRate.Name = "lblTaxRate"
        Me.lblTaxRate.Size = New System.Drawing.Size(60, 16)
        Me.lblTaxRate.TabIndex = 26
        Me.lblTaxRate.Text = "lblTaxRate"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.ImageOptions.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(316, 519)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 69)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "btnSave"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(32, 6)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(66, 68)
        Me.PicHeader.TabIndex = 5
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(127, 22)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(304, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Agent Commission Adjustment Entry"
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(596, 73)
        Me.PcHeader.TabIndex = 120
        '
        'FormRAGAgentCommAdjustment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(596, 702)
        Me.Controls.Add(Me.grpEntry)
        Me.Controls.Add(Me.PcHeader)
        Me.Name = "FormRAGAgentCommAdjustment"
        Me.Text = "FormRAGAgentCommAdjustment"
        CType(Me.grpEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEntry.ResumeLayout(False)
        Me.grpEntry.PerformLayout()
        CType(Me.cmbCovenantCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSubAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCommIncTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommTaxAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCommAssetClass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcTaxRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.dvpCommEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpEntry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblCurrencyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAgentCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCurrencyCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbCommAssetClass As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCommAssetClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CalcTaxRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblTaxRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtpDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mmDesc As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtCommAmt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCommAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpCommEntry As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblOptional As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblTaxCommTaxAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCommTaxAmt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTotalCommIncTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTotalCommIncTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSubAgentCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSubAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCovenantCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCovenantCode As FendarenControls.FendarenLookUpEdit
End Class
