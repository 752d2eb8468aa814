Partial Class FormStockWizard
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart21()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStockWizard))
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
        lblUTFUpfrontInCost.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        lblUTFUpfrontInCost.Name = "lblUTFUpfrontInCost"
        lblUTFUpfrontInCost.Size = New System.Drawing.Size(114, 16)
        lblUTFUpfrontInCost.TabIndex = 88
        lblUTFUpfrontInCost.Text = "lblUTFUpfrontInCost"
        '
        'lblUTFClearBasis
        '
        lblUTFClearBasis.Location = New System.Drawing.Point(488, 123)
        lblUTFClearBasis.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        lblUTFClearBasis.Name = "lblUTFClearBasis"
        lblUTFClearBasis.Size = New System.Drawing.Size(95, 16)
        lblUTFClearBasis.TabIndex = 86
        lblUTFClearBasis.Text = "lblUTFClearBasis"
        '
        'lblUTFFXSource
        '
        lblUTFFXSource.Location = New System.Drawing.Point(52, 87)
        lblUTFFXSource.Margin = New System.Windows.Forms.Padding(4)
        lblUTFFXSource.Name = "lblUTFFXSource"
        lblUTFFXSource.Size = New System.Drawing.Size(91, 16)
        lblUTFFXSource.TabIndex = 71
        lblUTFFXSource.Text = "lblUTFFXSource"
        '
        'lblUTFEndofIOP
        '
        lblUTFEndofIOP.Location = New System.Drawing.Point(488, 87)
        lblUTFEndofIOP.Margin = New System.Windows.Forms.Padding(4)
        lblUTFEndofIOP.Name = "lblUTFEndofIOP"
        lblUTFEndofIOP.Size = New System.Drawing.Size(88, 16)
        lblUTFEndofIOP.TabIndex = 69
        lblUTFEndofIOP.Text = "lblUTFEndofIOP"
        '
        'cmbUTFClearBasis
        '
        cmbUTFClearBasis.Location = New System.Drawing.Point(659, 123)
        cmbUTFClearBasis.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFClearBasis.Name = "cmbUTFClearBasis"
        cmbUTFClearBasis.Properties.Appearance.BackColor = System.Drawing.Color.White
        cmbUTFClearBasis.Properties.Appearance.Options.UseBackColor = True
        cmbUTFClearBasis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbUTFClearBasis.Size = New System.Drawing.Size(146, 22)
        cmbUTFClearBasis.TabIndex = 23
        '
        'cmbUTFReInvWithCost
        '
        cmbUTFReInvWithCost.Location = New System.Drawing.Point(659, 194)
        cmbUTFReInvWithCost.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFReInvWithCost.Name = "cmbUTFReInvWithCost"
        cmbUTFReInvWithCost.Properties.Appearance.BackColor = System.Drawing.Color.White
        cmbUTFReInvWithCost.Properties.Appearance.Options.UseBackColor = True
        cmbUTFReInvWithCost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbUTFReInvWithCost.Size = New System.Drawing.Size(146, 22)
        cmbUTFReInvWithCost.TabIndex = 25
        '
        'cmbUTFTrailerFlag
        '
        cmbUTFTrailerFlag.Location = New System.Drawing.Point(243, 366)
        cmbUTFTrailerFlag.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFTrailerFlag.Name = "cmbUTFTrailerFlag"
        cmbUTFTrailerFlag.Properties.Appearance.BackColor = System.Drawing.Color.White
        cmbUTFTrailerFlag.Properties.Appearance.Options.UseBackColor = True
        cmbUTFTrailerFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbUTFTrailerFlag.Size = New System.Drawing.Size(152, 22)
        cmbUTFTrailerFlag.TabIndex = 17
        '
        'cmbUTFRedeemMethod
        '
        cmbUTFRedeemMethod.Location = New System.Drawing.Point(243, 331)
        cmbUTFRedeemMethod.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFRedeemMethod.Name = "cmbUTFRedeemMethod"
        cmbUTFRedeemMethod.Properties.Appearance.BackColor = System.Drawing.Color.White
        cmbUTFRedeemMethod.Properties.Appearance.Options.UseBackColor = True
        cmbUTFRedeemMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbUTFRedeemMethod.Size = New System.Drawing.Size(152, 22)
        cmbUTFRedeemMethod.TabIndex = 16
        '
        'cmbUTFSwitchFlag
        '
        cmbUTFSwitchFlag.Location = New System.Drawing.Point(243, 265)
        cmbUTFSwitchFlag.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFSwitchFlag.Name = "cmbUTFSwitchFlag"
        cmbUTFSwitchFlag.Properties.Appearance.BackColor = System.Drawing.Color.White
        cmbUTFSwitchFlag.Properties.Appearance.Options.UseBackColor = True
        cmbUTFSwitchFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbUTFSwitchFlag.Size = New System.Drawing.Size(152, 22)
        cmbUTFSwitchFlag.TabIndex = 14
        '
        'lblUTFEPFApproved
        '
        lblUTFEPFApproved.Location = New System.Drawing.Point(52, 233)
        lblUTFEPFApproved.Margin = New System.Windows.Forms.Padding(4)
        lblUTFEPFApproved.Name = "lblUTFEPFApproved"
        lblUTFEPFApproved.Size = New System.Drawing.Size(111, 16)
        lblUTFEPFApproved.TabIndex = 56
        lblUTFEPFApproved.Text = "lblUTFEPFApproved"
        '
        'lblUTFIniOfferPeriod
        '
        lblUTFIniOfferPeriod.Location = New System.Drawing.Point(488, 52)
        lblUTFIniOfferPeriod.Margin = New System.Windows.Forms.Padding(4)
        lblUTFIniOfferPeriod.Name = "lblUTFIniOfferPeriod"
        lblUTFIniOfferPeriod.Size = New System.Drawing.Size(115, 16)
        lblUTFIniOfferPeriod.TabIndex = 55
        lblUTFIniOfferPeriod.Text = "lblUTFIniOfferPeriod"
        '
        'lblUTFFinYearEnd
        '
        lblUTFFinYearEnd.Location = New System.Drawing.Point(52, 480)
        lblUTFFinYearEnd.Margin = New System.Windows.Forms.Padding(4)
        lblUTFFinYearEnd.Name = "lblUTFFinYearEnd"
        lblUTFFinYearEnd.Size = New System.Drawing.Size(100, 16)
        lblUTFFinYearEnd.TabIndex = 53
        lblUTFFinYearEnd.Text = "lblUTFFinYearEnd"
        '
        'lblUTFMaturityDate
        '
        lblUTFMaturityDate.Location = New System.Drawing.Point(52, 444)
        lblUTFMaturityDate.Margin = New System.Windows.Forms.Padding(4)
        lblUTFMaturityDate.Name = "lblUTFMaturityDate"
        lblUTFMaturityDate.Size = New System.Drawing.Size(108, 16)
        lblUTFMaturityDate.TabIndex = 51
        lblUTFMaturityDate.Text = "lblUTFMaturityDate"
        '
        'lblUTFStartDate
        '
        lblUTFStartDate.Location = New System.Drawing.Point(52, 409)
        lblUTFStartDate.Margin = New System.Windows.Forms.Padding(4)
        lblUTFStartDate.Name = "lblUTFStartDate"
        lblUTFStartDate.Size = New System.Drawing.Size(90, 16)
        lblUTFStartDate.TabIndex = 45
        lblUTFStartDate.Text = "lblUTFStartDate"
        '
        'lblUTFUpfrontCalMethod
        '
        lblUTFUpfrontCalMethod.Location = New System.Drawing.Point(52, 52)
        lblUTFUpfrontCalMethod.Margin = New System.Windows.Forms.Padding(4)
        lblUTFUpfrontCalMethod.Name = "lblUTFUpfrontCalMethod"
        lblUTFUpfrontCalMethod.Size = New System.Drawing.Size(138, 16)
        lblUTFUpfrontCalMethod.TabIndex = 43
        lblUTFUpfrontCalMethod.Text = "lblUTFUpfrontCalMethod"
        '
        'lblUTFSettLagR
        '
        lblUTFSettLagR.Location = New System.Drawing.Point(52, 124)
        lblUTFSettLagR.Margin = New System.Windows.Forms.Padding(4)
        lblUTFSettLagR.Name = "lblUTFSettLagR"
        lblUTFSettLagR.Size = New System.Drawing.Size(88, 16)
        lblUTFSettLagR.TabIndex = 39
        lblUTFSettLagR.Text = "lblUTFSettLagR"
        '
        'lblUTFSwitchFlag
        '
        lblUTFSwitchFlag.Location = New System.Drawing.Point(52, 268)
        lblUTFSwitchFlag.Margin = New System.Windows.Forms.Padding(4)
        lblUTFSwitchFlag.Name = "lblUTFSwitchFlag"
        lblUTFSwitchFlag.Size = New System.Drawing.Size(98, 16)
        lblUTFSwitchFlag.TabIndex = 35
        lblUTFSwitchFlag.Text = "lblUTFSwitchFlag"
        '
        'lblUTFEPFSchemeFlag
        '
        lblUTFEPFSchemeFlag.Location = New System.Drawing.Point(488, 368)
        lblUTFEPFSchemeFlag.Margin = New System.Windows.Forms.Padding(4)
        lblUTFEPFSchemeFlag.Name = "lblUTFEPFSchemeFlag"
        lblUTFEPFSchemeFlag.Size = New System.Drawing.Size(127, 16)
        lblUTFEPFSchemeFlag.TabIndex = 30
        lblUTFEPFSchemeFlag.Text = "lblUTFEPFSchemeFlag"
        '
        'lblUTFTrailerFlag
        '
        lblUTFTrailerFlag.Location = New System.Drawing.Point(52, 372)
        lblUTFTrailerFlag.Margin = New System.Windows.Forms.Padding(4)
        lblUTFTrailerFlag.Name = "lblUTFTrailerFlag"
        lblUTFTrailerFlag.Size = New System.Drawing.Size(98, 16)
        lblUTFTrailerFlag.TabIndex = 23
        lblUTFTrailerFlag.Text = "lblUTFTrailerFlag"
        '
        'lblUTFMaxSettLagR
        '
        lblUTFMaxSettLagR.Location = New System.Drawing.Point(52, 160)
        lblUTFMaxSettLagR.Margin = New System.Windows.Forms.Padding(4)
        lblUTFMaxSettLagR.Name = "lblUTFMaxSettLagR"
        lblUTFMaxSettLagR.Size = New System.Drawing.Size(111, 16)
        lblUTFMaxSettLagR.TabIndex = 21
        lblUTFMaxSettLagR.Text = "lblUTFMaxSettLagR"
        '
        'lblUTFRedeemMethod
        '
        lblUTFRedeemMethod.Location = New System.Drawing.Point(52, 336)
        lblUTFRedeemMethod.Margin = New System.Windows.Forms.Padding(4)
        lblUTFRedeemMethod.Name = "lblUTFRedeemMethod"
        lblUTFRedeemMethod.Size = New System.Drawing.Size(125, 16)
        lblUTFRedeemMethod.TabIndex = 66
        lblUTFRedeemMethod.Text = "lblUTFRedeemMethod"
        '
        'txtUTFFXSource
        '
        txtUTFFXSource.Location = New System.Drawing.Point(243, 87)
        txtUTFFXSource.Margin = New System.Windows.Forms.Padding(4)
        txtUTFFXSource.Name = "txtUTFFXSource"
        txtUTFFXSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFFXSource.Properties.Appearance.Options.UseBackColor = True
        txtUTFFXSource.Size = New System.Drawing.Size(152, 22)
        txtUTFFXSource.TabIndex = 99
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        dvpUTFP2.SetValidationRule(txtUTFFXSource, ConditionValidationRule1)
        '
        'UTFSec
        '
        UTFSec.Controls.Add(gcUTFSec)
        UTFSec.DescriptionText = ""
        UTFSec.Margin = New System.Windows.Forms.Padding(2)
        UTFSec.Name = "UTFSec"
        UTFSec.Size = New System.Drawing.Size(925, 543)
        UTFSec.Text = "UTFSec"
        '
        ' gcUTFSec
        ' 
        gcUTFSec.Controls.Add(cmbUTFCommAssetClass)
        gcUTFSec.Controls.Add(lblUTFCommAssetClass)
        gcUTFSec.Controls.Add(lblUTFNewCodeStatus)
        gcUTFSec.Controls.Add(txtUTFCode)
        gcUTFSec.Controls.Add(lblUTFCode)
        gcUTFSec.Controls.Add(cmbUTFValMethod)
        gcUTFSec.Controls.Add(cmbUTFIDSource)
        gcUTFSec.Controls.Add(cmbUTFRebatableFlag)
        gcUTFSec.Controls.Add(cmbUTFIslamicFlag)
        gcUTFSec.Controls.Add(cmbUTFListedFlag)
        gcUTFSec.Controls.Add(cmbUTFStockCycle)
        gcUTFSec.Controls.Add(cmbUTFAssetAccType)
        gcUTFSec.Controls.Add(cmbUTFIntSector)
        gcUTFSec.Controls.Add(cmbUTFKLSESector)
        gcUTFSec.Controls.Add(cmbUTFIssuerCode)
        gcUTFSec.Controls.Add(txtUTFIssuedSize)
        gcUTFSec.Controls.Add(cmbUTFCountryID)
        gcUTFSec.Controls.Add(cmbUTFStockCurr)
        gcUTFSec.Controls.Add(cmbUTFCompAssetClass)
        gcUTFSec.Controls.Add(txtUTFStockName)
        gcUTFSec.Controls.Add(cmbUTFAssetClass)
        gcUTFSec.Controls.Add(lblUTFRebatableFlag)
        gcUTFSec.Controls.Add(lblUTFIDSource)
        gcUTFSec.Controls.Add(lblUTFRebateFeeRate)
        gcUTFSec.Controls.Add(cmbUTFInactive)
        gcUTFSec.Controls.Add(txtUTFISINCode)
        gcUTFSec.Controls.Add(LabelControl10)
        gcUTFSec.Controls.Add(lblUTFIslamicFlag)
        gcUTFSec.Controls.Add(lblUTFListedFlag)
        gcUTFSec.Controls.Add(lblUTFLowCostMV)
        gcUTFSec.Controls.Add(lblUTFStockCycle)
        gcUTFSec.Controls.Add(lblUTFAssetClass)
        gcUTFSec.Controls.Add(lblUTFInactive)
        gcUTFSec.Controls.Add(lblUTFValMethod)
        gcUTFSec.Controls.Add(lblUTFCountryID)
        gcUTFSec.Controls.Add(lblUTFStockCurr)
        gcUTFSec.Controls.Add(lblUTFAssetAccType)
        gcUTFSec.Controls.Add(lblUTFIntSector)
        gcUTFSec.Controls.Add(lblUTFISINCode)
        gcUTFSec.Controls.Add(lblUTFCompAssetClass)
        gcUTFSec.Controls.Add(lblUTFIssuedSize)
        gcUTFSec.Controls.Add(lblUTFDescription)
        gcUTFSec.Controls.Add(lblUTFKLSESector)
        gcUTFSec.Controls.Add(lblUTFStockName)
        gcUTFSec.Controls.Add(lblUTFIssuerCode)
        gcUTFSec.Controls.Add(txtUTFDescription)
        gcUTFSec.Controls.Add(cmbUTFRebateFeeRate)
        gcUTFSec.Controls.Add(cmbUTFLowCostMV)
        gcUTFSec.Dock = System.Windows.Forms.DockStyle.Fill
        gcUTFSec.Location = New System.Drawing.Point(0, 0)
        gcUTFSec.Margin = New System.Windows.Forms.Padding(4)
        gcUTFSec.Name = "gcUTFSec"
        gcUTFSec.Size = New System.Drawing.Size(925, 543)
        gcUTFSec.TabIndex = 2
        gcUTFSec.Text = "gcUTFSec"
        '
        'cmbUTFCommAssetClass
        '
        cmbUTFCommAssetClass.Location = New System.Drawing.Point(243, 230)
        cmbUTFCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFCommAssetClass.Name = "cmbUTFCommAssetClass"
        cmbUTFCommAssetClass.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFCommAssetClass.Properties.Appearance.Options.UseBackColor = True
        cmbUTFCommAssetClass.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbUTFCommAssetClass.Properties.DropDownRows = 8
        cmbUTFCommAssetClass.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFCommAssetClass.Properties.HotTrackItems = False
        cmbUTFCommAssetClass.Properties.NullText = ""
        cmbUTFCommAssetClass.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        cmbUTFCommAssetClass.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFCommAssetClass.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFCommAssetClass.Size = New System.Drawing.Size(175, 22)
        cmbUTFCommAssetClass.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFCommAssetClass, ConditionValidationRule2)
        '
        'lblUTFCommAssetClass
        '
        lblUTFCommAssetClass.Location = New System.Drawing.Point(52, 233)
        lblUTFCommAssetClass.Margin = New System.Windows.Forms.Padding(4)
        lblUTFCommAssetClass.Name = "lblUTFCommAssetClass"
        lblUTFCommAssetClass.Size = New System.Drawing.Size(134, 16)
        lblUTFCommAssetClass.TabIndex = 141
        lblUTFCommAssetClass.Text = "lblUTFCommAssetClass"
        '
        'lblUTFNewCodeStatus
        '
        lblUTFNewCodeStatus.Appearance.ForeColor = System.Drawing.Color.Black
        lblUTFNewCodeStatus.Appearance.Image = CType(resources.GetObject("lblUTFNewCodeStatus.Appearance.Image"), System.Drawing.Image)
        lblUTFNewCodeStatus.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        lblUTFNewCodeStatus.Appearance.Options.UseForeColor = True
        lblUTFNewCodeStatus.Appearance.Options.UseImage = True
        lblUTFNewCodeStatus.Appearance.Options.UseImageAlign = True
        lblUTFNewCodeStatus.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        lblUTFNewCodeStatus.Location = New System.Drawing.Point(433, 62)
        lblUTFNewCodeStatus.Margin = New System.Windows.Forms.Padding(4)
        lblUTFNewCodeStatus.Name = "lblUTFNewCodeStatus"
        lblUTFNewCodeStatus.Size = New System.Drawing.Size(23, 16)
        lblUTFNewCodeStatus.TabIndex = 140
        lblUTFNewCodeStatus.Text = "-"
        lblUTFNewCodeStatus.Visible = False
        '
        'txtUTFCode
        '
        txtUTFCode.Location = New System.Drawing.Point(243, 59)
        txtUTFCode.Margin = New System.Windows.Forms.Padding(4)
        txtUTFCode.Name = "txtUTFCode"
        txtUTFCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFCode.Properties.Appearance.Options.UseBackColor = True
        txtUTFCode.Properties.MaxLength = 50
        txtUTFCode.Size = New System.Drawing.Size(175, 22)
        txtUTFCode.TabIndex = 0
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(txtUTFCode, ConditionValidationRule3)
        '
        'lblUTFCode
        '
        lblUTFCode.Location = New System.Drawing.Point(52, 65)
        lblUTFCode.Margin = New System.Windows.Forms.Padding(4)
        lblUTFCode.Name = "lblUTFCode"
        lblUTFCode.Size = New System.Drawing.Size(65, 16)
        lblUTFCode.TabIndex = 138
        lblUTFCode.Text = "lblUTFCode"
        '
        'cmbUTFValMethod
        '
        cmbUTFValMethod.Location = New System.Drawing.Point(243, 265)
        cmbUTFValMethod.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFValMethod.Name = "cmbUTFValMethod"
        cmbUTFValMethod.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFValMethod.Properties.Appearance.Options.UseBackColor = True
        cmbUTFValMethod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        cmbUTFValMethod.Properties.DropDownRows = 8
        cmbUTFValMethod.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFValMethod.Properties.HotTrackItems = False
        cmbUTFValMethod.Properties.NullText = ""
        cmbUTFValMethod.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        cmbUTFValMethod.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFValMethod.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFValMethod.Size = New System.Drawing.Size(175, 22)
        cmbUTFValMethod.TabIndex = 6
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFValMethod, ConditionValidationRule4)
        '
        'cmbUTFIDSource
        '
        cmbUTFIDSource.Location = New System.Drawing.Point(662, 370)
        cmbUTFIDSource.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFIDSource.Name = "cmbUTFIDSource"
        cmbUTFIDSource.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFIDSource.Properties.Appearance.Options.UseBackColor = True
        cmbUTFIDSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbUTFIDSource.Properties.DropDownRows = 8
        cmbUTFIDSource.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFIDSource.Properties.HotTrackItems = False
        cmbUTFIDSource.Properties.NullText = ""
        cmbUTFIDSource.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        cmbUTFIDSource.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFIDSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFIDSource.Size = New System.Drawing.Size(146, 22)
        cmbUTFIDSource.TabIndex = 20
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFIDSource, ConditionValidationRule5)
        '
        'cmbUTFRebatableFlag
        '
        cmbUTFRebatableFlag.Location = New System.Drawing.Point(662, 300)
        cmbUTFRebatableFlag.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFRebatableFlag.Name = "cmbUTFRebatableFlag"
        cmbUTFRebatableFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFRebatableFlag.Properties.Appearance.Options.UseBackColor = True
        cmbUTFRebatableFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbUTFRebatableFlag.Size = New System.Drawing.Size(146, 22)
        cmbUTFRebatableFlag.TabIndex = 18
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFRebatableFlag, ConditionValidationRule6)
        '
        'cmbUTFIslamicFlag
        '
        cmbUTFIslamicFlag.Location = New System.Drawing.Point(662, 265)
        cmbUTFIslamicFlag.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFIslamicFlag.Name = "cmbUTFIslamicFlag"
        cmbUTFIslamicFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFIslamicFlag.Properties.Appearance.Options.UseBackColor = True
        cmbUTFIslamicFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbUTFIslamicFlag.Size = New System.Drawing.Size(146, 22)
        cmbUTFIslamicFlag.TabIndex = 17
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFIslamicFlag, ConditionValidationRule7)
        '
        'cmbUTFListedFlag
        '
        cmbUTFListedFlag.Location = New System.Drawing.Point(662, 230)
        cmbUTFListedFlag.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFListedFlag.Name = "cmbUTFListedFlag"
        cmbUTFListedFlag.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFListedFlag.Properties.Appearance.Options.UseBackColor = True
        cmbUTFListedFlag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cmbUTFListedFlag.Size = New System.Drawing.Size(146, 22)
        cmbUTFListedFlag.TabIndex = 16
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFListedFlag, ConditionValidationRule8)
        '
        'cmbUTFStockCycle
        '
        cmbUTFStockCycle.Location = New System.Drawing.Point(662, 159)
        cmbUTFStockCycle.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFStockCycle.Name = "cmbUTFStockCycle"
        cmbUTFStockCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFStockCycle.Properties.Appearance.Options.UseBackColor = True
        cmbUTFStockCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        cmbUTFStockCycle.Properties.DropDownRows = 8
        cmbUTFStockCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFStockCycle.Properties.HotTrackItems = False
        cmbUTFStockCycle.Properties.NullText = ""
        cmbUTFStockCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        cmbUTFStockCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFStockCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFStockCycle.Size = New System.Drawing.Size(146, 22)
        cmbUTFStockCycle.TabIndex = 14
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFStockCycle, ConditionValidationRule9)
        '
        'cmbUTFAssetAccType
        '
        cmbUTFAssetAccType.Location = New System.Drawing.Point(243, 446)
        cmbUTFAssetAccType.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFAssetAccType.Name = "cmbUTFAssetAccType"
        cmbUTFAssetAccType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFAssetAccType.Properties.Appearance.Options.UseBackColor = True
        cmbUTFAssetAccType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        cmbUTFAssetAccType.Properties.DropDownRows = 8
        cmbUTFAssetAccType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFAssetAccType.Properties.HotTrackItems = False
        cmbUTFAssetAccType.Properties.NullText = ""
        cmbUTFAssetAccType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        cmbUTFAssetAccType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFAssetAccType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFAssetAccType.Size = New System.Drawing.Size(175, 22)
        cmbUTFAssetAccType.TabIndex = 11
        ConditionValidationRule10.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule10.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFAssetAccType, ConditionValidationRule10)
        '
        'cmbUTFIntSector
        '
        cmbUTFIntSector.Location = New System.Drawing.Point(243, 409)
        cmbUTFIntSector.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFIntSector.Name = "cmbUTFIntSector"
        cmbUTFIntSector.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFIntSector.Properties.Appearance.Options.UseBackColor = True
        cmbUTFIntSector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        cmbUTFIntSector.Properties.DropDownRows = 8
        cmbUTFIntSector.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFIntSector.Properties.HotTrackItems = False
        cmbUTFIntSector.Properties.NullText = ""
        cmbUTFIntSector.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        cmbUTFIntSector.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFIntSector.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFIntSector.Size = New System.Drawing.Size(175, 22)
        cmbUTFIntSector.TabIndex = 10
        ConditionValidationRule11.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule11.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFIntSector, ConditionValidationRule11)
        '
        'cmbUTFKLSESector
        '
        cmbUTFKLSESector.Location = New System.Drawing.Point(243, 373)
        cmbUTFKLSESector.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFKLSESector.Name = "cmbUTFKLSESector"
        cmbUTFKLSESector.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFKLSESector.Properties.Appearance.Options.UseBackColor = True
        cmbUTFKLSESector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        cmbUTFKLSESector.Properties.DropDownRows = 8
        cmbUTFKLSESector.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFKLSESector.Properties.HotTrackItems = False
        cmbUTFKLSESector.Properties.NullText = ""
        cmbUTFKLSESector.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        cmbUTFKLSESector.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFKLSESector.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFKLSESector.Size = New System.Drawing.Size(175, 22)
        cmbUTFKLSESector.TabIndex = 9
        ConditionValidationRule12.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule12.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFKLSESector, ConditionValidationRule12)
        '
        'cmbUTFIssuerCode
        '
        cmbUTFIssuerCode.Location = New System.Drawing.Point(243, 337)
        cmbUTFIssuerCode.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFIssuerCode.Name = "cmbUTFIssuerCode"
        cmbUTFIssuerCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFIssuerCode.Properties.Appearance.Options.UseBackColor = True
        cmbUTFIssuerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        cmbUTFIssuerCode.Properties.DropDownRows = 8
        cmbUTFIssuerCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFIssuerCode.Properties.HotTrackItems = False
        cmbUTFIssuerCode.Properties.NullText = ""
        cmbUTFIssuerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        cmbUTFIssuerCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFIssuerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFIssuerCode.Size = New System.Drawing.Size(175, 22)
        cmbUTFIssuerCode.TabIndex = 8
        ConditionValidationRule13.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule13.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFIssuerCode, ConditionValidationRule13)
        '
        'txtUTFIssuedSize
        '
        txtUTFIssuedSize.Location = New System.Drawing.Point(243, 300)
        txtUTFIssuedSize.Margin = New System.Windows.Forms.Padding(4)
        txtUTFIssuedSize.Name = "txtUTFIssuedSize"
        txtUTFIssuedSize.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        txtUTFIssuedSize.Properties.Appearance.Options.UseBackColor = True
        txtUTFIssuedSize.Size = New System.Drawing.Size(175, 22)
        txtUTFIssuedSize.TabIndex = 7
        ConditionValidationRule14.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule14.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(txtUTFIssuedSize, ConditionValidationRule14)
        '
        'cmbUTFCountryID
        '
        cmbUTFCountryID.Location = New System.Drawing.Point(243, 514)
        cmbUTFCountryID.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFCountryID.Name = "cmbUTFCountryID"
        cmbUTFCountryID.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFCountryID.Properties.Appearance.Options.UseBackColor = True
        cmbUTFCountryID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        cmbUTFCountryID.Properties.DropDownRows = 8
        cmbUTFCountryID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        cmbUTFCountryID.Properties.HotTrackItems = False
        cmbUTFCountryID.Properties.NullText = ""
        cmbUTFCountryID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoFilter
        cmbUTFCountryID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        cmbUTFCountryID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        cmbUTFCountryID.Size = New System.Drawing.Size(175, 22)
        cmbUTFCountryID.TabIndex = 13
        ConditionValidationRule15.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule15.ErrorText = "This value is not valid"
        dvpUTF.SetValidationRule(cmbUTFCountryID, ConditionValidationRule15)
        '
        'cmbUTFStockCurr
        '
        cmbUTFStockCurr.Location = New System.Drawing.Point(243, 479)
        cmbUTFStockCurr.Margin = New System.Windows.Forms.Padding(4)
        cmbUTFStockCurr.Name = "cmbUTFStockCurr"
        cmbUTFStockCurr.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        cmbUTFStockCurr.Properties.Appearance.Options.UseBackColor = True
        cmbUTFStockCurr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        cmbUTFStockCurr.Properties.DropDownRows = 8
    End Sub

End Class
