Partial Class UcRPBNDBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
