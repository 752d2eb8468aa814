<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRProRentParcel
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.GrpRentInformation = New DevExpress.XtraEditors.GroupControl()
        Me.lblRemark = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.lblCP = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCP = New FendarenControls.FendarenLookUpEdit()
        Me.lblTenant = New DevExpress.XtraEditors.LabelControl()
        Me.CmbTenant = New FendarenControls.FendarenLookUpEdit()
        Me.lblRentDepositType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbRentDepositType = New FendarenControls.FendarenLookUpEdit()
        Me.lblOtherDeposit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtOtherDeposit = New DevExpress.XtraEditors.TextEdit()
        Me.lblRentDeposit = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRentDeposit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRentFreePeriod = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRentFreePeriod = New DevExpress.XtraEditors.TextEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRentPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRentPeriod = New DevExpress.XtraEditors.TextEdit()
        Me.lblLettableArea = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLettableArea = New DevExpress.XtraEditors.TextEdit()
        Me.TxtGrossRent = New DevExpress.XtraEditors.TextEdit()
        Me.lblGrossRent = New DevExpress.XtraEditors.LabelControl()
        Me.TxtRentPerSF = New DevExpress.XtraEditors.TextEdit()
        Me.lblRentPerSF = New DevExpress.XtraEditors.LabelControl()
        Me.lblParcelCode = New DevExpress.XtraEditors.LabelControl()
        Me.CmbParcelCode = New FendarenControls.FendarenLookUpEdit()
        Me.CmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblPropertyCode = New DevExpress.XtraEditors.LabelControl()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpRent = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.CmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GrpRentInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpRentInformation.SuspendLayout()
        CType(Me.TxtRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTenant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbRentDepositType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherDeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRentDeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRentFreePeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRentPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLettableArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGrossRent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRentPerSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbParcelCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.dvpRent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpRentInformation
        '
        Me.GrpRentInformation.Controls.Add(Me.CmbFundCode)
        Me.GrpRentInformation.Controls.Add(Me.lblFundCode)
        Me.GrpRentInformation.Controls.Add(Me.lblRemark)
        Me.GrpRentInformation.Controls.Add(Me.TxtRemark)
        Me.GrpRentInformation.Controls.Add(Me.lblCP)
        Me.GrpRentInformation.Controls.Add(Me.CmbCP)
        Me.GrpRentInformation.Controls.Add(Me.lblTenant)
        Me.GrpRentInformation.Controls.Add(Me.CmbTenant)
        Me.GrpRentInformation.Controls.Add(Me.lblRentDepositType)
        Me.GrpRentInformation.Controls.Add(Me.CmbRentDepositType)
        Me.GrpRentInformation.Controls.Add(Me.lblOtherDeposit)
        Me.GrpRentInformation.Controls.Add(Me.TxtOtherDeposit)
        Me.GrpRentInformation.Controls.Add(Me.lblRentDeposit)
        Me.GrpRentInformation.Controls.Add(Me.TxtRentDeposit)
        Me.GrpRentInformation.Controls.Add(Me.LabelControl2)
        Me.GrpRentInformation.Controls.Add(Me.lblRentFreePeriod)
        Me.GrpRentInformation.Controls.Add(Me.TxtRentFreePeriod)
        Me.GrpRentInformation.Controls.Add(Me.lblStartDate)
        Me.GrpRentInformation.Controls.Add(Me.dtStartDate)
        Me.GrpRentInformation.Controls.Add(Me.LabelControl1)
        Me.GrpRentInformation.Controls.Add(Me.lblRentPeriod)
        Me.GrpRentInformation.Controls.Add(Me.TxtRentPeriod)
        Me.GrpRentInformation.Controls.Add(Me.lblLettableArea)
        Me.GrpRentInformation.Controls.Add(Me.TxtLettableArea)
        Me.GrpRentInformation.Controls.Add(Me.TxtGrossRent)
        Me.GrpRentInformation.Controls.Add(Me.lblGrossRent)
        Me.GrpRentInformation.Controls.Add(Me.TxtRentPerSF)
        Me.GrpRentInformation.Controls.Add(Me.lblRentPerSF)
        Me.GrpRentInformation.Controls.Add(Me.lblParcelCode)
        Me.GrpRentInformation.Controls.Add(Me.CmbParcelCode)
        Me.GrpRentInformation.Controls.Add(Me.CmbStockCode)
        Me.GrpRentInformation.Controls.Add(Me.lblPropertyCode)
        Me.GrpRentInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpRentInformation.Location = New System.Drawing.Point(0, 0)
        Me.GrpRentInformation.Name = "GrpRentInformation"
        Me.GrpRentInformation.Size = New System.Drawing.Size(1024, 600)
        Me.GrpRentInformation.TabIndex = 0
        Me.GrpRentInformation.Text = "GrpRentInformation"
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(65, 401)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(46, 13)
        Me.lblRemark.TabIndex = 133
        Me.lblRemark.Text = "lblRemark"
        '
        'TxtRemark
        '
        Me.TxtRemark.Location = New System.Drawing.Point(211, 398)
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.Size = New System.Drawing.Size(450, 60)
        Me.TxtRemark.TabIndex = 14
        Me.TxtRemark.UseOptimizedRendering = True
        '
        'lblCP
        '
        Me.lblCP.Location = New System.Drawing.Point(65, 375)
        Me.lblCP.Name = "lblCP"
        Me.lblCP.Size = New System.Drawing.Size(23, 13)
        Me.lblCP.TabIndex = 131
        Me.lblCP.Text = "lblCP"
        '
        'CmbCP
        '
        Me.CmbCP.Location = New System.Drawing.Point(211, 372)
        Me.CmbCP.Name = "CmbCP"
        Me.CmbCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCP.Properties.DropDownRows = 8
        Me.CmbCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbCP.Properties.HotTrackItems = False
        Me.CmbCP.Properties.NullText = ""
        Me.CmbCP.Properties.PopupWidth = 350
        Me.CmbCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCP.Size = New System.Drawing.Size(150, 20)
        Me.CmbCP.TabIndex = 13
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.CmbCP, ConditionValidationRule1)
        '
        'lblTenant
        '
        Me.lblTenant.Location = New System.Drawing.Point(65, 349)
        Me.lblTenant.Name = "lblTenant"
        Me.lblTenant.Size = New System.Drawing.Size(44, 13)
        Me.lblTenant.TabIndex = 129
        Me.lblTenant.Text = "lblTenant"
        '
        'CmbTenant
        '
        Me.CmbTenant.Location = New System.Drawing.Point(211, 346)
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
        Me.CmbTenant.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTenant.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTenant.Size = New System.Drawing.Size(150, 20)
        Me.CmbTenant.TabIndex = 12
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.CmbTenant, ConditionValidationRule2)
        '
        'lblRentDepositType
        '
        Me.lblRentDepositType.Location = New System.Drawing.Point(65, 323)
        Me.lblRentDepositType.Name = "lblRentDepositType"
        Me.lblRentDepositType.Size = New System.Drawing.Size(93, 13)
        Me.lblRentDepositType.TabIndex = 127
        Me.lblRentDepositType.Text = "lblRentDepositType"
        '
        'CmbRentDepositType
        '
        Me.CmbRentDepositType.Location = New System.Drawing.Point(211, 320)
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
        Me.CmbRentDepositType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbRentDepositType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbRentDepositType.Size = New System.Drawing.Size(150, 20)
        Me.CmbRentDepositType.TabIndex = 11
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.CmbRentDepositType, ConditionValidationRule3)
        '
        'lblOtherDeposit
        '
        Me.lblOtherDeposit.Location = New System.Drawing.Point(65, 297)
        Me.lblOtherDeposit.Name = "lblOtherDeposit"
        Me.lblOtherDeposit.Size = New System.Drawing.Size(74, 13)
        Me.lblOtherDeposit.TabIndex = 125
        Me.lblOtherDeposit.Text = "lblOtherDeposit"
        '
        'TxtOtherDeposit
        '
        Me.TxtOtherDeposit.EditValue = ""
        Me.TxtOtherDeposit.Location = New System.Drawing.Point(211, 294)
        Me.TxtOtherDeposit.Name = "TxtOtherDeposit"
        Me.TxtOtherDeposit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtOtherDeposit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtOtherDeposit.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtOtherDeposit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtOtherDeposit.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtOtherDeposit.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtOtherDeposit.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtOtherDeposit.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtOtherDeposit.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtOtherDeposit.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtOtherDeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtOtherDeposit.Size = New System.Drawing.Size(225, 20)
        Me.TxtOtherDeposit.TabIndex = 10
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.TxtOtherDeposit, ConditionValidationRule4)
        '
        'lblRentDeposit
        '
        Me.lblRentDeposit.Location = New System.Drawing.Point(65, 271)
        Me.lblRentDeposit.Name = "lblRentDeposit"
        Me.lblRentDeposit.Size = New System.Drawing.Size(69, 13)
        Me.lblRentDeposit.TabIndex = 123
        Me.lblRentDeposit.Text = "lblRentDeposit"
        '
        'TxtRentDeposit
        '
        Me.TxtRentDeposit.EditValue = ""
        Me.TxtRentDeposit.Location = New System.Drawing.Point(211, 268)
        Me.TxtRentDeposit.Name = "TxtRentDeposit"
        Me.TxtRentDeposit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRentDeposit.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRentDeposit.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtRentDeposit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentDeposit.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtRentDeposit.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentDeposit.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtRentDeposit.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentDeposit.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtRentDeposit.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentDeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRentDeposit.Size = New System.Drawing.Size(225, 20)
        Me.TxtRentDeposit.TabIndex = 9
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.TxtRentDeposit, ConditionValidationRule5)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(367, 245)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl2.TabIndex = 121
        Me.LabelControl2.Text = "Month(s)"
        '
        'lblRentFreePeriod
        '
        Me.lblRentFreePeriod.Location = New System.Drawing.Point(65, 246)
        Me.lblRentFreePeriod.Name = "lblRentFreePeriod"
        Me.lblRentFreePeriod.Size = New System.Drawing.Size(85, 13)
        Me.lblRentFreePeriod.TabIndex = 120
        Me.lblRentFreePeriod.Text = "lblRentFreePeriod"
        '
        'TxtRentFreePeriod
        '
        Me.TxtRentFreePeriod.EditValue = ""
        Me.TxtRentFreePeriod.Location = New System.Drawing.Point(211, 242)
        Me.TxtRentFreePeriod.Name = "TxtRentFreePeriod"
        Me.TxtRentFreePeriod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRentFreePeriod.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRentFreePeriod.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtRentFreePeriod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentFreePeriod.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtRentFreePeriod.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentFreePeriod.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtRentFreePeriod.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentFreePeriod.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtRentFreePeriod.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentFreePeriod.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRentFreePeriod.Size = New System.Drawing.Size(150, 20)
        Me.TxtRentFreePeriod.TabIndex = 8
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.TxtRentFreePeriod, ConditionValidationRule6)
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(65, 220)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(57, 13)
        Me.lblStartDate.TabIndex = 118
        Me.lblStartDate.Text = "lblStartDate"
        '
        'dtStartDate
        '
        Me.dtStartDate.EditValue = Nothing
        Me.dtStartDate.Location = New System.Drawing.Point(211, 216)
        Me.dtStartDate.Name = "dtStartDate"
        Me.dtStartDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtStartDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtStartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtStartDate.Size = New System.Drawing.Size(150, 20)
        Me.dtStartDate.TabIndex = 7
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.dtStartDate, ConditionValidationRule7)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(367, 193)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl1.TabIndex = 110
        Me.LabelControl1.Text = "Month(s)"
        '
        'lblRentPeriod
        '
        Me.lblRentPeriod.Location = New System.Drawing.Point(65, 194)
        Me.lblRentPeriod.Name = "lblRentPeriod"
        Me.lblRentPeriod.Size = New System.Drawing.Size(63, 13)
        Me.lblRentPeriod.TabIndex = 109
        Me.lblRentPeriod.Text = "lblRentPeriod"
        '
        'TxtRentPeriod
        '
        Me.TxtRentPeriod.EditValue = ""
        Me.TxtRentPeriod.Location = New System.Drawing.Point(211, 190)
        Me.TxtRentPeriod.Name = "TxtRentPeriod"
        Me.TxtRentPeriod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRentPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRentPeriod.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtRentPeriod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentPeriod.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtRentPeriod.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentPeriod.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtRentPeriod.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentPeriod.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtRentPeriod.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentPeriod.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRentPeriod.Size = New System.Drawing.Size(150, 20)
        Me.TxtRentPeriod.TabIndex = 6
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.TxtRentPeriod, ConditionValidationRule8)
        '
        'lblLettableArea
        '
        Me.lblLettableArea.Location = New System.Drawing.Point(65, 116)
        Me.lblLettableArea.Name = "lblLettableArea"
        Me.lblLettableArea.Size = New System.Drawing.Size(72, 13)
        Me.lblLettableArea.TabIndex = 107
        Me.lblLettableArea.Text = "lblLettableArea"
        '
        'TxtLettableArea
        '
        Me.TxtLettableArea.EditValue = ""
        Me.TxtLettableArea.Location = New System.Drawing.Point(211, 112)
        Me.TxtLettableArea.Name = "TxtLettableArea"
        Me.TxtLettableArea.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtLettableArea.Properties.Appearance.Options.UseBackColor = True
        Me.TxtLettableArea.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtLettableArea.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtLettableArea.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtLettableArea.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtLettableArea.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtLettableArea.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtLettableArea.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtLettableArea.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtLettableArea.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtLettableArea.Properties.ReadOnly = True
        Me.TxtLettableArea.Size = New System.Drawing.Size(150, 20)
        Me.TxtLettableArea.TabIndex = 3
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.TxtLettableArea, ConditionValidationRule9)
        '
        'TxtGrossRent
        '
        Me.TxtGrossRent.EditValue = ""
        Me.TxtGrossRent.Location = New System.Drawing.Point(211, 164)
        Me.TxtGrossRent.Name = "TxtGrossRent"
        Me.TxtGrossRent.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtGrossRent.Properties.Appearance.Options.UseBackColor = True
        Me.TxtGrossRent.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtGrossRent.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtGrossRent.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtGrossRent.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtGrossRent.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtGrossRent.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtGrossRent.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtGrossRent.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtGrossRent.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtGrossRent.Size = New System.Drawing.Size(225, 20)
        Me.TxtGrossRent.TabIndex = 5
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.TxtGrossRent, ConditionValidationRule10)
        '
        'lblGrossRent
        '
        Me.lblGrossRent.Location = New System.Drawing.Point(65, 168)
        Me.lblGrossRent.Name = "lblGrossRent"
        Me.lblGrossRent.Size = New System.Drawing.Size(60, 13)
        Me.lblGrossRent.TabIndex = 105
        Me.lblGrossRent.Text = "lblGrossRent"
        '
        'TxtRentPerSF
        '
        Me.TxtRentPerSF.EditValue = ""
        Me.TxtRentPerSF.Location = New System.Drawing.Point(211, 138)
        Me.TxtRentPerSF.Name = "TxtRentPerSF"
        Me.TxtRentPerSF.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtRentPerSF.Properties.Appearance.Options.UseBackColor = True
        Me.TxtRentPerSF.Properties.Appearance.Options.UseTextOptions = True
        Me.TxtRentPerSF.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentPerSF.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.TxtRentPerSF.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentPerSF.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.TxtRentPerSF.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentPerSF.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.TxtRentPerSF.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TxtRentPerSF.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtRentPerSF.Size = New System.Drawing.Size(225, 20)
        Me.TxtRentPerSF.TabIndex = 4
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.TxtRentPerSF, ConditionValidationRule11)
        '
        'lblRentPerSF
        '
        Me.lblRentPerSF.Location = New System.Drawing.Point(65, 142)
        Me.lblRentPerSF.Name = "lblRentPerSF"
        Me.lblRentPerSF.Size = New System.Drawing.Size(61, 13)
        Me.lblRentPerSF.TabIndex = 103
        Me.lblRentPerSF.Text = "lblRentPerSF"
        '
        'lblParcelCode
        '
        Me.lblParcelCode.Location = New System.Drawing.Point(65, 90)
        Me.lblParcelCode.Name = "lblParcelCode"
        Me.lblParcelCode.Size = New System.Drawing.Size(64, 13)
        Me.lblParcelCode.TabIndex = 18
        Me.lblParcelCode.Text = "lblParcelCode"
        '
        'CmbParcelCode
        '
        Me.CmbParcelCode.Location = New System.Drawing.Point(211, 86)
        Me.CmbParcelCode.Name = "CmbParcelCode"
        Me.CmbParcelCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbParcelCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbParcelCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbParcelCode.Properties.DropDownRows = 8
        Me.CmbParcelCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbParcelCode.Properties.HotTrackItems = False
        Me.CmbParcelCode.Properties.NullText = ""
        Me.CmbParcelCode.Properties.PopupWidth = 350
        Me.CmbParcelCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbParcelCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbParcelCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbParcelCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbParcelCode.TabIndex = 2
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.CmbParcelCode, ConditionValidationRule12)
        '
        'CmbStockCode
        '
        Me.CmbStockCode.Location = New System.Drawing.Point(211, 60)
        Me.CmbStockCode.Name = "CmbStockCode"
        Me.CmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbStockCode.Properties.DropDownRows = 8
        Me.CmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbStockCode.Properties.HotTrackItems = False
        Me.CmbStockCode.Properties.NullText = ""
        Me.CmbStockCode.Properties.PopupWidth = 350
        Me.CmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbStockCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbStockCode.TabIndex = 1
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.CmbStockCode, ConditionValidationRule13)
        '
        'lblPropertyCode
        '
        Me.lblPropertyCode.Location = New System.Drawing.Point(65, 63)
        Me.lblPropertyCode.Name = "lblPropertyCode"
        Me.lblPropertyCode.Size = New System.Drawing.Size(77, 13)
        Me.lblPropertyCode.TabIndex = 17
        Me.lblPropertyCode.Text = "lblPropertyCode"
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.BtnSave)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 540)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(1024, 60)
        Me.pFooter.TabIndex = 1
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnSave.Location = New System.Drawing.Point(922, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 15
        Me.BtnSave.Text = "BtnSave"
        '
        'dvpRent
        '
        Me.dvpRent.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'CmbFundCode
        '
        Me.CmbFundCode.Location = New System.Drawing.Point(211, 34)
        Me.CmbFundCode.Name = "CmbFundCode"
        Me.CmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbFundCode.Properties.DropDownRows = 8
        Me.CmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        Me.CmbFundCode.Properties.HotTrackItems = False
        Me.CmbFundCode.Properties.NullText = ""
        Me.CmbFundCode.Properties.PopupWidth = 350
        Me.CmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbFundCode.Size = New System.Drawing.Size(150, 20)
        Me.CmbFundCode.TabIndex = 0
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpRent.SetValidationRule(Me.CmbFundCode, ConditionValidationRule14)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(65, 37)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 135
        Me.lblFundCode.Text = "lblFundCode"
        '
        'UcRProRentParcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.GrpRentInformation)
        Me.Name = "UcRProRentParcel"
        Me.Size = New System.Drawing.Size(1024, 600)
        CType(Me.GrpRentInformation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpRentInformation.ResumeLayout(False)
        Me.GrpRentInformation.PerformLayout()
        CType(Me.TxtRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTenant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbRentDepositType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherDeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRentDeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRentFreePeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRentPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLettableArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGrossRent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRentPerSF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbParcelCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        CType(Me.dvpRent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GrpRentInformation As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblPropertyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblParcelCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbParcelCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtRentPerSF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRentPerSF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGrossRent As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGrossRent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLettableArea As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLettableArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRentPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRentPeriod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRentFreePeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRentFreePeriod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRentDeposit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRentDeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOtherDeposit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtOtherDeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblRentDepositType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbRentDepositType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblTenant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbTenant As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCP As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblRemark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dvpRent As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
End Class
