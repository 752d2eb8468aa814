<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUTFMPFundList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUTFMPFundList))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule2 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue2 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.LblMP = New DevExpress.XtraEditors.LabelControl()
        Me.PnTop = New DevExpress.XtraEditors.PanelControl()
        Me.BtnRebalanceAll = New DevExpress.XtraEditors.SimpleButton()
        Me.GridMPFundList = New DevExpress.XtraGrid.GridControl()
        Me.GvMPFundList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColqFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColInvestmentAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColCashBalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HLRecDetail = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.PnFooter = New DevExpress.XtraEditors.PanelControl()
        Me.LblDoubleClick = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnTop.SuspendLayout()
        CType(Me.GridMPFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvMPFundList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HLRecDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblMP
        '
        Me.LblMP.Appearance.Font = New System.Drawing.Font("Arial", 17.0!)
        Me.LblMP.Appearance.Options.UseFont = True
        Me.LblMP.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblMP.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LblMP.Location = New System.Drawing.Point(47, 12)
        Me.LblMP.Name = "LblMP"
        Me.LblMP.Size = New System.Drawing.Size(741, 54)
        Me.LblMP.TabIndex = 10
        Me.LblMP.Text = "Model: "
        '
        'PnTop
        '
        Me.PnTop.Controls.Add(Me.BtnRebalanceAll)
        Me.PnTop.Controls.Add(Me.LblMP)
        Me.PnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnTop.Location = New System.Drawing.Point(0, 0)
        Me.PnTop.Name = "PnTop"
        Me.PnTop.Size = New System.Drawing.Size(999, 81)
        Me.PnTop.TabIndex = 13
        '
        'BtnRebalanceAll
        '
        Me.BtnRebalanceAll.Appearance.Options.UseTextOptions = True
        Me.BtnRebalanceAll.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BtnRebalanceAll.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnRebalanceAll.ImageOptions.ImageToTextIndent = 5
        Me.BtnRebalanceAll.ImageOptions.SvgImage = CType(resources.GetObject("BtnRebalanceAll.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnRebalanceAll.Location = New System.Drawing.Point(866, 21)
        Me.BtnRebalanceAll.Name = "BtnRebalanceAll"
        Me.BtnRebalanceAll.Size = New System.Drawing.Size(120, 45)
        Me.BtnRebalanceAll.TabIndex = 11
        Me.BtnRebalanceAll.Text = "Model Rebalancing"
        '
        'GridMPFundList
        '
        Me.GridMPFundList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMPFundList.Location = New System.Drawing.Point(0, 81)
        Me.GridMPFundList.MainView = Me.GvMPFundList
        Me.GridMPFundList.Name = "GridMPFundList"
        Me.GridMPFundList.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.HLRecDetail})
        Me.GridMPFundList.Size = New System.Drawing.Size(999, 652)
        Me.GridMPFundList.TabIndex = 14
        Me.GridMPFundList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvMPFundList})
        '
        'GvMPFundList
        '
        Me.GvMPFundList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColqFundCode, Me.GvColFundName, Me.GvColNAV, Me.GvColInvestmentAmt, Me.GvColCashBalance})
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
        Me.GvMPFundList.FormatRules.Add(GridFormatRule1)
        Me.GvMPFundList.FormatRules.Add(GridFormatRule2)
        Me.GvMPFundList.GridControl = Me.GridMPFundList
        Me.GvMPFundList.Name = "GvMPFundList"
        Me.GvMPFundList.OptionsView.ShowGroupPanel = False
        '
        'GvColqFundCode
        '
        Me.GvColqFundCode.Caption = "Fund Code"
        Me.GvColqFundCode.FieldName = "qFundCode"
        Me.GvColqFundCode.Name = "GvColqFundCode"
        Me.GvColqFundCode.OptionsColumn.AllowEdit = False
        Me.GvColqFundCode.Visible = True
        Me.GvColqFundCode.VisibleIndex = 0
        '
        'GvColFundName
        '
        Me.GvColFundName.Caption = "Fund Name"
        Me.GvColFundName.FieldName = "FundName"
        Me.GvColFundName.Name = "GvColFundName"
        Me.GvColFundName.OptionsColumn.AllowEdit = False
        Me.GvColFundName.Visible = True
        Me.GvColFundName.VisibleIndex = 1
        '
        'GvColNAV
        '
        Me.GvColNAV.AppearanceCell.Options.UseTextOptions = True
        Me.GvColNAV.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColNAV.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColNAV.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColNAV.Caption = "NAV"
        Me.GvColNAV.DisplayFormat.FormatString = "{0:n}"
        Me.GvColNAV.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNAV.FieldName = "NAV"
        Me.GvColNAV.Name = "GvColNAV"
        Me.GvColNAV.OptionsColumn.AllowEdit = False
        Me.GvColNAV.Visible = True
        Me.GvColNAV.VisibleIndex = 2
        '
        'GvColInvestmentAmt
        '
        Me.GvColInvestmentAmt.Caption = "Investment Amount"
        Me.GvColInvestmentAmt.DisplayFormat.FormatString = "{0:n}"
        Me.GvColInvestmentAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColInvestmentAmt.FieldName = "InvestmentAmt"
        Me.GvColInvestmentAmt.Name = "GvColInvestmentAmt"
        Me.GvColInvestmentAmt.OptionsColumn.AllowEdit = False
        Me.GvColInvestmentAmt.Visible = True
        Me.GvColInvestmentAmt.VisibleIndex = 3
        '
        'GvColCashBalance
        '
        Me.GvColCashBalance.Caption = "Cash Balance"
        Me.GvColCashBalance.DisplayFormat.FormatString = "{0:n}"
        Me.GvColCashBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColCashBalance.FieldName = "CashBalance"
        Me.GvColCashBalance.Name = "GvColCashBalance"
        Me.GvColCashBalance.OptionsColumn.AllowEdit = False
        Me.GvColCashBalance.Visible = True
        Me.GvColCashBalance.VisibleIndex = 4
        '
        'HLRecDetail
        '
        Me.HLRecDetail.AutoHeight = False
        Me.HLRecDetail.Name = "HLRecDetail"
        '
        'PnFooter
        '
        Me.PnFooter.Controls.Add(Me.LblDoubleClick)
        Me.PnFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnFooter.Location = New System.Drawing.Point(0, 733)
        Me.PnFooter.Name = "PnFooter"
        Me.PnFooter.Size = New System.Drawing.Size(999, 35)
        Me.PnFooter.TabIndex = 69
        '
        'LblDoubleClick
        '
        Me.LblDoubleClick.Location = New System.Drawing.Point(13, 9)
        Me.LblDoubleClick.Name = "LblDoubleClick"
        Me.LblDoubleClick.Size = New System.Drawing.Size(140, 13)
        Me.LblDoubleClick.TabIndex = 0
        Me.LblDoubleClick.Text = "* Double-Click to View Details"
        '
        'FormUTFMPFundList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 768)
        Me.Controls.Add(Me.GridMPFundList)
        Me.Controls.Add(Me.PnFooter)
        Me.Controls.Add(Me.PnTop)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.Name = "FormUTFMPFundList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Model Portfolio - Fund List"
        CType(Me.PnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnTop.ResumeLayout(False)
        CType(Me.GridMPFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvMPFundList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HLRecDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnFooter.ResumeLayout(False)
        Me.PnFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblMP As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PnTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnRebalanceAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridMPFundList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvMPFundList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColqFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HLRecDetail As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents GvColNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblDoubleClick As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GvColInvestmentAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColCashBalance As DevExpress.XtraGrid.Columns.GridColumn
End Class
