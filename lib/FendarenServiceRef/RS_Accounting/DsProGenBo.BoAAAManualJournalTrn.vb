' Stand-in for the BoAAAManualJournalTrn table of the typed dataset DsProGenBo (RS_Accounting service reference).
Namespace RS_Accounting
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Seventeen columns: eleven String, three DateTime (AccDate, AppDtTime, KeyInDate), Amount
        ''' as Decimal, and UnitPricingFlag and AutoPostFlag as Int32. Each row property reads and
        ''' writes the column of its own name, so a rename must be made in the constructor call and
        ''' the property together.
        ''' </summary>
        Public Class BoAAAManualJournalTrnDataTable
            Inherits FendarenDataTable(Of BoAAAManualJournalTrnRow)

            Public Sub New()
                ' After the table name, the arguments run in column-name/type pairs in column
                ' order; GLKey comes first and is the column named as key below.
                MyBase.New("BoAAAManualJournalTrn", "GLKey", GetType(String), "JournalID", GetType(String), "GLCode", GetType(String), "qFundCode", GetType(String), "qCurrencyCode", GetType(String), "AccDate", GetType(DateTime), "Description", GetType(String), "Amount", GetType(Decimal), "TrialBalanceRef", GetType(String), "UnitPricingFlag", GetType(Int32), "ApprovalStatus", GetType(String), "AppDtTime", GetType(DateTime), "AppOrRejBy", GetType(String), "AutoPostFlag", GetType(Int32), "BCC", GetType(String), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
                ' The key is GLKey alone; JournalID is not part of it, so as far as this key is
                ' concerned one journal ID can appear on many rows.
                SetPrimaryKey("GLKey")
            End Sub

            ''' <summary>
            ''' The cast holds only if NewRow builds a BoAAAManualJournalTrnRow, and the new row
            ''' stays detached until it is added to the table's Rows.
            ''' </summary>
            Public Function NewBoAAAManualJournalTrnRow() As BoAAAManualJournalTrnRow
                Return CType(NewRow(), BoAAAManualJournalTrnRow)
            End Function
        End Class

        Public Class BoAAAManualJournalTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and takes a DataRowBuilder, so rows come from the table's
            ''' NewRow and not from callers outside this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each setter goes through the DataRow indexer by column name, which throws if the
            ''' table has no column of that name.
            ''' </summary>
            Public Property GLKey As String
                Get
                    Return GetValue(Of String)("GLKey")
                End Get
                Set(ByVal value As String)
                    Me("GLKey") = value
                End Set
            End Property

            Public Property JournalID As String
                Get
                    Return GetValue(Of String)("JournalID")
                End Get
                Set(ByVal value As String)
                    Me("JournalID") = value
                End Set
            End Property

            Public Property GLCode As String
                Get
                    Return GetValue(Of String)("GLCode")
                End Get
                Set(ByVal value As String)
                    Me("GLCode") = value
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

            Public Property qCurrencyCode As String
                Get
                    Return GetValue(Of String)("qCurrencyCode")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyCode") = value
                End Set
            End Property

            Public Property AccDate As Date
                Get
                    Return GetValue(Of Date)("AccDate")
                End Get
                Set(ByVal value As Date)
                    Me("AccDate") = value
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

            ''' <summary>
            ''' Amount is kept as Decimal, so sums carry no binary rounding: adding 0.1 ten times
            ''' gives exactly 1.0.
            ''' </summary>
            Public Property Amount As Decimal
                Get
                    Return GetValue(Of Decimal)("Amount")
                End Get
                Set(ByVal value As Decimal)
                    Me("Amount") = value
                End Set
            End Property

            Public Property TrialBalanceRef As String
                Get
                    Return GetValue(Of String)("TrialBalanceRef")
                End Get
                Set(ByVal value As String)
                    Me("TrialBalanceRef") = value
                End Set
            End Property

            ''' <summary>
            ''' UnitPricingFlag and AutoPostFlag are Int32 columns read and written as Integer, and
            ''' this class puts no range on their values.
            ''' </summary>
            Public Property UnitPricingFlag As Integer
                Get
                    Return GetValue(Of Integer)("UnitPricingFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("UnitPricingFlag") = value
                End Set
            End Property

            Public Property ApprovalStatus As String
                Get
                    Return GetValue(Of String)("ApprovalStatus")
                End Get
                Set(ByVal value As String)
                    Me("ApprovalStatus") = value
                End Set
            End Property

            ''' <summary>
            ''' AppDtTime and KeyInDate, like AccDate, are DateTime columns; a VB Date is the same
            ''' type, so values go in unchanged, time of day included.
            ''' </summary>
            Public Property AppDtTime As Date
                Get
                    Return GetValue(Of Date)("AppDtTime")
                End Get
                Set(ByVal value As Date)
                    Me("AppDtTime") = value
                End Set
            End Property

            Public Property AppOrRejBy As String
                Get
                    Return GetValue(Of String)("AppOrRejBy")
                End Get
                Set(ByVal value As String)
                    Me("AppOrRejBy") = value
                End Set
            End Property

            Public Property AutoPostFlag As Integer
                Get
                    Return GetValue(Of Integer)("AutoPostFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("AutoPostFlag") = value
                End Set
            End Property

            Public Property BCC As String
                Get
                    Return GetValue(Of String)("BCC")
                End Get
                Set(ByVal value As String)
                    Me("BCC") = value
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

            ''' <summary>
            ''' KeyInBy, the last of the seventeen, matches the last pair in the constructor call; a
            ''' column added there needs a property added here as well.
            ''' </summary>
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
