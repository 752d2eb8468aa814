Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

End Class
