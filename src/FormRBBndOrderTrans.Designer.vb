<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRBBndOrderTrans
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
        Me.pRsOrderBanner = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LbSubTitle = New System.Windows.Forms.Label()
        Me.LbTitle = New System.Windows.Forms.Label()
        Me.gcBndUploadedTrn = New DevExpress.XtraGrid.GridControl()
        Me.gcBndOrderView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gccBndOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderUnitFaceValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderPriceType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderPriceMin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccOrderPriceMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccMarketValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gccCmbFundCode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pRsOrderBanner.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBndUploadedTrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcBndOrderView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pRsOrderBanner
        '
        Me.pRsOrderBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pRsOrderBanner.Controls.Add(Me.PictureBox1)
        Me.pRsOrderBanner.Controls.Add(Me.LbSubTitle)
        Me.pRsOrderBanner.Controls.Add(Me.LbTitle)
        Me.pRsOrderBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.pRsOrderBanner.Location = New System.Drawing.Point(0, 0)
        Me.pRsOrderBanner.Margin = New System.Windows.Forms.Padding(0)
        Me.pRsOrderBanner.Name = "pRsOrderBanner"
        Me.pRsOrderBanner.Size = New System.Drawing.Size(824, 56)
        Me.pRsOrderBanner.TabIndex = 50
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.Fendaren_Logo
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(245, 56)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'LbSubTitle
        '
        Me.LbSubTitle.AutoSize = True
        Me.LbSubTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbSubTitle.ForeColor = System.Drawing.Color.White
        Me.LbSubTitle.Location = New System.Drawing.Point(252, 28)
        Me.LbSubTitle.Name = "LbSubTitle"
        Me.LbSubTitle.Size = New System.Drawing.Size(68, 16)
        Me.LbSubTitle.TabIndex = 1
        Me.LbSubTitle.Text = "LbSubTitle"
        '
        'LbTitle
        '
        Me.LbTitle.AutoSize = True
        Me.LbTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LbTitle.ForeColor = System.Drawing.Color.White
        Me.LbTitle.Location = New System.Drawing.Point(251, 9)
        Me.LbTitle.Name = "LbTitle"
        Me.LbTitle.Size = New System.Drawing.Size(66, 19)
        Me.LbTitle.TabIndex = 0
        Me.LbTitle.Text = "LbTitle"
        '
        'gcBndUploadedTrn
        '
        Me.gcBndUploadedTrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBndUploadedTrn.Location = New System.Drawing.Point(0, 56)
        Me.gcBndUploadedTrn.MainView = Me.gcBndOrderView
        Me.gcBndUploadedTrn.Name = "gcBndUploadedTrn"
        Me.gcBndUploadedTrn.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gccCmbFundCode})
        Me.gcBndUploadedTrn.Size = New System.Drawing.Size(824, 371)
        Me.gcBndUploadedTrn.TabIndex = 51
        Me.gcBndUploadedTrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gcBndOrderView, Me.GridView1})
        '
        'gcBndOrderView
        '
        Me.gcBndOrderView.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.gcBndOrderView.Appearance.TopNewRow.Options.UseBackColor = True
        Me.gcBndOrderView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gcBndOrderView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gccBndOrderID, Me.gccTrnCode, Me.gccFundCode, Me.gccStockCode, Me.gccTradeDate, Me.gccOrderUnitFaceValue, Me.gccOrderPriceType, Me.gccOrderPriceMin, Me.gccOrderPriceMax, Me.gccMarketValue, Me.GridColumn9})
        Me.gcBndOrderView.GridControl = Me.gcBndUploadedTrn
        Me.gcBndOrderView.IndicatorWidth = 30
        Me.gcBndOrderView.Name = "gcBndOrderView"
        Me.gcBndOrderView.OptionsCustomization.AllowGroup = False
        Me.gcBndOrderView.OptionsPrint.ExpandAllDetails = True
        Me.gcBndOrderView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gcBndOrderView.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.gcBndOrderView.OptionsView.ShowGroupPanel = False
        '
        'gccBndOrderID
        '
        Me.gccBndOrderID.Caption = "gccBndOrderID"
        Me.gccBndOrderID.FieldName = "qBndOrderID"
        Me.gccBndOrderID.Name = "gccBndOrderID"
        Me.gccBndOrderID.Visible = True
        Me.gccBndOrderID.VisibleIndex = 0
        '
        'gccTrnCode
        '
        Me.gccTrnCode.Caption = "Tran Code"
        Me.gccTrnCode.FieldName = "TranMode"
        Me.gccTrnCode.Name = "gccTrnCode"
        Me.gccTrnCode.OptionsColumn.AllowEdit = False
        Me.gccTrnCode.Visible = True
        Me.gccTrnCode.VisibleIndex = 1
        Me.gccTrnCode.Width = 63
        '
        'gccFundCode
        '
        Me.gccFundCode.Caption = "Fund Code"
        Me.gccFundCode.FieldName = "qFundCode"
        Me.gccFundCode.Name = "gccFundCode"
        Me.gccFundCode.OptionsColumn.AllowEdit = False
        Me.gccFundCode.Tag = ""
        Me.gccFundCode.Visible = True
        Me.gccFundCode.VisibleIndex = 3
        Me.gccFundCode.Width = 90
        '
        'gccStockCode
        '
        Me.gccStockCode.Caption = "Stock Code"
        Me.gccStockCode.FieldName = "qStockCode"
        Me.gccStockCode.Name = "gccStockCode"
        Me.gccStockCode.OptionsColumn.AllowEdit = False
        Me.gccStockCode.Visible = True
        Me.gccStockCode.VisibleIndex = 2
        Me.gccStockCode.Width = 98
        '
        'gccTradeDate
        '
        Me.gccTradeDate.Caption = "Trade Date"
        Me.gccTradeDate.FieldName = "TradeDate"
        Me.gccTradeDate.Name = "gccTradeDate"
        Me.gccTradeDate.OptionsColumn.AllowEdit = False
        Me.gccTradeDate.Visible = True
        Me.gccTradeDate.VisibleIndex = 4
        Me.gccTradeDate.Width = 82
        '
        'gccOrderUnitFaceValue
        '
        Me.gccOrderUnitFaceValue.Caption = "gccOrderUnitFaceValue"
        Me.gccOrderUnitFaceValue.FieldName = "OrderUnitFaceValue"
        Me.gccOrderUnitFaceValue.Name = "gccOrderUnitFaceValue"
        Me.gccOrderUnitFaceValue.OptionsColumn.AllowEdit = False
        Me.gccOrderUnitFaceValue.Visible = True
        Me.gccOrderUnitFaceValue.VisibleIndex = 5
        '
        'gccOrderPriceType
        '
        Me.gccOrderPriceType.Caption = "gccOrderPriceType"
        Me.gccOrderPriceType.FieldName = "OrderPriceType"
        Me.gccOrderPriceType.Name = "gccOrderPriceType"
        Me.gccOrderPriceType.OptionsColumn.AllowEdit = False
        Me.gccOrderPriceType.Visible = True
        Me.gccOrderPriceType.VisibleIndex = 6
        '
        'gccOrderPriceMin
        '
        Me.gccOrderPriceMin.Caption = "gccOrderPriceMin"
        Me.gccOrderPriceMin.FieldName = "OrderPriceMin"
        Me.gccOrderPriceMin.Name = "gccOrderPriceMin"
        Me.gccOrderPriceMin.OptionsColumn.AllowEdit = False
        Me.gccOrderPriceMin.Visible = True
        Me.gccOrderPriceMin.VisibleIndex = 7
        '
        'gccOrderPriceMax
        '
        Me.gccOrderPriceMax.Caption = "gccOrderPriceMax"
        Me.gccOrderPriceMax.FieldName = "OrderPriceMax"
        Me.gccOrderPriceMax.Name = "gccOrderPriceMax"
        Me.gccOrderPriceMax.OptionsColumn.AllowEdit = False
        Me.gccOrderPriceMax.Visible = True
        Me.gccOrderPriceMax.VisibleIndex = 8
        '
        'gccMarketValue
        '
        Me.gccMarketValue.Caption = "Cost"
        Me.gccMarketValue.DisplayFormat.FormatString = "{0:n}"
        Me.gccMarketValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gccMarketValue.FieldName = "Cost"
        Me.gccMarketValue.Name = "gccMarketValue"
        Me.gccMarketValue.OptionsColumn.AllowEdit = False
        Me.gccMarketValue.OptionsColumn.ReadOnly = True
        Me.gccMarketValue.Visible = True
        Me.gccMarketValue.VisibleIndex = 9
        Me.gccMarketValue.Width = 121
        '
        'gccCmbFundCode
        '
        Me.gccCmbFundCode.AutoHeight = False
        Me.gccCmbFundCode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.gccCmbFundCode.Name = "gccCmbFundCode"
        Me.gccCmbFundCode.NullText = ""
        Me.gccCmbFundCode.PopupFormMinSize = New System.Drawing.Size(230, 80)
        '
        'GridView1
        '
        Me.GridView1.Appearance.TopNewRow.BackColor = System.Drawing.Color.Silver
        Me.GridView1.Appearance.TopNewRow.Options.UseBackColor = True
        Me.GridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8})
        Me.GridView1.GridControl = Me.gcBndUploadedTrn
        Me.GridView1.IndicatorWidth = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Press insert button to insert new row"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView1.OptionsView.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn1.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn1.Caption = "Fund Code"
        Me.GridColumn1.FieldName = "qFundCode"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 115
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Holding"
        Me.GridColumn2.FieldName = "Holding"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.Caption = "Unit Face Value"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "AllocateUnit"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.ToolTip = "Key in the Unit for this transaction"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 81
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Proceed"
        Me.GridColumn4.FieldName = "Proceed"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 72
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Market Value"
        Me.GridColumn5.FieldName = "MarketValue"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 56
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Accrued Interest"
        Me.GridColumn6.FieldName = "AccruedInt"
        Me.GridColumn6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 88
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.AppearanceHeader.BackColor = System.Drawing.Color.Red
        Me.GridColumn7.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn7.Caption = "Adjustment"
        Me.GridColumn7.FieldName = "Adjustment"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.ToolTip = "Key in an amount to adjust this transaction"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 60
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "NAV"
        Me.GridColumn8.FieldName = "NAV"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 70
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "GridColumn9"
        Me.GridColumn9.FieldName = "CrossTrade"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'FormRBBndOrderTrans
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 427)
        Me.Controls.Add(Me.gcBndUploadedTrn)
        Me.Controls.Add(Me.pRsOrderBanner)
        Me.Name = "FormRBBndOrderTrans"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRBBndOrderTrans"
        Me.pRsOrderBanner.ResumeLayout(False)
        Me.pRsOrderBanner.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBndUploadedTrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcBndOrderView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gccCmbFundCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pRsOrderBanner As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LbSubTitle As Label
    Friend WithEvents LbTitle As Label
    Friend WithEvents gcBndUploadedTrn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcBndOrderView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMarketValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccCmbFundCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccBndOrderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderPriceType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderPriceMin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccOrderPriceMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
End Class
