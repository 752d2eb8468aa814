' Stand-in for the _Limit_StockAttribute table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table of five columns, four String and one DateTime, with one property per column
        ''' on the row class.
        ''' </summary>
        Public Class _Limit_StockAttributeDataTable
            Inherits FendarenDataTable(Of _Limit_StockAttributeRow)

            Public Sub New()
                ' The pairs after the table name declare the columns in order. LimitType and
                ' qStockCode sit at opposite ends of the list, but the properties reach them by
                ' name.
                MyBase.New("_Limit_StockAttribute", "LimitType", GetType(String), "Attribute", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "qStockCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a new row cast to the typed class, not yet added to the table. CType throws
            ''' if the table builds another row type.
            ''' </summary>
            Public Function New_Limit_StockAttributeRow() As _Limit_StockAttributeRow
                Return CType(NewRow(), _Limit_StockAttributeRow)
            End Function
        End Class

        Public Class _Limit_StockAttributeRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Attribute As String
                Get
                    Return GetValue(Of String)("Attribute")
                End Get
                Set(ByVal value As String)
                    Me("Attribute") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Assigning Nothing to this Date setter stores DateTime.MinValue, because a Date
            ''' parameter can't be null.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property LimitType As String
                Get
                    Return GetValue(Of String)("LimitType")
                End Get
                Set(ByVal value As String)
                    Me("LimitType") = value
                End Set
            End Property

            ''' <summary>
            ''' The same string must appear here and in the constructor; an unknown name makes the
            ''' row indexer throw ArgumentException on set.
            ''' </summary>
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
