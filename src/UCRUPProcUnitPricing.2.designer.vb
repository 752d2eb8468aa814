Partial Class UcRUPProcUnitPricing
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
