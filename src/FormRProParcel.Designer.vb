<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRProParcel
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
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.GrpProParcel = New DevExpress.XtraEditors.GroupControl()
        Me.lblAgreementStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtAgreementStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblNoOfMonthOutstanding = New DevExpress.XtraEditors.LabelControl()
        Me.TxtNoOfMonthOutstanding = New DevExpress.XtraEditors.TextEdit()
        Me.lblNoOfPaymentFailed = New DevExpress.XtraEditors.LabelControl()
        Me.TxtNoOfPaymentFailed = New DevExpress.XtraEditors.TextEdit()
        Me.lblNoOfPaymentMake = New DevExpress.XtraEditors.LabelControl()
        Me.TxtNoOfPaymentMake = New DevExpress.XtraEditors.TextEdit()
        Me.lblLastPaymentDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtLastPaymentDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblLastBillingDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtLastBillingDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTenant = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTenant = New FendarenControls.FendarenLookUpEdit()
        Me.lblOtherDeposit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtOtherDeposit = New DevExpress.XtraEditors.TextEdit()
        Me.CmbRentDepositType = New FendarenControls.FendarenLookUpEdit()
        Me.lblRentDepositType = New DevExpress.XtraEditors.LabelControl()
        Me.lblRentDeposit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRentDeposit = New DevExpress.XtraEditors.TextEdit()
        Me.lblRentFreePeriod = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRentFreePeriod = New DevExpress.XtraEditors.TextEdit()
        Me.lblGrossRent = New DevExpress.XtraEditors.LabelControl()
        Me.TxtGrossRent = New DevExpress.XtraEditors.TextEdit()
        Me.lblRentPerSF = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRentPerSF = New DevExpress.XtraEditors.TextEdit()
        Me.lblRentedFlag = New DevExpress.XtraEditors.LabelControl()
        Me.CmbRentedFlag = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblLettableArea = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLettableArea = New DevExpress.XtraEditors.TextEdit()
        Me.lblParcelType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbParcelType = New FendarenControls.FendarenLookUpEdit()
        Me.lblNewCodeStatus = New DevExpress.XtraEditors.LabelControl()
        Me.TxtParcelCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblParcelCode = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.dvpParcel = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.GrpProParcel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpProParcel.SuspendLayout()
        CType(Me.dtAgreementStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAgreementStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNoOfMonthOutstanding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNoOfPaymentFailed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNoOfPaymentMake.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtLastPaymentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtLastPaymentDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtLastBillingDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtLastBillingDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTenant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherDeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRentDepositType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRentDeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRentFreePeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGrossRent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRentPerSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRentedFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLettableArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbParcelType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtParcelCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpParcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pRsOrderBanner.Size = New System.Drawing.Size(534, 51)
        Me.pRsOrderBanner.TabIndex = 53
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
        'GrpProParcel
        '
        Me.GrpProParcel.Controls.Add(Me.lblAgreementStartDate)
        Me.GrpProParcel.Controls.Add(Me.dtAgreementStartDate)
        Me.GrpProParcel.Controls.Add(Me.lblNoOfMonthOutstanding)
        Me.GrpProParcel.Controls.Add(Me.TxtNoOfMonthOutstanding)
        Me.GrpProParcel.Controls.Add(Me.lblNoOfPaymentFailed)
        Me.GrpProParcel.Controls.Add(Me.TxtNoOfPaymentFailed)
        Me.GrpProParcel.Controls.Add(Me.lblNoOfPaymentMake)
        Me.GrpProParcel.Controls.Add(Me.TxtNoOfPaymentMake)
        Me.GrpProParcel.Controls.Add(Me.lblLastPaymentDate)
        Me.GrpProParcel.Controls.Add(Me.dtLastPaymentDate)
        Me.GrpProParcel.Controls.Add(Me.lblLastBillingDate)
        Me.GrpProParcel.Controls.Add(Me.dtLastBillingDate)
        Me.GrpProParcel.Controls.Add(Me.lblTenant)
        Me.GrpProParcel.Controls.Add(Me.CmbTenant)
        Me.GrpProParcel.Controls.Add(Me.lblOtherDeposit)
        Me.GrpProParcel.Controls.Add(Me.TxtOtherDeposit)
        Me.GrpProParcel.Controls.Add(Me.CmbRentDepositType)
        Me.GrpProParcel.Controls.Add(Me.lblRentDepositType)
        Me.GrpProParcel.Controls.Add(Me.lblRentDeposit)
        Me.GrpProParcel.Controls.Add(Me.TxtRentDeposit)
        Me.GrpProParcel.Controls.Add(Me.lblRentFreePeriod)
        Me.GrpProParcel.Controls.Add(Me.TxtRentFreePeriod)
        Me.GrpProParcel.Controls.Add(Me.lblGrossRent)
        Me.GrpProParcel.Controls.Add(Me.TxtGrossRent)
        Me.GrpProParcel.Controls.Add(Me.lblRentPerSF)
        Me.GrpProParcel.Controls.Add(Me.TxtRentPerSF)
        Me.GrpProParcel.Controls.Add(Me.lblRentedFlag)
        Me.GrpProParcel.Controls.Add(Me.CmbRentedFlag)
        Me.GrpProParcel.Controls.Add(Me.lblLettableArea)
        Me.GrpProParcel.Controls.Add(Me.TxtLettableArea)
        Me.GrpProParcel.Controls.Add(Me.lblParcelType)
        Me.GrpProParcel.Controls.Add(Me.CmbParcelType)
        Me.GrpProParcel.Controls.Add(Me.lblNewCodeStatus)
        Me.GrpProParcel.Controls.Add(Me.TxtParcelCode)
        Me.GrpProParcel.Controls.Add(Me.lblParcelCode)
        Me.GrpProParcel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpProParcel.Location = New System.Drawing.Point(0, 51)
        Me.GrpProParcel.Name = "GrpProParcel"
        Me.GrpProParcel.Size = New System.Drawing.Size(534, 500)
        Me.GrpProParcel.TabIndex = 54
        Me.GrpProParcel.Text = "GrpProParcel"
        '
        'lblAgreementStartDate
        '
        Me.lblAgreementStartDate.Location = New System.Drawing.Point(48, 323)
        Me.lblAgreementStartDate.Name = "lblAgreementStartDate"
        Me.lblAgreementStartDate.Size = New System.Drawing.Size(110, 13)
        Me.lblAgreementStartDate.TabIndex = 140
        Me.lblAgreementStartDate.Text = "lblAgreementStartDate"
        '
        'dtAgreementStartDate
        '
        Me.dtAgreementStartDate.EditValue = Nothing
        Me.dtAgreementStartDate.Location = New System.Drawing.Point(223, 320)
        Me.dtAgreementStartDate.Name = "dtAgreementStartDate"
        Me.dtAgreementStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtAgreementStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtAgreementStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAgreementStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAgreementStartDate.Size = New System.Drawing.Size(150, 20)
        Me.dtAgreementStartDate.TabIndex = 11
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.dtAgreementStartDate, ConditionValidationRule1)
        '
        'lblNoOfMonthOutstanding
        '
        Me.lblNoOfMonthOutstanding.Location = New System.Drawing.Point(48, 453)
        Me.lblNoOfMonthOutstanding.Name = "lblNoOfMonthOutstanding"
        Me.lblNoOfMonthOutstanding.Size = New System.Drawing.Size(124, 13)
        Me.lblNoOfMonthOutstanding.TabIndex = 138
        Me.lblNoOfMonthOutstanding.Text = "lblNoOfMonthOutstanding"
        '
        'TxtNoOfMonthOutstanding
        '
        Me.TxtNoOfMonthOutstanding.Location = New System.Drawing.Point(223, 450)
        Me.TxtNoOfMonthOutstanding.Name = "TxtNoOfMonthOutstanding"
        Me.TxtNoOfMonthOutstanding.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtNoOfMonthOutstanding.Properties.Appearance.Options.UseBackColor = True
        Me.TxtNoOfMonthOutstanding.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtNoOfMonthOutstanding.Size = New System.Drawing.Size(100, 20)
        Me.TxtNoOfMonthOutstanding.TabIndex = 16
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.TxtNoOfMonthOutstanding, ConditionValidationRule2)
        '
        'lblNoOfPaymentFailed
        '
        Me.lblNoOfPaymentFailed.Location = New System.Drawing.Point(48, 431)
        Me.lblNoOfPaymentFailed.Name = "lblNoOfPaymentFailed"
        Me.lblNoOfPaymentFailed.Size = New System.Drawing.Size(105, 13)
        Me.lblNoOfPaymentFailed.TabIndex = 136
        Me.lblNoOfPaymentFailed.Text = "lblNoOfPaymentFailed"
        '
        'TxtNoOfPaymentFailed
        '
        Me.TxtNoOfPaymentFailed.Location = New System.Drawing.Point(223, 424)
        Me.TxtNoOfPaymentFailed.Name = "TxtNoOfPaymentFailed"
        Me.TxtNoOfPaymentFailed.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtNoOfPaymentFailed.Properties.Appearance.Options.UseBackColor = True
        Me.TxtNoOfPaymentFailed.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtNoOfPaymentFailed.Size = New System.Drawing.Size(100, 20)
        Me.TxtNoOfPaymentFailed.TabIndex = 15
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.TxtNoOfPaymentFailed, ConditionValidationRule3)
        '
        'lblNoOfPaymentMake
        '
        Me.lblNoOfPaymentMake.Location = New System.Drawing.Point(48, 405)
        Me.lblNoOfPaymentMake.Name = "lblNoOfPaymentMake"
        Me.lblNoOfPaymentMake.Size = New System.Drawing.Size(102, 13)
        Me.lblNoOfPaymentMake.TabIndex = 134
        Me.lblNoOfPaymentMake.Text = "lblNoOfPaymentMake"
        '
        'TxtNoOfPaymentMake
        '
        Me.TxtNoOfPaymentMake.Location = New System.Drawing.Point(223, 398)
        Me.TxtNoOfPaymentMake.Name = "TxtNoOfPaymentMake"
        Me.TxtNoOfPaymentMake.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtNoOfPaymentMake.Properties.Appearance.Options.UseBackColor = True
        Me.TxtNoOfPaymentMake.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtNoOfPaymentMake.Size = New System.Drawing.Size(100, 20)
        Me.TxtNoOfPaymentMake.TabIndex = 14
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.TxtNoOfPaymentMake, ConditionValidationRule4)
        '
        'lblLastPaymentDate
        '
        Me.lblLastPaymentDate.Location = New System.Drawing.Point(48, 375)
        Me.lblLastPaymentDate.Name = "lblLastPaymentDate"
        Me.lblLastPaymentDate.Size = New System.Drawing.Size(95, 13)
        Me.lblLastPaymentDate.TabIndex = 132
        Me.lblLastPaymentDate.Text = "lblLastPaymentDate"
        '
        'dtLastPaymentDate
        '
        Me.dtLastPaymentDate.EditValue = Nothing
        Me.dtLastPaymentDate.Location = New System.Drawing.Point(223, 372)
        Me.dtLastPaymentDate.Name = "dtLastPaymentDate"
        Me.dtLastPaymentDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtLastPaymentDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtLastPaymentDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtLastPaymentDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtLastPaymentDate.Size = New System.Drawing.Size(150, 20)
        Me.dtLastPaymentDate.TabIndex = 13
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.dtLastPaymentDate, ConditionValidationRule5)
        '
        'lblLastBillingDate
        '
        Me.lblLastBillingDate.Location = New System.Drawing.Point(48, 349)
        Me.lblLastBillingDate.Name = "lblLastBillingDate"
        Me.lblLastBillingDate.Size = New System.Drawing.Size(79, 13)
        Me.lblLastBillingDate.TabIndex = 130
        Me.lblLastBillingDate.Text = "lblLastBillingDate"
        '
        'dtLastBillingDate
        '
        Me.dtLastBillingDate.EditValue = Nothing
        Me.dtLastBillingDate.Location = New System.Drawing.Point(223, 346)
        Me.dtLastBillingDate.Name = "dtLastBillingDate"
        Me.dtLastBillingDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtLastBillingDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtLastBillingDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtLastBillingDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtLastBillingDate.Size = New System.Drawing.Size(150, 20)
        Me.dtLastBillingDate.TabIndex = 12
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.dtLastBillingDate, ConditionValidationRule6)
        '
        'lblTenant
        '
        Me.lblTenant.Location = New System.Drawing.Point(48, 297)
        Me.lblTenant.Name = "lblTenant"
        Me.lblTenant.Size = New System.Drawing.Size(44, 13)
        Me.lblTenant.TabIndex = 128
        Me.lblTenant.Text = "lblTenant"
        '
        'CmbTenant
        '
        Me.CmbTenant.Location = New System.Drawing.Point(223, 294)
        Me.CmbTenant.Name = "CmbTenant"
        Me.CmbTenant.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTenant.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTenant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTenant.Properties.DropDownRows = 8
        Me.CmbTenant.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbTenant.Properties.HotTrackItems = False
        Me.CmbTenant.Properties.NullText = ""
        Me.CmbTenant.Properties.PopupWidth = 350
        Me.CmbTenant.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbTenant.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbTenant.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTenant.Size = New System.Drawing.Size(200, 20)
        Me.CmbTenant.TabIndex = 10
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.CmbTenant, ConditionValidationRule7)
        '
        'lblOtherDeposit
        '
        Me.lblOtherDeposit.Location = New System.Drawing.Point(48, 271)
        Me.lblOtherDeposit.Name = "lblOtherDeposit"
        Me.lblOtherDeposit.Size = New System.Drawing.Size(74, 13)
        Me.lblOtherDeposit.TabIndex = 126
        Me.lblOtherDeposit.Text = "lblOtherDeposit"
        '
        'TxtOtherDeposit
        '
        Me.TxtOtherDeposit.Location = New System.Drawing.Point(223, 268)
        Me.TxtOtherDeposit.Name = "TxtOtherDeposit"
        Me.TxtOtherDeposit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOtherDeposit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOtherDeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtOtherDeposit.Size = New System.Drawing.Size(200, 20)
        Me.TxtOtherDeposit.TabIndex = 9
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.TxtOtherDeposit, ConditionValidationRule8)
        '
        'CmbRentDepositType
        '
        Me.CmbRentDepositType.Location = New System.Drawing.Point(223, 242)
        Me.CmbRentDepositType.Name = "CmbRentDepositType"
        Me.CmbRentDepositType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRentDepositType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRentDepositType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbRentDepositType.Properties.DropDownRows = 8
        Me.CmbRentDepositType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbRentDepositType.Properties.HotTrackItems = False
        Me.CmbRentDepositType.Properties.NullText = ""
        Me.CmbRentDepositType.Properties.PopupWidth = 350
        Me.CmbRentDepositType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbRentDepositType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbRentDepositType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbRentDepositType.Size = New System.Drawing.Size(200, 20)
        Me.CmbRentDepositType.TabIndex = 8
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.CmbRentDepositType, ConditionValidationRule9)
        '
        'lblRentDepositType
        '
        Me.lblRentDepositType.Location = New System.Drawing.Point(48, 245)
        Me.lblRentDepositType.Name = "lblRentDepositType"
        Me.lblRentDepositType.Size = New System.Drawing.Size(93, 13)
        Me.lblRentDepositType.TabIndex = 123
        Me.lblRentDepositType.Text = "lblRentDepositType"
        '
        'lblRentDeposit
        '
        Me.lblRentDeposit.Location = New System.Drawing.Point(48, 219)
        Me.lblRentDeposit.Name = "lblRentDeposit"
        Me.lblRentDeposit.Size = New System.Drawing.Size(69, 13)
        Me.lblRentDeposit.TabIndex = 122
        Me.lblRentDeposit.Text = "lblRentDeposit"
        '
        'TxtRentDeposit
        '
        Me.TxtRentDeposit.Location = New System.Drawing.Point(223, 216)
        Me.TxtRentDeposit.Name = "TxtRentDeposit"
        Me.TxtRentDeposit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRentDeposit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRentDeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRentDeposit.Size = New System.Drawing.Size(200, 20)
        Me.TxtRentDeposit.TabIndex = 7
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.TxtRentDeposit, ConditionValidationRule10)
        '
        'lblRentFreePeriod
        '
        Me.lblRentFreePeriod.Location = New System.Drawing.Point(48, 193)
        Me.lblRentFreePeriod.Name = "lblRentFreePeriod"
        Me.lblRentFreePeriod.Size = New System.Drawing.Size(85, 13)
        Me.lblRentFreePeriod.TabIndex = 120
        Me.lblRentFreePeriod.Text = "lblRentFreePeriod"
        '
        'TxtRentFreePeriod
        '
        Me.TxtRentFreePeriod.Location = New System.Drawing.Point(223, 190)
        Me.TxtRentFreePeriod.Name = "TxtRentFreePeriod"
        Me.TxtRentFreePeriod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRentFreePeriod.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRentFreePeriod.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRentFreePeriod.Size = New System.Drawing.Size(200, 20)
        Me.TxtRentFreePeriod.TabIndex = 6
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.TxtRentFreePeriod, ConditionValidationRule11)
        '
        'lblGrossRent
        '
        Me.lblGrossRent.Location = New System.Drawing.Point(48, 167)
        Me.lblGrossRent.Name = "lblGrossRent"
        Me.lblGrossRent.Size = New System.Drawing.Size(60, 13)
        Me.lblGrossRent.TabIndex = 118
        Me.lblGrossRent.Text = "lblGrossRent"
        '
        'TxtGrossRent
        '
        Me.TxtGrossRent.Location = New System.Drawing.Point(223, 164)
        Me.TxtGrossRent.Name = "TxtGrossRent"
        Me.TxtGrossRent.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtGrossRent.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGrossRent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtGrossRent.Size = New System.Drawing.Size(200, 20)
        Me.TxtGrossRent.TabIndex = 5
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.TxtGrossRent, ConditionValidationRule12)
        '
        'lblRentPerSF
        '
        Me.lblRentPerSF.Location = New System.Drawing.Point(48, 141)
        Me.lblRentPerSF.Name = "lblRentPerSF"
        Me.lblRentPerSF.Size = New System.Drawing.Size(61, 13)
        Me.lblRentPerSF.TabIndex = 116
        Me.lblRentPerSF.Text = "lblRentPerSF"
        '
        'TxtRentPerSF
        '
        Me.TxtRentPerSF.Location = New System.Drawing.Point(223, 138)
        Me.TxtRentPerSF.Name = "TxtRentPerSF"
        Me.TxtRentPerSF.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRentPerSF.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRentPerSF.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRentPerSF.Size = New System.Drawing.Size(200, 20)
        Me.TxtRentPerSF.TabIndex = 4
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.TxtRentPerSF, ConditionValidationRule13)
        '
        'lblRentedFlag
        '
        Me.lblRentedFlag.Location = New System.Drawing.Point(48, 115)
        Me.lblRentedFlag.Name = "lblRentedFlag"
        Me.lblRentedFlag.Size = New System.Drawing.Size(65, 13)
        Me.lblRentedFlag.TabIndex = 114
        Me.lblRentedFlag.Text = "lblRentedFlag"
        '
        'CmbRentedFlag
        '
        Me.CmbRentedFlag.Location = New System.Drawing.Point(223, 112)
        Me.CmbRentedFlag.Name = "CmbRentedFlag"
        Me.CmbRentedFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbRentedFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbRentedFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbRentedFlag.Properties.Items.AddRange(New Object() {"False", "True"})
        Me.CmbRentedFlag.Size = New System.Drawing.Size(100, 20)
        Me.CmbRentedFlag.TabIndex = 3
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.CmbRentedFlag, ConditionValidationRule14)
        '
        'lblLettableArea
        '
        Me.lblLettableArea.Location = New System.Drawing.Point(48, 89)
        Me.lblLettableArea.Name = "lblLettableArea"
        Me.lblLettableArea.Size = New System.Drawing.Size(72, 13)
        Me.lblLettableArea.TabIndex = 112
        Me.lblLettableArea.Text = "lblLettableArea"
        '
        'TxtLettableArea
        '
        Me.TxtLettableArea.Location = New System.Drawing.Point(223, 86)
        Me.TxtLettableArea.Name = "TxtLettableArea"
        Me.TxtLettableArea.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtLettableArea.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLettableArea.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtLettableArea.Size = New System.Drawing.Size(200, 20)
        Me.TxtLettableArea.TabIndex = 2
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.TxtLettableArea, ConditionValidationRule15)
        '
        'lblParcelType
        '
        Me.lblParcelType.Location = New System.Drawing.Point(48, 63)
        Me.lblParcelType.Name = "lblParcelType"
        Me.lblParcelType.Size = New System.Drawing.Size(63, 13)
        Me.lblParcelType.TabIndex = 110
        Me.lblParcelType.Text = "lblParcelType"
        '
        'CmbParcelType
        '
        Me.CmbParcelType.Location = New System.Drawing.Point(223, 60)
        Me.CmbParcelType.Name = "CmbParcelType"
        Me.CmbParcelType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbParcelType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbParcelType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbParcelType.Properties.DropDownRows = 8
        Me.CmbParcelType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbParcelType.Properties.HotTrackItems = False
        Me.CmbParcelType.Properties.NullText = ""
        Me.CmbParcelType.Properties.PopupWidth = 350
        Me.CmbParcelType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbParcelType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.CmbParcelType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbParcelType.Size = New System.Drawing.Size(200, 20)
        Me.CmbParcelType.TabIndex = 1
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.CmbParcelType, ConditionValidationRule16)
        '
        'lblNewCodeStatus
        '
        Me.lblNewCodeStatus.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblNewCodeStatus.Appearance.Image = My.Resources.Fendaren_Indicator_Yes
        Me.lblNewCodeStatus.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNewCodeStatus.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblNewCodeStatus.Location = New System.Drawing.Point(429, 36)
        Me.lblNewCodeStatus.Name = "lblNewCodeStatus"
        Me.lblNewCodeStatus.Size = New System.Drawing.Size(21, 16)
        Me.lblNewCodeStatus.TabIndex = 107
        Me.lblNewCodeStatus.Text = "-"
        Me.lblNewCodeStatus.Visible = False
        '
        'TxtParcelCode
        '
        Me.TxtParcelCode.Location = New System.Drawing.Point(223, 34)
        Me.TxtParcelCode.Name = "TxtParcelCode"
        Me.TxtParcelCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtParcelCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtParcelCode.Size = New System.Drawing.Size(200, 20)
        Me.TxtParcelCode.TabIndex = 0
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.dvpParcel.SetValidationRule(Me.TxtParcelCode, ConditionValidationRule17)
        '
        'lblParcelCode
        '
        Me.lblParcelCode.Location = New System.Drawing.Point(48, 37)
        Me.lblParcelCode.Name = "lblParcelCode"
        Me.lblParcelCode.Size = New System.Drawing.Size(64, 13)
        Me.lblParcelCode.TabIndex = 106
        Me.lblParcelCode.Text = "lblParcelCode"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 551)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(534, 60)
        Me.PanelControl1.TabIndex = 55
        '
        'dvpParcel
        '
        Me.dvpParcel.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = My.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(432, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 17
        Me.BtnSave.Text = "BtnSave"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Fendaren_Home
        Me.PictureBox1.Location = New System.Drawing.Point(23, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'FormRProParcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 611)
        Me.Controls.Add(Me.GrpProParcel)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormRProParcel"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRProParcel"
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.GrpProParcel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpProParcel.ResumeLayout(False)
        Me.GrpProParcel.PerformLayout()
        CType(Me.dtAgreementStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAgreementStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNoOfMonthOutstanding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNoOfPaymentFailed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNoOfPaymentMake.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtLastPaymentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtLastPaymentDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtLastBillingDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtLastBillingDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTenant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherDeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbRentDepositType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRentDeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRentFreePeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGrossRent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRentPerSF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbRentedFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLettableArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbParcelType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtParcelCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpParcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbTitle As Label
    Friend WithEvents GrpProParcel As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNewCodeStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtParcelCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblParcelCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcelType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbParcelType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblLettableArea As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLettableArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRentedFlag As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbRentedFlag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblRentPerSF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRentPerSF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGrossRent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGrossRent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRentFreePeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRentFreePeriod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRentDeposit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRentDeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbRentDepositType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblRentDepositType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOtherDeposit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOtherDeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTenant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTenant As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblLastBillingDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtLastBillingDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblLastPaymentDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtLastPaymentDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblNoOfPaymentMake As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNoOfPaymentMake As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNoOfPaymentFailed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNoOfPaymentFailed As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNoOfMonthOutstanding As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNoOfMonthOutstanding As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpParcel As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblAgreementStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtAgreementStartDate As DevExpress.XtraEditors.DateEdit
End Class
