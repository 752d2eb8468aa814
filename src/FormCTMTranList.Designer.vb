<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCTMTranList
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
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.LblSubTitle = New System.Windows.Forms.Label()
        Me.GridTran = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTran = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gvColBrokerBIC = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqTrnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColqStockCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColTradeDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettleDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColSettCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColDealPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAllocationQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAllocationGrossProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAllocationNetProceed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColAllocationCommission = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColClearingFee = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColStampDuty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvColGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.pHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pHeader
        '
        Me.pHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.pHeader.Controls.Add(Me.picHeader)
        Me.pHeader.Controls.Add(Me.LblSubTitle)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Margin = New System.Windows.Forms.Padding(0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(944, 51)
        Me.pHeader.TabIndex = 60
        '
        'picHeader
        '
        Me.picHeader.Image = My.Resources.Resources.Fendaren_Icon_Setting
        Me.picHeader.Location = New System.Drawing.Point(25, 5)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(40, 40)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picHeader.TabIndex = 5
        Me.picHeader.TabStop = False
        '
        'LblSubTitle
        '
        Me.LblSubTitle.AutoSize = True
        Me.LblSubTitle.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSubTitle.ForeColor = System.Drawing.Color.White
        Me.LblSubTitle.Location = New System.Drawing.Point(70, 18)
        Me.LblSubTitle.Name = "LblSubTitle"
        Me.LblSubTitle.Size = New System.Drawing.Size(59, 13)
        Me.LblSubTitle.TabIndex = 4
        Me.LblSubTitle.Text = "LblSubTitle"
        '
        'GridTran
        '
        Me.GridTran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTran.Location = New System.Drawing.Point(0, 51)
        Me.GridTran.MainView = Me.GridViewTran
        Me.GridTran.Name = "GridTran"
        Me.GridTran.Size = New System.Drawing.Size(944, 460)
        Me.GridTran.TabIndex = 61
        Me.GridTran.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTran})
        '
        'GridViewTran
        '
        Me.GridViewTran.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gvColBrokerBIC, Me.gvColqTrnCode, Me.gvColqStockCode, Me.gvColTradeDate, Me.gvColSettleDate, Me.gvColSettCurrency, Me.gvColDealPrice, Me.gvColAllocationQuantity, Me.gvColAllocationGrossProceed, Me.gvColAllocationNetProceed, Me.gvColAllocationCommission, Me.gvColClearingFee, Me.gvColStampDuty, Me.gvColGST})
        Me.GridViewTran.GridControl = Me.GridTran
        Me.GridViewTran.GroupCount = 1
        Me.GridViewTran.Name = "GridViewTran"
        Me.GridViewTran.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridViewTran.OptionsBehavior.Editable = False
        Me.GridViewTran.OptionsView.ShowGroupedColumns = True
        Me.GridViewTran.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gvColqStockCode, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gvColBrokerBIC
        '
        Me.gvColBrokerBIC.Caption = "gvColBrokerBIC"
        Me.gvColBrokerBIC.FieldName = "BrokerBIC"
        Me.gvColBrokerBIC.Name = "gvColBrokerBIC"
        Me.gvColBrokerBIC.Visible = True
        Me.gvColBrokerBIC.VisibleIndex = 0
        '
        'gvColqTrnCode
        '
        Me.gvColqTrnCode.Caption = "gvColqTrnCode"
        Me.gvColqTrnCode.FieldName = "qTrnCode"
        Me.gvColqTrnCode.Name = "gvColqTrnCode"
        Me.gvColqTrnCode.Visible = True
        Me.gvColqTrnCode.VisibleIndex = 1
        '
        'gvColqStockCode
        '
        Me.gvColqStockCode.Caption = "gvColqStockCode"
        Me.gvColqStockCode.FieldName = "qStockCode"
        Me.gvColqStockCode.Name = "gvColqStockCode"
        Me.gvColqStockCode.Visible = True
        Me.gvColqStockCode.VisibleIndex = 2
        '
        'gvColTradeDate
        '
        Me.gvColTradeDate.Caption = "gvColTradeDate"
        Me.gvColTradeDate.FieldName = "TradeDate"
        Me.gvColTradeDate.Name = "gvColTradeDate"
        Me.gvColTradeDate.Visible = True
        Me.gvColTradeDate.VisibleIndex = 3
        '
        'gvColSettleDate
        '
        Me.gvColSettleDate.Caption = "gvColSettleDate"
        Me.gvColSettleDate.FieldName = "SettleDate"
        Me.gvColSettleDate.Name = "gvColSettleDate"
        Me.gvColSettleDate.Visible = True
        Me.gvColSettleDate.VisibleIndex = 4
        '
        'gvColSettCurrency
        '
        Me.gvColSettCurrency.Caption = "gvColSettCurrency"
        Me.gvColSettCurrency.FieldName = "SettCurrency"
        Me.gvColSettCurrency.Name = "gvColSettCurrency"
        Me.gvColSettCurrency.Visible = True
        Me.gvColSettCurrency.VisibleIndex = 5
        '
        'gvColDealPrice
        '
        Me.gvColDealPrice.Caption = "gvColDealPrice"
        Me.gvColDealPrice.DisplayFormat.FormatString = "n6"
        Me.gvColDealPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColDealPrice.FieldName = "DealPrice"
        Me.gvColDealPrice.Name = "gvColDealPrice"
        Me.gvColDealPrice.Visible = True
        Me.gvColDealPrice.VisibleIndex = 6
        '
        'gvColAllocationQuantity
        '
        Me.gvColAllocationQuantity.Caption = "gvColAllocationQuantity"
        Me.gvColAllocationQuantity.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAllocationQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAllocationQuantity.FieldName = "AllocationQuantity"
        Me.gvColAllocationQuantity.Name = "gvColAllocationQuantity"
        Me.gvColAllocationQuantity.Visible = True
        Me.gvColAllocationQuantity.VisibleIndex = 7
        '
        'gvColAllocationGrossProceed
        '
        Me.gvColAllocationGrossProceed.Caption = "gvColAllocationGrossProceed"
        Me.gvColAllocationGrossProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAllocationGrossProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAllocationGrossProceed.FieldName = "AllocationGrossProceed"
        Me.gvColAllocationGrossProceed.Name = "gvColAllocationGrossProceed"
        Me.gvColAllocationGrossProceed.Visible = True
        Me.gvColAllocationGrossProceed.VisibleIndex = 8
        '
        'gvColAllocationNetProceed
        '
        Me.gvColAllocationNetProceed.Caption = "gvColAllocationNetProceed"
        Me.gvColAllocationNetProceed.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAllocationNetProceed.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAllocationNetProceed.FieldName = "AllocationNetProceed"
        Me.gvColAllocationNetProceed.Name = "gvColAllocationNetProceed"
        Me.gvColAllocationNetProceed.Visible = True
        Me.gvColAllocationNetProceed.VisibleIndex = 9
        '
        'gvColAllocationCommission
        '
        Me.gvColAllocationCommission.Caption = "gvColAllocationCommission"
        Me.gvColAllocationCommission.DisplayFormat.FormatString = "{0:n}"
        Me.gvColAllocationCommission.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColAllocationCommission.FieldName = "AllocationCommission"
        Me.gvColAllocationCommission.Name = "gvColAllocationCommission"
        Me.gvColAllocationCommission.Visible = True
        Me.gvColAllocationCommission.VisibleIndex = 10
        '
        'gvColClearingFee
        '
        Me.gvColClearingFee.Caption = "gvColClearingFee"
        Me.gvColClearingFee.DisplayFormat.FormatString = "{0:n}"
        Me.gvColClearingFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColClearingFee.FieldName = "ClearingFee"
        Me.gvColClearingFee.Name = "gvColClearingFee"
        Me.gvColClearingFee.Visible = True
        Me.gvColClearingFee.VisibleIndex = 11
        '
        'gvColStampDuty
        '
        Me.gvColStampDuty.Caption = "gvColStampDuty"
        Me.gvColStampDuty.DisplayFormat.FormatString = "{0:n}"
        Me.gvColStampDuty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColStampDuty.FieldName = "StampDuty"
        Me.gvColStampDuty.Name = "gvColStampDuty"
        Me.gvColStampDuty.Visible = True
        Me.gvColStampDuty.VisibleIndex = 12
        '
        'gvColGST
        '
        Me.gvColGST.Caption = "gvColGST"
        Me.gvColGST.DisplayFormat.FormatString = "{0:n}"
        Me.gvColGST.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gvColGST.FieldName = "GST"
        Me.gvColGST.Name = "gvColGST"
        Me.gvColGST.Visible = True
        Me.gvColGST.VisibleIndex = 13
        '
        'FormCTMTranList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 511)
        Me.Controls.Add(Me.GridTran)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "FormCTMTranList"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormCTMTranList"
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pHeader As Panel
    Friend WithEvents picHeader As PictureBox
    Friend WithEvents LblSubTitle As Label
    Friend WithEvents GridTran As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTran As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvColBrokerBIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqTrnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColqStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColTradeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSettleDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColSettCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColDealPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAllocationQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAllocationGrossProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAllocationNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColAllocationCommission As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColClearingFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColStampDuty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvColGST As DevExpress.XtraGrid.Columns.GridColumn
End Class
