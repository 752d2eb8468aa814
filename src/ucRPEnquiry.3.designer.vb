Partial Class UcRPEnquiry
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
