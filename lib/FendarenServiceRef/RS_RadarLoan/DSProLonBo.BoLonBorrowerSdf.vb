' Stand-in for the BoLonBorrowerSdf table of the typed dataset DSProLonBo (RS_RadarLoan service reference).
Namespace RS_RadarLoan
    Partial Public Class DSProLonBo

        ''' <summary>
        ''' Typed table for BoLonBorrowerSdf. It is built like the application table: a table name,
        ''' name/type pairs passed to FendarenDataTable, and a typed row factory.
        ''' </summary>
        Public Class BoLonBorrowerSdfDataTable
            Inherits FendarenDataTable(Of BoLonBorrowerSdfRow)

            Public Sub New()
                ' Here there are 15 name/type pairs, not in alphabetical order. KeyInDate is
                ' declared with GetType(Date), which is the same System.DateTime as
                ' GetType(DateTime) in the other tables. The properties look columns up by name,
                ' so reordering this list does not affect them.
                MyBase.New("BoLonBorrowerSdf", "Address", GetType(String), "BorrowerName", GetType(String), "ContactNumber", GetType(String), "ContactPerson", GetType(String), "PaidUpCapital", GetType(Decimal), "Rating", GetType(String), "qBorrowerCode", GetType(String), "Shareholder1", GetType(String), "Shareholder2", GetType(String), "Shareholder3", GetType(String), "PL1", GetType(Decimal), "PL2", GetType(Decimal), "PL3", GetType(Decimal), "KeyInDate", GetType(Date), "KeyInBy", GetType(String))
            End Sub

            Public Function NewBoLonBorrowerSdfRow() As BoLonBorrowerSdfRow
                ' As with the application table, the cast throws InvalidCastException if NewRow
                ' gives another row type, and the new row is not added to the table here.
                Return CType(NewRow(), BoLonBorrowerSdfRow)
            End Function
        End Class

        Public Class BoLonBorrowerSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' The base constructor receives the DataRowBuilder unchanged, and Friend keeps row
                ' creation inside this assembly.
                MyBase.New(builder)
            End Sub

            Public Property Address As String
                Get
                    Return GetValue(Of String)("Address")
                End Get
                Set(ByVal value As String)
                    Me("Address") = value
                End Set
            End Property

            Public Property BorrowerName As String
                Get
                    Return GetValue(Of String)("BorrowerName")
                End Get
                Set(ByVal value As String)
                    Me("BorrowerName") = value
                End Set
            End Property

            Public Property ContactNumber As String
                Get
                    Return GetValue(Of String)("ContactNumber")
                End Get
                Set(ByVal value As String)
                    Me("ContactNumber") = value
                End Set
            End Property

            Public Property ContactPerson As String
                Get
                    Return GetValue(Of String)("ContactPerson")
                End Get
                Set(ByVal value As String)
                    Me("ContactPerson") = value
                End Set
            End Property

            Public Property PaidUpCapital As Decimal
                Get
                    Return GetValue(Of Decimal)("PaidUpCapital")
                End Get
                Set(ByVal value As Decimal)
                    Me("PaidUpCapital") = value
                End Set
            End Property

            Public Property Rating As String
                Get
                    Return GetValue(Of String)("Rating")
                End Get
                Set(ByVal value As String)
                    Me("Rating") = value
                End Set
            End Property

            Public Property qBorrowerCode As String
                Get
                    ' qBorrowerCode, KeyInDate and KeyInBy are the only three column names this
                    ' table shares with BoLonApplicationSdf. The application table stores
                    ' qBorrowerCode as the same String type.
                    Return GetValue(Of String)("qBorrowerCode")
                End Get
                Set(ByVal value As String)
                    Me("qBorrowerCode") = value
                End Set
            End Property

            Public Property Shareholder1 As String
                Get
                    ' Shareholder1 to Shareholder3 and PL1 to PL3 are fixed numbered columns, so
                    ' one row holds at most three of each. A fourth needs a new constructor pair
                    ' and a new property.
                    Return GetValue(Of String)("Shareholder1")
                End Get
                Set(ByVal value As String)
                    Me("Shareholder1") = value
                End Set
            End Property

            Public Property Shareholder2 As String
                Get
                    Return GetValue(Of String)("Shareholder2")
                End Get
                Set(ByVal value As String)
                    Me("Shareholder2") = value
                End Set
            End Property

            Public Property Shareholder3 As String
                Get
                    Return GetValue(Of String)("Shareholder3")
                End Get
                Set(ByVal value As String)
                    Me("Shareholder3") = value
                End Set
            End Property

            Public Property PL1 As Decimal
                Get
                    ' PL1 is a Decimal, and assigning Nothing here stores 0, which cannot be told
                    ' apart from a real zero.
                    Return GetValue(Of Decimal)("PL1")
                End Get
                Set(ByVal value As Decimal)
                    Me("PL1") = value
                End Set
            End Property

            Public Property PL2 As Decimal
                Get
                    Return GetValue(Of Decimal)("PL2")
                End Get
                Set(ByVal value As Decimal)
                    Me("PL2") = value
                End Set
            End Property

            Public Property PL3 As Decimal
                Get
                    Return GetValue(Of Decimal)("PL3")
                End Get
                Set(ByVal value As Decimal)
                    Me("PL3") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    ' Assigning Nothing to KeyInDate stores Date's default value, because the
                    ' parameter is a value type.
                    Me("KeyInDate") = value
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
        End Class

    End Class
End Namespace
