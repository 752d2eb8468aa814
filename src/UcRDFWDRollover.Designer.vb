<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRDFWDRollover
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue6 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccOrderAmount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccOriFaceValue = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFVAdj = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSettleAmt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccUploaded = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSelect = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.chkValCode = New DevExpress.XtraEditors.CheckEdit()
        Me.btnRefreshVeto = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbCycle = New FendarenControls.FendarenLookUpEdit()
        Me.lblCycle = New DevExpress.XtraEditors.LabelControl()
        Me.btnUpdSettleAmt = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDLMaturity = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFundCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.grpFWDRollover = New DevExpress.XtraEditors.GroupControl()
        Me.gcFWDRoll = New DevExpress.XtraGrid.GridControl()
        Me.gvFWDRoll = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbFund = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFundName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFundCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbFWDContract = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccMasterID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCloseRefNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCurrencyPair = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccHedgeCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSettleCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCP = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccOriTradeDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccOriMaturityDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccOriRefPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFWDPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbOrder = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccTenor = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.dtpDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gccMaturityDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFixingDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccFwdRefPrice = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccVetoErr = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCurTrnID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccValCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccRefNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccVeto = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSettFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.chkAll = New DevExpress.XtraEditors.CheckEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.btnSaveOrder = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpFWDRoll = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.chkValCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFWDRollover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFWDRollover.SuspendLayout()
        CType(Me.gcFWDRoll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFWDRoll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpFWDRoll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccOrderAmount
        '
        Me.gccOrderAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.gccOrderAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccOrderAmount.Caption = "gccOrderAmount"
        Me.gccOrderAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOrderAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderAmount.FieldName = "OrderAmt"
        Me.gccOrderAmount.MinWidth = 31
        Me.gccOrderAmount.Name = "gccOrderAmount"
        Me.gccOrderAmount.Visible = True
        Me.gccOrderAmount.Width = 118
        '
        'gccOriFaceValue
        '
        Me.gccOriFaceValue.AppearanceHeader.Options.UseTextOptions = True
        Me.gccOriFaceValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccOriFaceValue.Caption = "gccOriFaceValue"
        Me.gccOriFaceValue.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOriFaceValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOriFaceValue.FieldName = "UnitFaceValue"
        Me.gccOriFaceValue.MinWidth = 31
        Me.gccOriFaceValue.Name = "gccOriFaceValue"
        Me.gccOriFaceValue.OptionsColumn.AllowEdit = False
        Me.gccOriFaceValue.OptionsColumn.ReadOnly = True
        Me.gccOriFaceValue.Visible = True
        Me.gccOriFaceValue.Width = 118
        '
        'gccFVAdj
        '
        Me.gccFVAdj.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFVAdj.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFVAdj.Caption = "gccFVAdj"
        Me.gccFVAdj.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccFVAdj.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccFVAdj.FieldName = "FVAdj"
        Me.gccFVAdj.MinWidth = 31
        Me.gccFVAdj.Name = "gccFVAdj"
        Me.gccFVAdj.Visible = True
        Me.gccFVAdj.Width = 118
        '
        'gccSettleAmt
        '
        Me.gccSettleAmt.AppearanceHeader.Options.UseTextOptions = True
        Me.gccSettleAmt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccSettleAmt.Caption = "gccSettleAmt"
        Me.gccSettleAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSettleAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSettleAmt.FieldName = "SCNetProceed"
        Me.gccSettleAmt.MinWidth = 31
        Me.gccSettleAmt.Name = "gccSettleAmt"
        Me.gccSettleAmt.Visible = True
        Me.gccSettleAmt.Width = 118
        '
        'gccUploaded
        '
        Me.gccUploaded.Caption = "gccUploaded"
        Me.gccUploaded.FieldName = "Uploaded"
        Me.gccUploaded.MinWidth = 31
        Me.gccUploaded.Name = "gccUploaded"
        Me.gccUploaded.OptionsColumn.AllowEdit = False
        Me.gccUploaded.OptionsColumn.ReadOnly = True
        Me.gccUploaded.Visible = True
        Me.gccUploaded.Width = 118
        '
        'gccSelect
        '
        Me.gccSelect.AppearanceHeader.Options.UseTextOptions = True
        Me.gccSelect.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccSelect.Caption = "gccSelect"
        Me.gccSelect.FieldName = "Select"
        Me.gccSelect.MinWidth = 31
        Me.gccSelect.Name = "gccSelect"
        Me.gccSelect.Visible = True
        Me.gccSelect.Width = 118
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.chkValCode)
        Me.grpFilter.Controls.Add(Me.btnRefreshVeto)
        Me.grpFilter.Controls.Add(Me.cmbCycle)
        Me.grpFilter.Controls.Add(Me.lblCycle)
        Me.grpFilter.Controls.Add(Me.btnUpdSettleAmt)
        Me.grpFilter.Controls.Add(Me.btnDLMaturity)
        Me.grpFilter.Controls.Add(Me.cmbFundCode)
        Me.grpFilter.Controls.Add(Me.lblFundCode)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpFilter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(1043, 123)
        Me.grpFilter.TabIndex = 1
        Me.grpFilter.Text = "grpFilter"
        '
        'chkValCode
        '
        Me.chkValCode.Location = New System.Drawing.Point(729, 95)
        Me.chkValCode.Name = "chkValCode"
        Me.chkValCode.Properties.Caption = "chkValCode"
        Me.chkValCode.Size = New System.Drawing.Size(309, 21)
        Me.chkValCode.TabIndex = 69
        '
        'btnRefreshVeto
        '
        Me.btnRefreshVeto.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnRefreshVeto.ImageOptions.Image = My.Resources.Resources.RollTransaction
        Me.btnRefreshVeto.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnRefreshVeto.Location = New System.Drawing.Point(609, 38)
        Me.btnRefreshVeto.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRefreshVeto.Name = "btnRefreshVeto"
        Me.btnRefreshVeto.Size = New System.Drawing.Size(101, 79)
        Me.btnRefreshVeto.TabIndex = 5
        Me.btnRefreshVeto.Text = "btnRefreshVeto"
        '
        'cmbCycle
        '
        Me.cmbCycle.Location = New System.Drawing.Point(141, 34)
        Me.cmbCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbCycle.Name = "cmbCycle"
        Me.cmbCycle.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbCycle.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem7.Text = "Fund Code"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipItem7)
        Me.cmbCycle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, SerializableAppearanceObject4, SerializableAppearanceObject5, SerializableAppearanceObject6, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbCycle.Properties.DropDownRows = 8
        Me.cmbCycle.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbCycle.Properties.HotTrackItems = False
        Me.cmbCycle.Properties.NullText = ""
        Me.cmbCycle.Properties.PopupWidth = 408
        Me.cmbCycle.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbCycle.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbCycle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCycle.Size = New System.Drawing.Size(175, 22)
        Me.cmbCycle.TabIndex = 1
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "This value is not valid"
        Me.dvpFWDRoll.SetValidationRule(Me.cmbCycle, ConditionValidationRule3)
        '
        'lblCycle
        '
        Me.lblCycle.Location = New System.Drawing.Point(27, 38)
        Me.lblCycle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblCycle.Name = "lblCycle"
        Me.lblCycle.Size = New System.Drawing.Size(43, 16)
        Me.lblCycle.TabIndex = 68
        Me.lblCycle.Text = "lblCycle"
        '
        'btnUpdSettleAmt
        '
        Me.btnUpdSettleAmt.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnUpdSettleAmt.ImageOptions.Image = My.Resources.Resources.CashProposeDeal
        Me.btnUpdSettleAmt.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnUpdSettleAmt.Location = New System.Drawing.Point(475, 38)
        Me.btnUpdSettleAmt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnUpdSettleAmt.Name = "btnUpdSettleAmt"
        Me.btnUpdSettleAmt.Size = New System.Drawing.Size(124, 79)
        Me.btnUpdSettleAmt.TabIndex = 4
        Me.btnUpdSettleAmt.Text = "btnUpdSettleAmt"
        '
        'btnDLMaturity
        '
        Me.btnDLMaturity.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnDLMaturity.ImageOptions.Image = My.Resources.Resources.CashSettlementMaturityAdjustment
        Me.btnDLMaturity.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnDLMaturity.Location = New System.Drawing.Point(344, 38)
        Me.btnDLMaturity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDLMaturity.Name = "btnDLMaturity"
        Me.btnDLMaturity.Size = New System.Drawing.Size(124, 79)
        Me.btnDLMaturity.TabIndex = 3
        Me.btnDLMaturity.Text = "btnDLMaturity"
        '
        'cmbFundCode
        '
        Me.cmbFundCode.Location = New System.Drawing.Point(141, 64)
        Me.cmbFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbFundCode.Name = "cmbFundCode"
        Me.cmbFundCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundCode.Properties.Appearance.Options.UseBackColor = True
        ToolTipTitleItem8.Text = "Fund Code"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Click to view Fund Code." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem8)
        Me.cmbFundCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, SerializableAppearanceObject8, SerializableAppearanceObject9, SerializableAppearanceObject10, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.cmbFundCode.Properties.DropDownRows = 8
        Me.cmbFundCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCode.Properties.HotTrackItems = False
        Me.cmbFundCode.Properties.NullText = ""
        Me.cmbFundCode.Properties.PopupWidth = 408
        Me.cmbFundCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbFundCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbFundCode.Size = New System.Drawing.Size(175, 22)
        Me.cmbFundCode.TabIndex = 2
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = "This value is not valid"
        Me.dvpFWDRoll.SetValidationRule(Me.cmbFundCode, ConditionValidationRule4)
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(27, 68)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(70, 16)
        Me.lblFundCode.TabIndex = 64
        Me.lblFundCode.Text = "lblFundCode"
        '
        'grpFWDRollover
        '
        Me.grpFWDRollover.Controls.Add(Me.gcFWDRoll)
        Me.grpFWDRollover.Controls.Add(Me.PanelControl1)
        Me.grpFWDRollover.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFWDRollover.Location = New System.Drawing.Point(0, 123)
        Me.grpFWDRollover.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpFWDRollover.Name = "grpFWDRollover"
        Me.grpFWDRollover.Size = New System.Drawing.Size(1043, 587)
        Me.grpFWDRollover.TabIndex = 6
        Me.grpFWDRollover.Text = "grpFWDRollover"
        '
        'gcFWDRoll
        '
        Me.gcFWDRoll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcFWDRoll.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFWDRoll.Location = New System.Drawing.Point(2, 28)
        Me.gcFWDRoll.MainView = Me.gvFWDRoll
        Me.gcFWDRoll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcFWDRoll.Name = "gcFWDRoll"
        Me.gcFWDRoll.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.dtpDate})
        Me.gcFWDRoll.Size = New System.Drawing.Size(1039, 473)
        Me.gcFWDRoll.TabIndex = 6
        Me.gcFWDRoll.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFWDRoll})
        '
        'gvFWDRoll
        '
        Me.gvFWDRoll.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbFund, Me.gbFWDContract, Me.gbOrder})
        Me.gvFWDRoll.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccFundCode, Me.gccFundName, Me.gccFundCurrency, Me.gccTradeDate, Me.gccHedgeCurrency, Me.gccCurrencyPair, Me.gccCP, Me.gccSelect, Me.gccRemarks, Me.gccStockCode, Me.gccOriRefPrice, Me.gccMasterID, Me.gccOriMaturityDate, Me.gccOriTradeDate, Me.gccOriFaceValue, Me.gccSettleCurrency, Me.gccVeto, Me.gccVetoErr, Me.gccUploaded, Me.gccCurTrnID, Me.gccFixingDate, Me.gccFWDPrice, Me.gccSettleAmt, Me.gccOrderAmount, Me.gccMaturityDate, Me.gccFwdRefPrice, Me.gccTenor, Me.gccFVAdj, Me.gccSettFlag, Me.gccValCode, Me.gccRefNo, Me.gccCloseRefNo})
        Me.gvFWDRoll.DetailHeight = 431
        GridFormatRule1.Column = Me.gccOrderAmount
        GridFormatRule1.ColumnApplyTo = Me.gccOrderAmount
        GridFormatRule1.Name = "Format1"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccOriFaceValue
        GridFormatRule2.ColumnApplyTo = Me.gccOriFaceValue
        GridFormatRule2.Name = "Format2"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccFVAdj
        GridFormatRule3.ColumnApplyTo = Me.gccFVAdj
        GridFormatRule3.Name = "Format3"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gccSettleAmt
        GridFormatRule4.ColumnApplyTo = Me.gccSettleAmt
        GridFormatRule4.Name = "Format4"
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue4.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.ApplyToRow = True
        GridFormatRule5.Column = Me.gccUploaded
        GridFormatRule5.ColumnApplyTo = Me.gccUploaded
        GridFormatRule5.Name = "Format5"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.LightGray
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = "T"
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.ApplyToRow = True
        GridFormatRule6.Column = Me.gccSelect
        GridFormatRule6.ColumnApplyTo = Me.gccSelect
        GridFormatRule6.Name = "Format0"
        FormatConditionRuleValue6.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue6.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = True
        GridFormatRule6.Rule = FormatConditionRuleValue6
        Me.gvFWDRoll.FormatRules.Add(GridFormatRule1)
        Me.gvFWDRoll.FormatRules.Add(GridFormatRule2)
        Me.gvFWDRoll.FormatRules.Add(GridFormatRule3)
        Me.gvFWDRoll.FormatRules.Add(GridFormatRule4)
        Me.gvFWDRoll.FormatRules.Add(GridFormatRule5)
        Me.gvFWDRoll.FormatRules.Add(GridFormatRule6)
        Me.gvFWDRoll.GridControl = Me.gcFWDRoll
        Me.gvFWDRoll.Name = "gvFWDRoll"
        Me.gvFWDRoll.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvFWDRoll.OptionsView.ColumnAutoWidth = False
        Me.gvFWDRoll.OptionsView.ShowGroupPanel = False
        '
        'gbFund
        '
        Me.gbFund.AppearanceHeader.Options.UseTextOptions = True
        Me.gbFund.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbFund.Caption = "gbFund"
        Me.gbFund.Columns.Add(Me.gccSelect)
        Me.gbFund.Columns.Add(Me.gccFundCode)
        Me.gbFund.Columns.Add(Me.gccFundName)
        Me.gbFund.Columns.Add(Me.gccFundCurrency)
        Me.gbFund.MinWidth = 16
        Me.gbFund.Name = "gbFund"
        Me.gbFund.OptionsBand.AllowMove = False
        Me.gbFund.VisibleIndex = 0
        Me.gbFund.Width = 354
        '
        'gccFundCode
        '
        Me.gccFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 31
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.OptionsColumn.ReadOnly = True
        Me.gccFundCode.Visible = True
        Me.gccFundCode.Width = 118
        '
        'gccFundName
        '
        Me.gccFundName.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFundName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFundName.Caption = "gccFundName"
        Me.gccFundName.FieldName = "FundName"
        Me.gccFundName.MinWidth = 31
        Me.gccFundName.Name = "gccFundName"
        Me.gccFundName.OptionsColumn.AllowEdit = False
        Me.gccFundName.OptionsColumn.ReadOnly = True
        Me.gccFundName.Visible = True
        Me.gccFundName.Width = 118
        '
        'gccFundCurrency
        '
        Me.gccFundCurrency.AppearanceCell.Options.UseTextOptions = True
        Me.gccFundCurrency.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFundCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFundCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFundCurrency.Caption = "gccFundCurrency"
        Me.gccFundCurrency.FieldName = "FundCurrency"
        Me.gccFundCurrency.MinWidth = 31
        Me.gccFundCurrency.Name = "gccFundCurrency"
        Me.gccFundCurrency.OptionsColumn.AllowEdit = False
        Me.gccFundCurrency.OptionsColumn.ReadOnly = True
        Me.gccFundCurrency.Width = 118
        '
        'gbFWDContract
        '
        Me.gbFWDContract.AppearanceHeader.Options.UseTextOptions = True
        Me.gbFWDContract.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbFWDContract.Caption = "gbFWDContract"
        Me.gbFWDContract.Columns.Add(Me.gccMasterID)
        Me.gbFWDContract.Columns.Add(Me.gccStockCode)
        Me.gbFWDContract.Columns.Add(Me.gccCloseRefNo)
        Me.gbFWDContract.Columns.Add(Me.gccCurrencyPair)
        Me.gbFWDContract.Columns.Add(Me.gccHedgeCurrency)
        Me.gbFWDContract.Columns.Add(Me.gccSettleCurrency)
        Me.gbFWDContract.Columns.Add(Me.gccCP)
        Me.gbFWDContract.Columns.Add(Me.gccOriTradeDate)
        Me.gbFWDContract.Columns.Add(Me.gccOriMaturityDate)
        Me.gbFWDContract.Columns.Add(Me.gccOriFaceValue)
        Me.gbFWDContract.Columns.Add(Me.gccOriRefPrice)
        Me.gbFWDContract.Columns.Add(Me.gccFWDPrice)
        Me.gbFWDContract.Columns.Add(Me.gccSettleAmt)
        Me.gbFWDContract.MinWidth = 16
        Me.gbFWDContract.Name = "gbFWDContract"
        Me.gbFWDContract.VisibleIndex = 1
        Me.gbFWDContract.Width = 1281
        '
        'gccMasterID
        '
        Me.gccMasterID.AppearanceHeader.Options.UseTextOptions = True
        Me.gccMasterID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.MinWidth = 31
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.OptionsColumn.AllowEdit = False
        Me.gccMasterID.OptionsColumn.ReadOnly = True
        Me.gccMasterID.Visible = True
        Me.gccMasterID.Width = 118
        '
        'gccStockCode
        '
        Me.gccStockCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccStockCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.MinWidth = 31
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.OptionsColumn.ReadOnly = True
        Me.gccStockCode.Width = 118
        '
        'gccCloseRefNo
        '
        Me.gccCloseRefNo.Caption = "gccCloseRefNo"
        Me.gccCloseRefNo.FieldName = "ContractNote"
        Me.gccCloseRefNo.MinWidth = 29
        Me.gccCloseRefNo.Name = "gccCloseRefNo"
        Me.gccCloseRefNo.OptionsColumn.AllowEdit = False
        Me.gccCloseRefNo.OptionsColumn.ReadOnly = True
        Me.gccCloseRefNo.Visible = True
        Me.gccCloseRefNo.Width = 101
        '
        'gccCurrencyPair
        '
        Me.gccCurrencyPair.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCurrencyPair.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCurrencyPair.Caption = "gccCurrencyPair"
        Me.gccCurrencyPair.FieldName = "qCurrencyPair"
        Me.gccCurrencyPair.MinWidth = 31
        Me.gccCurrencyPair.Name = "gccCurrencyPair"
        Me.gccCurrencyPair.OptionsColumn.AllowEdit = False
        Me.gccCurrencyPair.OptionsColumn.ReadOnly = True
        Me.gccCurrencyPair.Visible = True
        Me.gccCurrencyPair.Width = 118
        '
        'gccHedgeCurrency
        '
        Me.gccHedgeCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.gccHedgeCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccHedgeCurrency.Caption = "gccHedgeCurrency"
        Me.gccHedgeCurrency.FieldName = "HedgeCurrency"
        Me.gccHedgeCurrency.MinWidth = 31
        Me.gccHedgeCurrency.Name = "gccHedgeCurrency"
        Me.gccHedgeCurrency.OptionsColumn.AllowEdit = False
        Me.gccHedgeCurrency.OptionsColumn.ReadOnly = True
        Me.gccHedgeCurrency.Visible = True
        Me.gccHedgeCurrency.Width = 118
        '
        'gccSettleCurrency
        '
        Me.gccSettleCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.gccSettleCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccSettleCurrency.Caption = "gccSettleCurrency"
        Me.gccSettleCurrency.FieldName = "SettleCurrency"
        Me.gccSettleCurrency.MinWidth = 31
        Me.gccSettleCurrency.Name = "gccSettleCurrency"
        Me.gccSettleCurrency.OptionsColumn.AllowEdit = False
        Me.gccSettleCurrency.OptionsColumn.ReadOnly = True
        Me.gccSettleCurrency.Visible = True
        Me.gccSettleCurrency.Width = 118
        '
        'gccCP
        '
        Me.gccCP.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCP.Caption = "gccCP"
        Me.gccCP.FieldName = "qCPCode"
        Me.gccCP.MinWidth = 31
        Me.gccCP.Name = "gccCP"
        Me.gccCP.OptionsColumn.AllowEdit = False
        Me.gccCP.OptionsColumn.ReadOnly = True
        Me.gccCP.Visible = True
        Me.gccCP.Width = 118
        '
        'gccOriTradeDate
        '
        Me.gccOriTradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccOriTradeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccOriTradeDate.Caption = "gccOriTradeDate"
        Me.gccOriTradeDate.FieldName = "ExTradeDate"
        Me.gccOriTradeDate.MinWidth = 31
        Me.gccOriTradeDate.Name = "gccOriTradeDate"
        Me.gccOriTradeDate.OptionsColumn.AllowEdit = False
        Me.gccOriTradeDate.OptionsColumn.ReadOnly = True
        Me.gccOriTradeDate.Width = 118
        '
        'gccOriMaturityDate
        '
        Me.gccOriMaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccOriMaturityDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccOriMaturityDate.Caption = "gccOriMaturityDate"
        Me.gccOriMaturityDate.FieldName = "ExMaturityDate"
        Me.gccOriMaturityDate.MinWidth = 31
        Me.gccOriMaturityDate.Name = "gccOriMaturityDate"
        Me.gccOriMaturityDate.OptionsColumn.AllowEdit = False
        Me.gccOriMaturityDate.OptionsColumn.ReadOnly = True
        Me.gccOriMaturityDate.Visible = True
        Me.gccOriMaturityDate.Width = 118
        '
        'gccOriRefPrice
        '
        Me.gccOriRefPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gccOriRefPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccOriRefPrice.Caption = "gccOriRefPrice"
        Me.gccOriRefPrice.FieldName = "fTranRefPrice"
        Me.gccOriRefPrice.MinWidth = 31
        Me.gccOriRefPrice.Name = "gccOriRefPrice"
        Me.gccOriRefPrice.OptionsColumn.AllowEdit = False
        Me.gccOriRefPrice.OptionsColumn.ReadOnly = True
        Me.gccOriRefPrice.Visible = True
        Me.gccOriRefPrice.Width = 118
        '
        'gccFWDPrice
        '
        Me.gccFWDPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFWDPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFWDPrice.Caption = "gccFWDPrice"
        Me.gccFWDPrice.FieldName = "TranPrice"
        Me.gccFWDPrice.MinWidth = 31
        Me.gccFWDPrice.Name = "gccFWDPrice"
        Me.gccFWDPrice.Visible = True
        Me.gccFWDPrice.Width = 118
        '
        'gbOrder
        '
        Me.gbOrder.AppearanceHeader.Options.UseTextOptions = True
        Me.gbOrder.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbOrder.Caption = "gbOrder"
        Me.gbOrder.Columns.Add(Me.gccTenor)
        Me.gbOrder.Columns.Add(Me.gccTradeDate)
        Me.gbOrder.Columns.Add(Me.gccMaturityDate)
        Me.gbOrder.Columns.Add(Me.gccFixingDate)
        Me.gbOrder.Columns.Add(Me.gccFVAdj)
        Me.gbOrder.Columns.Add(Me.gccOrderAmount)
        Me.gbOrder.Columns.Add(Me.gccFwdRefPrice)
        Me.gbOrder.Columns.Add(Me.gccRemarks)
        Me.gbOrder.Columns.Add(Me.gccVetoErr)
        Me.gbOrder.Columns.Add(Me.gccCurTrnID)
        Me.gbOrder.Columns.Add(Me.gccValCode)
        Me.gbOrder.Columns.Add(Me.gccRefNo)
        Me.gbOrder.Columns.Add(Me.gccVeto)
        Me.gbOrder.MinWidth = 16
        Me.gbOrder.Name = "gbOrder"
        Me.gbOrder.OptionsBand.AllowMove = False
        Me.gbOrder.VisibleIndex = 2
        Me.gbOrder.Width = 1378
        '
        'gccTenor
        '
        Me.gccTenor.AppearanceHeader.Options.UseTextOptions = True
        Me.gccTenor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccTenor.Caption = "gccTenor"
        Me.gccTenor.FieldName = "RollTenor"
        Me.gccTenor.MinWidth = 31
        Me.gccTenor.Name = "gccTenor"
        Me.gccTenor.Visible = True
        Me.gccTenor.Width = 118
        '
        'gccTradeDate
        '
        Me.gccTradeDate.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gccTradeDate.AppearanceCell.Options.UseBackColor = True
        Me.gccTradeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccTradeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccTradeDate.Caption = "gccTradeDate"
        Me.gccTradeDate.ColumnEdit = Me.dtpDate
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.MinWidth = 31
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.Width = 118
        '
        'dtpDate
        '
        Me.dtpDate.AutoHeight = False
        Me.dtpDate.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Name = "dtpDate"
        '
        'gccMaturityDate
        '
        Me.gccMaturityDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccMaturityDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccMaturityDate.Caption = "gccMaturityDate"
        Me.gccMaturityDate.ColumnEdit = Me.dtpDate
        Me.gccMaturityDate.FieldName = "MaturityDate"
        Me.gccMaturityDate.MinWidth = 31
        Me.gccMaturityDate.Name = "gccMaturityDate"
        Me.gccMaturityDate.Visible = True
        Me.gccMaturityDate.Width = 118
        '
        'gccFixingDate
        '
        Me.gccFixingDate.Caption = "gccFixingDate"
        Me.gccFixingDate.ColumnEdit = Me.dtpDate
        Me.gccFixingDate.FieldName = "FixingDate"
        Me.gccFixingDate.MinWidth = 31
        Me.gccFixingDate.Name = "gccFixingDate"
        Me.gccFixingDate.Visible = True
        Me.gccFixingDate.Width = 118
        '
        'gccFwdRefPrice
        '
        Me.gccFwdRefPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.gccFwdRefPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccFwdRefPrice.Caption = "gccFwdRefPrice"
        Me.gccFwdRefPrice.FieldName = "FWDRefPrice"
        Me.gccFwdRefPrice.MinWidth = 31
        Me.gccFwdRefPrice.Name = "gccFwdRefPrice"
        Me.gccFwdRefPrice.Visible = True
        Me.gccFwdRefPrice.Width = 118
        '
        'gccRemarks
        '
        Me.gccRemarks.AppearanceHeader.Options.UseTextOptions = True
        Me.gccRemarks.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccRemarks.Caption = "gccRemarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.MinWidth = 31
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.Visible = True
        Me.gccRemarks.Width = 198
        '
        'gccVetoErr
        '
        Me.gccVetoErr.Caption = "gccVetoErr"
        Me.gccVetoErr.FieldName = "VetoErr"
        Me.gccVetoErr.MinWidth = 31
        Me.gccVetoErr.Name = "gccVetoErr"
        Me.gccVetoErr.OptionsColumn.AllowEdit = False
        Me.gccVetoErr.OptionsColumn.ReadOnly = True
        Me.gccVetoErr.Visible = True
        Me.gccVetoErr.Width = 118
        '
        'gccCurTrnID
        '
        Me.gccCurTrnID.Caption = "gccCurTrnID"
        Me.gccCurTrnID.FieldName = "qCurTrnID"
        Me.gccCurTrnID.MinWidth = 31
        Me.gccCurTrnID.Name = "gccCurTrnID"
        Me.gccCurTrnID.OptionsColumn.AllowEdit = False
        Me.gccCurTrnID.OptionsColumn.ReadOnly = True
        Me.gccCurTrnID.Visible = True
        Me.gccCurTrnID.Width = 118
        '
        'gccValCode
        '
        Me.gccValCode.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gccValCode.AppearanceCell.Options.UseBackColor = True
        Me.gccValCode.Caption = "gccValCode"
        Me.gccValCode.FieldName = "ValCode"
        Me.gccValCode.MinWidth = 34
        Me.gccValCode.Name = "gccValCode"
        Me.gccValCode.Visible = True
        Me.gccValCode.Width = 118
        '
        'gccRefNo
        '
        Me.gccRefNo.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gccRefNo.AppearanceCell.Options.UseBackColor = True
        Me.gccRefNo.Caption = "gccRefNo"
        Me.gccRefNo.FieldName = "ReferenceNo"
        Me.gccRefNo.MinWidth = 34
        Me.gccRefNo.Name = "gccRefNo"
        Me.gccRefNo.Visible = True
        Me.gccRefNo.Width = 118
        '
        'gccVeto
        '
        Me.gccVeto.AppearanceHeader.Options.UseTextOptions = True
        Me.gccVeto.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccVeto.Caption = "gccVeto"
        Me.gccVeto.FieldName = "Veto"
        Me.gccVeto.MinWidth = 31
        Me.gccVeto.Name = "gccVeto"
        Me.gccVeto.OptionsColumn.AllowEdit = False
        Me.gccVeto.OptionsColumn.ReadOnly = True
        Me.gccVeto.Width = 118
        '
        'gccSettFlag
        '
        Me.gccSettFlag.Caption = "gccSettFlag"
        Me.gccSettFlag.FieldName = "SettFlag"
        Me.gccSettFlag.MinWidth = 31
        Me.gccSettFlag.Name = "gccSettFlag"
        Me.gccSettFlag.Visible = True
        Me.gccSettFlag.Width = 118
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnClear)
        Me.PanelControl1.Controls.Add(Me.chkAll)
        Me.PanelControl1.Controls.Add(Me.lblRemarks)
        Me.PanelControl1.Controls.Add(Me.btnSaveOrder)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 501)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1039, 84)
        Me.PanelControl1.TabIndex = 7
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(835, 2)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(101, 80)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "btnClear"
        '
        'chkAll
        '
        Me.chkAll.Location = New System.Drawing.Point(24, 7)
        Me.chkAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Properties.Caption = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(175, 21)
        Me.chkAll.TabIndex = 2
        '
        'lblRemarks
        '
        Me.lblRemarks.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblRemarks.Appearance.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblRemarks.Appearance.Options.UseFont = True
        Me.lblRemarks.Appearance.Options.UseForeColor = True
        Me.lblRemarks.Location = New System.Drawing.Point(24, 38)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(78, 17)
        Me.lblRemarks.TabIndex = 9
        Me.lblRemarks.Text = "lblRemarks"
        '
        'btnSaveOrder
        '
        Me.btnSaveOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSaveOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveOrder.ImageOptions.Image = My.Resources.Resources.CashBankCharges
        Me.btnSaveOrder.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSaveOrder.Location = New System.Drawing.Point(936, 2)
        Me.btnSaveOrder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSaveOrder.Name = "btnSaveOrder"
        Me.btnSaveOrder.Size = New System.Drawing.Size(101, 80)
        Me.btnSaveOrder.TabIndex = 9
        Me.btnSaveOrder.Text = "btnSaveOrder"
        '
        'UcRDFWDRollover
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpFWDRollover)
        Me.Controls.Add(Me.grpFilter)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "UcRDFWDRollover"
        Me.Size = New System.Drawing.Size(1043, 710)
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.chkValCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCycle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFWDRollover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFWDRollover.ResumeLayout(False)
        CType(Me.gcFWDRoll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFWDRoll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpFWDRoll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpFWDRollover As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcFWDRoll As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFWDRoll As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSelect As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccFundName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccFundCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccHedgeCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccCurrencyPair As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dtpDate As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents gccMaturityDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccCP As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccOrderAmount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccFwdRefPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSaveOrder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDLMaturity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccRemarks As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccOriRefPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccTenor As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccOriMaturityDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccOriTradeDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccOriFaceValue As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccFVAdj As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSettleCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dvpFWDRoll As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents gccFWDPrice As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSettleAmt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnUpdSettleAmt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbCycle As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblCycle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccVeto As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccVetoErr As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents btnRefreshVeto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccCurTrnID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccUploaded As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccFixingDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSettFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccValCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccRefNo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents chkValCode As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbFund As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbFWDContract As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gccCloseRefNo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbOrder As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
