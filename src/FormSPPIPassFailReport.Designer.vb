Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraCharts


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSPPIPassFailReport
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
        Dim GridFormatRule4 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue4 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSPPIPassFailReport))
        Me.GvColTestResult = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridData = New DevExpress.XtraGrid.GridControl()
        Me.GridViewData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColStockName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColParcelID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColUFV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCostFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColMarketValueFC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GrpHeader = New DevExpress.XtraEditors.GroupControl()
        Me.PnButton = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOverwrite = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnExport = New DevExpress.XtraEditors.SimpleButton()
        Me.DtRptDate = New DevExpress.XtraEditors.DateEdit()
        Me.LblRptDate = New System.Windows.Forms.Label()
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpHeader.SuspendLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnButton.SuspendLayout()
        CType(Me.DtRptDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtRptDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GvColTestResult
        '
        Me.GvColTestResult.Caption = "SPPI Test Result"
        Me.GvColTestResult.FieldName = "TestResult"
        Me.GvColTestResult.Name = "GvColTestResult"
        Me.GvColTestResult.Visible = True
        Me.GvColTestResult.VisibleIndex = 8
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Location = New System.Drawing.Point(0, 110)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(1084, 551)
        Me.GridData.TabIndex = 3
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColDate, Me.GvColFundCode, Me.GvColStockCode, Me.GvColStockName, Me.GvColParcelID, Me.GvColUFV, Me.GvColCostFC, Me.GvColMarketValueFC, Me.GvColTestResult})
        GridFormatRule1.Column = Me.GvColTestResult
        GridFormatRule1.ColumnApplyTo = Me.GvColTestResult
        GridFormatRule1.Name = "Pass"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "PASS"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColTestResult
        GridFormatRule2.ColumnApplyTo = Me.GvColTestResult
        GridFormatRule2.Name = "Fail"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "FAIL"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        GridFormatRule3.Column = Me.GvColTestResult
        GridFormatRule3.ColumnApplyTo = Me.GvColTestResult
        GridFormatRule3.Name = "Pending"
        FormatConditionRuleValue3.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue3.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue3.Value1 = "PENDING"
        GridFormatRule3.Rule = FormatConditionRuleValue3
        GridFormatRule4.Column = Me.GvColTestResult
        GridFormatRule4.ColumnApplyTo = Me.GvColTestResult
        GridFormatRule4.Name = "NeedsFurtherReview"
        FormatConditionRuleValue4.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue4.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue4.Value1 = "NEEDS FURTHER REVIEW"
        GridFormatRule4.Rule = FormatConditionRuleValue4
        Me.GridViewData.FormatRules.Add(GridFormatRule1)
        Me.GridViewData.FormatRules.Add(GridFormatRule2)
        Me.GridViewData.FormatRules.Add(GridFormatRule3)
        Me.GridViewData.FormatRules.Add(GridFormatRule4)
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewData.OptionsBehavior.Editable = False
        Me.GridViewData.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewData.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewData.OptionsView.ColumnAutoWidth = False
        Me.GridViewData.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        '
        'GvColDate
        '
        Me.GvColDate.Caption = "Date"
        Me.GvColDate.FieldName = "HistoryDate"
        Me.GvColDate.Name = "GvColDate"
        Me.GvColDate.Visible = True
        Me.GvColDate.VisibleIndex = 0
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "Fund Code"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 1
        '
        'GvColStockCode
        '
        Me.GvColStockCode.Caption = "Stock Code"
        Me.GvColStockCode.FieldName = "qStockCode"
        Me.GvColStockCode.Name = "GvColStockCode"
        Me.GvColStockCode.Visible = True
        Me.GvColStockCode.VisibleIndex = 2
        '
        'GvColStockName
        '
        Me.GvColStockName.Caption = "Stock Name"
        Me.GvColStockName.FieldName = "StockName"
        Me.GvColStockName.Name = "GvColStockName"
        Me.GvColStockName.Visible = True
        Me.GvColStockName.VisibleIndex = 3
        '
        'GvColParcelID
        '
        Me.GvColParcelID.Caption = "Parcel ID"
        Me.GvColParcelID.FieldName = "ParcelID"
        Me.GvColParcelID.Name = "GvColParcelID"
        Me.GvColParcelID.Visible = True
        Me.GvColParcelID.VisibleIndex = 4
        '
        'GvColUFV
        '
        Me.GvColUFV.Caption = "Unit Face Value"
        Me.GvColUFV.DisplayFormat.FormatString = "{0:n}"
        Me.GvColUFV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColUFV.FieldName = "UnitFaceValue"
        Me.GvColUFV.Name = "GvColUFV"
        Me.GvColUFV.Visible = True
        Me.GvColUFV.VisibleIndex = 5
        '
        'GvColCostFC
        '
        Me.GvColCostFC.Caption = "Cost FC"
        Me.GvColCostFC.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCostFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCostFC.FieldName = "CostFC"
        Me.GvColCostFC.Name = "GvColCostFC"
        Me.GvColCostFC.Visible = True
        Me.GvColCostFC.VisibleIndex = 6
        '
        'GvColMarketValueFC
        '
        Me.GvColMarketValueFC.Caption = "Market Value FC"
        Me.GvColMarketValueFC.DisplayFormat.FormatString = "{0:n}"
        Me.GvColMarketValueFC.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColMarketValueFC.FieldName = "MarketValueFC"
        Me.GvColMarketValueFC.Name = "GvColMarketValueFC"
        Me.GvColMarketValueFC.Visible = True
        Me.GvColMarketValueFC.VisibleIndex = 7
        '
        'GrpHeader
        '
        Me.GrpHeader.Controls.Add(Me.PnButton)
        Me.GrpHeader.Controls.Add(Me.DtRptDate)
        Me.GrpHeader.Controls.Add(Me.LblRptDate)
        Me.GrpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpHeader.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GrpHeader.Location = New System.Drawing.Point(0, 0)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(1084, 110)
        Me.GrpHeader.TabIndex = 2
        Me.GrpHeader.Text = "GrpHeader"
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnOverwrite)
        Me.PnButton.Controls.Add(Me.BtnExport)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(882, 21)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(200, 87)
        Me.PnButton.TabIndex = 13
        '
        'BtnOverwrite
        '
        Me.BtnOverwrite.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnOverwrite.Appearance.Options.UseTextOptions = True
        Me.BtnOverwrite.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnOverwrite.ImageOptions.Image = CType(resources.GetObject("BtnOverwrite.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOverwrite.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnOverwrite.Location = New System.Drawing.Point(34, 11)
        Me.BtnOverwrite.Name = "BtnOverwrite"
        Me.BtnOverwrite.Size = New System.Drawing.Size(75, 66)
        Me.BtnOverwrite.TabIndex = 11
        Me.BtnOverwrite.Text = "Overwrite Test Result"
        '
        'BtnExport
        '
        Me.BtnExport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnExport.ImageOptions.Image = CType(resources.GetObject("BtnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BtnExport.Location = New System.Drawing.Point(115, 11)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(75, 66)
        Me.BtnExport.TabIndex = 10
        Me.BtnExport.Text = "BtnExport"
        '
        'DtRptDate
        '
        Me.DtRptDate.EditValue = Nothing
        Me.DtRptDate.Location = New System.Drawing.Point(128, 36)
        Me.DtRptDate.Name = "DtRptDate"
        Me.DtRptDate.Properties.Appearance.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DtRptDate.Properties.Appearance.Options.UseBackColor = True
        Me.DtRptDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtRptDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DtRptDate.Size = New System.Drawing.Size(150, 20)
        Me.DtRptDate.TabIndex = 12
        '
        'LblRptDate
        '
        Me.LblRptDate.AutoSize = True
        Me.LblRptDate.Location = New System.Drawing.Point(28, 39)
        Me.LblRptDate.Name = "LblRptDate"
        Me.LblRptDate.Size = New System.Drawing.Size(60, 13)
        Me.LblRptDate.TabIndex = 11
        Me.LblRptDate.Text = "LblRptDate"
        '
        'FormSPPIPassFailReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 661)
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.GrpHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSPPIPassFailReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormSPPIPassFailReport"
        CType(Me.GridData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpHeader.ResumeLayout(False)
        Me.GrpHeader.PerformLayout()
        CType(Me.PnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnButton.ResumeLayout(False)
        CType(Me.DtRptDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DtRptDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewData As GridView
    Friend WithEvents GrpHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DtRptDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblRptDate As Label
    Friend WithEvents GvColDate As GridColumn
    Friend WithEvents GvColFundCode As GridColumn
    Friend WithEvents GvColStockCode As GridColumn
    Friend WithEvents GvColStockName As GridColumn
    Friend WithEvents GvColParcelID As GridColumn
    Friend WithEvents GvColUFV As GridColumn
    Friend WithEvents GvColCostFC As GridColumn
    Friend WithEvents GvColMarketValueFC As GridColumn
    Friend WithEvents GvColTestResult As GridColumn
    Friend WithEvents BtnOverwrite As DevExpress.XtraEditors.SimpleButton
End Class
