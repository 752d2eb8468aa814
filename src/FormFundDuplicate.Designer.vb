<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFundDuplicate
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
        Dim ConditionValidationRule21 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule22 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule23 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule24 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule25 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule26 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule27 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule28 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule29 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule30 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule31 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule32 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule33 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule34 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule35 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFundDuplicate))
        Dim ConditionValidationRule36 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule37 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule38 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule39 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule40 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule41 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule42 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule43 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule44 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule45 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule46 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule47 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule48 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule49 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LblTargetFundDesc = New DevExpress.XtraEditors.LabelControl()
        Me.LblTargetFundName = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSourceFundCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblTargetFundPrefix = New DevExpress.XtraEditors.LabelControl()
        Me.TxtTarFundDesc = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTarFundName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTarFundPrefix = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTarFundCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblTargetFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblSourceFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.BtnDuplicate = New DevExpress.XtraEditors.SimpleButton()
        Me.DvpDuplicateStandard = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.TxtTarFundDesc2 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTarFundName2 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTarFundPrefix2 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTarFundCode2 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtTarFundEPF = New DevExpress.XtraEditors.TextEdit()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblTargetFundDesc2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblTargetFundName2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblTargetFundPrefix2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblMultiUse = New DevExpress.XtraEditors.LabelControl()
        Me.CmbFundType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LblTargetFundType = New DevExpress.XtraEditors.LabelControl()
        Me.DvpDuplicatePRS = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.TxtTarFundPPAAccountNo = New DevExpress.XtraEditors.TextEdit()
        Me.DvpDuplicateEPF = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DvpDuplicateWrap = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.CmbTarFundWrapFee = New FendarenControls.FendarenLookUpEdit()
        Me.CmbTarAgentCode = New FendarenControls.FendarenLookUpEdit()
        Me.DvpDuplicateNonWrap = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.LblTargetFundPPAAccountNo = New DevExpress.XtraEditors.LabelControl()
        Me.DvpDuplicateDiscretionary = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DvpDuplicateNonDiscre = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.LblTargetAgentCode = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TxtSourceFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTarFundDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTarFundName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTarFundPrefix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTarFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        CType(Me.DvpDuplicateStandard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTarFundDesc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTarFundName2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTarFundPrefix2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTarFundCode2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTarFundEPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbFundType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpDuplicatePRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTarFundPPAAccountNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpDuplicateEPF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpDuplicateWrap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTarFundWrapFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbTarAgentCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpDuplicateNonWrap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpDuplicateDiscretionary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DvpDuplicateNonDiscre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTargetFundDesc
        '
        Me.LblTargetFundDesc.Location = New System.Drawing.Point(81, 291)
        Me.LblTargetFundDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTargetFundDesc.Name = "LblTargetFundDesc"
        Me.LblTargetFundDesc.Size = New System.Drawing.Size(135, 19)
        Me.LblTargetFundDesc.TabIndex = 13
        Me.LblTargetFundDesc.Text = "LblTargetFundDesc"
        '
        'LblTargetFundName
        '
        Me.LblTargetFundName.Location = New System.Drawing.Point(81, 253)
        Me.LblTargetFundName.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTargetFundName.Name = "LblTargetFundName"
        Me.LblTargetFundName.Size = New System.Drawing.Size(143, 19)
        Me.LblTargetFundName.TabIndex = 12
        Me.LblTargetFundName.Text = "LblTargetFundName"
        '
        'TxtSourceFundCode
        '
        Me.TxtSourceFundCode.Location = New System.Drawing.Point(316, 96)
        Me.TxtSourceFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSourceFundCode.Name = "TxtSourceFundCode"
        Me.TxtSourceFundCode.Properties.ReadOnly = True
        Me.TxtSourceFundCode.Size = New System.Drawing.Size(225, 26)
        Me.TxtSourceFundCode.TabIndex = 11
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.TxtSourceFundCode, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.DvpDuplicateStandard.SetValidationRule(Me.TxtSourceFundCode, ConditionValidationRule2)
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.DvpDuplicateWrap.SetValidationRule(Me.TxtSourceFundCode, ConditionValidationRule3)
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.DvpDuplicateEPF.SetValidationRule(Me.TxtSourceFundCode, ConditionValidationRule4)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.DvpDuplicateDiscretionary.SetValidationRule(Me.TxtSourceFundCode, ConditionValidationRule5)
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonWrap.SetValidationRule(Me.TxtSourceFundCode, ConditionValidationRule6)
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonDiscre.SetValidationRule(Me.TxtSourceFundCode, ConditionValidationRule7)
        '
        'LblTargetFundPrefix
        '
        Me.LblTargetFundPrefix.Location = New System.Drawing.Point(81, 215)
        Me.LblTargetFundPrefix.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTargetFundPrefix.Name = "LblTargetFundPrefix"
        Me.LblTargetFundPrefix.Size = New System.Drawing.Size(142, 19)
        Me.LblTargetFundPrefix.TabIndex = 10
        Me.LblTargetFundPrefix.Text = "LblTargetFundPrefix"
        '
        'TxtTarFundDesc
        '
        Me.TxtTarFundDesc.Location = New System.Drawing.Point(316, 286)
        Me.TxtTarFundDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarFundDesc.Name = "TxtTarFundDesc"
        Me.TxtTarFundDesc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTarFundDesc.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTarFundDesc.Properties.MaxLength = 350
        Me.TxtTarFundDesc.Size = New System.Drawing.Size(225, 26)
        Me.TxtTarFundDesc.TabIndex = 4
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.TxtTarFundDesc, ConditionValidationRule8)
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.DvpDuplicateStandard.SetValidationRule(Me.TxtTarFundDesc, ConditionValidationRule9)
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.DvpDuplicateWrap.SetValidationRule(Me.TxtTarFundDesc, ConditionValidationRule10)
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.DvpDuplicateEPF.SetValidationRule(Me.TxtTarFundDesc, ConditionValidationRule11)
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.DvpDuplicateDiscretionary.SetValidationRule(Me.TxtTarFundDesc, ConditionValidationRule12)
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonWrap.SetValidationRule(Me.TxtTarFundDesc, ConditionValidationRule13)
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonDiscre.SetValidationRule(Me.TxtTarFundDesc, ConditionValidationRule14)
        '
        'TxtTarFundName
        '
        Me.TxtTarFundName.Location = New System.Drawing.Point(316, 248)
        Me.TxtTarFundName.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarFundName.Name = "TxtTarFundName"
        Me.TxtTarFundName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTarFundName.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTarFundName.Properties.MaxLength = 350
        Me.TxtTarFundName.Size = New System.Drawing.Size(225, 26)
        Me.TxtTarFundName.TabIndex = 3
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.TxtTarFundName, ConditionValidationRule15)
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.DvpDuplicateStandard.SetValidationRule(Me.TxtTarFundName, ConditionValidationRule16)
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        Me.DvpDuplicateWrap.SetValidationRule(Me.TxtTarFundName, ConditionValidationRule17)
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        Me.DvpDuplicateEPF.SetValidationRule(Me.TxtTarFundName, ConditionValidationRule18)
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        Me.DvpDuplicateDiscretionary.SetValidationRule(Me.TxtTarFundName, ConditionValidationRule19)
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonWrap.SetValidationRule(Me.TxtTarFundName, ConditionValidationRule20)
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule21.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonDiscre.SetValidationRule(Me.TxtTarFundName, ConditionValidationRule21)
        '
        'TxtTarFundPrefix
        '
        Me.TxtTarFundPrefix.Location = New System.Drawing.Point(316, 210)
        Me.TxtTarFundPrefix.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarFundPrefix.Name = "TxtTarFundPrefix"
        Me.TxtTarFundPrefix.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTarFundPrefix.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTarFundPrefix.Properties.MaxLength = 15
        Me.TxtTarFundPrefix.Size = New System.Drawing.Size(225, 26)
        Me.TxtTarFundPrefix.TabIndex = 2
        ConditionValidationRule22.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule22.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.TxtTarFundPrefix, ConditionValidationRule22)
        ConditionValidationRule23.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule23.ErrorText = "This value is not valid"
        Me.DvpDuplicateStandard.SetValidationRule(Me.TxtTarFundPrefix, ConditionValidationRule23)
        ConditionValidationRule24.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule24.ErrorText = "This value is not valid"
        Me.DvpDuplicateWrap.SetValidationRule(Me.TxtTarFundPrefix, ConditionValidationRule24)
        ConditionValidationRule25.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule25.ErrorText = "This value is not valid"
        Me.DvpDuplicateEPF.SetValidationRule(Me.TxtTarFundPrefix, ConditionValidationRule25)
        ConditionValidationRule26.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule26.ErrorText = "This value is not valid"
        Me.DvpDuplicateDiscretionary.SetValidationRule(Me.TxtTarFundPrefix, ConditionValidationRule26)
        ConditionValidationRule27.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule27.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonWrap.SetValidationRule(Me.TxtTarFundPrefix, ConditionValidationRule27)
        ConditionValidationRule28.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule28.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonDiscre.SetValidationRule(Me.TxtTarFundPrefix, ConditionValidationRule28)
        '
        'TxtTarFundCode
        '
        Me.TxtTarFundCode.Location = New System.Drawing.Point(316, 172)
        Me.TxtTarFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarFundCode.Name = "TxtTarFundCode"
        Me.TxtTarFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTarFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTarFundCode.Properties.MaxLength = 15
        Me.TxtTarFundCode.Size = New System.Drawing.Size(225, 26)
        Me.TxtTarFundCode.TabIndex = 1
        ConditionValidationRule29.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule29.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.TxtTarFundCode, ConditionValidationRule29)
        ConditionValidationRule30.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule30.ErrorText = "This value is not valid"
        Me.DvpDuplicateStandard.SetValidationRule(Me.TxtTarFundCode, ConditionValidationRule30)
        ConditionValidationRule31.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule31.ErrorText = "This value is not valid"
        Me.DvpDuplicateWrap.SetValidationRule(Me.TxtTarFundCode, ConditionValidationRule31)
        ConditionValidationRule32.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule32.ErrorText = "This value is not valid"
        Me.DvpDuplicateEPF.SetValidationRule(Me.TxtTarFundCode, ConditionValidationRule32)
        ConditionValidationRule33.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule33.ErrorText = "This value is not valid"
        Me.DvpDuplicateDiscretionary.SetValidationRule(Me.TxtTarFundCode, ConditionValidationRule33)
        ConditionValidationRule34.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule34.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonWrap.SetValidationRule(Me.TxtTarFundCode, ConditionValidationRule34)
        ConditionValidationRule35.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule35.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonDiscre.SetValidationRule(Me.TxtTarFundCode, ConditionValidationRule35)
        '
        'LblTargetFundCode
        '
        Me.LblTargetFundCode.Location = New System.Drawing.Point(81, 177)
        Me.LblTargetFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTargetFundCode.Name = "LblTargetFundCode"
        Me.LblTargetFundCode.Size = New System.Drawing.Size(138, 19)
        Me.LblTargetFundCode.TabIndex = 5
        Me.LblTargetFundCode.Text = "LblTargetFundCode"
        '
        'LblSourceFundCode
        '
        Me.LblSourceFundCode.Location = New System.Drawing.Point(81, 101)
        Me.LblSourceFundCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblSourceFundCode.Name = "LblSourceFundCode"
        Me.LblSourceFundCode.Size = New System.Drawing.Size(140, 19)
        Me.LblSourceFundCode.TabIndex = 1
        Me.LblSourceFundCode.Text = "LblSourceFundCode"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.BtnDuplicate)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 555)
        Me.PnFooter.Margin = New System.Windows.Forms.Padding(4)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(651, 75)
        Me.PnFooter.TabIndex = 10
        '
        'BtnDuplicate
        '
        Me.BtnDuplicate.ImageOptions.Image = CType(resources.GetObject("BtnDuplicate.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnDuplicate.Location = New System.Drawing.Point(494, 7)
        Me.BtnDuplicate.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnDuplicate.Name = "BtnDuplicate"
        Me.BtnDuplicate.Size = New System.Drawing.Size(150, 58)
        Me.BtnDuplicate.TabIndex = 11
        Me.BtnDuplicate.Text = "BtnDuplicate"
        '
        'DvpDuplicateStandard
        '
        Me.DvpDuplicateStandard.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'TxtTarFundDesc2
        '
        Me.TxtTarFundDesc2.Location = New System.Drawing.Point(316, 476)
        Me.TxtTarFundDesc2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarFundDesc2.Name = "TxtTarFundDesc2"
        Me.TxtTarFundDesc2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTarFundDesc2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTarFundDesc2.Properties.MaxLength = 350
        Me.TxtTarFundDesc2.Size = New System.Drawing.Size(225, 26)
        Me.TxtTarFundDesc2.TabIndex = 9
        ConditionValidationRule36.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule36.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.TxtTarFundDesc2, ConditionValidationRule36)
        '
        'TxtTarFundName2
        '
        Me.TxtTarFundName2.Location = New System.Drawing.Point(316, 438)
        Me.TxtTarFundName2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarFundName2.Name = "TxtTarFundName2"
        Me.TxtTarFundName2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTarFundName2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTarFundName2.Properties.MaxLength = 350
        Me.TxtTarFundName2.Size = New System.Drawing.Size(225, 26)
        Me.TxtTarFundName2.TabIndex = 8
        ConditionValidationRule37.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule37.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.TxtTarFundName2, ConditionValidationRule37)
        '
        'TxtTarFundPrefix2
        '
        Me.TxtTarFundPrefix2.Location = New System.Drawing.Point(316, 400)
        Me.TxtTarFundPrefix2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarFundPrefix2.Name = "TxtTarFundPrefix2"
        Me.TxtTarFundPrefix2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTarFundPrefix2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTarFundPrefix2.Properties.MaxLength = 15
        Me.TxtTarFundPrefix2.Size = New System.Drawing.Size(225, 26)
        Me.TxtTarFundPrefix2.TabIndex = 7
        ConditionValidationRule38.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule38.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.TxtTarFundPrefix2, ConditionValidationRule38)
        '
        'TxtTarFundCode2
        '
        Me.TxtTarFundCode2.Location = New System.Drawing.Point(316, 362)
        Me.TxtTarFundCode2.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarFundCode2.Name = "TxtTarFundCode2"
        Me.TxtTarFundCode2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTarFundCode2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTarFundCode2.Properties.MaxLength = 15
        Me.TxtTarFundCode2.Size = New System.Drawing.Size(225, 26)
        Me.TxtTarFundCode2.TabIndex = 6
        ConditionValidationRule39.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule39.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.TxtTarFundCode2, ConditionValidationRule39)
        '
        'TxtTarFundEPF
        '
        Me.TxtTarFundEPF.Location = New System.Drawing.Point(316, 362)
        Me.TxtTarFundEPF.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarFundEPF.Name = "TxtTarFundEPF"
        Me.TxtTarFundEPF.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTarFundEPF.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTarFundEPF.Properties.MaxLength = 15
        Me.TxtTarFundEPF.Size = New System.Drawing.Size(225, 26)
        Me.TxtTarFundEPF.TabIndex = 6
        ConditionValidationRule40.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule40.ErrorText = "This value is not valid"
        Me.DvpDuplicateEPF.SetValidationRule(Me.TxtTarFundEPF, ConditionValidationRule40)
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(651, 70)
        Me.PnHeader.TabIndex = 62
        '
        'LblTitle
        '
        Me.LblTitle.Location = New System.Drawing.Point(112, 22)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(52, 19)
        Me.LblTitle.TabIndex = 3
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(38, 7)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(60, 58)
        Me.PicHeader.TabIndex = 0
        '
        'LblTargetFundDesc2
        '
        Me.LblTargetFundDesc2.Location = New System.Drawing.Point(81, 481)
        Me.LblTargetFundDesc2.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTargetFundDesc2.Name = "LblTargetFundDesc2"
        Me.LblTargetFundDesc2.Size = New System.Drawing.Size(144, 19)
        Me.LblTargetFundDesc2.TabIndex = 70
        Me.LblTargetFundDesc2.Text = "LblTargetFundDesc2"
        '
        'LblTargetFundName2
        '
        Me.LblTargetFundName2.Location = New System.Drawing.Point(81, 443)
        Me.LblTargetFundName2.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTargetFundName2.Name = "LblTargetFundName2"
        Me.LblTargetFundName2.Size = New System.Drawing.Size(152, 19)
        Me.LblTargetFundName2.TabIndex = 69
        Me.LblTargetFundName2.Text = "LblTargetFundName2"
        '
        'LblTargetFundPrefix2
        '
        Me.LblTargetFundPrefix2.Location = New System.Drawing.Point(81, 405)
        Me.LblTargetFundPrefix2.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTargetFundPrefix2.Name = "LblTargetFundPrefix2"
        Me.LblTargetFundPrefix2.Size = New System.Drawing.Size(151, 19)
        Me.LblTargetFundPrefix2.TabIndex = 68
        Me.LblTargetFundPrefix2.Text = "LblTargetFundPrefix2"
        '
        'LblMultiUse
        '
        Me.LblMultiUse.Location = New System.Drawing.Point(81, 367)
        Me.LblMultiUse.Margin = New System.Windows.Forms.Padding(4)
        Me.LblMultiUse.Name = "LblMultiUse"
        Me.LblMultiUse.Size = New System.Drawing.Size(81, 19)
        Me.LblMultiUse.TabIndex = 67
        Me.LblMultiUse.Text = "LblMultiUse"
        '
        'CmbFundType
        '
        Me.CmbFundType.Location = New System.Drawing.Point(316, 134)
        Me.CmbFundType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbFundType.Name = "CmbFundType"
        Me.CmbFundType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbFundType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbFundType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbFundType.Properties.Items.AddRange(New Object() {"Standard", "PRS", "EPF", "Wrap", "Non-Wrap", "Discretionary", "Non-Discretionary"})
        Me.CmbFundType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.CmbFundType.Size = New System.Drawing.Size(225, 26)
        Me.CmbFundType.TabIndex = 0
        '
        'LblTargetFundType
        '
        Me.LblTargetFundType.Location = New System.Drawing.Point(81, 139)
        Me.LblTargetFundType.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTargetFundType.Name = "LblTargetFundType"
        Me.LblTargetFundType.Size = New System.Drawing.Size(137, 19)
        Me.LblTargetFundType.TabIndex = 72
        Me.LblTargetFundType.Text = "LblTargetFundType"
        '
        'DvpDuplicatePRS
        '
        Me.DvpDuplicatePRS.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'TxtTarFundPPAAccountNo
        '
        Me.TxtTarFundPPAAccountNo.Location = New System.Drawing.Point(316, 514)
        Me.TxtTarFundPPAAccountNo.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTarFundPPAAccountNo.Name = "TxtTarFundPPAAccountNo"
        Me.TxtTarFundPPAAccountNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtTarFundPPAAccountNo.Properties.Appearance.Options.UseBackColor = True
        Me.TxtTarFundPPAAccountNo.Properties.MaxLength = 50
        Me.TxtTarFundPPAAccountNo.Size = New System.Drawing.Size(225, 26)
        Me.TxtTarFundPPAAccountNo.TabIndex = 10
        ConditionValidationRule41.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule41.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.TxtTarFundPPAAccountNo, ConditionValidationRule41)
        '
        'DvpDuplicateEPF
        '
        Me.DvpDuplicateEPF.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'DvpDuplicateWrap
        '
        Me.DvpDuplicateWrap.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'CmbTarFundWrapFee
        '
        Me.CmbTarFundWrapFee.Location = New System.Drawing.Point(316, 362)
        Me.CmbTarFundWrapFee.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbTarFundWrapFee.Name = "CmbTarFundWrapFee"
        Me.CmbTarFundWrapFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTarFundWrapFee.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTarFundWrapFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTarFundWrapFee.Properties.DropDownRows = 8
        Me.CmbTarFundWrapFee.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTarFundWrapFee.Properties.HotTrackItems = False
        Me.CmbTarFundWrapFee.Properties.NullText = ""
        Me.CmbTarFundWrapFee.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbTarFundWrapFee.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTarFundWrapFee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTarFundWrapFee.Size = New System.Drawing.Size(225, 26)
        Me.CmbTarFundWrapFee.TabIndex = 6
        ConditionValidationRule42.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule42.ErrorText = "This value is not valid"
        Me.DvpDuplicateWrap.SetValidationRule(Me.CmbTarFundWrapFee, ConditionValidationRule42)
        '
        'CmbTarAgentCode
        '
        Me.CmbTarAgentCode.Location = New System.Drawing.Point(316, 324)
        Me.CmbTarAgentCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbTarAgentCode.Name = "CmbTarAgentCode"
        Me.CmbTarAgentCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbTarAgentCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbTarAgentCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbTarAgentCode.Properties.DropDownRows = 8
        Me.CmbTarAgentCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbTarAgentCode.Properties.HotTrackItems = False
        Me.CmbTarAgentCode.Properties.NullText = ""
        Me.CmbTarAgentCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbTarAgentCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbTarAgentCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbTarAgentCode.Size = New System.Drawing.Size(225, 26)
        Me.CmbTarAgentCode.TabIndex = 5
        ConditionValidationRule43.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule43.ErrorText = "This value is not valid"
        Me.DvpDuplicatePRS.SetValidationRule(Me.CmbTarAgentCode, ConditionValidationRule43)
        ConditionValidationRule44.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule44.ErrorText = "This value is not valid"
        Me.DvpDuplicateStandard.SetValidationRule(Me.CmbTarAgentCode, ConditionValidationRule44)
        ConditionValidationRule45.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule45.ErrorText = "This value is not valid"
        Me.DvpDuplicateWrap.SetValidationRule(Me.CmbTarAgentCode, ConditionValidationRule45)
        ConditionValidationRule46.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule46.ErrorText = "This value is not valid"
        Me.DvpDuplicateEPF.SetValidationRule(Me.CmbTarAgentCode, ConditionValidationRule46)
        ConditionValidationRule47.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule47.ErrorText = "This value is not valid"
        Me.DvpDuplicateDiscretionary.SetValidationRule(Me.CmbTarAgentCode, ConditionValidationRule47)
        ConditionValidationRule48.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule48.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonWrap.SetValidationRule(Me.CmbTarAgentCode, ConditionValidationRule48)
        ConditionValidationRule49.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule49.ErrorText = "This value is not valid"
        Me.DvpDuplicateNonDiscre.SetValidationRule(Me.CmbTarAgentCode, ConditionValidationRule49)
        '
        'DvpDuplicateNonWrap
        '
        Me.DvpDuplicateNonWrap.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'LblTargetFundPPAAccountNo
        '
        Me.LblTargetFundPPAAccountNo.Location = New System.Drawing.Point(81, 519)
        Me.LblTargetFundPPAAccountNo.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTargetFundPPAAccountNo.Name = "LblTargetFundPPAAccountNo"
        Me.LblTargetFundPPAAccountNo.Size = New System.Drawing.Size(208, 19)
        Me.LblTargetFundPPAAccountNo.TabIndex = 73
        Me.LblTargetFundPPAAccountNo.Text = "LblTargetFundPPAAccountNo"
        '
        'DvpDuplicateDiscretionary
        '
        Me.DvpDuplicateDiscretionary.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'DvpDuplicateNonDiscre
        '
        Me.DvpDuplicateNonDiscre.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'LblTargetAgentCode
        '
        Me.LblTargetAgentCode.Location = New System.Drawing.Point(81, 327)
        Me.LblTargetAgentCode.Margin = New System.Windows.Forms.Padding(4)
        Me.LblTargetAgentCode.Name = "LblTargetAgentCode"
        Me.LblTargetAgentCode.Size = New System.Drawing.Size(145, 19)
        Me.LblTargetAgentCode.TabIndex = 74
        Me.LblTargetAgentCode.Text = "LblTargetAgentCode"
        '
        'FormFundDuplicate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(651, 630)
        Me.Controls.Add(Me.LblTargetAgentCode)
        Me.Controls.Add(Me.CmbTarAgentCode)
        Me.Controls.Add(Me.LblTargetFundPPAAccountNo)
        Me.Controls.Add(Me.TxtTarFundPPAAccountNo)
        Me.Controls.Add(Me.CmbTarFundWrapFee)
        Me.Controls.Add(Me.TxtTarFundEPF)
        Me.Controls.Add(Me.LblTargetFundType)
        Me.Controls.Add(Me.CmbFundType)
        Me.Controls.Add(Me.LblTargetFundDesc2)
        Me.Controls.Add(Me.LblTargetFundName2)
        Me.Controls.Add(Me.LblTargetFundPrefix2)
        Me.Controls.Add(Me.TxtTarFundDesc2)
        Me.Controls.Add(Me.TxtTarFundName2)
        Me.Controls.Add(Me.LblMultiUse)
        Me.Controls.Add(Me.TxtTarFundPrefix2)
        Me.Controls.Add(Me.TxtTarFundCode2)
        Me.Controls.Add(Me.LblTargetFundDesc)
        Me.Controls.Add(Me.PnHeader)
        Me.Controls.Add(Me.LblTargetFundName)
        Me.Controls.Add(Me.TxtSourceFundCode)
        Me.Controls.Add(Me.LblTargetFundPrefix)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.TxtTarFundDesc)
        Me.Controls.Add(Me.LblSourceFundCode)
        Me.Controls.Add(Me.TxtTarFundName)
        Me.Controls.Add(Me.LblTargetFundCode)
        Me.Controls.Add(Me.TxtTarFundPrefix)
        Me.Controls.Add(Me.TxtTarFundCode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormFundDuplicate.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFundDuplicate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormFundDuplicate"
        CType(Me.TxtSourceFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTarFundDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTarFundName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTarFundPrefix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTarFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        CType(Me.DvpDuplicateStandard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTarFundDesc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTarFundName2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTarFundPrefix2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTarFundCode2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTarFundEPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbFundType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpDuplicatePRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTarFundPPAAccountNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpDuplicateEPF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpDuplicateWrap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTarFundWrapFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbTarAgentCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpDuplicateNonWrap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpDuplicateDiscretionary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DvpDuplicateNonDiscre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnDuplicate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblSourceFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTargetFundDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTargetFundName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSourceFundCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTargetFundPrefix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTarFundDesc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTarFundName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTarFundPrefix As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTarFundCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTargetFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpDuplicateStandard As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblTargetFundDesc2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTargetFundName2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTargetFundPrefix2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTarFundDesc2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTarFundName2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMultiUse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTarFundPrefix2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTarFundCode2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbFundType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblTargetFundType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTarFundEPF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DvpDuplicatePRS As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents DvpDuplicateWrap As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents DvpDuplicateEPF As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents DvpDuplicateNonWrap As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbTarFundWrapFee As FendarenControls.FendarenLookUpEdit
    Friend WithEvents TxtTarFundPPAAccountNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTargetFundPPAAccountNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpDuplicateDiscretionary As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents DvpDuplicateNonDiscre As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents CmbTarAgentCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents LblTargetAgentCode As DevExpress.XtraEditors.LabelControl
End Class
