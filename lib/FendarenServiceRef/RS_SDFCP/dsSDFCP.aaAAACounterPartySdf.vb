' Stand-in for the aaAAACounterPartySdf table of the typed dataset dsSDFCP (RS_SDFCP service reference).
Namespace RS_SDFCP
    Partial Public Class dsSDFCP

        Public Class aaAAACounterPartySdfDataTable
            Inherits FendarenDataTable(Of aaAAACounterPartySdfRow)

            Public Sub New()
                ' The base constructor gets the table name followed by 30 name/type pairs in
                ' alternating order, so each name must stay directly before its type or every
                ' later pair shifts. Twenty-six columns are String, Inactive and qCPType are
                ' Int32, KeyInDate is DateTime and qRank is Double. These names are the exact keys
                ' the row properties below use, so renaming a column here needs the same change in
                ' the row class.
                MyBase.New("aaAAACounterPartySdf", "Agency", GetType(String), "BICCode", GetType(String), "CommunicationMethod", GetType(String), "CPAddress", GetType(String), "CPBankAcc", GetType(String), "CPBankAdd", GetType(String), "CPBankName", GetType(String), "CPContactPerson", GetType(String), "CPEmail", GetType(String), "CPFax", GetType(String), "CPGSTNo", GetType(String), "CPName", GetType(String), "CPPostCode", GetType(String), "CPTel", GetType(String), "CPWebsite", GetType(String), "Dealer", GetType(String), "Inactive", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCity", GetType(String), "qCountry", GetType(String), "qCPCode", GetType(String), "qCPGroup", GetType(String), "qCPType", GetType(Int32), "qFinancialInst", GetType(String), "qRank", GetType(Double), "qState", GetType(String), "SwiftBankAccNo", GetType(String), "SwiftCode", GetType(String), "TradeAccount", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts the base NewRow result to the typed row, and CType raises InvalidCastException
            ''' if the base ever returns another row type. The caller then fills the columns through
            ''' the typed properties of the returned row.
            ''' </summary>
            Public Function NewaaAAACounterPartySdfRow() As aaAAACounterPartySdfRow
                Return CType(NewRow(), aaAAACounterPartySdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed row over the columns of the table above. Each property reads with GetValue(Of T)
        ''' and the column name, and writes through the row's default indexer with the same name, so
        ''' each property wraps exactly one column.
        ''' </summary>
        Public Class aaAAACounterPartySdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend limits construction to this assembly, so outside code gets rows through
            ''' NewaaAAACounterPartySdfRow instead of building them with a DataRowBuilder itself.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Agency As String
                Get
                    ' The string literal must equal the column name given in the table
                    ' constructor, here "Agency", and the getter and setter share it.
                    Return GetValue(Of String)("Agency")
                End Get
                Set(ByVal value As String)
                    ' Writes through the row's default indexer keyed by column name, and this
                    ' class stores the value as given, with no trimming or checks.
                    Me("Agency") = value
                End Set
            End Property

            Public Property BICCode As String
                Get
                    Return GetValue(Of String)("BICCode")
                End Get
                Set(ByVal value As String)
                    Me("BICCode") = value
                End Set
            End Property

            Public Property CommunicationMethod As String
                Get
                    Return GetValue(Of String)("CommunicationMethod")
                End Get
                Set(ByVal value As String)
                    Me("CommunicationMethod") = value
                End Set
            End Property

            Public Property CPAddress As String
                Get
                    Return GetValue(Of String)("CPAddress")
                End Get
                Set(ByVal value As String)
                    Me("CPAddress") = value
                End Set
            End Property

            Public Property CPBankAcc As String
                Get
                    Return GetValue(Of String)("CPBankAcc")
                End Get
                Set(ByVal value As String)
                    Me("CPBankAcc") = value
                End Set
            End Property

            Public Property CPBankAdd As String
                Get
                    Return GetValue(Of String)("CPBankAdd")
                End Get
                Set(ByVal value As String)
                    Me("CPBankAdd") = value
                End Set
            End Property

            Public Property CPBankName As String
                Get
                    Return GetValue(Of String)("CPBankName")
                End Get
                Set(ByVal value As String)
                    Me("CPBankName") = value
                End Set
            End Property

            Public Property CPContactPerson As String
                Get
                    Return GetValue(Of String)("CPContactPerson")
                End Get
                Set(ByVal value As String)
                    Me("CPContactPerson") = value
                End Set
            End Property

            Public Property CPEmail As String
                Get
                    Return GetValue(Of String)("CPEmail")
                End Get
                Set(ByVal value As String)
                    Me("CPEmail") = value
                End Set
            End Property

            Public Property CPFax As String
                Get
                    Return GetValue(Of String)("CPFax")
                End Get
                Set(ByVal value As String)
                    Me("CPFax") = value
                End Set
            End Property

            Public Property CPGSTNo As String
                Get
                    Return GetValue(Of String)("CPGSTNo")
                End Get
                Set(ByVal value As String)
                    Me("CPGSTNo") = value
                End Set
            End Property

            Public Property CPName As String
                Get
                    Return GetValue(Of String)("CPName")
                End Get
                Set(ByVal value As String)
                    Me("CPName") = value
                End Set
            End Property

            Public Property CPPostCode As String
                Get
                    Return GetValue(Of String)("CPPostCode")
                End Get
                Set(ByVal value As String)
                    Me("CPPostCode") = value
                End Set
            End Property

            Public Property CPTel As String
                Get
                    Return GetValue(Of String)("CPTel")
                End Get
                Set(ByVal value As String)
                    Me("CPTel") = value
                End Set
            End Property

            Public Property CPWebsite As String
                Get
                    Return GetValue(Of String)("CPWebsite")
                End Get
                Set(ByVal value As String)
                    Me("CPWebsite") = value
                End Set
            End Property

            Public Property Dealer As String
                Get
                    Return GetValue(Of String)("Dealer")
                End Get
                Set(ByVal value As String)
                    Me("Dealer") = value
                End Set
            End Property

            ''' <summary>
            ''' Inactive is Integer to match its Int32 column, and GetValue(Of Integer) fixes the
            ''' type read back. Changing the column type therefore means changing this property and
            ''' its constructor pair together.
            ''' </summary>
            Public Property Inactive As Integer
                Get
                    Return GetValue(Of Integer)("Inactive")
                End Get
                Set(ByVal value As Integer)
                    ' For example, Inactive = 1 stores an Int32 1 in the "Inactive" column, and
                    ' reading it returns 1.
                    Me("Inactive") = value
                End Set
            End Property

            ''' <summary>
            ''' KeyInBy and KeyInDate are independent columns. Nothing in this class fills KeyInDate
            ''' when KeyInBy is set, or the reverse.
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
            ''' VB Date is System.DateTime, which matches the DateTime type declared for KeyInDate
            ''' in the table constructor.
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
            ''' The q-prefixed names are used exactly as written as column keys, so qCity through
            ''' qState keep the lowercase q to match the constructor.
            ''' </summary>
            Public Property qCity As String
                Get
                    Return GetValue(Of String)("qCity")
                End Get
                Set(ByVal value As String)
                    Me("qCity") = value
                End Set
            End Property

            Public Property qCountry As String
                Get
                    Return GetValue(Of String)("qCountry")
                End Get
                Set(ByVal value As String)
                    Me("qCountry") = value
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

            Public Property qCPGroup As String
                Get
                    Return GetValue(Of String)("qCPGroup")
                End Get
                Set(ByVal value As String)
                    Me("qCPGroup") = value
                End Set
            End Property

            ''' <summary>
            ''' qCPType is the other Int32 column besides Inactive. Setting 3 stores an Int32 3, and
            ''' reading it through GetValue(Of Integer) returns 3.
            ''' </summary>
            Public Property qCPType As Integer
                Get
                    Return GetValue(Of Integer)("qCPType")
                End Get
                Set(ByVal value As Integer)
                    Me("qCPType") = value
                End Set
            End Property

            Public Property qFinancialInst As String
                Get
                    Return GetValue(Of String)("qFinancialInst")
                End Get
                Set(ByVal value As String)
                    Me("qFinancialInst") = value
                End Set
            End Property

            ''' <summary>
            ''' qRank is the only Double column, so it keeps fractional values such as 2.5 that the
            ''' Integer properties could not hold.
            ''' </summary>
            Public Property qRank As Double
                Get
                    Return GetValue(Of Double)("qRank")
                End Get
                Set(ByVal value As Double)
                    Me("qRank") = value
                End Set
            End Property

            Public Property qState As String
                Get
                    Return GetValue(Of String)("qState")
                End Get
                Set(ByVal value As String)
                    Me("qState") = value
                End Set
            End Property

            ''' <summary>
            ''' SwiftBankAccNo and SwiftCode are separate String columns from CPBankAcc and BICCode.
            ''' Each property maps only to its own column name, so setting one leaves the others
            ''' unchanged.
            ''' </summary>
            Public Property SwiftBankAccNo As String
                Get
                    Return GetValue(Of String)("SwiftBankAccNo")
                End Get
                Set(ByVal value As String)
                    Me("SwiftBankAccNo") = value
                End Set
            End Property

            Public Property SwiftCode As String
                Get
                    Return GetValue(Of String)("SwiftCode")
                End Get
                Set(ByVal value As String)
                    Me("SwiftCode") = value
                End Set
            End Property

            ''' <summary>
            ''' TradeAccount is the last of the 30 columns. The property order follows the
            ''' constructor order, which keeps the two lists easy to compare when a column is added.
            ''' </summary>
            Public Property TradeAccount As String
                Get
                    Return GetValue(Of String)("TradeAccount")
                End Get
                Set(ByVal value As String)
                    ' The setter uses the same literal as the getter, because a mismatch between
                    ' the two would read one column and write another.
                    Me("TradeAccount") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
