' Stand-in for the aaUTFIncomeDistMethodSdf table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table named aaUTFIncomeDistMethodSdf whose columns are fixed by its constructor, and
        ''' whose rows come back typed as aaUTFIncomeDistMethodSdfRow through the generic base.
        ''' </summary>
        Public Class aaUTFIncomeDistMethodSdfDataTable
            Inherits FendarenDataTable(Of aaUTFIncomeDistMethodSdfRow)

            Public Sub New()
                ' After the table name, the arguments come in name/type pairs, one pair per
                ' column. Each name here must match the string that the row property for that
                ' column uses, so renaming a column means editing both places.
                MyBase.New("aaUTFIncomeDistMethodSdf", "DistMethod", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qFundCode", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewaaUTFIncomeDistMethodSdfRow() As aaUTFIncomeDistMethodSdfRow
                ' CType throws InvalidCastException if NewRow returns a row of another type, so
                ' this works only while the base builds rows of its type argument.
                Return CType(NewRow(), aaUTFIncomeDistMethodSdfRow)
            End Function
        End Class

        Public Class aaUTFIncomeDistMethodSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, and DataRowBuilder cannot be created by user code, so
            ''' rows of this type are obtained from a table, for example through
            ''' NewaaUTFIncomeDistMethodSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property reads through GetValue(Of T) and writes through the row's string
            ''' indexer, and both are keyed by the column name. A misspelled name compiles and only
            ''' fails when the property is used.
            ''' </summary>
            Public Property DistMethod As String
                Get
                    Return GetValue(Of String)("DistMethod")
                End Get
                Set(ByVal value As String)
                    Me("DistMethod") = value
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
            ''' In VB, Date and DateTime are the same type, so this property matches the DateTime
            ''' column declared for KeyInDate.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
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
