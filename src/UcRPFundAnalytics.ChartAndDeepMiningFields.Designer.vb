Partial Class UcRPFundAnalytics
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents DockPanel2_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents dpFA2C As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer6 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents dpRMC As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel5_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents ccFA1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents ccFA2 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents ccRM As DevExpress.XtraCharts.ChartControl
    Friend WithEvents tniFFFundRtn As DevExpress.XtraBars.Navigation.TileNavItem
    Friend WithEvents tniFFFundPrice As DevExpress.XtraBars.Navigation.TileNavItem
    Friend WithEvents lblFinYrEnd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFinYrEndDesc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tniSP1Y As DevExpress.XtraBars.Navigation.TileNavItem
    Friend WithEvents tncDashboard As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents nbExport As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents tns1YMC As DevExpress.XtraBars.Navigation.TileNavSubItem
    Friend WithEvents txtEditPrice As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents tniSP3Y As DevExpress.XtraBars.Navigation.TileNavItem
    Friend WithEvents dpFR As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer7 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents gcFundRtn As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFundRtn As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccFRItems As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFRFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccFRBM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dpFP As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer8 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents ccFP As DevExpress.XtraCharts.ChartControl
    Friend WithEvents panelContainer1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents fpDeepMining As DevExpress.Utils.FlyoutPanel
    Friend WithEvents cmbProductType As FendarenControls.FendarenLookUpEdit
    Friend WithEvents lblProductType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTargetPerc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dpDM As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer9 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents gcDM As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvDM As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gccDMStockCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDMStockName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gccDMDiversified As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents calcTargetPerc As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents gccDMNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents calcTop As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblTop As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbListBndOrder As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents panelContainer3 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents panelContainer6 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents panelContainer8 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents pcCapital As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmbRoundOpt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblRoundOpt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCapitalInOut As DevExpress.XtraEditors.LabelControl

End Class
