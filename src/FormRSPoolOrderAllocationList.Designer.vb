<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRSPoolOrderAllocationList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRSPoolOrderAllocationList))
        Me.PnHeader = New DevExpress.XtraEditors.PanelControl()
        Me.TxtTranType = New DevExpress.XtraEditors.TextEdit()
        Me.LblTranType = New System.Windows.Forms.Label()
        Me.BtnAllocate = New DevExpress.XtraEditors.SimpleButton()
        Me.TxtStockName = New DevExpress.XtraEditors.TextEdit()
        Me.TxtStockCode = New DevExpress.XtraEditors.TextEdit()
        Me.LblStockName = New System.Windows.Forms.Label()
        Me.LblStockCode = New System.Windows.Forms.Label()
        Me.GridTranList = New DevExpress.XtraGrid.GridControl()
        Me.GvTranList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvColqStkTrnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAlloQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColAlloPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColExchangeRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColBrokerageFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColTransactionLevy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvColNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnHeader.SuspendLayout()
        CType(Me.TxtTranType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTranList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GvTranList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnHeader
        '
        Me.PnHeader.Controls.Add(Me.TxtTranType)
        Me.PnHeader.Controls.Add(Me.LblTranType)
        Me.PnHeader.Controls.Add(Me.BtnAllocate)
        Me.PnHeader.Controls.Add(Me.TxtStockName)
        Me.PnHeader.Controls.Add(Me.TxtStockCode)
        Me.PnHeader.Controls.Add(Me.LblStockName)
        Me.PnHeader.Controls.Add(Me.LblStockCode)
        Me.PnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnHeader.Location = New System.Drawing.Point(0, 0)
        Me.PnHeader.Name = "PnHeader"
        Me.PnHeader.Size = New System.Drawing.Size(894, 96)
        Me.PnHeader.TabIndex = 64
        '
        'TxtTranType
        '
        Me.TxtTranType.Location = New System.Drawing.Point(145, 16)
        Me.TxtTranType.Name = "TxtTranType"
        Me.TxtTranType.Properties.ReadOnly = True
        Me.TxtTranType.Size = New System.Drawing.Size(125, 20)
        Me.TxtTranType.TabIndex = 1
        '
        'LblTranType
        '
        Me.LblTranType.AutoSize = True
        Me.LblTranType.Location = New System.Drawing.Point(36, 19)
        Me.LblTranType.Name = "LblTranType"
        Me.LblTranType.Size = New System.Drawing.Size(94, 13)
        Me.LblTranType.TabIndex = 4
        Me.LblTranType.Text = "Transaction Type:"
        '
        'BtnAllocate
        '
        Me.BtnAllocate.Appearance.Options.UseTextOptions = True
        Me.BtnAllocate.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BtnAllocate.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.BtnAllocate.ImageOptions.ImageToTextIndent = 5
        Me.BtnAllocate.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BtnAllocate.ImageOptions.SvgImage = CType(resources.GetObject("BtnAllocate.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BtnAllocate.Location = New System.Drawing.Point(789, 35)
        Me.BtnAllocate.Name = "BtnAllocate"
        Me.BtnAllocate.Size = New System.Drawing.Size(100, 45)
        Me.BtnAllocate.TabIndex = 0
        Me.BtnAllocate.Text = "Allocate"
        '
        'TxtStockName
        '
        Me.TxtStockName.Location = New System.Drawing.Point(145, 60)
        Me.TxtStockName.Name = "TxtStockName"
        Me.TxtStockName.Properties.ReadOnly = True
        Me.TxtStockName.Size = New System.Drawing.Size(250, 20)
        Me.TxtStockName.TabIndex = 3
        '
        'TxtStockCode
        '
        Me.TxtStockCode.Location = New System.Drawing.Point(145, 38)
        Me.TxtStockCode.Name = "TxtStockCode"
        Me.TxtStockCode.Properties.ReadOnly = True
        Me.TxtStockCode.Size = New System.Drawing.Size(125, 20)
        Me.TxtStockCode.TabIndex = 2
        '
        'LblStockName
        '
        Me.LblStockName.AutoSize = True
        Me.LblStockName.Location = New System.Drawing.Point(36, 63)
        Me.LblStockName.Name = "LblStockName"
        Me.LblStockName.Size = New System.Drawing.Size(67, 13)
        Me.LblStockName.TabIndex = 2
        Me.LblStockName.Text = "Stock Name:"
        '
        'LblStockCode
        '
        Me.LblStockCode.AutoSize = True
        Me.LblStockCode.Location = New System.Drawing.Point(36, 41)
        Me.LblStockCode.Name = "LblStockCode"
        Me.LblStockCode.Size = New System.Drawing.Size(65, 13)
        Me.LblStockCode.TabIndex = 1
        Me.LblStockCode.Text = "Stock Code:"
        '
        'GridTranList
        '
        Me.GridTranList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTranList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GridTranList.Location = New System.Drawing.Point(0, 96)
        Me.GridTranList.MainView = Me.GvTranList
        Me.GridTranList.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.GridTranList.Name = "GridTranList"
        Me.GridTranList.Size = New System.Drawing.Size(894, 376)
        Me.GridTranList.TabIndex = 4
        Me.GridTranList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GvTranList})
        '
        'GvTranList
        '
        Me.GvTranList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvColqStkTrnID, Me.GvColAlloQty, Me.GvColAlloPrice, Me.GvColExchangeRate, Me.GvColGrossProceed, Me.GvColBrokerageFee, Me.GvColTransactionLevy, Me.GvColNetProceed})
        Me.GvTranList.DetailHeight = 239
        Me.GvTranList.FixedLineWidth = 1
        Me.GvTranList.GridControl = Me.GridTranList
        Me.GvTranList.Name = "GvTranList"
        Me.GvTranList.OptionsBehavior.Editable = False
        Me.GvTranList.OptionsMenu.EnableFooterMenu = False
        Me.GvTranList.OptionsSelection.MultiSelect = True
        Me.GvTranList.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GvTranList.OptionsView.ShowGroupPanel = False
        '
        'GvColqStkTrnID
        '
        Me.GvColqStkTrnID.Caption = "Transaction ID"
        Me.GvColqStkTrnID.FieldName = "qStkTrnID"
        Me.GvColqStkTrnID.Name = "GvColqStkTrnID"
        '
        'GvColAlloQty
        '
        Me.GvColAlloQty.AppearanceCell.Options.UseTextOptions = True
        Me.GvColAlloQty.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAlloQty.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColAlloQty.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAlloQty.Caption = "Quantity"
        Me.GvColAlloQty.DisplayFormat.FormatString = "{0:n}"
        Me.GvColAlloQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAlloQty.FieldName = "AlloQty"
        Me.GvColAlloQty.Name = "GvColAlloQty"
        Me.GvColAlloQty.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "AlloQty", "{0:n}", "1")})
        Me.GvColAlloQty.Visible = True
        Me.GvColAlloQty.VisibleIndex = 1
        '
        'GvColAlloPrice
        '
        Me.GvColAlloPrice.AppearanceCell.Options.UseTextOptions = True
        Me.GvColAlloPrice.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAlloPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColAlloPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColAlloPrice.Caption = "Transaction Price"
        Me.GvColAlloPrice.DisplayFormat.FormatString = "f10"
        Me.GvColAlloPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColAlloPrice.FieldName = "AlloPrice"
        Me.GvColAlloPrice.Name = "GvColAlloPrice"
        Me.GvColAlloPrice.Visible = True
        Me.GvColAlloPrice.VisibleIndex = 2
        '
        'GvColExchangeRate
        '
        Me.GvColExchangeRate.Caption = "Exchange Rate"
        Me.GvColExchangeRate.FieldName = "ExchgRateSF"
        Me.GvColExchangeRate.Name = "GvColExchangeRate"
        '
        'GvColGrossProceed
        '
        Me.GvColGrossProceed.AppearanceCell.Options.UseTextOptions = True
        Me.GvColGrossProceed.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColGrossProceed.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColGrossProceed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColGrossProceed.Caption = "Gross Proceed"
        Me.GvColGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColGrossProceed.FieldName = "GrossProceed"
        Me.GvColGrossProceed.Name = "GvColGrossProceed"
        Me.GvColGrossProceed.Visible = True
        Me.GvColGrossProceed.VisibleIndex = 3
        '
        'GvColBrokerageFee
        '
        Me.GvColBrokerageFee.AppearanceCell.Options.UseTextOptions = True
        Me.GvColBrokerageFee.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColBrokerageFee.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColBrokerageFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColBrokerageFee.Caption = "Brokerage Fee"
        Me.GvColBrokerageFee.DisplayFormat.FormatString = "{0:n}"
        Me.GvColBrokerageFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColBrokerageFee.FieldName = "BrokerageFee"
        Me.GvColBrokerageFee.Name = "GvColBrokerageFee"
        Me.GvColBrokerageFee.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BrokerageFee", "{0:n}")})
        Me.GvColBrokerageFee.Visible = True
        Me.GvColBrokerageFee.VisibleIndex = 4
        '
        'GvColTransactionLevy
        '
        Me.GvColTransactionLevy.AppearanceCell.Options.UseTextOptions = True
        Me.GvColTransactionLevy.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTransactionLevy.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColTransactionLevy.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColTransactionLevy.Caption = "Transaction Levy"
        Me.GvColTransactionLevy.DisplayFormat.FormatString = "{0:n}"
        Me.GvColTransactionLevy.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColTransactionLevy.FieldName = "TransactionLevy"
        Me.GvColTransactionLevy.Name = "GvColTransactionLevy"
        Me.GvColTransactionLevy.Visible = True
        Me.GvColTransactionLevy.VisibleIndex = 5
        '
        'GvColNetProceed
        '
        Me.GvColNetProceed.AppearanceCell.Options.UseTextOptions = True
        Me.GvColNetProceed.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColNetProceed.AppearanceHeader.Options.UseTextOptions = True
        Me.GvColNetProceed.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GvColNetProceed.Caption = "Net Proceed"
        Me.GvColNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.GvColNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GvColNetProceed.FieldName = "NetProceed"
        Me.GvColNetProceed.Name = "GvColNetProceed"
        Me.GvColNetProceed.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NetProceed", "{0:n}")})
        Me.GvColNetProceed.Visible = True
        Me.GvColNetProceed.VisibleIndex = 6
        '
        'FormRSPoolOrderAllocationList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 472)
        Me.Controls.Add(Me.GridTranList)
        Me.Controls.Add(Me.PnHeader)
        Me.IconOptions.ShowIcon = False
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.Name = "FormRSPoolOrderAllocationList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transaction List"
        CType(Me.PnHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnHeader.ResumeLayout(False)
        Me.PnHeader.PerformLayout()
        CType(Me.TxtTranType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtStockCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTranList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GvTranList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtTranType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTranType As System.Windows.Forms.Label
    Friend WithEvents BtnAllocate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtStockName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtStockCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblStockName As System.Windows.Forms.Label
    Friend WithEvents LblStockCode As System.Windows.Forms.Label
    Friend WithEvents GridTranList As DevExpress.XtraGrid.GridControl
    Friend WithEvents GvTranList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvColqStkTrnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColAlloPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColExchangeRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColBrokerageFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTransactionLevy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNetProceed As DevExpress.XtraGrid.Columns.GridColumn
End Class
