<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormClientViewTran
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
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
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue5 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gcUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSCGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUPFrCharAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcOtherFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSCNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdHoldingDetail = New DevExpress.XtraGrid.GridControl()
        Me.grdHoldingDetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcEventTrxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTrnDesc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcOriCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPayDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAccDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUPFrCharRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CumUnits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.buttonExport = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.BtnExport = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdHoldingDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdHoldingDetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.buttonExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcUFV
        '
        Me.gcUFV.Caption = "Units"
        Me.gcUFV.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gcUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcUFV.FieldName = "UnitFaceValue"
        Me.gcUFV.MinWidth = 23
        Me.gcUFV.Name = "gcUFV"
        Me.gcUFV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UnitFaceValue", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gcUFV.Visible = True
        Me.gcUFV.VisibleIndex = 8
        Me.gcUFV.Width = 87
        '
        'gcSCGrossProceed
        '
        Me.gcSCGrossProceed.Caption = "SC Gross Amount"
        Me.gcSCGrossProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gcSCGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSCGrossProceed.FieldName = "SCGrossProceed"
        Me.gcSCGrossProceed.MinWidth = 23
        Me.gcSCGrossProceed.Name = "gcSCGrossProceed"
        Me.gcSCGrossProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCGrossProceed", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gcSCGrossProceed.Visible = True
        Me.gcSCGrossProceed.VisibleIndex = 10
        Me.gcSCGrossProceed.Width = 87
        '
        'gcUPFrCharAmt
        '
        Me.gcUPFrCharAmt.Caption = "Upfront Charges"
        Me.gcUPFrCharAmt.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gcUPFrCharAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcUPFrCharAmt.FieldName = "UPFrCharAmt1"
        Me.gcUPFrCharAmt.MinWidth = 23
        Me.gcUPFrCharAmt.Name = "gcUPFrCharAmt"
        Me.gcUPFrCharAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "UPFrCharAmt1", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gcUPFrCharAmt.UnboundExpression = "[CpgUpFrAmt] + [UPFrCharAmt]"
        Me.gcUPFrCharAmt.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.gcUPFrCharAmt.Visible = True
        Me.gcUPFrCharAmt.VisibleIndex = 12
        Me.gcUPFrCharAmt.Width = 87
        '
        'gcOtherFee
        '
        Me.gcOtherFee.Caption = "Othe rFee"
        Me.gcOtherFee.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gcOtherFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcOtherFee.FieldName = "OtherFee"
        Me.gcOtherFee.MinWidth = 23
        Me.gcOtherFee.Name = "gcOtherFee"
        Me.gcOtherFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OtherFee", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gcOtherFee.Visible = True
        Me.gcOtherFee.VisibleIndex = 13
        Me.gcOtherFee.Width = 87
        '
        'gcSCNetProceed
        '
        Me.gcSCNetProceed.Caption = "Net Amount"
        Me.gcSCNetProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gcSCNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcSCNetProceed.FieldName = "SCNetProceed"
        Me.gcSCNetProceed.MinWidth = 23
        Me.gcSCNetProceed.Name = "gcSCNetProceed"
        Me.gcSCNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SCNetProceed", "{0:#,##0.00;(#,##0.00);0.00}")})
        Me.gcSCNetProceed.Visible = True
        Me.gcSCNetProceed.VisibleIndex = 14
        Me.gcSCNetProceed.Width = 87
        '
        'grdHoldingDetail
        '
        Me.grdHoldingDetail.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdHoldingDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdHoldingDetail.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdHoldingDetail.Location = New System.Drawing.Point(0, 0)
        Me.grdHoldingDetail.MainView = Me.grdHoldingDetailView
        Me.grdHoldingDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdHoldingDetail.Name = "grdHoldingDetail"
        Me.grdHoldingDetail.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.buttonExport})
        Me.grdHoldingDetail.Size = New System.Drawing.Size(1153, 575)
        Me.grdHoldingDetail.TabIndex = 37
        Me.grdHoldingDetail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdHoldingDetailView})
        '
        'grdHoldingDetailView
        '
        Me.grdHoldingDetailView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcEventTrxID, Me.gcTrnCode, Me.gcTrnDesc, Me.gcFundCode, Me.gcOriCode, Me.gcFundName, Me.gcPayDate, Me.gcAccDate, Me.gcUFV, Me.gcTranPrice, Me.gcSCGrossProceed, Me.gcUPFrCharRate, Me.gcUPFrCharAmt, Me.gcOtherFee, Me.gcSCNetProceed, Me.CumUnits})
        Me.grdHoldingDetailView.DetailHeight = 431
        GridFormatRule1.Column = Me.gcUFV
        GridFormatRule1.ColumnApplyTo = Me.gcUFV
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue1.Value1 = CType(0.0R, Object)
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gcSCGrossProceed
        GridFormatRule2.ColumnApplyTo = Me.gcSCGrossProceed
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue2.Value1 = CType(0.0R, Object)
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.gcUPFrCharAmt
        GridFormatRule3.ColumnApplyTo = Me.gcUPFrCharAmt
        GridFormatRule3.Name = "Format2"
        FormatConditionRuleValue3.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue3.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue3.Value1 = CType(0.0R, Object)
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.gcOtherFee
        GridFormatRule4.ColumnApplyTo = Me.gcOtherFee
        GridFormatRule4.Name = "Format3"
        FormatConditionRuleValue4.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue4.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue4.Value1 = CType(0.0R, Object)
        GridFormatRule4.Rule = FormatConditionRuleValue4
        GridFormatRule5.Column = Me.gcSCNetProceed
        GridFormatRule5.ColumnApplyTo = Me.gcSCNetProceed
        GridFormatRule5.Name = "Format4"
        FormatConditionRuleValue5.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue5.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Less
        FormatConditionRuleValue5.Value1 = CType(0.0R, Object)
        GridFormatRule5.Rule = FormatConditionRuleValue5
        Me.grdHoldingDetailView.FormatRules.Add(GridFormatRule1)
        Me.grdHoldingDetailView.FormatRules.Add(GridFormatRule2)
        Me.grdHoldingDetailView.FormatRules.Add(GridFormatRule3)
        Me.grdHoldingDetailView.FormatRules.Add(GridFormatRule4)
        Me.grdHoldingDetailView.FormatRules.Add(GridFormatRule5)
        Me.grdHoldingDetailView.GridControl = Me.grdHoldingDetail
        Me.grdHoldingDetailView.Name = "grdHoldingDetailView"
        Me.grdHoldingDetailView.OptionsBehavior.Editable = False
        Me.grdHoldingDetailView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.grdHoldingDetailView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grdHoldingDetailView.OptionsView.ColumnAutoWidth = False
        Me.grdHoldingDetailView.OptionsView.ShowFooter = True
        '
        'gcEventTrxID
        '
        Me.gcEventTrxID.Caption = "Reference ID"
        Me.gcEventTrxID.FieldName = "qEventTrxID"
        Me.gcEventTrxID.MinWidth = 23
        Me.gcEventTrxID.Name = "gcEventTrxID"
        Me.gcEventTrxID.Visible = True
        Me.gcEventTrxID.VisibleIndex = 0
        Me.gcEventTrxID.Width = 87
        '
        'gcTrnCode
        '
        Me.gcTrnCode.Caption = "Tran Code"
        Me.gcTrnCode.FieldName = "qTrnCode"
        Me.gcTrnCode.MinWidth = 23
        Me.gcTrnCode.Name = "gcTrnCode"
        Me.gcTrnCode.Visible = True
        Me.gcTrnCode.VisibleIndex = 1
        Me.gcTrnCode.Width = 87
        '
        'gcTrnDesc
        '
        Me.gcTrnDesc.Caption = "Tran Type"
        Me.gcTrnDesc.FieldName = "TrnDesc"
        Me.gcTrnDesc.MinWidth = 24
        Me.gcTrnDesc.Name = "gcTrnDesc"
        Me.gcTrnDesc.Visible = True
        Me.gcTrnDesc.VisibleIndex = 2
        Me.gcTrnDesc.Width = 87
        '
        'gcFundCode
        '
        Me.gcFundCode.Caption = "Fund Code"
        Me.gcFundCode.FieldName = "qFundCode"
        Me.gcFundCode.MinWidth = 24
        Me.gcFundCode.Name = "gcFundCode"
        Me.gcFundCode.Visible = True
        Me.gcFundCode.VisibleIndex = 3
        Me.gcFundCode.Width = 87
        '
        'gcOriCode
        '
        Me.gcOriCode.Caption = "Original Code"
        Me.gcOriCode.FieldName = "OriCode"
        Me.gcOriCode.MinWidth = 24
        Me.gcOriCode.Name = "gcOriCode"
        Me.gcOriCode.Visible = True
        Me.gcOriCode.VisibleIndex = 4
        Me.gcOriCode.Width = 87
        '
        'gcFundName
        '
        Me.gcFundName.Caption = "Fund Name"
        Me.gcFundName.FieldName = "FundName"
        Me.gcFundName.MinWidth = 24
        Me.gcFundName.Name = "gcFundName"
        Me.gcFundName.Visible = True
        Me.gcFundName.VisibleIndex = 5
        Me.gcFundName.Width = 87
        '
        'gcPayDate
        '
        Me.gcPayDate.Caption = "Pay Date"
        Me.gcPayDate.FieldName = "PayDate"
        Me.gcPayDate.MinWidth = 24
        Me.gcPayDate.Name = "gcPayDate"
        Me.gcPayDate.Visible = True
        Me.gcPayDate.VisibleIndex = 7
        Me.gcPayDate.Width = 87
        '
        'gcAccDate
        '
        Me.gcAccDate.Caption = "Date"
        Me.gcAccDate.FieldName = "AccDate"
        Me.gcAccDate.MinWidth = 23
        Me.gcAccDate.Name = "gcAccDate"
        Me.gcAccDate.Visible = True
        Me.gcAccDate.VisibleIndex = 6
        Me.gcAccDate.Width = 87
        '
        'gcTranPrice
        '
        Me.gcTranPrice.Caption = "Unit Price"
        Me.gcTranPrice.FieldName = "TranPrice"
        Me.gcTranPrice.MinWidth = 23
        Me.gcTranPrice.Name = "gcTranPrice"
        Me.gcTranPrice.Visible = True
        Me.gcTranPrice.VisibleIndex = 9
        Me.gcTranPrice.Width = 87
        '
        'gcUPFrCharRate
        '
        Me.gcUPFrCharRate.Caption = "UPFr Char Rate"
        Me.gcUPFrCharRate.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gcUPFrCharRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gcUPFrCharRate.FieldName = "UPFrCharRate"
        Me.gcUPFrCharRate.MinWidth = 24
        Me.gcUPFrCharRate.Name = "gcUPFrCharRate"
        Me.gcUPFrCharRate.Visible = True
        Me.gcUPFrCharRate.VisibleIndex = 11
        Me.gcUPFrCharRate.Width = 87
        '
        'CumUnits
        '
        Me.CumUnits.Caption = "Balance Units"
        Me.CumUnits.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.CumUnits.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CumUnits.FieldName = "CumUnits"
        Me.CumUnits.MinWidth = 24
        Me.CumUnits.Name = "CumUnits"
        Me.CumUnits.Visible = True
        Me.CumUnits.VisibleIndex = 15
        Me.CumUnits.Width = 87
        '
        'buttonExport
        '
        Me.buttonExport.AutoHeight = False
        ButtonImageOptions1.Image = My.Resources.Resources.Fendaren_Excel
        SerializableAppearanceObject13.Options.UseTextOptions = True
        SerializableAppearanceObject13.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        SerializableAppearanceObject13.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        SerializableAppearanceObject14.Options.UseTextOptions = True
        SerializableAppearanceObject14.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        SerializableAppearanceObject14.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        SerializableAppearanceObject15.Options.UseTextOptions = True
        SerializableAppearanceObject15.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        SerializableAppearanceObject15.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        SerializableAppearanceObject16.Options.UseTextOptions = True
        SerializableAppearanceObject16.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        SerializableAppearanceObject16.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.buttonExport.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Export", -1, True, True, True, ButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.buttonExport.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.buttonExport.Name = "buttonExport"
        '
        'BtnExport
        '
        Me.BtnExport.ImageOptions.Image = My.Resources.Resources.Fendaren_Excel
        Me.BtnExport.Location = New System.Drawing.Point(1021, 0)
        Me.BtnExport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(132, 43)
        ToolTipTitleItem1.Text = "Save Orders"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Click to Save Orders"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BtnExport.SuperTip = SuperToolTip1
        Me.BtnExport.TabIndex = 38
        Me.BtnExport.Text = "BtnExport"
        '
        'FormClientViewTran
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1153, 575)
        Me.Controls.Add(Me.BtnExport)
        Me.Controls.Add(Me.grdHoldingDetail)
        Me.Name = "FormClientViewTran"
        Me.Text = "FormClientViewTran"
        CType(Me.grdHoldingDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdHoldingDetailView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.buttonExport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdHoldingDetail As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdHoldingDetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcEventTrxID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTrnDesc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcOriCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPayDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAccDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSCGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUPFrCharRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUPFrCharAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcOtherFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSCNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CumUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents buttonExport As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton
End Class
