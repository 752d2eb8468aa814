' Stand-in for the _Budget table of the typed dataset dsSDFGeneral (RS_SDFGeneral service reference).
Namespace RS_SDFGeneral
    Partial Public Class dsSDFGeneral

        ''' <summary>
        ''' Typed table for _Budget rows; unlike FoAAAQuotationTrn it has no Add helper, so callers
        ''' put new rows in through Rows.Add themselves.
        ''' </summary>
        Public Class _BudgetDataTable
            Inherits FendarenDataTable(Of _BudgetRow)

            Public Sub New()
                ' Nine name/type pairs follow the table name; Value and Year are declared as
                ' String, so they hold text, and sorting or comparing them is by string unless the
                ' caller converts (for example "10" sorts before "9").
                MyBase.New("_Budget", "Currency", GetType(String), "Description", GetType(String), "GroupTitle", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qAssetClass", GetType(String), "qBudgetCode", GetType(String), "Value", GetType(String), "Year", GetType(String))
            End Sub

            Public Function New_BudgetRow() As _BudgetRow
                ' Returns a detached row that carries the _Budget columns; it joins the table only
                ' when passed to Rows.Add, and the cast throws InvalidCastException if NewRow
                ' yields another row type.
                Return CType(NewRow(), _BudgetRow)
            End Function
        End Class

        Public Class _BudgetRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Reachable only with a DataRowBuilder, which the table supplies when NewRow is
            ''' called.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Currency As String
                Get
                    Return GetValue(Of String)("Currency")
                End Get
                Set(ByVal value As String)
                    ' Writes go through the DataRow indexer by column name; setting an Unchanged
                    ' row that is already in the table makes it Modified.
                    Me("Currency") = value
                End Set
            End Property

            Public Property Description As String
                Get
                    Return GetValue(Of String)("Description")
                End Get
                Set(ByVal value As String)
                    Me("Description") = value
                End Set
            End Property

            Public Property GroupTitle As String
                Get
                    Return GetValue(Of String)("GroupTitle")
                End Get
                Set(ByVal value As String)
                    Me("GroupTitle") = value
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
                    ' KeyInDate is a DateTime column, and Date is the same type in VB, so no
                    ' conversion happens on get or set.
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property qAssetClass As String
                Get
                    Return GetValue(Of String)("qAssetClass")
                End Get
                Set(ByVal value As String)
                    Me("qAssetClass") = value
                End Set
            End Property

            Public Property qBudgetCode As String
                Get
                    Return GetValue(Of String)("qBudgetCode")
                End Get
                Set(ByVal value As String)
                    Me("qBudgetCode") = value
                End Set
            End Property

            Public Property Value As String
                Get
                    Return GetValue(Of String)("Value")
                End Get
                Set(ByVal value As String)
                    ' VB names are case-insensitive, so inside this setter value is the setter's
                    ' parameter, which hides the property named Value.
                    Me("Value") = value
                End Set
            End Property

            Public Property Year As String
                Get
                    ' Year comes back as a String; callers that compare or add years must convert
                    ' it first.
                    Return GetValue(Of String)("Year")
                End Get
                Set(ByVal value As String)
                    Me("Year") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
