Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents btnRPBTradingLoss As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgRPBTL As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibPageRadarDerivative As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibPageRadarLoan As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents DefaultLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
