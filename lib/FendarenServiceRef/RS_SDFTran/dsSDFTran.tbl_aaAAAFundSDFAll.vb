' Stand-in for the tbl_aaAAAFundSDFAll table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Declares FundName, ClientType and ClientRegion, all String. Those exact strings are the
        ''' keys the row properties use, so a column renamed here must be renamed in the matching
        ''' property too.
        ''' </summary>
        Public Class tbl_aaAAAFundSDFAllDataTable
            Inherits FendarenDataTable(Of tbl_aaAAAFundSDFAllRow)

            Public Sub New()
                MyBase.New("tbl_aaAAAFundSDFAll", "FundName", GetType(String), "ClientType", GetType(String), "ClientRegion", GetType(String))
            End Sub

            ''' <summary>
            ''' Gives a detached, correctly typed row. It doesn't count in Rows until Rows.Add is
            ''' called. The cast throws InvalidCastException if NewRow returns another row type.
            ''' </summary>
            Public Function Newtbl_aaAAAFundSDFAllRow() As tbl_aaAAAFundSDFAllRow
                Return CType(NewRow(), tbl_aaAAAFundSDFAllRow)
            End Function
        End Class

        Public Class tbl_aaAAAFundSDFAllRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows come only from this table's NewRow, since a DataRowBuilder is supplied solely
            ''' by the DataTable.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ClientRegion As String
                Get
                    ' Reads through the base GetValue(Of String) by column name. A typo or rename
                    ' mismatch in this string fails at run time, not at compile time.
                    Return GetValue(Of String)("ClientRegion")
                End Get
                Set(ByVal value As String)
                    Me("ClientRegion") = value
                End Set
            End Property

            Public Property ClientType As String
                Get
                    Return GetValue(Of String)("ClientType")
                End Get
                Set(ByVal value As String)
                    Me("ClientType") = value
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
