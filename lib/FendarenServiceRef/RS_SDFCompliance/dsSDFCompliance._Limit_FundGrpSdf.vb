' Stand-in for the _Limit_FundGrpSdf table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table whose constructor declares two String columns; the row class below exposes
        ''' one property for each and reaches it by the same column name.
        ''' </summary>
        Public Class _Limit_FundGrpSdfDataTable
            Inherits FendarenDataTable(Of _Limit_FundGrpSdfRow)

            Public Sub New()
                ' Arguments after the table name come in name/type pairs, one pair per column. A
                ' property below that used a name missing from this list would fail on set,
                ' because the row indexer raises ArgumentException for an unknown column.
                MyBase.New("_Limit_FundGrpSdf", "qFundGrpCode", GetType(String), "FundGrpName", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a new row of this table cast to the typed row class. CType throws
            ''' InvalidCastException if NewRow yields another row type, and the row is not in Rows
            ''' until the caller adds it.
            ''' </summary>
            Public Function New_Limit_FundGrpSdfRow() As _Limit_FundGrpSdfRow
                Return CType(NewRow(), _Limit_FundGrpSdfRow)
            End Function
        End Class

        Public Class _Limit_FundGrpSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property FundGrpName As String
                Get
                    Return GetValue(Of String)("FundGrpName")
                End Get
                Set(ByVal value As String)
                    Me("FundGrpName") = value
                End Set
            End Property

            Public Property qFundGrpCode As String
                Get
                    Return GetValue(Of String)("qFundGrpCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundGrpCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
