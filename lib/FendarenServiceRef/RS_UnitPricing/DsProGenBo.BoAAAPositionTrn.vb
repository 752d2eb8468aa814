' Stand-in for the BoAAAPositionTrn table of the typed dataset DsProGenBo (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenBo

        Public Class BoAAAPositionTrnDataTable
            Inherits FendarenDataTable(Of BoAAAPositionTrnRow)

            Public Sub New()
                MyBase.New("BoAAAPositionTrn")
            End Sub
        End Class

        Public Class BoAAAPositionTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
