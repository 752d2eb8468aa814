<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCRPAccrualEngine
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCRPAccrualEngine))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccEOMMngFeePaidFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMTrusteeFeePaidFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMPerfFeePaidFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTaxAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccEOMTrusteeFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.lblFundCoID = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundCoID = New FendarenControls.FendarenLookUpEdit()
        Me.txtAdHocAmt = New DevExpress.XtraEditors.TextEdit()
        Me.cmbAdHocCurrency = New FendarenControls.FendarenLookUpEdit()
        Me.lblAdHocCurrency = New DevExpress.XtraEditors.LabelControl()
        Me.lblAdHocAmt = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAdHocDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblAdHocDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblAction = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAction = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbWDLType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPWDLAmt = New DevExpress.XtraEditors.LabelControl()
        Me.chkWDL = New System.Windows.Forms.CheckBox()
        Me.txtPWDLAmt = New DevExpress.XtraEditors.TextEdit()
        Me.lblWDLType = New DevExpress.XtraEditors.LabelControl()
        Me.grpPaymentDetails = New DevExpress.XtraEditors.GroupControl()
        Me.btnUpPayment = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpPayDate = New DevExpress.XtraEditors.DateEdit()
        Me.chkPerfFee = New System.Windows.Forms.CheckBox()
        Me.lblPayDate = New DevExpress.XtraEditors.LabelControl()
        Me.chkTrusteeFee = New System.Windows.Forms.CheckBox()
        Me.chkMngFee = New System.Windows.Forms.CheckBox()
        Me.cmbType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.chkPostJou = New System.Windows.Forms.CheckBox()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnShow = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFeeType = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFeeType = New FendarenControls.FendarenLookUpEdit()
        Me.dtpEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStartdate = New DevExpress.XtraEditors.DateEdit()
        Me.lblStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblFundCode = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFundGrp = New FendarenControls.FendarenLookUpEdit()
        Me.grpView = New DevExpress.XtraEditors.GroupControl()
        Me.gcAccEngine = New DevExpress.XtraGrid.GridControl()
        Me.gvEOM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbDetails = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccEOMFundCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMFundCurr = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbMngFee = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccEOMMngFeeRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMMngFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMMngFeeTax = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbTrusteeFee = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccEOMTrusteeFeeRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMTrusteeFeeTax = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbPerfFee = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccEOMPerfFee = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccEOMPerfFeeTax = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gvAccEngine = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFeeType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccJouDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCurrencyCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dvpAccEngine = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.cmbFundCoID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdHocAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAdHocCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAdHocDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAdHocDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbWDLType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPWDLAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPaymentDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPaymentDetails.SuspendLayout()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFeeType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpView.SuspendLayout()
        CType(Me.gcAccEngine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvEOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAccEngine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAccEngine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccEOMMngFeePaidFlag
        '
        Me.gccEOMMngFeePaidFlag.AppearanceCell.Options.UseTextOptions = True
        Me.gccEOMMngFeePaidFlag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMMngFeePaidFlag.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMMngFeePaidFlag.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMMngFeePaidFlag.Caption = "gccEOMMngFeePaidFlag"
        Me.gccEOMMngFeePaidFlag.FieldName = "MngFeePayFlag"
        Me.gccEOMMngFeePaidFlag.MinWidth = 112
        Me.gccEOMMngFeePaidFlag.Name = "gccEOMMngFeePaidFlag"
        Me.gccEOMMngFeePaidFlag.Visible = True
        Me.gccEOMMngFeePaidFlag.Width = 414
        '
        'gccEOMTrusteeFeePaidFlag
        '
        Me.gccEOMTrusteeFeePaidFlag.AppearanceCell.Options.UseTextOptions = True
        Me.gccEOMTrusteeFeePaidFlag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMTrusteeFeePaidFlag.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMTrusteeFeePaidFlag.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMTrusteeFeePaidFlag.Caption = "gccEOMTrusteeFeePaidFlag"
        Me.gccEOMTrusteeFeePaidFlag.FieldName = "TrusteeFeePayFlag"
        Me.gccEOMTrusteeFeePaidFlag.MinWidth = 112
        Me.gccEOMTrusteeFeePaidFlag.Name = "gccEOMTrusteeFeePaidFlag"
        Me.gccEOMTrusteeFeePaidFlag.Visible = True
        Me.gccEOMTrusteeFeePaidFlag.Width = 414
        '
        'gccEOMPerfFeePaidFlag
        '
        Me.gccEOMPerfFeePaidFlag.AppearanceCell.Options.UseTextOptions = True
        Me.gccEOMPerfFeePaidFlag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMPerfFeePaidFlag.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMPerfFeePaidFlag.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMPerfFeePaidFlag.Caption = "gccEOMPerfFeePaidFlag"
        Me.gccEOMPerfFeePaidFlag.FieldName = "PerfFeePayFlag"
        Me.gccEOMPerfFeePaidFlag.MinWidth = 112
        Me.gccEOMPerfFeePaidFlag.Name = "gccEOMPerfFeePaidFlag"
        Me.gccEOMPerfFeePaidFlag.Visible = True
        Me.gccEOMPerfFeePaidFlag.Width = 372
        '
        'gccAmount
        '
        Me.gccAmount.Caption = "gccAmount"
        Me.gccAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAmount.FieldName = "Amount"
        Me.gccAmount.MinWidth = 30
        Me.gccAmount.Name = "gccAmount"
        Me.gccAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "{0:n2}")})
        Me.gccAmount.Visible = True
        Me.gccAmount.VisibleIndex = 4
        Me.gccAmount.Width = 112
        '
        'gccTaxAmount
        '
        Me.gccTaxAmount.Caption = "gccTaxAmount"
        Me.gccTaxAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTaxAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTaxAmount.FieldName = "TaxAmount"
        Me.gccTaxAmount.MinWidth = 30
        Me.gccTaxAmount.Name = "gccTaxAmount"
        Me.gccTaxAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TaxAmount", "{0:n2}")})
        Me.gccTaxAmount.Visible = True
        Me.gccTaxAmount.VisibleIndex = 5
        Me.gccTaxAmount.Width = 96
        '
        'gccEOMTrusteeFee
        '
        Me.gccEOMTrusteeFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMTrusteeFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMTrusteeFee.Caption = "gccEOMTrusteeFee"
        Me.gccEOMTrusteeFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccEOMTrusteeFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMTrusteeFee.FieldName = "TrusteeFee"
        Me.gccEOMTrusteeFee.MinWidth = 99
        Me.gccEOMTrusteeFee.Name = "gccEOMTrusteeFee"
        Me.gccEOMTrusteeFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Group, "TrusteeFee", "{0:n2}", CType(2, Short))})
        Me.gccEOMTrusteeFee.Visible = True
        Me.gccEOMTrusteeFee.Width = 382
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.lblFundCoID)
        Me.grpFilter.Controls.Add(Me.cmbFundCoID)
        Me.grpFilter.Controls.Add(Me.txtAdHocAmt)
        Me.grpFilter.Controls.Add(Me.cmbAdHocCurrency)
        Me.grpFilter.Controls.Add(Me.lblAdHocCurrency)
        Me.grpFilter.Controls.Add(Me.lblAdHocAmt)
        Me.grpFilter.Controls.Add(Me.dtpAdHocDate)
        Me.grpFilter.Controls.Add(Me.lblAdHocDate)
        Me.grpFilter.Controls.Add(Me.lblAction)
        Me.grpFilter.Controls.Add(Me.cmbAction)
        Me.grpFilter.Controls.Add(Me.cmbWDLType)
        Me.grpFilter.Controls.Add(Me.lblPWDLAmt)
        Me.grpFilter.Controls.Add(Me.chkWDL)
        Me.grpFilter.Controls.Add(Me.txtPWDLAmt)
        Me.grpFilter.Controls.Add(Me.lblWDLType)
        Me.grpFilter.Controls.Add(Me.grpPaymentDetails)
        Me.grpFilter.Controls.Add(Me.cmbType)
        Me.grpFilter.Controls.Add(Me.lblType)
        Me.grpFilter.Controls.Add(Me.btnClear)
        Me.grpFilter.Controls.Add(Me.chkPostJou)
        Me.grpFilter.Controls.Add(Me.btnGenerate)
        Me.grpFilter.Controls.Add(Me.btnExport)
        Me.grpFilter.Controls.Add(Me.btnShow)
        Me.grpFilter.Controls.Add(Me.lblFeeType)
        Me.grpFilter.Controls.Add(Me.cmbFeeType)
        Me.grpFilter.Controls.Add(Me.dtpEndDate)
        Me.grpFilter.Controls.Add(Me.lblEndDate)
        Me.grpFilter.Controls.Add(Me.dtpStartdate)
        Me.grpFilter.Controls.Add(Me.lblStartDate)
        Me.grpFilter.Controls.Add(Me.lblFundCode)
        Me.grpFilter.Controls.Add(Me.cmbFundGrp)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpFilter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(1607, 354)
        Me.grpFilter.TabIndex = 0
        Me.grpFilter.Text = "grpFilter"
        '
        'lblFundCoID
        '
        Me.lblFundCoID.Location = New System.Drawing.Point(46, 218)
        Me.lblFundCoID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFundCoID.Name = "lblFundCoID"
        Me.lblFundCoID.Size = New System.Drawing.Size(88, 19)
        Me.lblFundCoID.TabIndex = 83
        Me.lblFundCoID.Text = "lblFundCoID"
        '
        'cmbFundCoID
        '
        Me.cmbFundCoID.Location = New System.Drawing.Point(230, 215)
        Me.cmbFundCoID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbFundCoID.Name = "cmbFundCoID"
        Me.cmbFundCoID.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbFundCoID.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundCoID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundCoID.Properties.DropDownRows = 8
        Me.cmbFundCoID.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundCoID.Properties.HotTrackItems = False
        Me.cmbFundCoID.Properties.NullText = ""
        Me.cmbFundCoID.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.Default
        Me.cmbFundCoID.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundCoID.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFundCoID.Size = New System.Drawing.Size(225, 26)
        Me.cmbFundCoID.TabIndex = 82
        '
        'txtAdHocAmt
        '
        Me.txtAdHocAmt.Location = New System.Drawing.Point(230, 279)
        Me.txtAdHocAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAdHocAmt.Name = "txtAdHocAmt"
        Me.txtAdHocAmt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAdHocAmt.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAdHocAmt.Properties.MaskSettings.Set("mask", "n2")
        Me.txtAdHocAmt.Size = New System.Drawing.Size(225, 26)
        Me.txtAdHocAmt.TabIndex = 81
        '
        'cmbAdHocCurrency
        '
        Me.cmbAdHocCurrency.Location = New System.Drawing.Point(230, 151)
        Me.cmbAdHocCurrency.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbAdHocCurrency.Name = "cmbAdHocCurrency"
        Me.cmbAdHocCurrency.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAdHocCurrency.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAdHocCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbAdHocCurrency.Properties.DropDownRows = 8
        Me.cmbAdHocCurrency.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbAdHocCurrency.Properties.HotTrackItems = False
        Me.cmbAdHocCurrency.Properties.NullText = ""
        Me.cmbAdHocCurrency.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.Default
        Me.cmbAdHocCurrency.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbAdHocCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbAdHocCurrency.Size = New System.Drawing.Size(225, 26)
        Me.cmbAdHocCurrency.TabIndex = 80
        '
        'lblAdHocCurrency
        '
        Me.lblAdHocCurrency.Location = New System.Drawing.Point(46, 157)
        Me.lblAdHocCurrency.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAdHocCurrency.Name = "lblAdHocCurrency"
        Me.lblAdHocCurrency.Size = New System.Drawing.Size(127, 19)
        Me.lblAdHocCurrency.TabIndex = 79
        Me.lblAdHocCurrency.Text = "lblAdHocCurrency"
        '
        'lblAdHocAmt
        '
        Me.lblAdHocAmt.Location = New System.Drawing.Point(46, 284)
        Me.lblAdHocAmt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAdHocAmt.Name = "lblAdHocAmt"
        Me.lblAdHocAmt.Size = New System.Drawing.Size(94, 19)
        Me.lblAdHocAmt.TabIndex = 77
        Me.lblAdHocAmt.Text = "lblAdHocAmt"
        '
        'dtpAdHocDate
        '
        Me.dtpAdHocDate.EditValue = Nothing
        Me.dtpAdHocDate.Location = New System.Drawing.Point(230, 115)
        Me.dtpAdHocDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpAdHocDate.Name = "dtpAdHocDate"
        Me.dtpAdHocDate.Properties.AllowClickInactiveDays = False
        Me.dtpAdHocDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpAdHocDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpAdHocDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAdHocDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpAdHocDate.Size = New System.Drawing.Size(225, 26)
        Me.dtpAdHocDate.TabIndex = 74
        '
        'lblAdHocDate
        '
        Me.lblAdHocDate.Location = New System.Drawing.Point(46, 121)
        Me.lblAdHocDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAdHocDate.Name = "lblAdHocDate"
        Me.lblAdHocDate.Size = New System.Drawing.Size(96, 19)
        Me.lblAdHocDate.TabIndex = 75
        Me.lblAdHocDate.Text = "lblAdHocDate"
        '
        'lblAction
        '
        Me.lblAction.Location = New System.Drawing.Point(46, 52)
        Me.lblAction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Size = New System.Drawing.Size(62, 19)
        Me.lblAction.TabIndex = 73
        Me.lblAction.Text = "lblAction"
        '
        'cmbAction
        '
        Me.cmbAction.Location = New System.Drawing.Point(230, 48)
        Me.cmbAction.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAction.Name = "cmbAction"
        Me.cmbAction.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbAction.Properties.Appearance.Options.UseBackColor = True
        Me.cmbAction.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAction.Properties.Items.AddRange(New Object() {"Generate Fee", "Payment"})
        Me.cmbAction.Size = New System.Drawing.Size(225, 26)
        Me.cmbAction.TabIndex = 1
        '
        'cmbWDLType
        '
        Me.cmbWDLType.EditValue = ""
        Me.cmbWDLType.Location = New System.Drawing.Point(230, 279)
        Me.cmbWDLType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbWDLType.Name = "cmbWDLType"
        Me.cmbWDLType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cmbWDLType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbWDLType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbWDLType.Properties.Items.AddRange(New Object() {"Partial Withdrawal", "Full Withdrawal"})
        Me.cmbWDLType.Size = New System.Drawing.Size(225, 26)
        Me.cmbWDLType.TabIndex = 8
        '
        'lblPWDLAmt
        '
        Me.lblPWDLAmt.Location = New System.Drawing.Point(46, 317)
        Me.lblPWDLAmt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPWDLAmt.Name = "lblPWDLAmt"
        Me.lblPWDLAmt.Size = New System.Drawing.Size(89, 19)
        Me.lblPWDLAmt.TabIndex = 70
        Me.lblPWDLAmt.Text = "lblPWDLAmt"
        '
        'chkWDL
        '
        Me.chkWDL.AutoSize = True
        Me.chkWDL.Location = New System.Drawing.Point(476, 277)
        Me.chkWDL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkWDL.Name = "chkWDL"
        Me.chkWDL.Size = New System.Drawing.Size(92, 23)
        Me.chkWDL.TabIndex = 9
        Me.chkWDL.Text = "chkWDL"
        Me.chkWDL.UseVisualStyleBackColor = True
        '
        'txtPWDLAmt
        '
        Me.txtPWDLAmt.Location = New System.Drawing.Point(230, 312)
        Me.txtPWDLAmt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPWDLAmt.Name = "txtPWDLAmt"
        Me.txtPWDLAmt.Properties.Mask.EditMask = "n2"
        Me.txtPWDLAmt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPWDLAmt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPWDLAmt.Size = New System.Drawing.Size(225, 26)
        Me.txtPWDLAmt.TabIndex = 10
        '
        'lblWDLType
        '
        Me.lblWDLType.Location = New System.Drawing.Point(46, 283)
        Me.lblWDLType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblWDLType.Name = "lblWDLType"
        Me.lblWDLType.Size = New System.Drawing.Size(85, 19)
        Me.lblWDLType.TabIndex = 68
        Me.lblWDLType.Text = "lblWDLType"
        '
        'grpPaymentDetails
        '
        Me.grpPaymentDetails.Controls.Add(Me.btnUpPayment)
        Me.grpPaymentDetails.Controls.Add(Me.dtpPayDate)
        Me.grpPaymentDetails.Controls.Add(Me.chkPerfFee)
        Me.grpPaymentDetails.Controls.Add(Me.lblPayDate)
        Me.grpPaymentDetails.Controls.Add(Me.chkTrusteeFee)
        Me.grpPaymentDetails.Controls.Add(Me.chkMngFee)
        Me.grpPaymentDetails.Location = New System.Drawing.Point(932, 61)
        Me.grpPaymentDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.grpPaymentDetails.Name = "grpPaymentDetails"
        Me.grpPaymentDetails.Size = New System.Drawing.Size(626, 233)
        Me.grpPaymentDetails.TabIndex = 15
        Me.grpPaymentDetails.Text = "grpPaymentDetails"
        '
        'btnUpPayment
        '
        Me.btnUpPayment.ImageOptions.Image = CType(resources.GetObject("btnUpPayment.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUpPayment.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnUpPayment.Location = New System.Drawing.Point(424, 95)
        Me.btnUpPayment.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUpPayment.Name = "btnUpPayment"
        Me.btnUpPayment.Size = New System.Drawing.Size(134, 94)
        Me.btnUpPayment.TabIndex = 20
        Me.btnUpPayment.Text = "btnUpPayment"
        '
        'dtpPayDate
        '
        Me.dtpPayDate.EditValue = Nothing
        Me.dtpPayDate.Location = New System.Drawing.Point(138, 157)
        Me.dtpPayDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpPayDate.Name = "dtpPayDate"
        Me.dtpPayDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpPayDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpPayDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPayDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpPayDate.Size = New System.Drawing.Size(225, 26)
        Me.dtpPayDate.TabIndex = 19
        '
        'chkPerfFee
        '
        Me.chkPerfFee.AutoSize = True
        Me.chkPerfFee.Location = New System.Drawing.Point(19, 119)
        Me.chkPerfFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkPerfFee.Name = "chkPerfFee"
        Me.chkPerfFee.Size = New System.Drawing.Size(111, 23)
        Me.chkPerfFee.TabIndex = 18
        Me.chkPerfFee.Text = "chkPerfFee"
        Me.chkPerfFee.UseVisualStyleBackColor = True
        '
        'lblPayDate
        '
        Me.lblPayDate.Location = New System.Drawing.Point(19, 162)
        Me.lblPayDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblPayDate.Name = "lblPayDate"
        Me.lblPayDate.Size = New System.Drawing.Size(74, 19)
        Me.lblPayDate.TabIndex = 68
        Me.lblPayDate.Text = "lblPayDate"
        '
        'chkTrusteeFee
        '
        Me.chkTrusteeFee.AutoSize = True
        Me.chkTrusteeFee.Location = New System.Drawing.Point(19, 84)
        Me.chkTrusteeFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTrusteeFee.Name = "chkTrusteeFee"
        Me.chkTrusteeFee.Size = New System.Drawing.Size(136, 23)
        Me.chkTrusteeFee.TabIndex = 17
        Me.chkTrusteeFee.Text = "chkTrusteeFee"
        Me.chkTrusteeFee.UseVisualStyleBackColor = True
        '
        'chkMngFee
        '
        Me.chkMngFee.AutoSize = True
        Me.chkMngFee.Location = New System.Drawing.Point(19, 50)
        Me.chkMngFee.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMngFee.Name = "chkMngFee"
        Me.chkMngFee.Size = New System.Drawing.Size(113, 23)
        Me.chkMngFee.TabIndex = 16
        Me.chkMngFee.Text = "chkMngFee"
        Me.chkMngFee.UseVisualStyleBackColor = True
        '
        'cmbType
        '
        Me.cmbType.Location = New System.Drawing.Point(230, 81)
        Me.cmbType.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbType.Properties.Items.AddRange(New Object() {"EOM Private Mandate", "EOD Accrual Engine", "Ad Hoc Fee"})
        Me.cmbType.Size = New System.Drawing.Size(225, 26)
        Me.cmbType.TabIndex = 2
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(46, 86)
        Me.lblType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(52, 19)
        Me.lblType.TabIndex = 65
        Me.lblType.Text = "lblType"
        '
        'btnClear
        '
        Me.btnClear.ImageOptions.Image = My.Resources.Resources.Fendaren_Clear
        Me.btnClear.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnClear.Location = New System.Drawing.Point(769, 160)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(134, 94)
        Me.btnClear.TabIndex = 14
        Me.btnClear.Text = "btnClear"
        '
        'chkPostJou
        '
        Me.chkPostJou.AutoSize = True
        Me.chkPostJou.Location = New System.Drawing.Point(476, 247)
        Me.chkPostJou.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkPostJou.Name = "chkPostJou"
        Me.chkPostJou.Size = New System.Drawing.Size(114, 23)
        Me.chkPostJou.TabIndex = 7
        Me.chkPostJou.Text = "chkPostJou"
        Me.chkPostJou.UseVisualStyleBackColor = True
        '
        'btnGenerate
        '
        Me.btnGenerate.ImageOptions.Image = CType(resources.GetObject("btnGenerate.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGenerate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnGenerate.Location = New System.Drawing.Point(769, 61)
        Me.btnGenerate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(134, 94)
        Me.btnGenerate.TabIndex = 12
        Me.btnGenerate.Text = "btnGenerate"
        '
        'btnExport
        '
        Me.btnExport.ImageOptions.Image = My.Resources.Resources.Excel
        Me.btnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnExport.Location = New System.Drawing.Point(624, 160)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(138, 94)
        Me.btnExport.TabIndex = 13
        Me.btnExport.Text = "btnExcel"
        '
        'btnShow
        '
        Me.btnShow.ImageOptions.Image = My.Resources.Resources.Search
        Me.btnShow.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnShow.Location = New System.Drawing.Point(624, 61)
        Me.btnShow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(138, 94)
        Me.btnShow.TabIndex = 11
        Me.btnShow.Text = "btnShow"
        '
        'lblFeeType
        '
        Me.lblFeeType.Location = New System.Drawing.Point(46, 251)
        Me.lblFeeType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFeeType.Name = "lblFeeType"
        Me.lblFeeType.Size = New System.Drawing.Size(76, 19)
        Me.lblFeeType.TabIndex = 60
        Me.lblFeeType.Text = "lblFeeType"
        '
        'cmbFeeType
        '
        Me.cmbFeeType.Location = New System.Drawing.Point(230, 246)
        Me.cmbFeeType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbFeeType.Name = "cmbFeeType"
        Me.cmbFeeType.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFeeType.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFeeType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFeeType.Properties.DropDownRows = 8
        Me.cmbFeeType.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFeeType.Properties.HotTrackItems = False
        Me.cmbFeeType.Properties.NullText = ""
        Me.cmbFeeType.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.Default
        Me.cmbFeeType.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFeeType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFeeType.Size = New System.Drawing.Size(225, 26)
        Me.cmbFeeType.TabIndex = 6
        '
        'dtpEndDate
        '
        Me.dtpEndDate.EditValue = Nothing
        Me.dtpEndDate.Location = New System.Drawing.Point(230, 151)
        Me.dtpEndDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpEndDate.Size = New System.Drawing.Size(225, 26)
        ToolTipTitleItem1.Text = "fStart Date"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "fPlease Select Start Date."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.dtpEndDate.SuperTip = SuperToolTip1
        Me.dtpEndDate.TabIndex = 4
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(46, 157)
        Me.lblEndDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(76, 19)
        Me.lblEndDate.TabIndex = 58
        Me.lblEndDate.Text = "lblEndDate"
        '
        'dtpStartdate
        '
        Me.dtpStartdate.EditValue = Nothing
        Me.dtpStartdate.Location = New System.Drawing.Point(230, 115)
        Me.dtpStartdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpStartdate.Name = "dtpStartdate"
        Me.dtpStartdate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpStartdate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpStartdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpStartdate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpStartdate.Size = New System.Drawing.Size(225, 26)
        Me.dtpStartdate.TabIndex = 3
        '
        'lblStartDate
        '
        Me.lblStartDate.Location = New System.Drawing.Point(46, 121)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(82, 19)
        Me.lblStartDate.TabIndex = 56
        Me.lblStartDate.Text = "lblStartDate"
        '
        'lblFundCode
        '
        Me.lblFundCode.Location = New System.Drawing.Point(46, 189)
        Me.lblFundCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lblFundCode.Name = "lblFundCode"
        Me.lblFundCode.Size = New System.Drawing.Size(88, 19)
        Me.lblFundCode.TabIndex = 55
        Me.lblFundCode.Text = "lblFundCode"
        '
        'cmbFundGrp
        '
        Me.cmbFundGrp.Location = New System.Drawing.Point(230, 184)
        Me.cmbFundGrp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbFundGrp.Name = "cmbFundGrp"
        Me.cmbFundGrp.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbFundGrp.Properties.Appearance.Options.UseBackColor = True
        Me.cmbFundGrp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbFundGrp.Properties.DropDownRows = 8
        Me.cmbFundGrp.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbFundGrp.Properties.HotTrackItems = False
        Me.cmbFundGrp.Properties.NullText = ""
        Me.cmbFundGrp.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.Default
        Me.cmbFundGrp.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbFundGrp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFundGrp.Size = New System.Drawing.Size(225, 26)
        Me.cmbFundGrp.TabIndex = 5
        '
        'grpView
        '
        Me.grpView.Controls.Add(Me.gcAccEngine)
        Me.grpView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpView.Location = New System.Drawing.Point(0, 354)
        Me.grpView.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpView.Name = "grpView"
        Me.grpView.Size = New System.Drawing.Size(1607, 413)
        Me.grpView.TabIndex = 9
        Me.grpView.Text = "grpView"
        '
        'gcAccEngine
        '
        Me.gcAccEngine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAccEngine.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gcAccEngine.Location = New System.Drawing.Point(2, 34)
        Me.gcAccEngine.MainView = Me.gvEOM
        Me.gcAccEngine.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gcAccEngine.Name = "gcAccEngine"
        Me.gcAccEngine.Size = New System.Drawing.Size(1603, 377)
        Me.gcAccEngine.TabIndex = 21
        Me.gcAccEngine.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvEOM, Me.gvAccEngine})
        '
        'gvEOM
        '
        Me.gvEOM.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbDetails, Me.gbMngFee, Me.gbTrusteeFee, Me.gbPerfFee})
        Me.gvEOM.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccEOMFundCode, Me.gccEOMDate, Me.gccEOMFundCurr, Me.gccEOMMngFeeRate, Me.gccEOMMngFee, Me.gccEOMMngFeeTax, Me.gccEOMMngFeePaidFlag, Me.gccEOMTrusteeFeeRate, Me.gccEOMTrusteeFee, Me.gccEOMTrusteeFeeTax, Me.gccEOMTrusteeFeePaidFlag, Me.gccEOMPerfFee, Me.gccEOMPerfFeeTax, Me.gccEOMPerfFeePaidFlag})
        Me.gvEOM.DetailHeight = 512
        GridFormatRule1.Column = Me.gccEOMMngFeePaidFlag
        GridFormatRule1.ColumnApplyTo = Me.gccEOMMngFeePaidFlag
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "Paid"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccEOMTrusteeFeePaidFlag
        GridFormatRule2.ColumnApplyTo = Me.gccEOMTrusteeFeePaidFlag
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "Paid"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccEOMPerfFeePaidFlag
        GridFormatRule3.ColumnApplyTo = Me.gccEOMPerfFeePaidFlag
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = "Paid"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gccEOMMngFeePaidFlag
        GridFormatRule4.ColumnApplyTo = Me.gccEOMMngFeePaidFlag
        GridFormatRule4.Description = Nothing
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.LightSalmon
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "Pending"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Column = Me.gccEOMTrusteeFeePaidFlag
        GridFormatRule5.ColumnApplyTo = Me.gccEOMTrusteeFeePaidFlag
        GridFormatRule5.Description = Nothing
        GridFormatRule5.Name = "Format4"
        FormatConditionRuleValue5.Appearance.BackColor = System.Drawing.Color.LightSalmon
        FormatConditionRuleValue5.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue5.Value1 = "Pending"
        GridFormatRule5.Rule = FormatConditionRuleValue5
        GridFormatRule6.Column = Me.gccEOMPerfFeePaidFlag
        GridFormatRule6.ColumnApplyTo = Me.gccEOMPerfFeePaidFlag
        GridFormatRule6.Description = Nothing
        GridFormatRule6.Name = "Format5"
        FormatConditionRuleValue6.Appearance.BackColor = System.Drawing.Color.LightSalmon
        FormatConditionRuleValue6.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue6.Value1 = "Pending"
        GridFormatRule6.Rule = FormatConditionRuleValue6
        Me.gvEOM.FormatRules.Add(GridFormatRule1)
        Me.gvEOM.FormatRules.Add(GridFormatRule2)
        Me.gvEOM.FormatRules.Add(GridFormatRule3)
        Me.gvEOM.FormatRules.Add(GridFormatRule4)
        Me.gvEOM.FormatRules.Add(GridFormatRule5)
        Me.gvEOM.FormatRules.Add(GridFormatRule6)
        Me.gvEOM.GridControl = Me.gcAccEngine
        Me.gvEOM.GroupCount = 1
        Me.gvEOM.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "MngFee", Nothing, "Mng Fee = {0:#,##0.00;(#,##0.00);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TrusteeFee", Nothing, "Trustee Fee = {0:#,##0.00;(#,##0.00);0.00}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PerfFee", Nothing, "Performance Fee = {0:#,##0.00;(#,##0.00);0.00}")})
        Me.gvEOM.Name = "gvEOM"
        Me.gvEOM.OptionsBehavior.Editable = False
        Me.gvEOM.OptionsBehavior.ReadOnly = True
        Me.gvEOM.OptionsEditForm.PopupEditFormWidth = 1029
        Me.gvEOM.OptionsSelection.MultiSelect = True
        Me.gvEOM.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvEOM.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.True
        Me.gvEOM.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.False
        Me.gvEOM.OptionsView.ShowFooter = True
        Me.gvEOM.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccEOMFundCurr, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gbDetails
        '
        Me.gbDetails.AppearanceHeader.Options.UseTextOptions = True
        Me.gbDetails.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gbDetails.Caption = "gbDetails"
        Me.gbDetails.Columns.Add(Me.gccEOMFundCode)
        Me.gbDetails.Columns.Add(Me.gccEOMDate)
        Me.gbDetails.Columns.Add(Me.gccEOMFundCurr)
        Me.gbDetails.MinWidth = 45
        Me.gbDetails.Name = "gbDetails"
        Me.gbDetails.VisibleIndex = 0
        Me.gbDetails.Width = 796
        '
        'gccEOMFundCode
        '
        Me.gccEOMFundCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMFundCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMFundCode.Caption = "gccEOMFundCode"
        Me.gccEOMFundCode.FieldName = "qFundCode"
        Me.gccEOMFundCode.MinWidth = 99
        Me.gccEOMFundCode.Name = "gccEOMFundCode"
        Me.gccEOMFundCode.Visible = True
        Me.gccEOMFundCode.Width = 382
        '
        'gccEOMDate
        '
        Me.gccEOMDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMDate.Caption = "gccEOMDate"
        Me.gccEOMDate.FieldName = "EOMDate"
        Me.gccEOMDate.MinWidth = 112
        Me.gccEOMDate.Name = "gccEOMDate"
        Me.gccEOMDate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem()})
        Me.gccEOMDate.Visible = True
        Me.gccEOMDate.Width = 414
        '
        'gccEOMFundCurr
        '
        Me.gccEOMFundCurr.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMFundCurr.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMFundCurr.Caption = "gccEOMFundCurr"
        Me.gccEOMFundCurr.FieldName = "FundCurrency"
        Me.gccEOMFundCurr.MinWidth = 99
        Me.gccEOMFundCurr.Name = "gccEOMFundCurr"
        Me.gccEOMFundCurr.Width = 382
        '
        'gbMngFee
        '
        Me.gbMngFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gbMngFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gbMngFee.Caption = "gbMngFee"
        Me.gbMngFee.Columns.Add(Me.gccEOMMngFeeRate)
        Me.gbMngFee.Columns.Add(Me.gccEOMMngFee)
        Me.gbMngFee.Columns.Add(Me.gccEOMMngFeeTax)
        Me.gbMngFee.Columns.Add(Me.gccEOMMngFeePaidFlag)
        Me.gbMngFee.MinWidth = 39
        Me.gbMngFee.Name = "gbMngFee"
        Me.gbMngFee.VisibleIndex = 1
        Me.gbMngFee.Width = 917
        '
        'gccEOMMngFeeRate
        '
        Me.gccEOMMngFeeRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMMngFeeRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMMngFeeRate.Caption = "gccEOMMngFeeRate"
        Me.gccEOMMngFeeRate.DisplayFormat.FormatString = "#,##0.0000%"
        Me.gccEOMMngFeeRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMMngFeeRate.FieldName = "MngFeeRate"
        Me.gccEOMMngFeeRate.MinWidth = 99
        Me.gccEOMMngFeeRate.Name = "gccEOMMngFeeRate"
        Me.gccEOMMngFeeRate.Width = 382
        '
        'gccEOMMngFee
        '
        Me.gccEOMMngFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMMngFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMMngFee.Caption = "gccEOMMngFee"
        Me.gccEOMMngFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccEOMMngFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMMngFee.FieldName = "MngFee"
        Me.gccEOMMngFee.MinWidth = 99
        Me.gccEOMMngFee.Name = "gccEOMMngFee"
        Me.gccEOMMngFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Group, "MngFee", "{0:n2}", CType(1, Short))})
        Me.gccEOMMngFee.Visible = True
        Me.gccEOMMngFee.Width = 382
        '
        'gccEOMMngFeeTax
        '
        Me.gccEOMMngFeeTax.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMMngFeeTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMMngFeeTax.Caption = "gccEOMMngFeeTax"
        Me.gccEOMMngFeeTax.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccEOMMngFeeTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMMngFeeTax.FieldName = "MngFeeTax"
        Me.gccEOMMngFeeTax.MinWidth = 32
        Me.gccEOMMngFeeTax.Name = "gccEOMMngFeeTax"
        Me.gccEOMMngFeeTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Group, "MngFeeTax", "{0:n2}")})
        Me.gccEOMMngFeeTax.Visible = True
        Me.gccEOMMngFeeTax.Width = 121
        '
        'gbTrusteeFee
        '
        Me.gbTrusteeFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gbTrusteeFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gbTrusteeFee.Caption = "gbTrusteeFee"
        Me.gbTrusteeFee.Columns.Add(Me.gccEOMTrusteeFeeRate)
        Me.gbTrusteeFee.Columns.Add(Me.gccEOMTrusteeFee)
        Me.gbTrusteeFee.Columns.Add(Me.gccEOMTrusteeFeeTax)
        Me.gbTrusteeFee.Columns.Add(Me.gccEOMTrusteeFeePaidFlag)
        Me.gbTrusteeFee.MinWidth = 39
        Me.gbTrusteeFee.Name = "gbTrusteeFee"
        Me.gbTrusteeFee.VisibleIndex = 2
        Me.gbTrusteeFee.Width = 917
        '
        'gccEOMTrusteeFeeRate
        '
        Me.gccEOMTrusteeFeeRate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMTrusteeFeeRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMTrusteeFeeRate.Caption = "gccEOMTrusteeFeeRate"
        Me.gccEOMTrusteeFeeRate.DisplayFormat.FormatString = "#,##0.0000%"
        Me.gccEOMTrusteeFeeRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMTrusteeFeeRate.FieldName = "TrusteeFeeRate"
        Me.gccEOMTrusteeFeeRate.MinWidth = 112
        Me.gccEOMTrusteeFeeRate.Name = "gccEOMTrusteeFeeRate"
        Me.gccEOMTrusteeFeeRate.Width = 414
        '
        'gccEOMTrusteeFeeTax
        '
        Me.gccEOMTrusteeFeeTax.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMTrusteeFeeTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMTrusteeFeeTax.Caption = "gccEOMTrusteeFeeTax"
        Me.gccEOMTrusteeFeeTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMTrusteeFeeTax.FieldName = "TrusteeFeeTax"
        Me.gccEOMTrusteeFeeTax.MinWidth = 32
        Me.gccEOMTrusteeFeeTax.Name = "gccEOMTrusteeFeeTax"
        Me.gccEOMTrusteeFeeTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Group, "TrusteeFeeTax", "{0:n2}")})
        Me.gccEOMTrusteeFeeTax.Visible = True
        Me.gccEOMTrusteeFeeTax.Width = 121
        '
        'gbPerfFee
        '
        Me.gbPerfFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gbPerfFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gbPerfFee.Caption = "gbPerfFee"
        Me.gbPerfFee.Columns.Add(Me.gccEOMPerfFee)
        Me.gbPerfFee.Columns.Add(Me.gccEOMPerfFeeTax)
        Me.gbPerfFee.Columns.Add(Me.gccEOMPerfFeePaidFlag)
        Me.gbPerfFee.MinWidth = 39
        Me.gbPerfFee.Name = "gbPerfFee"
        Me.gbPerfFee.OptionsBand.AllowMove = False
        Me.gbPerfFee.VisibleIndex = 3
        Me.gbPerfFee.Width = 865
        '
        'gccEOMPerfFee
        '
        Me.gccEOMPerfFee.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMPerfFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMPerfFee.Caption = "gccEOMPerfFee"
        Me.gccEOMPerfFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccEOMPerfFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMPerfFee.FieldName = "PerfFee"
        Me.gccEOMPerfFee.MinWidth = 112
        Me.gccEOMPerfFee.Name = "gccEOMPerfFee"
        Me.gccEOMPerfFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Group, "PerfFee", "{0:n2}", CType(3, Short))})
        Me.gccEOMPerfFee.Visible = True
        Me.gccEOMPerfFee.Width = 372
        '
        'gccEOMPerfFeeTax
        '
        Me.gccEOMPerfFeeTax.AppearanceHeader.Options.UseTextOptions = True
        Me.gccEOMPerfFeeTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gccEOMPerfFeeTax.Caption = "gccEOMPerfFeeTax"
        Me.gccEOMPerfFeeTax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccEOMPerfFeeTax.FieldName = "PerfFeeTax"
        Me.gccEOMPerfFeeTax.MinWidth = 32
        Me.gccEOMPerfFeeTax.Name = "gccEOMPerfFeeTax"
        Me.gccEOMPerfFeeTax.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, DevExpress.Data.SummaryMode.Group, "PerfFeeTax", "{0:n2}")})
        Me.gccEOMPerfFeeTax.Visible = True
        Me.gccEOMPerfFeeTax.Width = 121
        '
        'gvAccEngine
        '
        Me.gvAccEngine.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccFundCode, Me.gccAccDate, Me.gccFeeType, Me.gccJouDesc, Me.gccCurrencyCode, Me.gccAmount, Me.gccTaxAmount})
        Me.gvAccEngine.DetailHeight = 512
        GridFormatRule7.Column = Me.gccAmount
        GridFormatRule7.ColumnApplyTo = Me.gccAmount
        GridFormatRule7.Description = Nothing
        GridFormatRule7.Name = "Format0"
        FormatConditionRuleValue7.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue7.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue7.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        GridFormatRule7.Rule = FormatConditionRuleValue7
        GridFormatRule8.Column = Me.gccTaxAmount
        GridFormatRule8.ColumnApplyTo = Me.gccTaxAmount
        GridFormatRule8.Description = Nothing
        GridFormatRule8.Name = "Format1"
        FormatConditionRuleValue8.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue8.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue8.Value1 = "0"
        GridFormatRule8.Rule = FormatConditionRuleValue8
        Me.gvAccEngine.FormatRules.Add(GridFormatRule7)
        Me.gvAccEngine.FormatRules.Add(GridFormatRule8)
        Me.gvAccEngine.GridControl = Me.gcAccEngine
        Me.gvAccEngine.GroupCount = 1
        Me.gvAccEngine.Name = "gvAccEngine"
        Me.gvAccEngine.OptionsBehavior.Editable = False
        Me.gvAccEngine.OptionsBehavior.ReadOnly = True
        Me.gvAccEngine.OptionsEditForm.PopupEditFormWidth = 1029
        Me.gvAccEngine.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccFeeType, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.MinWidth = 30
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 0
        Me.gccFundCode.Width = 112
        '
        'gccAccDate
        '
        Me.gccAccDate.Caption = "gccAccDate"
        Me.gccAccDate.FieldName = "AccDate"
        Me.gccAccDate.MinWidth = 30
        Me.gccAccDate.Name = "gccAccDate"
        Me.gccAccDate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem()})
        Me.gccAccDate.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "AccDate", "Total")})
        Me.gccAccDate.Visible = True
        Me.gccAccDate.VisibleIndex = 1
        Me.gccAccDate.Width = 112
        '
        'gccFeeType
        '
        Me.gccFeeType.Caption = "gccFeeType"
        Me.gccFeeType.FieldName = "qFeeType"
        Me.gccFeeType.MinWidth = 30
        Me.gccFeeType.Name = "gccFeeType"
        Me.gccFeeType.Visible = True
        Me.gccFeeType.VisibleIndex = 2
        Me.gccFeeType.Width = 112
        '
        'gccJouDesc
        '
        Me.gccJouDesc.Caption = "gccJouDesc"
        Me.gccJouDesc.FieldName = "JouDesc"
        Me.gccJouDesc.MinWidth = 30
        Me.gccJouDesc.Name = "gccJouDesc"
        Me.gccJouDesc.Visible = True
        Me.gccJouDesc.VisibleIndex = 2
        Me.gccJouDesc.Width = 112
        '
        'gccCurrencyCode
        '
        Me.gccCurrencyCode.Caption = "gccCurrencyCode"
        Me.gccCurrencyCode.FieldName = "qCurrencyCode"
        Me.gccCurrencyCode.MinWidth = 30
        Me.gccCurrencyCode.Name = "gccCurrencyCode"
        Me.gccCurrencyCode.Visible = True
        Me.gccCurrencyCode.VisibleIndex = 3
        Me.gccCurrencyCode.Width = 112
        '
        'UCRPAccrualEngine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpView)
        Me.Controls.Add(Me.grpFilter)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "UCRPAccrualEngine"
        Me.Size = New System.Drawing.Size(1607, 767)
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.cmbFundCoID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdHocAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAdHocCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAdHocDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAdHocDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbWDLType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPWDLAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPaymentDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPaymentDetails.ResumeLayout(False)
        Me.grpPaymentDetails.PerformLayout()
        CType(Me.dtpPayDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFeeType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpStartdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFundGrp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpView.ResumeLayout(False)
        CType(Me.gcAccEngine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvEOM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAccEngine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAccEngine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpView As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcAccEngine As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAccEngine As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtpEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStartdate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundGrp As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblFeeType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFeeType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnShow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkPostJou As System.Windows.Forms.CheckBox
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFeeType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCurrencyCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccJouDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dvpAccEngine As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grpPaymentDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnUpPayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpPayDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkPerfFee As System.Windows.Forms.CheckBox
    Friend WithEvents lblPayDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkTrusteeFee As System.Windows.Forms.CheckBox
    Friend WithEvents chkMngFee As System.Windows.Forms.CheckBox
    Friend WithEvents txtPWDLAmt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblWDLType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPWDLAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkWDL As System.Windows.Forms.CheckBox
    Friend WithEvents cmbWDLType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblAction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAction As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents gvEOM As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gccEOMFundCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMFundCurr As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMMngFeeRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMMngFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMMngFeePaidFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMTrusteeFeeRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMTrusteeFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMTrusteeFeePaidFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMPerfFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMPerfFeePaidFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents dtpAdHocDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblAdHocDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdHocAmt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbAdHocCurrency As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblAdHocCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdHocAmt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFundCoID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCoID As FendarenControls.FendarenLookUpEdit
    Friend WithEvents gccEOMMngFeeTax As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMTrusteeFeeTax As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccEOMPerfFeeTax As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbDetails As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbMngFee As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbTrusteeFee As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbPerfFee As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gccTaxAmount As DevExpress.XtraGrid.Columns.GridColumn
End Class
