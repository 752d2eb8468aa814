<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcRAGenReport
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grpApprovalOption = New DevExpress.XtraEditors.GroupControl()
        Me.pButton = New DevExpress.XtraEditors.PanelControl()
        Me.btnLoadTran = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.dtEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.dtTradeDate = New DevExpress.XtraEditors.DateEdit()
        Me.lblTradeDate = New DevExpress.XtraEditors.LabelControl()
        Me.gcBreachTran = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvAttribute = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColnvType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLimitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColmnDeno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColfMandate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColmnTestValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvValueDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvHolding = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BtnAttribute = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grpApprovalOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpApprovalOption.SuspendLayout()
        CType(Me.pButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pButton.SuspendLayout()
        CType(Me.dtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBreachTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpApprovalOption
        '
        Me.grpApprovalOption.Controls.Add(Me.pButton)
        Me.grpApprovalOption.Controls.Add(Me.dtEndDate)
        Me.grpApprovalOption.Controls.Add(Me.lblEndDate)
        Me.grpApprovalOption.Controls.Add(Me.dtTradeDate)
        Me.grpApprovalOption.Controls.Add(Me.lblTradeDate)
        Me.grpApprovalOption.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpApprovalOption.Location = New System.Drawing.Point(0, 0)
        Me.grpApprovalOption.Name = "grpApprovalOption"
        Me.grpApprovalOption.Size = New System.Drawing.Size(800, 94)
        Me.grpApprovalOption.TabIndex = 34
        Me.grpApprovalOption.Text = "HdrRadarAudit Breach Report"
        '
        'pButton
        '
        Me.pButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pButton.Controls.Add(Me.BtnAttribute)
        Me.pButton.Controls.Add(Me.btnLoadTran)
        Me.pButton.Controls.Add(Me.btnBrowse)
        Me.pButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pButton.Location = New System.Drawing.Point(449, 23)
        Me.pButton.Name = "pButton"
        Me.pButton.Size = New System.Drawing.Size(349, 69)
        Me.pButton.TabIndex = 5
        '
        'btnLoadTran
        '
        Me.btnLoadTran.ImageOptions.Image = My.Resources.Resources.Refresh
        Me.btnLoadTran.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnLoadTran.Location = New System.Drawing.Point(125, 9)
        Me.btnLoadTran.Name = "btnLoadTran"
        Me.btnLoadTran.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem1.Text = "sLoad Transaction"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "sClick to List All Related Breach Transactions"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnLoadTran.SuperTip = SuperToolTip1
        Me.btnLoadTran.TabIndex = 5
        Me.btnLoadTran.Text = "bLoad Transactions"
        '
        'btnBrowse
        '
        Me.btnBrowse.ImageOptions.Image = My.Resources.Resources.Generate
        Me.btnBrowse.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnBrowse.Location = New System.Drawing.Point(231, 9)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem2.Text = "sBrowse"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "sClick to Regenerate Radar Audit."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnBrowse.SuperTip = SuperToolTip2
        Me.btnBrowse.TabIndex = 4
        Me.btnBrowse.Text = "bGenerate"
        '
        'dtEndDate
        '
        Me.dtEndDate.EditValue = Nothing
        Me.dtEndDate.Location = New System.Drawing.Point(116, 65)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtEndDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtEndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtEndDate.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem3.Text = "sEnd Date"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "sSelect End Date of the Breach"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.dtEndDate.SuperTip = SuperToolTip3
        Me.dtEndDate.TabIndex = 3
        '
        'lblEndDate
        '
        Me.lblEndDate.Location = New System.Drawing.Point(19, 68)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(64, 13)
        Me.lblEndDate.TabIndex = 4
        Me.lblEndDate.Text = "LblEnd Date :"
        '
        'dtTradeDate
        '
        Me.dtTradeDate.EditValue = Nothing
        Me.dtTradeDate.Location = New System.Drawing.Point(116, 29)
        Me.dtTradeDate.Name = "dtTradeDate"
        Me.dtTradeDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.dtTradeDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtTradeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTradeDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTradeDate.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem4.Text = "sTrade Date"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "sSelect Trade Date of the Breach"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.dtTradeDate.SuperTip = SuperToolTip4
        Me.dtTradeDate.TabIndex = 2
        '
        'lblTradeDate
        '
        Me.lblTradeDate.Location = New System.Drawing.Point(19, 32)
        Me.lblTradeDate.Name = "lblTradeDate"
        Me.lblTradeDate.Size = New System.Drawing.Size(74, 13)
        Me.lblTradeDate.TabIndex = 2
        Me.lblTradeDate.Text = "LblTrade Date :"
        '
        'gcBreachTran
        '
        Me.gcBreachTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBreachTran.Location = New System.Drawing.Point(0, 94)
        Me.gcBreachTran.MainView = Me.GridView
        Me.gcBreachTran.Name = "gcBreachTran"
        Me.gcBreachTran.Size = New System.Drawing.Size(800, 506)
        Me.gcBreachTran.TabIndex = 35
        Me.gcBreachTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvAttribute, Me.gvColFundName, Me.gvColnvType, Me.gvColLimitType, Me.gvColmnDeno, Me.gvColfMandate, Me.gvColmnTestValue, Me.gvValueDate, Me.gvHolding, Me.gvFundCode, Me.gvStockCode})
        Me.GridView.GridControl = Me.gcBreachTran
        Me.GridView.GroupCount = 1
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsView.ShowGroupedColumns = True
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColFundName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvAttribute
        '
        Me.gvAttribute.Caption = "cAttribute"
        Me.gvAttribute.FieldName = "Attribute"
        Me.gvAttribute.MinWidth = 150
        Me.gvAttribute.Name = "gvAttribute"
        Me.gvAttribute.Visible = True
        Me.gvAttribute.VisibleIndex = 1
        Me.gvAttribute.Width = 169
        '
        'gvColFundName
        '
        Me.gvColFundName.Caption = "cFundName"
        Me.gvColFundName.FieldName = "FundName"
        Me.gvColFundName.MinWidth = 150
        Me.gvColFundName.Name = "gvColFundName"
        Me.gvColFundName.Visible = True
        Me.gvColFundName.VisibleIndex = 0
        Me.gvColFundName.Width = 171
        '
        'gvColnvType
        '
        Me.gvColnvType.Caption = "cType"
        Me.gvColnvType.FieldName = "nvType"
        Me.gvColnvType.MinWidth = 10
        Me.gvColnvType.Name = "gvColnvType"
        Me.gvColnvType.Visible = True
        Me.gvColnvType.VisibleIndex = 2
        Me.gvColnvType.Width = 50
        '
        'gvColLimitType
        '
        Me.gvColLimitType.Caption = "cLimit Type"
        Me.gvColLimitType.FieldName = "LimitType"
        Me.gvColLimitType.Name = "gvColLimitType"
        Me.gvColLimitType.Visible = True
        Me.gvColLimitType.VisibleIndex = 3
        Me.gvColLimitType.Width = 87
        '
        'gvColmnDeno
        '
        Me.gvColmnDeno.Caption = "cDenominution"
        Me.gvColmnDeno.DisplayFormat.FormatString = "#,0.00"
        Me.gvColmnDeno.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColmnDeno.FieldName = "mnDeno"
        Me.gvColmnDeno.Name = "gvColmnDeno"
        Me.gvColmnDeno.Visible = True
        Me.gvColmnDeno.VisibleIndex = 5
        Me.gvColmnDeno.Width = 82
        '
        'gvColfMandate
        '
        Me.gvColfMandate.Caption = "cMandate"
        Me.gvColfMandate.DisplayFormat.FormatString = "#0.00%"
        Me.gvColfMandate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gvColfMandate.FieldName = "fMandate"
        Me.gvColfMandate.Name = "gvColfMandate"
        Me.gvColfMandate.Visible = True
        Me.gvColfMandate.VisibleIndex = 6
        Me.gvColfMandate.Width = 50
        '
        'gvColmnTestValue
        '
        Me.gvColmnTestValue.Caption = "cTest Value"
        Me.gvColmnTestValue.DisplayFormat.FormatString = "#,0.00"
        Me.gvColmnTestValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColmnTestValue.FieldName = "mnTestValue"
        Me.gvColmnTestValue.Name = "gvColmnTestValue"
        Me.gvColmnTestValue.Visible = True
        Me.gvColmnTestValue.VisibleIndex = 4
        Me.gvColmnTestValue.Width = 62
        '
        'gvValueDate
        '
        Me.gvValueDate.Caption = "cValue Date"
        Me.gvValueDate.FieldName = "ValueDate"
        Me.gvValueDate.Name = "gvValueDate"
        Me.gvValueDate.Visible = True
        Me.gvValueDate.VisibleIndex = 8
        '
        'gvHolding
        '
        Me.gvHolding.Caption = "cHolding"
        Me.gvHolding.DisplayFormat.FormatString = "p2"
        Me.gvHolding.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvHolding.FieldName = "gvHolding"
        Me.gvHolding.Name = "gvHolding"
        Me.gvHolding.UnboundExpression = "Iif([mnDeno] == 0, 0 ,[mnTestValue] / [mnDeno] )"
        Me.gvHolding.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.gvHolding.Visible = True
        Me.gvHolding.VisibleIndex = 7
        '
        'gvFundCode
        '
        Me.gvFundCode.Caption = "qFundCode"
        Me.gvFundCode.FieldName = "qFundCode"
        Me.gvFundCode.Name = "gvFundCode"
        '
        'gvStockCode
        '
        Me.gvStockCode.Caption = "qStockCode"
        Me.gvStockCode.FieldName = "qStockCode"
        Me.gvStockCode.Name = "gvStockCode"
        '
        'BtnAttribute
        '
        Me.BtnAttribute.ImageOptions.Image = My.Resources.Resources.Generate
        Me.BtnAttribute.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnAttribute.Location = New System.Drawing.Point(19, 10)
        Me.BtnAttribute.Name = "BtnAttribute"
        Me.BtnAttribute.Size = New System.Drawing.Size(100, 56)
        ToolTipTitleItem5.Text = "sLoad Transaction"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "sClick to List All Related Breach Transactions"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.BtnAttribute.SuperTip = SuperToolTip5
        Me.BtnAttribute.TabIndex = 6
        Me.BtnAttribute.Text = "bGenerate Attribute"
        '
        'UcRAGenReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcBreachTran)
        Me.Controls.Add(Me.grpApprovalOption)
        Me.Name = "UcRAGenReport"
        Me.Size = New System.Drawing.Size(800, 600)
        CType(Me.grpApprovalOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpApprovalOption.ResumeLayout(False)
        Me.grpApprovalOption.PerformLayout()
        CType(Me.pButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pButton.ResumeLayout(False)
        CType(Me.dtEndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTradeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBreachTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpApprovalOption As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtTradeDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTradeDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcBreachTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvAttribute As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColnvType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLimitType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColmnDeno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColfMandate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColmnTestValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dtEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gvValueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnLoadTran As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvHolding As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnAttribute As DevExpress.XtraEditors.SimpleButton

End Class
