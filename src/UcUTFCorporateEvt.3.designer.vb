Partial Class UcUTFCorporateEvt
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
