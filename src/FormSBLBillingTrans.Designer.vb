<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSBLBillingTrans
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
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ConditionValidationRule10 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.cmbStockCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblSecCode = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.grpBillingDetails = New DevExpress.XtraEditors.GroupControl()
        Me.TxtRemarks = New DevExpress.XtraEditors.TextEdit()
        Me.LblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.lblBillingAmt = New DevExpress.XtraEditors.LabelControl()
        Me.txtBillingAmount = New DevExpress.XtraEditors.TextEdit()
        Me.lblMasterID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbMasterID = New FendarenControls.FendarenLookUpEdit()
        Me.lblSettleDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtSettleDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblLA = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCP = New FendarenControls.FendarenLookUpEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.dvpSave = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.dvpMasterID = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBillingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBillingDetails.SuspendLayout()
        CType(Me.TxtRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillingAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMasterID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpMasterID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(162, 114)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Size = New System.Drawing.Size(100, 20)
        Me.dtTradeDate.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpMasterID.SetValidationRule(Me.dtTradeDate, ConditionValidationRule1)
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.dtTradeDate, ConditionValidationRule2)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.Panel1.Controls.Add(Me.LbTitle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(571, 51)
        Me.Panel1.TabIndex = 54
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(21, 13)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(56, 21)
        Me.LbTitle.TabIndex = 3
        Me.LbTitle.Text = "LbTitle"
        '
        'cmbStockCode
        '
        Me.cmbStockCode.Location = New System.Drawing.Point(162, 62)
        Me.cmbStockCode.Name = "cmbStockCode"
        Me.cmbStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbStockCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, False)})
        Me.cmbStockCode.Properties.DropDownRows = 8
        Me.cmbStockCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbStockCode.Properties.HotTrackItems = False
        Me.cmbStockCode.Properties.NullText = ""
        Me.cmbStockCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbStockCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbStockCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbStockCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbStockCode.TabIndex = 2
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpMasterID.SetValidationRule(Me.cmbStockCode, ConditionValidationRule3)
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbStockCode, ConditionValidationRule4)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(45, 91)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(59, 13)
        Me.lblFundCode.TabIndex = 3
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(162, 88)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, False)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 20)
        Me.cmbFundCode.TabIndex = 3
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        Me.dvpMasterID.SetValidationRule(Me.cmbFundCode, ConditionValidationRule5)
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbFundCode, ConditionValidationRule6)
        '
        'lblSecCode
        '
        Me.lblSecCode.Location = New System.Drawing.Point(45, 65)
        Me.lblSecCode.Name = "lblSecCode"
        Me.lblSecCode.Size = New System.Drawing.Size(52, 13)
        Me.lblSecCode.TabIndex = 5
        Me.lblSecCode.Text = "lblSecCode"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Fendaren_Save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(466, 263)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 56)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "btnSave"
        '
        'grpBillingDetails
        '
        Me.grpBillingDetails.Controls.Add(Me.TxtRemarks)
        Me.grpBillingDetails.Controls.Add(Me.LblRemarks)
        Me.grpBillingDetails.Controls.Add(Me.btnSave)
        Me.grpBillingDetails.Controls.Add(Me.lblBillingAmt)
        Me.grpBillingDetails.Controls.Add(Me.txtBillingAmount)
        Me.grpBillingDetails.Controls.Add(Me.lblMasterID)
        Me.grpBillingDetails.Controls.Add(Me.cmbMasterID)
        Me.grpBillingDetails.Controls.Add(Me.cmbStockCode)
        Me.grpBillingDetails.Controls.Add(Me.lblSettleDate)
        Me.grpBillingDetails.Controls.Add(Me.lblFundCode)
        Me.grpBillingDetails.Controls.Add(Me.dtSettleDate)
        Me.grpBillingDetails.Controls.Add(Me.cmbFundCode)
        Me.grpBillingDetails.Controls.Add(Me.lblLA)
        Me.grpBillingDetails.Controls.Add(Me.lblSecCode)
        Me.grpBillingDetails.Controls.Add(Me.cmbCP)
        Me.grpBillingDetails.Controls.Add(Me.lblTradeDate)
        Me.grpBillingDetails.Controls.Add(Me.dtTradeDate)
        Me.grpBillingDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpBillingDetails.Location = New System.Drawing.Point(0, 51)
        Me.grpBillingDetails.Name = "grpBillingDetails"
        Me.grpBillingDetails.Size = New System.Drawing.Size(571, 324)
        Me.grpBillingDetails.TabIndex = 4
        Me.grpBillingDetails.Text = "grpLendingDetails"
        '
        'TxtRemarks
        '
        Me.TxtRemarks.Location = New System.Drawing.Point(162, 228)
        Me.TxtRemarks.Name = "TxtRemarks"
        Me.TxtRemarks.Size = New System.Drawing.Size(383, 20)
        Me.TxtRemarks.TabIndex = 8
        '
        'LblRemarks
        '
        Me.LblRemarks.Location = New System.Drawing.Point(45, 231)
        Me.LblRemarks.Name = "LblRemarks"
        Me.LblRemarks.Size = New System.Drawing.Size(54, 13)
        Me.LblRemarks.TabIndex = 86
        Me.LblRemarks.Text = "LblRemarks"
        '
        'lblBillingAmt
        '
        Me.lblBillingAmt.Location = New System.Drawing.Point(45, 195)
        Me.lblBillingAmt.Name = "lblBillingAmt"
        Me.lblBillingAmt.Size = New System.Drawing.Size(55, 13)
        Me.lblBillingAmt.TabIndex = 25
        Me.lblBillingAmt.Text = "lblBillingAmt"
        '
        'txtBillingAmount
        '
        Me.txtBillingAmount.EditValue = ""
        Me.txtBillingAmount.Location = New System.Drawing.Point(162, 192)
        Me.txtBillingAmount.Name = "txtBillingAmount"
        Me.txtBillingAmount.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBillingAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.txtBillingAmount.Properties.Appearance.Options.UseBackColor = True
        Me.txtBillingAmount.Properties.Appearance.Options.UseFont = True
        Me.txtBillingAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBillingAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBillingAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBillingAmount.Size = New System.Drawing.Size(250, 30)
        Me.txtBillingAmount.TabIndex = 7
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        ConditionValidationRule7.Value1 = "0"
        Me.dvpSave.SetValidationRule(Me.txtBillingAmount, ConditionValidationRule7)
        '
        'lblMasterID
        '
        Me.lblMasterID.Location = New System.Drawing.Point(45, 143)
        Me.lblMasterID.Name = "lblMasterID"
        Me.lblMasterID.Size = New System.Drawing.Size(54, 13)
        Me.lblMasterID.TabIndex = 22
        Me.lblMasterID.Text = "lblMasterID"
        '
        'cmbMasterID
        '
        Me.cmbMasterID.Location = New System.Drawing.Point(162, 140)
        Me.cmbMasterID.Name = "cmbMasterID"
        Me.cmbMasterID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbMasterID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbMasterID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, False)})
        Me.cmbMasterID.Properties.DropDownRows = 8
        Me.cmbMasterID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbMasterID.Properties.HotTrackItems = False
        Me.cmbMasterID.Properties.NullText = ""
        Me.cmbMasterID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbMasterID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbMasterID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMasterID.Size = New System.Drawing.Size(175, 20)
        Me.cmbMasterID.TabIndex = 5
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbMasterID, ConditionValidationRule8)
        '
        'lblSettleDate
        '
        Me.lblSettleDate.Location = New System.Drawing.Point(45, 169)
        Me.lblSettleDate.Name = "lblSettleDate"
        Me.lblSettleDate.Size = New System.Drawing.Size(61, 13)
        Me.lblSettleDate.TabIndex = 21
        Me.lblSettleDate.Text = "lblSettleDate"
        '
        'dtSettleDate
        '
        Me.dtSettleDate.EditValue = Nothing
        Me.dtSettleDate.Location = New System.Drawing.Point(162, 166)
        Me.dtSettleDate.Name = "dtSettleDate"
        Me.dtSettleDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtSettleDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtSettleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtSettleDate.Size = New System.Drawing.Size(100, 20)
        Me.dtSettleDate.TabIndex = 6
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.dtSettleDate, ConditionValidationRule9)
        '
        'lblLA
        '
        Me.lblLA.Location = New System.Drawing.Point(45, 39)
        Me.lblLA.Name = "lblLA"
        Me.lblLA.Size = New System.Drawing.Size(22, 13)
        Me.lblLA.TabIndex = 14
        Me.lblLA.Text = "lblLA"
        '
        'cmbCP
        '
        Me.cmbCP.Location = New System.Drawing.Point(162, 36)
        Me.cmbCP.Name = "cmbCP"
        Me.cmbCP.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCP.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, "", Nothing, Nothing, False)})
        Me.cmbCP.Properties.DropDownRows = 8
        Me.cmbCP.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCP.Properties.HotTrackItems = False
        Me.cmbCP.Properties.NullText = ""
        Me.cmbCP.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbCP.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.SingleClick
        Me.cmbCP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCP.Size = New System.Drawing.Size(175, 20)
        Me.cmbCP.TabIndex = 1
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        Me.dvpSave.SetValidationRule(Me.cmbCP, ConditionValidationRule10)
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(45, 117)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(61, 13)
        Me.lblTradeDate.TabIndex = 10
        Me.lblTradeDate.Text = "lblTradeDate"
        '
        'dvpSave
        '
        Me.dvpSave.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.AutoHide
        '
        'dvpMasterID
        '
        Me.dvpMasterID.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.AutoHide
        '
        'FormSBLBillingTrans
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(571, 375)
        Me.Controls.Add(Me.grpBillingDetails)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormSBLBillingTrans"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormSBLBillingTrans"
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cmbStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBillingDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBillingDetails.ResumeLayout(False)
        Me.grpBillingDetails.PerformLayout()
        CType(Me.TxtRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillingAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMasterID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtSettleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpMasterID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents LbTitle As Label
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents grpBillingDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblSecCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblLA As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCP As FendarenControls.FendarenLookUpEdit
    Friend WithEvents cmbStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents dvpSave As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lblSettleDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtSettleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblMasterID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbMasterID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblBillingAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBillingAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtRemarks As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpMasterID As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
