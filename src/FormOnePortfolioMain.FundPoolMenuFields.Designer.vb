Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents MnuUPSetting As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BtnUPFundPoolList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnUPFundPoolAssign As DevExpress.XtraBars.BarButtonItem
End Class
