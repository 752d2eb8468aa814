<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRLAppApproval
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule11 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule12 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lcLoanApproval = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.lblLoanName = New DevExpress.XtraEditors.LabelControl()
        Me.txtLoanName = New DevExpress.XtraEditors.TextEdit()
        Me.lblLoanStructure = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLoanCallable = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtLoanStructure = New DevExpress.XtraEditors.TextEdit()
        Me.txtOthLoanType = New DevExpress.XtraEditors.TextEdit()
        Me.lblLoanCallable = New DevExpress.XtraEditors.LabelControl()
        Me.lblOthLoanType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLoanNature = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblLoanNature = New DevExpress.XtraEditors.LabelControl()
        Me.lblAccCode = New DevExpress.XtraEditors.LabelControl()
        Me.lblLoanKind = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLoanType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblLoanType = New DevExpress.XtraEditors.LabelControl()
        Me.txtLoanAccCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtLoanKind = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.mmOtherTerms = New DevExpress.XtraEditors.MemoEdit()
        Me.lblOtherTerms = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.cmbBenchmark = New FendarenControls.FendarenLookUpEdit()
        Me.lblBenchmark = New DevExpress.XtraEditors.LabelControl()
        Me.cmbIntType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblIntPlus = New DevExpress.XtraEditors.LabelControl()
        Me.calcIntPlus = New DevExpress.XtraEditors.CalcEdit()
        Me.lblIntType = New DevExpress.XtraEditors.LabelControl()
        Me.lblPymtStructure = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPymtStructure = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPymtAmt = New DevExpress.XtraEditors.LabelControl()
        Me.calcPymtAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.lblPymtFreq = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPymtFreq = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtLoanTerm = New DevExpress.XtraEditors.TextEdit()
        Me.lblLoanTerm = New DevExpress.XtraEditors.LabelControl()
        Me.txtAmortisationPeriod = New DevExpress.XtraEditors.TextEdit()
        Me.lblAmortisationPeriod = New DevExpress.XtraEditors.LabelControl()
        Me.lblIntCmpdFreq = New DevExpress.XtraEditors.LabelControl()
        Me.cmbIntCmpdFreq = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblIntRate = New DevExpress.XtraEditors.LabelControl()
        Me.calcIntRate = New DevExpress.XtraEditors.CalcEdit()
        Me.lblAuthorizedAmt = New DevExpress.XtraEditors.LabelControl()
        Me.calcAuthorizedAmt = New DevExpress.XtraEditors.CalcEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.dtpContEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblConstEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblMaturityDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpMaturityDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpFirstPymtDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblFirstPymtDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblCommencementDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpCommencementDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblIntAccrualDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpLastPymtDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblLastPymtDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpIntAccrualDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtpNextPymtDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblNextPymtDate = New DevExpress.XtraEditors.LabelControl()
        Me.lgcLoanApproval = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lgcDateInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lgcApprovalInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lgcRemarks = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lgcBasicInfo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dvpLoanApp = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.lcLoanApproval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcLoanApproval.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.txtLoanName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanCallable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanStructure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOthLoanType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanNature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLoanType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanKind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.mmOtherTerms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.cmbBenchmark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIntType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcIntPlus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPymtStructure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcPymtAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPymtFreq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanTerm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmortisationPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIntCmpdFreq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcIntRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcAuthorizedAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.dtpContEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpContEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFirstPymtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFirstPymtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCommencementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpCommencementDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLastPymtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpLastPymtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIntAccrualDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpIntAccrualDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNextPymtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpNextPymtDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lgcLoanApproval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lgcDateInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lgcApprovalInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lgcRemarks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lgcBasicInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpLoanApp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Controls.Add(Me.btnCancel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 593)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1071, 63)
        Me.PanelControl1.TabIndex = 58
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSave.Location = New System.Drawing.Point(884, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 59)
        Me.btnSave.TabIndex = 59
        Me.btnSave.Text = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Image = My.Resources.Resources.Cancel
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCancel.Location = New System.Drawing.Point(975, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 59)
        Me.btnCancel.TabIndex = 60
        Me.btnCancel.Text = "btnCancel"
        '
        'lcLoanApproval
        '
        Me.lcLoanApproval.Controls.Add(Me.PanelControl5)
        Me.lcLoanApproval.Controls.Add(Me.PanelControl4)
        Me.lcLoanApproval.Controls.Add(Me.PanelControl3)
        Me.lcLoanApproval.Controls.Add(Me.PanelControl2)
        Me.lcLoanApproval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcLoanApproval.Location = New System.Drawing.Point(0, 0)
        Me.lcLoanApproval.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lcLoanApproval.Name = "lcLoanApproval"
        Me.lcLoanApproval.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(230, 239, 372, 350)
        Me.lcLoanApproval.OptionsFocus.EnableAutoTabOrder = False
        Me.lcLoanApproval.Root = Me.lgcLoanApproval
        Me.lcLoanApproval.Size = New System.Drawing.Size(1071, 593)
        Me.lcLoanApproval.TabIndex = 14
        Me.lcLoanApproval.Text = "LayoutControl1"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.lblLoanName)
        Me.PanelControl5.Controls.Add(Me.txtLoanName)
        Me.PanelControl5.Controls.Add(Me.lblLoanStructure)
        Me.PanelControl5.Controls.Add(Me.cmbLoanCallable)
        Me.PanelControl5.Controls.Add(Me.txtLoanStructure)
        Me.PanelControl5.Controls.Add(Me.txtOthLoanType)
        Me.PanelControl5.Controls.Add(Me.lblLoanCallable)
        Me.PanelControl5.Controls.Add(Me.lblOthLoanType)
        Me.PanelControl5.Controls.Add(Me.cmbLoanNature)
        Me.PanelControl5.Controls.Add(Me.lblLoanNature)
        Me.PanelControl5.Controls.Add(Me.lblAccCode)
        Me.PanelControl5.Controls.Add(Me.lblLoanKind)
        Me.PanelControl5.Controls.Add(Me.cmbLoanType)
        Me.PanelControl5.Controls.Add(Me.lblLoanType)
        Me.PanelControl5.Controls.Add(Me.txtLoanAccCode)
        Me.PanelControl5.Controls.Add(Me.txtLoanKind)
        Me.PanelControl5.Location = New System.Drawing.Point(24, 42)
        Me.PanelControl5.MinimumSize = New System.Drawing.Size(1000, 110)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1023, 124)
        Me.PanelControl5.TabIndex = 0
        '
        'lblLoanName
        '
        Me.lblLoanName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanName.Location = New System.Drawing.Point(502, 12)
        Me.lblLoanName.Name = "lblLoanName"
        Me.lblLoanName.Size = New System.Drawing.Size(60, 13)
        Me.lblLoanName.TabIndex = 9
        Me.lblLoanName.Text = "lblLoanName"
        '
        'txtLoanName
        '
        Me.txtLoanName.Location = New System.Drawing.Point(635, 9)
        Me.txtLoanName.Name = "txtLoanName"
        Me.txtLoanName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLoanName.Properties.Appearance.Options.UseBackColor = True
        Me.txtLoanName.Size = New System.Drawing.Size(326, 20)
        Me.txtLoanName.TabIndex = 10
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.txtLoanName, ConditionValidationRule1)
        '
        'lblLoanStructure
        '
        Me.lblLoanStructure.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanStructure.Location = New System.Drawing.Point(502, 34)
        Me.lblLoanStructure.Name = "lblLoanStructure"
        Me.lblLoanStructure.Size = New System.Drawing.Size(78, 13)
        Me.lblLoanStructure.TabIndex = 11
        Me.lblLoanStructure.Text = "lblLoanStructure"
        '
        'cmbLoanCallable
        '
        Me.cmbLoanCallable.Location = New System.Drawing.Point(635, 77)
        Me.cmbLoanCallable.Name = "cmbLoanCallable"
        Me.cmbLoanCallable.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanCallable.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanCallable.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLoanCallable.Size = New System.Drawing.Size(150, 20)
        Me.cmbLoanCallable.TabIndex = 16
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.cmbLoanCallable, ConditionValidationRule2)
        '
        'txtLoanStructure
        '
        Me.txtLoanStructure.Location = New System.Drawing.Point(635, 31)
        Me.txtLoanStructure.Name = "txtLoanStructure"
        Me.txtLoanStructure.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLoanStructure.Properties.Appearance.Options.UseBackColor = True
        Me.txtLoanStructure.Size = New System.Drawing.Size(326, 20)
        Me.txtLoanStructure.TabIndex = 12
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.txtLoanStructure, ConditionValidationRule3)
        '
        'txtOthLoanType
        '
        Me.txtOthLoanType.Location = New System.Drawing.Point(166, 78)
        Me.txtOthLoanType.Name = "txtOthLoanType"
        Me.txtOthLoanType.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOthLoanType.Properties.Appearance.Options.UseBackColor = True
        Me.txtOthLoanType.Size = New System.Drawing.Size(260, 20)
        Me.txtOthLoanType.TabIndex = 8
        '
        'lblLoanCallable
        '
        Me.lblLoanCallable.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanCallable.Location = New System.Drawing.Point(502, 80)
        Me.lblLoanCallable.Name = "lblLoanCallable"
        Me.lblLoanCallable.Size = New System.Drawing.Size(70, 13)
        Me.lblLoanCallable.TabIndex = 15
        Me.lblLoanCallable.Text = "lblLoanCallable"
        '
        'lblOthLoanType
        '
        Me.lblOthLoanType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblOthLoanType.Location = New System.Drawing.Point(33, 81)
        Me.lblOthLoanType.Name = "lblOthLoanType"
        Me.lblOthLoanType.Size = New System.Drawing.Size(75, 13)
        Me.lblOthLoanType.TabIndex = 7
        Me.lblOthLoanType.Text = "lblOthLoanType"
        '
        'cmbLoanNature
        '
        Me.cmbLoanNature.Location = New System.Drawing.Point(635, 54)
        Me.cmbLoanNature.Name = "cmbLoanNature"
        Me.cmbLoanNature.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanNature.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanNature.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLoanNature.Size = New System.Drawing.Size(150, 20)
        Me.cmbLoanNature.TabIndex = 14
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.cmbLoanNature, ConditionValidationRule4)
        '
        'lblLoanNature
        '
        Me.lblLoanNature.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanNature.Location = New System.Drawing.Point(502, 57)
        Me.lblLoanNature.Name = "lblLoanNature"
        Me.lblLoanNature.Size = New System.Drawing.Size(66, 13)
        Me.lblLoanNature.TabIndex = 13
        Me.lblLoanNature.Text = "lblLoanNature"
        '
        'lblAccCode
        '
        Me.lblAccCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAccCode.Location = New System.Drawing.Point(33, 12)
        Me.lblAccCode.Name = "lblAccCode"
        Me.lblAccCode.Size = New System.Drawing.Size(52, 13)
        Me.lblAccCode.TabIndex = 1
        Me.lblAccCode.Text = "lblAccCode"
        '
        'lblLoanKind
        '
        Me.lblLoanKind.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanKind.Location = New System.Drawing.Point(33, 34)
        Me.lblLoanKind.Name = "lblLoanKind"
        Me.lblLoanKind.Size = New System.Drawing.Size(53, 13)
        Me.lblLoanKind.TabIndex = 3
        Me.lblLoanKind.Text = "lblLoanKind"
        '
        'cmbLoanType
        '
        Me.cmbLoanType.Location = New System.Drawing.Point(166, 54)
        Me.cmbLoanType.Name = "cmbLoanType"
        Me.cmbLoanType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLoanType.Size = New System.Drawing.Size(150, 20)
        Me.cmbLoanType.TabIndex = 6
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.cmbLoanType, ConditionValidationRule5)
        '
        'lblLoanType
        '
        Me.lblLoanType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanType.Location = New System.Drawing.Point(33, 57)
        Me.lblLoanType.Name = "lblLoanType"
        Me.lblLoanType.Size = New System.Drawing.Size(57, 13)
        Me.lblLoanType.TabIndex = 5
        Me.lblLoanType.Text = "lblLoanType"
        '
        'txtLoanAccCode
        '
        Me.txtLoanAccCode.Location = New System.Drawing.Point(166, 9)
        Me.txtLoanAccCode.Name = "txtLoanAccCode"
        Me.txtLoanAccCode.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLoanAccCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtLoanAccCode.Properties.ReadOnly = True
        Me.txtLoanAccCode.Size = New System.Drawing.Size(150, 20)
        Me.txtLoanAccCode.TabIndex = 2
        '
        'txtLoanKind
        '
        Me.txtLoanKind.Location = New System.Drawing.Point(166, 31)
        Me.txtLoanKind.Name = "txtLoanKind"
        Me.txtLoanKind.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLoanKind.Properties.Appearance.Options.UseBackColor = True
        Me.txtLoanKind.Size = New System.Drawing.Size(150, 20)
        Me.txtLoanKind.TabIndex = 4
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.txtLoanKind, ConditionValidationRule6)
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.mmOtherTerms)
        Me.PanelControl4.Controls.Add(Me.lblOtherTerms)
        Me.PanelControl4.Location = New System.Drawing.Point(24, 510)
        Me.PanelControl4.MinimumSize = New System.Drawing.Size(1000, 50)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1023, 59)
        Me.PanelControl4.TabIndex = 55
        '
        'mmOtherTerms
        '
        Me.mmOtherTerms.Location = New System.Drawing.Point(166, 7)
        Me.mmOtherTerms.Name = "mmOtherTerms"
        Me.mmOtherTerms.Size = New System.Drawing.Size(531, 37)
        Me.mmOtherTerms.TabIndex = 57
        '
        'lblOtherTerms
        '
        Me.lblOtherTerms.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblOtherTerms.Location = New System.Drawing.Point(33, 8)
        Me.lblOtherTerms.Name = "lblOtherTerms"
        Me.lblOtherTerms.Size = New System.Drawing.Size(67, 13)
        Me.lblOtherTerms.TabIndex = 56
        Me.lblOtherTerms.Text = "lblOtherTerms"
        '
        'PanelControl3
        '
        Me.PanelControl3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelControl3.Controls.Add(Me.cmbBenchmark)
        Me.PanelControl3.Controls.Add(Me.lblBenchmark)
        Me.PanelControl3.Controls.Add(Me.cmbIntType)
        Me.PanelControl3.Controls.Add(Me.lblIntPlus)
        Me.PanelControl3.Controls.Add(Me.calcIntPlus)
        Me.PanelControl3.Controls.Add(Me.lblIntType)
        Me.PanelControl3.Controls.Add(Me.lblPymtStructure)
        Me.PanelControl3.Controls.Add(Me.cmbPymtStructure)
        Me.PanelControl3.Controls.Add(Me.lblPymtAmt)
        Me.PanelControl3.Controls.Add(Me.calcPymtAmt)
        Me.PanelControl3.Controls.Add(Me.lblPymtFreq)
        Me.PanelControl3.Controls.Add(Me.cmbPymtFreq)
        Me.PanelControl3.Controls.Add(Me.txtLoanTerm)
        Me.PanelControl3.Controls.Add(Me.lblLoanTerm)
        Me.PanelControl3.Controls.Add(Me.txtAmortisationPeriod)
        Me.PanelControl3.Controls.Add(Me.lblAmortisationPeriod)
        Me.PanelControl3.Controls.Add(Me.lblIntCmpdFreq)
        Me.PanelControl3.Controls.Add(Me.cmbIntCmpdFreq)
        Me.PanelControl3.Controls.Add(Me.lblIntRate)
        Me.PanelControl3.Controls.Add(Me.calcIntRate)
        Me.PanelControl3.Controls.Add(Me.lblAuthorizedAmt)
        Me.PanelControl3.Controls.Add(Me.calcAuthorizedAmt)
        Me.PanelControl3.Location = New System.Drawing.Point(24, 361)
        Me.PanelControl3.MinimumSize = New System.Drawing.Size(1000, 90)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1023, 103)
        Me.PanelControl3.TabIndex = 32
        '
        'cmbBenchmark
        '
        Me.cmbBenchmark.Location = New System.Drawing.Point(512, 9)
        Me.cmbBenchmark.Name = "cmbBenchmark"
        Me.cmbBenchmark.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBenchmark.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBenchmark.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.TopLeft, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.cmbBenchmark.Properties.DropDownRows = 8
        Me.cmbBenchmark.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbBenchmark.Properties.HotTrackItems = False
        Me.cmbBenchmark.Properties.NullText = ""
        Me.cmbBenchmark.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbBenchmark.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbBenchmark.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBenchmark.Size = New System.Drawing.Size(150, 20)
        Me.cmbBenchmark.TabIndex = 42
        '
        'lblBenchmark
        '
        Me.lblBenchmark.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblBenchmark.Location = New System.Drawing.Point(369, 12)
        Me.lblBenchmark.Name = "lblBenchmark"
        Me.lblBenchmark.Size = New System.Drawing.Size(62, 13)
        Me.lblBenchmark.TabIndex = 41
        Me.lblBenchmark.Text = "lblBenchmark"
        '
        'cmbIntType
        '
        Me.cmbIntType.Location = New System.Drawing.Point(176, 77)
        Me.cmbIntType.Name = "cmbIntType"
        Me.cmbIntType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIntType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIntType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIntType.Size = New System.Drawing.Size(150, 20)
        Me.cmbIntType.TabIndex = 40
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.cmbIntType, ConditionValidationRule7)
        '
        'lblIntPlus
        '
        Me.lblIntPlus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblIntPlus.Location = New System.Drawing.Point(369, 58)
        Me.lblIntPlus.Name = "lblIntPlus"
        Me.lblIntPlus.Size = New System.Drawing.Size(43, 13)
        Me.lblIntPlus.TabIndex = 45
        Me.lblIntPlus.Text = "lblIntPlus"
        '
        'calcIntPlus
        '
        Me.calcIntPlus.Location = New System.Drawing.Point(512, 55)
        Me.calcIntPlus.Name = "calcIntPlus"
        Me.calcIntPlus.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcIntPlus.Properties.Appearance.Options.UseBackColor = True
        Me.calcIntPlus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcIntPlus.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.calcIntPlus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcIntPlus.Properties.Mask.EditMask = "p"
        Me.calcIntPlus.Size = New System.Drawing.Size(150, 20)
        Me.calcIntPlus.TabIndex = 46
        '
        'lblIntType
        '
        Me.lblIntType.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblIntType.Location = New System.Drawing.Point(33, 80)
        Me.lblIntType.Name = "lblIntType"
        Me.lblIntType.Size = New System.Drawing.Size(48, 13)
        Me.lblIntType.TabIndex = 39
        Me.lblIntType.Text = "lblIntType"
        '
        'lblPymtStructure
        '
        Me.lblPymtStructure.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPymtStructure.Location = New System.Drawing.Point(709, 12)
        Me.lblPymtStructure.Name = "lblPymtStructure"
        Me.lblPymtStructure.Size = New System.Drawing.Size(79, 13)
        Me.lblPymtStructure.TabIndex = 49
        Me.lblPymtStructure.Text = "lblPymtStructure"
        '
        'cmbPymtStructure
        '
        Me.cmbPymtStructure.Location = New System.Drawing.Point(842, 9)
        Me.cmbPymtStructure.Name = "cmbPymtStructure"
        Me.cmbPymtStructure.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPymtStructure.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPymtStructure.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPymtStructure.Size = New System.Drawing.Size(150, 20)
        Me.cmbPymtStructure.TabIndex = 50
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.cmbPymtStructure, ConditionValidationRule8)
        '
        'lblPymtAmt
        '
        Me.lblPymtAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPymtAmt.Location = New System.Drawing.Point(709, 35)
        Me.lblPymtAmt.Name = "lblPymtAmt"
        Me.lblPymtAmt.Size = New System.Drawing.Size(53, 13)
        Me.lblPymtAmt.TabIndex = 51
        Me.lblPymtAmt.Text = "lblPymtAmt"
        '
        'calcPymtAmt
        '
        Me.calcPymtAmt.Location = New System.Drawing.Point(842, 32)
        Me.calcPymtAmt.Name = "calcPymtAmt"
        Me.calcPymtAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcPymtAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcPymtAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPymtAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcPymtAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPymtAmt.Properties.Mask.EditMask = "n"
        Me.calcPymtAmt.Size = New System.Drawing.Size(150, 20)
        Me.calcPymtAmt.TabIndex = 52
        '
        'lblPymtFreq
        '
        Me.lblPymtFreq.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPymtFreq.Location = New System.Drawing.Point(709, 58)
        Me.lblPymtFreq.Name = "lblPymtFreq"
        Me.lblPymtFreq.Size = New System.Drawing.Size(56, 13)
        Me.lblPymtFreq.TabIndex = 53
        Me.lblPymtFreq.Text = "lblPymtFreq"
        '
        'cmbPymtFreq
        '
        Me.cmbPymtFreq.Location = New System.Drawing.Point(842, 55)
        Me.cmbPymtFreq.Name = "cmbPymtFreq"
        Me.cmbPymtFreq.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbPymtFreq.Properties.Appearance.Options.UseBackColor = True
        Me.cmbPymtFreq.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPymtFreq.Size = New System.Drawing.Size(150, 20)
        Me.cmbPymtFreq.TabIndex = 54
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.cmbPymtFreq, ConditionValidationRule9)
        '
        'txtLoanTerm
        '
        Me.txtLoanTerm.Location = New System.Drawing.Point(176, 9)
        Me.txtLoanTerm.Name = "txtLoanTerm"
        Me.txtLoanTerm.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtLoanTerm.Properties.Appearance.Options.UseBackColor = True
        Me.txtLoanTerm.Properties.Mask.EditMask = "n0"
        Me.txtLoanTerm.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtLoanTerm.Size = New System.Drawing.Size(150, 20)
        Me.txtLoanTerm.TabIndex = 34
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.txtLoanTerm, ConditionValidationRule10)
        '
        'lblLoanTerm
        '
        Me.lblLoanTerm.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLoanTerm.Location = New System.Drawing.Point(33, 12)
        Me.lblLoanTerm.Name = "lblLoanTerm"
        Me.lblLoanTerm.Size = New System.Drawing.Size(57, 13)
        Me.lblLoanTerm.TabIndex = 33
        Me.lblLoanTerm.Text = "lblLoanTerm"
        '
        'txtAmortisationPeriod
        '
        Me.txtAmortisationPeriod.Location = New System.Drawing.Point(176, 33)
        Me.txtAmortisationPeriod.Name = "txtAmortisationPeriod"
        Me.txtAmortisationPeriod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAmortisationPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.txtAmortisationPeriod.Properties.Mask.EditMask = "n0"
        Me.txtAmortisationPeriod.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAmortisationPeriod.Size = New System.Drawing.Size(150, 20)
        Me.txtAmortisationPeriod.TabIndex = 36
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.txtAmortisationPeriod, ConditionValidationRule11)
        '
        'lblAmortisationPeriod
        '
        Me.lblAmortisationPeriod.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAmortisationPeriod.Location = New System.Drawing.Point(33, 36)
        Me.lblAmortisationPeriod.Name = "lblAmortisationPeriod"
        Me.lblAmortisationPeriod.Size = New System.Drawing.Size(100, 13)
        Me.lblAmortisationPeriod.TabIndex = 35
        Me.lblAmortisationPeriod.Text = "lblAmortisationPeriod"
        '
        'lblIntCmpdFreq
        '
        Me.lblIntCmpdFreq.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblIntCmpdFreq.Location = New System.Drawing.Point(369, 80)
        Me.lblIntCmpdFreq.Name = "lblIntCmpdFreq"
        Me.lblIntCmpdFreq.Size = New System.Drawing.Size(73, 13)
        Me.lblIntCmpdFreq.TabIndex = 47
        Me.lblIntCmpdFreq.Text = "lblIntCmpdFreq"
        '
        'cmbIntCmpdFreq
        '
        Me.cmbIntCmpdFreq.Location = New System.Drawing.Point(512, 77)
        Me.cmbIntCmpdFreq.Name = "cmbIntCmpdFreq"
        Me.cmbIntCmpdFreq.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbIntCmpdFreq.Properties.Appearance.Options.UseBackColor = True
        Me.cmbIntCmpdFreq.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIntCmpdFreq.Size = New System.Drawing.Size(150, 20)
        Me.cmbIntCmpdFreq.TabIndex = 48
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        Me.dvpLoanApp.SetValidationRule(Me.cmbIntCmpdFreq, ConditionValidationRule12)
        '
        'lblIntRate
        '
        Me.lblIntRate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblIntRate.Location = New System.Drawing.Point(369, 35)
        Me.lblIntRate.Name = "lblIntRate"
        Me.lblIntRate.Size = New System.Drawing.Size(47, 13)
        Me.lblIntRate.TabIndex = 43
        Me.lblIntRate.Text = "lblIntRate"
        '
        'calcIntRate
        '
        Me.calcIntRate.Location = New System.Drawing.Point(512, 32)
        Me.calcIntRate.Name = "calcIntRate"
        Me.calcIntRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcIntRate.Properties.Appearance.Options.UseBackColor = True
        Me.calcIntRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcIntRate.Properties.DisplayFormat.FormatString = "#,##0.00%;(#,##0.00)%;0.00%"
        Me.calcIntRate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcIntRate.Properties.Mask.EditMask = "p"
        Me.calcIntRate.Size = New System.Drawing.Size(150, 20)
        Me.calcIntRate.TabIndex = 44
        '
        'lblAuthorizedAmt
        '
        Me.lblAuthorizedAmt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAuthorizedAmt.Location = New System.Drawing.Point(33, 58)
        Me.lblAuthorizedAmt.Name = "lblAuthorizedAmt"
        Me.lblAuthorizedAmt.Size = New System.Drawing.Size(81, 13)
        Me.lblAuthorizedAmt.TabIndex = 37
        Me.lblAuthorizedAmt.Text = "lblAuthorizedAmt"
        '
        'calcAuthorizedAmt
        '
        Me.calcAuthorizedAmt.Location = New System.Drawing.Point(176, 55)
        Me.calcAuthorizedAmt.Name = "calcAuthorizedAmt"
        Me.calcAuthorizedAmt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcAuthorizedAmt.Properties.Appearance.Options.UseBackColor = True
        Me.calcAuthorizedAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcAuthorizedAmt.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcAuthorizedAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcAuthorizedAmt.Properties.Mask.EditMask = "n"
        Me.calcAuthorizedAmt.Size = New System.Drawing.Size(150, 20)
        Me.calcAuthorizedAmt.TabIndex = 38
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.dtpContEndDate)
        Me.PanelControl2.Controls.Add(Me.lblConstEndDate)
        Me.PanelControl2.Controls.Add(Me.lblMaturityDate)
        Me.PanelControl2.Controls.Add(Me.dtpMaturityDate)
        Me.PanelControl2.Controls.Add(Me.dtpFirstPymtDate)
        Me.PanelControl2.Controls.Add(Me.lblFirstPymtDate)
        Me.PanelControl2.Controls.Add(Me.lblCommencementDate)
        Me.PanelControl2.Controls.Add(Me.dtpCommencementDate)
        Me.PanelControl2.Controls.Add(Me.lblIntAccrualDate)
        Me.PanelControl2.Controls.Add(Me.dtpLastPymtDate)
        Me.PanelControl2.Controls.Add(Me.lblLastPymtDate)
        Me.PanelControl2.Controls.Add(Me.dtpIntAccrualDate)
        Me.PanelControl2.Controls.Add(Me.dtpNextPymtDate)
        Me.PanelControl2.Controls.Add(Me.lblNextPymtDate)
        Me.PanelControl2.Location = New System.Drawing.Point(24, 212)
        Me.PanelControl2.MinimumSize = New System.Drawing.Size(1000, 90)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1023, 103)
        Me.PanelControl2.TabIndex = 17
        '
        'dtpContEndDate
        '
        Me.dtpContEndDate.EditValue = Nothing
        Me.dtpContEndDate.Location = New System.Drawing.Point(842, 33)
        Me.dtpContEndDate.Name = "dtpContEndDate"
        Me.dtpContEndDate.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpContEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpContEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpContEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpContEndDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpContEndDate.TabIndex = 31
        '
        'lblConstEndDate
        '
        Me.lblConstEndDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblConstEndDate.Location = New System.Drawing.Point(709, 36)
        Me.lblConstEndDate.Name = "lblConstEndDate"
        Me.lblConstEndDate.Size = New System.Drawing.Size(79, 13)
        Me.lblConstEndDate.TabIndex = 30
        Me.lblConstEndDate.Text = "lblConstEndDate"
        '
        'lblMaturityDate
        '
        Me.lblMaturityDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblMaturityDate.Location = New System.Drawing.Point(709, 13)
        Me.lblMaturityDate.Name = "lblMaturityDate"
        Me.lblMaturityDate.Size = New System.Drawing.Size(73, 13)
        Me.lblMaturityDate.TabIndex = 28
        Me.lblMaturityDate.Text = "lblMaturityDate"
        '
        'dtpMaturityDate
        '
        Me.dtpMaturityDate.EditValue = Nothing
        Me.dtpMaturityDate.Location = New System.Drawing.Point(842, 10)
        Me.dtpMaturityDate.Name = "dtpMaturityDate"
        Me.dtpMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpMaturityDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpMaturityDate.TabIndex = 29
        '
        'dtpFirstPymtDate
        '
        Me.dtpFirstPymtDate.EditValue = Nothing
        Me.dtpFirstPymtDate.Location = New System.Drawing.Point(512, 10)
        Me.dtpFirstPymtDate.Name = "dtpFirstPymtDate"
        Me.dtpFirstPymtDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpFirstPymtDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpFirstPymtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFirstPymtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpFirstPymtDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpFirstPymtDate.TabIndex = 23
        '
        'lblFirstPymtDate
        '
        Me.lblFirstPymtDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblFirstPymtDate.Location = New System.Drawing.Point(369, 13)
        Me.lblFirstPymtDate.Name = "lblFirstPymtDate"
        Me.lblFirstPymtDate.Size = New System.Drawing.Size(78, 13)
        Me.lblFirstPymtDate.TabIndex = 22
        Me.lblFirstPymtDate.Text = "lblFirstPymtDate"
        '
        'lblCommencementDate
        '
        Me.lblCommencementDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCommencementDate.Location = New System.Drawing.Point(33, 13)
        Me.lblCommencementDate.Name = "lblCommencementDate"
        Me.lblCommencementDate.Size = New System.Drawing.Size(109, 13)
        Me.lblCommencementDate.TabIndex = 18
        Me.lblCommencementDate.Text = "lblCommencementDate"
        '
        'dtpCommencementDate
        '
        Me.dtpCommencementDate.EditValue = Nothing
        Me.dtpCommencementDate.Location = New System.Drawing.Point(176, 10)
        Me.dtpCommencementDate.Name = "dtpCommencementDate"
        Me.dtpCommencementDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpCommencementDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpCommencementDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpCommencementDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpCommencementDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpCommencementDate.TabIndex = 19
        '
        'lblIntAccrualDate
        '
        Me.lblIntAccrualDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblIntAccrualDate.Location = New System.Drawing.Point(33, 36)
        Me.lblIntAccrualDate.Name = "lblIntAccrualDate"
        Me.lblIntAccrualDate.Size = New System.Drawing.Size(82, 13)
        Me.lblIntAccrualDate.TabIndex = 20
        Me.lblIntAccrualDate.Text = "lblIntAccrualDate"
        '
        'dtpLastPymtDate
        '
        Me.dtpLastPymtDate.EditValue = Nothing
        Me.dtpLastPymtDate.Location = New System.Drawing.Point(512, 33)
        Me.dtpLastPymtDate.Name = "dtpLastPymtDate"
        Me.dtpLastPymtDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpLastPymtDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpLastPymtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpLastPymtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpLastPymtDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpLastPymtDate.TabIndex = 25
        '
        'lblLastPymtDate
        '
        Me.lblLastPymtDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblLastPymtDate.Location = New System.Drawing.Point(369, 36)
        Me.lblLastPymtDate.Name = "lblLastPymtDate"
        Me.lblLastPymtDate.Size = New System.Drawing.Size(77, 13)
        Me.lblLastPymtDate.TabIndex = 24
        Me.lblLastPymtDate.Text = "lblLastPymtDate"
        '
        'dtpIntAccrualDate
        '
        Me.dtpIntAccrualDate.EditValue = Nothing
        Me.dtpIntAccrualDate.Location = New System.Drawing.Point(176, 33)
        Me.dtpIntAccrualDate.Name = "dtpIntAccrualDate"
        Me.dtpIntAccrualDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpIntAccrualDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpIntAccrualDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpIntAccrualDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpIntAccrualDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpIntAccrualDate.TabIndex = 21
        '
        'dtpNextPymtDate
        '
        Me.dtpNextPymtDate.EditValue = Nothing
        Me.dtpNextPymtDate.Location = New System.Drawing.Point(512, 56)
        Me.dtpNextPymtDate.Name = "dtpNextPymtDate"
        Me.dtpNextPymtDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpNextPymtDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpNextPymtDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpNextPymtDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpNextPymtDate.Size = New System.Drawing.Size(150, 20)
        Me.dtpNextPymtDate.TabIndex = 27
        '
        'lblNextPymtDate
        '
        Me.lblNextPymtDate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNextPymtDate.Location = New System.Drawing.Point(369, 59)
        Me.lblNextPymtDate.Name = "lblNextPymtDate"
        Me.lblNextPymtDate.Size = New System.Drawing.Size(80, 13)
        Me.lblNextPymtDate.TabIndex = 26
        Me.lblNextPymtDate.Text = "lblNextPymtDate"
        '
        'lgcLoanApproval
        '
        Me.lgcLoanApproval.CustomizationFormText = "lgcLoanApproval"
        Me.lgcLoanApproval.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lgcLoanApproval.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lgcDateInfo, Me.lgcApprovalInfo, Me.lgcRemarks, Me.lgcBasicInfo})
        Me.lgcLoanApproval.Location = New System.Drawing.Point(0, 0)
        Me.lgcLoanApproval.Name = "lgcLoanApproval"
        Me.lgcLoanApproval.Size = New System.Drawing.Size(1071, 593)
        Me.lgcLoanApproval.TextVisible = False
        '
        'lgcDateInfo
        '
        Me.lgcDateInfo.CustomizationFormText = "lgcDateInfo"
        Me.lgcDateInfo.ExpandButtonVisible = True
        Me.lgcDateInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.lgcDateInfo.Location = New System.Drawing.Point(0, 170)
        Me.lgcDateInfo.Name = "lgcDateInfo"
        Me.lgcDateInfo.Size = New System.Drawing.Size(1051, 149)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelControl2
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1027, 107)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lgcApprovalInfo
        '
        Me.lgcApprovalInfo.CustomizationFormText = "lgcApprovalInfo"
        Me.lgcApprovalInfo.ExpandButtonVisible = True
        Me.lgcApprovalInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.lgcApprovalInfo.Location = New System.Drawing.Point(0, 319)
        Me.lgcApprovalInfo.Name = "lgcApprovalInfo"
        Me.lgcApprovalInfo.Size = New System.Drawing.Size(1051, 149)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PanelControl3
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1027, 107)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lgcRemarks
        '
        Me.lgcRemarks.CustomizationFormText = "lgcRemarks"
        Me.lgcRemarks.ExpandButtonVisible = True
        Me.lgcRemarks.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.lgcRemarks.Location = New System.Drawing.Point(0, 468)
        Me.lgcRemarks.Name = "lgcRemarks"
        Me.lgcRemarks.Size = New System.Drawing.Size(1051, 105)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.PanelControl4
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1027, 63)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'lgcBasicInfo
        '
        Me.lgcBasicInfo.CustomizationFormText = "lgcBasicInfo"
        Me.lgcBasicInfo.ExpandButtonVisible = True
        Me.lgcBasicInfo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.lgcBasicInfo.Location = New System.Drawing.Point(0, 0)
        Me.lgcBasicInfo.Name = "lgcBasicInfo"
        Me.lgcBasicInfo.Size = New System.Drawing.Size(1051, 170)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.PanelControl5
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1027, 128)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'FormRLAppApproval
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1071, 656)
        Me.Controls.Add(Me.lcLoanApproval)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormRLAppApproval"
        Me.Text = "FormRLAppApproval"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.lcLoanApproval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcLoanApproval.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.txtLoanName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanCallable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanStructure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOthLoanType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanNature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLoanType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanKind.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.mmOtherTerms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.cmbBenchmark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIntType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcIntPlus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPymtStructure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcPymtAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPymtFreq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanTerm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmortisationPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIntCmpdFreq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcIntRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcAuthorizedAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.dtpContEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpContEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpMaturityDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFirstPymtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFirstPymtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCommencementDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpCommencementDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLastPymtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpLastPymtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIntAccrualDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpIntAccrualDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNextPymtDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpNextPymtDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lgcLoanApproval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lgcDateInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lgcApprovalInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lgcRemarks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lgcBasicInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpLoanApp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lcLoanApproval As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblLoanName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLoanName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLoanStructure As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbLoanCallable As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtLoanStructure As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOthLoanType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLoanCallable As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOthLoanType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbLoanNature As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblLoanNature As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAccCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLoanKind As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbLoanType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblLoanType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLoanAccCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLoanKind As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents mmOtherTerms As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblOtherTerms As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbBenchmark As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblBenchmark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbIntType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblIntPlus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcIntPlus As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblIntType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPymtStructure As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPymtStructure As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPymtAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcPymtAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblPymtFreq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPymtFreq As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtLoanTerm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLoanTerm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAmortisationPeriod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAmortisationPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIntCmpdFreq As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbIntCmpdFreq As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblIntRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcIntRate As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblAuthorizedAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcAuthorizedAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtpContEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblConstEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMaturityDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpMaturityDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpFirstPymtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFirstPymtDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCommencementDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpCommencementDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblIntAccrualDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpLastPymtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblLastPymtDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpIntAccrualDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpNextPymtDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblNextPymtDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lgcLoanApproval As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lgcDateInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgcApprovalInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgcRemarks As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lgcBasicInfo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dvpLoanApp As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
