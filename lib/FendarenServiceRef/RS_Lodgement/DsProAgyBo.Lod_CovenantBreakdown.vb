' Stand-in for the Lod_CovenantBreakdown table of the typed dataset DsProAgyBo (RS_Lodgement service reference).
Namespace RS_Lodgement
    Partial Public Class DsProAgyBo

        Public Class Lod_CovenantBreakdownDataTable
            Inherits FendarenDataTable(Of Lod_CovenantBreakdownRow)

            Public Sub New()
                MyBase.New("Lod_CovenantBreakdown")
            End Sub

            Public Function NewLod_CovenantBreakdownRow() As Lod_CovenantBreakdownRow
                Return CType(NewRow(), Lod_CovenantBreakdownRow)
            End Function
        End Class

        Public Class Lod_CovenantBreakdownRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
