<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRCCashProjectionDrillDown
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
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GcFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcFundName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcTranCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcStockCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcTranID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcCPCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GcSetDate = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1384, 211)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GcFund, Me.GcFundName, Me.GcTotal, Me.GcTranCode, Me.GcType, Me.GcStockCurrency, Me.GcTranID, Me.GcCPCode, Me.GcSetDate})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GcFund
        '
        Me.GcFund.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcFund.AppearanceCell.Options.UseBackColor = True
        Me.GcFund.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcFund.AppearanceHeader.Options.UseFont = True
        Me.GcFund.Caption = "GcFund"
        Me.GcFund.FieldName = "qFundCode"
        Me.GcFund.Name = "GcFund"
        Me.GcFund.OptionsColumn.AllowEdit = False
        Me.GcFund.Visible = True
        Me.GcFund.VisibleIndex = 0
        '
        'GcFundName
        '
        Me.GcFundName.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcFundName.AppearanceCell.Options.UseBackColor = True
        Me.GcFundName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcFundName.AppearanceHeader.Options.UseFont = True
        Me.GcFundName.Caption = "GcFundName"
        Me.GcFundName.FieldName = "FundName"
        Me.GcFundName.Name = "GcFundName"
        Me.GcFundName.OptionsColumn.AllowEdit = False
        Me.GcFundName.Visible = True
        Me.GcFundName.VisibleIndex = 1
        '
        'GcTotal
        '
        Me.GcTotal.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GcTotal.AppearanceCell.Options.UseBackColor = True
        Me.GcTotal.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcTotal.AppearanceHeader.Options.UseFont = True
        Me.GcTotal.Caption = "GcTotal"
        Me.GcTotal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GcTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GcTotal.FieldName = "AmountSC"
        Me.GcTotal.Name = "GcTotal"
        Me.GcTotal.OptionsColumn.AllowEdit = False
        Me.GcTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalSum", "Custom ""#,##0.00;(#,##0.00);-""")})
        Me.GcTotal.Visible = True
        Me.GcTotal.VisibleIndex = 2
        '
        'GcTranCode
        '
        Me.GcTranCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcTranCode.AppearanceHeader.Options.UseFont = True
        Me.GcTranCode.Caption = "GcTranCode"
        Me.GcTranCode.FieldName = "qTrnCode"
        Me.GcTranCode.Name = "GcTranCode"
        Me.GcTranCode.OptionsColumn.AllowEdit = False
        Me.GcTranCode.Visible = True
        Me.GcTranCode.VisibleIndex = 3
        '
        'GcType
        '
        Me.GcType.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcType.AppearanceHeader.Options.UseFont = True
        Me.GcType.Caption = "GcType"
        Me.GcType.FieldName = "Type"
        Me.GcType.Name = "GcType"
        Me.GcType.OptionsColumn.AllowEdit = False
        Me.GcType.Visible = True
        Me.GcType.VisibleIndex = 4
        '
        'GcStockCurrency
        '
        Me.GcStockCurrency.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcStockCurrency.AppearanceHeader.Options.UseFont = True
        Me.GcStockCurrency.Caption = "GcStockCurrency"
        Me.GcStockCurrency.FieldName = "StockCurrency"
        Me.GcStockCurrency.Name = "GcStockCurrency"
        Me.GcStockCurrency.OptionsColumn.AllowEdit = False
        Me.GcStockCurrency.Visible = True
        Me.GcStockCurrency.VisibleIndex = 5
        '
        'GcTranID
        '
        Me.GcTranID.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcTranID.AppearanceHeader.Options.UseFont = True
        Me.GcTranID.Caption = "GcTranID"
        Me.GcTranID.FieldName = "qTranID"
        Me.GcTranID.Name = "GcTranID"
        Me.GcTranID.OptionsColumn.AllowEdit = False
        Me.GcTranID.Visible = True
        Me.GcTranID.VisibleIndex = 6
        '
        'GcCPCode
        '
        Me.GcCPCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcCPCode.AppearanceHeader.Options.UseFont = True
        Me.GcCPCode.Caption = "GcCPCode"
        Me.GcCPCode.FieldName = "qCPCode"
        Me.GcCPCode.Name = "GcCPCode"
        Me.GcCPCode.OptionsColumn.AllowEdit = False
        Me.GcCPCode.Visible = True
        Me.GcCPCode.VisibleIndex = 7
        '
        'GcSetDate
        '
        Me.GcSetDate.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GcSetDate.AppearanceHeader.Options.UseFont = True
        Me.GcSetDate.Caption = "GcSetDate"
        Me.GcSetDate.FieldName = "SetDate"
        Me.GcSetDate.Name = "GcSetDate"
        Me.GcSetDate.OptionsColumn.AllowEdit = False
        Me.GcSetDate.Visible = True
        Me.GcSetDate.VisibleIndex = 8
        '
        'FormRCCashProjectionDrillDown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1384, 211)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "FormRCCashProjectionDrillDown"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormRCCashProjectionDrillDown"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GcFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcTranCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcTranID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcCPCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GcSetDate As DevExpress.XtraGrid.Columns.GridColumn
End Class
