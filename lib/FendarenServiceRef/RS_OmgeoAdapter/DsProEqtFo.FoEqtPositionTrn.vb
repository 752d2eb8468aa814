' Stand-in for the FoEqtPositionTrn table of the typed dataset DsProEqtFo (RS_OmgeoAdapter service reference).
Namespace RS_OmgeoAdapter
    Partial Public Class DsProEqtFo

        Public Class FoEqtPositionTrnDataTable
            Inherits FendarenDataTable(Of FoEqtPositionTrnRow)

            Public Sub New()
                MyBase.New("FoEqtPositionTrn")
            End Sub

            Public Function NewFoEqtPositionTrnRow() As FoEqtPositionTrnRow
                Return CType(NewRow(), FoEqtPositionTrnRow)
            End Function
        End Class

        Public Class FoEqtPositionTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
