' Stand-in for the FoBndPositionTrn table of the typed dataset dsProBndFo (RS_OmgeoAdapter service reference).
Namespace RS_OmgeoAdapter
    Partial Public Class dsProBndFo

        Public Class FoBndPositionTrnDataTable
            Inherits FendarenDataTable(Of FoBndPositionTrnRow)

            Public Sub New()
                MyBase.New("FoBndPositionTrn")
            End Sub

            Public Function NewFoBndPositionTrnRow() As FoBndPositionTrnRow
                Return CType(NewRow(), FoBndPositionTrnRow)
            End Function
        End Class

        Public Class FoBndPositionTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
