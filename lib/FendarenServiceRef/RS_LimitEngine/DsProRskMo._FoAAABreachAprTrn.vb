' Stand-in for the _FoAAABreachAprTrn table of the typed dataset DsProRskMo (RS_LimitEngine service reference).
Namespace RS_LimitEngine
    Partial Public Class DsProRskMo

        ''' <summary>
        ''' Table whose rows are _FoAAABreachAprTrnRow objects with fifteen typed columns. Callers
        ''' read and write each column through a property instead of a column-name string.
        ''' </summary>
        Public Class _FoAAABreachAprTrnDataTable
            Inherits FendarenDataTable(Of _FoAAABreachAprTrnRow)

            Public Sub New()
                ' Column names and types are passed as alternating arguments after the table name.
                ' Every row property and Add_FoAAABreachAprTrnRow look columns up by these exact
                ' names. A column renamed here must be renamed there too, or the lookups fail at
                ' run time rather than at compile time.
                MyBase.New("_FoAAABreachAprTrn", "FaceValue", GetType(Decimal), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String), "TradeDate", GetType(DateTime), "qBreachID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qProductType", GetType(String), "BreachType", GetType(String), "Price", GetType(Decimal), "ExchangeRate", GetType(Decimal), "ApprovalFlag", GetType(String), "Remarks", GetType(String), "ApprovedTime", GetType(DateTime), "ApprovedBy", GetType(String))
            End Sub

            Public Function New_FoAAABreachAprTrnRow() As _FoAAABreachAprTrnRow
                ' NewRow gives a detached row that has this table's schema but is not yet in Rows.
                ' The CType succeeds only when that row is a _FoAAABreachAprTrnRow and throws
                ' InvalidCastException otherwise.
                Return CType(NewRow(), _FoAAABreachAprTrnRow)
            End Function

            ''' <summary>
            ''' Creates, fills and appends a row in one call. Its parameters come in a different
            ''' order from the constructor's column list, which does no harm because each value is
            ''' stored by column name. The Date parameters are value types, so every date column
            ''' always receives a real date: a caller passing an unset Date stores midnight on 1
            ''' January of year 1 rather than leaving the column empty.
            ''' </summary>
            Public Function Add_FoAAABreachAprTrnRow(ByVal TradeDate As Date, ByVal qBreachID As String, ByVal qFundCode As String, ByVal qStockCode As String, ByVal qProductType As String, ByVal BreachType As String, ByVal Price As Decimal, ByVal ExchangeRate As Decimal, ByVal FaceValue As Decimal, ByVal ApprovalFlag As String, ByVal Remarks As String, ByVal KeyInDate As Date, ByVal KeyInBy As String, ByVal ApprovedTime As Date, ByVal ApprovedBy As String) As _FoAAABreachAprTrnRow
                Dim row As _FoAAABreachAprTrnRow = New_FoAAABreachAprTrnRow()
                row("TradeDate") = TradeDate
                row("qBreachID") = qBreachID
                row("qFundCode") = qFundCode
                row("qStockCode") = qStockCode
                row("qProductType") = qProductType
                row("BreachType") = BreachType
                row("Price") = Price
                row("ExchangeRate") = ExchangeRate
                row("FaceValue") = FaceValue
                row("ApprovalFlag") = ApprovalFlag
                row("Remarks") = Remarks
                row("KeyInDate") = KeyInDate
                row("KeyInBy") = KeyInBy
                row("ApprovedTime") = ApprovedTime
                row("ApprovedBy") = ApprovedBy
                ' The row is added only after all fifteen assignments, so it joins the table fully
                ' populated. From here its RowState is Added until changes are accepted.
                Rows.Add(row)
                ' The returned object is the same row now held in Rows, so later edits through its
                ' properties change the table's data.
                Return row
            End Function
        End Class

        ''' <summary>
        ''' Typed view of one row. Each property reads its column with GetValue(Of T) and writes
        ''' through the DataRow indexer, using the column name given in the table's constructor.
        ''' </summary>
        Public Class _FoAAABreachAprTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, and DataRowBuilder has no public constructor, so instances come only from a
            ''' table's row-creation path such as New_FoAAABreachAprTrnRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ApprovalFlag As String
                Get
                    Return GetValue(Of String)("ApprovalFlag")
                End Get
                Set(ByVal value As String)
                    Me("ApprovalFlag") = value
                End Set
            End Property

            Public Property ApprovedBy As String
                Get
                    Return GetValue(Of String)("ApprovedBy")
                End Get
                Set(ByVal value As String)
                    Me("ApprovedBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is the same type as the DateTime column, and the setter stores whatever Date it
            ''' receives, including an unset one.
            ''' </summary>
            Public Property ApprovedTime As Date
                Get
                    Return GetValue(Of Date)("ApprovedTime")
                End Get
                Set(ByVal value As Date)
                    Me("ApprovedTime") = value
                End Set
            End Property

            Public Property BreachType As String
                Get
                    Return GetValue(Of String)("BreachType")
                End Get
                Set(ByVal value As String)
                    Me("BreachType") = value
                End Set
            End Property

            ''' <summary>
            ''' Price, ExchangeRate and FaceValue are Decimal in both the column list and their
            ''' properties, so a value such as 0.1 is kept exactly rather than rounded as a Double
            ''' would be.
            ''' </summary>
            Public Property ExchangeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("ExchangeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExchangeRate") = value
                End Set
            End Property

            Public Property FaceValue As Decimal
                Get
                    Return GetValue(Of Decimal)("FaceValue")
                End Get
                Set(ByVal value As Decimal)
                    Me("FaceValue") = value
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

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property Price As Decimal
                Get
                    Return GetValue(Of Decimal)("Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("Price") = value
                End Set
            End Property

            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            Public Property qBreachID As String
                Get
                    Return GetValue(Of String)("qBreachID")
                End Get
                Set(ByVal value As String)
                    Me("qBreachID") = value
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

            Public Property qProductType As String
                Get
                    Return GetValue(Of String)("qProductType")
                End Get
                Set(ByVal value As String)
                    Me("qProductType") = value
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
