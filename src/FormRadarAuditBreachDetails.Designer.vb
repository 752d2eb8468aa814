<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRadarAuditBreachDetails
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRadarAuditBreachDetails))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColBreachID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColLimitType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAttribute = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColRuleMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTotalUsed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBreachDetail = New DevExpress.XtraGrid.GridControl()
        Me.pFooter = New DevExpress.XtraEditors.PanelControl()
        Me.mmRemarks = New DevExpress.XtraEditors.MemoEdit()
        Me.lblRemarks = New DevExpress.XtraEditors.LabelControl()
        Me.btnApprove = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReject = New DevExpress.XtraEditors.SimpleButton()
        Me.dvpBreach = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBreachDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFooter.SuspendLayout()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvpBreach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColBreachID, Me.gvColFundCode, Me.gvColStockCode, Me.gvStockCurrency, Me.gvColLimitType, Me.gvColAttribute, Me.gvColRuleMax, Me.gvColTotalUsed})
        Me.GridView.DetailHeight = 512
        Me.GridView.GridControl = Me.gcBreachDetail
        Me.GridView.GroupCount = 1
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.AutoPopulateColumns = False
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowColumnResizing = False
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsEditForm.PopupEditFormWidth = 1200
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColBreachID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColBreachID
        '
        Me.gvColBreachID.Caption = "Breach ID"
        Me.gvColBreachID.FieldName = "qBreachID"
        Me.gvColBreachID.MinWidth = 30
        Me.gvColBreachID.Name = "gvColBreachID"
        Me.gvColBreachID.Visible = True
        Me.gvColBreachID.VisibleIndex = 0
        Me.gvColBreachID.Width = 112
        '
        'gvColFundCode
        '
        Me.gvColFundCode.Caption = "Fund Code"
        Me.gvColFundCode.FieldName = "qFundCode"
        Me.gvColFundCode.MinWidth = 30
        Me.gvColFundCode.Name = "gvColFundCode"
        Me.gvColFundCode.Visible = True
        Me.gvColFundCode.VisibleIndex = 0
        Me.gvColFundCode.Width = 112
        '
        'gvColStockCode
        '
        Me.gvColStockCode.Caption = "Stock Code"
        Me.gvColStockCode.FieldName = "qStockCode"
        Me.gvColStockCode.MinWidth = 30
        Me.gvColStockCode.Name = "gvColStockCode"
        Me.gvColStockCode.Visible = True
        Me.gvColStockCode.VisibleIndex = 1
        Me.gvColStockCode.Width = 112
        '
        'gvStockCurrency
        '
        Me.gvStockCurrency.Caption = "Stock CCY"
        Me.gvStockCurrency.FieldName = "StockCCY"
        Me.gvStockCurrency.MinWidth = 30
        Me.gvStockCurrency.Name = "gvStockCurrency"
        Me.gvStockCurrency.Visible = True
        Me.gvStockCurrency.VisibleIndex = 3
        Me.gvStockCurrency.Width = 112
        '
        'gvColLimitType
        '
        Me.gvColLimitType.Caption = "Limit Type"
        Me.gvColLimitType.FieldName = "LimitType"
        Me.gvColLimitType.MinWidth = 30
        Me.gvColLimitType.Name = "gvColLimitType"
        Me.gvColLimitType.Visible = True
        Me.gvColLimitType.VisibleIndex = 2
        Me.gvColLimitType.Width = 112
        '
        'gvColAttribute
        '
        Me.gvColAttribute.Caption = "Attribute"
        Me.gvColAttribute.FieldName = "Attribute"
        Me.gvColAttribute.MinWidth = 30
        Me.gvColAttribute.Name = "gvColAttribute"
        Me.gvColAttribute.Visible = True
        Me.gvColAttribute.VisibleIndex = 4
        Me.gvColAttribute.Width = 112
        '
        'gvColRuleMax
        '
        Me.gvColRuleMax.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColRuleMax.AppearanceCell.Options.UseBackColor = True
        Me.gvColRuleMax.Caption = "Rule Maximum"
        Me.gvColRuleMax.DisplayFormat.FormatString = "{0:n}"
        Me.gvColRuleMax.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColRuleMax.FieldName = "RuleMax"
        Me.gvColRuleMax.MinWidth = 30
        Me.gvColRuleMax.Name = "gvColRuleMax"
        Me.gvColRuleMax.Visible = True
        Me.gvColRuleMax.VisibleIndex = 5
        Me.gvColRuleMax.Width = 112
        '
        'gvColTotalUsed
        '
        Me.gvColTotalUsed.AppearanceCell.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.gvColTotalUsed.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvColTotalUsed.AppearanceCell.ForeColor = System.Drawing.Color.Crimson
        Me.gvColTotalUsed.AppearanceCell.Options.UseBackColor = True
        Me.gvColTotalUsed.AppearanceCell.Options.UseFont = True
        Me.gvColTotalUsed.AppearanceCell.Options.UseForeColor = True
        Me.gvColTotalUsed.Caption = "Total Order Used"
        Me.gvColTotalUsed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColTotalUsed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColTotalUsed.FieldName = "OrderUsed"
        Me.gvColTotalUsed.MinWidth = 30
        Me.gvColTotalUsed.Name = "gvColTotalUsed"
        Me.gvColTotalUsed.Visible = True
        Me.gvColTotalUsed.VisibleIndex = 6
        Me.gvColTotalUsed.Width = 112
        '
        'gcBreachDetail
        '
        Me.gcBreachDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBreachDetail.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gcBreachDetail.Location = New System.Drawing.Point(0, 73)
        Me.gcBreachDetail.MainView = Me.GridView
        Me.gcBreachDetail.Margin = New System.Windows.Forms.Padding(4)
        Me.gcBreachDetail.Name = "gcBreachDetail"
        Me.gcBreachDetail.Size = New System.Drawing.Size(898, 345)
        Me.gcBreachDetail.TabIndex = 17
        Me.gcBreachDetail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'pFooter
        '
        Me.pFooter.Controls.Add(Me.mmRemarks)
        Me.pFooter.Controls.Add(Me.lblRemarks)
        Me.pFooter.Controls.Add(Me.btnApprove)
        Me.pFooter.Controls.Add(Me.btnReject)
        Me.pFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pFooter.Location = New System.Drawing.Point(0, 418)
        Me.pFooter.Margin = New System.Windows.Forms.Padding(4)
        Me.pFooter.Name = "pFooter"
        Me.pFooter.Size = New System.Drawing.Size(898, 110)
        Me.pFooter.TabIndex = 18
        '
        'mmRemarks
        '
        Me.mmRemarks.Location = New System.Drawing.Point(110, 15)
        Me.mmRemarks.Margin = New System.Windows.Forms.Padding(4)
        Me.mmRemarks.Name = "mmRemarks"
        Me.mmRemarks.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.mmRemarks.Size = New System.Drawing.Size(375, 88)
        ToolTipTitleItem1.Text = "sRemarks"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "sPlease key in Remarks for Approval."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.mmRemarks.SuperTip = SuperToolTip1
        Me.mmRemarks.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.dvpBreach.SetValidationRule(Me.mmRemarks, ConditionValidationRule1)
        '
        'lblRemarks
        '
        Me.lblRemarks.Location = New System.Drawing.Point(24, 19)
        Me.lblRemarks.Margin = New System.Windows.Forms.Padding(4)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(81, 19)
        Me.lblRemarks.TabIndex = 3
        Me.lblRemarks.Text = "lRemarks : "
        '
        'btnApprove
        '
        Me.btnApprove.ImageOptions.Image = CType(resources.GetObject("btnApprove.ImageOptions.Image"), System.Drawing.Image)
        Me.btnApprove.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnApprove.Location = New System.Drawing.Point(560, 20)
        Me.btnApprove.Margin = New System.Windows.Forms.Padding(4)
        Me.btnApprove.Name = "btnApprove"
        Me.btnApprove.Size = New System.Drawing.Size(150, 82)
        ToolTipTitleItem2.Text = "sConfirm Approve"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "sClick To Approve This Breach Request"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnApprove.SuperTip = SuperToolTip2
        Me.btnApprove.TabIndex = 1
        Me.btnApprove.Text = "&Approve"
        '
        'btnReject
        '
        Me.btnReject.ImageOptions.Image = CType(resources.GetObject("btnReject.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReject.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnReject.Location = New System.Drawing.Point(718, 20)
        Me.btnReject.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Size = New System.Drawing.Size(150, 82)
        ToolTipTitleItem3.Text = "sConfirm Reject"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "sClick To Reject This Approval Request"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnReject.SuperTip = SuperToolTip3
        Me.btnReject.TabIndex = 2
        Me.btnReject.Text = "&Reject"
        '
        'dvpBreach
        '
        Me.dvpBreach.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Custom
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(898, 73)
        Me.PnHeader.TabIndex = 59
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(112, 22)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(61, 19)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(38, 7)
        Me.PicHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(60, 58)
        Me.PicHeader.TabIndex = 0
        '
        'FormRadarAuditBreachDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(898, 528)
        Me.Controls.Add(Me.gcBreachDetail)
        Me.Controls.Add(Me.pFooter)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormRadarAuditBreachDetails.IconOptions.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRadarAuditBreachDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRadarAuditBreachDetails"
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBreachDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFooter.ResumeLayout(False)
        Me.pFooter.PerformLayout()
        CType(Me.mmRemarks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvpBreach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcBreachDetail As DevExpress.XtraGrid.GridControl
    Friend WithEvents pFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnApprove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReject As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvColBreachID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColLimitType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAttribute As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColRuleMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTotalUsed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents mmRemarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblRemarks As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dvpBreach As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents gvStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
End Class
