<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSPPIECLDiminutionReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSPPIECLDiminutionReport))
        Me.GvColDiminutionAmt = New DevExpress.XtraGrid.Columns.GridColumn()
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
        'GvColDiminutionAmt
        '
        Me.GvColDiminutionAmt.Caption = "Diminution Amount"
        Me.GvColDiminutionAmt.DisplayFormat.FormatString = "{0:n}"
        Me.GvColDiminutionAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColDiminutionAmt.FieldName = "Diminution"
        Me.GvColDiminutionAmt.Name = "GvColDiminutionAmt"
        Me.GvColDiminutionAmt.Visible = True
        Me.GvColDiminutionAmt.VisibleIndex = 8
        '
        'GridData
        '
        Me.GridData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridData.Location = New System.Drawing.Point(0, 110)
        Me.GridData.MainView = Me.GridViewData
        Me.GridData.Name = "GridData"
        Me.GridData.Size = New System.Drawing.Size(1084, 401)
        Me.GridData.TabIndex = 5
        Me.GridData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewData})
        '
        'GridViewData
        '
        Me.GridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColDate, Me.GvColFundCode, Me.GvColStockCode, Me.GvColStockName, Me.GvColParcelID, Me.GvColUFV, Me.GvColCostFC, Me.GvColMarketValueFC, Me.GvColDiminutionAmt})
        GridFormatRule1.Column = Me.GvColDiminutionAmt
        GridFormatRule1.ColumnApplyTo = Me.GvColDiminutionAmt
        GridFormatRule1.Name = "Pass"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "PASS"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Column = Me.GvColDiminutionAmt
        GridFormatRule2.ColumnApplyTo = Me.GvColDiminutionAmt
        GridFormatRule2.Name = "Fail"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightCoral
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "FAIL"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.GridViewData.FormatRules.Add(GridFormatRule1)
        Me.GridViewData.FormatRules.Add(GridFormatRule2)
        Me.GridViewData.GridControl = Me.GridData
        Me.GridViewData.Name = "GridViewData"
        Me.GridViewData.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewData.OptionsBehavior.Editable = False
        Me.GridViewData.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewData.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewData.OptionsView.ColumnAutoWidth = False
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
        Me.GrpHeader.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GrpHeader.Location = New System.Drawing.Point(0, 0)
        Me.GrpHeader.Name = "GrpHeader"
        Me.GrpHeader.Size = New System.Drawing.Size(1084, 110)
        Me.GrpHeader.TabIndex = 4
        Me.GrpHeader.Text = "GrpHeader"
        '
        'PnButton
        '
        Me.PnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PnButton.Controls.Add(Me.BtnExport)
        Me.PnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnButton.Location = New System.Drawing.Point(882, 21)
        Me.PnButton.Name = "PnButton"
        Me.PnButton.Size = New System.Drawing.Size(200, 87)
        Me.PnButton.TabIndex = 13
        '
        'BtnExport
        '
        Me.BtnExport.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.BtnExport.ImageOptions.Image = CType(resources.GetObject("BtnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnExport.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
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
        'FormSPPIECLDiminutionReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 511)
        Me.Controls.Add(Me.GridData)
        Me.Controls.Add(Me.GrpHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSPPIECLDiminutionReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormSPPIECLDiminutionReport"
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
    Friend WithEvents GridViewData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColParcelID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCostFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColMarketValueFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDiminutionAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GrpHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PnButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DtRptDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblRptDate As Label
End Class
