<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRCCashProjectionSummaryDrillDown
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
        Me.GcCashProjectionDetails = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GvFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvInOutCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GvTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GcCashProjectionDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GcCashProjectionDetails
        '
        Me.GcCashProjectionDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GcCashProjectionDetails.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GcCashProjectionDetails.Location = New System.Drawing.Point(0, 0)
        Me.GcCashProjectionDetails.MainView = Me.GridView1
        Me.GcCashProjectionDetails.Margin = New System.Windows.Forms.Padding(2)
        Me.GcCashProjectionDetails.Name = "GcCashProjectionDetails"
        Me.GcCashProjectionDetails.Size = New System.Drawing.Size(966, 232)
        Me.GcCashProjectionDetails.TabIndex = 2
        Me.GcCashProjectionDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GvFund, Me.GvInOutCategory, Me.GvTotal})
        Me.GridView1.GridControl = Me.GcCashProjectionDetails
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GvFund
        '
        Me.GvFund.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvFund.AppearanceCell.Options.UseBackColor = True
        Me.GvFund.Caption = "GvFund"
        Me.GvFund.FieldName = "qFundCode"
        Me.GvFund.Name = "GvFund"
        Me.GvFund.OptionsColumn.AllowEdit = False
        Me.GvFund.Visible = True
        Me.GvFund.VisibleIndex = 0
        '
        'GvInOutCategory
        '
        Me.GvInOutCategory.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvInOutCategory.AppearanceCell.Options.UseBackColor = True
        Me.GvInOutCategory.Caption = "GvInOutCategory"
        Me.GvInOutCategory.FieldName = "Category"
        Me.GvInOutCategory.Name = "GvInOutCategory"
        Me.GvInOutCategory.OptionsColumn.AllowEdit = False
        Me.GvInOutCategory.Visible = True
        Me.GvInOutCategory.VisibleIndex = 1
        '
        'GvTotal
        '
        Me.GvTotal.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GvTotal.AppearanceCell.Options.UseBackColor = True
        Me.GvTotal.Caption = "GvTotal"
        Me.GvTotal.DisplayFormat.FormatString = "#,##0.00;(#,##0.00);-"
        Me.GvTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GvTotal.FieldName = "TotalSum"
        Me.GvTotal.Name = "GvTotal"
        Me.GvTotal.OptionsColumn.AllowEdit = False
        Me.GvTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TotalSum", "Custom ""#,##0.00;(#,##0.00);-""")})
        Me.GvTotal.Visible = True
        Me.GvTotal.VisibleIndex = 2
        '
        'FormRCCashProjectionSummaryDrillDown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(966, 232)
        Me.Controls.Add(Me.GcCashProjectionDetails)
        Me.Name = "FormRCCashProjectionSummaryDrillDown"
        Me.Text = "FormRCCashProjectionSummaryDrillDown"
        CType(Me.GcCashProjectionDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcCashProjectionDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GvFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvInOutCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvTotal As DevExpress.XtraGrid.Columns.GridColumn

End Class
