<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormRLBorrowerSdf
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <Global.System.Diagnostics.DebuggerNonUserCode()>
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
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRLBorrowerSdf))
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.gcBorrowerInfo = New DevExpress.XtraEditors.GroupControl()
        Me.gcShareholder = New DevExpress.XtraEditors.GroupControl()
        Me.lblShareholderName = New DevExpress.XtraEditors.LabelControl()
        Me.lblShareholder1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPL = New DevExpress.XtraEditors.LabelControl()
        Me.calcPL3 = New DevExpress.XtraEditors.CalcEdit()
        Me.lblShareholder3 = New DevExpress.XtraEditors.LabelControl()
        Me.calcPL2 = New DevExpress.XtraEditors.CalcEdit()
        Me.txtShareholder1 = New DevExpress.XtraEditors.TextEdit()
        Me.calcPL1 = New DevExpress.XtraEditors.CalcEdit()
        Me.lblShareholder2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtShareholder2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtShareholder3 = New DevExpress.XtraEditors.TextEdit()
        Me.lblPaidUpCapital = New DevExpress.XtraEditors.LabelControl()
        Me.calcPaidUpcCapital = New DevExpress.XtraEditors.CalcEdit()
        Me.lblRating = New DevExpress.XtraEditors.LabelControl()
        Me.txtRating = New DevExpress.XtraEditors.TextEdit()
        Me.txtContactNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtContactPerson = New DevExpress.XtraEditors.TextEdit()
        Me.txtBorrowerName = New DevExpress.XtraEditors.TextEdit()
        Me.txtBorrowerCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblAddress = New DevExpress.XtraEditors.LabelControl()
        Me.lblContactPerson = New DevExpress.XtraEditors.LabelControl()
        Me.lblContactNo = New DevExpress.XtraEditors.LabelControl()
        Me.lblBorrowerName = New DevExpress.XtraEditors.LabelControl()
        Me.lblBorrowerCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpBorrower = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBorrowerInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcBorrowerInfo.SuspendLayout()
        CType(Me.gcShareholder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcShareholder.SuspendLayout()
        CType(Me.calcPL3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcPL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShareholder1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcPL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShareholder2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShareholder3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcPaidUpcCapital.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRating.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBorrowerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBorrowerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpBorrower, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.LbSubTitle)
        Me.Panel1.Controls.Add(Me.LbTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(796, 51)
        Me.Panel1.TabIndex = 77
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(25, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(39, 34)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(70, 26)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(68, 13)
        Me.LbSubTitle.TabIndex = 4
        Me.LbSubTitle.Text = "HdrBorrower"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(70, 5)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(143, 21)
        Me.LbTitle.TabIndex = 3
        Me.LbTitle.Text = "HdrRadar PortFolio"
        '
        'gcBorrowerInfo
        '
        Me.gcBorrowerInfo.Controls.Add(Me.gcShareholder)
        Me.gcBorrowerInfo.Controls.Add(Me.lblPaidUpCapital)
        Me.gcBorrowerInfo.Controls.Add(Me.calcPaidUpcCapital)
        Me.gcBorrowerInfo.Controls.Add(Me.lblRating)
        Me.gcBorrowerInfo.Controls.Add(Me.txtRating)
        Me.gcBorrowerInfo.Controls.Add(Me.txtContactNo)
        Me.gcBorrowerInfo.Controls.Add(Me.txtContactPerson)
        Me.gcBorrowerInfo.Controls.Add(Me.txtBorrowerName)
        Me.gcBorrowerInfo.Controls.Add(Me.txtBorrowerCode)
        Me.gcBorrowerInfo.Controls.Add(Me.lblAddress)
        Me.gcBorrowerInfo.Controls.Add(Me.lblContactPerson)
        Me.gcBorrowerInfo.Controls.Add(Me.lblContactNo)
        Me.gcBorrowerInfo.Controls.Add(Me.lblBorrowerName)
        Me.gcBorrowerInfo.Controls.Add(Me.lblBorrowerCode)
        Me.gcBorrowerInfo.Controls.Add(Me.txtAddress)
        Me.gcBorrowerInfo.Controls.Add(Me.PanelControl1)
        Me.gcBorrowerInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBorrowerInfo.Location = New System.Drawing.Point(0, 51)
        Me.gcBorrowerInfo.Name = "gcBorrowerInfo"
        Me.gcBorrowerInfo.Size = New System.Drawing.Size(796, 478)
        Me.gcBorrowerInfo.TabIndex = 78
        Me.gcBorrowerInfo.Text = "gcBorrowerInfo"
        '
        'gcShareholder
        '
        Me.gcShareholder.Controls.Add(Me.lblShareholderName)
        Me.gcShareholder.Controls.Add(Me.lblShareholder1)
        Me.gcShareholder.Controls.Add(Me.lblPL)
        Me.gcShareholder.Controls.Add(Me.calcPL3)
        Me.gcShareholder.Controls.Add(Me.lblShareholder3)
        Me.gcShareholder.Controls.Add(Me.calcPL2)
        Me.gcShareholder.Controls.Add(Me.txtShareholder1)
        Me.gcShareholder.Controls.Add(Me.calcPL1)
        Me.gcShareholder.Controls.Add(Me.lblShareholder2)
        Me.gcShareholder.Controls.Add(Me.txtShareholder2)
        Me.gcShareholder.Controls.Add(Me.txtShareholder3)
        Me.gcShareholder.Location = New System.Drawing.Point(12, 249)
        Me.gcShareholder.Name = "gcShareholder"
        Me.gcShareholder.Size = New System.Drawing.Size(752, 135)
        Me.gcShareholder.TabIndex = 159
        Me.gcShareholder.Text = "gcShareholder"
        '
        'lblShareholderName
        '
        Me.lblShareholderName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblShareholderName.Location = New System.Drawing.Point(168, 32)
        Me.lblShareholderName.Name = "lblShareholderName"
        Me.lblShareholderName.Size = New System.Drawing.Size(95, 13)
        Me.lblShareholderName.TabIndex = 159
        Me.lblShareholderName.Text = "lblShareholderName"
        '
        'lblShareholder1
        '
        Me.lblShareholder1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblShareholder1.Location = New System.Drawing.Point(13, 54)
        Me.lblShareholder1.Name = "lblShareholder1"
        Me.lblShareholder1.Size = New System.Drawing.Size(74, 13)
        Me.lblShareholder1.TabIndex = 156
        Me.lblShareholder1.Text = "lblShareholder1"
        '
        'lblPL
        '
        Me.lblPL.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPL.Location = New System.Drawing.Point(559, 32)
        Me.lblPL.Name = "lblPL"
        Me.lblPL.Size = New System.Drawing.Size(21, 13)
        Me.lblPL.TabIndex = 153
        Me.lblPL.Text = "lblPL"
        '
        'calcPL3
        '
        Me.calcPL3.Location = New System.Drawing.Point(559, 103)
        Me.calcPL3.Name = "calcPL3"
        Me.calcPL3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcPL3.Properties.Appearance.Options.UseBackColor = True
        Me.calcPL3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPL3.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcPL3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPL3.Properties.Mask.EditMask = "n"
        Me.calcPL3.Size = New System.Drawing.Size(150, 20)
        Me.calcPL3.TabIndex = 12
        '
        'lblShareholder3
        '
        Me.lblShareholder3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblShareholder3.Location = New System.Drawing.Point(13, 106)
        Me.lblShareholder3.Name = "lblShareholder3"
        Me.lblShareholder3.Size = New System.Drawing.Size(74, 13)
        Me.lblShareholder3.TabIndex = 158
        Me.lblShareholder3.Text = "lblShareholder3"
        '
        'calcPL2
        '
        Me.calcPL2.Location = New System.Drawing.Point(559, 77)
        Me.calcPL2.Name = "calcPL2"
        Me.calcPL2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcPL2.Properties.Appearance.Options.UseBackColor = True
        Me.calcPL2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPL2.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcPL2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPL2.Properties.Mask.EditMask = "n"
        Me.calcPL2.Size = New System.Drawing.Size(150, 20)
        Me.calcPL2.TabIndex = 10
        '
        'txtShareholder1
        '
        Me.txtShareholder1.Location = New System.Drawing.Point(168, 51)
        Me.txtShareholder1.Name = "txtShareholder1"
        Me.txtShareholder1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtShareholder1.Properties.Appearance.Options.UseBackColor = True
        Me.txtShareholder1.Size = New System.Drawing.Size(337, 20)
        Me.txtShareholder1.TabIndex = 7
        '
        'calcPL1
        '
        Me.calcPL1.Location = New System.Drawing.Point(559, 51)
        Me.calcPL1.Name = "calcPL1"
        Me.calcPL1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.calcPL1.Properties.Appearance.Options.UseBackColor = True
        Me.calcPL1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPL1.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcPL1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPL1.Properties.Mask.EditMask = "n"
        Me.calcPL1.Size = New System.Drawing.Size(150, 20)
        Me.calcPL1.TabIndex = 8
        '
        'lblShareholder2
        '
        Me.lblShareholder2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblShareholder2.Location = New System.Drawing.Point(13, 80)
        Me.lblShareholder2.Name = "lblShareholder2"
        Me.lblShareholder2.Size = New System.Drawing.Size(74, 13)
        Me.lblShareholder2.TabIndex = 157
        Me.lblShareholder2.Text = "lblShareholder2"
        '
        'txtShareholder2
        '
        Me.txtShareholder2.Location = New System.Drawing.Point(168, 77)
        Me.txtShareholder2.Name = "txtShareholder2"
        Me.txtShareholder2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtShareholder2.Properties.Appearance.Options.UseBackColor = True
        Me.txtShareholder2.Size = New System.Drawing.Size(337, 20)
        Me.txtShareholder2.TabIndex = 9
        '
        'txtShareholder3
        '
        Me.txtShareholder3.Location = New System.Drawing.Point(168, 103)
        Me.txtShareholder3.Name = "txtShareholder3"
        Me.txtShareholder3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtShareholder3.Properties.Appearance.Options.UseBackColor = True
        Me.txtShareholder3.Size = New System.Drawing.Size(337, 20)
        Me.txtShareholder3.TabIndex = 11
        '
        'lblPaidUpCapital
        '
        Me.lblPaidUpCapital.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblPaidUpCapital.Location = New System.Drawing.Point(25, 187)
        Me.lblPaidUpCapital.Name = "lblPaidUpCapital"
        Me.lblPaidUpCapital.Size = New System.Drawing.Size(76, 13)
        Me.lblPaidUpCapital.TabIndex = 146
        Me.lblPaidUpCapital.Text = "lblPaidUpCapital"
        '
        'calcPaidUpcCapital
        '
        Me.calcPaidUpcCapital.Location = New System.Drawing.Point(178, 184)
        Me.calcPaidUpcCapital.Name = "calcPaidUpcCapital"
        Me.calcPaidUpcCapital.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcPaidUpcCapital.Properties.Appearance.Options.UseBackColor = True
        Me.calcPaidUpcCapital.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calcPaidUpcCapital.Properties.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.calcPaidUpcCapital.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.calcPaidUpcCapital.Properties.Mask.EditMask = "n"
        Me.calcPaidUpcCapital.Size = New System.Drawing.Size(150, 20)
        Me.calcPaidUpcCapital.TabIndex = 5
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpBorrower.SetValidationRule(Me.calcPaidUpcCapital, ConditionValidationRule1)
        '
        'lblRating
        '
        Me.lblRating.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblRating.Location = New System.Drawing.Point(25, 213)
        Me.lblRating.Name = "lblRating"
        Me.lblRating.Size = New System.Drawing.Size(41, 13)
        Me.lblRating.TabIndex = 145
        Me.lblRating.Text = "lblRating"
        '
        'txtRating
        '
        Me.txtRating.Location = New System.Drawing.Point(178, 210)
        Me.txtRating.Name = "txtRating"
        Me.txtRating.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRating.Properties.Appearance.Options.UseBackColor = True
        Me.txtRating.Size = New System.Drawing.Size(150, 20)
        Me.txtRating.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpBorrower.SetValidationRule(Me.txtRating, ConditionValidationRule2)
        '
        'txtContactNo
        '
        Me.txtContactNo.Location = New System.Drawing.Point(178, 158)
        Me.txtContactNo.Name = "txtContactNo"
        Me.txtContactNo.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtContactNo.Properties.Appearance.Options.UseBackColor = True
        Me.txtContactNo.Size = New System.Drawing.Size(150, 20)
        Me.txtContactNo.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpBorrower.SetValidationRule(Me.txtContactNo, ConditionValidationRule3)
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Location = New System.Drawing.Point(178, 132)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtContactPerson.Properties.Appearance.Options.UseBackColor = True
        Me.txtContactPerson.Size = New System.Drawing.Size(337, 20)
        Me.txtContactPerson.TabIndex = 3
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpBorrower.SetValidationRule(Me.txtContactPerson, ConditionValidationRule4)
        '
        'txtBorrowerName
        '
        Me.txtBorrowerName.Location = New System.Drawing.Point(178, 59)
        Me.txtBorrowerName.Name = "txtBorrowerName"
        Me.txtBorrowerName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBorrowerName.Properties.Appearance.Options.UseBackColor = True
        Me.txtBorrowerName.Size = New System.Drawing.Size(339, 20)
        Me.txtBorrowerName.TabIndex = 1
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpBorrower.SetValidationRule(Me.txtBorrowerName, ConditionValidationRule5)
        '
        'txtBorrowerCode
        '
        Me.txtBorrowerCode.Location = New System.Drawing.Point(178, 34)
        Me.txtBorrowerCode.Name = "txtBorrowerCode"
        Me.txtBorrowerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBorrowerCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtBorrowerCode.Size = New System.Drawing.Size(150, 20)
        Me.txtBorrowerCode.TabIndex = 0
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpBorrower.SetValidationRule(Me.txtBorrowerCode, ConditionValidationRule6)
        '
        'lblAddress
        '
        Me.lblAddress.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblAddress.Location = New System.Drawing.Point(25, 88)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(49, 13)
        Me.lblAddress.TabIndex = 88
        Me.lblAddress.Text = "lblAddress"
        '
        'lblContactPerson
        '
        Me.lblContactPerson.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblContactPerson.Location = New System.Drawing.Point(25, 135)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(81, 13)
        Me.lblContactPerson.TabIndex = 87
        Me.lblContactPerson.Text = "lblContactPerson"
        '
        'lblContactNo
        '
        Me.lblContactNo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblContactNo.Location = New System.Drawing.Point(25, 161)
        Me.lblContactNo.Name = "lblContactNo"
        Me.lblContactNo.Size = New System.Drawing.Size(61, 13)
        Me.lblContactNo.TabIndex = 86
        Me.lblContactNo.Text = "lblContactNo"
        '
        'lblBorrowerName
        '
        Me.lblBorrowerName.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblBorrowerName.Location = New System.Drawing.Point(25, 62)
        Me.lblBorrowerName.Name = "lblBorrowerName"
        Me.lblBorrowerName.Size = New System.Drawing.Size(81, 13)
        Me.lblBorrowerName.TabIndex = 85
        Me.lblBorrowerName.Text = "lblBorrowerName"
        '
        'lblBorrowerCode
        '
        Me.lblBorrowerCode.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblBorrowerCode.Location = New System.Drawing.Point(25, 37)
        Me.lblBorrowerCode.Name = "lblBorrowerCode"
        Me.lblBorrowerCode.Size = New System.Drawing.Size(79, 13)
        Me.lblBorrowerCode.TabIndex = 84
        Me.lblBorrowerCode.Text = "lblBorrowerCode"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(178, 85)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtAddress.Properties.Appearance.Options.UseBackColor = True
        Me.txtAddress.Size = New System.Drawing.Size(339, 41)
        Me.txtAddress.TabIndex = 2
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpBorrower.SetValidationRule(Me.txtAddress, ConditionValidationRule7)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSave)
        Me.PanelControl1.Controls.Add(Me.btnCancel)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 408)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(792, 68)
        Me.PanelControl1.TabIndex = 78
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(628, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(81, 64)
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Image = My.Resources.Resources.Cancel
        Me.btnCancel.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(709, 2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 64)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "btnCancel"
        '
        'FormRLBorrowerSdf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 529)
        Me.Controls.Add(Me.gcBorrowerInfo)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FormRLBorrowerSdf"
        Me.Text = "FormRLBorrowerSdf"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBorrowerInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcBorrowerInfo.ResumeLayout(False)
        Me.gcBorrowerInfo.PerformLayout()
        CType(Me.gcShareholder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcShareholder.ResumeLayout(False)
        Me.gcShareholder.PerformLayout()
        CType(Me.calcPL3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcPL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShareholder1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcPL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShareholder2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShareholder3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcPaidUpcCapital.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRating.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBorrowerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBorrowerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpBorrower, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
    Friend WithEvents gcBorrowerInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRating As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtContactNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtContactPerson As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBorrowerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBorrowerCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAddress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblContactPerson As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblContactNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBorrowerName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBorrowerCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblShareholder3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblShareholder2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblShareholder1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcPL3 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcPL2 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents calcPL1 As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtShareholder3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtShareholder2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtShareholder1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPaidUpCapital As DevExpress.XtraEditors.LabelControl
    Friend WithEvents calcPaidUpcCapital As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblRating As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcShareholder As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dvpBorrower As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblShareholderName As DevExpress.XtraEditors.LabelControl
End Class
