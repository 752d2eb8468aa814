Partial Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl


    Friend WithEvents dmFA As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents gcFundSim As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFundSim As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbStockCode As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents gccStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPercMVNAV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUFV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccChkT1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkEdit As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gccT1Perc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtEditPerc As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gccT1UFVChg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtEditNo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents gccChkT2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccT2Perc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccT2UFVChg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccStockCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccPriceCurr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccMVFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccUnrealised As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccAssetClass As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFlag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccExchgRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dpFS As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer1 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents dpRM As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer2 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents dpFA2 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer3 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents dpFA1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer5 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents dpFundDetails As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents lblFundPriceDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBenchmarkDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCurr As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSamPeriodDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBizDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCurrDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNAV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFundCode As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblBenchmark As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNAVDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSamPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBizDateDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fpFund As DevExpress.Utils.FlyoutPanel
    Friend WithEvents nbFund As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents tncFundSim As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents lblFundCode1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFundCodeDesc1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents docmFA As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents TabbedView1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
    Friend WithEvents dpFA1C As DevExpress.XtraBars.Docking.DockPanel

End Class
