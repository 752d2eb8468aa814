' Stand-in for the aaAAAGeneralStaticSdf table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        Public Class aaAAAGeneralStaticSdfDataTable
            Inherits FendarenDataTable(Of aaAAAGeneralStaticSdfRow)

            Public Sub New()
                ' Three columns: Active as Boolean, and qColumn and qTable as String; each has a
                ' matching property on the row.
                MyBase.New("aaAAAGeneralStaticSdf", "Active", GetType(Boolean), "qColumn", GetType(String), "qTable", GetType(String))
            End Sub

            Public Function NewaaAAAGeneralStaticSdfRow() As aaAAAGeneralStaticSdfRow
                Return CType(NewRow(), aaAAAGeneralStaticSdfRow)
            End Function
        End Class

        Public Class aaAAAGeneralStaticSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Active As Boolean
                Get
                    ' Read through GetValue(Of Boolean), the generic helper that every typed
                    ' getter in these tables uses with its own column type.
                    Return GetValue(Of Boolean)("Active")
                End Get
                Set(ByVal value As Boolean)
                    ' The Boolean goes through the indexer into a column declared as Boolean, so
                    ' no conversion is involved.
                    Me("Active") = value
                End Set
            End Property

            Public Property qColumn As String
                Get
                    Return GetValue(Of String)("qColumn")
                End Get
                Set(ByVal value As String)
                    Me("qColumn") = value
                End Set
            End Property

            Public Property qTable As String
                Get
                    Return GetValue(Of String)("qTable")
                End Get
                Set(ByVal value As String)
                    Me("qTable") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
