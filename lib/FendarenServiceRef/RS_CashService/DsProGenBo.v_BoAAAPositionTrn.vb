' Stand-in for the v_BoAAAPositionTrn table of the typed dataset DsProGenBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProGenBo

        Public Class v_BoAAAPositionTrnDataTable
            Inherits FendarenDataTable(Of v_BoAAAPositionTrnRow)

            Public Sub New()
                MyBase.New("v_BoAAAPositionTrn", "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub
        End Class

        Public Class v_BoAAAPositionTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
