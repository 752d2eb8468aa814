<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRProExpenses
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
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.GrpExpense = New DevExpress.XtraEditors.GroupControl()
        Me.lblPropertyCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPropertyCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFundCode = New DevExpress.XtraEditors.TextEdit()
        Me.lblPaymentAmount = New DevExpress.XtraEditors.LabelControl()
        Me.TxtPaymentAmount = New DevExpress.XtraEditors.TextEdit()
        Me.lblCP = New DevExpress.XtraEditors.LabelControl()
        Me.CmbCP = New FendarenControls.FendarenLookUpEdit()
        Me.lblPaymentExpiry = New DevExpress.XtraEditors.LabelControl()
        Me.CmbPaymentExpiry = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblFrequency = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFrequency = New DevExpress.XtraEditors.TextEdit()
        Me.lblNextPaymentValueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtNextPaymentValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblNextPaymentFinalDueDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtNextPaymentFinalDueDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblExpenseType = New DevExpress.XtraEditors.LabelControl()
        Me.CmbExpenseType = New FendarenControls.FendarenLookUpEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpExpenses = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpExpense.SuspendLayout()
        CType(Me.TxtPropertyCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPaymentAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbPaymentExpiry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFrequency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtNextPaymentValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtNextPaymentValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtNextPaymentFinalDueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtNextPaymentFinalDueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbExpenseType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dvpExpenses, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pRsOrderBanner.TabIndex = 54
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Icon_ProposeDeal
        Me.PictureBox1.Location = New System.Drawing.Point(23, 9)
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
        'GrpExpense
        '
        Me.GrpExpense.Controls.Add(Me.lblPropertyCode)
        Me.GrpExpense.Controls.Add(Me.TxtPropertyCode)
        Me.GrpExpense.Controls.Add(Me.lblFundCode)
        Me.GrpExpense.Controls.Add(Me.TxtFundCode)
        Me.GrpExpense.Controls.Add(Me.lblPaymentAmount)
        Me.GrpExpense.Controls.Add(Me.TxtPaymentAmount)
        Me.GrpExpense.Controls.Add(Me.lblCP)
        Me.GrpExpense.Controls.Add(Me.CmbCP)
        Me.GrpExpense.Controls.Add(Me.lblPaymentExpiry)
        Me.GrpExpense.Controls.Add(Me.CmbPaymentExpiry)
        Me.GrpExpense.Controls.Add(Me.lblFrequency)
        Me.GrpExpense.Controls.Add(Me.TxtFrequency)
        Me.GrpExpense.Controls.Add(Me.lblNextPaymentValueDate)
        Me.GrpExpense.Controls.Add(Me.dtNextPaymentValueDate)
        Me.GrpExpense.Controls.Add(Me.lblNextPaymentFinalDueDate)
        Me.GrpExpense.Controls.Add(Me.dtNextPaymentFinalDueDate)
        Me.GrpExpense.Controls.Add(Me.lblExpenseType)
        Me.GrpExpense.Controls.Add(Me.CmbExpenseType)
        Me.GrpExpense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpExpense.Location = New System.Drawing.Point(0, 51)
        Me.GrpExpense.Name = "GrpExpense"
        Me.GrpExpense.Size = New System.Drawing.Size(534, 298)
        Me.GrpExpense.TabIndex = 55
        Me.GrpExpense.Text = "GrpExpense"
        '
        'lblPropertyCode
        '
        Me.lblPropertyCode.Location = New System.Drawing.Point(58, 63)
        Me.lblPropertyCode.Name = "lblPropertyCode"
        Me.lblPropertyCode.Size = New System.Drawing.Size(77, 13)
        Me.lblPropertyCode.TabIndex = 156
        Me.lblPropertyCode.Text = "lblPropertyCode"
        '
        'TxtPropertyCode
        '
        Me.TxtPropertyCode.Enabled = False
        Me.TxtPropertyCode.Location = New System.Drawing.Point(230, 60)
        Me.TxtPropertyCode.Name = "TxtPropertyCode"
        Me.TxtPropertyCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPropertyCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPropertyCode.Properties.ReadOnly = True
        Me.TxtPropertyCode.Size = New System.Drawing.Size(150, 20)
        Me.TxtPropertyCode.TabIndex = 1
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpExpenses.SetValidationRule(Me.TxtPropertyCode, ConditionValidationRule1)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(58, 37)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 154
        Me.lblFundCode.Text = "lblFundCode"
        '
        'TxtFundCode
        '
        Me.TxtFundCode.Enabled = False
        Me.TxtFundCode.Location = New System.Drawing.Point(230, 34)
        Me.TxtFundCode.Name = "TxtFundCode"
        Me.TxtFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFundCode.Properties.ReadOnly = True
        Me.TxtFundCode.Size = New System.Drawing.Size(150, 20)
        Me.TxtFundCode.TabIndex = 0
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpExpenses.SetValidationRule(Me.TxtFundCode, ConditionValidationRule2)
        '
        'lblPaymentAmount
        '
        Me.lblPaymentAmount.Location = New System.Drawing.Point(58, 245)
        Me.lblPaymentAmount.Name = "lblPaymentAmount"
        Me.lblPaymentAmount.Size = New System.Drawing.Size(89, 13)
        Me.lblPaymentAmount.TabIndex = 152
        Me.lblPaymentAmount.Text = "lblPaymentAmount"
        '
        'TxtPaymentAmount
        '
        Me.TxtPaymentAmount.Location = New System.Drawing.Point(230, 242)
        Me.TxtPaymentAmount.Name = "TxtPaymentAmount"
        Me.TxtPaymentAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtPaymentAmount.Properties.Appearance.Options.UseBackColor = True
        Me.TxtPaymentAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtPaymentAmount.Size = New System.Drawing.Size(200, 20)
        Me.TxtPaymentAmount.TabIndex = 8
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpExpenses.SetValidationRule(Me.TxtPaymentAmount, ConditionValidationRule3)
        '
        'lblCP
        '
        Me.lblCP.Location = New System.Drawing.Point(58, 219)
        Me.lblCP.Name = "lblCP"
        Me.lblCP.Size = New System.Drawing.Size(23, 13)
        Me.lblCP.TabIndex = 150
        Me.lblCP.Text = "lblCP"
        '
        'CmbCP
        '
        Me.CmbCP.Location = New System.Drawing.Point(230, 216)
        Me.CmbCP.Name = "CmbCP"
        Me.CmbCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbCP.Properties.Appearance.Options.UseBackColor = True
        Me.CmbCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbCP.Properties.DropDownRows = 8
        Me.CmbCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbCP.Properties.HotTrackItems = False
        Me.CmbCP.Properties.NullText = ""
        Me.CmbCP.Properties.PopupWidth = 350
        Me.CmbCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbCP.Size = New System.Drawing.Size(200, 20)
        Me.CmbCP.TabIndex = 7
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpExpenses.SetValidationRule(Me.CmbCP, ConditionValidationRule4)
        '
        'lblPaymentExpiry
        '
        Me.lblPaymentExpiry.Location = New System.Drawing.Point(58, 193)
        Me.lblPaymentExpiry.Name = "lblPaymentExpiry"
        Me.lblPaymentExpiry.Size = New System.Drawing.Size(82, 13)
        Me.lblPaymentExpiry.TabIndex = 148
        Me.lblPaymentExpiry.Text = "lblPaymentExpiry"
        '
        'CmbPaymentExpiry
        '
        Me.CmbPaymentExpiry.Location = New System.Drawing.Point(230, 190)
        Me.CmbPaymentExpiry.Name = "CmbPaymentExpiry"
        Me.CmbPaymentExpiry.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPaymentExpiry.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPaymentExpiry.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbPaymentExpiry.Properties.Items.AddRange(New Object() {"False", "True"})
        Me.CmbPaymentExpiry.Size = New System.Drawing.Size(100, 20)
        Me.CmbPaymentExpiry.TabIndex = 6
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpExpenses.SetValidationRule(Me.CmbPaymentExpiry, ConditionValidationRule5)
        '
        'lblFrequency
        '
        Me.lblFrequency.Location = New System.Drawing.Point(58, 167)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(61, 13)
        Me.lblFrequency.TabIndex = 146
        Me.lblFrequency.Text = "lblFrequency"
        '
        'TxtFrequency
        '
        Me.TxtFrequency.Location = New System.Drawing.Point(230, 164)
        Me.TxtFrequency.Name = "TxtFrequency"
        Me.TxtFrequency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtFrequency.Properties.Appearance.Options.UseBackColor = True
        Me.TxtFrequency.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtFrequency.Size = New System.Drawing.Size(100, 20)
        Me.TxtFrequency.TabIndex = 5
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpExpenses.SetValidationRule(Me.TxtFrequency, ConditionValidationRule6)
        '
        'lblNextPaymentValueDate
        '
        Me.lblNextPaymentValueDate.Location = New System.Drawing.Point(58, 115)
        Me.lblNextPaymentValueDate.Name = "lblNextPaymentValueDate"
        Me.lblNextPaymentValueDate.Size = New System.Drawing.Size(124, 13)
        Me.lblNextPaymentValueDate.TabIndex = 144
        Me.lblNextPaymentValueDate.Text = "lblNextPaymentValueDate"
        '
        'dtNextPaymentValueDate
        '
        Me.dtNextPaymentValueDate.EditValue = Nothing
        Me.dtNextPaymentValueDate.Location = New System.Drawing.Point(230, 112)
        Me.dtNextPaymentValueDate.Name = "dtNextPaymentValueDate"
        Me.dtNextPaymentValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtNextPaymentValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtNextPaymentValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtNextPaymentValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtNextPaymentValueDate.Size = New System.Drawing.Size(150, 20)
        Me.dtNextPaymentValueDate.TabIndex = 3
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        Me.dvpExpenses.SetValidationRule(Me.dtNextPaymentValueDate, ConditionValidationRule7)
        '
        'lblNextPaymentFinalDueDate
        '
        Me.lblNextPaymentFinalDueDate.Location = New System.Drawing.Point(58, 141)
        Me.lblNextPaymentFinalDueDate.Name = "lblNextPaymentFinalDueDate"
        Me.lblNextPaymentFinalDueDate.Size = New System.Drawing.Size(139, 13)
        Me.lblNextPaymentFinalDueDate.TabIndex = 143
        Me.lblNextPaymentFinalDueDate.Text = "lblNextPaymentFinalDueDate"
        '
        'dtNextPaymentFinalDueDate
        '
        Me.dtNextPaymentFinalDueDate.EditValue = Nothing
        Me.dtNextPaymentFinalDueDate.Location = New System.Drawing.Point(230, 138)
        Me.dtNextPaymentFinalDueDate.Name = "dtNextPaymentFinalDueDate"
        Me.dtNextPaymentFinalDueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtNextPaymentFinalDueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtNextPaymentFinalDueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtNextPaymentFinalDueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtNextPaymentFinalDueDate.Size = New System.Drawing.Size(150, 20)
        Me.dtNextPaymentFinalDueDate.TabIndex = 4
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpExpenses.SetValidationRule(Me.dtNextPaymentFinalDueDate, ConditionValidationRule8)
        '
        'lblExpenseType
        '
        Me.lblExpenseType.Location = New System.Drawing.Point(58, 89)
        Me.lblExpenseType.Name = "lblExpenseType"
        Me.lblExpenseType.Size = New System.Drawing.Size(75, 13)
        Me.lblExpenseType.TabIndex = 112
        Me.lblExpenseType.Text = "lblExpenseType"
        '
        'CmbExpenseType
        '
        Me.CmbExpenseType.Location = New System.Drawing.Point(230, 86)
        Me.CmbExpenseType.Name = "CmbExpenseType"
        Me.CmbExpenseType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExpenseType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExpenseType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbExpenseType.Properties.DropDownRows = 8
        Me.CmbExpenseType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbExpenseType.Properties.HotTrackItems = False
        Me.CmbExpenseType.Properties.NullText = ""
        Me.CmbExpenseType.Properties.PopupWidth = 350
        Me.CmbExpenseType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbExpenseType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbExpenseType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbExpenseType.Size = New System.Drawing.Size(200, 20)
        Me.CmbExpenseType.TabIndex = 2
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpExpenses.SetValidationRule(Me.CmbExpenseType, ConditionValidationRule9)
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSave)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 349)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(534, 60)
        Me.PanelControl1.TabIndex = 56
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSave.Image = Global.ObreRo.My.Resources.Resources.Fendaren_Save
        Me.BtnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnSave.Location = New System.Drawing.Point(432, 2)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(100, 56)
        Me.BtnSave.TabIndex = 9
        Me.BtnSave.Text = "BtnSave"
        '
        'dvpExpenses
        '
        Me.dvpExpenses.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
        '
        'FormRProExpenses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 409)
        Me.Controls.Add(Me.GrpExpense)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormRProExpenses"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRProExpenses"
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpExpense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpExpense.ResumeLayout(False)
        Me.GrpExpense.PerformLayout()
        CType(Me.TxtPropertyCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPaymentAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbPaymentExpiry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFrequency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtNextPaymentValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtNextPaymentValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtNextPaymentFinalDueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtNextPaymentFinalDueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbExpenseType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dvpExpenses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pRsOrderBanner As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LbTitle As System.Windows.Forms.Label
    Friend WithEvents GrpExpense As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblExpenseType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbExpenseType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblNextPaymentValueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtNextPaymentValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblNextPaymentFinalDueDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtNextPaymentFinalDueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblFrequency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtFrequency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPaymentExpiry As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbPaymentExpiry As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblCP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmbCP As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblPaymentAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPaymentAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPropertyCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPropertyCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtFundCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dvpExpenses As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
