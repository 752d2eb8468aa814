<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRadarStockOrderList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRadarStockOrderList))
        Me.GridOrderList = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColOrderGrpID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColManager = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColDealer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBroker = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColFundCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColOrderPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAlloQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAlloPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColRemark = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PicHeader = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.GridOrderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridOrderList
        '
        Me.GridOrderList.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridOrderList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridOrderList.Location = New System.Drawing.Point(0, 50)
        Me.GridOrderList.MainView = Me.GridView
        Me.GridOrderList.Name = "GridOrderList"
        Me.GridOrderList.Size = New System.Drawing.Size(1022, 494)
        Me.GridOrderList.TabIndex = 0
        Me.GridOrderList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColOrderGrpID, Me.GvColManager, Me.GvColDealer, Me.GvColBroker, Me.GvColTradeDate, Me.GvColSettleDate, Me.GvColFundCode, Me.GvColOrderQuantity, Me.GvColOrderPrice, Me.GvColTrnCode, Me.GvColAlloQty, Me.GvColAlloPrice, Me.GvColRemark})
        Me.GridView.GridControl = Me.GridOrderList
        Me.GridView.GroupCount = 1
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsFilter.AllowColumnMRUFilterList = False
        Me.GridView.OptionsFilter.AllowFilterEditor = False
        Me.GridView.OptionsFilter.AllowMRUFilterList = False
        Me.GridView.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.ShowGroupedColumns = True
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GvColOrderGrpID, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GvColOrderGrpID
        '
        Me.GvColOrderGrpID.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GvColOrderGrpID.AppearanceCell.Options.UseFont = True
        Me.GvColOrderGrpID.Caption = "GvColOrderGrpID"
        Me.GvColOrderGrpID.FieldName = "OrderGrpID"
        Me.GvColOrderGrpID.Name = "GvColOrderGrpID"
        Me.GvColOrderGrpID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvColOrderGrpID.Visible = True
        Me.GvColOrderGrpID.VisibleIndex = 2
        Me.GvColOrderGrpID.Width = 125
        '
        'GvColManager
        '
        Me.GvColManager.Caption = "Manager"
        Me.GvColManager.FieldName = "GvColManager"
        Me.GvColManager.Name = "GvColManager"
        Me.GvColManager.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColManager.Width = 65
        '
        'GvColDealer
        '
        Me.GvColDealer.Caption = "GvColDealer"
        Me.GvColDealer.FieldName = "DealerKeyInBy"
        Me.GvColDealer.Name = "GvColDealer"
        Me.GvColDealer.OptionsColumn.AllowEdit = False
        Me.GvColDealer.Visible = True
        Me.GvColDealer.VisibleIndex = 0
        '
        'GvColBroker
        '
        Me.GvColBroker.Caption = "GvColBroker"
        Me.GvColBroker.FieldName = "qCPCode"
        Me.GvColBroker.Name = "GvColBroker"
        Me.GvColBroker.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColBroker.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.GvColBroker.Visible = True
        Me.GvColBroker.VisibleIndex = 1
        Me.GvColBroker.Width = 120
        '
        'GvColTradeDate
        '
        Me.GvColTradeDate.Caption = "GvColTradeDate"
        Me.GvColTradeDate.FieldName = "TradeDate"
        Me.GvColTradeDate.Name = "GvColTradeDate"
        Me.GvColTradeDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColTradeDate.Visible = True
        Me.GvColTradeDate.VisibleIndex = 5
        '
        'GvColSettleDate
        '
        Me.GvColSettleDate.Caption = "GvColSettleDate"
        Me.GvColSettleDate.FieldName = "SettleDate"
        Me.GvColSettleDate.Name = "GvColSettleDate"
        Me.GvColSettleDate.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GvColFundCode
        '
        Me.GvColFundCode.Caption = "GvColFundCode"
        Me.GvColFundCode.FieldName = "qFundCode"
        Me.GvColFundCode.Name = "GvColFundCode"
        Me.GvColFundCode.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColFundCode.Visible = True
        Me.GvColFundCode.VisibleIndex = 3
        Me.GvColFundCode.Width = 80
        '
        'GvColOrderQuantity
        '
        Me.GvColOrderQuantity.Caption = "GvColOrderQuantity"
        Me.GvColOrderQuantity.DisplayFormat.FormatString = "{0:n}"
        Me.GvColOrderQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColOrderQuantity.FieldName = "OrderQty"
        Me.GvColOrderQuantity.Name = "GvColOrderQuantity"
        Me.GvColOrderQuantity.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColOrderQuantity.Visible = True
        Me.GvColOrderQuantity.VisibleIndex = 6
        Me.GvColOrderQuantity.Width = 85
        '
        'GvColOrderPrice
        '
        Me.GvColOrderPrice.Caption = "GvColOrderPrice"
        Me.GvColOrderPrice.FieldName = "OrderPrice"
        Me.GvColOrderPrice.Name = "GvColOrderPrice"
        Me.GvColOrderPrice.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GvColOrderPrice.Visible = True
        Me.GvColOrderPrice.VisibleIndex = 7
        Me.GvColOrderPrice.Width = 50
        '
        'GvColTrnCode
        '
        Me.GvColTrnCode.Caption = "GvColTrnCode"
        Me.GvColTrnCode.FieldName = "qTrnCode"
        Me.GvColTrnCode.Name = "GvColTrnCode"
        Me.GvColTrnCode.Visible = True
        Me.GvColTrnCode.VisibleIndex = 4
        Me.GvColTrnCode.Width = 100
        '
        'GvColAlloQty
        '
        Me.GvColAlloQty.Caption = "GvColAlloQty"
        Me.GvColAlloQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAlloQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAlloQty.FieldName = "AlloQty"
        Me.GvColAlloQty.Name = "GvColAlloQty"
        Me.GvColAlloQty.Visible = True
        Me.GvColAlloQty.VisibleIndex = 8
        '
        'GvColAlloPrice
        '
        Me.GvColAlloPrice.Caption = "GvColAlloPrice"
        Me.GvColAlloPrice.FieldName = "AlloPrice"
        Me.GvColAlloPrice.Name = "GvColAlloPrice"
        Me.GvColAlloPrice.Visible = True
        Me.GvColAlloPrice.VisibleIndex = 9
        '
        'GvColRemark
        '
        Me.GvColRemark.Caption = "GvColRemark"
        Me.GvColRemark.FieldName = "Remark"
        Me.GvColRemark.Name = "GvColRemark"
        Me.GvColRemark.Visible = True
        Me.GvColRemark.VisibleIndex = 10
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.LblTitle)
        Me.PnHeader.Controls.Add(Me.PicHeader)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(1022, 50)
        Me.PnHeader.TabIndex = 62
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(75, 15)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(40, 13)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "LblTitle"
        '
        'PicHeader
        '
        Me.PicHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicHeader.EditValue = CType(resources.GetObject("PicHeader.EditValue"), Object)
        Me.PicHeader.Location = New System.Drawing.Point(25, 5)
        Me.PicHeader.Name = "PicHeader"
        Me.PicHeader.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PicHeader.Properties.Appearance.Options.UseBackColor = True
        Me.PicHeader.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicHeader.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PicHeader.Size = New System.Drawing.Size(40, 40)
        Me.PicHeader.TabIndex = 0
        '
        'FormRadarStockOrderList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 544)
        Me.Controls.Add(Me.GridOrderList)
        Me.Controls.Add(Me.PnHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("FormRadarStockOrderList.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormRadarStockOrderList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormRadarStockOrderList"
        CType(Me.GridOrderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.PicHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridOrderList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColOrderGrpID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColManager As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColBroker As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColOrderPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColRemark As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColDealer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblTitle As Label
    Friend WithEvents PicHeader As DevExpress.XtraEditors.PictureEdit
End Class
