' Stand-in for the tbl_aaAAASecuritySDFAll table of the typed dataset dsSDFTran (RS_SDFTran service reference).
Namespace RS_SDFTran
    Partial Public Class dsSDFTran

        ''' <summary>
        ''' Two String columns, StockName and StockCurrency. Each is read and written by a row
        ''' property under the same name.
        ''' </summary>
        Public Class tbl_aaAAASecuritySDFAllDataTable
            Inherits FendarenDataTable(Of tbl_aaAAASecuritySDFAllRow)

            Public Sub New()
                MyBase.New("tbl_aaAAASecuritySDFAll", "StockName", GetType(String), "StockCurrency", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row with both columns. Call Rows.Add to put it in the table. The
            ''' CType throws InvalidCastException if NewRow hands back another row type.
            ''' </summary>
            Public Function Newtbl_aaAAASecuritySDFAllRow() As tbl_aaAAASecuritySDFAllRow
                Return CType(NewRow(), tbl_aaAAASecuritySDFAllRow)
            End Function
        End Class

        Public Class tbl_aaAAASecuritySDFAllRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only the DataTable row factory can call this, since it alone supplies the
            ''' DataRowBuilder.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property StockCurrency As String
                Get
                    Return GetValue(Of String)("StockCurrency")
                End Get
                Set(ByVal value As String)
                    Me("StockCurrency") = value
                End Set
            End Property

            Public Property StockName As String
                Get
                    Return GetValue(Of String)("StockName")
                End Get
                Set(ByVal value As String)
                    Me("StockName") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
