Imports System.ComponentModel
Imports DevExpress

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRLAgingAnalysis
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.gccNoDaysPastDue = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.grpResult = New DevExpress.XtraEditors.GroupControl()
        Me.gcAgingAnalysis = New DevExpress.XtraGrid.GridControl()
        Me.gvAgingAnalysis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gbDetails = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccLoanAccNo = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccBorrCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccBorrName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccCurrencyCode = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccLoanAmt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccOSAmt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccDueDate = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbPastDue = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccOSPmtPrincipal = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccOSPmtInt = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gbDays = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gccDaysCurrent = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccDaysR1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccDaysR2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccDaysR3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccDaysR4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gccDaysR5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.lblValueDtae = New DevExpress.XtraEditors.LabelControl()
        Me.lblTenor = New DevExpress.XtraEditors.LabelControl()
        Me.grpFilter = New DevExpress.XtraEditors.GroupControl()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbLoanAccCode = New FendarenControls.FendarenLookUpEdit()
        Me.lblLoanAccCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtTenor = New DevExpress.XtraEditors.TextEdit()
        Me.dtpValueDate = New DevExpress.XtraEditors.DateEdit()
        Me.dvpAR = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.grpResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpResult.SuspendLayout()
        CType(Me.gcAgingAnalysis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAgingAnalysis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFilter.SuspendLayout()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTenor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpAR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccNoDaysPastDue
        '
        Me.gccNoDaysPastDue.AppearanceHeader.Options.UseTextOptions = True
        Me.gccNoDaysPastDue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccNoDaysPastDue.Caption = "gccNoDaysPastDue"
        Me.gccNoDaysPastDue.FieldName = "DayPastDue"
        Me.gccNoDaysPastDue.Name = "gccNoDaysPastDue"
        Me.gccNoDaysPastDue.Visible = True
        Me.gccNoDaysPastDue.Width = 65
        '
        'grpResult
        '
        Me.grpResult.Controls.Add(Me.gcAgingAnalysis)
        Me.grpResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpResult.Location = New System.Drawing.Point(0, 122)
        Me.grpResult.Name = "grpResult"
        Me.grpResult.Size = New System.Drawing.Size(930, 488)
        Me.grpResult.TabIndex = 10
        Me.grpResult.Text = "grpResult"
        '
        'gcAgingAnalysis
        '
        Me.gcAgingAnalysis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcAgingAnalysis.Location = New System.Drawing.Point(2, 20)
        Me.gcAgingAnalysis.MainView = Me.gvAgingAnalysis
        Me.gcAgingAnalysis.Name = "gcAgingAnalysis"
        Me.gcAgingAnalysis.Size = New System.Drawing.Size(926, 466)
        Me.gcAgingAnalysis.TabIndex = 11
        Me.gcAgingAnalysis.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAgingAnalysis})
        '
        'gvAgingAnalysis
        '
        Me.gvAgingAnalysis.Appearance.EvenRow.BackColor = System.Drawing.Color.Azure
        Me.gvAgingAnalysis.Appearance.EvenRow.Options.UseBackColor = True
        Me.gvAgingAnalysis.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvAgingAnalysis.Appearance.FocusedRow.Options.UseFont = True
        Me.gvAgingAnalysis.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gbDetails, Me.gbPastDue, Me.gbDays})
        Me.gvAgingAnalysis.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.gccLoanAccNo, Me.gccBorrCode, Me.gccBorrName, Me.gccCurrencyCode, Me.gccLoanAmt, Me.gccOSAmt, Me.gccDueDate, Me.gccNoDaysPastDue, Me.gccOSPmtPrincipal, Me.gccOSPmtInt, Me.gccDaysCurrent, Me.gccDaysR1, Me.gccDaysR2, Me.gccDaysR3, Me.gccDaysR4, Me.gccDaysR5})
        GridFormatRule1.Column = Me.gccNoDaysPastDue
        GridFormatRule1.ColumnApplyTo = Me.gccNoDaysPastDue
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = CType(0S, Short)
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.gvAgingAnalysis.FormatRules.Add(GridFormatRule1)
        Me.gvAgingAnalysis.GridControl = Me.gcAgingAnalysis
        Me.gvAgingAnalysis.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", Me.gccOSAmt, "{0:#,##0.00;(#,##0.00); -}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AuthorizedAmt", Me.gccLoanAmt, "{0:#,##0.00;(#,##0.00); -}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OvrDueRange1", Me.gccDaysR1, "{0:#,##0.00;(#,##0.00); -}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OvrDueRange2", Me.gccDaysR2, "{0:#,##0.00;(#,##0.00); -}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OvrDueRange3", Me.gccDaysR3, "{0:#,##0.00;(#,##0.00); -}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OvrDueRange4", Me.gccDaysR4, "{0:#,##0.00;(#,##0.00); -}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OvrDueRange5", Me.gccDaysR5, "{0:#,##0.00;(#,##0.00); -}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OSPmtPrincipal", Me.gccOSPmtPrincipal, "{0:#,##0.00;(#,##0.00); -}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OSPmtInt", Me.gccOSPmtInt, "{0:#,##0.00;(#,##0.00); -}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AmtNotDue", Me.gccDaysCurrent, "{0:#,##0.00;(#,##0.00); -}")})
        Me.gvAgingAnalysis.Name = "gvAgingAnalysis"
        Me.gvAgingAnalysis.OptionsBehavior.Editable = False
        Me.gvAgingAnalysis.OptionsBehavior.ReadOnly = True
        Me.gvAgingAnalysis.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvAgingAnalysis.OptionsView.ColumnAutoWidth = False
        Me.gvAgingAnalysis.OptionsView.EnableAppearanceEvenRow = True
        Me.gvAgingAnalysis.OptionsView.ShowFooter = True
        '
        'gbDetails
        '
        Me.gbDetails.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gbDetails.AppearanceHeader.Options.UseFont = True
        Me.gbDetails.AppearanceHeader.Options.UseTextOptions = True
        Me.gbDetails.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbDetails.Caption = "gbDetails"
        Me.gbDetails.Columns.Add(Me.gccLoanAccNo)
        Me.gbDetails.Columns.Add(Me.gccBorrCode)
        Me.gbDetails.Columns.Add(Me.gccBorrName)
        Me.gbDetails.Columns.Add(Me.gccCurrencyCode)
        Me.gbDetails.Columns.Add(Me.gccLoanAmt)
        Me.gbDetails.Columns.Add(Me.gccOSAmt)
        Me.gbDetails.Columns.Add(Me.gccDueDate)
        Me.gbDetails.Columns.Add(Me.gccNoDaysPastDue)
        Me.gbDetails.Name = "gbDetails"
        Me.gbDetails.VisibleIndex = 0
        Me.gbDetails.Width = 448
        '
        'gccLoanAccNo
        '
        Me.gccLoanAccNo.AppearanceHeader.Options.UseTextOptions = True
        Me.gccLoanAccNo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccLoanAccNo.Caption = "gccLoanAccNo"
        Me.gccLoanAccNo.FieldName = "qLoanAccCode"
        Me.gccLoanAccNo.Name = "gccLoanAccNo"
        Me.gccLoanAccNo.Visible = True
        Me.gccLoanAccNo.Width = 54
        '
        'gccBorrCode
        '
        Me.gccBorrCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccBorrCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccBorrCode.Caption = "gccBorrCode"
        Me.gccBorrCode.FieldName = "qBorrowerCode"
        Me.gccBorrCode.Name = "gccBorrCode"
        Me.gccBorrCode.Visible = True
        Me.gccBorrCode.Width = 58
        '
        'gccBorrName
        '
        Me.gccBorrName.AppearanceHeader.Options.UseTextOptions = True
        Me.gccBorrName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccBorrName.Caption = "gccBorrName"
        Me.gccBorrName.FieldName = "BorrowerName"
        Me.gccBorrName.Name = "gccBorrName"
        Me.gccBorrName.Visible = True
        Me.gccBorrName.Width = 54
        '
        'gccCurrencyCode
        '
        Me.gccCurrencyCode.AppearanceHeader.Options.UseTextOptions = True
        Me.gccCurrencyCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccCurrencyCode.Caption = "gccCurrencyCode"
        Me.gccCurrencyCode.FieldName = "qCurrencyCode"
        Me.gccCurrencyCode.Name = "gccCurrencyCode"
        Me.gccCurrencyCode.Visible = True
        Me.gccCurrencyCode.Width = 51
        '
        'gccLoanAmt
        '
        Me.gccLoanAmt.AppearanceHeader.Options.UseTextOptions = True
        Me.gccLoanAmt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccLoanAmt.Caption = "gccLoanAmt"
        Me.gccLoanAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccLoanAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccLoanAmt.FieldName = "AuthorizedAmt"
        Me.gccLoanAmt.Name = "gccLoanAmt"
        Me.gccLoanAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AuthorizedAmt", "{0:#,##0.00;(#,##0.00);- }")})
        Me.gccLoanAmt.Visible = True
        Me.gccLoanAmt.Width = 58
        '
        'gccOSAmt
        '
        Me.gccOSAmt.AppearanceHeader.Options.UseTextOptions = True
        Me.gccOSAmt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccOSAmt.Caption = "gccOSAmt"
        Me.gccOSAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOSAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOSAmt.FieldName = "UnitFaceValue"
        Me.gccOSAmt.Name = "gccOSAmt"
        Me.gccOSAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:#,##0.00;(#,##0.00);- }")})
        Me.gccOSAmt.Visible = True
        Me.gccOSAmt.Width = 54
        '
        'gccDueDate
        '
        Me.gccDueDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gccDueDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccDueDate.Caption = "gccDueDate"
        Me.gccDueDate.FieldName = "NCD"
        Me.gccDueDate.Name = "gccDueDate"
        Me.gccDueDate.Visible = True
        Me.gccDueDate.Width = 54
        '
        'gbPastDue
        '
        Me.gbPastDue.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gbPastDue.AppearanceHeader.Options.UseFont = True
        Me.gbPastDue.AppearanceHeader.Options.UseTextOptions = True
        Me.gbPastDue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbPastDue.Caption = "gbPastDue"
        Me.gbPastDue.Columns.Add(Me.gccOSPmtPrincipal)
        Me.gbPastDue.Columns.Add(Me.gccOSPmtInt)
        Me.gbPastDue.Name = "gbPastDue"
        Me.gbPastDue.VisibleIndex = 1
        Me.gbPastDue.Width = 131
        '
        'gccOSPmtPrincipal
        '
        Me.gccOSPmtPrincipal.AppearanceHeader.Options.UseTextOptions = True
        Me.gccOSPmtPrincipal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccOSPmtPrincipal.Caption = "gccOSPmtPrincipal"
        Me.gccOSPmtPrincipal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);- "
        Me.gccOSPmtPrincipal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOSPmtPrincipal.FieldName = "OSPmtPrincipal"
        Me.gccOSPmtPrincipal.Name = "gccOSPmtPrincipal"
        Me.gccOSPmtPrincipal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OSPmtPrincipal", "{0:#,##0.00;(#,##0.00);- }")})
        Me.gccOSPmtPrincipal.Visible = True
        Me.gccOSPmtPrincipal.Width = 58
        '
        'gccOSPmtInt
        '
        Me.gccOSPmtInt.AppearanceHeader.Options.UseTextOptions = True
        Me.gccOSPmtInt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccOSPmtInt.Caption = "gccOSPmtInt"
        Me.gccOSPmtInt.CustomizationCaption = "Numeric ""#,##0.00;(#,##0.00);0.00"""
        Me.gccOSPmtInt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);- "
        Me.gccOSPmtInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOSPmtInt.FieldName = "OSPmtInt"
        Me.gccOSPmtInt.Name = "gccOSPmtInt"
        Me.gccOSPmtInt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OSPmtInt", "{0:#,##0.00;(#,##0.00);- }")})
        Me.gccOSPmtInt.Visible = True
        Me.gccOSPmtInt.Width = 73
        '
        'gbDays
        '
        Me.gbDays.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gbDays.AppearanceHeader.Options.UseFont = True
        Me.gbDays.AppearanceHeader.Options.UseTextOptions = True
        Me.gbDays.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gbDays.Caption = "gbDays"
        Me.gbDays.Columns.Add(Me.gccDaysCurrent)
        Me.gbDays.Columns.Add(Me.gccDaysR1)
        Me.gbDays.Columns.Add(Me.gccDaysR2)
        Me.gbDays.Columns.Add(Me.gccDaysR3)
        Me.gbDays.Columns.Add(Me.gccDaysR4)
        Me.gbDays.Columns.Add(Me.gccDaysR5)
        Me.gbDays.Name = "gbDays"
        Me.gbDays.VisibleIndex = 2
        Me.gbDays.Width = 334
        '
        'gccDaysCurrent
        '
        Me.gccDaysCurrent.AppearanceHeader.Options.UseTextOptions = True
        Me.gccDaysCurrent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccDaysCurrent.Caption = "gccDaysCurrent"
        Me.gccDaysCurrent.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);- "
        Me.gccDaysCurrent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDaysCurrent.FieldName = "AmtNotDue"
        Me.gccDaysCurrent.Name = "gccDaysCurrent"
        Me.gccDaysCurrent.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "AmtNotDue", "{0:#,##0.00;(#,##0.00);- }")})
        Me.gccDaysCurrent.Visible = True
        Me.gccDaysCurrent.Width = 42
        '
        'gccDaysR1
        '
        Me.gccDaysR1.AppearanceHeader.Options.UseTextOptions = True
        Me.gccDaysR1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccDaysR1.Caption = "gccDaysR1"
        Me.gccDaysR1.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);- "
        Me.gccDaysR1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDaysR1.FieldName = "OvrDueRange1"
        Me.gccDaysR1.Name = "gccDaysR1"
        Me.gccDaysR1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OvrDueRange1", "{0:#,##0.00;(#,##0.00);- }")})
        Me.gccDaysR1.Visible = True
        Me.gccDaysR1.Width = 58
        '
        'gccDaysR2
        '
        Me.gccDaysR2.AppearanceHeader.Options.UseTextOptions = True
        Me.gccDaysR2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccDaysR2.Caption = "gccDaysR2"
        Me.gccDaysR2.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);- "
        Me.gccDaysR2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDaysR2.FieldName = "OvrDueRange2"
        Me.gccDaysR2.Name = "gccDaysR2"
        Me.gccDaysR2.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OvrDueRange2", "{0:#,##0.00;(#,##0.00);- }")})
        Me.gccDaysR2.Visible = True
        Me.gccDaysR2.Width = 48
        '
        'gccDaysR3
        '
        Me.gccDaysR3.AppearanceHeader.Options.UseTextOptions = True
        Me.gccDaysR3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccDaysR3.Caption = "gccDaysR3"
        Me.gccDaysR3.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);- "
        Me.gccDaysR3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDaysR3.FieldName = "OvrDueRange3"
        Me.gccDaysR3.Name = "gccDaysR3"
        Me.gccDaysR3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OvrDueRange3", "{0:#,##0.00;(#,##0.00);- }")})
        Me.gccDaysR3.Visible = True
        Me.gccDaysR3.Width = 48
        '
        'gccDaysR4
        '
        Me.gccDaysR4.AppearanceHeader.Options.UseTextOptions = True
        Me.gccDaysR4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccDaysR4.Caption = "gccDaysR4"
        Me.gccDaysR4.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);- "
        Me.gccDaysR4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDaysR4.FieldName = "OvrDueRange4"
        Me.gccDaysR4.Name = "gccDaysR4"
        Me.gccDaysR4.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OvrDueRange4", "{0:#,##0.00;(#,##0.00);- }")})
        Me.gccDaysR4.Visible = True
        Me.gccDaysR4.Width = 54
        '
        'gccDaysR5
        '
        Me.gccDaysR5.AppearanceHeader.Options.UseTextOptions = True
        Me.gccDaysR5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gccDaysR5.Caption = "gccDaysR5"
        Me.gccDaysR5.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);- "
        Me.gccDaysR5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccDaysR5.FieldName = "OvrDueRange5"
        Me.gccDaysR5.Name = "gccDaysR5"
        Me.gccDaysR5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OvrDueRange5", "{0:#,##0.00;(#,##0.00);- }")})
        Me.gccDaysR5.Visible = True
        Me.gccDaysR5.Width = 84
        '
        'lblValueDtae
        '
        Me.lblValueDtae.Location = New System.Drawing.Point(28, 35)
        Me.lblValueDtae.Name = "lblValueDtae"
        Me.lblValueDtae.Size = New System.Drawing.Size(59, 13)
        Me.lblValueDtae.TabIndex = 1
        Me.lblValueDtae.Text = "lblValueDtae"
        '
        'lblTenor
        '
        Me.lblTenor.Location = New System.Drawing.Point(28, 61)
        Me.lblTenor.Name = "lblTenor"
        Me.lblTenor.Size = New System.Drawing.Size(38, 13)
        Me.lblTenor.TabIndex = 3
        Me.lblTenor.Text = "lblTenor"
        '
        'grpFilter
        '
        Me.grpFilter.Controls.Add(Me.btnClear)
        Me.grpFilter.Controls.Add(Me.btnExport)
        Me.grpFilter.Controls.Add(Me.btnGenerate)
        Me.grpFilter.Controls.Add(Me.cmbLoanAccCode)
        Me.grpFilter.Controls.Add(Me.lblLoanAccCode)
        Me.grpFilter.Controls.Add(Me.txtTenor)
        Me.grpFilter.Controls.Add(Me.dtpValueDate)
        Me.grpFilter.Controls.Add(Me.lblTenor)
        Me.grpFilter.Controls.Add(Me.lblValueDtae)
        Me.grpFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpFilter.Location = New System.Drawing.Point(0, 0)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(930, 122)
        Me.grpFilter.TabIndex = 0
        Me.grpFilter.Text = "grpFilter"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnClear.Image = My.Resources.Resources.Delete
        Me.btnClear.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnClear.Location = New System.Drawing.Point(529, 47)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(84, 60)
        Me.btnClear.TabIndex = 9
        Me.btnClear.Text = "btnClear"
        '
        'btnExport
        '
        Me.btnExport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnExport.Image = My.Resources.Resources.Excel
        Me.btnExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnExport.Location = New System.Drawing.Point(439, 47)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(84, 60)
        Me.btnExport.TabIndex = 8
        Me.btnExport.Text = "btnExport"
        '
        'btnGenerate
        '
        Me.btnGenerate.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnGenerate.Image = My.Resources.Resources.Generate
        Me.btnGenerate.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGenerate.Location = New System.Drawing.Point(349, 47)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(84, 60)
        Me.btnGenerate.TabIndex = 7
        Me.btnGenerate.Text = "btnGenerate"
        '
        'cmbLoanAccCode
        '
        Me.cmbLoanAccCode.Location = New System.Drawing.Point(136, 84)
        Me.cmbLoanAccCode.Name = "cmbLoanAccCode"
        Me.cmbLoanAccCode.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmbLoanAccCode.Properties.Appearance.Options.UseBackColor = True
        Me.cmbLoanAccCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLoanAccCode.Properties.DropDownRows = 8
        Me.cmbLoanAccCode.Properties.ExportMode = DevExpress.XtraEditors.Repository.ExportMode.DisplayText
        Me.cmbLoanAccCode.Properties.HotTrackItems = False
        Me.cmbLoanAccCode.Properties.NullText = ""
        Me.cmbLoanAccCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbLoanAccCode.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.cmbLoanAccCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLoanAccCode.Size = New System.Drawing.Size(152, 20)
        Me.cmbLoanAccCode.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpAR.SetValidationRule(Me.cmbLoanAccCode, ConditionValidationRule1)
        '
        'lblLoanAccCode
        '
        Me.lblLoanAccCode.Location = New System.Drawing.Point(28, 87)
        Me.lblLoanAccCode.Name = "lblLoanAccCode"
        Me.lblLoanAccCode.Size = New System.Drawing.Size(75, 13)
        Me.lblLoanAccCode.TabIndex = 5
        Me.lblLoanAccCode.Text = "lblLoanAccCode"
        '
        'txtTenor
        '
        Me.txtTenor.Location = New System.Drawing.Point(136, 58)
        Me.txtTenor.Name = "txtTenor"
        Me.txtTenor.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.txtTenor.Properties.Appearance.Options.UseBackColor = True
        Me.txtTenor.Properties.Mask.EditMask = "n0"
        Me.txtTenor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTenor.Size = New System.Drawing.Size(152, 20)
        Me.txtTenor.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule2.ErrorText = "This value is not valid"
        ConditionValidationRule2.Value1 = CType(0S, Short)
        Me.dvpAR.SetValidationRule(Me.txtTenor, ConditionValidationRule2)
        '
        'dtpValueDate
        '
        Me.dtpValueDate.EditValue = Nothing
        Me.dtpValueDate.Location = New System.Drawing.Point(136, 32)
        Me.dtpValueDate.Name = "dtpValueDate"
        Me.dtpValueDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtpValueDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtpValueDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpValueDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtpValueDate.Size = New System.Drawing.Size(152, 20)
        Me.dtpValueDate.TabIndex = 2
        '
        'UcRLAgingAnalysis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpResult)
        Me.Controls.Add(Me.grpFilter)
        Me.Name = "UcRLAgingAnalysis"
        Me.Size = New System.Drawing.Size(930, 610)
        CType(Me.grpResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpResult.ResumeLayout(False)
        CType(Me.gcAgingAnalysis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAgingAnalysis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        CType(Me.cmbLoanAccCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTenor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpValueDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpAR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpResult As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblValueDtae As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTenor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpValueDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblLoanAccCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTenor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbLoanAccCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents btnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcAgingAnalysis As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAgingAnalysis As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gccLoanAccNo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccBorrCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccBorrName As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccCurrencyCode As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccLoanAmt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccOSAmt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccDueDate As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccNoDaysPastDue As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccOSPmtPrincipal As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccOSPmtInt As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccDaysCurrent As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccDaysR1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccDaysR2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccDaysR3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccDaysR4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gccDaysR5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gbDetails As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbPastDue As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gbDays As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dvpAR As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

End Class
