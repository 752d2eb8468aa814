<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormACFundPoolAssigned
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
        DvpFundAssigned = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(components)
        txtPoolIDName = New DevExpress.XtraEditors.TextEdit()
        txtPoolDesc = New DevExpress.XtraEditors.TextEdit()
        cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        CalcAuditFeeAmt = New DevExpress.XtraEditors.CalcEdit()
        CalcOtherCharges1 = New DevExpress.XtraEditors.CalcEdit()
        CalcOtherCharges2 = New DevExpress.XtraEditors.CalcEdit()
        CalcOtherCharges3 = New DevExpress.XtraEditors.CalcEdit()
        CalcCustodianFeeAmt = New DevExpress.XtraEditors.CalcEdit()
        CalcBrokerageFeeAmt = New DevExpress.XtraEditors.CalcEdit()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        btnSave = New DevExpress.XtraEditors.SimpleButton()
        lblDescription = New DevExpress.XtraEditors.LabelControl()
        gcPoolID = New DevExpress.XtraEditors.GroupControl()
        lblBrokerageFeeAmt = New DevExpress.XtraEditors.LabelControl()
        lblCustodianFeeAmt = New DevExpress.XtraEditors.LabelControl()
        lblOtherCharges3 = New DevExpress.XtraEditors.LabelControl()
        lblOtherCharges2 = New DevExpress.XtraEditors.LabelControl()
        lblOtherCharges1 = New DevExpress.XtraEditors.LabelControl()
        lblAuditFeeAmt = New DevExpress.XtraEditors.LabelControl()
        lblPoolIDName = New DevExpress.XtraEditors.LabelControl()
        lblPoolID = New DevExpress.XtraEditors.LabelControl()
        DvpCheckAmount = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(components)
        CType(DvpFundAssigned, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPoolIDName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPoolDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcAuditFeeAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcOtherCharges1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcOtherCharges2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcOtherCharges3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcCustodianFeeAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CalcBrokerageFeeAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(gcPoolID, System.ComponentModel.ISupportInitialize).BeginInit()
        gcPoolID.SuspendLayout()
        CType(DvpCheckAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' txtPoolIDName
        ' 
        txtPoolIDName.Location = New Point(317, 85)
        txtPoolIDName.Margin = New Padding(4)
        txtPoolIDName.Name = "txtPoolIDName"
        txtPoolIDName.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        txtPoolIDName.Properties.Appearance.Options.UseBackColor = True
        txtPoolIDName.Size = New Size(376, 26)
        txtPoolIDName.TabIndex = 2
        ' 
        ' txtPoolDesc
        ' 
        txtPoolDesc.Location = New Point(317, 120)
        txtPoolDesc.Margin = New Padding(4)
        txtPoolDesc.Name = "txtPoolDesc"
        txtPoolDesc.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        txtPoolDesc.Properties.Appearance.Options.UseBackColor = True
        txtPoolDesc.Size = New Size(376, 26)
        txtPoolDesc.TabIndex = 3
        ' 
        ' cmbFundCode
        ' 
        cmbFundCode.Location = New Point(317, 50)
        cmbFundCode.Margin = New Padding(4)
        cmbFundCode.Name = "cmbFundCode"
        cmbFundCode.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbFundCode.Properties.DropDownRows = 8
        cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbFundCode.Properties.HotTrackItems = False
        cmbFundCode.Properties.NullText = ""
        cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbFundCode.Size = New Size(224, 26)
        cmbFundCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Please Assign a Portfolio Fund as Pool ID"
        DvpFundAssigned.SetValidationRule(cmbFundCode, ConditionValidationRule1)
        ' 
        ' CalcAuditFeeAmt
        ' 
        CalcAuditFeeAmt.EnterMoveNextControl = True
        CalcAuditFeeAmt.Location = New Point(317, 155)
        CalcAuditFeeAmt.Margin = New Padding(4)
        CalcAuditFeeAmt.Name = "CalcAuditFeeAmt"
        CalcAuditFeeAmt.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcAuditFeeAmt.Properties.Appearance.Options.UseBackColor = True
        CalcAuditFeeAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcAuditFeeAmt.Properties.DisplayFormat.FormatString = "f2"
        CalcAuditFeeAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcAuditFeeAmt.Properties.MaxLength = 20
        CalcAuditFeeAmt.Size = New Size(214, 26)
        CalcAuditFeeAmt.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule2.ErrorText = "This value must be positive"
        ConditionValidationRule2.Value1 = 0.0R
        DvpCheckAmount.SetValidationRule(CalcAuditFeeAmt, ConditionValidationRule2)
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        DvpFundAssigned.SetValidationRule(CalcAuditFeeAmt, ConditionValidationRule3)
        ' 
        ' CalcOtherCharges1
        ' 
        CalcOtherCharges1.EnterMoveNextControl = True
        CalcOtherCharges1.Location = New Point(317, 190)
        CalcOtherCharges1.Margin = New Padding(4)
        CalcOtherCharges1.Name = "CalcOtherCharges1"
        CalcOtherCharges1.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcOtherCharges1.Properties.Appearance.Options.UseBackColor = True
        CalcOtherCharges1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcOtherCharges1.Properties.DisplayFormat.FormatString = "f2"
        CalcOtherCharges1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcOtherCharges1.Properties.MaxLength = 20
        CalcOtherCharges1.Properties.Precision = 2
        CalcOtherCharges1.Size = New Size(214, 26)
        CalcOtherCharges1.TabIndex = 5
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule4.ErrorText = "This value must be positive"
        ConditionValidationRule4.Value1 = "0"
        DvpCheckAmount.SetValidationRule(CalcOtherCharges1, ConditionValidationRule4)
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        DvpFundAssigned.SetValidationRule(CalcOtherCharges1, ConditionValidationRule5)
        ' 
        ' CalcOtherCharges2
        ' 
        CalcOtherCharges2.EnterMoveNextControl = True
        CalcOtherCharges2.Location = New Point(317, 225)
        CalcOtherCharges2.Margin = New Padding(4)
        CalcOtherCharges2.Name = "CalcOtherCharges2"
        CalcOtherCharges2.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcOtherCharges2.Properties.Appearance.Options.UseBackColor = True
        CalcOtherCharges2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcOtherCharges2.Properties.DisplayFormat.FormatString = "f2"
        CalcOtherCharges2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcOtherCharges2.Properties.MaxLength = 20
        CalcOtherCharges2.Properties.Precision = 2
        CalcOtherCharges2.Size = New Size(214, 26)
        CalcOtherCharges2.TabIndex = 6
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule6.ErrorText = "This value must be positive"
        ConditionValidationRule6.Value1 = "0"
        DvpCheckAmount.SetValidationRule(CalcOtherCharges2, ConditionValidationRule6)
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        DvpFundAssigned.SetValidationRule(CalcOtherCharges2, ConditionValidationRule7)
        ' 
        ' CalcOtherCharges3
        ' 
        CalcOtherCharges3.EnterMoveNextControl = True
        CalcOtherCharges3.Location = New Point(317, 260)
        CalcOtherCharges3.Margin = New Padding(4)
        CalcOtherCharges3.Name = "CalcOtherCharges3"
        CalcOtherCharges3.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcOtherCharges3.Properties.Appearance.Options.UseBackColor = True
        CalcOtherCharges3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcOtherCharges3.Properties.DisplayFormat.FormatString = "f2"
        CalcOtherCharges3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcOtherCharges3.Properties.MaxLength = 20
        CalcOtherCharges3.Properties.Precision = 2
        CalcOtherCharges3.Size = New Size(214, 26)
        CalcOtherCharges3.TabIndex = 7
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule8.ErrorText = "This value must be positive"
        ConditionValidationRule8.Value1 = "0"
        DvpCheckAmount.SetValidationRule(CalcOtherCharges3, ConditionValidationRule8)
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        DvpFundAssigned.SetValidationRule(CalcOtherCharges3, ConditionValidationRule9)
        ' 
        ' CalcCustodianFeeAmt
        ' 
        CalcCustodianFeeAmt.EnterMoveNextControl = True
        CalcCustodianFeeAmt.Location = New Point(317, 295)
        CalcCustodianFeeAmt.Margin = New Padding(4)
        CalcCustodianFeeAmt.Name = "CalcCustodianFeeAmt"
        CalcCustodianFeeAmt.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcCustodianFeeAmt.Properties.Appearance.Options.UseBackColor = True
        CalcCustodianFeeAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcCustodianFeeAmt.Properties.DisplayFormat.FormatString = "f2"
        CalcCustodianFeeAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcCustodianFeeAmt.Properties.MaxLength = 20
        CalcCustodianFeeAmt.Properties.Precision = 2
        CalcCustodianFeeAmt.Size = New Size(214, 26)
        CalcCustodianFeeAmt.TabIndex = 8
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule10.ErrorText = "This value must be positive"
        ConditionValidationRule10.Value1 = "0"
        DvpCheckAmount.SetValidationRule(CalcCustodianFeeAmt, ConditionValidationRule10)
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        DvpFundAssigned.SetValidationRule(CalcCustodianFeeAmt, ConditionValidationRule11)
        ' 
        ' CalcBrokerageFeeAmt
        ' 
        CalcBrokerageFeeAmt.EnterMoveNextControl = True
        CalcBrokerageFeeAmt.Location = New Point(317, 330)
        CalcBrokerageFeeAmt.Margin = New Padding(4)
        CalcBrokerageFeeAmt.Name = "CalcBrokerageFeeAmt"
        CalcBrokerageFeeAmt.Properties.Appearance.BackColor = Color.LightGoldenrodYellow
        CalcBrokerageFeeAmt.Properties.Appearance.Options.UseBackColor = True
        CalcBrokerageFeeAmt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcBrokerageFeeAmt.Properties.DisplayFormat.FormatString = "f2"
        CalcBrokerageFeeAmt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcBrokerageFeeAmt.Properties.MaxLength = 20
        CalcBrokerageFeeAmt.Properties.Precision = 2
        CalcBrokerageFeeAmt.Size = New Size(214, 26)
        CalcBrokerageFeeAmt.TabIndex = 9
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule12.ErrorText = "This value must be positive"
        ConditionValidationRule12.Value1 = "0"
        DvpCheckAmount.SetValidationRule(CalcBrokerageFeeAmt, ConditionValidationRule12)
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        DvpFundAssigned.SetValidationRule(CalcBrokerageFeeAmt, ConditionValidationRule13)
        ' 
        ' PanelControl1
        ' 
        PanelControl1.Controls.Add(btnSave)
        PanelControl1.Dock = DockStyle.Bottom
        PanelControl1.Location = New Point(0, 403)
        PanelControl1.Margin = New Padding(4)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New Size(765, 109)
        PanelControl1.TabIndex = 6
        ' 
        ' btnSave
        ' 
        btnSave.ImageOptions.Image = My.Resources.Resources.Fendaren_Save
        btnSave.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnSave.Location = New Point(582, 11)
        btnSave.Margin = New Padding(4)
        btnSave.Name = "btnSave"
        btnSave.Size = New Size(153, 85)
        btnSave.TabIndex = 10
        btnSave.Text = "btnSave"
        ' 
        ' lblDescription
        ' 
        lblDescription.Location = New Point(101, 123)
        lblDescription.Margin = New Padding(4)
        lblDescription.Name = "lblDescription"
        lblDescription.Size = New Size(96, 19)
        lblDescription.TabIndex = 5
        lblDescription.Text = "lblDescription"
        ' 
        ' gcPoolID
        ' 
        gcPoolID.Controls.Add(lblBrokerageFeeAmt)
        gcPoolID.Controls.Add(lblCustodianFeeAmt)
        gcPoolID.Controls.Add(lblOtherCharges3)
        gcPoolID.Controls.Add(lblOtherCharges2)
        gcPoolID.Controls.Add(lblOtherCharges1)
        gcPoolID.Controls.Add(lblAuditFeeAmt)
        gcPoolID.Controls.Add(CalcBrokerageFeeAmt)
        gcPoolID.Controls.Add(CalcCustodianFeeAmt)
        gcPoolID.Controls.Add(CalcOtherCharges3)
        gcPoolID.Controls.Add(CalcOtherCharges2)
        gcPoolID.Controls.Add(CalcOtherCharges1)
        gcPoolID.Controls.Add(CalcAuditFeeAmt)
        gcPoolID.Controls.Add(lblDescription)
        gcPoolID.Controls.Add(txtPoolDesc)
        gcPoolID.Controls.Add(lblPoolIDName)
        gcPoolID.Controls.Add(txtPoolIDName)
        gcPoolID.Controls.Add(lblPoolID)
        gcPoolID.Controls.Add(cmbFundCode)
        gcPoolID.Dock = DockStyle.Fill
        gcPoolID.Location = New Point(0, 0)
        gcPoolID.Margin = New Padding(4)
        gcPoolID.Name = "gcPoolID"
        gcPoolID.Size = New Size(765, 403)
        gcPoolID.TabIndex = 10
        gcPoolID.Text = "gcPoolID"
        ' 
        ' lblBrokerageFeeAmt
        ' 
        lblBrokerageFeeAmt.Location = New Point(101, 333)
        lblBrokerageFeeAmt.Margin = New Padding(4)
        lblBrokerageFeeAmt.Name = "lblBrokerageFeeAmt"
        lblBrokerageFeeAmt.Size = New Size(142, 19)
        lblBrokerageFeeAmt.TabIndex = 30
        lblBrokerageFeeAmt.Text = "lblBrokerageFeeAmt"
        ' 
        ' lblCustodianFeeAmt
        ' 
        lblCustodianFeeAmt.Location = New Point(101, 298)
        lblCustodianFeeAmt.Margin = New Padding(4)
        lblCustodianFeeAmt.Name = "lblCustodianFeeAmt"
        lblCustodianFeeAmt.Size = New Size(141, 19)
        lblCustodianFeeAmt.TabIndex = 29
        lblCustodianFeeAmt.Text = "lblCustodianFeeAmt"
        ' 
        ' lblOtherCharges3
        ' 
        lblOtherCharges3.Location = New Point(101, 263)
        lblOtherCharges3.Margin = New Padding(4)
        lblOtherCharges3.Name = "lblOtherCharges3"
        lblOtherCharges3.Size = New Size(123, 19)
        lblOtherCharges3.TabIndex = 28
        lblOtherCharges3.Text = "lblOtherCharges3"
        ' 
        ' lblOtherCharges2
        ' 
        lblOtherCharges2.Location = New Point(101, 228)
        lblOtherCharges2.Margin = New Padding(4)
        lblOtherCharges2.Name = "lblOtherCharges2"
        lblOtherCharges2.Size = New Size(123, 19)
        lblOtherCharges2.TabIndex = 27
        lblOtherCharges2.Text = "lblOtherCharges2"
        ' 
        ' lblOtherCharges1
        ' 
        lblOtherCharges1.Location = New Point(101, 193)
        lblOtherCharges1.Margin = New Padding(4)
        lblOtherCharges1.Name = "lblOtherCharges1"
        lblOtherCharges1.Size = New Size(123, 19)
        lblOtherCharges1.TabIndex = 26
        lblOtherCharges1.Text = "lblOtherCharges1"
        ' 
        ' lblAuditFeeAmt
        ' 
        lblAuditFeeAmt.Location = New Point(101, 158)
        lblAuditFeeAmt.Margin = New Padding(4)
        lblAuditFeeAmt.Name = "lblAuditFeeAmt"
        lblAuditFeeAmt.Size = New Size(109, 19)
        lblAuditFeeAmt.TabIndex = 25
        lblAuditFeeAmt.Text = "lblAuditFeeAmt"
        ' 
        ' lblPoolIDName
        ' 
        lblPoolIDName.Location = New Point(101, 88)
        lblPoolIDName.Margin = New Padding(4)
        lblPoolIDName.Name = "lblPoolIDName"
        lblPoolIDName.Size = New Size(106, 19)
        lblPoolIDName.TabIndex = 9
        lblPoolIDName.Text = "lblPoolIDName"
        ' 
        ' lblPoolID
        ' 
        lblPoolID.Location = New Point(101, 53)
        lblPoolID.Margin = New Padding(4)
        lblPoolID.Name = "lblPoolID"
        lblPoolID.Size = New Size(65, 19)
        lblPoolID.TabIndex = 7
        lblPoolID.Text = "lblPoolID"
        ' 
        ' FormACFundPoolAssigned
        ' 
        AutoScaleDimensions = New SizeF(9F, 19F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(765, 512)
        Controls.Add(gcPoolID)
        Controls.Add(PanelControl1)
        Margin = New Padding(4)
        Name = "FormACFundPoolAssigned"
        StartPosition = FormStartPosition.CenterScreen
        Text = "FormACFundPoolAssigned"
        CType(DvpFundAssigned, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPoolIDName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtPoolDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CalcAuditFeeAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOtherCharges1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOtherCharges2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CalcOtherCharges3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CalcCustodianFeeAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CalcBrokerageFeeAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(gcPoolID, System.ComponentModel.ISupportInitialize).EndInit()
        gcPoolID.ResumeLayout(False)
        gcPoolID.PerformLayout()
        CType(DvpCheckAmount, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents DvpFundAssigned As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtPoolDesc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gcPoolID As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblPoolIDName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPoolIDName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblPoolID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalcBrokerageFeeAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcCustodianFeeAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcOtherCharges3 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcOtherCharges2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcOtherCharges1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents CalcAuditFeeAmt As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblBrokerageFeeAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCustodianFeeAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOtherCharges3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOtherCharges2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOtherCharges1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAuditFeeAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DvpCheckAmount As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
