' Stand-in for the paaAAAFundGrpSdfLookUp table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Table type for paaAAAFundGrpSdfLookUp, nested in dsSDFTran and parameterised with
        ''' paaAAAFundGrpSdfLookUpRow.
        ''' </summary>
        Public Class paaAAAFundGrpSdfLookUpDataTable
            Inherits FendarenDataTable(Of paaAAAFundGrpSdfLookUpRow)

            Public Sub New()
                ' Two String columns, a group code and then a group name.
                MyBase.New("paaAAAFundGrpSdfLookUp", "qFundGrpCode", GetType(String), "FundGrpName", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws if the base builds another row type; the row is not added to the table
            ''' here.
            ''' </summary>
            Public Function NewpaaAAAFundGrpSdfLookUpRow() As paaAAAFundGrpSdfLookUpRow
                Return CType(NewRow(), paaAAAFundGrpSdfLookUpRow)
            End Function
        End Class

        ''' <summary>
        ''' Here the properties follow the constructor's column order rather than name order, which
        ''' has no effect because access is by name.
        ''' </summary>
        Public Class paaAAAFundGrpSdfLookUpRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The getter and setter literals must both equal the "qFundGrpCode" column name
            ''' exactly.
            ''' </summary>
            Public Property qFundGrpCode As String
                Get
                    Return GetValue(Of String)("qFundGrpCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundGrpCode") = value
                End Set
            End Property

            Public Property FundGrpName As String
                Get
                    Return GetValue(Of String)("FundGrpName")
                End Get
                Set(ByVal value As String)
                    Me("FundGrpName") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
