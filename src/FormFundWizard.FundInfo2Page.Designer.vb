Partial Class FormFundWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim ConditionValidationRule107 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule108 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions20 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject178 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject179 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject180 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject181 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule109 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule110 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule111 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule112 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule113 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule114 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule115 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule116 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule117 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule118 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule119 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule120 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule121 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule122 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule123 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule124 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule125 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule126 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule127 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule128 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule129 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule130 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.XtraScrollableControl1.Controls.Add(Me.LblIndexBenchMark)
        Me.XtraScrollableControl1.Controls.Add(Me.LblBndProcess)
        Me.XtraScrollableControl1.Controls.Add(Me.LblFundCycle)
        Me.XtraScrollableControl1.Controls.Add(Me.LblBndMonitorFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.LblNomineeFYEnd)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEqtMonitorFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.LblFYEnd)
        Me.XtraScrollableControl1.Controls.Add(Me.LblDEVSource)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbDEVSource)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbValuationMethod)
        Me.XtraScrollableControl1.Controls.Add(Me.LblExtBankAccNo)
        Me.XtraScrollableControl1.Controls.Add(Me.txtExternalBankAccNo)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbIslamicFund)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbStampDutyFlag)
        Me.XtraScrollableControl1.Controls.Add(Me.txtFundPaidUpCapital)
        Me.XtraScrollableControl1.Controls.Add(Me.dtFinanceYearStart)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbFXSource)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbEQTSource)
        Me.XtraScrollableControl1.Controls.Add(Me.CmbBNDSource)
        Me.XtraScrollableControl1.Controls.Add(Me.LblValuationMethod)
        Me.XtraScrollableControl1.Controls.Add(Me.LblIslamicFund)
        Me.XtraScrollableControl1.Controls.Add(Me.LblSDExempted)
        Me.XtraScrollableControl1.Controls.Add(Me.LblFundPayUpCap)
        Me.XtraScrollableControl1.Controls.Add(Me.LblFYStart)
        Me.XtraScrollableControl1.Controls.Add(Me.LblFXSource)
        Me.XtraScrollableControl1.Controls.Add(Me.LblEqtSource)
        Me.XtraScrollableControl1.Controls.Add(Me.LblBndSource)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(778, 519)
        Me.XtraScrollableControl1.TabIndex = 142
        '
        'cmbCPAccInt
        '
        Me.cmbCPAccInt.Location = New System.Drawing.Point(177, 690)
        Me.cmbCPAccInt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbCPAccInt.Name = "cmbCPAccInt"
        Me.cmbCPAccInt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCPAccInt.Properties.Appearance.Options.UseBackColor = True
        Me.cmbCPAccInt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.cmbCPAccInt.Properties.Items.AddRange(New Object() {"0 - Start accrual on T+1 day", "1 - Start accrual on T Day"})
        Me.cmbCPAccInt.Size = New System.Drawing.Size(175, 24)
        Me.cmbCPAccInt.TabIndex = 217
        ConditionValidationRule107.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule107.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.cmbCPAccInt, ConditionValidationRule107)
        '
        'lbl_CPAccInt
        '
        Me.lbl_CPAccInt.AutoSize = True
        Me.lbl_CPAccInt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_CPAccInt.Location = New System.Drawing.Point(14, 693)
        Me.lbl_CPAccInt.Name = "lbl_CPAccInt"
        Me.lbl_CPAccInt.Size = New System.Drawing.Size(45, 16)
        Me.lbl_CPAccInt.TabIndex = 218
        Me.lbl_CPAccInt.Text = "Label2"
        '
        'cmbBndAccInt
        '
        Me.cmbBndAccInt.Location = New System.Drawing.Point(548, 690)
        Me.cmbBndAccInt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbBndAccInt.Name = "cmbBndAccInt"
        Me.cmbBndAccInt.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbBndAccInt.Properties.Appearance.Options.UseBackColor = True
        Me.cmbBndAccInt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.cmbBndAccInt.Properties.Items.AddRange(New Object() {"0 - Start accrual on T+1 day", "1 - Start accrual on T Day"})
        Me.cmbBndAccInt.Size = New System.Drawing.Size(175, 24)
        Me.cmbBndAccInt.TabIndex = 215
        ConditionValidationRule108.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule108.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.cmbBndAccInt, ConditionValidationRule108)
        '
        'lbl_BndAccInt
        '
        Me.lbl_BndAccInt.AutoSize = True
        Me.lbl_BndAccInt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_BndAccInt.Location = New System.Drawing.Point(384, 693)
        Me.lbl_BndAccInt.Name = "lbl_BndAccInt"
        Me.lbl_BndAccInt.Size = New System.Drawing.Size(45, 16)
        Me.lbl_BndAccInt.TabIndex = 216
        Me.lbl_BndAccInt.Text = "Label1"
        '
        'CmbBaseFund
        '
        Me.CmbBaseFund.Enabled = False
        Me.CmbBaseFund.Location = New System.Drawing.Point(177, 463)
        Me.CmbBaseFund.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbBaseFund.Name = "CmbBaseFund"
        Me.CmbBaseFund.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBaseFund.Properties.Appearance.Options.UseBackColor = True
        EditorButtonImageOptions20.EnableTransparency = False
        Me.CmbBaseFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "...", -1, True, True, False, EditorButtonImageOptions20, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject178, SerializableAppearanceObject179, SerializableAppearanceObject180, SerializableAppearanceObject181, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CmbBaseFund.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 204, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 204, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Data", 204, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name1", "...", 23, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.CmbBaseFund.Properties.DropDownRows = 8
        Me.CmbBaseFund.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBaseFund.Properties.HotTrackItems = False
        Me.CmbBaseFund.Properties.NullText = ""
        Me.CmbBaseFund.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBaseFund.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBaseFund.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBaseFund.Size = New System.Drawing.Size(175, 24)
        ToolTipTitleItem13.Text = "Fund Code"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Please select the fund code"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.CmbBaseFund.SuperTip = SuperToolTip13
        Me.CmbBaseFund.TabIndex = 214
        '
        'LblBaseFund
        '
        Me.LblBaseFund.AutoSize = True
        Me.LblBaseFund.BackColor = System.Drawing.Color.Transparent
        Me.LblBaseFund.Location = New System.Drawing.Point(14, 470)
        Me.LblBaseFund.Name = "LblBaseFund"
        Me.LblBaseFund.Size = New System.Drawing.Size(79, 16)
        Me.LblBaseFund.TabIndex = 212
        Me.LblBaseFund.Text = "LblBaseFund"
        '
        'CmbWithdrawalFlag
        '
        Me.CmbWithdrawalFlag.Enabled = False
        Me.CmbWithdrawalFlag.Location = New System.Drawing.Point(548, 626)
        Me.CmbWithdrawalFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbWithdrawalFlag.Name = "CmbWithdrawalFlag"
        Me.CmbWithdrawalFlag.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.CmbWithdrawalFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbWithdrawalFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbWithdrawalFlag.Properties.Items.AddRange(New Object() {"0 - Normal", "1 - Full Withdrawal"})
        Me.CmbWithdrawalFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbWithdrawalFlag.TabIndex = 210
        ConditionValidationRule109.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule109.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbWithdrawalFlag, ConditionValidationRule109)
        '
        'LblWithdrawalFlag
        '
        Me.LblWithdrawalFlag.AutoSize = True
        Me.LblWithdrawalFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblWithdrawalFlag.Location = New System.Drawing.Point(384, 630)
        Me.LblWithdrawalFlag.Name = "LblWithdrawalFlag"
        Me.LblWithdrawalFlag.Size = New System.Drawing.Size(113, 16)
        Me.LblWithdrawalFlag.TabIndex = 211
        Me.LblWithdrawalFlag.Text = "LblWithdrawalFlag"
        '
        'TxtEmail2
        '
        Me.TxtEmail2.Location = New System.Drawing.Point(548, 658)
        Me.TxtEmail2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEmail2.Name = "TxtEmail2"
        Me.TxtEmail2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TxtEmail2.Properties.Appearance.Options.UseBackColor = True
        Me.TxtEmail2.Properties.MaxLength = 128
        Me.TxtEmail2.Size = New System.Drawing.Size(175, 24)
        Me.TxtEmail2.TabIndex = 199
        '
        'LabelEmail2
        '
        Me.LabelEmail2.AutoSize = True
        Me.LabelEmail2.Location = New System.Drawing.Point(384, 661)
        Me.LabelEmail2.Name = "LabelEmail2"
        Me.LabelEmail2.Size = New System.Drawing.Size(76, 16)
        Me.LabelEmail2.TabIndex = 209
        Me.LabelEmail2.Text = "LabelEmail2"
        '
        'CmbBndTranMethod
        '
        Me.CmbBndTranMethod.Location = New System.Drawing.Point(177, 657)
        Me.CmbBndTranMethod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbBndTranMethod.Name = "CmbBndTranMethod"
        Me.CmbBndTranMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbBndTranMethod.Properties.Appearance.Options.UseBackColor = True
        Me.CmbBndTranMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbBndTranMethod.Properties.DropDownRows = 8
        Me.CmbBndTranMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbBndTranMethod.Properties.HotTrackItems = False
        Me.CmbBndTranMethod.Properties.MaxLength = 20
        Me.CmbBndTranMethod.Properties.NullText = ""
        Me.CmbBndTranMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbBndTranMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbBndTranMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbBndTranMethod.Size = New System.Drawing.Size(175, 24)
        Me.CmbBndTranMethod.TabIndex = 194
        ConditionValidationRule110.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule110.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbBndTranMethod, ConditionValidationRule110)
        '
        'LblBndTranMethod
        '
        Me.LblBndTranMethod.AutoSize = True
        Me.LblBndTranMethod.BackColor = System.Drawing.Color.Transparent
        Me.LblBndTranMethod.Location = New System.Drawing.Point(14, 658)
        Me.LblBndTranMethod.Name = "LblBndTranMethod"
        Me.LblBndTranMethod.Size = New System.Drawing.Size(114, 16)
        Me.LblBndTranMethod.TabIndex = 208
        Me.LblBndTranMethod.Text = "LblBndTranMethod"
        '
        'cmbAmortMethod
        '
        Me.cmbAmortMethod.Location = New System.Drawing.Point(548, 497)
        Me.cmbAmortMethod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbAmortMethod.Name = "cmbAmortMethod"
        Me.cmbAmortMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAmortMethod.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAmortMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.cmbAmortMethod.Properties.Items.AddRange(New Object() {"0 - YTM", "1 - Straight Line (Obsolete)", "2 - Smooth YTM", "3 - Full Smooth YTM", "4 - XIRR"})
        Me.cmbAmortMethod.Size = New System.Drawing.Size(175, 24)
        Me.cmbAmortMethod.TabIndex = 195
        ConditionValidationRule111.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule111.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.cmbAmortMethod, ConditionValidationRule111)
        '
        'lblAmortMethod
        '
        Me.lblAmortMethod.AutoSize = True
        Me.lblAmortMethod.BackColor = System.Drawing.Color.Transparent
        Me.lblAmortMethod.Location = New System.Drawing.Point(384, 498)
        Me.lblAmortMethod.Name = "lblAmortMethod"
        Me.lblAmortMethod.Size = New System.Drawing.Size(98, 16)
        Me.lblAmortMethod.TabIndex = 207
        Me.lblAmortMethod.Text = "lblAmortMethod"
        '
        'CmbExchgGnL
        '
        Me.CmbExchgGnL.Location = New System.Drawing.Point(548, 593)
        Me.CmbExchgGnL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbExchgGnL.Name = "CmbExchgGnL"
        Me.CmbExchgGnL.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExchgGnL.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExchgGnL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbExchgGnL.Properties.Items.AddRange(New Object() {"0 - Include Exchange Gains and Losses", "1 - Exclude Exchange Gains and Losses"})
        Me.CmbExchgGnL.Size = New System.Drawing.Size(175, 24)
        Me.CmbExchgGnL.TabIndex = 198
        ConditionValidationRule112.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule112.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbExchgGnL, ConditionValidationRule112)
        '
        'LabelExchgGnL
        '
        Me.LabelExchgGnL.AutoSize = True
        Me.LabelExchgGnL.BackColor = System.Drawing.Color.Transparent
        Me.LabelExchgGnL.Location = New System.Drawing.Point(384, 594)
        Me.LabelExchgGnL.Name = "LabelExchgGnL"
        Me.LabelExchgGnL.Size = New System.Drawing.Size(92, 16)
        Me.LabelExchgGnL.TabIndex = 206
        Me.LabelExchgGnL.Text = "LabelExchgGnL"
        '
        'LblGSTExpFlag
        '
        Me.LblGSTExpFlag.AutoSize = True
        Me.LblGSTExpFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblGSTExpFlag.Location = New System.Drawing.Point(14, 562)
        Me.LblGSTExpFlag.Name = "LblGSTExpFlag"
        Me.LblGSTExpFlag.Size = New System.Drawing.Size(92, 16)
        Me.LblGSTExpFlag.TabIndex = 205
        Me.LblGSTExpFlag.Text = "LblGSTExpFlag"
        '
        'CmbGSTExpFlag
        '
        Me.CmbGSTExpFlag.Location = New System.Drawing.Point(177, 561)
        Me.CmbGSTExpFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbGSTExpFlag.Name = "CmbGSTExpFlag"
        Me.CmbGSTExpFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbGSTExpFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbGSTExpFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbGSTExpFlag.Properties.Items.AddRange(New Object() {"0", "1"})
        Me.CmbGSTExpFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbGSTExpFlag.TabIndex = 191
        ConditionValidationRule113.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule113.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbGSTExpFlag, ConditionValidationRule113)
        '
        'txtRiskFactor
        '
        Me.txtRiskFactor.Location = New System.Drawing.Point(548, 561)
        Me.txtRiskFactor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRiskFactor.Name = "txtRiskFactor"
        Me.txtRiskFactor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtRiskFactor.Properties.Appearance.Options.UseBackColor = True
        Me.txtRiskFactor.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtRiskFactor.Properties.MaxLength = 15
        Me.txtRiskFactor.Size = New System.Drawing.Size(175, 24)
        Me.txtRiskFactor.TabIndex = 197
        ConditionValidationRule114.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule114.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.txtRiskFactor, ConditionValidationRule114)
        '
        'lblRiskFactor
        '
        Me.lblRiskFactor.AutoSize = True
        Me.lblRiskFactor.BackColor = System.Drawing.Color.Transparent
        Me.lblRiskFactor.Location = New System.Drawing.Point(384, 565)
        Me.lblRiskFactor.Name = "lblRiskFactor"
        Me.lblRiskFactor.Size = New System.Drawing.Size(80, 16)
        Me.lblRiskFactor.TabIndex = 204
        Me.lblRiskFactor.Text = "lblRiskFactor"
        '
        'cmbSkipAmortAccre
        '
        Me.cmbSkipAmortAccre.Location = New System.Drawing.Point(548, 529)
        Me.cmbSkipAmortAccre.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSkipAmortAccre.Name = "cmbSkipAmortAccre"
        Me.cmbSkipAmortAccre.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbSkipAmortAccre.Properties.Appearance.Options.UseBackColor = True
        Me.cmbSkipAmortAccre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.cmbSkipAmortAccre.Properties.Items.AddRange(New Object() {"0 - Not Applicable", "1 - Saturday Valuation"})
        Me.cmbSkipAmortAccre.Size = New System.Drawing.Size(175, 24)
        Me.cmbSkipAmortAccre.TabIndex = 196
        ConditionValidationRule115.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule115.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.cmbSkipAmortAccre, ConditionValidationRule115)
        '
        'lblSkipAmortAccre
        '
        Me.lblSkipAmortAccre.AutoSize = True
        Me.lblSkipAmortAccre.BackColor = System.Drawing.Color.Transparent
        Me.lblSkipAmortAccre.Location = New System.Drawing.Point(384, 530)
        Me.lblSkipAmortAccre.Name = "lblSkipAmortAccre"
        Me.lblSkipAmortAccre.Size = New System.Drawing.Size(112, 16)
        Me.lblSkipAmortAccre.TabIndex = 203
        Me.lblSkipAmortAccre.Text = "lblSkipAmortAccre"
        '
        'LblMaxPriceFall
        '
        Me.LblMaxPriceFall.AutoSize = True
        Me.LblMaxPriceFall.BackColor = System.Drawing.Color.Transparent
        Me.LblMaxPriceFall.Location = New System.Drawing.Point(14, 629)
        Me.LblMaxPriceFall.Name = "LblMaxPriceFall"
        Me.LblMaxPriceFall.Size = New System.Drawing.Size(95, 16)
        Me.LblMaxPriceFall.TabIndex = 202
        Me.LblMaxPriceFall.Text = "LblMaxPriceFall"
        '
        'LblMaxPriceRise
        '
        Me.LblMaxPriceRise.AutoSize = True
        Me.LblMaxPriceRise.BackColor = System.Drawing.Color.Transparent
        Me.LblMaxPriceRise.Location = New System.Drawing.Point(14, 594)
        Me.LblMaxPriceRise.Name = "LblMaxPriceRise"
        Me.LblMaxPriceRise.Size = New System.Drawing.Size(99, 16)
        Me.LblMaxPriceRise.TabIndex = 201
        Me.LblMaxPriceRise.Text = "LblMaxPriceRise"
        '
        'txtMaxPriceFall
        '
        Me.txtMaxPriceFall.Location = New System.Drawing.Point(177, 625)
        Me.txtMaxPriceFall.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxPriceFall.Name = "txtMaxPriceFall"
        Me.txtMaxPriceFall.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtMaxPriceFall.Properties.Appearance.Options.UseBackColor = True
        Me.txtMaxPriceFall.Properties.MaxLength = 15
        Me.txtMaxPriceFall.Size = New System.Drawing.Size(175, 24)
        Me.txtMaxPriceFall.TabIndex = 193
        ConditionValidationRule116.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule116.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.txtMaxPriceFall, ConditionValidationRule116)
        '
        'txtMaxPriceRise
        '
        Me.txtMaxPriceRise.Location = New System.Drawing.Point(177, 593)
        Me.txtMaxPriceRise.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMaxPriceRise.Name = "txtMaxPriceRise"
        Me.txtMaxPriceRise.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtMaxPriceRise.Properties.Appearance.Options.UseBackColor = True
        Me.txtMaxPriceRise.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtMaxPriceRise.Properties.MaxLength = 15
        Me.txtMaxPriceRise.Size = New System.Drawing.Size(175, 24)
        Me.txtMaxPriceRise.TabIndex = 192
        ConditionValidationRule117.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule117.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.txtMaxPriceRise, ConditionValidationRule117)
        '
        'LblExpFlag
        '
        Me.LblExpFlag.AutoSize = True
        Me.LblExpFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblExpFlag.Location = New System.Drawing.Point(14, 530)
        Me.LblExpFlag.Name = "LblExpFlag"
        Me.LblExpFlag.Size = New System.Drawing.Size(68, 16)
        Me.LblExpFlag.TabIndex = 200
        Me.LblExpFlag.Text = "LblExpFlag"
        '
        'CmbExpFlag
        '
        Me.CmbExpFlag.Location = New System.Drawing.Point(177, 529)
        Me.CmbExpFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbExpFlag.Name = "CmbExpFlag"
        Me.CmbExpFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbExpFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbExpFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbExpFlag.Properties.Items.AddRange(New Object() {"0", "1"})
        Me.CmbExpFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbExpFlag.TabIndex = 190
        ConditionValidationRule118.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule118.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbExpFlag, ConditionValidationRule118)
        '
        'LblPricingCurrency
        '
        Me.LblPricingCurrency.AutoSize = True
        Me.LblPricingCurrency.BackColor = System.Drawing.Color.Transparent
        Me.LblPricingCurrency.Location = New System.Drawing.Point(14, 498)
        Me.LblPricingCurrency.Name = "LblPricingCurrency"
        Me.LblPricingCurrency.Size = New System.Drawing.Size(113, 16)
        Me.LblPricingCurrency.TabIndex = 189
        Me.LblPricingCurrency.Text = "LblPricingCurrency"
        '
        'CmbPricingCur
        '
        Me.CmbPricingCur.Location = New System.Drawing.Point(177, 497)
        Me.CmbPricingCur.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbPricingCur.Name = "CmbPricingCur"
        Me.CmbPricingCur.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbPricingCur.Properties.Appearance.Options.UseBackColor = True
        Me.CmbPricingCur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.CmbPricingCur.Properties.DropDownRows = 8
        Me.CmbPricingCur.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.CmbPricingCur.Properties.HotTrackItems = False
        Me.CmbPricingCur.Properties.NullText = ""
        Me.CmbPricingCur.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbPricingCur.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.CmbPricingCur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbPricingCur.Size = New System.Drawing.Size(175, 24)
        Me.CmbPricingCur.TabIndex = 174
        ConditionValidationRule119.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule119.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbPricingCur, ConditionValidationRule119)
        '
        'LblUPMultiClassType
        '
        Me.LblUPMultiClassType.AutoSize = True
        Me.LblUPMultiClassType.BackColor = System.Drawing.Color.Transparent
        Me.LblUPMultiClassType.Location = New System.Drawing.Point(14, 434)
        Me.LblUPMultiClassType.Name = "LblUPMultiClassType"
        Me.LblUPMultiClassType.Size = New System.Drawing.Size(124, 16)
        Me.LblUPMultiClassType.TabIndex = 188
        Me.LblUPMultiClassType.Text = "LblUPMultiClassType"
        '
        'cmbUPMultiClassType
        '
        Me.cmbUPMultiClassType.Location = New System.Drawing.Point(177, 433)
        Me.cmbUPMultiClassType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbUPMultiClassType.Name = "cmbUPMultiClassType"
        Me.cmbUPMultiClassType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbUPMultiClassType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbUPMultiClassType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.cmbUPMultiClassType.Properties.Items.AddRange(New Object() {"B", "M", "X", "3", "4", "5", "6"})
        Me.cmbUPMultiClassType.Size = New System.Drawing.Size(175, 24)
        Me.cmbUPMultiClassType.TabIndex = 173
        ConditionValidationRule120.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule120.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.cmbUPMultiClassType, ConditionValidationRule120)
        '
        'dtInitOfferPeriod
        '
        Me.dtInitOfferPeriod.EditValue = Nothing
        Me.dtInitOfferPeriod.Location = New System.Drawing.Point(548, 433)
        Me.dtInitOfferPeriod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtInitOfferPeriod.Name = "dtInitOfferPeriod"
        Me.dtInitOfferPeriod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtInitOfferPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.dtInitOfferPeriod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.dtInitOfferPeriod.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtInitOfferPeriod.Size = New System.Drawing.Size(175, 24)
        Me.dtInitOfferPeriod.TabIndex = 178
        ConditionValidationRule121.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule121.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.dtInitOfferPeriod, ConditionValidationRule121)
        '
        'LblInitialOfferPrice
        '
        Me.LblInitialOfferPrice.AutoSize = True
        Me.LblInitialOfferPrice.BackColor = System.Drawing.Color.Transparent
        Me.LblInitialOfferPrice.Location = New System.Drawing.Point(384, 469)
        Me.LblInitialOfferPrice.Name = "LblInitialOfferPrice"
        Me.LblInitialOfferPrice.Size = New System.Drawing.Size(112, 16)
        Me.LblInitialOfferPrice.TabIndex = 187
        Me.LblInitialOfferPrice.Text = "LblInitialOfferPrice"
        '
        'LblEndInitialOffer
        '
        Me.LblEndInitialOffer.AutoSize = True
        Me.LblEndInitialOffer.BackColor = System.Drawing.Color.Transparent
        Me.LblEndInitialOffer.Location = New System.Drawing.Point(384, 434)
        Me.LblEndInitialOffer.Name = "LblEndInitialOffer"
        Me.LblEndInitialOffer.Size = New System.Drawing.Size(105, 16)
        Me.LblEndInitialOffer.TabIndex = 186
        Me.LblEndInitialOffer.Text = "LblEndInitialOffer"
        '
        'txtInitOfferPrice
        '
        Me.txtInitOfferPrice.Location = New System.Drawing.Point(548, 465)
        Me.txtInitOfferPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtInitOfferPrice.Name = "txtInitOfferPrice"
        Me.txtInitOfferPrice.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtInitOfferPrice.Properties.Appearance.Options.UseBackColor = True
        Me.txtInitOfferPrice.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtInitOfferPrice.Properties.MaxLength = 32
        Me.txtInitOfferPrice.Size = New System.Drawing.Size(175, 24)
        Me.txtInitOfferPrice.TabIndex = 179
        ConditionValidationRule122.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule122.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.txtInitOfferPrice, ConditionValidationRule122)
        '
        'LblUPCapSettLeg
        '
        Me.LblUPCapSettLeg.AutoSize = True
        Me.LblUPCapSettLeg.BackColor = System.Drawing.Color.Transparent
        Me.LblUPCapSettLeg.Location = New System.Drawing.Point(384, 402)
        Me.LblUPCapSettLeg.Name = "LblUPCapSettLeg"
        Me.LblUPCapSettLeg.Size = New System.Drawing.Size(104, 16)
        Me.LblUPCapSettLeg.TabIndex = 185
        Me.LblUPCapSettLeg.Text = "LblUPCapSettLeg"
        '
        'txtUPCapSettLef
        '
        Me.txtUPCapSettLef.Location = New System.Drawing.Point(548, 401)
        Me.txtUPCapSettLef.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtUPCapSettLef.Name = "txtUPCapSettLef"
        Me.txtUPCapSettLef.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtUPCapSettLef.Properties.Appearance.Options.UseBackColor = True
        Me.txtUPCapSettLef.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtUPCapSettLef.Properties.MaxLength = 15
        Me.txtUPCapSettLef.Size = New System.Drawing.Size(175, 24)
        Me.txtUPCapSettLef.TabIndex = 177
        ConditionValidationRule123.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule123.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.txtUPCapSettLef, ConditionValidationRule123)
        '
        'txtBondInternalLimit
        '
        Me.txtBondInternalLimit.Location = New System.Drawing.Point(548, 369)
        Me.txtBondInternalLimit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBondInternalLimit.Name = "txtBondInternalLimit"
        Me.txtBondInternalLimit.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtBondInternalLimit.Properties.Appearance.Options.UseBackColor = True
        Me.txtBondInternalLimit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBondInternalLimit.Properties.MaxLength = 15
        Me.txtBondInternalLimit.Size = New System.Drawing.Size(175, 24)
        Me.txtBondInternalLimit.TabIndex = 176
        ConditionValidationRule124.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule124.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.txtBondInternalLimit, ConditionValidationRule124)
        '
        'LblBndIntLimit
        '
        Me.LblBndIntLimit.AutoSize = True
        Me.LblBndIntLimit.BackColor = System.Drawing.Color.Transparent
        Me.LblBndIntLimit.Location = New System.Drawing.Point(384, 370)
        Me.LblBndIntLimit.Name = "LblBndIntLimit"
        Me.LblBndIntLimit.Size = New System.Drawing.Size(87, 16)
        Me.LblBndIntLimit.TabIndex = 184
        Me.LblBndIntLimit.Text = "LblBndIntLimit"
        '
        'txtIndexBenchMark
        '
        Me.txtIndexBenchMark.Location = New System.Drawing.Point(548, 337)
        Me.txtIndexBenchMark.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtIndexBenchMark.Name = "txtIndexBenchMark"
        Me.txtIndexBenchMark.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtIndexBenchMark.Properties.Appearance.Options.UseBackColor = True
        Me.txtIndexBenchMark.Properties.MaxLength = 15
        Me.txtIndexBenchMark.Size = New System.Drawing.Size(175, 24)
        Me.txtIndexBenchMark.TabIndex = 175
        ConditionValidationRule125.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule125.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.txtIndexBenchMark, ConditionValidationRule125)
        '
        'CmbUTFlag
        '
        Me.CmbUTFlag.Location = New System.Drawing.Point(177, 401)
        Me.CmbUTFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbUTFlag.Name = "CmbUTFlag"
        Me.CmbUTFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbUTFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbUTFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbUTFlag.Properties.Items.AddRange(New Object() {"0 - SMF", "1 - UTF"})
        Me.CmbUTFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbUTFlag.TabIndex = 172
        ConditionValidationRule126.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule126.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbUTFlag, ConditionValidationRule126)
        '
        'CmbForeignFlag
        '
        Me.CmbForeignFlag.Location = New System.Drawing.Point(177, 369)
        Me.CmbForeignFlag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbForeignFlag.Name = "CmbForeignFlag"
        Me.CmbForeignFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbForeignFlag.Properties.Appearance.Options.UseBackColor = True
        Me.CmbForeignFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbForeignFlag.Properties.Items.AddRange(New Object() {"0 - Cannot Invest", "1 - Can Invest"})
        Me.CmbForeignFlag.Size = New System.Drawing.Size(175, 24)
        Me.CmbForeignFlag.TabIndex = 171
        ConditionValidationRule127.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule127.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbForeignFlag, ConditionValidationRule127)
        '
        'CmbSpecialValuation
        '
        Me.CmbSpecialValuation.Location = New System.Drawing.Point(177, 337)
        Me.CmbSpecialValuation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbSpecialValuation.Name = "CmbSpecialValuation"
        Me.CmbSpecialValuation.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.CmbSpecialValuation.Properties.Appearance.Options.UseBackColor = True
        Me.CmbSpecialValuation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.CmbSpecialValuation.Properties.Items.AddRange(New Object() {"0 - Not Applicable", "1 - Saturday Valuation", "2 - Special Valuation"})
        Me.CmbSpecialValuation.Size = New System.Drawing.Size(175, 24)
        Me.CmbSpecialValuation.TabIndex = 170
        ConditionValidationRule128.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule128.ErrorText = "This value is not valid"
        Me.dvpPageFundInfo_2.SetValidationRule(Me.CmbSpecialValuation, ConditionValidationRule128)
        '
        'LblIndexBenchMarkPerc
        '
        Me.LblIndexBenchMarkPerc.AutoSize = True
        Me.LblIndexBenchMarkPerc.BackColor = System.Drawing.Color.Transparent
        Me.LblIndexBenchMarkPerc.Location = New System.Drawing.Point(384, 338)
        Me.LblIndexBenchMarkPerc.Name = "LblIndexBenchMarkPerc"
        Me.LblIndexBenchMarkPerc.Size = New System.Drawing.Size(142, 16)
        Me.LblIndexBenchMarkPerc.TabIndex = 183
        Me.LblIndexBenchMarkPerc.Text = "LblIndexBenchMarkPerc"
        '
        'LblUTFlag
        '
        Me.LblUTFlag.AutoSize = True
        Me.LblUTFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblUTFlag.Location = New System.Drawing.Point(14, 402)
        Me.LblUTFlag.Name = "LblUTFlag"
        Me.LblUTFlag.Size = New System.Drawing.Size(64, 16)
        Me.LblUTFlag.TabIndex = 182
        Me.LblUTFlag.Text = "LblUTFlag"
        '
        'LblForeignFlag
        '
        Me.LblForeignFlag.AutoSize = True
        Me.LblForeignFlag.BackColor = System.Drawing.Color.Transparent
        Me.LblForeignFlag.Location = New System.Drawing.Point(14, 369)
        Me.LblForeignFlag.Name = "LblForeignFlag"
        Me.LblForeignFlag.Size = New System.Drawing.Size(91, 16)
        Me.LblForeignFlag.TabIndex = 181
        Me.LblForeignFlag.Text = "LblForeignFlag"
        '
        'LblSpecialValuation
        '
        Me.LblSpecialValuation.AutoSize = True
        Me.LblSpecialValuation.BackColor = System.Drawing.Color.Transparent
        Me.LblSpecialValuation.Location = New System.Drawing.Point(14, 338)
        Me.LblSpecialValuation.Name = "LblSpecialValuation"
        Me.LblSpecialValuation.Size = New System.Drawing.Size(118, 16)
        Me.LblSpecialValuation.TabIndex = 180
        Me.LblSpecialValuation.Text = "LblSpecialValuation"
        '
        'LblInactiveDate
        '
        Me.LblInactiveDate.AutoSize = True
        Me.LblInactiveDate.BackColor = System.Drawing.Color.Transparent
        Me.LblInactiveDate.Location = New System.Drawing.Point(14, 242)
        Me.LblInactiveDate.Name = "LblInactiveDate"
        Me.LblInactiveDate.Size = New System.Drawing.Size(94, 16)
        Me.LblInactiveDate.TabIndex = 169
        Me.LblInactiveDate.Text = "LblInactiveDate"
        '
        'dtInactiveDate
        '
        Me.dtInactiveDate.EditValue = Nothing
        Me.dtInactiveDate.Location = New System.Drawing.Point(177, 242)
        Me.dtInactiveDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtInactiveDate.Name = "dtInactiveDate"
    End Sub

End Class
