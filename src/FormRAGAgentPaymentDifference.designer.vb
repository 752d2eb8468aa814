<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRAGAgentPaymentDifference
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRAGAgentPaymentDifference))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccSelectFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        Me.LblHeaderDesc = New DevExpress.XtraEditors.LabelControl()
        Me.gcAgentCommSumDiff = New DevExpress.XtraGrid.GridControl()
        Me.bgvSum = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSPaymentStatus = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSAgentCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSAgentName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSGrossAmtPayable = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSCurrency = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSWTHTaxRate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtRate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccSTaxAmount = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtTaxAmt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.gccSNetAmtPayable = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSReference = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCoBankAccountNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccSPayFlag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.chkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.pHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcAgentCommSumDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bgvSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccSelectFlag
        '
        Me.gccSelectFlag.Caption = "Select Flag"
        Me.gccSelectFlag.FieldName = "SelectFlag"
        Me.gccSelectFlag.MinWidth = 21
        Me.gccSelectFlag.Name = "gccSelectFlag"
        Me.gccSelectFlag.OptionsColumn.AllowEdit = False
        Me.gccSelectFlag.OptionsColumn.AllowFocus = False
        Me.gccSelectFlag.OptionsColumn.ReadOnly = True
        Me.gccSelectFlag.Width = 81
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pHeader.Controls.Add(Me.PicHeader)
        Me.pHeader.Controls.Add(Me.LblHeaderDesc)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1499, 70)
        Me.pHeader.TabIndex = 19
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = resources.GetObject("PicHeader.EditValue")
        Me.PicHeader.Location = New System.Drawing.Point(23, 0)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PicHeader.Size = New System.Drawing.Size(57, 55)
        Me.PicHeader.TabIndex = 16
        '
        'LblHeaderDesc
        '
        Me.LblHeaderDesc.Appearance.Font = New System.Drawing.Font("Segoe UI Light", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeaderDesc.Appearance.ForeColor = System.Drawing.Color.White
        Me.LblHeaderDesc.Appearance.Options.UseFont = True
        Me.LblHeaderDesc.Appearance.Options.UseForeColor = True
        Me.LblHeaderDesc.Location = New System.Drawing.Point(105, 9)
        Me.LblHeaderDesc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblHeaderDesc.Name = "LblHeaderDesc"
        Me.LblHeaderDesc.Size = New System.Drawing.Size(171, 17)
        Me.LblHeaderDesc.TabIndex = 1
        Me.LblHeaderDesc.Text = "Agent Payment DIfference"
        '
        'gcAgentCommSumDiff
        '
        Me.gcAgentCommSumDiff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAgentCommSumDiff.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcAgentCommSumDiff.Location = New System.Drawing.Point(0, 70)
        Me.gcAgentCommSumDiff.MainView = Me.bgvSum
        Me.gcAgentCommSumDiff.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcAgentCommSumDiff.Name = "gcAgentCommSumDiff"
        Me.gcAgentCommSumDiff.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkEdit, Me.txtTaxAmt, Me.txtRate})
        Me.gcAgentCommSumDiff.Size = New System.Drawing.Size(1499, 506)
        Me.gcAgentCommSumDiff.TabIndex = 20
        Me.gcAgentCommSumDiff.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.bgvSum})
        '
        'bgvSum
        '
        Me.bgvSum.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2, Me.gridBand3, Me.gridBand4, Me.gridBand5})
        Me.bgvSum.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccSPaymentStatus, Me.gccSAgentCode, Me.gccSAgentName, Me.gccSGrossAmtPayable, Me.gccSReference, Me.gccSCurrency, Me.gccSWTHTaxRate, Me.gccSTaxAmount, Me.gccSNetAmtPayable, Me.gccSelectFlag, Me.gccCoBankAccountNo, Me.gccSPayFlag, Me.BandedGridColumn2})
        Me.bgvSum.CustomizationFormBounds = New System.Drawing.Rectangle(-1247, 270, 261, 234)
        Me.bgvSum.DetailHeight = 284
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = True
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.ApplyToRow = True
        GridFormatRule2.Column = Me.gccSelectFlag
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightGray
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Expression
        FormatConditionRuleValue2.Expression = "[Select] = False And [PayFlag] = 0"
        FormatConditionRuleValue2.Value1 = CType(0S, Short)
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.ApplyToRow = True
        GridFormatRule3.Column = Me.gccSelectFlag
        GridFormatRule3.Description = Nothing
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = CType(-1S, Short)
        GridFormatRule3.Rule = FormatConditionRuleValue3
        Me.bgvSum.FormatRules.Add(GridFormatRule1)
        Me.bgvSum.FormatRules.Add(GridFormatRule2)
        Me.bgvSum.FormatRules.Add(GridFormatRule3)
        Me.bgvSum.GridControl = Me.gcAgentCommSumDiff
        Me.bgvSum.GroupCount = 2
        Me.bgvSum.Name = "bgvSum"
        Me.bgvSum.OptionsBehavior.AutoExpandAllGroups = True
        Me.bgvSum.OptionsCustomization.AllowGroup = False
        Me.bgvSum.OptionsEditForm.PopupEditFormWidth = 686
        Me.bgvSum.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.bgvSum.OptionsView.ColumnAutoWidth = False
        Me.bgvSum.OptionsView.ShowFooter = True
        Me.bgvSum.OptionsView.ShowGroupPanel = False
        Me.bgvSum.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccCoBankAccountNo, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccSCurrency, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "ChangeStatus"
        Me.BandedGridColumn2.FieldName = "RowType"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.Visible = True
        Me.BandedGridColumn2.Width = 103
        '
        'gccSPaymentStatus
        '
        Me.gccSPaymentStatus.Caption = "Status"
        Me.gccSPaymentStatus.FieldName = "PaymentStatus"
        Me.gccSPaymentStatus.MinWidth = 21
        Me.gccSPaymentStatus.Name = "gccSPaymentStatus"
        Me.gccSPaymentStatus.OptionsColumn.AllowEdit = False
        Me.gccSPaymentStatus.OptionsColumn.AllowFocus = False
        Me.gccSPaymentStatus.OptionsColumn.ReadOnly = True
        Me.gccSPaymentStatus.Visible = True
        Me.gccSPaymentStatus.Width = 139
        '
        'gccSAgentCode
        '
        Me.gccSAgentCode.Caption = "Agent Code"
        Me.gccSAgentCode.FieldName = "qAgentCode"
        Me.gccSAgentCode.MinWidth = 21
        Me.gccSAgentCode.Name = "gccSAgentCode"
        Me.gccSAgentCode.OptionsColumn.AllowEdit = False
        Me.gccSAgentCode.OptionsColumn.AllowFocus = False
        Me.gccSAgentCode.OptionsColumn.ReadOnly = True
        Me.gccSAgentCode.Visible = True
        Me.gccSAgentCode.Width = 85
        '
        'gccSAgentName
        '
        Me.gccSAgentName.Caption = "Agent Name"
        Me.gccSAgentName.FieldName = "AgentName"
        Me.gccSAgentName.MinWidth = 21
        Me.gccSAgentName.Name = "gccSAgentName"
        Me.gccSAgentName.OptionsColumn.AllowEdit = False
        Me.gccSAgentName.OptionsColumn.AllowFocus = False
        Me.gccSAgentName.OptionsColumn.ReadOnly = True
        Me.gccSAgentName.Visible = True
        Me.gccSAgentName.Width = 219
        '
        'gccSGrossAmtPayable
        '
        Me.gccSGrossAmtPayable.Caption = "Amount"
        Me.gccSGrossAmtPayable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSGrossAmtPayable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSGrossAmtPayable.FieldName = "GrossAmtPayable"
        Me.gccSGrossAmtPayable.MinWidth = 21
        Me.gccSGrossAmtPayable.Name = "gccSGrossAmtPayable"
        Me.gccSGrossAmtPayable.OptionsColumn.AllowEdit = False
        Me.gccSGrossAmtPayable.OptionsColumn.AllowFocus = False
        Me.gccSGrossAmtPayable.OptionsColumn.ReadOnly = True
        Me.gccSGrossAmtPayable.Visible = True
        Me.gccSGrossAmtPayable.Width = 83
        '
        'gccSCurrency
        '
        Me.gccSCurrency.Caption = "Currency"
        Me.gccSCurrency.FieldName = "Currency"
        Me.gccSCurrency.MinWidth = 21
        Me.gccSCurrency.Name = "gccSCurrency"
        Me.gccSCurrency.OptionsColumn.AllowEdit = False
        Me.gccSCurrency.OptionsColumn.AllowFocus = False
        Me.gccSCurrency.OptionsColumn.ReadOnly = True
        Me.gccSCurrency.Visible = True
        Me.gccSCurrency.Width = 128
        '
        'gccSWTHTaxRate
        '
        Me.gccSWTHTaxRate.Caption = "WHT Rate"
        Me.gccSWTHTaxRate.ColumnEdit = Me.txtRate
        Me.gccSWTHTaxRate.DisplayFormat.FormatString = "p4"
        Me.gccSWTHTaxRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSWTHTaxRate.FieldName = "WTHRate"
        Me.gccSWTHTaxRate.MinWidth = 21
        Me.gccSWTHTaxRate.Name = "gccSWTHTaxRate"
        Me.gccSWTHTaxRate.OptionsColumn.AllowEdit = False
        Me.gccSWTHTaxRate.OptionsColumn.AllowFocus = False
        Me.gccSWTHTaxRate.OptionsColumn.ReadOnly = True
        Me.gccSWTHTaxRate.Visible = True
        Me.gccSWTHTaxRate.Width = 81
        '
        'txtRate
        '
        Me.txtRate.AutoHeight = False
        Me.txtRate.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtRate.MaskSettings.Set("mask", "p4")
        Me.txtRate.Name = "txtRate"
        Me.txtRate.UseMaskAsDisplayFormat = True
        '
        'gccSTaxAmount
        '
        Me.gccSTaxAmount.Caption = "Withholding Tax"
        Me.gccSTaxAmount.ColumnEdit = Me.txtTaxAmt
        Me.gccSTaxAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSTaxAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSTaxAmount.FieldName = "TaxAmt"
        Me.gccSTaxAmount.MinWidth = 21
        Me.gccSTaxAmount.Name = "gccSTaxAmount"
        Me.gccSTaxAmount.OptionsColumn.AllowEdit = False
        Me.gccSTaxAmount.OptionsColumn.AllowFocus = False
        Me.gccSTaxAmount.OptionsColumn.ReadOnly = True
        Me.gccSTaxAmount.Visible = True
        Me.gccSTaxAmount.Width = 108
        '
        'txtTaxAmt
        '
        Me.txtTaxAmt.AutoHeight = False
        Me.txtTaxAmt.DisplayFormat.FormatString = "n2"
        Me.txtTaxAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTaxAmt.EditFormat.FormatString = "n2"
        Me.txtTaxAmt.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTaxAmt.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTaxAmt.MaskSettings.Set("mask", "n")
        Me.txtTaxAmt.Name = "txtTaxAmt"
        Me.txtTaxAmt.UseMaskAsDisplayFormat = True
        '
        'gccSNetAmtPayable
        '
        Me.gccSNetAmtPayable.Caption = "Net Amount"
        Me.gccSNetAmtPayable.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccSNetAmtPayable.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccSNetAmtPayable.FieldName = "NetAmtPayable"
        Me.gccSNetAmtPayable.MinWidth = 21
        Me.gccSNetAmtPayable.Name = "gccSNetAmtPayable"
        Me.gccSNetAmtPayable.OptionsColumn.AllowEdit = False
        Me.gccSNetAmtPayable.OptionsColumn.AllowFocus = False
        Me.gccSNetAmtPayable.OptionsColumn.ReadOnly = True
        Me.gccSNetAmtPayable.Visible = True
        Me.gccSNetAmtPayable.Width = 83
        '
        'gccSReference
        '
        Me.gccSReference.Caption = "Payment Reference"
        Me.gccSReference.FieldName = "PaymentRef"
        Me.gccSReference.MinWidth = 21
        Me.gccSReference.Name = "gccSReference"
        Me.gccSReference.OptionsColumn.AllowEdit = False
        Me.gccSReference.OptionsColumn.AllowFocus = False
        Me.gccSReference.OptionsColumn.ReadOnly = True
        Me.gccSReference.Visible = True
        Me.gccSReference.Width = 429
        '
        'gccCoBankAccountNo
        '
        Me.gccCoBankAccountNo.Caption = "Payment via Bank Account"
        Me.gccCoBankAccountNo.FieldName = "CoBankAccNo"
        Me.gccCoBankAccountNo.MinWidth = 21
        Me.gccCoBankAccountNo.Name = "gccCoBankAccountNo"
        Me.gccCoBankAccountNo.OptionsColumn.AllowEdit = False
        Me.gccCoBankAccountNo.OptionsColumn.AllowFocus = False
        Me.gccCoBankAccountNo.OptionsColumn.ReadOnly = True
        Me.gccCoBankAccountNo.Visible = True
        Me.gccCoBankAccountNo.Width = 81
        '
        'gccSPayFlag
        '
        Me.gccSPayFlag.Caption = "PayFlag"
        Me.gccSPayFlag.FieldName = "PayFlag"
        Me.gccSPayFlag.MinWidth = 21
        Me.gccSPayFlag.Name = "gccSPayFlag"
        Me.gccSPayFlag.OptionsColumn.AllowEdit = False
        Me.gccSPayFlag.OptionsColumn.AllowFocus = False
        Me.gccSPayFlag.OptionsColumn.ReadOnly = True
        Me.gccSPayFlag.Width = 81
        '
        'chkEdit
        '
        Me.chkEdit.AutoHeight = False
        Me.chkEdit.Name = "chkEdit"
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "Status"
        Me.BandedGridColumn1.FieldName = "PaymentStatus"
        Me.BandedGridColumn1.MinWidth = 21
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn1.OptionsColumn.AllowFocus = False
        Me.BandedGridColumn1.OptionsColumn.ReadOnly = True
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 139
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.GridBand1.AppearanceHeader.Options.UseFont = True
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "Agent"
        Me.GridBand1.Columns.Add(Me.gccSPaymentStatus)
        Me.GridBand1.Columns.Add(Me.gccSAgentCode)
        Me.GridBand1.Columns.Add(Me.gccSAgentName)
        Me.GridBand1.MinWidth = 26
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 443
        '
        'gridBand2
        '
        Me.gridBand2.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand2.AppearanceHeader.Options.UseFont = True
        Me.gridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand2.Caption = "Total Earned"
        Me.gridBand2.MinWidth = 21
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.Visible = False
        Me.gridBand2.VisibleIndex = -1
        Me.gridBand2.Width = 257
        '
        'gridBand3
        '
        Me.gridBand3.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand3.AppearanceHeader.Options.UseFont = True
        Me.gridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand3.Caption = "Total Paid"
        Me.gridBand3.MinWidth = 22
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.Visible = False
        Me.gridBand3.VisibleIndex = -1
        Me.gridBand3.Width = 257
        '
        'gridBand4
        '
        Me.gridBand4.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand4.AppearanceHeader.Options.UseFont = True
        Me.gridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand4.Caption = "Payment"
        Me.gridBand4.Columns.Add(Me.gccSGrossAmtPayable)
        Me.gridBand4.Columns.Add(Me.gccSCurrency)
        Me.gridBand4.Columns.Add(Me.gccSWTHTaxRate)
        Me.gridBand4.Columns.Add(Me.gccSTaxAmount)
        Me.gridBand4.Columns.Add(Me.gccSNetAmtPayable)
        Me.gridBand4.MinWidth = 22
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.VisibleIndex = 1
        Me.gridBand4.Width = 483
        '
        'gridBand5
        '
        Me.gridBand5.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.gridBand5.AppearanceHeader.Options.UseFont = True
        Me.gridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand5.Caption = "Payment Reference"
        Me.gridBand5.Columns.Add(Me.gccSReference)
        Me.gridBand5.MinWidth = 429
        Me.gridBand5.Name = "gridBand5"
        Me.gridBand5.VisibleIndex = 2
        Me.gridBand5.Width = 429
        '
        'FormRAGAgentPaymentDifference
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1499, 576)
        Me.Controls.Add(Me.gcAgentCommSumDiff)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "FormRAGAgentPaymentDifference"
        Me.Text = "FormRAGAgentPaymentDifference"
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcAgentCommSumDiff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bgvSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pHeader As Panel
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LblHeaderDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcAgentCommSumDiff As DevExpress.XtraGrid.GridControl
    Friend WithEvents bgvSum As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents chkEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccSPaymentStatus As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSAgentCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSAgentName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSGrossAmtPayable As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSCurrency As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSWTHTaxRate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents txtRate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gccSTaxAmount As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents txtTaxAmt As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gccSNetAmtPayable As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSReference As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSelectFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccCoBankAccountNo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccSPayFlag As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
