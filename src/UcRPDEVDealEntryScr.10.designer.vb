Partial Class UcRPDEVDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
