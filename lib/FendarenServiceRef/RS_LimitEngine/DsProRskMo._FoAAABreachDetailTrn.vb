' Stand-in for the _FoAAABreachDetailTrn table of the typed dataset DsProRskMo (RS_LimitEngine service reference).
Namespace RS_LimitEngine
    Partial Public Class DsProRskMo

        ''' <summary>
        ''' Table of _FoAAABreachDetailTrnRow rows with nine columns. It has no Add method, so
        ''' callers create a row with New_FoAAABreachDetailTrnRow, set its properties and then add
        ''' it to Rows themselves.
        ''' </summary>
        Public Class _FoAAABreachDetailTrnDataTable
            Inherits FendarenDataTable(Of _FoAAABreachDetailTrnRow)

            Public Sub New()
                ' Name and type arguments alternate after the table name. The row properties below
                ' depend on these exact column names.
                MyBase.New("_FoAAABreachDetailTrn", "qStockCode", GetType(String), "qBreachID", GetType(String), "LimitType", GetType(String), "Attribute", GetType(String), "qFundCode", GetType(String), "RuleMax", GetType(Decimal), "OrderUsed", GetType(Decimal), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            Public Function New_FoAAABreachDetailTrnRow() As _FoAAABreachDetailTrnRow
                ' Returns a detached row that carries this table's schema but is not in Rows until
                ' Rows.Add is called. The CType throws InvalidCastException if NewRow yields any
                ' other row type.
                Return CType(NewRow(), _FoAAABreachDetailTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property maps one column by name, reading through GetValue(Of T) and writing
        ''' through the DataRow indexer.
        ''' </summary>
        Public Class _FoAAABreachDetailTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend, and a DataRowBuilder only comes from a table creating a row, so rows are
            ''' never constructed directly.
            ''' </summary>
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
            ''' KeyInDate is a DateTime column exposed as Date, which is the same type in Visual
            ''' Basic.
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

            Public Property OrderUsed As Decimal
                Get
                    Return GetValue(Of Decimal)("OrderUsed")
                End Get
                Set(ByVal value As Decimal)
                    Me("OrderUsed") = value
                End Set
            End Property

            Public Property RuleMax As Decimal
                Get
                    Return GetValue(Of Decimal)("RuleMax")
                End Get
                Set(ByVal value As Decimal)
                    Me("RuleMax") = value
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
