<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRProValuation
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
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule17 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule18 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule19 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule20 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.GrpValuation = New DevExpress.XtraEditors.GroupControl()
        Me.lblMarketValueYield = New DevExpress.XtraEditors.LabelControl()
        Me.TxtMarketValueYield = New DevExpress.XtraEditors.TextEdit()
        Me.lblNetYield = New DevExpress.XtraEditors.LabelControl()
        Me.TxtNetYield = New DevExpress.XtraEditors.TextEdit()
        Me.lblGrossYield = New DevExpress.XtraEditors.LabelControl()
        Me.TxtGrossYield = New DevExpress.XtraEditors.TextEdit()
        Me.lblNetRental = New DevExpress.XtraEditors.LabelControl()
        Me.TxtNetRental = New DevExpress.XtraEditors.TextEdit()
        Me.lblActualOccupancyRate = New DevExpress.XtraEditors.LabelControl()
        Me.TxtActualOccupancyRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblAssumeOccupanceRate = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAssumeOccupancyRate = New DevExpress.XtraEditors.TextEdit()
        Me.lblOtherAnnualExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.TxtOtherAnnualExpenses = New DevExpress.XtraEditors.TextEdit()
        Me.lblStatutoryCharges = New DevExpress.XtraEditors.LabelControl()
        Me.TxtStatutoryCharges = New DevExpress.XtraEditors.TextEdit()
        Me.lblManagementFee = New DevExpress.XtraEditors.LabelControl()
        Me.TxtManagementFee = New DevExpress.XtraEditors.TextEdit()
        Me.lblGrossAnnualRental = New DevExpress.XtraEditors.LabelControl()
        Me.TxtGrossAnnualRental = New DevExpress.XtraEditors.TextEdit()
        Me.lblGrossRentalSpace = New DevExpress.XtraEditors.LabelControl()
        Me.TxtGrossRentalSpace = New DevExpress.XtraEditors.TextEdit()
        Me.lblTenant = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTenant = New FendarenControls.FendarenLookUpEdit()
        Me.lblPropValue = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPropValue = New DevExpress.XtraEditors.TextEdit()
        Me.lblValuePerSF = New DevExpress.XtraEditors.LabelControl()
        Me.TxtValuePerSF = New DevExpress.XtraEditors.TextEdit()
        Me.lblEffectiveArea = New DevExpress.XtraEditors.LabelControl()
        Me.TxtEffectiveArea = New DevExpress.XtraEditors.TextEdit()
        Me.lblLandAreaSF = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLandAreaSF = New DevExpress.XtraEditors.TextEdit()
        Me.lblLandValue = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLandValue = New DevExpress.XtraEditors.TextEdit()
        Me.lblAgeOfProperty = New DevExpress.XtraEditors.LabelControl()
        Me.TxtAgeOfProperty = New DevExpress.XtraEditors.TextEdit()
        Me.lblValuer = New DevExpress.XtraEditors.LabelControl()
        Me.CmbValuer = New FendarenControls.FendarenLookUpEdit()
        Me.lblValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.dvpValuation = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GrpValuation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpValuation.SuspendLayout()
        CType(Me.TxtMarketValueYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNetYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGrossYield.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNetRental.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtActualOccupancyRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAssumeOccupancyRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherAnnualExpenses.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStatutoryCharges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtManagementFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGrossAnnualRental.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGrossRentalSpace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTenant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPropValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtValuePerSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEffectiveArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLandAreaSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLandValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAgeOfProperty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbValuer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpValuation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LbTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(884, 51)
        Me.pRsOrderBanner.TabIndex = 54
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Icon_Valuation
        Me.PictureBox1.Location = New System.Drawing.Point(24, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(68, 14)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(56, 21)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "LbTitle"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 411)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(884, 60)
        Me.PanelControl1.TabIndex = 56
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(782, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 17
        Me.BtnSave.Text = "BtnSave"
        '
        'GrpValuation
        '
        Me.GrpValuation.Controls.Add(Me.lblMarketValueYield)
        Me.GrpValuation.Controls.Add(Me.TxtMarketValueYield)
        Me.GrpValuation.Controls.Add(Me.lblNetYield)
        Me.GrpValuation.Controls.Add(Me.TxtNetYield)
        Me.GrpValuation.Controls.Add(Me.lblGrossYield)
        Me.GrpValuation.Controls.Add(Me.TxtGrossYield)
        Me.GrpValuation.Controls.Add(Me.lblNetRental)
        Me.GrpValuation.Controls.Add(Me.TxtNetRental)
        Me.GrpValuation.Controls.Add(Me.lblActualOccupancyRate)
        Me.GrpValuation.Controls.Add(Me.TxtActualOccupancyRate)
        Me.GrpValuation.Controls.Add(Me.lblAssumeOccupanceRate)
        Me.GrpValuation.Controls.Add(Me.TxtAssumeOccupancyRate)
        Me.GrpValuation.Controls.Add(Me.lblOtherAnnualExpenses)
        Me.GrpValuation.Controls.Add(Me.TxtOtherAnnualExpenses)
        Me.GrpValuation.Controls.Add(Me.lblStatutoryCharges)
        Me.GrpValuation.Controls.Add(Me.TxtStatutoryCharges)
        Me.GrpValuation.Controls.Add(Me.lblManagementFee)
        Me.GrpValuation.Controls.Add(Me.TxtManagementFee)
        Me.GrpValuation.Controls.Add(Me.lblGrossAnnualRental)
        Me.GrpValuation.Controls.Add(Me.TxtGrossAnnualRental)
        Me.GrpValuation.Controls.Add(Me.lblGrossRentalSpace)
        Me.GrpValuation.Controls.Add(Me.TxtGrossRentalSpace)
        Me.GrpValuation.Controls.Add(Me.lblTenant)
        Me.GrpValuation.Controls.Add(Me.CmbTenant)
        Me.GrpValuation.Controls.Add(Me.lblPropValue)
        Me.GrpValuation.Controls.Add(Me.TxtPropValue)
        Me.GrpValuation.Controls.Add(Me.lblValuePerSF)
        Me.GrpValuation.Controls.Add(Me.TxtValuePerSF)
        Me.GrpValuation.Controls.Add(Me.lblEffectiveArea)
        Me.GrpValuation.Controls.Add(Me.TxtEffectiveArea)
        Me.GrpValuation.Controls.Add(Me.lblLandAreaSF)
        Me.GrpValuation.Controls.Add(Me.TxtLandAreaSF)
        Me.GrpValuation.Controls.Add(Me.lblLandValue)
        Me.GrpValuation.Controls.Add(Me.TxtLandValue)
        Me.GrpValuation.Controls.Add(Me.lblAgeOfProperty)
        Me.GrpValuation.Controls.Add(Me.TxtAgeOfProperty)
        Me.GrpValuation.Controls.Add(Me.lblValuer)
        Me.GrpValuation.Controls.Add(Me.CmbValuer)
        Me.GrpValuation.Controls.Add(Me.lblValueDate)
        Me.GrpValuation.Controls.Add(Me.dtValueDate)
        Me.GrpValuation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpValuation.Location = New System.Drawing.Point(0, 51)
        Me.GrpValuation.Name = "GrpValuation"
        Me.GrpValuation.Size = New System.Drawing.Size(884, 360)
        Me.GrpValuation.TabIndex = 57
        Me.GrpValuation.Text = "GrpValuation"
        '
        'lblMarketValueYield
        '
        Me.lblMarketValueYield.Location = New System.Drawing.Point(496, 301)
        Me.lblMarketValueYield.Name = "lblMarketValueYield"
        Me.lblMarketValueYield.Size = New System.Drawing.Size(91, 13)
        Me.lblMarketValueYield.TabIndex = 180
        Me.lblMarketValueYield.Text = "lblMarketValueYield"
        '
        'TxtMarketValueYield
        '
        Me.TxtMarketValueYield.Location = New System.Drawing.Point(648, 298)
        Me.TxtMarketValueYield.Name = "TxtMarketValueYield"
        Me.TxtMarketValueYield.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMarketValueYield.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMarketValueYield.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtMarketValueYield.Size = New System.Drawing.Size(100, 20)
        Me.TxtMarketValueYield.TabIndex = 19
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtMarketValueYield, ConditionValidationRule1)
        '
        'lblNetYield
        '
        Me.lblNetYield.Location = New System.Drawing.Point(496, 275)
        Me.lblNetYield.Name = "lblNetYield"
        Me.lblNetYield.Size = New System.Drawing.Size(49, 13)
        Me.lblNetYield.TabIndex = 178
        Me.lblNetYield.Text = "lblNetYield"
        '
        'TxtNetYield
        '
        Me.TxtNetYield.Location = New System.Drawing.Point(648, 272)
        Me.TxtNetYield.Name = "TxtNetYield"
        Me.TxtNetYield.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtNetYield.Properties.Appearance.Options.UseBackColor = True
        Me.TxtNetYield.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtNetYield.Size = New System.Drawing.Size(100, 20)
        Me.TxtNetYield.TabIndex = 18
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtNetYield, ConditionValidationRule2)
        '
        'lblGrossYield
        '
        Me.lblGrossYield.Location = New System.Drawing.Point(496, 249)
        Me.lblGrossYield.Name = "lblGrossYield"
        Me.lblGrossYield.Size = New System.Drawing.Size(59, 13)
        Me.lblGrossYield.TabIndex = 176
        Me.lblGrossYield.Text = "lblGrossYield"
        '
        'TxtGrossYield
        '
        Me.TxtGrossYield.Location = New System.Drawing.Point(648, 246)
        Me.TxtGrossYield.Name = "TxtGrossYield"
        Me.TxtGrossYield.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtGrossYield.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGrossYield.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtGrossYield.Size = New System.Drawing.Size(100, 20)
        Me.TxtGrossYield.TabIndex = 17
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtGrossYield, ConditionValidationRule3)
        '
        'lblNetRental
        '
        Me.lblNetRental.Location = New System.Drawing.Point(496, 223)
        Me.lblNetRental.Name = "lblNetRental"
        Me.lblNetRental.Size = New System.Drawing.Size(58, 13)
        Me.lblNetRental.TabIndex = 174
        Me.lblNetRental.Text = "lblNetRental"
        '
        'TxtNetRental
        '
        Me.TxtNetRental.Location = New System.Drawing.Point(648, 220)
        Me.TxtNetRental.Name = "TxtNetRental"
        Me.TxtNetRental.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtNetRental.Properties.Appearance.Options.UseBackColor = True
        Me.TxtNetRental.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtNetRental.Size = New System.Drawing.Size(150, 20)
        Me.TxtNetRental.TabIndex = 16
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtNetRental, ConditionValidationRule4)
        '
        'lblActualOccupancyRate
        '
        Me.lblActualOccupancyRate.Location = New System.Drawing.Point(496, 197)
        Me.lblActualOccupancyRate.Name = "lblActualOccupancyRate"
        Me.lblActualOccupancyRate.Size = New System.Drawing.Size(116, 13)
        Me.lblActualOccupancyRate.TabIndex = 172
        Me.lblActualOccupancyRate.Text = "lblActualOccupancyRate"
        '
        'TxtActualOccupancyRate
        '
        Me.TxtActualOccupancyRate.Location = New System.Drawing.Point(648, 194)
        Me.TxtActualOccupancyRate.Name = "TxtActualOccupancyRate"
        Me.TxtActualOccupancyRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtActualOccupancyRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtActualOccupancyRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtActualOccupancyRate.Size = New System.Drawing.Size(150, 20)
        Me.TxtActualOccupancyRate.TabIndex = 15
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtActualOccupancyRate, ConditionValidationRule5)
        '
        'lblAssumeOccupanceRate
        '
        Me.lblAssumeOccupanceRate.Location = New System.Drawing.Point(496, 171)
        Me.lblAssumeOccupanceRate.Name = "lblAssumeOccupanceRate"
        Me.lblAssumeOccupanceRate.Size = New System.Drawing.Size(123, 13)
        Me.lblAssumeOccupanceRate.TabIndex = 170
        Me.lblAssumeOccupanceRate.Text = "lblAssumeOccupanceRate"
        '
        'TxtAssumeOccupancyRate
        '
        Me.TxtAssumeOccupancyRate.Location = New System.Drawing.Point(648, 168)
        Me.TxtAssumeOccupancyRate.Name = "TxtAssumeOccupancyRate"
        Me.TxtAssumeOccupancyRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAssumeOccupancyRate.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAssumeOccupancyRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtAssumeOccupancyRate.Size = New System.Drawing.Size(150, 20)
        Me.TxtAssumeOccupancyRate.TabIndex = 14
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtAssumeOccupancyRate, ConditionValidationRule6)
        '
        'lblOtherAnnualExpenses
        '
        Me.lblOtherAnnualExpenses.Location = New System.Drawing.Point(496, 145)
        Me.lblOtherAnnualExpenses.Name = "lblOtherAnnualExpenses"
        Me.lblOtherAnnualExpenses.Size = New System.Drawing.Size(117, 13)
        Me.lblOtherAnnualExpenses.TabIndex = 168
        Me.lblOtherAnnualExpenses.Text = "lblOtherAnnualExpenses"
        '
        'TxtOtherAnnualExpenses
        '
        Me.TxtOtherAnnualExpenses.Location = New System.Drawing.Point(648, 142)
        Me.TxtOtherAnnualExpenses.Name = "TxtOtherAnnualExpenses"
        Me.TxtOtherAnnualExpenses.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOtherAnnualExpenses.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOtherAnnualExpenses.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtOtherAnnualExpenses.Size = New System.Drawing.Size(150, 20)
        Me.TxtOtherAnnualExpenses.TabIndex = 13
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtOtherAnnualExpenses, ConditionValidationRule7)
        '
        'lblStatutoryCharges
        '
        Me.lblStatutoryCharges.Location = New System.Drawing.Point(496, 119)
        Me.lblStatutoryCharges.Name = "lblStatutoryCharges"
        Me.lblStatutoryCharges.Size = New System.Drawing.Size(96, 13)
        Me.lblStatutoryCharges.TabIndex = 166
        Me.lblStatutoryCharges.Text = "lblStatutoryCharges"
        '
        'TxtStatutoryCharges
        '
        Me.TxtStatutoryCharges.Location = New System.Drawing.Point(648, 116)
        Me.TxtStatutoryCharges.Name = "TxtStatutoryCharges"
        Me.TxtStatutoryCharges.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtStatutoryCharges.Properties.Appearance.Options.UseBackColor = True
        Me.TxtStatutoryCharges.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtStatutoryCharges.Size = New System.Drawing.Size(150, 20)
        Me.TxtStatutoryCharges.TabIndex = 12
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtStatutoryCharges, ConditionValidationRule8)
        '
        'lblManagementFee
        '
        Me.lblManagementFee.Location = New System.Drawing.Point(496, 93)
        Me.lblManagementFee.Name = "lblManagementFee"
        Me.lblManagementFee.Size = New System.Drawing.Size(90, 13)
        Me.lblManagementFee.TabIndex = 164
        Me.lblManagementFee.Text = "lblManagementFee"
        '
        'TxtManagementFee
        '
        Me.TxtManagementFee.Location = New System.Drawing.Point(648, 90)
        Me.TxtManagementFee.Name = "TxtManagementFee"
        Me.TxtManagementFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtManagementFee.Properties.Appearance.Options.UseBackColor = True
        Me.TxtManagementFee.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtManagementFee.Size = New System.Drawing.Size(150, 20)
        Me.TxtManagementFee.TabIndex = 11
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtManagementFee, ConditionValidationRule9)
        '
        'lblGrossAnnualRental
        '
        Me.lblGrossAnnualRental.Location = New System.Drawing.Point(75, 301)
        Me.lblGrossAnnualRental.Name = "lblGrossAnnualRental"
        Me.lblGrossAnnualRental.Size = New System.Drawing.Size(101, 13)
        Me.lblGrossAnnualRental.TabIndex = 162
        Me.lblGrossAnnualRental.Text = "lblGrossAnnualRental"
        '
        'TxtGrossAnnualRental
        '
        Me.TxtGrossAnnualRental.Location = New System.Drawing.Point(227, 298)
        Me.TxtGrossAnnualRental.Name = "TxtGrossAnnualRental"
        Me.TxtGrossAnnualRental.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtGrossAnnualRental.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGrossAnnualRental.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtGrossAnnualRental.Size = New System.Drawing.Size(150, 20)
        Me.TxtGrossAnnualRental.TabIndex = 10
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtGrossAnnualRental, ConditionValidationRule10)
        '
        'lblGrossRentalSpace
        '
        Me.lblGrossRentalSpace.Location = New System.Drawing.Point(75, 275)
        Me.lblGrossRentalSpace.Name = "lblGrossRentalSpace"
        Me.lblGrossRentalSpace.Size = New System.Drawing.Size(97, 13)
        Me.lblGrossRentalSpace.TabIndex = 160
        Me.lblGrossRentalSpace.Text = "lblGrossRentalSpace"
        '
        'TxtGrossRentalSpace
        '
        Me.TxtGrossRentalSpace.Location = New System.Drawing.Point(227, 272)
        Me.TxtGrossRentalSpace.Name = "TxtGrossRentalSpace"
        Me.TxtGrossRentalSpace.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtGrossRentalSpace.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGrossRentalSpace.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtGrossRentalSpace.Size = New System.Drawing.Size(150, 20)
        Me.TxtGrossRentalSpace.TabIndex = 9
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtGrossRentalSpace, ConditionValidationRule11)
        '
        'lblTenant
        '
        Me.lblTenant.Location = New System.Drawing.Point(75, 249)
        Me.lblTenant.Name = "lblTenant"
        Me.lblTenant.Size = New System.Drawing.Size(44, 13)
        Me.lblTenant.TabIndex = 158
        Me.lblTenant.Text = "lblTenant"
        '
        'CmbTenant
        '
        Me.CmbTenant.Location = New System.Drawing.Point(227, 246)
        Me.CmbTenant.Name = "CmbTenant"
        Me.CmbTenant.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTenant.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTenant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTenant.Properties.DropDownRows = 8
        Me.CmbTenant.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTenant.Properties.HotTrackItems = False
        Me.CmbTenant.Properties.NullText = ""
        Me.CmbTenant.Properties.PopupWidth = 350
        Me.CmbTenant.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbTenant.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTenant.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTenant.Size = New System.Drawing.Size(200, 20)
        Me.CmbTenant.TabIndex = 8
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.CmbTenant, ConditionValidationRule12)
        '
        'lblPropValue
        '
        Me.lblPropValue.Location = New System.Drawing.Point(75, 223)
        Me.lblPropValue.Name = "lblPropValue"
        Me.lblPropValue.Size = New System.Drawing.Size(58, 13)
        Me.lblPropValue.TabIndex = 156
        Me.lblPropValue.Text = "lblPropValue"
        '
        'TxtPropValue
        '
        Me.TxtPropValue.Location = New System.Drawing.Point(227, 220)
        Me.TxtPropValue.Name = "TxtPropValue"
        Me.TxtPropValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPropValue.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPropValue.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtPropValue.Size = New System.Drawing.Size(150, 20)
        Me.TxtPropValue.TabIndex = 7
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtPropValue, ConditionValidationRule13)
        '
        'lblValuePerSF
        '
        Me.lblValuePerSF.Location = New System.Drawing.Point(75, 197)
        Me.lblValuePerSF.Name = "lblValuePerSF"
        Me.lblValuePerSF.Size = New System.Drawing.Size(64, 13)
        Me.lblValuePerSF.TabIndex = 154
        Me.lblValuePerSF.Text = "lblValuePerSF"
        '
        'TxtValuePerSF
        '
        Me.TxtValuePerSF.Location = New System.Drawing.Point(227, 194)
        Me.TxtValuePerSF.Name = "TxtValuePerSF"
        Me.TxtValuePerSF.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtValuePerSF.Properties.Appearance.Options.UseBackColor = True
        Me.TxtValuePerSF.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtValuePerSF.Size = New System.Drawing.Size(150, 20)
        Me.TxtValuePerSF.TabIndex = 6
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtValuePerSF, ConditionValidationRule14)
        '
        'lblEffectiveArea
        '
        Me.lblEffectiveArea.Location = New System.Drawing.Point(75, 171)
        Me.lblEffectiveArea.Name = "lblEffectiveArea"
        Me.lblEffectiveArea.Size = New System.Drawing.Size(76, 13)
        Me.lblEffectiveArea.TabIndex = 152
        Me.lblEffectiveArea.Text = "lblEffectiveArea"
        '
        'TxtEffectiveArea
        '
        Me.TxtEffectiveArea.Location = New System.Drawing.Point(227, 168)
        Me.TxtEffectiveArea.Name = "TxtEffectiveArea"
        Me.TxtEffectiveArea.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtEffectiveArea.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEffectiveArea.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtEffectiveArea.Size = New System.Drawing.Size(150, 20)
        Me.TxtEffectiveArea.TabIndex = 5
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtEffectiveArea, ConditionValidationRule15)
        '
        'lblLandAreaSF
        '
        Me.lblLandAreaSF.Location = New System.Drawing.Point(75, 145)
        Me.lblLandAreaSF.Name = "lblLandAreaSF"
        Me.lblLandAreaSF.Size = New System.Drawing.Size(68, 13)
        Me.lblLandAreaSF.TabIndex = 150
        Me.lblLandAreaSF.Text = "lblLandAreaSF"
        '
        'TxtLandAreaSF
        '
        Me.TxtLandAreaSF.Location = New System.Drawing.Point(227, 142)
        Me.TxtLandAreaSF.Name = "TxtLandAreaSF"
        Me.TxtLandAreaSF.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtLandAreaSF.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLandAreaSF.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtLandAreaSF.Size = New System.Drawing.Size(150, 20)
        Me.TxtLandAreaSF.TabIndex = 4
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtLandAreaSF, ConditionValidationRule16)
        '
        'lblLandValue
        '
        Me.lblLandValue.Location = New System.Drawing.Point(75, 119)
        Me.lblLandValue.Name = "lblLandValue"
        Me.lblLandValue.Size = New System.Drawing.Size(59, 13)
        Me.lblLandValue.TabIndex = 148
        Me.lblLandValue.Text = "lblLandValue"
        '
        'TxtLandValue
        '
        Me.TxtLandValue.Location = New System.Drawing.Point(227, 116)
        Me.TxtLandValue.Name = "TxtLandValue"
        Me.TxtLandValue.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtLandValue.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLandValue.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtLandValue.Size = New System.Drawing.Size(150, 20)
        Me.TxtLandValue.TabIndex = 3
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtLandValue, ConditionValidationRule17)
        '
        'lblAgeOfProperty
        '
        Me.lblAgeOfProperty.Location = New System.Drawing.Point(75, 93)
        Me.lblAgeOfProperty.Name = "lblAgeOfProperty"
        Me.lblAgeOfProperty.Size = New System.Drawing.Size(83, 13)
        Me.lblAgeOfProperty.TabIndex = 146
        Me.lblAgeOfProperty.Text = "lblAgeOfProperty"
        '
        'TxtAgeOfProperty
        '
        Me.TxtAgeOfProperty.Location = New System.Drawing.Point(227, 90)
        Me.TxtAgeOfProperty.Name = "TxtAgeOfProperty"
        Me.TxtAgeOfProperty.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtAgeOfProperty.Properties.Appearance.Options.UseBackColor = True
        Me.TxtAgeOfProperty.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtAgeOfProperty.Size = New System.Drawing.Size(100, 20)
        Me.TxtAgeOfProperty.TabIndex = 2
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.TxtAgeOfProperty, ConditionValidationRule18)
        '
        'lblValuer
        '
        Me.lblValuer.Location = New System.Drawing.Point(75, 67)
        Me.lblValuer.Name = "lblValuer"
        Me.lblValuer.Size = New System.Drawing.Size(40, 13)
        Me.lblValuer.TabIndex = 144
        Me.lblValuer.Text = "lblValuer"
        '
        'CmbValuer
        '
        Me.CmbValuer.Location = New System.Drawing.Point(227, 64)
        Me.CmbValuer.Name = "CmbValuer"
        Me.CmbValuer.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbValuer.Properties.Appearance.Options.UseBackColor = True
        Me.CmbValuer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbValuer.Properties.DropDownRows = 8
        Me.CmbValuer.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbValuer.Properties.HotTrackItems = False
        Me.CmbValuer.Properties.NullText = ""
        Me.CmbValuer.Properties.PopupWidth = 350
        Me.CmbValuer.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbValuer.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbValuer.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbValuer.Size = New System.Drawing.Size(200, 20)
        Me.CmbValuer.TabIndex = 1
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.CmbValuer, ConditionValidationRule19)
        '
        'lblValueDate
        '
        Me.lblValueDate.Location = New System.Drawing.Point(75, 41)
        Me.lblValueDate.Name = "lblValueDate"
        Me.lblValueDate.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDate.TabIndex = 142
        Me.lblValueDate.Text = "lblValueDate"
        '
        'dtValueDate
        '
        Me.dtValueDate.EditValue = Nothing
        Me.dtValueDate.Location = New System.Drawing.Point(227, 38)
        Me.dtValueDate.Name = "dtValueDate"
        Me.dtValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtValueDate.Size = New System.Drawing.Size(150, 20)
        Me.dtValueDate.TabIndex = 0
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.dvpValuation.SetValidationRule(Me.dtValueDate, ConditionValidationRule20)
        '
        'dvpValuation
        '
        Me.dvpValuation.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
        '
        'FormRProValuation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 471)
        Me.Controls.Add(Me.GrpValuation)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormRProValuation"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRProValuation"
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GrpValuation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpValuation.ResumeLayout(False)
        Me.GrpValuation.PerformLayout()
        CType(Me.TxtMarketValueYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNetYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGrossYield.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNetRental.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtActualOccupancyRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAssumeOccupancyRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherAnnualExpenses.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStatutoryCharges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtManagementFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGrossAnnualRental.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGrossRentalSpace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTenant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPropValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtValuePerSF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEffectiveArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLandAreaSF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLandValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAgeOfProperty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbValuer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpValuation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbTitle As Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GrpValuation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblValuer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbValuer As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAgeOfProperty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAgeOfProperty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLandValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLandValue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLandAreaSF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLandAreaSF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEffectiveArea As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtEffectiveArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblValuePerSF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtValuePerSF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPropValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPropValue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTenant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTenant As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblGrossRentalSpace As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGrossRentalSpace As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGrossAnnualRental As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGrossAnnualRental As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblManagementFee As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtManagementFee As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStatutoryCharges As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtStatutoryCharges As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOtherAnnualExpenses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOtherAnnualExpenses As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAssumeOccupanceRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAssumeOccupancyRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblActualOccupancyRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtActualOccupancyRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNetRental As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNetRental As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGrossYield As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGrossYield As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMarketValueYield As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMarketValueYield As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNetYield As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNetYield As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpValuation As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
