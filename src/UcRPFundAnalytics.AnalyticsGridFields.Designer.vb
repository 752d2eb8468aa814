Imports DevExpress.Utils

Partial Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents gcFA1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFA1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFA1Items As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFA1Fund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFA1T1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFA1T2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcRiskMeasure As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvRiskMeasure As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccRMAnalytics As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRMBM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRMFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRMT1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccRMT2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents tnpFA As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbMainMenu As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents tns3YM As DevExpress.XtraBars.Navigation.TileNavSubItem
    Friend WithEvents tns3YQ As DevExpress.XtraBars.Navigation.TileNavSubItem
    Friend WithEvents tns3YMC As DevExpress.XtraBars.Navigation.TileNavSubItem
    Friend WithEvents tns1YQ As DevExpress.XtraBars.Navigation.TileNavSubItem
    Friend WithEvents gcFA2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFA2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFA2Items As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFA2Fund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFA2T1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFA2T2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents fpFAItems As FlyoutPanel
    Friend WithEvents chkListFAItems As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents tns1YM As DevExpress.XtraBars.Navigation.TileNavSubItem
    Friend WithEvents tns1YF As DevExpress.XtraBars.Navigation.TileNavSubItem
    Friend WithEvents tns3YF As DevExpress.XtraBars.Navigation.TileNavSubItem
    Friend WithEvents dvpFund As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents fpStockInfo As FlyoutPanel
    Friend WithEvents lblSecCVaRDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecCVaR As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecRtnDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecRtn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecVolDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecVol As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecStockNameDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecStockName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecStockCodeDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecStockCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecStockCurrencyDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecStockCurrency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecStockDescDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecStockDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecVaRDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecVaR As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecKLSESectorDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecKLSESector As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecAssetClassDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSecAssetClass As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbListEQTOrder As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbChartAll As DevExpress.XtraBars.Navigation.NavButton
End Class
