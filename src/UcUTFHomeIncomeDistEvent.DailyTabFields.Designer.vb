Imports DevExpress.Skins
Imports DevExpress.Utils.Behaviors
Imports DevExpress.XtraEditors

Partial Class UcUTFHomeIncomeDistEvent
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents gccReinvestAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTotalExecuted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccTotalRecords As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RPGenIncDistProgress As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DxValidationManual As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents xtpDailyDistEvent As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcDailyIncDist As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvDailyIncDist As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccDailyFundCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents gccDailyExDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyDistMethod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents gccDailyUnits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyTotalDistribution As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyTaxableIncome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyLocalTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyForeignTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyNonAllowExp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyNonTaxableInc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyDivEqual As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyWTHTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyNetDistAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelDailyIncDist As Panel
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents btnDailySave As SimpleButton
    Friend WithEvents grpDailyIncDistDetails As GroupBox
    Friend WithEvents cmbDailyStockCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblDailyDateFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpDailyExDateFrom As DateEdit
    Friend WithEvents MemoDailyStockName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblDailyStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDailyStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDailyView As SimpleButton
    Friend WithEvents lblDailyDateTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpDailyReinvestDate As DateEdit
    Friend WithEvents dtpDailyExDateTo As DateEdit
    Friend WithEvents lblDailyReinvestDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gccDailySelect As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDailyStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DxValidationDaily As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents chkDailySelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BehaviorManager1 As BehaviorManager
    Friend WithEvents gccDailyFundName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkDailyMonthly As CheckEdit
    Friend WithEvents gccDailyOriNetDistAmt As DevExpress.XtraGrid.Columns.GridColumn
End Class
