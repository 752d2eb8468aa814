Partial Class UCRPTradeMatchingList
    Inherits DevExpress.XtraEditors.XtraUserControl

End Class
