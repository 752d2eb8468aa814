' Stand-in for the pGetLimitPercentage table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class pGetLimitPercentageDataTable
            Inherits FendarenDataTable(Of pGetLimitPercentageRow)

            Public Sub New()
                ' LimitPercentage is Decimal, and LimitType and ABFCorpEvent are String.
                ' ABFCorpEvent has no typed property on the row below, so it can only be read by
                ' name through the indexer.
                MyBase.New("pGetLimitPercentage", "LimitPercentage", GetType(Decimal), "LimitType", GetType(String), "ABFCorpEvent", GetType(String))
            End Sub

            Public Function NewpGetLimitPercentageRow() As pGetLimitPercentageRow
                Return CType(NewRow(), pGetLimitPercentageRow)
            End Function
        End Class

        Public Class pGetLimitPercentageRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend construction with a DataRowBuilder means rows come from
            ''' NewpGetLimitPercentageRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Decimal keeps a value such as 12.5 exact, so comparing it with another Decimal
            ''' involves no binary rounding.
            ''' </summary>
            Public Property LimitPercentage As Decimal
                Get
                    Return GetValue(Of Decimal)("LimitPercentage")
                End Get
                Set(ByVal value As Decimal)
                    Me("LimitPercentage") = value
                End Set
            End Property

            ''' <summary>
            ''' Returns the String stored in LimitType. With the default Option Compare Binary,
            ''' comparing it with = is case-sensitive.
            ''' </summary>
            Public Property LimitType As String
                Get
                    Return GetValue(Of String)("LimitType")
                End Get
                Set(ByVal value As String)
                    Me("LimitType") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
