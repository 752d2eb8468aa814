Partial Class FormUnitPricingRec
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Protected Friend WithEvents LbTitle As System.Windows.Forms.Label
    Friend WithEvents StateIndicatorGauge1 As DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorGauge
    Private WithEvents StateIndicatorComponent1 As DevExpress.XtraGauges.Win.Gauges.State.StateIndicatorComponent
    Friend WithEvents DigitalGauge2 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
    Private WithEvents DigitalBackgroundLayerComponent2 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
    Friend WithEvents DigitalGauge3 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
    Private WithEvents DigitalBackgroundLayerComponent3 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
    Friend WithEvents DigitalGauge1 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
    Friend WithEvents DigitalGauge4 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
    Private WithEvents DigitalBackgroundLayerComponent4 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
    Friend WithEvents DigitalGauge5 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
    Private WithEvents DigitalBackgroundLayerComponent5 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
    Private WithEvents DigitalBackgroundLayerComponent6 As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent
    Friend WithEvents TabParamExp As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl6 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl7 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridInv As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewInv As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridCF As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCF As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents Grid4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents Grid5 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents TabChecking As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridFee As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFee As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridUnit As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewUnit As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents SplitContainerControl3 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl4 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridCheckZeroAll As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewCheckZeroAll As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents lblGAV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUnitInCirculation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBuyPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelUnitInCirculation As DevExpress.XtraEditors.LabelControl

End Class
