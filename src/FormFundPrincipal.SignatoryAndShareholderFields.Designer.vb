Partial Class FormFundPrincipal
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents gvSigNRIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvSigDesignation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvSigEffectiveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolStripSignatory As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNewSignatory As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnRefreshSignatory As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnEditSignatory As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteSignatory As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnExportSignatory As System.Windows.Forms.ToolStripButton
    Friend WithEvents GridShareholderControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gvShaFullname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvShaNRIC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvShaEffectiveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gvShaShareHeld As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolStripShareholder As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNewShareholder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnRefreshShareholder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnEditShareholder As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDeleteShareholder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnExportShareholder As System.Windows.Forms.ToolStripButton
End Class
