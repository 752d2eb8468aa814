Imports FendarenOne.SDFRAG

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRAGChargeCodeSDF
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
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule13 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule14 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule15 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule16 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGChargeCodeSDF))
        Me.TxtChargeRate4 = New DevExpress.XtraEditors.TextEdit()
        Me.LblChargeRate4 = New DevExpress.XtraEditors.LabelControl()
        Me.LblThresholdAmt4 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtThresholdAmt4 = New DevExpress.XtraEditors.TextEdit()
        Me.LblFixAmt4 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFixAmt4 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtChargeRate3 = New DevExpress.XtraEditors.TextEdit()
        Me.LblChargeRate3 = New DevExpress.XtraEditors.LabelControl()
        Me.LblThresholdAmt3 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtThresholdAmt3 = New DevExpress.XtraEditors.TextEdit()
        Me.LblFixAmt3 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFixAmt3 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtChargeRate2 = New DevExpress.XtraEditors.TextEdit()
        Me.LblChargeRate2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblThresholdAmt2 = New DevExpress.XtraEditors.LabelControl()
        Me.dvpData = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.TxtThresholdAmt2 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFixAmt2 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtChargeRate1 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtThresholdAmt1 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtFixAmt1 = New DevExpress.XtraEditors.TextEdit()
        Me.TxtMin = New DevExpress.XtraEditors.TextEdit()
        Me.TxtMax = New DevExpress.XtraEditors.TextEdit()
        Me.TxtCode = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDesc = New DevExpress.XtraEditors.TextEdit()
        Me.LblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LblFixAmt2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblChargeRate1 = New DevExpress.XtraEditors.LabelControl()
        Me.LblThresholdAmt1 = New DevExpress.XtraEditors.LabelControl()
        Me.LblFixAmt1 = New DevExpress.XtraEditors.LabelControl()
        Me.LblMin = New DevExpress.XtraEditors.LabelControl()
        Me.LblMax = New DevExpress.XtraEditors.LabelControl()
        Me.LblCode = New DevExpress.XtraEditors.LabelControl()
        Me.LblDesc = New DevExpress.XtraEditors.LabelControl()
        Me.PcHeader = New DevExpress.XtraEditors.PanelControl()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.TxtChargeRate4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtThresholdAmt4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFixAmt4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtChargeRate3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtThresholdAmt3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFixAmt3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtChargeRate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtThresholdAmt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFixAmt2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtChargeRate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtThresholdAmt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFixAmt1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PcHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtChargeRate4
        '
        Me.TxtChargeRate4.Location = New System.Drawing.Point(428, 314)
        Me.TxtChargeRate4.Name = "TxtChargeRate4"
        Me.TxtChargeRate4.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtChargeRate4.Properties.Appearance.Options.UseBackColor = True
        Me.TxtChargeRate4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtChargeRate4.Size = New System.Drawing.Size(100, 22)
        Me.TxtChargeRate4.TabIndex = 17
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtChargeRate4, ConditionValidationRule1)
        '
        'LblChargeRate4
        '
        Me.LblChargeRate4.Location = New System.Drawing.Point(308, 317)
        Me.LblChargeRate4.Name = "LblChargeRate4"
        Me.LblChargeRate4.Size = New System.Drawing.Size(87, 16)
        Me.LblChargeRate4.TabIndex = 48
        Me.LblChargeRate4.Text = "Charge Rate 4:"
        '
        'LblThresholdAmt4
        '
        Me.LblThresholdAmt4.Location = New System.Drawing.Point(308, 289)
        Me.LblThresholdAmt4.Name = "LblThresholdAmt4"
        Me.LblThresholdAmt4.Size = New System.Drawing.Size(114, 16)
        Me.LblThresholdAmt4.TabIndex = 47
        Me.LblThresholdAmt4.Text = "Threshold Amout 4:"
        '
        'TxtThresholdAmt4
        '
        Me.TxtThresholdAmt4.Location = New System.Drawing.Point(428, 286)
        Me.TxtThresholdAmt4.Name = "TxtThresholdAmt4"
        Me.TxtThresholdAmt4.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtThresholdAmt4.Properties.Appearance.Options.UseBackColor = True
        Me.TxtThresholdAmt4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtThresholdAmt4.Size = New System.Drawing.Size(100, 22)
        Me.TxtThresholdAmt4.TabIndex = 16
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtThresholdAmt4, ConditionValidationRule2)
        '
        'LblFixAmt4
        '
        Me.LblFixAmt4.Location = New System.Drawing.Point(308, 261)
        Me.LblFixAmt4.Name = "LblFixAmt4"
        Me.LblFixAmt4.Size = New System.Drawing.Size(80, 16)
        Me.LblFixAmt4.TabIndex = 45
        Me.LblFixAmt4.Text = "Fix Amount 4:"
        '
        'TxtFixAmt4
        '
        Me.TxtFixAmt4.Location = New System.Drawing.Point(428, 258)
        Me.TxtFixAmt4.Name = "TxtFixAmt4"
        Me.TxtFixAmt4.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFixAmt4.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFixAmt4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtFixAmt4.Size = New System.Drawing.Size(100, 22)
        Me.TxtFixAmt4.TabIndex = 15
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtFixAmt4, ConditionValidationRule3)
        '
        'TxtChargeRate3
        '
        Me.TxtChargeRate3.Location = New System.Drawing.Point(186, 314)
        Me.TxtChargeRate3.Name = "TxtChargeRate3"
        Me.TxtChargeRate3.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtChargeRate3.Properties.Appearance.Options.UseBackColor = True
        Me.TxtChargeRate3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtChargeRate3.Size = New System.Drawing.Size(100, 22)
        Me.TxtChargeRate3.TabIndex = 14
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtChargeRate3, ConditionValidationRule4)
        '
        'LblChargeRate3
        '
        Me.LblChargeRate3.Location = New System.Drawing.Point(66, 317)
        Me.LblChargeRate3.Name = "LblChargeRate3"
        Me.LblChargeRate3.Size = New System.Drawing.Size(87, 16)
        Me.LblChargeRate3.TabIndex = 42
        Me.LblChargeRate3.Text = "Charge Rate 3:"
        '
        'LblThresholdAmt3
        '
        Me.LblThresholdAmt3.Location = New System.Drawing.Point(66, 289)
        Me.LblThresholdAmt3.Name = "LblThresholdAmt3"
        Me.LblThresholdAmt3.Size = New System.Drawing.Size(114, 16)
        Me.LblThresholdAmt3.TabIndex = 41
        Me.LblThresholdAmt3.Text = "Threshold Amout 3:"
        '
        'TxtThresholdAmt3
        '
        Me.TxtThresholdAmt3.Location = New System.Drawing.Point(186, 286)
        Me.TxtThresholdAmt3.Name = "TxtThresholdAmt3"
        Me.TxtThresholdAmt3.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtThresholdAmt3.Properties.Appearance.Options.UseBackColor = True
        Me.TxtThresholdAmt3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtThresholdAmt3.Size = New System.Drawing.Size(100, 22)
        Me.TxtThresholdAmt3.TabIndex = 13
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtThresholdAmt3, ConditionValidationRule5)
        '
        'LblFixAmt3
        '
        Me.LblFixAmt3.Location = New System.Drawing.Point(66, 261)
        Me.LblFixAmt3.Name = "LblFixAmt3"
        Me.LblFixAmt3.Size = New System.Drawing.Size(80, 16)
        Me.LblFixAmt3.TabIndex = 39
        Me.LblFixAmt3.Text = "Fix Amount 3:"
        '
        'TxtFixAmt3
        '
        Me.TxtFixAmt3.Location = New System.Drawing.Point(186, 258)
        Me.TxtFixAmt3.Name = "TxtFixAmt3"
        Me.TxtFixAmt3.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFixAmt3.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFixAmt3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtFixAmt3.Size = New System.Drawing.Size(100, 22)
        Me.TxtFixAmt3.TabIndex = 12
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtFixAmt3, ConditionValidationRule6)
        '
        'TxtChargeRate2
        '
        Me.TxtChargeRate2.Location = New System.Drawing.Point(428, 221)
        Me.TxtChargeRate2.Name = "TxtChargeRate2"
        Me.TxtChargeRate2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtChargeRate2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtChargeRate2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtChargeRate2.Size = New System.Drawing.Size(100, 22)
        Me.TxtChargeRate2.TabIndex = 11
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtChargeRate2, ConditionValidationRule7)
        '
        'LblChargeRate2
        '
        Me.LblChargeRate2.Location = New System.Drawing.Point(308, 224)
        Me.LblChargeRate2.Name = "LblChargeRate2"
        Me.LblChargeRate2.Size = New System.Drawing.Size(87, 16)
        Me.LblChargeRate2.TabIndex = 36
        Me.LblChargeRate2.Text = "Charge Rate 2:"
        '
        'LblThresholdAmt2
        '
        Me.LblThresholdAmt2.Location = New System.Drawing.Point(308, 196)
        Me.LblThresholdAmt2.Name = "LblThresholdAmt2"
        Me.LblThresholdAmt2.Size = New System.Drawing.Size(114, 16)
        Me.LblThresholdAmt2.TabIndex = 35
        Me.LblThresholdAmt2.Text = "Threshold Amout 2:"
        '
        'dvpData
        '
        Me.dvpData.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'TxtThresholdAmt2
        '
        Me.TxtThresholdAmt2.Location = New System.Drawing.Point(428, 193)
        Me.TxtThresholdAmt2.Name = "TxtThresholdAmt2"
        Me.TxtThresholdAmt2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtThresholdAmt2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtThresholdAmt2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtThresholdAmt2.Size = New System.Drawing.Size(100, 22)
        Me.TxtThresholdAmt2.TabIndex = 10
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtThresholdAmt2, ConditionValidationRule8)
        '
        'TxtFixAmt2
        '
        Me.TxtFixAmt2.Location = New System.Drawing.Point(428, 165)
        Me.TxtFixAmt2.Name = "TxtFixAmt2"
        Me.TxtFixAmt2.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFixAmt2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFixAmt2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtFixAmt2.Size = New System.Drawing.Size(100, 22)
        Me.TxtFixAmt2.TabIndex = 9
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtFixAmt2, ConditionValidationRule9)
        '
        'TxtChargeRate1
        '
        Me.TxtChargeRate1.Location = New System.Drawing.Point(186, 221)
        Me.TxtChargeRate1.Name = "TxtChargeRate1"
        Me.TxtChargeRate1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtChargeRate1.Properties.Appearance.Options.UseBackColor = True
        Me.TxtChargeRate1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtChargeRate1.Size = New System.Drawing.Size(100, 22)
        Me.TxtChargeRate1.TabIndex = 8
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtChargeRate1, ConditionValidationRule10)
        '
        'TxtThresholdAmt1
        '
        Me.TxtThresholdAmt1.Location = New System.Drawing.Point(186, 193)
        Me.TxtThresholdAmt1.Name = "TxtThresholdAmt1"
        Me.TxtThresholdAmt1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtThresholdAmt1.Properties.Appearance.Options.UseBackColor = True
        Me.TxtThresholdAmt1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtThresholdAmt1.Size = New System.Drawing.Size(100, 22)
        Me.TxtThresholdAmt1.TabIndex = 7
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtThresholdAmt1, ConditionValidationRule11)
        '
        'TxtFixAmt1
        '
        Me.TxtFixAmt1.Location = New System.Drawing.Point(186, 165)
        Me.TxtFixAmt1.Name = "TxtFixAmt1"
        Me.TxtFixAmt1.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFixAmt1.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFixAmt1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtFixAmt1.Size = New System.Drawing.Size(100, 22)
        Me.TxtFixAmt1.TabIndex = 6
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtFixAmt1, ConditionValidationRule12)
        '
        'TxtMin
        '
        Me.TxtMin.Location = New System.Drawing.Point(186, 127)
        Me.TxtMin.Name = "TxtMin"
        Me.TxtMin.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMin.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtMin.Size = New System.Drawing.Size(100, 22)
        Me.TxtMin.TabIndex = 5
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtMin, ConditionValidationRule13)
        '
        'TxtMax
        '
        Me.TxtMax.Location = New System.Drawing.Point(186, 99)
        Me.TxtMax.Name = "TxtMax"
        Me.TxtMax.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtMax.Properties.Appearance.Options.UseBackColor = True
        Me.TxtMax.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtMax.Size = New System.Drawing.Size(100, 22)
        Me.TxtMax.TabIndex = 4
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtMax, ConditionValidationRule14)
        '
        'TxtCode
        '
        Me.TxtCode.Location = New System.Drawing.Point(186, 43)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtCode.Size = New System.Drawing.Size(200, 22)
        Me.TxtCode.TabIndex = 1
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtCode, ConditionValidationRule15)
        '
        'TxtDesc
        '
        Me.TxtDesc.Location = New System.Drawing.Point(186, 71)
        Me.TxtDesc.Name = "TxtDesc"
        Me.TxtDesc.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtDesc.Properties.Appearance.Options.UseBackColor = True
        Me.TxtDesc.Size = New System.Drawing.Size(200, 22)
        Me.TxtDesc.TabIndex = 2
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        Me.dvpData.SetValidationRule(Me.TxtDesc, ConditionValidationRule16)
        '
        'LblTitle
        '
        Me.LblTitle.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Appearance.Options.UseFont = True
        Me.LblTitle.Location = New System.Drawing.Point(121, 12)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(147, 28)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Charge Code CALSAVO"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnSave)
        Me.GroupControl1.Controls.Add(Me.TxtChargeRate4)
        Me.GroupControl1.Controls.Add(Me.LblChargeRate4)
        Me.GroupControl1.Controls.Add(Me.LblThresholdAmt4)
        Me.GroupControl1.Controls.Add(Me.TxtThresholdAmt4)
        Me.GroupControl1.Controls.Add(Me.LblFixAmt4)
        Me.GroupControl1.Controls.Add(Me.TxtFixAmt4)
        Me.GroupControl1.Controls.Add(Me.TxtChargeRate3)
        Me.GroupControl1.Controls.Add(Me.LblChargeRate3)
        Me.GroupControl1.Controls.Add(Me.LblThresholdAmt3)
        Me.GroupControl1.Controls.Add(Me.TxtThresholdAmt3)
        Me.GroupControl1.Controls.Add(Me.LblFixAmt3)
        Me.GroupControl1.Controls.Add(Me.TxtFixAmt3)
        Me.GroupControl1.Controls.Add(Me.TxtChargeRate2)
        Me.GroupControl1.Controls.Add(Me.LblChargeRate2)
        Me.GroupControl1.Controls.Add(Me.LblThresholdAmt2)
        Me.GroupControl1.Controls.Add(Me.TxtThresholdAmt2)
        Me.GroupControl1.Controls.Add(Me.LblFixAmt2)
        Me.GroupControl1.Controls.Add(Me.TxtFixAmt2)
        Me.GroupControl1.Controls.Add(Me.TxtChargeRate1)
        Me.GroupControl1.Controls.Add(Me.LblChargeRate1)
        Me.GroupControl1.Controls.Add(Me.LblThresholdAmt1)
        Me.GroupControl1.Controls.Add(Me.TxtThresholdAmt1)
        Me.GroupControl1.Controls.Add(Me.LblFixAmt1)
        Me.GroupControl1.Controls.Add(Me.TxtFixAmt1)
        Me.GroupControl1.Controls.Add(Me.LblMin)
        Me.GroupControl1.Controls.Add(Me.TxtMin)
        Me.GroupControl1.Controls.Add(Me.LblMax)
        Me.GroupControl1.Controls.Add(Me.TxtMax)
        Me.GroupControl1.Controls.Add(Me.TxtCode)
        Me.GroupControl1.Controls.Add(Me.LblCode)
        Me.GroupControl1.Controls.Add(Me.LblDesc)
        Me.GroupControl1.Controls.Add(Me.TxtDesc)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 80)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(627, 490)
        Me.GroupControl1.TabIndex = 13
        Me.GroupControl1.Text = "Charge Code Details"
        '
        'btnSave
        '
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(428, 383)
        Me.btnSave.LookAndFeel.SkinName = "Money Twins"
        Me.btnSave.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(110, 73)
        Me.btnSave.TabIndex = 91
        Me.btnSave.Text = "&Save"
        '
        'LblFixAmt2
        '
        Me.LblFixAmt2.Location = New System.Drawing.Point(308, 168)
        Me.LblFixAmt2.Name = "LblFixAmt2"
        Me.LblFixAmt2.Size = New System.Drawing.Size(80, 16)
        Me.LblFixAmt2.TabIndex = 33
        Me.LblFixAmt2.Text = "Fix Amount 2:"
        '
        'LblChargeRate1
        '
        Me.LblChargeRate1.Location = New System.Drawing.Point(66, 224)
        Me.LblChargeRate1.Name = "LblChargeRate1"
        Me.LblChargeRate1.Size = New System.Drawing.Size(87, 16)
        Me.LblChargeRate1.TabIndex = 30
        Me.LblChargeRate1.Text = "Charge Rate 1:"
        '
        'LblThresholdAmt1
        '
        Me.LblThresholdAmt1.Location = New System.Drawing.Point(66, 196)
        Me.LblThresholdAmt1.Name = "LblThresholdAmt1"
        Me.LblThresholdAmt1.Size = New System.Drawing.Size(114, 16)
        Me.LblThresholdAmt1.TabIndex = 29
        Me.LblThresholdAmt1.Text = "Threshold Amout 1:"
        '
        'LblFixAmt1
        '
        Me.LblFixAmt1.Location = New System.Drawing.Point(66, 168)
        Me.LblFixAmt1.Name = "LblFixAmt1"
        Me.LblFixAmt1.Size = New System.Drawing.Size(80, 16)
        Me.LblFixAmt1.TabIndex = 27
        Me.LblFixAmt1.Text = "Fix Amount 1:"
        '
        'LblMin
        '
        Me.LblMin.Location = New System.Drawing.Point(66, 130)
        Me.LblMin.Name = "LblMin"
        Me.LblMin.Size = New System.Drawing.Size(57, 16)
        Me.LblMin.TabIndex = 25
        Me.LblMin.Text = "Minimum:"
        '
        'LblMax
        '
        Me.LblMax.Location = New System.Drawing.Point(66, 102)
        Me.LblMax.Name = "LblMax"
        Me.LblMax.Size = New System.Drawing.Size(60, 16)
        Me.LblMax.TabIndex = 23
        Me.LblMax.Text = "Maximum:"
        '
        'LblCode
        '
        Me.LblCode.Location = New System.Drawing.Point(66, 46)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(79, 16)
        Me.LblCode.TabIndex = 6
        Me.LblCode.Text = "Charge Code:"
        '
        'LblDesc
        '
        Me.LblDesc.Location = New System.Drawing.Point(66, 74)
        Me.LblDesc.Name = "LblDesc"
        Me.LblDesc.Size = New System.Drawing.Size(68, 16)
        Me.LblDesc.TabIndex = 7
        Me.LblDesc.Text = "Description:"
        '
        'PcHeader
        '
        Me.PcHeader.Controls.Add(Me.PicHeader)
        Me.PcHeader.Controls.Add(Me.LblTitle)
        Me.PcHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PcHeader.Location = New System.Drawing.Point(0, 0)
        Me.PcHeader.Name = "PcHeader"
        Me.PcHeader.Size = New System.Drawing.Size(627, 80)
        Me.PcHeader.TabIndex = 12
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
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
        'FormRAGChargeCodeSDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 570)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.PcHeader)
        Me.Name = "FormRAGChargeCodeSDF"
        Me.Text = "FormRAGChargeCodeSDF"
        CType(Me.TxtChargeRate4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtThresholdAmt4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFixAmt4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtChargeRate3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtThresholdAmt3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFixAmt3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtChargeRate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtThresholdAmt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFixAmt2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtChargeRate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtThresholdAmt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFixAmt1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.PcHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PcHeader.ResumeLayout(False)
        Me.PcHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dvpData As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents TxtChargeRate4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblChargeRate4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblThresholdAmt4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThresholdAmt4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblFixAmt4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtFixAmt4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtChargeRate3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblChargeRate3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblThresholdAmt3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThresholdAmt3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblFixAmt3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtFixAmt3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtChargeRate2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblChargeRate2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblThresholdAmt2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThresholdAmt2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtFixAmt2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtChargeRate1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtThresholdAmt1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtFixAmt1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtDesc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblFixAmt2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblChargeRate1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblThresholdAmt1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblFixAmt1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMin As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PcHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
End Class
