Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents TimerRefresh As Timer
    Friend WithEvents BtnRPSetSysPermission As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibPageRadarUTF As DevExpress.XtraBars.Ribbon.RibbonPage
End Class
