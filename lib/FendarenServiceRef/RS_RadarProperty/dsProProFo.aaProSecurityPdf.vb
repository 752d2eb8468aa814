' Stand-in for the aaProSecurityPdf table of the typed dataset dsProProFo (RS_RadarProperty service reference).
Namespace RS_RadarProperty
    Partial Public Class dsProProFo

        ''' <summary>
        ''' Typed table for aaProSecurityPdf with five string columns; unlike the other two
        ''' dsProProFo tables, it has no date or numeric column.
        ''' </summary>
        Public Class aaProSecurityPdfDataTable
            Inherits FendarenDataTable(Of aaProSecurityPdfRow)

            Public Sub New()
                ' Five name and type pairs follow the table name, all String. Each name must match
                ' the string used by the property of the same name in aaProSecurityPdfRow.
                MyBase.New("aaProSecurityPdf", "Address", GetType(String), "LocationCode", GetType(String), "LocationRating", GetType(String), "qProType", GetType(String), "qStockCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the new row to aaProSecurityPdfRow; the row joins the table only once it is
            ''' added to Rows.
            ''' </summary>
            Public Function NewaaProSecurityPdfRow() As aaProSecurityPdfRow
                Return CType(NewRow(), aaProSecurityPdfRow)
            End Function
        End Class

        Public Class aaProSecurityPdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property here reads with GetValue(Of String) and writes through the row's
            ''' default indexer, keyed by the column name string. The compiler does not check that
            ''' string against the constructor's column list, so both must be kept in step by hand.
            ''' </summary>
            Public Property Address As String
                Get
                    Return GetValue(Of String)("Address")
                End Get
                Set(ByVal value As String)
                    Me("Address") = value
                End Set
            End Property

            Public Property LocationCode As String
                Get
                    Return GetValue(Of String)("LocationCode")
                End Get
                Set(ByVal value As String)
                    Me("LocationCode") = value
                End Set
            End Property

            Public Property LocationRating As String
                Get
                    Return GetValue(Of String)("LocationRating")
                End Get
                Set(ByVal value As String)
                    Me("LocationRating") = value
                End Set
            End Property

            Public Property qProType As String
                Get
                    Return GetValue(Of String)("qProType")
                End Get
                Set(ByVal value As String)
                    Me("qProType") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
