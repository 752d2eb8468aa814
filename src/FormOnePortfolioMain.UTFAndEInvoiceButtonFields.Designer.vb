Imports Microsoft.VisualBasic.PowerPacks
Imports FendarenMultilingual

Partial Class FormOnePortFolioMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents BtnRPFXWSTran As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRPChangeAgentByPortfolio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRPIntCyberBOS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRuUTFModelPort As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnPriceReupload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRAGLodgement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRPGenWrapFee As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRPUTFTransferInOut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRPEInvoice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRPEInvoiceCP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRPPrincipalWizard2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRUInterSwitch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnMultiDev As DevExpress.XtraBars.BarButtonItem
End Class
