<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UcUTFModelPortfolioMain
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcUTFModelPortfolioMain))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.BtnManageModelPortfolio = New DevExpress.XtraEditors.SimpleButton()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.HLRecDetail = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.GvColTotalNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColModelName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColqModelCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvOrderSummary = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColRecCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridOrderSummary = New DevExpress.XtraGrid.GridControl()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.LblDoubleClick = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.HLRecDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvOrderSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridOrderSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'SaveFile
        '
        Me.SaveFile.DefaultExt = "xls"
        Me.SaveFile.FileName = "Pool Orders"
        '
        'BtnManageModelPortfolio
        '
        Me.BtnManageModelPortfolio.Appearance.Options.UseTextOptions = True
        Me.BtnManageModelPortfolio.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnManageModelPortfolio.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnManageModelPortfolio.ImageOptions.ImageToTextIndent = 10
        Me.BtnManageModelPortfolio.ImageOptions.SvgImage = CType(resources.GetObject("BtnManageModalPortfolio.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnManageModelPortfolio.Location = New System.Drawing.Point(27, 24)
        Me.BtnManageModelPortfolio.Name = "BtnManageModelPortfolio"
        Me.BtnManageModelPortfolio.Size = New System.Drawing.Size(150, 50)
        Me.BtnManageModelPortfolio.TabIndex = 4
        Me.BtnManageModelPortfolio.Text = "Manage Model Portfolio"
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.BtnManageModelPortfolio)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(1360, 88)
        Me.PnTop.TabIndex = 6
        '
        'HLRecDetail
        '
        Me.HLRecDetail.AutoHeight = False
        Me.HLRecDetail.Name = "HLRecDetail"
        '
        'GvColTotalNAV
        '
        Me.GvColTotalNAV.AppearanceCell.Options.UseTextOptions = True
        Me.GvColTotalNAV.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTotalNAV.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColTotalNAV.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTotalNAV.Caption = "Total NAV"
        Me.GvColTotalNAV.DisplayFormat.FormatString = "{0:n}"
        Me.GvColTotalNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTotalNAV.FieldName = "TotalNAV"
        Me.GvColTotalNAV.Name = "GvColTotalNAV"
        Me.GvColTotalNAV.OptionsColumn.AllowEdit = False
        Me.GvColTotalNAV.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalNAV", "{0:n}")})
        Me.GvColTotalNAV.Visible = True
        Me.GvColTotalNAV.VisibleIndex = 2
        '
        'GvColModelName
        '
        Me.GvColModelName.Caption = "Model Name"
        Me.GvColModelName.FieldName = "StrategyName"
        Me.GvColModelName.Name = "GvColModelName"
        Me.GvColModelName.OptionsColumn.AllowEdit = False
        Me.GvColModelName.Visible = True
        Me.GvColModelName.VisibleIndex = 1
        '
        'GvColqModelCode
        '
        Me.GvColqModelCode.Caption = "Model Code"
        Me.GvColqModelCode.FieldName = "qStrategyCode"
        Me.GvColqModelCode.Name = "GvColqModelCode"
        Me.GvColqModelCode.OptionsColumn.AllowEdit = False
        Me.GvColqModelCode.Visible = True
        Me.GvColqModelCode.VisibleIndex = 0
        '
        'GvOrderSummary
        '
        Me.GvOrderSummary.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColqModelCode, Me.GvColModelName, Me.GvColRecCount, Me.GvColTotalNAV})
        GridFormatRule1.Name = "BUY"
        FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.LightGreen
        FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "BUY"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        GridFormatRule2.Name = "SELL"
        FormatConditionRuleValue2.Appearance.BackColor = System.Drawing.Color.LightPink
        FormatConditionRuleValue2.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue2.Value1 = "SELL"
        GridFormatRule2.Rule = FormatConditionRuleValue2
        Me.GvOrderSummary.FormatRules.Add(GridFormatRule1)
        Me.GvOrderSummary.FormatRules.Add(GridFormatRule2)
        Me.GvOrderSummary.GridControl = Me.GridOrderSummary
        Me.GvOrderSummary.Name = "GvOrderSummary"
        Me.GvOrderSummary.OptionsView.ShowFooter = True
        Me.GvOrderSummary.OptionsView.ShowGroupPanel = False
        '
        'GvColRecCount
        '
        Me.GvColRecCount.AppearanceCell.Options.UseTextOptions = True
        Me.GvColRecCount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColRecCount.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColRecCount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GvColRecCount.Caption = "No Of Funds"
        Me.GvColRecCount.ColumnEdit = Me.HLRecDetail
        Me.GvColRecCount.FieldName = "NoOfFund"
        Me.GvColRecCount.MaxWidth = 75
        Me.GvColRecCount.Name = "GvColRecCount"
        Me.GvColRecCount.OptionsColumn.ReadOnly = True
        Me.GvColRecCount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NoOfFund", "{0:n}")})
        Me.GvColRecCount.Visible = True
        Me.GvColRecCount.VisibleIndex = 3
        Me.GvColRecCount.Width = 50
        '
        'GridOrderSummary
        '
        Me.GridOrderSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrderSummary.Location = New System.Drawing.Point(0, 88)
        Me.GridOrderSummary.MainView = Me.GvOrderSummary
        Me.GridOrderSummary.Name = "GridOrderSummary"
        Me.GridOrderSummary.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.HLRecDetail})
        Me.GridOrderSummary.Size = New System.Drawing.Size(1360, 645)
        Me.GridOrderSummary.TabIndex = 7
        Me.GridOrderSummary.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvOrderSummary})
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.LblDoubleClick)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 733)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(1360, 35)
        Me.PnFooter.TabIndex = 68
        '
        'LblDoubleClick
        '
        Me.LblDoubleClick.Location = New System.Drawing.Point(13, 9)
        Me.LblDoubleClick.Name = "LblDoubleClick"
        Me.LblDoubleClick.Size = New System.Drawing.Size(140, 13)
        Me.LblDoubleClick.TabIndex = 0
        Me.LblDoubleClick.Text = "* Double-Click to View Details"
        '
        'UcUTFModelPortfolioMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridOrderSummary)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnTop)
        Me.Name = "UcUTFModelPortfolioMain"
        Me.Size = New System.Drawing.Size(1360, 768)
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        CType(Me.HLRecDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvOrderSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridOrderSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.PnFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveFile As SaveFileDialog
    Friend WithEvents BtnManageModelPortfolio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HLRecDetail As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents GvColTotalNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColModelName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColqModelCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvOrderSummary As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColRecCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridOrderSummary As DevExpress.XtraGrid.GridControl
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblDoubleClick As DevExpress.XtraEditors.LabelControl
End Class
