Partial Class UcRPTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
