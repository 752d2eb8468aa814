' Stand-in for the aaUTFRSPSdf table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table named aaUTFRSPSdf whose rows are aaUTFRSPSdfRow. It has one typed property per
        ''' column, in the same order as the column list.
        ''' </summary>
        Public Class aaUTFRSPSdfDataTable
            Inherits FendarenDataTable(Of aaUTFRSPSdfRow)

            Public Sub New()
                ' The ten name/type pairs define the columns. Two of them are DateTime and
                ' Inactive is Int32; every other column is String.
                MyBase.New("aaUTFRSPSdf", "Frequency", GetType(String), "Inactive", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "PayRefNo", GetType(String), "qBankAccNo", GetType(String), "qFundPortfolioCode", GetType(String), "qUTFStockCode", GetType(String), "RSPNo", GetType(String), "TerminationDate", GetType(DateTime))
            End Sub

            Public Function NewaaUTFRSPSdfRow() As aaUTFRSPSdfRow
                ' The cast succeeds only if NewRow returns an aaUTFRSPSdfRow. Otherwise it throws
                ' InvalidCastException.
                Return CType(NewRow(), aaUTFRSPSdfRow)
            End Function
        End Class

        Public Class aaUTFRSPSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only code in this assembly can call this constructor. Rows reach callers through the
            ''' table, for example through NewaaUTFRSPSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The getter and setter both use the literal "Frequency". That literal must stay
            ''' identical to the column name passed to the table constructor.
            ''' </summary>
            Public Property Frequency As String
                Get
                    Return GetValue(Of String)("Frequency")
                End Get
                Set(ByVal value As String)
                    Me("Frequency") = value
                End Set
            End Property

            ''' <summary>
            ''' Inactive is an Integer column, not a Boolean one, so it can hold any Int32 value.
            ''' Code that treats it as a yes/no flag must decide for itself which numbers count as
            ''' set.
            ''' </summary>
            Public Property Inactive As Integer
                Get
                    Return GetValue(Of Integer)("Inactive")
                End Get
                Set(ByVal value As Integer)
                    Me("Inactive") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy and KeyInDate appear with the same types in the other tables of this dataset
            ''' shown here. Code that copies them between rows can assign them directly without
            ''' converting.
            ''' </summary>
            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is DateTime under another name, matching the DateTime column. The setter stores
            ''' the value through the indexer unchanged.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' The payment reference, bank account and code columns from here to RSPNo are all
            ''' plain strings. Only the column name in each accessor tells them apart.
            ''' </summary>
            Public Property PayRefNo As String
                Get
                    Return GetValue(Of String)("PayRefNo")
                End Get
                Set(ByVal value As String)
                    Me("PayRefNo") = value
                End Set
            End Property

            Public Property qBankAccNo As String
                Get
                    Return GetValue(Of String)("qBankAccNo")
                End Get
                Set(ByVal value As String)
                    Me("qBankAccNo") = value
                End Set
            End Property

            Public Property qFundPortfolioCode As String
                Get
                    Return GetValue(Of String)("qFundPortfolioCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundPortfolioCode") = value
                End Set
            End Property

            Public Property qUTFStockCode As String
                Get
                    Return GetValue(Of String)("qUTFStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qUTFStockCode") = value
                End Set
            End Property

            Public Property RSPNo As String
                Get
                    Return GetValue(Of String)("RSPNo")
                End Get
                Set(ByVal value As String)
                    Me("RSPNo") = value
                End Set
            End Property

            ''' <summary>
            ''' TerminationDate is the second DateTime column of this table. Like KeyInDate, it is
            ''' read with GetValue(Of Date).
            ''' </summary>
            Public Property TerminationDate As Date
                Get
                    Return GetValue(Of Date)("TerminationDate")
                End Get
                Set(ByVal value As Date)
                    Me("TerminationDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
