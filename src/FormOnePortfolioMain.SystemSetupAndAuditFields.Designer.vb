Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
#Region "Windows Form Designer generated code"


    Friend WithEvents MnuRPSetSys As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BtnRPSetSysVeto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibPageRadarAudit As DevExpress.XtraBars.Ribbon.RibbonPage
#End Region
End Class
