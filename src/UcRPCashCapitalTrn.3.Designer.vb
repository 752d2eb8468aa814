Partial Class UcRPCashCapitalTrn
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
