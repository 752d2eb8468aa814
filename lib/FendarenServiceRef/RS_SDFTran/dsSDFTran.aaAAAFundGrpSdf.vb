' Stand-in for the aaAAAFundGrpSdf table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Seven columns are declared, but this row class exposes only qFundGrpCode.
        ''' </summary>
        Public Class aaAAAFundGrpSdfDataTable
            Inherits FendarenDataTable(Of aaAAAFundGrpSdfRow)

            Public Sub New()
                ' FundGrpPrefix and FundGrpPrefixMap are Int32 here, whereas the fund table
                ' declares FundPrefix and FundPrefixMap as String, so "07" would become 7 in this
                ' table.
                MyBase.New("aaAAAFundGrpSdf", "qFundGrpCode", GetType(String), "FundGrpName", GetType(String), "FundGrpPrefix", GetType(Int32), "FundGrpPrefixMap", GetType(Int32), "FundGrpType", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            Public Function NewaaAAAFundGrpSdfRow() As aaAAAFundGrpSdfRow
                ' Narrows the base NewRow result to aaAAAFundGrpSdfRow; a mismatched row type
                ' throws InvalidCastException.
                Return CType(NewRow(), aaAAAFundGrpSdfRow)
            End Function
        End Class

        Public Class aaAAAFundGrpSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows come only from the table's DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The only typed accessor here; every other column of this table is reached by its
            ''' name string.
            ''' </summary>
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
