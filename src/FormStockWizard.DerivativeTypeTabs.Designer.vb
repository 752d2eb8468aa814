Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim ConditionValidationRule175 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule176 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule171 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule172 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule173 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule174 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule169 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule170 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule165 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule166 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule167 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule168 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule163 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule164 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule177 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule178 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule179 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule180 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.lblFwdTo.Appearance.Options.UseTextOptions = True
        Me.lblFwdTo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblFwdTo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFwdTo.Location = New System.Drawing.Point(318, 47)
        Me.lblFwdTo.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFwdTo.Name = "lblFwdTo"
        Me.lblFwdTo.Size = New System.Drawing.Size(107, 33)
        Me.lblFwdTo.TabIndex = 43
        Me.lblFwdTo.Text = "lblFwdTo"
        '
        'CmbDerCFFixCurr
        '
        Me.CmbDerCFFixCurr.Location = New System.Drawing.Point(120, 87)
        Me.CmbDerCFFixCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerCFFixCurr.Name = "CmbDerCFFixCurr"
        Me.CmbDerCFFixCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerCFFixCurr.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerCFFixCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbDerCFFixCurr.Properties.DropDownRows = 8
        Me.CmbDerCFFixCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbDerCFFixCurr.Properties.HotTrackItems = False
        Me.CmbDerCFFixCurr.Properties.NullText = ""
        Me.CmbDerCFFixCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.CmbDerCFFixCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.CmbDerCFFixCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CmbDerCFFixCurr.Size = New System.Drawing.Size(146, 22)
        Me.CmbDerCFFixCurr.TabIndex = 5
        Me.CmbDerCFFixCurr.Tag = "CF"
        ConditionValidationRule175.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule175.ErrorText = "This value is not valid"
        Me.dvpDerCF.SetValidationRule(Me.CmbDerCFFixCurr, ConditionValidationRule175)
        '
        'lblFwdFrom
        '
        Me.lblFwdFrom.Appearance.Options.UseTextOptions = True
        Me.lblFwdFrom.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblFwdFrom.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFwdFrom.Location = New System.Drawing.Point(120, 47)
        Me.lblFwdFrom.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFwdFrom.Name = "lblFwdFrom"
        Me.lblFwdFrom.Size = New System.Drawing.Size(107, 33)
        Me.lblFwdFrom.TabIndex = 42
        Me.lblFwdFrom.Text = "lblFwdFrom"
        '
        'lblDerCurFwd
        '
        Me.lblDerCurFwd.Appearance.Options.UseTextOptions = True
        Me.lblDerCurFwd.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblDerCurFwd.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDerCurFwd.Location = New System.Drawing.Point(6, 82)
        Me.lblDerCurFwd.Margin = New System.Windows.Forms.Padding(4)
        Me.lblDerCurFwd.Name = "lblDerCurFwd"
        Me.lblDerCurFwd.Size = New System.Drawing.Size(107, 33)
        Me.lblDerCurFwd.TabIndex = 40
        Me.lblDerCurFwd.Text = "lblDerCurFwd"
        '
        'TPDFA
        '
        Me.TPDFA.Controls.Add(Me.GrpDF)
        Me.TPDFA.Margin = New System.Windows.Forms.Padding(4)
        Me.TPDFA.Name = "TPDFA"
        Me.TPDFA.Size = New System.Drawing.Size(672, 304)
        Me.TPDFA.Text = "TPDFA"
        '
        'GrpDF
        '
        Me.GrpDF.Controls.Add(Me.cmbDerMultipleContract)
        Me.GrpDF.Controls.Add(Me.dtpDerFAMaturityDate)
        Me.GrpDF.Controls.Add(Me.lblFutMaturityDate)
        Me.GrpDF.Controls.Add(Me.lblFutMaxContractLimit)
        Me.GrpDF.Controls.Add(Me.lblFutMultipleContract)
        Me.GrpDF.Controls.Add(Me.calcDerMaxContractLimit)
        Me.GrpDF.Controls.Add(Me.lblFutStrikePrice)
        Me.GrpDF.Controls.Add(Me.calDerSMDPaid)
        Me.GrpDF.Controls.Add(Me.calcDerFAStrikePrice)
        Me.GrpDF.Controls.Add(Me.lblFutSpotMthDepositPaid)
        Me.GrpDF.Controls.Add(Me.calDerBMDPaid)
        Me.GrpDF.Controls.Add(Me.lblFutBackMthDepositPaid)
        Me.GrpDF.Controls.Add(Me.lblFutClearingFee)
        Me.GrpDF.Controls.Add(Me.calDerClearingFee)
        Me.GrpDF.Controls.Add(Me.lblFutSpreadDeposit)
        Me.GrpDF.Controls.Add(Me.calDerSpreadDeposit)
        Me.GrpDF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDF.Location = New System.Drawing.Point(0, 0)
        Me.GrpDF.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpDF.Name = "GrpDF"
        Me.GrpDF.Size = New System.Drawing.Size(672, 304)
        Me.GrpDF.TabIndex = 0
        Me.GrpDF.Text = "GrpDF"
        '
        'cmbDerMultipleContract
        '
        Me.cmbDerMultipleContract.EditValue = "No"
        Me.cmbDerMultipleContract.Location = New System.Drawing.Point(178, 68)
        Me.cmbDerMultipleContract.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerMultipleContract.Name = "cmbDerMultipleContract"
        Me.cmbDerMultipleContract.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerMultipleContract.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerMultipleContract.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbDerMultipleContract.Properties.NullText = "N/A"
        Me.cmbDerMultipleContract.Size = New System.Drawing.Size(88, 22)
        Me.cmbDerMultipleContract.TabIndex = 8
        '
        'dvpDerOP
        '
        ConditionValidationRule176.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule176.ErrorText = "This value is not valid"
        Me.dvpDerOP.SetValidationRule(Me.cmbDerMultipleContract, ConditionValidationRule176)
        '
        'dtpDerFAMaturityDate
        '
        Me.dtpDerFAMaturityDate.EditValue = Nothing
        Me.dtpDerFAMaturityDate.Location = New System.Drawing.Point(178, 36)
        Me.dtpDerFAMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDerFAMaturityDate.Name = "dtpDerFAMaturityDate"
        Me.dtpDerFAMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDerFAMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDerFAMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDerFAMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDerFAMaturityDate.Size = New System.Drawing.Size(146, 22)
        Me.dtpDerFAMaturityDate.TabIndex = 7
        '
        'dvpDerFA
        '
        ConditionValidationRule171.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule171.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.dtpDerFAMaturityDate, ConditionValidationRule171)
        '
        'lblFutMaturityDate
        '
        Me.lblFutMaturityDate.Location = New System.Drawing.Point(13, 39)
        Me.lblFutMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFutMaturityDate.Name = "lblFutMaturityDate"
        Me.lblFutMaturityDate.Size = New System.Drawing.Size(103, 16)
        Me.lblFutMaturityDate.TabIndex = 38
        Me.lblFutMaturityDate.Text = "lblFutMaturityDate"
        '
        'lblFutMaxContractLimit
        '
        Me.lblFutMaxContractLimit.Location = New System.Drawing.Point(13, 103)
        Me.lblFutMaxContractLimit.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFutMaxContractLimit.Name = "lblFutMaxContractLimit"
        Me.lblFutMaxContractLimit.Size = New System.Drawing.Size(129, 16)
        Me.lblFutMaxContractLimit.TabIndex = 16
        Me.lblFutMaxContractLimit.Text = "lblFutMaxContractLimit"
        '
        'lblFutMultipleContract
        '
        Me.lblFutMultipleContract.Location = New System.Drawing.Point(13, 71)
        Me.lblFutMultipleContract.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFutMultipleContract.Name = "lblFutMultipleContract"
        Me.lblFutMultipleContract.Size = New System.Drawing.Size(123, 16)
        Me.lblFutMultipleContract.TabIndex = 11
        Me.lblFutMultipleContract.Text = "lblFutMultipleContract"
        '
        'calcDerMaxContractLimit
        '
        Me.calcDerMaxContractLimit.EditValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.calcDerMaxContractLimit.Location = New System.Drawing.Point(178, 100)
        Me.calcDerMaxContractLimit.Margin = New System.Windows.Forms.Padding(4)
        Me.calcDerMaxContractLimit.Name = "calcDerMaxContractLimit"
        Me.calcDerMaxContractLimit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.calcDerMaxContractLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcDerMaxContractLimit.Properties.Appearance.Options.UseBackColor = True
        Me.calcDerMaxContractLimit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcDerMaxContractLimit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calcDerMaxContractLimit.Properties.MaskSettings.Set("mask", "n0")
        Me.calcDerMaxContractLimit.Properties.NullText = "10000"
        Me.calcDerMaxContractLimit.Properties.NullValuePrompt = "Please enter valid value"
        Me.calcDerMaxContractLimit.Size = New System.Drawing.Size(130, 22)
        Me.calcDerMaxContractLimit.TabIndex = 9
        '
        'dvpDerFA
        '
        ConditionValidationRule172.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule172.ErrorText = "This value is not valid"
        ConditionValidationRule172.Value1 = 0
        Me.dvpDerFA.SetValidationRule(Me.calcDerMaxContractLimit, ConditionValidationRule172)
        '
        'lblFutStrikePrice
        '
        Me.lblFutStrikePrice.Location = New System.Drawing.Point(351, 39)
        Me.lblFutStrikePrice.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFutStrikePrice.Name = "lblFutStrikePrice"
        Me.lblFutStrikePrice.Size = New System.Drawing.Size(92, 16)
        Me.lblFutStrikePrice.TabIndex = 0
        Me.lblFutStrikePrice.Text = "lblFutStrikePrice"
        '
        'calDerSMDPaid
        '
        Me.calDerSMDPaid.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.calDerSMDPaid.Location = New System.Drawing.Point(178, 132)
        Me.calDerSMDPaid.Margin = New System.Windows.Forms.Padding(4)
        Me.calDerSMDPaid.Name = "calDerSMDPaid"
        Me.calDerSMDPaid.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.calDerSMDPaid.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calDerSMDPaid.Properties.Appearance.Options.UseBackColor = True
        Me.calDerSMDPaid.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calDerSMDPaid.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calDerSMDPaid.Properties.MaskSettings.Set("mask", "###,###,##0.00;(###,###,##0.00)")
        Me.calDerSMDPaid.Size = New System.Drawing.Size(130, 22)
        Me.calDerSMDPaid.TabIndex = 10
        '
        'dvpDerFA
        '
        ConditionValidationRule173.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule173.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.calDerSMDPaid, ConditionValidationRule173)
        '
        'calcDerFAStrikePrice
        '
        Me.calcDerFAStrikePrice.Location = New System.Drawing.Point(458, 36)
        Me.calcDerFAStrikePrice.Margin = New System.Windows.Forms.Padding(4)
        Me.calcDerFAStrikePrice.Name = "calcDerFAStrikePrice"
        Me.calcDerFAStrikePrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calcDerFAStrikePrice.Properties.Appearance.Options.UseBackColor = True
        Me.calcDerFAStrikePrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calcDerFAStrikePrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calcDerFAStrikePrice.Properties.MaskSettings.Set("mask", "###,###,##0.0000;(###,###,##0.0000)")
        Me.calcDerFAStrikePrice.Size = New System.Drawing.Size(130, 22)
        Me.calcDerFAStrikePrice.TabIndex = 14
        '
        'dvpDerFA
        '
        ConditionValidationRule174.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule174.ErrorText = "This value is not valid"
        ConditionValidationRule174.Value1 = 0
        Me.dvpDerFA.SetValidationRule(Me.calcDerFAStrikePrice, ConditionValidationRule174)
        '
        'lblFutSpotMthDepositPaid
        '
        Me.lblFutSpotMthDepositPaid.Location = New System.Drawing.Point(13, 135)
        Me.lblFutSpotMthDepositPaid.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFutSpotMthDepositPaid.Name = "lblFutSpotMthDepositPaid"
        Me.lblFutSpotMthDepositPaid.Size = New System.Drawing.Size(144, 16)
        Me.lblFutSpotMthDepositPaid.TabIndex = 12
        Me.lblFutSpotMthDepositPaid.Text = "lblFutSpotMthDepositPaid"
        '
        'calDerBMDPaid
        '
        Me.calDerBMDPaid.Location = New System.Drawing.Point(178, 164)
        Me.calDerBMDPaid.Margin = New System.Windows.Forms.Padding(4)
        Me.calDerBMDPaid.Name = "calDerBMDPaid"
        Me.calDerBMDPaid.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.calDerBMDPaid.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calDerBMDPaid.Properties.Appearance.Options.UseBackColor = True
        Me.calDerBMDPaid.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calDerBMDPaid.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calDerBMDPaid.Properties.MaskSettings.Set("mask", "###,###,##0.00;(###,###,##0.00)")
        Me.calDerBMDPaid.Size = New System.Drawing.Size(130, 22)
        Me.calDerBMDPaid.TabIndex = 11
        '
        'dvpDerFA
        '
        ConditionValidationRule169.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule169.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.calDerBMDPaid, ConditionValidationRule169)
        '
        'lblFutBackMthDepositPaid
        '
        Me.lblFutBackMthDepositPaid.Location = New System.Drawing.Point(13, 167)
        Me.lblFutBackMthDepositPaid.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFutBackMthDepositPaid.Name = "lblFutBackMthDepositPaid"
        Me.lblFutBackMthDepositPaid.Size = New System.Drawing.Size(144, 16)
        Me.lblFutBackMthDepositPaid.TabIndex = 13
        Me.lblFutBackMthDepositPaid.Text = "lblFutBackMthDepositPaid"
        '
        'lblFutClearingFee
        '
        Me.lblFutClearingFee.Location = New System.Drawing.Point(13, 230)
        Me.lblFutClearingFee.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFutClearingFee.Name = "lblFutClearingFee"
        Me.lblFutClearingFee.Size = New System.Drawing.Size(99, 16)
        Me.lblFutClearingFee.TabIndex = 15
        Me.lblFutClearingFee.Text = "lblFutClearingFee"
        '
        'calDerClearingFee
        '
        Me.calDerClearingFee.Location = New System.Drawing.Point(178, 226)
        Me.calDerClearingFee.Margin = New System.Windows.Forms.Padding(4)
        Me.calDerClearingFee.Name = "calDerClearingFee"
        Me.calDerClearingFee.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calDerClearingFee.Properties.Appearance.Options.UseBackColor = True
        Me.calDerClearingFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calDerClearingFee.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calDerClearingFee.Properties.MaskSettings.Set("mask", "###,###,##0.00;(###,###,##0.00)")
        Me.calDerClearingFee.Size = New System.Drawing.Size(130, 22)
        Me.calDerClearingFee.TabIndex = 13
        '
        'dvpDerFA
        '
        ConditionValidationRule170.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule170.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.calDerClearingFee, ConditionValidationRule170)
        '
        'lblFutSpreadDeposit
        '
        Me.lblFutSpreadDeposit.Location = New System.Drawing.Point(13, 198)
        Me.lblFutSpreadDeposit.Margin = New System.Windows.Forms.Padding(4)
        Me.lblFutSpreadDeposit.Name = "lblFutSpreadDeposit"
        Me.lblFutSpreadDeposit.Size = New System.Drawing.Size(114, 16)
        Me.lblFutSpreadDeposit.TabIndex = 14
        Me.lblFutSpreadDeposit.Text = "lblFutSpreadDeposit"
        '
        'calDerSpreadDeposit
        '
        Me.calDerSpreadDeposit.Location = New System.Drawing.Point(178, 194)
        Me.calDerSpreadDeposit.Margin = New System.Windows.Forms.Padding(4)
        Me.calDerSpreadDeposit.Name = "calDerSpreadDeposit"
        Me.calDerSpreadDeposit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.calDerSpreadDeposit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.calDerSpreadDeposit.Properties.Appearance.Options.UseBackColor = True
        Me.calDerSpreadDeposit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.calDerSpreadDeposit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.calDerSpreadDeposit.Properties.MaskSettings.Set("mask", "###,###,##0.00;(###,###,##0.00)")
        Me.calDerSpreadDeposit.Size = New System.Drawing.Size(130, 22)
        Me.calDerSpreadDeposit.TabIndex = 12
        '
        'dvpDerFA
        '
        ConditionValidationRule165.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule165.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.calDerSpreadDeposit, ConditionValidationRule165)
        '
        'TPDOP
        '
        Me.TPDOP.Controls.Add(Me.GrpOption)
        Me.TPDOP.Margin = New System.Windows.Forms.Padding(4)
        Me.TPDOP.Name = "TPDOP"
        Me.TPDOP.Size = New System.Drawing.Size(672, 304)
        Me.TPDOP.Text = "TPDOP"
        '
        'GrpOption
        '
        Me.GrpOption.Controls.Add(Me.dtpDerOPMaturityDate)
        Me.GrpOption.Controls.Add(Me.lblOptMaturityDate)
        Me.GrpOption.Controls.Add(Me.lblOptStrikePrice)
        Me.GrpOption.Controls.Add(Me.CmbDerOptPC)
        Me.GrpOption.Controls.Add(Me.CalcDerOPStrikePrice)
        Me.GrpOption.Controls.Add(Me.lblOptPutCall)
        Me.GrpOption.Controls.Add(Me.CmbDerOptAE)
        Me.GrpOption.Controls.Add(Me.lblOptType)
        Me.GrpOption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpOption.Location = New System.Drawing.Point(0, 0)
        Me.GrpOption.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpOption.Name = "GrpOption"
        Me.GrpOption.Size = New System.Drawing.Size(672, 304)
        Me.GrpOption.TabIndex = 0
        Me.GrpOption.Text = "GrpOption"
        '
        'dtpDerOPMaturityDate
        '
        Me.dtpDerOPMaturityDate.EditValue = Nothing
        Me.dtpDerOPMaturityDate.Location = New System.Drawing.Point(184, 38)
        Me.dtpDerOPMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDerOPMaturityDate.Name = "dtpDerOPMaturityDate"
        Me.dtpDerOPMaturityDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDerOPMaturityDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDerOPMaturityDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDerOPMaturityDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpDerOPMaturityDate.Size = New System.Drawing.Size(146, 22)
        Me.dtpDerOPMaturityDate.TabIndex = 15
        '
        'dvpDerOP
        '
        ConditionValidationRule166.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule166.ErrorText = "This value is not valid"
        Me.dvpDerOP.SetValidationRule(Me.dtpDerOPMaturityDate, ConditionValidationRule166)
        '
        'lblOptMaturityDate
        '
        Me.lblOptMaturityDate.Location = New System.Drawing.Point(19, 42)
        Me.lblOptMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        Me.lblOptMaturityDate.Name = "lblOptMaturityDate"
        Me.lblOptMaturityDate.Size = New System.Drawing.Size(105, 16)
        Me.lblOptMaturityDate.TabIndex = 40
        Me.lblOptMaturityDate.Text = "lblOptMaturityDate"
        '
        'lblOptStrikePrice
        '
        Me.lblOptStrikePrice.Location = New System.Drawing.Point(19, 138)
        Me.lblOptStrikePrice.Margin = New System.Windows.Forms.Padding(4)
        Me.lblOptStrikePrice.Name = "lblOptStrikePrice"
        Me.lblOptStrikePrice.Size = New System.Drawing.Size(94, 16)
        Me.lblOptStrikePrice.TabIndex = 17
        Me.lblOptStrikePrice.Text = "lblOptStrikePrice"
        '
        'CmbDerOptPC
        '
        Me.CmbDerOptPC.EditValue = "N/A"
        Me.CmbDerOptPC.Location = New System.Drawing.Point(184, 70)
        Me.CmbDerOptPC.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerOptPC.Name = "CmbDerOptPC"
        Me.CmbDerOptPC.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.CmbDerOptPC.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerOptPC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CmbDerOptPC.Properties.NullText = "N/A"
        Me.CmbDerOptPC.Size = New System.Drawing.Size(88, 22)
        Me.CmbDerOptPC.TabIndex = 16
        '
        'dvpDerOP
        '
        ConditionValidationRule167.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule167.ErrorText = "This value is not valid"
        Me.dvpDerOP.SetValidationRule(Me.CmbDerOptPC, ConditionValidationRule167)
        '
        'CalcDerOPStrikePrice
        '
        Me.CalcDerOPStrikePrice.Location = New System.Drawing.Point(184, 134)
        Me.CalcDerOPStrikePrice.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcDerOPStrikePrice.Name = "CalcDerOPStrikePrice"
        Me.CalcDerOPStrikePrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcDerOPStrikePrice.Properties.Appearance.Options.UseBackColor = True
        Me.CalcDerOPStrikePrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcDerOPStrikePrice.Properties.NullText = "0"
        Me.CalcDerOPStrikePrice.Size = New System.Drawing.Size(175, 22)
        Me.CalcDerOPStrikePrice.TabIndex = 18
        '
        'dvpDerOP
        '
        ConditionValidationRule168.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule168.ErrorText = "This value is not valid"
        ConditionValidationRule168.Value1 = 0
        Me.dvpDerOP.SetValidationRule(Me.CalcDerOPStrikePrice, ConditionValidationRule168)
        '
        'lblOptPutCall
        '
        Me.lblOptPutCall.Location = New System.Drawing.Point(19, 79)
        Me.lblOptPutCall.Margin = New System.Windows.Forms.Padding(4)
        Me.lblOptPutCall.Name = "lblOptPutCall"
        Me.lblOptPutCall.Size = New System.Drawing.Size(72, 16)
        Me.lblOptPutCall.TabIndex = 0
        Me.lblOptPutCall.Text = "lblOptPutCall"
        '
        'CmbDerOptAE
        '
        Me.CmbDerOptAE.EditValue = "A"
        Me.CmbDerOptAE.Location = New System.Drawing.Point(184, 102)
        Me.CmbDerOptAE.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDerOptAE.Name = "CmbDerOptAE"
        Me.CmbDerOptAE.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbDerOptAE.Properties.Appearance.Options.UseBackColor = True
        Me.CmbDerOptAE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CmbDerOptAE.Properties.NullText = "A"
        Me.CmbDerOptAE.Size = New System.Drawing.Size(146, 22)
        Me.CmbDerOptAE.TabIndex = 17
        '
        'dvpDerOP
        '
        ConditionValidationRule163.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule163.ErrorText = "This value is not valid"
        Me.dvpDerOP.SetValidationRule(Me.CmbDerOptAE, ConditionValidationRule163)
        '
        'lblOptType
        '
        Me.lblOptType.Location = New System.Drawing.Point(19, 106)
        Me.lblOptType.Margin = New System.Windows.Forms.Padding(4)
        Me.lblOptType.Name = "lblOptType"
        Me.lblOptType.Size = New System.Drawing.Size(61, 16)
        Me.lblOptType.TabIndex = 1
        Me.lblOptType.Text = "lblOptType"
        '
        'TPDRS
        '
        Me.TPDRS.Controls.Add(Me.GrpRS)
        Me.TPDRS.Margin = New System.Windows.Forms.Padding(4)
        Me.TPDRS.Name = "TPDRS"
        Me.TPDRS.PageVisible = False
        Me.TPDRS.Size = New System.Drawing.Size(672, 304)
        Me.TPDRS.Text = "TPDRS"
        '
        'GrpRS
        '
        Me.GrpRS.Controls.Add(Me.cmbDerRSBasis)
        Me.GrpRS.Controls.Add(Me.lblIRSBasis)
        Me.GrpRS.Controls.Add(Me.cmbDerRSFloatCurr)
        Me.GrpRS.Controls.Add(Me.lblIRSFloatCurrency)
        Me.GrpRS.Controls.Add(Me.cmbDerRSFixCurr)
        Me.GrpRS.Controls.Add(Me.lblIRSFixCurrency)
        Me.GrpRS.Controls.Add(Me.lblIRSRateIndex)
        Me.GrpRS.Controls.Add(Me.RadioDerRSRateIndex)
        Me.GrpRS.Controls.Add(Me.CalcDerRSFrecuency)
        Me.GrpRS.Controls.Add(Me.lblIRSFrequency)
        Me.GrpRS.Controls.Add(Me.dtpDerRSLCD)
        Me.GrpRS.Controls.Add(Me.lblIRSLCDDate)
        Me.GrpRS.Controls.Add(Me.dtpDerRSNCD)
        Me.GrpRS.Controls.Add(Me.lblIRSNCDDate)
        Me.GrpRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpRS.FireScrollEventOnMouseWheel = True
        Me.GrpRS.Location = New System.Drawing.Point(0, 0)
        Me.GrpRS.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpRS.Name = "GrpRS"
        Me.GrpRS.Size = New System.Drawing.Size(672, 304)
        Me.GrpRS.TabIndex = 3
        Me.GrpRS.Text = "GrpRS"
        '
        'cmbDerRSBasis
        '
        Me.cmbDerRSBasis.EditValue = "No"
        Me.cmbDerRSBasis.Location = New System.Drawing.Point(181, 231)
        Me.cmbDerRSBasis.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerRSBasis.Name = "cmbDerRSBasis"
        Me.cmbDerRSBasis.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerRSBasis.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerRSBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.cmbDerRSBasis.Properties.NullText = "0"
        Me.cmbDerRSBasis.Size = New System.Drawing.Size(175, 22)
        Me.cmbDerRSBasis.TabIndex = 25
        '
        'dvpDerFA
        '
        ConditionValidationRule164.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule164.ErrorText = "This value is not valid"
        Me.dvpDerFA.SetValidationRule(Me.cmbDerRSBasis, ConditionValidationRule164)
        '
        'lblIRSBasis
        '
        Me.lblIRSBasis.Location = New System.Drawing.Point(15, 235)
        Me.lblIRSBasis.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSBasis.Name = "lblIRSBasis"
        Me.lblIRSBasis.Size = New System.Drawing.Size(62, 16)
        Me.lblIRSBasis.TabIndex = 46
        Me.lblIRSBasis.Text = "lblIRSBasis"
        '
        'cmbDerRSFloatCurr
        '
        Me.cmbDerRSFloatCurr.Location = New System.Drawing.Point(181, 199)
        Me.cmbDerRSFloatCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerRSFloatCurr.Name = "cmbDerRSFloatCurr"
        Me.cmbDerRSFloatCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerRSFloatCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerRSFloatCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDerRSFloatCurr.Properties.DropDownRows = 8
        Me.cmbDerRSFloatCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbDerRSFloatCurr.Properties.HotTrackItems = False
        Me.cmbDerRSFloatCurr.Properties.NullText = ""
        Me.cmbDerRSFloatCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbDerRSFloatCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbDerRSFloatCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDerRSFloatCurr.Size = New System.Drawing.Size(146, 22)
        Me.cmbDerRSFloatCurr.TabIndex = 24
        '
        'dvpDerRS
        '
        ConditionValidationRule177.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule177.ErrorText = "This value is not valid"
        Me.dvpDerRS.SetValidationRule(Me.cmbDerRSFloatCurr, ConditionValidationRule177)
        '
        'lblIRSFloatCurrency
        '
        Me.lblIRSFloatCurrency.Appearance.Options.UseTextOptions = True
        Me.lblIRSFloatCurrency.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblIRSFloatCurrency.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblIRSFloatCurrency.Location = New System.Drawing.Point(13, 194)
        Me.lblIRSFloatCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSFloatCurrency.Name = "lblIRSFloatCurrency"
        Me.lblIRSFloatCurrency.Size = New System.Drawing.Size(125, 33)
        Me.lblIRSFloatCurrency.TabIndex = 44
        Me.lblIRSFloatCurrency.Text = "lblIRSFloatCurrency"
        '
        'cmbDerRSFixCurr
        '
        Me.cmbDerRSFixCurr.Location = New System.Drawing.Point(181, 167)
        Me.cmbDerRSFixCurr.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbDerRSFixCurr.Name = "cmbDerRSFixCurr"
        Me.cmbDerRSFixCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbDerRSFixCurr.Properties.Appearance.Options.UseBackColor = True
        Me.cmbDerRSFixCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDerRSFixCurr.Properties.DropDownRows = 8
        Me.cmbDerRSFixCurr.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbDerRSFixCurr.Properties.HotTrackItems = False
        Me.cmbDerRSFixCurr.Properties.NullText = ""
        Me.cmbDerRSFixCurr.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbDerRSFixCurr.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.DoubleClick
        Me.cmbDerRSFixCurr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDerRSFixCurr.Size = New System.Drawing.Size(146, 22)
        Me.cmbDerRSFixCurr.TabIndex = 23
        '
        'dvpDerRS
        '
        ConditionValidationRule178.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule178.ErrorText = "This value is not valid"
        Me.dvpDerRS.SetValidationRule(Me.cmbDerRSFixCurr, ConditionValidationRule178)
        '
        'lblIRSFixCurrency
        '
        Me.lblIRSFixCurrency.Appearance.Options.UseTextOptions = True
        Me.lblIRSFixCurrency.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblIRSFixCurrency.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblIRSFixCurrency.Location = New System.Drawing.Point(13, 162)
        Me.lblIRSFixCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSFixCurrency.Name = "lblIRSFixCurrency"
        Me.lblIRSFixCurrency.Size = New System.Drawing.Size(107, 33)
        Me.lblIRSFixCurrency.TabIndex = 42
        Me.lblIRSFixCurrency.Text = "lblIRSFixCurrency"
        '
        'lblIRSRateIndex
        '
        Me.lblIRSRateIndex.Location = New System.Drawing.Point(13, 41)
        Me.lblIRSRateIndex.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSRateIndex.Name = "lblIRSRateIndex"
        Me.lblIRSRateIndex.Size = New System.Drawing.Size(91, 16)
        Me.lblIRSRateIndex.TabIndex = 39
        Me.lblIRSRateIndex.Text = "lblIRSRateIndex"
        '
        'RadioDerRSRateIndex
        '
        Me.RadioDerRSRateIndex.EditValue = "KLB"
        Me.RadioDerRSRateIndex.Location = New System.Drawing.Point(181, 28)
        Me.RadioDerRSRateIndex.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioDerRSRateIndex.Name = "RadioDerRSRateIndex"
        Me.RadioDerRSRateIndex.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("KLB", "KLIBOR"), New DevExpress.XtraEditors.Controls.RadioGroupItem("LIB", "LIBOR")})
        Me.RadioDerRSRateIndex.Size = New System.Drawing.Size(285, 36)
        Me.RadioDerRSRateIndex.TabIndex = 19
        '
        'dvpDerRS
        '
        ConditionValidationRule179.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule179.ErrorText = "This value is not valid"
        Me.dvpDerRS.SetValidationRule(Me.RadioDerRSRateIndex, ConditionValidationRule179)
        '
        'CalcDerRSFrecuency
        '
        Me.CalcDerRSFrecuency.Location = New System.Drawing.Point(181, 71)
        Me.CalcDerRSFrecuency.Margin = New System.Windows.Forms.Padding(4)
        Me.CalcDerRSFrecuency.Name = "CalcDerRSFrecuency"
        Me.CalcDerRSFrecuency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CalcDerRSFrecuency.Properties.Appearance.Options.UseBackColor = True
        Me.CalcDerRSFrecuency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CalcDerRSFrecuency.Properties.NullText = "0"
        Me.CalcDerRSFrecuency.Size = New System.Drawing.Size(77, 22)
        Me.CalcDerRSFrecuency.TabIndex = 20
        '
        'dvpDerRS
        '
        ConditionValidationRule180.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule180.ErrorText = "This value is not valid"
        ConditionValidationRule180.Value1 = 0
        Me.dvpDerRS.SetValidationRule(Me.CalcDerRSFrecuency, ConditionValidationRule180)
        '
        'lblIRSFrequency
        '
        Me.lblIRSFrequency.Location = New System.Drawing.Point(15, 75)
        Me.lblIRSFrequency.Margin = New System.Windows.Forms.Padding(4)
        Me.lblIRSFrequency.Name = "lblIRSFrequency"
        Me.lblIRSFrequency.Size = New System.Drawing.Size(92, 16)
        Me.lblIRSFrequency.TabIndex = 4
        Me.lblIRSFrequency.Text = "lblIRSFrequency"
        '
        'dtpDerRSLCD
        '
        Me.dtpDerRSLCD.EditValue = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.dtpDerRSLCD.Location = New System.Drawing.Point(181, 103)
        Me.dtpDerRSLCD.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDerRSLCD.Name = "dtpDerRSLCD"
        Me.dtpDerRSLCD.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpDerRSLCD.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDerRSLCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtpDerRSLCD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    End Sub

End Class
