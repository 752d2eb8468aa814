Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Windows Form Designer generated code "

    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibPageRadarPortFolio As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar

    Friend WithEvents RibPageRadarBond As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibPageRadarCash As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibPageRadarStock As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibPageRadarUnitPricing As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibPageRadarReport As DevExpress.XtraBars.Ribbon.RibbonPage

    Friend WithEvents RpgRpSetting As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    Friend WithEvents BSTCurrentUser As DevExpress.XtraBars.BarStaticItem

    Friend WithEvents BtnRPAccountMov1 As DevExpress.XtraBars.BarButtonItem
#End Region
End Class
