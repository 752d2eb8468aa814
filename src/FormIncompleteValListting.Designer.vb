<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIncompleteValListting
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
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule3 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue3 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.gccUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMarketValueSC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMarketValueFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcValChk = New DevExpress.XtraGrid.GridControl()
        Me.gvValChk = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccMasterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccHistoryDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMarketValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccPriceCur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccExchgRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccAccruedInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCloseCycle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCheckType = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.gcValChk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvValChk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccUFV
        '
        Me.gccUFV.Caption = "gccUFV"
        Me.gccUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUFV.FieldName = "UnitFaceValue"
        Me.gccUFV.Name = "gccUFV"
        Me.gccUFV.Visible = True
        Me.gccUFV.VisibleIndex = 6
        '
        'gccMarketValueSC
        '
        Me.gccMarketValueSC.Caption = "gccMarketValueSC"
        Me.gccMarketValueSC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccMarketValueSC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMarketValueSC.FieldName = "MarketValueSC"
        Me.gccMarketValueSC.Name = "gccMarketValueSC"
        Me.gccMarketValueSC.Visible = True
        Me.gccMarketValueSC.VisibleIndex = 9
        '
        'gccMarketValueFC
        '
        Me.gccMarketValueFC.Caption = "gccMarketValueFC"
        Me.gccMarketValueFC.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccMarketValueFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMarketValueFC.FieldName = "MarketValueFC"
        Me.gccMarketValueFC.Name = "gccMarketValueFC"
        Me.gccMarketValueFC.Visible = True
        Me.gccMarketValueFC.VisibleIndex = 10
        '
        'gcValChk
        '
        Me.gcValChk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcValChk.Location = New System.Drawing.Point(0, 0)
        Me.gcValChk.MainView = Me.gvValChk
        Me.gcValChk.Name = "gcValChk"
        Me.gcValChk.Size = New System.Drawing.Size(844, 435)
        Me.gcValChk.TabIndex = 0
        Me.gcValChk.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvValChk})
        '
        'gvValChk
        '
        Me.gvValChk.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccMasterID, Me.gccHistoryDate, Me.gccMarketValueDate, Me.gccStockCode, Me.gccStockName, Me.gccStockCurrency, Me.gccUFV, Me.gccPriceCur, Me.gccExchgRate, Me.gccMarketValueSC, Me.gccMarketValueFC, Me.gccAccruedInterest, Me.gccCloseCycle, Me.gccCheckType})
        GridFormatRule1.Column = Me.gccUFV
        GridFormatRule1.ColumnApplyTo = Me.gccUFV
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = CDbl(0)
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccMarketValueSC
        GridFormatRule2.ColumnApplyTo = Me.gccMarketValueSC
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = CDbl(0)
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gccMarketValueFC
        GridFormatRule3.ColumnApplyTo = Me.gccMarketValueFC
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = CDbl(0)
        GridFormatRule3.Rule = FormatConditionRuleValue3
        Me.gvValChk.FormatRules.Add(GridFormatRule1)
        Me.gvValChk.FormatRules.Add(GridFormatRule2)
        Me.gvValChk.FormatRules.Add(GridFormatRule3)
        Me.gvValChk.GridControl = Me.gcValChk
        Me.gvValChk.GroupCount = 1
        Me.gvValChk.Name = "gvValChk"
        Me.gvValChk.OptionsBehavior.Editable = False
        Me.gvValChk.OptionsBehavior.ReadOnly = True
        Me.gvValChk.OptionsView.ColumnAutoWidth = False
        Me.gvValChk.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccCheckType, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccMasterID
        '
        Me.gccMasterID.Caption = "gccMasterID"
        Me.gccMasterID.FieldName = "qMasterID"
        Me.gccMasterID.Name = "gccMasterID"
        Me.gccMasterID.Visible = True
        Me.gccMasterID.VisibleIndex = 0
        '
        'gccHistoryDate
        '
        Me.gccHistoryDate.Caption = "gccHistoryDate"
        Me.gccHistoryDate.FieldName = "HistoryDate"
        Me.gccHistoryDate.Name = "gccHistoryDate"
        Me.gccHistoryDate.Visible = True
        Me.gccHistoryDate.VisibleIndex = 1
        '
        'gccMarketValueDate
        '
        Me.gccMarketValueDate.Caption = "gccMarketValueDate"
        Me.gccMarketValueDate.FieldName = "MarketValueDate"
        Me.gccMarketValueDate.Name = "gccMarketValueDate"
        Me.gccMarketValueDate.Visible = True
        Me.gccMarketValueDate.VisibleIndex = 2
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 3
        '
        'gccStockName
        '
        Me.gccStockName.Caption = "gccStockName"
        Me.gccStockName.FieldName = "StockName"
        Me.gccStockName.Name = "gccStockName"
        Me.gccStockName.Visible = True
        Me.gccStockName.VisibleIndex = 4
        '
        'gccStockCurrency
        '
        Me.gccStockCurrency.Caption = "gccStockCurrency"
        Me.gccStockCurrency.FieldName = "StockCurrency"
        Me.gccStockCurrency.Name = "gccStockCurrency"
        Me.gccStockCurrency.Visible = True
        Me.gccStockCurrency.VisibleIndex = 5
        '
        'gccPriceCur
        '
        Me.gccPriceCur.Caption = "gccPriceCur"
        Me.gccPriceCur.DisplayFormat.FormatString = "n4"
        Me.gccPriceCur.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccPriceCur.FieldName = "PriceCurr"
        Me.gccPriceCur.Name = "gccPriceCur"
        Me.gccPriceCur.Visible = True
        Me.gccPriceCur.VisibleIndex = 7
        '
        'gccExchgRate
        '
        Me.gccExchgRate.Caption = "gccExchgRate"
        Me.gccExchgRate.FieldName = "ExchgRate"
        Me.gccExchgRate.Name = "gccExchgRate"
        Me.gccExchgRate.Visible = True
        Me.gccExchgRate.VisibleIndex = 8
        '
        'gccAccruedInterest
        '
        Me.gccAccruedInterest.Caption = "gccAccruedInterest"
        Me.gccAccruedInterest.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccAccruedInterest.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccAccruedInterest.FieldName = "AccruedInterest"
        Me.gccAccruedInterest.Name = "gccAccruedInterest"
        Me.gccAccruedInterest.Visible = True
        Me.gccAccruedInterest.VisibleIndex = 11
        '
        'gccCloseCycle
        '
        Me.gccCloseCycle.Caption = "gccCloseCycle"
        Me.gccCloseCycle.FieldName = "CloseCycle"
        Me.gccCloseCycle.Name = "gccCloseCycle"
        Me.gccCloseCycle.Visible = True
        Me.gccCloseCycle.VisibleIndex = 12
        '
        'gccCheckType
        '
        Me.gccCheckType.Caption = "gccCheckType"
        Me.gccCheckType.FieldName = "CheckType"
        Me.gccCheckType.Name = "gccCheckType"
        Me.gccCheckType.Visible = True
        Me.gccCheckType.VisibleIndex = 13
        '
        'FormIncompleteValListting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 435)
        Me.Controls.Add(Me.gcValChk)
        Me.Name = "FormIncompleteValListting"
        Me.Text = "FormIncompleteValListting"
        CType(Me.gcValChk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvValChk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gcValChk As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvValChk As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccHistoryDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMarketValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPriceCur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMarketValueSC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMarketValueFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCloseCycle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAccruedInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMasterID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCheckType As DevExpress.XtraGrid.Columns.GridColumn
End Class
