Partial Class FormCounterParty
    Inherits DevExpress.XtraEditors.XtraForm

End Class
