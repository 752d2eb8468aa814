<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUTFFoTrnListing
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
        Me.gccTrnType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.gcUTFFO = New DevExpress.XtraGrid.GridControl()
        Me.gvUTFFO = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccUTFOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUTFTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTranProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUpfrontRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUpfrontCharge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccUploaded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccRemarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCPName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gcUTFFO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvUTFFO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gccTrnType
        '
        Me.gccTrnType.Caption = "gccTrnType"
        Me.gccTrnType.FieldName = "TrnType"
        Me.gccTrnType.Name = "gccTrnType"
        Me.gccTrnType.OptionsColumn.AllowEdit = False
        Me.gccTrnType.Visible = True
        Me.gccTrnType.VisibleIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnCancel)
        Me.PanelControl1.Controls.Add(Me.btnEdit)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 666)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1481, 82)
        Me.PanelControl1.TabIndex = 68
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Delete
        Me.btnCancel.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(1277, 2)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(101, 78)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "btnCancel"
        '
        'btnEdit
        '
        Me.btnEdit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEdit.ImageOptions.Image = My.Resources.Resources.Edit
        Me.btnEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEdit.Location = New System.Drawing.Point(1378, 2)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(101, 78)
        Me.btnEdit.TabIndex = 6
        Me.btnEdit.Text = "btnEdit"
        '
        'gcUTFFO
        '
        Me.gcUTFFO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcUTFFO.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcUTFFO.Location = New System.Drawing.Point(0, 0)
        Me.gcUTFFO.MainView = Me.gvUTFFO
        Me.gcUTFFO.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcUTFFO.Name = "gcUTFFO"
        Me.gcUTFFO.Size = New System.Drawing.Size(1481, 666)
        Me.gcUTFFO.TabIndex = 4
        Me.gcUTFFO.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvUTFFO})
        '
        'gvUTFFO
        '
        Me.gvUTFFO.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccUTFOrderID, Me.gccUTFTrnID, Me.gccFundCode, Me.gccStockCode, Me.gccStockName, Me.gccTrnType, Me.gccTrnCode, Me.gccTradeDate, Me.gccValueDate, Me.gccCPCode, Me.gccOrderUnit, Me.gccOrderProceed, Me.gccTranPrice, Me.gccTranUnit, Me.gccTranProceed, Me.gccUpfrontRate, Me.gccUpfrontCharge, Me.gccGSTAmount, Me.gccUploaded, Me.gccStatus, Me.gccRemarks, Me.gccTrnGroup, Me.gccCPName})
        GridFormatRule1.Column = Me.gccTrnType
        GridFormatRule1.ColumnApplyTo = Me.gccTrnType
        GridFormatRule1.Description = Nothing
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.ForeColor = System.Drawing.Color.Green
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "BUY"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.gccTrnType
        GridFormatRule2.ColumnApplyTo = Me.gccTrnType
        GridFormatRule2.Description = Nothing
        GridFormatRule2.Name = "Format1"
        FormatConditionRuleValue2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue2.Appearance.ForeColor = System.Drawing.Color.Red
        FormatConditionRuleValue2.Appearance.Options.UseFont = True
        FormatConditionRuleValue2.Appearance.Options.UseForeColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "SELL"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.gvUTFFO.FormatRules.Add(GridFormatRule1)
        Me.gvUTFFO.FormatRules.Add(GridFormatRule2)
        Me.gvUTFFO.GridControl = Me.gcUTFFO
        Me.gvUTFFO.GroupCount = 3
        Me.gvUTFFO.Name = "gvUTFFO"
        Me.gvUTFFO.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gvUTFFO.OptionsSelection.MultiSelect = True
        Me.gvUTFFO.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.gvUTFFO.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvUTFFO.OptionsView.ColumnAutoWidth = False
        Me.gvUTFFO.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccCPName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccUTFOrderID, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccStockName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gccTrnGroup, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gccUTFOrderID
        '
        Me.gccUTFOrderID.Caption = "gccUTFOrderID"
        Me.gccUTFOrderID.FieldName = "qUTFOrderID"
        Me.gccUTFOrderID.Name = "gccUTFOrderID"
        Me.gccUTFOrderID.OptionsColumn.AllowEdit = False
        Me.gccUTFOrderID.Visible = True
        Me.gccUTFOrderID.VisibleIndex = 1
        '
        'gccUTFTrnID
        '
        Me.gccUTFTrnID.Caption = "gccUTFTrnID"
        Me.gccUTFTrnID.FieldName = "qUTFTrnID"
        Me.gccUTFTrnID.Name = "gccUTFTrnID"
        Me.gccUTFTrnID.OptionsColumn.AllowEdit = False
        Me.gccUTFTrnID.Visible = True
        Me.gccUTFTrnID.VisibleIndex = 1
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "gccFundCode"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 2
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "gccStockCode"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 3
        '
        'gccStockName
        '
        Me.gccStockName.Caption = "Stock Name"
        Me.gccStockName.FieldName = "StockName"
        Me.gccStockName.MinWidth = 25
        Me.gccStockName.Name = "gccStockName"
        Me.gccStockName.OptionsColumn.AllowEdit = False
        Me.gccStockName.Visible = True
        Me.gccStockName.VisibleIndex = 4
        Me.gccStockName.Width = 94
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "gccTrnCode"
        Me.gccTrnCode.FieldName = "qTrnCode"
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.OptionsColumn.AllowEdit = False
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 5
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "gccTradeDate"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 6
        '
        'gccValueDate
        '
        Me.gccValueDate.Caption = "gccValueDate"
        Me.gccValueDate.FieldName = "ValueDate"
        Me.gccValueDate.Name = "gccValueDate"
        Me.gccValueDate.OptionsColumn.AllowEdit = False
        Me.gccValueDate.Visible = True
        Me.gccValueDate.VisibleIndex = 7
        '
        'gccCPCode
        '
        Me.gccCPCode.Caption = "gccCPCode"
        Me.gccCPCode.FieldName = "qCPCode"
        Me.gccCPCode.Name = "gccCPCode"
        Me.gccCPCode.OptionsColumn.AllowEdit = False
        Me.gccCPCode.Visible = True
        Me.gccCPCode.VisibleIndex = 8
        '
        'gccOrderUnit
        '
        Me.gccOrderUnit.Caption = "gccOrderUnit"
        Me.gccOrderUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOrderUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderUnit.FieldName = "OrderUnit"
        Me.gccOrderUnit.Name = "gccOrderUnit"
        Me.gccOrderUnit.OptionsColumn.AllowEdit = False
        Me.gccOrderUnit.Visible = True
        Me.gccOrderUnit.VisibleIndex = 9
        '
        'gccOrderProceed
        '
        Me.gccOrderProceed.Caption = "gccOrderProceed"
        Me.gccOrderProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccOrderProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccOrderProceed.FieldName = "OrderProceed"
        Me.gccOrderProceed.Name = "gccOrderProceed"
        Me.gccOrderProceed.OptionsColumn.AllowEdit = False
        Me.gccOrderProceed.Visible = True
        Me.gccOrderProceed.VisibleIndex = 10
        '
        'gccTranPrice
        '
        Me.gccTranPrice.Caption = "gccTranPrice"
        Me.gccTranPrice.DisplayFormat.FormatString = "n4"
        Me.gccTranPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTranPrice.FieldName = "TranPrice"
        Me.gccTranPrice.Name = "gccTranPrice"
        Me.gccTranPrice.OptionsColumn.AllowEdit = False
        Me.gccTranPrice.Visible = True
        Me.gccTranPrice.VisibleIndex = 11
        '
        'gccTranUnit
        '
        Me.gccTranUnit.Caption = "gccTranUnit"
        Me.gccTranUnit.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTranUnit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTranUnit.FieldName = "TranUnit"
        Me.gccTranUnit.Name = "gccTranUnit"
        Me.gccTranUnit.OptionsColumn.AllowEdit = False
        Me.gccTranUnit.Visible = True
        Me.gccTranUnit.VisibleIndex = 12
        '
        'gccTranProceed
        '
        Me.gccTranProceed.Caption = "gccTranProceed"
        Me.gccTranProceed.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccTranProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccTranProceed.FieldName = "NetProceed"
        Me.gccTranProceed.Name = "gccTranProceed"
        Me.gccTranProceed.OptionsColumn.AllowEdit = False
        Me.gccTranProceed.Visible = True
        Me.gccTranProceed.VisibleIndex = 13
        '
        'gccUpfrontRate
        '
        Me.gccUpfrontRate.Caption = "Upfront Rate"
        Me.gccUpfrontRate.DisplayFormat.FormatString = "p4"
        Me.gccUpfrontRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUpfrontRate.FieldName = "UpfrontRate"
        Me.gccUpfrontRate.MinWidth = 25
        Me.gccUpfrontRate.Name = "gccUpfrontRate"
        Me.gccUpfrontRate.OptionsColumn.AllowEdit = False
        Me.gccUpfrontRate.Visible = True
        Me.gccUpfrontRate.VisibleIndex = 14
        Me.gccUpfrontRate.Width = 94
        '
        'gccUpfrontCharge
        '
        Me.gccUpfrontCharge.Caption = "Upfront Charge"
        Me.gccUpfrontCharge.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccUpfrontCharge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccUpfrontCharge.FieldName = "UpfrontCharge"
        Me.gccUpfrontCharge.MinWidth = 25
        Me.gccUpfrontCharge.Name = "gccUpfrontCharge"
        Me.gccUpfrontCharge.OptionsColumn.AllowEdit = False
        Me.gccUpfrontCharge.Visible = True
        Me.gccUpfrontCharge.VisibleIndex = 15
        Me.gccUpfrontCharge.Width = 94
        '
        'gccUploaded
        '
        Me.gccUploaded.Caption = "gccUploaded"
        Me.gccUploaded.FieldName = "Uploaded"
        Me.gccUploaded.Name = "gccUploaded"
        Me.gccUploaded.OptionsColumn.AllowEdit = False
        Me.gccUploaded.Visible = True
        Me.gccUploaded.VisibleIndex = 17
        '
        'gccStatus
        '
        Me.gccStatus.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gccStatus.AppearanceCell.ForeColor = System.Drawing.Color.DimGray
        Me.gccStatus.AppearanceCell.Options.UseFont = True
        Me.gccStatus.AppearanceCell.Options.UseForeColor = True
        Me.gccStatus.Caption = "gccStatus"
        Me.gccStatus.FieldName = "Status"
        Me.gccStatus.Name = "gccStatus"
        Me.gccStatus.OptionsColumn.AllowEdit = False
        Me.gccStatus.Visible = True
        Me.gccStatus.VisibleIndex = 18
        '
        'gccRemarks
        '
        Me.gccRemarks.Caption = "gccRemarks"
        Me.gccRemarks.FieldName = "Remarks"
        Me.gccRemarks.Name = "gccRemarks"
        Me.gccRemarks.OptionsColumn.AllowEdit = False
        Me.gccRemarks.Visible = True
        Me.gccRemarks.VisibleIndex = 19
        '
        'gccTrnGroup
        '
        Me.gccTrnGroup.Caption = "Tran. Code"
        Me.gccTrnGroup.FieldName = "TrnGroup"
        Me.gccTrnGroup.MinWidth = 25
        Me.gccTrnGroup.Name = "gccTrnGroup"
        Me.gccTrnGroup.OptionsColumn.AllowEdit = False
        Me.gccTrnGroup.Visible = True
        Me.gccTrnGroup.VisibleIndex = 20
        Me.gccTrnGroup.Width = 94
        '
        'gccCPName
        '
        Me.gccCPName.Caption = "Counter Party"
        Me.gccCPName.FieldName = "CPName"
        Me.gccCPName.MinWidth = 25
        Me.gccCPName.Name = "gccCPName"
        Me.gccCPName.Visible = True
        Me.gccCPName.VisibleIndex = 16
        Me.gccCPName.Width = 94
        '
        'gccGSTAmount
        '
        Me.gccGSTAmount.Caption = "Tax Amount"
        Me.gccGSTAmount.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);0.00"
        Me.gccGSTAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccGSTAmount.FieldName = "GSTAmount"
        Me.gccGSTAmount.MinWidth = 25
        Me.gccGSTAmount.Name = "gccGSTAmount"
        Me.gccGSTAmount.OptionsColumn.AllowEdit = False
        Me.gccGSTAmount.Visible = True
        Me.gccGSTAmount.VisibleIndex = 16
        Me.gccGSTAmount.Width = 94
        '
        'FormUTFFoTrnListing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1481, 748)
        Me.Controls.Add(Me.gcUTFFO)
        Me.Controls.Add(Me.PanelControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FormUTFFoTrnListing"
        Me.Text = "FormUTFFoTrnListing"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gcUTFFO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvUTFFO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcUTFFO As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvUTFFO As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranUnit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTranProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUploaded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRemarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUTFTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gccUTFOrderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCPName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUpfrontRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUpfrontCharge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccGSTAmount As DevExpress.XtraGrid.Columns.GridColumn
End Class
