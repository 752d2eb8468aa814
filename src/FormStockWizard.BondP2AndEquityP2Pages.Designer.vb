Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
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
        dtpEffectiveMaturity.Properties.Appearance.Options.UseBackColor = True
        dtpEffectiveMaturity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        dtpEffectiveMaturity.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtpEffectiveMaturity.Size = New System.Drawing.Size(146, 22)
        dtpEffectiveMaturity.TabIndex = 8
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(dtpEffectiveMaturity, ConditionValidationRule1)
        lblBndEffectiveMaturity.Location = New System.Drawing.Point(52, 262)
        lblBndEffectiveMaturity.Margin = New System.Windows.Forms.Padding(4)
        lblBndEffectiveMaturity.Name = "lblBndEffectiveMaturity"
        lblBndEffectiveMaturity.Size = New System.Drawing.Size(128, 16)
        lblBndEffectiveMaturity.TabIndex = 71
        lblBndEffectiveMaturity.Text = "lblBndEffectiveMaturity"
        CmbBndStockCycle.Location = New System.Drawing.Point(243, 402)
        CmbBndStockCycle.Margin = New System.Windows.Forms.Padding(4)
        CmbBndStockCycle.Name = "CmbBndStockCycle"
        CmbBndStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndStockCycle.Properties.Appearance.Options.UseBackColor = True
        CmbBndStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton()})
        CmbBndStockCycle.Properties.DropDownRows = 8
        CmbBndStockCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        CmbBndStockCycle.Properties.HotTrackItems = False
        CmbBndStockCycle.Properties.NullText = ""
        CmbBndStockCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbBndStockCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbBndStockCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbBndStockCycle.Size = New System.Drawing.Size(146, 22)
        CmbBndStockCycle.TabIndex = 12
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(CmbBndStockCycle, ConditionValidationRule2)
        DtpBNDIssueDt.EditValue = Nothing
        DtpBNDIssueDt.Location = New System.Drawing.Point(648, 367)
        DtpBNDIssueDt.Margin = New System.Windows.Forms.Padding(4)
        DtpBNDIssueDt.Name = "DtpBNDIssueDt"
        DtpBNDIssueDt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        DtpBNDIssueDt.Properties.Appearance.Options.UseBackColor = True
        DtpBNDIssueDt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        DtpBNDIssueDt.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        DtpBNDIssueDt.Size = New System.Drawing.Size(152, 22)
        DtpBNDIssueDt.TabIndex = 22
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(DtpBNDIssueDt, ConditionValidationRule3)
        LblBNDIssueDt.Location = New System.Drawing.Point(493, 367)
        LblBNDIssueDt.Margin = New System.Windows.Forms.Padding(4)
        LblBNDIssueDt.Name = "LblBNDIssueDt"
        LblBNDIssueDt.Size = New System.Drawing.Size(81, 16)
        LblBNDIssueDt.TabIndex = 69
        LblBNDIssueDt.Text = "LblBNDIssueDt"
        CmbBndTrustee.Location = New System.Drawing.Point(648, 332)
        CmbBndTrustee.Margin = New System.Windows.Forms.Padding(4)
        CmbBndTrustee.Name = "CmbBndTrustee"
        CmbBndTrustee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndTrustee.Properties.Appearance.Options.UseBackColor = True
        CmbBndTrustee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        CmbBndTrustee.Properties.DropDownRows = 8
        CmbBndTrustee.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        CmbBndTrustee.Properties.HotTrackItems = False
        CmbBndTrustee.Properties.NullText = ""
        CmbBndTrustee.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbBndTrustee.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbBndTrustee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbBndTrustee.Size = New System.Drawing.Size(175, 22)
        CmbBndTrustee.TabIndex = 21
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(CmbBndTrustee, ConditionValidationRule4)
        CmbBndCustodian.Location = New System.Drawing.Point(648, 297)
        CmbBndCustodian.Margin = New System.Windows.Forms.Padding(4)
        CmbBndCustodian.Name = "CmbBndCustodian"
        CmbBndCustodian.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndCustodian.Properties.Appearance.Options.UseBackColor = True
        CmbBndCustodian.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        CmbBndCustodian.Properties.DropDownRows = 8
        CmbBndCustodian.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        CmbBndCustodian.Properties.HotTrackItems = False
        CmbBndCustodian.Properties.NullText = ""
        CmbBndCustodian.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbBndCustodian.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbBndCustodian.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbBndCustodian.Size = New System.Drawing.Size(175, 22)
        CmbBndCustodian.TabIndex = 20
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(CmbBndCustodian, ConditionValidationRule5)
        CmbBndBondType.Location = New System.Drawing.Point(648, 262)
        CmbBndBondType.Margin = New System.Windows.Forms.Padding(4)
        CmbBndBondType.Name = "CmbBndBondType"
        CmbBndBondType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndBondType.Properties.Appearance.Options.UseBackColor = True
        CmbBndBondType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        CmbBndBondType.Properties.DropDownRows = 8
        CmbBndBondType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.Value
        CmbBndBondType.Properties.HotTrackItems = False
        CmbBndBondType.Properties.NullText = ""
        CmbBndBondType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        CmbBndBondType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        CmbBndBondType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        CmbBndBondType.Size = New System.Drawing.Size(175, 22)
        CmbBndBondType.TabIndex = 19
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(CmbBndBondType, ConditionValidationRule6)
        CmbBndSecuredFlag.Location = New System.Drawing.Point(648, 226)
        CmbBndSecuredFlag.Margin = New System.Windows.Forms.Padding(4)
        CmbBndSecuredFlag.Name = "CmbBndSecuredFlag"
        CmbBndSecuredFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndSecuredFlag.Properties.Appearance.Options.UseBackColor = True
        CmbBndSecuredFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbBndSecuredFlag.Size = New System.Drawing.Size(146, 22)
        CmbBndSecuredFlag.TabIndex = 18
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(CmbBndSecuredFlag, ConditionValidationRule7)
        CmbBndForeignStock.Location = New System.Drawing.Point(648, 192)
        CmbBndForeignStock.Margin = New System.Windows.Forms.Padding(4)
        CmbBndForeignStock.Name = "CmbBndForeignStock"
        CmbBndForeignStock.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndForeignStock.Properties.Appearance.Options.UseBackColor = True
        CmbBndForeignStock.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbBndForeignStock.Size = New System.Drawing.Size(146, 22)
        CmbBndForeignStock.TabIndex = 17
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(CmbBndForeignStock, ConditionValidationRule8)
        CmbBndSpecVal.Location = New System.Drawing.Point(648, 158)
        CmbBndSpecVal.Margin = New System.Windows.Forms.Padding(4)
        CmbBndSpecVal.Name = "CmbBndSpecVal"
        CmbBndSpecVal.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndSpecVal.Properties.Appearance.Options.UseBackColor = True
        CmbBndSpecVal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbBndSpecVal.Size = New System.Drawing.Size(146, 22)
        CmbBndSpecVal.TabIndex = 16
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(CmbBndSpecVal, ConditionValidationRule9)
        CmbBndExcelBasis.Location = New System.Drawing.Point(648, 122)
        CmbBndExcelBasis.Margin = New System.Windows.Forms.Padding(4)
        CmbBndExcelBasis.Name = "CmbBndExcelBasis"
        CmbBndExcelBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndExcelBasis.Properties.Appearance.Options.UseBackColor = True
        CmbBndExcelBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbBndExcelBasis.Size = New System.Drawing.Size(146, 22)
        CmbBndExcelBasis.TabIndex = 15
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(CmbBndExcelBasis, ConditionValidationRule10)
        CmbBndHolidayBasis.Location = New System.Drawing.Point(648, 87)
        CmbBndHolidayBasis.Margin = New System.Windows.Forms.Padding(4)
        CmbBndHolidayBasis.Name = "CmbBndHolidayBasis"
        CmbBndHolidayBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        CmbBndHolidayBasis.Properties.Appearance.Options.UseBackColor = True
        CmbBndHolidayBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        CmbBndHolidayBasis.Properties.Items.AddRange(New Object() {"-1  -  NCD/LCD date - 1", "0  -  NCD/LCD date remains", "1  -  NCD/LCD date + 1"})
        CmbBndHolidayBasis.Size = New System.Drawing.Size(175, 22)
        CmbBndHolidayBasis.TabIndex = 14
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(CmbBndHolidayBasis, ConditionValidationRule11)
        dtBndCallableDate.EditValue = Nothing
        dtBndCallableDate.Location = New System.Drawing.Point(243, 226)
        dtBndCallableDate.Margin = New System.Windows.Forms.Padding(4)
        dtBndCallableDate.Name = "dtBndCallableDate"
        dtBndCallableDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        dtBndCallableDate.Properties.Appearance.Options.UseBackColor = True
        dtBndCallableDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        dtBndCallableDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtBndCallableDate.Size = New System.Drawing.Size(146, 22)
        dtBndCallableDate.TabIndex = 7
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(dtBndCallableDate, ConditionValidationRule12)
        dtBndMaturityDateNCD.EditValue = Nothing
        dtBndMaturityDateNCD.Location = New System.Drawing.Point(243, 367)
        dtBndMaturityDateNCD.Margin = New System.Windows.Forms.Padding(4)
        dtBndMaturityDateNCD.Name = "dtBndMaturityDateNCD"
        dtBndMaturityDateNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        dtBndMaturityDateNCD.Properties.Appearance.Options.UseBackColor = True
        dtBndMaturityDateNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        dtBndMaturityDateNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtBndMaturityDateNCD.Size = New System.Drawing.Size(170, 22)
        dtBndMaturityDateNCD.TabIndex = 11
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(dtBndMaturityDateNCD, ConditionValidationRule13)
        dtBndNCD.EditValue = Nothing
        dtBndNCD.Location = New System.Drawing.Point(243, 332)
        dtBndNCD.Margin = New System.Windows.Forms.Padding(4)
        dtBndNCD.Name = "dtBndNCD"
        dtBndNCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        dtBndNCD.Properties.Appearance.Options.UseBackColor = True
        dtBndNCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        dtBndNCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtBndNCD.Size = New System.Drawing.Size(146, 22)
        dtBndNCD.TabIndex = 10
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(dtBndNCD, ConditionValidationRule14)
        dtBndLCD.EditValue = Nothing
        dtBndLCD.Location = New System.Drawing.Point(243, 297)
        dtBndLCD.Margin = New System.Windows.Forms.Padding(4)
        dtBndLCD.Name = "dtBndLCD"
        dtBndLCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        dtBndLCD.Properties.Appearance.Options.UseBackColor = True
        dtBndLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        dtBndLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtBndLCD.Size = New System.Drawing.Size(146, 22)
        dtBndLCD.TabIndex = 9
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(dtBndLCD, ConditionValidationRule15)
        dtBndMaturityDate.EditValue = Nothing
        dtBndMaturityDate.Location = New System.Drawing.Point(243, 192)
        dtBndMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        dtBndMaturityDate.Name = "dtBndMaturityDate"
        dtBndMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        dtBndMaturityDate.Properties.Appearance.Options.UseBackColor = True
        dtBndMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        dtBndMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        dtBndMaturityDate.Size = New System.Drawing.Size(146, 22)
        dtBndMaturityDate.TabIndex = 6
        ConditionValidationRule16.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule16.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(dtBndMaturityDate, ConditionValidationRule16)
        txtBndCustodianAdd.Location = New System.Drawing.Point(243, 437)
        txtBndCustodianAdd.Margin = New System.Windows.Forms.Padding(4)
        txtBndCustodianAdd.Name = "txtBndCustodianAdd"
        txtBndCustodianAdd.Properties.Appearance.BackColor = System.Drawing.Color.White
        txtBndCustodianAdd.Properties.Appearance.Options.UseBackColor = True
        txtBndCustodianAdd.Size = New System.Drawing.Size(580, 46)
        txtBndCustodianAdd.TabIndex = 24
        lblBndCustAddress.Location = New System.Drawing.Point(52, 437)
        lblBndCustAddress.Margin = New System.Windows.Forms.Padding(4)
        lblBndCustAddress.Name = "lblBndCustAddress"
        lblBndCustAddress.Size = New System.Drawing.Size(105, 16)
        lblBndCustAddress.TabIndex = 56
        lblBndCustAddress.Text = "lblBndCustAddress"
        lblBndTrusteeArranger.Location = New System.Drawing.Point(493, 332)
        lblBndTrusteeArranger.Margin = New System.Windows.Forms.Padding(4)
        lblBndTrusteeArranger.Name = "lblBndTrusteeArranger"
        lblBndTrusteeArranger.Size = New System.Drawing.Size(129, 16)
        lblBndTrusteeArranger.TabIndex = 55
        lblBndTrusteeArranger.Text = "lblBndTrusteeArranger"
        lblBndCustodian.Location = New System.Drawing.Point(493, 297)
        lblBndCustodian.Margin = New System.Windows.Forms.Padding(4)
        lblBndCustodian.Name = "lblBndCustodian"
        lblBndCustodian.Size = New System.Drawing.Size(90, 16)
        lblBndCustodian.TabIndex = 53
        lblBndCustodian.Text = "lblBndCustodian"
        lblBndType.Location = New System.Drawing.Point(493, 262)
        lblBndType.Margin = New System.Windows.Forms.Padding(4)
        lblBndType.Name = "lblBndType"
        lblBndType.Size = New System.Drawing.Size(62, 16)
        lblBndType.TabIndex = 51
        lblBndType.Text = "lblBndType"
        lblBndSecuredFlag.Location = New System.Drawing.Point(493, 226)
        lblBndSecuredFlag.Margin = New System.Windows.Forms.Padding(4)
        lblBndSecuredFlag.Name = "lblBndSecuredFlag"
        lblBndSecuredFlag.Size = New System.Drawing.Size(105, 16)
        lblBndSecuredFlag.TabIndex = 49
        lblBndSecuredFlag.Text = "lblBndSecuredFlag"
        lblBndForeignStock.Location = New System.Drawing.Point(493, 192)
        lblBndForeignStock.Margin = New System.Windows.Forms.Padding(4)
        lblBndForeignStock.Name = "lblBndForeignStock"
        lblBndForeignStock.Size = New System.Drawing.Size(109, 16)
        lblBndForeignStock.TabIndex = 45
        lblBndForeignStock.Text = "lblBndForeignStock"
        lblBndCallableDate.Location = New System.Drawing.Point(52, 226)
        lblBndCallableDate.Margin = New System.Windows.Forms.Padding(4)
        lblBndCallableDate.Name = "lblBndCallableDate"
        lblBndCallableDate.Size = New System.Drawing.Size(105, 16)
        lblBndCallableDate.TabIndex = 43
        lblBndCallableDate.Text = "lblBndCallableDate"
        lblBndNCD.Location = New System.Drawing.Point(52, 332)
        lblBndNCD.Margin = New System.Windows.Forms.Padding(4)
        lblBndNCD.Name = "lblBndNCD"
        lblBndNCD.Size = New System.Drawing.Size(58, 16)
        lblBndNCD.TabIndex = 39
        lblBndNCD.Text = "lblBndNCD"
        lblBndNCDAdjustment.Location = New System.Drawing.Point(52, 158)
        lblBndNCDAdjustment.Margin = New System.Windows.Forms.Padding(4)
        lblBndNCDAdjustment.Name = "lblBndNCDAdjustment"
        lblBndNCDAdjustment.Size = New System.Drawing.Size(123, 16)
        lblBndNCDAdjustment.TabIndex = 37
        lblBndNCDAdjustment.Text = "lblBndNCDAdjustment"
        txtBndNCDAdjustment.Location = New System.Drawing.Point(243, 158)
        txtBndNCDAdjustment.Margin = New System.Windows.Forms.Padding(4)
        txtBndNCDAdjustment.Name = "txtBndNCDAdjustment"
        txtBndNCDAdjustment.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtBndNCDAdjustment.Properties.Appearance.Options.UseBackColor = True
        txtBndNCDAdjustment.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBndNCDAdjustment.Properties.MaskSettings.Set("isAutoComplete", CObj(False))
        txtBndNCDAdjustment.Properties.MaskSettings.Set("isOptimistic", CObj(False))
        txtBndNCDAdjustment.Size = New System.Drawing.Size(175, 22)
        txtBndNCDAdjustment.TabIndex = 5
        ConditionValidationRule17.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule17.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(txtBndNCDAdjustment, ConditionValidationRule17)
        lblBndCreditScore.Location = New System.Drawing.Point(493, 52)
        lblBndCreditScore.Margin = New System.Windows.Forms.Padding(4)
        lblBndCreditScore.Name = "lblBndCreditScore"
        lblBndCreditScore.Size = New System.Drawing.Size(101, 16)
        lblBndCreditScore.TabIndex = 35
        lblBndCreditScore.Text = "lblBndCreditScore"
        txtBndCreditScore.EditValue = ""
        txtBndCreditScore.Location = New System.Drawing.Point(648, 52)
        txtBndCreditScore.Margin = New System.Windows.Forms.Padding(4)
        txtBndCreditScore.Name = "txtBndCreditScore"
        txtBndCreditScore.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtBndCreditScore.Properties.Appearance.Options.UseBackColor = True
        txtBndCreditScore.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBndCreditScore.Size = New System.Drawing.Size(175, 22)
        txtBndCreditScore.TabIndex = 13
        ConditionValidationRule18.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule18.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(txtBndCreditScore, ConditionValidationRule18)
        lblBndHolidayBasis.Location = New System.Drawing.Point(493, 87)
        lblBndHolidayBasis.Margin = New System.Windows.Forms.Padding(4)
        lblBndHolidayBasis.Name = "lblBndHolidayBasis"
        lblBndHolidayBasis.Size = New System.Drawing.Size(104, 16)
        lblBndHolidayBasis.TabIndex = 33
        lblBndHolidayBasis.Text = "lblBndHolidayBasis"
        lblBndStockCycle.Location = New System.Drawing.Point(52, 402)
        lblBndStockCycle.Margin = New System.Windows.Forms.Padding(4)
        lblBndStockCycle.Name = "lblBndStockCycle"
        lblBndStockCycle.Size = New System.Drawing.Size(95, 16)
        lblBndStockCycle.TabIndex = 30
        lblBndStockCycle.Text = "lblBndStockCycle"
        lblBndSpecialVal.Location = New System.Drawing.Point(493, 158)
        lblBndSpecialVal.Margin = New System.Windows.Forms.Padding(4)
        lblBndSpecialVal.Name = "lblBndSpecialVal"
        lblBndSpecialVal.Size = New System.Drawing.Size(93, 16)
        lblBndSpecialVal.TabIndex = 23
        lblBndSpecialVal.Text = "lblBndSpecialVal"
        lblBndMatDateNCD.Location = New System.Drawing.Point(52, 367)
        lblBndMatDateNCD.Margin = New System.Windows.Forms.Padding(4)
        lblBndMatDateNCD.Name = "lblBndMatDateNCD"
        lblBndMatDateNCD.Size = New System.Drawing.Size(105, 16)
        lblBndMatDateNCD.TabIndex = 21
        lblBndMatDateNCD.Text = "lblBndMatDateNCD"
        lblBndLCD.Location = New System.Drawing.Point(52, 297)
        lblBndLCD.Margin = New System.Windows.Forms.Padding(4)
        lblBndLCD.Name = "lblBndLCD"
        lblBndLCD.Size = New System.Drawing.Size(56, 16)
        lblBndLCD.TabIndex = 67
        lblBndLCD.Text = "lblBndLCD"
        lblBndLCDAdjustment.Location = New System.Drawing.Point(52, 122)
        lblBndLCDAdjustment.Margin = New System.Windows.Forms.Padding(4)
        lblBndLCDAdjustment.Name = "lblBndLCDAdjustment"
        lblBndLCDAdjustment.Size = New System.Drawing.Size(121, 16)
        lblBndLCDAdjustment.TabIndex = 62
        lblBndLCDAdjustment.Text = "lblBndLCDAdjustment"
        txtBndLCDAdjustment.Location = New System.Drawing.Point(243, 122)
        txtBndLCDAdjustment.Margin = New System.Windows.Forms.Padding(4)
        txtBndLCDAdjustment.Name = "txtBndLCDAdjustment"
        txtBndLCDAdjustment.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtBndLCDAdjustment.Properties.Appearance.Options.UseBackColor = True
        txtBndLCDAdjustment.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBndLCDAdjustment.Size = New System.Drawing.Size(175, 22)
        txtBndLCDAdjustment.TabIndex = 4
        ConditionValidationRule19.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule19.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(txtBndLCDAdjustment, ConditionValidationRule19)
        lblBndExcelBasis.Location = New System.Drawing.Point(493, 122)
        lblBndExcelBasis.Margin = New System.Windows.Forms.Padding(4)
        lblBndExcelBasis.Name = "lblBndExcelBasis"
        lblBndExcelBasis.Size = New System.Drawing.Size(92, 16)
        lblBndExcelBasis.TabIndex = 66
        lblBndExcelBasis.Text = "lblBndExcelBasis"
        lblBndMaturityDate.Location = New System.Drawing.Point(52, 192)
        lblBndMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        lblBndMaturityDate.Name = "lblBndMaturityDate"
        lblBndMaturityDate.Size = New System.Drawing.Size(106, 16)
        lblBndMaturityDate.TabIndex = 65
        lblBndMaturityDate.Text = "lblBndMaturityDate"
        lblBndCoupon.Location = New System.Drawing.Point(52, 87)
        lblBndCoupon.Margin = New System.Windows.Forms.Padding(4)
        lblBndCoupon.Name = "lblBndCoupon"
        lblBndCoupon.Size = New System.Drawing.Size(77, 16)
        lblBndCoupon.TabIndex = 61
        lblBndCoupon.Text = "lblBndCoupon"
        txtBndCoupon.Location = New System.Drawing.Point(243, 87)
        txtBndCoupon.Margin = New System.Windows.Forms.Padding(4)
        txtBndCoupon.Name = "txtBndCoupon"
        txtBndCoupon.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtBndCoupon.Properties.Appearance.Options.UseBackColor = True
        txtBndCoupon.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBndCoupon.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBndCoupon.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBndCoupon.Properties.MaskSettings.Set("isAutoComplete", CObj(False))
        txtBndCoupon.Properties.MaskSettings.Set("isOptimistic", CObj(False))
        txtBndCoupon.Size = New System.Drawing.Size(175, 22)
        txtBndCoupon.TabIndex = 3
        ConditionValidationRule20.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule20.ErrorText = "This value is not valid"
        dvpBndP2.SetValidationRule(txtBndCoupon, ConditionValidationRule20)
        lblBndFrequency.Location = New System.Drawing.Point(52, 52)
        lblBndFrequency.Margin = New System.Windows.Forms.Padding(4)
        lblBndFrequency.Name = "lblBndFrequency"
        lblBndFrequency.Size = New System.Drawing.Size(93, 16)
        lblBndFrequency.TabIndex = 60
        lblBndFrequency.Text = "lblBndFrequency"
        txtBndFrequency.Location = New System.Drawing.Point(243, 52)
        txtBndFrequency.Margin = New System.Windows.Forms.Padding(4)
        txtBndFrequency.Name = "txtBndFrequency"
        txtBndFrequency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtBndFrequency.Properties.Appearance.Options.UseBackColor = True
        txtBndFrequency.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBndFrequency.Properties.MaskSettings.Set("isAutoComplete", CObj(False))
        txtBndFrequency.Properties.MaskSettings.Set("isOptimistic", CObj(False))
        txtBndFrequency.Size = New System.Drawing.Size(175, 22)
        txtBndFrequency.TabIndex = 2
        ConditionValidationRule21.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.GreaterOrEqual
        ConditionValidationRule21.ErrorText = "Value must greater than 0"
        ConditionValidationRule21.Value1 = "1"
        dvpBndP2.SetValidationRule(txtBndFrequency, ConditionValidationRule21)
        EquityP2.Controls.Add(gcEquityP2)
        EquityP2.DescriptionText = ""
        EquityP2.Margin = New System.Windows.Forms.Padding(4)
        EquityP2.Name = "EquityP2"
        EquityP2.Size = New System.Drawing.Size(925, 543)
        EquityP2.Text = "EquityP2Text"
        gcEquityP2.Controls.Add(cmbEqtValMethod)
        gcEquityP2.Controls.Add(lblEqtValMethod)
        gcEquityP2.Controls.Add(TxtEqtLotRoundingOverwrite)
        gcEquityP2.Controls.Add(lblLotRoundingOverwrite)
        gcEquityP2.Controls.Add(calEqtExePrice)
        gcEquityP2.Controls.Add(txtEqtCusAddDesc)
        gcEquityP2.Controls.Add(CmbEqtStockType)
        gcEquityP2.Controls.Add(CmbEqtStockExchange)
        gcEquityP2.Controls.Add(CmbEqtBoard)
        gcEquityP2.Controls.Add(dtEqtMaturityDate)
        gcEquityP2.Controls.Add(lblEqtMaturityDate)
        gcEquityP2.Controls.Add(lblEqtStockType)
        gcEquityP2.Controls.Add(CmbEqtForeignStock)
        gcEquityP2.Controls.Add(dtEqtExeDate)
        gcEquityP2.Controls.Add(CmbEqtUnitTrust)
        gcEquityP2.Controls.Add(lblEqtCustAddress)
        gcEquityP2.Controls.Add(lblEqtExerciseDate)
        gcEquityP2.Controls.Add(lblEqtParValue)
        gcEquityP2.Controls.Add(txtEqtParValue)
        gcEquityP2.Controls.Add(lblEqtExercisePrice)
        gcEquityP2.Controls.Add(lblEqtForeignStock)
        gcEquityP2.Controls.Add(lblEqtOtherCode2)
        gcEquityP2.Controls.Add(txtEqtOC2)
        gcEquityP2.Controls.Add(lblEqtOtherCode1)
        gcEquityP2.Controls.Add(txtEqtOC1)
        gcEquityP2.Controls.Add(lblEqtStockExchg)
        gcEquityP2.Controls.Add(lblEqtTransactionCall)
        gcEquityP2.Controls.Add(txtEqtTranCall)
        gcEquityP2.Controls.Add(lblEqtBoard)
        gcEquityP2.Controls.Add(lblEqtUnitTrust)
        gcEquityP2.Controls.Add(txtEqtPaidUpCap)
        gcEquityP2.Controls.Add(lblEqtPaidUpCapital)
        gcEquityP2.Dock = System.Windows.Forms.DockStyle.Fill
        gcEquityP2.Location = New System.Drawing.Point(0, 0)
        gcEquityP2.Margin = New System.Windows.Forms.Padding(4)
        gcEquityP2.Name = "gcEquityP2"
        gcEquityP2.Size = New System.Drawing.Size(925, 543)
    End Sub

End Class
