' Stand-in for the Lod_Covenants table of the typed dataset DsProAgyBo (RS_Lodgement service reference).
Namespace RS_Lodgement
    Partial Public Class DsProAgyBo

        Public Class Lod_CovenantsDataTable
            Inherits FendarenDataTable(Of Lod_CovenantsRow)

            Public Sub New()
                MyBase.New("Lod_Covenants", "CovenantCode", GetType(String))
            End Sub

            Public Function NewLod_CovenantsRow() As Lod_CovenantsRow
                Return CType(NewRow(), Lod_CovenantsRow)
            End Function
        End Class

        Public Class Lod_CovenantsRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CovenantCode As String
                Get
                    Return GetValue(Of String)("CovenantCode")
                End Get
                Set(ByVal value As String)
                    Me("CovenantCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
