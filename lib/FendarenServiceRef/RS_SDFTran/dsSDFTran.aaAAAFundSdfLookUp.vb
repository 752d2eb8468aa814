' Stand-in for the aaAAAFundSdfLookUp table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Table type for aaAAAFundSdfLookUp, nested in dsSDFTran and parameterised with
        ''' aaAAAFundSdfLookUpRow.
        ''' </summary>
        Public Class aaAAAFundSdfLookUpDataTable
            Inherits FendarenDataTable(Of aaAAAFundSdfLookUpRow)

            Public Sub New()
                ' Two String columns, qFundCode and then FundName. paaAAAFundSdfLookUp declares
                ' the same pair, but its rows are a separate type and cannot be cast to this one.
                MyBase.New("aaAAAFundSdfLookUp", "qFundCode", GetType(String), "FundName", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws if the base builds some other row type; the new row is not added to the
            ''' table here.
            ''' </summary>
            Public Function NewaaAAAFundSdfLookUpRow() As aaAAAFundSdfLookUpRow
                Return CType(NewRow(), aaAAAFundSdfLookUpRow)
            End Function
        End Class

        Public Class aaAAAFundSdfLookUpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' FundName is listed before qFundCode by ordinal name order, which has no effect
            ''' because access is by name.
            ''' </summary>
            Public Property FundName As String
                Get
                    Return GetValue(Of String)("FundName")
                End Get
                Set(ByVal value As String)
                    Me("FundName") = value
                End Set
            End Property

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
