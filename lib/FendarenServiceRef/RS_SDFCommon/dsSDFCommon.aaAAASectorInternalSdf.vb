' Stand-in for the aaAAASectorInternalSdf table of the typed dataset dsSDFCommon (RS_SDFCommon service reference).
Namespace RS_SDFCommon
    Partial Public Class dsSDFCommon

        Public Class aaAAASectorInternalSdfDataTable
            Inherits FendarenDataTable(Of aaAAASectorInternalSdfRow)

            Public Sub New()
                ' Three String columns are declared: qIntSector, SectorName and TTrade.
                MyBase.New("aaAAASectorInternalSdf", "qIntSector", GetType(String), "SectorName", GetType(String), "TTrade", GetType(String))
            End Sub

            Public Function NewaaAAASectorInternalSdfRow() As aaAAASectorInternalSdfRow
                Return CType(NewRow(), aaAAASectorInternalSdfRow)
            End Function
        End Class

        Public Class aaAAASectorInternalSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Only qIntSector has a typed accessor. SectorName and TTrade are reached through the
            ''' row's string indexer, e.g. row("SectorName").
            ''' </summary>
            Public Property qIntSector As String
                Get
                    ' Reads go through GetValue(Of String) and writes use the indexer directly, so
                    ' both paths depend on the same column-name literal.
                    Return GetValue(Of String)("qIntSector")
                End Get
                Set(ByVal value As String)
                    Me("qIntSector") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
