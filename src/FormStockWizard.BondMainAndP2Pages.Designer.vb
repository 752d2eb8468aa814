Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStockWizard))
        Dim ConditionValidationRule25 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule31 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule32 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule33 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule34 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule35 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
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
        Dim ConditionValidationRule50 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        ConditionValidationRule25.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule25.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndComplianceAssetClass, ConditionValidationRule25)
        Me.LblBndNewCodeStatus.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblBndNewCodeStatus.Appearance.Image = CType(resources.GetObject("LblBndNewCodeStatus.Appearance.Image"), System.Drawing.Image)
        Me.LblBndNewCodeStatus.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblBndNewCodeStatus.Appearance.Options.UseForeColor = True
        Me.LblBndNewCodeStatus.Appearance.Options.UseImage = True
        Me.LblBndNewCodeStatus.Appearance.Options.UseImageAlign = True
        Me.LblBndNewCodeStatus.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblBndNewCodeStatus.Location = New System.Drawing.Point(458, 55)
        Me.LblBndNewCodeStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.LblBndNewCodeStatus.Name = "LblBndNewCodeStatus"
        Me.LblBndNewCodeStatus.Size = New System.Drawing.Size(23, 16)
        Me.LblBndNewCodeStatus.TabIndex = 79
        Me.LblBndNewCodeStatus.Text = "-"
        Me.LblBndNewCodeStatus.Visible = False
        Me.TxtBndIssuedSize.Location = New System.Drawing.Point(276, 181)
        Me.TxtBndIssuedSize.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBndIssuedSize.Name = "TxtBndIssuedSize"
        Me.TxtBndIssuedSize.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.TxtBndIssuedSize.Properties.Appearance.Options.UseBackColor = True
        Me.TxtBndIssuedSize.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TxtBndIssuedSize.Properties.MaxLength = 15
        Me.TxtBndIssuedSize.Size = New System.Drawing.Size(175, 22)
        Me.TxtBndIssuedSize.TabIndex = 5
        ConditionValidationRule31.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule31.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.TxtBndIssuedSize, ConditionValidationRule31)
        Me.lblBndDeclare.Location = New System.Drawing.Point(511, 281)
        Me.lblBndDeclare.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndDeclare.Name = "lblBndDeclare"
        Me.lblBndDeclare.Size = New System.Drawing.Size(77, 16)
        Me.lblBndDeclare.TabIndex = 78
        Me.lblBndDeclare.Text = "lblBndDeclare"
        Me.CmbBndDeclare.Location = New System.Drawing.Point(659, 277)
        Me.CmbBndDeclare.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndDeclare.Name = "CmbBndDeclare"
        Me.CmbBndDeclare.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndDeclare.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndDeclare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBndDeclare.Size = New System.Drawing.Size(146, 22)
        Me.CmbBndDeclare.TabIndex = 17
        Me.lblBndIDSource.Location = New System.Drawing.Point(511, 183)
        Me.lblBndIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndIDSource.Name = "lblBndIDSource"
        Me.lblBndIDSource.Size = New System.Drawing.Size(86, 16)
        Me.lblBndIDSource.TabIndex = 76
        Me.lblBndIDSource.Text = "lblBndIDSource"
        Me.CmbBndIDSource.Location = New System.Drawing.Point(659, 181)
        Me.CmbBndIDSource.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndIDSource.Name = "CmbBndIDSource"
        Me.CmbBndIDSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndIDSource.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndIDSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CmbBndIDSource.Properties.DropDownRows = 8
        Me.CmbBndIDSource.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        Me.CmbBndIDSource.Properties.HotTrackItems = False
        Me.CmbBndIDSource.Properties.NullText = ""
        Me.CmbBndIDSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBndIDSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBndIDSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndIDSource.Size = New System.Drawing.Size(146, 22)
        Me.CmbBndIDSource.TabIndex = 14
        ConditionValidationRule32.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule32.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndIDSource, ConditionValidationRule32)
        Me.calBndRebatableRate.Location = New System.Drawing.Point(659, 405)
        Me.calBndRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        Me.calBndRebatableRate.Name = "calBndRebatableRate"
        Me.calBndRebatableRate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calBndRebatableRate.Properties.Appearance.Options.UseBackColor = True
        Me.calBndRebatableRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.calBndRebatableRate.Size = New System.Drawing.Size(146, 22)
        Me.calBndRebatableRate.TabIndex = 21
        ConditionValidationRule33.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule33.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.calBndRebatableRate, ConditionValidationRule33)
        Me.lblBndRebatableRate.Location = New System.Drawing.Point(511, 409)
        Me.lblBndRebatableRate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndRebatableRate.Name = "lblBndRebatableRate"
        Me.lblBndRebatableRate.Size = New System.Drawing.Size(117, 16)
        Me.lblBndRebatableRate.TabIndex = 75
        Me.lblBndRebatableRate.Text = "lblBndRebatableRate"
        Me.CmbBndRebatableFlag.Location = New System.Drawing.Point(659, 373)
        Me.CmbBndRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndRebatableFlag.Name = "CmbBndRebatableFlag"
        Me.CmbBndRebatableFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndRebatableFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndRebatableFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBndRebatableFlag.Size = New System.Drawing.Size(146, 22)
        Me.CmbBndRebatableFlag.TabIndex = 20
        ConditionValidationRule34.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule34.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndRebatableFlag, ConditionValidationRule34)
        Me.lblBndRebatableFlag.Location = New System.Drawing.Point(511, 377)
        Me.lblBndRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndRebatableFlag.Name = "lblBndRebatableFlag"
        Me.lblBndRebatableFlag.Size = New System.Drawing.Size(115, 16)
        Me.lblBndRebatableFlag.TabIndex = 74
        Me.lblBndRebatableFlag.Text = "lblBndRebatableFlag"
        Me.CmbBndCountryID.Location = New System.Drawing.Point(276, 436)
        Me.CmbBndCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndCountryID.Name = "CmbBndCountryID"
        Me.CmbBndCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndCountryID.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbBndCountryID.Properties.DropDownRows = 8
        Me.CmbBndCountryID.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        Me.CmbBndCountryID.Properties.HotTrackItems = False
        Me.CmbBndCountryID.Properties.NullText = ""
        Me.CmbBndCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBndCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBndCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndCountryID.Size = New System.Drawing.Size(175, 22)
        Me.CmbBndCountryID.TabIndex = 13
        ConditionValidationRule35.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule35.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndCountryID, ConditionValidationRule35)
        Me.CmbBndAssetClass.Location = New System.Drawing.Point(276, 341)
        Me.CmbBndAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndAssetClass.Name = "CmbBndAssetClass"
        Me.CmbBndAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndAssetClass.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbBndAssetClass.Properties.DropDownRows = 8
        Me.CmbBndAssetClass.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        Me.CmbBndAssetClass.Properties.HotTrackItems = False
        Me.CmbBndAssetClass.Properties.NullText = ""
        Me.CmbBndAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBndAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBndAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndAssetClass.Size = New System.Drawing.Size(175, 22)
        Me.CmbBndAssetClass.TabIndex = 10
        ConditionValidationRule36.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule36.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndAssetClass, ConditionValidationRule36)
        Me.CmbBndCurCode.Location = New System.Drawing.Point(276, 309)
        Me.CmbBndCurCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndCurCode.Name = "CmbBndCurCode"
        Me.CmbBndCurCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndCurCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndCurCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbBndCurCode.Properties.DropDownRows = 8
        Me.CmbBndCurCode.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        Me.CmbBndCurCode.Properties.HotTrackItems = False
        Me.CmbBndCurCode.Properties.NullText = ""
        Me.CmbBndCurCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBndCurCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBndCurCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndCurCode.Size = New System.Drawing.Size(175, 22)
        Me.CmbBndCurCode.TabIndex = 9
        ConditionValidationRule37.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule37.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndCurCode, ConditionValidationRule37)
        Me.CmbBndIntSector.Location = New System.Drawing.Point(276, 277)
        Me.CmbBndIntSector.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndIntSector.Name = "CmbBndIntSector"
        Me.CmbBndIntSector.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndIntSector.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndIntSector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbBndIntSector.Properties.DropDownRows = 8
        Me.CmbBndIntSector.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        Me.CmbBndIntSector.Properties.HotTrackItems = False
        Me.CmbBndIntSector.Properties.NullText = ""
        Me.CmbBndIntSector.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBndIntSector.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBndIntSector.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndIntSector.Size = New System.Drawing.Size(175, 22)
        Me.CmbBndIntSector.TabIndex = 8
        ConditionValidationRule38.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule38.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndIntSector, ConditionValidationRule38)
        Me.CmbBndKLSESector.Location = New System.Drawing.Point(276, 245)
        Me.CmbBndKLSESector.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndKLSESector.Name = "CmbBndKLSESector"
        Me.CmbBndKLSESector.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndKLSESector.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndKLSESector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbBndKLSESector.Properties.DropDownRows = 8
        Me.CmbBndKLSESector.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        Me.CmbBndKLSESector.Properties.HotTrackItems = False
        Me.CmbBndKLSESector.Properties.NullText = ""
        Me.CmbBndKLSESector.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBndKLSESector.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBndKLSESector.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndKLSESector.Size = New System.Drawing.Size(175, 22)
        Me.CmbBndKLSESector.TabIndex = 7
        ConditionValidationRule39.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule39.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndKLSESector, ConditionValidationRule39)
        Me.CmbBndAccType.Location = New System.Drawing.Point(276, 213)
        Me.CmbBndAccType.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndAccType.Name = "CmbBndAccType"
        Me.CmbBndAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndAccType.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbBndAccType.Properties.DropDownRows = 8
        Me.CmbBndAccType.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        Me.CmbBndAccType.Properties.HotTrackItems = False
        Me.CmbBndAccType.Properties.NullText = ""
        Me.CmbBndAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBndAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBndAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndAccType.Size = New System.Drawing.Size(175, 22)
        Me.CmbBndAccType.TabIndex = 6
        ConditionValidationRule40.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule40.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndAccType, ConditionValidationRule40)
        Me.CmbBndIssuerCode.Location = New System.Drawing.Point(276, 149)
        Me.CmbBndIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndIssuerCode.Name = "CmbBndIssuerCode"
        Me.CmbBndIssuerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndIssuerCode.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndIssuerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbBndIssuerCode.Properties.DropDownRows = 8
        Me.CmbBndIssuerCode.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        Me.CmbBndIssuerCode.Properties.HotTrackItems = False
        Me.CmbBndIssuerCode.Properties.NullText = ""
        Me.CmbBndIssuerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBndIssuerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBndIssuerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndIssuerCode.Size = New System.Drawing.Size(175, 22)
        Me.CmbBndIssuerCode.TabIndex = 4
        ConditionValidationRule41.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule41.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndIssuerCode, ConditionValidationRule41)
        Me.CmbBndIslamicFlag.Location = New System.Drawing.Point(659, 341)
        Me.CmbBndIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndIslamicFlag.Name = "CmbBndIslamicFlag"
        Me.CmbBndIslamicFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndIslamicFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndIslamicFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBndIslamicFlag.Size = New System.Drawing.Size(146, 22)
        Me.CmbBndIslamicFlag.TabIndex = 19
        ConditionValidationRule42.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule42.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndIslamicFlag, ConditionValidationRule42)
        Me.lblBndIslamic.Location = New System.Drawing.Point(511, 345)
        Me.lblBndIslamic.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndIslamic.Name = "lblBndIslamic"
        Me.lblBndIslamic.Size = New System.Drawing.Size(74, 16)
        Me.lblBndIslamic.TabIndex = 73
        Me.lblBndIslamic.Text = "lblBndIslamic"
        Me.lblBndListed.Location = New System.Drawing.Point(511, 313)
        Me.lblBndListed.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndListed.Name = "lblBndListed"
        Me.lblBndListed.Size = New System.Drawing.Size(67, 16)
        Me.lblBndListed.TabIndex = 72
        Me.lblBndListed.Text = "lblBndListed"
        Me.CmbBndListedTrade.Location = New System.Drawing.Point(659, 309)
        Me.CmbBndListedTrade.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndListedTrade.Name = "CmbBndListedTrade"
        Me.CmbBndListedTrade.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndListedTrade.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndListedTrade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbBndListedTrade.Size = New System.Drawing.Size(146, 22)
        Me.CmbBndListedTrade.TabIndex = 18
        ConditionValidationRule43.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule43.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.CmbBndListedTrade, ConditionValidationRule43)
        Me.lblBndISINCode.Location = New System.Drawing.Point(511, 249)
        Me.lblBndISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndISINCode.Name = "lblBndISINCode"
        Me.lblBndISINCode.Size = New System.Drawing.Size(87, 16)
        Me.lblBndISINCode.TabIndex = 25
        Me.lblBndISINCode.Text = "lblBndISINCode"
        Me.txtBndISINCode.Location = New System.Drawing.Point(659, 245)
        Me.txtBndISINCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBndISINCode.Name = "txtBndISINCode"
        Me.txtBndISINCode.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBndISINCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtBndISINCode.Size = New System.Drawing.Size(146, 22)
        Me.txtBndISINCode.TabIndex = 16
        Me.lblBndCountryID.Location = New System.Drawing.Point(108, 439)
        Me.lblBndCountryID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndCountryID.Name = "lblBndCountryID"
        Me.lblBndCountryID.Size = New System.Drawing.Size(90, 16)
        Me.lblBndCountryID.TabIndex = 21
        Me.lblBndCountryID.Text = "lblBndCountryID"
        Me.lblBndAssetClass.Location = New System.Drawing.Point(108, 345)
        Me.lblBndAssetClass.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndAssetClass.Name = "lblBndAssetClass"
        Me.lblBndAssetClass.Size = New System.Drawing.Size(95, 16)
        Me.lblBndAssetClass.TabIndex = 19
        Me.lblBndAssetClass.Text = "lblBndAssetClass"
        Me.lblBndCurrCode.Location = New System.Drawing.Point(108, 313)
        Me.lblBndCurrCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndCurrCode.Name = "lblBndCurrCode"
        Me.lblBndCurrCode.Size = New System.Drawing.Size(88, 16)
        Me.lblBndCurrCode.TabIndex = 17
        Me.lblBndCurrCode.Text = "lblBndCurrCode"
        Me.lblBndInternalSector.Location = New System.Drawing.Point(108, 281)
        Me.lblBndInternalSector.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndInternalSector.Name = "lblBndInternalSector"
        Me.lblBndInternalSector.Size = New System.Drawing.Size(115, 16)
        Me.lblBndInternalSector.TabIndex = 15
        Me.lblBndInternalSector.Text = "lblBndInternalSector"
        Me.lblBndKLSESector.Location = New System.Drawing.Point(108, 249)
        Me.lblBndKLSESector.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndKLSESector.Name = "lblBndKLSESector"
        Me.lblBndKLSESector.Size = New System.Drawing.Size(99, 16)
        Me.lblBndKLSESector.TabIndex = 13
        Me.lblBndKLSESector.Text = "lblBndKLSESector"
        Me.lblBndAccountType.Location = New System.Drawing.Point(108, 217)
        Me.lblBndAccountType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndAccountType.Name = "lblBndAccountType"
        Me.lblBndAccountType.Size = New System.Drawing.Size(107, 16)
        Me.lblBndAccountType.TabIndex = 11
        Me.lblBndAccountType.Text = "lblBndAccountType"
        Me.lblBndIssuedSize.Location = New System.Drawing.Point(108, 185)
        Me.lblBndIssuedSize.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndIssuedSize.Name = "lblBndIssuedSize"
        Me.lblBndIssuedSize.Size = New System.Drawing.Size(95, 16)
        Me.lblBndIssuedSize.TabIndex = 9
        Me.lblBndIssuedSize.Text = "lblBndIssuedSize"
        Me.lblBndIssuerCode.Location = New System.Drawing.Point(108, 153)
        Me.lblBndIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndIssuerCode.Name = "lblBndIssuerCode"
        Me.lblBndIssuerCode.Size = New System.Drawing.Size(98, 16)
        Me.lblBndIssuerCode.TabIndex = 7
        Me.lblBndIssuerCode.Text = "lblBndIssuerCode"
        Me.lblBndDescription.Location = New System.Drawing.Point(108, 121)
        Me.lblBndDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndDescription.Name = "lblBndDescription"
        Me.lblBndDescription.Size = New System.Drawing.Size(97, 16)
        Me.lblBndDescription.TabIndex = 5
        Me.lblBndDescription.Text = "lblBndDescription"
        Me.txtBndDescription.Location = New System.Drawing.Point(276, 117)
        Me.txtBndDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBndDescription.Name = "txtBndDescription"
        Me.txtBndDescription.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBndDescription.Properties.Appearance.Options.UseBackColor = True
        Me.txtBndDescription.Properties.MaxLength = 500
        Me.txtBndDescription.Size = New System.Drawing.Size(528, 22)
        Me.txtBndDescription.TabIndex = 3
        ConditionValidationRule44.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule44.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.txtBndDescription, ConditionValidationRule44)
        Me.txtBndStockName.Location = New System.Drawing.Point(276, 85)
        Me.txtBndStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBndStockName.Name = "txtBndStockName"
        Me.txtBndStockName.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBndStockName.Properties.Appearance.Options.UseBackColor = True
        Me.txtBndStockName.Properties.MaxLength = 200
        Me.txtBndStockName.Size = New System.Drawing.Size(528, 22)
        Me.txtBndStockName.TabIndex = 2
        ConditionValidationRule45.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule45.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.txtBndStockName, ConditionValidationRule45)
        Me.lblBndStockName.Location = New System.Drawing.Point(108, 89)
        Me.lblBndStockName.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndStockName.Name = "lblBndStockName"
        Me.lblBndStockName.Size = New System.Drawing.Size(98, 16)
        Me.lblBndStockName.TabIndex = 2
        Me.lblBndStockName.Text = "lblBndStockName"
        Me.txtBndStockCode.Location = New System.Drawing.Point(276, 53)
        Me.txtBndStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBndStockCode.Name = "txtBndStockCode"
        Me.txtBndStockCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBndStockCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtBndStockCode.Properties.MaxLength = 50
        Me.txtBndStockCode.Size = New System.Drawing.Size(175, 22)
        Me.txtBndStockCode.TabIndex = 1
        ConditionValidationRule46.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule46.ErrorText = "This value is not valid"
        Me.dvpBndMain.SetValidationRule(Me.txtBndStockCode, ConditionValidationRule46)
        Me.lblBndStockCode.Location = New System.Drawing.Point(108, 57)
        Me.lblBndStockCode.Margin = New System.Windows.Forms.Padding(4)
        Me.lblBndStockCode.Name = "lblBndStockCode"
        Me.lblBndStockCode.Size = New System.Drawing.Size(94, 16)
        Me.lblBndStockCode.TabIndex = 0
        Me.lblBndStockCode.Text = "lblBndStockCode"
        Me.BondP2.Controls.Add(Me.gcBondP2)
        Me.BondP2.DescriptionText = ""
        Me.BondP2.Margin = New System.Windows.Forms.Padding(4)
        Me.BondP2.Name = "BondP2"
        Me.BondP2.Size = New System.Drawing.Size(925, 543)
        Me.BondP2.Text = "BondP2Text"
        Me.gcBondP2.Controls.Add(Me.CmbBndValMethod)
        Me.gcBondP2.Controls.Add(Me.lblBndValMethod)
        Me.gcBondP2.Controls.Add(Me.dtpEffectiveMaturity)
        Me.gcBondP2.Controls.Add(Me.lblBndEffectiveMaturity)
        Me.gcBondP2.Controls.Add(Me.CmbBndStockCycle)
        Me.gcBondP2.Controls.Add(Me.DtpBNDIssueDt)
        Me.gcBondP2.Controls.Add(Me.LblBNDIssueDt)
        Me.gcBondP2.Controls.Add(Me.CmbBndTrustee)
        Me.gcBondP2.Controls.Add(Me.CmbBndCustodian)
        Me.gcBondP2.Controls.Add(Me.CmbBndBondType)
        Me.gcBondP2.Controls.Add(Me.CmbBndSecuredFlag)
        Me.gcBondP2.Controls.Add(Me.CmbBndForeignStock)
        Me.gcBondP2.Controls.Add(Me.CmbBndSpecVal)
        Me.gcBondP2.Controls.Add(Me.CmbBndExcelBasis)
        Me.gcBondP2.Controls.Add(Me.CmbBndHolidayBasis)
        Me.gcBondP2.Controls.Add(Me.dtBndCallableDate)
        Me.gcBondP2.Controls.Add(Me.dtBndMaturityDateNCD)
        Me.gcBondP2.Controls.Add(Me.dtBndNCD)
        Me.gcBondP2.Controls.Add(Me.dtBndLCD)
        Me.gcBondP2.Controls.Add(Me.dtBndMaturityDate)
        Me.gcBondP2.Controls.Add(Me.txtBndCustodianAdd)
        Me.gcBondP2.Controls.Add(Me.lblBndCustAddress)
        Me.gcBondP2.Controls.Add(Me.lblBndTrusteeArranger)
        Me.gcBondP2.Controls.Add(Me.lblBndCustodian)
        Me.gcBondP2.Controls.Add(Me.lblBndType)
        Me.gcBondP2.Controls.Add(Me.lblBndSecuredFlag)
        Me.gcBondP2.Controls.Add(Me.lblBndForeignStock)
        Me.gcBondP2.Controls.Add(Me.lblBndCallableDate)
        Me.gcBondP2.Controls.Add(Me.lblBndNCD)
        Me.gcBondP2.Controls.Add(Me.lblBndNCDAdjustment)
        Me.gcBondP2.Controls.Add(Me.txtBndNCDAdjustment)
        Me.gcBondP2.Controls.Add(Me.lblBndCreditScore)
        Me.gcBondP2.Controls.Add(Me.txtBndCreditScore)
        Me.gcBondP2.Controls.Add(Me.lblBndHolidayBasis)
        Me.gcBondP2.Controls.Add(Me.lblBndStockCycle)
        Me.gcBondP2.Controls.Add(Me.lblBndSpecialVal)
        Me.gcBondP2.Controls.Add(Me.lblBndMatDateNCD)
        Me.gcBondP2.Controls.Add(Me.lblBndLCD)
        Me.gcBondP2.Controls.Add(Me.lblBndLCDAdjustment)
        Me.gcBondP2.Controls.Add(Me.txtBndLCDAdjustment)
        Me.gcBondP2.Controls.Add(Me.lblBndExcelBasis)
        Me.gcBondP2.Controls.Add(Me.lblBndMaturityDate)
        Me.gcBondP2.Controls.Add(Me.lblBndCoupon)
        Me.gcBondP2.Controls.Add(Me.txtBndCoupon)
        Me.gcBondP2.Controls.Add(Me.lblBndFrequency)
        Me.gcBondP2.Controls.Add(Me.txtBndFrequency)
        Me.gcBondP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBondP2.Location = New System.Drawing.Point(0, 0)
        Me.gcBondP2.Margin = New System.Windows.Forms.Padding(4)
        Me.gcBondP2.Name = "gcBondP2"
        Me.gcBondP2.Size = New System.Drawing.Size(925, 543)
        Me.gcBondP2.TabIndex = 0
        Me.gcBondP2.Text = "gcBondP2"
        Me.CmbBndValMethod.Location = New System.Drawing.Point(648, 402)
        Me.CmbBndValMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbBndValMethod.Name = "CmbBndValMethod"
        Me.CmbBndValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndValMethod.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.CmbBndValMethod.Properties.DropDownRows = 8
        Me.CmbBndValMethod.Properties.ExportMode = CType(1, DevExpress.XtraEditors.Repository.ExportMode)
        Me.CmbBndValMethod.Properties.HotTrackItems = False
        Me.CmbBndValMethod.Properties.NullText = ""
        Me.CmbBndValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBndValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBndValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndValMethod.Size = New System.Drawing.Size(175, 22)
        Me.CmbBndValMethod.TabIndex = 23
        ConditionValidationRule50.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule50.ErrorText = "This value is not valid"
        Me.dvpBndP2.SetValidationRule(Me.CmbBndValMethod, ConditionValidationRule50)
        Me.lblBndValMethod.Location = New System.Drawing.Point(493, 402)
        Me.lblBndValMethod.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.lblBndValMethod.Name = "lblBndValMethod"
        Me.lblBndValMethod.Size = New System.Drawing.Size(94, 16)
        Me.lblBndValMethod.TabIndex = 86
        Me.lblBndValMethod.Text = "lblBndValMethod"
        Me.dtpEffectiveMaturity.EditValue = Nothing
        Me.dtpEffectiveMaturity.Location = New System.Drawing.Point(243, 262)
        Me.dtpEffectiveMaturity.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpEffectiveMaturity.Name = "dtpEffectiveMaturity"
        Me.dtpEffectiveMaturity.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
    End Sub

End Class
