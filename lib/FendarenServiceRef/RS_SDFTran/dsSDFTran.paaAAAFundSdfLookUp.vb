' Stand-in for the paaAAAFundSdfLookUp table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Table type for paaAAAFundSdfLookUp, nested in dsSDFTran and parameterised with
        ''' paaAAAFundSdfLookUpRow.
        ''' </summary>
        Public Class paaAAAFundSdfLookUpDataTable
            Inherits FendarenDataTable(Of paaAAAFundSdfLookUpRow)

            Public Sub New()
                ' Same column pair as aaAAAFundSdfLookUp, but this is a separate table and row
                ' type, so rows of one cannot be cast to the other.
                MyBase.New("paaAAAFundSdfLookUp", "qFundCode", GetType(String), "FundName", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws if the base builds another row type; the row is created but not added.
            ''' </summary>
            Public Function NewpaaAAAFundSdfLookUpRow() As paaAAAFundSdfLookUpRow
                Return CType(NewRow(), paaAAAFundSdfLookUpRow)
            End Function
        End Class

        Public Class paaAAAFundSdfLookUpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Same column name and String type as qFundCode in aaAAAFundSdfExt.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property FundName As String
                Get
                    Return GetValue(Of String)("FundName")
                End Get
                Set(ByVal value As String)
                    Me("FundName") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
