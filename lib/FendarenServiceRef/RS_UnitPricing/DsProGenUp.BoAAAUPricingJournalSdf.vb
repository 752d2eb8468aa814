' Stand-in for the BoAAAUPricingJournalSdf table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        Public Class BoAAAUPricingJournalSdfDataTable
            Inherits FendarenDataTable(Of BoAAAUPricingJournalSdfRow)

            Public Sub New()
                MyBase.New("BoAAAUPricingJournalSdf", "JournalGrp", GetType(String), "Items", GetType(String), "DebitGLCode", GetType(String), "CreditGLCode", GetType(String), "GSTDebitGLCode", GetType(String), "GSTCreditGLCode", GetType(String))
                SetPrimaryKey("JournalGrp", "Items")
            End Sub

            Public Function NewBoAAAUPricingJournalSdfRow() As BoAAAUPricingJournalSdfRow
                Return CType(NewRow(), BoAAAUPricingJournalSdfRow)
            End Function
        End Class

        Public Class BoAAAUPricingJournalSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The Friend constructor keeps row creation inside this assembly. DataRowBuilder has
            ''' no public constructor, so these rows are only built when the table creates a new
            ''' row.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property JournalGrp As String
                Get
                    ' The string must name a column declared in the table constructor. Each
                    ' accessor repeats the name, so renaming a column means changing the
                    ' constructor argument and both strings here together.
                    Return GetValue(Of String)("JournalGrp")
                End Get
                Set(ByVal value As String)
                    ' The DataRow indexer throws ArgumentException for a column name the table
                    ' lacks. A typo here only fails when the setter runs, not at compile time.
                    Me("JournalGrp") = value
                End Set
            End Property

            Public Property Items As String
                Get
                    ' Items is the second key column. Two rows may share a JournalGrp as long as
                    ' their Items values differ.
                    Return GetValue(Of String)("Items")
                End Get
                Set(ByVal value As String)
                    ' Writing Items on a row already in the table changes the key that row is
                    ' stored under.
                    Me("Items") = value
                End Set
            End Property

            Public Property DebitGLCode As String
                Get
                    Return GetValue(Of String)("DebitGLCode")
                End Get
                Set(ByVal value As String)
                    Me("DebitGLCode") = value
                End Set
            End Property

            Public Property CreditGLCode As String
                Get
                    Return GetValue(Of String)("CreditGLCode")
                End Get
                Set(ByVal value As String)
                    ' Like the other GL code accessors, this converts nothing. The String goes
                    ' straight to the column declared as String in the constructor.
                    Me("CreditGLCode") = value
                End Set
            End Property

            Public Property GSTDebitGLCode As String
                Get
                    Return GetValue(Of String)("GSTDebitGLCode")
                End Get
                Set(ByVal value As String)
                    Me("GSTDebitGLCode") = value
                End Set
            End Property

            Public Property GSTCreditGLCode As String
                Get
                    Return GetValue(Of String)("GSTCreditGLCode")
                End Get
                Set(ByVal value As String)
                    Me("GSTCreditGLCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
