' Stand-in for the BoAAADiminutionPctTrn table of the typed dataset dsSDFSystem (RS_SDFSystem service reference).
Namespace RS_SDFSystem
    Partial Public Class dsSDFSystem

        Public Class BoAAADiminutionPctTrnDataTable
            Inherits FendarenDataTable(Of BoAAADiminutionPctTrnRow)

            Public Sub New()
                ' Seven columns: DiminutionDate is DateTime, LGDRate and PDRate are Decimal, and
                ' Stage and Secured are String even though GetBoAAADiminutionPctTrnByDateStock
                ' takes them as Integer.
                MyBase.New("BoAAADiminutionPctTrn", "Agency", GetType(String), "DiminutionDate", GetType(DateTime), "LGDRate", GetType(Decimal), "PDRate", GetType(Decimal), "Secured", GetType(String), "Stage", GetType(String), "qRank", GetType(String))
            End Sub

            Public Function NewBoAAADiminutionPctTrnRow() As BoAAADiminutionPctTrnRow
                Return CType(NewRow(), BoAAADiminutionPctTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' There are no typed properties, so every column is read and written through the row
        ''' indexer by name.
        ''' </summary>
        Public Class BoAAADiminutionPctTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
