' Stand-in for the BoAAASettlementTrn table of the typed dataset DsProGenBo (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenBo

        Public Class BoAAASettlementTrnDataTable
            Inherits FendarenDataTable(Of BoAAASettlementTrnRow)

            Public Sub New()
                MyBase.New("BoAAASettlementTrn")
            End Sub
        End Class

        Public Class BoAAASettlementTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
