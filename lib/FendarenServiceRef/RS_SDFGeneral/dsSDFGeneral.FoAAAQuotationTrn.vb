' Stand-in for the FoAAAQuotationTrn table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table for FoAAAQuotationTrn rows; the constructor fixes its column set, and each
        ''' typed property on FoAAAQuotationTrnRow reads and writes one of those columns under the
        ''' same name.
        ''' </summary>
        Public Class FoAAAQuotationTrnDataTable
            Inherits FendarenDataTable(Of FoAAAQuotationTrnRow)

            Public Sub New()
                ' The base receives the table name followed by alternating column names and types,
                ' nine pairs here; gcDelete is declared as a column but FoAAAQuotationTrnRow has
                ' no property for it, so it is reached only through the row's string indexer.
                MyBase.New("FoAAAQuotationTrn", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Price", GetType(Double), "qCPCode", GetType(String), "qProductType", GetType(String), "qQuotationID", GetType(String), "qStockCode", GetType(String), "QuotationDate", GetType(DateTime), "gcDelete", GetType(String))
            End Sub

            Public Function NewFoAAAQuotationTrnRow() As FoAAAQuotationTrnRow
                ' NewRow gives a row with this table's columns that is not yet in Rows; the cast
                ' throws InvalidCastException if the row it builds is not a FoAAAQuotationTrnRow.
                Return CType(NewRow(), FoAAAQuotationTrnRow)
            End Function

            Public Sub AddFoAAAQuotationTrnRow(ByVal row As FoAAAQuotationTrnRow)
                ' Puts a row made by NewFoAAAQuotationTrnRow into the table; DataRowCollection.Add
                ' throws if the row is Nothing, is already in this table, or belongs to another
                ' table.
                Rows.Add(row)
            End Sub
        End Class

        Public Class FoAAAQuotationTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend and taking a DataRowBuilder, so code outside this assembly gets rows only
            ''' through the table's NewRow path.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    ' Column names in the getters and setters are looked up at run time; a name
                    ' that matches no column declared in the constructor throws ArgumentException
                    ' when the property is used, not when the code is compiled.
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    ' Date is the VB name for DateTime, so it matches the type declared for the
                    ' KeyInDate and QuotationDate columns.
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property Price As Double
                Get
                    ' Price is stored as Double, so a value such as 0.1 is kept as binary floating
                    ' point rather than as an exact decimal.
                    Return GetValue(Of Double)("Price")
                End Get
                Set(ByVal value As Double)
                    Me("Price") = value
                End Set
            End Property

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
                End Set
            End Property

            Public Property qProductType As String
                Get
                    Return GetValue(Of String)("qProductType")
                End Get
                Set(ByVal value As String)
                    Me("qProductType") = value
                End Set
            End Property

            Public Property qQuotationID As String
                Get
                    Return GetValue(Of String)("qQuotationID")
                End Get
                Set(ByVal value As String)
                    Me("qQuotationID") = value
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

            Public Property QuotationDate As Date
                Get
                    Return GetValue(Of Date)("QuotationDate")
                End Get
                Set(ByVal value As Date)
                    Me("QuotationDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
